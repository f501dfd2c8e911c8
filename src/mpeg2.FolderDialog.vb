' Shows a folder picker seeded from a path remembered on Main, then writes the chosen folder to a
' control and back to that remembered path.
Partial Public Class mpeg2
    Inherits System.Windows.Forms.Form

    Sub ordnerauswahl(ByVal dst As Object, Optional ByVal newdir As Integer = 0, Optional ByVal src As Integer = 0, Optional ByVal chk As Object = "")
        Dim dlg As New FolderBrowserDialog()

        With dlg
            ' A newdir of 0 uses the input path and 1 uses the output path; any other value opens
            ' with no preset path and remembers nothing.
            Select Case newdir
                Case 0
                    .SelectedPath = Main.lastinputpath
                Case 1
                    .SelectedPath = Main.lastoutputpath
            End Select
            If newdir = 1 Then .ShowNewFolderButton = True Else .ShowNewFolderButton = False
            .Description = "Ordner auswählen"
            If (.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                ' dst is late-bound, so whatever is passed must expose a Text property at run
                ' time.
                dst.Text = .SelectedPath
                Select Case newdir
                    Case 0
                        Main.lastinputpath = .SelectedPath
                    Case 1
                        Main.lastoutputpath = .SelectedPath
                End Select
            End If
        End With
    End Sub

End Class
