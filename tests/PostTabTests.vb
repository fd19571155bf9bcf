' Tests the request tab end to end: the form sends to a LoopbackServer, the test waits with
' WaitUntil for the form to show the reply, then compares what the server recorded with what the
' form shows. Message and PickFile answer the message boxes and the file dialog that a click
' raises. The upload test follows the steps a user would take: tick the option, pick a file, fix
' the data, then send.
Imports System.Drawing, System.Drawing.Imaging, System.IO, System.Text

Public Class PostTabTests
    Inherits FormTest

    ''' <summary>
    ''' A 3 x 2 PNG image, as a server sends it.
    ''' </summary>
    Public Shared Function Png() As Byte()
        ' The bitmap is blank, but its 3 x 2 size survives the PNG round trip, and that size is
        ' what the image checks compare; the task tests queue this same reply as a captcha.
        Using Image As New Bitmap(3, 2), Stream As New MemoryStream()
            Image.Save(Stream, ImageFormat.Png)
            Return LoopbackServer.Reply("200 OK", "Content-Type: image/png" & vbCrLf, Stream.ToArray())
        End Using
    End Function

    <Fact>
    Public Sub EmptyClearsUrlDataHeadAndCookies()
        ' The URL box starts with the default address, so the check below also shows that the
        ' clear button empties it.
        Form.Text_Data.Text = "a=1"
        Form.Text_Header.Text = "X-A: 1"
        Form.Text_Cookies.Text = "c=1"
        Click(Form.Button_empty)
        Assert.Equal("", Form.Text_Url.Text & Form.Text_Data.Text & Form.Text_Header.Text & Form.Text_Cookies.Text)
    End Sub

    <Fact>
    Public Sub ResponseTextMovesToTheCodingTab()
        Form.Text_return.Text = "%E4%B8%AD"
        ' The move button copies the reply text into Text_b_Source and switches the main tabs to
        ' index 2.
        Click(Form.Button_move)
        Assert.Equal("%E4%B8%AD", Form.Text_b_Source.Text)
        Assert.Equal(2, Form.TabControl2.SelectedIndex)
    End Sub
    <Fact>
    Public Sub GetSendsHeaderLinesAndCookiesAndShowsTheReply()
        ' Three Set-Cookie headers, one of them with no attributes, check that each is kept on its
        ' own header line and that only the name=value pairs reach the cookie box, in the order
        ' they were sent.
        Using Server As New LoopbackServer(LoopbackServer.Reply("你好 reply", "Set-Cookie: c=3" & vbCrLf & "Set-Cookie: a=1; path=/" & vbCrLf & "Set-Cookie: b=2; path=/" & vbCrLf))
            Form.Text_Url.Text = Server.Url & "page?q=1"
            Form.Text_Header.Text = "X-Test: 1" & vbCrLf & "Referer: http://r/"
            Form.Text_Cookies.Text = "k=v"
            Click(Form.Button_send)
            ' The reply arrives after the click returns, so the test pumps messages until the
            ' reply box fills before it reads what the server received.
            Assert.True(WaitUntil(Function() Form.Text_return.Text <> ""))
            Assert.StartsWith("GET /page?q=1 HTTP/1.1", Server.Heads(0))
            Assert.Contains("X-Test: 1" & vbCrLf, Server.Heads(0))
            Assert.Contains("Referer: http://r/" & vbCrLf, Server.Heads(0))
            ' Header lines go out one per line as typed, and the cookie box is sent as a Cookie
            ' header.
            Assert.Contains("Cookie: k=v" & vbCrLf, Server.Heads(0))
            Assert.Equal("你好 reply", Form.Text_return.Text)
            Assert.Contains("Set-Cookie: b=2; path=/" & vbCrLf, Form.Text_SetHeader.Text)
            Assert.Equal("c=3; a=1; b=2", Form.Text_setcookies.Text)
        End Using
    End Sub

    <Fact>
    Public Sub BadUrlsAreRefusedAndAnUnreachableHostIsReported()
        Form.Text_Url.Text = ""
        ' An empty URL and one without a scheme are both rejected before any request is made, each
        ' with its own message.
        Assert.Equal("尚未填写URL地址", Message(Sub() Click(Form.Button_send)))
        Form.Text_Url.Text = "www.baidu.com"
        Assert.Equal("URL地址不规范", Message(Sub() Click(Form.Button_send)))
        ' Disposing the server at once leaves a port that nothing listens on, so the send fails
        ' and the refused-connection error is shown in a box.
        Using Closed As New LoopbackServer()
            Form.Text_Url.Text = Closed.Url
        End Using
        Assert.Contains("refused", Message(Sub() Click(Form.Button_send)))
    End Sub

    <Fact>
    Public Sub PostSendsTheDataAsBody()
        Using Server As New LoopbackServer(LoopbackServer.Reply("ok"))
            Form.Text_Url.Text = Server.Url
            ' Index 1 of the method list is POST, as the request line checked below confirms.
            Form.type_method.SelectedIndex = 1
            Form.Text_Data.Text = "a=1&b=中"
            Click(Form.Button_send)
            Assert.True(WaitUntil(Function() Form.Text_return.Text = "ok"))
            Assert.StartsWith("POST / HTTP/1.1", Server.Heads(0))
            ' The data is sent as UTF-8, so 中 arrives as its three UTF-8 bytes.
            Assert.Equal("a=1&b=中", Encoding.UTF8.GetString(Server.Bodies(0)))
        End Using
    End Sub

    <Fact>
    Public Sub ProxyGetsTheAbsoluteUrl()
        Using Proxy As New LoopbackServer(LoopbackServer.Reply("via proxy"))
            Form.Text_Url.Text = "http://example.invalid/p?q=1"
            Form.Check_IP.Checked = True
            ' Authority gives the proxy's host:port, the form that Text_IP takes.
            Form.Text_IP.Text = New Uri(Proxy.Url).Authority
            Click(Form.Button_send)
            Assert.True(WaitUntil(Function() Form.Text_return.Text = "via proxy"))
            ' Through a proxy the request line carries the absolute URL, so the .invalid host
            ' never has to be resolved.
            Assert.StartsWith("GET http://example.invalid/p?q=1 HTTP/1.1", Proxy.Heads(0))
        End Using
    End Sub

    <Fact>
    Public Sub UploadSendsTheFileBytesBetweenTheTextAroundByte()
        ShowTab(Form.Check_send)
        ' Ticking the upload box raises a hint about the {byte} marker; the tab is shown first, as
        ' a user would see it.
        Dim Hint = Message(Sub() Form.Check_send.Checked = True)
        Assert.Contains("{byte}", Hint)
        ' The sample text file next to the program must contain the marker too.
        Assert.Contains("{byte}", File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "上传文件范文示例.txt")))
        Assert.Equal("尚未选择要提交的文件", Message(Sub() Click(Form.Button_send)))
        Dim Upload = Path.GetTempFileName()
        ' The file holds a zero, 255, a CR LF pair and 128, bytes that text decoding or line-end
        ' handling would change, so the body check below proves they are sent untouched.
        File.WriteAllBytes(Upload, {0, 255, 13, 10, 128})
        PickFile(Sub() Click(Form.Button_Open), Upload)
        Assert.Equal(Upload, Form.Text_Flie.Text)
        Form.Text_Data.Text = "a=1"
        ' With a file chosen, data without the {byte} marker is refused, since the file bytes
        ' would have no place in the body.
        Assert.Equal("提交数据里面没有{byte}", Message(Sub() Click(Form.Button_send)))
        Using Server As New LoopbackServer(LoopbackServer.Reply("uploaded"))
            Form.Text_Url.Text = Server.Url
            Form.type_method.SelectedIndex = 1
            Form.Text_Data.Text = "前{byte}后"
            Click(Form.Button_send)
            Assert.True(WaitUntil(Function() Form.Text_return.Text = "uploaded"))
            ' The body is the UTF-8 of the text before the marker, then the file bytes exactly as
            ' stored, then the UTF-8 of the text after it.
            Assert.Equal(Encoding.UTF8.GetBytes("前").Concat({0, 255, 13, 10, 128}).Concat(Encoding.UTF8.GetBytes("后")), Server.Bodies(0))
        End Using
        ' The temp file is deleted only when every check above has passed.
        File.Delete(Upload)
    End Sub

    <Fact>
    Public Sub ImageReplyIsShown()
        Using Server As New LoopbackServer(Png())
            Form.Text_Url.Text = Server.Url
            ' With Check_r_cap ticked the reply shows up in Picture_code, so the test waits for
            ' that image rather than for the reply box.
            Form.Check_r_cap.Checked = True
            Click(Form.Button_send)
            Assert.True(WaitUntil(Function() Form.Picture_code.Image IsNot Nothing))
            Assert.Equal(New Size(3, 2), Form.Picture_code.Image.Size)
        End Using
    End Sub
End Class
