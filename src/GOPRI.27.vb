' Prints one page of a reinforcing-ring check for the section selected by SECNO, as the PrintPage
' handler of PrintDocument26. It increments the shared page counter, calls the shared page-frame
' helpers, and then lays out four numbered subsections. These are the allowable compressive
' stress, chosen by slenderness l/r and ring type; the allowable bending stress; a combined
' axial-plus-bending ratio with an OK/NG verdict; and a deflection check against an allowance.
' Most printed numbers come preformatted from the shared PR string table at section-dependent
' offsets, while the verdicts are decided from SL and the slenderness from AIZ and D. Layout is
' driven by a running vertical cursor Y5 and measured string widths, so each fraction is drawn as
' numerator, rule and denominator sized to the wider term.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Windows.Forms


Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form
    Private Sub PrintDocument26_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument26.PrintPage
        ' PNO is raised before the page helpers run, so any of them that reads it sees the number
        ' of the page being drawn.
        PNO += 1
        PrintArea(e.Graphics)
        DateTime(e.Graphics)
        PageNomber(e.Graphics)
        PageFootor(e.Graphics)

        With e.Graphics
            ' Left-edge x positions for the indent levels: headings use TABSET(3) or TABSET(4),
            ' and all formula text hangs off TABSET(5).
            TABSET(0) = 100
            TABSET(1) = 116
            TABSET(2) = 132
            TABSET(3) = 148
            TABSET(4) = 164
            TABSET(5) = 188

            I = SECNO - 1

            ' r, printed as the l/r denominator, is the square root of AIZ column 7 over column 6;
            ' for example 400 / 4 gives r = 10.0.
            L11 = Math.Sqrt(AIZ(I, 7) / AIZ(I, 6))
            DAT1 = Format(L11, "  ###,##0.0")

            ' Offsets into the PR string table; each group of per-section values has its own
            ' stride of 20, 35 or 50 slots per section, so for I = 1, J8 is 488 and J13 is 1130.
            J7 = 244 + I * 20
            J8 = 453 + I * 35
            J9 = 25
            J10 = 870 + I * 20
            J11 = 246 + I * 20
            J12 = 876 + I * 20
            J13 = 1080 + I * 50
            J14 = 455 + I * 35
            J15 = 458 + I * 35
            J16 = 883 + I * 20
            J17 = 473 + I * 35

            ' The buckling length l is D(11) × 500, half of the side length D(11) × 1000 printed
            ' later, matching the "half the side" legend; with D(11) = 2 and r = 10, l = 1000 and
            ' l/r = 100.0.
            RCX1 = D(11) * 500 / L11
            DAT2 = Format(D(11) * 500, "  ###,##0")
            DAT9 = Format(RCX1, "  ###,##0.0")
            DAT11 = "l/r ＝ " & DAT2 & " ／ " & DAT1 & " ＝ " & DAT9


            LINE11 = .MeasureString(DAT11, FONTAP).Width

            ' BPNON is drawn at the fixed coordinates (20, 1100), independent of the Y5 cursor.
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)

            '   補強リング

            Y5 = 68

            ' Y5 is the running vertical cursor; each heading and formula row is drawn at an
            ' offset from it, and it is advanced after each block.
            .DrawString("  2)　補強リング", FONTAP, Brushes.Black, TABSET(3), Y5 + 32)


            .DrawString("   2)-1　補強リングの許容圧縮応力度", FONTAP, Brushes.Black, TABSET(3), Y5 + 56)

            ' LINE1, the width of "σHNa ", is the hanging indent that lines continuation rows
            ' starting with "＝" up after the symbol.
            LINE1 = .MeasureString("σHNa ", FONTAP).Width
            LINE2 = .MeasureString("σHNa ＝ ", FONTAP).Width

            .DrawString(DAT11, FONTAP, Brushes.Black, TABSET(5), Y5 + 80)

            Y5 = Y5 + 24

            ' D(15) = 0 selects the one-sided ring limits (18 and 92), and any other value selects
            ' the two-sided limits (16 and 79); l/r = 50 takes the middle branch and 100 the last
            ' one for either type. Only the displayed formula text depends on this, because the
            ' stress value itself is read from PR(J8 + 1).
            If D(15) = 0 Then
                '片面リング

                If RCX1 <= 18 Then
                    '      l / r - 18
                    '   0.82 * -------- + 140
                    '        r

                    .DrawString(" l/r ≦ 18", FONTAP, Brushes.Black, TABSET(5), Y5 + 80)
                    ' PR(17) and PR(26) are fixed slots not offset by I, so every section shows
                    ' the same σHa value and trailing factor.
                    DAT4 = "σHNa ＝ 140 × ( σHa ／ 140 ) × " & PR(17)
                    DAT5 = "＝ 140 × ( " & PR(26) & " ／ 140 ) × " & PR(17)
                ElseIf RCX1 <= 92 Then
                    .DrawString("  18 ＜ l/r ≦ 92", FONTAP, Brushes.Black, TABSET(5), Y5 + 80)
                    ' The substituted line writes l/r as the formatted l and r strings rather than
                    ' their quotient.
                    DAT4 = "σHNa ＝ { 140 － 0.82 × ( l/r － 18 ) } × ( σHa ／ 140 ) × " & PR(17)
                    DAT5 = "＝ { 140 － 0.82 × ( " & DAT2 & " ／　" & DAT1 & " － 18 ) } × ( " & PR(26) & " ／ 140 ) × " & PR(17)
                Else

                    .DrawString(" 92 ＜ l/r ", FONTAP, Brushes.Black, TABSET(5), Y5 + 80)
                    DAT4 = "σHNa ＝ { 1200000 ／ [ 6700 ＋ (l/r)^2 ] } × ( σHa ／ 140 ) × " & PR(17)
                    DAT5 = "＝ { 1200000 ／ [ 6700 ＋ ( " & DAT2 & " ／　" & DAT1 & " )^2 ] } × ( " & PR(26) & " ／ 140 ) × " & PR(17)
                    LINE3 = .MeasureString("σHNa ＝ { 1200000 ／ [ 6700 ＋ (l/r)", FONTAP).Width
                    LINE4 = .MeasureString("＝ { 1200000 ／ [ 6700 ＋ ( " & DAT2 & " ／　" & DAT1 & " ) ", FONTAP).Width
                End If
            Else
                '両面リング

                If RCX1 <= 16 Then
                    .DrawString(" l/r ≦ 16", FONTAP, Brushes.Black, TABSET(5), Y5 + 80)
                    DAT4 = "σHNa ＝ 185 × ( σHa ／ 185 ) × " & PR(17)
                    DAT5 = "＝ 185 × ( " & PR(26) & " ／ 185) × " & PR(17)
                ElseIf RCX1 <= 79 Then
                    .DrawString("  16 ＜ l/r ≦ 79", FONTAP, Brushes.Black, TABSET(5), Y5 + 80)
                    DAT4 = "σHNa ＝ { 185 － 1.2 × (l/r - 16) } × (σHa ／ 185) × " & PR(17)
                    DAT5 = "＝ { 185 － 1.2 × (" & DAT2 & "／" & DAT1 & " - 16) } × (" & PR(26) & "／185) ×" & PR(17)
                Else

                    .DrawString(" 79 ＜ l/r ", FONTAP, Brushes.Black, TABSET(5), Y5 + 80)
                    DAT4 = "σHNa ＝ { 1200000 ／ [ 5000 ＋ (l/r)^2 ] } × ( σHa ／ 185 ) × " & PR(17)
                    DAT5 = "＝ { 1200000 ／ [ 5000 ＋ (" & DAT2 & "／" & DAT1 & ")^2 ] } × (" & PR(26) & "／185) ×" & PR(17)
                    LINE3 = .MeasureString("σHNa ＝ { 1200000 ／ [ 5000 ＋ (l/r)", FONTAP).Width
                    LINE4 = .MeasureString("＝ { 1200000 ／ [ 5000 ＋ ( " & DAT2 & " ／　" & DAT1 & " ) ", FONTAP).Width

                End If
            End If
            ' DAT4 holds the symbolic formula and DAT5 the substituted one, and the substituted
            ' line is indented by LINE1.
            Y5 = Y5 + 24

            .DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5), Y5 + 80)
            .DrawString(DAT5, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 104)
            LINE5 = .MeasureString("＝ " & PR(J14) & " N/mm", FONTAP).Width
            ' The allowable compressive stress is taken preformatted from PR(J8 + 1), not computed
            ' here; the same slot reappears in the 2)-3 denominator.
            .DrawString("＝ " & PR(J8 + 1) & " N/mm^2", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 128)

            Y5 = Y5 + 150

            '              σHNa:補強リングの許容圧縮応力度（Ｎ / mm2)
            '              l:座屈長
            '              r:補強リングの断面二次半径


            .DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)
            ' In the legend rows, symbols are drawn at TABSET(5) + 55 with stringformat02 and
            ' descriptions start 3 units to the right, with one row every 20 units.
            .DrawString("l", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringformat02)
            .DrawString("：座屈長（両端固定として、辺の長さの1/2とする）", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)
            .DrawString("ｒ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringformat02)
            .DrawString("：補強リングの断面二次半径", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)

            Y5 = Y5 + 44

            .DrawString(" 2)-2　補強リングの許容曲げ応力度", FONTAP, Brushes.Black, TABSET(4), Y5)

            ' The allowable bending stress is σHa times the same PR(17) factor; its value comes
            ' from PR(J17 + 1), which is reused in the 2)-3 denominator.
            DAT6 = "σHMa ＝ σHa × " & PR(17)
            DAT7 = "＝ " & PR(26) & " × " & PR(17)
            .DrawString(DAT6, FONTAP, Brushes.Black, TABSET(5), Y5 + 24)
            .DrawString(DAT7, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 48)
            LINE6 = .MeasureString("＝ " & PR(J17 + 1) & " N/mm", FONTAP).Width
            .DrawString("＝ " & PR(J17 + 1) & " N/mm^2", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 72)
            Y5 = Y5 + 104

            .DrawString("   2)-3　応力度", FONTAP, Brushes.Black, TABSET(3), Y5)

            ' DAT8 and DAT9 now hold symbol labels; both variables are overwritten with other text
            ' in the deflection block.
            DAT8 = "ＮA-C "
            DAT9 = "ＭA "
            DAT20 = Format(MN(I, 0) * 1000, "0.000000e+00")
            DAT21 = Format(Math.Abs(MN(I, 1)) * 1000 * 1000, "0.000000e+00")
            DAT22 = Format(Math.Abs(MN(I, 4)) * 1000 * 1000, "0.000000e+00")

            DAT23 = Format(Math.Abs(MN(I, 1)), "###,##0.000")
            DAT24 = Format(Math.Abs(MN(I, 4)), "###,##0.000")
            DAT25 = Format(Math.Abs(MN(I, 5)), "###,##0.000")
            ' LINE3 sets the width of the first symbolic fraction's rule, and LINE4 (LINE3 plus
            ' the "＋" gap) gives the x offset of the second fraction.
            LINE1 = .MeasureString(" ＡH・σHNa  ", FONTAP).Width
            LINE2 = .MeasureString(" ＺH・σHMa  ", FONTAP).Width
            LINE3 = .MeasureString(" αH・ＮB-C ", FONTAP).Width
            LINE4 = .MeasureString(" αH・ＮB-C　＋　", FONTAP).Width
            ' Format renders the unit factors in exponent form, giving "1.0e+03" and "1.0e+06".
            DAT6 = Format(1000, "0.0e+00")
            DAT7 = Format(1000 * 1000, "0.0e+00")


            ' Substituted ratio terms: the numerators multiply PR values by unit factors, and the
            ' denominators DAT3 and DAT4 reuse the allowable stresses PR(J8 + 1) and PR(J17 + 1).
            DAT1 = "   " & PR(J16) & " × " & PR(J13) & " × " & DAT6
            DAT2 = "   " & PR(J16 + 2) & " × " & DAT23 & " × " & DAT7
            DAT3 = "   " & PR(J12 + 10) & " × " & PR(J8 + 1)
            DAT4 = "   " & PR(J12 + 12) & " × " & PR(J17 + 1)
            LINE5 = .MeasureString(DAT1, FONTAP).Width
            LINE6 = .MeasureString(DAT2, FONTAP).Width
            LINE10 = .MeasureString(DAT3, FONTAP).Width
            LINE11 = .MeasureString(DAT4, FONTAP).Width
            ' Each rule spans the wider of its numerator and denominator so that neither
            ' overhangs; LINE12 then starts the second fraction 22 units past the first.
            If LINE5 < LINE10 Then LINE5 = LINE10
            If LINE6 < LINE11 Then LINE6 = LINE11
            LINE12 = LINE5 + 22

            ' The verdict is decided from the magnitude of SL(I, 20), while the printed ratio is
            ' the preformatted PR(J15 + 2); for example 1.05 prints "> 1.0 ------ NG".
            If Math.Abs(SL(I, 20)) > 1 Then
                DAT5 = "＝ " & PR(J15 + 2) & " >  1.0" & "    ------ NG "
            Else
                DAT5 = "＝ " & PR(J15 + 2) & " <  1.0" & "    ------ OK "
            End If

            LINE7 = LINE5 + .MeasureString(" ＋ ", FONTAP).Width
            LINE8 = .MeasureString("＝ " & PR(J14 + 2) & " N/mm ", FONTAP).Width
            LINE9 = .MeasureString("＝ " & PR(J14 + 2) & " N/mm" & "    >  σLa ＝ " & PR(J9) & " N/mm ", FONTAP).Width

            Y5 = Y5 + 32
            ' The x coordinate passed for fraction text is the midpoint of its rule (left edge
            ' plus half the width) with stringformat01; rules sit 18 units below the numerator row
            ' and denominators 20 below.
            .DrawString(" αH・" & DAT8, FONTAP, Brushes.Black, TABSET(5) + LINE3 / 2, Y5, stringformat01)
            .DrawLine(Pens.Black, TABSET(5) - 1, Y5 + 18, TABSET(5) + LINE3 + 2, Y5 + 18)
            .DrawString(" ＡH・σHNa  ", FONTAP, Brushes.Black, TABSET(5) + LINE3 / 2, Y5 + 20, stringformat01)
            .DrawString(" βH・" & DAT9, FONTAP, Brushes.Black, TABSET(5) + LINE4 + LINE3 / 2, Y5, stringformat01)
            .DrawString(" ＋ ", FONTAP, Brushes.Black, TABSET(5) + LINE3 + 12, Y5 + 10, stringformat01)
            .DrawLine(Pens.Black, TABSET(5) + LINE4 - 1, Y5 + 18, TABSET(5) + LINE4 + LINE3 + 2, Y5 + 18)
            .DrawString(" ＺH・σHMa  ", FONTAP, Brushes.Black, TABSET(5) + LINE4 + LINE3 / 2, Y5 + 20, stringformat01)

            Y5 = Y5 + 44

            .DrawString(DAT1, FONTAP, Brushes.Black, TABSET(5) + LINE5 / 2, Y5, stringformat01)
            .DrawLine(Pens.Black, TABSET(5) - 1, Y5 + 18, TABSET(5) + LINE5 + 2, Y5 + 18)
            .DrawString(DAT3, FONTAP, Brushes.Black, TABSET(5) + LINE5 / 2, Y5 + 20, stringformat01)
            .DrawString(" ＋ ", FONTAP, Brushes.Black, TABSET(5) + LINE5 + 10, Y5 + 10, stringformat01)

            .DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE12 + LINE6 / 2, Y5, stringformat01)
            .DrawLine(Pens.Black, TABSET(5) + LINE12, Y5 + 18, TABSET(5) + LINE12 + LINE6 + 2, Y5 + 18)
            .DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE12 + LINE6 / 2, Y5 + 20, stringformat01)

            Y5 = Y5 + 44

            ' The ratio result starts at the first fraction's width plus half the second's,
            ' measured from TABSET(5).
            .DrawString(DAT5, FONTAP, Brushes.Black, TABSET(5) + LINE5 + LINE6 / 2, Y5)

            Y5 = Y5 + 24

            .DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)
            .DrawString("αH", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringformat02)
            .DrawString("：補強リング軸力分配率", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)
            .DrawString("βH", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringformat02)
            .DrawString("：補強リング曲げモーメント分配率", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)
            .DrawString(DAT8, FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 40, stringformat02)
            .DrawString("：軸力 (N/m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 40)
            .DrawString(DAT9, FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 60, stringformat02)
            .DrawString("：曲げモーメント (N・mm/m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 60)
            .DrawString("ＡH", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 80, stringformat02)
            .DrawString("：補強リング断面積 (mm^2/m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 80)
            LINE8 = .MeasureString("：ﾗｲﾅｰﾌﾟﾚｰﾄ断面積 (mm  )", FONTAP).Width
            .DrawString("ＺH", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 100, stringformat02)
            .DrawString("：補強リング断面係数 (mm^3/m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 100)
            LINE8 = .MeasureString("：補強リング断面係数 (mm  )", FONTAP).Width

            ' TABSET is set again to the same values assigned at the top of the handler.
            Y5 = Y5 + 130
            TABSET(0) = 100
            TABSET(1) = 116
            TABSET(2) = 132
            TABSET(3) = 148
            TABSET(4) = 164
            TABSET(5) = 188


            ' The deflection block recomputes the PR offsets with the same per-section strides;
            ' for I = 0, J8 = 440 and J9 = 461.
            J6 = 14
            J7 = 244 + I * 20
            J8 = 440 + I * 35
            J9 = 461 + I * 35
            J10 = 877 + I * 20
            J11 = 885 + I * 20
            J12 = 1084 + I * 50
            ' DAT1 now holds the side length L in mm, D(11) × 1000 (e.g. 2,000 for D(11) = 2),
            ' which the substituted terms show squared and to the fourth power.
            DAT1 = Format(D(11) * 1000, "###,##0")

            .DrawString("   2)-4　補強リングのタワミの照査", FONTAP, Brushes.Black, TABSET(3), Y5)

            LINE1 = .MeasureString("δH ＝ ", FONTAP).Width
            LINE2 = .MeasureString(" βH・ＭB・Ｌ ", FONTAP).Width
            LINE3 = .MeasureString(" ８・Ｅ・Ｉ／ＬH  ＋ ", FONTAP).Width
            LINE4 = .MeasureString(" ５・Ph・Ｌ4  ", FONTAP).Width
            LINE5 = .MeasureString(" ８・Ｅ・Ｉ／ＬH ", FONTAP).Width
            LINE6 = .MeasureString(" 384・Ｅ・Ｉ／ＬH ", FONTAP).Width
            DAT6 = Format(1000, "0.0e+00")
            DAT7 = Format(0.001, "0.0e+00")

            DAT20 = Format(MN(I, 0) * 1000, "0.000000e+00")
            DAT21 = Format(Math.Abs(MN(I, 1)) * 1000 * 1000, "0.000000e+00")
            DAT22 = Format(Math.Abs(MN(I, 4)) * 1000 * 1000, "0.000000e+00")
            DAT23 = Format(Math.Abs(MN(I, 1)), "###,##0.000")
            DAT24 = Format(Math.Abs(MN(I, 4)), "###,##0.000")
            DAT25 = Format(Math.Abs(MN(I, 5)), "###,##0.000")

            '   δA ＝ βA・ＭA・Ｌ　8・Ｅ・Ｉ／ＬA  ＋ ５・ｐ>ｈＡ・Ｌ4／384・Ｅ・Ｉ／ＬA 

            TAWAMI = D(11) * 1000 * (D(46) / 100)
            ' The allowance δa is L in mm times D(46) percent; D(11) = 2 and D(46) = 0.5 give 2000
            ' × 0.005 = 10.000 mm.
            DAT27 = Format(TAWAMI, "#,##0.000")

            ' The first term uses the magnitude of MN column 4 with a 1.0e+03 factor, and the
            ' second uses PR(J8) with a 1.0e-03 factor; both share the denominator stiffness
            ' PR(23) × (PR(J10) / PR(J7)).
            DAT2 = " " & PR(J11) & " × " & DAT24 & " × " & DAT6 & " × " & DAT1 & "^2"
            DAT3 = " 5 × " & PR(J8) & "×" & DAT7 & " × " & DAT1 & "^4"
            DAT4 = " 8 × " & PR(23) & " × ( " & PR(J10) & " ／ " & PR(J7) & " ) "
            DAT8 = " ＋  "
            DAT5 = " 384 × " & PR(23) & " × ( " & PR(J10) & " ／ " & PR(J7) & " ) "
            ' A deflection SL(I, 21) exactly equal to the allowance still passes because the test
            ' is ≤; the deflection shown comes from PR(J9).
            If SL(I, 21) <= TAWAMI Then
                DAT9 = "＝ " & PR(J9) & " mm ≦ δa = " & DAT27 & "mm  ------ OK "
            Else
                DAT9 = "＝ " & PR(J9) & " mm ＞ δa = " & DAT27 & "mm  ------ NG "
            End If

            LINE7 = .MeasureString(DAT2, FONTAP).Width
            LINE8 = .MeasureString(DAT3, FONTAP).Width
            LINE9 = .MeasureString("δH ", FONTAP).Width
            LINE10 = .MeasureString(DAT4, FONTAP).Width
            LINE11 = .MeasureString(" 384 × " & PR(23) & " × ( " & PR(J10) & " ／ " & PR(J7) & " ) ", FONTAP).Width
            LINE14 = .MeasureString(DAT8, FONTAP).Width

            ' As in 2)-3, each substituted rule takes the wider of its numerator and denominator:
            ' LINE12 for the first term and LINE13 for the second.
            If LINE7 > LINE10 Then
                LINE12 = LINE7

            Else
                LINE12 = LINE10

            End If
            If LINE8 > LINE11 Then
                LINE13 = LINE8

            Else
                LINE13 = LINE11

            End If
            Y5 = Y5 + 32
            ' In the symbolic row the first rule is LINE5 wide, the "＋" is centred in the extra
            ' space LINE3 − LINE5, and the second fraction starts at LINE1 + LINE3.
            .DrawString(" βH・ＭC・Ｌ^2", FONTAP, Brushes.Black, TABSET(5) + LINE1 + LINE5 / 2, Y5, stringformat01)
            .DrawString("δH ＝ ", FONTAP, Brushes.Black, TABSET(5), Y5 + 10)
            .DrawLine(Pens.Black, TABSET(5) + LINE1, Y5 + 18, TABSET(5) + LINE1 + LINE5 + 4, Y5 + 18)
            .DrawString(" ８・Ｅ・Ｉ／ＬH", FONTAP, Brushes.Black, TABSET(5) + LINE1 + LINE5 / 2, Y5 + 20, stringformat01)
            .DrawString(" ＋ ", FONTAP, Brushes.Black, TABSET(5) + LINE1 + LINE5 + (LINE3 - LINE5) / 2, Y5 + 10, stringformat01)
            .DrawString(" ５・Ph・Ｌ^4", FONTAP, Brushes.Black, TABSET(5) + LINE1 + LINE3 + LINE6 / 2, Y5, stringformat01)
            .DrawLine(Pens.Black, TABSET(5) + LINE1 + LINE3 + 1, Y5 + 18, TABSET(5) + LINE1 + LINE3 + LINE6 + 4, Y5 + 18)
            .DrawString("384・Ｅ・Ｉ／ＬH", FONTAP, Brushes.Black, TABSET(5) + LINE1 + LINE3 + LINE6 / 2, Y5 + 20, stringformat01)
            Y5 = Y5 + 44
            ' The substituted form spans two rows: the first term follows "＝", and the second sits
            ' on the next row after a "＋" whose measured width LINE14 shifts that fraction right.
            .DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE1 + LINE12 / 2, Y5, stringformat01)
            .DrawString("＝ ", FONTAP, Brushes.Black, TABSET(5) + LINE9, Y5 + 10)
            .DrawLine(Pens.Black, TABSET(5) + LINE1, Y5 + 18, TABSET(5) + LINE1 + LINE12 + 2, Y5 + 18)
            .DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE1 + LINE12 / 2, Y5 + 20, stringformat01)
            Y5 = Y5 + 44
            .DrawString(" ＋ ", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 10, stringformat01)
            .DrawString(DAT3, FONTAP, Brushes.Black, TABSET(5) + LINE1 + LINE14 + LINE13 / 2, Y5, stringformat01)
            .DrawLine(Pens.Black, TABSET(5) + LINE1 + LINE14, Y5 + 18, TABSET(5) + LINE1 + LINE14 + LINE13 + 2, Y5 + 18)
            .DrawString(DAT5, FONTAP, Brushes.Black, TABSET(5) + LINE1 + LINE14 + LINE13 / 2, Y5 + 20, stringformat01)

            ' The deflection verdict goes one row below the second substituted fraction, aligned
            ' with the "＝" at LINE9.
            .DrawString(DAT9, FONTAP, Brushes.Black, TABSET(5) + LINE9, Y5 + 44)
            Y5 = Y5 + 68


            ' The deflection legend uses the same symbol and description columns and 20-unit row
            ' pitch as the earlier legends.
            .DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)
            .DrawString("βH", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringformat02)
            .DrawString("：補強リング曲げモーメント分配率", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)
            .DrawString("ＭC", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringformat02)
            .DrawString("：隅角部曲げモーメント (N・mm/mm)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)
            .DrawString("Ｌ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 40, stringformat02)
            .DrawString("：辺長 (mm)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 40)
            .DrawString("Ph", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 60, stringformat02)
            .DrawString("：土圧強度　(N/mm^2)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 60)
            LINE14 = .MeasureString("Ph ：土圧強度　　N/mm ", FONTAP).Width
            .DrawString("Ｅ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 80, stringformat02)
            .DrawString("：補強リングの弾性係数（N/mm^2）", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 80)
            LINE14 = .MeasureString("：補強リングの弾性係数（N/mm  ） ", FONTAP).Width
            .DrawString("Ｉ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 100, stringformat02)
            .DrawString("：補強リングの断面二次モーメント（mm^4）", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 100)
            LINE14 = .MeasureString("：補強リングの断面二次モーメント（mm  ） ", FONTAP).Width
            .DrawString("ＬH", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 120, stringformat02)
            .DrawString("：補強リング間隔 (m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 120)
        End With
    End Sub


End Class
