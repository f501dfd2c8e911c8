' Holds a form's per-index state in arrays of ten entries, left and right frame tables among them,
' and on disposal releases its components before the base form.
Partial Public Class _3dfilm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' VB array bounds are inclusive, giving ten rows of two strings.
    ''' </summary>
    Public frames_left(,) As String = New String(9, 1) {}
    Public frames_right(,) As String = New String(9, 1) {}
    Dim status_cur_framel As Integer = 0
    Dim status_cur_framer As Integer = 0
    Dim chanlist(72) As Int32
    Dim roffset(9) As Boolean
    Dim rcv_subs(9) As Int32
    Dim rcv_reelaktiv(9) As Boolean
    Dim rcv_filetype(9) As String
    Dim rcv_audiolen(9) As String

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            ' Runs even if disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
