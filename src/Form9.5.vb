Imports LINER1.Module1

Partial Public Class Form9
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the results of sections 1 to I5 into the text boxes. Section n reads row n - 1 of H,
    ''' MN and SL. Each out-of-range value turns red and every other value is set back to black,
    ''' because the same boxes are rewritten on every call. Without the black branches, a box that
    ''' was red for an earlier result would stay red after the value came back into range.
    ''' </summary>
    Private Sub TextBoxWrite1()
        ' Only values 1 to 10 match a Case. If I5 is above 10 the extra passes do nothing, and if
        ' I5 is below 1 the loop does not run. In both situations the boxes keep whatever text and
        ' colour they already had.
        For I = 1 To I5
            ' Each Case repeats the same layout for one section, with its own text boxes and row
            ' index. A change to one section's rules or formats has to be copied to all ten Cases
            ' to keep the screen consistent.
            Select Case I
                ' Section 1 is row 0. H(0, 0) and MN(0, 0 to 4) are shown without a range check.
                Case 1
                    ' H(0, 0) uses the short "##0.000" pattern with no group separator, while the
                    ' MN boxes beside it use a comma. For example, 1234.5 shows here as "1234.500"
                    ' but would show as "1,234.500" in TextBox72.
                    TextBox71.Text = Format(H(0, 0), "##0.000")
                    ' In "#,##0.000" the comma turns on digit grouping for the whole integer part,
                    ' so 1234567.8912 shows as "1,234,567.891". The group and decimal signs come
                    ' from the current culture, as Format uses it.
                    TextBox72.Text = Format(MN(0, 0), "#,##0.000")
                    ' The extra leading # signs in "###,##0.000" change nothing, since grouping
                    ' repeats every three digits anyway. This box and TextBox72 give the same text
                    ' for the same number, so 98765.4321 gives "98,765.432" in either.
                    TextBox73.Text = Format(MN(0, 1), "###,##0.000")
                    ' ST1 is the larger of SL(0, 7) and SL(0, 17). When they are equal the second
                    ' is taken, which gives the same value. ST1, ST2, T1 and T2 are not declared
                    ' here and are overwritten for every section, so after the loop they hold the
                    ' values of the last section that reached each assignment.
                    If SL(0, 7) > SL(0, 17) Then
                        ' The comparison is strict, so SL(0, 7) is taken only when it is larger.
                        ' With SL(0, 7) = 0.62 and SL(0, 17) = 0.71, the Else branch sets ST1 to
                        ' 0.71.
                        ST1 = SL(0, 7)
                    Else
                        ST1 = SL(0, 17)
                    End If
                    ' ST1 is written first and its colour is decided next. Both steps read the
                    ' value just assigned above, so the text and the colour of TextBox74 describe
                    ' the same number.
                    TextBox74.Text = Format(ST1, "##0.000")
                    ' A ratio is acceptable only from 0 to 1 inclusive. For example, 0.950 stays
                    ' black while 1.020 and -0.010 turn red. The test uses the unrounded value, so
                    ' 1.0004 is displayed as "1.000" but still shows in red.
                    If ST1 > 1 Or ST1 < 0 Then
                        ' Or evaluates both comparisons, but they only read ST1, so the result is
                        ' the same as with OrElse. Exactly 0 and exactly 1 are inside the range
                        ' and stay black.
                        TextBox74.ForeColor = Color.Red
                    Else
                        TextBox74.ForeColor = Color.Black
                    End If
                    ' MN(0, 2) and MN(0, 4) go to TextBox78 and TextBox79, after the ST1 box, so
                    ' box numbers do not follow the array columns. The same box order repeats in
                    ' every section.
                    TextBox78.Text = Format(MN(0, 2), "#,##0.000")
                    TextBox79.Text = Format(MN(0, 4), "###,##0.000")
                    ' The "##0.000" format always shows at least one integer digit and exactly
                    ' three decimals, rounding the rest. Larger values are not cut off, so
                    ' 1234.5678 shows as "1234.568".
                    TextBox80.Text = Format(SL(0, 28), "##0.000")
                    ' SL(0, 28) is tested directly, so the displayed value and the tested value
                    ' are the same element. A value of 0.9996 rounds to "1.000" on screen yet
                    ' stays black, because it is not above 1.
                    If SL(0, 28) > 1 Or SL(0, 28) < 0 Then
                        TextBox80.ForeColor = Color.Red
                    Else
                        TextBox80.ForeColor = Color.Black
                    End If
                    ' The second group of results is written only when H(0, 2) is 1. For any other
                    ' value, TextBox75 to 77, 81, 291, 301 and 311 are left untouched and keep
                    ' their earlier text and colour.
                    If H(0, 2) = 1 Then
                        ' ST2 is the larger of SL(0, 10) and SL(0, 20), checked against the same 0
                        ' to 1 range as ST1.
                        If SL(0, 10) > SL(0, 20) Then
                            ST2 = SL(0, 10)
                        Else
                            ST2 = SL(0, 20)
                        End If
                        ' For SL(0, 10) = 0.8 and SL(0, 20) = 0.85, ST2 becomes 0.85 through the
                        ' Else branch and shows as "0.850" in black.
                        TextBox75.Text = Format(ST2, "##0.000")
                        If ST2 > 1 Or ST2 < 0 Then
                            TextBox75.ForeColor = Color.Red
                        Else
                            TextBox75.ForeColor = Color.Black
                        End If

                        ' T1 and T2 each take the larger of a pair, (11, 22) and (12, 23). They
                        ' are shown with one decimal and thousands separators, so 12345.67 shows
                        ' as "12,345.7".
                        If SL(0, 11) > SL(0, 22) Then
                            ' T1 and T2 are chosen by separate comparisons, so they can come from
                            ' different columns. T1 may end up as SL(0, 22) while T2 is SL(0, 12).
                            T1 = SL(0, 11)
                        Else
                            T1 = SL(0, 22)
                        End If
                        If SL(0, 12) > SL(0, 23) Then
                            T2 = SL(0, 12)
                        Else
                            T2 = SL(0, 23)
                        End If
                        ' "###,##0.0" keeps one decimal and rounds the rest, so 0.04 shows as
                        ' "0.0" and 999.96 shows as "1,000.0".
                        TextBox76.Text = Format(T1, "###,##0.0")
                        TextBox77.Text = Format(T2, "###,##0.0")
                        ' T1 is limited by the product D(31) * D(14), and T2 below by D(36) *
                        ' D(14). For example, D(31) = 2 and D(14) = 150 give a limit of 300, so
                        ' 310 or any negative value turns red.
                        If T1 > D(31) * D(14) Or T1 < 0 Then
                            ' If D(31) * D(14) is negative, every T1 turns red, because values of
                            ' 0 or more exceed the limit and values below 0 fail the lower test.
                            ' With a limit of exactly 0, only T1 = 0 stays black.
                            TextBox76.ForeColor = Color.Red
                        Else
                            TextBox76.ForeColor = Color.Black
                        End If
                        ' The test uses the unrounded T2. With D(36) = 1.5 and D(14) = 150 the
                        ' limit is 225. Both 224.96 and 225.04 display as "225.0", but only 225.04
                        ' turns red.
                        If T2 > D(36) * D(14) Or T2 < 0 Then
                            TextBox77.ForeColor = Color.Red
                        Else
                            TextBox77.ForeColor = Color.Black
                        End If
                        ' SL(0, 31) is held to the same 0 to 1 range as ST1 and ST2, but it is a
                        ' single column, not the larger of a pair.
                        TextBox81.Text = Format(SL(0, 31), "##0.000")
                        If SL(0, 31) > 1 Or SL(0, 31) < 0 Then
                            TextBox81.ForeColor = Color.Red
                        Else
                            TextBox81.ForeColor = Color.Black
                        End If
                        ' Each value is divided by its own divisor to decide which one to show.
                        ' Both divisors carry the same factor 5, so the factor does not change
                        ' which side wins. With positive divisors, a / (x * 5) > b / (y * 5) holds
                        ' exactly when a / x > b / y. For example, SL(0, 21) = 1500 with D(11) = 2
                        ' gives 750, and SL(0, 32) = 1000 with D(3) = 1 gives 1000, so SL(0, 32)
                        ' is shown.
                        If (SL(0, 21) / (D(11) * 5)) > (SL(0, 32) / (D(3) * 5)) Then
                            ' The chosen value is shown with two decimals and grouping, so
                            ' 1234.567 shows as "1,234.57". On each pass only one of SL(0, 21) and
                            ' SL(0, 32) reaches TextBox291.
                            TextBox291.Text = Format(SL(0, 21), "#,##0.00")
                            ' The limit uses the same divisor as the comparison that picked this
                            ' value, scaled by 1000 and by D(46) as a percentage. For example,
                            ' D(11) = 2.5 and D(46) = 80 give 2.5 * 1000 * 0.8 = 2000. Only the
                            ' upper bound is checked, so negative values stay black.
                            If SL(0, 21) > (D(11) * 1000 * (D(46) / 100)) Then
                                TextBox291.ForeColor = Color.Red
                            Else
                                TextBox291.ForeColor = Color.Black
                            End If
                        Else
                            ' This branch also runs when the two quotients are equal, so a tie
                            ' shows SL(0, 32). For example, SL(0, 21) = 2000 with D(11) = 2 and
                            ' SL(0, 32) = 1000 with D(3) = 1 both give 200 after the factor 5.
                            TextBox291.Text = Format(SL(0, 32), "#,##0.00")
                            ' This is the same limit built on D(3). For example, D(3) = 1 and
                            ' D(46) = 80 give 800.
                            If SL(0, 32) > (D(3) * 1000 * (D(46) / 100)) Then
                                ' The / operator never truncates to an integer, so an integral
                                ' D(46) of 80 still gives 0.8. With D(3) = 1.2 and D(46) = 90 the
                                ' limit is 1080, so SL(0, 32) = 1100 turns red.
                                TextBox291.ForeColor = Color.Red
                            Else
                                TextBox291.ForeColor = Color.Black
                            End If
                        End If
                        ' MN(0, 48) and MN(0, 49) are shown without a range check.
                        TextBox301.Text = Format(MN(0, 48), "##0.000")
                        ' This method never sets the ForeColor of TextBox301 and TextBox311, so
                        ' those boxes keep whatever colour they already had.
                        TextBox311.Text = Format(MN(0, 49), "##0.000")
                    End If
                ' Section 2 is row 1, laid out the same way as section 1 in TextBox82 to 92, 292,
                ' 302 and 312.
                Case 2
                    ' For section n the first box is TextBox(71 + 11 * (n - 1)), so n = 2 gives 82
                    ' and n = 10 gives 170. The boxes in the 291 to 320 range rise by only one per
                    ' section.
                    TextBox82.Text = Format(H(1, 0), "##0.000")
                    TextBox83.Text = Format(MN(1, 0), "#,##0.000")
                    TextBox84.Text = Format(MN(1, 1), "###,##0.000")
                    If SL(1, 7) > SL(1, 17) Then
                        ST1 = SL(1, 7)
                    Else
                        ST1 = SL(1, 17)
                    End If
                    ' ST1 now holds a value taken from row 1 alone, because the section 1 value
                    ' was overwritten above. No section's colour depends on another section's
                    ' results.
                    TextBox85.Text = Format(ST1, "##0.000")
                    If ST1 > 1 Or ST1 < 0 Then
                        TextBox85.ForeColor = Color.Red
                    Else
                        TextBox85.ForeColor = Color.Black
                    End If
                    ' MN(1, 2) uses the grouped pattern, so 45000.1 shows as "45,000.100".
                    TextBox89.Text = Format(MN(1, 2), "#,##0.000")
                    TextBox90.Text = Format(MN(1, 4), "###,##0.000")
                    ' As in section 1, exactly 1 leaves TextBox91 black, while 1.001 shows as
                    ' "1.001" in red.
                    TextBox91.Text = Format(SL(1, 28), "##0.000")
                    If SL(1, 28) > 1 Or SL(1, 28) < 0 Then
                        TextBox91.ForeColor = Color.Red
                    Else
                        TextBox91.ForeColor = Color.Black
                    End If
                    ' With H(1, 2) = 0 or 2, a pass refreshes only the seven first-group boxes of
                    ' this section: TextBox82 to 85 and TextBox89 to 91.
                    If H(1, 2) = 1 Then
                        If SL(1, 10) > SL(1, 20) Then
                            ST2 = SL(1, 10)
                        Else
                            ST2 = SL(1, 20)
                        End If
                        ' For SL(1, 10) = 1.25 and SL(1, 20) = 0.9, ST2 is 1.25. It shows as
                        ' "1.250" and turns red.
                        TextBox86.Text = Format(ST2, "##0.000")
                        If ST2 > 1 Or ST2 < 0 Then
                            TextBox86.ForeColor = Color.Red
                        Else
                            TextBox86.ForeColor = Color.Black
                        End If
                        If SL(1, 11) > SL(1, 22) Then
                            T1 = SL(1, 11)
                        Else
                            T1 = SL(1, 22)
                        End If
                        If SL(1, 12) > SL(1, 23) Then
                            T2 = SL(1, 12)
                        Else
                            T2 = SL(1, 23)
                        End If
                        ' With SL(1, 11) = 180 and SL(1, 22) = 210, T1 is 210 and shows as
                        ' "210.0". Against a limit of 200 it turns red.
                        TextBox87.Text = Format(T1, "###,##0.0")
                        TextBox88.Text = Format(T2, "###,##0.0")
                        ' As in the other sections, T1 turns red above D(31) * D(14) or below 0.
                        ' For example, with a limit of 300, both -50 and 310 are red.
                        If T1 > D(31) * D(14) Or T1 < 0 Then
                            TextBox87.ForeColor = Color.Red
                        Else
                            TextBox87.ForeColor = Color.Black
                        End If
                        ' T2 follows the same rule against D(36) * D(14).
                        If T2 > D(36) * D(14) Or T2 < 0 Then
                            TextBox88.ForeColor = Color.Red
                        Else
                            TextBox88.ForeColor = Color.Black
                        End If
                        ' Unlike TextBox91 just above, TextBox92 is refreshed only inside the H(1,
                        ' 2) = 1 block.
                        TextBox92.Text = Format(SL(1, 31), "##0.000")
                        If SL(1, 31) > 1 Or SL(1, 31) < 0 Then
                            TextBox92.ForeColor = Color.Red
                        Else
                            TextBox92.ForeColor = Color.Black
                        End If
                        ' This section uses the same factor-5 form of the comparison as section 1,
                        ' which selects the same value as the plain a / x > b / y form used from
                        ' section 3 on.
                        If (SL(1, 21) / (D(11) * 5)) > (SL(1, 32) / (D(3) * 5)) Then
                            ' With D(11) = 3, D(3) = 2, SL(1, 21) = 1200 and SL(1, 32) = 700, the
                            ' quotients after the factor 5 are 80 and 70. This branch runs and
                            ' shows "1,200.00".
                            TextBox292.Text = Format(SL(1, 21), "#,##0.00")
                            ' With D(11) = 3 and D(46) = 40, the limit is 3 * 1000 * 0.4 = 1200.
                            ' The test is strict, so 1200 itself stays black.
                            If SL(1, 21) > (D(11) * 1000 * (D(46) / 100)) Then
                                TextBox292.ForeColor = Color.Red
                            Else
                                TextBox292.ForeColor = Color.Black
                            End If
                        Else
                            TextBox292.Text = Format(SL(1, 32), "#,##0.00")
                            If SL(1, 32) > (D(3) * 1000 * (D(46) / 100)) Then
                                TextBox292.ForeColor = Color.Red
                            Else
                                TextBox292.ForeColor = Color.Black
                            End If
                        End If
                        ' MN(1, 48) and MN(1, 49) use "##0.000" without grouping, so 1500.25 shows
                        ' as "1500.250", unlike the grouped MN boxes earlier in the section.
                        TextBox302.Text = Format(MN(1, 48), "##0.000")
                        TextBox312.Text = Format(MN(1, 49), "##0.000")
                    End If
                ' Section 3 is row 2, in TextBox93 to 103, 293, 303 and 313.
                Case 3
                    ' Section 3 answers to I = 3, and every array access in it uses row I - 1 = 2,
                    ' written out as a literal on each line.
                    TextBox93.Text = Format(H(2, 0), "##0.000")
                    TextBox94.Text = Format(MN(2, 0), "#,##0.000")
                    TextBox95.Text = Format(MN(2, 1), "###,##0.000")
                    If SL(2, 7) > SL(2, 17) Then
                        ST1 = SL(2, 7)
                    Else
                        ST1 = SL(2, 17)
                    End If
                    ' A negative ST1 such as -0.2 shows as "-0.200" and fails the lower bound, so
                    ' it turns red.
                    TextBox96.Text = Format(ST1, "##0.000")
                    If ST1 > 1 Or ST1 < 0 Then
                        TextBox96.ForeColor = Color.Red
                    Else
                        TextBox96.ForeColor = Color.Black
                    End If
                    TextBox100.Text = Format(MN(2, 2), "#,##0.000")
                    TextBox101.Text = Format(MN(2, 4), "###,##0.000")
                    ' SL(2, 28) = 0.5 shows as "0.500" and sets TextBox102 back to black, even if
                    ' an earlier call left it red.
                    TextBox102.Text = Format(SL(2, 28), "##0.000")
                    If SL(2, 28) > 1 Or SL(2, 28) < 0 Then
                        TextBox102.ForeColor = Color.Red
                    Else
                        TextBox102.ForeColor = Color.Black
                    End If
                    ' When this block is skipped, ST2, T1 and T2 keep values from an earlier
                    ' section or call, but nothing after this point in Case 3 reads them.
                    If H(2, 2) = 1 Then
                        If SL(2, 10) > SL(2, 20) Then
                            ST2 = SL(2, 10)
                        Else
                            ST2 = SL(2, 20)
                        End If
                        TextBox97.Text = Format(ST2, "##0.000")
                        If ST2 > 1 Or ST2 < 0 Then
                            TextBox97.ForeColor = Color.Red
                        Else
                            TextBox97.ForeColor = Color.Black
                        End If
                        ' Each pair is 11 columns apart: 11 and 22 for T1, 12 and 23 for T2. ST1
                        ' and ST2 use pairs 10 apart, 7 and 17, and 10 and 20.
                        If SL(2, 11) > SL(2, 22) Then
                            T1 = SL(2, 11)
                        Else
                            T1 = SL(2, 22)
                        End If
                        If SL(2, 12) > SL(2, 23) Then
                            T2 = SL(2, 12)
                        Else
                            T2 = SL(2, 23)
                        End If
                        TextBox98.Text = Format(T1, "###,##0.0")
                        TextBox99.Text = Format(T2, "###,##0.0")
                        ' D(31), D(36) and D(14) carry no row index, so every section is held to
                        ' the same T1 and T2 limits.
                        If T1 > D(31) * D(14) Or T1 < 0 Then
                            TextBox98.ForeColor = Color.Red
                        Else
                            TextBox98.ForeColor = Color.Black
                        End If
                        If T2 > D(36) * D(14) Or T2 < 0 Then
                            TextBox99.ForeColor = Color.Red
                        Else
                            TextBox99.ForeColor = Color.Black
                        End If
                        TextBox103.Text = Format(SL(2, 31), "##0.000")
                        If SL(2, 31) > 1 Or SL(2, 31) < 0 Then
                            TextBox103.ForeColor = Color.Red
                        Else
                            TextBox103.ForeColor = Color.Black
                        End If
                        ' There is no factor 5 here. With positive divisors this picks the same
                        ' value as the scaled form in sections 1 and 2.
                        If (SL(2, 21) / D(11)) > (SL(2, 32) / D(3)) Then
                            ' Without the factor, SL(2, 21) = 900 with D(11) = 3 gives 300, and
                            ' SL(2, 32) = 500 with D(3) = 2 gives 250. So SL(2, 21) is shown.
                            TextBox293.Text = Format(SL(2, 21), "#,##0.00")
                            If SL(2, 21) > (D(11) * 1000 * (D(46) / 100)) Then
                                TextBox293.ForeColor = Color.Red
                            Else
                                TextBox293.ForeColor = Color.Black
                            End If
                        Else
                            ' With SL(2, 21) = 600 and D(11) = 3 the first quotient is 200, below
                            ' 500 / 2 = 250, so this branch shows SL(2, 32).
                            TextBox293.Text = Format(SL(2, 32), "#,##0.00")
                            If SL(2, 32) > (D(3) * 1000 * (D(46) / 100)) Then
                                TextBox293.ForeColor = Color.Red
                            Else
                                TextBox293.ForeColor = Color.Black
                            End If
                        End If
                        TextBox303.Text = Format(MN(2, 48), "##0.000")
                        TextBox313.Text = Format(MN(2, 49), "##0.000")
                    End If
                ' Section 4 is row 3, in TextBox104 to 114, 294, 304 and 314.
                Case 4
                    ' TextBox104 is 71 + 11 * 3, the first box of section 4.
                    TextBox104.Text = Format(H(3, 0), "##0.000")
                    TextBox105.Text = Format(MN(3, 0), "#,##0.000")
                    TextBox106.Text = Format(MN(3, 1), "###,##0.000")
                    If SL(3, 7) > SL(3, 17) Then
                        ST1 = SL(3, 7)
                    Else
                        ST1 = SL(3, 17)
                    End If
                    ' A value of 12.3456 shows as "12.346" and turns red, because any ST1 above 1
                    ' is out of range.
                    TextBox107.Text = Format(ST1, "##0.000")
                    If ST1 > 1 Or ST1 < 0 Then
                        TextBox107.ForeColor = Color.Red
                    Else
                        TextBox107.ForeColor = Color.Black
                    End If
                    TextBox111.Text = Format(MN(3, 2), "#,##0.000")
                    TextBox112.Text = Format(MN(3, 4), "###,##0.000")
                    TextBox113.Text = Format(SL(3, 28), "##0.000")
                    If SL(3, 28) > 1 Or SL(3, 28) < 0 Then
                        TextBox113.ForeColor = Color.Red
                    Else
                        TextBox113.ForeColor = Color.Black
                    End If
                    ' For section 4 the second group is TextBox108, 109, 110, 114, 294, 304 and
                    ' 314. None of them changes on a pass where H(3, 2) is not 1.
                    If H(3, 2) = 1 Then
                        If SL(3, 10) > SL(3, 20) Then
                            ST2 = SL(3, 10)
                        Else
                            ST2 = SL(3, 20)
                        End If
                        TextBox108.Text = Format(ST2, "##0.000")
                        If ST2 > 1 Or ST2 < 0 Then
                            TextBox108.ForeColor = Color.Red
                        Else
                            TextBox108.ForeColor = Color.Black
                        End If
                        If SL(3, 11) > SL(3, 22) Then
                            T1 = SL(3, 11)
                        Else
                            T1 = SL(3, 22)
                        End If
                        If SL(3, 12) > SL(3, 23) Then
                            T2 = SL(3, 12)
                        Else
                            T2 = SL(3, 23)
                        End If
                        TextBox109.Text = Format(T1, "###,##0.0")
                        TextBox110.Text = Format(T2, "###,##0.0")
                        ' With D(31) = 0.5 and D(14) = 400 the limit is 200. A T1 of 199.99 shows
                        ' as "200.0" and stays black.
                        If T1 > D(31) * D(14) Or T1 < 0 Then
                            TextBox109.ForeColor = Color.Red
                        Else
                            TextBox109.ForeColor = Color.Black
                        End If
                        If T2 > D(36) * D(14) Or T2 < 0 Then
                            TextBox110.ForeColor = Color.Red
                        Else
                            TextBox110.ForeColor = Color.Black
                        End If
                        TextBox114.Text = Format(SL(3, 31), "##0.000")
                        If SL(3, 31) > 1 Or SL(3, 31) < 0 Then
                            TextBox114.ForeColor = Color.Red
                        Else
                            TextBox114.ForeColor = Color.Black
                        End If
                        ' D(11) and D(3) are the same for every row, so the choice differs between
                        ' sections only through SL(3, 21) and SL(3, 32).
                        If (SL(3, 21) / D(11)) > (SL(3, 32) / D(3)) Then
                            TextBox294.Text = Format(SL(3, 21), "#,##0.00")
                            If SL(3, 21) > (D(11) * 1000 * (D(46) / 100)) Then
                                TextBox294.ForeColor = Color.Red
                            Else
                                TextBox294.ForeColor = Color.Black
                            End If
                        Else
                            TextBox294.Text = Format(SL(3, 32), "#,##0.00")
                            ' With D(46) = 100 the limit is the full D(3) * 1000. For example,
                            ' D(3) = 2.5 gives 2500.
                            If SL(3, 32) > (D(3) * 1000 * (D(46) / 100)) Then
                                TextBox294.ForeColor = Color.Red
                            Else
                                TextBox294.ForeColor = Color.Black
                            End If
                        End If
                        TextBox304.Text = Format(MN(3, 48), "##0.000")
                        TextBox314.Text = Format(MN(3, 49), "##0.000")
                    End If
                ' Section 5 is row 4, in TextBox115 to 125, 295, 305 and 315.
                Case 5
                    ' TextBox115 is 71 + 11 * 4, the first box of section 5.
                    TextBox115.Text = Format(H(4, 0), "##0.000")
                    TextBox116.Text = Format(MN(4, 0), "#,##0.000")
                    TextBox117.Text = Format(MN(4, 1), "###,##0.000")
                    If SL(4, 7) > SL(4, 17) Then
                        ST1 = SL(4, 7)
                    Else
                        ST1 = SL(4, 17)
                    End If
                    TextBox118.Text = Format(ST1, "##0.000")
                    If ST1 > 1 Or ST1 < 0 Then
                        TextBox118.ForeColor = Color.Red
                    Else
                        TextBox118.ForeColor = Color.Black
                    End If
                    ' TextBox122 and TextBox123 are refreshed on every pass through Case 5,
                    ' whatever H(4, 2) holds.
                    TextBox122.Text = Format(MN(4, 2), "#,##0.000")
                    TextBox123.Text = Format(MN(4, 4), "###,##0.000")
                    TextBox124.Text = Format(SL(4, 28), "##0.000")
                    If SL(4, 28) > 1 Or SL(4, 28) < 0 Then
                        TextBox124.ForeColor = Color.Red
                    Else
                        TextBox124.ForeColor = Color.Black
                    End If
                    ' Only this row's flag decides. If another section has H(n, 2) = 1, that does
                    ' not refresh TextBox119 here.
                    If H(4, 2) = 1 Then
                        If SL(4, 10) > SL(4, 20) Then
                            ST2 = SL(4, 10)
                        Else
                            ST2 = SL(4, 20)
                        End If
                        TextBox119.Text = Format(ST2, "##0.000")
                        If ST2 > 1 Or ST2 < 0 Then
                            TextBox119.ForeColor = Color.Red
                        Else
                            TextBox119.ForeColor = Color.Black
                        End If
                        If SL(4, 11) > SL(4, 22) Then
                            T1 = SL(4, 11)
                        Else
                            T1 = SL(4, 22)
                        End If
                        If SL(4, 12) > SL(4, 23) Then
                            T2 = SL(4, 12)
                        Else
                            T2 = SL(4, 23)
                        End If
                        TextBox120.Text = Format(T1, "###,##0.0")
                        TextBox121.Text = Format(T2, "###,##0.0")
                        ' If D(14) is 0 the T1 limit is 0, so any positive T1 in TextBox120 turns
                        ' red.
                        If T1 > D(31) * D(14) Or T1 < 0 Then
                            TextBox120.ForeColor = Color.Red
                        Else
                            TextBox120.ForeColor = Color.Black
                        End If
                        If T2 > D(36) * D(14) Or T2 < 0 Then
                            TextBox121.ForeColor = Color.Red
                        Else
                            TextBox121.ForeColor = Color.Black
                        End If
                        TextBox125.Text = Format(SL(4, 31), "##0.000")
                        If SL(4, 31) > 1 Or SL(4, 31) < 0 Then
                            TextBox125.ForeColor = Color.Red
                        Else
                            TextBox125.ForeColor = Color.Black
                        End If
                        If (SL(4, 21) / D(11)) > (SL(4, 32) / D(3)) Then
                            TextBox295.Text = Format(SL(4, 21), "#,##0.00")
                            If SL(4, 21) > (D(11) * 1000 * (D(46) / 100)) Then
                                TextBox295.ForeColor = Color.Red
                            Else
                                TextBox295.ForeColor = Color.Black
                            End If
                        Else
                            ' With D(46) = 0 the limit is 0, so any positive SL(4, 32) turns red
                            ' while 0 itself stays black.
                            TextBox295.Text = Format(SL(4, 32), "#,##0.00")
                            If SL(4, 32) > (D(3) * 1000 * (D(46) / 100)) Then
                                TextBox295.ForeColor = Color.Red
                            Else
                                TextBox295.ForeColor = Color.Black
                            End If
                        End If
                        TextBox305.Text = Format(MN(4, 48), "##0.000")
                        TextBox315.Text = Format(MN(4, 49), "##0.000")
                    End If
                ' Section 6 is row 5, in TextBox126 to 136, 296, 306 and 316.
                Case 6
                    ' TextBox126 is 71 + 11 * 5. H(5, 0) = 12.5 shows in it as "12.500".
                    TextBox126.Text = Format(H(5, 0), "##0.000")
                    TextBox127.Text = Format(MN(5, 0), "#,##0.000")
                    TextBox128.Text = Format(MN(5, 1), "###,##0.000")
                    If SL(5, 7) > SL(5, 17) Then
                        ST1 = SL(5, 7)
                    Else
                        ST1 = SL(5, 17)
                    End If
                    TextBox129.Text = Format(ST1, "##0.000")
                    If ST1 > 1 Or ST1 < 0 Then
                        TextBox129.ForeColor = Color.Red
                    Else
                        TextBox129.ForeColor = Color.Black
                    End If
                    TextBox133.Text = Format(MN(5, 2), "#,##0.000")
                    TextBox134.Text = Format(MN(5, 4), "###,##0.000")
                    TextBox135.Text = Format(SL(5, 28), "##0.000")
                    If SL(5, 28) > 1 Or SL(5, 28) < 0 Then
                        TextBox135.ForeColor = Color.Red
                    Else
                        TextBox135.ForeColor = Color.Black
                    End If
                    ' If I5 is 5, the loop stops before Case 6, so row 5 is never read and
                    ' TextBox126 to 136 keep their old content.
                    If H(5, 2) = 1 Then
                        If SL(5, 10) > SL(5, 20) Then
                            ST2 = SL(5, 10)
                        Else
                            ST2 = SL(5, 20)
                        End If
                        TextBox130.Text = Format(ST2, "##0.000")
                        If ST2 > 1 Or ST2 < 0 Then
                            TextBox130.ForeColor = Color.Red
                        Else
                            TextBox130.ForeColor = Color.Black
                        End If
                        If SL(5, 11) > SL(5, 22) Then
                            T1 = SL(5, 11)
                        Else
                            T1 = SL(5, 22)
                        End If
                        If SL(5, 12) > SL(5, 23) Then
                            T2 = SL(5, 12)
                        Else
                            T2 = SL(5, 23)
                        End If
                        ' Grouping repeats beyond the single comma in the pattern, so a T1 of
                        ' 1234567.89 shows as "1,234,567.9".
                        TextBox131.Text = Format(T1, "###,##0.0")
                        TextBox132.Text = Format(T2, "###,##0.0")
                        If T1 > D(31) * D(14) Or T1 < 0 Then
                            TextBox131.ForeColor = Color.Red
                        Else
                            TextBox131.ForeColor = Color.Black
                        End If
                        If T2 > D(36) * D(14) Or T2 < 0 Then
                            TextBox132.ForeColor = Color.Red
                        Else
                            TextBox132.ForeColor = Color.Black
                        End If
                        TextBox136.Text = Format(SL(5, 31), "##0.000")
                        If SL(5, 31) > 1 Or SL(5, 31) < 0 Then
                            TextBox136.ForeColor = Color.Red
                        Else
                            TextBox136.ForeColor = Color.Black
                        End If
                        If (SL(5, 21) / D(11)) > (SL(5, 32) / D(3)) Then
                            TextBox296.Text = Format(SL(5, 21), "#,##0.00")
                            If SL(5, 21) > (D(11) * 1000 * (D(46) / 100)) Then
                                TextBox296.ForeColor = Color.Red
                            Else
                                TextBox296.ForeColor = Color.Black
                            End If
                        Else
                            ' A tie again falls to SL(5, 32). For example, SL(5, 21) = 400 with
                            ' D(11) = 2 and SL(5, 32) = 600 with D(3) = 3 both give 200.
                            TextBox296.Text = Format(SL(5, 32), "#,##0.00")
                            If SL(5, 32) > (D(3) * 1000 * (D(46) / 100)) Then
                                TextBox296.ForeColor = Color.Red
                            Else
                                TextBox296.ForeColor = Color.Black
                            End If
                        End If
                        TextBox306.Text = Format(MN(5, 48), "##0.000")
                        TextBox316.Text = Format(MN(5, 49), "##0.000")
                    End If
                ' Section 7 is row 6, in TextBox137 to 147, 297, 307 and 317.
                Case 7
                    ' TextBox137 is 71 + 11 * 6, the first box of section 7.
                    TextBox137.Text = Format(H(6, 0), "##0.000")
                    TextBox138.Text = Format(MN(6, 0), "#,##0.000")
                    TextBox139.Text = Format(MN(6, 1), "###,##0.000")
                    If SL(6, 7) > SL(6, 17) Then
                        ST1 = SL(6, 7)
                    Else
                        ST1 = SL(6, 17)
                    End If
                    TextBox140.Text = Format(ST1, "##0.000")
                    If ST1 > 1 Or ST1 < 0 Then
                        TextBox140.ForeColor = Color.Red
                    Else
                        TextBox140.ForeColor = Color.Black
                    End If
                    TextBox144.Text = Format(MN(6, 2), "#,##0.000")
                    TextBox145.Text = Format(MN(6, 4), "###,##0.000")
                    ' SL(6, 28) = -0.001 shows as "-0.001" and turns red.
                    TextBox146.Text = Format(SL(6, 28), "##0.000")
                    If SL(6, 28) > 1 Or SL(6, 28) < 0 Then
                        TextBox146.ForeColor = Color.Red
                    Else
                        TextBox146.ForeColor = Color.Black
                    End If
                    ' When I5 is 7, this is the last Case reached, and the boxes of sections 8 to
                    ' 10 keep what they showed before.
                    If H(6, 2) = 1 Then
                        If SL(6, 10) > SL(6, 20) Then
                            ST2 = SL(6, 10)
                        Else
                            ST2 = SL(6, 20)
                        End If
                        TextBox141.Text = Format(ST2, "##0.000")
                        If ST2 > 1 Or ST2 < 0 Then
                            TextBox141.ForeColor = Color.Red
                        Else
                            TextBox141.ForeColor = Color.Black
                        End If
                        If SL(6, 11) > SL(6, 22) Then
                            T1 = SL(6, 11)
                        Else
                            T1 = SL(6, 22)
                        End If
                        If SL(6, 12) > SL(6, 23) Then
                            T2 = SL(6, 12)
                        Else
                            T2 = SL(6, 23)
                        End If
                        ' T2 = 0 shows as "0.0" and stays black, because the lower test is strict.
                        TextBox142.Text = Format(T1, "###,##0.0")
                        TextBox143.Text = Format(T2, "###,##0.0")
                        If T1 > D(31) * D(14) Or T1 < 0 Then
                            TextBox142.ForeColor = Color.Red
                        Else
                            TextBox142.ForeColor = Color.Black
                        End If
                        If T2 > D(36) * D(14) Or T2 < 0 Then
                            TextBox143.ForeColor = Color.Red
                        Else
                            TextBox143.ForeColor = Color.Black
                        End If
                        TextBox147.Text = Format(SL(6, 31), "##0.000")
                        If SL(6, 31) > 1 Or SL(6, 31) < 0 Then
                            TextBox147.ForeColor = Color.Red
                        Else
                            TextBox147.ForeColor = Color.Black
                        End If
                        If (SL(6, 21) / D(11)) > (SL(6, 32) / D(3)) Then
                            TextBox297.Text = Format(SL(6, 21), "#,##0.00")
                            ' With D(46) = 100 this limit is D(11) * 1000, so D(11) = 1.75 gives
                            ' 1750.
                            If SL(6, 21) > (D(11) * 1000 * (D(46) / 100)) Then
                                TextBox297.ForeColor = Color.Red
                            Else
                                TextBox297.ForeColor = Color.Black
                            End If
                        Else
                            TextBox297.Text = Format(SL(6, 32), "#,##0.00")
                            If SL(6, 32) > (D(3) * 1000 * (D(46) / 100)) Then
                                TextBox297.ForeColor = Color.Red
                            Else
                                TextBox297.ForeColor = Color.Black
                            End If
                        End If
                        TextBox307.Text = Format(MN(6, 48), "##0.000")
                        TextBox317.Text = Format(MN(6, 49), "##0.000")
                    End If
                ' Section 8 is row 7, in TextBox148 to 158, 298, 308 and 318.
                Case 8
                    ' TextBox148 is 71 + 11 * 7, the first box of section 8.
                    TextBox148.Text = Format(H(7, 0), "##0.000")
                    TextBox149.Text = Format(MN(7, 0), "#,##0.000")
                    TextBox150.Text = Format(MN(7, 1), "###,##0.000")
                    If SL(7, 7) > SL(7, 17) Then
                        ST1 = SL(7, 7)
                    Else
                        ST1 = SL(7, 17)
                    End If
                    TextBox151.Text = Format(ST1, "##0.000")
                    If ST1 > 1 Or ST1 < 0 Then
                        TextBox151.ForeColor = Color.Red
                    Else
                        TextBox151.ForeColor = Color.Black
                    End If
                    TextBox155.Text = Format(MN(7, 2), "#,##0.000")
                    TextBox156.Text = Format(MN(7, 4), "###,##0.000")
                    TextBox157.Text = Format(SL(7, 28), "##0.000")
                    If SL(7, 28) > 1 Or SL(7, 28) < 0 Then
                        TextBox157.ForeColor = Color.Red
                    Else
                        TextBox157.ForeColor = Color.Black
                    End If
                    If H(7, 2) = 1 Then
                        If SL(7, 10) > SL(7, 20) Then
                            ST2 = SL(7, 10)
                        Else
                            ST2 = SL(7, 20)
                        End If
                        TextBox152.Text = Format(ST2, "##0.000")
                        If ST2 > 1 Or ST2 < 0 Then
                            TextBox152.ForeColor = Color.Red
                        Else
                            TextBox152.ForeColor = Color.Black
                        End If
                        If SL(7, 11) > SL(7, 22) Then
                            T1 = SL(7, 11)
                        Else
                            T1 = SL(7, 22)
                        End If
                        If SL(7, 12) > SL(7, 23) Then
                            T2 = SL(7, 12)
                        Else
                            T2 = SL(7, 23)
                        End If
                        ' With SL(7, 12) = 80 and SL(7, 23) = 95.56, T2 is 95.56 and shows as
                        ' "95.6".
                        TextBox153.Text = Format(T1, "###,##0.0")
                        TextBox154.Text = Format(T2, "###,##0.0")
                        If T1 > D(31) * D(14) Or T1 < 0 Then
                            TextBox153.ForeColor = Color.Red
                        Else
                            TextBox153.ForeColor = Color.Black
                        End If
                        If T2 > D(36) * D(14) Or T2 < 0 Then
                            TextBox154.ForeColor = Color.Red
                        Else
                            TextBox154.ForeColor = Color.Black
                        End If
                        TextBox158.Text = Format(SL(7, 31), "##0.000")
                        If SL(7, 31) > 1 Or SL(7, 31) < 0 Then
                            TextBox158.ForeColor = Color.Red
                        Else
                            TextBox158.ForeColor = Color.Black
                        End If
                        ' SL(7, 21) = 2400 with D(11) = 4 gives 600, and SL(7, 32) = 1500 with
                        ' D(3) = 2 gives 750. So TextBox298 shows "1,500.00".
                        If (SL(7, 21) / D(11)) > (SL(7, 32) / D(3)) Then
                            TextBox298.Text = Format(SL(7, 21), "#,##0.00")
                            If SL(7, 21) > (D(11) * 1000 * (D(46) / 100)) Then
                                TextBox298.ForeColor = Color.Red
                            Else
                                TextBox298.ForeColor = Color.Black
                            End If
                        Else
                            TextBox298.Text = Format(SL(7, 32), "#,##0.00")
                            ' With D(3) = 2 and D(46) = 75 the limit is 1500. A value of 1500.00
                            ' stays black, while 1500.01 turns red.
                            If SL(7, 32) > (D(3) * 1000 * (D(46) / 100)) Then
                                TextBox298.ForeColor = Color.Red
                            Else
                                TextBox298.ForeColor = Color.Black
                            End If
                        End If
                        TextBox308.Text = Format(MN(7, 48), "##0.000")
                        TextBox318.Text = Format(MN(7, 49), "##0.000")
                    End If
                ' Section 9 is row 8, in TextBox159 to 169, 299, 309 and 319.
                Case 9
                    ' TextBox159 is 71 + 11 * 8, the first box of section 9.
                    TextBox159.Text = Format(H(8, 0), "##0.000")
                    TextBox160.Text = Format(MN(8, 0), "#,##0.000")
                    TextBox161.Text = Format(MN(8, 1), "###,##0.000")
                    If SL(8, 7) > SL(8, 17) Then
                        ST1 = SL(8, 7)
                    Else
                        ST1 = SL(8, 17)
                    End If
                    TextBox162.Text = Format(ST1, "##0.000")
                    If ST1 > 1 Or ST1 < 0 Then
                        TextBox162.ForeColor = Color.Red
                    Else
                        TextBox162.ForeColor = Color.Black
                    End If
                    TextBox166.Text = Format(MN(8, 2), "#,##0.000")
                    TextBox167.Text = Format(MN(8, 4), "###,##0.000")
                    TextBox168.Text = Format(SL(8, 28), "##0.000")
                    If SL(8, 28) > 1 Or SL(8, 28) < 0 Then
                        TextBox168.ForeColor = Color.Red
                    Else
                        TextBox168.ForeColor = Color.Black
                    End If
                    ' A section whose flag is not 1 refreshes only seven boxes. Here those are
                    ' TextBox159 to 162 and TextBox166 to 168.
                    If H(8, 2) = 1 Then
                        If SL(8, 10) > SL(8, 20) Then
                            ST2 = SL(8, 10)
                        Else
                            ST2 = SL(8, 20)
                        End If
                        TextBox163.Text = Format(ST2, "##0.000")
                        If ST2 > 1 Or ST2 < 0 Then
                            TextBox163.ForeColor = Color.Red
                        Else
                            TextBox163.ForeColor = Color.Black
                        End If
                        If SL(8, 11) > SL(8, 22) Then
                            T1 = SL(8, 11)
                        Else
                            T1 = SL(8, 22)
                        End If
                        If SL(8, 12) > SL(8, 23) Then
                            T2 = SL(8, 12)
                        Else
                            T2 = SL(8, 23)
                        End If
                        TextBox164.Text = Format(T1, "###,##0.0")
                        TextBox165.Text = Format(T2, "###,##0.0")
                        ' T1 is compared with the product recomputed on every pass. If D(31) or
                        ' D(14) changes between calls, the colour follows the new limit even when
                        ' T1 is unchanged.
                        If T1 > D(31) * D(14) Or T1 < 0 Then
                            TextBox164.ForeColor = Color.Red
                        Else
                            TextBox164.ForeColor = Color.Black
                        End If
                        If T2 > D(36) * D(14) Or T2 < 0 Then
                            TextBox165.ForeColor = Color.Red
                        Else
                            TextBox165.ForeColor = Color.Black
                        End If
                        TextBox169.Text = Format(SL(8, 31), "##0.000")
                        If SL(8, 31) > 1 Or SL(8, 31) < 0 Then
                            TextBox169.ForeColor = Color.Red
                        Else
                            TextBox169.ForeColor = Color.Black
                        End If
                        ' TextBox299 receives either column 21 or column 32 of row 8, and its
                        ' colour check always uses the divisor of the column that was chosen.
                        If (SL(8, 21) / D(11)) > (SL(8, 32) / D(3)) Then
                            TextBox299.Text = Format(SL(8, 21), "#,##0.00")
                            If SL(8, 21) > (D(11) * 1000 * (D(46) / 100)) Then
                                TextBox299.ForeColor = Color.Red
                            Else
                                TextBox299.ForeColor = Color.Black
                            End If
                        Else
                            TextBox299.Text = Format(SL(8, 32), "#,##0.00")
                            If SL(8, 32) > (D(3) * 1000 * (D(46) / 100)) Then
                                TextBox299.ForeColor = Color.Red
                            Else
                                TextBox299.ForeColor = Color.Black
                            End If
                        End If
                        TextBox309.Text = Format(MN(8, 48), "##0.000")
                        TextBox319.Text = Format(MN(8, 49), "##0.000")
                    End If
                ' Section 10 is row 9, in TextBox170 to 180, 300, 310 and 320. It is the highest
                ' index reached, so H, MN and SL must have at least ten rows when I5 is 10.
                Case 10
                    ' TextBox170 is 71 + 11 * 9. Section 10's first group runs from it to
                    ' TextBox180.
                    TextBox170.Text = Format(H(9, 0), "##0.000")
                    TextBox171.Text = Format(MN(9, 0), "#,##0.000")
                    TextBox172.Text = Format(MN(9, 1), "###,##0.000")
                    If SL(9, 7) > SL(9, 17) Then
                        ST1 = SL(9, 7)
                    Else
                        ST1 = SL(9, 17)
                    End If
                    TextBox173.Text = Format(ST1, "##0.000")
                    If ST1 > 1 Or ST1 < 0 Then
                        TextBox173.ForeColor = Color.Red
                    Else
                        TextBox173.ForeColor = Color.Black
                    End If
                    TextBox177.Text = Format(MN(9, 2), "#,##0.000")
                    TextBox178.Text = Format(MN(9, 4), "###,##0.000")
                    ' SL(9, 28) is the last first-group value tested. Its box, TextBox179, is
                    ' refreshed on every pass that reaches Case 10.
                    TextBox179.Text = Format(SL(9, 28), "##0.000")
                    If SL(9, 28) > 1 Or SL(9, 28) < 0 Then
                        TextBox179.ForeColor = Color.Red
                    Else
                        TextBox179.ForeColor = Color.Black
                    End If
                    ' As in the other sections, when H(9, 2) is not 1 the second-group boxes keep
                    ' their earlier contents.
                    If H(9, 2) = 1 Then
                        If SL(9, 10) > SL(9, 20) Then
                            ST2 = SL(9, 10)
                        Else
                            ST2 = SL(9, 20)
                        End If
                        TextBox174.Text = Format(ST2, "##0.000")
                        If ST2 > 1 Or ST2 < 0 Then
                            TextBox174.ForeColor = Color.Red
                        Else
                            TextBox174.ForeColor = Color.Black
                        End If
                        If SL(9, 11) > SL(9, 22) Then
                            T1 = SL(9, 11)
                        Else
                            T1 = SL(9, 22)
                        End If
                        If SL(9, 12) > SL(9, 23) Then
                            T2 = SL(9, 12)
                        Else
                            T2 = SL(9, 23)
                        End If
                        ' T1 and T2 for row 9 use the same one-decimal grouped pattern, so 5000
                        ' shows as "5,000.0".
                        TextBox175.Text = Format(T1, "###,##0.0")
                        TextBox176.Text = Format(T2, "###,##0.0")
                        If T1 > D(31) * D(14) Or T1 < 0 Then
                            TextBox175.ForeColor = Color.Red
                        Else
                            TextBox175.ForeColor = Color.Black
                        End If
                        If T2 > D(36) * D(14) Or T2 < 0 Then
                            TextBox176.ForeColor = Color.Red
                        Else
                            TextBox176.ForeColor = Color.Black
                        End If
                        TextBox180.Text = Format(SL(9, 31), "##0.000")
                        If SL(9, 31) > 1 Or SL(9, 31) < 0 Then
                            TextBox180.ForeColor = Color.Red
                        Else
                            TextBox180.ForeColor = Color.Black
                        End If
                        ' Whichever of SL(9, 21) or SL(9, 32) is larger relative to its divisor is
                        ' shown, and it is checked against the limit built on that same divisor.
                        If (SL(9, 21) / D(11)) > (SL(9, 32) / D(3)) Then
                            ' With D(11) = 2, D(3) = 1, SL(9, 21) = 1000 and SL(9, 32) = 400, the
                            ' quotients are 500 and 400, so TextBox300 shows "1,000.00".
                            TextBox300.Text = Format(SL(9, 21), "#,##0.00")
                            If SL(9, 21) > (D(11) * 1000 * (D(46) / 100)) Then
                                TextBox300.ForeColor = Color.Red
                            Else
                                TextBox300.ForeColor = Color.Black
                            End If
                        Else
                            TextBox300.Text = Format(SL(9, 32), "#,##0.00")
                            If SL(9, 32) > (D(3) * 1000 * (D(46) / 100)) Then
                                TextBox300.ForeColor = Color.Red
                            Else
                                TextBox300.ForeColor = Color.Black
                            End If
                        End If
                        ' MN(9, 49) is the highest MN element this method reads: column 49 of row
                        ' 9.
                        TextBox310.Text = Format(MN(9, 48), "##0.000")
                        TextBox320.Text = Format(MN(9, 49), "##0.000")
                    End If
            End Select
        Next
    End Sub
End Class
