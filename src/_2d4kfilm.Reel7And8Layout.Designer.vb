Partial Class _2d4kfilm
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'Label_snd_duration7
        '
        Me.Label_snd_duration7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label_snd_duration7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_snd_duration7.Location = New System.Drawing.Point(323, 249)
        Me.Label_snd_duration7.MinimumSize = New System.Drawing.Size(70, 13)
        Me.Label_snd_duration7.Name = "Label_snd_duration7"
        Me.Label_snd_duration7.Size = New System.Drawing.Size(70, 13)
        Me.Label_snd_duration7.TabIndex = 55
        Me.Label_snd_duration7.Text = "Dauer:"
        Me.Label_snd_duration7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_snd_start7
        '
        Me.Label_snd_start7.AutoSize = True
        Me.Label_snd_start7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label_snd_start7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_snd_start7.Location = New System.Drawing.Point(173, 249)
        Me.Label_snd_start7.MinimumSize = New System.Drawing.Size(70, 13)
        Me.Label_snd_start7.Name = "Label_snd_start7"
        Me.Label_snd_start7.Size = New System.Drawing.Size(70, 13)
        Me.Label_snd_start7.TabIndex = 54
        Me.Label_snd_start7.Text = "Startframe:"
        Me.Label_snd_start7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rbsr_src7_chk
        '
        Me.rbsr_src7_chk.Location = New System.Drawing.Point(491, 203)
        Me.rbsr_src7_chk.Name = "rbsr_src7_chk"
        Me.rbsr_src7_chk.Size = New System.Drawing.Size(15, 15)
        Me.rbsr_src7_chk.TabIndex = 51
        Me.rbsr_src7_chk.TabStop = False
        '
        'lbsr_src7_chk
        '
        Me.lbsr_src7_chk.Location = New System.Drawing.Point(491, 177)
        Me.lbsr_src7_chk.Name = "lbsr_src7_chk"
        Me.lbsr_src7_chk.Size = New System.Drawing.Size(15, 15)
        Me.lbsr_src7_chk.TabIndex = 50
        Me.lbsr_src7_chk.TabStop = False
        '
        'rsr_src7_chk
        '
        Me.rsr_src7_chk.Location = New System.Drawing.Point(491, 151)
        Me.rsr_src7_chk.Name = "rsr_src7_chk"
        Me.rsr_src7_chk.Size = New System.Drawing.Size(15, 15)
        Me.rsr_src7_chk.TabIndex = 49
        Me.rsr_src7_chk.TabStop = False
        '
        'lsr_src7_chk
        '
        Me.lsr_src7_chk.Location = New System.Drawing.Point(491, 125)
        Me.lsr_src7_chk.Name = "lsr_src7_chk"
        Me.lsr_src7_chk.Size = New System.Drawing.Size(15, 15)
        Me.lsr_src7_chk.TabIndex = 48
        Me.lsr_src7_chk.TabStop = False
        '
        'lfe_src7_chk
        '
        Me.lfe_src7_chk.Location = New System.Drawing.Point(491, 100)
        Me.lfe_src7_chk.Name = "lfe_src7_chk"
        Me.lfe_src7_chk.Size = New System.Drawing.Size(15, 15)
        Me.lfe_src7_chk.TabIndex = 47
        Me.lfe_src7_chk.TabStop = False
        '
        'c_src7_chk
        '
        Me.c_src7_chk.Location = New System.Drawing.Point(491, 74)
        Me.c_src7_chk.Name = "c_src7_chk"
        Me.c_src7_chk.Size = New System.Drawing.Size(15, 15)
        Me.c_src7_chk.TabIndex = 46
        Me.c_src7_chk.TabStop = False
        '
        'r_src7_chk
        '
        Me.r_src7_chk.Location = New System.Drawing.Point(491, 48)
        Me.r_src7_chk.Name = "r_src7_chk"
        Me.r_src7_chk.Size = New System.Drawing.Size(15, 15)
        Me.r_src7_chk.TabIndex = 45
        Me.r_src7_chk.TabStop = False
        '
        'l_src7_chk
        '
        Me.l_src7_chk.Location = New System.Drawing.Point(491, 22)
        Me.l_src7_chk.Name = "l_src7_chk"
        Me.l_src7_chk.Size = New System.Drawing.Size(15, 15)
        Me.l_src7_chk.TabIndex = 44
        Me.l_src7_chk.TabStop = False
        '
        't_rbsr7
        '
        Me.t_rbsr7.AutoSize = True
        Me.t_rbsr7.Enabled = False
        Me.t_rbsr7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.t_rbsr7.Location = New System.Drawing.Point(12, 203)
        Me.t_rbsr7.Name = "t_rbsr7"
        Me.t_rbsr7.Size = New System.Drawing.Size(107, 13)
        Me.t_rbsr7.TabIndex = 35
        Me.t_rbsr7.Text = "Rechts hinten SR"
        '
        't_lbsr7
        '
        Me.t_lbsr7.AutoSize = True
        Me.t_lbsr7.Enabled = False
        Me.t_lbsr7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.t_lbsr7.Location = New System.Drawing.Point(12, 177)
        Me.t_lbsr7.Name = "t_lbsr7"
        Me.t_lbsr7.Size = New System.Drawing.Size(97, 13)
        Me.t_lbsr7.TabIndex = 34
        Me.t_lbsr7.Text = "Links hinten SR"
        '
        't_rsr7
        '
        Me.t_rsr7.AutoSize = True
        Me.t_rsr7.Location = New System.Drawing.Point(12, 151)
        Me.t_rsr7.Name = "t_rsr7"
        Me.t_rsr7.Size = New System.Drawing.Size(68, 13)
        Me.t_rsr7.TabIndex = 33
        Me.t_rsr7.Text = "Rechts SR"
        '
        't_lsr7
        '
        Me.t_lsr7.AutoSize = True
        Me.t_lsr7.Location = New System.Drawing.Point(12, 125)
        Me.t_lsr7.Name = "t_lsr7"
        Me.t_lsr7.Size = New System.Drawing.Size(58, 13)
        Me.t_lsr7.TabIndex = 32
        Me.t_lsr7.Text = "Links SR"
        '
        't_lfe7
        '
        Me.t_lfe7.AutoSize = True
        Me.t_lfe7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_lfe7.Location = New System.Drawing.Point(12, 100)
        Me.t_lfe7.Name = "t_lfe7"
        Me.t_lfe7.Size = New System.Drawing.Size(185, 13)
        Me.t_lfe7.TabIndex = 31
        Me.t_lfe7.Text = "LFE      | Left B SR+Right B SR"
        '
        't_center7
        '
        Me.t_center7.AutoSize = True
        Me.t_center7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_center7.Location = New System.Drawing.Point(12, 74)
        Me.t_center7.Name = "t_center7"
        Me.t_center7.Size = New System.Drawing.Size(181, 13)
        Me.t_center7.TabIndex = 30
        Me.t_center7.Text = "Mitte     | Links SR+Rechts SR"
        '
        't_right7
        '
        Me.t_right7.AutoSize = True
        Me.t_right7.Location = New System.Drawing.Point(12, 48)
        Me.t_right7.Name = "t_right7"
        Me.t_right7.Size = New System.Drawing.Size(119, 13)
        Me.t_right7.TabIndex = 29
        Me.t_right7.Text = "Rechts  | Mitte+LFE"
        '
        't_left7
        '
        Me.t_left7.AutoSize = True
        Me.t_left7.Location = New System.Drawing.Point(12, 22)
        Me.t_left7.Name = "t_left7"
        Me.t_left7.Size = New System.Drawing.Size(187, 13)
        Me.t_left7.TabIndex = 28
        Me.t_left7.Text = "Links    | Links+Rechts | Mehrk."
        '
        'Button64
        '
        Me.Button64.Enabled = False
        Me.Button64.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button64.Location = New System.Drawing.Point(458, 200)
        Me.Button64.Name = "Button64"
        Me.Button64.Size = New System.Drawing.Size(27, 20)
        Me.Button64.TabIndex = 23
        Me.Button64.TabStop = False
        Me.Button64.Text = "..."
        Me.Button64.UseVisualStyleBackColor = True
        '
        'Button65
        '
        Me.Button65.Enabled = False
        Me.Button65.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button65.Location = New System.Drawing.Point(458, 174)
        Me.Button65.Name = "Button65"
        Me.Button65.Size = New System.Drawing.Size(27, 20)
        Me.Button65.TabIndex = 22
        Me.Button65.TabStop = False
        Me.Button65.Text = "..."
        Me.Button65.UseVisualStyleBackColor = True
        '
        'rbsr_src7
        '
        Me.rbsr_src7.ContextMenuStrip = Me.cxmenu
        Me.rbsr_src7.Cursor = System.Windows.Forms.Cursors.Default
        Me.rbsr_src7.Enabled = False
        Me.rbsr_src7.Location = New System.Drawing.Point(202, 200)
        Me.rbsr_src7.Name = "rbsr_src7"
        Me.rbsr_src7.ReadOnly = True
        Me.rbsr_src7.Size = New System.Drawing.Size(240, 20)
        Me.rbsr_src7.TabIndex = 19
        '
        'lbsr_src7
        '
        Me.lbsr_src7.ContextMenuStrip = Me.cxmenu
        Me.lbsr_src7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbsr_src7.Enabled = False
        Me.lbsr_src7.Location = New System.Drawing.Point(202, 174)
        Me.lbsr_src7.Name = "lbsr_src7"
        Me.lbsr_src7.ReadOnly = True
        Me.lbsr_src7.Size = New System.Drawing.Size(240, 20)
        Me.lbsr_src7.TabIndex = 18
        '
        'Button66
        '
        Me.Button66.Location = New System.Drawing.Point(458, 148)
        Me.Button66.Name = "Button66"
        Me.Button66.Size = New System.Drawing.Size(27, 20)
        Me.Button66.TabIndex = 17
        Me.Button66.TabStop = False
        Me.Button66.Text = "..."
        Me.Button66.UseVisualStyleBackColor = True
        '
        'Button67
        '
        Me.Button67.Location = New System.Drawing.Point(458, 122)
        Me.Button67.Name = "Button67"
        Me.Button67.Size = New System.Drawing.Size(27, 20)
        Me.Button67.TabIndex = 16
        Me.Button67.TabStop = False
        Me.Button67.Text = "..."
        Me.Button67.UseVisualStyleBackColor = True
        '
        'Button68
        '
        Me.Button68.Location = New System.Drawing.Point(458, 97)
        Me.Button68.Name = "Button68"
        Me.Button68.Size = New System.Drawing.Size(27, 20)
        Me.Button68.TabIndex = 15
        Me.Button68.TabStop = False
        Me.Button68.Text = "..."
        Me.Button68.UseVisualStyleBackColor = True
        '
        'Button69
        '
        Me.Button69.Location = New System.Drawing.Point(458, 71)
        Me.Button69.Name = "Button69"
        Me.Button69.Size = New System.Drawing.Size(27, 20)
        Me.Button69.TabIndex = 14
        Me.Button69.TabStop = False
        Me.Button69.Text = "..."
        Me.Button69.UseVisualStyleBackColor = True
        '
        'Button70
        '
        Me.Button70.Location = New System.Drawing.Point(458, 45)
        Me.Button70.Name = "Button70"
        Me.Button70.Size = New System.Drawing.Size(27, 20)
        Me.Button70.TabIndex = 13
        Me.Button70.TabStop = False
        Me.Button70.Text = "..."
        Me.Button70.UseVisualStyleBackColor = True
        '
        'Button71
        '
        Me.Button71.Location = New System.Drawing.Point(458, 19)
        Me.Button71.Name = "Button71"
        Me.Button71.Size = New System.Drawing.Size(27, 20)
        Me.Button71.TabIndex = 12
        Me.Button71.TabStop = False
        Me.Button71.Text = "..."
        Me.Button71.UseVisualStyleBackColor = True
        '
        'rsr_src7
        '
        Me.rsr_src7.ContextMenuStrip = Me.cxmenu
        Me.rsr_src7.Cursor = System.Windows.Forms.Cursors.Default
        Me.rsr_src7.Location = New System.Drawing.Point(202, 148)
        Me.rsr_src7.Name = "rsr_src7"
        Me.rsr_src7.ReadOnly = True
        Me.rsr_src7.Size = New System.Drawing.Size(240, 20)
        Me.rsr_src7.TabIndex = 6
        '
        'lsr_src7
        '
        Me.lsr_src7.ContextMenuStrip = Me.cxmenu
        Me.lsr_src7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lsr_src7.Location = New System.Drawing.Point(202, 122)
        Me.lsr_src7.Name = "lsr_src7"
        Me.lsr_src7.ReadOnly = True
        Me.lsr_src7.Size = New System.Drawing.Size(240, 20)
        Me.lsr_src7.TabIndex = 5
        '
        'lfe_src7
        '
        Me.lfe_src7.ContextMenuStrip = Me.cxmenu
        Me.lfe_src7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lfe_src7.Location = New System.Drawing.Point(202, 97)
        Me.lfe_src7.Name = "lfe_src7"
        Me.lfe_src7.ReadOnly = True
        Me.lfe_src7.Size = New System.Drawing.Size(240, 20)
        Me.lfe_src7.TabIndex = 4
        '
        'c_src7
        '
        Me.c_src7.ContextMenuStrip = Me.cxmenu
        Me.c_src7.Cursor = System.Windows.Forms.Cursors.Default
        Me.c_src7.Location = New System.Drawing.Point(202, 71)
        Me.c_src7.Name = "c_src7"
        Me.c_src7.ReadOnly = True
        Me.c_src7.Size = New System.Drawing.Size(240, 20)
        Me.c_src7.TabIndex = 3
        '
        'r_src7
        '
        Me.r_src7.ContextMenuStrip = Me.cxmenu
        Me.r_src7.Cursor = System.Windows.Forms.Cursors.Default
        Me.r_src7.Location = New System.Drawing.Point(202, 45)
        Me.r_src7.Name = "r_src7"
        Me.r_src7.ReadOnly = True
        Me.r_src7.Size = New System.Drawing.Size(240, 20)
        Me.r_src7.TabIndex = 2
        '
        'l_src7
        '
        Me.l_src7.ContextMenuStrip = Me.cxmenu
        Me.l_src7.Cursor = System.Windows.Forms.Cursors.Default
        Me.l_src7.Location = New System.Drawing.Point(202, 19)
        Me.l_src7.Name = "l_src7"
        Me.l_src7.ReadOnly = True
        Me.l_src7.Size = New System.Drawing.Size(240, 20)
        Me.l_src7.TabIndex = 1
        '
        'reel7aktiv
        '
        Me.reel7aktiv.AutoSize = True
        Me.reel7aktiv.Enabled = False
        Me.reel7aktiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reel7aktiv.Location = New System.Drawing.Point(3, 6)
        Me.reel7aktiv.Name = "reel7aktiv"
        Me.reel7aktiv.Size = New System.Drawing.Size(55, 17)
        Me.reel7aktiv.TabIndex = 7
        Me.reel7aktiv.Text = "Aktiv"
        Me.reel7aktiv.UseVisualStyleBackColor = True
        '
        'ReelTab8
        '
        Me.ReelTab8.Controls.Add(Me.Bild_box8)
        Me.ReelTab8.Controls.Add(Me.Ton_box8)
        Me.ReelTab8.Controls.Add(Me.reel8aktiv)
        Me.ReelTab8.Location = New System.Drawing.Point(4, 19)
        Me.ReelTab8.Name = "ReelTab8"
        Me.ReelTab8.Size = New System.Drawing.Size(520, 407)
        Me.ReelTab8.TabIndex = 7
        Me.ReelTab8.Text = "Reel 8"
        Me.ReelTab8.UseVisualStyleBackColor = True
        '
        'Bild_box8
        '
        Me.Bild_box8.Controls.Add(Me.pic_duration8)
        Me.Bild_box8.Controls.Add(Me.pic_start8)
        Me.Bild_box8.Controls.Add(Me.label_pic_start8)
        Me.Bild_box8.Controls.Add(Me.label_pic_duration8)
        Me.Bild_box8.Controls.Add(Me.sub_src8_chk)
        Me.Bild_box8.Controls.Add(Me.pic_src8_chk)
        Me.Bild_box8.Controls.Add(Me.Button72)
        Me.Bild_box8.Controls.Add(Me.Labelsubtitel8)
        Me.Bild_box8.Controls.Add(Me.sub_src8)
        Me.Bild_box8.Controls.Add(Me.Button73)
        Me.Bild_box8.Controls.Add(Me.label_pic_dir8)
        Me.Bild_box8.Controls.Add(Me.pic_src8)
        Me.Bild_box8.Enabled = False
        Me.Bild_box8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Bild_box8.Location = New System.Drawing.Point(3, 32)
        Me.Bild_box8.Name = "Bild_box8"
        Me.Bild_box8.Size = New System.Drawing.Size(514, 102)
        Me.Bild_box8.TabIndex = 8
        Me.Bild_box8.TabStop = False
        Me.Bild_box8.Text = "Bild"
        '
        'pic_duration8
        '
        Me.pic_duration8.Location = New System.Drawing.Point(391, 45)
        Me.pic_duration8.MaxLength = 6
        Me.pic_duration8.Name = "pic_duration8"
        Me.pic_duration8.Size = New System.Drawing.Size(51, 20)
        Me.pic_duration8.TabIndex = 39
        Me.pic_duration8.TabStop = False
        '
        'pic_start8
        '
        Me.pic_start8.Location = New System.Drawing.Point(241, 45)
        Me.pic_start8.MaxLength = 6
        Me.pic_start8.Name = "pic_start8"
        Me.pic_start8.Size = New System.Drawing.Size(51, 20)
        Me.pic_start8.TabIndex = 38
        Me.pic_start8.TabStop = False
        '
        'label_pic_start8
        '
        Me.label_pic_start8.AutoSize = True
        Me.label_pic_start8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.label_pic_start8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label_pic_start8.Location = New System.Drawing.Point(173, 48)
        Me.label_pic_start8.MinimumSize = New System.Drawing.Size(70, 13)
        Me.label_pic_start8.Name = "label_pic_start8"
        Me.label_pic_start8.Size = New System.Drawing.Size(70, 13)
        Me.label_pic_start8.TabIndex = 40
        Me.label_pic_start8.Text = "Startframe:"
        Me.label_pic_start8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'label_pic_duration8
        '
        Me.label_pic_duration8.AutoSize = True
        Me.label_pic_duration8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.label_pic_duration8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label_pic_duration8.Location = New System.Drawing.Point(323, 48)
        Me.label_pic_duration8.MinimumSize = New System.Drawing.Size(70, 13)
        Me.label_pic_duration8.Name = "label_pic_duration8"
        Me.label_pic_duration8.Size = New System.Drawing.Size(70, 13)
        Me.label_pic_duration8.TabIndex = 41
        Me.label_pic_duration8.Text = "Dauer:"
        Me.label_pic_duration8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'sub_src8_chk
        '
        Me.sub_src8_chk.Location = New System.Drawing.Point(491, 75)
        Me.sub_src8_chk.Name = "sub_src8_chk"
        Me.sub_src8_chk.Size = New System.Drawing.Size(15, 15)
        Me.sub_src8_chk.TabIndex = 12
        Me.sub_src8_chk.TabStop = False
        '
        'pic_src8_chk
        '
        Me.pic_src8_chk.Location = New System.Drawing.Point(491, 22)
        Me.pic_src8_chk.Name = "pic_src8_chk"
        Me.pic_src8_chk.Size = New System.Drawing.Size(15, 15)
        Me.pic_src8_chk.TabIndex = 11
        Me.pic_src8_chk.TabStop = False
        '
        'Button72
        '
        Me.Button72.Enabled = False
        Me.Button72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button72.Location = New System.Drawing.Point(458, 73)
        Me.Button72.Name = "Button72"
        Me.Button72.Size = New System.Drawing.Size(27, 19)
        Me.Button72.TabIndex = 7
        Me.Button72.TabStop = False
        Me.Button72.Text = "..."
        Me.Button72.UseVisualStyleBackColor = True
        '
        'Labelsubtitel8
        '
        Me.Labelsubtitel8.AutoSize = True
        Me.Labelsubtitel8.Enabled = False
        Me.Labelsubtitel8.Location = New System.Drawing.Point(12, 75)
        Me.Labelsubtitel8.Name = "Labelsubtitel8"
        Me.Labelsubtitel8.Size = New System.Drawing.Size(59, 13)
        Me.Labelsubtitel8.TabIndex = 6
        Me.Labelsubtitel8.Text = "Untertitel"
        '
        'sub_src8
        '
        Me.sub_src8.ContextMenuStrip = Me.cxmenu
        Me.sub_src8.Cursor = System.Windows.Forms.Cursors.Default
        Me.sub_src8.Enabled = False
        Me.sub_src8.Location = New System.Drawing.Point(121, 72)
        Me.sub_src8.Name = "sub_src8"
        Me.sub_src8.ReadOnly = True
        Me.sub_src8.Size = New System.Drawing.Size(321, 20)
        Me.sub_src8.TabIndex = 5
        '
        'Button73
        '
        Me.Button73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button73.Location = New System.Drawing.Point(458, 20)
        Me.Button73.Name = "Button73"
        Me.Button73.Size = New System.Drawing.Size(27, 19)
        Me.Button73.TabIndex = 2
        Me.Button73.TabStop = False
        Me.Button73.Text = "..."
        Me.Button73.UseVisualStyleBackColor = True
        '
        'label_pic_dir8
        '
        Me.label_pic_dir8.AutoSize = True
        Me.label_pic_dir8.Location = New System.Drawing.Point(12, 22)
        Me.label_pic_dir8.Name = "label_pic_dir8"
        Me.label_pic_dir8.Size = New System.Drawing.Size(97, 13)
        Me.label_pic_dir8.TabIndex = 1
        Me.label_pic_dir8.Text = "Bild Verzeichnis"
        '
        'pic_src8
        '
        Me.pic_src8.ContextMenuStrip = Me.cxmenu
        Me.pic_src8.Cursor = System.Windows.Forms.Cursors.Default
        Me.pic_src8.Location = New System.Drawing.Point(121, 19)
        Me.pic_src8.Name = "pic_src8"
        Me.pic_src8.ReadOnly = True
        Me.pic_src8.Size = New System.Drawing.Size(321, 20)
        Me.pic_src8.TabIndex = 0
        '
        'Ton_box8
        '
        Me.Ton_box8.Controls.Add(Me.snd_duration8)
        Me.Ton_box8.Controls.Add(Me.snd_start8)
        Me.Ton_box8.Controls.Add(Me.Label_snd_duration8)
        Me.Ton_box8.Controls.Add(Me.Label_snd_start8)
        Me.Ton_box8.Controls.Add(Me.rbsr_src8_chk)
        Me.Ton_box8.Controls.Add(Me.lbsr_src8_chk)
        Me.Ton_box8.Controls.Add(Me.rsr_src8_chk)
        Me.Ton_box8.Controls.Add(Me.lsr_src8_chk)
        Me.Ton_box8.Controls.Add(Me.lfe_src8_chk)
        Me.Ton_box8.Controls.Add(Me.c_src8_chk)
        Me.Ton_box8.Controls.Add(Me.r_src8_chk)
        Me.Ton_box8.Controls.Add(Me.l_src8_chk)
        Me.Ton_box8.Controls.Add(Me.t_rbsr8)
        Me.Ton_box8.Controls.Add(Me.t_lbsr8)
        Me.Ton_box8.Controls.Add(Me.t_rsr8)
        Me.Ton_box8.Controls.Add(Me.t_lsr8)
        Me.Ton_box8.Controls.Add(Me.t_lfe8)
        Me.Ton_box8.Controls.Add(Me.t_center8)
        Me.Ton_box8.Controls.Add(Me.t_right8)
        Me.Ton_box8.Controls.Add(Me.t_left8)
        Me.Ton_box8.Controls.Add(Me.Button74)
        Me.Ton_box8.Controls.Add(Me.Button75)
        Me.Ton_box8.Controls.Add(Me.rbsr_src8)
        Me.Ton_box8.Controls.Add(Me.lbsr_src8)
        Me.Ton_box8.Controls.Add(Me.Button76)
        Me.Ton_box8.Controls.Add(Me.Button77)
        Me.Ton_box8.Controls.Add(Me.Button78)
        Me.Ton_box8.Controls.Add(Me.Button79)
        Me.Ton_box8.Controls.Add(Me.Button80)
        Me.Ton_box8.Controls.Add(Me.Button81)
        Me.Ton_box8.Controls.Add(Me.rsr_src8)
        Me.Ton_box8.Controls.Add(Me.lsr_src8)
        Me.Ton_box8.Controls.Add(Me.lfe_src8)
        Me.Ton_box8.Controls.Add(Me.c_src8)
        Me.Ton_box8.Controls.Add(Me.r_src8)
        Me.Ton_box8.Controls.Add(Me.l_src8)
        Me.Ton_box8.Enabled = False
        Me.Ton_box8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Ton_box8.Location = New System.Drawing.Point(3, 134)
        Me.Ton_box8.Name = "Ton_box8"
        Me.Ton_box8.Size = New System.Drawing.Size(514, 272)
        Me.Ton_box8.TabIndex = 9
        Me.Ton_box8.TabStop = False
        Me.Ton_box8.Text = "Ton"
        '
        'snd_duration8
        '
        Me.snd_duration8.Location = New System.Drawing.Point(391, 246)
        Me.snd_duration8.Name = "snd_duration8"
        Me.snd_duration8.Size = New System.Drawing.Size(51, 20)
        Me.snd_duration8.TabIndex = 53
        Me.snd_duration8.TabStop = False
        '
        'snd_start8
        '
        Me.snd_start8.Location = New System.Drawing.Point(241, 246)
        Me.snd_start8.Name = "snd_start8"
        Me.snd_start8.Size = New System.Drawing.Size(51, 20)
        Me.snd_start8.TabIndex = 52
        Me.snd_start8.TabStop = False
        '
        'Label_snd_duration8
        '
        Me.Label_snd_duration8.AutoSize = True
        Me.Label_snd_duration8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label_snd_duration8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_snd_duration8.Location = New System.Drawing.Point(323, 249)
        Me.Label_snd_duration8.MinimumSize = New System.Drawing.Size(70, 13)
        Me.Label_snd_duration8.Name = "Label_snd_duration8"
        Me.Label_snd_duration8.Size = New System.Drawing.Size(70, 13)
        Me.Label_snd_duration8.TabIndex = 55
        Me.Label_snd_duration8.Text = "Dauer:"
        Me.Label_snd_duration8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_snd_start8
        '
        Me.Label_snd_start8.AutoSize = True
        Me.Label_snd_start8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label_snd_start8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_snd_start8.Location = New System.Drawing.Point(173, 249)
        Me.Label_snd_start8.MinimumSize = New System.Drawing.Size(70, 13)
        Me.Label_snd_start8.Name = "Label_snd_start8"
        Me.Label_snd_start8.Size = New System.Drawing.Size(70, 13)
        Me.Label_snd_start8.TabIndex = 54
        Me.Label_snd_start8.Text = "Startframe:"
        Me.Label_snd_start8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rbsr_src8_chk
        '
        Me.rbsr_src8_chk.Location = New System.Drawing.Point(491, 203)
        Me.rbsr_src8_chk.Name = "rbsr_src8_chk"
        Me.rbsr_src8_chk.Size = New System.Drawing.Size(15, 15)
        Me.rbsr_src8_chk.TabIndex = 51
        Me.rbsr_src8_chk.TabStop = False
        '
        'lbsr_src8_chk
        '
        Me.lbsr_src8_chk.Location = New System.Drawing.Point(491, 177)
        Me.lbsr_src8_chk.Name = "lbsr_src8_chk"
        Me.lbsr_src8_chk.Size = New System.Drawing.Size(15, 15)
        Me.lbsr_src8_chk.TabIndex = 50
        Me.lbsr_src8_chk.TabStop = False
        '
        'rsr_src8_chk
        '
        Me.rsr_src8_chk.Location = New System.Drawing.Point(491, 151)
        Me.rsr_src8_chk.Name = "rsr_src8_chk"
        Me.rsr_src8_chk.Size = New System.Drawing.Size(15, 15)
        Me.rsr_src8_chk.TabIndex = 49
        Me.rsr_src8_chk.TabStop = False
        '
        'lsr_src8_chk
        '
        Me.lsr_src8_chk.Location = New System.Drawing.Point(491, 125)
        Me.lsr_src8_chk.Name = "lsr_src8_chk"
        Me.lsr_src8_chk.Size = New System.Drawing.Size(15, 15)
        Me.lsr_src8_chk.TabIndex = 48
        Me.lsr_src8_chk.TabStop = False
        '
        'lfe_src8_chk
        '
        Me.lfe_src8_chk.Location = New System.Drawing.Point(491, 100)
        Me.lfe_src8_chk.Name = "lfe_src8_chk"
        Me.lfe_src8_chk.Size = New System.Drawing.Size(15, 15)
        Me.lfe_src8_chk.TabIndex = 47
        Me.lfe_src8_chk.TabStop = False
        '
        'c_src8_chk
        '
        Me.c_src8_chk.Location = New System.Drawing.Point(491, 74)
        Me.c_src8_chk.Name = "c_src8_chk"
        Me.c_src8_chk.Size = New System.Drawing.Size(15, 15)
        Me.c_src8_chk.TabIndex = 46
        Me.c_src8_chk.TabStop = False
        '
        'r_src8_chk
        '
        Me.r_src8_chk.Location = New System.Drawing.Point(491, 48)
        Me.r_src8_chk.Name = "r_src8_chk"
        Me.r_src8_chk.Size = New System.Drawing.Size(15, 15)
        Me.r_src8_chk.TabIndex = 45
        Me.r_src8_chk.TabStop = False
        '
        'l_src8_chk
        '
        Me.l_src8_chk.Location = New System.Drawing.Point(491, 22)
        Me.l_src8_chk.Name = "l_src8_chk"
        Me.l_src8_chk.Size = New System.Drawing.Size(15, 15)
        Me.l_src8_chk.TabIndex = 44
        Me.l_src8_chk.TabStop = False
        '
        't_rbsr8
        '
        Me.t_rbsr8.AutoSize = True
        Me.t_rbsr8.Enabled = False
        Me.t_rbsr8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.t_rbsr8.Location = New System.Drawing.Point(12, 203)
        Me.t_rbsr8.Name = "t_rbsr8"
        Me.t_rbsr8.Size = New System.Drawing.Size(107, 13)
        Me.t_rbsr8.TabIndex = 35
        Me.t_rbsr8.Text = "Rechts hinten SR"
        '
        't_lbsr8
        '
        Me.t_lbsr8.AutoSize = True
        Me.t_lbsr8.Enabled = False
        Me.t_lbsr8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.t_lbsr8.Location = New System.Drawing.Point(12, 177)
        Me.t_lbsr8.Name = "t_lbsr8"
        Me.t_lbsr8.Size = New System.Drawing.Size(97, 13)
        Me.t_lbsr8.TabIndex = 34
        Me.t_lbsr8.Text = "Links hinten SR"
        '
        't_rsr8
        '
        Me.t_rsr8.AutoSize = True
        Me.t_rsr8.Location = New System.Drawing.Point(12, 151)
        Me.t_rsr8.Name = "t_rsr8"
        Me.t_rsr8.Size = New System.Drawing.Size(68, 13)
        Me.t_rsr8.TabIndex = 33
        Me.t_rsr8.Text = "Rechts SR"
        '
        't_lsr8
        '
        Me.t_lsr8.AutoSize = True
        Me.t_lsr8.Location = New System.Drawing.Point(12, 125)
        Me.t_lsr8.Name = "t_lsr8"
        Me.t_lsr8.Size = New System.Drawing.Size(58, 13)
        Me.t_lsr8.TabIndex = 32
        Me.t_lsr8.Text = "Links SR"
        '
        't_lfe8
        '
        Me.t_lfe8.AutoSize = True
        Me.t_lfe8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_lfe8.Location = New System.Drawing.Point(12, 100)
        Me.t_lfe8.Name = "t_lfe8"
        Me.t_lfe8.Size = New System.Drawing.Size(185, 13)
        Me.t_lfe8.TabIndex = 31
        Me.t_lfe8.Text = "LFE      | Left B SR+Right B SR"
        '
        't_center8
        '
        Me.t_center8.AutoSize = True
        Me.t_center8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_center8.Location = New System.Drawing.Point(12, 74)
        Me.t_center8.Name = "t_center8"
        Me.t_center8.Size = New System.Drawing.Size(181, 13)
        Me.t_center8.TabIndex = 30
        Me.t_center8.Text = "Mitte     | Links SR+Rechts SR"
        '
        't_right8
        '
        Me.t_right8.AutoSize = True
        Me.t_right8.Location = New System.Drawing.Point(12, 48)
        Me.t_right8.Name = "t_right8"
        Me.t_right8.Size = New System.Drawing.Size(119, 13)
        Me.t_right8.TabIndex = 29
        Me.t_right8.Text = "Rechts  | Mitte+LFE"
        '
        't_left8
        '
        Me.t_left8.AutoSize = True
        Me.t_left8.Location = New System.Drawing.Point(12, 22)
        Me.t_left8.Name = "t_left8"
        Me.t_left8.Size = New System.Drawing.Size(187, 13)
        Me.t_left8.TabIndex = 28
        Me.t_left8.Text = "Links    | Links+Rechts | Mehrk."
        '
        'Button74
        '
        Me.Button74.Enabled = False
        Me.Button74.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button74.Location = New System.Drawing.Point(458, 200)
        Me.Button74.Name = "Button74"
        Me.Button74.Size = New System.Drawing.Size(27, 20)
        Me.Button74.TabIndex = 23
        Me.Button74.TabStop = False
        Me.Button74.Text = "..."
        Me.Button74.UseVisualStyleBackColor = True
        '
        'Button75
        '
        Me.Button75.Enabled = False
        Me.Button75.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button75.Location = New System.Drawing.Point(458, 174)
        Me.Button75.Name = "Button75"
        Me.Button75.Size = New System.Drawing.Size(27, 20)
        Me.Button75.TabIndex = 22
        Me.Button75.TabStop = False
        Me.Button75.Text = "..."
        Me.Button75.UseVisualStyleBackColor = True
        '
        'rbsr_src8
        '
        Me.rbsr_src8.ContextMenuStrip = Me.cxmenu
        Me.rbsr_src8.Cursor = System.Windows.Forms.Cursors.Default
        Me.rbsr_src8.Enabled = False
        Me.rbsr_src8.Location = New System.Drawing.Point(202, 200)
        Me.rbsr_src8.Name = "rbsr_src8"
        Me.rbsr_src8.ReadOnly = True
        Me.rbsr_src8.Size = New System.Drawing.Size(240, 20)
        Me.rbsr_src8.TabIndex = 19
        '
        'lbsr_src8
        '
        Me.lbsr_src8.ContextMenuStrip = Me.cxmenu
        Me.lbsr_src8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbsr_src8.Enabled = False
        Me.lbsr_src8.Location = New System.Drawing.Point(202, 174)
        Me.lbsr_src8.Name = "lbsr_src8"
        Me.lbsr_src8.ReadOnly = True
        Me.lbsr_src8.Size = New System.Drawing.Size(240, 20)
        Me.lbsr_src8.TabIndex = 18
        '
        'Button76
        '
        Me.Button76.Location = New System.Drawing.Point(458, 148)
        Me.Button76.Name = "Button76"
        Me.Button76.Size = New System.Drawing.Size(27, 20)
        Me.Button76.TabIndex = 17
        Me.Button76.TabStop = False
        Me.Button76.Text = "..."
        Me.Button76.UseVisualStyleBackColor = True
        '
        'Button77
        '
        Me.Button77.Location = New System.Drawing.Point(458, 122)
        Me.Button77.Name = "Button77"
        Me.Button77.Size = New System.Drawing.Size(27, 20)
        Me.Button77.TabIndex = 16
        Me.Button77.TabStop = False
        Me.Button77.Text = "..."
        Me.Button77.UseVisualStyleBackColor = True
        '
        'Button78
        '
        Me.Button78.Location = New System.Drawing.Point(458, 97)
        Me.Button78.Name = "Button78"
        Me.Button78.Size = New System.Drawing.Size(27, 20)
        Me.Button78.TabIndex = 15
        Me.Button78.TabStop = False
        Me.Button78.Text = "..."
        Me.Button78.UseVisualStyleBackColor = True
        '
        'Button79
        '
        Me.Button79.Location = New System.Drawing.Point(458, 71)
        Me.Button79.Name = "Button79"
        Me.Button79.Size = New System.Drawing.Size(27, 20)
        Me.Button79.TabIndex = 14
        Me.Button79.TabStop = False
        Me.Button79.Text = "..."
        Me.Button79.UseVisualStyleBackColor = True
        '
        'Button80
        '
        Me.Button80.Location = New System.Drawing.Point(458, 45)
        Me.Button80.Name = "Button80"
        Me.Button80.Size = New System.Drawing.Size(27, 20)
        Me.Button80.TabIndex = 13
        Me.Button80.TabStop = False
        Me.Button80.Text = "..."
        Me.Button80.UseVisualStyleBackColor = True
        '
        'Button81
        '
        Me.Button81.Location = New System.Drawing.Point(458, 19)
        Me.Button81.Name = "Button81"
        Me.Button81.Size = New System.Drawing.Size(27, 20)
        Me.Button81.TabIndex = 12
        Me.Button81.TabStop = False
        Me.Button81.Text = "..."
        Me.Button81.UseVisualStyleBackColor = True
        '
        'rsr_src8
        '
        Me.rsr_src8.ContextMenuStrip = Me.cxmenu
        Me.rsr_src8.Cursor = System.Windows.Forms.Cursors.Default
        Me.rsr_src8.Location = New System.Drawing.Point(202, 148)
        Me.rsr_src8.Name = "rsr_src8"
        Me.rsr_src8.ReadOnly = True
        Me.rsr_src8.Size = New System.Drawing.Size(240, 20)
        Me.rsr_src8.TabIndex = 6
        '
        'lsr_src8
        '
        Me.lsr_src8.ContextMenuStrip = Me.cxmenu
        Me.lsr_src8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lsr_src8.Location = New System.Drawing.Point(202, 122)
        Me.lsr_src8.Name = "lsr_src8"
        Me.lsr_src8.ReadOnly = True
        Me.lsr_src8.Size = New System.Drawing.Size(240, 20)
        Me.lsr_src8.TabIndex = 5
        '
        'lfe_src8
        '
        Me.lfe_src8.ContextMenuStrip = Me.cxmenu
        Me.lfe_src8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lfe_src8.Location = New System.Drawing.Point(202, 97)
        Me.lfe_src8.Name = "lfe_src8"
        Me.lfe_src8.ReadOnly = True
        Me.lfe_src8.Size = New System.Drawing.Size(240, 20)
        Me.lfe_src8.TabIndex = 4
        '
        'c_src8
        '
        Me.c_src8.ContextMenuStrip = Me.cxmenu
        Me.c_src8.Cursor = System.Windows.Forms.Cursors.Default
        Me.c_src8.Location = New System.Drawing.Point(202, 71)
        Me.c_src8.Name = "c_src8"
        Me.c_src8.ReadOnly = True
        Me.c_src8.Size = New System.Drawing.Size(240, 20)
        Me.c_src8.TabIndex = 3
        '
        'r_src8
        '
        Me.r_src8.ContextMenuStrip = Me.cxmenu
        Me.r_src8.Cursor = System.Windows.Forms.Cursors.Default
        Me.r_src8.Location = New System.Drawing.Point(202, 45)
        Me.r_src8.Name = "r_src8"
        Me.r_src8.ReadOnly = True
        Me.r_src8.Size = New System.Drawing.Size(240, 20)
        Me.r_src8.TabIndex = 2
        '
        'l_src8
        '
        Me.l_src8.ContextMenuStrip = Me.cxmenu
        Me.l_src8.Cursor = System.Windows.Forms.Cursors.Default
        Me.l_src8.Location = New System.Drawing.Point(202, 19)
        Me.l_src8.Name = "l_src8"
        Me.l_src8.ReadOnly = True
        Me.l_src8.Size = New System.Drawing.Size(240, 20)
        Me.l_src8.TabIndex = 1
        '
        'reel8aktiv
        '
        Me.reel8aktiv.AutoSize = True
        Me.reel8aktiv.Enabled = False
        Me.reel8aktiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reel8aktiv.Location = New System.Drawing.Point(3, 6)
        Me.reel8aktiv.Name = "reel8aktiv"
        Me.reel8aktiv.Size = New System.Drawing.Size(55, 17)
        Me.reel8aktiv.TabIndex = 7
        Me.reel8aktiv.Text = "Aktiv"
        Me.reel8aktiv.UseVisualStyleBackColor = True
        '
        'ReelTab9
        '
        Me.ReelTab9.Controls.Add(Me.Bild_box9)
        Me.ReelTab9.Controls.Add(Me.Ton_box9)
        Me.ReelTab9.Controls.Add(Me.reel9aktiv)
        Me.ReelTab9.Location = New System.Drawing.Point(4, 19)
        Me.ReelTab9.Name = "ReelTab9"
        Me.ReelTab9.Size = New System.Drawing.Size(520, 407)
        Me.ReelTab9.TabIndex = 8
        Me.ReelTab9.Text = "Reel 9"
        Me.ReelTab9.UseVisualStyleBackColor = True
        '
        'Bild_box9
        '
        Me.Bild_box9.Controls.Add(Me.pic_duration9)
        Me.Bild_box9.Controls.Add(Me.pic_start9)
        Me.Bild_box9.Controls.Add(Me.label_pic_start9)
        Me.Bild_box9.Controls.Add(Me.label_pic_duration9)
        Me.Bild_box9.Controls.Add(Me.sub_src9_chk)
        Me.Bild_box9.Controls.Add(Me.pic_src9_chk)
        Me.Bild_box9.Controls.Add(Me.Button82)
        Me.Bild_box9.Controls.Add(Me.Labelsubtitel9)
        Me.Bild_box9.Controls.Add(Me.sub_src9)
        Me.Bild_box9.Controls.Add(Me.Button83)
        Me.Bild_box9.Controls.Add(Me.label_pic_dir9)
        Me.Bild_box9.Controls.Add(Me.pic_src9)
        Me.Bild_box9.Enabled = False
        Me.Bild_box9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Bild_box9.Location = New System.Drawing.Point(3, 32)
        Me.Bild_box9.Name = "Bild_box9"
        Me.Bild_box9.Size = New System.Drawing.Size(514, 102)
        Me.Bild_box9.TabIndex = 8
        Me.Bild_box9.TabStop = False
        Me.Bild_box9.Text = "Bild"
        '
        'pic_duration9
        '
        Me.pic_duration9.Location = New System.Drawing.Point(391, 45)
        Me.pic_duration9.MaxLength = 6
        Me.pic_duration9.Name = "pic_duration9"
        Me.pic_duration9.Size = New System.Drawing.Size(51, 20)
        Me.pic_duration9.TabIndex = 39
        Me.pic_duration9.TabStop = False
        '
        'pic_start9
        '
        Me.pic_start9.Location = New System.Drawing.Point(241, 45)
        Me.pic_start9.MaxLength = 6
        Me.pic_start9.Name = "pic_start9"
        Me.pic_start9.Size = New System.Drawing.Size(51, 20)
        Me.pic_start9.TabIndex = 38
        Me.pic_start9.TabStop = False
        '
        'label_pic_start9
        '
        Me.label_pic_start9.AutoSize = True
        Me.label_pic_start9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.label_pic_start9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label_pic_start9.Location = New System.Drawing.Point(173, 48)
        Me.label_pic_start9.MinimumSize = New System.Drawing.Size(70, 13)
        Me.label_pic_start9.Name = "label_pic_start9"
        Me.label_pic_start9.Size = New System.Drawing.Size(70, 13)
        Me.label_pic_start9.TabIndex = 40
        Me.label_pic_start9.Text = "Startframe:"
        Me.label_pic_start9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'label_pic_duration9
        '
        Me.label_pic_duration9.AutoSize = True
        Me.label_pic_duration9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.label_pic_duration9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label_pic_duration9.Location = New System.Drawing.Point(323, 48)
        Me.label_pic_duration9.MinimumSize = New System.Drawing.Size(70, 13)
        Me.label_pic_duration9.Name = "label_pic_duration9"
        Me.label_pic_duration9.Size = New System.Drawing.Size(70, 13)
        Me.label_pic_duration9.TabIndex = 41
        Me.label_pic_duration9.Text = "Dauer:"
        Me.label_pic_duration9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'sub_src9_chk
        '
        Me.sub_src9_chk.Location = New System.Drawing.Point(491, 75)
        Me.sub_src9_chk.Name = "sub_src9_chk"
        Me.sub_src9_chk.Size = New System.Drawing.Size(15, 15)
        Me.sub_src9_chk.TabIndex = 12
        Me.sub_src9_chk.TabStop = False
        '
        'pic_src9_chk
        '
        Me.pic_src9_chk.Location = New System.Drawing.Point(491, 22)
        Me.pic_src9_chk.Name = "pic_src9_chk"
        Me.pic_src9_chk.Size = New System.Drawing.Size(15, 15)
        Me.pic_src9_chk.TabIndex = 11
        Me.pic_src9_chk.TabStop = False
        '
        'Button82
        '
        Me.Button82.Enabled = False
        Me.Button82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button82.Location = New System.Drawing.Point(458, 73)
        Me.Button82.Name = "Button82"
        Me.Button82.Size = New System.Drawing.Size(27, 19)
        Me.Button82.TabIndex = 7
        Me.Button82.TabStop = False
        Me.Button82.Text = "..."
        Me.Button82.UseVisualStyleBackColor = True
        '
        'Labelsubtitel9
        '
        Me.Labelsubtitel9.AutoSize = True
        Me.Labelsubtitel9.Enabled = False
        Me.Labelsubtitel9.Location = New System.Drawing.Point(12, 75)
        Me.Labelsubtitel9.Name = "Labelsubtitel9"
        Me.Labelsubtitel9.Size = New System.Drawing.Size(59, 13)
        Me.Labelsubtitel9.TabIndex = 6
        Me.Labelsubtitel9.Text = "Untertitel"
        '
        'sub_src9
        '
        Me.sub_src9.ContextMenuStrip = Me.cxmenu
        Me.sub_src9.Cursor = System.Windows.Forms.Cursors.Default
        Me.sub_src9.Enabled = False
        Me.sub_src9.Location = New System.Drawing.Point(121, 72)
        Me.sub_src9.Name = "sub_src9"
        Me.sub_src9.ReadOnly = True
        Me.sub_src9.Size = New System.Drawing.Size(321, 20)
        Me.sub_src9.TabIndex = 5
        '
        'Button83
        '
        Me.Button83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button83.Location = New System.Drawing.Point(458, 20)
        Me.Button83.Name = "Button83"
        Me.Button83.Size = New System.Drawing.Size(27, 19)
        Me.Button83.TabIndex = 2
        Me.Button83.TabStop = False
        Me.Button83.Text = "..."
        Me.Button83.UseVisualStyleBackColor = True
        '
        'label_pic_dir9
        '
        Me.label_pic_dir9.AutoSize = True
        Me.label_pic_dir9.Location = New System.Drawing.Point(12, 22)
        Me.label_pic_dir9.Name = "label_pic_dir9"
        Me.label_pic_dir9.Size = New System.Drawing.Size(97, 13)
        Me.label_pic_dir9.TabIndex = 1
        Me.label_pic_dir9.Text = "Bild Verzeichnis"
        '
        'pic_src9
        '
        Me.pic_src9.ContextMenuStrip = Me.cxmenu
        Me.pic_src9.Cursor = System.Windows.Forms.Cursors.Default
        Me.pic_src9.Location = New System.Drawing.Point(121, 19)
        Me.pic_src9.Name = "pic_src9"
        Me.pic_src9.ReadOnly = True
        Me.pic_src9.Size = New System.Drawing.Size(321, 20)
        Me.pic_src9.TabIndex = 0
        '
        'Ton_box9
        '
        Me.Ton_box9.Controls.Add(Me.snd_duration9)
        Me.Ton_box9.Controls.Add(Me.snd_start9)
        Me.Ton_box9.Controls.Add(Me.Label_snd_duration9)
        Me.Ton_box9.Controls.Add(Me.Label_snd_start9)
        Me.Ton_box9.Controls.Add(Me.rbsr_src9_chk)
        Me.Ton_box9.Controls.Add(Me.lbsr_src9_chk)
        Me.Ton_box9.Controls.Add(Me.rsr_src9_chk)
        Me.Ton_box9.Controls.Add(Me.lsr_src9_chk)
        Me.Ton_box9.Controls.Add(Me.lfe_src9_chk)
        Me.Ton_box9.Controls.Add(Me.c_src9_chk)
        Me.Ton_box9.Controls.Add(Me.r_src9_chk)
        Me.Ton_box9.Controls.Add(Me.l_src9_chk)
        Me.Ton_box9.Controls.Add(Me.t_rbsr9)
        Me.Ton_box9.Controls.Add(Me.t_lbsr9)
        Me.Ton_box9.Controls.Add(Me.t_rsr9)
        Me.Ton_box9.Controls.Add(Me.t_lsr9)
        Me.Ton_box9.Controls.Add(Me.t_lfe9)
        Me.Ton_box9.Controls.Add(Me.t_center9)
        Me.Ton_box9.Controls.Add(Me.t_right9)
        Me.Ton_box9.Controls.Add(Me.t_left9)
        Me.Ton_box9.Controls.Add(Me.Button84)
        Me.Ton_box9.Controls.Add(Me.Button85)
        Me.Ton_box9.Controls.Add(Me.rbsr_src9)
        Me.Ton_box9.Controls.Add(Me.lbsr_src9)
        Me.Ton_box9.Controls.Add(Me.Button86)
        Me.Ton_box9.Controls.Add(Me.Button87)
        Me.Ton_box9.Controls.Add(Me.Button88)
        Me.Ton_box9.Controls.Add(Me.Button89)
        Me.Ton_box9.Controls.Add(Me.Button90)
        Me.Ton_box9.Controls.Add(Me.Button91)
        Me.Ton_box9.Controls.Add(Me.rsr_src9)
        Me.Ton_box9.Controls.Add(Me.lsr_src9)
        Me.Ton_box9.Controls.Add(Me.lfe_src9)
        Me.Ton_box9.Controls.Add(Me.c_src9)
        Me.Ton_box9.Controls.Add(Me.r_src9)
        Me.Ton_box9.Controls.Add(Me.l_src9)
        Me.Ton_box9.Enabled = False
        Me.Ton_box9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Ton_box9.Location = New System.Drawing.Point(3, 134)
        Me.Ton_box9.Name = "Ton_box9"
        Me.Ton_box9.Size = New System.Drawing.Size(514, 272)
        Me.Ton_box9.TabIndex = 9
        Me.Ton_box9.TabStop = False
        Me.Ton_box9.Text = "Ton"
        '
        'snd_duration9
        '
        Me.snd_duration9.Location = New System.Drawing.Point(391, 246)
        Me.snd_duration9.Name = "snd_duration9"
        Me.snd_duration9.Size = New System.Drawing.Size(51, 20)
        Me.snd_duration9.TabIndex = 53
        Me.snd_duration9.TabStop = False
        '
        'snd_start9
        '
        Me.snd_start9.Location = New System.Drawing.Point(241, 246)
        Me.snd_start9.Name = "snd_start9"
        Me.snd_start9.Size = New System.Drawing.Size(51, 20)
        Me.snd_start9.TabIndex = 52
        Me.snd_start9.TabStop = False
        '
        'Label_snd_duration9
        '
        Me.Label_snd_duration9.AutoSize = True
        Me.Label_snd_duration9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label_snd_duration9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_snd_duration9.Location = New System.Drawing.Point(323, 249)
        Me.Label_snd_duration9.MinimumSize = New System.Drawing.Size(70, 13)
        Me.Label_snd_duration9.Name = "Label_snd_duration9"
        Me.Label_snd_duration9.Size = New System.Drawing.Size(70, 13)
        Me.Label_snd_duration9.TabIndex = 55
        Me.Label_snd_duration9.Text = "Dauer:"
        Me.Label_snd_duration9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_snd_start9
        '
        Me.Label_snd_start9.AutoSize = True
        Me.Label_snd_start9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label_snd_start9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_snd_start9.Location = New System.Drawing.Point(173, 249)
        Me.Label_snd_start9.MinimumSize = New System.Drawing.Size(70, 13)
        Me.Label_snd_start9.Name = "Label_snd_start9"
        Me.Label_snd_start9.Size = New System.Drawing.Size(70, 13)
        Me.Label_snd_start9.TabIndex = 54
        Me.Label_snd_start9.Text = "Startframe:"
        Me.Label_snd_start9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rbsr_src9_chk
        '
        Me.rbsr_src9_chk.Location = New System.Drawing.Point(491, 203)
        Me.rbsr_src9_chk.Name = "rbsr_src9_chk"
        Me.rbsr_src9_chk.Size = New System.Drawing.Size(15, 15)
        Me.rbsr_src9_chk.TabIndex = 51
        Me.rbsr_src9_chk.TabStop = False
        '
        'lbsr_src9_chk
        '
        Me.lbsr_src9_chk.Location = New System.Drawing.Point(491, 177)
        Me.lbsr_src9_chk.Name = "lbsr_src9_chk"
    End Sub

End Class
