' Prints one page of a calculation sheet for the section chosen by SECNO. The sheet shows the
' axial compressive force N = P·r, the bending moment M = P·r·δo/(1−P/Pcr) and the buckling load
' Pcr = 3·E·I/r^3. Each formula is printed as symbols, then with the numbers substituted, then as
' a result. Inputs come from shared form state: the r and E values are derived from D, SL and AIZ
' give per-section values in row SECNO−1, and PR gives preformatted strings at slots computed from
' that row. Text sits on fixed tab columns and a running vertical position Y5, and font-measured
' widths keep the fraction bars and centered terms aligned.
Imports System.Drawing.Printing
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System
Imports Microsoft.VisualBasic.FileIO
Imports System.Drawing.Drawing2D

Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Because e.HasMorePages is never set here, the print job ends after this single page.
    ''' </summary>
    Private Sub PrintDocument6_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument6.PrintPage
        Dim myGraphics As Graphics = e.Graphics    '描画するGraphicsオブジェクトを取得する

        ' 用紙を出力
        PNO = PNO + 1
        ' PNO has just been incremented, so it already counts this page when the header and footer
        ' helpers below are called.
        Call PrintArea(myGraphics)
        Call DateTime(myGraphics)              ' 日付を印刷
        Call PageNomber(myGraphics)            ' ページ番号を印刷
        Call PageFootor(myGraphics)            ' 頁番号あて名を印刷

        ' Str adds a leading space for non-negative numbers, so BPNON is drawn slightly right of x
        ' 20 near the bottom of the page.
        myGraphics.DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)
        '///////////////////////////////////////////////////
        '項　目　印　字
        TABSET(0) = 100 + 000
        ' The columns step 16 units from x 100 to 164, then 24 more to 188. Headings use columns 2
        ' and 3, and every formula line starts at column 5.
        TABSET(1) = 100 + 016
        TABSET(2) = 100 + 032
        TABSET(3) = 100 + 048
        TABSET(4) = 100 + 064
        TABSET(5) = 100 + 088

        myGraphics.DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)
        Y5 = 164 + 000
        I = SECNO - 1
        J7 = 440 + I * 35
        J8 = H(I, 1)
        J9 = H(I, 3)
        J10 = 442 + I * 35

        J11 = 1080 + I * 50
        J12 = 1081 + I * 50
        J13 = 870 + I * 20
        J14 = 023
        J15 = 1117 + I * 50
        ' LINE1 is the width of the symbol column, so each following '＝' line lines up under the
        ' one above it.
        LINE1 = myGraphics.MeasureString("Ｎ ", FONTAP).Width
        LINE2 = myGraphics.MeasureString("Ｎ ＝ ", FONTAP).Width
        LINE3 = myGraphics.MeasureString(" Ｐ・ｒ ", FONTAP).Width
        ' The radius is half of D(3): with D(3) = 10 the format gives '5.000' padded with spaces.
        ' PR(J7) supplies P as text that is already formatted.
        DAT2 = Format$(D(3) * 0.5, "  ###,##0.000  ")
        DAT1 = "＝ " + PR(J7) + " × " + DAT2 + "  "

        ' When D(0) = 1, the top-level section heading is printed and results come from the block
        ' at 1080 + I*50. Any other value prints the arc-part subheading and reads results at 1117
        ' + I*50, with the moment one slot further on.
        If D(0) = 1 Then
            myGraphics.DrawString("4. 作用応力の算定", FONTAP, Brushes.Black, TABSET(2), 100)
            myGraphics.DrawString("(1)　圧縮応力（軸力）の算定", FONTAP, Brushes.Black, TABSET(3), 132)
            DAT3 = "＝ " + PR(J11) + " kN/m"
        Else
            myGraphics.DrawString("(2）円弧部　作用応力の算定", FONTAP, Brushes.Black, TABSET(3), 100)
            myGraphics.DrawString("  1)　圧縮応力（軸力）の算定", FONTAP, Brushes.Black, TABSET(3), 132)
            DAT3 = "＝ " + PR(J15) + " kN/m"
        End If

        myGraphics.DrawString("Ｎ ＝  Ｐ・ｒ ", FONTAP, Brushes.Black, TABSET(5), Y5)
        myGraphics.DrawString(DAT1, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 24)
        myGraphics.DrawString(DAT3, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 48)

        Y5 = Y5 + 80

        myGraphics.DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)
        myGraphics.DrawString("Ｎ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringFormat02)
        myGraphics.DrawString("：圧縮応力　(kN/m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)

        myGraphics.DrawString("Ｐ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringFormat02)
        myGraphics.DrawString("：等分布土圧(=Ph)（kN/m^2）", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)
        LINE8 = myGraphics.MeasureString("：等分布土圧(=Ph)（kN/m ）", FONTAP).Width
        myGraphics.DrawString("ｒ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 40, stringFormat02)
        myGraphics.DrawString("：土留め構造の半径（m）", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 40)

        Y5 = Y5 + 88
        LINE1 = myGraphics.MeasureString("Ｐcr ", FONTAP).Width
        LINE2 = myGraphics.MeasureString("Ｐcr ＝ ", FONTAP).Width
        LINE3 = myGraphics.MeasureString(" （１－Ｐ／Ｐcr） ", FONTAP).Width
        DAT1 = Format$(D(3) * 0.5, "  ###,##0.000  ")
        ' δo is 0.01·r, computed as D(3)*5/1000. For D(3) = 10 this is 0.050000, shown with six
        ' decimals.
        DAT2 = Format$(D(3) * 5 / 1000, "  ##0.000000  ")
        DAT3 = PR(J7) + " × " + DAT1 + " × " + DAT2
        ' SL(I,2) is scaled by 1000 and printed as Pcr in kN/m^2, both here and in the Pcr result
        ' further down.
        DAT5 = Format$(SL(I, 2) * 1000, " ###,##0.00 ")
        DAT4 = " ( 1 － " + PR(J7) + " ／ " + DAT5 + " )"
        LINE4 = myGraphics.MeasureString(DAT3, FONTAP).Width

        LINE5 = myGraphics.MeasureString(DAT4, FONTAP).Width
        ' The numeric fraction bar must span whichever of the numerator and denominator is wider,
        ' so LINE4 takes the larger width.
        If LINE4 < LINE5 Then LINE4 = LINE5
        If D(0) = 1 Then
            myGraphics.DrawString("(2)　曲げモーメントの算定", FONTAP, Brushes.Black, TABSET(3), Y5)
            DAT11 = "＝ " + PR(J12) + " kN・m/m"
        Else
            myGraphics.DrawString("  2)　曲げモーメントの算定", FONTAP, Brushes.Black, TABSET(3), Y5)
            DAT11 = "＝ " + PR(J15 + 1) + " kN・m/m"
        End If

        Y5 = Y5 + 32
        ' Each fraction is drawn as the numerator at Y5, the bar at Y5+18 and the denominator at
        ' Y5+20, with the '＝' at Y5+10 between them. The x given for the terms is the bar's
        ' midpoint, offset by LINE2 past the symbol and equals sign.
        myGraphics.DrawString(" Ｐ・ｒ・δo ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE3 / 2, Y5, stringFormat01)
        myGraphics.DrawLine(Pens.Black, TABSET(5) + LINE2 - 1, Y5 + 18, TABSET(5) + LINE2 + LINE3 + 8, Y5 + 18)
        myGraphics.DrawString("Ｍ ", FONTAP, Brushes.Black, TABSET(5), Y5 + 10)
        myGraphics.DrawString("＝ ", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 10)
        myGraphics.DrawString(" （１－Ｐ／Ｐcr） ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE3 / 2, Y5 + 20, stringFormat01)
        myGraphics.DrawString(DAT3, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE4 / 2, Y5 + 44, stringFormat01)
        myGraphics.DrawString("＝ ", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 54)
        myGraphics.DrawLine(Pens.Black, TABSET(5) + LINE2 - 1, Y5 + 62, TABSET(5) + LINE2 + LINE4 + 8, Y5 + 62)
        myGraphics.DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE4 / 2, Y5 + 64, stringFormat01)

        ' The result string chosen by the D(0) branch goes on the third row, below the substituted
        ' fraction.
        myGraphics.DrawString(DAT11, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 88)

        LINE1 = myGraphics.MeasureString("Ｐcr ", FONTAP).Width
        LINE2 = myGraphics.MeasureString("Ｐcr ＝ ", FONTAP).Width
        LINE3 = myGraphics.MeasureString(" ３・Ｅ・Ｉ ", FONTAP).Width

        DAT7 = Format$(D(20) * 1000000, " 0.000e+00 ")
        DAT8 = Format$(AIZ(I, 10) / 10 ^ 12, " 0.00000e+00 ")
        DAT1 = "　3 × " + DAT7 + " × " + DAT8 + "  "
        ' DAT6 holds the radius text once more, and it is reused below in the δo substitution
        ' line.
        DAT6 = Format$(D(3) * 0.5, "  #,##0.000  ")
        DAT2 = DAT6 + "^3"
        DAT5 = Format$(SL(I, 2) * 1000, " ###,##0.00  ")
        DAT3 = "＝ " + DAT5 + " kN/m^2  "

        LINE4 = myGraphics.MeasureString(DAT1, FONTAP).Width
        LINE5 = myGraphics.MeasureString(DAT2, FONTAP).Width
        LINE6 = myGraphics.MeasureString(DAT3, FONTAP).Width

        ' Y5 advances 120 past the moment block so that the Pcr fraction starts below the moment's
        ' result row at Y5+88.
        Y5 = Y5 + 120
        myGraphics.DrawString(" ３・Ｅ・Ｉ ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE3 / 2, Y5, stringFormat01)
        myGraphics.DrawLine(Pens.Black, TABSET(5) + LINE2 - 1, Y5 + 18, TABSET(5) + LINE2 + LINE3 + 8, Y5 + 18)
        myGraphics.DrawString("Ｐcr ", FONTAP, Brushes.Black, TABSET(5), Y5 + 10)
        myGraphics.DrawString("＝ ", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 10)
        myGraphics.DrawString(" r^3 ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE3 / 2, Y5 + 20, stringFormat01)
        myGraphics.DrawString(DAT1, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE4 / 2, Y5 + 44, stringFormat01)
        myGraphics.DrawString("＝ ", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 54)
        myGraphics.DrawLine(Pens.Black, TABSET(5) + LINE2 - 1, Y5 + 62, TABSET(5) + LINE2 + LINE4 + 8, Y5 + 62)
        myGraphics.DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE4 / 2, Y5 + 64, stringFormat01)
        myGraphics.DrawString(DAT3, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 88)

        Y5 = Y5 + 120

        myGraphics.DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)
        myGraphics.DrawString("Ｍ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringFormat02)
        myGraphics.DrawString("：曲げモーメント　(kN・m/m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)

        myGraphics.DrawString("Ｐ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringFormat02)
        myGraphics.DrawString("：等分布土圧(=Ph)（kN/m^2）", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)
        LINE8 = myGraphics.MeasureString("：等分布土圧(=Ph)（kN/m  ）", FONTAP).Width

        myGraphics.DrawString("ｒ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 40, stringFormat02)
        myGraphics.DrawString("：土留め構造の半径（m）", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 40)

        myGraphics.DrawString("δo", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 60, stringFormat02)
        myGraphics.DrawString("：半径方向の最大変形量（m）", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 60)
        ' δo is printed as a definition and then substituted using the same radius text DAT6 and
        ' the same D(3)*5/1000 value as the moment formula, so both places show matching numbers.
        myGraphics.DrawString("δo ＝ 0.01・ｒ", FONTAP, Brushes.Black, TABSET(5) + 66, Y5 + 80)

        LINE7 = myGraphics.MeasureString("δo ", FONTAP).Width

        DAT5 = Format$(D(3) * 5 / 1000, "  ##0.000000 m ")
        myGraphics.DrawString("＝ 0.01 × " + DAT6 + " ＝ " + DAT5, FONTAP, Brushes.Black, TABSET(5) + 66 + LINE7, Y5 + 100)

        myGraphics.DrawString("Ｐcr", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 120, stringFormat02)
        ' The Pcr legend entry names the value whose numbers appear in the fraction above and in
        ' DAT3.
        myGraphics.DrawString("：限界座屈荷重　(kN/m^2)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 120)
        LINE8 = myGraphics.MeasureString("：限界座屈荷重　(kN/m  ) ", FONTAP).Width

    End Sub
End Class
