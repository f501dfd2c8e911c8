<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TwoD4kStillForm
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TwoD4kStillForm))
    Me.Label22_2d4ks = New System.Windows.Forms.Label
    Me.cmd_cancel = New System.Windows.Forms.Button
    Me.cmd_start = New System.Windows.Forms.Button
    Me.out_box = New System.Windows.Forms.GroupBox
    Me.lb_ausg3 = New System.Windows.Forms.Label
    Me.lb_ausg2 = New System.Windows.Forms.Label
    Me.lb_ausg1 = New System.Windows.Forms.Label
    Me.Button8 = New System.Windows.Forms.Button
    Me.dcp_dst = New System.Windows.Forms.TextBox
    Me.Playlist_box = New System.Windows.Forms.GroupBox
    Me.artfilm = New System.Windows.Forms.Label
    Me.ersteller = New System.Windows.Forms.Label
    Me.pkg_name = New System.Windows.Forms.Label
    Me.flm_name = New System.Windows.Forms.Label
    Me.film_bem = New System.Windows.Forms.TextBox
    Me.kind = New System.Windows.Forms.ComboBox
    Me.film_erst = New System.Windows.Forms.TextBox
    Me.film_name = New System.Windows.Forms.TextBox
    Me.Bild_box = New System.Windows.Forms.GroupBox
    Me.Button_Help = New System.Windows.Forms.Button
    Me.Label21_2d4ks = New System.Windows.Forms.Label
    Me.Label20_2d4ks = New System.Windows.Forms.Label
    Me.dir = New System.Windows.Forms.RadioButton
    Me.bild = New System.Windows.Forms.RadioButton
    Me.Button2 = New System.Windows.Forms.Button
    Me.pic_dir = New System.Windows.Forms.TextBox
    Me.Label18_2d4ks = New System.Windows.Forms.Label
    Me.swend_sec = New System.Windows.Forms.TextBox
    Me.Label19_2d4ks = New System.Windows.Forms.Label
    Me.Label9_2d4ks = New System.Windows.Forms.Label
    Me.swstart_sec = New System.Windows.Forms.TextBox
    Me.Label17_2d4ks = New System.Windows.Forms.Label
    Me.swend_duration = New System.Windows.Forms.TextBox
    Me.swstart_duration = New System.Windows.Forms.TextBox
    Me.Check_blkend = New System.Windows.Forms.CheckBox
    Me.Check_blkstart = New System.Windows.Forms.CheckBox
    Me.Label8_2d4ks = New System.Windows.Forms.Label
    Me.Label7_2d4ks = New System.Windows.Forms.Label
    Me.Label6_2d4ks = New System.Windows.Forms.Label
    Me.pic_sec = New System.Windows.Forms.TextBox
    Me.Label5 = New System.Windows.Forms.Label
    Me.pic_duration = New System.Windows.Forms.TextBox
    Me.lbl_len = New System.Windows.Forms.Label
    Me.Button1 = New System.Windows.Forms.Button
    Me.pic_file = New System.Windows.Forms.Label
    Me.pic_src = New System.Windows.Forms.TextBox
    Me.Label2_2d4ks = New System.Windows.Forms.Label
    Me.Label1_2d4ks = New System.Windows.Forms.Label
    Me.enc_box = New System.Windows.Forms.GroupBox
    Me.rand_key = New System.Windows.Forms.Button
    Me.enc_key = New System.Windows.Forms.TextBox
    Me.Label23 = New System.Windows.Forms.Label
    Me.enc_aktiv = New System.Windows.Forms.CheckBox
    Me.out_box.SuspendLayout
    Me.Playlist_box.SuspendLayout
    Me.Bild_box.SuspendLayout
    Me.enc_box.SuspendLayout
    Me.SuspendLayout
    '
    'Label22_2d4ks
    '
    Me.Label22_2d4ks.AutoSize = true
    Me.Label22_2d4ks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
    Me.Label22_2d4ks.Location = New System.Drawing.Point(12, 37)
    Me.Label22_2d4ks.Name = "Label22_2d4ks"
    Me.Label22_2d4ks.Size = New System.Drawing.Size(191, 13)
    Me.Label22_2d4ks.TabIndex = 24
    Me.Label22_2d4ks.Text = "3996x2160(BW), 4096x1716(CS)"
    '
    'cmd_cancel
    '
    Me.cmd_cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold)
    Me.cmd_cancel.Location = New System.Drawing.Point(290, 560)
    Me.cmd_cancel.Name = "cmd_cancel"
    Me.cmd_cancel.Size = New System.Drawing.Size(104, 34)
    Me.cmd_cancel.TabIndex = 23
    Me.cmd_cancel.TabStop = false
    Me.cmd_cancel.Text = "Abbrechen"
    Me.cmd_cancel.UseVisualStyleBackColor = true
    '
    'cmd_start
    '
    Me.cmd_start.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold)
    Me.cmd_start.Location = New System.Drawing.Point(153, 560)
    Me.cmd_start.Name = "cmd_start"
    Me.cmd_start.Size = New System.Drawing.Size(104, 34)
    Me.cmd_start.TabIndex = 18
    Me.cmd_start.Text = "Start"
    Me.cmd_start.UseVisualStyleBackColor = true
    '
    'out_box
    '
    Me.out_box.Controls.Add(Me.lb_ausg3)
    Me.out_box.Controls.Add(Me.lb_ausg2)
    Me.out_box.Controls.Add(Me.lb_ausg1)
    Me.out_box.Controls.Add(Me.Button8)
    Me.out_box.Controls.Add(Me.dcp_dst)
    Me.out_box.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
    Me.out_box.Location = New System.Drawing.Point(15, 466)
    Me.out_box.Name = "out_box"
    Me.out_box.Size = New System.Drawing.Size(514, 80)
    Me.out_box.TabIndex = 22
    Me.out_box.TabStop = false
    Me.out_box.Text = "Output"
    '
    'lb_ausg3
    '
    Me.lb_ausg3.AutoSize = true
    Me.lb_ausg3.Location = New System.Drawing.Point(12, 54)
    Me.lb_ausg3.Name = "lb_ausg3"
    Me.lb_ausg3.Size = New System.Drawing.Size(71, 13)
    Me.lb_ausg3.TabIndex = 21
    Me.lb_ausg3.Text = "werden soll"
    '
    'lb_ausg2
    '
    Me.lb_ausg2.AutoSize = true
    Me.lb_ausg2.Location = New System.Drawing.Point(12, 41)
    Me.lb_ausg2.Name = "lb_ausg2"
    Me.lb_ausg2.Size = New System.Drawing.Size(98, 13)
    Me.lb_ausg2.TabIndex = 20
    Me.lb_ausg2.Text = "das DCP erstellt"
    '
    'lb_ausg1
    '
    Me.lb_ausg1.AutoSize = true
    Me.lb_ausg1.Location = New System.Drawing.Point(12, 28)
    Me.lb_ausg1.Name = "lb_ausg1"
    Me.lb_ausg1.Size = New System.Drawing.Size(113, 13)
    Me.lb_ausg1.TabIndex = 19
    Me.lb_ausg1.Text = "Verzeichnis in dem"
    '
    'Button8
    '
    Me.Button8.Location = New System.Drawing.Point(457, 25)
    Me.Button8.Name = "Button8"
    Me.Button8.Size = New System.Drawing.Size(27, 20)
    Me.Button8.TabIndex = 18
    Me.Button8.TabStop = false
    Me.Button8.Text = "..."
    Me.Button8.UseVisualStyleBackColor = true
    '
    'dcp_dst
    '
    Me.dcp_dst.Location = New System.Drawing.Point(129, 25)
    Me.dcp_dst.MaxLength = 100
    Me.dcp_dst.Name = "dcp_dst"
    Me.dcp_dst.Size = New System.Drawing.Size(314, 20)
    Me.dcp_dst.TabIndex = 8
    '
    'Playlist_box
    '
    Me.Playlist_box.Controls.Add(Me.artfilm)
    Me.Playlist_box.Controls.Add(Me.ersteller)
    Me.Playlist_box.Controls.Add(Me.pkg_name)
    Me.Playlist_box.Controls.Add(Me.flm_name)
    Me.Playlist_box.Controls.Add(Me.film_bem)
    Me.Playlist_box.Controls.Add(Me.kind)
    Me.Playlist_box.Controls.Add(Me.film_erst)
    Me.Playlist_box.Controls.Add(Me.film_name)
    Me.Playlist_box.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
    Me.Playlist_box.Location = New System.Drawing.Point(15, 263)
    Me.Playlist_box.Name = "Playlist_box"
    Me.Playlist_box.Size = New System.Drawing.Size(514, 143)
    Me.Playlist_box.TabIndex = 21
    Me.Playlist_box.TabStop = false
    Me.Playlist_box.Text = "PlayList"
    '
    'artfilm
    '
    Me.artfilm.AutoSize = true
    Me.artfilm.Location = New System.Drawing.Point(12, 105)
    Me.artfilm.Name = "artfilm"
    Me.artfilm.Size = New System.Drawing.Size(79, 13)
    Me.artfilm.TabIndex = 11
    Me.artfilm.Text = "Art des Films"
    '
    'ersteller
    '
    Me.ersteller.AutoSize = true
    Me.ersteller.Location = New System.Drawing.Point(12, 79)
    Me.ersteller.Name = "ersteller"
    Me.ersteller.Size = New System.Drawing.Size(53, 13)
    Me.ersteller.TabIndex = 10
    Me.ersteller.Text = "Ersteller"
    '
    'pkg_name
    '
    Me.pkg_name.AutoSize = true
    Me.pkg_name.Location = New System.Drawing.Point(12, 27)
    Me.pkg_name.Name = "pkg_name"
    Me.pkg_name.Size = New System.Drawing.Size(93, 13)
    Me.pkg_name.TabIndex = 9
    Me.pkg_name.Text = "Package Name"
    '
    'flm_name
    '
    Me.flm_name.AutoSize = true
    Me.flm_name.Location = New System.Drawing.Point(12, 53)
    Me.flm_name.Name = "flm_name"
    Me.flm_name.Size = New System.Drawing.Size(65, 13)
    Me.flm_name.TabIndex = 8
    Me.flm_name.Text = "Film Name"
    '
    'film_bem
    '
    Me.film_bem.Location = New System.Drawing.Point(129, 24)
    Me.film_bem.MaxLength = 40
    Me.film_bem.Name = "film_bem"
    Me.film_bem.Size = New System.Drawing.Size(314, 20)
    Me.film_bem.TabIndex = 4
    '
    'kind
    '
    Me.kind.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.kind.FormattingEnabled = true
    Me.kind.Items.AddRange(New Object() {"feature", "trailer", "test", "teaser", "rating", "advertisement", "short", "transitional", "psa", "policy"})
    Me.kind.Location = New System.Drawing.Point(129, 102)
    Me.kind.Name = "kind"
    Me.kind.Size = New System.Drawing.Size(113, 21)
    Me.kind.TabIndex = 7
    '
    'film_erst
    '
    Me.film_erst.Location = New System.Drawing.Point(129, 76)
    Me.film_erst.MaxLength = 40
    Me.film_erst.Name = "film_erst"
    Me.film_erst.Size = New System.Drawing.Size(313, 20)
    Me.film_erst.TabIndex = 6
    '
    'film_name
    '
    Me.film_name.Location = New System.Drawing.Point(129, 50)
    Me.film_name.MaxLength = 40
    Me.film_name.Name = "film_name"
    Me.film_name.Size = New System.Drawing.Size(314, 20)
    Me.film_name.TabIndex = 5
    '
    'Bild_box
    '
    Me.Bild_box.Controls.Add(Me.Button_Help)
    Me.Bild_box.Controls.Add(Me.Label21_2d4ks)
    Me.Bild_box.Controls.Add(Me.Label20_2d4ks)
    Me.Bild_box.Controls.Add(Me.dir)
    Me.Bild_box.Controls.Add(Me.bild)
    Me.Bild_box.Controls.Add(Me.Button2)
    Me.Bild_box.Controls.Add(Me.pic_dir)
    Me.Bild_box.Controls.Add(Me.Label18_2d4ks)
    Me.Bild_box.Controls.Add(Me.swend_sec)
    Me.Bild_box.Controls.Add(Me.Label19_2d4ks)
    Me.Bild_box.Controls.Add(Me.Label9_2d4ks)
    Me.Bild_box.Controls.Add(Me.swstart_sec)
    Me.Bild_box.Controls.Add(Me.Label17_2d4ks)
    Me.Bild_box.Controls.Add(Me.swend_duration)
    Me.Bild_box.Controls.Add(Me.swstart_duration)
    Me.Bild_box.Controls.Add(Me.Check_blkend)
    Me.Bild_box.Controls.Add(Me.Check_blkstart)
    Me.Bild_box.Controls.Add(Me.Label8_2d4ks)
    Me.Bild_box.Controls.Add(Me.Label7_2d4ks)
    Me.Bild_box.Controls.Add(Me.Label6_2d4ks)
    Me.Bild_box.Controls.Add(Me.pic_sec)
    Me.Bild_box.Controls.Add(Me.Label5)
    Me.Bild_box.Controls.Add(Me.pic_duration)
    Me.Bild_box.Controls.Add(Me.lbl_len)
    Me.Bild_box.Controls.Add(Me.Button1)
    Me.Bild_box.Controls.Add(Me.pic_file)
    Me.Bild_box.Controls.Add(Me.pic_src)
    Me.Bild_box.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
    Me.Bild_box.Location = New System.Drawing.Point(15, 56)
    Me.Bild_box.Name = "Bild_box"
    Me.Bild_box.Size = New System.Drawing.Size(514, 202)
    Me.Bild_box.TabIndex = 20
    Me.Bild_box.TabStop = false
    Me.Bild_box.Text = "Bild"
    '
    'Button_Help
    '
    Me.Button_Help.Location = New System.Drawing.Point(364, 12)
    Me.Button_Help.Name = "Button_Help"
    Me.Button_Help.Size = New System.Drawing.Size(17, 20)
    Me.Button_Help.TabIndex = 26
    Me.Button_Help.Text = "?"
    Me.Button_Help.TextAlign = System.Drawing.ContentAlignment.TopCenter
    Me.Button_Help.UseVisualStyleBackColor = true
    '
    'Label21_2d4ks
    '
    Me.Label21_2d4ks.AutoSize = true
    Me.Label21_2d4ks.Location = New System.Drawing.Point(12, 102)
    Me.Label21_2d4ks.Name = "Label21_2d4ks"
    Me.Label21_2d4ks.Size = New System.Drawing.Size(39, 13)
    Me.Label21_2d4ks.TabIndex = 25
    Me.Label21_2d4ks.Text = "Bilder"
    '
    'Label20_2d4ks
    '
    Me.Label20_2d4ks.AutoSize = true
    Me.Label20_2d4ks.Location = New System.Drawing.Point(12, 115)
    Me.Label20_2d4ks.Name = "Label20_2d4ks"
    Me.Label20_2d4ks.Size = New System.Drawing.Size(72, 13)
    Me.Label20_2d4ks.TabIndex = 24
    Me.Label20_2d4ks.Text = "Verzeichnis"
    '
    'dir
    '
    Me.dir.AutoSize = true
    Me.dir.Location = New System.Drawing.Point(242, 15)
    Me.dir.Name = "dir"
    Me.dir.Size = New System.Drawing.Size(106, 17)
    Me.dir.TabIndex = 23
    Me.dir.Text = "mehrere Bilder"
    Me.dir.UseVisualStyleBackColor = true
    '
    'bild
    '
    Me.bild.AutoSize = true
    Me.bild.Checked = true
    Me.bild.Location = New System.Drawing.Point(160, 15)
    Me.bild.Name = "bild"
    Me.bild.Size = New System.Drawing.Size(67, 17)
    Me.bild.TabIndex = 22
    Me.bild.TabStop = true
    Me.bild.Text = "ein Bild"
    Me.bild.UseVisualStyleBackColor = true
    '
    'Button2
    '
    Me.Button2.Enabled = false
    Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
    Me.Button2.Location = New System.Drawing.Point(416, 109)
    Me.Button2.Name = "Button2"
    Me.Button2.Size = New System.Drawing.Size(27, 19)
    Me.Button2.TabIndex = 21
    Me.Button2.TabStop = false
    Me.Button2.Text = "..."
    Me.Button2.UseVisualStyleBackColor = true
    '
    'pic_dir
    '
    Me.pic_dir.Enabled = false
    Me.pic_dir.Location = New System.Drawing.Point(89, 108)
    Me.pic_dir.MaxLength = 100
    Me.pic_dir.Name = "pic_dir"
    Me.pic_dir.Size = New System.Drawing.Size(321, 20)
    Me.pic_dir.TabIndex = 20
    '
    'Label18_2d4ks
    '
    Me.Label18_2d4ks.AutoSize = true
    Me.Label18_2d4ks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
    Me.Label18_2d4ks.Location = New System.Drawing.Point(339, 174)
    Me.Label18_2d4ks.Name = "Label18_2d4ks"
    Me.Label18_2d4ks.Size = New System.Drawing.Size(54, 13)
    Me.Label18_2d4ks.TabIndex = 19
    Me.Label18_2d4ks.Text = "sekunden"
    '
    'swend_sec
    '
    Me.swend_sec.Location = New System.Drawing.Point(282, 171)
    Me.swend_sec.Name = "swend_sec"
    Me.swend_sec.ReadOnly = true
    Me.swend_sec.Size = New System.Drawing.Size(51, 20)
    Me.swend_sec.TabIndex = 18
    Me.swend_sec.TabStop = false
    '
    'Label19_2d4ks
    '
    Me.Label19_2d4ks.AutoSize = true
    Me.Label19_2d4ks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
    Me.Label19_2d4ks.Location = New System.Drawing.Point(212, 174)
    Me.Label19_2d4ks.Name = "Label19_2d4ks"
    Me.Label19_2d4ks.Size = New System.Drawing.Size(50, 13)
    Me.Label19_2d4ks.TabIndex = 17
    Me.Label19_2d4ks.Text = "frames  ="
    '
    'Label9_2d4ks
    '
    Me.Label9_2d4ks.AutoSize = true
    Me.Label9_2d4ks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
    Me.Label9_2d4ks.Location = New System.Drawing.Point(339, 148)
    Me.Label9_2d4ks.Name = "Label9_2d4ks"
    Me.Label9_2d4ks.Size = New System.Drawing.Size(54, 13)
    Me.Label9_2d4ks.TabIndex = 16
    Me.Label9_2d4ks.Text = "sekunden"
    '
    'swstart_sec
    '
    Me.swstart_sec.Location = New System.Drawing.Point(282, 145)
    Me.swstart_sec.Name = "swstart_sec"
    Me.swstart_sec.ReadOnly = true
    Me.swstart_sec.Size = New System.Drawing.Size(51, 20)
    Me.swstart_sec.TabIndex = 15
    Me.swstart_sec.TabStop = false
    '
    'Label17_2d4ks
    '
    Me.Label17_2d4ks.AutoSize = true
    Me.Label17_2d4ks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
    Me.Label17_2d4ks.Location = New System.Drawing.Point(212, 148)
    Me.Label17_2d4ks.Name = "Label17_2d4ks"
    Me.Label17_2d4ks.Size = New System.Drawing.Size(50, 13)
    Me.Label17_2d4ks.TabIndex = 14
    Me.Label17_2d4ks.Text = "frames  ="
    '
    'swend_duration
    '
    Me.swend_duration.Location = New System.Drawing.Point(170, 171)
    Me.swend_duration.MaxLength = 5
    Me.swend_duration.Name = "swend_duration"
    Me.swend_duration.Size = New System.Drawing.Size(42, 20)
    Me.swend_duration.TabIndex = 3
    '
    'swstart_duration
    '
    Me.swstart_duration.Location = New System.Drawing.Point(170, 144)
    Me.swstart_duration.MaxLength = 5
    Me.swstart_duration.Name = "swstart_duration"
    Me.swstart_duration.Size = New System.Drawing.Size(42, 20)
    Me.swstart_duration.TabIndex = 2
    '
    'Check_blkend
    '
    Me.Check_blkend.AutoSize = true
    Me.Check_blkend.Location = New System.Drawing.Point(138, 173)
    Me.Check_blkend.Name = "Check_blkend"
    Me.Check_blkend.Size = New System.Drawing.Size(15, 14)
    Me.Check_blkend.TabIndex = 11
    Me.Check_blkend.TabStop = false
    Me.Check_blkend.UseVisualStyleBackColor = true
    '
    'Check_blkstart
    '
    Me.Check_blkstart.AutoSize = true
    Me.Check_blkstart.Location = New System.Drawing.Point(138, 147)
    Me.Check_blkstart.Name = "Check_blkstart"
    Me.Check_blkstart.Size = New System.Drawing.Size(15, 14)
    Me.Check_blkstart.TabIndex = 10
    Me.Check_blkstart.TabStop = false
    Me.Check_blkstart.UseVisualStyleBackColor = true
    '
    'Label8_2d4ks
    '
    Me.Label8_2d4ks.AutoSize = true
    Me.Label8_2d4ks.Location = New System.Drawing.Point(12, 174)
    Me.Label8_2d4ks.Name = "Label8_2d4ks"
    Me.Label8_2d4ks.Size = New System.Drawing.Size(108, 13)
    Me.Label8_2d4ks.TabIndex = 9
    Me.Label8_2d4ks.Text = "Schwarz am Ende"
    '
    'Label7_2d4ks
    '
    Me.Label7_2d4ks.AutoSize = true
    Me.Label7_2d4ks.Location = New System.Drawing.Point(12, 148)
    Me.Label7_2d4ks.Name = "Label7_2d4ks"
    Me.Label7_2d4ks.Size = New System.Drawing.Size(119, 13)
    Me.Label7_2d4ks.TabIndex = 8
    Me.Label7_2d4ks.Text = "Schwarz am Anfang"
    '
    'Label6_2d4ks
    '
    Me.Label6_2d4ks.AutoSize = true
    Me.Label6_2d4ks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
    Me.Label6_2d4ks.Location = New System.Drawing.Point(244, 72)
    Me.Label6_2d4ks.Margin = New System.Windows.Forms.Padding(0)
    Me.Label6_2d4ks.Name = "Label6_2d4ks"
    Me.Label6_2d4ks.Size = New System.Drawing.Size(54, 13)
    Me.Label6_2d4ks.TabIndex = 7
    Me.Label6_2d4ks.Text = "sekunden"
    '
    'pic_sec
    '
    Me.pic_sec.Location = New System.Drawing.Point(191, 69)
    Me.pic_sec.Name = "pic_sec"
    Me.pic_sec.ReadOnly = true
    Me.pic_sec.Size = New System.Drawing.Size(51, 20)
    Me.pic_sec.TabIndex = 6
    Me.pic_sec.TabStop = false
    '
    'Label5
    '
    Me.Label5.AutoSize = true
    Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
    Me.Label5.Location = New System.Drawing.Point(135, 72)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(50, 13)
    Me.Label5.TabIndex = 5
    Me.Label5.Text = "frames  ="
    '
    'pic_duration
    '
    Me.pic_duration.Location = New System.Drawing.Point(89, 69)
    Me.pic_duration.MaxLength = 5
    Me.pic_duration.Name = "pic_duration"
    Me.pic_duration.Size = New System.Drawing.Size(42, 20)
    Me.pic_duration.TabIndex = 1
    '
    'lbl_len
    '
    Me.lbl_len.AutoSize = true
    Me.lbl_len.Location = New System.Drawing.Point(12, 72)
    Me.lbl_len.Name = "lbl_len"
    Me.lbl_len.Size = New System.Drawing.Size(41, 13)
    Me.lbl_len.TabIndex = 3
    Me.lbl_len.Text = "Dauer"
    '
    'Button1
    '
    Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
    Me.Button1.Location = New System.Drawing.Point(416, 43)
    Me.Button1.Name = "Button1"
    Me.Button1.Size = New System.Drawing.Size(27, 19)
    Me.Button1.TabIndex = 2
    Me.Button1.TabStop = false
    Me.Button1.Text = "..."
    Me.Button1.UseVisualStyleBackColor = true
    '
    'pic_file
    '
    Me.pic_file.AutoSize = true
    Me.pic_file.Location = New System.Drawing.Point(12, 45)
    Me.pic_file.Name = "pic_file"
    Me.pic_file.Size = New System.Drawing.Size(62, 13)
    Me.pic_file.TabIndex = 1
    Me.pic_file.Text = "Bild Datei"
    '
    'pic_src
    '
    Me.pic_src.Location = New System.Drawing.Point(89, 42)
    Me.pic_src.MaxLength = 100
    Me.pic_src.Name = "pic_src"
    Me.pic_src.Size = New System.Drawing.Size(321, 20)
    Me.pic_src.TabIndex = 0
    '
    'Label2_2d4ks
    '
    Me.Label2_2d4ks.AutoSize = true
    Me.Label2_2d4ks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
    Me.Label2_2d4ks.Location = New System.Drawing.Point(12, 24)
    Me.Label2_2d4ks.Name = "Label2_2d4ks"
    Me.Label2_2d4ks.Size = New System.Drawing.Size(477, 13)
    Me.Label2_2d4ks.TabIndex = 19
    Me.Label2_2d4ks.Text = "Das Bildmaterial muss als *.bmp/tif/dpx in einer der folgenden Auflösung vorliegen"& _
        ":"
    '
    'Label1_2d4ks
    '
    Me.Label1_2d4ks.AutoSize = true
    Me.Label1_2d4ks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
    Me.Label1_2d4ks.Location = New System.Drawing.Point(12, 11)
    Me.Label1_2d4ks.Name = "Label1_2d4ks"
    Me.Label1_2d4ks.Size = New System.Drawing.Size(379, 13)
    Me.Label1_2d4ks.TabIndex = 17
    Me.Label1_2d4ks.Text = "Es wird ein 2D 4k DCP ohne Ton von einen einzelnen Bild erstellt"
    '
    'enc_box
    '
    Me.enc_box.Controls.Add(Me.rand_key)
    Me.enc_box.Controls.Add(Me.enc_key)
    Me.enc_box.Controls.Add(Me.Label23)
    Me.enc_box.Controls.Add(Me.enc_aktiv)
    Me.enc_box.Enabled = false
    Me.enc_box.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
    Me.enc_box.Location = New System.Drawing.Point(15, 412)
    Me.enc_box.Name = "enc_box"
    Me.enc_box.Size = New System.Drawing.Size(514, 48)
    Me.enc_box.TabIndex = 27
    Me.enc_box.TabStop = false
    Me.enc_box.Text = "Encryption"
    '
    'rand_key
    '
    Me.rand_key.Location = New System.Drawing.Point(458, 15)
    Me.rand_key.Name = "rand_key"
    Me.rand_key.Size = New System.Drawing.Size(44, 24)
    Me.rand_key.TabIndex = 3
    Me.rand_key.Text = "Rnd"
    Me.rand_key.UseVisualStyleBackColor = true
    '
    'enc_key
    '
    Me.enc_key.Location = New System.Drawing.Point(186, 16)
    Me.enc_key.MaxLength = 32
    Me.enc_key.Name = "enc_key"
    Me.enc_key.Size = New System.Drawing.Size(257, 20)
    Me.enc_key.TabIndex = 2
    Me.enc_key.TabStop = false
    '
    'Label23
    '
    Me.Label23.AutoSize = true
    Me.Label23.Location = New System.Drawing.Point(83, 20)
    Me.Label23.Name = "Label23"
    Me.Label23.Size = New System.Drawing.Size(97, 13)
    Me.Label23.TabIndex = 1
    Me.Label23.Text = "128bit Hex Key:"
    '
    'enc_aktiv
    '
    Me.enc_aktiv.AutoSize = true
    Me.enc_aktiv.Location = New System.Drawing.Point(15, 19)
    Me.enc_aktiv.Name = "enc_aktiv"
    Me.enc_aktiv.Size = New System.Drawing.Size(54, 17)
    Me.enc_aktiv.TabIndex = 0
    Me.enc_aktiv.Text = "aktiv"
    Me.enc_aktiv.UseVisualStyleBackColor = true
    '
    'TwoD4kStillForm
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(541, 607)
    Me.Controls.Add(Me.enc_box)
    Me.Controls.Add(Me.Label22_2d4ks)
    Me.Controls.Add(Me.cmd_cancel)
    Me.Controls.Add(Me.cmd_start)
    Me.Controls.Add(Me.out_box)
    Me.Controls.Add(Me.Playlist_box)
    Me.Controls.Add(Me.Bild_box)
    Me.Controls.Add(Me.Label2_2d4ks)
    Me.Controls.Add(Me.Label1_2d4ks)
    Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
    Me.MaximizeBox = false
    Me.MaximumSize = New System.Drawing.Size(549, 634)
    Me.MinimumSize = New System.Drawing.Size(549, 634)
    Me.Name = "_2d4kstill"
    Me.Text = "2D 4k still Picture erstellen"
    Me.out_box.ResumeLayout(false)
    Me.out_box.PerformLayout
    Me.Playlist_box.ResumeLayout(false)
    Me.Playlist_box.PerformLayout
    Me.Bild_box.ResumeLayout(false)
    Me.Bild_box.PerformLayout
    Me.enc_box.ResumeLayout(false)
    Me.enc_box.PerformLayout
    Me.ResumeLayout(false)
    Me.PerformLayout

End Sub
    Friend WithEvents Label22_2d4ks As System.Windows.Forms.Label
    Friend WithEvents cmd_cancel As System.Windows.Forms.Button
    Friend WithEvents cmd_start As System.Windows.Forms.Button
    Friend WithEvents out_box As System.Windows.Forms.GroupBox
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents dcp_dst As System.Windows.Forms.TextBox
    Friend WithEvents Playlist_box As System.Windows.Forms.GroupBox
    Friend WithEvents film_bem As System.Windows.Forms.TextBox
    Friend WithEvents kind As System.Windows.Forms.ComboBox
    Friend WithEvents film_erst As System.Windows.Forms.TextBox
    Friend WithEvents film_name As System.Windows.Forms.TextBox
    Friend WithEvents Bild_box As System.Windows.Forms.GroupBox
    Friend WithEvents Label21_2d4ks As System.Windows.Forms.Label
    Friend WithEvents Label20_2d4ks As System.Windows.Forms.Label
    Friend WithEvents dir As System.Windows.Forms.RadioButton
    Friend WithEvents bild As System.Windows.Forms.RadioButton
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents pic_dir As System.Windows.Forms.TextBox
    Friend WithEvents Label18_2d4ks As System.Windows.Forms.Label
    Friend WithEvents swend_sec As System.Windows.Forms.TextBox
    Friend WithEvents Label19_2d4ks As System.Windows.Forms.Label
    Friend WithEvents Label9_2d4ks As System.Windows.Forms.Label
    Friend WithEvents swstart_sec As System.Windows.Forms.TextBox
    Friend WithEvents Label17_2d4ks As System.Windows.Forms.Label
    Friend WithEvents swend_duration As System.Windows.Forms.TextBox
    Friend WithEvents swstart_duration As System.Windows.Forms.TextBox
    Friend WithEvents Check_blkend As System.Windows.Forms.CheckBox
    Friend WithEvents Check_blkstart As System.Windows.Forms.CheckBox
    Friend WithEvents Label8_2d4ks As System.Windows.Forms.Label
    Friend WithEvents Label7_2d4ks As System.Windows.Forms.Label
    Friend WithEvents Label6_2d4ks As System.Windows.Forms.Label
    Friend WithEvents pic_sec As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents pic_duration As System.Windows.Forms.TextBox
    Friend WithEvents lbl_len As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents pic_file As System.Windows.Forms.Label
    Friend WithEvents pic_src As System.Windows.Forms.TextBox
    Friend WithEvents Label2_2d4ks As System.Windows.Forms.Label
    Friend WithEvents Label1_2d4ks As System.Windows.Forms.Label
    Friend WithEvents enc_box As System.Windows.Forms.GroupBox
    Friend WithEvents rand_key As System.Windows.Forms.Button
    Friend WithEvents enc_key As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents enc_aktiv As System.Windows.Forms.CheckBox
    Friend WithEvents Button_Help As System.Windows.Forms.Button
    Friend WithEvents artfilm As System.Windows.Forms.Label
    Friend WithEvents ersteller As System.Windows.Forms.Label
    Friend WithEvents pkg_name As System.Windows.Forms.Label
    Friend WithEvents flm_name As System.Windows.Forms.Label
    Friend WithEvents lb_ausg3 As System.Windows.Forms.Label
    Friend WithEvents lb_ausg2 As System.Windows.Forms.Label
    Friend WithEvents lb_ausg1 As System.Windows.Forms.Label
End Class
