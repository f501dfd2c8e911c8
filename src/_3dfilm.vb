' Declares, as one part of the partial form class _3dfilm, the WithEvents Friend controls for the
' reel 9 source fields and for the picr_src2 to picr_src9 fields, plus form-level worker and reel
' state. WithEvents lets Handles clauses in the class attach to these controls' events. The region
' holds sixteen Thread fields in _left and _right sets, one maincontrol Thread, a status counter
' and rcv_ reel data. Nothing here assigns or starts these fields, so each keeps its type's
' default until other members of the class set it.
Imports ImageMagick
Imports System.Threading
Imports System.Data.SQLite

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class _3dfilm
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Six _chk picture boxes for reel 9, each sharing a name stem with a text box declared below,
    ''' for example l_src9_chk with l_src9.
    ''' </summary>
    Friend WithEvents rsr_src9_chk As System.Windows.Forms.PictureBox
    Friend WithEvents lsr_src9_chk As System.Windows.Forms.PictureBox
    Friend WithEvents lfe_src9_chk As System.Windows.Forms.PictureBox
    Friend WithEvents c_src9_chk As System.Windows.Forms.PictureBox
    Friend WithEvents r_src9_chk As System.Windows.Forms.PictureBox
    Friend WithEvents l_src9_chk As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Eight t_ labels, the same count as the reel 9 text boxes declared below.
    ''' </summary>
    Friend WithEvents t_rbsr9 As System.Windows.Forms.Label
    Friend WithEvents t_lbsr9 As System.Windows.Forms.Label
    Friend WithEvents t_rsr9 As System.Windows.Forms.Label
    Friend WithEvents t_lsr9 As System.Windows.Forms.Label
    Friend WithEvents t_lfe9 As System.Windows.Forms.Label
    Friend WithEvents t_center9 As System.Windows.Forms.Label
    Friend WithEvents t_right9 As System.Windows.Forms.Label
    Friend WithEvents t_left9 As System.Windows.Forms.Label
    Friend WithEvents Button84 As System.Windows.Forms.Button
    Friend WithEvents Button85 As System.Windows.Forms.Button
    ''' <summary>
    ''' rbsr_src9 and lbsr_src9 are the only reel 9 text boxes without a matching _chk picture box.
    ''' </summary>
    Friend WithEvents rbsr_src9 As System.Windows.Forms.TextBox
    Friend WithEvents lbsr_src9 As System.Windows.Forms.TextBox
    Friend WithEvents Button86 As System.Windows.Forms.Button
    Friend WithEvents Button87 As System.Windows.Forms.Button
    Friend WithEvents Button88 As System.Windows.Forms.Button
    Friend WithEvents Button89 As System.Windows.Forms.Button
    Friend WithEvents Button90 As System.Windows.Forms.Button
    Friend WithEvents Button91 As System.Windows.Forms.Button
    Friend WithEvents rsr_src9 As System.Windows.Forms.TextBox
    Friend WithEvents lsr_src9 As System.Windows.Forms.TextBox
    Friend WithEvents lfe_src9 As System.Windows.Forms.TextBox
    Friend WithEvents c_src9 As System.Windows.Forms.TextBox
    Friend WithEvents r_src9 As System.Windows.Forms.TextBox
    Friend WithEvents l_src9 As System.Windows.Forms.TextBox
    Friend WithEvents reel9aktiv As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' From here to picr_src9, one four-control group repeats for indices 2 through 9: a _chk
    ''' PictureBox, a Button, a label_picr_dir Label and a picr_src TextBox. Button numbers run 93
    ''' to 100 and rise with the index, so index 5 uses Button96.
    ''' </summary>
    Friend WithEvents picr_src2_chk As System.Windows.Forms.PictureBox
    Friend WithEvents Button93 As System.Windows.Forms.Button
    Friend WithEvents label_picr_dir2 As System.Windows.Forms.Label
    Friend WithEvents picr_src2 As System.Windows.Forms.TextBox
    Friend WithEvents picr_src3_chk As System.Windows.Forms.PictureBox
    Friend WithEvents Button94 As System.Windows.Forms.Button
    Friend WithEvents label_picr_dir3 As System.Windows.Forms.Label
    Friend WithEvents picr_src3 As System.Windows.Forms.TextBox
    Friend WithEvents picr_src4_chk As System.Windows.Forms.PictureBox
    Friend WithEvents Button95 As System.Windows.Forms.Button
    Friend WithEvents label_picr_dir4 As System.Windows.Forms.Label
    Friend WithEvents picr_src4 As System.Windows.Forms.TextBox
    Friend WithEvents picr_src5_chk As System.Windows.Forms.PictureBox
    Friend WithEvents Button96 As System.Windows.Forms.Button
    Friend WithEvents label_picr_dir5 As System.Windows.Forms.Label
    Friend WithEvents picr_src5 As System.Windows.Forms.TextBox
    Friend WithEvents picr_src6_chk As System.Windows.Forms.PictureBox
    Friend WithEvents Button97 As System.Windows.Forms.Button
    Friend WithEvents label_picr_dir6 As System.Windows.Forms.Label
    Friend WithEvents picr_src6 As System.Windows.Forms.TextBox
    Friend WithEvents picr_src7_chk As System.Windows.Forms.PictureBox
    Friend WithEvents Button98 As System.Windows.Forms.Button
    Friend WithEvents label_picr_dir7 As System.Windows.Forms.Label
    Friend WithEvents picr_src7 As System.Windows.Forms.TextBox
    Friend WithEvents picr_src8_chk As System.Windows.Forms.PictureBox
    Friend WithEvents Button99 As System.Windows.Forms.Button
    Friend WithEvents label_picr_dir8 As System.Windows.Forms.Label
    Friend WithEvents picr_src8 As System.Windows.Forms.TextBox
    Friend WithEvents picr_src9_chk As System.Windows.Forms.PictureBox
    Friend WithEvents Button100 As System.Windows.Forms.Button
    Friend WithEvents label_picr_dir9 As System.Windows.Forms.Label
    Friend WithEvents picr_src9 As System.Windows.Forms.TextBox
    Friend WithEvents atmos_active As System.Windows.Forms.CheckBox

#Region "dekarationen"
    ''' <summary>
    ''' Two sets of eight Thread fields, _left and _right, private to the form because class-level
    ''' Dim is Private. Each is Nothing until assigned, so a Thread must be created before Start is
    ''' called or its state is read.
    ''' </summary>
    Dim thread1_left As Thread
    Dim thread2_left As Thread
    Dim thread3_left As Thread
    Dim thread4_left As Thread
    Dim thread5_left As Thread
    Dim thread6_left As Thread
    Dim thread7_left As Thread
    Dim thread8_left As Thread
    Dim thread1_right As Thread
    Dim thread2_right As Thread
    Dim thread3_right As Thread
    Dim thread4_right As Thread
    Dim thread5_right As Thread
    Dim thread6_right As Thread
    Dim thread7_right As Thread
    Dim thread8_right As Thread
    ''' <summary>
    ''' Also Nothing until assigned, like the sixteen threads above.
    ''' </summary>
    Dim maincontrol As Thread
    ''' <summary>
    ''' An Integer field starts at 0 with no explicit initializer.
    ''' </summary>
    Dim status_all_frame As Integer
    Dim picress As String
    ''' <summary>
    ''' Starts at 0 until assigned.
    ''' </summary>
    Dim rcv_reelcount As Integer
    ''' <summary>
    ''' Both timecode arrays are Nothing until assigned. Indexing either one or reading its Length
    ''' before then throws a NullReferenceException.
    ''' </summary>
    Dim rcv_reeltimecode_audio As String()
    Dim rcv_reeltimecode_video As String()
#End Region

End Class
