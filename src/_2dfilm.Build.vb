Imports System.Threading
Imports System.IO
Imports System.Xml
Imports System.Media

Partial Public Class _2dfilm
    Inherits Form

    ' Thread entry of Start and of remotestart: Thread.Start hands the resume array over as Object.
    Private Sub maincontrolproc(ByVal recovery As Object)
        ' Because the CType result is typed String(), this call binds to the String() overload
        ' below instead of to this Object overload, so it does not recurse. An argument that is
        ' not a String array fails the cast before any build step runs.
        maincontrolproc(CType(recovery, String()))
    End Sub

    ''' <summary>
    ''' Runs the whole build in one pass and returns only when the package is finished or a step has
    ''' failed. It settles the encryption and Atmos flags, then either restores state from a saved
    ''' run or checks the form and wraps each active reel's audio, copies subtitles and fonts,
    ''' builds timecodes and writes proc_recovery.txt. After that it lists frames, compresses them
    ''' on worker threads, wraps the picture, writes metadata and cleans up. Control values are read
    ''' directly, while every change to the form goes through Main.windowupdate and messages go
    ''' through Main.windowmsgbox.
    ''' </summary>
    Private Sub maincontrolproc(ByVal recovery() As String)
        ' Up to the folder creation, any statement that fails is skipped and execution goes on with
        ' the next one. From the build steps on, a failure stops the run at builderr.
        On Error Resume Next

        ' Holds the number of reels for Main.mkasset, Main.mkkeyfile and the recovery file. It is
        ' set only after all audio is wrapped and subtitles are copied, or restored from
        ' rcv_reelcount on resume, so nothing before that point may read it.
        Dim reel_count As Integer
        ' Receives the waveinfo result for the reel being processed and is overwritten in every
        ' iteration. Its only reader is the blank 7.1 track, so it has to be set earlier in the
        ' same iteration than the make_black_wav_file call.
        Dim audiolen As String
        ' Receives an Integer file count, stored in its string form, so that it can be compared
        ' with the waveinfo result through Val and, when smaller, copied into audiolen_temp2.
        Dim audiolen_temp As String
        ' The per-reel arrays in this method are indexed 1 to 9; index 0 is never used.
        Dim file_type(9) As String
        ' Base for every output name: a_<base>_ReelN.PCM.mxf, v_<base>_ReelN.J2KS.mxf and
        ' SUB_<base>_ReelN.xml all use it. It comes from Main.whitetounderline on a fresh run and
        ' from recovery(1) on resume, and it is also passed to Main.mkasset and Main.mkkeyfile.
        Dim framepath As String
        ' Declared as String, so the 1 or 0 assigned below is stored as "1" or "0". That string is
        ' what every audio and picture make_mxf_file call receives in the same argument position.
        Dim encrypt As String
        ' Integer flag, 1 or 0, passed as the last argument of the audio make_mxf_file calls only.
        Dim atmos_supp As Integer
        ' Every later per-reel step reads this array: audio wrapping, subtitle copying, frame
        ' listing, compression, picture wrapping and the final proc_reel cleanup. An entry that
        ' stays False makes all of those steps skip that reel, while timecodes and subtitle flags
        ' are still filled for it.
        Dim reel_is_active(9) As Boolean

        ' Reel 1 is always active and reels 2-9 follow their checkboxes. reel_count below adds a
        ' fixed 1 for reel 1 for the same reason.
        reel_is_active(1) = True

        ' One counter serves every reel loop in this method, including the hand-driven Do loop
        ' after skipdcp. Its value when that loop starts depends on the path taken, so the code
        ' sets it explicitly before the loop in each case.
        Dim i As Integer
        ' Filled for all nine reels, active or not, and handed to Main.mkasset as a whole array
        ' together with reeltimecode_audio. The recovery file saves all nine entries of both
        ' arrays.
        Dim reeltimecode_video(9) As String
        Dim reeltimecode_audio(9) As String

        i = 1
        ' One Integer flag per reel: 1 when a subtitle path is filled while subtitle mode is on,
        ' otherwise 0. The whole array goes to Main.mkasset and each entry goes to the recovery
        ' file as subN.
        Dim subs_av(9) As Integer
        ' Becomes True only on the resume path. Together with recovery(2) it picks the single reel
        ' whose threads start from saved ranges; every other reel, earlier or later, is handled as
        ' on a fresh run.
        Dim rec_inprogress As Boolean
        ' Duration argument per reel for both the audio and the picture MXF of that reel. With
        ' frame alignment it holds the smaller of the measured length and the picture file count;
        ' without it, the fixed value set below.
        Dim audiolen_temp2(9) As String
        rec_inprogress = False

        ' Source path of each reel's subtitle XML. Its folder is also the base against which
        ' LoadFont URIs are resolved when fonts are copied.
        Dim filepath_sub(9) As String

        ' Set only for J2C input, where each reel's own picture folder is wrapped directly instead
        ' of a temp_j2c folder.
        Dim filepath_videosrc As String

        ' encrypt is worked out before the recovery check, so a resumed run uses the checkbox
        ' state at the time of resuming.
        If Main.professional = 1 And System.Convert.ToString(Main.feature(1)) = "1" And enc_aktiv.Checked = True Then
            ' All three tests must pass for encryption. And evaluates every operand, and
            ' feature(1) is compared by its string form, so only a value that converts to "1"
            ' enables it.
            encrypt = 1
        Else
            ' With any of the three conditions missing, every MXF call gets "0" here, and the key
            ' file step at the end is skipped as well because it repeats the same test.
            encrypt = 0
        End If

        ' atmos_supp is passed only to audio wrapping; picture wrapping always passes "0" in that
        ' place.
        If Main.professional = 1 And System.Convert.ToString(Main.feature(3)) = "1" And atmos_active.Checked = True Then
            ' Feature 3 also governs the 7- and 8-channel path: it decides whether the channel
            ' check lets such a reel through and whether a blank track is generated for it before
            ' wrapping.
            atmos_supp = 1
        Else
            ' Without the feature, the checkbox or professional mode, audio is wrapped with 0 in
            ' this position even if a reel has six filled channel fields.
            atmos_supp = 0
        End If

        ' Resume path. recovery(0) is the flag, recovery(1) the file name base, recovery(2) the
        ' reel to resume, and recovery(3) onward holds one "start|end" pair per thread. The
        ' remaining state comes from the rcv_ fields. The jump skips audio wrapping, subtitle
        ' copying and writing proc_recovery.txt, all of which run before that file is written.
        If recovery(0) = 1 Then
            ' Only the resume path calls the form's Activate method here; a fresh run makes no
            ' such call.
            Main.windowupdate(Me, "Activate", CallType.Method)

            ' Marks the run as resumed so that the compression step takes its thread ranges from
            ' recovery, but only for the reel named in recovery(2).
            rec_inprogress = True
            ' Array assignment shares the rcv_ array instead of copying it. After the jump, this
            ' method only reads these arrays, so the rcv_ fields are not changed by the build.
            reel_is_active = rcv_reelaktiv
            subs_av = rcv_subs
            ' Output names follow the saved base, while Main.mkasset and Main.mkkeyfile at the end
            ' still read film_name, film_bem and the other text fields from the form as they stand
            ' at that moment.
            framepath = recovery(1)
            file_type = rcv_filetype
            audiolen_temp2 = rcv_audiolen
            ' Restored here because on a fresh run the reel count is computed only after audio
            ' wrapping, which the jump skips.
            reel_count = rcv_reelcount
            reeltimecode_audio = rcv_reeltimecode_audio
            reeltimecode_video = rcv_reeltimecode_video
            ' Besides the steps named above, the jump also bypasses the form defaults, the channel
            ' check, the folder creation and the timecode building. On Error Resume Next stays in
            ' force until the handler is set again right after the label.
            GoTo skipdcp
        End If
        ' The key is upper-cased only on a fresh run; the resume path jumps past this line.
        If Main.professional = 1 And System.Convert.ToString(Main.feature(1)) = "1" And enc_aktiv.Checked = True Then
            ' enc_key is read again after this update by every make_mxf_file call, by the recovery
            ' file when its entry is written, and by Main.mkkeyfile.
            Main.windowupdate(enc_key, "Text", CallType.Let, Main.toupperchar(enc_key.Text))
        End If
        ' film_name feeds framepath, which names every MXF, the subtitle copies and the
        ' filmdateiname entry. An empty name becomes "A Film" first.
        If film_name.Text = "" Then
            ' framepath is built from film_name only after this default, so an empty title gives a
            ' name base derived from "A Film".
            Main.windowupdate(film_name, "Text", CallType.Let, "A Film")
        End If

        If film_bem.Text = "" Then
            ' film_bem is passed to Main.mkasset and Main.mkkeyfile and saved in the recovery
            ' file, so it receives the same default as the title when empty.
            Main.windowupdate(film_bem, "Text", CallType.Let, "A Film")
        End If

        If film_erst.Text = "" Then
            ' film_erst falls back to "none", not to the title. The value reaches Main.mkasset and
            ' the recovery file.
            Main.windowupdate(film_erst, "Text", CallType.Let, "none")
        End If

        ' Channel total per reel, summed from chanlist. Inactive reels keep 0, which can never
        ' trigger the channel limit below.
        Dim audio_channels(9) As Integer

        Dim ii As Integer
        ' chanlist holds 8 slots per reel: reel n uses slots (n-1)*8+1 to n*8, for example reel 3
        ' uses 17-24. The sum is what is compared with 6, 7 and 8 below.
        For ii = 1 To 8
            ' Reel 1 is summed without any checkbox test, matching its fixed active flag. Each
            ' chanlist entry is added as it stands, so the sum is the value compared with 6, 7 and
            ' 8 later.
            audio_channels(1) = audio_channels(1) + chanlist(ii)
        Next

        ' Each checked reel is both marked active and summed. An unchecked reel gets neither, so
        ' its chanlist slots are ignored even if they hold values.
        If reel2aktiv.Checked = True Then
            reel_is_active(2) = True
            For ii = 9 To 16
                audio_channels(2) = audio_channels(2) + chanlist(ii)
            Next
        End If
        If reel3aktiv.Checked = True Then
            reel_is_active(3) = True
            For ii = 17 To 24
                audio_channels(3) = audio_channels(3) + chanlist(ii)
            Next
        End If
        If reel4aktiv.Checked = True Then
            reel_is_active(4) = True
            For ii = 25 To 32
                audio_channels(4) = audio_channels(4) + chanlist(ii)
            Next
        End If
        If reel5aktiv.Checked = True Then
            reel_is_active(5) = True
            For ii = 33 To 40
                audio_channels(5) = audio_channels(5) + chanlist(ii)
            Next
        End If
        If reel6aktiv.Checked = True Then
            reel_is_active(6) = True
            For ii = 41 To 48
                audio_channels(6) = audio_channels(6) + chanlist(ii)
            Next
        End If
        If reel7aktiv.Checked = True Then
            reel_is_active(7) = True
            For ii = 49 To 56
                audio_channels(7) = audio_channels(7) + chanlist(ii)
            Next
        End If
        If reel8aktiv.Checked = True Then
            reel_is_active(8) = True
            For ii = 57 To 64
                audio_channels(8) = audio_channels(8) + chanlist(ii)
            Next
        End If
        If reel9aktiv.Checked = True Then
            reel_is_active(9) = True
            For ii = 65 To 72
                audio_channels(9) = audio_channels(9) + chanlist(ii)
            Next
        End If
        ' Runs over all nine entries, but a reel that is not active has a sum of 0 and cannot stop
        ' the run.
        For ii = 1 To 9
            ' Any reel with 7 or more channels stops the whole run unless professional mode is on
            ' and feature 3 is enabled. This check comes before any folder or file is created.
            ' GoTo break re-enables the form without closing it.
            If audio_channels(ii) >= 7 And (System.Convert.ToString(Main.feature(3)) = "0" Or Main.professional = 0) Then
                ' getmsg(29) supplies the text. The message is shown before MkDir or any file
                ' write, so nothing on disk needs undoing after this stop.
                Main.windowmsgbox(Me, Main.getmsg(29, ""))
                GoTo break
            End If
        Next
        ' framepath has to be built after the defaults above so that an empty title still gives a
        ' file name base.
        framepath = Main.whitetounderline(film_name.Text)

        ' MkDir raises an error if the folder already exists. Under On Error Resume Next the run
        ' continues and reuses the folder.
        MkDir(dcp_dst.Text + "\DCP")
        ' DCP has to exist before this call, so the order of the two MkDir calls matters. The
        ' blank 7.1 track is later written into this temp folder.
        MkDir(dcp_dst.Text + "\DCP\temp")
        ' From here on any failing statement jumps to builderr, which shows Err.Description and
        ' returns through break without closing the form.
        On Error GoTo builderr

        ' First pass over the reels: for each active reel it takes the file type, works out the
        ' audio duration, writes the blank track when needed and calls make_mxf_file for the
        ' audio.
        For i = 1 To 9
            If reel_is_active(i) = True Then

                ' Declared inside the loop but assigned in every iteration by the Select below, so
                ' no count from an earlier reel is used.
                Dim fileanz As Integer

                Select Case i
                    Case 1
                        ' fileanz counts every file in the folder, whatever its extension.
                        fileanz = System.IO.Directory.GetFiles(pic_src.Text).Length
                    Case 2
                        ' An empty or missing folder path makes GetFiles raise an error here,
                        ' which ends the run at builderr before this reel's audio is wrapped.
                        fileanz = System.IO.Directory.GetFiles(pic_src2.Text).Length
                    Case 3
                        fileanz = System.IO.Directory.GetFiles(pic_src3.Text).Length
                    Case 4
                        fileanz = System.IO.Directory.GetFiles(pic_src4.Text).Length
                    Case 5
                        fileanz = System.IO.Directory.GetFiles(pic_src5.Text).Length
                    Case 6
                        fileanz = System.IO.Directory.GetFiles(pic_src6.Text).Length
                    Case 7
                        fileanz = System.IO.Directory.GetFiles(pic_src7.Text).Length
                    Case 8
                        fileanz = System.IO.Directory.GetFiles(pic_src8.Text).Length
                    Case 9
                        fileanz = System.IO.Directory.GetFiles(pic_src9.Text).Length
                End Select
                ' Picks the index of the file that supplies the reel's extension: half the file
                ' count plus one. The result is rounded half to even on assignment to Integer.
                ' Example: 100 files -> 51; 101 files -> 51.5 -> 52.
                fileanz = (fileanz / 2) + 1

                ' Holds at most 400001 paths (indices 0 to 400000), the same size frames is given
                ' further down.
                Dim files(400000)

                ' Next free slot in files. After the listing it equals the number of paths stored
                ' for the reel.
                Dim current_file As Integer
                ' Reset for each reel so that a reel's paths start at index 0 and the picked index
                ' refers to this reel's listing.
                current_file = 0

                Select Case i
                    Case 1
                        ' Paths are stored in the order GetFiles returns them; the extension is
                        ' then read from the path at the picked index.
                        For Each xy As String In System.IO.Directory.GetFiles(pic_src.Text)
                            ' files has no declared element type, so it is an Object array and
                            ' each path is stored as an Object value.
                            files(current_file) = xy
                            current_file = current_file + 1
                        Next
                    Case 2
                        For Each xy As String In System.IO.Directory.GetFiles(pic_src2.Text)
                            files(current_file) = xy
                            current_file = current_file + 1
                        Next
                    Case 3
                        For Each xy As String In System.IO.Directory.GetFiles(pic_src3.Text)
                            files(current_file) = xy
                            current_file = current_file + 1
                        Next
                    Case 4
                        For Each xy As String In System.IO.Directory.GetFiles(pic_src4.Text)
                            files(current_file) = xy
                            current_file = current_file + 1
                        Next
                    Case 5
                        For Each xy As String In System.IO.Directory.GetFiles(pic_src5.Text)
                            files(current_file) = xy
                            current_file = current_file + 1
                        Next
                    Case 6
                        For Each xy As String In System.IO.Directory.GetFiles(pic_src6.Text)
                            files(current_file) = xy
                            current_file = current_file + 1
                        Next
                    Case 7
                        For Each xy As String In System.IO.Directory.GetFiles(pic_src7.Text)
                            files(current_file) = xy
                            current_file = current_file + 1
                        Next
                    Case 8
                        For Each xy As String In System.IO.Directory.GetFiles(pic_src8.Text)
                            files(current_file) = xy
                            current_file = current_file + 1
                        Next
                    Case 9
                        For Each xy As String In System.IO.Directory.GetFiles(pic_src9.Text)
                            files(current_file) = xy
                            current_file = current_file + 1
                        Next
                End Select
                ' Only file_type(1) is tested later. Reel 1's extension decides for every reel
                ' whether frames are compressed first or wrapped as they are.
                file_type(i) = System.IO.Path.GetExtension(files(fileanz))

                ' Frame alignment is skipped for any reel whose roffset entry is True, even when
                ' Main.framealign is on.
                If Main.framealign = True And roffset(i) = False Then
                    ' Only the L field's file is measured; the other channel files do not change
                    ' the duration.
                    If i = 1 Then
                        ' audiolen_temp2(i) keeps the per-reel value for the wrapping calls and
                        ' the recovery file. audiolen only holds the current reel's length for the
                        ' blank track.
                        audiolen_temp2(i) = Main.waveinfo("length", l_src.Text, framerate.Text)
                        ' Only files with the reel's own extension are counted here, not every
                        ' file in the folder.
                        audiolen_temp = System.IO.Directory.GetFiles(pic_src.Text, "*" & file_type(i)).Length
                    ElseIf i = 2 Then
                        ' The same framerate text goes to waveinfo here and to every make_mxf_file
                        ' call, so one rate applies to every reel.
                        audiolen_temp2(i) = Main.waveinfo("length", l_src2.Text, framerate.Text)
                        ' The search pattern is "*" followed by the extension, for example "*.tif"
                        ' when file_type is ".tif".
                        audiolen_temp = System.IO.Directory.GetFiles(pic_src2.Text, "*" & file_type(i)).Length
                    ElseIf i = 3 Then
                        audiolen_temp2(i) = Main.waveinfo("length", l_src3.Text, framerate.Text)
                        audiolen_temp = System.IO.Directory.GetFiles(pic_src3.Text, "*" & file_type(i)).Length
                    ElseIf i = 4 Then
                        audiolen_temp2(i) = Main.waveinfo("length", l_src4.Text, framerate.Text)
                        audiolen_temp = System.IO.Directory.GetFiles(pic_src4.Text, "*" & file_type(i)).Length
                    ElseIf i = 5 Then
                        audiolen_temp2(i) = Main.waveinfo("length", l_src5.Text, framerate.Text)
                        audiolen_temp = System.IO.Directory.GetFiles(pic_src5.Text, "*" & file_type(i)).Length
                    ElseIf i = 6 Then
                        audiolen_temp2(i) = Main.waveinfo("length", l_src6.Text, framerate.Text)
                        audiolen_temp = System.IO.Directory.GetFiles(pic_src6.Text, "*" & file_type(i)).Length
                    ElseIf i = 7 Then
                        audiolen_temp2(i) = Main.waveinfo("length", l_src7.Text, framerate.Text)
                        audiolen_temp = System.IO.Directory.GetFiles(pic_src7.Text, "*" & file_type(i)).Length
                    ElseIf i = 8 Then
                        audiolen_temp2(i) = Main.waveinfo("length", l_src8.Text, framerate.Text)
                        audiolen_temp = System.IO.Directory.GetFiles(pic_src8.Text, "*" & file_type(i)).Length
                    ElseIf i = 9 Then
                        audiolen_temp2(i) = Main.waveinfo("length", l_src9.Text, framerate.Text)
                        audiolen_temp = System.IO.Directory.GetFiles(pic_src9.Text, "*" & file_type(i)).Length
                    End If
                    ' With frame alignment, the audio length is capped at the count of picture
                    ' files. If the measured value compares greater than the count, the count
                    ' replaces it. The capped value is what both MXF calls receive and what the
                    ' recovery file saves as audiolenN.
                    If Val(audiolen_temp2(i)) > Val(audiolen_temp) Then
                        ' Example: waveinfo gives "1500" and the folder holds 1440 files of the
                        ' reel's type. Val compares 1500 with 1440, so the count "1440" replaces
                        ' the measured value. When the folder holds more files than the measured
                        ' length, the measured value stays.
                        audiolen_temp2(i) = audiolen_temp
                    Else
                        If Val(audiolen_temp) > Val(audiolen_temp2(i)) Then
                            audiolen_temp2(i) = audiolen_temp2(i)
                        End If
                    End If
                    ' audiolen carries the aligned length forward to size the blank 7.1 track.
                    audiolen = audiolen_temp2(i)
                Else
                    If i = 1 Then
                        ' Same single-field measurement as with alignment. Here the result goes
                        ' only into audiolen, for the blank track.
                        audiolen = Main.waveinfo("length", l_src.Text, framerate.Text)
                    ElseIf i = 2 Then
                        audiolen = Main.waveinfo("length", l_src2.Text, framerate.Text)
                    ElseIf i = 3 Then
                        audiolen = Main.waveinfo("length", l_src3.Text, framerate.Text)
                    ElseIf i = 4 Then
                        audiolen = Main.waveinfo("length", l_src4.Text, framerate.Text)
                    ElseIf i = 5 Then
                        audiolen = Main.waveinfo("length", l_src5.Text, framerate.Text)
                    ElseIf i = 6 Then
                        audiolen = Main.waveinfo("length", l_src6.Text, framerate.Text)
                    ElseIf i = 7 Then
                        audiolen = Main.waveinfo("length", l_src7.Text, framerate.Text)
                    ElseIf i = 8 Then
                        audiolen = Main.waveinfo("length", l_src8.Text, framerate.Text)
                    ElseIf i = 9 Then
                        audiolen = Main.waveinfo("length", l_src9.Text, framerate.Text)
                    End If
                    ' Without frame alignment, make_mxf_file receives this fixed value, not the
                    ' measured length, and the recovery file stores it as audiolenN. The measured
                    ' audiolen only sizes the blank 7.1 track.
                    audiolen_temp2(i) = 429496729
                End If
                ' The blank WAV is generated at the reel's own audio length and always at the same
                ' path in DCP\temp. It is deleted after the reel is wrapped, so every 7.1 reel
                ' gets a fresh one.
                If System.Convert.ToString(Main.feature(3)) = "1" And (audio_channels(i) = 7 Or audio_channels(i) = 8) Then
                    ' Status text only; the progress bar is not moved while audio is being
                    ' wrapped.
                    Main.windowupdate(step_dis, "Text", CallType.Let, "Reel " + System.Convert.ToString(i) + " Creating blank track for 7.1...")
                    ' Written into DCP\temp with the length just taken for this reel. The "48"
                    ' argument is the same for every reel.
                    Main.make_black_wav_file(dcp_dst.Text + "\DCP\temp\blankaudio.wav", audiolen, "48")
                End If
                ' Shown for every active reel, including one whose channel count matches no layout
                ' below.
                Main.windowupdate(step_dis, "Text", CallType.Let, "Reel " + System.Convert.ToString(i) + " Audio Wrapping...")

                ' Each reel has its own arm because every reel reads its own numbered source
                ' fields; the arms differ only in those fields. A reel with more than 8 channels
                ' matches neither channel branch and gets no audio MXF. The 7- and 8-channel
                ' branch is reached only with professional mode and feature 3 on, so the blank
                ' track written above exists then.
                If i = 1 Then
                    ' Six channels or fewer: only the last field of each layout is tested. A
                    ' filled rsr field selects six inputs, otherwise a filled lfe field selects
                    ' four, otherwise a filled r field selects two, otherwise L is used alone.
                    ' Fields in between are passed as they are, even when empty.
                    If audio_channels(i) <= 6 Then

                        'Audio unsorted

                        If rsr_src.Text <> "" Then

                            'Audio unsortet and atmos
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src.Text + "|" + r_src.Text + "|" + c_src.Text + "|" + lfe_src.Text + "|" + lsr_src.Text + "|" + rsr_src.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)

                        ElseIf lfe_src.Text <> "" Then

                            ' Audio unsortet
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src.Text + "|" + r_src.Text + "|" + c_src.Text + "|" + lfe_src.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)

                        ElseIf r_src.Text <> "" Then
                            ' Only Channel L and R
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src.Text + "|" + r_src.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        Else
                            ' Only Mono
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        End If

                    ElseIf audio_channels(i) = 7 Or audio_channels(i) = 8 Then
                        ' more than 6 Channel
                        If lsr_src.Text <> "" Then
                            ' Channel position comes from the order in the pipe-separated list: L,
                            ' R, C, LFE, Ls, Rs, four blank tracks in slots 7-10, then lbsr and
                            ' rbsr in slots 11 and 12. Moving an entry changes the slot its audio
                            ' lands in.
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src.Text + "|" + r_src.Text + "|" + c_src.Text + "|" + lfe_src.Text + "|" + lsr_src.Text + "|" + rsr_src.Text + "|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + lbsr_src.Text + "|" + rbsr_src.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        Else
                            ' Without lsr the list has eight entries: L, R, C, four blank tracks
                            ' in slots 4-7, and lfe_src last in slot 8. Removing a blank entry
                            ' would move lfe_src to another slot.
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src.Text + "|" + r_src.Text + "|" + c_src.Text + "|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + lfe_src.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        End If
                    End If

                ElseIf i = 2 Then
                    ' Reels 2 to 9 repeat the reel 1 layouts with their own numbered fields. The
                    ' blank track path, the encryption flag and enc_key are shared by all reels.
                    If audio_channels(i) <= 6 Then

                        'Audio unsorted

                        If rsr_src2.Text <> "" Then

                            'Audio unsortet and atmos
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src2.Text + "|" + r_src2.Text + "|" + c_src2.Text + "|" + lfe_src2.Text + "|" + lsr_src2.Text + "|" + rsr_src2.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        ElseIf lfe_src2.Text <> "" Then

                            ' Audio unsortet
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src2.Text + "|" + r_src2.Text + "|" + c_src2.Text + "|" + lfe_src2.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        ElseIf r_src2.Text <> "" Then
                            ' Only Channel L and R
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src2.Text + "|" + r_src2.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        Else
                            ' Only Mono
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src2.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        End If

                    ElseIf audio_channels(i) = 7 Or audio_channels(i) = 8 Then
                        ' more than 6 Channel
                        If lsr_src2.Text <> "" Then
                            ' Twelve entries for reel 2 as for reel 1. lbsr_src2 and rbsr_src2 are
                            ' passed even when empty, and they still occupy slots 11 and 12.
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src2.Text + "|" + r_src2.Text + "|" + c_src2.Text + "|" + lfe_src2.Text + "|" + lsr_src2.Text + "|" + rsr_src2.Text + "|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + lbsr_src2.Text + "|" + rbsr_src2.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        Else
                            ' Reached when lsr_src2 is empty. r_src2 and c_src2 are passed as they
                            ' stand, so an empty field still takes its slot in the list.
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src2.Text + "|" + r_src2.Text + "|" + c_src2.Text + "|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + lfe_src2.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        End If
                    End If

                ElseIf i = 3 Then
                    ' Output name example: with dcp_dst "E:\out" and framepath "X", reel 3's audio
                    ' goes to E:\out\DCP\a_X_Reel3.PCM.mxf.
                    If audio_channels(i) <= 6 Then

                        'Audio unsorted

                        If rsr_src3.Text <> "" Then

                            'Audio unsortet and atmos
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src3.Text + "|" + r_src3.Text + "|" + c_src3.Text + "|" + lfe_src3.Text + "|" + lsr_src3.Text + "|" + rsr_src3.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        ElseIf lfe_src3.Text <> "" Then

                            ' Audio unsortet
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src3.Text + "|" + r_src3.Text + "|" + c_src3.Text + "|" + lfe_src3.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        ElseIf r_src3.Text <> "" Then
                            ' Only Channel L and R
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src3.Text + "|" + r_src3.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        Else
                            ' Only Mono
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src3.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        End If

                    ElseIf audio_channels(i) = 7 Or audio_channels(i) = 8 Then
                        ' more than 6 Channel
                        If lsr_src3.Text <> "" Then
                            ' The four blank entries all name the same file; each one takes its
                            ' own slot in the list.
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src3.Text + "|" + r_src3.Text + "|" + c_src3.Text + "|" + lfe_src3.Text + "|" + lsr_src3.Text + "|" + rsr_src3.Text + "|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + lbsr_src3.Text + "|" + rbsr_src3.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        Else
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src3.Text + "|" + r_src3.Text + "|" + c_src3.Text + "|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + lfe_src3.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        End If
                    End If

                ElseIf i = 4 Then
                    ' Within the six-or-fewer branch the filled fields decide the layout, not the
                    ' channel total. A reel whose chanlist sum is 2 but whose rsr_src4 field is
                    ' filled is still wrapped with six inputs.
                    If audio_channels(i) <= 6 Then

                        'Audio unsorted

                        If rsr_src4.Text <> "" Then

                            'Audio unsortet and atmos
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src4.Text + "|" + r_src4.Text + "|" + c_src4.Text + "|" + lfe_src4.Text + "|" + lsr_src4.Text + "|" + rsr_src4.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        ElseIf lfe_src4.Text <> "" Then

                            ' Audio unsortet
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src4.Text + "|" + r_src4.Text + "|" + c_src4.Text + "|" + lfe_src4.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        ElseIf r_src4.Text <> "" Then
                            ' Only Channel L and R
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src4.Text + "|" + r_src4.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        Else
                            ' Only Mono
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src4.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        End If

                    ElseIf audio_channels(i) = 7 Or audio_channels(i) = 8 Then
                        ' more than 6 Channel
                        If lsr_src4.Text <> "" Then
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src4.Text + "|" + r_src4.Text + "|" + c_src4.Text + "|" + lfe_src4.Text + "|" + lsr_src4.Text + "|" + rsr_src4.Text + "|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + lbsr_src4.Text + "|" + rbsr_src4.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        Else
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src4.Text + "|" + r_src4.Text + "|" + c_src4.Text + "|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + lfe_src4.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        End If
                    End If

                ElseIf i = 5 Then
                    ' The argument order is the same in every call of this loop: output file,
                    ' input list, "0", "0", encrypt, enc_key, Main.mxfmodus, framerate, the reel's
                    ' duration, "0", atmos_supp.
                    If audio_channels(i) <= 6 Then

                        'Audio unsorted

                        If rsr_src5.Text <> "" Then

                            'Audio unsortet and atmos
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src5.Text + "|" + r_src5.Text + "|" + c_src5.Text + "|" + lfe_src5.Text + "|" + lsr_src5.Text + "|" + rsr_src5.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        ElseIf lfe_src5.Text <> "" Then

                            ' Audio unsortet
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src5.Text + "|" + r_src5.Text + "|" + c_src5.Text + "|" + lfe_src5.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        ElseIf r_src5.Text <> "" Then
                            ' Only Channel L and R
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src5.Text + "|" + r_src5.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        Else
                            ' Only Mono
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src5.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        End If

                    ElseIf audio_channels(i) = 7 Or audio_channels(i) = 8 Then
                        ' more than 6 Channel
                        If lsr_src5.Text <> "" Then
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src5.Text + "|" + r_src5.Text + "|" + c_src5.Text + "|" + lfe_src5.Text + "|" + lsr_src5.Text + "|" + rsr_src5.Text + "|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + lbsr_src5.Text + "|" + rbsr_src5.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        Else
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src5.Text + "|" + r_src5.Text + "|" + c_src5.Text + "|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + lfe_src5.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        End If
                    End If

                ElseIf i = 6 Then
                    ' If any call in this loop raises an error, the run goes to builderr, and
                    ' audio files already written for earlier reels stay in DCP.
                    If audio_channels(i) <= 6 Then

                        'Audio unsorted

                        If rsr_src6.Text <> "" Then

                            'Audio unsortet and atmos
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src6.Text + "|" + r_src6.Text + "|" + c_src6.Text + "|" + lfe_src6.Text + "|" + lsr_src6.Text + "|" + rsr_src6.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        ElseIf lfe_src6.Text <> "" Then

                            ' Audio unsortet
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src6.Text + "|" + r_src6.Text + "|" + c_src6.Text + "|" + lfe_src6.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        ElseIf r_src6.Text <> "" Then
                            ' Only Channel L and R
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src6.Text + "|" + r_src6.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        Else
                            ' Only Mono
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src6.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        End If

                    ElseIf audio_channels(i) = 7 Or audio_channels(i) = 8 Then
                        ' more than 6 Channel
                        If lsr_src6.Text <> "" Then
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src6.Text + "|" + r_src6.Text + "|" + c_src6.Text + "|" + lfe_src6.Text + "|" + lsr_src6.Text + "|" + rsr_src6.Text + "|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + lbsr_src6.Text + "|" + rbsr_src6.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        Else
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src6.Text + "|" + r_src6.Text + "|" + c_src6.Text + "|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + lfe_src6.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        End If
                    End If

                ElseIf i = 7 Then
                    ' Mono is the fallback when r, lfe and rsr are all empty; l_src7 is then
                    ' passed alone, even when it is empty too.
                    If audio_channels(i) <= 6 Then

                        'Audio unsorted

                        If rsr_src7.Text <> "" Then

                            'Audio unsortet and atmos
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src7.Text + "|" + r_src7.Text + "|" + c_src7.Text + "|" + lfe_src7.Text + "|" + lsr_src7.Text + "|" + rsr_src7.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        ElseIf lfe_src7.Text <> "" Then

                            ' Audio unsortet
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src7.Text + "|" + r_src7.Text + "|" + c_src7.Text + "|" + lfe_src7.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        ElseIf r_src7.Text <> "" Then
                            ' Only Channel L and R
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src7.Text + "|" + r_src7.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        Else
                            ' Only Mono
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src7.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        End If

                    ElseIf audio_channels(i) = 7 Or audio_channels(i) = 8 Then
                        ' more than 6 Channel
                        If lsr_src7.Text <> "" Then
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src7.Text + "|" + r_src7.Text + "|" + c_src7.Text + "|" + lfe_src7.Text + "|" + lsr_src7.Text + "|" + rsr_src7.Text + "|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + lbsr_src7.Text + "|" + rbsr_src7.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        Else
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src7.Text + "|" + r_src7.Text + "|" + c_src7.Text + "|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + lfe_src7.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        End If
                    End If

                ElseIf i = 8 Then
                    ' Reel 8 follows the same channel rules; its duration argument is the reel's
                    ' own audiolen_temp2 entry, set earlier in this iteration.
                    If audio_channels(i) <= 6 Then

                        'Audio unsorted

                        If rsr_src8.Text <> "" Then

                            'Audio unsortet and atmos
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src8.Text + "|" + r_src8.Text + "|" + c_src8.Text + "|" + lfe_src8.Text + "|" + lsr_src8.Text + "|" + rsr_src8.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        ElseIf lfe_src8.Text <> "" Then

                            ' Audio unsortet
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src8.Text + "|" + r_src8.Text + "|" + c_src8.Text + "|" + lfe_src8.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        ElseIf r_src8.Text <> "" Then
                            ' Only Channel L and R
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src8.Text + "|" + r_src8.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        Else
                            ' Only Mono
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src8.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        End If

                    ElseIf audio_channels(i) = 7 Or audio_channels(i) = 8 Then
                        ' more than 6 Channel
                        If lsr_src8.Text <> "" Then
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src8.Text + "|" + r_src8.Text + "|" + c_src8.Text + "|" + lfe_src8.Text + "|" + lsr_src8.Text + "|" + rsr_src8.Text + "|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + lbsr_src8.Text + "|" + rbsr_src8.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        Else
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src8.Text + "|" + r_src8.Text + "|" + c_src8.Text + "|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + lfe_src8.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        End If
                    End If

                ElseIf i = 9 Then
                    ' Reel 9 is the last arm. After the loop the progress bar moves to 10, whether
                    ' or not any reel had a layout that matched.
                    If audio_channels(i) <= 6 Then

                        'Audio unsorted

                        If rsr_src9.Text <> "" Then

                            'Audio unsortet and atmos
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src9.Text + "|" + r_src9.Text + "|" + c_src9.Text + "|" + lfe_src9.Text + "|" + lsr_src9.Text + "|" + rsr_src9.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        ElseIf lfe_src9.Text <> "" Then

                            ' Audio unsortet
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src9.Text + "|" + r_src9.Text + "|" + c_src9.Text + "|" + lfe_src9.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        ElseIf r_src9.Text <> "" Then
                            ' Only Channel L and R
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src9.Text + "|" + r_src9.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        Else
                            ' Only Mono
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src9.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        End If

                    ElseIf audio_channels(i) = 7 Or audio_channels(i) = 8 Then
                        ' more than 6 Channel
                        If lsr_src9.Text <> "" Then
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src9.Text + "|" + r_src9.Text + "|" + c_src9.Text + "|" + lfe_src9.Text + "|" + lsr_src9.Text + "|" + rsr_src9.Text + "|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + lbsr_src9.Text + "|" + rbsr_src9.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        Else
                            Main.make_mxf_file(dcp_dst.Text + "\DCP\a_" + framepath + "_Reel" + System.Convert.ToString(i) + ".PCM.mxf", l_src9.Text + "|" + r_src9.Text + "|" + c_src9.Text + "|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + dcp_dst.Text + "\DCP\temp\blankaudio.wav|" + lfe_src9.Text, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", atmos_supp)
                        End If
                    End If
                End If
                ' Removing the blank track here means the next 7.1 reel writes its own at its own
                ' length.
                If System.Convert.ToString(Main.feature(3)) = "1" And (audio_channels(i) = 7 Or audio_channels(i) = 8) Then
                    ' Uses the same condition as the creation above, so a file is deleted only in
                    ' iterations that wrote one, and DCP\temp is empty again before the next reel.
                    My.Computer.FileSystem.DeleteFile(dcp_dst.Text + "\DCP\temp\blankaudio.wav")
                End If
            End If

        Next

        ' Progress is set at fixed points: 10 after audio wrapping, 92 after picture wrapping, 100
        ' after metadata.
        Main.windowupdate(ProgressBar1, "Value", CallType.Let, 10)

        ' Subtitles are handled only in professional mode with feature 4. Otherwise no subtitle
        ' file is copied and subs_av stays all zero below.
        If Main.professional = 1 And System.Convert.ToString(Main.feature(4)) = "1" Then
            ' Second pass over the reels, run only in subtitle mode: it copies each active reel's
            ' subtitle XML into the package and then copies the fonts that file loads.
            For i = 1 To 9
                If reel_is_active(i) = True Then
                    If i = 1 Then
                        ' An active reel whose subtitle field is empty is skipped by the test
                        ' below and gets no SUB file.
                        filepath_sub(i) = sub_src.Text
                    ElseIf i = 2 Then
                        filepath_sub(i) = sub_src2.Text
                    ElseIf i = 3 Then
                        filepath_sub(i) = sub_src3.Text
                    ElseIf i = 4 Then
                        filepath_sub(i) = sub_src4.Text
                    ElseIf i = 5 Then
                        filepath_sub(i) = sub_src5.Text
                    ElseIf i = 6 Then
                        filepath_sub(i) = sub_src6.Text
                    ElseIf i = 7 Then
                        filepath_sub(i) = sub_src7.Text
                    ElseIf i = 8 Then
                        filepath_sub(i) = sub_src8.Text
                    ElseIf i = 9 Then
                        filepath_sub(i) = sub_src9.Text
                    End If
                    If filepath_sub(i) <> "" Then

                        ' Status text is set only for reels that actually have a subtitle file to
                        ' process.
                        Main.windowupdate(step_dis, "Text", CallType.Let, "Reel " + System.Convert.ToString(i) + " Subtitle processing...")
                        ' The subtitle XML is copied into the package first and then the copy is
                        ' parsed, so fonts are read from the file that ships.
                        My.Computer.FileSystem.CopyFile(filepath_sub(i), dcp_dst.Text + "\DCP\" + "SUB_" + framepath + "_Reel" + System.Convert.ToString(i) + ".xml", True)
                        ' Number of LoadFont entries found so far, and also the next free slot in
                        ' fonts.
                        Dim font_counter As Integer = 0
                        Dim font_section As Integer = 0
                        ' Room for 100 font entries (indices 0-99).
                        Dim fonts(99) As String
                        ' Walk index into the root's child list, advanced by the While loop below.
                        Dim font_pos As Integer = 0
                        Dim xmlDoc As XmlDocument
                        ' A fresh document and a fresh fonts array are made for each reel, so
                        ' fonts from one reel's file never carry over to the next.
                        xmlDoc = New XmlDocument
                        ' With no resolver, external DTDs and entities named in the subtitle file
                        ' are not fetched while loading.
                        xmlDoc.XmlResolver = Nothing
                        ' The copy inside the package is parsed, not the source. A malformed file
                        ' raises an error here and ends the run at builderr after the copy has
                        ' been made.
                        xmlDoc.Load(dcp_dst.Text + "\DCP\" + "SUB_" + framepath + "_Reel" + System.Convert.ToString(i) + ".xml")
                        Dim xrootnodes As XmlNodeList
                        ' Only LoadFont elements that are direct children of the DCSubtitle root
                        ' are collected. Their URI is joined to the subtitle file's own folder.
                        xrootnodes = xmlDoc.SelectNodes("/DCSubtitle")
                        ' SelectNodes("/DCSubtitle") returns the document element only when it is
                        ' named DCSubtitle, so this loop runs once or not at all; a file with
                        ' another root gives no fonts to copy.
                        For Each xrootnode As XmlNode In xrootnodes
                            ' ChildNodes includes comment and processing-instruction nodes; their
                            ' names never equal "LoadFont", so the test below steps over them.
                            font_section = xrootnode.ChildNodes.Count
                            While font_pos < font_section
                                If xrootnode.ChildNodes.Item(font_pos).Name = "LoadFont" Then
                                    ' GetNamedItem returns Nothing when the element has no URI
                                    ' attribute, and reading Value then raises an error that ends
                                    ' the run at builderr. A 101st LoadFont entry would exceed
                                    ' fonts(99) and end the run there as well.
                                    fonts(font_counter) = xrootnode.ChildNodes.Item(font_pos).Attributes.GetNamedItem("URI").Value
                                    font_counter = font_counter + 1
                                End If
                                font_pos = font_pos + 1
                            End While
                        Next

                        ' Trims the array to the fonts found. With none, the upper bound becomes
                        ' -1, the array is empty, and the copy loop does nothing.
                        ReDim Preserve fonts(font_counter - 1)

                        ' A URI that appears twice is copied once per occurrence; the overwrite
                        ' flag makes the second copy replace the first.
                        For Each subfont As String In fonts
                            ' Example: a subtitle at D:\subs\film.xml with URI fonts\a.ttf gives
                            ' D:\subs\fonts\a.ttf as the source and <dcp_dst>\DCP\fonts\a.ttf as
                            ' the target.
                            Dim font_src As String = Path.GetDirectoryName(filepath_sub(i)) + "\" + subfont
                            ' The target keeps the URI's relative path under DCP, beside the
                            ' copied subtitle XML, so a URI of fonts\a.ttf lands in DCP\fonts.
                            Dim font_dst As String = dcp_dst.Text + "\DCP\" + subfont
                            ' A font is copied only if both resolved paths stay inside their
                            ' folders. A URI that climbs out with ".." is skipped without a
                            ' message. An existing copy is overwritten.
                            If IsInsideFolder(Path.GetDirectoryName(filepath_sub(i)), font_src) AndAlso IsInsideFolder(dcp_dst.Text + "\DCP", font_dst) Then
                                ' Copied with overwrite on. A source font that does not exist
                                ' raises an error and ends the run at builderr.
                                My.Computer.FileSystem.CopyFile(font_src, font_dst, True)
                            End If
                        Next
                    End If
                End If

            Next

        End If


        ' Convert.ToInt32 on a Boolean gives 1 or 0, so this counts the checked reels 2-9 plus
        ' reel 1. Gaps are ignored: reels 1, 3 and 5 active gives 3.
        reel_count = System.Convert.ToInt32(reel9aktiv.Checked) + System.Convert.ToInt32(reel8aktiv.Checked) + System.Convert.ToInt32(reel7aktiv.Checked) + System.Convert.ToInt32(reel6aktiv.Checked) + System.Convert.ToInt32(reel5aktiv.Checked) + System.Convert.ToInt32(reel4aktiv.Checked) + System.Convert.ToInt32(reel3aktiv.Checked) + System.Convert.ToInt32(reel2aktiv.Checked) + 1

        ' Timecode strings are "start|duration". The audio pair comes from the snd fields only
        ' when pic_start is filled. An empty pic_start gives both video and audio the fixed
        ' "1000000|1000000", even if the snd fields are filled. All nine reels get values, active
        ' or not.
        If pic_start.Text = "" Then
            reeltimecode_video(1) = "1000000|1000000"
            reeltimecode_audio(1) = "1000000|1000000"
        Else
            ' The fields are joined without checks: an empty pic_duration gives "start|", and
            ' empty snd fields give "|" as the audio pair.
            reeltimecode_video(1) = pic_start.Text + "|" + pic_duration.Text
            reeltimecode_audio(1) = snd_start.Text + "|" + snd_duration.Text
        End If

        ' Reels 2 to 9 repeat the reel 1 rule with their own numbered start and duration fields.
        If pic_start2.Text = "" Then
            reeltimecode_video(2) = "1000000|1000000"
            reeltimecode_audio(2) = "1000000|1000000"
        Else
            reeltimecode_video(2) = pic_start2.Text + "|" + pic_duration2.Text
            reeltimecode_audio(2) = snd_start2.Text + "|" + snd_duration2.Text
        End If

        If pic_start3.Text = "" Then
            reeltimecode_video(3) = "1000000|1000000"
            reeltimecode_audio(3) = "1000000|1000000"
        Else
            reeltimecode_video(3) = pic_start3.Text + "|" + pic_duration3.Text
            reeltimecode_audio(3) = snd_start3.Text + "|" + snd_duration3.Text
        End If

        If pic_start4.Text = "" Then
            reeltimecode_video(4) = "1000000|1000000"
            reeltimecode_audio(4) = "1000000|1000000"
        Else
            reeltimecode_video(4) = pic_start4.Text + "|" + pic_duration4.Text
            reeltimecode_audio(4) = snd_start4.Text + "|" + snd_duration4.Text
        End If

        If pic_start5.Text = "" Then
            reeltimecode_video(5) = "1000000|1000000"
            reeltimecode_audio(5) = "1000000|1000000"
        Else
            reeltimecode_video(5) = pic_start5.Text + "|" + pic_duration5.Text
            reeltimecode_audio(5) = snd_start5.Text + "|" + snd_duration5.Text
        End If

        If pic_start6.Text = "" Then
            reeltimecode_video(6) = "1000000|1000000"
            reeltimecode_audio(6) = "1000000|1000000"
        Else
            reeltimecode_video(6) = pic_start6.Text + "|" + pic_duration6.Text
            reeltimecode_audio(6) = snd_start6.Text + "|" + snd_duration6.Text
        End If

        If pic_start7.Text = "" Then
            reeltimecode_video(7) = "1000000|1000000"
            reeltimecode_audio(7) = "1000000|1000000"
        Else
            reeltimecode_video(7) = pic_start7.Text + "|" + pic_duration7.Text
            reeltimecode_audio(7) = snd_start7.Text + "|" + snd_duration7.Text
        End If

        If pic_start8.Text = "" Then
            reeltimecode_video(8) = "1000000|1000000"
            reeltimecode_audio(8) = "1000000|1000000"
        Else
            reeltimecode_video(8) = pic_start8.Text + "|" + pic_duration8.Text
            reeltimecode_audio(8) = snd_start8.Text + "|" + snd_duration8.Text
        End If

        If pic_start9.Text = "" Then
            reeltimecode_video(9) = "1000000|1000000"
            reeltimecode_audio(9) = "1000000|1000000"
        Else
            reeltimecode_video(9) = pic_start9.Text + "|" + pic_duration9.Text
            reeltimecode_audio(9) = snd_start9.Text + "|" + snd_duration9.Text
        End If

        ' A reel is marked as having subtitles when its path field is filled, whether or not the
        ' reel is active.
        If Main.professional = 1 And System.Convert.ToString(Main.feature(4)) = "1" Then
            ' Only the field's text is tested here, not whether a copy was made in the subtitle
            ' pass above.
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
            ' A resumed run never reaches this point; on a fresh run these zeros repeat the values
            ' the array already holds.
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

        ' proc_recovery.txt is written only when reel 1's frames need compressing, so J2C input
        ' leaves no resume data. The lists always have nine entries, inactive reels included.
        If file_type(1) <> ".J2C" And file_type(1) <> ".j2c" Then
            ' FileMode.Create replaces any earlier proc_recovery.txt in the same DCP folder, so a
            ' new build overwrites old resume data.
            Dim WriteTo5 As Stream = New FileStream(dcp_dst.Text + "\DCP\" + "proc_recovery.txt", FileMode.Create)
            ' Each entry below is written as key=value followed by CR LF, one key per line.
            Dim WriteText5 As StreamWriter = New StreamWriter(WriteTo5)
            WriteText5.Write("mode=2dfilm" + vbCrLf)
            WriteText5.Write("threads=" + System.Convert.ToString(Main.threads) + vbCrLf)
            WriteText5.Write("dcp_dst=" + dcp_dst.Text + vbCrLf)
            ' All nine source folders are saved, whether or not their reels are active.
            WriteText5.Write("picl_src=" & pic_src.Text & vbCrLf)
            WriteText5.Write("picl_src2=" & pic_src2.Text & vbCrLf)
            WriteText5.Write("picl_src3=" & pic_src3.Text & vbCrLf)
            WriteText5.Write("picl_src4=" & pic_src4.Text & vbCrLf)
            WriteText5.Write("picl_src5=" & pic_src5.Text & vbCrLf)
            WriteText5.Write("picl_src6=" & pic_src6.Text & vbCrLf)
            WriteText5.Write("picl_src7=" & pic_src7.Text & vbCrLf)
            WriteText5.Write("picl_src8=" & pic_src8.Text & vbCrLf)
            WriteText5.Write("picl_src9=" & pic_src9.Text & vbCrLf)
            WriteText5.Write("film_name=" & film_name.Text & vbCrLf)
            WriteText5.Write("film_bem=" & film_bem.Text & vbCrLf)
            WriteText5.Write("kind=" & kind.Text & vbCrLf)
            WriteText5.Write("film_erst=" & film_erst.Text & vbCrLf)
            ' The computed name base is saved next to the raw title, so both are in the file.
            WriteText5.Write("filmdateiname=" & framepath & vbCrLf)
            WriteText5.Write("reeltimecode_video1=" & reeltimecode_video(1) & vbCrLf)
            WriteText5.Write("reeltimecode_video2=" & reeltimecode_video(2) & vbCrLf)
            WriteText5.Write("reeltimecode_video3=" & reeltimecode_video(3) & vbCrLf)
            WriteText5.Write("reeltimecode_video4=" & reeltimecode_video(4) & vbCrLf)
            WriteText5.Write("reeltimecode_video5=" & reeltimecode_video(5) & vbCrLf)
            WriteText5.Write("reeltimecode_video6=" & reeltimecode_video(6) & vbCrLf)
            WriteText5.Write("reeltimecode_video7=" & reeltimecode_video(7) & vbCrLf)
            WriteText5.Write("reeltimecode_video8=" & reeltimecode_video(8) & vbCrLf)
            WriteText5.Write("reeltimecode_video9=" & reeltimecode_video(9) & vbCrLf)
            WriteText5.Write("reeltimecode_audio1=" & reeltimecode_audio(1) & vbCrLf)
            WriteText5.Write("reeltimecode_audio2=" & reeltimecode_audio(2) & vbCrLf)
            WriteText5.Write("reeltimecode_audio3=" & reeltimecode_audio(3) & vbCrLf)
            WriteText5.Write("reeltimecode_audio4=" & reeltimecode_audio(4) & vbCrLf)
            WriteText5.Write("reeltimecode_audio5=" & reeltimecode_audio(5) & vbCrLf)
            WriteText5.Write("reeltimecode_audio6=" & reeltimecode_audio(6) & vbCrLf)
            WriteText5.Write("reeltimecode_audio7=" & reeltimecode_audio(7) & vbCrLf)
            WriteText5.Write("reeltimecode_audio8=" & reeltimecode_audio(8) & vbCrLf)
            WriteText5.Write("reeltimecode_audio9=" & reeltimecode_audio(9) & vbCrLf)
            WriteText5.Write("framerate=" & framerate.Text & vbCrLf)
            WriteText5.Write("sub1=" & subs_av(1) & vbCrLf)
            WriteText5.Write("sub2=" & subs_av(2) & vbCrLf)
            WriteText5.Write("sub3=" & subs_av(3) & vbCrLf)
            WriteText5.Write("sub4=" & subs_av(4) & vbCrLf)
            WriteText5.Write("sub5=" & subs_av(5) & vbCrLf)
            WriteText5.Write("sub6=" & subs_av(6) & vbCrLf)
            WriteText5.Write("sub7=" & subs_av(7) & vbCrLf)
            WriteText5.Write("sub8=" & subs_av(8) & vbCrLf)
            WriteText5.Write("sub9=" & subs_av(9) & vbCrLf)
            ' Reels that were not active have no file type set; their entries are written with an
            ' empty value.
            WriteText5.Write("filetype1=" & file_type(1) & vbCrLf)
            WriteText5.Write("filetype2=" & file_type(2) & vbCrLf)
            WriteText5.Write("filetype3=" & file_type(3) & vbCrLf)
            WriteText5.Write("filetype4=" & file_type(4) & vbCrLf)
            WriteText5.Write("filetype5=" & file_type(5) & vbCrLf)
            WriteText5.Write("filetype6=" & file_type(6) & vbCrLf)
            WriteText5.Write("filetype7=" & file_type(7) & vbCrLf)
            WriteText5.Write("filetype8=" & file_type(8) & vbCrLf)
            WriteText5.Write("filetype9=" & file_type(9) & vbCrLf)
            ' These are the durations actually passed to make_mxf_file, not the raw waveinfo
            ' results.
            WriteText5.Write("audiolen1=" & audiolen_temp2(1) & vbCrLf)
            WriteText5.Write("audiolen2=" & audiolen_temp2(2) & vbCrLf)
            WriteText5.Write("audiolen3=" & audiolen_temp2(3) & vbCrLf)
            WriteText5.Write("audiolen4=" & audiolen_temp2(4) & vbCrLf)
            WriteText5.Write("audiolen5=" & audiolen_temp2(5) & vbCrLf)
            WriteText5.Write("audiolen6=" & audiolen_temp2(6) & vbCrLf)
            WriteText5.Write("audiolen7=" & audiolen_temp2(7) & vbCrLf)
            WriteText5.Write("audiolen8=" & audiolen_temp2(8) & vbCrLf)
            WriteText5.Write("audiolen9=" & audiolen_temp2(9) & vbCrLf)
            WriteText5.Write("reelcount=" & reel_count & vbCrLf)

            ' The enc_key entry is present only when the encryption box is both enabled and
            ' checked.
            If enc_box.Enabled = True And enc_aktiv.Checked = True Then
                ' This test reads enc_box.Enabled and the checkbox, not professional mode and
                ' feature 1, so it can disagree with the encrypt flag used for the MXF files.
                WriteText5.Write("enc_key=" + enc_key.Text + vbCrLf)
            End If

            ' Closing the writer flushes its text and closes the FileStream under it.
            WriteText5.Close()
        End If
' Resume enters here with reel flags, file types, audio lengths, timecodes, subtitle flags, reel
' count and framepath already restored.
skipdcp:
        ' Needed for the resume path, which jumped here while On Error Resume Next was still
        ' active. On a fresh run it repeats the handler that is already set.
        On Error GoTo builderr
        'Video re-reading and calculating
        Main.windowupdate(step_dis, "Text", CallType.Let, "Video calculating...")

        ' Count of frames with the reel's extension, filled only for input that needs compressing.
        Dim reel_frames(9) As Integer
        ' Frames per thread for the reel, set in whichever thread-count branch runs.
        Dim frames_for_thread(9) As Integer

        Dim thr As Integer
        ' Per-reel fill counters for frames; they differ only by name.
        Dim frame_idx1, frame_idx2, frame_idx3, frame_idx4, frame_idx5, frame_idx6, frame_idx7, frame_idx8 As Integer
        Dim frame_idx9 As Integer

        ' For J2C input this is the start reel of the wrapping loop, since the listing block below
        ' is skipped.
        i = 1

        ' Frame lists are built only for input that needs compressing. For J2C input, i stays at 1
        ' from the line above, and the loop below wraps each active reel straight from its source
        ' folder.
        If file_type(1) <> ".J2C" And file_type(1) <> ".j2c" Then

            ' All active reels are listed even on resume, because the saved ranges are indices
            ' into these lists.
            For i = 1 To 9
                If reel_is_active(i) = True Then
                    If i = 1 Then
                        ' reel_frames counts only files with the reel's extension. That count sets
                        ' both the thread split and the progress total.
                        reel_frames(i) = System.IO.Directory.GetFiles(pic_src.Text, "*" + file_type(i)).Length
                    ElseIf i = 2 Then
                        ' GetFiles with a three-character extension pattern such as "*.tif" also
                        ' matches longer extensions such as ".tiff", so those files are counted
                        ' and listed too.
                        reel_frames(i) = System.IO.Directory.GetFiles(pic_src2.Text, "*" + file_type(i)).Length
                    ElseIf i = 3 Then
                        reel_frames(i) = System.IO.Directory.GetFiles(pic_src3.Text, "*" + file_type(i)).Length
                    ElseIf i = 4 Then
                        reel_frames(i) = System.IO.Directory.GetFiles(pic_src4.Text, "*" + file_type(i)).Length
                    ElseIf i = 5 Then
                        reel_frames(i) = System.IO.Directory.GetFiles(pic_src5.Text, "*" + file_type(i)).Length
                    ElseIf i = 6 Then
                        reel_frames(i) = System.IO.Directory.GetFiles(pic_src6.Text, "*" + file_type(i)).Length
                    ElseIf i = 7 Then
                        reel_frames(i) = System.IO.Directory.GetFiles(pic_src7.Text, "*" + file_type(i)).Length
                    ElseIf i = 8 Then
                        reel_frames(i) = System.IO.Directory.GetFiles(pic_src8.Text, "*" + file_type(i)).Length
                    ElseIf i = 9 Then
                        reel_frames(i) = System.IO.Directory.GetFiles(pic_src9.Text, "*" + file_type(i)).Length
                    End If
                    ' frames(reel, index) holds the paths with the reel's extension. ReDim
                    ' Preserve with the same bounds on every pass keeps the entries of reels
                    ' filled earlier. The workers receive only index ranges and the reel number,
                    ' so this listing has to match the split below.
                    ReDim Preserve frames(9, 400000)
                    ' Each reel is listed into its own row of frames with its own counter,
                    ' starting at index 0.
                    Select Case i
                        Case 1
                            frame_idx1 = 0
                            For Each xy As String In System.IO.Directory.GetFiles(pic_src.Text, "*" + file_type(i))
                                frames(i, frame_idx1) = xy
                                frame_idx1 = frame_idx1 + 1
                            Next
                        Case 2
                            frame_idx2 = 0
                            For Each xy As String In System.IO.Directory.GetFiles(pic_src2.Text, "*" + file_type(i))
                                frames(i, frame_idx2) = xy
                                frame_idx2 = frame_idx2 + 1
                            Next
                        Case 3
                            frame_idx3 = 0
                            For Each xy As String In System.IO.Directory.GetFiles(pic_src3.Text, "*" + file_type(i))
                                frames(i, frame_idx3) = xy
                                frame_idx3 = frame_idx3 + 1
                            Next
                        Case 4
                            frame_idx4 = 0
                            For Each xy As String In System.IO.Directory.GetFiles(pic_src4.Text, "*" + file_type(i))
                                frames(i, frame_idx4) = xy
                                frame_idx4 = frame_idx4 + 1
                            Next
                        Case 5
                            frame_idx5 = 0
                            For Each xy As String In System.IO.Directory.GetFiles(pic_src5.Text, "*" + file_type(i))
                                frames(i, frame_idx5) = xy
                                frame_idx5 = frame_idx5 + 1
                            Next
                        Case 6
                            frame_idx6 = 0
                            For Each xy As String In System.IO.Directory.GetFiles(pic_src6.Text, "*" + file_type(i))
                                frames(i, frame_idx6) = xy
                                frame_idx6 = frame_idx6 + 1
                            Next
                        Case 7
                            frame_idx7 = 0
                            For Each xy As String In System.IO.Directory.GetFiles(pic_src7.Text, "*" + file_type(i))
                                frames(i, frame_idx7) = xy
                                frame_idx7 = frame_idx7 + 1
                            Next
                        Case 8
                            frame_idx8 = 0
                            For Each xy As String In System.IO.Directory.GetFiles(pic_src8.Text, "*" + file_type(i))
                                frames(i, frame_idx8) = xy
                                frame_idx8 = frame_idx8 + 1
                            Next
                        Case 9
                            frame_idx9 = 0
                            For Each xy As String In System.IO.Directory.GetFiles(pic_src9.Text, "*" + file_type(i))
                                frames(i, frame_idx9) = xy
                                frame_idx9 = frame_idx9 + 1
                            Next
                    End Select
                End If
            Next
            ' On resume the loop starts at the saved reel, and active reels before it are neither
            ' compressed nor wrapped again.
            If rec_inprogress = True Then
                ' recovery(2) is a string; assigning it to the Integer counter converts it, so "3"
                ' resumes at reel 3.
                i = recovery(2)
            Else
                i = 1
            End If
        End If
        ' Runs up to reel 9 from the chosen start. The counter is raised at the bottom of every
        ' pass, whether the reel is active or not.
        Do While i <= 9
            ' The loop counter is advanced by hand below so a resume can start at any reel.
            If reel_is_active(i) = True Then
                ' The test uses reel 1's type for every reel, so all reels are either compressed
                ' or wrapped directly.
                If file_type(1) <> ".J2C" And file_type(1) <> ".j2c" Then
                    Main.windowupdate(step_dis, "Text", CallType.Let, "Reel " + System.Convert.ToString(i) + " J2K Video compressing...")

                    ' Only the saved reel uses the recovery ranges. Later reels start fresh with
                    ' their own temp_j2c folder.
                    If rec_inprogress = True And i = recovery(2) Then
                        ' Splits thread 1's saved "start|end" pair; its start seeds the progress
                        ' counter.
                        Dim conpart As String() = Split(recovery(3), "|")
                        ' status_cur_frame is a field of the form rather than a local, so the
                        ' value set here is visible outside this method while the workers run.
                        status_cur_frame = conpart(0)

                        ' Thread 1 is already counted, so the walk begins with thread 2.
                        thr = 2
                        ' Walks threads 2 to Main.threads. recovery(thr + 1) is the previous
                        ' thread's "start|end" pair and recovery(xz1 + 2) is the current thread's
                        ' pair, so recovery must hold one pair per thread from index 3 on.
                        Do While thr <= Main.threads
                            Dim conpart2 As String() = Split(recovery(thr + 1), "|")
                            Dim conpart4 As String() = Split(recovery(thr + 2), "|")
                            ' Rebuilds the progress counter from the saved per-thread pairs. It
                            ' takes the first thread's saved start, then adds each later thread's
                            ' saved start minus the previous thread's saved end. Example with 2
                            ' threads, recovery(3) = "120|499" and recovery(4) = "640|999": 120 +
                            ' (640 - 499) = 261 before the rewind below.
                            status_cur_frame = status_cur_frame + conpart4(0) - conpart2(1)
                            ' Moves to the next thread; with two threads the walk runs exactly
                            ' once.
                            thr = thr + 1
                        Loop
                        ' Every resumed thread starts 5 frames before its saved position, as the
                        ' "- 5" on each resumed start shows. The counter is lowered by 5 per
                        ' thread to match. With the example above and 2 threads: 261 - 10 = 251.
                        status_cur_frame = status_cur_frame - (5 * Main.threads)

                    Else
                        ' Fresh reels compress into DCP\temp_j2c_<reel>, which picture wrapping
                        ' reads afterwards.
                        My.Computer.FileSystem.CreateDirectory(dcp_dst.Text + "\DCP\temp_j2c_" + System.Convert.ToString(i))
                        ' A fresh reel starts progress at 0. CreateDirectory leaves an existing
                        ' folder as it is.
                        status_cur_frame = 0
                    End If
                    ' The progress total is the reel's frame count, reset for every reel.
                    status_all_frame = reel_frames(i)

                    ' Only thread counts 2, 4, 6, 8 and 16 have a branch. With any other
                    ' Main.threads value no frames are compressed for the reel, but the picture
                    ' wrapping below still runs on temp_j2c_<reel>.
                    If Main.threads = 2 Then

                        ' Math.Round rounds half to even by default. Example: 1001 frames / 2 =
                        ' 500.5 -> 500, so thread 1 gets frames 0-499 and thread 2 gets 500-1000.
                        frames_for_thread(i) = Math.Round(reel_frames(i) / 2, 0)
                        ' Each worker receives this array as its Thread.Start argument. The slots
                        ' are: (0) first frame index, (1) last frame index inclusive, (2) thread
                        ' number counting from 1, (3) reel number, (4) Main.xyzmode. The indices
                        ' point into frames(reel, n) filled above.
                        Dim thread_frame1(4) As String
                        Dim thread_frame2(4) As String

                        If rec_inprogress = True And i = recovery(2) Then
                            Dim conpart As String() = Split(recovery(3), "|")
                            ' Resumed range for thread 1 comes from recovery(3) as "start|end".
                            ' The start is moved back 5 frames so the frames that were being
                            ' worked on when the job stopped are compressed again. The end is
                            ' taken as saved.
                            thread_frame1(0) = conpart(0) - 5
                            thread_frame1(1) = conpart(1)
                        Else
                            thread_frame1(0) = 0
                            ' Fresh split: thread 1 runs from 0 to one before frames_for_thread,
                            ' and thread 2 runs from there to the last frame index.
                            thread_frame1(1) = frames_for_thread(i) - 1
                        End If
                        ' Thread numbers count from 1 in the order the threads are started below.
                        thread_frame1(2) = 1
                        thread_frame1(3) = i
                        thread_frame1(4) = Main.xyzmode

                        If rec_inprogress = True And i = recovery(2) Then
                            Dim conpart As String() = Split(recovery(4), "|")
                            thread_frame2(0) = conpart(0) - 5
                            thread_frame2(1) = conpart(1)
                        Else
                            thread_frame2(0) = frames_for_thread(i)
                            ' The last thread always ends at reel_frames - 1, so the rounding of
                            ' the share never drops the final frame.
                            thread_frame2(1) = reel_frames(i) - 1
                        End If
                        thread_frame2(2) = 2
                        thread_frame2(3) = i
                        thread_frame2(4) = Main.xyzmode

                        ' Every thread count runs the same worker, JP2K, once per thread.
                        thread1 = New Thread(AddressOf JP2K)
                        ' Background threads do not keep the process alive if the application
                        ' exits during compression.
                        thread1.IsBackground = True

                        ' Start hands the String array to JP2K as its Object argument; each thread
                        ' gets an array of its own.
                        thread1.Start(thread_frame1)

                        thread2 = New Thread(AddressOf JP2K)
                        thread2.IsBackground = True

                        thread2.Start(thread_frame2)

                        'Progress for example 2 threads

                        If rec_inprogress = True And i = recovery(2) Then
                            ' On resume no proc_reel file is written; this call only writes an
                            ' empty line to standard output.
                            Console.WriteLine("")
                        Else
                            ' proc_reel_<reel>.txt records the last frame index of each thread
                            ' (thrN=) for a fresh split. It is written after the workers have
                            ' started and before the joins. It is not rewritten when the reel is
                            ' resumed, so the file from the first run stays in place.
                            Dim WriteReelpro2 As Stream = New FileStream(dcp_dst.Text + "\DCP\proc_reel_" + System.Convert.ToString(i) + ".txt", FileMode.Create)
                            Dim WriteText2 As StreamWriter = New StreamWriter(WriteReelpro2)
                            ' Each thrN value is the thread's last frame index, for example
                            ' thr1=499 for a 1001-frame reel split over two threads.
                            WriteText2.Write("thr1=" & thread_frame1(1) & vbCrLf)
                            WriteText2.Write("thr2=" & thread_frame2(1) & vbCrLf)
                            WriteText2.Close()
                        End If

                        ' All workers of the reel must finish before wrapping reads
                        ' temp_j2c_<reel>. The thread fields are reused for the next reel only
                        ' after these joins.
                        thread1.Join()

                        ' The joins wait in thread order; the method goes on only when thread 2
                        ' has also finished.
                        thread2.Join()
                    End If
                    ' The thread-count branches are separate If blocks, and at most one of them
                    ' matches a given Main.threads value.
                    If Main.threads = 4 Then

                        ' Threads 1-3 get frames_for_thread frames each and thread 4 takes the
                        ' rest up to reel_frames - 1. Example: 1002 / 4 = 250.5 -> 250, giving
                        ' ranges 0-249, 250-499, 500-749 and 750-1001 (252 frames).
                        frames_for_thread(i) = Math.Round(reel_frames(i) / 4, 0)

                        Dim thread_frame1(4) As String
                        Dim thread_frame2(4) As String
                        Dim thread_frame3(4) As String
                        Dim thread_frame4(4) As String

                        ' Same resume rule as with two threads: thread k reads recovery(2 + k), so
                        ' four threads use recovery(3) to recovery(6).
                        If rec_inprogress = True And i = recovery(2) Then
                            ' Resumed thread 1 reads recovery(3); threads 2 to 4 read the next
                            ' three entries in order.
                            Dim conpart As String() = Split(recovery(3), "|")
                            thread_frame1(0) = conpart(0) - 5
                            thread_frame1(1) = conpart(1)
                        Else
                            thread_frame1(0) = 0
                            thread_frame1(1) = frames_for_thread(i) - 1
                        End If
                        thread_frame1(2) = 1
                        thread_frame1(3) = i
                        thread_frame1(4) = Main.xyzmode

                        If rec_inprogress = True And i = recovery(2) Then
                            Dim conpart As String() = Split(recovery(4), "|")
                            thread_frame2(0) = conpart(0) - 5
                            thread_frame2(1) = conpart(1)
                        Else
                            thread_frame2(0) = frames_for_thread(i)
                            ' Thread 2 ends one before twice the share: with a share of 250 it
                            ' covers 250 to 499.
                            thread_frame2(1) = frames_for_thread(i) * 2 - 1
                        End If
                        thread_frame2(2) = 2
                        thread_frame2(3) = i
                        thread_frame2(4) = Main.xyzmode

                        If rec_inprogress = True And i = recovery(2) Then
                            Dim conpart As String() = Split(recovery(5), "|")
                            thread_frame3(0) = conpart(0) - 5
                            thread_frame3(1) = conpart(1)
                        Else
                            ' Thread 3 starts at twice the share: with a share of 250 it covers
                            ' 500 to 749.
                            thread_frame3(0) = frames_for_thread(i) * 2
                            thread_frame3(1) = frames_for_thread(i) * 3 - 1
                        End If
                        thread_frame3(2) = 3
                        thread_frame3(3) = i
                        thread_frame3(4) = Main.xyzmode

                        If rec_inprogress = True And i = recovery(2) Then
                            Dim conpart As String() = Split(recovery(6), "|")
                            thread_frame4(0) = conpart(0) - 5
                            thread_frame4(1) = conpart(1)
                        Else
                            thread_frame4(0) = frames_for_thread(i) * 3
                            thread_frame4(1) = reel_frames(i) - 1
                        End If
                        thread_frame4(2) = 4
                        thread_frame4(3) = i
                        thread_frame4(4) = Main.xyzmode

                        thread1 = New Thread(AddressOf JP2K)
                        thread1.IsBackground = True
                        thread1.Start(thread_frame1)

                        thread2 = New Thread(AddressOf JP2K)
                        thread2.IsBackground = True
                        thread2.Start(thread_frame2)

                        thread3 = New Thread(AddressOf JP2K)
                        thread3.IsBackground = True
                        thread3.Start(thread_frame3)

                        thread4 = New Thread(AddressOf JP2K)
                        thread4.IsBackground = True
                        thread4.Start(thread_frame4)

                        If rec_inprogress = True And i = recovery(2) Then
                            Console.WriteLine("")
                        Else
                            ' Written only for a fresh split, with one thrN line for each of the
                            ' four threads.
                            Dim WriteReelpro4 As Stream = New FileStream(dcp_dst.Text + "\DCP\proc_reel_" + System.Convert.ToString(i) + ".txt", FileMode.Create)
                            Dim WriteText4 As StreamWriter = New StreamWriter(WriteReelpro4)
                            WriteText4.Write("thr1=" & thread_frame1(1) & vbCrLf)
                            WriteText4.Write("thr2=" & thread_frame2(1) & vbCrLf)
                            WriteText4.Write("thr3=" & thread_frame3(1) & vbCrLf)
                            WriteText4.Write("thr4=" & thread_frame4(1) & vbCrLf)
                            WriteText4.Close()
                        End If

                        ' All four threads have been started before this first join, so they
                        ' compress at the same time.
                        thread1.Join()

                        thread2.Join()

                        thread3.Join()

                        thread4.Join()

                    End If
                    If Main.threads = 6 Then

                        ' Six-thread split; the last thread absorbs the rounding remainder.
                        ' Example: 1000 / 6 = 166.67 -> 167, so threads 1-5 cover 0-834 and thread
                        ' 6 covers 835-999 (165 frames).
                        frames_for_thread(i) = Math.Round(reel_frames(i) / 6, 0)

                        Dim thread_frame1(4) As String
                        Dim thread_frame2(4) As String
                        Dim thread_frame3(4) As String
                        Dim thread_frame4(4) As String
                        Dim thread_frame5(4) As String
                        Dim thread_frame6(4) As String

                        If rec_inprogress = True And i = recovery(2) Then
                            Dim conpart As String() = Split(recovery(3), "|")
                            thread_frame1(0) = conpart(0) - 5
                            thread_frame1(1) = conpart(1)
                        Else
                            thread_frame1(0) = 0
                            thread_frame1(1) = frames_for_thread(i) - 1
                        End If
                        thread_frame1(2) = 1
                        thread_frame1(3) = i
                        thread_frame1(4) = Main.xyzmode

                        If rec_inprogress = True And i = recovery(2) Then
                            Dim conpart As String() = Split(recovery(4), "|")
                            thread_frame2(0) = conpart(0) - 5
                            thread_frame2(1) = conpart(1)
                        Else
                            ' With a share of 167 frames, thread 2 covers 167 to 333.
                            thread_frame2(0) = frames_for_thread(i)
                            thread_frame2(1) = frames_for_thread(i) * 2 - 1
                        End If
                        thread_frame2(2) = 2
                        thread_frame2(3) = i
                        thread_frame2(4) = Main.xyzmode

                        If rec_inprogress = True And i = recovery(2) Then
                            Dim conpart As String() = Split(recovery(5), "|")
                            thread_frame3(0) = conpart(0) - 5
                            thread_frame3(1) = conpart(1)
                        Else
                            ' Thread 3 covers 334 to 500 for a share of 167.
                            thread_frame3(0) = frames_for_thread(i) * 2
                            thread_frame3(1) = frames_for_thread(i) * 3 - 1
                        End If
                        thread_frame3(2) = 3
                        thread_frame3(3) = i
                        thread_frame3(4) = Main.xyzmode

                        If rec_inprogress = True And i = recovery(2) Then
                            Dim conpart As String() = Split(recovery(6), "|")
                            thread_frame4(0) = conpart(0) - 5
                            thread_frame4(1) = conpart(1)
                        Else
                            ' Thread 4 covers 501 to 667 for a share of 167.
                            thread_frame4(0) = frames_for_thread(i) * 3
                            thread_frame4(1) = frames_for_thread(i) * 4 - 1
                        End If
                        thread_frame4(2) = 4
                        thread_frame4(3) = i
                        thread_frame4(4) = Main.xyzmode

                        If rec_inprogress = True And i = recovery(2) Then
                            Dim conpart As String() = Split(recovery(7), "|")
                            thread_frame5(0) = conpart(0) - 5
                            thread_frame5(1) = conpart(1)
                        Else
                            ' Thread 5 covers 668 to 834 for a share of 167.
                            thread_frame5(0) = frames_for_thread(i) * 4
                            thread_frame5(1) = frames_for_thread(i) * 5 - 1
                        End If
                        thread_frame5(2) = 5
                        thread_frame5(3) = i
                        thread_frame5(4) = Main.xyzmode

                        If rec_inprogress = True And i = recovery(2) Then
                            Dim conpart As String() = Split(recovery(8), "|")
                            thread_frame6(0) = conpart(0) - 5
                            thread_frame6(1) = conpart(1)
                        Else
                            thread_frame6(0) = frames_for_thread(i) * 5
                            ' Thread 6 ends at the last frame index whatever the rounding gave, so
                            ' all frames are covered.
                            thread_frame6(1) = reel_frames(i) - 1
                        End If
                        thread_frame6(2) = 6
                        thread_frame6(3) = i
                        thread_frame6(4) = Main.xyzmode

                        thread1 = New Thread(AddressOf JP2K)
                        thread1.IsBackground = True
                        thread1.Start(thread_frame1)

                        thread2 = New Thread(AddressOf JP2K)
                        thread2.IsBackground = True
                        thread2.Start(thread_frame2)

                        thread3 = New Thread(AddressOf JP2K)
                        thread3.IsBackground = True
                        thread3.Start(thread_frame3)

                        thread4 = New Thread(AddressOf JP2K)
                        thread4.IsBackground = True
                        thread4.Start(thread_frame4)

                        thread5 = New Thread(AddressOf JP2K)
                        thread5.IsBackground = True
                        thread5.Start(thread_frame5)

                        thread6 = New Thread(AddressOf JP2K)
                        thread6.IsBackground = True
                        thread6.Start(thread_frame6)

                        If rec_inprogress = True And i = recovery(2) Then
                            Console.WriteLine("")
                        Else
                            ' Written only for a fresh split, with six thrN lines.
                            Dim WriteReelpro6 As Stream = New FileStream(dcp_dst.Text + "\DCP\proc_reel_" + System.Convert.ToString(i) + ".txt", FileMode.Create)
                            Dim WriteText6 As StreamWriter = New StreamWriter(WriteReelpro6)
                            WriteText6.Write("thr1=" & thread_frame1(1) & vbCrLf)
                            WriteText6.Write("thr2=" & thread_frame2(1) & vbCrLf)
                            WriteText6.Write("thr3=" & thread_frame3(1) & vbCrLf)
                            WriteText6.Write("thr4=" & thread_frame4(1) & vbCrLf)
                            WriteText6.Write("thr5=" & thread_frame5(1) & vbCrLf)
                            WriteText6.Write("thr6=" & thread_frame6(1) & vbCrLf)
                            WriteText6.Close()
                        End If

                        ' Joining all six threads before wrapping means temp_j2c_<reel> is
                        ' complete before make_mxf_file reads it.
                        thread1.Join()

                        thread2.Join()

                        thread3.Join()

                        thread4.Join()

                        thread5.Join()

                        thread6.Join()

                    End If

                    If Main.threads = 8 Then

                        ' Eight-thread split. Example: 1003 / 8 = 125.375 -> 125, so threads 1-7
                        ' cover 0-874 and thread 8 covers 875-1002 (128 frames).
                        frames_for_thread(i) = Math.Round(reel_frames(i) / 8, 0)

                        Dim thread_frame1(4) As String
                        Dim thread_frame2(4) As String
                        Dim thread_frame3(4) As String
                        Dim thread_frame4(4) As String
                        Dim thread_frame5(4) As String
                        Dim thread_frame6(4) As String
                        Dim thread_frame7(4) As String
                        Dim thread_frame8(4) As String

                        If rec_inprogress = True And i = recovery(2) Then
                            Dim conpart As String() = Split(recovery(3), "|")
                            thread_frame1(0) = conpart(0) - 5
                            thread_frame1(1) = conpart(1)
                        Else
                            thread_frame1(0) = 0
                            thread_frame1(1) = frames_for_thread(i) - 1
                        End If
                        thread_frame1(2) = 1
                        thread_frame1(3) = i
                        thread_frame1(4) = Main.xyzmode

                        If rec_inprogress = True And i = recovery(2) Then
                            Dim conpart As String() = Split(recovery(4), "|")
                            thread_frame2(0) = conpart(0) - 5
                            thread_frame2(1) = conpart(1)
                        Else
                            ' With 1003 frames and a share of 125, thread 2 covers 125 to 249.
                            thread_frame2(0) = frames_for_thread(i)
                            thread_frame2(1) = frames_for_thread(i) * 2 - 1
                        End If
                        thread_frame2(2) = 2
                        thread_frame2(3) = i
                        thread_frame2(4) = Main.xyzmode

                        If rec_inprogress = True And i = recovery(2) Then
                            Dim conpart As String() = Split(recovery(5), "|")
                            thread_frame3(0) = conpart(0) - 5
                            thread_frame3(1) = conpart(1)
                        Else
                            ' Thread 3 covers 250 to 374 for a share of 125.
                            thread_frame3(0) = frames_for_thread(i) * 2
                            thread_frame3(1) = frames_for_thread(i) * 3 - 1
                        End If
                        thread_frame3(2) = 3
                        thread_frame3(3) = i
                        thread_frame3(4) = Main.xyzmode

                        If rec_inprogress = True And i = recovery(2) Then
                            Dim conpart As String() = Split(recovery(6), "|")
                            thread_frame4(0) = conpart(0) - 5
                            thread_frame4(1) = conpart(1)
                        Else
                            ' Thread 4 covers 375 to 499 for a share of 125.
                            thread_frame4(0) = frames_for_thread(i) * 3
                            thread_frame4(1) = frames_for_thread(i) * 4 - 1
                        End If
                        thread_frame4(2) = 4
                        thread_frame4(3) = i
                        thread_frame4(4) = Main.xyzmode

                        If rec_inprogress = True And i = recovery(2) Then
                            Dim conpart As String() = Split(recovery(7), "|")
                            thread_frame5(0) = conpart(0) - 5
                            thread_frame5(1) = conpart(1)
                        Else
                            ' Thread 5 covers 500 to 624 for a share of 125.
                            thread_frame5(0) = frames_for_thread(i) * 4
                            thread_frame5(1) = frames_for_thread(i) * 5 - 1
                        End If
                        thread_frame5(2) = 5
                        thread_frame5(3) = i
                        thread_frame5(4) = Main.xyzmode

                        If rec_inprogress = True And i = recovery(2) Then
                            Dim conpart As String() = Split(recovery(8), "|")
                            thread_frame6(0) = conpart(0) - 5
                            thread_frame6(1) = conpart(1)
                        Else
                            ' Thread 6 covers 625 to 749 for a share of 125.
                            thread_frame6(0) = frames_for_thread(i) * 5
                            thread_frame6(1) = frames_for_thread(i) * 6 - 1
                        End If
                        thread_frame6(2) = 6
                        thread_frame6(3) = i
                        thread_frame6(4) = Main.xyzmode

                        If rec_inprogress = True And i = recovery(2) Then
                            Dim conpart As String() = Split(recovery(9), "|")
                            thread_frame7(0) = conpart(0) - 5
                            thread_frame7(1) = conpart(1)
                        Else
                            ' Thread 7 covers 750 to 874 for a share of 125.
                            thread_frame7(0) = frames_for_thread(i) * 6
                            thread_frame7(1) = frames_for_thread(i) * 7 - 1
                        End If
                        thread_frame7(2) = 7
                        thread_frame7(3) = i
                        thread_frame7(4) = Main.xyzmode

                        If rec_inprogress = True And i = recovery(2) Then
                            ' On resume thread 8 reads recovery(10), the last of the eight saved
                            ' pairs.
                            Dim conpart As String() = Split(recovery(10), "|")
                            thread_frame8(0) = conpart(0) - 5
                            thread_frame8(1) = conpart(1)
                        Else
                            thread_frame8(0) = frames_for_thread(i) * 7
                            thread_frame8(1) = reel_frames(i) - 1
                        End If
                        thread_frame8(2) = 8
                        thread_frame8(3) = i
                        thread_frame8(4) = Main.xyzmode

                        thread1 = New Thread(AddressOf JP2K)
                        thread1.IsBackground = True
                        thread1.Start(thread_frame1)

                        thread2 = New Thread(AddressOf JP2K)
                        thread2.IsBackground = True
                        thread2.Start(thread_frame2)

                        thread3 = New Thread(AddressOf JP2K)
                        thread3.IsBackground = True
                        thread3.Start(thread_frame3)

                        thread4 = New Thread(AddressOf JP2K)
                        thread4.IsBackground = True
                        thread4.Start(thread_frame4)

                        thread5 = New Thread(AddressOf JP2K)
                        thread5.IsBackground = True
                        thread5.Start(thread_frame5)

                        thread6 = New Thread(AddressOf JP2K)
                        thread6.IsBackground = True
                        thread6.Start(thread_frame6)

                        thread7 = New Thread(AddressOf JP2K)
                        thread7.IsBackground = True
                        thread7.Start(thread_frame7)

                        thread8 = New Thread(AddressOf JP2K)
                        thread8.IsBackground = True
                        thread8.Start(thread_frame8)

                        If rec_inprogress = True And i = recovery(2) Then
                            Console.WriteLine("")
                        Else
                            ' Written only for a fresh split, with eight thrN lines.
                            Dim WriteReelpro8 As Stream = New FileStream(dcp_dst.Text + "\DCP\proc_reel_" + System.Convert.ToString(i) + ".txt", FileMode.Create)
                            Dim WriteText8 As StreamWriter = New StreamWriter(WriteReelpro8)
                            WriteText8.Write("thr1=" & thread_frame1(1) & vbCrLf)
                            WriteText8.Write("thr2=" & thread_frame2(1) & vbCrLf)
                            WriteText8.Write("thr3=" & thread_frame3(1) & vbCrLf)
                            WriteText8.Write("thr4=" & thread_frame4(1) & vbCrLf)
                            WriteText8.Write("thr5=" & thread_frame5(1) & vbCrLf)
                            WriteText8.Write("thr6=" & thread_frame6(1) & vbCrLf)
                            WriteText8.Write("thr7=" & thread_frame7(1) & vbCrLf)
                            WriteText8.Write("thr8=" & thread_frame8(1) & vbCrLf)
                            WriteText8.Close()
                        End If

                        thread1.Join()

                        thread2.Join()

                        thread3.Join()

                        thread4.Join()

                        thread5.Join()

                        thread6.Join()

                        thread7.Join()

                        thread8.Join()

                    End If

                    If Main.threads = 16 Then

                        ' Sixteen-thread split. Example: 1000 / 16 = 62.5 -> 62 (half to even), so
                        ' threads 1-15 cover 0-929 and thread 16 covers 930-999 (70 frames).
                        frames_for_thread(i) = Math.Round(reel_frames(i) / 16, 0)

                        Dim thread_frame1(4) As String
                        Dim thread_frame2(4) As String
                        Dim thread_frame3(4) As String
                        Dim thread_frame4(4) As String
                        Dim thread_frame5(4) As String
                        Dim thread_frame6(4) As String
                        Dim thread_frame7(4) As String
                        Dim thread_frame8(4) As String
                        Dim thread_frame9(4) As String
                        Dim thread_frame10(4) As String
                        Dim thread_frame11(4) As String
                        Dim thread_frame12(4) As String
                        Dim thread_frame13(4) As String
                        Dim thread_frame14(4) As String
                        Dim thread_frame15(4) As String
                        Dim thread_frame16(4) As String

                        ' For sixteen threads, recovery(3) to recovery(18) feed threads 1 to 16 in
                        ' order.
                        If rec_inprogress = True And i = recovery(2) Then
                            Dim conpart As String() = Split(recovery(3), "|")
                            thread_frame1(0) = conpart(0) - 5
                            thread_frame1(1) = conpart(1)
                        Else
                            thread_frame1(0) = 0
                            ' With 1000 frames the share is 62, so thread 1 covers 0 to 61.
                            thread_frame1(1) = frames_for_thread(i) - 1
                        End If
                        thread_frame1(2) = 1
                        thread_frame1(3) = i
                        thread_frame1(4) = Main.xyzmode

                        If rec_inprogress = True And i = recovery(2) Then
                            Dim conpart As String() = Split(recovery(4), "|")
                            thread_frame2(0) = conpart(0) - 5
                            thread_frame2(1) = conpart(1)
                        Else
                            ' Thread 2 covers 62 to 123 for a share of 62.
                            thread_frame2(0) = frames_for_thread(i)
                            thread_frame2(1) = frames_for_thread(i) * 2 - 1
                        End If
                        thread_frame2(2) = 2
                        thread_frame2(3) = i
                        thread_frame2(4) = Main.xyzmode

                        If rec_inprogress = True And i = recovery(2) Then
                            Dim conpart As String() = Split(recovery(5), "|")
                            thread_frame3(0) = conpart(0) - 5
                            thread_frame3(1) = conpart(1)
                        Else
                            ' Thread 3 covers 124 to 185 for a share of 62.
                            thread_frame3(0) = frames_for_thread(i) * 2
                            thread_frame3(1) = frames_for_thread(i) * 3 - 1
                        End If
                        thread_frame3(2) = 3
                        thread_frame3(3) = i
                        thread_frame3(4) = Main.xyzmode

                        If rec_inprogress = True And i = recovery(2) Then
                            Dim conpart As String() = Split(recovery(6), "|")
                            thread_frame4(0) = conpart(0) - 5
                            thread_frame4(1) = conpart(1)
                        Else
                            ' Thread 4 covers 186 to 247 for a share of 62.
                            thread_frame4(0) = frames_for_thread(i) * 3
                            thread_frame4(1) = frames_for_thread(i) * 4 - 1
                        End If
                        thread_frame4(2) = 4
                        thread_frame4(3) = i
                        thread_frame4(4) = Main.xyzmode

                        If rec_inprogress = True And i = recovery(2) Then
                            Dim conpart As String() = Split(recovery(7), "|")
                            thread_frame5(0) = conpart(0) - 5
                            thread_frame5(1) = conpart(1)
                        Else
                            ' Thread 5 covers 248 to 309 for a share of 62.
                            thread_frame5(0) = frames_for_thread(i) * 4
                            thread_frame5(1) = frames_for_thread(i) * 5 - 1
                        End If
                        thread_frame5(2) = 5
                        thread_frame5(3) = i
                        thread_frame5(4) = Main.xyzmode

                        If rec_inprogress = True And i = recovery(2) Then
                            Dim conpart As String() = Split(recovery(8), "|")
                            thread_frame6(0) = conpart(0) - 5
                            thread_frame6(1) = conpart(1)
                        Else
                            thread_frame6(0) = frames_for_thread(i) * 5
                            thread_frame6(1) = frames_for_thread(i) * 6 - 1
                        End If
                        thread_frame6(2) = 6
                        thread_frame6(3) = i
                        thread_frame6(4) = Main.xyzmode

                        If rec_inprogress = True And i = recovery(2) Then
                            Dim conpart As String() = Split(recovery(9), "|")
                            thread_frame7(0) = conpart(0) - 5
                            thread_frame7(1) = conpart(1)
                        Else
                            thread_frame7(0) = frames_for_thread(i) * 6
                            thread_frame7(1) = frames_for_thread(i) * 7 - 1
                        End If
                        thread_frame7(2) = 7
                        thread_frame7(3) = i
                        thread_frame7(4) = Main.xyzmode

                        If rec_inprogress = True And i = recovery(2) Then
                            Dim conpart As String() = Split(recovery(10), "|")
                            thread_frame8(0) = conpart(0) - 5
                            thread_frame8(1) = conpart(1)
                        Else
                            thread_frame8(0) = frames_for_thread(i) * 7
                            thread_frame8(1) = frames_for_thread(i) * 8 - 1
                        End If
                        thread_frame8(2) = 8
                        thread_frame8(3) = i
                        thread_frame8(4) = Main.xyzmode

                        If rec_inprogress = True And i = recovery(2) Then
                            Dim conpart As String() = Split(recovery(11), "|")
                            thread_frame9(0) = conpart(0) - 5
                            thread_frame9(1) = conpart(1)
                        Else
                            ' Thread 9 covers 496 to 557 for a share of 62.
                            thread_frame9(0) = frames_for_thread(i) * 8
                            thread_frame9(1) = frames_for_thread(i) * 9 - 1
                        End If
                        thread_frame9(2) = 9
                        thread_frame9(3) = i
                        thread_frame9(4) = Main.xyzmode

                        If rec_inprogress = True And i = recovery(2) Then
                            Dim conpart As String() = Split(recovery(12), "|")
                            thread_frame10(0) = conpart(0) - 5
                            thread_frame10(1) = conpart(1)
                        Else
                            thread_frame10(0) = frames_for_thread(i) * 9
                            thread_frame10(1) = frames_for_thread(i) * 10 - 1
                        End If
                        thread_frame10(2) = 10
                        thread_frame10(3) = i
                        thread_frame10(4) = Main.xyzmode

                        If rec_inprogress = True And i = recovery(2) Then
                            Dim conpart As String() = Split(recovery(13), "|")
                            thread_frame11(0) = conpart(0) - 5
                            thread_frame11(1) = conpart(1)
                        Else
                            thread_frame11(0) = frames_for_thread(i) * 10
                            thread_frame11(1) = frames_for_thread(i) * 11 - 1
                        End If
                        thread_frame11(2) = 11
                        thread_frame11(3) = i
                        thread_frame11(4) = Main.xyzmode

                        If rec_inprogress = True And i = recovery(2) Then
                            Dim conpart As String() = Split(recovery(14), "|")
                            thread_frame12(0) = conpart(0) - 5
                            thread_frame12(1) = conpart(1)
                        Else
                            thread_frame12(0) = frames_for_thread(i) * 11
                            thread_frame12(1) = frames_for_thread(i) * 12 - 1
                        End If
                        thread_frame12(2) = 12
                        thread_frame12(3) = i
                        thread_frame12(4) = Main.xyzmode

                        If rec_inprogress = True And i = recovery(2) Then
                            Dim conpart As String() = Split(recovery(15), "|")
                            thread_frame13(0) = conpart(0) - 5
                            thread_frame13(1) = conpart(1)
                        Else
                            ' Thread 13 covers 744 to 805 for a share of 62.
                            thread_frame13(0) = frames_for_thread(i) * 12
                            thread_frame13(1) = frames_for_thread(i) * 13 - 1
                        End If
                        thread_frame13(2) = 13
                        thread_frame13(3) = i
                        thread_frame13(4) = Main.xyzmode

                        If rec_inprogress = True And i = recovery(2) Then
                            Dim conpart As String() = Split(recovery(16), "|")
                            thread_frame14(0) = conpart(0) - 5
                            thread_frame14(1) = conpart(1)
                        Else
                            thread_frame14(0) = frames_for_thread(i) * 13
                            thread_frame14(1) = frames_for_thread(i) * 14 - 1
                        End If
                        thread_frame14(2) = 14
                        thread_frame14(3) = i
                        thread_frame14(4) = Main.xyzmode

                        If rec_inprogress = True And i = recovery(2) Then
                            Dim conpart As String() = Split(recovery(17), "|")
                            thread_frame15(0) = conpart(0) - 5
                            thread_frame15(1) = conpart(1)
                        Else
                            ' Thread 15 covers 868 to 929 for a share of 62, leaving 930 onward to
                            ' thread 16.
                            thread_frame15(0) = frames_for_thread(i) * 14
                            thread_frame15(1) = frames_for_thread(i) * 15 - 1
                        End If
                        thread_frame15(2) = 15
                        thread_frame15(3) = i
                        thread_frame15(4) = Main.xyzmode

                        If rec_inprogress = True And i = recovery(2) Then
                            Dim conpart As String() = Split(recovery(18), "|")
                            ' On resume thread 16 reads recovery(18), the last of the sixteen
                            ' saved pairs.
                            thread_frame16(0) = conpart(0) - 5
                            thread_frame16(1) = conpart(1)
                        Else
                            thread_frame16(0) = frames_for_thread(i) * 15
                            thread_frame16(1) = reel_frames(i) - 1
                        End If
                        thread_frame16(2) = 16
                        thread_frame16(3) = i
                        thread_frame16(4) = Main.xyzmode

                        ' All sixteen threads are started one after another before any join, so
                        ' they all run concurrently.
                        thread1 = New Thread(AddressOf JP2K)
                        thread1.IsBackground = True
                        thread1.Start(thread_frame1)

                        thread2 = New Thread(AddressOf JP2K)
                        thread2.IsBackground = True
                        thread2.Start(thread_frame2)

                        thread3 = New Thread(AddressOf JP2K)
                        thread3.IsBackground = True
                        thread3.Start(thread_frame3)

                        thread4 = New Thread(AddressOf JP2K)
                        thread4.IsBackground = True
                        thread4.Start(thread_frame4)

                        thread5 = New Thread(AddressOf JP2K)
                        thread5.IsBackground = True
                        thread5.Start(thread_frame5)

                        thread6 = New Thread(AddressOf JP2K)
                        thread6.IsBackground = True
                        thread6.Start(thread_frame6)

                        thread7 = New Thread(AddressOf JP2K)
                        thread7.IsBackground = True
                        thread7.Start(thread_frame7)

                        thread8 = New Thread(AddressOf JP2K)
                        thread8.IsBackground = True
                        thread8.Start(thread_frame8)

                        thread9 = New Thread(AddressOf JP2K)
                        thread9.IsBackground = True
                        thread9.Start(thread_frame9)

                        thread10 = New Thread(AddressOf JP2K)
                        thread10.IsBackground = True
                        thread10.Start(thread_frame10)

                        thread11 = New Thread(AddressOf JP2K)
                        thread11.IsBackground = True
                        thread11.Start(thread_frame11)

                        thread12 = New Thread(AddressOf JP2K)
                        thread12.IsBackground = True
                        thread12.Start(thread_frame12)

                        thread13 = New Thread(AddressOf JP2K)
                        thread13.IsBackground = True
                        thread13.Start(thread_frame13)

                        thread14 = New Thread(AddressOf JP2K)
                        thread14.IsBackground = True
                        thread14.Start(thread_frame14)

                        thread15 = New Thread(AddressOf JP2K)
                        thread15.IsBackground = True
                        thread15.Start(thread_frame15)

                        thread16 = New Thread(AddressOf JP2K)
                        thread16.IsBackground = True
                        thread16.Start(thread_frame16)

                        If rec_inprogress = True And i = recovery(2) Then
                            Console.WriteLine("")
                        Else
                            ' Written only for a fresh split, with sixteen thrN lines.
                            Dim WriteReelpro16 As Stream = New FileStream(dcp_dst.Text + "\DCP\proc_reel_" + System.Convert.ToString(i) + ".txt", FileMode.Create)
                            Dim WriteText16 As StreamWriter = New StreamWriter(WriteReelpro16)
                            WriteText16.Write("thr1=" & thread_frame1(1) & vbCrLf)
                            WriteText16.Write("thr2=" & thread_frame2(1) & vbCrLf)
                            WriteText16.Write("thr3=" & thread_frame3(1) & vbCrLf)
                            WriteText16.Write("thr4=" & thread_frame4(1) & vbCrLf)
                            WriteText16.Write("thr5=" & thread_frame5(1) & vbCrLf)
                            WriteText16.Write("thr6=" & thread_frame6(1) & vbCrLf)
                            WriteText16.Write("thr7=" & thread_frame7(1) & vbCrLf)
                            WriteText16.Write("thr8=" & thread_frame8(1) & vbCrLf)
                            WriteText16.Write("thr9=" & thread_frame9(1) & vbCrLf)
                            WriteText16.Write("thr10=" & thread_frame10(1) & vbCrLf)
                            WriteText16.Write("thr11=" & thread_frame11(1) & vbCrLf)
                            WriteText16.Write("thr12=" & thread_frame12(1) & vbCrLf)
                            WriteText16.Write("thr13=" & thread_frame13(1) & vbCrLf)
                            WriteText16.Write("thr14=" & thread_frame14(1) & vbCrLf)
                            WriteText16.Write("thr15=" & thread_frame15(1) & vbCrLf)
                            WriteText16.Write("thr16=" & thread_frame16(1) & vbCrLf)
                            WriteText16.Close()
                        End If

                        ' The joins wait for all sixteen threads; only then does picture wrapping
                        ' for the reel start.
                        thread1.Join()

                        thread2.Join()

                        thread3.Join()

                        thread4.Join()

                        thread5.Join()

                        thread6.Join()

                        thread7.Join()

                        thread8.Join()

                        thread9.Join()

                        thread10.Join()

                        thread11.Join()

                        thread12.Join()

                        thread13.Join()

                        thread14.Join()

                        thread15.Join()

                        thread16.Join()
                    End If

                End If

                ' Shown for every active reel, both after compression and for J2C input.
                Main.windowupdate(step_dis, "Text", CallType.Let, "Reel " + System.Convert.ToString(i) + " Video wrapping...")

                ' The J2C test is again on reel 1. With J2C input every reel is wrapped from its
                ' own source folder.
                If file_type(1) = ".J2C" Or file_type(1) = ".j2c" Then
                    ' Each reel's own picture folder is chosen here, so the wrapped frames are
                    ' exactly the files in that folder.
                    Select Case i
                        Case 1
                            filepath_videosrc = pic_src.Text
                        Case 2
                            filepath_videosrc = pic_src2.Text
                        Case 3
                            filepath_videosrc = pic_src3.Text
                        Case 4
                            filepath_videosrc = pic_src4.Text
                        Case 5
                            filepath_videosrc = pic_src5.Text
                        Case 6
                            filepath_videosrc = pic_src6.Text
                        Case 7
                            filepath_videosrc = pic_src7.Text
                        Case 8
                            filepath_videosrc = pic_src8.Text
                        Case 9
                            filepath_videosrc = pic_src9.Text
                    End Select
                    ' The picture MXF gets the same duration value as the reel's audio
                    ' (audiolen_temp2), and "0" in the last argument, where audio passes
                    ' atmos_supp.
                    Main.make_mxf_file(dcp_dst.Text + "\DCP\v_" + framepath + "_Reel" + System.Convert.ToString(i) + ".J2KS.mxf", filepath_videosrc, "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", "0")
                Else
                    ' Compressed frames are wrapped from temp_j2c_<reel>, which must hold every
                    ' frame of the reel by this point.
                    Main.make_mxf_file(dcp_dst.Text + "\DCP\v_" + framepath + "_Reel" + System.Convert.ToString(i) + ".J2KS.mxf", dcp_dst.Text + "\DCP\temp_j2c_" + System.Convert.ToString(i), "0", "0", encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen_temp2(i), "0", "0")

                    ' If temp_hold is anything but 0, the compressed frames are kept on disk.
                    If Main.temp_hold = 0 Then
                        ' Status text for the deletion step, shown only when temp files are not
                        ' held.
                        Main.windowupdate(step_dis, "Text", CallType.Let, "Reel " + System.Convert.ToString(i) + " Deleting temp files...")
                        ' DeleteAllContents removes the compressed frames together with the folder
                        ' itself.
                        My.Computer.FileSystem.DeleteDirectory(dcp_dst.Text + "\DCP\temp_j2c_" + System.Convert.ToString(i), FileIO.DeleteDirectoryOption.DeleteAllContents)
                    End If

                End If
            End If
            ' Inactive reels fall through to here and are skipped.
            i = i + 1
        Loop

        ' Removes DCP\temp; in this method it only ever holds the blank 7.1 track.
        My.Computer.FileSystem.DeleteDirectory(dcp_dst.Text + "\DCP\temp", FileIO.DeleteDirectoryOption.DeleteAllContents)

        ' Set after all reels are wrapped; it is not moved between reels.
        Main.windowupdate(ProgressBar1, "Value", CallType.Let, 92)

        Main.windowupdate(step_dis, "Text", CallType.Let, "DCP Metadata creating...")

        ' Metadata uses reel_count, the nine timecode pairs and subs_av, either built above or
        ' restored on resume.
        Call Main.mkasset("2D", dcp_dst.Text, framepath, film_name.Text, film_bem.Text, kind.Text, film_erst.Text, framerate.Text, reel_count, reeltimecode_video, reeltimecode_audio, subs_av, enc_aktiv.Checked, "J2KS", Nothing, Nothing)

        ' Set after Main.mkasset returns, before cleanup and the key file.
        Main.windowupdate(ProgressBar1, "Value", CallType.Let, 100)

        ' Cleanup runs only when temp files are not held and the input was compressed; the
        ' recovery and reel files are only written for compressed input. proc_thr files are
        ' removed by thread count: 2 threads delete 1-2, 4 delete 1-4, 6 delete 1-6, 8 delete 1-8,
        ' and 16 delete 1-16. A file that is not there is skipped.
        On Error Resume Next
        If Main.temp_hold = 0 And file_type(1) <> ".J2C" And file_type(1) <> ".j2c" Then
            ' After a successful build the recovery file is removed, so no resume data remains
            ' unless temp_hold is set.
            My.Computer.FileSystem.DeleteFile(dcp_dst.Text + "\DCP\proc_recovery.txt")
            ' The proc_thr files are not written in this method; only their removal is done here.
            My.Computer.FileSystem.DeleteFile(dcp_dst.Text + "\DCP\proc_thr_1.txt")
            My.Computer.FileSystem.DeleteFile(dcp_dst.Text + "\DCP\proc_thr_2.txt")
            ' A thread count between the listed ones, such as 3, removes only files 1 and 2.
            If Main.threads >= 4 Then
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text + "\DCP\proc_thr_3.txt")
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text + "\DCP\proc_thr_4.txt")
            End If
            If Main.threads >= 6 Then
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text + "\DCP\proc_thr_5.txt")
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text + "\DCP\proc_thr_6.txt")
            End If
            If Main.threads >= 8 Then
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text + "\DCP\proc_thr_7.txt")
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text + "\DCP\proc_thr_8.txt")
            End If
            If Main.threads >= 16 Then
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text + "\DCP\proc_thr_9.txt")
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text + "\DCP\proc_thr_10.txt")
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text + "\DCP\proc_thr_11.txt")
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text + "\DCP\proc_thr_12.txt")
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text + "\DCP\proc_thr_13.txt")
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text + "\DCP\proc_thr_14.txt")
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text + "\DCP\proc_thr_15.txt")
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text + "\DCP\proc_thr_16.txt")
            End If
            ' Every reel flagged active had a proc_reel file written in the compression step,
            ' unless the run resumed past it.
            For i = 1 To 9
                If reel_is_active(i) = True Then
                    ' Only active reels had a proc_reel file written.
                    My.Computer.FileSystem.DeleteFile(dcp_dst.Text + "\DCP\proc_reel_" + System.Convert.ToString(i) + ".txt")
                End If
            Next
        End If
        Main.windowupdate(step_dis, "Text", CallType.Let, "DCP finished")

        ' The key file is produced under the same three conditions that set encrypt.
        If Main.professional = 1 And System.Convert.ToString(Main.feature(1)) = "1" And enc_aktiv.Checked = True Then
            ' The key file gets the same key, name base, film fields and reel count as the build,
            ' plus "2D" and "J2KS" as fixed arguments.
            Call Main.mkkeyfile(dcp_dst.Text, enc_key.Text, Main.mxfmodus, framepath, film_bem.Text, film_name.Text, reel_count, "2D", "J2KS", Nothing, Nothing)
            ' The finish message is getmsg(12), a blank line, then getmsg(14), the destination
            ' folder and getmsg(15).
            Main.windowmsgbox(Me, Main.getmsg(12, "") & vbCrLf & vbCrLf & Main.getmsg(14, "") & dcp_dst.Text & Main.getmsg(15, ""))
        Else
            ' Without encryption only the finish text is shown and no key file is made.
            Main.windowmsgbox(Me, Main.getmsg(12, ""))
        End If
        ' The form is re-enabled before it is closed; the same three updates also appear under
        ' break.
        Main.windowupdate(Me, "Enabled", CallType.Let, True)
        Main.windowupdate(step_dis, "Text", CallType.Let, "n/a")
        Main.windowupdate(frame_dis, "Text", CallType.Let, "--")

        ' Only the success path closes the form; the break path leaves it open and enabled.
        Main.windowupdate(Me, "Close", CallType.Method)
        ' Return keeps the success path from running into the labels below.
        Return

' Reached when a reel has too many channels for the current mode (nothing has been created on disk
' at that point), and from builderr.
break:
        ' Re-enables the form so the user can change the settings and start again.
        Main.windowupdate(Me, "Enabled", CallType.Let, True)
        Main.windowupdate(step_dis, "Text", CallType.Let, "n/a")
        Main.windowupdate(frame_dis, "Text", CallType.Let, "--")

        ' Leaves without closing the form, unlike the success path.
        Return

' Reached when a build step fails: its error is shown instead of the success message, and the
' form is enabled again as after break.
builderr:
        ' Shows the failing step's error text; files already written are left in place.
        Main.windowmsgbox(Me, Err.Description)
        ' Resume ends error handling and clears Err before going on at break, which a plain GoTo
        ' would not do.
        Resume break

    End Sub

    ''' <summary>
    ''' Tells whether candidate resolves to a path below baseFolder. Both paths are made absolute
    ''' with Path.GetFullPath, which also resolves ".." segments. The comparison ignores case.
    ''' </summary>
    Private Shared Function IsInsideFolder(ByVal baseFolder As String, ByVal candidate As String) As Boolean
        ' Any exception raised while normalising either path is turned into False by the Catch
        ' below.
        Try
            ' An empty base stands for the current directory.
            If String.IsNullOrEmpty(baseFolder) Then
                ' GetFullPath then resolves "." against the current directory.
                baseFolder = "."
            End If
            ' The base gets exactly one trailing separator so that C:\DCP does not match
            ' C:\DCPX\a.ttf.
            Dim basePath As String = Path.GetFullPath(baseFolder).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) + Path.DirectorySeparatorChar
            ' A relative candidate also resolves against the current directory. Example: base
            ' D:\subs and candidate D:\subs\..\x.ttf become D:\subs\ and D:\x.ttf, so the check
            ' returns False.
            Dim fullPath As String = Path.GetFullPath(candidate)
            ' A candidate equal to the base folder itself returns False, because it lacks the
            ' trailing separator.
            Return fullPath.StartsWith(basePath, StringComparison.OrdinalIgnoreCase)
        Catch
            ' Any exception from path handling, such as invalid characters or a null candidate,
            ' counts as outside.
            Return False
        End Try
    End Function

End Class
