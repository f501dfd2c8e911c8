Imports System.Diagnostics
Imports System.Drawing

Public Class CertificateTests
    ''' <summary>The certificate database as the program opens it (StartupPath is the SDK's testhost folder here).</summary>
    Private Shared ReadOnly Db As String = IO.Path.Combine(Application.StartupPath, "dcpcdb.s3db")

    ''' <summary>
    ''' Runs a tool without a shell in the given folder and returns only its exit code; whatever it
    ''' prints is read and thrown away.
    ''' </summary>
    Private Shared Function Run(ByVal exe As String, ByVal args As String, ByVal folder As String) As Integer
        Dim p = Process.Start(New ProcessStartInfo(exe, args) With {.UseShellExecute = False, .WorkingDirectory = folder, .RedirectStandardError = True, .RedirectStandardOutput = True})
        ' Both redirected streams are read to their end before WaitForExit, so the child isn't
        ' left writing into an undrained pipe while the test waits for it to exit.
        p.StandardOutput.ReadToEnd() : p.StandardError.ReadToEnd()
        p.WaitForExit()
        Return p.ExitCode
    End Function

    ''' <summary>
    ''' Makes with openssl, as name.pem and name.key: root (self-signed CA), ca (CA signed by root),
    ''' signer (signed by ca), and an unrelated oroot with a certificate "other" of its own.
    ''' </summary>
    Private Shared Function MakeChain(ByVal name As String) As String
        Dim folder = NewFolder(name)
        ' ext.cnf holds two extension sections: [ca] makes a CA that may have at most one CA below
        ' it (pathlen:1), and [leaf] makes a non-CA certificate for signing and key encipherment;
        ' each openssl call picks one with -extensions.
        File.WriteAllText(folder & "/ext.cnf", "[ca]" & vbLf & "basicConstraints=critical,CA:TRUE,pathlen:1" & vbLf & "keyUsage=critical,keyCertSign,cRLSign" & vbLf &
                          "subjectKeyIdentifier=hash" & vbLf & "authorityKeyIdentifier=keyid" & vbLf & "[leaf]" & vbLf & "basicConstraints=critical,CA:FALSE" & vbLf &
                          "keyUsage=critical,digitalSignature,keyEncipherment" & vbLf & "subjectKeyIdentifier=hash" & vbLf & "authorityKeyIdentifier=keyid" & vbLf)
        ' Each entry is name|issuer|section|subject. An empty issuer gives a self-signed
        ' certificate. Otherwise -CA and -CAkey point at the issuer's files: "ca|root|ca|..."
        ' writes ca.key and ca.pem, signed with root.key. The entries are ordered so that an
        ' issuer's files exist before they are used.
        For Each cert In {"root||ca|/O=hcert/OU=hcert.test/CN=.hcert.root/dnQualifier=r", "ca|root|ca|/O=hcert/OU=hcert.test/CN=.hcert.ca/dnQualifier=c",
                          "signer|ca|leaf|/O=hcert/OU=hcert.test/CN=CS.hcert.signer/dnQualifier=s", "oroot||ca|/O=other/OU=other.test/CN=.other.root/dnQualifier=o",
                          "other|oroot|leaf|/O=other/OU=other.test/CN=CS.other.signer/dnQualifier=x"}
            Dim f = Split(cert, "|")
            ' A non-zero exit fails the test at once, so a later certificate is never made against
            ' a missing issuer.
            Assert.Equal(0, Run("/usr/bin/openssl", "req -x509 -newkey rsa:2048 -nodes -days 30 -sha256 -config ext.cnf -extensions " & f(2) & " -subj " & f(3) &
                                " -keyout " & f(0) & ".key -out " & f(0) & ".pem" & If(f(1) = "", "", " -CA " & f(1) & ".pem -CAkey " & f(1) & ".key"), folder))
        Next
        Return folder
    End Function

    ''' <summary>Opens Datei > Sicherheitszertifikate and runs script on the shown window, then closes it.</summary>
    Private Shared Sub Certificates(ByVal main As Main, ByVal script As Action(Of certificate))
        ' The script works the window between the click and cmd_close, so every check on the
        ' window's controls must happen inside it.
        RunModal(Sub() main.SicherheitszertifikateToolStripMenuItem.PerformClick(),
                 Sub()
                     Dim form = CType(WaitFor("certificate"), certificate)
                     script(form)
                     Click(form.cmd_close)
                 End Sub)
    End Sub

    ''' <summary>Imports root, ca and signer certificate and the signer's key through the certificate window.</summary>
    Private Shared Sub ImportChain(ByVal form As certificate, ByVal certs As String)
        ' Each open button is followed by the file to pick. The key picked is the signer's, so it
        ' belongs to the signer certificate imported just before it.
        Click(form.cmd_open_root) : Choose(certs & "/root.pem")
        Click(form.cmd_open_ca) : Choose(certs & "/ca.pem")
        Click(form.cmd_open_sign) : Choose(certs & "/signer.pem")
        Click(form.cmd_open_key) : Choose(certs & "/signer.key")
    End Sub

    <Fact>
    Public Sub CertificateWindowCreatesTheDatabaseAndShowsAnImportedChainAsValid()
        Dim certs = MakeChain("cert-chain")
        ' With no database file, this first menu click yields only two messages, the first
        ' answered Yes, and afterwards the file exists (checked below).
        File.Delete(Db)
        Try
            SeedSettings()
            Dim main = StartMain()
            Dim messages As New List(Of String)
            RunModal(Sub() main.SicherheitszertifikateToolStripMenuItem.PerformClick(),
                     Sub()
                         messages.Add(Answer("Yes"))
                         messages.Add(Answer())
                     End Sub)
            Assert.True(File.Exists(Db))
            Dim shown As New List(Of String)
            ' The second click opens the certificate window itself, now that the database exists.
            Certificates(main, Sub(form)
                                   ImportChain(form, certs)
                                   Act(form, Sub()
                                                 shown.AddRange({form.root_cn_self.Text, form.root_cn_from.Text, form.ca_cn_self.Text, form.ca_cn_from.Text,
                                                                 form.sign_cn_self.Text, form.sign_cn_from.Text, form.key_ok.Text})
                                             End Sub)
                               End Sub)
            ' The first message compared is message 62 followed by two line breaks, exactly as the
            ' program shows it.
            Assert.Equal({main.getmsg(62, "") & vbCrLf & vbCrLf, main.getmsg(66, "")}, messages)
            ' Each certificate gives its own CN and its issuer's CN: root is its own issuer, ca is
            ' issued by root and signer by ca. The last value is the key status text, message 57.
            Assert.Equal({"CN=.hcert.root", "CN=.hcert.root", "CN=.hcert.ca", "CN=.hcert.root", "CN=CS.hcert.signer", "CN=.hcert.ca", main.getmsg(57, "")}, shown)
            ' The status icons are blank placeholders here: the chain's status is read as the DCP forms read it.
            Assert.Equal(0, main.checkchain())
            main.Close()
        Finally
            File.Delete(Db)
        End Try
    End Sub

    <Fact>
    Public Sub CertificateWindowRefusesARootOfAnotherChainAndAKeyOfAnotherCertificate()
        Dim certs = MakeChain("cert-refuse")
        ' The bundled database is written first, so unlike the first test no creation messages
        ' come before the window.
        File.WriteAllBytes(Db, Global.Digital_Cinema_Package_Creator.My.Resources.dcpcdb)
        Try
            SeedSettings()
            Dim main = StartMain()
            Dim messages As New List(Of String)
            Dim importable As Boolean() = Nothing
            Certificates(main, Sub(form)
                                   ' "other" comes from another root: it isn't a root itself.
                                   Click(form.cmd_open_root) : Choose(certs & "/other.pem") : messages.Add(Answer())
                                   Click(form.cmd_open_sign) : Choose(certs & "/signer.pem")
                                   ' The signer certificate is paired with the other chain's key,
                                   ' which is refused with message 60; the root refusal above gave
                                   ' message 61.
                                   Click(form.cmd_open_key) : Choose(certs & "/other.key") : messages.Add(Answer())
                                   ' Both buttons are read on the form's thread; that they are
                                   ' still enabled shows a refusal doesn't lock the import.
                                   Act(form, Sub() importable = {form.cmd_open_root.Enabled, form.cmd_open_key.Enabled})
                               End Sub)
            Assert.Equal({main.getmsg(61, ""), main.getmsg(60, "")}, messages)
            Assert.Equal({True, True}, importable)
            main.Close()
        Finally
            File.Delete(Db)
        End Try
    End Sub

    <Fact>
    Public Sub SignedTwoDFilm2KHasACplAndPklThatVerifyAgainstTheRoot()
        Dim certs = MakeChain("cert-sign")
        Dim root = NewFolder("cert-film")
        Dim pictures = Frames(root & "/frames", "1998x1080", 2)
        Dim out = NewFolder("cert-film-out")
        File.WriteAllBytes(Db, Global.Digital_Cinema_Package_Creator.My.Resources.dcpcdb)
        Try
            ' dcpsign "1" turns signing on, so the build needs the chain that the next line
            ' imports.
            SeedSettings(dcpsign:="1")
            Dim main = StartMain()
            Certificates(main, Sub(form) ImportChain(form, certs))
            ' As FilmTests.Build2K: the 2D 2K form filled from the main window.
            Dim messages As New List(Of String)
            RunModal(Sub() main.Button1_main.PerformClick(),
                     Sub()
                         Dim form = CType(WaitFor("_2dfilm"), _2dfilm)
                         Type(form.film_name, "Signed")
                         Click(form.Button1) : Choose(pictures)
                         Click(form.Button2) : Choose(Wav(root & "/l.wav", 2 / 24))
                         Click(form.Button3) : Choose(Wav(root & "/r.wav", 2 / 24))
                         Click(form.Button8) : Choose(out)
                         Click(form.cmd_start)
                         messages.Add(Answer("Yes"))
                         ' The build runs before its final message appears, so this answer may
                         ' wait up to 300 seconds.
                         messages.Add(Answer(seconds:=300))
                         WaitClosed(form)
                     End Sub)
            main.Close()
            Assert.Equal(New String() {"Bereit zum erstellen des 2D DCP?", "DCP wurde erstellt..."}, messages.Select(Function(m) Split(m, vbCrLf)(0)))
            ' Single requires exactly one CPL and exactly one PKL in the DCP folder.
            For Each signed In {Directory.GetFiles(out & "/DCP", "CPL_*.xml").Single(), Directory.GetFiles(out & "/DCP", "PKL_*.xml").Single()}
                Assert.Contains("SignatureValue", File.ReadAllText(signed))
                ' xmlsec1 must verify each signature with root.pem as the only trusted certificate
                ' and ca.pem as an untrusted intermediate, so the signature has to chain to root
                ' through ca.
                Assert.Equal(0, Run("/usr/bin/xmlsec1", "--verify --trusted-pem " & certs & "/root.pem --untrusted-pem " & certs & "/ca.pem " & signed, certs))
            Next
        Finally
            File.Delete(Db)
        End Try
    End Sub

    <Fact>
    Public Sub WithSigningOnAndNoCertificatesTheDcpFormRefusesToOpen()
        File.WriteAllBytes(Db, Global.Digital_Cinema_Package_Creator.My.Resources.dcpcdb)
        Try
            ' Signing is on, but the bundled database holds no imported certificates.
            SeedSettings(dcpsign:="1")
            Dim main = StartMain()
            Dim message As String = Nothing
            ' The main button yields only message 67; the next assertions check that and that no
            ' 2D form is left visible.
            RunModal(Sub() main.Button1_main.PerformClick(), Sub() message = Answer())
            Assert.Equal(main.getmsg(67, ""), message)
            Assert.DoesNotContain(OpenForms(), Function(f) TypeOf f Is _2dfilm AndAlso f.Visible)
            main.Close()
        Finally
            File.Delete(Db)
        End Try
    End Sub
End Class
