' Lets some number boxes accept only digits and backspace, and passes the film text fields and the
' destination path through cleanup helpers on Main. It also resumes an interrupted job in
' remotestart. That method shows the form disabled and reads progress files under the
' destination's DCP folder to get the reel in progress, plus each worker's saved start position
' and remaining count. It fills the form controls from its arguments and keeps the arrays in rcv_
' fields. It then starts maincontrolproc on a background thread with a packed parameter array. The
' reel file and one proc_thr file per worker, 1 to Main.threads, must exist before the call.
Imports System.Threading
Imports ImageMagick

Partial Public Class _2d4kfilm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lets through only the digits 0 to 9 (codes 48 to 57) and backspace (code 8). Any other
    ''' character is marked handled, so the text box never receives it.
    ''' </summary>
    Private Sub pic_start9_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_start9.KeyPress
        Dim KeyAscii As Integer
        KeyAscii = Asc(e.KeyChar)
        If (KeyAscii >= 48 And KeyAscii <= 57) Then
        Else
            If (KeyAscii = 8) Then
            Else
                e.Handled = True
            End If
        End If

    End Sub
    ''' <summary>
    ''' Same digit-and-backspace filter as pic_start9, applied to pic_duration9.
    ''' </summary>
    Private Sub pic_duration9_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_duration9.KeyPress
        Dim KeyAscii As Integer
        KeyAscii = Asc(e.KeyChar)
        If (KeyAscii >= 48 And KeyAscii <= 57) Then
        Else
            If (KeyAscii = 8) Then
            Else
                e.Handled = True
            End If
        End If

    End Sub
    ''' <summary>
    ''' Same digit-and-backspace filter, applied to snd_start9.
    ''' </summary>
    Private Sub snd_start9_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_start9.KeyPress
        Dim KeyAscii As Integer
        KeyAscii = Asc(e.KeyChar)
        If (KeyAscii >= 48 And KeyAscii <= 57) Then
        Else
            If (KeyAscii = 8) Then
            Else
                e.Handled = True
            End If
        End If

    End Sub
    ''' <summary>
    ''' Same digit-and-backspace filter, applied to snd_duration9.
    ''' </summary>
    Private Sub snd_duration9_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_duration9.KeyPress
        Dim KeyAscii As Integer
        KeyAscii = Asc(e.KeyChar)
        If (KeyAscii >= 48 And KeyAscii <= 57) Then
        Else
            If (KeyAscii = 8) Then
            Else
                e.Handled = True
            End If
        End If

    End Sub
    Private Sub film_name_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles film_name.TextChanged

        ' Writing Text from inside its own TextChanged handler raises the event again when the
        ' cleaned text differs. The helper then runs once more on its own result, and the loop
        ' ends when the text no longer changes.
        film_name.Text = Main.SonderzeichenEntfernen(film_name.Text)
    End Sub

    Private Sub film_bem_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Same write-back cleanup as film_name, applied to film_bem.
        film_bem.Text = Main.SonderzeichenEntfernen(film_bem.Text)

    End Sub

    Private Sub film_erst_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles film_erst.TextChanged

        ' Same write-back cleanup, applied to film_erst.
        film_erst.Text = Main.SonderzeichenEntfernen(film_erst.Text)

    End Sub
    Private Sub dcp_dst_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dcp_dst.TextChanged

        ' The destination path goes through Main.spaceEntfernen, not the special-character helper
        ' used for the text fields. This value is later joined into the paths of the progress
        ' files.
        dcp_dst.Text = Main.spaceEntfernen(dcp_dst.Text)

    End Sub

    ''' <summary>
    ''' Resumes a job from the progress files in rdcp_dst\DCP and the values passed in.
    ''' rreeltimecode_video and rreeltimecode_audio are read at indexes 1 to 9, so each needs at
    ''' least ten elements. A missing progress file or a non-numeric value after "=" ends the method
    ''' with an exception.
    ''' </summary>
    Public Sub remotestart(ByVal rdcp_dst As String, ByVal rpicl_src As String, ByVal rpicl_src2 As String, ByVal rpicl_src3 As String, ByVal rpicl_src4 As String, ByVal rpicl_src5 As String, ByVal rpicl_src6 As String, ByVal rpicl_src7 As String, ByVal rpicl_src8 As String, ByVal rpicl_src9 As String, ByVal rfilm_name As String, ByVal rfilm_bem As String, ByVal rkind As String, ByVal rfilm_erst As String, ByVal rfilmdateiname As String, ByVal rreeltimecode_video() As String, ByVal rreeltimecode_audio() As String, ByVal rsub() As Integer, ByVal rframerate As Integer, ByVal renc_key As String, ByVal rfiletype() As String, ByVal raudiolen() As String, ByVal rreelcount As Integer)

        Me.Show()
        ' The form is visible but disabled, so its fields cannot be edited while the resumed job
        ' runs.
        Me.Enabled = False


        ' auslesen proc_reel
        Dim reel_nr As Integer = 0
        ' The checks run from 1 to 9, and each hit overwrites reel_nr, so it ends as the highest
        ' reel that has a progress file. For example, files for reels 1 and 3 give 3. If none
        ' exists, reel_nr stays 0.
        If System.IO.File.Exists(rdcp_dst & "\DCP\proc_reel_1.txt") Then
            reel_nr = 1
        End If
        If System.IO.File.Exists(rdcp_dst & "\DCP\proc_reel_2.txt") Then
            reel_nr = 2
        End If
        If System.IO.File.Exists(rdcp_dst & "\DCP\proc_reel_3.txt") Then
            reel_nr = 3
        End If
        If System.IO.File.Exists(rdcp_dst & "\DCP\proc_reel_4.txt") Then
            reel_nr = 4
        End If
        If System.IO.File.Exists(rdcp_dst & "\DCP\proc_reel_5.txt") Then
            reel_nr = 5
        End If
        If System.IO.File.Exists(rdcp_dst & "\DCP\proc_reel_6.txt") Then
            reel_nr = 6
        End If
        If System.IO.File.Exists(rdcp_dst & "\DCP\proc_reel_7.txt") Then
            reel_nr = 7
        End If
        If System.IO.File.Exists(rdcp_dst & "\DCP\proc_reel_8.txt") Then
            reel_nr = 8
        End If
        If System.IO.File.Exists(rdcp_dst & "\DCP\proc_reel_9.txt") Then
            reel_nr = 9
        End If

        ' Slots 1 to 16 hold one saved start position per worker, and slot 0 stays unused.
        Dim startpoint(16) As Integer

        Dim rd_reel As System.IO.StreamReader
        ' Each line has the form key=value. Only keys thr1 to thr16 fill a slot, and any other key
        ' falls through the Select Case untouched. A key that appears twice keeps the last value
        ' read.
        rd_reel = System.IO.File.OpenText(rdcp_dst & "\DCP\proc_reel_" & reel_nr & ".txt")
        Try
        While rd_reel.Peek <> -1
            Dim arr_reel() As String
            arr_reel = Split(rd_reel.ReadLine, "=")
            Select Case arr_reel(0)
                Case "thr1"
                    startpoint(1) = CInt(arr_reel(1))
                Case "thr2"
                    startpoint(2) = CInt(arr_reel(1))
                Case "thr3"
                    startpoint(3) = CInt(arr_reel(1))
                Case "thr4"
                    startpoint(4) = CInt(arr_reel(1))
                Case "thr5"
                    startpoint(5) = CInt(arr_reel(1))
                Case "thr6"
                    startpoint(6) = CInt(arr_reel(1))
                Case "thr7"
                    startpoint(7) = CInt(arr_reel(1))
                Case "thr8"
                    startpoint(8) = CInt(arr_reel(1))
                Case "thr9"
                    startpoint(9) = CInt(arr_reel(1))
                Case "thr10"
                    startpoint(10) = CInt(arr_reel(1))
                Case "thr11"
                    startpoint(11) = CInt(arr_reel(1))
                Case "thr12"
                    startpoint(12) = CInt(arr_reel(1))
                Case "thr13"
                    startpoint(13) = CInt(arr_reel(1))
                Case "thr14"
                    startpoint(14) = CInt(arr_reel(1))
                Case "thr15"
                    startpoint(15) = CInt(arr_reel(1))
                Case "thr16"
                    startpoint(16) = CInt(arr_reel(1))

            End Select


        End While



        Finally
            ' The Finally block closes the reader even when CInt throws on a malformed value.
            rd_reel.Close()
        End Try

        ' Holds one remaining count per worker, indexed like startpoint, with slot 0 unused.
        Dim restzaehler(16) As Integer


        Dim aind As Integer = 1
        ' Main.threads sets how many worker files are opened. Only the first line of each file is
        ' read, and the part after "=" is converted; for example, "x=250" stores 250.
        While aind <= Main.threads

            rd_reel = System.IO.File.OpenText(rdcp_dst & "\DCP\proc_thr_" & aind & ".txt")
            Try
                Dim arr_reel() As String
                arr_reel = Split(rd_reel.ReadLine, "=")

                restzaehler(aind) = CInt(arr_reel(1))

            Finally
                rd_reel.Close()
            End Try
            aind = aind + 1
        End While


        dcp_dst.Text = rdcp_dst
        film_bem.Text = rfilm_bem
        film_name.Text = rfilm_name
        film_erst.Text = rfilm_erst
        kind.Text = rkind
        ' framerate is an Integer, so assigning it to Text converts it implicitly to its decimal
        ' string.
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
        ' The key is restored only when Main.professional is 1 and Main.feature(1) is "1". A
        ' non-empty key also ticks enc_aktiv.
        If Main.professional = 1 And Main.feature(1) = "1" Then
            enc_key.Text = renc_key
            If renc_key <> "" Then enc_aktiv.Checked = True
        End If
        'reeltimecode=start|dauer

        aind = 1
        ' Index 0 of the array is skipped. Each entry splits into start and duration. A start of
        ' 1000000 leaves that reel's boxes with their current text. For example, "1000000|0"
        ' changes nothing, while "240|1440" puts 240 into pic_start and 1440 into pic_duration.
        While aind <= 9
            Dim arr_reel() As String
            arr_reel = Split(rreeltimecode_video(aind), "|")

            Select Case aind
                Case 1
                    ' Comparing the string with a number converts arr_reel(0) to a number first,
                    ' so a start that is not numeric throws here.
                    If arr_reel(0) <> 1000000 Then
                        pic_start.Text = arr_reel(0)
                        pic_duration.Text = arr_reel(1)

                    End If

                Case 2
                    If arr_reel(0) <> 1000000 Then
                        pic_start2.Text = arr_reel(0)
                        pic_duration2.Text = arr_reel(1)

                    End If
                Case 3
                    If arr_reel(0) <> 1000000 Then
                        pic_start3.Text = arr_reel(0)
                        pic_duration3.Text = arr_reel(1)

                    End If
                Case 4
                    If arr_reel(0) <> 1000000 Then
                        pic_start4.Text = arr_reel(0)
                        pic_duration4.Text = arr_reel(1)

                    End If
                Case 5
                    If arr_reel(0) <> 1000000 Then
                        pic_start5.Text = arr_reel(0)
                        pic_duration5.Text = arr_reel(1)

                    End If
                Case 6
                    If arr_reel(0) <> 1000000 Then
                        pic_start6.Text = arr_reel(0)
                        pic_duration6.Text = arr_reel(1)

                    End If
                Case 7
                    If arr_reel(0) <> 1000000 Then
                        pic_start7.Text = arr_reel(0)
                        pic_duration7.Text = arr_reel(1)

                    End If
                Case 8
                    If arr_reel(0) <> 1000000 Then
                        pic_start8.Text = arr_reel(0)
                        pic_duration8.Text = arr_reel(1)

                    End If
                Case 9
                    If arr_reel(0) <> 1000000 Then
                        pic_start9.Text = arr_reel(0)
                        pic_duration9.Text = arr_reel(1)

                    End If

            End Select
            aind = aind + 1
        End While

        aind = 1
        ' Same start|duration scheme and 1000000 marker as the video loop, filling the snd_ boxes
        ' from rreeltimecode_audio.
        While aind <= 9
            Dim arr_reel() As String
            arr_reel = Split(rreeltimecode_audio(aind), "|")

            Select Case aind
                Case 1
                    If arr_reel(0) <> 1000000 Then
                        snd_start.Text = arr_reel(0)
                        snd_duration.Text = arr_reel(1)

                    End If

                Case 2
                    If arr_reel(0) <> 1000000 Then
                        snd_start2.Text = arr_reel(0)
                        snd_duration2.Text = arr_reel(1)

                    End If
                Case 3
                    If arr_reel(0) <> 1000000 Then
                        snd_start3.Text = arr_reel(0)
                        snd_duration3.Text = arr_reel(1)

                    End If
                Case 4
                    If arr_reel(0) <> 1000000 Then
                        snd_start4.Text = arr_reel(0)
                        snd_duration4.Text = arr_reel(1)

                    End If
                Case 5
                    If arr_reel(0) <> 1000000 Then
                        snd_start5.Text = arr_reel(0)
                        snd_duration5.Text = arr_reel(1)

                    End If
                Case 6
                    If arr_reel(0) <> 1000000 Then
                        snd_start6.Text = arr_reel(0)
                        snd_duration6.Text = arr_reel(1)

                    End If
                Case 7
                    If arr_reel(0) <> 1000000 Then
                        snd_start7.Text = arr_reel(0)
                        snd_duration7.Text = arr_reel(1)

                    End If
                Case 8
                    If arr_reel(0) <> 1000000 Then
                        snd_start8.Text = arr_reel(0)
                        snd_duration8.Text = arr_reel(1)

                    End If
                Case 9
                    If arr_reel(0) <> 1000000 Then
                        snd_start9.Text = arr_reel(0)
                        snd_duration9.Text = arr_reel(1)

                    End If

            End Select
            aind = aind + 1
        End While
        ' Kept for maincontrolproc, which receives only param directly.
        rcv_subs = rsub
        ' These fields are read by maincontrolproc on the worker thread and are all set before
        ' that thread starts. Arrays are stored as references, so the caller and the worker share
        ' the same elements.
        rcv_filetype = rfiletype
        rcv_audiolen = raudiolen
        rcv_reelcount = rreelcount
        rcv_reeltimecode_audio = rreeltimecode_audio
        rcv_reeltimecode_video = rreeltimecode_video

        ' Reel n counts as active exactly when its picture source path is non-empty. Slots 1 to 9
        ' follow rpicl_src through rpicl_src9.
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
        ' Layout: param(0) holds "1", param(1) the film file name and param(2) the resumed reel
        ' number. From param(3) on, each slot holds one "remaining|start" pair per worker. With 16
        ' workers the last pair lands in param(18), the array's upper bound. Slots past
        ' Main.threads stay Nothing.
        Dim param(18) As String
        param(0) = 1
        param(1) = rfilmdateiname
        param(2) = reel_nr
        aind = 1

        While aind <= Main.threads
            ' Worker aind goes to slot aind + 2. For example, worker 1 with restzaehler 120 and
            ' startpoint 40 gives param(3) = "120|40".
            param(aind + 2) = restzaehler(aind) & "|" & startpoint(aind)

            aind = aind + 1
        End While
        maincontrol = New Thread(AddressOf maincontrolproc)
        ' As a background thread, maincontrol does not keep the process running once the
        ' foreground threads end.
        maincontrol.IsBackground = True
        ' Start passes the array as an Object, and maincontrolproc receives it as its single argument.
        maincontrol.Start(param)
    End Sub

End Class
