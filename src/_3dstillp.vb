Imports System.IO
Imports System.Xml

''' <summary>
''' Builds a 3D DCP without sound from one still per eye. Each still is encoded once and the J2C
''' is copied for every frame of the chosen duration (24 frames per second and eye).
''' </summary>
Public Class _3dstillp

    Sub ordnerauswahl(ByVal dst As Object, Optional ByVal newdir As Object = 0)
        Dim ordner As New System.Windows.Forms.FolderBrowserDialog
        With ordner
            ' newdir 0 uses and updates the last input path, and 1 does the same for the last
            ' output path. Only the output picker offers a New Folder button.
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
    ''' Picks one BMP/TIF/DPX still and writes its full path into dst. A cancelled dialog leaves
    ''' dst unchanged. Format and size are checked later by datacheck.
    ''' </summary>
    Sub dateiauswahlbild(ByVal dst As TextBox, ByVal titel As String)
        Dim error2 As Boolean
        Dim dlg2 As New OpenFileDialog
        Try
            dlg2.AddExtension = True
            dlg2.Multiselect = False
            dlg2.Title = titel
            dlg2.InitialDirectory = Main.lastinputpath
            dlg2.Filter = "Image files (*.bmp;*.tif;*.tiff;*.dpx)|*.bmp;*.tif;*.tiff;*.dpx;*.BMP;*.TIF;*.TIFF;*.DPX"
            If dlg2.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                If dlg2.CheckFileExists And dlg2.CheckPathExists Then
                    Main.lastinputpath = Path.GetDirectoryName(dlg2.FileName)
                    dst.Text = dlg2.FileName
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.StackTrace.ToString)
            error2 = True
        Finally
            If error2 = True Then MsgBox("Program executed with some errors!!!")
        End Try
    End Sub

    Private Sub _3dstillp_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            My.Settings.a3dstillPosition = Me.Location
            My.Settings.Save()
        Catch ex As Exception
            Trace.WriteLine("Fehler: Wo: " & ex.StackTrace & " Was: " & ex.Message)
        End Try
    End Sub

    Private Sub _3dstillp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = My.Settings.a3dstillPosition
        ' With signing on, the form closes if the database or certificate chain check fails.
        If Main.dcp_sign = 1 Then
            If dbhandler.check_database() = 0 Then
                If Main.checkchain() <> 0 Then
                    MsgBox(Main.getmsg(67, ""))
                    Me.Close()
                    Exit Sub
                End If
            Else
                MsgBox(Main.getmsg(67, ""))
                Me.Close()
                Exit Sub
            End If
        End If
        kind.Text = "feature"
        ' Encryption can only be enabled in professional mode with feature(1) set to "1".
        If Main.professional = 1 AndAlso Main.feature(1) = "1" Then
            enc_box.Enabled = True
        Else
            enc_box.Enabled = False
        End If
        ' language 0 keeps the designer texts. Higher values select node language-1 of the
        ' language file.
        If Main.language > 0 Then
            ChangeLanguage(Main.language - 1)
        End If
        clearfields()
    End Sub

    Private Sub ChangeLanguage(ByVal lang As Integer)
        Dim xmld As XmlDocument
        xmld = New XmlDocument
        xmld.XmlResolver = Nothing
        xmld.Load(Application.StartupPath & "\dcpclanguage.xml")
        Dim lp As Integer
        ' Texts are matched by control name on the form and in the four group boxes only.
        For lp = 0 To xmld.DocumentElement.ChildNodes(lang).ChildNodes.Count - 1
            For Each ctl As Control In Me.Controls
                If ctl.Name = xmld.DocumentElement.ChildNodes(lang).ChildNodes(lp).Name Then
                    ctl.Text = xmld.DocumentElement.ChildNodes(lang).ChildNodes(lp).InnerText
                End If
            Next
            For Each ctl As Control In Bild_box.Controls
                If ctl.Name = xmld.DocumentElement.ChildNodes(lang).ChildNodes(lp).Name Then
                    ctl.Text = xmld.DocumentElement.ChildNodes(lang).ChildNodes(lp).InnerText
                End If
            Next
            For Each ctl As Control In Playlist_box.Controls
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

    Private Sub clearfields()
        picl_src.Clear()
        picr_src.Clear()
        pic_duration.Value = 10
        pic_frames.Text = CInt(pic_duration.Value) * 24
        film_bem.Clear()
        film_name.Clear()
        film_erst.Clear()
        kind.Text = "feature"
        dcp_dst.Clear()
        enc_key.Text = ""
        enc_aktiv.Checked = False
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        dateiauswahlbild(picl_src, Main.getmsg(22, ""))
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        dateiauswahlbild(picr_src, Main.getmsg(23, ""))
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ordnerauswahl(dcp_dst, 1)
    End Sub

    Private Sub cmd_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_cancel.Click
        Me.Close()
    End Sub

    Private Sub rand_key_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rand_key.Click
        enc_key.Text = Main.rndkey()
    End Sub

    Private Sub enc_key_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles enc_key.KeyPress
        ' Only hex digits and backspace get through; MaxLength 32 gives at most 128 bits.
        Select Case Asc(e.KeyChar)
            Case Asc("0") To Asc("9")
            Case Asc("a") To Asc("f")
            Case Asc("A") To Asc("F")
            Case Keys.Back
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub pic_duration_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_duration.ValueChanged
        ' Seconds to frames per eye at 24 fps, for example 10 s gives 240 frames.
        pic_frames.Text = CInt(pic_duration.Value) * 24
    End Sub

    ' The three handlers below only assign when the cleaned text differs. Mono's TextBox raises
    ' TextChanged even when the same text is assigned again (seen on the second opening of the
    ' form), so an unconditional assignment would recurse until the stack overflows.
    Private Sub film_name_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles film_name.TextChanged
        Dim cleaned As String = Main.SonderzeichenEntfernen(film_name.Text)
        If cleaned <> film_name.Text Then film_name.Text = cleaned
    End Sub

    Private Sub film_erst_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles film_erst.TextChanged
        Dim cleaned As String = Main.SonderzeichenEntfernen(film_erst.Text)
        If cleaned <> film_erst.Text Then film_erst.Text = cleaned
    End Sub

    Private Sub dcp_dst_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dcp_dst.TextChanged
        Dim cleaned As String = Main.spaceEntfernen(dcp_dst.Text)
        If cleaned <> dcp_dst.Text Then dcp_dst.Text = cleaned
    End Sub

    ''' <summary>
    ''' Encodes one eye's still once (tempbase.tif, then tempbase.j2c) and copies the J2C into
    ''' j2cdir as frame0000000.j2c .. frame(frames-1).j2c. The 3D encode uses 48 as its frame rate,
    ''' as _3dfilm does for every eye frame.
    ''' </summary>
    Private Sub makeeye(ByVal still As String, ByVal tempbase As String, ByVal j2cdir As String, ByVal frames As Integer, ByVal xyz As Integer)
        Main.maketif(still, tempbase & ".tif", xyz)
        Main.make_j2c_file(tempbase & ".tif", tempbase & ".j2c", Main.quality, 48, "2K")
        File.Delete(tempbase & ".tif")
        Dim i As Integer
        For i = 0 To frames - 1
            ' Seven digits keep the frames in playback order when sorted by name.
            File.Copy(tempbase & ".j2c", j2cdir & "\frame" & Format(i, "0000000") & ".j2c", True)
        Next
        File.Delete(tempbase & ".j2c")
    End Sub

    Private Sub cmd_start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_start.Click
        Dim message As String = ""
        Dim check As String = "ok"
        Dim frames As Integer = CInt(pic_duration.Value) * 24
        Dim encrypt As Boolean = enc_box.Enabled And enc_aktiv.Checked

        If enc_box.Enabled = True Then
            ' The key is upper-cased before it is checked and used.
            enc_key.Text = Main.toupperchar(enc_key.Text)
        End If

        If File.Exists(picl_src.Text) = False Then
            message = Main.getmsg(37, "") & vbNewLine & Main.getmsg(31, "") & picl_src.Text
            check = "err"
        ElseIf File.Exists(picr_src.Text) = False Then
            message = Main.getmsg(37, "") & vbNewLine & Main.getmsg(32, "") & picr_src.Text
            check = "err"
        ElseIf encrypt = True And enc_key.Text.Length <> 32 Then
            message = Main.getmsg(27, "")
            check = "err"
        ElseIf dcp_dst.Text = "" Then
            message = Main.getmsg(11, "")
            check = "err"
        Else
            ' Probes write access by creating and removing a test folder in the target directory.
            Try
                Directory.CreateDirectory(dcp_dst.Text & "\testrw")
                If Directory.Exists(dcp_dst.Text & "\testrw") Then
                    Directory.Delete(dcp_dst.Text & "\testrw")
                Else
                    message = Main.getmsg(10, "")
                    check = "err"
                End If
            Catch ex As Exception
                message = Main.getmsg(10, "")
                check = "err"
            End Try
        End If
        If check = "err" Then
            MsgBox(message)
            Exit Sub
        End If

        ' Both stills are checked by datacheck (format, same 2K size, depth). Its OK button is
        ' only enabled when both eyes pass; anything else aborts before anything is written.
        datacheck.ModeLabel.Text = "3Dstills"
        datacheck.src_l.Text = Path.GetFileName(picl_src.Text)
        datacheck.src_l_full.Text = picl_src.Text
        datacheck.src_r.Text = Path.GetFileName(picr_src.Text)
        datacheck.src_r_full.Text = picr_src.Text
        If datacheck.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        Dim result As DialogResult = MessageBox.Show(Main.getmsg(24, "") & vbNewLine & Main.getmsg(31, "") & picl_src.Text & vbNewLine & Main.getmsg(32, "") & picr_src.Text & vbNewLine & Main.getmsg(17, "") & dcp_dst.Text & vbNewLine & Main.getmsg(18, "") & frames & " frames", Main.getmsg(19, ""), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result <> System.Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If

        ' Empty metadata fields get fixed defaults so the description files are never written
        ' with blanks.
        If film_name.Text = "" Then film_name.Text = "A Film"
        If film_bem.Text = "" Then film_bem.Text = "none"
        If film_erst.Text = "" Then film_erst.Text = "none"

        Dim dst As String = dcp_dst.Text
        ' Whitespace in the film name becomes underscores, because the name is used in the MXF,
        ' CPL and key file names that mkasset and mkkeyfile look for.
        Dim filmname As String = Main.whitetounderline(film_name.Text)
        Dim enc As Integer = 0
        If encrypt = True Then enc = 1

        Me.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim xyz As Integer = 0
            If Main.xyzmode Then xyz = 1

            Directory.CreateDirectory(dst & "\DCP\temp")
            ' Frames left over from an earlier run (temp_hold) would end up in the MXF, so the eye
            ' folders start empty.
            If Directory.Exists(dst & "\DCP\temp_j2c_left") Then Directory.Delete(dst & "\DCP\temp_j2c_left", True)
            If Directory.Exists(dst & "\DCP\temp_j2c_right") Then Directory.Delete(dst & "\DCP\temp_j2c_right", True)
            Directory.CreateDirectory(dst & "\DCP\temp_j2c_left")
            Directory.CreateDirectory(dst & "\DCP\temp_j2c_right")

            makeeye(picl_src.Text, dst & "\DCP\temp\left", dst & "\DCP\temp_j2c_left", frames, xyz)
            makeeye(picr_src.Text, dst & "\DCP\temp\right", dst & "\DCP\temp_j2c_right", frames, xyz)

            ' A silent WAV exactly as long as the picture (frames at 24 fps) becomes the sound MXF.
            Main.make_black_wav_file(dst & "\DCP\temp\audio.wav", frames, 48)
            Main.make_mxf_file(dst & "\DCP\a_" & filmname & "_Reel1.PCM.mxf", dst & "\DCP\temp\audio.wav|" & dst & "\DCP\temp\audio.wav", 0, 0, enc, enc_key.Text, Main.mxfmodus, 24, 429496729, 0, 0)
            My.Computer.FileSystem.DeleteDirectory(dst & "\DCP\temp", FileIO.DeleteDirectoryOption.DeleteAllContents)

            ' Stereoscopic picture MXF: left folder, right folder, stereo flag 1, edit rate 24.
            Main.make_mxf_file(dst & "\DCP\v_" & filmname & "_Reel1.J2KS.mxf", dst & "\DCP\temp_j2c_left", dst & "\DCP\temp_j2c_right", 1, enc, enc_key.Text, Main.mxfmodus, 24, 429496729, 0, 0)
            ' The J2C folders are kept when temp_hold is nonzero.
            If Main.temp_hold = 0 Then
                My.Computer.FileSystem.DeleteDirectory(dst & "\DCP\temp_j2c_left", FileIO.DeleteDirectoryOption.DeleteAllContents)
                My.Computer.FileSystem.DeleteDirectory(dst & "\DCP\temp_j2c_right", FileIO.DeleteDirectoryOption.DeleteAllContents)
            End If

            ' One reel, not cut ("1000000|1000000"), no subtitles. mkasset finds the MXFs as
            ' <dst>\DCP\v_<filmname>_Reel1.J2KS.mxf and <dst>\DCP\a_<filmname>_Reel1.PCM.mxf; with "3D" the CPL
            ' gets EditRate 24 and FrameRate 48.
            Dim rl As Integer = 1
            Dim pic_times(9), snd_times(9) As String
            pic_times(1) = "1000000|1000000"
            snd_times(1) = "1000000|1000000"
            Dim subs(9) As Integer
            Main.mkasset("3D", dst, filmname, film_name.Text, film_bem.Text, kind.Text, film_erst.Text, 24, rl, pic_times, snd_times, subs, encrypt, "J2KS", Nothing, Nothing)

            If encrypt = True Then
                Main.mkkeyfile(dst, enc_key.Text, Main.mxfmodus, filmname, film_bem.Text, film_name.Text, rl, "3D", "J2KS", Nothing, Nothing)
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Me.Enabled = True
            Trace.WriteLine("Fehler: Wo: " & ex.StackTrace & " Was: " & ex.Message)
            MsgBox(ex.Message)
            Exit Sub
        End Try
        Me.Cursor = Cursors.Default
        Me.Enabled = True

        If encrypt = True Then
            MsgBox(Main.getmsg(12, "") & vbNewLine & vbNewLine & Main.getmsg(14, "") & dst & Main.getmsg(15, ""))
        Else
            MsgBox(Main.getmsg(12, ""))
        End If
        GC.Collect()
        Me.Close()
    End Sub
End Class
