' Lets the user load, check, show and delete four stored items: a root certificate, a CA
' certificate, a signer certificate and a private key. Each open handler reads a chosen file with
' dateiauswahlpem and a StreamReader, optionally checks it through Main, and writes it into the
' global_certs table under a fixed name. show_certs is the one place that reads all four rows
' back, fills the labels, sets the buttons and recomputes the chain status image. It runs on load
' and after every open or delete. The key depends on the signer row: the key cannot be loaded
' without a signer, and deleting the signer also deletes the key.
Imports System.IO
Imports System.Text
Imports System.Security.Cryptography.X509Certificates

Public Class certificate

    ''' <summary>
    ''' Returns the full path of the chosen file, or "fehler" when the dialog is not confirmed with
    ''' OK; when an exception is caught it shows the stack trace and returns Nothing.
    ''' </summary>
    Public Function dateiauswahlpem()

        Dim fehler As Boolean = False
        Dim ofd As OpenFileDialog = New OpenFileDialog

        Try
            Dim dr As DialogResult

            ofd.AddExtension = True
            ofd.Multiselect = False
            ' Starts in the folder used last, which is shared through Main so that every file
            ' choice continues where the previous one ended.
            ofd.InitialDirectory = Main.lastinputpath
            ofd.Filter = "Certificates (*.crt;*.pem;*.key)|*.crt;*.pem;*.key"

            dr = ofd.ShowDialog()

            If dr = DialogResult.OK Then
                ' These are the dialog's own settings (True by default), which make the dialog
                ' refuse a missing file or path before OK is accepted, so a file chosen with OK
                ' already exists.
                If ofd.CheckFileExists And ofd.CheckPathExists Then
                    ' Only the directory is remembered, not the file name.
                    Main.lastinputpath = System.IO.Path.GetDirectoryName(ofd.FileName)
                    Return ofd.FileName
                End If
            Else
                ' "fehler" is the sentinel every caller tests for before opening the file.
                Return "fehler"
            End If
        Catch access As AccessViolationException
            MsgBox(access.StackTrace.ToString)
            fehler = True
        Catch ex As Exception
            MsgBox(ex.StackTrace.ToString)
            fehler = True
        Finally
            ' The summary message is shown once, after the specific stack trace.
            If fehler Then
                MsgBox("Program executed with some errors!!!")
            End If
        End Try


    End Function

    Private Sub cmd_close_Click(sender As Object, e As EventArgs) Handles cmd_close.Click
        Me.Close()
    End Sub


    Private Sub cmd_open_root_Click(sender As Object, e As EventArgs) Handles cmd_open_root.Click
        Dim certificate As String, inhalt As String
        ' The path comes back from the shared picker; the handler stops on the "fehler" sentinel.
        certificate = dateiauswahlpem()
        If certificate <> "fehler" Then

            Dim fs As StreamReader, zeile As String
            fs = New StreamReader(certificate)
            zeile = ""
            ' Each line is appended with a bare line feed, and the last pass appends one more
            ' after ReadLine returns Nothing; for a file with lines "A" and "B", inhalt becomes
            ' "A\nB\n\n".
            Do
                zeile = fs.ReadLine
                inhalt += zeile + vbLf
            Loop Until zeile Is Nothing
            fs.Close()

            If inhalt <> "" Then
                ' The chain array holds only the new certificate, at index 0, and the same text is
                ' passed as the certificate to check with level 1; a result of 0 counts as passed.
                Dim ca(10) As String
                ca(0) = inhalt
                If Main.verify_certchain(ca, inhalt, 1) = 0 Then
                    ' The row name "root_cert" is the key that show_certs and the delete handler
                    ' use for this certificate.
                    dbhandler.writetodb("global_certs", "name, certificate", "root_cert", inhalt)
                    cmd_delete_root.Enabled = True
                    ' The open button stays disabled until the entry is deleted, so each name
                    ' holds at most one row written from this form.
                    cmd_open_root.Enabled = False
                    Call show_certs()
                Else
                    MsgBox(Main.getmsg(61, ""))
                End If
            End If
        End If
    End Sub

    Private Sub cmd_open_ca_Click(sender As Object, e As EventArgs) Handles cmd_open_ca.Click
        Dim certificate As String, inhalt As String
        certificate = dateiauswahlpem()
        If certificate <> "fehler" Then

            Dim fs As StreamReader, zeile As String
            fs = New StreamReader(certificate)
            zeile = ""
            Do
                zeile = fs.ReadLine
                inhalt += zeile + vbLf
            Loop Until zeile Is Nothing
            fs.Close()

            If inhalt <> "" Then
                ' The CA certificate is stored without a check here; its chain is only checked
                ' later in show_certs.
                dbhandler.writetodb("global_certs", "name, certificate", "ca_cert", inhalt)
                cmd_delete_ca.Enabled = True
                cmd_open_ca.Enabled = False
                Call show_certs()
            End If
        End If
    End Sub


    Private Sub cmd_open_sign_Click(sender As Object, e As EventArgs) Handles cmd_open_sign.Click
        Dim certificate As String, inhalt As String
        certificate = dateiauswahlpem()
        If certificate <> "fehler" Then

            Dim fs As StreamReader, zeile As String
            fs = New StreamReader(certificate)
            zeile = ""
            Do
                zeile = fs.ReadLine
                inhalt += zeile + vbLf
            Loop Until zeile Is Nothing
            fs.Close()

            If inhalt <> "" Then
                ' Like the CA certificate, the signer is stored without a check; the key and chain
                ' checks read it back from the database.
                dbhandler.writetodb("global_certs", "name, certificate", "signer_cert", inhalt)
                cmd_delete_sign.Enabled = True
                cmd_open_sign.Enabled = False
                Call show_certs()
            End If
        End If
    End Sub

    Private Sub cmd_open_key_Click(sender As Object, e As EventArgs) Handles cmd_open_key.Click
        Dim certificate As String, inhalt As String
        Dim signer As String

        ' The key can only be checked against a stored signer certificate, so that row is read
        ' first and an empty or "fehler" result ends with message 59.
        signer = dbhandler.readfromdb("global_certs", "name", "signer_cert", "certificate")
        If signer <> "" And signer <> "fehler" Then
            certificate = dateiauswahlpem()

            If certificate <> "fehler" Then
                Dim fs As StreamReader, zeile As String
                fs = New StreamReader(certificate)
                zeile = ""
                Do
                    zeile = fs.ReadLine
                    inhalt += zeile + vbLf
                Loop Until zeile Is Nothing
                fs.Close()

                If inhalt <> "" Then
                    ' A return value of 0 means the key matches the signer; only then is it stored
                    ' as "priv_key".
                    Dim ret = Main.verify_privkey(signer, inhalt)
                    If ret = 0 Then
                        dbhandler.writetodb("global_certs", "name, certificate", "priv_key", inhalt)
                        cmd_delete_key.Enabled = True
                        cmd_open_key.Enabled = False
                        Call show_certs()
                    Else
                        MsgBox(Main.getmsg(60, ""))
                    End If
                End If
            End If
        Else
            MsgBox(Main.getmsg(59, ""))
        End If
    End Sub

    Private Function TextStringToByteArray(ByRef str As String) As Byte()
        ' Encoding.Default uses the system's default code page; the bytes of the PEM text are
        ' passed directly to the X509Certificate2 constructor.
        Dim encoding As Encoding = Encoding.Default
        Return encoding.GetBytes(str)
    End Function

    Private Sub cmd_delete_root_Click(sender As Object, e As EventArgs) Handles cmd_delete_root.Click
        ' The messages 50 to 53 name the item to delete, and 54 is the shared dialog title.
        Dim answer As DialogResult = MessageBox.Show(Main.getmsg(50, ""), Main.getmsg(54, ""), MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If answer = System.Windows.Forms.DialogResult.Yes Then
            dbhandler.deletefromdb("global_certs", "name", "root_cert")
            Me.cmd_delete_root.Enabled = False
            Me.cmd_open_root.Enabled = True
        End If
        ' show_certs runs whether or not the user confirmed, so the form always redraws from the
        ' database.
        Call show_certs()
    End Sub

    Private Sub cmd_delete_ca_Click(sender As Object, e As EventArgs) Handles cmd_delete_ca.Click
        Dim answer As DialogResult = MessageBox.Show(Main.getmsg(51, ""), Main.getmsg(54, ""), MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If answer = System.Windows.Forms.DialogResult.Yes Then
            dbhandler.deletefromdb("global_certs", "name", "ca_cert")
            Me.cmd_delete_ca.Enabled = False
            Me.cmd_open_ca.Enabled = True
        End If
        Call show_certs()
    End Sub

    Private Sub cmd_delete_sign_Click(sender As Object, e As EventArgs) Handles cmd_delete_sign.Click
        Dim answer As DialogResult = MessageBox.Show(Main.getmsg(52, ""), Main.getmsg(54, ""), MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If answer = System.Windows.Forms.DialogResult.Yes Then
            dbhandler.deletefromdb("global_certs", "name", "signer_cert")
            Me.cmd_delete_sign.Enabled = False
            Me.cmd_open_sign.Enabled = True
            ' The key was checked against this signer, so it is removed together with the signer
            ' and both open buttons are enabled again.
            dbhandler.deletefromdb("global_certs", "name", "priv_key")
            Me.cmd_delete_key.Enabled = False
            Me.cmd_open_key.Enabled = True
        End If
        Call show_certs()
    End Sub

    Private Sub cmd_delete_key_Click(sender As Object, e As EventArgs) Handles cmd_delete_key.Click
        Dim answer As DialogResult = MessageBox.Show(Main.getmsg(53, ""), Main.getmsg(54, ""), MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If answer = System.Windows.Forms.DialogResult.Yes Then
            dbhandler.deletefromdb("global_certs", "name", "priv_key")
            Me.cmd_delete_key.Enabled = False
            Me.cmd_open_key.Enabled = True
        End If
        Call show_certs()
    End Sub

    Private Sub certificate_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' The window position is saved on close and restored in certificate_Load; a failure is
            ' only traced and does not stop the close.
            My.Settings.certificatePosition = Me.Location
            My.Settings.Save()
        Catch ex As Exception
            Trace.WriteLine("Fehler: Wo: " & ex.StackTrace & " Was: " & ex.Message)
        End Try
    End Sub

    Private Sub certificate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = My.Settings.certificatePosition

        ' A language value of 0 leaves the designer texts; 1 selects the first language node,
        ' hence the minus one.
        If Main.language > 0 Then
            ChangeLanguage(Main.language - 1)
        End If

        Dim ret As String
        ' ret is a String compared with numbers by implicit conversion; every nonzero code shows a
        ' message and closes the form.
        ret = dbhandler.check_database()
        If ret <> 0 Then
            Select Case ret
                Case 1
                    MsgBox(Main.getmsg(64, ""))
                    Me.Close()
                Case 2
                    Dim answer As DialogResult
                    answer = MessageBox.Show((Main.getmsg(62, "") & vbCrLf & vbCrLf), Main.getmsg(65, ""), MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                    ' With Yes, the database file embedded as the resource "dcpcdb" is written
                    ' next to the program as dcpcdb.s3db; the form closes in both cases.
                    If answer = Windows.Forms.DialogResult.Yes Then
                        ' database file
                        File.WriteAllBytes(Application.StartupPath & "\dcpcdb.s3db", CType(My.Resources.ResourceManager.GetObject("dcpcdb"), Byte()))
                        MsgBox(Main.getmsg(66, ""))
                        Me.Close()
                    Else
                        Me.Close()
                    End If
                Case 3
                    MsgBox(Main.getmsg(64, ""))
                    Me.Close()
                Case 4
                    MsgBox(Main.getmsg(63, ""))
                    Me.Close()
            End Select

            ' Exit Sub keeps show_certs from running against a database that failed the check.
            Me.Close()
            Exit Sub
        End If

        Call show_certs()
    End Sub

    Private Sub show_certs()
        ' Any runtime error skips only the failing statement; for example, a name with fewer than
        ' four comma parts leaves the affected labels showing their placeholder text while the
        ' rest of the form is still filled.
        On Error Resume Next
        Dim rootcert As String
        Dim cacert As String
        Dim signer As String
        Dim privkey As String

        Dim ca() As String
        Dim ret As Integer

        Dim parts() As String
        Dim str As Char() = {" "c}

        ' Resets all labels first, so an item that is missing or fails to parse shows placeholders
        ' rather than old values.
        clear_fields()

        'root cert laden
        rootcert = dbhandler.readfromdb("global_certs", "name", "root_cert", "certificate")
        If rootcert <> "" And rootcert <> "fehler" Then
            Dim cert As New X509Certificate2
            Dim bytes() As Byte
            bytes = TextStringToByteArray(rootcert)
            ' A certificate that cannot be parsed raises an error here, and On Error Resume Next
            ' carries on with the following lines.
            cert = New X509Certificate2(bytes)

            ' The name is split on commas; part 0 is skipped and parts 1 to 3 go into the CN, OU
            ' and O labels, for example "E=a, CN=b, OU=c, O=d" yields "CN=b", "OU=c" and "O=d",
            ' with spaces trimmed.
            parts = Split(cert.Issuer, ",")
            Me.root_cn_from.Text = parts(1).Trim(str)
            Me.root_ou_from.Text = parts(2).Trim(str)
            Me.root_o_from.Text = parts(3).Trim(str)

            parts = Split(cert.Subject, ",")
            Me.root_cn_self.Text = parts(1).Trim(str)
            Me.root_ou_self.Text = parts(2).Trim(str)
            Me.root_o_self.Text = parts(3).Trim(str)

            Me.root_ab.Text = cert.NotBefore
            Me.root_bis.Text = cert.NotAfter

            ' This method only enables buttons; each handler disables its own partner button, so
            ' the pair stays consistent.
            Me.cmd_delete_root.Enabled = True
        Else
            Me.cmd_open_root.Enabled = True
        End If

        'ca cert laden
        cacert = dbhandler.readfromdb("global_certs", "name", "ca_cert", "certificate")
        If cacert <> "" And cacert <> "fehler" Then
            Dim cert_ca As New X509Certificate2
            Dim bytes() As Byte
            bytes = TextStringToByteArray(cacert)
            cert_ca = New X509Certificate2(bytes)

            parts = Split(cert_ca.Issuer, ",")
            Me.ca_cn_from.Text = parts(1).Trim(str)
            Me.ca_ou_from.Text = parts(2).Trim(str)
            Me.ca_o_from.Text = parts(3).Trim(str)

            parts = Split(cert_ca.Subject, ",")
            Me.ca_cn_self.Text = parts(1).Trim(str)
            Me.ca_ou_self.Text = parts(2).Trim(str)
            Me.ca_o_self.Text = parts(3).Trim(str)

            Me.ca_ab.Text = cert_ca.NotBefore
            Me.ca_bis.Text = cert_ca.NotAfter

            Me.cmd_delete_ca.Enabled = True

        Else
            Me.cmd_open_ca.Enabled = True
        End If

        'signer cert laden
        signer = dbhandler.readfromdb("global_certs", "name", "signer_cert", "certificate")
        If signer <> "" And signer <> "fehler" Then
            Dim cert_sign As New X509Certificate2
            Dim bytes() As Byte
            bytes = TextStringToByteArray(signer)
            cert_sign = New X509Certificate2(bytes)

            parts = Split(cert_sign.Issuer, ",")
            Me.sign_cn_from.Text = parts(1).Trim(str)
            Me.sign_ou_from.Text = parts(2).Trim(str)
            Me.sign_o_from.Text = parts(3).Trim(str)

            parts = Split(cert_sign.Subject, ",")
            Me.sign_cn_self.Text = parts(1).Trim(str)
            Me.sign_ou_self.Text = parts(2).Trim(str)
            Me.sign_o_self.Text = parts(3).Trim(str)

            Me.sign_ab.Text = cert_sign.NotBefore
            Me.sign_bis.Text = cert_sign.NotAfter

            Me.cmd_delete_sign.Enabled = True
        Else
            Me.cmd_open_sign.Enabled = True
        End If

        'key laden
        privkey = dbhandler.readfromdb("global_certs", "name", "priv_key", "certificate")
        If privkey <> "" And privkey <> "fehler" Then
            ' signer is the value read above and may be empty or "fehler" when no signer is
            ' stored; any nonzero result marks the key as not valid.
            If Main.verify_privkey(signer, privkey) = 0 Then
                Me.key_ok.Text = Main.getmsg(57, "")
                Me.cmd_delete_key.Enabled = True
            Else
                Me.key_ok.Text = Main.getmsg(58, "")
                Me.cmd_open_key.Enabled = True
            End If
        Else
            Me.key_ok.Text = Main.getmsg(58, "")
            Me.cmd_open_key.Enabled = True
        End If

        'Zertifikatskette prüfen
        ReDim ca(10)
        ' This starting value is overwritten by the first chain check below.
        ret = 1
        ' Slot 0 holds the root and slot 1 the CA; slots 2 to 10 stay Nothing.
        ca(0) = rootcert
        'CA und signer cert prüfen
        ca(1) = cacert
        ' The CA certificate is checked at level 1 against the array, and the signer at level 2
        ' with the CA already in slot 1.
        ret = Main.verify_certchain(ca, cacert, 1)

        'signer cert prüfen
        ret = ret + Main.verify_certchain(ca, signer, 2)

        ' The two results are added, and the ok image appears only when their sum is 0.
        If ret = 0 Then
            Me.chain_chk.Image = My.Resources.pic_ok
        Else
            Me.chain_chk.Image = My.Resources.pic_nok
        End If
    End Sub

    ''' <summary>
    ''' Restores the placeholder texts of all three certificate groups; key_ok is not touched here
    ''' because show_certs sets it in every branch.
    ''' </summary>
    Private Sub clear_fields()
        Me.root_cn_from.Text = "CN ="
        Me.root_ou_from.Text = "OU ="
        Me.root_o_from.Text = "O ="

        Me.root_cn_self.Text = "CN ="
        Me.root_ou_self.Text = "OU ="
        Me.root_o_self.Text = "O ="

        Me.root_ab.Text = "<>"
        Me.root_bis.Text = "<>"

        Me.ca_cn_from.Text = "CN ="
        Me.ca_ou_from.Text = "OU ="
        Me.ca_o_from.Text = "O ="

        Me.ca_cn_self.Text = "CN ="
        Me.ca_ou_self.Text = "OU ="
        Me.ca_o_self.Text = "O ="

        Me.ca_ab.Text = "<>"
        Me.ca_bis.Text = "<>"

        Me.sign_cn_from.Text = "CN ="
        Me.sign_ou_from.Text = "OU ="
        Me.sign_o_from.Text = "O ="

        Me.sign_cn_self.Text = "CN ="
        Me.sign_ou_self.Text = "OU ="
        Me.sign_o_self.Text = "O ="

        Me.sign_ab.Text = "<>"
        Me.sign_bis.Text = "<>"

    End Sub

    Private Sub ChangeLanguage(ByVal lang As Integer)
        Dim xmlCfg As New Xml.XmlDocument
        ' With no resolver, the XML loader does not fetch external resources that the file refers
        ' to.
        xmlCfg.XmlResolver = Nothing

        xmlCfg.Load(Application.StartupPath & "\dcpclanguage.xml")

        Dim i As Integer = 0
        ' Each child of the selected language node holds one text: the element name is a control
        ' name and the inner text is its new caption.
        For i = 0 To xmlCfg.DocumentElement.ChildNodes.Item(lang).ChildNodes.Count - 1
            Dim ctrl As Control
            Dim control_root As Control
            Dim control_ca As Control
            Dim control_signer As Control
            Dim control_key As Control


            ' The form's own controls and the direct children of the four group boxes are
            ' searched; controls nested deeper keep their texts.
            For Each ctrl In Me.Controls
                If ctrl.Name = xmlCfg.DocumentElement.ChildNodes.Item(lang).ChildNodes.Item(i).Name Then
                    ctrl.Text = xmlCfg.DocumentElement.ChildNodes.Item(lang).ChildNodes.Item(i).InnerText
                End If
            Next

            For Each control_root In Me.root_box.Controls
                If control_root.Name = xmlCfg.DocumentElement.ChildNodes.Item(lang).ChildNodes.Item(i).Name Then
                    control_root.Text = xmlCfg.DocumentElement.ChildNodes.Item(lang).ChildNodes.Item(i).InnerText
                End If
            Next
            For Each control_ca In Me.ca_box.Controls
                If control_ca.Name = xmlCfg.DocumentElement.ChildNodes.Item(lang).ChildNodes.Item(i).Name Then
                    control_ca.Text = xmlCfg.DocumentElement.ChildNodes.Item(lang).ChildNodes.Item(i).InnerText
                End If
            Next
            For Each control_signer In Me.signer_box.Controls
                If control_signer.Name = xmlCfg.DocumentElement.ChildNodes.Item(lang).ChildNodes.Item(i).Name Then
                    control_signer.Text = xmlCfg.DocumentElement.ChildNodes.Item(lang).ChildNodes.Item(i).InnerText
                End If
            Next
            For Each control_key In Me.key_box.Controls
                If control_key.Name = xmlCfg.DocumentElement.ChildNodes.Item(lang).ChildNodes.Item(i).Name Then
                    control_key.Text = xmlCfg.DocumentElement.ChildNodes.Item(lang).ChildNodes.Item(i).InnerText
                End If
            Next
            ' An element named like the form itself sets the window title.
            If xmlCfg.DocumentElement.ChildNodes.Item(lang).ChildNodes.Item(i).Name = Me.Name Then
                Me.Text = xmlCfg.DocumentElement.ChildNodes.Item(lang).ChildNodes.Item(i).InnerText
            End If
        Next

    End Sub
End Class
