' Handles the input side of the _3dfilm form: choosing source files and folders, marking each
' choice as accepted or rejected, deciding when cmd_start may be used, enabling optional controls
' at load, and filtering keystrokes in numeric and hex text boxes. Button click handlers pass a
' target text box, a check control and numbers to the selection routines. The XML picker writes
' the chosen path, asks subcheck for a "flag|text" result, and sets the check control's image and
' Tag to "ok" or "nok". errorcheck then reads those Tags across eighteen group boxes before
' enabling cmd_start. Main.lastinputpath is shared so each dialog opens where the previous one
' left off.
Imports System.Xml
Imports System.IO
Imports System.Security.Cryptography
Imports ImageMagick
Partial Public Class _3dfilm
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' dst and chk are untyped, so they are late-bound Objects: dst needs a Text property and chk
  ''' needs image and tag members, and these are resolved only at run time.
  ''' </summary>
  Public Sub dateiauswahlxml(ByVal dst, ByVal chk)
    Dim err As Boolean
    Dim dateiwahl As New OpenFileDialog
    Dim inforesult As String, raw As Array
    Dim result As DialogResult
    Try
      dateiwahl.AddExtension = True
      dateiwahl.Multiselect = False
      ' Main.lastinputpath is shared with the other input dialogs, so this opens in the folder of
      ' the last file chosen through any of them.
      dateiwahl.InitialDirectory = Main.lastinputpath
      dateiwahl.Filter = "Untertitel XML (*.xml)|*.xml"
      result = dateiwahl.ShowDialog()
      ' Cancel or closing the dialog skips everything below, leaving the text box, check control
      ' and start button unchanged.
      If result = DialogResult.OK AndAlso (dateiwahl.CheckFileExists And dateiwahl.CheckPathExists) Then
        ' The folder is remembered before validation, so even a rejected file moves the start
        ' folder of the next dialog.
        Main.lastinputpath = Path.GetDirectoryName(dateiwahl.FileName)
        dst.Text = dateiwahl.FileName
        ' The result is split on "|", with the flag taken from field 0 and the tooltip text from
        ' field 1. For example, "1|some text" passes the check and shows "some text". A result
        ' without "|" makes raw(1) raise an exception, which the general handler below reports.
        inforesult = subcheck(dateiwahl.FileName)
        raw = Split(inforesult, "|")
        ' This compares a string with the integer 1 through late-bound conversion, so "1" passes
        ' and "0" fails. Non-numeric text raises an InvalidCastException, which is caught below.
        If raw(0) = 1 Then
          chk.image = My.Resources.pic_ok
          ' The Tag string is the state that errorcheck reads, so it must stay exactly "ok" or
          ' "nok".
          chk.tag = "ok"
          ' errorcheck can only turn cmd_start on. The rejected branch turns it off directly, so a
          ' single bad input disables start whatever the other boxes hold.
          errorcheck()
        Else
          chk.image = My.Resources.pic_nok
          chk.tag = "nok"
          cmd_start.Enabled = False
        End If
        ' The tooltip is set in both branches, so the text part of subcheck's result is shown for
        ' accepted and rejected files alike.
        InfoTT.SetToolTip(dst, raw(1))
      End If
    Catch ex1 As AccessViolationException
      MsgBox(ex1.StackTrace.ToString)
      err = True
    Catch ex As Exception
      MsgBox(ex.StackTrace.ToString)
      err = True
    Finally
      If err Then MsgBox("Program executed with some errors!!!")
    End Try
  End Sub


  ''' <summary>
  ''' Scans the direct children of the nine Ton_box and nine Bild_box containers. Each child whose
  ''' Tag equals "nok" sets fehler. Under late binding a missing Tag (Nothing) compares equal to an
  ''' empty string, so untagged controls never count. Controls nested inside a child are not
  ''' visited. The method never disables cmd_start.
  ''' </summary>
  Private Sub errorcheck()
    Dim fehler As Integer = 0

    For Each cntrltonbox As Control In Ton_box.Controls
      If cntrltonbox.tag = "nok" Then fehler = 1
    Next

    For Each cntrltonbox As Control In Ton_box2.Controls
      If cntrltonbox.tag = "nok" Then fehler = 1
    Next

    For Each cntrltonbox As Control In Ton_box3.Controls
      If cntrltonbox.tag = "nok" Then fehler = 1
    Next

    For Each cntrltonbox As Control In Ton_box4.Controls
      If cntrltonbox.tag = "nok" Then fehler = 1
    Next

    For Each cntrltonbox As Control In Ton_box5.Controls
      If cntrltonbox.tag = "nok" Then fehler = 1
    Next

    For Each cntrltonbox As Control In Ton_box6.Controls
      If cntrltonbox.tag = "nok" Then fehler = 1
    Next
    For Each cntrltonbox As Control In Ton_box7.Controls
      If cntrltonbox.tag = "nok" Then fehler = 1
    Next
    For Each cntrltonbox As Control In Ton_box8.Controls
      If cntrltonbox.tag = "nok" Then fehler = 1
    Next
    For Each cntrltonbox As Control In Ton_box9.Controls
      If cntrltonbox.tag = "nok" Then fehler = 1
    Next

    For Each cntrlpicbox As Control In Bild_box.Controls
      If cntrlpicbox.tag = "nok" Then fehler = 1
    Next

    For Each cntrlpicbox As Control In Bild_box2.Controls
      If cntrlpicbox.tag = "nok" Then fehler = 1
    Next
    For Each cntrlpicbox As Control In Bild_box3.Controls
      If cntrlpicbox.tag = "nok" Then fehler = 1
    Next
    For Each cntrlpicbox As Control In Bild_box4.Controls
      If cntrlpicbox.tag = "nok" Then fehler = 1
    Next
    For Each cntrlpicbox As Control In Bild_box5.Controls
      If cntrlpicbox.tag = "nok" Then fehler = 1
    Next

    For Each cntrlpicbox As Control In Bild_box6.Controls
      If cntrlpicbox.tag = "nok" Then fehler = 1
    Next
    For Each cntrlpicbox As Control In Bild_box7.Controls
      If cntrlpicbox.tag = "nok" Then fehler = 1
    Next
    For Each cntrlpicbox As Control In Bild_box8.Controls
      If cntrlpicbox.tag = "nok" Then fehler = 1
    Next
    For Each cntrlpicbox As Control In Bild_box9.Controls
      If cntrlpicbox.tag = "nok" Then fehler = 1
    Next

    ' Reached with fehler still 0 only when none of the eighteen boxes holds a "nok" control.
    If fehler = 0 Then cmd_start.Enabled = True
  End Sub

  Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
    ' Only the target, the two numbers and the check control differ between these handlers. Their
    ' meaning lies in ordnerauswahl and dateiauswahlwave.
    ordnerauswahl(Me.picl_src, 0, 1, Me.picl_src_chk)
  End Sub

  Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
    ' Across Button2 to Button7 the last argument runs from 1 to 6, one value per channel. The
    ' third argument is 6 here, 2 for Button3 and Button4, and 1 for Button6 and Button7.
    dateiauswahlwave(Me.l_src, Me.l_src_chk, 6, 1)
  End Sub

  Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
    dateiauswahlwave(Me.r_src, Me.r_src_chk, 2, 2)
  End Sub

  Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.Click
    dateiauswahlwave(Me.c_src, Me.c_src_chk, 2, 3)
  End Sub

  Private Sub Button5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button5.Click
    ' And evaluates both sides, so Main.feature(3) is read even when professional is not 1. With
    ' the feature the third argument becomes 2 instead of 1.
    If Main.professional = 1 And Main.feature(3) = "1" Then
      dateiauswahlwave(Me.lfe_src, Me.lfe_src_chk, 2, 4)
    Else
      dateiauswahlwave(Me.lfe_src, Me.lfe_src_chk, 1, 4)
    End If
  End Sub

  Private Sub Button6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.Click
    dateiauswahlwave(Me.lsr_src, Me.lsr_src_chk, 1, 5)
  End Sub

  Private Sub Button7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button7.Click
    dateiauswahlwave(Me.rsr_src, Me.rsr_src_chk, 1, 6)
  End Sub

  Private Sub Button8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button8.Click
    ' Unlike Button1, this passes a string "1" and an empty string in place of a check control.
    ordnerauswahl(Me.dcp_dst, "1", 0, "")
  End Sub

  Private Sub Button11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button11.Click
    dateiauswahlxml(Me.sub_src, Me.sub_src_chk)
  End Sub

  Private Sub cmd_cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_cancel.Click
    Me.Close()
  End Sub

  Private Sub _3dfilm_load() Handles Me.Load
    ' Restores the form position saved in the application settings before any checks run.
    Me.Location = My.Settings.a3dfilmPosition

    ' With dcp_sign set to 1, the form stays open only if check_database() returns 0 and
    ' Main.checkchain() also returns 0. Any other result shows message 67 and closes the form.
    ' Close does not leave this handler, so the remaining setup below still runs.
    If Main.dcp_sign = 1 Then
      If check_database() = 0 Then
        If Main.checkchain() <> 0 Then
          MsgBox(Main.getmsg(67, ""))
          Me.Close()
        End If
      Else
        MsgBox(Main.getmsg(67, ""))
        Me.Close()
      End If
    End If

    ' clearfields runs before the feature blocks, so those blocks act on freshly cleared fields.
    clearfields()

    ' Each feature block only sets Enabled to True. Without the matching flag, the controls keep
    ' the state they already had.
    If Main.professional = 1 And Main.feature(1) = "1" Then
      enc_box.Enabled = True
    End If

    ' Feature 3 unlocks the lbsr and rbsr fields and labels for all nine groups, Button9 and
    ' Button10, the ButtonN5 and ButtonN4 pairs from 1 to 8, and atmos_active. It also changes the
    ' argument Button5 passes to dateiauswahlwave.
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

    ' Feature 4 unlocks the subtitle label and sub_src field of every group, plus Button11 and the
    ' ButtonN2 buttons from 1 to 8.
    If Main.professional = 1 And Main.feature(4) = "1" Then
      Labelsubtitel.Enabled = True
      sub_src.Enabled = True
      Button11.Enabled = True
      Button12.Enabled = True
      Button22.Enabled = True
      Button32.Enabled = True
      Button42.Enabled = True
      Button52.Enabled = True
      Button62.Enabled = True
      Button72.Enabled = True
      Button82.Enabled = True


      Labelsubtitel2.Enabled = True
      Me.sub_src2.Enabled = True
      Labelsubtitel3.Enabled = True
      Me.sub_src3.Enabled = True
      Labelsubtitel4.Enabled = True
      Me.sub_src4.Enabled = True
      Labelsubtitel5.Enabled = True
      Me.sub_src5.Enabled = True
      Labelsubtitel6.Enabled = True
      Me.sub_src6.Enabled = True
      Labelsubtitel7.Enabled = True
      Me.sub_src7.Enabled = True
      Labelsubtitel8.Enabled = True
      Me.sub_src8.Enabled = True
      Labelsubtitel9.Enabled = True
      Me.sub_src9.Enabled = True

    End If
    ' Only reels 2 to 9 get a switch here. The first reel has no such switch.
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

    ' A language value of 0 leaves the form as designed. Any other value is passed on minus one,
    ' so language 2 calls ChangeLanguage(1).
    If Main.language > 0 Then
      ChangeLanguage(Main.language - 1)
    End If

  End Sub

  Private Sub enc_key_KeyPress1(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles enc_key.KeyPress
    ' Asc returns the code in the current ANSI code page. Every non-ASCII character therefore
    ' falls outside the listed ranges and is rejected.
    Dim KeyAscii As Integer = Asc(e.KeyChar)
    ' Empty Case branches let the key through. Accepted keys are 0-9 (48-57), a-f (97-102), A-F
    ' (65-70) and backspace (8). Any other key is marked Handled and never reaches enc_key.
    Select Case KeyAscii
      Case 48 To 57
      Case 97 To 102
      Case 65 To 70
      Case 8
      Case Else
        e.Handled = True
    End Select
  End Sub

  Private Sub pic_start_KeyPress1(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles pic_start.KeyPress
    Dim KeyAscii As Integer = Asc(e.KeyChar)
    ' Only digits and backspace pass. Only keystrokes are filtered, so the text can still be
    ' empty, have leading zeros or hold a value of any size.
    Select Case KeyAscii
      Case 48 To 57
      Case 8
      Case Else
        e.Handled = True
    End Select
  End Sub

  Private Sub pic_duration_KeyPress1(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles pic_duration.KeyPress
    Dim KeyAscii As Integer = Asc(e.KeyChar)
    Select Case KeyAscii
      Case 48 To 57
      Case 8
      Case Else
        e.Handled = True
    End Select
  End Sub

  Private Sub snd_start_KeyPress1(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles snd_start.KeyPress
    Dim KeyAscii As Integer = Asc(e.KeyChar)
    ' This is the same digits-and-backspace filter, applied to the sound start field of group 1.
    Select Case KeyAscii
      Case 48 To 57
      Case 8
      Case Else
        e.Handled = True
    End Select
  End Sub

  Private Sub snd_duration_KeyPress1(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles snd_duration.KeyPress
    Dim KeyAscii As Integer = Asc(e.KeyChar)
    Select Case KeyAscii
      Case 48 To 57
      Case 8
      Case Else
        e.Handled = True
    End Select
  End Sub

  Private Sub pic_start2_KeyPress1(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles pic_start2.KeyPress
    Dim KeyAscii As Integer = Asc(e.KeyChar)
    ' Each numbered group repeats these four handlers for its own pic_start, pic_duration,
    ' snd_start and snd_duration boxes. A change to the accepted keys must be made in every copy.
    Select Case KeyAscii
      Case 48 To 57
      Case 8
      Case Else
        e.Handled = True
    End Select
  End Sub

  Private Sub pic_duration2_KeyPress1(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles pic_duration2.KeyPress
    Dim KeyAscii As Integer = Asc(e.KeyChar)
    Select Case KeyAscii
      Case 48 To 57
      Case 8
      Case Else
        e.Handled = True
    End Select
  End Sub

  Private Sub snd_start2_KeyPress1(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles snd_start2.KeyPress
    Dim KeyAscii As Integer = Asc(e.KeyChar)
    Select Case KeyAscii
      Case 48 To 57
      Case 8
      Case Else
        e.Handled = True
    End Select
  End Sub

  Private Sub snd_duration2_KeyPress1(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles snd_duration2.KeyPress
    Dim KeyAscii As Integer = Asc(e.KeyChar)
    Select Case KeyAscii
      Case 48 To 57
      Case 8
      Case Else
        e.Handled = True
    End Select
  End Sub

  Private Sub pic_start3_KeyPress1(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles pic_start3.KeyPress
    Dim KeyAscii As Integer = Asc(e.KeyChar)
    ' This is the group 3 picture start filter, identical to the group 1 version.
    Select Case KeyAscii
      Case 48 To 57
      Case 8
      Case Else
        e.Handled = True
    End Select
  End Sub

  Private Sub pic_duration3_KeyPress1(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles pic_duration3.KeyPress
    Dim KeyAscii As Integer = Asc(e.KeyChar)
    Select Case KeyAscii
      Case 48 To 57
      Case 8
      Case Else
        e.Handled = True
    End Select
  End Sub

  Private Sub snd_start3_KeyPress1(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles snd_start3.KeyPress
    Dim KeyAscii As Integer = Asc(e.KeyChar)
    Select Case KeyAscii
      Case 48 To 57
      Case 8
      Case Else
        e.Handled = True
    End Select
  End Sub

  Private Sub snd_duration3_KeyPress1(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles snd_duration3.KeyPress
    Dim KeyAscii As Integer = Asc(e.KeyChar)
    Select Case KeyAscii
      Case 48 To 57
      Case 8
      Case Else
        e.Handled = True
    End Select
  End Sub

  Private Sub pic_start4_KeyPress1(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles pic_start4.KeyPress
    Dim KeyAscii As Integer = Asc(e.KeyChar)
    ' Same as the group 1 filter. Backspace (8) has to stay listed, or the user could not delete a
    ' digit.
    Select Case KeyAscii
      Case 48 To 57
      Case 8
      Case Else
        e.Handled = True
    End Select
  End Sub

  Private Sub pic_duration4_KeyPress1(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles pic_duration4.KeyPress
    Dim KeyAscii As Integer = Asc(e.KeyChar)
    Select Case KeyAscii
      Case 48 To 57
      Case 8
      Case Else
        e.Handled = True
    End Select
  End Sub

  Private Sub snd_start4_KeyPress1(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles snd_start4.KeyPress
    Dim KeyAscii As Integer = Asc(e.KeyChar)
    Select Case KeyAscii
      Case 48 To 57
      Case 8
      Case Else
        e.Handled = True
    End Select
  End Sub

  Private Sub snd_duration4_KeyPress1(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles snd_duration4.KeyPress
    Dim KeyAscii As Integer = Asc(e.KeyChar)
    Select Case KeyAscii
      Case 48 To 57
      Case 8
      Case Else
        e.Handled = True
    End Select
  End Sub

  Private Sub pic_start5_KeyPress1(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles pic_start5.KeyPress
    Dim KeyAscii As Integer = Asc(e.KeyChar)
    ' Same as the group 1 filter, for the group 5 picture start field.
    Select Case KeyAscii
      Case 48 To 57
      Case 8
      Case Else
        e.Handled = True
    End Select
  End Sub

  Private Sub pic_duration5_KeyPress1(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles pic_duration5.KeyPress
    Dim KeyAscii As Integer = Asc(e.KeyChar)
    Select Case KeyAscii
      Case 48 To 57
      Case 8
      Case Else
        e.Handled = True
    End Select
  End Sub

  Private Sub snd_start5_KeyPress1(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles snd_start5.KeyPress
    Dim KeyAscii As Integer = Asc(e.KeyChar)
    ' The filter for the group 5 sound start field matches the other numeric filters in this file.
    Select Case KeyAscii
      Case 48 To 57
      Case 8
      Case Else
        e.Handled = True
    End Select
  End Sub

End Class
