Imports System.Diagnostics
Imports System.Threading
Imports Microsoft.Win32

''' <summary>
''' Datei > Netzwerk (networksettings): the render server list. The menu item is for licensed users with
''' feature(6) only, so each test sets Main.professional and Main.feature before the main window loads;
''' main_load then enables the item and reads "network" and "serverlist" as it does for such a user. The
''' item stays hidden (Visible = False) in the program; PerformClick on it still opens the dialog.
''' </summary>
Public Class NetworkTests
    ''' <summary>Starts the render server stand-in (stubs/renderserver, built with the tests) on 127.0.0.1:11500.</summary>
    Private Shared Function StartRenderServer() As Process
        Dim root = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(GetType(NetworkTests).Assembly.Location), "..", "..", "..", "..", ".."))
        Dim exe = Path.Combine(root, "stubs", "renderserver", "bin", "Debug", "net48", "renderserver.exe")
        Dim server = Process.Start(New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
        Dim first = server.StandardOutput.ReadLine()
        If first Is Nothing OrElse Not first.Contains("listening on 127.0.0.1:11500") Then
            If Not server.HasExited Then server.Kill()
            Throw New Exception("render server did not start: " & first & server.StandardError.ReadToEnd())
        End If
        Return server
    End Function

    ''' <summary>Seeds the settings of a licensed user with feature(6) who has not saved a server list yet and starts the main window.</summary>
    Private Shared Function StartLicensedMain() As Main
        SeedSettings()
        Using k = Registry.CurrentUser.OpenSubKey("Software\DCPC", True)
            k.DeleteValue("network", False)
            k.DeleteValue("serverlist", False)
        End Using
        Main.professional = 1
        Main.feature = "0000001000000000000"
        Return StartMain()
    End Function

    Private Shared Sub ResetLicence()
        Main.professional = 0
        Main.feature = "0000000000000000000"
        Main.networkon = 0
        Main.netserverlist = Nothing
    End Sub

    ''' <summary>Answers the "Server hinzufügen" input box (Mono shows a plain Form with a text box and OK) with text.</summary>
    Private Shared Sub EnterAddress(ByVal text As String)
        Dim box = WaitFor("Form")
        Dim field = box.Controls.OfType(Of TextBox)().Single()
        Dim ok = box.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK")
        Act(box, Sub()
                     field.Text = text
                     ok.PerformClick()
                 End Sub, False)
    End Sub

    ''' <summary>Waits until the dialog has checked row and returns its cells: IP, name, status, threads.</summary>
    Private Shared Function Checked(ByVal form As networksettings, ByVal row As Integer) As String()
        Dim until = DateTime.Now.AddSeconds(30)
        While form.serverlist.Rows.Count <= row OrElse CStr(form.serverlist.Rows(row).Cells(2).Value) = "not checked"
            If DateTime.Now > until Then Throw New TimeoutException("row " & row & " was not checked")
            Thread.Sleep(100)
        End While
        Dim cells As String() = Nothing
        ' Runs once the add button's handler has finished filling the row
        Act(form, Sub() cells = form.serverlist.Rows(row).Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.Value)).ToArray())
        Return cells
    End Function

    <Fact>
    Public Sub NetworkDialogChecksARenderServerAndSavesTheList()
        Dim server = StartRenderServer()
        Try
            Dim window = StartLicensedMain()
            Dim row As String() = Nothing
            RunModal(Sub() window.NetzwerkToolStripMenuItem.PerformClick(),
                     Sub()
                         Dim form = CType(WaitFor("networksettings"), networksettings)
                         Click(form.srv_add) : EnterAddress("127.0.0.1")
                         row = Checked(form, 0)
                         Act(form, Sub() form.networkrend.Checked = True)
                         Click(form.OK_Button)
                         WaitClosed(form)
                     End Sub)
            ' Opened again, the dialog shows the saved list once
            Dim reopened As String() = Nothing
            Dim switchOn As Boolean
            RunModal(Sub() window.NetzwerkToolStripMenuItem.PerformClick(),
                     Sub()
                         Dim form = CType(WaitFor("networksettings"), networksettings)
                         Act(form, Sub()
                                       reopened = form.serverlist.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)).ToArray()
                                       switchOn = form.networkrend.Checked
                                   End Sub)
                         Click(form.Cancel_Button)
                         WaitClosed(form)
                     End Sub)
            window.Close()
            Assert.Equal(New String() {"127.0.0.1", Environment.MachineName, "OK", CStr(Environment.ProcessorCount)}, row)
            Assert.Equal("127.0.0.1", CStr(Registry.GetValue(Key, "serverlist", Nothing)))
            Assert.Equal("1", CStr(Registry.GetValue(Key, "network", Nothing)))
            Assert.Equal(New String() {"127.0.0.1"}, Main.netserverlist)
            Assert.Equal(1, Main.networkon)
            Assert.Equal(New String() {"127.0.0.1"}, reopened)
            Assert.True(switchOn)
        Finally
            server.Kill()
            server.WaitForExit()
            server.Dispose()
            ResetLicence()
        End Try
    End Sub

    <Fact>
    Public Sub NetworkDialogRefusesANonAddressAndMarksAServerItCannotReach()
        Try
            Dim window = StartLicensedMain()
            Dim message As String = Nothing
            Dim rows As Integer
            Dim row As String() = Nothing
            RunModal(Sub() window.NetzwerkToolStripMenuItem.PerformClick(),
                     Sub()
                         Dim form = CType(WaitFor("networksettings"), networksettings)
                         Click(form.srv_add) : EnterAddress("127.0.0")
                         message = Answer()
                         rows = form.serverlist.Rows.Count
                         ' Nothing listens on 127.0.0.2 (the stand-in, when running, listens on 127.0.0.1 only)
                         Click(form.srv_add) : EnterAddress("127.0.0.2")
                         row = Checked(form, 0)
                         Click(form.Cancel_Button)
                         WaitClosed(form)
                     End Sub)
            window.Close()
            Assert.Equal("Fehlerhafte Eingabe!", message)
            Assert.Equal(0, rows)
            Assert.Equal("keine Verbindung möglich!", row(2))
        Finally
            ResetLicence()
        End Try
    End Sub
End Class
