' Checks media files against fixed delivery requirements and reports each result as a
' pipe-separated string whose first field is "1" for pass or "0" for fail. WAV audio is checked
' for codec, sample rate, bit depth and channel count. Image sequences are judged by the type and
' resolution of one file, MPEG video by its leading bytes, and subtitle XML by its required
' elements and whether its font files exist. The subtitle check shares the module-level validation
' flag with the validation event handler, so the flag must be reset before each parse.
Imports System.Xml

Module mediacheck
    ''' <summary>
    ''' Cleared by MyValidationEventHandler during subcheck's first parse; subcheck sets it to True
    ''' beforehand so an earlier failure does not carry over.
    ''' </summary>
    Dim xmlisValid As Boolean ' Flag for xml validation

    Public Function audiocheck(ByVal filename As String, ByVal maxchannel As Integer)
        ' Maps the numeric codec tag read from the WAV header to a display name; slots that are
        ' not assigned stay Nothing and give an empty name in the result.
        Dim audioinfo(0 To 254) As String ' Collection of audio codecs
        audioinfo(1) = "PCM"
        audioinfo(2) = "MS ADPCM"
        audioinfo(3) = "IEEE FLOAT"
        audioinfo(6) = "ALAW"
        audioinfo(7) = "MULAW"
        audioinfo(30) = "DOLBY AC2"
        audioinfo(50) = "MPEG-1 Layer I, II"
        audioinfo(55) = "MPEG-1 Layer III (MP3)"
        audioinfo(254) = "PCM E"
        ' Both header fields must match before any format field is read; otherwise no codec name
        ' can be looked up.
        If Main.waveinfo("dateiformat", filename, 24) = "RIFF" And Main.waveinfo("dateitype", filename, 24) = "WAVE" Then ' Check if the codec is correctly identified, otherwise it's not possible to figure out the audio codecname
            Dim audiosamplebit As String
            Dim audiocodec As String = Main.waveinfo("codec", filename, 24)
            Dim audiocodecname As String = audioinfo(audiocodec)
            ' Only tag 1 (PCM) and tag 254 (PCM E) go on to the format check; any other codec
            ' reports zero channels, rate and depth.
            If audiocodec = "1" Or audiocodec = "254" Then ' Check if the audio codec is correct
                Dim channel, samplerate, samplebit As Integer
                channel = Main.waveinfo("chan", filename, 24)
                samplerate = Main.waveinfo("samplerate", filename, 24)
                samplebit = Main.waveinfo("depth", filename, 24)
                ' Passes only at exactly 48000 Hz and 24 bits with 1 to maxchannel channels; e.g.
                ' 2 channels, 48000 Hz, 24 bit and maxchannel 6 give "1|2|Fileinfo: Codec: PCM
                ' Channel: 2 Samplerate: 48000 Depth: 24".
                If samplerate = "48000" And samplebit = "24" And (channel > 0 And channel <= maxchannel) Then
                    Return "1" + "|" + CStr(channel) + "|" + "Fileinfo: " + "Codec: " + audiocodecname + " Channel: " + CStr(channel) + " Samplerate: " + CStr(samplerate) + " Depth: " + CStr(samplebit)
                Else
                    Return "0" + "|" + CStr(channel) + "|" + "Fileinfo: " + "Codec: " + audiocodecname + " Channel: " + CStr(channel) + " Samplerate: " + CStr(samplerate) + " Depth: " + CStr(samplebit)
                End If
            Else
                Return "0" + "|" + "0" + "|" + "Fileinfo: " + "Codec: " + audiocodecname + " Channel: 0 Samplerate: 0 Depth: 0"
            End If
        Else
            Return "0" + "|" + "0" + "|" + "Wrong File"
        End If
    End Function

    Public Function videocheck(ByVal directory As String, ByVal type As String) ' Analysing video files

        ' Only the first returned file is inspected, so it stands for the type and resolution of
        ' the whole directory.
        Dim imagefiles As Array = System.IO.Directory.GetFiles(directory) ' Get one file(the first) to analyse the format and resolution of the files
        Dim filecapacity As String
        Dim filetype As String = Main.showimagedetail(imagefiles(0), "type")
        ' And binds tighter than Or, so J2C files are accepted only when Main.j2callow is 1, while
        ' BMP, TIFF and DPX are always accepted.
        If filetype = "BMP" Or filetype = "TIFF" Or filetype = "DPX" Or Main.j2callow = 1 And filetype = "J2C" Then
            Dim filetyperesolution As String = Main.showimagedetail(imagefiles(0), "resolution")
            Dim filetypedepth As String = Main.showimagedetail(imagefiles(0), "depth")
            filetypedepth = filetypedepth + " bit"
            ' Type "2K" accepts four resolutions and "4K" accepts two; any other type string or
            ' resolution fails but still reports the detected values, with the resolution in the
            ' second field.
            If type = "2K" And (filetyperesolution = "1920x1080" Or filetyperesolution = "2048x1080" Or filetyperesolution = "1998x1080" Or filetyperesolution = "2048x858") Then
                Return "1" + "|" + filetyperesolution + "|" + " File Info: " + "Type: " + filetype + " Resolution: " + filetyperesolution + " Color: " + filetypedepth
            ElseIf type = "4K" And (filetyperesolution = "3996x2160" Or filetyperesolution = "4096x1716") Then
                Return "1" + "|" + filetyperesolution + "|" + " File Info: " + "Type: " + filetype + " Resolution: " + filetyperesolution + " Color: " + filetypedepth
            Else
                Return "0" + "|" + filetyperesolution + "|" + " File Info: " + "Type: " + filetype + " Resolution: " + filetyperesolution + " Color: " + filetypedepth
            End If
        Else
            Return "0" + "|" + "0" + "|" + "Wrong File"
        End If
    End Function

    Public Function m2vcheck(ByVal file As String)
        Dim mpegstream As New System.IO.FileStream(file, IO.FileMode.Open, System.IO.FileAccess.Read)
        Dim readstream As New System.IO.BinaryReader(mpegstream)
        Dim filecheck As String
        Dim filestatus As String

        Try
            readstream.BaseStream.Seek(0, System.IO.SeekOrigin.Begin)
            ' VB's And evaluates all three operands, so exactly three bytes are read in order and
            ' they must be 00 00 01, the MPEG start code prefix.
            If readstream.ReadByte = 0 And readstream.ReadByte = 0 And readstream.ReadByte = 1 Then
                filecheck = "MPEG PES"
                filestatus = "1"
            Else
                filecheck = "unkown"
                filestatus = "0"
            End If
        Finally
            ' Runs even if a read throws, for example on a file shorter than three bytes, so the
            ' stream is released before the exception leaves the function.
            mpegstream.Close()
        End Try
        Return filestatus + "|" + "File Info: " + filecheck
    End Function


    Public Function subcheck(ByVal filename As String)
        Dim k, i, counter, fontcounter As Integer
        Dim moduleinfo As String
        ' Holds one row per LoadFont element: column 0 holds its Id, column 1 its URI, and column
        ' 2 is set to 1 once the font file is found; more than 100 fonts raise an index error that
        ' the second Try turns into a font failure.
        Dim fontconfig(0 To 99, 0 To 3) As String
        ' Flags for subtitle ID present, language present and all fonts found; all three must be 1
        ' for a pass.
        Dim modulecheck(0 To 3) As String

        modulecheck(0) = 0 'SubtitleID
        modulecheck(1) = 0 'Language
        modulecheck(2) = 0 'File uri

        fontcounter = 0
        Dim fontfailed As Boolean = False
        xmlisValid = True

        Dim textreader As XmlTextReader = Nothing
        Try
            textreader = New XmlTextReader(filename)
            textreader.XmlResolver = Nothing
            ' The first pass reads the whole file only to detect bad XML: validation events clear
            ' xmlisValid, and parse errors throw and return "0|Error".
            Dim validatingreader As New XmlValidatingReader(textreader)
            validatingreader.XmlResolver = Nothing
            validatingreader.ValidationType = ValidationType.None
            AddHandler validatingreader.ValidationEventHandler, AddressOf MyValidationEventHandler
            Do While validatingreader.Read()
            Loop
            validatingreader.Close()
            If xmlisValid = False Then
                Return "0" + "|" + "No XML document"
            End If
        Catch ex As System.UnauthorizedAccessException
            xmlisValid = False
            Return "0" + "|" + "Permission denied"
        Catch ex As Exception
            xmlisValid = False
            Return "0" + "|" + "Error"
        Finally
            If textreader IsNot Nothing Then
                textreader.Close()
            End If
        End Try

        If xmlisValid = True Then
            Try
                Dim icount, cnode As Integer

                Dim subtitleNode As XmlNode
                icount = 0

                Dim rNodes As XmlNodeList

                Dim xmlDoc As New XmlDocument
                xmlDoc.XmlResolver = Nothing

                xmlDoc.Load(filename)

                ' Only the DCSubtitle root element can match this path, and only its direct
                ' children are examined.
                rNodes = xmlDoc.SelectNodes("/DCSubtitle")

                For Each subtitleNode In rNodes
                    cnode = subtitleNode.ChildNodes.Count

                    While (icount < cnode)
                        If subtitleNode.ChildNodes.Item(icount).Name = "SubtitleID" Then
                            If subtitleNode.ChildNodes.Item(icount).InnerText <> "" Then
                                modulecheck(0) = 1
                            End If
                        End If
                        If subtitleNode.ChildNodes.Item(icount).Name = "Language" Then
                            If subtitleNode.ChildNodes.Item(icount).InnerText <> "" Then
                                modulecheck(1) = 1
                            End If
                        End If
                        If subtitleNode.ChildNodes.Item(icount).Name = "LoadFont" Then
                            ' A LoadFont without an Id or URI attribute throws here and is counted
                            ' as a font failure by the Catch.
                            fontconfig(fontcounter, 0) = subtitleNode.ChildNodes.Item(icount).Attributes.GetNamedItem("Id").Value
                            fontconfig(fontcounter, 1) = subtitleNode.ChildNodes.Item(icount).Attributes.GetNamedItem("URI").Value
                            fontcounter = fontcounter + 1
                        End If
                        icount = icount + 1
                    End While
                    icount = 0
                    While (icount < fontcounter)
                        ' Font URIs are resolved relative to the subtitle file's directory, and a
                        ' font counts only if the file exists there.
                        If System.IO.File.Exists(System.IO.Path.GetDirectoryName(filename) + "\" + fontconfig(icount, 1)) Then
                            fontconfig(icount, 2) = 1
                        End If
                        icount = icount + 1
                    End While
                Next

            Catch e As Exception
                Console.Write(e.ToString)
                fontfailed = True
            End Try
            k = 0
            ' Starts as passed and is cleared by any failure while loading or scanning, or by any
            ' font row without its found flag; with no LoadFont elements at all it stays 1.
            modulecheck(2) = 1
            If fontfailed Then
                modulecheck(2) = 0
            End If
            While (k < fontcounter)
                If fontconfig(k, 2) <> 1 Then
                    modulecheck(2) = 0
                End If
                k = k + 1
            End While
        End If
        If modulecheck(0) = 1 And modulecheck(1) = 1 And modulecheck(2) = 1 Then
            ' Only the first font is reported; with no fonts both values are empty, giving
            ' "1|Font:  Fontfile: ".
            moduleinfo = "1" + "|" + "Font: " + CStr(fontconfig(0, 0)) + " Fontfile: " + CStr(fontconfig(0, 1))
        ElseIf modulecheck(0) = 1 And modulecheck(1) = 1 Then
            ' The required elements are present, but a font is missing or the font data could not
            ' be read.
            moduleinfo = "0" + "|" + "Font error"
        Else
            moduleinfo = "0" + "|" + "XML error"
        End If

        Return moduleinfo
    End Function

    ''' <summary>
    ''' Handles every validation event by marking the document invalid; it does not stop the read
    ''' itself.
    ''' </summary>
    Private Sub MyValidationEventHandler(ByVal sender As Object, ByVal args As System.Xml.Schema.ValidationEventArgs)
        xmlisValid = False
    End Sub
End Module
