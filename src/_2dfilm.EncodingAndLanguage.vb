' Runs the per-worker JPEG 2000 encoding loop and a few form handlers. Each worker thread gets a
' string array holding a frame index range, a worker number, a reel index and a flag. For every
' non-empty frame of that reel in the range, the worker converts the source to a temporary TIFF,
' encodes it to a .j2c in the reel's temp_j2c folder, deletes the TIFF and reports progress.
' Workers share the status_cur_frame counter and the frames table, and each keeps its own proc_thr
' file holding the last index it handled. ChangeLanguage relabels controls from an XML file, and
' the remaining handlers fill the key field and pick audio sources through dateiauswahlwave.
Imports System.IO
Partial Public Class _2dfilm
    Inherits System.Windows.Forms.Form

    ' Thread entry of the encoding workers: Thread.Start hands the frame slice over as Object.
    Private Sub JP2K(ByVal data As Object)
        ' The caller must pass a String array; the typed overload below does all the work.
        JP2K(CType(data, String()))
    End Sub

    ''' <summary>
    ''' data(0) and data(1) are the first and last frame index, both inclusive. data(2) names this
    ''' worker's progress file, and data(3) selects the reel row of frames and also names its j2c
    ''' folder. data(4) picks mode 1 or 0 for maketif.
    ''' </summary>
    Private Sub JP2K(ByVal data() As String)
        Dim k As Process = New Process()
        ' The string converts to Integer implicitly, so a non-numeric start index throws
        ' InvalidCastException here.
        Dim i As Integer = data(0)
        ' A resume starts each worker 5 frames before its saved index; below the first frame it
        ' starts at 0.
        If i < 0 Then i = 0
        While i <= data(1)
            ' An empty entry marks a slot with no frame. It is skipped without being counted, yet
            ' the progress file below is still rewritten with its index.
            If frames(data(3), i) <> "" Then
                ' Interlocked keeps the shared counter exact when several workers finish frames at
                ' once. The value read back for the display may already include other workers'
                ' increments.
                Threading.Interlocked.Increment(status_cur_frame)
                Main.windowupdate(frame_dis, "Text", CallType.Let, status_cur_frame & " / " & status_all_frame)
                ' This stage fills the bar from 10 to 70. With 200 frames in all and 50 done,
                ' 60/200*50 = 15, so the value is 25. status_all_frame must be nonzero for the
                ' value to be a valid number.
                Main.windowupdate(ProgressBar1, "Value", CallType.Let, 10 + Math.Round(60 / status_all_frame * status_cur_frame, 0))
                ' Select Case converts the string to Boolean for the comparison, so data(4) must
                ' read True or False in any letter case.
                Select Case data(4)
                    Case False
                        ' The TIFF name is the source file name with its extension removed, so
                        ' "frame0001.png" becomes "DCP\temp\frame0001.tif". All reels and workers
                        ' write into this one temp folder.
                        Main.maketif(frames(data(3), i), dcp_dst.Text + "\DCP\temp\" + Replace(Path.GetFileName(frames(data(3), i)), Path.GetExtension(frames(data(3), i)), "") + ".tif", 0)
                    Case True
                        Main.maketif(frames(data(3), i), dcp_dst.Text + "\DCP\temp\" + Replace(Path.GetFileName(frames(data(3), i)), Path.GetExtension(frames(data(3), i)), "") + ".tif", 1)
                End Select

                ' Only 24, 25, 30, 48 and 50 produce a .j2c. The first two pass 24 and the last three
                ' pass 48, so 25, 30 and 50 do not reach make_j2c_file as given.
                If framerate.Text = "24" Or framerate.Text = "25" Then
                    ' Output goes to temp_j2c_ plus the reel index, under the same base name. For
                    ' example, frame0001.png of reel 2 becomes "DCP\temp_j2c_2\frame0001.j2c".
                    ' Quality comes from Main.quality and the size is fixed at 2K.
                    Main.make_j2c_file(dcp_dst.Text + "\DCP\temp\" + Replace(Path.GetFileName(frames(data(3), i)), Path.GetExtension(frames(data(3), i)), "") + ".tif", dcp_dst.Text + "\DCP\temp_j2c_" + data(3) + "\" + Replace(Path.GetFileName(frames(data(3), i)), Path.GetExtension(frames(data(3), i)), "") + ".j2c", Main.quality, 24, "2K")
                End If
                If framerate.Text = "30" Or framerate.Text = "48" Or framerate.Text = "50" Then
                    ' Same source and target paths as above, with 48 passed in place of 24.
                    Main.make_j2c_file(dcp_dst.Text + "\DCP\temp\" + Replace(Path.GetFileName(frames(data(3), i)), Path.GetExtension(frames(data(3), i)), "") + ".tif", dcp_dst.Text + "\DCP\temp_j2c_" + data(3) + "\" + Replace(Path.GetFileName(frames(data(3), i)), Path.GetExtension(frames(data(3), i)), "") + ".j2c", Main.quality, 48, "2K")
                End If
                ' The TIFF is deleted after encoding whatever the frame rate, so a rate outside
                ' the five above leaves neither file for that frame.
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text + "\DCP\temp\" + Replace(Path.GetFileName(frames(data(3), i)), Path.GetExtension(frames(data(3), i)), "") + ".tif")
            End If

            Dim file As System.IO.FileStream
            Dim sw As System.IO.StreamWriter
            ' FileMode.Create truncates the file, so it only ever holds the latest index, e.g.
            ' "frame=37" after index 37. It is written after every index, with or without a frame,
            ' so after an interruption it names the last index fully handled.
            file = New FileStream(dcp_dst.Text + "\DCP\proc_thr_" + data(2) + ".txt", FileMode.Create)
            sw = New StreamWriter(file)
            sw.Write("frame=" & i & vbNewLine)
            sw.Close()
            ' The index advances only after the progress write, so the recorded value is the index
            ' just finished, not the next one.
            i = i + 1
            GC.Collect()
        End While

    End Sub


    Private Sub rand_key_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rand_key.Click
        ' Each click replaces whatever key is in the box with a fresh one from Main.rndkey.
        enc_key.Text = Main.rndkey()
    End Sub
    ''' <summary>
    ''' lang is a zero-based position among the root element's children in dcpclanguage.xml, one
    ''' child per language. Each grandchild is named after a control, and its inner text becomes
    ''' that control's Text.
    ''' </summary>
    Private Sub ChangeLanguage(ByVal lang As Integer)
        Dim xDoc As New Xml.XmlDocument
        ' The file is read anew from the application folder on every call; a missing or malformed
        ' file makes Load throw.
        xDoc.Load(Application.StartupPath & "\dcpclanguage.xml")

        Dim i As Integer = 0
        ' For each entry, the form and every listed container are scanned. Controls holds only
        ' direct children, so a control nested deeper or placed in an unlisted container keeps its
        ' text. An entry that names no control changes nothing.
        While i <= xDoc.DocumentElement.ChildNodes(lang).ChildNodes.Count - 1
            ' These are the form's top-level controls, which include the group boxes themselves,
            ' so their captions can be set here too.
            For Each c As Control In Me.Controls
                If c.Name = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    c.Text = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each c As Control In Ton_box.Controls
                If c.Name = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    c.Text = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each c As Control In Bild_box.Controls
                If c.Name = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    c.Text = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next

            For Each c As Control In Ton_box2.Controls
                If c.Name = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    c.Text = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each c As Control In Bild_box2.Controls
                If c.Name = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    c.Text = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next

            For Each c As Control In Ton_box3.Controls
                If c.Name = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    c.Text = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each c As Control In Bild_box3.Controls
                If c.Name = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    c.Text = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next

            For Each c As Control In Ton_box4.Controls
                If c.Name = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    c.Text = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each c As Control In Bild_box4.Controls
                If c.Name = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    c.Text = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next

            For Each c As Control In Ton_box5.Controls
                If c.Name = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    c.Text = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each c As Control In Bild_box5.Controls
                If c.Name = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    c.Text = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next

            For Each c As Control In Ton_box6.Controls
                If c.Name = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    c.Text = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each c As Control In Bild_box6.Controls
                If c.Name = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    c.Text = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next

            For Each c As Control In Ton_box7.Controls
                If c.Name = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    c.Text = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each c As Control In Bild_box7.Controls
                If c.Name = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    c.Text = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next

            For Each c As Control In Ton_box8.Controls
                If c.Name = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    c.Text = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each c As Control In Bild_box8.Controls
                If c.Name = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    c.Text = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next

            For Each c As Control In Ton_box9.Controls
                If c.Name = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    c.Text = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each c As Control In Bild_box9.Controls
                If c.Name = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    c.Text = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next


            ' The playlist, output and encryption boxes are scanned after the nine pairs of sound
            ' and picture boxes.
            For Each c As Control In Playlist_box.Controls
                If c.Name = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    c.Text = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each c As Control In out_box.Controls
                If c.Name = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    c.Text = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each c As Control In enc_box.Controls
                If c.Name = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    c.Text = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next

            ' Tab pages hold their own controls, so each of the nine reel tabs is scanned
            ' separately from the boxes above.
            For Each c As Control In ReelTab1.Controls
                If c.Name = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    c.Text = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each c As Control In ReelTab2.Controls
                If c.Name = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    c.Text = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each c As Control In ReelTab3.Controls
                If c.Name = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    c.Text = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each c As Control In ReelTab4.Controls
                If c.Name = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    c.Text = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each c As Control In ReelTab5.Controls
                If c.Name = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    c.Text = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each c As Control In ReelTab6.Controls
                If c.Name = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    c.Text = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each c As Control In ReelTab7.Controls
                If c.Name = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    c.Text = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each c As Control In ReelTab8.Controls
                If c.Name = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    c.Text = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next
            For Each c As Control In ReelTab9.Controls
                If c.Name = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name Then
                    c.Text = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
                End If
            Next


            ' The form's title is matched by its own Name, since Me is not part of its own
            ' Controls collection.
            If xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).Name = Me.Name Then
                Me.Text = xDoc.DocumentElement.ChildNodes(lang).ChildNodes(i).InnerText
            End If


            i = i + 1
        End While
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ' This handler and the next one differ only in the target text box, the check box and the
        ' last argument, which is 7 here and 8 below.
        dateiauswahlwave(lbsr_src, lbsr_src_chk, 1, 7)
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        dateiauswahlwave(rbsr_src, rbsr_src_chk, 1, 8)
    End Sub
End Class
