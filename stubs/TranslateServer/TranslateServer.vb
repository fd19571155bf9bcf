Imports System.IO, System.Net, System.Net.Sockets, System.Text, System.Text.RegularExpressions

''' <summary>
''' Stand-in for the online translation service that Button_translate_Click posts to, which this
''' machine cannot reach. It answers /langdetect and /v2transapi on the loopback port that it is
''' given, in proxy form too, and translates word by word from words.txt beside it.
''' Start: mono TranslateServer.exe PORT, then the program with http_proxy=http://127.0.0.1:PORT.
''' </summary>
Module TranslateServer
    Private ReadOnly ToEnglish As New Dictionary(Of String, String)
    Private ReadOnly ToChinese As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

    Sub Main(Args As String())
        For Each Line In File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "words.txt"))
            Dim Pair = Line.Split(ControlChars.Tab)
            ToEnglish(Pair(0)) = Pair(1)
            ToChinese(Pair(1)) = Pair(0)
        Next
        Dim Listener As New TcpListener(IPAddress.Loopback, CInt(Args(0)))
        Listener.Start()
        Console.WriteLine("Translation stand-in on http://127.0.0.1:" & Args(0) & "/")
        Do
            Using Client = Listener.AcceptTcpClient(), Stream = Client.GetStream()
                Answer(Stream)
            End Using
        Loop
    End Sub

    ''' <summary>
    ''' Reads one request, form fields in its body, and writes the JSON reply.
    ''' </summary>
    Private Sub Answer(Stream As NetworkStream)
        Dim Reader As New StreamReader(Stream, Encoding.UTF8)
        ' The request target is /langdetect, or in proxy form http://host/langdetect.
        Dim Target = Reader.ReadLine().Split(" "c)(1)
        Dim Length = 0
        Dim Line = Reader.ReadLine()
        Do Until Line = ""
            If Line.StartsWith("Content-Length:", StringComparison.OrdinalIgnoreCase) Then Length = CInt(Line.Substring(15))
            Line = Reader.ReadLine()
        Loop
        Dim Body(Length - 1) As Char
        Reader.ReadBlock(Body, 0, Length)
        Dim Fields = New String(Body).Split("&"c).Select(Function(Field) Field.Split("="c)).ToDictionary(Function(Pair) Pair(0), Function(Pair) Uri.UnescapeDataString(Pair(1)))
        Dim Status = "200 OK"
        Dim Reply As String
        Select Case Target.Substring(Target.LastIndexOf("/"c))
            Case "/langdetect"
                Reply = "{""error"":0,""msg"":""success"",""lan"":""" & Language(Fields("query")) & """}"
            Case "/v2transapi"
                Reply = "{""trans_result"":{""data"":[{""dst"":" & Quote(Translate(Fields("query"), Fields("from"))) & ",""src"":" & Quote(Fields("query")) &
                    "}],""from"":""" & Fields("from") & """,""to"":""" & Fields("to") & """}}"
            Case Else
                Status = "404 Not Found"
                Reply = "{""error"":404}"
        End Select
        Dim Bytes = Encoding.UTF8.GetBytes(Reply)
        Dim Head = Encoding.ASCII.GetBytes("HTTP/1.1 " & Status & vbCrLf & "Content-Type: application/json; charset=utf-8" & vbCrLf & "Content-Length: " & Bytes.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
        Stream.Write(Head, 0, Head.Length)
        Stream.Write(Bytes, 0, Bytes.Length)
    End Sub

    ''' <summary>
    ''' "zh" for a text with Chinese characters, "en" for one with Latin letters and no Chinese.
    ''' </summary>
    Private Function Language(Text As String) As String
        If Regex.IsMatch(Text, "\p{IsCJKUnifiedIdeographs}") Then Return "zh"
        If Regex.IsMatch(Text, "[A-Za-z]") Then Return "en"
        Return "unknown"
    End Function

    ''' <summary>
    ''' Chinese words, longest first, become English words between spaces; English words become
    ''' Chinese. Words that the list lacks pass through unchanged.
    ''' </summary>
    Private Function Translate(Query As String, FromLanguage As String) As String
        If FromLanguage = "zh" Then
            Dim Words = String.Join("|", ToEnglish.Keys.OrderByDescending(Function(Word) Word.Length))
            Return Regex.Replace(Regex.Replace(Query, Words, Function(Word) " " & ToEnglish(Word.Value) & " "), " +", " ").Trim()
        End If
        Return Regex.Replace(Query, "[A-Za-z]+", Function(Word) If(ToChinese.ContainsKey(Word.Value), ToChinese(Word.Value), Word.Value))
    End Function

    Private Function Quote(Text As String) As String
        Return """" & Text.Replace("\", "\\").Replace("""", "\""").Replace(vbCr, "\r").Replace(vbLf, "\n") & """"
    End Function
End Module
