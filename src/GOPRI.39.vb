' Renders the allowable-stress and bending-stress check for one section as a printed page. The
' PrintPage handler bumps the shared page counter and draws the common page frame through helper
' routines. It then writes formulas whose numbers are preformatted strings taken from the PR
' table, at offsets derived from the current section. Y5 acts as a running vertical cursor,
' advanced after each block so later lines sit below earlier ones.
Imports System.Drawing.Printing

Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    '印刷ファイル作成 NEW VERSION 30/8/10
    Private Sub PrintDocument31_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument31.PrintPage
        ' PNO counts the pages printed across calls of this handler.
        PNO = PNO + 1
        PrintArea(e.Graphics)
        DateTime(e.Graphics)
        PageNomber(e.Graphics)
        PageFootor(e.Graphics)
        With e.Graphics
            ' Tab stops are x positions; TABSET(3) to TABSET(5) indent the heading levels and the
            ' formula body.
            TABSET(0) = 100
            TABSET(1) = 116
            TABSET(2) = 132
            TABSET(3) = 148
            TABSET(4) = 164
            TABSET(5) = 188
            I = SECNO - 1
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20.0!, 1100.0!)

            Y5 = 100
            .DrawString("(3)　応力度", FONTAP, Brushes.Black, TABSET(3), Y5)

            J18 = 2000 + I * 71
            J19 = 2820
            J20 = 2830
            J21 = 2840
            J22 = 2850
            J23 = 1915 + I * 4
            J24 = 1917 + I * 4
            J25 = 1122 + I * 50
            J26 = 2024 + I * 71

            .DrawString("   1) 許容応力度", FONTAP, Brushes.Black, TABSET(3), Y5 + 32)
            LINE1 = .MeasureString("σsa ", FONTAP).Width
            LINE2 = .MeasureString("σsa ＝ ", FONTAP).Width
            Y5 = Y5 + 56
            ' KIRI(I, 2) picks a 12-entry block in PR: for J11 = 3 the flange width shown in l/b
            ' is PR(1633), and the section modulus text DAT2 is PR(1629).
            J11 = KIRI(I, 2)
            J12 = 1597 + J11 * 12
            J13 = 1799 + I * 10
            J14 = 2024 + I * 71
            LINE1 = .MeasureString("σs ", FONTAP).Width
            LINE2 = .MeasureString("σs ＝ ", FONTAP).Width
            LINE3 = .MeasureString(" Z ", FONTAP).Width

            DAT2 = PR(1593 + J11 * 12)
            LINE5 = .MeasureString(DAT2, FONTAP).Width
            LINE6 = .MeasureString("σsa ", FONTAP).Width

            DAT6 = Format$(1000000, "0.0e+00")

            ' Each section owns 71 PR entries starting at J26. For I = 1, J26 = 2095, so the
            ' moment DAT25 is PR(2096), the stress DAT26 is PR(2097) and the allowable stress
            ' DAT27 is PR(2098).
            DAT24 = PR(J26 + 0)
            DAT25 = PR(J26 + 1)
            DAT26 = PR(J26 + 2)
            DAT27 = PR(J26 + 3)
            DAT29 = PR(J26 - 5)
            DAT30 = PR(J26 - 4)
            ' D(13) is scaled by 1000 and given a thousands separator, so 6.5 prints as "6,500".
            DAT28 = Format$(D(13) * 1000, "###,##0")
            DAT11 = "l/b ＝ " + DAT28 + " ／ " + PR(J12) + " ＝ " + PR(J13)
            .DrawString(DAT11, FONTAP, Brushes.Black, TABSET(5), Y5)
            Y5 = Y5 + 24

            ' The l/b value in KIRI(I, 9) only selects which formula text is printed; the result
            ' line shows the stored DAT27 in either branch.
            RCX1 = KIRI(I, 9)
            If RCX1 <= 4.5 Then
                .DrawString(" l/b ≦ 4.5", FONTAP, Brushes.Black, TABSET(5), Y5 + 0)
                DAT4 = "σsa ＝ 140 × ( σsa ／ 140 ) × " + PR(17)
                DAT5 = "＝ 140 × ( " + PR(36) + " ／ 140 ) × " + PR(17)
            ElseIf RCX1 <= 30 Then
                .DrawString("  4.5 ＜ l/b ≦ 30", FONTAP, Brushes.Black, TABSET(5), Y5 + 0)
                DAT4 = "σsa ＝ { 140 － 2.4 × ( l/b － 4.5 ) } × ( σsa ／ 140 ) × " + PR(17)
                DAT5 = "＝ { 140 － 2.4 × (" + DAT28 + "／" + PR(J12) + " - 4.5)} × ( " + PR(36) + "／140) × " + PR(17)
            End If
            ' DAT5 and the result line are indented by the width of "σsa " so that their equals
            ' signs line up under the one in DAT4.
            .DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5), Y5 + 24)
            .DrawString(DAT5, FONTAP, Brushes.Black, TABSET(5) + LINE6, Y5 + 48)
            .DrawString("＝ " + DAT27 + " N/mm^2", FONTAP, Brushes.Black, TABSET(5) + LINE6, Y5 + 72)
            Y5 = Y5 + 96
            .DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)
            .DrawString("l", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringFormat02)
            .DrawString("：フランジの固定点間距離 (mm)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)
            .DrawString("ｂ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringFormat02)
            .DrawString("：フランジ幅　(mm)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)
            Y5 = Y5 + 44
            .DrawString(" 2)　応力度", FONTAP, Brushes.Black, TABSET(4), Y5)

            ' The OK/NG verdict compares SIHO(10, 12) against D(33)·D(14), not the printed
            ' strings.
            If SIHO(10, 12) > D(33) * D(14) Then
                DAT4 = "＝ " + DAT26 + " N/mm^2  >  σsa ＝ " + DAT27 + " N/mm^2  " + "------ NG "
            Else
                DAT4 = "＝ " + DAT26 + " N/mm^2  <  σsa ＝ " + DAT27 + " N/mm^2  " + "------ OK "
            End If
            ' The numerator multiplies the moment by 1.0e+06, turning kN·m into N·mm so that
            ' dividing by Z in mm^3 gives N/mm^2.
            DAT1 = DAT25 + "×" + DAT6

            LINE4 = .MeasureString(DAT1, FONTAP).Width
            LINE6 = .MeasureString("＝ " + DAT26 + " N/mm ", FONTAP).Width
            LINE7 = .MeasureString("＝ " + DAT26 + " N/mm" + "    <  σsa ＝ " + DAT27 + " N/mm ", FONTAP).Width

            ' The fraction bar spans the wider of the numerator and denominator, and both are
            ' centred over its midpoint.
            If LINE4 > LINE5 Then
                LINE8 = LINE4
            Else
                LINE8 = LINE5
            End If

            Y5 = Y5 + 24
            ' The symbolic M/Z fraction starts after "σs ＝ " (LINE2), and its bar runs just past
            ' the width of " Z ".
            .DrawString(" Ｍ ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE3 / 2, Y5, stringFormat01)
            .DrawLine(Pens.Black, TABSET(5) + LINE2 - 1, Y5 + 18, TABSET(5) + LINE2 + LINE3 + 2, Y5 + 18)
            .DrawString("σs ＝ ", FONTAP, Brushes.Black, TABSET(5), Y5 + 10)
            .DrawString(" Ｚ ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE3 / 2, Y5 + 20, stringFormat01)
            .DrawString(DAT1, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE8 / 2, Y5 + 44, stringFormat01)
            .DrawLine(Pens.Black, TABSET(5) + LINE2 - 1, Y5 + 62, TABSET(5) + LINE2 + LINE8 + 2, Y5 + 62)
            .DrawString("＝ ", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 54)
            .DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE8 / 2, Y5 + 64, stringFormat01)
            .DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 88)
            ' The 118-unit step clears the two fractions and the verdict line before the symbol
            ' legend is drawn.
            Y5 = Y5 + 118
            .DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)
            .DrawString("Ｍ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringFormat02)
            .DrawString("：曲げモーメント　(kN・m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)
            .DrawString("Ｚ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringFormat02)
            .DrawString("：断面係数  (mm^3)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)
            Y5 = Y5 + 52
        End With


    End Sub

End Class
