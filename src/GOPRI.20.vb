' Prints one page of a stress report for the section chosen by SECNO, setting each stress formula
' out as stacked fractions whose widths come from Graphics.MeasureString. The PrintPage handler
' first advances the page count and passes the page graphics to the print-area, date, page-number
' and footer helpers. It then reads that section's results from H, MN, AIZ and SL, and from PR
' entries at offsets derived from the section index. When H(I,2) is 1 it prints a liner plate
' check and a reinforcing ring check, each with distribution factors; otherwise it prints only a
' liner plate check without factors, under heading 5. Layout values such as Y5, TABSET, LINE* and
' DAT* are shared variables, not locals, and are overwritten from top to bottom in a single pass.
Imports LINER1.Module1
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Windows.Forms.VisualStyles
Imports System.Management
Imports System.Drawing.Text
Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' e.HasMorePages is never set, so it stays False and each print run of PrintDocument8 ends
    ''' after this single page.
    ''' </summary>
    Private Sub PrintDocument8_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument8.PrintPage
        ' PNO is increased before the helper calls, so any helper that reads PNO sees the count
        ' for this page.
        PNO = PNO + 1
        PrintArea(e.Graphics)
        DateTime(e.Graphics)
        PageNomber(e.Graphics)
        PageFootor(e.Graphics)
        With e.Graphics
            ' These are the left x positions of the indent levels. TABSET(2) holds the numbered
            ' heading, TABSET(3) the sub-heading, TABSET(4) the member label and TABSET(5) the
            ' formula block.
            TABSET(0) = 100 : TABSET(1) = 116 : TABSET(2) = 132 : TABSET(3) = 148 : TABSET(4) = 164 : TABSET(5) = 188
            I = SECNO - 1
            J7 = 244 + I * 20
            ' Each section owns a block of 35 PR entries starting at 443. J8 is the liner plate
            ' allowable stress and J8 + 1 is the ring allowable stress. For SECNO = 2, I = 1 and
            ' J8 = 478.
            J8 = 443 + I * 35
            J9 = 25
            J10 = 870 + I * 20
            J12 = 876 + I * 20
            J11 = 1080 + I * 50
            J13 = 1082 + I * 50
            ' J14 and J15 point at three consecutive PR values for the liner plate and the ring:
            ' the axial term, the bending term and their sum. With I = 1 they are 480 and 483, so
            ' J14 + 2 = 482 is the liner plate total.
            J14 = 445 + I * 35
            J15 = 448 + I * 35
            ' J16 uses a block of 20 PR entries per section. J16 and J16 + 1 are the axial factors
            ' and J16 + 2 and J16 + 3 are the bending factors, for the liner plate and the ring in
            ' that order. With I = 1, J16 = 902.
            J16 = 882 + I * 20
            J17 = 474 + I * 35
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)
            ' Y5 is the running baseline. Each block below advances it by a fixed amount after
            ' drawing, so the blocks stack without overlapping.
            Y5 = 100
            ' This branch prints both members with distribution factors αL/βL and αH/βH. The Else
            ' branch prints only the liner plate with plain N and M.
            If H(I, 2) = 1 Then
                ' D(0) picks both the heading wording and the MN columns used. A value of 1 reads
                ' columns 2 and 3 (4 and 5 for the ring). Any other value labels the result as the
                ' arc part of the oval shape and reads columns 37 and 38 (39 and 40).
                If D(0) = 1 Then
                    .DrawString("(2)　応力度", FONTAP, Brushes.Black, TABSET(3), Y5)
                Else
                    .DrawString("(2)　小判形円弧部　応力度", FONTAP, Brushes.Black, TABSET(3), Y5)
                End If
                .DrawString("  1)　ライナープレート", FONTAP, Brushes.Black, TABSET(3), Y5 + 24)
                ' LINE1 is the x offset of the "＝" after the symbol, and LINE2 is where the first
                ' fraction starts. LINE3 is the width of one symbolic numerator. LINE4 adds the
                ' spaced "＋", so TABSET(5) + LINE2 + LINE4 is where the second fraction starts.
                LINE1 = .MeasureString("σL ", FONTAP).Width
                LINE2 = .MeasureString("σL ＝ ", FONTAP).Width
                LINE3 = .MeasureString(" αL・Ｎ ", FONTAP).Width
                LINE4 = .MeasureString(" αL・Ｎ　＋　", FONTAP).Width
                If D(0) = 1 Then
                    ' The axial value is formatted as is, while the bending value is multiplied by
                    ' 1000 first. The format adds thousands separators and one decimal place, so
                    ' 12345.67 becomes "12,345.7".
                    DAT11 = Format$(MN(I, 2) * 1, "#,###,##0.0")
                    DAT12 = Format$(MN(I, 3) * 1000, "#,###,##0.0")
                Else
                    DAT11 = Format$(MN(I, 37) * 1, "#,###,##0.0")
                    DAT12 = Format$(MN(I, 38) * 1000, "#,###,##0.0")
                End If
                ' The numeric numerators read "factor × value", with the factor text taken from
                ' the section's PR block.
                DAT1 = PR(J16) & " × " & DAT11
                DAT2 = PR(J16 + 2) & " × " & DAT12
                DAT3 = "＝ " & PR(J14) & " ＋ " & PR(J14 + 1)
                ' The comparison uses the magnitude of the computed stress, so a negative stress
                ' is judged by its size against the allowable value in SL(I,3). For example, -150
                ' against 140 gives NG. Equality falls into the Else branch and prints OK with
                ' "<".
                If Math.Abs(SL(I, 7)) > SL(I, 3) Then
                    DAT4 = "＝ " & PR(J14 + 2) & " N/mm^2  >  σLa ＝ " & PR((J8)) & " N/mm^2  ------ NG "
                Else
                    DAT4 = "＝ " & PR(J14 + 2) & " N/mm^2  <  σLa ＝ " & PR((J8)) & " N/mm^2  ------ OK "
                End If
                ' The denominators are section properties divided by 1000 and printed in exponent
                ' form, so 2500 becomes "2.50000e+00".
                DAT5 = Format$(AIZ(I, 0) / 1000, "0.00000e+00")
                DAT6 = Format$(AIZ(I, 2) / 1000, "0.00000e+00")
                ' Each numeric fraction is as wide as the wider of its numerator and denominator.
                ' The fraction bar is drawn to this width, so it covers both texts.
                LINE5 = .MeasureString(DAT1, FONTAP).Width
                LINE6 = .MeasureString(DAT2, FONTAP).Width
                LINE10 = .MeasureString(DAT5, FONTAP).Width
                LINE11 = .MeasureString(DAT6, FONTAP).Width
                If (LINE5 < LINE10) Then LINE5 = LINE10
                If (LINE6 < LINE11) Then LINE6 = LINE11
                ' LINE7 is the x offset of the second numeric fraction: the first fraction's width
                ' plus the spaced "＋".
                LINE7 = LINE5 + .MeasureString(" ＋ ", FONTAP).Width
                LINE8 = .MeasureString("＝ " & PR(J14 + 2) & " N/mm ", FONTAP).Width
                LINE9 = .MeasureString("＝ " & PR(J14 + 2) & " N/mm    >  σLa ＝ " & PR(J8) & " N/mm ", FONTAP).Width
                ' The formula block spans Y5 to Y5 + 112. Symbolic numerators sit at +0 with bars
                ' at +18, "σL ＝ ＋" sits at +10, and denominators at +20. Numeric numerators sit at
                ' +44 with bars at +62 and denominators at +64, followed by the partial-result
                ' line at +88 and the verdict line at +112.
                Y5 = Y5 + 48
                ' １段目
                .DrawString(" αL・Ｎ ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE3 / 2, Y5, stringFormat01)
                ' The bar reaches 1 pixel past each side of the measured width, and its x span
                ' matches the centre used for the text above it.
                .DrawLine(Pens.Black, TABSET(5) + LINE2 - 1, Y5 + 18, TABSET(5) + LINE2 + LINE3 + 2, Y5 + 18)
                .DrawString(" βL・Ｍ ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE4 + LINE3 / 2, Y5, stringFormat01)
                .DrawLine(Pens.Black, TABSET(5) + LINE2 + LINE4 - 1, Y5 + 18, TABSET(5) + LINE2 + LINE4 + LINE3 + 2, Y5 + 18)
                ' ２段目
                .DrawString("σL ", FONTAP, Brushes.Black, TABSET(5), Y5 + 10)
                .DrawString("＝ ", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 10)
                .DrawString(" ＋ ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + (LINE3 + LINE4) / 2, Y5 + 10, stringFormat01)
                .DrawString(" ＡL ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE3 / 2, Y5 + 20, stringFormat01)
                .DrawString(" ＺL ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE4 + LINE3 / 2, Y5 + 20, stringFormat01)
                ' ３段目
                .DrawString(DAT1, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE5 / 2, Y5 + 44, stringFormat01)
                ' The numeric bars use LINE5 and LINE7 rather than LINE3 and LINE4, because the
                ' numeric texts are usually wider than the symbols.
                .DrawLine(Pens.Black, TABSET(5) + LINE2 - 1, Y5 + 62, TABSET(5) + LINE2 + LINE5 + 2, Y5 + 62)
                .DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE7 + LINE6 / 2, Y5 + 44, stringFormat01)
                .DrawLine(Pens.Black, TABSET(5) + LINE2 + LINE7 - 1, Y5 + 62, TABSET(5) + LINE2 + LINE7 + LINE6 + 2, Y5 + 62)
                ' ４段目
                .DrawString("＝ ", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 54)
                .DrawString(" ＋ ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + (LINE5 + LINE7) / 2, Y5 + 54, stringFormat01)
                ' ５段目
                .DrawString(DAT5, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE5 / 2, Y5 + 64, stringFormat01)
                .DrawString(DAT6, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE7 + LINE6 / 2, Y5 + 64, stringFormat01)
                ' ６段目
                .DrawString(DAT3, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 88)
                ' ７段目
                .DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 112)
                ' The legend starts 136 below the formula, which leaves a 24-unit gap under the
                ' verdict line at +112. Its symbols are drawn at TABSET(5) + 55 using
                ' stringFormat02, and their descriptions start just after that, at +58.
                Y5 = Y5 + 136
                .DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)
                .DrawString("αL", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringFormat02)
                .DrawString("：ﾗｲﾅｰﾌﾟﾚｰﾄ軸力分配率", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)
                .DrawString("βL", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringFormat02)
                .DrawString("：ﾗｲﾅｰﾌﾟﾚｰﾄ曲げモーメント分配率", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)
                .DrawString("Ｎ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 40, stringFormat02)
                .DrawString("：軸力 (N/mm)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 40)
                .DrawString("Ｍ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 60, stringFormat02)
                .DrawString("：曲げモーメント (N・mm/mm)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 60)
                .DrawString("ＡL", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 80, stringFormat02)
                .DrawString("：ﾗｲﾅｰﾌﾟﾚｰﾄ断面積 (mm^2/mm)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 80)
                .DrawString("ＺL", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 100, stringFormat02)
                .DrawString("：ﾗｲﾅｰﾌﾟﾚｰﾄ断面係数 (mm^3/mm)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 100)
                ' Six legend rows at 20-unit spacing end at +100, so adding 124 leaves the same
                ' 24-unit gap before the ring heading.
                Y5 = Y5 + 124
                .DrawString("  2)　補強リング", FONTAP, Brushes.Black, TABSET(3), Y5)
                LINE1 = .MeasureString("σH ", FONTAP).Width
                LINE2 = .MeasureString("σH ＝ ", FONTAP).Width
                LINE3 = .MeasureString(" αH・Ｎ ", FONTAP).Width
                LINE4 = .MeasureString(" αH・Ｎ　＋　", FONTAP).Width
                If D(0) = 1 Then
                    DAT11 = Format$(MN(I, 4) * 1, "#,###,##0.0")
                    DAT12 = Format$(MN(I, 5) * 1000, "#,###,##0.0")
                Else
                    DAT11 = Format$(MN(I, 39) * 1, "#,###,##0.0")
                    DAT12 = Format$(MN(I, 40) * 1000, "#,###,##0.0")
                End If
                ' The ring takes the second factor of each pair in the PR block (J16 + 1 and J16 +
                ' 3), where the liner plate took J16 and J16 + 2.
                DAT1 = PR(J16 + 1) & " × " & DAT11
                DAT2 = PR(J16 + 3) & " × " & DAT12
                DAT3 = "＝ " & PR(J15) & " ＋ " & PR(J15 + 1)
                ' The ring uses SL columns 10 and 4 and the allowable value at PR(J8 + 1), but
                ' follows the same magnitude rule as the liner plate.
                If Math.Abs(SL(I, 10)) > SL(I, 4) Then
                    DAT4 = "＝ " & PR(J15 + 2) & " N/mm^2  >  σHa ＝ " & PR((J8 + 1)) & " N/mm^2  ------ NG "
                Else
                    DAT4 = "＝ " & PR(J15 + 2) & " N/mm^2  <  σHa ＝ " & PR((J8 + 1)) & " N/mm^2  ------ OK "
                End If
                ' The ring section properties are also divided by H(I,4) as well as 1000, so they
                ' are printed per unit length like the legend's per-mm units.
                DAT5 = Format$(AIZ(I, 6) / (H(I, 4) * 1000), "0.00000e+00")
                DAT6 = Format$(AIZ(I, 8) / (H(I, 4) * 1000), "0.00000e+00")
                LINE5 = .MeasureString(DAT1, FONTAP).Width
                LINE6 = .MeasureString(DAT2, FONTAP).Width
                LINE10 = .MeasureString(DAT5, FONTAP).Width
                LINE11 = .MeasureString(DAT6, FONTAP).Width
                If (LINE5 < LINE10) Then LINE5 = LINE10
                If (LINE6 < LINE11) Then LINE6 = LINE11
                LINE7 = LINE5 + .MeasureString(" ＋ ", FONTAP).Width
                LINE8 = .MeasureString("＝ " & PR(J15 + 2) & " N/mm ", FONTAP).Width
                LINE9 = .MeasureString("＝ " & PR(J15 + 2) & " N/mm    <  σHa ＝ " & PR(J8 + 1) & " N/mm ", FONTAP).Width
                ' The ring formula starts only 24 below its heading, because this block has no
                ' second heading line.
                Y5 = Y5 + 24
                ' １段目
                .DrawString(" αH・Ｎ ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE3 / 2, Y5, stringFormat01)
                .DrawLine(Pens.Black, TABSET(5) + LINE2 - 1, Y5 + 18, TABSET(5) + LINE2 + LINE3 + 2, Y5 + 18)
                .DrawString(" βH・Ｍ ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE4 + LINE3 / 2, Y5, stringFormat01)
                .DrawLine(Pens.Black, TABSET(5) + LINE2 + LINE4 - 1, Y5 + 18, TABSET(5) + LINE2 + LINE4 + LINE3 + 2, Y5 + 18)
                ' ２段目
                .DrawString("σH ", FONTAP, Brushes.Black, TABSET(5), Y5 + 10)
                .DrawString("＝ ", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 10)
                .DrawString(" ＋ ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + (LINE3 + LINE4) / 2, Y5 + 10, stringFormat01)
                .DrawString(" ＡH ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE3 / 2, Y5 + 20, stringFormat01)
                .DrawString(" ＺH ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE4 + LINE3 / 2, Y5 + 20, stringFormat01)
                ' ３段目
                .DrawString(DAT1, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE5 / 2, Y5 + 44, stringFormat01)
                .DrawLine(Pens.Black, TABSET(5) + LINE2 - 1, Y5 + 62, TABSET(5) + LINE2 + LINE5 + 2, Y5 + 62)
                .DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE7 + LINE6 / 2, Y5 + 44, stringFormat01)
                .DrawLine(Pens.Black, TABSET(5) + LINE2 + LINE7 - 1, Y5 + 62, TABSET(5) + LINE2 + LINE7 + LINE6 + 2, Y5 + 62)
                ' ４段目
                .DrawString("＝ ", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 54)
                .DrawString(" ＋ ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + (LINE5 + LINE7) / 2, Y5 + 54, stringFormat01)
                ' ５段目
                .DrawString(DAT5, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE5 / 2, Y5 + 64, stringFormat01)
                .DrawString(DAT6, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE7 + LINE6 / 2, Y5 + 64, stringFormat01)
                ' ６段目
                .DrawString(DAT3, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 88)
                ' ７段目
                .DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 112)
                Y5 = Y5 + 136
                .DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)
                .DrawString("αH", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringFormat02)
                .DrawString("：補強リング軸力分配率", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)
                .DrawString("βH", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringFormat02)
                .DrawString("：補強リング曲げモーメント分配率", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)
                .DrawString("Ｎ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 40, stringFormat02)
                .DrawString("：軸力 (N/mm)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 40)
                .DrawString("Ｍ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 60, stringFormat02)
                .DrawString("：曲げモーメント (N・mm/mm)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 60)
                .DrawString("ＡH", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 80, stringFormat02)
                .DrawString("：補強リング断面積 (mm^2/mm)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 80)
                .DrawString("ＺH", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 100, stringFormat02)
                .DrawString("：補強リング断面係数 (mm^3/mm)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 100)
            Else
                ' Both headings are drawn from the starting Y5 of 100 and then Y5 moves down 48.
                ' The member label takes the next line, and the formula starts 24 below that.
                If D(0) = 1 Then
                    .DrawString("5. 応力度の算定", FONTAP, Brushes.Black, TABSET(2), Y5)
                    .DrawString("(1)　応力度", FONTAP, Brushes.Black, TABSET(3), Y5 + 24)
                    Y5 = Y5 + 48
                Else
                    .DrawString("5. 応力度の算定", FONTAP, Brushes.Black, TABSET(2), Y5)
                    .DrawString("(1)　小判形円弧部　応力度", FONTAP, Brushes.Black, TABSET(3), Y5 + 24)
                    Y5 = Y5 + 48
                End If
                .DrawString("　ライナープレート", FONTAP, Brushes.Black, TABSET(4), Y5)
                LINE1 = .MeasureString("σL ", FONTAP).Width
                LINE2 = .MeasureString("σL ＝ ", FONTAP).Width
                ' LINE3 and LINE4 are measured from the denominator "ＡL" because the numerators
                ' here are only "Ｎ" and "Ｍ" without factors.
                LINE3 = .MeasureString(" ＡL ", FONTAP).Width
                LINE4 = .MeasureString(" ＡL　＋　", FONTAP).Width
                If D(0) = 1 Then
                    DAT11 = Format$(MN(I, 2) * 1, "#,###,##0.0")
                    DAT12 = Format$(MN(I, 3) * 1000, "#,###,##0.0")
                Else
                    DAT11 = Format$(MN(I, 37) * 1, "#,###,##0.0")
                    DAT12 = Format$(MN(I, 38) * 1000, "#,###,##0.0")
                End If
                ' Without distribution factors, the numeric numerators are just the formatted
                ' axial force and bending moment.
                DAT1 = DAT11
                DAT2 = DAT12
                DAT3 = "＝ " & PR(J14) & " ＋ " & PR(J14 + 1)
                ' The verdict follows the same magnitude test and SL columns as the liner plate
                ' check in the first branch.
                If Math.Abs(SL(I, 7)) > SL(I, 3) Then
                    DAT4 = "＝ " & PR(J14 + 2) & " N/mm^2  >  σLa ＝ " & PR((J8)) & " N/mm^2  ------ NG "
                Else
                    DAT4 = "＝ " & PR(J14 + 2) & " N/mm^2  <  σLa ＝ " & PR((J8)) & " N/mm^2    ------ OK "
                End If
                ' The denominators use the same AIZ columns and the same /1000 scaling as the
                ' liner plate check in the first branch.
                DAT5 = Format$(AIZ(I, 0) / 1000, "0.00000e+00")
                DAT6 = Format$(AIZ(I, 2) / 1000, "0.00000e+00")
                LINE5 = .MeasureString(DAT1, FONTAP).Width
                LINE6 = .MeasureString(DAT2, FONTAP).Width
                LINE10 = .MeasureString(DAT5, FONTAP).Width
                LINE11 = .MeasureString(DAT6, FONTAP).Width
                If (LINE5 < LINE10) Then LINE5 = LINE10
                If (LINE6 < LINE11) Then LINE6 = LINE11
                LINE7 = LINE5 + .MeasureString(" ＋ ", FONTAP).Width
                LINE8 = .MeasureString("＝ " & PR(J14 + 2) & " N/mm ", FONTAP).Width
                LINE9 = .MeasureString("＝ " & PR(J14 + 2) & " N/mm    >  σLa ＝ " & PR(J9) & " N/mm ", FONTAP).Width
                Y5 = Y5 + 24
                ' １段目
                .DrawString(" Ｎ ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE3 / 2, Y5, stringFormat01)
                .DrawLine(Pens.Black, TABSET(5) + LINE2 - 1, Y5 + 18, TABSET(5) + LINE2 + LINE3 + 2, Y5 + 18)
                .DrawString(" Ｍ ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE4 + LINE3 / 2, Y5, stringFormat01)
                .DrawLine(Pens.Black, TABSET(5) + LINE2 + LINE4 - 1, Y5 + 18, TABSET(5) + LINE2 + LINE4 + LINE3 + 2, Y5 + 18)
                ' ２段目
                .DrawString("σL ", FONTAP, Brushes.Black, TABSET(5), Y5 + 10)
                .DrawString("＝ ", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 10)
                .DrawString(" ＋ ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + (LINE3 + LINE4) / 2, Y5 + 10, stringFormat01)
                .DrawString(" ＡL ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE3 / 2, Y5 + 20, stringFormat01)
                .DrawString(" ＺL ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE4 + LINE3 / 2, Y5 + 20, stringFormat01)
                ' ３段目
                .DrawString(DAT1, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE5 / 2, Y5 + 44, stringFormat01)
                .DrawLine(Pens.Black, TABSET(5) + LINE2 - 1, Y5 + 62, TABSET(5) + LINE2 + LINE5 + 2, Y5 + 62)
                .DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE7 + LINE6 / 2, Y5 + 44, stringFormat01)
                .DrawLine(Pens.Black, TABSET(5) + LINE2 + LINE7 - 1, Y5 + 62, TABSET(5) + LINE2 + LINE7 + LINE6 + 2, Y5 + 62)
                ' ４段目
                .DrawString("＝ ", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 54)
                .DrawString(" ＋ ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + (LINE5 + LINE7) / 2, Y5 + 54, stringFormat01)
                ' ５段目
                .DrawString(DAT5, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE5 / 2, Y5 + 64, stringFormat01)
                .DrawString(DAT6, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE7 + LINE6 / 2, Y5 + 64, stringFormat01)
                ' ６段目
                .DrawString(DAT3, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 88)
                ' ７段目
                .DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 112)
                ' This legend has four rows. Only N, M, AL and ZL appear because no distribution
                ' factors are printed in this branch.
                Y5 = Y5 + 136
                .DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)
                .DrawString("Ｎ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringFormat02)
                .DrawString("：軸力 (N/mm)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)
                .DrawString("Ｍ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringFormat02)
                .DrawString("：曲げモーメント (N・mm/mm)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)
                .DrawString("ＡL", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 40, stringFormat02)
                .DrawString("：ﾗｲﾅｰﾌﾟﾚｰﾄ断面積 (mm^2/mm)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 40)
                .DrawString("ＺL", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 60, stringFormat02)
                .DrawString("：ﾗｲﾅｰﾌﾟﾚｰﾄ断面係数 (mm^3/mm)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 60)
            End If
        End With
    End Sub

End Class
