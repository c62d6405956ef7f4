' Prints one page of a per-section liner plate check: the long-side allowable compressive stress,
' the allowable bending stress, and a combined stress ratio with an OK/NG verdict. The PrintPage
' handler adds one to the page counter PNO and calls PrintArea, DateTime, PageNomber and
' PageFootor for the common parts. It then works down the page, using Y5 as a vertical cursor.
' Section data come from form-level arrays indexed by SECNO - 1 (AIZ, D, H, MN, SL). Finished
' numbers are read as preformatted strings from PR at section-dependent offsets. So the page
' itself computes only r, l/r and the OK/NG choice.
Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    Private Sub PrintDocument24PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument24.PrintPage

        ' PNO is form-level and persists across PrintPage calls, so each printed page adds one to
        ' it.
        PNO = PNO + 1

        Call PrintArea(e.Graphics)          '罫線書き込み
        Call DateTime(e.Graphics)           '作成日時
        Call PageNomber(e.Graphics)         'ページ番号
        Call PageFootor(e.Graphics)         'フッダー

        With e.Graphics

            ' Fixed x positions for the page. Only TABSET(3), for headings, and TABSET(5), for the
            ' formula block, are used here.
            TABSET(0) = 100
            TABSET(1) = 116
            TABSET(2) = 132
            TABSET(3) = 148
            TABSET(4) = 164
            TABSET(5) = 188

            ' Zero-based section index. Every array lookup and every PR offset below depends on
            ' it.
            I = SECNO - 1

            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)

            Y5 = 100

            ' r = sqrt(AIZ(I,1) / AIZ(I,0)), the section radius named in the legend further down.
            ' For example, 80000 / 200 gives sqrt(400) = 20, formatted with one decimal as "20.0"
            ' after the format's leading spaces.
            L11 = Math.Sqrt(AIZ(I, 1) / AIZ(I, 0))
            DAT1 = Format(L11, "  ###,##0.0")
            ' PR offsets for this section: a fixed base plus a per-section stride of 20, 35 or 50.
            ' With SECNO = 2 (I = 1) this gives J8 = 488, J10 = 890, J13 = 1130, J14 = 490, J16 =
            ' 902 and J17 = 508.
            J7 = 244 + ((I) * 20)
            J8 = 453 + ((I) * 35)
            J9 = 25
            J10 = 870 + ((I) * 20)
            J11 = 246 + ((I) * 20)
            J12 = 876 + ((I) * 20)
            J13 = 1080 + ((I) * 50)
            J14 = 455 + ((I) * 35)
            J15 = 458 + ((I) * 35)
            J16 = 882 + ((I) * 20)
            J17 = 473 + ((I) * 35)

            ' H(I,2) = 0 prints item (2) and any other value prints (3). The 1)-3 block later
            ' tests H(I,2) = 1 instead, so a value other than 0 or 1 gets heading (3) with the
            ' simpler stress layout.
            If H(I, 2) = 0 Then
                .DrawString("(2)　長辺側応力度", FONTAP, Brushes.Black, TABSET(3), Y5)
            Else
                .DrawString("(3)　長辺側応力度", FONTAP, Brushes.Black, TABSET(3), Y5)
            End If
            ' Slenderness l/r, with the buckling length l taken as D(11) * 500. Example: D(11) = 2
            ' gives l = 1000, and with r = 20.0 the ratio is 50.0, which selects the 18 < l/r ≤ 92
            ' formula below.
            RCX1 = D(11) * 500 / L11

            DAT2 = Format(D(11) * 500, "  ###,##0")
            DAT9 = Format(RCX1, "  ###,##0.0")
            DAT11 = "l/r ＝ " & DAT2 & " ／ " & DAT1 & " ＝ " & DAT9

            '    1)-1　ライナープレートの許容圧縮応力度
            LINE11 = .MeasureString(DAT11, FONTAP).Width

            .DrawString("  1)　ライナープレート", FONTAP, Brushes.Black, TABSET(3), Y5 + 24 + 8)
            .DrawString("   1)-1　ライナープレートの許容圧縮応力度", FONTAP, Brushes.Black, TABSET(3), Y5 + 56)
            ' LINE1 is the width of the symbol plus a space. Continuation rows are indented by it
            ' so that their leading ＝ sits under the ＝ of the first formula row.
            LINE1 = .MeasureString("σLNa ", FONTAP).Width
            LINE2 = .MeasureString("σLNa ＝ ", FONTAP).Width


            .DrawString(DAT11, FONTAP, Brushes.Black, TABSET(5), Y5 + 80)              'ｌ/r 計算式
            Y5 = Y5 + 24

            ''σLNa  計算式
            If RCX1 <= 18 Then
                ' Each range is closed on its upper bound: l/r of exactly 18 takes this branch and
                ' exactly 92 takes the middle one. The range label goes one row below the l/r
                ' line.
                .DrawString(" l/r ≦ 18", FONTAP, Brushes.Black, TABSET(5), Y5 + 80)
                ' Only formula text is built here. PR(25) is substituted for σLa and PR(17) is
                ' appended as the last factor; the resulting σLNa value is read from PR(J8), not
                ' computed.
                DAT4 = "σLNa ＝ 140 × ( σLa ／ 140 ) × " & PR(17)
                DAT5 = "＝ 140 × ( " & PR(25) & " ／ 140 ) × " & PR(17)
            ElseIf RCX1 <= 92 Then
                .DrawString("  18 ＜ l/r ≦ 92", FONTAP, Brushes.Black, TABSET(5), Y5 + 80)
                DAT4 = "σLNa ＝ { 140 － 0.82 × (l/r - 18) } × (σLa ／ 140) × " & PR(17)
                ' This range and the next show l and r separately (DAT2, DAT1) in place of the
                ' ratio, so the printed substitution shows both inputs.
                DAT5 = "＝ { 140 － 0.82 × (" & DAT2 & "／" & DAT1 & " - 18) } × (" & PR(25) & "／140) × " & PR(17)
            Else
                .DrawString(" 92 ＜ l/r ", FONTAP, Brushes.Black, TABSET(5), Y5 + 80)
                DAT4 = "σLNa ＝ { 1200000 ／ [ 6700 ＋ (l/r)^2 ] } × ( σLa ／ 140 ) × " & PR(17)
                DAT5 = "＝ { 1200000 ／ [ 6700 ＋ (" & DAT2 & "／" & DAT1 & ") ^2 ] } × (" & PR(25) & "／140) × " & PR(17)
                LINE3 = .MeasureString("σLNa ＝ { 1200000 ／ [ 6700 ＋ (l/r)", FONTAP).Width
                LINE4 = .MeasureString("＝ { 1200000 ／ [ 6700 ＋ ( " & DAT2 & " ／　" & DAT1 & " ) ", FONTAP).Width
            End If
            Y5 = Y5 + 24
            .DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5), Y5 + 80)             'σLNa  計算式
            .DrawString(DAT5, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 80 + 24)        'σLNa  計算式
            LINE5 = .MeasureString("＝ " & PR(J8) & " N/mm", FONTAP).Width
            .DrawString("＝ " & PR(J8) & " N/mm^2", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 80 + 48)        'σLNa  計算式
            ' Skips past the three formula rows, which were drawn from Y5 + 80 to Y5 + 128.
            ' Starting from Y5 = 100, the legend lands at 300.
            Y5 = Y5 + 152
            .DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)
            ' Each legend symbol is anchored at +55 through stringFormat02, and its description
            ' starts at +58, just after it.
            .DrawString("l", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringFormat02)
            .DrawString("：座屈長（両端固定として、辺の長さの1/2とする）(mm)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)
            .DrawString("ｒ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringFormat02)
            .DrawString("：ﾗｲﾅｰﾌﾟﾚｰﾄの断面二次半径(mm)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)

            '    1)-2　ライナープレートの許容曲げ応力度
            Y5 = Y5 + 44

            .DrawString("   1)-2　ライナープレートの許容曲げ応力度", FONTAP, Brushes.Black, TABSET(3), Y5)

            ' The allowable bending stress has no slenderness case: σLa (PR(25)) times PR(17),
            ' with the result taken from PR(J17). Its rows reuse the LINE1 indent set for 1)-1.
            DAT6 = "σLMa ＝ σLa × " & PR(17)
            DAT7 = "＝ " & PR(25) & " × " & PR(17)

            .DrawString(DAT6, FONTAP, Brushes.Black, TABSET(5), Y5 + 24)             'σLMa  計算式
            .DrawString(DAT7, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 24 + 24)        'σLMa  計算式
            LINE6 = .MeasureString("＝ " & PR(J17) & " N/mm", FONTAP).Width
            .DrawString("＝ " & PR(J17) & " N/mm^2", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 24 + 48)        'σLMa  計算式

            '    1)-3　応力度
            Y5 = Y5 + 100

            ' H(I,2) = 1 selects the layout with the distribution factors αL and βL; any other
            ' value drops them. Both branches draw a symbolic two-fraction sum, its numeric
            ' substitution, the verdict and a legend.
            If H(I, 2) = 1 Then
                .DrawString("   1)-3　応力度", FONTAP, Brushes.Black, TABSET(3), Y5)

                DAT8 = "ＮA-C "
                DAT9 = "ＭA "
                DAT20 = Format(MN(I, 0) * 1000, "0.000000e+00")
                DAT21 = Format(Math.Abs(MN(I, 1)) * 1000 * 1000, "0.000000e+00")
                DAT22 = Format(Math.Abs(MN(I, 4)) * 1000 * 1000, "0.000000e+00")
                DAT23 = Format(Math.Abs(MN(I, 1)), "###,##0.000")
                DAT24 = Format(Math.Abs(MN(I, 4)), "###,##0.000")
                DAT25 = Format(Math.Abs(MN(I, 5)), "###,##0.000")

                '   総幅　≦　ｈ，　総幅　＞　ｈ
                LINE1 = .MeasureString(" ＡL・σLNa  ", FONTAP).Width
                LINE2 = .MeasureString(" ＺL・σLMa  ", FONTAP).Width
                ' Both symbolic fraction bars use the width of " αL・ＮB-C ". LINE4 starts the
                ' second fraction after that width plus room for the plus sign.
                LINE3 = .MeasureString(" αL・ＮB-C ", FONTAP).Width
                LINE4 = .MeasureString(" αL・ＮB-C　＋　", FONTAP).Width
                ' These factors print as "1.0e+03" and "1.0e+06". They turn kN into N and kN・m
                ' into N・mm, matching the units listed in the legend.
                DAT6 = Format(1000, "0.0e+00")
                DAT7 = Format(1000000, "0.0e+00")

                ' Numerators put PR(J16) and PR(J16 + 2) where αL and βL stand, with PR(J13) for
                ' the axial force and the absolute MN(I,1) for the moment. Denominators pair
                ' PR(J10) and PR(J10 + 2) with the allowable stresses PR(J8) and PR(J17) from 1)-1
                ' and 1)-2.
                DAT1 = "   " & PR(J16) & " × " & PR(J13) & " × " & DAT6
                DAT2 = "   " & PR(J16 + 2) & " × " & DAT23 & " × " & DAT7
                DAT3 = "   " & PR(J10) & " × " & PR(J8)
                DAT4 = "   " & PR(J10 + 2) & " × " & PR(J17)

                LINE5 = .MeasureString(DAT1, FONTAP).Width
                LINE6 = .MeasureString(DAT2, FONTAP).Width
                LINE10 = .MeasureString(DAT3, FONTAP).Width
                LINE11 = .MeasureString(DAT4, FONTAP).Width

                ' Each numeric bar is widened to the longer of its numerator and denominator so
                ' neither overhangs. LINE12 then starts the second fraction 22 units after the
                ' first, leaving the gap where " ＋ " is drawn at LINE5 + 10.
                If LINE5 < LINE10 Then
                    LINE5 = LINE10
                End If
                If LINE6 < LINE11 Then
                    LINE6 = LINE11
                End If
                LINE12 = LINE5 + 22

                ' The verdict compares the magnitude of SL(I,17) with 1, and exactly 1.0 counts as
                ' OK. The ratio shown is PR(J14 + 2); for example, SL = -0.85 prints the OK line.
                If Math.Abs(SL(I, 17)) > 1 Then
                    DAT5 = "＝ " & PR(J14 + 2) & " >  1.0    ------ NG "
                Else
                    DAT5 = "＝ " & PR(J14 + 2) & " <  1.0    ------ OK "
                End If
                LINE7 = LINE5 + .MeasureString(" ＋ ", FONTAP).Width
                LINE8 = .MeasureString("＝ " & PR(J14) & " N/mm ", FONTAP).Width

                LINE9 = .MeasureString("＝ " & PR(J14) & " N/mm    >  σLa ＝ " & PR(J9) & " N/mm ", FONTAP).Width


                Y5 = Y5 + 32

                'fraction
                .DrawString(" αL・" & DAT8, FONTAP, Brushes.Black, TABSET(5) + (LINE3 / 2), Y5, stringFormat01)
                ' Each bar sits 18 below the numerator's top, with the denominator at +20, and
                ' runs 1 unit left and 2 units right of the measured width. Text x positions are
                ' the bar midpoints, and stringFormat01 places the text relative to them.
                .DrawLine(Pens.Black, TABSET(5) - 1, Y5 + 18, TABSET(5) + LINE3 + 2, Y5 + 18)
                .DrawString(" ＡL・σLNa  ", FONTAP, Brushes.Black, TABSET(5) + (LINE3 / 2), Y5 + 20, stringFormat01)
                .DrawString(" βL・" & DAT9, FONTAP, Brushes.Black, TABSET(5) + LINE4 + (LINE3 / 2), Y5, stringFormat01)
                .DrawString(" ＋ ", FONTAP, Brushes.Black, TABSET(5) + LINE3 + 12, Y5 + 10, stringFormat01)
                .DrawLine(Pens.Black, TABSET(5) + LINE4 - 1, Y5 + 18, TABSET(5) + LINE4 + LINE3 + 2, Y5 + 18)
                .DrawString(" ＺL・σLMa  ", FONTAP, Brushes.Black, TABSET(5) + LINE4 + (LINE3 / 2), Y5 + 20, stringFormat01)

                Y5 = Y5 + 44
                'fraction
                .DrawString(DAT1, FONTAP, Brushes.Black, TABSET(5) + (LINE5 / 2), Y5, stringFormat01)
                .DrawLine(Pens.Black, TABSET(5) - 1, Y5 + 18, TABSET(5) + LINE5 + 2, Y5 + 18)
                .DrawString(DAT3, FONTAP, Brushes.Black, TABSET(5) + (LINE5 / 2), Y5 + 20, stringFormat01)
                .DrawString(" ＋ ", FONTAP, Brushes.Black, TABSET(5) + LINE5 + 10, Y5 + 10, stringFormat01)

                .DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE12 + (LINE6 / 2), Y5, stringFormat01)
                .DrawLine(Pens.Black, TABSET(5) + LINE12, Y5 + 18, TABSET(5) + LINE12 + LINE6 + 2, Y5 + 18)
                .DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE12 + (LINE6 / 2), Y5 + 20, stringFormat01)
                ' The verdict goes 44 below the numeric row, starting near the middle of the
                ' second fraction.
                Y5 = Y5 + 44
                .DrawString(DAT5, FONTAP, Brushes.Black, TABSET(5) + LINE5 + (LINE6 / 2), Y5)
                Y5 = Y5 + 24
                ' Legend rows are 20 apart. This layout has six of them because αL and βL are
                ' explained first.
                .DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)       'Ｈ２３.６.２２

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
                LINE8 = .MeasureString("：ﾗｲﾅｰﾌﾟﾚｰﾄ断面係数 (mm  )", FONTAP).Width
            Else

                ' Same page structure without αL and βL. Only the axial force and moment appear in
                ' the numerators.
                .DrawString("   1)-3　応力度", FONTAP, Brushes.Black, TABSET(3), Y5)
                DAT8 = "ＮA-C "
                DAT9 = "ＭA "

                DAT20 = Format(MN(I, 0) * 1000, "0.000000e+00")
                DAT21 = Format(Math.Abs(MN(I, 1)) * 1000 * 1000, "0.000000e+00")
                DAT22 = Format(Math.Abs(MN(I, 4)) * 1000 * 1000, "0.000000e+00")
                DAT23 = Format(Math.Abs(MN(I, 1)), "###,##0.000")
                DAT24 = Format(Math.Abs(MN(I, 4)), "###,##0.000")
                DAT25 = Format(Math.Abs(MN(I, 5)), "###,##0.000")

                '   短辺 ≦ 長辺
                LINE1 = .MeasureString(" ＡL・σLNa  ", FONTAP).Width
                LINE2 = .MeasureString(" ＺL・σLMa  ", FONTAP).Width
                LINE3 = Math.Max(LINE1, LINE2)
                LINE4 = LINE3 + .MeasureString("　＋　", FONTAP).Width
                DAT6 = Format(1000, "0.0e+00")
                DAT7 = Format(1000000, "0.0e+00")

                ' Numerators are PR(J13) × 1.0e+03 and |MN(I,1)| × 1.0e+06. Denominators are the
                ' same as in the αL/βL layout.
                DAT1 = "   " & PR(J13) & " × " & DAT6
                DAT2 = "   " & DAT23 & " × " & DAT7
                DAT3 = "   " & PR(J10) & " × " & PR(J8)
                DAT4 = "   " & PR(J10 + 2) & " × " & PR(J17)

                LINE5 = .MeasureString(DAT1, FONTAP).Width
                LINE6 = .MeasureString(DAT2, FONTAP).Width
                LINE10 = .MeasureString(DAT3, FONTAP).Width
                LINE11 = .MeasureString(DAT4, FONTAP).Width

                If LINE5 < LINE10 Then
                    LINE5 = LINE10
                End If
                If LINE6 < LINE11 Then
                    LINE6 = LINE11
                End If
                LINE12 = LINE5 + 22

                If Math.Abs(SL(I, 17)) > 1 Then
                    DAT5 = "＝ " & PR(J14 + 2) & " >  1.0    ------ NG "
                Else
                    DAT5 = "＝ " & PR(J14 + 2) & " <  1.0    ------ OK "
                End If

                LINE7 = LINE5 + .MeasureString(" ＋ ", FONTAP).Width
                LINE8 = .MeasureString("＝ " & PR(J14) & " N/mm ", FONTAP).Width
                LINE9 = .MeasureString("＝ " & PR(J14) & " N/mm    >  σLa ＝ " & PR(J9) & " N/mm ", FONTAP).Width

                Y5 = Y5 + 32
                'fraction
                .DrawString(" " & DAT8, FONTAP, Brushes.Black, TABSET(5) + (LINE3 / 2), Y5, stringFormat01)
                .DrawLine(Pens.Black, TABSET(5) - 1, Y5 + 18, TABSET(5) + LINE3 + 2, Y5 + 18)
                .DrawString(" ＡL・σLNa  ", FONTAP, Brushes.Black, TABSET(5) + (LINE3 / 2), Y5 + 20, stringFormat01)
                .DrawString(" " & DAT9, FONTAP, Brushes.Black, TABSET(5) + LINE4 + (LINE3 / 2), Y5, stringFormat01)
                .DrawString(" ＋ ", FONTAP, Brushes.Black, TABSET(5) + LINE3 + 12, Y5 + 10, stringFormat01)
                .DrawLine(Pens.Black, TABSET(5) + LINE4 - 1, Y5 + 18, TABSET(5) + LINE4 + LINE3 + 2, Y5 + 18)
                .DrawString(" ＺL・σLMa  ", FONTAP, Brushes.Black, TABSET(5) + LINE4 + (LINE3 / 2), Y5 + 20, stringFormat01)

                Y5 = Y5 + 44
                'fraction
                .DrawString(DAT1, FONTAP, Brushes.Black, TABSET(5) + (LINE5 / 2), Y5, stringFormat01)
                .DrawLine(Pens.Black, TABSET(5) - 1, Y5 + 18, TABSET(5) + LINE5 + 2, Y5 + 18)
                .DrawString(DAT3, FONTAP, Brushes.Black, TABSET(5) + (LINE5 / 2), Y5 + 20, stringFormat01)
                .DrawString(" ＋ ", FONTAP, Brushes.Black, TABSET(5) + LINE5 + 10, Y5 + 10, stringFormat01)

                .DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE12 + (LINE6 / 2), Y5, stringFormat01)
                .DrawLine(Pens.Black, TABSET(5) + LINE12, Y5 + 18, TABSET(5) + LINE12 + LINE6 + 2, Y5 + 18)
                .DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE12 + (LINE6 / 2), Y5 + 20, stringFormat01)
                Y5 = Y5 + 44
                .DrawString(DAT5, FONTAP, Brushes.Black, TABSET(5) + LINE5 + (LINE6 / 2), Y5)
                Y5 = Y5 + 24
                ' The legend starts directly with NA-C, so it is four rows long instead of six.
                .DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)              'Ｈ２３.６.２２
                .DrawString(DAT8, FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringFormat02)
                .DrawString("：軸力 (kN/m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)

                .DrawString(DAT9, FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringFormat02)
                .DrawString("：曲げモーメント (kN・m/m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)

                .DrawString("ＡL", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 40, stringFormat02)
                .DrawString("：ﾗｲﾅｰﾌﾟﾚｰﾄ断面積 (mm^2/m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 40)
                LINE8 = .MeasureString("：ﾗｲﾅｰﾌﾟﾚｰﾄ断面積 (mm  )", FONTAP).Width

                .DrawString("ＺL", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 60, stringFormat02)
                .DrawString("：ﾗｲﾅｰﾌﾟﾚｰﾄ断面係数 (mm^3/m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 60)
                LINE8 = .MeasureString("：ﾗｲﾅｰﾌﾟﾚｰﾄ断面係数 (mm  )", FONTAP).Width


            End If

        End With

    End Sub

End Class
