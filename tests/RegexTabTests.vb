''' <summary>
''' Checks the regex tab, which lists every match together with its groups, reports when nothing
''' matches, and explains the pattern chosen in the help tree.
''' </summary>
Public Class RegexTabTests
    Inherits FormTest

    <Fact>
    Public Sub MatchGivesOneRowPerMatchWithItsGroups()
        Form.Text_p_data.Text = "a1 b22 c333"
        Form.Text_Expression.Text = "([a-z])(\d+)"
        Click(Form.Button_matching)
        ' Label_m_num counts the matches and Label_z_num shows 2, the capture groups alone; the
        ' list has a number column, the whole match and one column per group, four in all.
        Assert.Equal("3", Form.Label_m_num.Text)
        Assert.Equal("2", Form.Label_z_num.Text)
        Assert.Equal(4, Form.ListView_result.Columns.Count)
        Assert.Equal({"1|a1|a|1", "2|b22|b|22", "3|c333|c|333"}, Rows(Form.ListView_result))
    End Sub

    <Fact>
    Public Sub NoMatchIsReported()
        Form.Text_p_data.Text = "abc"
        Form.Text_Expression.Text = "\d"
        ' When nothing matches, a message box appears and the count still drops to 0.
        Assert.Equal("正则匹配失败", Message(Sub() Click(Form.Button_matching)))
        Assert.Equal("0", Form.Label_m_num.Text)
    End Sub

    <Fact>
    Public Sub SelectingAHelpNodeShowsItsExplanation()
        ShowTab(Form.TreeView1)
        ' Find with True searches every level of the tree, and setting SelectedNode alone is
        ' enough to fill the explanation box.
        Form.TreeView1.SelectedNode = Form.TreeView1.Nodes.Find("节点12", True)(0)
        Assert.StartsWith("(pattern)" & vbCrLf, Form.Text_Explain.Text)
        Assert.Contains("与模式匹配并记住匹配", Form.Text_Explain.Text)
    End Sub
End Class
