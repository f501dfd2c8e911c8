' Resets the 2D film form to empty defaults and connects the per-reel controls for reels 2 through
' 9 to shared helpers. clearfields empties every path, timing and metadata box, removes the status
' images, clears chanlist and picress, and unchecks the reel and atmos checkboxes. Unchecking a
' reel box fires its CheckedChanged handler, which also disables that reel's Bild and Ton boxes.
' Each reel's boxes are enabled only while its checkbox is checked and Main.feature(5) is "1". The
' browse buttons pass a text box, its _chk status control and, for audio, a channel number to
' ordnerauswahl, dateiauswahlxml or dateiauswahlwave; a context-menu item clears the field it was
' opened on, and closing stores the window position.
Partial Public Class _2dfilm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the form to an empty state by plain assignments, with no checks or branches. Covers
    ''' the unsuffixed control set and the sets suffixed 2 to 9: source paths, film metadata, start
    ''' and duration boxes, status images, progress, chanlist and picress. Running it on an already
    ''' empty form changes nothing visible, and unchecked reel boxes raise no events.
    ''' </summary>
    Private Sub clearfields()

        ' src feld der tb leeren
        Me.pic_src.Clear()
        ' Picture source paths for the later reels; the unsuffixed pic_src above belongs to the
        ' same group of nine.
        Me.pic_src2.Clear()
        Me.pic_src3.Clear()
        Me.pic_src4.Clear()
        Me.pic_src5.Clear()
        Me.pic_src6.Clear()
        Me.pic_src7.Clear()
        Me.pic_src8.Clear()
        Me.pic_src9.Clear()
        ' Subtitle source paths, one per reel, in the same order as the picture paths.
        Me.sub_src.Clear()
        Me.sub_src2.Clear()
        Me.sub_src3.Clear()
        Me.sub_src4.Clear()
        Me.sub_src5.Clear()
        Me.sub_src6.Clear()
        Me.sub_src7.Clear()
        Me.sub_src8.Clear()
        Me.sub_src9.Clear()
        ' Framerate is not emptied but set back to 24. The Integer becomes the text "24" only
        ' through Visual Basic's implicit conversion, which Option Strict On would reject at
        ' compile time.
        Me.framerate.Text = 24
        ' Eight audio boxes per reel in the order l, r, c, lfe, lsr, rsr, lbsr, rbsr. The same
        ' order fixes the channel numbers the browse buttons below pass to dateiauswahlwave.
        Me.l_src.Clear()
        Me.r_src.Clear()
        Me.c_src.Clear()
        Me.lfe_src.Clear()
        Me.lsr_src.Clear()
        Me.rsr_src.Clear()
        Me.lbsr_src.Clear()
        Me.rbsr_src.Clear()
        Me.l_src2.Clear()
        Me.r_src2.Clear()
        Me.c_src2.Clear()
        Me.lfe_src2.Clear()
        Me.lsr_src2.Clear()
        Me.rsr_src2.Clear()
        Me.lbsr_src2.Clear()
        Me.rbsr_src2.Clear()
        Me.l_src3.Clear()
        Me.r_src3.Clear()
        Me.c_src3.Clear()
        Me.lfe_src3.Clear()
        Me.lsr_src3.Clear()
        Me.rsr_src3.Clear()
        Me.lbsr_src3.Clear()
        Me.rbsr_src3.Clear()
        Me.l_src4.Clear()
        Me.r_src4.Clear()
        Me.c_src4.Clear()
        Me.lfe_src4.Clear()
        Me.lsr_src4.Clear()
        Me.rsr_src4.Clear()
        Me.lbsr_src4.Clear()
        Me.rbsr_src4.Clear()
        Me.l_src5.Clear()
        Me.r_src5.Clear()
        Me.c_src5.Clear()
        Me.lfe_src5.Clear()
        Me.lsr_src5.Clear()
        Me.rsr_src5.Clear()
        Me.lbsr_src5.Clear()
        Me.rbsr_src5.Clear()
        Me.l_src6.Clear()
        Me.r_src6.Clear()
        Me.c_src6.Clear()
        Me.lfe_src6.Clear()
        Me.lsr_src6.Clear()
        Me.rsr_src6.Clear()
        Me.lbsr_src6.Clear()
        Me.rbsr_src6.Clear()
        Me.l_src7.Clear()
        Me.r_src7.Clear()
        Me.c_src7.Clear()
        Me.lfe_src7.Clear()
        Me.lsr_src7.Clear()
        Me.rsr_src7.Clear()
        Me.lbsr_src7.Clear()
        Me.rbsr_src7.Clear()
        Me.l_src8.Clear()
        Me.r_src8.Clear()
        Me.c_src8.Clear()
        Me.lfe_src8.Clear()
        Me.lsr_src8.Clear()
        Me.rsr_src8.Clear()
        Me.lbsr_src8.Clear()
        Me.rbsr_src8.Clear()
        Me.l_src9.Clear()
        Me.r_src9.Clear()
        Me.c_src9.Clear()
        Me.lfe_src9.Clear()
        Me.lsr_src9.Clear()
        Me.rsr_src9.Clear()
        Me.lbsr_src9.Clear()
        Me.rbsr_src9.Clear()
        ' Film-wide metadata and the output path are not tied to any reel, so there is only one
        ' box of each.
        Me.film_bem.Clear()
        Me.film_name.Clear()
        Me.film_erst.Clear()
        ' kind gets the value "feature" rather than an empty text, so after a reset it holds a
        ' default type instead of a blank.
        Me.kind.Text = "feature"
        Me.dcp_dst.Clear()
        Me.pic_start.Clear()
        Me.pic_start2.Clear()
        Me.pic_start3.Clear()
        Me.pic_start4.Clear()
        Me.pic_start5.Clear()
        Me.pic_start6.Clear()
        Me.pic_start7.Clear()
        Me.pic_start8.Clear()
        Me.pic_start9.Clear()
        ' Picture duration boxes, nine in all, emptied so no timing from the previous film carries
        ' over into a new one.
        Me.pic_duration.Clear()
        Me.pic_duration2.Clear()
        Me.pic_duration3.Clear()
        Me.pic_duration4.Clear()
        Me.pic_duration5.Clear()
        Me.pic_duration6.Clear()
        Me.pic_duration7.Clear()
        Me.pic_duration8.Clear()
        Me.pic_duration9.Clear()
        ' Sound start boxes, kept separate from the picture starts, so picture and sound can hold
        ' different offsets within a reel.
        Me.snd_start.Clear()
        Me.snd_start2.Clear()
        Me.snd_start3.Clear()
        Me.snd_start4.Clear()
        Me.snd_start5.Clear()
        Me.snd_start6.Clear()
        Me.snd_start7.Clear()
        Me.snd_start8.Clear()
        Me.snd_start9.Clear()
        ' Sound duration boxes close the timing group; after this step none of the nine reels
        ' holds a start or duration value.
        Me.snd_duration.Clear()
        Me.snd_duration2.Clear()
        Me.snd_duration3.Clear()
        Me.snd_duration4.Clear()
        Me.snd_duration5.Clear()
        Me.snd_duration6.Clear()
        Me.snd_duration7.Clear()
        Me.snd_duration8.Clear()
        Me.snd_duration9.Clear()

        ' progressbar0 setzen
        ProgressBar1.Value = 0

        ' Reset together with ProgressBar1 so a new run counts frames from zero, with no leftover
        ' value from the last run.
        status_cur_frame = 0

        'checkboxen disabled setzen
        reel2aktiv.Enabled = False
        ' Disabling the reel checkboxes does not stop the later Checked = False assignments from
        ' raising CheckedChanged. Those handlers therefore still run during the reset and disable
        ' the reel boxes.
        reel3aktiv.Enabled = False
        reel4aktiv.Enabled = False
        reel5aktiv.Enabled = False
        reel6aktiv.Enabled = False
        reel7aktiv.Enabled = False
        reel8aktiv.Enabled = False
        reel9aktiv.Enabled = False

        ' alle images entfernen
        Me.l_src_chk.Image = Nothing
        ' Status images are removed so no earlier check result stays next to an emptied path. The
        ' order follows the audio boxes above, eight per reel.
        Me.r_src_chk.Image = Nothing
        Me.c_src_chk.Image = Nothing
        Me.lfe_src_chk.Image = Nothing
        Me.lsr_src_chk.Image = Nothing
        Me.rsr_src_chk.Image = Nothing
        Me.lbsr_src_chk.Image = Nothing
        Me.rbsr_src_chk.Image = Nothing
        Me.l_src2_chk.Image = Nothing
        Me.r_src2_chk.Image = Nothing
        Me.c_src2_chk.Image = Nothing
        Me.lfe_src2_chk.Image = Nothing
        Me.lsr_src2_chk.Image = Nothing
        Me.rsr_src2_chk.Image = Nothing
        Me.lbsr_src2_chk.Image = Nothing
        Me.rbsr_src2_chk.Image = Nothing
        Me.l_src3_chk.Image = Nothing
        Me.r_src3_chk.Image = Nothing
        Me.c_src3_chk.Image = Nothing
        Me.lfe_src3_chk.Image = Nothing
        Me.lsr_src3_chk.Image = Nothing
        Me.rsr_src3_chk.Image = Nothing
        Me.lbsr_src3_chk.Image = Nothing
        Me.rbsr_src3_chk.Image = Nothing
        Me.l_src4_chk.Image = Nothing
        Me.r_src4_chk.Image = Nothing
        Me.c_src4_chk.Image = Nothing
        Me.lfe_src4_chk.Image = Nothing
        Me.lsr_src4_chk.Image = Nothing
        Me.rsr_src4_chk.Image = Nothing
        Me.lbsr_src4_chk.Image = Nothing
        Me.rbsr_src4_chk.Image = Nothing
        Me.l_src5_chk.Image = Nothing
        Me.r_src5_chk.Image = Nothing
        Me.c_src5_chk.Image = Nothing
        Me.lfe_src5_chk.Image = Nothing
        Me.lsr_src5_chk.Image = Nothing
        Me.rsr_src5_chk.Image = Nothing
        Me.lbsr_src5_chk.Image = Nothing
        Me.rbsr_src5_chk.Image = Nothing
        Me.l_src6_chk.Image = Nothing
        Me.r_src6_chk.Image = Nothing
        Me.c_src6_chk.Image = Nothing
        Me.lfe_src6_chk.Image = Nothing
        Me.lsr_src6_chk.Image = Nothing
        Me.rsr_src6_chk.Image = Nothing
        Me.lbsr_src6_chk.Image = Nothing
        Me.rbsr_src6_chk.Image = Nothing
        Me.l_src7_chk.Image = Nothing
        Me.r_src7_chk.Image = Nothing
        Me.c_src7_chk.Image = Nothing
        Me.lfe_src7_chk.Image = Nothing
        Me.lsr_src7_chk.Image = Nothing
        Me.rsr_src7_chk.Image = Nothing
        Me.lbsr_src7_chk.Image = Nothing
        Me.rbsr_src7_chk.Image = Nothing
        Me.l_src8_chk.Image = Nothing
        Me.r_src8_chk.Image = Nothing
        Me.c_src8_chk.Image = Nothing
        Me.lfe_src8_chk.Image = Nothing
        Me.lsr_src8_chk.Image = Nothing
        Me.rsr_src8_chk.Image = Nothing
        Me.lbsr_src8_chk.Image = Nothing
        Me.rbsr_src8_chk.Image = Nothing
        Me.l_src9_chk.Image = Nothing
        Me.r_src9_chk.Image = Nothing
        Me.c_src9_chk.Image = Nothing
        Me.lfe_src9_chk.Image = Nothing
        Me.lsr_src9_chk.Image = Nothing
        Me.rsr_src9_chk.Image = Nothing
        Me.lbsr_src9_chk.Image = Nothing
        Me.rbsr_src9_chk.Image = Nothing
        ' Picture and subtitle status images, in pairs per reel.
        Me.pic_src_chk.Image = Nothing
        Me.sub_src_chk.Image = Nothing
        Me.pic_src2_chk.Image = Nothing
        Me.sub_src2_chk.Image = Nothing
        Me.pic_src3_chk.Image = Nothing
        Me.sub_src3_chk.Image = Nothing
        Me.pic_src4_chk.Image = Nothing
        Me.sub_src4_chk.Image = Nothing
        Me.pic_src5_chk.Image = Nothing
        Me.sub_src5_chk.Image = Nothing
        Me.pic_src6_chk.Image = Nothing
        Me.sub_src6_chk.Image = Nothing
        Me.pic_src7_chk.Image = Nothing
        Me.sub_src7_chk.Image = Nothing
        Me.pic_src8_chk.Image = Nothing
        Me.sub_src8_chk.Image = Nothing
        Me.pic_src9_chk.Image = Nothing
        Me.sub_src9_chk.Image = Nothing



        ' listen leeren
        Array.Clear(chanlist, 0, 72)


        ' Array.Clear above sets the first 72 entries of chanlist to their element type's default.
        ' picress is then dropped, so any later code that reads it after a reset must handle
        ' Nothing.
        picress = Nothing

        ' Unchecking raises CheckedChanged only for boxes that were checked, and those handlers
        ' disable the reel's Bild and Ton boxes. A box that was already unchecked raises nothing,
        ' so its group keeps whatever Enabled state it had.
        reel2aktiv.Checked = False
        reel3aktiv.Checked = False
        reel4aktiv.Checked = False
        reel5aktiv.Checked = False
        reel6aktiv.Checked = False
        reel7aktiv.Checked = False
        reel8aktiv.Checked = False
        reel9aktiv.Checked = False

        ' atmos_active is unchecked together with the reels, so a reset does not leave that option
        ' on.
        atmos_active.Checked = False
    End Sub

    ''' <summary>
    ''' Stores the window position in My.Settings when the form closes. e.Cancel is never set here,
    ''' so closing goes ahead even if saving fails.
    ''' </summary>
    Private Sub _2dfilm_FormClosing(ByVal sender As Object,
                                    ByVal e As System.Windows.Forms.FormClosingEventArgs) _
    Handles Me.FormClosing

        Try
            ' The Location is assigned first and then Save writes the settings. An exception from
            ' either step is caught below and only traced.
            My.Settings.a2dfilmPosition = Me.Location
            My.Settings.Save()
        Catch ex As Exception
            ' The German text reads roughly "error: where ... what ..."; it joins the stack trace
            ' and the message into one trace line.
            Trace.WriteLine("Fehler: Wo: " & ex.StackTrace & " Was: " & ex.Message)
        End Try
    End Sub

    'checkboxen setzen um reel aktiv oder passiv zu setzen
    Private Sub reel2aktiv_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles reel2aktiv.CheckedChanged
        ' Both conditions must hold to enable the reel: the box is checked and Main.feature(5)
        ' equals the string "1". VB's And evaluates both sides, so Main.feature(5) is read on
        ' every change, including unchecking.
        If reel2aktiv.Checked = True And Main.feature(5) = "1" Then
            Me.Bild_box2.Enabled = True
            Me.Ton_box2.Enabled = True
        End If
        ' Unchecking disables both boxes whatever Main.feature(5) holds. The handler runs only on
        ' a checkbox change, so a later change to the feature alone does not disable reels that
        ' are already active.
        If reel2aktiv.Checked = False Then
            Me.Bild_box2.Enabled = False
            Me.Ton_box2.Enabled = False
        End If
    End Sub
    Private Sub reel3aktiv_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles reel3aktiv.CheckedChanged
        ' Same rule as reel 2, for reel 3. The two If blocks are independent, so checking the box
        ' while the feature is off leaves the boxes in their earlier state.
        If reel3aktiv.Checked = True And Main.feature(5) = "1" Then
            Me.Bild_box3.Enabled = True
            Me.Ton_box3.Enabled = True
        End If
        ' Together with the enable branch this covers all four cases; only checked-with-feature
        ' enables and only unchecked disables.
        If reel3aktiv.Checked = False Then
            Me.Bild_box3.Enabled = False
            Me.Ton_box3.Enabled = False
        End If
    End Sub
    Private Sub reel4aktiv_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles reel4aktiv.CheckedChanged
        ' Each reel handler touches only its own Bild_box and Ton_box pair, so reels can be turned
        ' on and off in any order.
        If reel4aktiv.Checked = True And Main.feature(5) = "1" Then
            Me.Bild_box4.Enabled = True
            Me.Ton_box4.Enabled = True
        End If
        If reel4aktiv.Checked = False Then
            Me.Bild_box4.Enabled = False
            Me.Ton_box4.Enabled = False
        End If
    End Sub
    Private Sub reel5aktiv_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles reel5aktiv.CheckedChanged
        ' Reel 5 uses the same feature flag as every other reel, so one Main.feature(5) value
        ' gates reels 2 to 9 alike.
        If reel5aktiv.Checked = True And Main.feature(5) = "1" Then
            Me.Bild_box5.Enabled = True
            Me.Ton_box5.Enabled = True
        End If
        If reel5aktiv.Checked = False Then
            Me.Bild_box5.Enabled = False
            Me.Ton_box5.Enabled = False
        End If
    End Sub
    Private Sub reel6aktiv_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles reel6aktiv.CheckedChanged
        ' Reel 6, same two-branch pattern.
        If reel6aktiv.Checked = True And Main.feature(5) = "1" Then
            Me.Bild_box6.Enabled = True
            Me.Ton_box6.Enabled = True
        End If
        If reel6aktiv.Checked = False Then
            Me.Bild_box6.Enabled = False
            Me.Ton_box6.Enabled = False
        End If
    End Sub
    Private Sub reel7aktiv_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles reel7aktiv.CheckedChanged
        ' Reel 7, same two-branch pattern.
        If reel7aktiv.Checked = True And Main.feature(5) = "1" Then
            Me.Bild_box7.Enabled = True
            Me.Ton_box7.Enabled = True
        End If
        If reel7aktiv.Checked = False Then
            Me.Bild_box7.Enabled = False
            Me.Ton_box7.Enabled = False
        End If
    End Sub
    Private Sub reel8aktiv_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles reel8aktiv.CheckedChanged
        ' Reel 8, same two-branch pattern.
        If reel8aktiv.Checked = True And Main.feature(5) = "1" Then
            Me.Bild_box8.Enabled = True
            Me.Ton_box8.Enabled = True
        End If
        If reel8aktiv.Checked = False Then
            Me.Bild_box8.Enabled = False
            Me.Ton_box8.Enabled = False
        End If
    End Sub
    Private Sub reel9aktiv_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles reel9aktiv.CheckedChanged
        ' Reel 9 is the last reel with a checkbox here, matching the eight checkboxes disabled and
        ' unchecked in clearfields.
        If reel9aktiv.Checked = True And Main.feature(5) = "1" Then
            Me.Bild_box9.Enabled = True
            Me.Ton_box9.Enabled = True
        End If
        ' As in the other reels, a programmatic Checked = False from clearfields reaches this
        ' branch and disables reel 9's boxes.
        If reel9aktiv.Checked = False Then
            Me.Bild_box9.Enabled = False
            Me.Ton_box9.Enabled = False
        End If
    End Sub

    ' Eingabefelder
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button13.Click
        ' Picture source for reel 2. ordnerauswahl receives the target text box, the fixed
        ' arguments 0 and 1 that every reel here passes, and reel 2's picture status control.
        ordnerauswahl(Me.pic_src2, 0, 1, pic_src2_chk)
    End Sub

    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button23.Click
        ' Reel 3 differs from reel 2 only in the text box and status control; the two numeric
        ' arguments stay 0 and 1.
        ordnerauswahl(Me.pic_src3, 0, 1, pic_src3_chk)
    End Sub

    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button33.Click
        ordnerauswahl(Me.pic_src4, 0, 1, pic_src4_chk)
    End Sub

    Private Sub Button43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button43.Click
        ordnerauswahl(Me.pic_src5, 0, 1, pic_src5_chk)
    End Sub

    Private Sub Button53_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button53.Click
        ordnerauswahl(Me.pic_src6, 0, 1, pic_src6_chk)
    End Sub

    Private Sub Button63_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button63.Click
        ordnerauswahl(Me.pic_src7, 0, 1, pic_src7_chk)
    End Sub

    Private Sub Button73_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button73.Click
        ordnerauswahl(Me.pic_src8, 0, 1, pic_src8_chk)
    End Sub

    Private Sub Button83_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button83.Click
        ordnerauswahl(Me.pic_src9, 0, 1, pic_src9_chk)
    End Sub


    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button12.Click
        ' Subtitle source for reel 2. dateiauswahlxml gets only the path box and its status
        ' control, with no channel number, unlike the audio buttons.
        dateiauswahlxml(Me.sub_src2, Me.sub_src2_chk)
    End Sub

    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button22.Click
        ' Reel 3 subtitle, same call shape.
        dateiauswahlxml(Me.sub_src3, Me.sub_src3_chk)
    End Sub

    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button32.Click
        dateiauswahlxml(Me.sub_src4, Me.sub_src4_chk)
    End Sub

    Private Sub Button42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button42.Click
        dateiauswahlxml(Me.sub_src5, Me.sub_src5_chk)
    End Sub

    Private Sub Button52_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button52.Click
        dateiauswahlxml(Me.sub_src6, Me.sub_src6_chk)
    End Sub

    Private Sub Button62_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button62.Click
        dateiauswahlxml(Me.sub_src7, Me.sub_src7_chk)
    End Sub

    Private Sub Button72_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button72.Click
        dateiauswahlxml(Me.sub_src8, Me.sub_src8_chk)
    End Sub

    Private Sub Button82_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button82.Click
        dateiauswahlxml(Me.sub_src9, Me.sub_src9_chk)
    End Sub

    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button21.Click
        ' Left channel of reel 2. The last argument numbers the channel across reels as 8 × (reel
        ' − 1) + position, with positions l=1, r=2, c=3, lfe=4, lsr=5, rsr=6, lbsr=7, rbsr=8; here
        ' 8 × 1 + 1 = 9. Left passes 6 as the third argument.
        dateiauswahlwave(Me.l_src2, l_src2_chk, 6, 9)
    End Sub

    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button31.Click
        ' Reel 3: 8 × 2 + 1 = 17.
        dateiauswahlwave(Me.l_src3, l_src3_chk, 6, 17)
    End Sub

    Private Sub Button41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button41.Click
        dateiauswahlwave(Me.l_src4, l_src4_chk, 6, 25)
    End Sub

    Private Sub Button51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button51.Click
        ' Reel 5: 8 × 4 + 1 = 33. Each further reel adds 8, up to 65 for reel 9.
        dateiauswahlwave(Me.l_src5, l_src5_chk, 6, 33)
    End Sub

    Private Sub Button61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button61.Click
        dateiauswahlwave(Me.l_src6, l_src6_chk, 6, 41)
    End Sub

    Private Sub Button71_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button71.Click
        dateiauswahlwave(Me.l_src7, l_src7_chk, 6, 49)
    End Sub

    Private Sub Button81_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button81.Click
        dateiauswahlwave(Me.l_src8, l_src8_chk, 6, 57)
    End Sub

    Private Sub Button91_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button91.Click
        dateiauswahlwave(Me.l_src9, l_src9_chk, 6, 65)
    End Sub


    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button20.Click
        ' Right channel, position 2: 8 × 1 + 2 = 10 for reel 2, up to 66 for reel 9. Right passes
        ' 2 as the third argument, as centre does.
        dateiauswahlwave(Me.r_src2, r_src2_chk, 2, 10)
    End Sub

    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button30.Click
        ' Reel 3 right: 8 × 2 + 2 = 18.
        dateiauswahlwave(Me.r_src3, r_src3_chk, 2, 18)
    End Sub

    Private Sub Button40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button40.Click
        dateiauswahlwave(Me.r_src4, r_src4_chk, 2, 26)
    End Sub

    Private Sub Button50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button50.Click
        dateiauswahlwave(Me.r_src5, r_src5_chk, 2, 34)
    End Sub

    Private Sub Button60_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button60.Click
        dateiauswahlwave(Me.r_src6, r_src6_chk, 2, 42)
    End Sub

    Private Sub Button70_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button70.Click
        dateiauswahlwave(Me.r_src7, r_src7_chk, 2, 50)
    End Sub

    Private Sub Button80_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button80.Click
        dateiauswahlwave(Me.r_src8, r_src8_chk, 2, 58)
    End Sub

    Private Sub Button90_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button90.Click
        dateiauswahlwave(Me.r_src9, r_src9_chk, 2, 66)
    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button19.Click
        ' Centre channel, position 3: 11 for reel 2, 67 for reel 9.
        dateiauswahlwave(Me.c_src2, c_src2_chk, 2, 11)
    End Sub

    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button29.Click
        dateiauswahlwave(Me.c_src3, c_src3_chk, 2, 19)
    End Sub

    Private Sub Button39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button39.Click
        ' Reel 4 centre: 8 × 3 + 3 = 27.
        dateiauswahlwave(Me.c_src4, c_src4_chk, 2, 27)
    End Sub

    Private Sub Button49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button49.Click
        dateiauswahlwave(Me.c_src5, c_src5_chk, 2, 35)
    End Sub

    Private Sub Button59_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button59.Click
        dateiauswahlwave(Me.c_src6, c_src6_chk, 2, 43)
    End Sub

    Private Sub Button69_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button69.Click
        dateiauswahlwave(Me.c_src7, c_src7_chk, 2, 51)
    End Sub

    Private Sub Button79_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button79.Click
        dateiauswahlwave(Me.c_src8, c_src8_chk, 2, 59)
    End Sub

    Private Sub Button89_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button89.Click
        dateiauswahlwave(Me.c_src9, c_src9_chk, 2, 67)
    End Sub


    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button18.Click
        ' LFE channel, position 4, giving 12 for reel 2. The third argument is 2 only when
        ' Main.professional is 1 and Main.feature(3) is "1", and 1 otherwise. Both branches use
        ' the same channel number, so only that argument changes.
        If Main.professional = 1 And Main.feature(3) = "1" Then
            dateiauswahlwave(Me.lfe_src2, lfe_src2_chk, 2, 12)
        Else
            ' The fallback branch also covers Main.professional being any value other than 1, not
            ' only 0.
            dateiauswahlwave(Me.lfe_src2, lfe_src2_chk, 1, 12)
        End If
    End Sub

    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button28.Click
        ' Reel 3 LFE is 8 × 2 + 4 = 20; the same two conditions pick 2 or 1.
        If Main.professional = 1 And Main.feature(3) = "1" Then
            dateiauswahlwave(Me.lfe_src3, lfe_src3_chk, 2, 20)
        Else
            dateiauswahlwave(Me.lfe_src3, lfe_src3_chk, 1, 20)
        End If
    End Sub

    Private Sub Button38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button38.Click
        If Main.professional = 1 And Main.feature(3) = "1" Then
            dateiauswahlwave(Me.lfe_src4, lfe_src4_chk, 2, 28)
        Else
            dateiauswahlwave(Me.lfe_src4, lfe_src4_chk, 1, 28)
        End If
    End Sub

    Private Sub Button48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button48.Click
        If Main.professional = 1 And Main.feature(3) = "1" Then
            dateiauswahlwave(Me.lfe_src5, lfe_src5_chk, 2, 36)
        Else
            dateiauswahlwave(Me.lfe_src5, lfe_src5_chk, 1, 36)
        End If
    End Sub

    Private Sub Button58_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button58.Click
        If Main.professional = 1 And Main.feature(3) = "1" Then
            dateiauswahlwave(Me.lfe_src6, lfe_src6_chk, 2, 44)
        Else
            dateiauswahlwave(Me.lfe_src6, lfe_src6_chk, 1, 44)
        End If
    End Sub

    Private Sub Button68_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button68.Click
        If Main.professional = 1 And Main.feature(3) = "1" Then
            dateiauswahlwave(Me.lfe_src7, lfe_src7_chk, 2, 52)
        Else
            ' Reel 7's fallback uses channel 52, the same number as the professional branch above
            ' it.
            dateiauswahlwave(Me.lfe_src7, lfe_src7_chk, 1, 52)
        End If

    End Sub

    Private Sub Button78_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button78.Click
        If Main.professional = 1 And Main.feature(3) = "1" Then
            dateiauswahlwave(Me.lfe_src8, lfe_src8_chk, 2, 60)
        Else
            dateiauswahlwave(Me.lfe_src8, lfe_src8_chk, 1, 60)
        End If
    End Sub

    Private Sub Button88_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button88.Click
        If Main.professional = 1 And Main.feature(3) = "1" Then
            dateiauswahlwave(Me.lfe_src9, lfe_src9_chk, 2, 68)
        Else
            dateiauswahlwave(Me.lfe_src9, lfe_src9_chk, 1, 68)
        End If
    End Sub


    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button17.Click
        ' Left surround (lsr), position 5: 8 × 1 + 5 = 13. All four surround positions pass 1 as
        ' the third argument and have no professional check.
        dateiauswahlwave(Me.lsr_src2, lsr_src2_chk, 1, 13)
    End Sub

    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button27.Click
        dateiauswahlwave(Me.lsr_src3, lsr_src3_chk, 1, 21)
    End Sub

    Private Sub Button37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button37.Click
        dateiauswahlwave(Me.lsr_src4, lsr_src4_chk, 1, 29)
    End Sub

    Private Sub Button47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button47.Click
        ' Reel 5 example: 8 × 4 + 5 = 37.
        dateiauswahlwave(Me.lsr_src5, lsr_src5_chk, 1, 37)
    End Sub

    Private Sub Button57_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button57.Click
        dateiauswahlwave(Me.lsr_src6, lsr_src6_chk, 1, 45)
    End Sub

    Private Sub Button67_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button67.Click
        dateiauswahlwave(Me.lsr_src7, lsr_src7_chk, 1, 53)
    End Sub

    Private Sub Button77_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button77.Click
        dateiauswahlwave(Me.lsr_src8, lsr_src8_chk, 1, 61)
    End Sub

    Private Sub Button87_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button87.Click
        dateiauswahlwave(Me.lsr_src9, lsr_src9_chk, 1, 69)
    End Sub


    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button16.Click
        ' Right surround (rsr), position 6: 14 for reel 2, 70 for reel 9.
        dateiauswahlwave(Me.rsr_src2, rsr_src2_chk, 1, 14)
    End Sub

    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button26.Click
        dateiauswahlwave(Me.rsr_src3, rsr_src3_chk, 1, 22)
    End Sub

    Private Sub Button36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button36.Click
        dateiauswahlwave(Me.rsr_src4, rsr_src4_chk, 1, 30)
    End Sub

    Private Sub Button46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button46.Click
        ' Reel 5 rsr: 8 × 4 + 6 = 38.
        dateiauswahlwave(Me.rsr_src5, rsr_src5_chk, 1, 38)
    End Sub

    Private Sub Button56_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button56.Click
        dateiauswahlwave(Me.rsr_src6, rsr_src6_chk, 1, 46)
    End Sub

    Private Sub Button66_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button66.Click
        dateiauswahlwave(Me.rsr_src7, rsr_src7_chk, 1, 54)
    End Sub


    Private Sub Button76_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button76.Click
        dateiauswahlwave(Me.rsr_src8, rsr_src8_chk, 1, 62)
    End Sub

    Private Sub Button86_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button86.Click
        dateiauswahlwave(Me.rsr_src9, rsr_src9_chk, 1, 70)
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button15.Click
        ' Left back surround (lbsr), position 7: 15 for reel 2, 71 for reel 9.
        dateiauswahlwave(Me.lbsr_src2, lbsr_src2_chk, 1, 15)
    End Sub

    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button25.Click
        dateiauswahlwave(Me.lbsr_src3, lbsr_src3_chk, 1, 23)
    End Sub

    Private Sub Button35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button35.Click
        dateiauswahlwave(Me.lbsr_src4, lbsr_src4_chk, 1, 31)
    End Sub

    Private Sub Button45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button45.Click
        ' Reel 5 lbsr: 8 × 4 + 7 = 39.
        dateiauswahlwave(Me.lbsr_src5, lbsr_src5_chk, 1, 39)
    End Sub

    Private Sub Button55_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button55.Click
        dateiauswahlwave(Me.lbsr_src6, lbsr_src6_chk, 1, 47)
    End Sub

    Private Sub Button65_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button65.Click
        dateiauswahlwave(Me.lbsr_src7, lbsr_src7_chk, 1, 55)
    End Sub

    Private Sub Button75_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button75.Click
        dateiauswahlwave(Me.lbsr_src8, lbsr_src8_chk, 1, 63)
    End Sub

    Private Sub Button85_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button85.Click
        dateiauswahlwave(Me.lbsr_src9, lbsr_src9_chk, 1, 71)
    End Sub


    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button14.Click
        ' Right back surround (rbsr), position 8: 16 for reel 2, which closes that reel's block of
        ' numbers 9 to 16.
        dateiauswahlwave(Me.rbsr_src2, rbsr_src2_chk, 1, 16)
    End Sub

    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button24.Click
        dateiauswahlwave(Me.rbsr_src3, rbsr_src3_chk, 1, 24)
    End Sub

    Private Sub Button34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button34.Click
        dateiauswahlwave(Me.rbsr_src4, rbsr_src4_chk, 1, 32)
    End Sub

    Private Sub Button44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button44.Click
        ' Reel 5 rbsr: 8 × 4 + 8 = 40, the end of reel 5's block 33 to 40.
        dateiauswahlwave(Me.rbsr_src5, rbsr_src5_chk, 1, 40)
    End Sub

    Private Sub Button54_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button54.Click
        dateiauswahlwave(Me.rbsr_src6, rbsr_src6_chk, 1, 48)
    End Sub

    Private Sub Button64_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button64.Click
        dateiauswahlwave(Me.rbsr_src7, rbsr_src7_chk, 1, 56)
    End Sub

    Private Sub Button74_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button74.Click
        dateiauswahlwave(Me.rbsr_src8, rbsr_src8_chk, 1, 64)
    End Sub

    Private Sub Button84_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button84.Click
        ' Reel 9 rbsr gives 8 × 8 + 8 = 72, the highest channel number any button here passes.
        dateiauswahlwave(Me.rbsr_src9, rbsr_src9_chk, 1, 72)
    End Sub

    ' löschen item clicked
    Private Sub LöschenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles LöschenToolStripMenuItem.Click
        ' One menu item serves every input field. cxmenu.SourceControl is the control the menu was
        ' opened on, so the right-clicked field is the one passed to clear_input_field.
        clear_input_field(cxmenu.SourceControl)
    End Sub
End Class
