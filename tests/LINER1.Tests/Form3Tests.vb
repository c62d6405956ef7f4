''' <summary>
''' Checks the circle screen on a working file prepared as an open project of shape 1. OK writes the
''' typed diameter, depths and other values to their records, moves NEW3 from 999 to 9999 and
''' returns to the menu, and a new Form3 reads those records back. A non-numeric diameter stops at a
''' message, the screen stays shown, and records 6 and 7 stay 0.
''' </summary>
Public Class Form3Tests

    Private Shared Sub NewCircleFile()
        Fresh.Start()
        savefile = Application.StartupPath & "\LINER1DAT.LIR"
        Fresh.Store(3, 1)
        NEWF = 999999 : NEW3 = 999
    End Sub

    <Fact>
    Public Sub OkSavesACircleToItsRecordsAndReopeningShowsThem()
        NewCircleFile()
        Using answers As New Dialogs(), form As New Form3()
            form.Show()
            ' On a fresh circle project TextBox302 starts disabled.
            Assert.False(form.TextBox302.Enabled)
            form.TextBox301.Text = "3.5" : form.TextBox303.Text = "12" : form.TextBox304.Text = "100" : form.TextBox305.Text = "100.5"
            form.TextBox306.Text = "140" : form.TextBox307.Text = "160" : form.TextBox313.Text = "1.5" : form.RadioButton2.Checked = True
            form.Button301.PerformClick()
            Assert.Equal({"(Form1)"}, answers.Seen)
            Assert.False(form.Visible)
        End Using
        ' Records 6, 7, 10 and 11 (D(3), D(4), D(7), D(8)) take TextBox301, 303, 304 and 305,
        ' records 25 and 26 take 306 and 307, and record 17 takes 313; record 29 gets 11.5, a
        ' value typed in no box.
        Assert.Equal({3.5, 12, 100, 100.5, 0, 1.5, 1, 140, 160, 11.5}, {6, 7, 10, 11, 14, 17, 24, 25, 26, 29}.Select(Function(n) Fresh.Stored(n)))
        Assert.Equal(9999, NEW3)
        Using again As New Form3()
            again.Show()
            ' The new screen shows the stored values, not its defaults.
            Assert.Equal({"3.5", "12", "160"}, {again.TextBox301.Text, again.TextBox303.Text, again.TextBox307.Text})
            Assert.True(again.RadioButton2.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub ANonNumericDiameterIsRefusedAndNothingIsWritten()
        NewCircleFile()
        Using answers As New Dialogs(), form As New Form3()
            form.Show()
            form.TextBox301.Text = "abc" : form.TextBox303.Text = "12"
            form.Button301.PerformClick()
            Assert.Equal({"径は数値を入力してください"}, answers.Seen)
            Assert.True(form.Visible)
        End Using
        Assert.Equal({0.0, 0}, {6, 7}.Select(Function(n) Fresh.Stored(n)))
    End Sub

End Class
