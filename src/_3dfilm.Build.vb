Imports System.Xml

Partial Public Class _3dfilm
    Inherits Form

    ' Thread entry of Start and of remotestart: Thread.Start hands the resume array over as Object.
    Private Sub maincontrolproc(ByVal recovery As Object)
        ' The CType to String() routes this call to the String() overload below. With the plain
        ' Object argument, overload resolution would pick this same method again and call itself.
        ' An argument that is not a String array makes the cast throw InvalidCastException before
        ' any build step starts.
        maincontrolproc(CType(recovery, String()))
    End Sub

    ''' <summary>
    ''' Builds one stereoscopic package. Steps: per-reel audio MXF, subtitle and font copy, the
    ''' recovery file, parallel J2K compression per reel and eye, video MXF, then metadata and key
    ''' file. recovery(0) = 1 resumes an interrupted run. In that case recovery(1) is the film file
    ''' name, recovery(2) is the reel to resume at, and recovery(3) onward are the saved worker
    ''' ranges.
    ''' </summary>
    Private Sub maincontrolproc(ByVal recovery() As String)
        ' Up to the folder creation, a statement that throws is skipped and the next one runs, so a
        ' MkDir on an existing folder does not stop the run. From the build steps on, a failure
        ' stops the run at builderr.
        On Error Resume Next

        ' Index n holds the sum of reel n's eight chanlist entries, and index 0 is never used. The
        ' array is filled only on a fresh start. On resume it stays all zero, and no later step
        ' reads it, because every use of it lies inside the fresh-start branch.
        Dim audio_channels(9) As Integer
        ' tmp and tmp2 are the six-entry argument arrays for slice 1 of the left and the right
        ' eye. Each reel re-creates them with ReDim, so an array already handed to a worker of an
        ' earlier reel is never changed in place.
        Dim tmp(), tmp2() As String
        ' These are the argument arrays for slices 2 and up, and which ones are used, for which
        ' eye, depends on Main.threads. With 4 threads tmpparam is the left eye and tmpparam2 the
        ' right. With 16 threads tmpparam..tmpparam7 are left and tmpparam8..tmpparam14 are right.
        ' The same name can mean a different eye in each block.
        Dim tmpparam(), tmpparam2(), tmpparam3(), tmpparam4(), tmpparam5(), tmpparam6(), tmpparam7(), tmpparam8(), tmpparam9(), tmpparam10(), tmpparam11(), tmpparam12(), tmpparam13(), tmpparam14() As String
        ' lenmax gets the left-eye image count per reel, and audiolenframes gets the duration
        ' passed to both MXF wraps of that reel. Both are String arrays, so counts are held as
        ' text and are converted implicitly in arithmetic or compared through Val. framepath is a
        ' single String.
        Dim lenmax(), framepath, audiolenframes(9) As String
        ' reel_audio drives the audio pass over indices 0..9. It is then set to 1 again and reused
        ' as the reel index of the frame-listing loop.
        Dim reel_audio As Integer
        ' lengthreel is an Integer array holding the rounded left slice length per reel.
        ' lengthreel_right is a single Integer, because the right slice length is only needed for
        ' the reel being compressed.
        Dim lengthreel(), lengthreel_right As Integer
        ' The entry is 1 where a reel has a subtitle file and 0 otherwise. The whole array goes to
        ' mkasset and is written to the recovery file as sub1..sub9.
        Dim subs_av(9) As Integer
        ' This holds the reel's measured length, or the capped value on the frame-aligned path. It
        ' is used only as the length of the blank 7.1 track.
        Dim audiolen As String
        ' Each entry is a "start|duration" string for a reel's picture, and mkasset receives the
        ' whole array indexed 1..9.
        Dim reeltimecode_video(9) As String
        ' This is the sound counterpart of reeltimecode_video, built in the same step from the
        ' snd_ fields.
        Dim reeltimecode_audio(9) As String
        ' These are the right-eye image counts per reel, the counterpart of lenmax. The right-eye
        ' slices are computed from them, independently of the left.
        Dim lenmax2() As String
        ' The number of active reels comes from the checkboxes on a fresh start and from the rcv_
        ' state on resume. It is passed to both mkasset and mkkeyfile.
        Dim reelcount As Integer
        ' This is the subtitle source path of the reel being handled. Its folder is also the base
        ' against which that reel's font URIs are resolved and checked.
        Dim filepath_sub As String

        ' These are the left and right source folders of the reel being wrapped when the pictures
        ' are already J2C. Nothing else reads them.
        Dim lookleft, lookright As String

        ' Reel 1 is always active; reels 2..9 follow their checkboxes.
        Dim reelaktiv(9) As Boolean
        ' Entry 0 stays False. That is what makes the audio loop, which starts at index 0, pass
        ' over the unused index without doing any work.
        reelaktiv(1) = True

        ' This is the counter of the subtitle loop. It is set to 1 again right before that loop
        ' runs.
        Dim reel As Integer = 1

        ' This first holds the total number of entries in the reel's left picture folder. It is
        ' then overwritten with the listing index of the entry whose extension is sampled.
        Dim fileanz As Integer
        ' This is the per-reel count of left images with the sampled extension. It is read only to
        ' cap the audio length on the frame-aligned path.
        Dim bildanzahl() As String
        ' This value is passed unchanged to every audio and video make_mxf_file call, so all MXFs
        ' of one run share the same encryption setting.
        Dim encrypt As String
        ' It is set once before any reel is processed, so every reel's audio wrap receives the
        ' same value.
        Dim atmos_supp As Integer
        ' This is the reel index of the compression-and-wrap loop. On resume it starts at the
        ' saved reel instead of reel 1.
        Dim reel_video As Integer
        ' These are the next free positions in frames_left and frames_right for the reel being
        ' listed. They are reset to 0 for each reel and each eye.
        Dim filecounter_left, filecounter_right As Integer

        ' This holds the sampled extension per reel, with its dot and case kept. It filters every
        ' later listing of that reel's two picture folders.
        Dim filetype(9) As String
        ' This stays False on a fresh start. On resume it is True, and together with reel_video =
        ' recovery(2) it selects the saved worker ranges instead of computed ones.
        Dim rec_inprogress As Boolean = False

        ' encrypt is a String, so it becomes "1" or "0". Encryption needs the professional flag,
        ' feature(1) and the checkbox together, and the key file at the end uses the same test.
        If Main.professional = 1 And Main.feature(1) = "1" And enc_aktiv.Checked = True Then
            encrypt = 1
        Else
            encrypt = 0
        End If
        ' atmos_supp is passed to the audio wraps only; the video wraps always pass 0 in that
        ' position.
        If Main.professional = 1 And Main.feature(3) = "1" And atmos_active.Checked = True Then
            atmos_supp = 1
        Else
            atmos_supp = 0
        End If

        ' A resume takes all per-reel state from the rcv_ fields and skips audio wrapping,
        ' subtitle copying and rewriting proc_recovery.txt, going straight to video.
        If recovery(0) = 1 Then
            ' A resume first brings the form forward. Like every form change in this method, the
            ' call goes through Main.windowupdate with the member name and a CallType instead of
            ' touching the control directly.
            Main.windowupdate(Me, "Activate", CallType.Method)
            ' rec_inprogress only changes handling of the reel numbered recovery(2); later reels run
            ' as on a fresh start.
            rec_inprogress = True
            ' On resume the reel flags come from rcv_reelaktiv, not from the checkboxes, so the
            ' reels processed are the ones saved with the interrupted run.
            reelaktiv = rcv_reelaktiv
            subs_av = rcv_subs
            ' The file-name stem is taken from recovery(1) and is not rebuilt from film_name. The
            ' v_ files of resumed reels therefore carry the same stem as the a_ files already
            ' written.
            framepath = recovery(1)
            ' Restoring the saved extensions also restores the J2C test on filetype(1), which
            ' decides again whether compression runs for the resumed reels.
            filetype = rcv_filetype
            ' The saved durations are what the video wraps of the resumed reels receive. They are
            ' the same values the audio of those reels was wrapped with.
            audiolenframes = rcv_audiolen
            ' reelcount and the two timecode arrays are restored because mkasset at the end needs
            ' them, and their fresh-start computation is skipped on this path.
            reelcount = rcv_reelcount
            reeltimecode_audio = rcv_reeltimecode_audio
            reeltimecode_video = rcv_reeltimecode_video
        Else
            ' The key is uppercased before it is used for the MXF files and before it is written
            ' to the recovery file.
            If Main.professional = 1 And Main.feature(1) = "1" And enc_aktiv.Checked = True Then
                ' The uppercased key is written back into enc_key. Every later read of
                ' enc_key.Text, for the MXFs, the recovery file and the key file, sees the
                ' uppercased text.
                Main.windowupdate(enc_key, "Text", CallType.Let, Main.toupperchar(enc_key.Text))
            End If
            ' The defaults ensure the file name and the metadata fields are never empty, and framepath is
            ' derived after them.
            If film_name.Text = "" Then
                ' With an empty name the default "A Film" is used both for the metadata and,
                ' through whitetounderline, for framepath. framepath is derived only after this
                ' point.
                Main.windowupdate(film_name, "Text", CallType.Let, "A Film")
            End If
            If film_bem.Text = "" Then
                ' film_bem gets the same default as film_name. It is passed to mkasset and
                ' mkkeyfile and is saved in the recovery file.
                Main.windowupdate(film_bem, "Text", CallType.Let, "A Film")
            End If
            If film_erst.Text = "" Then
                ' film_erst defaults to "none". It goes to mkasset and to the recovery file.
                Main.windowupdate(film_erst, "Text", CallType.Let, "none")
            End If

            ' Each reel owns eight chanlist entries: reel n uses 8(n-1)+1 .. 8n, so reel 3 uses
            ' 17..24. Their sum selects the audio layout below.
            For counter = 1 To 8
                ' chanlist is read from index 1 here. Reel 1 is summed without any test because it
                ' is always active.
                audio_channels(1) = audio_channels(1) + chanlist(counter)
            Next

            ' reelaktiv is set here, before any other pass, so every later loop tests reelaktiv
            ' instead of the checkbox. That is also what lets a resume substitute the saved flags.
            If reel2aktiv.Checked = True Then
                reelaktiv(2) = True
                ' Reel 2 sums chanlist(9..16). An inactive reel keeps a sum of 0, so it can never
                ' trip the channel check below.
                For counter = 9 To 16
                    audio_channels(2) = audio_channels(2) + chanlist(counter)
                Next
            End If
            If reel3aktiv.Checked = True Then
                reelaktiv(3) = True
                ' The same scheme continues: reel 3 starts at 8 * 2 + 1 = 17 and ends at 8 * 3 =
                ' 24.
                For counter = 17 To 24
                    audio_channels(3) = audio_channels(3) + chanlist(counter)
                Next
            End If
            If reel4aktiv.Checked = True Then
                reelaktiv(4) = True
                For counter = 25 To 32
                    audio_channels(4) = audio_channels(4) + chanlist(counter)
                Next
            End If
            If reel5aktiv.Checked = True Then
                reelaktiv(5) = True
                For counter = 33 To 40
                    audio_channels(5) = audio_channels(5) + chanlist(counter)
                Next
            End If
            If reel6aktiv.Checked = True Then
                reelaktiv(6) = True
                For counter = 41 To 48
                    audio_channels(6) = audio_channels(6) + chanlist(counter)
                Next
            End If
            If reel7aktiv.Checked = True Then
                reelaktiv(7) = True
                For counter = 49 To 56
                    audio_channels(7) = audio_channels(7) + chanlist(counter)
                Next
            End If
            If reel8aktiv.Checked = True Then
                reelaktiv(8) = True
                For counter = 57 To 64
                    audio_channels(8) = audio_channels(8) + chanlist(counter)
                Next
            End If
            If reel9aktiv.Checked = True Then
                reelaktiv(9) = True
                For counter = 65 To 72
                    ' Reel 9 takes the last block, chanlist(65..72), so chanlist is read up to
                    ' index 72.
                    audio_channels(9) = audio_channels(9) + chanlist(counter)
                Next
            End If

            ' Any reel summing to 7 or more needs both the professional flag and feature(3).
            ' Otherwise the run stops here, before any folder is created, and the form stays open.
            For countersub = 1 To 9
                ' Only sums of 7 or more are gated. A reel summing to 6 passes with any flag
                ' values. A reel summing to 7 needs professional = 1 and feature(3) = "1".
                If audio_channels(countersub) >= 7 And (Main.feature(3) = "0" Or Main.professional = 0) Then
                    ' The message is shown through Main.windowmsgbox with the form passed in. The
                    ' GoTo after it then leaves the loop at the first reel that fails.
                    Main.windowmsgbox(Me, Main.getmsg(29, ""))
                    ' GoTo skipeverything jumps past all build steps. No MkDir has run yet, so
                    ' nothing has been written to the destination.
                    GoTo skipeverything
                End If
            Next

            ' framepath is the film name as passed through whitetounderline. It appears in every output
            ' file name (a_, v_, SUB_) and is saved in the recovery file as filmdateiname.
            framepath = Main.whitetounderline(film_name.Text)

            ' DCP under the destination holds every output of the run: the MXFs, the subtitle
            ' copies and fonts, the progress files and the temp folders.
            MkDir(dcp_dst.Text & "\DCP")
            ' DCP\temp is the folder where blankaudio.wav is created and deleted for each reel.
            MkDir(dcp_dst.Text & "\DCP\temp")
            ' From here on a failing statement is no longer skipped. The audio pass, the subtitle
            ' parse and the recovery file all run under builderr.
            On Error GoTo builderr

            ' Indexed by reel 1..9; index 0 stays unused.
            ReDim bildanzahl(9)
            ' reel_audio starts at 0, and reelaktiv(0) is never set, so index 0 is skipped and reels
            ' run 1..9.
            While reel_audio <= 9
                ' Entry 0 is False, so the first pass of this loop only increments reel_audio.
                If reelaktiv(reel_audio) = True Then

                    Select Case reel_audio
                        Case 1
                            ' This count includes every file in the folder, whatever its
                            ' extension.
                            fileanz = IO.Directory.GetFiles(picl_src.Text).Length
                        Case 2
                            fileanz = IO.Directory.GetFiles(picl_src2.Text).Length
                        Case 3
                            fileanz = IO.Directory.GetFiles(picl_src3.Text).Length
                        Case 4
                            fileanz = IO.Directory.GetFiles(picl_src4.Text).Length
                        Case 5
                            fileanz = IO.Directory.GetFiles(picl_src5.Text).Length
                        Case 6
                            fileanz = IO.Directory.GetFiles(picl_src6.Text).Length
                        Case 7
                            fileanz = IO.Directory.GetFiles(picl_src7.Text).Length
                        Case 8
                            fileanz = IO.Directory.GetFiles(picl_src8.Text).Length
                        Case 9
                            fileanz = IO.Directory.GetFiles(picl_src9.Text).Length
                    End Select

                    ' This picks an entry near the middle of the folder listing; its extension
                    ' becomes the reel's filetype. The Double result is stored in an Integer, so
                    ' banker's rounding applies. 100 files give 51, and 101 files give 51.5, which
                    ' becomes 52. With fewer than 3 files the index lands past the last listed
                    ' entry, and the extension comes back empty.
                    fileanz = (fileanz / 2) + 1

                    ' Holds up to 400001 paths, indices 0..400000.
                    Dim files2(400000)
                    ' filecounter2 ends equal to the number of listed entries. Only
                    ' files2(fileanz) is read afterwards.
                    Dim filecounter2 As Integer = 0
                    Select Case reel_audio
                        Case 1
                            ' The folder is listed again rather than reusing the count above, and
                            ' its entries go into files2 in GetFiles order starting at 0. More
                            ' than 400001 entries push the index past the bound of files2, which
                            ' raises an error and, under builderr, stops the run.
                            For Each foundFileb As String In IO.Directory.GetFiles(picl_src.Text)
                                files2(filecounter2) = foundFileb
                                filecounter2 = filecounter2 + 1
                            Next
                        Case 2
                            For Each foundFileb As String In IO.Directory.GetFiles(picl_src2.Text)
                                files2(filecounter2) = foundFileb
                                filecounter2 = filecounter2 + 1
                            Next
                        Case 3
                            For Each foundFileb As String In IO.Directory.GetFiles(picl_src3.Text)
                                files2(filecounter2) = foundFileb
                                filecounter2 = filecounter2 + 1
                            Next
                        Case 4
                            For Each foundFileb As String In IO.Directory.GetFiles(picl_src4.Text)
                                files2(filecounter2) = foundFileb
                                filecounter2 = filecounter2 + 1
                            Next
                        Case 5
                            For Each foundFileb As String In IO.Directory.GetFiles(picl_src5.Text)
                                files2(filecounter2) = foundFileb
                                filecounter2 = filecounter2 + 1
                            Next
                        Case 6
                            For Each foundFileb As String In IO.Directory.GetFiles(picl_src6.Text)
                                files2(filecounter2) = foundFileb
                                filecounter2 = filecounter2 + 1
                            Next
                        Case 7
                            For Each foundFileb As String In IO.Directory.GetFiles(picl_src7.Text)
                                files2(filecounter2) = foundFileb
                                filecounter2 = filecounter2 + 1
                            Next
                        Case 8
                            For Each foundFileb As String In IO.Directory.GetFiles(picl_src8.Text)
                                files2(filecounter2) = foundFileb
                                filecounter2 = filecounter2 + 1
                            Next
                        Case 9
                            For Each foundFileb As String In IO.Directory.GetFiles(picl_src9.Text)
                                files2(filecounter2) = foundFileb
                                filecounter2 = filecounter2 + 1
                            Next
                    End Select

                    ' The extension keeps its leading dot and its case. Only reel 1's value is
                    ' compared with ".J2C" and ".j2c" below, and that one comparison decides for
                    ' all reels whether frames are compressed or wrapped as they are.
                    filetype(reel_audio) = IO.Path.GetExtension(files2(fileanz))

                    ' With frame alignment on and no offset for the reel, the audio length is
                    ' capped at the number of image files with the same extension. Otherwise the
                    ' fixed value 429496729 is stored, and that value is passed as the duration
                    ' for both the audio and the video MXF of this reel.
                    If Main.framealign = True And roffset(reel_audio) = False Then
                        ' On the frame-aligned path both the wave length and the image count are
                        ' read, and the smaller of the two is kept below.
                        Select Case reel_audio
                            Case 1
                                ' waveinfo is asked for the "length" of the reel's L source,
                                ' l_src, at the form's frame rate. That one file alone sets the
                                ' reel's audio length.
                                audiolenframes(reel_audio) = Main.waveinfo("length", l_src.Text, framerate.Text)
                                ' This counts only files with the reel's extension; that count is
                                ' the image count used for the audio cap.
                                bildanzahl(reel_audio) = IO.Directory.GetFiles(picl_src.Text, "*" & filetype(reel_audio)).Length
                            Case 2
                                audiolenframes(reel_audio) = Main.waveinfo("length", l_src2.Text, framerate.Text)
                                bildanzahl(reel_audio) = IO.Directory.GetFiles(picl_src2.Text, "*" & filetype(reel_audio)).Length
                            Case 3
                                audiolenframes(reel_audio) = Main.waveinfo("length", l_src3.Text, framerate.Text)
                                bildanzahl(reel_audio) = IO.Directory.GetFiles(picl_src3.Text, "*" & filetype(reel_audio)).Length
                            Case 4
                                audiolenframes(reel_audio) = Main.waveinfo("length", l_src4.Text, framerate.Text)
                                bildanzahl(reel_audio) = IO.Directory.GetFiles(picl_src4.Text, "*" & filetype(reel_audio)).Length
                            Case 5
                                audiolenframes(reel_audio) = Main.waveinfo("length", l_src5.Text, framerate.Text)
                                bildanzahl(reel_audio) = IO.Directory.GetFiles(picl_src5.Text, "*" & filetype(reel_audio)).Length
                            Case 6
                                audiolenframes(reel_audio) = Main.waveinfo("length", l_src6.Text, framerate.Text)
                                bildanzahl(reel_audio) = IO.Directory.GetFiles(picl_src6.Text, "*" & filetype(reel_audio)).Length
                            Case 7
                                audiolenframes(reel_audio) = Main.waveinfo("length", l_src7.Text, framerate.Text)
                                bildanzahl(reel_audio) = IO.Directory.GetFiles(picl_src7.Text, "*" & filetype(reel_audio)).Length
                            Case 8
                                audiolenframes(reel_audio) = Main.waveinfo("length", l_src8.Text, framerate.Text)
                                bildanzahl(reel_audio) = IO.Directory.GetFiles(picl_src8.Text, "*" & filetype(reel_audio)).Length
                            Case 9
                                audiolenframes(reel_audio) = Main.waveinfo("length", l_src9.Text, framerate.Text)
                                bildanzahl(reel_audio) = IO.Directory.GetFiles(picl_src9.Text, "*" & filetype(reel_audio)).Length
                        End Select

                        ' Val compares the two as numbers, not as text. Example: 2400 audio frames
                        ' and 2398 image files give 2398.
                        If Val(audiolenframes(reel_audio)) > Val(bildanzahl(reel_audio)) Then
                            ' When the audio is longer than the images, it is cut to the image
                            ' count.
                            audiolenframes(reel_audio) = bildanzahl(reel_audio)
                        ElseIf Val(bildanzahl(reel_audio)) > Val(audiolenframes(reel_audio)) Then
                            ' When the images outnumber the audio frames, the audio length is
                            ' kept. Equal values also leave it unchanged, so the smaller of the
                            ' two is always what ends up stored.
                            audiolenframes(reel_audio) = audiolenframes(reel_audio)
                        End If

                        ' audiolen is the length handed to make_black_wav_file, so the blank track
                        ' matches the duration used for this reel.
                        audiolen = audiolenframes(reel_audio)
                    Else
                        ' Without frame alignment, or for a reel marked in roffset, only the wave
                        ' length is read, and it serves only as the length of the blank track.
                        Select Case reel_audio
                            Case 1
                                audiolen = Main.waveinfo("length", l_src.Text, framerate.Text)
                            Case 2
                                audiolen = Main.waveinfo("length", l_src2.Text, framerate.Text)
                            Case 3
                                audiolen = Main.waveinfo("length", l_src3.Text, framerate.Text)
                            Case 4
                                audiolen = Main.waveinfo("length", l_src4.Text, framerate.Text)
                            Case 5
                                audiolen = Main.waveinfo("length", l_src5.Text, framerate.Text)
                            Case 6
                                audiolen = Main.waveinfo("length", l_src6.Text, framerate.Text)
                            Case 7
                                audiolen = Main.waveinfo("length", l_src7.Text, framerate.Text)
                            Case 8
                                audiolen = Main.waveinfo("length", l_src8.Text, framerate.Text)
                            Case 9
                                audiolen = Main.waveinfo("length", l_src9.Text, framerate.Text)
                        End Select
                        ' This value replaces the measured length as the duration of both MXFs of
                        ' the reel. It is also the value saved as audiolenN in the recovery file.
                        audiolenframes(reel_audio) = 429496729
                    End If

                    ' The blank track is made per reel with that reel's length, and it is deleted
                    ' after the reel's audio wrap. The next reel therefore never reuses a file of
                    ' the wrong length.
                    If Main.feature(3) = "1" And (audio_channels(reel_audio) = 7 Or audio_channels(reel_audio) = 8) Then
                        ' The status line is updated before the blank track is made. The track
                        ' exists only for reels of 7 or 8 channels, and only when feature(3) is
                        ' on.
                        Main.windowupdate(step_dis, "Text", CallType.Let, "Reel " & reel_audio & " Creating blank track for 7.1...")
                        ' The blank file is written into DCP\temp with the reel's audiolen. The
                        ' third argument is always 48.
                        Main.make_black_wav_file(dcp_dst.Text & "\DCP\temp\blankaudio.wav", audiolen, 48)
                    End If

                    ' The status text is updated for each reel before its wrap, so the display
                    ' names the reel being processed.
                    Main.windowupdate(step_dis, "Text", CallType.Let, "Reel " & reel_audio & " Audio Wrapping...")
                    Select Case reel_audio
                        Case 1
                            ' The layout is chosen by the highest filled field. Rs gives 6 paths,
                            ' L|R|C|LFE|Ls|Rs; LFE gives 4; R gives 2; otherwise L alone is used.
                            ' The "|" separates the input list for make_mxf_file.
                            If audio_channels(reel_audio) <= 6 Then
                                ' Rs is tested first, so a filled Rs alone selects the 6-path list
                                ' even when C, LFE or Ls are empty. Those empty fields then appear
                                ' as empty entries between the bars.
                                If rsr_src.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src.Text & "|" & r_src.Text & "|" & c_src.Text & "|" & lfe_src.Text & "|" & lsr_src.Text & "|" & rsr_src.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                ElseIf lfe_src.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src.Text & "|" & r_src.Text & "|" & c_src.Text & "|" & lfe_src.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                ElseIf r_src.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src.Text & "|" & r_src.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                Else
                                    ' Only L is passed when R, LFE and Rs are all empty. The other
                                    ' fields are not read.
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                End If
                            ElseIf audio_channels(reel_audio) = 7 Or audio_channels(reel_audio) = 8 Then
                                ' For 7 or 8 channels a filled Ls selects a 12-path list: the six
                                ' 5.1 paths, the blank track four times, then the back-surround
                                ' pair lbsr and rbsr.
                                If lsr_src.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src.Text & "|" & r_src.Text & "|" & c_src.Text & "|" & lfe_src.Text & "|" & lsr_src.Text & "|" & rsr_src.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & lbsr_src.Text & "|" & rbsr_src.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                Else
                                    ' Without Ls the list has 8 paths: L, R and C, then the blank
                                    ' track four times, and last the file in the LFE field.
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src.Text & "|" & r_src.Text & "|" & c_src.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & lfe_src.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                End If
                            End If
                        ' Reels 2..9 repeat reel 1's layout choice with their own numbered fields.
                        ' Only the sources and the reel number in the output name differ.
                        Case 2
                            If audio_channels(reel_audio) <= 6 Then
                                ' As with reel 1, a filled Rs takes precedence over every other
                                ' layout test.
                                If rsr_src2.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src2.Text & "|" & r_src2.Text & "|" & c_src2.Text & "|" & lfe_src2.Text & "|" & lsr_src2.Text & "|" & rsr_src2.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                ElseIf lfe_src2.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src2.Text & "|" & r_src2.Text & "|" & c_src2.Text & "|" & lfe_src2.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                ElseIf r_src2.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src2.Text & "|" & r_src2.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                Else
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src2.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                End If
                            ElseIf audio_channels(reel_audio) = 7 Or audio_channels(reel_audio) = 8 Then
                                ' For reel 2 the back surrounds come from lbsr_src2 and rbsr_src2,
                                ' and only when lsr_src2 is filled.
                                If lsr_src2.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src2.Text & "|" & r_src2.Text & "|" & c_src2.Text & "|" & lfe_src2.Text & "|" & lsr_src2.Text & "|" & rsr_src2.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & lbsr_src2.Text & "|" & rbsr_src2.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                Else
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src2.Text & "|" & r_src2.Text & "|" & c_src2.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & lfe_src2.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                End If
                            End If
                        Case 3
                            If audio_channels(reel_audio) <= 6 Then
                                If rsr_src3.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src3.Text & "|" & r_src3.Text & "|" & c_src3.Text & "|" & lfe_src3.Text & "|" & lsr_src3.Text & "|" & rsr_src3.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                ElseIf lfe_src3.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src3.Text & "|" & r_src3.Text & "|" & c_src3.Text & "|" & lfe_src3.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                ElseIf r_src3.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src3.Text & "|" & r_src3.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                Else
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src3.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                End If
                            ElseIf audio_channels(reel_audio) = 7 Or audio_channels(reel_audio) = 8 Then
                                If lsr_src3.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src3.Text & "|" & r_src3.Text & "|" & c_src3.Text & "|" & lfe_src3.Text & "|" & lsr_src3.Text & "|" & rsr_src3.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & lbsr_src3.Text & "|" & rbsr_src3.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                Else
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src3.Text & "|" & r_src3.Text & "|" & c_src3.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & lfe_src3.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                End If
                            End If
                        Case 4
                            If audio_channels(reel_audio) <= 6 Then
                                If rsr_src4.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src4.Text & "|" & r_src4.Text & "|" & c_src4.Text & "|" & lfe_src4.Text & "|" & lsr_src4.Text & "|" & rsr_src4.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                ElseIf lfe_src4.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src4.Text & "|" & r_src4.Text & "|" & c_src4.Text & "|" & lfe_src4.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                ElseIf r_src4.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src4.Text & "|" & r_src4.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                Else
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src4.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                End If
                            ElseIf audio_channels(reel_audio) = 7 Or audio_channels(reel_audio) = 8 Then
                                If lsr_src4.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src4.Text & "|" & r_src4.Text & "|" & c_src4.Text & "|" & lfe_src4.Text & "|" & lsr_src4.Text & "|" & rsr_src4.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & lbsr_src4.Text & "|" & rbsr_src4.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                Else
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src4.Text & "|" & r_src4.Text & "|" & c_src4.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & lfe_src4.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                End If
                            End If
                        Case 5
                            If audio_channels(reel_audio) <= 6 Then
                                If rsr_src5.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src5.Text & "|" & r_src5.Text & "|" & c_src5.Text & "|" & lfe_src5.Text & "|" & lsr_src5.Text & "|" & rsr_src5.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                ElseIf lfe_src5.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src5.Text & "|" & r_src5.Text & "|" & c_src5.Text & "|" & lfe_src5.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                ElseIf r_src5.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src5.Text & "|" & r_src5.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                Else
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src5.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                End If
                            ElseIf audio_channels(reel_audio) = 7 Or audio_channels(reel_audio) = 8 Then
                                If lsr_src5.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src5.Text & "|" & r_src5.Text & "|" & c_src5.Text & "|" & lfe_src5.Text & "|" & lsr_src5.Text & "|" & rsr_src5.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & lbsr_src5.Text & "|" & rbsr_src5.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                Else
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src5.Text & "|" & r_src5.Text & "|" & c_src5.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & lfe_src5.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                End If
                            End If
                        Case 6
                            If audio_channels(reel_audio) <= 6 Then
                                If rsr_src6.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src6.Text & "|" & r_src6.Text & "|" & c_src6.Text & "|" & lfe_src6.Text & "|" & lsr_src6.Text & "|" & rsr_src6.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                ElseIf lfe_src6.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src6.Text & "|" & r_src6.Text & "|" & c_src6.Text & "|" & lfe_src6.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                ElseIf r_src6.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src6.Text & "|" & r_src6.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                Else
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src6.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                End If
                            ElseIf audio_channels(reel_audio) = 7 Or audio_channels(reel_audio) = 8 Then
                                If lsr_src6.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src6.Text & "|" & r_src6.Text & "|" & c_src6.Text & "|" & lfe_src6.Text & "|" & lsr_src6.Text & "|" & rsr_src6.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & lbsr_src6.Text & "|" & rbsr_src6.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                Else
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src6.Text & "|" & r_src6.Text & "|" & c_src6.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & lfe_src6.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                End If
                            End If
                        Case 7
                            If audio_channels(reel_audio) <= 6 Then
                                If rsr_src7.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src7.Text & "|" & r_src7.Text & "|" & c_src7.Text & "|" & lfe_src7.Text & "|" & lsr_src7.Text & "|" & rsr_src7.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                ElseIf lfe_src7.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src7.Text & "|" & r_src7.Text & "|" & c_src7.Text & "|" & lfe_src7.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                ElseIf r_src7.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src7.Text & "|" & r_src7.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                Else
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src7.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                End If
                            ElseIf audio_channels(reel_audio) = 7 Or audio_channels(reel_audio) = 8 Then
                                If lsr_src7.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src7.Text & "|" & r_src7.Text & "|" & c_src7.Text & "|" & lfe_src7.Text & "|" & lsr_src7.Text & "|" & rsr_src7.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & lbsr_src7.Text & "|" & rbsr_src7.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                Else
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src7.Text & "|" & r_src7.Text & "|" & c_src7.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & lfe_src7.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                End If
                            End If
                        Case 8
                            If audio_channels(reel_audio) <= 6 Then
                                If rsr_src8.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src8.Text & "|" & r_src8.Text & "|" & c_src8.Text & "|" & lfe_src8.Text & "|" & lsr_src8.Text & "|" & rsr_src8.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                ElseIf lfe_src8.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src8.Text & "|" & r_src8.Text & "|" & c_src8.Text & "|" & lfe_src8.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                ElseIf r_src8.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src8.Text & "|" & r_src8.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                Else
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src8.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                End If
                            ElseIf audio_channels(reel_audio) = 7 Or audio_channels(reel_audio) = 8 Then
                                If lsr_src8.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src8.Text & "|" & r_src8.Text & "|" & c_src8.Text & "|" & lfe_src8.Text & "|" & lsr_src8.Text & "|" & rsr_src8.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & lbsr_src8.Text & "|" & rbsr_src8.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                Else
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src8.Text & "|" & r_src8.Text & "|" & c_src8.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & lfe_src8.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                End If
                            End If
                        ' Reel 9 is the last case and uses the fields with suffix 9 under the same
                        ' rules.
                        Case 9
                            If audio_channels(reel_audio) <= 6 Then
                                If rsr_src9.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src9.Text & "|" & r_src9.Text & "|" & c_src9.Text & "|" & lfe_src9.Text & "|" & lsr_src9.Text & "|" & rsr_src9.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                ElseIf lfe_src9.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src9.Text & "|" & r_src9.Text & "|" & c_src9.Text & "|" & lfe_src9.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                ElseIf r_src9.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src9.Text & "|" & r_src9.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                Else
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src9.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                End If
                            ElseIf audio_channels(reel_audio) = 7 Or audio_channels(reel_audio) = 8 Then
                                If lsr_src9.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src9.Text & "|" & r_src9.Text & "|" & c_src9.Text & "|" & lfe_src9.Text & "|" & lsr_src9.Text & "|" & rsr_src9.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & lbsr_src9.Text & "|" & rbsr_src9.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                Else
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & framepath & "_Reel" & reel_audio & ".PCM.mxf", l_src9.Text & "|" & r_src9.Text & "|" & c_src9.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & lfe_src9.Text, 0, 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_audio), 0, atmos_supp)
                                End If
                            End If
                    End Select

                    ' The condition is the same one used to create the file, so the file is
                    ' deleted only where it was made. The next 7.1 reel creates a fresh one with
                    ' its own length.
                    If Main.feature(3) = "1" And (audio_channels(reel_audio) = 7 Or audio_channels(reel_audio) = 8) Then
                        My.Computer.FileSystem.DeleteFile(dcp_dst.Text & "\DCP\temp\blankaudio.wav")
                    End If
                End If
                reel_audio = reel_audio + 1
            End While

            ' The audio phase takes the bar to 10 percent. Nothing between here and the end of the
            ' video loop advances it further.
            Main.windowupdate(ProgressBar1, "Value", CallType.Let, 10)

            ' Subtitles are handled only with the professional flag and feature(4). The same test
            ' sets subs_av below, so SUB files exist exactly where subs_av tells mkasset to
            ' reference them.
            If Main.professional = 1 And Main.feature(4) = "1" Then
                ' Only active reels are visited, so a subtitle path left in the field of an
                ' inactive reel is neither copied nor parsed.
                reel = 1
                While reel <= 9
                    If reelaktiv(reel) = True Then
                        Select Case reel
                            Case 1
                                filepath_sub = sub_src.Text
                            Case 2
                                filepath_sub = sub_src2.Text
                            Case 3
                                filepath_sub = sub_src3.Text
                            Case 4
                                filepath_sub = sub_src4.Text
                            Case 5
                                filepath_sub = sub_src5.Text
                            Case 6
                                filepath_sub = sub_src6.Text
                            Case 7
                                filepath_sub = sub_src7.Text
                            Case 8
                                filepath_sub = sub_src8.Text
                            Case 9
                                filepath_sub = sub_src9.Text
                        End Select
                        ' An empty path means the reel has no subtitles, and no SUB_ file is made
                        ' for it.
                        If filepath_sub <> "" Then
                            Main.windowupdate(step_dis, "Text", CallType.Let, "Reel " & reel & " Subtitle processing...")
                            ' Overwrite is on, so a copy left by an earlier run is replaced by the
                            ' current subtitle file before it is parsed.
                            My.Computer.FileSystem.CopyFile(filepath_sub, dcp_dst.Text & "\DCP\SUB_" & framepath & "_Reel" & reel & ".xml", True)
                            ' font_counter counts the LoadFont elements found and is the next free
                            ' slot in fonts. A 101st LoadFont would index past fonts(99) and end
                            ' the run at builderr.
                            Dim font_counter As Integer
                            font_counter = 0

                            ' Up to 100 font URIs per subtitle file (indices 0..99).
                            Dim fonts(99) As String
                            ' font_pos walks the child nodes by index, and font_section is their
                            ' count. A document has a single root, so the node loop below makes at
                            ' most one pass.
                            Dim font_pos, font_section As Integer
                            font_pos = 0
                            Dim doc As New XmlDocument
                            ' The copy in the DCP folder is parsed, not the source, so the fonts
                            ' collected are those named in the file written to DCP.
                            doc.Load(dcp_dst.Text & "\DCP\SUB_" & framepath & "_Reel" & reel & ".xml")
                            ' Only direct children of the root DCSubtitle element are scanned.
                            ' Each LoadFont must carry a URI attribute.
                            Dim nodes As XmlNodeList = doc.SelectNodes("/DCSubtitle")
                            For Each node As XmlNode In nodes
                                ' The count is taken once per root node, before the index walk
                                ' starts.
                                font_section = node.ChildNodes.Count
                                While font_pos < font_section

                                    ' Names are compared exactly, so a differently cased element
                                    ' such as loadfont is not counted. Comment and text nodes have
                                    ' other names and are passed over.
                                    If node.ChildNodes.Item(font_pos).Name = "LoadFont" Then

                                        ' GetNamedItem returns Nothing when URI is absent, and
                                        ' reading .Value on that raises an error that ends the run
                                        ' at builderr.
                                        fonts(font_counter) = node.ChildNodes.Item(font_pos).Attributes.GetNamedItem("URI").Value
                                        font_counter = font_counter + 1

                                    End If
                                    font_pos = font_pos + 1
                                End While
                            Next
                            ' Trims the array to the fonts found. With none, font_counter - 1 = -1 gives
                            ' an empty array, and the copy loop does nothing.
                            ReDim Preserve fonts(font_counter - 1)

                            ' Each URI is joined to both folders as plain text. Duplicate URIs are
                            ' copied once per occurrence, and because overwrite is on, the result
                            ' is a single copy.
                            For Each subfont As String In fonts
                                ' A font is copied only if its URI resolves inside the subtitle's
                                ' folder and also inside the DCP folder. A URI with "..", or one
                                ' that is absolute, fails both tests and is not copied. The copy
                                ' keeps the relative URI path and overwrites.
                                If IsInsideFolder(System.IO.Path.GetDirectoryName(filepath_sub) & "\", System.IO.Path.GetDirectoryName(filepath_sub) & "\" & subfont) And IsInsideFolder(dcp_dst.Text & "\DCP\", dcp_dst.Text & "\DCP\" & subfont) Then
                                    My.Computer.FileSystem.CopyFile(System.IO.Path.GetDirectoryName(filepath_sub) & "\" & subfont, dcp_dst.Text & "\DCP\" & subfont, True)
                                End If
                            Next
                        End If
                    End If
                    ' reel ends at 10 after the loop and is not read again.
                    reel = reel + 1
                End While
            End If

            ' Convert.ToInt32(True) is 1, so this counts reel 1 plus every checked reel. Reels 1,
            ' 2 and 5 give 3. The count need not match the highest reel number.
            reelcount = Convert.ToInt32(reel9aktiv.Checked) + Convert.ToInt32(reel8aktiv.Checked) + Convert.ToInt32(reel7aktiv.Checked) + Convert.ToInt32(reel6aktiv.Checked) + Convert.ToInt32(reel5aktiv.Checked) + Convert.ToInt32(reel4aktiv.Checked) + Convert.ToInt32(reel3aktiv.Checked) + Convert.ToInt32(reel2aktiv.Checked) + 1

            ' An empty picture start sets both picture and sound to "1000000|1000000", ignoring
            ' the sound fields. Otherwise each entry is "start|duration" taken from the reel's
            ' fields.
            If pic_start.Text = "" Then
                ' An inactive reel with an empty start also gets this pair. All nine entries are
                ' filled and saved, whatever the reel count.
                reeltimecode_video(1) = "1000000|1000000"
                reeltimecode_audio(1) = "1000000|1000000"
            Else
                ' No number check is made here. The text goes to mkasset and to the recovery file
                ' exactly as typed.
                reeltimecode_video(1) = pic_start.Text & "|" & pic_duration.Text
                reeltimecode_audio(1) = snd_start.Text & "|" & snd_duration.Text
            End If
            ' Reels 2..9 follow the same pattern, each from its own fields. The test is on the
            ' picture start alone, so an empty start with a filled duration still yields the fixed
            ' pair.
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

            ' subs_av(n) = 1 marks reel n as having a subtitle file for the recovery file and for
            ' mkasset.
            If Main.professional = 1 And Main.feature(4) = "1" Then
                ' A filled field sets 1, and an empty one leaves the array's default of 0.
                If sub_src.Text <> "" Then
                    subs_av(1) = 1
                End If
                If sub_src2.Text <> "" Then
                    subs_av(2) = 1
                End If
                If sub_src3.Text <> "" Then
                    subs_av(3) = 1
                End If
                If sub_src4.Text <> "" Then
                    subs_av(4) = 1
                End If
                If sub_src5.Text <> "" Then
                    subs_av(5) = 1
                End If
                If sub_src6.Text <> "" Then
                    subs_av(6) = 1
                End If
                If sub_src7.Text <> "" Then
                    subs_av(7) = 1
                End If
                If sub_src8.Text <> "" Then
                    subs_av(8) = 1
                End If
                If sub_src9.Text <> "" Then
                    subs_av(9) = 1
                End If
            Else
                ' Without the subtitle feature every entry is set to 0 explicitly. That matches
                ' the copy loop above, which was skipped under the same test.
                subs_av(1) = 0
                subs_av(2) = 0
                subs_av(3) = 0
                subs_av(4) = 0
                subs_av(5) = 0
                subs_av(6) = 0
                subs_av(7) = 0
                subs_av(8) = 0
                subs_av(9) = 0
            End If

            ' The recovery file is written only when compression will run, and it is written
            ' before any frame is encoded, so an interruption during compression can resume from
            ' it. Each line is key=value.
            If filetype(1) <> ".J2C" And filetype(1) <> ".j2c" Then
                ' FileMode.Create replaces any proc_recovery.txt left by an earlier run in the
                ' same destination.
                Dim procfile As New IO.FileStream(dcp_dst.Text & "\DCP\proc_recovery.txt", IO.FileMode.Create)
                ' The writer is closed at the end of this block, and closing it also flushes every
                ' line to the file.
                Dim procwriter As New IO.StreamWriter(procfile)
                ' The mode line marks the file as belonging to a 3D build.
                procwriter.Write("mode=3dfilm" & vbNewLine)
                ' The thread count is saved because on resume the number of worker lines read,
                ' from recovery(3) onward, is Main.threads / 2.
                procwriter.Write("threads=" & Main.threads & vbNewLine)
                ' All nine left and right source folders are saved, whether or not their reel is
                ' active.
                procwriter.Write("dcp_dst=" & dcp_dst.Text & vbNewLine)
                procwriter.Write("picl_src=" & picl_src.Text & vbNewLine)
                procwriter.Write("picl_src2=" & picl_src2.Text & vbNewLine)
                procwriter.Write("picl_src3=" & picl_src3.Text & vbNewLine)
                procwriter.Write("picl_src4=" & picl_src4.Text & vbNewLine)
                procwriter.Write("picl_src5=" & picl_src5.Text & vbNewLine)
                procwriter.Write("picl_src6=" & picl_src6.Text & vbNewLine)
                procwriter.Write("picl_src7=" & picl_src7.Text & vbNewLine)
                procwriter.Write("picl_src8=" & picl_src8.Text & vbNewLine)
                procwriter.Write("picl_src9=" & picl_src9.Text & vbNewLine)
                procwriter.Write("picr_src=" & picr_src.Text & vbNewLine)
                procwriter.Write("picr_src2=" & picr_src2.Text & vbNewLine)
                procwriter.Write("picr_src3=" & picr_src3.Text & vbNewLine)
                procwriter.Write("picr_src4=" & picr_src4.Text & vbNewLine)
                procwriter.Write("picr_src5=" & picr_src5.Text & vbNewLine)
                procwriter.Write("picr_src6=" & picr_src6.Text & vbNewLine)
                procwriter.Write("picr_src7=" & picr_src7.Text & vbNewLine)
                procwriter.Write("picr_src8=" & picr_src8.Text & vbNewLine)
                procwriter.Write("picr_src9=" & picr_src9.Text & vbNewLine)
                ' The metadata fields are saved after their defaults were applied, so none of them
                ' is written empty.
                procwriter.Write("film_name=" & film_name.Text & vbNewLine)
                procwriter.Write("film_bem=" & film_bem.Text & vbNewLine)
                procwriter.Write("kind=" & kind.Text & vbNewLine)
                procwriter.Write("film_erst=" & film_erst.Text & vbNewLine)
                ' filmdateiname stores the framepath stem, the value that recovery(1) carries on
                ' resume.
                procwriter.Write("filmdateiname=" & framepath & vbNewLine)
                procwriter.Write("reeltimecode_video1=" & reeltimecode_video(1) & vbNewLine)
                procwriter.Write("reeltimecode_video2=" & reeltimecode_video(2) & vbNewLine)
                procwriter.Write("reeltimecode_video3=" & reeltimecode_video(3) & vbNewLine)
                procwriter.Write("reeltimecode_video4=" & reeltimecode_video(4) & vbNewLine)
                procwriter.Write("reeltimecode_video5=" & reeltimecode_video(5) & vbNewLine)
                procwriter.Write("reeltimecode_video6=" & reeltimecode_video(6) & vbNewLine)
                procwriter.Write("reeltimecode_video7=" & reeltimecode_video(7) & vbNewLine)
                procwriter.Write("reeltimecode_video8=" & reeltimecode_video(8) & vbNewLine)
                procwriter.Write("reeltimecode_video9=" & reeltimecode_video(9) & vbNewLine)
                procwriter.Write("reeltimecode_audio1=" & reeltimecode_audio(1) & vbNewLine)
                procwriter.Write("reeltimecode_audio2=" & reeltimecode_audio(2) & vbNewLine)
                procwriter.Write("reeltimecode_audio3=" & reeltimecode_audio(3) & vbNewLine)
                procwriter.Write("reeltimecode_audio4=" & reeltimecode_audio(4) & vbNewLine)
                procwriter.Write("reeltimecode_audio5=" & reeltimecode_audio(5) & vbNewLine)
                procwriter.Write("reeltimecode_audio6=" & reeltimecode_audio(6) & vbNewLine)
                procwriter.Write("reeltimecode_audio7=" & reeltimecode_audio(7) & vbNewLine)
                procwriter.Write("reeltimecode_audio8=" & reeltimecode_audio(8) & vbNewLine)
                procwriter.Write("reeltimecode_audio9=" & reeltimecode_audio(9) & vbNewLine)
                procwriter.Write("framerate=" & framerate.Text & vbNewLine)
                procwriter.Write("sub1=" & subs_av(1) & vbNewLine)
                procwriter.Write("sub2=" & subs_av(2) & vbNewLine)
                procwriter.Write("sub3=" & subs_av(3) & vbNewLine)
                procwriter.Write("sub4=" & subs_av(4) & vbNewLine)
                procwriter.Write("sub5=" & subs_av(5) & vbNewLine)
                procwriter.Write("sub6=" & subs_av(6) & vbNewLine)
                procwriter.Write("sub7=" & subs_av(7) & vbNewLine)
                procwriter.Write("sub8=" & subs_av(8) & vbNewLine)
                procwriter.Write("sub9=" & subs_av(9) & vbNewLine)
                ' All nine extensions are saved. An inactive reel saves an empty one.
                procwriter.Write("filetype1=" & filetype(1) & vbNewLine)
                procwriter.Write("filetype2=" & filetype(2) & vbNewLine)
                procwriter.Write("filetype3=" & filetype(3) & vbNewLine)
                procwriter.Write("filetype4=" & filetype(4) & vbNewLine)
                procwriter.Write("filetype5=" & filetype(5) & vbNewLine)
                procwriter.Write("filetype6=" & filetype(6) & vbNewLine)
                procwriter.Write("filetype7=" & filetype(7) & vbNewLine)
                procwriter.Write("filetype8=" & filetype(8) & vbNewLine)
                procwriter.Write("filetype9=" & filetype(9) & vbNewLine)
                ' The durations are saved exactly as the audio wraps received them. An inactive
                ' reel saves an empty length.
                procwriter.Write("audiolen1=" & audiolenframes(1) & vbNewLine)
                procwriter.Write("audiolen2=" & audiolenframes(2) & vbNewLine)
                procwriter.Write("audiolen3=" & audiolenframes(3) & vbNewLine)
                procwriter.Write("audiolen4=" & audiolenframes(4) & vbNewLine)
                procwriter.Write("audiolen5=" & audiolenframes(5) & vbNewLine)
                procwriter.Write("audiolen6=" & audiolenframes(6) & vbNewLine)
                procwriter.Write("audiolen7=" & audiolenframes(7) & vbNewLine)
                procwriter.Write("audiolen8=" & audiolenframes(8) & vbNewLine)
                procwriter.Write("audiolen9=" & audiolenframes(9) & vbNewLine)
                ' This is the count of active reels, not the highest reel number.
                procwriter.Write("reelcount=" & reelcount & vbNewLine)
                ' The key is saved only when enc_box is enabled and enc_aktiv is checked.
                If enc_box.Enabled = True And enc_aktiv.Checked = True Then
                    ' The key line is written only after the uppercasing above. Its test uses
                    ' enc_box.Enabled, not the professional and feature(1) flags that decide
                    ' encrypt.
                    procwriter.Write("enc_key=" & enc_key.Text & vbNewLine)
                End If
                ' Close is reached only when every Write succeeded, because any error before it
                ' goes to builderr.
                procwriter.Close()
            End If
        End If
        ' A resume arrives here with On Error Resume Next still in force. This statement switches
        ' both paths to builderr before the video work starts.
        On Error GoTo builderr

        ' The status line shows the listing phase, which counts and lists frames for every active
        ' reel.
        Main.windowupdate(step_dis, "Text", CallType.Let, "Video calculating...")
        ' ReDim makes new arrays on every run. lengthreel starts at all zeros, and the lenmax and
        ' lenmax2 entries of inactive reels stay Nothing.
        ReDim lenmax(9), lenmax2(9), lengthreel(9)
        ' Listing starts at reel 1 even on resume, so reels finished before the interruption are
        ' listed again, though not compressed again.
        reel_audio = 1
        ' Frame listing and compression depend only on reel 1's type, whatever the other reels
        ' contain.
        If filetype(1) <> ".J2C" And filetype(1) <> ".j2c" Then
            ' All active reels are listed before any reel is compressed, so frames_left and
            ' frames_right are complete when the first workers start.
            While reel_audio <= 9
                If reelaktiv(reel_audio) = True Then
                    Select Case reel_audio
                        Case 1
                            ' lenmax holds the left-eye count and lenmax2 the right-eye count,
                            ' both filtered by the reel's extension. Each eye is split by its own
                            ' count.
                            lenmax(reel_audio) = IO.Directory.GetFiles(picl_src.Text, "*" & filetype(reel_audio)).Length
                            ' The right folder is filtered by the extension sampled from the left
                            ' folder. Right images with any other extension are neither counted
                            ' nor listed.
                            lenmax2(reel_audio) = IO.Directory.GetFiles(picr_src.Text, "*" & filetype(reel_audio)).Length
                        Case 2
                            lenmax(reel_audio) = IO.Directory.GetFiles(picl_src2.Text, "*" & filetype(reel_audio)).Length
                            lenmax2(reel_audio) = IO.Directory.GetFiles(picr_src2.Text, "*" & filetype(reel_audio)).Length
                        Case 3
                            lenmax(reel_audio) = IO.Directory.GetFiles(picl_src3.Text, "*" & filetype(reel_audio)).Length
                            lenmax2(reel_audio) = IO.Directory.GetFiles(picr_src3.Text, "*" & filetype(reel_audio)).Length
                        Case 4
                            lenmax(reel_audio) = IO.Directory.GetFiles(picl_src4.Text, "*" & filetype(reel_audio)).Length
                            lenmax2(reel_audio) = IO.Directory.GetFiles(picr_src4.Text, "*" & filetype(reel_audio)).Length
                        Case 5
                            lenmax(reel_audio) = IO.Directory.GetFiles(picl_src5.Text, "*" & filetype(reel_audio)).Length
                            lenmax2(reel_audio) = IO.Directory.GetFiles(picr_src5.Text, "*" & filetype(reel_audio)).Length
                        Case 6
                            lenmax(reel_audio) = IO.Directory.GetFiles(picl_src6.Text, "*" & filetype(reel_audio)).Length
                            lenmax2(reel_audio) = IO.Directory.GetFiles(picr_src6.Text, "*" & filetype(reel_audio)).Length
                        Case 7
                            lenmax(reel_audio) = IO.Directory.GetFiles(picl_src7.Text, "*" & filetype(reel_audio)).Length
                            lenmax2(reel_audio) = IO.Directory.GetFiles(picr_src7.Text, "*" & filetype(reel_audio)).Length
                        Case 8
                            lenmax(reel_audio) = IO.Directory.GetFiles(picl_src8.Text, "*" & filetype(reel_audio)).Length
                            lenmax2(reel_audio) = IO.Directory.GetFiles(picr_src8.Text, "*" & filetype(reel_audio)).Length
                        Case 9
                            lenmax(reel_audio) = IO.Directory.GetFiles(picl_src9.Text, "*" & filetype(reel_audio)).Length
                            lenmax2(reel_audio) = IO.Directory.GetFiles(picr_src9.Text, "*" & filetype(reel_audio)).Length
                    End Select

                    ' These are 10 x 400001 tables indexed (reel, position). Preserve keeps the
                    ' entries of earlier reels. The worker ranges above are positions in these
                    ' lists.
                    ReDim Preserve frames_left(9, 400000)
                    ReDim Preserve frames_right(9, 400000)

                    Select Case reel_audio
                        Case 1
                            filecounter_left = 0
                            ' Positions 0..n-1 receive the listing in GetFiles order, and the
                            ' worker ranges refer to these positions.
                            For Each foundFileb As String In IO.Directory.GetFiles(picl_src.Text, "*" & filetype(reel_audio))
                                frames_left(reel_audio, filecounter_left) = foundFileb
                                filecounter_left = filecounter_left + 1
                            Next

                            filecounter_right = 0
                            ' The right eye is listed into its own row of frames_right, with its
                            ' own counter starting at 0.
                            For Each foundFileb As String In IO.Directory.GetFiles(picr_src.Text, "*" & filetype(reel_audio))
                                frames_right(reel_audio, filecounter_right) = foundFileb
                                filecounter_right = filecounter_right + 1
                            Next
                        Case 2
                            filecounter_left = 0
                            For Each foundFileb As String In IO.Directory.GetFiles(picl_src2.Text, "*" & filetype(reel_audio))
                                frames_left(reel_audio, filecounter_left) = foundFileb
                                filecounter_left = filecounter_left + 1
                            Next

                            filecounter_right = 0
                            For Each foundFileb As String In IO.Directory.GetFiles(picr_src2.Text, "*" & filetype(reel_audio))
                                frames_right(reel_audio, filecounter_right) = foundFileb
                                filecounter_right = filecounter_right + 1
                            Next
                        Case 3
                            filecounter_left = 0
                            For Each foundFileb As String In IO.Directory.GetFiles(picl_src3.Text, "*" & filetype(reel_audio))
                                frames_left(reel_audio, filecounter_left) = foundFileb
                                filecounter_left = filecounter_left + 1
                            Next

                            filecounter_right = 0
                            For Each foundFileb As String In IO.Directory.GetFiles(picr_src3.Text, "*" & filetype(reel_audio))
                                frames_right(reel_audio, filecounter_right) = foundFileb
                                filecounter_right = filecounter_right + 1
                            Next
                        Case 4
                            filecounter_left = 0
                            For Each foundFileb As String In IO.Directory.GetFiles(picl_src4.Text, "*" & filetype(reel_audio))
                                frames_left(reel_audio, filecounter_left) = foundFileb
                                filecounter_left = filecounter_left + 1
                            Next

                            filecounter_right = 0
                            For Each foundFileb As String In IO.Directory.GetFiles(picr_src4.Text, "*" & filetype(reel_audio))
                                frames_right(reel_audio, filecounter_right) = foundFileb
                                filecounter_right = filecounter_right + 1
                            Next
                        Case 5
                            filecounter_left = 0
                            For Each foundFileb As String In IO.Directory.GetFiles(picl_src5.Text, "*" & filetype(reel_audio))
                                frames_left(reel_audio, filecounter_left) = foundFileb
                                filecounter_left = filecounter_left + 1
                            Next

                            filecounter_right = 0
                            For Each foundFileb As String In IO.Directory.GetFiles(picr_src5.Text, "*" & filetype(reel_audio))
                                frames_right(reel_audio, filecounter_right) = foundFileb
                                filecounter_right = filecounter_right + 1
                            Next
                        Case 6
                            filecounter_left = 0
                            For Each foundFileb As String In IO.Directory.GetFiles(picl_src6.Text, "*" & filetype(reel_audio))
                                frames_left(reel_audio, filecounter_left) = foundFileb
                                filecounter_left = filecounter_left + 1
                            Next

                            filecounter_right = 0
                            For Each foundFileb As String In IO.Directory.GetFiles(picr_src6.Text, "*" & filetype(reel_audio))
                                frames_right(reel_audio, filecounter_right) = foundFileb
                                filecounter_right = filecounter_right + 1
                            Next
                        Case 7
                            filecounter_left = 0
                            For Each foundFileb As String In IO.Directory.GetFiles(picl_src7.Text, "*" & filetype(reel_audio))
                                frames_left(reel_audio, filecounter_left) = foundFileb
                                filecounter_left = filecounter_left + 1
                            Next

                            filecounter_right = 0
                            For Each foundFileb As String In IO.Directory.GetFiles(picr_src7.Text, "*" & filetype(reel_audio))
                                frames_right(reel_audio, filecounter_right) = foundFileb
                                filecounter_right = filecounter_right + 1
                            Next
                        Case 8
                            filecounter_left = 0
                            For Each foundFileb As String In IO.Directory.GetFiles(picl_src8.Text, "*" & filetype(reel_audio))
                                frames_left(reel_audio, filecounter_left) = foundFileb
                                filecounter_left = filecounter_left + 1
                            Next

                            filecounter_right = 0
                            For Each foundFileb As String In IO.Directory.GetFiles(picr_src8.Text, "*" & filetype(reel_audio))
                                frames_right(reel_audio, filecounter_right) = foundFileb
                                filecounter_right = filecounter_right + 1
                            Next
                        Case 9
                            filecounter_left = 0
                            For Each foundFileb As String In IO.Directory.GetFiles(picl_src9.Text, "*" & filetype(reel_audio))
                                frames_left(reel_audio, filecounter_left) = foundFileb
                                filecounter_left = filecounter_left + 1
                            Next

                            filecounter_right = 0
                            For Each foundFileb As String In IO.Directory.GetFiles(picr_src9.Text, "*" & filetype(reel_audio))
                                frames_right(reel_audio, filecounter_right) = foundFileb
                                filecounter_right = filecounter_right + 1
                            Next
                    End Select
                End If
                reel_audio = reel_audio + 1
            End While

            ' temp_left and temp_right are created only on this fresh path. A resume does not
            ' create them again.
            If rec_inprogress = True Then
                ' Reels below recovery(2) are skipped entirely on resume. temp_left and temp_right
                ' are created only on a fresh run.
                reel_video = recovery(2)
            Else
                ' These two folders are created once per fresh run and removed after all reels are
                ' done. This method itself writes nothing into them.
                My.Computer.FileSystem.CreateDirectory(dcp_dst.Text & "\DCP\temp_left")
                My.Computer.FileSystem.CreateDirectory(dcp_dst.Text & "\DCP\temp_right")
                ' A fresh run compresses every active reel, starting with reel 1.
                reel_video = 1
            End If
        Else

            ' When reel 1 is already J2C, nothing is listed or compressed, and every active reel
            ' is wrapped straight from its source folders.
            reel_video = 1

        End If

        ' Reels are compressed and wrapped one at a time. All workers of a reel are joined before
        ' its wrap, and the next reel starts only after that wrap.
        While reel_video <= 9
            ' Inactive reels produce no video. On resume, active reels below the saved reel are
            ' never visited, because reel_video starts above them.
            If reelaktiv(reel_video) = True Then
                ' The J2C decision is tested again for each reel, always against reel 1's
                ' extension.
                If filetype(1) <> ".J2C" And filetype(1) <> ".j2c" Then
                    ' The status line names the reel being compressed. Frame progress is tracked
                    ' in the status_cur_frame counters.
                    Main.windowupdate(step_dis, "Text", CallType.Let, "Reel " & reel_video & " J2K Video compressing...")
                    ' On resume, the first reel handled is the one saved in recovery(2). Its
                    ' worker ranges come from recovery(3) onward: worker k's line is
                    ' recovery(k+2), written as "leftPos|leftEnd|rightPos|rightEnd". This block
                    ' rebuilds the frames-done counters from those lines. It starts from worker
                    ' 1's saved position and then, for each following worker, adds its saved
                    ' position minus the previous worker's end.
                    If rec_inprogress = True And reel_video = recovery(2) Then
                        ' In worker 1's line, field 0 is the left position and field 2 is the
                        ' right position. Fields 1 and 3 are the ends.
                        Dim parameterr() As String = Split(recovery(3), "|")
                        status_cur_framel = parameterr(0)
                        status_cur_framer = parameterr(2)
                        ' fast numbers the workers from 2. Worker fast's line is recovery(fast +
                        ' 2), and the previous worker's line is recovery(fast + 1).
                        Dim fast As Integer = 2
                        ' Main.threads / 2 is a Double, the number of workers per eye. With
                        ' threads = 2 the loop body never runs and only recovery(3) is read.
                        While fast <= (Main.threads / 2)
                            ' parameterr is reused for the previous worker's line, and its end
                            ' fields are subtracted below.
                            parameterr = Split(recovery(fast + 1), "|")
                            Dim parameterr2() As String = Split(recovery(fast + 2), "|")
                            ' The Split strings are converted for the arithmetic. A line with
                            ' fewer than four fields makes the index fail and ends the run at
                            ' builderr.
                            status_cur_framel = status_cur_framel + parameterr2(0) - parameterr(1)
                            status_cur_framer = status_cur_framer + parameterr2(2) - parameterr(3)
                            fast = fast + 1
                        End While
                        ' Each worker restarts 5 frames before its saved position, so 5 per worker
                        ' on each side is taken off the counter. Example with threads = 4 and 1000
                        ' left frames: worker 1 covers 0..499 and was saved at 300, worker 2
                        ' covers 500..999 and was saved at 700. That gives 300 + (700 - 499) - 10
                        ' = 491.
                        status_cur_framel = status_cur_framel - (5 * (Main.threads / 2))
                        status_cur_framer = status_cur_framer - (5 * (Main.threads / 2))
                    Else
                        ' These per-reel folders are the inputs for the video wrap at the end of
                        ' this reel, and they are removed after it when temp_hold is 0.
                        My.Computer.FileSystem.CreateDirectory(dcp_dst.Text & "\DCP\temp_j2c_left_" & reel_video)
                        My.Computer.FileSystem.CreateDirectory(dcp_dst.Text & "\DCP\temp_j2c_right_" & reel_video)
                        ' A reel compressed from the start counts progress from 0 on both sides.
                        status_cur_framel = 0
                        status_cur_framer = 0
                    End If
                    ' Progress totals use the left-eye count only.
                    status_all_frame = lenmax(reel_video)
                    ' Main.threads is the total worker count, split evenly between the eyes: 2, 4,
                    ' 6, 8 and 16 give 1, 2, 3, 4 and 8 workers per side. Each tmp array is (0)
                    ' first frame index, (1) last frame index inclusive, (2) 1-based slice number,
                    ' (3) reel, (4) Main.xyzmode, (5) "left" or "right". Any other Main.threads
                    ' value matches none of these blocks, and the reel goes straight to wrapping.
                    If Main.threads = 2 Then
                        ' With one worker per eye, that worker covers the whole reel: left
                        ' 0..lenmax-1 and right 0..lenmax2-1.
                        lengthreel(reel_video) = lenmax(reel_video)
                        lengthreel_right = lenmax2(reel_video)
                        ' Each array has six slots, 0..5, in the order described above.
                        ReDim tmp(5)
                        ReDim tmp2(5)
                        If rec_inprogress = True And reel_video = recovery(2) Then
                            Dim parameter() As String = Split(recovery(3), "|")
                            ' The "- 5" makes the worker restart 5 frames before the position
                            ' saved for it, so frames that were being written when the run stopped
                            ' are encoded again. The end index is taken as saved, not recomputed
                            ' from the current file count.
                            tmp(0) = parameter(0) - 5
                            tmp(1) = parameter(1)
                        Else
                            ' For example, 1200 left images give tmp(0) = 0 and tmp(1) = 1199.
                            tmp(0) = 0
                            tmp(1) = lengthreel(reel_video) - 1
                        End If
                        ' Slice number 1 is the only slice of each eye in this block.
                        tmp(2) = 1
                        tmp(3) = reel_video
                        ' xyzmode is passed unchanged to every worker of every reel.
                        tmp(4) = Main.xyzmode
                        ' The side string selects the eye. The left and the right array each name
                        ' their own side.
                        tmp(5) = "left"

                        ' The right eye's saved range is taken from fields 2 and 3 of the same
                        ' recovery(3) line.
                        If rec_inprogress = True And reel_video = recovery(2) Then
                            Dim parameter2() As String = Split(recovery(3), "|")
                            tmp2(0) = parameter2(2) - 5
                            tmp2(1) = parameter2(3)
                        Else
                            tmp2(0) = 0
                            tmp2(1) = lengthreel_right - 1
                        End If
                        tmp2(2) = 1
                        tmp2(3) = reel_video
                        tmp2(4) = Main.xyzmode
                        tmp2(5) = "right"

                        ' thread1_left and thread1_right are fields, not locals. Each Start hands
                        ' its array to JP2K as the thread's Object argument.
                        thread1_left = New System.Threading.Thread(AddressOf JP2K)
                        ' Background threads do not keep the process alive if the application
                        ' exits during compression.
                        thread1_left.IsBackground = True
                        thread1_left.Start(tmp)
                        thread1_right = New System.Threading.Thread(AddressOf JP2K)
                        thread1_right.IsBackground = True
                        thread1_right.Start(tmp2)
                        If rec_inprogress = True And reel_video = recovery(2) Then
                            Console.WriteLine("")
                        Else
                            ' On a fresh run, proc_reel_N.txt stores each worker's last frame
                            ' index. It is written after the workers start and before they are
                            ' joined. On resume the existing file is left as it is.
                            Dim procfile As New IO.FileStream(dcp_dst.Text & "\DCP\proc_reel_" & reel_video & ".txt", IO.FileMode.Create)
                            Dim procwriter As New IO.StreamWriter(procfile)
                            ' Only the end index of each worker is stored, one line per worker and
                            ' eye.
                            procwriter.Write("thr1_left=" & tmp(1) & vbNewLine)
                            procwriter.Write("thr1_right=" & tmp2(1) & vbNewLine)
                            procwriter.Close()
                        End If
                        ' All workers must have finished before the temp_j2c folders are wrapped
                        ' into the MXF.
                        thread1_left.Join()
                        thread1_right.Join()
                    End If

                    ' Two workers per eye: slice 1 runs from 0 up to the rounded half, and slice 2
                    ' runs from there to the last image.
                    If Main.threads = 4 Then
                        ' Math.Round uses banker's rounding by default, so 1001 / 2 = 500.5
                        ' becomes 500. Left then gets 0..499 and 500..1000. The last slice always
                        ' ends at the count minus 1, so it absorbs any remainder.
                        lengthreel(reel_video) = CInt(Math.Round(lenmax(reel_video) / 2, 0))
                        ' The right eye is rounded from its own count. 1001 left and 1000 right
                        ' images both split at 500, but 1003 right images give 501.5, which rounds
                        ' to 502.
                        lengthreel_right = CInt(Math.Round(lenmax2(reel_video) / 2, 0))

                        ReDim tmp(5)
                        ReDim tmp2(5)
                        ' Slice 2 uses tmpparam for the left eye and tmpparam2 for the right eye.
                        ReDim tmpparam(5)
                        ReDim tmpparam2(5)
                        ' recovery(3) holds worker 1 of both eyes, and recovery(4) holds worker 2.
                        If rec_inprogress = True And reel_video = recovery(2) Then
                            Dim parameter() As String = Split(recovery(3), "|")
                            tmp(0) = parameter(0) - 5
                            tmp(1) = parameter(1)
                        Else
                            tmp(0) = 0
                            tmp(1) = lengthreel(reel_video) - 1
                        End If
                        tmp(2) = 1
                        tmp(3) = reel_video
                        tmp(4) = Main.xyzmode
                        tmp(5) = "left"
                        If rec_inprogress = True And reel_video = recovery(2) Then
                            Dim parameter() As String = Split(recovery(4), "|")
                            tmpparam(0) = parameter(0) - 5
                            tmpparam(1) = parameter(1)
                        Else
                            ' A fresh left slice 2 starts right after slice 1 and ends at the last
                            ' image. For example, 1000 images give 500..999.
                            tmpparam(0) = lengthreel(reel_video)
                            tmpparam(1) = lenmax(reel_video) - 1
                        End If
                        tmpparam(2) = 2
                        tmpparam(3) = reel_video
                        tmpparam(4) = Main.xyzmode
                        tmpparam(5) = "left"

                        If rec_inprogress = True And reel_video = recovery(2) Then
                            Dim parameter2() As String = Split(recovery(3), "|")
                            tmp2(0) = parameter2(2) - 5
                            tmp2(1) = parameter2(3)
                        Else
                            tmp2(0) = 0
                            tmp2(1) = lengthreel_right - 1
                        End If

                        tmp2(2) = 1
                        tmp2(3) = reel_video
                        tmp2(4) = Main.xyzmode
                        tmp2(5) = "right"

                        If rec_inprogress = True And reel_video = recovery(2) Then
                            Dim parameter2() As String = Split(recovery(4), "|")
                            tmpparam2(0) = parameter2(2) - 5
                            tmpparam2(1) = parameter2(3)
                        Else
                            ' The right slice 2 starts at the rounded right half and ends at
                            ' lenmax2 - 1.
                            tmpparam2(0) = lengthreel_right
                            tmpparam2(1) = lenmax2(reel_video) - 1
                        End If

                        tmpparam2(2) = 2
                        tmpparam2(3) = reel_video
                        tmpparam2(4) = Main.xyzmode
                        tmpparam2(5) = "right"

                        ' Left slice 2 is tmpparam and right slice 2 is tmpparam2. Each eye is
                        ' split by its own frame count, so the two sides can have different
                        ' boundaries.
                        thread1_left = New System.Threading.Thread(AddressOf JP2K)
                        thread1_left.IsBackground = True
                        thread1_left.Start(tmp)
                        thread1_right = New System.Threading.Thread(AddressOf JP2K)
                        thread1_right.IsBackground = True
                        thread1_right.Start(tmp2)
                        thread2_left = New System.Threading.Thread(AddressOf JP2K)
                        thread2_left.IsBackground = True
                        thread2_left.Start(tmpparam)
                        thread2_right = New System.Threading.Thread(AddressOf JP2K)
                        thread2_right.IsBackground = True
                        thread2_right.Start(tmpparam2)
                        If rec_inprogress = True And reel_video = recovery(2) Then
                            Console.WriteLine("")
                        Else
                            ' The proc_reel file lists four end indices, two workers for each eye,
                            ' with the left lines first.
                            Dim procfile As New IO.FileStream(dcp_dst.Text & "\DCP\proc_reel_" & reel_video & ".txt", IO.FileMode.Create)
                            Dim procwriter As New IO.StreamWriter(procfile)
                            procwriter.Write("thr1_left=" & tmp(1) & vbNewLine)
                            procwriter.Write("thr2_left=" & tmpparam(1) & vbNewLine)
                            procwriter.Write("thr1_right=" & tmp2(1) & vbNewLine)
                            procwriter.Write("thr2_right=" & tmpparam2(1) & vbNewLine)
                            procwriter.Close()
                        End If
                        ' The joins run in a fixed order, and the method continues only after
                        ' every worker has returned, whichever finishes first.
                        thread1_left.Join()
                        thread1_right.Join()
                        thread2_left.Join()
                        thread2_right.Join()
                    End If

                    ' Three workers per eye: slices 1 and 2 are one rounded third long, and slice
                    ' 3 takes the rest.
                    If Main.threads = 6 Then
                        ' Example with 1000 frames: 1000 / 3 = 333.33 rounds to 333, giving slices
                        ' 0..332, 333..665 and 666..999. The last slice has 334 frames.
                        lengthreel(reel_video) = CInt(Math.Round(lenmax(reel_video) / 3, 0))
                        ' The right third is rounded from the right count, so the boundaries of
                        ' the two eyes can differ.
                        lengthreel_right = CInt(Math.Round(lenmax2(reel_video) / 3, 0))
                        ReDim tmp(5)
                        ReDim tmp2(5)
                        ReDim tmpparam(5)
                        ReDim tmpparam2(5)
                        ReDim tmpparam3(5)
                        ReDim tmpparam4(5)
                        If rec_inprogress = True And reel_video = recovery(2) Then
                            Dim parameter() As String = Split(recovery(3), "|")
                            tmp(0) = parameter(0) - 5
                            tmp(1) = parameter(1)
                        Else
                            tmp(0) = 0
                            tmp(1) = lengthreel(reel_video) - 1
                        End If
                        tmp(2) = 1
                        tmp(3) = reel_video
                        tmp(4) = Main.xyzmode
                        tmp(5) = "left"
                        If rec_inprogress = True And reel_video = recovery(2) Then
                            Dim parameter() As String = Split(recovery(4), "|")
                            tmpparam(0) = parameter(0) - 5
                            tmpparam(1) = parameter(1)
                        Else
                            ' Left slice 2 spans one rounded third. With 1000 images that is
                            ' 333..665.
                            tmpparam(0) = lengthreel(reel_video)
                            tmpparam(1) = lengthreel(reel_video) * 2 - 1
                        End If
                        tmpparam(2) = 2
                        tmpparam(3) = reel_video
                        tmpparam(4) = Main.xyzmode
                        tmpparam(5) = "left"
                        If rec_inprogress = True And reel_video = recovery(2) Then
                            Dim parameter() As String = Split(recovery(5), "|")
                            tmpparam2(0) = parameter(0) - 5
                            tmpparam2(1) = parameter(1)
                        Else
                            ' Left slice 3 starts at twice the third and ends at the last image.
                            tmpparam2(0) = lengthreel(reel_video) * 2
                            tmpparam2(1) = lenmax(reel_video) - 1
                        End If
                        tmpparam2(2) = 3
                        tmpparam2(3) = reel_video
                        tmpparam2(4) = Main.xyzmode
                        tmpparam2(5) = "left"

                        If rec_inprogress = True And reel_video = recovery(2) Then
                            Dim parameter2() As String = Split(recovery(3), "|")
                            tmp2(0) = parameter2(2) - 5
                            tmp2(1) = parameter2(3)
                        Else
                            tmp2(0) = 0
                            tmp2(1) = lengthreel_right - 1
                        End If

                        tmp2(2) = 1
                        tmp2(3) = reel_video
                        tmp2(4) = Main.xyzmode
                        tmp2(5) = "right"

                        If rec_inprogress = True And reel_video = recovery(2) Then
                            Dim parameter2() As String = Split(recovery(4), "|")
                            tmpparam3(0) = parameter2(2) - 5
                            tmpparam3(1) = parameter2(3)
                        Else
                            ' Right slices use lengthreel_right. With 999 right images the third
                            ' is 333, giving 0..332, 333..665 and 666..998.
                            tmpparam3(0) = lengthreel_right
                            tmpparam3(1) = lengthreel_right * 2 - 1
                        End If

                        tmpparam3(2) = 2
                        tmpparam3(3) = reel_video
                        tmpparam3(4) = Main.xyzmode
                        tmpparam3(5) = "right"

                        ' The third worker of each eye resumes from recovery(5).
                        If rec_inprogress = True And reel_video = recovery(2) Then
                            Dim parameter2() As String = Split(recovery(5), "|")
                            tmpparam4(0) = parameter2(2) - 5
                            tmpparam4(1) = parameter2(3)
                        Else
                            tmpparam4(0) = lengthreel_right * 2
                            tmpparam4(1) = lenmax2(reel_video) - 1
                        End If

                        tmpparam4(2) = 3
                        tmpparam4(3) = reel_video
                        tmpparam4(4) = Main.xyzmode
                        tmpparam4(5) = "right"

                        ' Left slices 2 and 3 are tmpparam and tmpparam2. Right slices 2 and 3 are
                        ' tmpparam3 and tmpparam4, and the start order below pairs them up that
                        ' way.
                        thread1_left = New System.Threading.Thread(AddressOf JP2K)
                        ' Workers start in pairs, left then right, for each slice number in turn.
                        thread1_left.IsBackground = True
                        thread1_left.Start(tmp)
                        thread1_right = New System.Threading.Thread(AddressOf JP2K)
                        thread1_right.IsBackground = True
                        thread1_right.Start(tmp2)
                        thread2_left = New System.Threading.Thread(AddressOf JP2K)
                        thread2_left.IsBackground = True
                        thread2_left.Start(tmpparam)
                        thread2_right = New System.Threading.Thread(AddressOf JP2K)
                        thread2_right.IsBackground = True
                        thread2_right.Start(tmpparam3)
                        thread3_left = New System.Threading.Thread(AddressOf JP2K)
                        thread3_left.IsBackground = True
                        thread3_left.Start(tmpparam2)
                        thread3_right = New System.Threading.Thread(AddressOf JP2K)
                        thread3_right.IsBackground = True
                        thread3_right.Start(tmpparam4)

                        If rec_inprogress = True And reel_video = recovery(2) Then
                            Console.WriteLine("")
                        Else
                            ' Six end indices are written, three left lines followed by three
                            ' right lines.
                            Dim procfile As New IO.FileStream(dcp_dst.Text & "\DCP\proc_reel_" & reel_video & ".txt", IO.FileMode.Create)
                            Dim procwriter As New IO.StreamWriter(procfile)
                            procwriter.Write("thr1_left=" & tmp(1) & vbNewLine)
                            procwriter.Write("thr2_left=" & tmpparam(1) & vbNewLine)
                            procwriter.Write("thr3_left=" & tmpparam2(1) & vbNewLine)
                            procwriter.Write("thr1_right=" & tmp2(1) & vbNewLine)
                            procwriter.Write("thr2_right=" & tmpparam3(1) & vbNewLine)
                            procwriter.Write("thr3_right=" & tmpparam4(1) & vbNewLine)
                            procwriter.Close()
                        End If

                        ' All six workers are joined before this reel is wrapped.
                        thread1_left.Join()
                        thread1_right.Join()
                        thread2_left.Join()
                        thread2_right.Join()
                        thread3_left.Join()
                        thread3_right.Join()
                    End If

                    ' Four workers per eye: each slice is one rounded quarter long, except the
                    ' last.
                    If Main.threads = 8 Then
                        ' Example with 1003 frames: 1003 / 4 = 250.75 rounds to 251, giving
                        ' 0..250, 251..501, 502..752 and 753..1002. The last slice is one short
                        ' here, because rounding went up.
                        lengthreel(reel_video) = CInt(Math.Round(lenmax(reel_video) / 4, 0))
                        ' The right quarter comes from lenmax2. With 1000 right images it is
                        ' exactly 250.
                        lengthreel_right = CInt(Math.Round(lenmax2(reel_video) / 4, 0))
                        ReDim tmp(5)
                        ReDim tmp2(5)
                        ReDim tmpparam(5)
                        ReDim tmpparam2(5)
                        ReDim tmpparam3(5)
                        ReDim tmpparam5(5)
                        ReDim tmpparam4(5)
                        ReDim tmpparam6(5)
                        ' On resume, worker k of either eye reads recovery(k + 2), from
                        ' recovery(3) to recovery(6).
                        If rec_inprogress = True And reel_video = recovery(2) Then
                            Dim parameter() As String = Split(recovery(3), "|")
                            tmp(0) = parameter(0) - 5
                            tmp(1) = parameter(1)
                        Else
                            tmp(0) = 0
                            tmp(1) = lengthreel(reel_video) - 1
                        End If
                        tmp(2) = 1
                        tmp(3) = reel_video
                        tmp(4) = Main.xyzmode
                        tmp(5) = "left"
                        If rec_inprogress = True And reel_video = recovery(2) Then
                            Dim parameter() As String = Split(recovery(4), "|")
                            tmpparam(0) = parameter(0) - 5
                            tmpparam(1) = parameter(1)
                        Else
                            ' Left slice k starts at (k - 1) times the rounded quarter. Slices
                            ' 1..3 end one before the next start, and slice 4 ends at lenmax - 1.
                            tmpparam(0) = lengthreel(reel_video)
                            tmpparam(1) = lengthreel(reel_video) * 2 - 1
                        End If
                        tmpparam(2) = 2
                        tmpparam(3) = reel_video
                        tmpparam(4) = Main.xyzmode
                        tmpparam(5) = "left"
                        If rec_inprogress = True And reel_video = recovery(2) Then
                            Dim parameter() As String = Split(recovery(5), "|")
                            tmpparam2(0) = parameter(0) - 5
                            tmpparam2(1) = parameter(1)
                        Else
                            tmpparam2(0) = lengthreel(reel_video) * 2
                            tmpparam2(1) = lengthreel(reel_video) * 3 - 1
                        End If
                        tmpparam2(2) = 3
                        tmpparam2(3) = reel_video
                        tmpparam2(4) = Main.xyzmode
                        tmpparam2(5) = "left"

                        If rec_inprogress = True And reel_video = recovery(2) Then
                            Dim parameter() As String = Split(recovery(6), "|")
                            tmpparam3(0) = parameter(0) - 5
                            tmpparam3(1) = parameter(1)
                        Else
                            ' Left slice 4 starts at three quarters and takes every image up to
                            ' the last one.
                            tmpparam3(0) = lengthreel(reel_video) * 3
                            tmpparam3(1) = lenmax(reel_video) - 1
                        End If
                        tmpparam3(2) = 4
                        tmpparam3(3) = reel_video
                        tmpparam3(4) = Main.xyzmode
                        tmpparam3(5) = "left"

                        ' The right slices are built after all four left ones, from the same
                        ' recovery lines.
                        If rec_inprogress = True And reel_video = recovery(2) Then
                            Dim parameter2() As String = Split(recovery(3), "|")
                            tmp2(0) = parameter2(2) - 5
                            tmp2(1) = parameter2(3)
                        Else
                            tmp2(0) = 0
                            tmp2(1) = lengthreel_right - 1
                        End If

                        tmp2(2) = 1
                        tmp2(3) = reel_video
                        tmp2(4) = Main.xyzmode
                        tmp2(5) = "right"

                        If rec_inprogress = True And reel_video = recovery(2) Then
                            Dim parameter2() As String = Split(recovery(4), "|")
                            tmpparam4(0) = parameter2(2) - 5
                            tmpparam4(1) = parameter2(3)
                        Else
                            ' In this block right slice 2 is tmpparam4, not tmpparam2 as with four
                            ' threads.
                            tmpparam4(0) = lengthreel_right
                            tmpparam4(1) = lengthreel_right * 2 - 1
                        End If

                        tmpparam4(2) = 2
                        tmpparam4(3) = reel_video
                        tmpparam4(4) = Main.xyzmode
                        tmpparam4(5) = "right"

                        If rec_inprogress = True And reel_video = recovery(2) Then
                            Dim parameter2() As String = Split(recovery(5), "|")
                            tmpparam5(0) = parameter2(2) - 5
                            tmpparam5(1) = parameter2(3)
                        Else
                            tmpparam5(0) = lengthreel_right * 2
                            tmpparam5(1) = lengthreel_right * 3 - 1
                        End If

                        tmpparam5(2) = 3
                        tmpparam5(3) = reel_video
                        tmpparam5(4) = Main.xyzmode
                        tmpparam5(5) = "right"

                        If rec_inprogress = True And reel_video = recovery(2) Then
                            Dim parameter2() As String = Split(recovery(6), "|")
                            tmpparam6(0) = parameter2(2) - 5
                            tmpparam6(1) = parameter2(3)
                        Else
                            tmpparam6(0) = lengthreel_right * 3
                            tmpparam6(1) = lenmax2(reel_video) - 1
                        End If

                        tmpparam6(2) = 4
                        tmpparam6(3) = reel_video
                        tmpparam6(4) = Main.xyzmode
                        tmpparam6(5) = "right"

                        ' Left slices 2..4 are tmpparam..tmpparam3, and right slices 2..4 are
                        ' tmpparam4..tmpparam6.
                        thread1_left = New System.Threading.Thread(AddressOf JP2K)
                        thread1_left.IsBackground = True
                        thread1_left.Start(tmp)
                        thread1_right = New System.Threading.Thread(AddressOf JP2K)
                        thread1_right.IsBackground = True
                        thread1_right.Start(tmp2)
                        thread2_left = New System.Threading.Thread(AddressOf JP2K)
                        thread2_left.IsBackground = True
                        thread2_left.Start(tmpparam)
                        thread2_right = New System.Threading.Thread(AddressOf JP2K)
                        thread2_right.IsBackground = True
                        thread2_right.Start(tmpparam4)
                        thread3_left = New System.Threading.Thread(AddressOf JP2K)
                        thread3_left.IsBackground = True
                        thread3_left.Start(tmpparam2)
                        thread3_right = New System.Threading.Thread(AddressOf JP2K)
                        thread3_right.IsBackground = True
                        thread3_right.Start(tmpparam5)
                        thread4_left = New System.Threading.Thread(AddressOf JP2K)
                        thread4_left.IsBackground = True
                        thread4_left.Start(tmpparam3)
                        thread4_right = New System.Threading.Thread(AddressOf JP2K)
                        thread4_right.IsBackground = True
                        thread4_right.Start(tmpparam6)

                        If rec_inprogress = True And reel_video = recovery(2) Then
                            Console.WriteLine("")
                        Else
                            ' Eight end indices are written, four left lines followed by four
                            ' right lines.
                            Dim procfile As New IO.FileStream(dcp_dst.Text & "\DCP\proc_reel_" & reel_video & ".txt", IO.FileMode.Create)
                            Dim procwriter As New IO.StreamWriter(procfile)
                            procwriter.Write("thr1_left=" & tmp(1) & vbNewLine)
                            procwriter.Write("thr2_left=" & tmpparam(1) & vbNewLine)
                            procwriter.Write("thr3_left=" & tmpparam2(1) & vbNewLine)
                            procwriter.Write("thr4_left=" & tmpparam3(1) & vbNewLine)
                            procwriter.Write("thr1_right=" & tmp2(1) & vbNewLine)
                            procwriter.Write("thr2_right=" & tmpparam4(1) & vbNewLine)
                            procwriter.Write("thr3_right=" & tmpparam5(1) & vbNewLine)
                            procwriter.Write("thr4_right=" & tmpparam6(1) & vbNewLine)
                            procwriter.Close()
                        End If
                        ' All eight workers are joined before this reel is wrapped.
                        thread1_left.Join()
                        thread1_right.Join()
                        thread2_left.Join()
                        thread2_right.Join()
                        thread3_left.Join()
                        thread3_right.Join()
                        thread4_left.Join()
                        thread4_right.Join()
                    End If


                    If Main.threads = 16 Then
                        ' With 8 slices per side, left slices 2..8 go in tmpparam..tmpparam7 and
                        ' right slices 2..8 go in tmpparam8..tmpparam14. Slice k of either side
                        ' reads recovery(k+2) on resume.
                        lengthreel(reel_video) = CInt(Math.Round(lenmax(reel_video) / 8, 0))
                        ' For example, 1000 right images give a rounded eighth of 125, so the
                        ' right slices are 0..124, 125..249 and so on up to 875..999.
                        lengthreel_right = CInt(Math.Round(lenmax2(reel_video) / 8, 0))
                        ReDim tmp(5)
                        ReDim tmp2(5)
                        ReDim tmpparam(5)
                        ReDim tmpparam2(5)
                        ReDim tmpparam3(5)
                        ReDim tmpparam5(5)
                        ReDim tmpparam4(5)
                        ReDim tmpparam6(5)
                        ReDim tmpparam7(5)
                        ReDim tmpparam8(5)
                        ReDim tmpparam9(5)
                        ReDim tmpparam11(5)
                        ReDim tmpparam10(5)
                        ReDim tmpparam12(5)
                        ReDim tmpparam13(5)
                        ReDim tmpparam14(5)

                        ' Worker k of either eye reads recovery(k + 2). tmp reads recovery(3), and
                        ' tmpparam7 and tmpparam14 read recovery(10).
                        If rec_inprogress = True And reel_video = recovery(2) Then
                            Dim parameter() As String = Split(recovery(3), "|")
                            tmp(0) = parameter(0) - 5
                            tmp(1) = parameter(1)
                        Else
                            tmp(0) = 0
                            tmp(1) = lengthreel(reel_video) - 1
                        End If
                        tmp(2) = 1
                        tmp(3) = reel_video
                        tmp(4) = Main.xyzmode
                        tmp(5) = "left"
                        If rec_inprogress = True And reel_video = recovery(2) Then
                            Dim parameter() As String = Split(recovery(4), "|")
                            tmpparam(0) = parameter(0) - 5
                            tmpparam(1) = parameter(1)
                        Else
                            ' Each left slice k runs from (k - 1) times the eighth to k times the
                            ' eighth minus 1, except slice 8.
                            tmpparam(0) = lengthreel(reel_video)
                            tmpparam(1) = lengthreel(reel_video) * 2 - 1
                        End If
                        tmpparam(2) = 2
                        tmpparam(3) = reel_video
                        tmpparam(4) = Main.xyzmode
                        tmpparam(5) = "left"

                        If rec_inprogress = True And reel_video = recovery(2) Then
                            Dim parameter() As String = Split(recovery(5), "|")
                            tmpparam2(0) = parameter(0) - 5
                            tmpparam2(1) = parameter(1)
                        Else
                            tmpparam2(0) = lengthreel(reel_video) * 2
                            tmpparam2(1) = lengthreel(reel_video) * 3 - 1
                        End If
                        tmpparam2(2) = 3
                        tmpparam2(3) = reel_video
                        tmpparam2(4) = Main.xyzmode
                        tmpparam2(5) = "left"

                        If rec_inprogress = True And reel_video = recovery(2) Then
                            Dim parameter() As String = Split(recovery(6), "|")
                            tmpparam3(0) = parameter(0) - 5
                            tmpparam3(1) = parameter(1)
                        Else
                            tmpparam3(0) = lengthreel(reel_video) * 3
                            tmpparam3(1) = lengthreel(reel_video) * 4 - 1
                        End If
                        tmpparam3(2) = 4
                        tmpparam3(3) = reel_video
                        tmpparam3(4) = Main.xyzmode
                        tmpparam3(5) = "left"

                        If rec_inprogress = True And reel_video = recovery(2) Then
                            Dim parameter() As String = Split(recovery(7), "|")
                            tmpparam4(0) = parameter(0) - 5
                            tmpparam4(1) = parameter(1)
                        Else
                            tmpparam4(0) = lengthreel(reel_video) * 4
                            tmpparam4(1) = lengthreel(reel_video) * 5 - 1
                        End If
                        tmpparam4(2) = 5
                        tmpparam4(3) = reel_video
                        tmpparam4(4) = Main.xyzmode
                        tmpparam4(5) = "left"

                        If rec_inprogress = True And reel_video = recovery(2) Then
                            Dim parameter() As String = Split(recovery(8), "|")
                            tmpparam5(0) = parameter(0) - 5
                            tmpparam5(1) = parameter(1)
                        Else
                            tmpparam5(0) = lengthreel(reel_video) * 5
                            tmpparam5(1) = lengthreel(reel_video) * 6 - 1
                        End If
                        tmpparam5(2) = 6
                        tmpparam5(3) = reel_video
                        tmpparam5(4) = Main.xyzmode
                        tmpparam5(5) = "left"

                        If rec_inprogress = True And reel_video = recovery(2) Then
                            Dim parameter() As String = Split(recovery(9), "|")
                            tmpparam6(0) = parameter(0) - 5
                            tmpparam6(1) = parameter(1)
                        Else
                            tmpparam6(0) = lengthreel(reel_video) * 6
                            tmpparam6(1) = lengthreel(reel_video) * 7 - 1
                        End If
                        tmpparam6(2) = 7
                        tmpparam6(3) = reel_video
                        tmpparam6(4) = Main.xyzmode
                        tmpparam6(5) = "left"

                        If rec_inprogress = True And reel_video = recovery(2) Then
                            Dim parameter() As String = Split(recovery(10), "|")
                            tmpparam7(0) = parameter(0) - 5
                            tmpparam7(1) = parameter(1)
                        Else
                            ' The eighth left slice ends at lenmax - 1, so it absorbs any rounding
                            ' difference. For example, 1003 images give an eighth of 125 and a
                            ' last slice of 875..1002, which holds 128 images.
                            tmpparam7(0) = lengthreel(reel_video) * 7
                            tmpparam7(1) = lenmax(reel_video) - 1
                        End If
                        tmpparam7(2) = 8
                        tmpparam7(3) = reel_video
                        tmpparam7(4) = Main.xyzmode
                        tmpparam7(5) = "left"

                        If rec_inprogress = True And reel_video = recovery(2) Then
                            Dim parameter2() As String = Split(recovery(3), "|")
                            tmp2(0) = parameter2(2) - 5
                            tmp2(1) = parameter2(3)
                        Else
                            tmp2(0) = 0
                            tmp2(1) = lengthreel_right - 1
                        End If

                        tmp2(2) = 1
                        tmp2(3) = reel_video
                        tmp2(4) = Main.xyzmode
                        tmp2(5) = "right"

                        If rec_inprogress = True And reel_video = recovery(2) Then
                            Dim parameter2() As String = Split(recovery(4), "|")
                            tmpparam8(0) = parameter2(2) - 5
                            tmpparam8(1) = parameter2(3)
                        Else
                            tmpparam8(0) = lengthreel_right
                            tmpparam8(1) = lengthreel_right * 2 - 1
                        End If

                        tmpparam8(2) = 2
                        tmpparam8(3) = reel_video
                        tmpparam8(4) = Main.xyzmode
                        tmpparam8(5) = "right"

                        If rec_inprogress = True And reel_video = recovery(2) Then
                            Dim parameter2() As String = Split(recovery(5), "|")
                            tmpparam9(0) = parameter2(2) - 5
                            tmpparam9(1) = parameter2(3)
                        Else
                            tmpparam9(0) = lengthreel_right * 2
                            tmpparam9(1) = lengthreel_right * 3 - 1
                        End If

                        tmpparam9(2) = 3
                        tmpparam9(3) = reel_video
                        tmpparam9(4) = Main.xyzmode
                        tmpparam9(5) = "right"

                        If rec_inprogress = True And reel_video = recovery(2) Then
                            Dim parameter2() As String = Split(recovery(6), "|")
                            tmpparam10(0) = parameter2(2) - 5
                            tmpparam10(1) = parameter2(3)
                        Else
                            tmpparam10(0) = lengthreel_right * 3
                            tmpparam10(1) = lengthreel_right * 4 - 1
                        End If

                        tmpparam10(2) = 4
                        tmpparam10(3) = reel_video
                        tmpparam10(4) = Main.xyzmode
                        tmpparam10(5) = "right"

                        If rec_inprogress = True And reel_video = recovery(2) Then
                            Dim parameter2() As String = Split(recovery(7), "|")
                            tmpparam11(0) = parameter2(2) - 5
                            tmpparam11(1) = parameter2(3)
                        Else
                            tmpparam11(0) = lengthreel_right * 4
                            tmpparam11(1) = lengthreel_right * 5 - 1
                        End If

                        tmpparam11(2) = 5
                        tmpparam11(3) = reel_video
                        tmpparam11(4) = Main.xyzmode
                        tmpparam11(5) = "right"

                        If rec_inprogress = True And reel_video = recovery(2) Then
                            Dim parameter2() As String = Split(recovery(8), "|")
                            tmpparam12(0) = parameter2(2) - 5
                            tmpparam12(1) = parameter2(3)
                        Else
                            tmpparam12(0) = lengthreel_right * 5
                            tmpparam12(1) = lengthreel_right * 6 - 1
                        End If

                        tmpparam12(2) = 6
                        tmpparam12(3) = reel_video
                        tmpparam12(4) = Main.xyzmode
                        tmpparam12(5) = "right"

                        If rec_inprogress = True And reel_video = recovery(2) Then
                            Dim parameter2() As String = Split(recovery(9), "|")
                            tmpparam13(0) = parameter2(2) - 5
                            tmpparam13(1) = parameter2(3)
                        Else
                            tmpparam13(0) = lengthreel_right * 6
                            tmpparam13(1) = lengthreel_right * 7 - 1
                        End If

                        tmpparam13(2) = 7
                        tmpparam13(3) = reel_video
                        tmpparam13(4) = Main.xyzmode
                        tmpparam13(5) = "right"

                        If rec_inprogress = True And reel_video = recovery(2) Then
                            Dim parameter2() As String = Split(recovery(10), "|")
                            tmpparam14(0) = parameter2(2) - 5
                            tmpparam14(1) = parameter2(3)
                        Else
                            ' The eighth right slice likewise ends at lenmax2 - 1.
                            tmpparam14(0) = lengthreel_right * 7
                            tmpparam14(1) = lenmax2(reel_video) - 1
                        End If

                        tmpparam14(2) = 8
                        tmpparam14(3) = reel_video
                        tmpparam14(4) = Main.xyzmode
                        tmpparam14(5) = "right"

                        ' Sixteen threads are started, eight per eye, before the proc_reel file is
                        ' written.
                        thread1_left = New System.Threading.Thread(AddressOf JP2K)
                        thread1_left.IsBackground = True
                        thread1_left.Start(tmp)
                        thread1_right = New System.Threading.Thread(AddressOf JP2K)
                        thread1_right.IsBackground = True
                        thread1_right.Start(tmp2)
                        thread2_left = New System.Threading.Thread(AddressOf JP2K)
                        thread2_left.IsBackground = True
                        thread2_left.Start(tmpparam)
                        thread2_right = New System.Threading.Thread(AddressOf JP2K)
                        thread2_right.IsBackground = True
                        thread2_right.Start(tmpparam8)
                        thread3_left = New System.Threading.Thread(AddressOf JP2K)
                        thread3_left.IsBackground = True
                        thread3_left.Start(tmpparam2)
                        thread3_right = New System.Threading.Thread(AddressOf JP2K)
                        thread3_right.IsBackground = True
                        thread3_right.Start(tmpparam9)
                        thread4_left = New System.Threading.Thread(AddressOf JP2K)
                        thread4_left.IsBackground = True
                        thread4_left.Start(tmpparam3)
                        thread4_right = New System.Threading.Thread(AddressOf JP2K)
                        thread4_right.IsBackground = True
                        thread4_right.Start(tmpparam10)
                        thread5_left = New System.Threading.Thread(AddressOf JP2K)
                        thread5_left.IsBackground = True
                        thread5_left.Start(tmpparam4)
                        thread5_right = New System.Threading.Thread(AddressOf JP2K)
                        thread5_right.IsBackground = True
                        thread5_right.Start(tmpparam11)
                        thread6_left = New System.Threading.Thread(AddressOf JP2K)
                        thread6_left.IsBackground = True
                        thread6_left.Start(tmpparam5)
                        thread6_right = New System.Threading.Thread(AddressOf JP2K)
                        thread6_right.IsBackground = True
                        thread6_right.Start(tmpparam12)
                        thread7_left = New System.Threading.Thread(AddressOf JP2K)
                        thread7_left.IsBackground = True
                        thread7_left.Start(tmpparam6)
                        thread7_right = New System.Threading.Thread(AddressOf JP2K)
                        thread7_right.IsBackground = True
                        thread7_right.Start(tmpparam13)
                        thread8_left = New System.Threading.Thread(AddressOf JP2K)
                        thread8_left.IsBackground = True
                        thread8_left.Start(tmpparam7)
                        thread8_right = New System.Threading.Thread(AddressOf JP2K)
                        thread8_right.IsBackground = True
                        thread8_right.Start(tmpparam14)

                        If rec_inprogress = True And reel_video = recovery(2) Then
                            Console.WriteLine("")
                        Else
                            ' Sixteen end indices are written: eight left lines, then eight right
                            ' lines.
                            Dim procfile As New IO.FileStream(dcp_dst.Text & "\DCP\proc_reel_" & reel_video & ".txt", IO.FileMode.Create)
                            Dim procwriter As New IO.StreamWriter(procfile)
                            procwriter.Write("thr1_left=" & tmp(1) & vbNewLine)
                            procwriter.Write("thr2_left=" & tmpparam(1) & vbNewLine)
                            procwriter.Write("thr3_left=" & tmpparam2(1) & vbNewLine)
                            procwriter.Write("thr4_left=" & tmpparam3(1) & vbNewLine)
                            procwriter.Write("thr5_left=" & tmpparam4(1) & vbNewLine)
                            procwriter.Write("thr6_left=" & tmpparam5(1) & vbNewLine)
                            procwriter.Write("thr7_left=" & tmpparam6(1) & vbNewLine)
                            procwriter.Write("thr8_left=" & tmpparam7(1) & vbNewLine)
                            procwriter.Write("thr1_right=" & tmp2(1) & vbNewLine)
                            procwriter.Write("thr2_right=" & tmpparam8(1) & vbNewLine)
                            procwriter.Write("thr3_right=" & tmpparam9(1) & vbNewLine)
                            procwriter.Write("thr4_right=" & tmpparam10(1) & vbNewLine)
                            procwriter.Write("thr5_right=" & tmpparam11(1) & vbNewLine)
                            procwriter.Write("thr6_right=" & tmpparam12(1) & vbNewLine)
                            procwriter.Write("thr7_right=" & tmpparam13(1) & vbNewLine)
                            procwriter.Write("thr8_right=" & tmpparam14(1) & vbNewLine)

                            procwriter.Close()
                        End If
                        ' All sixteen workers are joined before this reel is wrapped.
                        thread1_left.Join()
                        thread1_right.Join()
                        thread2_left.Join()
                        thread2_right.Join()
                        thread3_left.Join()
                        thread3_right.Join()
                        thread4_left.Join()
                        thread4_right.Join()
                        thread5_left.Join()
                        thread5_right.Join()
                        thread6_left.Join()
                        thread6_right.Join()
                        thread7_left.Join()
                        thread7_right.Join()
                        thread8_left.Join()
                        thread8_right.Join()
                    End If

                    ' Wrapping starts only after every worker of this reel has been joined.
                    Main.windowupdate(step_dis, "Text", CallType.Let, "Reel " & reel_video & " Video wrapping...")
                    ' The duration passed is the same audiolenframes value used for this reel's
                    ' audio, so the picture and sound MXFs get the same length argument.
                    Main.make_mxf_file(dcp_dst.Text & "\DCP\v_" & framepath & "_Reel" & reel_video & ".J2KS.mxf", dcp_dst.Text & "\DCP\temp_j2c_left_" & reel_video, dcp_dst.Text & "\DCP\temp_j2c_right_" & reel_video, 1, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_video), 0, 0)
                    ' With temp_hold set to a nonzero value, the per-reel J2C folders stay after
                    ' wrapping.
                    If Main.temp_hold = 0 Then
                        ' The status changes before the two folder deletions.
                        Main.windowupdate(step_dis, "Text", CallType.Let, "Reel " & reel_video & " Deleting temp files...")
                        ' DeleteAllContents removes the reel's J2C files together with the folder.
                        My.Computer.FileSystem.DeleteDirectory(dcp_dst.Text & "\DCP\temp_j2c_left_" & reel_video, FileIO.DeleteDirectoryOption.DeleteAllContents)
                        My.Computer.FileSystem.DeleteDirectory(dcp_dst.Text & "\DCP\temp_j2c_right_" & reel_video, FileIO.DeleteDirectoryOption.DeleteAllContents)
                    End If
                Else
                    ' J2C sources are wrapped straight from the left and right picture folders. No
                    ' recovery or progress files are involved.
                    Main.windowupdate(step_dis, "Text", CallType.Let, "Reel " & reel_video & " Video wrapping...")
                    ' Only the current reel's two folders are chosen. The wrap reads them as
                    ' given, with no listing or filtering here.
                    Select Case reel_video
                        Case 1
                            lookleft = picl_src.Text
                            lookright = picr_src.Text
                        Case 2
                            lookleft = picl_src2.Text
                            lookright = picr_src2.Text
                        Case 3
                            lookleft = picl_src3.Text
                            lookright = picr_src3.Text
                        Case 4
                            lookleft = picl_src4.Text
                            lookright = picr_src4.Text
                        Case 5
                            lookleft = picl_src5.Text
                            lookright = picr_src5.Text
                        Case 6
                            lookleft = picl_src6.Text
                            lookright = picr_src6.Text
                        Case 7
                            lookleft = picl_src7.Text
                            lookright = picr_src7.Text
                        Case 8
                            lookleft = picl_src8.Text
                            lookright = picr_src8.Text
                        Case 9
                            lookleft = picl_src9.Text
                            lookright = picr_src9.Text
                    End Select
                    ' This uses the same argument layout as the compressed wrap: left folder,
                    ' right folder, 1, then encryption and the reel's audiolenframes.
                    Main.make_mxf_file(dcp_dst.Text & "\DCP\v_" & framepath & "_Reel" & reel_video & ".J2KS.mxf", lookleft, lookright, 1, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolenframes(reel_video), 0, 0)
                End If
            End If
            ' Inactive reels are passed over without any work.
            reel_video = reel_video + 1
        End While
        ' DCP\temp only ever holds the blank audio file, so it is removed for both source types.
        My.Computer.FileSystem.DeleteDirectory(dcp_dst.Text & "\DCP\temp", FileIO.DeleteDirectoryOption.DeleteAllContents)
        ' temp_left and temp_right were created only when compression ran, so they are deleted
        ' only then.
        If filetype(1) <> ".J2C" And filetype(1) <> ".j2c" Then
            My.Computer.FileSystem.DeleteDirectory(dcp_dst.Text & "\DCP\temp_left", FileIO.DeleteDirectoryOption.DeleteAllContents)
            My.Computer.FileSystem.DeleteDirectory(dcp_dst.Text & "\DCP\temp_right", FileIO.DeleteDirectoryOption.DeleteAllContents)
        End If

        ' 10 after audio, 92 after all video, 100 after metadata.
        Main.windowupdate(ProgressBar1, "Value", CallType.Let, 92)

        ' Metadata is built only after all reels are wrapped, so every MXF file exists when
        ' mkasset runs.
        Main.windowupdate(step_dis, "Text", CallType.Let, "DCP Metadata creating...")

        ' The arrays are indexed by reel 1..9. reelcount and subs_av must agree with the reels
        ' actually wrapped.
        Main.mkasset("3D", dcp_dst.Text, framepath, film_name.Text, film_bem.Text, kind.Text, film_erst.Text, framerate.Text, reelcount, reeltimecode_video, reeltimecode_audio, subs_av, enc_aktiv.Checked, "J2KS", Nothing, Nothing)

        ' The bar reaches 100 only after mkasset returns.
        Main.windowupdate(ProgressBar1, "Value", CallType.Let, 100)

        ' Progress files are removed only when temp_hold is 0 and compression ran. The proc_thr
        ' files cover slices 1..threads/2: 6 threads remove slices 1..3, and 16 threads remove
        ' 1..8. A file that is not there is skipped.
        On Error Resume Next
        ' With temp_hold set to a nonzero value, every progress file stays next to the finished
        ' package.
        If Main.temp_hold = 0 And filetype(1) <> ".J2C" And filetype(1) <> ".j2c" Then
            My.Computer.FileSystem.DeleteFile(dcp_dst.Text & "\DCP\proc_recovery.txt")
            My.Computer.FileSystem.DeleteFile(dcp_dst.Text & "\DCP\proc_thr_left_1.txt")
            My.Computer.FileSystem.DeleteFile(dcp_dst.Text & "\DCP\proc_thr_right_1.txt")

            ' Four threads add slice 2. Six add slice 3, and eight add slice 4.
            If Main.threads >= 4 Then
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text & "\DCP\proc_thr_left_2.txt")
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text & "\DCP\proc_thr_right_2.txt")
            End If

            If Main.threads >= 6 Then
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text & "\DCP\proc_thr_left_3.txt")
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text & "\DCP\proc_thr_right_3.txt")
            End If

            If Main.threads >= 8 Then
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text & "\DCP\proc_thr_left_4.txt")
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text & "\DCP\proc_thr_right_4.txt")
            End If

            ' The 16-thread step removes slices 5..8 for both eyes together.
            If Main.threads >= 16 Then
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text & "\DCP\proc_thr_left_5.txt")
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text & "\DCP\proc_thr_left_6.txt")
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text & "\DCP\proc_thr_left_7.txt")
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text & "\DCP\proc_thr_left_8.txt")
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text & "\DCP\proc_thr_right_5.txt")
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text & "\DCP\proc_thr_right_6.txt")
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text & "\DCP\proc_thr_right_7.txt")
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text & "\DCP\proc_thr_right_8.txt")
            End If
            ' reel_video is reused as the reel index for the proc_reel cleanup.
            reel_video = 1
            While reel_video <= 9
                ' Only active reels had a proc_reel file written.
                If reelaktiv(reel_video) = True Then
                    ' Only active reels had a proc_reel file written, so only those are deleted.
                    My.Computer.FileSystem.DeleteFile(dcp_dst.Text & "\DCP\proc_reel_" & reel_video & ".txt")
                End If
                reel_video = reel_video + 1
            End While
        End If

        ' The final status is set before the key file and the message box.
        Main.windowupdate(step_dis, "Text", CallType.Let, "DCP finished")
        ' The key file uses the same condition as encrypt, so it is written exactly when the MXFs
        ' were wrapped with encryption on.
        If Main.professional = 1 And Main.feature(1) = "1" And enc_aktiv.Checked = True Then
            ' The key file receives the same key, mxfmodus, stem and reel count as the wraps, plus
            ' the 3D and J2KS markers also given to mkasset.
            Main.mkkeyfile(dcp_dst.Text, enc_key.Text, Main.mxfmodus, framepath, film_bem.Text, film_name.Text, reelcount, "3D", "J2KS", Nothing, Nothing)
            ' The message then adds the destination path, framed by messages 14 and 15.
            Main.windowmsgbox(Me, Main.getmsg(12, "") & vbNewLine & vbNewLine & Main.getmsg(14, "") & dcp_dst.Text & Main.getmsg(15, ""))
        Else
            ' Without encryption only the plain success message is shown.
            Main.windowmsgbox(Me, Main.getmsg(12, ""))
        End If

        ' The form is enabled again before it is closed.
        Main.windowupdate(Me, "Enabled", CallType.Let, True)
        ' The status and frame displays go back to their idle texts, "n/a" and "--".
        Main.windowupdate(step_dis, "Text", CallType.Let, "n/a")
        Main.windowupdate(framel_dis, "Text", CallType.Let, "--")
        Main.windowupdate(framer_dis, "Text", CallType.Let, "--")
        ' Success closes the form. The skipeverything path leaves it open and re-enabled so the
        ' settings can be changed.
        Main.windowupdate(Me, "Close", CallType.Method)
        ' Exit Sub keeps the success path from running on into builderr and skipeverything below.
        Exit Sub
' Reached when a build step fails: its error is shown instead of the success message, and the
' form is enabled again as after skipeverything.
builderr:
        ' The failing step's Err.Description is the only message shown. The success message and
        ' the key file are skipped.
        Main.windowmsgbox(Me, Err.Description)
        ' Resume, not GoTo, ends the error-handling state, so execution continues at
        ' skipeverything as ordinary code.
        Resume skipeverything
skipeverything:
        ' The form is not closed here. Files already written in DCP, such as proc_recovery.txt and
        ' any finished MXFs, are left in place.
        Main.windowupdate(Me, "Enabled", CallType.Let, True)
        Main.windowupdate(step_dis, "Text", CallType.Let, "n/a")
        Main.windowupdate(framel_dis, "Text", CallType.Let, "--")
        Main.windowupdate(framer_dis, "Text", CallType.Let, "--")

    End Sub

    ''' <summary>
    ''' True only when candidate, after full path resolution, lies strictly below baseFolder. Any
    ''' exception from path resolution gives False.
    ''' </summary>
    Private Function IsInsideFolder(ByVal baseFolder As String, ByVal candidate As String) As Boolean
        ' Both GetFullPath calls sit inside the Try, so a bad base folder or a bad candidate path
        ' leads to the same False result.
        Try
            ' GetFullPath resolves ".." segments and makes a relative base absolute against the
            ' process's current directory.
            Dim basePath As String = IO.Path.GetFullPath(baseFolder)
            ' The trailing separator stops "C:\subs" from matching "C:\subsX\a.ttf".
            If Not basePath.EndsWith(IO.Path.DirectorySeparatorChar.ToString()) Then
                ' Appending the separator makes "C:\subs" and "C:\subs\" compare identically.
                basePath = basePath & IO.Path.DirectorySeparatorChar
            End If
            ' The candidate is resolved the same way, so base "C:\subs\" with "sub\..\a.ttf"
            ' becomes "C:\subs\a.ttf" and gives True.
            Dim fullPath As String = IO.Path.GetFullPath(candidate)
            ' The comparison ignores case, as Windows paths do. The length test rejects the base
            ' folder itself. Example: base "C:\subs\" with "C:\subs\..\x.ttf" resolves to
            ' "C:\x.ttf", which gives False.
            Return fullPath.StartsWith(basePath, StringComparison.OrdinalIgnoreCase) And fullPath.Length > basePath.Length
        Catch
            ' Invalid characters or other path errors count as outside the folder, so the font is
            ' not copied.
            Return False
        End Try
    End Function

End Class
