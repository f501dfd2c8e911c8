' Empties one input control and undoes everything tied to it, then re-runs errorcheck. The control
' is late-bound, so its members are resolved at run time. Its companion is found by name: the
' control whose Name is the field's name plus "_chk", searched in nine Ton_box panels and nine
' Bild_box panels. A Ton_box match also zeroes the field's chanlist slot. A Bild_box match does
' not. Once all nine pic_src fields are empty, picress is dropped.
Imports ImageMagick
Partial Public Class _2dfilm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The field must expose Clear and Name, or the late-bound calls fail at run time.
    ''' </summary>
    Private Sub clear_input_field(ByVal field)

        field.clear()

        ' Setting the tooltip to an empty string removes the hint that was stored for this field.
        InfoTT.SetToolTip(field, "")

        ' Every panel is scanned in full, even after a match. For example, if field is pic_src, a
        ' control named pic_src_chk in any panel is reset.
        For Each a In Ton_box.Controls
            If a.Name = field.name & "_chk" Then

                a.image = Nothing
                a.tag = Nothing
                ' The chanlist slot is reset only when a companion sits in a Ton_box. A field with
                ' no such companion leaves chanlist unchanged.
                chanlist(getchannelid(field.name)) = 0
            End If
        Next

        For Each a In Ton_box2.Controls
            If a.Name = field.name & "_chk" Then

                a.image = Nothing
                a.tag = Nothing
                chanlist(getchannelid(field.name)) = 0
            End If
        Next

        For Each a In Ton_box3.Controls
            If a.Name = field.name & "_chk" Then

                a.image = Nothing
                a.tag = Nothing
                chanlist(getchannelid(field.name)) = 0
            End If
        Next

        For Each a In Ton_box4.Controls
            If a.Name = field.name & "_chk" Then

                a.image = Nothing
                a.tag = Nothing
                chanlist(getchannelid(field.name)) = 0
            End If
        Next

        For Each a In Ton_box5.Controls
            If a.Name = field.name & "_chk" Then

                a.image = Nothing
                a.tag = Nothing
                chanlist(getchannelid(field.name)) = 0
            End If
        Next

        For Each a In Ton_box6.Controls
            If a.Name = field.name & "_chk" Then

                a.image = Nothing
                a.tag = Nothing
                chanlist(getchannelid(field.name)) = 0
            End If
        Next

        For Each a In Ton_box7.Controls
            If a.Name = field.name & "_chk" Then

                a.image = Nothing
                a.tag = Nothing
                chanlist(getchannelid(field.name)) = 0
            End If
        Next

        For Each a In Ton_box8.Controls
            If a.Name = field.name & "_chk" Then

                a.image = Nothing
                a.tag = Nothing
                chanlist(getchannelid(field.name)) = 0
            End If
        Next

        For Each a In Ton_box9.Controls
            If a.Name = field.name & "_chk" Then

                a.image = Nothing
                a.tag = Nothing
                chanlist(getchannelid(field.name)) = 0
            End If
        Next

        ' The Bild_box loops reset the image and tag the same way but leave chanlist alone.
        For Each a In Bild_box.Controls
            If a.Name = field.name & "_chk" Then

                a.image = Nothing
                a.tag = Nothing
            End If
        Next

        For Each a In Bild_box2.Controls
            If a.Name = field.name & "_chk" Then

                a.image = Nothing
                a.tag = Nothing
            End If
        Next

        For Each a In Bild_box3.Controls
            If a.Name = field.name & "_chk" Then

                a.image = Nothing
                a.tag = Nothing
            End If
        Next

        For Each a In Bild_box4.Controls
            If a.Name = field.name & "_chk" Then

                a.image = Nothing
                a.tag = Nothing
            End If
        Next

        For Each a In Bild_box5.Controls
            If a.Name = field.name & "_chk" Then

                a.image = Nothing
                a.tag = Nothing
            End If
        Next

        For Each a In Bild_box6.Controls
            If a.Name = field.name & "_chk" Then

                a.image = Nothing
                a.tag = Nothing
            End If
        Next

        For Each a In Bild_box7.Controls
            If a.Name = field.name & "_chk" Then

                a.image = Nothing
                a.tag = Nothing
            End If
        Next

        For Each a In Bild_box8.Controls
            If a.Name = field.name & "_chk" Then

                a.image = Nothing
                a.tag = Nothing
            End If
        Next

        For Each a In Bild_box9.Controls
            If a.Name = field.name & "_chk" Then

                a.image = Nothing
                a.tag = Nothing
            End If
        Next

        ' This runs after the companions are reset. If any of the nine pic_src fields still holds
        ' text, picress is kept.
        If pic_src.Text = "" And pic_src2.Text = "" And pic_src3.Text = "" And pic_src4.Text = "" And pic_src5.Text = "" And pic_src6.Text = "" And pic_src7.Text = "" And pic_src8.Text = "" And pic_src9.Text = "" Then

            picress = Nothing

        End If

        ' errorcheck is called last, so it sees the cleared field, its reset companions and any
        ' change to picress.
        errorcheck()
    End Sub

End Class
