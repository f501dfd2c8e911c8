' Declares the form's frame, channel and per-slot arrays, builds its controls on construction, and
' on disposal frees the designer components before the base form cleans up.
Partial Public Class _2d4kfilm
    Inherits Form

    'Wird vom Windows Form-Designer benötigt.

    Public frames(9, 1) As String
    Dim status_cur_frame As Integer = 0
    ''' <summary>
    ''' Bound 72 gives 73 entries (0 to 72); bound 9 below gives ten.
    ''' </summary>
    Dim chanlist(72) As Integer

    Dim roffset(9) As Boolean
    Dim rcv_subs(9) As Integer
    Dim rcv_reelaktiv(9) As Boolean
    Dim rcv_filetype(9) As String
    Dim rcv_audiolen(9) As String

    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if freeing components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
