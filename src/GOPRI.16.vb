' Prints one report page for a single section's member design: the acting earth-pressure formula
' with its substituted values, a symbol legend, and a scaled earth-pressure diagram drawn over the
' soil layers. The PrintPage handler first calls the shared frame, date, page-number and footer
' helpers, then reads form-level arrays (PR, D, DT, DOATU, SL, H, HS) that are filled before
' printing starts. SECNO picks the section, which fixes the PR slots read and the section and
' figure numbers. All positions are absolute page coordinates kept in shared form arrays (TABSET,
' VIEWX, VIEWY, LINEX, LINEY), which each call overwrites.
Imports System.Drawing.Printing.PrintDocument

Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form
    'フィールド宣言    04/01/29　現在

    'PRINT用

    '印刷ページ
    Private Sub PrintDocument4_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument4.PrintPage
        Dim g As Graphics

        ' PNO is incremented before the shared header and footer helpers run, so any of them that
        ' reads PNO sees this page's count.
        PNO = PNO + 1
        Call PrintArea(e.Graphics)          'エリア外枠線
        Call DateTime(e.Graphics)           '日時、タイム
        Call PageNomber(e.Graphics)         'ページ番号
        Call PageFootor(e.Graphics)         'ページフッタ

        g = e.Graphics

        '************************************************************************************
        'ページ内設定
        TABSET(0) = 100
        TABSET(1) = 116
        TABSET(2) = 132
        TABSET(3) = 148
        TABSET(4) = 164
        TABSET(5) = 188

        I = SECNO - 1  '静止土圧強度Eh、ｈはPages(2)データ領域より再度セット

        I91 = I
        ' Per-section offsets into PR: J6 is a 10-slot block chosen by SN(I), J7 holds the
        ' resulting pressure Ph, and J8 holds the depth h. For SECNO = 2 (I = 1) with SN(1) = 3:
        ' J6 = 130, J7 = 475, J8 = 260.
        J6 = 110 + (SN(I) - 1) * 10
        J7 = 440 + I * 35
        J8 = 240 + I * 20

        'データセット

        g.DrawString(Str(BPNON), FONTAP, System.Drawing.Brushes.Black, 20, 1100)
        ' The section number is SECNO + 2, so section 1 is headed §3; the figure caption at the
        ' end uses the same offset.
        g.DrawString("§" & SECNO + 2 & ".　 " & "第" & SECNO & "断面部材の設計" & " ( h = " & PR(J8) & " m )", FONTAP, System.Drawing.Brushes.Black, TABSET(1), 100)
        g.DrawString("1. 作用土圧強度", FONTAP, System.Drawing.Brushes.Black, TABSET(2), 132)

        Y5 = 164
        LINE1 = g.MeasureString("Ph ", FONTAP).Width
        LINE2 = g.MeasureString("＝ " & PR(J7) & " kN/m ", FONTAP).Width
        g.DrawString("Ph", FONTAP, System.Drawing.Brushes.Black, TABSET(5), Y5, stringFormat02)

        ' D(1) chooses the coefficient symbol: 1 is Ks (at-rest), 2 is KA (Rankine), and any other
        ' value falls through to Kh (Terzaghi). The same test is repeated for the legend below, so
        ' the two must stay in step.
        If D(1) = 1 Then
            g.DrawString(" ： 静止土圧", FONTAP, System.Drawing.Brushes.Black, TABSET(5), Y5)
            Y5 = Y5 + 24
            g.DrawString("Ph", FONTAP, System.Drawing.Brushes.Black, TABSET(5), Y5, stringFormat02)
            g.DrawString("＝ Ｋs・(Σγmi・hi＋q＋w)", FONTAP, System.Drawing.Brushes.Black, TABSET(5), Y5)
        ElseIf D(1) = 2 Then
            g.DrawString(" ： ランキン土圧", FONTAP, System.Drawing.Brushes.Black, TABSET(5), Y5)
            Y5 = Y5 + 24
            g.DrawString("Ph", FONTAP, System.Drawing.Brushes.Black, TABSET(5), Y5, stringFormat02)
            g.DrawString("＝ ＫA・(Σγmi・hi＋q＋w)", FONTAP, System.Drawing.Brushes.Black, TABSET(5), Y5)
        Else
            g.DrawString(" ： テルツァギ土圧", FONTAP, System.Drawing.Brushes.Black, TABSET(5), Y5)
            Y5 = Y5 + 24
            g.DrawString("Ph", FONTAP, System.Drawing.Brushes.Black, TABSET(5), Y5, stringFormat02)
            g.DrawString("＝ Ｋh・(Σγmi・hi＋q＋w)", FONTAP, System.Drawing.Brushes.Black, TABSET(5), Y5)
        End If


        ' Substituted formula: coefficient PR(J6+3) times (soil weight term PR(J8+13) + q PR(8) +
        ' w PR(9)), then the result PR(J7) on the next row.
        g.DrawString("＝ " & PR(J6 + 3) & " ×(" & PR(J8 + 13) & " +" & PR(8) & " +" & PR(9) & " )", FONTAP, System.Drawing.Brushes.Black, TABSET(5), Y5 + 24)
        g.DrawString("＝ " & PR(J7) & " kN/m^2", FONTAP, System.Drawing.Brushes.Black, TABSET(5), Y5 + 48)
        g.DrawString("ここに、", FONTAP, System.Drawing.Brushes.Black, TABSET(5) - 16, Y5 + 78)
        g.DrawString("Ph", FONTAP, System.Drawing.Brushes.Black, TABSET(5) + 55, Y5 + 78, stringFormat02)
        g.DrawString("：土圧強度　" & "(kN/m^2)", FONTAP, System.Drawing.Brushes.Black, TABSET(5) + 58, Y5 + 78)
        LINE3 = g.MeasureString("Ph ：土圧強度　　kN/m ", FONTAP).Width
        If D(1) = 1 Then
            g.DrawString("Ｋs", FONTAP, System.Drawing.Brushes.Black, TABSET(5) + 55, Y5 + 96, stringFormat02)
        ElseIf D(1) = 2 Then
            g.DrawString("ＫA", FONTAP, System.Drawing.Brushes.Black, TABSET(5) + 55, Y5 + 96, stringFormat02)
        Else
            g.DrawString("Ｋh", FONTAP, System.Drawing.Brushes.Black, TABSET(5) + 55, Y5 + 96, stringFormat02)
        End If
        g.DrawString("：土圧係数", FONTAP, System.Drawing.Brushes.Black, TABSET(5) + 58, Y5 + 96)

        g.DrawString("γmi", FONTAP, System.Drawing.Brushes.Black, TABSET(5) + 55, Y5 + 116, stringFormat02)
        g.DrawString("：各土層の単位体積湿潤重量" & "(kN/m^3)", FONTAP, System.Drawing.Brushes.Black, TABSET(5) + 58, Y5 + 116)
        LINE3 = g.MeasureString("γmi ：各土層の単位体積湿潤重量(kN/m^3) ", FONTAP).Width
        g.DrawString("hi", FONTAP, System.Drawing.Brushes.Black, TABSET(5) + 55, Y5 + 136, stringFormat02)
        g.DrawString("：地表面からの深さ(m)", FONTAP, System.Drawing.Brushes.Black, TABSET(5) + 58, Y5 + 136)
        g.DrawString("ｑ", FONTAP, System.Drawing.Brushes.Black, TABSET(5) + 55, Y5 + 156, stringFormat02)
        g.DrawString("：上載荷重(kN/m^2)", FONTAP, System.Drawing.Brushes.Black, TABSET(5) + 58, Y5 + 156)
        LINE3 = g.MeasureString("ｑ ：上載荷重(kN/m^2)", FONTAP).Width
        g.DrawString("ｗ", FONTAP, System.Drawing.Brushes.Black, TABSET(5) + 55, Y5 + 176, stringFormat02)
        g.DrawString("：その他の上載荷重(kN/m^2)", FONTAP, System.Drawing.Brushes.Black, TABSET(5) + 58, Y5 + 176)
        LINE3 = g.MeasureString("ｗ ：その他の上載荷重(kN/m  )", FONTAP).Width
        ' The 15 m note is printed only when D(2) = 1, the same flag that selects the capped
        ' diagram further down.
        If D(2) = 1 Then g.DrawString("但し、ｈ=15m以深では土圧の増加はないものとする。", FONTAP, System.Drawing.Brushes.Black, TABSET(5) - 16, Y5 + 206)

        VIEWX(0) = 120
        VIEWX(1) = 720
        VIEWX(2) = 480
        VIEWX(3) = 300
        VIEWX(4) = 180
        VIEWX(5) = 500
        VIEWX(6) = 340
        If D(1) = 1 Then
            VIEWY(0) = 468
        Else
            VIEWY(0) = 468
        End If

        ' I1 is the layer count D(9), so layer boundaries occupy VIEWY(0) to VIEWY(I1); I4 is the
        ' index of the last layer.
        I1 = (D(9))
        I2 = (D(9) + 1)
        I3 = (D(9))
        I4 = I3 - 1

        ' Vertical scale maps total depth SOUATU onto 380 units, e.g. SOUATU = 19 gives 20 per
        ' metre. The horizontal scale maps the last layer's bottom pressure onto 160 units. A zero
        ' SOUATU, or a zero bottom pressure, would divide by zero here.
        YSCALE = 380 / SOUATU
        XSCALE = 160 / (DOATU(I4, 2) * DT(I4, 3))
        VIEWY(1) = VIEWY(0)
        ' Each boundary is the previous one plus layer thickness DT(n,0) scaled. With YSCALE = 20
        ' and layers 3 m and 5 m: 468, 528, 628.
        For I5 = 1 To I1
            VIEWY(I5) = VIEWY(I5 - 1) + DT(I5 - 1, 0) * YSCALE
        Next
        ' VIEWX(7) = 360 is the zero-pressure axis that every pressure offset is measured from.
        VIEWX(7) = VIEWX(6) + 20
        ' VIEWY(12) and VIEWY(13) are the top and bottom of the 20-unit-wide box between VIEWX(6)
        ' and VIEWX(7). The top sits D(8) - D(7) above ground, and the total height is D(4), both
        ' scaled.
        VIEWY(12) = VIEWY(0) - (D(8) - D(7)) * YSCALE
        VIEWY(13) = VIEWY(0) + (D(4) - (D(8) - D(7))) * YSCALE

        For I5 = 0 To I1
            g.DrawLine(Pens.Black, VIEWX(0), VIEWY(I5), VIEWX(1), VIEWY(I5))
        Next
        g.DrawLine(Pens.Black, VIEWX(6), VIEWY(12), VIEWX(7), VIEWY(12))
        g.DrawLine(Pens.Black, VIEWX(6), VIEWY(12), VIEWX(6), VIEWY(13))
        g.DrawLine(Pens.Black, VIEWX(7), VIEWY(12), VIEWX(7), VIEWY(13))
        g.DrawLine(Pens.Black, VIEWX(6), VIEWY(13), VIEWX(7), VIEWY(13))
        g.DrawLine(Pens.Black, VIEWX(7), VIEWY(13), VIEWX(7), VIEWY(I1))
        ' Three diagram cases: a depth over 15 m with D(2) = 1 caps pressure growth at 15 m; over
        ' 15 m with D(2) = 2 ends the last layer at the box bottom VIEWY(13); otherwise each layer
        ' is a straight line down to the ground bottom VIEWY(I1).
        If SOUATU > 15 Then
            If D(2) = 1 Then
                For I5 = 0 To I4

                    ' A later layer whose DOATU top value is zero ends the loop, so trailing empty
                    ' rows are not drawn.
                    If I5 > 0 And DOATU(I5, 0) = 0 Then Exit For

                    ' HS(10) - 1 is taken as the layer that contains the 15 m depth. It is split
                    ' at LINEY(1) = VIEWY(0) + 15 × YSCALE: the line runs from its top pressure to
                    ' DOATU(,1) at 15 m, then to DOATU(,2) at the layer bottom.
                    If I5 = HS(10) - 1 Then

                        ' Pressure x offset is DOATU × DT(n,3) scaled, e.g. 0.5 × 18 = 9.000
                        ' kN/m^2, drawn 9 × XSCALE right of the axis.
                        LINEX(0) = VIEWX(7) + (DOATU(I5, 0) * DT(I5, 3) * XSCALE)
                        LINEX(1) = VIEWX(7) + (DOATU(I5, 1) * DT(I5, 3) * XSCALE)
                        LINEX(2) = VIEWX(7) + (DOATU(I5, 2) * DT(I5, 3) * XSCALE)
                        LINEY(1) = VIEWY(0) + YSCALE * 15

                        DAT1 = Format((DOATU(I5, 0) * DT(I5, 3)), "###,##0.000 " & "kN/m^2")
                        DAT2 = Format((DOATU(I5, 1) * DT(I5, 3)), "###,##0.000 " & "kN/m^2")
                        DAT3 = Format((DOATU(I5, 2) * DT(I5, 3)), "###,##0.000 " & "kN/m^2")

                        If I5 = I4 Then
                            LINEY(2) = VIEWY(I1)
                            g.DrawLine(Pens.Black, VIEWX(7), LINEY(2), LINEX(2), LINEY(2))
                            g.DrawString("P" & I5 + 1 & "-2" & " =" & DAT3, FONTAP, System.Drawing.Brushes.Black, LINEX(0) - 1, LINEY(2) - 16)
                        Else
                            LINEY(2) = VIEWY(I5 + 1)
                            g.DrawString("P" & I5 + 1 & "-2" & " =" & DAT3, FONTAP, System.Drawing.Brushes.Black, LINEX(0) - 1, VIEWY(I5 + 1) - 16)
                        End If

                        g.DrawLine(Pens.Black, LINEX(0), VIEWY(I5), LINEX(1), LINEY(1))
                        g.DrawLine(Pens.Black, VIEWX(7), LINEY(1), LINEX(1), LINEY(1))
                        g.DrawLine(Pens.Black, LINEX(1), LINEY(1), LINEX(2), LINEY(2))

                        ' The first layer's top label goes above its line (−16); deeper ones go
                        ' below the boundary (+2), so they don't overlap the previous layer's "-2"
                        ' label drawn 16 units above the same boundary.
                        If I5 = 0 Then
                            g.DrawString("P" & I5 + 1 & "-1" & " =" & DAT1, FONTAP, System.Drawing.Brushes.Black, LINEX(0) - 1, VIEWY(I5) - 16)
                        Else
                            g.DrawString("P" & I5 + 1 & "-1" & " =" & DAT1, FONTAP, System.Drawing.Brushes.Black, LINEX(0) - 1, VIEWY(I5) + 2)
                        End If

                        g.DrawString("P" & I5 + 1 & "-15" & " =" & DAT3, FONTAP, System.Drawing.Brushes.Black, VIEWX(7) + 5, LINEY(1) - 16)

                    Else
                        ' In this branch LINEX and DAT3 are not recomputed, so the last layer
                        ' reuses the values left by an earlier iteration, normally the 15 m layer.
                        If I5 = I4 Then
                            LINEY(2) = VIEWY(I1)
                            g.DrawLine(Pens.Black, VIEWX(7), LINEY(2), LINEX(2), LINEY(2))
                            g.DrawString("P" & I5 + 1 & "-2" & " =" & DAT3, FONTAP, System.Drawing.Brushes.Black, LINEX(0) - 1, LINEY(2) - 16)
                            g.DrawLine(Pens.Black, LINEX(1), VIEWY(I5), LINEX(2), LINEY(2))
                        Else

                            LINEX(0) = VIEWX(7) + (DOATU(I5, 0) * DT(I5, 3) * XSCALE)
                            LINEX(2) = VIEWX(7) + (DOATU(I5, 2) * DT(I5, 3) * XSCALE)
                            g.DrawLine(Pens.Black, LINEX(0), VIEWY(I5), LINEX(2), VIEWY(I5 + 1))
                            DAT1 = Format((DOATU(I5, 0) * DT(I5, 3)), "###,##0.000 " & "kN/m^2")
                            DAT3 = Format((DOATU(I5, 2) * DT(I5, 3)), "###,##0.000 " & "kN/m^2")

                            If I5 = 0 Then
                                g.DrawString("P" & I5 + 1 & "-1" & " =" & DAT1, FONTAP, System.Drawing.Brushes.Black, LINEX(0) - 1, VIEWY(I5) - 16)
                            Else
                                g.DrawString("P" & I5 + 1 & "-1" & " =" & DAT1, FONTAP, System.Drawing.Brushes.Black, LINEX(0) - 1, VIEWY(I5) + 2)
                            End If

                            g.DrawString("P" & I5 + 1 & "-2" & " =" & DAT3, FONTAP, System.Drawing.Brushes.Black, LINEX(0) - 1, VIEWY(I5 + 1) - 16)

                        End If
                    End If
                Next
            ElseIf D(2) = 2 Then
                For I5 = 0 To I4
                    If I5 > 0 And DOATU(I5, 0) = 0 Then Exit For
                    LINEX(0) = VIEWX(7) + (DOATU(I5, 0) * DT(I5, 3) * XSCALE)
                    LINEX(2) = VIEWX(7) + (DOATU(I5, 2) * DT(I5, 3) * XSCALE)
                    DAT1 = Format((DOATU(I5, 0) * DT(I5, 3)), "###,##0.000 " & "kN/m^2")
                    DAT2 = Format((DOATU(I5, 2) * DT(I5, 3)), "###,##0.000 " & "kN/m^2")
                    ' With D(2) = 2 the last layer ends at the box bottom VIEWY(13) instead of the
                    ' ground bottom VIEWY(I1).
                    If I5 = I4 Then
                        g.DrawLine(Pens.Black, LINEX(0), VIEWY(I5), LINEX(2), VIEWY(13))
                    Else
                        g.DrawLine(Pens.Black, LINEX(0), VIEWY(I5), LINEX(2), VIEWY(I5 + 1))
                    End If
                    If I5 = 0 Then
                        g.DrawString("P" & I5 + 1 & "-1" & " =" & DAT1, FONTAP, System.Drawing.Brushes.Black, LINEX(0) - 1, VIEWY(I5) - 16)
                    Else
                        g.DrawString("P" & I5 + 1 & "-1" & " =" & DAT1, FONTAP, System.Drawing.Brushes.Black, LINEX(0) - 1, VIEWY(I5) + 2)
                    End If

                    If I5 = I4 Then
                        LINEY(2) = VIEWY(13)
                        g.DrawLine(Pens.Black, VIEWX(7), LINEY(2), LINEX(2), LINEY(2))
                        g.DrawString("P" & I5 + 1 & "-2" & " =" & DAT2, FONTAP, System.Drawing.Brushes.Black, LINEX(0) - 1, LINEY(2) - 16)
                    Else
                        LINEY(2) = VIEWY(I5 + 1)
                        g.DrawString("P" & I5 + 1 & "-2" & " =" & DAT2, FONTAP, System.Drawing.Brushes.Black, LINEX(0) - 1, VIEWY(I5 + 1) - 16)
                    End If
                Next
            End If
        Else
            For I5 = 0 To I4
                If I5 > 0 And DOATU(I5, 0) = 0 Then Exit For
                LINEX(0) = VIEWX(7) + (DOATU(I5, 0) * DT(I5, 3) * XSCALE)
                LINEX(2) = VIEWX(7) + (DOATU(I5, 2) * DT(I5, 3) * XSCALE)
                DAT1 = Format((DOATU(I5, 0) * DT(I5, 3)), "###,##0.000 " & "kN/m^2")
                DAT2 = Format((DOATU(I5, 2) * DT(I5, 3)), "###,##0.000 " & "kN/m^2")
                If I5 = I4 Then
                    g.DrawLine(Pens.Black, LINEX(0), VIEWY(I5), LINEX(2), VIEWY(I1))
                Else
                    g.DrawLine(Pens.Black, LINEX(0), VIEWY(I5), LINEX(2), VIEWY(I5 + 1))
                End If

                If I5 = 0 Then
                    g.DrawString("P" & I5 + 1 & "-1" & " =" & DAT1, FONTAP, System.Drawing.Brushes.Black, LINEX(0) - 1, VIEWY(I5) - 16)
                Else
                    g.DrawString("P" & I5 + 1 & "-1" & " =" & DAT1, FONTAP, System.Drawing.Brushes.Black, LINEX(0) - 1, VIEWY(I5) + 2)
                End If

                If I5 = I4 Then
                    LINEY(2) = VIEWY(I1)
                    g.DrawLine(Pens.Black, VIEWX(7), LINEY(2), LINEX(2), LINEY(2))
                    g.DrawString("P" & I5 + 1 & "-2" & " =" & DAT2, FONTAP, System.Drawing.Brushes.Black, LINEX(0) - 1, LINEY(2) - 16)
                Else
                    LINEY(2) = VIEWY(I5 + 1)
                    g.DrawString("P" & I5 + 1 & "-2" & " =" & DAT2, FONTAP, System.Drawing.Brushes.Black, LINEX(0) - 1, VIEWY(I5 + 1) - 16)
                End If
            Next
        End If

        ' Design depth marker: a horizontal line at this section's depth H(SECNO-1,0) out to its
        ' pressure SL(I,0), labelled with the same Ph value PR(J7) printed in the formula.
        LINEX(1) = VIEWX(7) + (SL(I, 0) * XSCALE)
        LINEY(1) = VIEWY(0) + H(SECNO - 1, 0) * YSCALE
        g.DrawLine(Pens.Black, VIEWX(4), LINEY(1), LINEX(1), LINEY(1))
        g.DrawString("Ph = " & PR(J7) & " kN/m2", FONTAP, System.Drawing.Brushes.Black, VIEWX(6) - 20, LINEY(1) - 16, stringFormat02)

        ' Ground-surface hatching: 31 diagonal strokes 4 units wide and 8 high starting at x =
        ' 510, 124 units in all.
        For I5 = 0 To 30
            g.DrawLine(Pens.Black, VIEWX(5) + 10 + (I5 * 4), VIEWY(0) + 8, VIEWX(5) + 10 + ((I5 + 1) * 4), VIEWY(0) + 0)
        Next
        ' Bottom hatching along VIEWY(I1): 141 strokes from x = 130, spanning 564 units.
        For I5 = 0 To 140
            g.DrawLine(Pens.Black, VIEWX(0) + 10 + (I5 * 4), VIEWY(I1) + 8, VIEWX(0) + 10 + ((I5 + 1) * 4), VIEWY(I1))
        Next

        X1 = 2 : Y1 = 4

        ' Each layer name is centred on the midpoint between its two boundaries, shifted up 8
        ' units for the text height.
        For I5 = 0 To I1 - 1
            g.DrawString("第" & I5 + 1 & "層", FONTAP, System.Drawing.Brushes.Black, VIEWX(4), ((VIEWY(I5) + VIEWY(I5 + 1)) / 2) - 8, stringFormat02)
        Next

        ' I + 3 equals SECNO + 2, so the figure number matches the § number in the heading, e.g.
        ' section 1 gives 図－3.1.
        DAT1 = Format((I + 3), "#")
        g.DrawString("図－" & DAT1 & ".1　土圧図", FONTAP, System.Drawing.Brushes.Black, 420, 876, stringFormat01)

        g = Nothing
    End Sub

End Class
