Partial Class datacheck
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(datacheck))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.Bild_box = New System.Windows.Forms.GroupBox
        Me.ModeLabel = New System.Windows.Forms.Label
        Me.Label12_check = New System.Windows.Forms.Label
        Me.vor = New System.Windows.Forms.Button
        Me.zurück = New System.Windows.Forms.Button
        Me.Label11_check = New System.Windows.Forms.Label
        Me.Label10_check = New System.Windows.Forms.Label
        Me.Rechts_box = New System.Windows.Forms.GroupBox
        Me.src_r_full = New System.Windows.Forms.Label
        Me.RightDepthFailIcon = New System.Windows.Forms.PictureBox
        Me.r_res_nok = New System.Windows.Forms.PictureBox
        Me.r_format_nok = New System.Windows.Forms.PictureBox
        Me.RightQuantizationFailIcon = New System.Windows.Forms.PictureBox
        Me.r_dep_ok = New System.Windows.Forms.PictureBox
        Me.r_res_ok = New System.Windows.Forms.PictureBox
        Me.r_format_ok = New System.Windows.Forms.PictureBox
        Me.r_qu_ok = New System.Windows.Forms.PictureBox
        Me.dep_r = New System.Windows.Forms.Label
        Me.res_r = New System.Windows.Forms.Label
        Me.type_r = New System.Windows.Forms.Label
        Me.src_r = New System.Windows.Forms.Label
        Me.Label5_check = New System.Windows.Forms.Label
        Me.Label6_check = New System.Windows.Forms.Label
        Me.Label7_check = New System.Windows.Forms.Label
        Me.Label8_check = New System.Windows.Forms.Label
        Me.Links_Box = New System.Windows.Forms.GroupBox
        Me.src_l_full = New System.Windows.Forms.Label
        Me.LeftDepthFailIcon = New System.Windows.Forms.PictureBox
        Me.l_res_nok = New System.Windows.Forms.PictureBox
        Me.l_format_nok = New System.Windows.Forms.PictureBox
        Me.LeftQuantizationFailIcon = New System.Windows.Forms.PictureBox
        Me.l_dep_ok = New System.Windows.Forms.PictureBox
        Me.l_res_ok = New System.Windows.Forms.PictureBox
        Me.l_format_ok = New System.Windows.Forms.PictureBox
        Me.l_qu_ok = New System.Windows.Forms.PictureBox
        Me.dep_l = New System.Windows.Forms.Label
        Me.res_l = New System.Windows.Forms.Label
        Me.type_l = New System.Windows.Forms.Label
        Me.src_l = New System.Windows.Forms.Label
        Me.Label4_check = New System.Windows.Forms.Label
        Me.Label3_check = New System.Windows.Forms.Label
        Me.Label2_check = New System.Windows.Forms.Label
        Me.Label1_check = New System.Windows.Forms.Label
        Me.Ton_box = New System.Windows.Forms.GroupBox
        Me.s8_full = New System.Windows.Forms.Label
        Me.s7_full = New System.Windows.Forms.Label
        Me.Stream8FailIcon = New System.Windows.Forms.PictureBox
        Me.Stream7FailIcon = New System.Windows.Forms.PictureBox
        Me.Stream8OkIcon = New System.Windows.Forms.PictureBox
        Me.Stream7OkIcon = New System.Windows.Forms.PictureBox
        Me.s8_res = New System.Windows.Forms.Label
        Me.s7_res = New System.Windows.Forms.Label
        Me.s8_rate = New System.Windows.Forms.Label
        Me.s7_rate = New System.Windows.Forms.Label
        Me.Stream8ChannelsLabel = New System.Windows.Forms.Label
        Me.Stream7ChannelsLabel = New System.Windows.Forms.Label
        Me.s8_form = New System.Windows.Forms.Label
        Me.s7_form = New System.Windows.Forms.Label
        Me.s8_src = New System.Windows.Forms.Label
        Me.s7_src = New System.Windows.Forms.Label
        Me.Label35_check = New System.Windows.Forms.Label
        Me.Label36_check = New System.Windows.Forms.Label
        Me.s6_full = New System.Windows.Forms.Label
        Me.s5_full = New System.Windows.Forms.Label
        Me.s4_full = New System.Windows.Forms.Label
        Me.s3_full = New System.Windows.Forms.Label
        Me.s2_full = New System.Windows.Forms.Label
        Me.s1_full = New System.Windows.Forms.Label
        Me.Stream6FailIcon = New System.Windows.Forms.PictureBox
        Me.Stream5FailIcon = New System.Windows.Forms.PictureBox
        Me.Stream4FailIcon = New System.Windows.Forms.PictureBox
        Me.Stream3FailIcon = New System.Windows.Forms.PictureBox
        Me.Stream2FailIcon = New System.Windows.Forms.PictureBox
        Me.Stream1FailIcon = New System.Windows.Forms.PictureBox
        Me.s6_ok = New System.Windows.Forms.PictureBox
        Me.s5_ok = New System.Windows.Forms.PictureBox
        Me.s4_ok = New System.Windows.Forms.PictureBox
        Me.s3_ok = New System.Windows.Forms.PictureBox
        Me.s2_ok = New System.Windows.Forms.PictureBox
        Me.s1_ok = New System.Windows.Forms.PictureBox
        Me.s6_res = New System.Windows.Forms.Label
        Me.s5_res = New System.Windows.Forms.Label
        Me.s4_res = New System.Windows.Forms.Label
        Me.s3_res = New System.Windows.Forms.Label
        Me.s2_res = New System.Windows.Forms.Label
        Me.s1_res = New System.Windows.Forms.Label
        Me.s6_rate = New System.Windows.Forms.Label
        Me.s5_rate = New System.Windows.Forms.Label
        Me.s4_rate = New System.Windows.Forms.Label
        Me.s3_rate = New System.Windows.Forms.Label
        Me.s2_rate = New System.Windows.Forms.Label
        Me.s1_rate = New System.Windows.Forms.Label
        Me.s6_ch = New System.Windows.Forms.Label
        Me.s5_ch = New System.Windows.Forms.Label
        Me.s4_ch = New System.Windows.Forms.Label
        Me.s3_ch = New System.Windows.Forms.Label
        Me.s2_ch = New System.Windows.Forms.Label
        Me.s1_ch = New System.Windows.Forms.Label
        Me.s6_form = New System.Windows.Forms.Label
        Me.s5_form = New System.Windows.Forms.Label
        Me.s4_form = New System.Windows.Forms.Label
        Me.s3_form = New System.Windows.Forms.Label
        Me.s2_form = New System.Windows.Forms.Label
        Me.s1_form = New System.Windows.Forms.Label
        Me.s6_src = New System.Windows.Forms.Label
        Me.s5_src = New System.Windows.Forms.Label
        Me.s4_src = New System.Windows.Forms.Label
        Me.s3_src = New System.Windows.Forms.Label
        Me.s2_src = New System.Windows.Forms.Label
        Me.s1_src = New System.Windows.Forms.Label
        Me.Label23_check = New System.Windows.Forms.Label
        Me.Label22_check = New System.Windows.Forms.Label
        Me.Label21_check = New System.Windows.Forms.Label
        Me.Label20_check = New System.Windows.Forms.Label
        Me.Label19_check = New System.Windows.Forms.Label
        Me.Label13_check = New System.Windows.Forms.Label
        Me.Label14_check = New System.Windows.Forms.Label
        Me.Label15_check = New System.Windows.Forms.Label
        Me.Label16_check = New System.Windows.Forms.Label
        Me.Label17_check = New System.Windows.Forms.Label
        Me.Label18_check = New System.Windows.Forms.Label
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Bild_box.SuspendLayout()
        Me.Rechts_box.SuspendLayout()
        CType(Me.RightDepthFailIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.r_res_nok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.r_format_nok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightQuantizationFailIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.r_dep_ok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.r_res_ok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.r_format_ok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.r_qu_ok, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Links_Box.SuspendLayout()
        CType(Me.LeftDepthFailIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.l_res_nok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.l_format_nok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftQuantizationFailIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.l_dep_ok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.l_res_ok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.l_format_ok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.l_qu_ok, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Ton_box.SuspendLayout()
        CType(Me.Stream8FailIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Stream7FailIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Stream8OkIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Stream7OkIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Stream6FailIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Stream5FailIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Stream4FailIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Stream3FailIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Stream2FailIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Stream1FailIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.s6_ok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.s5_ok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.s4_ok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.s3_ok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.s2_ok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.s1_ok, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(380, 450)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Enabled = False
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Abbrechen"
        '
        'Bild_box
        '
        Me.Bild_box.Controls.Add(Me.ModeLabel)
        Me.Bild_box.Controls.Add(Me.Label12_check)
        Me.Bild_box.Controls.Add(Me.vor)
        Me.Bild_box.Controls.Add(Me.zurück)
        Me.Bild_box.Controls.Add(Me.Label11_check)
        Me.Bild_box.Controls.Add(Me.Label10_check)
        Me.Bild_box.Controls.Add(Me.Rechts_box)
        Me.Bild_box.Controls.Add(Me.Links_Box)
        Me.Bild_box.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Bild_box.Location = New System.Drawing.Point(12, 12)
        Me.Bild_box.Name = "Bild_box"
        Me.Bild_box.Size = New System.Drawing.Size(514, 217)
        Me.Bild_box.TabIndex = 1
        Me.Bild_box.TabStop = False
        Me.Bild_box.Text = "Bild"
        '
        'ModeLabel
        '
        Me.ModeLabel.AutoSize = True
        Me.ModeLabel.Location = New System.Drawing.Point(488, 143)
        Me.ModeLabel.Name = "mode"
        Me.ModeLabel.Size = New System.Drawing.Size(14, 13)
        Me.ModeLabel.TabIndex = 8
        Me.ModeLabel.Text = "0"
        Me.ModeLabel.Visible = False
        '
        'Label12_check
        '
        Me.Label12_check.AutoSize = True
        Me.Label12_check.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label12_check.Location = New System.Drawing.Point(27, 138)
        Me.Label12_check.Name = "Label12_check"
        Me.Label12_check.Size = New System.Drawing.Size(41, 13)
        Me.Label12_check.TabIndex = 7
        Me.Label12_check.Text = "Frame"
        Me.Label12_check.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'vor
        '
        Me.vor.Enabled = False
        Me.vor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.vor.Location = New System.Drawing.Point(106, 133)
        Me.vor.Name = "vor"
        Me.vor.Size = New System.Drawing.Size(23, 23)
        Me.vor.TabIndex = 6
        Me.vor.Text = ">"
        Me.vor.UseVisualStyleBackColor = True
        '
        'zurück
        '
        Me.zurück.Enabled = False
        Me.zurück.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.zurück.Location = New System.Drawing.Point(77, 133)
        Me.zurück.Name = "zurück"
        Me.zurück.Size = New System.Drawing.Size(23, 23)
        Me.zurück.TabIndex = 5
        Me.zurück.Text = "<"
        Me.zurück.UseVisualStyleBackColor = True
        '
        'Label11_check
        '
        Me.Label11_check.AutoSize = True
        Me.Label11_check.Location = New System.Drawing.Point(27, 187)
        Me.Label11_check.Name = "Label11_check"
        Me.Label11_check.Size = New System.Drawing.Size(414, 13)
        Me.Label11_check.TabIndex = 4
        Me.Label11_check.Text = "angenommen das die anderen Frams die gleichen Eigenschaften haben."
        '
        'Label10_check
        '
        Me.Label10_check.AutoSize = True
        Me.Label10_check.Location = New System.Drawing.Point(27, 174)
        Me.Label10_check.Name = "Label10_check"
        Me.Label10_check.Size = New System.Drawing.Size(454, 13)
        Me.Label10_check.TabIndex = 3
        Me.Label10_check.Text = "Im Film Modus wird nur das erste Bild (beiden ersten bei 3D) überprüft, es wird,"
        '
        'Rechts_box
        '
        Me.Rechts_box.Controls.Add(Me.src_r_full)
        Me.Rechts_box.Controls.Add(Me.RightDepthFailIcon)
        Me.Rechts_box.Controls.Add(Me.r_res_nok)
        Me.Rechts_box.Controls.Add(Me.r_format_nok)
        Me.Rechts_box.Controls.Add(Me.RightQuantizationFailIcon)
        Me.Rechts_box.Controls.Add(Me.r_dep_ok)
        Me.Rechts_box.Controls.Add(Me.r_res_ok)
        Me.Rechts_box.Controls.Add(Me.r_format_ok)
        Me.Rechts_box.Controls.Add(Me.r_qu_ok)
        Me.Rechts_box.Controls.Add(Me.dep_r)
        Me.Rechts_box.Controls.Add(Me.res_r)
        Me.Rechts_box.Controls.Add(Me.type_r)
        Me.Rechts_box.Controls.Add(Me.src_r)
        Me.Rechts_box.Controls.Add(Me.Label5_check)
        Me.Rechts_box.Controls.Add(Me.Label6_check)
        Me.Rechts_box.Controls.Add(Me.Label7_check)
        Me.Rechts_box.Controls.Add(Me.Label8_check)
        Me.Rechts_box.Enabled = False
        Me.Rechts_box.Location = New System.Drawing.Point(259, 19)
        Me.Rechts_box.Name = "Rechts_box"
        Me.Rechts_box.Size = New System.Drawing.Size(247, 108)
        Me.Rechts_box.TabIndex = 1
        Me.Rechts_box.TabStop = False
        Me.Rechts_box.Text = "Rechts"
        '
        'src_r_full
        '
        Me.src_r_full.AutoSize = True
        Me.src_r_full.Location = New System.Drawing.Point(126, 19)
        Me.src_r_full.Name = "src_r_full"
        Me.src_r_full.Size = New System.Drawing.Size(53, 13)
        Me.src_r_full.TabIndex = 22
        Me.src_r_full.Text = "full path"
        Me.src_r_full.Visible = False
        '
        'RightDepthFailIcon
        '
        Me.RightDepthFailIcon.Image = CType(resources.GetObject("r_dep_nok.Image"), System.Drawing.Image)
        Me.RightDepthFailIcon.Location = New System.Drawing.Point(222, 74)
        Me.RightDepthFailIcon.Name = "r_dep_nok"
        Me.RightDepthFailIcon.Size = New System.Drawing.Size(15, 15)
        Me.RightDepthFailIcon.TabIndex = 21
        Me.RightDepthFailIcon.TabStop = False
        Me.RightDepthFailIcon.Visible = False
        '
        'r_res_nok
        '
        Me.r_res_nok.Image = CType(resources.GetObject("r_res_nok.Image"), System.Drawing.Image)
        Me.r_res_nok.Location = New System.Drawing.Point(222, 55)
        Me.r_res_nok.Name = "r_res_nok"
        Me.r_res_nok.Size = New System.Drawing.Size(15, 15)
        Me.r_res_nok.TabIndex = 20
        Me.r_res_nok.TabStop = False
        Me.r_res_nok.Visible = False
        '
        'r_format_nok
        '
        Me.r_format_nok.Image = CType(resources.GetObject("r_format_nok.Image"), System.Drawing.Image)
        Me.r_format_nok.Location = New System.Drawing.Point(222, 36)
        Me.r_format_nok.Name = "r_format_nok"
        Me.r_format_nok.Size = New System.Drawing.Size(15, 15)
        Me.r_format_nok.TabIndex = 19
        Me.r_format_nok.TabStop = False
        Me.r_format_nok.Visible = False
        '
        'RightQuantizationFailIcon
        '
        Me.RightQuantizationFailIcon.Image = CType(resources.GetObject("r_qu_nok.Image"), System.Drawing.Image)
        Me.RightQuantizationFailIcon.Location = New System.Drawing.Point(222, 17)
        Me.RightQuantizationFailIcon.Name = "r_qu_nok"
        Me.RightQuantizationFailIcon.Size = New System.Drawing.Size(15, 15)
        Me.RightQuantizationFailIcon.TabIndex = 18
        Me.RightQuantizationFailIcon.TabStop = False
        Me.RightQuantizationFailIcon.Visible = False
        '
        'r_dep_ok
        '
        Me.r_dep_ok.Image = CType(resources.GetObject("r_dep_ok.Image"), System.Drawing.Image)
        Me.r_dep_ok.Location = New System.Drawing.Point(222, 74)
        Me.r_dep_ok.Name = "r_dep_ok"
        Me.r_dep_ok.Size = New System.Drawing.Size(15, 15)
        Me.r_dep_ok.TabIndex = 16
        Me.r_dep_ok.TabStop = False
        Me.r_dep_ok.Visible = False
        '
        'r_res_ok
        '
        Me.r_res_ok.Image = CType(resources.GetObject("r_res_ok.Image"), System.Drawing.Image)
        Me.r_res_ok.Location = New System.Drawing.Point(222, 55)
        Me.r_res_ok.Name = "r_res_ok"
        Me.r_res_ok.Size = New System.Drawing.Size(15, 15)
        Me.r_res_ok.TabIndex = 15
        Me.r_res_ok.TabStop = False
        Me.r_res_ok.Visible = False
        '
        'r_format_ok
        '
        Me.r_format_ok.Image = CType(resources.GetObject("r_format_ok.Image"), System.Drawing.Image)
        Me.r_format_ok.Location = New System.Drawing.Point(222, 36)
        Me.r_format_ok.Name = "r_format_ok"
        Me.r_format_ok.Size = New System.Drawing.Size(15, 15)
        Me.r_format_ok.TabIndex = 14
        Me.r_format_ok.TabStop = False
        Me.r_format_ok.Visible = False
        '
        'r_qu_ok
        '
        Me.r_qu_ok.Image = CType(resources.GetObject("r_qu_ok.Image"), System.Drawing.Image)
        Me.r_qu_ok.Location = New System.Drawing.Point(222, 17)
        Me.r_qu_ok.Name = "r_qu_ok"
        Me.r_qu_ok.Size = New System.Drawing.Size(15, 15)
        Me.r_qu_ok.TabIndex = 13
        Me.r_qu_ok.TabStop = False
        Me.r_qu_ok.Visible = False
        '
        'dep_r
        '
        Me.dep_r.AutoSize = True
        Me.dep_r.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.dep_r.Location = New System.Drawing.Point(81, 76)
        Me.dep_r.Name = "dep_r"
        Me.dep_r.Size = New System.Drawing.Size(19, 13)
        Me.dep_r.TabIndex = 11
        Me.dep_r.Text = "---"
        '
        'res_r
        '
        Me.res_r.AutoSize = True
        Me.res_r.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.res_r.Location = New System.Drawing.Point(81, 57)
        Me.res_r.Name = "res_r"
        Me.res_r.Size = New System.Drawing.Size(19, 13)
        Me.res_r.TabIndex = 10
        Me.res_r.Text = "---"
        '
        'type_r
        '
        Me.type_r.AutoSize = True
        Me.type_r.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.type_r.Location = New System.Drawing.Point(81, 38)
        Me.type_r.Name = "type_r"
        Me.type_r.Size = New System.Drawing.Size(19, 13)
        Me.type_r.TabIndex = 9
        Me.type_r.Text = "---"
        '
        'src_r
        '
        Me.src_r.AutoSize = True
        Me.src_r.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.src_r.Location = New System.Drawing.Point(81, 19)
        Me.src_r.Name = "src_r"
        Me.src_r.Size = New System.Drawing.Size(19, 13)
        Me.src_r.TabIndex = 8
        Me.src_r.Text = "---"
        '
        'Label5_check
        '
        Me.Label5_check.AutoSize = True
        Me.Label5_check.Location = New System.Drawing.Point(24, 19)
        Me.Label5_check.Margin = New System.Windows.Forms.Padding(3)
        Me.Label5_check.MinimumSize = New System.Drawing.Size(56, 13)
        Me.Label5_check.Name = "Label5_check"
        Me.Label5_check.Size = New System.Drawing.Size(56, 13)
        Me.Label5_check.TabIndex = 7
        Me.Label5_check.Text = "Quelle:"
        Me.Label5_check.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6_check
        '
        Me.Label6_check.AutoSize = True
        Me.Label6_check.Location = New System.Drawing.Point(5, 76)
        Me.Label6_check.Margin = New System.Windows.Forms.Padding(3)
        Me.Label6_check.MinimumSize = New System.Drawing.Size(75, 13)
        Me.Label6_check.Name = "Label6_check"
        Me.Label6_check.Size = New System.Drawing.Size(75, 13)
        Me.Label6_check.TabIndex = 6
        Me.Label6_check.Text = "Farbtiefe:"
        Me.Label6_check.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7_check
        '
        Me.Label7_check.AutoSize = True
        Me.Label7_check.Location = New System.Drawing.Point(5, 57)
        Me.Label7_check.Margin = New System.Windows.Forms.Padding(3)
        Me.Label7_check.MinimumSize = New System.Drawing.Size(75, 13)
        Me.Label7_check.Name = "Label7_check"
        Me.Label7_check.Size = New System.Drawing.Size(75, 13)
        Me.Label7_check.TabIndex = 5
        Me.Label7_check.Text = "Auflösung:"
        Me.Label7_check.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8_check
        '
        Me.Label8_check.AutoSize = True
        Me.Label8_check.Location = New System.Drawing.Point(4, 38)
        Me.Label8_check.Margin = New System.Windows.Forms.Padding(3)
        Me.Label8_check.MinimumSize = New System.Drawing.Size(76, 13)
        Me.Label8_check.Name = "Label8_check"
        Me.Label8_check.Size = New System.Drawing.Size(76, 13)
        Me.Label8_check.TabIndex = 4
        Me.Label8_check.Text = "Dateiformat:"
        Me.Label8_check.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Links_Box
        '
        Me.Links_Box.Controls.Add(Me.src_l_full)
        Me.Links_Box.Controls.Add(Me.LeftDepthFailIcon)
        Me.Links_Box.Controls.Add(Me.l_res_nok)
        Me.Links_Box.Controls.Add(Me.l_format_nok)
        Me.Links_Box.Controls.Add(Me.LeftQuantizationFailIcon)
        Me.Links_Box.Controls.Add(Me.l_dep_ok)
        Me.Links_Box.Controls.Add(Me.l_res_ok)
        Me.Links_Box.Controls.Add(Me.l_format_ok)
        Me.Links_Box.Controls.Add(Me.l_qu_ok)
        Me.Links_Box.Controls.Add(Me.dep_l)
        Me.Links_Box.Controls.Add(Me.res_l)
        Me.Links_Box.Controls.Add(Me.type_l)
        Me.Links_Box.Controls.Add(Me.src_l)
        Me.Links_Box.Controls.Add(Me.Label4_check)
        Me.Links_Box.Controls.Add(Me.Label3_check)
        Me.Links_Box.Controls.Add(Me.Label2_check)
        Me.Links_Box.Controls.Add(Me.Label1_check)
        Me.Links_Box.Location = New System.Drawing.Point(7, 19)
        Me.Links_Box.Name = "Links_Box"
        Me.Links_Box.Size = New System.Drawing.Size(246, 108)
        Me.Links_Box.TabIndex = 0
        Me.Links_Box.TabStop = False
        Me.Links_Box.Text = "Links"
        '
        'src_l_full
        '
        Me.src_l_full.AutoSize = True
        Me.src_l_full.Location = New System.Drawing.Point(118, 19)
        Me.src_l_full.Name = "src_l_full"
        Me.src_l_full.Size = New System.Drawing.Size(53, 13)
        Me.src_l_full.TabIndex = 18
        Me.src_l_full.Text = "full path"
        Me.src_l_full.Visible = False
        '
        'LeftDepthFailIcon
        '
        Me.LeftDepthFailIcon.Image = CType(resources.GetObject("l_dep_nok.Image"), System.Drawing.Image)
        Me.LeftDepthFailIcon.Location = New System.Drawing.Point(221, 74)
        Me.LeftDepthFailIcon.Name = "l_dep_nok"
        Me.LeftDepthFailIcon.Size = New System.Drawing.Size(15, 15)
        Me.LeftDepthFailIcon.TabIndex = 17
        Me.LeftDepthFailIcon.TabStop = False
        Me.LeftDepthFailIcon.Visible = False
        '
        'l_res_nok
        '
        Me.l_res_nok.Image = CType(resources.GetObject("l_res_nok.Image"), System.Drawing.Image)
        Me.l_res_nok.Location = New System.Drawing.Point(221, 55)
        Me.l_res_nok.Name = "l_res_nok"
        Me.l_res_nok.Size = New System.Drawing.Size(15, 15)
        Me.l_res_nok.TabIndex = 16
        Me.l_res_nok.TabStop = False
        Me.l_res_nok.Visible = False
        '
        'l_format_nok
        '
        Me.l_format_nok.Image = CType(resources.GetObject("l_format_nok.Image"), System.Drawing.Image)
        Me.l_format_nok.Location = New System.Drawing.Point(221, 36)
        Me.l_format_nok.Name = "l_format_nok"
        Me.l_format_nok.Size = New System.Drawing.Size(15, 15)
        Me.l_format_nok.TabIndex = 9
        Me.l_format_nok.TabStop = False
        Me.l_format_nok.Visible = False
        '
        'LeftQuantizationFailIcon
        '
        Me.LeftQuantizationFailIcon.Image = CType(resources.GetObject("l_qu_nok.Image"), System.Drawing.Image)
        Me.LeftQuantizationFailIcon.Location = New System.Drawing.Point(221, 17)
        Me.LeftQuantizationFailIcon.Name = "l_qu_nok"
        Me.LeftQuantizationFailIcon.Size = New System.Drawing.Size(15, 15)
        Me.LeftQuantizationFailIcon.TabIndex = 8
        Me.LeftQuantizationFailIcon.TabStop = False
        Me.LeftQuantizationFailIcon.Visible = False
        '
        'l_dep_ok
        '
        Me.l_dep_ok.Image = CType(resources.GetObject("l_dep_ok.Image"), System.Drawing.Image)
        Me.l_dep_ok.Location = New System.Drawing.Point(221, 74)
        Me.l_dep_ok.Name = "l_dep_ok"
        Me.l_dep_ok.Size = New System.Drawing.Size(15, 15)
        Me.l_dep_ok.TabIndex = 15
        Me.l_dep_ok.TabStop = False
        Me.l_dep_ok.Visible = False
        '
        'l_res_ok
        '
        Me.l_res_ok.Image = CType(resources.GetObject("l_res_ok.Image"), System.Drawing.Image)
        Me.l_res_ok.Location = New System.Drawing.Point(221, 55)
        Me.l_res_ok.Name = "l_res_ok"
        Me.l_res_ok.Size = New System.Drawing.Size(15, 15)
        Me.l_res_ok.TabIndex = 14
        Me.l_res_ok.TabStop = False
        Me.l_res_ok.Visible = False
        '
        'l_format_ok
        '
        Me.l_format_ok.Image = CType(resources.GetObject("l_format_ok.Image"), System.Drawing.Image)
        Me.l_format_ok.Location = New System.Drawing.Point(221, 36)
        Me.l_format_ok.Name = "l_format_ok"
        Me.l_format_ok.Size = New System.Drawing.Size(15, 15)
        Me.l_format_ok.TabIndex = 13
        Me.l_format_ok.TabStop = False
        Me.l_format_ok.Visible = False
        '
        'l_qu_ok
        '
        Me.l_qu_ok.Image = CType(resources.GetObject("l_qu_ok.Image"), System.Drawing.Image)
        Me.l_qu_ok.Location = New System.Drawing.Point(221, 17)
        Me.l_qu_ok.Name = "l_qu_ok"
        Me.l_qu_ok.Size = New System.Drawing.Size(15, 15)
        Me.l_qu_ok.TabIndex = 12
        Me.l_qu_ok.TabStop = False
        Me.l_qu_ok.Visible = False
        '
        'dep_l
        '
        Me.dep_l.AutoSize = True
        Me.dep_l.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.dep_l.Location = New System.Drawing.Point(79, 76)
        Me.dep_l.Name = "dep_l"
        Me.dep_l.Size = New System.Drawing.Size(19, 13)
        Me.dep_l.TabIndex = 7
        Me.dep_l.Text = "---"
        '
        'res_l
        '
        Me.res_l.AutoSize = True
        Me.res_l.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.res_l.Location = New System.Drawing.Point(79, 57)
        Me.res_l.Name = "res_l"
        Me.res_l.Size = New System.Drawing.Size(19, 13)
        Me.res_l.TabIndex = 6
        Me.res_l.Text = "---"
        '
        'type_l
        '
        Me.type_l.AutoSize = True
        Me.type_l.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.type_l.Location = New System.Drawing.Point(79, 38)
        Me.type_l.Name = "type_l"
        Me.type_l.Size = New System.Drawing.Size(19, 13)
        Me.type_l.TabIndex = 5
        Me.type_l.Text = "---"
        '
        'src_l
        '
        Me.src_l.AutoSize = True
        Me.src_l.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.src_l.Location = New System.Drawing.Point(79, 19)
        Me.src_l.Name = "src_l"
        Me.src_l.Size = New System.Drawing.Size(19, 13)
        Me.src_l.TabIndex = 4
        Me.src_l.Text = "---"
        '
        'Label4_check
        '
        Me.Label4_check.AutoSize = True
        Me.Label4_check.Location = New System.Drawing.Point(15, 19)
        Me.Label4_check.Margin = New System.Windows.Forms.Padding(3)
        Me.Label4_check.MinimumSize = New System.Drawing.Size(65, 13)
        Me.Label4_check.Name = "Label4_check"
        Me.Label4_check.Size = New System.Drawing.Size(65, 13)
        Me.Label4_check.TabIndex = 3
        Me.Label4_check.Text = "Quelle:"
        Me.Label4_check.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3_check
        '
        Me.Label3_check.AutoSize = True
        Me.Label3_check.Location = New System.Drawing.Point(5, 76)
        Me.Label3_check.Margin = New System.Windows.Forms.Padding(3)
        Me.Label3_check.MinimumSize = New System.Drawing.Size(75, 13)
        Me.Label3_check.Name = "Label3_check"
        Me.Label3_check.Size = New System.Drawing.Size(75, 13)
        Me.Label3_check.TabIndex = 2
        Me.Label3_check.Text = "Farbtiefe:"
        Me.Label3_check.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2_check
        '
        Me.Label2_check.AutoSize = True
        Me.Label2_check.Location = New System.Drawing.Point(5, 57)
        Me.Label2_check.Margin = New System.Windows.Forms.Padding(3)
        Me.Label2_check.MinimumSize = New System.Drawing.Size(75, 13)
        Me.Label2_check.Name = "Label2_check"
        Me.Label2_check.Size = New System.Drawing.Size(75, 13)
        Me.Label2_check.TabIndex = 1
        Me.Label2_check.Text = "Auflösung:"
        Me.Label2_check.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1_check
        '
        Me.Label1_check.AutoSize = True
        Me.Label1_check.Location = New System.Drawing.Point(4, 38)
        Me.Label1_check.Margin = New System.Windows.Forms.Padding(3)
        Me.Label1_check.MinimumSize = New System.Drawing.Size(76, 13)
        Me.Label1_check.Name = "Label1_check"
        Me.Label1_check.Size = New System.Drawing.Size(76, 13)
        Me.Label1_check.TabIndex = 0
        Me.Label1_check.Text = "Dateiformat:"
        Me.Label1_check.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Ton_box
        '
        Me.Ton_box.Controls.Add(Me.s8_full)
        Me.Ton_box.Controls.Add(Me.s7_full)
        Me.Ton_box.Controls.Add(Me.Stream8FailIcon)
        Me.Ton_box.Controls.Add(Me.Stream7FailIcon)
        Me.Ton_box.Controls.Add(Me.Stream8OkIcon)
        Me.Ton_box.Controls.Add(Me.Stream7OkIcon)
        Me.Ton_box.Controls.Add(Me.s8_res)
        Me.Ton_box.Controls.Add(Me.s7_res)
        Me.Ton_box.Controls.Add(Me.s8_rate)
        Me.Ton_box.Controls.Add(Me.s7_rate)
        Me.Ton_box.Controls.Add(Me.Stream8ChannelsLabel)
        Me.Ton_box.Controls.Add(Me.Stream7ChannelsLabel)
        Me.Ton_box.Controls.Add(Me.s8_form)
        Me.Ton_box.Controls.Add(Me.s7_form)
        Me.Ton_box.Controls.Add(Me.s8_src)
        Me.Ton_box.Controls.Add(Me.s7_src)
        Me.Ton_box.Controls.Add(Me.Label35_check)
        Me.Ton_box.Controls.Add(Me.Label36_check)
        Me.Ton_box.Controls.Add(Me.s6_full)
        Me.Ton_box.Controls.Add(Me.s5_full)
        Me.Ton_box.Controls.Add(Me.s4_full)
        Me.Ton_box.Controls.Add(Me.s3_full)
        Me.Ton_box.Controls.Add(Me.s2_full)
        Me.Ton_box.Controls.Add(Me.s1_full)
        Me.Ton_box.Controls.Add(Me.Stream6FailIcon)
        Me.Ton_box.Controls.Add(Me.Stream5FailIcon)
        Me.Ton_box.Controls.Add(Me.Stream4FailIcon)
        Me.Ton_box.Controls.Add(Me.Stream3FailIcon)
        Me.Ton_box.Controls.Add(Me.Stream2FailIcon)
        Me.Ton_box.Controls.Add(Me.Stream1FailIcon)
        Me.Ton_box.Controls.Add(Me.s6_ok)
        Me.Ton_box.Controls.Add(Me.s5_ok)
        Me.Ton_box.Controls.Add(Me.s4_ok)
        Me.Ton_box.Controls.Add(Me.s3_ok)
        Me.Ton_box.Controls.Add(Me.s2_ok)
        Me.Ton_box.Controls.Add(Me.s1_ok)
        Me.Ton_box.Controls.Add(Me.s6_res)
        Me.Ton_box.Controls.Add(Me.s5_res)
        Me.Ton_box.Controls.Add(Me.s4_res)
        Me.Ton_box.Controls.Add(Me.s3_res)
        Me.Ton_box.Controls.Add(Me.s2_res)
        Me.Ton_box.Controls.Add(Me.s1_res)
        Me.Ton_box.Controls.Add(Me.s6_rate)
        Me.Ton_box.Controls.Add(Me.s5_rate)
        Me.Ton_box.Controls.Add(Me.s4_rate)
        Me.Ton_box.Controls.Add(Me.s3_rate)
        Me.Ton_box.Controls.Add(Me.s2_rate)
        Me.Ton_box.Controls.Add(Me.s1_rate)
        Me.Ton_box.Controls.Add(Me.s6_ch)
        Me.Ton_box.Controls.Add(Me.s5_ch)
        Me.Ton_box.Controls.Add(Me.s4_ch)
        Me.Ton_box.Controls.Add(Me.s3_ch)
        Me.Ton_box.Controls.Add(Me.s2_ch)
        Me.Ton_box.Controls.Add(Me.s1_ch)
        Me.Ton_box.Controls.Add(Me.s6_form)
        Me.Ton_box.Controls.Add(Me.s5_form)
        Me.Ton_box.Controls.Add(Me.s4_form)
        Me.Ton_box.Controls.Add(Me.s3_form)
        Me.Ton_box.Controls.Add(Me.s2_form)
        Me.Ton_box.Controls.Add(Me.s1_form)
        Me.Ton_box.Controls.Add(Me.s6_src)
        Me.Ton_box.Controls.Add(Me.s5_src)
        Me.Ton_box.Controls.Add(Me.s4_src)
        Me.Ton_box.Controls.Add(Me.s3_src)
        Me.Ton_box.Controls.Add(Me.s2_src)
        Me.Ton_box.Controls.Add(Me.s1_src)
        Me.Ton_box.Controls.Add(Me.Label23_check)
        Me.Ton_box.Controls.Add(Me.Label22_check)
        Me.Ton_box.Controls.Add(Me.Label21_check)
        Me.Ton_box.Controls.Add(Me.Label20_check)
        Me.Ton_box.Controls.Add(Me.Label19_check)
        Me.Ton_box.Controls.Add(Me.Label13_check)
        Me.Ton_box.Controls.Add(Me.Label14_check)
        Me.Ton_box.Controls.Add(Me.Label15_check)
        Me.Ton_box.Controls.Add(Me.Label16_check)
        Me.Ton_box.Controls.Add(Me.Label17_check)
        Me.Ton_box.Controls.Add(Me.Label18_check)
        Me.Ton_box.Enabled = False
        Me.Ton_box.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Ton_box.Location = New System.Drawing.Point(13, 235)
        Me.Ton_box.Name = "Ton_box"
        Me.Ton_box.Size = New System.Drawing.Size(513, 202)
        Me.Ton_box.TabIndex = 2
        Me.Ton_box.TabStop = False
        Me.Ton_box.Text = "Ton"
        '
        's8_full
        '
        Me.s8_full.AutoSize = True
        Me.s8_full.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.s8_full.Location = New System.Drawing.Point(221, 172)
        Me.s8_full.Name = "s8_full"
        Me.s8_full.Size = New System.Drawing.Size(44, 13)
        Me.s8_full.TabIndex = 79
        Me.s8_full.Text = "s8_full"
        Me.s8_full.Visible = False
        '
        's7_full
        '
        Me.s7_full.AutoSize = True
        Me.s7_full.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.s7_full.Location = New System.Drawing.Point(221, 153)
        Me.s7_full.Name = "s7_full"
        Me.s7_full.Size = New System.Drawing.Size(44, 13)
        Me.s7_full.TabIndex = 78
        Me.s7_full.Text = "s7_full"
        Me.s7_full.Visible = False
        '
        'Stream8FailIcon
        '
        Me.Stream8FailIcon.Image = CType(resources.GetObject("s8_nok.Image"), System.Drawing.Image)
        Me.Stream8FailIcon.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Stream8FailIcon.Location = New System.Drawing.Point(490, 170)
        Me.Stream8FailIcon.Name = "s8_nok"
        Me.Stream8FailIcon.Size = New System.Drawing.Size(15, 15)
        Me.Stream8FailIcon.TabIndex = 77
        Me.Stream8FailIcon.TabStop = False
        Me.Stream8FailIcon.Visible = False
        '
        'Stream7FailIcon
        '
        Me.Stream7FailIcon.Image = CType(resources.GetObject("s7_nok.Image"), System.Drawing.Image)
        Me.Stream7FailIcon.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Stream7FailIcon.Location = New System.Drawing.Point(490, 151)
        Me.Stream7FailIcon.Name = "s7_nok"
        Me.Stream7FailIcon.Size = New System.Drawing.Size(15, 15)
        Me.Stream7FailIcon.TabIndex = 76
        Me.Stream7FailIcon.TabStop = False
        Me.Stream7FailIcon.Visible = False
        '
        'Stream8OkIcon
        '
        Me.Stream8OkIcon.Image = CType(resources.GetObject("s8_ok.Image"), System.Drawing.Image)
        Me.Stream8OkIcon.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Stream8OkIcon.Location = New System.Drawing.Point(490, 170)
        Me.Stream8OkIcon.Name = "s8_ok"
        Me.Stream8OkIcon.Size = New System.Drawing.Size(15, 15)
        Me.Stream8OkIcon.TabIndex = 75
        Me.Stream8OkIcon.TabStop = False
        Me.Stream8OkIcon.Visible = False
        '
        'Stream7OkIcon
        '
        Me.Stream7OkIcon.Image = CType(resources.GetObject("s7_ok.Image"), System.Drawing.Image)
        Me.Stream7OkIcon.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Stream7OkIcon.Location = New System.Drawing.Point(490, 151)
        Me.Stream7OkIcon.Name = "s7_ok"
        Me.Stream7OkIcon.Size = New System.Drawing.Size(15, 15)
        Me.Stream7OkIcon.TabIndex = 74
        Me.Stream7OkIcon.TabStop = False
        Me.Stream7OkIcon.Visible = False
        '
        's8_res
        '
        Me.s8_res.AutoSize = True
        Me.s8_res.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.s8_res.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.s8_res.Location = New System.Drawing.Point(429, 172)
        Me.s8_res.Name = "s8_res"
        Me.s8_res.Size = New System.Drawing.Size(19, 13)
        Me.s8_res.TabIndex = 73
        Me.s8_res.Text = "---"
        '
        's7_res
        '
        Me.s7_res.AutoSize = True
        Me.s7_res.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.s7_res.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.s7_res.Location = New System.Drawing.Point(429, 153)
        Me.s7_res.Name = "s7_res"
        Me.s7_res.Size = New System.Drawing.Size(19, 13)
        Me.s7_res.TabIndex = 72
        Me.s7_res.Text = "---"
        '
        's8_rate
        '
        Me.s8_rate.AutoSize = True
        Me.s8_rate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.s8_rate.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.s8_rate.Location = New System.Drawing.Point(374, 172)
        Me.s8_rate.Name = "s8_rate"
        Me.s8_rate.Size = New System.Drawing.Size(19, 13)
        Me.s8_rate.TabIndex = 71
        Me.s8_rate.Text = "---"
        '
        's7_rate
        '
        Me.s7_rate.AutoSize = True
        Me.s7_rate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.s7_rate.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.s7_rate.Location = New System.Drawing.Point(374, 153)
        Me.s7_rate.Name = "s7_rate"
        Me.s7_rate.Size = New System.Drawing.Size(19, 13)
        Me.s7_rate.TabIndex = 70
        Me.s7_rate.Text = "---"
        '
        'Stream8ChannelsLabel
        '
        Me.Stream8ChannelsLabel.AutoSize = True
        Me.Stream8ChannelsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Stream8ChannelsLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Stream8ChannelsLabel.Location = New System.Drawing.Point(328, 172)
        Me.Stream8ChannelsLabel.Name = "s8_ch"
        Me.Stream8ChannelsLabel.Size = New System.Drawing.Size(15, 13)
        Me.Stream8ChannelsLabel.TabIndex = 69
        Me.Stream8ChannelsLabel.Text = "--"
        '
        'Stream7ChannelsLabel
        '
        Me.Stream7ChannelsLabel.AutoSize = True
        Me.Stream7ChannelsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Stream7ChannelsLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Stream7ChannelsLabel.Location = New System.Drawing.Point(328, 153)
        Me.Stream7ChannelsLabel.Name = "s7_ch"
        Me.Stream7ChannelsLabel.Size = New System.Drawing.Size(15, 13)
        Me.Stream7ChannelsLabel.TabIndex = 68
        Me.Stream7ChannelsLabel.Text = "--"
        '
        's8_form
        '
        Me.s8_form.AutoSize = True
        Me.s8_form.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.s8_form.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.s8_form.Location = New System.Drawing.Point(283, 172)
        Me.s8_form.Name = "s8_form"
        Me.s8_form.Size = New System.Drawing.Size(19, 13)
        Me.s8_form.TabIndex = 67
        Me.s8_form.Text = "---"
        '
        's7_form
        '
        Me.s7_form.AutoSize = True
        Me.s7_form.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.s7_form.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.s7_form.Location = New System.Drawing.Point(283, 153)
        Me.s7_form.Name = "s7_form"
        Me.s7_form.Size = New System.Drawing.Size(19, 13)
        Me.s7_form.TabIndex = 66
        Me.s7_form.Text = "---"
        '
        's8_src
        '
        Me.s8_src.AutoSize = True
        Me.s8_src.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.s8_src.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.s8_src.Location = New System.Drawing.Point(196, 172)
        Me.s8_src.Name = "s8_src"
        Me.s8_src.Size = New System.Drawing.Size(19, 13)
        Me.s8_src.TabIndex = 65
        Me.s8_src.Text = "---"
        '
        's7_src
        '
        Me.s7_src.AutoSize = True
        Me.s7_src.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.s7_src.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.s7_src.Location = New System.Drawing.Point(196, 153)
        Me.s7_src.Name = "s7_src"
        Me.s7_src.Size = New System.Drawing.Size(19, 13)
        Me.s7_src.TabIndex = 64
        Me.s7_src.Text = "---"
        '
        'Label35_check
        '
        Me.Label35_check.AutoSize = True
        Me.Label35_check.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label35_check.Location = New System.Drawing.Point(3, 172)
        Me.Label35_check.Margin = New System.Windows.Forms.Padding(3)
        Me.Label35_check.MinimumSize = New System.Drawing.Size(191, 13)
        Me.Label35_check.Name = "Label35_check"
        Me.Label35_check.Size = New System.Drawing.Size(191, 13)
        Me.Label35_check.TabIndex = 63
        Me.Label35_check.Text = "Rechts hinten SR:"
        Me.Label35_check.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36_check
        '
        Me.Label36_check.AutoSize = True
        Me.Label36_check.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label36_check.Location = New System.Drawing.Point(3, 153)
        Me.Label36_check.Margin = New System.Windows.Forms.Padding(3)
        Me.Label36_check.MinimumSize = New System.Drawing.Size(191, 13)
        Me.Label36_check.Name = "Label36_check"
        Me.Label36_check.Size = New System.Drawing.Size(191, 13)
        Me.Label36_check.TabIndex = 62
        Me.Label36_check.Text = "Links hinten SR:"
        Me.Label36_check.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        's6_full
        '
        Me.s6_full.AutoSize = True
        Me.s6_full.Location = New System.Drawing.Point(221, 134)
        Me.s6_full.Name = "s6_full"
        Me.s6_full.Size = New System.Drawing.Size(44, 13)
        Me.s6_full.TabIndex = 61
        Me.s6_full.Text = "s6_full"
        Me.s6_full.Visible = False
        '
        's5_full
        '
        Me.s5_full.AutoSize = True
        Me.s5_full.Location = New System.Drawing.Point(221, 115)
        Me.s5_full.Name = "s5_full"
        Me.s5_full.Size = New System.Drawing.Size(44, 13)
        Me.s5_full.TabIndex = 60
        Me.s5_full.Text = "s5_full"
        Me.s5_full.Visible = False
        '
        's4_full
        '
        Me.s4_full.AutoSize = True
        Me.s4_full.Location = New System.Drawing.Point(221, 96)
        Me.s4_full.Name = "s4_full"
        Me.s4_full.Size = New System.Drawing.Size(44, 13)
        Me.s4_full.TabIndex = 59
        Me.s4_full.Text = "s4_full"
        Me.s4_full.Visible = False
        '
        's3_full
        '
        Me.s3_full.AutoSize = True
        Me.s3_full.Location = New System.Drawing.Point(221, 77)
        Me.s3_full.Name = "s3_full"
        Me.s3_full.Size = New System.Drawing.Size(44, 13)
        Me.s3_full.TabIndex = 58
        Me.s3_full.Text = "s3_full"
        Me.s3_full.Visible = False
        '
        's2_full
        '
        Me.s2_full.AutoSize = True
        Me.s2_full.Location = New System.Drawing.Point(221, 58)
        Me.s2_full.Name = "s2_full"
        Me.s2_full.Size = New System.Drawing.Size(44, 13)
        Me.s2_full.TabIndex = 57
        Me.s2_full.Text = "s2_full"
        Me.s2_full.Visible = False
        '
        's1_full
        '
        Me.s1_full.AutoSize = True
        Me.s1_full.Location = New System.Drawing.Point(221, 39)
        Me.s1_full.Name = "s1_full"
        Me.s1_full.Size = New System.Drawing.Size(44, 13)
        Me.s1_full.TabIndex = 56
        Me.s1_full.Text = "s1_full"
        Me.s1_full.Visible = False
        '
        'Stream6FailIcon
        '
        Me.Stream6FailIcon.Image = CType(resources.GetObject("s6_nok.Image"), System.Drawing.Image)
        Me.Stream6FailIcon.Location = New System.Drawing.Point(490, 132)
        Me.Stream6FailIcon.Name = "s6_nok"
        Me.Stream6FailIcon.Size = New System.Drawing.Size(15, 15)
        Me.Stream6FailIcon.TabIndex = 55
        Me.Stream6FailIcon.TabStop = False
        Me.Stream6FailIcon.Visible = False
        '
        'Stream5FailIcon
        '
        Me.Stream5FailIcon.Image = CType(resources.GetObject("s5_nok.Image"), System.Drawing.Image)
        Me.Stream5FailIcon.Location = New System.Drawing.Point(490, 113)
        Me.Stream5FailIcon.Name = "s5_nok"
        Me.Stream5FailIcon.Size = New System.Drawing.Size(15, 15)
        Me.Stream5FailIcon.TabIndex = 54
        Me.Stream5FailIcon.TabStop = False
        Me.Stream5FailIcon.Visible = False
        '
        'Stream4FailIcon
        '
        Me.Stream4FailIcon.Image = CType(resources.GetObject("s4_nok.Image"), System.Drawing.Image)
        Me.Stream4FailIcon.Location = New System.Drawing.Point(490, 94)
        Me.Stream4FailIcon.Name = "s4_nok"
        Me.Stream4FailIcon.Size = New System.Drawing.Size(15, 15)
        Me.Stream4FailIcon.TabIndex = 53
        Me.Stream4FailIcon.TabStop = False
        Me.Stream4FailIcon.Visible = False
        '
        'Stream3FailIcon
        '
        Me.Stream3FailIcon.Image = CType(resources.GetObject("s3_nok.Image"), System.Drawing.Image)
        Me.Stream3FailIcon.Location = New System.Drawing.Point(490, 75)
        Me.Stream3FailIcon.Name = "s3_nok"
        Me.Stream3FailIcon.Size = New System.Drawing.Size(15, 15)
        Me.Stream3FailIcon.TabIndex = 52
        Me.Stream3FailIcon.TabStop = False
        Me.Stream3FailIcon.Visible = False
        '
        'Stream2FailIcon
        '
        Me.Stream2FailIcon.Image = CType(resources.GetObject("s2_nok.Image"), System.Drawing.Image)
        Me.Stream2FailIcon.Location = New System.Drawing.Point(490, 56)
        Me.Stream2FailIcon.Name = "s2_nok"
        Me.Stream2FailIcon.Size = New System.Drawing.Size(15, 15)
        Me.Stream2FailIcon.TabIndex = 9
        Me.Stream2FailIcon.TabStop = False
        Me.Stream2FailIcon.Visible = False
        '
        'Stream1FailIcon
        '
        Me.Stream1FailIcon.Image = CType(resources.GetObject("s1_nok.Image"), System.Drawing.Image)
        Me.Stream1FailIcon.Location = New System.Drawing.Point(490, 37)
        Me.Stream1FailIcon.Name = "s1_nok"
        Me.Stream1FailIcon.Size = New System.Drawing.Size(15, 15)
        Me.Stream1FailIcon.TabIndex = 9
        Me.Stream1FailIcon.TabStop = False
        Me.Stream1FailIcon.Visible = False
        '
        's6_ok
        '
        Me.s6_ok.Image = CType(resources.GetObject("s6_ok.Image"), System.Drawing.Image)
        Me.s6_ok.Location = New System.Drawing.Point(490, 132)
        Me.s6_ok.Name = "s6_ok"
        Me.s6_ok.Size = New System.Drawing.Size(15, 15)
        Me.s6_ok.TabIndex = 51
        Me.s6_ok.TabStop = False
        Me.s6_ok.Visible = False
        '
        's5_ok
        '
        Me.s5_ok.Image = CType(resources.GetObject("s5_ok.Image"), System.Drawing.Image)
        Me.s5_ok.Location = New System.Drawing.Point(490, 113)
        Me.s5_ok.Name = "s5_ok"
        Me.s5_ok.Size = New System.Drawing.Size(15, 15)
        Me.s5_ok.TabIndex = 50
        Me.s5_ok.TabStop = False
        Me.s5_ok.Visible = False
        '
        's4_ok
        '
        Me.s4_ok.Image = CType(resources.GetObject("s4_ok.Image"), System.Drawing.Image)
        Me.s4_ok.Location = New System.Drawing.Point(490, 94)
        Me.s4_ok.Name = "s4_ok"
        Me.s4_ok.Size = New System.Drawing.Size(15, 15)
        Me.s4_ok.TabIndex = 49
        Me.s4_ok.TabStop = False
        Me.s4_ok.Visible = False
        '
        's3_ok
        '
        Me.s3_ok.Image = CType(resources.GetObject("s3_ok.Image"), System.Drawing.Image)
        Me.s3_ok.Location = New System.Drawing.Point(490, 75)
        Me.s3_ok.Name = "s3_ok"
        Me.s3_ok.Size = New System.Drawing.Size(15, 15)
        Me.s3_ok.TabIndex = 48
        Me.s3_ok.TabStop = False
        Me.s3_ok.Visible = False
        '
        's2_ok
        '
        Me.s2_ok.Image = CType(resources.GetObject("s2_ok.Image"), System.Drawing.Image)
        Me.s2_ok.Location = New System.Drawing.Point(490, 56)
        Me.s2_ok.Name = "s2_ok"
        Me.s2_ok.Size = New System.Drawing.Size(15, 15)
        Me.s2_ok.TabIndex = 47
        Me.s2_ok.TabStop = False
        Me.s2_ok.Visible = False
        '
        's1_ok
        '
        Me.s1_ok.Image = CType(resources.GetObject("s1_ok.Image"), System.Drawing.Image)
        Me.s1_ok.Location = New System.Drawing.Point(490, 37)
        Me.s1_ok.Name = "s1_ok"
        Me.s1_ok.Size = New System.Drawing.Size(15, 15)
        Me.s1_ok.TabIndex = 13
        Me.s1_ok.TabStop = False
        Me.s1_ok.Visible = False
        '
        's6_res
        '
        Me.s6_res.AutoSize = True
        Me.s6_res.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.s6_res.Location = New System.Drawing.Point(429, 134)
        Me.s6_res.Name = "s6_res"
        Me.s6_res.Size = New System.Drawing.Size(19, 13)
        Me.s6_res.TabIndex = 46
        Me.s6_res.Text = "---"
        '
        's5_res
        '
        Me.s5_res.AutoSize = True
        Me.s5_res.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.s5_res.Location = New System.Drawing.Point(429, 115)
        Me.s5_res.Name = "s5_res"
        Me.s5_res.Size = New System.Drawing.Size(19, 13)
        Me.s5_res.TabIndex = 45
        Me.s5_res.Text = "---"
        '
        's4_res
        '
        Me.s4_res.AutoSize = True
        Me.s4_res.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.s4_res.Location = New System.Drawing.Point(429, 96)
        Me.s4_res.Name = "s4_res"
        Me.s4_res.Size = New System.Drawing.Size(19, 13)
        Me.s4_res.TabIndex = 44
        Me.s4_res.Text = "---"
        '
        's3_res
        '
        Me.s3_res.AutoSize = True
        Me.s3_res.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.s3_res.Location = New System.Drawing.Point(429, 77)
        Me.s3_res.Name = "s3_res"
        Me.s3_res.Size = New System.Drawing.Size(19, 13)
        Me.s3_res.TabIndex = 43
        Me.s3_res.Text = "---"
        '
        's2_res
        '
        Me.s2_res.AutoSize = True
        Me.s2_res.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.s2_res.Location = New System.Drawing.Point(429, 58)
        Me.s2_res.Name = "s2_res"
        Me.s2_res.Size = New System.Drawing.Size(19, 13)
        Me.s2_res.TabIndex = 42
        Me.s2_res.Text = "---"
        '
        's1_res
        '
        Me.s1_res.AutoSize = True
        Me.s1_res.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.s1_res.Location = New System.Drawing.Point(429, 39)
        Me.s1_res.Name = "s1_res"
        Me.s1_res.Size = New System.Drawing.Size(19, 13)
        Me.s1_res.TabIndex = 41
        Me.s1_res.Text = "---"
        '
        's6_rate
        '
        Me.s6_rate.AutoSize = True
        Me.s6_rate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.s6_rate.Location = New System.Drawing.Point(374, 134)
        Me.s6_rate.Name = "s6_rate"
        Me.s6_rate.Size = New System.Drawing.Size(19, 13)
        Me.s6_rate.TabIndex = 40
        Me.s6_rate.Text = "---"
        '
        's5_rate
        '
        Me.s5_rate.AutoSize = True
        Me.s5_rate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.s5_rate.Location = New System.Drawing.Point(374, 115)
        Me.s5_rate.Name = "s5_rate"
        Me.s5_rate.Size = New System.Drawing.Size(19, 13)
        Me.s5_rate.TabIndex = 39
        Me.s5_rate.Text = "---"
        '
        's4_rate
        '
        Me.s4_rate.AutoSize = True
        Me.s4_rate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.s4_rate.Location = New System.Drawing.Point(374, 96)
        Me.s4_rate.Name = "s4_rate"
        Me.s4_rate.Size = New System.Drawing.Size(19, 13)
        Me.s4_rate.TabIndex = 38
        Me.s4_rate.Text = "---"
        '
        's3_rate
        '
        Me.s3_rate.AutoSize = True
        Me.s3_rate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.s3_rate.Location = New System.Drawing.Point(374, 77)
        Me.s3_rate.Name = "s3_rate"
        Me.s3_rate.Size = New System.Drawing.Size(19, 13)
        Me.s3_rate.TabIndex = 37
        Me.s3_rate.Text = "---"
        '
        's2_rate
        '
        Me.s2_rate.AutoSize = True
        Me.s2_rate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.s2_rate.Location = New System.Drawing.Point(374, 58)
        Me.s2_rate.Name = "s2_rate"
        Me.s2_rate.Size = New System.Drawing.Size(19, 13)
        Me.s2_rate.TabIndex = 36
        Me.s2_rate.Text = "---"
        '
        's1_rate
        '
        Me.s1_rate.AutoSize = True
        Me.s1_rate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.s1_rate.Location = New System.Drawing.Point(374, 39)
        Me.s1_rate.Name = "s1_rate"
        Me.s1_rate.Size = New System.Drawing.Size(19, 13)
        Me.s1_rate.TabIndex = 35
        Me.s1_rate.Text = "---"
        '
        's6_ch
        '
        Me.s6_ch.AutoSize = True
        Me.s6_ch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.s6_ch.Location = New System.Drawing.Point(328, 134)
        Me.s6_ch.Name = "s6_ch"
        Me.s6_ch.Size = New System.Drawing.Size(15, 13)
        Me.s6_ch.TabIndex = 34
        Me.s6_ch.Text = "--"
        '
        's5_ch
        '
        Me.s5_ch.AutoSize = True
        Me.s5_ch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.s5_ch.Location = New System.Drawing.Point(328, 115)
        Me.s5_ch.Name = "s5_ch"
        Me.s5_ch.Size = New System.Drawing.Size(15, 13)
        Me.s5_ch.TabIndex = 33
        Me.s5_ch.Text = "--"
        '
        's4_ch
        '
        Me.s4_ch.AutoSize = True
        Me.s4_ch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.s4_ch.Location = New System.Drawing.Point(328, 96)
        Me.s4_ch.Name = "s4_ch"
        Me.s4_ch.Size = New System.Drawing.Size(15, 13)
        Me.s4_ch.TabIndex = 32
        Me.s4_ch.Text = "--"
        '
        's3_ch
        '
        Me.s3_ch.AutoSize = True
        Me.s3_ch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.s3_ch.Location = New System.Drawing.Point(328, 77)
        Me.s3_ch.Name = "s3_ch"
        Me.s3_ch.Size = New System.Drawing.Size(15, 13)
        Me.s3_ch.TabIndex = 31
        Me.s3_ch.Text = "--"
        '
        's2_ch
        '
        Me.s2_ch.AutoSize = True
        Me.s2_ch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.s2_ch.Location = New System.Drawing.Point(328, 58)
        Me.s2_ch.Name = "s2_ch"
        Me.s2_ch.Size = New System.Drawing.Size(15, 13)
        Me.s2_ch.TabIndex = 30
        Me.s2_ch.Text = "--"
        '
        's1_ch
        '
        Me.s1_ch.AutoSize = True
        Me.s1_ch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.s1_ch.Location = New System.Drawing.Point(328, 39)
        Me.s1_ch.Name = "s1_ch"
        Me.s1_ch.Size = New System.Drawing.Size(15, 13)
        Me.s1_ch.TabIndex = 29
        Me.s1_ch.Text = "--"
        '
        's6_form
        '
        Me.s6_form.AutoSize = True
        Me.s6_form.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.s6_form.Location = New System.Drawing.Point(283, 134)
        Me.s6_form.Name = "s6_form"
        Me.s6_form.Size = New System.Drawing.Size(19, 13)
        Me.s6_form.TabIndex = 28
        Me.s6_form.Text = "---"
        '
        's5_form
        '
        Me.s5_form.AutoSize = True
        Me.s5_form.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.s5_form.Location = New System.Drawing.Point(283, 115)
        Me.s5_form.Name = "s5_form"
        Me.s5_form.Size = New System.Drawing.Size(19, 13)
        Me.s5_form.TabIndex = 27
        Me.s5_form.Text = "---"
        '
        's4_form
        '
        Me.s4_form.AutoSize = True
        Me.s4_form.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.s4_form.Location = New System.Drawing.Point(283, 96)
        Me.s4_form.Name = "s4_form"
        Me.s4_form.Size = New System.Drawing.Size(19, 13)
        Me.s4_form.TabIndex = 26
        Me.s4_form.Text = "---"
        '
        's3_form
        '
        Me.s3_form.AutoSize = True
        Me.s3_form.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.s3_form.Location = New System.Drawing.Point(283, 77)
        Me.s3_form.Name = "s3_form"
        Me.s3_form.Size = New System.Drawing.Size(19, 13)
        Me.s3_form.TabIndex = 25
        Me.s3_form.Text = "---"
        '
        's2_form
        '
        Me.s2_form.AutoSize = True
        Me.s2_form.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.s2_form.Location = New System.Drawing.Point(283, 58)
        Me.s2_form.Name = "s2_form"
        Me.s2_form.Size = New System.Drawing.Size(19, 13)
        Me.s2_form.TabIndex = 24
        Me.s2_form.Text = "---"
        '
        's1_form
        '
        Me.s1_form.AutoSize = True
        Me.s1_form.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.s1_form.Location = New System.Drawing.Point(283, 39)
        Me.s1_form.Name = "s1_form"
        Me.s1_form.Size = New System.Drawing.Size(19, 13)
        Me.s1_form.TabIndex = 23
        Me.s1_form.Text = "---"
        '
        's6_src
        '
        Me.s6_src.AutoSize = True
        Me.s6_src.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.s6_src.Location = New System.Drawing.Point(196, 134)
        Me.s6_src.Name = "s6_src"
        Me.s6_src.Size = New System.Drawing.Size(19, 13)
        Me.s6_src.TabIndex = 22
        Me.s6_src.Text = "---"
        '
        's5_src
        '
        Me.s5_src.AutoSize = True
        Me.s5_src.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.s5_src.Location = New System.Drawing.Point(196, 115)
        Me.s5_src.Name = "s5_src"
        Me.s5_src.Size = New System.Drawing.Size(19, 13)
        Me.s5_src.TabIndex = 21
        Me.s5_src.Text = "---"
        '
        's4_src
        '
        Me.s4_src.AutoSize = True
        Me.s4_src.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.s4_src.Location = New System.Drawing.Point(196, 96)
        Me.s4_src.Name = "s4_src"
        Me.s4_src.Size = New System.Drawing.Size(19, 13)
        Me.s4_src.TabIndex = 20
        Me.s4_src.Text = "---"
        '
        's3_src
        '
        Me.s3_src.AutoSize = True
        Me.s3_src.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.s3_src.Location = New System.Drawing.Point(196, 77)
        Me.s3_src.Name = "s3_src"
        Me.s3_src.Size = New System.Drawing.Size(19, 13)
        Me.s3_src.TabIndex = 19
        Me.s3_src.Text = "---"
        '
        's2_src
        '
        Me.s2_src.AutoSize = True
        Me.s2_src.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.s2_src.Location = New System.Drawing.Point(196, 58)
        Me.s2_src.Name = "s2_src"
        Me.s2_src.Size = New System.Drawing.Size(19, 13)
        Me.s2_src.TabIndex = 18
        Me.s2_src.Text = "---"
        '
        's1_src
        '
        Me.s1_src.AutoSize = True
        Me.s1_src.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.s1_src.Location = New System.Drawing.Point(196, 39)
        Me.s1_src.Name = "s1_src"
        Me.s1_src.Size = New System.Drawing.Size(19, 13)
        Me.s1_src.TabIndex = 17
        Me.s1_src.Text = "---"
        '
        'Label23_check
        '
        Me.Label23_check.AutoSize = True
        Me.Label23_check.Location = New System.Drawing.Point(277, 16)
        Me.Label23_check.Name = "Label23_check"
        Me.Label23_check.Size = New System.Drawing.Size(45, 13)
        Me.Label23_check.TabIndex = 16
        Me.Label23_check.Text = "Format"
        '
        'Label22_check
        '
        Me.Label22_check.AutoSize = True
        Me.Label22_check.Location = New System.Drawing.Point(426, 16)
        Me.Label22_check.Name = "Label22_check"
        Me.Label22_check.Size = New System.Drawing.Size(63, 13)
        Me.Label22_check.TabIndex = 15
        Me.Label22_check.Text = "Auflösung"
        '
        'Label21_check
        '
        Me.Label21_check.AutoSize = True
        Me.Label21_check.Location = New System.Drawing.Point(369, 16)
        Me.Label21_check.Name = "Label21_check"
        Me.Label21_check.Size = New System.Drawing.Size(56, 13)
        Me.Label21_check.TabIndex = 14
        Me.Label21_check.Text = "Spl Rate"
        '
        'Label20_check
        '
        Me.Label20_check.AutoSize = True
        Me.Label20_check.Location = New System.Drawing.Point(324, 16)
        Me.Label20_check.Name = "Label20_check"
        Me.Label20_check.Size = New System.Drawing.Size(46, 13)
        Me.Label20_check.TabIndex = 13
        Me.Label20_check.Text = "Kanäle"
        '
        'Label19_check
        '
        Me.Label19_check.AutoSize = True
        Me.Label19_check.Location = New System.Drawing.Point(188, 16)
        Me.Label19_check.Name = "Label19_check"
        Me.Label19_check.Size = New System.Drawing.Size(43, 13)
        Me.Label19_check.TabIndex = 12
        Me.Label19_check.Text = "Quelle"
        '
        'Label13_check
        '
        Me.Label13_check.AutoSize = True
        Me.Label13_check.Location = New System.Drawing.Point(3, 134)
        Me.Label13_check.Margin = New System.Windows.Forms.Padding(3)
        Me.Label13_check.MinimumSize = New System.Drawing.Size(191, 13)
        Me.Label13_check.Name = "Label13_check"
        Me.Label13_check.Size = New System.Drawing.Size(191, 13)
        Me.Label13_check.TabIndex = 11
        Me.Label13_check.Text = "Rechts SR:"
        Me.Label13_check.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14_check
        '
        Me.Label14_check.AutoSize = True
        Me.Label14_check.Location = New System.Drawing.Point(3, 115)
        Me.Label14_check.Margin = New System.Windows.Forms.Padding(3)
        Me.Label14_check.MinimumSize = New System.Drawing.Size(191, 13)
        Me.Label14_check.Name = "Label14_check"
        Me.Label14_check.Size = New System.Drawing.Size(191, 13)
        Me.Label14_check.TabIndex = 10
        Me.Label14_check.Text = "Links SR:"
        Me.Label14_check.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15_check
        '
        Me.Label15_check.AutoSize = True
        Me.Label15_check.Location = New System.Drawing.Point(3, 96)
        Me.Label15_check.Margin = New System.Windows.Forms.Padding(3)
        Me.Label15_check.MinimumSize = New System.Drawing.Size(191, 13)
        Me.Label15_check.Name = "Label15_check"
        Me.Label15_check.Size = New System.Drawing.Size(191, 13)
        Me.Label15_check.TabIndex = 9
        Me.Label15_check.Text = "LFE    |  Left B SR+Right B SR:"
        Me.Label15_check.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16_check
        '
        Me.Label16_check.AutoSize = True
        Me.Label16_check.Location = New System.Drawing.Point(3, 77)
        Me.Label16_check.Margin = New System.Windows.Forms.Padding(3)
        Me.Label16_check.MinimumSize = New System.Drawing.Size(191, 13)
        Me.Label16_check.Name = "Label16_check"
        Me.Label16_check.Size = New System.Drawing.Size(191, 13)
        Me.Label16_check.TabIndex = 8
        Me.Label16_check.Text = "Mitte   |   Links SR+Rechts SR:"
        Me.Label16_check.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17_check
        '
        Me.Label17_check.AutoSize = True
        Me.Label17_check.Location = New System.Drawing.Point(3, 58)
        Me.Label17_check.Margin = New System.Windows.Forms.Padding(3)
        Me.Label17_check.MinimumSize = New System.Drawing.Size(191, 13)
        Me.Label17_check.Name = "Label17_check"
        Me.Label17_check.Size = New System.Drawing.Size(191, 13)
        Me.Label17_check.TabIndex = 7
        Me.Label17_check.Text = "Rechts  | Mitte+LFE:"
        Me.Label17_check.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18_check
        '
        Me.Label18_check.AutoSize = True
        Me.Label18_check.Location = New System.Drawing.Point(3, 39)
        Me.Label18_check.Margin = New System.Windows.Forms.Padding(3)
        Me.Label18_check.MinimumSize = New System.Drawing.Size(191, 13)
        Me.Label18_check.Name = "Label18_check"
        Me.Label18_check.Size = New System.Drawing.Size(191, 13)
        Me.Label18_check.TabIndex = 6
        Me.Label18_check.Text = "Links  | Links+Rechts | Mehrk.:"
        Me.Label18_check.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'datacheck
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(538, 491)
        Me.Controls.Add(Me.Ton_box)
        Me.Controls.Add(Me.Bild_box)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(544, 516)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(544, 516)
        Me.Name = "datacheck"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Überprüfung der Daten"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Bild_box.ResumeLayout(False)
        Me.Bild_box.PerformLayout()
        Me.Rechts_box.ResumeLayout(False)
        Me.Rechts_box.PerformLayout()
        CType(Me.RightDepthFailIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.r_res_nok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.r_format_nok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightQuantizationFailIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.r_dep_ok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.r_res_ok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.r_format_ok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.r_qu_ok, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Links_Box.ResumeLayout(False)
        Me.Links_Box.PerformLayout()
        CType(Me.LeftDepthFailIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.l_res_nok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.l_format_nok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftQuantizationFailIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.l_dep_ok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.l_res_ok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.l_format_ok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.l_qu_ok, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Ton_box.ResumeLayout(False)
        Me.Ton_box.PerformLayout()
        CType(Me.Stream8FailIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Stream7FailIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Stream8OkIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Stream7OkIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Stream6FailIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Stream5FailIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Stream4FailIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Stream3FailIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Stream2FailIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Stream1FailIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.s6_ok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.s5_ok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.s4_ok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.s3_ok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.s2_ok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.s1_ok, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
