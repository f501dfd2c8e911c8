' Shows a settings dialog whose options live as text values under HKEY_CURRENT_USER\Software\DCPC
' and in shared fields of Main. On load, the values are read from the registry into Main and then
' into the controls, with defaults for missing entries. On OK, the controls are copied back into
' Main and all values are written to the registry. Choosing a language relabels the dialog from an
' XML file. The window position is kept separately in My.Settings.
Imports Microsoft.Win32
Imports System.Xml

Public Class settings

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        ' If neither radio button is checked, mxfmodus keeps its previous value.
        If smpte.Checked = True Then
            Main.mxfmodus = "1"
        End If
        If interop.Checked = True Then
            Main.mxfmodus = "0"
        End If

        ' Threads stay as the raw text of the core box, with no numeric check.
        Main.threads = core.Text

        If tmp_hold.Checked = True Then
            Main.temp_hold = 1
        Else
            Main.temp_hold = 0
        End If

        If j2c_allow.Checked = True Then
            Main.j2callow = 1
        Else
            Main.j2callow = 0
        End If

        If dcp_sign.Checked = True Then
            Main.dcp_sign = 1
        Else
            Main.dcp_sign = 0
        End If

        Main.quality = quality.Value

        Main.framealign = frameal.Checked
        Main.xyzmode = xyz.Checked

        ' Writing version marks the settings as saved once, which settings_load checks to decide
        ' whether to apply first-run defaults.
        Registry.SetValue("HKEY_CURRENT_USER\Software\DCPC", "version", Main.prgversion, RegistryValueKind.String)
        Registry.SetValue("HKEY_CURRENT_USER\Software\DCPC", "mxfmode", Main.mxfmodus, RegistryValueKind.String)
        ' Booleans are stored as their text ("True"/"False") and converted back on load.
        ' Mono's registry takes only text for RegistryValueKind.String, so the values are written as text.
        Registry.SetValue("HKEY_CURRENT_USER\Software\DCPC", "xyz", CStr(xyz.Checked), RegistryValueKind.String)
        Registry.SetValue("HKEY_CURRENT_USER\Software\DCPC", "framealign", CStr(frameal.Checked), RegistryValueKind.String)
        Registry.SetValue("HKEY_CURRENT_USER\Software\DCPC", "threads", Main.threads, RegistryValueKind.String)
        Registry.SetValue("HKEY_CURRENT_USER\Software\DCPC", "temp_hold", CStr(Main.temp_hold), RegistryValueKind.String)
        Registry.SetValue("HKEY_CURRENT_USER\Software\DCPC", "language", CStr(Main.language), RegistryValueKind.String)
        Registry.SetValue("HKEY_CURRENT_USER\Software\DCPC", "quality", CStr(Main.quality), RegistryValueKind.String)
        Registry.SetValue("HKEY_CURRENT_USER\Software\DCPC", "j2callow", CStr(Main.j2callow), RegistryValueKind.String)
        Registry.SetValue("HKEY_CURRENT_USER\Software\DCPC", "dcpsign", CStr(Main.dcp_sign), RegistryValueKind.String)

        ' The OK result lets the caller tell a save apart from Cancel, which writes nothing.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub settings_load() Handles MyBase.Load

        Me.Location = My.Settings.settingsPosition
        ' A missing registry value comes back as Nothing, and each later step handles that case
        ' with its own default.
        xyz.Checked = Registry.GetValue("HKEY_CURRENT_USER\Software\DCPC", "xyz", Nothing)
        Main.mxfmodus = Registry.GetValue("HKEY_CURRENT_USER\Software\DCPC", "mxfmode", Nothing)
        Main.framealign = Registry.GetValue("HKEY_CURRENT_USER\Software\DCPC", "framealign", Nothing)
        Main.threads = Registry.GetValue("HKEY_CURRENT_USER\Software\DCPC", "threads", Nothing)
        Main.temp_hold = Registry.GetValue("HKEY_CURRENT_USER\Software\DCPC", "temp_hold", Nothing)
        Main.language = Registry.GetValue("HKEY_CURRENT_USER\Software\DCPC", "language", Nothing)
        Main.quality = Registry.GetValue("HKEY_CURRENT_USER\Software\DCPC", "quality", Nothing)
        Main.j2callow = Registry.GetValue("HKEY_CURRENT_USER\Software\DCPC", "j2callow", Nothing)
        Main.dcp_sign = Registry.GetValue("HKEY_CURRENT_USER\Software\DCPC", "dcpsign", Nothing)

        Dim i As Integer = 0

        lang.Items.Clear()
        ' The language list must end with an empty entry, because the loop stops at the first
        ' empty string.
        Do Until Main.sprachen(i) = ""
            lang.Items.Add(Main.sprachen(i))
            i = i + 1
        Loop

        ' The stored language is an index into sprachen, so it selects the entry at that position.
        lang.Text = Main.sprachen(Main.language)

        ' Values of 19 or below, including a missing value, become 20. For example, a stored 15
        ' shows as 20 and a stored 45 shows as 45.
        If Main.quality > 19 Then
            Me.quality.Value = Main.quality
        Else
            Me.quality.Value = 20
        End If

        If Main.temp_hold = 1 Then
            tmp_hold.Checked = True
        End If

        If Main.temp_hold = 0 Then
            tmp_hold.Checked = False
        End If

        ' A missing framealign value leaves the box unchecked instead of converting Nothing.
        If Main.framealign Is Nothing Then
            frameal.Checked = False
        Else
            frameal.Checked = Main.framealign
        End If


        If Main.mxfmodus = "1" Then
            smpte.Checked = True
            interop.Checked = False
        Else
            smpte.Checked = False
            interop.Checked = True
        End If

        If Main.j2callow = "1" Then
            j2c_allow.Checked = True
        Else
            j2c_allow.Checked = False
        End If

        If Main.dcp_sign = "1" Then
            dcp_sign.Checked = True
        Else
            dcp_sign.Checked = False
        End If

        core.Text = Main.threads

        ' An empty threads value shows 2.
        If Main.threads = "" Then
            core.Text = 2
        End If

        ' With no version entry (nothing saved yet), these defaults override whatever was read
        ' above.
        If Registry.GetValue("HKEY_CURRENT_USER\Software\DCPC", "version", Nothing) = Nothing Then
            quality.Value = 30
            frameal.Checked = True
            xyz.Checked = True
        End If

    End Sub

    Private Sub lang_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lang.SelectedIndexChanged
        Dim i As Integer = 0
        ' If names repeat, the last matching index wins.
        Do Until Main.sprachen(i) = ""
            If Main.sprachen(i) = lang.Text Then
                Main.language = i
            End If
            i = i + 1

        Loop

        ' Index 0 applies no translation. Index n uses the XML language node n-1, so list position
        ' 1 maps to the first node.
        If Main.language > 0 Then
            ChangeLanguage(Main.language - 1)
        End If
    End Sub

    Private Sub ChangeLanguage(ByVal lang As Integer)

        Dim doc As New Xml.XmlDocument
        doc.Load(Application.StartupPath & "\dcpclanguage.xml")
        Dim i As Integer = 0

        ' Each child element of the chosen language node names a target. Its text is copied to a
        ' top-level control or a TableLayoutPanel1 control with that name, or to the form title if
        ' the name equals the form's name.
        For i = 0 To doc.DocumentElement.ChildNodes(lang).ChildNodes.Count - 1

            For Each c As Control In Me.Controls
                If c.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    c.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If

            Next

            For Each o As Control In Me.TableLayoutPanel1.Controls
                If o.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    o.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If

            Next

            If doc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name = Me.Name Then
                Me.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
            End If
        Next

    End Sub

    Private Sub Cancel_Button_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' The position is saved on every close, OK or Cancel, and a failure is only traced so it
    ''' cannot block closing.
    ''' </summary>
    Private Sub settings_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            My.Settings.settingsPosition = Me.Location
            My.Settings.Save()
        Catch ex As Exception
            Trace.WriteLine("Fehler: Wo: " & ex.StackTrace & " Was: " & ex.Message)
        End Try
    End Sub

    Private Sub j2c_allow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles j2c_allow.Click

        ' Click fires after the check state changes, so the notice appears only when the option is
        ' turned on.
        If j2c_allow.Checked Then
            MsgBox(Main.getmsg(48, ""))
        End If

    End Sub

    Private Sub dcp_sign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dcp_sign.Click
        If dcp_sign.Checked Then
            MsgBox(Main.getmsg(49, ""))
        End If
    End Sub
End Class
