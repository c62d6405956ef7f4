Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form
	Private Sub PrintDocument20_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument20.PrintPage

        ' The counter is raised before the header and footer routines run, so any of them that
        ' reads PNO sees this page's count.
        PNO = PNO + 1
        PrintArea(e.Graphics)
		DateTime(e.Graphics)
		PageNomber(e.Graphics)
		PageFootor(e.Graphics)
		With e.Graphics

			' Column x positions for the indent levels; headings use TABSET(2) and TABSET(3), and
			' every formula hangs from TABSET(5).
			TABSET(0) = 100
			TABSET(1) = 116
			TABSET(2) = 132
			TABSET(3) = 148
			TABSET(4) = 164
			TABSET(5) = 188
			' SECNO counts from 1, while the per-section rows of AIZ, H and SL and the PR offsets
			' below count from 0.
			I = SECNO - 1
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)

			Y5 = 100
			' Each J value is the start of this section's block in PR, with a fixed stride per
			' group (20, 35 or 50 entries). For example, SECNO = 2 gives I = 1, so J14 = 486, J10
			' = 890 and J13 = 1155.
			J7 = 244 + I * 20
			J8 = 453 + I * 35
			J9 = 25
			J10 = 870 + I * 20
			J11 = 246 + I * 20
			J12 = 876 + I * 20
			J13 = 1105 + I * 50
			J14 = 451 + I * 35
			J15 = 458 + I * 35
			J16 = 882 + I * 20
			J17 = 462 + I * 35

			.DrawString("7. 直線部　応力度の算定", FONTAP, Brushes.Black, TABSET(2), Y5)
			' r is the square root of AIZ(I,1) / AIZ(I,0), and l is D(45) scaled by 1000. For
			' example, D(45) = 0.5 and r = 10 give l/r = 500 / 10 = 50.
			L11 = Math.Sqrt(AIZ(I, 1) / AIZ(I, 0))
			RCX1 = D(45) * 1000 / L11
			DAT1 = VB.Format(L11, "  ###,##0.0")
			DAT2 = VB.Format(D(45) * 1000, "  ###,##0")
			DAT9 = VB.Format(RCX1, "  ###,##0.0")
			.DrawString("(1)　ライナープレート", FONTAP, Brushes.Black, TABSET(3), Y5 + 32)

			.DrawString("  1)　ライナープレートの許容圧縮応力度", FONTAP, Brushes.Black, TABSET(3), Y5 + 56)
			' LINE1 is the width of "σLNa ", so continuation lines that start at TABSET(5) + LINE1
			' put their "＝" under the first line's "＝".
			LINE1 = .MeasureString("σLNa ", FONTAP).Width
			LINE2 = .MeasureString("σLNa ＝ ", FONTAP).Width
			DAT11 = "l/r ＝ " & DAT2 & " ／ " & DAT1 & " ＝ " & DAT9
			.DrawString(DAT11, FONTAP, Brushes.Black, TABSET(5), Y5 + 80)
			' Y5 is the vertical cursor; each text line takes 24 units, and every block moves it
			' past what it drew.
			Y5 = Y5 + 104
			' The bounds are inclusive on the lower branch: l/r of exactly 18 takes the first
			' formula, and exactly 92 takes the middle one. The worked example of 50 takes the
			' middle one.
			If RCX1 <= 18 Then
				.DrawString(" l/r ≦ 18", FONTAP, Brushes.Black, TABSET(5), Y5 + 0)
				DAT4 = "σLNa ＝ 140 × ( σLa ／ 140 ) × " & PR(17)
				DAT5 = "＝ 140 × ( " & PR(25) & " ／ 140 ) × " & PR(17)
			ElseIf RCX1 <= 92 Then
				.DrawString("  18 ＜ l/r ≦ 92", FONTAP, Brushes.Black, TABSET(5), Y5 + 0)
				' Only the formula text changes with the branch; the numbers substituted are the
				' formatted l and r plus PR(25) and PR(17).
				DAT4 = "σLNa ＝ { 140 － 0.82 × ( l/r － 18 ) } × ( σLa ／ 140 ) × " & PR(17)
				DAT5 = "＝ { 140 － 0.82 × ( " & DAT2 & " ／　" & DAT1 & " － 18 ) } × ( " & PR(25) & " ／ 140 ) × " & PR(17)
			Else
				.DrawString(" 92 ＜ l/r ", FONTAP, Brushes.Black, TABSET(5), Y5 + 0)
				DAT4 = "σLNa ＝ { 1200000 ／ [ 6700 ＋ (l/r)^2 ] } × ( σLa ／ 140 ) × " & PR(17)
				DAT5 = "＝ { 1200000 ／ [ 6700 ＋ ( " & DAT2 & " ／　" & DAT1 & " )^2 ] } × ( " & PR(25) & " ／ 140 ) × " & PR(17)
				LINE3 = .MeasureString("σLNa ＝ { 1200000 ／ [ 6700 ＋ (l/r)", FONTAP).Width
				LINE4 = .MeasureString("＝ { 1200000 ／ [ 6700 ＋ ( " & DAT2 & " ／　" & DAT1 & " ) ", FONTAP).Width
			End If
			.DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5), Y5 + 24)
			.DrawString(DAT5, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 48)
			' The result printed is the stored PR(J14) string, not a value computed from RCX1
			' here, so it must already agree with the branch chosen above.
			.DrawString("＝ " & PR(J14) & " N/mm^2", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 72)
			Y5 = Y5 + 96
			.DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)
			.DrawString("l", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringFormat02)
			.DrawString("：座屈長（縦梁間隔）", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)
			.DrawString("ｒ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringFormat02)
			.DrawString("：ﾗｲﾅｰﾌﾟﾚｰﾄの断面二次半径", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)
			Y5 = Y5 + 44

			.DrawString("  2)　ライナープレートの許容曲げ応力度", FONTAP, Brushes.Black, TABSET(3), Y5)
			DAT6 = "σLMa ＝ σLa × " & PR(17)
			DAT7 = "＝ " & PR(25) & " × " & PR(17)
			.DrawString(DAT6, FONTAP, Brushes.Black, TABSET(5), Y5 + 24)
			.DrawString(DAT7, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 48)
			' The allowable bending stress sits 11 entries after the compressive one in the same
			' section block.
			.DrawString("＝ " & PR(J14 + 11) & " N/mm^2", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 72)
			Y5 = Y5 + 96

			' When H(I,2) is 1, each term of the combined check carries the distribution factors
			' αL and βL; any other value prints the plain N and Mmax form.
			If H(I, 2) = 1 Then
				.DrawString("  3)　応力度", FONTAP, Brushes.Black, TABSET(3), Y5)
				DAT8 = " Ｎ "
				DAT9 = " Ｍmax "
				' The fractions are built by hand: terms are measured, numerators and denominators
				' are drawn separately, and DrawLine adds the fraction bars at Y5 + 18.
				LINE1 = .MeasureString(" ＡL・σLNa  ", FONTAP).Width
				LINE2 = .MeasureString(" ＺL・σLMa  ", FONTAP).Width
				LINE3 = .MeasureString(" αL・Ｎ ", FONTAP).Width
				LINE4 = .MeasureString(" αL・Ｎ　＋　", FONTAP).Width
				LINE7 = .MeasureString(" ＡL・σLNa  ＋ ", FONTAP).Width
				LINE8 = .MeasureString(" ＋ ", FONTAP).Width
				' These give "1.0e+03" and "1.0e+06", the factors printed next to the section area
				' and section modulus in the numerators.
				DAT6 = VB.Format(1000, "0.0e+00")
				DAT7 = VB.Format(1000000, "0.0e+00")
				DAT1 = "   " & PR(J16) & " × " & PR(J13) & " × " & DAT6
				DAT2 = "   " & PR(J16 + 2) & " × " & PR(J13 + 5) & " × " & DAT7
				DAT3 = "   " & PR(J10) & " × " & PR(J14)
				DAT4 = "   " & PR(J10 + 2) & " × " & PR(J14 + 11)
				LINE5 = .MeasureString(DAT1, FONTAP).Width
				LINE6 = .MeasureString(DAT2, FONTAP).Width
				LINE10 = .MeasureString(DAT3, FONTAP).Width
				LINE11 = .MeasureString(DAT4, FONTAP).Width
				' Each bar and its centring use the wider of numerator and denominator, so the bar
				' covers both lines.
				If LINE5 < LINE10 Then LINE5 = LINE10
				If LINE6 < LINE11 Then LINE6 = LINE11
				LINE12 = LINE5 + 22
				' The OK/NG verdict comes from the number SL(I,15), not from the printed ratio
				' PR(J14+4). An absolute value of exactly 1.0 prints "< 1.0 ------ OK".
				If Math.Abs(SL(I, 15)) > 1 Then
					DAT5 = "＝ " & PR(J14 + 4) & " >  1.0    ------ NG "
				Else
					DAT5 = "＝ " & PR(J14 + 4) & " <  1.0    ------ OK "
				End If
				Y5 = Y5 + 24
				' The x of each centred term is the middle of its measured width, and it is drawn
				' with stringFormat01; the left-aligned terms use the plain left edge.
				.DrawString(" αL・Ｎ ", FONTAP, Brushes.Black, TABSET(5) + LINE1 / 2, Y5, stringFormat01)
				.DrawLine(Pens.Black, TABSET(5) - 1, Y5 + 18, TABSET(5) + LINE3 + 2, Y5 + 18)
				.DrawString(" ＡL・σLNa  ", FONTAP, Brushes.Black, TABSET(5), Y5 + 20)
				.DrawString(" βL・Ｍmax ", FONTAP, Brushes.Black, TABSET(5) + LINE1 + LINE8 + LINE2 / 2 + 2, Y5, stringFormat01)
				.DrawString(" ＋ ", FONTAP, Brushes.Black, TABSET(5) + LINE1 + 2, Y5 + 10)

				.DrawLine(Pens.Black, TABSET(5) + LINE4 - 1, Y5 + 18, TABSET(5) + LINE4 + LINE3 + 2, Y5 + 18)
				.DrawString(" ＺL・σLMa  ", FONTAP, Brushes.Black, TABSET(5) + LINE1 + LINE8 + LINE2 / 2 + 2, Y5 + 20, stringFormat01)
				Y5 = Y5 + 44
				' Substituted values: the numerators are the factor, the force or moment, and the
				' power-of-ten scale; the denominators are the section property times the
				' allowable stress.
				.DrawString(DAT1, FONTAP, Brushes.Black, TABSET(5) + LINE5 / 2, Y5, stringFormat01)
				.DrawLine(Pens.Black, TABSET(5) - 1, Y5 + 18, TABSET(5) + LINE5 + 2, Y5 + 18)
				.DrawString(DAT3, FONTAP, Brushes.Black, TABSET(5) + LINE5 / 2, Y5 + 20, stringFormat01)
				.DrawString(" ＋ ", FONTAP, Brushes.Black, TABSET(5) + LINE5 + 2, Y5 + 10)
				.DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE5 + LINE8 + 2 + LINE6 / 2, Y5, stringFormat01)
				.DrawLine(Pens.Black, TABSET(5) + LINE5 + LINE8 - 0, Y5 + 18, TABSET(5) + LINE5 + LINE8 + LINE6 + 2, Y5 + 18)
				.DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE5 + LINE8 + 2 + LINE6 / 2, Y5 + 20, stringFormat01)

				Y5 = Y5 + 44
				.DrawString(DAT5, FONTAP, Brushes.Black, TABSET(5) + LINE5 + LINE8 + LINE6 / 2, Y5)
				Y5 = Y5 + 24

				' The legend labels are drawn with stringFormat02 so they end at TABSET(5) + 55,
				' just before the colon text at +58.
				.DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)
				.DrawString("αL", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringFormat02)
				.DrawString("：ﾗｲﾅｰﾌﾟﾚｰﾄ軸力分配率", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)
				.DrawString("βL", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringFormat02)
				.DrawString("：ﾗｲﾅｰﾌﾟﾚｰﾄ曲げモーメント分配率", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)

				.DrawString(DAT8, FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 40, stringFormat02)
				.DrawString("：軸力 (kN/m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 40)
				.DrawString(DAT9, FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 60, stringFormat02)
				.DrawString("：曲げモーメント (kN・m/m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 60)
				.DrawString("ＡL", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 80, stringFormat02)
				.DrawString("：ﾗｲﾅｰﾌﾟﾚｰﾄ断面積 (mm^2/m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 80)
				LINE8 = .MeasureString("：ﾗｲﾅｰﾌﾟﾚｰﾄ断面積 (mm  )", FONTAP).Width

				.DrawString("ＺL", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 100, stringFormat02)
				.DrawString("：ﾗｲﾅｰﾌﾟﾚｰﾄ断面係数 (mm^3/m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 100)
				LINE8 = .MeasureString("：ﾗｲﾅｰﾌﾟﾚｰﾄ断面係数 (mm^3)", FONTAP).Width
			Else
				.DrawString("  3)　応力度", FONTAP, Brushes.Black, TABSET(3), Y5)
				DAT8 = " Ｎ "
				DAT9 = " Ｍmax "
				LINE1 = .MeasureString(" ＡL・σLNa  ", FONTAP).Width
				LINE2 = .MeasureString(" ＺL・σLMa  ", FONTAP).Width
				LINE3 = .MeasureString(" ＮB-C ", FONTAP).Width
				LINE4 = .MeasureString(" ＮB-C　＋　", FONTAP).Width
				' In this branch the "＋" width plus 4 units of padding is the gap between the two
				' fractions, and every measured width below also gets 4 units of padding.
				LINE7 = .MeasureString(" ＋ ", FONTAP).Width + 4
				DAT6 = VB.Format(1000, "0.0e+00")
				DAT7 = VB.Format(1000000, "0.0e+00")
				DAT1 = "   " & PR(J13) & " × " & DAT6
				DAT2 = "   " & PR(J13 + 5) & " × " & DAT7
				DAT3 = "   " & PR(J10) & " × " & PR(J14)
				' The bending denominator here uses PR(J17) rather than the PR(J14 + 11) allowable
				' used in the factored form.
				DAT4 = "   " & PR(J10 + 2) & " × " & PR(J17)
				LINE5 = .MeasureString(DAT1, FONTAP).Width + 4
				LINE6 = .MeasureString(DAT2, FONTAP).Width + 4
				LINE10 = .MeasureString(DAT3, FONTAP).Width + 4
				LINE11 = .MeasureString(DAT4, FONTAP).Width + 4
				LINE12 = LINE5 + 22
				If LINE5 < LINE10 Then LINE5 = LINE10
				If LINE6 < LINE11 Then LINE6 = LINE11

				' Same verdict rule as the factored branch, based on SL(I,15).
				If Math.Abs(SL(I, 15)) > 1 Then
					DAT5 = "＝ " & PR(J14 + 4) & " >  1.0    ------ NG "
				Else
					DAT5 = "＝ " & PR(J14 + 4) & " <  1.0    ------ OK "
				End If

				Y5 = Y5 + 24
				.DrawString(DAT8, FONTAP, Brushes.Black, TABSET(5) + LINE1 / 2, Y5, stringFormat01)
                .DrawLine(Pens.Black, TABSET(5) - 1, Y5 + 18, TABSET(5) + LINE1, Y5 + 18)

                .DrawString(" ＡL・σLNa  ", FONTAP, Brushes.Black, TABSET(5), Y5 + 20)

				.DrawString(DAT9, FONTAP, Brushes.Black, TABSET(5) + LINE1 + LINE7 + LINE2 / 2, Y5, stringFormat01)
				.DrawString(" ＋ ", FONTAP, Brushes.Black, TABSET(5) + LINE1 + LINE7 / 2, Y5 + 10, stringFormat01)
				.DrawLine(Pens.Black, TABSET(5) + LINE1 + LINE7 + 1, Y5 + 18, TABSET(5) + LINE1 + LINE7 + LINE2 + 2, Y5 + 18)
				.DrawString(" ＺL・σLMa  ", FONTAP, Brushes.Black, TABSET(5) + LINE1 + LINE7 + LINE2 / 2, Y5 + 20, stringFormat01)
				Y5 = Y5 + 44
				.DrawString(DAT1, FONTAP, Brushes.Black, TABSET(5) + LINE5 / 2, Y5, stringFormat01)
				.DrawLine(Pens.Black, TABSET(5) - 1, Y5 + 18, TABSET(5) + LINE5, Y5 + 18)
				.DrawString(DAT3, FONTAP, Brushes.Black, TABSET(5) + LINE5 / 2, Y5 + 20, stringFormat01)
				.DrawString(" ＋ ", FONTAP, Brushes.Black, TABSET(5) + LINE5 + LINE7 / 2, Y5 + 10, stringFormat01)
				.DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE5 + LINE7 + LINE6 / 2, Y5, stringFormat01)
				.DrawLine(Pens.Black, TABSET(5) + LINE5 + LINE7 - 1, Y5 + 18, TABSET(5) + LINE5 + LINE7 + LINE6 + 1, Y5 + 18)
				.DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE5 + LINE7 + LINE6 / 2, Y5 + 20, stringFormat01)

				Y5 = Y5 + 44
				.DrawString(DAT5, FONTAP, Brushes.Black, TABSET(5) + LINE5 + LINE6 / 2, Y5)
				Y5 = Y5 + 24

				' The legend leaves out αL and βL because this form has no distribution factors,
				' so it is two lines shorter.
				.DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)
				.DrawString(DAT8, FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringFormat02)
				.DrawString("：軸力 (kN/m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)

				.DrawString(DAT9, FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringFormat02)
				.DrawString("：曲げモーメント (kN・m/m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)

				.DrawString("ＡL", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 40, stringFormat02)
				.DrawString("：ﾗｲﾅｰﾌﾟﾚｰﾄ断面積 (mm^2/m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 40)
				LINE8 = .MeasureString("：ﾗｲﾅｰﾌﾟﾚｰﾄ断面積 (mm^2)", FONTAP).Width

				.DrawString("ＺL", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 60, stringFormat02)
				.DrawString("：ﾗｲﾅｰﾌﾟﾚｰﾄ断面係数 (mm^3/m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 60)
				LINE8 = .MeasureString("：ﾗｲﾅｰﾌﾟﾚｰﾄ断面係数 (mm  )", FONTAP).Width
			End If


		End With
	End Sub
End Class
