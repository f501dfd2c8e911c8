Partial Class _2d4kfilm
    Inherits System.Windows.Forms.Form

    'WICHTIG: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label18_2d4km = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label17_2d4km = New System.Windows.Forms.Label()
        Me.cmd_cancel = New System.Windows.Forms.Button()
        Me.cmd_start = New System.Windows.Forms.Button()
        Me.out_box = New System.Windows.Forms.GroupBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.dcp_dst = New System.Windows.Forms.TextBox()
        Me.lb_ausg3 = New System.Windows.Forms.Label()
        Me.lb_ausg2 = New System.Windows.Forms.Label()
        Me.lb_ausg1 = New System.Windows.Forms.Label()
        Me.Playlist_box = New System.Windows.Forms.GroupBox()
        Me.film_bem = New System.Windows.Forms.TextBox()
        Me.kind = New System.Windows.Forms.ComboBox()
        Me.artfilm = New System.Windows.Forms.Label()
        Me.film_erst = New System.Windows.Forms.TextBox()
        Me.ersteller = New System.Windows.Forms.Label()
        Me.pkg_name = New System.Windows.Forms.Label()
        Me.film_name = New System.Windows.Forms.TextBox()
        Me.flm_name = New System.Windows.Forms.Label()
        Me.Label2_2d4km = New System.Windows.Forms.Label()
        Me.Label1_2d4km = New System.Windows.Forms.Label()
        Me.enc_box = New System.Windows.Forms.GroupBox()
        Me.rand_key = New System.Windows.Forms.Button()
        Me.enc_key = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.enc_aktiv = New System.Windows.Forms.CheckBox()
        Me.frame_dis = New System.Windows.Forms.Label()
        Me.step_dis = New System.Windows.Forms.Label()
        Me.Label_schritt = New System.Windows.Forms.Label()
        Me.Label_frame = New System.Windows.Forms.Label()
        Me.cxmenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.LöschenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InfoTT = New System.Windows.Forms.ToolTip(Me.components)
        Me.tab1 = New System.Windows.Forms.TabControl()
        Me.ReelTab1 = New System.Windows.Forms.TabPage()
        Me.Bild_box = New System.Windows.Forms.GroupBox()
        Me.pic_duration = New System.Windows.Forms.TextBox()
        Me.pic_start = New System.Windows.Forms.TextBox()
        Me.sub_src_chk = New System.Windows.Forms.PictureBox()
        Me.pic_src_chk = New System.Windows.Forms.PictureBox()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Labelsubtitel = New System.Windows.Forms.Label()
        Me.sub_src = New System.Windows.Forms.TextBox()
        Me.Labelfps = New System.Windows.Forms.Label()
        Me.framerate = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.label_pic_dir = New System.Windows.Forms.Label()
        Me.pic_src = New System.Windows.Forms.TextBox()
        Me.label_pic_start = New System.Windows.Forms.Label()
        Me.label_pic_duration = New System.Windows.Forms.Label()
        Me.Ton_box = New System.Windows.Forms.GroupBox()
        Me.atmos_active = New System.Windows.Forms.CheckBox()
        Me.snd_duration = New System.Windows.Forms.TextBox()
        Me.snd_start = New System.Windows.Forms.TextBox()
        Me.rbsr_src_chk = New System.Windows.Forms.PictureBox()
        Me.lbsr_src_chk = New System.Windows.Forms.PictureBox()
        Me.rsr_src_chk = New System.Windows.Forms.PictureBox()
        Me.lsr_src_chk = New System.Windows.Forms.PictureBox()
        Me.lfe_src_chk = New System.Windows.Forms.PictureBox()
        Me.c_src_chk = New System.Windows.Forms.PictureBox()
        Me.r_src_chk = New System.Windows.Forms.PictureBox()
        Me.l_src_chk = New System.Windows.Forms.PictureBox()
        Me.t_rbsr = New System.Windows.Forms.Label()
        Me.t_lbsr = New System.Windows.Forms.Label()
        Me.t_rsr = New System.Windows.Forms.Label()
        Me.t_lsr = New System.Windows.Forms.Label()
        Me.t_lfe = New System.Windows.Forms.Label()
        Me.t_center = New System.Windows.Forms.Label()
        Me.t_right = New System.Windows.Forms.Label()
        Me.t_left = New System.Windows.Forms.Label()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.rbsr_src = New System.Windows.Forms.TextBox()
        Me.lbsr_src = New System.Windows.Forms.TextBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.rsr_src = New System.Windows.Forms.TextBox()
        Me.lsr_src = New System.Windows.Forms.TextBox()
        Me.lfe_src = New System.Windows.Forms.TextBox()
        Me.c_src = New System.Windows.Forms.TextBox()
        Me.r_src = New System.Windows.Forms.TextBox()
        Me.l_src = New System.Windows.Forms.TextBox()
        Me.Label_snd_duration = New System.Windows.Forms.Label()
        Me.Label_snd_start = New System.Windows.Forms.Label()
        Me.ReelTab2 = New System.Windows.Forms.TabPage()
        Me.Bild_box2 = New System.Windows.Forms.GroupBox()
        Me.pic_duration2 = New System.Windows.Forms.TextBox()
        Me.pic_start2 = New System.Windows.Forms.TextBox()
        Me.label_pic_start2 = New System.Windows.Forms.Label()
        Me.label_pic_duration2 = New System.Windows.Forms.Label()
        Me.sub_src2_chk = New System.Windows.Forms.PictureBox()
        Me.pic_src2_chk = New System.Windows.Forms.PictureBox()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Labelsubtitel2 = New System.Windows.Forms.Label()
        Me.sub_src2 = New System.Windows.Forms.TextBox()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.label_pic_dir2 = New System.Windows.Forms.Label()
        Me.pic_src2 = New System.Windows.Forms.TextBox()
        Me.Ton_box2 = New System.Windows.Forms.GroupBox()
        Me.snd_duration2 = New System.Windows.Forms.TextBox()
        Me.snd_start2 = New System.Windows.Forms.TextBox()
        Me.Label_snd_duration2 = New System.Windows.Forms.Label()
        Me.Label_snd_start2 = New System.Windows.Forms.Label()
        Me.rbsr_src2_chk = New System.Windows.Forms.PictureBox()
        Me.lbsr_src2_chk = New System.Windows.Forms.PictureBox()
        Me.rsr_src2_chk = New System.Windows.Forms.PictureBox()
        Me.lsr_src2_chk = New System.Windows.Forms.PictureBox()
        Me.lfe_src2_chk = New System.Windows.Forms.PictureBox()
        Me.c_src2_chk = New System.Windows.Forms.PictureBox()
        Me.r_src2_chk = New System.Windows.Forms.PictureBox()
        Me.l_src2_chk = New System.Windows.Forms.PictureBox()
        Me.t_rbsr2 = New System.Windows.Forms.Label()
        Me.t_lbsr2 = New System.Windows.Forms.Label()
        Me.t_rsr2 = New System.Windows.Forms.Label()
        Me.t_lsr2 = New System.Windows.Forms.Label()
        Me.t_lfe2 = New System.Windows.Forms.Label()
        Me.t_center2 = New System.Windows.Forms.Label()
        Me.t_right2 = New System.Windows.Forms.Label()
        Me.t_left2 = New System.Windows.Forms.Label()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.rbsr_src2 = New System.Windows.Forms.TextBox()
        Me.lbsr_src2 = New System.Windows.Forms.TextBox()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.rsr_src2 = New System.Windows.Forms.TextBox()
        Me.lsr_src2 = New System.Windows.Forms.TextBox()
        Me.lfe_src2 = New System.Windows.Forms.TextBox()
        Me.c_src2 = New System.Windows.Forms.TextBox()
        Me.r_src2 = New System.Windows.Forms.TextBox()
        Me.l_src2 = New System.Windows.Forms.TextBox()
        Me.reel2aktiv = New System.Windows.Forms.CheckBox()
        Me.ReelTab3 = New System.Windows.Forms.TabPage()
        Me.Bild_box3 = New System.Windows.Forms.GroupBox()
        Me.pic_duration3 = New System.Windows.Forms.TextBox()
        Me.pic_start3 = New System.Windows.Forms.TextBox()
        Me.label_pic_start3 = New System.Windows.Forms.Label()
        Me.label_pic_duration3 = New System.Windows.Forms.Label()
        Me.sub_src3_chk = New System.Windows.Forms.PictureBox()
        Me.pic_src3_chk = New System.Windows.Forms.PictureBox()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Labelsubtitel3 = New System.Windows.Forms.Label()
        Me.sub_src3 = New System.Windows.Forms.TextBox()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.label_pic_dir3 = New System.Windows.Forms.Label()
        Me.pic_src3 = New System.Windows.Forms.TextBox()
        Me.Ton_box3 = New System.Windows.Forms.GroupBox()
        Me.snd_duration3 = New System.Windows.Forms.TextBox()
        Me.snd_start3 = New System.Windows.Forms.TextBox()
        Me.Label_snd_duration3 = New System.Windows.Forms.Label()
        Me.Label_snd_start3 = New System.Windows.Forms.Label()
        Me.rbsr_src3_chk = New System.Windows.Forms.PictureBox()
        Me.lbsr_src3_chk = New System.Windows.Forms.PictureBox()
        Me.rsr_src3_chk = New System.Windows.Forms.PictureBox()
        Me.lsr_src3_chk = New System.Windows.Forms.PictureBox()
        Me.lfe_src3_chk = New System.Windows.Forms.PictureBox()
        Me.c_src3_chk = New System.Windows.Forms.PictureBox()
        Me.r_src3_chk = New System.Windows.Forms.PictureBox()
        Me.l_src3_chk = New System.Windows.Forms.PictureBox()
        Me.t_rbsr3 = New System.Windows.Forms.Label()
        Me.t_lbsr3 = New System.Windows.Forms.Label()
        Me.t_rsr3 = New System.Windows.Forms.Label()
        Me.t_lsr3 = New System.Windows.Forms.Label()
        Me.t_lfe3 = New System.Windows.Forms.Label()
        Me.t_center3 = New System.Windows.Forms.Label()
        Me.t_right3 = New System.Windows.Forms.Label()
        Me.t_left3 = New System.Windows.Forms.Label()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.rbsr_src3 = New System.Windows.Forms.TextBox()
        Me.lbsr_src3 = New System.Windows.Forms.TextBox()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.rsr_src3 = New System.Windows.Forms.TextBox()
        Me.lsr_src3 = New System.Windows.Forms.TextBox()
        Me.lfe_src3 = New System.Windows.Forms.TextBox()
        Me.c_src3 = New System.Windows.Forms.TextBox()
        Me.r_src3 = New System.Windows.Forms.TextBox()
        Me.l_src3 = New System.Windows.Forms.TextBox()
        Me.reel3aktiv = New System.Windows.Forms.CheckBox()
        Me.ReelTab4 = New System.Windows.Forms.TabPage()
        Me.Bild_box4 = New System.Windows.Forms.GroupBox()
        Me.pic_duration4 = New System.Windows.Forms.TextBox()
        Me.pic_start4 = New System.Windows.Forms.TextBox()
        Me.label_pic_start4 = New System.Windows.Forms.Label()
        Me.label_pic_duration4 = New System.Windows.Forms.Label()
        Me.sub_src4_chk = New System.Windows.Forms.PictureBox()
        Me.pic_src4_chk = New System.Windows.Forms.PictureBox()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.Labelsubtitel4 = New System.Windows.Forms.Label()
        Me.sub_src4 = New System.Windows.Forms.TextBox()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.label_pic_dir4 = New System.Windows.Forms.Label()
        Me.pic_src4 = New System.Windows.Forms.TextBox()
        Me.Ton_box4 = New System.Windows.Forms.GroupBox()
        Me.snd_duration4 = New System.Windows.Forms.TextBox()
        Me.snd_start4 = New System.Windows.Forms.TextBox()
        Me.Label_snd_duration4 = New System.Windows.Forms.Label()
        Me.Label_snd_start4 = New System.Windows.Forms.Label()
        Me.rbsr_src4_chk = New System.Windows.Forms.PictureBox()
        Me.lbsr_src4_chk = New System.Windows.Forms.PictureBox()
        Me.rsr_src4_chk = New System.Windows.Forms.PictureBox()
        Me.lsr_src4_chk = New System.Windows.Forms.PictureBox()
        Me.lfe_src4_chk = New System.Windows.Forms.PictureBox()
        Me.c_src4_chk = New System.Windows.Forms.PictureBox()
        Me.r_src4_chk = New System.Windows.Forms.PictureBox()
        Me.l_src4_chk = New System.Windows.Forms.PictureBox()
        Me.t_rbsr4 = New System.Windows.Forms.Label()
        Me.t_lbsr4 = New System.Windows.Forms.Label()
        Me.t_rsr4 = New System.Windows.Forms.Label()
        Me.t_lsr4 = New System.Windows.Forms.Label()
        Me.t_lfe4 = New System.Windows.Forms.Label()
        Me.t_center4 = New System.Windows.Forms.Label()
        Me.t_right4 = New System.Windows.Forms.Label()
        Me.t_left4 = New System.Windows.Forms.Label()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.rbsr_src4 = New System.Windows.Forms.TextBox()
        Me.lbsr_src4 = New System.Windows.Forms.TextBox()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.Button37 = New System.Windows.Forms.Button()
        Me.Button38 = New System.Windows.Forms.Button()
        Me.Button39 = New System.Windows.Forms.Button()
        Me.Button40 = New System.Windows.Forms.Button()
        Me.Button41 = New System.Windows.Forms.Button()
        Me.rsr_src4 = New System.Windows.Forms.TextBox()
        Me.lsr_src4 = New System.Windows.Forms.TextBox()
        Me.lfe_src4 = New System.Windows.Forms.TextBox()
        Me.c_src4 = New System.Windows.Forms.TextBox()
        Me.r_src4 = New System.Windows.Forms.TextBox()
        Me.l_src4 = New System.Windows.Forms.TextBox()
        Me.reel4aktiv = New System.Windows.Forms.CheckBox()
        Me.ReelTab5 = New System.Windows.Forms.TabPage()
        Me.Bild_box5 = New System.Windows.Forms.GroupBox()
        Me.pic_duration5 = New System.Windows.Forms.TextBox()
        Me.pic_start5 = New System.Windows.Forms.TextBox()
        Me.label_pic_start5 = New System.Windows.Forms.Label()
        Me.label_pic_duration5 = New System.Windows.Forms.Label()
        Me.sub_src5_chk = New System.Windows.Forms.PictureBox()
        Me.pic_src5_chk = New System.Windows.Forms.PictureBox()
        Me.Button42 = New System.Windows.Forms.Button()
        Me.Labelsubtitel5 = New System.Windows.Forms.Label()
        Me.sub_src5 = New System.Windows.Forms.TextBox()
        Me.Button43 = New System.Windows.Forms.Button()
        Me.label_pic_dir5 = New System.Windows.Forms.Label()
        Me.pic_src5 = New System.Windows.Forms.TextBox()
        Me.Ton_box5 = New System.Windows.Forms.GroupBox()
        Me.snd_duration5 = New System.Windows.Forms.TextBox()
        Me.snd_start5 = New System.Windows.Forms.TextBox()
        Me.Label_snd_duration5 = New System.Windows.Forms.Label()
        Me.Label_snd_start5 = New System.Windows.Forms.Label()
        Me.rbsr_src5_chk = New System.Windows.Forms.PictureBox()
        Me.lbsr_src5_chk = New System.Windows.Forms.PictureBox()
        Me.rsr_src5_chk = New System.Windows.Forms.PictureBox()
        Me.lsr_src5_chk = New System.Windows.Forms.PictureBox()
        Me.lfe_src5_chk = New System.Windows.Forms.PictureBox()
        Me.c_src5_chk = New System.Windows.Forms.PictureBox()
        Me.r_src5_chk = New System.Windows.Forms.PictureBox()
        Me.l_src5_chk = New System.Windows.Forms.PictureBox()
        Me.t_rbsr5 = New System.Windows.Forms.Label()
        Me.t_lbsr5 = New System.Windows.Forms.Label()
        Me.t_rsr5 = New System.Windows.Forms.Label()
        Me.t_lsr5 = New System.Windows.Forms.Label()
        Me.t_lfe5 = New System.Windows.Forms.Label()
        Me.t_center5 = New System.Windows.Forms.Label()
        Me.t_right5 = New System.Windows.Forms.Label()
        Me.t_left5 = New System.Windows.Forms.Label()
        Me.Button44 = New System.Windows.Forms.Button()
        Me.Button45 = New System.Windows.Forms.Button()
        Me.rbsr_src5 = New System.Windows.Forms.TextBox()
        Me.lbsr_src5 = New System.Windows.Forms.TextBox()
        Me.Button46 = New System.Windows.Forms.Button()
        Me.Button47 = New System.Windows.Forms.Button()
        Me.Button48 = New System.Windows.Forms.Button()
        Me.Button49 = New System.Windows.Forms.Button()
        Me.Button50 = New System.Windows.Forms.Button()
        Me.Button51 = New System.Windows.Forms.Button()
        Me.rsr_src5 = New System.Windows.Forms.TextBox()
        Me.lsr_src5 = New System.Windows.Forms.TextBox()
        Me.lfe_src5 = New System.Windows.Forms.TextBox()
        Me.c_src5 = New System.Windows.Forms.TextBox()
        Me.r_src5 = New System.Windows.Forms.TextBox()
        Me.l_src5 = New System.Windows.Forms.TextBox()
        Me.reel5aktiv = New System.Windows.Forms.CheckBox()
        Me.ReelTab6 = New System.Windows.Forms.TabPage()
        Me.Bild_box6 = New System.Windows.Forms.GroupBox()
        Me.pic_duration6 = New System.Windows.Forms.TextBox()
        Me.pic_start6 = New System.Windows.Forms.TextBox()
        Me.label_pic_start6 = New System.Windows.Forms.Label()
        Me.label_pic_duration6 = New System.Windows.Forms.Label()
        Me.sub_src6_chk = New System.Windows.Forms.PictureBox()
        Me.pic_src6_chk = New System.Windows.Forms.PictureBox()
        Me.Button52 = New System.Windows.Forms.Button()
        Me.Labelsubtitel6 = New System.Windows.Forms.Label()
        Me.sub_src6 = New System.Windows.Forms.TextBox()
        Me.Button53 = New System.Windows.Forms.Button()
        Me.label_pic_dir6 = New System.Windows.Forms.Label()
        Me.pic_src6 = New System.Windows.Forms.TextBox()
        Me.Ton_box6 = New System.Windows.Forms.GroupBox()
        Me.snd_duration6 = New System.Windows.Forms.TextBox()
        Me.snd_start6 = New System.Windows.Forms.TextBox()
        Me.Label_snd_duration6 = New System.Windows.Forms.Label()
        Me.Label_snd_start6 = New System.Windows.Forms.Label()
        Me.rbsr_src6_chk = New System.Windows.Forms.PictureBox()
        Me.lbsr_src6_chk = New System.Windows.Forms.PictureBox()
        Me.rsr_src6_chk = New System.Windows.Forms.PictureBox()
        Me.lsr_src6_chk = New System.Windows.Forms.PictureBox()
        Me.lfe_src6_chk = New System.Windows.Forms.PictureBox()
        Me.c_src6_chk = New System.Windows.Forms.PictureBox()
        Me.r_src6_chk = New System.Windows.Forms.PictureBox()
        Me.l_src6_chk = New System.Windows.Forms.PictureBox()
        Me.t_rbsr6 = New System.Windows.Forms.Label()
        Me.t_lbsr6 = New System.Windows.Forms.Label()
        Me.t_rsr6 = New System.Windows.Forms.Label()
        Me.t_lsr6 = New System.Windows.Forms.Label()
        Me.t_lfe6 = New System.Windows.Forms.Label()
        Me.t_center6 = New System.Windows.Forms.Label()
        Me.t_right6 = New System.Windows.Forms.Label()
        Me.t_left6 = New System.Windows.Forms.Label()
        Me.Button54 = New System.Windows.Forms.Button()
        Me.Button55 = New System.Windows.Forms.Button()
        Me.rbsr_src6 = New System.Windows.Forms.TextBox()
        Me.lbsr_src6 = New System.Windows.Forms.TextBox()
        Me.Button56 = New System.Windows.Forms.Button()
        Me.Button57 = New System.Windows.Forms.Button()
        Me.Button58 = New System.Windows.Forms.Button()
        Me.Button59 = New System.Windows.Forms.Button()
        Me.Button60 = New System.Windows.Forms.Button()
        Me.Button61 = New System.Windows.Forms.Button()
        Me.rsr_src6 = New System.Windows.Forms.TextBox()
        Me.lsr_src6 = New System.Windows.Forms.TextBox()
        Me.lfe_src6 = New System.Windows.Forms.TextBox()
        Me.c_src6 = New System.Windows.Forms.TextBox()
        Me.r_src6 = New System.Windows.Forms.TextBox()
        Me.l_src6 = New System.Windows.Forms.TextBox()
        Me.reel6aktiv = New System.Windows.Forms.CheckBox()
        Me.ReelTab7 = New System.Windows.Forms.TabPage()
        Me.Bild_box7 = New System.Windows.Forms.GroupBox()
        Me.pic_duration7 = New System.Windows.Forms.TextBox()
        Me.pic_start7 = New System.Windows.Forms.TextBox()
        Me.label_pic_start7 = New System.Windows.Forms.Label()
        Me.label_pic_duration7 = New System.Windows.Forms.Label()
        Me.sub_src7_chk = New System.Windows.Forms.PictureBox()
        Me.pic_src7_chk = New System.Windows.Forms.PictureBox()
        Me.Button62 = New System.Windows.Forms.Button()
        Me.Labelsubtitel7 = New System.Windows.Forms.Label()
        Me.sub_src7 = New System.Windows.Forms.TextBox()
        Me.Button63 = New System.Windows.Forms.Button()
        Me.label_pic_dir7 = New System.Windows.Forms.Label()
        Me.pic_src7 = New System.Windows.Forms.TextBox()
        Me.Ton_box7 = New System.Windows.Forms.GroupBox()
        Me.snd_duration7 = New System.Windows.Forms.TextBox()
        Me.snd_start7 = New System.Windows.Forms.TextBox()
        Me.Label_snd_duration7 = New System.Windows.Forms.Label()
        Me.Label_snd_start7 = New System.Windows.Forms.Label()
        Me.rbsr_src7_chk = New System.Windows.Forms.PictureBox()
        Me.lbsr_src7_chk = New System.Windows.Forms.PictureBox()
        Me.rsr_src7_chk = New System.Windows.Forms.PictureBox()
        Me.lsr_src7_chk = New System.Windows.Forms.PictureBox()
        Me.lfe_src7_chk = New System.Windows.Forms.PictureBox()
        Me.c_src7_chk = New System.Windows.Forms.PictureBox()
        Me.r_src7_chk = New System.Windows.Forms.PictureBox()
        Me.l_src7_chk = New System.Windows.Forms.PictureBox()
        Me.t_rbsr7 = New System.Windows.Forms.Label()
        Me.t_lbsr7 = New System.Windows.Forms.Label()
        Me.t_rsr7 = New System.Windows.Forms.Label()
        Me.t_lsr7 = New System.Windows.Forms.Label()
        Me.t_lfe7 = New System.Windows.Forms.Label()
        Me.t_center7 = New System.Windows.Forms.Label()
        Me.t_right7 = New System.Windows.Forms.Label()
        Me.t_left7 = New System.Windows.Forms.Label()
        Me.Button64 = New System.Windows.Forms.Button()
        Me.Button65 = New System.Windows.Forms.Button()
        Me.rbsr_src7 = New System.Windows.Forms.TextBox()
        Me.lbsr_src7 = New System.Windows.Forms.TextBox()
        Me.Button66 = New System.Windows.Forms.Button()
        Me.Button67 = New System.Windows.Forms.Button()
        Me.Button68 = New System.Windows.Forms.Button()
        Me.Button69 = New System.Windows.Forms.Button()
        Me.Button70 = New System.Windows.Forms.Button()
        Me.Button71 = New System.Windows.Forms.Button()
        Me.rsr_src7 = New System.Windows.Forms.TextBox()
        Me.lsr_src7 = New System.Windows.Forms.TextBox()
        Me.lfe_src7 = New System.Windows.Forms.TextBox()
        Me.c_src7 = New System.Windows.Forms.TextBox()
        Me.r_src7 = New System.Windows.Forms.TextBox()
        Me.l_src7 = New System.Windows.Forms.TextBox()
        Me.reel7aktiv = New System.Windows.Forms.CheckBox()
        Me.ReelTab8 = New System.Windows.Forms.TabPage()
        Me.Bild_box8 = New System.Windows.Forms.GroupBox()
        Me.pic_duration8 = New System.Windows.Forms.TextBox()
        Me.pic_start8 = New System.Windows.Forms.TextBox()
        Me.label_pic_start8 = New System.Windows.Forms.Label()
        Me.label_pic_duration8 = New System.Windows.Forms.Label()
        Me.sub_src8_chk = New System.Windows.Forms.PictureBox()
        Me.pic_src8_chk = New System.Windows.Forms.PictureBox()
        Me.Button72 = New System.Windows.Forms.Button()
        Me.Labelsubtitel8 = New System.Windows.Forms.Label()
        Me.sub_src8 = New System.Windows.Forms.TextBox()
        Me.Button73 = New System.Windows.Forms.Button()
        Me.label_pic_dir8 = New System.Windows.Forms.Label()
        Me.pic_src8 = New System.Windows.Forms.TextBox()
        Me.Ton_box8 = New System.Windows.Forms.GroupBox()
        Me.snd_duration8 = New System.Windows.Forms.TextBox()
        Me.snd_start8 = New System.Windows.Forms.TextBox()
        Me.Label_snd_duration8 = New System.Windows.Forms.Label()
        Me.Label_snd_start8 = New System.Windows.Forms.Label()
        Me.rbsr_src8_chk = New System.Windows.Forms.PictureBox()
        Me.lbsr_src8_chk = New System.Windows.Forms.PictureBox()
        Me.rsr_src8_chk = New System.Windows.Forms.PictureBox()
        Me.lsr_src8_chk = New System.Windows.Forms.PictureBox()
        Me.lfe_src8_chk = New System.Windows.Forms.PictureBox()
        Me.c_src8_chk = New System.Windows.Forms.PictureBox()
        Me.r_src8_chk = New System.Windows.Forms.PictureBox()
        Me.l_src8_chk = New System.Windows.Forms.PictureBox()
        Me.t_rbsr8 = New System.Windows.Forms.Label()
        Me.t_lbsr8 = New System.Windows.Forms.Label()
        Me.t_rsr8 = New System.Windows.Forms.Label()
        Me.t_lsr8 = New System.Windows.Forms.Label()
        Me.t_lfe8 = New System.Windows.Forms.Label()
        Me.t_center8 = New System.Windows.Forms.Label()
        Me.t_right8 = New System.Windows.Forms.Label()
        Me.t_left8 = New System.Windows.Forms.Label()
        Me.Button74 = New System.Windows.Forms.Button()
        Me.Button75 = New System.Windows.Forms.Button()
        Me.rbsr_src8 = New System.Windows.Forms.TextBox()
        Me.lbsr_src8 = New System.Windows.Forms.TextBox()
        Me.Button76 = New System.Windows.Forms.Button()
        Me.Button77 = New System.Windows.Forms.Button()
        Me.Button78 = New System.Windows.Forms.Button()
        Me.Button79 = New System.Windows.Forms.Button()
        Me.Button80 = New System.Windows.Forms.Button()
        Me.Button81 = New System.Windows.Forms.Button()
        Me.rsr_src8 = New System.Windows.Forms.TextBox()
        Me.lsr_src8 = New System.Windows.Forms.TextBox()
        Me.lfe_src8 = New System.Windows.Forms.TextBox()
        Me.c_src8 = New System.Windows.Forms.TextBox()
        Me.r_src8 = New System.Windows.Forms.TextBox()
        Me.l_src8 = New System.Windows.Forms.TextBox()
        Me.reel8aktiv = New System.Windows.Forms.CheckBox()
        Me.ReelTab9 = New System.Windows.Forms.TabPage()
        Me.Bild_box9 = New System.Windows.Forms.GroupBox()
        Me.pic_duration9 = New System.Windows.Forms.TextBox()
        Me.pic_start9 = New System.Windows.Forms.TextBox()
        Me.label_pic_start9 = New System.Windows.Forms.Label()
        Me.label_pic_duration9 = New System.Windows.Forms.Label()
        Me.sub_src9_chk = New System.Windows.Forms.PictureBox()
        Me.pic_src9_chk = New System.Windows.Forms.PictureBox()
        Me.Button82 = New System.Windows.Forms.Button()
        Me.Labelsubtitel9 = New System.Windows.Forms.Label()
        Me.sub_src9 = New System.Windows.Forms.TextBox()
        Me.Button83 = New System.Windows.Forms.Button()
        Me.label_pic_dir9 = New System.Windows.Forms.Label()
        Me.pic_src9 = New System.Windows.Forms.TextBox()
        Me.Ton_box9 = New System.Windows.Forms.GroupBox()
        Me.snd_duration9 = New System.Windows.Forms.TextBox()
        Me.snd_start9 = New System.Windows.Forms.TextBox()
        Me.Label_snd_duration9 = New System.Windows.Forms.Label()
        Me.Label_snd_start9 = New System.Windows.Forms.Label()
        Me.rbsr_src9_chk = New System.Windows.Forms.PictureBox()
        Me.lbsr_src9_chk = New System.Windows.Forms.PictureBox()
        Me.rsr_src9_chk = New System.Windows.Forms.PictureBox()
        Me.lsr_src9_chk = New System.Windows.Forms.PictureBox()
        Me.lfe_src9_chk = New System.Windows.Forms.PictureBox()
        Me.c_src9_chk = New System.Windows.Forms.PictureBox()
        Me.r_src9_chk = New System.Windows.Forms.PictureBox()
        Me.l_src9_chk = New System.Windows.Forms.PictureBox()
        Me.t_rbsr9 = New System.Windows.Forms.Label()
        Me.t_lbsr9 = New System.Windows.Forms.Label()
        Me.t_rsr9 = New System.Windows.Forms.Label()
        Me.t_lsr9 = New System.Windows.Forms.Label()
        Me.t_lfe9 = New System.Windows.Forms.Label()
        Me.t_center9 = New System.Windows.Forms.Label()
        Me.t_right9 = New System.Windows.Forms.Label()
        Me.t_left9 = New System.Windows.Forms.Label()
        Me.Button84 = New System.Windows.Forms.Button()
        Me.Button85 = New System.Windows.Forms.Button()
        Me.rbsr_src9 = New System.Windows.Forms.TextBox()
        Me.lbsr_src9 = New System.Windows.Forms.TextBox()
        Me.Button86 = New System.Windows.Forms.Button()
        Me.Button87 = New System.Windows.Forms.Button()
        Me.Button88 = New System.Windows.Forms.Button()
        Me.Button89 = New System.Windows.Forms.Button()
        Me.Button90 = New System.Windows.Forms.Button()
        Me.Button91 = New System.Windows.Forms.Button()
        Me.rsr_src9 = New System.Windows.Forms.TextBox()
        Me.lsr_src9 = New System.Windows.Forms.TextBox()
        Me.lfe_src9 = New System.Windows.Forms.TextBox()
        Me.c_src9 = New System.Windows.Forms.TextBox()
        Me.r_src9 = New System.Windows.Forms.TextBox()
        Me.l_src9 = New System.Windows.Forms.TextBox()
        Me.reel9aktiv = New System.Windows.Forms.CheckBox()
        Me.out_box.SuspendLayout()
        Me.Playlist_box.SuspendLayout()
        Me.enc_box.SuspendLayout()
        Me.cxmenu.SuspendLayout()
        Me.tab1.SuspendLayout()
        Me.ReelTab1.SuspendLayout()
        Me.Bild_box.SuspendLayout()
        CType(Me.sub_src_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_src_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Ton_box.SuspendLayout()
        CType(Me.rbsr_src_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbsr_src_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rsr_src_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lsr_src_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lfe_src_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c_src_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.r_src_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.l_src_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ReelTab2.SuspendLayout()
        Me.Bild_box2.SuspendLayout()
        CType(Me.sub_src2_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_src2_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Ton_box2.SuspendLayout()
        CType(Me.rbsr_src2_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbsr_src2_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rsr_src2_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lsr_src2_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lfe_src2_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c_src2_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.r_src2_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.l_src2_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ReelTab3.SuspendLayout()
        Me.Bild_box3.SuspendLayout()
        CType(Me.sub_src3_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_src3_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Ton_box3.SuspendLayout()
        CType(Me.rbsr_src3_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbsr_src3_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rsr_src3_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lsr_src3_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lfe_src3_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c_src3_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.r_src3_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.l_src3_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ReelTab4.SuspendLayout()
        Me.Bild_box4.SuspendLayout()
        CType(Me.sub_src4_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_src4_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Ton_box4.SuspendLayout()
        CType(Me.rbsr_src4_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbsr_src4_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rsr_src4_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lsr_src4_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lfe_src4_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c_src4_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.r_src4_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.l_src4_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ReelTab5.SuspendLayout()
        Me.Bild_box5.SuspendLayout()
        CType(Me.sub_src5_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_src5_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Ton_box5.SuspendLayout()
        CType(Me.rbsr_src5_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbsr_src5_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rsr_src5_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lsr_src5_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lfe_src5_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c_src5_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.r_src5_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.l_src5_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ReelTab6.SuspendLayout()
        Me.Bild_box6.SuspendLayout()
        CType(Me.sub_src6_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_src6_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Ton_box6.SuspendLayout()
        CType(Me.rbsr_src6_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbsr_src6_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rsr_src6_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lsr_src6_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lfe_src6_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c_src6_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.r_src6_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.l_src6_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ReelTab7.SuspendLayout()
        Me.Bild_box7.SuspendLayout()
        CType(Me.sub_src7_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_src7_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Ton_box7.SuspendLayout()
        CType(Me.rbsr_src7_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbsr_src7_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rsr_src7_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lsr_src7_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lfe_src7_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c_src7_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.r_src7_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.l_src7_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ReelTab8.SuspendLayout()
        Me.Bild_box8.SuspendLayout()
        CType(Me.sub_src8_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_src8_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Ton_box8.SuspendLayout()
        CType(Me.rbsr_src8_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbsr_src8_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rsr_src8_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lsr_src8_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lfe_src8_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c_src8_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.r_src8_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.l_src8_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ReelTab9.SuspendLayout()
        Me.Bild_box9.SuspendLayout()
        CType(Me.sub_src9_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_src9_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Ton_box9.SuspendLayout()
        CType(Me.rbsr_src9_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbsr_src9_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rsr_src9_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lsr_src9_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lfe_src9_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c_src9_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.r_src9_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.l_src9_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label18_2d4km
        '
        Me.Label18_2d4km.AutoSize = True
        Me.Label18_2d4km.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label18_2d4km.Location = New System.Drawing.Point(12, 35)
        Me.Label18_2d4km.Name = "Label18_2d4km"
        Me.Label18_2d4km.Size = New System.Drawing.Size(261, 13)
        Me.Label18_2d4km.TabIndex = 25
        Me.Label18_2d4km.Text = "3996x2160(BW), 4096x1716(CS), 4096x2160"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(4, 813)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(550, 19)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 24
        '
        'Label17_2d4km
        '
        Me.Label17_2d4km.AutoSize = True
        Me.Label17_2d4km.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label17_2d4km.Location = New System.Drawing.Point(12, 48)
        Me.Label17_2d4km.Name = "Label17_2d4km"
        Me.Label17_2d4km.Size = New System.Drawing.Size(451, 13)
        Me.Label17_2d4km.TabIndex = 22
        Me.Label17_2d4km.Text = "Der Ton als 48khz, 24bit *.wav  |   Achtung: 6.1/7.1 nur als Mono/Stereo File!"
        '
        'cmd_cancel
        '
        Me.cmd_cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmd_cancel.Location = New System.Drawing.Point(290, 759)
        Me.cmd_cancel.Name = "cmd_cancel"
        Me.cmd_cancel.Size = New System.Drawing.Size(104, 26)
        Me.cmd_cancel.TabIndex = 21
        Me.cmd_cancel.TabStop = False
        Me.cmd_cancel.Text = "Abbrechen"
        Me.cmd_cancel.UseVisualStyleBackColor = True
        '
        'cmd_start
        '
        Me.cmd_start.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmd_start.Location = New System.Drawing.Point(152, 759)
        Me.cmd_start.Name = "cmd_start"
        Me.cmd_start.Size = New System.Drawing.Size(104, 26)
        Me.cmd_start.TabIndex = 23
        Me.cmd_start.Text = "Start"
        Me.cmd_start.UseVisualStyleBackColor = True
        '
        'out_box
        '
        Me.out_box.Controls.Add(Me.Button8)
        Me.out_box.Controls.Add(Me.dcp_dst)
        Me.out_box.Controls.Add(Me.lb_ausg3)
        Me.out_box.Controls.Add(Me.lb_ausg2)
        Me.out_box.Controls.Add(Me.lb_ausg1)
        Me.out_box.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.out_box.Location = New System.Drawing.Point(15, 678)
        Me.out_box.Name = "out_box"
        Me.out_box.Size = New System.Drawing.Size(528, 72)
        Me.out_box.TabIndex = 20
        Me.out_box.TabStop = False
        Me.out_box.Text = "Ausgabe"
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
        'lb_ausg3
        '
        Me.lb_ausg3.AutoSize = True
        Me.lb_ausg3.Location = New System.Drawing.Point(12, 52)
        Me.lb_ausg3.Name = "lb_ausg3"
        Me.lb_ausg3.Size = New System.Drawing.Size(71, 13)
        Me.lb_ausg3.TabIndex = 2
        Me.lb_ausg3.Text = "werden soll"
        '
        'lb_ausg2
        '
        Me.lb_ausg2.AutoSize = True
        Me.lb_ausg2.Location = New System.Drawing.Point(12, 39)
        Me.lb_ausg2.Name = "lb_ausg2"
        Me.lb_ausg2.Size = New System.Drawing.Size(98, 13)
        Me.lb_ausg2.TabIndex = 1
        Me.lb_ausg2.Text = "das DCP erstellt"
        '
        'lb_ausg1
        '
        Me.lb_ausg1.AutoSize = True
        Me.lb_ausg1.Location = New System.Drawing.Point(12, 26)
        Me.lb_ausg1.Name = "lb_ausg1"
        Me.lb_ausg1.Size = New System.Drawing.Size(113, 13)
        Me.lb_ausg1.TabIndex = 0
        Me.lb_ausg1.Text = "Verzeichnis in dem"
        '
        'Playlist_box
        '
        Me.Playlist_box.Controls.Add(Me.film_bem)
        Me.Playlist_box.Controls.Add(Me.kind)
        Me.Playlist_box.Controls.Add(Me.artfilm)
        Me.Playlist_box.Controls.Add(Me.film_erst)
        Me.Playlist_box.Controls.Add(Me.ersteller)
        Me.Playlist_box.Controls.Add(Me.pkg_name)
        Me.Playlist_box.Controls.Add(Me.film_name)
        Me.Playlist_box.Controls.Add(Me.flm_name)
        Me.Playlist_box.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Playlist_box.Location = New System.Drawing.Point(15, 496)
        Me.Playlist_box.Name = "Playlist_box"
        Me.Playlist_box.Size = New System.Drawing.Size(528, 130)
        Me.Playlist_box.TabIndex = 19
        Me.Playlist_box.TabStop = False
        Me.Playlist_box.Text = "PlayList"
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
        'artfilm
        '
        Me.artfilm.AutoSize = True
        Me.artfilm.Location = New System.Drawing.Point(12, 104)
        Me.artfilm.Name = "artfilm"
        Me.artfilm.Size = New System.Drawing.Size(79, 13)
        Me.artfilm.TabIndex = 6
        Me.artfilm.Text = "Art des Films"
        '
        'film_erst
        '
        Me.film_erst.Location = New System.Drawing.Point(129, 75)
        Me.film_erst.Name = "film_erst"
        Me.film_erst.Size = New System.Drawing.Size(363, 20)
        Me.film_erst.TabIndex = 9
        '
        'ersteller
        '
        Me.ersteller.AutoSize = True
        Me.ersteller.Location = New System.Drawing.Point(12, 78)
        Me.ersteller.Name = "ersteller"
        Me.ersteller.Size = New System.Drawing.Size(53, 13)
        Me.ersteller.TabIndex = 4
        Me.ersteller.Text = "Ersteller"
        '
        'pkg_name
        '
        Me.pkg_name.AutoSize = True
        Me.pkg_name.Location = New System.Drawing.Point(12, 26)
        Me.pkg_name.Name = "pkg_name"
        Me.pkg_name.Size = New System.Drawing.Size(93, 13)
        Me.pkg_name.TabIndex = 2
        Me.pkg_name.Text = "Package Name"
        '
        'film_name
        '
        Me.film_name.Location = New System.Drawing.Point(129, 49)
        Me.film_name.Name = "film_name"
        Me.film_name.Size = New System.Drawing.Size(363, 20)
        Me.film_name.TabIndex = 8
        '
        'flm_name
        '
        Me.flm_name.AutoSize = True
        Me.flm_name.Location = New System.Drawing.Point(12, 52)
        Me.flm_name.Name = "flm_name"
        Me.flm_name.Size = New System.Drawing.Size(65, 13)
        Me.flm_name.TabIndex = 0
        Me.flm_name.Text = "Film Name"
        '
        'Label2_2d4km
        '
        Me.Label2_2d4km.AutoSize = True
        Me.Label2_2d4km.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label2_2d4km.Location = New System.Drawing.Point(12, 22)
        Me.Label2_2d4km.Name = "Label2_2d4km"
        Me.Label2_2d4km.Size = New System.Drawing.Size(477, 13)
        Me.Label2_2d4km.TabIndex = 16
        Me.Label2_2d4km.Text = "Das Bildmaterial muss als *.bmp/tif/dpx in einer der folgenden Auflösung vorliegen" &
    ":"
        '
        'Label1_2d4km
        '
        Me.Label1_2d4km.AutoSize = True
        Me.Label1_2d4km.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label1_2d4km.Location = New System.Drawing.Point(12, 9)
        Me.Label1_2d4km.Name = "Label1_2d4km"
        Me.Label1_2d4km.Size = New System.Drawing.Size(214, 13)
        Me.Label1_2d4km.TabIndex = 15
        Me.Label1_2d4km.Text = "Es wird ein 2D DCP inkl. Ton erstellt"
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
        Me.enc_box.TabIndex = 26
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
        'frame_dis
        '
        Me.frame_dis.AutoSize = True
        Me.frame_dis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.frame_dis.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.frame_dis.Location = New System.Drawing.Point(390, 794)
        Me.frame_dis.Name = "frame_dis"
        Me.frame_dis.Size = New System.Drawing.Size(15, 13)
        Me.frame_dis.TabIndex = 35
        Me.frame_dis.Text = "--"
        '
        'step_dis
        '
        Me.step_dis.AutoSize = True
        Me.step_dis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.step_dis.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.step_dis.Location = New System.Drawing.Point(138, 794)
        Me.step_dis.Name = "step_dis"
        Me.step_dis.Size = New System.Drawing.Size(27, 13)
        Me.step_dis.TabIndex = 34
        Me.step_dis.Text = "n/a"
        '
        'Label_schritt
        '
        Me.Label_schritt.AutoSize = True
        Me.Label_schritt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label_schritt.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_schritt.Location = New System.Drawing.Point(66, 794)
        Me.Label_schritt.MinimumSize = New System.Drawing.Size(70, 13)
        Me.Label_schritt.Name = "Label_schritt"
        Me.Label_schritt.Size = New System.Drawing.Size(70, 13)
        Me.Label_schritt.TabIndex = 33
        Me.Label_schritt.Text = "Schritt:"
        Me.Label_schritt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_frame
        '
        Me.Label_frame.AutoSize = True
        Me.Label_frame.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label_frame.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_frame.Location = New System.Drawing.Point(324, 794)
        Me.Label_frame.MinimumSize = New System.Drawing.Size(60, 13)
        Me.Label_frame.Name = "Label_frame"
        Me.Label_frame.Size = New System.Drawing.Size(60, 13)
        Me.Label_frame.TabIndex = 32
        Me.Label_frame.Text = "Bild:"
        Me.Label_frame.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cxmenu
        '
        Me.cxmenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LöschenToolStripMenuItem})
        Me.cxmenu.Name = "cxmenu"
        Me.cxmenu.ShowImageMargin = False
        Me.cxmenu.Size = New System.Drawing.Size(94, 26)
        '
        'LöschenToolStripMenuItem
        '
        Me.LöschenToolStripMenuItem.Name = "LöschenToolStripMenuItem"
        Me.LöschenToolStripMenuItem.Size = New System.Drawing.Size(93, 22)
        Me.LöschenToolStripMenuItem.Text = "Löschen"
        '
        'InfoTT
        '
        Me.InfoTT.AutomaticDelay = 50
        Me.InfoTT.AutoPopDelay = 0
        Me.InfoTT.InitialDelay = 50
        Me.InfoTT.ReshowDelay = 2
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
        Me.tab1.TabIndex = 37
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
        'Bild_box
        '
        Me.Bild_box.Controls.Add(Me.pic_duration)
        Me.Bild_box.Controls.Add(Me.pic_start)
        Me.Bild_box.Controls.Add(Me.sub_src_chk)
        Me.Bild_box.Controls.Add(Me.pic_src_chk)
        Me.Bild_box.Controls.Add(Me.Button11)
        Me.Bild_box.Controls.Add(Me.Labelsubtitel)
        Me.Bild_box.Controls.Add(Me.sub_src)
        Me.Bild_box.Controls.Add(Me.Labelfps)
        Me.Bild_box.Controls.Add(Me.framerate)
        Me.Bild_box.Controls.Add(Me.Button1)
        Me.Bild_box.Controls.Add(Me.label_pic_dir)
        Me.Bild_box.Controls.Add(Me.pic_src)
        Me.Bild_box.Controls.Add(Me.label_pic_start)
        Me.Bild_box.Controls.Add(Me.label_pic_duration)
        Me.Bild_box.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Bild_box.Location = New System.Drawing.Point(3, 32)
        Me.Bild_box.Name = "Bild_box"
        Me.Bild_box.Size = New System.Drawing.Size(514, 102)
        Me.Bild_box.TabIndex = 2
        Me.Bild_box.TabStop = False
        Me.Bild_box.Text = "Bild"
        '
        'pic_duration
        '
        Me.pic_duration.Location = New System.Drawing.Point(391, 45)
        Me.pic_duration.MaxLength = 6
        Me.pic_duration.Name = "pic_duration"
        Me.pic_duration.Size = New System.Drawing.Size(51, 20)
        Me.pic_duration.TabIndex = 12
        Me.pic_duration.TabStop = False
        '
        'pic_start
        '
        Me.pic_start.Location = New System.Drawing.Point(241, 45)
        Me.pic_start.MaxLength = 6
        Me.pic_start.Name = "pic_start"
        Me.pic_start.Size = New System.Drawing.Size(51, 20)
        Me.pic_start.TabIndex = 11
        Me.pic_start.TabStop = False
        '
        'sub_src_chk
        '
        Me.sub_src_chk.Location = New System.Drawing.Point(491, 75)
        Me.sub_src_chk.Name = "sub_src_chk"
        Me.sub_src_chk.Size = New System.Drawing.Size(15, 15)
        Me.sub_src_chk.TabIndex = 10
        Me.sub_src_chk.TabStop = False
        '
        'pic_src_chk
        '
        Me.pic_src_chk.Location = New System.Drawing.Point(491, 22)
        Me.pic_src_chk.Name = "pic_src_chk"
        Me.pic_src_chk.Size = New System.Drawing.Size(15, 15)
        Me.pic_src_chk.TabIndex = 9
        Me.pic_src_chk.TabStop = False
        '
        'Button11
        '
        Me.Button11.Enabled = False
        Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button11.Location = New System.Drawing.Point(458, 73)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(27, 19)
        Me.Button11.TabIndex = 7
        Me.Button11.TabStop = False
        Me.Button11.Text = "..."
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Labelsubtitel
        '
        Me.Labelsubtitel.AutoSize = True
        Me.Labelsubtitel.Enabled = False
        Me.Labelsubtitel.Location = New System.Drawing.Point(12, 75)
        Me.Labelsubtitel.Name = "Labelsubtitel"
        Me.Labelsubtitel.Size = New System.Drawing.Size(59, 13)
        Me.Labelsubtitel.TabIndex = 6
        Me.Labelsubtitel.Text = "Untertitel"
        '
        'sub_src
        '
        Me.sub_src.ContextMenuStrip = Me.cxmenu
        Me.sub_src.Cursor = System.Windows.Forms.Cursors.Default
        Me.sub_src.Enabled = False
        Me.sub_src.Location = New System.Drawing.Point(121, 72)
        Me.sub_src.Name = "sub_src"
        Me.sub_src.ReadOnly = True
        Me.sub_src.Size = New System.Drawing.Size(321, 20)
        Me.sub_src.TabIndex = 5
        '
        'Labelfps
        '
        Me.Labelfps.AutoSize = True
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
    End Sub

End Class
