Partial Class _2dfilm
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'label_pic_dir3
        '
        Me.label_pic_dir3.AutoSize = True
        Me.label_pic_dir3.Location = New System.Drawing.Point(12, 22)
        Me.label_pic_dir3.Name = "label_pic_dir3"
        Me.label_pic_dir3.Size = New System.Drawing.Size(97, 13)
        Me.label_pic_dir3.TabIndex = 1
        Me.label_pic_dir3.Text = "Bild Verzeichnis"
        '
        'pic_src3
        '
        Me.pic_src3.ContextMenuStrip = Me.cxmenu
        Me.pic_src3.Cursor = System.Windows.Forms.Cursors.Default
        Me.pic_src3.Location = New System.Drawing.Point(121, 19)
        Me.pic_src3.Name = "pic_src3"
        Me.pic_src3.ReadOnly = True
        Me.pic_src3.Size = New System.Drawing.Size(321, 20)
        Me.pic_src3.TabIndex = 0
        '
        'Ton_box3
        '
        Me.Ton_box3.Controls.Add(Me.snd_duration3)
        Me.Ton_box3.Controls.Add(Me.snd_start3)
        Me.Ton_box3.Controls.Add(Me.Label_snd_duration3)
        Me.Ton_box3.Controls.Add(Me.Label_snd_start3)
        Me.Ton_box3.Controls.Add(Me.rbsr_src3_chk)
        Me.Ton_box3.Controls.Add(Me.lbsr_src3_chk)
        Me.Ton_box3.Controls.Add(Me.rsr_src3_chk)
        Me.Ton_box3.Controls.Add(Me.lsr_src3_chk)
        Me.Ton_box3.Controls.Add(Me.lfe_src3_chk)
        Me.Ton_box3.Controls.Add(Me.c_src3_chk)
        Me.Ton_box3.Controls.Add(Me.r_src3_chk)
        Me.Ton_box3.Controls.Add(Me.l_src3_chk)
        Me.Ton_box3.Controls.Add(Me.t_rbsr3)
        Me.Ton_box3.Controls.Add(Me.t_lbsr3)
        Me.Ton_box3.Controls.Add(Me.t_rsr3)
        Me.Ton_box3.Controls.Add(Me.t_lsr3)
        Me.Ton_box3.Controls.Add(Me.t_lfe3)
        Me.Ton_box3.Controls.Add(Me.t_center3)
        Me.Ton_box3.Controls.Add(Me.t_right3)
        Me.Ton_box3.Controls.Add(Me.t_left3)
        Me.Ton_box3.Controls.Add(Me.Button24)
        Me.Ton_box3.Controls.Add(Me.Button25)
        Me.Ton_box3.Controls.Add(Me.rbsr_src3)
        Me.Ton_box3.Controls.Add(Me.lbsr_src3)
        Me.Ton_box3.Controls.Add(Me.Button26)
        Me.Ton_box3.Controls.Add(Me.Button27)
        Me.Ton_box3.Controls.Add(Me.Button28)
        Me.Ton_box3.Controls.Add(Me.Button29)
        Me.Ton_box3.Controls.Add(Me.Button30)
        Me.Ton_box3.Controls.Add(Me.Button31)
        Me.Ton_box3.Controls.Add(Me.rsr_src3)
        Me.Ton_box3.Controls.Add(Me.lsr_src3)
        Me.Ton_box3.Controls.Add(Me.lfe_src3)
        Me.Ton_box3.Controls.Add(Me.c_src3)
        Me.Ton_box3.Controls.Add(Me.r_src3)
        Me.Ton_box3.Controls.Add(Me.l_src3)
        Me.Ton_box3.Enabled = False
        Me.Ton_box3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Ton_box3.Location = New System.Drawing.Point(3, 134)
        Me.Ton_box3.Name = "Ton_box3"
        Me.Ton_box3.Size = New System.Drawing.Size(514, 272)
        Me.Ton_box3.TabIndex = 9
        Me.Ton_box3.TabStop = False
        Me.Ton_box3.Text = "Ton"
        '
        'snd_duration3
        '
        Me.snd_duration3.Location = New System.Drawing.Point(391, 246)
        Me.snd_duration3.Name = "snd_duration3"
        Me.snd_duration3.Size = New System.Drawing.Size(51, 20)
        Me.snd_duration3.TabIndex = 53
        Me.snd_duration3.TabStop = False
        '
        'snd_start3
        '
        Me.snd_start3.Location = New System.Drawing.Point(241, 246)
        Me.snd_start3.Name = "snd_start3"
        Me.snd_start3.Size = New System.Drawing.Size(51, 20)
        Me.snd_start3.TabIndex = 52
        Me.snd_start3.TabStop = False
        '
        'Label_snd_duration3
        '
        Me.Label_snd_duration3.AutoSize = True
        Me.Label_snd_duration3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label_snd_duration3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_snd_duration3.Location = New System.Drawing.Point(323, 249)
        Me.Label_snd_duration3.MinimumSize = New System.Drawing.Size(70, 13)
        Me.Label_snd_duration3.Name = "Label_snd_duration3"
        Me.Label_snd_duration3.Size = New System.Drawing.Size(70, 13)
        Me.Label_snd_duration3.TabIndex = 55
        Me.Label_snd_duration3.Text = "Dauer:"
        Me.Label_snd_duration3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_snd_start3
        '
        Me.Label_snd_start3.AutoSize = True
        Me.Label_snd_start3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label_snd_start3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_snd_start3.Location = New System.Drawing.Point(173, 249)
        Me.Label_snd_start3.MinimumSize = New System.Drawing.Size(70, 13)
        Me.Label_snd_start3.Name = "Label_snd_start3"
        Me.Label_snd_start3.Size = New System.Drawing.Size(70, 13)
        Me.Label_snd_start3.TabIndex = 54
        Me.Label_snd_start3.Text = "Startframe:"
        Me.Label_snd_start3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rbsr_src3_chk
        '
        Me.rbsr_src3_chk.Location = New System.Drawing.Point(491, 203)
        Me.rbsr_src3_chk.Name = "rbsr_src3_chk"
        Me.rbsr_src3_chk.Size = New System.Drawing.Size(15, 15)
        Me.rbsr_src3_chk.TabIndex = 51
        Me.rbsr_src3_chk.TabStop = False
        '
        'lbsr_src3_chk
        '
        Me.lbsr_src3_chk.Location = New System.Drawing.Point(491, 177)
        Me.lbsr_src3_chk.Name = "lbsr_src3_chk"
        Me.lbsr_src3_chk.Size = New System.Drawing.Size(15, 15)
        Me.lbsr_src3_chk.TabIndex = 50
        Me.lbsr_src3_chk.TabStop = False
        '
        'rsr_src3_chk
        '
        Me.rsr_src3_chk.Location = New System.Drawing.Point(491, 151)
        Me.rsr_src3_chk.Name = "rsr_src3_chk"
        Me.rsr_src3_chk.Size = New System.Drawing.Size(15, 15)
        Me.rsr_src3_chk.TabIndex = 49
        Me.rsr_src3_chk.TabStop = False
        '
        'lsr_src3_chk
        '
        Me.lsr_src3_chk.Location = New System.Drawing.Point(491, 125)
        Me.lsr_src3_chk.Name = "lsr_src3_chk"
        Me.lsr_src3_chk.Size = New System.Drawing.Size(15, 15)
        Me.lsr_src3_chk.TabIndex = 48
        Me.lsr_src3_chk.TabStop = False
        '
        'lfe_src3_chk
        '
        Me.lfe_src3_chk.Location = New System.Drawing.Point(491, 100)
        Me.lfe_src3_chk.Name = "lfe_src3_chk"
        Me.lfe_src3_chk.Size = New System.Drawing.Size(15, 15)
        Me.lfe_src3_chk.TabIndex = 47
        Me.lfe_src3_chk.TabStop = False
        '
        'c_src3_chk
        '
        Me.c_src3_chk.Location = New System.Drawing.Point(491, 74)
        Me.c_src3_chk.Name = "c_src3_chk"
        Me.c_src3_chk.Size = New System.Drawing.Size(15, 15)
        Me.c_src3_chk.TabIndex = 46
        Me.c_src3_chk.TabStop = False
        '
        'r_src3_chk
        '
        Me.r_src3_chk.Location = New System.Drawing.Point(491, 48)
        Me.r_src3_chk.Name = "r_src3_chk"
        Me.r_src3_chk.Size = New System.Drawing.Size(15, 15)
        Me.r_src3_chk.TabIndex = 45
        Me.r_src3_chk.TabStop = False
        '
        'l_src3_chk
        '
        Me.l_src3_chk.Location = New System.Drawing.Point(491, 22)
        Me.l_src3_chk.Name = "l_src3_chk"
        Me.l_src3_chk.Size = New System.Drawing.Size(15, 15)
        Me.l_src3_chk.TabIndex = 44
        Me.l_src3_chk.TabStop = False
        '
        't_rbsr3
        '
        Me.t_rbsr3.AutoSize = True
        Me.t_rbsr3.Enabled = False
        Me.t_rbsr3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.t_rbsr3.Location = New System.Drawing.Point(12, 203)
        Me.t_rbsr3.Name = "t_rbsr3"
        Me.t_rbsr3.Size = New System.Drawing.Size(107, 13)
        Me.t_rbsr3.TabIndex = 35
        Me.t_rbsr3.Text = "Rechts hinten SR"
        '
        't_lbsr3
        '
        Me.t_lbsr3.AutoSize = True
        Me.t_lbsr3.Enabled = False
        Me.t_lbsr3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.t_lbsr3.Location = New System.Drawing.Point(12, 177)
        Me.t_lbsr3.Name = "t_lbsr3"
        Me.t_lbsr3.Size = New System.Drawing.Size(97, 13)
        Me.t_lbsr3.TabIndex = 34
        Me.t_lbsr3.Text = "Links hinten SR"
        '
        't_rsr3
        '
        Me.t_rsr3.AutoSize = True
        Me.t_rsr3.Location = New System.Drawing.Point(12, 151)
        Me.t_rsr3.Name = "t_rsr3"
        Me.t_rsr3.Size = New System.Drawing.Size(68, 13)
        Me.t_rsr3.TabIndex = 33
        Me.t_rsr3.Text = "Rechts SR"
        '
        't_lsr3
        '
        Me.t_lsr3.AutoSize = True
        Me.t_lsr3.Location = New System.Drawing.Point(12, 125)
        Me.t_lsr3.Name = "t_lsr3"
        Me.t_lsr3.Size = New System.Drawing.Size(58, 13)
        Me.t_lsr3.TabIndex = 32
        Me.t_lsr3.Text = "Links SR"
        '
        't_lfe3
        '
        Me.t_lfe3.AutoSize = True
        Me.t_lfe3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_lfe3.Location = New System.Drawing.Point(12, 100)
        Me.t_lfe3.Name = "t_lfe3"
        Me.t_lfe3.Size = New System.Drawing.Size(185, 13)
        Me.t_lfe3.TabIndex = 31
        Me.t_lfe3.Text = "LFE      | Left B SR+Right B SR"
        '
        't_center3
        '
        Me.t_center3.AutoSize = True
        Me.t_center3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_center3.Location = New System.Drawing.Point(12, 74)
        Me.t_center3.Name = "t_center3"
        Me.t_center3.Size = New System.Drawing.Size(181, 13)
        Me.t_center3.TabIndex = 30
        Me.t_center3.Text = "Mitte     | Links SR+Rechts SR"
        '
        't_right3
        '
        Me.t_right3.AutoSize = True
        Me.t_right3.Location = New System.Drawing.Point(12, 48)
        Me.t_right3.Name = "t_right3"
        Me.t_right3.Size = New System.Drawing.Size(119, 13)
        Me.t_right3.TabIndex = 29
        Me.t_right3.Text = "Rechts  | Mitte+LFE"
        '
        't_left3
        '
        Me.t_left3.AutoSize = True
        Me.t_left3.Location = New System.Drawing.Point(12, 22)
        Me.t_left3.Name = "t_left3"
        Me.t_left3.Size = New System.Drawing.Size(187, 13)
        Me.t_left3.TabIndex = 28
        Me.t_left3.Text = "Links    | Links+Rechts | Mehrk."
        '
        'Button24
        '
        Me.Button24.Enabled = False
        Me.Button24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button24.Location = New System.Drawing.Point(458, 200)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(27, 20)
        Me.Button24.TabIndex = 23
        Me.Button24.TabStop = False
        Me.Button24.Text = "..."
        Me.Button24.UseVisualStyleBackColor = True
        '
        'Button25
        '
        Me.Button25.Enabled = False
        Me.Button25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button25.Location = New System.Drawing.Point(458, 174)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(27, 20)
        Me.Button25.TabIndex = 22
        Me.Button25.TabStop = False
        Me.Button25.Text = "..."
        Me.Button25.UseVisualStyleBackColor = True
        '
        'rbsr_src3
        '
        Me.rbsr_src3.ContextMenuStrip = Me.cxmenu
        Me.rbsr_src3.Cursor = System.Windows.Forms.Cursors.Default
        Me.rbsr_src3.Enabled = False
        Me.rbsr_src3.Location = New System.Drawing.Point(202, 200)
        Me.rbsr_src3.Name = "rbsr_src3"
        Me.rbsr_src3.ReadOnly = True
        Me.rbsr_src3.Size = New System.Drawing.Size(240, 20)
        Me.rbsr_src3.TabIndex = 19
        '
        'lbsr_src3
        '
        Me.lbsr_src3.ContextMenuStrip = Me.cxmenu
        Me.lbsr_src3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbsr_src3.Enabled = False
        Me.lbsr_src3.Location = New System.Drawing.Point(202, 174)
        Me.lbsr_src3.Name = "lbsr_src3"
        Me.lbsr_src3.ReadOnly = True
        Me.lbsr_src3.Size = New System.Drawing.Size(240, 20)
        Me.lbsr_src3.TabIndex = 18
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(458, 148)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(27, 20)
        Me.Button26.TabIndex = 17
        Me.Button26.TabStop = False
        Me.Button26.Text = "..."
        Me.Button26.UseVisualStyleBackColor = True
        '
        'Button27
        '
        Me.Button27.Location = New System.Drawing.Point(458, 122)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(27, 20)
        Me.Button27.TabIndex = 16
        Me.Button27.TabStop = False
        Me.Button27.Text = "..."
        Me.Button27.UseVisualStyleBackColor = True
        '
        'Button28
        '
        Me.Button28.Location = New System.Drawing.Point(458, 97)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(27, 20)
        Me.Button28.TabIndex = 15
        Me.Button28.TabStop = False
        Me.Button28.Text = "..."
        Me.Button28.UseVisualStyleBackColor = True
        '
        'Button29
        '
        Me.Button29.Location = New System.Drawing.Point(458, 71)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(27, 20)
        Me.Button29.TabIndex = 14
        Me.Button29.TabStop = False
        Me.Button29.Text = "..."
        Me.Button29.UseVisualStyleBackColor = True
        '
        'Button30
        '
        Me.Button30.Location = New System.Drawing.Point(458, 45)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(27, 20)
        Me.Button30.TabIndex = 13
        Me.Button30.TabStop = False
        Me.Button30.Text = "..."
        Me.Button30.UseVisualStyleBackColor = True
        '
        'Button31
        '
        Me.Button31.Location = New System.Drawing.Point(458, 19)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(27, 20)
        Me.Button31.TabIndex = 12
        Me.Button31.TabStop = False
        Me.Button31.Text = "..."
        Me.Button31.UseVisualStyleBackColor = True
        '
        'rsr_src3
        '
        Me.rsr_src3.ContextMenuStrip = Me.cxmenu
        Me.rsr_src3.Cursor = System.Windows.Forms.Cursors.Default
        Me.rsr_src3.Location = New System.Drawing.Point(202, 148)
        Me.rsr_src3.Name = "rsr_src3"
        Me.rsr_src3.ReadOnly = True
        Me.rsr_src3.Size = New System.Drawing.Size(240, 20)
        Me.rsr_src3.TabIndex = 6
        '
        'lsr_src3
        '
        Me.lsr_src3.ContextMenuStrip = Me.cxmenu
        Me.lsr_src3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lsr_src3.Location = New System.Drawing.Point(202, 122)
        Me.lsr_src3.Name = "lsr_src3"
        Me.lsr_src3.ReadOnly = True
        Me.lsr_src3.Size = New System.Drawing.Size(240, 20)
        Me.lsr_src3.TabIndex = 5
        '
        'lfe_src3
        '
        Me.lfe_src3.ContextMenuStrip = Me.cxmenu
        Me.lfe_src3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lfe_src3.Location = New System.Drawing.Point(202, 97)
        Me.lfe_src3.Name = "lfe_src3"
        Me.lfe_src3.ReadOnly = True
        Me.lfe_src3.Size = New System.Drawing.Size(240, 20)
        Me.lfe_src3.TabIndex = 4
        '
        'c_src3
        '
        Me.c_src3.ContextMenuStrip = Me.cxmenu
        Me.c_src3.Cursor = System.Windows.Forms.Cursors.Default
        Me.c_src3.Location = New System.Drawing.Point(202, 71)
        Me.c_src3.Name = "c_src3"
        Me.c_src3.ReadOnly = True
        Me.c_src3.Size = New System.Drawing.Size(240, 20)
        Me.c_src3.TabIndex = 3
        '
        'r_src3
        '
        Me.r_src3.ContextMenuStrip = Me.cxmenu
        Me.r_src3.Cursor = System.Windows.Forms.Cursors.Default
        Me.r_src3.Location = New System.Drawing.Point(202, 45)
        Me.r_src3.Name = "r_src3"
        Me.r_src3.ReadOnly = True
        Me.r_src3.Size = New System.Drawing.Size(240, 20)
        Me.r_src3.TabIndex = 2
        '
        'l_src3
        '
        Me.l_src3.ContextMenuStrip = Me.cxmenu
        Me.l_src3.Cursor = System.Windows.Forms.Cursors.Default
        Me.l_src3.Location = New System.Drawing.Point(202, 19)
        Me.l_src3.Name = "l_src3"
        Me.l_src3.ReadOnly = True
        Me.l_src3.Size = New System.Drawing.Size(240, 20)
        Me.l_src3.TabIndex = 1
        '
        'reel3aktiv
        '
        Me.reel3aktiv.AutoSize = True
        Me.reel3aktiv.Enabled = False
        Me.reel3aktiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reel3aktiv.Location = New System.Drawing.Point(3, 6)
        Me.reel3aktiv.Name = "reel3aktiv"
        Me.reel3aktiv.Size = New System.Drawing.Size(55, 17)
        Me.reel3aktiv.TabIndex = 7
        Me.reel3aktiv.Text = "Aktiv"
        Me.reel3aktiv.UseVisualStyleBackColor = True
        '
        'ReelTab4
        '
        Me.ReelTab4.Controls.Add(Me.Bild_box4)
        Me.ReelTab4.Controls.Add(Me.Ton_box4)
        Me.ReelTab4.Controls.Add(Me.reel4aktiv)
        Me.ReelTab4.Location = New System.Drawing.Point(4, 19)
        Me.ReelTab4.Name = "ReelTab4"
        Me.ReelTab4.Size = New System.Drawing.Size(520, 407)
        Me.ReelTab4.TabIndex = 3
        Me.ReelTab4.Text = "Reel 4"
        Me.ReelTab4.UseVisualStyleBackColor = True
        '
        'Bild_box4
        '
        Me.Bild_box4.Controls.Add(Me.pic_duration4)
        Me.Bild_box4.Controls.Add(Me.pic_start4)
        Me.Bild_box4.Controls.Add(Me.label_pic_start4)
        Me.Bild_box4.Controls.Add(Me.label_pic_duration4)
        Me.Bild_box4.Controls.Add(Me.sub_src4_chk)
        Me.Bild_box4.Controls.Add(Me.pic_src4_chk)
        Me.Bild_box4.Controls.Add(Me.Button32)
        Me.Bild_box4.Controls.Add(Me.Labelsubtitel4)
        Me.Bild_box4.Controls.Add(Me.sub_src4)
        Me.Bild_box4.Controls.Add(Me.Button33)
        Me.Bild_box4.Controls.Add(Me.label_pic_dir4)
        Me.Bild_box4.Controls.Add(Me.pic_src4)
        Me.Bild_box4.Enabled = False
        Me.Bild_box4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Bild_box4.Location = New System.Drawing.Point(3, 32)
        Me.Bild_box4.Name = "Bild_box4"
        Me.Bild_box4.Size = New System.Drawing.Size(514, 102)
        Me.Bild_box4.TabIndex = 8
        Me.Bild_box4.TabStop = False
        Me.Bild_box4.Text = "Bild"
        '
        'pic_duration4
        '
        Me.pic_duration4.Location = New System.Drawing.Point(391, 45)
        Me.pic_duration4.MaxLength = 6
        Me.pic_duration4.Name = "pic_duration4"
        Me.pic_duration4.Size = New System.Drawing.Size(51, 20)
        Me.pic_duration4.TabIndex = 39
        Me.pic_duration4.TabStop = False
        '
        'pic_start4
        '
        Me.pic_start4.Location = New System.Drawing.Point(241, 45)
        Me.pic_start4.MaxLength = 6
        Me.pic_start4.Name = "pic_start4"
        Me.pic_start4.Size = New System.Drawing.Size(51, 20)
        Me.pic_start4.TabIndex = 38
        Me.pic_start4.TabStop = False
        '
        'label_pic_start4
        '
        Me.label_pic_start4.AutoSize = True
        Me.label_pic_start4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.label_pic_start4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label_pic_start4.Location = New System.Drawing.Point(173, 48)
        Me.label_pic_start4.MinimumSize = New System.Drawing.Size(70, 13)
        Me.label_pic_start4.Name = "label_pic_start4"
        Me.label_pic_start4.Size = New System.Drawing.Size(70, 13)
        Me.label_pic_start4.TabIndex = 40
        Me.label_pic_start4.Text = "Startframe:"
        Me.label_pic_start4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'label_pic_duration4
        '
        Me.label_pic_duration4.AutoSize = True
        Me.label_pic_duration4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.label_pic_duration4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label_pic_duration4.Location = New System.Drawing.Point(323, 48)
        Me.label_pic_duration4.MinimumSize = New System.Drawing.Size(70, 13)
        Me.label_pic_duration4.Name = "label_pic_duration4"
        Me.label_pic_duration4.Size = New System.Drawing.Size(70, 13)
        Me.label_pic_duration4.TabIndex = 41
        Me.label_pic_duration4.Text = "Dauer:"
        Me.label_pic_duration4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'sub_src4_chk
        '
        Me.sub_src4_chk.Location = New System.Drawing.Point(491, 75)
        Me.sub_src4_chk.Name = "sub_src4_chk"
        Me.sub_src4_chk.Size = New System.Drawing.Size(15, 15)
        Me.sub_src4_chk.TabIndex = 12
        Me.sub_src4_chk.TabStop = False
        '
        'pic_src4_chk
        '
        Me.pic_src4_chk.Location = New System.Drawing.Point(491, 22)
        Me.pic_src4_chk.Name = "pic_src4_chk"
        Me.pic_src4_chk.Size = New System.Drawing.Size(15, 15)
        Me.pic_src4_chk.TabIndex = 11
        Me.pic_src4_chk.TabStop = False
        '
        'Button32
        '
        Me.Button32.Enabled = False
        Me.Button32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button32.Location = New System.Drawing.Point(458, 73)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(27, 19)
        Me.Button32.TabIndex = 7
        Me.Button32.TabStop = False
        Me.Button32.Text = "..."
        Me.Button32.UseVisualStyleBackColor = True
        '
        'Labelsubtitel4
        '
        Me.Labelsubtitel4.AutoSize = True
        Me.Labelsubtitel4.Enabled = False
        Me.Labelsubtitel4.Location = New System.Drawing.Point(12, 75)
        Me.Labelsubtitel4.Name = "Labelsubtitel4"
        Me.Labelsubtitel4.Size = New System.Drawing.Size(59, 13)
        Me.Labelsubtitel4.TabIndex = 6
        Me.Labelsubtitel4.Text = "Untertitel"
        '
        'sub_src4
        '
        Me.sub_src4.ContextMenuStrip = Me.cxmenu
        Me.sub_src4.Cursor = System.Windows.Forms.Cursors.Default
        Me.sub_src4.Enabled = False
        Me.sub_src4.Location = New System.Drawing.Point(121, 72)
        Me.sub_src4.Name = "sub_src4"
        Me.sub_src4.ReadOnly = True
        Me.sub_src4.Size = New System.Drawing.Size(321, 20)
        Me.sub_src4.TabIndex = 5
        '
        'Button33
        '
        Me.Button33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button33.Location = New System.Drawing.Point(458, 20)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(27, 19)
        Me.Button33.TabIndex = 2
        Me.Button33.TabStop = False
        Me.Button33.Text = "..."
        Me.Button33.UseVisualStyleBackColor = True
        '
        'label_pic_dir4
        '
        Me.label_pic_dir4.AutoSize = True
        Me.label_pic_dir4.Location = New System.Drawing.Point(12, 22)
        Me.label_pic_dir4.Name = "label_pic_dir4"
        Me.label_pic_dir4.Size = New System.Drawing.Size(97, 13)
        Me.label_pic_dir4.TabIndex = 1
        Me.label_pic_dir4.Text = "Bild Verzeichnis"
        '
        'pic_src4
        '
        Me.pic_src4.ContextMenuStrip = Me.cxmenu
        Me.pic_src4.Cursor = System.Windows.Forms.Cursors.Default
        Me.pic_src4.Location = New System.Drawing.Point(121, 19)
        Me.pic_src4.Name = "pic_src4"
        Me.pic_src4.ReadOnly = True
        Me.pic_src4.Size = New System.Drawing.Size(321, 20)
        Me.pic_src4.TabIndex = 0
        '
        'Ton_box4
        '
        Me.Ton_box4.Controls.Add(Me.snd_duration4)
        Me.Ton_box4.Controls.Add(Me.snd_start4)
        Me.Ton_box4.Controls.Add(Me.Label_snd_duration4)
        Me.Ton_box4.Controls.Add(Me.Label_snd_start4)
        Me.Ton_box4.Controls.Add(Me.rbsr_src4_chk)
        Me.Ton_box4.Controls.Add(Me.lbsr_src4_chk)
        Me.Ton_box4.Controls.Add(Me.rsr_src4_chk)
        Me.Ton_box4.Controls.Add(Me.lsr_src4_chk)
        Me.Ton_box4.Controls.Add(Me.lfe_src4_chk)
        Me.Ton_box4.Controls.Add(Me.c_src4_chk)
        Me.Ton_box4.Controls.Add(Me.r_src4_chk)
        Me.Ton_box4.Controls.Add(Me.l_src4_chk)
        Me.Ton_box4.Controls.Add(Me.t_rbsr4)
        Me.Ton_box4.Controls.Add(Me.t_lbsr4)
        Me.Ton_box4.Controls.Add(Me.t_rsr4)
        Me.Ton_box4.Controls.Add(Me.t_lsr4)
        Me.Ton_box4.Controls.Add(Me.t_lfe4)
        Me.Ton_box4.Controls.Add(Me.t_center4)
        Me.Ton_box4.Controls.Add(Me.t_right4)
        Me.Ton_box4.Controls.Add(Me.t_left4)
        Me.Ton_box4.Controls.Add(Me.Button34)
        Me.Ton_box4.Controls.Add(Me.Button35)
        Me.Ton_box4.Controls.Add(Me.rbsr_src4)
        Me.Ton_box4.Controls.Add(Me.lbsr_src4)
        Me.Ton_box4.Controls.Add(Me.Button36)
        Me.Ton_box4.Controls.Add(Me.Button37)
        Me.Ton_box4.Controls.Add(Me.Button38)
        Me.Ton_box4.Controls.Add(Me.Button39)
        Me.Ton_box4.Controls.Add(Me.Button40)
        Me.Ton_box4.Controls.Add(Me.Button41)
        Me.Ton_box4.Controls.Add(Me.rsr_src4)
        Me.Ton_box4.Controls.Add(Me.lsr_src4)
        Me.Ton_box4.Controls.Add(Me.lfe_src4)
        Me.Ton_box4.Controls.Add(Me.c_src4)
        Me.Ton_box4.Controls.Add(Me.r_src4)
        Me.Ton_box4.Controls.Add(Me.l_src4)
        Me.Ton_box4.Enabled = False
        Me.Ton_box4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Ton_box4.Location = New System.Drawing.Point(3, 134)
        Me.Ton_box4.Name = "Ton_box4"
        Me.Ton_box4.Size = New System.Drawing.Size(514, 272)
        Me.Ton_box4.TabIndex = 9
        Me.Ton_box4.TabStop = False
        Me.Ton_box4.Text = "Ton"
        '
        'snd_duration4
        '
        Me.snd_duration4.Location = New System.Drawing.Point(391, 246)
        Me.snd_duration4.Name = "snd_duration4"
        Me.snd_duration4.Size = New System.Drawing.Size(51, 20)
        Me.snd_duration4.TabIndex = 53
        Me.snd_duration4.TabStop = False
        '
        'snd_start4
        '
        Me.snd_start4.Location = New System.Drawing.Point(241, 246)
        Me.snd_start4.Name = "snd_start4"
        Me.snd_start4.Size = New System.Drawing.Size(51, 20)
        Me.snd_start4.TabIndex = 52
        Me.snd_start4.TabStop = False
        '
        'Label_snd_duration4
        '
        Me.Label_snd_duration4.AutoSize = True
        Me.Label_snd_duration4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label_snd_duration4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_snd_duration4.Location = New System.Drawing.Point(323, 249)
        Me.Label_snd_duration4.MinimumSize = New System.Drawing.Size(70, 13)
        Me.Label_snd_duration4.Name = "Label_snd_duration4"
        Me.Label_snd_duration4.Size = New System.Drawing.Size(70, 13)
        Me.Label_snd_duration4.TabIndex = 55
        Me.Label_snd_duration4.Text = "Dauer:"
        Me.Label_snd_duration4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_snd_start4
        '
        Me.Label_snd_start4.AutoSize = True
        Me.Label_snd_start4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label_snd_start4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_snd_start4.Location = New System.Drawing.Point(173, 249)
        Me.Label_snd_start4.MinimumSize = New System.Drawing.Size(70, 13)
        Me.Label_snd_start4.Name = "Label_snd_start4"
        Me.Label_snd_start4.Size = New System.Drawing.Size(70, 13)
        Me.Label_snd_start4.TabIndex = 54
        Me.Label_snd_start4.Text = "Startframe:"
        Me.Label_snd_start4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rbsr_src4_chk
        '
        Me.rbsr_src4_chk.Location = New System.Drawing.Point(491, 203)
        Me.rbsr_src4_chk.Name = "rbsr_src4_chk"
        Me.rbsr_src4_chk.Size = New System.Drawing.Size(15, 15)
        Me.rbsr_src4_chk.TabIndex = 51
        Me.rbsr_src4_chk.TabStop = False
        '
        'lbsr_src4_chk
        '
        Me.lbsr_src4_chk.Location = New System.Drawing.Point(491, 177)
        Me.lbsr_src4_chk.Name = "lbsr_src4_chk"
        Me.lbsr_src4_chk.Size = New System.Drawing.Size(15, 15)
        Me.lbsr_src4_chk.TabIndex = 50
        Me.lbsr_src4_chk.TabStop = False
        '
        'rsr_src4_chk
        '
        Me.rsr_src4_chk.Location = New System.Drawing.Point(491, 151)
        Me.rsr_src4_chk.Name = "rsr_src4_chk"
        Me.rsr_src4_chk.Size = New System.Drawing.Size(15, 15)
        Me.rsr_src4_chk.TabIndex = 49
        Me.rsr_src4_chk.TabStop = False
        '
        'lsr_src4_chk
        '
        Me.lsr_src4_chk.Location = New System.Drawing.Point(491, 125)
        Me.lsr_src4_chk.Name = "lsr_src4_chk"
        Me.lsr_src4_chk.Size = New System.Drawing.Size(15, 15)
        Me.lsr_src4_chk.TabIndex = 48
        Me.lsr_src4_chk.TabStop = False
        '
        'lfe_src4_chk
        '
        Me.lfe_src4_chk.Location = New System.Drawing.Point(491, 100)
        Me.lfe_src4_chk.Name = "lfe_src4_chk"
        Me.lfe_src4_chk.Size = New System.Drawing.Size(15, 15)
        Me.lfe_src4_chk.TabIndex = 47
        Me.lfe_src4_chk.TabStop = False
        '
        'c_src4_chk
        '
        Me.c_src4_chk.Location = New System.Drawing.Point(491, 74)
        Me.c_src4_chk.Name = "c_src4_chk"
        Me.c_src4_chk.Size = New System.Drawing.Size(15, 15)
        Me.c_src4_chk.TabIndex = 46
        Me.c_src4_chk.TabStop = False
        '
        'r_src4_chk
        '
        Me.r_src4_chk.Location = New System.Drawing.Point(491, 48)
        Me.r_src4_chk.Name = "r_src4_chk"
        Me.r_src4_chk.Size = New System.Drawing.Size(15, 15)
        Me.r_src4_chk.TabIndex = 45
        Me.r_src4_chk.TabStop = False
        '
        'l_src4_chk
        '
        Me.l_src4_chk.Location = New System.Drawing.Point(491, 22)
        Me.l_src4_chk.Name = "l_src4_chk"
        Me.l_src4_chk.Size = New System.Drawing.Size(15, 15)
        Me.l_src4_chk.TabIndex = 44
        Me.l_src4_chk.TabStop = False
        '
        't_rbsr4
        '
        Me.t_rbsr4.AutoSize = True
        Me.t_rbsr4.Enabled = False
        Me.t_rbsr4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.t_rbsr4.Location = New System.Drawing.Point(12, 203)
        Me.t_rbsr4.Name = "t_rbsr4"
        Me.t_rbsr4.Size = New System.Drawing.Size(107, 13)
        Me.t_rbsr4.TabIndex = 35
        Me.t_rbsr4.Text = "Rechts hinten SR"
        '
        't_lbsr4
        '
        Me.t_lbsr4.AutoSize = True
        Me.t_lbsr4.Enabled = False
        Me.t_lbsr4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.t_lbsr4.Location = New System.Drawing.Point(12, 177)
        Me.t_lbsr4.Name = "t_lbsr4"
        Me.t_lbsr4.Size = New System.Drawing.Size(97, 13)
        Me.t_lbsr4.TabIndex = 34
        Me.t_lbsr4.Text = "Links hinten SR"
        '
        't_rsr4
        '
        Me.t_rsr4.AutoSize = True
        Me.t_rsr4.Location = New System.Drawing.Point(12, 151)
        Me.t_rsr4.Name = "t_rsr4"
        Me.t_rsr4.Size = New System.Drawing.Size(68, 13)
        Me.t_rsr4.TabIndex = 33
        Me.t_rsr4.Text = "Rechts SR"
        '
        't_lsr4
        '
        Me.t_lsr4.AutoSize = True
        Me.t_lsr4.Location = New System.Drawing.Point(12, 125)
        Me.t_lsr4.Name = "t_lsr4"
        Me.t_lsr4.Size = New System.Drawing.Size(58, 13)
        Me.t_lsr4.TabIndex = 32
        Me.t_lsr4.Text = "Links SR"
        '
        't_lfe4
        '
        Me.t_lfe4.AutoSize = True
        Me.t_lfe4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_lfe4.Location = New System.Drawing.Point(12, 100)
        Me.t_lfe4.Name = "t_lfe4"
        Me.t_lfe4.Size = New System.Drawing.Size(185, 13)
        Me.t_lfe4.TabIndex = 31
        Me.t_lfe4.Text = "LFE      | Left B SR+Right B SR"
        '
        't_center4
        '
        Me.t_center4.AutoSize = True
        Me.t_center4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_center4.Location = New System.Drawing.Point(12, 74)
        Me.t_center4.Name = "t_center4"
        Me.t_center4.Size = New System.Drawing.Size(181, 13)
        Me.t_center4.TabIndex = 30
        Me.t_center4.Text = "Mitte     | Links SR+Rechts SR"
        '
        't_right4
        '
        Me.t_right4.AutoSize = True
        Me.t_right4.Location = New System.Drawing.Point(12, 48)
        Me.t_right4.Name = "t_right4"
        Me.t_right4.Size = New System.Drawing.Size(119, 13)
        Me.t_right4.TabIndex = 29
        Me.t_right4.Text = "Rechts  | Mitte+LFE"
        '
        't_left4
        '
        Me.t_left4.AutoSize = True
        Me.t_left4.Location = New System.Drawing.Point(12, 22)
        Me.t_left4.Name = "t_left4"
        Me.t_left4.Size = New System.Drawing.Size(187, 13)
        Me.t_left4.TabIndex = 28
        Me.t_left4.Text = "Links    | Links+Rechts | Mehrk."
        '
        'Button34
        '
        Me.Button34.Enabled = False
        Me.Button34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button34.Location = New System.Drawing.Point(458, 200)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(27, 20)
        Me.Button34.TabIndex = 23
        Me.Button34.TabStop = False
        Me.Button34.Text = "..."
        Me.Button34.UseVisualStyleBackColor = True
        '
        'Button35
        '
        Me.Button35.Enabled = False
        Me.Button35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button35.Location = New System.Drawing.Point(458, 174)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(27, 20)
        Me.Button35.TabIndex = 22
        Me.Button35.TabStop = False
        Me.Button35.Text = "..."
        Me.Button35.UseVisualStyleBackColor = True
        '
        'rbsr_src4
        '
        Me.rbsr_src4.ContextMenuStrip = Me.cxmenu
        Me.rbsr_src4.Cursor = System.Windows.Forms.Cursors.Default
        Me.rbsr_src4.Enabled = False
        Me.rbsr_src4.Location = New System.Drawing.Point(202, 200)
        Me.rbsr_src4.Name = "rbsr_src4"
        Me.rbsr_src4.ReadOnly = True
        Me.rbsr_src4.Size = New System.Drawing.Size(240, 20)
        Me.rbsr_src4.TabIndex = 19
        '
        'lbsr_src4
        '
        Me.lbsr_src4.ContextMenuStrip = Me.cxmenu
        Me.lbsr_src4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbsr_src4.Enabled = False
        Me.lbsr_src4.Location = New System.Drawing.Point(202, 174)
        Me.lbsr_src4.Name = "lbsr_src4"
        Me.lbsr_src4.ReadOnly = True
        Me.lbsr_src4.Size = New System.Drawing.Size(240, 20)
        Me.lbsr_src4.TabIndex = 18
        '
        'Button36
        '
        Me.Button36.Location = New System.Drawing.Point(458, 148)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(27, 20)
        Me.Button36.TabIndex = 17
        Me.Button36.TabStop = False
        Me.Button36.Text = "..."
        Me.Button36.UseVisualStyleBackColor = True
        '
        'Button37
        '
        Me.Button37.Location = New System.Drawing.Point(458, 122)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(27, 20)
        Me.Button37.TabIndex = 16
        Me.Button37.TabStop = False
        Me.Button37.Text = "..."
        Me.Button37.UseVisualStyleBackColor = True
        '
        'Button38
        '
        Me.Button38.Location = New System.Drawing.Point(458, 97)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(27, 20)
        Me.Button38.TabIndex = 15
        Me.Button38.TabStop = False
        Me.Button38.Text = "..."
        Me.Button38.UseVisualStyleBackColor = True
        '
        'Button39
        '
        Me.Button39.Location = New System.Drawing.Point(458, 71)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(27, 20)
        Me.Button39.TabIndex = 14
        Me.Button39.TabStop = False
        Me.Button39.Text = "..."
        Me.Button39.UseVisualStyleBackColor = True
        '
        'Button40
        '
        Me.Button40.Location = New System.Drawing.Point(458, 45)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(27, 20)
        Me.Button40.TabIndex = 13
        Me.Button40.TabStop = False
        Me.Button40.Text = "..."
        Me.Button40.UseVisualStyleBackColor = True
        '
        'Button41
        '
        Me.Button41.Location = New System.Drawing.Point(458, 19)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(27, 20)
        Me.Button41.TabIndex = 12
        Me.Button41.TabStop = False
        Me.Button41.Text = "..."
        Me.Button41.UseVisualStyleBackColor = True
        '
        'rsr_src4
        '
        Me.rsr_src4.ContextMenuStrip = Me.cxmenu
        Me.rsr_src4.Cursor = System.Windows.Forms.Cursors.Default
        Me.rsr_src4.Location = New System.Drawing.Point(202, 148)
        Me.rsr_src4.Name = "rsr_src4"
        Me.rsr_src4.ReadOnly = True
        Me.rsr_src4.Size = New System.Drawing.Size(240, 20)
        Me.rsr_src4.TabIndex = 6
        '
        'lsr_src4
        '
        Me.lsr_src4.ContextMenuStrip = Me.cxmenu
        Me.lsr_src4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lsr_src4.Location = New System.Drawing.Point(202, 122)
        Me.lsr_src4.Name = "lsr_src4"
        Me.lsr_src4.ReadOnly = True
        Me.lsr_src4.Size = New System.Drawing.Size(240, 20)
        Me.lsr_src4.TabIndex = 5
        '
        'lfe_src4
        '
        Me.lfe_src4.ContextMenuStrip = Me.cxmenu
        Me.lfe_src4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lfe_src4.Location = New System.Drawing.Point(202, 97)
        Me.lfe_src4.Name = "lfe_src4"
        Me.lfe_src4.ReadOnly = True
        Me.lfe_src4.Size = New System.Drawing.Size(240, 20)
        Me.lfe_src4.TabIndex = 4
        '
        'c_src4
        '
        Me.c_src4.ContextMenuStrip = Me.cxmenu
        Me.c_src4.Cursor = System.Windows.Forms.Cursors.Default
        Me.c_src4.Location = New System.Drawing.Point(202, 71)
        Me.c_src4.Name = "c_src4"
        Me.c_src4.ReadOnly = True
        Me.c_src4.Size = New System.Drawing.Size(240, 20)
        Me.c_src4.TabIndex = 3
        '
        'r_src4
        '
        Me.r_src4.ContextMenuStrip = Me.cxmenu
        Me.r_src4.Cursor = System.Windows.Forms.Cursors.Default
        Me.r_src4.Location = New System.Drawing.Point(202, 45)
        Me.r_src4.Name = "r_src4"
        Me.r_src4.ReadOnly = True
        Me.r_src4.Size = New System.Drawing.Size(240, 20)
        Me.r_src4.TabIndex = 2
        '
        'l_src4
        '
        Me.l_src4.ContextMenuStrip = Me.cxmenu
        Me.l_src4.Cursor = System.Windows.Forms.Cursors.Default
        Me.l_src4.Location = New System.Drawing.Point(202, 19)
        Me.l_src4.Name = "l_src4"
        Me.l_src4.ReadOnly = True
        Me.l_src4.Size = New System.Drawing.Size(240, 20)
        Me.l_src4.TabIndex = 1
        '
        'reel4aktiv
        '
        Me.reel4aktiv.AutoSize = True
        Me.reel4aktiv.Enabled = False
        Me.reel4aktiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reel4aktiv.Location = New System.Drawing.Point(3, 6)
        Me.reel4aktiv.Name = "reel4aktiv"
        Me.reel4aktiv.Size = New System.Drawing.Size(55, 17)
        Me.reel4aktiv.TabIndex = 7
        Me.reel4aktiv.Text = "Aktiv"
        Me.reel4aktiv.UseVisualStyleBackColor = True
        '
        'ReelTab5
        '
        Me.ReelTab5.Controls.Add(Me.Bild_box5)
        Me.ReelTab5.Controls.Add(Me.Ton_box5)
        Me.ReelTab5.Controls.Add(Me.reel5aktiv)
        Me.ReelTab5.Location = New System.Drawing.Point(4, 19)
        Me.ReelTab5.Name = "ReelTab5"
        Me.ReelTab5.Size = New System.Drawing.Size(520, 407)
        Me.ReelTab5.TabIndex = 4
        Me.ReelTab5.Text = "Reel 5"
        Me.ReelTab5.UseVisualStyleBackColor = True
        '
        'Bild_box5
        '
        Me.Bild_box5.Controls.Add(Me.pic_duration5)
        Me.Bild_box5.Controls.Add(Me.pic_start5)
        Me.Bild_box5.Controls.Add(Me.label_pic_start5)
        Me.Bild_box5.Controls.Add(Me.label_pic_duration5)
        Me.Bild_box5.Controls.Add(Me.sub_src5_chk)
        Me.Bild_box5.Controls.Add(Me.pic_src5_chk)
        Me.Bild_box5.Controls.Add(Me.Button42)
        Me.Bild_box5.Controls.Add(Me.Labelsubtitel5)
        Me.Bild_box5.Controls.Add(Me.sub_src5)
        Me.Bild_box5.Controls.Add(Me.Button43)
        Me.Bild_box5.Controls.Add(Me.label_pic_dir5)
        Me.Bild_box5.Controls.Add(Me.pic_src5)
        Me.Bild_box5.Enabled = False
        Me.Bild_box5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Bild_box5.Location = New System.Drawing.Point(3, 32)
        Me.Bild_box5.Name = "Bild_box5"
        Me.Bild_box5.Size = New System.Drawing.Size(514, 102)
        Me.Bild_box5.TabIndex = 8
        Me.Bild_box5.TabStop = False
        Me.Bild_box5.Text = "Bild"
        '
        'pic_duration5
        '
        Me.pic_duration5.Location = New System.Drawing.Point(391, 45)
        Me.pic_duration5.MaxLength = 6
        Me.pic_duration5.Name = "pic_duration5"
        Me.pic_duration5.Size = New System.Drawing.Size(51, 20)
        Me.pic_duration5.TabIndex = 39
        Me.pic_duration5.TabStop = False
        '
        'pic_start5
        '
        Me.pic_start5.Location = New System.Drawing.Point(241, 45)
        Me.pic_start5.MaxLength = 6
        Me.pic_start5.Name = "pic_start5"
        Me.pic_start5.Size = New System.Drawing.Size(51, 20)
        Me.pic_start5.TabIndex = 38
        Me.pic_start5.TabStop = False
        '
        'label_pic_start5
        '
        Me.label_pic_start5.AutoSize = True
        Me.label_pic_start5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.label_pic_start5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label_pic_start5.Location = New System.Drawing.Point(173, 48)
        Me.label_pic_start5.MinimumSize = New System.Drawing.Size(70, 13)
        Me.label_pic_start5.Name = "label_pic_start5"
        Me.label_pic_start5.Size = New System.Drawing.Size(70, 13)
        Me.label_pic_start5.TabIndex = 40
        Me.label_pic_start5.Text = "Startframe:"
        Me.label_pic_start5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'label_pic_duration5
        '
        Me.label_pic_duration5.AutoSize = True
        Me.label_pic_duration5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.label_pic_duration5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label_pic_duration5.Location = New System.Drawing.Point(323, 48)
        Me.label_pic_duration5.MinimumSize = New System.Drawing.Size(70, 13)
        Me.label_pic_duration5.Name = "label_pic_duration5"
        Me.label_pic_duration5.Size = New System.Drawing.Size(70, 13)
        Me.label_pic_duration5.TabIndex = 41
        Me.label_pic_duration5.Text = "Dauer:"
        Me.label_pic_duration5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'sub_src5_chk
        '
        Me.sub_src5_chk.Location = New System.Drawing.Point(491, 75)
        Me.sub_src5_chk.Name = "sub_src5_chk"
        Me.sub_src5_chk.Size = New System.Drawing.Size(15, 15)
        Me.sub_src5_chk.TabIndex = 12
        Me.sub_src5_chk.TabStop = False
        '
        'pic_src5_chk
        '
        Me.pic_src5_chk.Location = New System.Drawing.Point(491, 22)
        Me.pic_src5_chk.Name = "pic_src5_chk"
        Me.pic_src5_chk.Size = New System.Drawing.Size(15, 15)
        Me.pic_src5_chk.TabIndex = 11
        Me.pic_src5_chk.TabStop = False
        '
        'Button42
        '
        Me.Button42.Enabled = False
        Me.Button42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button42.Location = New System.Drawing.Point(458, 73)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(27, 19)
        Me.Button42.TabIndex = 7
        Me.Button42.TabStop = False
        Me.Button42.Text = "..."
        Me.Button42.UseVisualStyleBackColor = True
        '
        'Labelsubtitel5
        '
        Me.Labelsubtitel5.AutoSize = True
        Me.Labelsubtitel5.Enabled = False
        Me.Labelsubtitel5.Location = New System.Drawing.Point(12, 75)
        Me.Labelsubtitel5.Name = "Labelsubtitel5"
        Me.Labelsubtitel5.Size = New System.Drawing.Size(59, 13)
        Me.Labelsubtitel5.TabIndex = 6
        Me.Labelsubtitel5.Text = "Untertitel"
        '
        'sub_src5
        '
        Me.sub_src5.ContextMenuStrip = Me.cxmenu
        Me.sub_src5.Cursor = System.Windows.Forms.Cursors.Default
        Me.sub_src5.Enabled = False
        Me.sub_src5.Location = New System.Drawing.Point(121, 72)
        Me.sub_src5.Name = "sub_src5"
        Me.sub_src5.ReadOnly = True
        Me.sub_src5.Size = New System.Drawing.Size(321, 20)
        Me.sub_src5.TabIndex = 5
        '
        'Button43
        '
        Me.Button43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button43.Location = New System.Drawing.Point(458, 20)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(27, 19)
        Me.Button43.TabIndex = 2
        Me.Button43.TabStop = False
        Me.Button43.Text = "..."
        Me.Button43.UseVisualStyleBackColor = True
        '
        'label_pic_dir5
        '
        Me.label_pic_dir5.AutoSize = True
        Me.label_pic_dir5.Location = New System.Drawing.Point(12, 22)
        Me.label_pic_dir5.Name = "label_pic_dir5"
        Me.label_pic_dir5.Size = New System.Drawing.Size(97, 13)
        Me.label_pic_dir5.TabIndex = 1
        Me.label_pic_dir5.Text = "Bild Verzeichnis"
        '
        'pic_src5
        '
        Me.pic_src5.ContextMenuStrip = Me.cxmenu
        Me.pic_src5.Cursor = System.Windows.Forms.Cursors.Default
        Me.pic_src5.Location = New System.Drawing.Point(121, 19)
        Me.pic_src5.Name = "pic_src5"
        Me.pic_src5.ReadOnly = True
        Me.pic_src5.Size = New System.Drawing.Size(321, 20)
        Me.pic_src5.TabIndex = 0
        '
        'Ton_box5
        '
        Me.Ton_box5.Controls.Add(Me.snd_duration5)
        Me.Ton_box5.Controls.Add(Me.snd_start5)
        Me.Ton_box5.Controls.Add(Me.Label_snd_duration5)
        Me.Ton_box5.Controls.Add(Me.Label_snd_start5)
        Me.Ton_box5.Controls.Add(Me.rbsr_src5_chk)
        Me.Ton_box5.Controls.Add(Me.lbsr_src5_chk)
        Me.Ton_box5.Controls.Add(Me.rsr_src5_chk)
        Me.Ton_box5.Controls.Add(Me.lsr_src5_chk)
        Me.Ton_box5.Controls.Add(Me.lfe_src5_chk)
        Me.Ton_box5.Controls.Add(Me.c_src5_chk)
        Me.Ton_box5.Controls.Add(Me.r_src5_chk)
        Me.Ton_box5.Controls.Add(Me.l_src5_chk)
        Me.Ton_box5.Controls.Add(Me.t_rbsr5)
        Me.Ton_box5.Controls.Add(Me.t_lbsr5)
        Me.Ton_box5.Controls.Add(Me.t_rsr5)
        Me.Ton_box5.Controls.Add(Me.t_lsr5)
        Me.Ton_box5.Controls.Add(Me.t_lfe5)
        Me.Ton_box5.Controls.Add(Me.t_center5)
        Me.Ton_box5.Controls.Add(Me.t_right5)
        Me.Ton_box5.Controls.Add(Me.t_left5)
        Me.Ton_box5.Controls.Add(Me.Button44)
        Me.Ton_box5.Controls.Add(Me.Button45)
        Me.Ton_box5.Controls.Add(Me.rbsr_src5)
        Me.Ton_box5.Controls.Add(Me.lbsr_src5)
        Me.Ton_box5.Controls.Add(Me.Button46)
    End Sub

End Class
