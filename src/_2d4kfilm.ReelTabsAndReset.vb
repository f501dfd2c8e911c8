Partial Public Class _2d4kfilm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets the form to its starting inputs: source paths, film data, start and duration fields,
    ''' check images, progress, channel slots and the reel and Atmos switches. The only non-empty
    ''' values restored are framerate 24 and kind "feature".
    ''' </summary>
    Private Sub clearfields()
        ' Each source box is emptied with Clear, which sets Text to an empty string. A box that
        ' held text raises TextChanged, so any handler attached to these fields runs during the
        ' reset. Reel 1 and reels 2 to 9 are cleared alike, whatever their licence or tick state.
        pic_src.Clear()
        pic_src2.Clear()
        pic_src3.Clear()
        pic_src4.Clear()
        pic_src5.Clear()
        pic_src6.Clear()
        pic_src7.Clear()
        pic_src8.Clear()
        pic_src9.Clear()
        ' The subtitle paths are emptied even when the feature(4) block in the load handler has
        ' not enabled them. The load handler calls clearfields before any licence block, and
        ' clearfields itself never looks at the licence flags.
        sub_src.Clear()
        sub_src2.Clear()
        sub_src3.Clear()
        sub_src4.Clear()
        sub_src5.Clear()
        sub_src6.Clear()
        sub_src7.Clear()
        sub_src8.Clear()
        sub_src9.Clear()
        ' Text is a String, so the Integer 24 is converted implicitly here. That conversion needs
        ' Option Strict Off.
        framerate.Text = 24
        ' These 72 channel boxes come eight per reel in the order L, R, C, LFE, Ls, Rs, Lbs, Rbs.
        ' They are the fields the wave pickers fill, one for each slot number from 1 to 72.
        l_src.Clear()
        r_src.Clear()
        c_src.Clear()
        lfe_src.Clear()
        lsr_src.Clear()
        rsr_src.Clear()
        lbsr_src.Clear()
        rbsr_src.Clear()
        l_src2.Clear()
        r_src2.Clear()
        c_src2.Clear()
        lfe_src2.Clear()
        lsr_src2.Clear()
        rsr_src2.Clear()
        lbsr_src2.Clear()
        rbsr_src2.Clear()
        l_src3.Clear()
        r_src3.Clear()
        c_src3.Clear()
        lfe_src3.Clear()
        lsr_src3.Clear()
        rsr_src3.Clear()
        lbsr_src3.Clear()
        rbsr_src3.Clear()
        l_src4.Clear()
        r_src4.Clear()
        c_src4.Clear()
        lfe_src4.Clear()
        lsr_src4.Clear()
        rsr_src4.Clear()
        lbsr_src4.Clear()
        rbsr_src4.Clear()
        l_src5.Clear()
        r_src5.Clear()
        c_src5.Clear()
        lfe_src5.Clear()
        lsr_src5.Clear()
        rsr_src5.Clear()
        lbsr_src5.Clear()
        rbsr_src5.Clear()
        l_src6.Clear()
        r_src6.Clear()
        c_src6.Clear()
        lfe_src6.Clear()
        lsr_src6.Clear()
        rsr_src6.Clear()
        lbsr_src6.Clear()
        rbsr_src6.Clear()
        l_src7.Clear()
        r_src7.Clear()
        c_src7.Clear()
        lfe_src7.Clear()
        lsr_src7.Clear()
        rsr_src7.Clear()
        lbsr_src7.Clear()
        rbsr_src7.Clear()
        l_src8.Clear()
        r_src8.Clear()
        c_src8.Clear()
        lfe_src8.Clear()
        lsr_src8.Clear()
        rsr_src8.Clear()
        lbsr_src8.Clear()
        rbsr_src8.Clear()
        l_src9.Clear()
        r_src9.Clear()
        c_src9.Clear()
        lfe_src9.Clear()
        lsr_src9.Clear()
        rsr_src9.Clear()
        lbsr_src9.Clear()
        rbsr_src9.Clear()
        ' The three film text fields are emptied. Kind, two lines down, is the only one of this
        ' group given a value, so after a reset kind holds "feature" and is never empty.
        film_bem.Clear()
        film_name.Clear()
        film_erst.Clear()
        kind.Text = "feature"
        ' The destination folder chosen through the Button8 picker is emptied as well. It stays
        ' empty until that picker is used again.
        dcp_dst.Clear()
        ' Picture and sound start and duration fields for all nine reels end up empty, not 0. Each
        ' one holds nothing until the user enters a value again.
        pic_start.Clear()
        pic_start2.Clear()
        pic_start3.Clear()
        pic_start4.Clear()
        pic_start5.Clear()
        pic_start6.Clear()
        pic_start7.Clear()
        pic_start8.Clear()
        pic_start9.Clear()
        pic_duration.Clear()
        pic_duration2.Clear()
        pic_duration3.Clear()
        pic_duration4.Clear()
        pic_duration5.Clear()
        pic_duration6.Clear()
        pic_duration7.Clear()
        pic_duration8.Clear()
        pic_duration9.Clear()
        snd_start.Clear()
        snd_start2.Clear()
        snd_start3.Clear()
        snd_start4.Clear()
        snd_start5.Clear()
        snd_start6.Clear()
        snd_start7.Clear()
        snd_start8.Clear()
        snd_start9.Clear()
        snd_duration.Clear()
        snd_duration2.Clear()
        snd_duration3.Clear()
        snd_duration4.Clear()
        snd_duration5.Clear()
        snd_duration6.Clear()
        snd_duration7.Clear()
        snd_duration8.Clear()
        snd_duration9.Clear()
        ' The progress bar and frame counter go back to zero so the next run does not continue the
        ' previous count.
        ProgressBar1.Value = 0
        status_cur_frame = 0
        ' This only stops the user from ticking reels 2 to 9 again. The reel input boxes are
        ' turned off further down, through the CheckedChanged handlers, when Checked is set to
        ' False.
        reel2aktiv.Enabled = False
        ' The load handler calls clearfields and then enables reel2aktiv to reel9aktiv again, but
        ' only when professional = 1 and feature(5) = "1". So on form open these switches stay
        ' disabled only without that licence. If clearfields is called at any other time, they
        ' stay disabled until something enables them again.
        reel3aktiv.Enabled = False
        reel4aktiv.Enabled = False
        reel5aktiv.Enabled = False
        reel6aktiv.Enabled = False
        reel7aktiv.Enabled = False
        reel8aktiv.Enabled = False
        reel9aktiv.Enabled = False

        ' Every check image is dropped so that no marker stays beside a field emptied above. The
        ' eight channels of reels 1 to 9 come first, then picture and subtitle per reel.
        l_src_chk.Image = Nothing

        r_src_chk.Image = Nothing

        c_src_chk.Image = Nothing

        lfe_src_chk.Image = Nothing

        lsr_src_chk.Image = Nothing

        rsr_src_chk.Image = Nothing

        lbsr_src_chk.Image = Nothing

        rbsr_src_chk.Image = Nothing

        ' From here each group of eight images is one reel, matching the check images handed to
        ' dateiauswahlwave. Reel 2 starts with l_src2_chk, the image Button21 passes together with
        ' slot 9.
        l_src2_chk.Image = Nothing

        r_src2_chk.Image = Nothing

        c_src2_chk.Image = Nothing

        lfe_src2_chk.Image = Nothing

        lsr_src2_chk.Image = Nothing

        rsr_src2_chk.Image = Nothing

        lbsr_src2_chk.Image = Nothing

        rbsr_src2_chk.Image = Nothing

        l_src3_chk.Image = Nothing

        r_src3_chk.Image = Nothing

        c_src3_chk.Image = Nothing

        lfe_src3_chk.Image = Nothing

        lsr_src3_chk.Image = Nothing

        rsr_src3_chk.Image = Nothing

        lbsr_src3_chk.Image = Nothing

        rbsr_src3_chk.Image = Nothing

        l_src4_chk.Image = Nothing

        r_src4_chk.Image = Nothing

        c_src4_chk.Image = Nothing

        lfe_src4_chk.Image = Nothing

        lsr_src4_chk.Image = Nothing

        rsr_src4_chk.Image = Nothing

        lbsr_src4_chk.Image = Nothing

        rbsr_src4_chk.Image = Nothing

        l_src5_chk.Image = Nothing

        r_src5_chk.Image = Nothing

        c_src5_chk.Image = Nothing

        lfe_src5_chk.Image = Nothing

        lsr_src5_chk.Image = Nothing

        rsr_src5_chk.Image = Nothing

        lbsr_src5_chk.Image = Nothing

        rbsr_src5_chk.Image = Nothing

        l_src6_chk.Image = Nothing

        r_src6_chk.Image = Nothing

        c_src6_chk.Image = Nothing

        lfe_src6_chk.Image = Nothing

        lsr_src6_chk.Image = Nothing

        rsr_src6_chk.Image = Nothing

        lbsr_src6_chk.Image = Nothing

        rbsr_src6_chk.Image = Nothing

        l_src7_chk.Image = Nothing

        r_src7_chk.Image = Nothing

        c_src7_chk.Image = Nothing

        lfe_src7_chk.Image = Nothing

        lsr_src7_chk.Image = Nothing

        rsr_src7_chk.Image = Nothing

        lbsr_src7_chk.Image = Nothing

        rbsr_src7_chk.Image = Nothing

        l_src8_chk.Image = Nothing

        r_src8_chk.Image = Nothing

        c_src8_chk.Image = Nothing

        lfe_src8_chk.Image = Nothing

        lsr_src8_chk.Image = Nothing

        rsr_src8_chk.Image = Nothing

        lbsr_src8_chk.Image = Nothing

        rbsr_src8_chk.Image = Nothing

        l_src9_chk.Image = Nothing

        r_src9_chk.Image = Nothing

        c_src9_chk.Image = Nothing

        lfe_src9_chk.Image = Nothing

        lsr_src9_chk.Image = Nothing

        rsr_src9_chk.Image = Nothing

        lbsr_src9_chk.Image = Nothing

        rbsr_src9_chk.Image = Nothing

        ' The picture and subtitle images cleared here are the ones the picture pickers pass to
        ' ordnerauswahl and the subtitle pickers pass to dateiauswahlxml, one pair per reel. The
        ' destination has no image to clear, because Button8 passes an empty string in that place.
        pic_src_chk.Image = Nothing

        sub_src_chk.Image = Nothing

        pic_src2_chk.Image = Nothing

        sub_src2_chk.Image = Nothing

        pic_src3_chk.Image = Nothing

        sub_src3_chk.Image = Nothing

        pic_src4_chk.Image = Nothing

        sub_src4_chk.Image = Nothing

        pic_src5_chk.Image = Nothing

        sub_src5_chk.Image = Nothing

        pic_src6_chk.Image = Nothing

        sub_src6_chk.Image = Nothing

        pic_src7_chk.Image = Nothing

        sub_src7_chk.Image = Nothing

        pic_src8_chk.Image = Nothing

        sub_src8_chk.Image = Nothing

        pic_src9_chk.Image = Nothing

        sub_src9_chk.Image = Nothing

        ' Array.Clear sets 72 elements, starting at index 0, to their default value. Chanlist must
        ' hold at least 72 elements, or the call throws and the reel and Atmos switches below are
        ' never unticked.
        Array.Clear(chanlist, 0, 72)
        ' Picress is set to Nothing, so any code that reads it after a reset has to cope with
        ' Nothing until it is assigned again.
        picress = Nothing
        ' Setting Checked to False raises CheckedChanged only for a box that was ticked, and that
        ' handler then disables Bild_boxN and Ton_boxN. A reel that was already unticked fires no
        ' event, so its boxes keep their current Enabled state.
        reel2aktiv.Checked = False
        reel3aktiv.Checked = False
        reel4aktiv.Checked = False
        reel5aktiv.Checked = False
        reel6aktiv.Checked = False
        reel7aktiv.Checked = False
        reel8aktiv.Checked = False
        reel9aktiv.Checked = False
        ' Atmos is unticked, but unlike the reel switches its Enabled state is not touched here.
        ' Only the feature(3) block in the load handler turns it on.
        atmos_active.Checked = False

    End Sub

    ''' <summary>
    ''' Stores the window position in the settings on close. If saving fails, the error is only
    ''' written to the trace output; e.Cancel is never set, so the form still closes.
    ''' </summary>
    Private Sub _2d4kfilm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' The Location assignment and Save share one Try, so a failure in either is caught by the
        ' same handler. The trace line uses the same "Fehler: Wo:" layout as the load handler.
        Try
            ' The load handler assigns this same setting back to Me.Location. Both places must
            ' keep the name a2d4kfilmPosition and a Point value.
            My.Settings.a2d4kfilmPosition = Me.Location
            ' My.Settings keeps changed user settings in memory until Save writes them. Without
            ' this call, the new position would only last for the running session.
            My.Settings.Save()
        Catch ex As Exception
            ' The Catch writes only to the trace output and does not rethrow. Closing goes on
            ' normally after a settings failure.
            Trace.WriteLine("Fehler: Wo: " & ex.StackTrace & " Was: " & ex.Message)
        End Try


    End Sub


    ''' <summary>
    ''' Both a click and clearfields raise this event, because Checked changes either way. The first
    ''' If covers ticking and the second covers unticking, so at most one of them matches on a call.
    ''' When the box is ticked but feature(5) is not "1", neither matches.
    ''' </summary>
    Private Sub reel2aktiv_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reel2aktiv.CheckedChanged

        ' VB's And evaluates both operands, so feature(5) is read on every toggle, unchecking
        ' included, and feature must have an element at index 5 whenever this fires. Ticking the
        ' reel while feature(5) is not "1" leaves both boxes in whatever state they already had.
        If reel2aktiv.Checked = True And Main.feature(5) = "1" Then

            ' A reel's picture and sound boxes are always switched as a pair. Errorcheck reads the
            ' children of both boxes whatever their Enabled state, so a "nok" Tag inside a
            ' switched-off reel still stops errorcheck from enabling cmd_start.
            Bild_box2.Enabled = True
            Ton_box2.Enabled = True

        End If


        ' Unchecking disables both boxes whatever feature(5) holds, so a reel can always be
        ' switched off.
        If reel2aktiv.Checked = False Then

            Bild_box2.Enabled = False
            Ton_box2.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' This handler follows the reel 2 rule for Bild_box3 and Ton_box3. The reel handlers differ
    ''' only in their numbered controls, so a change to the rule has to be made in each of them.
    ''' </summary>
    Private Sub reel3aktiv_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reel3aktiv.CheckedChanged
        If reel3aktiv.Checked = True And Main.feature(5) = "1" Then

            Bild_box3.Enabled = True
            Ton_box3.Enabled = True

        End If
        If reel3aktiv.Checked = False Then

            Bild_box3.Enabled = False
            Ton_box3.Enabled = False

        End If
    End Sub

    Private Sub reel4aktiv_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reel4aktiv.CheckedChanged
        If reel4aktiv.Checked = True And Main.feature(5) = "1" Then

            Bild_box4.Enabled = True
            Ton_box4.Enabled = True

        End If
        If reel4aktiv.Checked = False Then

            Bild_box4.Enabled = False
            Ton_box4.Enabled = False

        End If
    End Sub

    Private Sub reel5aktiv_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reel5aktiv.CheckedChanged
        If reel5aktiv.Checked = True And Main.feature(5) = "1" Then

            Bild_box5.Enabled = True
            Ton_box5.Enabled = True
        End If
        If reel5aktiv.Checked = False Then

            Bild_box5.Enabled = False
            Ton_box5.Enabled = False

        End If
    End Sub

    Private Sub reel6aktiv_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reel6aktiv.CheckedChanged
        If reel6aktiv.Checked = True And Main.feature(5) = "1" Then

            Bild_box6.Enabled = True
            Ton_box6.Enabled = True
        End If
        If reel6aktiv.Checked = False Then

            Bild_box6.Enabled = False
            Ton_box6.Enabled = False

        End If
    End Sub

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

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        ' All picture folder pickers for reels 2 to 9 pass the same 0 and 1. The reel is told
        ' apart only by the text box and check image handed in.
        ordnerauswahl(pic_src2, 0, 1, pic_src2_chk)

    End Sub

    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        ordnerauswahl(pic_src3, 0, 1, pic_src3_chk)

    End Sub

    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        ordnerauswahl(pic_src4, 0, 1, pic_src4_chk)

    End Sub

    Private Sub Button43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button43.Click
        ordnerauswahl(pic_src5, 0, 1, pic_src5_chk)

    End Sub

    Private Sub Button53_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button53.Click
        ordnerauswahl(pic_src6, 0, 1, pic_src6_chk)

    End Sub

    Private Sub Button63_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button63.Click
        ordnerauswahl(pic_src7, 0, 1, pic_src7_chk)
    End Sub

    Private Sub Button73_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button73.Click
        ordnerauswahl(pic_src8, 0, 1, pic_src8_chk)

    End Sub

    Private Sub Button83_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button83.Click
        ' This is the last picture picker. Reel 9 uses pic_src9 and pic_src9_chk, which
        ' clearfields empties along with the other reels.
        ordnerauswahl(pic_src9, 0, 1, pic_src9_chk)
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click

        ' Subtitle pickers for reels 2 to 9 each write to their own sub_srcN field and
        ' sub_srcN_chk image.
        dateiauswahlxml(sub_src2, sub_src2_chk)

    End Sub

    ''' <summary>
    ''' The subtitle pickers for reels 2 to 9 are Button12 to Button82 in steps of ten. The load
    ''' handler enables them, together with the sub_srcN fields, only under professional = 1 and
    ''' feature(4) = "1".
    ''' </summary>
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click

        dateiauswahlxml(sub_src3, sub_src3_chk)

    End Sub

    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click

        dateiauswahlxml(sub_src4, sub_src4_chk)

    End Sub

    Private Sub Button42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button42.Click

        dateiauswahlxml(sub_src5, sub_src5_chk)

    End Sub

    Private Sub Button52_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button52.Click

        dateiauswahlxml(sub_src6, sub_src6_chk)


    End Sub

    Private Sub Button62_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button62.Click

        dateiauswahlxml(sub_src7, sub_src7_chk)


    End Sub

    Private Sub Button72_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button72.Click


        dateiauswahlxml(sub_src8, sub_src8_chk)


    End Sub

    Private Sub Button82_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button82.Click


        dateiauswahlxml(sub_src9, sub_src9_chk)


    End Sub

    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click

        ' Channel slots come eight to a reel in the order L, R, C, LFE, Ls, Rs, Lbs, Rbs, so reel
        ' n uses slots (n-1)*8+1 to n*8. For example, reel 2 L is 1*8+1 = 9, reel 5 C is 4*8+3 =
        ' 35 and reel 9 Rbs is 8*8+8 = 72. Each handler hard-codes its slot, so keep this
        ' numbering when adding or moving a channel or reel.
        dateiauswahlwave(l_src2, l_src2_chk, 6, 9)

    End Sub

    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click

        ' Reel 3 L is (3-1)*8+1 = 17. Each later reel's left channel adds 8, giving 25, 33 and so
        ' on up to 65 for reel 9. Every left picker passes 6 as the third argument, the same value
        ' as the reel 1 left picker.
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

    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click


        ' R is the second slot of its reel, so reel 2 gives 1*8+2 = 10 and reel 9 gives 66. All
        ' right and centre pickers pass 2 as the third argument.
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

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click


        ' Centre is slot 3 of its reel. Reel 2 gets 8+3 = 11, one above its right channel and one
        ' below its LFE.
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

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click


        ' Only the LFE pickers change their third argument. They pass 2 when professional = 1 and
        ' feature(3) = "1", otherwise 1, like the surround channels. Both branches pass the same
        ' field, check image and slot, so edit them together in every reel.
        If Main.professional = 1 And Main.feature(3) = "1" Then   'Dolby Atmos
            dateiauswahlwave(lfe_src2, lfe_src2_chk, 2, 12)

        Else
            dateiauswahlwave(lfe_src2, lfe_src2_chk, 1, 12)

        End If


    End Sub

    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click

        ' The licence test runs anew on every click, whereas the load handler reads the same
        ' professional and feature(3) values only once, when the form opens. Reel 3 LFE is 2*8+4 =
        ' 20 in either branch.
        If Main.professional = 1 And Main.feature(3) = "1" Then   'Dolby Atmos
            dateiauswahlwave(lfe_src3, lfe_src3_chk, 2, 20)

        Else
            dateiauswahlwave(lfe_src3, lfe_src3_chk, 1, 20)

        End If

    End Sub

    Private Sub Button38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button38.Click

        If Main.professional = 1 And Main.feature(3) = "1" Then   'Dolby Atmos
            dateiauswahlwave(lfe_src4, lfe_src4_chk, 2, 28)

        Else
            dateiauswahlwave(lfe_src4, lfe_src4_chk, 1, 28)

        End If

    End Sub

    Private Sub Button48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button48.Click

        If Main.professional = 1 And Main.feature(3) = "1" Then   'Dolby Atmos
            ' Reel 5 LFE is 4*8+4 = 36. The licensed branch passes the 2 used by the right and
            ' centre pickers, and the other branch passes the 1 used by the surround pickers.
            dateiauswahlwave(lfe_src5, lfe_src5_chk, 2, 36)

        Else
            dateiauswahlwave(lfe_src5, lfe_src5_chk, 1, 36)

        End If

    End Sub

    Private Sub Button58_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button58.Click

        If Main.professional = 1 And Main.feature(3) = "1" Then   'Dolby Atmos
            dateiauswahlwave(lfe_src6, lfe_src6_chk, 2, 44)

        Else
            dateiauswahlwave(lfe_src6, lfe_src6_chk, 1, 44)

        End If

    End Sub

    Private Sub Button68_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button68.Click

        If Main.professional = 1 And Main.feature(3) = "1" Then   'Dolby Atmos
            dateiauswahlwave(lfe_src7, lfe_src7_chk, 2, 52)

        Else
            dateiauswahlwave(lfe_src7, lfe_src7_chk, 1, 52)

        End If

    End Sub

    Private Sub Button78_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button78.Click

        If Main.professional = 1 And Main.feature(3) = "1" Then   'Dolby Atmos
            dateiauswahlwave(lfe_src8, lfe_src8_chk, 2, 60)

        Else
            dateiauswahlwave(lfe_src8, lfe_src8_chk, 1, 60)

        End If

    End Sub

    Private Sub Button88_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button88.Click

        If Main.professional = 1 And Main.feature(3) = "1" Then   'Dolby Atmos
            dateiauswahlwave(lfe_src9, lfe_src9_chk, 2, 68)

        Else
            dateiauswahlwave(lfe_src9, lfe_src9_chk, 1, 68)

        End If

    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click

        ' Ls is slot 5 of its reel, so reel 2 gives 13 and reel 9 gives 69. The Ls and Rs pickers
        ' always pass 1 as the third argument, the value the LFE pickers use without the
        ' feature(3) licence.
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

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click

        ' Rs is slot 6 of its reel, with reel 2 giving 14. Like the Ls pickers, these pass 1
        ' regardless of any licence flag.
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

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click

        ' Lbs is slot 7 of its reel, with reel 2 giving 15. Button15 to Button85 in this group are
        ' among the buttons the feature(3) block in the load handler enables. Without that licence
        ' they keep their designer state.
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

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click


        ' Rbs is the last slot of its reel, so reel 2 gives 16 and reel 9 gives 72, the highest
        ' slot any picker passes. Like the Lbs buttons, Button14 to Button84 here are enabled only
        ' by the feature(3) block.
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


        dateiauswahlwave(rbsr_src9, rbsr_src9_chk, 1, 72)


    End Sub


    Private Sub LöschenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LöschenToolStripMenuItem.Click

        ' SourceControl is the control the context menu was opened over, so this one menu entry
        ' clears whichever input field it was called from.
        clear_input_field(cxmenu.SourceControl)

    End Sub
End Class
