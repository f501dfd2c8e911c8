<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class _2dstillp
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(_2dstillp))
        Me.enc_box = New System.Windows.Forms.GroupBox()
        Me.rand_key = New System.Windows.Forms.Button()
        Me.enc_key = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.enc_aktiv = New System.Windows.Forms.CheckBox()
        Me.Label22_2ds = New System.Windows.Forms.Label()
        Me.cmd_cancel = New System.Windows.Forms.Button()
        Me.cmd_start = New System.Windows.Forms.Button()
        Me.out_box = New System.Windows.Forms.GroupBox()
        Me.lb_ausg3 = New System.Windows.Forms.Label()
        Me.lb_ausg2 = New System.Windows.Forms.Label()
        Me.lb_ausg1 = New System.Windows.Forms.Label()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.dcp_dst = New System.Windows.Forms.TextBox()
        Me.Playlist_box = New System.Windows.Forms.GroupBox()
        Me.artfilm = New System.Windows.Forms.Label()
        Me.ersteller = New System.Windows.Forms.Label()
        Me.pkg_name = New System.Windows.Forms.Label()
        Me.flm_name = New System.Windows.Forms.Label()
        Me.film_bem = New System.Windows.Forms.TextBox()
        Me.kind = New System.Windows.Forms.ComboBox()
        Me.film_erst = New System.Windows.Forms.TextBox()
        Me.film_name = New System.Windows.Forms.TextBox()
        Me.Label2_2ds = New System.Windows.Forms.Label()
        Me.Label1_2ds = New System.Windows.Forms.Label()
        Me.preview1 = New System.Windows.Forms.PictureBox()
        Me.preview2 = New System.Windows.Forms.PictureBox()
        Me.preview3 = New System.Windows.Forms.PictureBox()
        Me.preview4 = New System.Windows.Forms.PictureBox()
        Me.preview5 = New System.Windows.Forms.PictureBox()
        Me.picscroll = New System.Windows.Forms.HScrollBar()
        Me.cmd_delete = New System.Windows.Forms.Button()
        Me.cmd_insert = New System.Windows.Forms.Button()
        Me.cmd_insblack = New System.Windows.Forms.Button()
        Me.lengh = New System.Windows.Forms.TextBox()
        Me.laenge = New System.Windows.Forms.Label()
        Me.frames = New System.Windows.Forms.Label()
        Me.media_box = New System.Windows.Forms.GroupBox()
        Me.sound_len = New System.Windows.Forms.Label()
        Me.sound_file = New System.Windows.Forms.Label()
        Me.sound = New System.Windows.Forms.CheckBox()
        Me.res = New System.Windows.Forms.Label()
        Me.Label6_2dstill = New System.Windows.Forms.Label()
        Me.vdcp_len_sec = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.vdcp_len = New System.Windows.Forms.Label()
        Me.Label5_2dstill = New System.Windows.Forms.Label()
        Me.Label4_2dstill = New System.Windows.Forms.Label()
        Me.Label3_2dstill = New System.Windows.Forms.Label()
        Me.Label2_2dstill = New System.Windows.Forms.Label()
        Me.Label9_2ds = New System.Windows.Forms.Label()
        Me.lengh_sec = New System.Windows.Forms.TextBox()
        Me.sound_file_full = New System.Windows.Forms.Label()
        Me.sound_len_frames = New System.Windows.Forms.Label()
        Me.lenerror = New System.Windows.Forms.Label()
        Me.UscSymbols7 = New Digital_Cinema_Package_Creator.uscSymbols()
        Me.UscSymbols6 = New Digital_Cinema_Package_Creator.uscSymbols()
        Me.UscSymbols5 = New Digital_Cinema_Package_Creator.uscSymbols()
        Me.UscSymbols4 = New Digital_Cinema_Package_Creator.uscSymbols()
        Me.UscSymbols3 = New Digital_Cinema_Package_Creator.uscSymbols()
        Me.UscSymbols2 = New Digital_Cinema_Package_Creator.uscSymbols()
        Me.UscSymbols1 = New Digital_Cinema_Package_Creator.uscSymbols()
        Me.enc_box.SuspendLayout()
        Me.out_box.SuspendLayout()
        Me.Playlist_box.SuspendLayout()
        CType(Me.preview1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.preview2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.preview3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.preview4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.preview5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.media_box.SuspendLayout()
        Me.SuspendLayout()
        '
        'enc_box
        '
        Me.enc_box.Controls.Add(Me.rand_key)
        Me.enc_box.Controls.Add(Me.enc_key)
        Me.enc_box.Controls.Add(Me.Label23)
        Me.enc_box.Controls.Add(Me.enc_aktiv)
        Me.enc_box.Enabled = False
        Me.enc_box.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.enc_box.Location = New System.Drawing.Point(133, 200)
        Me.enc_box.Name = "enc_box"
        Me.enc_box.Size = New System.Drawing.Size(514, 48)
        Me.enc_box.TabIndex = 37
        Me.enc_box.TabStop = False
        Me.enc_box.Text = "Encryption"
        '
        'rand_key
        '
        Me.rand_key.Location = New System.Drawing.Point(458, 15)
        Me.rand_key.Name = "rand_key"
        Me.rand_key.Size = New System.Drawing.Size(44, 24)
        Me.rand_key.TabIndex = 3
        Me.rand_key.TabStop = False
        Me.rand_key.Text = "Rnd"
        Me.rand_key.UseVisualStyleBackColor = True
        '
        'enc_key
        '
        Me.enc_key.Location = New System.Drawing.Point(186, 16)
        Me.enc_key.MaxLength = 32
        Me.enc_key.Name = "enc_key"
        Me.enc_key.Size = New System.Drawing.Size(257, 20)
        Me.enc_key.TabIndex = 2
        Me.enc_key.TabStop = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(83, 20)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(97, 13)
        Me.Label23.TabIndex = 1
        Me.Label23.Text = "128bit Hex Key:"
        '
        'enc_aktiv
        '
        Me.enc_aktiv.AutoSize = True
        Me.enc_aktiv.Location = New System.Drawing.Point(15, 19)
        Me.enc_aktiv.Name = "enc_aktiv"
        Me.enc_aktiv.Size = New System.Drawing.Size(54, 17)
        Me.enc_aktiv.TabIndex = 0
        Me.enc_aktiv.TabStop = False
        Me.enc_aktiv.Text = "aktiv"
        Me.enc_aktiv.UseVisualStyleBackColor = True
        '
        'Label22_2ds
        '
        Me.Label22_2ds.AutoSize = True
        Me.Label22_2ds.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label22_2ds.Location = New System.Drawing.Point(12, 35)
        Me.Label22_2ds.Name = "Label22_2ds"
        Me.Label22_2ds.Size = New System.Drawing.Size(560, 13)
        Me.Label22_2ds.TabIndex = 36
        Me.Label22_2ds.Text = "1998x1080(BW), 2048x858(CS), 1920x1080(1:1.77), 2048x1080, 3996x2160(BW), 4096x171" & _
            "6(CS)"
        '
        'cmd_cancel
        '
        Me.cmd_cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmd_cancel.Location = New System.Drawing.Point(413, 657)
        Me.cmd_cancel.Name = "cmd_cancel"
        Me.cmd_cancel.Size = New System.Drawing.Size(104, 34)
        Me.cmd_cancel.TabIndex = 35
        Me.cmd_cancel.TabStop = False
        Me.cmd_cancel.Text = "Abbrechen"
        Me.cmd_cancel.UseVisualStyleBackColor = True
        '
        'cmd_start
        '
        Me.cmd_start.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmd_start.Location = New System.Drawing.Point(271, 657)
        Me.cmd_start.Name = "cmd_start"
        Me.cmd_start.Size = New System.Drawing.Size(104, 34)
        Me.cmd_start.TabIndex = 30
        Me.cmd_start.Text = "Start"
        Me.cmd_start.UseVisualStyleBackColor = True
        '
        'out_box
        '
        Me.out_box.Controls.Add(Me.lb_ausg3)
        Me.out_box.Controls.Add(Me.lb_ausg2)
        Me.out_box.Controls.Add(Me.lb_ausg1)
        Me.out_box.Controls.Add(Me.Button8)
        Me.out_box.Controls.Add(Me.dcp_dst)
        Me.out_box.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.out_box.Location = New System.Drawing.Point(133, 254)
        Me.out_box.Name = "out_box"
        Me.out_box.Size = New System.Drawing.Size(514, 80)
        Me.out_box.TabIndex = 34
        Me.out_box.TabStop = False
        Me.out_box.Text = "Ausgabe"
        '
        'lb_ausg3
        '
        Me.lb_ausg3.AutoSize = True
        Me.lb_ausg3.Location = New System.Drawing.Point(12, 55)
        Me.lb_ausg3.Name = "lb_ausg3"
        Me.lb_ausg3.Size = New System.Drawing.Size(71, 13)
        Me.lb_ausg3.TabIndex = 24
        Me.lb_ausg3.Text = "werden soll"
        '
        'lb_ausg2
        '
        Me.lb_ausg2.AutoSize = True
        Me.lb_ausg2.Location = New System.Drawing.Point(12, 42)
        Me.lb_ausg2.Name = "lb_ausg2"
        Me.lb_ausg2.Size = New System.Drawing.Size(98, 13)
        Me.lb_ausg2.TabIndex = 23
        Me.lb_ausg2.Text = "das DCP erstellt"
        '
        'lb_ausg1
        '
        Me.lb_ausg1.AutoSize = True
        Me.lb_ausg1.Location = New System.Drawing.Point(12, 29)
        Me.lb_ausg1.Name = "lb_ausg1"
        Me.lb_ausg1.Size = New System.Drawing.Size(113, 13)
        Me.lb_ausg1.TabIndex = 22
        Me.lb_ausg1.Text = "Verzeichnis in dem"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(457, 25)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(27, 20)
        Me.Button8.TabIndex = 5
        Me.Button8.TabStop = False
        Me.Button8.Text = "..."
        Me.Button8.UseVisualStyleBackColor = True
        '
        'dcp_dst
        '
        Me.dcp_dst.Location = New System.Drawing.Point(129, 25)
        Me.dcp_dst.MaxLength = 100
        Me.dcp_dst.Name = "dcp_dst"
        Me.dcp_dst.Size = New System.Drawing.Size(314, 20)
        Me.dcp_dst.TabIndex = 4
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
        Me.Playlist_box.Location = New System.Drawing.Point(133, 51)
        Me.Playlist_box.Name = "Playlist_box"
        Me.Playlist_box.Size = New System.Drawing.Size(514, 143)
        Me.Playlist_box.TabIndex = 33
        Me.Playlist_box.TabStop = False
        Me.Playlist_box.Text = "PlayList"
        '
        'artfilm
        '
        Me.artfilm.AutoSize = True
        Me.artfilm.Location = New System.Drawing.Point(12, 105)
        Me.artfilm.Name = "artfilm"
        Me.artfilm.Size = New System.Drawing.Size(79, 13)
        Me.artfilm.TabIndex = 15
        Me.artfilm.Text = "Art des Films"
        '
        'ersteller
        '
        Me.ersteller.AutoSize = True
        Me.ersteller.Location = New System.Drawing.Point(12, 79)
        Me.ersteller.Name = "ersteller"
        Me.ersteller.Size = New System.Drawing.Size(53, 13)
        Me.ersteller.TabIndex = 14
        Me.ersteller.Text = "Ersteller"
        '
        'pkg_name
        '
        Me.pkg_name.AutoSize = True
        Me.pkg_name.Location = New System.Drawing.Point(12, 27)
        Me.pkg_name.Name = "pkg_name"
        Me.pkg_name.Size = New System.Drawing.Size(93, 13)
        Me.pkg_name.TabIndex = 13
        Me.pkg_name.Text = "Package Name"
        '
        'flm_name
        '
        Me.flm_name.AutoSize = True
        Me.flm_name.Location = New System.Drawing.Point(12, 53)
        Me.flm_name.Name = "flm_name"
        Me.flm_name.Size = New System.Drawing.Size(65, 13)
        Me.flm_name.TabIndex = 12
        Me.flm_name.Text = "Film Name"
        '
        'film_bem
        '
        Me.film_bem.Location = New System.Drawing.Point(129, 24)
        Me.film_bem.MaxLength = 40
        Me.film_bem.Name = "film_bem"
        Me.film_bem.Size = New System.Drawing.Size(314, 20)
        Me.film_bem.TabIndex = 0
        '
        'kind
        '
        Me.kind.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.kind.FormattingEnabled = True
        Me.kind.Items.AddRange(New Object() {"feature", "trailer", "test", "teaser", "rating", "advertisement", "short", "transitional", "psa", "policy"})
        Me.kind.Location = New System.Drawing.Point(129, 102)
        Me.kind.Name = "kind"
        Me.kind.Size = New System.Drawing.Size(113, 21)
        Me.kind.TabIndex = 3
        '
        'film_erst
        '
        Me.film_erst.Location = New System.Drawing.Point(129, 76)
        Me.film_erst.MaxLength = 40
        Me.film_erst.Name = "film_erst"
        Me.film_erst.Size = New System.Drawing.Size(313, 20)
        Me.film_erst.TabIndex = 2
        '
        'film_name
        '
        Me.film_name.Location = New System.Drawing.Point(129, 50)
        Me.film_name.MaxLength = 40
        Me.film_name.Name = "film_name"
        Me.film_name.Size = New System.Drawing.Size(314, 20)
        Me.film_name.TabIndex = 1
        '
        'Label2_2ds
        '
        Me.Label2_2ds.AutoSize = True
        Me.Label2_2ds.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label2_2ds.Location = New System.Drawing.Point(12, 22)
        Me.Label2_2ds.Name = "Label2_2ds"
        Me.Label2_2ds.Size = New System.Drawing.Size(451, 13)
        Me.Label2_2ds.TabIndex = 31
        Me.Label2_2ds.Text = "Das Bildmaterial muss als *.bmp/tif in einer der folgenden Auflösung vorliegen:"
        '
        'Label1_2ds
        '
        Me.Label1_2ds.AutoSize = True
        Me.Label1_2ds.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label1_2ds.Location = New System.Drawing.Point(12, 9)
        Me.Label1_2ds.Name = "Label1_2ds"
        Me.Label1_2ds.Size = New System.Drawing.Size(393, 13)
        Me.Label1_2ds.TabIndex = 29
        Me.Label1_2ds.Text = "Es wird ein 2D DCP mit oder ohne Ton von einzelnen Bildern erstellt"
        '
        'preview1
        '
        Me.preview1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.preview1.Location = New System.Drawing.Point(12, 505)
        Me.preview1.Name = "preview1"
        Me.preview1.Size = New System.Drawing.Size(146, 85)
        Me.preview1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.preview1.TabIndex = 38
        Me.preview1.TabStop = False
        '
        'preview2
        '
        Me.preview2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.preview2.Location = New System.Drawing.Point(162, 505)
        Me.preview2.Name = "preview2"
        Me.preview2.Size = New System.Drawing.Size(146, 85)
        Me.preview2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.preview2.TabIndex = 39
        Me.preview2.TabStop = False
        '
        'preview3
        '
        Me.preview3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.preview3.Location = New System.Drawing.Point(316, 505)
        Me.preview3.Name = "preview3"
        Me.preview3.Size = New System.Drawing.Size(146, 85)
        Me.preview3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.preview3.TabIndex = 40
        Me.preview3.TabStop = False
        '
        'preview4
        '
        Me.preview4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.preview4.Location = New System.Drawing.Point(470, 505)
        Me.preview4.Name = "preview4"
        Me.preview4.Size = New System.Drawing.Size(146, 85)
        Me.preview4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.preview4.TabIndex = 41
        Me.preview4.TabStop = False
        '
        'preview5
        '
        Me.preview5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.preview5.Location = New System.Drawing.Point(620, 505)
        Me.preview5.Name = "preview5"
        Me.preview5.Size = New System.Drawing.Size(146, 85)
        Me.preview5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.preview5.TabIndex = 42
        Me.preview5.TabStop = False
        '
        'picscroll
        '
        Me.picscroll.LargeChange = 1
        Me.picscroll.Location = New System.Drawing.Point(12, 619)
        Me.picscroll.Maximum = 0
        Me.picscroll.Name = "picscroll"
        Me.picscroll.Size = New System.Drawing.Size(754, 17)
        Me.picscroll.TabIndex = 43
        '
        'cmd_delete
        '
        Me.cmd_delete.Location = New System.Drawing.Point(354, 475)
        Me.cmd_delete.Name = "cmd_delete"
        Me.cmd_delete.Size = New System.Drawing.Size(70, 24)
        Me.cmd_delete.TabIndex = 45
        Me.cmd_delete.TabStop = False
        Me.cmd_delete.Text = "Löschen"
        Me.cmd_delete.UseVisualStyleBackColor = True
        '
        'cmd_insert
        '
        Me.cmd_insert.Location = New System.Drawing.Point(227, 434)
        Me.cmd_insert.Name = "cmd_insert"
        Me.cmd_insert.Size = New System.Drawing.Size(69, 24)
        Me.cmd_insert.TabIndex = 46
        Me.cmd_insert.TabStop = False
        Me.cmd_insert.Text = "Einfügen"
        Me.cmd_insert.UseVisualStyleBackColor = True
        '
        'cmd_insblack
        '
        Me.cmd_insblack.Location = New System.Drawing.Point(487, 434)
        Me.cmd_insblack.Name = "cmd_insblack"
        Me.cmd_insblack.Size = New System.Drawing.Size(69, 24)
        Me.cmd_insblack.TabIndex = 47
        Me.cmd_insblack.TabStop = False
        Me.cmd_insblack.Text = "Schwarz"
        Me.cmd_insblack.UseVisualStyleBackColor = True
        '
        'lengh
        '
        Me.lengh.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lengh.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lengh.Location = New System.Drawing.Point(364, 596)
        Me.lengh.MaxLength = 4
        Me.lengh.Name = "lengh"
        Me.lengh.Size = New System.Drawing.Size(37, 20)
        Me.lengh.TabIndex = 48
        Me.lengh.TabStop = False
        '
        'laenge
        '
        Me.laenge.AutoSize = True
        Me.laenge.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.laenge.Location = New System.Drawing.Point(315, 599)
        Me.laenge.Name = "laenge"
        Me.laenge.Size = New System.Drawing.Size(46, 13)
        Me.laenge.TabIndex = 49
        Me.laenge.Text = "Länge:"
        '
        'frames
        '
        Me.frames.AutoSize = True
        Me.frames.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frames.Location = New System.Drawing.Point(401, 599)
        Me.frames.Name = "frames"
        Me.frames.Size = New System.Drawing.Size(55, 13)
        Me.frames.TabIndex = 50
        Me.frames.Text = "frames ="
        '
        'media_box
        '
        Me.media_box.Controls.Add(Me.sound_len)
        Me.media_box.Controls.Add(Me.sound_file)
        Me.media_box.Controls.Add(Me.sound)
        Me.media_box.Controls.Add(Me.res)
        Me.media_box.Controls.Add(Me.Label6_2dstill)
        Me.media_box.Controls.Add(Me.vdcp_len_sec)
        Me.media_box.Controls.Add(Me.Label1)
        Me.media_box.Controls.Add(Me.vdcp_len)
        Me.media_box.Controls.Add(Me.Label5_2dstill)
        Me.media_box.Controls.Add(Me.Label4_2dstill)
        Me.media_box.Controls.Add(Me.Label3_2dstill)
        Me.media_box.Controls.Add(Me.Label2_2dstill)
        Me.media_box.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.media_box.Location = New System.Drawing.Point(133, 340)
        Me.media_box.Name = "media_box"
        Me.media_box.Size = New System.Drawing.Size(513, 74)
        Me.media_box.TabIndex = 53
        Me.media_box.TabStop = False
        Me.media_box.Text = "Media Daten"
        '
        'sound_len
        '
        Me.sound_len.AutoSize = True
        Me.sound_len.Location = New System.Drawing.Point(449, 16)
        Me.sound_len.MinimumSize = New System.Drawing.Size(20, 13)
        Me.sound_len.Name = "sound_len"
        Me.sound_len.Size = New System.Drawing.Size(20, 13)
        Me.sound_len.TabIndex = 60
        '
        'sound_file
        '
        Me.sound_file.AutoSize = True
        Me.sound_file.Location = New System.Drawing.Point(87, 16)
        Me.sound_file.MinimumSize = New System.Drawing.Size(250, 13)
        Me.sound_file.Name = "sound_file"
        Me.sound_file.Size = New System.Drawing.Size(250, 13)
        Me.sound_file.TabIndex = 59
        '
        'sound
        '
        Me.sound.AutoSize = True
        Me.sound.Location = New System.Drawing.Point(15, 16)
        Me.sound.Name = "sound"
        Me.sound.Size = New System.Drawing.Size(15, 14)
        Me.sound.TabIndex = 58
        Me.sound.TabStop = False
        Me.sound.UseVisualStyleBackColor = True
        '
        'res
        '
        Me.res.AutoSize = True
        Me.res.Location = New System.Drawing.Point(85, 52)
        Me.res.MinimumSize = New System.Drawing.Size(60, 13)
        Me.res.Name = "res"
        Me.res.Size = New System.Drawing.Size(60, 13)
        Me.res.TabIndex = 57
        '
        'Label6_2dstill
        '
        Me.Label6_2dstill.AutoSize = True
        Me.Label6_2dstill.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6_2dstill.Location = New System.Drawing.Point(304, 34)
        Me.Label6_2dstill.Name = "Label6_2dstill"
        Me.Label6_2dstill.Size = New System.Drawing.Size(62, 13)
        Me.Label6_2dstill.TabIndex = 56
        Me.Label6_2dstill.Text = "sekunden"
        '
        'vdcp_len_sec
        '
        Me.vdcp_len_sec.AutoSize = True
        Me.vdcp_len_sec.Location = New System.Drawing.Point(263, 34)
        Me.vdcp_len_sec.MinimumSize = New System.Drawing.Size(35, 13)
        Me.vdcp_len_sec.Name = "vdcp_len_sec"
        Me.vdcp_len_sec.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.vdcp_len_sec.Size = New System.Drawing.Size(35, 13)
        Me.vdcp_len_sec.TabIndex = 52
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(202, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 51
        Me.Label1.Text = "frames ="
        '
        'vdcp_len
        '
        Me.vdcp_len.AutoSize = True
        Me.vdcp_len.Location = New System.Drawing.Point(161, 34)
        Me.vdcp_len.MinimumSize = New System.Drawing.Size(35, 13)
        Me.vdcp_len.Name = "vdcp_len"
        Me.vdcp_len.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.vdcp_len.Size = New System.Drawing.Size(35, 13)
        Me.vdcp_len.TabIndex = 22
        '
        'Label5_2dstill
        '
        Me.Label5_2dstill.AutoSize = True
        Me.Label5_2dstill.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5_2dstill.Location = New System.Drawing.Point(12, 52)
        Me.Label5_2dstill.Name = "Label5_2dstill"
        Me.Label5_2dstill.Size = New System.Drawing.Size(67, 13)
        Me.Label5_2dstill.TabIndex = 21
        Me.Label5_2dstill.Text = "Auflösung:"
        '
        'Label4_2dstill
        '
        Me.Label4_2dstill.AutoSize = True
        Me.Label4_2dstill.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4_2dstill.Location = New System.Drawing.Point(12, 34)
        Me.Label4_2dstill.Name = "Label4_2dstill"
        Me.Label4_2dstill.Size = New System.Drawing.Size(125, 13)
        Me.Label4_2dstill.TabIndex = 20
        Me.Label4_2dstill.Text = "Länge der Bilddaten:"
        '
        'Label3_2dstill
        '
        Me.Label3_2dstill.AutoSize = True
        Me.Label3_2dstill.Enabled = False
        Me.Label3_2dstill.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3_2dstill.Location = New System.Drawing.Point(343, 16)
        Me.Label3_2dstill.MinimumSize = New System.Drawing.Size(100, 13)
        Me.Label3_2dstill.Name = "Label3_2dstill"
        Me.Label3_2dstill.Size = New System.Drawing.Size(100, 13)
        Me.Label3_2dstill.TabIndex = 1
        Me.Label3_2dstill.Text = "Ton Länge:"
        Me.Label3_2dstill.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2_2dstill
        '
        Me.Label2_2dstill.AutoSize = True
        Me.Label2_2dstill.Enabled = False
        Me.Label2_2dstill.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2_2dstill.Location = New System.Drawing.Point(29, 16)
        Me.Label2_2dstill.MinimumSize = New System.Drawing.Size(45, 13)
        Me.Label2_2dstill.Name = "Label2_2dstill"
        Me.Label2_2dstill.Size = New System.Drawing.Size(45, 13)
        Me.Label2_2dstill.TabIndex = 0
        Me.Label2_2dstill.Text = "Ton:"
        '
        'Label9_2ds
        '
        Me.Label9_2ds.AutoSize = True
        Me.Label9_2ds.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9_2ds.Location = New System.Drawing.Point(514, 599)
        Me.Label9_2ds.Name = "Label9_2ds"
        Me.Label9_2ds.Size = New System.Drawing.Size(62, 13)
        Me.Label9_2ds.TabIndex = 55
        Me.Label9_2ds.Text = "sekunden"
        '
        'lengh_sec
        '
        Me.lengh_sec.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lengh_sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lengh_sec.Location = New System.Drawing.Point(470, 596)
        Me.lengh_sec.MaxLength = 4
        Me.lengh_sec.Name = "lengh_sec"
        Me.lengh_sec.Size = New System.Drawing.Size(39, 20)
        Me.lengh_sec.TabIndex = 54
        Me.lengh_sec.TabStop = False
        '
        'sound_file_full
        '
        Me.sound_file_full.AutoSize = True
        Me.sound_file_full.Location = New System.Drawing.Point(130, 417)
        Me.sound_file_full.Name = "sound_file_full"
        Me.sound_file_full.Size = New System.Drawing.Size(0, 13)
        Me.sound_file_full.TabIndex = 56
        Me.sound_file_full.Visible = False
        '
        'sound_len_frames
        '
        Me.sound_len_frames.AutoSize = True
        Me.sound_len_frames.Location = New System.Drawing.Point(607, 417)
        Me.sound_len_frames.Name = "sound_len_frames"
        Me.sound_len_frames.Size = New System.Drawing.Size(0, 13)
        Me.sound_len_frames.TabIndex = 57
        Me.sound_len_frames.Visible = False
        '
        'lenerror
        '
        Me.lenerror.AutoSize = True
        Me.lenerror.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lenerror.ForeColor = System.Drawing.Color.Red
        Me.lenerror.Location = New System.Drawing.Point(220, 641)
        Me.lenerror.Name = "lenerror"
        Me.lenerror.Size = New System.Drawing.Size(346, 13)
        Me.lenerror.TabIndex = 58
        Me.lenerror.Text = "Fehler: Die Länge der Bilddaten ist größer als die Tonlänge!"
        Me.lenerror.Visible = False
        '
        'UscSymbols7
        '
        Me.UscSymbols7.BackColor = System.Drawing.Color.Black
        Me.UscSymbols7.FormArt = Digital_Cinema_Package_Creator.uscSymbols.FormArtEnum.Rechteck
        Me.UscSymbols7.Location = New System.Drawing.Point(311, 592)
        Me.UscSymbols7.Name = "UscSymbols7"
        Me.UscSymbols7.Qualitaet = System.Drawing.Drawing2D.SmoothingMode.Default
        Me.UscSymbols7.RandDicke = 0
        Me.UscSymbols7.RandFarbe = System.Drawing.Color.White
        Me.UscSymbols7.RandSichtbar = False
        Me.UscSymbols7.Size = New System.Drawing.Size(156, 3)
        Me.UscSymbols7.SizeHeightLock = False
        Me.UscSymbols7.SizeWidthLock = False
        Me.UscSymbols7.TabIndex = 65
        '
        'UscSymbols6
        '
        Me.UscSymbols6.BackColor = System.Drawing.Color.Black
        Me.UscSymbols6.FormArt = Digital_Cinema_Package_Creator.uscSymbols.FormArtEnum.Rechteck
        Me.UscSymbols6.Location = New System.Drawing.Point(311, 483)
        Me.UscSymbols6.Name = "UscSymbols6"
        Me.UscSymbols6.Qualitaet = System.Drawing.Drawing2D.SmoothingMode.Default
        Me.UscSymbols6.RandDicke = 0
        Me.UscSymbols6.RandFarbe = System.Drawing.Color.White
        Me.UscSymbols6.RandSichtbar = False
        Me.UscSymbols6.Size = New System.Drawing.Size(3, 109)
        Me.UscSymbols6.SizeHeightLock = False
        Me.UscSymbols6.SizeWidthLock = False
        Me.UscSymbols6.TabIndex = 64
        '
        'UscSymbols5
        '
        Me.UscSymbols5.BackColor = System.Drawing.Color.Black
        Me.UscSymbols5.FormArt = Digital_Cinema_Package_Creator.uscSymbols.FormArtEnum.Rechteck
        Me.UscSymbols5.Location = New System.Drawing.Point(311, 482)
        Me.UscSymbols5.Name = "UscSymbols5"
        Me.UscSymbols5.Qualitaet = System.Drawing.Drawing2D.SmoothingMode.Default
        Me.UscSymbols5.RandDicke = 0
        Me.UscSymbols5.RandFarbe = System.Drawing.Color.White
        Me.UscSymbols5.RandSichtbar = False
        Me.UscSymbols5.Size = New System.Drawing.Size(29, 3)
        Me.UscSymbols5.SizeHeightLock = False
        Me.UscSymbols5.SizeWidthLock = False
        Me.UscSymbols5.TabIndex = 63
        '
        'UscSymbols4
        '
        Me.UscSymbols4.BackColor = System.Drawing.Color.Black
        Me.UscSymbols4.FormArt = Digital_Cinema_Package_Creator.uscSymbols.FormArtEnum.Rechteck
        Me.UscSymbols4.Location = New System.Drawing.Point(438, 482)
        Me.UscSymbols4.Name = "UscSymbols4"
        Me.UscSymbols4.Qualitaet = System.Drawing.Drawing2D.SmoothingMode.Default
        Me.UscSymbols4.RandDicke = 0
        Me.UscSymbols4.RandFarbe = System.Drawing.Color.White
        Me.UscSymbols4.RandSichtbar = False
        Me.UscSymbols4.Size = New System.Drawing.Size(29, 3)
        Me.UscSymbols4.SizeHeightLock = False
        Me.UscSymbols4.SizeWidthLock = False
        Me.UscSymbols4.TabIndex = 62
        '
        'UscSymbols3
        '
        Me.UscSymbols3.BackColor = System.Drawing.Color.Black
        Me.UscSymbols3.FormArt = Digital_Cinema_Package_Creator.uscSymbols.FormArtEnum.Rechteck
        Me.UscSymbols3.Location = New System.Drawing.Point(464, 484)
        Me.UscSymbols3.Name = "UscSymbols3"
        Me.UscSymbols3.Qualitaet = System.Drawing.Drawing2D.SmoothingMode.Default
        Me.UscSymbols3.RandDicke = 0
        Me.UscSymbols3.RandFarbe = System.Drawing.Color.White
        Me.UscSymbols3.RandSichtbar = False
        Me.UscSymbols3.Size = New System.Drawing.Size(3, 109)
        Me.UscSymbols3.SizeHeightLock = False
        Me.UscSymbols3.SizeWidthLock = False
        Me.UscSymbols3.TabIndex = 61
        '
        'UscSymbols2
        '
        Me.UscSymbols2.BackColor = System.Drawing.Color.Black
        Me.UscSymbols2.FormArt = Digital_Cinema_Package_Creator.uscSymbols.FormArtEnum.Rechteck
        Me.UscSymbols2.Location = New System.Drawing.Point(389, 445)
        Me.UscSymbols2.Name = "UscSymbols2"
        Me.UscSymbols2.Qualitaet = System.Drawing.Drawing2D.SmoothingMode.Default
        Me.UscSymbols2.RandDicke = 0
        Me.UscSymbols2.RandFarbe = System.Drawing.Color.White
        Me.UscSymbols2.RandSichtbar = False
        Me.UscSymbols2.Size = New System.Drawing.Size(3, 22)
        Me.UscSymbols2.SizeHeightLock = False
        Me.UscSymbols2.SizeWidthLock = False
        Me.UscSymbols2.TabIndex = 60
        '
        'UscSymbols1
        '
        Me.UscSymbols1.BackColor = System.Drawing.Color.Black
        Me.UscSymbols1.FormArt = Digital_Cinema_Package_Creator.uscSymbols.FormArtEnum.Rechteck
        Me.UscSymbols1.Location = New System.Drawing.Point(302, 445)
        Me.UscSymbols1.Name = "UscSymbols1"
        Me.UscSymbols1.Qualitaet = System.Drawing.Drawing2D.SmoothingMode.Default
        Me.UscSymbols1.RandDicke = 0
        Me.UscSymbols1.RandFarbe = System.Drawing.Color.White
        Me.UscSymbols1.RandSichtbar = False
        Me.UscSymbols1.Size = New System.Drawing.Size(180, 3)
        Me.UscSymbols1.SizeHeightLock = False
        Me.UscSymbols1.SizeWidthLock = False
        Me.UscSymbols1.TabIndex = 59
        '
        '_2dstillp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(769, 695)
        Me.Controls.Add(Me.UscSymbols7)
        Me.Controls.Add(Me.UscSymbols6)
        Me.Controls.Add(Me.UscSymbols5)
        Me.Controls.Add(Me.UscSymbols4)
        Me.Controls.Add(Me.UscSymbols3)
        Me.Controls.Add(Me.UscSymbols2)
        Me.Controls.Add(Me.UscSymbols1)
        Me.Controls.Add(Me.lenerror)
        Me.Controls.Add(Me.sound_len_frames)
        Me.Controls.Add(Me.sound_file_full)
        Me.Controls.Add(Me.Label9_2ds)
        Me.Controls.Add(Me.lengh_sec)
        Me.Controls.Add(Me.media_box)
        Me.Controls.Add(Me.lengh)
        Me.Controls.Add(Me.out_box)
        Me.Controls.Add(Me.frames)
        Me.Controls.Add(Me.laenge)
        Me.Controls.Add(Me.cmd_insblack)
        Me.Controls.Add(Me.cmd_insert)
        Me.Controls.Add(Me.cmd_delete)
        Me.Controls.Add(Me.picscroll)
        Me.Controls.Add(Me.preview5)
        Me.Controls.Add(Me.preview4)
        Me.Controls.Add(Me.preview3)
        Me.Controls.Add(Me.preview2)
        Me.Controls.Add(Me.preview1)
        Me.Controls.Add(Me.enc_box)
        Me.Controls.Add(Me.Label22_2ds)
        Me.Controls.Add(Me.cmd_cancel)
        Me.Controls.Add(Me.cmd_start)
        Me.Controls.Add(Me.Playlist_box)
        Me.Controls.Add(Me.Label2_2ds)
        Me.Controls.Add(Me.Label1_2ds)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(785, 733)
        Me.MinimumSize = New System.Drawing.Size(785, 733)
        Me.Name = "_2dstillp"
        Me.Text = "2D Standbild erstellen"
        Me.enc_box.ResumeLayout(False)
        Me.enc_box.PerformLayout()
        Me.out_box.ResumeLayout(False)
        Me.out_box.PerformLayout()
        Me.Playlist_box.ResumeLayout(False)
        Me.Playlist_box.PerformLayout()
        CType(Me.preview1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.preview2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.preview3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.preview4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.preview5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.media_box.ResumeLayout(False)
        Me.media_box.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents enc_box As System.Windows.Forms.GroupBox
    Friend WithEvents rand_key As System.Windows.Forms.Button
    Friend WithEvents enc_key As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents enc_aktiv As System.Windows.Forms.CheckBox
    Friend WithEvents Label22_2ds As System.Windows.Forms.Label
    Friend WithEvents cmd_cancel As System.Windows.Forms.Button
    Friend WithEvents cmd_start As System.Windows.Forms.Button
    Friend WithEvents out_box As System.Windows.Forms.GroupBox
    Friend WithEvents lb_ausg3 As System.Windows.Forms.Label
    Friend WithEvents lb_ausg2 As System.Windows.Forms.Label
    Friend WithEvents lb_ausg1 As System.Windows.Forms.Label
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents dcp_dst As System.Windows.Forms.TextBox
    Friend WithEvents Playlist_box As System.Windows.Forms.GroupBox
    Friend WithEvents artfilm As System.Windows.Forms.Label
    Friend WithEvents ersteller As System.Windows.Forms.Label
    Friend WithEvents pkg_name As System.Windows.Forms.Label
    Friend WithEvents flm_name As System.Windows.Forms.Label
    Friend WithEvents film_bem As System.Windows.Forms.TextBox
    Friend WithEvents kind As System.Windows.Forms.ComboBox
    Friend WithEvents film_erst As System.Windows.Forms.TextBox
    Friend WithEvents film_name As System.Windows.Forms.TextBox
    Friend WithEvents Label2_2ds As System.Windows.Forms.Label
    Friend WithEvents Label1_2ds As System.Windows.Forms.Label
    Friend WithEvents preview1 As System.Windows.Forms.PictureBox
    Friend WithEvents preview2 As System.Windows.Forms.PictureBox
    Friend WithEvents preview3 As System.Windows.Forms.PictureBox
    Friend WithEvents preview4 As System.Windows.Forms.PictureBox
    Friend WithEvents preview5 As System.Windows.Forms.PictureBox
    Friend WithEvents picscroll As System.Windows.Forms.HScrollBar
    Friend WithEvents cmd_delete As System.Windows.Forms.Button
    Friend WithEvents cmd_insert As System.Windows.Forms.Button
    Friend WithEvents cmd_insblack As System.Windows.Forms.Button
    Friend WithEvents lengh As System.Windows.Forms.TextBox
    Friend WithEvents laenge As System.Windows.Forms.Label
    Friend WithEvents frames As System.Windows.Forms.Label
    Friend WithEvents media_box As System.Windows.Forms.GroupBox
    Friend WithEvents Label5_2dstill As System.Windows.Forms.Label
    Friend WithEvents Label4_2dstill As System.Windows.Forms.Label
    Friend WithEvents Label3_2dstill As System.Windows.Forms.Label
    Friend WithEvents Label2_2dstill As System.Windows.Forms.Label
    Friend WithEvents Label9_2ds As System.Windows.Forms.Label
    Friend WithEvents lengh_sec As System.Windows.Forms.TextBox
    Friend WithEvents vdcp_len_sec As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents vdcp_len As System.Windows.Forms.Label
    Friend WithEvents Label6_2dstill As System.Windows.Forms.Label
    Friend WithEvents res As System.Windows.Forms.Label
    Friend WithEvents sound As System.Windows.Forms.CheckBox
    Friend WithEvents sound_len As System.Windows.Forms.Label
    Friend WithEvents sound_file As System.Windows.Forms.Label
    Friend WithEvents sound_file_full As System.Windows.Forms.Label
    Friend WithEvents sound_len_frames As System.Windows.Forms.Label
    Friend WithEvents lenerror As System.Windows.Forms.Label
    Friend WithEvents UscSymbols1 As uscSymbols
    Friend WithEvents UscSymbols2 As uscSymbols
    Friend WithEvents UscSymbols3 As uscSymbols
    Friend WithEvents UscSymbols4 As uscSymbols
    Friend WithEvents UscSymbols5 As uscSymbols
    Friend WithEvents UscSymbols6 As uscSymbols
    Friend WithEvents UscSymbols7 As uscSymbols
End Class
