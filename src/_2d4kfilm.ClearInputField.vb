' Clearing an input element resets everything tied to it: the field's text and tooltip, then the
' marker control named after the field plus "_chk" in each of the nine sound group boxes and nine
' picture group boxes. A marker in a sound box also frees the field's slot in chanlist, while
' picture markers only lose their image and tag. After that, picress is reset once no picture
' source field holds text, and errorcheck runs last so it sees the cleared state.
Partial Public Class _2d4kfilm
    Inherits System.Windows.Forms.Form

#Region "Eingabe von Daten, Überprüfung und Helligkeitsanpassung + Dateityp ermittlung"
    ''' <summary>
    ''' Löscht die Button-Einstellungen
    ''' </summary>
    ''' <param name="field">Eingabefeld des Elements</param>
    ''' <remarks></remarks>
    Private Sub clear_input_field(field)
        ' The parameter has no declared type, so Clear and Name are bound late at run time, and an
        ' object lacking either fails here rather than at compile time.
        field.clear()
        InfoTT.SetToolTip(field, "")
        ' Markers are matched only among each box's direct child controls by the naming rule field
        ' name plus "_chk", so a field named "x" resets only the control "x_chk", and a marker
        ' nested deeper is not found.
        For Each con In Ton_box.Controls
            If con.Name = field.name & "_chk" Then
                con.image = Nothing
                con.tag = Nothing
                ' The chanlist index comes from getchannelid on the field name, so the entry is
                ' released only when a marker for this field exists in this sound box.
                chanlist(getchannelid(field.name)) = Nothing
            End If
        Next
        For Each con In Ton_box2.Controls
            If con.Name = field.name & "_chk" Then
                con.image = Nothing
                con.tag = Nothing
                chanlist(getchannelid(field.name)) = Nothing
            End If
        Next
        For Each con In Ton_box3.Controls
            If con.Name = field.name & "_chk" Then
                con.image = Nothing
                con.tag = Nothing
                chanlist(getchannelid(field.name)) = Nothing
            End If
        Next
        For Each con In Ton_box4.Controls
            If con.Name = field.name & "_chk" Then
                con.image = Nothing
                con.tag = Nothing
                chanlist(getchannelid(field.name)) = Nothing
            End If
        Next
        For Each con In Ton_box5.Controls
            If con.Name = field.name & "_chk" Then
                con.image = Nothing
                con.tag = Nothing
                chanlist(getchannelid(field.name)) = Nothing
            End If
        Next
        For Each con In Ton_box6.Controls
            If con.Name = field.name & "_chk" Then
                con.image = Nothing
                con.tag = Nothing
                chanlist(getchannelid(field.name)) = Nothing
            End If
        Next
        For Each con In Ton_box7.Controls
            If con.Name = field.name & "_chk" Then
                con.image = Nothing
                con.tag = Nothing
                chanlist(getchannelid(field.name)) = Nothing
            End If
        Next
        For Each con In Ton_box8.Controls
            If con.Name = field.name & "_chk" Then
                con.image = Nothing
                con.tag = Nothing
                chanlist(getchannelid(field.name)) = Nothing
            End If
        Next
        For Each con In Ton_box9.Controls
            If con.Name = field.name & "_chk" Then
                con.image = Nothing
                con.tag = Nothing
                chanlist(getchannelid(field.name)) = Nothing
            End If
        Next
        ' Picture markers are reset the same way, but nothing in chanlist is touched for them.
        For Each con In Bild_box.Controls
            If con.Name = field.name & "_chk" Then
                con.image = Nothing
                con.tag = Nothing
            End If
        Next
        For Each con In Bild_box2.Controls
            If con.Name = field.name & "_chk" Then
                con.image = Nothing
                con.tag = Nothing
            End If
        Next
        For Each con In Bild_box3.Controls
            If con.Name = field.name & "_chk" Then
                con.image = Nothing
                con.tag = Nothing
            End If
        Next
        For Each con In Bild_box4.Controls
            If con.Name = field.name & "_chk" Then
                con.image = Nothing
                con.tag = Nothing
            End If
        Next
        For Each con In Bild_box5.Controls
            If con.Name = field.name & "_chk" Then
                con.image = Nothing
                con.tag = Nothing
            End If
        Next
        For Each con In Bild_box6.Controls
            If con.Name = field.name & "_chk" Then
                con.image = Nothing
                con.tag = Nothing
            End If
        Next
        For Each con In Bild_box7.Controls
            If con.Name = field.name & "_chk" Then
                con.image = Nothing
                con.tag = Nothing
            End If
        Next
        For Each con In Bild_box8.Controls
            If con.Name = field.name & "_chk" Then
                con.image = Nothing
                con.tag = Nothing
            End If
        Next
        For Each con In Bild_box9.Controls
            If con.Name = field.name & "_chk" Then
                con.image = Nothing
                con.tag = Nothing
            End If
        Next
        ' VB And does not short-circuit, so all nine Text values are read, and picress is kept
        ' while any one picture source still has text; clearing one of two filled picture fields
        ' leaves it set.
        If pic_src.Text = "" _
        And pic_src2.Text = "" _
        And pic_src3.Text = "" _
        And pic_src4.Text = "" _
        And pic_src5.Text = "" _
        And pic_src6.Text = "" _
        And pic_src7.Text = "" _
        And pic_src8.Text = "" _
        And pic_src9.Text = "" Then
            picress = Nothing
        End If
        ' Runs after all resets so its check works on the cleared fields, markers and channel
        ' slots.
        errorcheck()
    End Sub
#End Region
End Class
