' Runs a one-shot validation of the picture and sound sources chosen for a job and shows the
' result as pairs of ok/fail icons next to labels that echo each measured property. The value of
' ModeLabel picks one branch: still, multi-still, 3D still, film or mpeg2. Pictures are probed
' through ImageMagick Identify, WAV streams through Main.waveinfo, and an MPEG file by reading its
' first bytes. Each branch reduces its checks to flags (format_ok2, monoleft/monoright, pic_ok,
' ton_ok and the per-stream sN_ok_t). OK_Button is enabled only when every flag of that branch
' passes. The multi-still branches also fill the form's frame, format, ress and depth arrays, one
' entry per file.
Imports System.IO

Partial Public Class datacheck
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Must run after the source paths (src_l_full, src_r_full, s1_full to s8_full) and ModeLabel
    ''' are filled in, because every check reads them. The mode Ifs are separate blocks rather than
    ''' ElseIf, but they test one label against distinct strings, so at most one branch runs. A mode
    ''' text matching none of them leaves every icon hidden and OK_Button disabled.
    ''' </summary>
    Private Sub datacheck_load()
        ' Every ok and fail icon starts hidden, so a second call never shows a stale icon from an
        ' earlier check. Branches only ever switch icons on, apart from the multi-still label
        ' checks, which set both icons of a pair explicitly.
        l_format_nok.Visible = False
        l_format_ok.Visible = False
        l_res_nok.Visible = False
        l_res_ok.Visible = False
        LeftDepthFailIcon.Visible = False
        l_dep_ok.Visible = False
        r_format_nok.Visible = False
        r_format_ok.Visible = False
        r_res_nok.Visible = False
        r_res_ok.Visible = False
        RightDepthFailIcon.Visible = False
        r_dep_ok.Visible = False
        s1_ok.Visible = False
        Stream1FailIcon.Visible = False
        s2_ok.Visible = False
        Stream2FailIcon.Visible = False
        s3_ok.Visible = False
        Stream3FailIcon.Visible = False
        s4_ok.Visible = False
        Stream4FailIcon.Visible = False
        s5_ok.Visible = False
        Stream5FailIcon.Visible = False
        s6_ok.Visible = False
        Stream6FailIcon.Visible = False
        Stream7OkIcon.Visible = False
        Stream7FailIcon.Visible = False
        Stream8OkIcon.Visible = False
        Stream8FailIcon.Visible = False
        ' OK_Button, vor, zurück, Rechts_box and Ton_box start disabled; each branch enables just
        ' the controls it needs. OK_Button is enabled only at the end of a branch whose checks all
        ' passed. zurück is never enabled in this method.
        OK_Button.Enabled = False
        vor.Enabled = False
        zurück.Enabled = False
        Rechts_box.Enabled = False
        Ton_box.Enabled = False
        Dim info As String
        ' A language value of 0 leaves the form text as it is; any higher value is shifted down by
        ' one before it is passed on, so language 1 calls ChangeLanguage(0) and language 2 calls
        ' ChangeLanguage(1).
        If Main.language > 0 Then
            ChangeLanguage(Main.language - 1)
        End If
        ' String flags used only by the 3Dstills branch. Each eye's picture sets its own flag to
        ' "yes" once format, resolution and depth all pass, and both must be "yes" before
        ' OK_Button is enabled.
        Dim monoleft As String = "no"
        Dim monoright As String = "no"
        ' A single MagickImage instance serves every Identify call in all branches. Each call
        ' takes an ImageMagick format string: %m gives the image format name, %wx%h gives width x
        ' height, and %z gives the image depth. The result comes back as a string and is compared
        ' as text.
        Dim img As New ImageMagickObject.MagickImage
        ' Single 2D still: the three checks are nested, so a failed format stops the resolution
        ' and depth probes. For example, a PNG file sets type_l to "PNG" and shows l_format_nok,
        ' while res_l and dep_l keep whatever text they held before.
        If ModeLabel.Text = "2Dstills" Then
            ' src_l_full holds a single file path in this mode; the multi-still modes treat the
            ' same field as a directory.
            info = img.Identify("-format", "%m", src_l_full.Text)
            type_l.Text = info
            If info = "BMP" Or info = "TIFF" Or info = "DPX" Then
                l_format_ok.Visible = True
                ' The text must match one of four exact strings. A 2048-wide, 858-high image
                ' yields "2048x858" and passes, while a 1920x800 image fails and shows l_res_nok.
                info = img.Identify("-format", "%wx%h", src_l_full.Text)
                res_l.Text = info
                If info = "1920x1080" Or info = "2048x1080" Or info = "1998x1080" Or info = "2048x858" Then
                    l_res_ok.Visible = True
                    ' The reported depth is stored with a " bit" suffix for display, but the
                    ' comparison below uses the bare value. For example, "16" shows as "16 bit"
                    ' and passes.
                    info = img.Identify("-format", "%z", src_l_full.Text)
                    dep_l.Text = info & " bit"
                    If info = "24" Or info = "16" Or info = "8" Or info = "12" Or info = "10" Then
                        l_dep_ok.Visible = True
                        ' Reached only when format, resolution and depth all matched; any earlier
                        ' failure leaves the button disabled from the reset above.
                        OK_Button.Enabled = True
                    Else
                        LeftDepthFailIcon.Visible = True
                    End If
                Else
                    l_res_nok.Visible = True
                End If
            Else
                l_format_nok.Visible = True
            End If
        End If
        '=====================================================================================================================================2Dstillm
        If ModeLabel.Text = "2Dstillm" Then
            ' counter counts files while the arrays are filled, and is then reused as the array
            ' length. counter2 walks the arrays in the validation loop. format_ok2 is the
            ' all-files-pass flag.
            Dim counter As Integer = 0
            Dim counter2 As Integer
            Dim format_ok2 As Integer
            ' vor is enabled only in the two multi-still modes, the only modes that collect more
            ' than one entry in the frame arrays.
            vor.Enabled = True
            ' Each file in the directory is probed three times, once each for format, size and
            ' depth. The time spent therefore grows with the number of files as well as with the
            ' array copying.
            For Each Datei As String In System.IO.Directory.GetFiles(src_l_full.Text)
                ' Each file grows all four arrays by one element, which keeps them index-aligned:
                ' entry n of frame, format, ress and depth all describe the same file. Each
                ' pass copies the arrays, so the cost grows with the square of the file count.
                ReDim Preserve frame(counter)
                ReDim Preserve format(counter)
                ReDim Preserve ress(counter)
                ReDim Preserve depth(counter)
                ' Only the bare file name is kept in frame, while format, ress and depth hold the
                ' probe results. This is why src_l later shows a name rather than a full path.
                frame(counter) = System.IO.Path.GetFileName(Datei)
                format(counter) = img.Identify("-format", "%m", Datei)
                ress(counter) = img.Identify("-format", "%wx%h", Datei)
                depth(counter) = img.Identify("-format", "%z", Datei)
                counter += 1
            Next
            ' Taken from the array rather than from the loop count; both equal the number of files
            ' once the loop has finished.
            counter = frame.Length
            counter2 = 0
            format_ok2 = 1
            ' format_ok2 starts at 1 and any failing file sets it to 0. Nothing ever sets it back
            ' to 1, so one bad file among many blocks OK_Button. For example, with three files
            ' where the second measures 4096x2160, format_ok2 ends at 0 even though files one and
            ' three pass.
            Do While counter2 < counter
                'Format checken
                If Not format(counter2) = "BMP" And Not format(counter2) = "TIFF" And Not format(counter2) = "DPX" Then
                    format_ok2 = 0
                End If
                ' The resolution list matches the 2Dstills branch, so a sequence passes only on
                ' the same four sizes a single still would.
                If Not ress(counter2) = "1920x1080" And Not ress(counter2) = "2048x1080" And Not ress(counter2) = "1998x1080" And Not ress(counter2) = "2048x858" Then
                    format_ok2 = 0
                End If
                'Tiefe checken
                If Not depth(counter2) = "24" And Not depth(counter2) = "16" And Not depth(counter2) = "8" And Not depth(counter2) = "12" And Not depth(counter2) = "10" Then
                    format_ok2 = 0
                End If
                counter2 += 1
            Loop
            ' OK_Button depends on every file. The icons set below reflect only the first file, so
            ' all icons can show ok while the button stays disabled because of a later file.
            If format_ok2 = 1 Then
                OK_Button.Enabled = True
            End If
            ' The labels show entry 0, the first name GetFiles returned. Here dep_l gets the bare
            ' depth with no " bit" suffix, and the depth check further down relies on that.
            src_l.Text = frame(0)
            type_l.Text = format(0)
            res_l.Text = ress(0)
            dep_l.Text = depth(0)
            ' Unlike the single-still branch, each label check here sets both icons of its pair
            ' and is not nested. Format, resolution and depth of the first file are therefore all
            ' judged even if an earlier one failed.
            If Not type_l.Text = "BMP" And Not type_l.Text = "TIFF" And Not type_l.Text = "DPX" Then
                l_format_nok.Visible = True
                l_format_ok.Visible = False
            Else
                l_format_ok.Visible = True
                l_format_nok.Visible = False
            End If
            If Not res_l.Text = "1920x1080" And Not res_l.Text = "2048x1080" And Not res_l.Text = "1998x1080" And Not res_l.Text = "2048x858" Then
                l_res_nok.Visible = True
                l_res_ok.Visible = False
            Else
                l_res_ok.Visible = True
                l_res_nok.Visible = False
            End If
            If Not dep_l.Text = "24" And Not dep_l.Text = "16" And Not dep_l.Text = "8" And Not dep_l.Text = "12" And Not dep_l.Text = "10" Then
                LeftDepthFailIcon.Visible = True
                l_dep_ok.Visible = False
            Else
                l_dep_ok.Visible = True
                LeftDepthFailIcon.Visible = False
            End If
        End If
        '======================================================================================================================================2D4kstills

        If ModeLabel.Text = "2D4kstills" Then
            ' 4K single still: the same nested format, resolution and depth chain as 2Dstills,
            ' with only the resolution list changed.
            info = img.Identify("-format", "%m", src_l_full.Text)
            type_l.Text = info
            If info = "BMP" Or info = "TIFF" Or info = "DPX" Then
                l_format_ok.Visible = True
                info = img.Identify("-format", "%wx%h", src_l_full.Text)
                res_l.Text = info
                ' Only two sizes pass in the 4K modes. For example, "3996x2160" passes while
                ' "4096x2160" shows l_res_nok and skips the depth probe.
                If info = "3996x2160" Or info = "4096x1716" Then
                    l_res_ok.Visible = True
                    info = img.Identify("-format", "%z", src_l_full.Text)
                    dep_l.Text = info & " bit"
                    If info = "24" Or info = "16" Or info = "8" Or info = "12" Or info = "10" Then
                        l_dep_ok.Visible = True
                        OK_Button.Enabled = True
                    Else
                        LeftDepthFailIcon.Visible = True
                    End If
                Else
                    l_res_nok.Visible = True
                End If
            Else
                l_format_nok.Visible = True
            End If
        End If
        '=====================================================================================================================================2D4kstillm
        If ModeLabel.Text = "2D4kstillm" Then
            ' 4K multi-still repeats the 2Dstillm flow: fill the four field arrays, fold every
            ' file into format_ok2, then show file 0 on the labels. Only the two resolution lists
            ' differ.
            Dim counter As Integer = 0
            Dim counter2 As Integer
            Dim format_ok2 As Integer
            vor.Enabled = True
            ' As in 2Dstillm, the four arrays keep one entry per file in matching order, so index
            ' n of each array describes the same file.
            For Each Datei As String In System.IO.Directory.GetFiles(src_l_full.Text)
                ReDim Preserve frame(counter)
                ReDim Preserve format(counter)
                ReDim Preserve ress(counter)
                ReDim Preserve depth(counter)
                frame(counter) = System.IO.Path.GetFileName(Datei)
                format(counter) = img.Identify("-format", "%m", Datei)
                ress(counter) = img.Identify("-format", "%wx%h", Datei)
                depth(counter) = img.Identify("-format", "%z", Datei)
                counter += 1
            Next
            counter = frame.Length
            counter2 = 0
            format_ok2 = 1
            Do While counter2 < counter
                'Format checken
                If Not format(counter2) = "BMP" And Not format(counter2) = "TIFF" And Not format(counter2) = "DPX" Then
                    format_ok2 = 0
                End If
                ' Each file must match one of the two 4K sizes; the format and depth lists are the
                ' same as in the 2K modes.
                If Not ress(counter2) = "3996x2160" And Not ress(counter2) = "4096x1716" Then
                    format_ok2 = 0
                End If
                'Tiefe checken
                If Not depth(counter2) = "24" And Not depth(counter2) = "16" And Not depth(counter2) = "8" And Not depth(counter2) = "12" And Not depth(counter2) = "10" Then
                    format_ok2 = 0
                End If
                counter2 += 1
            Loop
            If format_ok2 = 1 Then
                OK_Button.Enabled = True
            End If
            src_l.Text = frame(0)
            type_l.Text = format(0)
            res_l.Text = ress(0)
            dep_l.Text = depth(0)
            If Not type_l.Text = "BMP" And Not type_l.Text = "TIFF" And Not type_l.Text = "DPX" Then
                l_format_nok.Visible = True
                l_format_ok.Visible = False
            Else
                l_format_ok.Visible = True
                l_format_nok.Visible = False
            End If
            If Not res_l.Text = "3996x2160" And Not res_l.Text = "4096x1716" Then
                l_res_nok.Visible = True
                l_res_ok.Visible = False
            Else
                l_res_ok.Visible = True
                l_res_nok.Visible = False
            End If
            If Not dep_l.Text = "24" And Not dep_l.Text = "16" And Not dep_l.Text = "8" And Not dep_l.Text = "12" And Not dep_l.Text = "10" Then
                LeftDepthFailIcon.Visible = True
                l_dep_ok.Visible = False
            Else
                l_dep_ok.Visible = True
                LeftDepthFailIcon.Visible = False
            End If
        End If
        '=====================================================================================================================================3Dstills
        If ModeLabel.Text = "3Dstills" Then
            ' Rechts_box is enabled only in the two 3D modes, the modes that also read src_r_full.
            Rechts_box.Enabled = True
            info = img.Identify("-format", "%m", src_l_full.Text)
            type_l.Text = info
            If info = "BMP" Or info = "TIFF" Or info = "DPX" Then
                l_format_ok.Visible = True
                info = img.Identify("-format", "%wx%h", src_l_full.Text)
                res_l.Text = info
                If info = "1920x1080" Or info = "2048x1080" Or info = "1998x1080" Or info = "2048x858" Then
                    l_res_ok.Visible = True
                    info = img.Identify("-format", "%z", src_l_full.Text)
                    dep_l.Text = info & " bit"
                    If info = "24" Or info = "16" Or info = "8" Or info = "12" Or info = "10" Then
                        l_dep_ok.Visible = True
                        monoleft = "yes"
                    Else
                        LeftDepthFailIcon.Visible = True
                    End If
                Else
                    l_res_nok.Visible = True
                End If
            Else
                l_format_nok.Visible = True
            End If
            ' The right-eye checks run even when the left eye failed, so both sides always show
            ' their own icons. The right resolution test still depends on what the left pass wrote
            ' into res_l.
            info = img.Identify("-format", "%m", src_r_full.Text)
            type_r.Text = info
            If info = "BMP" Or info = "TIFF" Or info = "DPX" Then
                r_format_ok.Visible = True
                info = img.Identify("-format", "%wx%h", src_r_full.Text)
                res_r.Text = info
                ' The right eye has no fixed resolution list and must equal the text in res_l. For
                ' example, a left "1998x1080" and a right "1920x1080" show r_res_nok. If the left
                ' format failed, res_l was not updated in this run and the right side is compared
                ' against its older text.
                If info = res_l.Text Then
                    r_res_ok.Visible = True
                    info = img.Identify("-format", "%z", src_r_full.Text)
                    dep_r.Text = info & " bit"
                    ' The right depth is checked against the same accepted list, not against the
                    ' left depth, so a 10-bit left and a 16-bit right still both pass.
                    If info = "24" Or info = "16" Or info = "8" Or info = "12" Or info = "10" Then
                        r_dep_ok.Visible = True
                        monoright = "yes"
                    Else
                        RightDepthFailIcon.Visible = True
                    End If
                Else
                    r_res_nok.Visible = True
                End If
            Else
                r_format_nok.Visible = True
            End If
            ' Both eyes must have passed all three of their checks; either flag still at "no"
            ' keeps OK_Button disabled.
            If monoleft = "yes" And monoright = "yes" Then
                OK_Button.Enabled = True
            End If
        End If
        '=====================================================================================================================================2Dfilm
        If ModeLabel.Text = "2Dfilm" Then
            ' Ton_box is enabled in every film mode and in mpeg2, the branches that also validate
            ' the eight sound streams.
            Ton_box.Enabled = True

            ' This local frame hides the form-level frame array inside this branch, so the film
            ' checks never disturb what the multi-still modes stored.
            Dim frame As Array
            Dim pic_ok As Integer = 0
            Dim ton_ok As Integer = 0

            ' Only the first file GetFiles returns is probed. Directory.GetFiles does not promise
            ' any order, so this stands for the whole sequence without sorting. An empty directory
            ' makes frame(0) throw IndexOutOfRangeException.
            frame = Directory.GetFiles(src_l_full.Text)
            info = img.Identify("-format", "%m", frame(0))
            type_l.Text = info
            If info = "BMP" Or info = "TIFF" Or info = "DPX" Then
                l_format_ok.Visible = True
                info = img.Identify("-format", "%wx%h", frame(0))
                res_l.Text = info
                If info = "1920x1080" Or info = "2048x1080" Or info = "1998x1080" Or info = "2048x858" Then
                    l_res_ok.Visible = True
                    info = img.Identify("-format", "%z", frame(0))
                    dep_l.Text = info & " bit"
                    If info = "24" Or info = "16" Or info = "8" Or info = "12" Or info = "10" Then
                        l_dep_ok.Visible = True
                        pic_ok = 1
                    Else
                        LeftDepthFailIcon.Visible = True
                    End If
                Else
                    l_res_nok.Visible = True
                End If
            Else
                l_format_nok.Visible = True
            End If
            ' One pass flag per sound stream. Streams 2 to 8 also set their flag when their path
            ' is empty, so only stream 1 must always be present and valid.
            Dim s1_ok_t As Integer = 0
            Dim s2_ok_t As Integer = 0
            Dim s3_ok_t As Integer = 0
            Dim s4_ok_t As Integer = 0
            Dim s5_ok_t As Integer = 0
            Dim s6_ok_t As Integer = 0
            Dim s7_ok_t As Integer = 0
            Dim s8_ok_t As Integer = 0
            '################################################################################################ Sound 1
            s1_src.Text = "~" & Strings.Right(Path.GetFileName(s1_full.Text), 11)
            ' Each label shows "~" and the last 11 characters of the file name. For example,
            ' "reel1_mix_51.wav" shows as "~_mix_51.wav". A name shorter than 11 characters is
            ' shown whole, and an empty path shows just "~".
            s2_src.Text = "~" & Strings.Right(Path.GetFileName(s2_full.Text), 11)
            s3_src.Text = "~" & Strings.Right(Path.GetFileName(s3_full.Text), 11)
            s4_src.Text = "~" & Strings.Right(Path.GetFileName(s4_full.Text), 11)
            s5_src.Text = "~" & Strings.Right(Path.GetFileName(s5_full.Text), 11)
            s6_src.Text = "~" & Strings.Right(Path.GetFileName(s6_full.Text), 11)
            s7_src.Text = "~" & Strings.Right(Path.GetFileName(s7_full.Text), 11)
            s8_src.Text = "~" & Strings.Right(Path.GetFileName(s8_full.Text), 11)

            ' Table of display names indexed by the numeric codec value, with indexes 0 to 254.
            ' Codes without an entry give Nothing, which leaves the format label blank. The pass
            ' test below accepts only codes 1 and 254, so a stream labelled, say, "MS ADPCM" still
            ' fails.
            Dim codecNames As String() = New String(254) {}
            codecNames(1) = "PCM"
            codecNames(2) = "MS ADPCM"
            codecNames(3) = "IEEE FLOAT"
            codecNames(6) = "ALAW"
            codecNames(7) = "MULAW"
            codecNames(30) = "DOLBY AC2"
            codecNames(50) = "MPEG-1 Layer I, II"
            codecNames(55) = "MPEG-1 Layer III (MP3)"
            codecNames(254) = "PCM E"

            ' The codec string from waveinfo is converted with CInt and used as an index. For
            ' example, "1" gives index 1 and the label shows "PCM". A value that is not numeric,
            ' or that lies outside 0 to 254, throws here.
            info = Main.waveinfo("codec", s1_full.Text, 24)
            s1_form.Text = codecNames(CInt(info))
            ' Channels, sample rate and bit depth go into labels first; the checks below then read
            ' those label texts rather than calling waveinfo again.
            s1_ch.Text = Main.waveinfo("chan", s1_full.Text, 24)
            s1_rate.Text = Main.waveinfo("samplerate", s1_full.Text, 24)
            s1_res.Text = Main.waveinfo("depth", s1_full.Text, 24)
            ' VB's And does not short-circuit, so all five waveinfo calls in this condition run
            ' every time. The container must read "RIFF", the type "WAVE", and the codec "1" or
            ' "254".
            If Main.waveinfo("dateiformat", s1_full.Text, 24) = "RIFF" And Main.waveinfo("dateitype", s1_full.Text, 24) = "WAVE" And (Main.waveinfo("codec", s1_full.Text, 24) = "1" Or Main.waveinfo("codec", s1_full.Text, 24) = "254") Then
                ' The label text is compared with numbers through late-bound conversion. Stream 1
                ' in 2Dfilm accepts 1 to 8 channels: "6" passes, while "0" or "10" shows
                ' Stream1FailIcon. Text that is not numeric throws instead.
                If s1_ch.Text > 0 And s1_ch.Text < 9 Then
                    ' Rate and depth are exact text matches, so only 48000 Hz with 24-bit samples
                    ' passes. A 44100 Hz or 16-bit file shows the fail icon even when it is valid
                    ' PCM.
                    If s1_rate.Text = "48000" And s1_res.Text = "24" Then
                        s1_ok.Visible = True
                        Stream1FailIcon.Visible = False
                        s1_ok_t = 1
                    Else
                        Stream1FailIcon.Visible = True
                    End If
                Else
                    Stream1FailIcon.Visible = True
                End If
            Else
                Stream1FailIcon.Visible = True
            End If
            '################################################################################################ Sound 2
            If Not s2_full.Text = "" Then
                info = Main.waveinfo("codec", s2_full.Text, 24)
                s2_form.Text = codecNames(CInt(info))
                s2_ch.Text = Main.waveinfo("chan", s2_full.Text, 24)
                s2_rate.Text = Main.waveinfo("samplerate", s2_full.Text, 24)
                s2_res.Text = Main.waveinfo("depth", s2_full.Text, 24)
                If Main.waveinfo("dateiformat", s2_full.Text, 24) = "RIFF" And Main.waveinfo("dateitype", s2_full.Text, 24) = "WAVE" And (Main.waveinfo("codec", s2_full.Text, 24) = "1" Or Main.waveinfo("codec", s2_full.Text, 24) = "254") Then
                    ' Streams 2, 3 and 4 accept mono or stereo, so a channel count of 1 or 2
                    ' passes and anything else fails.
                    If s2_ch.Text = 2 Or s2_ch.Text = 1 Then
                        If s2_rate.Text = "48000" And s2_res.Text = "24" Then
                            s2_ok.Visible = True
                            Stream2FailIcon.Visible = False
                            s2_ok_t = 1
                        Else
                            Stream2FailIcon.Visible = True
                        End If
                    Else
                        Stream2FailIcon.Visible = True
                    End If
                Else
                    Stream2FailIcon.Visible = True
                End If
            Else
                ' An empty path for streams 2 to 8 means the stream is unused. It counts as
                ' passed, no waveinfo call is made, and both of its icons stay hidden.
                s2_ok_t = 1
            End If
            '################################################################################################ Sound 3
            If Not s3_full.Text = "" Then
                info = Main.waveinfo("codec", s3_full.Text, 24)
                s3_form.Text = codecNames(CInt(info))
                s3_ch.Text = Main.waveinfo("chan", s3_full.Text, 24)
                s3_rate.Text = Main.waveinfo("samplerate", s3_full.Text, 24)
                s3_res.Text = Main.waveinfo("depth", s3_full.Text, 24)
                If Main.waveinfo("dateiformat", s3_full.Text, 24) = "RIFF" And Main.waveinfo("dateitype", s3_full.Text, 24) = "WAVE" And (Main.waveinfo("codec", s3_full.Text, 24) = "1" Or Main.waveinfo("codec", s3_full.Text, 24) = "254") Then
                    If s3_ch.Text = 2 Or s3_ch.Text = 1 Then
                        If s3_rate.Text = "48000" And s3_res.Text = "24" Then
                            s3_ok.Visible = True
                            Stream3FailIcon.Visible = False
                            s3_ok_t = 1
                        Else
                            Stream3FailIcon.Visible = True
                        End If
                    Else
                        Stream3FailIcon.Visible = True
                    End If
                Else
                    Stream3FailIcon.Visible = True
                End If
            Else
                s3_ok_t = 1
            End If
            '################################################################################################ Sound 4
            If Not s4_full.Text = "" Then
                info = Main.waveinfo("codec", s4_full.Text, 24)
                s4_form.Text = codecNames(CInt(info))
                s4_ch.Text = Main.waveinfo("chan", s4_full.Text, 24)
                s4_rate.Text = Main.waveinfo("samplerate", s4_full.Text, 24)
                s4_res.Text = Main.waveinfo("depth", s4_full.Text, 24)
                If Main.waveinfo("dateiformat", s4_full.Text, 24) = "RIFF" And Main.waveinfo("dateitype", s4_full.Text, 24) = "WAVE" And (Main.waveinfo("codec", s4_full.Text, 24) = "1" Or Main.waveinfo("codec", s4_full.Text, 24) = "254") Then
                    If s4_ch.Text = 2 Or s4_ch.Text = 1 Then
                        If s4_rate.Text = "48000" And s4_res.Text = "24" Then
                            s4_ok.Visible = True
                            Stream4FailIcon.Visible = False
                            s4_ok_t = 1
                        Else
                            Stream4FailIcon.Visible = True
                        End If
                    Else
                        Stream4FailIcon.Visible = True
                    End If
                Else
                    Stream4FailIcon.Visible = True
                End If
            Else
                s4_ok_t = 1
            End If
            '################################################################################################ Sound 5
            If Not s5_full.Text = "" Then
                info = Main.waveinfo("codec", s5_full.Text, 24)
                s5_form.Text = codecNames(CInt(info))
                s5_ch.Text = Main.waveinfo("chan", s5_full.Text, 24)
                s5_rate.Text = Main.waveinfo("samplerate", s5_full.Text, 24)
                s5_res.Text = Main.waveinfo("depth", s5_full.Text, 24)
                If Main.waveinfo("dateiformat", s5_full.Text, 24) = "RIFF" And Main.waveinfo("dateitype", s5_full.Text, 24) = "WAVE" And (Main.waveinfo("codec", s5_full.Text, 24) = "1" Or Main.waveinfo("codec", s5_full.Text, 24) = "254") Then
                    ' Streams 5 to 8 accept only mono; a stereo file in any of these slots shows
                    ' its fail icon.
                    If s5_ch.Text = 1 Then
                        If s5_rate.Text = "48000" And s5_res.Text = "24" Then
                            s5_ok.Visible = True
                            Stream5FailIcon.Visible = False
                            s5_ok_t = 1
                        Else
                            Stream5FailIcon.Visible = True
                        End If
                    Else
                        Stream5FailIcon.Visible = True
                    End If
                Else
                    Stream5FailIcon.Visible = True
                End If
            Else
                s5_ok_t = 1
            End If
            '################################################################################################ Sound 6
            If Not s6_full.Text = "" Then
                info = Main.waveinfo("codec", s6_full.Text, 24)
                s6_form.Text = codecNames(CInt(info))
                s6_ch.Text = Main.waveinfo("chan", s6_full.Text, 24)
                s6_rate.Text = Main.waveinfo("samplerate", s6_full.Text, 24)
                s6_res.Text = Main.waveinfo("depth", s6_full.Text, 24)
                If Main.waveinfo("dateiformat", s6_full.Text, 24) = "RIFF" And Main.waveinfo("dateitype", s6_full.Text, 24) = "WAVE" And (Main.waveinfo("codec", s6_full.Text, 24) = "1" Or Main.waveinfo("codec", s6_full.Text, 24) = "254") Then
                    If s6_ch.Text = 1 Then
                        If s6_rate.Text = "48000" And s6_res.Text = "24" Then
                            s6_ok.Visible = True
                            Stream6FailIcon.Visible = False
                            s6_ok_t = 1
                        Else
                            Stream6FailIcon.Visible = True
                        End If
                    Else
                        Stream6FailIcon.Visible = True
                    End If
                Else
                    Stream6FailIcon.Visible = True
                End If
            Else
                s6_ok_t = 1
            End If
            '################################################################################################ Sound 7
            If Not s7_full.Text = "" Then
                info = Main.waveinfo("codec", s7_full.Text, 24)
                s7_form.Text = codecNames(CInt(info))
                ' Streams 7 and 8 write their channel count to Stream7ChannelsLabel and
                ' Stream8ChannelsLabel, and their checks read those labels in the same way sN_ch
                ' is read for the other streams.
                Stream7ChannelsLabel.Text = Main.waveinfo("chan", s7_full.Text, 24)
                s7_rate.Text = Main.waveinfo("samplerate", s7_full.Text, 24)
                s7_res.Text = Main.waveinfo("depth", s7_full.Text, 24)
                If Main.waveinfo("dateiformat", s7_full.Text, 24) = "RIFF" And Main.waveinfo("dateitype", s7_full.Text, 24) = "WAVE" And (Main.waveinfo("codec", s7_full.Text, 24) = "1" Or Main.waveinfo("codec", s7_full.Text, 24) = "254") Then
                    If Stream7ChannelsLabel.Text = 1 Then
                        If s7_rate.Text = "48000" And s7_res.Text = "24" Then
                            Stream7OkIcon.Visible = True
                            Stream7FailIcon.Visible = False
                            s7_ok_t = 1
                        Else
                            Stream7FailIcon.Visible = True
                        End If
                    Else
                        Stream7FailIcon.Visible = True
                    End If
                Else
                    Stream7FailIcon.Visible = True
                End If
            Else
                s7_ok_t = 1
            End If
            '################################################################################################ Sound 8
            If Not s8_full.Text = "" Then
                info = Main.waveinfo("codec", s8_full.Text, 24)
                s8_form.Text = codecNames(CInt(info))
                Stream8ChannelsLabel.Text = Main.waveinfo("chan", s8_full.Text, 24)
                s8_rate.Text = Main.waveinfo("samplerate", s8_full.Text, 24)
                s8_res.Text = Main.waveinfo("depth", s8_full.Text, 24)
                If Main.waveinfo("dateiformat", s8_full.Text, 24) = "RIFF" And Main.waveinfo("dateitype", s8_full.Text, 24) = "WAVE" And (Main.waveinfo("codec", s8_full.Text, 24) = "1" Or Main.waveinfo("codec", s8_full.Text, 24) = "254") Then
                    If Stream8ChannelsLabel.Text = 1 Then
                        If s8_rate.Text = "48000" And s8_res.Text = "24" Then
                            Stream8OkIcon.Visible = True
                            Stream8FailIcon.Visible = False
                            s8_ok_t = 1
                        Else
                            Stream8FailIcon.Visible = True
                        End If
                    Else
                        Stream8FailIcon.Visible = True
                    End If
                Else
                    Stream8FailIcon.Visible = True
                End If
            Else
                s8_ok_t = 1
            End If
            '################################################################################################
            If s1_ok_t = 1 And s2_ok_t = 1 And s3_ok_t = 1 And s4_ok_t = 1 And s5_ok_t = 1 And s6_ok_t = 1 And s7_ok_t = 1 And s8_ok_t = 1 Then
                ' ton_ok becomes 1 only when all eight stream flags are 1, counting empty optional
                ' slots as passed.
                ton_ok = 1
            End If
            ' Final gate for 2Dfilm: the first picture frame and all sound streams must have
            ' passed. For example, a valid picture with one 44100 Hz stream leaves the button
            ' disabled.
            If pic_ok = 1 And ton_ok = 1 Then
                OK_Button.Enabled = True
            End If

        End If

        '=====================================================================================================================================2D4kfilm
        If ModeLabel.Text = "2D4kfilm" Then
            ' 4K film repeats the 2Dfilm flow: probe the first frame against the 4K size list,
            ' then check the eight streams. Stream 1 here allows at most six channels.
            Ton_box.Enabled = True
            '################################################################ pic

            Dim frame As Array
            Dim pic_ok As Integer = 0
            Dim ton_ok As Integer = 0

            frame = Directory.GetFiles(src_l_full.Text)
            info = img.Identify("-format", "%m", frame(0))
            type_l.Text = info
            If info = "BMP" Or info = "TIFF" Or info = "DPX" Then
                l_format_ok.Visible = True
                info = img.Identify("-format", "%wx%h", frame(0))
                res_l.Text = info
                ' The same two 4K sizes as the 4K still modes. The resolution must pass before the
                ' depth is probed at all.
                If info = "3996x2160" Or info = "4096x1716" Then
                    l_res_ok.Visible = True
                    info = img.Identify("-format", "%z", frame(0))
                    dep_l.Text = info & " bit"
                    If info = "24" Or info = "16" Or info = "8" Or info = "12" Or info = "10" Then
                        l_dep_ok.Visible = True
                        pic_ok = 1
                    Else
                        LeftDepthFailIcon.Visible = True
                    End If
                Else
                    l_res_nok.Visible = True
                End If
            Else
                l_format_nok.Visible = True
            End If
            '################################################################ sound
            Dim s1_ok_t As Integer = 0
            ' The stream flags, the name labels and the codec table are rebuilt in this branch
            ' exactly as in 2Dfilm; each branch keeps its own local copies.
            Dim s2_ok_t As Integer = 0
            Dim s3_ok_t As Integer = 0
            Dim s4_ok_t As Integer = 0
            Dim s5_ok_t As Integer = 0
            Dim s6_ok_t As Integer = 0
            Dim s7_ok_t As Integer = 0
            Dim s8_ok_t As Integer = 0
            '################################################################################################ Sound 1
            s1_src.Text = "~" & Strings.Right(Path.GetFileName(s1_full.Text), 11)
            s2_src.Text = "~" & Strings.Right(Path.GetFileName(s2_full.Text), 11)
            s3_src.Text = "~" & Strings.Right(Path.GetFileName(s3_full.Text), 11)
            s4_src.Text = "~" & Strings.Right(Path.GetFileName(s4_full.Text), 11)
            s5_src.Text = "~" & Strings.Right(Path.GetFileName(s5_full.Text), 11)
            s6_src.Text = "~" & Strings.Right(Path.GetFileName(s6_full.Text), 11)
            s7_src.Text = "~" & Strings.Right(Path.GetFileName(s7_full.Text), 11)
            s8_src.Text = "~" & Strings.Right(Path.GetFileName(s8_full.Text), 11)

            Dim codecNames As String() = New String(254) {}
            codecNames(1) = "PCM"
            codecNames(2) = "MS ADPCM"
            codecNames(3) = "IEEE FLOAT"
            codecNames(6) = "ALAW"
            codecNames(7) = "MULAW"
            codecNames(30) = "DOLBY AC2"
            codecNames(50) = "MPEG-1 Layer I, II"
            codecNames(55) = "MPEG-1 Layer III (MP3)"
            codecNames(254) = "PCM E"

            info = Main.waveinfo("codec", s1_full.Text, 24)
            s1_form.Text = codecNames(CInt(info))
            s1_ch.Text = Main.waveinfo("chan", s1_full.Text, 24)
            s1_rate.Text = Main.waveinfo("samplerate", s1_full.Text, 24)
            s1_res.Text = Main.waveinfo("depth", s1_full.Text, 24)
            If Main.waveinfo("dateiformat", s1_full.Text, 24) = "RIFF" And Main.waveinfo("dateitype", s1_full.Text, 24) = "WAVE" And (Main.waveinfo("codec", s1_full.Text, 24) = "1" Or Main.waveinfo("codec", s1_full.Text, 24) = "254") Then
                ' In 4K film, stream 1 passes with 1 to 6 channels, so an 8-channel file that
                ' 2Dfilm would accept fails here.
                If s1_ch.Text > 0 And s1_ch.Text < 7 Then
                    If s1_rate.Text = "48000" And s1_res.Text = "24" Then
                        s1_ok.Visible = True
                        Stream1FailIcon.Visible = False
                        s1_ok_t = 1
                    Else
                        Stream1FailIcon.Visible = True
                    End If
                Else
                    Stream1FailIcon.Visible = True
                End If
            Else
                Stream1FailIcon.Visible = True
            End If
            '################################################################################################ Sound 2
            If Not s2_full.Text = "" Then
                info = Main.waveinfo("codec", s2_full.Text, 24)
                s2_form.Text = codecNames(CInt(info))
                s2_ch.Text = Main.waveinfo("chan", s2_full.Text, 24)
                s2_rate.Text = Main.waveinfo("samplerate", s2_full.Text, 24)
                s2_res.Text = Main.waveinfo("depth", s2_full.Text, 24)
                If Main.waveinfo("dateiformat", s2_full.Text, 24) = "RIFF" And Main.waveinfo("dateitype", s2_full.Text, 24) = "WAVE" And (Main.waveinfo("codec", s2_full.Text, 24) = "1" Or Main.waveinfo("codec", s2_full.Text, 24) = "254") Then
                    If s2_ch.Text = 2 Or s2_ch.Text = 1 Then
                        If s2_rate.Text = "48000" And s2_res.Text = "24" Then
                            s2_ok.Visible = True
                            Stream2FailIcon.Visible = False
                            s2_ok_t = 1
                        Else
                            Stream2FailIcon.Visible = True
                        End If
                    Else
                        Stream2FailIcon.Visible = True
                    End If
                Else
                    Stream2FailIcon.Visible = True
                End If
            Else
                s2_ok_t = 1
            End If
            '################################################################################################ Sound 3
            If Not s3_full.Text = "" Then
                info = Main.waveinfo("codec", s3_full.Text, 24)
                s3_form.Text = codecNames(CInt(info))
                s3_ch.Text = Main.waveinfo("chan", s3_full.Text, 24)
                s3_rate.Text = Main.waveinfo("samplerate", s3_full.Text, 24)
                s3_res.Text = Main.waveinfo("depth", s3_full.Text, 24)
                If Main.waveinfo("dateiformat", s3_full.Text, 24) = "RIFF" And Main.waveinfo("dateitype", s3_full.Text, 24) = "WAVE" And (Main.waveinfo("codec", s3_full.Text, 24) = "1" Or Main.waveinfo("codec", s3_full.Text, 24) = "254") Then
                    If s3_ch.Text = 2 Or s3_ch.Text = 1 Then
                        If s3_rate.Text = "48000" And s3_res.Text = "24" Then
                            s3_ok.Visible = True
                            Stream3FailIcon.Visible = False
                            s3_ok_t = 1
                        Else
                            Stream3FailIcon.Visible = True
                        End If
                    Else
                        Stream3FailIcon.Visible = True
                    End If
                Else
                    Stream3FailIcon.Visible = True
                End If
            Else
                s3_ok_t = 1
            End If
            '################################################################################################ Sound 4
            If Not s4_full.Text = "" Then
                info = Main.waveinfo("codec", s4_full.Text, 24)
                s4_form.Text = codecNames(CInt(info))
                s4_ch.Text = Main.waveinfo("chan", s4_full.Text, 24)
                s4_rate.Text = Main.waveinfo("samplerate", s4_full.Text, 24)
                s4_res.Text = Main.waveinfo("depth", s4_full.Text, 24)
                If Main.waveinfo("dateiformat", s4_full.Text, 24) = "RIFF" And Main.waveinfo("dateitype", s4_full.Text, 24) = "WAVE" And (Main.waveinfo("codec", s4_full.Text, 24) = "1" Or Main.waveinfo("codec", s4_full.Text, 24) = "254") Then
                    If s4_ch.Text = 2 Or s4_ch.Text = 1 Then
                        If s4_rate.Text = "48000" And s4_res.Text = "24" Then
                            s4_ok.Visible = True
                            Stream4FailIcon.Visible = False
                            s4_ok_t = 1
                        Else
                            Stream4FailIcon.Visible = True
                        End If
                    Else
                        Stream4FailIcon.Visible = True
                    End If
                Else
                    Stream4FailIcon.Visible = True
                End If
            Else
                s4_ok_t = 1
            End If
            '################################################################################################ Sound 5
            If Not s5_full.Text = "" Then
                info = Main.waveinfo("codec", s5_full.Text, 24)
                s5_form.Text = codecNames(CInt(info))
                s5_ch.Text = Main.waveinfo("chan", s5_full.Text, 24)
                s5_rate.Text = Main.waveinfo("samplerate", s5_full.Text, 24)
                s5_res.Text = Main.waveinfo("depth", s5_full.Text, 24)
                If Main.waveinfo("dateiformat", s5_full.Text, 24) = "RIFF" And Main.waveinfo("dateitype", s5_full.Text, 24) = "WAVE" And (Main.waveinfo("codec", s5_full.Text, 24) = "1" Or Main.waveinfo("codec", s5_full.Text, 24) = "254") Then
                    If s5_ch.Text = 1 Then
                        If s5_rate.Text = "48000" And s5_res.Text = "24" Then
                            s5_ok.Visible = True
                            Stream5FailIcon.Visible = False
                            s5_ok_t = 1
                        Else
                            Stream5FailIcon.Visible = True
                        End If
                    Else
                        Stream5FailIcon.Visible = True
                    End If
                Else
                    Stream5FailIcon.Visible = True
                End If
            Else
                s5_ok_t = 1
            End If
            '################################################################################################ Sound 6
            If Not s6_full.Text = "" Then
                info = Main.waveinfo("codec", s6_full.Text, 24)
                s6_form.Text = codecNames(CInt(info))
                s6_ch.Text = Main.waveinfo("chan", s6_full.Text, 24)
                s6_rate.Text = Main.waveinfo("samplerate", s6_full.Text, 24)
                s6_res.Text = Main.waveinfo("depth", s6_full.Text, 24)
                If Main.waveinfo("dateiformat", s6_full.Text, 24) = "RIFF" And Main.waveinfo("dateitype", s6_full.Text, 24) = "WAVE" And (Main.waveinfo("codec", s6_full.Text, 24) = "1" Or Main.waveinfo("codec", s6_full.Text, 24) = "254") Then
                    If s6_ch.Text = 1 Then
                        If s6_rate.Text = "48000" And s6_res.Text = "24" Then
                            s6_ok.Visible = True
                            Stream6FailIcon.Visible = False
                            s6_ok_t = 1
                        Else
                            Stream6FailIcon.Visible = True
                        End If
                    Else
                        Stream6FailIcon.Visible = True
                    End If
                Else
                    Stream6FailIcon.Visible = True
                End If
            Else
                s6_ok_t = 1
            End If
            '################################################################################################ Sound 7
            If Not s7_full.Text = "" Then
                info = Main.waveinfo("codec", s7_full.Text, 24)
                s7_form.Text = codecNames(CInt(info))
                Stream7ChannelsLabel.Text = Main.waveinfo("chan", s7_full.Text, 24)
                s7_rate.Text = Main.waveinfo("samplerate", s7_full.Text, 24)
                s7_res.Text = Main.waveinfo("depth", s7_full.Text, 24)
                If Main.waveinfo("dateiformat", s7_full.Text, 24) = "RIFF" And Main.waveinfo("dateitype", s7_full.Text, 24) = "WAVE" And (Main.waveinfo("codec", s7_full.Text, 24) = "1" Or Main.waveinfo("codec", s7_full.Text, 24) = "254") Then
                    If Stream7ChannelsLabel.Text = 1 Then
                        If s7_rate.Text = "48000" And s7_res.Text = "24" Then
                            Stream7OkIcon.Visible = True
                            Stream7FailIcon.Visible = False
                            s7_ok_t = 1
                        Else
                            Stream7FailIcon.Visible = True
                        End If
                    Else
                        Stream7FailIcon.Visible = True
                    End If
                Else
                    Stream7FailIcon.Visible = True
                End If
            Else
                s7_ok_t = 1
            End If
            '################################################################################################ Sound 8
            If Not s8_full.Text = "" Then
                info = Main.waveinfo("codec", s8_full.Text, 24)
                s8_form.Text = codecNames(CInt(info))
                Stream8ChannelsLabel.Text = Main.waveinfo("chan", s8_full.Text, 24)
                s8_rate.Text = Main.waveinfo("samplerate", s8_full.Text, 24)
                s8_res.Text = Main.waveinfo("depth", s8_full.Text, 24)
                If Main.waveinfo("dateiformat", s8_full.Text, 24) = "RIFF" And Main.waveinfo("dateitype", s8_full.Text, 24) = "WAVE" And (Main.waveinfo("codec", s8_full.Text, 24) = "1" Or Main.waveinfo("codec", s8_full.Text, 24) = "254") Then
                    If Stream8ChannelsLabel.Text = 1 Then
                        If s8_rate.Text = "48000" And s8_res.Text = "24" Then
                            Stream8OkIcon.Visible = True
                            Stream8FailIcon.Visible = False
                            s8_ok_t = 1
                        Else
                            Stream8FailIcon.Visible = True
                        End If
                    Else
                        Stream8FailIcon.Visible = True
                    End If
                Else
                    Stream8FailIcon.Visible = True
                End If
            Else
                s8_ok_t = 1
            End If
            '################################################################################################
            If s1_ok_t = 1 And s2_ok_t = 1 And s3_ok_t = 1 And s4_ok_t = 1 And s5_ok_t = 1 And s6_ok_t = 1 And s7_ok_t = 1 And s8_ok_t = 1 Then
                ' As in 2Dfilm, every stream flag must be 1, counting skipped empty slots, before
                ' the picture result is consulted.
                ton_ok = 1
            End If
            If pic_ok = 1 And ton_ok = 1 Then
                OK_Button.Enabled = True
            End If
        End If

        '=====================================================================================================================================3D
        If ModeLabel.Text = "3Dfilm" Then
            '################################################################ box stuff
            Ton_box.Enabled = True
            ' 3D film enables both the sound box and the right-eye box and checks the first frame
            ' of each eye's directory.
            Rechts_box.Enabled = True
            '################################################################ pic
            Dim frame As Array
            Dim pic_ok As Integer = 0
            Dim ton_ok As Integer = 0

            ' As in the other film modes, this reads the first name returned for the left
            ' directory, and an empty directory throws at frame(0).
            frame = Directory.GetFiles(src_l_full.Text)

            info = img.Identify("-format", "%m", frame(0))
            type_l.Text = info
            If info = "BMP" Or info = "TIFF" Or info = "DPX" Then
                l_format_ok.Visible = True
                info = img.Identify("-format", "%wx%h", frame(0))
                res_l.Text = info
                If info = "1920x1080" Or info = "2048x1080" Or info = "1998x1080" Or info = "2048x858" Then
                    l_res_ok.Visible = True
                    info = img.Identify("-format", "%z", frame(0))
                    dep_l.Text = info & " bit"
                    If info = "24" Or info = "16" Or info = "8" Or info = "12" Or info = "10" Then
                        l_dep_ok.Visible = True
                        ' The right-eye checks are nested inside the left depth pass and reuse the
                        ' local frame variable. The right directory is probed only once the left
                        ' frame has passed all three checks.
                        frame = Directory.GetFiles(src_r_full.Text)
                        info = img.Identify("-format", "%m", frame(0))
                        type_r.Text = info
                        If info = "BMP" Or info = "TIFF" Or info = "DPX" Then
                            r_format_ok.Visible = True
                            info = img.Identify("-format", "%wx%h", frame(0))
                            res_r.Text = info
                            ' The right frame must match the left resolution text exactly rather
                            ' than a fixed list; the left size has already been checked against
                            ' the 2K list.
                            If info = res_l.Text Then
                                r_res_ok.Visible = True
                                info = img.Identify("-format", "%z", frame(0))
                                dep_r.Text = info & " bit"
                                ' Both sides carry the " bit" suffix, so the depths are compared
                                ' like for like. For example, "10 bit" against "10 bit" sets
                                ' pic_ok, while "10 bit" against "12 bit" does not. A right-eye
                                ' failure leaves every right-side icon hidden, because only ok
                                ' icons are set here.
                                If info & " bit" = dep_l.Text Then
                                    r_dep_ok.Visible = True
                                    pic_ok = 1
                                End If
                            End If
                        End If
                    Else
                        ' Shown only for a left depth outside the accepted list; in that case the
                        ' right eye is not probed and its labels keep earlier text.
                        LeftDepthFailIcon.Visible = True
                    End If
                Else
                    l_res_nok.Visible = True
                End If
            Else
                l_format_nok.Visible = True
            End If
            '################################################################ sound
            Dim s1_ok_t As Integer = 0
            Dim s2_ok_t As Integer = 0
            Dim s3_ok_t As Integer = 0
            Dim s4_ok_t As Integer = 0
            Dim s5_ok_t As Integer = 0
            Dim s6_ok_t As Integer = 0
            Dim s7_ok_t As Integer = 0
            Dim s8_ok_t As Integer = 0
            '################################################################################################ Sound 1
            s1_src.Text = "~" & Strings.Right(Path.GetFileName(s1_full.Text), 11)
            s2_src.Text = "~" & Strings.Right(Path.GetFileName(s2_full.Text), 11)
            s3_src.Text = "~" & Strings.Right(Path.GetFileName(s3_full.Text), 11)
            s4_src.Text = "~" & Strings.Right(Path.GetFileName(s4_full.Text), 11)
            s5_src.Text = "~" & Strings.Right(Path.GetFileName(s5_full.Text), 11)
            s6_src.Text = "~" & Strings.Right(Path.GetFileName(s6_full.Text), 11)
            s7_src.Text = "~" & Strings.Right(Path.GetFileName(s7_full.Text), 11)
            s8_src.Text = "~" & Strings.Right(Path.GetFileName(s8_full.Text), 11)

            Dim codecNames As String() = New String(254) {}
            codecNames(1) = "PCM"
            codecNames(2) = "MS ADPCM"
            codecNames(3) = "IEEE FLOAT"
            codecNames(6) = "ALAW"
            codecNames(7) = "MULAW"
            codecNames(30) = "DOLBY AC2"
            codecNames(50) = "MPEG-1 Layer I, II"
            codecNames(55) = "MPEG-1 Layer III (MP3)"
            codecNames(254) = "PCM E"

            info = Main.waveinfo("codec", s1_full.Text, 24)
            s1_form.Text = codecNames(CInt(info))
            s1_ch.Text = Main.waveinfo("chan", s1_full.Text, 24)
            s1_rate.Text = Main.waveinfo("samplerate", s1_full.Text, 24)
            s1_res.Text = Main.waveinfo("depth", s1_full.Text, 24)
            If Main.waveinfo("dateiformat", s1_full.Text, 24) = "RIFF" And Main.waveinfo("dateitype", s1_full.Text, 24) = "WAVE" And (Main.waveinfo("codec", s1_full.Text, 24) = "1" Or Main.waveinfo("codec", s1_full.Text, 24) = "254") Then
                ' Stream 1 in 3D film uses the same 1 to 6 channel range as the 4K film mode.
                If s1_ch.Text > 0 And s1_ch.Text < 7 Then
                    If s1_rate.Text = "48000" And s1_res.Text = "24" Then
                        s1_ok.Visible = True
                        Stream1FailIcon.Visible = False
                        s1_ok_t = 1
                    Else
                        Stream1FailIcon.Visible = True
                    End If
                Else
                    Stream1FailIcon.Visible = True
                End If
            Else
                Stream1FailIcon.Visible = True
            End If
            '################################################################################################ Sound 2
            If Not s2_full.Text = "" Then
                info = Main.waveinfo("codec", s2_full.Text, 24)
                s2_form.Text = codecNames(CInt(info))
                s2_ch.Text = Main.waveinfo("chan", s2_full.Text, 24)
                s2_rate.Text = Main.waveinfo("samplerate", s2_full.Text, 24)
                s2_res.Text = Main.waveinfo("depth", s2_full.Text, 24)
                If Main.waveinfo("dateiformat", s2_full.Text, 24) = "RIFF" And Main.waveinfo("dateitype", s2_full.Text, 24) = "WAVE" And (Main.waveinfo("codec", s2_full.Text, 24) = "1" Or Main.waveinfo("codec", s2_full.Text, 24) = "254") Then
                    If s2_ch.Text = 2 Or s2_ch.Text = 1 Then
                        If s2_rate.Text = "48000" And s2_res.Text = "24" Then
                            s2_ok.Visible = True
                            Stream2FailIcon.Visible = False
                            s2_ok_t = 1
                        Else
                            Stream2FailIcon.Visible = True
                        End If
                    Else
                        Stream2FailIcon.Visible = True
                    End If
                Else
                    Stream2FailIcon.Visible = True
                End If
            Else
                s2_ok_t = 1
            End If
            '################################################################################################ Sound 3
            If Not s3_full.Text = "" Then
                info = Main.waveinfo("codec", s3_full.Text, 24)
                s3_form.Text = codecNames(CInt(info))
                s3_ch.Text = Main.waveinfo("chan", s3_full.Text, 24)
                s3_rate.Text = Main.waveinfo("samplerate", s3_full.Text, 24)
                s3_res.Text = Main.waveinfo("depth", s3_full.Text, 24)
                If Main.waveinfo("dateiformat", s3_full.Text, 24) = "RIFF" And Main.waveinfo("dateitype", s3_full.Text, 24) = "WAVE" And (Main.waveinfo("codec", s3_full.Text, 24) = "1" Or Main.waveinfo("codec", s3_full.Text, 24) = "254") Then
                    If s3_ch.Text = 2 Or s3_ch.Text = 1 Then
                        If s3_rate.Text = "48000" And s3_res.Text = "24" Then
                            s3_ok.Visible = True
                            Stream3FailIcon.Visible = False
                            s3_ok_t = 1
                        Else
                            Stream3FailIcon.Visible = True
                        End If
                    Else
                        Stream3FailIcon.Visible = True
                    End If
                Else
                    Stream3FailIcon.Visible = True
                End If
            Else
                s3_ok_t = 1
            End If
            '################################################################################################ Sound 4
            If Not s4_full.Text = "" Then
                info = Main.waveinfo("codec", s4_full.Text, 24)
                s4_form.Text = codecNames(CInt(info))
                s4_ch.Text = Main.waveinfo("chan", s4_full.Text, 24)
                s4_rate.Text = Main.waveinfo("samplerate", s4_full.Text, 24)
                s4_res.Text = Main.waveinfo("depth", s4_full.Text, 24)
                If Main.waveinfo("dateiformat", s4_full.Text, 24) = "RIFF" And Main.waveinfo("dateitype", s4_full.Text, 24) = "WAVE" And (Main.waveinfo("codec", s4_full.Text, 24) = "1" Or Main.waveinfo("codec", s4_full.Text, 24) = "254") Then
                    If s4_ch.Text = 2 Or s4_ch.Text = 1 Then
                        If s4_rate.Text = "48000" And s4_res.Text = "24" Then
                            s4_ok.Visible = True
                            Stream4FailIcon.Visible = False
                            s4_ok_t = 1
                        Else
                            Stream4FailIcon.Visible = True
                        End If
                    Else
                        Stream4FailIcon.Visible = True
                    End If
                Else
                    Stream4FailIcon.Visible = True
                End If
            Else
                s4_ok_t = 1
            End If
            '################################################################################################ Sound 5
            If Not s5_full.Text = "" Then
                info = Main.waveinfo("codec", s5_full.Text, 24)
                s5_form.Text = codecNames(CInt(info))
                s5_ch.Text = Main.waveinfo("chan", s5_full.Text, 24)
                s5_rate.Text = Main.waveinfo("samplerate", s5_full.Text, 24)
                s5_res.Text = Main.waveinfo("depth", s5_full.Text, 24)
                If Main.waveinfo("dateiformat", s5_full.Text, 24) = "RIFF" And Main.waveinfo("dateitype", s5_full.Text, 24) = "WAVE" And (Main.waveinfo("codec", s5_full.Text, 24) = "1" Or Main.waveinfo("codec", s5_full.Text, 24) = "254") Then
                    If s5_ch.Text = 1 Then
                        If s5_rate.Text = "48000" And s5_res.Text = "24" Then
                            s5_ok.Visible = True
                            Stream5FailIcon.Visible = False
                            s5_ok_t = 1
                        Else
                            Stream5FailIcon.Visible = True
                        End If
                    Else
                        Stream5FailIcon.Visible = True
                    End If
                Else
                    Stream5FailIcon.Visible = True
                End If
            Else
                s5_ok_t = 1
            End If
            '################################################################################################ Sound 6
            If Not s6_full.Text = "" Then
                info = Main.waveinfo("codec", s6_full.Text, 24)
                s6_form.Text = codecNames(CInt(info))
                s6_ch.Text = Main.waveinfo("chan", s6_full.Text, 24)
                s6_rate.Text = Main.waveinfo("samplerate", s6_full.Text, 24)
                s6_res.Text = Main.waveinfo("depth", s6_full.Text, 24)
                If Main.waveinfo("dateiformat", s6_full.Text, 24) = "RIFF" And Main.waveinfo("dateitype", s6_full.Text, 24) = "WAVE" And (Main.waveinfo("codec", s6_full.Text, 24) = "1" Or Main.waveinfo("codec", s6_full.Text, 24) = "254") Then
                    If s6_ch.Text = 1 Then
                        If s6_rate.Text = "48000" And s6_res.Text = "24" Then
                            s6_ok.Visible = True
                            Stream6FailIcon.Visible = False
                            s6_ok_t = 1
                        Else
                            Stream6FailIcon.Visible = True
                        End If
                    Else
                        Stream6FailIcon.Visible = True
                    End If
                Else
                    Stream6FailIcon.Visible = True
                End If
            Else
                s6_ok_t = 1
            End If
            '################################################################################################ Sound 7
            If Not s7_full.Text = "" Then
                info = Main.waveinfo("codec", s7_full.Text, 24)
                s7_form.Text = codecNames(CInt(info))
                Stream7ChannelsLabel.Text = Main.waveinfo("chan", s7_full.Text, 24)
                s7_rate.Text = Main.waveinfo("samplerate", s7_full.Text, 24)
                s7_res.Text = Main.waveinfo("depth", s7_full.Text, 24)
                If Main.waveinfo("dateiformat", s7_full.Text, 24) = "RIFF" And Main.waveinfo("dateitype", s7_full.Text, 24) = "WAVE" And (Main.waveinfo("codec", s7_full.Text, 24) = "1" Or Main.waveinfo("codec", s7_full.Text, 24) = "254") Then
                    If Stream7ChannelsLabel.Text = 1 Then
                        If s7_rate.Text = "48000" And s7_res.Text = "24" Then
                            Stream7OkIcon.Visible = True
                            Stream7FailIcon.Visible = False
                            s7_ok_t = 1
                        Else
                            Stream7FailIcon.Visible = True
                        End If
                    Else
                        Stream7FailIcon.Visible = True
                    End If
                Else
                    Stream7FailIcon.Visible = True
                End If
            Else
                s7_ok_t = 1
            End If
            '################################################################################################ Sound 8
            If Not s8_full.Text = "" Then
                info = Main.waveinfo("codec", s8_full.Text, 24)
                s8_form.Text = codecNames(CInt(info))
                Stream8ChannelsLabel.Text = Main.waveinfo("chan", s8_full.Text, 24)
                s8_rate.Text = Main.waveinfo("samplerate", s8_full.Text, 24)
                s8_res.Text = Main.waveinfo("depth", s8_full.Text, 24)
                If Main.waveinfo("dateiformat", s8_full.Text, 24) = "RIFF" And Main.waveinfo("dateitype", s8_full.Text, 24) = "WAVE" And (Main.waveinfo("codec", s8_full.Text, 24) = "1" Or Main.waveinfo("codec", s8_full.Text, 24) = "254") Then
                    If Stream8ChannelsLabel.Text = 1 Then
                        If s8_rate.Text = "48000" And s8_res.Text = "24" Then
                            Stream8OkIcon.Visible = True
                            Stream8FailIcon.Visible = False
                            s8_ok_t = 1
                        Else
                            Stream8FailIcon.Visible = True
                        End If
                    Else
                        Stream8FailIcon.Visible = True
                    End If
                Else
                    Stream8FailIcon.Visible = True
                End If
            Else
                s8_ok_t = 1
            End If
            '################################################################################################
            If s1_ok_t = 1 And s2_ok_t = 1 And s3_ok_t = 1 And s4_ok_t = 1 And s5_ok_t = 1 And s6_ok_t = 1 And s7_ok_t = 1 And s8_ok_t = 1 Then
                ton_ok = 1
            End If
            If pic_ok = 1 And ton_ok = 1 Then
                OK_Button.Enabled = True
            End If
        End If

        '=================================================================================================================================== mpeg2
        If ModeLabel.Text = "mpeg2" Then
            ' mpeg2 treats src_l_full as a single file and checks only its opening bytes; no
            ' resolution or depth is measured for it.
            Ton_box.Enabled = True
            Dim pic_ok As Integer = 0
            Dim ton_ok As Integer = 0
            Dim Rstream As FileStream
            Dim Rreader As BinaryReader
            ' The file is opened read-only and must already exist (FileMode.Open). A missing path
            ' throws FileNotFoundException before any icon is set.
            Rstream = New FileStream(src_l_full.Text, FileMode.Open, FileAccess.Read)
            Rreader = New BinaryReader(Rstream)
            ' The stream was just opened and already sits at offset 0, so this seek only makes the
            ' starting point explicit.
            Rreader.BaseStream.Seek(0, SeekOrigin.Begin)
            ' Checks for the MPEG start-code prefix 00 00 01. VB's And evaluates all three
            ' ReadByte calls in order, so bytes 0, 1 and 2 are always read. For example, a file
            ' starting 00 00 01 BA passes. A file shorter than three bytes makes ReadByte throw
            ' EndOfStreamException.
            If Rreader.ReadByte() = 0 And Rreader.ReadByte() = 0 And Rreader.ReadByte() = 1 Then
                type_l.Text = "MPEG PES"
                l_format_ok.Visible = True
                pic_ok = 1
            Else
                ' Anything without the prefix leaves pic_ok at 0, so OK_Button cannot be enabled
                ' whatever the sound results are.
                type_l.Text = "unkown"
                l_format_nok.Visible = True
            End If
            ' Closing the BinaryReader also closes the FileStream beneath it, so this single call
            ' releases the file.
            Rreader.Close()
            '################################################################ sound
            '################################################################ sound
            Dim s1_ok_t As Integer = 0
            Dim s2_ok_t As Integer = 0
            Dim s3_ok_t As Integer = 0
            Dim s4_ok_t As Integer = 0
            Dim s5_ok_t As Integer = 0
            Dim s6_ok_t As Integer = 0
            Dim s7_ok_t As Integer = 0
            Dim s8_ok_t As Integer = 0
            '################################################################################################ Sound 1
            s1_src.Text = "~" & Strings.Right(Path.GetFileName(s1_full.Text), 11)
            s2_src.Text = "~" & Strings.Right(Path.GetFileName(s2_full.Text), 11)
            s3_src.Text = "~" & Strings.Right(Path.GetFileName(s3_full.Text), 11)
            s4_src.Text = "~" & Strings.Right(Path.GetFileName(s4_full.Text), 11)
            s5_src.Text = "~" & Strings.Right(Path.GetFileName(s5_full.Text), 11)
            s6_src.Text = "~" & Strings.Right(Path.GetFileName(s6_full.Text), 11)
            s7_src.Text = "~" & Strings.Right(Path.GetFileName(s7_full.Text), 11)
            s8_src.Text = "~" & Strings.Right(Path.GetFileName(s8_full.Text), 11)

            Dim codecNames As String() = New String(254) {}
            codecNames(1) = "PCM"
            codecNames(2) = "MS ADPCM"
            codecNames(3) = "IEEE FLOAT"
            codecNames(6) = "ALAW"
            codecNames(7) = "MULAW"
            codecNames(30) = "DOLBY AC2"
            codecNames(50) = "MPEG-1 Layer I, II"
            codecNames(55) = "MPEG-1 Layer III (MP3)"
            codecNames(254) = "PCM E"

            info = Main.waveinfo("codec", s1_full.Text, 24)
            s1_form.Text = codecNames(CInt(info))
            s1_ch.Text = Main.waveinfo("chan", s1_full.Text, 24)
            s1_rate.Text = Main.waveinfo("samplerate", s1_full.Text, 24)
            s1_res.Text = Main.waveinfo("depth", s1_full.Text, 24)
            If Main.waveinfo("dateiformat", s1_full.Text, 24) = "RIFF" And Main.waveinfo("dateitype", s1_full.Text, 24) = "WAVE" And (Main.waveinfo("codec", s1_full.Text, 24) = "1" Or Main.waveinfo("codec", s1_full.Text, 24) = "254") Then
                ' Stream 1 in mpeg2 also allows 1 to 6 channels, like the 4K and 3D film modes;
                ' only 2Dfilm allows up to 8.
                If s1_ch.Text > 0 And s1_ch.Text < 7 Then
                    If s1_rate.Text = "48000" And s1_res.Text = "24" Then
                        s1_ok.Visible = True
                        Stream1FailIcon.Visible = False
                        s1_ok_t = 1
                    Else
                        Stream1FailIcon.Visible = True
                    End If
                Else
                    Stream1FailIcon.Visible = True
                End If
            Else
                Stream1FailIcon.Visible = True
            End If
            '################################################################################################ Sound 2
            If Not s2_full.Text = "" Then
                info = Main.waveinfo("codec", s2_full.Text, 24)
                s2_form.Text = codecNames(CInt(info))
                s2_ch.Text = Main.waveinfo("chan", s2_full.Text, 24)
                s2_rate.Text = Main.waveinfo("samplerate", s2_full.Text, 24)
                s2_res.Text = Main.waveinfo("depth", s2_full.Text, 24)
                If Main.waveinfo("dateiformat", s2_full.Text, 24) = "RIFF" And Main.waveinfo("dateitype", s2_full.Text, 24) = "WAVE" And (Main.waveinfo("codec", s2_full.Text, 24) = "1" Or Main.waveinfo("codec", s2_full.Text, 24) = "254") Then
                    If s2_ch.Text = 2 Or s2_ch.Text = 1 Then
                        If s2_rate.Text = "48000" And s2_res.Text = "24" Then
                            s2_ok.Visible = True
                            Stream2FailIcon.Visible = False
                            s2_ok_t = 1
                        Else
                            Stream2FailIcon.Visible = True
                        End If
                    Else
                        Stream2FailIcon.Visible = True
                    End If
                Else
                    Stream2FailIcon.Visible = True
                End If
            Else
                ' An empty stream 2 path passes here just as in the film modes. Only stream 1 has
                ' no empty-path exemption and is always inspected.
                s2_ok_t = 1
            End If
            '################################################################################################ Sound 3
            If Not s3_full.Text = "" Then
                info = Main.waveinfo("codec", s3_full.Text, 24)
                s3_form.Text = codecNames(CInt(info))
                s3_ch.Text = Main.waveinfo("chan", s3_full.Text, 24)
                s3_rate.Text = Main.waveinfo("samplerate", s3_full.Text, 24)
                s3_res.Text = Main.waveinfo("depth", s3_full.Text, 24)
                If Main.waveinfo("dateiformat", s3_full.Text, 24) = "RIFF" And Main.waveinfo("dateitype", s3_full.Text, 24) = "WAVE" And (Main.waveinfo("codec", s3_full.Text, 24) = "1" Or Main.waveinfo("codec", s3_full.Text, 24) = "254") Then
                    If s3_ch.Text = 2 Or s3_ch.Text = 1 Then
                        If s3_rate.Text = "48000" And s3_res.Text = "24" Then
                            s3_ok.Visible = True
                            Stream3FailIcon.Visible = False
                            s3_ok_t = 1
                        Else
                            Stream3FailIcon.Visible = True
                        End If
                    Else
                        Stream3FailIcon.Visible = True
                    End If
                Else
                    Stream3FailIcon.Visible = True
                End If
            Else
                s3_ok_t = 1
            End If
            '################################################################################################ Sound 4
            If Not s4_full.Text = "" Then
                info = Main.waveinfo("codec", s4_full.Text, 24)
                s4_form.Text = codecNames(CInt(info))
                s4_ch.Text = Main.waveinfo("chan", s4_full.Text, 24)
                s4_rate.Text = Main.waveinfo("samplerate", s4_full.Text, 24)
                s4_res.Text = Main.waveinfo("depth", s4_full.Text, 24)
                If Main.waveinfo("dateiformat", s4_full.Text, 24) = "RIFF" And Main.waveinfo("dateitype", s4_full.Text, 24) = "WAVE" And (Main.waveinfo("codec", s4_full.Text, 24) = "1" Or Main.waveinfo("codec", s4_full.Text, 24) = "254") Then
                    If s4_ch.Text = 2 Or s4_ch.Text = 1 Then
                        If s4_rate.Text = "48000" And s4_res.Text = "24" Then
                            s4_ok.Visible = True
                            Stream4FailIcon.Visible = False
                            s4_ok_t = 1
                        Else
                            Stream4FailIcon.Visible = True
                        End If
                    Else
                        Stream4FailIcon.Visible = True
                    End If
                Else
                    Stream4FailIcon.Visible = True
                End If
            Else
                s4_ok_t = 1
            End If
            '################################################################################################ Sound 5
            If Not s5_full.Text = "" Then
                info = Main.waveinfo("codec", s5_full.Text, 24)
                s5_form.Text = codecNames(CInt(info))
                s5_ch.Text = Main.waveinfo("chan", s5_full.Text, 24)
                s5_rate.Text = Main.waveinfo("samplerate", s5_full.Text, 24)
                s5_res.Text = Main.waveinfo("depth", s5_full.Text, 24)
                If Main.waveinfo("dateiformat", s5_full.Text, 24) = "RIFF" And Main.waveinfo("dateitype", s5_full.Text, 24) = "WAVE" And (Main.waveinfo("codec", s5_full.Text, 24) = "1" Or Main.waveinfo("codec", s5_full.Text, 24) = "254") Then
                    If s5_ch.Text = 1 Then
                        If s5_rate.Text = "48000" And s5_res.Text = "24" Then
                            s5_ok.Visible = True
                            Stream5FailIcon.Visible = False
                            s5_ok_t = 1
                        Else
                            Stream5FailIcon.Visible = True
                        End If
                    Else
                        Stream5FailIcon.Visible = True
                    End If
                Else
                    Stream5FailIcon.Visible = True
                End If
            Else
                s5_ok_t = 1
            End If
            '################################################################################################ Sound 6
            If Not s6_full.Text = "" Then
                info = Main.waveinfo("codec", s6_full.Text, 24)
                s6_form.Text = codecNames(CInt(info))
                s6_ch.Text = Main.waveinfo("chan", s6_full.Text, 24)
                s6_rate.Text = Main.waveinfo("samplerate", s6_full.Text, 24)
                s6_res.Text = Main.waveinfo("depth", s6_full.Text, 24)
                If Main.waveinfo("dateiformat", s6_full.Text, 24) = "RIFF" And Main.waveinfo("dateitype", s6_full.Text, 24) = "WAVE" And (Main.waveinfo("codec", s6_full.Text, 24) = "1" Or Main.waveinfo("codec", s6_full.Text, 24) = "254") Then
                    If s6_ch.Text = 1 Then
                        If s6_rate.Text = "48000" And s6_res.Text = "24" Then
                            s6_ok.Visible = True
                            Stream6FailIcon.Visible = False
                            s6_ok_t = 1
                        Else
                            Stream6FailIcon.Visible = True
                        End If
                    Else
                        Stream6FailIcon.Visible = True
                    End If
                Else
                    Stream6FailIcon.Visible = True
                End If
            Else
                s6_ok_t = 1
            End If
            '################################################################################################ Sound 7
            If Not s7_full.Text = "" Then
                info = Main.waveinfo("codec", s7_full.Text, 24)
                s7_form.Text = codecNames(CInt(info))
                Stream7ChannelsLabel.Text = Main.waveinfo("chan", s7_full.Text, 24)
                s7_rate.Text = Main.waveinfo("samplerate", s7_full.Text, 24)
                s7_res.Text = Main.waveinfo("depth", s7_full.Text, 24)
                If Main.waveinfo("dateiformat", s7_full.Text, 24) = "RIFF" And Main.waveinfo("dateitype", s7_full.Text, 24) = "WAVE" And (Main.waveinfo("codec", s7_full.Text, 24) = "1" Or Main.waveinfo("codec", s7_full.Text, 24) = "254") Then
                    If Stream7ChannelsLabel.Text = 1 Then
                        If s7_rate.Text = "48000" And s7_res.Text = "24" Then
                            Stream7OkIcon.Visible = True
                            Stream7FailIcon.Visible = False
                            s7_ok_t = 1
                        Else
                            Stream7FailIcon.Visible = True
                        End If
                    Else
                        Stream7FailIcon.Visible = True
                    End If
                Else
                    Stream7FailIcon.Visible = True
                End If
            Else
                s7_ok_t = 1
            End If
            '################################################################################################ Sound 8
            If Not s8_full.Text = "" Then
                info = Main.waveinfo("codec", s8_full.Text, 24)
                s8_form.Text = codecNames(CInt(info))
                Stream8ChannelsLabel.Text = Main.waveinfo("chan", s8_full.Text, 24)
                s8_rate.Text = Main.waveinfo("samplerate", s8_full.Text, 24)
                s8_res.Text = Main.waveinfo("depth", s8_full.Text, 24)
                If Main.waveinfo("dateiformat", s8_full.Text, 24) = "RIFF" And Main.waveinfo("dateitype", s8_full.Text, 24) = "WAVE" And (Main.waveinfo("codec", s8_full.Text, 24) = "1" Or Main.waveinfo("codec", s8_full.Text, 24) = "254") Then
                    If Stream8ChannelsLabel.Text = 1 Then
                        If s8_rate.Text = "48000" And s8_res.Text = "24" Then
                            Stream8OkIcon.Visible = True
                            Stream8FailIcon.Visible = False
                            s8_ok_t = 1
                        Else
                            Stream8FailIcon.Visible = True
                        End If
                    Else
                        Stream8FailIcon.Visible = True
                    End If
                Else
                    Stream8FailIcon.Visible = True
                End If
            Else
                s8_ok_t = 1
            End If
            '################################################################################################
            If s1_ok_t = 1 And s2_ok_t = 1 And s3_ok_t = 1 And s4_ok_t = 1 And s5_ok_t = 1 And s6_ok_t = 1 And s7_ok_t = 1 And s8_ok_t = 1 Then
                ton_ok = 1
            End If
            ' In mpeg2, pic_ok reflects only the start-code test, so a file with the right opening
            ' bytes plus passing streams is enough to enable OK_Button.
            If pic_ok = 1 And ton_ok = 1 Then
                OK_Button.Enabled = True
            End If
        End If

    End Sub
End Class
