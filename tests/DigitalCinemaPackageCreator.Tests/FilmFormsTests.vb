Imports System.Xml

''' <summary>
''' The 2D 4K, 3D and MPEG2 film forms, each opened from the main window and driven to a DCP; the
''' film forms' refusals of wrong input; the 2D 2K form's licensed extras.
''' </summary>
Public Class FilmFormsTests
    ''' <summary>
    ''' Opens a form with a main window button, lets fill pick the input, clicks Start, answers the
    ''' confirmation with Yes and the message that follows with OK; returns both messages and the
    ''' form's progress bar value (-1 without one) when the second message came.
    ''' </summary>
    Private Shared Function Build(ByVal button As Func(Of Main, Button), ByVal typeName As String, ByVal fill As Action(Of Form), ByRef progress As Integer) As List(Of String)
        ' Each call seeds the settings and starts its own main window, which is closed again
        ' before returning.
        SeedSettings()
        Dim main = StartMain()
        Dim messages As New List(Of String)
        Dim value = -1
        RunModal(Sub() button(main).PerformClick(),
                 Sub()
                     Dim form = WaitFor(typeName)
                     ' SingleOrDefault leaves bar as Nothing on forms without a ProgressBar1;
                     ' value then stays -1.
                     Dim bar = form.Controls.Find("ProgressBar1", True).Cast(Of ProgressBar).SingleOrDefault()
                     fill(form)
                     Click(CType(form.Controls.Find("cmd_start", True).Single(), Button))
                     messages.Add(Answer("Yes"))
                     ' Only a confirmation starting with "Bereit" leads to a build. Any other
                     ' first message is a refusal and is the only message collected.
                     If messages(0).StartsWith("Bereit") Then
                         ' Waits up to 300 seconds for the next message box before reading the
                         ' bar, so progress is the bar's value at the moment the build's final
                         ' message is shown.
                         WaitFor("MessageBoxForm", 300)
                         If bar IsNot Nothing Then Act(form, Sub() value = bar.Value)
                         messages.Add(Answer(seconds:=300))
                     End If
                     ' A build that fails leaves the form open.
                     If Not messages.Last().StartsWith("DCP wurde erstellt") Then Click(CType(form.Controls.Find("cmd_cancel", True).Single(), Button))
                     WaitClosed(form)
                 End Sub)
        main.Close()
        ' A ByRef parameter can't be used inside a lambda, so the value is gathered in a local and
        ' copied out after RunModal.
        progress = value
        Return messages
    End Function

    ''' <summary>Base64 SHA-1 of a file, as a PKL Hash holds it.</summary>
    Private Shared Function Sha1(ByVal path As String) As String
        ' Hashes the whole file and encodes the 20-byte SHA-1 digest as 28 Base64 characters.
        Using s = File.OpenRead(path), h = Security.Cryptography.SHA1.Create()
            Return Convert.ToBase64String(h.ComputeHash(s))
        End Using
    End Function

    ''' <summary>
    ''' Checks a finished DCP folder: each CPL asset names an MXF by its AssetUUID with the MXF's
    ''' duration, each PKL asset's hash and size match its file (found through the ASSETMAP), and
    ''' VOLINDEX is there. Returns the CPL.
    ''' </summary>
    Private Shared Function CheckDcp(ByVal dcp As String, ByVal reels As Integer, ByVal kinds As String()) As XmlDocument
        Dim cpl As New XmlDocument
        ' Single throws unless the folder holds exactly one CPL.
        cpl.Load(Directory.GetFiles(dcp, "CPL_*.xml").Single())
        Dim ns As New XmlNamespaceManager(cpl.NameTable)
        ' The CPL's own root namespace is bound to the prefix c so the XPath queries can select
        ' its elements.
        ns.AddNamespace("c", cpl.DocumentElement.NamespaceURI)
        ' MXFs are keyed by "urn:uuid:" plus their AssetUUID, the form CPL asset Ids are compared
        ' in; two MXFs with one UUID would throw here.
        Dim mxfs = Directory.GetFiles(dcp, "*.mxf").ToDictionary(Function(f) "urn:uuid:" & MxfValue(f, "AssetUUID"))
        Assert.Equal(reels, cpl.SelectNodes("//c:Reel", ns).Count)
        Dim assets = cpl.SelectNodes("//c:Reel/c:AssetList/*", ns).Cast(Of XmlElement).ToList()
        ' The CPL must list as many assets as there are MXF files in the folder.
        Assert.Equal(mxfs.Count, assets.Count)
        For Each asset In assets
            ' A CPL asset Id with no matching MXF throws KeyNotFoundException, which fails the
            ' test.
            Dim mxf = mxfs(asset("Id").InnerText)
            Assert.Contains(MxfValue(mxf, "Kind"), kinds)
            ' Both the intrinsic and the played duration must equal the MXF's ContainerDuration,
            ' so no asset is trimmed.
            Assert.Equal(MxfValue(mxf, "ContainerDuration"), asset("IntrinsicDuration").InnerText)
            Assert.Equal(MxfValue(mxf, "ContainerDuration"), asset("Duration").InnerText)
            ' A CPL asset may have no Hash; when it has one, it must match the file.
            If asset("Hash") IsNot Nothing Then Assert.Equal(Sha1(mxf), asset("Hash").InnerText)
        Next
        Dim map As New XmlDocument
        map.Load(Directory.GetFiles(dcp, "ASSETMAP*").Single())
        ' Maps each ASSETMAP Id to a full path under dcp: a Path of "PKL_x.xml" gives dcp &
        ' "/PKL_x.xml".
        Dim paths = map.GetElementsByTagName("Asset").Cast(Of XmlElement).ToDictionary(Function(a) a("Id").InnerText, Function(a) dcp & "/" & a.GetElementsByTagName("Path")(0).InnerText)
        Dim pkl As New XmlDocument
        ' The PKL is the one mapped path containing "PKL"; Single throws if there are none or
        ' several.
        pkl.Load(paths.Single(Function(p) p.Value.Contains("PKL")).Value)
        Dim listed = pkl.GetElementsByTagName("Asset").Cast(Of XmlElement).ToList()
        ' The PKL lists exactly one asset more than there are MXFs.
        Assert.Equal(mxfs.Count + 1, listed.Count)
        For Each asset In listed
            ' Every PKL asset must also appear in the ASSETMAP, or this lookup throws.
            Dim path = paths(asset("Id").InnerText)
            Assert.Equal(Sha1(path), asset("Hash").InnerText)
            Assert.Equal(New FileInfo(path).Length.ToString(), asset("Size").InnerText)
        Next
        ' Either name for VOLINDEX is accepted.
        Assert.True(File.Exists(dcp & "/VOLINDEX") Or File.Exists(dcp & "/VOLINDEX.xml"))
        Return cpl
    End Function

    ''' <summary>A tiny MPEG-2 video elementary stream: one sequence header (1920x1080, 24 fps) and count pictures.</summary>
    Private Shared Function M2v(ByVal path As String, ByVal count As Integer) As String
        ' The header bytes are written once and each picture adds eight bytes, so a count of 3
        ' gives 12 + 3 × 8 = 36 bytes.
        Dim bytes As New List(Of Byte)({0, 0, 1, &HB3, &H78, &H4, &H38, &H32, &HFF, &HFF, &HE0, &H18})
        For i = 0 To count - 1
            ' After the four start bytes, i is split across two bytes: i >> 2 fills one, and the
            ' low two bits of i go to the top of the next, ORed with &H8. For i = 5 that gives 1
            ' and &H48.
            bytes.AddRange({0, 0, 1, 0, CByte(i >> 2), CByte(((i And 3) << 6) Or &H8), &HFF, &HF8})
        Next
        File.WriteAllBytes(path, bytes.ToArray())
        Return path
    End Function

    ''' <summary>
    ''' Input moved away or deleted after it was picked: the 2D 4K and 3D builds miss their picture
    ''' folder, the MPEG2 build its left WAV. Each shows the error instead of the success message.
    ''' </summary>
    <Fact>
    Public Sub FilmBuildsShowTheErrorWhenTheirInputIsGoneAtStart()
        Dim root = NewFolder("hfilm-gone")
        Dim left = Wav(root & "/l.wav", 2 / 24), right = Wav(root & "/r.wav", 2 / 24)
        Dim progress As Integer
        ' 4K frames are made for the 4K form and 2K left-eye frames for the 3D form.
        Dim frames4k = Frames(root & "/frames4k", "4096x1716", 2), leftEye = Frames(root & "/left", "1998x1080", 2)
        Dim messages4k = Build(Function(m) m.Button5_main, "_2d4kfilm",
                               Sub(f)
                                   Dim form = CType(f, _2d4kfilm)
                                   Click(form.Button1) : Choose(frames4k)
                                   Click(form.Button2) : Choose(left)
                                   Click(form.Button3) : Choose(right)
                                   Click(form.Button8) : Choose(NewFolder("hfilm-gone-4k"))
                                   ' The folder is moved after it was picked and before Start, so
                                   ' the picker's check passed but the build finds no folder.
                                   Directory.Move(frames4k, root & "/moved4k")
                               End Sub, progress)
        Dim messages3d = Build(Function(m) m.Button2_main, "_3dfilm",
                               Sub(f)
                                   Dim form = CType(f, _3dfilm)
                                   Click(form.Button1) : Choose(leftEye)
                                   Click(form.Button92) : Choose(Frames(root & "/right", "1998x1080", 2))
                                   Click(form.Button2) : Choose(left)
                                   Click(form.Button3) : Choose(right)
                                   Click(form.Button8) : Choose(NewFolder("hfilm-gone-3d"))
                                   ' Only the left eye is moved; the right-eye folder stays in
                                   ' place.
                                   Directory.Move(leftEye, root & "/moved3d")
                               End Sub, progress)
        Dim sound = Wav(root & "/mpeg.wav", 3 / 24)
        Dim messagesMpeg = Build(Function(m) m.Button7_main, "mpeg2",
                                 Sub(f)
                                     Dim form = CType(f, mpeg2)
                                     Click(form.Button1) : Choose(M2v(root & "/film.m2v", 3))
                                     Click(form.Button2) : Choose(sound)
                                     ' The MPEG2 form takes the three-frame sound as its left WAV
                                     ' and reuses the two-frame right WAV.
                                     Click(form.Button3) : Choose(right)
                                     Click(form.Button8) : Choose(NewFolder("hfilm-gone-mpeg2"))
                                     ' The WAV is deleted after it was picked, so the build, not
                                     ' the picker, meets the missing file.
                                     File.Delete(sound)
                                 End Sub, progress)
        ' The second message of each build names the missing input by its folder or file name.
        Assert.Contains("frames4k", messages4k(1))
        Assert.Contains("left", messages3d(1))
        Assert.Contains("mpeg.wav", messagesMpeg(1))
        For Each dcp In {"hfilm-gone-4k", "hfilm-gone-3d", "hfilm-gone-mpeg2"}
            ' No build wrote a CPL into the DCP folder of its output folder under dcpc-tests in
            ' the temp folder.
            Assert.Empty(Directory.GetFiles(IO.Path.Combine(IO.Path.GetTempPath(), "dcpc-tests", dcp, "DCP"), "CPL_*"))
        Next
    End Sub

    <Fact>
    Public Sub TwoDFilm4KBuildsADcp()
        Dim root = NewFolder("hfilm-4k")
        Dim pictures = Frames(root & "/frames", "4096x1716", 2)
        Dim left = Wav(root & "/l.wav", 2 / 24), right = Wav(root & "/r.wav", 2 / 24)
        Dim out = NewFolder("hfilm-4k-out")
        Dim progress As Integer
        Dim messages = Build(Function(m) m.Button5_main, "_2d4kfilm",
                             Sub(f)
                                 Dim form = CType(f, _2d4kfilm)
                                 Type(form.film_name, "Test Film")
                                 Click(form.Button1) : Choose(pictures)
                                 Click(form.Button2) : Choose(left)
                                 Click(form.Button3) : Choose(right)
                                 Click(form.Button8) : Choose(out)
                             End Sub, progress)
        Assert.Equal({"Bereit zum erstellen des 2D DCP?", "DCP wurde erstellt..."}, messages.Select(Function(m) Split(m, vbCrLf)(0)))
        ' Build read the bar when the success message came, and it must stand at 100 then.
        Assert.Equal(100, progress)
        Dim cpl = CheckDcp(out & "/DCP", 1, {"Picture", "Sound"})
        ' The first Duration in the CPL belongs to the first asset and equals the two frames.
        Assert.Equal("2", cpl.GetElementsByTagName("Duration")(0).InnerText)
    End Sub

    <Fact>
    Public Sub ThreeDFilmBuildsADcp()
        Dim root = NewFolder("hfilm-3d")
        Dim leftEye = Frames(root & "/left", "1998x1080", 2), rightEye = Frames(root & "/right", "1998x1080", 3)
        ' Three right-eye frames with frame01 deleted leave frame02 and frame03, whose names
        ' differ from the left eye's frame01 and frame02.
        File.Delete(rightEye & "/frame01.bmp")
        Dim left = Wav(root & "/l.wav", 2 / 24), right = Wav(root & "/r.wav", 2 / 24)
        Dim out = NewFolder("hfilm-3d-out")
        Dim progress As Integer
        Dim messages = Build(Function(m) m.Button2_main, "_3dfilm",
                             Sub(f)
                                 Dim form = CType(f, _3dfilm)
                                 Type(form.film_name, "Test Film")
                                 Click(form.Button1) : Choose(leftEye)
                                 Click(form.Button92) : Choose(rightEye)
                                 Click(form.Button2) : Choose(left)
                                 Click(form.Button3) : Choose(right)
                                 Click(form.Button8) : Choose(out)
                             End Sub, progress)
        Assert.Equal({"Bereit zum erstellen des 3D DCP?", "DCP wurde erstellt..."}, messages.Select(Function(m) Split(m, vbCrLf)(0)))
        Assert.Equal(100, progress)
        Dim cpl = CheckDcp(out & "/DCP", 1, {"StereoPicture", "Sound"})
        Assert.Equal("2", cpl.GetElementsByTagName("Duration")(0).InnerText)
        ' Frames are stored left, right, left, ...: the right eye comes from its own folder.
        Dim parts = File.ReadLines(Directory.GetFiles(out & "/DCP", "v_*.mxf").Single()).TakeWhile(Function(l) l <> "End").Where(Function(l) l.StartsWith("Part=")).Select(Function(l) Split(l, " ")(1))
        ' Left frame01, right frame02, left frame02, right frame03: the right eye is taken in
        ' folder order, not matched to the left eye by name.
        Assert.Equal({"frame01.j2c", "frame02.j2c", "frame02.j2c", "frame03.j2c"}, parts)
    End Sub

    <Fact>
    Public Sub Mpeg2BuildsADcp()
        Dim root = NewFolder("hfilm-mpeg2")
        Dim video = M2v(root & "/film.m2v", 3)
        Dim left = Wav(root & "/l.wav", 3 / 24), right = Wav(root & "/r.wav", 3 / 24)
        Dim out = NewFolder("hfilm-mpeg2-out")
        Dim progress As Integer
        Dim messages = Build(Function(m) m.Button7_main, "mpeg2",
                             Sub(f)
                                 Dim form = CType(f, mpeg2)
                                 Type(form.film_name, "Test Film")
                                 Click(form.Button1) : Choose(video)
                                 Click(form.Button2) : Choose(left)
                                 Click(form.Button3) : Choose(right)
                                 Click(form.Button8) : Choose(out)
                             End Sub, progress)
        Assert.Equal({"Bereit zum erstellen des MPEG2 DCP?", "DCP wurde erstellt..."}, messages.Select(Function(m) Split(m, vbCrLf)(0)))
        Dim cpl = CheckDcp(out & "/DCP", 1, {"MPEG2", "Sound"})
        ' Three pictures in the stream give a duration of 3.
        Assert.Equal("3", cpl.GetElementsByTagName("Duration")(0).InnerText)
    End Sub

    ''' <summary>The check icon's tag, whether Start is enabled, and the field's tooltip after a picker's media check.</summary>
    Private Shared Function Verdict(ByVal form As Form, ByVal tip As ToolTip, ByVal field As Control, ByVal chk As PictureBox) As String
        Dim start = CType(form.Controls.Find("cmd_start", True).Single(), Button)
        Dim result = ""
        ' Reads the values on the form's thread through Act. A result looks like "nok|False|"
        ' followed by the tooltip, and the asserts check its start and text inside the tooltip.
        Act(form, Sub() result = CStr(chk.Tag) & "|" & start.Enabled & "|" & tip.GetToolTip(field))
        Return result
    End Function

    <Fact>
    Public Sub TwoDFilm2KRefuses16BitAnd96KHzWavsAPictureFolderOfAnotherSizeAndNoDestination()
        Dim root = NewFolder("hfilm-refuse2k")
        Dim wrongSize = Frames(root & "/small", "1280x720", 1), pictures = Frames(root & "/frames", "1998x1080", 1)
        Dim wav16 = Wav(root & "/l16.wav", 1 / 24, bits:=16), wav24 = Wav(root & "/l24.wav", 1 / 24), wav96 = Wav(root & "/l96.wav", 1 / 24, rate:=96000)
        SeedSettings()
        Dim main = StartMain()
        Dim verdicts As New List(Of String)
        Dim message = ""
        RunModal(Sub() main.Button1_main.PerformClick(),
                 Sub()
                     Dim form = CType(WaitFor("_2dfilm"), _2dfilm)
                     Click(form.Button1) : Choose(wrongSize)
                     ' The 1280x720 folder is refused by the 2K form.
                     verdicts.Add(Verdict(form, form.InfoTT, form.pic_src, form.pic_src_chk))
                     Click(form.Button1) : Choose(pictures)
                     Click(form.Button2) : Choose(wav16)
                     verdicts.Add(Verdict(form, form.InfoTT, form.l_src, form.l_src_chk))
                     Click(form.Button2) : Choose(wav96)
                     verdicts.Add(Verdict(form, form.InfoTT, form.l_src, form.l_src_chk))
                     Click(form.Button2) : Choose(wav24)
                     verdicts.Add(Verdict(form, form.InfoTT, form.l_src, form.l_src_chk))
                     ' A name and a destination typed and deleted again leave empty fields.
                     Type(form.film_name, "Test Film") : Type(form.film_name, "")
                     Type(form.dcp_dst, "/tmp") : Type(form.dcp_dst, "")
                     ' Start is clicked with the name and destination emptied, and the one message
                     ' it shows is checked at the end.
                     Click(form.cmd_start)
                     message = Answer()
                     Click(form.cmd_cancel)
                     WaitClosed(form)
                 End Sub)
        main.Close()
        ' Start stays disabled after each refused input.
        Assert.StartsWith("nok|False|", verdicts(0))
        Assert.Contains("Resolution: 1280x720", verdicts(0))
        Assert.StartsWith("nok|False|", verdicts(1))
        Assert.Contains("Depth: 16", verdicts(1))
        Assert.StartsWith("nok|False|", verdicts(2))
        Assert.Contains("Samplerate: 96000", verdicts(2))
        ' The WAV made with Wav's default depth and rate is accepted, and only then is Start
        ' enabled.
        Assert.StartsWith("ok|True|", verdicts(3))
        Assert.Equal("Bitte ausgabe Verzeichniss angeben!", message)
    End Sub

    ''' <summary>
    ''' The picture checks the other forms rest on: the 4K form refuses 2K frames, the 3D form a
    ''' right eye of another (2K) size than the left eye, the MPEG2 form two files that are no MPEG stream.
    ''' </summary>
    <Fact>
    Public Sub FilmFormsRefusePicturesOfAnotherSizeOrKind()
        Dim root = NewFolder("hfilm-refuse")
        Dim frames2k = Frames(root & "/frames", "1998x1080", 1), scope = Frames(root & "/scope", "2048x858", 1)
        Dim notMpeg = root & "/film.m2v"
        ' Two short files named .m2v whose bytes aren't taken as MPEG streams; the form answers
        ' both with the same file-info tooltip.
        File.WriteAllBytes(notMpeg, {&H47, &H40, 0, &H10, 0, 0, 1, &HB3})
        Dim jpeg = root & "/photo.m2v"
        File.WriteAllBytes(jpeg, {&HFF, &HD8, &HFF, &HE0, 0, &H10})
        SeedSettings()
        Dim main = StartMain()
        Dim verdicts As New List(Of String)
        RunModal(Sub() main.Button5_main.PerformClick(),
                 Sub()
                     Dim form = CType(WaitFor("_2d4kfilm"), _2d4kfilm)
                     Click(form.Button1) : Choose(frames2k)
                     verdicts.Add(Verdict(form, form.InfoTT, form.pic_src, form.pic_src_chk))
                     Click(form.cmd_cancel)
                     WaitClosed(form)
                 End Sub)
        RunModal(Sub() main.Button2_main.PerformClick(),
                 Sub()
                     Dim form = CType(WaitFor("_3dfilm"), _3dfilm)
                     Click(form.Button1) : Choose(frames2k)
                     verdicts.Add(Verdict(form, form.InfoTT, form.picl_src, form.picl_src_chk))
                     Click(form.Button92) : Choose(scope)
                     verdicts.Add(Verdict(form, form.InfoTT, form.picr_src, form.picr_src_chk))
                     Click(form.cmd_cancel)
                     WaitClosed(form)
                 End Sub)
        RunModal(Sub() main.Button7_main.PerformClick(),
                 Sub()
                     Dim form = CType(WaitFor("mpeg2"), mpeg2)
                     Click(form.Button1) : Choose(jpeg)
                     verdicts.Add(Verdict(form, form.InfoTT, form.pic_src, form.pic_src_chk))
                     Click(form.Button1) : Choose(notMpeg)
                     verdicts.Add(Verdict(form, form.InfoTT, form.pic_src, form.pic_src_chk))
                     Click(form.cmd_cancel)
                     WaitClosed(form)
                 End Sub)
        main.Close()
        Assert.StartsWith("nok|False|", verdicts(0))
        Assert.Contains("Resolution: 1998x1080", verdicts(0))
        ' The 3D form accepts 2K left-eye frames; only the right eye of another size is refused.
        Assert.StartsWith("ok|True|", verdicts(1))
        Assert.StartsWith("nok|False|", verdicts(2))
        Assert.Contains("Resolution: 2048x858", verdicts(2))
        Assert.Equal("nok|False|File Info: unkown", verdicts(3))
        Assert.Equal("nok|False|File Info: unkown", verdicts(4))
    End Sub

    ''' <summary>
    ''' Licensed extras behind the licence check, set by the test (professional edition with the
    ''' encryption and reels features): the 2D 2K form encrypts with the typed key and builds two reels.
    ''' </summary>
    <Fact>
    Public Sub TwoDFilm2KLicensedEncryptsAndBuildsTwoReels()
        Dim root = NewFolder("hfilm-licensed")
        Dim reel1 = Frames(root & "/reel1", "1998x1080", 1), reel2 = Frames(root & "/reel2", "1998x1080", 2)
        Dim wav1 = Wav(root & "/l1.wav", 1 / 24), wav2 = Wav(root & "/l2.wav", 2 / 24)
        Dim out = NewFolder("hfilm-licensed-out")
        Const key As String = "00112233445566778899AABBCCDDEEFF"
        ' Main.professional and Main.feature are shared, so they are saved here and restored in
        ' Finally whatever happens, leaving other tests with their original values.
        Dim professional = Main.professional, feature = Main.feature
        Main.professional = 1 : Main.feature = "0100010000000000000"
        Try
            Dim progress As Integer
            Dim messages = Build(Function(m) m.Button1_main, "_2dfilm",
                                 Sub(f)
                                     Dim form = CType(f, _2dfilm)
                                     Type(form.film_name, "Test Film")
                                     Click(form.Button1) : Choose(reel1)
                                     Click(form.Button2) : Choose(wav1)
                                     Click(form.Button8) : Choose(out)
                                     ' Encryption and the second reel are set directly on the
                                     ' form's thread instead of by clicks.
                                     Act(form, Sub()
                                                   form.enc_aktiv.Checked = True
                                                   form.enc_key.Text = key
                                                   form.tab1.SelectedTab = form.ReelTab2
                                                   form.reel2aktiv.Checked = True
                                               End Sub)
                                     ' Button13 and Button21 pick reel 2's picture folder and WAV
                                     ' while its tab is selected.
                                     Click(form.Button13) : Choose(reel2)
                                     Click(form.Button21) : Choose(wav2)
                                     Act(form, Sub() form.tab1.SelectedTab = form.ReelTab1)
                                 End Sub, progress)
            Assert.Equal({"Bereit zum erstellen des 2D DCP?", "DCP wurde erstellt..."}, messages.Select(Function(m) Split(m, vbCrLf)(0)))
            ' The success message names the output folder.
            Assert.Contains(out, messages(1))
            Dim cpl = CheckDcp(out & "/DCP", 2, {"Picture", "Sound"})
            ' The picture and sound of reel 1 last one frame, those of reel 2 two frames.
            Assert.Equal({"1", "1", "2", "2"}, cpl.GetElementsByTagName("Duration").Cast(Of XmlElement).Select(Function(d) d.InnerText))
            ' Each reel Id must be a lowercase UUID URN.
            Assert.All(cpl.GetElementsByTagName("Reel").Cast(Of XmlElement), Sub(r) Assert.Matches("^urn:uuid:[0-9a-f]{8}(-[0-9a-f]{4}){3}-[0-9a-f]{12}$", r("Id").InnerText))
            Dim keys As New XmlDocument
            ' The key file's name is built from the film name with its space turned into an
            ' underscore.
            keys.Load(out & "/key_Test_Film_DIGEST.xml")
            Dim keyIds = Directory.GetFiles(out & "/DCP", "*.mxf").Select(Function(m) MxfValue(m, "CryptographicKeyID")).ToList()
            ' Every MXF must carry a non-empty CryptographicKeyID.
            Assert.DoesNotContain("", keyIds)
            Assert.Equal(2, keys.GetElementsByTagName("Reel").Count)
            ' Four Key elements hold the typed key, one for each MXF: two reels times picture and
            ' sound.
            Assert.Equal(4, keys.GetElementsByTagName("Key").Cast(Of XmlElement).Count(Function(k) k.InnerText = key))
            ' Both lists are sorted, so the key file's KeyIds must equal the MXFs' key IDs as URNs
            ' in any order.
            Assert.Equal(keyIds.Select(Function(k) "urn:uuid:" & k).OrderBy(Function(k) k), keys.GetElementsByTagName("KeyId").Cast(Of XmlElement).Select(Function(k) k.InnerText).OrderBy(Function(k) k))
        Finally
            Main.professional = professional : Main.feature = feature
        End Try
    End Sub
End Class
