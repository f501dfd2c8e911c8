''' <summary>
''' A dialog that checks a typed license key, stores it under the current user's registry and
''' reports the result in a message box. The OK handler decrypts the key and splits it on "|". It
''' accepts the key only when the first field matches a fixed product string and the third field is
''' not below Main.prgversion. On load, it can relabel its controls from an XML language file chosen
''' by Main.language.
''' </summary>
Public Class register

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim ar As String
        Dim prgname As String
        Dim version As String
        Dim valid As Boolean = False

        ' DialogResult is OK before any check, so the caller gets OK even when the key is empty or
        ' rejected.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

        If key.Text <> "" Then
            Dim ar_schl() As String = New String(5) {}
            Try
                ar = Main.DecryptString128Bit(key.Text, "YOUR_LICENSE_DECRYPTION_KEY")
                ar_schl = Split(ar, "|")
                ' The length must be above 2 because field 2 is read; field 1 is never used.
                If ar_schl IsNot Nothing AndAlso ar_schl.Length > 2 Then
                    prgname = ar_schl(0)
                    version = ar_schl(2)

                    If prgname = "143598244304562" Then
                        If version < Main.prgversion Then
                            valid = False
                        Else
                            valid = True
                        End If
                    End If
                End If
            Catch
                ' A failure in decrypting, splitting or comparing lands here and counts as an
                ' invalid key.
                valid = False
            End Try

            If valid Then
                Try
                    ' Registry errors are swallowed, so the success message below still shows even
                    ' if the key was not stored.
                    Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\DCPC", "regkey", key.Text, Microsoft.Win32.RegistryValueKind.String)
                Catch
                End Try
                MsgBox(Main.getmsg(34, ""))
            Else
                MsgBox(Main.getmsg(33, ""))
            End If

        Else
            MsgBox(Main.getmsg(35, ""))
        End If

        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub register_Load(sender As Object, e As EventArgs) Handles Me.Load
        key.Text = ""

        ' A value of 0 keeps the designer texts; a value n selects the root's child n-1, so 2
        ' picks the second language block.
        If Main.language > 0 Then
            ChangeLanguage(CStr(Main.language - 1))
        End If
    End Sub

    Private Sub ChangeLanguage(ByVal lang As String)
        Dim doc As New Xml.XmlDocument
        Dim i As Integer

        doc.Load(Application.StartupPath & "\dcpclanguage.xml")


        For i = 0 To doc.DocumentElement.ChildNodes(CInt(lang)).ChildNodes.Count - 1
            ' Nested controls are searched too, so the buttons inside TableLayoutPanel1 are matched.
            For Each ctrl As Control In Me.Controls.Find(doc.DocumentElement.ChildNodes(CInt(lang)).ChildNodes(i).Name, True)
                If ctrl.Name = doc.DocumentElement.ChildNodes(CInt(lang)).ChildNodes(i).Name Then
                    ctrl.Text = doc.DocumentElement.ChildNodes(CInt(lang)).ChildNodes(i).InnerText
                End If
            Next
            ' The form itself is not inside Me.Controls, so an element named after the form sets
            ' the window title here.
            If doc.DocumentElement.ChildNodes(CInt(lang)).ChildNodes(i).Name = Me.Name Then
                Me.Text = doc.DocumentElement.ChildNodes(CInt(lang)).ChildNodes(i).InnerText
            End If
        Next
    End Sub
End Class
