Imports Microsoft.Win32

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The tests run one at a time because they share the Software\DCPC registry key.
''' </summary>
Public Class MainWindowTests
    <Fact>
    Public Sub MainWindowStartsWithItsSixButtonsEnabled()
        SeedSettings()
        Dim form = StartMain()
        Assert.True(form.Button1_main.Enabled And form.Button2_main.Enabled And form.Button4_main.Enabled And
                    form.Button5_main.Enabled And form.Button6_main.Enabled And form.Button7_main.Enabled)
        form.Close()
    End Sub

    <Fact>
    Public Sub FirstStartAsksForTheSettingsAndSavesThem()
        ' False keeps the call from throwing when the key is already missing, so the start always
        ' looks like a first start.
        Registry.CurrentUser.DeleteSubKeyTree("Software\DCPC", False)
        Dim form As Main = Nothing
        Dim message As String = Nothing
        RunModal(Sub() form = StartMain(),
                 Sub()
                     ' On a first start, a message comes before the settings dialog. Pressing OK
                     ' in the dialog writes "threads".
                     message = Answer()
                     Dim dialog = CType(WaitFor("settings"), settings)
                     Click(dialog.OK_Button)
                 End Sub)
        Assert.Equal("Bitte Einstellungen überprüfen!", message)
        Assert.NotNull(Registry.GetValue(Key, "threads", Nothing))
        Assert.True(form.Button1_main.Enabled)
        form.Close()
    End Sub
End Class
