' Encodes frame slices into JPEG 2000 codestreams on worker threads, and fills the form's captions
' from an XML language file. Each JP2K worker gets a string array that names its frame range, eye
' and row. For every listed frame it writes a temporary TIFF, encodes it to a .j2c file, deletes
' the TIFF and overwrites a per-worker progress file with the last index it handled. Workers share
' the left and right frame counters, which they raise atomically, and report progress to the UI
' through Main.windowupdate. The remaining handlers put a random key in the key box and pass two
' source box pairs to dateiauswahlwave.
Imports System.Math
Imports System.array
Imports System.IO

Imports System.Threading.Thread
Imports System.Text.Encoding

Imports ImageMagick


Partial Public Class _3dfilm
    Inherits System.Windows.Forms.Form

    ' Thread entry of the encoding workers: Thread.Start hands the frame slice over as Object.
    Private Sub JP2K(ByVal data As Object)
        JP2K(CType(data, String()))
    End Sub

    ''' <summary>
    ''' Layout of data: 0 is the first frame index, 1 the last (inclusive), 2 the worker number used
    ''' in the progress file name, 3 the row of the frame table, 4 the flag that chooses the maketif
    ''' mode, and 5 "left" or "right". Indexes arrive as strings and are converted implicitly where
    ''' they are used.
    ''' </summary>
    Private Sub JP2K(ByVal data As String())
        Dim anz As Integer


        Dim comp As New System.Diagnostics.Process
        Dim frames(9, 1) As String

        ' The local 10x2 array is replaced by the shared table for the chosen eye, so rows and
        ' columns are looked up in frames_left or frames_right.
        If data(5) = "left" Then frames = frames_left
        If data(5) = "right" Then frames = frames_right

        anz = data(0)
        ' A resume starts each worker 5 frames before its saved index; below the first frame it
        ' starts at 0.
        If anz < 0 Then anz = 0

        ' The bound is inclusive, so a slice from 0 to 99 processes 100 indexes.
        Do While anz <= data(1)

            ' Empty slots produce no output and leave the counters unchanged, but the progress
            ' file below is still written for them.
            If frames(data(3), anz) <> "" Then
                If data(5) = "left" Then
                    ' Several workers can raise the same counter at once, so Interlocked keeps
                    ' each increment atomic and the count reaching the UI exact.
                    Threading.Interlocked.Increment(status_cur_framel)
                    Main.windowupdate(framel_dis, "Text", CallType.Let, status_cur_framel & " / " & status_all_frame)
                    ' Only the left eye moves the progress bar, mapping its count onto the range
                    ' 10 to 70. For example, 100 of 200 frames gives 10 + Round(60 / 200 * 100) =
                    ' 40.
                    Main.windowupdate(ProgressBar1, "Value", CallType.Let, 10 + Math.Round(60 / status_all_frame * status_cur_framel, 0))
                End If
                If data(5) = "right" Then
                    Threading.Interlocked.Increment(status_cur_framer)
                    Main.windowupdate(framer_dis, "Text", CallType.Let, status_cur_framer & " / " & status_all_frame)
                End If

                ' The flag in data(4) is the only difference between the two calls: maketif
                ' receives 0 when it reads as False and 1 when it reads as True.
                Select Case data(4)
                    Case False
                        ' The TIFF name is the frame's file name with its extension removed by
                        ' Replace, so "shot_0001.png" becomes temp_left\shot_0001.tif. Replace
                        ' removes every occurrence of the extension text in the name, not just the
                        ' trailing one.
                        Main.maketif(frames(data(3), anz), (dcp_dst.Text & "\DCP\" & "temp_" & data(5) & "\" & Replace(System.IO.Path.GetFileName(frames(data(3), anz)), System.IO.Path.GetExtension(frames(data(3), anz)), "") & ".tif"), 0)
                    Case True
                        Main.maketif(frames(data(3), anz), (dcp_dst.Text & "\DCP\" & "temp_" & data(5) & "\" & Replace(System.IO.Path.GetFileName(frames(data(3), anz)), System.IO.Path.GetExtension(frames(data(3), anz)), "") & ".tif"), 1)
                End Select
                ' Output goes to a folder per eye and row, such as temp_j2c_left_3, so rows
                ' encoded by different workers never write to the same folder. The TIFF path must
                ' match the one built above exactly.
                Main.make_j2c_file((dcp_dst.Text & "\DCP\" & "temp_" & data(5) & "\" & Replace(System.IO.Path.GetFileName(frames(data(3), anz)), System.IO.Path.GetExtension(frames(data(3), anz)), "") & ".tif"), (dcp_dst.Text & "\DCP\" & "temp_j2c_" & data(5) & "_" & data(3) & "\" & Replace(System.IO.Path.GetFileName(frames(data(3), anz)), System.IO.Path.GetExtension(frames(data(3), anz)), "") & ".j2c"), Main.quality, 48, "2K")
                ' The TIFF is only an intermediate for the encoder, so it is deleted as soon as
                ' the .j2c exists.
                My.Computer.FileSystem.DeleteFile(dcp_dst.Text & "\DCP\" & "temp_" & data(5) & "\" & Replace(System.IO.Path.GetFileName(frames(data(3), anz)), System.IO.Path.GetExtension(frames(data(3), anz)), "") & ".tif")
            End If
            ' FileMode.Create truncates the file, so it always holds a single "frame=<index>" line
            ' with the most recent index. A resume reads this index back and starts 5 frames
            ' earlier.
            Dim newFil As New FileStream(dcp_dst.Text & "\DCP\" & "proc_thr_" & data(5) & "_" & data(2) & ".txt", FileMode.Create)
            Dim newWri As New StreamWriter(newFil)
            newWri.Write("frame=" & anz & vbNewLine)
            newWri.Close()
            anz += 1
            ' A collection is forced after every frame, so memory from the image conversion is
            ' released before the next frame is loaded.
            GC.Collect()
        Loop
    End Sub
    Private Sub rand_key_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rand_key.Click
        ' The new key overwrites whatever was typed in enc_key.
        enc_key.Text = Main.rndkey()
    End Sub
    ''' <summary>
    ''' Selects the lang-th child of the root element of dcpclanguage.xml. Each child element's name
    ''' is matched against control names, and a match copies its text into that control's Text. When
    ''' several elements share a name, the later one wins. If lang is past the last language,
    ''' XmlNodeList returns Nothing and the first access throws.
    ''' </summary>
    Private Sub ChangeLanguage(ByVal lang As Integer)
        Dim doc As New Xml.XmlDocument()
        doc.Load(Application.StartupPath & "\dcpclanguage.xml")

        ' für Language
        Dim i1 As Integer = 0
        ' The document is re-indexed on every pass, so each element is compared against every
        ' listed container before moving to the next element.
        While i1 <= doc.DocumentElement.ChildNodes(lang).ChildNodes.Count - 1
            ' Controls lists only direct children. A control nested deeper than the form or the
            ' containers named here is never relabelled, so it needs its own loop.
            For Each ctrl As Control In Me.Controls
                If ctrl.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).Name Then ctrl.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).InnerText
            Next
            For Each ctrl As Control In Ton_box.Controls
                If ctrl.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).Name Then ctrl.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).InnerText
            Next
            For Each ctrl As Control In Bild_box.Controls
                If ctrl.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).Name Then ctrl.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).InnerText
            Next

            For Each ctrl As Control In Ton_box2.Controls
                If ctrl.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).Name Then ctrl.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).InnerText
            Next
            For Each ctrl As Control In Bild_box2.Controls
                If ctrl.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).Name Then ctrl.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).InnerText
            Next
            For Each ctrl As Control In Ton_box3.Controls
                If ctrl.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).Name Then ctrl.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).InnerText
            Next
            For Each ctrl As Control In Bild_box3.Controls
                If ctrl.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).Name Then ctrl.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).InnerText
            Next
            For Each ctrl As Control In Ton_box4.Controls
                If ctrl.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).Name Then ctrl.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).InnerText
            Next
            For Each ctrl As Control In Bild_box4.Controls
                If ctrl.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).Name Then ctrl.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).InnerText
            Next
            For Each ctrl As Control In Ton_box5.Controls
                If ctrl.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).Name Then ctrl.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).InnerText
            Next
            For Each ctrl As Control In Bild_box5.Controls
                If ctrl.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).Name Then ctrl.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).InnerText
            Next
            For Each ctrl As Control In Ton_box6.Controls
                If ctrl.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).Name Then ctrl.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).InnerText
            Next
            For Each ctrl As Control In Bild_box6.Controls
                If ctrl.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).Name Then ctrl.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).InnerText
            Next
            For Each ctrl As Control In Ton_box7.Controls
                If ctrl.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).Name Then ctrl.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).InnerText
            Next
            For Each ctrl As Control In Bild_box7.Controls
                If ctrl.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).Name Then ctrl.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).InnerText
            Next
            For Each ctrl As Control In Ton_box8.Controls
                If ctrl.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).Name Then ctrl.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).InnerText
            Next
            For Each ctrl As Control In Bild_box8.Controls
                If ctrl.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).Name Then ctrl.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).InnerText
            Next
            For Each ctrl As Control In Ton_box9.Controls
                If ctrl.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).Name Then ctrl.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).InnerText
            Next
            For Each ctrl As Control In Bild_box9.Controls
                If ctrl.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).Name Then ctrl.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).InnerText
            Next
            For Each ctrl As Control In Playlist_box.Controls
                If ctrl.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).Name Then ctrl.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).InnerText
            Next
            For Each ctrl As Control In out_box.Controls
                If ctrl.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).Name Then ctrl.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).InnerText
            Next
            For Each ctrl As Control In enc_box.Controls
                If ctrl.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).Name Then ctrl.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).InnerText
            Next
            For Each ctrl As Control In ReelTab1.Controls
                If ctrl.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).Name Then ctrl.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).InnerText
            Next
            For Each ctrl As Control In ReelTab2.Controls
                If ctrl.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).Name Then ctrl.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).InnerText
            Next
            For Each ctrl As Control In ReelTab3.Controls
                If ctrl.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).Name Then ctrl.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).InnerText
            Next
            For Each ctrl As Control In ReelTab4.Controls
                If ctrl.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).Name Then ctrl.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).InnerText
            Next
            For Each ctrl As Control In ReelTab5.Controls
                If ctrl.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).Name Then ctrl.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).InnerText
            Next
            For Each ctrl As Control In ReelTab6.Controls
                If ctrl.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).Name Then ctrl.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).InnerText
            Next
            For Each ctrl As Control In ReelTab7.Controls
                If ctrl.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).Name Then ctrl.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).InnerText
            Next
            For Each ctrl As Control In ReelTab8.Controls
                If ctrl.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).Name Then ctrl.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).InnerText
            Next
            For Each ctrl As Control In ReelTab9.Controls
                If ctrl.Name = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).Name Then ctrl.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).InnerText
            Next


            ' An element named like the form itself sets the window title.
            If doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).Name = Me.Name Then Me.Text = doc.DocumentElement.ChildNodes(lang).ChildNodes(i1).InnerText

            i1 += 1
        End While


    End Sub
    ''' <summary>
    ''' Button9 and Button10 differ only in the text box and check box they pass to dateiauswahlwave
    ''' and in the last argument, 7 versus 8.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        dateiauswahlwave(lbsr_src, lbsr_src_chk, 1, 7)
    End Sub
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        dateiauswahlwave(rbsr_src, rbsr_src_chk, 1, 8)
    End Sub
End Class
