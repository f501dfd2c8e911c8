Imports System.Xml

''' <summary>
''' Each test drives the 2D film form through Build2K and then checks the DCP folder it writes below
''' the chosen destination.
''' </summary>
Public Class FilmTests
    ''' <summary>Fills the 2D 2K form as a user does: frame rate, picture folder, left and right WAV, destination, then Start.</summary>
    Friend Shared Function Build2K(ByVal pictures As String, ByVal left As String, ByVal right As String, ByVal destination As String, Optional ByVal framerate As String = "24", Optional ByVal beforeStart As Action = Nothing) As List(Of String)
        SeedSettings()
        Dim main = StartMain()
        Dim messages As New List(Of String)
        ' The first action clicks the main window button that opens the film form. The second
        ' action fills that form and answers its message boxes, so each answer is collected in the
        ' order shown.
        RunModal(Sub() main.Button1_main.PerformClick(),
                 Sub()
                     Dim form = CType(WaitFor("_2dfilm"), _2dfilm)
                     Type(form.film_name, "Test Film")
                     Type(form.film_bem, "Tom & Jerry")
                     Act(form, Sub() form.framerate.SelectedItem = framerate)
                     Click(form.Button1) : Choose(pictures)
                     Click(form.Button2) : Choose(left)
                     Click(form.Button3) : Choose(right)
                     Click(form.Button8) : Choose(destination)
                     If beforeStart IsNot Nothing Then beforeStart()
                     Click(form.cmd_start)
                     ' messages(0) is always the confirmation prompt, which is answered with Yes.
                     messages.Add(Answer("Yes"))
                     ' A second message is waited for, up to 300 seconds, only when the first one
                     ' starts with getmsg(16). That message is the build's closing message:
                     ' success or error.
                     If messages(0).StartsWith(main.getmsg(16)) Then messages.Add(Answer(seconds:=300))
                     ' A build that fails leaves the form open.
                     If Not messages.Last().StartsWith("DCP wurde erstellt") Then Click(form.cmd_cancel)
                     WaitClosed(form)
                 End Sub)
        main.Close()
        Return messages
    End Function

    <Fact>
    Public Sub TwoDFilm2KBuildsADcpFromFramesAndSound()
        Dim root = NewFolder("film2k")
        Dim pictures = Frames(root & "/frames", "1998x1080", 3)
        Dim out = NewFolder("film2k-out")
        ' The sound is 3/24 s, which is 6000 samples at 48 kHz, or 3 frames at 24 fps. That
        ' matches the 3 pictures.
        Dim messages = Build2K(pictures, Wav(root & "/l.wav", 3 / 24), Wav(root & "/r.wav", 3 / 24), out)
        ' Only the first line of each message is compared, because a message can carry more lines
        ' after vbCrLf.
        Assert.Equal(New String() {"Bereit zum erstellen des 2D DCP?", "DCP wurde erstellt..."}, messages.Select(Function(m) Split(m, vbCrLf)(0)))
        Dim dcp = out & "/DCP"
        Dim mxfs = Directory.GetFiles(dcp, "*.mxf")
        ' Two MXF files are expected: the picture (prefixed v_) and one sound track file.
        Assert.Equal(2, mxfs.Length)
        Dim cpl As New XmlDocument
        cpl.Load(Directory.GetFiles(dcp, "CPL_*.xml").Single())
        Dim picture = mxfs.Single(Function(f) IO.Path.GetFileName(f).StartsWith("v_"))
        Assert.Contains(MxfValue(picture, "AssetUUID"), cpl.OuterXml)
        ' The "&" typed into film_bem must survive XML escaping. InnerText returns it decoded.
        Assert.Equal("Tom & Jerry", cpl.GetElementsByTagName("AnnotationText")(0).InnerText)
        Assert.Equal("3", MxfValue(picture, "ContainerDuration"))
        ' Either name is accepted, with or without the .xml extension.
        Assert.True(File.Exists(dcp & "/ASSETMAP") Or File.Exists(dcp & "/ASSETMAP.xml"))
        Assert.True(File.Exists(dcp & "/VOLINDEX") Or File.Exists(dcp & "/VOLINDEX.xml"))
    End Sub

    <Fact>
    Public Sub TwoDFilm2KAt48FpsBuildsACompleteDcp()
        Dim root = NewFolder("film2k48")
        Dim out = NewFolder("film2k48-out")
        ' At 48 fps, 2/48 s of sound is exactly the 2 frames of pictures.
        Dim messages = Build2K(Frames(root & "/frames", "1998x1080", 2), Wav(root & "/l.wav", 2 / 48), Wav(root & "/r.wav", 2 / 48), out, "48")
        Assert.Equal("DCP wurde erstellt...", Split(messages(1), vbCrLf)(0))
        Dim cpl As New XmlDocument
        cpl.Load(Directory.GetFiles(out & "/DCP", "CPL_*.xml").Single())
        ' Both EditRate elements, one per asset, must follow the chosen frame rate.
        Assert.Equal({"48 1", "48 1"}, cpl.GetElementsByTagName("EditRate").Cast(Of XmlElement).Select(Function(e) e.InnerText))
        Assert.Single(Directory.GetFiles(out & "/DCP", "v_*.mxf"))
        Assert.Single(Directory.GetFiles(out & "/DCP", "PKL_*.xml"))
        Assert.Single(Directory.GetFiles(out & "/DCP", "ASSETMAP*"))
    End Sub

    ''' <summary>With frame alignment on (as seeded), 12 frames of sound are cut to the 9 pictures.</summary>
    <Fact>
    Public Sub TwoDFilm2KWithFrameAlignmentCutsLongerSoundToThePictureCount()
        Dim root = NewFolder("film2k-align")
        Dim out = NewFolder("film2k-align-out")
        ' The sound lasts 12/24 s (12 frames), against 9 pictures.
        Dim messages = Build2K(Frames(root & "/frames", "1998x1080", 9), Wav(root & "/l.wav", 12 / 24), Wav(root & "/r.wav", 12 / 24), out)
        Assert.Equal("DCP wurde erstellt...", Split(messages(1), vbCrLf)(0))
        Assert.Equal("9", MxfValue(Directory.GetFiles(out & "/DCP", "a_*.mxf").Single(), "ContainerDuration"))
    End Sub

    ''' <summary>Pictures moved away after they were picked: the build stops with the error instead of the success message.</summary>
    <Fact>
    Public Sub TwoDFilm2KShowsTheErrorWhenThePictureFolderIsGoneAtStart()
        Dim root = NewFolder("film2k-gone")
        Dim out = NewFolder("film2k-gone-out")
        Dim pictures = Frames(root & "/frames", "1998x1080", 2)
        Dim messages = Build2K(pictures, Wav(root & "/l.wav", 2 / 24), Wav(root & "/r.wav", 2 / 24), out,
                               beforeStart:=Sub() Directory.Move(pictures, root & "/moved"))
        ' Only the prompt and the closing error are expected, with no success message.
        Assert.Equal(2, messages.Count)
        Assert.Contains("frames", messages(1))
        ' The DCP folder must exist even after the error, or GetFiles would throw. It must hold no
        ' CPL.
        Assert.Empty(Directory.GetFiles(out & "/DCP", "CPL_*"))
    End Sub
End Class
