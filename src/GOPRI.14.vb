' Prints the soil-layer data page of the report. The shared frame, date, page number and footer
' helpers run first. The page then shows a table with one row per layer, followed by a scaled
' section drawing of the layers with thickness dimensions. D(9) gives the layer count, DT gives
' each layer's thickness and soil index, and PR gives the printed values, ten slots per layer
' starting at 110. When D(1) is not 1, the page also shows the active earth pressure coefficient
' formula, and the section drawing starts lower to leave room for it. PNO is a page counter kept
' across PrintPage calls.
Option Strict Off
Option Explicit On
Imports Microsoft.Win32
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing
Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form
    Private Sub PrintDocument2_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument2.PrintPage
        ' The counter is raised before the helper calls below, so any of them that reads PNO sees
        ' this page's value.
        PNO += 1
        Call PrintArea(e.Graphics)
        Call DateTime(e.Graphics)
        Call PageNomber(e.Graphics)
        Call PageFootor(e.Graphics)
        With e.Graphics
            ' The tab stops are 16 px apart starting at 100, and only TABSET(2) is read in this
            ' method.
            TABSET(0) = 100 : TABSET(1) = 116 : TABSET(2) = 132 : TABSET(3) = 148 : TABSET(4) = 164
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)
            .DrawString("9.  各地層別地質データ", FONTAP, Brushes.Black, TABSET(2), 100)

            J2 = D(9)
            J3 = 221
            Y5 = 140
            If D(1) = 1 Then
                ' The grid is a top rule at y=140, a 40 px header, then one 20 px row per layer,
                ' so the last rule J4 ends at 180 + 20*D(9). For example, 3 layers give rules at
                ' 140, 180, 200, 220 and 240.
                .DrawLine(Pens.Black, 100, Y5, 724, Y5)
                J3 = Y5 + 40 : J2 = D(9)
                For I5 = 0 To J2
                    J4 = J3 + I5 * 20
                    .DrawLine(Pens.Black, 100, J4, 724, J4)
                Next I5
                '縦線を描く
                .DrawLine(Pens.Black, 100, Y5, 100, J4)
                ' The eight vertical rules make seven columns. Headers are placed at the column
                ' midpoints (132 is halfway between 100 and 164), and numbers are drawn with
                ' stringFormat02 at 4 px left of the column's right rule.
                .DrawLine(Pens.Black, 164, Y5, 164, J4)
                .DrawLine(Pens.Black, 252, Y5, 252, J4)
                .DrawLine(Pens.Black, 340, Y5, 340, J4)
                .DrawLine(Pens.Black, 436, Y5, 436, J4)
                .DrawLine(Pens.Black, 532, Y5, 532, J4)
                .DrawLine(Pens.Black, 628, Y5, 628, J4)
                .DrawLine(Pens.Black, 724, Y5, 724, J4)
                '表の項目名
                .DrawString("層番号", FONTAP, Brushes.Black, 132, Y5 + 13, stringFormat01)
                .DrawString("層厚", FONTAP, Brushes.Black, 208, Y5 + 3, stringFormat01)
                .DrawString("土質名称", FONTAP, Brushes.Black, 296, Y5 + 13, stringFormat01)
                .DrawString("単位重量", FONTAP, Brushes.Black, 388, Y5 + 3, stringFormat01)
                .DrawString("内部摩擦角", FONTAP, Brushes.Black, 484, Y5 + 3, stringFormat01)
                .DrawString("粘着力", FONTAP, Brushes.Black, 580, Y5 + 3, stringFormat01)
                .DrawString("土圧係数", FONTAP, Brushes.Black, 676, Y5 + 3, stringFormat01)
                .DrawString("hi(ｍ)", FONTAP, Brushes.Black, 208, Y5 + 23, stringFormat01)
                .DrawString("γi(kN/m^3)", FONTAP, Brushes.Black, 388, Y5 + 23, stringFormat01)
                .DrawString("φi(度)", FONTAP, Brushes.Black, 484, Y5 + 23, stringFormat01)
                .DrawString("Ｃi(kN/m^2)", FONTAP, Brushes.Black, 580, Y5 + 23, stringFormat01)
                .DrawString("KA", FONTAP, Brushes.Black, 676, Y5 + 23, stringFormat01)
                ' Row text starts 3 px below the header rule, at y=183. J6 walks PR in steps of
                ' ten per layer.
                J5 = Y5 + 43 : J6 = 110
                For I5 = 0 To J2 - 1
                    J9 = DT(I5, 1)
                    .DrawString("第" & I5 + 1 & "層", FONTAP, Brushes.Black, 132, J5, stringFormat01)
                    ' Layer I5 reads PR(110+10*I5): slot 0 is thickness, 2 unit weight, 4 friction
                    ' angle, 5 cohesion and 3 KA. KA therefore prints last even though its slot
                    ' comes before the friction angle. For example, the third layer (I5=2) reads
                    ' PR(130), PR(132), PR(134), PR(135) and PR(133) at y=223.
                    .DrawString(PR(J6), FONTAP, Brushes.Black, 248, J5, stringFormat02)
                    ' DT(I5,1) picks the soil name out of SOIL. DT(I5,0) holds the thickness used
                    ' by the section drawing further down.
                    .DrawString(SOIL(J9), FONTAP, Brushes.Black, 296, J5, stringFormat01)
                    .DrawString(PR(J6 + 2), FONTAP, Brushes.Black, 432, J5, stringFormat02)
                    .DrawString(PR(J6 + 4), FONTAP, Brushes.Black, 528, J5, stringFormat02)
                    .DrawString(PR(J6 + 5), FONTAP, Brushes.Black, 624, J5, stringFormat02)
                    .DrawString(PR(J6 + 3), FONTAP, Brushes.Black, 720, J5, stringFormat02)
                    J6 = J6 + 10 : J5 = J5 + 20
                Next I5
            Else
                ' This table is the same as in the D(1)=1 branch. Only this branch goes on to
                ' print the formula block.
                .DrawLine(Pens.Black, 100, Y5, 724, Y5)
                J3 = Y5 + 40 : J2 = D(9)
                For I5 = 0 To J2
                    J4 = J3 + I5 * 20
                    .DrawLine(Pens.Black, 100, J4, 724, J4)
                Next I5
                '縦線を描く
                .DrawLine(Pens.Black, 100, Y5, 100, J4)
                .DrawLine(Pens.Black, 164, Y5, 164, J4)
                .DrawLine(Pens.Black, 252, Y5, 252, J4)
                .DrawLine(Pens.Black, 340, Y5, 340, J4)
                .DrawLine(Pens.Black, 436, Y5, 436, J4)
                .DrawLine(Pens.Black, 532, Y5, 532, J4)
                .DrawLine(Pens.Black, 628, Y5, 628, J4)
                .DrawLine(Pens.Black, 724, Y5, 724, J4)
                '表の項目名
                .DrawString("層番号", FONTAP, Brushes.Black, 132, Y5 + 13, stringFormat01)
                .DrawString("層厚", FONTAP, Brushes.Black, 208, Y5 + 3, stringFormat01)
                .DrawString("土質名称", FONTAP, Brushes.Black, 296, Y5 + 13, stringFormat01)
                .DrawString("単位重量", FONTAP, Brushes.Black, 388, Y5 + 3, stringFormat01)
                .DrawString("内部摩擦角", FONTAP, Brushes.Black, 484, Y5 + 3, stringFormat01)
                .DrawString("粘着力", FONTAP, Brushes.Black, 580, Y5 + 3, stringFormat01)
                .DrawString("土圧係数", FONTAP, Brushes.Black, 676, Y5 + 3, stringFormat01)
                .DrawString("hi(ｍ)", FONTAP, Brushes.Black, 208, Y5 + 23, stringFormat01)
                .DrawString("γi(kN/m^3)", FONTAP, Brushes.Black, 388, Y5 + 23, stringFormat01)
                .DrawString("φi(度)", FONTAP, Brushes.Black, 484, Y5 + 23, stringFormat01)
                .DrawString("Ｃi(kN/m^2)", FONTAP, Brushes.Black, 580, Y5 + 23, stringFormat01)
                .DrawString("KA", FONTAP, Brushes.Black, 676, Y5 + 23, stringFormat01)
                J5 = Y5 + 43 : J6 = 110
                For I5 = 0 To J2 - 1
                    J9 = DT(I5, 1)
                    .DrawString("第" & I5 + 1 & "層", FONTAP, Brushes.Black, 132, J5, stringFormat01)
                    .DrawString(PR(J6), FONTAP, Brushes.Black, 248, J5, stringFormat02)
                    .DrawString(SOIL(J9), FONTAP, Brushes.Black, 296, J5, stringFormat01)
                    .DrawString(PR(J6 + 2), FONTAP, Brushes.Black, 432, J5, stringFormat02)
                    .DrawString(PR(J6 + 4), FONTAP, Brushes.Black, 528, J5, stringFormat02)
                    .DrawString(PR(J6 + 5), FONTAP, Brushes.Black, 624, J5, stringFormat02)
                    .DrawString(PR(J6 + 3), FONTAP, Brushes.Black, 720, J5, stringFormat02)
                    J6 = J6 + 10 : J5 = J5 + 20
                Next I5
                ' The formula block starts 32 px below the position where the next table row would
                ' have gone.
                Y5 = J5 + 32
                .DrawString("　主働土圧係数の計算", FONTAP, Brushes.Black, 116, Y5)
                ' The values are aligned at J1, the measured end of the widest label, so they line
                ' up in whatever font FONTAP is.
                LINE1 = (.MeasureString("      壁体背面と鉛直面との角度 ", FONTAP)).Width
                LINE2 = (.MeasureString(PTEXT(1) & " 度" & BSE2, FONTAP)).Width + 16
                J = 116 + LINE1 + LINE2 : J1 = 116 + LINE1
                Y5 = Y5 + 24
                .DrawString("      背面土の内部摩擦角", FONTAP, Brushes.Black, 116, Y5)
                .DrawString("φ ＝ 各土層別", FONTAP, Brushes.Black, J1, Y5)
                .DrawString("      背面土傾斜角", FONTAP, Brushes.Black, 116, Y5 + 20)
                ' β, α and δ are printed as fixed zeros. φ points the reader to the per-layer
                ' table instead of giving one value.
                .DrawString("β ＝ 0.000 度", FONTAP, Brushes.Black, J1, Y5 + 20)
                .DrawString("      壁体背面と鉛直面との角度", FONTAP, Brushes.Black, 116, Y5 + 40)
                .DrawString("α ＝ 0.000 度", FONTAP, Brushes.Black, J1, Y5 + 40)
                .DrawString("      背面土と壁面との摩擦角", FONTAP, Brushes.Black, 116, Y5 + 60)
                .DrawString("δ ＝ 0.000 度", FONTAP, Brushes.Black, J1, Y5 + 60)
                X5 = 188 : Y5 = Y5 + 92
                ' The formula is laid out from measured widths. LINE1 is the full denominator and
                ' also the length of the main fraction bar. LINE4 marks where the square root
                ' begins, LINE5 where the closing brace goes, LINE6 the width of "K = " and LINE8
                ' the width of the inner denominator.
                LINE1 = (.MeasureString("cos α・cos(α＋δ)｛１＋　 cos(α＋δ)・cos(α－β) ｝ ", FONTAP)).Width
                LINE2 = (.MeasureString("cos ", FONTAP)).Width
                LINE3 = (.MeasureString("cos (φ－α)", FONTAP)).Width
                LINE4 = (.MeasureString("cos α・cos(α＋δ)｛１＋ 　", FONTAP)).Width
                LINE5 = (.MeasureString("cos α・cos(α＋δ)｛１＋　 sin(φ＋δ)・sin(φ－β)", FONTAP)).Width
                LINE6 = (.MeasureString("K  ＝ ", FONTAP)).Width
                LINE7 = (.MeasureString("sin(φ＋δ)・sin(φ－β)", FONTAP)).Width
                LINE8 = (.MeasureString("cos(α＋δ)・cos(α－β)", FONTAP)).Width
                .DrawString("cos  (φ－α)", FONTAP, Brushes.Black, (X5 + LINE6) + LINE1 / 2, Y5, stringFormat01)
                ' The numerator is centred on the main bar. Its squared exponent goes just after
                ' "cos": the numerator's left edge (centre minus LINE3/2) plus LINE2.
                .DrawString("2", FONTMP, Brushes.Black, X5 + LINE6 + LINE1 / 2 - LINE3 / 2 + LINE2 - 6, Y5 - 4)
                .DrawLine(Pens.Black, X5 + LINE6, Y5 + 16, X5 + LINE6 + LINE1, Y5 + 16)
                ' K is drawn 8 px lower than the numerator so it lines up with the bar at Y5+16.
                ' The smaller "A" is its subscript.
                .DrawString("K  ＝ ", FONTAP, Brushes.Black, X5, Y5 + 8)
                .DrawString("A", FONTMP, Brushes.Black, X5 + 12, Y5 + 12)
                ' The inner numerator is centred over the inner denominator, which starts at LINE4
                ' and is LINE8 wide.
                .DrawString("sin(φ＋δ)・sin(φ－β)", FONTAP, Brushes.Black, (X5 + LINE6 + LINE4) + LINE8 / 2, Y5 + 20, stringFormat01)
                .DrawString("cos α・cos(α＋δ)｛１＋ ", FONTAP, Brushes.Black, X5 + LINE6, Y5 + 28)
                .DrawString("｝", FONTAP, Brushes.Black, (X5 + LINE6) + LINE5 + 0, Y5 + 28)
                ' This exponent squares the first "cos α" of the denominator. The one drawn at
                ' LINE1-12 squares the braces.
                .DrawString("2", FONTMP, Brushes.Black, X5 + LINE6 + LINE2 - 3, Y5 + 24)
                .DrawLine(Pens.Black, X5 + LINE6 + LINE4, Y5 + 36, X5 + LINE6 + LINE5 - 4, Y5 + 36)
                .DrawString("cos(α＋δ)・cos(α－β)", FONTAP, Brushes.Black, X5 + LINE6 + LINE4, Y5 + 36)
                .DrawString("2", FONTMP, Brushes.Black, X5 + LINE6 + LINE1 - 12, Y5 + 16)
                ' The radical sign is drawn in three strokes: a short tick down to Y5+52, a tall
                ' stroke up to Y5+18, and an overbar LINE8+10 long covering the inner fraction.
                X6 = (X5 + LINE6) + LINE4 - 12
                .DrawLine(Pens.Black, X6, Y5 + 48, X6 + 4, Y5 + 52)
                .DrawLine(Pens.Black, X6 + 4, Y5 + 52, X6 + 8, Y5 + 18)
                .DrawLine(Pens.Black, X6 + 8, Y5 + 18, X6 + LINE8 + 10, Y5 + 18)
            End If
            ' VIEWX sets the section drawing's x positions: boundary lines from 120 to 720, the
            ' dimension line at 480, surface hatching from 300, layer labels at 240 and soil names
            ' at 500.
            VIEWX(0) = 120 : VIEWX(1) = 720 : VIEWX(2) = 480 : VIEWX(3) = 300
            VIEWX(4) = 240 : VIEWX(5) = 500
            If D(1) = 1 Then
                ' The drawing starts 32 px lower per layer to clear the table, from a base of 200
                ' or 420. Y2 is pixels per metre, chosen so that a thickness of SOUATU spans 380
                ' (or 320) px. For example, SOUATU=10 gives 38 px/m, so a 2.5 m layer is 95 px
                ' tall. SOUATU must be nonzero.
                VIEWY(0) = 200 + D(9) * 32
                Y2 = 380 / SOUATU
            Else
                VIEWY(0) = 420 + D(9) * 32
                Y2 = 320 / SOUATU
            End If
            I1 = D(9) : I2 = D(9) + 1
            VIEWY(1) = VIEWY(0)
            For I5 = 1 To I1
                ' VIEWY(i) is the y of layer i's bottom boundary, found by adding up the scaled
                ' DT(.,0) thicknesses. VIEWY(D(9)) is the base.
                VIEWY(I5) = VIEWY(I5 - 1) + Y2 * DT(I5 - 1, 0)
            Next I5
            For I5 = 0 To I1
                ' This draws D(9)+1 boundary lines, from the top surface down to the base.
                .DrawLine(Pens.Black, VIEWX(0), VIEWY(I5), VIEWX(1), VIEWY(I5))
            Next I5
            For I5 = 0 To 30
                ' 31 slanted ticks, 4 px apart and 8 px high, hatch 124 px of the top line from
                ' x=310. The next loop hatches 564 px of the base from x=130.
                .DrawLine(Pens.Black, VIEWX(3) + 10 + I5 * 4, VIEWY(0) + 8, VIEWX(3) + 10 + (I5 + 1) * 4, VIEWY(0))
            Next I5
            For I5 = 0 To 140
                .DrawLine(Pens.Black, VIEWX(0) + 10 + I5 * 4, VIEWY(I1) + 8, VIEWX(0) + 10 + (I5 + 1) * 4, VIEWY(I1))
            Next I5
            '-----土層の描画-----
            X1 = 2 : Y1 = 4
            For I5 = 0 To I1 - 1
                ' Each layer gets a vertical dimension line at x=480. Two 2-by-4 px strokes at
                ' each end form an arrowhead pointing at the boundary.
                .DrawLine(Pens.Black, VIEWX(2), VIEWY(I5), VIEWX(2), VIEWY(I5 + 1))
                .DrawLine(Pens.Black, VIEWX(2), VIEWY(I5), VIEWX(2) - X1, VIEWY(I5) + Y1)
                .DrawLine(Pens.Black, VIEWX(2), VIEWY(I5), VIEWX(2) + X1, VIEWY(I5) + Y1)
                .DrawLine(Pens.Black, VIEWX(2), VIEWY(I5 + 1), VIEWX(2) - X1, VIEWY(I5 + 1) - Y1)
                .DrawLine(Pens.Black, VIEWX(2), VIEWY(I5 + 1), VIEWX(2) + X1, VIEWY(I5 + 1) - Y1)
                ' The thickness is formatted to three decimals with thousands grouping: 2.5 gives
                ' "2.500" and 1234.5 gives "1,234.500".
                DAT1 = VB.Format(DT(I5, 0), "###,##0.000")
                J9 = DT(I5, 1)
                ' Each layer's texts sit 8 px above its vertical midpoint. Thickness and layer
                ' number are anchored at x=480 and x=240 with stringFormat02, while the soil name
                ' starts at x=500.
                .DrawString("層厚：h=" & DAT1 & "m", FONTAP, Brushes.Black, VIEWX(2), (VIEWY(I5) + VIEWY(I5 + 1)) / 2 - 8, stringFormat02)
                .DrawString(SOIL(J9), FONTAP, Brushes.Black, VIEWX(5), (VIEWY(I5) + VIEWY(I5 + 1)) / 2 - 8)
                .DrawString("第" & I5 + 1 & "層", FONTAP, Brushes.Black, VIEWX(4), (VIEWY(I5) + VIEWY(I5 + 1)) / 2 - 8, stringFormat02)
            Next I5
            ' The caption's y comes from Y2*SOUATU (the full 380 or 320 px) plus 28, not from
            ' VIEWY(D(9)). It lands 28 px below the base only when the layer thicknesses add up to
            ' SOUATU.
            .DrawString("図－1.2　地質図", FONTAP, Brushes.Black, 420, VIEWY(0) + Y2 * SOUATU + 28, stringFormat01)

        End With
    End Sub
End Class
