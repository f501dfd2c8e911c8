' Event handlers for the reel tabs of this form. Ticking a reel checkbox for reels 5 to 9 sets
' whether that reel's Bild_box and Ton_box can be used. Each picker button passes one target field
' and its companion _chk control to dateiauswahlm2v (pic_src fields) or dateiauswahlwave (the
' eight channel fields per reel). For the channel pickers, the last argument is a slot number
' equal to 8 × (reel − 1) plus the channel's position in the order l, r, c, lfe, lsr, rsr, lbsr,
' rbsr. Main.feature and Main.professional are read on every event and decide what the checkboxes
' enable and which number the lfe pickers pass. A context-menu entry clears whichever input field
' the menu was opened on.
Partial Public Class mpeg2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reels 6 to 9 below repeat this handler exactly, each with its own Bild_box and Ton_box, so a
    ''' change to the rule has to be copied into all five handlers.
    ''' </summary>
    Private Sub reel5aktiv_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reel5aktiv.CheckedChanged

        ' Enabling needs both the tick and Main.feature(5) equal to "1". If the box is ticked but
        ' the flag holds anything else, neither If runs, and both boxes keep whatever Enabled
        ' state they already had. VB's And evaluates both operands, so Main.feature(5) is read
        ' even when the box is unticked.
        If reel5aktiv.Checked = True And Main.feature(5) = "1" Then
            Bild_box5.Enabled = True
            Ton_box5.Enabled = True
        End If
        ' Unticking disables both boxes whatever Main.feature holds, so switching a reel off
        ' always greys its boxes, even on a setup where they could never have been enabled.
        If reel5aktiv.Checked = False Then
            Bild_box5.Enabled = False
            Ton_box5.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Same gating as reel 5, applied to Bild_box6 and Ton_box6. Both conditions are checked on
    ''' every change, so a tick that fails the feature test has no effect until the box is unticked
    ''' and ticked again after the flag changes.
    ''' </summary>
    Private Sub reel6aktiv_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reel6aktiv.CheckedChanged

        ' The flag test uses Main.feature(5) for every reel from 5 to 9, not a per-reel index. One
        ' flag therefore unlocks or blocks all of them together.
        If reel6aktiv.Checked = True And Main.feature(5) = "1" Then
            Bild_box6.Enabled = True
            Ton_box6.Enabled = True
        End If
        If reel6aktiv.Checked = False Then
            Bild_box6.Enabled = False
            Ton_box6.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Same gating for reel 7. The blank line inside the If has no effect on behaviour.
    ''' </summary>
    Private Sub reel7aktiv_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reel7aktiv.CheckedChanged

        If reel7aktiv.Checked = True And Main.feature(5) = "1" Then

            Bild_box7.Enabled = True
            Ton_box7.Enabled = True
        End If
        If reel7aktiv.Checked = False Then
            Bild_box7.Enabled = False
            Ton_box7.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Same gating for reel 8, on Bild_box8 and Ton_box8.
    ''' </summary>
    Private Sub reel8aktiv_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reel8aktiv.CheckedChanged

        If reel8aktiv.Checked = True And Main.feature(5) = "1" Then

            Bild_box8.Enabled = True
            Ton_box8.Enabled = True
        End If
        If reel8aktiv.Checked = False Then
            Bild_box8.Enabled = False
            Ton_box8.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Same gating for reel 9, on Bild_box9 and Ton_box9.
    ''' </summary>
    Private Sub reel9aktiv_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reel9aktiv.CheckedChanged

        If reel9aktiv.Checked = True And Main.feature(5) = "1" Then

            Bild_box9.Enabled = True
            Ton_box9.Enabled = True
        End If
        If reel9aktiv.Checked = False Then
            Bild_box9.Enabled = False
            Ton_box9.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' The pic_src pickers for reels 2 to 9 share one pattern: each passes its reel's pic_srcN
    ''' field and pic_srcN_chk control unchanged to dateiauswahlm2v, and no reel-dependent number is
    ''' involved. Button numbers follow no single scheme across the groups in this file. Here the
    ''' first digit is the reel minus one (Button13 is reel 2), but in the l and r groups it equals
    ''' the reel (Button21 is reel 2). Match a handler by the field it passes, not by the button's
    ''' name.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        dateiauswahlm2v(pic_src2, pic_src2_chk)
    End Sub
    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        dateiauswahlm2v(pic_src3, pic_src3_chk)
    End Sub
    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        dateiauswahlm2v(pic_src4, pic_src4_chk)
    End Sub
    Private Sub Button43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button43.Click
        dateiauswahlm2v(pic_src5, pic_src5_chk)
    End Sub
    Private Sub Button53_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button53.Click
        dateiauswahlm2v(pic_src6, pic_src6_chk)
    End Sub
    Private Sub Button63_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button63.Click
        dateiauswahlm2v(pic_src7, pic_src7_chk)
    End Sub
    Private Sub Button73_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button73.Click
        dateiauswahlm2v(pic_src8, pic_src8_chk)
    End Sub
    Private Sub Button83_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button83.Click
        dateiauswahlm2v(pic_src9, pic_src9_chk)
    End Sub

    ''' <summary>
    ''' The l channel pickers pass the slots 9, 17, 25 … 65, which is 8 × (reel − 1) + 1. For
    ''' example, reel 4 gives 8 × 3 + 1 = 25. The third argument is 6, and only this channel passes
    ''' that value.
    ''' </summary>
    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        ' Reel 2 is the first reel shown in this file, so its l slot, 8 × 1 + 1 = 9, is the lowest
        ' slot passed here.
        dateiauswahlwave(l_src2, l_src2_chk, 6, 9)
    End Sub
    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click
        dateiauswahlwave(l_src3, l_src3_chk, 6, 17)
    End Sub
    Private Sub Button41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button41.Click
        dateiauswahlwave(l_src4, l_src4_chk, 6, 25)
    End Sub
    Private Sub Button51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button51.Click
        dateiauswahlwave(l_src5, l_src5_chk, 6, 33)
    End Sub
    Private Sub Button61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button61.Click
        dateiauswahlwave(l_src6, l_src6_chk, 6, 41)
    End Sub
    Private Sub Button71_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button71.Click
        dateiauswahlwave(l_src7, l_src7_chk, 6, 49)
    End Sub
    Private Sub Button81_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button81.Click
        dateiauswahlwave(l_src8, l_src8_chk, 6, 57)
    End Sub
    Private Sub Button91_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button91.Click
        dateiauswahlwave(l_src9, l_src9_chk, 6, 65)
    End Sub

    ''' <summary>
    ''' The r channel pickers pass slots at offset 2: 10, 18 … 66. For example, reel 6 gives 8 × 5 +
    ''' 2 = 42. The third argument is fixed at 2.
    ''' </summary>
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        dateiauswahlwave(r_src2, r_src2_chk, 2, 10)
    End Sub
    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        dateiauswahlwave(r_src3, r_src3_chk, 2, 18)
    End Sub
    Private Sub Button40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button40.Click
        dateiauswahlwave(r_src4, r_src4_chk, 2, 26)
    End Sub
    Private Sub Button50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button50.Click
        dateiauswahlwave(r_src5, r_src5_chk, 2, 34)
    End Sub
    Private Sub Button60_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button60.Click
        dateiauswahlwave(r_src6, r_src6_chk, 2, 42)
    End Sub
    Private Sub Button70_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button70.Click
        dateiauswahlwave(r_src7, r_src7_chk, 2, 50)
    End Sub
    Private Sub Button80_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button80.Click
        dateiauswahlwave(r_src8, r_src8_chk, 2, 58)
    End Sub
    Private Sub Button90_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button90.Click
        dateiauswahlwave(r_src9, r_src9_chk, 2, 66)
    End Sub

    ''' <summary>
    ''' The c channel pickers pass slots at offset 3. Reel 2 gives 8 + 3 = 11, and reel 9 gives 64 +
    ''' 3 = 67. The third argument is 2, the same as the r group.
    ''' </summary>
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        dateiauswahlwave(c_src2, c_src2_chk, 2, 11)
    End Sub
    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click
        dateiauswahlwave(c_src3, c_src3_chk, 2, 19)
    End Sub
    Private Sub Button39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button39.Click
        dateiauswahlwave(c_src4, c_src4_chk, 2, 27)
    End Sub
    Private Sub Button49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button49.Click
        dateiauswahlwave(c_src5, c_src5_chk, 2, 35)
    End Sub
    Private Sub Button59_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button59.Click
        dateiauswahlwave(c_src6, c_src6_chk, 2, 43)
    End Sub
    Private Sub Button69_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button69.Click
        dateiauswahlwave(c_src7, c_src7_chk, 2, 51)
    End Sub
    Private Sub Button79_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button79.Click
        dateiauswahlwave(c_src8, c_src8_chk, 2, 59)
    End Sub
    Private Sub Button89_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button89.Click
        dateiauswahlwave(c_src9, c_src9_chk, 2, 67)
    End Sub

    ''' <summary>
    ''' The lfe channel pickers pass slots at offset 4, for example reel 5 gives 8 × 4 + 4 = 36. The
    ''' third argument is the only one chosen at click time rather than fixed.
    ''' </summary>
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        ' The condition is evaluated on each click, so a change to Main.professional or
        ' Main.feature(3) applies to the next selection. Only professional = 1 together with
        ' feature(3) = "1" passes 2, and every other combination passes 1. The slot number is the
        ' same in both branches.
        If Main.professional = 1 And Main.feature(3) = "1" Then
            dateiauswahlwave(lfe_src2, lfe_src2_chk, 2, 12)
        Else
            ' This fallback gives lfe the same third argument as the four surround groups below.
            dateiauswahlwave(lfe_src2, lfe_src2_chk, 1, 12)
        End If
    End Sub
    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        If Main.professional = 1 And Main.feature(3) = "1" Then
            dateiauswahlwave(lfe_src3, lfe_src3_chk, 2, 20)
        Else
            dateiauswahlwave(lfe_src3, lfe_src3_chk, 1, 20)
        End If
    End Sub
    Private Sub Button38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button38.Click
        If Main.professional = 1 And Main.feature(3) = "1" Then
            dateiauswahlwave(lfe_src4, lfe_src4_chk, 2, 28)
        Else
            dateiauswahlwave(lfe_src4, lfe_src4_chk, 1, 28)
        End If
    End Sub
    Private Sub Button48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button48.Click
        If Main.professional = 1 And Main.feature(3) = "1" Then
            dateiauswahlwave(lfe_src5, lfe_src5_chk, 2, 36)
        Else
            dateiauswahlwave(lfe_src5, lfe_src5_chk, 1, 36)
        End If
    End Sub
    Private Sub Button58_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button58.Click
        If Main.professional = 1 And Main.feature(3) = "1" Then
            dateiauswahlwave(lfe_src6, lfe_src6_chk, 2, 44)
        Else
            dateiauswahlwave(lfe_src6, lfe_src6_chk, 1, 44)
        End If
    End Sub
    Private Sub Button68_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button68.Click
        If Main.professional = 1 And Main.feature(3) = "1" Then
            dateiauswahlwave(lfe_src7, lfe_src7_chk, 2, 52)
        Else
            dateiauswahlwave(lfe_src7, lfe_src7_chk, 1, 52)
        End If
    End Sub
    Private Sub Button78_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button78.Click
        If Main.professional = 1 And Main.feature(3) = "1" Then
            dateiauswahlwave(lfe_src8, lfe_src8_chk, 2, 60)
        Else
            dateiauswahlwave(lfe_src8, lfe_src8_chk, 1, 60)
        End If
    End Sub
    Private Sub Button88_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button88.Click
        If Main.professional = 1 And Main.feature(3) = "1" Then
            dateiauswahlwave(lfe_src9, lfe_src9_chk, 2, 68)
        Else
            dateiauswahlwave(lfe_src9, lfe_src9_chk, 1, 68)
        End If
    End Sub

    ''' <summary>
    ''' The lsr channel pickers pass slots at offset 5, for example reel 2 gives 8 + 5 = 13 and reel
    ''' 9 gives 64 + 5 = 69. The third argument is fixed at 1.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        dateiauswahlwave(lsr_src2, lsr_src2_chk, 1, 13)
    End Sub
    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        dateiauswahlwave(lsr_src3, lsr_src3_chk, 1, 21)
    End Sub
    Private Sub Button37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button37.Click
        dateiauswahlwave(lsr_src4, lsr_src4_chk, 1, 29)
    End Sub
    Private Sub Button47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button47.Click
        dateiauswahlwave(lsr_src5, lsr_src5_chk, 1, 37)
    End Sub
    Private Sub Button57_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button57.Click
        dateiauswahlwave(lsr_src6, lsr_src6_chk, 1, 45)
    End Sub
    Private Sub Button67_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button67.Click
        dateiauswahlwave(lsr_src7, lsr_src7_chk, 1, 53)
    End Sub
    Private Sub Button77_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button77.Click
        dateiauswahlwave(lsr_src8, lsr_src8_chk, 1, 61)
    End Sub
    Private Sub Button87_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button87.Click
        dateiauswahlwave(lsr_src9, lsr_src9_chk, 1, 69)
    End Sub

    ''' <summary>
    ''' The rsr channel pickers pass slots at offset 6, for example reel 5 gives 8 × 4 + 6 = 38. The
    ''' third argument is 1, as for lsr.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        dateiauswahlwave(rsr_src2, rsr_src2_chk, 1, 14)
    End Sub
    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        dateiauswahlwave(rsr_src3, rsr_src3_chk, 1, 22)
    End Sub
    Private Sub Button36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button36.Click
        dateiauswahlwave(rsr_src4, rsr_src4_chk, 1, 30)
    End Sub
    Private Sub Button46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button46.Click
        dateiauswahlwave(rsr_src5, rsr_src5_chk, 1, 38)
    End Sub
    Private Sub Button56_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button56.Click
        dateiauswahlwave(rsr_src6, rsr_src6_chk, 1, 46)
    End Sub
    Private Sub Button66_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button66.Click
        dateiauswahlwave(rsr_src7, rsr_src7_chk, 1, 54)
    End Sub
    Private Sub Button76_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button76.Click
        dateiauswahlwave(rsr_src8, rsr_src8_chk, 1, 62)
    End Sub
    Private Sub Button86_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button86.Click
        dateiauswahlwave(rsr_src9, rsr_src9_chk, 1, 70)
    End Sub

    ''' <summary>
    ''' The lbsr channel pickers pass slots at offset 7, for example reel 7 gives 8 × 6 + 7 = 55.
    ''' The third argument is 1.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        dateiauswahlwave(lbsr_src2, lbsr_src2_chk, 1, 15)
    End Sub
    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        dateiauswahlwave(lbsr_src3, lbsr_src3_chk, 1, 23)
    End Sub
    Private Sub Button35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button35.Click
        dateiauswahlwave(lbsr_src4, lbsr_src4_chk, 1, 31)
    End Sub
    Private Sub Button45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button45.Click
        dateiauswahlwave(lbsr_src5, lbsr_src5_chk, 1, 39)
    End Sub
    Private Sub Button55_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button55.Click
        dateiauswahlwave(lbsr_src6, lbsr_src6_chk, 1, 47)
    End Sub
    Private Sub Button65_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button65.Click
        dateiauswahlwave(lbsr_src7, lbsr_src7_chk, 1, 55)
    End Sub
    Private Sub Button75_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button75.Click
        dateiauswahlwave(lbsr_src8, lbsr_src8_chk, 1, 63)
    End Sub
    Private Sub Button85_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button85.Click
        dateiauswahlwave(lbsr_src9, lbsr_src9_chk, 1, 71)
    End Sub

    ''' <summary>
    ''' The rbsr channel pickers pass slots at offset 8, the last position in each reel's block of
    ''' eight. For example, reel 3 gives 16 + 8 = 24, which is directly below reel 4's l slot of 25.
    ''' Consecutive reels therefore cover contiguous, non-overlapping ranges.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        dateiauswahlwave(rbsr_src2, rbsr_src2_chk, 1, 16)
    End Sub
    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        dateiauswahlwave(rbsr_src3, rbsr_src3_chk, 1, 24)
    End Sub
    Private Sub Button34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button34.Click
        dateiauswahlwave(rbsr_src4, rbsr_src4_chk, 1, 32)
    End Sub
    Private Sub Button44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button44.Click
        dateiauswahlwave(rbsr_src5, rbsr_src5_chk, 1, 40)
    End Sub
    Private Sub Button54_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button54.Click
        dateiauswahlwave(rbsr_src6, rbsr_src6_chk, 1, 48)
    End Sub
    Private Sub Button64_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button64.Click
        dateiauswahlwave(rbsr_src7, rbsr_src7_chk, 1, 56)
    End Sub
    Private Sub Button74_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button74.Click
        dateiauswahlwave(rbsr_src8, rbsr_src8_chk, 1, 64)
    End Sub
    Private Sub Button84_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button84.Click
        ' Reel 9's rbsr slot, 8 × 8 + 8 = 72, is the highest slot passed in this file. Under the
        ' same formula, a further reel would use 73 to 80.
        dateiauswahlwave(rbsr_src9, rbsr_src9_chk, 1, 72)
    End Sub

    ''' <summary>
    ''' One menu item serves every input field that uses cxmenu as its context menu. The handler
    ''' itself never names a specific field.
    ''' </summary>
    Private Sub LöschenToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles LöschenToolStripMenuItem.Click
        ' SourceControl is the control the context menu was opened over, so the field that gets
        ' cleared depends on where the user right-clicked. That control is passed as-is to
        ' clear_input_field.
        clear_input_field(cxmenu.SourceControl)
    End Sub


End Class
