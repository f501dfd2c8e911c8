' Clears one input field and every link to it. It empties the field and its tooltip, then scans
' the nine Ton boxes and nine Bild boxes for controls named after the field plus "_chk" and drops
' their image and Tag. For Ton matches it also zeroes the field's slot in chanlist, found through
' getchannelid. errorcheck runs last, so it sees the form after every box and chanlist have been
' updated.
Partial Public Class mpeg2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' field is untyped and late bound, so it must expose clear() and a name at run time; its name
    ''' must follow the same pattern as the "_chk" controls for any box to match.
    ''' </summary>
    Private Sub clear_input_field(ByVal field)
        'This Function removes the image from clicked button and removes the path stored in Tag

        field.clear()
        ' An empty string as the tooltip text removes the hint shown for this field.
        InfoTT.SetToolTip(field, "")

        ' Matching is by name alone, so a field "c_src2" matches only a control named
        ' "c_src2_chk"; a box with no such control is left as it is.
        For Each tonItem In Ton_box.Controls
            If tonItem.Name = field.name & "_chk" Then
                tonItem.image = Nothing
                tonItem.tag = Nothing
                ' The slot comes from the field name: for "c_src2", getchannelid gives (2 - 1) * 8
                ' + 3 = 11, so chanlist(11) becomes 0. A name it cannot map gives 0, so
                ' chanlist(0) is the slot written.
                chanlist(getchannelid(field.name)) = 0

            End If
        Next
        ' Boxes 2 to 9 repeat the same steps. A control with that name found in several boxes is
        ' cleared in each of them, and the same chanlist slot is zeroed again.
        For Each tonItem2 In Ton_box2.Controls
            If tonItem2.Name = field.name & "_chk" Then
                tonItem2.image = Nothing
                tonItem2.tag = Nothing
                chanlist(getchannelid(field.name)) = 0

            End If
        Next
        For Each tonItem3 In Ton_box3.Controls
            If tonItem3.Name = field.name & "_chk" Then
                tonItem3.image = Nothing
                tonItem3.tag = Nothing
                chanlist(getchannelid(field.name)) = 0

            End If
        Next
        For Each tonItem4 In Ton_box4.Controls
            If tonItem4.Name = field.name & "_chk" Then
                tonItem4.image = Nothing
                tonItem4.tag = Nothing
                chanlist(getchannelid(field.name)) = 0

            End If
        Next
        For Each tonItem5 In Ton_box5.Controls
            If tonItem5.Name = field.name & "_chk" Then
                tonItem5.image = Nothing
                tonItem5.tag = Nothing
                chanlist(getchannelid(field.name)) = 0

            End If
        Next
        For Each tonItem6 In Ton_box6.Controls
            If tonItem6.Name = field.name & "_chk" Then
                tonItem6.image = Nothing
                tonItem6.tag = Nothing
                chanlist(getchannelid(field.name)) = 0

            End If
        Next
        For Each tonItem7 In Ton_box7.Controls
            If tonItem7.Name = field.name & "_chk" Then
                tonItem7.image = Nothing
                tonItem7.tag = Nothing
                chanlist(getchannelid(field.name)) = 0

            End If
        Next
        For Each tonItem8 In Ton_box8.Controls
            If tonItem8.Name = field.name & "_chk" Then
                tonItem8.image = Nothing
                tonItem8.tag = Nothing
                chanlist(getchannelid(field.name)) = 0

            End If
        Next
        For Each tonItem9 In Ton_box9.Controls
            If tonItem9.Name = field.name & "_chk" Then
                tonItem9.image = Nothing
                tonItem9.tag = Nothing
                chanlist(getchannelid(field.name)) = 0

            End If
        Next
        ' Bild boxes get the same image and Tag reset, but chanlist is left alone, since only Ton
        ' fields are counted as channels here.
        For Each bildItem In Bild_box.Controls
            If bildItem.Name = field.name & "_chk" Then
                bildItem.image = Nothing
                bildItem.tag = Nothing
            End If
        Next
        For Each bildItem2 In Bild_box2.Controls
            If bildItem2.Name = field.name & "_chk" Then
                bildItem2.image = Nothing
                bildItem2.tag = Nothing
            End If
        Next
        For Each bildItem3 In Bild_box3.Controls
            If bildItem3.Name = field.name & "_chk" Then
                bildItem3.image = Nothing
                bildItem3.tag = Nothing
            End If
        Next
        For Each bildItem4 In Bild_box4.Controls
            If bildItem4.Name = field.name & "_chk" Then
                bildItem4.image = Nothing
                bildItem4.tag = Nothing
            End If
        Next
        For Each bildItem5 In Bild_box5.Controls
            If bildItem5.Name = field.name & "_chk" Then
                bildItem5.image = Nothing
                bildItem5.tag = Nothing
            End If
        Next
        For Each bildItem6 In Bild_box6.Controls
            If bildItem6.Name = field.name & "_chk" Then
                bildItem6.image = Nothing
                bildItem6.tag = Nothing
            End If
        Next
        For Each bildItem7 In Bild_box7.Controls
            If bildItem7.Name = field.name & "_chk" Then
                bildItem7.image = Nothing
                bildItem7.tag = Nothing
            End If
        Next
        For Each bildItem8 In Bild_box8.Controls
            If bildItem8.Name = field.name & "_chk" Then
                bildItem8.image = Nothing
                bildItem8.tag = Nothing
            End If
        Next
        For Each bildItem9 In Bild_box9.Controls
            If bildItem9.Name = field.name & "_chk" Then
                bildItem9.image = Nothing
                bildItem9.tag = Nothing
            End If
        Next

        errorcheck()

    End Sub

    ''' <summary>
    ''' The channel identifier of a sound field, numbered as in the film forms: (reel - 1) * 8 +
    ''' position, with l=1, r=2, c=3, lfe=4, lsr=5, rsr=6, lbsr=7, rbsr=8; any other name gives 0.
    ''' </summary>
    Public Function getchannelid(ByVal channame As String) As Integer
        ' Split keeps the text before "_src", and IndexOf returns -1 when it is not found, so
        ' adding 1 makes "not found" become 0. For example, "lfe_src3" gives prefix "lfe" at index
        ' 3, so position is 4.
        Dim position As Integer = Array.IndexOf(New String() {"l", "r", "c", "lfe", "lsr", "rsr", "lbsr", "rbsr"}, Split(channame, "_src")(0)) + 1
        ' A name without "_src", such as "l", still finds a position of 1 but returns 0 here.
        If position = 0 Or InStr(channame, "_src") = 0 Then Return 0
        ' Mid skips the four characters of "_src", and Val reads the leading digits of the rest,
        ' so "lfe_src3" gives (3 - 1) * 8 + 4 = 20. An empty suffix reads as 0, so "l_src" gives
        ' -7.
        Return (Val(Mid(channame, InStr(channame, "_src") + 4) & "") - 1) * 8 + position
    End Function

End Class
