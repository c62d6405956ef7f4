''' <summary>
''' Drives the layer screen on an open project. OK stores the layer count and loads, each layer's
''' values and combo choice, the layer bottoms, the layer that holds 15 m and the pressure
''' coefficients; it also clears the rows past the last layer, moves NEW4 from 999 to 9999 and
''' returns to the menu. A thickness that is not a number stops at a message, and nothing is
''' written.
''' </summary>
Public Class Form4Tests

    Private Shared Sub NewFile()
        Fresh.Start()
        savefile = Application.StartupPath & "\LINER1DAT.LIR"
        NEWF = 999999 : NEW4 = 999
    End Sub

    <Fact>
    Public Sub OkSavesThreeLayersWithTheirDepthsAndCoefficients()
        NewFile()
        ' Records 4 and 5 set the pressure options and 29 an excavation depth of 20 m; record 140,
        ' the fourth row's first value, gets a 7 that OK must clear.
        Fresh.Store(4, 2) : Fresh.Store(5, 1) : Fresh.Store(29, 20) : Fresh.Store(140, 7)
        Using answers As New Dialogs(), form As New Form4()
            form.Show()
            form.TextBox401.Text = "3" : form.TextBox402.Text = "10" : form.TextBox403.Text = "5"
            ' Each row gives thickness, unit weight, friction angle and cohesion, then the combo
            ' index.
            Dim rows = {({"10", "18", "30", "0"}, 0), ({"8", "17", "0", "20"}, 1), ({"5", "20", "35", "10"}, 3)}
            For k = 0 To 2
                Dim row = rows(k)
                ' The boxes are found by name in GroupBox1; adding k to each column's first number
                ' picks the layer row.
                CType(form.GroupBox1.Controls("TextBox" & (411 + k)), TextBox).Text = row.Item1(0)
                CType(form.GroupBox1.Controls("TextBox" & (421 + k)), TextBox).Text = row.Item1(1)
                CType(form.GroupBox1.Controls("TextBox" & (431 + k)), TextBox).Text = row.Item1(2)
                CType(form.GroupBox1.Controls("TextBox" & (441 + k)), TextBox).Text = row.Item1(3)
                CType(form.GroupBox1.Controls("ComboBox" & (401 + k)), ComboBox).SelectedIndex = row.Item2
            Next
            ' Three layers in TextBox401 leave the fourth row's TextBox414 disabled.
            Assert.False(form.TextBox414.Enabled)
            form.Button401.PerformClick()
            Assert.Equal({"(Form1)"}, answers.Seen)
        End Using
        ' Layers, loads, layer bottoms 10/18/23 m, 15 m in layer 2, overburden parts above 15 m, cleared 4th row; KA of layer 1 and 2c·tan(45°) of layer 2.
        Assert.Equal({3.0, 10, 5, 10, 1, 3, 10, 18, 23, 0, 2, 10, 5, 0, 0}, {12, 8, 9, 110, 121, 131, 220, 221, 222, 223, 230, 116, 126, 136, 140}.Select(Function(n) Fresh.Stored(n)))
        ' Layer 1 has φ 30, so tan²(45° − 15°) = 1/3.
        Assert.Equal(1 / 3, Fresh.Stored(113), 6)
        ' Layer 2 has c 20 and φ 0: 2·20·tan 45° = 40.
        Assert.Equal(40, Fresh.Stored(129), 6)
        Assert.Equal(9999, NEW4)
    End Sub

    <Fact>
    Public Sub ANonNumericThicknessIsRefusedAndNothingIsWritten()
        NewFile()
        Using answers As New Dialogs(), form As New Form4()
            form.Show()
            form.TextBox401.Text = "1" : form.TextBox411.Text = "2m" : form.ComboBox401.SelectedIndex = 0
            form.TextBox421.Text = "18" : form.TextBox431.Text = "30" : form.TextBox441.Text = "0"
            form.Button401.PerformClick()
            Assert.Equal({"第1層の層厚は数値を入力してください"}, answers.Seen)
        End Using
        ' Records 12, 110 and 220 stay 0, so the "2m" refusal comes before any write.
        Assert.Equal({0.0, 0, 0}, {12, 110, 220}.Select(Function(n) Fresh.Stored(n)))
    End Sub

End Class
