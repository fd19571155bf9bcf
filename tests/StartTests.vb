''' <summary>
''' Checks the freshly opened window: its title, the default URL, six tabs, the eleven task-list
''' columns in order, and a loaded icon.
''' </summary>
Public Class StartTests
    Inherits FormTest

    <Fact>
    Public Sub WindowOpensWithTitleUrlAndTaskColumns()
        Assert.Equal("POST封包工具，VB.net学习作品！V1.6【个别代码重写】", Form.Text)
        Assert.Equal("https://www.baidu.com", Form.Text_Url.Text)
        Assert.Equal(6, Form.TabControl2.TabCount)
        Assert.Equal({"No", "URL", "Method", "Data", "Header", "Key", "Time", "Status", "cap", "len", "return"},
                     Form.ListView1.Columns.Cast(Of ColumnHeader)().Select(Function(Column) Column.Text).ToArray())
        Assert.NotNull(Form.Icon)
    End Sub
End Class
