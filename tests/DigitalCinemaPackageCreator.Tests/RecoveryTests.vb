Imports System.Diagnostics
Imports System.Reflection
Imports System.Threading
Imports Microsoft.Win32
Imports System.Xml

''' <summary>
''' Funktionen > Recovery start: a film build that was stopped part-way through compressing its
''' frames is resumed from the proc_recovery.txt it left in its DCP folder.
''' </summary>
Public Class RecoveryTests
    ''' <summary>
    ''' Opens a film form from the main window with mainButton, fills it (picture folders, the
    ''' WAV as left and right channel, destination) and starts it. Once every worker's proc_thr
    ''' file reports at least the given frame index, the DCP folder is copied as it is at that
    ''' moment: the files a build leaves when its process dies there. The build itself is let
    ''' finish (it can't be stopped in-process: its build thread runs under On Error Resume Next,
    ''' which swallows a thread abort), then its DCP folder is replaced by the copy.
    ''' </summary>
    Private Shared Sub StartAndStop(ByVal main As Main, ByVal mainButton As Button, ByVal formName As String, ByVal pictureButtons As String(), ByVal pictures As String(), ByVal wav As String, ByVal destination As String, ByVal progress As Dictionary(Of String, Integer))
        Dim dcp = destination & "/DCP"
        Dim crash = destination & "/DCP-at-stop"
        Dim form As Form = Nothing
        RunModal(Sub() mainButton.PerformClick(),
                 Sub()
                     form = WaitFor(formName)
                     Dim control = Function(name As String) CType(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), Control)
                     Type(control("film_name"), "Recovery Film")
                     For i = 0 To pictures.Length - 1
                         Click(CType(control(pictureButtons(i)), Button)) : Choose(pictures(i))
                     Next
                     Click(CType(control("Button2"), Button)) : Choose(wav)
                     Click(CType(control("Button3"), Button)) : Choose(wav)
                     Click(CType(control("Button8"), Button)) : Choose(destination)
                     Click(CType(control("cmd_start"), Button))
                     Answer("Yes")
                     Dim until = DateTime.Now.AddSeconds(120)
                     Dim seen As New List(Of String)
                     While Not progress.All(Function(p) ProgressIndex(dcp & "/" & p.Key) >= p.Value)
                         Dim now = String.Join(",", progress.Keys.Select(Function(k) ProgressIndex(dcp & "/" & k)))
                         If seen.Count = 0 OrElse seen.Last().Split(" "c)(1) <> now Then seen.Add(DateTime.Now.ToString("HH:mm:ss.fff") & " " & now)
                         If DateTime.Now > until Then Throw New TimeoutException("the build did not get far enough: " & String.Join(" / ", seen))
                         Thread.Sleep(10)
                     End While
                     CopyFolder(dcp, crash)
                     Answer(seconds:=300)
                     WaitClosed(form)
                     BuildEnded(form)
                 End Sub)
        ' A new process would start with a new form.
        form.Dispose()
        main.Close()
        Directory.Delete(dcp, True)
        Directory.Move(crash, dcp)
    End Sub

    ''' <summary>Waits until the film form's build thread (which closes the form itself) has ended.</summary>
    Private Shared Sub BuildEnded(ByVal film As Form)
        Dim build = CType(film.GetType().GetField("maincontrol", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(film), Thread)
        Assert.True(build.Join(TimeSpan.FromSeconds(30)), "the build thread did not end")
    End Sub

    ''' <summary>
    ''' Copies the progress files first, then everything else, with cp outside this process (see
    ''' ProgressIndex); files that go away meanwhile are left out.
    ''' </summary>
    Private Shared Sub CopyFolder(ByVal source As String, ByVal target As String)
        Directory.CreateDirectory(target)
        Process.Start(New ProcessStartInfo("/bin/sh", "-c ""cp '" & source & "'/proc_thr_* '" & target & "'/; cp -rn '" & source & "'/. '" & target & "'/ 2>/dev/null""") With {.UseShellExecute = False}).WaitForExit()
    End Sub

    ''' <summary>Writes count 8-bit zip-compressed TIFF frames frame01.tif ... (a 4K frame so takes 30 KB, not 50 MB).</summary>
    Private Shared Function SmallTiffs(ByVal folder As String, ByVal size As String, ByVal count As Integer) As String
        Directory.CreateDirectory(folder)
        For i = 1 To count
            Process.Start(New ProcessStartInfo("/usr/bin/convert", "-size " & size & " xc:rgb(" & (40 * i Mod 255) & ",90,160) -type TrueColor -depth 8 -compress zip " & folder & "/frame" & i.ToString("00") & ".tif") With {.UseShellExecute = False}).WaitForExit()
        Next
        Return folder
    End Function

    ''' <summary>
    ''' The frame index a worker's proc_thr file reports (-1 while there is none). The file is
    ''' read by cat, outside this process: Mono keeps Windows' file sharing within a process, and a
    ''' worker whose rewrite of its file meets a reader here stops writing it.
    ''' </summary>
    Private Shared Function ProgressIndex(ByVal file As String) As Integer
        Using cat = Process.Start(New ProcessStartInfo("/bin/cat", "'" & file & "'") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
            Dim parts = Split(cat.StandardOutput.ReadToEnd(), "=")
            cat.WaitForExit()
            Return If(parts.Length = 2 AndAlso IsNumeric(parts(1)), CInt(parts(1)), -1)
        End Using
    End Function

    ''' <summary>
    ''' Funktionen > Recovery start, picks recoveryFile with the file dialog and presses Start, then
    ''' waits (pumping the main thread's messages, as the resumed film form lives there) until the
    ''' resumed build has shown its closing message, which is returned. A first message that is
    ''' not the build's is returned as it is.
    ''' </summary>
    Private Shared Function Recover(ByVal main As Main, ByVal recoveryFile As String) As String
        Dim message As String = Nothing
        Dim done As New ManualResetEvent(False)
        RunModal(Sub()
                     main.RecoveryStartToolStripMenuItem.PerformClick()
                     Dim until = DateTime.Now.AddSeconds(300)
                     While Not done.WaitOne(20) AndAlso DateTime.Now < until
                         Application.DoEvents()
                     End While
                 End Sub,
                 Sub()
                     Try
                         Dim form = CType(WaitFor("recovery"), recovery)
                         Click(form.Button1) : Choose(recoveryFile)
                         Click(form.cmd_start)
                         message = Answer(seconds:=300)
                         If form.Visible Then Click(form.cmd_cancel)
                         Dim film = OpenForms().FirstOrDefault(Function(f) f.GetType().Name.EndsWith("film"))
                         If film IsNot Nothing Then
                             WaitClosed(film)
                             BuildEnded(film)
                         End If
                     Finally
                         done.Set()
                     End Try
                 End Sub)
        Return message
    End Function

    ''' <summary>Checks the finished DCP: no progress files left, the CPL names every MXF, each with the full duration.</summary>
    Private Shared Sub AssertFinished(ByVal dcp As String, ByVal mxfCount As Integer, ByVal frames As Integer)
        Assert.Empty(Directory.GetFiles(dcp, "proc_*.txt"))
        Assert.Empty(Directory.GetDirectories(dcp, "temp*"))
        Dim mxfs = Directory.GetFiles(dcp, "*.mxf")
        Assert.Equal(mxfCount, mxfs.Length)
        Dim cpl As New XmlDocument
        cpl.Load(Directory.GetFiles(dcp, "CPL_*.xml").Single())
        Dim pkl As New XmlDocument
        pkl.Load(Directory.GetFiles(dcp, "PKL_*.xml").Single())
        For Each mxf In mxfs
            Assert.Contains(MxfValue(mxf, "AssetUUID"), cpl.OuterXml)
            Assert.Contains(MxfValue(mxf, "AssetUUID"), pkl.OuterXml)
            Assert.Equal(CStr(frames), MxfValue(mxf, "ContainerDuration"))
        Next
    End Sub

    <Fact>
    Public Sub TwoDFilm2KStoppedMidwayResumesFromRecoveryStart()
        Dim root = NewFolder("recovery2k")
        Dim pictures = Frames(root & "/frames", "1998x1080", 16)
        Dim out = NewFolder("recovery2k-out")
        Dim dcp = out & "/DCP"
        SeedSettings()
        Dim main = StartMain()
        ' 2 workers: thread 1 takes frames 0-7, thread 2 frames 8-15; stopped once they have done
        ' frames 5 and 13. (A resume restarts each worker 5 frames back and counts the progress bar
        ' down as far, which a film of a few frames only stands when the workers got this far.)
        StartAndStop(main, main.Button1_main, "_2dfilm", {"Button1"}, {pictures}, Wav(root & "/s.wav", 16 / 24), out,
                     New Dictionary(Of String, Integer) From {{"proc_thr_1.txt", 5}, {"proc_thr_2.txt", 13}})
        Assert.True(File.Exists(dcp & "/proc_recovery.txt"))
        Assert.Empty(Directory.GetFiles(dcp, "v_*.mxf"))
        Assert.InRange(Directory.GetFiles(dcp & "/temp_j2c_1").Length, 1, 15)

        ' A resume needs the thread count the job was started with.
        Registry.SetValue(Key, "threads", "4")
        main = StartMain()
        Assert.Equal(main.getmsg(41), Recover(main, dcp & "/proc_recovery.txt"))
        main.Close()

        SeedSettings()
        main = StartMain()
        Assert.Equal("DCP wurde erstellt...", Split(Recover(main, dcp & "/proc_recovery.txt"), vbCrLf)(0))
        main.Close()
        AssertFinished(dcp, 2, 16)
    End Sub

    <Fact>
    Public Sub TwoDFilm4KStoppedMidwayResumesFromRecoveryStart()
        Dim root = NewFolder("recovery4k")
        Dim pictures = SmallTiffs(root & "/frames", "3996x2160", 14)
        Dim out = NewFolder("recovery4k-out")
        Dim dcp = out & "/DCP"
        SeedSettings()
        Dim main = StartMain()
        ' 2 workers: thread 1 takes frames 0-6, thread 2 frames 7-13; stopped once they have done
        ' frames 5 and 12.
        StartAndStop(main, main.Button5_main, "_2d4kfilm", {"Button1"}, {pictures}, Wav(root & "/s.wav", 14 / 24), out,
                     New Dictionary(Of String, Integer) From {{"proc_thr_1.txt", 5}, {"proc_thr_2.txt", 12}})
        Assert.Empty(Directory.GetFiles(dcp, "v_*.mxf"))
        Assert.InRange(Directory.GetFiles(dcp & "/temp_j2c_1").Length, 1, 13)

        main = StartMain()
        Assert.Equal("DCP wurde erstellt...", Split(Recover(main, dcp & "/proc_recovery.txt"), vbCrLf)(0))
        main.Close()
        AssertFinished(dcp, 2, 14)
    End Sub

    <Fact>
    Public Sub ThreeDFilmStoppedAfterItsFirstFrameResumesFromRecoveryStart()
        Dim root = NewFolder("recovery3d")
        Dim pictures = Frames(root & "/frames", "1998x1080", 24)
        Dim out = NewFolder("recovery3d-out")
        Dim dcp = out & "/DCP"
        SeedSettings()
        Dim main = StartMain()
        ' 2 threads: one worker per eye, each over frames 0-23. Stopped after the first frames, so
        ' the resume's 5-frame rewind reaches below frame 0.
        StartAndStop(main, main.Button2_main, "_3dfilm", {"Button1", "Button92"}, {pictures, pictures}, Wav(root & "/s.wav", 24 / 24), out,
                     New Dictionary(Of String, Integer) From {{"proc_thr_left_1.txt", 0}, {"proc_thr_right_1.txt", 0}})
        Assert.Empty(Directory.GetFiles(dcp, "v_*.mxf"))
        Assert.InRange(ProgressIndex(dcp & "/proc_thr_left_1.txt"), 0, 4)

        main = StartMain()
        Assert.Equal("DCP wurde erstellt...", Split(Recover(main, dcp & "/proc_recovery.txt"), vbCrLf)(0))
        main.Close()
        AssertFinished(dcp, 2, 24)
    End Sub

    <Fact>
    Public Sub RecoveryStartRefusesATextFileThatIsNoRecoveryFile()
        Dim root = NewFolder("recovery-notes")
        Dim notes = root & "/notes.txt"
        File.WriteAllLines(notes, {"mode=2dfilm", "Liste der Rollen", "Rolle 1: Vorspann"})
        SeedSettings()
        Dim main = StartMain()
        Assert.Equal("Fehler im Aufbau der Datei!", Recover(main, notes))
        Assert.DoesNotContain(OpenForms(), Function(f) f.GetType().Name.EndsWith("film"))
        main.Close()
    End Sub
End Class
