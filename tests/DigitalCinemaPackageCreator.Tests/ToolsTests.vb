Imports System.Reflection
Imports System.Threading
Imports System.Xml
Imports Microsoft.Win32

''' <summary>The tools of the Datei, Funktionen, KDM and Hilfe menus: settings, language, About/register, subtitle converter, DCP wrapping, KDM server list.</summary>
Public Class ToolsTests
    ''' <summary>Presses Ctrl+R in window: the key messages go to its focused control, and the window's KeyPreview sees them first.</summary>
    Private Shared Sub CtrlR(ByVal window As Form)
        ' These are the raw key-down and key-up message numbers of Windows, delivered straight
        ' into WndProc.
        Const WM_KEYDOWN = &H100, WM_KEYUP = &H101
        ' WndProc is protected on Control, so reflection is needed to feed messages to it.
        Dim wndProc = GetType(Control).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic)
        Act(window, Sub()
                        ' Messages go to the focused control when there is one, and to the window
                        ' otherwise, so the window's KeyPreview sees them before the control does.
                        Dim target As Control = If(window.ActiveControl, window)
                        ' The strokes run Ctrl down, R down, R up, Ctrl up, in the order of a real
                        ' press. Each wParam carries the key code taken from the Keys value.
                        For Each stroke In {Tuple.Create(WM_KEYDOWN, Keys.ControlKey), Tuple.Create(WM_KEYDOWN, Keys.R), Tuple.Create(WM_KEYUP, Keys.R), Tuple.Create(WM_KEYUP, Keys.ControlKey)}
                            ' Message.Create needs the target's handle, so the control must
                            ' already have one.
                            wndProc.Invoke(target, {Message.Create(target.Handle, stroke.Item1, New IntPtr(CInt(stroke.Item2)), IntPtr.Zero)})
                        Next
                    End Sub, False)
        ' The pause gives the window time to act on the shortcut before the caller waits for the
        ' next form.
        Thread.Sleep(300)
    End Sub

    <Fact>
    Public Sub SettingsAreSavedAndReadBackAfterARestart()
        SeedSettings()
        Dim main = StartMain()
        RunModal(Sub() main.EinstellungenToolStripMenuItem.PerformClick(),
                 Sub()
                     Dim dialog = CType(WaitFor("settings"), settings)
                     Act(dialog, Sub()
                                     ' Each value changed here is read back after the restart:
                                     ' SMPTE on, 4 threads, quality 40, keep temp files on, XYZ
                                     ' off.
                                     dialog.smpte.Checked = True
                                     dialog.core.Text = "4"
                                     dialog.quality.Value = 40
                                     dialog.tmp_hold.Checked = True
                                     dialog.xyz.Checked = False
                                 End Sub)
                     Click(dialog.OK_Button)
                     WaitClosed(dialog)
                 End Sub)
        main.Close()
        ' The thread count is stored in the registry under the shared Key as a string.
        Assert.Equal("4", Registry.GetValue(Key, "threads", Nothing))

        ' A restart: the settings dialog is made anew and reads the registry again.
        Global.Digital_Cinema_Package_Creator.My.MyProject.Forms.settings = Nothing
        main = StartMain()
        ' These shared fields on Main reflect the saved settings, where "1" stands for the SMPTE
        ' box being checked.
        Assert.Equal({"1", "4", "False"}, {Main.mxfmodus, Main.threads, Main.xyzmode})
        Dim shown As String = Nothing
        RunModal(Sub() main.EinstellungenToolStripMenuItem.PerformClick(),
                 Sub()
                     Dim dialog = CType(WaitFor("settings"), settings)
                     ' The values are joined in the order smpte, core, quality, tmp_hold, xyz to
                     ' match the expected string.
                     shown = String.Join(",", dialog.smpte.Checked, dialog.core.Text, dialog.quality.Value, dialog.tmp_hold.Checked, dialog.xyz.Checked)
                     Click(dialog.Cancel_Button)
                     WaitClosed(dialog)
                 End Sub)
        main.Close()
        Assert.Equal("True,4,40,True,False", shown)
    End Sub

    <Fact>
    Public Sub SwitchingToEnglishChangesTheMainWindowTexts()
        Dim languageFile = IO.Path.Combine(Application.StartupPath, "dcpclanguage.xml")
        ' The language file is copied from the test output folder into the application's startup
        ' folder before the main window starts.
        File.Copy(IO.Path.Combine(IO.Path.GetDirectoryName(GetType(ToolsTests).Assembly.Location), "dcpclanguage.xml"), languageFile, True)
        Try
            SeedSettings()
            Dim main = StartMain()
            Dim cancelText As String = Nothing
            RunModal(Sub() main.EinstellungenToolStripMenuItem.PerformClick(),
                     Sub()
                         Dim dialog = CType(WaitFor("settings"), settings)
                         ' Picking English relabels the open dialog at once, which the Cancel text
                         ' captured next shows.
                         Act(dialog, Sub() dialog.lang.SelectedItem = "English")
                         cancelText = dialog.Cancel_Button.Text
                         Click(dialog.OK_Button)
                         WaitClosed(dialog)
                     End Sub)
            Assert.Equal("Cancel", cancelText)
            ' The English choice is stored as the number 1.
            Assert.Equal("1", Registry.GetValue(Key, "language", Nothing))
            Assert.Equal({"2D Still Picture", "File", "Settings", "Help"}, {main.Button6_main.Text, main.TestToolStripMenuItem.Text, main.EinstellungenToolStripMenuItem.Text, main.HilfeToolStripMenuItem.Text})
            ' getmsg(20) reads message 20 in the current language, which shows that messages
            ' switch as well as labels.
            Assert.Equal("Please check the settings!", main.getmsg(20))
            main.Close()
        Finally
            ' Deleting the file and resetting language and the settings instance puts the German
            ' texts back for the tests that follow.
            File.Delete(languageFile)
            Main.language = 0
            Global.Digital_Cinema_Package_Creator.My.MyProject.Forms.settings = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersionsAndCtrlROpensRegister()
        SeedSettings()
        Dim main = StartMain()
        Dim versions As String = Nothing
        Dim registerTitle As String = Nothing
        RunModal(Sub() main.UeberToolStripMenuItem.PerformClick(),
                 Sub()
                     Dim about = CType(WaitFor("About"), About)
                     ' The two labels are joined with a bar, so one string carries both the
                     ' program version and the DLL version.
                     versions = about.LabelVersion.Text & "|" & about.Labeldllversion.Text
                     CtrlR(about)
                     Dim register = WaitFor("register")
                     registerTitle = register.Text
                     Click(CType(register, register).Cancel_Button)
                     WaitClosed(register)
                     Click(about.OKButton)
                     WaitClosed(about)
                 End Sub)
        main.Close()
        ' The shown program version must equal the main assembly's version.
        Assert.StartsWith("Version " & GetType(Main).Assembly.GetName().Version.ToString(), versions)
        Assert.EndsWith("|DLL-Version 1.6.5", versions)
        Assert.Equal("Programm registrieren...", registerTitle)
    End Sub

    <Fact>
    Public Sub RegisterRefusesAnEmptyKeyAndKeysThatDoNotValidate()
        SeedSettings()
        ' Any stored key is removed first, so the final registry check depends only on this test;
        ' passing False means no error is raised when no key exists.
        Registry.CurrentUser.CreateSubKey("Software\DCPC").DeleteValue("regkey", False)
        Dim main = StartMain()
        Dim messages As New List(Of String)
        RunModal(Sub() main.UeberToolStripMenuItem.PerformClick(),
                 Sub()
                     Dim about = CType(WaitFor("About"), About)
                     ' Each refused key closes the register window, so Ctrl+R reopens it for the
                     ' next input. An empty string, plain text and a Base64 string are tried in
                     ' turn.
                     For Each typed In {"", "no key", Convert.ToBase64String(New Byte(31) {})}
                         CtrlR(about)
                         Dim register = CType(WaitFor("register"), register)
                         Type(register.key, typed)
                         Click(register.OK_Button)
                         messages.Add(Answer())
                         WaitClosed(register)
                     Next
                     Click(about.OKButton)
                     WaitClosed(about)
                 End Sub)
        main.Close()
        Assert.Equal({"kein Schlüssel eingegeben!", "Ungültiger Schlüssel!", "Ungültiger Schlüssel!"}, messages)
        ' None of the refused keys was written to the registry.
        Assert.Null(Registry.GetValue(Key, "regkey", Nothing))
    End Sub

    ''' <summary>
    ''' This font file serves as the accepted subtitle font in both subtitle tests.
    ''' </summary>
    Private Const Font As String = "/usr/share/fonts/truetype/dejavu/DejaVuSansMono.ttf"

    ''' <summary>Starts the main window as for a licensed user with the given features (main_load enables their menu items).</summary>
    Private Shared Function StartLicensed(ByVal features As String) As Main
        SeedSettings()
        ' The licence fields are shared and read when the main window loads, so they must be set
        ' before StartMain.
        Main.professional = 1
        Main.feature = features
        Return StartMain()
    End Function

    ''' <summary>
    ''' Closes the main window and puts the shared licence fields back to unlicensed, so later tests
    ''' start without features.
    ''' </summary>
    Private Shared Sub Unlicense(ByVal main As Main)
        main.Close()
        Main.professional = 0
        Main.feature = "0000000000000000000"
    End Sub

    <Fact>
    Public Sub SubtitleConverterWritesADcSubtitleFromAnSrt()
        Dim root = NewFolder("tools-sub")
        Dim srt = root & "/film.srt"
        ' Cue one holds &, < and > to test escaping. Cue two ends at 4.004 s and cue three starts
        ' at 65.996 s to test the millisecond conversion.
        File.WriteAllText(srt, "1" & vbCrLf & "00:00:01,000 --> 00:00:02,500" & vbCrLf & "Salt & <pepper>" & vbCrLf & vbCrLf &
                               "2" & vbCrLf & "00:00:03,000 --> 00:00:04,004" & vbCrLf & "Second line" & vbCrLf & vbCrLf &
                               "3" & vbCrLf & "00:01:05,996 --> 00:01:07,000" & vbCrLf & "Third line" & vbCrLf)
        Dim xml = root & "/film.xml"
        Dim main = StartLicensed("0000100000000000000")
        Dim message As String = Nothing
        Try
            RunModal(Sub() main.subconvToolStripMenuItem.PerformClick(),
                     Sub()
                         Dim form = CType(WaitFor("subcreator"), subcreator)
                         ' The & in the title must come back unescaped in MovieTitle.
                         Type(form.moviename, "Tom & Jerry")
                         Type(form.language, "en")
                         Click(form.fontadd) : Choose(Font)
                         Click(form.Button1) : Choose(srt)
                         Click(form.utcreate) : Choose(xml)
                         message = Answer()
                         Click(form.cmd_cancel)
                         WaitClosed(form)
                     End Sub)
        Finally
            ' Unlicense runs in Finally, so the licence is reset even when the script fails.
            Unlicense(main)
        End Try
        Assert.Equal("XML wurde erstellt", message)
        Dim doc As New XmlDocument
        doc.Load(xml)
        ' Only the font's file name, without its folder, goes into LoadFont.
        Assert.Equal("DejaVuSansMono.ttf", doc.SelectSingleNode("/DCSubtitle/LoadFont/@URI").Value)
        Assert.Equal("Tom & Jerry", doc.SelectSingleNode("/DCSubtitle/MovieTitle").InnerText)
        Dim cues = doc.SelectNodes("/DCSubtitle/Font/Subtitle").Cast(Of XmlElement)
        ' DCSubtitle times count in 4 ms units, 250 per second. So 2,500 ms gives 2:125, 4,004
        ' gives 4:001, and 65,996 gives 1:05:249. InnerText unescapes, so each cue text must equal
        ' the SRT text.
        Assert.Equal({"00:00:01:000 00:00:02:125 Salt & <pepper>", "00:00:03:000 00:00:04:001 Second line", "00:01:05:249 00:01:07:000 Third line"},
                     cues.Select(Function(c) c.GetAttribute("TimeIn") & " " & c.GetAttribute("TimeOut") & " " & c.InnerText.Trim()))
    End Sub

    <Fact>
    Public Sub SubtitleConverterRefusesNoSubtitlesAFontTooLargeAndASecondFont()
        Dim main = StartLicensed("0000100000000000000")
        Dim messages As New List(Of String)
        Try
            RunModal(Sub() main.subconvToolStripMenuItem.PerformClick(),
                     Sub()
                         Dim form = CType(WaitFor("subcreator"), subcreator)
                         ' Creating the XML with no SRT loaded is refused.
                         Click(form.utcreate) : messages.Add(Answer())
                         ' This larger font file is refused as too large.
                         Click(form.fontadd) : Choose("/usr/share/fonts/truetype/dejavu/DejaVuSans.ttf") : messages.Add(Answer())
                         Click(form.fontadd) : Choose(Font)
                         ' Once one font is in the list, a further add is refused before any file
                         ' dialog opens, so no Choose follows.
                         Click(form.fontadd) : messages.Add(Answer())
                         ' The row count shows that only the accepted font stayed.
                         messages.Add(form.fonts.Rows.Count.ToString())
                         Click(form.cmd_cancel)
                         WaitClosed(form)
                     End Sub)
        Finally
            Unlicense(main)
        End Try
        Assert.Equal({"Keine Untertitel geladen", "Datei ist zu groß!", "Nur eine Schriftart erlaubt!", "1"}, messages)
    End Sub

    <Fact>
    Public Sub DcpWrappingWrapsMxfFilesOfA2KBuildIntoANewDcp()
        Dim root = NewFolder("tools-wrap")
        Dim first = NewFolder("tools-wrap-first")
        ' Three frames at 24 per second last 3/24 s, so both WAVs are made that long. The first
        ' build's MXFs then become the input to wrap.
        FilmTests.Build2K(Frames(root & "/frames", "1998x1080", 3), Wav(root & "/l.wav", 3 / 24), Wav(root & "/r.wav", 3 / 24), first)
        Dim picture = Directory.GetFiles(first & "/DCP", "v_*.mxf").Single()
        Dim sound = Directory.GetFiles(first & "/DCP", "a_*.mxf").Single()
        Dim out = NewFolder("tools-wrap-out")
        SeedSettings()
        Dim main = StartMain()
        Dim messages As New List(Of String)
        RunModal(Sub() main.DCPWrappingToolStripMenuItem.PerformClick(),
                 Sub()
                     Dim form = CType(WaitFor("dcpwrapping"), dcpwrapping)
                     Type(form.film_name, "Wrapped")
                     Click(form.Button1) : Choose(picture)
                     Click(form.Button9) : Choose(sound)
                     ' Checking mxfcopy is what the byte comparison of the MXF files in the new
                     ' DCP folder below relies on.
                     Act(form, Sub() form.mxfcopy.Checked = True)
                     Click(form.Button8) : Choose(out)
                     Click(form.cmd_start)
                     messages.Add(Answer("Yes"))
                     messages.Add(Answer())
                     WaitClosed(form)
                 End Sub)
        main.Close()
        Assert.Equal({"Bereit zum DCP wrapping?", "DCP wurde erstellt..."}, messages)
        Dim dcp = out & "/DCP"
        Dim cpl = File.ReadAllText(dcp & "/CPL_Wrapped.xml")
        ' The new CPL reuses the asset UUIDs read from the first build's MXF headers.
        Assert.Contains(MxfValue(picture, "AssetUUID"), cpl)
        Assert.Contains(MxfValue(sound, "AssetUUID"), cpl)
        ' Single requires exactly one file whose name starts with ASSETMAP.
        Dim assetmap = File.ReadAllText(Directory.GetFiles(dcp, "ASSETMAP*").Single())
        For Each mxf In {picture, sound}
            ' The copies must be byte-identical to the sources and listed by bare file name in the
            ' asset map.
            Assert.Equal(File.ReadAllBytes(mxf), File.ReadAllBytes(dcp & "/" & IO.Path.GetFileName(mxf)))
            Assert.Contains("<Path>" & IO.Path.GetFileName(mxf) & "</Path>", assetmap)
        Next
    End Sub

    <Fact>
    Public Sub KdmServerListPicksAKeyFileIntoItsField()
        Dim keyFile = NewFolder("tools-kdm") & "/server.xml"
        ' Only the file's existence matters here, because the test checks just the path the form
        ' takes in.
        File.WriteAllText(keyFile, "<key/>")
        Dim main = StartLicensed("0010000000000000000")
        Dim picked As String = Nothing
        Try
            RunModal(Sub() main.ServerVerwaltungToolStripMenuItem.PerformClick(),
                     Sub()
                         Dim form = CType(WaitFor("KDM_srvverw"), KDM_srvverw)
                         Click(form.Button1) : Choose(keyFile)
                         picked = form.srv_key.Text
                         ' The form is closed directly through Act rather than through a button.
                         Act(form, AddressOf form.Close)
                         WaitClosed(form)
                     End Sub)
        Finally
            Unlicense(main)
        End Try
        Assert.Equal(keyFile, picked)
    End Sub

    <Fact>
    Public Sub DcpWrappingRefusesAMissingDestinationAndMissingMxfFiles()
        Dim out = NewFolder("tools-wrap-refused")
        SeedSettings()
        Dim main = StartMain()
        Dim messages As New List(Of String)
        RunModal(Sub() main.DCPWrappingToolStripMenuItem.PerformClick(),
                 Sub()
                     Dim form = CType(WaitFor("dcpwrapping"), dcpwrapping)
                     ' The first start, with no destination set, is refused. After a destination
                     ' is chosen, start is refused again because no MXF files are set.
                     Click(form.cmd_start) : messages.Add(Answer())
                     Click(form.Button8) : Choose(out)
                     Click(form.cmd_start) : messages.Add(Answer())
                     Click(form.cmd_cancel)
                     WaitClosed(form)
                 End Sub)
        main.Close()
        Assert.Equal({"Bitte ausgabe Verzeichniss angeben!", "Kann Quelldatein nicht finden!"}, messages)
        Assert.False(Directory.Exists(out & "/DCP"))
    End Sub

    <Fact>
    Public Sub EachItemOfTheDateiFunktionenAndHilfeMenusOpensItsScreen()
        ' This feature string is what main_load uses to enable the licensed menu items that the
        ' loop clicks.
        Dim main = StartLicensed("0010101000000000000")
        Dim opened As New List(Of String)
        Try
            For Each item In {main.EinstellungenToolStripMenuItem, main.SicherheitszertifikateToolStripMenuItem, main.NetzwerkToolStripMenuItem,
                              main.DCPWrappingToolStripMenuItem, main.subconvToolStripMenuItem, main.ServerVerwaltungToolStripMenuItem,
                              main.KeyVerwaltungToolStripMenuItem, main.RecoveryStartToolStripMenuItem, main.UeberToolStripMenuItem}
                RunModal(Sub() item.PerformClick(),
                         Sub()
                             Dim screen = WaitForScreen()
                             If screen.GetType().Name = "MessageBoxForm" Then
                                 ' Sicherheitszertifikate without a certificate database offers to make one first.
                                 Dim message = Answer("No")
                                 ' Answering No declines the offer. The box is recorded as
                                 ' "certificate", so the expected list holds one entry per menu
                                 ' item.
                                 opened.Add(If(message.StartsWith("Keine Datenbank vorhanden!"), "certificate", message))
                             Else
                                 ' Every other screen is recorded by its type name and then
                                 ' closed.
                                 opened.Add(screen.GetType().Name)
                                 Act(screen, AddressOf screen.Close)
                                 WaitClosed(screen)
                             End If
                         End Sub)
            Next
            ' Beenden must close and dispose the main window.
            main.BeendenToolStripMenuItem.PerformClick()
            Assert.True(main.IsDisposed)
        Finally
            Unlicense(main)
        End Try
        Assert.Equal({"settings", "certificate", "networksettings",
                      "dcpwrapping", "subcreator", "KDM_srvverw", "KDM_keyverwaltung", "recovery", "About"}, opened)
    End Sub

    ''' <summary>Waits for the window (or message box) that a menu item opened above the main window.</summary>
    Private Shared Function WaitForScreen() As Form
        ' Polls for up to 30 seconds, every 100 ms.
        Dim until = DateTime.Now.AddSeconds(30)
        While DateTime.Now < until
            ' The last form in the list that is not Main, is visible and has a handle counts as
            ' the newly opened screen.
            Dim found = OpenForms().LastOrDefault(Function(f) Not TypeOf f Is Main AndAlso f.Visible AndAlso f.IsHandleCreated)
            If found IsNot Nothing Then
                ' A short pause after finding it lets the window finish loading before the caller
                ' reads it.
                Thread.Sleep(300)
                Return found
            End If
            Thread.Sleep(100)
        End While
        ' Throwing makes a menu item that opens nothing fail the test instead of leaving it
        ' waiting.
        Throw New TimeoutException("no window opened")
    End Function
End Class
