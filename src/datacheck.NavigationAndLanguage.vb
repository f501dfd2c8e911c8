' Lets the user step through per-frame data held in parallel arrays (frame, format, ress, depth),
' all indexed by the shared position framenum. Each step copies the entries at framenum into
' labels and shows either an ok or a nok indicator for format, resolution and depth. The two
' buttons keep framenum in range by disabling themselves at each end of frame. Control texts are
' localized from an XML file, and the form's Load event is passed on to datacheck_load.
Partial Public Class datacheck
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Assumes framenum is below frame.Length - 1 when clicked, because vor is disabled on reaching
    ''' the last index, and that format, ress and depth are at least as long as frame.
    ''' </summary>
    Private Sub vor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vor.Click
        zurück.Enabled = True
        framenum = framenum + 1
        src_l.Text = frame(framenum)
        type_l.Text = format(framenum)
        res_l.Text = ress(framenum)
        dep_l.Text = depth(framenum)
        ' The comparison is exact and case-sensitive, so only "BMP", "TIFF" and "DPX" pass; for
        ' example "bmp" shows the nok icon.
        If type_l.Text <> "BMP" And type_l.Text <> "TIFF" And type_l.Text <> "DPX" Then
            l_format_nok.Visible = True
            l_format_ok.Visible = False
        Else
            l_format_ok.Visible = True
            l_format_nok.Visible = False
        End If

        ' The resolution must match one of four strings exactly; "2048x858" passes but "2048x0858"
        ' does not.
        If res_l.Text <> "1920x1080" And res_l.Text <> "2048x1080" And res_l.Text <> "1998x1080" And res_l.Text <> "2048x858" Then
            l_res_nok.Visible = True
            l_res_ok.Visible = False
        Else
            l_res_ok.Visible = True
            l_res_nok.Visible = False
        End If

        ' Depth is compared as text, so "08" fails even though its numeric value is 8.
        If dep_l.Text <> "24" And dep_l.Text <> "16" And dep_l.Text <> "8" And dep_l.Text <> "12" And dep_l.Text <> "10" Then
            LeftDepthFailIcon.Visible = True
            l_dep_ok.Visible = False
        Else
            l_dep_ok.Visible = True
            LeftDepthFailIcon.Visible = False
        End If

        ' With three frames, framenum goes 1 then 2; at 2 = Length - 1 the forward button is
        ' disabled, so the next index is never read.
        If frame.Length - 1 = framenum Then
            vor.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Mirrors vor_Click step for step, so any change to the accepted formats, resolutions or
    ''' depths must be made in both handlers.
    ''' </summary>
    Private Sub zurück_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zurück.Click
        vor.Enabled = True
        framenum = framenum - 1
        src_l.Text = frame(framenum)
        type_l.Text = format(framenum)
        res_l.Text = ress(framenum)
        dep_l.Text = depth(framenum)
        If type_l.Text <> "BMP" And type_l.Text <> "TIFF" And type_l.Text <> "DPX" Then
            l_format_nok.Visible = True
            l_format_ok.Visible = False
        Else
            l_format_ok.Visible = True
            l_format_nok.Visible = False
        End If
        If res_l.Text <> "1920x1080" And res_l.Text <> "2048x1080" And res_l.Text <> "1998x1080" And res_l.Text <> "2048x858" Then
            l_res_nok.Visible = True
            l_res_ok.Visible = False
        Else
            l_res_ok.Visible = True
            l_res_nok.Visible = False
        End If

        If dep_l.Text <> "24" And dep_l.Text <> "16" And dep_l.Text <> "8" And dep_l.Text <> "12" And dep_l.Text <> "10" Then
            LeftDepthFailIcon.Visible = True
            l_dep_ok.Visible = False
        Else
            l_dep_ok.Visible = True
            LeftDepthFailIcon.Visible = False
        End If

        ' Disabling at index 0 stops framenum from ever reaching -1.
        If framenum = 0 Then
            zurück.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' lang selects the root's child element at that index; each child of it names a control, and
    ''' its InnerText becomes that control's Text.
    ''' </summary>
    Private Sub ChangeLanguage(ByVal lang As Integer)
        Dim xdc As New System.Xml.XmlDocument
        ' With no resolver, Load does not fetch external DTDs or entities referenced by the file.
        xdc.XmlResolver = Nothing

        ' The file is read from the executable's folder, and nothing here catches a missing or
        ' malformed file.
        xdc.Load(Application.StartupPath & "\dcpclanguage.xml")
        For sub_cnt = 0 To xdc.DocumentElement.ChildNodes(lang).ChildNodes.Count - 1

            ' Controls only lists direct children, so each container is scanned separately; a
            ' control nested under any other container keeps its text.
            For Each ctl As Control In Me.Controls
                If ctl.Name = xdc.DocumentElement.ChildNodes(lang).ChildNodes(sub_cnt).Name Then
                    ctl.Text = xdc.DocumentElement.ChildNodes(lang).ChildNodes(sub_cnt).InnerText
                End If
            Next
            For Each ctl As Control In Bild_box.Controls
                If ctl.Name = xdc.DocumentElement.ChildNodes(lang).ChildNodes(sub_cnt).Name Then
                    ctl.Text = xdc.DocumentElement.ChildNodes(lang).ChildNodes(sub_cnt).InnerText
                End If
            Next
            For Each ctl As Control In Ton_box.Controls
                If ctl.Name = xdc.DocumentElement.ChildNodes(lang).ChildNodes(sub_cnt).Name Then
                    ctl.Text = xdc.DocumentElement.ChildNodes(lang).ChildNodes(sub_cnt).InnerText
                End If
            Next
            For Each ctl As Control In Links_Box.Controls
                If ctl.Name = xdc.DocumentElement.ChildNodes(lang).ChildNodes(sub_cnt).Name Then
                    ctl.Text = xdc.DocumentElement.ChildNodes(lang).ChildNodes(sub_cnt).InnerText
                End If
            Next
            For Each ctl As Control In Rechts_box.Controls
                If ctl.Name = xdc.DocumentElement.ChildNodes(lang).ChildNodes(sub_cnt).Name Then
                    ctl.Text = xdc.DocumentElement.ChildNodes(lang).ChildNodes(sub_cnt).InnerText
                End If
            Next
            For Each ctl As Control In Me.TableLayoutPanel1.Controls
                If ctl.Name = xdc.DocumentElement.ChildNodes(lang).ChildNodes(sub_cnt).Name Then
                    ctl.Text = xdc.DocumentElement.ChildNodes(lang).ChildNodes(sub_cnt).InnerText
                End If
            Next
            ' An element named like the form itself sets the window title.
            If xdc.DocumentElement.ChildNodes(lang).ChildNodes(sub_cnt).Name = Me.Name Then
                Me.Text = xdc.DocumentElement.ChildNodes(lang).ChildNodes(sub_cnt).InnerText
            End If
        Next
    End Sub

    Private Sub ForwardLoad(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        datacheck_load()
    End Sub
End Class
