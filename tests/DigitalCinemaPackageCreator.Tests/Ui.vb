Imports System.Reflection
Imports System.Threading
Imports Microsoft.Win32

''' <summary>
''' Drives the program's windows the way a user does: a script runs on a second thread while the
''' test's thread shows the program's (modal) windows, and it clicks buttons, types into fields and
''' answers message boxes and file dialogs through each window's own thread.
''' </summary>
Public Module Ui
    Public Const Key As String = "HKEY_CURRENT_USER\Software\DCPC"

    ''' <summary>The settings as the settings dialog saves them (2 threads, Interop, XYZ on).</summary>
    Public Sub SeedSettings(Optional ByVal dcpsign As String = "0")
        Registry.SetValue(Key, "version", GetType(Main).Assembly.GetName().Version.ToString())
        For Each pair In {"mxfmode=0", "xyz=True", "framealign=True", "threads=2", "temp_hold=0", "language=0", "quality=5", "j2callow=0", "dcpsign=" & dcpsign}
            Registry.SetValue(Key, Split(pair, "=")(0), Split(pair, "=")(1))
        Next
    End Sub

    ''' <summary>Starts the main window as the program does (its default instance) and returns it.</summary>
    Public Function StartMain() As Main
        Dim form As Main = Global.Digital_Cinema_Package_Creator.My.MyProject.Forms.Main
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>Runs show (which opens a modal window) on this thread while script runs on another.</summary>
    Public Sub RunModal(ByVal show As Action, ByVal script As Action)
        Dim failure As Exception = Nothing
        Dim worker As New Thread(Sub()
                                     Try
                                         script()
                                     Catch ex As Exception
                                         failure = ex
                                         For Each f As Form In OpenForms()
                                             If f.Modal Then f.BeginInvoke(New Action(AddressOf f.Close))
                                         Next
                                     End Try
                                 End Sub)
        worker.IsBackground = True
        worker.Start()
        show()
        worker.Join(TimeSpan.FromSeconds(30))
        If failure IsNot Nothing Then Throw New Exception("script failed: " & failure.Message, failure)
    End Sub

    Public Function OpenForms() As List(Of Form)
        SyncLock Application.OpenForms
            Return Application.OpenForms.Cast(Of Form).ToList()
        End SyncLock
    End Function

    ''' <summary>Waits until a window whose type name is typeName is visible and returns it.</summary>
    Public Function WaitFor(ByVal typeName As String, Optional ByVal seconds As Integer = 60) As Form
        Dim until = DateTime.Now.AddSeconds(seconds)
        While DateTime.Now < until
            Dim found = OpenForms().LastOrDefault(Function(f) f.GetType().Name = typeName AndAlso f.Visible AndAlso f.IsHandleCreated)
            If found IsNot Nothing Then
                Thread.Sleep(300)
                Return found
            End If
            Thread.Sleep(100)
        End While
        Throw New TimeoutException("no window " & typeName & " (open: " & String.Join(", ", OpenForms().Select(Function(f) f.GetType().Name)) & ")")
    End Function

    ''' <summary>Runs action on the thread that owns control and waits for it, unless it opens a modal window.</summary>
    Public Sub Act(ByVal control As Control, ByVal action As Action, Optional ByVal wait As Boolean = True)
        ' Through the control's window: a control on a tab page not shown yet has no handle of its own.
        Dim owner As Control = If(control.FindForm(), control)
        Dim result = owner.BeginInvoke(action)
        If wait Then owner.EndInvoke(result)
    End Sub

    ''' <summary>Clicks a button; the click may open a modal window, so it isn't waited for.</summary>
    Public Sub Click(ByVal button As Button)
        Act(button, AddressOf button.PerformClick, False)
        Thread.Sleep(300)
    End Sub

    Public Sub Type(ByVal control As Control, ByVal text As String)
        Act(control, Sub() control.Text = text)
    End Sub

    ''' <summary>Answers the next message box with the button of that text and returns the message.</summary>
    Public Function Answer(Optional ByVal button As String = "OK", Optional ByVal seconds As Integer = 60) As String
        Dim box = WaitFor("MessageBoxForm", seconds)
        Dim text = CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box))
        Dim buttons = CType(box.GetType().GetField("buttons", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box), Button())
        Dim target = buttons.First(Function(b) b IsNot Nothing AndAlso b.Text.Replace("&", "") = button)
        Act(box, AddressOf target.PerformClick, False)
        Thread.Sleep(300)
        Return text
    End Function

    ''' <summary>Answers the next folder or file dialog with path (Cancel when path is Nothing).</summary>
    Public Sub Choose(ByVal path As String)
        Dim form = WaitFor("DialogForm")
        Dim dialog = form.GetType().GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form)
        Dim field = Function(name As String) dialog.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialog)
        Dim fileDialog = TypeOf dialog Is FileDialog
        If path Is Nothing Then
            Dim cancel = CType(If(fileDialog, GetType(FileDialog), GetType(FolderBrowserDialog)).GetField("cancelButton", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialog), Button)
            Act(form, AddressOf cancel.PerformClick, False)
        ElseIf fileDialog Then
            Dim name = CType(GetType(FileDialog).GetField("fileNameComboBox", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialog), ComboBox)
            Dim open = CType(GetType(FileDialog).GetField("openSaveButton", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialog), Button)
            Act(form, Sub()
                          name.Text = path
                          open.PerformClick()
                      End Sub, False)
        Else
            GetType(FolderBrowserDialog).GetField("selectedPath", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(dialog, path)
            Dim ok = CType(field("okButton"), Button)
            Act(form, AddressOf ok.PerformClick, False)
        End If
        Thread.Sleep(500)
    End Sub

    ''' <summary>Waits until window is closed.</summary>
    Public Sub WaitClosed(ByVal window As Form, Optional ByVal seconds As Integer = 300)
        Dim until = DateTime.Now.AddSeconds(seconds)
        While Not window.IsDisposed AndAlso window.Visible
            If DateTime.Now > until Then Throw New TimeoutException(window.GetType().Name & " stayed open")
            Thread.Sleep(200)
        End While
    End Sub
End Module
