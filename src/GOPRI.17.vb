' Draws one printed report page for the selected section. The page holds a section-properties
' table for the liner plate and reinforcement ring, a second table for the support members when
' D(0) is 3 or 4, and then the buckling-check formula with its numbers filled in and an OK or NG
' verdict. Almost every value comes as ready-made text from PR, at offsets computed from I = SECNO
' - 1, while H, KIRI, AIZ and SL supply type indices, raw values and the comparison. Y5 is a
' running vertical position that each block advances so the next block starts below it. TABLEX
' holds column edges (1-7), column midpoints (11-16) and right-edge-minus-4 anchors (20-25) shared
' by both tables.
Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    Private Sub PrintDocument5_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument5.PrintPage

        ' PNO is incremented before the header and footer helpers run, so they see the count for
        ' this page.
        PNO = PNO + 1
        PrintArea(e.Graphics)
        DateTime(e.Graphics)
        PageNomber(e.Graphics)
        PageFootor(e.Graphics)
        e.Graphics.DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)

        ' Indent stops in steps of 16: TABSET(2) = 132 is used for headings, TABSET(3) = 148 for
        ' body text and TABSET(5) = 188 for formulas.
        TABSET(0) = 100
        TABSET(1) = 100 + 16
        TABSET(2) = 100 + 16 + 16
        TABSET(3) = 100 + 16 + 16 + 16
        TABSET(4) = 100 + 16 + 16 + 16 + 16
        TABSET(5) = 100 + 16 + 16 + 16 + 16 + 24

        e.Graphics.DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)

        e.Graphics.DrawString("2. 断面性能", FONTAP, Brushes.Black, TABSET(2), 100)
        ' Y5 is assigned only for D(0) = 1, 3 or 4. The extra 16 in the 3/4 case leaves room for
        ' the "(1)" subheading.
        If D(0) = 1 Then
            Y5 = 132
        ElseIf D(0) = 3 Or D(0) = 4 Then
            e.Graphics.DrawString(" （1）ライナープレート", FONTAP, Brushes.Black, TABSET(2), 100 + 24)
            Y5 = 148
        End If
        ' Six column edges, in order: item, shape, spacing, area, second moment and modulus. For
        ' example, TABLEX(3) = 378 and TABLEX(7) = 730.
        TABLEX(1) = 98
        TABLEX(2) = TABLEX(1) + 128
        TABLEX(3) = TABLEX(2) + 152
        TABLEX(4) = TABLEX(3) + 64
        TABLEX(5) = TABLEX(4) + 96
        TABLEX(6) = TABLEX(5) + 96
        TABLEX(7) = TABLEX(6) + 96

        ' Index n+10 is the midpoint of column n and is used for centred labels, e.g. TABLEX(11) =
        ' (98 + 226) / 2 = 162. Index n+19 sits 4 px inside the right edge of column n and anchors
        ' numbers, e.g. TABLEX(23) = 538 - 4 = 534 for the area column.
        For I5 = 1 To 6
            TABLEX(I5 + 10) = CInt((TABLEX(I5) + TABLEX(I5 + 1)) / 2)
            TABLEX(I5 + 19) = TABLEX(I5 + 1) - 4
        Next

        e.Graphics.DrawLine(Pens.Black, TABLEX(1), Y5, TABLEX(7), Y5)

        ' The header band is 64 px deep. The body rows below it are 32 px each.
        J3 = Y5 + 64
        I = SECNO - 1

        ' Each section owns a 20-entry block of PR. For SECNO = 2, the ring per-piece values are
        ' at 896-898, the totals at 899-901 and the spacing at 264.
        J7 = 244 + I * 20
        J8 = H(I, 1)
        J9 = H(I, 3)
        J10 = 876 + I * 20
        J12 = 879 + I * 20

        ' The loop draws five lines at Y5+64, +96, +128, +160 and +192. The ring takes two 32 px
        ' sub-rows between +96 and +160. J4 ends at Y5+192 and serves as the bottom for the
        ' vertical lines.
        For I2 = 0 To 4
            J4 = J3 + I2 * 32
            ' The line between the ring sub-rows stops at column 3, so the item and shape cells
            ' span both sub-rows.
            If I2 = 2 Then
                e.Graphics.DrawLine(Pens.Black, TABLEX(3), J4, TABLEX(7), J4)
            Else
                e.Graphics.DrawLine(Pens.Black, TABLEX(1), J4, TABLEX(7), J4)
            End If

        Next
        For I2 = 1 To 7
            e.Graphics.DrawLine(Pens.Black, TABLEX(I2), Y5, TABLEX(I2), J4)
        Next

        e.Graphics.DrawString("項　目", FONTAP, Brushes.Black, TABLEX(11), Y5 + 24, stringFormat01)
        e.Graphics.DrawString("形状寸法", FONTAP, Brushes.Black, TABLEX(12), Y5 + 24, stringFormat01)

        e.Graphics.DrawString("間　隔", FONTAP, Brushes.Black, TABLEX(13), Y5 + 8, stringFormat01)
        e.Graphics.DrawString("断面積", FONTAP, Brushes.Black, TABLEX(14), Y5 + 8, stringFormat01)
        e.Graphics.DrawString("断面二次", FONTAP, Brushes.Black, TABLEX(15), Y5 + 8, stringFormat01)
        e.Graphics.DrawString("モーメント", FONTAP, Brushes.Black, TABLEX(15), Y5 + 24, stringFormat01)
        e.Graphics.DrawString("断面係数", FONTAP, Brushes.Black, TABLEX(16), Y5 + 8, stringFormat01)

        e.Graphics.DrawString("@(m)", FONTAP, Brushes.Black, TABLEX(13), Y5 + 34, stringFormat01)
        e.Graphics.DrawString("A(mm^2)", FONTAP, Brushes.Black, TABLEX(14), Y5 + 34, stringFormat01)
        e.Graphics.DrawString("I(mm^4)", FONTAP, Brushes.Black, TABLEX(15), Y5 + 40, stringFormat01)
        e.Graphics.DrawString("Z(mm^3)", FONTAP, Brushes.Black, TABLEX(16), Y5 + 34, stringFormat01)

        ' Text is placed 8 px below each row's top line, so Y5+72 falls in the first body row.
        J5 = Y5 + 72

        e.Graphics.DrawString("ライナープレート", FONTAP, Brushes.Black, TABLEX(11), J5, stringFormat01)

        e.Graphics.DrawString(LINERP(J8), FONTAP, Brushes.Black, TABLEX(12), J5, stringFormat01)
        J6 = 870 + I * 20
        J11 = 23
        ' The liner plate has no spacing, so a dash is drawn across the middle of the spacing
        ' cell.
        e.Graphics.DrawLine(Pens.Black, TABLEX(3) + 10, J5 + 8, TABLEX(4) - 10, J5 + 8)
        e.Graphics.DrawString(PR(J6), FONTAP, Brushes.Black, TABLEX(J11), J5, stringFormat02)
        e.Graphics.DrawString(PR(J6 + 1), FONTAP, Brushes.Black, TABLEX(J11 + 1), J5, stringFormat02)
        e.Graphics.DrawString(PR(J6 + 2), FONTAP, Brushes.Black, TABLEX(J11 + 2), J5, stringFormat02)

        J5 = Y5 + 120

        e.Graphics.DrawString("補強リング", FONTAP, Brushes.Black, TABLEX(11), J5, stringFormat01)
        ' An H(I,2) of zero means no ring is used. In that case, dashes replace all four value
        ' cells in both ring sub-rows.
        If H(I, 2) = 0 Then
            e.Graphics.DrawString("使用しない", FONTAP, Brushes.Black, TABLEX(12), J5, stringFormat01)
            ' J5 + 24 + I3·32 gives Y5+112 and Y5+144, the vertical middles of the two ring
            ' sub-rows.
            J5 = Y5 + 88
            For I3 = 0 To 1
                For I2 = 1 To 4
                    e.Graphics.DrawLine(Pens.Black, TABLEX(I2 + 2) + 10, J5 + 24 + I3 * 32, TABLEX(I2 + 3) - 10, J5 + 24 + I3 * 32)
                Next
            Next

        Else

            e.Graphics.DrawString(HRING(J9), FONTAP, Brushes.Black, TABLEX(12), J5, stringFormat01)
            ' The three AIZ values are divided by H(I,4) and printed in scientific notation, e.g.
            ' 1234567 becomes "1.23457e+06".
            DAT1 = Format(AIZ(I, 6) / H(I, 4), "0.00000e+00")
            DAT2 = Format(AIZ(I, 7) / H(I, 4), "0.00000e+00")
            DAT3 = Format(AIZ(I, 8) / H(I, 4), "0.00000e+00")
            ' The upper sub-row shows the per-piece values and the lower sub-row shows the spacing
            ' with the divided values.
            J5 = Y5 + 104
            e.Graphics.DrawString("1本当り", FONTAP, Brushes.Black, TABLEX(13), J5, stringFormat01)
            e.Graphics.DrawString(PR(J10), FONTAP, Brushes.Black, TABLEX(23), J5, stringFormat02)
            e.Graphics.DrawString(PR(J10 + 1), FONTAP, Brushes.Black, TABLEX(24), J5, stringFormat02)
            e.Graphics.DrawString(PR(J10 + 2), FONTAP, Brushes.Black, TABLEX(25), J5, stringFormat02)
            J5 = Y5 + 136
            e.Graphics.DrawString(PR(J7), FONTAP, Brushes.Black, TABLEX(13), J5, stringFormat01)
            e.Graphics.DrawString(DAT1, FONTAP, Brushes.Black, TABLEX(23), J5, stringFormat02)
            e.Graphics.DrawString(DAT2, FONTAP, Brushes.Black, TABLEX(24), J5, stringFormat02)
            e.Graphics.DrawString(DAT3, FONTAP, Brushes.Black, TABLEX(25), J5, stringFormat02)
        End If
        J5 = Y5 + 168
        e.Graphics.DrawString("合　計", FONTAP, Brushes.Black, TABLEX(11), J5, stringFormat01)
        e.Graphics.DrawString(PR(J12), FONTAP, Brushes.Black, TABLEX(23), J5, stringFormat02)
        e.Graphics.DrawString(PR(J12 + 1), FONTAP, Brushes.Black, TABLEX(24), J5, stringFormat02)
        e.Graphics.DrawString(PR(J12 + 2), FONTAP, Brushes.Black, TABLEX(25), J5, stringFormat02)
        ' The first table ends at Y5+192. Adding 210 leaves an 18 px gap before the next block.
        Y5 = Y5 + 210
        TABLEX(1) = 98
        TABLEX(2) = TABLEX(1) + 128
        TABLEX(3) = TABLEX(2) + 152
        TABLEX(4) = TABLEX(3) + 64
        TABLEX(5) = TABLEX(4) + 96
        TABLEX(6) = TABLEX(5) + 96
        TABLEX(7) = TABLEX(6) + 96

        For I5 = 1 To 6
            TABLEX(I5 + 10) = CInt((TABLEX(I5) + TABLEX(I5 + 1)) / 2)
            TABLEX(I5 + 19) = TABLEX(I5 + 1) - 4
        Next
        ' The second table has no spacing column, so the shape label is centred over columns 2 and
        ' 3 together: (226 + 442) / 2 = 334.
        TABLEX(12) = CInt((TABLEX(2) + TABLEX(4)) / 2)

        TABLEX(I + 19) = TABLEX(I + 1) - 4
        ' Support members are drawn only when D(0) is not 1. Only the values 3 and 4 choose the
        ' subheading and the row count.
        If D(0) <> 1 Then
            If D(0) = 3 Or D(0) = 4 Then
                e.Graphics.DrawString(" （2）支保材", FONTAP, Brushes.Black, TABSET(2), Y5)
                Y5 = Y5 + 24
            End If
            e.Graphics.DrawLine(Pens.Black, TABLEX(1), Y5, TABLEX(7), Y5)
            J3 = Y5 + 64
            I = SECNO - 1
            ' Support-member types index HRING, and their properties sit in 12-entry PR blocks
            ' starting at 1590. For example, type 3 reads PR(1626) to PR(1628).
            J8 = KIRI(I, 1)
            J9 = 1590 + J8 * 12
            J10 = KIRI(I, 2)
            J11 = 1590 + J10 * 12
            J12 = D(41)
            J13 = 1590 + J12 * 12
            ' J14 is the number of body rows: the vertical beam and strut for D(0) = 3, plus the
            ' wale for D(0) = 4.
            If D(0) = 3 Then
                J14 = 2
            ElseIf D(0) = 4 Then
                J14 = 3
            End If
            ' Horizontal lines run from Y5+64 down in 32 px steps. J4 finishes at the table
            ' bottom.
            For I2 = 0 To J14
                J4 = J3 + I2 * 32
                e.Graphics.DrawLine(Pens.Black, TABLEX(1), J4, TABLEX(7), J4)

            Next
            ' Edge 3 is skipped so the shape cell spans the unused spacing column.
            e.Graphics.DrawLine(Pens.Black, TABLEX(1), Y5, TABLEX(1), J4)
            e.Graphics.DrawLine(Pens.Black, TABLEX(2), Y5, TABLEX(2), J4)
            For I2 = 4 To 7
                e.Graphics.DrawLine(Pens.Black, TABLEX(I2), Y5, TABLEX(I2), J4)
            Next

            e.Graphics.DrawString("項　目", FONTAP, Brushes.Black, TABLEX(11), Y5 + 24, stringFormat01)
            e.Graphics.DrawString("形状寸法", FONTAP, Brushes.Black, TABLEX(12), Y5 + 24, stringFormat01)

            e.Graphics.DrawString("断面積", FONTAP, Brushes.Black, TABLEX(14), Y5 + 8, stringFormat01)
            e.Graphics.DrawString("断面二次", FONTAP, Brushes.Black, TABLEX(15), Y5 + 8, stringFormat01)
            e.Graphics.DrawString("モーメント", FONTAP, Brushes.Black, TABLEX(15), Y5 + 24, stringFormat01)
            e.Graphics.DrawString("断面係数", FONTAP, Brushes.Black, TABLEX(16), Y5 + 8, stringFormat01)

            e.Graphics.DrawString("A(mm^2)", FONTAP, Brushes.Black, TABLEX(14), Y5 + 34, stringFormat01)
            e.Graphics.DrawString("I(mm^4)", FONTAP, Brushes.Black, TABLEX(15), Y5 + 40, stringFormat01)
            e.Graphics.DrawString("Z(mm^3)", FONTAP, Brushes.Black, TABLEX(16), Y5 + 34, stringFormat01)


            J5 = Y5 + 72
            e.Graphics.DrawString("縦　梁", FONTAP, Brushes.Black, TABLEX(11), J5, stringFormat01)
            e.Graphics.DrawString(HRING(J12), FONTAP, Brushes.Black, TABLEX(12), J5, stringFormat01)
            e.Graphics.DrawString(PR(J13), FONTAP, Brushes.Black, TABLEX(23), J5, stringFormat02)
            e.Graphics.DrawString(PR(J13 + 1), FONTAP, Brushes.Black, TABLEX(24), J5, stringFormat02)
            e.Graphics.DrawString(PR(J13 + 2), FONTAP, Brushes.Black, TABLEX(25), J5, stringFormat02)

            J5 = Y5 + 104
            ' When D(0) = 3, the strut goes in the second row. When D(0) = 4, the wale takes that
            ' row and the strut moves to the third.
            If D(0) = 3 Then
                e.Graphics.DrawString("切　梁", FONTAP, Brushes.Black, TABLEX(11), J5, stringFormat01)
                e.Graphics.DrawString(HRING(J8), FONTAP, Brushes.Black, TABLEX(12), J5, stringFormat01)
                e.Graphics.DrawString(PR(J9), FONTAP, Brushes.Black, TABLEX(23), J5, stringFormat02)
                e.Graphics.DrawString(PR(J9 + 1), FONTAP, Brushes.Black, TABLEX(24), J5, stringFormat02)
                e.Graphics.DrawString(PR(J9 + 2), FONTAP, Brushes.Black, TABLEX(25), J5, stringFormat02)
                ' The table bottom is at Y5+128. Adding 16 more px gives an advance of 144.
                Y5 = Y5 + 144
            ElseIf D(0) = 4 Then
                e.Graphics.DrawString("腹起し", FONTAP, Brushes.Black, TABLEX(11), J5, stringFormat01)
                e.Graphics.DrawString(HRING(J10), FONTAP, Brushes.Black, TABLEX(12), J5, stringFormat01)
                e.Graphics.DrawString(PR(J11), FONTAP, Brushes.Black, TABLEX(23), J5, stringFormat02)
                e.Graphics.DrawString(PR(J11 + 1), FONTAP, Brushes.Black, TABLEX(24), J5, stringFormat02)
                e.Graphics.DrawString(PR(J11 + 2), FONTAP, Brushes.Black, TABLEX(25), J5, stringFormat02)

                J5 = Y5 + 136
                e.Graphics.DrawString("切　梁", FONTAP, Brushes.Black, TABLEX(11), J5, stringFormat01)
                e.Graphics.DrawString(HRING(J8), FONTAP, Brushes.Black, TABLEX(12), J5, stringFormat01)
                e.Graphics.DrawString(PR(J9), FONTAP, Brushes.Black, TABLEX(23), J5, stringFormat02)
                e.Graphics.DrawString(PR(J9 + 1), FONTAP, Brushes.Black, TABLEX(24), J5, stringFormat02)
                e.Graphics.DrawString(PR(J9 + 2), FONTAP, Brushes.Black, TABLEX(25), J5, stringFormat02)
                ' With one more row, the bottom is at Y5+160, and the advance becomes 176.
                Y5 = Y5 + 176
            End If
        End If

        ' For D(0) other than 1, the check is titled for the arc part, and a "(1)" subheading
        ' pushes the block down 32 px.
        If D(0) = 1 Then
            e.Graphics.DrawString("3. 座屈に対する照査", FONTAP, Brushes.Black, TABSET(2), Y5)
        Else
            e.Graphics.DrawString("3. 小判形円弧部の照査", FONTAP, Brushes.Black, TABSET(2), Y5)
            e.Graphics.DrawString(" （1） 座屈に対する照査", FONTAP, Brushes.Black, TABSET(2), Y5 + 32)
            Y5 = Y5 + 32
        End If

        e.Graphics.DrawString("座屈に対する照査は次式により求めた値Ｐa(許容座屈荷重)が、設計土圧を上回る様にする。", FONTAP, Brushes.Black, TABSET(3) + 8, Y5 + 24)
        ' PR(440 + 35·I) is the Ph value printed on the right, and the next entry is the Pa value.
        J13 = 440 + I * 35
        LINE1 = e.Graphics.MeasureString("Ｐa ", FONTAP).Width
        LINE2 = e.Graphics.MeasureString("Ｐa ＝ ", FONTAP).Width
        LINE3 = e.Graphics.MeasureString(" ２・Ｅ・Ｉ ", FONTAP).Width
        DAT1 = "　2 × " + PR(23) + " × " + PR(880 + I * 20) + "  "
        DAT5 = DAT2 + "^3"
        ' D(3) × 500 is printed as r with a literal "^3" after it. For example, D(3) = 3 gives
        ' 1500, grouped with a thousands separator.
        DAT2 = Format(D(3) * 500, "  ###,##0  ^3")
        ' Both verdict lines are built in advance, and the branch below decides which one is
        ' drawn.
        DAT3 = "＝ " + PR(J13 + 1) + " kN/m^2 > Ph ＝ " + PR(J13) + " kN/m^2   ---- OK"
        DAT4 = "＝ " + PR(J13 + 1) + " kN/m^2 < Ph ＝ " + PR(J13) + " kN/m^2   ---- NG"
        LINE4 = e.Graphics.MeasureString(DAT1, FONTAP).Width
        LINE5 = e.Graphics.MeasureString(DAT2, FONTAP).Width
        LINE6 = e.Graphics.MeasureString(" ＝ " + PR(J13) + " kN/m  ", FONTAP).Width
        LINE7 = e.Graphics.MeasureString(" ＝ " + PR(J13 + 1) + " kN/m   < Ph ＝ " + PR(J13) + " kN/m  ", FONTAP).Width
        Y5 = Y5 + 56
        ' The fraction starts at the width of "Pa ＝ ", so it lines up after the equals sign. Its
        ' numerator is anchored at the fraction's midpoint.
        e.Graphics.DrawString(" ２・Ｅ・Ｉ ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE3 / 2, Y5, stringFormat01)
        e.Graphics.DrawLine(Pens.Black, TABSET(5) + LINE2 - 1, Y5 + 18, TABSET(5) + LINE2 + LINE3 + 8, Y5 + 18)

        e.Graphics.DrawString("Ｐa ", FONTAP, Brushes.Black, TABSET(5), Y5 + 10)
        e.Graphics.DrawString("＝ ", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 10)

        e.Graphics.DrawString(" r^3 ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE3 / 2, Y5 + 20, stringFormat01)
        ' The second line repeats the formula with numbers. Its fraction bar and denominator are
        ' sized from the numerator's width, LINE4.
        e.Graphics.DrawString(DAT1, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE4 / 2, Y5 + 44, stringFormat01)

        e.Graphics.DrawString("＝ ", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 54)
        e.Graphics.DrawLine(Pens.Black, TABSET(5) + LINE2 - 1, Y5 + 62, TABSET(5) + LINE2 + LINE4 + 8, Y5 + 62)
        e.Graphics.DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE4 / 2, Y5 + 64, stringFormat01)

        ' The verdict depends on SL(I,0) < SL(I,1), not on the printed PR strings. When the two
        ' are equal, the NG line is drawn.
        If SL(I, 0) < SL(I, 1) Then
            e.Graphics.DrawString(DAT3, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 88)
        Else
            e.Graphics.DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 88)
        End If
        ' The formula block uses 88 px plus one text line, and the legend starts 120 px below it.
        Y5 = Y5 + 120

        ' In the legend, symbols are anchored at TABSET(5)+55 and descriptions start 3 px to the
        ' right, at +58, with 20 px between lines.
        e.Graphics.DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)
        e.Graphics.DrawString("Ｐa", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringFormat02)
        e.Graphics.DrawString("：許容座屈荷重　(kN/m^2)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)
        LINE8 = e.Graphics.MeasureString("：許容座屈荷重　(kN/m^2) ", FONTAP).Width
        e.Graphics.DrawString("Ph", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringFormat02)
        e.Graphics.DrawString("：設計土圧強度　(kN/m^2)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)
        LINE8 = e.Graphics.MeasureString("Ph ：設計土圧強度　　kN/m^2 ", FONTAP).Width
        e.Graphics.DrawString("Ｅ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 40, stringFormat02)
        e.Graphics.DrawString("：土留め構造の弾性係数（N/mm^2）", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 40)
        LINE8 = e.Graphics.MeasureString("：土留め構造の弾性係数（N/mm^2） ", FONTAP).Width
        e.Graphics.DrawString("Ｉ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 60, stringFormat02)
        e.Graphics.DrawString("：土留め構造の単位長さ当りの断面二次モーメント（mm^4/m）", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 60)
        LINE8 = e.Graphics.MeasureString("：土留め構造の単位長さ当りの断面二次モーメント（mm  ） ", FONTAP).Width
        e.Graphics.DrawString("ｒ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 80, stringFormat02)
        ' The description of r depends on D(0), matching the section-3 title chosen above.
        If D(0) = 1 Then
            e.Graphics.DrawString("：土留め構造の半径（mm）", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 80)
        Else
            e.Graphics.DrawString("：円弧部の半径（mm）", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 80)
        End If

    End Sub
End Class
