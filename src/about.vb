''' <summary>
''' Shows the program's about box. On load it restores the saved window position and fills in the
''' title, product name, version with process bitness, DLL version and feature list from the shared
''' state on Main, then applies a translation when a language is selected. The saved position is
''' written back when the form closes. While the form is open, holding Ctrl and pressing R opens the
''' register dialog.
''' </summary>
Public NotInheritable Class About

    ''' <summary>
    ''' Set to 1 while the Ctrl key is held down, and reset to 0 when it is released or once the
    ''' combination has been used.
    ''' </summary>
    Dim stgkey As Integer = 0
    Private Sub About_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' KeyCode 17 is Keys.ControlKey; the string is converted to a number for the comparison.
        If e.KeyCode = "17" Then
            stgkey = 1
        End If

        ' KeyCode 82 is Keys.R, so this opens the dialog only if Ctrl went down first and has not
        ' been released since.
        If e.KeyCode = "82" And stgkey = 1 Then
            stgkey = 0
            register.ShowDialog()
        End If

    End Sub


    Private Sub About_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' Releasing Ctrl disarms the shortcut, so pressing R later on its own does nothing.
        If e.KeyCode = "17" Then
            stgkey = 0
        End If
    End Sub


    Private Sub AboutBox1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Restores the position that about_FormClosing saved.
        Me.Location = My.Settings.aboutPosition

        ' Titel festlegen
        Dim title As String
        ' Falls back to the assembly name without its extension when no title is set.
        If My.Application.Info.Title <> "" Then
            title = My.Application.Info.Title
        Else
            title = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("Info {0}", title)

        ' Produktinformationen auf Info-Dialog anwenden

        If Main.professional = 1 Then
            LabelProductName.Text = "Digital Cinema Package Creator (DCPC) Professional"

            ' The licensee fields are filled only in the professional case.
            regname2.Text = Main.regname
            regaddr1.Text = Main.regaddr1
            regaddr2.Text = Main.regaddr2
            regtype.Text = Main.regtype

            licbanner.Visible = True
            regtype.Visible = True
            regaddr1.Visible = True
            regaddr2.Visible = True
        Else
            LabelProductName.Text = My.Application.Info.ProductName
        End If

        ' Version formattieren. Weitere Optionen finden Sie in Hilfedokumentation unter
        ' "Formatierungszeichenfolgen für datum und uhrzeit"

        Dim bitt As String

        ' The pointer size shows whether the process runs as 32 or 64 bit.
        If IntPtr.Size = 4 Then
            bitt = "   32 bit"
        ElseIf IntPtr.Size = 8 Then
            bitt = "   64 bit"
        End If

        LabelVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString) & bitt

        ' Sonstige Informationen über Anwendung abrufen und anzeigen
        LabelCopyright.Text = My.Application.Info.Copyright
        LabelCompanyName.Text = My.Application.Info.CompanyName
        TextBoxDescription.Text = My.Application.Info.Description


        Dim dllversion As String = "1111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111"
        ' The label shows whatever the dllversion variable holds after this call.
        Main.dllversion(dllversion)

        Labeldllversion.Text = "DLL-Version " & dllversion

        'Featurebox
        featurebox.Text = ""

        ' Each item is added with a trailing comma; for example, unlicensed with feature(1) = "1"
        ' gives "unlicensed,encryption,".
        If Main.professional = 0 Then
            featurebox.Text = "unlicensed,"
        End If

        If Main.feature(1) = "1" Then
            featurebox.Text = featurebox.Text & "encryption,"
        End If

        If Main.feature(2) = "1" Then
            featurebox.Text = featurebox.Text & "kdm,"
        End If

        If Main.feature(3) = "1" Then
            featurebox.Text = featurebox.Text & "7.1,"
        End If

        If Main.feature(4) = "1" Then
            featurebox.Text = featurebox.Text & "subtitle,"
        End If

        If Main.feature(5) = "1" Then
            featurebox.Text = featurebox.Text & "multireel,"
        End If

        If Main.feature(6) = "1" Then
            featurebox.Text = featurebox.Text & "renderfarm,"
        End If

        ' Removes the last trailing comma, which turns the example into "unlicensed,encryption";
        ' an empty list is left unchanged.
        If Len(featurebox.Text) > 0 Then
            featurebox.Text = featurebox.Text.Remove((Len(featurebox.Text) - 1), 1)
        End If

        ' A language value of 0 keeps the built-in texts, and 1 selects the first child of the
        ' file's root element.
        If Main.language > 0 Then
            Call ChangeLanguage(Main.language - 1)
        End If

    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Each child element under the chosen language node is matched by tag name against the form's
    ''' direct controls, the controls directly inside Panel1 and the form itself, and a match gets
    ''' the element's inner text; controls nested deeper are not reached.
    ''' </summary>
    Private Sub ChangeLanguage(ByVal lang As Integer)

        Dim languagefile As New Xml.XmlDocument

        languagefile.Load(Application.StartupPath & "\dcpclanguage.xml")


        Dim i As Integer
        For i = 0 To languagefile.DocumentElement.ChildNodes(lang).ChildNodes.Count - 1

            ' Wenn matched, wird auf neue ressource geswitched
            Dim ctr As Control
            For Each ctr In Me.Controls
                If ctr.Name = languagefile.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    ctr.Text = languagefile.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next ctr

            For Each ctr In Panel1.Controls
                If ctr.Name = languagefile.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    ctr.Text = languagefile.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next ctr

            If languagefile.DocumentElement.ChildNodes(lang).ChildNodes(i).Name = Me.Name Then
                Me.Text = languagefile.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
            End If
        Next


    End Sub

    Private Sub about_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Position about
        Try
            ' If saving fails, the error is written to the trace, so the form still closes.
            My.Settings.aboutPosition = Me.Location
            My.Settings.Save()
        Catch ex As Exception
            Trace.WriteLine("Fehler: Wo: " & ex.StackTrace & " Was: " & ex.Message)
        End Try

    End Sub

End Class
