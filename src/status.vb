''' <summary>
''' Forces the form and its child controls to repaint on load.
''' </summary>
Public Class status

    Private Sub status_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Refresh()
    End Sub
End Class
