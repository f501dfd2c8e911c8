Imports ImageMagick
Imports System.Xml
Imports System.Math
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Data.SQLite

Partial Public Class _3dfilm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets the whole form: every path, start, duration and name field, the check images, the
    ''' channel slots and the reel selections. Only framerate and kind get non-empty defaults; Atmos
    ''' is switched off.
    ''' </summary>
    Private Sub clearfields()
        '-----xml clear----
        Me.picl_src.Clear()
        ' Each Clear empties one path field. All of these steps run before Array.Clear further
        ' down, so they take effect even when that call throws. Only the steps after Array.Clear
        ' depend on chanlist being large enough.
        Me.picr_src.Clear()
        ' The picture folders are grouped by eye, not by reel. Left folders for reels 2 to 9 come
        ' here, and right folders for reels 2 to 9 come after them.
        Me.picl_src2.Clear()
        Me.picl_src3.Clear()
        Me.picl_src4.Clear()
        Me.picl_src5.Clear()
        Me.picl_src6.Clear()
        Me.picl_src7.Clear()
        Me.picl_src8.Clear()
        Me.picl_src9.Clear()
        Me.picr_src2.Clear()
        Me.picr_src3.Clear()
        Me.picr_src4.Clear()
        Me.picr_src5.Clear()
        Me.picr_src6.Clear()
        Me.picr_src7.Clear()
        Me.picr_src8.Clear()
        Me.picr_src9.Clear()
        ' These are the subtitle paths of all nine reels, reel 1 without a suffix. Their check
        ' images are cleared with the picture ones further down, not next to these lines.
        Me.sub_src.Clear()
        Me.sub_src2.Clear()
        Me.sub_src3.Clear()
        Me.sub_src4.Clear()
        Me.sub_src5.Clear()
        Me.sub_src6.Clear()
        Me.sub_src7.Clear()
        Me.sub_src8.Clear()
        Me.sub_src9.Clear()
        ' The Integer 24 becomes the text "24" through implicit conversion. This is the frame rate
        ' a reset falls back to.
        Me.framerate.Text = 24
        '-----wav clear----
        Me.l_src.Clear()
        ' The audio fields are grouped by reel: reel 1 without a suffix, then reels 2 to 9. Each
        ' reel lists its eight channels as L, R, C, LFE, LSR, RSR, LBSR, RBSR. That is the same
        ' order as positions 1 to 8 of the reel's chanlist block used by the pickers below.
        Me.r_src.Clear()
        Me.c_src.Clear()
        Me.lfe_src.Clear()
        Me.lsr_src.Clear()
        Me.rsr_src.Clear()
        Me.lbsr_src.Clear()
        Me.rbsr_src.Clear()
        ' This is the reel 2 block. The pickers below store these channels in slots 9 to 16, from
        ' 8*(2-1)+1 to 8*(2-1)+8.
        Me.l_src2.Clear()
        Me.r_src2.Clear()
        Me.c_src2.Clear()
        Me.lfe_src2.Clear()
        Me.lsr_src2.Clear()
        Me.rsr_src2.Clear()
        Me.lbsr_src2.Clear()
        Me.rbsr_src2.Clear()
        ' This is the reel 3 block. The pickers below use slots 17 to 24 for it.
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
        ' This is the reel 5 block, which the pickers map to slots 33 to 40.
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
        ' This is the reel 9 block, the last one. The pickers map it to slots 65 to 72.
        Me.l_src9.Clear()
        Me.r_src9.Clear()
        Me.c_src9.Clear()
        Me.lfe_src9.Clear()
        Me.lsr_src9.Clear()
        Me.rsr_src9.Clear()
        Me.lbsr_src9.Clear()
        Me.rbsr_src9.Clear()
        '----------default-Einstellungen wiederherstellen
        Me.film_bem.Clear()
        Me.film_name.Clear()
        Me.film_erst.Clear()
        ' "feature" is the kind a reset falls back to.
        Me.kind.Text = "feature"
        ' The destination field gets no default either and stays empty until it is filled again.
        Me.dcp_dst.Clear()
        ' Picture starts and durations for reels 1 to 9 come first, then sound starts and
        ' durations. After a reset they hold empty text, not 0, so any code that parses them gets
        ' an empty string until the user types a value.
        Me.pic_start.Clear()
        Me.pic_start2.Clear()
        Me.pic_start3.Clear()
        Me.pic_start4.Clear()
        Me.pic_start5.Clear()
        Me.pic_start6.Clear()
        Me.pic_start7.Clear()
        Me.pic_start8.Clear()
        Me.pic_start9.Clear()
        Me.pic_duration.Clear()
        Me.pic_duration2.Clear()
        Me.pic_duration3.Clear()
        Me.pic_duration4.Clear()
        Me.pic_duration5.Clear()
        Me.pic_duration6.Clear()
        Me.pic_duration7.Clear()
        Me.pic_duration8.Clear()
        Me.pic_duration9.Clear()
        ' Sound starts follow the same layout as the picture values: grouped by field, reel 1
        ' first, then reels 2 to 9.
        Me.snd_start.Clear()
        Me.snd_start2.Clear()
        Me.snd_start3.Clear()
        Me.snd_start4.Clear()
        Me.snd_start5.Clear()
        Me.snd_start6.Clear()
        Me.snd_start7.Clear()
        Me.snd_start8.Clear()
        Me.snd_start9.Clear()
        Me.snd_duration.Clear()
        Me.snd_duration2.Clear()
        Me.snd_duration3.Clear()
        Me.snd_duration4.Clear()
        Me.snd_duration5.Clear()
        Me.snd_duration6.Clear()
        Me.snd_duration7.Clear()
        Me.snd_duration8.Clear()
        Me.snd_duration9.Clear()
        ' The progress bar and both frame counters restart at 0.
        Me.ProgressBar1.Value = 0
        status_cur_framel = 0
        status_cur_framer = 0
        ' The reel 2 to 9 checkboxes cannot be ticked by the user until something enables them
        ' again.
        Me.reel2aktiv.Enabled = False
        ' Only reels 2 to 9 have an aktiv checkbox here. No reel 1 checkbox, Bild_box or Ton_box
        ' is touched by this reset.
        Me.reel3aktiv.Enabled = False
        Me.reel4aktiv.Enabled = False
        Me.reel5aktiv.Enabled = False
        Me.reel6aktiv.Enabled = False
        Me.reel7aktiv.Enabled = False
        Me.reel8aktiv.Enabled = False
        Me.reel9aktiv.Enabled = False
        ' The check images go with the cleared paths, so no mark from an earlier selection stays
        ' next to an empty field.
        Me.l_src_chk.Image = Nothing
        ' The audio check images are cleared in the same reel-by-reel, channel-by-channel order as
        ' the audio path fields above. Each one belongs to the path box with the same name minus
        ' _chk.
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
        ' The picture and subtitle check images come after the audio ones. Unlike their path
        ' fields, they are grouped per reel as left, right, subtitle.
        Me.picl_src_chk.Image = Nothing
        Me.picr_src_chk.Image = Nothing
        Me.sub_src_chk.Image = Nothing
        Me.picl_src2_chk.Image = Nothing
        Me.picr_src2_chk.Image = Nothing
        Me.sub_src2_chk.Image = Nothing
        Me.picl_src3_chk.Image = Nothing
        Me.picr_src3_chk.Image = Nothing
        Me.sub_src3_chk.Image = Nothing
        Me.picl_src4_chk.Image = Nothing
        Me.picr_src4_chk.Image = Nothing
        Me.sub_src4_chk.Image = Nothing
        Me.picl_src5_chk.Image = Nothing
        Me.picr_src5_chk.Image = Nothing
        Me.sub_src5_chk.Image = Nothing
        Me.picl_src6_chk.Image = Nothing
        Me.picr_src6_chk.Image = Nothing
        Me.sub_src6_chk.Image = Nothing
        Me.picl_src7_chk.Image = Nothing
        Me.picr_src7_chk.Image = Nothing
        Me.sub_src7_chk.Image = Nothing
        Me.picl_src8_chk.Image = Nothing
        Me.picr_src8_chk.Image = Nothing
        Me.sub_src8_chk.Image = Nothing
        Me.picl_src9_chk.Image = Nothing
        Me.picr_src9_chk.Image = Nothing
        Me.sub_src9_chk.Image = Nothing
        ' chanlist needs at least 72 elements. Otherwise Array.Clear throws ArgumentException, and
        ' the rest of the reset below is skipped.
        Array.Clear(chanlist, 0, 72)
        ' Drops the reference held in picress; later code sees Nothing until it is set again.
        picress = Nothing
        ' Setting Checked to False raises CheckedChanged even though the checkbox was disabled
        ' above. That handler is what disables the Bild_box and Ton_box of the reel. A checkbox
        ' that is already unchecked raises no event, so its boxes keep their current state.
        Me.reel2aktiv.Checked = False
        ' These lines run only if Array.Clear above did not throw. Each one goes through the
        ' matching handler's second If, which has no licence test. It still reads feature(5) in
        ' the first If, because And evaluates both sides.
        Me.reel3aktiv.Checked = False
        Me.reel4aktiv.Checked = False
        Me.reel5aktiv.Checked = False
        Me.reel6aktiv.Checked = False
        Me.reel7aktiv.Checked = False
        Me.reel8aktiv.Checked = False
        Me.reel9aktiv.Checked = False
        ' Atmos is turned off by unchecking only. Its Enabled state is not changed here, unlike
        ' the reel checkboxes, so the user can tick it again straight after a reset.
        Me.atmos_active.Checked = False
    End Sub

    ''' <summary>
    ''' Writes the form's current Location into the a3dfilmPosition user setting each time the form
    ''' closes, whatever the close reason. e.Cancel is never set, so this handler never stops the
    ''' form from closing.
    ''' </summary>
    Private Sub _3dfilm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Any error while storing the position is only written to the trace listeners. The
        ' exception never leaves the handler, so it cannot disrupt closing.
        Try
            '------------- Position speichern -----------------'
            My.Settings.a3dfilmPosition = Me.Location
            ' Save writes the stored position out at once.
            My.Settings.Save()
        Catch ex As Exception
            ' The trace line puts the stack trace under "Wo" and the message under "Was". The log
            ' therefore shows where the assignment or Save failed as well as why.
            Trace.WriteLine("Fehler: Wo: " & ex.StackTrace & " Was: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' And does not short-circuit, so feature(5) is read on every change, including unchecking.
    ''' feature must therefore hold at least six entries. Ticking without feature(5) = "1" leaves
    ''' both boxes as they were. Unticking disables them regardless of the licence.
    ''' </summary>
    Private Sub reel2aktiv_CheckedChanged(sender As Object, e As EventArgs) Handles reel2aktiv.CheckedChanged
        ' Enabling needs both conditions at once. The licence flag is compared with the text "1",
        ' so "0", an empty string or any other text fails the test.
        If reel2aktiv.Checked = True And Main.feature(5) = "1" Then
            Me.Bild_box2.Enabled = True
            Me.Ton_box2.Enabled = True
        End If
        ' The two Ifs are separate rather than ElseIf, but only one can match, because Checked is
        ' either True or False. This branch has no licence test, so unticking always disables the
        ' boxes. clearfields relies on that when it unchecks every reel.
        If reel2aktiv.Checked = False Then
            Me.Bild_box2.Enabled = False
            Me.Ton_box2.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Same rule as reel 2, for the reel 3 boxes.
    ''' </summary>
    Private Sub reel3aktiv_CheckedChanged(sender As Object, e As EventArgs) Handles reel3aktiv.CheckedChanged
        ' Reel 3 follows the same rule. Each handler touches only the Bild_box and Ton_box that
        ' carry its own reel number.
        If reel3aktiv.Checked = True And Main.feature(5) = "1" Then
            Me.Bild_box3.Enabled = True
            Me.Ton_box3.Enabled = True
        End If
        If reel3aktiv.Checked = False Then
            Me.Bild_box3.Enabled = False
            Me.Ton_box3.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Reel 4 follows the same rule. A change to the licence test must be repeated in all eight
    ''' handlers, reels 2 to 9, because each one carries its own copy.
    ''' </summary>
    Private Sub reel4aktiv_CheckedChanged(sender As Object, e As EventArgs) Handles reel4aktiv.CheckedChanged
        If reel4aktiv.Checked = True And Main.feature(5) = "1" Then
            Me.Bild_box4.Enabled = True
            Me.Ton_box4.Enabled = True
        End If
        If reel4aktiv.Checked = False Then
            Me.Bild_box4.Enabled = False
            Me.Ton_box4.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Reel 5 follows the same rule and only touches Bild_box5 and Ton_box5.
    ''' </summary>
    Private Sub reel5aktiv_CheckedChanged(sender As Object, e As EventArgs) Handles reel5aktiv.CheckedChanged
        If reel5aktiv.Checked = True And Main.feature(5) = "1" Then
            Me.Bild_box5.Enabled = True
            Me.Ton_box5.Enabled = True
        End If
        If reel5aktiv.Checked = False Then
            Me.Bild_box5.Enabled = False
            Me.Ton_box5.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Reel 6 follows the same rule and only touches Bild_box6 and Ton_box6.
    ''' </summary>
    Private Sub reel6aktiv_CheckedChanged(sender As Object, e As EventArgs) Handles reel6aktiv.CheckedChanged
        If reel6aktiv.Checked = True And Main.feature(5) = "1" Then
            Me.Bild_box6.Enabled = True
            Me.Ton_box6.Enabled = True
        End If
        If reel6aktiv.Checked = False Then
            Me.Bild_box6.Enabled = False
            Me.Ton_box6.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Reel 7 follows the same rule and only touches Bild_box7 and Ton_box7.
    ''' </summary>
    Private Sub reel7aktiv_CheckedChanged(sender As Object, e As EventArgs) Handles reel7aktiv.CheckedChanged
        If reel7aktiv.Checked = True And Main.feature(5) = "1" Then
            Me.Bild_box7.Enabled = True
            Me.Ton_box7.Enabled = True
        End If
        If reel7aktiv.Checked = False Then
            Me.Bild_box7.Enabled = False
            Me.Ton_box7.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Reel 8 follows the same rule and only touches Bild_box8 and Ton_box8.
    ''' </summary>
    Private Sub reel8aktiv_CheckedChanged(sender As Object, e As EventArgs) Handles reel8aktiv.CheckedChanged
        If reel8aktiv.Checked = True And Main.feature(5) = "1" Then
            Me.Bild_box8.Enabled = True
            Me.Ton_box8.Enabled = True
        End If
        If reel8aktiv.Checked = False Then
            Me.Bild_box8.Enabled = False
            Me.Ton_box8.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Reel 9 is the last of the eight handlers. They match the eight checkboxes that clearfields
    ''' disables and unchecks.
    ''' </summary>
    Private Sub reel9aktiv_CheckedChanged(sender As Object, e As EventArgs) Handles reel9aktiv.CheckedChanged
        If reel9aktiv.Checked = True And Main.feature(5) = "1" Then
            Me.Bild_box9.Enabled = True
            Me.Ton_box9.Enabled = True
        End If
        If reel9aktiv.Checked = False Then
            Me.Bild_box9.Enabled = False
            Me.Ton_box9.Enabled = False
        End If
    End Sub
    '################################ EVENTHANDLER 3D-FILM ##########################################################################################

    '----------------OrdnerauswahlFunktion-Eventhandler-Bildpaket________2-----------------------'
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        ' Every left-eye folder picker passes the same 0 and 1. Only the text box and its check
        ' image differ per reel.
        ordnerauswahl(picl_src2, 0, 1, picl_src2_chk)
    End Sub
    ''' <summary>
    ''' The picker buttons follow one numbering rule: button number = 10*(reel-1) + d. Here d is 2
    ''' for subtitle, 3 for left folder, 4 RBSR, 5 LBSR, 6 RSR, 7 LSR, 8 LFE, 9 C, 10 R and 11 L.
    ''' Button23 is 10*2+3, the reel 3 left folder. Button47 is 10*4+7, the reel 5 LSR.
    ''' </summary>
    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        ordnerauswahl(picl_src3, 0, 1, picl_src3_chk)
    End Sub
    ''' <summary>
    ''' Button33 is 10*3+3, the reel 4 left folder. Its text box and check image both carry the
    ''' suffix 4.
    ''' </summary>
    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        ordnerauswahl(picl_src4, 0, 1, picl_src4_chk)
    End Sub
    Private Sub Button43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button43.Click
        ordnerauswahl(picl_src5, 0, 1, picl_src5_chk)
    End Sub
    ''' <summary>
    ''' Button53 is 10*5+3, the reel 6 left folder.
    ''' </summary>
    Private Sub Button53_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button53.Click
        ordnerauswahl(picl_src6, 0, 1, picl_src6_chk)
    End Sub
    Private Sub Button63_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button63.Click
        ordnerauswahl(picl_src7, 0, 1, picl_src7_chk)
    End Sub
    Private Sub Button73_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button73.Click
        ordnerauswahl(picl_src8, 0, 1, picl_src8_chk)
    End Sub
    ''' <summary>
    ''' Button83 is 10*8+3, the reel 9 left folder, the last of the folder pickers.
    ''' </summary>
    Private Sub Button83_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button83.Click
        ordnerauswahl(picl_src9, 0, 1, picl_src9_chk)
    End Sub

    '----------------subdateiauswahl - Eventhandler - Bildpaket________2-----------------------'
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        ' Each subtitle picker pairs the path box of its reel with that reel's own check image.
        dateiauswahlxml(sub_src2, sub_src2_chk)
    End Sub
    ''' <summary>
    ''' Button22 is 10*2+2, the reel 3 subtitle. Only the path box and check image change per reel,
    ''' and there are no further arguments.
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
    ''' <summary>
    ''' Button82 is 10*8+2, the reel 9 subtitle, the last of the subtitle pickers.
    ''' </summary>
    Private Sub Button82_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button82.Click
        dateiauswahlxml(sub_src9, sub_src9_chk)
    End Sub

    '----------------------------audiowavdateiauswahl ------------------------------
    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        ' The last argument is the chanlist slot. Reel n, channel k (L=1, R=2, C=3, LFE=4, LSR=5,
        ' RSR=6, LBSR=7, RBSR=8) maps to 8*(n-1)+k. Reel 2 left is 9, reel 3 centre is 8*2+3 = 19,
        ' and reel 9 right back surround is 72. Every reel and channel has its own slot, so new
        ' pickers must follow this layout.
        dateiauswahlwave(l_src2, l_src2_chk, 6, 9)
    End Sub
    ''' <summary>
    ''' Reel 3 left gets slot 8*(3-1)+1 = 17. The button number follows the same rule: 10*(3-1)+11 =
    ''' 31.
    ''' </summary>
    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click
        dateiauswahlwave(l_src3, l_src3_chk, 6, 17)
    End Sub
    ''' <summary>
    ''' Reel 4 left gets 8*3+1 = 25. The L slots always rise by 8 from one reel to the next.
    ''' </summary>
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
    ''' <summary>
    ''' Reel 9 left gets 8*8+1 = 65, the first slot of the last block.
    ''' </summary>
    Private Sub Button91_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button91.Click
        dateiauswahlwave(l_src9, l_src9_chk, 6, 65)
    End Sub

    ''' <summary>
    ''' Button20 is 10*1+10, the reel 2 right channel. Its slot, 10, is one above the reel 2 left
    ''' slot 9.
    ''' </summary>
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        ' R, C and L use the same slot layout. Only the second argument differs: 6 for L and 2 for
        ' R and C.
        dateiauswahlwave(r_src2, r_src2_chk, 2, 10)
    End Sub
    ''' <summary>
    ''' Reel 3 right gets 8*2+2 = 18.
    ''' </summary>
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
    ''' <summary>
    ''' Reel 9 right gets 8*8+2 = 66.
    ''' </summary>
    Private Sub Button90_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button90.Click
        dateiauswahlwave(r_src9, r_src9_chk, 2, 66)
    End Sub

    ''' <summary>
    ''' The centre channel takes position 3 in each block. Reel 2 gets 8*1+3 = 11, and Button19 =
    ''' 10*1+9.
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
    ''' <summary>
    ''' Reel 9 centre gets 8*8+3 = 67.
    ''' </summary>
    Private Sub Button89_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button89.Click
        dateiauswahlwave(c_src9, c_src9_chk, 2, 67)
    End Sub

    ''' <summary>
    ''' Button18 is 10*1+8, the reel 2 LFE. Its slot is 8*1+4 = 12.
    ''' </summary>
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        ' The LFE picker gets the same second argument as R and C only when professional is 1 and
        ' feature(3) is "1". Otherwise it gets 1, like the surround channels. The slot (12) is the
        ' same in both branches. feature(3) is read even when professional is not 1.
        If Main.professional = 1 And Main.feature(3) = "1" Then
            dateiauswahlwave(lfe_src2, lfe_src2_chk, 2, 12)
        Else
            dateiauswahlwave(lfe_src2, lfe_src2_chk, 1, 12)
        End If
    End Sub
    ''' <summary>
    ''' Every LFE handler repeats the same test. Only the fields and the slot change, here 8*2+4 =
    ''' 20 for reel 3. A change to the rule therefore has to be made in all eight LFE handlers.
    ''' </summary>
    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        ' professional is compared with the number 1, while feature(3) is compared with the text
        ' "1". A feature(3) of "0", an empty string or any other text sends the call to the Else
        ' branch.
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
    ''' <summary>
    ''' Reel 9 LFE gets 8*8+4 = 68 in both branches.
    ''' </summary>
    Private Sub Button88_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button88.Click
        If Main.professional = 1 And Main.feature(3) = "1" Then
            dateiauswahlwave(lfe_src9, lfe_src9_chk, 2, 68)
        Else
            dateiauswahlwave(lfe_src9, lfe_src9_chk, 1, 68)
        End If
    End Sub

    ''' <summary>
    ''' Button17 is 10*1+7, the reel 2 LSR. Its slot is 8*1+5 = 13.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        ' The surround pickers (LSR, RSR, LBSR, RBSR) all pass 1 as the second argument. Their
        ' slots are positions 5 to 8 within each reel's block of eight.
        dateiauswahlwave(lsr_src2, lsr_src2_chk, 1, 13)
    End Sub
    ''' <summary>
    ''' Reel 3 LSR gets 8*2+5 = 21.
    ''' </summary>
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
    ''' <summary>
    ''' Reel 9 LSR gets 8*8+5 = 69.
    ''' </summary>
    Private Sub Button87_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button87.Click
        dateiauswahlwave(lsr_src9, lsr_src9_chk, 1, 69)
    End Sub

    ''' <summary>
    ''' RSR takes position 6 of each block. Reel 2 gets 8*1+6 = 14, and Button16 = 10*1+6.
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
    ''' <summary>
    ''' Reel 9 RSR gets 8*8+6 = 70.
    ''' </summary>
    Private Sub Button86_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button86.Click
        dateiauswahlwave(rsr_src9, rsr_src9_chk, 1, 70)
    End Sub

    ''' <summary>
    ''' LBSR takes position 7 of each block. Reel 2 gets 8*1+7 = 15, and Button15 = 10*1+5.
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
    ''' <summary>
    ''' Reel 9 LBSR gets 8*8+7 = 71.
    ''' </summary>
    Private Sub Button85_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button85.Click
        dateiauswahlwave(lbsr_src9, lbsr_src9_chk, 1, 71)
    End Sub

    ''' <summary>
    ''' RBSR takes position 8, the last of each block. Reel 2 gets 16, one below the reel 3 left
    ''' slot 17, so the blocks touch without overlapping.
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
    ''' <summary>
    ''' Button84 is 10*8+4, the reel 9 RBSR.
    ''' </summary>
    Private Sub Button84_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button84.Click
        ' This slot is 8*8+8 = 72, the highest slot any picker in this code passes, and the end of
        ' the reel 9 block that starts at 65.
        dateiauswahlwave(rbsr_src9, rbsr_src9_chk, 1, 72)
    End Sub

    '------------------------------Contextmenü-Eingabefelder-löschen------------------------------------------------------
    Private Sub LöschenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LöschenToolStripMenuItem.Click
        ' SourceControl is the control the context menu was opened on. That lets one menu item
        ' clear whichever input field it was opened from.
        clear_input_field(cxmenu.SourceControl)
    End Sub

End Class
