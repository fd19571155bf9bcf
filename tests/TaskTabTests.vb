Public Class TaskTabTests
    Implements IDisposable
    Private ReadOnly Form As Main_F = OpenForm()

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Close()
    End Sub

    Private Function Rows() As String()
        Return Form.ListView1.Items.Cast(Of ListViewItem)().Select(Function(Row) String.Join("|", Row.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(Cell) Cell.Text))).ToArray()
    End Function

    <Fact>
    Public Sub AddTasksClearTheBoxesAndTheList()
        Assert.Equal("尚未填写url", Message(Sub() Click(Form.Button_m_add)))
        Form.Text_m_url.Text = "http://a/login"
        Form.Combo_method.SelectedIndex = 1
        Form.Text_m_data.Text = "u=1"
        Form.Text_m_header.Text = "X-A: 1" & vbCrLf & "X-B: 2"
        Form.Text_m_key.Text = "ok"
        Form.Text_m_time.Text = "100"
        Form.Check_cap.Checked = True
        Form.Text_cap_len.Text = "4"
        Click(Form.Button_m_add)
        Form.Combo_method.SelectedIndex = 0
        Form.Check_cap.Checked = False
        Form.Check_return.Checked = True
        Click(Form.Button_m_add)
        Assert.Equal({"1|http://a/login|POST|u=1|X-A: 1&vbcrlf&X-B: 2|ok|100|等待执行|真|4|假",
                      "2|http://a/login|GET||X-A: 1&vbcrlf&X-B: 2|ok|100|等待执行|假|0|真"}, Rows())
        Click(Form.Button_m_empty_e)
        Assert.Equal("", Form.Text_m_url.Text & Form.Text_m_data.Text & Form.Text_m_header.Text & Form.Text_m_key.Text & Form.Text_m_time.Text)
        Click(Form.Button_m_empty_l)
        Assert.Empty(Rows())
        Assert.Equal(11, Form.ListView1.Columns.Count)
    End Sub
End Class
