' Collects picture, sound, subtitle and output locations for up to nine reels, turns on optional
' controls by licence flags, and limits what can be typed into the hex key and the start and
' duration fields. On load, the form restores its saved position and may close if the signing
' check fails. It then clears the fields and enables control groups according to Main.professional
' and the Main.feature entries. The click handlers pass a target field, an optional check field
' and numeric arguments to ordnerauswahl, dateiauswahlwave and dateiauswahlxml. errorcheck scans
' the eighteen Ton_box and Bild_box containers for a "nok" tag and enables cmd_start only when
' none carries it.
Partial Public Class _2d4kfilm
    Inherits System.Windows.Forms.Form

    Private Sub errorcheck()
        ' fehler is a one-way flag: 0 means no marked control has been seen yet, and once a match
        ' sets it to 1 nothing resets it. The loops don't exit early, so every container is always
        ' scanned in full.
        Dim fehler = 0
        ' Only the direct children of each container are checked, and item is late-bound, so any
        ' control type with a Tag qualifies. A Tag of Nothing compares unequal to "nok", so
        ' untagged controls never block the start button.
        For Each item In Me.Ton_box.Controls
            If item.tag = "nok" Then
                fehler = 1
            End If
        Next
        For Each item In Me.Ton_box2.Controls
            If item.tag = "nok" Then
                fehler = 1
            End If
        Next
        For Each item In Me.Ton_box3.Controls
            If item.tag = "nok" Then
                fehler = 1
            End If
        Next
        For Each item In Me.Ton_box4.Controls
            If item.tag = "nok" Then
                fehler = 1
            End If
        Next
        For Each item In Me.Ton_box5.Controls
            If item.tag = "nok" Then
                fehler = 1
            End If
        Next
        For Each item In Me.Ton_box6.Controls
            If item.tag = "nok" Then
                fehler = 1
            End If
        Next
        For Each item In Me.Ton_box7.Controls
            If item.tag = "nok" Then
                fehler = 1
            End If
        Next
        For Each item In Me.Ton_box8.Controls
            If item.tag = "nok" Then
                fehler = 1
            End If
        Next
        For Each item In Me.Ton_box9.Controls
            If item.tag = "nok" Then
                fehler = 1
            End If
        Next
        ' The nine picture containers are scanned by the same rule as the nine sound containers
        ' above. For example, a single "nok" child inside Bild_box4 is enough to leave fehler at
        ' 1.
        For Each item In Me.Bild_box.Controls
            If item.tag = "nok" Then
                fehler = 1
            End If
        Next
        For Each item In Me.Bild_box2.Controls
            If item.tag = "nok" Then
                fehler = 1
            End If
        Next
        For Each item In Me.Bild_box3.Controls
            If item.tag = "nok" Then
                fehler = 1
            End If
        Next
        For Each item In Me.Bild_box4.Controls
            If item.tag = "nok" Then
                fehler = 1
            End If
        Next
        For Each item In Me.Bild_box5.Controls
            If item.tag = "nok" Then
                fehler = 1
            End If
        Next
        For Each item In Me.Bild_box6.Controls
            If item.tag = "nok" Then
                fehler = 1
            End If
        Next
        For Each item In Me.Bild_box7.Controls
            If item.tag = "nok" Then
                fehler = 1
            End If
        Next
        For Each item In Me.Bild_box8.Controls
            If item.tag = "nok" Then
                fehler = 1
            End If
        Next
        For Each item In Me.Bild_box9.Controls
            If item.tag = "nok" Then
                fehler = 1
            End If
        Next
        ' There is no Else branch, so this method can only enable cmd_start and never disables it.
        ' If an earlier call enabled the button, a later call that finds "nok" leaves it enabled.
        If fehler = 0 Then
            cmd_start.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' The picture source and the output folder (Button8) both go through ordnerauswahl. This call
    ''' passes 0, 1 and pic_src_chk, while Button8 passes 1, Nothing and an empty string in those
    ''' positions.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Call ordnerauswahl(pic_src, 0, 1, pic_src_chk)
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Across the six sound buttons, the fourth argument to dateiauswahlwave runs 1 to 6, one
        ' value per field: l=1, r=2, c=3, lfe=4, lsr=5, rsr=6. The third argument varies: 6 for
        ' l_src, 2 for r_src and c_src, 1 for lsr_src and rsr_src, and 1 or 2 for lfe_src.
        Call dateiauswahlwave(l_src, l_src_chk, 6, 1)
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Call dateiauswahlwave(r_src, r_src_chk, 2, 2)
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Call dateiauswahlwave(c_src, c_src_chk, 2, 3)
    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' This uses the same condition that enables the extra surround controls on load. When it
        ' holds, lfe_src gets 2 instead of 1 as the third argument. And does not short-circuit, so
        ' Main.feature(3) is read even when professional is not 1.
        If Main.professional = 1 And Main.feature(3) = "1" Then
            Call dateiauswahlwave(lfe_src, lfe_src_chk, 2, 4)
        Else
            Call dateiauswahlwave(lfe_src, lfe_src_chk, 1, 4)
        End If
    End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Call dateiauswahlwave(lsr_src, lsr_src_chk, 1, 5)
    End Sub
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Call dateiauswahlwave(rsr_src, rsr_src_chk, 1, 6)
    End Sub
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Call ordnerauswahl(dcp_dst, 1, Nothing, "")
    End Sub
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        ' The subtitle source uses its own helper, dateiauswahlxml, with just the field and its
        ' check field. Button11 is enabled only under feature(4) in the load handler.
        Call dateiauswahlxml(sub_src, sub_src_chk)
    End Sub
    Private Sub cmd_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_cancel.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' The load order is: restore position, run the optional signing check, clear fields, enable
    ''' licensed control groups, then apply the language. Enabling runs after clearfields, so
    ''' whatever clearfields sets is overridden by these flags.
    ''' </summary>
    Private Sub _2d4kfilm_load() Handles Me.Load
        Try
            ' A failure to apply the saved position is written to the trace output and otherwise
            ' ignored, so the form opens at its default location.
            Me.Location = My.Settings.a2d4kfilmPosition
        Catch ex As Exception
            Trace.WriteLine("Fehler: Wo: " + ex.StackTrace + " Was: " + ex.Message)
        End Try
        ' With signing on (dcp_sign = 1), the form stays open only if check_database returns 0 and
        ' checkchain then also returns 0. Any other result shows message 67 and closes the form.
        If Main.dcp_sign = 1 Then
            If dbhandler.check_database() = 0 Then
                If Main.checkchain() <> 0 Then
                    MsgBox(Main.getmsg(67, ""))
                    ' Close does not return from this handler, so clearfields and the enabling
                    ' steps below still run before the close takes effect.
                    Me.Close()
                End If
            Else
                MsgBox(Main.getmsg(67, ""))
                Me.Close()
            End If
        End If

        Call clearfields()
        ' Every feature gate requires professional = 1 together with the matching feature entry
        ' equal to the string "1". Here feature(1) controls only enc_box.
        If Main.professional = 1 And Main.feature(1) = "1" Then
            enc_box.Enabled = True
        End If
        ' feature(3) unlocks the lbsr and rbsr fields and labels for all nine reels, their paired
        ' buttons, and atmos_active. The same flag changes the lfe argument in Button5_Click, so
        ' the two places must stay in step.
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


        ' feature(4) unlocks the subtitle label and source field for reels 1 to 9, plus Button11
        ' and the per-reel buttons numbered x2.
        If Main.professional = 1 And Main.feature(4) = "1" Then

            Me.Labelsubtitel.Enabled = True
            Me.sub_src.Enabled = True
            Me.Button11.Enabled = True
            Me.Button12.Enabled = True
            Me.Button22.Enabled = True
            Me.Button32.Enabled = True
            Me.Button42.Enabled = True
            Me.Button52.Enabled = True
            Me.Button62.Enabled = True
            Me.Button72.Enabled = True
            Me.Button82.Enabled = True

            Me.Labelsubtitel2.Enabled = True
            Me.sub_src2.Enabled = True

            Me.Labelsubtitel3.Enabled = True
            Me.sub_src3.Enabled = True

            Me.Labelsubtitel4.Enabled = True
            Me.sub_src4.Enabled = True

            Me.Labelsubtitel5.Enabled = True
            Me.sub_src5.Enabled = True

            Me.Labelsubtitel6.Enabled = True
            Me.sub_src6.Enabled = True

            Me.Labelsubtitel7.Enabled = True
            Me.sub_src7.Enabled = True

            Me.Labelsubtitel8.Enabled = True
            Me.sub_src8.Enabled = True

            Me.Labelsubtitel9.Enabled = True
            Me.sub_src9.Enabled = True
        End If

        ' Only reels 2 to 9 have an activation toggle; reel 1 gets none here, so it is not
        ' switched by this flag.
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

        ' Main.language is one-based, with 0 meaning leave the form unchanged, while
        ' ChangeLanguage takes a zero-based index. For example, language 2 calls
        ' ChangeLanguage(1).
        If Main.language > 0 Then
            Me.ChangeLanguage(Main.language - 1)
        End If
    End Sub
    ''' <summary>
    ''' This accepts only hex digits and backspace: codes 48–57 are 0–9, 97–102 are a–f, 65–70 are
    ''' A–F, and 8 is backspace. Setting Handled on any other key stops the character from reaching
    ''' the box. For example, 'g' (103) falls to Case Else and is dropped.
    ''' </summary>
    Private Sub enc_key_KeyPress1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles enc_key.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 97 To 102, 65 To 70, 8
            Case Else
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' This handler and all the start and duration handlers after it let through only 0–9 (48–57)
    ''' and backspace (8). Minus (45), period (46) and space (32) are rejected, so typed values are
    ''' whole numbers of zero or more.
    ''' </summary>
    Private Sub pic_start_KeyPress1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles pic_start.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub pic_duration_KeyPress1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles pic_duration.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Sound start for reel 1 uses the same digit filter as the picture fields, so the picture and
    ''' sound offsets can be typed the same way.
    ''' </summary>
    Private Sub snd_start_KeyPress1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles snd_start.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub snd_duration_KeyPress1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles snd_duration.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Reel 2 fields repeat the reel 1 filter; typing 0 then 5 gives "05", while a comma (44) is
    ''' swallowed.
    ''' </summary>
    Private Sub pic_start2_KeyPress1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles pic_start2.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub pic_duration2_KeyPress1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles pic_duration2.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub snd_start2_KeyPress1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles snd_start2.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub snd_duration2_KeyPress1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles snd_duration2.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Reel 3 picture start: any change to the allowed keys must be made in each of these handlers
    ''' separately, because they share no code.
    ''' </summary>
    Private Sub pic_start3_KeyPress1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles pic_start3.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub pic_duration3_KeyPress1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles pic_duration3.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub snd_start3_KeyPress1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles snd_start3.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub snd_duration3_KeyPress1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles snd_duration3.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Reel 4 picture start uses the same digits-and-backspace rule; letters such as 'x' (120) are
    ''' discarded.
    ''' </summary>
    Private Sub pic_start4_KeyPress1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles pic_start4.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub pic_duration4_KeyPress1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles pic_duration4.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub snd_start4_KeyPress1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles snd_start4.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub snd_duration4_KeyPress1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles snd_duration4.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Reel 5 picture start: backspace is listed explicitly because Handled would otherwise
    ''' suppress it along with every other non-digit.
    ''' </summary>
    Private Sub pic_start5_KeyPress1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles pic_start5.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub pic_duration5_KeyPress1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles pic_duration5.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub snd_start5_KeyPress1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles snd_start5.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub snd_duration5_KeyPress1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles snd_duration5.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Reel 6 picture start is filtered the same way; a decimal separator (46 or 44) can't be
    ''' typed.
    ''' </summary>
    Private Sub pic_start6_KeyPress1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles pic_start6.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub pic_duration6_KeyPress1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles pic_duration6.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub snd_start6_KeyPress1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles snd_start6.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub snd_duration6_KeyPress1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles snd_duration6.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Reel 7 picture start follows the same rule, so only whole numbers reach this field by
    ''' typing.
    ''' </summary>
    Private Sub pic_start7_KeyPress1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles pic_start7.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub pic_duration7_KeyPress1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles pic_duration7.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub snd_start7_KeyPress1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles snd_start7.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub snd_duration7_KeyPress1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles snd_duration7.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Reel 8 picture start repeats the filter; keeping reel 8 identical to reels 1–7 keeps the
    ''' fields consistent.
    ''' </summary>
    Private Sub pic_start8_KeyPress1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles pic_start8.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub pic_duration8_KeyPress1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles pic_duration8.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Reel 8 sound start: a key such as '+' (43) is outside 48–57 and not 8, so it is marked
    ''' handled and dropped.
    ''' </summary>
    Private Sub snd_start8_KeyPress1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles snd_start8.KeyPress

        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else

                e.Handled = True
        End Select

    End Sub
    ''' <summary>
    ''' Reel 8 sound duration is the last filtered field here and follows the same
    ''' digits-plus-backspace rule.
    ''' </summary>
    Private Sub snd_duration8_KeyPress1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles snd_duration8.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else

                e.Handled = True
        End Select
    End Sub
End Class
