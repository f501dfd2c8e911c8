''' <summary>
''' Lets the user pick one XML file and writes its full path into the srv_key control, remembering
''' the folder of the last pick for the next dialog. The form's screen position is restored from
''' application settings on load and saved back on close.
''' </summary>
Public Class KDM_srvverw
    ''' <summary>
    ''' Folder of the last chosen file; empty until a file has been picked.
    ''' </summary>
    Private currpfad As String

    Private Sub KDM_srvverw_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = My.Settings.kdmsrvverwPosition
    End Sub

    ''' <summary>
    ''' dst is late-bound, so any control with a Text property works; a target without one fails at
    ''' run time and lands in the general Catch.
    ''' </summary>
    Public Sub dateiauswahlxml(ByVal dst As Object)
        Dim fDialog As New OpenFileDialog
        Dim err As Boolean
        Try
            fDialog.AddExtension = True
            fDialog.Multiselect = False
            fDialog.InitialDirectory = currpfad
            fDialog.Filter = "XML files (*.xml)|*.xml"
            Dim result As DialogResult = fDialog.ShowDialog()
            If result = DialogResult.OK Then
                If fDialog.CheckFileExists And fDialog.CheckPathExists Then
                    currpfad = System.IO.Path.GetDirectoryName(fDialog.FileName)
                    dst.Text = fDialog.FileName
                End If
            End If
        Catch ex As AccessViolationException
            MsgBox(ex.StackTrace.ToString)
            err = True
        Catch ex As Exception
            MsgBox(ex.StackTrace.ToString)
            err = True
        Finally
            ' err is set only by the Catch blocks, so this summary follows a stack-trace box only
            ' on failure.
            If err = True Then
                MsgBox("Program executed with some errors!!!")
            End If
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        dateiauswahlxml(srv_key)
    End Sub

    Private Sub KDM_srvverw_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' Loaded again in KDM_srvverw_Load; a save failure is only traced, so closing still
            ' goes ahead.
            My.Settings.kdmsrvverwPosition = Me.Location
            My.Settings.Save()
        Catch ex As Exception
            Trace.WriteLine("Fehler: Wo: " & ex.StackTrace & " Was: " & ex.Message)
        End Try
    End Sub
End Class
