Partial Class _2dfilm
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(458, 148)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(27, 20)
        Me.Button7.TabIndex = 17
        Me.Button7.TabStop = False
        Me.Button7.Text = "..."
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(458, 122)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(27, 20)
        Me.Button6.TabIndex = 16
        Me.Button6.TabStop = False
        Me.Button6.Text = "..."
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(458, 97)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(27, 20)
        Me.Button5.TabIndex = 15
        Me.Button5.TabStop = False
        Me.Button5.Text = "..."
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(458, 71)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(27, 20)
        Me.Button4.TabIndex = 14
        Me.Button4.TabStop = False
        Me.Button4.Text = "..."
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(458, 45)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(27, 20)
        Me.Button3.TabIndex = 13
        Me.Button3.TabStop = False
        Me.Button3.Text = "..."
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(458, 19)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(27, 20)
        Me.Button2.TabIndex = 12
        Me.Button2.TabStop = False
        Me.Button2.Text = "..."
        Me.Button2.UseVisualStyleBackColor = True
        '
        'rsr_src
        '
        Me.rsr_src.ContextMenuStrip = Me.cxmenu
        Me.rsr_src.Cursor = System.Windows.Forms.Cursors.Default
        Me.rsr_src.Location = New System.Drawing.Point(202, 148)
        Me.rsr_src.Name = "rsr_src"
        Me.rsr_src.ReadOnly = True
        Me.rsr_src.Size = New System.Drawing.Size(240, 20)
        Me.rsr_src.TabIndex = 6
        '
        'lsr_src
        '
        Me.lsr_src.ContextMenuStrip = Me.cxmenu
        Me.lsr_src.Cursor = System.Windows.Forms.Cursors.Default
        Me.lsr_src.Location = New System.Drawing.Point(202, 122)
        Me.lsr_src.Name = "lsr_src"
        Me.lsr_src.ReadOnly = True
        Me.lsr_src.Size = New System.Drawing.Size(240, 20)
        Me.lsr_src.TabIndex = 5
        '
        'lfe_src
        '
        Me.lfe_src.ContextMenuStrip = Me.cxmenu
        Me.lfe_src.Cursor = System.Windows.Forms.Cursors.Default
        Me.lfe_src.Location = New System.Drawing.Point(202, 97)
        Me.lfe_src.Name = "lfe_src"
        Me.lfe_src.ReadOnly = True
        Me.lfe_src.Size = New System.Drawing.Size(240, 20)
        Me.lfe_src.TabIndex = 4
        '
        'c_src
        '
        Me.c_src.ContextMenuStrip = Me.cxmenu
        Me.c_src.Cursor = System.Windows.Forms.Cursors.Default
        Me.c_src.Location = New System.Drawing.Point(202, 71)
        Me.c_src.Name = "c_src"
        Me.c_src.ReadOnly = True
        Me.c_src.Size = New System.Drawing.Size(240, 20)
        Me.c_src.TabIndex = 3
        '
        'r_src
        '
        Me.r_src.ContextMenuStrip = Me.cxmenu
        Me.r_src.Cursor = System.Windows.Forms.Cursors.Default
        Me.r_src.Location = New System.Drawing.Point(202, 45)
        Me.r_src.Name = "r_src"
        Me.r_src.ReadOnly = True
        Me.r_src.Size = New System.Drawing.Size(240, 20)
        Me.r_src.TabIndex = 2
        '
        'l_src
        '
        Me.l_src.ContextMenuStrip = Me.cxmenu
        Me.l_src.Cursor = System.Windows.Forms.Cursors.Default
        Me.l_src.Location = New System.Drawing.Point(202, 19)
        Me.l_src.Name = "l_src"
        Me.l_src.ReadOnly = True
        Me.l_src.Size = New System.Drawing.Size(240, 20)
        Me.l_src.TabIndex = 1
        '
        'Label_snd_duration
        '
        Me.Label_snd_duration.AutoSize = True
        Me.Label_snd_duration.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label_snd_duration.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_snd_duration.Location = New System.Drawing.Point(323, 249)
        Me.Label_snd_duration.MinimumSize = New System.Drawing.Size(70, 13)
        Me.Label_snd_duration.Name = "Label_snd_duration"
        Me.Label_snd_duration.Size = New System.Drawing.Size(70, 13)
        Me.Label_snd_duration.TabIndex = 47
        Me.Label_snd_duration.Text = "Dauer:"
        Me.Label_snd_duration.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_snd_start
        '
        Me.Label_snd_start.AutoSize = True
        Me.Label_snd_start.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label_snd_start.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_snd_start.Location = New System.Drawing.Point(173, 249)
        Me.Label_snd_start.MinimumSize = New System.Drawing.Size(70, 13)
        Me.Label_snd_start.Name = "Label_snd_start"
        Me.Label_snd_start.Size = New System.Drawing.Size(70, 13)
        Me.Label_snd_start.TabIndex = 46
        Me.Label_snd_start.Text = "Startframe:"
        Me.Label_snd_start.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.Playlist_box.Location = New System.Drawing.Point(15, 496)
        Me.Playlist_box.Name = "Playlist_box"
        Me.Playlist_box.Size = New System.Drawing.Size(528, 130)
        Me.Playlist_box.TabIndex = 4
        Me.Playlist_box.TabStop = False
        Me.Playlist_box.Text = "PlayList"
        '
        'artfilm
        '
        Me.artfilm.AutoSize = True
        Me.artfilm.Location = New System.Drawing.Point(12, 104)
        Me.artfilm.Name = "artfilm"
        Me.artfilm.Size = New System.Drawing.Size(79, 13)
        Me.artfilm.TabIndex = 14
        Me.artfilm.Text = "Art des Films"
        '
        'ersteller
        '
        Me.ersteller.AutoSize = True
        Me.ersteller.Location = New System.Drawing.Point(12, 78)
        Me.ersteller.Name = "ersteller"
        Me.ersteller.Size = New System.Drawing.Size(53, 13)
        Me.ersteller.TabIndex = 13
        Me.ersteller.Text = "Ersteller"
        '
        'pkg_name
        '
        Me.pkg_name.AutoSize = True
        Me.pkg_name.Location = New System.Drawing.Point(12, 26)
        Me.pkg_name.Name = "pkg_name"
        Me.pkg_name.Size = New System.Drawing.Size(93, 13)
        Me.pkg_name.TabIndex = 12
        Me.pkg_name.Text = "Package Name"
        '
        'flm_name
        '
        Me.flm_name.AutoSize = True
        Me.flm_name.Location = New System.Drawing.Point(12, 52)
        Me.flm_name.Name = "flm_name"
        Me.flm_name.Size = New System.Drawing.Size(65, 13)
        Me.flm_name.TabIndex = 11
        Me.flm_name.Text = "Film Name"
        '
        'film_bem
        '
        Me.film_bem.Location = New System.Drawing.Point(129, 23)
        Me.film_bem.Name = "film_bem"
        Me.film_bem.Size = New System.Drawing.Size(363, 20)
        Me.film_bem.TabIndex = 7
        '
        'kind
        '
        Me.kind.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.kind.FormattingEnabled = True
        Me.kind.Items.AddRange(New Object() {"feature", "trailer", "test", "teaser", "rating", "advertisement", "short", "transitional", "psa", "policy"})
        Me.kind.Location = New System.Drawing.Point(129, 101)
        Me.kind.Name = "kind"
        Me.kind.Size = New System.Drawing.Size(113, 21)
        Me.kind.TabIndex = 10
        '
        'film_erst
        '
        Me.film_erst.Location = New System.Drawing.Point(129, 75)
        Me.film_erst.Name = "film_erst"
        Me.film_erst.Size = New System.Drawing.Size(362, 20)
        Me.film_erst.TabIndex = 9
        '
        'film_name
        '
        Me.film_name.Location = New System.Drawing.Point(129, 49)
        Me.film_name.Name = "film_name"
        Me.film_name.Size = New System.Drawing.Size(362, 20)
        Me.film_name.TabIndex = 8
        '
        'out_box
        '
        Me.out_box.Controls.Add(Me.lb_ausg3)
        Me.out_box.Controls.Add(Me.lb_ausg2)
        Me.out_box.Controls.Add(Me.lb_ausg1)
        Me.out_box.Controls.Add(Me.Button8)
        Me.out_box.Controls.Add(Me.dcp_dst)
        Me.out_box.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.out_box.Location = New System.Drawing.Point(15, 678)
        Me.out_box.Name = "out_box"
        Me.out_box.Size = New System.Drawing.Size(528, 72)
        Me.out_box.TabIndex = 5
        Me.out_box.TabStop = False
        Me.out_box.Text = "Ausgabe"
        '
        'lb_ausg3
        '
        Me.lb_ausg3.AutoSize = True
        Me.lb_ausg3.Location = New System.Drawing.Point(12, 52)
        Me.lb_ausg3.Name = "lb_ausg3"
        Me.lb_ausg3.Size = New System.Drawing.Size(71, 13)
        Me.lb_ausg3.TabIndex = 21
        Me.lb_ausg3.Text = "werden soll"
        '
        'lb_ausg2
        '
        Me.lb_ausg2.AutoSize = True
        Me.lb_ausg2.Location = New System.Drawing.Point(12, 39)
        Me.lb_ausg2.Name = "lb_ausg2"
        Me.lb_ausg2.Size = New System.Drawing.Size(98, 13)
        Me.lb_ausg2.TabIndex = 20
        Me.lb_ausg2.Text = "das DCP erstellt"
        '
        'lb_ausg1
        '
        Me.lb_ausg1.AutoSize = True
        Me.lb_ausg1.Location = New System.Drawing.Point(12, 26)
        Me.lb_ausg1.Name = "lb_ausg1"
        Me.lb_ausg1.Size = New System.Drawing.Size(113, 13)
        Me.lb_ausg1.TabIndex = 19
        Me.lb_ausg1.Text = "Verzeichnis in dem"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(486, 25)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(27, 20)
        Me.Button8.TabIndex = 18
        Me.Button8.TabStop = False
        Me.Button8.Text = "..."
        Me.Button8.UseVisualStyleBackColor = True
        '
        'dcp_dst
        '
        Me.dcp_dst.Location = New System.Drawing.Point(129, 25)
        Me.dcp_dst.Name = "dcp_dst"
        Me.dcp_dst.Size = New System.Drawing.Size(351, 20)
        Me.dcp_dst.TabIndex = 11
        '
        'cmd_start
        '
        Me.cmd_start.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmd_start.Location = New System.Drawing.Point(153, 759)
        Me.cmd_start.Name = "cmd_start"
        Me.cmd_start.Size = New System.Drawing.Size(104, 26)
        Me.cmd_start.TabIndex = 12
        Me.cmd_start.Text = "Start"
        Me.cmd_start.UseVisualStyleBackColor = True
        '
        'cmd_cancel
        '
        Me.cmd_cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmd_cancel.Location = New System.Drawing.Point(290, 759)
        Me.cmd_cancel.Name = "cmd_cancel"
        Me.cmd_cancel.Size = New System.Drawing.Size(104, 26)
        Me.cmd_cancel.TabIndex = 7
        Me.cmd_cancel.TabStop = False
        Me.cmd_cancel.Text = "Abbrechen"
        Me.cmd_cancel.UseVisualStyleBackColor = True
        '
        'Label17_2dm
        '
        Me.Label17_2dm.AutoSize = True
        Me.Label17_2dm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label17_2dm.Location = New System.Drawing.Point(12, 48)
        Me.Label17_2dm.Name = "Label17_2dm"
        Me.Label17_2dm.Size = New System.Drawing.Size(451, 13)
        Me.Label17_2dm.TabIndex = 8
        Me.Label17_2dm.Text = "Der Ton als 48khz, 24bit *.wav  |   Achtung: 6.1/7.1 nur als Mono/Stereo File!"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(7, 812)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(544, 19)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 13
        '
        'Label18_2dm
        '
        Me.Label18_2dm.AutoSize = True
        Me.Label18_2dm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label18_2dm.Location = New System.Drawing.Point(12, 35)
        Me.Label18_2dm.Name = "Label18_2dm"
        Me.Label18_2dm.Size = New System.Drawing.Size(368, 13)
        Me.Label18_2dm.TabIndex = 14
        Me.Label18_2dm.Text = "1998x1080(BW), 2048x858(CS), 1920x1080(1:1.77), 2048x1080"
        '
        'enc_box
        '
        Me.enc_box.Controls.Add(Me.rand_key)
        Me.enc_box.Controls.Add(Me.enc_key)
        Me.enc_box.Controls.Add(Me.Label19)
        Me.enc_box.Controls.Add(Me.enc_aktiv)
        Me.enc_box.Enabled = False
        Me.enc_box.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.enc_box.Location = New System.Drawing.Point(15, 628)
        Me.enc_box.Name = "enc_box"
        Me.enc_box.Size = New System.Drawing.Size(528, 48)
        Me.enc_box.TabIndex = 27
        Me.enc_box.TabStop = False
        Me.enc_box.Text = "Encryption"
        '
        'rand_key
        '
        Me.rand_key.Location = New System.Drawing.Point(478, 15)
        Me.rand_key.Name = "rand_key"
        Me.rand_key.Size = New System.Drawing.Size(44, 24)
        Me.rand_key.TabIndex = 3
        Me.rand_key.Text = "Rnd"
        Me.rand_key.UseVisualStyleBackColor = True
        '
        'enc_key
        '
        Me.enc_key.Location = New System.Drawing.Point(186, 16)
        Me.enc_key.MaxLength = 32
        Me.enc_key.Name = "enc_key"
        Me.enc_key.Size = New System.Drawing.Size(286, 20)
        Me.enc_key.TabIndex = 2
        Me.enc_key.TabStop = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(83, 20)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(97, 13)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "128bit Hex Key:"
        '
        'enc_aktiv
        '
        Me.enc_aktiv.AutoSize = True
        Me.enc_aktiv.Location = New System.Drawing.Point(15, 19)
        Me.enc_aktiv.Name = "enc_aktiv"
        Me.enc_aktiv.Size = New System.Drawing.Size(54, 17)
        Me.enc_aktiv.TabIndex = 0
        Me.enc_aktiv.Text = "aktiv"
        Me.enc_aktiv.UseVisualStyleBackColor = True
        '
        'step_dis
        '
        Me.step_dis.AutoSize = True
        Me.step_dis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.step_dis.Location = New System.Drawing.Point(135, 796)
        Me.step_dis.Name = "step_dis"
        Me.step_dis.Size = New System.Drawing.Size(27, 13)
        Me.step_dis.TabIndex = 30
        Me.step_dis.Text = "n/a"
        '
        'frame_dis
        '
        Me.frame_dis.AutoSize = True
        Me.frame_dis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.frame_dis.Location = New System.Drawing.Point(386, 796)
        Me.frame_dis.Name = "frame_dis"
        Me.frame_dis.Size = New System.Drawing.Size(15, 13)
        Me.frame_dis.TabIndex = 31
        Me.frame_dis.Text = "--"
        '
        'Label_schritt
        '
        Me.Label_schritt.AutoSize = True
        Me.Label_schritt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label_schritt.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_schritt.Location = New System.Drawing.Point(59, 796)
        Me.Label_schritt.MinimumSize = New System.Drawing.Size(70, 13)
        Me.Label_schritt.Name = "Label_schritt"
        Me.Label_schritt.Size = New System.Drawing.Size(70, 13)
        Me.Label_schritt.TabIndex = 34
        Me.Label_schritt.Text = "Schritt:"
        Me.Label_schritt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_frame
        '
        Me.Label_frame.AutoSize = True
        Me.Label_frame.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label_frame.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_frame.Location = New System.Drawing.Point(320, 796)
        Me.Label_frame.MinimumSize = New System.Drawing.Size(60, 13)
        Me.Label_frame.Name = "Label_frame"
        Me.Label_frame.Size = New System.Drawing.Size(60, 13)
        Me.Label_frame.TabIndex = 35
        Me.Label_frame.Text = "Bild:"
        Me.Label_frame.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tab1
        '
        Me.tab1.Controls.Add(Me.ReelTab1)
        Me.tab1.Controls.Add(Me.ReelTab2)
        Me.tab1.Controls.Add(Me.ReelTab3)
        Me.tab1.Controls.Add(Me.ReelTab4)
        Me.tab1.Controls.Add(Me.ReelTab5)
        Me.tab1.Controls.Add(Me.ReelTab6)
        Me.tab1.Controls.Add(Me.ReelTab7)
        Me.tab1.Controls.Add(Me.ReelTab8)
        Me.tab1.Controls.Add(Me.ReelTab9)
        Me.tab1.ItemSize = New System.Drawing.Size(62, 15)
        Me.tab1.Location = New System.Drawing.Point(15, 64)
        Me.tab1.Name = "tab1"
        Me.tab1.SelectedIndex = 0
        Me.tab1.Size = New System.Drawing.Size(528, 430)
        Me.tab1.TabIndex = 36
        '
        'ReelTab1
        '
        Me.ReelTab1.Controls.Add(Me.Bild_box)
        Me.ReelTab1.Controls.Add(Me.Ton_box)
        Me.ReelTab1.Location = New System.Drawing.Point(4, 19)
        Me.ReelTab1.Name = "ReelTab1"
        Me.ReelTab1.Padding = New System.Windows.Forms.Padding(3)
        Me.ReelTab1.Size = New System.Drawing.Size(520, 407)
        Me.ReelTab1.TabIndex = 0
        Me.ReelTab1.Text = "Reel 1"
        Me.ReelTab1.UseVisualStyleBackColor = True
        '
        'ReelTab2
        '
        Me.ReelTab2.Controls.Add(Me.Bild_box2)
        Me.ReelTab2.Controls.Add(Me.Ton_box2)
        Me.ReelTab2.Controls.Add(Me.reel2aktiv)
        Me.ReelTab2.Location = New System.Drawing.Point(4, 19)
        Me.ReelTab2.Name = "ReelTab2"
        Me.ReelTab2.Padding = New System.Windows.Forms.Padding(3)
        Me.ReelTab2.Size = New System.Drawing.Size(520, 407)
        Me.ReelTab2.TabIndex = 1
        Me.ReelTab2.Text = "Reel 2"
        Me.ReelTab2.UseVisualStyleBackColor = True
        '
        'Bild_box2
        '
        Me.Bild_box2.Controls.Add(Me.pic_duration2)
        Me.Bild_box2.Controls.Add(Me.pic_start2)
        Me.Bild_box2.Controls.Add(Me.label_pic_start2)
        Me.Bild_box2.Controls.Add(Me.label_pic_duration2)
        Me.Bild_box2.Controls.Add(Me.sub_src2_chk)
        Me.Bild_box2.Controls.Add(Me.pic_src2_chk)
        Me.Bild_box2.Controls.Add(Me.Button12)
        Me.Bild_box2.Controls.Add(Me.Labelsubtitel2)
        Me.Bild_box2.Controls.Add(Me.sub_src2)
        Me.Bild_box2.Controls.Add(Me.Button13)
        Me.Bild_box2.Controls.Add(Me.label_pic_dir2)
        Me.Bild_box2.Controls.Add(Me.pic_src2)
        Me.Bild_box2.Enabled = False
        Me.Bild_box2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Bild_box2.Location = New System.Drawing.Point(3, 32)
        Me.Bild_box2.Name = "Bild_box2"
        Me.Bild_box2.Size = New System.Drawing.Size(514, 102)
        Me.Bild_box2.TabIndex = 4
        Me.Bild_box2.TabStop = False
        Me.Bild_box2.Text = "Bild"
        '
        'pic_duration2
        '
        Me.pic_duration2.Location = New System.Drawing.Point(391, 45)
        Me.pic_duration2.MaxLength = 6
        Me.pic_duration2.Name = "pic_duration2"
        Me.pic_duration2.Size = New System.Drawing.Size(51, 20)
        Me.pic_duration2.TabIndex = 39
        Me.pic_duration2.TabStop = False
        '
        'pic_start2
        '
        Me.pic_start2.Location = New System.Drawing.Point(241, 45)
        Me.pic_start2.MaxLength = 6
        Me.pic_start2.Name = "pic_start2"
        Me.pic_start2.Size = New System.Drawing.Size(51, 20)
        Me.pic_start2.TabIndex = 38
        Me.pic_start2.TabStop = False
        '
        'label_pic_start2
        '
        Me.label_pic_start2.AutoSize = True
        Me.label_pic_start2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.label_pic_start2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label_pic_start2.Location = New System.Drawing.Point(173, 48)
        Me.label_pic_start2.MinimumSize = New System.Drawing.Size(70, 13)
        Me.label_pic_start2.Name = "label_pic_start2"
        Me.label_pic_start2.Size = New System.Drawing.Size(70, 13)
        Me.label_pic_start2.TabIndex = 40
        Me.label_pic_start2.Text = "Startframe:"
        Me.label_pic_start2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'label_pic_duration2
        '
        Me.label_pic_duration2.AutoSize = True
        Me.label_pic_duration2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.label_pic_duration2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label_pic_duration2.Location = New System.Drawing.Point(323, 48)
        Me.label_pic_duration2.MinimumSize = New System.Drawing.Size(70, 13)
        Me.label_pic_duration2.Name = "label_pic_duration2"
        Me.label_pic_duration2.Size = New System.Drawing.Size(70, 13)
        Me.label_pic_duration2.TabIndex = 41
        Me.label_pic_duration2.Text = "Dauer:"
        Me.label_pic_duration2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'sub_src2_chk
        '
        Me.sub_src2_chk.Location = New System.Drawing.Point(491, 75)
        Me.sub_src2_chk.Name = "sub_src2_chk"
        Me.sub_src2_chk.Size = New System.Drawing.Size(15, 15)
        Me.sub_src2_chk.TabIndex = 12
        Me.sub_src2_chk.TabStop = False
        '
        'pic_src2_chk
        '
        Me.pic_src2_chk.Location = New System.Drawing.Point(491, 22)
        Me.pic_src2_chk.Name = "pic_src2_chk"
        Me.pic_src2_chk.Size = New System.Drawing.Size(15, 15)
        Me.pic_src2_chk.TabIndex = 11
        Me.pic_src2_chk.TabStop = False
        '
        'Button12
        '
        Me.Button12.Enabled = False
        Me.Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button12.Location = New System.Drawing.Point(458, 73)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(27, 19)
        Me.Button12.TabIndex = 7
        Me.Button12.TabStop = False
        Me.Button12.Text = "..."
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Labelsubtitel2
        '
        Me.Labelsubtitel2.AutoSize = True
        Me.Labelsubtitel2.Enabled = False
        Me.Labelsubtitel2.Location = New System.Drawing.Point(12, 75)
        Me.Labelsubtitel2.Name = "Labelsubtitel2"
        Me.Labelsubtitel2.Size = New System.Drawing.Size(59, 13)
        Me.Labelsubtitel2.TabIndex = 6
        Me.Labelsubtitel2.Text = "Untertitel"
        '
        'sub_src2
        '
        Me.sub_src2.ContextMenuStrip = Me.cxmenu
        Me.sub_src2.Cursor = System.Windows.Forms.Cursors.Default
        Me.sub_src2.Enabled = False
        Me.sub_src2.Location = New System.Drawing.Point(121, 72)
        Me.sub_src2.Name = "sub_src2"
        Me.sub_src2.ReadOnly = True
        Me.sub_src2.Size = New System.Drawing.Size(321, 20)
        Me.sub_src2.TabIndex = 5
        '
        'Button13
        '
        Me.Button13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button13.Location = New System.Drawing.Point(458, 20)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(27, 19)
        Me.Button13.TabIndex = 2
        Me.Button13.TabStop = False
        Me.Button13.Text = "..."
        Me.Button13.UseVisualStyleBackColor = True
        '
        'label_pic_dir2
        '
        Me.label_pic_dir2.AutoSize = True
        Me.label_pic_dir2.Location = New System.Drawing.Point(12, 22)
        Me.label_pic_dir2.Name = "label_pic_dir2"
        Me.label_pic_dir2.Size = New System.Drawing.Size(97, 13)
        Me.label_pic_dir2.TabIndex = 1
        Me.label_pic_dir2.Text = "Bild Verzeichnis"
        '
        'pic_src2
        '
        Me.pic_src2.BackColor = System.Drawing.SystemColors.Control
        Me.pic_src2.ContextMenuStrip = Me.cxmenu
        Me.pic_src2.Cursor = System.Windows.Forms.Cursors.Default
        Me.pic_src2.Location = New System.Drawing.Point(121, 19)
        Me.pic_src2.Name = "pic_src2"
        Me.pic_src2.ReadOnly = True
        Me.pic_src2.Size = New System.Drawing.Size(321, 20)
        Me.pic_src2.TabIndex = 0
        '
        'Ton_box2
        '
        Me.Ton_box2.Controls.Add(Me.snd_duration2)
        Me.Ton_box2.Controls.Add(Me.snd_start2)
        Me.Ton_box2.Controls.Add(Me.Label_snd_duration2)
        Me.Ton_box2.Controls.Add(Me.Label_snd_start2)
        Me.Ton_box2.Controls.Add(Me.rbsr_src2_chk)
        Me.Ton_box2.Controls.Add(Me.lbsr_src2_chk)
        Me.Ton_box2.Controls.Add(Me.rsr_src2_chk)
        Me.Ton_box2.Controls.Add(Me.lsr_src2_chk)
        Me.Ton_box2.Controls.Add(Me.lfe_src2_chk)
        Me.Ton_box2.Controls.Add(Me.c_src2_chk)
        Me.Ton_box2.Controls.Add(Me.r_src2_chk)
        Me.Ton_box2.Controls.Add(Me.l_src2_chk)
        Me.Ton_box2.Controls.Add(Me.t_rbsr2)
        Me.Ton_box2.Controls.Add(Me.t_lbsr2)
        Me.Ton_box2.Controls.Add(Me.t_rsr2)
        Me.Ton_box2.Controls.Add(Me.t_lsr2)
        Me.Ton_box2.Controls.Add(Me.t_lfe2)
        Me.Ton_box2.Controls.Add(Me.t_center2)
        Me.Ton_box2.Controls.Add(Me.t_right2)
        Me.Ton_box2.Controls.Add(Me.t_left2)
        Me.Ton_box2.Controls.Add(Me.Button14)
        Me.Ton_box2.Controls.Add(Me.Button15)
        Me.Ton_box2.Controls.Add(Me.rbsr_src2)
        Me.Ton_box2.Controls.Add(Me.lbsr_src2)
        Me.Ton_box2.Controls.Add(Me.Button16)
        Me.Ton_box2.Controls.Add(Me.Button17)
        Me.Ton_box2.Controls.Add(Me.Button18)
        Me.Ton_box2.Controls.Add(Me.Button19)
        Me.Ton_box2.Controls.Add(Me.Button20)
        Me.Ton_box2.Controls.Add(Me.Button21)
        Me.Ton_box2.Controls.Add(Me.rsr_src2)
        Me.Ton_box2.Controls.Add(Me.lsr_src2)
        Me.Ton_box2.Controls.Add(Me.lfe_src2)
        Me.Ton_box2.Controls.Add(Me.c_src2)
        Me.Ton_box2.Controls.Add(Me.r_src2)
        Me.Ton_box2.Controls.Add(Me.l_src2)
        Me.Ton_box2.Enabled = False
        Me.Ton_box2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Ton_box2.Location = New System.Drawing.Point(3, 134)
        Me.Ton_box2.Name = "Ton_box2"
        Me.Ton_box2.Size = New System.Drawing.Size(514, 272)
        Me.Ton_box2.TabIndex = 5
        Me.Ton_box2.TabStop = False
        Me.Ton_box2.Text = "Ton"
        '
        'snd_duration2
        '
        Me.snd_duration2.Location = New System.Drawing.Point(391, 246)
        Me.snd_duration2.Name = "snd_duration2"
        Me.snd_duration2.Size = New System.Drawing.Size(51, 20)
        Me.snd_duration2.TabIndex = 53
        Me.snd_duration2.TabStop = False
        '
        'snd_start2
        '
        Me.snd_start2.Location = New System.Drawing.Point(241, 246)
        Me.snd_start2.Name = "snd_start2"
        Me.snd_start2.Size = New System.Drawing.Size(51, 20)
        Me.snd_start2.TabIndex = 52
        Me.snd_start2.TabStop = False
        '
        'Label_snd_duration2
        '
        Me.Label_snd_duration2.AutoSize = True
        Me.Label_snd_duration2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label_snd_duration2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_snd_duration2.Location = New System.Drawing.Point(323, 249)
        Me.Label_snd_duration2.MinimumSize = New System.Drawing.Size(70, 13)
        Me.Label_snd_duration2.Name = "Label_snd_duration2"
        Me.Label_snd_duration2.Size = New System.Drawing.Size(70, 13)
        Me.Label_snd_duration2.TabIndex = 55
        Me.Label_snd_duration2.Text = "Dauer:"
        Me.Label_snd_duration2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_snd_start2
        '
        Me.Label_snd_start2.AutoSize = True
        Me.Label_snd_start2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label_snd_start2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_snd_start2.Location = New System.Drawing.Point(173, 249)
        Me.Label_snd_start2.MinimumSize = New System.Drawing.Size(70, 13)
        Me.Label_snd_start2.Name = "Label_snd_start2"
        Me.Label_snd_start2.Size = New System.Drawing.Size(70, 13)
        Me.Label_snd_start2.TabIndex = 54
        Me.Label_snd_start2.Text = "Startframe:"
        Me.Label_snd_start2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rbsr_src2_chk
        '
        Me.rbsr_src2_chk.Location = New System.Drawing.Point(491, 203)
        Me.rbsr_src2_chk.Name = "rbsr_src2_chk"
        Me.rbsr_src2_chk.Size = New System.Drawing.Size(15, 15)
        Me.rbsr_src2_chk.TabIndex = 51
        Me.rbsr_src2_chk.TabStop = False
        '
        'lbsr_src2_chk
        '
        Me.lbsr_src2_chk.Location = New System.Drawing.Point(491, 177)
        Me.lbsr_src2_chk.Name = "lbsr_src2_chk"
        Me.lbsr_src2_chk.Size = New System.Drawing.Size(15, 15)
        Me.lbsr_src2_chk.TabIndex = 50
        Me.lbsr_src2_chk.TabStop = False
        '
        'rsr_src2_chk
        '
        Me.rsr_src2_chk.Location = New System.Drawing.Point(491, 151)
        Me.rsr_src2_chk.Name = "rsr_src2_chk"
        Me.rsr_src2_chk.Size = New System.Drawing.Size(15, 15)
        Me.rsr_src2_chk.TabIndex = 49
        Me.rsr_src2_chk.TabStop = False
        '
        'lsr_src2_chk
        '
        Me.lsr_src2_chk.Location = New System.Drawing.Point(491, 125)
        Me.lsr_src2_chk.Name = "lsr_src2_chk"
        Me.lsr_src2_chk.Size = New System.Drawing.Size(15, 15)
        Me.lsr_src2_chk.TabIndex = 48
        Me.lsr_src2_chk.TabStop = False
        '
        'lfe_src2_chk
        '
        Me.lfe_src2_chk.Location = New System.Drawing.Point(491, 100)
        Me.lfe_src2_chk.Name = "lfe_src2_chk"
        Me.lfe_src2_chk.Size = New System.Drawing.Size(15, 15)
        Me.lfe_src2_chk.TabIndex = 47
        Me.lfe_src2_chk.TabStop = False
        '
        'c_src2_chk
        '
        Me.c_src2_chk.Location = New System.Drawing.Point(491, 74)
        Me.c_src2_chk.Name = "c_src2_chk"
        Me.c_src2_chk.Size = New System.Drawing.Size(15, 15)
        Me.c_src2_chk.TabIndex = 46
        Me.c_src2_chk.TabStop = False
        '
        'r_src2_chk
        '
        Me.r_src2_chk.Location = New System.Drawing.Point(491, 48)
        Me.r_src2_chk.Name = "r_src2_chk"
        Me.r_src2_chk.Size = New System.Drawing.Size(15, 15)
        Me.r_src2_chk.TabIndex = 45
        Me.r_src2_chk.TabStop = False
        '
        'l_src2_chk
        '
        Me.l_src2_chk.Location = New System.Drawing.Point(491, 22)
        Me.l_src2_chk.Name = "l_src2_chk"
        Me.l_src2_chk.Size = New System.Drawing.Size(15, 15)
        Me.l_src2_chk.TabIndex = 44
        Me.l_src2_chk.TabStop = False
        '
        't_rbsr2
        '
        Me.t_rbsr2.AutoSize = True
        Me.t_rbsr2.Enabled = False
        Me.t_rbsr2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.t_rbsr2.Location = New System.Drawing.Point(12, 203)
        Me.t_rbsr2.Name = "t_rbsr2"
        Me.t_rbsr2.Size = New System.Drawing.Size(107, 13)
        Me.t_rbsr2.TabIndex = 35
        Me.t_rbsr2.Text = "Rechts hinten SR"
        '
        't_lbsr2
        '
        Me.t_lbsr2.AutoSize = True
        Me.t_lbsr2.Enabled = False
        Me.t_lbsr2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.t_lbsr2.Location = New System.Drawing.Point(12, 177)
        Me.t_lbsr2.Name = "t_lbsr2"
        Me.t_lbsr2.Size = New System.Drawing.Size(97, 13)
        Me.t_lbsr2.TabIndex = 34
        Me.t_lbsr2.Text = "Links hinten SR"
        '
        't_rsr2
        '
        Me.t_rsr2.AutoSize = True
        Me.t_rsr2.Location = New System.Drawing.Point(12, 151)
        Me.t_rsr2.Name = "t_rsr2"
        Me.t_rsr2.Size = New System.Drawing.Size(68, 13)
        Me.t_rsr2.TabIndex = 33
        Me.t_rsr2.Text = "Rechts SR"
        '
        't_lsr2
        '
        Me.t_lsr2.AutoSize = True
        Me.t_lsr2.Location = New System.Drawing.Point(12, 125)
        Me.t_lsr2.Name = "t_lsr2"
        Me.t_lsr2.Size = New System.Drawing.Size(58, 13)
        Me.t_lsr2.TabIndex = 32
        Me.t_lsr2.Text = "Links SR"
        '
        't_lfe2
        '
        Me.t_lfe2.AutoSize = True
        Me.t_lfe2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_lfe2.Location = New System.Drawing.Point(12, 100)
        Me.t_lfe2.Name = "t_lfe2"
        Me.t_lfe2.Size = New System.Drawing.Size(185, 13)
        Me.t_lfe2.TabIndex = 31
        Me.t_lfe2.Text = "LFE      | Left B SR+Right B SR"
        '
        't_center2
        '
        Me.t_center2.AutoSize = True
        Me.t_center2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_center2.Location = New System.Drawing.Point(12, 74)
        Me.t_center2.Name = "t_center2"
        Me.t_center2.Size = New System.Drawing.Size(181, 13)
        Me.t_center2.TabIndex = 30
        Me.t_center2.Text = "Mitte     | Links SR+Rechts SR"
        '
        't_right2
        '
        Me.t_right2.AutoSize = True
        Me.t_right2.Location = New System.Drawing.Point(12, 48)
        Me.t_right2.Name = "t_right2"
        Me.t_right2.Size = New System.Drawing.Size(119, 13)
        Me.t_right2.TabIndex = 29
        Me.t_right2.Text = "Rechts  | Mitte+LFE"
        '
        't_left2
        '
        Me.t_left2.AutoSize = True
        Me.t_left2.Location = New System.Drawing.Point(12, 22)
        Me.t_left2.Name = "t_left2"
        Me.t_left2.Size = New System.Drawing.Size(187, 13)
        Me.t_left2.TabIndex = 28
        Me.t_left2.Text = "Links    | Links+Rechts | Mehrk."
        '
        'Button14
        '
        Me.Button14.Enabled = False
        Me.Button14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button14.Location = New System.Drawing.Point(458, 200)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(27, 20)
        Me.Button14.TabIndex = 23
        Me.Button14.TabStop = False
        Me.Button14.Text = "..."
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Enabled = False
        Me.Button15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button15.Location = New System.Drawing.Point(458, 174)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(27, 20)
        Me.Button15.TabIndex = 22
        Me.Button15.TabStop = False
        Me.Button15.Text = "..."
        Me.Button15.UseVisualStyleBackColor = True
        '
        'rbsr_src2
        '
        Me.rbsr_src2.ContextMenuStrip = Me.cxmenu
        Me.rbsr_src2.Cursor = System.Windows.Forms.Cursors.Default
        Me.rbsr_src2.Enabled = False
        Me.rbsr_src2.Location = New System.Drawing.Point(202, 200)
        Me.rbsr_src2.Name = "rbsr_src2"
        Me.rbsr_src2.ReadOnly = True
        Me.rbsr_src2.Size = New System.Drawing.Size(240, 20)
        Me.rbsr_src2.TabIndex = 19
        '
        'lbsr_src2
        '
        Me.lbsr_src2.ContextMenuStrip = Me.cxmenu
        Me.lbsr_src2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbsr_src2.Enabled = False
        Me.lbsr_src2.Location = New System.Drawing.Point(202, 174)
        Me.lbsr_src2.Name = "lbsr_src2"
        Me.lbsr_src2.ReadOnly = True
        Me.lbsr_src2.Size = New System.Drawing.Size(240, 20)
        Me.lbsr_src2.TabIndex = 18
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(458, 148)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(27, 20)
        Me.Button16.TabIndex = 17
        Me.Button16.TabStop = False
        Me.Button16.Text = "..."
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(458, 122)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(27, 20)
        Me.Button17.TabIndex = 16
        Me.Button17.TabStop = False
        Me.Button17.Text = "..."
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(458, 97)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(27, 20)
        Me.Button18.TabIndex = 15
        Me.Button18.TabStop = False
        Me.Button18.Text = "..."
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(458, 71)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(27, 20)
        Me.Button19.TabIndex = 14
        Me.Button19.TabStop = False
        Me.Button19.Text = "..."
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(458, 45)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(27, 20)
        Me.Button20.TabIndex = 13
        Me.Button20.TabStop = False
        Me.Button20.Text = "..."
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(458, 19)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(27, 20)
        Me.Button21.TabIndex = 12
        Me.Button21.TabStop = False
        Me.Button21.Text = "..."
        Me.Button21.UseVisualStyleBackColor = True
        '
        'rsr_src2
        '
        Me.rsr_src2.ContextMenuStrip = Me.cxmenu
        Me.rsr_src2.Cursor = System.Windows.Forms.Cursors.Default
        Me.rsr_src2.Location = New System.Drawing.Point(202, 148)
        Me.rsr_src2.Name = "rsr_src2"
        Me.rsr_src2.ReadOnly = True
        Me.rsr_src2.Size = New System.Drawing.Size(240, 20)
        Me.rsr_src2.TabIndex = 6
        '
        'lsr_src2
        '
        Me.lsr_src2.ContextMenuStrip = Me.cxmenu
        Me.lsr_src2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lsr_src2.Location = New System.Drawing.Point(202, 122)
        Me.lsr_src2.Name = "lsr_src2"
        Me.lsr_src2.ReadOnly = True
        Me.lsr_src2.Size = New System.Drawing.Size(240, 20)
        Me.lsr_src2.TabIndex = 5
        '
        'lfe_src2
        '
        Me.lfe_src2.ContextMenuStrip = Me.cxmenu
        Me.lfe_src2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lfe_src2.Location = New System.Drawing.Point(202, 97)
        Me.lfe_src2.Name = "lfe_src2"
        Me.lfe_src2.ReadOnly = True
        Me.lfe_src2.Size = New System.Drawing.Size(240, 20)
        Me.lfe_src2.TabIndex = 4
        '
        'c_src2
        '
        Me.c_src2.ContextMenuStrip = Me.cxmenu
        Me.c_src2.Cursor = System.Windows.Forms.Cursors.Default
        Me.c_src2.Location = New System.Drawing.Point(202, 71)
        Me.c_src2.Name = "c_src2"
        Me.c_src2.ReadOnly = True
        Me.c_src2.Size = New System.Drawing.Size(240, 20)
        Me.c_src2.TabIndex = 3
        '
        'r_src2
        '
        Me.r_src2.ContextMenuStrip = Me.cxmenu
        Me.r_src2.Cursor = System.Windows.Forms.Cursors.Default
        Me.r_src2.Location = New System.Drawing.Point(202, 45)
        Me.r_src2.Name = "r_src2"
        Me.r_src2.ReadOnly = True
        Me.r_src2.Size = New System.Drawing.Size(240, 20)
        Me.r_src2.TabIndex = 2
        '
        'l_src2
        '
        Me.l_src2.ContextMenuStrip = Me.cxmenu
        Me.l_src2.Cursor = System.Windows.Forms.Cursors.Default
        Me.l_src2.Location = New System.Drawing.Point(202, 19)
        Me.l_src2.Name = "l_src2"
        Me.l_src2.ReadOnly = True
        Me.l_src2.Size = New System.Drawing.Size(240, 20)
        Me.l_src2.TabIndex = 1
        '
        'reel2aktiv
        '
        Me.reel2aktiv.AutoSize = True
        Me.reel2aktiv.Enabled = False
        Me.reel2aktiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reel2aktiv.Location = New System.Drawing.Point(3, 6)
        Me.reel2aktiv.Name = "reel2aktiv"
        Me.reel2aktiv.Size = New System.Drawing.Size(55, 17)
        Me.reel2aktiv.TabIndex = 1
        Me.reel2aktiv.Text = "Aktiv"
        Me.reel2aktiv.UseVisualStyleBackColor = True
        '
        'ReelTab3
        '
        Me.ReelTab3.Controls.Add(Me.Bild_box3)
        Me.ReelTab3.Controls.Add(Me.Ton_box3)
        Me.ReelTab3.Controls.Add(Me.reel3aktiv)
        Me.ReelTab3.Location = New System.Drawing.Point(4, 19)
        Me.ReelTab3.Name = "ReelTab3"
        Me.ReelTab3.Size = New System.Drawing.Size(520, 407)
        Me.ReelTab3.TabIndex = 2
        Me.ReelTab3.Text = "Reel 3"
        Me.ReelTab3.UseVisualStyleBackColor = True
        '
        'Bild_box3
        '
        Me.Bild_box3.Controls.Add(Me.pic_duration3)
        Me.Bild_box3.Controls.Add(Me.pic_start3)
        Me.Bild_box3.Controls.Add(Me.label_pic_start3)
        Me.Bild_box3.Controls.Add(Me.label_pic_duration3)
        Me.Bild_box3.Controls.Add(Me.sub_src3_chk)
        Me.Bild_box3.Controls.Add(Me.pic_src3_chk)
        Me.Bild_box3.Controls.Add(Me.Button22)
        Me.Bild_box3.Controls.Add(Me.Labelsubtitel3)
        Me.Bild_box3.Controls.Add(Me.sub_src3)
        Me.Bild_box3.Controls.Add(Me.Button23)
        Me.Bild_box3.Controls.Add(Me.label_pic_dir3)
        Me.Bild_box3.Controls.Add(Me.pic_src3)
        Me.Bild_box3.Enabled = False
        Me.Bild_box3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Bild_box3.Location = New System.Drawing.Point(3, 32)
        Me.Bild_box3.Name = "Bild_box3"
        Me.Bild_box3.Size = New System.Drawing.Size(514, 102)
        Me.Bild_box3.TabIndex = 8
        Me.Bild_box3.TabStop = False
        Me.Bild_box3.Text = "Bild"
        '
        'pic_duration3
        '
        Me.pic_duration3.Location = New System.Drawing.Point(391, 45)
        Me.pic_duration3.MaxLength = 6
        Me.pic_duration3.Name = "pic_duration3"
        Me.pic_duration3.Size = New System.Drawing.Size(51, 20)
        Me.pic_duration3.TabIndex = 39
        Me.pic_duration3.TabStop = False
        '
        'pic_start3
        '
        Me.pic_start3.Location = New System.Drawing.Point(241, 45)
        Me.pic_start3.MaxLength = 6
        Me.pic_start3.Name = "pic_start3"
        Me.pic_start3.Size = New System.Drawing.Size(51, 20)
        Me.pic_start3.TabIndex = 38
        Me.pic_start3.TabStop = False
        '
        'label_pic_start3
        '
        Me.label_pic_start3.AutoSize = True
        Me.label_pic_start3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.label_pic_start3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label_pic_start3.Location = New System.Drawing.Point(173, 48)
        Me.label_pic_start3.MinimumSize = New System.Drawing.Size(70, 13)
        Me.label_pic_start3.Name = "label_pic_start3"
        Me.label_pic_start3.Size = New System.Drawing.Size(70, 13)
        Me.label_pic_start3.TabIndex = 40
        Me.label_pic_start3.Text = "Startframe:"
        Me.label_pic_start3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'label_pic_duration3
        '
        Me.label_pic_duration3.AutoSize = True
        Me.label_pic_duration3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.label_pic_duration3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label_pic_duration3.Location = New System.Drawing.Point(323, 48)
        Me.label_pic_duration3.MinimumSize = New System.Drawing.Size(70, 13)
        Me.label_pic_duration3.Name = "label_pic_duration3"
        Me.label_pic_duration3.Size = New System.Drawing.Size(70, 13)
        Me.label_pic_duration3.TabIndex = 41
        Me.label_pic_duration3.Text = "Dauer:"
        Me.label_pic_duration3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'sub_src3_chk
        '
        Me.sub_src3_chk.Location = New System.Drawing.Point(491, 75)
        Me.sub_src3_chk.Name = "sub_src3_chk"
        Me.sub_src3_chk.Size = New System.Drawing.Size(15, 15)
        Me.sub_src3_chk.TabIndex = 12
        Me.sub_src3_chk.TabStop = False
        '
        'pic_src3_chk
        '
        Me.pic_src3_chk.Location = New System.Drawing.Point(491, 22)
        Me.pic_src3_chk.Name = "pic_src3_chk"
        Me.pic_src3_chk.Size = New System.Drawing.Size(15, 15)
        Me.pic_src3_chk.TabIndex = 11
        Me.pic_src3_chk.TabStop = False
        '
        'Button22
        '
        Me.Button22.Enabled = False
        Me.Button22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button22.Location = New System.Drawing.Point(458, 73)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(27, 19)
        Me.Button22.TabIndex = 7
        Me.Button22.TabStop = False
        Me.Button22.Text = "..."
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Labelsubtitel3
        '
        Me.Labelsubtitel3.AutoSize = True
        Me.Labelsubtitel3.Enabled = False
        Me.Labelsubtitel3.Location = New System.Drawing.Point(12, 75)
        Me.Labelsubtitel3.Name = "Labelsubtitel3"
        Me.Labelsubtitel3.Size = New System.Drawing.Size(59, 13)
        Me.Labelsubtitel3.TabIndex = 6
        Me.Labelsubtitel3.Text = "Untertitel"
        '
        'sub_src3
        '
        Me.sub_src3.ContextMenuStrip = Me.cxmenu
        Me.sub_src3.Cursor = System.Windows.Forms.Cursors.Default
        Me.sub_src3.Enabled = False
        Me.sub_src3.Location = New System.Drawing.Point(121, 72)
        Me.sub_src3.Name = "sub_src3"
        Me.sub_src3.ReadOnly = True
        Me.sub_src3.Size = New System.Drawing.Size(321, 20)
        Me.sub_src3.TabIndex = 5
        '
        'Button23
        '
        Me.Button23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button23.Location = New System.Drawing.Point(458, 20)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(27, 19)
        Me.Button23.TabIndex = 2
        Me.Button23.TabStop = False
        Me.Button23.Text = "..."
        Me.Button23.UseVisualStyleBackColor = True
    End Sub

End Class
