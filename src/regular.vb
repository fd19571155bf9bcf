Imports System.Text.RegularExpressions

''' <summary>
''' Regular expression matching for the 正则调试 tab. Match and group numbers are 1-based: value 1
''' of a match is the whole match and values 2.. are its groups.
''' </summary>
Public Class regular
    Private Matches As MatchCollection

    Public Sub Initialization(Text As String, Pattern As String)
        Matches = Regex.Matches(Text, Pattern)
    End Sub

    Public Function Get_m_num() As Integer
        Return Matches.Count
    End Function

    Public Function Get_m_value(n As Integer) As String
        Return Matches(n - 1).Value
    End Function

    ''' <summary>
    ''' The whole match plus its groups in match n.
    ''' </summary>
    Public Function Get_z_num(n As Integer) As Integer
        Return Matches(n - 1).Groups.Count
    End Function

    Public Function Get_z_value(n As Integer, m As Integer) As String
        Return Matches(n - 1).Groups(m - 1).Value
    End Function
End Class
