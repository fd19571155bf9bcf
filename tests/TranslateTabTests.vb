' Tests the translate form against a local translation server run inside this process. On first
' use, the class asks the OS for a free loopback port, starts the server assembly on a background
' thread and waits until that port listens. Each test instance routes WebRequest's default proxy
' to the server, and Dispose puts the machine proxy back.
Imports System.Net, System.Net.NetworkInformation, System.Net.Sockets

Public Class TranslateTabTests
    Inherits FormTest
    Private ReadOnly MachineProxy As IWebProxy = WebRequest.DefaultWebProxy

    ''' <summary>
    ''' The translation stand-in, started once in this process on a free loopback port, is the
    ''' machine's proxy while a test runs, as http_proxy makes it for the program.
    ''' </summary>
    Private Shared ReadOnly StandInPort As Integer = StartStandIn()

    Private Shared Function StartStandIn() As Integer
        ' Port 0 lets the OS choose a free port; the listener is stopped at once so the server can
        ' bind that port.
        Dim Free As New TcpListener(IPAddress.Loopback, 0)
        Free.Start()
        Dim Port = CType(Free.LocalEndpoint, IPEndPoint).Port
        Free.Stop()
        Dim Server As New Thread(Sub() AppDomain.CurrentDomain.ExecuteAssemblyByName("TranslateServer", Port.ToString())) With {.IsBackground = True}
        Server.Start()
        ' Returning only after a listener is active on the port keeps the first request from
        ' arriving before the server binds.
        WaitUntil(Function() IPGlobalProperties.GetIPGlobalProperties().GetActiveTcpListeners().Any(Function(Listener) Listener.Port = Port))
        Return Port
    End Function

    Public Sub New()
        WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1:" & StandInPort)
    End Sub

    Public Overrides Sub Dispose()
        ' Restoring the proxy before base disposal keeps later tests in other classes off the
        ' local server.
        WebRequest.DefaultWebProxy = MachineProxy
        MyBase.Dispose()
    End Sub

    <Fact>
    Public Sub TranslatesChineseToEnglishAndEnglishToChinese()
        Form.Text_Source.Text = "你好世界"
        Click(Form.Button_translate)
        Assert.Equal("hello world", Form.Text_Result.Text)
        Form.Text_Source.Text = "I love you"
        Click(Form.Button_translate)
        Assert.Equal("我 爱 你", Form.Text_Result.Text)
    End Sub

    <Fact>
    Public Sub AnotherLanguageShowsTheRawReply()
        Form.Text_Source.Text = "123"
        ' The expected message is a fixed prefix, a line feed, then the server's JSON verbatim,
        ' since its lan field is unknown.
        Assert.Equal("系统未识别的语言格式：" & vbLf & "{""error"":0,""msg"":""success"",""lan"":""unknown""}", Message(Sub() Click(Form.Button_translate)))
    End Sub

    <Fact>
    Public Sub SwapAndClear()
        FormDriver.SwapAndClear(Form.Text_Source, Form.Text_Result, Form.Button_exchange, Form.Button_f_empty)
    End Sub
End Class
