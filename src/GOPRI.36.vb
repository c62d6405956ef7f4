' Prints one page of the structural calculation sheet for a reinforcing ring. It covers the ring's
' allowable compressive stress, its allowable bending stress, and a combined stress check. The
' handler draws the shared page furniture through helper calls, then picks a zero-based section
' index from SECNO. From that index it computes offsets into the preformatted result array PR. It
' also derives the slenderness ratio l/r from AIZ and D, and uses it to choose which
' allowable-stress formula to print. All positions are absolute page coordinates advanced through
' the running Y5.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Drawing
Partial Public Class GOPRI
	Inherits System.Windows.Forms.Form

	Private Sub PrintDocument21_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument21.PrintPage

		Dim g As Graphics
		' PNO is incremented before the header and footer helpers run, so any of them reading it
		' sees this page's number.
		PNO = PNO + 1

		Call PrintArea(e.Graphics)
		Call DateTime(e.Graphics)
		Call PageNomber(e.Graphics)
		Call PageFootor(e.Graphics)

		g = e.Graphics

		' Only TABSET(3), the section heading column, and TABSET(5), the formula column, are used
		' on this page.
		TABSET(0) = 100
		TABSET(1) = 116
		TABSET(2) = 132
		TABSET(3) = 148
		TABSET(4) = 164
		TABSET(5) = 188

		I = SECNO - 1
		J7 = 244 + I * 20
		J8 = 453 + I * 35
		J9 = 25
		J10 = 870 + I * 20
		J11 = 246 + I * 20
		J12 = 876 + I * 20
		J13 = 1105 + I * 50
		J14 = 452 + I * 35
		J15 = 456 + I * 35
		J16 = 883 + I * 20

		' L22 is the radius of gyration r, the square root of AIZ(I,7) over AIZ(I,6), so AIZ(I,6)
		' must be nonzero. RCX2 is l/r with l equal to D(45)×1000. For example, 400/4 gives r
		' 10.0, and D(45) 0.5 gives l 500, so l/r is 50.0.
		L22 = Math.Sqrt(AIZ(I, 7) / AIZ(I, 6))
		RCX2 = D(45) * 1000 / L22
		DAT1 = VB.Format(L22, "  ###,##0.0")
		DAT2 = VB.Format(D(45) * 1000, "  ###,##0")
		DAT9 = VB.Format(RCX2, "  ###,##0.0")

		g.DrawString(Str(BPNON), FONTAP, Brushes.Black, CSng(20), CSng(1100))

		Y5 = 100
		g.DrawString("(2)　補強リング", FONTAP, Brushes.Black, CSng(TABSET(3)), CSng(Y5))
		g.DrawString("  1)　補強リングの許容圧縮応力度", FONTAP, Brushes.Black, CSng(TABSET(3)), CSng(Y5 + 32))
		' LINE1 is the width of "σHNa ". Continuation lines starting with "＝" are indented by it
		' so their equals sign sits under the first line's.
		LINE1 = g.MeasureString("σHNa ", FONTAP).Width
		LINE2 = g.MeasureString("σHNa ＝ ", FONTAP).Width

		DAT11 = "l/r ＝ " & DAT2 & " ／ " & DAT1 & " ＝ " & DAT9
		g.DrawString(DAT11, FONTAP, Brushes.Black, CSng(TABSET(5)), CSng(Y5 + 56))
		Y5 = Y5 + 80

		' D(15) selects between two constant sets (140, 18, 92, 0.82, 6700 or 185, 16, 79, 1.2,
		' 5000). RCX2 then picks one of three ranges. With D(15) 0 and l/r 50.0, the middle
		' formula, 18 < l/r ≤ 92, is printed.
		If D(15) = 0 Then

			If RCX2 <= 18 Then
				g.DrawString(" l/r ≦ 18", FONTAP, Brushes.Black, CSng(TABSET(5)), CSng(Y5 + 0))
				DAT4 = "σHNa ＝ 140 × ( σHa ／ 140 ) × " & PR(17)
				DAT5 = "＝ 140 × ( " & PR(26) & " ／ 140 ) × " & PR(17)
			ElseIf RCX2 <= 92 Then
				g.DrawString("  18 ＜ l/r ≦ 92", FONTAP, Brushes.Black, CSng(TABSET(5)), CSng(Y5 + 0))
				DAT4 = "σHNa ＝ { 140 － 0.82 × ( l/r － 18 ) } × ( σHa ／ 140 ) × " & PR(17)
				DAT5 = "＝ { 140 － 0.82 × ( " & DAT2 & " ／　" & DAT1 & " － 18 ) } × ( " & PR(26) & " ／ 140 ) × " & PR(17)
			Else
				g.DrawString(" 92 ＜ l/r ", FONTAP, Brushes.Black, CSng(TABSET(5)), CSng(Y5 + 0))
				DAT4 = "σHNa ＝ { 1200000 ／ [ 6700 ＋ (l/r)^2 ] } × ( σHa ／ 140 ) × " & PR(17)
				DAT5 = "＝ { 1200000 ／ [ 6700 ＋ ( " & DAT2 & " ／　" & DAT1 & " )^2 ] } × ( " & PR(26) & " ／ 140 ) × " & PR(17)
				LINE3 = g.MeasureString("σHNa ＝ { 1200000 ／ [ 6700 ＋ (l/r)", FONTAP).Width
				LINE4 = g.MeasureString("＝ { 1200000 ／ [ 6700 ＋ ( " & DAT2 & " ／　" & DAT1 & " ) ", FONTAP).Width
			End If
		Else
			' The boundaries are inclusive on the upper side. An l/r of exactly 16 uses the
			' constant formula, and exactly 79 uses the linear one.
			If RCX2 <= 16 Then
				g.DrawString(" l/r ≦ 16", FONTAP, Brushes.Black, CSng(TABSET(5)), CSng(Y5 + 0))
				DAT4 = "σHNa ＝ 185 × ( σHa ／ 185 ) × " & PR(17)
				DAT5 = "＝ 185 × ( " & PR(26) & " ／ 185) × " & PR(17)
			ElseIf RCX2 <= 79 Then
				g.DrawString("  16 ＜ l/r ≦ 79", FONTAP, Brushes.Black, CSng(TABSET(5)), CSng(Y5 + 0))
				DAT4 = "σHNa ＝ { 185 － 1.2 × ( l/r － 16 ) } × ( σHa ／ 185 ) × " & PR(17)
				DAT5 = "＝ { 185 － 1.2 × ( " & DAT2 & " ／　" & DAT1 & " － 16 ) } × ( " & PR(26) & " ／ 185 ) × " & PR(17)
			Else
				g.DrawString("79 ＜ l/r ", FONTAP, Brushes.Black, CSng(TABSET(5)), CSng(Y5 + 0))
				DAT4 = "σHNa ＝ { 1200000 ／ [ 5000 ＋ (l/r)^2 ] } × ( σHa ／ 185 ) × " & PR(17)
				DAT5 = "＝ { 1200000 ／ [ 5000 ＋ ( " & DAT2 & " ／　" & DAT1 & " )^2 ] } × ( " & PR(26) & " ／ 185 ) × " & PR(17)
				LINE3 = g.MeasureString("σHNa ＝ { 1200000 ／ [ 5000 ＋ (l/r)", FONTAP).Width
				LINE4 = g.MeasureString("＝ { 1200000 ／ [ 5000 ＋ ( " & DAT2 & " ／　" & DAT1 & " ) ", FONTAP).Width
			End If
		End If
		g.DrawString(DAT4, FONTAP, Brushes.Black, CSng(TABSET(5)), CSng(Y5 + 24))
		g.DrawString(DAT5, FONTAP, Brushes.Black, CSng(TABSET(5) + LINE1), CSng(Y5 + 48))
		' PR(J14) holds the already computed σHNa. This page only prints the text and does no
		' stress arithmetic of its own.
		LINE5 = g.MeasureString("＝ " & PR(J14) & " N/mm", FONTAP).Width
		g.DrawString("＝ " & PR(J14) & " N/mm^2", FONTAP, Brushes.Black, CSng(TABSET(5) + LINE1), CSng(Y5 + 72))
		Y5 = Y5 + 96

		g.DrawString("ここに、", FONTAP, Brushes.Black, CSng(TABSET(5) - 16), CSng(Y5))
		g.DrawString("l", FONTAP, Brushes.Black, CSng(TABSET(5) + 55), CSng(Y5), stringFormat02)
		g.DrawString("：座屈長（縦梁間隔）", FONTAP, Brushes.Black, CSng(TABSET(5) + 58), CSng(Y5))
		g.DrawString("ｒ", FONTAP, Brushes.Black, CSng(TABSET(5) + 55), CSng(Y5 + 20), stringFormat02)
		g.DrawString("：補強リングの断面二次半径", FONTAP, Brushes.Black, CSng(TABSET(5) + 58), CSng(Y5 + 20))

		Y5 = Y5 + 44
		g.DrawString("  2)　補強リングの許容曲げ応力度", FONTAP, Brushes.Black, CSng(TABSET(3)), CSng(Y5))
		' The allowable bending stress has no slenderness dependence. It is σHa times the same
		' factor PR(17), with its result read from PR(J14+11).
		DAT6 = "σHMa ＝ σHa × " & PR(17)
		DAT7 = "＝ " & PR(26) & " × " & PR(17)
		g.DrawString(DAT6, FONTAP, Brushes.Black, CSng(TABSET(5)), CSng(Y5 + 24))
		g.DrawString(DAT7, FONTAP, Brushes.Black, CSng(TABSET(5) + LINE1), CSng(Y5 + 48))
		g.DrawString("＝ " & PR(J14 + 11) & " N/mm^2", FONTAP, Brushes.Black, CSng(TABSET(5) + LINE1), CSng(Y5 + 72))

		Y5 = Y5 + 96
		g.DrawString("  3)　応力度", FONTAP, Brushes.Black, CSng(TABSET(3)), CSng(Y5))

		DAT8 = " Ｎ "
		DAT9 = " Ｍmax "
		' These widths are re-measured for the combined check. They size the symbolic fraction
		' bars, replacing the values used for the earlier indents.
		LINE1 = g.MeasureString(" ＡH・σHNa  ", FONTAP).Width
		LINE2 = g.MeasureString(" ＺH・σHMa  ", FONTAP).Width
		LINE3 = g.MeasureString(" αH・ＮB-C ", FONTAP).Width
		LINE4 = g.MeasureString(" αH・ＮB-C　＋　", FONTAP).Width
		' The formats yield "1.0e+03" and "1.0e+06". These multiply the axial force and the moment
		' in the numerators, matching the kN and kN·m units listed against the N/mm² stresses.
		DAT6 = VB.Format(1000, "0.0e+00")
		DAT7 = VB.Format(1000000, "0.0e+00")

		DAT1 = "   " & PR(J13) & " × " & DAT6
		DAT2 = "   " & PR(J13 + 5) & " × " & DAT7
		DAT3 = "   " & PR(J12 + 10) & " × " & PR(J15)
		DAT4 = "   " & PR(J12 + 12) & " × " & PR(J15 + 1)
		LINE5 = g.MeasureString(DAT1, FONTAP).Width + 4
		LINE6 = g.MeasureString(DAT2, FONTAP).Width + 4

		LINE13 = g.MeasureString(" ＋ ", FONTAP).Width + 4
		LINE10 = g.MeasureString(DAT3, FONTAP).Width + 4
		LINE11 = g.MeasureString(DAT4, FONTAP).Width + 4

		' Each fraction bar takes the wider of its numerator and denominator. LINE12 then starts
		' the second fraction 22 units past the first, leaving room for the " ＋ " sign.
		If LINE5 < LINE10 Then LINE5 = LINE10
		If LINE6 < LINE11 Then LINE6 = LINE11
		LINE12 = LINE5 + 22

		' The verdict uses the absolute value of SL(I,18), so a negative ratio is judged by
		' magnitude. A value of exactly 1 prints "< 1.0" and OK.
		If Math.Abs(SL(I, 18)) > 1 Then
			DAT5 = "＝ " & PR(J15 + 2) & " >  1.0    ------ NG "
		Else
			DAT5 = "＝ " & PR(J15 + 2) & " <  1.0    ------ OK "
		End If


		LINE7 = LINE5 + g.MeasureString(" ＋ ", FONTAP).Width
		LINE8 = g.MeasureString("＝ " & PR(J14 + 2) & " N/mm ", FONTAP).Width
		LINE9 = g.MeasureString("＝ " & PR(J14 + 2) & " N/mm    >  σLa ＝ " & PR(J9) & " N/mm ", FONTAP).Width

		Y5 = Y5 + 24
		' Each label is placed at its bar's midpoint, TABSET(5) plus half the width, so it is
		' positioned for a centred stringFormat01.
		g.DrawString(" αH・" & DAT8, FONTAP, Brushes.Black, CSng(TABSET(5) + LINE3 / 2), CSng(Y5), stringFormat01)
		g.DrawLine(Pens.Black, TABSET(5) - 1, Y5 + 18, TABSET(5) + LINE3 + 2, Y5 + 18)
		g.DrawString(" ＡH・σHNa  ", FONTAP, Brushes.Black, CSng(TABSET(5) + LINE3 / 2), CSng(Y5 + 20), stringFormat01)
		g.DrawString(" βH・" & DAT9, FONTAP, Brushes.Black, CSng(TABSET(5) + LINE4 + LINE3 / 2), CSng(Y5), stringFormat01)
		g.DrawString(" ＋ ", FONTAP, Brushes.Black, CSng(TABSET(5) + LINE3 + 12), CSng(Y5 + 10), stringFormat01)
		g.DrawLine(Pens.Black, TABSET(5) + LINE4 - 1, Y5 + 18, TABSET(5) + LINE4 + LINE3 + 2, Y5 + 18)
		g.DrawString(" ＺH・σHMa  ", FONTAP, Brushes.Black, CSng(TABSET(5) + LINE4 + LINE3 / 2), CSng(Y5 + 20), stringFormat01)

		Y5 = Y5 + 44
		' The numeric line repeats the symbolic layout, using LINE5 and LINE6 in place of LINE3 so
		' wide numbers don't overrun their bars.
		g.DrawString(DAT1, FONTAP, Brushes.Black, CSng(TABSET(5) + LINE5 / 2), CSng(Y5), stringFormat01)
		g.DrawLine(Pens.Black, TABSET(5) - 1, Y5 + 18, TABSET(5) + LINE5 + 2, Y5 + 18)
		g.DrawString(DAT3, FONTAP, Brushes.Black, CSng(TABSET(5) + LINE5 / 2), CSng(Y5 + 20), stringFormat01)
		g.DrawString(" ＋ ", FONTAP, Brushes.Black, CSng(TABSET(5) + LINE5 + 10), CSng(Y5 + 10), stringFormat01)
		g.DrawString(DAT2, FONTAP, Brushes.Black, CSng(TABSET(5) + LINE12 + LINE6 / 2), CSng(Y5), stringFormat01)
		g.DrawLine(Pens.Black, TABSET(5) + LINE12, Y5 + 18, TABSET(5) + LINE12 + LINE6 + 2, Y5 + 18)
		g.DrawString(DAT4, FONTAP, Brushes.Black, CSng(TABSET(5) + LINE12 + LINE6 / 2), CSng(Y5 + 20), stringFormat01)
		Y5 = Y5 + 44
		g.DrawString(DAT5, FONTAP, Brushes.Black, CSng(TABSET(5) + LINE5 + LINE6 / 2), CSng(Y5))

		Y5 = Y5 + 24
		' In the legend, each symbol ends at +55 and its description starts at +58, so the colons
		' line up down the column.
		g.DrawString("ここに、", FONTAP, Brushes.Black, CSng(TABSET(5) - 16), CSng(Y5))
		g.DrawString("αH", FONTAP, Brushes.Black, CSng(TABSET(5) + 55), CSng(Y5), stringFormat02)
		g.DrawString("：補強リング軸力分配率", FONTAP, Brushes.Black, CSng(TABSET(5) + 58), CSng(Y5))
		g.DrawString("βH", FONTAP, Brushes.Black, CSng(TABSET(5) + 55), CSng(Y5 + 20), stringFormat02)
		g.DrawString("：補強リング曲げモーメント分配率", FONTAP, Brushes.Black, CSng(TABSET(5) + 58), CSng(Y5 + 20))
		g.DrawString(DAT8, FONTAP, Brushes.Black, CSng(TABSET(5) + 55), CSng(Y5 + 40), stringFormat02)
		g.DrawString("：軸力 (kN/m)", FONTAP, Brushes.Black, CSng(TABSET(5) + 58), CSng(Y5 + 40))
		g.DrawString(DAT9, FONTAP, Brushes.Black, CSng(TABSET(5) + 55), CSng(Y5 + 60), stringFormat02)
		g.DrawString("：曲げモーメント (kN・m/m)", FONTAP, Brushes.Black, CSng(TABSET(5) + 58), CSng(Y5 + 60))
		g.DrawString("ＡH", FONTAP, Brushes.Black, CSng(TABSET(5) + 55), CSng(Y5 + 80), stringFormat02)
		g.DrawString("：補強リング断面積 (mm^2/m)", FONTAP, Brushes.Black, CSng(TABSET(5) + 58), CSng(Y5 + 80))
		LINE8 = g.MeasureString("：ﾗｲﾅｰﾌﾟﾚｰﾄ断面積 (mm  )", FONTAP).Width
		g.DrawString("ＺH", FONTAP, Brushes.Black, CSng(TABSET(5) + 55), CSng(Y5 + 100), stringFormat02)
		g.DrawString("：補強リング断面係数 (mm^3/m)", FONTAP, Brushes.Black, CSng(TABSET(5) + 58), CSng(Y5 + 100))
		LINE8 = g.MeasureString("：補強リング断面係数 (mm  )", FONTAP).Width

		' This clears only the local reference. The Graphics object belongs to the print event and
		' is not disposed here.
		g = Nothing
	End Sub
End Class
