' Builds an MPEG-2 based DCP from the form's settings: up to nine reels, each wrapped into one
' audio MXF and one picture MXF under dcp_dst\DCP, then asset metadata and, when encryption is on,
' a key file. maincontrolproc reads the licence flags from Main and sums eight chanlist slots for
' each active reel. It stops with a message when a sum of 7 or more is not allowed. It then wraps
' the audio of every active reel, building a temporary blank WAV for 7- or 8-channel reels, and
' afterwards wraps every picture, reusing the per-reel duration values from the audio pass. The
' reel count, timecode pairs and subtitle flags then go to Main.mkasset, and the form closes on
' success or stays open after a failure.
Partial Public Class mpeg2
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs the whole build from the form's current control values and takes no arguments. It
    ''' reports only through Main.windowmsgbox and the step_dis status text. The order is fixed:
    ''' checks and defaults, then audio for all reels, then picture for all reels, then removal of
    ''' the temp folder, then metadata and key file.
    ''' </summary>
    Private Sub maincontrolproc()
        ' Up to the folder creation, any runtime error is skipped and execution goes on with the
        ' next statement, so a MkDir on an existing folder does not stop the run. From the build
        ' steps on, a failure stops the run at builderr, which shows the error.
        On Error Resume Next
        ' encrypt is a String, so the 1 and 0 assigned below reach make_mxf_file as "1" and
        ' "0".
        Dim encrypt, localsourcename, textduration As String
        ' Serves as the reel index 1 to 9 in the reel loops and as the chanlist index in the
        ' summing loops.
        Dim counter As Integer
        ' One duration per reel; slot 0 is unused. The audio loop fills it, and the video loop
        ' reads the same slot again, so a reel's picture gets the same duration value as its
        ' audio.
        Dim durationwrap(9) As String
        ' Slots 2 to 9 start as False and are set only from the reel checkboxes below.
        Dim reelaktiv(9) As Boolean
        ' Local Integers start at zero, so each run sums the channel slots afresh. atmos ends up
        ' as 1 or 0 and is passed unchanged to every audio wrap.
        Dim summe(9), atmos As Integer
        Dim counterak(9) As String
        ' Reel 1 has no checkbox and is always built.
        reelaktiv(1) = True
        ' Encryption needs all three conditions: professional is 1, feature(1) is "1" and
        ' enc_aktiv is checked. If either licence condition fails, the reels are wrapped
        ' unencrypted even with the box checked.
        If Main.professional = 1 And Main.feature(1) = "1" And enc_aktiv.Checked = True Then
            encrypt = 1
        Else
            encrypt = 0
        End If
        If Main.professional = 1 And Main.feature(1) = "1" And enc_aktiv.Checked = True Then
            ' The key text is passed through Main.toupperchar and written back into enc_key before
            ' any wrapping, so every make_mxf_file call and mkkeyfile read the converted text.
            Main.windowupdate(enc_key, "Text", CallType.Let, Main.toupperchar(enc_key.Text))
        End If
        ' The atmos flag follows the same pattern as encryption, with feature(3) and the
        ' atmos_active checkbox.
        If Main.professional = 1 And Main.feature(3) = "1" And atmos_active.Checked = True Then
            atmos = 1
        Else
            atmos = 0
        End If
        ' Empty name, annotation and creator boxes get fixed fallbacks that are written back into
        ' the boxes, so the file names and metadata built below always have text to work with.
        If film_name.Text = "" Then film_name.Text = "A Film"
        If film_bem.Text = "" Then film_bem.Text = "A Film"
        If film_erst.Text = "" Then film_erst.Text = "none"

        'personal and container analyse
        For counter = 1 To 8
            ' Reel 1 sums chanlist slots 1 to 8.
            summe(1) = summe(1) + chanlist(counter)
        Next

        ' Each further checked reel n sums chanlist slots 8n-7 to 8n; for reel 2 that is 9 to 16.
        ' An unchecked reel keeps a sum of 0.
        If reel2aktiv.Checked Then
            reelaktiv(2) = True
            For counter = 9 To 16
                summe(2) = summe(2) + chanlist(counter)
            Next
        End If
        If reel3aktiv.Checked Then
            reelaktiv(3) = True
            For counter = 17 To 24
                summe(3) = summe(3) + chanlist(counter)
            Next
        End If
        If reel4aktiv.Checked Then
            reelaktiv(4) = True
            For counter = 25 To 32
                summe(4) = summe(4) + chanlist(counter)
            Next
        End If
        If reel5aktiv.Checked Then
            reelaktiv(5) = True
            For counter = 33 To 40
                summe(5) = summe(5) + chanlist(counter)
            Next
        End If
        If reel6aktiv.Checked Then
            reelaktiv(6) = True
            For counter = 41 To 48
                summe(6) = summe(6) + chanlist(counter)
            Next
        End If
        If reel7aktiv.Checked Then

            reelaktiv(7) = True
            For counter = 49 To 56
                summe(7) = summe(7) + chanlist(counter)
            Next
        End If
        If reel8aktiv.Checked Then
            reelaktiv(8) = True
            For counter = 57 To 64
                summe(8) = summe(8) + chanlist(counter)
            Next
        End If
        ' Reel 9 covers slots 65 to 72, the highest chanlist slots read here.
        If reel9aktiv.Checked Then
            reelaktiv(9) = True
            For counter = 65 To 72
                summe(9) = summe(9) + chanlist(counter)
            Next
        End If
        ' Unchecked reels have a sum of 0 and always pass. A sum of 7 or more is allowed only with
        ' professional 1 and feature(3) "1". Example: a reel summing to 8 while feature(3) is "0"
        ' shows message 29, and nothing is written, because the folders are created only after
        ' this check.
        For counter = 1 To 9
            If summe(counter) >= 7 And (Main.feature(3) = "0" Or Main.professional = 0) Then
                Main.windowmsgbox(Me, Main.getmsg(29, ""))
                ' The jump skips all file work; the Resume Next mode does not affect a GoTo.
                GoTo ERR_mpeg2_encode
            End If
        Next

        ' The film name after Main.whitetounderline; it goes into every MXF file name and is
        ' passed to mkasset and mkkeyfile.
        localsourcename = Main.whitetounderline(film_name.Text)

        MkDir(dcp_dst.Text & "\DCP")

        ' The temp folder holds blankaudio.wav while the audio is wrapped; it is removed with all
        ' its contents after the audio pass.
        MkDir(dcp_dst.Text & "\DCP\temp")
        On Error GoTo builderr
        ' First pass: audio for each active reel, in reel order.
        For counter = 1 To 9
            If reelaktiv(counter) = True Then
                ' There are two duration modes. With Main.framealign on and roffset for this reel
                ' off, the measured length of the reel's left source sets both the blank length
                ' and the duration given to the wrapper. Otherwise the measured length sets only
                ' the blank length, and the wrapper gets the fixed value 429496729.
                If Main.framealign = True And roffset(counter) = False Then
                    Select Case counter
                        Case 1
                            ' Each reel measures its own left source (l_src, l_src2 ... l_src9) at
                            ' the chosen frame rate.
                            durationwrap(counter) = Main.waveinfo("length", l_src.Text, framerate.Text)
                        Case 2
                            durationwrap(counter) = Main.waveinfo("length", l_src2.Text, framerate.Text)
                        Case 3
                            durationwrap(counter) = Main.waveinfo("length", l_src3.Text, framerate.Text)
                        Case 4
                            durationwrap(counter) = Main.waveinfo("length", l_src4.Text, framerate.Text)
                        Case 5
                            durationwrap(counter) = Main.waveinfo("length", l_src5.Text, framerate.Text)
                        Case 6
                            durationwrap(counter) = Main.waveinfo("length", l_src6.Text, framerate.Text)
                        Case 7
                            durationwrap(counter) = Main.waveinfo("length", l_src7.Text, framerate.Text)
                        Case 8
                            durationwrap(counter) = Main.waveinfo("length", l_src8.Text, framerate.Text)
                        Case 9
                            durationwrap(counter) = Main.waveinfo("length", l_src9.Text, framerate.Text)
                    End Select
                    ' In this mode the blank track and the wrap use the same length string.
                    textduration = durationwrap(counter)
                Else
                    Select Case counter
                        Case 1
                            textduration = Main.waveinfo("length", l_src.Text, framerate.Text)
                        Case 2
                            textduration = Main.waveinfo("length", l_src2.Text, framerate.Text)
                        Case 3
                            textduration = Main.waveinfo("length", l_src3.Text, framerate.Text)
                        Case 4
                            textduration = Main.waveinfo("length", l_src4.Text, framerate.Text)
                        Case 5
                            textduration = Main.waveinfo("length", l_src5.Text, framerate.Text)
                        Case 6
                            textduration = Main.waveinfo("length", l_src6.Text, framerate.Text)
                        Case 7
                            textduration = Main.waveinfo("length", l_src7.Text, framerate.Text)
                        Case 8
                            textduration = Main.waveinfo("length", l_src8.Text, framerate.Text)
                        Case 9
                            textduration = Main.waveinfo("length", l_src9.Text, framerate.Text)
                    End Select
                    ' This fixed value replaces the measured length for both the audio and the
                    ' picture wrap of this reel.
                    durationwrap(counter) = 429496729
                End If
                ' Because of the earlier check, a sum of 7 or 8 reaches this point only with
                ' feature(3) "1" and professional 1. So the 7/8 wrap branches below always find
                ' the blank file created here.
                If Main.feature(3) = "1" And (summe(counter) = 7 Or summe(counter) = 8) Then
                    Main.windowupdate(step_dis, "Text", CallType.Let, "Reel " & counter & " Creating blank track for 7.1...")
                    ' The blank is written to the same fixed path for every reel, with the reel's
                    ' measured length and the argument 48.
                    Main.make_black_wav_file(dcp_dst.Text & "\DCP\temp\blankaudio.wav", textduration, 48)
                End If
                Main.windowupdate(step_dis, "Text", CallType.Let, "Reel " & counter & " Audio Wrapping...")
                ' The reel number picks that reel's set of source boxes. The output name follows
                ' the pattern a_<name>_Reel<n>.PCM.mxf.
                Select Case counter
                    Case 1
                        ' For up to 6 channels, the source list depends only on which optional
                        ' boxes are filled, tested from the widest layout down. A filled rsr gives
                        ' 6 paths (L, R, C, LFE, Ls, Rs); otherwise a filled lfe gives 4;
                        ' otherwise a filled r gives 2; otherwise only the left source is used.
                        ' Example: l, r, c and lfe filled and rsr empty gives "L|R|C|LFE". A
                        ' filled c with an empty lfe falls to the two-path list, and c is then not
                        ' passed.
                        If summe(counter) <= 6 Then

                            If rsr_src.Text <> "" Then
                                ' The paths are joined with "|" in channel order, and
                                ' make_mxf_file receives them as a single string.
                                Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src.Text & "|" & r_src.Text & "|" & c_src.Text & "|" & lfe_src.Text & "|" & lsr_src.Text & "|" & rsr_src.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                            Else
                                If lfe_src.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src.Text & "|" & r_src.Text & "|" & c_src.Text & "|" & lfe_src.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                Else
                                    If r_src.Text <> "" Then
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src.Text & "|" & r_src.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                    Else
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                    End If
                                End If
                            End If
                        Else
                            ' Only sums of 7 or 8 are handled here; a sum above 8 takes neither
                            ' branch, and no audio call is made for that reel.
                            If (summe(counter) = 7 Or summe(counter) = 8) Then
                                ' With lsr filled, 12 entries are passed: the six sources, four
                                ' copies of the blank WAV, then lbsr and rbsr.
                                If lsr_src.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src.Text & "|" & r_src.Text & "|" & c_src.Text & "|" & lfe_src.Text & "|" & lsr_src.Text & "|" & rsr_src.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav" & "|" & lbsr_src.Text & "|" & rbsr_src.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                Else
                                    ' Without lsr, 8 entries are passed: L, R, C, four blanks,
                                    ' then lfe last. This is the only list where lfe follows the
                                    ' blank copies.
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src.Text & "|" & r_src.Text & "|" & c_src.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav" & "|" & lfe_src.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                End If
                            End If
                        End If
                    ' Reel 2 uses the same selection as reel 1, with the controls ending in 2; its
                    ' sum came from chanlist slots 9 to 16.
                    Case 2
                        If summe(counter) <= 6 Then

                            If rsr_src2.Text <> "" Then
                                Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src2.Text & "|" & r_src2.Text & "|" & c_src2.Text & "|" & lfe_src2.Text & "|" & lsr_src2.Text & "|" & rsr_src2.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                            Else
                                If lfe_src2.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src2.Text & "|" & r_src2.Text & "|" & c_src2.Text & "|" & lfe_src2.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                Else
                                    If r_src2.Text <> "" Then
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src2.Text & "|" & r_src2.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                    Else
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src2.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                    End If
                                End If
                            End If
                        Else
                            If (summe(counter) = 7 Or summe(counter) = 8) Then
                                If lsr_src2.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src2.Text & "|" & r_src2.Text & "|" & c_src2.Text & "|" & lfe_src2.Text & "|" & lsr_src2.Text & "|" & rsr_src2.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav" & "|" & lbsr_src2.Text & "|" & rbsr_src2.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                Else
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src2.Text & "|" & r_src2.Text & "|" & c_src2.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav" & "|" & lfe_src2.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                End If
                            End If
                        End If

                    ' Reel 3 uses the same selection, with the controls ending in 3; its sum came
                    ' from slots 17 to 24.
                    Case 3
                        If summe(counter) <= 6 Then
                            If rsr_src3.Text <> "" Then
                                Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src3.Text & "|" & r_src3.Text & "|" & c_src3.Text & "|" & lfe_src3.Text & "|" & lsr_src3.Text & "|" & rsr_src3.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)

                            Else
                                If lfe_src3.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src3.Text & "|" & r_src3.Text & "|" & c_src3.Text & "|" & lfe_src3.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                Else
                                    If r_src3.Text <> "" Then
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src3.Text & "|" & r_src3.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                    Else
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src3.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                    End If
                                End If
                            End If
                        Else
                            If (summe(counter) = 7 Or summe(counter) = 8) Then
                                If lsr_src3.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src3.Text & "|" & r_src3.Text & "|" & c_src3.Text & "|" & lfe_src3.Text & "|" & lsr_src3.Text & "|" & rsr_src3.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav" & "|" & lbsr_src3.Text & "|" & rbsr_src3.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                Else
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src3.Text & "|" & r_src3.Text & "|" & c_src3.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav" & "|" & lfe_src3.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                End If
                            End If
                        End If
                    ' Reel 4 uses the same selection, with the controls ending in 4; its sum came
                    ' from slots 25 to 32.
                    Case 4
                        If summe(counter) <= 6 Then

                            If rsr_src4.Text <> "" Then
                                Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src4.Text & "|" & r_src4.Text & "|" & c_src4.Text & "|" & lfe_src4.Text & "|" & lsr_src4.Text & "|" & rsr_src4.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                            Else
                                If lfe_src4.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src4.Text & "|" & r_src4.Text & "|" & c_src4.Text & "|" & lfe_src4.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                Else
                                    If r_src4.Text <> "" Then
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src4.Text & "|" & r_src4.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                    Else
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src4.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                    End If
                                End If
                            End If
                        Else
                            If (summe(counter) = 7 Or summe(counter) = 8) Then
                                If lsr_src4.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src4.Text & "|" & r_src4.Text & "|" & c_src4.Text & "|" & lfe_src4.Text & "|" & lsr_src4.Text & "|" & rsr_src4.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav" & "|" & lbsr_src4.Text & "|" & rbsr_src4.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                Else
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src4.Text & "|" & r_src4.Text & "|" & c_src4.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav" & "|" & lfe_src4.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                End If
                            End If
                        End If
                    ' Reel 5 uses the same selection, with the controls ending in 5; its sum came
                    ' from slots 33 to 40.
                    Case 5
                        If summe(counter) <= 6 Then

                            If rsr_src5.Text <> "" Then
                                Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src5.Text & "|" & r_src5.Text & "|" & c_src5.Text & "|" & lfe_src5.Text & "|" & lsr_src5.Text & "|" & rsr_src5.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                            Else
                                If lfe_src5.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src5.Text & "|" & r_src5.Text & "|" & c_src5.Text & "|" & lfe_src5.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                Else
                                    If r_src5.Text <> "" Then
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src5.Text & "|" & r_src5.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                    Else
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src5.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                    End If
                                End If
                            End If
                        Else
                            If (summe(counter) = 7 Or summe(counter) = 8) Then
                                If lsr_src5.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src5.Text & "|" & r_src5.Text & "|" & c_src5.Text & "|" & lfe_src5.Text & "|" & lsr_src5.Text & "|" & rsr_src5.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav" & "|" & lbsr_src5.Text & "|" & rbsr_src5.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                Else
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src5.Text & "|" & r_src5.Text & "|" & c_src5.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav" & "|" & lfe_src5.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                End If
                            End If
                        End If
                    ' Reel 6 uses the same selection, with the controls ending in 6; its sum came
                    ' from slots 41 to 48.
                    Case 6
                        If summe(counter) <= 6 Then

                            If rsr_src6.Text <> "" Then
                                Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src6.Text & "|" & r_src6.Text & "|" & c_src6.Text & "|" & lfe_src6.Text & "|" & lsr_src6.Text & "|" & rsr_src6.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                            Else
                                If lfe_src6.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src6.Text & "|" & r_src6.Text & "|" & c_src6.Text & "|" & lfe_src6.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                Else
                                    If r_src6.Text <> "" Then
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src6.Text & "|" & r_src6.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                    Else
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src6.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                    End If
                                End If
                            End If
                        Else
                            If (summe(counter) = 7 Or summe(counter) = 8) Then
                                If lsr_src6.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src6.Text & "|" & r_src6.Text & "|" & c_src6.Text & "|" & lfe_src6.Text & "|" & lsr_src6.Text & "|" & rsr_src6.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav" & "|" & lbsr_src6.Text & "|" & rbsr_src6.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                Else
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src6.Text & "|" & r_src6.Text & "|" & c_src6.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav" & "|" & lfe_src6.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                End If
                            End If
                        End If
                    ' Reel 7 uses the same selection, with the controls ending in 7; its sum came
                    ' from slots 49 to 56.
                    Case 7
                        If summe(counter) <= 6 Then

                            If rsr_src7.Text <> "" Then
                                Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src7.Text & "|" & r_src7.Text & "|" & c_src7.Text & "|" & lfe_src7.Text & "|" & lsr_src7.Text & "|" & rsr_src7.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                            Else
                                If lfe_src7.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src7.Text & "|" & r_src7.Text & "|" & c_src7.Text & "|" & lfe_src7.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                Else
                                    If r_src7.Text <> "" Then
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src7.Text & "|" & r_src7.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                    Else
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src7.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                    End If
                                End If
                            End If
                        Else
                            If (summe(counter) = 7 Or summe(counter) = 8) Then
                                If lsr_src7.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src7.Text & "|" & r_src7.Text & "|" & c_src7.Text & "|" & lfe_src7.Text & "|" & lsr_src7.Text & "|" & rsr_src7.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav" & "|" & lbsr_src7.Text & "|" & rbsr_src7.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                Else
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src7.Text & "|" & r_src7.Text & "|" & c_src7.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav" & "|" & lfe_src7.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                End If
                            End If
                        End If
                    ' Reel 8 uses the same selection, with the controls ending in 8; its sum came
                    ' from slots 57 to 64.
                    Case 8
                        If summe(counter) <= 6 Then

                            If rsr_src8.Text <> "" Then
                                Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src8.Text & "|" & r_src8.Text & "|" & c_src8.Text & "|" & lfe_src8.Text & "|" & lsr_src8.Text & "|" & rsr_src8.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                            Else
                                If lfe_src8.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src8.Text & "|" & r_src8.Text & "|" & c_src8.Text & "|" & lfe_src8.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                Else
                                    If r_src8.Text <> "" Then
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src8.Text & "|" & r_src8.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                    Else
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src8.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                    End If
                                End If
                            End If
                        Else
                            If (summe(counter) = 7 Or summe(counter) = 8) Then
                                If lsr_src8.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src8.Text & "|" & r_src8.Text & "|" & c_src8.Text & "|" & lfe_src8.Text & "|" & lsr_src8.Text & "|" & rsr_src8.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav" & "|" & lbsr_src8.Text & "|" & rbsr_src8.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                Else
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src8.Text & "|" & r_src8.Text & "|" & c_src8.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav" & "|" & lfe_src8.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                End If
                            End If
                        End If
                    ' Reel 9 uses the same selection, with the controls ending in 9; its sum came
                    ' from slots 65 to 72.
                    Case 9
                        If summe(counter) <= 6 Then

                            If rsr_src9.Text <> "" Then
                                Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src9.Text & "|" & r_src9.Text & "|" & c_src9.Text & "|" & lfe_src9.Text & "|" & lsr_src9.Text & "|" & rsr_src9.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                            Else
                                If lfe_src9.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src9.Text & "|" & r_src9.Text & "|" & c_src9.Text & "|" & lfe_src9.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                Else
                                    If r_src9.Text <> "" Then
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src9.Text & "|" & r_src9.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                    Else
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src9.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                    End If
                                End If
                            End If
                        Else
                            If (summe(counter) = 7 Or summe(counter) = 8) Then
                                If lsr_src9.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src9.Text & "|" & r_src9.Text & "|" & c_src9.Text & "|" & lfe_src9.Text & "|" & lsr_src9.Text & "|" & rsr_src9.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav" & "|" & lbsr_src9.Text & "|" & rbsr_src9.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                Else
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & localsourcename & "_Reel" & counter & ".PCM.mxf", l_src9.Text & "|" & r_src9.Text & "|" & c_src9.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav" & "|" & lfe_src9.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, durationwrap(counter), 0, atmos)
                                End If
                            End If
                        End If
                End Select
                ' The blank is deleted under the same condition that created it. The next 7- or
                ' 8-channel reel then writes a fresh one with its own length at the same path.
                If Main.feature(3) = "1" And (summe(counter) = 7 Or summe(counter) = 8) Then
                    My.Computer.FileSystem.DeleteFile(dcp_dst.Text & "\DCP\temp\blankaudio.wav")
                End If
            End If
        Next counter


        ' Each entry is a "start|duration" pair for one reel; slot 0 is unused.
        Dim reeltimecode_video(9) As String
        Dim reeltimecode_audio(9) As String
        Dim anzahlreels As Integer
        ' Subtitle flags per reel, passed to mkasset.
        Dim subs_av(9) As Integer


        ' Convert.ToInt32 turns a checked box into 1, and the trailing 1 stands for reel 1.
        ' Example: reels 2 and 3 checked gives 0+...+1+1+1 = 3. Only the number of checked boxes
        ' counts, not which ones are checked.
        anzahlreels = Convert.ToInt32(reel9aktiv.Checked) + Convert.ToInt32(reel8aktiv.Checked) + Convert.ToInt32(reel7aktiv.Checked) + Convert.ToInt32(reel6aktiv.Checked) + Convert.ToInt32(reel5aktiv.Checked) + Convert.ToInt32(reel4aktiv.Checked) + Convert.ToInt32(reel3aktiv.Checked) + Convert.ToInt32(reel2aktiv.Checked) + 1

        ' An empty picture start gives the pair "1000000|1000000" for both picture and sound.
        ' Otherwise, picture takes pic_start and pic_duration and sound takes snd_start and
        ' snd_duration. The sound pair depends only on pic_start being filled, so empty sound
        ' boxes then give "|".
        If pic_start.Text = "" Then
            reeltimecode_video(1) = "1000000|1000000"
            reeltimecode_audio(1) = "1000000|1000000"
        Else
            reeltimecode_video(1) = pic_start.Text & "|" & pic_duration.Text
            reeltimecode_audio(1) = snd_start.Text & "|" & snd_duration.Text
        End If
        ' The pairs are built for all nine reels, whether or not a reel is active.
        If pic_start2.Text = "" Then
            reeltimecode_video(2) = "1000000|1000000"
            reeltimecode_audio(2) = "1000000|1000000"
        Else
            reeltimecode_video(2) = pic_start2.Text & "|" & pic_duration2.Text
            reeltimecode_audio(2) = snd_start2.Text & "|" & snd_duration2.Text
        End If
        If pic_start3.Text = "" Then
            reeltimecode_video(3) = "1000000|1000000"
            reeltimecode_audio(3) = "1000000|1000000"
        Else
            reeltimecode_video(3) = pic_start3.Text & "|" & pic_duration3.Text
            reeltimecode_audio(3) = snd_start3.Text & "|" & snd_duration3.Text
        End If
        If pic_start4.Text = "" Then
            reeltimecode_video(4) = "1000000|1000000"
            reeltimecode_audio(4) = "1000000|1000000"
        Else
            reeltimecode_video(4) = pic_start4.Text & "|" & pic_duration4.Text
            reeltimecode_audio(4) = snd_start4.Text & "|" & snd_duration4.Text
        End If
        If pic_start5.Text = "" Then
            reeltimecode_video(5) = "1000000|1000000"
            reeltimecode_audio(5) = "1000000|1000000"
        Else
            reeltimecode_video(5) = pic_start5.Text & "|" & pic_duration5.Text
            reeltimecode_audio(5) = snd_start5.Text & "|" & snd_duration5.Text
        End If
        If pic_start6.Text = "" Then
            reeltimecode_video(6) = "1000000|1000000"
            reeltimecode_audio(6) = "1000000|1000000"
        Else
            reeltimecode_video(6) = pic_start6.Text & "|" & pic_duration6.Text
            reeltimecode_audio(6) = snd_start6.Text & "|" & snd_duration6.Text
        End If
        If pic_start7.Text = "" Then
            reeltimecode_video(7) = "1000000|1000000"
            reeltimecode_audio(7) = "1000000|1000000"
        Else
            reeltimecode_video(7) = pic_start7.Text & "|" & pic_duration7.Text
            reeltimecode_audio(7) = snd_start7.Text & "|" & snd_duration7.Text
        End If
        If pic_start8.Text = "" Then
            reeltimecode_video(8) = "1000000|1000000"
            reeltimecode_audio(8) = "1000000|1000000"
        Else
            reeltimecode_video(8) = pic_start8.Text & "|" & pic_duration8.Text
            reeltimecode_audio(8) = snd_start8.Text & "|" & snd_duration8.Text
        End If
        If pic_start9.Text = "" Then
            reeltimecode_video(9) = "1000000|1000000"
            reeltimecode_audio(9) = "1000000|1000000"
        Else
            reeltimecode_video(9) = pic_start9.Text & "|" & pic_duration9.Text
            reeltimecode_audio(9) = snd_start9.Text & "|" & snd_duration9.Text
        End If


        ' Second pass: picture for each active reel, after all the audio is wrapped.
        For counter = 1 To 9
            If reelaktiv(counter) = True Then
                Main.windowupdate(step_dis, "Text", CallType.Let, "Reel " & counter & " Video wrapping...")
                ' Each reel wraps its own picture source (pic_src, pic_src2 ... pic_src9). This call
                ' passes 0 where the audio calls pass Main.mxfmodus and atmos.
                Main.make_mxf_file(dcp_dst.Text & "\DCP\v_" & localsourcename & "_Reel" & counter & ".M2V.mxf", Choose(counter, pic_src, pic_src2, pic_src3, pic_src4, pic_src5, pic_src6, pic_src7, pic_src8, pic_src9).Text, 0, 0, encrypt, enc_key.Text, 0, framerate.Text, durationwrap(counter), 0, 0)
            End If
        Next counter

        ' The blank WAVs were already deleted reel by reel; this removes the temp folder along
        ' with anything still in it.
        My.Computer.FileSystem.DeleteDirectory(dcp_dst.Text & "\DCP" & "\temp", FileIO.DeleteDirectoryOption.DeleteAllContents)
        Main.windowupdate(step_dis, "Text", CallType.Let, "DCP Metadata creating...")

        ' No reel has subtitles: all nine subtitle flags go to mkasset as 0.
        subs_av(1) = 0
        subs_av(2) = 0
        subs_av(3) = 0
        subs_av(4) = 0
        subs_av(5) = 0
        subs_av(6) = 0
        subs_av(7) = 0
        subs_av(8) = 0
        subs_av(9) = 0

        ' mkasset gets the enc_aktiv checkbox state itself. The wrap calls got encrypt instead,
        ' which also needs the professional licence and feature(1).
        Main.mkasset("2D", dcp_dst.Text, localsourcename, film_name.Text, film_bem.Text, kind.Text, film_erst.Text, framerate.Text, anzahlreels, reeltimecode_video, reeltimecode_audio, subs_av, enc_aktiv.Checked, "M2V", Nothing, Nothing)


        ' The status is set before the closing message box is shown.
        Main.windowupdate(step_dis, "Text", CallType.Let, "DCP finished")


        ' The key file is written under the same three conditions that set encrypt. The message
        ' then joins messages 12 and 14, the output folder and message 15.
        If Main.professional = 1 And Main.feature(1) = "1" And enc_aktiv.Checked = True Then
            Main.mkkeyfile(dcp_dst.Text, enc_key.Text, Main.mxfmodus, localsourcename, film_bem.Text, film_name.Text, anzahlreels, "2D", "M2V", Nothing, Nothing)
            Main.windowmsgbox(Me, Main.getmsg(12, "") & vbCrLf & vbCrLf & Main.getmsg(14, "") & dcp_dst.Text & Main.getmsg(15, ""), 0)
        Else
            ' Without encryption, only the success message is shown.
            Main.windowmsgbox(Me, Main.getmsg(12, ""), 0)
        End If

        ' Sets Enabled back to True and resets the status text, then closes the form; only the
        ' success path closes it.
        Main.windowupdate(Me, "Enabled", CallType.Let, True)
        Main.windowupdate(step_dis, "Text", CallType.Let, "n/a")
        Main.windowupdate(Me, "Close", CallType.Method)
        ' Exit Sub keeps the success path from running on into builderr.
        Exit Sub

' Reached when a build step fails: its error is shown instead of the success message, and the
' form is enabled again as after ERR_mpeg2_encode.
builderr:
        ' Err.Description is the text of the error that stopped the build.
        Main.windowmsgbox(Me, Err.Description, 0)
        ' Resume clears the current error and continues at the label, where the form is enabled
        ' again.
        Resume ERR_mpeg2_encode

' Reached from the channel-sum check and from builderr. The form stays open there, so the
' settings can be changed and the step started again.
ERR_mpeg2_encode:
        Main.windowupdate(Me, "Enabled", CallType.Let, True)
        ' The status goes back to "n/a" as on success, but the form is not closed.
        Main.windowupdate(step_dis, "Text", CallType.Let, "n/a")
    End Sub



End Class
