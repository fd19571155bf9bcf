' Wraps WinHttpRequest to send GET or POST requests and return the raw response body, with
' response cookies, headers and text handed back through ByRef strings. GetCookie condenses a
' response's Set-Cookie lines into a "k=v; k=v" string. Cookie_update merges such a string into a
' stored one, in the same format the Cookie argument accepts. The other functions convert text
' between UTF-8 and system-code-page percent escapes, Base64, bit and hex strings, and the script
' escape form. They also compute MD5 hex digests, convert Unix timestamps and read a chosen file
' into bytes.
Imports System.Windows.Forms, System.Text.RegularExpressions, System.IO, System.Text

Module winhttp
    ''' <summary>
    ''' Optional strings default to the literal "Nothing", which marks them as unused; the ByRef
    ''' outputs Setcookies, SetHeader and Result are filled only when the caller passes some other
    ''' value, such as "". Returns ResponseBody, or a message string when Method is not exactly
    ''' "GET" or "POST", a case-sensitive test.
    ''' </summary>
    Public Function winHttpGetResponse(URL As String, Method As String, Data As String, Optional Cookie As String = "Nothing", Optional ByRef Setcookies As String = "Nothing", Optional Header As String = "Nothing", Optional ByRef SetHeader As String = "Nothing", Optional ByRef Result As String = "Nothing", Optional IP As String = "Nothing", Optional Send_byte As Byte() = Nothing)
        Dim HttpReq As Object, thisheader() As String, K As Integer, stemp_header As String, stemp_behind As String
        If Method <> "GET" And Method <> "POST" Then
            Return "传递方法错误"
        Else
            HttpReq = CreateObject("WinHttp.WinHttpRequest.5.1")
            ' The request is opened asynchronously, so WaitForResponse further down is what blocks
            ' until the reply arrives; the resolve, connect, send and receive timeouts are each
            ' 15000 ms.
            HttpReq.Open(Method, URL, True)
            HttpReq.SetTimeouts(15000, 15000, 15000, 15000)
            HttpReq.Option(6) = False
            ' IP is used as a proxy only when it holds a colon, as in a host:port pair; the
            ' "Nothing" default has none, so no proxy is set.
            If InStr(IP, ":") <> 0 Then '这个判断就是判断IP是否输入正确
                HttpReq.SetProxy(2, IP)
            End If
            '处理HTTPHEADER
            If Header = "Nothing" Or Header = "" Then
                HttpReq.SetRequestHeader("Accept", "*/*")
                HttpReq.SetRequestHeader("Accept-Language", "zh-cn")
                HttpReq.SetRequestHeader("User-Agent", "Mozilla/5.0 (Windows NT 10.0) AppleWebKit/537.36 (KHTML, like Gecko) Chrome/50.0.2661.102 Safari/537.36")
                HttpReq.SetRequestHeader("Content-Type", "application/x-www-form-urlencoded")
            Else
                ' Each default header is added only when Header does not already name it; InStr is
                ' case-sensitive, so a Header holding "accept:" still gets the default Accept as
                ' well.
                If InStr(Header, "Accept:") = 0 Then
                    HttpReq.SetRequestHeader("Accept", "*/*")
                End If
                If InStr(Header, "Accept-Language:") = 0 Then
                    HttpReq.SetRequestHeader("Accept-Language", "zh-cn")
                End If
                If InStr(Header, "User-Agent:") = 0 Then
                    HttpReq.SetRequestHeader("User-Agent", "Mozilla/5.0 (Windows NT 10.0) AppleWebKit/537.36 (KHTML, like Gecko) Chrome/50.0.2661.102 Safari/537.36")
                End If
                If InStr(Header, "Content-Type:") = 0 Then
                    HttpReq.SetRequestHeader("Content-Type", "application/x-www-form-urlencoded")
                End If
                ' A Header without CRLF is taken as one "Name: value" line; otherwise each
                ' CRLF-separated line is set, and lines lacking a colon, a name or a value are
                ' skipped.
                If InStr(Header, vbCrLf) = 0 Then
                    stemp_header = Get_Header(Header)
                    stemp_behind = Get_Behind(Header)
                    If stemp_behind <> "" And stemp_header <> "" Then
                        HttpReq.SetRequestHeader(stemp_header, stemp_behind)
                    End If
                Else
                    thisheader = Split(Header, vbCrLf)
                    For K = 0 To UBound(thisheader)
                        stemp_header = Get_Header(thisheader(K))
                        stemp_behind = Get_Behind(thisheader(K))
                        If stemp_behind <> "" And stemp_header <> "" Then
                            HttpReq.SetRequestHeader(stemp_header, stemp_behind)
                        End If
                    Next
                End If
            End If
            ' The length is that of the body that send writes below: none for GET, else Send_byte or
            ' Data as UTF-8.
            HttpReq.SetRequestHeader("Content-Length", If(Method = "GET", 0, If(Send_byte Is Nothing, Encoding.UTF8.GetByteCount(Data), Send_byte.Length)))
            ' A Cookie header is set on every request; with no cookie given, the fixed pair "a=x"
            ' is sent.
            If Cookie <> "Nothing" And Cookie <> "" Then
                HttpReq.SetRequestHeader("Cookie", Cookie)
            Else
                HttpReq.SetRequestHeader("Cookie", "a=x")
            End If
            ' GET sends no body; otherwise Send_byte is sent when given, else the Data string.
            If Method = "GET" Then
                HttpReq.send()
            ElseIf Send_byte Is Nothing Then
                HttpReq.send(Data)
            Else
                HttpReq.send(Send_byte)
            End If
            HttpReq.WaitForResponse()
            If Setcookies <> "Nothing" Then
                Setcookies = GetCookie(HttpReq.getallresponseheaders())
            End If
            If SetHeader <> "Nothing" Then
                SetHeader = HttpReq.getallresponseheaders 'getAllResponseHeaders
            End If
            If Result <> "Nothing" Then
                Result = HttpReq.ResponseText 'WinHttp使用ResponseText属性返回结果
            End If
            Return HttpReq.ResponseBody 'WinHttp使用ResponseBody属性返回结果
        End If
    End Function

    ''' <summary>
    ''' Pairs are separated by "; ", and a pair whose value is "" (two quote marks) or "deleted" is
    ''' dropped. If no old pair survives, the result is "" and n_ck is not used. A new pair with
    ''' such a value is skipped, leaving any old pair of that key in place. Example: "a=1; b=2" with
    ''' "b=3; c=4" gives "a=1; b=3; c=4".
    ''' </summary>
    Public Function Cookie_update(o_ck As String, n_ck As String)
        ' 更新 o_ck 中已有的值，添加 n_ck 中的新值，返回更新后的 cookie
        ' 删除 o_ck 中改为不存在的值
        Dim x, y() As String, i, j As Long, tmp_v, tmp_k As String, o_ck_update As String
        o_ck_update = ""
        n_ck = Trim(n_ck)
        o_ck = Trim(o_ck) 'cookie 头尾删除空格
        ' With one side empty the other side is returned as it is.
        If n_ck = "" Or o_ck = "" Then
            Return o_ck & n_ck
        End If
        y = Split(o_ck, "; ")
        For i = 0 To UBound(y)
            x = y(i)
            ' The value is everything after the first "="; a pair without "=" keeps its whole text
            ' as value.
            tmp_v = Right(x, Len(x) - InStr(x, "="))
            If tmp_v <> """""" And tmp_v <> "deleted" Then
                o_ck_update = o_ck_update & y(i) & "; " 'o_ck 中 其值为非空非删除的 k=v 对。
            End If
        Next
        If Len(o_ck_update) > 2 Then
            '至少包含一对 k = v
            o_ck_update = Left(o_ck_update, Len(o_ck_update) - 2) '删除末尾的"; "
            ' 顺序处理副本里的每一行
            If InStr(n_ck, ";") Then
                y = Split(n_ck, "; ")
                For i = 0 To UBound(y)
                    x = y(i)
                    tmp_v = Right(x, Len(x) - InStr(x, "="))
                    If tmp_v <> """""" And tmp_v <> "deleted" Then
                        tmp_k = Left(x, InStr(x, "="))
                        j = InStr("; " & o_ck_update, "; " & tmp_k)
                        If j = 0 Then
                            o_ck_update = o_ck_update & "; " & y(i)
                        Else
                            ' The key is found only at the start of a pair, so "a=" does not
                            ' match inside "ba=1". Example: with "a=1; b=2" and key "a=", j is 1
                            ' and this leaves "1; b=2"; the next lines cut it at ";" to "a=1",
                            ' and that text, at j, is replaced by the new pair.
                            tmp_v = Right(o_ck_update, Len(o_ck_update) - j - Len(tmp_k) + 1)
                            If InStr(tmp_v, ";") = 0 Then
                                tmp_v = tmp_k & tmp_v
                            Else
                                tmp_v = tmp_k & Left(tmp_v, InStr(tmp_v, ";") - 1)
                            End If
                            ' The new pair is spliced over the old one: the text before j, then
                            ' y(i), then whatever followed the old pair, so the key keeps its
                            ' place.
                            o_ck_update = Left(o_ck_update, j - 1) & y(i) & Mid(o_ck_update, j + Len(tmp_v))
                        End If
                    End If
                Next
            Else
                tmp_v = Right(n_ck, Len(n_ck) - InStr(n_ck, "="))
                If tmp_v <> """""" And tmp_v <> "deleted" Then
                    tmp_k = Left(n_ck, InStr(n_ck, "="))
                    j = InStr("; " & o_ck_update, "; " & tmp_k)
                    If j = 0 Then
                        o_ck_update = o_ck_update & "; " & n_ck
                    Else
                        tmp_v = Right(o_ck_update, Len(o_ck_update) - j - Len(tmp_k) + 1)
                        If InStr(tmp_v, ";") = 0 Then
                            tmp_v = tmp_k & tmp_v
                        Else
                            tmp_v = tmp_k & Left(tmp_v, InStr(tmp_v, ";") - 1)
                        End If
                        o_ck_update = Left(o_ck_update, j - 1) & n_ck & Mid(o_ck_update, j + Len(tmp_v))
                    End If
                End If
            End If
        Else
            o_ck_update = ""
        End If
        Return o_ck_update
    End Function

    ''' <summary>
    ''' Matches only "Set-Cookie: " with that case and spacing, and returns "" when there is none.
    ''' Attributes after each pair's first ";" are dropped. Example: the lines "Set-Cookie: a=1;
    ''' path=/" and "Set-Cookie: b=2" give " a=1;" and " b=2;", joined and trimmed to "a=1; b=2".
    ''' </summary>
    Private Function GetCookie(str As String) '提取Cookie的函数
        Dim i As Long, j As Long, s As String
        i = InStr(str, "Set-Cookie: ")       '先检查有没有 Set-Cookie
        If i = 0 Then Return ""
        str = Right(str, Len(str) - i + 1)   '修剪数据，定位到第一个Set-Cookie
        j = InStr(Split(str, vbCrLf)(0) & "; ", "; ") '检查一个Set-Cookie的范围
        ' "Set-Cookie:" is 11 characters, so each piece starts at the space and ends at the ";" or,
        ' with no attributes, at the line's end. Example: "Set-Cookie: a=1; path=/" gives " a=1;".
        s = Mid(str, 12, j - 12) & ";"   '得到第一条Set-Cookie并返回
        GetCookie = s
        Do
            ' Drops the text through the end of the pair just taken, so the next search starts
            ' after it.
            str = Right(str, Len(str) - j)   '如果有更多的Set-Cookie需要继续处理，没有则都处理过了
            i = InStr(str, "Set-Cookie: ")
            If i = 0 Then Exit Do
            str = Right(str, Len(str) - i + 1)
            j = InStr(Split(str, vbCrLf)(0) & ";", ";")
            s = Mid(str, 12, j - 12) & ";"
            GetCookie = GetCookie & s
        Loop
        ' Removes the final ";" and the first piece's leading space; the later pieces keep theirs,
        ' which gives the "; " separators.
        GetCookie = Trim(Left(GetCookie, Len(GetCookie) - 1))
    End Function

    ''' <summary>
    ''' The trimmed name before the first colon, or "" with no colon.
    ''' </summary>
    Private Function Get_Header(Str As String) '提取头部分
        Dim i As Long

        i = InStr(Str, ":")
        If i = 0 Then
            Return ""
        Else
            Return Trim(Left(Str, i - 1))
        End If
    End Function

    ''' <summary>
    ''' The trimmed text after the first colon, so "Host: a:80" gives "a:80"; "" with no colon.
    ''' </summary>
    Private Function Get_Behind(Str As String) '提取后部分
        Dim i As Long
        i = InStr(Str, ":")
        If i = 0 Then
            Return ""
        Else
            Return Trim(Right(Str, Len(Str) - i))
        End If
    End Function
    Public Function GetImageFromByteArray(bytes() As Byte) As Bitmap
        ' The memory stream is not closed here, as the returned image keeps reading from it.
        Return Image.FromStream(New System.IO.MemoryStream(bytes))
    End Function
    '强制进行UTF8编码
    Function UTF8Encode(ByVal szInput As String) As String
        Dim AC As String, HC As String
        Dim wch As Long, szRet As String
        Dim x As Long
        szRet = ""
        If szInput = "" Then UTF8Encode = szInput : Exit Function
        For x = 1 To Len(szInput)
            '提取一个字符
            AC = Mid(szInput, x, 1)
            'AscW 回传 Unicode 码
            wch = AscW(AC)
            If wch < 0 Then wch = wch + &H10000
            If Asc(AC) >= 65 And Asc(AC) <= 90 Or Asc(AC) >= 97 And Asc(AC) <= 122 Then
                '字母字符不进行转换
                szRet = szRet & AC
            Else
                ' The branch follows the UTF-8 length. Below 0x80 there is one escape, so a line
                ' feed (10) gives "%0A". Below 0x800 there are two bytes, 110xxxxx 10xxxxxx, so
                ' "é" (233) gives "%C3%A9". Anything else takes three bytes, 1110xxxx 10xxxxxx
                ' 10xxxxxx, so 0x4E2D gives "%E4%B8%AD".
                If (wch And &HFF80&) = 0 Then
                    '1字节
                    HC = ""
                    HC = Right("0" & Hex(Asc(AC)), 2)
                    HC = "%" & Left(Hex(Asc(AC)), Math.Max(Len(Hex(Asc(AC))) - 2, 0)) & HC
                    szRet = szRet & HC
                ElseIf (wch And &HF800&) = 0 Then
                    '2字节
                    HC = "%" & Hex(wch \ 64 Or &HC0) & "%" & Hex(wch And &H3F Or &H80)
                    szRet = szRet & HC
                Else
                    '3字节
                    ':注意：UCS2-to-UTF8 并没有将 0xFFFF 做为界限.
                    HC = "%" & Hex(wch \ 4096 Or &HE0) & "%" & _
                    Hex((wch \ 64) And &H3F Or &H80) & "%" & _
                    Hex(wch And &H3F Or &H80)
                    szRet = szRet & HC
                End If
            End If
        Next
        UTF8Encode = szRet
    End Function
    ''' <summary>
    ''' Plain characters are copied, and each pass removes what it consumed from the front of code
    ''' until nothing is left. The lead test is case-sensitive, so a lowercase "%c3" is read as a
    ''' one-byte escape.
    ''' </summary>
    Function UTF8Decode(ByVal code As String) As String
        Dim mychar As String, myasc As String, tempdate As String, myunicode As String, tempnuber As Long, tempasc As String
        If code = "" Then
            UTF8Decode = ""
            Exit Function
        End If
        myunicode = ""
        mychar = Left(code, 1)
        While code <> ""
            tempnuber = Len(code)
            mychar = Left(code, 1)
            ' A lead of %C or %D consumes 6 characters, %E consumes 9, and any other escape
            ' consumes 3 and becomes one Chr.
            If mychar = "%" Then
                If (Mid(code, 2, 1) = "C" Or Mid(code, 2, 1) = "D") Then
                    tempdate = Replace(Mid(code, 1, 6), "%", "")
                    myasc = c10ton(CInt(Val("&H" & Hex(CLng(Val("&H" & tempdate)) And 7999))))
                    tempasc = ""
                    ' c10ton writes no leading zeros, so the bit string is padded to a fixed width
                    ' before bits are picked by position.
                    For tempn = 1 To (16 - Len(myasc))
                        tempasc = tempasc & "0"
                    Next
                    myasc = tempasc & myasc
                    myunicode = myunicode & ChrW(Val("&H" & c2to16(Mid(myasc, 3, 4)) & c2to16(Mid(myasc, 7, 2) + Mid(myasc, 11, 2)) & Right(tempdate, 1)))
                    code = Right(code, tempnuber - 6)
                ElseIf (Mid(code, 2, 1) = "E") Then
                    tempdate = Replace(Mid(code, 1, 9), "%", "")
                    myasc = c10ton(CInt(Val("&H" & Mid(Hex(CLng(Val("&H" & tempdate)) And 999231), 2, 3))))
                    tempasc = ""
                    For tempn = 1 To (10 - Len(myasc))
                        tempasc = tempasc & "0"
                    Next
                    myasc = tempasc & myasc
                    myunicode = myunicode & ChrW(Val("&H" & Mid(tempdate, 2, 1) & c2to16(Mid(myasc, 1, 4)) & c2to16(Mid(myasc, 5, 2) & Right(myasc, 2)) & Right(tempdate, 1)))
                    code = Right(code, tempnuber - 9)
                Else
                    ' Example: "%41" gives "A".
                    myunicode = myunicode & Chr(Val("&H" & Mid(code, 2, 2)))
                    code = Right(code, tempnuber - 3)
                End If
            Else
                myunicode = myunicode & mychar
                code = Right(code, tempnuber - 1)
            End If
        End While
        UTF8Decode = myunicode
    End Function
    ''' <summary>
    ''' Converts a bit string to hex one 4-character group at a time from the left: "01001110" gives
    ''' "4E". A shorter final group is read as its own value.
    ''' </summary>
    Function c2to16(ByVal x As String) As String
        Dim s As Long
        Do While s < Len(x)
            s = s + 1
            c2to16 = c2to16 & Hex(c2to10(Mid(x, s, 4)))
            s = s + 3
        Loop
    End Function

    ''' <summary>
    ''' Sums 2^i for each "1", counting i from the right, so "1110" gives 2+4+8 = 14; any other
    ''' character counts as 0.
    ''' </summary>
    Function c2to10(ByVal x As String) As String
        Dim Result As String, i As Long
        Result = 0
        If x = "0" Then Return Result
        For i = 0 To Len(x) - 1
            If Mid(x, Len(x) - i, 1) = "1" Then Result = Result + (2 ^ i)
        Next
        c2to10 = Result
    End Function

    ''' <summary>
    ''' Writes x in base n by recursion on x \ n, most significant digit first and with no leading
    ''' zeros: 5 in base 2 gives "101". Digit values above 10 become letters through Chr(value +
    ''' 55), so 11 becomes "B".
    ''' </summary>
    Function c10ton(ByVal x As Integer, Optional n As Integer = 2) As String
        Dim y As Integer
        y = x \ n
        If y > 0 Then
            If (x Mod n) > 10 Then
                c10ton = c10ton(y, n) & Chr(x Mod n + 55)
            Else
                c10ton = c10ton(y, n) & x Mod n
            End If
        Else
            If x > 10 Then
                c10ton = Chr(x + 55)
            Else
                c10ton = x
            End If
        End If
    End Function

    Public Function Base64Encode(Str As String) '转换为Base64编码
        ' Code page 0 is the system default ANSI code page, so Base64Decode restores the text only
        ' where the same code page is in use.
        Return Convert.ToBase64String(Encoding.GetEncoding(0).GetBytes(Str))
    End Function

    Public Function Base64Decode(Str As String) '将Base64解码
        Return Encoding.GetEncoding(0).GetString(Convert.FromBase64String(Str))
    End Function
    '要注意的是%0A相当于\n的换行符，是要过滤掉的，否则提交时无法正确提交。
    Function GBKEncode(szInput As String) As String
        Dim tmp As Long, i As Long, szRet As String
        Dim byAsc() As Byte
        szRet = ""

        '将字符串转换成ASCII数组
        byAsc = System.Text.Encoding.Default.GetBytes(szInput)

        '遍历
        i = LBound(byAsc)
        tmp = UBound(byAsc)
        Do While i <= tmp
            szRet = szRet & "%" & Right("0" & Hex(byAsc(i)), 2)
            i = i + 1
        Loop
        Return szRet
    End Function

    ''' <summary>
    ''' All "%" signs are removed first and the rest is read as hex pairs, so "%61%62" becomes the
    ''' bytes 0x61 0x62 and then "ab" in the system code page. An odd last digit is ignored, since
    ''' the pair count is the length \ 2.
    ''' </summary>
    Function GBKDEcode(sInput As String) As String
        sInput = sInput.Replace("%", "")
        Dim i As Integer
        Dim nLenth As Integer
        Dim chr As Integer
        Dim sTmp As String
        Dim buf() As Byte
        sTmp = ""
        nLenth = sInput.Length
        chr = nLenth \ 2
        ReDim buf(chr - 1)
        For i = 1 To chr
            buf(i - 1) = CByte("&H" & sInput.Substring(2 * i - 2, 2))
        Next i
        GBKDEcode = System.Text.Encoding.Default.GetString(buf)
    End Function
    ''' <summary>
    ''' Code 16 keeps digest bytes 4 through 11, the middle 16 of the 32 hex characters; any other
    ''' value gives all 32. Each byte is padded to two lowercase digits. With logic True the
    ''' gb2312_utf8 form of the text is hashed instead.
    ''' </summary>
    Function MD5(ByVal strSource As String, Optional ByVal Code As Integer = 32, Optional ByVal logic As Boolean = False) As String
        Dim temp1 As String, Buffer() As Byte, Hash() As Byte, tmpByte As String
        If logic = True Then
            temp1 = gb2312_utf8(strSource) 'GB2312 To UTF8''
        Else
            temp1 = strSource
        End If
        Debug.Print(temp1)
        ' The text is hashed in the system code page, GBK on a Chinese Windows, as GBKEncode reads it.
        Buffer = System.Text.Encoding.Default.GetBytes(temp1)
        Hash = System.Security.Cryptography.MD5.Create().ComputeHash(Buffer)
        tmpByte = ""
        Select Case Code
            Case 16
                For i = 4 To 11
                    tmpByte = tmpByte & Hex(Hash(i)).PadLeft(2, "0"c).ToLower()
                Next
            Case Else
                For i = 0 To 15
                    tmpByte = tmpByte & Hex(Hash(i)).PadLeft(2, "0"c).ToLower()
                Next
        End Select
        Return tmpByte
    End Function
    ''' <summary>
    ''' Encodes the text as GB2312, converts those bytes to UTF-8, then reads the UTF-8 bytes back
    ''' as GB2312. The result's characters therefore stand for the UTF-8 byte sequence rather than
    ''' the input text; ASCII text comes back unchanged.
    ''' </summary>
    Function gb2312_utf8(Str As String)

        Dim Utf8 As Encoding, GB2312 As Encoding, bGB As Byte()
        Dim bUtf8 As Byte()

        Utf8 = System.Text.Encoding.UTF8   '必须加.UTF8
        GB2312 = System.Text.Encoding.GetEncoding("gb2312")  '必须加.gb2312

        bGB = GB2312.GetBytes(Str)
        bUtf8 = Encoding.Convert(GB2312, Utf8, bGB)

        Return GB2312.GetString(bUtf8)

    End Function
    ''' <summary>
    ''' A missing or unparsable time becomes Now, and a non-numeric zone becomes 0. The time is
    ''' shifted back by the zone's hours and counted in seconds from the epoch written below: a time
    ''' 8 hours past it, with zone 8, gives 0.
    ''' </summary>
    Public Function ToUnixTime(strTime, intTimeZone) '转换为Unix时间戳
        If IsNothing(strTime) Or IsDate(strTime) = False Then strTime = Now
        If IsNothing(intTimeZone) Or IsNumeric(intTimeZone) = False Then intTimeZone = 0
        Dim dtmStart As Object, tmpTime
        dtmStart = DateAdd("h", -intTimeZone, strTime)
        tmpTime = DateDiff("s", "1970-1-1 0:0:0", dtmStart)
        ToUnixTime = tmpTime
    End Function

    ''' <summary>
    ''' Non-numeric input returns Now. Only the first ten characters are used, so a 13-digit
    ''' millisecond value such as 1700000000123 is read as 1700000000 seconds. The zone's hours are
    ''' then added.
    ''' </summary>
    Public Function FromUnixTime(intTime, intTimeZone) 'Unix时间戳转换为时间
        If IsNothing(intTime) Or IsNumeric(intTime) = False Then
            FromUnixTime = Now
        Else
            If IsNothing(intTime) Or IsNumeric(intTimeZone) = False Then intTimeZone = 0
            If Len(CStr(intTime)) > 10 Then intTime = Left(intTime, 10)
            Dim dtmStart As Object
            dtmStart = DateAdd("s", intTime, "1970-1-1 0:0:0")
            FromUnixTime = DateAdd("h", intTimeZone, dtmStart)
        End If
    End Function

    Public Function Usc2_Ansi(Str As String)
        Dim Jse As Object
        ' The \u form that Ansi_Usc2 gives is turned back into %u for unescape; then backslash is
        ' escaped first so the escapes added next are not doubled, as the text sits inside a
        ' single-quoted script literal.
        Dim SafeStr As String = Replace(Replace(Replace(Replace(Replace(Str, "\u", "%u"), "\", "\\"), "'", "\'"), vbCr, "\r"), vbLf, "\n")
        Jse = New JScript
        Jse.Initialization("function xx(){var x='" & SafeStr & "';return unescape(x);}")
        Return Jse.Eval("xx()")
    End Function

    Public Function Ansi_Usc2(Str As String)
        Dim Jse As Object
        ' Backslash is escaped before the other escapes are added so they are not doubled; quotes
        ' and line breaks would otherwise end or break the single-quoted literal.
        Dim SafeStr As String = Replace(Replace(Replace(Replace(Str, "\", "\\"), "'", "\'"), vbCr, "\r"), vbLf, "\n")
        Jse = New JScript
        Jse.Initialization("function xx(){var x='" & SafeStr & "';return escape(x);}")
        Dim JsText As String
        JsText = Jse.Eval("xx()")
        JsText = JsText.Replace("%u", "\u")
        Return JsText
    End Function

    ''' <summary>
    ''' Returns the chosen path, or "" when the dialog is cancelled; if showing the dialog fails,
    ''' the error goes to a message box and "" is returned.
    ''' </summary>
    Public Function Open_File()
        Dim my As New OpenFileDialog
        Try
            my.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.OkOnly, "错误提示")
        End Try
        Return my.FileName
    End Function
    Public Function Read_File(File As String)
        Dim FS As New FileStream(File, FileMode.OpenOrCreate, FileAccess.Read)
        Debug.Print(CStr(FS.Length))
        ' The upper bound is Length - 1, so the array holds exactly Length bytes, and an empty
        ' file gives an empty array.
        Dim Btye(FS.Length - 1) As Byte
        Dim BinR As New BinaryReader(FS)
        BinR.Read(Btye, 0, Btye.Length)
        FS.Close()
        Return Btye
    End Function
End Module
