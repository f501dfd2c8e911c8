' Encodes one worker's share of the film frames and also sets the form's captions for a chosen
' language. Each encoding thread gets a String array holding a start index, an end index, a
' progress-file id, a first index into frames and a TIFF flag. For each non-empty frame it writes
' a temporary TIFF, converts it to a .j2c file in a folder for that reel, deletes the TIFF, and
' then rewrites its own progress file so a later run can resume. The workers share
' status_cur_frame, which they increment atomically, and report through Main.windowupdate to the
' frame counter and the progress bar. ChangeLanguage copies captions from an XML file onto
' controls with matching names, and the remaining handlers pass controls to helper routines in
' Main and dateiauswahlwave.
Imports System.IO
Imports System.Xml
Partial Public Class _2d4kfilm
    Inherits System.Windows.Forms.Form

    ' Thread entry of the encoding workers: Thread.Start hands the frame slice over as Object.
    Private Sub JP2K(ByVal data As Object)
        JP2K(CType(data, String()))
    End Sub

    ''' <summary>
    ''' The array layout is: data(0) is the first frame index and data(1) the last, inclusive.
    ''' data(2) is the id in this worker's progress-file name. data(3) is the first index into
    ''' frames and also the suffix of the .j2c folder. data(4) is "True" or "False", which chooses
    ''' the last argument of maketif. Several workers run this at once over separate ranges.
    ''' </summary>
    Private Sub JP2K(ByVal data As String())

        Dim prc As New Process

        ' The first element is converted from String to Integer implicitly, so a non-numeric value
        ' fails here before any frame is touched.
        Dim i As Integer = data(0)
        ' A resume starts each worker 5 frames before its saved index; below the first frame it
        ' starts at 0.
        If i < 0 Then i = 0
        While i <= data(1)
            ' Empty slots in frames are skipped without encoding, but the progress file below is
            ' still rewritten for that index.
            If Not frames(data(3), i) = "" Then
                ' The counter is shared by all worker threads, so Interlocked keeps concurrent
                ' increments from being lost; each worker reads the updated value for its display.
                Threading.Interlocked.Increment(status_cur_frame)
                Main.windowupdate(frame_dis, "Text", CallType.Let, status_cur_frame & " / " & status_all_frame)

                ' The bar runs from 10 to 70 across the encoding. For example, with 1200 frames in
                ' total and 600 done, 60 / 1200 * 600 = 30, so the bar shows 40.
                Main.windowupdate(ProgressBar1, "Value", CallType.Let, CInt(10 + Math.Round((60 / status_all_frame * status_cur_frame), 0)))
                ' data(4) is a String converted to Boolean for the comparison. The two branches
                ' differ only in the final maketif argument, 1 for "True" and 0 for "False".
                Select Case data(4)
                    Case False
                        ' The TIFF name is the source file name with its extension text removed,
                        ' so "frame_0001.dpx" becomes DCP\temp\frame_0001.tif under the output
                        ' folder.
                        Main.maketif(frames(data(3), i), dcp_dst.Text & "\DCP\temp\" & _
                                     Replace(IO.Path.GetFileName(frames(data(3), i)), _
                                     IO.Path.GetExtension(frames(data(3), i)), "") & ".tif", 0)
                    Case True
                        Main.maketif(frames(data(3), i), dcp_dst.Text & "\DCP\temp\" & _
                                     Replace(IO.Path.GetFileName(frames(data(3), i)), _
                                     IO.Path.GetExtension(frames(data(3), i)), "") & ".tif", 1)
                End Select


                ' The JPEG 2000 conversion runs only for 24 or 25 fps, and it always passes 24 and
                ' "4K". Output goes to temp_j2c_ plus data(3), so frames from different reels land
                ' in separate folders even when their names match.
                If framerate.Text = "24" Or framerate.Text = "25" Then

                    Main.make_j2c_file(dcp_dst.Text & "\DCP\temp\" & Replace(IO.Path.GetFileName(frames(data(3), i)), IO.Path.GetExtension(frames(data(3), i)), "") & ".tif", dcp_dst.Text & "\DCP\temp_j2c_" & data(3) & "\" & Replace(IO.Path.GetFileName(frames(data(3), i)), IO.Path.GetExtension(frames(data(3), i)), "") & ".j2c", Main.quality, 24, "4K")

                End If
                ' The intermediate TIFF is deleted after each frame whatever the frame rate, so at
                ' most one TIFF per worker sits in DCP\temp at a time.
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text & "\DCP\temp\" & Replace(IO.Path.GetFileName(frames(data(3), i)), IO.Path.GetExtension(frames(data(3), i)), "") & ".tif")

            End If

            ' FileMode.Create truncates the file, so proc_thr_<id>.txt holds only the latest
            ' index. It is written after that index's work, so "frame=i" means index i was
            ' finished or skipped.
            Dim file As IO.FileStream = New FileStream(dcp_dst.Text & "\DCP\proc_thr_" & data(2) & ".txt", FileMode.Create)
            Dim sw As New StreamWriter(file)
            sw.Write("frame=" & i & vbNewLine)

            ' Closing the writer flushes the line and closes the underlying FileStream, which
            ' frees the file for the next iteration's Create.
            sw.Close()
            i = i + 1

            ' A full garbage collection is forced after every index, including skipped ones.
            GC.Collect()
        End While

    End Sub
    Private Sub rand_key_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rand_key.Click
        ' Puts the string returned by Main.rndkey into the key box, replacing any key typed there.
        enc_key.Text = Main.rndkey()
    End Sub


    ''' <summary>
    ''' lang selects the child of the root element by position. Each child of that entry names a
    ''' control and holds its caption as inner text. The file is read from the application's start
    ''' folder on every call, and controls with no matching entry keep their current text.
    ''' </summary>
    Private Sub ChangeLanguage(lang As Integer)
        Dim doc As New XmlDocument
        doc.Load(Application.StartupPath & "\dcpclanguage.xml")

        Dim i As Integer

        ' If the chosen language entry has no children, lastnode is -1 and the loop below does
        ' nothing.
        Dim lastnode As Integer = doc.DocumentElement.ChildNodes(lang).ChildNodes.Count - 1

        '-----------------------------------------------------------------------------------------------------------------
        For i = 0 To lastnode Step 1
            ' Each loop checks only the direct children of one container: the form itself, each
            ' sound and picture group box, the playlist, output and encryption boxes, and each
            ' reel tab. A control nested deeper is not reached, and every control in these lists
            ' whose name matches gets the caption.
            For Each elem As Control In Me.Controls
                If elem.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    elem.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each elem As Control In Me.Ton_box.Controls
                If elem.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    elem.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each elem As Control In Me.Bild_box.Controls
                If elem.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    elem.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each elem As Control In Me.Ton_box2.Controls
                If elem.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    elem.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each elem As Control In Me.Bild_box2.Controls
                If elem.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    elem.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each elem As Control In Me.Ton_box3.Controls
                If elem.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    elem.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each elem As Control In Me.Bild_box3.Controls
                If elem.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    elem.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each elem As Control In Me.Ton_box4.Controls
                If elem.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    elem.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each elem As Control In Me.Bild_box4.Controls
                If elem.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    elem.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each elem As Control In Me.Ton_box5.Controls
                If elem.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    elem.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each elem As Control In Me.Bild_box5.Controls
                If elem.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    elem.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each elem As Control In Me.Ton_box6.Controls
                If elem.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    elem.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each elem As Control In Me.Bild_box6.Controls
                If elem.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    elem.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each elem As Control In Me.Ton_box7.Controls
                If elem.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    elem.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each elem As Control In Me.Bild_box7.Controls
                If elem.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    elem.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each elem As Control In Me.Ton_box8.Controls
                If elem.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    elem.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each elem As Control In Me.Bild_box8.Controls
                If elem.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    elem.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each elem As Control In Me.Ton_box9.Controls
                If elem.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    elem.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each elem As Control In Me.Bild_box9.Controls
                If elem.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    elem.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each elem As Control In Me.Playlist_box.Controls
                If elem.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    elem.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each elem As Control In Me.out_box.Controls
                If elem.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    elem.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each elem As Control In Me.enc_box.Controls
                If elem.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    elem.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each elem As Control In Me.ReelTab1.Controls
                If elem.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    elem.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each elem As Control In Me.ReelTab2.Controls
                If elem.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    elem.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each elem As Control In Me.ReelTab3.Controls
                If elem.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    elem.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each elem As Control In Me.ReelTab4.Controls
                If elem.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    elem.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each elem As Control In Me.ReelTab5.Controls
                If elem.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    elem.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each elem As Control In Me.ReelTab6.Controls
                If elem.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    elem.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each elem As Control In Me.ReelTab7.Controls
                If elem.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    elem.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each elem As Control In Me.ReelTab8.Controls
                If elem.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    elem.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each elem As Control In Me.ReelTab9.Controls
                If elem.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    elem.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            ' Name here is the form's own name, so an entry with that name sets the window title.
            If doc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name = Name Then
                Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
            End If
        Next
    End Sub
    ''' <summary>
    ''' Button9 and Button10 differ only in the text box and check control they pass and in the last
    ''' argument, 7 for this one and 8 for the other.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click

        dateiauswahlwave(lbsr_src, lbsr_src_chk, 1, 7)

    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click

        dateiauswahlwave(rbsr_src, rbsr_src_chk, 1, 8)

    End Sub


End Class
