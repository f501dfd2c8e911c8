' Builds a DCP from MXF picture and sound files chosen per reel in this form, which has up to nine
' reels. The browse handlers fill the path fields and remember the last used folders in Main. On
' start, the form checks that the output folder is writable, that the active reels run without
' gaps and that each active reel has both files. It then copies the MXF files, subtitle XML and
' referenced fonts into a DCP subfolder and calls Main.mkasset for 2D or 3D. The load handler may
' close the form if the signing checks fail, and it enables subtitle and extra-reel controls
' depending on Main's feature flags.
Imports System.IO

Partial Public Class dcpwrapping
    Inherits System.Windows.Forms.Form

    '###########################################################################################################################################
    '
    ' Ordnerauswahlfenster
    '
    '###########################################################################################################################################

    Sub ordnerauswahl(ByVal dst As Object, Optional ByVal newdir As Object = 0)
        ' Shows a folder picker and writes the chosen path into dst.Text. newdir 0 starts in
        ' Main.lastinputpath and hides the new-folder button; newdir 1 starts in
        ' Main.lastoutputpath and offers one. The matching last path in Main is updated only when
        ' the user confirms with OK, so cancelling leaves both dst and Main unchanged. dst is
        ' late-bound and needs only a Text property.
        Dim FolderBrowserDialog As New FolderBrowserDialog
        With FolderBrowserDialog
            Select Case newdir
                Case 0
                    .SelectedPath = Main.lastinputpath
                Case 1
                    .SelectedPath = Main.lastoutputpath
            End Select
            ' The new-folder button is offered only for output folders (newdir 1), since input
            ' folders must already hold the source material.
            If newdir = 1 Then
                .ShowNewFolderButton = True
            Else
                .ShowNewFolderButton = False
            End If
            .Description = "Ordner auswählen"
            ' Any result other than OK, such as a cancel or a closed dialog, leaves the field and
            ' the remembered paths as they are.
            If .ShowDialog() = DialogResult.OK Then
                dst.Text = .SelectedPath
                Select Case newdir
                    Case 0
                        Main.lastinputpath = .SelectedPath
                    Case 1
                        Main.lastoutputpath = .SelectedPath

                End Select
            End If

        End With
    End Sub

    '###########################################################################################################################################
    '
    ' DCP-erstellen Funktionen
    '
    '###########################################################################################################################################
    '
    ' Datei auswahl
    '
    '###########################################################################################################################################

    Sub dateiauswahlmxf(ByVal dst As Object)
        ' Lets the user pick one .mxf file and writes its full path into dst.Text. The dialog
        ' opens in Main.lastinputpath, and the chosen file's folder becomes the new lastinputpath,
        ' so the next picker of either kind starts there. Any exception shows its stack trace, and
        ' the Finally block then adds a general error notice.
        Dim showerror As Boolean
        Dim OpenFileDialog As New OpenFileDialog
        Try
            With OpenFileDialog
                .AddExtension = True
                .Multiselect = False
                .InitialDirectory = Main.lastinputpath
                .Filter = "MXF files (*.mxf)|*.mxf"
                Dim rs As Windows.Forms.DialogResult
                rs = .ShowDialog()
                If rs = DialogResult.OK Then
                    If .CheckFileExists And .CheckPathExists Then
                        ' Storing the file's folder rather than the file itself makes the next
                        ' dialog open in the directory the user was working in.
                        Main.lastinputpath = IO.Path.GetDirectoryName(.FileName)
                        dst.Text = .FileName
                    End If
                End If
            End With
        Catch ex As AccessViolationException
            MsgBox(ex.StackTrace.ToString)
            showerror = True
        Catch ex As Exception
            MsgBox(ex.StackTrace.ToString)
            showerror = True

        Finally
            ' The flag is set only in the Catch branches, so a normal run or a cancelled dialog
            ' shows no notice.
            If showerror Then MsgBox("Program executed with some errors!!!")

        End Try
    End Sub

    ''' <summary>
    ''' Works the same way as dateiauswahlmxf, sharing Main.lastinputpath with it, but filters for
    ''' subtitle .xml files.
    ''' </summary>
    Sub dateiauswahlxml(ByVal dst As Object)
        Dim showerror As Boolean
        Dim OpenFileDialog As New OpenFileDialog
        Try
            With OpenFileDialog
                .AddExtension = True
                .Multiselect = False
                .InitialDirectory = Main.lastinputpath
                .Filter = "DCI Subtitel files (*.xml)|*.xml"
                Dim rs As Windows.Forms.DialogResult
                rs = .ShowDialog()
                If rs = DialogResult.OK Then
                    If .CheckFileExists And .CheckPathExists Then
                        Main.lastinputpath = IO.Path.GetDirectoryName(.FileName)
                        dst.Text = .FileName
                    End If
                End If
            End With
        Catch ex As AccessViolationException
            MsgBox(ex.StackTrace.ToString)
            showerror = True
        Catch ex As Exception
            MsgBox(ex.StackTrace.ToString)
            showerror = True

        Finally
            If showerror Then MsgBox("Program executed with some errors!!!")

        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Fills the reel 1 picture field, which cmd_start_Click requires to name an existing file.
        dateiauswahlmxf(pic_src)
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' Picks the output folder, so the dialog starts at and updates Main.lastoutputpath and
        ' offers a new-folder button.
        ordnerauswahl(dcp_dst, "1")
    End Sub

    Private Sub cmd_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_cancel.Click
        Me.Close()
    End Sub

    Private Sub film_name_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles film_name.TextChanged
        ' Each edit replaces the title with the result of Main.SonderzeichenEntfernen, so the
        ' value read in cmd_start_Click has already passed this filter, including the "A Film"
        ' default set there.
        film_name.Text = Main.SonderzeichenEntfernen(film_name.Text)
    End Sub

    Private Sub film_bem_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Applies the same Main.SonderzeichenEntfernen filter to the remark field.
        film_bem.Text = Main.SonderzeichenEntfernen(film_bem.Text)
    End Sub

    Private Sub film_erst_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles film_erst.TextChanged
        ' Applies the same filter to the creator field, so its "none" default set in
        ' cmd_start_Click also passes through it.
        film_erst.Text = Main.SonderzeichenEntfernen(film_erst.Text)
    End Sub


    Private Sub cmd_start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_start.Click
        ' From here on, a failing statement is skipped and execution goes on with the next one.
        ' Err keeps the error, which is why Err.Clear runs before the wrapping steps and
        ' Err.Number is tested at the end.
        On Error Resume Next
        Dim check As String = "ok"
        Dim msgtext As String
        ' Arrays are sized 0 to 9 but only indexes 1 to 9 are used, one slot per reel number.
        Dim pic_times(9) As String, snd_times(9) As String
        Dim ton_src_org As String, pic_src_org As String, sub_src_org As String
        Dim reel_aktiv(9) As Boolean
        ' Reel 1 is always active; it has no checkbox, unlike reels 2 to 9.
        reel_aktiv(1) = True
        Dim count As Integer = 1
        Dim subs(9) As Integer
        Dim video(9) As String
        Dim audio_mxf(9) As String


        If dcp_dst.Text <> "" Then
            ' Write probe. If MkDir fails, for example because the folder is read-only, the error
            ' is skipped under Resume Next, the folder does not exist and the branch below reports
            ' that it cannot be written.
            MkDir(dcp_dst.Text & "\testrw")
            If Directory.Exists(dcp_dst.Text & "\testrw") Then
                RmDir(dcp_dst.Text & "\testrw")
            Else
                msgtext = "Es kann nicht in das ausgewählte Verzeichnis geschrieben werden!"
                check = "err"
                GoTo err
            End If
        Else
            msgtext = "Bitte ausgabe Verzeichniss angeben!"
            check = "err"
            GoTo err
        End If

        With Main
            Dim j As Integer
            ' Builds a nine-digit string from reel 9 down to reel 2, followed by a fixed "1" for
            ' reel 1. Example: reels 2 and 3 checked give "000000111".
            j = .Bin_To_Dec(CStr(Convert.ToInt32(reel9aktiv.Checked)) & CStr(Convert.ToInt32(reel8aktiv.Checked)) & CStr(Convert.ToInt32(reel7aktiv.Checked)) & CStr(Convert.ToInt32(reel6aktiv.Checked)) & CStr(Convert.ToInt32(reel5aktiv.Checked)) & CStr(Convert.ToInt32(reel4aktiv.Checked)) & CStr(Convert.ToInt32(reel3aktiv.Checked)) & CStr(Convert.ToInt32(reel2aktiv.Checked)) & "1")
            ' Read as binary, the accepted values 1, 3, 7 … 511 are runs of ones from reel 1
            ' upward. So the active reels must be contiguous: reels 2 and 3 checked give 7 and
            ' pass, while reels 2 and 4 give "000001011", which is 11, and are rejected.
            If j <> 1 And j <> 3 And j <> 7 And j <> 15 And j <> 31 And j <> 63 And j <> 127 And j <> 255 And j <> 511 Then
                msgtext = Main.getmsg(38, "")
                check = "err"
                GoTo err

            End If
        End With

        ' Reel 1 always needs both an existing picture MXF and an existing sound MXF; the subtitle
        ' file is not checked here.
        If (IO.File.Exists(pic_src.Text) = False Or IO.File.Exists(ton_src.Text) = False) Then
            msgtext = Main.getmsg(47, " Picture Reel 1")
            check = "err"
            GoTo err
        End If



        ' Reels 2 to 9 are checked only when their box is ticked, in reel order, and the first
        ' missing file decides the message shown.
        If (reel2aktiv.Checked = True And (IO.File.Exists(pic_src2.Text) = False Or IO.File.Exists(ton_src2.Text) = False)) Then
            msgtext = Main.getmsg(47, " Picture Reel 2")
            check = "err"
            GoTo err
        End If
        If (reel3aktiv.Checked = True And (IO.File.Exists(pic_src3.Text) = False Or IO.File.Exists(ton_src3.Text) = False)) Then
            msgtext = Main.getmsg(47, " Picture Reel 3")
            check = "err"
            GoTo err
        End If

        If (reel4aktiv.Checked = True And (IO.File.Exists(pic_src4.Text) = False Or IO.File.Exists(ton_src4.Text) = False)) Then
            msgtext = Main.getmsg(47, " Picture Reel 4")
            check = "err"
            GoTo err
        End If
        If (reel5aktiv.Checked = True And (IO.File.Exists(pic_src5.Text) = False Or IO.File.Exists(ton_src5.Text) = False)) Then
            msgtext = Main.getmsg(47, " Picture Reel 5")
            check = "err"
            GoTo err
        End If

        If (reel6aktiv.Checked = True And (IO.File.Exists(pic_src6.Text) = False Or IO.File.Exists(ton_src6.Text) = False)) Then
            msgtext = Main.getmsg(47, " Picture Reel 6")
            check = "err"
            GoTo err
        End If

        If (reel7aktiv.Checked = True And (IO.File.Exists(pic_src7.Text) = False Or IO.File.Exists(ton_src7.Text) = False)) Then
            msgtext = Main.getmsg(47, " Picture Reel 7")
            check = "err"
            GoTo err
        End If

        If (reel8aktiv.Checked = True And (IO.File.Exists(pic_src8.Text) = False Or IO.File.Exists(ton_src8.Text) = False)) Then
            msgtext = Main.getmsg(47, " Picture Reel 8")
            check = "err"
            GoTo err
        End If


        If (reel9aktiv.Checked = True And (IO.File.Exists(pic_src9.Text) = False Or IO.File.Exists(ton_src9.Text) = False)) Then
            msgtext = Main.getmsg(47, " Picture Reel 9")
            check = "err"
            GoTo err
        End If
' Reached by GoTo with check "err", or by falling through with check "ok" when every check passed.
err:
        If check = "err" Then
            MsgBox(msgtext)
            Exit Sub

        End If
        Dim dialog As DialogResult
        '===================== Frage ob DCP starten ====================
        dialog = MessageBox.Show("Bereit zum DCP wrapping?", "DCP erstellen?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        Select Case dialog
            Case DialogResult.Yes
                If check = "ok" Then
                    ' Empty metadata fields get placeholder values so mkasset always receives
                    ' non-empty strings.
                    If film_name.Text = "" Then
                        film_name.Text = "A Film"
                    End If
                    If film_bem.Text = "" Then
                        film_bem.Text = "none"
                    End If
                    If film_erst.Text = "" Then
                        film_erst.Text = "none"
                    End If

                    Dim title_save As String
                    ' The title as returned by Main.whitetounderline is used in the subtitle file
                    ' names and passed to mkasset.
                    title_save = Main.whitetounderline(film_name.Text)

                    Dim reels_total As Integer

                    ' Reel 1 counts as 1 plus one per ticked box. Because the gap check above
                    ' already passed, this also equals the highest active reel: reels 2 and 3
                    ' ticked give 3.
                    reels_total = Convert.ToInt32(reel9aktiv.Checked) + Convert.ToInt32(reel8aktiv.Checked) + Convert.ToInt32(reel7aktiv.Checked) + Convert.ToInt32(reel6aktiv.Checked) + Convert.ToInt32(reel5aktiv.Checked) + Convert.ToInt32(reel4aktiv.Checked) + Convert.ToInt32(reel3aktiv.Checked) + Convert.ToInt32(reel2aktiv.Checked) + 1

                    ' Each reel gets "start|duration" strings for picture and sound. When the
                    ' picture start field is empty, the fixed default pair is used for both
                    ' picture and sound, and the sound fields of that reel are ignored.
                    If pic_start.Text = "" Then
                        pic_times(1) = "1000000|1000000"
                        snd_times(1) = "1000000|1000000"
                    Else
                        pic_times(1) = pic_start.Text & "|" & pic_duration.Text
                        snd_times(1) = snd_start.Text & "|" & snd_duration.Text
                    End If
                    If pic_start2.Text = "" Then
                        pic_times(2) = "1000000|1000000"
                        snd_times(2) = "1000000|1000000"
                    Else

                        pic_times(2) = pic_start2.Text & "|" & pic_duration2.Text
                        snd_times(2) = snd_start2.Text & "|" & snd_duration2.Text
                    End If

                    If pic_start3.Text = "" Then
                        pic_times(3) = "1000000|1000000"
                        snd_times(3) = "1000000|1000000"
                    Else
                        pic_times(3) = pic_start3.Text & "|" & pic_duration3.Text
                        snd_times(3) = snd_start3.Text & "|" & snd_duration3.Text
                    End If
                    If pic_start4.Text = "" Then
                        pic_times(4) = "1000000|1000000"
                        snd_times(4) = "1000000|1000000"
                    Else
                        pic_times(4) = pic_start4.Text & "|" & pic_duration4.Text
                        snd_times(4) = snd_start4.Text & "|" & snd_duration4.Text
                    End If
                    If pic_start5.Text = "" Then
                        pic_times(5) = "1000000|1000000"
                        snd_times(5) = "1000000|1000000"
                    Else
                        pic_times(5) = pic_start5.Text & "|" & pic_duration5.Text
                        snd_times(5) = snd_start5.Text & "|" & snd_duration5.Text
                    End If
                    If pic_start6.Text = "" Then
                        pic_times(6) = "1000000|1000000"
                        snd_times(6) = "1000000|1000000"
                    Else
                        pic_times(6) = pic_start6.Text & "|" & pic_duration6.Text
                        snd_times(6) = snd_start6.Text & "|" & snd_duration6.Text
                    End If
                    If pic_start7.Text = "" Then
                        pic_times(7) = "1000000|1000000"
                        snd_times(7) = "1000000|1000000"
                    Else
                        pic_times(7) = pic_start7.Text & "|" & pic_duration7.Text
                        snd_times(7) = snd_start7.Text & "|" & snd_duration7.Text
                    End If
                    If pic_start8.Text = "" Then
                        pic_times(8) = "1000000|1000000"
                        snd_times(8) = "1000000|1000000"
                    Else
                        pic_times(8) = pic_start8.Text & "|" & pic_duration8.Text
                        snd_times(8) = snd_start8.Text & "|" & snd_duration8.Text
                    End If
                    If pic_start9.Text = "" Then
                        pic_times(9) = "1000000|1000000"
                        snd_times(9) = "1000000|1000000"
                    Else
                        pic_times(9) = pic_start9.Text & "|" & pic_duration9.Text
                        snd_times(9) = snd_start9.Text & "|" & snd_duration9.Text
                    End If
                    ' Copies the checkbox states into reel_aktiv, which already has reel 1 set, so
                    ' the loop below can test reels by index.
                    If reel2aktiv.Checked = True Then
                        reel_aktiv(2) = True
                    End If
                    If reel3aktiv.Checked = True Then
                        reel_aktiv(3) = True
                    End If
                    If reel4aktiv.Checked = True Then
                        reel_aktiv(4) = True
                    End If
                    If reel5aktiv.Checked = True Then
                        reel_aktiv(5) = True
                    End If
                    If reel6aktiv.Checked = True Then
                        reel_aktiv(6) = True
                    End If
                    If reel7aktiv.Checked = True Then
                        reel_aktiv(7) = True
                    End If
                    If reel8aktiv.Checked = True Then
                        reel_aktiv(8) = True
                    End If

                    If reel9aktiv.Checked = True Then
                        reel_aktiv(9) = True
                    End If
                    ' Creates the DCP subfolder that receives every copied file. If it already
                    ' exists, the error is skipped under Resume Next.
                    MkDir(dcp_dst.Text & "\DCP")
                    ' Clears errors from the write probe and the MkDir above, so the final
                    ' Err.Number check reflects only the copying, subtitle and mkasset steps.
                    Err.Clear()
                    ' Inactive reels keep empty entries in video and audio_mxf and 0 in subs.
                    For i = 1 To 9
                        If reel_aktiv(i) = True Then
                            ' Selects the reel's picture, sound and subtitle fields. The *_org
                            ' variables are reused for each reel, while video and audio_mxf keep
                            ' one path per reel for mkasset.
                            Select Case i

                                Case 1
                                    sub_src_org = sub_src.Text
                                    pic_src_org = pic_src.Text
                                    ton_src_org = ton_src.Text
                                    video(i) = pic_src.Text
                                    audio_mxf(i) = ton_src.Text
                                Case 2
                                    sub_src_org = sub_src2.Text
                                    pic_src_org = pic_src2.Text
                                    ton_src_org = ton_src2.Text
                                    video(i) = pic_src2.Text
                                    audio_mxf(i) = ton_src2.Text
                                Case 3
                                    sub_src_org = sub_src3.Text
                                    pic_src_org = pic_src3.Text
                                    ton_src_org = ton_src3.Text
                                    video(i) = pic_src3.Text
                                    audio_mxf(i) = ton_src3.Text
                                Case 4
                                    sub_src_org = sub_src4.Text
                                    pic_src_org = pic_src4.Text
                                    ton_src_org = ton_src4.Text
                                    video(i) = pic_src4.Text
                                    audio_mxf(i) = ton_src4.Text
                                Case 5
                                    sub_src_org = sub_src5.Text
                                    pic_src_org = pic_src5.Text
                                    ton_src_org = ton_src5.Text
                                    video(i) = pic_src5.Text
                                    audio_mxf(i) = ton_src5.Text
                                Case 6
                                    sub_src_org = sub_src6.Text
                                    pic_src_org = pic_src6.Text
                                    ton_src_org = ton_src6.Text
                                    video(i) = pic_src6.Text
                                    audio_mxf(i) = ton_src6.Text
                                Case 7
                                    sub_src_org = sub_src7.Text
                                    pic_src_org = pic_src7.Text
                                    ton_src_org = ton_src7.Text
                                    video(i) = pic_src7.Text
                                    audio_mxf(i) = ton_src7.Text
                                Case 8
                                    sub_src_org = sub_src8.Text
                                    pic_src_org = pic_src8.Text
                                    ton_src_org = ton_src8.Text
                                    video(i) = pic_src8.Text
                                    audio_mxf(i) = ton_src8.Text
                                Case 9
                                    sub_src_org = sub_src9.Text
                                    pic_src_org = pic_src9.Text
                                    ton_src_org = ton_src9.Text
                                    video(i) = pic_src9.Text
                                    audio_mxf(i) = ton_src9.Text
                            End Select
                            ' With mxfcopy ticked, both MXF files are copied into the DCP folder
                            ' under their original names, overwriting earlier copies.
                            If mxfcopy.Checked = True Then
                                IO.File.Copy(pic_src_org, dcp_dst.Text & "\DCP\" & IO.Path.GetFileName(pic_src_org), True)
                                IO.File.Copy(ton_src_org, dcp_dst.Text & "\DCP\" & IO.Path.GetFileName(ton_src_org), True)
                            End If
                            If sub_src_org <> "" Then
                                ' An existing target is overwritten, so the Load below reads the
                                ' newly chosen subtitle file.
                                My.Computer.FileSystem.CopyFile(sub_src_org, dcp_dst.Text & "\DCP\SUB_" & title_save & "_Reel" & CStr(i) & ".xml", True)
                                ' j counts the fonts found, and count2 walks the root's child
                                ' nodes; fonts can hold up to 100 URIs.
                                Dim j As Integer = 0
                                Dim fonts(99) As String
                                Dim count2 As Integer = 0
                                Dim xmldoc As Xml.XmlDocument = New Xml.XmlDocument
                                xmldoc.Load(dcp_dst.Text & "\DCP\SUB_" & title_save & "_Reel" & CStr(i) & ".xml")
                                ' Only direct children of the DCSubtitle root element are scanned.
                                ' Each LoadFont child adds its URI attribute to fonts.
                                Dim elemList As Xml.XmlNodeList = xmldoc.SelectNodes("/DCSubtitle")
                                For Each elem As Xml.XmlNode In elemList
                                    Dim nodecount As Integer = elem.ChildNodes.Count
                                    Do Until count2 >= nodecount
                                        If elem.ChildNodes.Item(count2).Name = "LoadFont" Then
                                            fonts(j) = elem.ChildNodes.Item(count2).Attributes.GetNamedItem("URI").Value
                                            j += 1
                                        End If
                                        count2 += 1
                                    Loop
                                Next
                                ' Trims fonts to the j entries found. With no LoadFont elements, j
                                ' is 0, the bounds become 0 to -1 and the array is empty, so the
                                ' copy loop below does nothing.
                                ReDim Preserve fonts(0 To j - 1)
                                For Each s As String In fonts
                                    Dim font_src As String = IO.Path.GetDirectoryName(sub_src_org) & "\" & s
                                    Dim font_dst As String = dcp_dst.Text & "\DCP\" & s
                                    ' Each font URI is resolved against the source subtitle's
                                    ' folder and against the DCP folder, and it is copied only
                                    ' when both resolved paths stay inside those folders. A URI
                                    ' such as "..\x.ttf" resolves outside and is skipped.
                                    If IsInsideFolder(IO.Path.GetDirectoryName(sub_src_org), font_src) AndAlso IsInsideFolder(dcp_dst.Text & "\DCP", font_dst) Then
                                        My.Computer.FileSystem.CopyFile(font_src, font_dst, True)
                                    End If
                                Next

                                ' subs(i) marks whether reel i has a subtitle file: 1 if it has
                                ' one, 0 if not.
                                subs(i) = 1
                            Else
                                ' Reels without a subtitle path are marked 0, and none of their
                                ' subtitle or font files are touched.
                                subs(i) = 0

                            End If
                        End If

                    Next
                    ' The same inputs go to Main.mkasset, with "2D" or "3D" chosen by the format
                    ' options, so ticking both would build both.
                    If film2d.Checked = True Then
                        Main.mkasset("2D", dcp_dst.Text, title_save, film_name.Text, film_bem.Text, kind.Text, film_erst.Text, CInt(framerate.Text), reels_total, pic_times, snd_times, subs, False, "J2KS", video, audio_mxf)
                    End If

                    If film3d.Checked = True Then
                        Main.mkasset("3D", dcp_dst.Text, title_save, film_name.Text, film_bem.Text, kind.Text, film_erst.Text, CInt(framerate.Text), reels_total, pic_times, snd_times, subs, False, "J2KS", video, audio_mxf)
                    End If


                    ' Any error skipped since Err.Clear keeps the form open after a general
                    ' notice; only a run with no errors shows the success message and closes the
                    ' form.
                    If Err.Number <> 0 Then
                        MsgBox("Program executed with some errors!!!")
                        Exit Sub
                    End If
                    MsgBox("DCP wurde erstellt...")
                    Me.Close()

                End If
        End Select

    End Sub

    Private Sub dcp_dst_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dcp_dst.TextChanged
        ' Every edit passes the output path through Main.spaceEntfernen, so all paths built in
        ' cmd_start_Click start from the filtered value.
        dcp_dst.Text = Main.spaceEntfernen(dcp_dst.Text)
    End Sub

    ''' <summary>
    ''' Reports whether candidate, once fully resolved, lies below baseDir. Trailing separators are
    ''' trimmed and exactly one is appended, so "C:\DCP" does not match "C:\DCP2\f.ttf", while
    ''' "C:\DCP\f.ttf" does. The comparison ignores case.
    ''' </summary>
    Private Function IsInsideFolder(ByVal baseDir As String, ByVal candidate As String) As Boolean
        Try
            Dim root As String = IO.Path.GetFullPath(baseDir).TrimEnd(IO.Path.DirectorySeparatorChar, IO.Path.AltDirectorySeparatorChar) & IO.Path.DirectorySeparatorChar
            Dim full As String = IO.Path.GetFullPath(candidate)
            Return full.StartsWith(root, StringComparison.OrdinalIgnoreCase)
        Catch ex As Exception
            ' Any path that GetFullPath cannot resolve, such as one with invalid characters,
            ' counts as outside, so the font is not copied.
            Return False
        End Try
    End Function


    '###########################################################################################################################################
    '
    ' Loaded
    '
    '###########################################################################################################################################
    Private Sub dcpwrapping_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Restores the window position stored in the application settings.
        Me.Location = My.Settings.dcpwrappingPosition
        ' When Main.dcp_sign is 1, the form stays open only if check_database returns 0 and
        ' checkchain also returns 0. Otherwise message 67 is shown and the form is closed.
        If Main.dcp_sign = 1 Then
            If dbhandler.check_database() = 0 Then
                Select Case Main.checkchain()
                    Case 0
                    Case Else
                        MsgBox(Main.getmsg(67, ""))
                        Me.Close()

                End Select
            Else
                MsgBox(Main.getmsg(67, ""))
                Me.Close()
            End If

        End If
        ' Calls clearfields before the feature-dependent controls are enabled and the type default
        ' is set.
        clearfields()


        ' The subtitle fields and their browse buttons are enabled only for professional = 1
        ' together with feature flag 4 set to "1"; otherwise they keep their designer state.
        If Main.professional = 1 And Main.feature(4) = "1" Then
            Labelsubtitel.Enabled = True
            sub_src.Enabled = True
            Button2.Enabled = True
            Button3.Enabled = True
            Button6.Enabled = True
            Button11.Enabled = True
            Button14.Enabled = True
            Button17.Enabled = True
            Button20.Enabled = True
            Button23.Enabled = True
            Button26.Enabled = True

            Labelsubtitel2.Enabled = True
            sub_src2.Enabled = True
            Labelsubtitel3.Enabled = True
            sub_src3.Enabled = True
            Labelsubtitel4.Enabled = True
            sub_src4.Enabled = True
            Labelsubtitel5.Enabled = True
            sub_src5.Enabled = True
            Labelsubtitel6.Enabled = True
            sub_src6.Enabled = True

            Labelsubtitel7.Enabled = True
            sub_src7.Enabled = True
            Labelsubtitel8.Enabled = True
            sub_src8.Enabled = True
            Labelsubtitel9.Enabled = True
            sub_src9.Enabled = True
        End If
        ' The reel 2 to 9 checkboxes are enabled only when professional is 1 and feature flag 5 is
        ' "1"; otherwise the designer state of those boxes decides which reels the user can tick.
        If Main.professional = 1 And Main.feature(5) = "1" Then
            reel2aktiv.Enabled = True
            reel3aktiv.Enabled = True
            reel4aktiv.Enabled = True
            reel5aktiv.Enabled = True
            reel6aktiv.Enabled = True
            reel7aktiv.Enabled = True
            reel8aktiv.Enabled = True
            reel9aktiv.Enabled = True
        End If
        ' Default content type passed to mkasset through kind.Text.
        kind.Text = "feature"
        ' Main.language 0 leaves the designer texts. Higher values are shifted down by one before
        ' being passed to ChangeLanguage.
        If Main.language > 0 Then
            ChangeLanguage(Main.language - 1)
        End If

    End Sub

    ''' <summary>
    ''' Fills the reel 1 sound field, which the start check requires to name an existing file just
    ''' like the picture field.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        dateiauswahlmxf(ton_src)
    End Sub


End Class
