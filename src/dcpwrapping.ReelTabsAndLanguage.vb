' Localizes the form from an XML language file and limits several number fields to digit input. It
' also stores the window position on close, wires the reel 2–9 checkboxes and browse buttons, and
' resets all inputs. ChangeLanguage matches XML element names against control names on the form
' and in its group boxes, then copies each element's text into the matching control. Each
' reelNaktiv checkbox enables its mxf_boxN only while Main.feature(5) is "1". The browse buttons
' pass the matching picture, sound or subtitle text box to dateiauswahlmxf or dateiauswahlxml.
' clearfields returns the reel fields and film metadata to empty or default values, and unchecking
' the reel boxes runs their CheckedChanged handlers.
Imports System.Xml
Partial Public Class dcpwrapping
    Inherits System.Windows.Forms.Form

#Region "Language"
    ''' <summary>
    ''' Reads dcpclanguage.xml from the application folder on every call and uses the root's child
    ''' at index lang as the language block, so lang 0 picks the first block and 1 the second. Each
    ''' element in that block is a translation keyed by control name: an element named Button2 with
    ''' text Browse sets Button2.Text to Browse. There is no Try block here, so a missing or
    ''' malformed file raises its exception to the caller.
    ''' </summary>
    Private Sub ChangeLanguage(ByVal lang As Integer)
        Dim dc As New XmlDocument
        dc.Load(Application.StartupPath & "\dcpclanguage.xml")

        ' The outer loop runs once per translation element, and every control collection below is
        ' scanned again for that element. Elements that match no control name, including comment
        ' nodes whose Name is #comment, change nothing.
        For a As Integer = 0 To dc.DocumentElement.ChildNodes(lang).ChildNodes.Count - 1

            'General
            For Each ctl As Control In Me.Controls
                ' A Controls collection holds only direct children, so a control is translated
                ' only if it sits directly on the form or directly in one of the containers
                ' scanned below.
                If ctl.Name = dc.DocumentElement.ChildNodes(lang).ChildNodes(a).Name Then
                    ctl.Text = dc.DocumentElement.ChildNodes(lang).ChildNodes(a).InnerText
                End If
            Next
            'mxf_box
            For Each ctl As Control In mxf_box.Controls
                If ctl.Name = dc.DocumentElement.ChildNodes(lang).ChildNodes(a).Name Then
                    ctl.Text = dc.DocumentElement.ChildNodes(lang).ChildNodes(a).InnerText
                End If
            Next
            'mxfbox
            For Each ctl As Control In mxfbox.Controls
                If ctl.Name = dc.DocumentElement.ChildNodes(lang).ChildNodes(a).Name Then
                    ctl.Text = dc.DocumentElement.ChildNodes(lang).ChildNodes(a).InnerText
                End If
            Next
            'mxfbox2
            For Each ctl As Control In mxf_box2.Controls
                ' The numbered boxes 2 to 9 are the same group boxes that the reelNaktiv handlers
                ' further down enable and disable.
                If ctl.Name = dc.DocumentElement.ChildNodes(lang).ChildNodes(a).Name Then
                    ctl.Text = dc.DocumentElement.ChildNodes(lang).ChildNodes(a).InnerText
                End If
            Next
            'mxfbox3
            For Each ctl As Control In mxf_box3.Controls
                If ctl.Name = dc.DocumentElement.ChildNodes(lang).ChildNodes(a).Name Then
                    ctl.Text = dc.DocumentElement.ChildNodes(lang).ChildNodes(a).InnerText
                End If
            Next
            'mxfbox4
            For Each ctl As Control In mxf_box4.Controls
                If ctl.Name = dc.DocumentElement.ChildNodes(lang).ChildNodes(a).Name Then
                    ctl.Text = dc.DocumentElement.ChildNodes(lang).ChildNodes(a).InnerText
                End If
            Next
            'mxfbox5
            For Each ctl As Control In mxf_box5.Controls
                If ctl.Name = dc.DocumentElement.ChildNodes(lang).ChildNodes(a).Name Then
                    ctl.Text = dc.DocumentElement.ChildNodes(lang).ChildNodes(a).InnerText
                End If
            Next
            'mxfbox6
            For Each ctl As Control In mxf_box6.Controls
                If ctl.Name = dc.DocumentElement.ChildNodes(lang).ChildNodes(a).Name Then
                    ctl.Text = dc.DocumentElement.ChildNodes(lang).ChildNodes(a).InnerText
                End If
            Next
            'mxfbox7
            For Each ctl As Control In mxf_box7.Controls
                If ctl.Name = dc.DocumentElement.ChildNodes(lang).ChildNodes(a).Name Then
                    ctl.Text = dc.DocumentElement.ChildNodes(lang).ChildNodes(a).InnerText
                End If
            Next
            'mxfbox8
            For Each ctl As Control In mxf_box8.Controls
                If ctl.Name = dc.DocumentElement.ChildNodes(lang).ChildNodes(a).Name Then
                    ctl.Text = dc.DocumentElement.ChildNodes(lang).ChildNodes(a).InnerText
                End If
            Next
            'mxfbox9
            For Each ctl As Control In mxf_box9.Controls
                If ctl.Name = dc.DocumentElement.ChildNodes(lang).ChildNodes(a).Name Then
                    ctl.Text = dc.DocumentElement.ChildNodes(lang).ChildNodes(a).InnerText
                End If
            Next
            'Playlistbox
            For Each ctl As Control In Playlist_box.Controls
                ' The playlist and output containers are scanned in the same way, so their direct
                ' child controls can be renamed from the same language block.
                If ctl.Name = dc.DocumentElement.ChildNodes(lang).ChildNodes(a).Name Then
                    ctl.Text = dc.DocumentElement.ChildNodes(lang).ChildNodes(a).InnerText
                End If
            Next
            'Outbox
            For Each ctl As Control In out_box.Controls
                If ctl.Name = dc.DocumentElement.ChildNodes(lang).ChildNodes(a).Name Then
                    ctl.Text = dc.DocumentElement.ChildNodes(lang).ChildNodes(a).InnerText
                End If
            Next


            ' The form is not part of its own Controls collection, so this check is the only way
            ' an element can set the window caption: its name must equal the form's Name.
            If dc.DocumentElement.ChildNodes(lang).ChildNodes(a).Name = Me.Name Then
                Me.Text = dc.DocumentElement.ChildNodes(lang).ChildNodes(a).InnerText
            End If
        Next
    End Sub
#End Region


    ''' <summary>
    ''' Key filter for the picture start field: only digits, backspace and space reach the text box.
    ''' </summary>
    Private Sub start_bild_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_start.KeyPress
        Select Case Asc(e.KeyChar)
            ' 48 to 57 are the character codes of 0 to 9; the matching cases are empty, so those
            ' keys pass through unchanged.
            Case 48 To 57 ' Nummerntasten
            ' Keys.Back is 8 and Keys.Space is 32, the same values as the backspace and space
            ' character codes, which is why the enum values can be compared with Asc directly.
            Case Keys.Back ' Backspace
            Case Keys.Space ' Leertaste
            Case Else
                ' Marking the event handled drops the character, so typing a letter, a minus sign
                ' or a period has no effect. Text pasted or set in code raises no KeyPress and is
                ' not filtered here.
                e.Handled = True
        End Select

    End Sub

    ''' <summary>
    ''' Same digit, backspace and space filter, applied to the sound start field.
    ''' </summary>
    Private Sub start_ton_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_start.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57 ' Nummerntasten
            Case Keys.Back ' Backspace
            Case Keys.Space ' Leertaste
            Case Else
                e.Handled = True
        End Select

    End Sub

    ''' <summary>
    ''' Same filter, applied to the sound duration field.
    ''' </summary>
    Private Sub audio_dur_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_duration.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57 ' Nummerntasten
            Case Keys.Back ' Backspace
            Case Keys.Space ' Leertaste
            Case Else
                e.Handled = True
        End Select

    End Sub

    ''' <summary>
    ''' Same filter, applied to the picture duration field.
    ''' </summary>
    Private Sub video_dur_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_duration.KeyPress

        Select Case Asc(e.KeyChar)
            Case 48 To 57 ' Nummerntasten
            Case Keys.Back ' Backspace
            Case Keys.Space ' Leertaste
            Case Else
                e.Handled = True
        End Select


    End Sub

    ''' <summary>
    ''' Stores the window's current Location in the application settings and writes them out, so a
    ''' later session can read the position back.
    ''' </summary>
    Private Sub dcpwrapping_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            My.Settings.dcpwrappingPosition = Location ' Position des Fensters speichern
            My.Settings.Save() ' Settings speichern
        Catch ex As Exception
            ' Errors while saving are only written to the trace output, so a failing settings
            ' write does not stop the form from closing.
            Trace.WriteLine("Fehler: Wo: " + ex.StackTrace + " Was: " + ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Hands the first reel's subtitle box sub_src to the XML file picker.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As System.EventArgs) Handles Button2.Click
        dateiauswahlxml(sub_src)
    End Sub

#Region "Reelactive&FVS"


    ''' <summary>
    ''' Enabling needs both conditions. For example, if the box is checked and Main.feature(5) is
    ''' "0", neither branch runs and mxf_box2 keeps its previous Enabled state. Because And does not
    ''' short-circuit, Main.feature(5) is read even when the box is unchecked.
    ''' </summary>
    Private Sub reel2aktiv_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reel2aktiv.CheckedChanged
        If reel2aktiv.Checked = True And Main.feature(5) = "1" Then
            mxf_box2.Enabled = True

        End If
        ' Unchecking always disables the group box, whatever the feature flag holds.
        If reel2aktiv.Checked = False Then
            mxf_box2.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Same rule for reel 3: enable only when checked and feature(5) is "1"; disable on uncheck.
    ''' </summary>
    Private Sub reel3aktiv_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reel3aktiv.CheckedChanged
        If reel3aktiv.Checked = True And Main.feature(5) = "1" Then
            mxf_box3.Enabled = True

        End If
        If reel3aktiv.Checked = False Then
            mxf_box3.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Same rule for reel 4.
    ''' </summary>
    Private Sub reel4aktiv_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reel4aktiv.CheckedChanged
        If reel4aktiv.Checked = True And Main.feature(5) = "1" Then
            mxf_box4.Enabled = True

        End If
        If reel4aktiv.Checked = False Then
            mxf_box4.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Same rule for reel 5.
    ''' </summary>
    Private Sub reel5aktiv_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reel5aktiv.CheckedChanged
        If reel5aktiv.Checked = True And Main.feature(5) = "1" Then
            mxf_box5.Enabled = True

        End If
        If reel5aktiv.Checked = False Then
            mxf_box5.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Same rule for reel 6.
    ''' </summary>
    Private Sub reel6aktiv_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reel6aktiv.CheckedChanged
        If reel6aktiv.Checked = True And Main.feature(5) = "1" Then
            mxf_box6.Enabled = True

        End If
        If reel6aktiv.Checked = False Then
            mxf_box6.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Same rule for reel 7.
    ''' </summary>
    Private Sub reel7aktiv_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reel7aktiv.CheckedChanged
        If reel7aktiv.Checked = True And Main.feature(5) = "1" Then
            mxf_box7.Enabled = True

        End If
        If reel7aktiv.Checked = False Then
            mxf_box7.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Same rule for reel 8.
    ''' </summary>
    Private Sub reel8aktiv_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reel8aktiv.CheckedChanged
        If reel8aktiv.Checked = True And Main.feature(5) = "1" Then
            mxf_box8.Enabled = True

        End If
        If reel8aktiv.Checked = False Then
            mxf_box8.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Same rule for reel 9, the last reel with its own checkbox; reel one has none here.
    ''' </summary>
    Private Sub reel9aktiv_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reel9aktiv.CheckedChanged
        If reel9aktiv.Checked = True And Main.feature(5) = "1" Then
            mxf_box9.Enabled = True

        End If
        If reel9aktiv.Checked = False Then
            mxf_box9.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' The picture sources of reels 2 to 9 go through the MXF picker, with each button tied to
    ''' exactly one text box.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        dateiauswahlmxf(pic_src2)
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        dateiauswahlmxf(pic_src3)
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        dateiauswahlmxf(pic_src4)
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        dateiauswahlmxf(pic_src5)
    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        dateiauswahlmxf(pic_src6)
    End Sub

    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        dateiauswahlmxf(pic_src7)
    End Sub

    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        dateiauswahlmxf(pic_src8)
    End Sub

    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        dateiauswahlmxf(pic_src9)
    End Sub

    ''' <summary>
    ''' The sound sources of reels 2 to 9 also go through the MXF picker and follow the same
    ''' one-button-per-box pattern.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        dateiauswahlmxf(ton_src2)
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        dateiauswahlmxf(ton_src3)
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        dateiauswahlmxf(ton_src4)
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        dateiauswahlmxf(ton_src5)
    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        dateiauswahlmxf(ton_src6)
    End Sub

    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        dateiauswahlmxf(ton_src7)
    End Sub

    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        dateiauswahlmxf(ton_src8)
    End Sub

    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        dateiauswahlmxf(ton_src9)
    End Sub

    ''' <summary>
    ''' The subtitle sources of reels 2 to 9 go through the XML picker, like sub_src for reel one.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        dateiauswahlxml(sub_src2)
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        dateiauswahlxml(sub_src3)
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        dateiauswahlxml(sub_src4)
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        dateiauswahlxml(sub_src5)
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        dateiauswahlxml(sub_src6)
    End Sub

    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        dateiauswahlxml(sub_src7)
    End Sub

    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        dateiauswahlxml(sub_src8)
    End Sub

    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        dateiauswahlxml(sub_src9)
    End Sub

#End Region

#Region "clearfields"
    ''' <summary>
    ''' Resets the picture, sound and subtitle paths and the start and duration fields of all nine
    ''' reels. It also resets the film metadata and output target, then unchecks reels 2 to 9.
    ''' </summary>
    Private Sub clearfields()
        'clear all fields
        pic_src.Clear()
        pic_src2.Clear()
        pic_src3.Clear()
        pic_src4.Clear()
        pic_src5.Clear()
        pic_src6.Clear()
        pic_src7.Clear()
        pic_src8.Clear()
        pic_src9.Clear()

        ton_src.Clear()
        ton_src2.Clear()
        ton_src3.Clear()
        ton_src4.Clear()
        ton_src5.Clear()
        ton_src6.Clear()
        ton_src7.Clear()
        ton_src8.Clear()
        ton_src9.Clear()

        sub_src.Clear()
        sub_src2.Clear()
        sub_src3.Clear()
        sub_src4.Clear()
        sub_src5.Clear()
        sub_src6.Clear()
        sub_src7.Clear()
        sub_src8.Clear()
        sub_src9.Clear()

        ' Assigning the integer 24 to Text relies on VB's implicit conversion to the string "24",
        ' which becomes the frame rate shown after clearing.
        framerate.Text = 24
        film_bem.Clear()
        film_name.Clear()
        film_erst.Clear()
        ' The kind field returns to "feature" rather than being emptied.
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

        ' Setting Checked to False raises CheckedChanged only if the box was checked, and that
        ' handler then disables the reel's group box. A box that was already unchecked raises no
        ' event and its group box keeps its current Enabled state.
        reel2aktiv.Checked = False
        reel3aktiv.Checked = False
        reel4aktiv.Checked = False
        reel5aktiv.Checked = False
        reel6aktiv.Checked = False
        reel7aktiv.Checked = False
        reel8aktiv.Checked = False
        reel9aktiv.Checked = False


    End Sub

#End Region


End Class
