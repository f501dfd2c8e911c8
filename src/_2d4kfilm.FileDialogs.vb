' Lets the user pick a source or destination folder, a PCM wave file or a subtitle XML file
' through standard dialogs, then runs the matching mediacheck routine on the choice and shows the
' verdict. Each routine writes the chosen path into the target control and remembers its folder in
' Main.lastinputpath or Main.lastoutputpath so the next dialog opens there. The checker's
' pipe-separated result is split: a first field of 1 sets the indicator image and Tag to ok and
' calls errorcheck, anything else sets nok and disables cmd_start. A field of the result becomes
' the tooltip on the path control.
Imports Microsoft.VisualBasic.FileIO
Imports System.Xml
Imports System.IO
Imports System.Array
Imports System.Data.SQLite
Imports ImageMagick
Imports System.Diagnostics

Partial Public Class _2d4kfilm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' newdir picks the remembered start folder and whether a new folder may be created; src = 1
    ''' runs the 4K video check and reports into chk. A newdir other than 0 or 1 leaves the start
    ''' path unset and remembers nothing.
    ''' </summary>
    Sub ordnerauswahl(ByVal dst As Object, Optional ByVal newdir As Integer = 0, Optional ByVal src As Integer = 0, Optional ByVal chk As Object = "")
        'newdir=0 existing source dir, =1 dest dir
        Dim inforesult As String
        Dim a As Array
        Dim fb As New FolderBrowserDialog
        With fb
            Select Case newdir
                Case 0
                    .SelectedPath = Main.lastinputpath
                Case 1
                    .SelectedPath = Main.lastoutputpath
            End Select
            If newdir = 1 Then
                .ShowNewFolderButton = True
            Else
                .ShowNewFolderButton = False
            End If
            .Description = "Ordner auswählen"
            If .ShowDialog = DialogResult.OK Then
                dst.Text = .SelectedPath
                Select Case newdir
                    Case 0
                        Main.lastinputpath = .SelectedPath
                    Case 1
                        Main.lastoutputpath = .SelectedPath
                End Select

                If src = 1 Then ' bei quellenpfad Mediencheck starten
                    inforesult = mediacheck.videocheck(.SelectedPath, "4K")
                    a = Split(inforesult, "|")
                    ' Field 0 is the pass flag, field 1 is compared with picress and field 2 is
                    ' the tooltip. The first passing folder fixes picress; a later folder passes
                    ' only if its field 1 matches, so if the first yields X and the next Y, the
                    ' next is marked nok although its own check passed.
                    If a(0) = 1 Then
                        If picress = Nothing Then
                            chk.Image = My.Resources.pic_ok
                            chk.Tag = "ok"
                            errorcheck()
                            picress = a(1)
                        ElseIf picress = a(1) Then
                            chk.Image = My.Resources.pic_ok
                            chk.Tag = "ok"
                            errorcheck()
                        Else
                            chk.Image = My.Resources.pic_nok
                            chk.Tag = "nok"
                            cmd_start.Enabled = False
                        End If
                    Else
                        chk.Image = My.Resources.pic_nok
                        chk.Tag = "nok"
                        cmd_start.Enabled = False
                    End If
                    ' The tooltip is set for both outcomes, so the checker's text is visible even
                    ' when the folder is rejected.
                    InfoTT.SetToolTip(dst, a(2))
                End If
            End If
        End With
    End Sub
    Sub dateiauswahlwave(ByVal dst As Object, ByVal chk As Object, ByVal maxchannel As Integer, ByVal channelid As Integer)
        Dim err As Boolean
        Dim ress As String
        Dim ok As DialogResult
        Dim a As Array
        Dim file As New System.Windows.Forms.OpenFileDialog
        Try
            With file
                .AddExtension = True
                .Multiselect = False
                .InitialDirectory = Main.lastinputpath
                .Filter = "PCM Wave (*.wav)|*.wav"
                ok = .ShowDialog
                ' CheckFileExists and CheckPathExists are dialog options, which default to True,
                ' so these terms read the settings rather than testing the file again.
                If ok = DialogResult.OK And .CheckFileExists And .CheckPathExists Then
                    Main.lastinputpath = System.IO.Path.GetDirectoryName(file.FileName)
                    ' The path is shown before checking; after an exception the Catch marks it nok.
                    dst.Text = .FileName
                    ' maxchannel is passed on to audiocheck, which decides from it whether the
                    ' file passes.
                    ress = mediacheck.audiocheck(.FileName, maxchannel)
                    a = Split(ress, "|")
                    If a(0) = 1 Then
                        chk.Image = My.Resources.pic_ok
                        chk.Tag = "ok"
                        errorcheck()
                    Else
                        chk.Image = My.Resources.pic_nok
                        chk.Tag = "nok"
                        cmd_start.Enabled = False
                    End If
                    InfoTT.SetToolTip(dst, a(2))
                    ' The channel entry is written whether or not the check passed, so
                    ' chanlist(channelid) holds field 1 of the last chosen file.
                    chanlist(channelid) = a(1)
                End If
            End With
        Catch ex As AccessViolationException
            MsgBox(ex.StackTrace.ToString)
            err = True
        Catch ex As Exception
            MsgBox(ex.StackTrace.ToString)
            err = True
            ' The indicator is reset only if the path shown is this dialog's file, so an exception
            ' raised before the path was displayed leaves the previous selection's state alone.
            If file.FileName <> "" AndAlso dst.Text = file.FileName Then
                chk.Image = My.Resources.pic_nok
                chk.Tag = "nok"
                cmd_start.Enabled = False
            End If
        Finally
            ' err is set only by the Catch blocks, so this summary follows a stack trace message.
            If err Then
                MsgBox("Program executed with some errors!!!")
            End If
        End Try
    End Sub
    Sub dateiauswahlxml(ByVal dst As Object, ByVal chk As Object)
        Dim err As Boolean
        Dim ress As String
        Dim ok As DialogResult
        Dim a As Array
        Dim file As New System.Windows.Forms.OpenFileDialog
        Try
            With file
                .AddExtension = True
                .Multiselect = False
                .InitialDirectory = Main.lastinputpath
                .Filter = "Untertitel XML (*.xml)|*.xml"
                ok = .ShowDialog
                If ok = DialogResult.OK And .CheckFileExists And .CheckPathExists Then
                    Main.lastinputpath = System.IO.Path.GetDirectoryName(file.FileName)
                    dst.Text = .FileName
                    ' Only two fields of subcheck's result are used: the pass flag and the tooltip
                    ' text.
                    ress = mediacheck.subcheck(.FileName)
                    a = Split(ress, "|")
                    If a(0) = 1 Then
                        chk.Image = My.Resources.pic_ok
                        chk.Tag = "ok"
                        errorcheck()
                    Else
                        chk.Image = My.Resources.pic_nok
                        chk.Tag = "nok"
                        cmd_start.Enabled = False
                    End If
                    InfoTT.SetToolTip(dst, a(1))
                End If
            End With
        Catch ex As AccessViolationException
            MsgBox(ex.StackTrace.ToString)
            err = True
        Catch ex As Exception
            MsgBox(ex.StackTrace.ToString)
            err = True
        Finally
            If err Then
                MsgBox("Program executed with some errors!!!")
            End If
        End Try
    End Sub
End Class
