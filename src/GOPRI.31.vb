' Prints one page of the stiffening-ring (補強リング) check for the section chosen by SECNO. It works
' out the slenderness l/r from the AIZ and D arrays and picks one of three allowable compressive
' stress formulas. A different coefficient set is used when D(15) is non-zero. It then prints the
' allowable bending stress and the combined axial-plus-bending ratio with an OK/NG verdict. Most
' numbers come from PR as preformatted strings at per-section offsets, while l/r and the verdict
' are worked out from AIZ, D and SL; a Y5 cursor and widths measured with FONTAP place every line.
Imports System.Drawing.Printing

Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' PNO is counted up before the shared header and footer helpers draw on this page's Graphics,
    ''' so those helpers see this page's count.
    ''' </summary>
    Private Sub PrintDocument29_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument29.PrintPage
        PNO = PNO + 1
        PrintArea(e.Graphics)
        DateTime(e.Graphics)
        PageNomber(e.Graphics)
        PageFootor(e.Graphics)

        With e.Graphics

            ' The tab stops step 16 units apart from 100, with a 24-unit step to TABSET(5);
            ' headings sit at TABSET(3) or TABSET(4) and all formula text at TABSET(5).
            TABSET(0) = 100
            TABSET(1) = 116
            TABSET(2) = 132
            TABSET(3) = 148
            TABSET(4) = 164
            TABSET(5) = 188

            ' SECNO counts from 1 but the AIZ, MN, SL and J-offset rows count from 0, so section 1
            ' maps to I = 0.
            I = SECNO - 1
            ' r is the square root of AIZ(I,7) divided by AIZ(I,6); a ratio of 400 gives r = 20.0.
            ' A zero AIZ(I,6) makes the division blow up or produce a non-number, which then flows
            ' into l/r.
            L11 = Math.Sqrt(AIZ(I, 7) / AIZ(I, 6))
            DAT1 = Format(L11, "  ###,##0.0")
            J7 = 244 + I * 20
            J8 = 464 + I * 35
            ' J9 does not depend on I; 225 / 9 is 25.
            J9 = 225 / 9
            J10 = 870 + I * 20
            J12 = 876 + I * 20
            J13 = 1082 + I * 50
            J14 = 466 + I * 35
            J15 = 469 + I * 35
            J16 = 883 + I * 20
            J17 = 473 + I * 35


            ' l is D(11) * 500, half the side length per the legend printed below; with D(11) =
            ' 2.4 and r = 20, l = 1200 and l/r = 60.
            RCX1 = D(11) * 500 / L11
            DAT2 = Format(D(11) * 500, "  ###,##0")
            DAT9 = Format(RCX1, "  ###,##0.0")
            DAT11 = "l/r ＝ " & DAT2 & " ／ " & DAT1 & " ＝ " & DAT9
            LINE11 = .MeasureString(DAT11, FONTAP).Width

            ' BPNON is printed at the bottom-left of the page, outside the Y5 flow.
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)

            Y5 = 68

            .DrawString("  2)　補強リング", FONTAP, Brushes.Black, TABSET(3), Y5 + 32)
            .DrawString("   2)-1　補強リングの許容圧縮応力度", FONTAP, Brushes.Black, TABSET(3), Y5 + 56)

            ' LINE1 is the width of "σHNa ", so continuation lines starting with "＝" are indented
            ' to line up after the symbol.
            LINE1 = .MeasureString("σHNa ", FONTAP).Width
            LINE2 = .MeasureString("σHNa ＝ ", FONTAP).Width

            .DrawString(DAT11, FONTAP, Brushes.Black, TABSET(5), Y5 + 80)
            Y5 = Y5 + 24
            ' D(15) = 0 selects the 140 base with breakpoints 18 and 92; any other value selects
            ' the 185 base with breakpoints 16 and 79. With l/r = 60 and D(15) = 0, the middle
            ' formula is chosen.
            If D(15) = 0 Then
                If RCX1 <= 18 Then
                    .DrawString(" l/r ≦ 18", FONTAP, Brushes.Black, TABSET(5), Y5 + 80)
                    ' Only the formula text is built here; the resulting stress shown afterwards
                    ' is read from PR(J8 + 1), not computed from l/r.
                    DAT4 = "σHNa ＝ 140 × ( σHa ／ 140 ) × " & PR(17)
                    DAT5 = "＝ 140 × ( " & PR(26) & " ／ 140 ) × " & PR(17)
                ElseIf RCX1 <= 92 Then
                    .DrawString("  18 ＜ l/r ≦ 92", FONTAP, Brushes.Black, TABSET(5), Y5 + 80)
                    DAT4 = "σHNa ＝ { 140 － 0.82 × (l/r - 18) } × (σHa ／ 140) ×" & PR(17)
                    DAT5 = "＝ { 140 － 0.82 × (" & DAT2 & "／" & DAT1 & " - 18) } × (" & PR(26) & "／140) ×" & PR(17)
                Else
                    .DrawString(" 92 ＜ l/r ", FONTAP, Brushes.Black, TABSET(5), Y5 + 80)
                    DAT4 = "σHNa ＝ { 1200000 ／ [ 6700 ＋ (l/r)^2 ] } × ( σHa ／ 140 ) ×" & PR(17)
                    DAT5 = "＝ { 1200000 ／ [ 6700 ＋ (" & DAT2 & "／" & DAT1 & ")^2 ] } × (" & PR(26) & "／140) ×" & PR(17)
                    LINE3 = .MeasureString("σHNa ＝ { 1200000 ／ [ 6700 ＋ (l/r)", FONTAP).Width
                    LINE4 = .MeasureString("＝ { 1200000 ／ [ 6700 ＋ ( " & DAT2 & " ／　" & DAT1 & " ) ", FONTAP).Width
                End If
            Else
                If RCX1 <= 16 Then
                    .DrawString(" l/r ≦ 16", FONTAP, Brushes.Black, TABSET(5), Y5 + 80)
                    DAT4 = "σHNa ＝ 185 × ( σHa ／ 185 ) × " & PR(17)
                    DAT5 = "＝ 185 × ( " & PR(26) & " ／ 185) × " & PR(17)
                ElseIf RCX1 <= 79 Then
                    .DrawString("  16 ＜ l/r ≦ 79", FONTAP, Brushes.Black, TABSET(5), Y5 + 80)
                    DAT4 = "σHNa ＝ { 185 － 1.2 × (l/r - 16) } × (σHa ／ 185) ×" & PR(17)
                    DAT5 = "＝ { 185 － 1.2 × (" & DAT2 & "／" & DAT1 & " - 16) } × (" & PR(26) & "／185) ×" & PR(17)
                Else
                    .DrawString(" 79 ＜ l/r ", FONTAP, Brushes.Black, TABSET(5), Y5 + 80)
                    DAT4 = "σHNa ＝ { 1200000 ／ [ 5000 ＋ (l/r)^2 ] } × ( σHa ／ 185 ) × " & PR(17)
                    DAT5 = "＝ { 1200000 ／ [ 5000 ＋ (" & DAT2 & "／" & DAT1 & ")^2 ] } × (" & PR(26) & "／185) ×" & PR(17)
                    LINE3 = .MeasureString("σHNa ＝ { 1200000 ／ [ 5000 ＋ (l/r)", FONTAP).Width
                    LINE4 = .MeasureString("＝ { 1200000 ／ [ 5000 ＋ ( " & DAT2 & " ／　" & DAT1 & " ) ", FONTAP).Width
                End If

            End If

            ' Each printed row advances Y5 by 24.
            Y5 = Y5 + 24
            .DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5), Y5 + 80)
            .DrawString(DAT5, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 80 + 24)

            ' LINE5 is measured here and measured again further down before it is used for layout.
            LINE5 = .MeasureString("＝ " & PR(J8 + 1) & " N/mm", FONTAP).Width
            .DrawString("＝ " & PR(J8 + 1) & " N/mm^2", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 128)
            Y5 = Y5 + 150
            .DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)
            .DrawString("l", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringFormat02)
            .DrawString("：座屈長（両端固定として、辺の長さの1/2とする）(mm)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)
            .DrawString("ｒ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringFormat02)
            .DrawString("：補強リングの断面二次半径(mm)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)

            Y5 = Y5 + 44
            .DrawString(" 2)-2　補強リングの許容曲げ応力度", FONTAP, Brushes.Black, TABSET(4), Y5)

            ' The bending allowance is σHa times the same factor PR(17) used in the compressive
            ' formulas; its value comes from PR(J17 + 1).
            DAT6 = "σHMa ＝ σHa × " & PR(17)
            DAT7 = "＝ " & PR(26) & " × " & PR(17)
            .DrawString(DAT6, FONTAP, Brushes.Black, TABSET(5), Y5 + 24)
            .DrawString(DAT7, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 48)

            LINE6 = .MeasureString("＝ " & PR(J17 + 1) & " N/mm^2", FONTAP).Width
            .DrawString("＝ " & PR(J17 + 1) & " N/mm^2", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 72)
            Y5 = Y5 + 24 + 80
            .DrawString("   2)-3　応力度", FONTAP, Brushes.Black, TABSET(3), Y5)

            DAT8 = "ＮC "
            DAT9 = "ＭC "

            ' DAT20 to DAT22 and DAT23 to DAT25 are the MN entries scaled to scientific notation
            ' and to three decimals. Of these, only DAT24, the absolute value of MN(I,4), appears
            ' in the printed terms.
            DAT20 = Format(MN(I, 0) * 1000, "0.000000e+00")
            DAT21 = Format(Math.Abs(MN(I, 1)) * 1000 * 1000, "0.000000e+00")
            DAT22 = Format(Math.Abs(MN(I, 4)) * 1000 * 1000, "0.000000e+00")

            DAT23 = Format(Math.Abs(MN(I, 1)), "###,##0.000")
            DAT24 = Format(Math.Abs(MN(I, 4)), "###,##0.000")
            DAT25 = Format(Math.Abs(MN(I, 5)), "###,##0.000")

            ' LINE1 through LINE4 are reused from here on as widths for the symbolic fraction; the
            ' earlier "σHNa " indent no longer holds after this line.
            LINE1 = .MeasureString(" ＡH・σHNa  ", FONTAP).Width
            LINE2 = .MeasureString(" ＺH・σHMa  ", FONTAP).Width
            LINE3 = .MeasureString(" αH・ＮB-C ", FONTAP).Width
            LINE4 = .MeasureString(" αH・ＮB-C　＋　", FONTAP).Width
            ' Format gives "1.0e+03" and "1.0e+06", the unit factors printed at the end of the
            ' numerators.
            DAT6 = Format(1000, "0.0e+00")
            DAT7 = Format(1000000, "0.0e+00")



            ' DAT1 over DAT3 is the numeric form of αH·NC over AH·σHNa. DAT2 over DAT4 is βH·MC
            ' over ZH·σHMa, with each factor taken from PR at this section's offsets.
            DAT1 = "   " & PR(J16) & " × " & PR(J13) & " × " & DAT6
            DAT2 = "   " & PR(J16 + 2) & " × " & DAT24 & " × " & DAT7
            DAT3 = "   " & PR(J12 + 10) & " × " & PR(J8 + 1)
            DAT4 = "   " & PR(J12 + 12) & " × " & PR(J17 + 1)

            LINE5 = .MeasureString(DAT1, FONTAP).Width
            LINE6 = .MeasureString(DAT2, FONTAP).Width
            LINE10 = .MeasureString(DAT3, FONTAP).Width
            LINE11 = .MeasureString(DAT4, FONTAP).Width

            ' Each fraction bar spans the wider of its numerator and denominator, so neither line
            ' sticks out past the bar.
            If LINE5 < LINE10 Then LINE5 = LINE10
            If LINE6 < LINE11 Then LINE6 = LINE11
            ' The second fraction starts 22 units after the first bar, leaving room for the " ＋ "
            ' drawn between them.
            LINE12 = LINE5 + 22

            ' The verdict is decided from SL(I,31), while the ratio printed beside it is the
            ' string PR(J15 + 2). A value of exactly 1.0 counts as OK and is shown with "<".
            If Math.Abs(SL(I, 31)) > 1.0 Then
                DAT5 = "＝ " & PR(J15 + 2) & " >  1.0    ------ NG "
            Else
                DAT5 = "＝ " & PR(J15 + 2) & " <  1.0    ------ OK "
            End If

            LINE7 = LINE5 + .MeasureString(" ＋ ", FONTAP).Width
            LINE8 = .MeasureString("＝ " & PR(J15) & " N/mm ", FONTAP).Width
            LINE9 = .MeasureString("＝ " & PR(J15) & " N/mm    >  σLa ＝ " & PR(J9) & " N/mm ", FONTAP).Width

            Y5 = Y5 + 32
            ' Texts are placed at half the bar width past TABSET(5) so each term sits over the
            ' middle of its bar.
            .DrawString(" αH・" & DAT8, FONTAP, Brushes.Black, TABSET(5) + LINE3 / 2, Y5, stringFormat01)
            .DrawLine(Pens.Black, TABSET(5) - 1, Y5 + 18, TABSET(5) + LINE3 + 2, Y5 + 18)

            .DrawString(" ＡH・σHNa  ", FONTAP, Brushes.Black, TABSET(5) + LINE3 / 2, Y5 + 20, stringFormat01)

            .DrawString(" βH・" & DAT9, FONTAP, Brushes.Black, TABSET(5) + LINE4 + LINE3 / 2, Y5, stringFormat01)
            ' The plus sign is lowered 10 units so it sits level with the bars, midway between
            ' numerator and denominator.
            .DrawString(" ＋ ", FONTAP, Brushes.Black, TABSET(5) + LINE3 + 12, Y5 + 10, stringFormat01)
            .DrawLine(Pens.Black, TABSET(5) + LINE4 - 1, Y5 + 18, TABSET(5) + LINE4 + LINE3 + 2, Y5 + 18)
            .DrawString(" ＺH・σHMa  ", FONTAP, Brushes.Black, TABSET(5) + LINE4 + LINE3 / 2, Y5 + 20, stringFormat01)

            ' Each two-line fraction takes 44 units of height: the numerator, the bar at +18, then
            ' the denominator at +20.
            Y5 = Y5 + 44

            .DrawString(DAT1, FONTAP, Brushes.Black, TABSET(5) + LINE5 / 2, Y5, stringFormat01)
            .DrawLine(Pens.Black, TABSET(5) - 1, Y5 + 18, TABSET(5) + LINE5 + 2, Y5 + 18)

            .DrawString(DAT3, FONTAP, Brushes.Black, TABSET(5) + LINE5 / 2, Y5 + 20, stringFormat01)

            .DrawString(" ＋ ", FONTAP, Brushes.Black, TABSET(5) + LINE5 + 10, Y5 + 10, stringFormat01)
            .DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE12 + LINE6 / 2, Y5, stringFormat01)
            .DrawLine(Pens.Black, TABSET(5) + LINE12, Y5 + 18, TABSET(5) + LINE12 + LINE6 + 2, Y5 + 18)
            .DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE12 + LINE6 / 2, Y5 + 20, stringFormat01)
            Y5 = Y5 + 44
            ' The result line is set to the right of the first fraction, starting past its bar
            ' width plus half the second fraction's width.
            .DrawString(DAT5, FONTAP, Brushes.Black, TABSET(5) + LINE5 + LINE6 / 2, Y5)

            Y5 = Y5 + 24
            ' The legend places symbols at TABSET(5) + 55 with stringFormat02 and their
            ' descriptions at TABSET(5) + 58, one row every 20 units.
            .DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)
            .DrawString("αH", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringFormat02)
            .DrawString("：補強リング軸力分配率", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)
            .DrawString("βH", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringFormat02)
            .DrawString("：補強リング曲げモーメント分配率", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)
            ' DAT8 and DAT9 still hold the "ＮC " and "ＭC " labels set above, so the legend uses
            ' the same symbols as the fraction.
            .DrawString(DAT8, FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 40, stringFormat02)
            .DrawString("：軸力 (N/m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 40)
            .DrawString(DAT9, FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 60, stringFormat02)
            .DrawString("：曲げモーメント (N・mm/m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 60)

            .DrawString("ＡH", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 80, stringFormat02)
            .DrawString("：補強リング断面積 (mm^2/m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 80)
            LINE8 = .MeasureString("：ﾗｲﾅｰﾌﾟﾚｰﾄ断面積 (mm  )", FONTAP).Width
            .DrawString("ＺH", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 100, stringFormat02)
            .DrawString("：補強リング断面係数 (mm^3/m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 100)
            LINE8 = .MeasureString("：補強リング断面係数 (mm  )", FONTAP).Width


        End With
    End Sub

End Class
