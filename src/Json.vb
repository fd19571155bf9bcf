''' <summary>
''' Reads a JSON reply, a JavaScript literal, in the JavaScript engine: Analysis keeps the parsed
''' reply, Get_String returns the text at a path such as trans_result.data[0].dst.
''' </summary>
Public Class Json
    Private Parser As JScript

    Public Sub Initialization()
        Parser = New JScript()
    End Sub

    Public Sub Analysis(Text As String)
        Parser.Initialization("var json_data = " & Text & ";")
    End Sub

    Public Function Get_String(Path As String) As String
        Return Parser.Eval("json_data." & Path)
    End Function
End Class
