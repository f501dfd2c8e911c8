Imports System.Data.SQLite


Partial Public Class _2dfilm
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.

    ''' <summary>
    ''' Bounds are inclusive in VB, so this holds ten rows (0 to 9) of two columns each.
    ''' </summary>
    Public frames(9, 1) As String
    Dim status_cur_frame As Integer = 0 'Aktuelle Position im frames-Array 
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
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is still disposed even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
