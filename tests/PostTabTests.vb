Public Class PostTabTests
    Implements IDisposable
    Private ReadOnly Form As Main_F = OpenForm()

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Close()
    End Sub

    <Fact>
    Public Sub EmptyClearsUrlDataHeadAndCookies()
        Form.Text_Data.Text = "a=1"
        Form.Text_Header.Text = "X-A: 1"
        Form.Text_Cookies.Text = "c=1"
        Click(Form.Button_empty)
        Assert.Equal("", Form.Text_Url.Text & Form.Text_Data.Text & Form.Text_Header.Text & Form.Text_Cookies.Text)
    End Sub

    <Fact>
    Public Sub ResponseTextMovesToTheCodingTab()
        Form.Text_return.Text = "%E4%B8%AD"
        Click(Form.Button_move)
        Assert.Equal("%E4%B8%AD", Form.Text_b_Source.Text)
        Assert.Equal(2, Form.TabControl2.SelectedIndex)
    End Sub
End Class
