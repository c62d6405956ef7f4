' Prints one page of reinforcing-ring checks for the section selected by SECNO. The checks are:
' the allowable compressive stress chosen by the slenderness l/r, the allowable bending stress,
' the combined axial-plus-bending ratio against 1.0, and the deflection against an allowable
' deflection. Almost every printed number is an entry of PR, placed by per-section offsets built
' from I. D, AIZ, MN and SL supply the few values computed or compared here. Each formula is laid
' out by measuring text with MeasureString and placing numerators, bars and denominators from
' those widths, with Y5 as the running vertical position.
Option Strict Off
Option Explicit On

Imports System.Drawing.Printing

Partial Public Class GOPRI
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The PrintDocument raises this once per page; e.HasMorePages is left at its default of False,
    ''' so printing stops after this page.
    ''' </summary>
    Private Sub PrintDocument12_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument12.PrintPage
        ' PNO is advanced before the shared page routines below draw on the same Graphics.
        PNO = PNO + 1
        Call PrintArea(e.Graphics)
        Call DateTime(e.Graphics)
        Call PageNomber(e.Graphics)
        Call PageFootor(e.Graphics)
        With e.Graphics
            '------------------------------------
            TABSET(0) = 100
            TABSET(1) = 116
            TABSET(2) = 132
            TABSET(3) = 148
            TABSET(4) = 164
            TABSET(5) = 188
            I = SECNO - 1
            ' The square root of AIZ(I,7)/AIZ(I,6) is the value printed as r in l/r; for example
            ' 400 and 4 give 10, formatted as "  10.0".
            L11 = Math.Sqrt(AIZ(I, 7) / AIZ(I, 6))
            DAT1 = Format(L11, "  ###,##0.0")
            ' Each section owns entries in PR at a fixed stride: 20 for J7, J10, J11, J12 and J16,
            ' 35 for J8, J14, J15 and J17, and 50 for J13. With I = 1, J8 = 478, so the allowable
            ' stress printed below is PR(479).
            J7 = 244 + I * 20
            J8 = 443 + I * 35
            J9 = 25
            J10 = 870 + I * 20
            J11 = 245 + I * 20
            J12 = 876 + I * 20
            J13 = 1082 + I * 50
            J14 = 445 + I * 35
            J15 = 448 + I * 35
            J16 = 883 + I * 20
            J17 = 473 + I * 35
            Y5 = 100
            ' l is D(3) × 500, half of the D(3) × 1000 printed as L in 2)-4, which matches the
            ' legend's half side length. Example: D(3) = 0.3 and r = 10 give l = 150 and l/r = 15.
            RCX1 = D(3) * 500.0# / L11
            DAT2 = Format(D(3) * 500.0#, "  ###,##0")
            DAT9 = Format(RCX1, "  ###,##0.0")
            DAT11 = "l/r ＝ " + DAT2 + " ／ " + DAT1 + " ＝ " + DAT9
            ' After the l/r line is drawn, Y5 moves down one 24-unit row, so the range label goes
            ' on the next row. The label is pushed right by LINE11, the width of that l/r text,
            ' only when D(15) ≠ 0.
            LINE11 = CInt(.MeasureString(DAT11, FONTAP).Width)

            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)
            Y5 = 68
            .DrawString("  2)　補強リング", FONTAP, Brushes.Black, TABSET(3), Y5 + 32)
            .DrawString("   2)-1　補強リングの許容圧縮応力度", FONTAP, Brushes.Black, TABSET(3), Y5 + 56)

            LINE1 = CInt(.MeasureString("σHNa ", FONTAP).Width)
            LINE2 = CInt(.MeasureString("σHNa ＝ ", FONTAP).Width)
            '
            '  local 座屈 式(2.4.2-1、2)
            '
            .DrawString(DAT11, FONTAP, Brushes.Black, TABSET(5), Y5 + 80)
            Y5 = Y5 + 24
            ' D(15) picks one formula family: base 140 with limits 18 and 92, or base 185 with
            ' limits 16 and 79. Only the text is chosen here; the resulting stress is read
            ' ready-made from PR(J8 + 1). With l/r = 15 and D(15) = 0 the first case applies, and
            ' l/r of exactly 18 lands there too because the test uses <=.
            If D(15) = 0 Then
                If RCX1 <= 18 Then
                    .DrawString(" l/r ≦ 18", FONTAP, Brushes.Black, TABSET(5), Y5 + 80)
                    DAT4 = "σHNa ＝ 140 × ( σHa ／ 140 ) × " + PR(17)
                    DAT5 = "＝ 140 × ( " + PR(26) + " ／ 140 ) × " + PR(17)
                ElseIf RCX1 <= 92 Then
                    .DrawString("  18 ＜ l/r ≦ 92", FONTAP, Brushes.Black, TABSET(5), Y5 + 80)
                    DAT4 = "σHNa ＝ { 140 － 0.82 × ( l/r - 18) } × ( σHa ／ 140 ) × " + PR(17)
                    DAT5 = "＝ { 140 － 0.82 × (" + DAT2 + "／" + DAT1 + " - 18) } × ( " + _
                           PR(26) + "／140) × " + PR(17)
                Else
                    .DrawString(" 92 ＜ l/r ", FONTAP, Brushes.Black, TABSET(5), Y5 + 80)
                    DAT4 = "σHNa ＝ { 1200000 ／ [ 6700 ＋ (l/r)^2 ] } × ( σHa ／ 140 ) × " + PR(17)
                    DAT5 = "＝ { 1200000 ／ [ 6700 ＋ (" + DAT2 + "／" + DAT1 + " )^2 ] } × (" + _
                           PR(26) + "／140) × " + PR(17)
                    LINE3 = CInt(.MeasureString("σHNa ＝ { 1200000 ／ [ 6700 ＋ (l/r)", FONTAP).Width)
                    LINE4 = CInt(.MeasureString("＝ { 1200000 ／ [ 6700 ＋ ( " + DAT2 + " ／　" + DAT1 + " ) ", FONTAP).Width)
                End If
            Else
                If RCX1 <= 16 Then
                    .DrawString(" l/r ≦ 16", FONTAP, Brushes.Black, TABSET(5) + LINE11, Y5 + 80)
                    DAT4 = "σHNa ＝ 185 × ( σHa ／ 185 ) × " + PR(17)
                    DAT5 = "＝ 185 × ( " + PR(26) + " ／ 185) × " + PR(17)
                ElseIf RCX1 <= 79 Then
                    .DrawString("  16 ＜ l/r ≦ 79", FONTAP, Brushes.Black, TABSET(5) + LINE11, Y5 + 80)
                    DAT4 = "σHNa ＝ { 185 － 1.2 × ( l/r － 16) } × ( σHa ／ 185 ) × " + PR(17)
                    DAT5 = "＝ { 185 － 1.2 × (" + DAT2 + "／" + DAT1 + " - 16) } × (" + _
                           PR(26) + "／185) × " + PR(17)
                Else
                    .DrawString(" 79 ＜ l/r ", FONTAP, Brushes.Black, TABSET(5) + LINE11, Y5 + 80)
                    DAT4 = "σHNa ＝ { 1200000 ／ [ 5000 ＋ (l/r)^2 ] } × ( σHa ／ 185 ) × " + PR(17)
                    DAT5 = "＝ { 1200000 ／ [ 5000 ＋ (" + DAT2 + "／" + DAT1 + ")^2 ] } × (" + _
                           PR(26) + "／185 )× " + PR(17)
                    LINE3 = CInt(.MeasureString("σHNa ＝ { 1200000 ／ [ 5000 ＋ (l/r)", FONTAP).Width)
                    LINE4 = CInt(.MeasureString("＝ { 1200000 ／ [ 5000 ＋ ( " + DAT2 + " ／　" + DAT1 + " ) ", FONTAP).Width)
                End If
            End If
            Y5 = Y5 + 24
            .DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5), Y5 + 80)
            ' DAT5 is indented by LINE1, the width of "σHNa ", so its leading "＝" sits under the
            ' equals sign of the symbolic line above. PR(26) is substituted where σHa appears.
            .DrawString(DAT5, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 104)

            LINE5 = CInt(.MeasureString("＝ " + PR(J8 + 1) + " N/mm", FONTAP).Width)
            .DrawString("＝ " + PR(J8 + 1) + " N/mm^2", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 128)
            ' Y5 was 116 here, so the three formula rows sat at 196, 220 and 244; adding 150 puts
            ' the legend at 266, just below them.
            Y5 = Y5 + 150
            .DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)
            .DrawString("l", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringFormat02)
            .DrawString("：座屈長（両端固定として、辺の長さの1/2とする）(mm)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)
            .DrawString("ｒ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringFormat02)
            .DrawString("：補強リングの断面二次半径(mm)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)

            Y5 = Y5 + 44
            .DrawString(" 2)-2　補強リングの許容曲げ応力度", FONTAP, Brushes.Black, TABSET(4), Y5)
            ' The allowable bending stress is printed only as σHa × PR(17) with PR(26)
            ' substituted; its value is PR(J17 + 1) from the stride-35 block.
            DAT6 = "σHMa ＝ σHa × " + PR(17)
            DAT7 = "＝ " + PR(26) + " × " + PR(17)
            .DrawString(DAT6, FONTAP, Brushes.Black, TABSET(5), Y5 + 24)
            .DrawString(DAT7, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 48)
            LINE6 = CInt(.MeasureString("＝ " + PR(J17 + 1) + " N/mm", FONTAP).Width)
            .DrawString("＝ " + PR(J17 + 1) + " N/mm^2", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 72)

            Y5 = Y5 + 104
            .DrawString("   2)-3　応力度", FONTAP, Brushes.Black, TABSET(3), Y5)
            DAT8 = "ＮB-C "
            DAT9 = "ＭB "
            '　ＮB-C : C点の切り取られた部材IBC1の軸力（N/mm/m）コノトキ終局断面力を荷重係数でカケテ用
            '　ＭB : 切り取られた部材IBC1のB点断面力（モーメント）（N-mm/m）
            DAT20 = Format(MN(I, 2) * 1000.0#, "0.000000e+00")
            DAT21 = Format(Math.Abs(MN(I, 3)) * 1000.0# * 1000.0#, "0.000000e+00")
            DAT22 = Format(Math.Abs(MN(I, 4)) * 1000# * 1000.0#, "0.000000e+00")
            ' Only the absolute values survive into the printout: DAT23 (MN(I,3)) feeds the 2)-3
            ' numerator and DAT24 (MN(I,4)) feeds 2)-4, each with three decimals.
            DAT23 = Format(Math.Abs(MN(I, 3)), "###,##0.000")
            DAT24 = Format(Math.Abs(MN(I, 4)), "###,##0.000")
            '   αH・ＮB-C ＋ βH・ＭB
            'σHNa = ---------------- ≦ 1.0
            '    　 ＡH ・σHa    ＺH ・σHMa
            LINE1 = CInt(.MeasureString(" ＡH・σHNa  ", FONTAP).Width)
            LINE2 = CInt(.MeasureString(" ＺH・σHMa  ", FONTAP).Width)
            LINE3 = CInt(.MeasureString(" αH・ＮB-C ", FONTAP).Width)
            LINE4 = CInt(.MeasureString(" αH・ＮB-C　＋　", FONTAP).Width)
            ' The "0.0e+00" format prints 1000 as "1.0e+03" and 1000000 as "1.0e+06", the unit
            ' factors shown beside the axial force and moment.
            DAT6 = Format(1000, "0.0e+00")
            DAT7 = Format(1000000, "0.0e+00")
            ' DAT1 and DAT2 are the numerators and DAT3 and DAT4 the denominators of the two-term
            ' ratio. J12 + 10 and J12 + 12 reach into the stride-20 block and J13 into the
            ' stride-50 block.
            DAT1 = "   " + PR(J16) + " × " + PR(J13) + " × " + DAT6
            DAT2 = "   " + PR(J16 + 2) + " × " + DAT23 + " × " + DAT7
            DAT3 = "   " + PR(J12 + 10) + " × " + PR(J8 + 1)
            DAT4 = "   " + PR(J12 + 12) + " × " + PR(J17 + 1)

            LINE5 = CInt(.MeasureString(DAT1, FONTAP).Width)
            LINE6 = CInt(.MeasureString(DAT2, FONTAP).Width)
            LINE10 = CInt(.MeasureString(DAT3, FONTAP).Width)
            LINE11 = CInt(.MeasureString(DAT4, FONTAP).Width)
            ' Each bar is as wide as the wider of its numerator and denominator, so neither
            ' overhangs it. LINE12 starts the second fraction 22 units past the first, leaving
            ' room for the "＋" drawn at LINE5 + 10.
            If LINE5 < LINE10 Then LINE5 = LINE10
            If LINE6 < LINE11 Then LINE6 = LINE11
            LINE12 = LINE5 + 22
            ' The OK/NG verdict comes from SL(I,10), while the printed ratio is the PR(J15 + 2)
            ' entry. A magnitude of exactly 1.0 takes the OK branch and is printed with "<".
            If Math.Abs(SL(I, 10)) > 1# Then
                DAT5 = "＝ " + PR(J15 + 2) + " >  1.0    ------ NG "
            Else
                DAT5 = "＝ " + PR(J15 + 2) + " <  1.0    ------ OK "
            End If
            LINE7 = CInt(LINE5 + .MeasureString(" ＋ ", FONTAP).Width)
            LINE8 = CInt(.MeasureString("＝ " + PR(J15) + " N/mm ", FONTAP).Width)
            LINE9 = CInt(.MeasureString("＝ " + PR(J15) + " N/mm    >  σLa ＝ " + PR(J9) + " N/mm ", FONTAP).Width)

            Y5 = Y5 + 32
            ' In the symbolic row each term is placed at the midpoint of its bar, which is drawn
            ' at Y5 + 18 with the denominator at Y5 + 20. The second fraction starts at LINE4, the
            ' width of "αH・ＮB-C＋", so it follows the plus sign.
            .DrawString(" αH・" + DAT8, FONTAP, Brushes.Black, TABSET(5) + LINE3 / 2.0#, Y5, stringFormat01)
            .DrawLine(Pens.Black, TABSET(5) - 1, Y5 + 18, TABSET(5) + LINE3 + 2, Y5 + 18)
            .DrawString(" ＡH・σHNa  ", FONTAP, Brushes.Black, TABSET(5) + LINE3 / 2.0#, Y5 + 20, stringFormat01)
            .DrawString(" βH・" + DAT9, FONTAP, Brushes.Black, TABSET(5) + LINE4 + LINE3 / 2.0#, Y5, stringFormat01)
            .DrawString(" ＋ ", FONTAP, Brushes.Black, TABSET(5) + LINE3 + 12, Y5 + 10, stringFormat01)
            .DrawLine(Pens.Black, TABSET(5) + LINE4 - 1, Y5 + 18, TABSET(5) + LINE4 + LINE3 + 2, Y5 + 18)
            .DrawString(" ＺH・σHMa  ", FONTAP, Brushes.Black, TABSET(5) + LINE4 + LINE3 / 2.0#, Y5 + 20, stringFormat01)

            Y5 = Y5 + 44
            .DrawString(DAT1, FONTAP, Brushes.Black, TABSET(5) + LINE5 / 2.0#, Y5, stringFormat01)
            .DrawLine(Pens.Black, TABSET(5) - 1, Y5 + 18, TABSET(5) + LINE5 + 2, Y5 + 18)
            .DrawString(DAT3, FONTAP, Brushes.Black, TABSET(5) + LINE5 / 2.0#, Y5 + 20, stringFormat01)
            .DrawString(" ＋ ", FONTAP, Brushes.Black, TABSET(5) + LINE5 + 10, Y5 + 10, stringFormat01)
            .DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE12 + LINE6 / 2.0#, Y5, stringFormat01)
            .DrawLine(Pens.Black, TABSET(5) + LINE12, Y5 + 18, TABSET(5) + LINE12 + LINE6 + 2, Y5 + 18)
            .DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE12 + LINE6 / 2.0#, Y5 + 20, stringFormat01)

            Y5 = Y5 + 44
            ' The result is placed past the first bar, at LINE5 + LINE6/2, rather than at the
            ' formula origin.
            .DrawString(DAT5, FONTAP, Brushes.Black, TABSET(5) + LINE5 + LINE6 / 2.0#, Y5)
            Y5 = Y5 + 24
            .DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)
            .DrawString("αH", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringFormat02)
            .DrawString("：補強リング軸力分配率", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)
            .DrawString("βH", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringFormat02)
            .DrawString("：補強リング曲げモーメント分配率", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)
            ' DAT8 and DAT9 still hold "ＮB-C " and "ＭB " here, so the legend symbols match the
            ' formula; both are reassigned for 2)-4 after this.
            .DrawString(DAT8, FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 40, stringFormat02)
            .DrawString("：軸力 (N/m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 40)
            .DrawString(DAT9, FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 60, stringFormat02)
            .DrawString("：曲げモーメント (N・mm/m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 60)
            .DrawString("ＡH", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 80, stringFormat02)
            .DrawString("：補強リング断面積 (mm^2/m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 80)
            LINE8 = CInt(.MeasureString("：ﾗｲﾅｰﾌﾟﾚｰﾄ断面積 (mm  )", FONTAP).Width)
            .DrawString("ＺH", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 100, stringFormat02)
            .DrawString("：補強リング断面係数 (mm^3/m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 100)
            LINE8 = CInt(.MeasureString("：補強リング断面係数 (mm  )", FONTAP).Width)

            Y5 = Y5 + 130
            '------------------------------------
            TABSET(0) = 100
            TABSET(1) = 116
            TABSET(2) = 132
            TABSET(3) = 148
            TABSET(4) = 164
            TABSET(5) = 188
            J6 = 6
            J7 = 244 + I * 20
            J8 = 440 + I * 35
            J9 = 472 + I * 35
            J10 = 877 + I * 20
            J11 = 885 + I * 20
            J12 = 1084 + I * 50
            ' L is printed as D(3) × 1000 with no decimals; for example D(3) = 2 gives "2,000".
            DAT1 = Format(D(3) * 1000.0#, "###,##0")

            .DrawString("   2)-4　補強リングのタワミの照査", FONTAP, Brushes.Black, TABSET(3), Y5)
            '                 βH・ＭC・Ｌ^2          5・Ph・Ｌ^4
            '  δH ＝ --------------------------  ＋  ------------- 
            '          8・Ｅ・Ｉ／ＬH　                384・Ｅ・Ｉ / LH

            LINE1 = CInt(.MeasureString("δH ＝ ", FONTAP).Width)
            LINE2 = CInt(.MeasureString(" βH・ＭC・Ｌ ", FONTAP).Width)
            LINE3 = CInt(.MeasureString(" ８・Ｅ・Ｉ／ＬH  ＋ ", FONTAP).Width)
            LINE4 = CInt(.MeasureString(" ５・Ph・Ｌ4  ", FONTAP).Width)
            LINE5 = CInt(.MeasureString(" ８・Ｅ・Ｉ／ＬH ", FONTAP).Width)
            LINE6 = CInt(.MeasureString(" 384・Ｅ・Ｉ／ＬH ", FONTAP).Width)
            DAT6 = Format(1000, "0.0e+00")
            ' The same format prints 0.001 as "1.0e-03", the factor shown beside Ph in the second
            ' term.
            DAT7 = Format(0.001, "0.0e+00")
            DAT20 = Format(MN(I, 2) * 1000.0#, "0.000000e+00")
            DAT21 = Format(Math.Abs(MN(I, 3)) * 1000.0# * 1000.0#, "0.000000e+00")
            DAT22 = Format(Math.Abs(MN(I, 4)) * 1000.0# * 1000.0#, "0.000000e+00")
            DAT23 = Format(Math.Abs(MN(I, 3)), "###,##0.000")
            DAT24 = Format(Math.Abs(MN(I, 4)), "###,##0.000")
            ' The allowable deflection is D(46) percent of L. Example: D(3) = 2 and D(46) = 0.5
            ' give 2000 × 0.005 = 10, printed as "10.000".
            TAWAMI = D(3) * 1000.0# * (D(46) / 100.0#)
            DAT27 = Format(TAWAMI, "#,##0.000")
            ' Matching the symbolic form, PR(J11) stands for βH, DAT24 for MC and PR(J8) for Ph.
            ' Both denominators use PR(23) for E and PR(J10)/PR(J7) for I/LH.
            DAT2 = " " + PR(J11) + " × " + DAT24 + " × " + DAT6 + " × " + DAT1 + "^2"
            DAT3 = " 5 × " + PR(J8) + "×" + DAT7 + " × " + DAT1 + "^4"
            DAT4 = " 8 × " + PR(23) + " × ( " + PR(J10) + " ／ " + PR(J7) + " ) "
            DAT8 = " ＋  "
            DAT5 = " 384 × " + PR(23) + " × ( " + PR(J10) + " ／ " + PR(J7) + " ) "
            ' The verdict compares SL(I,32) with TAWAMI, while the printed δH is PR(J9). Equality
            ' gives OK, consistent with the "≦" text.
            If SL(I, 32) <= TAWAMI Then
                DAT9 = "＝ " + PR(J9) + " mm ≦ δa = " + DAT27 + "mm  ------ OK "
            Else
                DAT9 = "＝ " + PR(J9) + " mm ＞ δa = " + DAT27 + "mm  ------ NG "
            End If

            LINE7 = CInt(.MeasureString(DAT2, FONTAP).Width)
            LINE8 = CInt(.MeasureString(DAT3, FONTAP).Width)
            LINE9 = CInt(.MeasureString("δH ", FONTAP).Width)
            LINE10 = CInt(.MeasureString(DAT4, FONTAP).Width)
            LINE11 = CInt(.MeasureString(" 384 × " + PR(23) + " × ( " + PR(J10) + " ／ " + PR(J7) + " ) ", FONTAP).Width)
            LINE14 = CInt(.MeasureString(DAT8, FONTAP).Width)
            ' LINE12 and LINE13 are the bar widths of the two substituted fractions, each the
            ' wider of its numerator and denominator.
            If LINE7 > LINE10 Then LINE12 = LINE7 Else LINE12 = LINE10
            If LINE8 > LINE11 Then LINE13 = LINE8 Else LINE13 = LINE11

            Y5 = Y5 + 32
            .DrawString(" βH・ＭC・Ｌ^2", FONTAP, Brushes.Black, TABSET(5) + LINE1 + LINE5 / 2.0#, Y5, stringFormat01)
            .DrawString("δH ＝ ", FONTAP, Brushes.Black, TABSET(5), Y5 + 10)
            .DrawLine(Pens.Black, TABSET(5) + LINE1, Y5 + 18, TABSET(5) + LINE1 + LINE5 + 4, Y5 + 18)
            .DrawString(" ８・Ｅ・Ｉ／ＬH", FONTAP, Brushes.Black, TABSET(5) + LINE1 + LINE5 / 2.0#, Y5 + 20, stringFormat01)
            ' The "＋" sits in the middle of the gap LINE3 − LINE5, the part of the measured "
            ' ８・Ｅ・Ｉ／ＬH  ＋ " beyond the first denominator. The second fraction then starts at LINE1
            ' + LINE3.
            .DrawString(" ＋ ", FONTAP, Brushes.Black, TABSET(5) + LINE1 + LINE5 + (LINE3 - LINE5) / 2.0#, Y5 + 10, stringFormat01)
            .DrawString(" ５・Ph・Ｌ^4", FONTAP, Brushes.Black, TABSET(5) + LINE1 + LINE3 + LINE6 / 2.0#, Y5, stringFormat01)
            .DrawLine(Pens.Black, TABSET(5) + LINE1 + LINE3 + 1, Y5 + 18, TABSET(5) + LINE1 + LINE3 + LINE6 + 4, Y5 + 18)
            .DrawString("384・Ｅ・Ｉ／ＬH", FONTAP, Brushes.Black, TABSET(5) + LINE1 + LINE3 + LINE6 / 2.0#, Y5 + 20, stringFormat01)

            Y5 = Y5 + 44
            ' The substituted form takes two rows: the first fraction sits after "＝", placed at
            ' LINE9 (the width of "δH "). The second fraction goes on the next row after a "＋",
            ' shifted by LINE14, the width of DAT8.
            .DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE1 + LINE12 / 2.0#, Y5, stringFormat01)
            .DrawString("＝ ", FONTAP, Brushes.Black, TABSET(5) + LINE9, Y5 + 10)
            .DrawLine(Pens.Black, TABSET(5) + LINE1, Y5 + 18, TABSET(5) + LINE1 + LINE12 + 2, Y5 + 18)
            .DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE1 + LINE12 / 2.0#, Y5 + 20, stringFormat01)

            Y5 = Y5 + 44
            .DrawString(" ＋ ", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 10, stringFormat01)
            .DrawString(DAT3, FONTAP, Brushes.Black, TABSET(5) + LINE1 + LINE14 + LINE13 / 2.0#, Y5, stringFormat01)
            .DrawLine(Pens.Black, TABSET(5) + LINE1 + LINE14, Y5 + 18, TABSET(5) + LINE1 + LINE14 + LINE13 + 2, Y5 + 18)
            .DrawString(DAT5, FONTAP, Brushes.Black, TABSET(5) + LINE1 + LINE14 + LINE13 / 2.0#, Y5 + 20, stringFormat01)
            ' The value and verdict go one row below the second fraction, aligned with the "＝" at
            ' LINE9.
            .DrawString(DAT9, FONTAP, Brushes.Black, TABSET(5) + LINE9, Y5 + 44)

            Y5 = Y5 + 68
            .DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)
            .DrawString("βH", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringFormat02)
            .DrawString("：補強リング曲げモーメント分配率", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)
            .DrawString("ＭC", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringFormat02)
            .DrawString("：隅角部曲げモーメント (N・mm/mm)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)
            .DrawString("Ｌ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 40, stringFormat02)
            .DrawString("：辺長 (m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 40)
            .DrawString("Ph", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 60, stringFormat02)
            .DrawString("：土圧強度　(N/mm^2)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 60)
            ' Y5 is not advanced after the legend, so anything drawn later on this page would
            ' start from this block's top.
            LINE14 = CInt(.MeasureString("Ph ：土圧強度　　N/mm ", FONTAP).Width)
            .DrawString("Ｅ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 80, stringFormat02)
            .DrawString("：補強リングの弾性係数（N/mm^2）", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 80)
            LINE14 = CInt(.MeasureString("：補強リングの弾性係数（N/mm  ） ", FONTAP).Width)
            .DrawString("Ｉ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 100, stringFormat02)
            .DrawString("：補強リングの断面二次モーメント（mm^4）", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 100)
            LINE14 = CInt(.MeasureString("：補強リングの断面二次モーメント（mm  ） ", FONTAP).Width)
            .DrawString("ＬH", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 120, stringFormat02)
            .DrawString("：補強リング間隔 (m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 120)
        End With
    End Sub

End Class
