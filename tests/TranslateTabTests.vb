Public Class TranslateTabTests
    Implements IDisposable
    Private ReadOnly Form As Main_F = OpenForm()

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Close()
    End Sub

    <Fact>
    Public Sub SwapAndClear()
        Form.Text_Source.Text = "你好"
        Form.Text_Result.Text = "hello"
        Click(Form.Button_exchange)
        Assert.Equal("hello", Form.Text_Source.Text)
        Assert.Equal("你好", Form.Text_Result.Text)
        Click(Form.Button_f_empty)
        Assert.Equal("", Form.Text_Source.Text & Form.Text_Result.Text)
    End Sub
End Class
