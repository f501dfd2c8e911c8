Partial Class mpeg2
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mpeg2))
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
        'pic_file8
        '
        Me.pic_file8.AutoSize = True
        Me.pic_file8.Location = New System.Drawing.Point(12, 22)
        Me.pic_file8.Name = "pic_file8"
        Me.pic_file8.Size = New System.Drawing.Size(28, 13)
        Me.pic_file8.TabIndex = 1
        Me.pic_file8.Text = "Bild"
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
        Me.Ton_box8.Location = New System.Drawing.Point(3, 107)
        Me.Ton_box8.Name = "Ton_box8"
        Me.Ton_box8.Size = New System.Drawing.Size(514, 275)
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
        Me.ReelTab9.Size = New System.Drawing.Size(520, 383)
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
        Me.Bild_box9.Controls.Add(Me.pic_src9_chk)
        Me.Bild_box9.Controls.Add(Me.Button83)
        Me.Bild_box9.Controls.Add(Me.pic_file9)
        Me.Bild_box9.Controls.Add(Me.pic_src9)
        Me.Bild_box9.Enabled = False
        Me.Bild_box9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Bild_box9.Location = New System.Drawing.Point(3, 32)
        Me.Bild_box9.Name = "Bild_box9"
        Me.Bild_box9.Size = New System.Drawing.Size(514, 75)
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
        'pic_src9_chk
        '
        Me.pic_src9_chk.Location = New System.Drawing.Point(491, 22)
        Me.pic_src9_chk.Name = "pic_src9_chk"
        Me.pic_src9_chk.Size = New System.Drawing.Size(15, 15)
        Me.pic_src9_chk.TabIndex = 11
        Me.pic_src9_chk.TabStop = False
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
        'pic_file9
        '
        Me.pic_file9.AutoSize = True
        Me.pic_file9.Location = New System.Drawing.Point(12, 22)
        Me.pic_file9.Name = "pic_file9"
        Me.pic_file9.Size = New System.Drawing.Size(28, 13)
        Me.pic_file9.TabIndex = 1
        Me.pic_file9.Text = "Bild"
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
        Me.Ton_box9.Location = New System.Drawing.Point(3, 107)
        Me.Ton_box9.Name = "Ton_box9"
        Me.Ton_box9.Size = New System.Drawing.Size(514, 275)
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
        Me.lbsr_src9_chk.Size = New System.Drawing.Size(15, 15)
        Me.lbsr_src9_chk.TabIndex = 50
        Me.lbsr_src9_chk.TabStop = False
        '
        'rsr_src9_chk
        '
        Me.rsr_src9_chk.Location = New System.Drawing.Point(491, 151)
        Me.rsr_src9_chk.Name = "rsr_src9_chk"
        Me.rsr_src9_chk.Size = New System.Drawing.Size(15, 15)
        Me.rsr_src9_chk.TabIndex = 49
        Me.rsr_src9_chk.TabStop = False
        '
        'lsr_src9_chk
        '
        Me.lsr_src9_chk.Location = New System.Drawing.Point(491, 125)
        Me.lsr_src9_chk.Name = "lsr_src9_chk"
        Me.lsr_src9_chk.Size = New System.Drawing.Size(15, 15)
        Me.lsr_src9_chk.TabIndex = 48
        Me.lsr_src9_chk.TabStop = False
        '
        'lfe_src9_chk
        '
        Me.lfe_src9_chk.Location = New System.Drawing.Point(491, 100)
        Me.lfe_src9_chk.Name = "lfe_src9_chk"
        Me.lfe_src9_chk.Size = New System.Drawing.Size(15, 15)
        Me.lfe_src9_chk.TabIndex = 47
        Me.lfe_src9_chk.TabStop = False
        '
        'c_src9_chk
        '
        Me.c_src9_chk.Location = New System.Drawing.Point(491, 74)
        Me.c_src9_chk.Name = "c_src9_chk"
        Me.c_src9_chk.Size = New System.Drawing.Size(15, 15)
        Me.c_src9_chk.TabIndex = 46
        Me.c_src9_chk.TabStop = False
        '
        'r_src9_chk
        '
        Me.r_src9_chk.Location = New System.Drawing.Point(491, 48)
        Me.r_src9_chk.Name = "r_src9_chk"
        Me.r_src9_chk.Size = New System.Drawing.Size(15, 15)
        Me.r_src9_chk.TabIndex = 45
        Me.r_src9_chk.TabStop = False
        '
        'l_src9_chk
        '
        Me.l_src9_chk.Location = New System.Drawing.Point(491, 22)
        Me.l_src9_chk.Name = "l_src9_chk"
        Me.l_src9_chk.Size = New System.Drawing.Size(15, 15)
        Me.l_src9_chk.TabIndex = 44
        Me.l_src9_chk.TabStop = False
        '
        't_rbsr9
        '
        Me.t_rbsr9.AutoSize = True
        Me.t_rbsr9.Enabled = False
        Me.t_rbsr9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.t_rbsr9.Location = New System.Drawing.Point(12, 203)
        Me.t_rbsr9.Name = "t_rbsr9"
        Me.t_rbsr9.Size = New System.Drawing.Size(107, 13)
        Me.t_rbsr9.TabIndex = 35
        Me.t_rbsr9.Text = "Rechts hinten SR"
        '
        't_lbsr9
        '
        Me.t_lbsr9.AutoSize = True
        Me.t_lbsr9.Enabled = False
        Me.t_lbsr9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.t_lbsr9.Location = New System.Drawing.Point(12, 177)
        Me.t_lbsr9.Name = "t_lbsr9"
        Me.t_lbsr9.Size = New System.Drawing.Size(97, 13)
        Me.t_lbsr9.TabIndex = 34
        Me.t_lbsr9.Text = "Links hinten SR"
        '
        't_rsr9
        '
        Me.t_rsr9.AutoSize = True
        Me.t_rsr9.Location = New System.Drawing.Point(12, 151)
        Me.t_rsr9.Name = "t_rsr9"
        Me.t_rsr9.Size = New System.Drawing.Size(68, 13)
        Me.t_rsr9.TabIndex = 33
        Me.t_rsr9.Text = "Rechts SR"
        '
        't_lsr9
        '
        Me.t_lsr9.AutoSize = True
        Me.t_lsr9.Location = New System.Drawing.Point(12, 125)
        Me.t_lsr9.Name = "t_lsr9"
        Me.t_lsr9.Size = New System.Drawing.Size(58, 13)
        Me.t_lsr9.TabIndex = 32
        Me.t_lsr9.Text = "Links SR"
        '
        't_lfe9
        '
        Me.t_lfe9.AutoSize = True
        Me.t_lfe9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_lfe9.Location = New System.Drawing.Point(12, 100)
        Me.t_lfe9.Name = "t_lfe9"
        Me.t_lfe9.Size = New System.Drawing.Size(185, 13)
        Me.t_lfe9.TabIndex = 31
        Me.t_lfe9.Text = "LFE      | Left B SR+Right B SR"
        '
        't_center9
        '
        Me.t_center9.AutoSize = True
        Me.t_center9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_center9.Location = New System.Drawing.Point(12, 74)
        Me.t_center9.Name = "t_center9"
        Me.t_center9.Size = New System.Drawing.Size(181, 13)
        Me.t_center9.TabIndex = 30
        Me.t_center9.Text = "Mitte     | Links SR+Rechts SR"
        '
        't_right9
        '
        Me.t_right9.AutoSize = True
        Me.t_right9.Location = New System.Drawing.Point(12, 48)
        Me.t_right9.Name = "t_right9"
        Me.t_right9.Size = New System.Drawing.Size(119, 13)
        Me.t_right9.TabIndex = 29
        Me.t_right9.Text = "Rechts  | Mitte+LFE"
        '
        't_left9
        '
        Me.t_left9.AutoSize = True
        Me.t_left9.Location = New System.Drawing.Point(12, 22)
        Me.t_left9.Name = "t_left9"
        Me.t_left9.Size = New System.Drawing.Size(187, 13)
        Me.t_left9.TabIndex = 28
        Me.t_left9.Text = "Links    | Links+Rechts | Mehrk."
        '
        'Button84
        '
        Me.Button84.Enabled = False
        Me.Button84.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button84.Location = New System.Drawing.Point(458, 200)
        Me.Button84.Name = "Button84"
        Me.Button84.Size = New System.Drawing.Size(27, 20)
        Me.Button84.TabIndex = 23
        Me.Button84.TabStop = False
        Me.Button84.Text = "..."
        Me.Button84.UseVisualStyleBackColor = True
        '
        'Button85
        '
        Me.Button85.Enabled = False
        Me.Button85.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button85.Location = New System.Drawing.Point(458, 174)
        Me.Button85.Name = "Button85"
        Me.Button85.Size = New System.Drawing.Size(27, 20)
        Me.Button85.TabIndex = 22
        Me.Button85.TabStop = False
        Me.Button85.Text = "..."
        Me.Button85.UseVisualStyleBackColor = True
        '
        'rbsr_src9
        '
        Me.rbsr_src9.ContextMenuStrip = Me.cxmenu
        Me.rbsr_src9.Cursor = System.Windows.Forms.Cursors.Default
        Me.rbsr_src9.Enabled = False
        Me.rbsr_src9.Location = New System.Drawing.Point(202, 200)
        Me.rbsr_src9.Name = "rbsr_src9"
        Me.rbsr_src9.ReadOnly = True
        Me.rbsr_src9.Size = New System.Drawing.Size(240, 20)
        Me.rbsr_src9.TabIndex = 19
        '
        'lbsr_src9
        '
        Me.lbsr_src9.ContextMenuStrip = Me.cxmenu
        Me.lbsr_src9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbsr_src9.Enabled = False
        Me.lbsr_src9.Location = New System.Drawing.Point(202, 174)
        Me.lbsr_src9.Name = "lbsr_src9"
        Me.lbsr_src9.ReadOnly = True
        Me.lbsr_src9.Size = New System.Drawing.Size(240, 20)
        Me.lbsr_src9.TabIndex = 18
        '
        'Button86
        '
        Me.Button86.Location = New System.Drawing.Point(458, 148)
        Me.Button86.Name = "Button86"
        Me.Button86.Size = New System.Drawing.Size(27, 20)
        Me.Button86.TabIndex = 17
        Me.Button86.TabStop = False
        Me.Button86.Text = "..."
        Me.Button86.UseVisualStyleBackColor = True
        '
        'Button87
        '
        Me.Button87.Location = New System.Drawing.Point(458, 122)
        Me.Button87.Name = "Button87"
        Me.Button87.Size = New System.Drawing.Size(27, 20)
        Me.Button87.TabIndex = 16
        Me.Button87.TabStop = False
        Me.Button87.Text = "..."
        Me.Button87.UseVisualStyleBackColor = True
        '
        'Button88
        '
        Me.Button88.Location = New System.Drawing.Point(458, 97)
        Me.Button88.Name = "Button88"
        Me.Button88.Size = New System.Drawing.Size(27, 20)
        Me.Button88.TabIndex = 15
        Me.Button88.TabStop = False
        Me.Button88.Text = "..."
        Me.Button88.UseVisualStyleBackColor = True
        '
        'Button89
        '
        Me.Button89.Location = New System.Drawing.Point(458, 71)
        Me.Button89.Name = "Button89"
        Me.Button89.Size = New System.Drawing.Size(27, 20)
        Me.Button89.TabIndex = 14
        Me.Button89.TabStop = False
        Me.Button89.Text = "..."
        Me.Button89.UseVisualStyleBackColor = True
        '
        'Button90
        '
        Me.Button90.Location = New System.Drawing.Point(458, 45)
        Me.Button90.Name = "Button90"
        Me.Button90.Size = New System.Drawing.Size(27, 20)
        Me.Button90.TabIndex = 13
        Me.Button90.TabStop = False
        Me.Button90.Text = "..."
        Me.Button90.UseVisualStyleBackColor = True
        '
        'Button91
        '
        Me.Button91.Location = New System.Drawing.Point(458, 19)
        Me.Button91.Name = "Button91"
        Me.Button91.Size = New System.Drawing.Size(27, 20)
        Me.Button91.TabIndex = 12
        Me.Button91.TabStop = False
        Me.Button91.Text = "..."
        Me.Button91.UseVisualStyleBackColor = True
        '
        'rsr_src9
        '
        Me.rsr_src9.ContextMenuStrip = Me.cxmenu
        Me.rsr_src9.Cursor = System.Windows.Forms.Cursors.Default
        Me.rsr_src9.Location = New System.Drawing.Point(202, 148)
        Me.rsr_src9.Name = "rsr_src9"
        Me.rsr_src9.ReadOnly = True
        Me.rsr_src9.Size = New System.Drawing.Size(240, 20)
        Me.rsr_src9.TabIndex = 6
        '
        'lsr_src9
        '
        Me.lsr_src9.ContextMenuStrip = Me.cxmenu
        Me.lsr_src9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lsr_src9.Location = New System.Drawing.Point(202, 122)
        Me.lsr_src9.Name = "lsr_src9"
        Me.lsr_src9.ReadOnly = True
        Me.lsr_src9.Size = New System.Drawing.Size(240, 20)
        Me.lsr_src9.TabIndex = 5
        '
        'lfe_src9
        '
        Me.lfe_src9.ContextMenuStrip = Me.cxmenu
        Me.lfe_src9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lfe_src9.Location = New System.Drawing.Point(202, 97)
        Me.lfe_src9.Name = "lfe_src9"
        Me.lfe_src9.ReadOnly = True
        Me.lfe_src9.Size = New System.Drawing.Size(240, 20)
        Me.lfe_src9.TabIndex = 4
        '
        'c_src9
        '
        Me.c_src9.ContextMenuStrip = Me.cxmenu
        Me.c_src9.Cursor = System.Windows.Forms.Cursors.Default
        Me.c_src9.Location = New System.Drawing.Point(202, 71)
        Me.c_src9.Name = "c_src9"
        Me.c_src9.ReadOnly = True
        Me.c_src9.Size = New System.Drawing.Size(240, 20)
        Me.c_src9.TabIndex = 3
        '
        'r_src9
        '
        Me.r_src9.ContextMenuStrip = Me.cxmenu
        Me.r_src9.Cursor = System.Windows.Forms.Cursors.Default
        Me.r_src9.Location = New System.Drawing.Point(202, 45)
        Me.r_src9.Name = "r_src9"
        Me.r_src9.ReadOnly = True
        Me.r_src9.Size = New System.Drawing.Size(240, 20)
        Me.r_src9.TabIndex = 2
        '
        'l_src9
        '
        Me.l_src9.ContextMenuStrip = Me.cxmenu
        Me.l_src9.Cursor = System.Windows.Forms.Cursors.Default
        Me.l_src9.Location = New System.Drawing.Point(202, 19)
        Me.l_src9.Name = "l_src9"
        Me.l_src9.ReadOnly = True
        Me.l_src9.Size = New System.Drawing.Size(240, 20)
        Me.l_src9.TabIndex = 1
        '
        'reel9aktiv
        '
        Me.reel9aktiv.AutoSize = True
        Me.reel9aktiv.Enabled = False
        Me.reel9aktiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reel9aktiv.Location = New System.Drawing.Point(3, 6)
        Me.reel9aktiv.Name = "reel9aktiv"
        Me.reel9aktiv.Size = New System.Drawing.Size(55, 17)
        Me.reel9aktiv.TabIndex = 7
        Me.reel9aktiv.Text = "Aktiv"
        Me.reel9aktiv.UseVisualStyleBackColor = True
        '
        'mpeg2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(550, 802)
        Me.Controls.Add(Me.tab1)
        Me.Controls.Add(Me.Label_schritt)
        Me.Controls.Add(Me.step_dis)
        Me.Controls.Add(Me.enc_box)
        Me.Controls.Add(Me.Label17_mpg)
        Me.Controls.Add(Me.cmd_cancel)
        Me.Controls.Add(Me.cmd_start)
        Me.Controls.Add(Me.out_box)
        Me.Controls.Add(Me.Playlist_box)
        Me.Controls.Add(Me.Label2_mpg)
        Me.Controls.Add(Me.Label1_mpg)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(566, 840)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(566, 840)
        Me.Name = "mpeg2"
        Me.Text = "MPEG2 DCP"
        Me.enc_box.ResumeLayout(False)
        Me.enc_box.PerformLayout()
        Me.out_box.ResumeLayout(False)
        Me.out_box.PerformLayout()
        Me.Playlist_box.ResumeLayout(False)
        Me.Playlist_box.PerformLayout()
        Me.cxmenu.ResumeLayout(False)
        Me.tab1.ResumeLayout(False)
        Me.ReelTab1.ResumeLayout(False)
        Me.Bild_box.ResumeLayout(False)
        Me.Bild_box.PerformLayout()
        CType(Me.pic_src_chk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Ton_box.ResumeLayout(False)
        Me.Ton_box.PerformLayout()
        CType(Me.rbsr_src_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbsr_src_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rsr_src_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lsr_src_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lfe_src_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c_src_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.r_src_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.l_src_chk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ReelTab2.ResumeLayout(False)
        Me.ReelTab2.PerformLayout()
        Me.Bild_box2.ResumeLayout(False)
        Me.Bild_box2.PerformLayout()
        CType(Me.pic_src2_chk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Ton_box2.ResumeLayout(False)
        Me.Ton_box2.PerformLayout()
        CType(Me.rbsr_src2_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbsr_src2_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rsr_src2_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lsr_src2_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lfe_src2_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c_src2_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.r_src2_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.l_src2_chk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ReelTab3.ResumeLayout(False)
        Me.ReelTab3.PerformLayout()
        Me.Bild_box3.ResumeLayout(False)
        Me.Bild_box3.PerformLayout()
        CType(Me.pic_src3_chk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Ton_box3.ResumeLayout(False)
        Me.Ton_box3.PerformLayout()
        CType(Me.rbsr_src3_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbsr_src3_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rsr_src3_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lsr_src3_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lfe_src3_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c_src3_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.r_src3_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.l_src3_chk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ReelTab4.ResumeLayout(False)
        Me.ReelTab4.PerformLayout()
        Me.Bild_box4.ResumeLayout(False)
        Me.Bild_box4.PerformLayout()
        CType(Me.pic_src4_chk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Ton_box4.ResumeLayout(False)
        Me.Ton_box4.PerformLayout()
        CType(Me.rbsr_src4_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbsr_src4_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rsr_src4_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lsr_src4_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lfe_src4_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c_src4_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.r_src4_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.l_src4_chk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ReelTab5.ResumeLayout(False)
        Me.ReelTab5.PerformLayout()
        Me.Bild_box5.ResumeLayout(False)
        Me.Bild_box5.PerformLayout()
        CType(Me.pic_src5_chk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Ton_box5.ResumeLayout(False)
        Me.Ton_box5.PerformLayout()
        CType(Me.rbsr_src5_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbsr_src5_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rsr_src5_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lsr_src5_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lfe_src5_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c_src5_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.r_src5_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.l_src5_chk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ReelTab6.ResumeLayout(False)
        Me.ReelTab6.PerformLayout()
        Me.Bild_box6.ResumeLayout(False)
        Me.Bild_box6.PerformLayout()
        CType(Me.pic_src6_chk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Ton_box6.ResumeLayout(False)
        Me.Ton_box6.PerformLayout()
        CType(Me.rbsr_src6_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbsr_src6_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rsr_src6_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lsr_src6_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lfe_src6_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c_src6_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.r_src6_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.l_src6_chk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ReelTab7.ResumeLayout(False)
        Me.ReelTab7.PerformLayout()
        Me.Bild_box7.ResumeLayout(False)
        Me.Bild_box7.PerformLayout()
        CType(Me.pic_src7_chk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Ton_box7.ResumeLayout(False)
        Me.Ton_box7.PerformLayout()
        CType(Me.rbsr_src7_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbsr_src7_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rsr_src7_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lsr_src7_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lfe_src7_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c_src7_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.r_src7_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.l_src7_chk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ReelTab8.ResumeLayout(False)
        Me.ReelTab8.PerformLayout()
        Me.Bild_box8.ResumeLayout(False)
        Me.Bild_box8.PerformLayout()
        CType(Me.pic_src8_chk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Ton_box8.ResumeLayout(False)
        Me.Ton_box8.PerformLayout()
        CType(Me.rbsr_src8_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbsr_src8_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rsr_src8_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lsr_src8_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lfe_src8_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c_src8_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.r_src8_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.l_src8_chk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ReelTab9.ResumeLayout(False)
        Me.ReelTab9.PerformLayout()
        Me.Bild_box9.ResumeLayout(False)
        Me.Bild_box9.PerformLayout()
        CType(Me.pic_src9_chk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Ton_box9.ResumeLayout(False)
        Me.Ton_box9.PerformLayout()
        CType(Me.rbsr_src9_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbsr_src9_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rsr_src9_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lsr_src9_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lfe_src9_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c_src9_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.r_src9_chk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.l_src9_chk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
