' Validates the form's settings when the start button is pressed and, once the user confirms,
' hands the work to a background thread. The checks run in a fixed order: the destination folder
' can be written to, then the key length, then the reel selection, then the status tags of each
' active reel's sources, then the paired start and duration fields of each reel. Only the first
' failure is reported. Each failure stores a Main.getmsg text in err_msg, sets chk_ok to "err" and
' ends at the ende label, which shows either that message or a confirmation dialog. Along the way,
' roffset(n) is set for each reel whose start and duration fields are all filled.
Imports System.IO
Imports System.Data.SQLite
Imports System.Threading
Partial Public Class mpeg2
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs on the UI thread. Nothing is started unless chk_ok is still "ok" when control reaches
    ''' ende, and even then only after the user answers Yes.
    ''' </summary>
    Private Sub cmd_start_Click(sender As Object, e As EventArgs) Handles cmd_start.Click
        ' Assigned only on failure paths. It is read only when chk_ok is "err", so it is never
        ' shown while unassigned.
        Dim err_msg As String


        ' The key is converted to upper case before the length test further down, so casing never
        ' affects validation. The conversion is skipped when the encryption group is disabled.
        If enc_box.Enabled = True Then
            enc_key.Text = Main.toupperchar(enc_key.Text)
        End If

        ' From here on, any runtime error just continues with the next statement, so a failing
        ' MkDir or RmDir does not stop the handler. The existence test right after MkDir is what
        ' turns such a failure into a message for the user.
        On Error Resume Next

        ' The single pass/fail flag tested at ende. Every failure branch sets it to "err" together
        ' with err_msg.
        Dim chk_ok As String = "ok"
    
        ' An empty destination fails with message 11. A non-empty one is probed by creating and
        ' then deleting a testrw subfolder, which proves the folder can be written to.
        If dcp_dst.Text <> "" Then
            MkDir(dcp_dst.Text & "\testrw")
            ' If MkDir failed, for example on a missing or read-only destination, the error was
            ' swallowed and the folder is absent, so message 10 is reported.
            If System.IO.Directory.Exists(dcp_dst.Text & "\testrw") = True Then
                RmDir(dcp_dst.Text & "\testrw")
            Else
                err_msg = Main.getmsg(10, "")
                chk_ok = "err"
                GoTo ende
            End If
        Else
            err_msg = Main.getmsg(11, "")
            chk_ok = "err"
            GoTo ende
        End If


        ' The 32-character rule applies only when the encryption box is enabled and encryption is
        ' ticked. An unticked key may have any length.
        If enc_box.Enabled = True Then
            If enc_key.Text.Length <> 32 And enc_aktiv.Checked = True Then
                err_msg = Main.getmsg(27, "")
                chk_ok = "err"
                GoTo ende
            End If
        End If

        ' Builds a nine-digit string running from reel 9 down to reel 1. Convert.ToInt32 turns
        ' each checkbox into 0 or 1, and reel 1 is fixed as "1" because it is always active.
        Dim aktrls As Integer = Main.Bin_To_Dec(System.Convert.ToInt32(reel9aktiv.Checked) & System.Convert.ToInt32(reel8aktiv.Checked) & System.Convert.ToInt32(reel7aktiv.Checked) & System.Convert.ToInt32(reel6aktiv.Checked) & System.Convert.ToInt32(reel5aktiv.Checked) & System.Convert.ToInt32(reel4aktiv.Checked) & System.Convert.ToInt32(reel3aktiv.Checked) & System.Convert.ToInt32(reel2aktiv.Checked) & "1")
        ' The accepted values are 2^n − 1 (1, 3, 7 … 511), whose binary forms are unbroken runs of
        ' ones from the lowest digit. Read as binary, this means the active reels must be
        ' contiguous from reel 1. For example, reels 1–3 give "000000111" = 7 and pass, while
        ' reels 1 and 3 give "000000101" = 5 and fail with message 38.
        If aktrls <> 1 And aktrls <> 3 And aktrls <> 7 And aktrls <> 15 And aktrls <> 31 And aktrls <> 63 And aktrls <> 127 And aktrls <> 255 And aktrls <> 511 Then
            err_msg = Main.getmsg(38, "")
            chk_ok = "err"
        ElseIf pic_src_chk.Tag <> "ok" Then
            err_msg = Main.getmsg(25, " Picture Reel 1")
            chk_ok = "err"


        ElseIf reel2aktiv.Checked = True And pic_src2_chk.Tag <> "ok" Then
            err_msg = Main.getmsg(25, " Picture Reel 2")
            chk_ok = "err"

        ElseIf reel3aktiv.Checked = True And pic_src3_chk.Tag <> "ok" Then
            err_msg = Main.getmsg(25, " Picture Reel 3")
            chk_ok = "err"

        ElseIf reel4aktiv.Checked = True And pic_src4_chk.Tag <> "ok" Then
            err_msg = Main.getmsg(25, " Picture Reel 4")
            chk_ok = "err"

        ElseIf reel5aktiv.Checked = True And pic_src5_chk.Tag <> "ok" Then
            err_msg = Main.getmsg(25, " Picture Reel 5")
            chk_ok = "err"

        ElseIf reel6aktiv.Checked = True And pic_src6_chk.Tag <> "ok" Then
            err_msg = Main.getmsg(25, " Picture Reel 6")
            chk_ok = "err"

        ElseIf reel7aktiv.Checked = True And pic_src7_chk.Tag <> "ok" Then
            err_msg = Main.getmsg(25, " Picture Reel 7")
            chk_ok = "err"

        ElseIf reel8aktiv.Checked = True And pic_src8_chk.Tag <> "ok" Then
            err_msg = Main.getmsg(25, " Picture Reel 8")
            chk_ok = "err"

        ElseIf reel9aktiv.Checked = True And pic_src9_chk.Tag <> "ok" Then
            err_msg = Main.getmsg(25, " Picture Reel 9")
            chk_ok = "err"


        ElseIf l_src_chk.Tag <> "ok" Then
            err_msg = Main.getmsg(26, " Sound Reel 1")
            chk_ok = "err"
        ElseIf reel2aktiv.Checked = True And l_src2_chk.Tag <> "ok" Then
            err_msg = Main.getmsg(26, " Sound Reel 2")
            chk_ok = "err"
        ElseIf reel3aktiv.Checked = True And l_src3_chk.Tag <> "ok" Then
            err_msg = Main.getmsg(26, " Sound Reel 3")
            chk_ok = "err"
        ElseIf reel4aktiv.Checked = True And l_src4_chk.Tag <> "ok" Then
            err_msg = Main.getmsg(26, " Sound Reel 4")
            chk_ok = "err"
        ElseIf reel5aktiv.Checked = True And l_src5_chk.Tag <> "ok" Then
            err_msg = Main.getmsg(26, " Sound Reel 5")
            chk_ok = "err"
        ElseIf reel6aktiv.Checked = True And l_src6_chk.Tag <> "ok" Then
            err_msg = Main.getmsg(26, " Sound Reel 6")
            chk_ok = "err"
        ElseIf reel7aktiv.Checked = True And l_src7_chk.Tag <> "ok" Then
            err_msg = Main.getmsg(26, " Sound Reel 7")
            chk_ok = "err"
        ElseIf reel8aktiv.Checked = True And l_src8_chk.Tag <> "ok" Then
            err_msg = Main.getmsg(26, " Sound Reel 8")
            chk_ok = "err"
        ElseIf reel9aktiv.Checked = True And l_src9_chk.Tag <> "ok" Then
            err_msg = Main.getmsg(26, " Sound Reel 9")
            chk_ok = "err"
        Else
            ' Reached only when every earlier check passed. bol_a and bol_b are reused for each
            ' reel in turn.
            Dim bol_a, bol_b As Boolean

            If pic_start.Text = "" Then
                bol_a = False
            Else
                bol_a = True
            End If

            If pic_duration.Text = "" Then
                bol_b = False
            Else
                bol_b = True
            End If

            ' "=" binds tighter than Xor, so this reads as bol_a Xor (bol_b = True), which is
            ' simply bol_a Xor bol_b. It fails when exactly one of picture start and picture
            ' duration is filled.
            If bol_a Xor bol_b = True Then
                err_msg = Main.getmsg(40, "")
                chk_ok = "err"
                GoTo ende
            Else
                ' When both picture fields are filled, both sound fields must be filled too. For
                ' example, picture start and duration set but sound start empty fails with message
                ' 40. When both picture fields are empty, the sound fields are not inspected and
                ' the reel's roffset entry is left as it was.
                If bol_a = True Then
                    If snd_duration.Text <> "" And snd_start.Text <> "" Then
                        ' Marks reel 1 as having explicit start and duration values. This method
                        ' only ever sets roffset entries to True.
                        roffset(1) = True
                    Else
                        err_msg = Main.getmsg(40, "")
                        chk_ok = "err"
                        GoTo ende
                    End If
                End If
            End If


            ' Applies the same paired-field rule as reel 1, but only when reel 2 is ticked. Reels
            ' 3 to 9 below repeat it with their own controls and roffset index.
            If reel2aktiv.Checked = True Then
                If pic_start2.Text = "" Then
                    bol_a = False
                Else
                    bol_a = True
                End If

                If pic_duration2.Text = "" Then
                    bol_b = False
                Else
                    bol_b = True
                End If

                If bol_a Xor bol_b = True Then
                    err_msg = Main.getmsg(40, "")
                    chk_ok = "err"
                    GoTo ende
                Else
                    If bol_a = True Then
                        If snd_duration2.Text <> "" And snd_start2.Text <> "" Then
                            roffset(2) = True
                        Else
                            err_msg = Main.getmsg(40, "")
                            chk_ok = "err"
                            GoTo ende
                        End If
                    End If
                End If

            End If

            If reel3aktiv.Checked = True Then
                If pic_start3.Text = "" Then
                    bol_a = False
                Else
                    bol_a = True
                End If

                If pic_duration3.Text = "" Then
                    bol_b = False
                Else
                    bol_b = True
                End If

                If bol_a Xor bol_b = True Then
                    err_msg = Main.getmsg(40, "")
                    chk_ok = "err"
                    GoTo ende
                Else
                    If bol_a = True Then
                        If snd_duration3.Text <> "" And snd_start3.Text <> "" Then
                            roffset(3) = True
                        Else
                            err_msg = Main.getmsg(40, "")
                            chk_ok = "err"
                            GoTo ende
                        End If
                    End If
                End If
            End If


            If reel4aktiv.Checked = True Then
                If pic_start4.Text = "" Then
                    bol_a = False
                Else
                    bol_a = True
                End If

                If pic_duration4.Text = "" Then
                    bol_b = False
                Else
                    bol_b = True
                End If

                If bol_a Xor bol_b = True Then
                    err_msg = Main.getmsg(40, "")
                    chk_ok = "err"
                    GoTo ende
                Else
                    If bol_a = True Then
                        If snd_duration4.Text <> "" And snd_start4.Text <> "" Then
                            roffset(4) = True
                        Else
                            err_msg = Main.getmsg(40, "")
                            chk_ok = "err"
                            GoTo ende
                        End If
                    End If
                End If
            End If

            If reel5aktiv.Checked = True Then
                If pic_start5.Text = "" Then
                    bol_a = False
                Else
                    bol_a = True
                End If

                If pic_duration5.Text = "" Then
                    bol_b = False
                Else
                    bol_b = True
                End If

                If bol_a Xor bol_b = True Then
                    err_msg = Main.getmsg(40, "")
                    chk_ok = "err"
                    GoTo ende
                Else
                    If bol_a = True Then
                        If snd_duration5.Text <> "" And snd_start5.Text <> "" Then
                            roffset(5) = True
                        Else
                            err_msg = Main.getmsg(40, "")
                            chk_ok = "err"
                            GoTo ende
                        End If
                    End If
                End If
            End If


            If reel6aktiv.Checked = True Then
                If pic_start6.Text = "" Then
                    bol_a = False
                Else
                    bol_a = True
                End If

                If pic_duration6.Text = "" Then
                    bol_b = False
                Else
                    bol_b = True
                End If

                If bol_a Xor bol_b = True Then
                    err_msg = Main.getmsg(40, "")
                    chk_ok = "err"
                    GoTo ende
                Else
                    If bol_a = True Then
                        If snd_duration6.Text <> "" And snd_start6.Text <> "" Then
                            roffset(6) = True
                        Else
                            err_msg = Main.getmsg(40, "")
                            chk_ok = "err"
                            GoTo ende
                        End If
                    End If
                End If
            End If


            If reel7aktiv.Checked = True Then
                If pic_start7.Text = "" Then
                    bol_a = False
                Else
                    bol_a = True
                End If

                If pic_duration7.Text = "" Then
                    bol_b = False
                Else
                    bol_b = True
                End If

                If bol_a Xor bol_b = True Then
                    err_msg = Main.getmsg(40, "")
                    chk_ok = "err"
                    GoTo ende
                Else
                    If bol_a = True Then
                        If snd_duration7.Text <> "" And snd_start7.Text <> "" Then
                            roffset(7) = True
                        Else
                            err_msg = Main.getmsg(40, "")
                            chk_ok = "err"
                            GoTo ende
                        End If
                    End If
                End If
            End If


            If reel8aktiv.Checked = True Then
                If pic_start8.Text = "" Then
                    bol_a = False
                Else
                    bol_a = True
                End If

                If pic_duration8.Text = "" Then
                    bol_b = False
                Else
                    bol_b = True
                End If

                If bol_a Xor bol_b = True Then
                    err_msg = Main.getmsg(40, "")
                    chk_ok = "err"
                    GoTo ende
                Else
                    If bol_a = True Then
                        If snd_duration8.Text <> "" And snd_start8.Text <> "" Then
                            roffset(8) = True
                        Else
                            err_msg = Main.getmsg(40, "")
                            chk_ok = "err"
                            GoTo ende
                        End If
                    End If
                End If
            End If


            ' As the last reel, its failure branches need no GoTo ende, because the label follows
            ' directly after.
            If reel9aktiv.Checked = True Then
                If pic_start9.Text = "" Then
                    bol_a = False
                Else
                    bol_a = True
                End If

                If pic_duration9.Text = "" Then
                    bol_b = False
                Else
                    bol_b = True
                End If

                If bol_a Xor bol_b = True Then
                    err_msg = Main.getmsg(40, "")
                    chk_ok = "err"
                Else
                    If bol_a = True Then
                        If snd_duration9.Text <> "" And snd_start9.Text <> "" Then
                            roffset(9) = True
                        Else
                            err_msg = Main.getmsg(40, "")
                            chk_ok = "err"
                        End If
                    End If
                End If
            End If
        End If

' Every path converges here, whether by GoTo or by falling out of the If chain.
ende:

        ' A failure shows just the one message collected, and the form stays as it was so the user
        ' can correct it and click again.
        If chk_ok = "err" Then
            MsgBox(err_msg)
        Else
            ' On success the user is asked to confirm, and the dialog shows the destination
            ' folder. Choosing No leaves the form enabled and starts nothing.
            Dim startdcp As DialogResult = MessageBox.Show(Main.getmsg(36, "") & vbNewLine & Main.getmsg(17, "") & dcp_dst.Text & vbNewLine & vbNewLine, Main.getmsg(19, ""), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If startdcp = System.Windows.Forms.DialogResult.Yes Then
                ' Disabling the whole form blocks further clicks and edits while the background
                ' work runs.
                Me.Enabled = False
                ' maincontrolproc runs off the UI thread, so the handler returns at once and the
                ' message loop keeps running.
                maincontrol = New Thread(AddressOf maincontrolproc)
                ' A background thread does not keep the process alive, so closing the application
                ' also ends maincontrolproc.
                maincontrol.IsBackground = True
                maincontrol.Start()
            End If
        End If
    End Sub


End Class
