''' <summary>
''' Tests the task tab, where requests are queued as rows of ListView1 and run in order. AddTask
''' fills the entry boxes and adds a row. A run then works through the rows against a LoopbackServer
''' that answers in queue order, and a captcha image pauses the run until a code is typed. Status
''' reads each row's progress column.
''' </summary>
Public Class TaskTabTests
    Inherits FormTest

    ''' <summary>
    ''' A task with data is added as POST and one without as GET, and a captcha length turns the
    ''' captcha check on.
    ''' </summary>
    Private Sub AddTask(Url As String, Optional Data As String = "", Optional Key As String = "", Optional Time As String = "", Optional CaptchaLength As String = "", Optional ReturnText As Boolean = False)
        Form.Text_m_url.Text = Url
        Form.Combo_method.SelectedIndex = If(Data = "", 0, 1)
        Form.Text_m_data.Text = Data
        Form.Text_m_key.Text = Key
        Form.Text_m_time.Text = Time
        Form.Check_cap.Checked = CaptchaLength <> ""
        Form.Text_cap_len.Text = CaptchaLength
        Form.Check_return.Checked = ReturnText
        Click(Form.Button_m_add)
    End Sub

    Private Function Status(Row As Integer) As String
        ' SubItems index 7 is the status column, the eighth of the eleven.
        Return Form.ListView1.Items(Row).SubItems(7).Text
    End Function

    <Fact>
    Public Sub AddTasksClearTheBoxesAndTheList()
        ' Adding a task without a URL is refused with a message.
        Assert.Equal("尚未填写url", Message(Sub() Click(Form.Button_m_add)))
        Form.Text_m_url.Text = "http://a/login"
        Form.Combo_method.SelectedIndex = 1
        Form.Text_m_data.Text = "u=1"
        Form.Text_m_header.Text = "X-A: 1" & vbCrLf & "X-B: 2"
        Form.Text_m_key.Text = "ok"
        Form.Text_m_time.Text = "100"
        Form.Check_cap.Checked = True
        Form.Text_cap_len.Text = "4"
        Click(Form.Button_m_add)
        Form.Combo_method.SelectedIndex = 0
        Form.Check_cap.Checked = False
        Form.Check_return.Checked = True
        Click(Form.Button_m_add)
        ' Rows show the header lines joined by the literal text &vbcrlf& and the two check boxes
        ' as 真 or 假; with the captcha check off, the length column shows 0 even though the box
        ' still holds 4.
        Assert.Equal({"1|http://a/login|POST|u=1|X-A: 1&vbcrlf&X-B: 2|ok|100|等待执行|真|4|假",
                      "2|http://a/login|GET||X-A: 1&vbcrlf&X-B: 2|ok|100|等待执行|假|0|真"}, Rows(Form.ListView1))
        Click(Form.Button_m_empty_e)
        Assert.Equal("", Form.Text_m_url.Text & Form.Text_m_data.Text & Form.Text_m_header.Text & Form.Text_m_key.Text & Form.Text_m_time.Text)
        Click(Form.Button_m_empty_l)
        Assert.Empty(Rows(Form.ListView1))
        ' Clearing the list removes the rows but keeps all eleven columns.
        Assert.Equal(11, Form.ListView1.Columns.Count)
    End Sub

    <Fact>
    Public Sub ExportedListPastesBackAsTheSameRows()
        AddTask("http://a/login", Data:="u=1", Key:="ok", Time:="100", CaptchaLength:="4")
        AddTask("http://a/next", ReturnText:=True)
        Dim Exported = Rows(Form.ListView1)
        ' Export copies the rows to the clipboard and paste reads them back, so the round trip
        ' must restore every cell.
        Assert.Contains("任务文本已经复制到剪辑版", Message(Sub() Click(Form.Button_m_export)))
        Click(Form.Button_m_empty_l)
        Click(Form.Button_m_paste)
        Assert.Equal(Exported, Rows(Form.ListView1))
    End Sub

    <Fact>
    Public Sub RunGoesThroughTheTasksUntilAKeyIsMissing()
        ' Starting with an empty list is refused.
        Assert.Equal("不存在可操作的任务", Message(Sub() Click(Form.Button_m_start)))
        ' The four queued replies serve the first four tasks in order: a page that sets a cookie,
        ' a PNG captcha, a page containing the key OK, and one without the key MISSING.
        Using Server As New LoopbackServer(LoopbackServer.Reply("welcome", "Set-Cookie: sid=abc; path=/" & vbCrLf), PostTabTests.Png(), LoopbackServer.Reply("code OK"), LoopbackServer.Reply("nothing"))
            AddTask(Server.Url & "login", ReturnText:=True)
            AddTask(Server.Url & "captcha", CaptchaLength:="4")
            ' {code} in both the URL and the data is replaced by the captcha code typed during the
            ' earlier task.
            AddTask(Server.Url & "check?c={code}", Data:="code={code}", Key:="OK", Time:="100")
            AddTask(Server.Url & "next", Key:="MISSING")
            AddTask(Server.Url & "never")
            Click(Form.Button_m_start)
            ' The captcha task's row shows the waiting status once its image is in Picture_cap.
            Assert.True(WaitUntil(Function() Status(1) = "等待输入验证码"))
            Assert.Equal(New Drawing.Size(3, 2), Form.Picture_cap.Image.Size)
            ' The run clears the box just after it shows the prompt, so the code is typed again
            ' while the box is empty, as a user would.
            Assert.True(WaitUntil(Function()
                                      ' Setting the code only while the box is empty keeps
                                      ' retyping it after the run clears the box, and the wait
                                      ' ends once the fourth task has failed its key check.
                                      If Form.Text_cap.Text = "" Then Form.Text_cap.Text = "ab12"
                                      Return Status(3) = "不存在关键词"
                                  End Function))
            ' The fourth task stops the run, so the fifth keeps its waiting status and never
            ' reaches the server, which is why only four requests arrive.
            Assert.Equal({"访问完成", "访问完成", "访问完成", "不存在关键词", "等待执行"}, Enumerable.Range(0, 5).Select(AddressOf Status))
            Assert.Contains("welcome" & vbCrLf, Form.Text_echo.Text)
            Assert.Equal(4, Server.Heads.Count)
            Assert.StartsWith("POST /check?c=ab12 HTTP/1.1", Server.Heads(2))
            Assert.Equal("code=ab12", Text.Encoding.UTF8.GetString(Server.Bodies(2)))
            ' The cookie set by the first reply goes out with each later request.
            Assert.Contains("Cookie: sid=abc" & vbCrLf, Server.Heads(1))
            Assert.Contains("Cookie: sid=abc" & vbCrLf, Server.Heads(2))
        End Using
    End Sub

    <Fact>
    Public Sub StopEndsARunThatWaits()
        Using Server As New LoopbackServer(PostTabTests.Png())
            ' A single captcha task keeps the run waiting for a code, and the stop button has to
            ' end that wait.
            AddTask(Server.Url, CaptchaLength:="4")
            Click(Form.Button_m_start)
            Assert.True(WaitUntil(Function() Status(0) = "等待输入验证码"))
            Click(Form.Button_m_stop)
            ' The stop is confirmed by its own message in the echo box.
            Assert.True(WaitUntil(Function() Form.Text_echo.Text.Contains("POST封包模拟提交主线程强制终止完成")))
        End Using
    End Sub

    <Fact>
    Public Sub AnUnreachableHostEndsTheRunWithItsError()
        ' The server is disposed before the run starts, so the task hits a closed port; the run
        ' ends and writes the error, including the system's refused text, to the echo box.
        Using Closed As New LoopbackServer()
            AddTask(Closed.Url)
        End Using
        Click(Form.Button_m_start)
        Assert.True(WaitUntil(Function() Form.Text_echo.Text.Contains("POST封包模拟提交出错")))
        Assert.Contains("refused", Form.Text_echo.Text)
    End Sub
End Class
