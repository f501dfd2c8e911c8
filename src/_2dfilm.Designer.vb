Partial Class _2dfilm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1_2dm = New System.Windows.Forms.Label()
        Me.Label2_2dm = New System.Windows.Forms.Label()
        Me.Bild_box = New System.Windows.Forms.GroupBox()
        Me.pic_duration = New System.Windows.Forms.TextBox()
        Me.pic_start = New System.Windows.Forms.TextBox()
        Me.sub_src_chk = New System.Windows.Forms.PictureBox()
        Me.pic_src_chk = New System.Windows.Forms.PictureBox()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Labelsubtitel = New System.Windows.Forms.Label()
        Me.sub_src = New System.Windows.Forms.TextBox()
        Me.cxmenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.LöschenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.Playlist_box = New System.Windows.Forms.GroupBox()
        Me.artfilm = New System.Windows.Forms.Label()
        Me.ersteller = New System.Windows.Forms.Label()
        Me.pkg_name = New System.Windows.Forms.Label()
        Me.flm_name = New System.Windows.Forms.Label()
        Me.film_bem = New System.Windows.Forms.TextBox()
        Me.kind = New System.Windows.Forms.ComboBox()
        Me.film_erst = New System.Windows.Forms.TextBox()
        Me.film_name = New System.Windows.Forms.TextBox()
        Me.out_box = New System.Windows.Forms.GroupBox()
        Me.lb_ausg3 = New System.Windows.Forms.Label()
        Me.lb_ausg2 = New System.Windows.Forms.Label()
        Me.lb_ausg1 = New System.Windows.Forms.Label()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.dcp_dst = New System.Windows.Forms.TextBox()
        Me.cmd_start = New System.Windows.Forms.Button()
        Me.cmd_cancel = New System.Windows.Forms.Button()
        Me.Label17_2dm = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label18_2dm = New System.Windows.Forms.Label()
        Me.enc_box = New System.Windows.Forms.GroupBox()
        Me.rand_key = New System.Windows.Forms.Button()
        Me.enc_key = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.enc_aktiv = New System.Windows.Forms.CheckBox()
        Me.step_dis = New System.Windows.Forms.Label()
        Me.frame_dis = New System.Windows.Forms.Label()
        Me.Label_schritt = New System.Windows.Forms.Label()
        Me.Label_frame = New System.Windows.Forms.Label()
        Me.tab1 = New System.Windows.Forms.TabControl()
        Me.ReelTab1 = New System.Windows.Forms.TabPage()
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
        Me.InfoTT = New System.Windows.Forms.ToolTip(Me.components)
        Me.Bild_box.SuspendLayout()
        CType(Me.sub_src_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_src_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cxmenu.SuspendLayout()
        Me.Ton_box.SuspendLayout()
        CType(Me.rbsr_src_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbsr_src_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rsr_src_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lsr_src_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lfe_src_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c_src_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.r_src_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.l_src_chk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Playlist_box.SuspendLayout()
        Me.out_box.SuspendLayout()
        Me.enc_box.SuspendLayout()
        Me.tab1.SuspendLayout()
        Me.ReelTab1.SuspendLayout()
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
        'Label1_2dm
        '
        Me.Label1_2dm.AutoSize = True
        Me.Label1_2dm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label1_2dm.Location = New System.Drawing.Point(12, 9)
        Me.Label1_2dm.Name = "Label1_2dm"
        Me.Label1_2dm.Size = New System.Drawing.Size(214, 13)
        Me.Label1_2dm.TabIndex = 0
        Me.Label1_2dm.Text = "Es wird ein 2D DCP inkl. Ton erstellt"
        '
        'Label2_2dm
        '
        Me.Label2_2dm.AutoSize = True
        Me.Label2_2dm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label2_2dm.Location = New System.Drawing.Point(12, 22)
        Me.Label2_2dm.Name = "Label2_2dm"
        Me.Label2_2dm.Size = New System.Drawing.Size(477, 13)
        Me.Label2_2dm.TabIndex = 1
        Me.Label2_2dm.Text = "Das Bildmaterial muss als *.bmp/tif/dpx in einer der folgenden Auflösung vorliegen" & _
    ":"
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
        'Labelfps
        '
        Me.Labelfps.AutoSize = True
        Me.Labelfps.Location = New System.Drawing.Point(12, 48)
        Me.Labelfps.Name = "Labelfps"
        Me.Labelfps.Size = New System.Drawing.Size(54, 13)
        Me.Labelfps.TabIndex = 4
        Me.Labelfps.Text = "Bildrate:"
        '
        'framerate
        '
        Me.framerate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.framerate.FormattingEnabled = True
        Me.framerate.Items.AddRange(New Object() {"24", "25", "30", "48", "50"})
        Me.framerate.Location = New System.Drawing.Point(121, 45)
        Me.framerate.Name = "framerate"
        Me.framerate.Size = New System.Drawing.Size(42, 21)
        Me.framerate.TabIndex = 3
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Button1.Location = New System.Drawing.Point(458, 20)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(27, 19)
        Me.Button1.TabIndex = 2
        Me.Button1.TabStop = False
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'label_pic_dir
        '
        Me.label_pic_dir.AutoSize = True
        Me.label_pic_dir.Location = New System.Drawing.Point(12, 22)
        Me.label_pic_dir.Name = "label_pic_dir"
        Me.label_pic_dir.Size = New System.Drawing.Size(97, 13)
        Me.label_pic_dir.TabIndex = 1
        Me.label_pic_dir.Text = "Bild Verzeichnis"
        '
        'pic_src
        '
        Me.pic_src.ContextMenuStrip = Me.cxmenu
        Me.pic_src.Cursor = System.Windows.Forms.Cursors.Default
        Me.pic_src.Location = New System.Drawing.Point(121, 19)
        Me.pic_src.Name = "pic_src"
        Me.pic_src.ReadOnly = True
        Me.pic_src.Size = New System.Drawing.Size(321, 20)
        Me.pic_src.TabIndex = 0
        '
        'label_pic_start
        '
        Me.label_pic_start.AutoSize = True
        Me.label_pic_start.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.label_pic_start.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label_pic_start.Location = New System.Drawing.Point(173, 48)
        Me.label_pic_start.MinimumSize = New System.Drawing.Size(70, 13)
        Me.label_pic_start.Name = "label_pic_start"
        Me.label_pic_start.Size = New System.Drawing.Size(70, 13)
        Me.label_pic_start.TabIndex = 36
        Me.label_pic_start.Text = "Startframe:"
        Me.label_pic_start.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'label_pic_duration
        '
        Me.label_pic_duration.AutoSize = True
        Me.label_pic_duration.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.label_pic_duration.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label_pic_duration.Location = New System.Drawing.Point(323, 48)
        Me.label_pic_duration.MinimumSize = New System.Drawing.Size(70, 13)
        Me.label_pic_duration.Name = "label_pic_duration"
        Me.label_pic_duration.Size = New System.Drawing.Size(70, 13)
        Me.label_pic_duration.TabIndex = 37
        Me.label_pic_duration.Text = "Dauer:"
        Me.label_pic_duration.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Ton_box
        '
        Me.Ton_box.Controls.Add(Me.atmos_active)
        Me.Ton_box.Controls.Add(Me.snd_duration)
        Me.Ton_box.Controls.Add(Me.snd_start)
        Me.Ton_box.Controls.Add(Me.rbsr_src_chk)
        Me.Ton_box.Controls.Add(Me.lbsr_src_chk)
        Me.Ton_box.Controls.Add(Me.rsr_src_chk)
        Me.Ton_box.Controls.Add(Me.lsr_src_chk)
        Me.Ton_box.Controls.Add(Me.lfe_src_chk)
        Me.Ton_box.Controls.Add(Me.c_src_chk)
        Me.Ton_box.Controls.Add(Me.r_src_chk)
        Me.Ton_box.Controls.Add(Me.l_src_chk)
        Me.Ton_box.Controls.Add(Me.t_rbsr)
        Me.Ton_box.Controls.Add(Me.t_lbsr)
        Me.Ton_box.Controls.Add(Me.t_rsr)
        Me.Ton_box.Controls.Add(Me.t_lsr)
        Me.Ton_box.Controls.Add(Me.t_lfe)
        Me.Ton_box.Controls.Add(Me.t_center)
        Me.Ton_box.Controls.Add(Me.t_right)
        Me.Ton_box.Controls.Add(Me.t_left)
        Me.Ton_box.Controls.Add(Me.Button10)
        Me.Ton_box.Controls.Add(Me.Button9)
        Me.Ton_box.Controls.Add(Me.rbsr_src)
        Me.Ton_box.Controls.Add(Me.lbsr_src)
        Me.Ton_box.Controls.Add(Me.Button7)
        Me.Ton_box.Controls.Add(Me.Button6)
        Me.Ton_box.Controls.Add(Me.Button5)
        Me.Ton_box.Controls.Add(Me.Button4)
        Me.Ton_box.Controls.Add(Me.Button3)
        Me.Ton_box.Controls.Add(Me.Button2)
        Me.Ton_box.Controls.Add(Me.rsr_src)
        Me.Ton_box.Controls.Add(Me.lsr_src)
        Me.Ton_box.Controls.Add(Me.lfe_src)
        Me.Ton_box.Controls.Add(Me.c_src)
        Me.Ton_box.Controls.Add(Me.r_src)
        Me.Ton_box.Controls.Add(Me.l_src)
        Me.Ton_box.Controls.Add(Me.Label_snd_duration)
        Me.Ton_box.Controls.Add(Me.Label_snd_start)
        Me.Ton_box.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Ton_box.Location = New System.Drawing.Point(3, 134)
        Me.Ton_box.Name = "Ton_box"
        Me.Ton_box.Size = New System.Drawing.Size(514, 272)
        Me.Ton_box.TabIndex = 3
        Me.Ton_box.TabStop = False
        Me.Ton_box.Text = "Ton"
        '
        'atmos_active
        '
        Me.atmos_active.AutoSize = True
        Me.atmos_active.Enabled = False
        Me.atmos_active.Location = New System.Drawing.Point(15, 225)
        Me.atmos_active.Name = "atmos_active"
        Me.atmos_active.Size = New System.Drawing.Size(252, 17)
        Me.atmos_active.TabIndex = 48
        Me.atmos_active.Text = "Dolby® Atmos™ Sync-Signal hinzufügen"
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
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub
End Class
