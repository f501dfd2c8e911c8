' Builds a 2D 4k DCP from still images. The source is either a single picture shown for a set
' number of frames or a folder of pictures named BILDx-y, with optional black frames before and
' after. cmd_start_Click checks the inputs and asks for confirmation through the datacheck dialog
' and a message box. It then converts each picture through ImageMagick and image_to_j2k.exe into a
' j2c file and copies those files into a run of numbered frames in DCP\temp_j2c. From that run it
' has Main write a silent wav, the audio and video MXF files, the asset files and, when encryption
' is on, a key file. The two picking helpers, the key filters and the TextChanged handlers feed
' the text boxes that this build reads.
Imports System.IO
Imports System.Xml

Public Class TwoD4kStillForm
    ''' <summary>
    ''' Folder of the last image chosen in dateiauswahlbmp, used as the next dialog's starting
    ''' folder; it is empty until the first pick.
    ''' </summary>
    Dim currpfad As String

    ''' <summary>
    ''' Shows the shell folder browser and writes the chosen path into dst.Text. dst is untyped and
    ''' late bound, so any control with a Text property works.
    ''' </summary>
    Sub ordnerauswahl(ByVal dst)
        Dim objShell As Object
        objShell = CreateObject("Shell.Application").BrowseForFolder(0, "Ordner auswählen", 0, 17)
        ' On cancel BrowseForFolder returns nothing and the next line raises an error, which is
        ' skipped. path then stays Nothing, which compares equal to "" in VB, so the method
        ' returns without touching dst.
        On Error Resume Next ' ignore user cancel
        Dim path As String = objShell.items.Item.Path
        If path = "" Then Return
        dst.Text = path
    End Sub

    ''' <summary>
    ''' Picks one bmp, tif or dpx file and writes its full path into dst.Text. Any exception shows
    ''' its stack trace, and then the Finally block adds a general error note.
    ''' </summary>
    Sub dateiauswahlbmp(ByVal dst)
        Dim err As Boolean

        Dim theChoice As Windows.Forms.OpenFileDialog = New Windows.Forms.OpenFileDialog()
        Dim r As DialogResult
        Try
            theChoice.AddExtension = True
            theChoice.Multiselect = False
            theChoice.InitialDirectory = currpfad
            theChoice.Filter = "Image files (*.bmp;*.tif;*.dpx)|*.bmp;*.tif;*.dpx"
            r = theChoice.ShowDialog()

            If r = Windows.Forms.DialogResult.OK Then
                ' CheckFileExists and CheckPathExists are dialog option flags rather than tests of
                ' the chosen file, and both default to True, so this branch runs on every OK.
                If theChoice.CheckFileExists And theChoice.CheckPathExists Then
                    ' Remembering the folder makes the next dialog open where the user last picked
                    ' a file.
                    currpfad = Path.GetDirectoryName(theChoice.FileName)
                    dst.Text = theChoice.FileName()
                End If
            End If
        Catch ex As AccessViolationException
            MsgBox(ex.StackTrace.ToString)
            err = True
        Catch ex As Exception
            MsgBox(ex.StackTrace.ToString)
            err = True
        Finally
            If (err) Then MsgBox("Program executed with some errors!!!")
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Call dateiauswahlbmp(pic_src)
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Call ordnerauswahl(dcp_dst)
    End Sub

    Private Sub cmd_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_cancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only digits and backspace (8) get through. Pasted text is not filtered.
    ''' </summary>
    Private Sub pic_duration_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_duration.KeyPress
        ' Key codes 48 to 57 are the digits 0 to 9. A matching Case with an empty body lets the
        ' key through, and any other key is swallowed by setting Handled.
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub swstart_duration_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles swstart_duration.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub swend_duration_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles swend_duration.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Shows the frame count as seconds at 24 frames per second, rounded to three places: 100
    ''' frames gives 4.167. An empty box shows 0.
    ''' </summary>
    Private Sub pic_duration_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_duration.TextChanged
        If (pic_duration.Text <> "") Then
            pic_sec.Text = Math.Round(pic_duration.Text / 24, 3)
        Else : pic_sec.Text = 0
        End If
    End Sub

    Private Sub swstart_duration_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles swstart_duration.TextChanged
        ' An empty or zero start count unchecks the leading black option and leaves the seconds
        ' label as it was. Otherwise 36 frames shows 1.5.
        If (swstart_duration.Text <> "" And swstart_duration.Text <> "0") Then
            swstart_sec.Text = Math.Round(swstart_duration.Text / 24, 3)
        Else : Check_blkstart.CheckState = CheckState.Unchecked
        End If
    End Sub

    Private Sub swend_duration_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles swend_duration.TextChanged
        ' Same rule for the trailing black: empty or "0" unchecks Check_blkend, and any other
        ' count is shown in seconds at 24 frames per second.
        If (swend_duration.Text <> "" And swend_duration.Text <> "0") Then
            swend_sec.Text = Math.Round(swend_duration.Text / 24, 3)
        Else : Check_blkend.CheckState = CheckState.Unchecked
        End If
    End Sub

    Private Sub enc_key_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles enc_key.KeyPress
        ' Only hex digit keys pass (0-9, a-f, A-F). Every other key, backspace included, is
        ' swallowed, which keeps the key text to hex characters typed one by one.
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 97 To 102, 65 To 70
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Runs the whole build. One validation pass guards each source mode: bild for a single
    ''' picture, dir for a folder. Errors collected in errstr are shown before any folder is made.
    ''' Labels and GoTo steer between the two modes, and builderr catches failures once the build
    ''' itself starts.
    ''' </summary>
    Private Sub cmd_start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_start.Click
        If (enc_box.Enabled = True) Then
            ' The key is passed through Main.toupperchar before the length check and before it
            ' reaches the MXF and key file calls.
            enc_key.Text = Main.toupperchar(enc_key.Text)
        End If
        ' Up to the folder creation every failing statement is skipped and the next one runs. From
        ' the build steps on, a missing file, a failed convert or a bad Integer.Parse stops the
        ' build and shows its error instead of the success message.
        On Error Resume Next
        ' posername carries the validation result, "ok" or "err", and errstr holds the German
        ' message shown when it is "err".
        Dim errstr, encflag, fileext, posername, duration As String
        posername = "ok"
        ' One ImageMagick object serves both the size query through Identify and every Convert
        ' call below.
        Dim o As ImageMagickObject.MagickImage = New ImageMagickObject.MagickImageClass
        Dim imageType As String
        ' An unchecked box, or a start box with an empty count, forces its count to 0, so the
        ' summary dialog and the frame arithmetic both see 0.
        If (Check_blkstart.Checked = False Or swstart_duration.Text = "") Then
            swstart_duration.Text = 0
        End If
        If (Check_blkend.Checked = False) Then
            swend_duration.Text = 0
        End If
        ' Single-image mode. The checks run in order: source file exists, duration is non-zero,
        ' key length, then the output folder. The first failure sets errstr and the rest are
        ' skipped.
        If (bild.Checked = True) Then
            If (System.IO.File.Exists(pic_src.Text) = False) Then
                errstr = "Kann Quellbild nicht finden!"
                posername = "err"
            ElseIf (pic_duration.Text = "" Or pic_duration.Text = "0") Then
                errstr = "Dauer kann nicht 0 sein!"
                posername = "err"
            Else
                If (enc_box.Enabled = True) Then
                    ' With encryption enabled and active, the key must be exactly 32 hex
                    ' characters. With encryption inactive, any length passes.
                    If (enc_key.Text.Length <> 32) And (enc_aktiv.Checked = True) Then
                        errstr = "Der Key muss 32 Zeichen lang sein!"
                        posername = "err"
                        GoTo nextstat
                    Else : posername = "ok"
                    End If
                End If
                If (dcp_dst.Text <> "") Then
                    ' Write probe: the test folder is created and removed again. Under Resume Next
                    ' a failed MkDir is skipped, so a missing test folder means the destination is
                    ' not writable.
                    Call MkDir(dcp_dst.Text & "\testrw") 'test verzeichnis angaben
                    If (System.IO.Directory.Exists(dcp_dst.Text & "\testrw")) Then
                        Call RmDir(dcp_dst.Text & "\testrw")
                        posername = "ok"
                    Else
                        errstr = "Es kann nicht in das ausgewählte Verzeichnis geschrieben werden!"
                        posername = "err"
                        GoTo nextstat
                    End If
                Else
                    errstr = "Bitte ausgabe Verzeichniss angeben!"
                    posername = "err"
                    GoTo nextstat
                End If
            End If
        Else
            ' Folder mode skips the single-image block entirely.
            GoTo onedir1
        End If
nextstat:
        GoTo nextstat1

nextstat1:
        ' On error only the message is shown. The folder block below still runs its own check of
        ' dir.Checked.
        If (posername = "err") Then
            MsgBox(errstr)
        Else
            datacheck.mode.Text = "2D4kstills"
            datacheck.src_l.Text = System.IO.Path.GetFileName(pic_src.Text)
            datacheck.src_l_full.Text = pic_src.Text
            ' Cancelling the datacheck dialog ends the build before anything is written.
            If (datacheck.ShowDialog() = Windows.Forms.DialogResult.Cancel) Then Exit Sub
            Dim exitpru As DialogResult = MessageBox.Show("Bereit zum erstellen des 2D 4k DCP?" & vbNewLine & "BildQuelle: " & pic_src.Text & vbNewLine & "Ausgabe in: " & dcp_dst.Text & vbNewLine & "Dauer: " & pic_duration.Text & " frames" & vbNewLine & "Schwarz am Anfang: " & swstart_duration.Text & " frames" & vbNewLine & "Schwarz am Ende: " & swend_duration.Text & " frames", "DCP erstellen?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If (exitpru = Windows.Forms.DialogResult.Yes) Then
                If (posername = "ok") Then
                    ' Defaults are written back into the fields so the asset and key files never
                    ' get an empty title, note or creator.
                    If (film_name.Text = "") Then film_name.Text = "A Film"
                    If (film_bem.Text = "") Then film_bem.Text = "none"
                    If (film_erst.Text = "") Then film_erst.Text = "none"
                    If (enc_box.Enabled = True And enc_aktiv.Checked = True) Then
                        encflag = "1"
                    Else
                        encflag = "0"
                    End If
                    ' filmname is the title as returned by Main.whitetounderline and forms part of
                    ' both MXF file names.
                    Dim filmname = Main.whitetounderline(film_name.Text)
                    ' Identify returns the size as WIDTHxHEIGHT. Only the two listed sizes pick a
                    ' black frame file, which the leading and trailing black loops copy from
                    ' programmdir.
                    imageType = o.Identify("-format", "%wx%h", pic_src.Text)
                    If (imageType = "3996x2160") Then fileext = "\sw3996xyz.j2c"
                    If (imageType = "4096x1716") Then fileext = "\sw1716xyz.j2c"
                    Dim count As Integer = 0
                    If (Check_blkstart.Checked = False) Then
                        swstart_duration.Text = 0
                    End If
                    If (Check_blkend.Checked = False) Then
                        swend_duration.Text = 0
                    End If
                    ' These MkDir calls still run under Resume Next, so a DCP folder left from an
                    ' earlier run does not stop the build.
                    Call MkDir(dcp_dst.Text & "\DCP")
                    Call MkDir(dcp_dst.Text & "\DCP\temp")
                    Call MkDir(dcp_dst.Text & "\DCP\temp_j2c")
                    On Error GoTo builderr
                    If (Check_blkstart.Checked = True) Then
                        ' count numbers every output frame across all three phases. The leading
                        ' black takes frames 0 to start-1, and the picture and trailing loops
                        ' continue from where count stopped.
                        While (count <> swstart_duration.Text)
                            Dim rcount As String = count
                            ' Zero padding to seven digits. The For bounds are fixed at entry, so
                            ' it runs 7-Len times: count 5 runs 6 times and gives 0000005, and
                            ' count 123 gives 0000123.
                            For j As Integer = 6 To Len(rcount) Step -1
                                rcount = "0" & rcount
                            Next
                            Call FileCopy(programmdir & fileext, dcp_dst.Text & "\DCP\temp_j2c\frame" & rcount & ".j2c")
                            count = count + 1
                        End While
                    End If

                    Dim fileConverter As New Process
                    ' xyzmode picks the conversion chain. Either way the picture becomes a 12-bit
                    ' tif in temp, which image_to_j2k.exe encodes to frame.j2c.
                    If (xyzmode) Then
                        o.Convert("-depth", "12", "-gamma", "0.454545", "-recolor", "0.4124564 0.3575761 0.1804375 0.2126729 0.7151522 0.0721750 0.0193339 0.1191920 0.9503041", "-gamma", "2.6", "-type", "TrueColor", pic_src.Text, dcp_dst.Text & "\DCP\temp\frame.tif")
                        fileConverter.StartInfo.FileName = programmdir & "\image_to_j2k.exe"

                        ' Each path is wrapped in double quotes (Chr(34)), and quality comes from
                        ' outside this form.
                        fileConverter.StartInfo.Arguments = "-r " & quality & " -i " & Chr(34) & dcp_dst.Text & "\DCP\temp\frame.tif" & Chr(34) & " -o " & Chr(34) & dcp_dst.Text & "\DCP\temp\frame.j2c" & Chr(34) & " -OutFor j2c -cinema4K"
                        fileConverter.Start()
                        ' Waiting for exit makes sure frame.j2c is complete before the tif is
                        ' deleted and the copy loop reads it.
                        fileConverter.WaitForExit()
                        Call System.IO.File.Delete(dcp_dst.Text & "\DCP\temp\frame.tif")
                    Else
                        o.Convert("-depth", "12", pic_src.Text, dcp_dst.Text & "\DCP\temp\frame.tif")
                        fileConverter.StartInfo.FileName = programmdir & "\image_to_j2k.exe"
                        fileConverter.StartInfo.Arguments = "-r " & quality & " -i " & Chr(34) & dcp_dst.Text & "\DCP\temp\frame.tif" & Chr(34) & " -o " & Chr(34) & dcp_dst.Text & "\DCP\temp\frame.j2c" & Chr(34) & " -OutFor j2c -cinema4K"
                        fileConverter.Start()
                        fileConverter.WaitForExit()
                        Call System.IO.File.Delete(dcp_dst.Text & "\DCP\temp\frame.tif")
                    End If
                    ' The picture frames continue the numbering after the leading black. With 24
                    ' black and 48 picture frames, count runs from 24 to 71 and schleifen is 72.
                    Dim schleifen As Integer = Integer.Parse(pic_duration.Text) + Integer.Parse(swstart_duration.Text)
                    While (count <> schleifen)
                        Dim rcount As String = count
                        For j As Integer = 6 To Len(rcount) Step -1
                            rcount = "0" & rcount
                        Next
                        Call FileCopy(dcp_dst.Text & "\DCP\temp\frame.j2c", dcp_dst.Text & "\DCP\temp_j2c\frame" & rcount & ".j2c")
                        count = count + 1
                    End While
                    If (Check_blkend.Checked = True) Then
                        ' The end target adds the trailing black. With 12 more frames, frames 72
                        ' to 83 are black and count finishes at 84.
                        schleifen = Integer.Parse(pic_duration.Text) + Integer.Parse(swstart_duration.Text) + Integer.Parse(swend_duration.Text)
                        While (count <> schleifen)
                            Dim rcount As String = count
                            For j As Integer = 6 To Len(rcount) Step -1
                                rcount = "0" & rcount
                            Next
                            Call FileCopy(programmdir & fileext, dcp_dst.Text & "\DCP\temp_j2c\frame" & rcount & ".j2c")
                            count = count + 1
                        End While
                    End If
                    ' count now holds the total number of frames, 84 in the example, and
                    ' make_black_wav_file receives it for the length of the audio.
                    Call Main.make_black_wav_file(dcp_dst.Text & "\DCP\temp\audio.wav", count)
                    ' The audio MXF must be wrapped before temp is deleted, because audio.wav
                    ' lives there. The same wav path is passed twice, joined by a pipe.
                    Call Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & filmname & ".PCM.mxf", dcp_dst.Text & "\DCP\temp\audio.wav|" & dcp_dst.Text & "\DCP\temp\audio.wav", "0", 0, encflag, enc_key.Text, mxfmodus, 24, 4294967295, "0")
                    My.Computer.FileSystem.DeleteDirectory(dcp_dst.Text & "\DCP\temp", FileIO.DeleteDirectoryOption.DeleteAllContents)
                    ' The video MXF is built from the numbered frame files in temp_j2c. temp_hold
                    ' = 0 removes that folder afterwards, and any other value keeps it.
                    Call Main.make_mxf_file(dcp_dst.Text & "\DCP\v_" & filmname & ".J2KS.mxf", dcp_dst.Text & "\DCP\temp_j2c", "0", 0, encflag, enc_key.Text, mxfmodus, 24, 4294967295, "0")
                    If (temp_hold = 0) Then My.Computer.FileSystem.DeleteDirectory(dcp_dst.Text & "\DCP\temp_j2c", FileIO.DeleteDirectoryOption.DeleteAllContents)

                    ' mkasset receives the finished MXF paths, so it must come after both
                    ' make_mxf_file calls.
                    Call Main.mkasset("2D", dcp_dst.Text, dcp_dst.Text & "\DCP\v_" & filmname & ".J2KS.mxf", dcp_dst.Text & "\DCP\a_" & filmname & ".PCM.mxf", film_name.Text, film_bem.Text, kind.Text, film_erst.Text, 24, 1000000, 1000000, 1000000, 1000000)
                    If (enc_box.Enabled = True And enc_aktiv.Checked = True) Then
                        ' The key file is written only for an encrypted build, and the message
                        ' tells where key.xml went.
                        Call Main.mkkeyfile(dcp_dst.Text, enc_key.Text, mxfmodus, film_bem.Text, film_name.Text, dcp_dst.Text & "\DCP\v_" & filmname & ".J2KS.mxf", dcp_dst.Text & "\DCP\a_" & filmname & ".PCM.mxf", "2D")
                        MsgBox("DCP wurde erstellt..." & vbNewLine & vbNewLine & "Der Encryption Key wurde unter " & dcp_dst.Text & "\key.xml gespeichert!")
                    Else
                        MsgBox("DCP wurde erstellt...")
                    End If
                    Me.Close()
                End If
            End If
        End If
onedir1:
        ' Reached by the GoTo onedir1 in folder mode, and by fall-through after the single-image
        ' path.
        If (dir.Checked = True) Then
            If (System.IO.Directory.Exists(pic_dir.Text) = False) Then
                errstr = "Kann Quellverzeichnis nicht finden!"
                posername = "err"
            Else
                If (enc_box.Enabled = True) Then
                    If (enc_key.Text.Length <> 32) And (enc_aktiv.Checked = True) Then
                        errstr = "Der Key muss 32 Zeichen lang sein!"
                        posername = "err"
                        GoTo nextdircheck
                    Else : posername = "ok"
                    End If
                End If
                If (dcp_dst.Text <> "") Then
                    Call MkDir(dcp_dst.Text & "\testrw") 'test verzeichnis angaben
                    If (System.IO.Directory.Exists(dcp_dst.Text & "\testrw")) Then
                        Call RmDir(dcp_dst.Text & "\testrw")
                        posername = "ok"
                    Else
                        errstr = "Es kann nicht in das ausgewählte Verzeichnis geschrieben werden!"
                        posername = "err"
                    End If
                Else
                    errstr = "Bitte ausgabe Verzeichniss angeben!"
                    posername = "err"
                End If
            End If
nextdircheck:
            If (posername = "err") Then
                MsgBox(errstr)
            Else
                datacheck.mode.Text = "2D4kstillm"
                datacheck.src_l_full.Text = pic_dir.Text
                If (datacheck.ShowDialog() = Windows.Forms.DialogResult.Cancel) Then Exit Sub
                Dim exitpru As DialogResult = MessageBox.Show("Bereit zum erstellen des 2D 4k DCP?" & vbNewLine & "BildQuelle: " & pic_dir.Text & vbNewLine & "Ausgabe in: " & dcp_dst.Text & vbNewLine & "Schwarz am Anfang: " & swstart_duration.Text & " frames" & vbNewLine & "Schwarz am Ende: " & swend_duration.Text & " frames", "DCP erstellen?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If (exitpru = Windows.Forms.DialogResult.Yes) Then
                    If (posername = "ok") Then
                        If (film_name.Text = "") Then film_name.Text = "A Film"
                        If (film_bem.Text = "") Then film_bem.Text = "none"
                        If (film_erst.Text = "") Then film_erst.Text = "none"
                        If (enc_box.Enabled = True And enc_aktiv.Checked = True) Then
                            encflag = "1"
                        Else
                            encflag = "0"
                        End If
                        Dim filmname = Main.whitetounderline(film_name.Text)
                        ' The first file returned by GetFiles sets the image size, and with it the
                        ' black frame file. The other files are not measured.
                        Dim filedir() As String = Directory.GetFiles(pic_dir.Text)
                        Dim fisrcpic = filedir(0)
                        imageType = o.Identify("-format", "%wx%h", fisrcpic)
                        If (imageType = "3996x2160") Then fileext = "\sw3996xyz.j2c"
                        If (imageType = "4096x1716") Then fileext = "\sw1716xyz.j2c"
                        Dim count As Integer = 0
                        If (Check_blkstart.Checked = False) Then
                            swstart_duration.Text = 0
                        End If
                        If (Check_blkend.Checked = False) Then
                            swend_duration.Text = 0
                        End If
                        Call MkDir(dcp_dst.Text & "\DCP")
                        Call MkDir(dcp_dst.Text & "\DCP\temp")
                        Call MkDir(dcp_dst.Text & "\DCP\temp_j2c")
                        On Error GoTo builderr
                        Dim rsl As Integer
                        If (Check_blkstart.Checked = True) Then
                            ' The leading black fills frames 0 to start-1, the same way as in
                            ' single-image mode.
                            While (count <> swstart_duration.Text)
                                Dim rcount As String = count
                                For rsl = 6 To Len(rcount) Step -1
                                    rcount = "0" & rcount
                                Next
                                Call FileCopy(programmdir & fileext, dcp_dst.Text & "\DCP\temp_j2c\frame" & rcount & ".j2c")
                                count = count + 1
                            End While
                        End If
                        Dim fileConverter As New Process
                        Dim src_file As String
                        ' Every file in the folder is converted, whatever its extension. Each one
                        ' keeps its base name: BILD1-48.dpx becomes BILD1-48.tif and then
                        ' BILD1-48.j2c in temp.
                        For Each src_file In Directory.GetFiles(pic_dir.Text)
                            If (xyzmode) Then
                                o.Convert("-depth", "12", "-gamma", "0.454545", "-recolor", "0.4124564 0.3575761 0.1804375 0.2126729 0.7151522 0.0721750 0.0193339 0.1191920 0.9503041", "-gamma", "2.6", "-type", "TrueColor", src_file, dcp_dst.Text & "\DCP\temp\" & Replace(Path.GetFileName(src_file), Path.GetExtension(src_file), ".tif"))
                                fileConverter.StartInfo.FileName = programmdir & "\image_to_j2k.exe"
                                fileConverter.StartInfo.Arguments = "-r " & quality & " -i " & Chr(34) & dcp_dst.Text & "\DCP\temp\" & Replace(Path.GetFileName(src_file), Path.GetExtension(src_file), ".tif") & Chr(34) & " -o " & Chr(34) & dcp_dst.Text & "\DCP\temp\" & Replace(Path.GetFileName(src_file), Path.GetExtension(src_file), ".j2c") & Chr(34) & " -OutFor j2c -cinema4K"
                                fileConverter.Start()
                                fileConverter.WaitForExit()
                                Call System.IO.File.Delete(dcp_dst.Text & "\DCP\temp\" & Replace(Path.GetFileName(src_file), Path.GetExtension(src_file), ".tif"))
                            Else
                                o.Convert("-depth", "12", src_file, dcp_dst.Text & "\DCP\temp\" & Replace(Path.GetFileName(src_file), Path.GetExtension(src_file), ".tif"))
                                fileConverter.StartInfo.FileName = programmdir & "\image_to_j2k.exe"
                                fileConverter.StartInfo.Arguments = "-r " & quality & " -i " & Chr(34) & dcp_dst.Text & "\DCP\temp\" & Replace(Path.GetFileName(src_file), Path.GetExtension(src_file), ".tif") & Chr(34) & " -o " & Chr(34) & dcp_dst.Text & "\DCP\temp\" & Replace(Path.GetFileName(src_file), Path.GetExtension(src_file), ".j2c") & Chr(34) & " -OutFor j2c -cinema4K"
                                fileConverter.Start()
                                fileConverter.WaitForExit()
                                Call System.IO.File.Delete(dcp_dst.Text & "\DCP\temp\" & Replace(Path.GetFileName(src_file), Path.GetExtension(src_file), ".tif"))
                            End If
                        Next
                        ' schleifen starts at the leading black count and grows by each picture's
                        ' y value, so each picture's frames follow the last one's.
                        Dim schleifen As Integer = Integer.Parse(swstart_duration.Text)
                        Dim dst_file As String
                        ' By now temp holds only .j2c files, because each .tif was deleted after
                        ' encoding and audio.wav is written later. Frames follow the x number
                        ' in each name, as read by bildnummer.
                        Dim j2c_files() As String = Directory.GetFiles(dcp_dst.Text & "\DCP\temp\")
                        ' Sorting by bildnummer puts the images in numeric order by x, so BILD10
                        ' comes after BILD2, where a plain string sort would put it before.
                        Array.Sort(Of String)(j2c_files, AddressOf bildvergleich)
                        For Each dst_file In j2c_files
                            Dim test2, test3 As Array
                            test2 = Split(System.IO.Path.GetFileNameWithoutExtension(dst_file), "-")
                            ' test2(1) is the y part after the first hyphen. With 10 black frames,
                            ' BILD1-24 fills frames 10 to 33 and BILD2-48 fills 34 to 81.
                            schleifen = Integer.Parse(test2(1)) + schleifen
                            While (count <> schleifen)
                                Dim rcount As String = count
                                For rsl = 6 To Len(rcount) Step -1
                                    rcount = "0" & rcount
                                Next
                                Call FileCopy(dst_file, dcp_dst.Text & "\DCP\temp_j2c\frame" & rcount & ".j2c")
                                count = count + 1
                            End While
                        Next
                        If (Check_blkend.Checked = True) Then
                            ' The trailing black extends the same running total, so the end frames
                            ' continue from the last picture frame.
                            schleifen = schleifen + Integer.Parse(swend_duration.Text)
                            While (count <> schleifen)
                                Dim rcount As String = count
                                For rsl = 6 To Len(rcount) Step -1
                                    rcount = "0" & rcount
                                Next
                                Call FileCopy(programmdir & fileext, dcp_dst.Text & "\DCP\temp_j2c\frame" & rcount & ".j2c")
                                count = count + 1
                            End While
                        End If
                        ' The wav, MXF, asset and key steps match single-image mode, with count as
                        ' the full frame total.
                        Call Main.make_black_wav_file(dcp_dst.Text & "\DCP\temp\audio.wav", count)
                        Call Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & filmname & ".PCM.mxf", dcp_dst.Text & "\DCP\temp\audio.wav|" & dcp_dst.Text & "\DCP\temp\audio.wav", "0", 0, encflag, enc_key.Text, mxfmodus, 24, 4294967295, "0")
                        My.Computer.FileSystem.DeleteDirectory(dcp_dst.Text & "\DCP\temp", FileIO.DeleteDirectoryOption.DeleteAllContents)
                        Call Main.make_mxf_file(dcp_dst.Text & "\DCP\v_" & filmname & ".J2KS.mxf", dcp_dst.Text & "\DCP\temp_j2c", "0", 0, encflag, enc_key.Text, mxfmodus, 24, 4294967295, "0")
                        If (temp_hold = 0) Then My.Computer.FileSystem.DeleteDirectory(dcp_dst.Text & "\DCP\temp_j2c", FileIO.DeleteDirectoryOption.DeleteAllContents)
                        Call Main.mkasset("2D", dcp_dst.Text, dcp_dst.Text & "\DCP\v_" & filmname & ".J2KS.mxf", dcp_dst.Text & "\DCP\a_" & filmname & ".PCM.mxf", film_name.Text, film_bem.Text, kind.Text, film_erst.Text, 24, 1000000, 1000000, 1000000, 1000000)
                        If (enc_box.Enabled = True And enc_aktiv.Checked = True) Then
                            Call Main.mkkeyfile(dcp_dst.Text, enc_key.Text, mxfmodus, film_bem.Text, film_name.Text, dcp_dst.Text & "\DCP\v_" & filmname & ".J2KS.mxf", dcp_dst.Text & "\DCP\a_" & filmname & ".PCM.mxf", "2D")
                            MsgBox("DCP wurde erstellt..." & vbNewLine & vbNewLine & "Der Encryption Key wurde unter " & dcp_dst.Text & "\key.xml gespeichert!")
                        Else
                            MsgBox("DCP wurde erstellt...")
                        End If
                        Me.Close()
                    End If
                End If
            End If
        End If
        ' Keeps the normal path from running into the error handler below.
        Exit Sub
builderr:
        ' Any failure after On Error GoTo builderr lands here. Only the error text is shown, and
        ' the form stays open with whatever files were already written.
        MsgBox(Err.Description)
    End Sub

    Private Sub film_name_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles film_name.TextChanged
        ' Passes the title through Main.SonderzeichenEntfernen on every change. The same is done
        ' for the note and creator fields below, and Main.spaceEntfernen is applied to the output
        ' path.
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
    ''' Single-image layout: the file picker and duration are enabled and the folder picker is
    ''' disabled. dir_CheckedChanged sets the reverse.
    ''' </summary>
    Private Sub bild_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bild.CheckedChanged
        pic_src.Enabled = True
        Button1.Enabled = True
        pic_duration.Enabled = True
        pic_dir.Enabled = False
        Button2.Enabled = False
    End Sub

    Private Sub dir_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dir.CheckedChanged
        pic_src.Enabled = False
        Button1.Enabled = False
        pic_duration.Enabled = False
        pic_dir.Enabled = True
        Button2.Enabled = True
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Call ordnerauswahl(pic_dir)
    End Sub

    Private Sub rand_key_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rand_key.Click
        enc_key.Text = Main.rndkey()
    End Sub

    ''' <summary>
    ''' lang selects a child of the language file's root. Each element under it whose name matches a
    ''' control's Name sets that control's Text, and an element named like the form sets the title.
    ''' </summary>
    Private Sub ChangeLanguage(ByVal lang As Integer)
        Dim XmlDoc As XmlDocument
        XmlDoc = New XmlDocument()
        XmlDoc.Load(Application.StartupPath & "\dcpclanguage.xml")
        Dim i As Integer = 0
        For i = 0 To XmlDoc.DocumentElement.ChildNodes(lang).ChildNodes.Count - 1
            ' Only the form's own controls and the five named group boxes are searched. Controls
            ' nested any deeper keep their text.
            For Each c As Control In Me.Controls
                If (c.Name = XmlDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name) Then c.Text = XmlDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
            Next
            For Each c As Control In Bild_box.Controls
                If (c.Name = XmlDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name) Then c.Text = XmlDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
            Next
            For Each c As Control In Playlist_box.Controls
                If (c.Name = XmlDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name) Then c.Text = XmlDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
            Next
            For Each c As Control In out_box.Controls
                If (c.Name = XmlDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name) Then c.Text = XmlDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
            Next
            For Each c As Control In enc_box.Controls
                If (c.Name = XmlDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name) Then c.Text = XmlDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
            Next
            If (XmlDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name = Me.Name) Then Me.Text = XmlDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
        Next
    End Sub
    Private Sub TwoD4kStillForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        kind.Text = "feature"
        ' enc_box.Enabled is the encryption gate that cmd_start_Click reads. It is set only when
        ' professional is 1 and feature(1) is "1".
        If (professional = 1 And feature(1) = "1") Then enc_box.Enabled = True
        ' language 0 keeps the built-in texts. Any higher value selects root child language-1.
        If (language > 0) Then ChangeLanguage(language - 1)
        Call clearfields()
    End Sub

    Private Sub Button_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Help.Click
        ' The naming rule shown here is what bildnummer and the y parse in cmd_start_Click rely
        ' on.
        MsgBox("Dateiname für mehrere Bilder: BILDx-y.dpx" & vbNewLine & "x = Bildnummer (reihenfolge), y = anzahl der Frames die das Bild angezeigt wird" & vbNewLine & "z.b. Bild Nr2 für 48 Frames: BILD2-48.dpx", MsgBoxStyle.OkOnly, "Hilfe")
    End Sub

    ''' <summary>
    ''' Collects every digit before the first hyphen: BILD2-48.j2c gives "2", so the result is 2.
    ''' With no digits, Val("") returns 0.
    ''' </summary>
    Private Function bildnummer(ByVal datei As String) As Double
        Dim name As String = Split(Path.GetFileNameWithoutExtension(datei), "-")(0)
        Dim ziffern As String = ""
        For Each ch As Char In name
            If Char.IsDigit(ch) Then ziffern &= ch
        Next
        Return Val(ziffern)
    End Function

    Private Function bildvergleich(ByVal a As String, ByVal b As String) As Integer
        ' Comparison delegate for Array.Sort, ordering file paths by their bildnummer value.
        Return bildnummer(a).CompareTo(bildnummer(b))
    End Function

    ''' <summary>
    ''' Resets every input to empty, unchecks both black options and sets kind back to "feature".
    ''' The load handler calls it after the language texts are applied.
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
        kind.Text = "feature"
        dcp_dst.Clear()
    End Sub
End Class
