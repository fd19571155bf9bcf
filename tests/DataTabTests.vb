''' <summary>
''' Checks the data tab, which splits POST data and cookie strings into one pair per line, joins
''' them back, and merges two cookie strings; each test fills the source box and reads the result
''' box through Convert.
''' </summary>
Public Class DataTabTests
    Inherits FormTest

    Private Function Convert(Button As Button, Source As String) As String
        Form.Text_j_Source.Text = Source
        Click(Button)
        Return Form.Text_j_result.Text
    End Function

    <Fact>
    Public Sub PostDataSplitsIntoLinesAndJoinsBack()
        ' Splitting ends every pair with CRLF, the last one too, and joining drops those line ends
        ' to give back the original string.
        Assert.Equal("a=1" & vbCrLf & "b=2" & vbCrLf, Convert(Form.Button_j_POST, "a=1&b=2"))
        Assert.Equal("a=1&b=2", Convert(Form.Button_z_POST, "a=1" & vbCrLf & "b=2" & vbCrLf))
    End Sub

    <Fact>
    Public Sub CookiesSplitIntoLinesAndJoinBack()
        ' Cookies split on "; " and are joined back with the same separator.
        Assert.Equal("a=1" & vbCrLf & "b=2" & vbCrLf, Convert(Form.Button_j_Cookie, "a=1; b=2"))
        Assert.Equal("a=1; b=2", Convert(Form.Button_z_Cookie, "a=1" & vbCrLf & "b=2" & vbCrLf))
    End Sub

    <Fact>
    Public Sub CookieMergeUpdatesWholeNamesAndAddsAndTakesAnEmptySide()
        ' Pairs from Text_j_cookie replace same-named pairs of the source in place, and new names
        ' are appended, so b=2 becomes b=3 and c=4 goes on the end.
        Form.Text_j_cookie.Text = "b=3; c=4"
        Assert.Equal("a=1; b=3; c=4", Convert(Form.Button_j_update, "a=1; b=2"))
        Form.Text_j_cookie.Text = "a=3; c=4"
        ' Names are compared whole: a=3 replaces a=1 but leaves ba=1 alone, even though ba ends
        ' with a.
        Assert.Equal("ba=1; a=3; c=4", Convert(Form.Button_j_update, "ba=1; a=1"))
        Form.Text_j_cookie.Text = "a=3"
        Assert.Equal("ba=1; a=3", Convert(Form.Button_j_update, "ba=1; a=1"))
        ' An empty side on either end gives the other side back unchanged.
        Form.Text_j_cookie.Text = ""
        Assert.Equal("a=1", Convert(Form.Button_j_update, "a=1"))
        Form.Text_j_cookie.Text = "a=1"
        Assert.Equal("a=1", Convert(Form.Button_j_update, ""))
    End Sub

    <Fact>
    Public Sub SwapAndClear()
        FormDriver.SwapAndClear(Form.Text_j_Source, Form.Text_j_result, Form.Button_j_exchange, Form.Button_j_empty)
    End Sub
End Class
