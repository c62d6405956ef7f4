' Fills a fixed grid of result text boxes from the shared arrays H, SL, MN and D, with one row of
' boxes for each index of their first dimension. TextBoxWrite2 walks rows 0 to I5 − 1, capped at
' row 9. It writes each value through Format with a fixed pattern and colors a box red when the
' value fails a bound check, black otherwise. Two of the eleven boxes in each row are filled only
' when H(row, 2) equals 1; otherwise they get a dash placeholder. The arrays are read without
' being changed, so they must already hold computed values before the call.
Partial Public Class Form9
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rows use blocks of eleven consecutive boxes, with row r starting at TextBox181 + 11·r, so
    ''' row 3 (Case 4) runs from TextBox214 to TextBox224. Within a block, offset +0 shows H column
    ''' 0, +1 and +2 show SL columns 0 and 1, +3 and +7 both show MN column 25, +4 shows MN column
    ''' 10, +5 shows SL column 7, +6 shows SL column 10, +8 shows MN column 30, +9 shows SL column
    ''' 15 and +10 shows SL column 18.
    ''' </summary>
    Private Sub TextBoxWrite2()
        ' I5 is read once into IMAX. If it is 0 or negative the loop body never runs and every box
        ' keeps its earlier text and color, and rows at or beyond IMAX are likewise left as an
        ' earlier call set them.
        Dim IMAX As Integer = I5
        For I = 1 To IMAX
            ' There is no Case Else, so an IMAX above 10 just runs through iterations that match
            ' nothing, since boxes exist for ten rows only.
            Select Case I

                ' Row 0 fills TextBox181 to TextBox191, with TextBox187 and TextBox191 depending
                ' on the H(0, 2) test below.
                Case 1
                    ' The pattern '##0.000' always shows three decimals and at least one integer
                    ' digit, so 0.5 displays as 0.500 and 12.3456 as 12.346.
                    TextBox181.Text = Format(H(0, 0), "##0.000")
                    TextBox182.Text = Format(SL(0, 0), "#,##0.000")
                    ' The extra '#' signs before the comma add no width, so '###,##0.000' and
                    ' '#,##0.000' both render 1234.5 as 1,234.500.
                    TextBox183.Text = Format(SL(0, 1), "###,##0.000")
                    ' MN(0, 25) is shown twice: here with one decimal ('###,##0.0' turns 1234.56
                    ' into 1,234.6) and again in TextBox188 with three.
                    TextBox184.Text = Format(MN(0, 25), "###,##0.0")
                    TextBox185.Text = Format(MN(0, 10), "###,##0.0")
                    TextBox186.Text = Format(SL(0, 7), "###,##0.0")
                    ' Only a strictly greater value flags red: SL(0, 0) = 12.5 against SL(0, 1) =
                    ' 10 turns TextBox182 red, while equal values leave it black.
                    If SL(0, 0) > SL(0, 1) Then
                        TextBox182.ForeColor = Color.Red
                    Else
                        TextBox182.ForeColor = Color.Black
                    End If
                    ' The limit is the product D(22) * D(14): with D(22) = 0.6 and D(14) = 300 the
                    ' limit is 180, so 190 is red and 180 is black. The sign test reads SL column
                    ' 6 rather than the displayed column 7, so a negative SL(0, 6) reddens
                    ' TextBox186 whatever value it shows.
                    If SL(0, 7) > D(22) * D(14) Or SL(0, 6) < 0 Then
                        TextBox186.ForeColor = Color.Red
                    Else
                        TextBox186.ForeColor = Color.Black
                    End If
                    TextBox188.Text = Format(MN(0, 25), "#,##0.000")
                    TextBox189.Text = Format(MN(0, 30), "###,##0.000")
                    TextBox190.Text = Format(SL(0, 15), "##0.000")
                    ' The accepted range 0 to 1 is inclusive at both ends, so 1.000 and 0.000 stay
                    ' black while 1.001 or −0.2 turn red.
                    If SL(0, 15) > 1 Or SL(0, 15) < 0 Then
                        TextBox190.ForeColor = Color.Red
                    Else
                        TextBox190.ForeColor = Color.Black
                    End If
                    ' Only the exact value 1 enables the column 10 and 18 boxes; any other value,
                    ' such as 2 or 0.999, takes the placeholder branch.
                    If H(0, 2) = 1 Then
                        TextBox187.Text = Format(SL(0, 10), "###,##0.0")
                        ' This follows the column 7 check but uses D(23) as the factor, and its
                        ' sign test looks at the displayed value itself.
                        If SL(0, 10) > D(23) * D(14) Or SL(0, 10) < 0 Then
                            TextBox187.ForeColor = Color.Red
                        Else
                            TextBox187.ForeColor = Color.Black
                        End If
                        TextBox191.Text = Format(SL(0, 18), "##0.000")
                        If SL(0, 18) > 1 Or SL(0, 18) < 0 Then
                            TextBox191.ForeColor = Color.Red
                        Else
                            TextBox191.ForeColor = Color.Black
                        End If
                    Else
                        ' The placeholder branch sets only Text, so a box left red by an earlier
                        ' call keeps red lettering on the dash. The two placeholders differ in
                        ' their leading space characters.
                        TextBox187.Text = "  ―"
                        TextBox191.Text = "　―"
                    End If


                ' Row 1 uses the next block of eleven, TextBox192 to TextBox202, with the same
                ' checks moved to row index 1.
                Case 2
                    TextBox192.Text = Format(H(1, 0), "##0.000")
                    TextBox193.Text = Format(SL(1, 0), "#,##0.000")
                    TextBox194.Text = Format(SL(1, 1), "###,##0.000")
                    TextBox195.Text = Format(MN(1, 25), "###,##0.0")
                    TextBox196.Text = Format(MN(1, 10), "###,##0.0")
                    TextBox197.Text = Format(SL(1, 7), "###,##0.0")
                    ' As in row 0, a tie between SL(1, 0) and SL(1, 1) stays black, and only a
                    ' strictly larger column 0 value flags TextBox193.
                    If SL(1, 0) > SL(1, 1) Then
                        TextBox193.ForeColor = Color.Red
                    Else
                        TextBox193.ForeColor = Color.Black
                    End If
                    ' Every row uses the same D(22) * D(14) limit, so changing either D entry
                    ' moves the threshold for every column 7 box at once.
                    If SL(1, 7) > D(22) * D(14) Or SL(1, 6) < 0 Then
                        TextBox197.ForeColor = Color.Red
                    Else
                        TextBox197.ForeColor = Color.Black
                    End If
                    TextBox199.Text = Format(MN(1, 25), "#,##0.000")
                    TextBox200.Text = Format(MN(1, 30), "###,##0.000")
                    TextBox201.Text = Format(SL(1, 15), "##0.000")
                    If SL(1, 15) > 1 Or SL(1, 15) < 0 Then
                        TextBox201.ForeColor = Color.Red
                    Else
                        TextBox201.ForeColor = Color.Black
                    End If
                    ' When H(1, 2) is not 1, TextBox198 and TextBox202 receive dashes while the
                    ' other nine boxes of the row still show numbers.
                    If H(1, 2) = 1 Then
                        TextBox198.Text = Format(SL(1, 10), "###,##0.0")
                        If SL(1, 10) > D(23) * D(14) Or SL(1, 10) < 0 Then
                            TextBox198.ForeColor = Color.Red
                        Else
                            TextBox198.ForeColor = Color.Black
                        End If
                        TextBox202.Text = Format(SL(1, 18), "##0.000")
                        If SL(1, 18) > 1 Or SL(1, 18) < 0 Then
                            TextBox202.ForeColor = Color.Red
                        Else
                            TextBox202.ForeColor = Color.Black
                        End If
                    Else
                        TextBox198.Text = "  ―"
                        TextBox202.Text = "　―"
                    End If


                ' Row 2 fills TextBox203 to TextBox213, where 203 = 181 + 11 × 2.
                Case 3
                    TextBox203.Text = Format(H(2, 0), "##0.000")
                    TextBox204.Text = Format(SL(2, 0), "#,##0.000")
                    TextBox205.Text = Format(SL(2, 1), "###,##0.000")
                    TextBox206.Text = Format(MN(2, 25), "###,##0.0")
                    TextBox207.Text = Format(MN(2, 10), "###,##0.0")
                    TextBox208.Text = Format(SL(2, 7), "###,##0.0")
                    If SL(2, 0) > SL(2, 1) Then
                        TextBox204.ForeColor = Color.Red
                    Else
                        TextBox204.ForeColor = Color.Black
                    End If
                    ' SL(2, 7) = 150 with SL(2, 6) = −1 gives red even when 150 is under the
                    ' limit, because either condition alone is enough.
                    If SL(2, 7) > D(22) * D(14) Or SL(2, 6) < 0 Then
                        TextBox208.ForeColor = Color.Red
                    Else
                        TextBox208.ForeColor = Color.Black
                    End If
                    TextBox210.Text = Format(MN(2, 25), "#,##0.000")
                    TextBox211.Text = Format(MN(2, 30), "###,##0.000")
                    TextBox212.Text = Format(SL(2, 15), "##0.000")
                    ' Format rounds for display while the check uses the unrounded value, so SL(2,
                    ' 15) = 1.0004 shows as 1.000 yet is colored red.
                    If SL(2, 15) > 1 Or SL(2, 15) < 0 Then
                        TextBox212.ForeColor = Color.Red
                    Else
                        TextBox212.ForeColor = Color.Black
                    End If
                    If H(2, 2) = 1 Then
                        TextBox209.Text = Format(SL(2, 10), "###,##0.0")
                        ' With D(23) = 0.5 and D(14) = 300 the column 10 limit is 150, so SL(2,
                        ' 10) = 150 stays black and 150.1 turns red.
                        If SL(2, 10) > D(23) * D(14) Or SL(2, 10) < 0 Then
                            TextBox209.ForeColor = Color.Red
                        Else
                            TextBox209.ForeColor = Color.Black
                        End If
                        TextBox213.Text = Format(SL(2, 18), "##0.000")
                        If SL(2, 18) > 1 Or SL(2, 18) < 0 Then
                            TextBox213.ForeColor = Color.Red
                        Else
                            TextBox213.ForeColor = Color.Black
                        End If
                    Else
                        TextBox209.Text = "  ―"
                        TextBox213.Text = "　―"
                    End If


                ' Row 3 fills TextBox214 to TextBox224.
                Case 4
                    TextBox214.Text = Format(H(3, 0), "##0.000")
                    TextBox215.Text = Format(SL(3, 0), "#,##0.000")
                    TextBox216.Text = Format(SL(3, 1), "###,##0.000")
                    TextBox217.Text = Format(MN(3, 25), "###,##0.0")
                    TextBox218.Text = Format(MN(3, 10), "###,##0.0")
                    TextBox219.Text = Format(SL(3, 7), "###,##0.0")
                    If SL(3, 0) > SL(3, 1) Then
                        TextBox215.ForeColor = Color.Red
                    Else
                        TextBox215.ForeColor = Color.Black
                    End If
                    ' A negative SL(3, 7) never exceeds a non-negative limit, so it turns
                    ' TextBox219 red only when SL(3, 6) is also negative.
                    If SL(3, 7) > D(22) * D(14) Or SL(3, 6) < 0 Then
                        TextBox219.ForeColor = Color.Red
                    Else
                        TextBox219.ForeColor = Color.Black
                    End If
                    TextBox221.Text = Format(MN(3, 25), "#,##0.000")
                    TextBox222.Text = Format(MN(3, 30), "###,##0.000")
                    TextBox223.Text = Format(SL(3, 15), "##0.000")
                    If SL(3, 15) > 1 Or SL(3, 15) < 0 Then
                        TextBox223.ForeColor = Color.Red
                    Else
                        TextBox223.ForeColor = Color.Black
                    End If
                    ' Each row has its own gate: H(3, 2) controls only TextBox220 and TextBox224
                    ' and does not depend on the gates of other rows.
                    If H(3, 2) = 1 Then
                        TextBox220.Text = Format(SL(3, 10), "###,##0.0")
                        If SL(3, 10) > D(23) * D(14) Or SL(3, 10) < 0 Then
                            TextBox220.ForeColor = Color.Red
                        Else
                            TextBox220.ForeColor = Color.Black
                        End If
                        TextBox224.Text = Format(SL(3, 18), "##0.000")
                        If SL(3, 18) > 1 Or SL(3, 18) < 0 Then
                            TextBox224.ForeColor = Color.Red
                        Else
                            TextBox224.ForeColor = Color.Black
                        End If
                    Else
                        TextBox220.Text = "  ―"
                        TextBox224.Text = "　―"
                    End If


                ' Row 4 fills TextBox225 to TextBox235.
                Case 5
                    TextBox225.Text = Format(H(4, 0), "##0.000")
                    TextBox226.Text = Format(SL(4, 0), "#,##0.000")
                    TextBox227.Text = Format(SL(4, 1), "###,##0.000")
                    TextBox228.Text = Format(MN(4, 25), "###,##0.0")
                    TextBox229.Text = Format(MN(4, 10), "###,##0.0")
                    TextBox230.Text = Format(SL(4, 7), "###,##0.0")
                    ' Format keeps the minus sign, so SL(4, 0) = −3 displays as -3.000, and since
                    ' it is not above a non-negative SL(4, 1) the box stays black.
                    If SL(4, 0) > SL(4, 1) Then
                        TextBox226.ForeColor = Color.Red
                    Else
                        TextBox226.ForeColor = Color.Black
                    End If
                    If SL(4, 7) > D(22) * D(14) Or SL(4, 6) < 0 Then
                        TextBox230.ForeColor = Color.Red
                    Else
                        TextBox230.ForeColor = Color.Black
                    End If
                    TextBox232.Text = Format(MN(4, 25), "#,##0.000")
                    TextBox233.Text = Format(MN(4, 30), "###,##0.000")
                    TextBox234.Text = Format(SL(4, 15), "##0.000")
                    If SL(4, 15) > 1 Or SL(4, 15) < 0 Then
                        TextBox234.ForeColor = Color.Red
                    Else
                        TextBox234.ForeColor = Color.Black
                    End If
                    If H(4, 2) = 1 Then
                        ' Column 10 is shown with one decimal, so 1234.56 becomes 1,234.6 while
                        ' the range check still compares the full value.
                        TextBox231.Text = Format(SL(4, 10), "###,##0.0")
                        If SL(4, 10) > D(23) * D(14) Or SL(4, 10) < 0 Then
                            TextBox231.ForeColor = Color.Red
                        Else
                            TextBox231.ForeColor = Color.Black
                        End If
                        TextBox235.Text = Format(SL(4, 18), "##0.000")
                        If SL(4, 18) > 1 Or SL(4, 18) < 0 Then
                            TextBox235.ForeColor = Color.Red
                        Else
                            TextBox235.ForeColor = Color.Black
                        End If
                    Else
                        TextBox231.Text = "  ―"
                        TextBox235.Text = "　―"
                    End If


                ' Row 5 fills TextBox236 to TextBox246.
                Case 6
                    TextBox236.Text = Format(H(5, 0), "##0.000")
                    TextBox237.Text = Format(SL(5, 0), "#,##0.000")
                    TextBox238.Text = Format(SL(5, 1), "###,##0.000")
                    TextBox239.Text = Format(MN(5, 25), "###,##0.0")
                    TextBox240.Text = Format(MN(5, 10), "###,##0.0")
                    TextBox241.Text = Format(SL(5, 7), "###,##0.0")
                    If SL(5, 0) > SL(5, 1) Then
                        TextBox237.ForeColor = Color.Red
                    Else
                        TextBox237.ForeColor = Color.Black
                    End If
                    If SL(5, 7) > D(22) * D(14) Or SL(5, 6) < 0 Then
                        TextBox241.ForeColor = Color.Red
                    Else
                        TextBox241.ForeColor = Color.Black
                    End If
                    ' This box repeats the MN(5, 25) value of TextBox239 at three decimals, so
                    ' 1234.5678 reads 1,234.6 there and 1,234.568 here.
                    TextBox243.Text = Format(MN(5, 25), "#,##0.000")
                    TextBox244.Text = Format(MN(5, 30), "###,##0.000")
                    TextBox245.Text = Format(SL(5, 15), "##0.000")
                    If SL(5, 15) > 1 Or SL(5, 15) < 0 Then
                        TextBox245.ForeColor = Color.Red
                    Else
                        TextBox245.ForeColor = Color.Black
                    End If
                    If H(5, 2) = 1 Then
                        TextBox242.Text = Format(SL(5, 10), "###,##0.0")
                        If SL(5, 10) > D(23) * D(14) Or SL(5, 10) < 0 Then
                            TextBox242.ForeColor = Color.Red
                        Else
                            TextBox242.ForeColor = Color.Black
                        End If
                        TextBox246.Text = Format(SL(5, 18), "##0.000")
                        If SL(5, 18) > 1 Or SL(5, 18) < 0 Then
                            TextBox246.ForeColor = Color.Red
                        Else
                            TextBox246.ForeColor = Color.Black
                        End If
                    Else
                        TextBox242.Text = "  ―"
                        TextBox246.Text = "　―"
                    End If


                ' Row 6 fills TextBox247 to TextBox257.
                Case 7
                    TextBox247.Text = Format(H(6, 0), "##0.000")
                    TextBox248.Text = Format(SL(6, 0), "#,##0.000")
                    TextBox249.Text = Format(SL(6, 1), "###,##0.000")
                    TextBox250.Text = Format(MN(6, 25), "###,##0.0")
                    TextBox251.Text = Format(MN(6, 10), "###,##0.0")
                    TextBox252.Text = Format(SL(6, 7), "###,##0.0")
                    If SL(6, 0) > SL(6, 1) Then
                        TextBox248.ForeColor = Color.Red
                    Else
                        TextBox248.ForeColor = Color.Black
                    End If
                    If SL(6, 7) > D(22) * D(14) Or SL(6, 6) < 0 Then
                        TextBox252.ForeColor = Color.Red
                    Else
                        TextBox252.ForeColor = Color.Black
                    End If
                    TextBox254.Text = Format(MN(6, 25), "#,##0.000")
                    TextBox255.Text = Format(MN(6, 30), "###,##0.000")
                    TextBox256.Text = Format(SL(6, 15), "##0.000")
                    If SL(6, 15) > 1 Or SL(6, 15) < 0 Then
                        TextBox256.ForeColor = Color.Red
                    Else
                        TextBox256.ForeColor = Color.Black
                    End If
                    ' TextBox253 and TextBox257 get their color reset only while H(6, 2) = 1, and
                    ' only this branch clears a red left from before.
                    If H(6, 2) = 1 Then
                        TextBox253.Text = Format(SL(6, 10), "###,##0.0")
                        If SL(6, 10) > D(23) * D(14) Or SL(6, 10) < 0 Then
                            TextBox253.ForeColor = Color.Red
                        Else
                            TextBox253.ForeColor = Color.Black
                        End If
                        TextBox257.Text = Format(SL(6, 18), "##0.000")
                        If SL(6, 18) > 1 Or SL(6, 18) < 0 Then
                            TextBox257.ForeColor = Color.Red
                        Else
                            TextBox257.ForeColor = Color.Black
                        End If
                    Else
                        TextBox253.Text = "  ―"
                        TextBox257.Text = "　―"
                    End If


                ' Row 7 fills TextBox258 to TextBox268.
                Case 8
                    TextBox258.Text = Format(H(7, 0), "##0.000")
                    TextBox259.Text = Format(SL(7, 0), "#,##0.000")
                    TextBox260.Text = Format(SL(7, 1), "###,##0.000")
                    TextBox261.Text = Format(MN(7, 25), "###,##0.0")
                    TextBox262.Text = Format(MN(7, 10), "###,##0.0")
                    TextBox263.Text = Format(SL(7, 7), "###,##0.0")
                    If SL(7, 0) > SL(7, 1) Then
                        TextBox259.ForeColor = Color.Red
                    Else
                        TextBox259.ForeColor = Color.Black
                    End If
                    If SL(7, 7) > D(22) * D(14) Or SL(7, 6) < 0 Then
                        TextBox263.ForeColor = Color.Red
                    Else
                        TextBox263.ForeColor = Color.Black
                    End If
                    TextBox265.Text = Format(MN(7, 25), "#,##0.000")
                    TextBox266.Text = Format(MN(7, 30), "###,##0.000")
                    TextBox267.Text = Format(SL(7, 15), "##0.000")
                    ' The range check has no tolerance, so a value computed as 1.0000000001
                    ' already turns TextBox267 red although it displays as 1.000.
                    If SL(7, 15) > 1 Or SL(7, 15) < 0 Then
                        TextBox267.ForeColor = Color.Red
                    Else
                        TextBox267.ForeColor = Color.Black
                    End If
                    If H(7, 2) = 1 Then
                        TextBox264.Text = Format(SL(7, 10), "###,##0.0")
                        If SL(7, 10) > D(23) * D(14) Or SL(7, 10) < 0 Then
                            TextBox264.ForeColor = Color.Red
                        Else
                            TextBox264.ForeColor = Color.Black
                        End If
                        TextBox268.Text = Format(SL(7, 18), "##0.000")
                        If SL(7, 18) > 1 Or SL(7, 18) < 0 Then
                            TextBox268.ForeColor = Color.Red
                        Else
                            TextBox268.ForeColor = Color.Black
                        End If
                    Else
                        TextBox264.Text = "  ―"
                        TextBox268.Text = "　―"
                    End If


                ' Row 8 fills TextBox269 to TextBox279.
                Case 9
                    TextBox269.Text = Format(H(8, 0), "##0.000")
                    TextBox270.Text = Format(SL(8, 0), "#,##0.000")
                    TextBox271.Text = Format(SL(8, 1), "###,##0.000")
                    TextBox272.Text = Format(MN(8, 25), "###,##0.0")
                    TextBox273.Text = Format(MN(8, 10), "###,##0.0")
                    TextBox274.Text = Format(SL(8, 7), "###,##0.0")
                    If SL(8, 0) > SL(8, 1) Then
                        TextBox270.ForeColor = Color.Red
                    Else
                        TextBox270.ForeColor = Color.Black
                    End If
                    If SL(8, 7) > D(22) * D(14) Or SL(8, 6) < 0 Then
                        TextBox274.ForeColor = Color.Red
                    Else
                        TextBox274.ForeColor = Color.Black
                    End If
                    TextBox276.Text = Format(MN(8, 25), "#,##0.000")
                    TextBox277.Text = Format(MN(8, 30), "###,##0.000")
                    TextBox278.Text = Format(SL(8, 15), "##0.000")
                    If SL(8, 15) > 1 Or SL(8, 15) < 0 Then
                        TextBox278.ForeColor = Color.Red
                    Else
                        TextBox278.ForeColor = Color.Black
                    End If
                    If H(8, 2) = 1 Then
                        TextBox275.Text = Format(SL(8, 10), "###,##0.0")
                        If SL(8, 10) > D(23) * D(14) Or SL(8, 10) < 0 Then
                            TextBox275.ForeColor = Color.Red
                        Else
                            TextBox275.ForeColor = Color.Black
                        End If
                        TextBox279.Text = Format(SL(8, 18), "##0.000")
                        If SL(8, 18) > 1 Or SL(8, 18) < 0 Then
                            TextBox279.ForeColor = Color.Red
                        Else
                            TextBox279.ForeColor = Color.Black
                        End If
                    Else
                        TextBox275.Text = "  ―"
                        TextBox279.Text = "　―"
                    End If


                ' Row 9 is the last row with boxes, filling TextBox280 to TextBox290, where 290 =
                ' 181 + 11 × 9 + 10.
                Case 10
                    TextBox280.Text = Format(H(9, 0), "##0.000")
                    TextBox281.Text = Format(SL(9, 0), "#,##0.000")
                    TextBox282.Text = Format(SL(9, 1), "###,##0.000")
                    TextBox283.Text = Format(MN(9, 25), "###,##0.0")
                    TextBox284.Text = Format(MN(9, 10), "###,##0.0")
                    TextBox285.Text = Format(SL(9, 7), "###,##0.0")
                    If SL(9, 0) > SL(9, 1) Then
                        TextBox281.ForeColor = Color.Red
                    Else
                        TextBox281.ForeColor = Color.Black
                    End If
                    If SL(9, 7) > D(22) * D(14) Or SL(9, 6) < 0 Then
                        TextBox285.ForeColor = Color.Red
                    Else
                        TextBox285.ForeColor = Color.Black
                    End If
                    TextBox287.Text = Format(MN(9, 25), "#,##0.000")
                    TextBox288.Text = Format(MN(9, 30), "###,##0.000")
                    TextBox289.Text = Format(SL(9, 15), "##0.000")
                    If SL(9, 15) > 1 Or SL(9, 15) < 0 Then
                        TextBox289.ForeColor = Color.Red
                    Else
                        TextBox289.ForeColor = Color.Black
                    End If
                    If H(9, 2) = 1 Then
                        TextBox286.Text = Format(SL(9, 10), "###,##0.0")
                        ' The column 10 limit here is the same D(23) * D(14) product used by every
                        ' row, so 0 is accepted and any negative value is red.
                        If SL(9, 10) > D(23) * D(14) Or SL(9, 10) < 0 Then
                            TextBox286.ForeColor = Color.Red
                        Else
                            TextBox286.ForeColor = Color.Black
                        End If
                        TextBox290.Text = Format(SL(9, 18), "##0.000")
                        If SL(9, 18) > 1 Or SL(9, 18) < 0 Then
                            TextBox290.ForeColor = Color.Red
                        Else
                            TextBox290.ForeColor = Color.Black
                        End If
                    Else
                        TextBox286.Text = "  ―"
                        ' Like every column 18 placeholder, this one starts with a full-width
                        ' space, while the column 10 box above starts with two ordinary spaces.
                        TextBox290.Text = "　―"
                    End If
            End Select
        Next
    End Sub


End Class
