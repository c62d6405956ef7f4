' Renders one printed page of a structural calculation report that explains how axial force and
' bending moment are shared between a liner plate and a reinforcing ring in a composite section.
' The PrintPage handler advances the shared page counter and calls the form's header and footer
' helpers. It then writes the section text using form-level tab stops, a running vertical cursor
' Y5 and values read from the PR string table. SECNO selects which slice of PR is printed, D(0)
' selects the chapter heading, and H(I, 2) decides whether the composite-section formulas are
' drawn at all. Each ratio is laid out as a symbolic fraction, then the same fraction with
' numbers, then the result.
Imports VB = Microsoft.VisualBasic
Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the whole page in one pass and never touches e.HasMorePages, so with its default of
    ''' False the job ends after this page.
    ''' </summary>
    Private Sub PrintDocument7_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument7.PrintPage

        ' The page counter is advanced before the helper calls below, so each of them runs with
        ' this page's count.
        PNO += 1

        PrintArea(e.Graphics)
        DateTime(e.Graphics)
        PageNomber(e.Graphics)
        PageFootor(e.Graphics)

        With e.Graphics

            ' Tab stops are in page units: 100 to 164 in steps of 16 for heading indents, and 188
            ' as the left edge of every formula and of the legend.
            TABSET(0) = 100
            TABSET(1) = 116
            TABSET(2) = 132
            TABSET(3) = 148
            TABSET(4) = 164
            TABSET(5) = 188

            I = SECNO - 1
            J7 = 244 + I * 20
            J8 = 443 + I * 35
            J9 = 25
            ' As the formulas below use them, PR(J10) and PR(J10 + 1) are the plate area and
            ' second moment, PR(J12) and PR(J12 + 1) are the ring's, PR(J7) is the ring spacing,
            ' and PR(J15) to PR(J15 + 3) are the printed ratios αL, αH, βL and βH.
            J10 = 870 + I * 20
            J12 = 876 + I * 20
            J15 = 882 + I * 20

            ' Str gives a positive number a leading space; the value sits near the bottom-left of
            ' the page at y = 1100.
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)
            ' D(0) = 1 prints item (3) at y 100. D(0) = 2 prints chapter 4 and item (1) at y 132,
            ' but only for composite sections. Any other value prints chapter 5 for the arc part,
            ' noting that the ratios are shared with the straight part. Y5 is left on the last
            ' heading line.
            If D(0) = 1 Then
                .DrawString("(3)  断面力の分担率", FONTAP, Brushes.Black, TABSET(2), 100)
                Y5 = 100
            ElseIf D(0) = 2 Then
                If H(I, 2) = 1 Then
                    .DrawString("4. 応力度の算定", FONTAP, Brushes.Black, TABSET(2), 100)
                    .DrawString("(1)  断面力の分担率", FONTAP, Brushes.Black, TABSET(3), 132)
                    Y5 = 132
                End If
            Else
                .DrawString("5. 円弧部応力度の算定", FONTAP, Brushes.Black, TABSET(2), 100)
                .DrawString("(1)  断面力の分担率（直線部と共通）", FONTAP, Brushes.Black, TABSET(3), 132)
                Y5 = 132
            End If


            ' Only when H(I, 2) is 1 is the explanation drawn: axial force split by area ratio,
            ' and bending moment split by second-moment ratio.
            If H(I, 2) = 1 Then
                .DrawString("ﾗｲﾅｰﾌﾟﾚｰﾄと補強リングの合成断面の荷重分配は、軸力は断面積比で配分し、", FONTAP, Brushes.Black, TABSET(3), Y5 + 32)
                .DrawString("曲げモーメントは断面二次モーメント比で配分する。", FONTAP, Brushes.Black, TABSET(3), Y5 + 32 + 20)
                Y5 = Y5 + 32 + 20 + 32
                If D(0) = 1 Then
                    .DrawString("  1)　配分比率の算定", FONTAP, Brushes.Black, TABSET(3), Y5)
                    .DrawString("   1)-1　軸力に対する配分比率", FONTAP, Brushes.Black, TABSET(4), Y5 + 32)
                Else
                    .DrawString("  1)　配分比率の算定", FONTAP, Brushes.Black, TABSET(3), Y5)
                    .DrawString("   1)-1　軸力に対する配分比率", FONTAP, Brushes.Black, TABSET(4), Y5 + 32)
                End If

                Y5 = Y5 + 32 + 32
                .DrawString("  (ﾗｲﾅｰﾌﾟﾚｰﾄ)", FONTAP, Brushes.Black, TABSET(4), Y5)
                ' LINE1 is the label width, where the equals sign starts. LINE2 adds the sign and
                ' marks the fraction's left edge. LINE3 is the symbolic denominator's width, which
                ' sets the bar length and its midpoint LINE2 + LINE3 / 2, used as the x for both
                ' numerator and denominator.
                LINE1 = CInt(.MeasureString("αL ", FONTAP).Width)
                LINE2 = CInt(.MeasureString("αL ＝ ", FONTAP).Width)
                LINE3 = CInt(.MeasureString(" ＡL＋ＡH/Ｌ ", FONTAP).Width)
                ' DAT1 is the numeric denominator AL + AH / L; its measured width LINE4 sizes the
                ' second fraction bar.
                DAT1 = PR(J10) + " ＋ " + PR(J12) + " / " + PR(J7)
                DAT2 = "＝ " + PR(J15)
                LINE4 = CInt(.MeasureString(DAT1, FONTAP).Width)
                LINE5 = CInt(.MeasureString(DAT2, FONTAP).Width)

                ' Offsets from Y5 in each two-row formula: symbolic numerator 0, label and sign
                ' 10, bar 18, denominator 20; numeric numerator 44, sign 54, bar 62, denominator
                ' 64, result 88.
                Y5 += 32
                .DrawString(" ＡL ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE3 / 2, Y5, stringFormat01)
                .DrawLine(Pens.Black, TABSET(5) + LINE2 - 1, Y5 + 18, TABSET(5) + LINE2 + LINE3, Y5 + 18)
                .DrawString("αL ", FONTAP, Brushes.Black, TABSET(5), Y5 + 10)
                .DrawString("＝ ", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 10)
                .DrawString(" ＡL＋ＡH/Ｌ ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE3 / 2, Y5 + 20, stringFormat01)

                .DrawString(PR(J10), FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE4 / 2, Y5 + 44, stringFormat01)
                .DrawString("＝ ", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 54)
                .DrawLine(Pens.Black, TABSET(5) + LINE2 - 1, Y5 + 62, TABSET(5) + LINE2 + LINE4, Y5 + 62)
                .DrawString(DAT1, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE4 / 2, Y5 + 64, stringFormat01)
                .DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 88)

                ' Each formula block is 88 high plus a 32 gap, so the next sub-heading lands 120
                ' below the block's top.
                Y5 = Y5 + 32 + 88
                .DrawString("  (補強リング)", FONTAP, Brushes.Black, TABSET(4), Y5)
                LINE1 = CInt(.MeasureString("αH ", FONTAP).Width)
                LINE2 = CInt(.MeasureString("αH ＝ ", FONTAP).Width)
                LINE3 = CInt(.MeasureString(" ＡL＋ＡH/Ｌ ", FONTAP).Width)
                DAT1 = PR(J10) + " ＋ " + PR(J12) + " / " + PR(J7)
                ' For the ring ratio the numerator is the ring term AH / L alone, while the
                ' denominator stays the same as for the plate.
                DAT3 = PR(J12) + " / " + PR(J7)

                DAT2 = "＝ " + PR(J15 + 1)
                LINE4 = CInt(.MeasureString(DAT1, FONTAP).Width)
                LINE5 = CInt(.MeasureString(DAT2, FONTAP).Width)

                Y5 = Y5 + 32
                .DrawString(" ＡH/Ｌ ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE3 / 2, Y5, stringFormat01)
                .DrawLine(Pens.Black, TABSET(5) + LINE2 - 1, Y5 + 18, TABSET(5) + LINE2 + LINE3, Y5 + 18)
                .DrawString("αH ", FONTAP, Brushes.Black, TABSET(5), Y5 + 10)
                .DrawString("＝ ", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 10)
                .DrawString(" ＡL＋ＡH/Ｌ ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE3 / 2, Y5 + 20, stringFormat01)

                .DrawString(DAT3, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE4 / 2, Y5 + 44, stringFormat01)
                .DrawString("＝ ", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 54)
                .DrawLine(Pens.Black, TABSET(5) + LINE2 - 1, Y5 + 62, TABSET(5) + LINE2 + LINE4, Y5 + 62)
                .DrawString(DAT1, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE4 / 2, Y5 + 64, stringFormat01)
                .DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 88)

                ' Unlike the other blocks, this step leaves out the 32 gap, because the next
                ' sub-heading adds it at Y5 + 32.
                Y5 = Y5 + 88
                If D(0) = 1 Then
                    .DrawString("   1)-2　曲げモーメントに対する配分比率", FONTAP, Brushes.Black, TABSET(4), Y5 + 32)
                Else
                    .DrawString("   1)-2  曲げモーメントに対する配分比率", FONTAP, Brushes.Black, TABSET(4), Y5 + 32)
                End If

                ' The bending ratios repeat the same layout using the second-moment entries at J10
                ' + 1 and J12 + 1, with results taken from J15 + 2 and J15 + 3.
                Y5 = Y5 + 32 + 32
                .DrawString("  (ﾗｲﾅｰﾌﾟﾚｰﾄ)", FONTAP, Brushes.Black, TABSET(4), Y5)
                LINE1 = CInt(.MeasureString("βL ", FONTAP).Width)
                LINE2 = CInt(.MeasureString("βL ＝ ", FONTAP).Width)
                LINE3 = CInt(.MeasureString(" ＩL＋ＩH/Ｌ ", FONTAP).Width)
                DAT1 = PR(J10 + 1) + " ＋ " + PR(J12 + 1) + " / " + PR(J7)
                DAT2 = "＝ " + PR(J15 + 2)
                LINE4 = CInt(.MeasureString(DAT1, FONTAP).Width)
                LINE5 = CInt(.MeasureString(DAT2, FONTAP).Width)

                Y5 = Y5 + 32
                .DrawString(" ＩL ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE3 / 2, Y5, stringFormat01)
                .DrawLine(Pens.Black, TABSET(5) + LINE2 - 1, Y5 + 18, TABSET(5) + LINE2 + LINE3, Y5 + 18)
                .DrawString("βL ", FONTAP, Brushes.Black, TABSET(5), Y5 + 10)
                .DrawString("＝ ", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 10)
                .DrawString(" ＩL＋ＩH/Ｌ ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE3 / 2, Y5 + 20, stringFormat01)

                .DrawString(PR(J10 + 1), FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE4 / 2, Y5 + 44, stringFormat01)
                .DrawString("＝ ", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 54)
                .DrawLine(Pens.Black, TABSET(5) + LINE2 - 1, Y5 + 62, TABSET(5) + LINE2 + LINE4, Y5 + 62)
                .DrawString(DAT1, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE4 / 2, Y5 + 64, stringFormat01)
                .DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 88)

                Y5 = Y5 + 32 + 88
                .DrawString("  (補強リング)", FONTAP, Brushes.Black, TABSET(4), Y5)
                LINE1 = CInt(.MeasureString("βH ", FONTAP).Width)
                LINE2 = CInt(.MeasureString("βH ＝ ", FONTAP).Width)
                LINE3 = CInt(.MeasureString(" ＩL＋ＩH/Ｌ ", FONTAP).Width)
                DAT1 = PR(J10 + 1) + " ＋ " + PR(J12 + 1) + " / " + PR(J7)
                ' DAT3 is IH / L, the ring's numerator, mirroring the axial case.
                DAT3 = PR(J12 + 1) + " / " + PR(J7)
                DAT2 = "＝ " + PR(J15 + 3)
                LINE4 = CInt(.MeasureString(DAT1, FONTAP).Width)
                LINE5 = CInt(.MeasureString(DAT2, FONTAP).Width)

                Y5 = Y5 + 32
                .DrawString(" ＩH/Ｌ ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE3 / 2, Y5, stringFormat01)
                .DrawLine(Pens.Black, TABSET(5) + LINE2 - 1, Y5 + 18, TABSET(5) + LINE2 + LINE3, Y5 + 18)
                .DrawString("βH ", FONTAP, Brushes.Black, TABSET(5), Y5 + 10)
                .DrawString("＝ ", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 10)
                .DrawString(" ＩL＋ＩH/Ｌ ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE3 / 2, Y5 + 20, stringFormat01)

                .DrawString(DAT3, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE4 / 2, Y5 + 44, stringFormat01)
                .DrawString("＝ ", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 54)
                .DrawLine(Pens.Black, TABSET(5) + LINE2 - 1, Y5 + 62, TABSET(5) + LINE2 + LINE4, Y5 + 62)
                .DrawString(DAT1, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE4 / 2, Y5 + 64, stringFormat01)
                .DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 88)

                Y5 = Y5 + 32 + 88
                ' The legend places symbols at TABSET(5) + 55 using stringFormat02, with
                ' descriptions starting at +58. Rows are 20 apart: plate area, ring area, ring
                ' spacing in metres, then both second moments.
                .DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)
                .DrawString("ＡL", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringFormat02)
                .DrawString("：ﾗｲﾅｰﾌﾟﾚｰﾄ断面積 (mm^2)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)
                LINE8 = CInt(.MeasureString("：ﾗｲﾅｰﾌﾟﾚｰﾄ断面積 (mm^2) ", FONTAP).Width)
                .DrawString("ＡH", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringFormat02)
                .DrawString("：補強リング断面積（mm^2）", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)
                LINE8 = CInt(.MeasureString("：補強リング断面積（mm  ）", FONTAP).Width)
                .DrawString("Ｌ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 40, stringFormat02)
                .DrawString("：補強リング間隔（ｍ）", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 40)
                .DrawString("ＩL", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 60, stringFormat02)
                .DrawString("：ﾗｲﾅｰﾌﾟﾚｰﾄ断面二次モーメント (mm^4)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 60)
                LINE8 = CInt(.MeasureString("：ﾗｲﾅｰﾌﾟﾚｰﾄ断面二次モーメント (mm  )", FONTAP).Width)
                .DrawString("ＩH", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 80, stringFormat02)
                .DrawString("：補強リング断面二次モーメント (mm^4)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 80)
                LINE8 = CInt(.MeasureString("：補強リング断面二次モーメント (mm  )", FONTAP).Width)

            Else
                ' Non-composite sections skip the explanation and leave only a 32-unit gap below
                ' the heading.
                Y5 += 32

            End If
        End With

    End Sub

End Class
