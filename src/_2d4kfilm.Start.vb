' Checks the form's settings when cmd_start is clicked and, if every check passes and the user
' confirms, starts maincontrolproc on a background thread. The checks run in a fixed order: a
' write test on the dcp_dst folder, then the key length, a gap-free reel selection, picture
' sources, subtitle sources, sound sources, and finally the start and duration fields of each
' reel. A failing check puts a message from Main.getmsg into fm and sets fehler to "err". Control
' then reaches the ende label, either by GoTo or by falling out of the nested Else chain. The
' offset checks also set entries of roffset, a member shared with the rest of the form.
Imports System.Threading
Imports System.IO
Partial Public Class _2d4kfilm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nothing starts unless every check passes and the user answers Yes in the confirmation box.
    ''' On any failure, one message box appears and the handler returns with the form left as it
    ''' was, apart from the rewritten key text and any roffset entries already set.
    ''' </summary>
    Private Sub cmd_start_Click(sender As Object, e As EventArgs) Handles cmd_start.Click
        ' The key is only normalised when the encryption box is enabled, which matches the
        ' condition of the length check further down.
        If enc_box.Enabled = True Then
            ' The result of Main.toupperchar is written back into the text box, so the user sees
            ' the changed key and the length check tests that text. This call comes before On
            ' Error Resume Next, so an exception here still leaves the handler.
            enc_key.Text = Main.toupperchar(enc_key.Text)
        End If

        ' From here on, any runtime error is ignored and execution carries on with the next
        ' statement. The destination probe depends on this: a failing MkDir raises nothing, and
        ' the Directory.Exists test below decides the result instead.
        On Error Resume Next
        ' fm holds the text shown to the user. It stays unset on success, and ende only reads it
        ' when fehler is "err".
        Dim fm As String

        ' fehler is the single flag that ende branches on. It starts as "ok", and only a failed
        ' check changes it.
        Dim fehler As String = "ok"
        ' An empty destination fails at once with message 11. A filled one is probed for write
        ' access by creating and then removing a subfolder inside it.
        If dcp_dst.Text <> "" Then
            ' test is the name of the probe subfolder created inside the destination.
            Dim test As String = "testrw"
            ' If the folder cannot be created, for example because the path is missing or writing
            ' is not allowed, the error is swallowed and the existence test fails. If a testrw
            ' folder already exists, MkDir errors, the test still passes, and RmDir then removes
            ' that folder if it is empty.
            MkDir(dcp_dst.Text & "\" & test)
            ' Whether the folder exists after MkDir is the real write test, since MkDir failures
            ' are silent here.
            If Directory.Exists(dcp_dst.Text & "\" & test) = True Then
                ' A failed removal is also swallowed, so a leftover testrw folder does not stop
                ' the run.
                RmDir(dcp_dst.Text & "\" & test)
            Else
                ' The folder could not be created, so the destination is treated as not writable
                ' and message 10 is used.
                fm = Main.getmsg(10, "")
                fehler = "err"
                ' Jumping straight to ende means no later check runs, so no other message can
                ' overwrite fm.
                GoTo ende
            End If
        Else
            ' No destination was entered. Message 11 is used and every other check is skipped.
            fm = Main.getmsg(11, "")
            fehler = "err"
            GoTo ende
        End If

        ' The key must be exactly 32 characters, but only when the encryption box is enabled and
        ' enc_aktiv is ticked.
        If enc_box.Enabled = True Then
            ' For example, a 31-character key with enc_aktiv ticked fails with message 27, while
            ' the same key with enc_aktiv unticked passes. And evaluates both sides, but an
            ' unticked box alone makes the condition false.
            If enc_key.Text.Length <> 32 And enc_aktiv.Checked = True Then
                fm = Main.getmsg(27, "")
                fehler = "err"
                ' Leaves for ende before the reel checks, so a bad key is reported even when the
                ' reel settings are also wrong.
                GoTo ende
            End If
        End If

        'reel checkup dcia
        Dim aktrls As Integer = Main.Bin_To_Dec(Convert.ToInt32(reel9aktiv.Checked) & Convert.ToInt32(reel8aktiv.Checked) & Convert.ToInt32(reel7aktiv.Checked) & Convert.ToInt32(reel6aktiv.Checked) & Convert.ToInt32(reel5aktiv.Checked) & Convert.ToInt32(reel4aktiv.Checked) & Convert.ToInt32(reel3aktiv.Checked) & Convert.ToInt32(reel2aktiv.Checked) & "1")

        ' The bit string lists reel 9 down to reel 2, then a fixed "1" for reel 1 on the right.
        ' Read as base 2, the accepted values 1, 3, 7 … 511 are 2^n−1, a run of ones from the
        ' right, so reels 1 to n must be ticked with no gap. For example, reels 2 and 3 ticked
        ' give "000000111", which is 7 and accepted, while reel 3 without reel 2 gives
        ' "000000101", which is 5 and rejected.
        If aktrls <> 1 And aktrls <> 3 And aktrls <> 7 And aktrls <> 15 And aktrls <> 31 And aktrls <> 63 And aktrls <> 127 And aktrls <> 255 And aktrls <> 511 Then
            ' A gap in the reel selection gives message 38. This branch has no GoTo: skipping the
            ' whole Else chain leads straight to ende.
            fm = Main.getmsg(38, "")
            fehler = "err"
        Else
            'source check
            If pic_src_chk.Tag <> "ok" Then
                ' Reel 1 is always part of the run, so its picture source is tested with no reel
                ' flag. Any tag other than "ok" fails with message 25, and the reel label is
                ' passed as the second argument.
                fm = Main.getmsg(25, " Picture Reel 1")
                fehler = "err"
            Else
                ' Reels 2 to 9 are only tested when their box is ticked. Thanks to the nesting,
                ' the first failing reel in order is the one reported.
                If reel2aktiv.Checked = True And pic_src2_chk.Tag <> "ok" Then
                    fm = Main.getmsg(25, " Picture Reel 2")
                    fehler = "err"
                Else
                    If reel3aktiv.Checked = True And pic_src3_chk.Tag <> "ok" Then
                        fm = Main.getmsg(25, " Picture Reel 3")
                        fehler = "err"
                    Else
                        ' A later reel is only reached after every earlier reel passes. Because
                        ' the selection has no gaps, an unticked reel here means every higher reel
                        ' is unticked too.
                        If reel4aktiv.Checked = True And pic_src4_chk.Tag <> "ok" Then
                            fm = Main.getmsg(25, " Picture Reel 4")
                            fehler = "err"
                        Else
                            If reel5aktiv.Checked = True And pic_src5_chk.Tag <> "ok" Then
                                fm = Main.getmsg(25, " Picture Reel 5")
                                fehler = "err"
                            Else
                                If reel6aktiv.Checked = True And pic_src6_chk.Tag <> "ok" Then
                                    fm = Main.getmsg(25, " Picture Reel 6")
                                    fehler = "err"
                                Else
                                    If reel7aktiv.Checked = True And pic_src7_chk.Tag <> "ok" Then
                                        fm = Main.getmsg(25, " Picture Reel 7")
                                        fehler = "err"
                                    Else
                                        If reel8aktiv.Checked = True And pic_src8_chk.Tag <> "ok" Then
                                            fm = Main.getmsg(25, " Picture Reel 8")
                                            fehler = "err"
                                        Else
                                            ' Reel 9 is the last picture check. Passing it leads
                                            ' on to the subtitle tags.
                                            If reel9aktiv.Checked = True And pic_src9_chk.Tag <> "ok" Then
                                                fm = Main.getmsg(25, " Picture Reel 9")
                                                fehler = "err"
                                            Else
                                                ' Subtitles are optional. Only a tag equal to "nok"
                                                ' fails; any other value, including an empty one,
                                                ' passes. All nine tags are tested whether or not
                                                ' their reel is ticked, and message 39 names no
                                                ' reel.
                                                If sub_src_chk.Tag = "nok" Or sub_src2_chk.Tag = "nok" Or sub_src3_chk.Tag = "nok" Or sub_src4_chk.Tag = "nok" Or sub_src5_chk.Tag = "nok" Or sub_src6_chk.Tag = "nok" Or sub_src7_chk.Tag = "nok" Or sub_src8_chk.Tag = "nok" Or sub_src9_chk.Tag = "nok" Then
                                                    fm = Main.getmsg(39, "")
                                                    fehler = "err"
                                                Else
                                                    If l_src_chk.Tag <> "ok" Then
                                                        ' Sound sources follow the picture pattern: reel 1
                                                        ' without a flag, and reels 2 to 9 only when ticked.
                                                        ' Each needs the tag "ok", and a failure gives
                                                        ' message 26 with the sound reel label.
                                                        fm = Main.getmsg(26, " Sound Reel 1")
                                                        fehler = "err"
                                                    Else
                                                        If reel2aktiv.Checked = True And l_src2_chk.Tag <> "ok" Then
                                                            fm = Main.getmsg(26, " Sound Reel 2")
                                                            fehler = "err"
                                                        Else
                                                            If reel3aktiv.Checked = True And l_src3_chk.Tag <> "ok" Then
                                                                fm = Main.getmsg(26, " Sound Reel 3")
                                                                fehler = "err"
                                                            Else
                                                                ' For example, with reels 1 to 4 ticked and the reel
                                                                ' 4 sound tag not "ok", reels 1 to 3 pass and this
                                                                ' branch reports message 26 with " Sound Reel 4".
                                                                If reel4aktiv.Checked = True And l_src4_chk.Tag <> "ok" Then
                                                                    fm = Main.getmsg(26, " Sound Reel 4")
                                                                    fehler = "err"
                                                                Else
                                                                    If reel5aktiv.Checked = True And l_src5_chk.Tag <> "ok" Then
                                                                        fm = Main.getmsg(26, " Sound Reel 5")
                                                                        fehler = "err"
                                                                    Else
                                                                        If reel6aktiv.Checked = True And l_src6_chk.Tag <> "ok" Then
                                                                            fm = Main.getmsg(26, " Sound Reel 6")
                                                                            fehler = "err"
                                                                        Else
                                                                            If reel7aktiv.Checked = True And l_src7_chk.Tag <> "ok" Then
                                                                                fm = Main.getmsg(26, " Sound Reel 7")
                                                                                fehler = "err"
                                                                            Else
                                                                                If reel8aktiv.Checked = True And l_src8_chk.Tag <> "ok" Then
                                                                                    fm = Main.getmsg(26, " Sound Reel 8")
                                                                                    fehler = "err"
                                                                                Else
                                                                                    ' Passing this check means every needed picture and
                                                                                    ' sound source is confirmed, and the per-reel offset
                                                                                    ' checks begin.
                                                                                    If reel9aktiv.Checked = True And l_src9_chk.Tag <> "ok" Then
                                                                                        fm = Main.getmsg(26, " Sound Reel 9")
                                                                                        fehler = "err"
                                                                                    Else
                                                                                        'checks reel rollstart/dauer
                                                                                        Dim picstartb As Boolean
                                                                                        ' picstartb and picdurationb only record whether a
                                                                                        ' field is non-empty. The format of the text is not
                                                                                        ' checked here, and both flags are reused and
                                                                                        ' recomputed for each reel.
                                                                                        Dim picdurationb As Boolean
                                                                                        ' Reel 1's offset fields are checked whatever the
                                                                                        ' reel flags say, since reel 1 is always in the run.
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
                                                                                        ' Xor is true when exactly one of the two picture
                                                                                        ' fields is filled, such as a start without a
                                                                                        ' duration. That fails with message 40.
                                                                                        If picstartb Xor picdurationb Then
                                                                                            fm = Main.getmsg(40, "")
                                                                                            fehler = "err"
                                                                                            ' GoTo leaves the nested blocks directly. fehler
                                                                                            ' and fm are already set, and they are all that
                                                                                            ' ende reads.
                                                                                            GoTo ende
                                                                                        Else
                                                                                            ' With both picture fields filled, both sound fields
                                                                                            ' must be filled too. With both picture fields
                                                                                            ' empty, the sound fields are not looked at, so
                                                                                            ' sound values alone raise no error.
                                                                                            If picstartb = True Then
                                                                                                ' And evaluates both sides, so one empty sound field
                                                                                                ' fails the same way as two.
                                                                                                If snd_duration.Text <> "" And snd_start.Text <> "" Then
                                                                                                    ' The roffset index matches the reel number. This
                                                                                                    ' method only ever sets entries to True and never
                                                                                                    ' clears them, so an entry keeps its value from
                                                                                                    ' earlier clicks.
                                                                                                    roffset(1) = True
                                                                                                Else
                                                                                                    ' Message 40 covers both offset failures, unpaired
                                                                                                    ' picture fields and missing sound fields, so the
                                                                                                    ' text does not tell the user which one happened.
                                                                                                    fm = Main.getmsg(40, "")
                                                                                                    fehler = "err"
                                                                                                    GoTo ende
                                                                                                End If
                                                                                            End If
                                                                                        End If

                                                                                        ' Reels 2 to 9 repeat the reel 1 offset rules, but
                                                                                        ' only when the reel is ticked. Text left in the
                                                                                        ' fields of unticked reels is ignored.
                                                                                        If reel2aktiv.Checked = True Then
                                                                                            ' For example, with reel 2 ticked, pic_start2
                                                                                            ' holding "10" and pic_duration2 empty, picstartb is
                                                                                            ' True and picdurationb is False. Xor is then True,
                                                                                            ' so the check fails with message 40.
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
                                                                                            If picstartb Xor picdurationb Then
                                                                                                fm = Main.getmsg(40, "")
                                                                                                fehler = "err"
                                                                                                ' Any offset failure leaves at once, so the higher
                                                                                                ' reels are never tested and cannot change fm.
                                                                                                GoTo ende
                                                                                            Else
                                                                                                If picstartb = True Then
                                                                                                    If snd_duration2.Text <> "" And snd_start2.Text <> "" Then
                                                                                                        ' roffset(2) becomes True only when all four reel 2
                                                                                                        ' offset fields hold text.
                                                                                                        roffset(2) = True
                                                                                                    Else
                                                                                                        fm = Main.getmsg(40, "")
                                                                                                        fehler = "err"
                                                                                                        GoTo ende
                                                                                                    End If
                                                                                                End If
                                                                                            End If
                                                                                        End If
                                                                                        ' Reel 3 uses the same pair rule: start and duration
                                                                                        ' together or not at all, with sound fields needed
                                                                                        ' only when the picture fields are filled.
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
                                                                                            If picstartb Xor picdurationb Then
                                                                                                fm = Main.getmsg(40, "")
                                                                                                fehler = "err"
                                                                                                GoTo ende
                                                                                            Else
                                                                                                If picstartb = True Then
                                                                                                    If snd_duration3.Text <> "" And snd_start3.Text <> "" Then
                                                                                                        ' A complete set of reel 3 offsets sets roffset(3).
                                                                                                        ' Empty picture fields leave the entry as it was.
                                                                                                        roffset(3) = True
                                                                                                    Else
                                                                                                        fm = Main.getmsg(40, "")
                                                                                                        fehler = "err"
                                                                                                        GoTo ende
                                                                                                    End If
                                                                                                End If
                                                                                            End If
                                                                                        End If
                                                                                        ' The reel 4 check is only reached when reels 1 to 3
                                                                                        ' have passed their offset checks.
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
                                                                                            If picstartb Xor picdurationb Then
                                                                                                fm = Main.getmsg(40, "")
                                                                                                fehler = "err"
                                                                                                GoTo ende
                                                                                            Else
                                                                                                If picstartb = True Then
                                                                                                    If snd_duration4.Text <> "" And snd_start4.Text <> "" Then
                                                                                                        roffset(4) = True
                                                                                                    Else
                                                                                                        fm = Main.getmsg(40, "")
                                                                                                        fehler = "err"
                                                                                                        GoTo ende
                                                                                                    End If
                                                                                                End If
                                                                                            End If
                                                                                        End If
                                                                                        ' For example, reel 5 with all four fields empty
                                                                                        ' gives both flags False. Xor is False and picstartb
                                                                                        ' is False, so the reel passes and roffset(5) is
                                                                                        ' left untouched.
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
                                                                                            If picstartb Xor picdurationb Then
                                                                                                fm = Main.getmsg(40, "")
                                                                                                fehler = "err"
                                                                                                GoTo ende
                                                                                            Else
                                                                                                If picstartb = True Then
                                                                                                    If snd_duration5.Text <> "" And snd_start5.Text <> "" Then
                                                                                                        roffset(5) = True
                                                                                                    Else
                                                                                                        fm = Main.getmsg(40, "")
                                                                                                        fehler = "err"
                                                                                                        GoTo ende
                                                                                                    End If
                                                                                                End If
                                                                                            End If
                                                                                        End If
                                                                                        ' Reel 6 is tested only if it is ticked. Its failure
                                                                                        ' paths also jump to ende so that reels 7 to 9 are
                                                                                        ' skipped.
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
                                                                                            If picstartb Xor picdurationb Then
                                                                                                fm = Main.getmsg(40, "")
                                                                                                fehler = "err"
                                                                                                GoTo ende
                                                                                            Else
                                                                                                If picstartb = True Then
                                                                                                    If snd_duration6.Text <> "" And snd_start6.Text <> "" Then
                                                                                                        roffset(6) = True
                                                                                                    Else
                                                                                                        fm = Main.getmsg(40, "")
                                                                                                        fehler = "err"
                                                                                                        GoTo ende
                                                                                                    End If
                                                                                                End If
                                                                                            End If
                                                                                        End If
                                                                                        ' Reel 7 follows the same rule. A filled picture
                                                                                        ' start and duration with only snd_start7 filled
                                                                                        ' fails on the sound check, not on the Xor.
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
                                                                                            If picstartb Xor picdurationb Then
                                                                                                fm = Main.getmsg(40, "")
                                                                                                fehler = "err"
                                                                                                GoTo ende
                                                                                            Else
                                                                                                If picstartb = True Then
                                                                                                    If snd_duration7.Text <> "" And snd_start7.Text <> "" Then
                                                                                                        roffset(7) = True
                                                                                                    Else
                                                                                                        fm = Main.getmsg(40, "")
                                                                                                        fehler = "err"
                                                                                                        GoTo ende
                                                                                                    End If
                                                                                                End If
                                                                                            End If
                                                                                        End If
                                                                                        ' Reel 8 is the last reel that needs an explicit
                                                                                        ' GoTo on failure.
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
                                                                                            If picstartb Xor picdurationb Then
                                                                                                fm = Main.getmsg(40, "")
                                                                                                fehler = "err"
                                                                                                GoTo ende
                                                                                            Else
                                                                                                If picstartb = True Then
                                                                                                    If snd_duration8.Text <> "" And snd_start8.Text <> "" Then
                                                                                                        roffset(8) = True
                                                                                                    Else
                                                                                                        fm = Main.getmsg(40, "")
                                                                                                        fehler = "err"
                                                                                                        GoTo ende
                                                                                                    End If
                                                                                                End If
                                                                                            End If
                                                                                        End If
                                                                                        If reel9aktiv.Checked = True Then
                                                                                            ' Reel 9's flags are computed the same way as for
                                                                                            ' the earlier reels.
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
                                                                                            ' Reel 9 needs no GoTo, because ende is the
                                                                                            ' next statement reached after the nested blocks
                                                                                            ' close.
                                                                                            If picstartb Xor picdurationb Then
                                                                                                fm = Main.getmsg(40, "")
                                                                                                fehler = "err"
                                                                                            Else
                                                                                                If picstartb = True Then
                                                                                                    If snd_duration9.Text <> "" And snd_start9.Text <> "" Then
                                                                                                        ' Sets the last roffset entry, index 9, when all
                                                                                                        ' reel 9 offset fields hold text.
                                                                                                        roffset(9) = True
                                                                                                    Else
                                                                                                        fm = Main.getmsg(40, "")
                                                                                                        fehler = "err"
                                                                                                    End If
                                                                                                End If
                                                                                            End If
                                                                                        End If
                                                                                    End If
                                                                                End If
                                                                            End If
                                                                        End If
                                                                    End If
                                                                End If
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

' Every validation path ends here. fm holds a message only when fehler is "err". The
' first failing check decides the message, in this order: destination, key, reel sequence,
' picture, subtitles, sound, offsets.
ende:
        ' On failure, fm is shown in a plain message box and the handler ends. The form stays
        ' enabled, so the user can correct the input and click again.
        If fehler = "err" Then
            MsgBox(fm)
        Else
            Dim s As DialogResult
            ' The confirmation text is built from messages 16 and 17 plus the destination path,
            ' and message 19 is the caption. Only Yes continues. No ends the handler, though any
            ' roffset entries set above remain True.
            s = MessageBox.Show(Main.getmsg(16, "") & vbNewLine & Main.getmsg(17, "") & dcp_dst.Text & vbNewLine & vbNewLine, Main.getmsg(19, ""), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If s = DialogResult.Yes Then
                ' Disabling the whole form blocks further clicks and edits while the thread runs.
                ' Nothing in this method enables it again.
                Me.Enabled = False

                ' A four-element string array, indexes 0 to 3, is handed to the thread as its
                ' single start argument.
                Dim threadparams1(3) As String
                ' Assigning the Integer 0 to a String element converts it implicitly, so each
                ' element holds the text "0".
                threadparams1(0) = 0
                threadparams1(1) = 0
                threadparams1(2) = 0
                threadparams1(3) = 0

                ' maincontrol is a form member, so the running thread stays reachable from the
                ' rest of the form after this handler returns.
                maincontrol = New System.Threading.Thread(AddressOf maincontrolproc)
                ' A background thread does not keep the process alive, so closing the application
                ' ends this work even if it has not finished.
                maincontrol.IsBackground = True
                ' Start returns at once and the click handler ends while maincontrolproc runs on
                ' the new thread with threadparams1 as its argument. On Error Resume Next is still
                ' active here, so an error from Start would go unreported.
                maincontrol.Start(threadparams1)
            End If
        End If
    End Sub
End Class
