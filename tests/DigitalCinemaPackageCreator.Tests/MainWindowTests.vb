Public Class MainWindowTests
    <Fact>
    Public Sub MainWindowStartsWithItsButtonsEnabled()
        Dim form = Program.StartMain()
        Assert.True(form.Button1_main.Enabled And form.Button2_main.Enabled And form.Button4_main.Enabled And
                    form.Button5_main.Enabled And form.Button6_main.Enabled And form.Button7_main.Enabled)
    End Sub
End Class
