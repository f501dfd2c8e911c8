' Runs when the start button is clicked. It checks the form's settings in a fixed order:
' destination folder, encryption key, which reels are active, picture and sound sources for each
' reel, subtitles, then the paired start/duration fields for each reel. The first failed check
' stores a message in fm, sets fehler to "err" and jumps to the label ende, which is the only exit
' and shows that one message. If every check passes, the user is asked to confirm and the work is
' handed to maincontrolproc on the background thread held in maincontrol. The roffset array is set
' to True for each reel that has an overlap offset.
Imports System.IO
Imports System.Threading

Partial Public Class _2dfilm
    Inherits System.Windows.Forms.Form

    Private Sub cmd_start_Click(sender As System.Object, e As System.EventArgs) Handles cmd_start.Click

        ' The key text is passed through Main.toupperchar here, before the 32-character length
        ' check below reads it, so that check sees the processed text.
        If enc_box.Enabled = True Then
            enc_key.Text = Main.toupperchar(enc_key.Text)
        End If
        ' With errors resumed, a failing MkDir or RmDir does not throw. The Directory.Exists test
        ' below is what decides whether the destination can be written.
        On Error Resume Next
        Dim fm As String
        ' Stays "ok" unless a check fails; the branch at ende depends only on this value.
        Dim fehler As String = "ok"

        If dcp_dst.Text <> "" Then

            ' Creating and then removing a throwaway subfolder tests that the destination is
            ' writable. If MkDir silently failed, the folder will not exist and message 10 is
            ' chosen.
            MkDir(dcp_dst.Text & "\testrw")
            If Directory.Exists(dcp_dst.Text & "\testrw") Then
                RmDir(dcp_dst.Text & "\testrw")
            Else
                fm = Main.getmsg(10, "")
                fehler = "err"
                GoTo ende
            End If
        Else
            ' An empty destination fails at once with message 11, before any other check runs.
            fm = Main.getmsg(11, "")
            fehler = "err"
            GoTo ende
        End If

        If enc_box.Enabled = True Then
            ' The key length matters only when the encryption box is enabled and the checkbox is
            ' ticked; it must then be exactly 32 characters.
            If enc_key.Text.Length <> 32 And enc_aktiv.Checked = True Then
                fm = Main.getmsg(27, "")
                fehler = "err"
                GoTo ende
            End If
        End If

        ' Builds a nine-character flag string with reel 9 first and reel 1 last; reel 1 is always
        ' "1". For example, reels 2 and 3 ticked gives "000000111". Reels 2 and 4 ticked gives
        ' "000001011".
        Dim aktrls As Integer = Main.Bin_To_Dec(Convert.ToInt32(reel9aktiv.Checked) & Convert.ToInt32(reel8aktiv.Checked) & Convert.ToInt32(reel7aktiv.Checked) & Convert.ToInt32(reel6aktiv.Checked) & Convert.ToInt32(reel5aktiv.Checked) & Convert.ToInt32(reel4aktiv.Checked) & Convert.ToInt32(reel3aktiv.Checked) & Convert.ToInt32(reel2aktiv.Checked) & "1")
        ' Only all-ones strings are accepted, and their values are 1, 3, 7 … 511. So the active
        ' reels must run from reel 1 with no gap. "000000111" (7) passes, while "000001011" (11)
        ' fails with message 38.
        If aktrls <> 1 And aktrls <> 3 And aktrls <> 7 And aktrls <> 15 And aktrls <> 31 And aktrls <> 63 And aktrls <> 127 And aktrls <> 255 And aktrls <> 511 Then
            fm = Main.getmsg(38, "")
            fehler = "err"
            GoTo ende
        End If


        ' The Tag values are set elsewhere; reel 1's picture source must always be "ok", whatever
        ' the checkboxes say.
        If pic_src_chk.Tag <> "ok" Then
            fm = Main.getmsg(25, " Picture Reel 1")
            fehler = "err"
            GoTo ende
        End If
        ' Reels 2 to 9 are checked only when ticked, so a bad picture Tag on an unticked reel is
        ' ignored.
        If reel2aktiv.Checked = True Then
            If pic_src2_chk.Tag <> "ok" Then
                fm = Main.getmsg(25, " Picture Reel 2")
                fehler = "err"
                GoTo ende
            End If
        End If
        If reel3aktiv.Checked = True Then
            If pic_src3_chk.Tag <> "ok" Then
                fm = Main.getmsg(25, " Picture Reel 3")
                fehler = "err"
                GoTo ende
            End If
        End If
        If reel4aktiv.Checked = True Then
            If pic_src4_chk.Tag <> "ok" Then
                fm = Main.getmsg(25, " Picture Reel 4")
                fehler = "err"
                GoTo ende
            End If
        End If
        If reel5aktiv.Checked = True Then
            If pic_src5_chk.Tag <> "ok" Then
                fm = Main.getmsg(25, " Picture Reel 5")
                fehler = "err"
                GoTo ende
            End If
        End If
        If reel6aktiv.Checked = True Then
            If pic_src6_chk.Tag <> "ok" Then
                fm = Main.getmsg(25, " Picture Reel 6")
                fehler = "err"
                GoTo ende
            End If
        End If
        If reel7aktiv.Checked = True Then
            If pic_src7_chk.Tag <> "ok" Then
                fm = Main.getmsg(25, " Picture Reel 7")
                fehler = "err"
                GoTo ende
            End If
        End If
        If reel8aktiv.Checked = True Then
            If pic_src8_chk.Tag <> "ok" Then
                fm = Main.getmsg(25, " Picture Reel 8")
                fehler = "err"
                GoTo ende
            End If
        End If
        If reel9aktiv.Checked = True Then
            If pic_src9_chk.Tag <> "ok" Then
                fm = Main.getmsg(25, " Picture Reel 9")
                fehler = "err"
                GoTo ende
            End If
        End If


        ' Subtitles are optional. Only the exact value "nok" fails, and all nine reels are tested
        ' whether they are ticked or not.
        If sub_src_chk.Tag = "nok" Or sub_src2_chk.Tag = "nok" Or sub_src3_chk.Tag = "nok" Or sub_src4_chk.Tag = "nok" Or sub_src5_chk.Tag = "nok" Or sub_src6_chk.Tag = "nok" Or sub_src7_chk.Tag = "nok" Or sub_src8_chk.Tag = "nok" Or sub_src9_chk.Tag = "nok" Then
            fm = Main.getmsg(39, "")
            fehler = "err"
            GoTo ende
        End If

        ' Sound is required like pictures: reel 1 always, the other reels only when ticked, using
        ' message 26.
        If l_src_chk.Tag <> "ok" Then
            fm = Main.getmsg(26, " Sound Reel 1")
            fehler = "err"
            GoTo ende
        End If
        If reel2aktiv.Checked = True Then
            If l_src2_chk.Tag <> "ok" Then
                fm = Main.getmsg(26, " Sound Reel 2")
                fehler = "err"
                GoTo ende
            End If
        End If
        If reel3aktiv.Checked = True Then
            If l_src3_chk.Tag <> "ok" Then
                fm = Main.getmsg(26, " Sound Reel 3")
                fehler = "err"
                GoTo ende
            End If
        End If
        If reel4aktiv.Checked = True Then
            If l_src4_chk.Tag <> "ok" Then
                fm = Main.getmsg(26, " Sound Reel 4")
                fehler = "err"
                GoTo ende
            End If
        End If
        If reel5aktiv.Checked = True Then
            If l_src5_chk.Tag <> "ok" Then
                fm = Main.getmsg(26, " Sound Reel 5")
                fehler = "err"
                GoTo ende
            End If
        End If
        If reel6aktiv.Checked = True Then
            If l_src6_chk.Tag <> "ok" Then
                fm = Main.getmsg(26, " Sound Reel 6")
                fehler = "err"
                GoTo ende
            End If
        End If
        If reel7aktiv.Checked = True Then
            If l_src7_chk.Tag <> "ok" Then
                fm = Main.getmsg(26, " Sound Reel 7")
                fehler = "err"
                GoTo ende
            End If
        End If
        If reel8aktiv.Checked = True Then
            If l_src8_chk.Tag <> "ok" Then
                fm = Main.getmsg(26, " Sound Reel 8")
                fehler = "err"
                GoTo ende
            End If
        End If
        If reel9aktiv.Checked = True Then
            If l_src9_chk.Tag <> "ok" Then
                fm = Main.getmsg(26, " Sound Reel 9")
                fehler = "err"
                GoTo ende
            End If
        End If

        'Reel1 Overlapping Rechecks
        Dim roA As Boolean
        Dim roB As Boolean

        ' roA and roB record whether picture start and picture duration are filled in.
        If pic_start.Text = "" Then roA = False Else roA = True
        If pic_duration.Text = "" Then roB = False Else roB = True
        ' Xor is True when exactly one of the two is filled. For example, start "10" with an empty
        ' duration fails with message 40, while both empty passes with no offset.
        If roA Xor roB Then fm = Main.getmsg(40, "") : fehler = "err" : GoTo ende
        ' In this single-line form the Else belongs to the inner If. With a picture offset, both
        ' sound fields must be non-empty to set roffset(1); otherwise message 40 is used.
        If roA = True Then If Not snd_duration.Text = "" And Not snd_start.Text = "" Then roffset(1) = True Else fm = Main.getmsg(40, "") : fehler = "err" : GoTo ende

        ' The same pairing rule is repeated for each ticked reel, each one writing its own roffset
        ' index.
        If reel2aktiv.Checked = True Then
            If pic_start2.Text = "" Then roA = False Else roA = True
            If pic_duration2.Text = "" Then roB = False Else roB = True
            If roA Xor roB Then fm = Main.getmsg(40, "") : fehler = "err" : GoTo ende
            If roA = True Then If Not snd_duration2.Text = "" And Not snd_start2.Text = "" Then roffset(2) = True Else fm = Main.getmsg(40, "") : fehler = "err" : GoTo ende
        End If

        If reel3aktiv.Checked = True Then
            If pic_start3.Text = "" Then roA = False Else roA = True
            If pic_duration3.Text = "" Then roB = False Else roB = True
            If roA Xor roB Then fm = Main.getmsg(40, "") : fehler = "err" : GoTo ende
            If roA = True Then If Not snd_duration3.Text = "" And Not snd_start3.Text = "" Then roffset(3) = True Else fm = Main.getmsg(40, "") : fehler = "err" : GoTo ende
        End If

        If reel4aktiv.Checked = True Then
            If pic_start4.Text = "" Then roA = False Else roA = True
            If pic_duration4.Text = "" Then roB = False Else roB = True
            If roA Xor roB Then fm = Main.getmsg(40, "") : fehler = "err" : GoTo ende
            If roA = True Then If Not snd_duration4.Text = "" And Not snd_start4.Text = "" Then roffset(4) = True Else fm = Main.getmsg(40, "") : fehler = "err" : GoTo ende
        End If

        If reel5aktiv.Checked = True Then
            If pic_start5.Text = "" Then roA = False Else roA = True
            If pic_duration5.Text = "" Then roB = False Else roB = True
            If roA Xor roB Then fm = Main.getmsg(40, "") : fehler = "err" : GoTo ende
            If roA = True Then If Not snd_duration5.Text = "" And Not snd_start5.Text = "" Then roffset(5) = True Else fm = Main.getmsg(40, "") : fehler = "err" : GoTo ende
        End If

        If reel6aktiv.Checked = True Then
            If pic_start6.Text = "" Then roA = False Else roA = True
            If pic_duration6.Text = "" Then roB = False Else roB = True
            If roA Xor roB Then fm = Main.getmsg(40, "") : fehler = "err" : GoTo ende
            If roA = True Then If Not snd_duration6.Text = "" And Not snd_start6.Text = "" Then roffset(6) = True Else fm = Main.getmsg(40, "") : fehler = "err" : GoTo ende
        End If

        If reel7aktiv.Checked = True Then
            If pic_start7.Text = "" Then roA = False Else roA = True
            If pic_duration7.Text = "" Then roB = False Else roB = True
            If roA Xor roB Then fm = Main.getmsg(40, "") : fehler = "err" : GoTo ende
            If roA = True Then If Not snd_duration7.Text = "" And Not snd_start7.Text = "" Then roffset(7) = True Else fm = Main.getmsg(40, "") : fehler = "err" : GoTo ende
        End If

        If reel8aktiv.Checked = True Then
            If pic_start8.Text = "" Then roA = False Else roA = True
            If pic_duration8.Text = "" Then roB = False Else roB = True
            If roA Xor roB Then fm = Main.getmsg(40, "") : fehler = "err" : GoTo ende
            If roA = True Then If Not snd_duration8.Text = "" And Not snd_start8.Text = "" Then roffset(8) = True Else fm = Main.getmsg(40, "") : fehler = "err" : GoTo ende
        End If

        If reel9aktiv.Checked = True Then
            If pic_start9.Text = "" Then roA = False Else roA = True
            If pic_duration9.Text = "" Then roB = False Else roB = True
            If roA Xor roB Then fm = Main.getmsg(40, "") : fehler = "err" : GoTo ende
            ' No jump is needed here because the code falls straight into ende next; fehler
            ' already carries the result.
            If roA = True Then If Not snd_duration9.Text = "" And Not snd_start9.Text = "" Then roffset(9) = True Else fm = Main.getmsg(40, "") : fehler = "err"
        End If


        'rechecks endenalyzing overlap


ende:
        ' fm holds the message of whichever check failed first.
        If fehler = "err" Then
            MsgBox(fm)
        Else
            Dim startdcp As DialogResult
            ' Confirmation text made from messages 16 and 17 plus the destination path, with
            ' message 19 as the title; only Yes starts the work.
            startdcp = MessageBox.Show(Main.getmsg(16, "") & vbNewLine & Main.getmsg(17, "") & dcp_dst.Text & vbNewLine & vbNewLine, Main.getmsg(19, ""), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If startdcp = System.Windows.Forms.DialogResult.Yes Then
                ' Disabling the form stops a second click or any edits while the worker thread
                ' reads the settings.
                Me.Enabled = False
                ' Four elements (indices 0 to 3), each set to the number 0, which becomes the
                ' string "0".
                Dim parameters(3) As String
                parameters(0) = 0
                parameters(1) = 0
                parameters(2) = 0
                parameters(3) = 0
                ' Start(parameters) passes the array as the thread's single Object argument, so
                ' maincontrolproc must accept one Object parameter.
                maincontrol = New Thread(AddressOf maincontrolproc)
                ' As a background thread it does not keep the process alive once the application's
                ' foreground threads end.
                maincontrol.IsBackground = True
                maincontrol.Start(parameters)
            End If
        End If

    End Sub
End Class
