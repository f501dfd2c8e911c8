' Builds a 2D still-image DCP from a playlist of BMP or TIFF pictures. Each picture is held for a
' set number of frames at 24 per second, with an optional 24-bit 48 kHz WAV soundtrack and
' optional encryption. The playlist lives in piclist as "frames|path" strings, with "<black>" in
' place of a path for black frames, and bildpos marks the current entry. Insert, delete, scroll
' and length edits change these two and then call refreshwindow, which redraws five previews and
' recalculates totals through calcduration and cliplencheck. cmd_start_Click turns every entry
' into numbered j2c frame files, wraps picture and sound into MXF files and writes the package
' files through Main's routines.
Imports System.IO
Imports System.Xml
Public Class _2dstillp
    ''' <summary>
    ''' Index of the current playlist entry, the one shown in preview3 and whose length appears in
    ''' lengh. It stays 0 while the list is empty.
    ''' </summary>
    Dim bildpos As Integer = 0
    ''' <summary>
    ''' One string per entry in playback order, "frames|path", e.g. "24|title.bmp" or
    ''' "48|&lt;black&gt;". Every reader splits on "|" and uses element 0 as the frame count and
    ''' element 1 as the source.
    ''' </summary>
    Dim piclist As New ArrayList
    ''' <summary>
    ''' With newdir 0 the dialog starts at Main.lastinputpath and updates it; with 1 it uses
    ''' Main.lastoutputpath and offers a new-folder button. The chosen folder is written to
    ''' dst.Text, and a cancel leaves dst unchanged.
    ''' </summary>
    Sub ordnerauswahl(ByVal dst As Object, Optional ByVal newdir As Object = 0)
        Dim ordner As New System.Windows.Forms.FolderBrowserDialog
        With ordner
            Select Case newdir
                Case 0 : .SelectedPath = Main.lastinputpath
                Case 1 : .SelectedPath = Main.lastoutputpath
            End Select
            If newdir = 1 Then .ShowNewFolderButton = True Else .ShowNewFolderButton = False
            .Description = "Ordner auswählen"
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                dst.Text = .SelectedPath
                Select Case newdir
                    Case 0 : Main.lastinputpath = .SelectedPath
                    Case 1 : Main.lastoutputpath = .SelectedPath
                End Select
            End If
        End With
    End Sub
    ''' <summary>
    ''' Returns the chosen file path as a String, or the number 1 when the dialog is cancelled or
    ''' fails, so callers compare the result with "1". A successful pick moves Main.lastinputpath to
    ''' the file's folder, so the next dialog opens there.
    ''' </summary>
    Public Function dateiauswahlbmp()
        Dim error2 As Boolean
        Dim dlg2 As New OpenFileDialog
        Try

            dlg2.AddExtension = True
            dlg2.Multiselect = False
            dlg2.InitialDirectory = Main.lastinputpath
            dlg2.Filter = "Image files (*.bmp;*.tif)|*.bmp;*.tif"
            Dim result As Integer = dlg2.ShowDialog()
            If result = System.Windows.Forms.DialogResult.OK Then
                If dlg2.CheckFileExists And dlg2.CheckPathExists Then
                    Main.lastinputpath = Path.GetDirectoryName(dlg2.FileName)
                    Return dlg2.FileName
                Else
                    Return 1
                End If
            Else
                Return 1
            End If
        Catch ex As AccessViolationException
            MsgBox(ex.StackTrace.ToString)
            error2 = True
            Return 1
        Catch ex As Exception
            MsgBox(ex.StackTrace.ToString)
            error2 = True
            Return 1
        Finally
            If error2 = True Then MsgBox("Program executed with some errors!!!")
        End Try
    End Function
    ''' <summary>
    ''' Works like dateiauswahlbmp but only offers WAV files; sound_CheckedChanged is the caller.
    ''' </summary>
    Public Function dateiauswahlwave()
        Dim error2 As Boolean
        Dim dlg2 As New OpenFileDialog
        Try

            dlg2.AddExtension = True
            dlg2.Multiselect = False
            dlg2.InitialDirectory = Main.lastinputpath
            dlg2.Filter = "PCM Wave (*.wav)|*.wav"
            Dim result As Integer = dlg2.ShowDialog()
            If result = System.Windows.Forms.DialogResult.OK Then
                If dlg2.CheckFileExists And dlg2.CheckPathExists Then
                    Main.lastinputpath = Path.GetDirectoryName(dlg2.FileName)
                    Return dlg2.FileName
                Else
                    Return 1
                End If
            Else
                Return 1
            End If
        Catch ex As AccessViolationException
            MsgBox(ex.StackTrace.ToString)
            error2 = True
            Return 1
        Catch ex As Exception
            MsgBox(ex.StackTrace.ToString)
            error2 = True
            Return 1
        Finally
            If error2 = True Then MsgBox("Program executed with some errors!!!")
        End Try
    End Function
    ''' <summary>
    ''' Stores the window position so _2dstillp_Load can restore it. A failure is only traced, so
    ''' closing is never blocked.
    ''' </summary>
    Private Sub _2dstillp_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            My.Settings.a2dstillPosition = Me.Location
            My.Settings.Save()
        Catch ex As Exception
            Trace.WriteLine("Fehler: Wo: " & ex.StackTrace & " Was: " & ex.Message)
        End Try
    End Sub

    Private Sub _2dstillp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = My.Settings.a2dstillPosition
        ' When Main.dcp_sign is 1, both dbhandler.check_database and Main.checkchain must return
        ' 0. Otherwise message 67 is shown and the form closes.
        If Main.dcp_sign = 1 Then
            If dbhandler.check_database() = 0 Then
                If Main.checkchain() <> 0 Then
                    MsgBox(Main.getmsg(67, ""))
                    Me.Close()
                End If
            Else
                MsgBox(Main.getmsg(67, ""))
                Me.Close()
            End If
        End If
        kind.Text = "feature"
        ' The encryption group only becomes usable in professional mode with feature flag 1;
        ' cmd_start_Click reads enc_box.Enabled to decide whether to encrypt.
        If Main.professional = 1 And Main.feature(1) = "1" Then enc_box.Enabled = True
        ' Language 0 keeps the designer texts; 1 and up select the child at index language-1 under
        ' the language file's root.
        If Main.language > 0 Then
            ChangeLanguage(Main.language - 1)
        End If
        ' Runs last so the form always opens with an empty playlist and zeroed totals.
        clearfields()
    End Sub

    Private Sub enc_key_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles enc_key.KeyPress
        ' Only hex digits and Backspace reach the key box; every other key is dropped by marking
        ' it handled.
        Select Case Asc(e.KeyChar)
            Case Asc("0") To Asc("9")
            Case Asc("a") To Asc("f")
            Case Asc("A") To Asc("F")
            Case Keys.Back
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub film_name_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles film_name.TextChanged
        ' Film name, comment and creator pass through Main.SonderzeichenEntfernen on every change;
        ' the name is also converted by Main.whitetounderline before it becomes part of file
        ' names.
        film_name.Text = Main.SonderzeichenEntfernen(film_name.Text)
    End Sub
    Private Sub film_bem_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        film_bem.Text = Main.SonderzeichenEntfernen(film_bem.Text)
    End Sub
    Private Sub film_erst_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles film_erst.TextChanged
        film_erst.Text = Main.SonderzeichenEntfernen(film_erst.Text)
    End Sub

    Private Sub dcp_dst_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dcp_dst.TextChanged
        dcp_dst.Text = Main.spaceEntfernen(dcp_dst.Text)
    End Sub
    ''' <summary>
    ''' Each child element of the chosen language section is matched by element name against control
    ''' names, and a match gets the element's InnerText as its Text. Only the form's direct controls
    ''' and the direct controls of the four group boxes are searched, so controls nested deeper keep
    ''' their text. An element named after the form sets the title bar.
    ''' </summary>
    Private Sub ChangeLanguage(ByVal lang As Integer)
        Dim xmld As XmlDocument
        xmld = New XmlDocument
        ' With no resolver, external DTDs or entities referenced by the language file are not
        ' fetched.
        xmld.XmlResolver = Nothing
        xmld.Load(Application.StartupPath & "\dcpclanguage.xml")
        Dim lp As Integer
        For lp = 0 To xmld.DocumentElement.ChildNodes(lang).ChildNodes.Count - 1
            For Each ctl As Control In Me.Controls
                If ctl.Name = xmld.DocumentElement.ChildNodes(lang).ChildNodes(lp).Name Then
                    ctl.Text = xmld.DocumentElement.ChildNodes(lang).ChildNodes(lp).InnerText
                End If
            Next
            For Each ctl As Control In Playlist_box.Controls
                If ctl.Name = xmld.DocumentElement.ChildNodes(lang).ChildNodes(lp).Name Then
                    ctl.Text = xmld.DocumentElement.ChildNodes(lang).ChildNodes(lp).InnerText
                End If
            Next
            For Each ctl As Control In media_box.Controls
                If ctl.Name = xmld.DocumentElement.ChildNodes(lang).ChildNodes(lp).Name Then
                    ctl.Text = xmld.DocumentElement.ChildNodes(lang).ChildNodes(lp).InnerText
                End If
            Next
            For Each ctl As Control In out_box.Controls
                If ctl.Name = xmld.DocumentElement.ChildNodes(lang).ChildNodes(lp).Name Then
                    ctl.Text = xmld.DocumentElement.ChildNodes(lang).ChildNodes(lp).InnerText
                End If
            Next
            For Each ctl As Control In enc_box.Controls
                If ctl.Name = xmld.DocumentElement.ChildNodes(lang).ChildNodes(lp).Name Then
                    ctl.Text = xmld.DocumentElement.ChildNodes(lang).ChildNodes(lp).InnerText
                End If
            Next
            If xmld.DocumentElement.ChildNodes(lang).ChildNodes(lp).Name = Me.Name Then
                Me.Text = xmld.DocumentElement.ChildNodes(lang).ChildNodes(lp).InnerText
            End If
        Next
    End Sub
    ''' <summary>
    ''' Shows a window of five entries, bildpos-2 through bildpos+2, in preview1 to preview5, with
    ''' the current entry in preview3. Slots before the start or past the end show the nopicture
    ''' resource. Example: 4 entries and bildpos 0 give nopicture in preview1 and preview2, and
    ''' entries 0, 1 and 2 in preview3 to preview5.
    ''' </summary>
    Private Sub refreshwindow()
        Dim piccmd() As String
        Dim pos As Integer
        Dim pic1 As Integer
        If piclist.Count > 0 Then
            '// get the correct pics from playlist
            pos = bildpos - 2
            pic1 = pos
            ' The first three slots need only a lower bound, because they are at or before
            ' bildpos, which is always a valid index while the list is non-empty.
            If pic1 >= 0 Then
                piccmd = Split(piclist(pic1), "|", , CompareMethod.Binary)
                If piccmd(1) = "<black>" Then
                    preview1.Image = My.Resources.black
                Else
                    preview1.Image = New Bitmap(piccmd(1))
                End If
            Else
                preview1.Image = My.Resources.nopicture
            End If
            pos = pos + 1
            pic1 = pos
            If pic1 >= 0 Then
                piccmd = Split(piclist(pic1), "|", , CompareMethod.Binary)
                If piccmd(1) = "<black>" Then
                    preview2.Image = My.Resources.black
                Else
                    preview2.Image = New Bitmap(piccmd(1))
                End If
            Else
                preview2.Image = My.Resources.nopicture
            End If
            pos = pos + 1
            pic1 = pos
            If pic1 >= 0 Then
                piccmd = Split(piclist(pic1), "|", , CompareMethod.Binary)
                ' Shows the current entry's frames and their seconds at 24 fps, e.g. 36 frames
                ' gives 1.5. The cyan background marks the value as stored, unlike the red that
                ' the key handlers set.
                lengh.Text = piccmd(0)
                lengh_sec.Text = Math.Round(lengh.Text / 24, 2)
                lengh.BackColor = Color.FromArgb(128, 255, 255)
                If piccmd(1) = "<black>" Then
                    preview3.Image = My.Resources.black
                Else
                    preview3.Image = New Bitmap(piccmd(1))
                End If
            Else
                preview3.Image = My.Resources.nopicture
            End If
            pos = pos + 1
            pic1 = pos
            ' Slots after the current entry also need an upper bound, since bildpos may be the
            ' last index.
            If pic1 >= 0 And pic1 < piclist.Count Then
                piccmd = Split(piclist(pic1), "|", , CompareMethod.Binary)
                If piccmd(1) = "<black>" Then
                    preview4.Image = My.Resources.black
                Else
                    preview4.Image = New Bitmap(piccmd(1))
                End If
            Else
                preview4.Image = My.Resources.nopicture
            End If
            pos = pos + 1
            pic1 = pos
            If pic1 >= 0 And pic1 < piclist.Count Then
                piccmd = Split(piclist(pic1), "|", , CompareMethod.Binary)
                If piccmd(1) = "<black>" Then
                    preview5.Image = My.Resources.black
                Else
                    preview5.Image = New Bitmap(piccmd(1))
                End If
            Else
                preview5.Image = My.Resources.nopicture
            End If
            '// refresh filmlength
            picscroll.Maximum = piclist.Count - 1
            ' Maximum is set just before to Count-1, so bildpos is inside the range and each
            ' scroll step moves exactly one entry.
            picscroll.Value = bildpos
            calcduration()
            cliplencheck()
            ' Each redraw replaces five Bitmaps without disposing the old ones; a forced
            ' collection frees them sooner.
            GC.Collect()
        Else
            ' With an empty list, res is cleared as well, so the next inserted picture fixes the
            ' resolution anew.
            preview3.Image = My.Resources.nopicture
            picscroll.Value = 0
            picscroll.Maximum = 0
            vdcp_len.Text = "0"
            vdcp_len_sec.Text = ""
            lengh.Clear()
            lengh_sec.Clear()
            res.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Adds up the frame counts of all entries. Example: entries of 24, 48 and 24 frames give 96
    ''' frames, shown as 4 seconds. The current entry's seconds are refreshed too, since lengh may
    ''' have just been edited.
    ''' </summary>
    Private Sub calcduration()
        Dim piccmd() As String
        Dim i As Integer
        Dim frames As Integer
        If piclist.Count > 0 Then
            For i = 0 To piclist.Count - 1
                piccmd = Split(piclist(i), "|", , CompareMethod.Binary)
                frames = frames + piccmd(0)
            Next
            vdcp_len.Text = frames
            vdcp_len_sec.Text = Math.Round(vdcp_len.Text / 24, 2)
            lengh_sec.Text = Math.Round(lengh.Text / 24, 2)
        End If
    End Sub

    ''' <summary>
    ''' Resets the form to a new, empty project: previews, playlist, totals, film data, sound and
    ''' key.
    ''' </summary>
    Private Sub clearfields()
        preview1.Image = My.Resources.nopicture
        preview2.Image = My.Resources.nopicture
        preview3.Image = My.Resources.nopicture
        preview4.Image = My.Resources.nopicture
        preview5.Image = My.Resources.nopicture
        bildpos = 0
        piclist.Clear()
        lengh.Clear()
        lengh_sec.Clear()
        vdcp_len.Text = "0"
        vdcp_len_sec.Text = ""
        film_bem.Clear()
        film_name.Clear()
        film_erst.Clear()
        kind.Text = "feature"
        dcp_dst.Clear()
        res.Text = ""
        sound_len_frames.Text = "0"
        sound_len.Text = ""
        sound_file.Text = ""
        sound_file_full.Text = ""
        sound.Checked = False
        enc_key.Text = ""
        enc_aktiv.Checked = False
        picscroll.Maximum = 0
        picscroll.Value = 0
    End Sub
    Private Sub cmd_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_cancel.Click
        Me.Close()
    End Sub

    Private Sub cmd_insblack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_insblack.Click

        ' A black entry of 24 frames goes right after the current entry and becomes current. On an
        ' empty list it goes to index 0 and bildpos stays 0.
        If piclist.Count = 0 Then
            piclist.Insert(bildpos, "24|<black>")
        Else
            piclist.Insert(bildpos + 1, "24|<black>")
            bildpos = bildpos + 1
        End If
        refreshwindow()
    End Sub

    ''' <summary>
    ''' A picture is accepted only if Main.showimagedetail reports BMP or TIFF and one of six
    ''' resolutions. The first accepted picture sets res.Text, and every later one must match it,
    ''' otherwise message 5 is shown. A wrong type or a cancelled dialog gives message 6. Accepted
    ''' pictures start at 24 frames and are placed like black entries.
    ''' </summary>
    Private Sub cmd_insert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_insert.Click
        Dim filename As String
        filename = dateiauswahlbmp()
        If filename <> "1" Then
            If Main.showimagedetail(filename, "type") = "BMP" Or Main.showimagedetail(filename, "type") = "TIFF" Then
                Dim myresolution As String
                myresolution = Main.showimagedetail(filename, "resolution")
                ' These six sizes are the ones cmd_start_Click maps to an xyz_handler resource and
                ' a 2K or 4K setting; a new size must be added in both places.
                If myresolution = "1920x1080" Or myresolution = "2048x1080" Or myresolution = "1998x1080" Or myresolution = "2048x858" Or myresolution = "3996x2160" Or myresolution = "4096x1716" Then
                    If res.Text = "" Then
                        res.Text = myresolution

                        If piclist.Count = 0 Then
                            piclist.Insert(bildpos, "24|" & filename)
                        Else
                            piclist.Insert(bildpos + 1, "24|" & filename)
                            bildpos = bildpos + 1
                        End If
                        refreshwindow()
                    ElseIf res.Text = myresolution Then
                        If piclist.Count = 0 Then
                            piclist.Insert(bildpos, "24|" & filename)
                        Else
                            piclist.Insert(bildpos + 1, "24|" & filename)
                            bildpos = bildpos + 1
                        End If
                        refreshwindow()
                    Else
                        MsgBox(Main.getmsg(5, ""))
                    End If
                Else
                    MsgBox(Main.getmsg(5, ""))
                End If

            Else
                MsgBox(Main.getmsg(6, ""))
            End If
        Else
            MsgBox(Main.getmsg(6, ""))
        End If
    End Sub

    Private Sub rand_key_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rand_key.Click
        ' Fills the key box from Main.rndkey instead of typed hex digits.
        enc_key.Text = Main.rndkey()
    End Sub
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' The destination folder is chosen in output mode, so the dialog remembers
        ' Main.lastoutputpath and may create a folder.
        ordnerauswahl(dcp_dst, "1")
    End Sub
    Private Sub cmd_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_delete.Click
        ' Removes the current entry and steps back one, so bildpos stays a valid index. Example:
        ' deleting index 2 of 3 entries leaves bildpos 1, while deleting index 0 keeps 0 and shows
        ' the entry that moved up.
        If piclist.Count > 0 Then
            piclist.RemoveAt(bildpos)
            If bildpos > 0 Then bildpos = bildpos - 1
            refreshwindow()
        End If
    End Sub

    Private Sub picscroll_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles picscroll.Scroll
        ' The scrollbar value is the entry index, because refreshwindow sets Maximum to Count-1.
        bildpos = picscroll.Value
        refreshwindow()
    End Sub

    Private Sub lengh_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lengh.KeyDown
        ' Any key turns both length fields red to show the value is not yet stored. Enter, with a
        ' non-empty list and text, writes the number into the current entry while keeping its
        ' path, recomputes the totals and restores cyan. Focus moves to the insert button.
        lengh.BackColor = Color.Red
        lengh_sec.BackColor = Color.Red
        Dim lenghtwert() As String
        If e.KeyCode = Keys.Enter Then
            If piclist.Count > 0 And lengh.Text <> "" Then
                cmd_insert.Focus()
                lengh.BackColor = Color.FromArgb(128, 255, 255)
                lengh_sec.BackColor = Color.FromArgb(128, 255, 255)
                lenghtwert = Split(piclist(bildpos), "|", , CompareMethod.Binary)
                piclist(bildpos) = lengh.Text & "|" & lenghtwert(1)
                calcduration()
                cliplencheck()
            End If
        End If
    End Sub
    Private Sub lengh_sec_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lengh_sec.KeyDown
        lengh.BackColor = Color.Red
        lengh_sec.BackColor = Color.Red
        ' Enter converts whole seconds to frames, e.g. 3 gives 72. It then reuses lengh_KeyDown
        ' with the same Enter event to store the value. The key filter allows digits only, so
        ' fractions cannot be typed.
        If e.KeyCode = Keys.Enter Then
            If piclist.Count > 0 Then
                lengh.Text = CInt(lengh_sec.Text * 24)
                lengh_KeyDown(sender, e)
            End If
        End If
    End Sub

    Private Sub lengh_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lengh.KeyPress
        ' Digits and Backspace only, so a frame count typed here is a non-negative whole number.
        Select Case Asc(e.KeyChar)
            Case Asc("0") To Asc("9")
            Case Keys.Back
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub lengh_sec_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lengh_sec.KeyPress
        Select Case Asc(e.KeyChar)
            Case Asc("0") To Asc("9")
            Case Keys.Back
            Case Else
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Checking the box opens the WAV picker. A file is accepted only if it is RIFF/WAVE with codec
    ''' 1 or 254, fewer than 7 channels, 24-bit and 48000 Hz, and each failed test has its own
    ''' message. Setting sound.Checked to False raises this event again, and that run takes the
    ''' unchecked branch and clears the sound fields.
    ''' </summary>
    Private Sub sound_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sound.CheckedChanged
        Dim filename As String
        If sound.Checked = True Then
            filename = dateiauswahlwave()
            If filename <> "1" Then
                If Main.waveinfo("dateiformat", filename, 24) = "RIFF" And Main.waveinfo("dateitype", filename, 24) = "WAVE" And (Main.waveinfo("codec", filename, 24) = "1" Or Main.waveinfo("codec", filename, 24) = "254") Then
                    If Main.waveinfo("chan", filename, 24) < 7 Then
                        If Main.waveinfo("depth", filename, 24) = "24" Then
                            If Main.waveinfo("samplerate", filename, 24) = "48000" Then
                                Label2_2dstill.Enabled = True
                                Label3_2dstill.Enabled = True
                                sound_file_full.Text = filename
                                ' The display shows "~" plus at most the last 33 characters of the
                                ' file name; the full path stays in sound_file_full for the MXF
                                ' step.
                                sound_file.Text = "~" & Strings.Right(Path.GetFileName(filename), 33)
                                ' The length comes back in frames at 24 fps and is shown in
                                ' seconds as well, e.g. 1200 frames gives 50 s.
                                sound_len_frames.Text = Main.waveinfo("length", sound_file_full.Text, 24)
                                sound_len.Text = Math.Round(sound_len_frames.Text / 24, 2) & " s"
                                cliplencheck()
                            Else
                                MsgBox(Main.getmsg(7, ""))
                                sound.Checked = False
                            End If
                        Else
                            MsgBox(Main.getmsg(8, ""))
                            sound.Checked = False
                        End If
                    Else
                        MsgBox(Main.getmsg(9, ""))
                        sound.Checked = False
                    End If
                Else
                    MsgBox(Main.getmsg(6, ""))
                    sound.Checked = False
                End If
            Else
                sound.Checked = False
            End If
        Else
            ' With the box unchecked, cliplencheck re-enables the start button regardless of the
            ' old sound length.
            cliplencheck()
            sound_file.Text = ""
            sound_len.Text = ""
            Label2_2dstill.Enabled = False
            Label3_2dstill.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Blocks the build when a soundtrack is chosen that is shorter than the picture. Example:
    ''' sound of 240 frames and picture of 288 frames disables cmd_start and shows lenerror, while
    ''' equal or longer sound is allowed.
    ''' </summary>
    Private Sub cliplencheck()
        If sound.Checked = True And CInt(sound_len_frames.Text) < CInt(vdcp_len.Text) Then
            cmd_start.Enabled = False
            lenerror.Visible = True
        Else
            cmd_start.Enabled = True
            lenerror.Visible = False
        End If
    End Sub
    Private Sub cmd_start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_start.Click
        ' On Error Resume Next covers the checks and folder creation below. From the build steps
        ' on, a failure stops the run and shows its error instead of the success message.
        On Error Resume Next
        Dim check As String = "ok"
        Dim message As String
        If dcp_dst.Text <> "" Then
            ' Writability test: creating and removing a scratch folder in the destination. If the
            ' folder does not appear, message 10 is shown and nothing is built.
            MkDir(dcp_dst.Text & "\testrw")
            If System.IO.Directory.Exists(dcp_dst.Text & "\testrw") Then
                RmDir(dcp_dst.Text & "\testrw")
            Else
                message = Main.getmsg(10, "")
                check = "err"
            End If
        Else
            message = Main.getmsg(11, "")
            check = "err"
        End If
        If check = "err" Then

            MsgBox(message)
        Else
            Dim framenr As Integer = 0

            If piclist.Count > 0 Then
                If enc_box.Enabled = True Then
                    ' The hex key is passed through Main.toupperchar before use; key typing allows
                    ' lower case too.
                    enc_key.Text = Main.toupperchar(enc_key.Text)
                End If
                ' The confirmation names the destination and the total length in frames, so the
                ' user can check both before the long build.
                Dim result As DialogResult = MessageBox.Show(Main.getmsg(16, "") & vbNewLine & Main.getmsg(17, "") & dcp_dst.Text & vbNewLine & Main.getmsg(18, "") & vdcp_len.Text & " frames", Main.getmsg(19, ""), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If result = System.Windows.Forms.DialogResult.Yes Then
                    If film_name.Text = "" Then film_name.Text = "A Film"
                    If film_bem.Text = "" Then film_bem.Text = "none"
                    If film_erst.Text = "" Then film_erst.Text = "none"
                    Dim enc As String
                    ' The MXF calls get 1 only when the encryption group is enabled and its box is
                    ' checked.
                    If enc_box.Enabled = True And enc_aktiv.Checked = True Then
                        enc = 1
                    Else
                        enc = 0
                    End If
                    Dim dirfilm_name As String
                    Dim xyz_handler As String
                    Dim j2k_res As String
                    dirfilm_name = Main.whitetounderline(film_name.Text)
                    ' res.Text always holds one of the six sizes admitted by cmd_insert_Click.
                    ' Each size picks the resource used for black frames and a 2K or 4K encoder
                    ' setting.
                    If res.Text = "1920x1080" Then
                        xyz_handler = "sw1920xyz"
                        j2k_res = "2K"
                    End If
                    If res.Text = "2048x1080" Then
                        xyz_handler = "sw2048xyz"
                        j2k_res = "2K"
                    End If
                    If res.Text = "1998x1080" Then
                        xyz_handler = "sw1998xyz"
                        j2k_res = "2K"
                    End If
                    If res.Text = "2048x858" Then
                        xyz_handler = "sw858xyz"
                        j2k_res = "2K"
                    End If
                    If res.Text = "3996x2160" Then
                        xyz_handler = "sw3996xyz"
                        j2k_res = "4K"
                    End If
                    If res.Text = "4096x1716" Then
                        xyz_handler = "sw1716xyz"
                        j2k_res = "4K"
                    End If
                    Dim c As Integer = 0
                    ' Under Resume Next, an existing DCP, temp or temp_j2c folder does not stop
                    ' the run.
                    MkDir(dcp_dst.Text & "\DCP")
                    MkDir(dcp_dst.Text & "\DCP\temp")
                    MkDir(dcp_dst.Text & "\DCP\temp_j2c")
                    On Error GoTo builderr
                    '// make the TIFF file for j2c transcoding
                    Dim oneframe() As String
                    Dim ii As Integer
                    Dim proc As New Process
                    ' Each entry is encoded once and then repeated as many times as its frame
                    ' count; black entries need no encoding.
                    For Each ListBoxItem As String In piclist
                        oneframe = Split(ListBoxItem, "|", , CompareMethod.Binary)
                        If oneframe(1) <> "<black>" Then
                            ' Main.xyzmode only changes the last argument to Main.maketif, 1 or 0.
                            ' The intermediate TIFF is deleted as soon as its j2c exists.
                            If Main.xyzmode Then
                                Main.maketif(oneframe(1), dcp_dst.Text & "\DCP\temp\" & Replace(Path.GetFileName(oneframe(1)), Path.GetExtension(oneframe(1)), ".tif"), 1)
                                Main.make_j2c_file(dcp_dst.Text & "\DCP\temp\" & Replace(Path.GetFileName(oneframe(1)), Path.GetExtension(oneframe(1)), ".tif"), dcp_dst.Text & "\DCP\temp\" & Replace(Path.GetFileName(oneframe(1)), Path.GetExtension(oneframe(1)), ".j2c"), Main.quality, 24, j2k_res)
                                IO.File.Delete(dcp_dst.Text & "\DCP\temp\" & Replace(Path.GetFileName(oneframe(1)), Path.GetExtension(oneframe(1)), ".tif"))
                            Else
                                Main.maketif(oneframe(1), dcp_dst.Text & "\DCP\temp\" & Replace(Path.GetFileName(oneframe(1)), Path.GetExtension(oneframe(1)), ".tif"), 0)
                                Main.make_j2c_file(dcp_dst.Text & "\DCP\temp\" & Replace(Path.GetFileName(oneframe(1)), Path.GetExtension(oneframe(1)), ".tif"), dcp_dst.Text & "\DCP\temp\" & Replace(Path.GetFileName(oneframe(1)), Path.GetExtension(oneframe(1)), ".j2c"), Main.quality, 24, j2k_res)
                                IO.File.Delete(dcp_dst.Text & "\DCP\temp\" & Replace(Path.GetFileName(oneframe(1)), Path.GetExtension(oneframe(1)), ".tif"))
                            End If
                            'now do the right count and copy
                            While c <> oneframe(0)
                                ' Zero-padding: the For bounds are fixed at loop start, so 7 minus
                                ' the digit count zeros are added. Example: 5 gives "0000005" and
                                ' 123 gives "0000123", keeping names at seven digits up to
                                ' 9999999.
                                Dim a As String
                                a = framenr
                                For ii = 6 To Len(a) Step -1
                                    a = "0" & a
                                Next
                                ' The same encoded file is copied once per frame, e.g. a 48-frame
                                ' entry yields 48 identical frame files with consecutive numbers.
                                FileCopy(dcp_dst.Text & "\DCP\temp\" & Replace(Path.GetFileName(oneframe(1)), Path.GetExtension(oneframe(1)), ".j2c"), dcp_dst.Text & "\DCP\temp_j2c\frame" & a & ".j2c")
                                c = c + 1
                                ' framenr is never reset between entries, so frame numbers run on
                                ' across the whole playlist. After the loop it holds the total
                                ' picture length in frames.
                                framenr = framenr + 1
                            End While
                            c = 0
                            ' The single encoded file is removed after its copies, so the same
                            ' picture appearing twice is encoded again.
                            IO.File.Delete(dcp_dst.Text & "\DCP\temp\" & Replace(Path.GetFileName(oneframe(1)), Path.GetExtension(oneframe(1)), ".j2c"))
                        Else
                            'input black frames
                            While c <> oneframe(0)
                                Dim a As String
                                a = framenr
                                For ii = 6 To Len(a) Step -1
                                    a = "0" & a
                                Next
                                ' Black frames come from the resource named by xyz_handler, so
                                ' their size follows the playlist resolution.
                                File.WriteAllBytes(dcp_dst.Text & "\DCP\temp_j2c\frame" & a & ".j2c", My.Resources.ResourceManager.GetObject(xyz_handler))
                                c = c + 1
                                framenr = framenr + 1
                            End While
                            c = 0
                        End If


                    Next
                    If sound.Checked = False Then
                        ' Without a soundtrack, a silent WAV exactly framenr frames long is written,
                        ' so the audio track matches the picture length.
                        Main.make_black_wav_file(dcp_dst.Text & "\DCP\temp\audio.wav", framenr, 48)
                    End If
                    '///////////
                    '// make the mxf files
                    '///////////
                    If sound.Checked = True Then
                        'make sound_mxf file
                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & dirfilm_name & "_Reel1.PCM.mxf", sound_file_full.Text, 0, 0, enc, enc_key.Text, Main.mxfmodus, 24, framenr, 0, 0)
                    Else
                        'make black sound_mxf file
                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & dirfilm_name & "_Reel1.PCM.mxf", dcp_dst.Text & "\DCP\temp\audio.wav|" & dcp_dst.Text & "\DCP\temp\audio.wav", 0, 0, enc, enc_key.Text, Main.mxfmodus, 24, 429496729, 0, 0)
                    End If
                    ' temp can go only now, after the sound MXF has read the silent audio.wav from
                    ' it. temp_j2c is still needed for the picture MXF.
                    My.Computer.FileSystem.DeleteDirectory(dcp_dst.Text & "\DCP\temp", FileIO.DeleteDirectoryOption.DeleteAllContents)
                    Main.make_mxf_file(dcp_dst.Text & "\DCP\v_" & dirfilm_name & "_Reel1.J2KS.mxf", dcp_dst.Text & "\DCP\temp_j2c", 0, 0, enc, enc_key.Text, Main.mxfmodus, 24, 429496729, 0, 0)
                    ' A nonzero Main.temp_hold keeps the numbered frame files after the picture
                    ' MXF is built.
                    If Main.temp_hold = 0 Then My.Computer.FileSystem.DeleteDirectory(dcp_dst.Text & "\DCP\temp_j2c", FileIO.DeleteDirectoryOption.DeleteAllContents)
                    '/////////////////////////////////
                    '// about the make_asset subrutine
                    '// args 1 = 2d/3d
                    '// args 2 = Base directory
                    '// args 3 = ASSETNAME Name
                    '// args 4 = Whats name (DCP pkg Name)
                    '// args 5 = DCP Comment
                    '// args 6 = kind of DCP (feature, trailer, short, etc...)
                    '// args 7 = Issuer (Your name or Company)
                    '// args 8 = edit Rate (speed) of your movie 24
                    '// args 9 = number of reels that you want make 1-9
                    '// args 10 = picture offset|duration of each reel, reel 1 at index 1 ("1000000|1000000" = whole MXF)
                    '// args 11 = sound offset|duration of each reel, indexed the same way
                    '// args 12 = subtitle flag of each reel (1 = has a subtitle file)
                    '// args 13 = encrypted? (1 = yes / 0 = no)
                    '// args 14 = made for J2KS or J2KL
                    '/////////////////////////////////
                    'make directory structure
                    Dim rl As Integer
                    ' The whole playlist becomes a single reel; the timing and subtitle arrays are
                    ' filled only at index 1.
                    rl = 1
                    Dim pic_times(9), snd_times(9) As String
                    pic_times(1) = "1000000|1000000"
                    snd_times(1) = "1000000|1000000"
                    Dim subs(9) As Integer
                    subs(1) = 0
                    Main.mkasset("2D", dcp_dst.Text, dirfilm_name, film_name.Text, film_bem.Text, kind.Text, film_erst.Text, 24, rl, pic_times, snd_times, subs, enc_aktiv.Checked, "J2KS", Nothing, Nothing)

                    ' Only an encrypted build writes a key file, and the success message then adds
                    ' messages 14 and 15 around the destination path.
                    If enc_box.Enabled = True And enc_aktiv.Checked = True Then
                        Main.mkkeyfile(dcp_dst.Text, enc_key.Text, Main.mxfmodus, dirfilm_name, film_bem.Text, film_name.Text, rl, "2D", "J2KS", Nothing, Nothing)
                        MsgBox(Main.getmsg(12, "") & vbNewLine & vbNewLine & Main.getmsg(14, "") & dcp_dst.Text & Main.getmsg(15, ""))
                    Else
                        MsgBox(Main.getmsg(12, ""))
                    End If
                    GC.Collect()
                    ' After a successful build the form closes, so its fields need no reset.
                    Me.Close()
                End If
            Else
                ' With an empty playlist nothing is created beyond the writability test; message
                ' 13 is shown.
                message = Main.getmsg(13, "")
                MsgBox(message)
            End If
        End If
        Exit Sub
builderr:
        ' Reached through On Error GoTo from any failing build step; the form stays open with its
        ' playlist intact.
        MsgBox(Err.Description)
    End Sub
End Class
