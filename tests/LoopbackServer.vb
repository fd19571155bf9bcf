' Gives the tests a real HTTP peer on a free local port. The constructor queues the canned replies
' and starts a background thread that accepts one connection at a time, records the request and
' writes one reply. Tests aim the form at Url, wait for the form to react, then inspect Heads and
' Bodies; Dispose stops the listener, which ends that thread.
Imports System.Net, System.Net.Sockets, System.Text

''' <summary>
''' An HTTP server on 127.0.0.1 for the tests: it keeps each request's head and body and answers
''' with the next of its replies, then closes the connection.
''' </summary>
Public Class LoopbackServer
    Implements IDisposable
    ''' <summary>
    ''' Port 0 lets the system pick a free port, which Url reads back once the listener has started.
    ''' </summary>
    Private ReadOnly Listener As New TcpListener(IPAddress.Loopback, 0)
    Private ReadOnly Replies As Queue(Of Byte())
    ''' <summary>
    ''' Heads and Bodies grow in step, with index n holding the n-th request; both are filled under
    ''' a lock on Heads because the tests read them from another thread.
    ''' </summary>
    Public ReadOnly Heads As New List(Of String)
    Public ReadOnly Bodies As New List(Of Byte())

    Public Sub New(ParamArray Replies As Byte()())
        ' The listener starts before the constructor returns, so a client can connect at once even
        ' if the serving thread has not yet run.
        Me.Replies = New Queue(Of Byte())(Replies)
        Listener.Start()
        Dim Server As New Thread(AddressOf Serve) With {.IsBackground = True}
        Server.Start()
    End Sub

    Public ReadOnly Property Url As String
        Get
            Return "http://127.0.0.1:" & CType(Listener.LocalEndpoint, IPEndPoint).Port & "/"
        End Get
    End Property

    ''' <summary>
    ''' A reply with the status line, header lines and body given.
    ''' </summary>
    Public Shared Function Reply(Status As String, Headers As String, Body As Byte()) As Byte()
        ' Content-Length is always set from the body and Connection: close is added, so the client
        ' reads exactly the body and the server can then drop the socket; each line in Headers
        ' must end with its own CRLF.
        Dim Head = Encoding.UTF8.GetBytes("HTTP/1.1 " & Status & vbCrLf & Headers & "Content-Length: " & Body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
        Return Head.Concat(Body).ToArray()
    End Function

    Public Shared Function Reply(Body As String, Optional Headers As String = "") As Byte()
        ' Text replies are encoded as UTF-8 and declare that charset, so Chinese text arrives
        ' intact.
        Return Reply("200 OK", "Content-Type: text/html; charset=utf-8" & vbCrLf & Headers, Encoding.UTF8.GetBytes(Body))
    End Function

    Private Sub Serve()
        Try
            Do
                Using Client = Listener.AcceptTcpClient(), Stream = Client.GetStream()
                    Dim Head As New StringBuilder()
                    Dim Octet = 0
                    ' The head is read one byte at a time until the blank line, each byte taken as
                    ' one char, so the body stays unread on the stream; a closed stream also ends
                    ' the loop because ReadByte gives -1.
                    Do Until Head.ToString().EndsWith(vbCrLf & vbCrLf) OrElse Octet < 0
                        Octet = Stream.ReadByte()
                        Head.Append(ChrW(Octet))
                    Loop
                    Dim Length = Text.RegularExpressions.Regex.Match(Head.ToString(), "Content-Length: (\d+)", Text.RegularExpressions.RegexOptions.IgnoreCase).Groups(1).Value
                    ' Without a Content-Length header the body is empty, because an upper bound of
                    ' -1 makes an array of length 0.
                    Dim Body(If(Length = "", 0, CInt(Length)) - 1) As Byte
                    Dim Read = 0
                    Do While Read < Body.Length
                        Read += Stream.Read(Body, Read, Body.Length - Read)
                    Loop
                    SyncLock Heads
                        Heads.Add(Head.ToString())
                        Bodies.Add(Body)
                    End SyncLock
                    ' Once the queued replies run out, each further request gets an empty 200
                    ' reply, so a test need not queue a reply for every request.
                    Dim Answer = If(Replies.Count > 0, Replies.Dequeue(), Reply(""))
                    Stream.Write(Answer, 0, Answer.Length)
                End Using
            Loop
        Catch ex As Exception When TypeOf ex Is SocketException OrElse TypeOf ex Is ObjectDisposedException
            ' The listener was stopped.
        End Try
    End Sub

    ''' <summary>
    ''' Stopping the listener makes AcceptTcpClient throw in Serve, and the catch there treats that
    ''' as the end; a server disposed before use leaves a closed port, which the tests use to get a
    ''' refused connection.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Listener.Stop()
    End Sub
End Class
