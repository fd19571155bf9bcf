''' <summary>
''' Checks the buttons of the encoding tab: each test writes a source text, clicks one button
''' through Convert and compares the result box, and the expected strings are worked examples of
''' each conversion under the GBK system code page that the tests run under.
''' </summary>
Public Class CodingTabTests
    Inherits FormTest

    ''' <summary>
    ''' Convert returns whatever the result box holds after the click, so a button that does nothing
    ''' on its input shows the earlier result, which the last test relies on.
    ''' </summary>
    Private Function Convert(Button As Button, Source As String) As String
        Form.Text_b_Source.Text = Source
        Click(Button)
        Return Form.Text_b_result.Text
    End Function

    <Fact>
    Public Sub Utf8EncodeAndDecode()
        ' Each non-ASCII character becomes its UTF-8 bytes in percent form, so é gives two bytes
        ' and 中 three, while the space becomes %20 rather than a plus sign.
        Assert.Equal("%C3%A9%E4%B8%AD%D0%B0a%20", Convert(Form.Button_UTF8E, "é中аa "))
        Assert.Equal("é中аa ", Convert(Form.Button_UTF8D, "%C3%A9%E4%B8%AD%D0%B0a%20"))
    End Sub

    ''' <summary>
    ''' The tests run under LANG=zh_CN.GBK, the system code page of a Chinese Windows.
    ''' </summary>
    <Fact>
    Public Sub GbkEncodeAndDecode()
        ' Unlike the UTF-8 button, this one percent-encodes even the tab and the letter (%09,
        ' %61), and 中 takes two GBK bytes.
        Assert.Equal("%D6%D0%09%61", Convert(Form.Button_GBKE, "中" & vbTab & "a"))
        Assert.Equal("中" & vbTab & "a", Convert(Form.Button_GBKD, "%D6%D0%09%61"))
    End Sub

    <Fact>
    Public Sub Base64EncodeAndDecodeInTheSystemCodePage()
        ' In GBK, 中a is three bytes (D6 D0 61, as the test above shows), and Base64 turns three
        ' bytes into exactly four characters with no padding.
        Assert.Equal("1tBh", Convert(Form.Button_BASEE, "中a"))
        Assert.Equal("中a", Convert(Form.Button_BASED, "1tBh"))
    End Sub

    <Fact>
    Public Sub Md5Gives32HexDigitsOfTheTextInTheSystemCodePage()
        Assert.Equal("900150983cd24fb0d6963f7d28e17f72", Convert(Form.Button_MD5, "abc"))
        ' The first value is the well-known MD5 of abc, where the code page makes no difference;
        ' the second differs from the MD5S value below for the same text because the bytes hashed
        ' here are GBK.
        Assert.Equal("d8b716e5b5c2246ae30fcbd5483c4e32", Convert(Form.Button_MD5, "中a"))
    End Sub

    <Fact>
    Public Sub Md5ScriptHashesTheUtf8Text()
        Assert.Equal("895829f14593ec872c7946217df3897d", Convert(Form.Button_MD5S, "中a"))
    End Sub

    <Fact>
    Public Sub Md5ScriptTakesQuotesBackslashesAndLineBreaksAsText()
        ' The quote, backslash and CRLF must be hashed as plain characters; a path that dropped or
        ' altered any of them would not give this value.
        Assert.Equal("0ec96f889b3d6a6152cd939d22d36d0a", Convert(Form.Button_MD5S, "中'\" & vbCrLf))
    End Sub

    <Fact>
    Public Sub TextToTimestampAndBack()
        ' The second check parses the output with CDate, so its display format may vary as long as
        ' it reads back as the same time.
        Assert.Equal("1577836800", Convert(Form.Button_Str_time, "2020-01-01 11:00:00"))
        Assert.Equal(#2020-01-01 11:00:00#, CDate(Convert(Form.Button_Time_str, "1577836800")))
    End Sub

    <Fact>
    Public Sub AnsiToUsc2AndBack()
        Dim Usc2 As String = Convert(Form.Button_AnsiTousc2, "中a ")
        Assert.Equal("\u4E2Da%20", Usc2)
        Assert.Equal("中a ", Convert(Form.Button_usc2Toansi, Usc2))
    End Sub

    <Fact>
    Public Sub SwapClearAndAnEmptySourceDoesNothing()
        ' With an empty source the MD5 button leaves the result box alone, so the preset b
        ' survives the click.
        Form.Text_b_result.Text = "b"
        Assert.Equal("b", Convert(Form.Button_MD5, ""))
        FormDriver.SwapAndClear(Form.Text_b_Source, Form.Text_b_result, Form.Button_b_exchange, Form.Button_b_empty)
    End Sub
End Class
