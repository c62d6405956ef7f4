Imports System.Collections.Generic
Imports System.Reflection

''' <summary>
''' Answers the program's modal MsgBox and InputBox windows while a real handler runs: each box
''' takes the next answer (a button's text, or the text typed into an InputBox); with no answer
''' left, a box is closed with its first button. The texts of the boxes seen are kept in Seen.
''' </summary>
Friend NotInheritable Class Dialogs
    Implements IDisposable

    Private ReadOnly Answers As New Queue(Of Func(Of String))
    Private WithEvents Ticker As New Timer With {.Interval = 40}
    Public ReadOnly Seen As New List(Of String)
    ''' <summary>Forms of these types are closed as soon as they show (e.g. the main menu a screen opens when left).</summary>
    Public ReadOnly Closes As New List(Of Type)

    Public Sub New(ParamArray answers() As Object)
        For Each given As Object In answers
            Dim callback = TryCast(given, [Delegate])
            Me.Answers.Enqueue(If(callback Is Nothing, Function() CStr(given), Function() CStr(callback.DynamicInvoke())))
        Next
        Ticker.Start()
    End Sub

    Private Sub Ticker_Tick(sender As Object, e As EventArgs) Handles Ticker.Tick
        Dim shown = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso Closes.Contains(f.GetType()))
        If shown IsNot Nothing Then
            shown.Close()
            Return
        End If
        For Each f As Form In Application.OpenForms
            ' Mono's MsgBox is a MessageBoxForm; its InputBox is a plain Form with a Label and a TextBox.
            If Not f.Visible OrElse Not (f.GetType().Name.Contains("MessageBox") OrElse f.GetType() Is GetType(Form)) Then Continue For
            Seen.Add(If(Field(f, "msgbox_text"), Controls(f).OfType(Of Label)().Select(Function(x) x.Text).FirstOrDefault()) & "")
            Dim answer = If(Answers.Count > 0, Answers.Dequeue()(), Nothing)
            Dim box = Controls(f).OfType(Of TextBox)().FirstOrDefault()
            If box IsNot Nothing Then
                box.Text = answer
                answer = Nothing
            End If
            Dim buttons = Controls(f).OfType(Of Button)().ToList()
            Dim button = If(buttons.FirstOrDefault(Function(b) answer IsNot Nothing AndAlso b.Text.Replace("&", "") = answer), buttons.FirstOrDefault())
            button.PerformClick()
            Exit For
        Next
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
