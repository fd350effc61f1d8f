''' <summary>
''' Starts Project1's main window the way its Sub Main does and drives it as a user would.
''' </summary>
Friend Module Helpers

    ''' <summary>
    ''' Form1 as Sub Main creates it; the sub-windows find it through DefInstance, which Sub Main's
    ''' own Form1 takes by itself. Speed 0 runs a program without the waits.
    ''' </summary>
    Function NewMainForm() As Form1
        Dim frm As New Form1()
        Form1.DefInstance = frm
        frm.Show()
        SetField(frm, "Speed", 0.0)
        Return frm
    End Function

    ''' <summary>
    ''' Closes the main window and the sub-windows it made, which only hide when they are closed.
    ''' </summary>
    Sub Finish(ByVal frm As Form1)
        frm.Close()
        frm.RecentFrm.Dispose()
        frm.PrintfFrm.Dispose()
        frm.HensuViewFrm.Dispose()
        frm.MemoryViewFrm.Dispose()
    End Sub

    ''' <summary>
    ''' Types the lines into the editor and starts them with 実行 > 最初から実行 (F5), answering
    ''' what the run asks with answers.
    ''' </summary>
    Function RunProgram(ByVal frm As Form1, ByVal answers As Dialogs, ByVal ParamArray lines() As String) As Dialogs
        Using answers
            frm.Text1.Text = String.Join(vbCrLf, lines) & vbCrLf
            frm.MnuRun_Run.PerformClick()
        End Using
        Return answers
    End Function

    Function RunProgram(ByVal frm As Form1, ByVal ParamArray lines() As String) As Dialogs
        Return RunProgram(frm, New Dialogs(), lines)
    End Function

    ''' <summary>
    ''' Clicks a menu item or a toolbar button while the answers take the dialogs it opens.
    ''' </summary>
    Function Click(ByVal item As MenuItem, ByVal answers As Dialogs) As Dialogs
        Using answers
            item.PerformClick()
        End Using
        Return answers
    End Function

    Function ClickButton(ByVal frm As Form1, ByVal toolTip As String, ByVal answers As Dialogs) As Dialogs
        Dim button As ToolBarButton = frm.ToolBar1.Buttons.Cast(Of ToolBarButton)().First(Function(b) b.ToolTipText = toolTip)
        Using answers
            GetType(ToolBar).GetMethod("OnButtonClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm.ToolBar1, {New ToolBarButtonClickEventArgs(button)})
        End Using
        Return answers
    End Function

    Function GetField(ByVal obj As Object, ByVal name As String) As Object
        Return obj.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(obj)
    End Function

    Sub SetField(ByVal obj As Object, ByVal name As String, ByVal value As Object)
        obj.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(obj, value)
    End Sub

    ''' <summary>
    ''' The value of a declared int, from the tables that search() reads.
    ''' </summary>
    Function IntValue(ByVal name As String) As Integer
        For k As Integer = 0 To 512
            If Module1.D_NAME(0, 0, k) = name Then Return Module1.I_VALUE(0, k)
        Next
        Throw New Xunit.Sdk.XunitException("int " & name & " is not declared")
    End Function

    Function IsDeclared(ByVal name As String) As Boolean
        For i As Integer = 0 To 5
            For k As Integer = 0 To 512
                If Module1.D_NAME(0, i, k) = name Then Return True
            Next
        Next
        Return False
    End Function

    Function History(ByVal frm As Form1) As String()
        Return frm.RecentFrm.ListBox1.Items.Cast(Of String)().ToArray()
    End Function

    ''' <summary>
    ''' The warnings of the run, as ErrorMessage logs them in the history with "×".
    ''' </summary>
    Function Warnings(ByVal frm As Form1) As String()
        Return History(frm).Where(Function(s) s.StartsWith("×")).Select(Function(s) s.Substring(2)).ToArray()
    End Function

    Function Output(ByVal frm As Form1) As String
        Return frm.PrintfFrm.TextBox1.Text
    End Function

    ''' <summary>
    ''' The memory map's rows as "address type name size value".
    ''' </summary>
    Function MemoryRows(ByVal frm As Form1) As String()
        Return frm.MemoryViewFrm.ListView1.Items.Cast(Of ListViewItem)().Select(Function(row) String.Join(" ", row.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(cell) cell.Text))).ToArray()
    End Function

    Function OpenForm(ByVal caption As String) As Form
        Return Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Text = caption)
    End Function
End Module

''' <summary>
''' Answers the modal dialogs that open while it lives: an input box, a file dialog or the font
''' dialog takes the next of the given inputs, a question gets StepAnswer, any other message OK.
''' </summary>
Friend Class Dialogs
    Implements IDisposable

    Private WithEvents Ticker As New Timer With {.Interval = 10}
    Private ReadOnly Inputs As Queue(Of String)
    Private Posted As Boolean
    Public StepAnswer As DialogResult = DialogResult.Yes
    ''' <summary>
    ''' The caption of every dialog answered, in order.
    ''' </summary>
    Public ReadOnly Captions As New List(Of String)

    Public Sub New(ByVal ParamArray inputs() As String)
        Me.Inputs = New Queue(Of String)(inputs)
        Ticker.Start()
    End Sub

    Private Sub Ticker_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Ticker.Tick
        ' The newest dialog is answered; one that an answer opens is answered in a later tick, as
        ' the answer is posted so that this tick ends first.
        Dim f As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal AndAlso x.Visible)
        If f Is Nothing OrElse Posted Then Return
        Captions.Add(f.Text)
        ' The text box of an input box or the font dialog, the name box of a file dialog.
        Dim box As Control = f.Controls.OfType(Of TextBox)().FirstOrDefault()
        If box Is Nothing Then box = f.Controls.OfType(Of ComboBox)().FirstOrDefault(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
        Dim button As Button
        If box IsNot Nothing Then
            box.Text = Inputs.Dequeue()
            ' The font dialog takes its size from the list beside the box.
            Dim list As ListBox = f.Controls.OfType(Of ListBox)().FirstOrDefault(Function(l) l.Items.Contains(box.Text))
            If list IsNot Nothing Then list.SelectedItem = box.Text
            button = CType(f.AcceptButton, Button)
        Else
            ' A question has the buttons Yes and No, a message only OK.
            button = If(f.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text = StepAnswer.ToString()), CType(f.AcceptButton, Button))
        End If
        Posted = True
        f.BeginInvoke(New Action(Sub()
                                     Posted = False
                                     button.PerformClick()
                                 End Sub))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Dispose()
    End Sub
End Class
