' Clears one input field and undoes everything tied to it: its tooltip, the indicator control
' named after it in nine Ton_box and nine Bild_box containers, and, for Ton boxes, its chanlist
' entry. When all eighteen left and right picture source texts are empty, picress is also
' released. errorcheck then runs on the reset state.
Partial Public Class _3dfilm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' field is untyped, so calls on it are late-bound and it must provide clear and name at run
    ''' time.
    ''' </summary>
    Private Sub clear_input_field(ByVal field)
        field.clear()
        ' Setting empty tooltip text removes the previous hint shown for this field.
        InfoTT.SetToolTip(field, "")

        ' Indicators are found only by name: a field named "x" pairs with a control named "x_chk".
        ' Only the direct children of each box are searched. A box with no such control is passed
        ' over unchanged.
        For Each check In Ton_box.Controls
            If check.Name = field.name & "_chk" Then
                check.image = Nothing
                check.tag = Nothing
                ' The chanlist entry is zeroed only when a matching indicator is found in a Ton
                ' box. If several boxes hold a match, the same entry is simply set to 0 again.
                chanlist(getchannelid(field.name)) = 0
            End If
        Next

        ' The remaining Ton boxes repeat the same reset. A field may have an indicator in any of
        ' them.
        For Each check In Ton_box2.Controls
            If check.Name = field.name & "_chk" Then
                check.image = Nothing
                check.tag = Nothing
                chanlist(getchannelid(field.name)) = 0
            End If
        Next

        For Each check In Ton_box3.Controls
            If check.Name = field.name & "_chk" Then
                check.image = Nothing
                check.tag = Nothing
                chanlist(getchannelid(field.name)) = 0
            End If
        Next

        For Each check In Ton_box4.Controls
            If check.Name = field.name & "_chk" Then
                check.image = Nothing
                check.tag = Nothing
                chanlist(getchannelid(field.name)) = 0
            End If
        Next

        For Each check In Ton_box5.Controls
            If check.Name = field.name & "_chk" Then
                check.image = Nothing
                check.tag = Nothing
                chanlist(getchannelid(field.name)) = 0
            End If
        Next

        For Each check In Ton_box6.Controls
            If check.Name = field.name & "_chk" Then
                check.image = Nothing
                check.tag = Nothing
                chanlist(getchannelid(field.name)) = 0
            End If
        Next

        For Each check In Ton_box7.Controls
            If check.Name = field.name & "_chk" Then
                check.image = Nothing
                check.tag = Nothing
                chanlist(getchannelid(field.name)) = 0
            End If
        Next

        For Each check In Ton_box8.Controls
            If check.Name = field.name & "_chk" Then
                check.image = Nothing
                check.tag = Nothing
                chanlist(getchannelid(field.name)) = 0
            End If
        Next

        For Each check In Ton_box9.Controls
            If check.Name = field.name & "_chk" Then
                check.image = Nothing
                check.tag = Nothing
                chanlist(getchannelid(field.name)) = 0
            End If
        Next


        ' Bild box indicators lose their image and tag, but no chanlist entry is touched here.
        For Each check In Bild_box.Controls
            If check.Name = field.name & "_chk" Then
                check.image = Nothing
                check.tag = Nothing
            End If
        Next

        For Each check In Bild_box2.Controls
            If check.Name = field.name & "_chk" Then
                check.image = Nothing
                check.tag = Nothing
            End If
        Next

        For Each check In Bild_box3.Controls
            If check.Name = field.name & "_chk" Then
                check.image = Nothing
                check.tag = Nothing
            End If
        Next

        For Each check In Bild_box4.Controls
            If check.Name = field.name & "_chk" Then
                check.image = Nothing
                check.tag = Nothing
            End If
        Next

        For Each check In Bild_box5.Controls
            If check.Name = field.name & "_chk" Then
                check.image = Nothing
                check.tag = Nothing
            End If
        Next

        For Each check In Bild_box6.Controls
            If check.Name = field.name & "_chk" Then
                check.image = Nothing
                check.tag = Nothing
            End If
        Next

        For Each check In Bild_box7.Controls
            If check.Name = field.name & "_chk" Then
                check.image = Nothing
                check.tag = Nothing
            End If
        Next

        For Each check In Bild_box8.Controls
            If check.Name = field.name & "_chk" Then
                check.image = Nothing
                check.tag = Nothing
            End If
        Next

        For Each check In Bild_box9.Controls
            If check.Name = field.name & "_chk" Then
                check.image = Nothing
                check.tag = Nothing
            End If
        Next


        ' All eighteen texts must be empty, for example after clearing the last filled source,
        ' before picress is set to Nothing. One filled field on either side keeps it.
        If picl_src.Text = "" And picl_src2.Text = "" And picl_src3.Text = "" And picl_src4.Text = "" And picl_src5.Text = "" And picl_src6.Text = "" And picl_src7.Text = "" And picl_src8.Text = "" And picl_src9.Text = "" And picr_src.Text = "" And picr_src2.Text = "" And picr_src3.Text = "" And picr_src4.Text = "" And picr_src5.Text = "" And picr_src6.Text = "" And picr_src7.Text = "" And picr_src8.Text = "" And picr_src9.Text = "" Then
            picress = Nothing
        End If

        ' This runs last, so it sees the cleared field, indicators, chanlist and picress.
        errorcheck()

    End Sub

End Class
