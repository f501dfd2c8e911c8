Imports System.Math
Imports System.Threading
Imports System.IO
Imports System.Xml
Imports System.Runtime.InteropServices
Partial Public Class _2d4kfilm
    Inherits System.Windows.Forms.Form

    ' Thread entry of Start and of remotestart: Thread.Start hands the resume array over as Object.
    Private Sub maincontrolproc(ByVal recovery As Object)
        ' The CType cast makes this call bind to the String() overload below. Without it, the
        ' Object overload would call itself again. A recovery argument that is not a String array
        ' raises InvalidCastException here, before the worker sets any error handler, so nothing
        ' is built and none of the lines that enable the form again run.
        maincontrolproc(CType(recovery, String()))
    End Sub

    ''' <summary>
    ''' Builds the whole package: audio wrap, subtitles, recovery file, threaded J2K encode, video
    ''' wrap, metadata. recovery(0) = 1 means resume. In that case recovery(1) is the file base name
    ''' and recovery(2) is the reel to resume. recovery(3) onward holds one "position|segment end"
    ''' string per thread.
    ''' </summary>
    Private Sub maincontrolproc(ByVal recovery() As String)

        ' Up to the folder creation, every failing statement is skipped and execution continues
        ' with the next one. From the build steps on, a failure stops the run at builderr.
        On Error Resume Next
        ' Base name that ties the outputs together: the audio wrap a_<name>_ReelN.PCM.mxf, the
        ' video wrap v_<name>_ReelN.J2KS.mxf, the subtitle copy SUB_<name>_ReelN.xml, and the
        ' mkasset and mkkeyfile calls at the end. It comes from recovery(1) on resume or from
        ' film_name on a fresh start. Both routes have to give the same text for a resumed run to
        ' use the first run's audio files.
        Dim fullfilename As String
        ' Shared counter for every per-reel loop in this method: audio wrapping, subtitles, frame
        ' lists, encoding and cleanup. Each loop leaves it at 10, so each later loop sets it back
        ' to 1, or to the saved reel on resume, before it starts.
        Dim reel As Integer
        Dim encrypt As String
        ' A new Boolean array starts all False. A reel takes part only if its checkbox sets it
        ' below, or if rcv_reelaktiv marks it on resume. Every later loop over reels 1 to 9 tests
        ' this array before it touches a reel.
        Dim reel_is_active(9) As Boolean
        ' Reel 1 is always active. Reels 2 to 9 depend on their checkboxes. Index 0 of all the
        ' reel arrays is unused.
        reel_is_active(1) = 1
        ' Per-reel subtitle flag, 0 or 1, starting at 0. It is passed whole to Main.mkasset and
        ' written as sub1 to sub9 in the recovery file. On resume it comes from rcv_subs instead.
        Dim subneeded(9) As Integer
        reel = 1
        ' Per-reel image extension with its leading dot, exactly as found on disk. It filters
        ' every later GetFiles call for that reel. Reel 1's entry alone decides between encoding
        ' and direct J2C wrapping for all reels.
        Dim filetype(9) As String
        Dim rec_inprogress As Boolean
        ' The Integer 0 converts to False. The flag becomes True only on resume. Then the resume
        ' reel takes its thread ranges and progress from the recovery strings instead of computing
        ' them.
        rec_inprogress = 0
        ' Length value per reel, kept as a string. It is passed unchanged to both the audio wrap
        ' and the video wrap of that reel, and saved as audiolen1 to audiolen9.
        Dim audiolen(9) As String
        ' Each entry is a "start|duration" string for one reel. It is saved in the recovery file
        ' and passed to mkasset. The audio array below has the same layout.
        Dim reeltimecodeneed_video(9) As String
        Dim reeltimecodeneed_audio(9) As String
        Dim atmos_supp As Integer
        ' Reel count for mkasset, mkkeyfile and the recovery file. A fresh start counts reel 1
        ' plus each checked box from reel 2 to 9. A resume takes rcv_reelcount.
        Dim reelcount As Integer


        ' encrypt holds "1" or "0" as a string and is passed that way to every make_mxf_file call.
        If Main.professional = 1 And Main.feature(1) = "1" And enc_aktiv.Checked Then
            encrypt = 1
        Else
            encrypt = 0
        End If

        ' atmos_supp applies to the audio wraps only. Video wraps always pass 0.
        If Main.professional = 1 And Main.feature(3) = "1" And atmos_active.Checked Then
            atmos_supp = 1
        Else
            atmos_supp = 0
        End If

        ' On resume the whole audio, subtitle and recovery-file section is skipped. The state
        ' comes from the rcv_ fields, which must be filled before this call.
        If recovery(0) = 1 Then ' recovery mode
            ' Every control change in this method goes through Main.windowupdate, passing the
            ' control, the member name and a CallType, rather than setting the property directly.
            ' Here the form's Activate method is invoked.
            Main.windowupdate(Me, "Activate", CallType.Method)
            ' Assigning 1 makes the flag True. From here on, the tests of reel against recovery(2)
            ' pick the saved thread strings, but only for the resume reel.
            rec_inprogress = 1 ' only second start
            ' Assigning an array variable shares the reference. reel_is_active and rcv_reelaktiv are
            ' then the same array.
            reel_is_active = rcv_reelaktiv ' Which reel is active?
            ' This also shares rcv_subs by reference, so mkasset receives exactly the restored
            ' flags.
            subneeded = rcv_subs ' hold subs
            ' The base name comes from the recovery data and is not rebuilt from film_name. This
            ' keeps file names identical to the first run.
            fullfilename = recovery(1) ' get filename back...
            ' Reel 1's restored extension decides again whether frames are listed and encoded. A
            ' resume therefore takes the same J2C or encode path as the first run.
            filetype = rcv_filetype
            ' The restored lengths go to the video wraps below without measuring the audio again.
            audiolen = rcv_audiolen
            reelcount = rcv_reelcount
            ' The restored timecodes go straight to mkasset. No timecode field of the form is read
            ' on resume.
            reeltimecodeneed_audio = rcv_reeltimecode_audio
            reeltimecodeneed_video = rcv_reeltimecode_video


        Else ' normal start, not recovery.
            ' The key is uppercased before it is used or saved, so a resume reuses the same text.
            If Main.professional = 1 And Main.feature(1) = "1" And enc_aktiv.Checked Then
                Main.windowupdate(enc_key, "Text", CallType.Let, Main.toupperchar(enc_key.Text))
            End If

            'release name and film name must not be empty!
            If film_name.Text = "" Then
                ' film_name also feeds fullfilename and so every output file name.
                Main.windowupdate(film_name, "Text", CallType.Let, "A Film")
            End If

            ' film_bem gets the same default when empty. It reaches the recovery file, mkasset and
            ' mkkeyfile.
            If film_bem.Text = "" Then
                Main.windowupdate(film_bem, "Text", CallType.Let, "A Film")
            End If

            ' An empty film_erst becomes "none" before it is written to the recovery file and
            ' passed to mkasset.
            If film_erst.Text = "" Then
                Main.windowupdate(film_erst, "Text", CallType.Let, "none")
            End If


            ' Index for the channel sums below. Each reel block reuses it with its own range of
            ' eight.
            Dim x1 As Integer
            ' calculate channels
            Dim channel(9) As Integer

            'Beginning with reel 1
            For x1 = 1 To 8
                ' chanlist holds eight entries per reel. Reel n uses indexes (n - 1) * 8 + 1 to n
                ' * 8, so reel 3 uses 17..24. The sum is what the 7/8-channel tests below compare.
                channel(1) = channel(1) + chanlist(x1)
            Next

            ' An unchecked reel keeps reel_is_active False and channel 0, and is skipped by every
            ' later loop.
            If reel2aktiv.Checked = True Then

                ' Setting the flag here lets the audio, subtitle, frame-list, encode and cleanup
                ' loops handle reel 2.
                reel_is_active(2) = True
                ' Reel 2 sums chanlist entries 9 to 16. A reel whose box is unchecked keeps
                ' channel 0, so it can never fail the seven-channel check below.
                For x1 = 9 To 16
                    channel(2) = channel(2) + chanlist(x1)
                Next

            End If
            ' Reels 3 to 9 follow the same pattern, each with its own block of eight chanlist
            ' entries.
            If reel3aktiv.Checked = True Then

                reel_is_active(3) = True

                For x1 = 17 To 24
                    channel(3) = channel(3) + chanlist(x1)
                Next


            End If
            If reel4aktiv.Checked = True Then

                reel_is_active(4) = True

                For x1 = 25 To 32
                    channel(4) = channel(4) + chanlist(x1)
                Next


            End If
            If reel5aktiv.Checked = True Then

                reel_is_active(5) = True

                For x1 = 33 To 40
                    channel(5) = channel(5) + chanlist(x1)
                Next


            End If
            If reel6aktiv.Checked = True Then

                reel_is_active(6) = True

                For x1 = 41 To 48
                    channel(6) = channel(6) + chanlist(x1)
                Next


            End If
            If reel7aktiv.Checked = True Then

                reel_is_active(7) = True

                For x1 = 49 To 56
                    channel(7) = channel(7) + chanlist(x1)
                Next


            End If
            If reel8aktiv.Checked = True Then

                reel_is_active(8) = True

                For x1 = 57 To 64
                    channel(8) = channel(8) + chanlist(x1)
                Next


            End If
            If reel9aktiv.Checked = True Then

                reel_is_active(9) = True

                ' Reel 9 reads the last block, entries 65 to 72, so chanlist has to reach index
                ' 72.
                For x1 = 65 To 72
                    channel(9) = channel(9) + chanlist(x1)
                Next


            End If



            Dim y1 As Integer
            y1 = 1
            ' All nine slots are checked. Inactive reels hold 0 and pass, and slot 0 is never
            ' read.
            Do While y1 <= 9
                ' Any reel with seven or more channels needs professional mode and feature 3.
                ' Otherwise the run stops at ausgang before any folder is created.
                If channel(y1) >= 7 Then
                    ' Only the exact text "0" in feature(3), or professional at 0, rejects the
                    ' reel. The blank-track step further down tests feature(3) for exactly "1".
                    If Main.feature(3) = "0" Or Main.professional = 0 Then
                        ' The message text comes from Main.getmsg and is shown through
                        ' Main.windowmsgbox, the same pair the final success message uses.
                        Main.windowmsgbox(Me, Main.getmsg(29, ""))
                        ' The jump leaves both the If and the Do loop at once. The folders are
                        ' made after this loop, so a rejected run writes nothing to the
                        ' destination.
                        GoTo ausgang
                    End If
                End If
                y1 = y1 + 1
            Loop


            ' This name is part of every output file and is saved as filmdateiname for resume.
            fullfilename = Main.whitetounderline(film_name.Text)


            ' MkDir raises when the folder exists. Because of On Error Resume Next, a second run
            ' into the same destination continues.
            MkDir(dcp_dst.Text & "\DCP")
            ' temp holds only blankaudio.wav during the audio step. It is deleted with all its
            ' contents after the video loop. A failure here is also passed over under Resume Next.
            MkDir(dcp_dst.Text & "\DCP\temp")
            ' The handler switches here, inside the fresh-start branch. A resume never reaches
            ' this line and gets the same handler from the statement after the branch.
            On Error GoTo builderr


            'Determine the file extension e.g. for jpeg ".jpeg"----------------------------------------------------------


            Dim wavlen_tmp As String, fileanz As Integer
            ' Per-reel count of pictures with the chosen extension, stored as a string. It is
            ' filled and used only when frame alignment caps the audio length.
            Dim bildanzahl(9) As String
            ' Audio loop. reel still holds 1 from its declaration, so the loop starts at reel 1.
            Do While reel <= 9

                If reel_is_active(reel) = True Then

                    Select Case reel
                        Case 1
                            ' This counts every file in the folder, not only images. The count
                            ' only serves to pick a middle entry.
                            fileanz = (Directory.GetFiles(pic_src.Text).Length)
                        Case 2
                            fileanz = (Directory.GetFiles(pic_src2.Text).Length)
                        Case 3
                            fileanz = (Directory.GetFiles(pic_src3.Text).Length)
                        Case 4
                            fileanz = (Directory.GetFiles(pic_src4.Text).Length)
                        Case 5
                            fileanz = (Directory.GetFiles(pic_src5.Text).Length)
                        Case 6
                            fileanz = (Directory.GetFiles(pic_src6.Text).Length)
                        Case 7
                            fileanz = (Directory.GetFiles(pic_src7.Text).Length)
                        Case 8
                            fileanz = (Directory.GetFiles(pic_src8.Text).Length)
                        Case 9
                            fileanz = (Directory.GetFiles(pic_src9.Text).Length)

                    End Select

                    ' Assigning to an Integer rounds halves to even. 100 files give 51, and 3
                    ' files give 2.5, which rounds to 2. The extension is then read from a file
                    ' near the middle of the listing instead of the first one.
                    fileanz = (fileanz / 2) + 1 ' now is in the middle of the movie


                    ' Holds up to 400001 paths (indexes 0 to 400000) of any type.
                    Dim files(400000) As Object, i As Integer = 0


                    ' The same folder is listed a second time to fill files. GetFiles does not
                    ' guarantee any sort order, so which file sits at index fileanz depends on the
                    ' listing the file system returns.
                    Select Case reel
                        Case 1
                            For Each File As String In Directory.GetFiles(pic_src.Text)
                                ' A folder with more than 400001 entries would go past the array's
                                ' upper bound and raise, which ends the run at builderr.
                                files(i) = File
                                i += 1
                            Next
                        Case 2
                            For Each File As String In Directory.GetFiles(pic_src2.Text)
                                files(i) = File
                                i += 1
                            Next
                        Case 3
                            For Each File As String In Directory.GetFiles(pic_src3.Text)
                                files(i) = File
                                i += 1
                            Next
                        Case 4
                            For Each File As String In Directory.GetFiles(pic_src4.Text)
                                files(i) = File
                                i += 1
                            Next
                        Case 5
                            For Each File As String In Directory.GetFiles(pic_src5.Text)
                                files(i) = File
                                i += 1
                            Next
                        Case 6
                            For Each File As String In Directory.GetFiles(pic_src6.Text)
                                files(i) = File
                                i += 1
                            Next
                        Case 7
                            For Each File As String In Directory.GetFiles(pic_src7.Text)
                                files(i) = File
                                i += 1
                            Next
                        Case 8
                            For Each File As String In Directory.GetFiles(pic_src8.Text)
                                files(i) = File
                                i += 1
                            Next
                        Case 9
                            For Each File As String In Directory.GetFiles(pic_src9.Text)
                                files(i) = File
                                i += 1
                            Next


                    End Select



                    ' The extension includes the dot and keeps the case found on disk. Only reel
                    ' 1's value decides the .J2C handling later.
                    filetype(reel) = Path.GetExtension(files(fileanz))

                    ' With frame alignment on and no reel offset, the audio length passed to the
                    ' wrap is capped to the picture count.
                    If Main.framealign = True And roffset(reel) = False Then
                        Select Case reel
                            Case 1


                                ' Only the L source, l_src, is measured. The other channel files
                                ' of the reel are not checked against it. The result is compared
                                ' below with the picture count of the same reel.
                                audiolen(reel) = Main.waveinfo("length", l_src.Text, framerate.Text)
                                ' bildanzahl counts only files with the chosen extension, whatever
                                ' that extension is.
                                bildanzahl(reel) = Directory.GetFiles(pic_src.Text, "*" & filetype(reel)).Length

                            Case 2
                                ' Reels 2 to 9 repeat the measurement with their own L field and
                                ' picture folder.
                                audiolen(reel) = Main.waveinfo("length", l_src2.Text, framerate.Text)
                                bildanzahl(reel) = Directory.GetFiles(pic_src2.Text, "*" & filetype(reel)).Length

                            Case 3
                                audiolen(reel) = Main.waveinfo("length", l_src3.Text, framerate.Text)
                                bildanzahl(reel) = Directory.GetFiles(pic_src3.Text, "*" & filetype(reel)).Length

                            Case 4
                                audiolen(reel) = Main.waveinfo("length", l_src4.Text, framerate.Text)
                                bildanzahl(reel) = Directory.GetFiles(pic_src4.Text, "*" & filetype(reel)).Length
                            Case 5
                                audiolen(reel) = Main.waveinfo("length", l_src5.Text, framerate.Text)
                                bildanzahl(reel) = Directory.GetFiles(pic_src5.Text, "*" & filetype(reel)).Length
                            Case 6
                                audiolen(reel) = Main.waveinfo("length", l_src6.Text, framerate.Text)
                                bildanzahl(reel) = Directory.GetFiles(pic_src6.Text, "*" & filetype(reel)).Length
                            Case 7
                                audiolen(reel) = Main.waveinfo("length", l_src7.Text, framerate.Text)
                                bildanzahl(reel) = Directory.GetFiles(pic_src7.Text, "*" & filetype(reel)).Length
                            Case 8
                                audiolen(reel) = Main.waveinfo("length", l_src8.Text, framerate.Text)
                                bildanzahl(reel) = Directory.GetFiles(pic_src8.Text, "*" & filetype(reel)).Length
                            Case 9
                                audiolen(reel) = Main.waveinfo("length", l_src9.Text, framerate.Text)
                                bildanzahl(reel) = Directory.GetFiles(pic_src9.Text, "*" & filetype(reel)).Length
                        End Select


                        ' Val turns a non-numeric string into 0. Example: audio 1500 and pictures
                        ' 1440 give 1440.
                        If Val(audiolen(reel)) > Val(bildanzahl(reel)) Then
                            ' Only the case where the audio value exceeds the picture count
                            ' changes anything. Shorter audio keeps its measured length for the
                            ' wrap.
                            audiolen(reel) = bildanzahl(reel)
                        Else
                            If Val(bildanzahl(reel)) > Val(audiolen(reel)) Then
                                audiolen(reel) = (audiolen(reel))
                            End If
                        End If


                        ' wavlen_tmp sizes the blank track below.
                        wavlen_tmp = audiolen(reel)
                    Else

                        ' Without alignment the measured length only sizes the blank track. The
                        ' wrap length stays fixed.
                        Select Case reel
                            ' Cases 1 to 9 each measure the L field of their own reel. Reel 4, for
                            ' example, measures l_src4.
                            Case 1


                                wavlen_tmp = Main.waveinfo("length", l_src.Text, framerate.Text)

                            Case 2

                                wavlen_tmp = Main.waveinfo("length", l_src2.Text, framerate.Text)

                            Case 3

                                wavlen_tmp = Main.waveinfo("length", l_src3.Text, framerate.Text)

                            Case 4

                                wavlen_tmp = Main.waveinfo("length", l_src4.Text, framerate.Text)
                            Case 5

                                wavlen_tmp = Main.waveinfo("length", l_src5.Text, framerate.Text)
                            Case 6

                                wavlen_tmp = Main.waveinfo("length", l_src6.Text, framerate.Text)
                            Case 7

                                wavlen_tmp = Main.waveinfo("length", l_src7.Text, framerate.Text)
                            Case 8

                                wavlen_tmp = Main.waveinfo("length", l_src8.Text, framerate.Text)
                            Case 9

                                wavlen_tmp = Main.waveinfo("length", l_src9.Text, framerate.Text)
                        End Select

                        ' This fixed value is what goes to the audio wrap, the video wrap and the
                        ' recovery file for this reel.
                        audiolen(reel) = 429496729

                    End If


                    ' some audio files will may have not enough audio (7 seconds only). so need to correct the audio,
                    ' maybe blend them out or just create some blank audio. the best way will be just cut out 7 seconds
                    ' and put some create blank audio.

                    If Main.feature(3) = "1" And (channel(reel) = 7 Or channel(reel) = 8) Then
                        ' The blank file is needed only for reels with exactly seven or eight
                        ' channels, and only when feature(3) is "1". Lower channel counts never
                        ' create it.
                        Main.windowupdate(step_dis, "Text", CallType.Let, "Reel " & reel & " Creating blank track for 7.1...")
                        ' The file lands in DCP\temp, made above. Its path is the one repeated
                        ' four times in the seven- and eight-channel source lists below.
                        Main.make_black_wav_file(dcp_dst.Text & "\DCP\temp\blankaudio.wav", wavlen_tmp, 48)
                    End If
                    ' This status text is shown for every active reel, whatever its channel
                    ' layout.
                    Main.windowupdate(step_dis, "Text", CallType.Let, "Reel " & reel & " Audio Wrapping...")
                    Select Case reel
                        Case 1


                            ' At six channels or fewer, the layout depends on which fields are
                            ' filled, not on channel(reel). A set rsr gives six files, a set lfe
                            ' gives four, a set r gives two, and otherwise one file is used. The
                            ' list order L|R|C|LFE|Ls|Rs is the channel order.
                            If channel(reel) <= 6 Then
                                If rsr_src.Text <> "" Then
                                    ' The arguments after the source list are: the encrypt flag,
                                    ' the key text, Main.mxfmodus, the frame rate, this reel's
                                    ' audiolen and atmos_supp, in that order. The literal "0", 0
                                    ' and "0" arguments are the same in every wrap call of this
                                    ' method.
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src.Text & "|" & r_src.Text & "|" & c_src.Text & "|" & lfe_src.Text & "|" & lsr_src.Text & "|" & rsr_src.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 5.1
                                Else
                                    If lfe_src.Text <> "" Then
                                        ' Four sources in the order L, R, C, LFE. lsr and rsr are
                                        ' left out of this layout even if one of them is filled.
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src.Text & "|" & r_src.Text & "|" & c_src.Text & "|" & lfe_src.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 5.1
                                    Else
                                        If r_src.Text <> "" Then
                                            ' Two sources, L and R. This layout is used when
                                            ' neither rsr nor lfe is filled.
                                            Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src.Text & "|" & r_src.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 2.0
                                        Else
                                            ' A single L source. r is empty here, and c is ignored
                                            ' even when it is filled.
                                            Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 1.0
                                        End If
                                    End If
                                End If
                            Else
                                ' With lsr set the list has 12 entries: six main channels, four
                                ' blank ones, then lbsr and rbsr in slots 11 and 12. Without lsr
                                ' it has eight entries: L, R, C, four blank ones, and LFE last. A
                                ' reel above eight channels matches neither branch and gets no
                                ' audio file.
                                If channel(reel) = 7 Or channel(reel) = 8 Then

                                    If lsr_src.Text <> "" Then
                                        ' A twelve-entry list: the six main sources, the blank
                                        ' file in slots 7 to 10, then lbsr and rbsr. The blank
                                        ' file made above for this reel has to exist at this
                                        ' point.
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src.Text & "|" & r_src.Text & "|" & c_src.Text & "|" & lfe_src.Text & "|" & lsr_src.Text & "|" & rsr_src.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & lbsr_src.Text & "|" & rbsr_src.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 7.1
                                    Else
                                        ' An eight-entry list without surrounds: L, R and C, then
                                        ' the blank file four times, then LFE in the last slot
                                        ' instead of the fourth.
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src.Text & "|" & r_src.Text & "|" & c_src.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & lfe_src.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 5.1


                                    End If
                                End If

                            End If

                        ' Reels 2 to 9 repeat reel 1's layout rules with their numbered fields. A
                        ' change to one case has to be made in all nine.
                        Case 2
                            If channel(reel) <= 6 Then
                                If rsr_src2.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src2.Text & "|" & r_src2.Text & "|" & c_src2.Text & "|" & lfe_src2.Text & "|" & lsr_src2.Text & "|" & rsr_src2.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 5.1
                                Else
                                    If lfe_src2.Text <> "" Then
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src2.Text & "|" & r_src2.Text & "|" & c_src2.Text & "|" & lfe_src2.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 5.1
                                    Else
                                        If r_src2.Text <> "" Then
                                            Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src2.Text & "|" & r_src2.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 2.0
                                        Else
                                            Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src2.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 1.0
                                        End If
                                    End If
                                End If
                            Else
                                If channel(reel) = 7 Or channel(reel) = 8 Then

                                    If lsr_src2.Text <> "" Then
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src2.Text & "|" & r_src2.Text & "|" & c_src2.Text & "|" & lfe_src2.Text & "|" & lsr_src2.Text & "|" & rsr_src2.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & lbsr_src2.Text & "|" & rbsr_src2.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 7.1
                                    Else
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src2.Text & "|" & r_src2.Text & "|" & c_src2.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & lfe_src2.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 5.1


                                    End If
                                End If

                            End If

                        Case 3
                            If channel(reel) <= 6 Then
                                If rsr_src3.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src3.Text & "|" & r_src3.Text & "|" & c_src3.Text & "|" & lfe_src3.Text & "|" & lsr_src3.Text & "|" & rsr_src3.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 5.1
                                Else
                                    If lfe_src3.Text <> "" Then
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src3.Text & "|" & r_src3.Text & "|" & c_src3.Text & "|" & lfe_src3.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 5.1
                                    Else
                                        If r_src3.Text <> "" Then
                                            Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src3.Text & "|" & r_src3.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 2.0
                                        Else
                                            Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src3.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 1.0
                                        End If
                                    End If
                                End If
                            Else
                                If channel(reel) = 7 Or channel(reel) = 8 Then

                                    If lsr_src3.Text <> "" Then
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src3.Text & "|" & r_src3.Text & "|" & c_src3.Text & "|" & lfe_src3.Text & "|" & lsr_src3.Text & "|" & rsr_src3.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & lbsr_src3.Text & "|" & rbsr_src3.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 7.1
                                    Else
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src3.Text & "|" & r_src3.Text & "|" & c_src3.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & lfe_src3.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 5.1


                                    End If
                                End If

                            End If

                        Case 4
                            If channel(reel) <= 6 Then
                                If rsr_src4.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src4.Text & "|" & r_src4.Text & "|" & c_src4.Text & "|" & lfe_src4.Text & "|" & lsr_src4.Text & "|" & rsr_src4.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 5.1
                                Else
                                    If lfe_src4.Text <> "" Then
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src4.Text & "|" & r_src4.Text & "|" & c_src4.Text & "|" & lfe_src4.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 5.1
                                    Else
                                        If r_src4.Text <> "" Then
                                            Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src4.Text & "|" & r_src4.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 2.0
                                        Else
                                            Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src4.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 1.0
                                        End If
                                    End If
                                End If
                            Else
                                If channel(reel) = 7 Or channel(reel) = 8 Then

                                    If lsr_src4.Text <> "" Then
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src4.Text & "|" & r_src4.Text & "|" & c_src4.Text & "|" & lfe_src4.Text & "|" & lsr_src4.Text & "|" & rsr_src4.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & lbsr_src4.Text & "|" & rbsr_src4.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 7.1
                                    Else
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src4.Text & "|" & r_src4.Text & "|" & c_src4.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & lfe_src4.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 5.1


                                    End If
                                End If

                            End If

                        Case 5
                            If channel(reel) <= 6 Then
                                If rsr_src5.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src5.Text & "|" & r_src5.Text & "|" & c_src5.Text & "|" & lfe_src5.Text & "|" & lsr_src5.Text & "|" & rsr_src5.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 5.1
                                Else
                                    If lfe_src5.Text <> "" Then
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src5.Text & "|" & r_src5.Text & "|" & c_src5.Text & "|" & lfe_src5.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 5.1
                                    Else
                                        If r_src5.Text <> "" Then
                                            Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src5.Text & "|" & r_src5.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 2.0
                                        Else
                                            Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src5.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 1.0
                                        End If
                                    End If
                                End If
                            Else
                                If channel(reel) = 7 Or channel(reel) = 8 Then

                                    If lsr_src5.Text <> "" Then
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src5.Text & "|" & r_src5.Text & "|" & c_src5.Text & "|" & lfe_src5.Text & "|" & lsr_src5.Text & "|" & rsr_src5.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & lbsr_src5.Text & "|" & rbsr_src5.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 7.1
                                    Else
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src5.Text & "|" & r_src5.Text & "|" & c_src5.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & lfe_src5.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 5.1


                                    End If
                                End If

                            End If

                        Case 6

                            If channel(reel) <= 6 Then

                                If rsr_src6.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src6.Text & "|" & r_src6.Text & "|" & c_src6.Text & "|" & lfe_src6.Text & "|" & lsr_src6.Text & "|" & rsr_src6.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 5.1
                                Else
                                    If lfe_src6.Text <> "" Then
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src6.Text & "|" & r_src6.Text & "|" & c_src6.Text & "|" & lfe_src6.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 5.1
                                    Else
                                        If r_src6.Text <> "" Then
                                            Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src6.Text & "|" & r_src6.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 2.0
                                        Else
                                            Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src6.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 1.0
                                        End If
                                    End If
                                End If
                            Else
                                If channel(reel) = 7 Or channel(reel) = 8 Then

                                    If lsr_src6.Text <> "" Then
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src6.Text & "|" & r_src6.Text & "|" & c_src6.Text & "|" & lfe_src6.Text & "|" & lsr_src6.Text & "|" & rsr_src6.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & lbsr_src6.Text & "|" & rbsr_src6.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 7.1
                                    Else
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src6.Text & "|" & r_src6.Text & "|" & c_src6.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & lfe_src6.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 5.1

                                    End If
                                End If

                            End If

                        Case 7

                            If channel(reel) <= 6 Then

                                If rsr_src7.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src7.Text & "|" & r_src7.Text & "|" & c_src7.Text & "|" & lfe_src7.Text & "|" & lsr_src7.Text & "|" & rsr_src7.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 5.1
                                Else
                                    If lfe_src7.Text <> "" Then
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src7.Text & "|" & r_src7.Text & "|" & c_src7.Text & "|" & lfe_src7.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 5.1
                                    Else
                                        If r_src7.Text <> "" Then
                                            Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src7.Text & "|" & r_src7.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 2.0
                                        Else
                                            Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src7.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 1.0
                                        End If
                                    End If
                                End If
                            Else
                                If channel(reel) = 7 Or channel(reel) = 8 Then

                                    If lsr_src7.Text <> "" Then
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src7.Text & "|" & r_src7.Text & "|" & c_src7.Text & "|" & lfe_src7.Text & "|" & lsr_src7.Text & "|" & rsr_src7.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & lbsr_src7.Text & "|" & rbsr_src7.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 7.1
                                    Else
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src7.Text & "|" & r_src7.Text & "|" & c_src7.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & lfe_src7.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 5.1

                                    End If
                                End If

                            End If


                        Case 8
                            If channel(reel) <= 6 Then
                                If rsr_src8.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src8.Text & "|" & r_src8.Text & "|" & c_src8.Text & "|" & lfe_src8.Text & "|" & lsr_src8.Text & "|" & rsr_src8.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 5.1
                                Else
                                    If lfe_src8.Text <> "" Then
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src8.Text & "|" & r_src8.Text & "|" & c_src8.Text & "|" & lfe_src8.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 5.1
                                    Else
                                        If r_src8.Text <> "" Then
                                            Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src8.Text & "|" & r_src8.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 2.0
                                        Else
                                            Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src8.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 1.0
                                        End If
                                    End If
                                End If
                            Else
                                If channel(reel) = 7 Or channel(reel) = 8 Then

                                    If lsr_src8.Text <> "" Then
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src8.Text & "|" & r_src8.Text & "|" & c_src8.Text & "|" & lfe_src8.Text & "|" & lsr_src8.Text & "|" & rsr_src8.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & lbsr_src8.Text & "|" & rbsr_src8.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 7.1
                                    Else
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src8.Text & "|" & r_src8.Text & "|" & c_src8.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & lfe_src8.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 5.1


                                    End If
                                End If

                            End If

                        Case 9
                            If channel(reel) <= 6 Then
                                If rsr_src9.Text <> "" Then
                                    Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src9.Text & "|" & r_src9.Text & "|" & c_src9.Text & "|" & lfe_src9.Text & "|" & lsr_src9.Text & "|" & rsr_src9.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 5.1
                                Else
                                    If lfe_src9.Text <> "" Then
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src9.Text & "|" & r_src9.Text & "|" & c_src9.Text & "|" & lfe_src9.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 5.1
                                    Else
                                        If r_src9.Text <> "" Then
                                            Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src9.Text & "|" & r_src9.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 2.0
                                        Else
                                            Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src9.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 1.0
                                        End If
                                    End If
                                End If
                            Else
                                If channel(reel) = 7 Or channel(reel) = 8 Then

                                    If lsr_src9.Text <> "" Then
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src9.Text & "|" & r_src9.Text & "|" & c_src9.Text & "|" & lfe_src9.Text & "|" & lsr_src9.Text & "|" & rsr_src9.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & lbsr_src9.Text & "|" & rbsr_src9.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 7.1
                                    Else
                                        Main.make_mxf_file(dcp_dst.Text & "\DCP\a_" & fullfilename & "_Reel" & reel & ".PCM.mxf", l_src9.Text & "|" & r_src9.Text & "|" & c_src9.Text & "|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & dcp_dst.Text & "\DCP\temp\blankaudio.wav|" & lfe_src9.Text, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", atmos_supp) 'Audio 5.1

                                    End If
                                End If

                            End If
                    End Select

                    ' The blank file is removed after each reel, so the next reel builds one with
                    ' its own length.
                    If Main.feature(3) = "1" And (channel(reel) = 7 Or channel(reel) = 8) Then
                        ' The test matches the creation test exactly, so only the file made for
                        ' this reel is removed. If the file were missing, the delete would raise
                        ' and the run would end at builderr.
                        My.Computer.FileSystem.DeleteFile(dcp_dst.Text & "\DCP\temp\blankaudio.wav")
                    End If
                End If
                ' After reel 9 the loop ends with reel at 10.
                reel = reel + 1
            Loop


            ' Progress moves to 10 once audio wrapping is done. It is set to 92 after video and to
            ' 100 after the metadata.
            Main.windowupdate(ProgressBar1, "Value", CallType.Let, 10)

            'SUBPROC------------------------------------------------------------------------------

            If Main.professional = 1 And Main.feature(4) = "1" Then

                ' The audio loop left reel at 10, so the count starts again.
                reel = 1
                ' Every case from 1 to 9 assigns this variable before it is tested, so an earlier
                ' reel's path never carries over to the next reel.
                Dim filepath_sub As String
                Do While reel <= 9
                    ' Only active reels get their subtitle copied. The subneeded flags set later
                    ' look at the path fields alone.
                    If reel_is_active(reel) = True Then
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


                        ' An empty subtitle path means the reel has no subtitle. The copy is
                        ' always named SUB_<name>_Reel<n>.xml in the DCP folder.
                        If filepath_sub <> "" Then

                            Main.windowupdate(step_dis, "Text", CallType.Let, "Reel " & reel & " Subtitle processing...")
                            ' Overwrite is on, so a copy left by an earlier run is replaced by the
                            ' current subtitle file before it is parsed.
                            My.Computer.FileSystem.CopyFile(filepath_sub, dcp_dst.Text & "\DCP\SUB_" & fullfilename & "_Reel" & reel & ".xml", True)

                            ' Index into the root's children for the LoadFont scan of this reel.
                            Dim font_pos As Integer
                            ' A VB local declared inside a loop keeps its value between iterations
                            ' unless it is assigned. This explicit 0 is what restarts the scan for
                            ' each reel.
                            font_pos = 0
                            ' Indexes 0 to 99 give room for 100 URIs. One more LoadFont entry
                            ' would raise IndexOutOfRangeException and stop the run at builderr.
                            Dim gefundeneschriften(99) As String ' max. 99 fonts. 
                            Dim anzahlfonts As Integer
                            ' The count is reset for the same reason as font_pos. Otherwise fonts
                            ' from an earlier reel would shift this reel's entries.
                            anzahlfonts = 0
                            ' A new XmlDocument for each subtitle, so nodes from an earlier reel
                            ' are never mixed in.
                            Dim xml As New XmlDocument
                            Dim nodes As XmlNodeList
                            Dim node As XmlNode
                            ' The copy in the DCP folder is parsed, not the source file. A
                            ' malformed file raises here and stops the run at builderr.
                            xml.Load(dcp_dst.Text & "\DCP\SUB_" & fullfilename & "_Reel" & reel & ".xml")
                            ' "/DCSubtitle" selects only the document root, so this loop sees at
                            ' most one node. That is why font_pos is never reset.
                            nodes = xml.SelectNodes("/DCSubtitle")
                            For Each node In nodes
                                ' The count covers every direct child of the root, including text
                                ' and comment nodes. Those have names such as #text or #comment,
                                ' so they never match LoadFont.
                                Dim font_section As Integer = node.ChildNodes.Count
                                Do While font_pos < font_section

                                    ' Only direct children of the root named LoadFont are read.
                                    ' Nested elements are not searched.
                                    If (node.ChildNodes.Item(font_pos).Name = "LoadFont") Then

                                        ' GetNamedItem returns Nothing when a LoadFont element has
                                        ' no URI attribute. Reading .Value then raises
                                        ' NullReferenceException and ends the run at builderr.
                                        gefundeneschriften(anzahlfonts) = node.ChildNodes.Item(font_pos).Attributes.GetNamedItem("URI").Value
                                        ' anzahlfonts ends as the number of URIs stored, which
                                        ' sizes the array right after the loop.
                                        anzahlfonts = anzahlfonts + 1

                                    End If

                                    font_pos = font_pos + 1
                                Loop
                            Next

                            ' With no LoadFont entries this becomes ReDim to -1, which gives an
                            ' empty array. The font loop then runs zero times.
                            ReDim Preserve gefundeneschriften(anzahlfonts - 1)
                            ' A URI listed twice is copied twice. Because overwrite is on, the
                            ' result on disk is the same.
                            For Each font As String In gefundeneschriften
                                ' A font URI is taken as relative to the subtitle file's folder.
                                ' It keeps the same relative path under DCP.
                                Dim fontquelle As String = Path.GetDirectoryName(filepath_sub) & "\" & font
                                ' A URI with a subfolder, such as fonts\a.ttf, maps to
                                ' DCP\fonts\a.ttf, mirroring its place beside the subtitle.
                                Dim fontziel As String = dcp_dst.Text & "\DCP\" & font
                                ' The font is copied only when its source stays inside the
                                ' subtitle's folder and its target stays inside the DCP folder.
                                ' URIs that climb out with ".." or carry a drive are skipped.
                                If liegtinordner(Path.GetDirectoryName(filepath_sub), fontquelle) And liegtinordner(dcp_dst.Text & "\DCP", fontziel) Then
                                    ' Overwrite is on, so a font already copied for an earlier
                                    ' reel is replaced rather than raising.
                                    My.Computer.FileSystem.CopyFile(fontquelle, fontziel, True)
                                End If
                            Next

                        End If

                    End If
                    reel = reel + 1

                Loop

            End If
            'SUB END-------------------------------------------------------------


            reelcount = (Convert.ToInt32(reel9aktiv.Checked) + Convert.ToInt32(reel8aktiv.Checked) + Convert.ToInt32(reel7aktiv.Checked) + Convert.ToInt32(reel6aktiv.Checked) + Convert.ToInt32(reel5aktiv.Checked) + Convert.ToInt32(reel4aktiv.Checked) + Convert.ToInt32(reel3aktiv.Checked) + Convert.ToInt32(reel2aktiv.Checked)) + 1 ' How many Reels?


            ' for reconstruction ------------------------------------
            ' always set audio and video time ... 

            If pic_start.Text = "" Then
                ' An empty pic_start sets both video and audio to the fixed pair. snd_start is
                ' then not read. Each value has the form "start|duration".
                reeltimecodeneed_video(1) = "1000000|1000000"
                reeltimecodeneed_audio(1) = "1000000|1000000"
            Else
                ' Start and duration are stored as typed, with no numeric check.
                reeltimecodeneed_video(1) = pic_start.Text & "|" & pic_duration.Text
                ' Only pic_start is tested. An empty snd_start therefore still gives an audio
                ' value of "|" followed by the duration.
                reeltimecodeneed_audio(1) = snd_start.Text & "|" & snd_duration.Text
            End If

            ' Timecodes are filled for all nine reels, whether or not a reel is active. An
            ' inactive reel gets whatever its fields hold, or the fixed pair.
            If pic_start2.Text = "" Then
                reeltimecodeneed_video(2) = "1000000|1000000"
                reeltimecodeneed_audio(2) = "1000000|1000000"
            Else
                reeltimecodeneed_video(2) = pic_start2.Text & "|" & pic_duration2.Text
                reeltimecodeneed_audio(2) = snd_start2.Text & "|" & snd_duration2.Text
            End If

            If pic_start3.Text = "" Then
                reeltimecodeneed_video(3) = "1000000|1000000"
                reeltimecodeneed_audio(3) = "1000000|1000000"
            Else
                reeltimecodeneed_video(3) = pic_start3.Text & "|" & pic_duration3.Text
                reeltimecodeneed_audio(3) = snd_start3.Text & "|" & snd_duration3.Text
            End If


            If pic_start4.Text = "" Then
                reeltimecodeneed_video(4) = "1000000|1000000"
                reeltimecodeneed_audio(4) = "1000000|1000000"
            Else
                reeltimecodeneed_video(4) = pic_start4.Text & "|" & pic_duration4.Text
                reeltimecodeneed_audio(4) = snd_start4.Text & "|" & snd_duration4.Text
            End If

            If pic_start5.Text = "" Then
                reeltimecodeneed_video(5) = "1000000|1000000"
                reeltimecodeneed_audio(5) = "1000000|1000000"
            Else
                reeltimecodeneed_video(5) = pic_start5.Text & "|" & pic_duration5.Text
                reeltimecodeneed_audio(5) = snd_start5.Text & "|" & snd_duration5.Text
            End If

            If pic_start6.Text = "" Then
                reeltimecodeneed_video(6) = "1000000|1000000"
                reeltimecodeneed_audio(6) = "1000000|1000000"
            Else
                reeltimecodeneed_video(6) = pic_start6.Text & "|" & pic_duration6.Text
                reeltimecodeneed_audio(6) = snd_start6.Text & "|" & snd_duration6.Text
            End If

            If pic_start7.Text = "" Then
                reeltimecodeneed_video(7) = "1000000|1000000"
                reeltimecodeneed_audio(7) = "1000000|1000000"
            Else
                reeltimecodeneed_video(7) = pic_start7.Text & "|" & pic_duration7.Text
                reeltimecodeneed_audio(7) = snd_start7.Text & "|" & snd_duration7.Text
            End If


            If pic_start8.Text = "" Then
                reeltimecodeneed_video(8) = "1000000|1000000"
                reeltimecodeneed_audio(8) = "1000000|1000000"
            Else
                reeltimecodeneed_video(8) = pic_start8.Text & "|" & pic_duration8.Text
                reeltimecodeneed_audio(8) = snd_start8.Text & "|" & snd_duration8.Text
            End If


            If pic_start9.Text = "" Then
                reeltimecodeneed_video(9) = "1000000|1000000"
                reeltimecodeneed_audio(9) = "1000000|1000000"
            Else
                reeltimecodeneed_video(9) = pic_start9.Text & "|" & pic_duration9.Text
                reeltimecodeneed_audio(9) = snd_start9.Text & "|" & snd_duration9.Text
            End If


            ' These flags test only the subtitle path fields, not reel_is_active. They feed the
            ' metadata step and the recovery file.
            If Main.professional = 1 And Main.feature(4) = "1" Then
                ' Here we need to check if there was an subtitle or not, because we have to use this for refreshing functions...
                If sub_src.Text <> "" Then
                    ' The flag depends only on the path text. It is set even for a reel whose box
                    ' is unchecked and whose subtitle was therefore not copied.
                    subneeded(1) = 1
                End If
                If sub_src2.Text <> "" Then
                    subneeded(2) = 1

                End If
                If sub_src3.Text <> "" Then
                    subneeded(3) = 1

                End If

                If sub_src4.Text <> "" Then
                    subneeded(4) = 1

                End If
                If sub_src5.Text <> "" Then
                    subneeded(5) = 1

                End If
                If sub_src6.Text <> "" Then
                    subneeded(6) = 1

                End If
                If sub_src7.Text <> "" Then
                    subneeded(7) = 1

                End If
                If sub_src8.Text <> "" Then
                    subneeded(8) = 1

                End If
                If sub_src9.Text <> "" Then
                    subneeded(9) = 1

                End If

            Else
                ' The array already holds zeros. Setting them again keeps every subN line in the
                ' recovery file defined.
                subneeded(1) = 0
                ' Reels 2 to 9 are also reset to 0 here, so their sub lines in the recovery file
                ' read 0.
                subneeded(2) = 0
                subneeded(3) = 0
                subneeded(4) = 0
                subneeded(5) = 0
                subneeded(6) = 0
                subneeded(7) = 0
                subneeded(8) = 0
                subneeded(9) = 0
            End If

            ' create recovery

            If Not filetype(1) = ".J2C" And Not filetype(1) = ".j2c" Then

                ' FileMode.Create replaces any earlier recovery file. The file is written only for
                ' non-J2C input, because only the threaded encode can be resumed.
                Dim fs16 As FileStream = New FileStream(dcp_dst.Text & "\DCP\proc_recovery.txt", FileMode.Create)
                ' StreamWriter writes UTF-8 by default. Each Write call below adds one key=value
                ' line ended by vbNewLine.
                Dim w0 As New StreamWriter(fs16)
                ' A fixed mode tag comes first, ahead of all the settings.
                w0.Write("mode=2d4kfilm" & vbNewLine)
                ' The thread count is saved because resume reads one saved position string per
                ' thread, up to Main.threads.
                w0.Write("threads=" & Main.threads & vbNewLine)
                w0.Write("dcp_dst=" & dcp_dst.Text & vbNewLine)
                ' For Picture ----------------------------------------
                w0.Write("picl_src=" & pic_src.Text & vbNewLine)
                w0.Write("picl_src2=" & pic_src2.Text & vbNewLine)
                w0.Write("picl_src3=" & pic_src3.Text & vbNewLine)
                w0.Write("picl_src4=" & pic_src4.Text & vbNewLine)
                w0.Write("picl_src5=" & pic_src5.Text & vbNewLine)
                w0.Write("picl_src6=" & pic_src6.Text & vbNewLine)
                w0.Write("picl_src7=" & pic_src7.Text & vbNewLine)
                w0.Write("picl_src8=" & pic_src8.Text & vbNewLine)
                w0.Write("picl_src9=" & pic_src9.Text & vbNewLine)
                w0.Write("film_name=" & film_name.Text & vbNewLine)
                w0.Write("film_bem=" & film_bem.Text & vbNewLine)
                w0.Write("kind=" & kind.Text & vbNewLine)
                w0.Write("film_erst=" & film_erst.Text & vbNewLine)
                w0.Write("filmdateiname=" & fullfilename & vbNewLine)
                ' The timecodes are saved as the "start|duration" strings built above, one line
                ' per reel.
                w0.Write("reeltimecode_video1=" & reeltimecodeneed_video(1) & vbNewLine)
                w0.Write("reeltimecode_video2=" & reeltimecodeneed_video(2) & vbNewLine)
                w0.Write("reeltimecode_video3=" & reeltimecodeneed_video(3) & vbNewLine)
                w0.Write("reeltimecode_video4=" & reeltimecodeneed_video(4) & vbNewLine)
                w0.Write("reeltimecode_video5=" & reeltimecodeneed_video(5) & vbNewLine)
                w0.Write("reeltimecode_video6=" & reeltimecodeneed_video(6) & vbNewLine)
                w0.Write("reeltimecode_video7=" & reeltimecodeneed_video(7) & vbNewLine)
                w0.Write("reeltimecode_video8=" & reeltimecodeneed_video(8) & vbNewLine)
                w0.Write("reeltimecode_video9=" & reeltimecodeneed_video(9) & vbNewLine)

                w0.Write("reeltimecode_audio1=" & reeltimecodeneed_audio(1) & vbNewLine)
                w0.Write("reeltimecode_audio2=" & reeltimecodeneed_audio(2) & vbNewLine)
                w0.Write("reeltimecode_audio3=" & reeltimecodeneed_audio(3) & vbNewLine)
                w0.Write("reeltimecode_audio4=" & reeltimecodeneed_audio(4) & vbNewLine)
                w0.Write("reeltimecode_audio5=" & reeltimecodeneed_audio(5) & vbNewLine)
                w0.Write("reeltimecode_audio6=" & reeltimecodeneed_audio(6) & vbNewLine)
                w0.Write("reeltimecode_audio7=" & reeltimecodeneed_audio(7) & vbNewLine)
                w0.Write("reeltimecode_audio8=" & reeltimecodeneed_audio(8) & vbNewLine)
                w0.Write("reeltimecode_audio9=" & reeltimecodeneed_audio(9) & vbNewLine)

                w0.Write("framerate=" & framerate.Text & vbNewLine)
                ' The sub lines hold 0 or 1, converted from the Integer array.
                w0.Write("sub1=" & subneeded(1) & vbNewLine)
                w0.Write("sub2=" & subneeded(2) & vbNewLine)
                w0.Write("sub3=" & subneeded(3) & vbNewLine)
                w0.Write("sub4=" & subneeded(4) & vbNewLine)
                w0.Write("sub5=" & subneeded(5) & vbNewLine)
                w0.Write("sub6=" & subneeded(6) & vbNewLine)
                w0.Write("sub7=" & subneeded(7) & vbNewLine)
                w0.Write("sub8=" & subneeded(8) & vbNewLine)
                w0.Write("sub9=" & subneeded(9) & vbNewLine)
                ' Inactive reels never get an extension. Nothing concatenates as an empty string,
                ' so their lines end right after the equals sign.
                w0.Write("filetype1=" & filetype(1) & vbNewLine)
                w0.Write("filetype2=" & filetype(2) & vbNewLine)
                w0.Write("filetype3=" & filetype(3) & vbNewLine)
                w0.Write("filetype4=" & filetype(4) & vbNewLine)
                w0.Write("filetype5=" & filetype(5) & vbNewLine)
                w0.Write("filetype6=" & filetype(6) & vbNewLine)
                w0.Write("filetype7=" & filetype(7) & vbNewLine)
                w0.Write("filetype8=" & filetype(8) & vbNewLine)
                w0.Write("filetype9=" & filetype(9) & vbNewLine)
                ' For a reel without frame alignment, this is the fixed value set in the audio
                ' loop, not a measured length.
                w0.Write("audiolen1=" & audiolen(1) & vbNewLine)
                w0.Write("audiolen2=" & audiolen(2) & vbNewLine)
                w0.Write("audiolen3=" & audiolen(3) & vbNewLine)
                w0.Write("audiolen4=" & audiolen(4) & vbNewLine)
                w0.Write("audiolen5=" & audiolen(5) & vbNewLine)
                w0.Write("audiolen6=" & audiolen(6) & vbNewLine)
                w0.Write("audiolen7=" & audiolen(7) & vbNewLine)
                w0.Write("audiolen8=" & audiolen(8) & vbNewLine)
                w0.Write("audiolen9=" & audiolen(9) & vbNewLine)
                w0.Write("reelcount=" & reelcount & vbNewLine)


                ' The key is written only under this condition, which differs from the one that
                ' sets encrypt above.
                If enc_box.Enabled And enc_aktiv.Checked = True Then
                    w0.Write("enc_key=" & enc_key.Text & vbNewLine)
                End If


                ' Closing the writer also closes fs16.
                w0.Close()


            End If

        End If
        ' Both the fresh path and the resume path reach this line. From here on, every failure
        ' ends at builderr.
        On Error GoTo builderr

        ' Video ---------------------------------------------------------------------------------------------


        Main.windowupdate(step_dis, "Text", CallType.Let, "Video calculating...")


        ' Creating Video wrapping -------------------------------------------------------------

        Dim anzahlbilderves(9) As Integer
        ' frames_for_thread(reel) holds that reel's segment length in frames per thread.
        Dim frames_for_thread(9) As Integer


        ' Reset after the earlier loops. For .J2C input, this 1 is also where the video loop
        ' starts.
        reel = 1
        ' This runs on resume too, because it sits outside the fresh-start block. The frame lists
        ' are rebuilt from disk before the threads index into them. For .J2C input, reel stays 1
        ' from above and no list is built.
        If Not filetype(1) = ".J2C" And Not filetype(1) = ".j2c" Then


            Do While reel <= 9
                If reel_is_active(reel) = True Then ' is video "1" = true
                    Select Case reel
                        Case 1

                            ' The count of files with the reel's extension sets the segment bounds
                            ' and the progress total.
                            anzahlbilderves(reel) = (Directory.GetFiles(pic_src.Text, "*" & filetype(reel)).Length)
                        Case 2

                            ' pic_src2 to pic_src9 are read from the form on resume too, so they
                            ' have to name the same folders as in the first run. Otherwise the
                            ' frame indexes saved per thread would point to other files.
                            anzahlbilderves(reel) = (Directory.GetFiles(pic_src2.Text, "*" & filetype(reel)).Length)
                        Case 3

                            anzahlbilderves(reel) = (Directory.GetFiles(pic_src3.Text, "*" & filetype(reel)).Length)
                        Case 4

                            anzahlbilderves(reel) = (Directory.GetFiles(pic_src4.Text, "*" & filetype(reel)).Length)
                        Case 5

                            anzahlbilderves(reel) = (Directory.GetFiles(pic_src5.Text, "*" & filetype(reel)).Length)
                        Case 6

                            anzahlbilderves(reel) = (Directory.GetFiles(pic_src6.Text, "*" & filetype(reel)).Length)
                        Case 7

                            anzahlbilderves(reel) = (Directory.GetFiles(pic_src7.Text, "*" & filetype(reel)).Length)
                        Case 8

                            anzahlbilderves(reel) = (Directory.GetFiles(pic_src8.Text, "*" & filetype(reel)).Length)
                        Case 9

                            anzahlbilderves(reel) = (Directory.GetFiles(pic_src9.Text, "*" & filetype(reel)).Length)
                    End Select

                    ' frames is a class field, so the converter methods started below can reach
                    ' it. ReDim Preserve on a two-dimensional array may only change the last
                    ' bound. Here the size is the same every time, so earlier reels' lists
                    ' survive.
                    ReDim Preserve frames(9, 400000)

                    Select Case reel
                        Case 1
                            ' Each case declares its own g, starting at 0, to count the paths
                            ' stored for that reel.
                            Dim g As Integer
                            g = 0
                            ' The list is built from the same filtered GetFiles call as the count
                            ' above. Index g runs from 0 to count - 1, which is the range the
                            ' segments cover.
                            For Each File As String In Directory.GetFiles(pic_src.Text, "*" & filetype(reel))
                                ' A folder with more than 400001 matching files would overflow the
                                ' second bound and raise.
                                frames(reel, g) = File
                                g = g + 1
                            Next
                        Case 2
                            Dim g As Integer
                            g = 0
                            For Each File As String In Directory.GetFiles(pic_src2.Text, "*" & filetype(reel))
                                frames(reel, g) = File
                                g = g + 1
                            Next
                        Case 3
                            Dim g As Integer
                            g = 0
                            For Each File As String In Directory.GetFiles(pic_src3.Text, "*" & filetype(reel))
                                frames(reel, g) = File
                                g = g + 1
                            Next
                        Case 4
                            Dim g As Integer
                            g = 0
                            For Each File As String In Directory.GetFiles(pic_src4.Text, "*" & filetype(reel))
                                frames(reel, g) = File
                                g = g + 1
                            Next
                        Case 5
                            Dim g As Integer
                            g = 0
                            For Each File As String In Directory.GetFiles(pic_src5.Text, "*" & filetype(reel))
                                frames(reel, g) = File
                                g = g + 1
                            Next
                        Case 6
                            Dim g As Integer
                            g = 0
                            For Each File As String In Directory.GetFiles(pic_src6.Text, "*" & filetype(reel))
                                frames(reel, g) = File
                                g = g + 1
                            Next
                        Case 7
                            Dim g As Integer
                            g = 0
                            For Each File As String In Directory.GetFiles(pic_src7.Text, "*" & filetype(reel))
                                frames(reel, g) = File
                                g = g + 1
                            Next
                        Case 8
                            Dim g As Integer
                            g = 0
                            For Each File As String In Directory.GetFiles(pic_src8.Text, "*" & filetype(reel))
                                frames(reel, g) = File
                                g = g + 1
                            Next
                        Case 9
                            Dim g As Integer
                            g = 0
                            For Each File As String In Directory.GetFiles(pic_src9.Text, "*" & filetype(reel))
                                frames(reel, g) = File
                                g = g + 1
                            Next
                    End Select
                End If
                reel = reel + 1
            Loop


            '-------------------------------------------------------------------

            If rec_inprogress = True Then
                ' A resume starts at the saved reel. All lower reels are skipped, including their
                ' video wrap.
                reel = recovery(2)
            Else
                ' A fresh start encodes from reel 1. Inactive reels are skipped inside the loop.
                reel = 1
            End If

        End If

        ' Every Main.threads value other than 2, 4, 6, 8 and 16 matches no branch below. In that
        ' case no converter starts, and the reel goes straight to wrapping whatever is in its temp
        ' folder.
        Do While reel <= 9
            If reel_is_active(reel) = True Then ' is video "1" = true


                ' This test uses only reel 1's extension. If reel 1 is .J2C, every reel is wrapped
                ' from its source folder, whatever its own filetype is.
                If Not filetype(1) = ".J2C" And Not filetype(1) = ".j2c" Then

                    Main.windowupdate(step_dis, "Text", CallType.Let, "Reel " & reel & " J2K Video compressing...")


                    'J2KVideopreprocessing ------------------------------------------------------------------------
                    If rec_inprogress = True And reel = recovery(2) Then
                        ' Only the resume reel takes this branch. Later reels of a resumed run go
                        ' through the fresh branch, get a new temp folder and start progress at 0.
                        Dim conpart() As String
                        conpart = Split(recovery(3), "|")
                        ' Thread 1's saved position text is converted to a number when it is
                        ' assigned.
                        status_cur_frame = conpart(0)
                        Dim thr As Integer
                        ' Thread 1 was counted above, so the loop starts at thread 2.
                        thr = 2
                        ' With a single thread, the loop body never runs and only the five-frame
                        ' rewind applies.
                        Do While thr <= Main.threads
                            ' conpart now holds the previous thread's string. Its second field is
                            ' that thread's segment end.
                            conpart = Split(recovery((thr + 1)), "|")
                            Dim conpart2() As String
                            ' conpart2 holds the current thread's string. recovery(n + 2) belongs
                            ' to thread n.
                            conpart2 = Split(recovery((thr + 2)), "|")
                            ' Resume progress is rebuilt from the saved per-thread strings. Each
                            ' string is "position|segment end", and thread n's string sits in
                            ' recovery(n + 2). The count starts with thread 1's position. For each
                            ' later thread it adds that thread's position minus the previous
                            ' thread's segment end. Example with 2 threads: "300|499" and
                            ' "800|999" give 300 + (800 - 499) = 601.
                            status_cur_frame = (status_cur_frame + conpart2(0)) - conpart(1)
                            thr = thr + 1
                        Loop
                        ' Every thread restarts five frames before its saved position, so five
                        ' frames per thread come off the count. In the example above, 601 - 10 =
                        ' 591.
                        status_cur_frame = status_cur_frame - (5 * Main.threads)
                    Else
                        ' Encoded frames for this reel go to temp_j2c_<reel>. The wrap below reads
                        ' that folder.
                        My.Computer.FileSystem.CreateDirectory(dcp_dst.Text & "\DCP\temp_j2c_" & reel)
                        ' status_cur_frame and status_all_frame are class fields rather than
                        ' locals, so their values outlive this method. A fresh reel resets the
                        ' current count here.
                        status_cur_frame = 0
                    End If

                    ' The frame total for progress is the count of files with the reel's extension
                    ' only.
                    status_all_frame = anzahlbilderves(reel)

                    ' =========== THREADS.. CONVERT MODES--------------------------------------------

                    If Main.threads = 2 Then


                        ' Segment length is the frame count divided by the thread count.
                        ' Math.Round rounds halves to even, so 1001 frames give 500.5, which
                        ' becomes 500. Thread 1 then takes 0..499 and thread 2 takes 500..1000.
                        ' The last thread always ends at count - 1, so it absorbs any remainder.
                        frames_for_thread(reel) = Round(anzahlbilderves(reel) / 2)

                        ' first thread create modell array

                        Dim thr1(4) As String
                        ' Each thread gets its own five-slot array, so no two workers share
                        ' argument storage.
                        Dim thr2(4) As String

                        If rec_inprogress = True And reel = recovery(2) Then ' if recovery, than...
                            Dim conpart() As String
                            ' recovery(3) belongs to thread 1, as in the progress sum above.
                            conpart = Split(recovery(3), "|")
                            ' The saved position is a string, and VB converts it for the
                            ' subtraction. For example, "300" - 5 gives 295. The last five frames
                            ' before the stop are encoded again. The segment end is taken
                            ' unchanged from the saved string.
                            thr1(0) = conpart(0) - 5
                            ' The saved segment end is kept, so a resumed thread stops where its
                            ' original range ended.
                            thr1(1) = conpart(1)
                        Else
                            thr1(0) = 0
                            ' Example with 1000 frames: the length is 500, so thread 1 takes 0 to
                            ' 499.
                            thr1(1) = frames_for_thread(reel) - 1
                        End If
                        ' Layout of every thrN array: (0) first frame index, (1) last frame index
                        ' inclusive, (2) thread number, (3) reel, (4) xyzmode. All values are
                        ' stored as strings.
                        thr1(2) = 1
                        thr1(3) = reel
                        ' Main.xyzmode is read again for each thread array. JP2K receives it in
                        ' slot 4.
                        thr1(4) = Main.xyzmode

                        If rec_inprogress = True And reel = recovery(2) Then ' if recovery, than...

                            Dim conpart() As String
                            ' recovery(4) belongs to thread 2.
                            conpart = Split(recovery(4), "|")
                            thr2(0) = conpart(0) - 5
                            thr2(1) = conpart(1)
                        Else

                            ' Thread 2 starts right after thread 1's last index, so the two ranges
                            ' meet with no overlap or gap.
                            thr2(0) = frames_for_thread(reel)
                            ' The last thread always ends at count - 1, whatever remainder the
                            ' rounding left. With 1000 frames, thread 2 takes 500 to 999.
                            thr2(1) = anzahlbilderves(reel) - 1

                        End If

                        thr2(2) = 2
                        thr2(3) = reel
                        thr2(4) = Main.xyzmode

                        ' Every thread count runs the same worker, JP2K, once per thread.
                        thread1 = New Threading.Thread(AddressOf Me.JP2K)
                        ' Background threads do not keep the process alive if the application
                        ' exits during encoding.
                        thread1.IsBackground = True
                        ' Thread.Start passes the array as Object to JP2K. The two workers then
                        ' run at the same time.
                        thread1.Start(thr1)


                        thread2 = New Threading.Thread(AddressOf Me.JP2K)
                        thread2.IsBackground = True
                        thread2.Start(thr2)


                        ' On resume the proc_reel file from the first run is left as it is. Only
                        ' the fresh-start branch writes it.
                        If rec_inprogress = True And reel = recovery(2) Then
                            Console.WriteLine()
                        Else
                            ' proc_reel_<reel>.txt records each thread's last frame index as
                            ' thrN=value, one per line. It is written after the threads have
                            ' started.
                            Dim fs36 As FileStream = New FileStream(dcp_dst.Text & "\DCP\proc_reel_" & reel & ".txt", FileMode.Create)
                            Dim w36 As New StreamWriter(fs36)
                            ' For each thread only slot (1), the end index, is recorded.
                            w36.Write("thr1=" & thr1(1) & vbNewLine)
                            w36.Write("thr2=" & thr2(1) & vbNewLine)
                            w36.Close()

                        End If


                        ' The wrap below reads the temp_j2c folder. It must not start until every
                        ' segment thread has finished.
                        thread1.Join()
                        ' The joins follow the start order. The method continues only after the
                        ' slowest thread has finished.
                        thread2.Join()
                    End If

                    ' Each branch tests Main.threads on its own, and at most one of 2, 4, 6, 8 and
                    ' 16 can match.
                    If Main.threads = 4 Then

                        ' Example: 1002 frames / 4 = 250.5, which rounds to 250. The segments are
                        ' 0..249, 250..499, 500..749 and 750..1001. Segment k starts at (k - 1)
                        ' times the segment length.
                        frames_for_thread(reel) = Round(anzahlbilderves(reel) / 4)

                        ' first thread create modell array

                        Dim thr1(4) As String
                        Dim thr2(4) As String
                        Dim thr3(4) As String
                        Dim thr4(4) As String
                        If rec_inprogress = True And reel = recovery(2) Then ' if recovery, than...
                            Dim conpart() As String
                            conpart = Split(recovery(3), "|")
                            thr1(0) = conpart(0) - 5
                            thr1(1) = conpart(1)
                        Else
                            thr1(0) = 0
                            thr1(1) = frames_for_thread(reel) - 1
                        End If
                        thr1(2) = 1
                        thr1(3) = reel
                        thr1(4) = Main.xyzmode

                        If rec_inprogress = True And reel = recovery(2) Then ' if recovery, than...
                            Dim conpart() As String
                            conpart = Split(recovery(4), "|")
                            thr2(0) = conpart(0) - 5
                            thr2(1) = conpart(1)
                        Else
                            thr2(0) = frames_for_thread(reel)
                            ' Thread k ends at k times the length, minus 1. With 1000 frames the
                            ' length is 250, so thread 2 takes 250 to 499.
                            thr2(1) = (frames_for_thread(reel) * 2) - 1
                        End If
                        thr2(2) = 2
                        thr2(3) = reel
                        thr2(4) = Main.xyzmode

                        If rec_inprogress = True And reel = recovery(2) Then ' if recovery, than...
                            Dim conpart() As String
                            conpart = Split(recovery(5), "|")
                            thr3(0) = conpart(0) - 5
                            thr3(1) = conpart(1)
                        Else
                            thr3(0) = (frames_for_thread(reel) * 2)
                            ' In that example thread 3 takes 500 to 749.
                            thr3(1) = (frames_for_thread(reel) * 3) - 1
                        End If
                        thr3(2) = 3
                        thr3(3) = reel
                        thr3(4) = Main.xyzmode


                        If rec_inprogress = True And reel = recovery(2) Then ' if recovery, than...
                            Dim conpart() As String
                            conpart = Split(recovery(6), "|")
                            thr4(0) = conpart(0) - 5
                            thr4(1) = conpart(1)
                        Else
                            thr4(0) = (frames_for_thread(reel) * 3)
                            ' The fourth thread runs to count - 1, so with 1000 frames it takes
                            ' 750 to 999.
                            thr4(1) = anzahlbilderves(reel) - 1
                        End If

                        thr4(2) = 4
                        thr4(3) = reel
                        thr4(4) = Main.xyzmode


                        thread1 = New Threading.Thread(AddressOf Me.JP2K)
                        thread1.IsBackground = True
                        thread1.Start(thr1)

                        thread2 = New Threading.Thread(AddressOf Me.JP2K)
                        thread2.IsBackground = True
                        thread2.Start(thr2)

                        thread3 = New Threading.Thread(AddressOf Me.JP2K)
                        thread3.IsBackground = True
                        thread3.Start(thr3)

                        thread4 = New Threading.Thread(AddressOf Me.JP2K)
                        thread4.IsBackground = True
                        thread4.Start(thr4)

                        If rec_inprogress = True And reel = recovery(2) Then
                            Console.WriteLine()
                        Else
                            ' Four thrN lines are written, in thread order.
                            Dim fs36 As FileStream = New FileStream(dcp_dst.Text & "\DCP\proc_reel_" & reel & ".txt", FileMode.Create)
                            Dim w36 As New StreamWriter(fs36)
                            w36.Write("thr1=" & thr1(1) & vbNewLine)
                            w36.Write("thr2=" & thr2(1) & vbNewLine)
                            w36.Write("thr3=" & thr3(1) & vbNewLine)
                            w36.Write("thr4=" & thr4(1) & vbNewLine)
                            w36.Close()

                        End If

                        thread1.Join()
                        thread2.Join()
                        thread3.Join()
                        ' All four workers must finish before the wrap reads the encoded folder.
                        thread4.Join()

                    End If

                    If Main.threads = 6 Then
                        ' Example: 1000 frames / 6 = 166.67, which rounds to 167. Threads 1 to 5
                        ' take 0..166, 167..333, 334..500, 501..667 and 668..834. Thread 6 takes
                        ' 835..999, which is 165 frames.
                        frames_for_thread(reel) = Round(anzahlbilderves(reel) / 6)

                        ' first thread create modell array

                        Dim thr1(4) As String
                        Dim thr2(4) As String
                        Dim thr3(4) As String
                        Dim thr4(4) As String
                        Dim thr5(4) As String
                        Dim thr6(4) As String


                        If rec_inprogress = True And reel = recovery(2) Then ' if recovery, than...
                            Dim conpart() As String
                            ' The six-thread branch reads the saved strings from recovery(3) to
                            ' recovery(8).
                            conpart = Split(recovery(3), "|")
                            thr1(0) = conpart(0) - 5
                            thr1(1) = conpart(1)
                        Else
                            thr1(0) = 0
                            thr1(1) = frames_for_thread(reel) - 1
                        End If
                        thr1(2) = 1
                        thr1(3) = reel
                        thr1(4) = Main.xyzmode

                        If rec_inprogress = True And reel = recovery(2) Then ' if recovery, than...
                            Dim conpart() As String
                            conpart = Split(recovery(4), "|")
                            thr2(0) = conpart(0) - 5
                            thr2(1) = conpart(1)
                        Else
                            thr2(0) = frames_for_thread(reel)
                            thr2(1) = (frames_for_thread(reel) * 2) - 1
                        End If
                        thr2(2) = 2
                        thr2(3) = reel
                        thr2(4) = Main.xyzmode

                        If rec_inprogress = True And reel = recovery(2) Then ' if recovery, than...
                            Dim conpart() As String
                            conpart = Split(recovery(5), "|")
                            thr3(0) = conpart(0) - 5
                            thr3(1) = conpart(1)
                        Else
                            thr3(0) = (frames_for_thread(reel) * 2)
                            thr3(1) = (frames_for_thread(reel) * 3) - 1
                        End If
                        thr3(2) = 3
                        thr3(3) = reel
                        thr3(4) = Main.xyzmode

                        If rec_inprogress = True And reel = recovery(2) Then ' if recovery, than...
                            Dim conpart() As String
                            conpart = Split(recovery(6), "|")
                            thr4(0) = conpart(0) - 5
                            thr4(1) = conpart(1)
                        Else
                            thr4(0) = (frames_for_thread(reel) * 3)
                            thr4(1) = (frames_for_thread(reel) * 4) - 1
                        End If
                        thr4(2) = 4
                        thr4(3) = reel
                        thr4(4) = Main.xyzmode

                        If rec_inprogress = True And reel = recovery(2) Then ' if recovery, than...
                            Dim conpart() As String
                            conpart = Split(recovery(7), "|")
                            thr5(0) = conpart(0) - 5
                            thr5(1) = conpart(1)
                        Else
                            thr5(0) = (frames_for_thread(reel) * 4)
                            thr5(1) = (frames_for_thread(reel) * 5) - 1
                        End If
                        thr5(2) = 5
                        thr5(3) = reel
                        thr5(4) = Main.xyzmode

                        If rec_inprogress = True And reel = recovery(2) Then ' if recovery, than...
                            Dim conpart() As String
                            conpart = Split(recovery(8), "|")
                            thr6(0) = conpart(0) - 5
                            thr6(1) = conpart(1)
                        Else
                            thr6(0) = (frames_for_thread(reel) * 5)
                            ' Thread 6 ends at count - 1. It can be shorter or longer than the
                            ' others, depending on which way the rounding went.
                            thr6(1) = anzahlbilderves(reel) - 1
                        End If
                        thr6(2) = 6
                        thr6(3) = reel
                        thr6(4) = Main.xyzmode

                        thread1 = New Threading.Thread(AddressOf Me.JP2K)
                        thread1.IsBackground = True
                        thread1.Start(thr1)

                        thread2 = New Threading.Thread(AddressOf Me.JP2K)
                        thread2.IsBackground = True
                        thread2.Start(thr2)

                        thread3 = New Threading.Thread(AddressOf Me.JP2K)
                        thread3.IsBackground = True
                        thread3.Start(thr3)


                        thread4 = New Threading.Thread(AddressOf Me.JP2K)
                        thread4.IsBackground = True
                        thread4.Start(thr4)

                        thread5 = New Threading.Thread(AddressOf Me.JP2K)
                        thread5.IsBackground = True
                        thread5.Start(thr5)


                        thread6 = New Threading.Thread(AddressOf Me.JP2K)
                        thread6.IsBackground = True
                        thread6.Start(thr6)

                        If rec_inprogress = True And reel = recovery(2) Then
                            Console.WriteLine()
                        Else
                            Dim fs36 As FileStream = New FileStream(dcp_dst.Text & "\DCP\proc_reel_" & reel & ".txt", FileMode.Create)
                            Dim w36 As New StreamWriter(fs36)
                            w36.Write("thr1=" & thr1(1) & vbNewLine)
                            w36.Write("thr2=" & thr2(1) & vbNewLine)
                            w36.Write("thr3=" & thr3(1) & vbNewLine)
                            w36.Write("thr4=" & thr4(1) & vbNewLine)
                            w36.Write("thr5=" & thr5(1) & vbNewLine)
                            w36.Write("thr6=" & thr6(1) & vbNewLine)
                            w36.Close()

                        End If

                        thread1.Join()
                        thread2.Join()
                        thread3.Join()
                        thread4.Join()
                        thread5.Join()
                        ' All six joins must return before the wrap.
                        thread6.Join()

                    End If

                    If Main.threads = 8 Then


                        ' Example: 1005 frames / 8 = 125.625, which rounds to 126. Threads 1 to 7
                        ' take 126 frames each and end at index 881. Thread 8 takes 882..1004,
                        ' which is 123 frames.
                        frames_for_thread(reel) = Round(anzahlbilderves(reel) / 8)

                        ' first thread create modell array

                        Dim thr1(4) As String
                        Dim thr2(4) As String
                        Dim thr3(4) As String
                        Dim thr4(4) As String
                        Dim thr5(4) As String
                        Dim thr6(4) As String
                        Dim thr7(4) As String
                        Dim thr8(4) As String


                        If rec_inprogress = True And reel = recovery(2) Then ' if recovery, than...
                            Dim conpart() As String
                            ' Eight saved strings, recovery(3) to recovery(10), feed this branch.
                            conpart = Split(recovery(3), "|")
                            thr1(0) = conpart(0) - 5
                            thr1(1) = conpart(1)
                        Else
                            thr1(0) = 0
                            thr1(1) = frames_for_thread(reel) - 1
                        End If
                        thr1(2) = 1
                        thr1(3) = reel
                        thr1(4) = Main.xyzmode

                        If rec_inprogress = True And reel = recovery(2) Then ' if recovery, than...
                            Dim conpart() As String
                            conpart = Split(recovery(4), "|")
                            thr2(0) = conpart(0) - 5
                            thr2(1) = conpart(1)
                        Else
                            thr2(0) = frames_for_thread(reel)
                            thr2(1) = (frames_for_thread(reel) * 2) - 1
                        End If
                        thr2(2) = 2
                        thr2(3) = reel
                        thr2(4) = Main.xyzmode

                        If rec_inprogress = True And reel = recovery(2) Then ' if recovery, than...
                            Dim conpart() As String
                            conpart = Split(recovery(5), "|")
                            thr3(0) = conpart(0) - 5
                            thr3(1) = conpart(1)
                        Else
                            thr3(0) = (frames_for_thread(reel) * 2)
                            thr3(1) = (frames_for_thread(reel) * 3) - 1
                        End If
                        thr3(2) = 3
                        thr3(3) = reel
                        thr3(4) = Main.xyzmode

                        If rec_inprogress = True And reel = recovery(2) Then ' if recovery, than...
                            Dim conpart() As String
                            conpart = Split(recovery(6), "|")
                            thr4(0) = conpart(0) - 5
                            thr4(1) = conpart(1)
                        Else
                            thr4(0) = (frames_for_thread(reel) * 3)
                            thr4(1) = (frames_for_thread(reel) * 4) - 1
                        End If
                        thr4(2) = 4
                        thr4(3) = reel
                        thr4(4) = Main.xyzmode

                        If rec_inprogress = True And reel = recovery(2) Then ' if recovery, than...
                            Dim conpart() As String
                            conpart = Split(recovery(7), "|")
                            thr5(0) = conpart(0) - 5
                            thr5(1) = conpart(1)
                        Else
                            thr5(0) = (frames_for_thread(reel) * 4)
                            thr5(1) = (frames_for_thread(reel) * 5) - 1
                        End If
                        thr5(2) = 5
                        thr5(3) = reel
                        thr5(4) = Main.xyzmode

                        If rec_inprogress = True And reel = recovery(2) Then ' if recovery, than...
                            Dim conpart() As String
                            conpart = Split(recovery(8), "|")
                            thr6(0) = conpart(0) - 5
                            thr6(1) = conpart(1)
                        Else
                            thr6(0) = (frames_for_thread(reel) * 5)
                            thr6(1) = (frames_for_thread(reel) * 6) - 1
                        End If
                        thr6(2) = 6
                        thr6(3) = reel
                        thr6(4) = Main.xyzmode

                        If rec_inprogress = True And reel = recovery(2) Then ' if recovery, than...
                            Dim conpart() As String
                            conpart = Split(recovery(9), "|")
                            thr7(0) = conpart(0) - 5
                            thr7(1) = conpart(1)
                        Else
                            thr7(0) = (frames_for_thread(reel) * 6)
                            thr7(1) = (frames_for_thread(reel) * 7) - 1
                        End If
                        thr7(2) = 7
                        thr7(3) = reel
                        thr7(4) = Main.xyzmode

                        If rec_inprogress = True And reel = recovery(2) Then ' if recovery, than...
                            Dim conpart() As String
                            conpart = Split(recovery(10), "|")
                            thr8(0) = conpart(0) - 5
                            thr8(1) = conpart(1)
                        Else
                            thr8(0) = (frames_for_thread(reel) * 7)
                            ' Thread 8 closes the range at count - 1.
                            thr8(1) = anzahlbilderves(reel) - 1
                        End If
                        thr8(2) = 8
                        thr8(3) = reel
                        thr8(4) = Main.xyzmode

                        thread1 = New Threading.Thread(AddressOf Me.JP2K)
                        thread1.IsBackground = True
                        thread1.Start(thr1)

                        thread2 = New Threading.Thread(AddressOf Me.JP2K)
                        thread2.IsBackground = True
                        thread2.Start(thr2)

                        thread3 = New Threading.Thread(AddressOf Me.JP2K)
                        thread3.IsBackground = True
                        thread3.Start(thr3)

                        thread4 = New Threading.Thread(AddressOf Me.JP2K)
                        thread4.IsBackground = True
                        thread4.Start(thr4)

                        thread5 = New Threading.Thread(AddressOf Me.JP2K)
                        thread5.IsBackground = True
                        thread5.Start(thr5)

                        thread6 = New Threading.Thread(AddressOf Me.JP2K)
                        thread6.IsBackground = True
                        thread6.Start(thr6)

                        thread7 = New Threading.Thread(AddressOf Me.JP2K)
                        thread7.IsBackground = True
                        thread7.Start(thr7)

                        thread8 = New Threading.Thread(AddressOf Me.JP2K)
                        thread8.IsBackground = True
                        thread8.Start(thr8)


                        If rec_inprogress = True And reel = recovery(2) Then
                            Console.WriteLine()
                        Else
                            Dim fs36 As FileStream = New FileStream(dcp_dst.Text & "\DCP\proc_reel_" & reel & ".txt", FileMode.Create)
                            Dim w36 As New StreamWriter(fs36)
                            w36.Write("thr1=" & thr1(1) & vbNewLine)
                            w36.Write("thr2=" & thr2(1) & vbNewLine)
                            w36.Write("thr3=" & thr3(1) & vbNewLine)
                            w36.Write("thr4=" & thr4(1) & vbNewLine)
                            w36.Write("thr5=" & thr5(1) & vbNewLine)
                            w36.Write("thr6=" & thr6(1) & vbNewLine)
                            w36.Write("thr7=" & thr7(1) & vbNewLine)
                            w36.Write("thr8=" & thr8(1) & vbNewLine)
                            w36.Close()

                        End If

                        thread1.Join()
                        thread2.Join()
                        thread3.Join()
                        thread4.Join()
                        thread5.Join()
                        thread6.Join()
                        thread7.Join()
                        ' All eight joins must return before the wrap.
                        thread8.Join()


                    End If

                    If Main.threads = 16 Then


                        ' With fewer frames than threads the segment length rounds to 0 or 1. For
                        ' example, 10 frames / 16 = 0.625, which rounds to 1. The later threads
                        ' then get start indexes at or past the last frame, and the last thread
                        ' gets a start above its end.
                        frames_for_thread(reel) = Round(anzahlbilderves(reel) / 16)

                        ' first thread create modell array

                        Dim thr1(4) As String
                        ' Sixteen argument arrays, one per worker, built the same way as in the
                        ' smaller branches.
                        Dim thr2(4) As String
                        Dim thr3(4) As String
                        Dim thr4(4) As String
                        Dim thr5(4) As String
                        Dim thr6(4) As String
                        Dim thr7(4) As String
                        Dim thr8(4) As String
                        Dim thr9(4) As String
                        Dim thr10(4) As String
                        Dim thr11(4) As String
                        Dim thr12(4) As String
                        Dim thr13(4) As String
                        Dim thr14(4) As String
                        Dim thr15(4) As String
                        Dim thr16(4) As String


                        If rec_inprogress = True And reel = recovery(2) Then ' if recovery, than...
                            Dim conpart() As String
                            ' The sixteen-thread branch reads recovery(3) to recovery(18). A
                            ' recovery array shorter than that raises and ends the run at
                            ' builderr.
                            conpart = Split(recovery(3), "|")
                            thr1(0) = conpart(0) - 5
                            thr1(1) = conpart(1)
                        Else
                            thr1(0) = 0
                            thr1(1) = frames_for_thread(reel) - 1
                        End If
                        thr1(2) = 1
                        thr1(3) = reel
                        thr1(4) = Main.xyzmode

                        If rec_inprogress = True And reel = recovery(2) Then ' if recovery, than...
                            Dim conpart() As String
                            conpart = Split(recovery(4), "|")
                            thr2(0) = conpart(0) - 5
                            thr2(1) = conpart(1)
                        Else
                            thr2(0) = frames_for_thread(reel)
                            thr2(1) = (frames_for_thread(reel) * 2) - 1
                        End If
                        thr2(2) = 2
                        thr2(3) = reel
                        thr2(4) = Main.xyzmode

                        If rec_inprogress = True And reel = recovery(2) Then ' if recovery, than...
                            Dim conpart() As String
                            conpart = Split(recovery(5), "|")
                            thr3(0) = conpart(0) - 5
                            thr3(1) = conpart(1)
                        Else
                            thr3(0) = (frames_for_thread(reel) * 2)
                            thr3(1) = (frames_for_thread(reel) * 3) - 1
                        End If
                        thr3(2) = 3
                        thr3(3) = reel
                        thr3(4) = Main.xyzmode

                        If rec_inprogress = True And reel = recovery(2) Then ' if recovery, than...
                            Dim conpart() As String
                            conpart = Split(recovery(6), "|")
                            thr4(0) = conpart(0) - 5
                            thr4(1) = conpart(1)
                        Else
                            thr4(0) = (frames_for_thread(reel) * 3)
                            thr4(1) = (frames_for_thread(reel) * 4) - 1
                        End If
                        thr4(2) = 4
                        thr4(3) = reel
                        thr4(4) = Main.xyzmode

                        If rec_inprogress = True And reel = recovery(2) Then ' if recovery, than...
                            Dim conpart() As String
                            conpart = Split(recovery(7), "|")
                            thr5(0) = conpart(0) - 5
                            thr5(1) = conpart(1)
                        Else
                            thr5(0) = (frames_for_thread(reel) * 4)
                            thr5(1) = (frames_for_thread(reel) * 5) - 1
                        End If
                        thr5(2) = 5
                        thr5(3) = reel
                        thr5(4) = Main.xyzmode

                        If rec_inprogress = True And reel = recovery(2) Then ' if recovery, than...
                            Dim conpart() As String
                            conpart = Split(recovery(8), "|")
                            thr6(0) = conpart(0) - 5
                            thr6(1) = conpart(1)
                        Else
                            thr6(0) = (frames_for_thread(reel) * 5)
                            thr6(1) = (frames_for_thread(reel) * 6) - 1
                        End If
                        thr6(2) = 6
                        thr6(3) = reel
                        thr6(4) = Main.xyzmode

                        If rec_inprogress = True And reel = recovery(2) Then ' if recovery, than...
                            Dim conpart() As String
                            conpart = Split(recovery(9), "|")
                            thr7(0) = conpart(0) - 5
                            thr7(1) = conpart(1)
                        Else
                            thr7(0) = (frames_for_thread(reel) * 6)
                            thr7(1) = (frames_for_thread(reel) * 7) - 1
                        End If
                        thr7(2) = 7
                        thr7(3) = reel
                        thr7(4) = Main.xyzmode

                        If rec_inprogress = True And reel = recovery(2) Then ' if recovery, than...
                            Dim conpart() As String
                            conpart = Split(recovery(10), "|")
                            thr8(0) = conpart(0) - 5
                            thr8(1) = conpart(1)
                        Else
                            thr8(0) = (frames_for_thread(reel) * 7)
                            thr8(1) = (frames_for_thread(reel) * 8) - 1
                        End If
                        thr8(2) = 8
                        thr8(3) = reel
                        thr8(4) = Main.xyzmode

                        If rec_inprogress = True And reel = recovery(2) Then ' if recovery, than...
                            Dim conpart() As String
                            conpart = Split(recovery(11), "|")
                            thr9(0) = conpart(0) - 5
                            thr9(1) = conpart(1)
                        Else
                            thr9(0) = (frames_for_thread(reel) * 8)
                            thr9(1) = (frames_for_thread(reel) * 9) - 1
                        End If
                        thr9(2) = 9
                        thr9(3) = reel
                        thr9(4) = Main.xyzmode

                        If rec_inprogress = True And reel = recovery(2) Then ' if recovery, than...
                            Dim conpart() As String
                            conpart = Split(recovery(12), "|")
                            thr10(0) = conpart(0) - 5
                            thr10(1) = conpart(1)
                        Else
                            thr10(0) = (frames_for_thread(reel) * 9)
                            thr10(1) = (frames_for_thread(reel) * 10) - 1
                        End If
                        thr10(2) = 10
                        thr10(3) = reel
                        thr10(4) = Main.xyzmode

                        If rec_inprogress = True And reel = recovery(2) Then ' if recovery, than...
                            Dim conpart() As String
                            conpart = Split(recovery(13), "|")
                            thr11(0) = conpart(0) - 5
                            thr11(1) = conpart(1)
                        Else
                            thr11(0) = (frames_for_thread(reel) * 10)
                            thr11(1) = (frames_for_thread(reel) * 11) - 1
                        End If
                        thr11(2) = 11
                        thr11(3) = reel
                        thr11(4) = Main.xyzmode

                        If rec_inprogress = True And reel = recovery(2) Then ' if recovery, than...
                            Dim conpart() As String
                            conpart = Split(recovery(14), "|")
                            thr12(0) = conpart(0) - 5
                            thr12(1) = conpart(1)
                        Else
                            thr12(0) = (frames_for_thread(reel) * 11)
                            thr12(1) = (frames_for_thread(reel) * 12) - 1
                        End If
                        thr12(2) = 12
                        thr12(3) = reel
                        thr12(4) = Main.xyzmode

                        If rec_inprogress = True And reel = recovery(2) Then ' if recovery, than...
                            Dim conpart() As String
                            conpart = Split(recovery(15), "|")
                            thr13(0) = conpart(0) - 5
                            thr13(1) = conpart(1)
                        Else
                            thr13(0) = (frames_for_thread(reel) * 12)
                            thr13(1) = (frames_for_thread(reel) * 13) - 1
                        End If
                        thr13(2) = 13
                        thr13(3) = reel
                        thr13(4) = Main.xyzmode

                        If rec_inprogress = True And reel = recovery(2) Then ' if recovery, than...
                            Dim conpart() As String
                            conpart = Split(recovery(16), "|")
                            thr14(0) = conpart(0) - 5
                            thr14(1) = conpart(1)
                        Else
                            thr14(0) = (frames_for_thread(reel) * 13)
                            thr14(1) = (frames_for_thread(reel) * 14) - 1
                        End If
                        thr14(2) = 14
                        thr14(3) = reel
                        thr14(4) = Main.xyzmode

                        If rec_inprogress = True And reel = recovery(2) Then ' if recovery, than...
                            Dim conpart() As String
                            conpart = Split(recovery(17), "|")
                            thr15(0) = conpart(0) - 5
                            thr15(1) = conpart(1)
                        Else
                            thr15(0) = (frames_for_thread(reel) * 14)
                            thr15(1) = (frames_for_thread(reel) * 15) - 1
                        End If
                        thr15(2) = 15
                        thr15(3) = reel
                        thr15(4) = Main.xyzmode

                        If rec_inprogress = True And reel = recovery(2) Then ' if recovery, than...
                            Dim conpart() As String
                            conpart = Split(recovery(18), "|")
                            thr16(0) = conpart(0) - 5
                            thr16(1) = conpart(1)
                        Else
                            thr16(0) = (frames_for_thread(reel) * 15)
                            ' In the 10-frame example from above, thread 16 starts at 15 but ends
                            ' at 9.
                            thr16(1) = anzahlbilderves(reel) - 1
                        End If
                        thr16(2) = 16
                        thr16(3) = reel
                        thr16(4) = Main.xyzmode

                        thread1 = New Threading.Thread(AddressOf Me.JP2K)
                        thread1.IsBackground = True
                        thread1.Start(thr1)

                        thread2 = New Threading.Thread(AddressOf Me.JP2K)
                        thread2.IsBackground = True
                        thread2.Start(thr2)

                        thread3 = New Threading.Thread(AddressOf Me.JP2K)
                        thread3.IsBackground = True
                        thread3.Start(thr3)

                        thread4 = New Threading.Thread(AddressOf Me.JP2K)
                        thread4.IsBackground = True
                        thread4.Start(thr4)

                        thread5 = New Threading.Thread(AddressOf Me.JP2K)
                        thread5.IsBackground = True
                        thread5.Start(thr5)

                        thread6 = New Threading.Thread(AddressOf Me.JP2K)
                        thread6.IsBackground = True
                        thread6.Start(thr6)

                        thread7 = New Threading.Thread(AddressOf Me.JP2K)
                        thread7.IsBackground = True
                        thread7.Start(thr7)

                        thread8 = New Threading.Thread(AddressOf Me.JP2K)
                        thread8.IsBackground = True
                        thread8.Start(thr8)

                        thread9 = New Threading.Thread(AddressOf Me.JP2K)
                        thread9.IsBackground = True
                        thread9.Start(thr9)

                        thread10 = New Threading.Thread(AddressOf Me.JP2K)
                        thread10.IsBackground = True
                        thread10.Start(thr10)

                        thread11 = New Threading.Thread(AddressOf Me.JP2K)
                        thread11.IsBackground = True
                        thread11.Start(thr11)

                        thread12 = New Threading.Thread(AddressOf Me.JP2K)
                        thread12.IsBackground = True
                        thread12.Start(thr12)

                        thread13 = New Threading.Thread(AddressOf Me.JP2K)
                        thread13.IsBackground = True
                        thread13.Start(thr13)

                        thread14 = New Threading.Thread(AddressOf Me.JP2K)
                        thread14.IsBackground = True
                        thread14.Start(thr14)


                        thread15 = New Threading.Thread(AddressOf Me.JP2K)
                        thread15.IsBackground = True
                        thread15.Start(thr15)

                        thread16 = New Threading.Thread(AddressOf Me.JP2K)
                        thread16.IsBackground = True
                        thread16.Start(thr16)


                        If rec_inprogress = True And reel = recovery(2) Then
                            Console.WriteLine()
                        Else
                            ' Sixteen thrN lines are written, one per thread.
                            Dim fs36 As FileStream = New FileStream(dcp_dst.Text & "\DCP\proc_reel_" & reel & ".txt", FileMode.Create)
                            Dim w36 As New StreamWriter(fs36)
                            w36.Write("thr1=" & thr1(1) & vbNewLine)
                            w36.Write("thr2=" & thr2(1) & vbNewLine)
                            w36.Write("thr3=" & thr3(1) & vbNewLine)
                            w36.Write("thr4=" & thr4(1) & vbNewLine)
                            w36.Write("thr5=" & thr5(1) & vbNewLine)
                            w36.Write("thr6=" & thr6(1) & vbNewLine)
                            w36.Write("thr7=" & thr7(1) & vbNewLine)
                            w36.Write("thr8=" & thr8(1) & vbNewLine)
                            w36.Write("thr9=" & thr9(1) & vbNewLine)
                            w36.Write("thr10=" & thr10(1) & vbNewLine)
                            w36.Write("thr11=" & thr11(1) & vbNewLine)
                            w36.Write("thr12=" & thr12(1) & vbNewLine)

                            w36.Write("thr13=" & thr13(1) & vbNewLine)
                            w36.Write("thr14=" & thr14(1) & vbNewLine)
                            w36.Write("thr15=" & thr15(1) & vbNewLine)
                            w36.Write("thr16=" & thr16(1) & vbNewLine)


                            w36.Close()

                        End If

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
                        ' The video wrap waits until all sixteen workers have finished.
                        thread16.Join()

                    End If

                    Main.windowupdate(step_dis, "Text", CallType.Let, "Reel " & reel & " Video wrapping...")

                    ' The video wrap reads the encoded frames from the temp folder and passes the
                    ' same length value as the audio wrap.
                    Main.make_mxf_file(dcp_dst.Text & "\DCP\v_" & fullfilename & "_Reel" & reel & ".J2KS.mxf", dcp_dst.Text & "\DCP\temp_j2c_" & reel, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", 0)


                    ' With temp_hold set, the encoded frames stay on disk.
                    If Main.temp_hold = False Then
                        Main.windowupdate(step_dis, "Text", CallType.Let, "Reel " & reel & " Deleting temp files...")
                        ' With temp_hold off, each reel's encoded frames are removed right after
                        ' its wrap. At most one reel's frames stay on disk at a time.
                        My.Computer.FileSystem.DeleteDirectory(dcp_dst.Text & "\DCP\temp_j2c_" & reel, FileIO.DeleteDirectoryOption.DeleteAllContents)
                    End If

                Else

                    ' Direct J2C wrap. The status text is the same as in the encode path.
                    Main.windowupdate(step_dis, "Text", CallType.Let, "Reel " & reel & " Video wrapping...")
                    ' Every case assigns this variable before the wrap, so an earlier reel's
                    ' folder is never reused.
                    Dim pic_src_abfrage As String
                    Select Case reel
                        Case 1

                            pic_src_abfrage = pic_src.Text
                        Case 2

                            pic_src_abfrage = pic_src2.Text
                        Case 3

                            pic_src_abfrage = pic_src3.Text
                        Case 4

                            pic_src_abfrage = pic_src4.Text
                        Case 5

                            pic_src_abfrage = pic_src5.Text
                        Case 6

                            pic_src_abfrage = pic_src6.Text
                        Case 7

                            pic_src_abfrage = pic_src7.Text
                        Case 8

                            pic_src_abfrage = pic_src8.Text
                        Case 9

                            pic_src_abfrage = pic_src9.Text
                    End Select
                    ' J2C input is wrapped straight from the source folder without encoding.
                    Main.make_mxf_file(dcp_dst.Text & "\DCP\v_" & fullfilename & "_Reel" & reel & ".J2KS.mxf", pic_src_abfrage, "0", 0, encrypt, enc_key.Text, Main.mxfmodus, framerate.Text, audiolen(reel), "0", 0)


                End If

            End If

            reel = reel + 1

        Loop


        'END of proc.    -------------------------------------------------------------------------
        My.Computer.FileSystem.DeleteDirectory(dcp_dst.Text & "\DCP\temp", FileIO.DeleteDirectoryOption.DeleteAllContents)
        ' Progress jumps from 10 to 92 here. The encode loop does not move the bar in this method.
        Main.windowupdate(ProgressBar1, "Value", CallType.Let, 92)
        Main.windowupdate(step_dis, "Text", CallType.Let, "DCP Metadata creating...")


        ' On resume, reelcount, the timecodes and the subtitle flags come from the rcv_ data.
        Main.mkasset("2D", dcp_dst.Text, fullfilename, film_name.Text, film_bem.Text, kind.Text, film_erst.Text, framerate.Text, reelcount, reeltimecodeneed_video, reeltimecodeneed_audio, subneeded, enc_aktiv.Checked, "J2KS", Nothing, Nothing)
        Main.windowupdate(ProgressBar1, "Value", CallType.Let, 100)
        ' J2C runs never write recovery or progress files, so cleanup is skipped for them. A file
        ' that is not there is skipped.
        On Error Resume Next
        ' Cleanup runs only when temp files are not kept and reel 1 is not J2C.
        If Main.temp_hold = False And Not filetype(1) = ".J2C" And Not filetype(1) = ".j2c" Then
            ' Deleting proc_recovery.txt after a finished build leaves no resume data behind.
            My.Computer.FileSystem.DeleteFile(dcp_dst.Text & "\DCP\proc_recovery.txt")
            ' Thread progress files proc_thr_1 to proc_thr_N are removed here, where N is the
            ' thread count.
            My.Computer.FileSystem.DeleteFile(dcp_dst.Text & "\DCP\proc_thr_1.txt")
            ' Files 1 and 2 are removed for every thread count.
            My.Computer.FileSystem.DeleteFile(dcp_dst.Text & "\DCP\proc_thr_2.txt")

            ' 4 threads remove files 3 and 4, 6 threads also remove 5 and 6, 8 threads also remove
            ' 7 and 8, and 16 threads also remove 9 to 16.
            If Main.threads >= 4 Then
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text & "\DCP\proc_thr_3.txt")
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text & "\DCP\proc_thr_4.txt")
            End If

            If Main.threads >= 6 Then
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text & "\DCP\proc_thr_5.txt")
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text & "\DCP\proc_thr_6.txt")
            End If

            If Main.threads >= 8 Then
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text & "\DCP\proc_thr_7.txt")
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text & "\DCP\proc_thr_8.txt")
            End If

            If Main.threads >= 16 Then
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text & "\DCP\proc_thr_9.txt")
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text & "\DCP\proc_thr_10.txt")
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text & "\DCP\proc_thr_11.txt")
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text & "\DCP\proc_thr_12.txt")
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text & "\DCP\proc_thr_13.txt")
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text & "\DCP\proc_thr_14.txt")
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text & "\DCP\proc_thr_15.txt")
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text & "\DCP\proc_thr_16.txt")

            End If

            ' Reset after the video loop, which left reel at 10.
            reel = 1
            Do While reel <= 9
                If reel_is_active(reel) = True Then

                    ' Only active reels had a proc_reel file written.
                    My.Computer.FileSystem.DeleteFile(dcp_dst.Text & "\DCP\proc_reel_" & reel & ".txt")

                End If
                reel = reel + 1
            Loop

        End If

        Main.windowupdate(step_dis, "Text", CallType.Let, "DCP finished")

        ' The key file is made under the same condition that set encrypt to "1".
        If Main.professional = 1 And Main.feature(1) = "1" And enc_aktiv.Checked Then
            ' mkkeyfile receives the uppercased key, the same base name and reel count as mkasset,
            ' and the tag "J2KS".
            Main.mkkeyfile(dcp_dst.Text, enc_key.Text, Main.mxfmodus, fullfilename, film_bem.Text, film_name.Text, reelcount, "2D", "J2KS", Nothing, Nothing)
            ' In the encrypted case, messages 14 and 15 are placed around the destination path and
            ' appended to the success message.
            Main.windowmsgbox(Me, Main.getmsg(12, "") & vbNewLine & vbNewLine & Main.getmsg(14, "") & dcp_dst.Text & Main.getmsg(15, ""))
        Else
            ' An unencrypted build shows only the success message.
            Main.windowmsgbox(Me, Main.getmsg(12, ""))
        End If


        ' The form is enabled again and its display fields are reset before it closes.
        Main.windowupdate(Me, "Enabled", CallType.Let, True)
        Main.windowupdate(Me.step_dis, "Text", CallType.Let, "n/a")
        Main.windowupdate(Me.frame_dis, "Text", CallType.Let, "--")
        ' The form closes only on success. The ausgang path leaves it open.
        Main.windowupdate(Me, "Close", CallType.Method)

        ' Exit Sub keeps the success path from running on into builderr and ausgang.
        Exit Sub
' Reached when a build step fails: its error is shown instead of the success message, and the
' form is enabled again as after ausgang.
builderr:
        ' Err.Description holds the text of the error raised by the failing statement.
        Main.windowmsgbox(Me, Err.Description)
        ' Resume ausgang clears the error and continues at ausgang, so the form is enabled again
        ' but stays open.
        Resume ausgang
' Reached from the channel check and from builderr. It resets the display fields as on success
' but leaves the form open.
ausgang:
        Main.windowupdate(Me, "Enabled", CallType.Let, True)
        Main.windowupdate(Me.step_dis, "Text", CallType.Let, "n/a")
        Main.windowupdate(Me.frame_dis, "Text", CallType.Let, "--")


    End Sub

    ''' <summary>
    ''' Returns True only when ziel resolves to a path strictly below basis. The comparison ignores
    ''' case. The target is normalised first, so "C:\subs\..\x.ttf" against base "C:\subs" becomes
    ''' "C:\x.ttf" and gives False. A target equal to the base fails the length test. Any exception
    ''' from path parsing gives False.
    ''' </summary>
    Private Function liegtinordner(ByVal basis As String, ByVal ziel As String) As Boolean
        Try
            ' GetFullPath resolves a relative base against the current directory. The appended
            ' backslash turns "C:\subs" into "C:\subs\".
            Dim basisvoll As String = Path.GetFullPath(basis & "\")
            ' The trailing separator keeps a sibling folder from matching. For example, base
            ' "C:\sub" must not accept "C:\subtitles\a.ttf".
            If Not basisvoll.EndsWith(Path.DirectorySeparatorChar.ToString()) Then
                ' This is reached only if GetFullPath did not keep a trailing separator.
                basisvoll = basisvoll & Path.DirectorySeparatorChar
            End If
            ' A target such as "C:\subs\fonts\a.ttf" keeps its form. Any ".." parts are resolved
            ' before the prefix test.
            Dim zielvoll As String = Path.GetFullPath(ziel)
            ' And (not AndAlso) evaluates both sides. Both are side-effect free, so the result is
            ' the same.
            Return zielvoll.Length > basisvoll.Length And zielvoll.StartsWith(basisvoll, StringComparison.OrdinalIgnoreCase)
        Catch
            ' Paths that GetFullPath rejects, for example because of invalid characters, end here
            ' and count as outside.
            Return False
        End Try
    End Function

End Class
