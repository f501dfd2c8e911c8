' Restricts the start and duration boxes for reels 5 to 9 to digits and backspace, cleans the
' name, creator and destination boxes as they change, and refills the form from a remote call.
' remotestart shows and disables the form and reads saved per-thread counters from text files in
' the DCP folder of the destination. It copies its arguments into the form controls and the shared
' rcv_* fields. It then packs the counters into a parameter array and starts maincontrolproc on a
' background thread held in maincontrol. The form fields must therefore be filled before that
' thread starts.
Imports System.Threading

Partial Public Class _3dfilm
    Inherits System.Windows.Forms.Form

	''' <summary>
	''' Filters typed characters only: codes 48 to 57 (the digits 0 to 9) fall through an empty
	''' branch and are accepted, code 8 (backspace) also leaves e.Handled False, and any other key
	''' is swallowed by setting e.Handled. For example, typing "a" is dropped and typing "7" is
	''' kept.
	''' </summary>
	Private Sub snd_duration5_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_duration5.KeyPress
		Select Case Asc(e.KeyChar)
			Case 48 To 57
			Case 8
				Exit Sub
			Case Else
				' Setting Handled to True stops the TextBox from inserting the character. The same
				' filter is repeated for every start and duration box below.
				e.Handled = True
		End Select
	End Sub

	''' <summary>
	''' Same digit-and-backspace filter, applied to the picture start box of reel 6.
	''' </summary>
	Private Sub pic_start6_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_start6.KeyPress
		Select Case Asc(e.KeyChar)
			Case 48 To 57
			Case 8
				Exit Sub
			Case Else
				e.Handled = True
		End Select
	End Sub

	Private Sub pic_duration6_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_duration6.KeyPress
		Select Case Asc(e.KeyChar)
			Case 48 To 57
			Case 8
				Exit Sub
			Case Else
				e.Handled = True
		End Select
	End Sub

	Private Sub snd_start6_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_start6.KeyPress
		Select Case Asc(e.KeyChar)
			Case 48 To 57
			Case 8
				Exit Sub
			Case Else
				e.Handled = True
		End Select
	End Sub

	Private Sub snd_duration6_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_duration6.KeyPress
		Select Case Asc(e.KeyChar)
			Case 48 To 57
			Case 8
				Exit Sub
			Case Else
				e.Handled = True
		End Select
	End Sub

	Private Sub pic_start7_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_start7.KeyPress
		Select Case Asc(e.KeyChar)
			Case 48 To 57
			Case 8
				Exit Sub
			Case Else
				e.Handled = True
		End Select
	End Sub

	Private Sub pic_duration7_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_duration7.KeyPress
		Select Case Asc(e.KeyChar)
			Case 48 To 57
			Case 8
				Exit Sub
			Case Else
				e.Handled = True
		End Select
	End Sub

	Private Sub snd_start7_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_start7.KeyPress
		Select Case Asc(e.KeyChar)
			Case 48 To 57
			Case 8
				Exit Sub
			Case Else
				e.Handled = True
		End Select
	End Sub

	Private Sub snd_duration7_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_duration7.KeyPress
		Select Case Asc(e.KeyChar)
			Case 48 To 57
			Case 8
				Exit Sub
			Case Else
				e.Handled = True
		End Select
	End Sub

	Private Sub pic_start8_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_start8.KeyPress
		Select Case Asc(e.KeyChar)
			Case 48 To 57
			Case 8
				Exit Sub
			Case Else
				e.Handled = True
		End Select
	End Sub

	Private Sub pic_duration8_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_duration8.KeyPress
		Select Case Asc(e.KeyChar)
			Case 48 To 57
			Case 8
				Exit Sub
			Case Else
				e.Handled = True
		End Select
	End Sub

	Private Sub snd_start8_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_start8.KeyPress
		Select Case Asc(e.KeyChar)
			Case 48 To 57
			Case 8
				Exit Sub
			Case Else
				e.Handled = True
		End Select
	End Sub

	Private Sub snd_duration8_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_duration8.KeyPress
		Select Case Asc(e.KeyChar)
			Case 48 To 57
			Case 8
				Exit Sub
			Case Else
				e.Handled = True
		End Select
	End Sub

	Private Sub pic_start9_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_start9.KeyPress
		Select Case Asc(e.KeyChar)
			Case 48 To 57
			Case 8
				Exit Sub
			Case Else
				e.Handled = True
		End Select
	End Sub

	Private Sub pic_duration9_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles pic_duration9.KeyPress
		Select Case Asc(e.KeyChar)
			Case 48 To 57
			Case 8
				Exit Sub
			Case Else
				e.Handled = True
		End Select
	End Sub

	Private Sub snd_start9_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_start9.KeyPress
		Select Case Asc(e.KeyChar)
			Case 48 To 57
			Case 8
				Exit Sub
			Case Else
				e.Handled = True
		End Select
	End Sub

	Private Sub snd_duration9_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles snd_duration9.KeyPress
		Select Case Asc(e.KeyChar)
			Case 48 To 57
			Case 8
				Exit Sub
			Case Else
				e.Handled = True
		End Select
	End Sub

	''' <summary>
	''' Setting Text from inside TextChanged raises the event again, so the helper also runs on its
	''' own output. Code that assigns film_name.Text, such as remotestart, passes through this
	''' cleaning too.
	''' </summary>
	Private Sub film_name_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles film_name.TextChanged
		film_name.Text = Main.SonderzeichenEntfernen(film_name.Text)
	End Sub

	''' <summary>
	''' Has no Handles clause, so it runs only when attached elsewhere with AddHandler. Until then,
	''' film_bem keeps whatever is assigned to it.
	''' </summary>
	Private Sub film_bem_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
		film_bem.Text = Main.SonderzeichenEntfernen(film_bem.Text)
	End Sub

	Private Sub film_erst_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles film_erst.TextChanged
		film_erst.Text = Main.SonderzeichenEntfernen(film_erst.Text)
	End Sub

	''' <summary>
	''' Runs on every change, including the assignment in remotestart, so the stored destination
	''' path is always the output of Main.spaceEntfernen.
	''' </summary>
	Private Sub dcp_dst_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dcp_dst.TextChanged
		dcp_dst.Text = Main.spaceEntfernen(dcp_dst.Text)
	End Sub

    ''' <summary>
    ''' The per-reel arrays are read at indexes 1 to 9, so each must hold at least 10 elements, and
    ''' each timecode entry must have the form "start|duration". The form is shown before any file
    ''' is read, so a missing file leaves a visible but disabled form.
    ''' </summary>
    Public Sub remotestart(ByVal rdcp_dst As String, ByVal rpicl_src As String, ByVal rpicl_src2 As String, ByVal rpicl_src3 As String, ByVal rpicl_src4 As String, ByVal rpicl_src5 As String, ByVal rpicl_src6 As String, ByVal rpicl_src7 As String, ByVal rpicl_src8 As String, ByVal rpicl_src9 As String, ByVal rpicr_src As String, ByVal rpicr_src2 As String, ByVal rpicr_src3 As String, ByVal rpicr_src4 As String, ByVal rpicr_src5 As String, ByVal rpicr_src6 As String, ByVal rpicr_src7 As String, ByVal rpicr_src8 As String, ByVal rpicr_src9 As String, ByVal rfilm_name As String, ByVal rfilm_bem As String, ByVal rkind As String, ByVal rfilm_erst As String, ByVal rfilmdateiname As String, ByVal rreeltimecode_video() As String, ByVal rreeltimecode_audio() As String, ByVal rsub() As Integer, ByVal rframerate As Integer, ByVal renc_key As String, ByVal rfiletype() As String, ByVal raudiolen() As String, ByVal rreelcount As Integer)
        'Load Form
        Me.Show()
        ' Blocks user input while the controls are filled and the worker thread starts. Nothing in
        ' this method enables the form again.
        Me.Enabled = False

        Dim video_proc_reel As Integer = 0
        '1.2.0               
        Dim start_reader As IO.StreamReader
        Dim remotethr1_left() As Integer
        Dim remotethr1_right() As Integer

        Dim cnt As Integer

        If System.IO.File.Exists(rdcp_dst & "\DCP\proc_reel_1.txt") Then
            video_proc_reel = 1
        End If
        If System.IO.File.Exists(rdcp_dst & "\DCP\proc_reel_2.txt") Then
            video_proc_reel = 2
        End If
        If System.IO.File.Exists(rdcp_dst & "\DCP\proc_reel_3.txt") Then
            video_proc_reel = 3
        End If
        If System.IO.File.Exists(rdcp_dst & "\DCP\proc_reel_4.txt") Then
            video_proc_reel = 4
        End If
        If System.IO.File.Exists(rdcp_dst & "\DCP\proc_reel_5.txt") Then
            video_proc_reel = 5
        End If
        If System.IO.File.Exists(rdcp_dst & "\DCP\proc_reel_6.txt") Then
            video_proc_reel = 6
        End If
        If System.IO.File.Exists(rdcp_dst & "\DCP\proc_reel_7.txt") Then
            video_proc_reel = 7
        End If
        If System.IO.File.Exists(rdcp_dst & "\DCP\proc_reel_8.txt") Then
            video_proc_reel = 8
        End If
        If System.IO.File.Exists(rdcp_dst & "\DCP\proc_reel_9.txt") Then
            video_proc_reel = 9
        End If

        ' Nine elements, indexes 0 to 8; index 0 is never written, so the keys thr1 to thr8 map
        ' directly onto 1 to 8.
        ReDim remotethr1_left(8)
        ReDim remotethr1_right(8)

        start_reader = System.IO.File.OpenText(rdcp_dst & "\DCP\proc_reel_" & video_proc_reel & ".txt") 'read video reel
        Try

        ' Each line is split at "=" into key and value. Unknown keys are skipped, and keys that
        ' never appear leave their slot at 0. A matching key with a non-numeric value makes CInt
        ' throw, and the Finally still closes the file.
        While start_reader.Peek <> -1
            Dim help_array() As String = Split(start_reader.ReadLine(), "=")

            Select Case help_array(0)
                Case Is = "thr1_left"
                    remotethr1_left(1) = CInt(help_array(1))
                Case Is = "thr2_left"
                    remotethr1_left(2) = CInt(help_array(1))
                Case Is = "thr3_left"
                    remotethr1_left(3) = CInt(help_array(1))
                Case Is = "thr4_left"
                    remotethr1_left(4) = CInt(help_array(1))
                Case Is = "thr5_left"
                    remotethr1_left(5) = CInt(help_array(1))
                Case Is = "thr6_left"
                    remotethr1_left(6) = CInt(help_array(1))
                Case Is = "thr7_left"
                    remotethr1_left(7) = CInt(help_array(1))
                Case Is = "thr8_left"
                    remotethr1_left(8) = CInt(help_array(1))
                Case Is = "thr1_right"
                    remotethr1_right(1) = CInt(help_array(1))
                Case Is = "thr2_right"
                    remotethr1_right(2) = CInt(help_array(1))
                Case Is = "thr3_right"
                    remotethr1_right(3) = CInt(help_array(1))
                Case Is = "thr4_right"
                    remotethr1_right(4) = CInt(help_array(1))
                Case Is = "thr5_right"
                    remotethr1_right(5) = CInt(help_array(1))
                Case Is = "thr6_right"
                    remotethr1_right(6) = CInt(help_array(1))
                Case Is = "thr7_right"
                    remotethr1_right(7) = CInt(help_array(1))
                Case Is = "thr8_right"
                    remotethr1_right(8) = CInt(help_array(1))

            End Select

        End While
        Finally
            start_reader.Close()
        End Try

        Dim rthr1_left(8) As Integer
        Dim rthr1_right(8) As Integer

        ' Main.threads / 2 is floating division. With threads = 8 the loop reads
        ' proc_thr_left_1.txt to proc_thr_left_4.txt. A value above 16 would index past element 8.
        ' Only the first line of each file is read, and the number after "=" is kept.
        For cnt = 1 To Main.threads / 2 'lese proc. anzahl
            start_reader = System.IO.File.OpenText(rdcp_dst & "\DCP\proc_thr_left_" & cnt & ".txt")
            Try
                Dim help_array() As String = Split(start_reader.ReadLine(), "=")
                rthr1_left(cnt) = CInt(help_array(1))
            Finally
                start_reader.Close()
            End Try
        Next
        ' Same read for the right-hand files. A missing file throws from OpenText before the Try,
        ' so no reader is left open.
        For cnt = 1 To Main.threads / 2 'lese proc. anzahl
            start_reader = System.IO.File.OpenText(rdcp_dst & "\DCP\proc_thr_right_" & cnt & ".txt")
            Try
                Dim help_array() As String = Split(start_reader.ReadLine(), "=")
                rthr1_right(cnt) = CInt(help_array(1))
            Finally
                start_reader.Close()
            End Try
        Next

        ' These assignments fire the TextChanged handlers above, so film_name, film_erst and
        ' dcp_dst are cleaned as they are set.
        Me.dcp_dst.Text = rdcp_dst
        Me.film_bem.Text = rfilm_bem
        Me.film_name.Text = rfilm_name
        Me.film_erst.Text = rfilm_erst
        Me.kind.Text = rkind
        Me.framerate.Text = CStr(rframerate)

        Me.picl_src.Text = rpicl_src
        Me.picl_src2.Text = rpicl_src2
        Me.picl_src3.Text = rpicl_src3
        Me.picl_src4.Text = rpicl_src4
        Me.picl_src5.Text = rpicl_src5
        Me.picl_src6.Text = rpicl_src6
        Me.picl_src7.Text = rpicl_src7
        Me.picl_src8.Text = rpicl_src8
        Me.picl_src9.Text = rpicl_src9

        Me.picr_src.Text = rpicr_src
        Me.picr_src2.Text = rpicr_src2
        Me.picr_src3.Text = rpicr_src3
        Me.picr_src4.Text = rpicr_src4
        Me.picr_src5.Text = rpicr_src5
        Me.picr_src6.Text = rpicr_src6
        Me.picr_src7.Text = rpicr_src7
        Me.picr_src8.Text = rpicr_src8
        Me.picr_src9.Text = rpicr_src9

        ' And is not short-circuiting, so both conditions are always evaluated. The key and the
        ' checkbox are set only when both hold; otherwise renc_key is ignored.
        If Main.professional = 1 And Main.feature(1) = "1" Then
            Me.enc_key.Text = renc_key
            If renc_key <> "" Then
                Me.enc_aktiv.Checked = True
            End If

        End If

        ' Element 0 of the array is skipped. An entry "120|2400" for reel 1 puts 120 into
        ' pic_start and 2400 into pic_duration. Comparing the string to 1000000 converts it to a
        ' number, so a non-numeric start throws. An entry whose start equals 1000000 leaves both
        ' boxes as they were.
        For x = 1 To 9 'lese Reel timecode aus
            Dim timecodes() As String = Split(rreeltimecode_video(x), "|")
            Select Case x
                Case 1
                    If timecodes(0) <> 1000000 Then
                        Me.pic_start.Text = timecodes(0)
                        Me.pic_duration.Text = timecodes(1)
                    End If
                Case 2
                    If timecodes(0) <> 1000000 Then
                        Me.pic_start2.Text = timecodes(0)
                        Me.pic_duration2.Text = timecodes(1)
                    End If
                Case 3
                    If timecodes(0) <> 1000000 Then
                        Me.pic_start3.Text = timecodes(0)
                        Me.pic_duration3.Text = timecodes(1)
                    End If
                Case 4
                    If timecodes(0) <> 1000000 Then
                        Me.pic_start4.Text = timecodes(0)
                        Me.pic_duration4.Text = timecodes(1)
                    End If
                Case 5
                    If timecodes(0) <> 1000000 Then
                        Me.pic_start5.Text = timecodes(0)
                        Me.pic_duration5.Text = timecodes(1)
                    End If
                Case 6
                    If timecodes(0) <> 1000000 Then
                        Me.pic_start6.Text = timecodes(0)
                        Me.pic_duration6.Text = timecodes(1)
                    End If
                Case 7
                    If timecodes(0) <> 1000000 Then
                        Me.pic_start7.Text = timecodes(0)
                        Me.pic_duration7.Text = timecodes(1)
                    End If
                Case 8
                    If timecodes(0) <> 1000000 Then
                        Me.pic_start8.Text = timecodes(0)
                        Me.pic_duration8.Text = timecodes(1)
                    End If
                Case 9
                    If timecodes(0) <> 1000000 Then
                        Me.pic_start9.Text = timecodes(0)
                        Me.pic_duration9.Text = timecodes(1)
                    End If
            End Select
        Next
        ' Same handling for the sound timecodes, filling the snd_start and snd_duration boxes of
        ' each reel.
        For x = 1 To 9 'lese Reel timecode aus
            Dim timecodes() As String = Split(rreeltimecode_audio(x), "|")
            Select Case x
                Case 1
                    If timecodes(0) <> 1000000 Then
                        Me.snd_start.Text = timecodes(0)
                        Me.snd_duration.Text = timecodes(1)
                    End If
                Case 2
                    If timecodes(0) <> 1000000 Then
                        Me.snd_start2.Text = timecodes(0)
                        Me.snd_duration2.Text = timecodes(1)
                    End If
                Case 3
                    If timecodes(0) <> 1000000 Then
                        Me.snd_start3.Text = timecodes(0)
                        Me.snd_duration3.Text = timecodes(1)
                    End If
                Case 4
                    If timecodes(0) <> 1000000 Then
                        Me.snd_start4.Text = timecodes(0)
                        Me.snd_duration4.Text = timecodes(1)
                    End If
                Case 5
                    If timecodes(0) <> 1000000 Then
                        Me.snd_start5.Text = timecodes(0)
                        Me.snd_duration5.Text = timecodes(1)
                    End If
                Case 6
                    If timecodes(0) <> 1000000 Then
                        Me.snd_start6.Text = timecodes(0)
                        Me.snd_duration6.Text = timecodes(1)
                    End If
                Case 7
                    If timecodes(0) <> 1000000 Then
                        Me.snd_start7.Text = timecodes(0)
                        Me.snd_duration7.Text = timecodes(1)
                    End If
                Case 8
                    If timecodes(0) <> 1000000 Then
                        Me.snd_start8.Text = timecodes(0)
                        Me.snd_duration8.Text = timecodes(1)
                    End If
                Case 9
                    If timecodes(0) <> 1000000 Then
                        Me.snd_start9.Text = timecodes(0)
                        Me.snd_duration9.Text = timecodes(1)
                    End If
            End Select
        Next

        ' Arrays are reference types, so these fields share the caller's arrays rather than
        ' copies. Later changes made by the caller are therefore seen through rcv_subs and the
        ' other fields.
        rcv_subs = rsub


        rcv_filetype = rfiletype


        rcv_audiolen = raudiolen

        rcv_reelcount = rreelcount

        ' Both timecode arrays are kept whole, including any entries whose start was 1000000 and
        ' so skipped above.
        rcv_reeltimecode_audio = rreeltimecode_audio
        rcv_reeltimecode_video = rreeltimecode_video

        ' A reel counts as active only when its left picture source is non-empty. The right source
        ' plays no part, so reel 1 with only rpicr_src set is marked inactive.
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


        ' Layout passed to maincontrolproc: index 0 is "1", index 1 the film file name, index 2
        ' the reel number found above, and index 3 onward one entry per thread. With threads = 8,
        ' indexes 3 to 6 are filled and 7 to 18 stay Nothing.
        Dim parameters(18) As String
        parameters(0) = 1
        parameters(1) = rfilmdateiname
        parameters(2) = video_proc_reel
        For cnt = 1 To Main.threads / 2
            ' Each entry joins four counters in a fixed order: left file, left reel file, right
            ' file, right reel file. For example 40, 35, 42 and 37 give "40|35|42|37".
            parameters(cnt + 2) = rthr1_left(cnt) & "|" & remotethr1_left(cnt) & "|" & rthr1_right(cnt) & "|" & remotethr1_right(cnt)
        Next

        ' maincontrolproc receives the array as its single Object argument. As a background thread
        ' it does not keep the process alive once the foreground threads end.
        maincontrol = New Thread(AddressOf maincontrolproc)
        maincontrol.IsBackground = True
        maincontrol.Start(parameters)

    End Sub
End Class
