' Declares the designer-held part of a Windows Forms window: labels, text boxes and buttons whose
' names pair each speaker channel (left, right, center, LFE and four surround channels) with the
' number 9, plus reel-9 and Atmos check boxes. It also declares form-level fields for threads, a
' frame status count, a string, and received reel counts and timecodes. Because the class is
' Partial, these fields are shared with every other part of the same form class.
Imports System.Security.Cryptography
Imports ImageMagick
Imports Microsoft.VisualBasic.CompilerServices
Imports System.Security.Cryptography.X509Certificates
Imports System.Data.SQLite

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class _2d4kfilm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field is WithEvents, so Handles clauses in the form bind to it, and assigning a
    ''' new control to the field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents l_src9_chk As System.Windows.Forms.PictureBox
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
    ''' <summary>
    ''' Check box state is read through the Checked property; nothing in these declarations ties it
    ''' to the text boxes above.
    ''' </summary>
    Friend WithEvents reel9aktiv As System.Windows.Forms.CheckBox
    Friend WithEvents atmos_active As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Form-level thread references stay reachable from any method of the form after the method
    ''' that starts a thread returns.
    ''' </summary>
    Dim thread1 As System.Threading.Thread
    Dim thread2 As System.Threading.Thread
    Dim thread3 As System.Threading.Thread
    Dim thread4 As System.Threading.Thread
    Dim thread5 As System.Threading.Thread
    Dim thread6 As System.Threading.Thread
    Dim thread7 As System.Threading.Thread
    Dim thread8 As System.Threading.Thread
    Dim thread9 As System.Threading.Thread
    Dim thread10 As System.Threading.Thread
    Dim thread11 As System.Threading.Thread
    Dim thread12 As System.Threading.Thread
    Dim thread13 As System.Threading.Thread
    Dim thread14 As System.Threading.Thread
    Dim thread15 As System.Threading.Thread
    Dim thread16 As System.Threading.Thread
    Dim maincontrol As System.Threading.Thread
    ''' <summary>
    ''' Integer fields start at zero until code assigns them.
    ''' </summary>
    Dim status_all_frame As Integer
    Dim picress As String
    Private rcv_reelcount As Integer
    ''' <summary>
    ''' These arrays are declared without bounds, so they are Nothing until assigned or ReDim'd;
    ''' indexing them earlier raises a NullReferenceException.
    ''' </summary>
    Private rcv_reeltimecode_audio() As String
    Private rcv_reeltimecode_video() As String
End Class
