' Collects the settings for a 2D DCP built from still pictures and then builds it. The source is
' either one picture held for a set number of frames, or a folder of pictures whose file names
' carry their order and frame counts. The picker and key-filter handlers fill and guard the text
' boxes. cmd_start_Click reads them back, validates them, asks datacheck and the user to confirm,
' then writes numbered J2C frames into DCP\temp_j2c under the output folder: an optional black
' lead-in, the pictures, then an optional black tail. Pictures pass through ImageMagick and
' image_to_j2k.exe, a silent WAV of the same frame count is generated, and Main's helpers wrap
' audio and video into MXF files and write the asset files. Every frame-to-seconds figure and
' encoder call uses 24 frames per second.
Imports System.IO

Public Class StillPictureForm
    ''' <summary>
    ''' Folder of the last picture chosen in dateiauswahlbmp, used as the next dialog's start
    ''' folder; it stays Nothing until a first pick, which leaves the dialog at its default
    ''' location.
    ''' </summary>
    Private currpfad As String
    ''' <summary>
    ''' Shows the shell folder browser through late binding and writes the chosen path into dst's
    ''' Text; dst is untyped, so any object with a Text property is accepted at runtime.
    ''' </summary>
    Sub ordnerauswahl(ByVal dst)
        Dim objshell As Object = CreateObject("Shell.Application")
        Dim objFolder As Object = objshell.BrowseForFolder(0, "Ordner auswählen", 0, 17)
        Dim folderPath As String
        ' From here on runtime errors are skipped: on cancel objFolder is Nothing, the next line
        ' fails, folderPath stays empty and the sub returns with dst unchanged.
        On Error Resume Next
        folderPath = objFolder.items.Item.Path
        If folderPath = "" Then Exit Sub
        dst.Text = folderPath

    End Sub

    ''' <summary>
    ''' Lets the user pick one image file of the listed types, writes its full path into dst's Text
    ''' and remembers its folder in currpfad for the next call.
    ''' </summary>
    Sub dateiauswahlbmp(ByVal dst)
        Dim hadError As Boolean
        Dim fOpen As New OpenFileDialog()
        Dim ergebnis As DialogResult
        Try
            fOpen.AddExtension = True
            fOpen.Multiselect = False
            fOpen.InitialDirectory = currpfad
            fOpen.Filter = "Image files (*.bmp;*.tif;*.dpx)|*.bmp;*.tif;*.dpx"
            ergebnis = fOpen.ShowDialog
            If ergebnis = Windows.Forms.DialogResult.OK Then
                ' These are the dialog's own existence options, True by default, so with them left
                ' unchanged every OK result is accepted here.
                If fOpen.CheckFileExists And fOpen.CheckPathExists Then
                    currpfad = Path.GetDirectoryName(fOpen.FileName)
                    dst.Text = fOpen.FileName
                End If
            End If
        Catch ex As AccessViolationException
            ' Each failure shows its stack trace, and the Finally block then adds one summary
            ' message once hadError is set; cancelling the dialog is not treated as an error.
            MsgBox(ex.StackTrace.ToString)
            hadError = True
        Catch ex As Exception
            MsgBox(ex.StackTrace.ToString)
            hadError = True
        Finally
            If hadError = True Then
                MsgBox("Program executed with some errors!!!")
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Fills the single-picture source box pic_src, which cmd_start_Click checks with File.Exists.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        dateiauswahlbmp(pic_src)
    End Sub

    ''' <summary>
    ''' Chooses the output folder; cmd_start_Click builds its DCP subfolder inside it.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ordnerauswahl(dcp_dst)
    End Sub

    Private Sub cmd_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_cancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Guards pic_duration so its TextChanged handler and the Integer.Parse calls in
    ''' cmd_start_Click get typed digits only.
    ''' </summary>
    Private Sub pic_duration_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_duration.KeyPress
        Dim keyCode As Integer = Asc(e.KeyChar)
        ' Accepts digits and backspace (8). Every other key is swallowed.
        If Not (keyCode >= 48 AndAlso keyCode <= 57 OrElse keyCode = 8) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same digit-and-backspace filter, for the frame count of the black lead-in.
    ''' </summary>
    Private Sub swstart_duration_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles swstart_duration.KeyPress
        Dim keyCode As Integer = Asc(e.KeyChar)
        If Not (keyCode >= 48 AndAlso keyCode <= 57 OrElse keyCode = 8) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same filter, for the length of the black tail.
    ''' </summary>
    Private Sub swend_duration_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles swend_duration.KeyPress
        Dim keyCode As Integer = Asc(e.KeyChar)
        If Not (keyCode >= 48 AndAlso keyCode <= 57 OrElse keyCode = 8) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Shows the frame count as seconds at 24 frames per second, rounded to three places: 48 gives
    ''' 2 and 25 gives 1.042. Clearing the box writes 0 back, which fires this handler again and
    ''' shows 0 seconds.
    ''' </summary>
    Private Sub pic_duration_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic_duration.TextChanged
        If pic_duration.Text <> "" Then
            pic_sec.Text = Math.Round(CDbl(pic_duration.Text) / 24, 3)
        Else
            pic_duration.Text = 0
        End If
    End Sub

    ''' <summary>
    ''' A nonzero count updates swstart_sec at 24 frames per second. An empty box or 0 instead
    ''' unchecks Check_blkstart, so no lead-in is built, and swstart_sec keeps its last value.
    ''' </summary>
    Private Sub swstart_duration_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles swstart_duration.TextChanged
        If swstart_duration.Text <> "" And swstart_duration.Text <> "0" Then
            swstart_sec.Text = Math.Round(CDbl(swstart_duration.Text) / 24, 3)
        Else : Check_blkstart.CheckState = CheckState.Unchecked
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the lead-in handler, for the black tail and Check_blkend.
    ''' </summary>
    Private Sub swend_duration_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles swend_duration.TextChanged
        If swend_duration.Text <> "" And swend_duration.Text <> "0" Then
            swend_sec.Text = Math.Round(CDbl(swend_duration.Text) / 24, 3)
        Else
            Check_blkend.CheckState = CheckState.Unchecked
        End If
    End Sub

    ''' <summary>
    ''' The encryption group is enabled only when both allgemein flags allow it. A nonzero
    ''' allgemein.language selects a translation, with 1 meaning the first language block of the
    ''' XML. clearfields then resets every input.
    ''' </summary>
    Private Sub _2dstill_load() Handles Me.Load
        KindComboBox.Text = "feature"
        If allgemein.professional = 1 And allgemein.feature(1) = "1" Then
            enc_box.Enabled = True
        End If
        If allgemein.language > 0 Then
            ChangeLanguage(allgemein.language - 1)
        End If
        clearfields()
    End Sub

    ''' <summary>
    ''' Accepts only 0-9, a-f and A-F, so the key box holds hexadecimal digits; cmd_start_Click
    ''' uppercases them and requires exactly 32.
    ''' </summary>
    Private Sub enc_key_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles enc_key.KeyPress
        Dim keyCode As Integer = Asc(e.KeyChar)
        If Not (keyCode >= 48 AndAlso keyCode <= 57 OrElse keyCode >= 97 AndAlso keyCode <= 102 OrElse keyCode >= 65 AndAlso keyCode <= 70) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Runs the whole build for whichever source radio button is checked: validate, confirm through
    ''' datacheck and a Yes/No box, then write frames, audio, MXF files and assets. Frame files are
    ''' numbered by the running counter laufp, which ends at the total frame count and so also sizes
    ''' the silent WAV.
    ''' </summary>
    Private Sub cmd_start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_start.Click
        If enc_box.Enabled Then
            ' Uppercased before validation so the length check, both MXF calls and the key file
            ' all get the same form.
            enc_key.Text = Main.toupperchar(enc_key.Text)
        End If
        ' Up to the folder creation every runtime error is skipped and execution continues at the
        ' next statement. This includes MkDir on a folder that already exists. From the build steps
        ' on, a failure stops the run and shows its error instead of the success message.
        On Error Resume Next
        Dim errtext As String
        Dim state As String = "ok"
        Dim enc As String
        ' One ImageMagick object serves the resolution query and every conversion in this run.
        Dim x As ImageMagickObject.MagickImage = New ImageMagickObject.MagickImage()
        ' Normalises the black lengths before validation, so the confirmation box shows 0 for any
        ' black part that won't be built.
        If Check_blkstart.Checked = False Or swstart_duration.Text = "" Then
            swstart_duration.Text = 0
        End If
        If Check_blkend.Checked = False Then
            swend_duration.Text = 0
        End If
        If SingleImageRadio.Checked = True Then
            ' Checks run in order. The first failure sets errtext and state, and the later checks
            ' are skipped, either through the nesting or by the jump to weiter.
            If File.Exists(pic_src.Text) = False Then
                errtext = "Kann Quellbild nicht finden!"
                state = "err"
            Else
                If pic_duration.Text = "" Or pic_duration.Text = "0" Then
                    errtext = "Dauer kann nicht 0 sein!"
                    state = "err"
                Else
                    If enc_box.Enabled = True Then
                        ' A wrong key length fails only when encryption is switched on; with the
                        ' group enabled but enc_aktiv unchecked, any key text passes.
                        If enc_key.Text.Length <> 32 And enc_aktiv.Checked = True Then
                            errtext = "Der Key muss 32 Zeichen lang sein!"
                            state = "err"
                            GoTo weiter
                        End If
                    End If
                    If dcp_dst.Text <> "" Then
                        ' Write test: a folder is created and removed again. If it can't be found
                        ' afterwards, the output folder counts as not writable. Under Resume Next
                        ' a failing MkDir just falls through to this check.
                        MkDir(dcp_dst.Text & "\testrw")
                        If Directory.Exists(dcp_dst.Text & "\testrw") = True Then
                            RmDir(dcp_dst.Text & "\testrw")
                        Else
                            errtext = "Es kann nicht in das ausgewählte Verzeichnis geschrieben werden!"
                            state = "err"
                            GoTo weiter
                        End If
                    Else
                        errtext = "Bitte ausgabe Verzeichniss angeben!"
                        state = "err"
                    End If
                End If
            End If
weiter:

            If state = "err" Then
                MsgBox(errtext)
                Exit Sub
            End If

            'Prüfungen abgeschlossen - Encoding kann starten

            datacheck.mode.Text = "2Dstills"
            datacheck.src_l.Text = Path.GetFileName(pic_src.Text)
            datacheck.src_l_full.Text = pic_src.Text
            ' Cancel in datacheck ends the run before anything is written; datacheck gets the mode
            ' and source values set just above.
            If datacheck.ShowDialog = System.Windows.Forms.DialogResult.Cancel Then
                Return
            End If

            Dim antwort As System.Windows.Forms.DialogResult

            antwort = MessageBox.Show("Bereit zum erstellen des 2D DCP?" & vbCrLf & _
                                              "BildQuelle: " & pic_src.Text & vbCrLf & _
                                              "Ausgabe in: " & dcp_dst.Text & vbCrLf & _
                                              "Dauer: " & pic_duration.Text & " frames" & vbCrLf & _
                                              "Schwarz am Anfang: " & swstart_duration.Text & " frames" & vbCrLf & _
                                              "Schwarz am Ende: " & swend_duration.Text & " frames" _
                                              , "DCP erstellen?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If antwort = System.Windows.Forms.DialogResult.Yes Then
                If state = "ok" Then

                    ' Empty metadata gets fixed defaults, because the asset and key-file calls
                    ' below pass these texts on.
                    If film_name.Text = "" Then
                        film_name.Text = "A Film"
                    End If

                    If film_bem.Text = "" Then
                        film_bem.Text = "none"
                    End If

                    If film_erst.Text = "" Then
                        film_erst.Text = "none"
                    End If

                    ' enc goes as the text flag "1" or "0" to both make_mxf_file calls.
                    If enc_box.Enabled = True And enc_aktiv.Checked = True Then
                        enc = "1"
                    Else
                        enc = "0"
                    End If

                    ' tafilm is the film name as returned by Main.whitetounderline. It forms part
                    ' of both MXF file names, so the same value reaches mkasset and mkkeyfile.
                    Dim tafilm As String = Main.whitetounderline(film_name.Text)
                    ' Reads the picture size as width x height, for example 1920x1080, and picks
                    ' the matching black frame file in the program folder for the lead-in and
                    ' tail.
                    Dim res As String = x.Identify("-format", "%wx%h", pic_src.Text)

                    Dim frame As String

                    If res = "1920x1080" Then
                        frame = "\sw1920xyz.j2c"
                    End If
                    If res = "2048x1080" Then
                        frame = "\sw2048xyz.j2c"
                    End If
                    If res = "1998x1080" Then
                        frame = "\sw1998xyz.j2c"
                    End If
                    If res = "2048x858" Then
                        frame = "\sw858xyz.j2c"
                    End If

                    ' laufp is the next frame number to write; it counts on unbroken through
                    ' lead-in, picture and tail.
                    Dim laufp As Integer = 0

                    If Check_blkstart.Checked = False Then
                        swstart_duration.Text = 0
                    End If
                    If Check_blkend.Checked = False Then
                        swend_duration.Text = 0
                    End If

                    ' Folder creation still runs under Resume Next, so an existing DCP folder is
                    ' reused; after the next line any error jumps to builderr.
                    MkDir(dcp_dst.Text & "\DCP")
                    MkDir(dcp_dst.Text & "\DCP\temp")
                    MkDir(dcp_dst.Text & "\DCP\temp_j2c")
                    On Error GoTo builderr

                    If Check_blkstart.Checked = True Then
                        ' Copies the black frame once per lead-in frame, numbered 0 to count-1;
                        ' the Integer is compared with the box text through VB's implicit
                        ' conversion.
                        While laufp <> swstart_duration.Text
                            Dim fname As String = laufp
                            Dim i As Integer
                            ' Left-pads the number with zeros to seven digits. Len is read once,
                            ' so the loop runs 7 - Len times: 5 becomes 0000005 and 123 becomes
                            ' 0000123, which keeps name order equal to frame order.
                            For i = 6 To Len(fname) Step -1
                                fname = "0" & fname
                            Next
                            FileCopy(allgemein.programmdir & frame, dcp_dst.Text & "\DCP\temp_j2c\frame" & fname & ".j2c")
                            laufp = laufp + 1
                        End While
                    End If

                    Dim enke As New System.Diagnostics.Process

                    ' With allgemein.xyzmode set, the picture goes through a gamma step, the
                    ' listed nine-value recolor matrix and a second gamma step before being
                    ' written as a 12-bit TIFF; otherwise it is only set to 12-bit depth.
                    If allgemein.xyzmode Then
                        x.Convert("-depth", "12", "-gamma", "0.454545", "-recolor", "0.4124564 0.3575761 0.1804375 0.2126729 0.7151522 0.0721750 0.0193339 0.1191920 0.9503041", "-gamma", "2.6", "-type", "TrueColor", pic_src.Text, dcp_dst.Text & "\DCP\temp\frame.tif")
                        enke.StartInfo.FileName = allgemein.programmdir & "\image_to_j2k.exe"
                        enke.StartInfo.Arguments = "-r " & allgemein.quality & " -i """ & dcp_dst.Text & "\DCP\temp\frame.tif"" -o """ & dcp_dst.Text & "\DCP\temp\frame.j2c"" -OutFor j2c -cinema2K 24"
                        enke.Start()
                        ' Waiting for the encoder ensures frame.j2c is complete before the TIFF is
                        ' deleted and the J2C copied.
                        enke.WaitForExit()
                        File.Delete(dcp_dst.Text & "\DCP\temp\frame.tif")
                    Else
                        x.Convert("-depth", "12", pic_src.Text, dcp_dst.Text & "\DCP\temp\frame.tif")
                        enke.StartInfo.FileName = allgemein.programmdir & "\image_to_j2k.exe"
                        enke.StartInfo.Arguments = "-r " & allgemein.quality & " -i """ & dcp_dst.Text & "\DCP\temp\frame.tif"" -o """ & dcp_dst.Text & "\DCP\temp\frame.j2c"" -OutFor j2c -cinema2K 24"
                        enke.Start()
                        enke.WaitForExit()
                        File.Delete(dcp_dst.Text & "\DCP\temp\frame.tif")
                    End If

                    ' The picture frames follow the lead-in: with 24 black and 48 picture frames,
                    ' gesamt is 72, and frames 24 to 71 are copies of the one encoded frame.j2c.
                    Dim gesamt As Integer = Integer.Parse(pic_duration.Text) + Integer.Parse(swstart_duration.Text)

                    While laufp <> gesamt
                        Dim fname As String = laufp
                        Dim i As Integer
                        For i = 6 To Len(fname) Step -1
                            fname = "0" & fname
                        Next
                        FileCopy(dcp_dst.Text & "\DCP\temp\frame.j2c", dcp_dst.Text & "\DCP\temp_j2c\frame" & fname & ".j2c")
                        laufp = laufp + 1
                    End While

                    If Check_blkend.Checked = True Then
                        ' The tail ends at the sum of all three counts; with 12 tail frames added
                        ' to the example, frames 72 to 83 are black and laufp ends at 84.
                        gesamt = Integer.Parse(pic_duration.Text) + Integer.Parse(swstart_duration.Text) + Integer.Parse(swend_duration.Text)
                        While laufp <> gesamt
                            Dim fname As String = laufp
                            Dim i As Integer
                            For i = 6 To Len(fname) Step -1
                                fname = "0" & fname
                            Next
                            FileCopy(allgemein.programmdir & frame, dcp_dst.Text & "\DCP\temp_j2c\frame" & fname & ".j2c")
                            laufp = laufp + 1
                        End While
                    End If

                    ' The silent WAV gets laufp, the total frame count, as its length, so audio
                    ' and picture run equally long.
                    Main.make_black_wav_file(dcp_dst.Text & "\DCP\temp\audio.wav", laufp)
                    ' The audio MXF gets the WAV path twice, joined by |, with the same encryption
                    ' flag and key as the video MXF.
                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & tafilm & ".PCM.mxf", dcp_dst.Text & "\DCP\temp\audio.wav|" & dcp_dst.Text & "\DCP\temp\audio.wav", 0, 0, enc, enc_key.Text, allgemein.mxfmodus, 24, 4294967295, 0)
                    ' temp is removed only after the audio MXF is written, because that call reads
                    ' audio.wav from it; frame.j2c goes with it, its copies already being in
                    ' temp_j2c.
                    My.Computer.FileSystem.DeleteDirectory(dcp_dst.Text & "\DCP\temp", FileIO.DeleteDirectoryOption.DeleteAllContents)

                    ' The video MXF is built from the numbered files in temp_j2c, which is deleted
                    ' afterwards unless allgemein.temp_hold is nonzero.
                    Main.make_mxf_file(dcp_dst.Text & "\DCP\v_" & tafilm & ".J2KS.mxf", dcp_dst.Text & "\DCP\temp_j2c", 0, 0, enc, enc_key.Text, allgemein.mxfmodus, 24, 4294967295, 0)

                    If allgemein.temp_hold = 0 Then
                        My.Computer.FileSystem.DeleteDirectory(dcp_dst.Text & "\DCP\temp_j2c", FileIO.DeleteDirectoryOption.DeleteAllContents)
                    End If

                    ' The two MXF paths passed here must match the names used in the make_mxf_file
                    ' calls above.
                    Main.mkasset("2D", dcp_dst.Text, dcp_dst.Text & "\DCP\v_" & tafilm & ".J2KS.mxf", _
                               dcp_dst.Text & "\DCP\a_" & tafilm & ".PCM.mxf", _
                               film_name.Text, _
                               film_bem.Text, _
                               KindComboBox.Text, _
                               film_erst.Text, 24, 1000000, 1000000, 1000000, 1000000)

                    ' The key file is written only for encrypted runs and gets the same key text
                    ' as both MXF files.
                    If enc_box.Enabled = True And enc_aktiv.Checked = True Then
                        Main.mkkeyfile(dcp_dst.Text, enc_key.Text, allgemein.mxfmodus, film_bem.Text, film_name.Text, dcp_dst.Text & "\DCP\v_" & tafilm & ".J2KS.mxf", dcp_dst.Text & "\DCP\a_" & tafilm & ".PCM.mxf", "2D")
                        MsgBox("DCP wurde erstellt..." & vbCrLf & vbCrLf & "Der Encryption Key wurde unter " & dcp_dst.Text & "\key.xml gespeichert!")
                    Else
                        MsgBox("DCP wurde erstellt...")
                    End If
                    Me.Close()
                End If
            End If

        End If

        ' Folder mode: every file in pic_dir is one picture, with its order and frame count taken
        ' from its name. No pic_duration check is needed because the durations come from the
        ' names.
        If MultipleImagesRadio.Checked = True Then
            If Directory.Exists(pic_dir.Text) = False Then
                errtext = "Kann Quellverzeichnis nicht finden!"
                state = "err"
            Else
                If enc_box.Enabled = True Then
                    If enc_key.Text.Length <> 32 And enc_aktiv.Checked = True Then
                        errtext = "Der Key muss 32 Zeichen lang sein!"
                        state = "err"
                        GoTo weiter2
                    End If
                End If
                If dcp_dst.Text <> "" Then
                    MkDir(dcp_dst.Text & "\testrw")
                    If Directory.Exists(dcp_dst.Text & "\testrw") = True Then
                        RmDir(dcp_dst.Text & "\testrw")
                    Else
                        errtext = "Es kann nicht in das ausgewählte Verzeichnis geschrieben werden!"
                        state = "err"
                        GoTo weiter2
                    End If
                Else
                    errtext = "Bitte ausgabe Verzeichniss angeben!"
                    state = "err"
                End If
            End If
weiter2:

            If state = "err" Then
                MsgBox(errtext)
                Exit Sub
            End If

            ' datacheck gets the folder path in place of a single file name, with mode 2Dstillm.
            datacheck.mode.Text = "2Dstillm"
            datacheck.src_l_full.Text = pic_dir.Text
            If datacheck.ShowDialog = System.Windows.Forms.DialogResult.Cancel Then
                Return
            End If

            Dim antwort As System.Windows.Forms.DialogResult

            antwort = MessageBox.Show("Bereit zum erstellen des 2D DCP?" & vbCrLf & _
                                              "BildQuelle: " & pic_dir.Text & vbCrLf & _
                                              "Ausgabe in: " & dcp_dst.Text & vbCrLf & _
                                              "Schwarz am Anfang: " & swstart_duration.Text & " frames" & vbCrLf & _
                                              "Schwarz am Ende: " & swend_duration.Text & " frames" _
                                              , "DCP erstellen?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If antwort = System.Windows.Forms.DialogResult.Yes Then
                If state = "ok" Then

                    If film_name.Text = "" Then
                        film_name.Text = "A Film"
                    End If

                    If film_bem.Text = "" Then
                        film_bem.Text = "none"
                    End If

                    If film_erst.Text = "" Then
                        film_erst.Text = "none"
                    End If

                    If enc_box.Enabled = True And enc_aktiv.Checked = True Then
                        enc = "1"
                    Else
                        enc = "0"
                    End If

                    Dim tafilm As String = Main.whitetounderline(film_name.Text)
                    Dim files As String
                    ' The first file from Directory.GetFiles decides the resolution, and with it
                    ' the black frame, for the whole run; the other pictures are not measured.
                    Dim filese() As String = Directory.GetFiles(pic_dir.Text)
                    Dim res As String = x.Identify("-format", "%wx%h", filese(0))
                    Dim frame As String

                    If res = "1920x1080" Then
                        frame = "\sw1920xyz.j2c"
                    End If
                    If res = "2048x1080" Then
                        frame = "\sw2048xyz.j2c"
                    End If
                    If res = "1998x1080" Then
                        frame = "\sw1998xyz.j2c"
                    End If
                    If res = "2048x858" Then
                        frame = "\sw858xyz.j2c"
                    End If

                    Dim laufp As Integer = 0


                    If Check_blkstart.Checked = False Then
                        swstart_duration.Text = 0
                    End If
                    If Check_blkend.Checked = False Then
                        swend_duration.Text = 0
                    End If

                    MkDir(dcp_dst.Text & "\DCP")
                    MkDir(dcp_dst.Text & "\DCP\temp")
                    MkDir(dcp_dst.Text & "\DCP\temp_j2c")
                    On Error GoTo builderr

                    If Check_blkstart.Checked = True Then
                        While laufp <> swstart_duration.Text
                            Dim fname As String = laufp
                            Dim i As Integer
                            For i = 6 To Len(fname) Step -1
                                fname = "0" & fname
                            Next
                            FileCopy(allgemein.programmdir & frame, dcp_dst.Text & "\DCP\temp_j2c\frame" & fname & ".j2c")
                            laufp = laufp + 1
                        End While
                    End If

                    Dim enke As New System.Diagnostics.Process

                    ' Each source file becomes a TIFF and then a J2C with the same base name in
                    ' temp. The TIFF is deleted once the encoder exits, so temp ends up holding
                    ' the J2C files that the next step lists.
                    For Each files In Directory.GetFiles(pic_dir.Text)
                        If allgemein.xyzmode Then
                            x.Convert("-depth", "12", "-gamma", "0.454545", "-recolor", "0.4124564 0.3575761 0.1804375 0.2126729 0.7151522 0.0721750 0.0193339 0.1191920 0.9503041", "-gamma", "2.6", "-type", "TrueColor", files, dcp_dst.Text & "\DCP\temp\" & Replace(Path.GetFileName(files), Path.GetExtension(files), ".tif"))
                            enke.StartInfo.FileName = allgemein.programmdir & "\image_to_j2k.exe"
                            enke.StartInfo.Arguments = "-r " & allgemein.quality & " -i """ & dcp_dst.Text & "\DCP\temp\" & Replace(Path.GetFileName(files), Path.GetExtension(files), ".tif") & """ -o """ & dcp_dst.Text & "\DCP\temp\" & Replace(Path.GetFileName(files), Path.GetExtension(files), ".j2c") & """ -OutFor j2c -cinema2K 24"
                            enke.Start()
                            enke.WaitForExit()
                            File.Delete(dcp_dst.Text & "\DCP\temp\" & Replace(Path.GetFileName(files), Path.GetExtension(files), ".tif"))
                        Else
                            x.Convert("-depth", "12", files, dcp_dst.Text & "\DCP\temp\" & Replace(Path.GetFileName(files), Path.GetExtension(files), ".tif"))
                            enke.StartInfo.FileName = allgemein.programmdir & "\image_to_j2k.exe"
                            enke.StartInfo.Arguments = "-r " & allgemein.quality & " -i """ & dcp_dst.Text & "\DCP\temp\" & Replace(Path.GetFileName(files), Path.GetExtension(files), ".tif") & """ -o """ & dcp_dst.Text & "\DCP\temp\" & Replace(Path.GetFileName(files), Path.GetExtension(files), ".j2c") & """ -OutFor j2c -cinema2K 24"
                            enke.Start()
                            enke.WaitForExit()
                            File.Delete(dcp_dst.Text & "\DCP\temp\" & Replace(Path.GetFileName(files), Path.GetExtension(files), ".tif"))
                        End If
                    Next

                    ' gesamt starts at the lead-in length, so each picture's end frame is counted
                    ' on from there.
                    Dim gesamt As Integer = Integer.Parse(swstart_duration.Text)

                    ' Every file name must carry its frame count after a "-", as in BILD2-48
                    ' (shown for 48 frames). Segments are appended in the order of the image
                    ' number x. Example: 24 black, BILD1-48, BILD2-24 gives frames 24..71, then
                    ' 72..95.
                    Dim tempfiles() As String = Directory.GetFiles(dcp_dst.Text & "\DCP\temp\")
                    ' Sorts by the number before the dash through bildvergleich rather than by
                    ' text, so BILD2 comes before BILD10.
                    Array.Sort(Of String)(tempfiles, AddressOf bildvergleich)
                    For Each files In tempfiles
                        ' parts(1) is the frame count after the first dash; a name without a dash,
                        ' or with a non-numeric count, raises an error here that jumps to
                        ' builderr.
                        Dim parts() As String = Split(IO.Path.GetFileNameWithoutExtension(files), "-")
                        gesamt = Integer.Parse(parts(1)) + gesamt

                        ' A count of 0 adds no frames, since gesamt then still equals laufp.
                        While laufp <> gesamt
                            Dim fname As String = laufp
                            Dim i As Integer
                            For i = 6 To Len(fname) Step -1
                                fname = "0" & fname
                            Next
                            FileCopy(files, dcp_dst.Text & "\DCP\temp_j2c\frame" & fname & ".j2c")
                            laufp = laufp + 1
                        End While
                    Next

                    If Check_blkend.Checked = True Then
                        ' The tail is added to the running gesamt instead of being recomputed from
                        ' the boxes, because the picture lengths came from the file names.
                        gesamt = gesamt + Integer.Parse(swend_duration.Text)
                        While laufp <> gesamt
                            Dim fname As String = laufp
                            Dim i As Integer
                            For i = 6 To Len(fname) Step -1
                                fname = "0" & fname
                            Next
                            FileCopy(allgemein.programmdir & frame, dcp_dst.Text & "\DCP\temp_j2c\frame" & fname & ".j2c")
                            laufp = laufp + 1
                        End While
                    End If

                    Main.make_black_wav_file(dcp_dst.Text & "\DCP\temp\audio.wav", laufp)
                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & tafilm & ".PCM.mxf", dcp_dst.Text & "\DCP\temp\audio.wav|" & dcp_dst.Text & "\DCP\temp\audio.wav", 0, 0, enc, enc_key.Text, allgemein.mxfmodus, 24, 4294967295, 0)
                    My.Computer.FileSystem.DeleteDirectory(dcp_dst.Text & "\DCP\temp", FileIO.DeleteDirectoryOption.DeleteAllContents)

                    Main.make_mxf_file(dcp_dst.Text & "\DCP\v_" & tafilm & ".J2KS.mxf", dcp_dst.Text & "\DCP\temp_j2c", 0, 0, enc, enc_key.Text, allgemein.mxfmodus, 24, 4294967295, 0)

                    If allgemein.temp_hold = 0 Then
                        My.Computer.FileSystem.DeleteDirectory(dcp_dst.Text & "\DCP\temp_j2c", FileIO.DeleteDirectoryOption.DeleteAllContents)
                    End If

                    Main.mkasset("2D", dcp_dst.Text, dcp_dst.Text & "\DCP\v_" & tafilm & ".J2KS.mxf", _
                               dcp_dst.Text & "\DCP\a_" & tafilm & ".PCM.mxf", _
                               film_name.Text, _
                               film_bem.Text, _
                               KindComboBox.Text, _
                               film_erst.Text, 24, 1000000, 1000000, 1000000, 1000000)

                    If enc_box.Enabled = True And enc_aktiv.Checked = True Then
                        Main.mkkeyfile(dcp_dst.Text, enc_key.Text, allgemein.mxfmodus, film_bem.Text, film_name.Text, dcp_dst.Text & "\DCP\v_" & tafilm & ".J2KS.mxf", dcp_dst.Text & "\DCP\a_" & tafilm & ".PCM.mxf", "2D")
                        MsgBox("DCP wurde erstellt..." & vbCrLf & vbCrLf & "Der Encryption Key wurde unter " & dcp_dst.Text & "\key.xml gespeichert!")
                    Else
                        MsgBox("DCP wurde erstellt...")
                    End If
                    GC.Collect()
                    Me.Close()
                End If
            End If

        End If
        ' Ends a finished or cancelled run here so it never falls into the error handler below.
        Exit Sub
' Reached from any error after On Error GoTo builderr. Only the message is shown, and the DCP
' folder and its temp folders are left as they stand.
builderr:
        MsgBox(Err.Description)
    End Sub

    ''' <summary>
    ''' Returns the digits at the end of the name part before the first dash: for BILD12-48 the part
    ''' is BILD12, the scan stops at D and 12 is returned. A part with no trailing digit returns 0,
    ''' and a digit run too large for Integer raises an overflow error.
    ''' </summary>
    Private Function bildnummer(ByVal f As String) As Integer
        Dim teil As String = Split(Path.GetFileNameWithoutExtension(f), "-")(0)
        Dim n As Integer = teil.Length
        While n > 0 AndAlso Char.IsDigit(teil(n - 1))
            n = n - 1
        End While
        If n = teil.Length Then Return 0
        Return Integer.Parse(teil.Substring(n))
    End Function

    ''' <summary>
    ''' Orders paths by picture number and, for equal numbers, by ordinal path text, so the order is
    ''' fixed: BILD3-24 precedes BILD10-12, and two files without a number keep text order.
    ''' </summary>
    Private Function bildvergleich(ByVal a As String, ByVal b As String) As Integer
        Dim c As Integer = bildnummer(a).CompareTo(bildnummer(b))
        If c <> 0 Then Return c
        Return String.Compare(a, b, StringComparison.Ordinal)
    End Function

    ''' <summary>
    ''' Filters the text through Main.SonderzeichenEntfernen as the user types; setting Text raises
    ''' TextChanged again with the filtered text.
    ''' </summary>
    Private Sub film_name_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles film_name.TextChanged
        film_name.Text = Main.SonderzeichenEntfernen(film_name.Text)
    End Sub

    Private Sub film_bem_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        film_bem.Text = Main.SonderzeichenEntfernen(film_bem.Text)
    End Sub

    ''' <summary>
    ''' Same filtering for film_erst.
    ''' </summary>
    Private Sub film_erst_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles film_erst.TextChanged
        film_erst.Text = Main.SonderzeichenEntfernen(film_erst.Text)
    End Sub

    Private Sub dcp_dst_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dcp_dst.TextChanged

    End Sub

    ''' <summary>
    ''' Single-picture mode: the file box, its picker and the duration box are enabled, and the
    ''' folder inputs are disabled.
    ''' </summary>
    Private Sub bild_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SingleImageRadio.CheckedChanged
        pic_src.Enabled = True
        Button1.Enabled = True
        pic_duration.Enabled = True
        pic_dir.Enabled = False
        Button2.Enabled = False
    End Sub

    ''' <summary>
    ''' Folder mode: the reverse of bild_CheckedChanged, with pic_duration off because frame counts
    ''' come from the file names.
    ''' </summary>
    Private Sub dir_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MultipleImagesRadio.CheckedChanged
        pic_src.Enabled = False
        Button1.Enabled = False
        pic_duration.Enabled = False
        pic_dir.Enabled = True
        Button2.Enabled = True
    End Sub

    ''' <summary>
    ''' Fills pic_dir, the source folder for folder mode.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ordnerauswahl(pic_dir)
    End Sub

    ''' <summary>
    ''' Fills the key box from Main.rndkey; the key-press filter doesn't apply to text set in code.
    ''' </summary>
    Private Sub rand_key_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rand_key.Click
        enc_key.Text = Main.rndkey()
    End Sub

    ''' <summary>
    ''' Sets captions from dcpclanguage.xml in the startup folder. Child lang of the root element
    ''' holds one language, and each of its elements whose name equals a control's Name supplies
    ''' that control's text. The form's own controls and those of five group boxes are searched, and
    ''' an element named like the form sets the window title.
    ''' </summary>
    Private Sub ChangeLanguage(ByVal lang As Integer)
        Dim langxml As System.Xml.XmlDocument = New System.Xml.XmlDocument()
        ' With no XmlResolver, external resources referenced by the file are not fetched while
        ' loading.
        langxml.XmlResolver = Nothing
        langxml.Load(Application.StartupPath & "\dcpclanguage.xml")
        Dim i As Integer

        ' An index lang beyond the root's children makes ChildNodes(lang) return Nothing, and the
        ' loop fails here.
        For i = 0 To langxml.DocumentElement.ChildNodes(lang).ChildNodes.Count - 1
            For Each ctl As Control In Me.Controls
                If ctl.Name = langxml.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then ctl.Text = langxml.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
            Next

            For Each ctl As Control In Bild_box.Controls
                If ctl.Name = langxml.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then ctl.Text = langxml.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
            Next


            For Each ctl As Control In Playlist_box.Controls
                If ctl.Name = langxml.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then ctl.Text = langxml.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
            Next

            For Each ctl As Control In out_box.Controls
                If ctl.Name = langxml.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then ctl.Text = langxml.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
            Next

            For Each ctl As Control In enc_box.Controls
                If ctl.Name = langxml.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then ctl.Text = langxml.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
            Next

            If langxml.DocumentElement.ChildNodes(lang).ChildNodes(i).Name = Me.Name Then Me.Text = langxml.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText

        Next

    End Sub

    ''' <summary>
    ''' Shows the naming rule that folder mode in cmd_start_Click parses: the number after BILD
    ''' gives the order, and the number after the dash gives the frame count.
    ''' </summary>
    Private Sub Button_help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_help.Click
        MsgBox("Dateiname für mehrere Bilder: BILDx-y.dpx" & vbCrLf & "x = Bildnummer (reihenfolge), y = anzahl der Frames die das Bild angezeigt wird" & vbCrLf & "z.b. Bild Nr2 für 48 Frames: BILD2-48.dpx", , "Hilfe")
    End Sub

    ''' <summary>
    ''' Empties every input and resets the kind to feature. If pic_duration held text, clearing it
    ''' fires its handler, which writes 0 back; clearing the black-length boxes unchecks their check
    ''' boxes through their handlers.
    ''' </summary>
    Private Sub clearfields()
        pic_src.Clear()
        pic_dir.Clear()
        pic_duration.Clear()
        swstart_duration.Clear()
        swend_duration.Clear()
        Check_blkstart.Checked = False
        Check_blkend.Checked = False
        film_bem.Clear()
        film_name.Clear()
        film_erst.Clear()
        KindComboBox.Text = "feature"
        dcp_dst.Clear()
    End Sub
End Class
