' Partial form code for the _2dfilm window that gates its input controls by licence flags, routes
' the picker buttons to shared helpers, and filters keystrokes in numeric and hex text boxes. On
' load, the form restores its saved position and may run a database and chain check that can close
' it before setup. It then clears the fields and enables optional control groups according to
' Main.professional and entries of Main.feature. The click handlers pass each target text box, its
' companion check control and two numeric arguments to ordnerauswahl, dateiauswahlwave or
' dateiauswahlxml. errorcheck reads the Tag of every child control in the nine Ton_box and nine
' Bild_box containers and only enables cmd_start when none of them is marked "nok".
Imports System.Data.SQLite
Partial Public Class _2dfilm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Scans the direct children of eighteen containers, Ton_box through Ton_box9 and Bild_box
    ''' through Bild_box9, for a Tag equal to "nok". It never returns a value; its only effect is
    ''' setting cmd_start.Enabled to True when the scan finds nothing. When a "nok" tag is found, it
    ''' leaves cmd_start's state exactly as it was before the call.
    ''' </summary>
    Private Sub errorcheck()
        ' Works as a flag: it starts at 0 and any "nok" tag sets it to 1. It is never reset, so a
        ' single marked control among all eighteen containers is enough to skip enabling.
        Dim err As Integer = 0
        ' rec is typed as Object here, so rec.tag is resolved at run time. A control whose Tag was
        ' never set compares unequal to "nok" and counts as fine. Only direct children are
        ' visited, so a tag on a control nested inside a child panel is not seen.
        For Each rec In Ton_box.Controls
            If rec.tag = "nok" Then
                err = 1
            End If
        Next

        For Each rec In Ton_box2.Controls
            If rec.tag = "nok" Then
                err = 1
            End If
        Next
        For Each rec In Ton_box3.Controls
            If rec.tag = "nok" Then
                err = 1
            End If
        Next
        For Each rec In Ton_box4.Controls
            If rec.tag = "nok" Then
                err = 1
            End If
        Next
        For Each rec In Ton_box5.Controls
            If rec.tag = "nok" Then
                err = 1
            End If
        Next
        For Each rec In Ton_box6.Controls
            If rec.tag = "nok" Then
                err = 1
            End If
        Next
        For Each rec In Ton_box7.Controls
            If rec.tag = "nok" Then
                err = 1
            End If
        Next
        For Each rec In Ton_box8.Controls
            If rec.tag = "nok" Then
                err = 1
            End If
        Next
        For Each rec In Ton_box9.Controls
            If rec.tag = "nok" Then
                err = 1
            End If
        Next

        ' The Bild_box group is checked in the same way as the Ton_box group. Both groups feed the
        ' same flag, so the order of the loops does not change the result.
        For Each rec In Bild_box.Controls
            If rec.tag = "nok" Then
                err = 1
            End If
        Next
        For Each rec In Bild_box2.Controls
            If rec.tag = "nok" Then
                err = 1
            End If
        Next
        For Each rec In Bild_box3.Controls
            If rec.tag = "nok" Then
                err = 1
            End If
        Next
        For Each rec In Bild_box4.Controls
            If rec.tag = "nok" Then
                err = 1
            End If
        Next
        For Each rec In Bild_box5.Controls
            If rec.tag = "nok" Then
                err = 1
            End If
        Next
        For Each rec In Bild_box6.Controls
            If rec.tag = "nok" Then
                err = 1
            End If
        Next
        For Each rec In Bild_box7.Controls
            If rec.tag = "nok" Then
                err = 1
            End If
        Next
        For Each rec In Bild_box8.Controls
            If rec.tag = "nok" Then
                err = 1
            End If
        Next
        For Each rec In Bild_box9.Controls
            If rec.tag = "nok" Then
                err = 1
            End If

        Next
        ' Example: if Ton_box3 holds one control tagged "nok", err ends at 1 and this line does
        ' nothing. If every tag is empty or different, cmd_start becomes enabled.
        If err = 0 Then cmd_start.Enabled = True
    End Sub

    ''' <summary>
    ''' The first argument is the text box that receives the choice and the last is its check
    ''' control. The middle arguments 0 and 1 are passed through unchanged.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ordnerauswahl(pic_src, 0, 1, pic_src_chk)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The six channel buttons, Button2 to Button7, call the same helper with a fourth argument
        ' running from 1 to 6. The third argument here is 6, while Button3 and Button4 pass 2.
        dateiauswahlwave(l_src, l_src_chk, 6, 1)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        dateiauswahlwave(r_src, r_src_chk, 2, 2)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        dateiauswahlwave(c_src, c_src_chk, 2, 3)
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' The third argument depends on licensing: it is 2 when the professional flag is 1 and
        ' feature(3) is "1", and 1 otherwise. The same condition unlocks the extra channel
        ' controls during load.
        If Main.professional = 1 And Main.feature(3) = "1" Then
            dateiauswahlwave(lfe_src, lfe_src_chk, 2, 4)
        Else
            dateiauswahlwave(lfe_src, lfe_src_chk, 1, 4)
        End If

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Button6 and Button7 always pass 1 as the third argument and 5 or 6 as the channel
        ' position.
        dateiauswahlwave(lsr_src, lsr_src_chk, 1, 5)
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        dateiauswahlwave(rsr_src, rsr_src_chk, 1, 6)
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' Mixed argument types are passed here: the string "1", the integer 0 and an empty string.
        ' They depend on implicit conversion to whatever parameter types ordnerauswahl declares,
        ' and no check control is supplied.
        ordnerauswahl(dcp_dst, "1", 0, "")
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        ' The result goes to the sub_src field. That field and this button are only enabled in
        ' load when feature(4) is "1".
        dateiauswahlxml(sub_src, sub_src_chk)
    End Sub

    Private Sub cmd_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_cancel.Click
        ' Closes the form without calling errorcheck or reading any field.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs once when the form loads. The order matters: the position is restored first, the
    ''' optional check may close the form, then clearfields resets the inputs before any
    ''' feature-gated control is enabled, and the language switch comes last.
    ''' </summary>
    Private Sub _2dfilm_load() Handles Me.Load
        ' The position comes from the a2dfilmPosition user setting. Whatever that setting holds is
        ' applied as the form's Location.
        Me.Location = My.Settings.a2dfilmPosition
        ' The database and chain checks only run when Main.dcp_sign is exactly 1; any other value
        ' skips them.
        If Main.dcp_sign = 1 Then
            ' A non-zero result from check_database leads to the else branch. That branch shows
            ' message 67 and closes the form, the same outcome as a failed checkchain.
            If dbhandler.check_database() = 0 Then
                ' checkchain is only consulted after the database check returns 0. Any non-zero
                ' return is treated as failure.
                If Main.checkchain() <> 0 Then
                    MsgBox(Main.getmsg(67, ""))
                    Me.Close()
                End If
            Else
                MsgBox(Main.getmsg(67, ""))
                Me.Close()
            End If
        End If
        ' Clears the inputs before the enable steps below. Those steps only ever set Enabled to
        ' True, so a control that clearfields or the designer leaves disabled stays disabled
        ' unless a flag unlocks it.
        clearfields()
        ' Every feature test compares the array entry with the string "1" and also requires
        ' Main.professional = 1. A feature value of "1" without the professional flag still leaves
        ' the control disabled.
        If Main.professional = 1 And Main.feature(1) = "1" Then enc_box.Enabled = True
        ' feature(3) unlocks one consistent block of controls. That block is the t_lbsr/t_rbsr
        ' labels and the lbsr_src/rbsr_src fields for suffixes none and 2 to 9, their paired
        ' buttons, and atmos_active.
        If Main.professional = 1 And Main.feature(3) = "1" Then
            t_lbsr.Enabled = True
            t_rbsr.Enabled = True
            lbsr_src.Enabled = True
            rbsr_src.Enabled = True
            Button9.Enabled = True
            Button10.Enabled = True

            Button15.Enabled = True
            Button14.Enabled = True

            Button25.Enabled = True
            Button24.Enabled = True

            Button35.Enabled = True
            Button34.Enabled = True

            Button45.Enabled = True
            Button44.Enabled = True

            Button55.Enabled = True
            Button54.Enabled = True

            Button65.Enabled = True
            Button64.Enabled = True

            Button75.Enabled = True
            Button74.Enabled = True

            Button85.Enabled = True
            Button84.Enabled = True

            t_lbsr2.Enabled = True
            t_rbsr2.Enabled = True
            lbsr_src2.Enabled = True
            rbsr_src2.Enabled = True

            t_lbsr3.Enabled = True
            t_rbsr3.Enabled = True
            lbsr_src3.Enabled = True
            rbsr_src3.Enabled = True

            t_lbsr4.Enabled = True
            t_rbsr4.Enabled = True
            lbsr_src4.Enabled = True
            rbsr_src4.Enabled = True

            t_lbsr5.Enabled = True
            t_rbsr5.Enabled = True
            lbsr_src5.Enabled = True
            rbsr_src5.Enabled = True

            t_lbsr6.Enabled = True
            t_rbsr6.Enabled = True
            lbsr_src6.Enabled = True
            rbsr_src6.Enabled = True

            t_lbsr7.Enabled = True
            t_rbsr7.Enabled = True
            lbsr_src7.Enabled = True
            rbsr_src7.Enabled = True

            t_lbsr8.Enabled = True
            t_rbsr8.Enabled = True
            lbsr_src8.Enabled = True
            rbsr_src8.Enabled = True

            t_lbsr9.Enabled = True
            t_rbsr9.Enabled = True
            lbsr_src9.Enabled = True
            rbsr_src9.Enabled = True

            ' atmos_active is enabled in the same flag block as the extra channel fields, so it
            ' cannot be enabled while those stay locked.
            atmos_active.Enabled = True
        End If

        ' feature(4) unlocks the subtitle labels and sub_src fields for all nine suffixes,
        ' together with Button11, Button12 and the Button22 to Button82 group.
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
            sub_src2.Enabled = True

            Labelsubtitel3.Enabled = True
            sub_src3.Enabled = True

            Labelsubtitel4.Enabled = True
            sub_src4.Enabled = True

            Labelsubtitel5.Enabled = True
            sub_src5.Enabled = True

            Labelsubtitel6.Enabled = True
            sub_src6.Enabled = True

            Labelsubtitel7.Enabled = True
            sub_src7.Enabled = True

            Labelsubtitel8.Enabled = True
            sub_src8.Enabled = True

            Labelsubtitel9.Enabled = True
            sub_src9.Enabled = True
        End If


        ' feature(5) enables the reel2aktiv to reel9aktiv controls. No reel1 control is touched,
        ' so the first set is not switched by this flag.
        If Main.professional = 1 And Main.feature(5) = "1" Then
            reel2aktiv.Enabled = True
            reel3aktiv.Enabled = True
            reel4aktiv.Enabled = True
            reel5aktiv.Enabled = True
            reel6aktiv.Enabled = True
            reel7aktiv.Enabled = True
            reel8aktiv.Enabled = True
            reel9aktiv.Enabled = True
        End If
        ' A language value of 0 leaves the designer text untouched. Higher values are shifted down
        ' by one before being passed, so language 1 maps to index 0 and language 3 to index 2.
        If Main.language > 0 Then ChangeLanguage(Main.language - 1)
    End Sub

    ''' <summary>
    ''' Restricts enc_key to hexadecimal digits plus Backspace. Setting e.Handled to True stops the
    ''' character from reaching the text box.
    ''' </summary>
    Private Sub enc_key_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles enc_key.KeyPress
        ' Asc gives the character code used in the range checks below. Any character outside plain
        ' ASCII yields a code outside the accepted ranges and is blocked.
        Dim intKeyChar As Integer = Asc(e.KeyChar)

        ' The accepted codes are 48 to 57 for '0' to '9', 97 to 102 for 'a' to 'f', 65 to 70 for
        ' 'A' to 'F', and 8 for Backspace. For example, 'G' is 71 and is rejected, while 'c' is 99
        ' and passes.
        If (intKeyChar >= 48 AndAlso intKeyChar <= 57) _
      OrElse (intKeyChar >= 97 AndAlso intKeyChar <= 102) _
      OrElse (intKeyChar >= 65 AndAlso intKeyChar <= 70) _
      OrElse intKeyChar = 8 Then 'akzeptierte Zeichen
            'OK 

        Else
            ' Rejected characters are swallowed silently, with no message or beep raised by this
            ' code.
            e.Handled = True 'blocken
        End If
    End Sub

    ''' <summary>
    ''' The digit-only filter starts here and is repeated for every pic_start, pic_duration,
    ''' snd_start and snd_duration box. Only codes 48 to 57 and Backspace (8) pass.
    ''' </summary>
    Private Sub pic_start_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_start.KeyPress
        Dim intKeyChar As Integer = Asc(e.KeyChar)

        ' Example: typing '5' gives 53 and is accepted, while '-' (45), ',' (44) and '.' (46) are
        ' blocked. The box therefore takes only non-negative whole numbers, typed key by key.
        If (intKeyChar >= 48 AndAlso intKeyChar <= 57) _
           OrElse intKeyChar = 8 Then 'akzeptierte Zeichen
            'OK 
        Else
            e.Handled = True 'blocken
        End If

    End Sub

    ''' <summary>
    ''' pic_duration uses the same digit and Backspace rule as pic_start, so both are entered as
    ''' plain unsigned integers.
    ''' </summary>
    Private Sub pic_duration_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_duration.KeyPress

        Dim intKeyChar As Integer = Asc(e.KeyChar)

        If (intKeyChar >= 48 AndAlso intKeyChar <= 57) _
           OrElse intKeyChar = 8 Then 'akzeptierte Zeichen
            'OK 
        Else
            e.Handled = True 'blocken
        End If
    End Sub

    ''' <summary>
    ''' snd_start follows the same rule. Enter (13) and Tab are not in the accepted set, so they are
    ''' also suppressed for this box.
    ''' </summary>
    Private Sub snd_start_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_start.KeyPress

        Dim intKeyChar As Integer = Asc(e.KeyChar)

        If (intKeyChar >= 48 AndAlso intKeyChar <= 57) _
                 OrElse intKeyChar = 8 Then 'akzeptierte Zeichen
            'OK 
        Else
            e.Handled = True 'blocken
        End If
    End Sub

    ''' <summary>
    ''' snd_duration completes the first set of four numeric boxes, which have no suffix. Each box
    ''' in the set applies the identical filter through its own handler.
    ''' </summary>
    Private Sub snd_duration_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_duration.KeyPress

        Dim intKeyChar As Integer = Asc(e.KeyChar)

        If (intKeyChar >= 48 AndAlso intKeyChar <= 57) _
            OrElse intKeyChar = 8 Then 'akzeptierte Zeichen
            'OK 
        Else
            e.Handled = True 'blocken
        End If
    End Sub

    ''' <summary>
    ''' The set with suffix 2 starts here, using the same four kinds of box and the same digit-only
    ''' check. A change to the accepted characters has to be made in every one of these handlers
    ''' separately.
    ''' </summary>
    Private Sub pic_start2_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_start2.KeyPress
        Dim intKeyChar As Integer = Asc(e.KeyChar)

        If (intKeyChar >= 48 AndAlso intKeyChar <= 57) _
           OrElse intKeyChar = 8 Then 'akzeptierte Zeichen
            'OK 
        Else
            e.Handled = True 'blocken
        End If
    End Sub

    ''' <summary>
    ''' pic_duration2 accepts only '0' to '9' and Backspace, just like the first set.
    ''' </summary>
    Private Sub pic_duration2_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_duration2.KeyPress
        Dim intKeyChar As Integer = Asc(e.KeyChar)

        If (intKeyChar >= 48 AndAlso intKeyChar <= 57) _
           OrElse intKeyChar = 8 Then 'akzeptierte Zeichen
            'OK 
        Else
            e.Handled = True 'blocken
        End If
    End Sub

    ''' <summary>
    ''' For snd_start2, a key such as 'x' (120) falls outside 48 to 57 and is not 8, so the handler
    ''' marks it handled and the character is dropped.
    ''' </summary>
    Private Sub snd_start2_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_start2.KeyPress
        Dim intKeyChar As Integer = Asc(e.KeyChar)

        If (intKeyChar >= 48 AndAlso intKeyChar <= 57) _
           OrElse intKeyChar = 8 Then 'akzeptierte Zeichen
            'OK 
        Else
            e.Handled = True 'blocken
        End If
    End Sub

    ''' <summary>
    ''' snd_duration2 closes the suffix-2 set with the same rule.
    ''' </summary>
    Private Sub snd_duration2_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_duration2.KeyPress
        Dim intKeyChar As Integer = Asc(e.KeyChar)

        If (intKeyChar >= 48 AndAlso intKeyChar <= 57) _
           OrElse intKeyChar = 8 Then 'akzeptierte Zeichen
            'OK 
        Else
            e.Handled = True 'blocken
        End If
    End Sub

    ''' <summary>
    ''' The suffix-3 set starts here and behaves the same as the earlier ones, accepting digits and
    ''' Backspace only.
    ''' </summary>
    Private Sub pic_start3_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_start3.KeyPress

        Dim intKeyChar As Integer = Asc(e.KeyChar)

        If (intKeyChar >= 48 AndAlso intKeyChar <= 57) _
           OrElse intKeyChar = 8 Then 'akzeptierte Zeichen
            'OK 
        Else
            e.Handled = True 'blocken
        End If
    End Sub

    ''' <summary>
    ''' pic_duration3 applies the unsigned-integer key filter.
    ''' </summary>
    Private Sub pic_duration3_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_duration3.KeyPress

        Dim intKeyChar As Integer = Asc(e.KeyChar)

        If (intKeyChar >= 48 AndAlso intKeyChar <= 57) _
           OrElse intKeyChar = 8 Then 'akzeptierte Zeichen
            'OK 
        Else
            e.Handled = True 'blocken
        End If
    End Sub

    ''' <summary>
    ''' snd_start3 uses the same filter, so a space (32) is rejected.
    ''' </summary>
    Private Sub snd_start3_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_start3.KeyPress

        Dim intKeyChar As Integer = Asc(e.KeyChar)

        If (intKeyChar >= 48 AndAlso intKeyChar <= 57) _
                 OrElse intKeyChar = 8 Then 'akzeptierte Zeichen
            'OK 
        Else
            e.Handled = True 'blocken
        End If
    End Sub

    ''' <summary>
    ''' snd_duration3 ends the suffix-3 set.
    ''' </summary>
    Private Sub snd_duration3_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_duration3.KeyPress
        Dim intKeyChar As Integer = Asc(e.KeyChar)

        If (intKeyChar >= 48 AndAlso intKeyChar <= 57) _
           OrElse intKeyChar = 8 Then 'akzeptierte Zeichen
            'OK 
        Else
            e.Handled = True 'blocken
        End If
    End Sub

    ''' <summary>
    ''' The suffix-4 set starts here with the unchanged digit and Backspace filter.
    ''' </summary>
    Private Sub pic_start4_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_start4.KeyPress

        Dim intKeyChar As Integer = Asc(e.KeyChar)

        If (intKeyChar >= 48 AndAlso intKeyChar <= 57) _
           OrElse intKeyChar = 8 Then 'akzeptierte Zeichen
            'OK 
        Else
            e.Handled = True 'blocken
        End If
    End Sub

    ''' <summary>
    ''' pic_duration4 blocks every character except '0' to '9' and Backspace.
    ''' </summary>
    Private Sub pic_duration4_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_duration4.KeyPress

        Dim intKeyChar As Integer = Asc(e.KeyChar)

        If (intKeyChar >= 48 AndAlso intKeyChar <= 57) _
           OrElse intKeyChar = 8 Then 'akzeptierte Zeichen
            'OK 
        Else
            e.Handled = True 'blocken
        End If
    End Sub

    ''' <summary>
    ''' For snd_start4, typing '0' (48) and '9' (57) sit exactly on the accepted bounds and both
    ''' pass.
    ''' </summary>
    Private Sub snd_start4_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_start4.KeyPress

        Dim intKeyChar As Integer = Asc(e.KeyChar)

        If (intKeyChar >= 48 AndAlso intKeyChar <= 57) _
                 OrElse intKeyChar = 8 Then 'akzeptierte Zeichen
            'OK 
        Else
            e.Handled = True 'blocken
        End If
    End Sub

    ''' <summary>
    ''' snd_duration4 ends the suffix-4 set.
    ''' </summary>
    Private Sub snd_duration4_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_duration4.KeyPress
        Dim intKeyChar As Integer = Asc(e.KeyChar)

        If (intKeyChar >= 48 AndAlso intKeyChar <= 57) _
           OrElse intKeyChar = 8 Then 'akzeptierte Zeichen
            'OK 
        Else
            e.Handled = True 'blocken
        End If
    End Sub

    ''' <summary>
    ''' The suffix-5 set starts here. Its handlers mirror the earlier sets line for line.
    ''' </summary>
    Private Sub pic_start5_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_start5.KeyPress


        Dim intKeyChar As Integer = Asc(e.KeyChar)

        If (intKeyChar >= 48 AndAlso intKeyChar <= 57) _
           OrElse intKeyChar = 8 Then 'akzeptierte Zeichen
            'OK 
        Else
            e.Handled = True 'blocken
        End If
    End Sub

    ''' <summary>
    ''' pic_duration5 takes digits and Backspace only.
    ''' </summary>
    Private Sub pic_duration5_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_duration5.KeyPress

        Dim intKeyChar As Integer = Asc(e.KeyChar)

        If (intKeyChar >= 48 AndAlso intKeyChar <= 57) _
           OrElse intKeyChar = 8 Then 'akzeptierte Zeichen
            'OK 
        Else
            e.Handled = True 'blocken
        End If
    End Sub

    ''' <summary>
    ''' snd_start5 rejects letters, signs and separators by leaving them outside the accepted code
    ''' ranges.
    ''' </summary>
    Private Sub snd_start5_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_start5.KeyPress

        Dim intKeyChar As Integer = Asc(e.KeyChar)

        If (intKeyChar >= 48 AndAlso intKeyChar <= 57) _
                 OrElse intKeyChar = 8 Then 'akzeptierte Zeichen
            'OK 
        Else
            e.Handled = True 'blocken
        End If
    End Sub

    ''' <summary>
    ''' snd_duration5 ends the suffix-5 set.
    ''' </summary>
    Private Sub snd_duration5_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_duration5.KeyPress
        Dim intKeyChar As Integer = Asc(e.KeyChar)

        If (intKeyChar >= 48 AndAlso intKeyChar <= 57) _
           OrElse intKeyChar = 8 Then 'akzeptierte Zeichen
            'OK 
        Else
            e.Handled = True 'blocken
        End If
    End Sub

    ''' <summary>
    ''' The suffix-6 set starts here with the same filter.
    ''' </summary>
    Private Sub pic_start6_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_start6.KeyPress

        Dim intKeyChar As Integer = Asc(e.KeyChar)

        If (intKeyChar >= 48 AndAlso intKeyChar <= 57) _
           OrElse intKeyChar = 8 Then 'akzeptierte Zeichen
            'OK 
        Else
            e.Handled = True 'blocken
        End If
    End Sub

    ''' <summary>
    ''' pic_duration6 uses the unsigned-integer key filter.
    ''' </summary>
    Private Sub pic_duration6_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_duration6.KeyPress

        Dim intKeyChar As Integer = Asc(e.KeyChar)

        If (intKeyChar >= 48 AndAlso intKeyChar <= 57) _
           OrElse intKeyChar = 8 Then 'akzeptierte Zeichen
            'OK 
        Else
            e.Handled = True 'blocken
        End If
    End Sub

    ''' <summary>
    ''' snd_start6 blocks a decimal point (46) the same way it blocks letters.
    ''' </summary>
    Private Sub snd_start6_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_start6.KeyPress

        Dim intKeyChar As Integer = Asc(e.KeyChar)

        If (intKeyChar >= 48 AndAlso intKeyChar <= 57) _
                 OrElse intKeyChar = 8 Then 'akzeptierte Zeichen
            'OK 
        Else
            e.Handled = True 'blocken
        End If
    End Sub

    ''' <summary>
    ''' snd_duration6 ends the suffix-6 set.
    ''' </summary>
    Private Sub snd_duration6_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_duration6.KeyPress
        Dim intKeyChar As Integer = Asc(e.KeyChar)

        If (intKeyChar >= 48 AndAlso intKeyChar <= 57) _
           OrElse intKeyChar = 8 Then 'akzeptierte Zeichen
            'OK 
        Else
            e.Handled = True 'blocken
        End If
    End Sub

    ''' <summary>
    ''' The suffix-7 set starts here with the same digit and Backspace rule.
    ''' </summary>
    Private Sub pic_start7_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_start7.KeyPress

        Dim intKeyChar As Integer = Asc(e.KeyChar)

        If (intKeyChar >= 48 AndAlso intKeyChar <= 57) _
           OrElse intKeyChar = 8 Then 'akzeptierte Zeichen
            'OK 
        Else
            e.Handled = True 'blocken
        End If
    End Sub

    ''' <summary>
    ''' pic_duration7 uses the same check as every other duration box.
    ''' </summary>
    Private Sub pic_duration7_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_duration7.KeyPress

        Dim intKeyChar As Integer = Asc(e.KeyChar)

        If (intKeyChar >= 48 AndAlso intKeyChar <= 57) _
           OrElse intKeyChar = 8 Then 'akzeptierte Zeichen
            'OK 
        Else
            e.Handled = True 'blocken
        End If
    End Sub

    ''' <summary>
    ''' snd_start7 accepts '3' (51) and drops '+' (43).
    ''' </summary>
    Private Sub snd_start7_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_start7.KeyPress

        Dim intKeyChar As Integer = Asc(e.KeyChar)

        If (intKeyChar >= 48 AndAlso intKeyChar <= 57) _
                 OrElse intKeyChar = 8 Then 'akzeptierte Zeichen
            'OK 
        Else
            e.Handled = True 'blocken
        End If
    End Sub

    ''' <summary>
    ''' snd_duration7 ends the suffix-7 set.
    ''' </summary>
    Private Sub snd_duration7_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_duration7.KeyPress

        Dim intKeyChar As Integer = Asc(e.KeyChar)

        If (intKeyChar >= 48 AndAlso intKeyChar <= 57) _
                 OrElse intKeyChar = 8 Then 'akzeptierte Zeichen
            'OK 
        Else
            e.Handled = True 'blocken
        End If
    End Sub

    ''' <summary>
    ''' The suffix-8 set starts here with the unchanged filter.
    ''' </summary>
    Private Sub pic_start8_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_start8.KeyPress

        Dim intKeyChar As Integer = Asc(e.KeyChar)

        If (intKeyChar >= 48 AndAlso intKeyChar <= 57) _
           OrElse intKeyChar = 8 Then 'akzeptierte Zeichen
            'OK 
        Else
            e.Handled = True 'blocken
        End If
    End Sub

    ''' <summary>
    ''' pic_duration8 takes digits and Backspace only.
    ''' </summary>
    Private Sub pic_duration8_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_duration8.KeyPress

        Dim intKeyChar As Integer = Asc(e.KeyChar)

        If (intKeyChar >= 48 AndAlso intKeyChar <= 57) _
           OrElse intKeyChar = 8 Then 'akzeptierte Zeichen
            'OK 
        Else
            e.Handled = True 'blocken
        End If
    End Sub

    ''' <summary>
    ''' snd_start8 applies the same key filter.
    ''' </summary>
    Private Sub snd_start8_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_start8.KeyPress

        Dim intKeyChar As Integer = Asc(e.KeyChar)

        If (intKeyChar >= 48 AndAlso intKeyChar <= 57) _
                 OrElse intKeyChar = 8 Then 'akzeptierte Zeichen
            'OK 
        Else
            e.Handled = True 'blocken
        End If
    End Sub

    ''' <summary>
    ''' snd_duration8 ends the suffix-8 set.
    ''' </summary>
    Private Sub snd_duration8_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_duration8.KeyPress

        Dim intKeyChar As Integer = Asc(e.KeyChar)

        If (intKeyChar >= 48 AndAlso intKeyChar <= 57) _
                 OrElse intKeyChar = 8 Then 'akzeptierte Zeichen
            'OK 
        Else
            e.Handled = True 'blocken
        End If
    End Sub

    ''' <summary>
    ''' pic_start9 gets the same digit and Backspace filter as every other start box. Its accepted
    ''' range stays 48 to 57 plus code 8.
    ''' </summary>
    Private Sub pic_start9_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_start9.KeyPress

        Dim intKeyChar As Integer = Asc(e.KeyChar)

        If (intKeyChar >= 48 AndAlso intKeyChar <= 57) _
           OrElse intKeyChar = 8 Then 'akzeptierte Zeichen
            'OK 
        Else
            e.Handled = True 'blocken
        End If
    End Sub


End Class
