
''' <summary>
''' Answers the program's modal MsgBox and InputBox windows while a real handler runs: each box
''' takes the next answer (a button's text, or the text typed into an InputBox); with no answer
''' left, a box is closed with its first button. The texts of the boxes seen are kept in Seen.
''' A main menu that a screen opens modally is closed (OK) as it appears.
''' </summary>
Friend NotInheritable Class Dialogs
    Implements IDisposable

    Private ReadOnly Answers As New Queue(Of Func(Of String))
    Private WithEvents Ticker As New Timer With {.Interval = 40}
    Public ReadOnly Seen As New List(Of String)

    Public Sub New(ParamArray answers() As Object)
        For Each given As Object In answers
            Dim callback = TryCast(given, [Delegate])
            Me.Answers.Enqueue(If(callback Is Nothing, Function() CStr(given), Function() CStr(callback.DynamicInvoke())))
        Next
        Ticker.Start()
    End Sub

    Private Sub Ticker_Tick(sender As Object, e As EventArgs) Handles Ticker.Tick
        ' Only the topmost window is answered: a box, or a main menu that a screen opened.
        Dim f = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Visible)
        If f Is Nothing Then Return
        ' Mono's MsgBox is a MessageBoxForm, its file dialogs a DialogForm, and its InputBox a
        ' plain Form with a Label and a TextBox.
        Dim kind = f.GetType().Name
        If f.Modal AndAlso TypeOf f Is Form1 Then
            ' A screen's OK or back path opens the main menu modally: it is closed again.
            Seen.Add("(Form1)")
            f.DialogResult = DialogResult.OK
            Return
        End If
        If Not (kind.Contains("MessageBox") OrElse kind = "DialogForm" OrElse f.GetType() Is GetType(Form)) Then Return
        Seen.Add(If(Field(f, "msgbox_text"), Controls(f).OfType(Of Label)().Select(Function(x) x.Text).FirstOrDefault()) & "")
        Dim answer = If(Answers.Count > 0, Answers.Dequeue()(), Nothing)
        Dim entry = Controls(f).FirstOrDefault(Function(x) TypeOf x Is TextBox OrElse (x.GetType() Is GetType(ComboBox) AndAlso CType(x, ComboBox).DropDownStyle = ComboBoxStyle.DropDown))
        If entry IsNot Nothing Then
            entry.Text = answer
            answer = If(kind = "DialogForm" AndAlso answer = "", "Cancel", Nothing)
        End If
        Dim buttons = Controls(f).OfType(Of Button)().ToList()
        Dim button = If(buttons.FirstOrDefault(Function(b) b.Text.Replace("&", "") = If(answer, "")), If(buttons.FirstOrDefault(Function(b) {"OK", "Save", "Open"}.Contains(b.Text)), buttons.FirstOrDefault()))
        button.PerformClick()
    End Sub

    ''' <summary>Shows a form modally, as the program does, and runs each step in turn from its message loop.</summary>
    Public Shared Sub ShowDialog(form As Form, ParamArray steps() As Action)
        Dim queue As New Queue(Of Action)(steps)
        Using stepper As New Timer With {.Interval = 100}
            AddHandler stepper.Tick, Sub() If queue.Count > 0 Then form.BeginInvoke(queue.Dequeue())
            stepper.Start()
            form.ShowDialog()
        End Using
    End Sub

    Private Shared Function Controls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(Controls(x)))
    End Function

    Private Shared Function Field(o As Object, name As String) As String
        Dim t = o.GetType()
        While t IsNot Nothing
            Dim fi = t.GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
            If fi IsNot Nothing Then Return CStr(fi.GetValue(o))
            t = t.BaseType
        End While
        Return Nothing
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Stop()
        Ticker.Dispose()
    End Sub
End Class
