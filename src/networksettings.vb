Imports System.Threading
Imports System.Security.Cryptography
Imports System.Windows.Forms.Form

Public Class networksettings
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' The client is built with UpdateUI as its receive callback, so every incoming message reaches
    ''' this form through UpdateUI and then controlproc.
    ''' </summary>
    Public _Client As New tcpCommClient(AddressOf UpdateUI)
    Public randomstring As String
    ''' <summary>
    ''' Single-slot mailbox: controlproc writes each non-authinfo message here and getsrvmsg takes
    ''' and clears it, so a second message that arrives before it is read overwrites the first.
    ''' </summary>
    Public msgbuffer As String
    Private readthread As Thread

    ' Network form load
    Private Sub networksettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Rows are built from Main.netserverlist each time the form loads, so any row edits made
        ' before a cancel are discarded.
        Dim i As Integer
        ' Set form location
        Me.Location = My.Settings.networksettingsPosition

        ' Set serverlist style
        serverlist.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        serverlist.Columns("srv_name").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        serverlist.Columns("srv_status").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        serverlist.Columns("srv_threads").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        ' Read network-rendering status from main and set checkbox
        If Main.networkon = 1 Then
            networkrend.Checked = True
        Else
            networkrend.Checked = False
        End If

        ' Fill serverlist
        serverlist.Rows.Clear()
        For i = 0 To Main.netserverlist.Length - 1
            ' Empty entries are skipped; saving an empty list stores "", and Split of "" yields
            ' one empty element that this test filters out.
            If Main.netserverlist(i) <> "" Then serverlist.Rows.Add(Main.netserverlist(i), "", "not checked", "")
        Next i
    End Sub

    ' Save network form location when closing
    Private Sub networksettings_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            My.Settings.networksettingsPosition = Me.Location
            My.Settings.Save()
        Catch ex As Exception
            ' Errors are only traced, so a failed settings save never stops the form from closing.
            Trace.WriteLine("Fehler: " & "Wo: " & ex.StackTrace & " Was: " & ex.Message)
        End Try
    End Sub

    ' Cancel button handler
    Private Sub Cancel_Button_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    ' Change UI language
    Private Sub ChangeLanguage(ByVal lang As Integer)
        ' Declare XML Objects
        Dim xmllangdoc As New System.Xml.XmlDocument
        ' Loop counter
        Dim i As Integer
        ' Load XML
        xmllangdoc.Load(Application.StartupPath & "\dcpclanguage.xml")
        ' The lang index selects a child of the root element; each element inside it is matched by
        ' its tag name against control names on the form, inside TableLayoutPanel1 and against the
        ' form's own name for the title.
        For i = 0 To xmllangdoc.DocumentElement.ChildNodes(lang).ChildNodes.Count - 1
            ' Set text to controls
            For Each ctl As Control In Me.Controls
                If ctl.Name = xmllangdoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    ctl.Text = xmllangdoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            ' Set text to controls on TableLayoutPanel1
            For Each ctl As Control In TableLayoutPanel1.Controls
                If ctl.Name = xmllangdoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    ctl.Text = xmllangdoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            ' Set title
            If xmllangdoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name = Me.Name Then
                Me.Text = xmllangdoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
            End If
        Next
    End Sub

    Private Sub srv_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles srv_add.Click
        Dim userinput As String = InputBox("Bitte geben Sie die IP des Servers ein.", "Server hinzufügen", "")
        ' If a string was entered
        If userinput <> "" Then
            ' Check input validity
            If CheckIPRegExp(userinput) = True Then
                ' The status column starts as "not checked" until updateserverlist fills it in.
                serverlist.Rows.Add(userinput, "", "not checked", "")
            Else
                MsgBox("Fehlerhafte Eingabe!")
            End If
        End If
        ' Update server list ui
        updateserverlist()
    End Sub

    Private Sub srv_del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles srv_del.Click
        ' Remove active row
        If serverlist.CurrentRow IsNot Nothing Then
            serverlist.Rows.Remove(serverlist.CurrentRow)
        End If
    End Sub

    Function CheckIPRegExp(ByVal sIP As String) As Boolean
        Dim strIPRegEx As String
        Dim regEx As System.Text.RegularExpressions.Regex
        strIPRegEx = "^(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\." & _
                    "(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\." & _
                    "(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\." & _
                    "(25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)$"
        regEx = New System.Text.RegularExpressions.Regex(strIPRegEx)
        CheckIPRegExp = regEx.IsMatch(sIP)
    End Function

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim i As Integer = 0
        Dim serverliststring As String
        ' Save network-rendering status
        If networkrend.Checked = True Then
            Main.networkon = 1
        Else
            Main.networkon = 0
        End If
        ' The flag is stored as the string "1" or "0" under the current user's software key.
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\DCPC", "network", CStr(Main.networkon), Microsoft.Win32.RegistryValueKind.String)
        ' Save serverlist to registry
        If serverlist.Rows.Count <> 0 Then
            ' Generate string
            While i < serverlist.Rows.Count
                ' Values in column 0 are joined with "|", so rows a and b give "a|b|" before the
                ' trailing separator is stripped, leaving "a|b".
                serverliststring = serverliststring & serverlist.Rows.Item(i).Cells(0).Value & "|"
                i += 1
            End While
            ' Remove trailing "|"
            serverliststring = serverliststring.Remove(Len(serverliststring) - 1, 1)
        Else
            serverliststring = ""
        End If
        ' Save string to registry
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\DCPC", "serverlist", serverliststring, Microsoft.Win32.RegistryValueKind.String)
        ' Main.netserverlist is refreshed from the same string so the main form sees the change
        ' without rereading the registry.
        Main.netserverlist = Split(serverliststring, "|")
        Close()
    End Sub

    Public Sub UpdateUI(ByVal bytes As Byte(), ByVal dataChannel As Int32)
        If Me.InvokeRequired Then
            ' The callback can arrive off the UI thread, so it is re-invoked on the UI thread and
            ' the else branch then runs there.
            Me.Invoke(_Client.ClientCallbackObject, New Object() {bytes, dataChannel})
        Else
            ' Channels below 251 and channel 255 are handled the same way; channels 251 to 254 are
            ' ignored.
            If dataChannel < 251 Then
                controlproc(BytesToString(bytes))
            ElseIf dataChannel = 255 Then
                controlproc(BytesToString(bytes))
            End If
        End If
    End Sub

    Private Sub updateserverlist()
        Dim splarray() As String
        Dim checkres As String
        Dim i As Integer = 0
        ' Each row is checked one after another on the UI thread, and each check can wait several
        ' seconds for replies.
        While i < serverlist.Rows.Count
            checkres = checkserver(serverlist.Rows.Item(i).Cells(0).Value)
            splarray = Split(checkres, "|")
            Select Case splarray(0)
                Case "error"
                    serverlist.Rows.Item(i).Cells(2).Value = "Fehler!"
                Case "auth error"
                    serverlist.Rows.Item(i).Cells(2).Value = "Auth Fehler!"
                Case "no connect"
                    serverlist.Rows.Item(i).Cells(2).Value = "keine Verbindung möglich!"
                Case "OK"
                    serverlist.Rows.Item(i).Cells(2).Value = "OK"
                    ' checkserver returns "OK|version|name|threads", so index 2 is the name and
                    ' index 3 the thread count; the version is not shown.
                    serverlist.Rows.Item(i).Cells(1).Value = splarray(2)
                    serverlist.Rows.Item(i).Cells(3).Value = splarray(3)
            End Select
            i += 1
        End While
    End Sub

    ''' <summary>
    ''' Message order matters: the first buffered message must be "Connected.", then "authstart"
    ''' must be answered with "OK" before version, srvname and threads are requested in turn, each
    ''' reply read by getsrvmsg.
    ''' </summary>
    Private Function checkserver(ByVal server As String) As String
        Dim result As String
        ' Connect client
        _Client.Connect(server, 11500)
        ' Get msg
        result = getsrvmsg()
        ' Check for timeout and not connected
        If result = "NOMSG" Then
            ' Every exit path calls StopRunning, so the shared _Client is released before the next
            ' server is checked.
            _Client.StopRunning()
            Return ("error")
        ElseIf result = "Disconnected." Then
            _Client.StopRunning()
            Return ("no connect")
        ElseIf result = "Connected." Then
            ' Send auth start msg
            _Client.SendBytes(StrToByteArray("authstart"), 1)
            result = getsrvmsg()
            If result = "OK" Then
                ' Get version
                _Client.SendBytes(StrToByteArray("version"), 1)
                Dim version As String = getsrvmsg()
                ' Get Name
                _Client.SendBytes(StrToByteArray("srvname"), 1)
                Dim Name As String = getsrvmsg()
                ' Get max threads
                _Client.SendBytes(StrToByteArray("threads"), 1)
                Dim threads As String = getsrvmsg()
                ' Final disconnect
                _Client.StopRunning()
                'Write result
                Return ("OK|" & version & "|" & Name & "|" & threads)
            Else
                _Client.StopRunning()
                Return ("auth error")
            End If
        Else
            _Client.StopRunning()
            Return ("error")
        End If
    End Function

    Private Sub controlproc(ByVal recvbytes As String)
        Dim splarray() As String = Split(recvbytes, "|")
        Select Case splarray(0)
            Case "authinfo"
                ' The challenge is answered here without going through msgbuffer, so after
                ' "authstart" getsrvmsg waits for the following message, which must be "OK".
                randomstring = splarray(1)
                ' The reply is "authreply|" followed by the hash of the encrypted challenge, sent
                ' on channel 1 like the other requests.
                _Client.SendBytes(StrToByteArray("authreply" & "|" & Main.MD5StringHash(Main.EncryptString128Bit(randomstring, "YOUR_SHARED_SECRET"))), 1)
            Case Else
                msgbuffer = recvbytes
        End Select
    End Sub

    Private Function getsrvmsg() As String
        Dim counter As Integer = 0
        Dim readresult As String
        ' The loop polls at most five times at 550 ms, about 2.75 seconds; DoEvents lets queued
        ' Invoke calls run, so UpdateUI can fill msgbuffer while this waits. msgbuffer starts as
        ' Nothing, which VB treats as equal to "".
        While counter < 5 And msgbuffer = ""
            counter += 1
            Thread.Sleep(550)
            Application.DoEvents()
        End While
        If msgbuffer <> "" Then
            readresult = msgbuffer
            ' The buffer is cleared after reading so the next call waits for a fresh message.
            msgbuffer = ""
            Return (readresult)
        Else
            ' "NOMSG" marks a timeout and is what checkserver tests for.
            Return ("NOMSG")
        End If
    End Function

    Private Function BytesToString(ByVal data As Byte()) As String
        ' Encode to string
        Dim encoding As New System.Text.UTF8Encoding()
        Return encoding.GetString(data)
    End Function

    Private Function StrToByteArray(ByVal text As String) As Byte()
        Dim encoding As New System.Text.UTF8Encoding()
        Return encoding.GetBytes(text)
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Connects to a fixed host on the same port that checkserver uses and shows the first
        ' buffered reply, or NOMSG after the timeout.
        _Client.Connect("192.168.0.2", 11500)
        readthread = New Thread(AddressOf getsrvmsg)
        readthread.IsBackground = True
        readthread.Start()
        ' Get msg
        MsgBox(getsrvmsg())
    End Sub
End Class
