' tcpCommClient - stand-in for the unavailable tcpCommClient library.
'
' The program's networksettings form (src/networksettings.vb) uses a TCP client
' class of this name to check its render servers. The original library can't be
' had, so this class provides just the members that form calls, written from
' its callers:
'
'   New(callback)             callback: Sub(bytes As Byte(), dataChannel As Int32)
'                             (networksettings passes AddressOf UpdateUI)
'   ClientCallbackObject      that same delegate (UpdateUI re-invokes itself
'                             through it with Me.Invoke when called off the UI thread)
'   Connect(server, port)     connects, waiting at most ConnectTimeoutMs, then
'                             delivers "Connected." or "Disconnected." on channel 255
'   SendBytes(bytes, channel) sends one framed message, waits at most
'                             ReplyTimeoutMs for one framed reply and delivers it
'   StopRunning()             closes the connection quietly (nothing is delivered)
'
' Delivery: everything is delivered synchronously, on the thread that called
' Connect or SendBytes, before that call returns. networksettings.checkserver
' runs on the UI thread and polls its msgbuffer with Thread.Sleep, while
' UpdateUI marshals calls from other threads with Me.Invoke; a delivery from a
' background thread would block in Invoke while the UI thread sleeps. Delivering
' on the calling thread makes InvokeRequired False, so UpdateUI runs directly and
' msgbuffer is filled before getsrvmsg polls it. The callback may call SendBytes
' again (controlproc answers "authinfo|..." with "authreply|..." from inside the
' callback): the outer call has finished its own I/O before it delivers, so the
' nested call sends and receives on its own and delivers its reply in turn.
'
' Status texts (channel 255, UTF-8):
'   "Connected."     Connect succeeded
'   "Disconnected."  Connect failed or timed out; or SendBytes found no
'                    connection, or the connection failed or was closed by the
'                    server while sending or waiting for the reply
' If no complete reply arrives within ReplyTimeoutMs, nothing is delivered (the
' caller's own timeout applies) and the connection is closed, so a late reply
' can't be taken for the answer to a later request.
'
' Wire framing (shared with stubs/renderserver), one message:
'   byte 0       channel (0..255; the client sends the channel given to
'                SendBytes, the server answers on the request's channel)
'   bytes 1..4   payload length N, unsigned 32-bit, big-endian (max 16 MiB)
'   bytes 5..    N bytes of payload (UTF-8 text by convention)
' Each request gets exactly one reply message.

Imports System.Diagnostics
Imports System.IO
Imports System.Net.Sockets
Imports System.Text

Public Class tcpCommClient

    ''' <summary>The callback: (bytes As Byte(), dataChannel As Int32).</summary>
    Public Delegate Sub ClientCallback(ByVal bytes As Byte(), ByVal dataChannel As Int32)

    Public Const StatusChannel As Integer = 255
    Public Const ConnectTimeoutMs As Integer = 2000
    Public Const ReplyTimeoutMs As Integer = 2000
    Public Const MaxPayload As Integer = 16 * 1024 * 1024

    Private ReadOnly _callback As ClientCallback
    Private _tcp As TcpClient
    Private _stream As NetworkStream

    Public Sub New(ByVal callback As ClientCallback)
        If callback Is Nothing Then Throw New ArgumentNullException("callback")
        _callback = callback
    End Sub

    ''' <summary>The delegate given to New.</summary>
    Public ReadOnly Property ClientCallbackObject As ClientCallback
        Get
            Return _callback
        End Get
    End Property

    ''' <summary>Connects (dropping any earlier connection) and delivers
    ''' "Connected." or "Disconnected." on channel 255.</summary>
    Public Sub Connect(ByVal server As String, ByVal port As Integer)
        CloseConnection()
        Dim tcp As New TcpClient()
        Dim ok As Boolean = False
        Try
            Dim ar As IAsyncResult = tcp.BeginConnect(server, port, Nothing, Nothing)
            If ar.AsyncWaitHandle.WaitOne(ConnectTimeoutMs) Then
                tcp.EndConnect(ar)
                ok = tcp.Connected
            End If
        Catch ex As Exception
            ok = False
        End Try
        If ok Then
            tcp.NoDelay = True
            _tcp = tcp
            _stream = tcp.GetStream()
            DeliverStatus("Connected.")
        Else
            tcp.Close()
            DeliverStatus("Disconnected.")
        End If
    End Sub

    ''' <summary>Sends one message and delivers the server's reply (see the top of the file).</summary>
    Public Sub SendBytes(ByVal bytes As Byte(), Optional ByVal channel As Byte = 1)
        If bytes Is Nothing Then bytes = New Byte() {}
        Dim tcp As TcpClient = _tcp
        Dim stream As NetworkStream = _stream
        If tcp Is Nothing OrElse stream Is Nothing Then
            DeliverStatus("Disconnected.")
            Return
        End If
        Dim reply As Byte() = Nothing
        Dim replyChannel As Integer
        Try
            WriteFrame(stream, channel, bytes)
            If Not ReadFrame(tcp.Client, stream, ReplyTimeoutMs, replyChannel, reply) Then
                CloseConnection()
                Return
            End If
        Catch ex As Exception
            ' IOException, SocketException, ObjectDisposedException: the connection is gone
            CloseConnection()
            DeliverStatus("Disconnected.")
            Return
        End Try
        _callback(reply, replyChannel)
    End Sub

    ''' <summary>Closes the connection; delivers nothing.</summary>
    Public Sub StopRunning()
        CloseConnection()
    End Sub

    Private Sub CloseConnection()
        Dim tcp As TcpClient = _tcp
        _tcp = Nothing
        _stream = Nothing
        If tcp IsNot Nothing Then
            Try
                tcp.Close()
            Catch
            End Try
        End If
    End Sub

    Private Sub DeliverStatus(ByVal text As String)
        _callback(Encoding.UTF8.GetBytes(text), StatusChannel)
    End Sub

    Private Shared Sub WriteFrame(ByVal stream As Stream, ByVal channel As Byte, ByVal payload As Byte())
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

    ' True and the message when one arrived in time; False on timeout;
    ' throws IOException when the server closed the connection or sent a bad frame.
    Private Shared Function ReadFrame(ByVal sock As Socket, ByVal stream As NetworkStream, ByVal timeoutMs As Integer,
                                      ByRef channel As Integer, ByRef payload As Byte()) As Boolean
        Dim clock As Stopwatch = Stopwatch.StartNew()
        Dim header(4) As Byte
        If Not ReadExactly(sock, stream, header, clock, timeoutMs) Then Return False
        Dim n As Long = (CLng(header(1)) << 24) Or (CLng(header(2)) << 16) Or (CLng(header(3)) << 8) Or CLng(header(4))
        If n > MaxPayload Then Throw New IOException("reply too long: " & n & " bytes")
        Dim body(CInt(n) - 1) As Byte
        If Not ReadExactly(sock, stream, body, clock, timeoutMs) Then Return False
        channel = header(0)
        payload = body
        Return True
    End Function

    Private Shared Function ReadExactly(ByVal sock As Socket, ByVal stream As NetworkStream, ByVal buf As Byte(),
                                        ByVal clock As Stopwatch, ByVal timeoutMs As Integer) As Boolean
        Dim got As Integer = 0
        While got < buf.Length
            Dim remainingMs As Long = timeoutMs - clock.ElapsedMilliseconds
            If remainingMs <= 0 Then Return False
            If Not stream.DataAvailable Then
                ' Poll is also True when the server closed the connection; Read then returns 0
                If Not sock.Poll(CInt(remainingMs * 1000), SelectMode.SelectRead) Then Return False
            End If
            Dim n As Integer = stream.Read(buf, got, buf.Length - got)
            If n <= 0 Then Throw New IOException("connection closed by the server")
            got += n
        End While
        Return True
    End Function

End Class
