Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives a shown Main_F as a user would: a button is clicked on its own tab, and a window that a
''' handler opens (a message box, the file dialog) is answered from a watcher thread.
''' </summary>
Module FormDriver
    Function OpenForm() As Main_F
        Dim Form As New Main_F()
        Form.Show()
        Application.DoEvents()
        Return Form
    End Function

    ''' <summary>
    ''' Selects the tab that holds the control, as a user does before using it.
    ''' </summary>
    Sub ShowTab(Control As Control)
        Dim Page As Control = Control.Parent
        Do Until TypeOf Page Is TabPage
            Page = Page.Parent
        Loop
        CType(Page.Parent, TabControl).SelectedTab = Page
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' A hidden button takes no click, so its tab is shown first.
    ''' </summary>
    Sub Click(Button As Button)
        ShowTab(Button)
        Button.PerformClick()
    End Sub

    ''' <summary>
    ''' Pumps the form's messages until the condition holds or the seconds run out.
    ''' </summary>
    Function WaitUntil(Condition As Func(Of Boolean), Optional Seconds As Integer = 20) As Boolean
        Dim Limit = DateTime.Now.AddSeconds(Seconds)
        Do Until Condition() OrElse DateTime.Now > Limit
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Return Condition()
    End Function

    ''' <summary>
    ''' Each row of the list as its cells' texts joined by "|".
    ''' </summary>
    Function Rows(List As ListView) As String()
        Return List.Items.Cast(Of ListViewItem)().Select(Function(Row) String.Join("|", Row.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(Cell) Cell.Text))).ToArray()
    End Function

    ''' <summary>
    ''' Clicks the swap button, then the clear button, of a tab whose two boxes hold "a" and "b".
    ''' </summary>
    Sub SwapAndClear(Source As TextBox, Result As TextBox, Exchange As Button, Empty As Button)
        Source.Text = "a"
        Result.Text = "b"
        Click(Exchange)
        Assert.Equal("b", Source.Text)
        Assert.Equal("a", Result.Text)
        Click(Empty)
        Assert.Equal("", Source.Text & Result.Text)
    End Sub

    ''' <summary>
    ''' Runs the action and returns the text of the message box that it raises, closing the box;
    ''' Nothing when none comes.
    ''' </summary>
    Function Message(Action As Action) As String
        Dim Text As String = Nothing
        Answer(Action, "MessageBoxForm", Sub(Box)
                                             Text = Box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Box)
                                             Box.Close()
                                         End Sub)
        WaitUntil(Function() Text IsNot Nothing, 5)
        Return Text
    End Function

    ''' <summary>
    ''' Runs the action and, in the file dialog that it opens, types the path and clicks Open.
    ''' </summary>
    Sub PickFile(Action As Action, Path As String)
        Answer(Action, "DialogForm", Sub(Dialog)
                                         Dim Controls = Dialog.Controls.Cast(Of Control)()
                                         Controls.OfType(Of ComboBox)().First(Function(Box) Box.DropDownStyle = ComboBoxStyle.DropDown).Text = Path
                                         Controls.OfType(Of Button)().First(Function(Button) Button.Text = "Open").PerformClick()
                                     End Sub)
    End Sub

    ''' <summary>
    ''' A watcher thread waits for a window of the given type and has Respond run on that window's
    ''' own thread, while the action, which may wait for the window to close, runs here.
    ''' </summary>
    Private Sub Answer(Action As Action, TypeName As String, Respond As Action(Of Form))
        Dim Watcher As New Thread(Sub()
                                      Dim Limit = DateTime.Now.AddSeconds(20)
                                      Do While DateTime.Now < Limit
                                          Thread.Sleep(50)
                                          Try
                                              Dim Window = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(Open) Open.GetType().Name = TypeName)
                                              If Window IsNot Nothing Then
                                                  Window.BeginInvoke(Sub() Respond(Window))
                                                  Exit Do
                                              End If
                                          Catch ex As InvalidOperationException
                                              ' The list of open forms changed while it was read.
                                          End Try
                                      Loop
                                  End Sub)
        Watcher.Start()
        Action()
    End Sub
End Module

''' <summary>
''' Each test gets a new shown Main_F, closed after it.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable
    Protected ReadOnly Form As Main_F = OpenForm()

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        Form.Close()
    End Sub
End Class
