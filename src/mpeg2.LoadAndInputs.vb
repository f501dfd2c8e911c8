' Lets the user pick an MPEG-2 video file and PCM WAV channel files for the mpeg2 form, checks
' each pick and controls the start button from the results. Each button handler calls one of two
' picker routines with the target text field and its status icon, plus a channel limit and slot
' for audio. The picker runs a file dialog, stores the path, passes it to audiocheck or m2vcheck
' and reads the pipe-separated reply. A failed check tags the icon "nok" and disables start at
' once, while a passed check tags it "ok" and calls errorcheck, which re-enables start only when
' no status control in any picture or sound group box is still tagged "nok". The load handler
' restores the window position, checks the signing precondition and unlocks optional controls by
' feature flag, and the key-press handlers limit several text fields to digits or hex digits.
Imports System.Resources
Imports System.IO

Partial Public Class mpeg2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Picks one WAV file into dst and records its check result. audiocheck gets the path and
    ''' maxchannel, and its reply is read as flag|channel value|tooltip text. dst and chk are late
    ''' bound, so any control with Text, Image and Tag members can be passed. A cancelled dialog
    ''' leaves the field, the tag and the start button unchanged.
    ''' </summary>
    Sub dateiauswahlwave(dst As Object, chk As Object, maxchannel As Integer, channelid As Integer)
        Dim errorstop As Boolean
        Dim selectfile As New OpenFileDialog
        Dim ergebnis As Array
        Try
            With selectfile
                .AddExtension = True
                .Multiselect = False
                ' Opens where the last pick of either picker left off, because the directory is
                ' written back below so the next dialog starts there.
                .InitialDirectory = Main.lastinputpath
                .Filter = "PCM Wave (*.wav)|*.wav"
                Dim result As DialogResult = selectfile.ShowDialog()
                If result = Windows.Forms.DialogResult.OK And .CheckFileExists And .CheckPathExists Then
                    Main.lastinputpath = System.IO.Path.GetDirectoryName(.FileName)
                    dst.Text = .FileName
                    Dim testergebnis As String = audiocheck(.FileName, maxchannel)
                    ' For a reply such as "1|x|y", ergebnis(0) is "1", chanlist(channelid)
                    ' receives "x" and the tooltip shows "y".
                    ergebnis = Split(testergebnis, "|")
                    ' The string field is compared with the number 1 through late-bound
                    ' conversion, so "1" passes and any other numeric value fails. Non-numeric
                    ' text raises a cast error, which the handlers below report.
                    If ergebnis(0) = 1 Then
                        chk.image = My.Resources.pic_ok
                        chk.tag = "ok"
                        ' Only a pass can turn the start button back on, and only when every other
                        ' status control is also clear.
                        errorcheck()
                    Else
                        chk.image = My.Resources.pic_nok
                        chk.tag = "nok"
                        ' One failing file is enough to block starting, whatever the state of the
                        ' other inputs.
                        Me.cmd_start.Enabled = False
                    End If

                    ' A reply with fewer than three fields raises an index error here, which the
                    ' general handler below reports.
                    InfoTT.SetToolTip(dst, ergebnis(2))
                    ' The slot is written whether the check passed or failed, so chanlist holds
                    ' the latest pick's value for that channel.
                    chanlist(channelid) = ergebnis(1)
                End If
            End With

        Catch ex As AccessViolationException
            MsgBox(ex.StackTrace.ToString)
            errorstop = True
        Catch ex As Exception
            MsgBox(ex.StackTrace.ToString)
            errorstop = True
        Finally
            If errorstop = True Then MsgBox("Program executed with some errors!!!")
        End Try


    End Sub
    ''' <summary>
    ''' Follows the same flow as dateiauswahlwave for the single video file. The difference is that
    ''' m2vcheck's reply has only two fields, flag|tooltip text, and nothing is written to chanlist.
    ''' </summary>
    Sub dateiauswahlm2v(dst, chk)
        Dim errorstop As Boolean
        Dim selectfile As New OpenFileDialog
        Dim ergebnis As Array
        Try
            With selectfile
                .AddExtension = True
                .Multiselect = False

                .InitialDirectory = Main.lastinputpath

                .Filter = "MPEG2 (*.m2v)|*.m2v"
                Dim result As DialogResult = selectfile.ShowDialog()
                If result = Windows.Forms.DialogResult.OK And .CheckFileExists And .CheckPathExists Then
                    Main.lastinputpath = System.IO.Path.GetDirectoryName(.FileName)
                    dst.Text = .FileName
                    ' m2vcheck receives only the path, with no channel limit.
                    Dim testergebnis As String = m2vcheck(.FileName)
                    ergebnis = Split(testergebnis, "|")
                    If ergebnis(0) = 1 Then
                        chk.image = My.Resources.pic_ok
                        chk.tag = "ok"
                        errorcheck()
                    Else
                        chk.image = My.Resources.pic_nok
                        chk.tag = "nok"
                        Me.cmd_start.Enabled = False
                    End If


                    ' The second field is the tooltip here, not a channel value as in the WAV
                    ' picker.
                    InfoTT.SetToolTip(dst, ergebnis(1))

                End If
            End With

        Catch ex As AccessViolationException
            MsgBox(ex.StackTrace.ToString)
            errorstop = True
        Catch ex As Exception
            MsgBox(ex.StackTrace.ToString)
            errorstop = True
        Finally
            If errorstop = True Then MsgBox("Program executed with some errors!!!")
        End Try


    End Sub
    ''' <summary>
    ''' Scans the direct children of the nine sound and nine picture group boxes and enables
    ''' cmd_start only if none has the Tag "nok". It never disables the button itself; the pickers
    ''' do that. A control with no Tag compares as an empty string and counts as clear. Controls
    ''' nested deeper than one level inside a box are not visited.
    ''' </summary>
    Private Sub errorcheck()
        Dim fehler As Integer = 0
        For Each ctl In Ton_box.Controls
            If ctl.tag = "nok" Then
                fehler = 1
            End If
        Next
        For Each ctl In Ton_box2.Controls
            If ctl.tag = "nok" Then
                fehler = 1
            End If
        Next
        For Each ctl In Ton_box3.Controls
            If ctl.tag = "nok" Then
                fehler = 1
            End If
        Next
        For Each ctl In Ton_box4.Controls
            If ctl.tag = "nok" Then
                fehler = 1
            End If
        Next
        For Each ctl In Ton_box5.Controls
            If ctl.tag = "nok" Then
                fehler = 1
            End If
        Next
        For Each ctl In Ton_box6.Controls
            If ctl.tag = "nok" Then
                fehler = 1
            End If
        Next
        For Each ctl In Ton_box7.Controls
            If ctl.tag = "nok" Then
                fehler = 1
            End If
        Next
        For Each ctl In Ton_box8.Controls
            If ctl.tag = "nok" Then
                fehler = 1
            End If
        Next
        For Each ctl In Ton_box9.Controls
            If ctl.tag = "nok" Then
                fehler = 1
            End If
        Next

        For Each ctl In Bild_box.Controls
            If ctl.tag = "nok" Then
                fehler = 1
            End If
        Next

        For Each ctl In Bild_box2.Controls
            If ctl.tag = "nok" Then
                fehler = 1
            End If
        Next
        For Each ctl In Bild_box3.Controls
            If ctl.tag = "nok" Then
                fehler = 1
            End If
        Next
        For Each ctl In Bild_box4.Controls
            If ctl.tag = "nok" Then
                fehler = 1
            End If
        Next
        For Each ctl In Bild_box5.Controls
            If ctl.tag = "nok" Then
                fehler = 1
            End If
        Next
        For Each ctl In Bild_box6.Controls
            If ctl.tag = "nok" Then
                fehler = 1
            End If
        Next
        For Each ctl In Bild_box7.Controls
            If ctl.tag = "nok" Then
                fehler = 1
            End If
        Next
        For Each ctl In Bild_box8.Controls
            If ctl.tag = "nok" Then
                fehler = 1
            End If
        Next
        For Each ctl In Bild_box9.Controls
            If ctl.tag = "nok" Then
                fehler = 1
            End If
        Next

        ' For example, one sound box holding a "nok" icon sets fehler to 1, and the button keeps
        ' whatever state it had.
        If fehler = 0 Then
            cmd_start.Enabled = True
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        dateiauswahlm2v(pic_src, pic_src_chk)
    End Sub

    ''' <summary>
    ''' The last two arguments are the channel limit passed to audiocheck and the chanlist slot.
    ''' Slots 1 to 6 follow Button2 to Button7.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        dateiauswahlwave(l_src, l_src_chk, 6, 1)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        dateiauswahlwave(r_src, r_src_chk, 2, 2)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        dateiauswahlwave(c_src, c_src_chk, 2, 3)
    End Sub

    ''' <summary>
    ''' The channel limit for slot 4 is 2 only when the professional flag and feature 3 are both
    ''' set, and 1 otherwise.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If Main.professional = 1 And Main.feature(3) = "1" Then
            dateiauswahlwave(lfe_src, lfe_src_chk, 2, 4)
        Else
            dateiauswahlwave(lfe_src, lfe_src_chk, 1, 4)
        End If
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        dateiauswahlwave(lsr_src, lsr_src_chk, 1, 5)
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        dateiauswahlwave(rsr_src, rsr_src_chk, 1, 6)
    End Sub

    ''' <summary>
    ''' Unlike the other buttons, this one picks a folder into dcp_dst through ordnerauswahl.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ordnerauswahl(dcp_dst, "1", 0, "")
    End Sub

    Private Sub cmd_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_cancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Restores the saved window position, applies the signing precondition and resets the fields.
    ''' It then unlocks optional controls by feature flag before switching the language.
    ''' </summary>
    Private Sub mpeg2_load() Handles Me.Load

        Me.Location = My.Settings.mpeg2Position
        ' When signing is on, the form shows message 67 and closes in two cases: check_database
        ' returns non-zero, or it returns 0 and Main.checkchain returns True.
        If Main.dcp_sign = 1 Then
            If check_database() = 0 Then
                If Main.checkchain() Then
                    MsgBox(Main.getmsg(67, ""))
                    Me.Close()
                End If
            Else
                MsgBox(Main.getmsg(67, ""))
                Me.Close()
            End If
        End If
        clearfields()

        ' Feature 1 together with the professional flag unlocks the encryption group, whose key
        ' field is filtered to hex digits below.
        If Main.professional = 1 And Main.feature(1) = "1" Then
            Me.enc_box.Enabled = True
        End If
        ' The same condition that raises the slot 4 channel limit in Button5_Click unlocks these
        ' extra source fields, their buttons and atmos_active for all nine groups.
        If Main.professional = 1 And Main.feature(3) = "1" Then
            Me.t_lbsr.Enabled = True
            Me.t_rbsr.Enabled = True
            Me.lbsr_src.Enabled = True
            Me.rbsr_src.Enabled = True

            Me.Button9.Enabled = True
            Me.Button10.Enabled = True
            Me.Button15.Enabled = True
            Me.Button14.Enabled = True
            Me.Button25.Enabled = True
            Me.Button24.Enabled = True
            Me.Button35.Enabled = True
            Me.Button34.Enabled = True
            Me.Button45.Enabled = True
            Me.Button44.Enabled = True
            Me.Button55.Enabled = True
            Me.Button54.Enabled = True
            Me.Button65.Enabled = True
            Me.Button64.Enabled = True
            Me.Button75.Enabled = True
            Me.Button74.Enabled = True
            Me.Button85.Enabled = True
            Me.Button84.Enabled = True

            Me.t_lbsr2.Enabled = True
            Me.t_rbsr2.Enabled = True
            Me.lbsr_src2.Enabled = True
            Me.rbsr_src2.Enabled = True

            Me.t_lbsr3.Enabled = True
            Me.t_rbsr3.Enabled = True
            Me.lbsr_src3.Enabled = True
            Me.rbsr_src3.Enabled = True

            Me.t_lbsr4.Enabled = True
            Me.t_rbsr4.Enabled = True
            Me.lbsr_src4.Enabled = True
            Me.rbsr_src4.Enabled = True

            Me.t_lbsr5.Enabled = True
            Me.t_rbsr5.Enabled = True
            Me.lbsr_src5.Enabled = True
            Me.rbsr_src5.Enabled = True

            Me.t_lbsr6.Enabled = True
            Me.t_rbsr6.Enabled = True
            Me.lbsr_src6.Enabled = True
            Me.rbsr_src6.Enabled = True

            Me.t_lbsr7.Enabled = True
            Me.t_rbsr7.Enabled = True
            Me.lbsr_src7.Enabled = True
            Me.rbsr_src7.Enabled = True

            Me.t_lbsr8.Enabled = True
            Me.t_rbsr8.Enabled = True
            Me.lbsr_src8.Enabled = True
            Me.rbsr_src8.Enabled = True

            Me.t_lbsr9.Enabled = True
            Me.t_rbsr9.Enabled = True
            Me.lbsr_src9.Enabled = True
            Me.rbsr_src9.Enabled = True
            Me.atmos_active.Enabled = True
        End If

        ' Feature 5 with the professional flag unlocks the activation controls numbered 2 to 9.
        If Main.professional = 1 And Main.feature(5) = "1" Then
            Me.reel2aktiv.Enabled = True
            Me.reel3aktiv.Enabled = True
            Me.reel4aktiv.Enabled = True
            Me.reel5aktiv.Enabled = True
            Me.reel6aktiv.Enabled = True
            Me.reel7aktiv.Enabled = True
            Me.reel8aktiv.Enabled = True
            Me.reel9aktiv.Enabled = True

        End If
        ' Language 0 skips translation. Higher values map to zero-based indexes, so language 1
        ' calls ChangeLanguage(0).
        If Main.language > 0 Then
            ChangeLanguage(Main.language - 1)
        End If


    End Sub


    ''' <summary>
    ''' Accepts only 0-9, a-f, A-F and Backspace (codes 48-57, 97-102, 65-70 and 8), so typing in
    ''' the key field is limited to hexadecimal digits. Setting Handled drops every other key.
    ''' </summary>
    Private Sub enc_key_KeyPress1(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles enc_key.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 97 To 102, 65 To 70, 8
                'Einfache Zahlen- und Buchstabenprüfung
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Accepts only the digits 0-9 and Backspace, so typed start values stay non-negative whole
    ''' numbers.
    ''' </summary>
    Private Sub pic_start_KeyPress1(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles pic_start.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
                'Einfache Zahlen- und Buchstabenprüfung
            Case Else
                e.Handled = True
        End Select

    End Sub

    ''' <summary>
    ''' Uses the same digit-and-Backspace filter for the picture duration.
    ''' </summary>
    Private Sub pic_duration_KeyPress1(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles pic_duration.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
                'Einfache Zahlen- und Buchstabenprüfung
            Case Else
                e.Handled = True
        End Select

    End Sub

    ''' <summary>
    ''' Uses the same digit filter for the sound start value.
    ''' </summary>
    Private Sub snd_start_KeyPress1(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles snd_start.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
                'Einfache Zahlen- und Buchstabenprüfung
            Case Else
                e.Handled = True
        End Select

    End Sub

    ''' <summary>
    ''' Uses the same digit filter for the sound duration.
    ''' </summary>
    Private Sub snd_duration_KeyPress1(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles snd_duration.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
                'Einfache Zahlen- und Buchstabenprüfung
            Case Else
                e.Handled = True
        End Select

    End Sub

    ''' <summary>
    ''' Repeats the digit filter for the second group's picture start field.
    ''' </summary>
    Private Sub pic_start2_KeyPress1(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles pic_start2.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
                'Einfache Zahlen- und Buchstabenprüfung
            Case Else
                e.Handled = True
        End Select

    End Sub

    ''' <summary>
    ''' Repeats the digit filter for the second group's picture duration field.
    ''' </summary>
    Private Sub pic_duration2_KeyPress1(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles pic_duration2.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
                'Einfache Zahlen- und Buchstabenprüfung
            Case Else
                e.Handled = True
        End Select

    End Sub

    ''' <summary>
    ''' Repeats the digit filter for the second group's sound start field.
    ''' </summary>
    Private Sub snd_start2_KeyPress1(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles snd_start2.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
                'Einfache Zahlen- und Buchstabenprüfung
            Case Else
                e.Handled = True
        End Select

    End Sub

    ''' <summary>
    ''' Repeats the digit filter for the second group's sound duration field.
    ''' </summary>
    Private Sub snd_duration2_KeyPress1(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles snd_duration2.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
                'Einfache Zahlen- und Buchstabenprüfung
            Case Else
                e.Handled = True
        End Select

    End Sub

    ''' <summary>
    ''' Repeats the digit filter for the third group's picture start field.
    ''' </summary>
    Private Sub pic_start3_KeyPress1(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles pic_start3.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
                'Einfache Zahlen- und Buchstabenprüfung
            Case Else
                e.Handled = True
        End Select

    End Sub


End Class
