' Restricts three reel text boxes to digit keystrokes, and rewrites the name and destination
' fields through Main helpers whenever their text changes. remotestart resumes an interrupted
' build: it picks the highest-numbered reel progress file under the destination's DCP folder and
' reads per-thread start points and counters. It then refills the form's fields and the rcv_
' fields, and hands a packed string array to maincontrolproc on a background thread. The progress
' files must already exist, and Main.threads decides how many per-thread files are read and how
' many array slots are filled.
Partial Public Class _2dfilm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lets only the digits 0 to 9 and Backspace through, because Keys.Back has the same code as
    ''' the backspace character. And binds tighter than Or, so the test reads as (digit range) Or
    ''' backspace.
    ''' </summary>
    Private Sub pic_duration9_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_duration9.KeyPress
        Dim nummer As Integer
        nummer = Asc(e.KeyChar)

        If nummer >= Asc("0") And nummer <= Asc("9") Or nummer = Keys.Back Then
            'OK
        Else
            ' Marking the key as handled discards the character, so it never reaches the text box.
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Applies the same digit-or-Backspace filter as the handler above, here for the sound start
    ''' field.
    ''' </summary>
    Private Sub snd_start9_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_start9.KeyPress
        Dim nummer As Integer
        nummer = Asc(e.KeyChar)

        If nummer >= Asc("0") And nummer <= Asc("9") Or nummer = Keys.Back Then
            'OK
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Applies the same digit-or-Backspace filter, here for the sound duration field.
    ''' </summary>
    Private Sub snd_duration9_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_duration9.KeyPress
        Dim nummer As Integer
        nummer = Asc(e.KeyChar)

        If nummer >= Asc("0") And nummer <= Asc("9") Or nummer = Keys.Back Then
            'OK
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Writing Text inside its own TextChanged handler re-enters this handler whenever the text
    ''' really changes. The loop settles once the helper returns its input unchanged.
    ''' </summary>
    Private Sub film_name_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles film_name.TextChanged
        film_name.Text = Main.SonderzeichenEntfernen(film_name.Text)
    End Sub

    Private Sub film_bem_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        film_bem.Text = Main.SonderzeichenEntfernen(film_bem.Text)
    End Sub

    Private Sub film_erst_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles film_erst.TextChanged
        film_erst.Text = Main.SonderzeichenEntfernen(film_erst.Text)
    End Sub

    ''' <summary>
    ''' The destination path goes through Main.spaceEntfernen, not the helper that the name fields
    ''' use.
    ''' </summary>
    Private Sub dcp_dst_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dcp_dst.TextChanged
        dcp_dst.Text = Main.spaceEntfernen(dcp_dst.Text)
    End Sub

    ''' <summary>
    ''' Resumes a build from the progress files under &lt;rdcp_dst&gt;\DCP. It restores the form
    ''' fields from the arguments and hands the resume state to maincontrolproc on a background thread. The
    ''' timecode arrays are indexed 1 to 9, so they need at least 10 elements.
    ''' </summary>
    Public Sub remotestart(ByVal rdcp_dst As String, ByVal rpicl_src As String, ByVal rpicl_src2 As String, ByVal rpicl_src3 As String, ByVal rpicl_src4 As String, ByVal rpicl_src5 As String, ByVal rpicl_src6 As String, ByVal rpicl_src7 As String, ByVal rpicl_src8 As String, ByVal rpicl_src9 As String, ByVal rfilm_name As String, ByVal rfilm_bem As String, ByVal rkind As String, ByVal rfilm_erst As String, ByVal rfilmdateiname As String, ByVal rreeltimecode_video() As String, ByVal rreeltimecode_audio() As String, ByVal rsub() As Integer, ByVal rframerate As Integer, ByVal renc_key As String, ByVal rfiletype() As String, ByVal raudiolen() As String, ByVal rreelcount As Integer)
        ' The form is shown but disabled, so the user sees it while it ignores input during the
        ' resumed run.
        Me.Show()
        Me.Enabled = False
        ' The checks run in ascending order, so the last existing file wins. With proc_reel_1 to
        ' proc_reel_3 present, proc_reel ends at 3. If none exists, it stays 0 and the open below
        ' looks for proc_reel_0.txt.
        Dim proc_reel As Integer = 0
        If System.IO.File.Exists(rdcp_dst & "\DCP\proc_reel_1.txt") Then
            proc_reel = 1
        End If
        If System.IO.File.Exists(rdcp_dst & "\DCP\proc_reel_2.txt") Then
            proc_reel = 2
        End If
        If System.IO.File.Exists(rdcp_dst & "\DCP\proc_reel_3.txt") Then
            proc_reel = 3
        End If
        If System.IO.File.Exists(rdcp_dst & "\DCP\proc_reel_4.txt") Then
            proc_reel = 4
        End If
        If System.IO.File.Exists(rdcp_dst & "\DCP\proc_reel_5.txt") Then
            proc_reel = 5
        End If
        If System.IO.File.Exists(rdcp_dst & "\DCP\proc_reel_6.txt") Then
            proc_reel = 6
        End If
        If System.IO.File.Exists(rdcp_dst & "\DCP\proc_reel_7.txt") Then
            proc_reel = 7
        End If
        If System.IO.File.Exists(rdcp_dst & "\DCP\proc_reel_8.txt") Then
            proc_reel = 8
        End If
        If System.IO.File.Exists(rdcp_dst & "\DCP\proc_reel_9.txt") Then
            proc_reel = 9
        End If


        ' Indices 0 to 16 exist. Keys thr1 to thr16 fill slots 1 to 16, and slot 0 is left at
        ' zero.
        Dim startpoint(16) As Integer

        Dim start_reader As IO.StreamReader = System.IO.File.OpenText(rdcp_dst & "\DCP\proc_reel_" & proc_reel & ".txt")
        Try
        ' Each line is split at "=" into a key and a value. For example, "thr3=1200" sets
        ' startpoint(3) to 1200 through implicit string-to-integer conversion. Lines with any
        ' other key are skipped without touching help_array(1).
        Do Until start_reader.Peek = -1
            Dim help_array() As String = Split(start_reader.ReadLine, "=")
            Select Case help_array(0)
                Case "thr1"
                    startpoint(1) = help_array(1)
                Case "thr2"
                    startpoint(2) = help_array(1)
                Case "thr3"
                    startpoint(3) = help_array(1)
                Case "thr4"
                    startpoint(4) = help_array(1)
                Case "thr5"
                    startpoint(5) = help_array(1)
                Case "thr6"
                    startpoint(6) = help_array(1)
                Case "thr7"
                    startpoint(7) = help_array(1)
                Case "thr8"
                    startpoint(8) = help_array(1)
                Case "thr9"
                    startpoint(9) = help_array(1)
                Case "thr10"
                    startpoint(10) = help_array(1)
                Case "thr11"
                    startpoint(11) = help_array(1)
                Case "thr12"
                    startpoint(12) = help_array(1)
                Case "thr13"
                    startpoint(13) = help_array(1)
                Case "thr14"
                    startpoint(14) = help_array(1)
                Case "thr15"
                    startpoint(15) = help_array(1)
                Case "thr16"
                    startpoint(16) = help_array(1)
            End Select
        Loop
        Finally
            ' Closing in Finally releases the file even when a value fails to convert to Integer.
            start_reader.Close()
        End Try

        ' Each thread i from 1 to Main.threads gets one counter, read as the text after "=" on the
        ' first line of proc_thr_i.txt. Main.threads must stay at or below 16 to fit these arrays
        ' and the parameters array below.
        Dim restzaehler(16) As Integer
        Dim i = 1
        Do Until i > Main.threads
            start_reader = System.IO.File.OpenText(rdcp_dst & "\DCP\proc_thr_" & i & ".txt")
            Try
                Dim help_array() As String = Split(start_reader.ReadLine, "=")
                restzaehler(i) = help_array(1)
            Finally
                start_reader.Close()
            End Try
            i = i + 1
        Loop


        ' Assigning dcp_dst, film_name and film_erst fires their TextChanged handlers above, so
        ' the restored values pass through the Main helpers again.
        dcp_dst.Text = rdcp_dst
        film_bem.Text = rfilm_bem
        film_name.Text = rfilm_name
        film_erst.Text = rfilm_erst
        kind.Text = rkind
        ' The Integer frame rate becomes text through implicit conversion.
        framerate.Text = rframerate
        pic_src.Text = rpicl_src
        pic_src2.Text = rpicl_src2
        pic_src3.Text = rpicl_src3
        pic_src4.Text = rpicl_src4
        pic_src5.Text = rpicl_src5
        pic_src6.Text = rpicl_src6
        pic_src7.Text = rpicl_src7
        pic_src8.Text = rpicl_src8
        pic_src9.Text = rpicl_src9

        ' The encryption key is restored only when Main.professional is 1 and Main.feature(1) is
        ' "1". A non-empty key also ticks enc_aktiv.
        If Main.professional = 1 And Main.feature(1) = "1" Then
            enc_key.Text = renc_key
            If renc_key <> "" Then enc_aktiv.Checked = True
        End If

        ' Each entry of rreeltimecode_video is "start|duration", read for indices 1 to 9, and
        ' element 0 is ignored. A start of 1000000 leaves that reel's fields as they are. For
        ' example, "240|5000" sets start 240 and duration 5000, while "1000000|0" changes nothing.
        ' Any other entry must contain "|", or reading timecodes(1) fails.
        i = 1
        Do Until i > 9
            Dim timecodes() As String = Split(rreeltimecode_video(i), "|")

            Select Case i
                Case 1
                    If timecodes(0) <> 1000000 Then
                        pic_start.Text = timecodes(0)
                        pic_duration.Text = timecodes(1)
                    End If
                Case 2
                    If timecodes(0) <> 1000000 Then
                        pic_start2.Text = timecodes(0)
                        pic_duration2.Text = timecodes(1)
                    End If
                Case 3
                    If timecodes(0) <> 1000000 Then
                        pic_start3.Text = timecodes(0)
                        pic_duration3.Text = timecodes(1)
                    End If
                Case 4
                    If timecodes(0) <> 1000000 Then
                        pic_start4.Text = timecodes(0)
                        pic_duration4.Text = timecodes(1)
                    End If
                Case 5
                    If timecodes(0) <> 1000000 Then
                        pic_start5.Text = timecodes(0)
                        pic_duration5.Text = timecodes(1)
                    End If
                Case 6
                    If timecodes(0) <> 1000000 Then
                        pic_start6.Text = timecodes(0)
                        pic_duration6.Text = timecodes(1)
                    End If
                Case 7
                    If timecodes(0) <> 1000000 Then
                        pic_start7.Text = timecodes(0)
                        pic_duration7.Text = timecodes(1)
                    End If
                Case 8
                    If timecodes(0) <> 1000000 Then
                        pic_start8.Text = timecodes(0)
                        pic_duration8.Text = timecodes(1)
                    End If
                Case 9
                    If timecodes(0) <> 1000000 Then
                        pic_start9.Text = timecodes(0)
                        pic_duration9.Text = timecodes(1)
                    End If
            End Select
            i += 1
        Loop
        ' The audio timecodes follow the same "start|duration" format and use the same 1000000
        ' skip value, filling the snd_ fields for reels 1 to 9.
        i = 1
        Do Until i > 9
            Dim timecodes() As String = Split(rreeltimecode_audio(i), "|")

            Select Case i
                Case 1
                    If timecodes(0) <> 1000000 Then
                        snd_start.Text = timecodes(0)
                        snd_duration.Text = timecodes(1)
                    End If
                Case 2
                    If timecodes(0) <> 1000000 Then
                        snd_start2.Text = timecodes(0)
                        snd_duration2.Text = timecodes(1)
                    End If
                Case 3
                    If timecodes(0) <> 1000000 Then
                        snd_start3.Text = timecodes(0)
                        snd_duration3.Text = timecodes(1)
                    End If
                Case 4
                    If timecodes(0) <> 1000000 Then
                        snd_start4.Text = timecodes(0)
                        snd_duration4.Text = timecodes(1)
                    End If
                Case 5
                    If timecodes(0) <> 1000000 Then
                        snd_start5.Text = timecodes(0)
                        snd_duration5.Text = timecodes(1)
                    End If
                Case 6
                    If timecodes(0) <> 1000000 Then
                        snd_start6.Text = timecodes(0)
                        snd_duration6.Text = timecodes(1)
                    End If
                Case 7
                    If timecodes(0) <> 1000000 Then
                        snd_start7.Text = timecodes(0)
                        snd_duration7.Text = timecodes(1)
                    End If
                Case 8
                    If timecodes(0) <> 1000000 Then
                        snd_start8.Text = timecodes(0)
                        snd_duration8.Text = timecodes(1)
                    End If
                Case 9
                    If timecodes(0) <> 1000000 Then
                        snd_start9.Text = timecodes(0)
                        snd_duration9.Text = timecodes(1)
                    End If
            End Select
            i += 1
        Loop

        ' Arrays are reference types, so these fields point at the caller's arrays, and later
        ' changes on either side are seen by both.
        rcv_subs = rsub
        rcv_filetype = rfiletype
        rcv_audiolen = raudiolen
        rcv_reelcount = rreelcount
        rcv_reeltimecode_audio = rreeltimecode_audio
        rcv_reeltimecode_video = rreeltimecode_video

        ' A reel counts as active exactly when its picture source path is non-empty. Slots 1 to 9
        ' are each set explicitly to True or False.
        If rpicl_src <> "" Then
            rcv_reelaktiv(1) = True
        Else
            rcv_reelaktiv(1) = False
        End If
        If rpicl_src2 <> "" Then
            rcv_reelaktiv(2) = True
        Else
            rcv_reelaktiv(2) = False
        End If
        If rpicl_src3 <> "" Then
            rcv_reelaktiv(3) = True
        Else
            rcv_reelaktiv(3) = False
        End If
        If rpicl_src4 <> "" Then
            rcv_reelaktiv(4) = True
        Else
            rcv_reelaktiv(4) = False
        End If
        If rpicl_src5 <> "" Then
            rcv_reelaktiv(5) = True
        Else
            rcv_reelaktiv(5) = False
        End If
        If rpicl_src6 <> "" Then
            rcv_reelaktiv(6) = True
        Else
            rcv_reelaktiv(6) = False
        End If
        If rpicl_src7 <> "" Then
            rcv_reelaktiv(7) = True
        Else
            rcv_reelaktiv(7) = False
        End If
        If rpicl_src8 <> "" Then
            rcv_reelaktiv(8) = True
        Else
            rcv_reelaktiv(8) = False
        End If
        If rpicl_src9 <> "" Then
            rcv_reelaktiv(9) = True
        Else
            rcv_reelaktiv(9) = False
        End If

        ' The layout is: slot 0 holds "1", slot 1 the film file name, slot 2 the resumed reel, and
        ' slots 3 to 2+Main.threads hold "counter|startpoint" per thread. For example, thread 2
        ' with counter 40 and start 1200 gives parameters(4) = "40|1200". Slots beyond the thread
        ' count stay Nothing.
        Dim parameters(18) As String
        parameters(0) = 1
        parameters(1) = rfilmdateiname
        parameters(2) = proc_reel

        i = 1
        Do Until i > Main.threads
            ' The thread's counter comes first and its start point second, joined by "|", so the
            ' receiver must split in that order.
            parameters(i + 2) = restzaehler(i) & "|" & startpoint(i)
            i = i + 1
        Loop

        ' A background thread does not keep the process alive once the foreground threads end.
        ' Start passes the array as maincontrolproc's single Object argument.
        maincontrol = New Threading.Thread(AddressOf Me.maincontrolproc)
        maincontrol.IsBackground = True
        maincontrol.Start(parameters)
    End Sub
End Class
