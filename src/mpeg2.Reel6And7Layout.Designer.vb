Partial Class mpeg2
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'lfe_src5
        '
        Me.lfe_src5.ReadOnly = True
        Me.lfe_src5.Size = New System.Drawing.Size(240, 20)
        Me.lfe_src5.TabIndex = 4
        '
        'c_src5
        '
        Me.c_src5.ContextMenuStrip = Me.cxmenu
        Me.c_src5.Cursor = System.Windows.Forms.Cursors.Default
        Me.c_src5.Location = New System.Drawing.Point(202, 71)
        Me.c_src5.Name = "c_src5"
        Me.c_src5.ReadOnly = True
        Me.c_src5.Size = New System.Drawing.Size(240, 20)
        Me.c_src5.TabIndex = 3
        '
        'r_src5
        '
        Me.r_src5.ContextMenuStrip = Me.cxmenu
        Me.r_src5.Cursor = System.Windows.Forms.Cursors.Default
        Me.r_src5.Location = New System.Drawing.Point(202, 45)
        Me.r_src5.Name = "r_src5"
        Me.r_src5.ReadOnly = True
        Me.r_src5.Size = New System.Drawing.Size(240, 20)
        Me.r_src5.TabIndex = 2
        '
        'l_src5
        '
        Me.l_src5.ContextMenuStrip = Me.cxmenu
        Me.l_src5.Cursor = System.Windows.Forms.Cursors.Default
        Me.l_src5.Location = New System.Drawing.Point(202, 19)
        Me.l_src5.Name = "l_src5"
        Me.l_src5.ReadOnly = True
        Me.l_src5.Size = New System.Drawing.Size(240, 20)
        Me.l_src5.TabIndex = 1
        '
        'reel5aktiv
        '
        Me.reel5aktiv.AutoSize = True
        Me.reel5aktiv.Enabled = False
        Me.reel5aktiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reel5aktiv.Location = New System.Drawing.Point(3, 6)
        Me.reel5aktiv.Name = "reel5aktiv"
        Me.reel5aktiv.Size = New System.Drawing.Size(55, 17)
        Me.reel5aktiv.TabIndex = 7
        Me.reel5aktiv.Text = "Aktiv"
        Me.reel5aktiv.UseVisualStyleBackColor = True
        '
        'ReelTab6
        '
        Me.ReelTab6.Controls.Add(Me.Bild_box6)
        Me.ReelTab6.Controls.Add(Me.Ton_box6)
        Me.ReelTab6.Controls.Add(Me.reel6aktiv)
        Me.ReelTab6.Location = New System.Drawing.Point(4, 19)
        Me.ReelTab6.Name = "ReelTab6"
        Me.ReelTab6.Size = New System.Drawing.Size(520, 383)
        Me.ReelTab6.TabIndex = 5
        Me.ReelTab6.Text = "Reel 6"
        Me.ReelTab6.UseVisualStyleBackColor = True
        '
        'Bild_box6
        '
        Me.Bild_box6.Controls.Add(Me.pic_duration6)
        Me.Bild_box6.Controls.Add(Me.pic_start6)
        Me.Bild_box6.Controls.Add(Me.label_pic_start6)
        Me.Bild_box6.Controls.Add(Me.label_pic_duration6)
        Me.Bild_box6.Controls.Add(Me.pic_src6_chk)
        Me.Bild_box6.Controls.Add(Me.Button53)
        Me.Bild_box6.Controls.Add(Me.pic_file6)
        Me.Bild_box6.Controls.Add(Me.pic_src6)
        Me.Bild_box6.Enabled = False
        Me.Bild_box6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Bild_box6.Location = New System.Drawing.Point(3, 32)
        Me.Bild_box6.Name = "Bild_box6"
        Me.Bild_box6.Size = New System.Drawing.Size(514, 75)
        Me.Bild_box6.TabIndex = 8
        Me.Bild_box6.TabStop = False
        Me.Bild_box6.Text = "Bild"
        '
        'pic_duration6
        '
        Me.pic_duration6.Location = New System.Drawing.Point(391, 45)
        Me.pic_duration6.MaxLength = 6
        Me.pic_duration6.Name = "pic_duration6"
        Me.pic_duration6.Size = New System.Drawing.Size(51, 20)
        Me.pic_duration6.TabIndex = 39
        Me.pic_duration6.TabStop = False
        '
        'pic_start6
        '
        Me.pic_start6.Location = New System.Drawing.Point(241, 45)
        Me.pic_start6.MaxLength = 6
        Me.pic_start6.Name = "pic_start6"
        Me.pic_start6.Size = New System.Drawing.Size(51, 20)
        Me.pic_start6.TabIndex = 38
        Me.pic_start6.TabStop = False
        '
        'label_pic_start6
        '
        Me.label_pic_start6.AutoSize = True
        Me.label_pic_start6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.label_pic_start6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label_pic_start6.Location = New System.Drawing.Point(173, 48)
        Me.label_pic_start6.MinimumSize = New System.Drawing.Size(70, 13)
        Me.label_pic_start6.Name = "label_pic_start6"
        Me.label_pic_start6.Size = New System.Drawing.Size(70, 13)
        Me.label_pic_start6.TabIndex = 40
        Me.label_pic_start6.Text = "Startframe:"
        Me.label_pic_start6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'label_pic_duration6
        '
        Me.label_pic_duration6.AutoSize = True
        Me.label_pic_duration6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.label_pic_duration6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label_pic_duration6.Location = New System.Drawing.Point(323, 48)
        Me.label_pic_duration6.MinimumSize = New System.Drawing.Size(70, 13)
        Me.label_pic_duration6.Name = "label_pic_duration6"
        Me.label_pic_duration6.Size = New System.Drawing.Size(70, 13)
        Me.label_pic_duration6.TabIndex = 41
        Me.label_pic_duration6.Text = "Dauer:"
        Me.label_pic_duration6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pic_src6_chk
        '
        Me.pic_src6_chk.Location = New System.Drawing.Point(491, 22)
        Me.pic_src6_chk.Name = "pic_src6_chk"
        Me.pic_src6_chk.Size = New System.Drawing.Size(15, 15)
        Me.pic_src6_chk.TabIndex = 11
        Me.pic_src6_chk.TabStop = False
        '
        'Button53
        '
        Me.Button53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button53.Location = New System.Drawing.Point(458, 20)
        Me.Button53.Name = "Button53"
        Me.Button53.Size = New System.Drawing.Size(27, 19)
        Me.Button53.TabIndex = 2
        Me.Button53.TabStop = False
        Me.Button53.Text = "..."
        Me.Button53.UseVisualStyleBackColor = True
        '
        'pic_file6
        '
        Me.pic_file6.AutoSize = True
        Me.pic_file6.Location = New System.Drawing.Point(12, 22)
        Me.pic_file6.Name = "pic_file6"
        Me.pic_file6.Size = New System.Drawing.Size(28, 13)
        Me.pic_file6.TabIndex = 1
        Me.pic_file6.Text = "Bild"
        '
        'pic_src6
        '
        Me.pic_src6.ContextMenuStrip = Me.cxmenu
        Me.pic_src6.Cursor = System.Windows.Forms.Cursors.Default
        Me.pic_src6.Location = New System.Drawing.Point(121, 19)
        Me.pic_src6.Name = "pic_src6"
        Me.pic_src6.ReadOnly = True
        Me.pic_src6.Size = New System.Drawing.Size(321, 20)
        Me.pic_src6.TabIndex = 0
        '
        'Ton_box6
        '
        Me.Ton_box6.Controls.Add(Me.snd_duration6)
        Me.Ton_box6.Controls.Add(Me.snd_start6)
        Me.Ton_box6.Controls.Add(Me.Label_snd_duration6)
        Me.Ton_box6.Controls.Add(Me.Label_snd_start6)
        Me.Ton_box6.Controls.Add(Me.rbsr_src6_chk)
        Me.Ton_box6.Controls.Add(Me.lbsr_src6_chk)
        Me.Ton_box6.Controls.Add(Me.rsr_src6_chk)
        Me.Ton_box6.Controls.Add(Me.lsr_src6_chk)
        Me.Ton_box6.Controls.Add(Me.lfe_src6_chk)
        Me.Ton_box6.Controls.Add(Me.c_src6_chk)
        Me.Ton_box6.Controls.Add(Me.r_src6_chk)
        Me.Ton_box6.Controls.Add(Me.l_src6_chk)
        Me.Ton_box6.Controls.Add(Me.t_rbsr6)
        Me.Ton_box6.Controls.Add(Me.t_lbsr6)
        Me.Ton_box6.Controls.Add(Me.t_rsr6)
        Me.Ton_box6.Controls.Add(Me.t_lsr6)
        Me.Ton_box6.Controls.Add(Me.t_lfe6)
        Me.Ton_box6.Controls.Add(Me.t_center6)
        Me.Ton_box6.Controls.Add(Me.t_right6)
        Me.Ton_box6.Controls.Add(Me.t_left6)
        Me.Ton_box6.Controls.Add(Me.Button54)
        Me.Ton_box6.Controls.Add(Me.Button55)
        Me.Ton_box6.Controls.Add(Me.rbsr_src6)
        Me.Ton_box6.Controls.Add(Me.lbsr_src6)
        Me.Ton_box6.Controls.Add(Me.Button56)
        Me.Ton_box6.Controls.Add(Me.Button57)
        Me.Ton_box6.Controls.Add(Me.Button58)
        Me.Ton_box6.Controls.Add(Me.Button59)
        Me.Ton_box6.Controls.Add(Me.Button60)
        Me.Ton_box6.Controls.Add(Me.Button61)
        Me.Ton_box6.Controls.Add(Me.rsr_src6)
        Me.Ton_box6.Controls.Add(Me.lsr_src6)
        Me.Ton_box6.Controls.Add(Me.lfe_src6)
        Me.Ton_box6.Controls.Add(Me.c_src6)
        Me.Ton_box6.Controls.Add(Me.r_src6)
        Me.Ton_box6.Controls.Add(Me.l_src6)
        Me.Ton_box6.Enabled = False
        Me.Ton_box6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Ton_box6.Location = New System.Drawing.Point(3, 107)
        Me.Ton_box6.Name = "Ton_box6"
        Me.Ton_box6.Size = New System.Drawing.Size(514, 275)
        Me.Ton_box6.TabIndex = 9
        Me.Ton_box6.TabStop = False
        Me.Ton_box6.Text = "Ton"
        '
        'snd_duration6
        '
        Me.snd_duration6.Location = New System.Drawing.Point(391, 246)
        Me.snd_duration6.Name = "snd_duration6"
        Me.snd_duration6.Size = New System.Drawing.Size(51, 20)
        Me.snd_duration6.TabIndex = 53
        Me.snd_duration6.TabStop = False
        '
        'snd_start6
        '
        Me.snd_start6.Location = New System.Drawing.Point(241, 246)
        Me.snd_start6.Name = "snd_start6"
        Me.snd_start6.Size = New System.Drawing.Size(51, 20)
        Me.snd_start6.TabIndex = 52
        Me.snd_start6.TabStop = False
        '
        'Label_snd_duration6
        '
        Me.Label_snd_duration6.AutoSize = True
        Me.Label_snd_duration6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label_snd_duration6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_snd_duration6.Location = New System.Drawing.Point(323, 249)
        Me.Label_snd_duration6.MinimumSize = New System.Drawing.Size(70, 13)
        Me.Label_snd_duration6.Name = "Label_snd_duration6"
        Me.Label_snd_duration6.Size = New System.Drawing.Size(70, 13)
        Me.Label_snd_duration6.TabIndex = 55
        Me.Label_snd_duration6.Text = "Dauer:"
        Me.Label_snd_duration6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_snd_start6
        '
        Me.Label_snd_start6.AutoSize = True
        Me.Label_snd_start6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label_snd_start6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_snd_start6.Location = New System.Drawing.Point(173, 249)
        Me.Label_snd_start6.MinimumSize = New System.Drawing.Size(70, 13)
        Me.Label_snd_start6.Name = "Label_snd_start6"
        Me.Label_snd_start6.Size = New System.Drawing.Size(70, 13)
        Me.Label_snd_start6.TabIndex = 54
        Me.Label_snd_start6.Text = "Startframe:"
        Me.Label_snd_start6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rbsr_src6_chk
        '
        Me.rbsr_src6_chk.Location = New System.Drawing.Point(491, 203)
        Me.rbsr_src6_chk.Name = "rbsr_src6_chk"
        Me.rbsr_src6_chk.Size = New System.Drawing.Size(15, 15)
        Me.rbsr_src6_chk.TabIndex = 51
        Me.rbsr_src6_chk.TabStop = False
        '
        'lbsr_src6_chk
        '
        Me.lbsr_src6_chk.Location = New System.Drawing.Point(491, 177)
        Me.lbsr_src6_chk.Name = "lbsr_src6_chk"
        Me.lbsr_src6_chk.Size = New System.Drawing.Size(15, 15)
        Me.lbsr_src6_chk.TabIndex = 50
        Me.lbsr_src6_chk.TabStop = False
        '
        'rsr_src6_chk
        '
        Me.rsr_src6_chk.Location = New System.Drawing.Point(491, 151)
        Me.rsr_src6_chk.Name = "rsr_src6_chk"
        Me.rsr_src6_chk.Size = New System.Drawing.Size(15, 15)
        Me.rsr_src6_chk.TabIndex = 49
        Me.rsr_src6_chk.TabStop = False
        '
        'lsr_src6_chk
        '
        Me.lsr_src6_chk.Location = New System.Drawing.Point(491, 125)
        Me.lsr_src6_chk.Name = "lsr_src6_chk"
        Me.lsr_src6_chk.Size = New System.Drawing.Size(15, 15)
        Me.lsr_src6_chk.TabIndex = 48
        Me.lsr_src6_chk.TabStop = False
        '
        'lfe_src6_chk
        '
        Me.lfe_src6_chk.Location = New System.Drawing.Point(491, 100)
        Me.lfe_src6_chk.Name = "lfe_src6_chk"
        Me.lfe_src6_chk.Size = New System.Drawing.Size(15, 15)
        Me.lfe_src6_chk.TabIndex = 47
        Me.lfe_src6_chk.TabStop = False
        '
        'c_src6_chk
        '
        Me.c_src6_chk.Location = New System.Drawing.Point(491, 74)
        Me.c_src6_chk.Name = "c_src6_chk"
        Me.c_src6_chk.Size = New System.Drawing.Size(15, 15)
        Me.c_src6_chk.TabIndex = 46
        Me.c_src6_chk.TabStop = False
        '
        'r_src6_chk
        '
        Me.r_src6_chk.Location = New System.Drawing.Point(491, 48)
        Me.r_src6_chk.Name = "r_src6_chk"
        Me.r_src6_chk.Size = New System.Drawing.Size(15, 15)
        Me.r_src6_chk.TabIndex = 45
        Me.r_src6_chk.TabStop = False
        '
        'l_src6_chk
        '
        Me.l_src6_chk.Location = New System.Drawing.Point(491, 22)
        Me.l_src6_chk.Name = "l_src6_chk"
        Me.l_src6_chk.Size = New System.Drawing.Size(15, 15)
        Me.l_src6_chk.TabIndex = 44
        Me.l_src6_chk.TabStop = False
        '
        't_rbsr6
        '
        Me.t_rbsr6.AutoSize = True
        Me.t_rbsr6.Enabled = False
        Me.t_rbsr6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.t_rbsr6.Location = New System.Drawing.Point(12, 203)
        Me.t_rbsr6.Name = "t_rbsr6"
        Me.t_rbsr6.Size = New System.Drawing.Size(107, 13)
        Me.t_rbsr6.TabIndex = 35
        Me.t_rbsr6.Text = "Rechts hinten SR"
        '
        't_lbsr6
        '
        Me.t_lbsr6.AutoSize = True
        Me.t_lbsr6.Enabled = False
        Me.t_lbsr6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.t_lbsr6.Location = New System.Drawing.Point(12, 177)
        Me.t_lbsr6.Name = "t_lbsr6"
        Me.t_lbsr6.Size = New System.Drawing.Size(97, 13)
        Me.t_lbsr6.TabIndex = 34
        Me.t_lbsr6.Text = "Links hinten SR"
        '
        't_rsr6
        '
        Me.t_rsr6.AutoSize = True
        Me.t_rsr6.Location = New System.Drawing.Point(12, 151)
        Me.t_rsr6.Name = "t_rsr6"
        Me.t_rsr6.Size = New System.Drawing.Size(68, 13)
        Me.t_rsr6.TabIndex = 33
        Me.t_rsr6.Text = "Rechts SR"
        '
        't_lsr6
        '
        Me.t_lsr6.AutoSize = True
        Me.t_lsr6.Location = New System.Drawing.Point(12, 125)
        Me.t_lsr6.Name = "t_lsr6"
        Me.t_lsr6.Size = New System.Drawing.Size(58, 13)
        Me.t_lsr6.TabIndex = 32
        Me.t_lsr6.Text = "Links SR"
        '
        't_lfe6
        '
        Me.t_lfe6.AutoSize = True
        Me.t_lfe6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_lfe6.Location = New System.Drawing.Point(12, 100)
        Me.t_lfe6.Name = "t_lfe6"
        Me.t_lfe6.Size = New System.Drawing.Size(185, 13)
        Me.t_lfe6.TabIndex = 31
        Me.t_lfe6.Text = "LFE      | Left B SR+Right B SR"
        '
        't_center6
        '
        Me.t_center6.AutoSize = True
        Me.t_center6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_center6.Location = New System.Drawing.Point(12, 74)
        Me.t_center6.Name = "t_center6"
        Me.t_center6.Size = New System.Drawing.Size(181, 13)
        Me.t_center6.TabIndex = 30
        Me.t_center6.Text = "Mitte     | Links SR+Rechts SR"
        '
        't_right6
        '
        Me.t_right6.AutoSize = True
        Me.t_right6.Location = New System.Drawing.Point(12, 48)
        Me.t_right6.Name = "t_right6"
        Me.t_right6.Size = New System.Drawing.Size(119, 13)
        Me.t_right6.TabIndex = 29
        Me.t_right6.Text = "Rechts  | Mitte+LFE"
        '
        't_left6
        '
        Me.t_left6.AutoSize = True
        Me.t_left6.Location = New System.Drawing.Point(12, 22)
        Me.t_left6.Name = "t_left6"
        Me.t_left6.Size = New System.Drawing.Size(187, 13)
        Me.t_left6.TabIndex = 28
        Me.t_left6.Text = "Links    | Links+Rechts | Mehrk."
        '
        'Button54
        '
        Me.Button54.Enabled = False
        Me.Button54.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button54.Location = New System.Drawing.Point(458, 200)
        Me.Button54.Name = "Button54"
        Me.Button54.Size = New System.Drawing.Size(27, 20)
        Me.Button54.TabIndex = 23
        Me.Button54.TabStop = False
        Me.Button54.Text = "..."
        Me.Button54.UseVisualStyleBackColor = True
        '
        'Button55
        '
        Me.Button55.Enabled = False
        Me.Button55.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button55.Location = New System.Drawing.Point(458, 174)
        Me.Button55.Name = "Button55"
        Me.Button55.Size = New System.Drawing.Size(27, 20)
        Me.Button55.TabIndex = 22
        Me.Button55.TabStop = False
        Me.Button55.Text = "..."
        Me.Button55.UseVisualStyleBackColor = True
        '
        'rbsr_src6
        '
        Me.rbsr_src6.ContextMenuStrip = Me.cxmenu
        Me.rbsr_src6.Cursor = System.Windows.Forms.Cursors.Default
        Me.rbsr_src6.Enabled = False
        Me.rbsr_src6.Location = New System.Drawing.Point(202, 200)
        Me.rbsr_src6.Name = "rbsr_src6"
        Me.rbsr_src6.ReadOnly = True
        Me.rbsr_src6.Size = New System.Drawing.Size(240, 20)
        Me.rbsr_src6.TabIndex = 19
        '
        'lbsr_src6
        '
        Me.lbsr_src6.ContextMenuStrip = Me.cxmenu
        Me.lbsr_src6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbsr_src6.Enabled = False
        Me.lbsr_src6.Location = New System.Drawing.Point(202, 174)
        Me.lbsr_src6.Name = "lbsr_src6"
        Me.lbsr_src6.ReadOnly = True
        Me.lbsr_src6.Size = New System.Drawing.Size(240, 20)
        Me.lbsr_src6.TabIndex = 18
        '
        'Button56
        '
        Me.Button56.Location = New System.Drawing.Point(458, 148)
        Me.Button56.Name = "Button56"
        Me.Button56.Size = New System.Drawing.Size(27, 20)
        Me.Button56.TabIndex = 17
        Me.Button56.TabStop = False
        Me.Button56.Text = "..."
        Me.Button56.UseVisualStyleBackColor = True
        '
        'Button57
        '
        Me.Button57.Location = New System.Drawing.Point(458, 122)
        Me.Button57.Name = "Button57"
        Me.Button57.Size = New System.Drawing.Size(27, 20)
        Me.Button57.TabIndex = 16
        Me.Button57.TabStop = False
        Me.Button57.Text = "..."
        Me.Button57.UseVisualStyleBackColor = True
        '
        'Button58
        '
        Me.Button58.Location = New System.Drawing.Point(458, 97)
        Me.Button58.Name = "Button58"
        Me.Button58.Size = New System.Drawing.Size(27, 20)
        Me.Button58.TabIndex = 15
        Me.Button58.TabStop = False
        Me.Button58.Text = "..."
        Me.Button58.UseVisualStyleBackColor = True
        '
        'Button59
        '
        Me.Button59.Location = New System.Drawing.Point(458, 71)
        Me.Button59.Name = "Button59"
        Me.Button59.Size = New System.Drawing.Size(27, 20)
        Me.Button59.TabIndex = 14
        Me.Button59.TabStop = False
        Me.Button59.Text = "..."
        Me.Button59.UseVisualStyleBackColor = True
        '
        'Button60
        '
        Me.Button60.Location = New System.Drawing.Point(458, 45)
        Me.Button60.Name = "Button60"
        Me.Button60.Size = New System.Drawing.Size(27, 20)
        Me.Button60.TabIndex = 13
        Me.Button60.TabStop = False
        Me.Button60.Text = "..."
        Me.Button60.UseVisualStyleBackColor = True
        '
        'Button61
        '
        Me.Button61.Location = New System.Drawing.Point(458, 19)
        Me.Button61.Name = "Button61"
        Me.Button61.Size = New System.Drawing.Size(27, 20)
        Me.Button61.TabIndex = 12
        Me.Button61.TabStop = False
        Me.Button61.Text = "..."
        Me.Button61.UseVisualStyleBackColor = True
        '
        'rsr_src6
        '
        Me.rsr_src6.ContextMenuStrip = Me.cxmenu
        Me.rsr_src6.Cursor = System.Windows.Forms.Cursors.Default
        Me.rsr_src6.Location = New System.Drawing.Point(202, 148)
        Me.rsr_src6.Name = "rsr_src6"
        Me.rsr_src6.ReadOnly = True
        Me.rsr_src6.Size = New System.Drawing.Size(240, 20)
        Me.rsr_src6.TabIndex = 6
        '
        'lsr_src6
        '
        Me.lsr_src6.ContextMenuStrip = Me.cxmenu
        Me.lsr_src6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lsr_src6.Location = New System.Drawing.Point(202, 122)
        Me.lsr_src6.Name = "lsr_src6"
        Me.lsr_src6.ReadOnly = True
        Me.lsr_src6.Size = New System.Drawing.Size(240, 20)
        Me.lsr_src6.TabIndex = 5
        '
        'lfe_src6
        '
        Me.lfe_src6.ContextMenuStrip = Me.cxmenu
        Me.lfe_src6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lfe_src6.Location = New System.Drawing.Point(202, 97)
        Me.lfe_src6.Name = "lfe_src6"
        Me.lfe_src6.ReadOnly = True
        Me.lfe_src6.Size = New System.Drawing.Size(240, 20)
        Me.lfe_src6.TabIndex = 4
        '
        'c_src6
        '
        Me.c_src6.ContextMenuStrip = Me.cxmenu
        Me.c_src6.Cursor = System.Windows.Forms.Cursors.Default
        Me.c_src6.Location = New System.Drawing.Point(202, 71)
        Me.c_src6.Name = "c_src6"
        Me.c_src6.ReadOnly = True
        Me.c_src6.Size = New System.Drawing.Size(240, 20)
        Me.c_src6.TabIndex = 3
        '
        'r_src6
        '
        Me.r_src6.ContextMenuStrip = Me.cxmenu
        Me.r_src6.Cursor = System.Windows.Forms.Cursors.Default
        Me.r_src6.Location = New System.Drawing.Point(202, 45)
        Me.r_src6.Name = "r_src6"
        Me.r_src6.ReadOnly = True
        Me.r_src6.Size = New System.Drawing.Size(240, 20)
        Me.r_src6.TabIndex = 2
        '
        'l_src6
        '
        Me.l_src6.ContextMenuStrip = Me.cxmenu
        Me.l_src6.Cursor = System.Windows.Forms.Cursors.Default
        Me.l_src6.Location = New System.Drawing.Point(202, 19)
        Me.l_src6.Name = "l_src6"
        Me.l_src6.ReadOnly = True
        Me.l_src6.Size = New System.Drawing.Size(240, 20)
        Me.l_src6.TabIndex = 1
        '
        'reel6aktiv
        '
        Me.reel6aktiv.AutoSize = True
        Me.reel6aktiv.Enabled = False
        Me.reel6aktiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reel6aktiv.Location = New System.Drawing.Point(3, 6)
        Me.reel6aktiv.Name = "reel6aktiv"
        Me.reel6aktiv.Size = New System.Drawing.Size(55, 17)
        Me.reel6aktiv.TabIndex = 7
        Me.reel6aktiv.Text = "Aktiv"
        Me.reel6aktiv.UseVisualStyleBackColor = True
        '
        'ReelTab7
        '
        Me.ReelTab7.Controls.Add(Me.Bild_box7)
        Me.ReelTab7.Controls.Add(Me.Ton_box7)
        Me.ReelTab7.Controls.Add(Me.reel7aktiv)
        Me.ReelTab7.Location = New System.Drawing.Point(4, 19)
        Me.ReelTab7.Name = "ReelTab7"
        Me.ReelTab7.Size = New System.Drawing.Size(520, 383)
        Me.ReelTab7.TabIndex = 6
        Me.ReelTab7.Text = "Reel 7"
        Me.ReelTab7.UseVisualStyleBackColor = True
        '
        'Bild_box7
        '
        Me.Bild_box7.Controls.Add(Me.pic_duration7)
        Me.Bild_box7.Controls.Add(Me.pic_start7)
        Me.Bild_box7.Controls.Add(Me.label_pic_start7)
        Me.Bild_box7.Controls.Add(Me.label_pic_duration7)
        Me.Bild_box7.Controls.Add(Me.pic_src7_chk)
        Me.Bild_box7.Controls.Add(Me.Button63)
        Me.Bild_box7.Controls.Add(Me.pic_file7)
        Me.Bild_box7.Controls.Add(Me.pic_src7)
        Me.Bild_box7.Enabled = False
        Me.Bild_box7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Bild_box7.Location = New System.Drawing.Point(3, 32)
        Me.Bild_box7.Name = "Bild_box7"
        Me.Bild_box7.Size = New System.Drawing.Size(514, 75)
        Me.Bild_box7.TabIndex = 8
        Me.Bild_box7.TabStop = False
        Me.Bild_box7.Text = "Bild"
        '
        'pic_duration7
        '
        Me.pic_duration7.Location = New System.Drawing.Point(391, 45)
        Me.pic_duration7.MaxLength = 6
        Me.pic_duration7.Name = "pic_duration7"
        Me.pic_duration7.Size = New System.Drawing.Size(51, 20)
        Me.pic_duration7.TabIndex = 39
        Me.pic_duration7.TabStop = False
        '
        'pic_start7
        '
        Me.pic_start7.Location = New System.Drawing.Point(241, 45)
        Me.pic_start7.MaxLength = 6
        Me.pic_start7.Name = "pic_start7"
        Me.pic_start7.Size = New System.Drawing.Size(51, 20)
        Me.pic_start7.TabIndex = 38
        Me.pic_start7.TabStop = False
        '
        'label_pic_start7
        '
        Me.label_pic_start7.AutoSize = True
        Me.label_pic_start7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.label_pic_start7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label_pic_start7.Location = New System.Drawing.Point(173, 48)
        Me.label_pic_start7.MinimumSize = New System.Drawing.Size(70, 13)
        Me.label_pic_start7.Name = "label_pic_start7"
        Me.label_pic_start7.Size = New System.Drawing.Size(70, 13)
        Me.label_pic_start7.TabIndex = 40
        Me.label_pic_start7.Text = "Startframe:"
        Me.label_pic_start7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'label_pic_duration7
        '
        Me.label_pic_duration7.AutoSize = True
        Me.label_pic_duration7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.label_pic_duration7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label_pic_duration7.Location = New System.Drawing.Point(323, 48)
        Me.label_pic_duration7.MinimumSize = New System.Drawing.Size(70, 13)
        Me.label_pic_duration7.Name = "label_pic_duration7"
        Me.label_pic_duration7.Size = New System.Drawing.Size(70, 13)
        Me.label_pic_duration7.TabIndex = 41
        Me.label_pic_duration7.Text = "Dauer:"
        Me.label_pic_duration7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pic_src7_chk
        '
        Me.pic_src7_chk.Location = New System.Drawing.Point(491, 22)
        Me.pic_src7_chk.Name = "pic_src7_chk"
        Me.pic_src7_chk.Size = New System.Drawing.Size(15, 15)
        Me.pic_src7_chk.TabIndex = 11
        Me.pic_src7_chk.TabStop = False
        '
        'Button63
        '
        Me.Button63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button63.Location = New System.Drawing.Point(458, 20)
        Me.Button63.Name = "Button63"
        Me.Button63.Size = New System.Drawing.Size(27, 19)
        Me.Button63.TabIndex = 2
        Me.Button63.TabStop = False
        Me.Button63.Text = "..."
        Me.Button63.UseVisualStyleBackColor = True
        '
        'pic_file7
        '
        Me.pic_file7.AutoSize = True
        Me.pic_file7.Location = New System.Drawing.Point(12, 22)
        Me.pic_file7.Name = "pic_file7"
        Me.pic_file7.Size = New System.Drawing.Size(28, 13)
        Me.pic_file7.TabIndex = 1
        Me.pic_file7.Text = "Bild"
        '
        'pic_src7
        '
        Me.pic_src7.ContextMenuStrip = Me.cxmenu
        Me.pic_src7.Cursor = System.Windows.Forms.Cursors.Default
        Me.pic_src7.Location = New System.Drawing.Point(121, 19)
        Me.pic_src7.Name = "pic_src7"
        Me.pic_src7.ReadOnly = True
        Me.pic_src7.Size = New System.Drawing.Size(321, 20)
        Me.pic_src7.TabIndex = 0
        '
        'Ton_box7
        '
        Me.Ton_box7.Controls.Add(Me.snd_duration7)
        Me.Ton_box7.Controls.Add(Me.snd_start7)
        Me.Ton_box7.Controls.Add(Me.Label_snd_duration7)
        Me.Ton_box7.Controls.Add(Me.Label_snd_start7)
        Me.Ton_box7.Controls.Add(Me.rbsr_src7_chk)
        Me.Ton_box7.Controls.Add(Me.lbsr_src7_chk)
        Me.Ton_box7.Controls.Add(Me.rsr_src7_chk)
        Me.Ton_box7.Controls.Add(Me.lsr_src7_chk)
        Me.Ton_box7.Controls.Add(Me.lfe_src7_chk)
        Me.Ton_box7.Controls.Add(Me.c_src7_chk)
        Me.Ton_box7.Controls.Add(Me.r_src7_chk)
        Me.Ton_box7.Controls.Add(Me.l_src7_chk)
        Me.Ton_box7.Controls.Add(Me.t_rbsr7)
        Me.Ton_box7.Controls.Add(Me.t_lbsr7)
        Me.Ton_box7.Controls.Add(Me.t_rsr7)
        Me.Ton_box7.Controls.Add(Me.t_lsr7)
        Me.Ton_box7.Controls.Add(Me.t_lfe7)
        Me.Ton_box7.Controls.Add(Me.t_center7)
        Me.Ton_box7.Controls.Add(Me.t_right7)
        Me.Ton_box7.Controls.Add(Me.t_left7)
        Me.Ton_box7.Controls.Add(Me.Button64)
        Me.Ton_box7.Controls.Add(Me.Button65)
        Me.Ton_box7.Controls.Add(Me.rbsr_src7)
        Me.Ton_box7.Controls.Add(Me.lbsr_src7)
        Me.Ton_box7.Controls.Add(Me.Button66)
        Me.Ton_box7.Controls.Add(Me.Button67)
        Me.Ton_box7.Controls.Add(Me.Button68)
        Me.Ton_box7.Controls.Add(Me.Button69)
        Me.Ton_box7.Controls.Add(Me.Button70)
        Me.Ton_box7.Controls.Add(Me.Button71)
        Me.Ton_box7.Controls.Add(Me.rsr_src7)
        Me.Ton_box7.Controls.Add(Me.lsr_src7)
        Me.Ton_box7.Controls.Add(Me.lfe_src7)
        Me.Ton_box7.Controls.Add(Me.c_src7)
        Me.Ton_box7.Controls.Add(Me.r_src7)
        Me.Ton_box7.Controls.Add(Me.l_src7)
        Me.Ton_box7.Enabled = False
        Me.Ton_box7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Ton_box7.Location = New System.Drawing.Point(3, 107)
        Me.Ton_box7.Name = "Ton_box7"
        Me.Ton_box7.Size = New System.Drawing.Size(514, 275)
        Me.Ton_box7.TabIndex = 9
        Me.Ton_box7.TabStop = False
        Me.Ton_box7.Text = "Ton"
        '
        'snd_duration7
        '
        Me.snd_duration7.Location = New System.Drawing.Point(391, 246)
        Me.snd_duration7.Name = "snd_duration7"
        Me.snd_duration7.Size = New System.Drawing.Size(51, 20)
        Me.snd_duration7.TabIndex = 53
        Me.snd_duration7.TabStop = False
        '
        'snd_start7
        '
        Me.snd_start7.Location = New System.Drawing.Point(241, 246)
        Me.snd_start7.Name = "snd_start7"
        Me.snd_start7.Size = New System.Drawing.Size(51, 20)
        Me.snd_start7.TabIndex = 52
        Me.snd_start7.TabStop = False
        '
        'Label_snd_duration7
        '
        Me.Label_snd_duration7.AutoSize = True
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
        Me.ReelTab8.Size = New System.Drawing.Size(520, 383)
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
        Me.Bild_box8.Controls.Add(Me.pic_src8_chk)
        Me.Bild_box8.Controls.Add(Me.Button73)
        Me.Bild_box8.Controls.Add(Me.pic_file8)
        Me.Bild_box8.Controls.Add(Me.pic_src8)
        Me.Bild_box8.Enabled = False
        Me.Bild_box8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Bild_box8.Location = New System.Drawing.Point(3, 32)
        Me.Bild_box8.Name = "Bild_box8"
        Me.Bild_box8.Size = New System.Drawing.Size(514, 75)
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
        'pic_src8_chk
        '
        Me.pic_src8_chk.Location = New System.Drawing.Point(491, 22)
        Me.pic_src8_chk.Name = "pic_src8_chk"
        Me.pic_src8_chk.Size = New System.Drawing.Size(15, 15)
        Me.pic_src8_chk.TabIndex = 11
        Me.pic_src8_chk.TabStop = False
        '
    End Sub

End Class
