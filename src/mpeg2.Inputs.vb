' Limits keyboard entry in the numbered picture and sound start and duration boxes to the digits 0
' to 9 and backspace, and cleans the film and destination text fields after each edit. Each
' KeyPress handler turns the typed character into its code and marks anything outside the allowed
' codes as handled, so the TextBox never inserts it. Each wired TextChanged handler passes the
' box's current text through a helper on Main and writes the returned string back into the same
' box. The key filters and the text cleaners act on separate controls and share no state beyond
' those controls.
Partial Public Class mpeg2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keystroke filter for pic_duration3; every KeyPress handler below has the same body, so a
    ''' change to the allowed characters has to be repeated in each one.
    ''' </summary>
    Private Sub pic_duration3_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_duration3.KeyPress
        ' Asc turns the pressed character into its character code, so the cases test numbers
        ' rather than characters: typing 7 gives 55, typing a gives 97.
        Select Case Asc(e.KeyChar)
            ' Codes 48 to 57 are the digits 0 to 9 and 8 is backspace; this empty branch leaves
            ' e.Handled False, so the TextBox inserts the digit or deletes as usual.
            Case 48 To 57, 8
            Case Else
                ' Any other code, such as 45 for a minus sign, 46 for a decimal point or 13 for
                ' Enter, is marked handled and the TextBox drops it, so only non-negative whole
                ' numbers can be typed.
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Typing 1, 2, x into snd_start3 leaves 12 in the box, because x (code 120) falls to the Else
    ''' branch and is swallowed.
    ''' </summary>
    Private Sub snd_start3_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_start3.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub snd_duration3_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_duration3.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Same digit and backspace filter for pic_start4; backspace has to stay allowed or a typed
    ''' digit could not be removed with the keyboard.
    ''' </summary>
    Private Sub pic_start4_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_start4.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub pic_duration4_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_duration4.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub snd_start4_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_start4.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Same filter for snd_duration4; the check covers only typed characters, so text set from code
    ''' is not filtered here.
    ''' </summary>
    Private Sub snd_duration4_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_duration4.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub pic_start5_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_start5.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub pic_duration5_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_duration5.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub snd_start5_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_start5.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Same filter for snd_duration5; an empty box is still possible, because backspace may remove
    ''' every digit.
    ''' </summary>
    Private Sub snd_duration5_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_duration5.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub pic_start6_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_start6.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub pic_duration6_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_duration6.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub snd_start6_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_start6.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Same filter for snd_duration6; a space (code 32) is below 48 and is rejected like a letter.
    ''' </summary>
    Private Sub snd_duration6_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_duration6.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub pic_start7_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_start7.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub pic_duration7_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_duration7.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub snd_start7_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_start7.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Same filter for snd_duration7; leading zeros such as 007 pass, since each 0 is code 48.
    ''' </summary>
    Private Sub snd_duration7_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_duration7.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub pic_start8_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_start8.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub pic_duration8_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_duration8.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub snd_start8_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_start8.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Same filter for snd_duration8, with the same empty Case keeping digits and backspace.
    ''' </summary>
    Private Sub snd_duration8_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_duration8.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub pic_start9_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_start9.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub pic_duration9_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_duration9.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub snd_start9_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_start9.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Same filter for snd_duration9; the handled flag has to be set during KeyPress so that the
    ''' character never reaches the box.
    ''' </summary>
    Private Sub snd_duration9_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_duration9.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Runs on each change to film_name, whether the user typed it or code assigned Text.
    ''' </summary>
    Private Sub film_name_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles film_name.TextChanged
        ' The text goes through Main.SonderzeichenEntfernen and the returned string replaces the
        ' whole content; assigning Text from inside its own TextChanged handler raises TextChanged
        ' again whenever the new value differs, so the handler runs a second time on the cleaned
        ' text.
        film_name.Text() = Main.SonderzeichenEntfernen(film_name.Text())
    End Sub

    Private Sub film_bem_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        film_bem.Text() = Main.SonderzeichenEntfernen(film_bem.Text())
    End Sub

    ''' <summary>
    ''' film_erst gets the same treatment as film_name, re-entering through its own TextChanged
    ''' whenever the cleaned text differs from what was there.
    ''' </summary>
    Private Sub film_erst_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles film_erst.TextChanged
        ' The whole field is overwritten with the helper's result, so whatever the helper returns
        ' becomes the box's value even while the user is mid-edit.
        film_erst.Text() = Main.SonderzeichenEntfernen(film_erst.Text())
    End Sub


    ''' <summary>
    ''' dcp_dst is cleaned by Main.spaceEntfernen rather than by the helper used for the film
    ''' fields, so its content follows a different rule.
    ''' </summary>
    Private Sub dcp_dst_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dcp_dst.TextChanged
        ' Writing back the helper's result raises TextChanged again when the value changed, so the
        ' helper also runs on its own output.
        dcp_dst.Text() = Main.spaceEntfernen(dcp_dst.Text())
    End Sub
End Class
