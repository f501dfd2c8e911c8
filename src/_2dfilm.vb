' Windows Forms designer code declaring part of a form: paired text boxes and labels for sound
' start and duration values in numbered slots five to nine, and a check box, all declared
' WithEvents so handlers can bind to them with Handles clauses. Alongside these it holds seventeen
' thread references, plus fields for a frame status, a string, a reel count and per-reel audio and
' video timecode arrays.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class _2dfilm
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Slots five to nine repeat the same group of two text boxes and two labels, differing only in
    ''' the digit suffix.
    ''' </summary>
    Friend WithEvents snd_duration5 As System.Windows.Forms.TextBox
    Friend WithEvents snd_start5 As System.Windows.Forms.TextBox
    Friend WithEvents Label_snd_duration5 As System.Windows.Forms.Label
    Friend WithEvents Label_snd_start5 As System.Windows.Forms.Label
    Friend WithEvents snd_duration6 As System.Windows.Forms.TextBox
    Friend WithEvents snd_start6 As System.Windows.Forms.TextBox
    Friend WithEvents Label_snd_duration6 As System.Windows.Forms.Label
    Friend WithEvents Label_snd_start6 As System.Windows.Forms.Label
    Friend WithEvents snd_duration7 As System.Windows.Forms.TextBox
    Friend WithEvents snd_start7 As System.Windows.Forms.TextBox
    Friend WithEvents Label_snd_duration7 As System.Windows.Forms.Label
    Friend WithEvents Label_snd_start7 As System.Windows.Forms.Label
    Friend WithEvents snd_duration8 As System.Windows.Forms.TextBox
    Friend WithEvents snd_start8 As System.Windows.Forms.TextBox
    Friend WithEvents Label_snd_duration8 As System.Windows.Forms.Label
    Friend WithEvents Label_snd_start8 As System.Windows.Forms.Label
    Friend WithEvents snd_duration9 As System.Windows.Forms.TextBox
    Friend WithEvents snd_start9 As System.Windows.Forms.TextBox
    Friend WithEvents Label_snd_duration9 As System.Windows.Forms.Label
    Friend WithEvents Label_snd_start9 As System.Windows.Forms.Label
    Friend WithEvents atmos_active As System.Windows.Forms.CheckBox


    ''' <summary>
    ''' Sixteen thread fields are separate members rather than an array, so code reaching a
    ''' particular thread must name its field directly.
    ''' </summary>
    Private thread1 As System.Threading.Thread
    Private thread2 As System.Threading.Thread
    Private thread3 As System.Threading.Thread
    Private thread4 As System.Threading.Thread
    Private thread5 As System.Threading.Thread
    Private thread6 As System.Threading.Thread
    Private thread7 As System.Threading.Thread
    Private thread8 As System.Threading.Thread
    Private thread9 As System.Threading.Thread
    Private thread10 As System.Threading.Thread
    Private thread11 As System.Threading.Thread
    Private thread12 As System.Threading.Thread
    Private thread13 As System.Threading.Thread
    Private thread14 As System.Threading.Thread
    Private thread15 As System.Threading.Thread
    Private thread16 As System.Threading.Thread

    Private maincontrol As System.Threading.Thread

    ''' <summary>
    ''' Starts at zero until assigned, as Integer fields default to zero.
    ''' </summary>
    Private status_all_frame As Integer

    Private picress As String

    Private rcv_reelcount As Integer
    ''' <summary>
    ''' Declared without bounds, this array and the video one are Nothing until assigned or ReDim'd,
    ''' so indexing them earlier throws a NullReferenceException.
    ''' </summary>
    Private rcv_reeltimecode_audio() As String
    Private rcv_reeltimecode_video() As String


End Class
