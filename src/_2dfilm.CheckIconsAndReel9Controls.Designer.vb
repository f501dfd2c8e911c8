Partial Class _2dfilm
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button79 As Button

    Friend WithEvents Button80 As Button

    Friend WithEvents Button81 As Button

    Friend WithEvents rsr_src8 As TextBox

    Friend WithEvents lsr_src8 As TextBox

    Friend WithEvents lfe_src8 As TextBox

    Friend WithEvents c_src8 As TextBox

    Friend WithEvents r_src8 As TextBox

    Friend WithEvents l_src8 As TextBox

    Friend WithEvents reel8aktiv As CheckBox

    Friend WithEvents Bild_box9 As GroupBox

    Friend WithEvents Button82 As Button

    Friend WithEvents Labelsubtitel9 As Label

    Friend WithEvents sub_src9 As TextBox

    Friend WithEvents Button83 As Button

    Friend WithEvents label_pic_dir9 As Label

    Friend WithEvents pic_src9 As TextBox

    Friend WithEvents Ton_box9 As GroupBox

    Friend WithEvents t_rbsr9 As Label

    Friend WithEvents t_lbsr9 As Label

    Friend WithEvents t_rsr9 As Label

    Friend WithEvents t_lsr9 As Label

    Friend WithEvents t_lfe9 As Label

    Friend WithEvents t_center9 As Label

    Friend WithEvents t_right9 As Label

    Friend WithEvents t_left9 As Label

    Friend WithEvents Button84 As Button

    Friend WithEvents Button85 As Button

    Friend WithEvents rbsr_src9 As TextBox

    Friend WithEvents lbsr_src9 As TextBox

    Friend WithEvents Button86 As Button

    Friend WithEvents Button87 As Button

    Friend WithEvents Button88 As Button

    Friend WithEvents Button89 As Button

    Friend WithEvents Button90 As Button

    Friend WithEvents Button91 As Button

    Friend WithEvents rsr_src9 As TextBox

    Friend WithEvents lsr_src9 As TextBox

    Friend WithEvents lfe_src9 As TextBox

    Friend WithEvents c_src9 As TextBox

    Friend WithEvents r_src9 As TextBox

    Friend WithEvents l_src9 As TextBox

    Friend WithEvents reel9aktiv As CheckBox

    Friend WithEvents pic_src_chk As PictureBox

    Friend WithEvents sub_src_chk As PictureBox

    Friend WithEvents rbsr_src_chk As PictureBox

    Friend WithEvents lbsr_src_chk As PictureBox

    Friend WithEvents rsr_src_chk As PictureBox

    Friend WithEvents lsr_src_chk As PictureBox

    Friend WithEvents lfe_src_chk As PictureBox

    Friend WithEvents c_src_chk As PictureBox

    Friend WithEvents r_src_chk As PictureBox

    Friend WithEvents l_src_chk As PictureBox

    Friend WithEvents sub_src2_chk As PictureBox

    Friend WithEvents pic_src2_chk As PictureBox

    Friend WithEvents rbsr_src2_chk As PictureBox

    Friend WithEvents lbsr_src2_chk As PictureBox

    Friend WithEvents rsr_src2_chk As PictureBox

    Friend WithEvents lsr_src2_chk As PictureBox

    Friend WithEvents lfe_src2_chk As PictureBox

    Friend WithEvents c_src2_chk As PictureBox

    Friend WithEvents r_src2_chk As PictureBox

    Friend WithEvents l_src2_chk As PictureBox

    Friend WithEvents sub_src3_chk As PictureBox

    Friend WithEvents pic_src3_chk As PictureBox

    Friend WithEvents rbsr_src3_chk As PictureBox

    Friend WithEvents lbsr_src3_chk As PictureBox

    Friend WithEvents rsr_src3_chk As PictureBox

    Friend WithEvents lsr_src3_chk As PictureBox

    Friend WithEvents lfe_src3_chk As PictureBox

    Friend WithEvents c_src3_chk As PictureBox

    Friend WithEvents r_src3_chk As PictureBox

    Friend WithEvents l_src3_chk As PictureBox

    Friend WithEvents rbsr_src4_chk As PictureBox

    Friend WithEvents lbsr_src4_chk As PictureBox

    Friend WithEvents rsr_src4_chk As PictureBox

    Friend WithEvents lsr_src4_chk As PictureBox

    Friend WithEvents lfe_src4_chk As PictureBox

    Friend WithEvents c_src4_chk As PictureBox

    Friend WithEvents r_src4_chk As PictureBox

    Friend WithEvents l_src4_chk As PictureBox

    Friend WithEvents rbsr_src5_chk As PictureBox

    Friend WithEvents lbsr_src5_chk As PictureBox

    Friend WithEvents rsr_src5_chk As PictureBox

    Friend WithEvents lsr_src5_chk As PictureBox

    Friend WithEvents lfe_src5_chk As PictureBox

    Friend WithEvents c_src5_chk As PictureBox

    Friend WithEvents r_src5_chk As PictureBox

    Friend WithEvents l_src5_chk As PictureBox

    Friend WithEvents rbsr_src6_chk As PictureBox

    Friend WithEvents lbsr_src6_chk As PictureBox

    Friend WithEvents rsr_src6_chk As PictureBox

    Friend WithEvents lsr_src6_chk As PictureBox

    Friend WithEvents lfe_src6_chk As PictureBox

    Friend WithEvents c_src6_chk As PictureBox

    Friend WithEvents r_src6_chk As PictureBox

    Friend WithEvents l_src6_chk As PictureBox

    Friend WithEvents rbsr_src7_chk As PictureBox

    Friend WithEvents lbsr_src7_chk As PictureBox

    Friend WithEvents rsr_src7_chk As PictureBox

    Friend WithEvents lsr_src7_chk As PictureBox

    Friend WithEvents lfe_src7_chk As PictureBox

    Friend WithEvents c_src7_chk As PictureBox

    Friend WithEvents r_src7_chk As PictureBox

End Class
