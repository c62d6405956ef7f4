' Prints one page of a per-section calculation sheet. It advances the page counter, draws the
' shared page furniture, then lays out two stress checks as stacked fractions and finishes with a
' schematic drawing. The section index I = SECNO - 1 picks rows of MN and SL and sets the J
' offsets into the PR table of preformatted strings, so SECNO, PR, MN, SL and D must be filled
' before printing starts. Fraction bars and plus signs are placed from MeasureString widths of the
' same strings that are drawn, so the layout follows the actual number widths. Each check prints
' OK or NG by comparing an absolute stress with the product of two D entries.
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports VB = Microsoft.VisualBasic

Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' PNO is incremented before PageNomber is called, so any number that helper prints from PNO
    ''' already counts this page.
    ''' </summary>
    Private Sub PrintDocument28_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument28.PrintPage

        PNO = PNO + 1
        PrintArea(e.Graphics)
        DateTime(e.Graphics)
        PageNomber(e.Graphics)
        PageFootor(e.Graphics)

        With e.Graphics

            ' The tab stops are 16 apart: 100, 116, 132, 148 and 164. TABSET(5) adds another 24,
            ' giving 188. Section headings start at TABSET(3) and the formulas start at TABSET(5).
            TABSET(0) = 100
            TABSET(1) = 100 + 1 * 16
            TABSET(2) = 100 + 2 * 16
            TABSET(3) = 100 + 3 * 16
            TABSET(4) = 100 + 4 * 16
            TABSET(5) = 100 + 4 * 16 + 24

            ' SECNO is 1-based while the MN and SL rows and the PR offsets are 0-based. For
            ' example, SECNO = 2 gives I = 1.
            I = SECNO - 1

            '*****************************************************************************
            J6 = 440 + 35 * I
            ' Each section owns a block in PR with strides of 20, 35 or 50 per section. For I = 1
            ' this gives J12 = 893, J13 = 497, J16 = 903 and J17 = 1130.
            J7 = 246 + 20 * I
            J8 = 247 + 20 * I
            J9 = 1084 + 50 * I
            J10 = 248 + 20 * I
            J11 = 249 + 20 * I
            J12 = 873 + 20 * I
            J13 = 462 + 35 * I
            J14 = 463 + 35 * I
            J15 = 1085 + 50 * I
            J16 = 883 + 20 * I
            J17 = 1080 + 50 * I
            J18 = 1105 + 50 * I

            ' BPNON is printed at a fixed spot near the bottom left of the page, independent of
            ' Y5.
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)

            '*************************************************************************************************

            Y5 = 100

            .DrawString("   3)-3　継手板の応力度", FONTAP, Brushes.Black, TABSET(3), Y5)

            DAT8 = "ＮA-C "
            DAT9 = "ＭAI "

            ' Only DAT25 of these is used on this page, as the bending term of the first formula.
            ' For example, MN(I, 5) = -12345.6 formats as "12,345.600".
            DAT20 = Format(MN(I, 0) * 1000, "0.000000e+00")
            DAT21 = Format(Math.Abs(MN(I, 1)) * 1000 * 1000, "0.000000e+00")
            DAT22 = Format(Math.Abs(MN(I, 4)) * 1000 * 1000, "0.000000e+00")
            DAT23 = Format(Math.Abs(MN(I, 1)), "###,##0.000")
            DAT24 = Format(Math.Abs(MN(I, 4)), "###,##0.000")
            DAT25 = Format(Math.Abs(MN(I, 5)), "###,##0.000")

            LINE1 = .MeasureString("σp ", FONTAP).Width
            LINE2 = .MeasureString("σp ＝ ", FONTAP).Width
            LINE3 = .MeasureString(" αH・ＮA-C ", FONTAP).Width
            LINE4 = .MeasureString(" αH・ＮA-C　＋　", FONTAP).Width
            ' VB Format gives "1.0e+03" and "1.0e+06" here. These are the unit factors shown in
            ' the numerators.
            DAT6 = Format(1000, "0.0e+00")
            DAT7 = Format(1000000, "0.0e+00")


            ' DAT1 and DAT2 hold the substituted numerators, and DAT4 and DAT5 hold the matching
            ' denominators. Each string is padded with three spaces so that its measured width
            ' leaves a margin under the bar.
            DAT1 = "   " & PR(J16) & " × " & PR(J17) & " × " & DAT6
            DAT2 = "   " & PR(J16 + 2) & " × " & DAT25 & " × " & DAT7

            DAT3 = Format(D(31) * D(14), "##,##0.0")

            DAT4 = "   " & PR(J12)
            DAT5 = "   " & PR(J12 + 2)

            ' An exceedance gives NG, and equality falls to OK. The limit is printed with one
            ' decimal, so D(31) = 140 and D(14) = 1.5 would show 210.0.
            If Math.Abs(SL(I, 22)) > D(31) * D(14) Then
                DAT10 = "＝ " & PR(J13) & " N/mm^2  >  σpa ＝ " & DAT3 & " N/mm^2  ------ NG "         '判定
            Else
                DAT10 = "＝ " & PR(J13) & " N/mm^2  <  σpa ＝ " & DAT3 & " N/mm^2  ------ OK "           '判定
            End If
            LINE5 = .MeasureString(DAT1, FONTAP).Width
            LINE6 = .MeasureString(DAT2, FONTAP).Width

            LINE10 = .MeasureString(DAT4, FONTAP).Width
            LINE11 = .MeasureString(DAT5, FONTAP).Width

            ' Each fraction bar must cover the wider of its numerator and denominator. LINE5 and
            ' LINE6 are therefore raised to the denominator widths when those are larger.
            If LINE5 < LINE10 Then
                LINE5 = LINE10
            End If
            If LINE6 < LINE11 Then
                LINE6 = LINE11
            End If


            ' LINE7 is the x offset of the second substituted fraction: the first fraction's width
            ' plus the width of the plus sign between them.
            LINE7 = LINE5 + .MeasureString(" ＋ ", FONTAP).Width

            LINE8 = .MeasureString(("＝ " & PR(J13) & " N/mm "), FONTAP).Width
            LINE9 = .MeasureString(("＝ " & PR(J13) & " N/mm    <  σpa ＝ " & DAT3 & " N/mm "), FONTAP).Width


            ' The symbolic formula row starts 32 below the heading at Y5 = 100, which puts it at
            ' 132.
            Y5 = Y5 + 16 * 2

            ' Each term is drawn at the horizontal midpoint of its bar, using LINE2 + LINE3 / 2
            ' for the first term and LINE2 + LINE4 + LINE3 / 2 for the second. Both bars sit 18
            ' below the row top.
            .DrawString(" αH・ＮA-C ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE3 / 2, Y5, stringFormat01)
            .DrawString(" βH・ＭAI ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE4 + LINE3 / 2, Y5, stringFormat01)
            .DrawLine(Pens.Black, TABSET(5) + LINE2 - 1, Y5 + 16 + 2, TABSET(5) + LINE2 + LINE3 + 2, Y5 + 16 + 2)

            .DrawLine(Pens.Black, TABSET(5) + LINE2 + LINE4 - 1, Y5 + 16 + 2, TABSET(5) + LINE2 + LINE4 + LINE3 + 2, Y5 + 16 + 2)

            .DrawString("σp ＝ ", FONTAP, Brushes.Black, TABSET(5), Y5 + 10)
            .DrawString(" ＋ ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + (LINE3 + LINE4) / 2, Y5 + 10, stringFormat01)

            .DrawString(" Ａp ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE3 / 2, Y5 + 10 + 10, stringFormat01)
            .DrawString(" Ｚp ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE4 + LINE3 / 2, Y5 + 10 + 10, stringFormat01)
            ' The substituted line sits 44 below the symbolic one and its denominators sit 64
            ' below it. The result with OK or NG follows at 88, all measured from the same Y5.
            .DrawString(DAT1, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE5 / 2, Y5 + 10 + 20 + 14, stringFormat01)
            .DrawLine(Pens.Black, TABSET(5) + LINE2 - 1, Y5 + 16 * 3 + 14, TABSET(5) + LINE2 + LINE5 + 2, Y5 + 16 * 3 + 14)


            .DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE7 + LINE6 / 2, Y5 + 10 + 20 + 14, stringFormat01)
            .DrawLine(Pens.Black, TABSET(5) + LINE2 + LINE7 - 1, Y5 + 16 * 3 + 14, TABSET(5) + LINE2 + LINE7 + LINE6 + 2, Y5 + 16 * 3 + 14)

            .DrawString("＝ ", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 10 + 20 * 2 + 14)
            .DrawString(" ＋ ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + (LINE5 + LINE7) / 2, Y5 + 10 + 20 * 2 + 14, stringFormat01)

            .DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE5 / 2, Y5 + 80 - 16, stringFormat01)

            .DrawString(DAT5, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE7 + LINE6 / 2, Y5 + 80 - 16, stringFormat01)
            .DrawString(DAT10, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 10 + 20 * 3 + 18)


            ' The legend block starts 118 below the formula top, at 250 in the first check, and
            ' its rows are spaced 20 apart.
            Y5 = Y5 + 16 + 102 * 1

            .DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)
            .DrawString("αH", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringFormat02)
            .DrawString("：補強リング軸力分配率", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)
            .DrawString("βH", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringFormat02)
            .DrawString("：補強リング曲げモーメント分配率", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)
            .DrawString(DAT8, FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 40, stringFormat02)
            .DrawString("：軸力 (N)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 40)
            .DrawString(DAT9, FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 60, stringFormat02)
            .DrawString("：曲げモーメント (N・mm)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 60)
            .DrawString("Ａp", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 80, stringFormat02)
            .DrawString("：継手板断面積 (mm^2)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 80)

            LINE8 = .MeasureString("：継手板断面積 (mm  )", FONTAP).Width

            .DrawString("Ｚp", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 100, stringFormat02)
            .DrawString("：継手板断面係数 (mm^3)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 100)

            LINE8 = .MeasureString("：継手板断面係数 (mm^3)", FONTAP).Width


            ' The bolt check heading lands 148 below the legend start, which clears its six
            ' 20-high rows.
            Y5 = Y5 + 148 + 0


            .DrawString("   3)-4　継手ボルトの応力度", FONTAP, Brushes.Black, TABSET(3), Y5)

            LINE1 = .MeasureString("τp ", FONTAP).Width
            LINE2 = .MeasureString("τp ＝ ", FONTAP).Width
            LINE3 = .MeasureString(" ｎ×Ａb  ", FONTAP).Width


            DAT6 = Format(1000, "0.0e+00")


            ' The bolt shear is taken as the absolute value of MN(I, 25) with three decimals, and
            ' it is shown times 1.0e+03 in the numerator.
            DAT26 = Format(Math.Abs(MN(I, 25)), "###,##0.000")

            DAT1 = "   " & DAT26 & " × " & DAT6
            DAT2 = "   " & PR(J10) & " × " & PR(38)
            DAT3 = Format(D(36) * D(14), "##,##0.0")

            ' The printed stress PR(J14) is SL(I, 23); equality with D(36)*D(14) is OK.
            If Math.Abs(SL(I, 23)) > D(36) * D(14) Then
                DAT10 = "＝ " & PR(J14) & " N/mm^2  >  τab ＝ " & DAT3 & " N/mm^2  ------ NG "         '判定
            Else
                DAT10 = "＝ " & PR(J14) & " N/mm^2  <  τab ＝ " & DAT3 & " N/mm^2  ------ OK "         '判定
            End If

            ' This fraction has a single bar, so one width, the wider of numerator and
            ' denominator, sizes the bar and centres both lines.
            LINE5 = Math.Max(.MeasureString(DAT1, FONTAP).Width, .MeasureString(DAT2, FONTAP).Width)
            LINE8 = .MeasureString(("＝ " & PR(J14) & " N/mm "), FONTAP).Width
            LINE9 = .MeasureString(("＝ " & PR(J14) & " N/mm    <  τab ＝ " & DAT3 & " N/mm "), FONTAP).Width


            Y5 = Y5 + 16 * 2

            .DrawString(" Ｐa ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE3 / 2, Y5, stringFormat01)
            .DrawLine(Pens.Black, TABSET(5) + LINE2 - 1, Y5 + 16 + 2, TABSET(5) + LINE2 + LINE3 + 2, Y5 + 16 + 2)

            .DrawString("τp ＝ ", FONTAP, Brushes.Black, TABSET(5), Y5 + 10)
            .DrawString(" ｎ×Ａb ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE3 / 2, Y5 + 10 + 10, stringFormat01)
            .DrawString(DAT1, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE5 / 2, Y5 + 10 + 20 + 14, stringFormat01)
            .DrawLine(Pens.Black, TABSET(5) + LINE2 - 1, Y5 + 16 * 3 + 14, TABSET(5) + LINE2 + LINE5 + 2, Y5 + 16 * 3 + 14)

            .DrawString("＝ ", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 10 + 20 * 2 + 14)
            .DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE5 / 2, Y5 + 80 - 16, stringFormat01)
            .DrawString(DAT10, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 10 + 20 * 3 + 18)


            Y5 = Y5 + 16 + 102 * 1
            .DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)
            .DrawString("Ｐa", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringFormat02)

            .DrawString("：継手ボルトに作用するせん断力　(N)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)

            .DrawString("ｎ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringFormat02)
            .DrawString("：ボルト本数  (本)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)
            .DrawString("Ａb", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 40, stringFormat02)
            .DrawString("：ボルト断面積 (mm^2/本)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 40)
            LINE8 = .MeasureString("：ボルト断面積 (mm  )", FONTAP).Width
            ' The small "2" is drawn in FONTMP just after the measured width of the bolt area
            ' label, and 2 units higher than it.
            .DrawString("2", FONTMP, Brushes.Black, TABSET(5) + 48 + LINE8, Y5 + 40 - 2, stringFormat02)

            ' PLANX and PLANY are assigned just before VIEW1 is called, and VIEW1 receives only
            ' the Graphics object. The figure area starts 120 below the bolt legend.
            PLANX = 130
            PLANY = Y5 + 120
            ' The figure number is SECNO + 2, so section 1 is captioned as figure 3.5. The caption
            ' is drawn 225 below PLANY at x = 390.
            DAT1 = Format(SECNO + 2, "#")

            .DrawString("図－" & DAT1 & ".5　模　式　図", FONTAP, Brushes.Black, 390, PLANY + 225, stringFormat01)

            ' VIEWSCALE and GRAPPATH are set here as form-level values, alongside PLANX and PLANY,
            ' right before the drawing call.
            VIEWSCALE = 0.6

            GRAPPATH = GRAP(1, 5)

            VIEW1(e.Graphics)

        End With

    End Sub

End Class
