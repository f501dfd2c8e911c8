' Stand-in for the Magick.NET library (namespace ImageMagick), which cannot be used here.
' It holds only the members that the program calls (Main.maketif and Main.showimagedetail)
' and hands the work on to Debian's imagemagick: `identify` reads an image's facts and
' `convert` writes it, both from /usr/bin (Debian package imagemagick).
'
' A MagickImage reads the facts of the file's first frame when it is made. The operations
' called on it are only recorded, in order, and Write hands them to convert as options:
'   AddProfile(ColorProfile.SRGB)   -set colorspace sRGB  (labels the pixels sRGB, values unchanged)
'   ColorType = ColorType.TrueColor -type TrueColor       (three channels, no alpha)
'   Gamma(x)                        -gamma x               (out = in ^ (1 / x))
'   ColorMatrix(m)                  -color-matrix "..."    (m(x, y): x = input column, y = output row)
'   BitDepth(n)                     -depth n
' A TIFF is written uncompressed (-compress None).

Imports System.Collections.Generic
Imports System.Diagnostics
Imports System.Globalization
Imports System.IO
Imports System.Text

Namespace ImageMagick

    ''' <summary>File formats, named as identify's %m names them (upper-cased by the caller).</summary>
    Public Enum MagickFormat
        Unknown
        Bmp
        Bmp2
        Bmp3
        Cin
        Dpx
        Exr
        Gif
        J2c
        J2k
        Jp2
        Jpeg
        Png
        Ppm
        Tga
        Tiff
        Tiff64
    End Enum

    ''' <summary>Kinds of image for MagickImage.ColorType.</summary>
    Public Enum ColorType
        Undefined
        TrueColor
    End Enum

    ''' <summary>A colour profile. Only sRGB is known; it is assigned, never read from a file.</summary>
    Public NotInheritable Class ColorProfile
        Private ReadOnly _name As String

        Private Sub New(ByVal name As String)
            _name = name
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return _name
            End Get
        End Property

        Public Shared ReadOnly Property SRGB As ColorProfile = New ColorProfile("sRGB")
    End Class

    ''' <summary>A square matrix for MagickImage.ColorMatrix; Item(x, y) is column x of row y.</summary>
    Public Class ColorMatrix
        Private ReadOnly _values As Double(,)

        Public Sub New(ByVal order As Integer)
            If order < 1 OrElse order > 6 Then Throw New ArgumentOutOfRangeException("order")
            _values = New Double(order - 1, order - 1) {}
        End Sub

        Public ReadOnly Property Order As Integer
            Get
                Return _values.GetLength(0)
            End Get
        End Property

        Default Public Property Item(ByVal x As Integer, ByVal y As Integer) As Double
            Get
                Return _values(y, x)
            End Get
            Set(ByVal value As Double)
                _values(y, x) = value
            End Set
        End Property
    End Class

    ''' <summary>Thrown when identify or convert fails.</summary>
    Public Class MagickException
        Inherits Exception

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

    ''' <summary>One image file: facts from identify, recorded operations written by convert.</summary>
    Public Class MagickImage
        Implements IDisposable

        Private ReadOnly _file As String
        Private ReadOnly _operations As New List(Of String)
        Private _width As Integer
        Private _height As Integer
        Private _depth As Integer
        Private _format As MagickFormat
        Private _colorType As ColorType = ColorType.Undefined

        Public Sub New(ByVal fileName As String)
            _file = Tools.ToolPath(fileName)
            ' The first frame only, as convert reads it in Write.
            Dim facts = Tools.Run(Tools.Identify, "-format", "%w %h %z %m", _file & "[0]").Trim().Split(" "c)
            If facts.Length < 4 Then Throw New MagickException("identify: unexpected answer for " & fileName)
            _width = Integer.Parse(facts(0), CultureInfo.InvariantCulture)
            _height = Integer.Parse(facts(1), CultureInfo.InvariantCulture)
            _depth = Integer.Parse(facts(2), CultureInfo.InvariantCulture)
            _format = ParseFormat(facts(3), fileName)
        End Sub

        Private Shared Function ParseFormat(ByVal name As String, ByVal fileName As String) As MagickFormat
            Dim format As MagickFormat
            If Not [Enum].TryParse(name, True, format) Then Return MagickFormat.Unknown
            ' identify names a JPEG 2000 codestream J2K by its content; a .j2c file is a J2C.
            If format = MagickFormat.J2k AndAlso
               String.Equals(Path.GetExtension(fileName.Replace("\"c, "/"c)), ".j2c", StringComparison.OrdinalIgnoreCase) Then
                format = MagickFormat.J2c
            End If
            Return format
        End Function

        Public ReadOnly Property Width As Integer
            Get
                Return _width
            End Get
        End Property

        Public ReadOnly Property Height As Integer
            Get
                Return _height
            End Get
        End Property

        ''' <summary>Bits per channel (identify's %z); BitDepth changes it.</summary>
        Public ReadOnly Property Depth As Integer
            Get
                Return _depth
            End Get
        End Property

        Public ReadOnly Property Format As MagickFormat
            Get
                Return _format
            End Get
        End Property

        Public Property ColorType As ColorType
            Get
                Return _colorType
            End Get
            Set(ByVal value As ColorType)
                _colorType = value
                If value = ColorType.TrueColor Then _operations.AddRange({"-type", "TrueColor"})
            End Set
        End Property

        ''' <summary>Only sRGB: the pixels are taken as sRGB as they are (no ICC file is read).</summary>
        Public Sub AddProfile(ByVal profile As ColorProfile)
            If profile Is Nothing Then Throw New ArgumentNullException("profile")
            _operations.AddRange({"-set", "colorspace", profile.Name})
        End Sub

        Public Sub Gamma(ByVal value As Double)
            _operations.AddRange({"-gamma", value.ToString("R", CultureInfo.InvariantCulture)})
        End Sub

        Public Sub ColorMatrix(ByVal matrix As Global.ImageMagick.ColorMatrix)
            If matrix Is Nothing Then Throw New ArgumentNullException("matrix")
            ' convert reads the values row by row; row y gives output channel y.
            Dim values As New List(Of String)
            For y = 0 To matrix.Order - 1
                For x = 0 To matrix.Order - 1
                    values.Add(matrix(x, y).ToString("R", CultureInfo.InvariantCulture))
                Next
            Next
            _operations.AddRange({"-color-matrix", String.Join(" ", values)})
        End Sub

        Public Sub BitDepth(ByVal value As Integer)
            _depth = value
            _operations.AddRange({"-depth", value.ToString(CultureInfo.InvariantCulture)})
        End Sub

        ''' <summary>Evaluates an identify -format expression for the first frame.</summary>
        Public Function FormatExpression(ByVal expression As String) As String
            If expression Is Nothing Then Return Nothing
            ' Plain text needs no identify run.
            If expression.IndexOf("%"c) < 0 AndAlso expression.IndexOf("\"c) < 0 Then Return expression
            Return Tools.Run(Tools.Identify, "-format", expression, _file & "[0]")
        End Function

        ''' <summary>Writes the first frame with the recorded operations; the name's extension gives the format.</summary>
        Public Sub Write(ByVal fileName As String)
            Dim output = Tools.ToolPath(fileName)
            Dim args As New List(Of String) From {_file & "[0]"}
            args.AddRange(_operations)
            Dim extension = Path.GetExtension(output).ToLowerInvariant()
            If extension = ".tif" OrElse extension = ".tiff" Then args.AddRange({"-compress", "None"})
            args.Add(output)
            Tools.Run(Tools.Convert, args.ToArray())
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            _operations.Clear()
        End Sub
    End Class

    ''' <summary>Runs identify and convert.</summary>
    Friend Module Tools
        Friend Const Identify As String = "/usr/bin/identify"
        Friend Const Convert As String = "/usr/bin/convert"

        ''' <summary>A path for a child process: it gets no MONO_IOMAP, so '\' becomes '/'.</summary>
        Friend Function ToolPath(ByVal fileName As String) As String
            If fileName Is Nothing Then Throw New ArgumentNullException("fileName")
            Return fileName.Replace("\"c, "/"c)
        End Function

        ''' <summary>Quotes one argument for Mono's command line splitting on Unix (shell rules).</summary>
        Friend Function Quote(ByVal argument As String) As String
            Return "'" & If(argument, "").Replace("'", "'\''") & "'"
        End Function

        ''' <summary>Runs a tool and returns what it printed; a failure raises MagickException.</summary>
        Friend Function Run(ByVal tool As String, ByVal ParamArray arguments As String()) As String
            Dim quoted As New List(Of String)
            For Each argument In arguments
                quoted.Add(Quote(argument))
            Next
            Dim info As New ProcessStartInfo(tool, String.Join(" ", quoted)) With {
                .UseShellExecute = False,
                .CreateNoWindow = True,
                .RedirectStandardOutput = True,
                .RedirectStandardError = True,
                .StandardOutputEncoding = Encoding.UTF8,
                .StandardErrorEncoding = Encoding.UTF8
            }
            Dim errors As New StringBuilder
            Using process As New Process With {.StartInfo = info}
                AddHandler process.ErrorDataReceived,
                    Sub(sender, e)
                        If e.Data IsNot Nothing Then
                            SyncLock errors
                                errors.AppendLine(e.Data)
                            End SyncLock
                        End If
                    End Sub
                Try
                    process.Start()
                Catch ex As Exception
                    Throw New MagickException(tool & " could not be started (Debian package imagemagick): " & ex.Message)
                End Try
                process.BeginErrorReadLine()
                Dim printed = process.StandardOutput.ReadToEnd()
                process.WaitForExit()
                If process.ExitCode <> 0 Then
                    SyncLock errors
                        Throw New MagickException(Path.GetFileName(tool) & " failed (" & process.ExitCode & "): " & errors.ToString().Trim())
                    End SyncLock
                End If
                Return printed
            End Using
        End Function
    End Module

End Namespace
