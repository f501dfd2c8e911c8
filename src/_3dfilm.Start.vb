' Validates the start form and, once every check passes and the user confirms, starts
' maincontrolproc on a background thread. The checks run in a fixed order: destination folder,
' encryption key, which reels are active, picture, subtitle and sound sources, then the
' start/duration fields of each active reel. The first failing check stores a message from
' Main.getmsg and jumps to the weiter label, so only one error is shown per click. Source checks
' read the Tag strings "ok" or "nok" that other code leaves on the *_chk controls. The timing
' checks also write per-reel flags into the shared roffset array before the worker thread starts.
Imports System.IO

Partial Public Class _3dfilm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Clicking start runs every check; on success and a Yes answer, the form is disabled and the
    ''' worker thread is started. Nothing is started when a check fails or the user answers No.
    ''' </summary>
    Private Sub cmd_start_Click(sender As System.Object, e As System.EventArgs) Handles cmd_start.Click
        If enc_box.Enabled = True Then
            ' The key text is replaced by Main.toupperchar's result before the 32-character length
            ' check further down. This only happens while enc_box is enabled.
            enc_key.Text = Main.toupperchar(enc_key.Text)
        End If

        ' From here on, a runtime error in any statement is ignored and execution continues with
        ' the next one. The destination test below depends on this, because a failing MkDir does
        ' not stop the handler.
        On Error Resume Next
        Dim chk As String = "ok"
        Dim msg2 As String
        If dcp_dst.Text <> "" Then
            ' Checks that the destination is writable by creating a scratch subfolder and then
            ' looking for it. If MkDir failed, its error was swallowed, so Directory.Exists is
            ' what detects the failure.
            MkDir(dcp_dst.Text & "\testrw")
            If Directory.Exists(dcp_dst.Text & "\testrw") = True Then
                ' The scratch folder is removed at once, so a passing check leaves the destination
                ' as it was.
                RmDir(dcp_dst.Text & "\testrw")
            Else
                msg2 = Main.getmsg(10, "")
                chk = "err"
                GoTo weiter
            End If
        Else
            ' An empty destination fails immediately, with a different message (11) than an
            ' unwritable one (10).
            msg2 = Main.getmsg(11, "")
            chk = "err"
            GoTo weiter
        End If

        If enc_box.Enabled = True Then
            ' The key must be exactly 32 characters only when enc_box is enabled and enc_aktiv is
            ' checked. A disabled box skips this check even if enc_aktiv is ticked.
            If enc_key.Text.Length <> 32 And enc_aktiv.Checked = True Then
                msg2 = Main.getmsg(27, "")
                chk = "err"
                GoTo weiter
            End If
        End If

        ' Builds a nine-character string of 0s and 1s: reel 9 on the left, reel 2 next to last,
        ' and a constant "1" for reel 1, which is always active. Convert.ToInt32 turns each
        ' Boolean into 1 or 0, and & joins the digits as text before Main.Bin_To_Dec gets the
        ' whole string.
        Dim aktrls As Integer = Main.Bin_To_Dec(Convert.ToInt32(reel9aktiv.Checked) & Convert.ToInt32(reel8aktiv.Checked) & Convert.ToInt32(reel7aktiv.Checked) & Convert.ToInt32(reel6aktiv.Checked) & Convert.ToInt32(reel5aktiv.Checked) & Convert.ToInt32(reel4aktiv.Checked) & Convert.ToInt32(reel3aktiv.Checked) & Convert.ToInt32(reel2aktiv.Checked) & "1")

        ' The accepted values 1, 3, 7 … 511 are, in base 2, unbroken runs of ones from the lowest
        ' digit. So, read as binary, only active reels starting at reel 1 with no gaps pass. For
        ' example, reels 1–3 give "000000111" = 7, which passes, while reels 1 and 3 give
        ' "000000101" = 5, which gets message 38.
        If aktrls <> 1 And aktrls <> 3 And aktrls <> 7 And aktrls <> 15 And aktrls <> 31 And aktrls <> 63 And aktrls <> 127 And aktrls <> 255 And aktrls <> 511 Then
            msg2 = Main.getmsg(38, "")
            chk = "err"
            GoTo weiter
        End If

        ' Reel 1's left and right pictures are checked whether or not any reel box is ticked,
        ' since reel 1 is always part of the job.
        If Not (picl_src_chk.Tag = "ok") Then
            msg2 = Main.getmsg(25, " Picture L Reel 1")
            chk = "err"
            GoTo weiter
        End If

        If Not (picr_src_chk.Tag = "ok") Then
            msg2 = Main.getmsg(25, " Picture R Reel 1")
            chk = "err"
            GoTo weiter
        End If

        ' Reels 2–9 are checked only when their aktiv box is ticked. All left pictures are checked
        ' first, then all right pictures, so a reel missing both reports the left one.
        If reel2aktiv.Checked = True And Not (picl_src2_chk.Tag = "ok") Then
            msg2 = Main.getmsg(25, " Picture L Reel 2")
            chk = "err"
            GoTo weiter
        End If
        If reel3aktiv.Checked = True And Not (picl_src3_chk.Tag = "ok") Then
            msg2 = Main.getmsg(25, " Picture L Reel 3")
            chk = "err"
            GoTo weiter
        End If
        If reel4aktiv.Checked = True And Not (picl_src4_chk.Tag = "ok") Then
            msg2 = Main.getmsg(25, " Picture L Reel 4")
            chk = "err"
            GoTo weiter
        End If
        If reel5aktiv.Checked = True And Not (picl_src5_chk.Tag = "ok") Then
            msg2 = Main.getmsg(25, " Picture L Reel 5")
            chk = "err"
            GoTo weiter
        End If
        If reel6aktiv.Checked = True And Not (picl_src6_chk.Tag = "ok") Then
            msg2 = Main.getmsg(25, " Picture L Reel 6")
            chk = "err"
            GoTo weiter
        End If
        If reel7aktiv.Checked = True And Not (picl_src7_chk.Tag = "ok") Then
            msg2 = Main.getmsg(25, " Picture L Reel 7")
            chk = "err"
            GoTo weiter
        End If
        If reel8aktiv.Checked = True And Not (picl_src8_chk.Tag = "ok") Then
            msg2 = Main.getmsg(25, " Picture L Reel 8")
            chk = "err"
            GoTo weiter
        End If
        If reel9aktiv.Checked = True And Not (picl_src9_chk.Tag = "ok") Then
            msg2 = Main.getmsg(25, " Picture L Reel 9")
            chk = "err"
            GoTo weiter
        End If

        ' The same rule as above, applied to the right-hand picture sources of reels 2–9.
        If reel2aktiv.Checked = True And Not (picr_src2_chk.Tag = "ok") Then
            msg2 = Main.getmsg(25, " Picture R Reel 2")
            chk = "err"
            GoTo weiter
        End If
        If reel3aktiv.Checked = True And Not (picr_src3_chk.Tag = "ok") Then
            msg2 = Main.getmsg(25, " Picture R Reel 3")
            chk = "err"
            GoTo weiter
        End If
        If reel4aktiv.Checked = True And Not (picr_src4_chk.Tag = "ok") Then
            msg2 = Main.getmsg(25, " Picture R Reel 4")
            chk = "err"
            GoTo weiter
        End If
        If reel5aktiv.Checked = True And Not (picr_src5_chk.Tag = "ok") Then
            msg2 = Main.getmsg(25, " Picture R Reel 5")
            chk = "err"
            GoTo weiter
        End If
        If reel6aktiv.Checked = True And Not (picr_src6_chk.Tag = "ok") Then
            msg2 = Main.getmsg(25, " Picture R Reel 6")
            chk = "err"
            GoTo weiter
        End If
        If reel7aktiv.Checked = True And Not (picr_src7_chk.Tag = "ok") Then
            msg2 = Main.getmsg(25, " Picture R Reel 7")
            chk = "err"
            GoTo weiter
        End If
        If reel8aktiv.Checked = True And Not (picr_src8_chk.Tag = "ok") Then
            msg2 = Main.getmsg(25, " Picture R Reel 8")
            chk = "err"
            GoTo weiter
        End If
        If reel9aktiv.Checked = True And Not (picr_src9_chk.Tag = "ok") Then
            msg2 = Main.getmsg(25, " Picture R Reel 9")
            chk = "err"
            GoTo weiter
        End If

        ' Subtitles are tested only for the explicit "nok" tag, and on every reel whether it is
        ' active or not. Any other tag value, including none, does not block the start, so
        ' subtitles are not required.
        If (sub_src_chk.Tag = "nok" Or sub_src2_chk.Tag = "nok" Or sub_src3_chk.Tag = "nok" Or sub_src4_chk.Tag = "nok" Or sub_src5_chk.Tag = "nok" Or sub_src6_chk.Tag = "nok" Or sub_src7_chk.Tag = "nok" Or sub_src8_chk.Tag = "nok" Or sub_src9_chk.Tag = "nok") Then
            msg2 = Main.getmsg(39, "")
            chk = "err"
            GoTo weiter
        End If

        ' Sound reel 1 always has to be "ok". Reels 2–9 follow below and are tested only when
        ' active.
        If Not (l_src_chk.Tag = "ok") Then
            msg2 = Main.getmsg(26, " Sound Reel 1")
            chk = "err"
            GoTo weiter
        End If
        If reel2aktiv.Checked = True And Not (l_src2_chk.Tag = "ok") Then
            msg2 = Main.getmsg(26, " Sound Reel 2")
            chk = "err"
            GoTo weiter
        End If
        If reel3aktiv.Checked = True And Not (l_src3_chk.Tag = "ok") Then
            msg2 = Main.getmsg(26, " Sound Reel 3")
            chk = "err"
            GoTo weiter
        End If
        If reel4aktiv.Checked = True And Not (l_src4_chk.Tag = "ok") Then
            msg2 = Main.getmsg(26, " Sound Reel 4")
            chk = "err"
            GoTo weiter
        End If
        If reel5aktiv.Checked = True And Not (l_src5_chk.Tag = "ok") Then
            msg2 = Main.getmsg(26, " Sound Reel 5")
            chk = "err"
            GoTo weiter
        End If
        If reel6aktiv.Checked = True And Not (l_src6_chk.Tag = "ok") Then
            msg2 = Main.getmsg(26, " Sound Reel 6")
            chk = "err"
            GoTo weiter
        End If
        If reel7aktiv.Checked = True And Not (l_src7_chk.Tag = "ok") Then
            msg2 = Main.getmsg(26, " Sound Reel 7")
            chk = "err"
            GoTo weiter
        End If
        If reel8aktiv.Checked = True And Not (l_src8_chk.Tag = "ok") Then
            msg2 = Main.getmsg(26, " Sound Reel 8")
            chk = "err"
            GoTo weiter
        End If
        If reel9aktiv.Checked = True And Not (l_src9_chk.Tag = "ok") Then
            msg2 = Main.getmsg(26, " Sound Reel 9")
            chk = "err"
            GoTo weiter
        End If

        ' These two flags are reused for each reel's timing check below. Each active reel
        ' overwrites both before testing them.
        Dim picstartb As Boolean
        Dim picdurationb As Boolean

        If pic_start.Text = "" Then
            picstartb = False
        Else
            picstartb = True
        End If

        If pic_duration.Text = "" Then
            picdurationb = False
        Else
            picdurationb = True
        End If

        ' In VB, = binds tighter than Xor, so this is picstartb Xor (picdurationb = True), which
        ' is just picstartb Xor picdurationb. For example, a start of "10" with an empty duration
        ' gives True Xor False and fails with message 40. Both empty passes and leaves roffset
        ' untouched.
        If picstartb Xor picdurationb = True Then
            msg2 = Main.getmsg(40, "")
            chk = "err"
            GoTo weiter
        Else
            If picstartb = True Then
                ' Sound start and duration are only looked at when picture start and duration are
                ' both filled. Then both sound fields must be non-empty, and a half-filled pair
                ' fails with the same message 40. Filled sound fields with empty picture fields
                ' are not checked at all.
                If snd_duration.Text <> "" And snd_start.Text <> "" Then
                    ' The roffset entry for reel 1 is set to True only on this path. This handler
                    ' never sets it back to False.
                    roffset(1) = True
                Else
                    msg2 = Main.getmsg(40, "")
                    chk = "err"
                    GoTo weiter
                End If
            End If
        End If

        ' Reels 2–9 repeat reel 1's timing rule only when their aktiv box is ticked. Each writes
        ' roffset at its own reel number.
        If reel2aktiv.Checked = True Then
            If pic_start2.Text = "" Then
                picstartb = False
            Else
                picstartb = True
            End If

            If pic_duration2.Text = "" Then
                picdurationb = False
            Else
                picdurationb = True
            End If

            If picstartb Xor picdurationb = True Then
                msg2 = Main.getmsg(40, "")
                chk = "err"
                GoTo weiter
            Else
                If picstartb = True Then
                    If snd_duration2.Text <> "" And snd_start2.Text <> "" Then
                        roffset(2) = True
                    Else
                        msg2 = Main.getmsg(40, "")
                        chk = "err"
                        GoTo weiter
                    End If
                End If
            End If
        End If

        ' Same timing rule for reel 3, writing roffset(3).
        If reel3aktiv.Checked = True Then
            If pic_start3.Text = "" Then
                picstartb = False
            Else
                picstartb = True
            End If

            If pic_duration3.Text = "" Then
                picdurationb = False
            Else
                picdurationb = True
            End If

            If picstartb Xor picdurationb = True Then
                msg2 = Main.getmsg(40, "")
                chk = "err"
                GoTo weiter
            Else
                If picstartb = True Then
                    If snd_duration3.Text <> "" And snd_start3.Text <> "" Then
                        roffset(3) = True
                    Else
                        msg2 = Main.getmsg(40, "")
                        chk = "err"
                        GoTo weiter
                    End If
                End If
            End If
        End If

        If reel4aktiv.Checked = True Then
            If pic_start4.Text = "" Then
                picstartb = False
            Else
                picstartb = True
            End If

            If pic_duration4.Text = "" Then
                picdurationb = False
            Else
                picdurationb = True
            End If

            If picstartb Xor picdurationb = True Then
                msg2 = Main.getmsg(40, "")
                chk = "err"
                GoTo weiter
            Else
                If picstartb = True Then
                    If snd_duration4.Text <> "" And snd_start4.Text <> "" Then
                        roffset(4) = True
                    Else
                        msg2 = Main.getmsg(40, "")
                        chk = "err"
                        GoTo weiter
                    End If
                End If
            End If
        End If

        If reel5aktiv.Checked = True Then
            If pic_start5.Text = "" Then
                picstartb = False
            Else
                picstartb = True
            End If

            If pic_duration5.Text = "" Then
                picdurationb = False
            Else
                picdurationb = True
            End If

            If picstartb Xor picdurationb = True Then
                msg2 = Main.getmsg(40, "")
                chk = "err"
                GoTo weiter
            Else
                If picstartb = True Then
                    If snd_duration5.Text <> "" And snd_start5.Text <> "" Then
                        roffset(5) = True
                    Else
                        msg2 = Main.getmsg(40, "")
                        chk = "err"
                        GoTo weiter
                    End If
                End If
            End If
        End If

        If reel6aktiv.Checked = True Then
            If pic_start6.Text = "" Then
                picstartb = False
            Else
                picstartb = True
            End If

            If pic_duration6.Text = "" Then
                picdurationb = False
            Else
                picdurationb = True
            End If

            If picstartb Xor picdurationb = True Then
                msg2 = Main.getmsg(40, "")
                chk = "err"
                GoTo weiter
            Else
                If picstartb = True Then
                    If snd_duration6.Text <> "" And snd_start6.Text <> "" Then
                        roffset(6) = True
                    Else
                        msg2 = Main.getmsg(40, "")
                        chk = "err"
                        GoTo weiter
                    End If
                End If
            End If
        End If

        If reel7aktiv.Checked = True Then
            If pic_start7.Text = "" Then
                picstartb = False
            Else
                picstartb = True
            End If

            If pic_duration7.Text = "" Then
                picdurationb = False
            Else
                picdurationb = True
            End If

            If picstartb Xor picdurationb = True Then
                msg2 = Main.getmsg(40, "")
                chk = "err"
                GoTo weiter
            Else
                If picstartb = True Then
                    If snd_duration7.Text <> "" And snd_start7.Text <> "" Then
                        roffset(7) = True
                    Else
                        msg2 = Main.getmsg(40, "")
                        chk = "err"
                        GoTo weiter
                    End If
                End If
            End If
        End If

        If reel8aktiv.Checked = True Then
            If pic_start8.Text = "" Then
                picstartb = False
            Else
                picstartb = True
            End If

            If pic_duration8.Text = "" Then
                picdurationb = False
            Else
                picdurationb = True
            End If

            If picstartb Xor picdurationb = True Then
                msg2 = Main.getmsg(40, "")
                chk = "err"
                GoTo weiter
            Else
                If picstartb = True Then
                    If snd_duration8.Text <> "" And snd_start8.Text <> "" Then
                        roffset(8) = True
                    Else
                        msg2 = Main.getmsg(40, "")
                        chk = "err"
                        GoTo weiter
                    End If
                End If
            End If
        End If

        ' Reel 9 is the last check. Its failure branch below has no GoTo, because execution falls
        ' straight through to weiter anyway.
        If reel9aktiv.Checked = True Then
            If pic_start9.Text = "" Then
                picstartb = False
            Else
                picstartb = True
            End If

            If pic_duration9.Text = "" Then
                picdurationb = False
            Else
                picdurationb = True
            End If

            If picstartb Xor picdurationb = True Then
                msg2 = Main.getmsg(40, "")
                chk = "err"
                GoTo weiter
            Else
                If picstartb = True Then
                    If snd_duration9.Text <> "" And snd_start9.Text <> "" Then
                        roffset(9) = True
                    Else
                        msg2 = Main.getmsg(40, "")
                        chk = "err"
                    End If
                End If
            End If
        End If


' Every failed check jumps here, and a full pass reaches it by falling through; chk tells the two
' apart. The variable siz is declared here but not used in this handler.
weiter:
        Dim ergebniss As DialogResult
        Dim siz As String
        ' msg2 holds the text of whichever check failed first. Only that single message is shown,
        ' and the form stays enabled for a correction.
        If chk = "err" Then
            MsgBox(msg2)

        Else
            ' Asks for confirmation, showing the destination path, before any work starts.
            ' Answering No leaves the form as it was.
            ergebniss = MessageBox.Show(Main.getmsg(24, "") & vbCrLf & Main.getmsg(17, "") & dcp_dst.Text & vbCrLf & vbCrLf, Main.getmsg(19, ""), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If ergebniss = DialogResult.Yes Then
                ' The whole form is disabled before the thread starts, so its controls cannot be
                ' used while maincontrolproc runs. This handler does not re-enable it.
                Me.Enabled = False
                Dim param(3) As String
                ' The integer zeros become the string "0" when stored in this String array, which
                ' is passed to maincontrolproc as its single argument.
                param(0) = 0
                param(1) = 0
                param(2) = 0
                param(3) = 0
                ' maincontrolproc takes one object argument, which is why it can receive the param
                ' array through Thread.Start. The thread is kept in the maincontrol field.
                maincontrol = New Threading.Thread(AddressOf maincontrolproc)
                ' As a background thread, it does not keep the process alive once the
                ' application's foreground threads have ended.
                maincontrol.IsBackground = True
                maincontrol.Start(param)
            End If

        End If


    End Sub

End Class
