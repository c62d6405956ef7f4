''' <summary>
''' Oval shaft supports: Form6 (小判形断面支保材の設定) and Form10 (小判形断面支保材構造計算結果).
''' </summary>
Public Class OvalTests

    ' Records: D(k) k+3, DT(i,j) 110+10i+j, HS(i) 220+i, DOATU(i,j) 800+3i+j, SX(i,c) 1590+12i+c.
    ' Shape 3, Rankine, pressure increasing below 15 m; a = 3, b = 7, q = 10, 割増し 1.0, σsa 140;
    ' layers 4 m (γ 18, Ka 0.5) and 16 m (γ 20, Ka 0.4); excavation 10 m; members H-150 (row 2:
    ' A 4014, r 37.5, b 150) and H-200 (row 4: Z 472000, b 200).
    Private Shared ReadOnly Project As Double() = {3, 3, 4, 2, 5, 2, 6, 3, 8, 10, 12, 2, 14, 7, 17, 1, 29, 10, 35, 0, 36, 140,
        110, 4, 112, 18, 113, 0.5, 116, 4, 120, 16, 122, 20, 123, 0.4, 126, 16, 220, 4, 221, 20, 800, 10, 803, 82,
        1614, 4014, 1620, 37.5, 1621, 150, 1641, 472000, 1645, 200, 1820, 99}

    ''' <summary>Types two levels into a shown Form6 (depths 2 and the given second depth).</summary>
    Private Shared Sub Enter(f As Form6, secondDepth As String)
        f.TextBox601.Text = "2" : f.TextBox602.Text = "2" : f.TextBox603.Text = "2" : f.TextBox604.Text = "4"
        f.ComboBox601.SelectedIndex = 4 : f.TextBox605.Text = "50"
        For n = 0 To 1
            f.TextBoxKIRI0(n).Text = If(n = 0, "2", secondDepth)
            f.ComboBoxKIRI1(n).SelectedIndex = 2
            f.TextBoxKIRI3(n).Text = "3000"
        Next
    End Sub

    <Fact>
    Public Sub Form6OkSavesLevelsAndDerivedValues()
        Fresh.Start()
        Report.Put(Project) : NEWF = 99999
        NEW6 = 999
        Using answers As New Dialogs(), f As New Form6()
            f.Show()
            Enter(f, "6")
            f.Button601.PerformClick()
            Assert.Equal({"(Form1)"}, answers.Seen)
            Assert.False(f.Visible)
        End Using
        Assert.Equal(9999, NEW6)
        ' D(40), D(12), D(29), D(13), D(41), D(42), D(45) = D(28) = (7 - 3)/(2 - 1)
        Assert.Equal({2.0, 2, 2, 4, 4, 50, 4, 4}, {43, 15, 32, 16, 44, 45, 48, 31}.Select(Function(n) Fresh.Stored(n)))
        ' KIRI(1, 0..5): depth, strut, no wale (shape 3), l, l/r = 3000/37.5, pressure depth; row 3 zeroed
        Assert.Equal({6.0, 2, 0, 3000, 80, 6, 0}, {1800, 1801, 1802, 1803, 1804, 1805, 1820}.Select(Function(n) Fresh.Stored(n)))
    End Sub

    <Fact>
    Public Sub Form6RefusesADepthAboveTheLevelBefore()
        Fresh.Start()
        Report.Put(Project) : NEWF = 99999
        NEW6 = 999
        Using answers As New Dialogs(), f As New Form6()
            f.Show()
            Enter(f, "1.5")
            f.Button601.PerformClick()
            Assert.Equal({"第1断面より深い位置を入力してください"}, answers.Seen)
            Assert.True(f.Visible)
        End Using
        Assert.Equal(999, NEW6)
        Assert.Equal(0.0, Fresh.Stored(43))
    End Sub

    <Fact>
    Public Sub Form10CalculationShowsHandComputedValuesForTheFirstLevel()
        Fresh.Start()
        Report.Put(Project) : NEWF = 99999
        NEW6 = 999
        Using answers As New Dialogs(), f6 As New Form6()
            f6.Show()
            Enter(f6, "6")
            f6.Button601.PerformClick()
        End Using
        Using answers As New Dialogs(), f As New Form10()
            f.Show()
            f.Button1003.PerformClick()
            Assert.Empty(answers.Seen)
            ' Level 1 lies in layer 2: 0.4·(20·6 + 10) = 52. Level 0: 0.5·(18·2 + 10) = 23.
            Assert.Equal(52.0, SIHO(1, 70), 6)
            ' Excavation bottom (10 m, layer 2, 82 kN/m² on its top): 0.4·(82 + 20·6) = 80.8.
            Assert.Equal(80.8, SIHO(11, 70), 6)
            ' Frame of two beams, span L = 4, half-width 1.5: w·L/2 + 4·10.558·M27/(π·1.5)², with
            ' M27 = (w·L²/12)/(2/L + 10.558/(π·1.5)); w = 23 gives 67.281.
            Assert.Equal("23.000", f.TextBoxKEKKA(0, 1).Text)
            Assert.Equal("67.281", f.TextBoxKEKKA(0, 2).Text)
            ' Beam span 2-6 m with end loads 67.281 and 152.114: M = 220.300, σ = M·1e6/472000.
            Assert.Equal("220.300", f.TextBoxKEKKA(0, 4).Text)
            Assert.Equal("466.74", f.TextBoxKEKKA(0, 5).Text)
            Assert.Equal(System.Drawing.Color.Red, f.TextBoxKEKKA(0, 5).ForeColor)
            ' Strut: N = 2/2·(14.626 + 67.281) + 4/6·(2·67.281 + 152.114) + Nt 50 = 323.026;
            ' σ = N·1000/4014; l/r = 80 gives σa = 140 − 0.82·(80 − 18) = 89.16.
            Assert.Equal("323.026", f.TextBoxKEKKA(0, 7).Text)
            Assert.Equal("80.47", f.TextBoxKEKKA(0, 9).Text)
            Assert.Equal("89.16", f.TextBoxKEKKA(0, 10).Text)
            Assert.Equal(System.Drawing.Color.Black, f.TextBoxKEKKA(0, 9).ForeColor)
        End Using
        ' Reopened, the screen shows the saved results.
        Using f As New Form10()
            f.Show()
            Assert.Equal("323.026", f.TextBoxKEKKA(0, 7).Text)
        End Using
    End Sub

    <Fact>
    Public Sub Form10TakesTheOverburdenDownTo15mUnderThe15mRule()
        Fresh.Start()
        ' 15 m rule, excavation 20 m, the bottom of the last layer: 11 m of the second layer lie above 15 m.
        Report.Put(Project) : Report.Put(5, 1, 29, 20, 126, 11) : NEWF = 99999
        NEW6 = 999
        Using answers As New Dialogs(), f6 As New Form6()
            f6.Show()
            Enter(f6, "18")
            f6.Button601.PerformClick()
        End Using
        Using answers As New Dialogs(), f As New Form10()
            f.Show()
            f.Button1003.PerformClick()
            ' 4·18 + 11·20 = 292, and 0.4·(292 + 10) = 120.8 for the level at 18 m.
            Assert.Equal(292.0, KIRI(1, 6), 6)
            Assert.Equal(120.8, SIHO(1, 70), 6)
        End Using
    End Sub

    <Fact>
    Public Sub Form10BeamUnderEqualEndLoadsAndTheLowestStrutUnderTheBottomSpan()
        Fresh.Start()
        ' 15 m rule, excavation 19 m: levels at 16 and 18 m both take the overburden down to 15 m.
        Report.Put(Project) : Report.Put(5, 1, 29, 19, 126, 11) : NEWF = 99999
        NEW6 = 999
        Using answers As New Dialogs(), f6 As New Form6()
            f6.Show()
            Enter(f6, "18")
            f6.TextBoxKIRI0(0).Text = "16"
            f6.Button601.PerformClick()
        End Using
        Using answers As New Dialogs(), f As New Form10()
            f.Show()
            f.Button1003.PerformClick()
            ' w = 0.4·(292 + 10) = 120.8 at both levels gives the frame value 353.374 (as 23 gives 67.281)
            ' at both ends of the 2 m beam: M = 353.374·2²/8 at mid-span, σ = M·1e6/472000.
            Assert.Equal({"353.374", "353.374"}, {f.TextBoxKEKKA(0, 2).Text, f.TextBoxKEKKA(1, 2).Text})
            Assert.Equal({"176.687", "374.34"}, {f.TextBoxKEKKA(0, 4).Text, f.TextBoxKEKKA(0, 5).Text})
            ' The lowest strut: 2/6·(353.374 + 2·353.374) from the beam, the bottom span's whole load
            ' 1/2·(0 + 353.374) (nothing at 19 m, where DOATU gives no pressure) and Nt 50.
            Assert.Equal("580.060", f.TextBoxKEKKA(1, 7).Text)
        End Using
    End Sub

End Class
