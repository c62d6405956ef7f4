' Prints one page of a calculation report for the short-side stress check of a liner plate, for
' the section selected by SECNO, onto the Graphics of a PrintDocument page event. The handler
' advances the shared page counter and passes the page frame to PrintArea, DateTime, PageNomber
' and PageFootor. It then lays out the text with a running vertical cursor Y5 and the column
' positions in TABSET. Most printed numbers are taken from the array PR at indices offset per
' section, and only r, l/r and a few moment strings are computed here. H(I,2) chooses the heading
' and whether distribution ratios appear in the combined-stress check, and the slenderness ratio
' chooses one of three allowable compressive-stress formulas.
Option Explicit On
Imports System.Drawing.Printing
Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once per printed page and draws a single section. Everything it reads is class-level
    ''' state that must already be filled before printing starts: SECNO, PR, AIZ, H, D, MN, SL,
    ''' BPNON, FONTAP, stringFormat01 and stringFormat02.
    ''' </summary>
    Private Sub PrintDocument11_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument11.PrintPage

        ' PNO carries over between calls, so it keeps counting across pages. It is incremented
        ' before the frame helpers run, so any of them that reads PNO sees this page's number.
        PNO = PNO + 1
        PrintArea(e.Graphics)
        DateTime(e.Graphics)
        PageNomber(e.Graphics)
        PageFootor(e.Graphics)

        With e.Graphics

            ' Column x positions in page units. Section captions start at TABSET(3), and every
            ' formula and legend below is positioned from TABSET(5).
            TABSET(0) = 100
            TABSET(1) = 116        '項目
            TABSET(2) = 132        '項目
            TABSET(3) = 148        '値
            TABSET(4) = 164
            TABSET(5) = 188

            I = SECNO - 1
            DAT1 = Format(SECNO, " 0")

            ' BPNON is drawn at the fixed point (20, 1100), independent of the Y5 cursor.
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)
            Y5 = 100         '4. 応力度の算定
            ' L11 is the value printed as r: the square root of AIZ(I,1) divided by AIZ(I,0). For
            ' example, 4000 over 40 gives r = 10.0, which DAT1 then holds as " 10.0" for the l/r
            ' line.
            L11 = Math.Sqrt(AIZ(I, 1) / AIZ(I, 0))
            DAT1 = Format(L11, " #,##0.0")
            ' PR indices for this section: each series starts at a fixed base and moves by a
            ' per-section stride of 20, 35 or 50. For I = 1 this gives J8 = 478, J10 = 890, J13 =
            ' 1132, J14 = 480, J16 = 902 and J17 = 508, while J9 is 25 for every section.
            J7 = 244 + I * 20
            J8 = 443 + I * 35
            J9 = 25
            J10 = 870 + I * 20
            J11 = 245 + I * 20
            J12 = 876 + I * 20
            J13 = 1082 + I * 50
            J14 = 445 + I * 35
            J15 = 448 + I * 35
            J16 = 882 + I * 20
            J17 = 473 + I * 35

            ' When H(I,2) is 0, the chapter heading and the (1) caption are printed and the page
            ' moves down 32 units. Any other value prints only the (2) caption at the starting Y5,
            ' so everything below sits 32 units higher.
            If H(I, 2) = 0 Then
                .DrawString("4. 応力度の算定", FONTAP, Brushes.Black, CSng(TABSET(2)), CSng(Y5))
                Y5 = Y5 + 32        '         4. 応力度の算定
                .DrawString("(1)　短辺側応力度", FONTAP, Brushes.Black, CSng(TABSET(3)), CSng(Y5))
            Else
                .DrawString("(2)　短辺側応力度", FONTAP, Brushes.Black, CSng(TABSET(3)), CSng(Y5))
            End If

            ' l is D(3) × 500, that is half of D(3) scaled by 1000, which matches the printed
            ' legend "half the side length, in mm". Example: D(3) = 3 gives l = 1500; with r = 15,
            ' RCX1 = 100, which selects the third formula below.
            RCX1 = D(3) * 500.0 / L11
            DAT2 = Format(D(3) * 500.0, "  ###,##0")
            DAT9 = Format(RCX1, "  ###,##0.0")      'l/r を計算
            RCX2 = D(11) * 500.0 / L11
            DAT3 = Format(D(11) * 500.0, "  ###,##0")
            DAT11 = "l/r ＝ " + DAT2 + " ／ " + DAT1 + " ＝ " + DAT9
            LINE11 = CInt(.MeasureString(DAT11, FONTAP).Width)

            .DrawString("  1)　ライナープレート", FONTAP, Brushes.Black, CSng(TABSET(3)), CSng(Y5 + 32))
            .DrawString("   1)-1　ライナープレートの許容圧縮応力度", FONTAP, Brushes.Black, CSng(TABSET(3)), CSng(Y5 + 56))
            ' LINE1 is the width of "σLNa " and indents the continuation lines, so their leading ＝
            ' lines up under the ＝ of the formula line.
            LINE1 = CInt(.MeasureString("σLNa ", FONTAP).Width)
            LINE2 = CInt(.MeasureString("σLNa ＝ ", FONTAP).Width)
            .DrawString(DAT11, FONTAP, Brushes.Black, CSng(TABSET(5)), CSng(Y5 + 80))

            Y5 = Y5 + 24        '+1:　細長比

            ' The branch is chosen by RCX1 with inclusive upper bounds: exactly 18 takes the
            ' constant form and exactly 92 the linear form. Every form prints σLa from PR(25) and
            ' the factor PR(17). The resulting allowable stress is not calculated here; it is read
            ' from PR(J8).
            If RCX1 <= 18.0 Then
                .DrawString(" l/r ≦ 18", FONTAP, Brushes.Black, CSng(TABSET(5)), CSng(Y5 + 80))
                DAT4 = "σLNa ＝ 140 × ( σLa ／ 140 ) × " + PR(17)
                DAT5 = "＝ 140 × ( " + PR(25) + " ／ 140 ) × " + PR(17)
            ElseIf RCX1 <= 92.0 Then
                .DrawString("  18 ＜ l/r ≦ 92", FONTAP, Brushes.Black, CSng(TABSET(5)), CSng(Y5 + 80))
                DAT4 = "σLNa ＝ { 140 － 0.82 × ( l/r － 18 ) } × ( σLa ／ 140 ) × " + PR(17)
                DAT5 = "＝ { 140 － 0.82 × (" + DAT2 + "／" + DAT1 + " - 18)} × ( " + PR(25) + "／140) × " + PR(17)
            Else
                .DrawString(" 92 ＜ l/r ", FONTAP, Brushes.Black, CSng(TABSET(5)), CSng(Y5 + 80))
                DAT4 = "σLNa ＝ { 1200000 ／ [ 6700 ＋ (l/r)^2 ] } × ( σLa ／ 140 ) × " + PR(17)
                DAT5 = "＝ { 1200000 ／ [ 6700 ＋ (" + DAT2 + "／" + DAT1 + ")^2 ] } × ( " + PR(25) + "／140) × " + PR(17)
                LINE3 = CInt(.MeasureString("σLNa ＝ { 1200000 ／ [ 6700 ＋ (l/r)", FONTAP).Width)
                LINE4 = CInt(.MeasureString("＝ { 1200000 ／ [ 6700 ＋ ( " + DAT2 + " ／　" + DAT1 + " ) ", FONTAP).Width)
            End If

            Y5 = Y5 + 24
            .DrawString(DAT4, FONTAP, Brushes.Black, CSng(TABSET(5)), CSng(Y5 + 80))
            .DrawString(DAT5, FONTAP, Brushes.Black, CSng(TABSET(5) + LINE1), CSng(Y5 + 80 + 24))
            LINE5 = CInt(.MeasureString("＝ " + PR(J8) + " N/mm", FONTAP).Width)
            .DrawString("＝ " + PR(J8) + " N/mm^2", FONTAP, Brushes.Black, CSng(TABSET(5) + LINE1), CSng(Y5 + 80 + 24 * 2))

            ' The three formula lines sit at +80, +104 and +128 from the previous Y5. Adding 152
            ' (128 + 24) starts the legend one 24-unit row below the result line.
            Y5 = Y5 + 152       '+1:　細長比
            ' Each legend symbol is drawn at TABSET(5)+55 using stringFormat02, and its
            ' description at TABSET(5)+58. The 1)-3 legends repeat this layout with rows 20 units
            ' apart.
            .DrawString("ここに、", FONTAP, Brushes.Black, CSng(TABSET(5) - 16), CSng(Y5))
            .DrawString("l", FONTAP, Brushes.Black, CSng(TABSET(5) + 55), CSng(Y5), stringFormat02)
            .DrawString("：座屈長（両端固定として、辺の長さの1/2とする）(mm)", FONTAP, Brushes.Black, CSng(TABSET(5) + 58), CSng(Y5))
            .DrawString("ｒ", FONTAP, Brushes.Black, CSng(TABSET(5) + 55), CSng(Y5 + 20), stringFormat02)
            .DrawString("：ﾗｲﾅｰﾌﾟﾚｰﾄの断面二次半径(mm)", FONTAP, Brushes.Black, CSng(TABSET(5) + 58), CSng(Y5 + 20))

            Y5 = Y5 + 44        '+2　細長比
            ' The allowable bending stress is σLa times the same factor PR(17), and its result is
            ' read from PR(J17). The following advance of 100 clears the three lines drawn at +24,
            ' +48 and +72.
            .DrawString("   1)-2　ライナープレートの許容曲げ応力度", FONTAP, Brushes.Black, CSng(TABSET(3)), CSng(Y5))
            DAT6 = "σLMa ＝ σLa × " + PR(17)
            DAT7 = "＝ " + PR(25) + " × " + PR(17)
            .DrawString(DAT6, FONTAP, Brushes.Black, CSng(TABSET(5)), CSng(Y5 + 24))
            .DrawString(DAT7, FONTAP, Brushes.Black, CSng(TABSET(5) + LINE1), CSng(Y5 + 24 * 2))
            LINE6 = CInt(.MeasureString("＝ " + PR(J17) + " N/mm", FONTAP).Width)
            .DrawString("＝ " + PR(J17) + " N/mm^2", FONTAP, Brushes.Black, CSng(TABSET(5) + LINE1), CSng(Y5 + 24 * 3))

            Y5 = Y5 + 100       '+3　応力度
            ' Only H(I,2) = 1 prints the distribution ratios αL and βL and multiplies the
            ' numerators by PR(J16) and PR(J16+2). Every other value takes the Else branch, which
            ' draws the same check without them and with a legend two rows shorter.
            If H(I, 2) = 1 Then
                .DrawString("   1)-3　応力度", FONTAP, Brushes.Black, CSng(TABSET(3)), CSng(Y5))
                DAT8 = " ＮB-C "
                DAT9 = " ＭB "
                DAT20 = Format(MN(I, 2) * 1000.0, "0.000000e+00")
                DAT21 = Format(Math.Abs(MN(I, 3)) * 1000 * 1000, "0.000000e+00")
                DAT22 = Format(Math.Abs(MN(I, 4)) * 1000 * 1000, "0.000000e+00")
                DAT23 = Format(Math.Abs(MN(I, 3)), "###,##0.000")
                DAT24 = Format(Math.Abs(MN(I, 4)), "###,##0.000")

                LINE1 = CInt(.MeasureString(" ＡL・σLNa  ", FONTAP).Width)
                LINE2 = CInt(.MeasureString(" ＺL・σLMa  ", FONTAP).Width)
                ' LINE3, the width of the αL numerator label, sets the width of both fraction bars
                ' in the symbolic row. LINE4 also includes the ＋, so the second fraction starts
                ' after it.
                LINE3 = CInt(.MeasureString(" αL・ＮB-C ", FONTAP).Width)
                LINE4 = CInt(.MeasureString(" αL・ＮB-C　＋　", FONTAP).Width)

                ' DAT6 and DAT7 format 1000 and 1000000 as "1.0e+03" and "1.0e+06". These show the
                ' unit scaling applied to the force PR(J13) and to |MN(I,3)| in the numeric
                ' numerators.
                DAT6 = Format(1000, "0.0e+00")
                DAT7 = Format(1000000, "0.0e+00")
                DAT1 = "   " + PR(J16) + " × " + PR(J13) + " × " + DAT6
                DAT2 = "   " + PR(J16 + 2) + " × " + DAT23 + " × " + DAT7
                DAT3 = "   " + PR(J10) + " × " + PR(J8)
                DAT4 = "   " + PR(J10 + 2) + " × " + PR(J17)
                LINE5 = CInt(.MeasureString(DAT1, FONTAP).Width)
                LINE6 = CInt(.MeasureString(DAT2, FONTAP).Width)
                LINE10 = CInt(.MeasureString(DAT3, FONTAP).Width)
                LINE11 = CInt(.MeasureString(DAT4, FONTAP).Width)
                ' A fraction bar has to cover both its numerator and its denominator, so LINE5 and
                ' LINE6 take the wider of the two. LINE12 leaves a 22-unit gap after the first
                ' fraction for the ＋, which is drawn at LINE5+10.
                If LINE5 < LINE10 Then
                    LINE5 = LINE10
                End If
                If LINE6 < LINE11 Then
                    LINE6 = LINE11
                End If
                LINE12 = LINE5 + 22
                ' The OK/NG verdict depends only on |SL(I,7)|, while the printed ratio comes from
                ' PR(J14+2). A value of exactly 1.0 prints "< 1.0" and "OK".
                If Math.Abs(SL(I, 7)) > 1.0 Then
                    DAT5 = "＝ " + PR(J14 + 2) + " >  1.0    ------ NG "
                Else
                    DAT5 = "＝ " + PR(J14 + 2) + " <  1.0    ------ OK "
                End If

                LINE7 = LINE5 + .MeasureString(" ＋ ", FONTAP).Width
                LINE8 = CInt(.MeasureString("＝ " + PR(J14) + " N/mm ", FONTAP).Width)
                LINE9 = CInt(.MeasureString("＝ " + PR(J14) + " N/mm    >  σLa ＝ " + PR(J9) + " N/mm ", FONTAP).Width)
                Y5 = Y5 + 32
                ' Numerators and denominators are drawn at the bar's left edge plus half its
                ' width, using stringFormat01. Each bar is 18 units below its numerator and the
                ' denominator 20 units below, with the ＋ placed 10 units down between the two
                ' rows.
                .DrawString(" αL・" + DAT8, FONTAP, Brushes.Black, CSng(TABSET(5) + LINE3 / 2.0), CSng(Y5), stringFormat01)
                '' --- ラインを入れる
                .DrawLine(Pens.Black, TABSET(5) - 1, Y5 + 18, TABSET(5) + LINE3 + 2, Y5 + 18)
                .DrawString(" ＡL・σLNa  ", FONTAP, Brushes.Black, CSng(TABSET(5) + LINE3 / 2.0), CSng(Y5 + 20), stringFormat01)
                .DrawString(" βL・" + DAT9, FONTAP, Brushes.Black, CSng(TABSET(5) + LINE4 + LINE3 / 2.0), CSng(Y5), stringFormat01)
                .DrawString(" ＋ ", FONTAP, Brushes.Black, CSng(TABSET(5) + LINE3 + 12), CSng(Y5 + 10), stringFormat01)
                .DrawLine(Pens.Black, TABSET(5) + LINE4 - 1, Y5 + 18, TABSET(5) + LINE4 + LINE3 + 2, Y5 + 18)
                .DrawString(" ＺL・σLMa  ", FONTAP, Brushes.Black, CSng(TABSET(5) + LINE4 + LINE3 / 2.0), CSng(Y5 + 20), stringFormat01)

                ' The numeric row comes 44 units (32 + 12) under the symbolic row and uses the
                ' same layout, sized by LINE5 and LINE6 instead of LINE3.
                Y5 = Y5 + 32 + 12
                .DrawString(DAT1, FONTAP, Brushes.Black, CSng(TABSET(5) + LINE5 / 2.0), CSng(Y5), stringFormat01)
                '' --- ラインを入れる
                .DrawLine(Pens.Black, TABSET(5) - 1, Y5 + 18, TABSET(5) + LINE5 + 2, Y5 + 18)
                .DrawString(DAT3, FONTAP, Brushes.Black, CSng(TABSET(5) + LINE5 / 2.0), CSng(Y5 + 20), stringFormat01)
                .DrawString(" ＋ ", FONTAP, Brushes.Black, CSng(TABSET(5) + LINE5 + 10), CSng(Y5 + 10), stringFormat01)
                .DrawString(DAT2, FONTAP, Brushes.Black, CSng(TABSET(5) + LINE12 + LINE6 / 2.0), CSng(Y5), stringFormat01)
                .DrawLine(Pens.Black, TABSET(5) + LINE12, Y5 + 18, TABSET(5) + LINE12 + LINE6 + 2, Y5 + 18)
                .DrawString(DAT4, FONTAP, Brushes.Black, CSng(TABSET(5) + LINE12 + LINE6 / 2.0), CSng(Y5 + 20), stringFormat01)
                Y5 = Y5 + 44
                ' The ratio and verdict are drawn 44 units below the numeric row, starting at the
                ' first fraction's width plus half of the second's.
                .DrawString(DAT5, FONTAP, Brushes.Black, CSng(TABSET(5) + LINE5 + LINE6 / 2.0), CSng(Y5))
                Y5 = Y5 + 24
                ' This legend has six rows 20 units apart: αL and βL come first and the
                ' section-modulus row ends at Y5+100.
                .DrawString("ここに、", FONTAP, Brushes.Black, CSng(TABSET(5) - 16), CSng(Y5))
                .DrawString("αL", FONTAP, Brushes.Black, CSng(TABSET(5) + 55), CSng(Y5), stringFormat02)
                .DrawString("：ﾗｲﾅｰﾌﾟﾚｰﾄ軸力分配率", FONTAP, Brushes.Black, CSng(TABSET(5) + 58), CSng(Y5))
                .DrawString("βL", FONTAP, Brushes.Black, CSng(TABSET(5) + 55), CSng(Y5 + 20), stringFormat02)
                .DrawString("：ﾗｲﾅｰﾌﾟﾚｰﾄ曲げモーメント分配率", FONTAP, Brushes.Black, CSng(TABSET(5) + 58), CSng(Y5 + 20))
                .DrawString(DAT8, FONTAP, Brushes.Black, CSng(TABSET(5) + 55), CSng(Y5 + 40), stringFormat02)
                .DrawString("：軸力 (N/m)", FONTAP, Brushes.Black, CSng(TABSET(5) + 58), CSng(Y5 + 40))
                .DrawString(DAT9, FONTAP, Brushes.Black, CSng(TABSET(5) + 55), CSng(Y5 + 60), stringFormat02)
                .DrawString("：曲げモーメント (N・mm/m)", FONTAP, Brushes.Black, CSng(TABSET(5) + 58), CSng(Y5 + 60))
                .DrawString("ＡL", FONTAP, Brushes.Black, CSng(TABSET(5) + 55), CSng(Y5 + 80), stringFormat02)
                .DrawString("：ﾗｲﾅｰﾌﾟﾚｰﾄ断面積 (mm^2/m)", FONTAP, Brushes.Black, CSng(TABSET(5) + 58), CSng(Y5 + 80))
                LINE8 = CInt(.MeasureString("：ﾗｲﾅｰﾌﾟﾚｰﾄ断面積 (mm  )", FONTAP).Width)
                .DrawString("ＺL", FONTAP, Brushes.Black, CSng(TABSET(5) + 55), CSng(Y5 + 100), stringFormat02)
                .DrawString("：ﾗｲﾅｰﾌﾟﾚｰﾄ断面係数 (mm^3/m)", FONTAP, Brushes.Black, CSng(TABSET(5) + 58), CSng(Y5 + 100))
                LINE8 = CInt(.MeasureString("：ﾗｲﾅｰﾌﾟﾚｰﾄ断面係数 (mm  )", FONTAP).Width)
            Else
                ' Same check without αL, βL and the PR(J16) multipliers. Here LINE3 is measured
                ' from the denominator label " ＡL・σLNa ", because the symbolic numerators are only
                ' the force and moment symbols.
                .DrawString("   1)-3　応力度", FONTAP, Brushes.Black, CSng(TABSET(3)), CSng(Y5))
                DAT8 = " ＮB-C "
                DAT9 = " ＭB "
                DAT20 = Format(MN(I, 2) * 1000.0, "0.000000e+00")
                DAT21 = Format(Math.Abs(MN(I, 3)) * 1000 * 1000, "0.000000e+00")
                DAT22 = Format(Math.Abs(MN(I, 4)) * 1000 * 1000, "0.000000e+00")
                DAT23 = Format(Math.Abs(MN(I, 3)), "###,##0.000")
                DAT24 = Format(Math.Abs(MN(I, 4)), "###,##0.000")

                LINE1 = CInt(.MeasureString(" ＡL・σLNa  ", FONTAP).Width)
                LINE2 = CInt(.MeasureString(" ＺL・σLMa  ", FONTAP).Width)
                LINE3 = CInt(.MeasureString(" ＡL・σLNa ", FONTAP).Width)
                LINE4 = CInt(.MeasureString(" ＡL・σLNa　＋　", FONTAP).Width)

                DAT6 = Format(1000, "0.0e+00")
                DAT7 = Format(1000000, "0.0e+00")
                ' Numeric fractions: the force PR(J13)×1.0e+03 over PR(J10)×PR(J8), and the moment
                ' |MN(I,3)|×1.0e+06 over PR(J10+2)×PR(J17).
                DAT1 = "  " + PR(J13) + " × " + DAT6
                DAT2 = "  " + DAT23 + " × " + DAT7
                DAT3 = "  " + PR(J10) + " × " + PR(J8)
                DAT4 = "  " + PR(J10 + 2) + " × " + PR(J17)
                LINE5 = CInt(.MeasureString(DAT1, FONTAP).Width)
                LINE6 = CInt(.MeasureString(DAT2, FONTAP).Width)
                LINE10 = CInt(.MeasureString(DAT3, FONTAP).Width)
                LINE11 = CInt(.MeasureString(DAT4, FONTAP).Width)
                If LINE5 < LINE10 Then
                    LINE5 = LINE10
                End If
                If LINE6 < LINE11 Then
                    LINE6 = LINE11
                End If
                LINE12 = LINE5 + 22
                ' As in the other branch, the verdict follows |SL(I,7)| and the printed number
                ' comes from PR(J14+2).
                If Math.Abs(SL(I, 7)) > 1.0 Then
                    DAT5 = "＝ " + PR(J14 + 2) + " >  1.0    ------ NG "
                Else
                    DAT5 = "＝ " + PR(J14 + 2) + " <  1.0    ------ OK "
                End If

                LINE7 = LINE5 + .MeasureString(" ＋ ", FONTAP).Width
                LINE8 = CInt(.MeasureString("＝ " + PR(J14) + " N/mm ", FONTAP).Width)
                LINE9 = CInt(.MeasureString("＝ " + PR(J14) + " N/mm    >  σLa ＝ " + PR(J9) + " N/mm ", FONTAP).Width)
                Y5 = Y5 + 32
                .DrawString(" " + DAT8, FONTAP, Brushes.Black, CSng(TABSET(5) + LINE3 / 2.0), CSng(Y5), stringFormat01)
                '' --- ラインを入れる
                .DrawLine(Pens.Black, TABSET(5) - 1, Y5 + 18, TABSET(5) + LINE3 + 2, Y5 + 18)
                .DrawString(" ＡL・σLNa  ", FONTAP, Brushes.Black, CSng(TABSET(5) + LINE3 / 2.0), CSng(Y5 + 20), stringFormat01)
                .DrawString(" " + DAT9, FONTAP, Brushes.Black, CSng(TABSET(5) + LINE4 + LINE3 / 2.0), CSng(Y5), stringFormat01)
                .DrawString(" ＋ ", FONTAP, Brushes.Black, CSng(TABSET(5) + LINE3 + 12), CSng(Y5 + 10), stringFormat01)
                .DrawLine(Pens.Black, TABSET(5) + LINE4 - 1, Y5 + 18, TABSET(5) + LINE4 + LINE3 + 2, Y5 + 18)
                .DrawString(" ＺL・σLMa  ", FONTAP, Brushes.Black, CSng(TABSET(5) + LINE4 + LINE3 / 2.0), CSng(Y5 + 20), stringFormat01)

                Y5 = Y5 + 32 + 12
                .DrawString(DAT1, FONTAP, Brushes.Black, CSng(TABSET(5) + LINE5 / 2.0), CSng(Y5), stringFormat01)
                '' --- ラインを入れる
                .DrawLine(Pens.Black, TABSET(5) - 1, Y5 + 18, TABSET(5) + LINE5 + 2, Y5 + 18)
                .DrawString(DAT3, FONTAP, Brushes.Black, CSng(TABSET(5) + LINE5 / 2.0), CSng(Y5 + 20), stringFormat01)
                .DrawString(" ＋ ", FONTAP, Brushes.Black, CSng(TABSET(5) + LINE5 + 10), CSng(Y5 + 10), stringFormat01)
                .DrawString(DAT2, FONTAP, Brushes.Black, CSng(TABSET(5) + LINE12 + LINE6 / 2.0), CSng(Y5), stringFormat01)
                .DrawLine(Pens.Black, TABSET(5) + LINE12, Y5 + 18, TABSET(5) + LINE12 + LINE6 + 2, Y5 + 18)
                .DrawString(DAT4, FONTAP, Brushes.Black, CSng(TABSET(5) + LINE12 + LINE6 / 2.0), CSng(Y5 + 20), stringFormat01)
                Y5 = Y5 + 44
                .DrawString(DAT5, FONTAP, Brushes.Black, CSng(TABSET(5) + LINE5 + LINE6 / 2.0), CSng(Y5))
                Y5 = Y5 + 24
                ' Four legend rows 20 units apart, ending with the section-modulus row at Y5+60.
                .DrawString("ここに、", FONTAP, Brushes.Black, CSng(TABSET(5) - 16), CSng(Y5))

                .DrawString(DAT8, FONTAP, Brushes.Black, CSng(TABSET(5) + 55), CSng(Y5), stringFormat02)
                .DrawString("：軸力 (N/m)", FONTAP, Brushes.Black, CSng(TABSET(5) + 58), CSng(Y5))

                .DrawString(DAT9, FONTAP, Brushes.Black, CSng(TABSET(5) + 55), CSng(Y5 + 20), stringFormat02)
                .DrawString("：曲げモーメント (N・mm/m)", FONTAP, Brushes.Black, CSng(TABSET(5) + 58), CSng(Y5 + 20))

                .DrawString("ＡL", FONTAP, Brushes.Black, CSng(TABSET(5) + 55), CSng(Y5 + 40), stringFormat02)
                .DrawString("：ﾗｲﾅｰﾌﾟﾚｰﾄ断面積 (mm^2/m)", FONTAP, Brushes.Black, CSng(TABSET(5) + 58), CSng(Y5 + 40))
                LINE8 = CInt(.MeasureString("：ﾗｲﾅｰﾌﾟﾚｰﾄ断面積 (mm  )", FONTAP).Width)
                .DrawString("ＺL", FONTAP, Brushes.Black, CSng(TABSET(5) + 55), CSng(Y5 + 60), stringFormat02)
                .DrawString("：ﾗｲﾅｰﾌﾟﾚｰﾄ断面係数 (mm^3/m)", FONTAP, Brushes.Black, CSng(TABSET(5) + 58), CSng(Y5 + 60))
                LINE8 = CInt(.MeasureString("：ﾗｲﾅｰﾌﾟﾚｰﾄ断面係数 (mm  )", FONTAP).Width)
            End If

        End With

    End Sub

End Class
