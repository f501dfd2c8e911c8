' renderserver - a plain stand-in for the render server host, which can't be had.
'
' It answers the questions that the program's networksettings form asks when it
' checks a render server (checkserver in src/networksettings.vb), and nothing
' else: it renders nothing.
'
'   renderserver.exe [port]
'
' listens on 127.0.0.1, port 11500 unless the argument gives another, serves each
' client on a thread of its own, logs one line per request to the console and
' runs until killed.
'
' Wire framing: the one of stubs/tcpCommClient (see the top of tcpCommClient.vb):
' 1 byte channel, 4 bytes payload length (unsigned, big-endian), the payload
' (UTF-8 text). Every request gets one reply, on the request's channel:
'
'   "authstart"          -> "authinfo|<random string>"
'   "authreply|<hash>"   -> "OK" when <hash> is
'                           Main.MD5StringHash(Main.EncryptString128Bit(<random string>, secret))
'                           with the secret networksettings uses, else "auth error"
'   "version"            -> this server's version, e.g. "1.0.0"
'   "srvname"            -> the machine's name
'   "threads"            -> Environment.ProcessorCount
'   anything else        -> "unknown command"
' The hash is computed by the program's own Main class (this project references
' src/DigitalCinemaPackageCreator.vbproj), so it matches the client's.

Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Security.Cryptography
Imports System.Text
Imports System.Threading
Imports DCPC = Digital_Cinema_Package_Creator

Module Program

    ' The secret networksettings.controlproc uses for its auth reply
    Private Const SharedSecret As String = "YOUR_SHARED_SECRET"
    Private Const DefaultPort As Integer = 11500
    Private Const MaxPayload As Integer = 16 * 1024 * 1024

    Private ReadOnly LogLock As New Object()

    Function Main(ByVal args As String()) As Integer
        Dim port As Integer = DefaultPort
        If args.Length > 0 Then
            If args.Length > 1 OrElse Not Integer.TryParse(args(0), port) OrElse port < 1 OrElse port > 65535 Then
                Console.Error.WriteLine("usage: renderserver.exe [port]   (listens on 127.0.0.1, port 11500 by default)")
                Return 2
            End If
        End If
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        Try
            listener.Start()
        Catch ex As SocketException
            Console.Error.WriteLine("renderserver: cannot listen on 127.0.0.1:" & port & ": " & ex.Message)
            Return 1
        End Try
        Log("renderserver " & ServerVersion() & " (" & Environment.MachineName & ", " &
            Environment.ProcessorCount & " threads) listening on 127.0.0.1:" & port)
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim worker As New Thread(Sub() Serve(client))
            worker.IsBackground = True
            worker.Start()
        Loop
    End Function

    Private Sub Serve(ByVal client As TcpClient)
        Dim peer As String = "?"
        Try
            peer = client.Client.RemoteEndPoint.ToString()
        Catch
        End Try
        Dim randomString As String = ""
        Try
            Using client
                client.NoDelay = True
                Dim stream As NetworkStream = client.GetStream()
                Do
                    Dim channel As Integer
                    Dim payload As Byte() = Nothing
                    If Not ReadFrame(stream, channel, payload) Then Exit Do
                    Dim request As String = Encoding.UTF8.GetString(payload)
                    Dim reply As String = Answer(request, randomString)
                    WriteFrame(stream, CByte(channel), Encoding.UTF8.GetBytes(reply))
                    Log(peer & " ch" & channel & " """ & request & """ -> """ & reply & """")
                Loop
            End Using
        Catch ex As Exception
            Log(peer & " connection error: " & ex.Message)
        End Try
    End Sub

    ' randomString: the one the last authstart on this connection handed out
    Private Function Answer(ByVal request As String, ByRef randomString As String) As String
        Dim parts As String() = request.Split("|"c)
        Select Case parts(0)
            Case "authstart"
                randomString = NewRandomString(16)
                Return "authinfo|" & randomString
            Case "authreply"
                Dim ok As Boolean = randomString <> "" AndAlso parts.Length = 2 AndAlso
                    parts(1) = DCPC.Main.MD5StringHash(DCPC.Main.EncryptString128Bit(randomString, SharedSecret))
                randomString = ""   ' one try per authstart
                Return If(ok, "OK", "auth error")
            Case "version"
                Return ServerVersion()
            Case "srvname"
                Return Environment.MachineName
            Case "threads"
                Return Environment.ProcessorCount.ToString()
            Case Else
                Return "unknown command"
        End Select
    End Function

    Private Function ServerVersion() As String
        Return GetType(Program).Assembly.GetName().Version.ToString(3)
    End Function

    Private Function NewRandomString(ByVal length As Integer) As String
        Const Alphabet As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz0123456789"
        Dim bytes(length - 1) As Byte
        Using rng As New RNGCryptoServiceProvider()
            rng.GetBytes(bytes)
        End Using
        Dim sb As New StringBuilder(length)
        For Each b As Byte In bytes
            sb.Append(Alphabet(b Mod Alphabet.Length))
        Next
        Return sb.ToString()
    End Function

    ' False when the client closed the connection between messages
    Private Function ReadFrame(ByVal stream As Stream, ByRef channel As Integer, ByRef payload As Byte()) As Boolean
        Dim header(4) As Byte
        If Not ReadExactly(stream, header, True) Then Return False
        Dim n As Long = (CLng(header(1)) << 24) Or (CLng(header(2)) << 16) Or (CLng(header(3)) << 8) Or CLng(header(4))
        If n > MaxPayload Then Throw New IOException("message too long: " & n & " bytes")
        Dim body(CInt(n) - 1) As Byte
        ReadExactly(stream, body, False)
        channel = header(0)
        payload = body
        Return True
    End Function

    Private Function ReadExactly(ByVal stream As Stream, ByVal buf As Byte(), ByVal endOk As Boolean) As Boolean
        Dim got As Integer = 0
        While got < buf.Length
            Dim n As Integer = stream.Read(buf, got, buf.Length - got)
            If n <= 0 Then
                If endOk AndAlso got = 0 Then Return False
                Throw New IOException("connection closed in the middle of a message")
            End If
            got += n
        End While
        Return True
    End Function

    Private Sub WriteFrame(ByVal stream As Stream, ByVal channel As Byte, ByVal payload As Byte())
        Dim frame(4 + payload.Length) As Byte
        frame(0) = channel
        Dim n As Integer = payload.Length
        frame(1) = CByte((n >> 24) And &HFF)
        frame(2) = CByte((n >> 16) And &HFF)
        frame(3) = CByte((n >> 8) And &HFF)
        frame(4) = CByte(n And &HFF)
        Buffer.BlockCopy(payload, 0, frame, 5, n)
        stream.Write(frame, 0, frame.Length)
        stream.Flush()
    End Sub

    Private Sub Log(ByVal line As String)
        SyncLock LogLock
            Console.WriteLine(DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss.fff") & "  " & line)
        End SyncLock
    End Sub

End Module
