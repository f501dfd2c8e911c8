' Lets the user pick an input or output folder, a PCM WAV file or a subtitle XML file, writes the
' chosen path into the target control and remembers its folder in Main.lastinputpath or
' Main.lastoutputpath for the next dialog. For inputs, the choice goes to a mediacheck routine
' whose pipe-separated reply marks the paired indicator control "ok" or "nok" through its image
' and tag. An ok result calls errorcheck, while a nok result disables cmd_start directly. Video
' folders must also agree on one field kept in picress, and WAV checks store a per-channel field
' in chanlist.
Partial Public Class _2dfilm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' newdir 0 starts at and updates the last input path with no New Folder button, and 1 does the
    ''' same with the output path and allows new folders. dst and chk are late-bound Objects, so
    ''' Text, image and tag are resolved at run time.
    ''' </summary>
    Sub ordnerauswahl(ByVal dst As Object, Optional ByVal newdir As Integer = 0, Optional ByVal src As Integer = 0, Optional ByVal chk As Object = "")
        Dim ordnerwahl = New FolderBrowserDialog()
        With ordnerwahl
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
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                dst.Text = .SelectedPath
                Select Case newdir
                    Case 0
                        Main.lastinputpath = .SelectedPath
                    Case 1
                        Main.lastoutputpath = .SelectedPath
                End Select
                ' Only src = 1 runs the "2K" video check. The reply is split on "|": field 0 is
                ' the success flag, field 1 is the value compared across folders and field 2 is
                ' the tooltip text.
                If src = 1 Then
                    Dim inforesult As String = mediacheck.videocheck(.SelectedPath, "2K")
                    Dim raw As Array = Split(inforesult, "|")
                    If raw(0) = 1 Then
                        ' The first successful folder fills picress, and each later folder must
                        ' return the same field 1. For example, if the first gives A and the next
                        ' gives B, the next is marked nok and start is disabled.
                        If picress = Nothing Then
                            chk.image = My.Resources.pic_ok
                            chk.tag = "ok"
                            errorcheck()
                            picress = raw(1)
                        Else
                            If picress = raw(1) Then
                                chk.image = My.Resources.pic_ok
                                chk.tag = "ok"
                                errorcheck()
                            Else
                                chk.image = My.Resources.pic_nok
                                chk.tag = "nok"
                                cmd_start.Enabled = False
                            End If
                        End If
                    Else
                        chk.image = My.Resources.pic_nok
                        chk.tag = "nok"
                        cmd_start.Enabled = False
                    End If
                    ' The tooltip shows field 2 whether the check passed or failed.
                    InfoTT.SetToolTip(dst, raw(2))
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' maxchannel is passed through to audiocheck, and channelid chooses the chanlist slot that
    ''' receives field 1 of the reply.
    ''' </summary>
    Sub dateiauswahlwave(ByVal dst As Object, ByVal chk As Object, ByVal maxchannel As Integer, ByVal channelid As Integer)
        Dim viderror As Boolean
        Dim dateiwahl = New OpenFileDialog()
        Try
            With dateiwahl
                .AddExtension = True
                .Multiselect = False
                .InitialDirectory = Main.lastinputpath
                .Filter = "PCM Wave (*.wav)|*.wav"
                Dim result As DialogResult = dateiwahl.ShowDialog()
                ' CheckFileExists and CheckPathExists are dialog options that default to True, so
                ' in practice the OK result decides this branch.
                If result = Windows.Forms.DialogResult.OK AndAlso .CheckFileExists And .CheckPathExists Then
                    Main.lastinputpath = System.IO.Path.GetDirectoryName(.FileName)
                    dst.Text = .FileName
                    Dim inforesult As String = mediacheck.audiocheck(.FileName, maxchannel)
                    Dim raw As Array = Split(inforesult, "|")
                    If raw(0) = 1 Then
                        chk.image = My.Resources.pic_ok
                        chk.tag = "ok"
                        errorcheck()
                    Else
                        chk.image = My.Resources.pic_nok
                        chk.tag = "nok"
                        cmd_start.Enabled = False
                    End If
                    InfoTT.SetToolTip(dst, raw(2))
                    ' Field 1 is stored for this channel even when the check failed.
                    chanlist(channelid) = raw(1)
                End If
            End With
        Catch ex As AccessViolationException
            ' The AccessViolationException and general handlers both show the stack trace and set
            ' viderror, so Finally adds one summary message.
            MsgBox((ex.StackTrace.ToString))
            viderror = True
        Catch ex As Exception
            MsgBox((ex.StackTrace.ToString))
            viderror = True
            ' If the failure came after dst already shows this file, the indicator is forced to
            ' nok so the half-checked file does not stay marked valid.
            If dateiwahl.FileName <> "" AndAlso dst.Text = dateiwahl.FileName Then
                chk.image = My.Resources.pic_nok
                chk.tag = "nok"
                cmd_start.Enabled = False
            End If
        Finally
            If viderror Then
                MsgBox("Program executed with some errors!!!")
            End If
        End Try
    End Sub

    ''' <summary>
    ''' subcheck's reply has only two fields used here, the flag at 0 and the tooltip text at 1, so
    ''' the tooltip reads raw(1) instead of raw(2).
    ''' </summary>
    Sub dateiauswahlxml(ByVal dst As Object, ByVal chk As Object)
        Dim viderror As Boolean
        Dim dateiwahl = New OpenFileDialog()
        Try
            With dateiwahl
                .AddExtension = True
                .Multiselect = False
                .InitialDirectory = Main.lastinputpath
                .Filter = "Untertitel XML (*.xml)|*.xml"
                Dim result As DialogResult = dateiwahl.ShowDialog()
                If result = Windows.Forms.DialogResult.OK AndAlso .CheckFileExists And .CheckPathExists Then
                    Main.lastinputpath = System.IO.Path.GetDirectoryName(.FileName)
                    dst.Text = .FileName
                    Dim inforesult As String = mediacheck.subcheck(.FileName)
                    Dim raw As Array = Split(inforesult, "|")
                    If raw(0) = 1 Then
                        chk.image = My.Resources.pic_ok
                        chk.tag = "ok"
                        errorcheck()
                    Else
                        chk.image = My.Resources.pic_nok
                        chk.tag = "nok"
                        cmd_start.Enabled = False
                    End If
                    InfoTT.SetToolTip(dst, raw(1))
                End If
            End With
        Catch ex As AccessViolationException
            MsgBox((ex.StackTrace.ToString))
            viderror = True
        Catch ex As Exception
            MsgBox((ex.StackTrace.ToString))
            viderror = True
        Finally
            If viderror Then
                MsgBox("Program executed with some errors!!!")
            End If
        End Try
    End Sub

End Class
