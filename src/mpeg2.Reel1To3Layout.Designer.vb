Partial Class mpeg2
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'atmos_active
        '
        Me.atmos_active.UseVisualStyleBackColor = True
        '
        'snd_duration
        '
        Me.snd_duration.Location = New System.Drawing.Point(391, 246)
        Me.snd_duration.Name = "snd_duration"
        Me.snd_duration.Size = New System.Drawing.Size(51, 20)
        Me.snd_duration.TabIndex = 45
        Me.snd_duration.TabStop = False
        '
        'snd_start
        '
        Me.snd_start.Location = New System.Drawing.Point(241, 246)
        Me.snd_start.Name = "snd_start"
        Me.snd_start.Size = New System.Drawing.Size(51, 20)
        Me.snd_start.TabIndex = 44
        Me.snd_start.TabStop = False
        '
        'rbsr_src_chk
        '
        Me.rbsr_src_chk.Location = New System.Drawing.Point(491, 203)
        Me.rbsr_src_chk.Name = "rbsr_src_chk"
        Me.rbsr_src_chk.Size = New System.Drawing.Size(15, 15)
        Me.rbsr_src_chk.TabIndex = 43
        Me.rbsr_src_chk.TabStop = False
        '
        'lbsr_src_chk
        '
        Me.lbsr_src_chk.Location = New System.Drawing.Point(491, 177)
        Me.lbsr_src_chk.Name = "lbsr_src_chk"
        Me.lbsr_src_chk.Size = New System.Drawing.Size(15, 15)
        Me.lbsr_src_chk.TabIndex = 42
        Me.lbsr_src_chk.TabStop = False
        '
        'rsr_src_chk
        '
        Me.rsr_src_chk.Location = New System.Drawing.Point(491, 151)
        Me.rsr_src_chk.Name = "rsr_src_chk"
        Me.rsr_src_chk.Size = New System.Drawing.Size(15, 15)
        Me.rsr_src_chk.TabIndex = 41
        Me.rsr_src_chk.TabStop = False
        '
        'lsr_src_chk
        '
        Me.lsr_src_chk.Location = New System.Drawing.Point(491, 125)
        Me.lsr_src_chk.Name = "lsr_src_chk"
        Me.lsr_src_chk.Size = New System.Drawing.Size(15, 15)
        Me.lsr_src_chk.TabIndex = 40
        Me.lsr_src_chk.TabStop = False
        '
        'lfe_src_chk
        '
        Me.lfe_src_chk.Location = New System.Drawing.Point(491, 100)
        Me.lfe_src_chk.Name = "lfe_src_chk"
        Me.lfe_src_chk.Size = New System.Drawing.Size(15, 15)
        Me.lfe_src_chk.TabIndex = 39
        Me.lfe_src_chk.TabStop = False
        '
        'c_src_chk
        '
        Me.c_src_chk.Location = New System.Drawing.Point(491, 74)
        Me.c_src_chk.Name = "c_src_chk"
        Me.c_src_chk.Size = New System.Drawing.Size(15, 15)
        Me.c_src_chk.TabIndex = 38
        Me.c_src_chk.TabStop = False
        '
        'r_src_chk
        '
        Me.r_src_chk.Location = New System.Drawing.Point(491, 48)
        Me.r_src_chk.Name = "r_src_chk"
        Me.r_src_chk.Size = New System.Drawing.Size(15, 15)
        Me.r_src_chk.TabIndex = 37
        Me.r_src_chk.TabStop = False
        '
        'l_src_chk
        '
        Me.l_src_chk.Location = New System.Drawing.Point(491, 22)
        Me.l_src_chk.Name = "l_src_chk"
        Me.l_src_chk.Size = New System.Drawing.Size(15, 15)
        Me.l_src_chk.TabIndex = 36
        Me.l_src_chk.TabStop = False
        '
        't_rbsr
        '
        Me.t_rbsr.AutoSize = True
        Me.t_rbsr.Enabled = False
        Me.t_rbsr.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.t_rbsr.Location = New System.Drawing.Point(12, 203)
        Me.t_rbsr.Name = "t_rbsr"
        Me.t_rbsr.Size = New System.Drawing.Size(107, 13)
        Me.t_rbsr.TabIndex = 35
        Me.t_rbsr.Text = "Rechts hinten SR"
        '
        't_lbsr
        '
        Me.t_lbsr.AutoSize = True
        Me.t_lbsr.Enabled = False
        Me.t_lbsr.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.t_lbsr.Location = New System.Drawing.Point(12, 177)
        Me.t_lbsr.Name = "t_lbsr"
        Me.t_lbsr.Size = New System.Drawing.Size(97, 13)
        Me.t_lbsr.TabIndex = 34
        Me.t_lbsr.Text = "Links hinten SR"
        '
        't_rsr
        '
        Me.t_rsr.AutoSize = True
        Me.t_rsr.Location = New System.Drawing.Point(12, 151)
        Me.t_rsr.Name = "t_rsr"
        Me.t_rsr.Size = New System.Drawing.Size(68, 13)
        Me.t_rsr.TabIndex = 33
        Me.t_rsr.Text = "Rechts SR"
        '
        't_lsr
        '
        Me.t_lsr.AutoSize = True
        Me.t_lsr.Location = New System.Drawing.Point(12, 125)
        Me.t_lsr.Name = "t_lsr"
        Me.t_lsr.Size = New System.Drawing.Size(58, 13)
        Me.t_lsr.TabIndex = 32
        Me.t_lsr.Text = "Links SR"
        '
        't_lfe
        '
        Me.t_lfe.AutoSize = True
        Me.t_lfe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_lfe.Location = New System.Drawing.Point(12, 100)
        Me.t_lfe.Name = "t_lfe"
        Me.t_lfe.Size = New System.Drawing.Size(185, 13)
        Me.t_lfe.TabIndex = 31
        Me.t_lfe.Text = "LFE      | Left B SR+Right B SR"
        '
        't_center
        '
        Me.t_center.AutoSize = True
        Me.t_center.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_center.Location = New System.Drawing.Point(12, 74)
        Me.t_center.Name = "t_center"
        Me.t_center.Size = New System.Drawing.Size(181, 13)
        Me.t_center.TabIndex = 30
        Me.t_center.Text = "Mitte     | Links SR+Rechts SR"
        '
        't_right
        '
        Me.t_right.AutoSize = True
        Me.t_right.Location = New System.Drawing.Point(12, 48)
        Me.t_right.Name = "t_right"
        Me.t_right.Size = New System.Drawing.Size(119, 13)
        Me.t_right.TabIndex = 29
        Me.t_right.Text = "Rechts  | Mitte+LFE"
        '
        't_left
        '
        Me.t_left.AutoSize = True
        Me.t_left.Location = New System.Drawing.Point(12, 22)
        Me.t_left.Name = "t_left"
        Me.t_left.Size = New System.Drawing.Size(187, 13)
        Me.t_left.TabIndex = 28
        Me.t_left.Text = "Links    | Links+Rechts | Mehrk."
        '
        'Button10
        '
        Me.Button10.Enabled = False
        Me.Button10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button10.Location = New System.Drawing.Point(458, 200)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(27, 20)
        Me.Button10.TabIndex = 23
        Me.Button10.TabStop = False
        Me.Button10.Text = "..."
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Enabled = False
        Me.Button9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button9.Location = New System.Drawing.Point(458, 174)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(27, 20)
        Me.Button9.TabIndex = 22
        Me.Button9.TabStop = False
        Me.Button9.Text = "..."
        Me.Button9.UseVisualStyleBackColor = True
        '
        'rbsr_src
        '
        Me.rbsr_src.ContextMenuStrip = Me.cxmenu
        Me.rbsr_src.Cursor = System.Windows.Forms.Cursors.Default
        Me.rbsr_src.Enabled = False
        Me.rbsr_src.Location = New System.Drawing.Point(202, 200)
        Me.rbsr_src.Name = "rbsr_src"
        Me.rbsr_src.ReadOnly = True
        Me.rbsr_src.Size = New System.Drawing.Size(240, 20)
        Me.rbsr_src.TabIndex = 19
        '
        'lbsr_src
        '
        Me.lbsr_src.ContextMenuStrip = Me.cxmenu
        Me.lbsr_src.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbsr_src.Enabled = False
        Me.lbsr_src.Location = New System.Drawing.Point(202, 174)
        Me.lbsr_src.Name = "lbsr_src"
        Me.lbsr_src.ReadOnly = True
        Me.lbsr_src.Size = New System.Drawing.Size(240, 20)
        Me.lbsr_src.TabIndex = 18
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
        'ReelTab2
        '
        Me.ReelTab2.Controls.Add(Me.Bild_box2)
        Me.ReelTab2.Controls.Add(Me.Ton_box2)
        Me.ReelTab2.Controls.Add(Me.reel2aktiv)
        Me.ReelTab2.Location = New System.Drawing.Point(4, 19)
        Me.ReelTab2.Name = "ReelTab2"
        Me.ReelTab2.Padding = New System.Windows.Forms.Padding(3)
        Me.ReelTab2.Size = New System.Drawing.Size(520, 383)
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
        Me.Bild_box2.Controls.Add(Me.pic_src2_chk)
        Me.Bild_box2.Controls.Add(Me.Button13)
        Me.Bild_box2.Controls.Add(Me.pic_file2)
        Me.Bild_box2.Controls.Add(Me.pic_src2)
        Me.Bild_box2.Enabled = False
        Me.Bild_box2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Bild_box2.Location = New System.Drawing.Point(3, 32)
        Me.Bild_box2.Name = "Bild_box2"
        Me.Bild_box2.Size = New System.Drawing.Size(514, 75)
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
        'pic_src2_chk
        '
        Me.pic_src2_chk.Location = New System.Drawing.Point(491, 22)
        Me.pic_src2_chk.Name = "pic_src2_chk"
        Me.pic_src2_chk.Size = New System.Drawing.Size(15, 15)
        Me.pic_src2_chk.TabIndex = 11
        Me.pic_src2_chk.TabStop = False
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
        'pic_file2
        '
        Me.pic_file2.AutoSize = True
        Me.pic_file2.Location = New System.Drawing.Point(12, 22)
        Me.pic_file2.Name = "pic_file2"
        Me.pic_file2.Size = New System.Drawing.Size(28, 13)
        Me.pic_file2.TabIndex = 1
        Me.pic_file2.Text = "Bild"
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
        Me.Ton_box2.Location = New System.Drawing.Point(3, 107)
        Me.Ton_box2.Name = "Ton_box2"
        Me.Ton_box2.Size = New System.Drawing.Size(514, 275)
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
        Me.ReelTab3.Size = New System.Drawing.Size(520, 383)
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
        Me.Bild_box3.Controls.Add(Me.pic_src3_chk)
        Me.Bild_box3.Controls.Add(Me.Button23)
        Me.Bild_box3.Controls.Add(Me.pic_file3)
        Me.Bild_box3.Controls.Add(Me.pic_src3)
        Me.Bild_box3.Enabled = False
        Me.Bild_box3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Bild_box3.Location = New System.Drawing.Point(3, 32)
        Me.Bild_box3.Name = "Bild_box3"
        Me.Bild_box3.Size = New System.Drawing.Size(514, 75)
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
        'pic_src3_chk
        '
        Me.pic_src3_chk.Location = New System.Drawing.Point(491, 22)
        Me.pic_src3_chk.Name = "pic_src3_chk"
        Me.pic_src3_chk.Size = New System.Drawing.Size(15, 15)
        Me.pic_src3_chk.TabIndex = 11
        Me.pic_src3_chk.TabStop = False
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
        '
        'pic_file3
        '
        Me.pic_file3.AutoSize = True
        Me.pic_file3.Location = New System.Drawing.Point(12, 22)
        Me.pic_file3.Name = "pic_file3"
        Me.pic_file3.Size = New System.Drawing.Size(28, 13)
        Me.pic_file3.TabIndex = 1
        Me.pic_file3.Text = "Bild"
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
        Me.Ton_box3.Location = New System.Drawing.Point(3, 107)
        Me.Ton_box3.Name = "Ton_box3"
        Me.Ton_box3.Size = New System.Drawing.Size(514, 275)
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
End Sub
    End Class
