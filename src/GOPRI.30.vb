Imports System.Drawing.Printing
Imports System.Runtime.InteropServices.Marshal

Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    Private Sub PrintDocument25_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument25.PrintPage
        ' PNO is counted up once per page event, before the shared page routines run.
        PNO = PNO + 1
        PrintArea(e.Graphics)
        DateTime(e.Graphics)
        PageNomber(e.Graphics)
        PageFootor(e.Graphics)
        Dim ODP As Graphics = e.Graphics
        ' TABSET holds column x positions in page units; only entries 3, 4 and 5 are used on this
        ' page.
        TABSET(0) = 100
        TABSET(1) = 116
        TABSET(2) = 132
        TABSET(3) = 148
        TABSET(4) = 164
        TABSET(5) = 188
        I = SECNO - 1

        ODP.DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)
        Y5 = 100
        ' r is the square root of AIZ(I,1) / AIZ(I,0). For example, 400000 and 4000 give r = 10.
        L11 = Math.Sqrt(AIZ(I, 1) / AIZ(I, 0))
        DAT1 = Format(L11, "  ###,##0.0")
        ' Each section owns its own run of PR slots at a fixed stride (20, 35 or 50). For example,
        ' I = 2 gives J8 = 534, J10 = 910 and J13 = 1180.
        J7 = 244 + (I * 20)
        J8 = 464 + (I * 35)
        J9 = 25
        J10 = 870 + (I * 20)
        J12 = 876 + (I * 20)
        J13 = 1080 + (I * 50)
        J14 = 466 + (I * 35)
        J15 = 469 + (I * 35)
        J16 = 882 + (I * 20)
        J17 = 473 + (I * 35)
        ' H(I,2) sets the subsection number here, and later decides whether the distribution
        ' factors appear in the stress check.
        If H(I, 2) = 0 Then
            ODP.DrawString("(3)　隅角部応力度", FONTAP, Brushes.Black, TABSET(3), Y5)
        Else
            ODP.DrawString("(4)　隅角部応力度", FONTAP, Brushes.Black, TABSET(3), Y5)
        End If

        ' The buckling length l is D(11) × 500. For example, D(11) = 2.0 and r = 10 give l = 1000
        ' and l/r = 100, which takes the third formula below.
        RCX1 = D(11) * 500 / L11
        DAT2 = Format(D(11) * 500, "  ###,##0")
        DAT9 = Format(RCX1, "  ###,##0.0")
        DAT11 = "l/r ＝ " & DAT2 & " ／ " & DAT1 & " ＝ " & DAT9

        LINE11 = ODP.MeasureString(DAT11, FONTAP).Width

        ODP.DrawString("  1)　ライナープレート", FONTAP, Brushes.Black, TABSET(3), Y5 + 32)
        ODP.DrawString("   1)-1　ライナープレートの許容圧縮応力度", FONTAP, Brushes.Black, TABSET(3), Y5 + 56)
        ODP.DrawString(DAT11, FONTAP, Brushes.Black, TABSET(5), Y5 + 80)
        ' LINE1 is the width of "σLNa ", so continuation lines drawn at TABSET(5) + LINE1 start
        ' their "＝" directly under the "＝" of the first formula line.
        LINE1 = ODP.MeasureString("σLNa ", FONTAP).Width
        LINE2 = ODP.MeasureString("σLNa ＝ ", FONTAP).Width

        ' Moves down one line so the range label sits below the l/r line.
        Y5 = Y5 + 24

        ' The boundaries fall on the lower branch: l/r of exactly 18 uses the first formula and
        ' exactly 92 uses the second. Only the formula text changes here; the numeric result is
        ' always PR(J8).
        If RCX1 <= 18 Then
            ODP.DrawString(" l/r ≦ 18", FONTAP, Brushes.Black, TABSET(5), Y5 + 80)
            DAT4 = "σLNa ＝ 140 × ( σLa ／ 140 ) × " & PR(17)
            DAT5 = "＝ 140 × ( " & PR(25) & " ／ 140 ) × " & PR(17)
        Else
            If RCX1 <= 92 Then
                ODP.DrawString("  18 ＜ l/r ≦ 92", FONTAP, Brushes.Black, TABSET(5), Y5 + 80)
                DAT4 = "σLNa ＝ { 140 － 0.82 × (l/r - 18) } × (σLa ／ 140) ×" & PR(17)
                DAT5 = "＝ { 140 － 0.82 × (" & DAT2 & "／" & DAT1 & " - 18) } × (" & PR(25) & "／140) ×" & PR(17)
            Else
                ODP.DrawString(" 92 ＜ l/r ", FONTAP, Brushes.Black, TABSET(5), Y5 + 80)
                DAT4 = "σLNa ＝ { 1200000 ／ [ 6700 ＋ (l/r)^2 ] } × ( σLa ／ 140 ) × " & PR(17)
                DAT5 = "＝ { 1200000 ／ [ 6700 ＋ (" & DAT2 & "／" & DAT1 & ") ^2 ] } × (" & PR(25) & "／140) ×" & PR(17)
                LINE3 = ODP.MeasureString("σLNa ＝ { 1200000 ／ [ 6700 ＋ (l/r)", FONTAP).Width
                LINE4 = ODP.MeasureString("＝ { 1200000 ／ [ 6700 ＋ ( " & DAT2 & " ／　" & DAT1 & " ) ", FONTAP).Width
            End If
        End If
        Y5 = Y5 + 24
        ODP.DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5), Y5 + 80)
        ODP.DrawString(DAT5, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 104)
        ' PR(J8) is the allowable compressive stress for this section. It is printed here and
        ' reused as a denominator factor in the stress check.
        LINE5 = ODP.MeasureString("＝ " & PR(J8) & " N/mm^2", FONTAP).Width
        ODP.DrawString("＝ " & PR(J8) & " N/mm^2", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 128)

        Select Case RCX1
            Case Is <= 18
            Case Else
        End Select
        ' Skips past the formula, substitution and result lines drawn at Y5 + 80 through Y5 + 128.
        Y5 = Y5 + 152

        ODP.DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)
        ' Symbols are placed at +55 and their descriptions start at +58, which keeps a uniform
        ' legend column.
        ODP.DrawString("l", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringFormat02)
        ODP.DrawString("：座屈長（両端固定として、辺の長さの1/2とする）(mm)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)
        ODP.DrawString("ｒ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringFormat02)
        ODP.DrawString("：ﾗｲﾅｰﾌﾟﾚｰﾄの断面二次半径(mm)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)

        Y5 = Y5 + 44


        ODP.DrawString(" 1)-2　ライナープレートの許容曲げ応力度", FONTAP, Brushes.Black, TABSET(4), Y5)
        ' The bending allowable uses the same σLa and factor PR(17) as the compressive case but
        ' has no slenderness term. Its result is PR(J17), which is used again in the stress check.
        DAT6 = "σLMa ＝ σLa × " & PR(17)
        DAT7 = "＝ " & PR(25) & " × " & PR(17)
        ODP.DrawString(DAT6, FONTAP, Brushes.Black, TABSET(5), Y5 + 24)
        ODP.DrawString(DAT7, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 48)
        LINE6 = ODP.MeasureString("＝ " & PR(J14 + 1) & " N/mm", FONTAP).Width
        ODP.DrawString("＝ " & PR(J17) & " N/mm^2", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 72)

        '応力度
        Y5 = Y5 + 100

        ' With H(I,2) = 1, the fractions and the legend include the factors αL and βL. The Else
        ' branch draws the same layout without them.
        If H(I, 2) = 1 Then
            ODP.DrawString("   1)-3　応力度", FONTAP, Brushes.Black, TABSET(3), Y5)

            DAT8 = "ＮC "
            DAT9 = "ＭC "
            DAT20 = Format(MN(I, 0) * 1000, "0.000000e+00")
            DAT21 = Format(Math.Abs(MN(I, 1)) * 1000 * 1000, "0.000000e+00")
            DAT22 = Format(Math.Abs(MN(I, 4)) * 1000 * 1000, "0.000000e+00")
            DAT23 = Format(Math.Abs(MN(I, 1)), "###,##0.000")
            ' DAT24 is the absolute moment, so a negative MN(I,4) prints with no sign.
            DAT24 = Format(Math.Abs(MN(I, 4)), "###,##0.000")
            DAT25 = Format(Math.Abs(MN(I, 5)), "###,##0.000")

            LINE1 = ODP.MeasureString(" ＡL・σLNa  ", FONTAP).Width
            LINE2 = ODP.MeasureString(" ＺL・σLMa  ", FONTAP).Width
            ' LINE3 is the width of the symbolic fraction bars. LINE4 adds the "＋" gap and gives
            ' the x offset where the second fraction starts.
            LINE3 = ODP.MeasureString(" αL・ＮB-C ", FONTAP).Width
            LINE4 = ODP.MeasureString(" αL・ＮB-C　＋　", FONTAP).Width

            ' DAT6 and DAT7 print as 1.0e+03 and 1.0e+06, the factors that take kN to N and kN·m
            ' to N·mm so the forces match stresses in N/mm^2.
            DAT6 = Format(1000, "0.0e+00")
            DAT7 = Format(1000 * 1000, "0.0e+00")

            ' The numeric operands follow the order of the symbolic row above. The numerator is
            ' factor × axial force × 10^3, and the denominator is PR(J10) × the compressive
            ' allowable PR(J8).
            DAT1 = "   " & PR(J16) & " × " & PR(J13 + 2) & " × " & DAT6
            DAT2 = "   " & PR(J16 + 2) & " × " & DAT24 & " × " & DAT7
            DAT3 = "   " & PR(J10) & " × " & PR(J8)
            DAT4 = "   " & PR(J10 + 2) & " × " & PR(J17)
            LINE5 = ODP.MeasureString(DAT1, FONTAP).Width
            LINE6 = ODP.MeasureString(DAT2, FONTAP).Width
            LINE10 = ODP.MeasureString(DAT3, FONTAP).Width
            LINE11 = ODP.MeasureString(DAT4, FONTAP).Width

            ' Each fraction bar is as wide as the wider of its numerator and denominator.
            If LINE5 < LINE10 Then LINE5 = LINE10
            If LINE6 < LINE11 Then LINE6 = LINE11

            ' The 22-unit gap leaves room for the "＋" drawn at LINE5 + 10.
            LINE12 = LINE5 + 22

            ' The verdict comes from SL(I,28), but the printed ratio is PR(J14 + 2). An absolute
            ' value of exactly 1.0 is reported as "<  1.0" and OK.
            If Math.Abs(SL(I, 28)) > 1 Then
                DAT5 = "＝ " & PR(J14 + 2) & " >  1.0    ------ NG "
            Else
                DAT5 = "＝ " & PR(J14 + 2) & " <  1.0    ------ OK "
            End If

            Y5 = Y5 + 32

            ' Each fraction is drawn as numerator at Y5, bar at Y5 + 18 and denominator at Y5 +
            ' 20, with the "＋" at Y5 + 10 between them. The x position passed is the horizontal
            ' middle of the fraction.
            ODP.DrawString(" αL・" & DAT8, FONTAP, Brushes.Black, TABSET(5) + LINE3 / 2, Y5, stringFormat01)
            ODP.DrawLine(Pens.Black, TABSET(5) - 1, Y5 + 18, TABSET(5) + LINE3 + 2, Y5 + 18)
            ODP.DrawString(" ＡL・σLNa  ", FONTAP, Brushes.Black, TABSET(5) + LINE3 / 2, Y5 + 20, stringFormat01)
            ODP.DrawString(" βL・" & DAT9, FONTAP, Brushes.Black, TABSET(5) + LINE4 + LINE3 / 2, Y5, stringFormat01)
            ODP.DrawString(" ＋ ", FONTAP, Brushes.Black, TABSET(5) + LINE3 + 12, Y5 + 10, stringFormat01)
            ODP.DrawLine(Pens.Black, TABSET(5) + LINE4 - 1, Y5 + 18, TABSET(5) + LINE4 + LINE3 + 2, Y5 + 18)
            ODP.DrawString(" ＺL・σLMa  ", FONTAP, Brushes.Black, TABSET(5) + LINE4 + LINE3 / 2, Y5 + 20, stringFormat01)

            Y5 = Y5 + 44

            ODP.DrawString(DAT1, FONTAP, Brushes.Black, TABSET(5) + LINE5 / 2, Y5, stringFormat01)
            ODP.DrawLine(Pens.Black, TABSET(5) - 1, Y5 + 18, TABSET(5) + LINE5 + 2, Y5 + 18)
            ODP.DrawString(DAT3, FONTAP, Brushes.Black, TABSET(5) + LINE5 / 2, Y5 + 20, stringFormat01)
            ODP.DrawString(" ＋ ", FONTAP, Brushes.Black, TABSET(5) + LINE5 + 10, Y5 + 10, stringFormat01)
            ODP.DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE12 + LINE6 / 2, Y5, stringFormat01)
            ODP.DrawLine(Pens.Black, TABSET(5) + LINE12, Y5 + 18, TABSET(5) + LINE12 + LINE6 + 2, Y5 + 18)
            ODP.DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE12 + LINE6 / 2, Y5 + 20, stringFormat01)

            Y5 = Y5 + 44

            ' The result line starts at the first fraction's width plus half the second's, which
            ' places it roughly under the middle of the expression.
            ODP.DrawString(DAT5, FONTAP, Brushes.Black, TABSET(5) + LINE5 + LINE6 / 2, Y5)

            Y5 = Y5 + 24

            ' The legend lists every symbol used in the fractions, one row per 20 units.
            ODP.DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)
            ODP.DrawString("αL", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringFormat02)
            ODP.DrawString("：ﾗｲﾅｰﾌﾟﾚｰﾄ軸力分配率", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)
            ODP.DrawString("βL", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringFormat02)
            ODP.DrawString("：ﾗｲﾅｰﾌﾟﾚｰﾄ曲げモーメント分配率", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)
            ODP.DrawString(DAT8, FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 40, stringFormat02)
            ODP.DrawString("：軸力 (kN/m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 40)
            ODP.DrawString(DAT9, FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 60, stringFormat02)
            ODP.DrawString("：曲げモーメント (kN・m/m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 60)
            ODP.DrawString("ＡL", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 80, stringFormat02)
            ODP.DrawString("：ﾗｲﾅｰﾌﾟﾚｰﾄ断面積 (mm^2/m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 80)
            LINE8 = ODP.MeasureString("：ﾗｲﾅｰﾌﾟﾚｰﾄ断面積 (mm  )", FONTAP).Width
            ODP.DrawString("ＺL", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 100, stringFormat02)
            ODP.DrawString("：ﾗｲﾅｰﾌﾟﾚｰﾄ断面係数 (mm^3/m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 100)
            LINE8 = ODP.MeasureString("：ﾗｲﾅｰﾌﾟﾚｰﾄ断面係数 (mm  )", FONTAP).Width

        Else

            ' Same layout as the H(I,2) = 1 case, but without the αL and βL factors in the
            ' fractions or the legend.
            ODP.DrawString("   1)-3　応力度", FONTAP, Brushes.Black, TABSET(3), Y5)

            DAT8 = " ＮC "
            DAT9 = " ＭC "
            DAT20 = Format(MN(I, 0) * 1000, "0.000000e+00")
            DAT21 = Format(Math.Abs(MN(I, 1)) * 1000 * 1000, "0.000000e+00")
            DAT22 = Format(Math.Abs(MN(I, 4)) * 1000 * 1000, "0.000000e+00")
            DAT23 = Format(Math.Abs(MN(I, 1)), "###,##0.000")
            DAT24 = Format(Math.Abs(MN(I, 4)), "###,##0.000")
            DAT25 = Format(Math.Abs(MN(I, 5)), "###,##0.000")

            LINE1 = ODP.MeasureString(" ＡL・σLNa  ", FONTAP).Width
            LINE2 = ODP.MeasureString(" ＺL・σLMa  ", FONTAP).Width
            ' With no factor prefix, the symbolic bars are sized to the wider of the two
            ' denominator texts.
            LINE3 = Math.Max(LINE1, LINE2)
            LINE4 = LINE3 + ODP.MeasureString("　＋　", FONTAP).Width

            DAT6 = Format(1000, "0.0e+00")
            DAT7 = Format(1000 * 1000, "0.0e+00")

            ' Without a factor, the numerator is just force × 10^3 and moment × 10^6. The
            ' denominators are the same as in the factored case.
            DAT1 = "   " & PR(J13 + 2) & " × " & DAT6
            DAT2 = "   " & DAT24 & " × " & DAT7
            DAT3 = "   " & PR(J10) & " × " & PR(J8)
            DAT4 = "   " & PR(J10 + 2) & " × " & PR(J17)
            LINE5 = ODP.MeasureString(DAT1, FONTAP).Width
            LINE6 = ODP.MeasureString(DAT2, FONTAP).Width
            LINE10 = ODP.MeasureString(DAT3, FONTAP).Width
            LINE11 = ODP.MeasureString(DAT4, FONTAP).Width

            If LINE5 < LINE10 Then LINE5 = LINE10
            If LINE6 < LINE11 Then LINE6 = LINE11

            LINE12 = LINE5 + 22

            ' Same verdict rule as above: only an absolute value of SL(I,28) above 1 gives NG.
            If Math.Abs(SL(I, 28)) > 1 Then
                DAT5 = "＝ " & PR(J14 + 2) & " >  1.0    ------ NG "
            Else
                DAT5 = "＝ " & PR(J14 + 2) & " <  1.0    ------ OK "
            End If

            Y5 = Y5 + 32

            ODP.DrawString(" " & DAT8, FONTAP, Brushes.Black, TABSET(5) + LINE3 / 2, Y5, stringFormat01)
            ODP.DrawLine(Pens.Black, TABSET(5) - 1, Y5 + 18, TABSET(5) + LINE3 + 2, Y5 + 18)
            ODP.DrawString(" ＡL・σLNa  ", FONTAP, Brushes.Black, TABSET(5) + LINE3 / 2, Y5 + 20, stringFormat01)
            ODP.DrawString(" " & DAT9, FONTAP, Brushes.Black, TABSET(5) + LINE4 + LINE3 / 2, Y5, stringFormat01)
            ODP.DrawString(" ＋ ", FONTAP, Brushes.Black, TABSET(5) + LINE3 + 12, Y5 + 10, stringFormat01)
            ODP.DrawLine(Pens.Black, TABSET(5) + LINE4 - 1, Y5 + 18, TABSET(5) + LINE4 + LINE3 + 2, Y5 + 18)
            ODP.DrawString(" ＺL・σLMa  ", FONTAP, Brushes.Black, TABSET(5) + LINE4 + LINE3 / 2, Y5 + 20, stringFormat01)

            Y5 = Y5 + 44

            ODP.DrawString(DAT1, FONTAP, Brushes.Black, TABSET(5) + LINE5 / 2, Y5, stringFormat01)
            ODP.DrawLine(Pens.Black, TABSET(5) - 1, Y5 + 18, TABSET(5) + LINE5 + 2, Y5 + 18)
            ODP.DrawString(DAT3, FONTAP, Brushes.Black, TABSET(5) + LINE5 / 2, Y5 + 20, stringFormat01)
            ODP.DrawString(" ＋ ", FONTAP, Brushes.Black, TABSET(5) + LINE5 + 10, Y5 + 10, stringFormat01)
            ODP.DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE12 + LINE6 / 2, Y5, stringFormat01)
            ODP.DrawLine(Pens.Black, TABSET(5) + LINE12, Y5 + 18, TABSET(5) + LINE12 + LINE6 + 2, Y5 + 18)
            ODP.DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE12 + LINE6 / 2, Y5 + 20, stringFormat01)

            Y5 = Y5 + 44

            ODP.DrawString(DAT5, FONTAP, Brushes.Black, TABSET(5) + LINE5 + LINE6 / 2, Y5)

            Y5 = Y5 + 24

            ODP.DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)
            ' The legend starts with NC and MC here, so it uses two rows fewer than the factored
            ' case.
            ODP.DrawString(DAT8, FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringFormat02)
            ODP.DrawString("：軸力 (kN/m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)
            ODP.DrawString(DAT9, FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringFormat02)
            ODP.DrawString("：曲げモーメント (kN・m/m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)
            ODP.DrawString("ＡL", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 40, stringFormat02)
            ODP.DrawString("：ﾗｲﾅｰﾌﾟﾚｰﾄ断面積 (mm^2/m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 40)
            LINE8 = ODP.MeasureString("：ﾗｲﾅｰﾌﾟﾚｰﾄ断面積 (mm  )", FONTAP).Width
            ODP.DrawString("ＺL", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 60, stringFormat02)
            ODP.DrawString("：ﾗｲﾅｰﾌﾟﾚｰﾄ断面係数 (mm^3/m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 60)
            LINE8 = ODP.MeasureString("：ﾗｲﾅｰﾌﾟﾚｰﾄ断面係数 (mm  )", FONTAP).Width

        End If
    End Sub

End Class
