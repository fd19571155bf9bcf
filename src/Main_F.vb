Imports System.Threading

Public Class Main_F
    ''' <summary>
    ''' Each send or start creates a new thread and overwrites these fields, so only the latest
    ''' thread is referenced.
    ''' </summary>
    Dim RunThread As Thread
    Dim M_Run As Thread
    ''' <summary>
    ''' A single parser instance, set up once in Form1_Load, is reused by every translation.
    ''' </summary>
    Dim json_obj = New Json
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "POST封包工具，VB.net学习作品！V1.6【个别代码重写】"
        Text_Url.Text = "https://www.baidu.com"
        type_method.SelectedIndex = 0
        Combo_method.SelectedIndex = 0
        json_obj.Initialization
        ' The cap, len and return columns have width 0 and stay hidden. POST_test still reads them
        ' by index 8, 9 and 10.
        With ListView1
            .View = View.Details
            .FullRowSelect = True
            .Columns.Add("No", 40)
            .Columns.Add("URL", 100)
            .Columns.Add("Method", 60)
            .Columns.Add("Data", 150)
            .Columns.Add("Header", 170)
            .Columns.Add("Key", 50)
            .Columns.Add("Time", 50)
            .Columns.Add("Status", 100)
            .Columns.Add("cap", 0)
            .Columns.Add("len", 0)
            .Columns.Add("return", 0)
        End With
    End Sub
    Private Sub Button_send_Click(sender As Object, e As EventArgs) Handles Button_send.Click
        ' A file path, and "{byte}" in the data to mark its place, are required only when upload
        ' is ticked. Unticked, the request is sent as plain GET or POST.
        If Check_send.Checked And Text_Flie.Text = "" Then
            MsgBox("尚未选择要提交的文件", , "温馨提示")
        ElseIf Check_send.Checked And InStr(Text_Data.Text, "{byte}") = 0 Then
            MsgBox("提交数据里面没有{byte}", , "温馨提示")
        Else
            ' Lets Http_Send and POST_test write to controls straight from their worker threads.
            ' Echo_text and the status cells rely on this.
            Control.CheckForIllegalCrossThreadCalls = False
            ' The request runs off the UI thread so the window stays responsive while it waits.
            RunThread = New Thread(New ThreadStart(AddressOf Http_Send))
            RunThread.Start()
        End If
    End Sub
    Private Sub Http_Send()
        Dim response As String = ""
        Dim setcookies As String = ""
        Dim setheader As String = ""
        Dim istrue As Boolean = False
        '--------------------------------------------------------执行-1----检查URL有效性
        If Text_Url.Text = "" Then
            MsgBox("尚未填写URL地址", , "温馨提示")
        ElseIf InStr(Text_Url.Text, "http://") = 0 And InStr(Text_Url.Text, "https://") = 0 Then
            MsgBox("URL地址不规范", , "温馨提示")
        Else
            istrue = True
        End If
        '--------------------------------------------------------执行-2----USERIP代理
        If istrue Then
            ' A failed request, such as an unreachable host, or a reply that is no image while
            ' 返回图片 is ticked, is shown in a message and not left to end the program.
            Try
                Dim Return_data As Byte()
                Dim userip As String
                ' The proxy is used only when the box is ticked and the text holds ":", as in
                ' host:port. Otherwise "" means no proxy.
                If Check_IP.Checked And InStr(Text_IP.Text, ":") <> 0 Then
                    userip = Text_IP.Text
                Else
                    userip = ""
                End If
                If Check_send.Checked Then
                    '--------------------------------------------------------执行-3--普通POST-附带文件数据
                    Dim strToByteConverter As New System.Text.UTF8Encoding() ' Create the string-to-byte[] converter.
                    Dim PostData = Text_Data.Text
                    Dim inputBytes As Byte()
                    Dim firstbytes As String
                    Dim seconfbytes As String
                    inputBytes = Read_File(Text_Flie.Text)
                    ' Button_send_Click has made sure that Text_Data holds "{byte}"; only the first
                    ' counts. Example: "a{byte}bc" gives InStr = 2, so Left keeps 1 char, "a".
                    firstbytes = Strings.Left(PostData, InStr(PostData, "{byte}", CompareMethod.Binary) - 1)
                    ' "{byte}" is 6 chars, so Len - pos - 5 is the count after the marker. For
                    ' "a{byte}bc" that is 9 - 2 - 5 = 2, giving "bc".
                    seconfbytes = Strings.Right(PostData, Len(PostData) - InStr(PostData, "{byte}", CompareMethod.Binary) - 5)
                    Dim firstByte As Byte() = strToByteConverter.GetBytes(firstbytes) ' Convert firstbytes to byte[].
                    ' Only the text parts go through UTF-8. The file bytes are spliced in as read, so
                    ' binary uploads stay byte-exact.
                    Dim byte_1 As Byte() = firstByte.Concat(inputBytes).ToArray() ' Concatenate firstByte and inputBytes.
                    Dim byte_2 As Byte() = byte_1.Concat(strToByteConverter.GetBytes(seconfbytes)).ToArray() ' Concatenate byte_1 and seconfbytes.
                    If type_method.SelectedIndex = 0 Then
                        '--------------------------------------------------------执行-4--返回图片
                        Return_data = winHttpGetResponse(Text_Url.Text, type_method.Text, "", Text_Cookies.Text, setcookies, Text_Header.Text, setheader, response, userip, byte_2)
                    Else
                        '--------------------------------------------------------执行-4--返回图片
                        Return_data = winHttpGetResponse(Text_Url.Text, type_method.Text, "", Text_Cookies.Text, setcookies, Text_Header.Text, setheader, response, userip, byte_2)
                    End If
                Else
                    If type_method.SelectedIndex = 0 Then
                        '--------------------------------------------------------执行-3--普通GET
                        Return_data = winHttpGetResponse(Text_Url.Text, type_method.Text, "", Text_Cookies.Text, setcookies, Text_Header.Text, setheader, response, userip)
                    Else
                        '--------------------------------------------------------执行-3--普通POST
                        Return_data = winHttpGetResponse(Text_Url.Text, type_method.Text, Text_Data.Text, Text_Cookies.Text, setcookies, Text_Header.Text, setheader, response, userip)
                    End If
                End If
                Text_setcookies.Text = setcookies
                Text_SetHeader.Text = setheader
                ' With "返回图片" ticked, the response bytes are decoded as an image and the text box is
                ' left as it was.
                If Not Check_r_cap.Checked Then
                    Text_return.Text = response
                Else
                    Picture_code.Image = GetImageFromByteArray(Return_data)
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.OkOnly, "错误提示")
            End Try
        End If
    End Sub
    '--------------------------------------------------------执行-6--发送返回文本到编码转换
    Private Sub Button_move_Click(sender As Object, e As EventArgs) Handles Button_move.Click
        Text_b_Source.Text = Text_return.Text
        TabControl2.SelectedIndex = 2
    End Sub
    '--------------------------------------------------------执行-5--清空编辑框
    Private Sub Button_empty_Click(sender As Object, e As EventArgs) Handles Button_empty.Click
        Text_Cookies.Text = ""
        Text_Data.Text = ""
        Text_Header.Text = ""
        Text_Url.Text = ""
    End Sub
    '--------------------------------------------------------执行-7--中英互译
    Private Sub Button_f_empty_Click(sender As Object, e As EventArgs) Handles Button_f_empty.Click
        Text_Result.Text = ""
        Text_Source.Text = ""
    End Sub
    '--------------------------------------------------------执行-8--中英上下互换
    Private Sub Button_exchange_Click(sender As Object, e As EventArgs) Handles Button_exchange.Click
        Dim yuan = Text_Source.Text
        Dim jie = Text_Result.Text
        Text_Result.Text = yuan
        Text_Source.Text = jie
    End Sub
    Private Sub Button_translate_Click(sender As Object, e As EventArgs) Handles Button_translate.Click
        Dim response As String = ""
        Dim Url As String
        Dim UTF8_Url As String = UTF8Encode(Text_Source.Text)
        Url = "http://fanyi.baidu.com/langdetect"
        Dim Post_Data = "query=" & UTF8_Url
        winHttpGetResponse(Url, "POST", Post_Data, , , "X-Requested-With: XMLHttpRequest", , response)
        If InStr(response, """zh""") > 0 Then
            Url = "http://fanyi.baidu.com/v2transapi"
            Post_Data = "from=zh&to=en&query=" & UTF8_Url & "&transtype=realtime&simple_means_flag=3"
            winHttpGetResponse(Url, "POST", Post_Data, , , "X-Requested-With: XMLHttpRequest", , response)
            ' The result box is updated only when the reply holds a dst entry. Otherwise the old
            ' translation stays shown.
            If InStr(response, "{""dst"":") > 0 Then
                json_obj.Analysis(response)
                Text_Result.Text = json_obj.Get_String("trans_result.data[0].dst")
            End If
        ElseIf InStr(response, """en""") > 0 Then
            Url = "http://fanyi.baidu.com/v2transapi"
            Post_Data = "from=en&to=zh&query=" & UTF8_Url & "&transtype=realtime&simple_means_flag=3"
            winHttpGetResponse(Url, "POST", Post_Data, , , "X-Requested-With: XMLHttpRequest", , response)
            If InStr(response, "{""dst"":") > 0 Then
                json_obj.Analysis(response)
                Text_Result.Text = json_obj.Get_String("trans_result.data[0].dst")
            End If
        Else
            ' Any other detected language ends here without a translation request. The raw reply
            ' is shown for inspection.
            MsgBox("系统未识别的语言格式：" & vbLf & response, , "温馨提示")
            Exit Sub
        End If
    End Sub
    '--------------------------------------------------------执行-9--上下互换
    Private Sub Button_b_exchange_Click(sender As Object, e As EventArgs) Handles Button_b_exchange.Click
        Dim yuan = Text_b_Source.Text
        Dim jie = Text_b_result.Text
        Text_b_result.Text = yuan
        Text_b_Source.Text = jie
    End Sub
    '--------------------------------------------------------执行-10--编码转换
    Private Sub Button_b_empty_Click(sender As Object, e As EventArgs) Handles Button_b_empty.Click
        Text_b_result.Text = ""
        Text_b_Source.Text = ""
    End Sub
    Private Sub Button_UTF8E_Click(sender As Object, e As EventArgs) Handles Button_UTF8E.Click
        If Text_b_Source.Text = "" Then
        Else
            Text_b_result.Text = UTF8Encode(Text_b_Source.Text)
        End If
    End Sub
    Private Sub Button_UTF8D_Click(sender As Object, e As EventArgs) Handles Button_UTF8D.Click
        If Text_b_Source.Text = "" Then
        Else
            Text_b_result.Text = UTF8Decode(Text_b_Source.Text)
        End If
    End Sub
    Private Sub Button_GBKE_Click(sender As Object, e As EventArgs) Handles Button_GBKE.Click
        If Text_b_Source.Text = "" Then
        Else
            Text_b_result.Text = GBKEncode(Text_b_Source.Text)
        End If
    End Sub
    Private Sub Button_GBKD_Click(sender As Object, e As EventArgs) Handles Button_GBKD.Click
        If Text_b_Source.Text = "" Then
        Else
            Text_b_result.Text = GBKDEcode(Text_b_Source.Text)
        End If
    End Sub
    Private Sub Button_BASEE_Click(sender As Object, e As EventArgs) Handles Button_BASEE.Click
        If Text_b_Source.Text = "" Then
        Else
            Text_b_result.Text = Base64Encode(Text_b_Source.Text)
        End If
    End Sub
    Private Sub Button_BASED_Click(sender As Object, e As EventArgs) Handles Button_BASED.Click
        If Text_b_Source.Text = "" Then
        Else
            Text_b_result.Text = Base64Decode(Text_b_Source.Text)
        End If
    End Sub
    Private Sub Button_MD5_Click(sender As Object, e As EventArgs) Handles Button_MD5.Click
        If Text_b_Source.Text = "" Then
        Else
            Text_b_result.Text = MD5(Text_b_Source.Text, 32, False)
        End If
    End Sub
    Private Sub Button_MD5S_Click(sender As Object, e As EventArgs) Handles Button_MD5S.Click
        If Text_b_Source.Text = "" Then
        Else
            ' The MD5 script resource is loaded into a new engine on each click.
            Dim mdjs As Object = New JScript()
            mdjs.Initialization(My.Resources.MD5_js)
            ' Backslash is escaped first so the backslashes added for quotes and line breaks are
            ' not doubled again. Example: a'b becomes hex_md5('a\'b').
            Dim js_text As String = Text_b_Source.Text.Replace("\", "\\").Replace("'", "\'").Replace(vbCr, "\r").Replace(vbLf, "\n")
            Text_b_result.Text = mdjs.Eval("hex_md5('" & js_text & "')")
        End If
    End Sub
    Private Sub Button_Str_time_Click(sender As Object, e As EventArgs) Handles Button_Str_time.Click
        If Text_b_Source.Text = "" Then
        Else
            Text_b_result.Text = ToUnixTime(Text_b_Source.Text, 11)
        End If
    End Sub
    Private Sub Button_Time_str_Click(sender As Object, e As EventArgs) Handles Button_Time_str.Click
        If Text_b_Source.Text = "" Then
        Else
            Text_b_result.Text = FromUnixTime(Text_b_Source.Text, 11)
        End If
    End Sub
    '--------------------------------------------------------执行-11--正则调试
    Private Sub Button_matching_Click(sender As Object, e As EventArgs) Handles Button_matching.Click
        With ListView_result
            ' Clear also drops the columns, so view mode and headers are rebuilt on every match
            ' run.
            .Clear()
            .View = View.Details
            .FullRowSelect = True
            .Columns.Add("No", 40)
            .Columns.Add("匹配文本", 200)
        End With
        Label_m_num.Text = "0"
        Label_z_num.Text = "0"
        If Text_p_data.Text <> "" And Text_Expression.Text <> "" Then
            Dim z_num As Integer = 0
            Dim r As Object = New regular()
            r.Initialization(Text_p_data.Text, Text_Expression.Text)
            ' z_num, read from the first match, counts the whole match plus its groups. Value 1
            ' goes under "匹配文本" and values 2..z_num under the z_num-1 group columns, so each row
            ' fills No plus z_num cells.
            If r.Get_m_num > 0 Then
                z_num = r.Get_z_num(1)
                Label_z_num.Text = z_num - 1
                Label_m_num.Text = r.Get_m_num
                For n As Integer = 1 To z_num - 1
                    ListView_result.Columns.Add("子匹配文本" & n, 150)
                Next
                For n As Integer = 1 To r.Get_m_num
                    ' Column 0 holds the 1-based match number.
                    Dim ListViewItem = ListView_result.Items.Add(n)
                    For m As Integer = 1 To z_num
                        ListViewItem.SubItems.Add(r.Get_z_value(n, m))
                    Next
                Next
            Else
                MsgBox("正则匹配失败", , "温馨提示")
            End If
        End If
    End Sub
    '点击节点事件
    Private Sub TreeView1_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles TreeView1.AfterSelect
        Dim r As Object = New regular
        ' The number in the node Name, for example "节点12", picks the text below. Case numbers
        ' follow the designer node names, not the tree order. Category nodes have no case and
        ' leave Text_Explain unchanged.
        r.Initialization(e.Node.Name, "\d+")
        Dim s As String = r.Get_m_value(1)
        Select Case CInt(s)
            Case 1
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "将下一个字符标记为特殊字符或字面值。" & vbCrLf & "例如""n""与字符""n""匹配。""\n""与换行符匹配。序列""\\""与""\""匹配对面，""\(""与""(""匹配。"
            Case 6
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "匹配输入的开始位置。"
            Case 7
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "匹配输入的结尾。"
            Case 8
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "匹配前一个字符零次或几次。"
            Case 9
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "匹配前一个字符一次或多次。"
            Case 10
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "匹配前一个字符零次或一次。"
            Case 11
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "匹配换行符以外的任何字符。"
            Case 12
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "与模式匹配并记住匹配。匹配的子字符串可以从作为结果的Matches集合中使用Item[0]...[n]取得。如果要匹配括号字符(和)，可使用""\(""或""\"")""。"
            Case 13
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "匹配x或y。"
            Case 14
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "n为非负的整数。匹配恰好n次。"
            Case 15
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "n为非负的整数。匹配至少n次。"
            Case 16
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "m和n为非负的整数。匹配至少n次，至多m次。"
            Case 17
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "一个字符集。与括号中字符的其中之一匹配。"
            Case 18
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "一个否定的字符集。匹配不在此括号中的任何字符。"
            Case 19
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "匹配0-9之间的任意1个数字。"
            Case 20
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "表示某个范围内的字符。与指定区间内的任何字符匹配。"
            Case 21
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "表示某个范围内的字符。与指定区间内的任何字符匹配。"
            Case 22
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "否定的字符区间。与不在指定区间内的字符匹配。"
            Case 23
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "与单词的边界匹配，即单词与空格之间的位置。"
            Case 24
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "与非单词边界匹配。""ea*r\B""与""neverearly""中的""ear""匹配。"
            Case 25
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "与一个数字字符匹配。等价于[0-9]。"
            Case 26
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "与非数字的字符匹配。等价于[^0-9]。"
            Case 27
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "与分页符匹配。"
            Case 28
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "与换行符字符匹配。"
            Case 29
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "与回车字符匹配。"
            Case 30
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "与任何白字符匹配，包括空格、制表符、分页符等。等价于""[\f\n\r\t\v]""。"
            Case 31
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "与任何非空白的字符匹配。等价于""[^\f\n\r\t\v]""。"
            Case 32
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "与制表符匹配。"
            Case 33
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "与垂直制表符匹配。"
            Case 34
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "与任何单词字符匹配，包括下划线。等价于""[A-Za-z0-9_]""。"
            Case 35
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "与任何非单词字符匹配。等价于""[^A-Za-z0-9_]""。"
            Case 36
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "匹配num个，其中num为一个正整数。引用回到记住的匹配。"
            Case 37
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "匹配n，其中n是一个八进制换码值。八进制换码值必须是1,2或3个数字长。"
            Case 38
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "匹配n，其中n是一个十六进制的换码值。十六进制换码值必须恰好为两个数字长。"
            Case 41
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "<(\S*?)[^>]*>.*?</\1>|<.*? />" & vbCrLf & "评注：网上流传的版本太糟糕，上面这个也仅仅能匹配部分，对于复杂的嵌套标记依旧无能为力"
            Case 42
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "href *= *['""]*(\S+)[""']" & "评注：匹配网页上的链接地址"
            Case 43
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "\<a href *= *['""]*(\S+)[""'].*\>(.[^\<]*)?\</a>" & vbCrLf & "评注：匹配网页上的链接地址及标题"
            Case 44
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "[a-zA-z]+://[^\s]*" & vbCrLf & "评注：网上流传的版本功能很有限，上面这个基本可以满足需求"
            Case 45
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "[a-zA-Z0-9][-a-zA-Z0-9]{0,62}(\.[a-zA-Z0-9][-a-zA-Z0-9]{0,62})+\.?" & vbCrLf & "评注：一个完整的域名，由根域、顶级域、二级、三级……域名构成，每级域名之间用点分开，每级域名由字母、数字和减号构成（第一个字母不能是减号），不区分大小写，长度不超过63。" & vbCrLf & "很显然，单独的名字可以由正则表达式[a-zA-Z0-9][-a-zA-Z0-9]{0,62}来匹配，而完整的域名至少包括两个名字（比如google.com，由google和com构成），最后可以有一个表示根域的点（在规范中，最后有一个点的才是完整域名，但一般认为包括两个以上名字的域名也是完整域名，哪怕它后面没有点）。"
            Case 46
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "\d+\.\d+\.\d+\.\d+" & vbCrLf & "评注：提取ip地址时有用"
            Case 47
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "\w+([-+.]\w+)*@\w+([-.]\w+)*\.\w+([-.]\w+)*" & vbCrLf & "评注：表单验证时很实用"
            Case 48
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "\<img.*src *= *['""]*(\S+)[""'].*\>" & vbCrLf & "评注：可用在网页图片提取等地方"
            Case 49
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "匹配帐号是否合法(字母开头，允许5-16字节，允许字母数字下划线)：^[a-zA-Z][a-zA-Z0-9_]{4,15}$" & vbCrLf & "评注：表单验证时很实用"
            Case 50
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "^[a-zA-Z]\w{5,17}$" & vbCrLf & "评注：密码正确格式为：以字母开头，长度在6-18之间，只能包含字符、数字和下划线。"
            Case 52
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "\d{3,4}[\s,-]?\d{7,8}" & vbCrLf & "评注：匹配形式如 0123-4567890 或 012-34567890"
            Case 53
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "1[3,4,5,8]\d[\s,-]?\d{4}[\s,-]?\d{4}+" & vbCrLf & "评注：校验手机号码：必须以数字开头，除数字外，可含有""-"" 或空格"
            Case 54
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "[1-9][0-9]{4,}" & vbCrLf & "评注：腾讯QQ号从10000开始"
            Case 55
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "[1-9]\d{5}(?!\d)" & vbCrLf & "评注：中国邮政编码为6位数字"
            Case 56
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "[1-9][0-9,X]{14,17}" & vbCrLf & "评注：中国的身份证为15位或18位"
            Case 57
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "^[1-9]\d*$　 　 //匹配正整数" & vbCrLf & "^-[1-9]\d*$ 　 //匹配负整数" & vbCrLf & "^-?[1-9]\d*$　　 //匹配整数" & vbCrLf & "^[1-9]\d*|0$　 //匹配非负整数(正整数 + 0)" & vbCrLf & "^-[1-9]\d*|0$　　 //匹配非正整数(负整数 + 0)" & vbCrLf & "^[1-9]\d*\.\d*|0\.\d*[1-9]\d*$　　 //匹配正浮点数" & vbCrLf & "^-([1-9]\d*\.\d*|0\.\d*[1-9]\d*)$　 //匹配负浮点数" & vbCrLf & "^-?([1-9]\d*\.\d*|0\.\d*[1-9]\d*|0?\.0+|0)$　 //匹配浮点数" & vbCrLf & "^[1-9]\d*\.\d*|0\.\d*[1-9]\d*|0?\.0+|0$　　  //匹配非负浮点数(正浮点数 + 0)" & vbCrLf & "^(-([1-9]\d*\.\d*|0\.\d*[1-9]\d*))|0?\.0+|0$ //匹配非正浮点数(负浮点数 + 0)" & vbCrLf & "评注：处理大量数据时有用，具体应用时注意修正"
            Case 59
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "[\u4e00-\u9fa5]" & vbCrLf & "评注：匹配中文还真是个头疼的事，有了这个表达式就好办了"
            Case 60
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "包括汉字在内：[^\x00-\xff]" & vbCrLf & "评注：可以用来计算字符串的长度(一个双字节字符长度计2，ASCII字符计1)"
            Case 61
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "\n\s*\r" & vbCrLf & "评注：可以用来删除空白行"
            Case 62
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "^\s*|\s*$" & vbCrLf & "评注：可以用来删除行首行尾的空白字符(包括空格、制表符、换页符等等)，非常有用的表达式"
            Case 63
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "^[A-Za-z]+$　　//匹配由26个英文字母组成的字符串" & vbCrLf & "^[A-Z]+$　　//匹配由26个英文字母的大写组成的字符串" & vbCrLf & "^[a-z]+$　　//匹配由26个英文字母的小写组成的字符串" & vbCrLf & "^[A-Za-z0-9]+$　　//匹配由数字和26个英文字母组成的字符串" & vbCrLf & "^\w+$　　//匹配由数字、26个英文字母或者下划线组成的字符串" & vbCrLf & "评注：最基本也是最常用的一些表达式"
            Case 64
                Text_Explain.Text = e.Node.Text & vbCrLf & "----------------" & vbCrLf & "开始关键字([\s\S]*?)结束关键字"
        End Select
    End Sub
    '--------------------------------------------------------执行-12--编码转换
    Private Sub Button_usc2Toansi_Click(sender As Object, e As EventArgs) Handles Button_usc2Toansi.Click
        If Text_b_Source.Text = "" Then
        Else
            Text_b_result.Text = Usc2_Ansi(Text_b_Source.Text)
        End If
    End Sub
    '--------------------------------------------------------执行-13--数据解析
    Private Sub Button_j_empty_Click(sender As Object, e As EventArgs) Handles Button_j_empty.Click
        Text_j_result.Text = ""
        Text_j_Source.Text = ""
    End Sub
    Private Sub Button_j_exchange_Click(sender As Object, e As EventArgs) Handles Button_j_exchange.Click
        Dim yuan = Text_j_Source.Text
        Dim jie = Text_j_result.Text
        Text_j_result.Text = yuan
        Text_j_Source.Text = jie
    End Sub
    Private Sub Button_j_POST_Click(sender As Object, e As EventArgs) Handles Button_j_POST.Click
        If Text_j_Source.Text = "" Then
        Else
            ' Without "&" the text is copied unchanged. Otherwise each pair goes on its own line,
            ' and the last one also gets a CRLF.
            If InStr(Text_j_Source.Text, "&") = 0 Then
                Text_j_result.Text = Text_j_Source.Text
            Else
                Dim espl As String() = Split(Text_j_Source.Text, "&")
                Dim a As Long
                Text_j_result.Text = ""
                For a = 0 To UBound(espl)
                    Text_j_result.AppendText(espl(a) & vbCrLf)
                Next
            End If
        End If
    End Sub
    Private Sub Button_z_POST_Click(sender As Object, e As EventArgs) Handles Button_z_POST.Click
        If Text_j_Source.Text = "" Then
        Else
            If InStr(Text_j_Source.Text, vbCrLf) = 0 Then
                Text_j_result.Text = Text_j_Source.Text
            Else
                Dim espl As String() = Split(Text_j_Source.Text, vbCrLf)
                Dim a As Long
                Dim result As String = ""
                Text_j_result.Text = ""
                For a = 0 To UBound(espl)
                    If Not espl(a) = "" Then
                        result = result & espl(a) & "&"
                    End If
                Next
                ' Drops the trailing "&". Example: "a=1" CRLF "b=2" CRLF gives "a=1&b=2", since
                ' empty lines, including the one after a final CRLF, are skipped.
                result = Strings.Left(result, Len(result) - 1)
                Text_j_result.Text = result
            End If
        End If
    End Sub
    Private Sub Button_j_Cookie_Click(sender As Object, e As EventArgs) Handles Button_j_Cookie.Click
        If Text_j_Source.Text = "" Then
        Else
            ' The separator is "; " with a space, so "a=1;b=2" is not split and is copied
            ' unchanged.
            If InStr(Text_j_Source.Text, "; ") = 0 Then
                Text_j_result.Text = Text_j_Source.Text
            Else
                Dim espl As String() = Split(Text_j_Source.Text, "; ")
                Dim a As Long
                Text_j_result.Text = ""
                For a = 0 To UBound(espl)
                    Text_j_result.AppendText(espl(a) & vbCrLf)
                Next
            End If
        End If
    End Sub
    Private Sub Button_z_Cookie_Click(sender As Object, e As EventArgs) Handles Button_z_Cookie.Click
        If Text_j_Source.Text = "" Then
        Else
            If InStr(Text_j_Source.Text, vbCrLf) = 0 Then
                Text_j_result.Text = Text_j_Source.Text
            Else
                Dim espl As String() = Split(Text_j_Source.Text, vbCrLf)
                Dim a As Long
                Dim result As String = ""
                Text_j_result.Text = ""
                For a = 0 To UBound(espl)
                    If Not espl(a) = "" Then
                        result = result & espl(a) & "; "
                    End If
                Next
                ' Drops the trailing "; " (2 chars) that the loop leaves after the last cookie.
                result = Strings.Left(result, Len(result) - 2)
                Text_j_result.Text = result
            End If
        End If
    End Sub
    Private Sub Button_j_update_Click(sender As Object, e As EventArgs) Handles Button_j_update.Click
        Text_j_result.Text = Cookie_update(Text_j_Source.Text, Text_j_cookie.Text)
    End Sub
    '--------------------------------------------------------执行-14--POST封包模拟提交
    Private Sub Button_m_empty_l_Click(sender As Object, e As EventArgs) Handles Button_m_empty_l.Click
        With ListView1
            ' Clear removes the columns too, so they are added again in the same order that
            ' Form1_Load uses.
            .Clear()
            .View = View.Details
            .FullRowSelect = True
            .Columns.Add("No", 40)
            .Columns.Add("URL", 100)
            .Columns.Add("Method", 60)
            .Columns.Add("Data", 150)
            .Columns.Add("Header", 170)
            .Columns.Add("Key", 50)
            .Columns.Add("Time", 50)
            .Columns.Add("Status", 100)
            .Columns.Add("cap", 0)
            .Columns.Add("len", 0)
            .Columns.Add("return", 0)
        End With
    End Sub
    Private Sub Button_m_empty_e_Click(sender As Object, e As EventArgs) Handles Button_m_empty_e.Click
        Text_m_data.Text = ""
        Text_m_header.Text = ""
        Text_m_key.Text = ""
        Text_m_time.Text = ""
        Text_m_url.Text = ""
    End Sub
    Private Sub Button_m_paste_Click(sender As Object, e As EventArgs) Handles Button_m_paste.Click
        Dim clip_text As String = Clipboard.GetText()
        Dim esp As String() = Split(clip_text, vbCrLf)
        For i As Long = 0 To UBound(esp)
            Dim espl As String = Trim(esp(i))
            ' A task line has 9 fields split by "----": url, method, data, header, key, time, cap,
            ' len, return. Lines with any other count are skipped without notice.
            If Not espl = "" Then
                Dim espll = Split(espl, "----")
                If UBound(espll) = 8 Then
                    ' Numbers continue from the current row count, so pasting appends after rows
                    ' already listed.
                    Dim ListViewItem = ListView1.Items.Add(ListView1.Items.Count + 1)
                    With ListViewItem
                        .SubItems.Add(espll(0))
                        .SubItems.Add(espll(1))
                        ' "空" stands for an empty field in data, header, key and time. The export
                        ' handler writes the same marker.
                        If espll(2) = "空" Then
                            .SubItems.Add("")
                        Else
                            .SubItems.Add(espll(2))
                        End If
                        If espll(3) = "空" Then
                            .SubItems.Add("")
                        Else
                            .SubItems.Add(espll(3))
                        End If
                        If espll(4) = "空" Then
                            .SubItems.Add("")
                        Else
                            .SubItems.Add(espll(4))
                        End If
                        If espll(5) = "空" Then
                            .SubItems.Add("")
                        Else
                            .SubItems.Add(espll(5))
                        End If
                        ' The status cell goes in at index 7, between time and cap. POST_test
                        ' reads cap, len and return at subitems 8, 9 and 10, so this order must
                        ' match Button_m_add and the columns.
                        .SubItems.Add("等待执行")
                        .SubItems.Add(espll(6))
                        .SubItems.Add(espll(7))
                        .SubItems.Add(espll(8))
                    End With
                End If
            End If
        Next
    End Sub
    Private Sub Button_m_export_Click(sender As Object, e As EventArgs) Handles Button_m_export.Click
        Dim ALL_Text As String = ""
        Dim 一行 As String
        For Each Itme As ListViewItem In ListView1.Items
            一行 = Itme.SubItems(1).Text
            一行 = 一行 & "----" & Itme.SubItems(2).Text
            If Itme.SubItems(3).Text = "" Then
                一行 = 一行 & "----空"
            Else
                一行 = 一行 & "----" & Itme.SubItems(3).Text
            End If
            If Itme.SubItems(4).Text = "" Then
                一行 = 一行 & "----空"
            Else
                一行 = 一行 & "----" & Itme.SubItems(4).Text
            End If
            If Itme.SubItems(5).Text = "" Then
                一行 = 一行 & "----空"
            Else
                一行 = 一行 & "----" & Itme.SubItems(5).Text
            End If
            If Itme.SubItems(6).Text = "" Then
                一行 = 一行 & "----空"
            Else
                一行 = 一行 & "----" & Itme.SubItems(6).Text
            End If
            一行 = 一行 & "----" & Itme.SubItems(8).Text
            一行 = 一行 & "----" & Itme.SubItems(9).Text
            一行 = 一行 & "----" & Itme.SubItems(10).Text
            If ALL_Text = "" Then
                ALL_Text = 一行
            Else
                ALL_Text = ALL_Text & vbCrLf & 一行
            End If
        Next
        Clipboard.SetText(ALL_Text)
        MsgBox("任务文本已经复制到剪辑版" & vbCrLf & "请自行粘贴保存到txt文件" & vbCrLf & "以便下次使用", , "温馨提示")
    End Sub
    Private Sub Button_m_add_Click(sender As Object, e As EventArgs) Handles Button_m_add.Click
        Dim url As String
        Dim method As String
        Dim data As String
        Dim header As String
        Dim key As String
        Dim time As String
        Dim cap As String
        Dim len As String
        Dim r As String
        url = Text_m_url.Text
        If url = "" Then
            MsgBox("尚未填写url", , "温馨提示")
        Else
            method = Combo_method.Text
            ' Only POST tasks keep data. GET tasks store an empty string.
            If method = "POST" Then
                data = Text_m_data.Text
            Else
                data = ""
            End If
            header = Text_m_header.Text
            ' Line breaks in a header are stored as "&vbcrlf&" so a task stays on one line for
            ' export and paste. POST_test turns them back before sending.
            header = header.Replace(vbCrLf, "&vbcrlf&")
            key = Text_m_key.Text
            time = Text_m_time.Text
            ' POST_test compares these flags to the literal "真". len is "0" when the task waits
            ' for no captcha.
            If Check_cap.Checked Then
                cap = "真"
                len = Text_cap_len.Text
            Else
                cap = "假"
                len = "0"
            End If
            If Check_return.Checked Then
                r = "真"
            Else
                r = "假"
            End If
            With ListView1.Items.Add(ListView1.Items.Count + 1)
                .SubItems.Add(url)
                .SubItems.Add(method)
                .SubItems.Add(data)
                .SubItems.Add(header)
                .SubItems.Add(key)
                .SubItems.Add(time)
                .SubItems.Add("等待执行")
                .SubItems.Add(cap)
                .SubItems.Add(len)
                .SubItems.Add(r)
            End With
        End If
    End Sub
    Private Sub Button_m_start_Click(sender As Object, e As EventArgs) Handles Button_m_start.Click
        ' An empty task list, or a run still going, starts no thread.
        If M_Run IsNot Nothing AndAlso M_Run.IsAlive Then
            MsgBox("任务正在执行，请先终止任务", , "温馨提示")
        ElseIf ListView1.Items.Count > 0 Then
            Control.CheckForIllegalCrossThreadCalls = False
            M_Run = New Thread(New ThreadStart(AddressOf POST_test))
            M_Run.Start()
            Echo_text("POST封包模拟提交主线程启动成功")
        Else
            MsgBox("不存在可操作的任务", , "温馨提示")
        End If
    End Sub
    '--------------------------------------------------------执行-15--POST封包模拟提交--访问主线程
    Private Sub POST_test()
        Try
            Dim URL As String
            Dim Method As String
            Dim Data As String
            Dim Header As String
            Dim Key As String
            Dim Time As String
            Dim cookie As String = ""
            Dim setcookies As String = ""
            Dim response As String = ""
            Dim return_data As Byte()
            Dim return_cap As String = ""
            For Each Itme As ListViewItem In ListView1.Items
                URL = Itme.SubItems(1).Text
                Method = Itme.SubItems(2).Text
                Data = Itme.SubItems(3).Text
                Header = Itme.SubItems(4).Text
                Header = Header.Replace("&vbcrlf&", vbCrLf)
                Key = Itme.SubItems(5).Text
                Time = Itme.SubItems(6).Text
                ' Status values shown per row: "正在访问" while requesting, "等待输入验证码", "不存在关键词" or
                ' "访问完成".
                Itme.SubItems(7).Text = "正在访问"
                ' {code} becomes the captcha typed for the last captcha task. Before any captcha
                ' task it is "", so the placeholder is just removed. Header is not substituted.
                URL = URL.Replace("{code}", return_cap)
                Data = Data.Replace("{code}", return_cap)
                return_data = winHttpGetResponse(URL, Method, Data, cookie, setcookies, Header, , response)
                If Itme.SubItems(10).Text = "真" Then
                    Echo_text(response)
                End If
                ' The response bytes are shown as the captcha image before waiting for input.
                If Itme.SubItems(8).Text = "真" Then
                    Picture_cap.Image = GetImageFromByteArray(return_data)
                    Itme.SubItems(7).Text = "等待输入验证码"
                    Echo_text("请输入图片中的验证码")
                    Text_cap.Text = ""
                    ' Polls once a second until the typed text is exactly len chars long. Typing
                    ' more than len keeps it waiting until the text is cut back.
                    Do Until Len(Text_cap.Text) = CInt(Itme.SubItems(9).Text)
                        Thread.Sleep(1000)
                    Loop
                    return_cap = Text_cap.Text
                End If
                ' A missing key stops the whole run. Later rows stay "等待执行", and this row keeps
                ' "不存在关键词" because Exit For skips the "访问完成" line. The captcha prompt for this row
                ' has already run by then.
                If Not Key = "" And InStr(response, Key) = 0 Then
                    Itme.SubItems(7).Text = "不存在关键词"
                    Echo_text("访问：" & URL & "不符合预设关键词，跳出线程")
                    Exit For
                ElseIf Not Time = "" Then
                    Echo_text("访问：" & URL & "完成，等待：" & Time & "毫秒")
                    ' Time is converted from text to milliseconds here. The delay applies only
                    ' when the key check passed.
                    Thread.Sleep(Time)
                Else
                    Echo_text("访问：" & URL & "完成！")
                End If
                Itme.SubItems(7).Text = "访问完成"
                ' Cookies build up across tasks: each row sends what earlier responses set.
                ' Text_Cookies from the first tab is never used in a replay.
                cookie = Cookie_update(cookie, setcookies)
                Echo_text("当前访问返回Cookies为【" & cookie & "】")
            Next
        Catch ex As ThreadAbortException
            Echo_text("POST封包模拟提交主线程强制终止完成")
        Catch ex As Exception
            ' A failed task, such as an unreachable host, ends the run here and not the program.
            Echo_text("POST封包模拟提交出错，跳出线程：" & ex.Message)
        End Try
    End Sub
    Private Sub Button_m_stop_Click(sender As Object, e As EventArgs) Handles Button_m_stop.Click
        ' M_Run is Nothing until the first start. Only the replay thread is stopped; a send
        ' started from the first tab is not.
        If M_Run IsNot Nothing Then
            M_Run.Abort()
        End If
    End Sub
    Private Sub Button_Open_Click(sender As Object, e As EventArgs) Handles Button_Open.Click
        Text_Flie.Text = Open_File()
    End Sub

    Private Sub Check_send_CheckedChanged(sender As Object, e As EventArgs) Handles Check_send.CheckedChanged
        If Check_send.Checked Then
            MsgBox("如果你需要操作上传图片或者上传文件" & vbCrLf & "将提交数据里面的文件部分用{byte}替换" & vbCrLf & "软件根目录有范文示例", , "温馨提示")
        End If
    End Sub

    Private Sub Echo_text(Str As String)
        Text_echo.AppendText(Str & vbCrLf)
    End Sub

    Private Sub Button_AnsiTousc2_Click(sender As Object, e As EventArgs) Handles Button_AnsiTousc2.Click
        If Text_b_Source.Text = "" Then
        Else
            Text_b_result.Text = Ansi_Usc2(Text_b_Source.Text)
        End If
    End Sub
End Class
