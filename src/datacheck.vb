' Windows Forms dialog, partly designer-generated, that holds the controls for showing check
' results for eight streams and a left and right source. It pairs fail and OK picture boxes with
' labels for format, rate, resolution, channels and source. The constructor builds the controls
' through InitializeComponent, and Dispose releases the designer's component container before the
' base form.
Imports System.Windows.Forms
Imports System.Diagnostics

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class datacheck
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Fail icons for the left and right sources and for each stream; the WithEvents fields stay
    ''' Nothing until InitializeComponent assigns them.
    ''' </summary>
    Friend WithEvents LeftQuantizationFailIcon As System.Windows.Forms.PictureBox
    Friend WithEvents RightDepthFailIcon As System.Windows.Forms.PictureBox
    Friend WithEvents r_res_nok As System.Windows.Forms.PictureBox
    Friend WithEvents r_format_nok As System.Windows.Forms.PictureBox
    Friend WithEvents RightQuantizationFailIcon As System.Windows.Forms.PictureBox
    Friend WithEvents LeftDepthFailIcon As System.Windows.Forms.PictureBox
    Friend WithEvents l_res_nok As System.Windows.Forms.PictureBox
    Friend WithEvents l_format_nok As System.Windows.Forms.PictureBox
    Friend WithEvents Stream6FailIcon As System.Windows.Forms.PictureBox
    Friend WithEvents Stream5FailIcon As System.Windows.Forms.PictureBox
    Friend WithEvents Stream4FailIcon As System.Windows.Forms.PictureBox
    Friend WithEvents Stream3FailIcon As System.Windows.Forms.PictureBox
    Friend WithEvents Stream2FailIcon As System.Windows.Forms.PictureBox
    Friend WithEvents Stream1FailIcon As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Labels for mode, source details and per-stream values; their text is set elsewhere, not in
    ''' this file.
    ''' </summary>
    Friend WithEvents ModeLabel As System.Windows.Forms.Label
    Friend WithEvents src_l_full As System.Windows.Forms.Label
    Friend WithEvents src_r_full As System.Windows.Forms.Label
    Friend WithEvents s6_full As System.Windows.Forms.Label
    Friend WithEvents s5_full As System.Windows.Forms.Label
    Friend WithEvents s4_full As System.Windows.Forms.Label
    Friend WithEvents s3_full As System.Windows.Forms.Label
    Friend WithEvents s2_full As System.Windows.Forms.Label
    Friend WithEvents s1_full As System.Windows.Forms.Label
    Friend WithEvents s8_full As System.Windows.Forms.Label
    Friend WithEvents s7_full As System.Windows.Forms.Label
    Friend WithEvents Stream8FailIcon As System.Windows.Forms.PictureBox
    Friend WithEvents Stream7FailIcon As System.Windows.Forms.PictureBox
    Friend WithEvents Stream8OkIcon As System.Windows.Forms.PictureBox
    Friend WithEvents Stream7OkIcon As System.Windows.Forms.PictureBox
    Friend WithEvents s8_res As System.Windows.Forms.Label
    Friend WithEvents s7_res As System.Windows.Forms.Label
    Friend WithEvents s8_rate As System.Windows.Forms.Label
    Friend WithEvents s7_rate As System.Windows.Forms.Label
    Friend WithEvents Stream8ChannelsLabel As System.Windows.Forms.Label
    Friend WithEvents Stream7ChannelsLabel As System.Windows.Forms.Label
    Friend WithEvents s8_form As System.Windows.Forms.Label
    Friend WithEvents s7_form As System.Windows.Forms.Label
    Friend WithEvents s8_src As System.Windows.Forms.Label
    Friend WithEvents s7_src As System.Windows.Forms.Label
    Friend WithEvents Label35_check As System.Windows.Forms.Label
    Friend WithEvents Label36_check As System.Windows.Forms.Label

    ''' <summary>
    ''' Dim at class level makes these fields Private. Each array is declared with upper bound 0, so
    ''' it starts with exactly one element, index 0, and must be resized with ReDim to hold more.
    ''' </summary>
    Dim framenum As Integer = 0
    Dim frame(0) As String
    Dim format(0) As String
    Dim ress(0) As String
    Dim depth(0) As String
    Dim sformat As String
    Dim sress As String
    Dim sdep As String

    ''' <summary>
    ''' InitializeComponent must run before any control field is read, since all of them are Nothing
    ''' until then.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form's Dispose run even if releasing the components
        ' throws.
        Try
            ' Components are released only on an explicit dispose. When disposing is False, the
            ' call comes from finalization, and other managed objects may already be gone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
