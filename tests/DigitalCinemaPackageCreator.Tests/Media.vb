Imports System.Diagnostics

''' <summary>Makes the input a user would pick: picture frames through imagemagick and PCM WAV files.</summary>
Public Module Media
    Public Function NewFolder(ByVal name As String) As String
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "dcpc-tests", name)
        If Directory.Exists(path) Then Directory.Delete(path, True)
        Directory.CreateDirectory(path)
        Return path
    End Function

    ''' <summary>Writes count frames frame01.ext ... of the given size (e.g. "1998x1080") into folder.</summary>
    Public Function Frames(ByVal folder As String, ByVal size As String, ByVal count As Integer, Optional ByVal ext As String = "bmp") As String
        Directory.CreateDirectory(folder)
        For i = 1 To count
            Dim p = Process.Start(New ProcessStartInfo("/usr/bin/convert", "-size " & size & " xc:rgb(" & (40 * i Mod 255) & ",90,160) -type TrueColor " & folder & "/frame" & i.ToString("00") & "." & ext) With {.UseShellExecute = False})
            p.WaitForExit()
        Next
        Return folder
    End Function

    ''' <summary>Writes a silent PCM WAV of the given length, channels, rate and bit depth.</summary>
    Public Function Wav(ByVal path As String, ByVal seconds As Double, Optional ByVal channels As Integer = 1, Optional ByVal bits As Integer = 24, Optional ByVal rate As Integer = 48000) As String
        Dim data = CInt(seconds * rate) * channels * bits \ 8
        Using w As New BinaryWriter(File.Create(path))
            w.Write("RIFF".ToCharArray()) : w.Write(36 + data) : w.Write("WAVEfmt ".ToCharArray()) : w.Write(16)
            w.Write(CShort(1)) : w.Write(CShort(channels)) : w.Write(rate) : w.Write(rate * channels * bits \ 8)
            w.Write(CShort(channels * bits \ 8)) : w.Write(CShort(bits)) : w.Write("data".ToCharArray()) : w.Write(data)
            w.Write(New Byte(data - 1) {})
        End Using
        Return path
    End Function

    ''' <summary>Reads a value from the header that the dcpclib stand-in writes at the top of an MXF file.</summary>
    Public Function MxfValue(ByVal mxf As String, ByVal name As String) As String
        Using r As New StreamReader(mxf)
            Do
                Dim line = r.ReadLine()
                If line Is Nothing OrElse line = "End" Then Return Nothing
                If line.StartsWith(name & "=") Then Return line.Substring(name.Length + 1)
            Loop
        End Using
    End Function
End Module
