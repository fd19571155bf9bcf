Imports System.IO, System.Net, System.Runtime.InteropServices, System.Text, System.Text.RegularExpressions

''' <summary>
''' Stand-in for the Windows COM object WinHttp.WinHttpRequest.5.1, which this machine lacks:
''' CreateObject in winhttp.vb finds this class by its ProgId. It holds only the members that
''' winHttpGetResponse calls, and does real HTTP through the framework's HttpWebRequest.
''' </summary>
<ProgId("WinHttp.WinHttpRequest.5.1")>
Public Class WinHttpRequest
    Private Request As HttpWebRequest
    Private AllHeaders As String = ""
    Private Body As Byte() = {}
    Private Charset As String = ""

    ''' <summary>
    ''' Async is taken as given: send writes the body and WaitForResponse reads the reply.
    ''' </summary>
    Public Sub Open(Method As String, Url As String, Optional Async As Boolean = False)
        Request = CType(WebRequest.Create(Url), HttpWebRequest)
        Request.Method = Method
        ' WinHTTP sends no "Expect: 100-continue" of its own.
        Request.ServicePoint.Expect100Continue = False
    End Sub

    ''' <summary>
    ''' Milliseconds, as in WinHTTP. HttpWebRequest has one limit for the whole exchange and one
    ''' for each read or write.
    ''' </summary>
    Public Sub SetTimeouts(Resolve As Integer, Connect As Integer, Send As Integer, Receive As Integer)
        Request.Timeout = Resolve + Connect + Send + Receive
        Request.ReadWriteTimeout = Math.Max(Send, Receive)
    End Sub

    ''' <summary>
    ''' Option 6 is WinHttpRequestOption_EnableRedirects: with False a 3xx reply is itself returned.
    ''' </summary>
    Public WriteOnly Property [Option](Index As Integer) As Object
        Set(Value As Object)
            If Index = 6 Then Request.AllowAutoRedirect = CBool(Value)
        End Set
    End Property

    ''' <summary>
    ''' Setting 2 is HTTPREQUEST_PROXYSETTING_PROXY, Server being "host:port". Without it the
    ''' machine's proxy setting applies, as in WinHTTP: under Mono the http_proxy variable.
    ''' </summary>
    Public Sub SetProxy(Setting As Integer, Server As String)
        If Setting = 2 Then Request.Proxy = New WebProxy(Server)
    End Sub

    ''' <summary>
    ''' The headers that HttpWebRequest guards go through its properties, so that each is sent as
    ''' given. Content-Length is left to the body that send writes.
    ''' </summary>
    Public Sub SetRequestHeader(Name As String, Value As String)
        Select Case Name.ToLower()
            Case "accept" : Request.Accept = Value
            Case "user-agent" : Request.UserAgent = Value
            Case "content-type" : Request.ContentType = Value
            Case "referer" : Request.Referer = Value
            Case "host" : Request.Host = Value
            Case "connection" : Request.KeepAlive = Value.ToLower() <> "close"
            Case "expect" : Request.ServicePoint.Expect100Continue = True
            Case "date" : Request.Date = DateTime.Parse(Value)
            Case "if-modified-since" : Request.IfModifiedSince = DateTime.Parse(Value)
            Case "content-length"
            Case Else : Request.Headers.Set(Name, Value)
        End Select
    End Sub

    ''' <summary>
    ''' No body for GET; a String goes as UTF-8 and a Byte() as it is.
    ''' </summary>
    Public Sub send(Optional Content As Object = Nothing)
        If Content Is Nothing Then Return
        Dim Bytes As Byte() = If(TypeOf Content Is Byte(), Content, Encoding.UTF8.GetBytes(CStr(Content)))
        Request.ContentLength = Bytes.Length
        Using Stream = Request.GetRequestStream()
            Stream.Write(Bytes, 0, Bytes.Length)
        End Using
    End Sub

    ''' <summary>
    ''' Reads the whole reply and closes it. A reply with an error status is a reply like any other.
    ''' </summary>
    Public Sub WaitForResponse()
        Dim Response As HttpWebResponse
        Try
            Response = CType(Request.GetResponse(), HttpWebResponse)
        Catch ex As WebException When ex.Response IsNot Nothing
            Response = CType(ex.Response, HttpWebResponse)
        End Try
        Using Response
            For i = 0 To Response.Headers.Count - 1
                For Each Value In Response.Headers.GetValues(i)
                    AllHeaders &= Response.Headers.GetKey(i) & ": " & Value & vbCrLf
                Next
            Next
            Charset = Regex.Match(Response.ContentType, "charset=([\w-]+)", RegexOptions.IgnoreCase).Groups(1).Value
            Using Buffer As New MemoryStream()
                Response.GetResponseStream().CopyTo(Buffer)
                Body = Buffer.ToArray()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' "Name: value" lines joined by CRLF, each Set-Cookie on a line of its own.
    ''' </summary>
    Public Function getAllResponseHeaders() As String
        Return AllHeaders
    End Function

    ''' <summary>
    ''' The body decoded by the charset that the reply names, else as UTF-8.
    ''' </summary>
    Public ReadOnly Property ResponseText As String
        Get
            Return If(Charset = "", Encoding.UTF8, Encoding.GetEncoding(Charset)).GetString(Body)
        End Get
    End Property

    Public ReadOnly Property ResponseBody As Byte()
        Get
            Return Body
        End Get
    End Property
End Class
