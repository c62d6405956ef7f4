''' <summary>
''' Form5 (ライナープレート構造設計値の設定) and Form9 (構造計算) through their own handlers, on a working
''' file holding what 新規作成, Form2, Form3 and Form4 leave in it.
''' </summary>
Public Class SectionCalcTests

    ''' <summary>
    ''' Shape D(0) with a = 3 m (b = 6 m, 2 縦梁 when not a circle), 静止土圧, no 15 m rule, one
    ''' soil layer 10 m thick of γ 18 kN/m³ under a surcharge of 10 kN/m², and the tables of 新規作成.
    ''' </summary>
    Private Shared Sub Inputs(shape As Integer)
        Fresh.Start()
        savefile = Path.Combine(Application.StartupPath, "LINER1DAT.LIR")
        NEWF = 0 : NEW2 = 9999 : NEW5 = 9999
        Array.Clear(D, 0, D.Length) : Array.Clear(DT, 0, DT.Length) : Array.Clear(HS, 0, HS.Length) : Array.Clear(H, 0, H.Length)
        GetType(Form1).GetMethod("DATA", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(New Form1(), Nothing)
        D(0) = shape : D(1) = 1 : D(2) = 0 : D(3) = 3 : D(11) = If(shape = 1, 0, 6) : D(12) = 2 : D(4) = 10 : D(26) = 10
        D(5) = 10 : D(9) = 1 : D(14) = 1 : D(22) = 140 : D(23) = 140 : D(33) = 140 : D(34) = 2 : D(35) = 157 : D(36) = 180
        DT(0, 0) = 10 : DT(0, 2) = 18 : DT(0, 6) = 10 : HS(0) = 10
        Dim n = FreeFile()
        FileOpen(n, savefile, OpenMode.Random)
        For k = 0 To 46 : FilePut(n, D(k), k + 3) : Next
        For k = 0 To 10 : For c = 0 To 2 : FilePut(n, L(k, c), 50 + 3 * k + c) : Next : Next
        For k = 0 To 15 : For c = 0 To 11 : FilePut(n, SX(k, c), 1590 + 12 * k + c) : Next : Next
        For k = 0 To 9 : For c = 0 To 9 : FilePut(n, DT(k, c), 110 + 10 * k + c) : Next : Next
        For k = 0 To 10 : FilePut(n, HS(k), 220 + k) : Next
        FileClose(n)
    End Sub

    ''' <summary>
    ''' Enters the sections on Form5 as a user does (two: 5 m without a ring, 8 m with H-250 every
    ''' 1.5 m; else 1 m, 2 m, ... without rings; liner plate t=4.0 or the plate row given) and answers
    ''' OK's question with Yes.
    ''' </summary>
    Private Shared Sub Form5Ok(sections As Integer, Optional plate As Integer = 2)
        Using answers As New Dialogs("Yes"), f As New Form5()
            f.Show()
            f.TextBox501.Text = sections.ToString()
            For k = 1 To sections
                CType(f.Controls("TextBox" & 2 * k - 1), TextBox).Text = If(sections = 2, {"5", "8"}(k - 1), k.ToString())
                CType(f.Controls("CheckedListBox" & k), CheckedListBox).SelectedIndex = plate
                CType(f.Controls("RadioButton" & 2 * k), RadioButton).PerformClick()
            Next
            If sections = 2 Then
                f.RadioButton3.PerformClick()
                f.CheckedListBox12.SelectedIndex = 5
                f.TextBox4.Text = "1.5"
            End If
            f.Button501.PerformClick()
            Assert.Contains("入力終了ＯＫ", answers.Seen)
            Assert.False(f.Visible)
            Assert.Contains("(Form1)", answers.Seen)
        End Using
    End Sub

    <Fact>
    Public Sub OkSavesTheSectionsWithTheirPropertiesAndLoadShowsThemAgain()
        Inputs(1)
        Form5Ok(2)
        Assert.Equal(2.0, Fresh.Stored(13))                                ' D(10)
        Assert.Equal({5.0, 2.0, 0.0}, {Fresh.Stored(240), Fresh.Stored(241), Fresh.Stored(242)})
        Assert.Equal({8.0, 2.0, 1.0, 5.0, 1.5, 250.0}, {Fresh.Stored(260), Fresh.Stored(261), Fresh.Stored(262), Fresh.Stored(263), Fresh.Stored(264), Fresh.Stored(269)})
        ' Without a ring: the plate alone (L row 2); with H-250 (SX row 5) every 1.5 m: A = 5886 + 9143/1.5.
        Assert.Equal({5886.0, 2104000.0, 67500.0, 1.0}, {Fresh.Stored(879), Fresh.Stored(880), Fresh.Stored(881), Fresh.Stored(882)})
        Assert.Equal(5886 + 9143 / 1.5, Fresh.Stored(899), 6)
        Assert.Equal(2104000 + 107000000 / 1.5, Fresh.Stored(900), 3)
        Assert.Equal(5886 / (5886 + 9143 / 1.5), Fresh.Stored(902), 9)
        Using f As New Form5()
            f.Show()
            Assert.Equal({"2", "8.000", "1.500"}, {f.TextBox501.Text, f.TextBox3.Text, f.TextBox4.Text})
            Assert.True(f.RadioButton3.Checked AndAlso f.RadioButton2.Checked AndAlso Not f.TextBox2.Enabled)
            Assert.Equal("H-250*250*9/14", f.CheckedListBox12.SelectedItem)
        End Using
    End Sub

    <Fact>
    Public Sub ANewProjectsSectionTakesTheShownPlateWithoutAClickInTheList()
        Inputs(1)
        NEWF = 999999
        Using answers As New Dialogs("Yes"), f As New Form5()
            f.Show()
            f.TextBox501.Text = "1" : f.TextBox1.Text = "5" : f.RadioButton2.PerformClick()
            f.Button501.PerformClick()
            Assert.Contains("入力終了ＯＫ", answers.Seen)
        End Using
        Assert.Equal({5.0, 0.0, L(0, 0)}, {Fresh.Stored(240), Fresh.Stored(241), Fresh.Stored(870)})
    End Sub

    <Fact>
    Public Sub EachRingPairOpensAndLocksItsSectionsBoxes()
        Inputs(2)
        Using f As New Form5()
            f.Show()
            Dim boxes = {f.CheckedListBox15, f.TextBox10, f.TextBox37, f.TextBox38, f.TextBox39, f.TextBox40}
            f.RadioButton9.PerformClick()
            Assert.True(f.RadioButton9.Checked And Not f.RadioButton10.Checked)
            Assert.All(boxes, Sub(c) Assert.True(c.Enabled, c.Name))
            f.RadioButton10.PerformClick()
            Assert.True(f.RadioButton10.Checked And Not f.RadioButton9.Checked)
            Assert.All(boxes, Sub(c) Assert.False(c.Enabled, c.Name))
            ' The stored ring index picks the SX row of the same name in every section's list.
            Assert.Equal(f.CheckedListBox11.Items.Cast(Of String)(), f.CheckedListBox15.Items.Cast(Of String)())
            Assert.Equal(f.CheckedListBox11.Items.Cast(Of String)(), f.CheckedListBox17.Items.Cast(Of String)())
        End Using
    End Sub

    <Fact>
    Public Sub OkRefusesMoreThanTenSectionsAndANonNumericJointPlate()
        Inputs(2)
        Using answers As New Dialogs(), f As New Form5()
            f.Show()
            f.TextBox501.Text = "11"
            f.Button501.PerformClick()
            f.TextBox501.Text = "1" : f.TextBox1.Text = "5" : f.CheckedListBox1.SelectedIndex = 2
            f.RadioButton1.PerformClick() : f.CheckedListBox11.SelectedIndex = 5 : f.TextBox2.Text = "1.5"
            f.TextBox21.Text = "1" : f.TextBox22.Text = "2" : f.TextBox23.Text = "t9" : f.TextBox24.Text = "4"
            f.Button501.PerformClick()
            Assert.Equal({"断面数は10以下です", "第1断面の継手板厚は0以上です"}, answers.Seen)
            Assert.True(f.Visible)
        End Using
        Assert.Equal(0.0, Fresh.Stored(13))
    End Sub

    <Fact>
    Public Sub CancelLeavesForAVisibleMainMenuWithoutSaving()
        Inputs(1)
        Using answers As New Dialogs(), f As New Form5()
            f.Show()
            f.TextBox501.Text = "3"
            f.Button502.PerformClick()
            Assert.False(f.Visible)
            Assert.Contains("(Form1)", answers.Seen)
        End Using
        Assert.Equal(0.0, Fresh.Stored(13))
    End Sub

    <Fact>
    Public Sub CalculationOfACircleGivesTheHandComputedPressureForceMomentAndStress()
        Inputs(1)
        Form5Ok(2)
        Using f As New Form9()
            f.Show()
            f.Button903.PerformClick()
            ' Section 1, 5 m deep, t=4.0 (A 5886 mm²/m, I 2.104e6 mm⁴/m, Z 67500 mm³/m), φ 3 m:
            ' p = K0 (γ z + q) = 0.5 (18·5 + 10) = 50 kN/m²; N = p φ/2 = 75 kN/m;
            ' p' = 3 E I / R³ = 3·200000·2.104e6 / 1500³ = 374.044; M = N · 0.01 φ/2 / (1 − p/p') = 1.29859 kN·m/m;
            ' σ = N·1000/A + M·1e6/Z = 12.742 + 19.238 = 31.980 N/mm².
            Assert.Equal(50.0, SL(0, 0), 9)
            Assert.Equal(75.0, MN(0, 0), 9)
            Assert.Equal(1.29859, MN(0, 1), 5)
            Assert.Equal(31.9804, SL(0, 7), 4)
            Assert.Equal({"50.000", "75.0", "1.3", "32.0"}, {f.TextBox2.Text, f.TextBox4.Text, f.TextBox5.Text, f.TextBox6.Text})
            Assert.Equal(Drawing.Color.Black, f.TextBox6.ForeColor)
            Assert.Equal(50.0, Fresh.Stored(440), 9)
            Assert.Equal(MN(0, 1), Fresh.Stored(1081))
        End Using
    End Sub

    <Fact>
    Public Sub ASectionBelowTheFirstLayerTakesItsLayersCoefficientAndBelowTheLastTheLastLayers()
        Inputs(1)
        ' Layers 1 m and 1.5 m (γ 18); sections at 1, 2 and 3 m: the third lies below both layers and
        ' takes layer 2's coefficient and weight, not "layer 3"'s.
        D(9) = 2 : DT(0, 0) = 1 : DT(0, 6) = 1 : DT(1, 0) = 1.5 : DT(1, 2) = 18 : DT(1, 6) = 1.5 : HS(0) = 1 : HS(1) = 2.5
        Dim n = FreeFile()
        FileOpen(n, savefile, OpenMode.Random)
        FilePut(n, D(9), 12)
        For c = 0 To 9 : FilePut(n, DT(0, c), 110 + c) : FilePut(n, DT(1, c), 120 + c) : Next
        FilePut(n, HS(0), 220) : FilePut(n, HS(1), 221)
        FileClose(n)
        Form5Ok(3)
        Using f As New Form9()
            f.Show()
            f.Button903.PerformClick()
            Assert.Equal(0.5 * (18 * 3 + 10), SL(2, 0), 9)
        End Using
    End Sub

    <Fact>
    Public Sub RectangleShortSideJointPositionIsTheShortSidesOwnRoot()
        Inputs(2)
        D(11) = 4
        Dim n = FreeFile()
        FileOpen(n, savefile, OpenMode.Random) : FilePut(n, D(11), 14) : FileClose(n)
        Using answers As New Dialogs("Yes"), f As New Form5()
            f.Show()
            f.TextBox501.Text = "1" : f.TextBox1.Text = "5" : f.CheckedListBox1.SelectedIndex = 2
            f.RadioButton1.PerformClick() : f.CheckedListBox11.SelectedIndex = 5 : f.TextBox2.Text = "1.5"
            f.TextBox21.Text = "1" : f.TextBox22.Text = "2" : f.TextBox23.Text = "9" : f.TextBox24.Text = "4"
            f.Button501.PerformClick()
        End Using
        Using f As New Form9()
            f.Show()
            f.Button903.PerformClick()
        End Using
        ' p = 50, a = 3, b = 4, k = 0.75: smaller root of p/2·x² − p·a/2·x + (k² − k + 1)·p·b²/12 = 0.
        Dim c = (0.75 ^ 2 - 0.75 + 1) / 12 * 50 * 16
        Assert.Equal((75 - Math.Sqrt(75 ^ 2 - 4 * 25 * c)) / 50, MN(0, 49), 9)
    End Sub

    <Fact>
    Public Sub CalculationOfTenOvalSectionsRuns()
        Inputs(3)
        Form5Ok(10, 8)
        Using f As New Form9()
            f.Show()
            f.Button903.PerformClick()
            Assert.Equal(0.5 * (18 * 10 + 10) * 1.5, MN(9, 37), 9)  ' N = p a/2 at 10 m
            Assert.Equal(MN(9, 37) * 1000 / 11000, SL(9, 5), 9)     ' σ = N/A, P6 plate A = 11000 mm²/m
            Assert.Equal(MN(9, 25), Fresh.Stored(1080 + 50 * 9 + 25))
        End Using
    End Sub

End Class
