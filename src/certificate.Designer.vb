<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class certificate
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(certificate))
        Me.Label1_cert = New System.Windows.Forms.Label()
        Me.cmd_close = New System.Windows.Forms.Button()
        Me.cmd_open_root = New System.Windows.Forms.Button()
        Me.Label2_cert = New System.Windows.Forms.Label()
        Me.cmd_delete_root = New System.Windows.Forms.Button()
        Me.Label3_cert = New System.Windows.Forms.Label()
        Me.Label4_cert = New System.Windows.Forms.Label()
        Me.root_box = New System.Windows.Forms.GroupBox()
        Me.Label6_cert = New System.Windows.Forms.Label()
        Me.Label5_cert = New System.Windows.Forms.Label()
        Me.root_bis = New System.Windows.Forms.Label()
        Me.root_ab = New System.Windows.Forms.Label()
        Me.root_o_from = New System.Windows.Forms.Label()
        Me.root_ou_from = New System.Windows.Forms.Label()
        Me.root_cn_from = New System.Windows.Forms.Label()
        Me.root_o_self = New System.Windows.Forms.Label()
        Me.root_ou_self = New System.Windows.Forms.Label()
        Me.root_cn_self = New System.Windows.Forms.Label()
        Me.ca_box = New System.Windows.Forms.GroupBox()
        Me.Label10_cert = New System.Windows.Forms.Label()
        Me.Label9_cert = New System.Windows.Forms.Label()
        Me.ca_bis = New System.Windows.Forms.Label()
        Me.ca_ab = New System.Windows.Forms.Label()
        Me.ca_o_from = New System.Windows.Forms.Label()
        Me.ca_ou_from = New System.Windows.Forms.Label()
        Me.ca_cn_from = New System.Windows.Forms.Label()
        Me.ca_o_self = New System.Windows.Forms.Label()
        Me.ca_ou_self = New System.Windows.Forms.Label()
        Me.ca_cn_self = New System.Windows.Forms.Label()
        Me.Label8_cert = New System.Windows.Forms.Label()
        Me.cmd_delete_ca = New System.Windows.Forms.Button()
        Me.Label7_cert = New System.Windows.Forms.Label()
        Me.cmd_open_ca = New System.Windows.Forms.Button()
        Me.signer_box = New System.Windows.Forms.GroupBox()
        Me.Label14_cert = New System.Windows.Forms.Label()
        Me.Label13_cert = New System.Windows.Forms.Label()
        Me.sign_bis = New System.Windows.Forms.Label()
        Me.sign_ab = New System.Windows.Forms.Label()
        Me.sign_o_from = New System.Windows.Forms.Label()
        Me.sign_ou_from = New System.Windows.Forms.Label()
        Me.sign_cn_from = New System.Windows.Forms.Label()
        Me.sign_o_self = New System.Windows.Forms.Label()
        Me.sign_ou_self = New System.Windows.Forms.Label()
        Me.sign_cn_self = New System.Windows.Forms.Label()
        Me.Label12_cert = New System.Windows.Forms.Label()
        Me.cmd_delete_sign = New System.Windows.Forms.Button()
        Me.Label11_cert = New System.Windows.Forms.Label()
        Me.cmd_open_sign = New System.Windows.Forms.Button()
        Me.key_box = New System.Windows.Forms.GroupBox()
        Me.key_ok = New System.Windows.Forms.Label()
        Me.cmd_delete_key = New System.Windows.Forms.Button()
        Me.cmd_open_key = New System.Windows.Forms.Button()
        Me.Label16_cert = New System.Windows.Forms.Label()
        Me.chain_chk = New System.Windows.Forms.PictureBox()
        Me.root_box.SuspendLayout()
        Me.ca_box.SuspendLayout()
        Me.signer_box.SuspendLayout()
        Me.key_box.SuspendLayout()
        CType(Me.chain_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1_cert
        '
        Me.Label1_cert.AutoSize = True
        Me.Label1_cert.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_cert.Location = New System.Drawing.Point(12, 9)
        Me.Label1_cert.Name = "Label1_cert"
        Me.Label1_cert.Size = New System.Drawing.Size(272, 13)
        Me.Label1_cert.TabIndex = 0
        Me.Label1_cert.Text = "Zertifikate zum signieren von DCPs und KDMs."
        '
        'cmd_close
        '
        Me.cmd_close.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_close.Location = New System.Drawing.Point(465, 435)
        Me.cmd_close.Name = "cmd_close"
        Me.cmd_close.Size = New System.Drawing.Size(79, 27)
        Me.cmd_close.TabIndex = 4
        Me.cmd_close.Text = "Schließen"
        Me.cmd_close.UseVisualStyleBackColor = True
        '
        'cmd_open_root
        '
        Me.cmd_open_root.Enabled = False
        Me.cmd_open_root.Image = CType(resources.GetObject("cmd_open_root.Image"), System.Drawing.Image)
        Me.cmd_open_root.Location = New System.Drawing.Point(496, 75)
        Me.cmd_open_root.Name = "cmd_open_root"
        Me.cmd_open_root.Size = New System.Drawing.Size(27, 26)
        Me.cmd_open_root.TabIndex = 6
        Me.cmd_open_root.UseVisualStyleBackColor = True
        '
        'Label2_cert
        '
        Me.Label2_cert.AutoSize = True
        Me.Label2_cert.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2_cert.Location = New System.Drawing.Point(12, 22)
        Me.Label2_cert.Name = "Label2_cert"
        Me.Label2_cert.Size = New System.Drawing.Size(282, 13)
        Me.Label2_cert.TabIndex = 7
        Me.Label2_cert.Text = "Die Zertifikate müssen im PEM Format vorliegen."
        '
        'cmd_delete_root
        '
        Me.cmd_delete_root.Enabled = False
        Me.cmd_delete_root.Image = My.Resources.Resources.pic_nok
        Me.cmd_delete_root.Location = New System.Drawing.Point(464, 75)
        Me.cmd_delete_root.Name = "cmd_delete_root"
        Me.cmd_delete_root.Size = New System.Drawing.Size(26, 26)
        Me.cmd_delete_root.TabIndex = 8
        Me.cmd_delete_root.UseVisualStyleBackColor = True
        '
        'Label3_cert
        '
        Me.Label3_cert.AutoSize = True
        Me.Label3_cert.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3_cert.Location = New System.Drawing.Point(6, 16)
        Me.Label3_cert.MaximumSize = New System.Drawing.Size(68, 13)
        Me.Label3_cert.MinimumSize = New System.Drawing.Size(68, 13)
        Me.Label3_cert.Name = "Label3_cert"
        Me.Label3_cert.Size = New System.Drawing.Size(68, 13)
        Me.Label3_cert.TabIndex = 11
        Me.Label3_cert.Text = "Antragsteller:"
        Me.Label3_cert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4_cert
        '
        Me.Label4_cert.AutoSize = True
        Me.Label4_cert.Location = New System.Drawing.Point(6, 55)
        Me.Label4_cert.MaximumSize = New System.Drawing.Size(68, 13)
        Me.Label4_cert.MinimumSize = New System.Drawing.Size(68, 13)
        Me.Label4_cert.Name = "Label4_cert"
        Me.Label4_cert.Size = New System.Drawing.Size(68, 13)
        Me.Label4_cert.TabIndex = 12
        Me.Label4_cert.Text = "Aussteller:"
        Me.Label4_cert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'root_box
        '
        Me.root_box.Controls.Add(Me.Label6_cert)
        Me.root_box.Controls.Add(Me.Label5_cert)
        Me.root_box.Controls.Add(Me.root_bis)
        Me.root_box.Controls.Add(Me.root_ab)
        Me.root_box.Controls.Add(Me.root_o_from)
        Me.root_box.Controls.Add(Me.root_ou_from)
        Me.root_box.Controls.Add(Me.root_cn_from)
        Me.root_box.Controls.Add(Me.root_o_self)
        Me.root_box.Controls.Add(Me.root_ou_self)
        Me.root_box.Controls.Add(Me.root_cn_self)
        Me.root_box.Controls.Add(Me.Label4_cert)
        Me.root_box.Controls.Add(Me.cmd_delete_root)
        Me.root_box.Controls.Add(Me.Label3_cert)
        Me.root_box.Controls.Add(Me.cmd_open_root)
        Me.root_box.Location = New System.Drawing.Point(15, 47)
        Me.root_box.Name = "root_box"
        Me.root_box.Size = New System.Drawing.Size(529, 107)
        Me.root_box.TabIndex = 13
        Me.root_box.TabStop = False
        Me.root_box.Text = "Root Zertifikat:"
        '
        'Label6_cert
        '
        Me.Label6_cert.AutoSize = True
        Me.Label6_cert.Location = New System.Drawing.Point(348, 45)
        Me.Label6_cert.MaximumSize = New System.Drawing.Size(68, 13)
        Me.Label6_cert.MinimumSize = New System.Drawing.Size(68, 13)
        Me.Label6_cert.Name = "Label6_cert"
        Me.Label6_cert.Size = New System.Drawing.Size(68, 13)
        Me.Label6_cert.TabIndex = 14
        Me.Label6_cert.Text = "Gültig bis:"
        Me.Label6_cert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5_cert
        '
        Me.Label5_cert.AutoSize = True
        Me.Label5_cert.Location = New System.Drawing.Point(348, 16)
        Me.Label5_cert.MaximumSize = New System.Drawing.Size(68, 13)
        Me.Label5_cert.MinimumSize = New System.Drawing.Size(68, 13)
        Me.Label5_cert.Name = "Label5_cert"
        Me.Label5_cert.Size = New System.Drawing.Size(68, 13)
        Me.Label5_cert.TabIndex = 13
        Me.Label5_cert.Text = "Gültig ab:"
        Me.Label5_cert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'root_bis
        '
        Me.root_bis.AutoSize = True
        Me.root_bis.Location = New System.Drawing.Point(420, 45)
        Me.root_bis.Name = "root_bis"
        Me.root_bis.Size = New System.Drawing.Size(19, 13)
        Me.root_bis.TabIndex = 22
        Me.root_bis.Text = "<>"
        '
        'root_ab
        '
        Me.root_ab.AutoSize = True
        Me.root_ab.Location = New System.Drawing.Point(420, 16)
        Me.root_ab.Name = "root_ab"
        Me.root_ab.Size = New System.Drawing.Size(19, 13)
        Me.root_ab.TabIndex = 21
        Me.root_ab.Text = "<>"
        '
        'root_o_from
        '
        Me.root_o_from.AutoSize = True
        Me.root_o_from.Location = New System.Drawing.Point(80, 81)
        Me.root_o_from.Name = "root_o_from"
        Me.root_o_from.Size = New System.Drawing.Size(24, 13)
        Me.root_o_from.TabIndex = 20
        Me.root_o_from.Text = "O ="
        '
        'root_ou_from
        '
        Me.root_ou_from.AutoSize = True
        Me.root_ou_from.Location = New System.Drawing.Point(80, 68)
        Me.root_ou_from.Name = "root_ou_from"
        Me.root_ou_from.Size = New System.Drawing.Size(32, 13)
        Me.root_ou_from.TabIndex = 19
        Me.root_ou_from.Text = "OU ="
        '
        'root_cn_from
        '
        Me.root_cn_from.AutoSize = True
        Me.root_cn_from.Location = New System.Drawing.Point(80, 55)
        Me.root_cn_from.Name = "root_cn_from"
        Me.root_cn_from.Size = New System.Drawing.Size(31, 13)
        Me.root_cn_from.TabIndex = 18
        Me.root_cn_from.Text = "CN ="
        '
        'root_o_self
        '
        Me.root_o_self.AutoSize = True
        Me.root_o_self.Location = New System.Drawing.Point(80, 42)
        Me.root_o_self.Name = "root_o_self"
        Me.root_o_self.Size = New System.Drawing.Size(24, 13)
        Me.root_o_self.TabIndex = 17
        Me.root_o_self.Text = "O ="
        '
        'root_ou_self
        '
        Me.root_ou_self.AutoSize = True
        Me.root_ou_self.Location = New System.Drawing.Point(80, 29)
        Me.root_ou_self.Name = "root_ou_self"
        Me.root_ou_self.Size = New System.Drawing.Size(32, 13)
        Me.root_ou_self.TabIndex = 16
        Me.root_ou_self.Text = "OU ="
        '
        'root_cn_self
        '
        Me.root_cn_self.AutoSize = True
        Me.root_cn_self.Location = New System.Drawing.Point(80, 16)
        Me.root_cn_self.Name = "root_cn_self"
        Me.root_cn_self.Size = New System.Drawing.Size(31, 13)
        Me.root_cn_self.TabIndex = 15
        Me.root_cn_self.Text = "CN ="
        '
        'ca_box
        '
        Me.ca_box.Controls.Add(Me.Label10_cert)
        Me.ca_box.Controls.Add(Me.Label9_cert)
        Me.ca_box.Controls.Add(Me.ca_bis)
        Me.ca_box.Controls.Add(Me.ca_ab)
        Me.ca_box.Controls.Add(Me.ca_o_from)
        Me.ca_box.Controls.Add(Me.ca_ou_from)
        Me.ca_box.Controls.Add(Me.ca_cn_from)
        Me.ca_box.Controls.Add(Me.ca_o_self)
        Me.ca_box.Controls.Add(Me.ca_ou_self)
        Me.ca_box.Controls.Add(Me.ca_cn_self)
        Me.ca_box.Controls.Add(Me.Label8_cert)
        Me.ca_box.Controls.Add(Me.cmd_delete_ca)
        Me.ca_box.Controls.Add(Me.Label7_cert)
        Me.ca_box.Controls.Add(Me.cmd_open_ca)
        Me.ca_box.Location = New System.Drawing.Point(15, 160)
        Me.ca_box.Name = "ca_box"
        Me.ca_box.Size = New System.Drawing.Size(529, 107)
        Me.ca_box.TabIndex = 14
        Me.ca_box.TabStop = False
        Me.ca_box.Text = "CA Zertifikat:"
        '
        'Label10_cert
        '
        Me.Label10_cert.AutoSize = True
        Me.Label10_cert.Location = New System.Drawing.Point(348, 45)
        Me.Label10_cert.MaximumSize = New System.Drawing.Size(68, 13)
        Me.Label10_cert.MinimumSize = New System.Drawing.Size(68, 13)
        Me.Label10_cert.Name = "Label10_cert"
        Me.Label10_cert.Size = New System.Drawing.Size(68, 13)
        Me.Label10_cert.TabIndex = 28
        Me.Label10_cert.Text = "Gültig bis:"
        Me.Label10_cert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9_cert
        '
        Me.Label9_cert.AutoSize = True
        Me.Label9_cert.Location = New System.Drawing.Point(348, 16)
        Me.Label9_cert.MaximumSize = New System.Drawing.Size(68, 13)
        Me.Label9_cert.MinimumSize = New System.Drawing.Size(68, 13)
        Me.Label9_cert.Name = "Label9_cert"
        Me.Label9_cert.Size = New System.Drawing.Size(68, 13)
        Me.Label9_cert.TabIndex = 27
        Me.Label9_cert.Text = "Gültig ab:"
        Me.Label9_cert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ca_bis
        '
        Me.ca_bis.AutoSize = True
        Me.ca_bis.Location = New System.Drawing.Point(420, 45)
        Me.ca_bis.Name = "ca_bis"
        Me.ca_bis.Size = New System.Drawing.Size(19, 13)
        Me.ca_bis.TabIndex = 36
        Me.ca_bis.Text = "<>"
        '
        'ca_ab
        '
        Me.ca_ab.AutoSize = True
        Me.ca_ab.Location = New System.Drawing.Point(420, 16)
        Me.ca_ab.Name = "ca_ab"
        Me.ca_ab.Size = New System.Drawing.Size(19, 13)
        Me.ca_ab.TabIndex = 35
        Me.ca_ab.Text = "<>"
        '
        'ca_o_from
        '
        Me.ca_o_from.AutoSize = True
        Me.ca_o_from.Location = New System.Drawing.Point(80, 81)
        Me.ca_o_from.Name = "ca_o_from"
        Me.ca_o_from.Size = New System.Drawing.Size(24, 13)
        Me.ca_o_from.TabIndex = 34
        Me.ca_o_from.Text = "O ="
        '
        'ca_ou_from
        '
        Me.ca_ou_from.AutoSize = True
        Me.ca_ou_from.Location = New System.Drawing.Point(80, 68)
        Me.ca_ou_from.Name = "ca_ou_from"
        Me.ca_ou_from.Size = New System.Drawing.Size(32, 13)
        Me.ca_ou_from.TabIndex = 33
        Me.ca_ou_from.Text = "OU ="
        '
        'ca_cn_from
        '
        Me.ca_cn_from.AutoSize = True
        Me.ca_cn_from.Location = New System.Drawing.Point(80, 55)
        Me.ca_cn_from.Name = "ca_cn_from"
        Me.ca_cn_from.Size = New System.Drawing.Size(31, 13)
        Me.ca_cn_from.TabIndex = 32
        Me.ca_cn_from.Text = "CN ="
        '
        'ca_o_self
        '
        Me.ca_o_self.AutoSize = True
        Me.ca_o_self.Location = New System.Drawing.Point(80, 42)
        Me.ca_o_self.Name = "ca_o_self"
        Me.ca_o_self.Size = New System.Drawing.Size(24, 13)
        Me.ca_o_self.TabIndex = 31
        Me.ca_o_self.Text = "O ="
        '
        'ca_ou_self
        '
        Me.ca_ou_self.AutoSize = True
        Me.ca_ou_self.Location = New System.Drawing.Point(80, 29)
        Me.ca_ou_self.Name = "ca_ou_self"
        Me.ca_ou_self.Size = New System.Drawing.Size(32, 13)
        Me.ca_ou_self.TabIndex = 30
        Me.ca_ou_self.Text = "OU ="
        '
        'ca_cn_self
        '
        Me.ca_cn_self.AutoSize = True
        Me.ca_cn_self.Location = New System.Drawing.Point(80, 16)
        Me.ca_cn_self.Name = "ca_cn_self"
        Me.ca_cn_self.Size = New System.Drawing.Size(31, 13)
        Me.ca_cn_self.TabIndex = 29
        Me.ca_cn_self.Text = "CN ="
        '
        'Label8_cert
        '
        Me.Label8_cert.AutoSize = True
        Me.Label8_cert.Location = New System.Drawing.Point(6, 55)
        Me.Label8_cert.MaximumSize = New System.Drawing.Size(68, 13)
        Me.Label8_cert.MinimumSize = New System.Drawing.Size(68, 13)
        Me.Label8_cert.Name = "Label8_cert"
        Me.Label8_cert.Size = New System.Drawing.Size(68, 13)
        Me.Label8_cert.TabIndex = 26
        Me.Label8_cert.Text = "Aussteller:"
        Me.Label8_cert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmd_delete_ca
        '
        Me.cmd_delete_ca.Enabled = False
        Me.cmd_delete_ca.Image = My.Resources.Resources.pic_nok
        Me.cmd_delete_ca.Location = New System.Drawing.Point(464, 75)
        Me.cmd_delete_ca.Name = "cmd_delete_ca"
        Me.cmd_delete_ca.Size = New System.Drawing.Size(26, 26)
        Me.cmd_delete_ca.TabIndex = 24
        Me.cmd_delete_ca.UseVisualStyleBackColor = True
        '
        'Label7_cert
        '
        Me.Label7_cert.AutoSize = True
        Me.Label7_cert.Location = New System.Drawing.Point(6, 16)
        Me.Label7_cert.MaximumSize = New System.Drawing.Size(68, 13)
        Me.Label7_cert.MinimumSize = New System.Drawing.Size(68, 13)
        Me.Label7_cert.Name = "Label7_cert"
        Me.Label7_cert.Size = New System.Drawing.Size(68, 13)
        Me.Label7_cert.TabIndex = 25
        Me.Label7_cert.Text = "Antragsteller:"
        Me.Label7_cert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmd_open_ca
        '
        Me.cmd_open_ca.Enabled = False
        Me.cmd_open_ca.Image = CType(resources.GetObject("cmd_open_ca.Image"), System.Drawing.Image)
        Me.cmd_open_ca.Location = New System.Drawing.Point(496, 75)
        Me.cmd_open_ca.Name = "cmd_open_ca"
        Me.cmd_open_ca.Size = New System.Drawing.Size(27, 26)
        Me.cmd_open_ca.TabIndex = 23
        Me.cmd_open_ca.UseVisualStyleBackColor = True
        '
        'signer_box
        '
        Me.signer_box.Controls.Add(Me.Label14_cert)
        Me.signer_box.Controls.Add(Me.Label13_cert)
        Me.signer_box.Controls.Add(Me.sign_bis)
        Me.signer_box.Controls.Add(Me.sign_ab)
        Me.signer_box.Controls.Add(Me.sign_o_from)
        Me.signer_box.Controls.Add(Me.sign_ou_from)
        Me.signer_box.Controls.Add(Me.sign_cn_from)
        Me.signer_box.Controls.Add(Me.sign_o_self)
        Me.signer_box.Controls.Add(Me.sign_ou_self)
        Me.signer_box.Controls.Add(Me.sign_cn_self)
        Me.signer_box.Controls.Add(Me.Label12_cert)
        Me.signer_box.Controls.Add(Me.cmd_delete_sign)
        Me.signer_box.Controls.Add(Me.Label11_cert)
        Me.signer_box.Controls.Add(Me.cmd_open_sign)
        Me.signer_box.Location = New System.Drawing.Point(15, 273)
        Me.signer_box.Name = "signer_box"
        Me.signer_box.Size = New System.Drawing.Size(529, 107)
        Me.signer_box.TabIndex = 15
        Me.signer_box.TabStop = False
        Me.signer_box.Text = "Inhaber Zertifikat:"
        '
        'Label14_cert
        '
        Me.Label14_cert.AutoSize = True
        Me.Label14_cert.Location = New System.Drawing.Point(348, 46)
        Me.Label14_cert.MaximumSize = New System.Drawing.Size(68, 13)
        Me.Label14_cert.MinimumSize = New System.Drawing.Size(68, 13)
        Me.Label14_cert.Name = "Label14_cert"
        Me.Label14_cert.Size = New System.Drawing.Size(68, 13)
        Me.Label14_cert.TabIndex = 28
        Me.Label14_cert.Text = "Gültig bis:"
        Me.Label14_cert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13_cert
        '
        Me.Label13_cert.AutoSize = True
        Me.Label13_cert.Location = New System.Drawing.Point(348, 17)
        Me.Label13_cert.MaximumSize = New System.Drawing.Size(68, 13)
        Me.Label13_cert.MinimumSize = New System.Drawing.Size(68, 13)
        Me.Label13_cert.Name = "Label13_cert"
        Me.Label13_cert.Size = New System.Drawing.Size(68, 13)
        Me.Label13_cert.TabIndex = 27
        Me.Label13_cert.Text = "Gültig ab:"
        Me.Label13_cert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'sign_bis
        '
        Me.sign_bis.AutoSize = True
        Me.sign_bis.Location = New System.Drawing.Point(420, 46)
        Me.sign_bis.Name = "sign_bis"
        Me.sign_bis.Size = New System.Drawing.Size(19, 13)
        Me.sign_bis.TabIndex = 36
        Me.sign_bis.Text = "<>"
        '
        'sign_ab
        '
        Me.sign_ab.AutoSize = True
        Me.sign_ab.Location = New System.Drawing.Point(420, 17)
        Me.sign_ab.Name = "sign_ab"
        Me.sign_ab.Size = New System.Drawing.Size(19, 13)
        Me.sign_ab.TabIndex = 35
        Me.sign_ab.Text = "<>"
        '
        'sign_o_from
        '
        Me.sign_o_from.AutoSize = True
        Me.sign_o_from.Location = New System.Drawing.Point(80, 82)
        Me.sign_o_from.Name = "sign_o_from"
        Me.sign_o_from.Size = New System.Drawing.Size(24, 13)
        Me.sign_o_from.TabIndex = 34
        Me.sign_o_from.Text = "O ="
        '
        'sign_ou_from
        '
        Me.sign_ou_from.AutoSize = True
        Me.sign_ou_from.Location = New System.Drawing.Point(80, 69)
        Me.sign_ou_from.Name = "sign_ou_from"
        Me.sign_ou_from.Size = New System.Drawing.Size(32, 13)
        Me.sign_ou_from.TabIndex = 33
        Me.sign_ou_from.Text = "OU ="
        '
        'sign_cn_from
        '
        Me.sign_cn_from.AutoSize = True
        Me.sign_cn_from.Location = New System.Drawing.Point(80, 56)
        Me.sign_cn_from.Name = "sign_cn_from"
        Me.sign_cn_from.Size = New System.Drawing.Size(31, 13)
        Me.sign_cn_from.TabIndex = 32
        Me.sign_cn_from.Text = "CN ="
        '
        'sign_o_self
        '
        Me.sign_o_self.AutoSize = True
        Me.sign_o_self.Location = New System.Drawing.Point(80, 43)
        Me.sign_o_self.Name = "sign_o_self"
        Me.sign_o_self.Size = New System.Drawing.Size(24, 13)
        Me.sign_o_self.TabIndex = 31
        Me.sign_o_self.Text = "O ="
        '
        'sign_ou_self
        '
        Me.sign_ou_self.AutoSize = True
        Me.sign_ou_self.Location = New System.Drawing.Point(80, 30)
        Me.sign_ou_self.Name = "sign_ou_self"
        Me.sign_ou_self.Size = New System.Drawing.Size(32, 13)
        Me.sign_ou_self.TabIndex = 30
        Me.sign_ou_self.Text = "OU ="
        '
        'sign_cn_self
        '
        Me.sign_cn_self.AutoSize = True
        Me.sign_cn_self.Location = New System.Drawing.Point(80, 17)
        Me.sign_cn_self.Name = "sign_cn_self"
        Me.sign_cn_self.Size = New System.Drawing.Size(31, 13)
        Me.sign_cn_self.TabIndex = 29
        Me.sign_cn_self.Text = "CN ="
        '
        'Label12_cert
        '
        Me.Label12_cert.AutoSize = True
        Me.Label12_cert.Location = New System.Drawing.Point(6, 56)
        Me.Label12_cert.MaximumSize = New System.Drawing.Size(68, 13)
        Me.Label12_cert.MinimumSize = New System.Drawing.Size(68, 13)
        Me.Label12_cert.Name = "Label12_cert"
        Me.Label12_cert.Size = New System.Drawing.Size(68, 13)
        Me.Label12_cert.TabIndex = 26
        Me.Label12_cert.Text = "Aussteller:"
        Me.Label12_cert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmd_delete_sign
        '
        Me.cmd_delete_sign.Enabled = False
        Me.cmd_delete_sign.Image = My.Resources.Resources.pic_nok
        Me.cmd_delete_sign.Location = New System.Drawing.Point(464, 75)
        Me.cmd_delete_sign.Name = "cmd_delete_sign"
        Me.cmd_delete_sign.Size = New System.Drawing.Size(26, 26)
        Me.cmd_delete_sign.TabIndex = 24
        Me.cmd_delete_sign.UseVisualStyleBackColor = True
        '
        'Label11_cert
        '
        Me.Label11_cert.AutoSize = True
        Me.Label11_cert.Location = New System.Drawing.Point(6, 17)
        Me.Label11_cert.MaximumSize = New System.Drawing.Size(68, 13)
        Me.Label11_cert.MinimumSize = New System.Drawing.Size(68, 13)
        Me.Label11_cert.Name = "Label11_cert"
        Me.Label11_cert.Size = New System.Drawing.Size(68, 13)
        Me.Label11_cert.TabIndex = 25
        Me.Label11_cert.Text = "Antragsteller:"
        Me.Label11_cert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmd_open_sign
        '
        Me.cmd_open_sign.Enabled = False
        Me.cmd_open_sign.Image = CType(resources.GetObject("cmd_open_sign.Image"), System.Drawing.Image)
        Me.cmd_open_sign.Location = New System.Drawing.Point(496, 75)
        Me.cmd_open_sign.Name = "cmd_open_sign"
        Me.cmd_open_sign.Size = New System.Drawing.Size(27, 26)
        Me.cmd_open_sign.TabIndex = 23
        Me.cmd_open_sign.UseVisualStyleBackColor = True
        '
        'key_box
        '
        Me.key_box.Controls.Add(Me.key_ok)
        Me.key_box.Controls.Add(Me.cmd_delete_key)
        Me.key_box.Controls.Add(Me.cmd_open_key)
        Me.key_box.Location = New System.Drawing.Point(15, 386)
        Me.key_box.Name = "key_box"
        Me.key_box.Size = New System.Drawing.Size(529, 43)
        Me.key_box.TabIndex = 17
        Me.key_box.TabStop = False
        Me.key_box.Text = "Privater Schlüssel:"
        '
        'key_ok
        '
        Me.key_ok.AutoSize = True
        Me.key_ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key_ok.Location = New System.Drawing.Point(8, 18)
        Me.key_ok.Name = "key_ok"
        Me.key_ok.Size = New System.Drawing.Size(55, 13)
        Me.key_ok.TabIndex = 27
        Me.key_ok.Text = "key_info"
        '
        'cmd_delete_key
        '
        Me.cmd_delete_key.Enabled = False
        Me.cmd_delete_key.Image = My.Resources.Resources.pic_nok
        Me.cmd_delete_key.Location = New System.Drawing.Point(464, 11)
        Me.cmd_delete_key.Name = "cmd_delete_key"
        Me.cmd_delete_key.Size = New System.Drawing.Size(26, 26)
        Me.cmd_delete_key.TabIndex = 26
        Me.cmd_delete_key.UseVisualStyleBackColor = True
        '
        'cmd_open_key
        '
        Me.cmd_open_key.Enabled = False
        Me.cmd_open_key.Image = CType(resources.GetObject("cmd_open_key.Image"), System.Drawing.Image)
        Me.cmd_open_key.Location = New System.Drawing.Point(496, 11)
        Me.cmd_open_key.Name = "cmd_open_key"
        Me.cmd_open_key.Size = New System.Drawing.Size(27, 26)
        Me.cmd_open_key.TabIndex = 25
        Me.cmd_open_key.UseVisualStyleBackColor = True
        '
        'Label16_cert
        '
        Me.Label16_cert.AutoSize = True
        Me.Label16_cert.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16_cert.Location = New System.Drawing.Point(13, 442)
        Me.Label16_cert.MinimumSize = New System.Drawing.Size(220, 13)
        Me.Label16_cert.Name = "Label16_cert"
        Me.Label16_cert.Size = New System.Drawing.Size(220, 13)
        Me.Label16_cert.TabIndex = 18
        Me.Label16_cert.Text = "Gültigkeit der Zertifikatskette:"
        Me.Label16_cert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chain_chk
        '
        Me.chain_chk.Location = New System.Drawing.Point(235, 441)
        Me.chain_chk.Name = "chain_chk"
        Me.chain_chk.Size = New System.Drawing.Size(15, 15)
        Me.chain_chk.TabIndex = 19
        Me.chain_chk.TabStop = False
        '
        'certificate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(551, 466)
        Me.Controls.Add(Me.chain_chk)
        Me.Controls.Add(Me.Label16_cert)
        Me.Controls.Add(Me.key_box)
        Me.Controls.Add(Me.signer_box)
        Me.Controls.Add(Me.ca_box)
        Me.Controls.Add(Me.root_box)
        Me.Controls.Add(Me.Label2_cert)
        Me.Controls.Add(Me.cmd_close)
        Me.Controls.Add(Me.Label1_cert)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(567, 504)
        Me.MinimumSize = New System.Drawing.Size(567, 504)
        Me.Name = "certificate"
        Me.Text = "Sicherheitszertifikate"
        Me.root_box.ResumeLayout(False)
        Me.root_box.PerformLayout()
        Me.ca_box.ResumeLayout(False)
        Me.ca_box.PerformLayout()
        Me.signer_box.ResumeLayout(False)
        Me.signer_box.PerformLayout()
        Me.key_box.ResumeLayout(False)
        Me.key_box.PerformLayout()
        CType(Me.chain_chk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1_cert As System.Windows.Forms.Label
    Friend WithEvents cmd_close As System.Windows.Forms.Button
    Friend WithEvents cmd_open_root As System.Windows.Forms.Button
    Friend WithEvents Label2_cert As System.Windows.Forms.Label
    Friend WithEvents cmd_delete_root As System.Windows.Forms.Button
    Friend WithEvents Label3_cert As System.Windows.Forms.Label
    Friend WithEvents Label4_cert As System.Windows.Forms.Label
    Friend WithEvents root_box As System.Windows.Forms.GroupBox
    Friend WithEvents Label6_cert As System.Windows.Forms.Label
    Friend WithEvents Label5_cert As System.Windows.Forms.Label
    Friend WithEvents root_bis As System.Windows.Forms.Label
    Friend WithEvents root_ab As System.Windows.Forms.Label
    Friend WithEvents root_o_from As System.Windows.Forms.Label
    Friend WithEvents root_ou_from As System.Windows.Forms.Label
    Friend WithEvents root_cn_from As System.Windows.Forms.Label
    Friend WithEvents root_o_self As System.Windows.Forms.Label
    Friend WithEvents root_ou_self As System.Windows.Forms.Label
    Friend WithEvents root_cn_self As System.Windows.Forms.Label
    Friend WithEvents ca_box As System.Windows.Forms.GroupBox
    Friend WithEvents signer_box As System.Windows.Forms.GroupBox
    Friend WithEvents ca_bis As System.Windows.Forms.Label
    Friend WithEvents ca_ab As System.Windows.Forms.Label
    Friend WithEvents ca_o_from As System.Windows.Forms.Label
    Friend WithEvents ca_ou_from As System.Windows.Forms.Label
    Friend WithEvents ca_cn_from As System.Windows.Forms.Label
    Friend WithEvents ca_o_self As System.Windows.Forms.Label
    Friend WithEvents ca_ou_self As System.Windows.Forms.Label
    Friend WithEvents ca_cn_self As System.Windows.Forms.Label
    Friend WithEvents Label10_cert As System.Windows.Forms.Label
    Friend WithEvents Label9_cert As System.Windows.Forms.Label
    Friend WithEvents Label8_cert As System.Windows.Forms.Label
    Friend WithEvents Label7_cert As System.Windows.Forms.Label
    Friend WithEvents cmd_open_ca As System.Windows.Forms.Button
    Friend WithEvents sign_bis As System.Windows.Forms.Label
    Friend WithEvents sign_ab As System.Windows.Forms.Label
    Friend WithEvents sign_o_from As System.Windows.Forms.Label
    Friend WithEvents sign_ou_from As System.Windows.Forms.Label
    Friend WithEvents sign_cn_from As System.Windows.Forms.Label
    Friend WithEvents sign_o_self As System.Windows.Forms.Label
    Friend WithEvents sign_ou_self As System.Windows.Forms.Label
    Friend WithEvents sign_cn_self As System.Windows.Forms.Label
    Friend WithEvents Label14_cert As System.Windows.Forms.Label
    Friend WithEvents Label13_cert As System.Windows.Forms.Label
    Friend WithEvents Label12_cert As System.Windows.Forms.Label
    Friend WithEvents cmd_delete_sign As System.Windows.Forms.Button
    Friend WithEvents Label11_cert As System.Windows.Forms.Label
    Friend WithEvents cmd_open_sign As System.Windows.Forms.Button
    Friend WithEvents cmd_delete_ca As System.Windows.Forms.Button
    Friend WithEvents key_box As System.Windows.Forms.GroupBox
    Friend WithEvents cmd_delete_key As System.Windows.Forms.Button
    Friend WithEvents cmd_open_key As System.Windows.Forms.Button
    Friend WithEvents key_ok As System.Windows.Forms.Label
    Friend WithEvents Label16_cert As System.Windows.Forms.Label
    Friend WithEvents chain_chk As System.Windows.Forms.PictureBox
End Class
