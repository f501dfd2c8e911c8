' Stand-in for the ImageMagickObject COM object (ImageMagickObject.MagickImage), which cannot be
' used here: Mono has no COM. The program makes it with New (datacheck.SourceChecks.vb), so a plain class
' in namespace ImageMagickObject is all it needs. It hands the work on to Debian's imagemagick:
' Identify runs `identify` from /usr/bin (Debian package imagemagick) with the arguments as
' given and returns what it printed.

Imports System.Collections.Generic
Imports System.IO

Namespace ImageMagickObject

    Public Class MagickImage

        ''' <summary>Runs identify with the arguments as given, for example
        ''' Identify("-format", "%m", file), and returns its output ("BMP").</summary>
        Public Function Identify(ByVal ParamArray arguments As Object()) As Object
            Dim texts As New List(Of String)
            If arguments IsNot Nothing Then
                For Each argument In arguments
                    texts.Add(FileArgument(CStr(argument)))
                Next
            End If
            Return Global.ImageMagick.Tools.Run(Global.ImageMagick.Tools.Identify, texts.ToArray())
        End Function

        ' The child process gets no MONO_IOMAP: an argument that names an existing file, or a
        ' file in an existing folder, once its '\' are '/', is handed on with '/'. Others, such
        ' as "%m\n", stay as they are.
        Private Shared Function FileArgument(ByVal argument As String) As String
            If argument Is Nothing OrElse argument.IndexOf("\"c) < 0 OrElse argument.StartsWith("-") Then Return argument
            Dim unixPath = argument.Replace("\"c, "/"c)
            Dim folder = Path.GetDirectoryName(unixPath)
            If File.Exists(unixPath) OrElse Directory.Exists(unixPath) OrElse
               (Not String.IsNullOrEmpty(folder) AndAlso Directory.Exists(folder)) Then
                Return unixPath
            End If
            Return argument
        End Function

    End Class

End Namespace
