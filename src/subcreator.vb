' Turns an SRT subtitle file into a DCSubtitle XML file for digital cinema. Users pick a TrueType
' font and an SRT file through file dialogs. The SRT cues are parsed into the subtext grid, and
' utcreate_Click then writes the grid's rows, the font list and the chosen font settings out as
' XML. The form-level subcolor and effectcolor arrays hold the text and effect colours as hex
' pairs, and the colour buttons, the SRT loader and the writer all read them. Fonts must be added
' before the SRT is loaded, because the loader selects the first listed font by default.
Imports ImageMagick
Imports System.Xml
Imports Microsoft.Win32
Imports System.IO
Imports System.Runtime.InteropServices

Public Class subcreator
    ''' <summary>
    ''' Counter used to build font Ids such as "Font1". It is only reset on load, so deleting Font1
    ''' and adding again yields "Font2".
    ''' </summary>
    Private fontnum As Integer = 1
    ''' <summary>
    ''' Combo-box column whose item list fontread rebuilds alongside font_sub, so both show "none"
    ''' followed by every font Id.
    ''' </summary>
    Dim fontbox As New DataGridViewComboBoxColumn
    ''' <summary>
    ''' Text colour as R, G, B two-digit hex strings, white by default, e.g. {"FF","FF","FF"};
    ''' "&amp;H" &amp; "FF" converts to 255 for Color.FromArgb.
    ''' </summary>
    Dim subcolor As String() = {"FF", "FF", "FF"}
    ''' <summary>
    ''' Effect colour in the same R, G, B hex-pair form as subcolor.
    ''' </summary>
    Dim effectcolor As String() = {"FF", "FF", "FF"}
    ''' <summary>
    ''' Native entry point whose return value utcreate_Click uses as the number of leading
    ''' characters of DataOut to keep as the SubtitleID.
    ''' </summary>
    <DllImport("dcpclib.dll", EntryPoint:="kmuuidgen", CallingConvention:=CallingConvention.Cdecl)>
    Private Shared Function kmuuidgen(ByRef DataOut As String) As Integer
    End Function
    ''' <summary>
    ''' Shows a .ttf open dialog and returns the chosen path, or the sentinel "1" on cancel or
    ''' exception; callers compare against "1" rather than an empty string.
    ''' </summary>
    Function dateiauswahlfont()
        Dim showerror As Boolean
        Dim xfiledlg As New OpenFileDialog
        Try
            xfiledlg.AddExtension = True
            xfiledlg.Multiselect = False
            xfiledlg.InitialDirectory = Main.lastinputpath
            xfiledlg.Filter = "Truetype Font (*.ttf)|*.ttf"
            Dim Result As DialogResult
            Result = xfiledlg.ShowDialog()
            If Result = Windows.Forms.DialogResult.OK Then
                If xfiledlg.CheckFileExists And xfiledlg.CheckPathExists Then
                    ' Remembering the folder in Main makes the next dialog of either kind open
                    ' there.
                    Main.lastinputpath = Path.GetDirectoryName(xfiledlg.FileName)
                    Return xfiledlg.FileName
                Else
                    Return "1"
                End If
            Else
                Return "1"
            End If
        Catch excpt As System.AccessViolationException
            MsgBox(excpt.StackTrace.ToString)
            showerror = True
            Return "1"
        Catch excpt As Exception
            MsgBox(excpt.StackTrace.ToString)
            showerror = True
            Return "1"
        Finally
            ' Finally runs after the Catch blocks, so the generic error notice follows the
            ' stack-trace box.
            If showerror = True Then : MsgBox("Program executed with some errors!!!") : End If
        End Try
    End Function
    ''' <summary>
    ''' Same flow as dateiauswahlfont but filtered to .srt files, with the same "1" sentinel for
    ''' cancel or failure.
    ''' </summary>
    Function dateiauswahlsub()
        Dim showerror As Boolean
        Dim xfiledlg As New OpenFileDialog
        Try
            xfiledlg.AddExtension = True
            xfiledlg.Multiselect = False
            xfiledlg.InitialDirectory = Main.lastinputpath
            xfiledlg.Filter = "Subtitel File (*.srt)|*.srt"
            Dim Result As DialogResult
            Result = xfiledlg.ShowDialog()
            If Result = Windows.Forms.DialogResult.OK Then
                If xfiledlg.CheckFileExists And xfiledlg.CheckPathExists Then
                    Main.lastinputpath = Path.GetDirectoryName(xfiledlg.FileName)
                    Return xfiledlg.FileName
                Else
                    Return "1"
                End If
            Else
                Return "1"
            End If
        Catch excpt As System.AccessViolationException
            MsgBox(excpt.StackTrace.ToString)
            showerror = True
            Return "1"
        Catch excpt As Exception
            MsgBox(excpt.StackTrace.ToString)
            showerror = True
            Return "1"
        Finally
            If showerror = True Then : MsgBox("Program executed with some errors!!!") : End If
        End Try
    End Function
    ''' <summary>
    ''' Adds at most one font: once the grid has any row the request is refused with message 3.
    ''' Files over 639000 bytes are rejected with message 4.
    ''' </summary>
    Private Sub fontadd_Click(sender As Object, e As EventArgs) Handles fontadd.Click
        Dim getfont As String

        If fonts.Rows.Count > 0 Then
            MsgBox(Main.getmsg(3, ""))
        Else
            getfont = dateiauswahlfont()
            If getfont <> "1" Then
            Else
                Exit Sub
            End If
            Dim wfile As New System.IO.FileInfo(getfont)
            If wfile.Length > 639000 Then
                MsgBox(Main.getmsg(4, ""))
            Else
                ' The Id column takes the counter and the URI column takes only the file name, so
                ' the font file must sit beside the XML for the URI to resolve.
                fonts.Rows.Add("Font" & fontnum, System.IO.Path.GetFileName(getfont))
                fontnum += 1
                ' Rebuilds the font pickers so the new Id can be chosen immediately.
                fontread()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds both font lists from the fonts grid with "none" at index 0. Because each pass
    ''' selects the current row's Id, font_sub ends on the last font; with no fonts it falls back to
    ''' "none".
    ''' </summary>
    Private Sub fontread()
        Dim i As Integer = 0
        Dim wt As Integer
        fontbox.Items.Clear()
        fontbox.HeaderText = "Schriftart"
        fontbox.Name = "fontbox"
        fontbox.Width = 60
        fontbox.MinimumWidth = 5
        wt = fonts.Rows.Count
        fontbox.Items.Add("none")
        font_sub.Items.Clear()
        font_sub.Items.Add("none")
        While i < wt
            fontbox.Items.Add(fonts.Rows(i).Cells(0).Value)
            font_sub.Items.Add(fonts.Rows(i).Cells(0).Value)
            font_sub.SelectedItem = fonts.Rows(i).Cells(0).Value
            i += 1
        End While
        If wt = 0 Then : font_sub.SelectedItem = "none" : End If
    End Sub

    ''' <summary>
    ''' Saves the window position so subcreator_Load can restore it next time.
    ''' </summary>
    Private Sub subcreator_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            My.Settings.subcreatorPosition = Location
            My.Settings.Save()
        Catch ex As Exception
            Trace.WriteLine("Fehler: Wo: " & ex.StackTrace & " Was: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Restores the position and translates the form, then clears all inputs, grids and the font
    ''' counter so each opening starts empty.
    ''' </summary>
    Private Sub subcreator_Load(sender As Object, e As EventArgs) Handles Me.Load
        Location = My.Settings.subcreatorPosition
        ' Main.language is 1-based with 0 meaning no translation, so 2 selects the second child of
        ' the language XML root.
        If Main.language > 0 Then : ChangeLanguage(Main.language - 1) : End If
        sub_src.Text = ""
        moviename.Text = ""
        language.Text = ""
        fonts.Rows.Clear()
        subtext.Rows.Clear()
        fontnum = 1
        fontbox.Items.Clear()
        font_sub.Items.Clear()
        font_sub.Items.Add("none")
    End Sub
    '################################################################################################################################################
    '################################################################################################################################################
    '#### Subroutine for Language Handling                                                                                                       ####
    '#### get all elements based on the Name Property and link there the InnerText of the correct Languagenote                                  ####
    '################################################################################################################################################
    '################################################################################################################################################
    Private Sub ChangeLanguage(lang As Integer)
        ' Reads dcpclanguage.xml beside the executable. For each child element of the chosen
        ' language node, any top-level control or control inside font_box with that element name
        ' gets its text. An element named after the form sets the title bar; controls nested
        ' elsewhere are not visited.
        Dim xmllang As New XmlDocument
        xmllang.Load(Application.StartupPath & "\dcpclanguage.xml")
        Dim xi As Integer = 0
        Dim max As Integer = xmllang.DocumentElement.ChildNodes(lang).ChildNodes.Count - 1
        While xi <= max
            For Each c As Control In Me.Controls
                If c.Name = xmllang.DocumentElement.ChildNodes(lang).ChildNodes(xi).Name Then
                    c.Text = xmllang.DocumentElement.ChildNodes(lang).ChildNodes(xi).InnerText
                End If
            Next
            For Each c As Control In font_box.Controls
                If c.Name = xmllang.DocumentElement.ChildNodes(lang).ChildNodes(xi).Name Then
                    c.Text = xmllang.DocumentElement.ChildNodes(lang).ChildNodes(xi).InnerText
                End If
            Next
            If xmllang.DocumentElement.ChildNodes(lang).ChildNodes(xi).Name = Me.Name Then
                Me.Text = xmllang.DocumentElement.ChildNodes(lang).ChildNodes(xi).InnerText
            End If
            xi += 1
        End While
    End Sub

    ''' <summary>
    ''' Removes the selected font row and refreshes the pickers; fontnum is not decremented.
    ''' </summary>
    Private Sub fontdel_Click(sender As Object, e As EventArgs) Handles fontdel.Click
        If fonts.CurrentRow Is Nothing Then
            Exit Sub
        End If
        fonts.Rows.Remove(fonts.CurrentRow)
        fontread()
    End Sub

    ''' <summary>
    ''' Parses the chosen SRT into subtext with a small state machine. readstate 0 expects the cue
    ''' number, 1 the timing line, 2 the text and 3 a completed cue. A blank line stores the cue
    ''' only in state 3 and then resets to 0.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim getsub As String
        getsub = dateiauswahlsub()
        If getsub <> "1" Then
            Dim i As Integer = 1
            Dim readstate As Integer = 0
            Dim subtime As String
            Dim subtextline As String
            Dim subnum As String
            Dim subtimeout As String
            Dim subtitletext As String
            Dim fontparam As String
            subtext.Rows.Clear()
            'lade den Pfad der Untertitel in das Editbox
            sub_src.Text = getsub
            Dim subtextfile As New System.IO.StreamReader(getsub)
            ' Index 1 is the first real font because index 0 is "none".
            If fontbox.Items.Count > 1 Then
                fontparam = fontbox.Items(1)
                font_sub.SelectedIndex = 1
            Else
                fontparam = "none"
                font_sub.SelectedIndex = 0
            End If
            ' Every load resets size, effect and weight to defaults, while the colour swatches are
            ' repainted from the stored hex values so they match what will be written.
            fontsize.Text = 42
            effect.SelectedIndex = 0
            weight.SelectedIndex = 0
            fontcolor.BackColor = Color.FromArgb(CInt("&H" & subcolor(0)), CInt("&H" & subcolor(1)), CInt("&H" & subcolor(2)))
            effectc.BackColor = Color.FromArgb(CInt("&H" & effectcolor(0)), CInt("&H" & effectcolor(1)), CInt("&H" & effectcolor(2)))
            'Untertitel File einlesen und in Tabelle übertragen
            Do
                subtextline = subtextfile.ReadLine()
                ' At end of file ReadLine returns Nothing, which VB treats as equal to "" here, so
                ' a final cue without a trailing blank line is still stored before the loop
                ' condition stops.
                If subtextline = "" Then
                    If readstate = 3 Then
                        ' Columns 3 to 10 get fixed defaults: fade up and down of 20, horizontal
                        ' direction, centred alignment and positions of 0. utcreate_Click reads
                        ' these cells by the same indices 0 to 10.
                        subtext.Rows.Add(i, subtime, subtimeout, "20", "20", "horizontal", "center", "0", "center", "0", subtitletext)
                        i += 1
                    End If
                    readstate = 0
                Else
                    Select Case readstate
                        Case 0 : subnum = subtextline : readstate += 1
                        ' Only the first " --> " split is used. SRT milliseconds become DCSubtitle's
                        ' ticks of 4 ms, so "00:01:02,500" is stored as "00:01:02:125".
                        Case 1 : Dim splitline() = Split(subtextline, " --> ") : subtime = Mid(splitline(0), 1, 8) & ":" & Format(Mid(splitline(0), 10, 3) \ 4, "000") : subtimeout = Mid(splitline(1), 1, 8) & ":" & Format(Mid(splitline(1), 10, 3) \ 4, "000") : readstate += 1
                        ' Only the first text line is kept. Further lines arrive in state 3, match
                        ' no Case and are skipped until the blank line.
                        Case 2 : subtitletext = subtextline : readstate += 1
                    End Select
                End If
            Loop While Not IsNothing(subtextline)
            subtextfile.Close()
        End If
    End Sub

    ''' <summary>
    ''' Writes the DCSubtitle XML by string concatenation in a fixed order: header, ID, title, reel,
    ''' language, LoadFont entries, then one Font element wrapping every Subtitle row. Movie title,
    ''' language, font URI and subtitle text pass through SecurityElement.Escape; the other values
    ''' are written as they stand.
    ''' </summary>
    Private Sub utcreate_Click(sender As Object, e As EventArgs) Handles utcreate.Click
        If subtext.Rows.Count <= 0 Then
            MsgBox(Main.getmsg(1, ""))
        Else
            ' Preallocated buffer passed by reference to kmuuidgen; only the first st characters
            ' are kept afterwards.
            Dim myuuid As String = "111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111"
            Dim st As Integer = kmuuidgen(myuuid)
            Dim muuidstring As String = Microsoft.VisualBasic.Left(myuuid, st)
            Dim i As Integer = 0
            Dim SaveFile As New SaveFileDialog
            SaveFile.Filter = "DCI SUB|*.xml"
            SaveFile.Title = "Save subtitle"
            SaveFile.ShowDialog()
            ' An empty FileName covers a cancelled dialog, so nothing is created.
            If SaveFile.FileName = "" Then : Exit Sub : End If
            ' FileMode.Create overwrites an existing file. StreamWriter's default UTF-8 encoding
            ' matches the encoding declared in the header.
            Dim fs As New FileStream(SaveFile.FileName, FileMode.Create)
            Dim ftw As New StreamWriter(fs)
            'Header
            ftw.Write("<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "UTF-8" & Chr(34) & "?>" & vbLf)
            ftw.Write("<DCSubtitle Version=" & Chr(34) & "1.0" & Chr(34) & ">" & vbLf)
            ftw.Write("     <SubtitleID>" & muuidstring & "</SubtitleID>" & vbLf)
            ftw.Write("     <MovieTitle>" & System.Security.SecurityElement.Escape(moviename.Text) & "</MovieTitle>" & vbLf)
            ftw.Write("     <ReelNumber>1</ReelNumber>" & vbLf)
            ftw.Write("     <Language>" & System.Security.SecurityElement.Escape(language.Text) & "</Language>" & vbLf)
            'write all font into File
            While i < fonts.Rows.Count
                ftw.Write("     <LoadFont Id=" & Chr(34) & fonts.Rows(i).Cells(0).Value & Chr(34) & " URI=" & Chr(34) & System.Security.SecurityElement.Escape(fonts.Rows(i).Cells(1).Value) & Chr(34) & "/>" & vbLf)
                i += 1
            End While
            ' Colours are written as "FF" plus the six RGB hex digits, so default white gives
            ' "FFFFFFFF". Font Id, effect, size and weight come from the controls as they
            ' currently read.
            ftw.Write("         <Font Id=" & Chr(34) & font_sub.Text & Chr(34) & " Color=" & Chr(34) & "FF" & subcolor(0) & subcolor(1) & subcolor(2) & Chr(34) & " Effect=" & Chr(34) & effect.Text & Chr(34) & " EffectColor=" & Chr(34) & "FF" & effectcolor(0) & effectcolor(1) & effectcolor(2) & Chr(34) & " Size=" & Chr(34) & fontsize.Text & Chr(34) & " Weight=" & Chr(34) & weight.Text & Chr(34) & ">" & vbLf)
            'write subtitel
            i = 0
            While i < subtext.Rows.Count
                ftw.Write("             <Subtitle SpotNumber=" & Chr(34) & subtext.Rows(i).Cells(0).Value & Chr(34) & " TimeIn=" & Chr(34) & subtext.Rows(i).Cells(1).Value & Chr(34) & " TimeOut=" & Chr(34) & subtext.Rows(i).Cells(2).Value & Chr(34) & " FadeUpTime=" & Chr(34) & subtext.Rows(i).Cells(3).Value & Chr(34) & " FadeDownTime=" & Chr(34) & subtext.Rows(i).Cells(4).Value & Chr(34) & ">" & vbLf)
                ftw.Write("               <Text Direction=" & Chr(34) & subtext.Rows(i).Cells(5).Value & Chr(34) & " HAlign=" & Chr(34) & subtext.Rows(i).Cells(6).Value & Chr(34) & " HPosition=" & Chr(34) & subtext.Rows(i).Cells(7).Value & Chr(34) & " VAlign=" & Chr(34) & subtext.Rows(i).Cells(8).Value & Chr(34) & " VPosition=" & Chr(34) & subtext.Rows(i).Cells(9).Value & Chr(34) & ">" & System.Security.SecurityElement.Escape(subtext.Rows(i).Cells(10).Value) & "</Text>" & vbLf)
                ftw.Write("             </Subtitle>" & vbLf)
                i += 1
            End While
            ftw.Write("         </Font>" & vbLf)
            ftw.Write("</DCSubtitle>" & vbLf)
            ' Closing the writer flushes and also closes the underlying FileStream.
            ftw.Close()
            MsgBox(Main.getmsg(2, ""))
        End If
    End Sub

    Private Sub cmd_cancel_Click(sender As Object, e As EventArgs) Handles cmd_cancel.Click
        Me.Close()
    End Sub

    Private Sub effectc_Click(sender As Object, e As EventArgs) Handles effectc.Click
        ' Opens the dialog on the stored colour, then stores the pick back as two-digit uppercase
        ' hex, e.g. R=18 becomes "12".
        dlgColor.Color = Color.FromArgb(CInt("&H" & effectcolor(0)), CInt("&H" & effectcolor(1)), CInt("&H" & effectcolor(2)))
        If dlgColor.ShowDialog = DialogResult.OK Then
            effectc.BackColor = dlgColor.Color
            effectcolor(0) = String.Format("{0:X2}", effectc.BackColor.R)
            effectcolor(1) = String.Format("{0:X2}", effectc.BackColor.G)
            effectcolor(2) = String.Format("{0:X2}", effectc.BackColor.B)
        End If
    End Sub

    ''' <summary>
    ''' Same round trip as effectc_Click for the text colour held in subcolor.
    ''' </summary>
    Private Sub fontcolor_Click(sender As Object, e As EventArgs) Handles fontcolor.Click
        dlgColor.Color = Color.FromArgb(CInt("&H" & subcolor(0)), CInt("&H" & subcolor(1)), CInt("&H" & subcolor(2)))
        If dlgColor.ShowDialog = DialogResult.OK Then
            fontcolor.BackColor = dlgColor.Color
            subcolor(0) = String.Format("{0:X2}", fontcolor.BackColor.R)
            subcolor(1) = String.Format("{0:X2}", fontcolor.BackColor.G)
            subcolor(2) = String.Format("{0:X2}", fontcolor.BackColor.B)
        End If
    End Sub
End Class
