Imports System.Reflection
Imports System.Xml

''' <summary>
''' Drives the 2D and 3D still-picture slide-show windows end to end from the main window, then
''' inspects the DCP they write. Build2DStills and Open3DStills script the dialogs inside RunModal
''' and collect the message-box texts that Answer returns. The tests then read MXF header values,
''' split the picture essence into frames with MxfParts, and compare CPL durations read by
''' CplDuration. Each test makes its own input folder, calls SeedSettings before StartMain, and
''' closes the main window at the end. The refusal tests record form state inside the script and
''' assert only after the window has closed.
''' </summary>
Public Class StillTests
    ''' <summary>Presses Enter in a field as a user does after typing a length.</summary>
    Private Shared Sub Enter(ByVal field As Control)
        ' OnKeyDown is protected, so it is reached through reflection and invoked with an Enter
        ' KeyEventArgs. This runs the field's KeyDown handlers, where a typed length gets
        ' committed, without sending a real key message.
        Act(field, Sub() GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(field, {New KeyEventArgs(Keys.Enter)}))
    End Sub

    ''' <summary>The essence of a stand-in MXF split into its parts (frames), in the order of its Part lines.</summary>
    Private Shared Function MxfParts(ByVal mxf As String) As List(Of Byte())
        Dim bytes = File.ReadAllBytes(mxf)
        ' Only the first million bytes are decoded as ASCII to find the text header, so the header
        ' must lie within them for the offsets below to hold.
        Dim header = Text.Encoding.ASCII.GetString(bytes, 0, Math.Min(bytes.Length, 1000000))
        ' The terminator is LF, "End", LF, which is five characters, so index plus 5 gives the
        ' first essence byte. With the LF at index 200, start becomes 205.
        Dim start = header.IndexOf(vbLf & "End" & vbLf) + 5
        Dim parts As New List(Of Byte())
        ' Only text before start is searched, so essence bytes that happen to look like "Part="
        ' are never read as header lines; parts are cut in the order their lines appear.
        For Each line In Split(header.Substring(0, start), vbLf).Where(Function(l) l.StartsWith("Part="))
            ' A Part line reads "Part=<size> <name>". Dropping the five characters of "Part=" and
            ' taking the first space-separated token gives the byte count: "Part=4096 x.j2c"
            ' yields 4096.
            Dim size = CInt(Split(line.Substring(5), " ")(0))
            ' Each part is the next size bytes after the previous one. With start 205 and sizes
            ' 4096 then 4100, the parts cover bytes 205–4300 and 4301–8400.
            parts.Add(bytes.Skip(start).Take(size).ToArray())
            start += size
        Next
        Return parts
    End Function

    ''' <summary>Reads the CPL's Duration of the asset element name (MainPicture, MainSound, ...).</summary>
    Private Shared Function CplDuration(ByVal cpl As XmlDocument, ByVal name As String) As String
        ' Single throws unless exactly one element carries the asset name, so a CPL with two such
        ' elements fails here. The first Duration inside that element is returned as text.
        Return cpl.GetElementsByTagName(name).Cast(Of XmlElement).Single().GetElementsByTagName("Duration")(0).InnerText
    End Function

    ''' <summary>
    ''' Builds a slide show in the 2D still form from the main window: still one (24 frames), a
    ''' black entry set to 12 frames, still two set to 12 frames, with the WAV wav when given.
    ''' </summary>
    Private Shared Function Build2DStills(ByVal one As String, ByVal two As String, ByVal wav As String, ByVal destination As String) As List(Of String)
        SeedSettings()
        Dim main = StartMain()
        Dim messages As New List(Of String)
        RunModal(Sub() main.Button6_main.PerformClick(),
                 Sub()
                     Dim form = CType(WaitFor("_2dstillp"), _2dstillp)
                     Type(form.film_name, "Still Test")
                     ' Insert opens a file dialog that Choose answers. The first still keeps its
                     ' default length, which Check2DStills expects to be 24 frames.
                     Click(form.cmd_insert) : Choose(one)
                     ' The black entry is inserted after the first still, so in the finished reel
                     ' it occupies frames 24 to 35.
                     Click(form.cmd_insblack)
                     ' A typed length only takes effect once Enter is pressed in the field, so
                     ' each Type is followed by Enter for the entry just inserted.
                     Type(form.lengh, "12") : Enter(form.lengh)
                     Click(form.cmd_insert) : Choose(two)
                     Type(form.lengh, "12") : Enter(form.lengh)
                     ' Without a WAV the sound box stays unchecked, and the silent-track test then
                     ' expects the sound MXF to name audio.wav.
                     If wav IsNot Nothing Then
                         Act(form.sound, Sub() form.sound.Checked = True, False)
                         Choose(wav)
                     End If
                     Click(form.Button8) : Choose(destination)
                     Click(form.cmd_start)
                     ' The first answer confirms the ready prompt with Yes. The second waits up to
                     ' 120 seconds for the completion message, because encoding runs between the
                     ' two.
                     messages.Add(Answer("Yes"))
                     messages.Add(Answer(seconds:=120))
                     WaitClosed(form)
                 End Sub)
        main.Close()
        Return messages
    End Function

    ''' <summary>Checks the 2D slide-show DCP: 48 frames with the black resource as frames 24-35, sound from wav.</summary>
    Private Shared Sub Check2DStills(ByVal out As String, ByVal messages As List(Of String), ByVal wav As String)
        ' Messages are cut at the first CRLF, so only their headline is compared.
        Assert.Equal(New String() {"Bereit zum erstellen des 2D DCP?", "DCP wurde erstellt..."}, messages.Select(Function(m) Split(m, vbCrLf)(0)))
        Dim dcp = out & "/DCP"
        Dim picture = dcp & "/v_Still_Test_Reel1.J2KS.mxf"
        Dim sound = dcp & "/a_Still_Test_Reel1.PCM.mxf"
        Dim cpl As New XmlDocument
        cpl.Load(dcp & "/CPL_Still_Test.xml")
        ' 24 + 12 + 12 frames give 48, and the sound container must match the picture length
        ' exactly.
        Assert.Equal("48", MxfValue(picture, "ContainerDuration"))
        Assert.Equal("48", MxfValue(sound, "ContainerDuration"))
        ' The sound MXF's Part value ends with the source file name after a space, which shows
        ' which WAV was wrapped.
        Assert.EndsWith(" " & wav, MxfValue(sound, "Part"))
        Assert.Equal("48", CplDuration(cpl, "MainPicture"))
        Assert.Equal("48", CplDuration(cpl, "MainSound"))
        ' Finding both asset UUIDs in the CPL ties the composition to these exact files.
        Assert.Contains(MxfValue(picture, "AssetUUID"), cpl.OuterXml)
        Assert.Contains(MxfValue(sound, "AssetUUID"), cpl.OuterXml)
        Dim black = Global.Digital_Cinema_Package_Creator.My.Resources.Resources.sw1998xyz
        Dim parts = MxfParts(picture)
        Assert.Equal(48, parts.Count)
        ' Of all 48 frames, exactly indices 24 to 35 must equal the black resource byte for byte.
        ' A black frame anywhere else, or a missing one, changes this sequence.
        Assert.Equal(Enumerable.Range(24, 12), Enumerable.Range(0, 48).Where(Function(i) parts(i).SequenceEqual(black)))
        ' Frame 0 comes from still one and frame 47 from still two, so equal bytes would mean one
        ' still was used twice.
        Assert.False(parts(0).SequenceEqual(parts(47)))
        Assert.True(File.Exists(dcp & "/PKL_Still_Test.pkl.xml") And File.Exists(dcp & "/ASSETMAP") And File.Exists(dcp & "/VOLINDEX"))
        ' The temp and temp_j2c working folders must be gone once the build has finished.
        Assert.False(Directory.Exists(dcp & "/temp") Or Directory.Exists(dcp & "/temp_j2c"))
    End Sub

    <Fact>
    Public Sub TwoDStillsBuildASlideShowWithABlackEntryAndAWav()
        Dim root = NewFolder("still2d")
        ' Frames writes two 1998x1080 BMPs, frame01 and frame02. Wav makes a two-second track,
        ' which matches 48 frames at 24 per second.
        Frames(root, "1998x1080", 2)
        Dim out = NewFolder("still2d-out")
        Dim messages = Build2DStills(root & "/frame01.bmp", root & "/frame02.bmp", Wav(root & "/sound.wav", 2), out)
        Check2DStills(out, messages, "sound.wav")
    End Sub

    <Fact>
    Public Sub TwoDStillsWithoutAWavGetASilentTrackAsLongAsThePictures()
        Dim root = NewFolder("still2d-silent")
        ' TIFF stills are used here, so the same build path is checked with a second image format.
        Frames(root, "1998x1080", 2, "tif")
        Dim out = NewFolder("still2d-silent-out")
        Dim messages = Build2DStills(root & "/frame01.tif", root & "/frame02.tif", Nothing, out)
        ' With no WAV given, the sound MXF names audio.wav, and its container must still be 48
        ' frames long.
        Check2DStills(out, messages, "audio.wav")
    End Sub

    <Fact>
    Public Sub TwoDStillsRefuseAStillOfAnotherSizeAndAWavShorterThanThePictures()
        Dim root = NewFolder("still2d-refuse")
        Frames(root, "1998x1080", 1)
        Frames(root & "/other", "2048x1080", 1)
        SeedSettings()
        Dim main = StartMain()
        Dim message As String = Nothing
        Dim count As String = Nothing
        Dim blocked As Boolean
        RunModal(Sub() main.Button6_main.PerformClick(),
                 Sub()
                     Dim form = CType(WaitFor("_2dstillp"), _2dstillp)
                     Click(form.cmd_insert) : Choose(root & "/frame01.bmp")
                     ' The second still is 2048x1080 while the first is 1998x1080, so the form
                     ' answers with a wrong-resolution message.
                     Click(form.cmd_insert) : Choose(root & "/other/frame01.bmp")
                     message = Answer()
                     ' The frame count stays at the first still's 24, which shows the refused
                     ' still added nothing.
                     count = form.vdcp_len.Text
                     Act(form.sound, Sub() form.sound.Checked = True, False)
                     ' A half-second WAV covers 12 frames at 24 per second, fewer than the 24
                     ' frames of pictures.
                     Choose(Wav(root & "/short.wav", 0.5))
                     ' The build counts as blocked only when the start button is disabled and the
                     ' length error is visible together.
                     blocked = Not form.cmd_start.Enabled And form.lenerror.Visible
                     Click(form.cmd_cancel)
                     WaitClosed(form)
                 End Sub)
        main.Close()
        Assert.Equal("Falsche Auflösung!", message)
        Assert.Equal("24", count)
        Assert.True(blocked)
    End Sub

    ''' <summary>Enter in the seconds field, which shows 25 frames as 1.04 s, keeps the whole count of 25 frames.</summary>
    <Fact>
    Public Sub TwoDStillsKeepAWholeFrameCountWhenEnterIsPressedInTheSecondsField()
        Dim root = NewFolder("still2d-seconds")
        Frames(root, "1998x1080", 1)
        SeedSettings()
        Dim main = StartMain()
        Dim counts As String = Nothing
        RunModal(Sub() main.Button6_main.PerformClick(),
                 Sub()
                     Dim form = CType(WaitFor("_2dstillp"), _2dstillp)
                     Click(form.cmd_insert) : Choose(root & "/frame01.bmp")
                     ' 25 frames at 24 per second is 1.0417 s, shown as 1.04. Converting 1.04 back
                     ' gives 24.96 frames, so Enter in the seconds field must keep 25 rather than
                     ' drop to 24.
                     Type(form.lengh, "25") : Enter(form.lengh)
                     Enter(form.lengh_sec)
                     ' The frame field and the package length are captured together, and both must
                     ' read 25.
                     counts = form.lengh.Text & "|" & form.vdcp_len.Text
                     Click(form.cmd_cancel)
                     WaitClosed(form)
                 End Sub)
        main.Close()
        Assert.Equal("25|25", counts)
    End Sub

    ''' <summary>Opens the 3D still form from the main window with a left and a right still, 1 s long.</summary>
    Private Shared Sub Open3DStills(ByVal left As String, ByVal right As String, ByVal destination As String, ByVal script As Action(Of _3dstillp, datacheck))
        SeedSettings()
        Dim main = StartMain()
        RunModal(Sub() main.Button4_main.PerformClick(),
                 Sub()
                     Dim form = CType(WaitFor("_3dstillp"), _3dstillp)
                     Type(form.film_name, "Still 3D")
                     Click(form.Button1) : Choose(left)
                     Click(form.Button2) : Choose(right)
                     ' A duration of 1 second gives 24 frames per eye.
                     Act(form.pic_duration, Sub() form.pic_duration.Value = 1)
                     Click(form.Button8) : Choose(destination)
                     Click(form.cmd_start)
                     ' Start opens the datacheck window. The script decides whether to confirm or
                     ' cancel, and it must leave the still form closing, because WaitClosed
                     ' follows.
                     script(form, CType(WaitFor("datacheck"), datacheck))
                     WaitClosed(form)
                 End Sub)
        main.Close()
    End Sub

    <Fact>
    Public Sub ThreeDStillsBuildAStereoDcpFromALeftAndARightStill()
        Dim root = NewFolder("still3d")
        Frames(root, "1998x1080", 2)
        Dim out = NewFolder("still3d-out")
        Dim messages As New List(Of String)
        Open3DStills(root & "/frame01.bmp", root & "/frame02.bmp", out,
                     Sub(form, check)
                         ' Confirming the data check leads to the ready prompt, which is answered
                         ' Yes, and then to the completion message.
                         Click(check.OK_Button)
                         messages.Add(Answer("Yes"))
                         messages.Add(Answer(seconds:=120))
                     End Sub)
        Assert.Equal(New String() {"Bereit zum erstellen des 3D DCP?", "DCP wurde erstellt..."}, messages.Select(Function(m) Split(m, vbCrLf)(0)))
        Dim dcp = out & "/DCP"
        Dim picture = dcp & "/v_Still_3D_Reel1.J2KS.mxf"
        Dim sound = dcp & "/a_Still_3D_Reel1.PCM.mxf"
        Dim cpl As New XmlDocument
        cpl.Load(dcp & "/CPL_Still_3D.xml")
        Assert.Equal("StereoPicture", MxfValue(picture, "Kind"))
        ' ContainerDuration counts stereo frame pairs, so it reads 24 although the essence holds
        ' 48 parts.
        Assert.Equal("24", MxfValue(picture, "ContainerDuration"))
        Assert.Equal("24", MxfValue(sound, "ContainerDuration"))
        ' The stereo picture appears in the CPL under its msp-cpl element instead of MainPicture.
        Assert.Equal("24", CplDuration(cpl, "msp-cpl:MainStereoscopicPicture"))
        Assert.Equal("24", CplDuration(cpl, "MainSound"))
        Assert.Contains(MxfValue(picture, "AssetUUID"), cpl.OuterXml)
        ' The frames alternate left, right: the two eyes are encoded from different stills.
        Dim parts = MxfParts(picture)
        Assert.Equal(48, parts.Count)
        ' Even parts are left-eye frames and odd parts are right-eye frames. Parts 0 and 46 are
        ' both left, 1 and 47 are both right, and 0 must differ from 1.
        Assert.True(parts(0).SequenceEqual(parts(46)) And parts(1).SequenceEqual(parts(47)) And Not parts(0).SequenceEqual(parts(1)))
        Assert.True(File.Exists(dcp & "/PKL_Still_3D.pkl.xml") And File.Exists(dcp & "/ASSETMAP") And File.Exists(dcp & "/VOLINDEX"))
    End Sub

    <Fact>
    Public Sub ThreeDStillsRefuseARightStillOfAnotherSize()
        Dim root = NewFolder("still3d-refuse")
        Frames(root, "1998x1080", 1)
        Frames(root & "/other", "2048x1080", 1)
        Dim out = NewFolder("still3d-refuse-out")
        Dim shown As Boolean
        Open3DStills(root & "/frame01.bmp", root & "/other/frame01.bmp", out,
                     Sub(form, check)
                         ' The datacheck window marks the left resolution as fine and the right as
                         ' not, and it disables OK before anything is built.
                         shown = check.l_res_ok.Visible And check.r_res_nok.Visible And Not check.OK_Button.Enabled
                         ' Cancelling datacheck returns to the still form, which is then cancelled
                         ' so that WaitClosed in Open3DStills can finish.
                         Click(check.Cancel_Button)
                         WaitClosed(check)
                         Click(form.cmd_cancel)
                     End Sub)
        Assert.True(shown)
        ' The absence of a DCP folder shows the refusal stopped the build before any output was
        ' written.
        Assert.False(Directory.Exists(out & "/DCP"))
    End Sub
End Class
