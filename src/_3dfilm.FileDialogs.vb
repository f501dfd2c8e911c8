' Folder and file pickers for the form. Each one shows a dialog, writes the chosen path into a
' target control and, where it checks media, reads a pipe-separated result from mediacheck: a flag
' in field 0, a value in field 1 and tooltip text in field 2. It sets the status control's image
' and tag to ok or nok. On ok it calls errorcheck; on nok it disables cmd_start. The remembered
' paths in Main, picress and chanlist are shared between calls.
Imports System.IO

Partial Public Class _3dfilm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' newdir chooses which remembered path seeds the dialog: 0 is input, 1 is output, and any
    ''' other value is neither. When src is not 1, only dst.Text is set, and no check or path update
    ''' happens.
    ''' </summary>
    Sub ordnerauswahl(ByVal dst As Object, Optional ByVal newdir As Integer = 0, Optional ByVal src As Integer = 0, Optional ByVal chk As Object = "") 'newdir 0=input 1:output
        Dim ordnerwahl As New System.Windows.Forms.FolderBrowserDialog
        With ordnerwahl
            Select Case newdir
                Case 0
                    .SelectedPath = Main.lastinputpath
                Case 1
                    .SelectedPath = Main.lastoutputpath
            End Select

            ' Only the output picker lets the user create a new folder.
            If newdir = 1 Then
                .ShowNewFolderButton = True
            Else
                .ShowNewFolderButton = False
            End If
            .Description = "Ordner auswählen"
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                dst.Text = (.SelectedPath)
                Dim erg As String
                Dim ergsplit As Array

                If src = 1 Then
                    ' The check is run with the fixed argument "2K". Split expects at least three
                    ' fields, so ergsplit(2) below must exist.
                    erg = (mediacheck.videocheck(.SelectedPath, "2K"))


                    ergsplit = Split(erg, "|")
                    Select Case newdir
                        Case 0
                            Main.lastinputpath = .SelectedPath
                        Case 1
                            Main.lastoutputpath = .SelectedPath
                    End Select

                    ' picress keeps field 1 from the first accepted folder. If a first folder
                    ' reports value A, a later folder reporting A is ok. A later folder reporting
                    ' B is nok and start is disabled, so every checked folder must match the
                    ' first.
                    If ergsplit(0) = 1 Then
                        If picress = Nothing Then
                            chk.image = My.Resources.pic_ok
                            chk.tag = "ok"
                            errorcheck()
                            picress = ergsplit(1)
                        Else
                            If picress = ergsplit(1) Then
                                chk.image = My.Resources.pic_ok
                                chk.tag = "ok"
                                errorcheck()
                            Else
                                chk.image = My.Resources.pic_nok
                                chk.tag = "nok"
                                ' The nok path disables start directly, while the ok paths leave
                                ' enabling to errorcheck.
                                cmd_start.Enabled = False
                            End If
                        End If
                    Else
                        chk.image = My.Resources.pic_nok
                        chk.tag = "nok"
                        cmd_start.Enabled = False
                    End If


                    InfoTT.SetToolTip(dst, ergsplit(2)) 'Mediencheck
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' maxchannel is passed to audiocheck. channelid picks the chanlist slot that receives field 1
    ''' of the result.
    ''' </summary>
    Sub dateiauswahlwave(ByVal dst As Object, ByVal chk As Object, ByVal maxchannel As Integer, ByVal channelid As Integer)
        Dim dateiwahl As New System.Windows.Forms.OpenFileDialog
        Dim audiocheck As String
        Dim audiochecksplit As Array
        Dim errorstate As Boolean
        Try

            With dateiwahl
                .AddExtension = True
                .Multiselect = False
                .InitialDirectory = Main.lastinputpath
                .Filter = "PCM Wave (*.wav)|*.wav"
                Dim ergebnis As DialogResult = .ShowDialog()
                'Datei auswählen
                If ergebnis = Windows.Forms.DialogResult.OK Then
                    ' CheckFileExists and CheckPathExists are dialog option settings, not tests
                    ' run on the chosen file here.
                    If .CheckFileExists = True And .CheckPathExists = True Then
                        Main.lastinputpath = Path.GetDirectoryName(.FileName)
                        dst.Text = (.FileName)
                        audiocheck = (mediacheck.audiocheck((.FileName), maxchannel))
                        audiochecksplit = Split(audiocheck, "|")
                        If audiochecksplit(0) = 1 Then
                            chk.image = My.Resources.pic_ok
                            chk.tag = "ok"
                            errorcheck()
                        Else
                            chk.image = My.Resources.pic_nok
                            chk.tag = "nok"
                            cmd_start.Enabled = False
                        End If
                        InfoTT.SetToolTip(dst, audiochecksplit(2)) 'Mediencheck
                        ' The channel entry is stored whether the check passed or failed.
                        chanlist(channelid) = audiochecksplit(1)

                    End If


                End If

            End With
        Catch ex As AccessViolationException
            ' This handler only reports the error and does not touch the status control.
            MsgBox(ex.StackTrace.ToString)
            errorstate = True
        Catch ex As Exception
            ' Any failure shows the stack trace, and Finally then adds a general notice. If the
            ' text box already holds the new file name, chk is marked nok and start is disabled.
            MsgBox(ex.StackTrace.ToString)
            errorstate = True
            If dateiwahl.FileName <> "" AndAlso dst.Text = dateiwahl.FileName Then
                chk.image = My.Resources.pic_nok
                chk.tag = "nok"
                cmd_start.Enabled = False
            End If
        Finally
            ' Only the Catch blocks set errorstate, so the notice appears only after an exception.
            If errorstate = True Then
                MsgBox("Program executed with some errors!!!")
            End If

        End Try
    End Sub

End Class
