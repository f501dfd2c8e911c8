' Holds the language, reset, closing and reel-toggle handlers of the mpeg2 form. ChangeLanguage
' reads an XML language file and copies each entry's text onto the control whose Name equals the
' entry's element name, scanning the form and each of its group and tab containers separately.
' clearfields returns the nine reels' picture and sound inputs, the film metadata and the status
' images to empty or default values, and also clears the shared chanlist array. The reelNaktiv
' handlers enable a reel's Bild and Ton boxes only when the box is checked and Main.feature(5) is
' "1". Closing the form stores its position in the user settings.
Imports System.Xml
Imports System.Data.SQLite
Partial Public Class mpeg2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each click overwrites whatever is in enc_key with a new value from Main.rndkey, so a key
    ''' typed by hand is lost without warning.
    ''' </summary>
    Private Sub rand_key_Click(sender As System.Object, e As System.EventArgs) Handles rand_key.Click
        enc_key.Text = Main.rndkey()
    End Sub

    ''' <summary>
    ''' The lang argument is a zero-based index into the child elements of the file's root. Each
    ''' child of the chosen element is one entry: its element name is matched against control names,
    ''' and its inner text becomes the matching control's Text. For example, lang = 1 selects the
    ''' root's second child. An index past the last language makes ChildNodes(lang) return Nothing,
    ''' so the loop header throws.
    ''' </summary>
    Private Sub ChangeLanguage(ByVal lang As Integer)

        Dim xmlrdr As New XmlDocument
        ' Clearing the resolver stops the document from fetching external DTDs or entities that
        ' the language file might reference.
        xmlrdr.XmlResolver = Nothing
        ' The file is re-read from the application's startup folder on every call. A missing or
        ' malformed file throws here, and nothing in this method catches it.
        xmlrdr.Load(Application.StartupPath & "\" & "dcpclanguage.xml")

        Dim r As Integer = 0

        ' The upper bound is evaluated once, so r walks every entry of the selected language
        ' exactly once. The nested loops below then try that entry against each container.
        For r = 0 To xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes.Count - 1

            ' Me.Controls holds only the form's direct children. Controls placed inside group
            ' boxes or tabs are not in it, which is why each container below gets its own scan.
            ' Every control with a matching name is updated, not just the first.
            For Each c As Control In Me.Controls
                If c.Name = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).Name Then
                    c.Text = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).InnerText
                End If
            Next

            ' The same name-matching is repeated for Ton_box and Bild_box 1 to 9. Only their
            ' direct children are reached, so a control nested one level deeper inside these boxes
            ' never receives a translation.
            For Each c As Control In Ton_box.Controls
                If c.Name = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).Name Then
                    c.Text = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).InnerText
                End If
            Next

            For Each c As Control In Bild_box.Controls
                If c.Name = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).Name Then
                    c.Text = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).InnerText
                End If
            Next


            For Each c As Control In Ton_box2.Controls
                If c.Name = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).Name Then
                    c.Text = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).InnerText
                End If
            Next

            For Each c As Control In Bild_box2.Controls
                If c.Name = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).Name Then
                    c.Text = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).InnerText
                End If
            Next

            For Each c As Control In Ton_box3.Controls
                If c.Name = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).Name Then
                    c.Text = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).InnerText
                End If
            Next


            For Each c As Control In Bild_box3.Controls
                If c.Name = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).Name Then
                    c.Text = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).InnerText
                End If
            Next


            For Each c As Control In Ton_box4.Controls
                If c.Name = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).Name Then
                    c.Text = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).InnerText
                End If
            Next


            For Each c As Control In Bild_box4.Controls
                If c.Name = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).Name Then
                    c.Text = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).InnerText
                End If
            Next

            For Each c As Control In Ton_box5.Controls
                If c.Name = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).Name Then
                    c.Text = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).InnerText
                End If
            Next

            For Each c As Control In Bild_box5.Controls
                If c.Name = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).Name Then
                    c.Text = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).InnerText
                End If
            Next

            For Each c As Control In Ton_box6.Controls
                If c.Name = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).Name Then
                    c.Text = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).InnerText
                End If
            Next

            For Each c As Control In Bild_box6.Controls
                If c.Name = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).Name Then
                    c.Text = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).InnerText
                End If
            Next

            For Each c As Control In Ton_box7.Controls
                If c.Name = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).Name Then
                    c.Text = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).InnerText
                End If
            Next

            For Each c As Control In Bild_box7.Controls
                If c.Name = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).Name Then
                    c.Text = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).InnerText
                End If
            Next

            For Each c As Control In Ton_box8.Controls
                If c.Name = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).Name Then
                    c.Text = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).InnerText
                End If
            Next

            For Each c As Control In Bild_box8.Controls
                If c.Name = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).Name Then
                    c.Text = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).InnerText
                End If
            Next

            For Each c As Control In Ton_box9.Controls
                If c.Name = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).Name Then
                    c.Text = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).InnerText
                End If
            Next

            For Each c As Control In Bild_box9.Controls
                If c.Name = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).Name Then
                    c.Text = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).InnerText
                End If
            Next

            ' The playlist, output and enc containers are scanned the same way, and they need
            ' their own loops for the same reason as the reel boxes.
            For Each c As Control In Playlist_box.Controls
                If c.Name = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).Name Then
                    c.Text = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).InnerText
                End If
            Next

            For Each c As Control In out_box.Controls
                If c.Name = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).Name Then
                    c.Text = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).InnerText
                End If
            Next

            For Each c As Control In enc_box.Controls
                If c.Name = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).Name Then
                    c.Text = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).InnerText
                End If
            Next
            ' Only the children of ReelTab1 to ReelTab9 are matched here. A tab's own Text changes
            ' only if the tab sits directly in one of the collections already scanned.
            For Each c As Control In ReelTab1.Controls
                If c.Name = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).Name Then
                    c.Text = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).InnerText
                End If
            Next
            For Each c As Control In ReelTab2.Controls
                If c.Name = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).Name Then
                    c.Text = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).InnerText
                End If
            Next
            For Each c As Control In ReelTab3.Controls
                If c.Name = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).Name Then
                    c.Text = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).InnerText
                End If
            Next
            For Each c As Control In ReelTab4.Controls
                If c.Name = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).Name Then
                    c.Text = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).InnerText
                End If
            Next
            For Each c As Control In ReelTab5.Controls
                If c.Name = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).Name Then
                    c.Text = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).InnerText
                End If
            Next
            For Each c As Control In ReelTab6.Controls
                If c.Name = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).Name Then
                    c.Text = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).InnerText
                End If
            Next
            For Each c As Control In ReelTab7.Controls
                If c.Name = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).Name Then
                    c.Text = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).InnerText
                End If
            Next
            For Each c As Control In ReelTab8.Controls
                If c.Name = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).Name Then
                    c.Text = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).InnerText
                End If
            Next
            For Each c As Control In ReelTab9.Controls
                If c.Name = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).Name Then
                    c.Text = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).InnerText
                End If
            Next

            'mainform updates

            If xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).Name = Me.Name Then
                ' The form is not in any Controls collection it scans, so the title bar is handled
                ' by comparing the entry's name with Me.Name.
                Me.Text = xmlrdr.DocumentElement.ChildNodes(lang).ChildNodes(r).InnerText
            End If


        Next
    End Sub

    ''' <summary>
    ''' Passes the lbsr_src field, its status picture, and the values 1 and 7 to dateiauswahlwave.
    ''' Button10 differs only in using the rbsr pair and 8 as the last argument.
    ''' </summary>
    Private Sub Button9_Click(sender As System.Object, e As System.EventArgs) Handles Button9.Click
        dateiauswahlwave(lbsr_src, lbsr_src_chk, 1, 7)

    End Sub
    Private Sub Button10_Click(sender As System.Object, e As System.EventArgs) Handles Button10.Click
        dateiauswahlwave(rbsr_src, rbsr_src_chk, 1, 8)
    End Sub

    ''' <summary>
    ''' Resets the whole form to a blank project. It clears the picture source, start and duration
    ''' fields for all nine reels and the eight channel sources per reel, and blanks every status
    ''' image. It also disables the reel 2 to 9 checkboxes and empties chanlist. None of the steps
    ''' depends on another, so their order is free.
    ''' </summary>
    Private Sub clearfields()
        pic_src.Clear()
        pic_src2.Clear()
        pic_src3.Clear()
        pic_src4.Clear()
        pic_src5.Clear()
        pic_src6.Clear()
        pic_src7.Clear()
        pic_src8.Clear()
        pic_src9.Clear()
        ' The integer 24 is converted implicitly to the string "24", so the frame-rate box always
        ' returns to 24 rather than becoming empty.
        framerate.Text = 24

        ' Channel fields come in sets of eight per reel. The unsuffixed names belong to the first
        ' reel, and suffixes 2 to 9 belong to the others.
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

        film_bem.Clear()
        film_name.Clear()
        film_erst.Clear()
        ' kind is set to "feature" rather than cleared, so a reset never leaves it empty.
        kind.Text = "feature"
        dcp_dst.Clear()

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

        ' Only Enabled is changed here; Checked keeps its value. No CheckedChanged event fires, so
        ' the reels' Bild and Ton boxes keep whatever Enabled state they had before the reset.
        reel2aktiv.Enabled = False
        reel3aktiv.Enabled = False
        reel4aktiv.Enabled = False
        reel5aktiv.Enabled = False
        reel6aktiv.Enabled = False
        reel7aktiv.Enabled = False
        reel8aktiv.Enabled = False
        reel9aktiv.Enabled = False

        ' Removing the images leaves no earlier check result shown beside a source field that has
        ' just been emptied.
        l_src_chk.Image = Nothing
        r_src_chk.Image = Nothing
        c_src_chk.Image = Nothing
        lfe_src_chk.Image = Nothing
        lsr_src_chk.Image = Nothing
        rsr_src_chk.Image = Nothing
        lbsr_src_chk.Image = Nothing
        rbsr_src_chk.Image = Nothing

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

        pic_src_chk.Image = Nothing
        pic_src2_chk.Image = Nothing
        pic_src3_chk.Image = Nothing
        pic_src4_chk.Image = Nothing
        pic_src5_chk.Image = Nothing
        pic_src6_chk.Image = Nothing
        pic_src7_chk.Image = Nothing
        pic_src8_chk.Image = Nothing
        pic_src9_chk.Image = Nothing

        ' Resets the first 72 elements of chanlist to their default value. The call throws if
        ' chanlist is Nothing or holds fewer than 72 elements.
        Array.Clear(chanlist, 0, 72)
        ' If the box was checked, unchecking it raises its CheckedChanged event, so any handler on
        ' atmos_active runs as part of the reset.
        atmos_active.Checked = False
    End Sub

    ''' <summary>
    ''' Stores the window position in the user settings so it can be read when the form opens again.
    ''' Any failure is only traced, so closing the form is never blocked.
    ''' </summary>
    Private Sub mpeg2_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            My.Settings.mpeg2Position = Me.Location
            My.Settings.Save()
        Catch ex As Exception
            ' The stack trace and message go to the trace listeners only. The user sees nothing,
            ' and the previously saved position stays in effect.
            Trace.WriteLine("Fehler: Wo: " & ex.StackTrace & " Was: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enabling needs both conditions, but unchecking always disables. If the box is checked while
    ''' Main.feature(5) is not "1", neither branch runs, so boxes that were disabled stay disabled.
    ''' VB's And evaluates both sides, so Main.feature(5) is read on every change, including
    ''' unchecking.
    ''' </summary>
    Private Sub reel2aktiv_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles reel2aktiv.CheckedChanged
        If reel2aktiv.Checked = True And Main.feature(5) = "1" Then
            Bild_box2.Enabled = True
            Ton_box2.Enabled = True
        End If
        If reel2aktiv.Checked = False Then
            Bild_box2.Enabled = False
            Ton_box2.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Applies the same rule as reel 2, acting on Bild_box3 and Ton_box3.
    ''' </summary>
    Private Sub reel3aktiv_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles reel3aktiv.CheckedChanged
        If reel3aktiv.Checked = True And Main.feature(5) = "1" Then
            Bild_box3.Enabled = True
            Ton_box3.Enabled = True
        End If
        If reel3aktiv.Checked = False Then
            Bild_box3.Enabled = False
            Ton_box3.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Applies the same rule as reel 2, acting on Bild_box4 and Ton_box4. Because clearfields only
    ''' disables the checkbox, this handler is not run during a reset.
    ''' </summary>
    Private Sub reel4aktiv_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles reel4aktiv.CheckedChanged
        If reel4aktiv.Checked = True And Main.feature(5) = "1" Then
            Bild_box4.Enabled = True
            Ton_box4.Enabled = True
        End If
        If reel4aktiv.Checked = False Then
            Bild_box4.Enabled = False
            Ton_box4.Enabled = False
        End If
    End Sub
End Class
