''' <summary>
''' A JavaScript engine (Jint): Initialization runs the code in a new engine, Eval returns the
''' value of an expression as text.
''' </summary>
Public Class JScript
    Private Engine As Jint.Engine

    Public Sub Initialization(Code As String)
        Engine = New Jint.Engine()
        Engine.Execute(Code)
    End Sub

    Public Function Eval(Expression As String) As String
        Return Engine.Evaluate(Expression).ToString()
    End Function
End Class
