Partial Public Class dcpwrapping
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dcpwrapping))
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
        Me.mxf_box = New System.Windows.Forms.GroupBox
        Me.tab1 = New System.Windows.Forms.TabControl
        Me.ReelTab1 = New System.Windows.Forms.TabPage
        Me.mxfbox = New System.Windows.Forms.GroupBox
        Me.pic_src = New System.Windows.Forms.TextBox
        Me.snd_start = New System.Windows.Forms.TextBox
        Me.Labelsubtitel = New System.Windows.Forms.Label
        Me.label_pic_duration = New System.Windows.Forms.Label
        Me.Label_picmxf = New System.Windows.Forms.Label
        Me.Label_snd_start = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label_snd_duration = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.pic_start = New System.Windows.Forms.TextBox
        Me.sub_src = New System.Windows.Forms.TextBox
        Me.pic_duration = New System.Windows.Forms.TextBox
        Me.ton_src = New System.Windows.Forms.TextBox
        Me.label_pic_start = New System.Windows.Forms.Label
        Me.Button9 = New System.Windows.Forms.Button
        Me.snd_duration = New System.Windows.Forms.TextBox
        Me.Label_tonmxf = New System.Windows.Forms.Label
        Me.ReelTab2 = New System.Windows.Forms.TabPage
        Me.mxf_box2 = New System.Windows.Forms.GroupBox
        Me.pic_src2 = New System.Windows.Forms.TextBox
        Me.snd_start2 = New System.Windows.Forms.TextBox
        Me.label_pic_duration2 = New System.Windows.Forms.Label
        Me.Labelsubtitel2 = New System.Windows.Forms.Label
        Me.Label_snd_start2 = New System.Windows.Forms.Label
        Me.Label_picmxf2 = New System.Windows.Forms.Label
        Me.Label_snd_duration2 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.pic_start2 = New System.Windows.Forms.TextBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.pic_duration2 = New System.Windows.Forms.TextBox
        Me.sub_src2 = New System.Windows.Forms.TextBox
        Me.label_pic_start2 = New System.Windows.Forms.Label
        Me.ton_src2 = New System.Windows.Forms.TextBox
        Me.snd_duration2 = New System.Windows.Forms.TextBox
        Me.Button5 = New System.Windows.Forms.Button
        Me.Label_tonmxf2 = New System.Windows.Forms.Label
        Me.reel2aktiv = New System.Windows.Forms.CheckBox
        Me.ReelTab3 = New System.Windows.Forms.TabPage
        Me.mxf_box3 = New System.Windows.Forms.GroupBox
        Me.pic_src3 = New System.Windows.Forms.TextBox
        Me.snd_start3 = New System.Windows.Forms.TextBox
        Me.label_pic_duration3 = New System.Windows.Forms.Label
        Me.Labelsubtitel3 = New System.Windows.Forms.Label
        Me.Label_snd_start3 = New System.Windows.Forms.Label
        Me.Label_picmxf3 = New System.Windows.Forms.Label
        Me.Label_snd_duration3 = New System.Windows.Forms.Label
        Me.Button6 = New System.Windows.Forms.Button
        Me.pic_start3 = New System.Windows.Forms.TextBox
        Me.Button7 = New System.Windows.Forms.Button
        Me.pic_duration3 = New System.Windows.Forms.TextBox
        Me.sub_src3 = New System.Windows.Forms.TextBox
        Me.label_pic_start3 = New System.Windows.Forms.Label
        Me.ton_src3 = New System.Windows.Forms.TextBox
        Me.snd_duration3 = New System.Windows.Forms.TextBox
        Me.Button10 = New System.Windows.Forms.Button
        Me.Label_tonmxf3 = New System.Windows.Forms.Label
        Me.reel3aktiv = New System.Windows.Forms.CheckBox
        Me.ReelTab4 = New System.Windows.Forms.TabPage
        Me.mxf_box4 = New System.Windows.Forms.GroupBox
        Me.pic_src4 = New System.Windows.Forms.TextBox
        Me.snd_start4 = New System.Windows.Forms.TextBox
        Me.label_pic_duration4 = New System.Windows.Forms.Label
        Me.Labelsubtitel4 = New System.Windows.Forms.Label
        Me.Label_snd_start4 = New System.Windows.Forms.Label
        Me.Label_picmxf4 = New System.Windows.Forms.Label
        Me.Label_snd_duration4 = New System.Windows.Forms.Label
        Me.Button11 = New System.Windows.Forms.Button
        Me.pic_start4 = New System.Windows.Forms.TextBox
        Me.Button12 = New System.Windows.Forms.Button
        Me.pic_duration4 = New System.Windows.Forms.TextBox
        Me.sub_src4 = New System.Windows.Forms.TextBox
        Me.label_pic_start4 = New System.Windows.Forms.Label
        Me.ton_src4 = New System.Windows.Forms.TextBox
        Me.snd_duration4 = New System.Windows.Forms.TextBox
        Me.Button13 = New System.Windows.Forms.Button
        Me.Label_tonmxf4 = New System.Windows.Forms.Label
        Me.reel4aktiv = New System.Windows.Forms.CheckBox
        Me.ReelTab5 = New System.Windows.Forms.TabPage
        Me.mxf_box5 = New System.Windows.Forms.GroupBox
        Me.pic_src5 = New System.Windows.Forms.TextBox
        Me.snd_start5 = New System.Windows.Forms.TextBox
        Me.label_pic_duration5 = New System.Windows.Forms.Label
        Me.Labelsubtitel5 = New System.Windows.Forms.Label
        Me.Label_snd_start5 = New System.Windows.Forms.Label
        Me.Label_picmxf5 = New System.Windows.Forms.Label
        Me.Label_snd_duration5 = New System.Windows.Forms.Label
        Me.Button14 = New System.Windows.Forms.Button
        Me.pic_start5 = New System.Windows.Forms.TextBox
        Me.Button15 = New System.Windows.Forms.Button
        Me.pic_duration5 = New System.Windows.Forms.TextBox
        Me.sub_src5 = New System.Windows.Forms.TextBox
        Me.label_pic_start5 = New System.Windows.Forms.Label
        Me.ton_src5 = New System.Windows.Forms.TextBox
        Me.snd_duration5 = New System.Windows.Forms.TextBox
        Me.Button16 = New System.Windows.Forms.Button
        Me.Label_tonmxf5 = New System.Windows.Forms.Label
        Me.reel5aktiv = New System.Windows.Forms.CheckBox
        Me.ReelTab6 = New System.Windows.Forms.TabPage
        Me.mxf_box6 = New System.Windows.Forms.GroupBox
        Me.pic_src6 = New System.Windows.Forms.TextBox
        Me.snd_start6 = New System.Windows.Forms.TextBox
        Me.label_pic_duration6 = New System.Windows.Forms.Label
        Me.Labelsubtitel6 = New System.Windows.Forms.Label
        Me.Label_snd_start6 = New System.Windows.Forms.Label
        Me.Label_picmxf6 = New System.Windows.Forms.Label
        Me.Label_snd_duration6 = New System.Windows.Forms.Label
        Me.Button17 = New System.Windows.Forms.Button
        Me.pic_start6 = New System.Windows.Forms.TextBox
        Me.Button18 = New System.Windows.Forms.Button
        Me.pic_duration6 = New System.Windows.Forms.TextBox
        Me.sub_src6 = New System.Windows.Forms.TextBox
        Me.label_pic_start6 = New System.Windows.Forms.Label
        Me.ton_src6 = New System.Windows.Forms.TextBox
        Me.snd_duration6 = New System.Windows.Forms.TextBox
        Me.Button19 = New System.Windows.Forms.Button
        Me.Label_tonmxf6 = New System.Windows.Forms.Label
        Me.reel6aktiv = New System.Windows.Forms.CheckBox
        Me.ReelTab7 = New System.Windows.Forms.TabPage
        Me.mxf_box7 = New System.Windows.Forms.GroupBox
        Me.pic_src7 = New System.Windows.Forms.TextBox
        Me.snd_start7 = New System.Windows.Forms.TextBox
        Me.label_pic_duration7 = New System.Windows.Forms.Label
        Me.Labelsubtitel7 = New System.Windows.Forms.Label
        Me.Label_snd_start7 = New System.Windows.Forms.Label
        Me.Label_picmxf7 = New System.Windows.Forms.Label
        Me.Label_snd_duration7 = New System.Windows.Forms.Label
        Me.Button20 = New System.Windows.Forms.Button
        Me.pic_start7 = New System.Windows.Forms.TextBox
        Me.Button21 = New System.Windows.Forms.Button
        Me.pic_duration7 = New System.Windows.Forms.TextBox
        Me.sub_src7 = New System.Windows.Forms.TextBox
        Me.label_pic_start7 = New System.Windows.Forms.Label
        Me.ton_src7 = New System.Windows.Forms.TextBox
        Me.snd_duration7 = New System.Windows.Forms.TextBox
        Me.Button22 = New System.Windows.Forms.Button
        Me.Label_tonmxf7 = New System.Windows.Forms.Label
        Me.reel7aktiv = New System.Windows.Forms.CheckBox
        Me.ReelTab8 = New System.Windows.Forms.TabPage
        Me.mxf_box8 = New System.Windows.Forms.GroupBox
        Me.pic_src8 = New System.Windows.Forms.TextBox
        Me.snd_start8 = New System.Windows.Forms.TextBox
        Me.label_pic_duration8 = New System.Windows.Forms.Label
        Me.Labelsubtitel8 = New System.Windows.Forms.Label
        Me.Label_snd_start8 = New System.Windows.Forms.Label
        Me.Label_picmxf8 = New System.Windows.Forms.Label
        Me.Label_snd_duration8 = New System.Windows.Forms.Label
        Me.Button23 = New System.Windows.Forms.Button
        Me.pic_start8 = New System.Windows.Forms.TextBox
        Me.Button24 = New System.Windows.Forms.Button
        Me.pic_duration8 = New System.Windows.Forms.TextBox
        Me.sub_src8 = New System.Windows.Forms.TextBox
        Me.label_pic_start8 = New System.Windows.Forms.Label
        Me.ton_src8 = New System.Windows.Forms.TextBox
        Me.snd_duration8 = New System.Windows.Forms.TextBox
        Me.Button25 = New System.Windows.Forms.Button
        Me.Label_tonmxf8 = New System.Windows.Forms.Label
        Me.reel8aktiv = New System.Windows.Forms.CheckBox
        Me.ReelTab9 = New System.Windows.Forms.TabPage
        Me.mxf_box9 = New System.Windows.Forms.GroupBox
        Me.pic_src9 = New System.Windows.Forms.TextBox
        Me.snd_start9 = New System.Windows.Forms.TextBox
        Me.label_pic_duration9 = New System.Windows.Forms.Label
        Me.Labelsubtitel9 = New System.Windows.Forms.Label
        Me.Label_snd_start9 = New System.Windows.Forms.Label
        Me.Label_picmxf9 = New System.Windows.Forms.Label
        Me.Label_snd_duration9 = New System.Windows.Forms.Label
        Me.Button26 = New System.Windows.Forms.Button
        Me.pic_start9 = New System.Windows.Forms.TextBox
        Me.Button27 = New System.Windows.Forms.Button
        Me.pic_duration9 = New System.Windows.Forms.TextBox
        Me.sub_src9 = New System.Windows.Forms.TextBox
        Me.label_pic_start9 = New System.Windows.Forms.Label
        Me.ton_src9 = New System.Windows.Forms.TextBox
        Me.snd_duration9 = New System.Windows.Forms.TextBox
        Me.Button28 = New System.Windows.Forms.Button
        Me.Label_tonmxf9 = New System.Windows.Forms.Label
        Me.reel9aktiv = New System.Windows.Forms.CheckBox
        Me.Labelfps = New System.Windows.Forms.Label
        Me.framerate = New System.Windows.Forms.ComboBox
        Me.film3d = New System.Windows.Forms.RadioButton
        Me.film2d = New System.Windows.Forms.RadioButton
        Me.mxfcopy = New System.Windows.Forms.CheckBox
        Me.out_box.SuspendLayout()
        Me.Playlist_box.SuspendLayout()
        Me.mxf_box.SuspendLayout()
        Me.tab1.SuspendLayout()
        Me.ReelTab1.SuspendLayout()
        Me.mxfbox.SuspendLayout()
        Me.ReelTab2.SuspendLayout()
        Me.mxf_box2.SuspendLayout()
        Me.ReelTab3.SuspendLayout()
        Me.mxf_box3.SuspendLayout()
        Me.ReelTab4.SuspendLayout()
        Me.mxf_box4.SuspendLayout()
        Me.ReelTab5.SuspendLayout()
        Me.mxf_box5.SuspendLayout()
        Me.ReelTab6.SuspendLayout()
        Me.mxf_box6.SuspendLayout()
        Me.ReelTab7.SuspendLayout()
        Me.mxf_box7.SuspendLayout()
        Me.ReelTab8.SuspendLayout()
        Me.mxf_box8.SuspendLayout()
        Me.ReelTab9.SuspendLayout()
        Me.mxf_box9.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmd_cancel
        '
        Me.cmd_cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmd_cancel.Location = New System.Drawing.Point(287, 539)
        Me.cmd_cancel.Name = "cmd_cancel"
        Me.cmd_cancel.Size = New System.Drawing.Size(104, 34)
        Me.cmd_cancel.TabIndex = 30
        Me.cmd_cancel.TabStop = False
        Me.cmd_cancel.Text = "Abbrechen"
        Me.cmd_cancel.UseVisualStyleBackColor = True
        '
        'cmd_start
        '
        Me.cmd_start.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmd_start.Location = New System.Drawing.Point(150, 539)
        Me.cmd_start.Name = "cmd_start"
        Me.cmd_start.Size = New System.Drawing.Size(104, 34)
        Me.cmd_start.TabIndex = 31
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
        Me.out_box.Location = New System.Drawing.Point(12, 451)
        Me.out_box.Name = "out_box"
        Me.out_box.Size = New System.Drawing.Size(521, 80)
        Me.out_box.TabIndex = 29
        Me.out_box.TabStop = False
        Me.out_box.Text = "Output"
        '
        'lb_ausg3
        '
        Me.lb_ausg3.AutoSize = True
        Me.lb_ausg3.Location = New System.Drawing.Point(12, 54)
        Me.lb_ausg3.Name = "lb_ausg3"
        Me.lb_ausg3.Size = New System.Drawing.Size(71, 13)
        Me.lb_ausg3.TabIndex = 24
        Me.lb_ausg3.Text = "werden soll"
        '
        'lb_ausg2
        '
        Me.lb_ausg2.AutoSize = True
        Me.lb_ausg2.Location = New System.Drawing.Point(12, 41)
        Me.lb_ausg2.Name = "lb_ausg2"
        Me.lb_ausg2.Size = New System.Drawing.Size(98, 13)
        Me.lb_ausg2.TabIndex = 23
        Me.lb_ausg2.Text = "das DCP erstellt"
        '
        'lb_ausg1
        '
        Me.lb_ausg1.AutoSize = True
        Me.lb_ausg1.Location = New System.Drawing.Point(12, 28)
        Me.lb_ausg1.Name = "lb_ausg1"
        Me.lb_ausg1.Size = New System.Drawing.Size(113, 13)
        Me.lb_ausg1.TabIndex = 22
        Me.lb_ausg1.Text = "Verzeichnis in dem"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(472, 25)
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
        Me.dcp_dst.Size = New System.Drawing.Size(326, 20)
        Me.dcp_dst.TabIndex = 11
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
        Me.Playlist_box.Location = New System.Drawing.Point(12, 306)
        Me.Playlist_box.Name = "Playlist_box"
        Me.Playlist_box.Size = New System.Drawing.Size(521, 139)
        Me.Playlist_box.TabIndex = 28
        Me.Playlist_box.TabStop = False
        Me.Playlist_box.Text = "PlayList"
        '
        'artfilm
        '
        Me.artfilm.AutoSize = True
        Me.artfilm.Location = New System.Drawing.Point(12, 104)
        Me.artfilm.Name = "artfilm"
        Me.artfilm.Size = New System.Drawing.Size(79, 13)
        Me.artfilm.TabIndex = 18
        Me.artfilm.Text = "Art des Films"
        '
        'ersteller
        '
        Me.ersteller.AutoSize = True
        Me.ersteller.Location = New System.Drawing.Point(12, 78)
        Me.ersteller.Name = "ersteller"
        Me.ersteller.Size = New System.Drawing.Size(53, 13)
        Me.ersteller.TabIndex = 17
        Me.ersteller.Text = "Ersteller"
        '
        'pkg_name
        '
        Me.pkg_name.AutoSize = True
        Me.pkg_name.Location = New System.Drawing.Point(12, 26)
        Me.pkg_name.Name = "pkg_name"
        Me.pkg_name.Size = New System.Drawing.Size(93, 13)
        Me.pkg_name.TabIndex = 16
        Me.pkg_name.Text = "Package Name"
        '
        'flm_name
        '
        Me.flm_name.AutoSize = True
        Me.flm_name.Location = New System.Drawing.Point(12, 52)
        Me.flm_name.Name = "flm_name"
        Me.flm_name.Size = New System.Drawing.Size(65, 13)
        Me.flm_name.TabIndex = 15
        Me.flm_name.Text = "Film Name"
        '
        'film_bem
        '
        Me.film_bem.Location = New System.Drawing.Point(129, 23)
        Me.film_bem.Name = "film_bem"
        Me.film_bem.Size = New System.Drawing.Size(326, 20)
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
        Me.film_erst.Size = New System.Drawing.Size(326, 20)
        Me.film_erst.TabIndex = 9
        '
        'film_name
        '
        Me.film_name.Location = New System.Drawing.Point(129, 49)
        Me.film_name.Name = "film_name"
        Me.film_name.Size = New System.Drawing.Size(326, 20)
        Me.film_name.TabIndex = 8
        '
        'mxf_box
        '
        Me.mxf_box.Controls.Add(Me.tab1)
        Me.mxf_box.Controls.Add(Me.Labelfps)
        Me.mxf_box.Controls.Add(Me.framerate)
        Me.mxf_box.Controls.Add(Me.film3d)
        Me.mxf_box.Controls.Add(Me.film2d)
        Me.mxf_box.Controls.Add(Me.mxfcopy)
        Me.mxf_box.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.mxf_box.Location = New System.Drawing.Point(12, 18)
        Me.mxf_box.Name = "mxf_box"
        Me.mxf_box.Size = New System.Drawing.Size(521, 282)
        Me.mxf_box.TabIndex = 33
        Me.mxf_box.TabStop = False
        Me.mxf_box.Text = "MXF"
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
        Me.tab1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tab1.Location = New System.Drawing.Point(6, 19)
        Me.tab1.Name = "tab1"
        Me.tab1.SelectedIndex = 0
        Me.tab1.Size = New System.Drawing.Size(509, 211)
        Me.tab1.TabIndex = 22
        '
        'ReelTab1
        '
        Me.ReelTab1.Controls.Add(Me.mxfbox)
        Me.ReelTab1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReelTab1.Location = New System.Drawing.Point(4, 22)
        Me.ReelTab1.Name = "ReelTab1"
        Me.ReelTab1.Padding = New System.Windows.Forms.Padding(3)
        Me.ReelTab1.Size = New System.Drawing.Size(501, 185)
        Me.ReelTab1.TabIndex = 0
        Me.ReelTab1.Text = "Reel 1"
        Me.ReelTab1.UseVisualStyleBackColor = True
        '
        'mxfbox
        '
        Me.mxfbox.Controls.Add(Me.pic_src)
        Me.mxfbox.Controls.Add(Me.snd_start)
        Me.mxfbox.Controls.Add(Me.Labelsubtitel)
        Me.mxfbox.Controls.Add(Me.label_pic_duration)
        Me.mxfbox.Controls.Add(Me.Label_picmxf)
        Me.mxfbox.Controls.Add(Me.Label_snd_start)
        Me.mxfbox.Controls.Add(Me.Button2)
        Me.mxfbox.Controls.Add(Me.Label_snd_duration)
        Me.mxfbox.Controls.Add(Me.Button1)
        Me.mxfbox.Controls.Add(Me.pic_start)
        Me.mxfbox.Controls.Add(Me.sub_src)
        Me.mxfbox.Controls.Add(Me.pic_duration)
        Me.mxfbox.Controls.Add(Me.ton_src)
        Me.mxfbox.Controls.Add(Me.label_pic_start)
        Me.mxfbox.Controls.Add(Me.Button9)
        Me.mxfbox.Controls.Add(Me.snd_duration)
        Me.mxfbox.Controls.Add(Me.Label_tonmxf)
        Me.mxfbox.Location = New System.Drawing.Point(3, 29)
        Me.mxfbox.Name = "mxfbox"
        Me.mxfbox.Size = New System.Drawing.Size(495, 155)
        Me.mxfbox.TabIndex = 22
        Me.mxfbox.TabStop = False
        '
        'pic_src
        '
        Me.pic_src.Location = New System.Drawing.Point(95, 19)
        Me.pic_src.Name = "pic_src"
        Me.pic_src.Size = New System.Drawing.Size(355, 20)
        Me.pic_src.TabIndex = 0
        '
        'snd_start
        '
        Me.snd_start.Location = New System.Drawing.Point(128, 99)
        Me.snd_start.MaxLength = 6
        Me.snd_start.Name = "snd_start"
        Me.snd_start.Size = New System.Drawing.Size(50, 20)
        Me.snd_start.TabIndex = 12
        '
        'Labelsubtitel
        '
        Me.Labelsubtitel.AutoSize = True
        Me.Labelsubtitel.Enabled = False
        Me.Labelsubtitel.Location = New System.Drawing.Point(9, 128)
        Me.Labelsubtitel.MinimumSize = New System.Drawing.Size(80, 13)
        Me.Labelsubtitel.Name = "Labelsubtitel"
        Me.Labelsubtitel.Size = New System.Drawing.Size(80, 13)
        Me.Labelsubtitel.TabIndex = 21
        Me.Labelsubtitel.Text = "Untertitel:"
        Me.Labelsubtitel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'label_pic_duration
        '
        Me.label_pic_duration.AutoSize = True
        Me.label_pic_duration.Location = New System.Drawing.Point(205, 48)
        Me.label_pic_duration.MinimumSize = New System.Drawing.Size(100, 13)
        Me.label_pic_duration.Name = "label_pic_duration"
        Me.label_pic_duration.Size = New System.Drawing.Size(100, 13)
        Me.label_pic_duration.TabIndex = 13
        Me.label_pic_duration.Text = "Dauer:"
        Me.label_pic_duration.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_picmxf
        '
        Me.Label_picmxf.AutoSize = True
        Me.Label_picmxf.Location = New System.Drawing.Point(9, 22)
        Me.Label_picmxf.MinimumSize = New System.Drawing.Size(80, 13)
        Me.Label_picmxf.Name = "Label_picmxf"
        Me.Label_picmxf.Size = New System.Drawing.Size(80, 13)
        Me.Label_picmxf.TabIndex = 1
        Me.Label_picmxf.Text = "Bild MXF:"
        Me.Label_picmxf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_snd_start
        '
        Me.Label_snd_start.AutoSize = True
        Me.Label_snd_start.Location = New System.Drawing.Point(9, 102)
        Me.Label_snd_start.MinimumSize = New System.Drawing.Size(118, 13)
        Me.Label_snd_start.Name = "Label_snd_start"
        Me.Label_snd_start.Size = New System.Drawing.Size(118, 13)
        Me.Label_snd_start.TabIndex = 11
        Me.Label_snd_start.Text = "Startframe:"
        Me.Label_snd_start.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button2
        '
        Me.Button2.Enabled = False
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button2.Location = New System.Drawing.Point(462, 126)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(27, 19)
        Me.Button2.TabIndex = 20
        Me.Button2.TabStop = False
        Me.Button2.Text = "..."
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label_snd_duration
        '
        Me.Label_snd_duration.AutoSize = True
        Me.Label_snd_duration.Location = New System.Drawing.Point(205, 102)
        Me.Label_snd_duration.MinimumSize = New System.Drawing.Size(100, 13)
        Me.Label_snd_duration.Name = "Label_snd_duration"
        Me.Label_snd_duration.Size = New System.Drawing.Size(100, 13)
        Me.Label_snd_duration.TabIndex = 14
        Me.Label_snd_duration.Text = "Dauer:"
        Me.Label_snd_duration.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button1.Location = New System.Drawing.Point(462, 20)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(27, 19)
        Me.Button1.TabIndex = 2
        Me.Button1.TabStop = False
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'pic_start
        '
        Me.pic_start.Location = New System.Drawing.Point(128, 45)
        Me.pic_start.MaxLength = 6
        Me.pic_start.Name = "pic_start"
        Me.pic_start.Size = New System.Drawing.Size(50, 20)
        Me.pic_start.TabIndex = 10
        '
        'sub_src
        '
        Me.sub_src.Enabled = False
        Me.sub_src.Location = New System.Drawing.Point(95, 125)
        Me.sub_src.Name = "sub_src"
        Me.sub_src.Size = New System.Drawing.Size(355, 20)
        Me.sub_src.TabIndex = 19
        '
        'pic_duration
        '
        Me.pic_duration.Location = New System.Drawing.Point(305, 45)
        Me.pic_duration.MaxLength = 6
        Me.pic_duration.Name = "pic_duration"
        Me.pic_duration.Size = New System.Drawing.Size(50, 20)
        Me.pic_duration.TabIndex = 15
        '
        'ton_src
        '
        Me.ton_src.Location = New System.Drawing.Point(95, 72)
        Me.ton_src.Name = "ton_src"
        Me.ton_src.Size = New System.Drawing.Size(355, 20)
        Me.ton_src.TabIndex = 1
        '
        'label_pic_start
        '
        Me.label_pic_start.AutoSize = True
        Me.label_pic_start.Location = New System.Drawing.Point(17, 48)
        Me.label_pic_start.MinimumSize = New System.Drawing.Size(110, 13)
        Me.label_pic_start.Name = "label_pic_start"
        Me.label_pic_start.Size = New System.Drawing.Size(110, 13)
        Me.label_pic_start.TabIndex = 9
        Me.label_pic_start.Text = "Startframe:"
        Me.label_pic_start.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button9
        '
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button9.Location = New System.Drawing.Point(462, 73)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(27, 19)
        Me.Button9.TabIndex = 4
        Me.Button9.TabStop = False
        Me.Button9.Text = "..."
        Me.Button9.UseVisualStyleBackColor = True
        '
        'snd_duration
        '
        Me.snd_duration.Location = New System.Drawing.Point(305, 99)
        Me.snd_duration.MaxLength = 6
        Me.snd_duration.Name = "snd_duration"
        Me.snd_duration.Size = New System.Drawing.Size(50, 20)
        Me.snd_duration.TabIndex = 16
        '
        'Label_tonmxf
        '
        Me.Label_tonmxf.AutoSize = True
        Me.Label_tonmxf.Location = New System.Drawing.Point(9, 75)
        Me.Label_tonmxf.MinimumSize = New System.Drawing.Size(80, 13)
        Me.Label_tonmxf.Name = "Label_tonmxf"
        Me.Label_tonmxf.Size = New System.Drawing.Size(80, 13)
        Me.Label_tonmxf.TabIndex = 5
        Me.Label_tonmxf.Text = "Ton MXF:"
        Me.Label_tonmxf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ReelTab2
        '
        Me.ReelTab2.Controls.Add(Me.mxf_box2)
        Me.ReelTab2.Controls.Add(Me.reel2aktiv)
        Me.ReelTab2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReelTab2.Location = New System.Drawing.Point(4, 22)
        Me.ReelTab2.Name = "ReelTab2"
        Me.ReelTab2.Padding = New System.Windows.Forms.Padding(3)
        Me.ReelTab2.Size = New System.Drawing.Size(501, 185)
        Me.ReelTab2.TabIndex = 1
        Me.ReelTab2.Text = "Reel 2"
        Me.ReelTab2.UseVisualStyleBackColor = True
        '
        'mxf_box2
        '
        Me.mxf_box2.Controls.Add(Me.pic_src2)
        Me.mxf_box2.Controls.Add(Me.snd_start2)
        Me.mxf_box2.Controls.Add(Me.label_pic_duration2)
        Me.mxf_box2.Controls.Add(Me.Labelsubtitel2)
        Me.mxf_box2.Controls.Add(Me.Label_snd_start2)
        Me.mxf_box2.Controls.Add(Me.Label_picmxf2)
        Me.mxf_box2.Controls.Add(Me.Label_snd_duration2)
        Me.mxf_box2.Controls.Add(Me.Button3)
        Me.mxf_box2.Controls.Add(Me.pic_start2)
        Me.mxf_box2.Controls.Add(Me.Button4)
        Me.mxf_box2.Controls.Add(Me.pic_duration2)
        Me.mxf_box2.Controls.Add(Me.sub_src2)
        Me.mxf_box2.Controls.Add(Me.label_pic_start2)
        Me.mxf_box2.Controls.Add(Me.ton_src2)
        Me.mxf_box2.Controls.Add(Me.snd_duration2)
        Me.mxf_box2.Controls.Add(Me.Button5)
        Me.mxf_box2.Controls.Add(Me.Label_tonmxf2)
        Me.mxf_box2.Enabled = False
        Me.mxf_box2.Location = New System.Drawing.Point(3, 29)
        Me.mxf_box2.Name = "mxf_box2"
        Me.mxf_box2.Size = New System.Drawing.Size(495, 155)
        Me.mxf_box2.TabIndex = 40
        Me.mxf_box2.TabStop = False
        '
        'pic_src2
        '
        Me.pic_src2.Location = New System.Drawing.Point(95, 19)
        Me.pic_src2.Name = "pic_src2"
        Me.pic_src2.Size = New System.Drawing.Size(355, 20)
        Me.pic_src2.TabIndex = 22
        '
        'snd_start2
        '
        Me.snd_start2.Location = New System.Drawing.Point(128, 99)
        Me.snd_start2.MaxLength = 6
        Me.snd_start2.Name = "snd_start2"
        Me.snd_start2.Size = New System.Drawing.Size(50, 20)
        Me.snd_start2.TabIndex = 31
        '
        'label_pic_duration2
        '
        Me.label_pic_duration2.AutoSize = True
        Me.label_pic_duration2.Location = New System.Drawing.Point(205, 48)
        Me.label_pic_duration2.MinimumSize = New System.Drawing.Size(100, 13)
        Me.label_pic_duration2.Name = "label_pic_duration2"
        Me.label_pic_duration2.Size = New System.Drawing.Size(100, 13)
        Me.label_pic_duration2.TabIndex = 32
        Me.label_pic_duration2.Text = "Dauer:"
        Me.label_pic_duration2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelsubtitel2
        '
        Me.Labelsubtitel2.AutoSize = True
        Me.Labelsubtitel2.Enabled = False
        Me.Labelsubtitel2.Location = New System.Drawing.Point(9, 128)
        Me.Labelsubtitel2.MinimumSize = New System.Drawing.Size(80, 13)
        Me.Labelsubtitel2.Name = "Labelsubtitel2"
        Me.Labelsubtitel2.Size = New System.Drawing.Size(80, 13)
        Me.Labelsubtitel2.TabIndex = 38
        Me.Labelsubtitel2.Text = "Untertitel:"
        Me.Labelsubtitel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_snd_start2
        '
        Me.Label_snd_start2.AutoSize = True
        Me.Label_snd_start2.Location = New System.Drawing.Point(9, 102)
        Me.Label_snd_start2.MinimumSize = New System.Drawing.Size(118, 13)
        Me.Label_snd_start2.Name = "Label_snd_start2"
        Me.Label_snd_start2.Size = New System.Drawing.Size(118, 13)
        Me.Label_snd_start2.TabIndex = 30
        Me.Label_snd_start2.Text = "Startframe:"
        Me.Label_snd_start2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_picmxf2
        '
        Me.Label_picmxf2.AutoSize = True
        Me.Label_picmxf2.Location = New System.Drawing.Point(9, 22)
        Me.Label_picmxf2.MinimumSize = New System.Drawing.Size(80, 13)
        Me.Label_picmxf2.Name = "Label_picmxf2"
        Me.Label_picmxf2.Size = New System.Drawing.Size(80, 13)
        Me.Label_picmxf2.TabIndex = 23
        Me.Label_picmxf2.Text = "Bild MXF:"
        Me.Label_picmxf2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_snd_duration2
        '
        Me.Label_snd_duration2.AutoSize = True
        Me.Label_snd_duration2.Location = New System.Drawing.Point(205, 102)
        Me.Label_snd_duration2.MinimumSize = New System.Drawing.Size(100, 13)
        Me.Label_snd_duration2.Name = "Label_snd_duration2"
        Me.Label_snd_duration2.Size = New System.Drawing.Size(100, 13)
        Me.Label_snd_duration2.TabIndex = 33
        Me.Label_snd_duration2.Text = "Dauer:"
        Me.Label_snd_duration2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button3
        '
        Me.Button3.Enabled = False
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button3.Location = New System.Drawing.Point(462, 126)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(27, 19)
        Me.Button3.TabIndex = 37
        Me.Button3.TabStop = False
        Me.Button3.Text = "..."
        Me.Button3.UseVisualStyleBackColor = True
        '
        'pic_start2
        '
        Me.pic_start2.Location = New System.Drawing.Point(128, 45)
        Me.pic_start2.MaxLength = 6
        Me.pic_start2.Name = "pic_start2"
        Me.pic_start2.Size = New System.Drawing.Size(50, 20)
        Me.pic_start2.TabIndex = 29
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button4.Location = New System.Drawing.Point(462, 20)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(27, 19)
        Me.Button4.TabIndex = 25
        Me.Button4.TabStop = False
        Me.Button4.Text = "..."
        Me.Button4.UseVisualStyleBackColor = True
        '
        'pic_duration2
        '
        Me.pic_duration2.Location = New System.Drawing.Point(305, 45)
        Me.pic_duration2.MaxLength = 6
        Me.pic_duration2.Name = "pic_duration2"
        Me.pic_duration2.Size = New System.Drawing.Size(50, 20)
        Me.pic_duration2.TabIndex = 34
        '
        'sub_src2
        '
        Me.sub_src2.Enabled = False
        Me.sub_src2.Location = New System.Drawing.Point(95, 125)
        Me.sub_src2.Name = "sub_src2"
        Me.sub_src2.Size = New System.Drawing.Size(355, 20)
        Me.sub_src2.TabIndex = 36
        '
        'label_pic_start2
        '
        Me.label_pic_start2.AutoSize = True
        Me.label_pic_start2.Location = New System.Drawing.Point(17, 48)
        Me.label_pic_start2.MinimumSize = New System.Drawing.Size(110, 13)
        Me.label_pic_start2.Name = "label_pic_start2"
        Me.label_pic_start2.Size = New System.Drawing.Size(110, 13)
        Me.label_pic_start2.TabIndex = 28
        Me.label_pic_start2.Text = "Startframe:"
        Me.label_pic_start2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ton_src2
        '
        Me.ton_src2.Location = New System.Drawing.Point(95, 72)
        Me.ton_src2.Name = "ton_src2"
        Me.ton_src2.Size = New System.Drawing.Size(355, 20)
        Me.ton_src2.TabIndex = 24
        '
        'snd_duration2
        '
        Me.snd_duration2.Location = New System.Drawing.Point(305, 99)
        Me.snd_duration2.MaxLength = 6
        Me.snd_duration2.Name = "snd_duration2"
        Me.snd_duration2.Size = New System.Drawing.Size(50, 20)
        Me.snd_duration2.TabIndex = 35
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button5.Location = New System.Drawing.Point(462, 73)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(27, 19)
        Me.Button5.TabIndex = 26
        Me.Button5.TabStop = False
        Me.Button5.Text = "..."
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label_tonmxf2
        '
        Me.Label_tonmxf2.AutoSize = True
        Me.Label_tonmxf2.Location = New System.Drawing.Point(9, 75)
        Me.Label_tonmxf2.MinimumSize = New System.Drawing.Size(80, 13)
        Me.Label_tonmxf2.Name = "Label_tonmxf2"
        Me.Label_tonmxf2.Size = New System.Drawing.Size(80, 13)
        Me.Label_tonmxf2.TabIndex = 27
        Me.Label_tonmxf2.Text = "Ton MXF:"
        Me.Label_tonmxf2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'reel2aktiv
        '
        Me.reel2aktiv.AutoSize = True
        Me.reel2aktiv.Enabled = False
        Me.reel2aktiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reel2aktiv.Location = New System.Drawing.Point(6, 6)
        Me.reel2aktiv.Name = "reel2aktiv"
        Me.reel2aktiv.Size = New System.Drawing.Size(55, 17)
        Me.reel2aktiv.TabIndex = 39
        Me.reel2aktiv.Text = "Aktiv"
        Me.reel2aktiv.UseVisualStyleBackColor = True
        '
        'ReelTab3
        '
        Me.ReelTab3.Controls.Add(Me.mxf_box3)
        Me.ReelTab3.Controls.Add(Me.reel3aktiv)
        Me.ReelTab3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReelTab3.Location = New System.Drawing.Point(4, 22)
        Me.ReelTab3.Name = "ReelTab3"
        Me.ReelTab3.Padding = New System.Windows.Forms.Padding(3)
        Me.ReelTab3.Size = New System.Drawing.Size(501, 185)
        Me.ReelTab3.TabIndex = 2
        Me.ReelTab3.Text = "Reel 3"
        Me.ReelTab3.UseVisualStyleBackColor = True
        '
        'mxf_box3
        '
        Me.mxf_box3.Controls.Add(Me.pic_src3)
        Me.mxf_box3.Controls.Add(Me.snd_start3)
        Me.mxf_box3.Controls.Add(Me.label_pic_duration3)
        Me.mxf_box3.Controls.Add(Me.Labelsubtitel3)
        Me.mxf_box3.Controls.Add(Me.Label_snd_start3)
        Me.mxf_box3.Controls.Add(Me.Label_picmxf3)
        Me.mxf_box3.Controls.Add(Me.Label_snd_duration3)
        Me.mxf_box3.Controls.Add(Me.Button6)
        Me.mxf_box3.Controls.Add(Me.pic_start3)
        Me.mxf_box3.Controls.Add(Me.Button7)
        Me.mxf_box3.Controls.Add(Me.pic_duration3)
        Me.mxf_box3.Controls.Add(Me.sub_src3)
        Me.mxf_box3.Controls.Add(Me.label_pic_start3)
        Me.mxf_box3.Controls.Add(Me.ton_src3)
        Me.mxf_box3.Controls.Add(Me.snd_duration3)
        Me.mxf_box3.Controls.Add(Me.Button10)
        Me.mxf_box3.Controls.Add(Me.Label_tonmxf3)
        Me.mxf_box3.Enabled = False
        Me.mxf_box3.Location = New System.Drawing.Point(3, 29)
        Me.mxf_box3.Name = "mxf_box3"
        Me.mxf_box3.Size = New System.Drawing.Size(495, 155)
        Me.mxf_box3.TabIndex = 40
        Me.mxf_box3.TabStop = False
        '
        'pic_src3
        '
        Me.pic_src3.Location = New System.Drawing.Point(95, 19)
        Me.pic_src3.Name = "pic_src3"
        Me.pic_src3.Size = New System.Drawing.Size(355, 20)
        Me.pic_src3.TabIndex = 22
        '
        'snd_start3
        '
        Me.snd_start3.Location = New System.Drawing.Point(128, 99)
        Me.snd_start3.MaxLength = 6
        Me.snd_start3.Name = "snd_start3"
        Me.snd_start3.Size = New System.Drawing.Size(50, 20)
        Me.snd_start3.TabIndex = 31
        '
        'label_pic_duration3
        '
        Me.label_pic_duration3.AutoSize = True
        Me.label_pic_duration3.Location = New System.Drawing.Point(205, 48)
        Me.label_pic_duration3.MinimumSize = New System.Drawing.Size(100, 13)
        Me.label_pic_duration3.Name = "label_pic_duration3"
        Me.label_pic_duration3.Size = New System.Drawing.Size(100, 13)
        Me.label_pic_duration3.TabIndex = 32
        Me.label_pic_duration3.Text = "Dauer:"
        Me.label_pic_duration3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelsubtitel3
        '
        Me.Labelsubtitel3.AutoSize = True
        Me.Labelsubtitel3.Enabled = False
        Me.Labelsubtitel3.Location = New System.Drawing.Point(9, 128)
        Me.Labelsubtitel3.MinimumSize = New System.Drawing.Size(80, 13)
        Me.Labelsubtitel3.Name = "Labelsubtitel3"
        Me.Labelsubtitel3.Size = New System.Drawing.Size(80, 13)
        Me.Labelsubtitel3.TabIndex = 38
        Me.Labelsubtitel3.Text = "Untertitel:"
        Me.Labelsubtitel3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_snd_start3
        '
        Me.Label_snd_start3.AutoSize = True
        Me.Label_snd_start3.Location = New System.Drawing.Point(9, 102)
        Me.Label_snd_start3.MinimumSize = New System.Drawing.Size(118, 13)
        Me.Label_snd_start3.Name = "Label_snd_start3"
        Me.Label_snd_start3.Size = New System.Drawing.Size(118, 13)
        Me.Label_snd_start3.TabIndex = 30
        Me.Label_snd_start3.Text = "Startframe:"
        Me.Label_snd_start3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_picmxf3
        '
        Me.Label_picmxf3.AutoSize = True
        Me.Label_picmxf3.Location = New System.Drawing.Point(9, 22)
        Me.Label_picmxf3.MinimumSize = New System.Drawing.Size(80, 13)
        Me.Label_picmxf3.Name = "Label_picmxf3"
        Me.Label_picmxf3.Size = New System.Drawing.Size(80, 13)
        Me.Label_picmxf3.TabIndex = 23
        Me.Label_picmxf3.Text = "Bild MXF:"
        Me.Label_picmxf3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_snd_duration3
        '
        Me.Label_snd_duration3.AutoSize = True
        Me.Label_snd_duration3.Location = New System.Drawing.Point(205, 102)
        Me.Label_snd_duration3.MinimumSize = New System.Drawing.Size(100, 13)
        Me.Label_snd_duration3.Name = "Label_snd_duration3"
        Me.Label_snd_duration3.Size = New System.Drawing.Size(100, 13)
        Me.Label_snd_duration3.TabIndex = 33
        Me.Label_snd_duration3.Text = "Dauer:"
        Me.Label_snd_duration3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button6
        '
        Me.Button6.Enabled = False
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button6.Location = New System.Drawing.Point(462, 126)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(27, 19)
        Me.Button6.TabIndex = 37
        Me.Button6.TabStop = False
        Me.Button6.Text = "..."
        Me.Button6.UseVisualStyleBackColor = True
        '
        'pic_start3
        '
        Me.pic_start3.Location = New System.Drawing.Point(128, 45)
        Me.pic_start3.MaxLength = 6
        Me.pic_start3.Name = "pic_start3"
        Me.pic_start3.Size = New System.Drawing.Size(50, 20)
        Me.pic_start3.TabIndex = 29
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button7.Location = New System.Drawing.Point(462, 20)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(27, 19)
        Me.Button7.TabIndex = 25
        Me.Button7.TabStop = False
        Me.Button7.Text = "..."
        Me.Button7.UseVisualStyleBackColor = True
        '
        'pic_duration3
        '
        Me.pic_duration3.Location = New System.Drawing.Point(305, 45)
        Me.pic_duration3.MaxLength = 6
        Me.pic_duration3.Name = "pic_duration3"
        Me.pic_duration3.Size = New System.Drawing.Size(50, 20)
        Me.pic_duration3.TabIndex = 34
        '
        'sub_src3
        '
        Me.sub_src3.Enabled = False
        Me.sub_src3.Location = New System.Drawing.Point(95, 125)
        Me.sub_src3.Name = "sub_src3"
        Me.sub_src3.Size = New System.Drawing.Size(355, 20)
        Me.sub_src3.TabIndex = 36
        '
        'label_pic_start3
        '
        Me.label_pic_start3.AutoSize = True
        Me.label_pic_start3.Location = New System.Drawing.Point(17, 48)
        Me.label_pic_start3.MinimumSize = New System.Drawing.Size(110, 13)
        Me.label_pic_start3.Name = "label_pic_start3"
        Me.label_pic_start3.Size = New System.Drawing.Size(110, 13)
        Me.label_pic_start3.TabIndex = 28
        Me.label_pic_start3.Text = "Startframe:"
        Me.label_pic_start3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ton_src3
        '
        Me.ton_src3.Location = New System.Drawing.Point(95, 72)
        Me.ton_src3.Name = "ton_src3"
        Me.ton_src3.Size = New System.Drawing.Size(355, 20)
        Me.ton_src3.TabIndex = 24
        '
        'snd_duration3
        '
        Me.snd_duration3.Location = New System.Drawing.Point(305, 99)
        Me.snd_duration3.MaxLength = 6
        Me.snd_duration3.Name = "snd_duration3"
        Me.snd_duration3.Size = New System.Drawing.Size(50, 20)
        Me.snd_duration3.TabIndex = 35
        '
        'Button10
        '
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button10.Location = New System.Drawing.Point(462, 73)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(27, 19)
        Me.Button10.TabIndex = 26
        Me.Button10.TabStop = False
        Me.Button10.Text = "..."
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Label_tonmxf3
        '
        Me.Label_tonmxf3.AutoSize = True
        Me.Label_tonmxf3.Location = New System.Drawing.Point(9, 75)
        Me.Label_tonmxf3.MinimumSize = New System.Drawing.Size(80, 13)
        Me.Label_tonmxf3.Name = "Label_tonmxf3"
        Me.Label_tonmxf3.Size = New System.Drawing.Size(80, 13)
        Me.Label_tonmxf3.TabIndex = 27
        Me.Label_tonmxf3.Text = "Ton MXF:"
        Me.Label_tonmxf3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'reel3aktiv
        '
        Me.reel3aktiv.AutoSize = True
        Me.reel3aktiv.Enabled = False
        Me.reel3aktiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reel3aktiv.Location = New System.Drawing.Point(6, 6)
        Me.reel3aktiv.Name = "reel3aktiv"
        Me.reel3aktiv.Size = New System.Drawing.Size(55, 17)
        Me.reel3aktiv.TabIndex = 39
        Me.reel3aktiv.Text = "Aktiv"
        Me.reel3aktiv.UseVisualStyleBackColor = True
        '
        'ReelTab4
        '
        Me.ReelTab4.Controls.Add(Me.mxf_box4)
        Me.ReelTab4.Controls.Add(Me.reel4aktiv)
        Me.ReelTab4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReelTab4.Location = New System.Drawing.Point(4, 22)
        Me.ReelTab4.Name = "ReelTab4"
        Me.ReelTab4.Padding = New System.Windows.Forms.Padding(3)
        Me.ReelTab4.Size = New System.Drawing.Size(501, 185)
        Me.ReelTab4.TabIndex = 3
        Me.ReelTab4.Text = "Reel 4"
        Me.ReelTab4.UseVisualStyleBackColor = True
        '
        'mxf_box4
        '
        Me.mxf_box4.Controls.Add(Me.pic_src4)
        Me.mxf_box4.Controls.Add(Me.snd_start4)
        Me.mxf_box4.Controls.Add(Me.label_pic_duration4)
        Me.mxf_box4.Controls.Add(Me.Labelsubtitel4)
        Me.mxf_box4.Controls.Add(Me.Label_snd_start4)
        Me.mxf_box4.Controls.Add(Me.Label_picmxf4)
        Me.mxf_box4.Controls.Add(Me.Label_snd_duration4)
        Me.mxf_box4.Controls.Add(Me.Button11)
        Me.mxf_box4.Controls.Add(Me.pic_start4)
        Me.mxf_box4.Controls.Add(Me.Button12)
        Me.mxf_box4.Controls.Add(Me.pic_duration4)
        Me.mxf_box4.Controls.Add(Me.sub_src4)
        Me.mxf_box4.Controls.Add(Me.label_pic_start4)
        Me.mxf_box4.Controls.Add(Me.ton_src4)
        Me.mxf_box4.Controls.Add(Me.snd_duration4)
        Me.mxf_box4.Controls.Add(Me.Button13)
        Me.mxf_box4.Controls.Add(Me.Label_tonmxf4)
        Me.mxf_box4.Enabled = False
        Me.mxf_box4.Location = New System.Drawing.Point(3, 29)
        Me.mxf_box4.Name = "mxf_box4"
        Me.mxf_box4.Size = New System.Drawing.Size(495, 155)
        Me.mxf_box4.TabIndex = 40
        Me.mxf_box4.TabStop = False
        '
        'pic_src4
        '
        Me.pic_src4.Location = New System.Drawing.Point(95, 19)
        Me.pic_src4.Name = "pic_src4"
        Me.pic_src4.Size = New System.Drawing.Size(355, 20)
        Me.pic_src4.TabIndex = 22
        '
        'snd_start4
        '
        Me.snd_start4.Location = New System.Drawing.Point(128, 99)
        Me.snd_start4.MaxLength = 6
        Me.snd_start4.Name = "snd_start4"
        Me.snd_start4.Size = New System.Drawing.Size(50, 20)
        Me.snd_start4.TabIndex = 31
        '
        'label_pic_duration4
        '
        Me.label_pic_duration4.AutoSize = True
        Me.label_pic_duration4.Location = New System.Drawing.Point(205, 48)
        Me.label_pic_duration4.MinimumSize = New System.Drawing.Size(100, 13)
        Me.label_pic_duration4.Name = "label_pic_duration4"
        Me.label_pic_duration4.Size = New System.Drawing.Size(100, 13)
        Me.label_pic_duration4.TabIndex = 32
        Me.label_pic_duration4.Text = "Dauer:"
        Me.label_pic_duration4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelsubtitel4
        '
        Me.Labelsubtitel4.AutoSize = True
        Me.Labelsubtitel4.Enabled = False
        Me.Labelsubtitel4.Location = New System.Drawing.Point(9, 128)
        Me.Labelsubtitel4.MinimumSize = New System.Drawing.Size(80, 13)
        Me.Labelsubtitel4.Name = "Labelsubtitel4"
        Me.Labelsubtitel4.Size = New System.Drawing.Size(80, 13)
        Me.Labelsubtitel4.TabIndex = 38
        Me.Labelsubtitel4.Text = "Untertitel:"
        Me.Labelsubtitel4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_snd_start4
        '
        Me.Label_snd_start4.AutoSize = True
        Me.Label_snd_start4.Location = New System.Drawing.Point(9, 102)
        Me.Label_snd_start4.MinimumSize = New System.Drawing.Size(118, 13)
        Me.Label_snd_start4.Name = "Label_snd_start4"
        Me.Label_snd_start4.Size = New System.Drawing.Size(118, 13)
        Me.Label_snd_start4.TabIndex = 30
        Me.Label_snd_start4.Text = "Startframe:"
        Me.Label_snd_start4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_picmxf4
        '
        Me.Label_picmxf4.AutoSize = True
        Me.Label_picmxf4.Location = New System.Drawing.Point(9, 22)
        Me.Label_picmxf4.MinimumSize = New System.Drawing.Size(80, 13)
        Me.Label_picmxf4.Name = "Label_picmxf4"
        Me.Label_picmxf4.Size = New System.Drawing.Size(80, 13)
        Me.Label_picmxf4.TabIndex = 23
        Me.Label_picmxf4.Text = "Bild MXF:"
        Me.Label_picmxf4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_snd_duration4
        '
        Me.Label_snd_duration4.AutoSize = True
        Me.Label_snd_duration4.Location = New System.Drawing.Point(205, 102)
        Me.Label_snd_duration4.MinimumSize = New System.Drawing.Size(100, 13)
        Me.Label_snd_duration4.Name = "Label_snd_duration4"
        Me.Label_snd_duration4.Size = New System.Drawing.Size(100, 13)
        Me.Label_snd_duration4.TabIndex = 33
        Me.Label_snd_duration4.Text = "Dauer:"
        Me.Label_snd_duration4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button11
        '
        Me.Button11.Enabled = False
        Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button11.Location = New System.Drawing.Point(462, 126)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(27, 19)
        Me.Button11.TabIndex = 37
        Me.Button11.TabStop = False
        Me.Button11.Text = "..."
        Me.Button11.UseVisualStyleBackColor = True
        '
        'pic_start4
        '
        Me.pic_start4.Location = New System.Drawing.Point(128, 45)
        Me.pic_start4.MaxLength = 6
        Me.pic_start4.Name = "pic_start4"
        Me.pic_start4.Size = New System.Drawing.Size(50, 20)
        Me.pic_start4.TabIndex = 29
        '
        'Button12
        '
        Me.Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button12.Location = New System.Drawing.Point(462, 20)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(27, 19)
        Me.Button12.TabIndex = 25
        Me.Button12.TabStop = False
        Me.Button12.Text = "..."
        Me.Button12.UseVisualStyleBackColor = True
        '
        'pic_duration4
        '
        Me.pic_duration4.Location = New System.Drawing.Point(305, 45)
        Me.pic_duration4.MaxLength = 6
        Me.pic_duration4.Name = "pic_duration4"
        Me.pic_duration4.Size = New System.Drawing.Size(50, 20)
        Me.pic_duration4.TabIndex = 34
        '
        'sub_src4
        '
        Me.sub_src4.Enabled = False
        Me.sub_src4.Location = New System.Drawing.Point(95, 125)
        Me.sub_src4.Name = "sub_src4"
        Me.sub_src4.Size = New System.Drawing.Size(355, 20)
        Me.sub_src4.TabIndex = 36
        '
        'label_pic_start4
        '
        Me.label_pic_start4.AutoSize = True
        Me.label_pic_start4.Location = New System.Drawing.Point(17, 48)
        Me.label_pic_start4.MinimumSize = New System.Drawing.Size(110, 13)
        Me.label_pic_start4.Name = "label_pic_start4"
        Me.label_pic_start4.Size = New System.Drawing.Size(110, 13)
        Me.label_pic_start4.TabIndex = 28
        Me.label_pic_start4.Text = "Startframe:"
        Me.label_pic_start4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ton_src4
        '
        Me.ton_src4.Location = New System.Drawing.Point(95, 72)
        Me.ton_src4.Name = "ton_src4"
        Me.ton_src4.Size = New System.Drawing.Size(355, 20)
        Me.ton_src4.TabIndex = 24
        '
        'snd_duration4
        '
        Me.snd_duration4.Location = New System.Drawing.Point(305, 99)
        Me.snd_duration4.MaxLength = 6
        Me.snd_duration4.Name = "snd_duration4"
        Me.snd_duration4.Size = New System.Drawing.Size(50, 20)
        Me.snd_duration4.TabIndex = 35
        '
        'Button13
        '
        Me.Button13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button13.Location = New System.Drawing.Point(462, 73)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(27, 19)
        Me.Button13.TabIndex = 26
        Me.Button13.TabStop = False
        Me.Button13.Text = "..."
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Label_tonmxf4
        '
        Me.Label_tonmxf4.AutoSize = True
        Me.Label_tonmxf4.Location = New System.Drawing.Point(9, 75)
        Me.Label_tonmxf4.MinimumSize = New System.Drawing.Size(80, 13)
        Me.Label_tonmxf4.Name = "Label_tonmxf4"
        Me.Label_tonmxf4.Size = New System.Drawing.Size(80, 13)
        Me.Label_tonmxf4.TabIndex = 27
        Me.Label_tonmxf4.Text = "Ton MXF:"
        Me.Label_tonmxf4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'reel4aktiv
        '
        Me.reel4aktiv.AutoSize = True
        Me.reel4aktiv.Enabled = False
        Me.reel4aktiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reel4aktiv.Location = New System.Drawing.Point(6, 6)
        Me.reel4aktiv.Name = "reel4aktiv"
        Me.reel4aktiv.Size = New System.Drawing.Size(55, 17)
        Me.reel4aktiv.TabIndex = 39
        Me.reel4aktiv.Text = "Aktiv"
        Me.reel4aktiv.UseVisualStyleBackColor = True
        '
        'ReelTab5
        '
        Me.ReelTab5.Controls.Add(Me.mxf_box5)
        Me.ReelTab5.Controls.Add(Me.reel5aktiv)
        Me.ReelTab5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReelTab5.Location = New System.Drawing.Point(4, 22)
        Me.ReelTab5.Name = "ReelTab5"
        Me.ReelTab5.Padding = New System.Windows.Forms.Padding(3)
        Me.ReelTab5.Size = New System.Drawing.Size(501, 185)
        Me.ReelTab5.TabIndex = 4
        Me.ReelTab5.Text = "Reel 5"
        Me.ReelTab5.UseVisualStyleBackColor = True
        '
        'mxf_box5
        '
        Me.mxf_box5.Controls.Add(Me.pic_src5)
        Me.mxf_box5.Controls.Add(Me.snd_start5)
        Me.mxf_box5.Controls.Add(Me.label_pic_duration5)
        Me.mxf_box5.Controls.Add(Me.Labelsubtitel5)
        Me.mxf_box5.Controls.Add(Me.Label_snd_start5)
        Me.mxf_box5.Controls.Add(Me.Label_picmxf5)
        Me.mxf_box5.Controls.Add(Me.Label_snd_duration5)
        Me.mxf_box5.Controls.Add(Me.Button14)
        Me.mxf_box5.Controls.Add(Me.pic_start5)
        Me.mxf_box5.Controls.Add(Me.Button15)
        Me.mxf_box5.Controls.Add(Me.pic_duration5)
        Me.mxf_box5.Controls.Add(Me.sub_src5)
        Me.mxf_box5.Controls.Add(Me.label_pic_start5)
        Me.mxf_box5.Controls.Add(Me.ton_src5)
        Me.mxf_box5.Controls.Add(Me.snd_duration5)
        Me.mxf_box5.Controls.Add(Me.Button16)
        Me.mxf_box5.Controls.Add(Me.Label_tonmxf5)
        Me.mxf_box5.Enabled = False
        Me.mxf_box5.Location = New System.Drawing.Point(3, 29)
        Me.mxf_box5.Name = "mxf_box5"
        Me.mxf_box5.Size = New System.Drawing.Size(495, 155)
        Me.mxf_box5.TabIndex = 40
        Me.mxf_box5.TabStop = False
        '
        'pic_src5
        '
        Me.pic_src5.Location = New System.Drawing.Point(95, 19)
        Me.pic_src5.Name = "pic_src5"
        Me.pic_src5.Size = New System.Drawing.Size(355, 20)
        Me.pic_src5.TabIndex = 22
        '
        'snd_start5
        '
        Me.snd_start5.Location = New System.Drawing.Point(128, 99)
        Me.snd_start5.MaxLength = 6
        Me.snd_start5.Name = "snd_start5"
        Me.snd_start5.Size = New System.Drawing.Size(50, 20)
        Me.snd_start5.TabIndex = 31
        '
        'label_pic_duration5
        '
        Me.label_pic_duration5.AutoSize = True
        Me.label_pic_duration5.Location = New System.Drawing.Point(205, 48)
        Me.label_pic_duration5.MinimumSize = New System.Drawing.Size(100, 13)
        Me.label_pic_duration5.Name = "label_pic_duration5"
        Me.label_pic_duration5.Size = New System.Drawing.Size(100, 13)
        Me.label_pic_duration5.TabIndex = 32
        Me.label_pic_duration5.Text = "Dauer:"
        Me.label_pic_duration5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelsubtitel5
        '
        Me.Labelsubtitel5.AutoSize = True
        Me.Labelsubtitel5.Enabled = False
        Me.Labelsubtitel5.Location = New System.Drawing.Point(9, 128)
        Me.Labelsubtitel5.MinimumSize = New System.Drawing.Size(80, 13)
        Me.Labelsubtitel5.Name = "Labelsubtitel5"
        Me.Labelsubtitel5.Size = New System.Drawing.Size(80, 13)
        Me.Labelsubtitel5.TabIndex = 38
        Me.Labelsubtitel5.Text = "Untertitel:"
        Me.Labelsubtitel5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_snd_start5
        '
        Me.Label_snd_start5.AutoSize = True
        Me.Label_snd_start5.Location = New System.Drawing.Point(9, 102)
        Me.Label_snd_start5.MinimumSize = New System.Drawing.Size(118, 13)
        Me.Label_snd_start5.Name = "Label_snd_start5"
        Me.Label_snd_start5.Size = New System.Drawing.Size(118, 13)
        Me.Label_snd_start5.TabIndex = 30
        Me.Label_snd_start5.Text = "Startframe:"
        Me.Label_snd_start5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_picmxf5
        '
        Me.Label_picmxf5.AutoSize = True
        Me.Label_picmxf5.Location = New System.Drawing.Point(9, 22)
        Me.Label_picmxf5.MinimumSize = New System.Drawing.Size(80, 13)
        Me.Label_picmxf5.Name = "Label_picmxf5"
        Me.Label_picmxf5.Size = New System.Drawing.Size(80, 13)
        Me.Label_picmxf5.TabIndex = 23
        Me.Label_picmxf5.Text = "Bild MXF:"
        Me.Label_picmxf5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_snd_duration5
        '
        Me.Label_snd_duration5.AutoSize = True
        Me.Label_snd_duration5.Location = New System.Drawing.Point(205, 102)
        Me.Label_snd_duration5.MinimumSize = New System.Drawing.Size(100, 13)
        Me.Label_snd_duration5.Name = "Label_snd_duration5"
        Me.Label_snd_duration5.Size = New System.Drawing.Size(100, 13)
        Me.Label_snd_duration5.TabIndex = 33
        Me.Label_snd_duration5.Text = "Dauer:"
        Me.Label_snd_duration5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button14
        '
        Me.Button14.Enabled = False
        Me.Button14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button14.Location = New System.Drawing.Point(462, 126)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(27, 19)
        Me.Button14.TabIndex = 37
        Me.Button14.TabStop = False
        Me.Button14.Text = "..."
        Me.Button14.UseVisualStyleBackColor = True
        '
        'pic_start5
        '
        Me.pic_start5.Location = New System.Drawing.Point(128, 45)
        Me.pic_start5.MaxLength = 6
        Me.pic_start5.Name = "pic_start5"
        Me.pic_start5.Size = New System.Drawing.Size(50, 20)
        Me.pic_start5.TabIndex = 29
        '
        'Button15
        '
        Me.Button15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button15.Location = New System.Drawing.Point(462, 20)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(27, 19)
        Me.Button15.TabIndex = 25
        Me.Button15.TabStop = False
        Me.Button15.Text = "..."
        Me.Button15.UseVisualStyleBackColor = True
        '
        'pic_duration5
        '
        Me.pic_duration5.Location = New System.Drawing.Point(305, 45)
        Me.pic_duration5.MaxLength = 6
        Me.pic_duration5.Name = "pic_duration5"
        Me.pic_duration5.Size = New System.Drawing.Size(50, 20)
        Me.pic_duration5.TabIndex = 34
        '
        'sub_src5
        '
        Me.sub_src5.Enabled = False
        Me.sub_src5.Location = New System.Drawing.Point(95, 125)
        Me.sub_src5.Name = "sub_src5"
        Me.sub_src5.Size = New System.Drawing.Size(355, 20)
        Me.sub_src5.TabIndex = 36
        '
        'label_pic_start5
        '
        Me.label_pic_start5.AutoSize = True
        Me.label_pic_start5.Location = New System.Drawing.Point(17, 48)
        Me.label_pic_start5.MinimumSize = New System.Drawing.Size(110, 13)
        Me.label_pic_start5.Name = "label_pic_start5"
        Me.label_pic_start5.Size = New System.Drawing.Size(110, 13)
        Me.label_pic_start5.TabIndex = 28
        Me.label_pic_start5.Text = "Startframe:"
        Me.label_pic_start5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ton_src5
        '
        Me.ton_src5.Location = New System.Drawing.Point(95, 72)
        Me.ton_src5.Name = "ton_src5"
        Me.ton_src5.Size = New System.Drawing.Size(355, 20)
        Me.ton_src5.TabIndex = 24
        '
        'snd_duration5
        '
        Me.snd_duration5.Location = New System.Drawing.Point(305, 99)
        Me.snd_duration5.MaxLength = 6
        Me.snd_duration5.Name = "snd_duration5"
        Me.snd_duration5.Size = New System.Drawing.Size(50, 20)
        Me.snd_duration5.TabIndex = 35
        '
        'Button16
        '
        Me.Button16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button16.Location = New System.Drawing.Point(462, 73)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(27, 19)
        Me.Button16.TabIndex = 26
        Me.Button16.TabStop = False
        Me.Button16.Text = "..."
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Label_tonmxf5
        '
        Me.Label_tonmxf5.AutoSize = True
        Me.Label_tonmxf5.Location = New System.Drawing.Point(9, 75)
        Me.Label_tonmxf5.MinimumSize = New System.Drawing.Size(80, 13)
        Me.Label_tonmxf5.Name = "Label_tonmxf5"
        Me.Label_tonmxf5.Size = New System.Drawing.Size(80, 13)
        Me.Label_tonmxf5.TabIndex = 27
        Me.Label_tonmxf5.Text = "Ton MXF:"
        Me.Label_tonmxf5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'reel5aktiv
        '
        Me.reel5aktiv.AutoSize = True
        Me.reel5aktiv.Enabled = False
        Me.reel5aktiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reel5aktiv.Location = New System.Drawing.Point(6, 6)
        Me.reel5aktiv.Name = "reel5aktiv"
        Me.reel5aktiv.Size = New System.Drawing.Size(55, 17)
        Me.reel5aktiv.TabIndex = 39
        Me.reel5aktiv.Text = "Aktiv"
        Me.reel5aktiv.UseVisualStyleBackColor = True
        '
        'ReelTab6
        '
        Me.ReelTab6.Controls.Add(Me.mxf_box6)
        Me.ReelTab6.Controls.Add(Me.reel6aktiv)
        Me.ReelTab6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReelTab6.Location = New System.Drawing.Point(4, 22)
        Me.ReelTab6.Name = "ReelTab6"
        Me.ReelTab6.Padding = New System.Windows.Forms.Padding(3)
        Me.ReelTab6.Size = New System.Drawing.Size(501, 185)
        Me.ReelTab6.TabIndex = 5
        Me.ReelTab6.Text = "Reel 6"
        Me.ReelTab6.UseVisualStyleBackColor = True
        '
        'mxf_box6
        '
        Me.mxf_box6.Controls.Add(Me.pic_src6)
        Me.mxf_box6.Controls.Add(Me.snd_start6)
        Me.mxf_box6.Controls.Add(Me.label_pic_duration6)
        Me.mxf_box6.Controls.Add(Me.Labelsubtitel6)
        Me.mxf_box6.Controls.Add(Me.Label_snd_start6)
        Me.mxf_box6.Controls.Add(Me.Label_picmxf6)
        Me.mxf_box6.Controls.Add(Me.Label_snd_duration6)
        Me.mxf_box6.Controls.Add(Me.Button17)
        Me.mxf_box6.Controls.Add(Me.pic_start6)
        Me.mxf_box6.Controls.Add(Me.Button18)
        Me.mxf_box6.Controls.Add(Me.pic_duration6)
        Me.mxf_box6.Controls.Add(Me.sub_src6)
        Me.mxf_box6.Controls.Add(Me.label_pic_start6)
        Me.mxf_box6.Controls.Add(Me.ton_src6)
        Me.mxf_box6.Controls.Add(Me.snd_duration6)
        Me.mxf_box6.Controls.Add(Me.Button19)
        Me.mxf_box6.Controls.Add(Me.Label_tonmxf6)
        Me.mxf_box6.Enabled = False
        Me.mxf_box6.Location = New System.Drawing.Point(3, 29)
        Me.mxf_box6.Name = "mxf_box6"
        Me.mxf_box6.Size = New System.Drawing.Size(495, 155)
        Me.mxf_box6.TabIndex = 40
        Me.mxf_box6.TabStop = False
        '
        'pic_src6
        '
        Me.pic_src6.Location = New System.Drawing.Point(95, 19)
        Me.pic_src6.Name = "pic_src6"
        Me.pic_src6.Size = New System.Drawing.Size(355, 20)
        Me.pic_src6.TabIndex = 22
        '
        'snd_start6
        '
        Me.snd_start6.Location = New System.Drawing.Point(128, 99)
        Me.snd_start6.MaxLength = 6
        Me.snd_start6.Name = "snd_start6"
        Me.snd_start6.Size = New System.Drawing.Size(50, 20)
        Me.snd_start6.TabIndex = 31
        '
        'label_pic_duration6
        '
        Me.label_pic_duration6.AutoSize = True
        Me.label_pic_duration6.Location = New System.Drawing.Point(205, 48)
        Me.label_pic_duration6.MinimumSize = New System.Drawing.Size(100, 13)
        Me.label_pic_duration6.Name = "label_pic_duration6"
        Me.label_pic_duration6.Size = New System.Drawing.Size(100, 13)
        Me.label_pic_duration6.TabIndex = 32
        Me.label_pic_duration6.Text = "Dauer:"
        Me.label_pic_duration6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelsubtitel6
        '
        Me.Labelsubtitel6.AutoSize = True
        Me.Labelsubtitel6.Enabled = False
        Me.Labelsubtitel6.Location = New System.Drawing.Point(9, 128)
        Me.Labelsubtitel6.MinimumSize = New System.Drawing.Size(80, 13)
        Me.Labelsubtitel6.Name = "Labelsubtitel6"
        Me.Labelsubtitel6.Size = New System.Drawing.Size(80, 13)
        Me.Labelsubtitel6.TabIndex = 38
        Me.Labelsubtitel6.Text = "Untertitel:"
        Me.Labelsubtitel6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_snd_start6
        '
        Me.Label_snd_start6.AutoSize = True
        Me.Label_snd_start6.Location = New System.Drawing.Point(9, 102)
        Me.Label_snd_start6.MinimumSize = New System.Drawing.Size(118, 13)
        Me.Label_snd_start6.Name = "Label_snd_start6"
        Me.Label_snd_start6.Size = New System.Drawing.Size(118, 13)
        Me.Label_snd_start6.TabIndex = 30
        Me.Label_snd_start6.Text = "Startframe:"
        Me.Label_snd_start6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_picmxf6
        '
        Me.Label_picmxf6.AutoSize = True
        Me.Label_picmxf6.Location = New System.Drawing.Point(9, 22)
        Me.Label_picmxf6.MinimumSize = New System.Drawing.Size(80, 13)
        Me.Label_picmxf6.Name = "Label_picmxf6"
        Me.Label_picmxf6.Size = New System.Drawing.Size(80, 13)
        Me.Label_picmxf6.TabIndex = 23
        Me.Label_picmxf6.Text = "Bild MXF:"
        Me.Label_picmxf6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_snd_duration6
        '
        Me.Label_snd_duration6.AutoSize = True
        Me.Label_snd_duration6.Location = New System.Drawing.Point(205, 102)
        Me.Label_snd_duration6.MinimumSize = New System.Drawing.Size(100, 13)
        Me.Label_snd_duration6.Name = "Label_snd_duration6"
        Me.Label_snd_duration6.Size = New System.Drawing.Size(100, 13)
        Me.Label_snd_duration6.TabIndex = 33
        Me.Label_snd_duration6.Text = "Dauer:"
        Me.Label_snd_duration6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button17
        '
        Me.Button17.Enabled = False
        Me.Button17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button17.Location = New System.Drawing.Point(462, 126)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(27, 19)
        Me.Button17.TabIndex = 37
        Me.Button17.TabStop = False
        Me.Button17.Text = "..."
        Me.Button17.UseVisualStyleBackColor = True
        '
        'pic_start6
        '
        Me.pic_start6.Location = New System.Drawing.Point(128, 45)
        Me.pic_start6.MaxLength = 6
        Me.pic_start6.Name = "pic_start6"
        Me.pic_start6.Size = New System.Drawing.Size(50, 20)
        Me.pic_start6.TabIndex = 29
        '
        'Button18
        '
        Me.Button18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button18.Location = New System.Drawing.Point(462, 20)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(27, 19)
        Me.Button18.TabIndex = 25
        Me.Button18.TabStop = False
        Me.Button18.Text = "..."
        Me.Button18.UseVisualStyleBackColor = True
        '
        'pic_duration6
        '
        Me.pic_duration6.Location = New System.Drawing.Point(305, 45)
        Me.pic_duration6.MaxLength = 6
        Me.pic_duration6.Name = "pic_duration6"
        Me.pic_duration6.Size = New System.Drawing.Size(50, 20)
        Me.pic_duration6.TabIndex = 34
        '
        'sub_src6
        '
        Me.sub_src6.Enabled = False
        Me.sub_src6.Location = New System.Drawing.Point(95, 125)
        Me.sub_src6.Name = "sub_src6"
        Me.sub_src6.Size = New System.Drawing.Size(355, 20)
        Me.sub_src6.TabIndex = 36
        '
        'label_pic_start6
        '
        Me.label_pic_start6.AutoSize = True
        Me.label_pic_start6.Location = New System.Drawing.Point(17, 48)
        Me.label_pic_start6.MinimumSize = New System.Drawing.Size(110, 13)
        Me.label_pic_start6.Name = "label_pic_start6"
        Me.label_pic_start6.Size = New System.Drawing.Size(110, 13)
        Me.label_pic_start6.TabIndex = 28
        Me.label_pic_start6.Text = "Startframe:"
        Me.label_pic_start6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ton_src6
        '
        Me.ton_src6.Location = New System.Drawing.Point(95, 72)
        Me.ton_src6.Name = "ton_src6"
        Me.ton_src6.Size = New System.Drawing.Size(355, 20)
        Me.ton_src6.TabIndex = 24
        '
        'snd_duration6
        '
        Me.snd_duration6.Location = New System.Drawing.Point(305, 99)
        Me.snd_duration6.MaxLength = 6
        Me.snd_duration6.Name = "snd_duration6"
        Me.snd_duration6.Size = New System.Drawing.Size(50, 20)
        Me.snd_duration6.TabIndex = 35
        '
        'Button19
        '
        Me.Button19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button19.Location = New System.Drawing.Point(462, 73)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(27, 19)
        Me.Button19.TabIndex = 26
        Me.Button19.TabStop = False
        Me.Button19.Text = "..."
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Label_tonmxf6
        '
        Me.Label_tonmxf6.AutoSize = True
        Me.Label_tonmxf6.Location = New System.Drawing.Point(9, 75)
        Me.Label_tonmxf6.MinimumSize = New System.Drawing.Size(80, 13)
        Me.Label_tonmxf6.Name = "Label_tonmxf6"
        Me.Label_tonmxf6.Size = New System.Drawing.Size(80, 13)
        Me.Label_tonmxf6.TabIndex = 27
        Me.Label_tonmxf6.Text = "Ton MXF:"
        Me.Label_tonmxf6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'reel6aktiv
        '
        Me.reel6aktiv.AutoSize = True
        Me.reel6aktiv.Enabled = False
        Me.reel6aktiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reel6aktiv.Location = New System.Drawing.Point(6, 6)
        Me.reel6aktiv.Name = "reel6aktiv"
        Me.reel6aktiv.Size = New System.Drawing.Size(55, 17)
        Me.reel6aktiv.TabIndex = 39
        Me.reel6aktiv.Text = "Aktiv"
        Me.reel6aktiv.UseVisualStyleBackColor = True
        '
        'ReelTab7
        '
        Me.ReelTab7.Controls.Add(Me.mxf_box7)
        Me.ReelTab7.Controls.Add(Me.reel7aktiv)
        Me.ReelTab7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReelTab7.Location = New System.Drawing.Point(4, 22)
        Me.ReelTab7.Name = "ReelTab7"
        Me.ReelTab7.Size = New System.Drawing.Size(501, 185)
        Me.ReelTab7.TabIndex = 6
        Me.ReelTab7.Text = "Reel 7"
        Me.ReelTab7.UseVisualStyleBackColor = True
        '
        'mxf_box7
        '
        Me.mxf_box7.Controls.Add(Me.pic_src7)
        Me.mxf_box7.Controls.Add(Me.snd_start7)
        Me.mxf_box7.Controls.Add(Me.label_pic_duration7)
        Me.mxf_box7.Controls.Add(Me.Labelsubtitel7)
        Me.mxf_box7.Controls.Add(Me.Label_snd_start7)
        Me.mxf_box7.Controls.Add(Me.Label_picmxf7)
        Me.mxf_box7.Controls.Add(Me.Label_snd_duration7)
        Me.mxf_box7.Controls.Add(Me.Button20)
        Me.mxf_box7.Controls.Add(Me.pic_start7)
        Me.mxf_box7.Controls.Add(Me.Button21)
        Me.mxf_box7.Controls.Add(Me.pic_duration7)
        Me.mxf_box7.Controls.Add(Me.sub_src7)
        Me.mxf_box7.Controls.Add(Me.label_pic_start7)
        Me.mxf_box7.Controls.Add(Me.ton_src7)
        Me.mxf_box7.Controls.Add(Me.snd_duration7)
        Me.mxf_box7.Controls.Add(Me.Button22)
        Me.mxf_box7.Controls.Add(Me.Label_tonmxf7)
        Me.mxf_box7.Enabled = False
        Me.mxf_box7.Location = New System.Drawing.Point(3, 29)
        Me.mxf_box7.Name = "mxf_box7"
        Me.mxf_box7.Size = New System.Drawing.Size(495, 155)
        Me.mxf_box7.TabIndex = 40
        Me.mxf_box7.TabStop = False
        '
        'pic_src7
        '
        Me.pic_src7.Location = New System.Drawing.Point(95, 19)
        Me.pic_src7.Name = "pic_src7"
        Me.pic_src7.Size = New System.Drawing.Size(355, 20)
        Me.pic_src7.TabIndex = 22
        '
        'snd_start7
        '
        Me.snd_start7.Location = New System.Drawing.Point(128, 99)
        Me.snd_start7.MaxLength = 6
        Me.snd_start7.Name = "snd_start7"
        Me.snd_start7.Size = New System.Drawing.Size(50, 20)
        Me.snd_start7.TabIndex = 31
        '
        'label_pic_duration7
        '
        Me.label_pic_duration7.AutoSize = True
        Me.label_pic_duration7.Location = New System.Drawing.Point(205, 48)
        Me.label_pic_duration7.MinimumSize = New System.Drawing.Size(100, 13)
        Me.label_pic_duration7.Name = "label_pic_duration7"
        Me.label_pic_duration7.Size = New System.Drawing.Size(100, 13)
        Me.label_pic_duration7.TabIndex = 32
        Me.label_pic_duration7.Text = "Dauer:"
        Me.label_pic_duration7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelsubtitel7
        '
        Me.Labelsubtitel7.AutoSize = True
        Me.Labelsubtitel7.Enabled = False
        Me.Labelsubtitel7.Location = New System.Drawing.Point(9, 128)
        Me.Labelsubtitel7.MinimumSize = New System.Drawing.Size(80, 13)
        Me.Labelsubtitel7.Name = "Labelsubtitel7"
        Me.Labelsubtitel7.Size = New System.Drawing.Size(80, 13)
        Me.Labelsubtitel7.TabIndex = 38
        Me.Labelsubtitel7.Text = "Untertitel:"
        Me.Labelsubtitel7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_snd_start7
        '
        Me.Label_snd_start7.AutoSize = True
        Me.Label_snd_start7.Location = New System.Drawing.Point(9, 102)
        Me.Label_snd_start7.MinimumSize = New System.Drawing.Size(118, 13)
        Me.Label_snd_start7.Name = "Label_snd_start7"
        Me.Label_snd_start7.Size = New System.Drawing.Size(118, 13)
        Me.Label_snd_start7.TabIndex = 30
        Me.Label_snd_start7.Text = "Startframe:"
        Me.Label_snd_start7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_picmxf7
        '
        Me.Label_picmxf7.AutoSize = True
        Me.Label_picmxf7.Location = New System.Drawing.Point(9, 22)
        Me.Label_picmxf7.MinimumSize = New System.Drawing.Size(80, 13)
        Me.Label_picmxf7.Name = "Label_picmxf7"
        Me.Label_picmxf7.Size = New System.Drawing.Size(80, 13)
        Me.Label_picmxf7.TabIndex = 23
        Me.Label_picmxf7.Text = "Bild MXF:"
        Me.Label_picmxf7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_snd_duration7
        '
        Me.Label_snd_duration7.AutoSize = True
        Me.Label_snd_duration7.Location = New System.Drawing.Point(205, 102)
        Me.Label_snd_duration7.MinimumSize = New System.Drawing.Size(100, 13)
        Me.Label_snd_duration7.Name = "Label_snd_duration7"
        Me.Label_snd_duration7.Size = New System.Drawing.Size(100, 13)
        Me.Label_snd_duration7.TabIndex = 33
        Me.Label_snd_duration7.Text = "Dauer:"
        Me.Label_snd_duration7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button20
        '
        Me.Button20.Enabled = False
        Me.Button20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button20.Location = New System.Drawing.Point(462, 126)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(27, 19)
        Me.Button20.TabIndex = 37
        Me.Button20.TabStop = False
        Me.Button20.Text = "..."
        Me.Button20.UseVisualStyleBackColor = True
        '
        'pic_start7
        '
        Me.pic_start7.Location = New System.Drawing.Point(128, 45)
        Me.pic_start7.MaxLength = 6
        Me.pic_start7.Name = "pic_start7"
        Me.pic_start7.Size = New System.Drawing.Size(50, 20)
        Me.pic_start7.TabIndex = 29
        '
        'Button21
        '
        Me.Button21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button21.Location = New System.Drawing.Point(462, 20)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(27, 19)
        Me.Button21.TabIndex = 25
        Me.Button21.TabStop = False
        Me.Button21.Text = "..."
        Me.Button21.UseVisualStyleBackColor = True
        '
        'pic_duration7
        '
        Me.pic_duration7.Location = New System.Drawing.Point(305, 45)
        Me.pic_duration7.MaxLength = 6
        Me.pic_duration7.Name = "pic_duration7"
        Me.pic_duration7.Size = New System.Drawing.Size(50, 20)
        Me.pic_duration7.TabIndex = 34
        '
        'sub_src7
        '
        Me.sub_src7.Enabled = False
        Me.sub_src7.Location = New System.Drawing.Point(95, 125)
        Me.sub_src7.Name = "sub_src7"
        Me.sub_src7.Size = New System.Drawing.Size(355, 20)
        Me.sub_src7.TabIndex = 36
        '
        'label_pic_start7
        '
        Me.label_pic_start7.AutoSize = True
        Me.label_pic_start7.Location = New System.Drawing.Point(17, 48)
        Me.label_pic_start7.MinimumSize = New System.Drawing.Size(110, 13)
        Me.label_pic_start7.Name = "label_pic_start7"
        Me.label_pic_start7.Size = New System.Drawing.Size(110, 13)
        Me.label_pic_start7.TabIndex = 28
        Me.label_pic_start7.Text = "Startframe:"
        Me.label_pic_start7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ton_src7
        '
        Me.ton_src7.Location = New System.Drawing.Point(95, 72)
        Me.ton_src7.Name = "ton_src7"
        Me.ton_src7.Size = New System.Drawing.Size(355, 20)
        Me.ton_src7.TabIndex = 24
        '
        'snd_duration7
        '
        Me.snd_duration7.Location = New System.Drawing.Point(305, 99)
        Me.snd_duration7.MaxLength = 6
        Me.snd_duration7.Name = "snd_duration7"
        Me.snd_duration7.Size = New System.Drawing.Size(50, 20)
        Me.snd_duration7.TabIndex = 35
        '
        'Button22
        '
        Me.Button22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button22.Location = New System.Drawing.Point(462, 73)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(27, 19)
        Me.Button22.TabIndex = 26
        Me.Button22.TabStop = False
        Me.Button22.Text = "..."
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Label_tonmxf7
        '
        Me.Label_tonmxf7.AutoSize = True
        Me.Label_tonmxf7.Location = New System.Drawing.Point(9, 75)
        Me.Label_tonmxf7.MinimumSize = New System.Drawing.Size(80, 13)
        Me.Label_tonmxf7.Name = "Label_tonmxf7"
        Me.Label_tonmxf7.Size = New System.Drawing.Size(80, 13)
        Me.Label_tonmxf7.TabIndex = 27
        Me.Label_tonmxf7.Text = "Ton MXF:"
        Me.Label_tonmxf7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'reel7aktiv
        '
        Me.reel7aktiv.AutoSize = True
        Me.reel7aktiv.Enabled = False
        Me.reel7aktiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reel7aktiv.Location = New System.Drawing.Point(6, 6)
        Me.reel7aktiv.Name = "reel7aktiv"
        Me.reel7aktiv.Size = New System.Drawing.Size(55, 17)
        Me.reel7aktiv.TabIndex = 39
        Me.reel7aktiv.Text = "Aktiv"
        Me.reel7aktiv.UseVisualStyleBackColor = True
        '
        'ReelTab8
        '
        Me.ReelTab8.Controls.Add(Me.mxf_box8)
        Me.ReelTab8.Controls.Add(Me.reel8aktiv)
        Me.ReelTab8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReelTab8.Location = New System.Drawing.Point(4, 22)
        Me.ReelTab8.Name = "ReelTab8"
        Me.ReelTab8.Size = New System.Drawing.Size(501, 185)
        Me.ReelTab8.TabIndex = 7
        Me.ReelTab8.Text = "Reel 8"
        Me.ReelTab8.UseVisualStyleBackColor = True
        '
        'mxf_box8
        '
        Me.mxf_box8.Controls.Add(Me.pic_src8)
        Me.mxf_box8.Controls.Add(Me.snd_start8)
        Me.mxf_box8.Controls.Add(Me.label_pic_duration8)
        Me.mxf_box8.Controls.Add(Me.Labelsubtitel8)
        Me.mxf_box8.Controls.Add(Me.Label_snd_start8)
        Me.mxf_box8.Controls.Add(Me.Label_picmxf8)
        Me.mxf_box8.Controls.Add(Me.Label_snd_duration8)
        Me.mxf_box8.Controls.Add(Me.Button23)
        Me.mxf_box8.Controls.Add(Me.pic_start8)
        Me.mxf_box8.Controls.Add(Me.Button24)
        Me.mxf_box8.Controls.Add(Me.pic_duration8)
        Me.mxf_box8.Controls.Add(Me.sub_src8)
        Me.mxf_box8.Controls.Add(Me.label_pic_start8)
        Me.mxf_box8.Controls.Add(Me.ton_src8)
        Me.mxf_box8.Controls.Add(Me.snd_duration8)
        Me.mxf_box8.Controls.Add(Me.Button25)
        Me.mxf_box8.Controls.Add(Me.Label_tonmxf8)
        Me.mxf_box8.Enabled = False
        Me.mxf_box8.Location = New System.Drawing.Point(3, 29)
        Me.mxf_box8.Name = "mxf_box8"
        Me.mxf_box8.Size = New System.Drawing.Size(495, 155)
        Me.mxf_box8.TabIndex = 40
        Me.mxf_box8.TabStop = False
        '
        'pic_src8
        '
        Me.pic_src8.Location = New System.Drawing.Point(95, 19)
        Me.pic_src8.Name = "pic_src8"
        Me.pic_src8.Size = New System.Drawing.Size(355, 20)
        Me.pic_src8.TabIndex = 22
        '
        'snd_start8
        '
        Me.snd_start8.Location = New System.Drawing.Point(128, 99)
        Me.snd_start8.MaxLength = 6
        Me.snd_start8.Name = "snd_start8"
        Me.snd_start8.Size = New System.Drawing.Size(50, 20)
        Me.snd_start8.TabIndex = 31
        '
        'label_pic_duration8
        '
        Me.label_pic_duration8.AutoSize = True
        Me.label_pic_duration8.Location = New System.Drawing.Point(205, 48)
        Me.label_pic_duration8.MinimumSize = New System.Drawing.Size(100, 13)
        Me.label_pic_duration8.Name = "label_pic_duration8"
        Me.label_pic_duration8.Size = New System.Drawing.Size(100, 13)
        Me.label_pic_duration8.TabIndex = 32
        Me.label_pic_duration8.Text = "Dauer:"
        Me.label_pic_duration8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelsubtitel8
        '
        Me.Labelsubtitel8.AutoSize = True
        Me.Labelsubtitel8.Enabled = False
        Me.Labelsubtitel8.Location = New System.Drawing.Point(9, 128)
        Me.Labelsubtitel8.MinimumSize = New System.Drawing.Size(80, 13)
        Me.Labelsubtitel8.Name = "Labelsubtitel8"
        Me.Labelsubtitel8.Size = New System.Drawing.Size(80, 13)
        Me.Labelsubtitel8.TabIndex = 38
        Me.Labelsubtitel8.Text = "Untertitel:"
        Me.Labelsubtitel8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_snd_start8
        '
        Me.Label_snd_start8.AutoSize = True
        Me.Label_snd_start8.Location = New System.Drawing.Point(9, 102)
        Me.Label_snd_start8.MinimumSize = New System.Drawing.Size(118, 13)
        Me.Label_snd_start8.Name = "Label_snd_start8"
        Me.Label_snd_start8.Size = New System.Drawing.Size(118, 13)
        Me.Label_snd_start8.TabIndex = 30
        Me.Label_snd_start8.Text = "Startframe:"
        Me.Label_snd_start8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_picmxf8
        '
        Me.Label_picmxf8.AutoSize = True
        Me.Label_picmxf8.Location = New System.Drawing.Point(9, 22)
        Me.Label_picmxf8.MinimumSize = New System.Drawing.Size(80, 13)
        Me.Label_picmxf8.Name = "Label_picmxf8"
        Me.Label_picmxf8.Size = New System.Drawing.Size(80, 13)
        Me.Label_picmxf8.TabIndex = 23
        Me.Label_picmxf8.Text = "Bild MXF:"
        Me.Label_picmxf8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_snd_duration8
        '
        Me.Label_snd_duration8.AutoSize = True
        Me.Label_snd_duration8.Location = New System.Drawing.Point(205, 102)
        Me.Label_snd_duration8.MinimumSize = New System.Drawing.Size(100, 13)
        Me.Label_snd_duration8.Name = "Label_snd_duration8"
        Me.Label_snd_duration8.Size = New System.Drawing.Size(100, 13)
        Me.Label_snd_duration8.TabIndex = 33
        Me.Label_snd_duration8.Text = "Dauer:"
        Me.Label_snd_duration8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button23
        '
        Me.Button23.Enabled = False
        Me.Button23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button23.Location = New System.Drawing.Point(462, 126)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(27, 19)
        Me.Button23.TabIndex = 37
        Me.Button23.TabStop = False
        Me.Button23.Text = "..."
        Me.Button23.UseVisualStyleBackColor = True
        '
        'pic_start8
        '
        Me.pic_start8.Location = New System.Drawing.Point(128, 45)
        Me.pic_start8.MaxLength = 6
        Me.pic_start8.Name = "pic_start8"
        Me.pic_start8.Size = New System.Drawing.Size(50, 20)
        Me.pic_start8.TabIndex = 29
        '
        'Button24
        '
        Me.Button24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button24.Location = New System.Drawing.Point(462, 20)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(27, 19)
        Me.Button24.TabIndex = 25
        Me.Button24.TabStop = False
        Me.Button24.Text = "..."
        Me.Button24.UseVisualStyleBackColor = True
        '
        'pic_duration8
        '
        Me.pic_duration8.Location = New System.Drawing.Point(305, 45)
        Me.pic_duration8.MaxLength = 6
        Me.pic_duration8.Name = "pic_duration8"
        Me.pic_duration8.Size = New System.Drawing.Size(50, 20)
        Me.pic_duration8.TabIndex = 34
        '
        'sub_src8
        '
        Me.sub_src8.Enabled = False
        Me.sub_src8.Location = New System.Drawing.Point(95, 125)
        Me.sub_src8.Name = "sub_src8"
        Me.sub_src8.Size = New System.Drawing.Size(355, 20)
        Me.sub_src8.TabIndex = 36
        '
        'label_pic_start8
        '
        Me.label_pic_start8.AutoSize = True
        Me.label_pic_start8.Location = New System.Drawing.Point(17, 48)
        Me.label_pic_start8.MinimumSize = New System.Drawing.Size(110, 13)
        Me.label_pic_start8.Name = "label_pic_start8"
        Me.label_pic_start8.Size = New System.Drawing.Size(110, 13)
        Me.label_pic_start8.TabIndex = 28
        Me.label_pic_start8.Text = "Startframe:"
        Me.label_pic_start8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ton_src8
        '
        Me.ton_src8.Location = New System.Drawing.Point(95, 72)
        Me.ton_src8.Name = "ton_src8"
        Me.ton_src8.Size = New System.Drawing.Size(355, 20)
        Me.ton_src8.TabIndex = 24
        '
        'snd_duration8
        '
        Me.snd_duration8.Location = New System.Drawing.Point(305, 99)
        Me.snd_duration8.MaxLength = 6
        Me.snd_duration8.Name = "snd_duration8"
        Me.snd_duration8.Size = New System.Drawing.Size(50, 20)
        Me.snd_duration8.TabIndex = 35
        '
        'Button25
        '
        Me.Button25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button25.Location = New System.Drawing.Point(462, 73)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(27, 19)
        Me.Button25.TabIndex = 26
        Me.Button25.TabStop = False
        Me.Button25.Text = "..."
        Me.Button25.UseVisualStyleBackColor = True
        '
        'Label_tonmxf8
        '
        Me.Label_tonmxf8.AutoSize = True
        Me.Label_tonmxf8.Location = New System.Drawing.Point(9, 75)
        Me.Label_tonmxf8.MinimumSize = New System.Drawing.Size(80, 13)
        Me.Label_tonmxf8.Name = "Label_tonmxf8"
        Me.Label_tonmxf8.Size = New System.Drawing.Size(80, 13)
        Me.Label_tonmxf8.TabIndex = 27
        Me.Label_tonmxf8.Text = "Ton MXF:"
        Me.Label_tonmxf8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'reel8aktiv
        '
        Me.reel8aktiv.AutoSize = True
        Me.reel8aktiv.Enabled = False
        Me.reel8aktiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reel8aktiv.Location = New System.Drawing.Point(6, 6)
        Me.reel8aktiv.Name = "reel8aktiv"
        Me.reel8aktiv.Size = New System.Drawing.Size(55, 17)
        Me.reel8aktiv.TabIndex = 39
        Me.reel8aktiv.Text = "Aktiv"
        Me.reel8aktiv.UseVisualStyleBackColor = True
        '
        'ReelTab9
        '
        Me.ReelTab9.Controls.Add(Me.mxf_box9)
        Me.ReelTab9.Controls.Add(Me.reel9aktiv)
        Me.ReelTab9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReelTab9.Location = New System.Drawing.Point(4, 22)
        Me.ReelTab9.Name = "ReelTab9"
        Me.ReelTab9.Size = New System.Drawing.Size(501, 185)
        Me.ReelTab9.TabIndex = 8
        Me.ReelTab9.Text = "Reel 9"
        Me.ReelTab9.UseVisualStyleBackColor = True
        '
        'mxf_box9
        '
        Me.mxf_box9.Controls.Add(Me.pic_src9)
        Me.mxf_box9.Controls.Add(Me.snd_start9)
        Me.mxf_box9.Controls.Add(Me.label_pic_duration9)
        Me.mxf_box9.Controls.Add(Me.Labelsubtitel9)
        Me.mxf_box9.Controls.Add(Me.Label_snd_start9)
        Me.mxf_box9.Controls.Add(Me.Label_picmxf9)
        Me.mxf_box9.Controls.Add(Me.Label_snd_duration9)
        Me.mxf_box9.Controls.Add(Me.Button26)
        Me.mxf_box9.Controls.Add(Me.pic_start9)
        Me.mxf_box9.Controls.Add(Me.Button27)
        Me.mxf_box9.Controls.Add(Me.pic_duration9)
        Me.mxf_box9.Controls.Add(Me.sub_src9)
        Me.mxf_box9.Controls.Add(Me.label_pic_start9)
        Me.mxf_box9.Controls.Add(Me.ton_src9)
        Me.mxf_box9.Controls.Add(Me.snd_duration9)
        Me.mxf_box9.Controls.Add(Me.Button28)
        Me.mxf_box9.Controls.Add(Me.Label_tonmxf9)
        Me.mxf_box9.Enabled = False
        Me.mxf_box9.Location = New System.Drawing.Point(3, 29)
        Me.mxf_box9.Name = "mxf_box9"
        Me.mxf_box9.Size = New System.Drawing.Size(495, 155)
        Me.mxf_box9.TabIndex = 40
        Me.mxf_box9.TabStop = False
        '
        'pic_src9
        '
        Me.pic_src9.Location = New System.Drawing.Point(95, 19)
        Me.pic_src9.Name = "pic_src9"
        Me.pic_src9.Size = New System.Drawing.Size(355, 20)
        Me.pic_src9.TabIndex = 22
        '
        'snd_start9
        '
        Me.snd_start9.Location = New System.Drawing.Point(128, 99)
        Me.snd_start9.MaxLength = 6
        Me.snd_start9.Name = "snd_start9"
        Me.snd_start9.Size = New System.Drawing.Size(50, 20)
        Me.snd_start9.TabIndex = 31
        '
        'label_pic_duration9
        '
        Me.label_pic_duration9.AutoSize = True
        Me.label_pic_duration9.Location = New System.Drawing.Point(205, 48)
        Me.label_pic_duration9.MinimumSize = New System.Drawing.Size(100, 13)
        Me.label_pic_duration9.Name = "label_pic_duration9"
        Me.label_pic_duration9.Size = New System.Drawing.Size(100, 13)
        Me.label_pic_duration9.TabIndex = 32
        Me.label_pic_duration9.Text = "Dauer:"
        Me.label_pic_duration9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelsubtitel9
        '
        Me.Labelsubtitel9.AutoSize = True
        Me.Labelsubtitel9.Enabled = False
        Me.Labelsubtitel9.Location = New System.Drawing.Point(9, 128)
        Me.Labelsubtitel9.MinimumSize = New System.Drawing.Size(80, 13)
        Me.Labelsubtitel9.Name = "Labelsubtitel9"
        Me.Labelsubtitel9.Size = New System.Drawing.Size(80, 13)
        Me.Labelsubtitel9.TabIndex = 38
        Me.Labelsubtitel9.Text = "Untertitel:"
        Me.Labelsubtitel9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_snd_start9
        '
        Me.Label_snd_start9.AutoSize = True
        Me.Label_snd_start9.Location = New System.Drawing.Point(9, 102)
        Me.Label_snd_start9.MinimumSize = New System.Drawing.Size(118, 13)
        Me.Label_snd_start9.Name = "Label_snd_start9"
        Me.Label_snd_start9.Size = New System.Drawing.Size(118, 13)
        Me.Label_snd_start9.TabIndex = 30
        Me.Label_snd_start9.Text = "Startframe:"
        Me.Label_snd_start9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_picmxf9
        '
        Me.Label_picmxf9.AutoSize = True
        Me.Label_picmxf9.Location = New System.Drawing.Point(9, 22)
        Me.Label_picmxf9.MinimumSize = New System.Drawing.Size(80, 13)
        Me.Label_picmxf9.Name = "Label_picmxf9"
        Me.Label_picmxf9.Size = New System.Drawing.Size(80, 13)
        Me.Label_picmxf9.TabIndex = 23
        Me.Label_picmxf9.Text = "Bild MXF:"
        Me.Label_picmxf9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_snd_duration9
        '
        Me.Label_snd_duration9.AutoSize = True
        Me.Label_snd_duration9.Location = New System.Drawing.Point(205, 102)
        Me.Label_snd_duration9.MinimumSize = New System.Drawing.Size(100, 13)
        Me.Label_snd_duration9.Name = "Label_snd_duration9"
        Me.Label_snd_duration9.Size = New System.Drawing.Size(100, 13)
        Me.Label_snd_duration9.TabIndex = 33
        Me.Label_snd_duration9.Text = "Dauer:"
        Me.Label_snd_duration9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button26
        '
        Me.Button26.Enabled = False
        Me.Button26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button26.Location = New System.Drawing.Point(462, 126)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(27, 19)
        Me.Button26.TabIndex = 37
        Me.Button26.TabStop = False
        Me.Button26.Text = "..."
        Me.Button26.UseVisualStyleBackColor = True
        '
        'pic_start9
        '
        Me.pic_start9.Location = New System.Drawing.Point(128, 45)
        Me.pic_start9.MaxLength = 6
        Me.pic_start9.Name = "pic_start9"
        Me.pic_start9.Size = New System.Drawing.Size(50, 20)
        Me.pic_start9.TabIndex = 29
        '
        'Button27
        '
        Me.Button27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button27.Location = New System.Drawing.Point(462, 20)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(27, 19)
        Me.Button27.TabIndex = 25
        Me.Button27.TabStop = False
        Me.Button27.Text = "..."
        Me.Button27.UseVisualStyleBackColor = True
        '
        'pic_duration9
        '
        Me.pic_duration9.Location = New System.Drawing.Point(305, 45)
        Me.pic_duration9.MaxLength = 6
        Me.pic_duration9.Name = "pic_duration9"
        Me.pic_duration9.Size = New System.Drawing.Size(50, 20)
        Me.pic_duration9.TabIndex = 34
        '
        'sub_src9
        '
        Me.sub_src9.Enabled = False
        Me.sub_src9.Location = New System.Drawing.Point(95, 125)
        Me.sub_src9.Name = "sub_src9"
        Me.sub_src9.Size = New System.Drawing.Size(355, 20)
        Me.sub_src9.TabIndex = 36
        '
        'label_pic_start9
        '
        Me.label_pic_start9.AutoSize = True
        Me.label_pic_start9.Location = New System.Drawing.Point(17, 48)
        Me.label_pic_start9.MinimumSize = New System.Drawing.Size(110, 13)
        Me.label_pic_start9.Name = "label_pic_start9"
        Me.label_pic_start9.Size = New System.Drawing.Size(110, 13)
        Me.label_pic_start9.TabIndex = 28
        Me.label_pic_start9.Text = "Startframe:"
        Me.label_pic_start9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ton_src9
        '
        Me.ton_src9.Location = New System.Drawing.Point(95, 72)
        Me.ton_src9.Name = "ton_src9"
        Me.ton_src9.Size = New System.Drawing.Size(355, 20)
        Me.ton_src9.TabIndex = 24
        '
        'snd_duration9
        '
        Me.snd_duration9.Location = New System.Drawing.Point(305, 99)
        Me.snd_duration9.MaxLength = 6
        Me.snd_duration9.Name = "snd_duration9"
        Me.snd_duration9.Size = New System.Drawing.Size(50, 20)
        Me.snd_duration9.TabIndex = 35
        '
        'Button28
        '
        Me.Button28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button28.Location = New System.Drawing.Point(462, 73)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(27, 19)
        Me.Button28.TabIndex = 26
        Me.Button28.TabStop = False
        Me.Button28.Text = "..."
        Me.Button28.UseVisualStyleBackColor = True
        '
        'Label_tonmxf9
        '
        Me.Label_tonmxf9.AutoSize = True
        Me.Label_tonmxf9.Location = New System.Drawing.Point(9, 75)
        Me.Label_tonmxf9.MinimumSize = New System.Drawing.Size(80, 13)
        Me.Label_tonmxf9.Name = "Label_tonmxf9"
        Me.Label_tonmxf9.Size = New System.Drawing.Size(80, 13)
        Me.Label_tonmxf9.TabIndex = 27
        Me.Label_tonmxf9.Text = "Ton MXF:"
        Me.Label_tonmxf9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'reel9aktiv
        '
        Me.reel9aktiv.AutoSize = True
        Me.reel9aktiv.Enabled = False
        Me.reel9aktiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reel9aktiv.Location = New System.Drawing.Point(6, 6)
        Me.reel9aktiv.Name = "reel9aktiv"
        Me.reel9aktiv.Size = New System.Drawing.Size(55, 17)
        Me.reel9aktiv.TabIndex = 39
        Me.reel9aktiv.Text = "Aktiv"
        Me.reel9aktiv.UseVisualStyleBackColor = True
        '
        'Labelfps
        '
        Me.Labelfps.Location = New System.Drawing.Point(385, 252)
        Me.Labelfps.MinimumSize = New System.Drawing.Size(70, 18)
        Me.Labelfps.Name = "Labelfps"
        Me.Labelfps.Size = New System.Drawing.Size(70, 18)
        Me.Labelfps.TabIndex = 18
        Me.Labelfps.Text = "Bildrate:"
        Me.Labelfps.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'framerate
        '
        Me.framerate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.framerate.FormattingEnabled = True
        Me.framerate.Items.AddRange(New Object() {"24", "25", "30", "48", "50", "60"})
        Me.framerate.Location = New System.Drawing.Point(456, 252)
        Me.framerate.Name = "framerate"
        Me.framerate.Size = New System.Drawing.Size(43, 21)
        Me.framerate.TabIndex = 17
        '
        'film3d
        '
        Me.film3d.AutoSize = True
        Me.film3d.Location = New System.Drawing.Point(108, 258)
        Me.film3d.Name = "film3d"
        Me.film3d.Size = New System.Drawing.Size(41, 17)
        Me.film3d.TabIndex = 8
        Me.film3d.Text = "3D"
        Me.film3d.UseVisualStyleBackColor = True
        '
        'film2d
        '
        Me.film2d.AutoSize = True
        Me.film2d.Checked = True
        Me.film2d.Location = New System.Drawing.Point(61, 258)
        Me.film2d.Name = "film2d"
        Me.film2d.Size = New System.Drawing.Size(41, 17)
        Me.film2d.TabIndex = 7
        Me.film2d.TabStop = True
        Me.film2d.Text = "2D"
        Me.film2d.UseVisualStyleBackColor = True
        '
        'mxfcopy
        '
        Me.mxfcopy.AutoSize = True
        Me.mxfcopy.Location = New System.Drawing.Point(61, 235)
        Me.mxfcopy.Name = "mxfcopy"
        Me.mxfcopy.Size = New System.Drawing.Size(300, 17)
        Me.mxfcopy.TabIndex = 6
        Me.mxfcopy.Text = "MXF Datein in das Ausgabeverzeichnis kopieren"
        Me.mxfcopy.UseVisualStyleBackColor = True
        '
        'dcpwrapping
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(537, 577)
        Me.Controls.Add(Me.mxf_box)
        Me.Controls.Add(Me.cmd_cancel)
        Me.Controls.Add(Me.cmd_start)
        Me.Controls.Add(Me.out_box)
        Me.Controls.Add(Me.Playlist_box)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(553, 615)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(553, 615)
        Me.Name = "dcpwrapping"
        Me.Text = "DCP wrapping"
        Me.out_box.ResumeLayout(False)
        Me.out_box.PerformLayout()
        Me.Playlist_box.ResumeLayout(False)
        Me.Playlist_box.PerformLayout()
        Me.mxf_box.ResumeLayout(False)
        Me.mxf_box.PerformLayout()
        Me.tab1.ResumeLayout(False)
        Me.ReelTab1.ResumeLayout(False)
        Me.mxfbox.ResumeLayout(False)
        Me.mxfbox.PerformLayout()
        Me.ReelTab2.ResumeLayout(False)
        Me.ReelTab2.PerformLayout()
        Me.mxf_box2.ResumeLayout(False)
        Me.mxf_box2.PerformLayout()
        Me.ReelTab3.ResumeLayout(False)
        Me.ReelTab3.PerformLayout()
        Me.mxf_box3.ResumeLayout(False)
        Me.mxf_box3.PerformLayout()
        Me.ReelTab4.ResumeLayout(False)
        Me.ReelTab4.PerformLayout()
        Me.mxf_box4.ResumeLayout(False)
        Me.mxf_box4.PerformLayout()
        Me.ReelTab5.ResumeLayout(False)
        Me.ReelTab5.PerformLayout()
        Me.mxf_box5.ResumeLayout(False)
        Me.mxf_box5.PerformLayout()
        Me.ReelTab6.ResumeLayout(False)
        Me.ReelTab6.PerformLayout()
        Me.mxf_box6.ResumeLayout(False)
        Me.mxf_box6.PerformLayout()
        Me.ReelTab7.ResumeLayout(False)
        Me.ReelTab7.PerformLayout()
        Me.mxf_box7.ResumeLayout(False)
        Me.mxf_box7.PerformLayout()
        Me.ReelTab8.ResumeLayout(False)
        Me.ReelTab8.PerformLayout()
        Me.mxf_box8.ResumeLayout(False)
        Me.mxf_box8.PerformLayout()
        Me.ReelTab9.ResumeLayout(False)
        Me.ReelTab9.PerformLayout()
        Me.mxf_box9.ResumeLayout(False)
        Me.mxf_box9.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
