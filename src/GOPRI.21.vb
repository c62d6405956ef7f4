' Draws two single report pages for the section chosen by SECNO. The first page prints the
' per-unit-length section property table for liner plate, reinforcing ring and total, then the
' axial compression formulas for the short and long sides. The second page prints the bending
' moment formulas at A, B and C, with the side lengths and the stiffness ratio. Both handlers take
' their values from the shared PR array at offsets computed from SECNO - 1, draw the page frame
' through PrintArea, DateTime, PageNomber and PageFootor, and end with a schematic drawn by VIEW1.
' PrintDocument10 never assigns TABSET, so it depends on the values left by PrintDocument9 or
' earlier code.
Imports Microsoft.Win32
Imports System.Drawing.Printing

Partial Public Class GOPRI
    Inherits Form

    ''' <summary>
    ''' All coordinates are absolute page units. The helpers receive only e.Graphics, and
    ''' HasMorePages is never set here, so each run of this document prints exactly one page.
    ''' </summary>
    Private Sub PrintDocument9_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument9.PrintPage

        ' The shared page counter goes up once per printed page, before the frame helpers run.
        PNO += 1

        PrintArea(e.Graphics)

        DateTime(e.Graphics)
        PageNomber(e.Graphics)
        PageFootor(e.Graphics)
        With e.Graphics

            ' Str puts a leading space before non-negative values, so the number starts slightly
            ' right of x = 20.
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)
            ' These indent stops are shared with PrintDocument10, which reads TABSET(3) and
            ' TABSET(5) without assigning them.
            TABSET(0) = 100 : TABSET(1) = 116
            TABSET(2) = 132 : TABSET(3) = 148
            TABSET(4) = 164 : TABSET(5) = 188
            .DrawString("2. 単位長さ当りの断面性能", FONTAP, Brushes.Black, TABSET(2), 100)
            TABLEX(1) = 98 : TABLEX(2) = TABLEX(1) + 128
            TABLEX(3) = TABLEX(2) + 152 : TABLEX(4) = TABLEX(3) + 64
            TABLEX(5) = TABLEX(4) + 96 : TABLEX(6) = TABLEX(5) + 96
            TABLEX(7) = TABLEX(6) + 96
            For I = 1 To 6
                ' TABLEX(11..16) are column centres, e.g. (98+226)/2 = 162. TABLEX(20..25) sit 4
                ' units inside each right border, e.g. TABLEX(23) = 538 - 4 = 534, and anchor the
                ' numeric columns drawn with stringFormat02.
                TABLEX(I + 10) = CInt((TABLEX(I) + TABLEX(I + 1)) / 2)
                TABLEX(I + 19) = TABLEX(I + 1) - 4
            Next I
            Y5 = 140
            .DrawLine(Pens.Black, TABLEX(1), Y5, TABLEX(7), Y5)
            J3 = Y5 + 64
            I = SECNO - 1
            J7 = 244 + I * 20
            J8 = H(I, 1) : J9 = H(I, 3)
            J10 = 876 + I * 20
            J12 = 879 + I * 20
            ' Horizontal rules fall at y = 204, 236, 268, 300 and 332. The rule at 268 starts at
            ' TABLEX(3), so the item and dimension cells of the ring stay merged over its two
            ' value rows.
            For I2 = 0 To 4
                J4 = J3 + I2 * 32
                If I2 = 2 Then
                    .DrawLine(Pens.Black, TABLEX(3), J4, TABLEX(7), J4)
                Else
                    .DrawLine(Pens.Black, TABLEX(1), J4, TABLEX(7), J4)
                End If
            Next I2
            ' The vertical rules run down to J4, which still holds 332, the last y from the loop
            ' above.
            For I2 = 1 To 7
                .DrawLine(Pens.Black, TABLEX(I2), Y5, TABLEX(I2), J4)
            Next I2
            .DrawString("項　目", FONTAP, Brushes.Black, TABLEX(11), Y5 + 24, stringFormat01)
            .DrawString("形状寸法", FONTAP, Brushes.Black, TABLEX(12), Y5 + 24, stringFormat01)
            .DrawString("間　隔", FONTAP, Brushes.Black, TABLEX(13), Y5 + 8, stringFormat01)
            .DrawString("断面積", FONTAP, Brushes.Black, TABLEX(14), Y5 + 8, stringFormat01)
            .DrawString("断面二次", FONTAP, Brushes.Black, TABLEX(15), Y5 + 8, stringFormat01)
            .DrawString("モーメント", FONTAP, Brushes.Black, TABLEX(15), Y5 + 24, stringFormat01)
            .DrawString("断面係数", FONTAP, Brushes.Black, TABLEX(16), Y5 + 8, stringFormat01)
            .DrawString("@(m)", FONTAP, Brushes.Black, TABLEX(13), Y5 + 34, stringFormat01)
            .DrawString("A(mm^2)", FONTAP, Brushes.Black, TABLEX(14), Y5 + 34, stringFormat01)
            .DrawString("I(mm^4)", FONTAP, Brushes.Black, TABLEX(15), Y5 + 40, stringFormat01)
            .DrawString("Z(mm^3)", FONTAP, Brushes.Black, TABLEX(16), Y5 + 34, stringFormat01)
            J5 = Y5 + 72
            .DrawString("ライナープレート", FONTAP, Brushes.Black, TABLEX(11), J5, stringFormat01)
            .DrawString(LINERP(J8), FONTAP, Brushes.Black, TABLEX(12), J5, stringFormat01)
            J6 = 870 + I * 20 : J11 = 23
            ' The liner plate has no spacing value, so a dash fills that cell.
            .DrawLine(Pens.Black, TABLEX(3) + 10, J5 + 8, TABLEX(4) - 10, J5 + 8)
            .DrawString(PR(J6), FONTAP, Brushes.Black, TABLEX(23), J5, stringFormat02)
            .DrawString(PR(J6 + 1), FONTAP, Brushes.Black, TABLEX(24), J5, stringFormat02)
            .DrawString(PR(J6 + 2), FONTAP, Brushes.Black, TABLEX(25), J5, stringFormat02)
            J5 = Y5 + 120
            .DrawString("補強リング", FONTAP, Brushes.Black, TABLEX(11), J5, stringFormat01)
            If H(I, 2) = 0 Then
                .DrawString("使用しない", FONTAP, Brushes.Black, TABLEX(12), J5, stringFormat01)
                J5 = Y5 + 88
                For I3 = 0 To 1
                    For I2 = 1 To 4
                        .DrawLine(Pens.Black, TABLEX(I2 + 2) + 10, J5 + 24 + I3 * 32, TABLEX(I2 + 3) - 10, J5 + 24 + I3 * 32)
                    Next I2
                Next I3
            Else
                .DrawString(HRING(J9), FONTAP, Brushes.Black, TABLEX(12), J5, stringFormat01)
                ' Per-unit-length ring properties are the per-ring values AIZ(I,6..8) divided by
                ' H(I,4), shown in exponent form with five decimals; for example, 123456 / 0.5
                ' prints as 2.46912e+05.
                DAT1 = Format(AIZ(I, 6) / H(I, 4), "0.00000e+00")
                DAT2 = Format(AIZ(I, 7) / H(I, 4), "0.00000e+00")
                DAT3 = Format(AIZ(I, 8) / H(I, 4), "0.00000e+00")
                J5 = Y5 + 104
                ' The first ring row shows the per-ring values PR(J10..J10+2). The second row
                ' shows the spacing PR(J7) beside the divided values.
                .DrawString("1本当り", FONTAP, Brushes.Black, TABLEX(13), J5, stringFormat01)
                .DrawString(PR(J10), FONTAP, Brushes.Black, TABLEX(23), J5, stringFormat02)
                .DrawString(PR(J10 + 1), FONTAP, Brushes.Black, TABLEX(24), J5, stringFormat02)
                .DrawString(PR(J10 + 2), FONTAP, Brushes.Black, TABLEX(25), J5, stringFormat02)
                J5 = Y5 + 136
                .DrawString(PR(J7), FONTAP, Brushes.Black, TABLEX(13), J5, stringFormat01)
                .DrawString(DAT1, FONTAP, Brushes.Black, TABLEX(23), J5, stringFormat02)
                .DrawString(DAT2, FONTAP, Brushes.Black, TABLEX(24), J5, stringFormat02)
                .DrawString(DAT3, FONTAP, Brushes.Black, TABLEX(25), J5, stringFormat02)
            End If
            J5 = Y5 + 168
            .DrawString("合　計", FONTAP, Brushes.Black, TABLEX(11), J5, stringFormat01)
            ' The totals come from PR(J12..J12+2), the three slots right after the liner plate's
            ' block at J6 + 3.
            .DrawString(PR(J12), FONTAP, Brushes.Black, TABLEX(23), J5, stringFormat02)
            .DrawString(PR(J12 + 1), FONTAP, Brushes.Black, TABLEX(24), J5, stringFormat02)
            .DrawString(PR(J12 + 2), FONTAP, Brushes.Black, TABLEX(25), J5, stringFormat02)
            ' Section 3 starts 224 below the table top, at y = 364.
            Y5 = Y5 + 224
            .DrawString("3. 作用応力の算定", FONTAP, Brushes.Black, TABSET(2), Y5)
            .DrawString("(1)　圧縮応力（軸力）の算定", FONTAP, Brushes.Black, TABSET(3), Y5 + 32)

            ' Earth pressure data uses a stride of 35 and the result blocks a stride of 50. With I
            ' = 0, P is PR(440), NA-C is PR(1080) and NB-C is PR(1082).
            Y5 = Y5 + 64 : J17 = 440 + I * 35
            J8 = H(I, 1) : J9 = H(I, 3)
            J20 = 442 + I * 35 : J21 = 1080 + I * 50 : J22 = 1081 + I * 50
            J23 = 870 + I * 20 : J24 = 23
            ' LINE1 is the width of the symbol plus a space. It serves as an indent so the
            ' substituted line and the result line start under the equals sign.
            LINE1 = .MeasureString("ＮA-C ", FONTAP).Width
            LINE2 = .MeasureString("ＮA-C ＝ ", FONTAP).Width
            LINE3 = .MeasureString(" Ｐ・ａ／２", FONTAP).Width
            ' The same P is multiplied by PR(14) for NB-C and by PR(6) for NA-C, matching b and a
            ' in the printed formulas.
            DAT1 = "＝ " & PR(J17) & " × " & PR(14) & " ／ 2 "
            DAT5 = "＝ " & PR(J17) & " × " & PR(6) & " ／ 2 "
            DAT3 = "＝ " & PR(J21 + 2) & " kN/m"
            DAT7 = "＝ " & PR(J21) & " kN/m"
            .DrawString("ＮB-C ＝ Ｐ・ｂ／２", FONTAP, Brushes.Black, TABSET(5), Y5)
            .DrawString(DAT1, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 24)
            .DrawString(DAT3, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 48)
            Y5 = Y5 + 80
            .DrawString("ＮA-C ＝ Ｐ・ａ／２", FONTAP, Brushes.Black, TABSET(5), Y5)
            .DrawString(DAT5, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 24)
            .DrawString(DAT7, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 48)
            Y5 = Y5 + 80
            .DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)
            Y5 = Y5 + 20
            .DrawString("ＮB-C", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringFormat02)
            .DrawString("：短辺圧縮応力　(kN/m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)
            .DrawString("ｂ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringFormat02)
            .DrawString("：長辺長　(m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)
            .DrawString("Ｐ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 40, stringFormat02)
            .DrawString("：等分布土圧(=Ph)（kN/m^2）", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 40)
            LINE8 = .MeasureString("：等分布土圧(=Ph)（kN/m ）", FONTAP).Width
            .DrawString("ＮA-C", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 60, stringFormat02)
            .DrawString("：長辺圧縮応力　(kN/m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 60)
            .DrawString("ａ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 80, stringFormat02)
            .DrawString("：短辺長　(m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 80)

            ' PLANX, PLANY, VIEWSCALE and GRAPPATH are assigned to shared fields just before
            ' VIEW1, which is passed only the Graphics object.
            PLANX = 250 : PLANY = Y5 + 130

            ' The figure number follows the section; SECNO = 1 gives 図－3.2.
            DAT1 = Format(SECNO + 2, "#")
            .DrawString("図－" & DAT1 & ".2　模　式　図", FONTAP, Brushes.Black, 380, PLANY + 250, stringFormat01)
            VIEWSCALE = 1
            GRAPPATH = GRAP(1, 1)
            VIEW1(e.Graphics)
        End With
    End Sub

    Private Sub PrintDocument10_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument10.PrintPage

        PNO += 1

        PrintArea(e.Graphics)

        DateTime(e.Graphics)
        PageNomber(e.Graphics)
        PageFootor(e.Graphics)
        With e.Graphics

            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)
            Y5 = 100
            ' This uses the same section index as PrintDocument9, and TABSET still holds the stops
            ' assigned there.
            I = SECNO - 1

            J7 = 440 + I * 35
            J8 = H(I, 1) : J9 = H(I, 3)
            ' J12 = 1081 + I*50 points into the same result block as page 9. Offsets 1, 3 and 4
            ' hold MA, MB and MC, interleaved with NA-C at offset 0 and NB-C at offset 2.
            J10 = 442 + I * 35 : J11 = 1080 + I * 50 : J12 = 1081 + I * 50
            J13 = 870 + I * 20 : J14 = 23

            .DrawString("(2)　曲げモーメントの算定", FONTAP, Brushes.Black, TABSET(3), Y5)

            LINE1 = .MeasureString("ＭA ", FONTAP).Width
            LINE2 = .MeasureString("ＭA ＝ ", FONTAP).Width
            LINE3 = .MeasureString(" （－２ｋ2＋２ｋ＋１）Ｐ・ｂ ", FONTAP).Width
            LINE10 = .MeasureString(" （ｋ2－ｋ＋１）Ｐ・ｂ ", FONTAP).Width
            LINE11 = .MeasureString(" （ｋ2＋２ｋ－２）Ｐ・ｂ ", FONTAP).Width
            ' Each substitution line inserts k = PR(30), P = PR(J7) and b = PR(14) into its
            ' formula. MC carries a leading minus and is divided by 12, while MA and MB are
            ' divided by 24.
            DAT3 = "＝ ( -2 × " & PR(30) & "^2＋ 2 × " & PR(30) & " ＋ 1 ) × " & PR(J7) & " × " & PR(14) & "^2／ 24"
            DAT5 = "＝ －( " & PR(30) & "^2 － " & PR(30) & " ＋ 1 ) × " & PR(J7) & " × " & PR(14) & "^2／ 12"
            DAT4 = "＝ ( " & PR(30) & "^2 ＋ 2 × " & PR(30) & " － 2 ) × " & PR(J7) & " × " & PR(14) & "^2／ 24"

            LINE4 = .MeasureString(DAT3, FONTAP).Width
            LINE5 = .MeasureString(DAT4, FONTAP).Width
            LINE6 = .MeasureString(DAT5, FONTAP).Width
            DAT6 = "＝ ( -2 × " & PR(30) & "  "
            DAT7 = "＝ －( " & PR(30) & "  "
            DAT8 = "＝ ( " & PR(30) & "  "

            LINE7 = .MeasureString(DAT6, FONTAP).Width
            LINE8 = .MeasureString(DAT7, FONTAP).Width
            LINE9 = .MeasureString(DAT8, FONTAP).Width

            DAT9 = "＝ " & PR(J12) & " kN・m/m"
            DAT10 = "＝ " & PR(J12 + 2) & " kN・m/m"
            DAT11 = "＝ " & PR(J12 + 3) & " kN・m/m"
            Y5 = Y5 + 32
            .DrawString("ＭA ＝ （-２ｋ^2＋２ｋ＋１）Ｐ・ｂ^2／ 24", FONTAP, Brushes.Black, TABSET(5), Y5)
            .DrawString(DAT3, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 24)
            .DrawString(DAT9, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 48)

            Y5 = Y5 + 72
            .DrawString("ＭB ＝ （ｋ^2＋２ｋ－２）Ｐ・ｂ^2／ 24", FONTAP, Brushes.Black, TABSET(5), Y5)
            .DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 24)
            .DrawString(DAT10, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 48)

            Y5 = Y5 + 72
            .DrawString("ＭC ＝ －（ｋ^2－ｋ＋１）Ｐ・ｂ^2／ 12", FONTAP, Brushes.Black, TABSET(5), Y5)
            .DrawString(DAT5, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 24)
            .DrawString(DAT11, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 48)

            Y5 = Y5 + 72
            .DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)
            Y5 = Y5 + 20
            .DrawString("ＭA、ＭB、ＭC", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringFormat02)
            .DrawString("：曲げモーメント　(kN・m/m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)
            .DrawString("Ｐ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringFormat02)
            .DrawString("：等分布土圧(=Ph)（kN/m^2）", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)
            LINE8 = .MeasureString("：等分布土圧(=Ph)（kN/m  ）", FONTAP).Width

            ' a = D(3) and b = D(11) get a thousands separator and three decimals, e.g. 2.5
            ' becomes "  2.500  ". DAT4 is overwritten only after the MB substitution line has
            ' been drawn; doing it earlier would print b in place of that line.
            DAT2 = Format(D(3) * 1, "  ###,##0.000  ")
            DAT4 = Format(D(11) * 1, "  ###,##0.000  ")

            .DrawString("ａ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 40, stringFormat02)
            .DrawString("：短辺長（m）＝" & DAT2 & " m", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 40)
            .DrawString("ｂ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 60, stringFormat02)
            .DrawString("：長辺長（m）＝" & DAT4 & " m", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 60)
            .DrawString("ｋ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 80, stringFormat02)
            ' k comes from the same PR(30) entry used in the substitutions, so the legend matches
            ' the formulas.
            .DrawString("：剛比　k＝ａ／ｂ＝ " & PR(30), FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 80)

            PLANX = 150 : PLANY = Y5 + 120
            DAT1 = Format(SECNO + 2, "#")
            ' SECNO = 1 gives 図－3.3. The caption sits 232 below PLANY here, against 250 on page 9.
            .DrawString("図－" & DAT1 & ".3　模　式　図", FONTAP, Brushes.Black, 380, PLANY + 232, stringFormat01)
            VIEWSCALE = 1
            ' This page uses the second schematic image, GRAP(1,2), with the same per-call
            ' placement fields set as on page 9.
            GRAPPATH = GRAP(1, 2)
            VIEW1(e.Graphics)

        End With
    End Sub

End Class
