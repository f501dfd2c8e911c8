' Runs the program's main window and holds the shared helpers that the build dialogs use. At load
' it reads settings from the registry key HKEY_CURRENT_USER\Software\DCPC, applies an optional
' translation from dcpclanguage.xml, evaluates the registration key, and compares the version
' reported by dcpclib.dll with dllver_req. The Shared state it fills (mxfmodus, dcp_sign,
' language, prgversion, feature) is read later by the Shared helpers, so they depend on main_load
' having run. mkasset writes VOLINDEX, CPL, PKL and ASSETMAP into outputdir\DCP from MXF files
' already there, the CPL's size and hash going into the PKL and the PKL's size into the ASSETMAP,
' and mkkeyfile reads that CPL back, so it must run after mkasset. The remaining members parse WAV
' headers, clean up names, encrypt and decrypt strings, and carry calls from worker threads to the
' window's thread.
Imports System.IO
Imports System.Xml
Imports System.Data.SQLite
Imports System.Math
Imports System.Text
Imports System.Runtime.InteropServices
Imports ImageMagick
Imports System.Security.Cryptography


Partial Public Class Main

    ''' <summary>
    ''' Indexed by dcp_sign: entry 0 adds nothing to the CPL and PKL root elements, and entry 1,
    ''' used when the files are afterwards passed to sign_xml, declares the dsig namespace prefix on
    ''' the root element.
    ''' </summary>
    Shared DS_DSIG() As String = {"", " xmlns:dsig=" & Chr(34) & "http://www.w3.org/2000/09/xmldsig#" & Chr(34)}

    '----------------------------------------------------------------------------------------------------------------
    'variablen vom einstellungsdialog (main_load / dcpclib.dll Version = dllver_req)
    '----------------------------------------------------------------------------------------------------------------
    'vars1
    Public Shared mxfmodus As String
    ''' <summary>
    ''' These settings are read from the registry in main_load; mxfmodus above is compared with the
    ''' number 1 everywhere, where 1 selects the SMPTE namespaces and the file names VOLINDEX.xml
    ''' and ASSETMAP.xml, and any other value selects the Interop namespaces and the names without
    ''' extension.
    ''' </summary>
    Public Shared xyzmode As String
    Public Shared framealign As String
    ''' <summary>
    ''' threads also serves as a first-run marker: while it is empty, main_load shows message 20 and
    ''' the settings dialog and then reads every value again.
    ''' </summary>
    Public Shared threads As String
    'vars2
    Public Shared prgversion As String
    Public Shared temp_hold As Integer
    ''' <summary>
    ''' language 0 means the built-in German texts of getmsg; a value n above 0 selects the child
    ''' element with index n - 1 of the language file's root, in ChangeLanguage and getmsg alike.
    ''' </summary>
    Public Shared language As Integer
    'vars3
    Public Shared feature As String
    ''' <summary>
    ''' regtype, regaddr1, regaddr2 and regname are filled from fields 5, 6, 7 and 3 of the
    ''' decrypted registration key and stay Nothing when there is no valid key.
    ''' </summary>
    Public Shared regtype As String
    Public Shared regaddr1 As String
    Public Shared regaddr2 As String
    Public Shared regname As String
    'vars4
    Public Shared sprachen() As String
    ''' <summary>
    ''' quality, j2callow and dcp_sign are Integers, so a registry value that does not exist reads
    ''' as 0.
    ''' </summary>
    Public Shared quality As Integer
    Public Shared lastinputpath As String
    Public Shared lastoutputpath As String
    Public Shared j2callow As Integer
    ''' <summary>
    ''' dcp_sign 1 makes mkasset leave the CPL and PKL roots unclosed, pass both files to sign_xml
    ''' and check them with verify_sign; it also indexes DS_DSIG, so it has to be 0 or 1.
    ''' </summary>
    Public Shared dcp_sign As Integer
    ''' <summary>
    ''' Filled only when the licence enables flag 6, by splitting the registry value serverlist at
    ''' "|".
    ''' </summary>
    Public Shared netserverlist() As String
    'neueste dcpclib:
    Const dllver_req As String = "1.6.5"
    Public Const dbver_req As String = "1.0"
    '----------------------------------------------------------------------------------------------------------

    'dcp main lib funktionen:
    'Kern Funktionen--------------------------------------------------------------------------------------------
    <DllImport("dcpclib.dll", EntryPoint:="kmuuidgen", CallingConvention:=CallingConvention.Cdecl)> Private Shared Function kmuuidgen(ByRef DataOut As String) As Integer
    End Function
    ''' <summary>
    ''' The native functions that return text take a ByRef String and return an Integer; callers
    ''' pass a long prefilled string and keep only its first N characters, N being the returned
    ''' count, as mxffile_info and mkasset do with Left.
    ''' </summary>
    <DllImport("dcpclib.dll", EntryPoint:="dllversion", CallingConvention:=CallingConvention.Cdecl)> Public Shared Function dllversion(ByRef DataOut As String) As Integer
    End Function
    <DllImport("dcpclib.dll", EntryPoint:="sha1hash", CallingConvention:=CallingConvention.Cdecl)> Private Shared Function sha1hash(ByRef DataOut As String, ByVal filename As String) As Integer
    End Function
    <DllImport("dcpclib.dll", EntryPoint:="make_black_wav_file", CallingConvention:=CallingConvention.Cdecl)> Public Shared Function make_black_wav_file(ByVal filename As String, ByVal fduration As Integer, ByVal depth As Integer) As Integer
    End Function
    ''' <summary>
    ''' Wrapped by mxffile_info, which passes mode 0 for 2D and 1 for 3D and an element name such as
    ''' AssetUUID, ContainerDuration, AspectRatio or CryptographicKeyID.
    ''' </summary>
    <DllImport("dcpclib.dll", EntryPoint:="show_mxffile_info", CallingConvention:=CallingConvention.Cdecl)> Public Shared Function show_mxffile_info(ByRef DataOut As String, ByVal filename As String, ByVal mode As Integer, ByVal info_type As String) As Integer
    End Function
    <DllImport("dcpclib.dll", EntryPoint:="make_mxf_file", CallingConvention:=CallingConvention.Cdecl)> Public Shared Function make_mxf_file(ByVal mxffilename As String, ByVal inputfile As String, ByVal inputfile2 As String, ByVal stereo As Integer, ByVal encrypt As Integer, ByVal key As String, ByVal smpte As Integer, ByVal framerate As Integer, ByVal fduration As Integer, ByVal slabel As String, ByVal atmos As Integer) As Integer
    End Function
    <DllImport("dcpclib.dll", EntryPoint:="make_j2c_file", CallingConvention:=CallingConvention.Cdecl)> Public Shared Function make_j2c_file(ByVal inputfile As String, ByVal outputfile As String, ByVal quality As Integer, ByVal framerate As Integer, ByVal resolution As String) As Integer
    End Function

    'Signierungs Funktionen-------------------------------------------------------------------------------------
    <DllImport("dcpclib.dll", EntryPoint:="sign_xml", CallingConvention:=CallingConvention.Cdecl)> Public Shared Function sign_xml(ByVal filename As String, ByVal root_cert As String, ByVal ca_cert As String, ByVal signer_cert As String, ByVal priv_key As String, ByVal smpte As Integer, ByVal cpl As Integer) As Integer
    End Function
    ''' <summary>
    ''' mkasset treats any nonzero return as a failed check and shows message 55 or 56; the signed
    ''' file is kept either way.
    ''' </summary>
    <DllImport("dcpclib.dll", EntryPoint:="verify_sign", CallingConvention:=CallingConvention.Cdecl)> Public Shared Function verify_sign(ByVal filename As String) As Integer
    End Function
    <DllImport("dcpclib.dll", EntryPoint:="verify_privkey", CallingConvention:=CallingConvention.Cdecl)> Public Shared Function verify_privkey(ByVal signer_cert As String, ByVal priv_key As String) As Integer
    End Function
    ''' <summary>
    ''' checkchain adds the results of both chain checks and of verify_privkey, so the certificates
    ''' count as good only when every call returns 0; anzahl is passed 1 for the CA certificate and
    ''' 2 for the signer certificate.
    ''' </summary>
    <DllImport("dcpclib.dll", EntryPoint:="verify_certchain", CallingConvention:=CallingConvention.Cdecl)> Public Shared Function verify_certchain(ByVal cert_chain() As String, ByVal cert As String, ByVal anzahl As Integer) As Integer
    End Function
    '----------------------------------------------------------------------------------------------------------------

    Private Sub Button1_main_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1_main.Click
        _2dfilm.ShowDialog()
    End Sub

    Private Sub BeendenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeendenToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub subconvToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles subconvToolStripMenuItem.Click
        subcreator.ShowDialog()
    End Sub

    Private Sub UeberToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UeberToolStripMenuItem.Click
        About.ShowDialog()

    End Sub

    Private Sub Button2_main_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2_main.Click
        _3dfilm.ShowDialog()
    End Sub

    Private Sub Button4_main_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4_main.Click
        _3dstillp.ShowDialog()
    End Sub

    Private Sub Button5_main_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5_main.Click
        _2d4kfilm.ShowDialog()
    End Sub

    Private Sub Button6_main_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6_main.Click
        _2dstillp.ShowDialog()
    End Sub

    Private Sub EinstellungenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EinstellungenToolStripMenuItem.Click
        settings.ShowDialog()
        ' The settings dialog may have changed language, so the texts are applied again
        ' afterwards; ChangeLanguage takes the zero-based index of the language element.
        If language > 0 Then ChangeLanguage(language - 1)
    End Sub

    Private Sub SicherheitszertifikateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SicherheitszertifikateToolStripMenuItem.Click
        certificate.ShowDialog()
    End Sub

    Private Sub NetzwerkToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NetzwerkToolStripMenuItem.Click
        networksettings.ShowDialog()
    End Sub

    Private Sub DCPWrappingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DCPWrappingToolStripMenuItem.Click
        dcpwrapping.ShowDialog()
    End Sub

    Private Sub RecoveryStartToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecoveryStartToolStripMenuItem.Click
        recovery.ShowDialog()
    End Sub

    ''' <summary>
    ''' professional is set to 1 by main_load only for a registration key that passes its checks;
    ''' networkon is read from the registry value network only in that case and only when flag 6 is
    ''' on.
    ''' </summary>
    Public Shared professional As Integer = 0
    Public Shared networkon As Integer = 0

    Private Sub Button7_main_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7_main.Click
        mpeg2.ShowDialog()
    End Sub

    Private Sub ServerVerwaltungToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ServerVerwaltungToolStripMenuItem.Click
        ' feature(2) is the third character of the flags string; main_load always leaves feature
        ' at least ten characters long, so the index exists once the form has loaded.
        If feature(2) = "1" Then KDM_srvverw.ShowDialog()
    End Sub

    Private Sub KeyVerwaltungToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyVerwaltungToolStripMenuItem.Click
        If feature(2) = "1" Then KDM_keyverwaltung.ShowDialog()
    End Sub

    ''' <summary>
    ''' Reads the settings inside a loop that ends only when threads is not empty and the stored
    ''' version is not older than prgversion; each failed pass shows the settings dialog and reads
    ''' all values again, so the language and licence steps also run again. After the loop it warns
    ''' about small screens and checks the DLL version.
    ''' </summary>
    Private Sub main_load() Handles MyBase.Load
        Dim version As String
        Dim regkey As String
        Dim regkeydecrypt(5) As String
        Dim wartungsvertrag As String
        Dim installdir As String
        ' Switches off the Windows Forms check that raises an exception when a control is used
        ' from a thread other than its owner; the worker threads reach their windows through
        ' windowupdate and windowmsgbox.
        Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False

        'Application Version auslesen
        Dim res As System.Reflection.AssemblyName
        res = System.Reflection.Assembly.GetExecutingAssembly.GetName
        ' prgversion is the four-part assembly version as text; the licence check and the update
        ' test below compare other version strings with it as text, not as numbers.
        prgversion = res.Version.ToString

        Do
            'lade Einstellungen
            mxfmodus = Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\DCPC", "mxfmode", Nothing)
            ' Registry.GetValue returns Nothing when a value does not exist; the String fields
            ' then stay Nothing and the Integer fields become 0.
            xyzmode = Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\DCPC", "xyz", Nothing)
            framealign = Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\DCPC", "framealign", Nothing)
            threads = Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\DCPC", "threads", Nothing)
            regkey = Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\DCPC", "regkey", Nothing)
            temp_hold = Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\DCPC", "temp_hold", Nothing)
            language = Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\DCPC", "language", Nothing)
            quality = Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\DCPC", "quality", Nothing)
            lastinputpath = Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\DCPC", "lastinputpath", Nothing)
            lastoutputpath = Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\DCPC", "lastoutputpath", Nothing)
            j2callow = Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\DCPC", "j2callow", Nothing)
            dcp_sign = Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\DCPC", "dcpsign", Nothing)

            'lade letzte Position
            Me.Location = My.Settings.mainPosition

            'lade Sprach Einstellungen
            If LoadLanguage() = 0 Then
                ' ChangeLanguage runs only when the language file could be read, and only for a
                ' translation, since language is made zero-based here.
                If language > 0 Then ChangeLanguage(language - 1)
            Else
                ' When the file could not be read, language falls back to 0 and that is written
                ' back to the registry as a string, so the German texts are used consistently.
                language = 0
                Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\DCPC", "language", CStr(language), Microsoft.Win32.RegistryValueKind.String)
            End If

            'lade Regkey Einstellungen
            If regkey <> "" Then
                ' The decrypted key is split at "|"; the fields used are 0 a check value, 1 the
                ' feature flags, 2 a version, 3 the registered name, 4 a date kept in installdir
                ' for the demo check, 5 the registration type, and 6 and 7 the address lines.
                regkeydecrypt = Split(DecryptString128Bit(regkey, ""), "|")
                wartungsvertrag = regkeydecrypt(0)
                ' Only a key whose first field equals this fixed value is evaluated; any other key
                ' leaves professional at 0, so feature is later set to all zeros.
                If wartungsvertrag = "143598244304562" Then
                    ' Ten zeros are appended so that the flag indexes read later (up to 6) exist
                    ' even for a short flags field; for example flags "101" become
                    ' "1010000000000", and feature(2) reads "1".
                    feature = regkeydecrypt(1) & "0000000000"
                    version = regkeydecrypt(2)
                    regname = regkeydecrypt(3)
                    installdir = regkeydecrypt(4)
                    regtype = regkeydecrypt(5)
                    regaddr1 = regkeydecrypt(6)
                    regaddr2 = regkeydecrypt(7)
                    ' A key issued for an older version than the running program is ignored; both
                    ' sides are version strings compared as text.
                    If version >= prgversion Then
                        ' A 0 at flag position 0 is a full registration and shows the name and
                        ' type banners at once; any other value goes through the online demo check
                        ' below.
                        If feature(0) = "0" Then
                            professional = 1
                            regbanner.Visible = True
                            licbanner.Visible = True
                            regtypeinfo.Visible = True
                            regname2.Visible = True
                            regname2.Text = regname
                            regtypeinfo.Text = regtype
                        Else
                            ' From here any runtime error, from the web request, the decryption or
                            ' the date conversion, jumps to DemoKey and leaves professional at 0.
                            On Error GoTo DemoKey
                            Dim demovereq As String
                            ' The 32 random hex digits are sent as req and must come back as the
                            ' first field of the answer, so an answer only matches the request
                            ' made at this start.
                            demovereq = rndkey()
                            Dim request As System.Net.WebRequest
                            request = System.Net.WebRequest.Create("http://licensing.example/demolicval.php?req=" & demovereq)
                            Dim response As System.Net.WebResponse = request.GetResponse()
                            Dim dataStream As System.IO.Stream = response.GetResponseStream()
                            Dim reader As New System.IO.StreamReader(dataStream, System.Text.Encoding.UTF8)
                            Dim demoresp(1) As String
                            ' The whole response body is Base64 text that DecryptRJ256 turns into
                            ' the echoed request and a date, separated by "|".
                            demoresp = Split(DecryptRJ256("DEMO_LICENCE_KEY_PLACEHOLDER_32B", "DEMO_LICENCE_IV_PLACEHOLDER_32BY", reader.ReadToEnd), "|")
                            ' The demo is accepted only when the echo matches and the returned
                            ' date is not later than the date in key field 4; both strings are
                            ' converted with CType to Date, which follows the current culture's
                            ' date format.
                            If demoresp(0) = demovereq AndAlso CType(demoresp(1), Date) <= CType(installdir, Date) Then
                                professional = 1
                                demotext.Visible = True
                                regbanner.Visible = True
                                regname2.Visible = True
                                regname2.Text = regname
                            End If
DemoKey:
                        End If
                    End If
                End If
            End If
            ' With a valid licence the title changes and menu entries are enabled by flag: 2 for
            ' KDM, 6 for the network settings (which also loads network and serverlist), 4 for the
            ' subtitle converter.
            If professional = 1 Then
                Me.Text = "Digital Cinema Package Creator (DCPC) Professional"
                If feature(2) = "1" Then
                    KDMToolStripMenuItem.Enabled = True
                End If
                If feature(6) = "1" Then
                    NetzwerkToolStripMenuItem.Enabled = True
                    networkon = Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\DCPC", "network", Nothing)
                    netserverlist = Split(Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\DCPC", "serverlist", Nothing), "|")
                End If
                If feature(4) = "1" Then subconvToolStripMenuItem.Enabled = True
            Else
                ' Without a licence every flag is set to "0", so later feature(n) tests read "0"
                ' instead of failing on Nothing.
                feature = "0000000000000000000"
            End If
            ' An empty threads means the settings have never been saved; the dialog is shown and
            ' the loop reads the registry again.
            If threads = "" Then
                MsgBox(getmsg(20))
                settings.ShowDialog()
            ElseIf Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\DCPC", "version", Nothing) < prgversion Then
                MsgBox(getmsg(21))
                settings.ShowDialog()
            Else
                Exit Do
            End If
        Loop

        Dim ssize As Size
        ssize = SystemInformation.PrimaryMonitorSize
        Dim high As Integer
        high = ssize.Height
        Dim width As Integer
        width = ssize.Width

        ' Either side below the limit warns, e.g. 1920 x 800 warns because of the height; the
        ' message only informs and loading continues.
        If width < 1440 Or high < 900 Then
            MessageBox.Show(getmsg(43) & Chr(13) & Chr(10) & getmsg(44) & width & " x " & high, getmsg(42), MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        End If

        'dcpclib version überprüfen 
        Dim dllver_str As String
        ' The prefilled string is handed to dllversion; unlike the other native calls its return
        ' value is not used to cut the string, so the string is compared with dllver_req as a
        ' whole.
        dllver_str = "1111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111"
        dllversion(dllver_str)
        If dllver_req <> dllver_str Then
            MessageBox.Show(getmsg(46), getmsg(42), MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            ' Only the six build buttons are disabled; menu entries and their dialogs stay usable.
            cmd_deaktivieren()
        End If

    End Sub

    ''' <summary>
    ''' Returns 0 when the file was read and 1 when it could not be, and fills sprachen with
    ''' "Deutsch" at index 0 followed by the names of the root's child elements. ReDim with Count +
    ''' 1 gives Count + 2 entries, so with two languages sprachen has four entries and the last
    ''' stays Nothing.
    ''' </summary>
    Private Function LoadLanguage()
        ' A missing or malformed language file jumps to label 1, which leaves German as the only
        ' language.
        On Error GoTo 1
        Dim xmlldoc As New System.Xml.XmlDocument

        xmlldoc.Load(Application.StartupPath & "\dcpclanguage.xml")
        ' A file with another root element is still reported as read (0) but offers only German.
        If xmlldoc.DocumentElement.Name = "dcpc-language-file" Then
            ReDim sprachen(xmlldoc.DocumentElement.ChildNodes.Count + 1)
            sprachen(0) = "Deutsch"
            Dim i As Integer
            For i = 0 To xmlldoc.DocumentElement.ChildNodes.Count - 1
                sprachen(i + 1) = xmlldoc.DocumentElement.ChildNodes(i).Name
            Next
        Else
            ReDim sprachen(1)
            sprachen(0) = "Deutsch"
        End If
        Return 0
1:
        ReDim sprachen(1)
        sprachen(0) = "Deutsch"
        Return 1
    End Function

    ''' <summary>
    ''' Sets texts from the language element with zero-based index lang: each child element names a
    ''' control, and its inner text becomes that control's Text. Me.Controls holds only the form's
    ''' direct child controls and menu entries are not controls, so each translatable menu entry has
    ''' its own line below. There is no error handler, so a missing file makes Load throw here.
    ''' </summary>
    Private Sub ChangeLanguage(ByVal lang As Integer)
        Dim xmlldoc As New System.Xml.XmlDocument
        Dim i As Integer

        xmlldoc.Load(Application.StartupPath & "\dcpclanguage.xml")
        For i = 0 To xmlldoc.DocumentElement.ChildNodes(lang).ChildNodes.Count - 1
            ' Only top-level controls are matched; controls placed inside containers such as
            ' panels or group boxes are not reached by this loop.
            For Each control As Control In Me.Controls
                If control.Name = xmlldoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    control.Text = xmlldoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            If xmlldoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name = "HilfeToolStripMenuItem" Then HilfeToolStripMenuItem.Text = xmlldoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
            If xmlldoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name = "UeberToolStripMenuItem" Then UeberToolStripMenuItem.Text = xmlldoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
            If xmlldoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name = "TestToolStripMenuItem" Then TestToolStripMenuItem.Text = xmlldoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
            If xmlldoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name = "EinstellungenToolStripMenuItem" Then EinstellungenToolStripMenuItem.Text = xmlldoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
            If xmlldoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name = "BeendenToolStripMenuItem" Then BeendenToolStripMenuItem.Text = xmlldoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
            ' The element tested here is spelled DCPWrapingToolStripMenuItem while the menu entry
            ' is DCPWrappingToolStripMenuItem, so a language file has to use the spelling in the
            ' test.
            If xmlldoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name = "DCPWrapingToolStripMenuItem" Then DCPWrappingToolStripMenuItem.Text = xmlldoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
            If xmlldoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name = "RecoveryStartToolStripMenuItem" Then RecoveryStartToolStripMenuItem.Text = xmlldoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
            If xmlldoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name = "subconvToolStripMenuItem" Then subconvToolStripMenuItem.Text = xmlldoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
            If xmlldoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name = "SicherheitszertifikateToolStripMenuItem" Then SicherheitszertifikateToolStripMenuItem.Text = xmlldoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
            If xmlldoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name = "FunktionenToolStripMenuItem" Then FunktionenToolStripMenuItem.Text = xmlldoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
        Next

    End Sub

    ''' <summary>
    ''' Disables the six build buttons; main_load calls it when the DLL version does not match.
    ''' </summary>
    Private Sub cmd_deaktivieren()
        Button1_main.Enabled = False
        Button2_main.Enabled = False
        Button4_main.Enabled = False
        Button5_main.Enabled = False
        Button6_main.Enabled = False
        Button7_main.Enabled = False
    End Sub

    ''' <summary>
    ''' Works through strIn in pairs, replacing each character at an odd position with the one after
    ''' it, so only the hex letters a to f become capitals: "3fa0c" becomes "3FA0C" and "xyz" is
    ''' returned unchanged.
    ''' </summary>
    Public Shared Function toupperchar(ByVal strText As String) As String

        Dim iLsp As Long
        Dim strIn As String

        'Initialization
        strIn = "aAbBcCdDeEfF"

        'Routine
        For iLsp = 1 To Len(strIn) Step 2
            strText = Replace(strText, Mid$(strIn, iLsp, 1), Mid$(strIn, iLsp + 1, 1))
        Next

        'Return
        toupperchar = strText

    End Function

    ''' <summary>
    ''' Uses the same pair scheme: ö, ä, ü and ß become o, a, u and s, and every other listed
    ''' character becomes a space, because each is followed by a space in strIn; "Grüße!" becomes
    ''' "Gruse ".
    ''' </summary>
    Public Function SonderzeichenEntfernen(ByVal strText As String) As String

        Dim iLsp As Long
        Dim strIn As String

        'Initialization
        strIn = "öoäaüußs! "" § $ % & / ( ) = ? ' # + ~ * ` ´ ° ^ | < > . , ; : \ } ] [ { "

        'Routine
        For iLsp = 1 To Len(strIn) Step 2
            strText = Replace(strText, Mid$(strIn, iLsp, 1), Mid$(strIn, iLsp + 1, 1))
        Next

        'Return
        ' Replace gives Nothing for ""; Mono raises TextChanged again for Text = Nothing on an empty box,
        ' so the TextChanged handlers that call this would call themselves without end.
        SonderzeichenEntfernen = If(strText, "")

    End Function

    ''' <summary>
    ''' Uses the list of SonderzeichenEntfernen without ":" and "\" as well, so drive letters and
    ''' Windows separators also survive, plus a last pair that turns spaces into underscores; as
    ''' that pair runs after all the others, every removed character ends as "_". "Der Bär, Teil 1"
    ''' becomes "Der_Bar__Teil_1".
    ''' </summary>
    Public Function spaceEntfernen(ByVal strText As String) As String

        Dim iLsp As Long
        Dim strIn As String

        'Initialization
        ' "/" is kept: it separates the folders of a destination path on Linux.
        strIn = "öoäaüußs! "" § $ % & ( ) = ? ' # + ~ * ` ´ ° ^ | < > . , ; } ] [ {  _"

        'Routine
        For iLsp = 1 To Len(strIn) Step 2
            strText = Replace(strText, Mid$(strIn, iLsp, 1), Mid$(strIn, iLsp + 1, 1))
        Next

        'Return
        spaceEntfernen = If(strText, "")

    End Function

    ''' <summary>
    ''' Replaces every space with an underscore; unlike the two functions above it returns Replace's
    ''' result directly, so an empty input comes back as Nothing.
    ''' </summary>
    Public Shared Function whitetounderline(ByVal strText As String) As String

        Dim iLsp As Long
        Dim strIn As String

        'Initialization
        strIn = " _"

        'Routine
        For iLsp = 1 To Len(strIn) Step 2
            strText = Replace(strText, Mid$(strIn, iLsp, 1), Mid$(strIn, iLsp + 1, 1))
        Next

        'Return
        whitetounderline = strText

    End Function

    ''' <summary>
    ''' Reads a RIFF/WAVE header and returns one value chosen by info: dateiformat, dateitype,
    ''' codec, chan, samplerate, depth or length, "unkown option" for any other name and "nowave"
    ''' when the file is not RIFF/WAVE. It walks the chunks from offset 12, first to "fmt " and then
    ''' on to "data", moving by each chunk's size plus 8. length is the data size divided by 144000
    ''' / fps * chan, rounded to an Integer.
    ''' </summary>
    Public Shared Function waveinfo(ByVal info As String, ByVal datei As String, Optional ByVal fps As Integer = 24) As String

        Dim chan As Integer
        Dim codec As Integer
        Dim filetype As String
        Dim datatype As String
        Dim bits As Integer
        Dim samplerate As Integer
        Dim length As Integer
        Dim chunklength(3) As String
        Dim i As Integer
        Dim osszlength As Integer
        Dim data_length(3) As String
        ' The first chunk starts at byte 12, after the four-byte RIFF id, the four-byte file size
        ' and the four-byte WAVE id.
        Dim datensumme As Integer = 12
        Dim fs As FileStream
        Dim chunktype As String

        'Datei öffen (read only)
        fs = New FileStream(datei, FileMode.Open, FileAccess.Read)
        'einen Datei Reader anlegen
        Dim binR As BinaryReader = New BinaryReader(fs)
        'cursor auf anfangs Position stellen
        binR.BaseStream.Seek(0, SeekOrigin.Begin)

        'FileType auslesen
        For i = 0 To 3
            ' Hex(byte) has no leading zero; the id characters compared later are letters or a
            ' space, which give two digits each, so hex2ascii receives whole pairs for them.
            filetype = filetype & Hex(binR.ReadByte)
        Next
        filetype = hex2ascii(filetype)

        'Cursor auf Anfangs Position der infos stellen
        binR.BaseStream.Seek(8, SeekOrigin.Begin)
        'Data Type auslesen
        For i = 0 To 3
            datatype = datatype & Hex(binR.ReadByte)
        Next
        datatype = hex2ascii(datatype)

        If datatype = "WAVE" Then

            'rest berechnen um die Stelle "fmt " zu finden, welche den Anfang der infos beinhaltet
            Do
                'Cursor auf Anfangs Position der infos stellen
                binR.BaseStream.Seek(datensumme, SeekOrigin.Begin)
                ' Chunk ids are read as four characters and compared with "fmt " (with its
                ' trailing space) and "data".
                chunktype = Hex(binR.ReadByte) & Hex(binR.ReadByte) & Hex(binR.ReadByte) & Hex(binR.ReadByte)
                chunktype = hex2ascii(chunktype)
                'infos für Codierung, channels, samplrate, bits sind hinter der "fmt " Stelle
                If chunktype = "fmt " Then

                    'Cursor auf Anfangs Position der infos stellen
                    binR.BaseStream.Seek(8 + datensumme, SeekOrigin.Begin)
                    ' Offsets are counted from the chunk start: 8 format code, 10 channels, 12
                    ' sample rate, 22 bits per sample; format code, channels and bits are each
                    ' read as their first byte only.
                    codec = binR.ReadByte

                    'Cursor auf Anfangs Position der infos stellen
                    binR.BaseStream.Seek(10 + datensumme, SeekOrigin.Begin)
                    chan = binR.ReadByte


                    binR.BaseStream.Seek(12 + datensumme, SeekOrigin.Begin)
                    Dim j As String
                    j = binR.ReadByte
                    ' The rate takes three of its four bytes: 96000 is 00 77 01 00.
                    samplerate = binR.ReadByte * 256 + j + binR.ReadByte * 65536

                    'Cursor auf Anfangs Position der infos stellen
                    binR.BaseStream.Seek(22 + datensumme, SeekOrigin.Begin)
                    bits = binR.ReadByte

                    'Cursor auf Anfangs Position der infos stellen
                    binR.BaseStream.Seek(datensumme + 4, SeekOrigin.Begin)

                    ' The four size bytes are little-endian; filling chunklength from index 3 down
                    ' and joining from 0 up gives big-endian hex. Bytes 10 00 00 00 give
                    ' "00000010", i.e. 16, and 16 + 8 = 24 moves from a fmt chunk at 12 to the
                    ' next chunk at 36.
                    chunklength(3) = Hex(binR.ReadByte)
                    If chunklength(3).Length() < 2 Then chunklength(3) = "0" & chunklength(3)
                    chunklength(2) = Hex(binR.ReadByte)
                    If chunklength(2).Length() < 2 Then chunklength(2) = "0" & chunklength(2)
                    chunklength(1) = Hex(binR.ReadByte)
                    If chunklength(1).Length() < 2 Then chunklength(1) = "0" & chunklength(1)
                    chunklength(0) = Hex(binR.ReadByte)
                    If chunklength(0).Length() < 2 Then chunklength(0) = "0" & chunklength(0)

                    osszlength = CInt("&H" & chunklength(0) & chunklength(1) & chunklength(2) & chunklength(3)) + 8
                    'Rest berechnen, Länge des Fmt chunk + länge des chunks
                    datensumme = datensumme + osszlength
                    ' datensumme already points past the fmt chunk here, so the data search starts
                    ' with the chunk that follows it.
                    Exit Do
                End If

                'Cursor auf Anfangs Position der infos stellen
                binR.BaseStream.Seek(datensumme + 4, SeekOrigin.Begin)
                ' A chunk that is not "fmt " is skipped the same way: its size is read
                ' little-endian, plus 8 for its own id and size fields.
                chunklength(3) = Hex(binR.ReadByte)
                If chunklength(3).Length() < 2 Then chunklength(3) = "0" & chunklength(3)
                chunklength(2) = Hex(binR.ReadByte)
                If chunklength(2).Length() < 2 Then chunklength(2) = "0" & chunklength(2)
                chunklength(1) = Hex(binR.ReadByte)
                If chunklength(1).Length() < 2 Then chunklength(1) = "0" & chunklength(1)
                chunklength(0) = Hex(binR.ReadByte)
                If chunklength(0).Length() < 2 Then chunklength(0) = "0" & chunklength(0)

                osszlength = CInt("&H" & chunklength(0) & chunklength(1) & chunklength(2) & chunklength(3)) + 8

                'Rest berechnen, Länge des Fmt chunk + länge des chunks
                datensumme = datensumme + osszlength
            Loop

            'wiederhohlung des erwähnter vorgangs um die Stelle "data" zu finden um dort die Audiolänge zu finden
            Do
                'Cursor auf Anfangs Position der infos stellen
                binR.BaseStream.Seek(datensumme, SeekOrigin.Begin)
                chunktype = Hex(binR.ReadByte) & Hex(binR.ReadByte) & Hex(binR.ReadByte) & Hex(binR.ReadByte)
                chunktype = hex2ascii(chunktype)
                If chunktype = "data" Then
                    'Cursor auf Anfangs Position der infos stellen
                    binR.BaseStream.Seek(datensumme + 4, SeekOrigin.Begin)
                    data_length(3) = Hex(binR.ReadByte)
                    If data_length(3).Length() < 2 Then data_length(3) = "0" & data_length(3)
                    data_length(2) = Hex(binR.ReadByte)
                    If data_length(2).Length() < 2 Then data_length(2) = "0" & data_length(2)
                    data_length(1) = Hex(binR.ReadByte)
                    If data_length(1).Length() < 2 Then data_length(1) = "0" & data_length(1)
                    data_length(0) = Hex(binR.ReadByte)
                    If data_length(0).Length() < 2 Then data_length(0) = "0" & data_length(0)

                    ' Example: fps 24 and 6 channels give a divisor of 144000 / 24 * 6 = 36000, so
                    ' a data size of 3600000 yields length 100; the division is done in Double and
                    ' the result is rounded when stored in the Integer.
                    length = CInt("&H" & data_length(0) & data_length(1) & data_length(2) & data_length(3)) / (144000 / fps * chan)
                    Exit Do
                End If

                'Cursor auf Anfangs Position der infos stellen
                binR.BaseStream.Seek(datensumme + 4, SeekOrigin.Begin)
                chunklength(3) = Hex(binR.ReadByte)
                If chunklength(3).Length() < 2 Then chunklength(3) = "0" & chunklength(3)
                chunklength(2) = Hex(binR.ReadByte)
                If chunklength(2).Length() < 2 Then chunklength(2) = "0" & chunklength(2)
                chunklength(1) = Hex(binR.ReadByte)
                If chunklength(1).Length() < 2 Then chunklength(1) = "0" & chunklength(1)
                chunklength(0) = Hex(binR.ReadByte)
                If chunklength(0).Length() < 2 Then chunklength(0) = "0" & chunklength(0)

                osszlength = CInt("&H" & chunklength(0) & chunklength(1) & chunklength(2) & chunklength(3)) + 8

                'Rest berechnen, Länge des Fmt chunk + länge des chunks
                datensumme = datensumme + osszlength
            Loop

            'File close
            binR.Close()

            ' Both header ids are tested only here, after the file has been closed; numeric
            ' results are returned as their decimal text.
            If filetype = "RIFF" And datatype = "WAVE" Then
                'definieren welche information zurück gegeben wird
                If info = "dateiformat" Then : waveinfo = filetype
                ElseIf info = "dateitype" Then : waveinfo = datatype
                ElseIf info = "codec" Then : waveinfo = codec
                ElseIf info = "chan" Then : waveinfo = chan
                ElseIf info = "samplerate" Then : waveinfo = samplerate
                ElseIf info = "depth" Then : waveinfo = bits
                ElseIf info = "length" Then : waveinfo = length
                Else : waveinfo = "unkown option"
                End If
            Else : waveinfo = "nowave"
            End If
        Else
            'File close
            binR.Close()
            ' A file without WAVE at byte 8 is closed at once, without the chunk walk.
            waveinfo = "nowave"
        End If
    End Function

    ''' <summary>
    ''' Turns each pair of hex digits into the character with that code, e.g. "52494646" into
    ''' "RIFF"; Val with the &amp;h prefix parses each pair.
    ''' </summary>
    Public Shared Function hex2ascii(ByVal hextext As String) As String
        'hexblock -> <char>(block für block)
        Dim counter As Integer
        Dim hexdigit As String
        Dim asciidigit As String

        For counter = 1 To Len(hextext) Step 2
            hexdigit = Mid$(hextext, counter, 2)
            asciidigit = asciidigit & Chr(Val("&h" & hexdigit))
        Next counter
        hex2ascii = asciidigit
    End Function

    ''' <summary>
    ''' Builds 32 hexadecimal digits, one per random byte taken modulo 16, so each digit is 0 to F;
    ''' the Byte counter runs from 1 to 32. main_load sends the result as the request value of the
    ''' online demo check.
    ''' </summary>
    Function rndkey() As String

        Dim rnd As New RNGCryptoServiceProvider
        Dim rndbyte(0) As Byte
        Dim i As Byte = 1
        Dim key As String

        Do
            rnd.GetBytes(rndbyte)
            key = key & Hex(rndbyte(0) Mod 16)
            i += 1
        Loop While i <= 32
        Return key

    End Function

    ''' <summary>
    ''' Without a list the picture MXF is expected at
    ''' outputdir\DCP\v_&lt;filmname&gt;_Reel&lt;reel&gt;.&lt;codec&gt;.mxf, e.g. film "Test", reel
    ''' 2 and codec J2KS give v_Test_Reel2.J2KS.mxf; with a list the entry at index reel is used as
    ''' it stands, so entry 0 is never read by the callers here, which count reels from 1.
    ''' </summary>
    Private Shared Function videomxffilename(ByVal filmname As String, ByVal outputdir As String, ByVal reel As Integer, ByVal mxf() As String, ByVal codec As String) As String
        Dim mxffilename As String
        If mxf Is Nothing Then
            mxffilename = outputdir & "\DCP\v_" & filmname & "_Reel" & reel & "." & codec & ".mxf"
        Else
            mxffilename = mxf(reel)
        End If
        Return mxffilename
    End Function

    ''' <summary>
    ''' Throws an IOException when basedir joined with relpath resolves to a place outside basedir,
    ''' for example relpath "..\x"; GetFullPath resolves "." and ".." parts before the test.
    ''' </summary>
    Private Shared Sub checkdcppath(ByVal basedir As String, ByVal relpath As String)
        ' The separator is appended so that a sibling folder such as C:\out\DCP2 does not pass as
        ' lying inside C:\out\DCP; the comparison ignores case.
        Dim basefull As String = Path.GetFullPath(basedir).TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar
        Dim fullpath As String = Path.GetFullPath(basedir & "\" & relpath)
        If Not fullpath.StartsWith(basefull, StringComparison.OrdinalIgnoreCase) Then
            Throw New IOException("Path outside of DCP folder: " & relpath)
        End If
    End Sub

    ''' <summary>
    ''' Audio counterpart of videomxffilename with the fixed ending .PCM.mxf, e.g.
    ''' a_Test_Reel1.PCM.mxf for film "Test", reel 1.
    ''' </summary>
    Private Shared Function audiomxffilename(ByVal filmname As String, ByVal outputdir As String, ByVal reel As Integer, ByVal mxf() As String)
        Dim mxffilename As String
        If mxf Is Nothing Then
            mxffilename = outputdir & "\DCP\a_" & filmname & "_Reel" & reel & ".PCM.mxf"
        Else
            mxffilename = mxf(reel)
        End If
        Return mxffilename
    End Function

    ''' <summary>
    ''' Writes the DCP description files for reels 1 to reels in a fixed order: VOLINDEX, then for
    ''' every reel the sizes, durations, asset UUIDs and hashes of its MXF files and subtitle XML,
    ''' then the CPL, the PKL and the ASSETMAP. The order matters because the PKL lists the CPL's
    ''' size and hash, read only after the CPL is closed and signed, and the ASSETMAP lists the
    ''' PKL's size. The per-reel arrays have ten slots indexed by reel number, so reels can be at
    ''' most 9; reeltimecode_video, reeltimecode_audio and subs are indexed the same way.
    ''' </summary>
    Public Shared Sub mkasset(ByVal mode As String, ByVal outputdir As String, ByVal filmname As String, ByVal titel As String, ByVal annotation As String, ByVal kind As String, ByVal issuer As String, ByVal framerate As Integer, ByVal reels As Integer, ByVal reeltimecode_video() As String, ByVal reeltimecode_audio() As String, ByVal subs() As Integer, ByVal encryption As Boolean, Optional ByVal codec As String = "J2KS", Optional ByVal videomxf() As String = Nothing, Optional ByVal audiomxf() As String = Nothing)
        ' Title, annotation and issuer are typed text, so they go into the XML files escaped.
        titel = System.Security.SecurityElement.Escape(titel) : annotation = System.Security.SecurityElement.Escape(annotation) : issuer = System.Security.SecurityElement.Escape(issuer)

        ' Native calls return text through this long prefilled ByRef string; the part that counts
        ' is its first dcp_uuid_get characters, taken with Left, and the string is refilled before
        ' most later calls.
        Dim dcp_uuid As String = "1111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111"
        Dim cpl_uuid As String
        Dim contentversion_uuid As String
        Dim pkl_uuid As String
        Dim date_cpl As String
        Dim date_pkl As String
        Dim date_am As String
        Dim dcp_uuid_get As Integer
        Dim volindexfile As FileStream
        Dim volindexwriter As StreamWriter
        Dim cplfile As FileStream
        Dim cplwriter As StreamWriter
        Dim pklfile As FileStream
        Dim pklwriter As StreamWriter
        Dim amfile As FileStream
        Dim amwriter As StreamWriter
        Dim cplfileinfo As FileInfo
        Dim cpl_hash As String
        Dim cpl_size As Integer
        Dim pkl_size As Integer
        Dim aspectratio As String
        Dim am_uuid As String
        Dim pict_uuid(9) As String
        Dim pict_hash(9) As String
        Dim pict_size(9) As Long
        Dim pict_dur(9) As String
        Dim pict_framedur(9) As Long
        Dim pict_offset(9) As Long
        Dim pict_keyid(9) As String
        Dim sound_uuid(9) As String
        Dim sound_hash(9) As String
        Dim sound_size(9) As Long
        Dim sound_dur(9) As String
        Dim sound_framedur(9) As Long
        Dim sound_offset(9) As Long
        Dim sound_keyid(9) As String
        Dim sub_hash(9) As String
        Dim sub_size(9) As Long
        Dim sub_lang(9) As String
        Dim sub_uuid(9) As String
        Dim reel_count As Integer
        Dim fontfile(99) As String
        Dim font_uuid(9, 99) As String
        Dim sub_fontfile(9) As String
        Dim obuid(9) As String
        Dim volindex As String

        ' mxfmodus is a String compared with the number 1, so VB converts it to a number; SMPTE
        ' mode names the index file VOLINDEX.xml and uses the SMPTE namespace, the other mode
        ' VOLINDEX without extension.
        If mxfmodus = 1 Then
            volindex = "VOLINDEX.xml"
        Else
            volindex = "VOLINDEX"
        End If

        'VOLINDEX Datei erstellen
        volindexfile = New FileStream(outputdir & "\DCP\" & volindex, FileMode.Create)
        ' FileMode.Create overwrites an older file of the same name; the DCP folder has to exist
        ' already, since the MXF files are read from it.
        volindexwriter = New StreamWriter(volindexfile)
        volindexwriter.Write("<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "UTF-8" & Chr(34) & "?>" & Chr(10))
        If mxfmodus = 1 Then
            volindexwriter.Write("<VolumeIndex xmlns=" & Chr(34) & "http://www.smpte-ra.org/schemas/429-9/2007/AM" & Chr(34) & ">" & Chr(10))
        Else
            volindexwriter.Write("<VolumeIndex xmlns=" & Chr(34) & "http://www.digicine.com/PROTO-ASDCP-VL-20040311#" & Chr(34) & ">" & Chr(10))
        End If
        volindexwriter.Write("  <Index>1</Index>" + Chr(10))
        volindexwriter.Write("</VolumeIndex>" + Chr(10))
        volindexwriter.Close()

        'Composition playlist
        dcp_uuid_get = kmuuidgen(dcp_uuid)          ' hole neue UUID
        ' Each new UUID is cut from the buffer to the length kmuuidgen returns; the CPL id is
        ' taken first and the content version id second.
        cpl_uuid = Microsoft.VisualBasic.Left(dcp_uuid, dcp_uuid_get)
        ' IssueDate is local time in the form yyyy-MM-ddTHH:mm:ss followed by K, which appends the
        ' local UTC offset such as +01:00.
        date_cpl = Date.Now.ToString("yyyy'-'MM'-'dd'T'HH':'mm':'ssK")       ' aktuelle Zeit zustempeln

        Dim aspectratio_smpte As String

        dcp_uuid_get = kmuuidgen(dcp_uuid)                       'hole neue UUID
        contentversion_uuid = Microsoft.VisualBasic.Left(dcp_uuid, dcp_uuid_get)
        ' The aspect ratio is read from reel 1's picture MXF only and written for every reel.
        ' SMPTE mode writes it with a space for the slash, e.g. "2048 858"; the other mode
        ' replaces the ratios listed below with decimals and leaves any other ratio, such as
        ' 1440/1080, in slash form.
        aspectratio = mxffile_info(videomxffilename(filmname, outputdir, 1, videomxf, codec), mode, "AspectRatio")   ' ermittelt das Bildseitenverhältnis
        aspectratio_smpte = aspectratio.Replace("/", " ")
        If aspectratio = "1998/1080" Or aspectratio = "3996/2160" Then aspectratio = "1.85"    ' ResolutionID 123 oder 127 in CPL verwendet den aspect von 1.85
        If aspectratio = "2048/858" Or aspectratio = "4096/1716" Then aspectratio = "2.39"      'ResolutionID 124 oder 128 in CPL verwendet den aspect von 2.39
        If aspectratio = "1920/1080" Or aspectratio = "16/9" Then aspectratio = "1.78"             '=16:9
        If aspectratio = "2048/1080" Then aspectratio = "1.90"                                     '=1.9

        Dim reel_spl() As String

        '------------------------------
        reel_count = 1

        While reel_count <= reels

            ' The buffer is refilled before each native call in the loop, because the previous
            ' result is held in the same variable.
            dcp_uuid = "1111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111"
            dcp_uuid_get = kmuuidgen(dcp_uuid)
            ' Each reel gets a fresh UUID for its Reel element, kept in obuid; mkkeyfile later
            ' reads these ids back from the CPL.
            obuid(reel_count) = Microsoft.VisualBasic.Left(dcp_uuid, dcp_uuid_get)
            Dim videomxfinfo As New FileInfo(videomxffilename(filmname, outputdir, reel_count, videomxf, codec))
            pict_size(reel_count) = videomxfinfo.Length
            ' ContainerDuration and AssetUUID come from the MXF metadata and the size from the
            ' file system; sha1hash computes the hash over the whole file.
            pict_dur(reel_count) = mxffile_info(videomxffilename(filmname, outputdir, reel_count, videomxf, codec), mode, "ContainerDuration")
            pict_uuid(reel_count) = mxffile_info(videomxffilename(filmname, outputdir, reel_count, videomxf, codec), mode, "AssetUUID")
            dcp_uuid = "1111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111"
            dcp_uuid_get = sha1hash(dcp_uuid, videomxffilename(filmname, outputdir, reel_count, videomxf, codec))
            pict_hash(reel_count) = Microsoft.VisualBasic.Left(dcp_uuid, dcp_uuid_get)
            ' Any value other than the whole-asset marker has the form "entrypoint|duration", e.g.
            ' "48|2400" gives EntryPoint 48 and Duration 2400; the marker itself gives EntryPoint
            ' 0 and the container duration.
            If reeltimecode_video(reel_count) = "1000000|1000000" Then 'Video Reel nicht schneiden
                pict_framedur(reel_count) = pict_dur(reel_count)
                pict_offset(reel_count) = 0
            Else
                reel_spl = Split(reeltimecode_video(reel_count), "|")
                pict_framedur(reel_count) = reel_spl(1)
                pict_offset(reel_count) = reel_spl(0)
            End If

            Dim audiomxfinfo As New FileInfo(audiomxffilename(filmname, outputdir, reel_count, audiomxf))
            sound_size(reel_count) = audiomxfinfo.Length
            sound_uuid(reel_count) = mxffile_info(audiomxffilename(filmname, outputdir, reel_count, audiomxf), mode, "AssetUUID")
            sound_dur(reel_count) = mxffile_info(audiomxffilename(filmname, outputdir, reel_count, audiomxf), mode, "ContainerDuration")
            dcp_uuid = "1111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111"
            dcp_uuid_get = sha1hash(dcp_uuid, audiomxffilename(filmname, outputdir, reel_count, audiomxf))
            sound_hash(reel_count) = Microsoft.VisualBasic.Left(dcp_uuid, dcp_uuid_get)
            ' The audio reel is timed on its own, with its own timecode string in the same
            ' "entrypoint|duration" form.
            If reeltimecode_audio(reel_count) = "1000000|1000000" Then 'Audio Reel nicht schneiden
                sound_framedur(reel_count) = sound_dur(reel_count)
                sound_offset(reel_count) = 0
            Else
                reel_spl = Split(reeltimecode_audio(reel_count), "|")
                sound_framedur(reel_count) = reel_spl(1)
                sound_offset(reel_count) = reel_spl(0)
            End If
            ' Key IDs are read only for encrypted packages; otherwise the arrays stay Nothing and
            ' the CPL gets no KeyId elements.
            If encryption Then
                pict_keyid(reel_count) = mxffile_info(videomxffilename(filmname, outputdir, reel_count, videomxf, codec), mode, "CryptographicKeyID")
                sound_keyid(reel_count) = mxffile_info(audiomxffilename(filmname, outputdir, reel_count, audiomxf), mode, "CryptographicKeyID")
            End If
            ' A reel with subtitles expects outputdir\DCP\SUB_<filmname>_Reel<n>.xml with a
            ' DCSubtitle root; its SubtitleID, Language and the URI attributes of its LoadFont
            ' elements are read, and the file is then moved into a folder named after the
            ' lowercased SubtitleID.
            If subs(reel_count) = "1" Then
                dcp_uuid = "1111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111"
                dcp_uuid_get = sha1hash(dcp_uuid, outputdir & "\DCP\SUB_" & filmname & "_Reel" & reel_count & ".xml")
                sub_hash(reel_count) = Microsoft.VisualBasic.Left(dcp_uuid, dcp_uuid_get)
                Dim subxmlfile As New FileInfo(outputdir & "\DCP\SUB_" & filmname & "_Reel" & reel_count & ".xml")
                sub_size(reel_count) = subxmlfile.Length
                ' nodeidx and fontcount start at 0 for each reel, so after the ReDim below
                ' fontfile holds only the current reel's fonts.
                Dim nodeidx As Integer = 0, fontcount As Integer = 0, nodecount As Integer
                Dim xmlsubdoc As New XmlDocument
                xmlsubdoc.Load(outputdir & "\DCP\SUB_" & filmname & "_Reel" & reel_count & ".xml")
                Dim nodes As XmlNodeList = xmlsubdoc.SelectNodes("/DCSubtitle")
                For Each node As XmlNode In nodes
                    nodecount = node.ChildNodes.Count
                    While nodeidx < nodecount
                        If node.ChildNodes.Item(nodeidx).Name = "SubtitleID" Then sub_uuid(reel_count) = node.ChildNodes.Item(nodeidx).InnerText
                        If node.ChildNodes.Item(nodeidx).Name = "Language" Then sub_lang(reel_count) = node.ChildNodes.Item(nodeidx).InnerText
                        If node.ChildNodes.Item(nodeidx).Name = "LoadFont" Then
                            fontfile(fontcount) = node.ChildNodes.Item(nodeidx).Attributes.GetNamedItem("URI").Value
                            fontcount = fontcount + 1
                        End If
                        nodeidx = nodeidx + 1
                    End While
                Next
                ' ReDim Preserve cuts fontfile to the fonts found; with none, fontcount - 1 is -1
                ' and the array becomes empty, so the font loop below does nothing.
                ReDim Preserve fontfile(fontcount - 1)
                ' The SubtitleID folder and each font path are checked against the DCP folder
                ' before anything is created, moved or copied; a value that leads outside throws
                ' IOException.
                checkdcppath(outputdir & "\DCP", sub_uuid(reel_count).ToLower)
                My.Computer.FileSystem.CreateDirectory(outputdir & "\DCP\" & sub_uuid(reel_count).ToLower)

                ' The subtitle XML is moved out of the DCP root, while fonts are copied, so a font
                ' shared by several reels is still in the root for the next reel.
                My.Computer.FileSystem.MoveFile(outputdir & "\DCP\SUB_" & filmname & "_Reel" & reel_count & ".xml", outputdir & "\DCP\" & sub_uuid(reel_count).ToLower & "\SUB_" & filmname & "_Reel" & reel_count & ".xml")

                'Font files umziehen
                Dim font_cnt As Integer = 0
                For Each font As String In fontfile
                    checkdcppath(outputdir & "\DCP", font)
                    checkdcppath(outputdir & "\DCP", sub_uuid(reel_count).ToLower & "\" & font)
                    My.Computer.FileSystem.CopyFile(outputdir & "\DCP\" & font, outputdir & "\DCP\" & sub_uuid(reel_count).ToLower & "\" & font)
                    ' Only the last font of each reel is remembered; the loop after the reel loop
                    ' deletes that root copy.
                    sub_fontfile(reel_count) = font
                    font_cnt += 1
                Next
            End If
            reel_count += 1
        End While


        'XML schreiben
        reel_count = 1

        ' The loop covers all nine slots whatever reels is; for a slot without a font the path is
        ' the DCP folder itself, for which File.Exists returns False, so nothing is deleted.
        While reel_count <= 9                              ' Damit mehrere DCPs nacheinander erstellt werden können
            If File.Exists(outputdir & "\DCP\" & sub_fontfile(reel_count)) Then My.Computer.FileSystem.DeleteFile(outputdir & "\DCP\" & sub_fontfile(reel_count))
            reel_count += 1
        End While

        ' The CPL is named CPL_<filmname>.xml; with dcp_sign 1 the root also declares the dsig
        ' prefix from DS_DSIG.
        cplfile = New FileStream(outputdir & "\DCP\" & "CPL_" & filmname & ".xml", FileMode.Create)
        cplwriter = New StreamWriter(cplfile)
        cplwriter.Write("<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "UTF-8" & Chr(34) & "?>" & Chr(10))
        If mxfmodus = 1 Then
            cplwriter.Write("<CompositionPlaylist xmlns=" & Chr(34) & "http://www.smpte-ra.org/schemas/429-7/2006/CPL" & Chr(34) & DS_DSIG(dcp_sign) & ">" & Chr(10))
        Else
            cplwriter.Write("<CompositionPlaylist xmlns=" & Chr(34) & "http://www.digicine.com/PROTO-ASDCP-CPL-20040511#" & Chr(34) & DS_DSIG(dcp_sign) & ">" & Chr(10))
        End If
        cplwriter.Write("  <Id>urn:uuid:" & cpl_uuid & "</Id>" & Chr(10))
        cplwriter.Write("  <AnnotationText>" & annotation & "</AnnotationText>" & Chr(10))
        cplwriter.Write("  <IssueDate>" & date_cpl & "</IssueDate>" & Chr(10))
        cplwriter.Write("  <Issuer>" & issuer & "</Issuer>" & Chr(10))
        cplwriter.Write("  <Creator>Digital Cinema Package Creator V" & prgversion & " by Jan Beispiel</Creator>" & Chr(10))
        cplwriter.Write("  <ContentTitleText>" & titel & "</ContentTitleText>" & Chr(10))
        cplwriter.Write("  <ContentKind>" & kind & "</ContentKind>" & Chr(10))
        ' ContentVersion, with its own UUID and the title as label, is written only in SMPTE mode.
        If mxfmodus = 1 Then
            cplwriter.Write("  <ContentVersion>" & Chr(10))
            cplwriter.Write("    <Id>urn:uuid:" & contentversion_uuid & "</Id>" & Chr(10))
            cplwriter.Write("    <LabelText>" & titel & "</LabelText>" & Chr(10))
            cplwriter.Write("  </ContentVersion>" & Chr(10))
        End If
        ' The rating list is always written empty.
        cplwriter.Write("  <RatingList/>" & Chr(10))
        cplwriter.Write("  <ReelList>" & Chr(10))

        reel_count = 1

        While reel_count <= reels
            cplwriter.Write("    <Reel>" & Chr(10))
            cplwriter.Write("      <Id>urn:uuid:" & obuid(reel_count) & "</Id>" & Chr(10))
            cplwriter.Write("      <AssetList>" & Chr(10))
            ' mode "2D" writes a MainPicture before the sound, "3D" writes a
            ' MainStereoscopicPicture after sound and subtitle, and any other mode writes no
            ' picture element at all.
            If mode = "2D" Then
                cplwriter.Write("        <MainPicture>" & Chr(10))
                cplwriter.Write("          <Id>urn:uuid:" & pict_uuid(reel_count) & "</Id>" & Chr(10))
                cplwriter.Write("          <EditRate>" & framerate & " 1</EditRate>" & Chr(10))
                cplwriter.Write("          <IntrinsicDuration>" & pict_dur(reel_count) & "</IntrinsicDuration>" & Chr(10))
                cplwriter.Write("          <EntryPoint>" & pict_offset(reel_count) & "</EntryPoint>" & Chr(10))
                cplwriter.Write("          <Duration>" & pict_framedur(reel_count) & "</Duration>" & Chr(10))
                cplwriter.Write("          <Hash>" & pict_hash(reel_count) & "</Hash>" & Chr(10))
                cplwriter.Write("          <FrameRate>" & framerate & " 1</FrameRate>" & Chr(10))
                If mxfmodus = 1 Then
                    cplwriter.Write("          <ScreenAspectRatio>" & aspectratio_smpte & "</ScreenAspectRatio>" & Chr(10))
                Else
                    cplwriter.Write("          <ScreenAspectRatio>" & aspectratio & "</ScreenAspectRatio>" & Chr(10))
                End If
                If encryption = True Then cplwriter.Write("          <KeyId>urn:uuid:" & pict_keyid(reel_count) & "</KeyId>" & Chr(10))
                cplwriter.Write("        </MainPicture>" + Chr(10))
            End If

            cplwriter.Write("        <MainSound>" + Chr(10))
            cplwriter.Write("          <Id>urn:uuid:" & sound_uuid(reel_count) & "</Id>" & Chr(10))
            cplwriter.Write("          <EditRate>" & framerate & " 1</EditRate>" & Chr(10))
            cplwriter.Write("          <IntrinsicDuration>" & sound_dur(reel_count) & "</IntrinsicDuration>" & Chr(10))
            cplwriter.Write("          <EntryPoint>" & sound_offset(reel_count) & "</EntryPoint>" & Chr(10))
            cplwriter.Write("          <Duration>" & sound_framedur(reel_count) & "</Duration>" & Chr(10))
            cplwriter.Write("          <Hash>" & sound_hash(reel_count) & "</Hash>" & Chr(10))
            If encryption = True Then cplwriter.Write("          <KeyId>urn:uuid:" & sound_keyid(reel_count) & "</KeyId>" & Chr(10))
            cplwriter.Write("        </MainSound>" + Chr(10))

            ' The subtitle asset reuses the picture reel's intrinsic duration, entry point and
            ' duration, so subtitles follow the picture timing rather than the sound's.
            If subs(reel_count) = "1" Then
                cplwriter.Write("        <MainSubtitle>" + Chr(10))
                cplwriter.Write("          <Id>urn:uuid:" & sub_uuid(reel_count).ToLower & "</Id>" & Chr(10))
                cplwriter.Write("          <EditRate>" & framerate & " 1</EditRate>" & Chr(10))
                cplwriter.Write("          <IntrinsicDuration>" & pict_dur(reel_count) & "</IntrinsicDuration>" & Chr(10))
                cplwriter.Write("          <EntryPoint>" & pict_offset(reel_count) & "</EntryPoint>" & Chr(10))
                cplwriter.Write("          <Duration>" & pict_framedur(reel_count) & "</Duration>" & Chr(10))
                cplwriter.Write("          <Language>" & sub_lang(reel_count) & "</Language>" & Chr(10))
                cplwriter.Write("          <Hash>" & sub_hash(reel_count) & "</Hash>" & Chr(10))
                cplwriter.Write("        </MainSubtitle>" + Chr(10))
            End If

            If mode = "3D" Then
                cplwriter.Write("        <msp-cpl:MainStereoscopicPicture xmlns:msp-cpl=" & Chr(34) & "http://www.digicine.com/schemas/437-Y/2007/Main-Stereo-Picture-CPL" & Chr(34) & ">" + Chr(10))
                cplwriter.Write("          <Id>urn:uuid:" & pict_uuid(reel_count) & "</Id>" + Chr(10))
                cplwriter.Write("          <EditRate>" & framerate & " 1</EditRate>" + Chr(10))
                cplwriter.Write("          <IntrinsicDuration>" & pict_dur(reel_count) & "</IntrinsicDuration>" & Chr(10))
                cplwriter.Write("          <EntryPoint>" & pict_offset(reel_count) & "</EntryPoint>" & Chr(10))
                cplwriter.Write("          <Duration>" & pict_framedur(reel_count) & "</Duration>" & Chr(10))
                cplwriter.Write("          <Hash>" + pict_hash(reel_count) & "</Hash>" & Chr(10))
                ' The 3D frame rate is written as twice the edit rate, e.g. framerate 24 gives "48
                ' 1" while EditRate stays "24 1".
                cplwriter.Write("          <FrameRate>" & framerate * 2 & " 1</FrameRate>" & Chr(10))
                If mxfmodus = 1 Then
                    cplwriter.Write("          <ScreenAspectRatio>" & aspectratio_smpte & "</ScreenAspectRatio>" & Chr(10))
                Else
                    cplwriter.Write("          <ScreenAspectRatio>" & aspectratio & "</ScreenAspectRatio>" & Chr(10))
                End If
                If encryption = True Then cplwriter.Write("          <KeyId>urn:uuid:" & pict_keyid(reel_count) & "</KeyId>" & Chr(10))
                cplwriter.Write("        </msp-cpl:MainStereoscopicPicture>" & Chr(10))
            End If

            cplwriter.Write("      </AssetList>" + Chr(10))
            cplwriter.Write("    </Reel>" + Chr(10))
            reel_count += 1
        End While

        cplwriter.Write("  </ReelList>" + Chr(10))

        ' In signed mode the root's closing tag is not written here; the closed file goes to
        ' sign_xml with the four certificate and key strings from dbhandler, mxfmodus, and 1 for a
        ' CPL. A failed verify_sign only shows message 55 and the build goes on.
        If dcp_sign = 1 Then
            cplwriter.Close()
            sign_xml(outputdir & "\DCP\CPL_" & filmname & ".xml", dbhandler.read_cert("root_cert"), dbhandler.read_cert("ca_cert"), dbhandler.read_cert("signer_cert"), dbhandler.read_cert("priv_key"), mxfmodus, 1)
            If verify_sign(outputdir & "\DCP\CPL_" & filmname & ".xml") <> 0 Then MsgBox(getmsg(55))
        Else
            'End of CPL
            cplwriter.Write("</CompositionPlaylist>" + Chr(10))
            cplwriter.Close()
        End If

        ''' hash + konfig
        cplfileinfo = New FileInfo(outputdir & "\DCP\CPL_" & filmname & ".xml")
        ' Size and hash are taken after signing, so the PKL describes the CPL as it is stored on
        ' disk.
        cpl_size = cplfileinfo.Length
        dcp_uuid = "1111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111"
        dcp_uuid_get = sha1hash(dcp_uuid, outputdir & "\DCP\CPL_" & filmname & ".xml")
        cpl_hash = Microsoft.VisualBasic.Left(dcp_uuid, dcp_uuid_get)

        'Packing list
        dcp_uuid = "1111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111"
        ' The PKL gets its own UUID and issue date once the CPL is complete.
        dcp_uuid_get = kmuuidgen(dcp_uuid)                      'hole neue UUID
        pkl_uuid = Microsoft.VisualBasic.Left(dcp_uuid, dcp_uuid_get)
        date_pkl = Date.Now.ToString("yyyy'-'MM'-'dd'T'HH':'mm':'ssK")


        pklfile = New FileStream(outputdir & "\DCP\PKL_" & filmname & ".pkl.xml", FileMode.Create)
        pklwriter = New StreamWriter(pklfile)
        pklwriter.Write("<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "UTF-8" & Chr(34) & "?>" & Chr(10))
        If mxfmodus = 1 Then
            pklwriter.Write("<PackingList xmlns=" & Chr(34) & "http://www.smpte-ra.org/schemas/429-8/2007/PKL" & Chr(34) & DS_DSIG(dcp_sign) & ">" & Chr(10))
        Else
            pklwriter.Write("<PackingList xmlns=" & Chr(34) & "http://www.digicine.com/PROTO-ASDCP-PKL-20040311#" & Chr(34) & DS_DSIG(dcp_sign) & ">" & Chr(10))
        End If

        pklwriter.Write("  <Id>urn:uuid:" & pkl_uuid & "</Id>" & Chr(10))
        pklwriter.Write("  <AnnotationText>" & annotation & "</AnnotationText>" & Chr(10))
        pklwriter.Write("  <IssueDate>" & date_pkl & "</IssueDate>" & Chr(10))
        pklwriter.Write("  <Issuer>" & issuer & "</Issuer>" & Chr(10))
        pklwriter.Write("  <Creator>Digital Cinema Package Creator V" & prgversion & " by Jan Beispiel</Creator>" & Chr(10))
        pklwriter.Write("  <AssetList>" & Chr(10))

        reel_count = 1
        ' For each reel the PKL lists picture and sound, then, for reels with subtitles, the fonts
        ' (under reel 1 only) and the subtitle XML; the CPL follows as the last asset.
        While reel_count <= reels
            pklwriter.Write("    <Asset>" & Chr(10))
            pklwriter.Write("      <Id>urn:uuid:" & pict_uuid(reel_count) & "</Id>" & Chr(10))
            pklwriter.Write("      <Hash>" & pict_hash(reel_count) & "</Hash>" & Chr(10))
            pklwriter.Write("      <Size>" & pict_size(reel_count) & "</Size>" & Chr(10))
            pklwriter.Write("      <Type>application/x-smpte-mxf;asdcpKind=Picture</Type>" + Chr(10))
            pklwriter.Write("      <OriginalFileName>" + IO.Path.GetFileName(videomxffilename(filmname, outputdir, reel_count, videomxf, codec)) + "</OriginalFileName>" + Chr(10))
            pklwriter.Write("    </Asset>" & Chr(10))
            pklwriter.Write("    <Asset>" & Chr(10))
            pklwriter.Write("      <Id>urn:uuid:" & sound_uuid(reel_count) & "</Id>" & Chr(10))
            pklwriter.Write("      <Hash>" & sound_hash(reel_count) & "</Hash>" & Chr(10))
            pklwriter.Write("      <Size>" & sound_size(reel_count) & "</Size>" & Chr(10))
            pklwriter.Write("      <Type>application/x-smpte-mxf;asdcpKind=Sound</Type>" + Chr(10))
            pklwriter.Write("      <OriginalFileName>" + IO.Path.GetFileName(audiomxffilename(filmname, outputdir, reel_count, audiomxf)) + "</OriginalFileName>" + Chr(10))
            pklwriter.Write("    </Asset>" & Chr(10))
            If subs(reel_count) = "1" Then
                ' Fonts are listed once, under reel 1, from fontfile as it stands after the reel
                ' loop; each font gets a new UUID, stored in font_uuid so the ASSETMAP below uses
                ' the same id.
                If reel_count = 1 Then
                    Dim font_count As Integer = 0

                    For Each font As String In fontfile
                        Dim fonthash As String
                        dcp_uuid_get = sha1hash(dcp_uuid, outputdir & "\DCP\" & sub_uuid(reel_count).ToLower & "\" & font)
                        fonthash = Microsoft.VisualBasic.Left(dcp_uuid, dcp_uuid_get)
                        Dim fontinfo As New FileInfo(outputdir & "\DCP\" & sub_uuid(reel_count).ToLower & "\" & font)

                        dcp_uuid = "1111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111"
                        dcp_uuid_get = kmuuidgen(dcp_uuid)                       'hole neue UUID
                        Dim fontuuid As String = Microsoft.VisualBasic.Left(dcp_uuid, dcp_uuid_get)
                        font_uuid(reel_count, font_count) = fontuuid

                        pklwriter.Write("    <Asset>" & Chr(10))
                        pklwriter.Write("      <Id>urn:uuid:" & fontuuid & "</Id>" & Chr(10))
                        pklwriter.Write("      <Hash>" & fonthash & "</Hash>" & Chr(10))
                        pklwriter.Write("      <Size>" & fontinfo.Length & "</Size>" & Chr(10))
                        pklwriter.Write("      <Type>application/ttf</Type>" & Chr(10))
                        ' Paths inside the package use "/" and begin with the lowercased
                        ' SubtitleID folder, e.g. "<id>/<font>".
                        pklwriter.Write("      <OriginalFileName>" + sub_uuid(reel_count).ToLower & "/" & font & "</OriginalFileName>" + Chr(10))
                        pklwriter.Write("    </Asset>" & Chr(10))
                        font_count += 1
                    Next

                End If
                pklwriter.Write("    <Asset>" & Chr(10))
                pklwriter.Write("      <Id>urn:uuid:" & sub_uuid(reel_count).ToLower & "</Id>" & Chr(10))
                pklwriter.Write("      <Hash>" & sub_hash(reel_count) & "</Hash>" & Chr(10))
                pklwriter.Write("      <Size>" & sub_size(reel_count) & "</Size>" & Chr(10))
                pklwriter.Write("      <Type>text/xml;asdcpKind=Subtitle</Type>" & Chr(10))
                ' GetFileName strips only the folders, so the name is SUB_<filmname>_Reel<n>.xml
                ' below the SubtitleID folder.
                pklwriter.Write("      <OriginalFileName>" & sub_uuid(reel_count).ToLower & "/" & System.IO.Path.GetFileName(outputdir & "\DCP\" & sub_uuid(reel_count).ToLower & "\SUB_" & filmname & "_Reel" & reel_count & ".xml") & "</OriginalFileName>" + Chr(10))
                pklwriter.Write("    </Asset>" & Chr(10))
            End If
            reel_count += 1
        End While

        pklwriter.Write("    <Asset>" & Chr(10))
        pklwriter.Write("      <Id>urn:uuid:" & cpl_uuid & "</Id>" & Chr(10))
        pklwriter.Write("      <Hash>" & cpl_hash & "</Hash>" & Chr(10))
        pklwriter.Write("      <Size>" & cpl_size & "</Size>" & Chr(10))
        pklwriter.Write("      <Type>text/xml;asdcpKind=CPL</Type>" + Chr(10))
        pklwriter.Write("      <OriginalFileName>CPL_" & filmname & ".xml" & "</OriginalFileName>" + Chr(10))
        pklwriter.Write("    </Asset>" & Chr(10))
        pklwriter.Write("  </AssetList>" & Chr(10))

        ' Same signing path as for the CPL, passing 0 for a PKL; a failed check shows message 56.
        If dcp_sign = 1 Then
            pklwriter.Close()
            sign_xml(outputdir & "\DCP\PKL_" & filmname & ".pkl.xml", dbhandler.read_cert("root_cert"), dbhandler.read_cert("ca_cert"), dbhandler.read_cert("signer_cert"), dbhandler.read_cert("priv_key"), mxfmodus, 0)
            If verify_sign(outputdir & "\DCP\PKL_" & filmname & ".pkl.xml") <> 0 Then MsgBox(getmsg(56))
        Else
            'end packing list
            pklwriter.Write("</PackingList>" & Chr(10))
            pklwriter.Close()
        End If

        'Asset Map
        Dim amfilename As String
        ' SMPTE mode names the map ASSETMAP.xml, the other mode ASSETMAP without extension.
        If mxfmodus = 1 Then
            amfilename = "ASSETMAP.xml"
        Else
            amfilename = "ASSETMAP"
        End If

        dcp_uuid = "1111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111"
        dcp_uuid_get = kmuuidgen(dcp_uuid)
        am_uuid = Microsoft.VisualBasic.Left(dcp_uuid, dcp_uuid_get)       '  neue UUID
        date_am = Date.Now.ToString("yyyy'-'MM'-'dd'T'HH':'mm':'ssK")       '   Zeit stamp
        ' The PKL size is read only now, after the PKL has been closed and possibly signed,
        ' because the ASSETMAP lists it.
        Dim pklfileinfoam As New FileInfo(outputdir & "\DCP\PKL_" & filmname & ".pkl.xml")    ' PKL size ermitteln
        pkl_size = pklfileinfoam.Length

        amfile = New FileStream(outputdir & "\DCP\" & amfilename, FileMode.Create)
        amwriter = New StreamWriter(amfile)
        amwriter.Write("<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "UTF-8" & Chr(34) & "?>" & Chr(10))
        If mxfmodus = 1 Then
            amwriter.Write("<AssetMap xmlns=" & Chr(34) & "http://www.smpte-ra.org/schemas/429-9/2007/AM" & Chr(34) & ">" & Chr(10))
        Else
            amwriter.Write("<AssetMap xmlns=" & Chr(34) & "http://www.digicine.com/PROTO-ASDCP-AM-20040311#" & Chr(34) & ">" & Chr(10))
        End If
        amwriter.Write("  <Id>urn:uuid:" & am_uuid & "</Id>" & Chr(10))
        ' Both modes write the same four header elements; only Creator's place differs, first in
        ' SMPTE mode and last in the other.
        If mxfmodus = 1 Then
            amwriter.Write("  <Creator>Digital Cinema Package Creator V" & prgversion & " by Jan Beispiel</Creator>" & Chr(10))
            amwriter.Write("  <VolumeCount>1</VolumeCount>" & Chr(10))
            amwriter.Write("  <IssueDate>" & date_am & "</IssueDate>" & Chr(10))
            amwriter.Write("  <Issuer>" & issuer & "</Issuer>" & Chr(10))
        Else
            amwriter.Write("  <VolumeCount>1</VolumeCount>" & Chr(10))
            amwriter.Write("  <IssueDate>" & date_am & "</IssueDate>" & Chr(10))
            amwriter.Write("  <Issuer>" & issuer & "</Issuer>" & Chr(10))
            amwriter.Write("  <Creator>Digital Cinema Package Creator V" & prgversion & " by Jan Beispiel</Creator>" & Chr(10))
        End If
        amwriter.Write("  <AssetList>" & Chr(10))

        reel_count = 1
        ' Every asset is one chunk on volume 1 at offset 0 with the file's full length; the path
        ' is relative to the DCP folder.
        While reel_count <= reels
            amwriter.Write("    <Asset>" & Chr(10))
            amwriter.Write("      <Id>urn:uuid:" & pict_uuid(reel_count) & "</Id>" & Chr(10))
            amwriter.Write("      <ChunkList>" & Chr(10))
            amwriter.Write("        <Chunk>" & Chr(10))
            amwriter.Write("          <Path>" + IO.Path.GetFileName(videomxffilename(filmname, outputdir, reel_count, videomxf, codec)) + "</Path>" + Chr(10))
            amwriter.Write("          <VolumeIndex>1</VolumeIndex>" & Chr(10))
            amwriter.Write("          <Offset>0</Offset>" & Chr(10))
            amwriter.Write("          <Length>" & pict_size(reel_count) & "</Length>" & Chr(10))
            amwriter.Write("         </Chunk>" & Chr(10))
            amwriter.Write("       </ChunkList>" & Chr(10))
            amwriter.Write("    </Asset>" & Chr(10))
            amwriter.Write("    <Asset>" & Chr(10))
            amwriter.Write("      <Id>urn:uuid:" & sound_uuid(reel_count) & "</Id>" & Chr(10))
            amwriter.Write("      <ChunkList>" & Chr(10))
            amwriter.Write("        <Chunk>" & Chr(10))
            amwriter.Write("          <Path>" + IO.Path.GetFileName(audiomxffilename(filmname, outputdir, reel_count, audiomxf)) + "</Path>" + Chr(10))
            amwriter.Write("          <VolumeIndex>1</VolumeIndex>" & Chr(10))
            amwriter.Write("          <Offset>0</Offset>" & Chr(10))
            amwriter.Write("          <Length>" & sound_size(reel_count) & "</Length>" & Chr(10))
            amwriter.Write("         </Chunk>" & Chr(10))
            amwriter.Write("       </ChunkList>" & Chr(10))
            amwriter.Write("    </Asset>" & Chr(10))
            If subs(reel_count) = "1" Then
                ' Font entries appear under reel 1 only, in the same order as in the PKL, so
                ' font_uuid(1, n) gives the id the PKL used for font n.
                If reel_count = 1 Then
                    Dim font_count As Integer = 0
                    'Asset Map für fonts schreiben:

                    For Each font As String In fontfile
                        Dim fontinfo As New FileInfo(outputdir & "\DCP\" & sub_uuid(reel_count).ToLower & "\" & font)

                        amwriter.Write("    <Asset>" & Chr(10))
                        amwriter.Write("      <Id>urn:uuid:" & font_uuid(reel_count, font_count) & "</Id>" & Chr(10))
                        amwriter.Write("      <ChunkList>" & Chr(10))
                        amwriter.Write("        <Chunk>" & Chr(10))
                        amwriter.Write("          <Path>" & sub_uuid(reel_count).ToLower & "/" & font & "</Path>" & Chr(10))
                        amwriter.Write("          <VolumeIndex>1</VolumeIndex>" & Chr(10))
                        amwriter.Write("          <Offset>0</Offset>" & Chr(10))
                        amwriter.Write("          <Length>" & fontinfo.Length & "</Length>" & Chr(10))
                        amwriter.Write("         </Chunk>" & Chr(10))
                        amwriter.Write("       </ChunkList>" & Chr(10))
                        amwriter.Write("    </Asset>" & Chr(10))
                        font_count += 1
                    Next

                End If

                amwriter.Write("    <Asset>" & Chr(10))
                amwriter.Write("      <Id>urn:uuid:" & sub_uuid(reel_count).ToLower & "</Id>" & Chr(10))
                amwriter.Write("      <ChunkList>" & Chr(10))
                amwriter.Write("        <Chunk>" & Chr(10))
                amwriter.Write("          <Path>" & sub_uuid(reel_count).ToLower & "/" & System.IO.Path.GetFileName(outputdir & "\DCP\" & sub_uuid(reel_count).ToLower & "\SUB_" & filmname & "_Reel" & reel_count & ".xml") & "</Path>" + Chr(10))
                amwriter.Write("          <VolumeIndex>1</VolumeIndex>" & Chr(10))
                amwriter.Write("          <Offset>0</Offset>" & Chr(10))
                amwriter.Write("          <Length>" & sub_size(reel_count) & "</Length>" & Chr(10))
                amwriter.Write("         </Chunk>" & Chr(10))
                amwriter.Write("       </ChunkList>" & Chr(10))
                amwriter.Write("    </Asset>" & Chr(10))
            End If
            reel_count += 1
        End While

        amwriter.Write("    <Asset>" & Chr(10))
        amwriter.Write("      <Id>urn:uuid:" & cpl_uuid & "</Id>" & Chr(10))
        amwriter.Write("      <ChunkList>" & Chr(10))
        amwriter.Write("        <Chunk>" & Chr(10))
        amwriter.Write("          <Path>" + "CPL_" & filmname & ".xml" + "</Path>" + Chr(10))
        amwriter.Write("          <VolumeIndex>1</VolumeIndex>" & Chr(10))
        amwriter.Write("          <Offset>0</Offset>" & Chr(10))
        amwriter.Write("          <Length>" & cpl_size & "</Length>" & Chr(10))
        amwriter.Write("         </Chunk>" & Chr(10))
        amwriter.Write("       </ChunkList>" & Chr(10))
        amwriter.Write("    </Asset>" & Chr(10))
        amwriter.Write("    <Asset>" & Chr(10))
        amwriter.Write("      <Id>urn:uuid:" & pkl_uuid & "</Id>" & Chr(10))
        ' PackingList true marks which asset is the PKL; the CPL entry above has no such marker.
        amwriter.Write("      <PackingList>true</PackingList>" & Chr(10))
        amwriter.Write("      <ChunkList>" & Chr(10))
        amwriter.Write("        <Chunk>" & Chr(10))
        amwriter.Write("          <Path>" + "PKL_" & filmname & ".pkl.xml" + "</Path>" + Chr(10))
        amwriter.Write("          <VolumeIndex>1</VolumeIndex>" & Chr(10))
        amwriter.Write("          <Offset>0</Offset>" & Chr(10))
        amwriter.Write("          <Length>" & pkl_size & "</Length>" & Chr(10))
        amwriter.Write("         </Chunk>" & Chr(10))
        amwriter.Write("       </ChunkList>" & Chr(10))
        amwriter.Write("    </Asset>" & Chr(10))

        ' end asset map
        amwriter.Write("  </AssetList>" & Chr(10))
        amwriter.Write("</AssetMap>" & Chr(10))
        amwriter.Close()

    End Sub

    ''' <summary>
    ''' Writes key_&lt;filmname&gt;_DIGEST.xml into outputdir itself, not into its DCP folder,
    ''' listing for every reel the picture and sound asset UUIDs, their key IDs and the given key.
    ''' Asset UUIDs and key IDs come from the MXF files, the CPL id and reel ids from
    ''' CPL_&lt;filmname&gt;.xml, so mkasset must have written that CPL first. Every asset is given
    ''' the same key.
    ''' </summary>
    Public Shared Sub mkkeyfile(ByVal outputdir As String, ByVal key As String, ByVal smpte As Integer, ByVal filmname As String, ByVal annotation As String, ByVal titel As String, ByVal reels As Integer, ByVal mode As String, Optional ByVal codec As String = "J2KS", Optional ByVal videomxf() As String = Nothing, Optional ByVal audiomxf() As String = Nothing)
        'Keys liegen im CPL vor also laden und schreiben
        ' Annotation and title are typed text, so they go into the key file escaped.
        annotation = System.Security.SecurityElement.Escape(annotation) : titel = System.Security.SecurityElement.Escape(titel)
        Dim sound_uuid(9) As String
        Dim movie_uuid(9) As String
        Dim filmname_ge As String
        Dim cplid As String
        Dim keyfile As FileStream
        Dim keywriter As StreamWriter
        Dim cplfile As New XmlDocument
        Dim cpllist As XmlElement
        Dim cplnamespace As XmlNamespaceManager
        Dim movie_uuid_key(9) As String
        Dim sound_uuid_key(9) As String
        Dim reel_uuid(9) As String


        ' filmname_ge is a plain copy of filmname used for all paths below.
        filmname_ge = filmname

        Dim reel As Integer = 1
        While reel <= reels

            movie_uuid(reel) = mxffile_info(videomxffilename(filmname_ge, outputdir, reel, videomxf, codec), mode, "AssetUUID")
            sound_uuid(reel) = mxffile_info(audiomxffilename(filmname_ge, outputdir, reel, audiomxf), mode, "AssetUUID")
            movie_uuid_key(reel) = mxffile_info(videomxffilename(filmname_ge, outputdir, reel, videomxf, codec), mode, "CryptographicKeyID")
            sound_uuid_key(reel) = mxffile_info(audiomxffilename(filmname_ge, outputdir, reel, audiomxf), mode, "CryptographicKeyID")
            reel = reel + 1
        End While

        cplfile.Load(outputdir & "\DCP\" & "CPL_" & filmname_ge & ".xml")
        cpllist = cplfile.DocumentElement
        ' The prefix x is bound to the namespace chosen by the current mxfmodus; if mxfmodus
        ' changed since mkasset wrote the CPL, the queries find nothing and cplid stays "error".
        cplnamespace = New XmlNamespaceManager(cpllist.OwnerDocument.NameTable)
        If mxfmodus = 1 Then : cplnamespace.AddNamespace("x", "http://www.smpte-ra.org/schemas/429-7/2006/CPL")
        Else
            cplnamespace.AddNamespace("x", "http://www.digicine.com/PROTO-ASDCP-CPL-20040511#")
        End If

        cplid = "error"
        For Each cplelement As XmlNode In cpllist.SelectNodes("/x:CompositionPlaylist", cplnamespace)
            ' Only direct children of the root are examined, so the Id found is the CPL's own and
            ' not a reel's or an asset's.
            For Each node As XmlElement In cplelement
                If node.Name = "Id" Then cplid = node.InnerText
            Next
        Next
        reel = 1
        ' Reel Id elements are numbered in document order from 1; asset Ids sit inside AssetList,
        ' not directly under Reel, so they are not counted.
        For Each cplelement As XmlNode In cpllist.SelectNodes("/x:CompositionPlaylist/x:ReelList/x:Reel", cplnamespace)
            For Each node As XmlElement In cplelement
                If node.Name = "Id" Then
                    reel_uuid(reel) = node.InnerText
                    reel = reel + 1
                End If
            Next
        Next


        keyfile = New FileStream(outputdir & "\" & "key_" & filmname_ge & "_DIGEST.xml", FileMode.Create)
        keywriter = New StreamWriter(keyfile)
        keywriter.Write("<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "UTF-8" & Chr(34) & "?>" & Chr(10))
        keywriter.Write("<FHG_DCP_DIGEST xmlns=" & Chr(34) & "http://www.fhg.de/2009/04/02/dcpdig" & Chr(34) & ">" & Chr(10))
        ' smpte 1 writes InteropMode false, any other value true.
        If smpte = 1 Then : keywriter.Write("         <InteropMode>false</InteropMode>" & Chr(10))
        Else : keywriter.Write("         <InteropMode>true</InteropMode>" & Chr(10))
        End If
        keywriter.Write("         <CompositionList>" & Chr(10))
        keywriter.Write("         <Composition>" & Chr(10))
        keywriter.Write("             <Id>" & cplid & "</Id>" & Chr(10))
        keywriter.Write("             <AnnotationText>" & annotation & "</AnnotationText>" & Chr(10))
        keywriter.Write("             <ContentTitleText>" & titel & "</ContentTitleText>" & Chr(10))

        keywriter.Write("         <ReelList>" & Chr(10))
        reel = 1
        While reel <= reels

            'OBUID schreiben
            keywriter.Write("         <Reel>" & Chr(10))
            keywriter.Write("             <Id>" & reel_uuid(reel) & "</Id>" & Chr(10))
            keywriter.Write("             <AnnotationText>" & annotation & "</AnnotationText>" & Chr(10))
            'Picture schreiben
            keywriter.Write("         <MainPicture>" & Chr(10))
            keywriter.Write("             <Id>urn:uuid:" & movie_uuid(reel) & "</Id>" & Chr(10))
            keywriter.Write("             <AnnotationText>" & annotation & "</AnnotationText>" & Chr(10))
            keywriter.Write("             <KeyId>urn:uuid:" & movie_uuid_key(reel) & "</KeyId>" & Chr(10))
            keywriter.Write("             <Key>" & key & "</Key>" & Chr(10))
            keywriter.Write("         </MainPicture>" & Chr(10))
            'Sound schreiben
            keywriter.Write("         <MainSound>" & Chr(10))
            keywriter.Write("             <Id>urn:uuid:" & sound_uuid(reel) & "</Id>" & Chr(10))
            keywriter.Write("             <AnnotationText>" & annotation & "</AnnotationText>" & Chr(10))
            keywriter.Write("             <KeyId>urn:uuid:" & sound_uuid_key(reel) & "</KeyId>" & Chr(10))
            keywriter.Write("             <Key>" & key & "</Key>" & Chr(10))
            keywriter.Write("         </MainSound>" & Chr(10))

            keywriter.Write("         </Reel>" & Chr(10))
            reel = reel + 1
        End While

        keywriter.Write("         </ReelList>" & Chr(10))
        keywriter.Write("         </Composition>" & Chr(10))
        keywriter.Write("         </CompositionList>" & Chr(10))
        keywriter.Write("</FHG_DCP_DIGEST>" & Chr(10))

        keywriter.Close()

    End Sub

    ''' <summary>
    ''' Reverses EncryptString128Bit: the text is Base64-decoded and decrypted with
    ''' RijndaelManaged's default settings (128-bit block, CBC, PKCS7 padding) using the same fixed
    ''' IV and a 32-character key. A shorter key is padded with X, e.g. "abc" plus 29 X, and a
    ''' longer one cut to its first 32 characters. Invalid Base64 throws FormatException before the
    ''' Try.
    ''' </summary>
    Public Function DecryptString128Bit(ByVal vstrStringToBeDecrypted As String, ByVal vstrDecryptionKey As String) As String

        '----------------------------------------------------------------------------
        ' Purpose: Decrypts a String into String using the Rijndael/AES Algorithm
        ' Inputs:  String to be Decrypted,
        '          Decryption Key (Max 32 Chars)
        '----------------------------------------------------------------------------
        '' Init
        Dim bytDataToBeDecrypted() As Byte
        Dim bytTemp() As Byte
        Dim bytDecryptionKey() As Byte
        Dim bytIV() As Byte = System.Text.Encoding.ASCII.GetBytes("IV_PLACEHOLDER16")
        Dim lngLength As Integer
        Dim lngPaddingLength As Integer
        Dim cs As CryptoStream
        Dim msDecryptedData As MemoryStream
        Dim cspRijndael As RijndaelManaged
        Dim strReturn As String

        'Data to be decrypted to a Byte array.
        cspRijndael = New RijndaelManaged
        strReturn = String.Empty
        bytDataToBeDecrypted = System.Convert.FromBase64String(vstrStringToBeDecrypted)

        'If the length of the key is less than 32, pad the key with 'X'
        lngLength = Len(vstrDecryptionKey)
        If lngLength >= 32 Then
            vstrDecryptionKey = Microsoft.VisualBasic.Left(vstrDecryptionKey, 32)
        Else
            'The key's length is less than 32; pad the it with 'X'
            lngLength = Len(vstrDecryptionKey)
            lngPaddingLength = 32 - lngLength
            vstrDecryptionKey = vstrDecryptionKey & StrDup(lngPaddingLength, "X")
        End If
        bytDecryptionKey = System.Text.Encoding.ASCII.GetBytes(vstrDecryptionKey.ToCharArray())

        '' Init Decrypted Data Array
        ReDim bytTemp(0 To bytDataToBeDecrypted.Length)

        ' The output buffer is one byte longer than the input and the plain text is never longer
        ' than the cipher text, so one Read fits it; the unused end stays zero and becomes NUL
        ' characters in the returned string.
        msDecryptedData = New MemoryStream(bytDataToBeDecrypted)
        Try
            '' Init Output Object
            cs = New CryptoStream(msDecryptedData, cspRijndael.CreateDecryptor(bytDecryptionKey, bytIV), CryptoStreamMode.Read)
            ' A wrong key normally fails the padding check, which raises here; the exception is
            ' swallowed and bytTemp is turned into text as it stands.
            cs.Read(bytTemp, 0, bytTemp.Length)
            msDecryptedData.Close()
            cs.Close()
        Catch ex As Exception
            'Wird ausgelößt wenn der Key falsch ist.
        End Try

        ' ASCII decoding turns any byte above 127 into "?".
        strReturn = System.Text.Encoding.ASCII.GetString(bytTemp)

        Return strReturn

    End Function

    ''' <summary>
    ''' Decrypts Base64 text with Rijndael at a 256-bit block size, CBC mode and zero padding. Key
    ''' and IV are used as their ASCII bytes and need 32 bytes each to match the 256-bit key and
    ''' block size. Zero padding is not stripped and the buffer is one byte longer than the input,
    ''' so the returned string can end in NUL characters.
    ''' </summary>
    Public Function DecryptRJ256(ByVal prm_key As String, ByVal prm_iv As String, ByVal prm_text_to_decrypt As String)

        Dim myRijndael As New System.Security.Cryptography.RijndaelManaged
        Dim encrypted As String = prm_text_to_decrypt
        myRijndael.Padding = System.Security.Cryptography.PaddingMode.Zeros
        myRijndael.Mode = System.Security.Cryptography.CipherMode.CBC
        myRijndael.KeySize = 256
        ' RijndaelManaged accepts a 256-bit block, which the Aes classes do not.
        myRijndael.BlockSize = 256

        Dim key() As Byte = System.Text.Encoding.ASCII.GetBytes(prm_key)
        Dim IV() As Byte = System.Text.Encoding.ASCII.GetBytes(prm_iv)

        Dim decryptor As System.Security.Cryptography.ICryptoTransform = myRijndael.CreateDecryptor(key, IV)

        Dim sEncrypted As String = encrypted
        Dim fromEncrypt() As Byte = Convert.FromBase64String(sEncrypted)

        Dim fromEncrypt2() As Byte = New Byte(fromEncrypt.Length) {}

        Dim msDecrypt As New System.IO.MemoryStream(fromEncrypt)
        Dim csDecrypt As New System.Security.Cryptography.CryptoStream(msDecrypt, decryptor, System.Security.Cryptography.CryptoStreamMode.Read)

        Call csDecrypt.Read(fromEncrypt2, 0, fromEncrypt2.Length)

        Dim enc As New System.Text.ASCIIEncoding

        Return enc.GetString(fromEncrypt2)

    End Function

    ''' <summary>
    ''' Encrypts ASCII text with RijndaelManaged defaults, the fixed IV also used by
    ''' DecryptString128Bit and the key padded with X or cut to 32 characters, and returns the
    ''' cipher bytes as Base64. An error inside the Try leaves bytReturn as the single zero byte, so
    ''' the result is then "AA==".
    ''' </summary>
    Public Shared Function EncryptString128Bit(ByVal vstrTextToBeEncrypted As String, ByVal vstrEncryptionKey As String) As String

        '----------------------------------------------------------------------------
        ' Purpose: Encrypts a String into a Base64 String using a key and the Rijndael/AES Algorithm
        ' Inputs:  Text to be Encrypted,
        '          Encryption Key (Max 32 Chars)
        '----------------------------------------------------------------------------

        '' Init

        Dim bytEncryptionKey() As Byte
        Dim msEncryptedData As MemoryStream
        Dim cs As CryptoStream
        Dim cspRijndael As RijndaelManaged
        Dim bytBuffer() As Byte
        Dim lngLength As Integer
        Dim lngPaddingLength As Integer
        Dim bytReturn() As Byte
        Dim bytNull() As Byte = {&H0}
        bytReturn = bytNull
        Dim bytIV() As Byte = System.Text.Encoding.ASCII.GetBytes("IV_PLACEHOLDER16")

        '' Convert textString to Byte Array
        msEncryptedData = New MemoryStream
        ' Non-ASCII characters become "?" before encryption, so they do not survive a round trip.
        bytBuffer = System.Text.Encoding.ASCII.GetBytes(vstrTextToBeEncrypted.ToCharArray())
        'If the length of the key is less than 32, pad the key with 'X'
        lngLength = Len(vstrEncryptionKey)
        If lngLength >= 32 Then
            vstrEncryptionKey = Microsoft.VisualBasic.Left(vstrEncryptionKey, 32)
        Else
            'The key's length is less than 32; pad the it with 'X'
            lngLength = Len(vstrEncryptionKey)
            lngPaddingLength = 32 - lngLength
            vstrEncryptionKey = vstrEncryptionKey & StrDup(lngPaddingLength, "X")
        End If
        bytEncryptionKey = System.Text.Encoding.ASCII.GetBytes(vstrEncryptionKey.ToCharArray())
        cspRijndael = New RijndaelManaged
        Try
            cs = New CryptoStream(msEncryptedData, cspRijndael.CreateEncryptor(bytEncryptionKey, bytIV), CryptoStreamMode.Write)
            cs.Write(bytBuffer, 0, bytBuffer.Length)
            ' FlushFinalBlock writes the last, padded block; ToArray is read only after it.
            cs.FlushFinalBlock()
            bytReturn = msEncryptedData.ToArray
            msEncryptedData.Close()
            cs.Close()
        Catch
        End Try

        Return Convert.ToBase64String(bytReturn)


    End Function

    ''' <summary>
    ''' Carries out an update of a window's control (a property set with CallType.Let, or a method
    ''' call with CallType.Method) on the thread that owns the window, and waits for it. The build
    ''' and encoding threads update their windows through it: Windows hands such calls to the
    ''' window's thread itself, Mono carries them out on the calling thread, where libgdiplus breaks.
    ''' The Main members that these threads call are Shared for the same reason: named on another
    ''' thread, Main's default instance would be a new window, built on that thread.
    ''' </summary>
    Public Shared Sub windowupdate(ByVal ctl As Control, ByVal member As String, ByVal kind As CallType, ByVal ParamArray args() As Object)
        ' Example: windowupdate(label1, "Text", CallType.Let, "50 %") from a worker thread goes
        ' through Invoke, which runs this same method on label1's thread and blocks until
        ' CallByName has set the property there.
        If ctl.InvokeRequired Then
            ctl.Invoke(New Action(Of Control, String, CallType, Object())(AddressOf windowupdate), ctl, member, kind, args)
        Else
            CallByName(ctl, member, kind, args)
        End If
    End Sub

    ''' <summary>Shows MsgBox on the thread that owns window and waits for the answer (see windowupdate).</summary>
    Public Shared Function windowmsgbox(ByVal window As Control, ByVal prompt As Object, Optional ByVal buttons As MsgBoxStyle = MsgBoxStyle.OkOnly) As MsgBoxResult
        ' Same re-entry pattern as windowupdate: from another thread the call is repeated on
        ' window's thread by Invoke and its MsgBoxResult handed back.
        If window.InvokeRequired Then Return window.Invoke(New Func(Of Control, Object, MsgBoxStyle, MsgBoxResult)(AddressOf windowmsgbox), window, prompt, buttons)
        Return MsgBox(prompt, buttons)
    End Function

    ''' <summary>
    ''' Hashes the ASCII bytes of the text, so each non-ASCII character counts as "?", and returns
    ''' 32 uppercase hex digits, two for each byte of the 16-byte MD5.
    ''' </summary>
    Public Shared Function MD5StringHash(ByVal strString As String) As String

        '----------------------------------------------------------------------------
        ' Purpose: Converts a String into an MD5 Hash String
        ' Inputs:  String to be hashed
        '----------------------------------------------------------------------------

        Dim bytValue() As Byte
        Dim md5 As New System.Security.Cryptography.MD5CryptoServiceProvider

        Dim b() As Byte
        Dim strReturn As String = ""
        Dim strVar As String = ""

        '' Convert the input string To a byte array And compute the hash
        bytValue = System.Text.Encoding.ASCII.GetBytes(strString)
        b = md5.ComputeHash(bytValue)

        '' Build the final string by converting each byte
        '' into hex And appending it to the returned value
        For Z As Integer = 0 To b.Length - 1
            strVar = Hex(b(Z))
            ' Hex drops the leading zero, so byte 0x0A would give "A" and shift every later digit;
            ' the padding keeps each byte at two digits.
            If Len(strVar) = 1 Then strVar = "0" & strVar
            strReturn &= strVar

        Next

        Return strReturn

    End Function

    ''' <summary>
    ''' Returns the named metadata element of an MXF file as text: the long prefilled string
    ''' receives the value and is cut to the length show_mxffile_info returns. A mode other than
    ''' "2D" or "3D" leaves modeflag at 0, as for 2D.
    ''' </summary>
    Public Shared Function mxffile_info(ByVal filename As String, ByVal mode As String, ByVal element As String) As String

        Dim info_str As String   'String um die DAten aufzufangen
        info_str = "999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999"
        Dim infolen As Integer
        Dim modeflag As Integer

        If mode = "2D" Then modeflag = 0
        If mode = "3D" Then modeflag = 1

        infolen = show_mxffile_info(info_str, filename, modeflag, element)

        Return Microsoft.VisualBasic.Left(info_str, infolen)

    End Function

    ''' <summary>
    ''' With language 0 the German texts are built in; with a translation the language file is
    ''' loaded again on every call and the element msg_&lt;msgnum&gt; of language node language - 1
    ''' is returned, or "!translation missing (msg_n)!" if it is absent. zusatz is appended to every
    ''' translated text, but in German only to messages 25 and 26.
    ''' </summary>
    Public Shared Function getmsg(ByVal msgnum As Integer, Optional ByVal zusatz As String = "")

        If language > 0 Then
            Dim msgload As New System.Xml.XmlDocument
            msgload.Load(Application.StartupPath & "\dcpclanguage.xml")
            Dim suche As String
            suche = "msg_" & msgnum
            Dim i As Integer
            For i = 0 To msgload.DocumentElement.ChildNodes(language - 1).ChildNodes.Count - 1
                If suche = msgload.DocumentElement.ChildNodes(language - 1).ChildNodes(i).Name Then
                    Return msgload.DocumentElement.ChildNodes(language - 1).ChildNodes(i).InnerText & zusatz
                End If
            Next
            Return "!translation missing (" & suche & ")!"
        Else
            Select Case msgnum
                Case 1
                    Return "Keine Untertitel geladen"
                Case 2
                    Return "XML wurde erstellt"
                Case 3
                    Return "Nur eine Schriftart erlaubt!"
                Case 4
                    Return "Datei ist zu groß!"
                Case 5
                    Return "Falsche Auflösung!"
                Case 6
                    Return "Falsches Format!"
                Case 7
                    Return "Falsche Samplerate!"
                Case 8
                    Return "Falsche Auflösung (!24bit)!"
                Case 9
                    Return "Zuviele Ton Kanäle!"
                Case 10
                    Return "Es kann nicht in das ausgewählte Verzeichnis geschrieben werden!"
                Case 11
                    Return "Bitte ausgabe Verzeichniss angeben!"
                Case 12
                    Return "DCP wurde erstellt..."
                Case 13
                    Return "Keine Daten vorhanden!"
                Case 14
                    Return "Der Encryption Key wurde unter "
                Case 15
                    Return " gespeichert!"
                Case 16
                    Return "Bereit zum erstellen des 2D DCP?"
                Case 17
                    Return "Ausgabe in: "
                Case 18
                    Return "Dauer: "
                Case 19
                    Return "DCP erstellen?"
                Case 20
                    Return "Bitte Einstellungen überprüfen!"
                Case 21
                    Return "UPDATE erkannt, bitte Einstellungen mit OK bestätigen!"
                Case 22
                    Return "Linkes Bild Öffnen..."
                Case 23
                    Return "Rechtes Bild Öffnen..."
                Case 24
                    Return "Bereit zum erstellen des 3D DCP?"
                Case 25
                    Return "Kann Quellverzeichnis nicht finden!" & zusatz
                Case 26
                    Return "Angegebene Audio Datei nicht vorhanden!" & zusatz
                Case 27
                    Return "Der Key muss 32 Zeichen lang sein!"
                Case 28
                    Return "BildQuelle: "
                Case 29
                    Return "Lizenzverletzung, Aktion abgebrochen!"
                Case 30
                    Return "Bereit zum erstellen des 2D 4k DCP?"
                Case 31
                    Return "BildQuelle links: "
                Case 32
                    Return "BildQuelle rechts: "
                Case 33
                    Return "Ungültiger Schlüssel!"
                Case 34
                    Return "Erfolgreich registriert, bitte Programm neustarten."
                Case 35
                    Return "kein Schlüssel eingegeben!"
                Case 36
                    Return "Bereit zum erstellen des MPEG2 DCP?"
                Case 37
                    Return "Kann Bild Datei nicht finden!"
                Case 38
                    Return "Reel Fehler!"
                Case 39
                    Return "Untertitel Fehler!"
                Case 40
                    Return "Es müssen alle Offsets angegeben werden!"
                Case 41
                    Return "Threadanzahl im Projekt entspricht nicht der Systemeinstellung!"
                Case 42
                    Return "Wichtiger Hinweis!"
                Case 43
                    Return "Für eine gute Menüdarstellung sollte Ihre Bildschirmauflösung mindestens 1440x900 betragen."
                Case 44
                    Return "Ihre aktuelle Auflösung beträgt: "
                Case 46
                    Return "Falsche dcpclib.dll Version vorhanden!"
                Case 47
                    Return "Kann Quelldatein nicht finden!"
                Case 48
                    Return "ACHTUNG: Quelldaten im JPEG 2000 Format werden nicht encoded und keine Farbraumkonvertierung durchgeführt." & Chr(13) & Chr(10) & "Die J2K Daten müssen DCI konform sein!"
                Case 49
                    Return "Hinweis: Für die Signierung der DCPs müssen die erforderlichen Zertifikate unter (Einstellungen/Zertifikate) geladen werden!"
                Case 50
                    Return "Wollen Sie das ROOT Zertifikat wirklich löschen?"
                Case 51
                    Return "Wollen Sie das CA Zertifikat wirklich löschen?"
                Case 52
                    Return "Wollen Sie das Inhaber Zertifikat wirklich löschen?"
                Case 53
                    Return "Wollen Sie den privaten Schlüssel wirklich löschen?"
                Case 54
                    Return "Zertifikat löschen?"
                Case 55
                    Return "Signaturprüfung der CPL Fehlgeschlagen!"
                Case 56
                    Return "Signaturprüfung der PKL Fehlgeschlagen!"
                Case 57
                    Return "Privater Schlüssel geladen und gültig."
                Case 58
                    Return "Kein Privater Schlüssel vorhanden!"
                Case 59
                    Return "Bitte zuerst das Inhaber Zertifikat laden!"
                Case 60
                    Return "Der private Schlüssel passt nicht zum Inhaber Zertifikat!"
                Case 61
                    Return "Das Zertifikat ist ungültig!"
                Case 62
                    Return "Keine Datenbank vorhanden!" & Chr(13) & Chr(10) & "Soll eine neue Datenbank erstellt werden?"
                Case 63
                    Return "Falsche Datenbankversion!"
                Case 64
                    Return "Unbekannter Datenbankfehler!"
                Case 65
                    Return "Datenbank erstellen?"
                Case 66
                    Return "Datenbank wurde erstellt." & Chr(13) & Chr(10) & "Sie können jetzt Ihre Zertifikate hinzufügen."
                Case 67
                    Return "Sicherheitszertifikate fehlerhaft oder nicht vorhanden!"
                ' Numbers without a German text, such as 45, return this marker text.
                Case Else
                    Return "!kein Text vorhanden!"
            End Select
        End If
    End Function

    ''' <summary>
    ''' Comparing a String with Nothing by &lt;&gt; also treats "" as Nothing, so an empty path is
    ''' not written; the window position is saved through My.Settings, and a failure there only goes
    ''' to the trace output.
    ''' </summary>
    Private Sub main_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        If lastinputpath <> Nothing Then Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\DCPC", "lastinputpath", lastinputpath, Microsoft.Win32.RegistryValueKind.String)
        If lastoutputpath <> Nothing Then Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\DCPC", "lastoutputpath", lastoutputpath, Microsoft.Win32.RegistryValueKind.String)

        Try
            My.Settings.mainPosition = Me.Location
            My.Settings.Save()
        Catch ex As Exception
            Trace.WriteLine("Fehler: Wo: " & ex.StackTrace & " Was: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the digits from right to left, offset counting the bit weight; every digit other than
    ''' 0 adds 2 ^ (offset - 1), e.g. "1011" gives 1 + 2 + 8 = 11. Val turns a non-digit into 0, so
    ''' such characters count as 0 bits. The result is a Double.
    ''' </summary>
    Public Function Bin_To_Dec(ByVal Bin As String) As Object

        Dim Ergebnis As Double
        Dim LaengeBinaer As Integer
        Dim BinaerDigit As Integer
        Dim offset As Integer

        LaengeBinaer = Len(Bin)
        BinaerDigit = 0

        For offset = 1 To LaengeBinaer
            BinaerDigit = Val(Mid(Bin, LaengeBinaer, 1))
            LaengeBinaer = LaengeBinaer - 1

            If BinaerDigit <> "0" Then Ergebnis = Ergebnis + (2 ^ (offset - 1))
        Next

        Return Ergebnis
    End Function

    ''' <summary>
    ''' Loads input with Magick.NET, adds the sRGB profile and sets true color, and when xyz is 1
    ''' applies gamma 0.454544, the matrix and then gamma 2.6, in that order; the result is written
    ''' to output at 12-bit depth. The entries are the standard linear sRGB to CIE XYZ (D65) matrix.
    ''' </summary>
    Public Shared Sub maketif(ByVal input As String, ByVal output As String, ByVal xyz As Integer)
        Dim colormatrix1 As New ColorMatrix(3)  'Farbraum nach DCI xyz definieren
        colormatrix1(0, 0) = 0.4124564
        colormatrix1(1, 0) = 0.3575761
        colormatrix1(2, 0) = 0.1804375
        colormatrix1(0, 1) = 0.2126729
        colormatrix1(1, 1) = 0.7151522
        colormatrix1(2, 1) = 0.072175
        colormatrix1(0, 2) = 0.0193339
        colormatrix1(1, 2) = 0.119192
        colormatrix1(2, 2) = 0.9503041

        'TIF Datei erstellen wenn option XYZ gewählt wurde wird hier auch das Gamma angepasst
        Using image As MagickImage = New MagickImage(input)
            image.AddProfile(ColorProfile.SRGB)
            image.ColorType = ColorType.TrueColor
            If xyz = 1 Then
                image.Gamma(0.454544)                    'inputgamma für das umwandeln
                image.ColorMatrix(colormatrix1)          'umwandeln in farbraum XYZ
                image.Gamma(2.6)
            End If
            image.BitDepth(12)
            image.Write(output)
        End Using
    End Sub

    ''' <summary>
    ''' Returns the depth, the resolution as "WxH" or the format in capitals for information
    ''' "depth", "resolution" or "type", and 1 as text for any other value. On Error Resume Next
    ''' makes errors continue at the next statement instead of reaching the caller.
    ''' </summary>
    Public Function showimagedetail(ByVal file As String, ByVal information As String) As String

        On Error Resume Next

        Using image As MagickImage = New MagickImage(file)
            image.FormatExpression("J2k")

            Select Case information
                Case "depth" : Return CType(image.Depth, String)
                Case "resolution" : Return CType(image.Width, String) & "x" & CType(image.Height, String)
                Case "type" : Return image.Format.ToString.ToUpper
            End Select
            Return 1
        End Using
    End Function

    ''' <summary>
    ''' Returns 0 only when the CA certificate verifies against the chain, the signer certificate
    ''' verifies against root and CA, and the private key matches the signer certificate; otherwise
    ''' it returns the sum of the three results. An error while reading the four entries from the
    ''' global_certs table or during the native calls jumps to missingroot and returns 1.
    ''' </summary>
    Public Function checkchain() As Integer

        On Error GoTo missingroot
        Dim root_cert As String             'root cert
        Dim ca_cert As String               'intermediate ca cert
        Dim signer_cert As String           'signer cert
        Dim priv_key As String              'privater key
        Dim cert_chain() As String
        Dim retval As Integer
        retval = 1                          ' set return to 1 (broken or missing certs or key) 

        root_cert = dbhandler.readfromdb("global_certs", "name", "root_cert", "certificate")
        ca_cert = dbhandler.readfromdb("global_certs", "name", "ca_cert", "certificate")
        signer_cert = dbhandler.readfromdb("global_certs", "name", "signer_cert", "certificate")
        priv_key = dbhandler.readfromdb("global_certs", "name", "priv_key", "certificate")
        ' Eleven slots are allocated, but only entry 0 (root) and entry 1 (CA) are filled.
        ReDim cert_chain(10)


        retval = 0

        'check if chain ist ok
        cert_chain(0) = root_cert
        cert_chain(1) = ca_cert
        ' The CA certificate is checked with a count of 1 and the signer certificate with 2; the
        ' key test adds its result to the same sum.
        retval = verify_certchain(cert_chain, ca_cert, 1)
        retval = retval + verify_certchain(cert_chain, signer_cert, 2)

        ' test ob prvater key passt
        retval = retval + verify_privkey(signer_cert, priv_key)
        Return retval

missingroot:
        Return 1
    End Function

End Class
