''' <summary>
''' Resumes an interrupted film job from a recovery text file of key=value lines. The user picks the
''' file through dateiauswahl, which writes the path into recv_src, and cmd_start then reads that
''' path. cmd_start checks the reelcount line at a fixed index and gathers the known keys into
''' locals and per-reel arrays. It then hands everything to the remotestart of the 2D, 2D 4K or 3D
''' form named by the first line. Load may close the form at once when the signing checks fail, and
''' the window position is kept in settings between Load and FormClosing.
''' </summary>
Public Class recovery

    Public frames_left() As String
    Public frames_right() As String

    Dim thread1_left, thread2_left, thread3_left, thread4_left, thread5_left, thread6_left, thread7_left, thread8_left As Threading.Thread
    Dim thread1_right, thread2_right, thread3_right, thread4_right, thread5_right, thread6_right, thread7_right, thread8_right As Threading.Thread
    Dim thread1, thread2, thread3, thread4, thread5, thread6, thread7, thread8, thread9, thread10, thread11, thread12, thread13, thread14, thread15, thread16 As Threading.Thread


    ''' <summary>
    ''' Shows a single-file dialog limited to *.txt and puts the chosen path into dst.Text through
    ''' late binding, so dst can be any object with a Text property. Cancelling leaves dst
    ''' unchanged.
    ''' </summary>
    Public Sub dateiauswahl(ByVal dst As Object)
        Dim Err1 As Boolean
        Dim file As New OpenFileDialog
        Try
            With file
                .AddExtension = True
                .Multiselect = False
                .InitialDirectory = Main.lastoutputpath
                .Filter = ("Recovery File (*.txt)|*.txt")
                Dim ret As DialogResult = .ShowDialog
                If ret = Windows.Forms.DialogResult.OK Then
                    ' This condition reads the dialog's validation settings, not the file itself;
                    ' the dialog applies those checks before it returns OK.
                    If .CheckFileExists And .CheckPathExists Then
                        dst.Text = .FileName
                    End If
                End If
            End With

        Catch err As AccessViolationException
            MsgBox(err.StackTrace.ToString)
            Err1 = True
        Catch err As Exception
            MsgBox(err.StackTrace.ToString)
            Err1 = True
        Finally
            If Err1 = True Then MsgBox("Program executed with some errors!!!")
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Fills recv_src, the text box whose path cmd_start opens.
        dateiauswahl(recv_src)
    End Sub

    Private Sub cmd_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_cancel.Click
        Me.Close()
    End Sub

    Private Sub cmd_start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_start.Click
        ' Any runtime error makes execution continue at the next statement. A failed
        ' string-to-Integer conversion therefore leaves the variable at its previous value,
        ' usually 0.
        On Error Resume Next
        Dim file As System.IO.StreamReader
        Dim i As Integer
        ' Holds indexes 0 to 75. For a longer file, the out-of-range store is skipped while i
        ' still increases, so lines past index 75 are read and discarded.
        Dim array(75) As String
        Dim dcp_dst, picl_src, picl_src2, picl_src3, picl_src4, picl_src5, picl_src6, picl_src7, picl_src8, picl_src9, film_name, film_bem, kind, film_erst, filmdateiname, enckey As String
        Dim mymode As String
        Dim threads As Integer
        Dim myline() As String
        Dim framerate, reelcount As Integer
        Dim picr_src, picr_src2, picr_src3, picr_src4, picr_src5, picr_src6, picr_src7, picr_src8, picr_src9 As String

        i = 0
        file = System.IO.File.OpenText(recv_src.Text)
        Do While file.Peek() <> -1
            array(i) = file.ReadLine()
            i += 1
        Loop
        file.Close()
        ' The film forms write reelcount= at line index 63 (2D, 2D 4K) or 72 (3D).
        Dim rcline As Integer = If(Microsoft.VisualBasic.Right(array(0), 6) = "3dfilm", 72, 63)
        ' For "reelcount=4", Len is 11, so Right takes 1 character, "4", which is implicitly
        ' converted to Integer 4.
        If Microsoft.VisualBasic.Left(array(rcline), 10) = "reelcount=" Then
            reelcount = Microsoft.VisualBasic.Right(array(rcline), Len(array(rcline)) - 10)
        Else
            MsgBox("Fehler im Aufbau der Datei!")
            Exit Sub
        End If
        ' Per-reel arrays are indexed 1 to 9 by the number in the key, such as reeltimecode_video3
        ' to reeltimecode_video(3). Index 0 is never set.
        Dim reeltimecode_video(9) As String
        Dim reeltimecode_audio(9) As String
        Dim filetype(9) As String
        Dim audiolen(9) As String
        Dim sub_(9) As Integer
        ' Split cuts at every "=", so myline(1) is only the text between the first and second "=".
        ' The same holds for every key read below. For "x=a=b", the value is "a".
        myline = Split(array(0), "=")
        mymode = myline(1)

        ' The mode must be one of the three film kinds. Any other first line shows an error and
        ' closes the form without starting anything.
        If mymode = "2dfilm" Or mymode = "2d4kfilm" Or mymode = "3dfilm" Then
            i = 1
            ' Scanning stops at the first empty line. Unread slots of array are Nothing, which VB
            ' string comparison treats as equal to "", so the end of the read lines also ends the
            ' loop.
            Do While array(i) <> ""
                myline = Split(array(i), "=")
                ' Unknown keys are ignored. If a key appears more than once, the last occurrence
                ' wins. A "reelcount" line reached here overwrites the value read from index 63 or 72.
                Select Case myline(0)
                    Case "threads"
                        ' Converted implicitly from text. A non-numeric value keeps threads at 0,
                        ' which then fails the Main.threads comparison below.
                        threads = myline(1)
                    Case "dcp_dst"
                        dcp_dst = myline(1)
                    Case "picl_src"
                        picl_src = myline(1)
                    Case "picl_src2"
                        picl_src2 = myline(1)
                    Case "picl_src3"
                        picl_src3 = myline(1)
                    Case "picl_src4"
                        picl_src4 = myline(1)
                    Case "picl_src5"
                        picl_src5 = myline(1)
                    Case "picl_src6"
                        picl_src6 = myline(1)
                    Case "picl_src7"
                        picl_src7 = myline(1)
                    Case "picl_src8"
                        picl_src8 = myline(1)
                    Case "picl_src9"
                        picl_src9 = myline(1)
                    Case "picr_src"
                        picr_src = myline(1)
                    Case "picr_src2"
                        picr_src2 = myline(1)
                    Case "picr_src3"
                        picr_src3 = myline(1)
                    Case "picr_src4"
                        picr_src4 = myline(1)
                    Case "picr_src5"
                        picr_src5 = myline(1)
                    Case "picr_src6"
                        picr_src6 = myline(1)
                    Case "picr_src7"
                        picr_src7 = myline(1)
                    Case "picr_src8"
                        picr_src8 = myline(1)
                    Case "picr_src9"
                        picr_src9 = myline(1)
                    Case "film_name"
                        film_name = myline(1)
                    Case "film_bem"
                        film_bem = myline(1)
                    Case "kind"
                        kind = myline(1)
                    Case "film_erst"
                        film_erst = myline(1)
                    Case "filmdateiname"
                        filmdateiname = myline(1)
                    Case "reeltimecode_video1"
                        reeltimecode_video(1) = myline(1)
                    Case "reeltimecode_video2"
                        reeltimecode_video(2) = myline(1)
                    Case "reeltimecode_video3"
                        reeltimecode_video(3) = myline(1)
                    Case "reeltimecode_video4"
                        reeltimecode_video(4) = myline(1)
                    Case "reeltimecode_video5"
                        reeltimecode_video(5) = myline(1)
                    Case "reeltimecode_video6"
                        reeltimecode_video(6) = myline(1)
                    Case "reeltimecode_video7"
                        reeltimecode_video(7) = myline(1)
                    Case "reeltimecode_video8"
                        reeltimecode_video(8) = myline(1)
                    Case "reeltimecode_video9"
                        reeltimecode_video(9) = myline(1)
                    Case "reeltimecode_audio1"
                        reeltimecode_audio(1) = myline(1)
                    Case "reeltimecode_audio2"
                        reeltimecode_audio(2) = myline(1)
                    Case "reeltimecode_audio3"
                        reeltimecode_audio(3) = myline(1)
                    Case "reeltimecode_audio4"
                        reeltimecode_audio(4) = myline(1)
                    Case "reeltimecode_audio5"
                        reeltimecode_audio(5) = myline(1)
                    Case "reeltimecode_audio6"
                        reeltimecode_audio(6) = myline(1)
                    Case "reeltimecode_audio7"
                        reeltimecode_audio(7) = myline(1)
                    Case "reeltimecode_audio8"
                        reeltimecode_audio(8) = myline(1)
                    Case "reeltimecode_audio9"
                        reeltimecode_audio(9) = myline(1)
                    Case "framerate"
                        framerate = myline(1)
                    Case "sub1"
                        ' sub_ is Integer, unlike the other per-reel arrays, so each subN value is
                        ' converted from text on assignment.
                        sub_(1) = myline(1)
                    Case "sub2"
                        sub_(2) = myline(1)
                    Case "sub3"
                        sub_(3) = myline(1)
                    Case "sub4"
                        sub_(4) = myline(1)
                    Case "sub5"
                        sub_(5) = myline(1)
                    Case "sub6"
                        sub_(6) = myline(1)
                    Case "sub7"
                        sub_(7) = myline(1)
                    Case "sub8"
                        sub_(8) = myline(1)
                    Case "sub9"
                        sub_(9) = myline(1)
                    Case "enc_key"
                        enckey = myline(1)
                    Case "filetype1"
                        filetype(1) = myline(1)
                    Case "filetype2"
                        filetype(2) = myline(1)
                    Case "filetype3"
                        filetype(3) = myline(1)
                    Case "filetype4"
                        filetype(4) = myline(1)
                    Case "filetype5"
                        filetype(5) = myline(1)
                    Case "filetype6"
                        filetype(6) = myline(1)
                    Case "filetype7"
                        filetype(7) = myline(1)
                    Case "filetype8"
                        filetype(8) = myline(1)
                    Case "filetype9"
                        filetype(9) = myline(1)
                    Case "audiolen1"
                        audiolen(1) = myline(1)
                    Case "audiolen2"
                        audiolen(2) = myline(1)
                    Case "audiolen3"
                        audiolen(3) = myline(1)
                    Case "audiolen4"
                        audiolen(4) = myline(1)
                    Case "audiolen5"
                        audiolen(5) = myline(1)
                    Case "audiolen6"
                        audiolen(6) = myline(1)
                    Case "audiolen7"
                        audiolen(7) = myline(1)
                    Case "audiolen8"
                        audiolen(8) = myline(1)
                    Case "audiolen9"
                        audiolen(9) = myline(1)
                    Case "reelcount"
                        reelcount = myline(1)
                End Select
                i += 1
            Loop
            If mymode = "2dfilm" Then
                ' The job resumes only when the thread count stored in the file equals the current
                ' Main.threads setting. Otherwise message 41 is shown and the form stays open.
                If threads <> Main.threads Then
                    MsgBox(Main.getmsg(41, ""))
                    Exit Sub
                Else
                    ' The 2D forms get only the left picture sources. The arrays are passed as
                    ' references to the locals filled above. The recovery form closes once the
                    ' call returns.
                    _2dfilm.remotestart(dcp_dst, picl_src, picl_src2, picl_src3, picl_src4, picl_src5, picl_src6, picl_src7, picl_src8, picl_src9, film_name, film_bem, kind, film_erst, filmdateiname, _
                                            reeltimecode_video, reeltimecode_audio, sub_, framerate, enckey, filetype, audiolen, reelcount)
                    Me.Close()
                End If
            End If
            If mymode = "2d4kfilm" Then
                If threads <> Main.threads Then
                    MsgBox(Main.getmsg(41, ""))
                    Exit Sub
                Else
                    _2d4kfilm.remotestart(dcp_dst, picl_src, picl_src2, picl_src3, picl_src4, picl_src5, picl_src6, picl_src7, picl_src8, picl_src9, film_name, film_bem, kind, film_erst, filmdateiname, _
                                         reeltimecode_video, reeltimecode_audio, sub_, framerate, enckey, filetype, audiolen, reelcount)
                    Me.Close()
                End If
            End If
            If mymode = "3dfilm" Then
                If threads <> Main.threads Then
                    MsgBox(Main.getmsg(41, ""))
                Else
                    ' Only the 3D form also takes the nine right-eye sources picr_src to
                    ' picr_src9. On a thread mismatch this branch shows message 41 and simply
                    ' falls to the end, which matches the Exit Sub of the other two modes.
                    _3dfilm.remotestart(dcp_dst, picl_src, picl_src2, picl_src3, picl_src4, picl_src5, picl_src6, picl_src7, picl_src8, picl_src9, picr_src, picr_src2, picr_src3, picr_src4, picr_src5, picr_src6, picr_src7, picr_src8, picr_src9, film_name, film_bem, kind, film_erst, filmdateiname, _
                                         reeltimecode_video, reeltimecode_audio, sub_, framerate, enckey, filetype, audiolen, reelcount)
                    Me.Close()
                End If
            End If
        Else
            ' Reached when the first line names no known mode.
            MsgBox("Fehler in Recovery Datei!")
            Me.Close()
        End If

    End Sub

    Private Sub recovery_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Restores the position that recovery_FormClosing stored in settings.
        Me.Location = My.Settings.recoveryPosition
        ' With dcp_sign equal to 1, the form stays open only if check_database returns 0 and
        ' Main.checkchain also returns 0. In every other case message 67 is shown and Close is
        ' called.
        If Main.dcp_sign = 1 Then
            If dbhandler.check_database() = 0 Then
                If Main.checkchain() <> 0 Then
                    MsgBox(Main.getmsg(67, ""))
                    Me.Close()

                End If
            Else
                MsgBox(Main.getmsg(67, ""))
                Me.Close()
            End If
        End If
        ' Main.language is 1-based here. A value of 0 keeps the designer texts, and 2 selects
        ' ChildNodes(1) of the XML root.
        If Main.language > 0 Then
            ChangeLanguage(Main.language - 1)
        End If
    End Sub
    ''' <summary>
    ''' Loads dcpclanguage.xml from the program folder and walks the child elements of the language
    ''' node at index lang. An element whose name equals a control's Name sets that control's Text.
    ''' An element whose name equals the form's Name sets the window caption.
    ''' </summary>
    Private Sub ChangeLanguage(lang As Integer)
        Dim xml As New Xml.XmlDocument
        xml.Load(Application.StartupPath & "\dcpclanguage.xml")
        Dim ctrl As Control
        ' The file is loaded again on every call, and a lang index beyond the root's children
        ' raises an exception.
        For i As Integer = 0 To xml.DocumentElement.ChildNodes(lang).ChildNodes.Count - 1
            ' Me.Controls holds only the form's direct children, so controls placed inside
            ' containers keep their texts.
            For Each ctrl In Me.Controls
                If ctrl.Name = xml.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    ctrl.Text = xml.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            If xml.DocumentElement.ChildNodes(lang).ChildNodes(i).Name = Me.Name Then
                Me.Text = xml.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
            End If

        Next
    End Sub

    ''' <summary>
    ''' Saves the window position for the next recovery_Load. A failure while saving is only written
    ''' to the trace output and does not stop the form from closing.
    ''' </summary>
    Private Sub recovery_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            My.Settings.recoveryPosition = Me.Location
            My.Settings.Save()
        Catch ex As Exception
            Trace.WriteLine("Fehler: Wo: " & ex.StackTrace & " Was: " & ex.Message)
        End Try
    End Sub
End Class
