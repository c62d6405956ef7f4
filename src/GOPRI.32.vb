' Prints one report page showing the bending-moment calculation for the straight section of the
' structure, with the formulas, the values substituted into them, a legend of symbols and a
' schematic figure. The PrintPage handler increments the shared page counter, calls the common
' page helpers and then lays out text from top to bottom, advancing the running Y5 coordinate
' after each line. The numbers shown are not computed here: they are read from the shared arrays
' PR, MN and D and only formatted and drawn. SECNO selects the section's block of PR entries, and
' D(12) selects which formula set is printed.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32
Imports System.Drawing.Printing
Imports System.Drawing
Partial Public Class GOPRI
	Inherits System.Windows.Forms.Form
	
    Private Sub PrintDocument16_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument16.PrintPage
        ' PNO is incremented before the common page helpers are called with the same Graphics.
        PNO += 1
        PrintArea(e.Graphics)
        DateTime(e.Graphics)
        PageNomber(e.Graphics)
        PageFootor(e.Graphics)
        With e.Graphics
            ' Str gives non-negative numbers a leading space, so BPNON prints with one space
            ' before its digits near the bottom-left corner.
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)

            ' Indent columns are 16 units apart, with a 24-unit step to TABSET(5); every formula
            ' line starts at TABSET(5) = 188.
            TABSET(0) = 100
            TABSET(1) = 116
            TABSET(2) = 132
            TABSET(3) = 148
            TABSET(4) = 164
            TABSET(5) = 188

            Y5 = 100
            .DrawString("6. 直線部　作用応力の算定", FONTAP, Brushes.Black, TABSET(2), Y5)
            .DrawString("(1)　曲げモーメントの算定", FONTAP, Brushes.Black, TABSET(3), Y5 + 24)
            I = SECNO - 1
            J7 = 240 + I * 20
            J8 = 440 + I * 35

            ' Each section owns a 50-entry block of PR starting at 1080. Within it, J9 and the
            ' next three entries are printed as M1,2, M1,0, M2,1 and M2,3, J13 (+26) as C1,2, and
            ' J14 to J14+2 (+27 to +29) as φ1 to φ3.
            J9 = 1080 + I * 50
            J10 = 1091 + I * 50
            J11 = 1094 + I * 50
            J12 = 1098 + I * 50
            J13 = 1106 + I * 50
            J14 = 1107 + I * 50
            J15 = 1110 + I * 50
            J16 = 1113 + I * 50
            J17 = 1105 + I * 50

            RCX1 = D(3) * 500 'コンクリート需要力（N/mm^2)
            ' DAT1 is half of D(3), formatted to three decimals, and is printed wherever r appears
            ' in a formula. For example, D(3) = 3.2 gives "1.600".
            DAT1 = VB.Format(D(3) / 2, "##0.000")
            ' I5 picks the formula set (2 to 7). Each higher case adds one more equality to the C
            ' chain and uses another φ term.
            I5 = D(12)
            Dim KKK As SizeF

            ' Each continuation line is indented by the width of its label, so its "＝" falls
            ' roughly under the "＝" of the line above.
            KKK = .MeasureString("C1,2 ", FONTAP)
            LINE1 = KKK.Width

            .DrawString(" C1,2 ＝ -Ph×λ^2／12", FONTAP, Brushes.Black, TABSET(5), Y5 + 48)
            ' PR(J8) is printed as Ph and PR(31) as λ. PR(31) is a fixed index, so every section
            ' shows the same λ.
            .DrawString("＝ -" & PR(J8) & "×" & PR(31) & "^2 ／12＝" & PR(J13), FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 72)
            Y5 = Y5 + 96

            KKK = .MeasureString("φ1 ", FONTAP)
            LINE4 = KKK.Width
            KKK = .MeasureString("φ1 ＝ - ", FONTAP)
            LINE5 = KKK.Width

            ' Each case prints the φ1 formula with its own coefficient on 1/λ (2, 4, 10/3, 7/2,
            ' 38/11, 52/15). The φ2 and φ3 ratios appear only as text, and their values are read
            ' from PR. An I5 outside 2 to 7 prints nothing here and leaves Y5 unchanged.
            Select Case I5
                Case 2
                    .DrawString("φ1 ＝ - C1,2／{2／λ＋10.558／(π・ｒ)｝", FONTAP, Brushes.Black, TABSET(5), Y5)
                    .DrawString("＝ - [" & PR(J13) & "／{ 2／" & PR(31) & "＋10.558／(π×" & DAT1 & ")}]＝" & PR(J14), FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 24)
					
                    Y5 = Y5 + 48
                Case 3
                    .DrawString(" C1,2 ＝ －C2,1", FONTAP, Brushes.Black, TABSET(5), Y5)
                    Y5 = Y5 + 24
                    .DrawString("φ1 ＝ - C1,2／{4／λ＋10.558／(π・ｒ)｝", FONTAP, Brushes.Black, TABSET(5), Y5)
                    .DrawString("＝ - [" & PR(J13) & "／{4 ／" & PR(31) & "＋10.558／(π×" & DAT1 & ")}]＝" & PR(J14), FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 24)
					
                    Y5 = Y5 + 48
                Case 4
                    .DrawString(" C1,2 ＝ －C2,1 ＝ C2,3", FONTAP, Brushes.Black, TABSET(5), Y5)
                    Y5 = Y5 + 24
                    .DrawString("φ1 ＝ - C1,2／{10／3λ＋10.558／(π・ｒ)}", FONTAP, Brushes.Black, TABSET(5), Y5)
                    .DrawString("＝ - [" & PR(J13) & "／{10／(3×" & PR(31) & ")＋10.558／(π×" & DAT1 & ")}]＝" & PR(J14), FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 24)
					
                    Y5 = Y5 + 48
                    ' φ2 is read from the entry right after φ1, at J14 + 1.
                    .DrawString("φ2 ＝ - φ1／3", FONTAP, Brushes.Black, TABSET(5), Y5)
                    .DrawString("＝ - " & PR(J14) & "／3＝" & PR(J14 + 1), FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 24)
					
                    Y5 = Y5 + 48
                Case 5
                    .DrawString(" C1,2 ＝ －C2,1 ＝ C2,3 ＝ －C3,2", FONTAP, Brushes.Black, TABSET(5), Y5)
                    Y5 = Y5 + 24
                    .DrawString("φ1 ＝ - C1,2／{7／2λ＋10.558／(π・ｒ)}", FONTAP, Brushes.Black, TABSET(5), Y5)
                    .DrawString("＝ - [" & PR(J13) & "／{7／(2×" & PR(31) & ")＋10.558／(π×" & DAT1 & ")}]＝" & PR(J14), FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 24)
					
                    Y5 = Y5 + 48
                    .DrawString("φ2 ＝ - φ1／4", FONTAP, Brushes.Black, TABSET(5), Y5)
                    .DrawString("＝ - " & PR(J14) & "／4＝" & PR(J14 + 1), FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 24)
					
                    Y5 = Y5 + 48
                Case 6
                    .DrawString(" C1,2 ＝ －C2,1 ＝ C2,3 ＝ －C3,2 ＝ C3,4", FONTAP, Brushes.Black, TABSET(5), Y5)
                    Y5 = Y5 + 24
                    .DrawString("φ1 ＝ - C1,2／{38／11λ＋10.558／(π・ｒ)｝", FONTAP, Brushes.Black, TABSET(5), Y5)
                    .DrawString("＝ - [" & PR(J13) & "／{38／(11×" & PR(31) & ")＋10.558／(π×" & DAT1 & ")}]＝" & PR(J14), FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 24)
					
                    Y5 = Y5 + 48
                    .DrawString("φ2 ＝ - 3φ1／11 ", FONTAP, Brushes.Black, TABSET(5), Y5)
                    .DrawString("＝ - 3×" & PR(J14) & "／11＝" & PR(J14 + 1), FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 24)
					
                    Y5 = Y5 + 48
                    ' Cases 6 and 7 also print φ3, taken from J14 + 2.
                    .DrawString("φ3 ＝ φ1／11 ", FONTAP, Brushes.Black, TABSET(5), Y5)
                    .DrawString("＝ " & PR(J14) & "／11＝" & PR(J14 + 2), FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 24)
					
                    Y5 = Y5 + 48
                Case 7
                    .DrawString(" C1,2 ＝ －C2,1 ＝ C2,3 ＝ －C3,2 ＝ C3,4 ＝ －C4,3", FONTAP, Brushes.Black, TABSET(5), Y5)
                    Y5 = Y5 + 24
                    .DrawString("φ1 ＝ - C1,2／{52／15λ＋10.558／(π・ｒ)}", FONTAP, Brushes.Black, TABSET(5), Y5)
                    .DrawString("＝ - [" & PR(J13) & "／{52／(15×" & PR(31) & ")＋10.558／(π×" & DAT1 & ")}]＝" & PR(J14), FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 24)
					
                    Y5 = Y5 + 48
                    .DrawString("φ2 ＝ - 4φ1／15 ", FONTAP, Brushes.Black, TABSET(5), Y5)
                    .DrawString("＝ - 4×" & PR(J14) & "／15＝" & PR(J14 + 1), FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 24)
					
                    Y5 = Y5 + 48
                    .DrawString("φ3 ＝ φ1／15 ", FONTAP, Brushes.Black, TABSET(5), Y5)
                    .DrawString("＝ " & PR(J14) & "／15＝" & PR(J14 + 2), FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 24)
					
                    Y5 = Y5 + 48
            End Select


            KKK = .MeasureString("Ｍ1,2 ", FONTAP)
            LINE8 = KKK.Width
            KKK = .MeasureString("Ｍ1,2 ＝ ", FONTAP)
            LINE9 = KKK.Width

            ' The M1,2 formula uses 2/λ×φ1 for I5 = 2 and 4/λ×φ1 for I5 = 3. Any other I5,
            ' including values outside 2 to 7, gets the three-term form with φ2.
            If I5 = 2 Then
                .DrawString("Ｍ1,2 ＝ 2／λ×φ1＋C1,2", FONTAP, Brushes.Black, TABSET(5), Y5)
                .DrawString("＝ 2／" & PR(31) & "×" & PR(J14) & "＋(" & PR(J13) & ")＝" & PR(J9) & " kN・m/m　", FONTAP, Brushes.Black, TABSET(5) + LINE8, Y5 + 24)
				
                Y5 = Y5 + 48
            ElseIf I5 = 3 Then
                .DrawString("Ｍ1,2 ＝ 4／λ×φ1＋C1,2", FONTAP, Brushes.Black, TABSET(5), Y5)
                .DrawString("＝ 4／" & PR(31) & "×" & PR(J14) & "＋(" & PR(J13) & ")＝" & PR(J9) & " kN・m/m　", FONTAP, Brushes.Black, TABSET(5) + LINE8, Y5 + 24)
				
                Y5 = Y5 + 48
            Else
                .DrawString("Ｍ1,2 ＝ 4／λ×φ1＋2／λ×φ2＋C1,2", FONTAP, Brushes.Black, TABSET(5), Y5)
                .DrawString("＝ 4 ／" & PR(31) & "×" & PR(J14) & "＋ 2／" & PR(31) & "×" & PR(J14 + 1) & "＋(" & PR(J13) & ")＝" & PR(J9) & " kN・m/m　", FONTAP, Brushes.Black, TABSET(5) + LINE8, Y5 + 24)
				
                Y5 = Y5 + 48
            End If

            ' LINE8 is measured again for the M1,0 label so that this continuation line is
            ' indented by its own label's width.
            KKK = .MeasureString("Ｍ1,0 ", FONTAP)
            LINE8 = KKK.Width
            KKK = .MeasureString("Ｍ1,0 ＝ ", FONTAP)
            LINE9 = KKK.Width

            ' M1,0 is printed in every case, and its result is read from PR(J9 + 1).
            .DrawString("Ｍ1,0 ＝ 10.558／(π・ｒ)×φ1", FONTAP, Brushes.Black, TABSET(5), Y5)
            .DrawString("＝ 10.558／(π×" & DAT1 & ")×" & PR(J14) & "＝" & PR(J9 + 1) & " kN・m/m　", FONTAP, Brushes.Black, TABSET(5) + LINE8, Y5 + 24)
			
            Y5 = Y5 + 48
            ' M2,1 is printed only for I5 from 3 to 7, with C2,1 shown as the negated MN(I, 26).
            ' The format wraps the number in literal parentheses, so MN(I, 26) = 4.2 prints as
            ' "(-4.200)", matching the bracketed C1,2 term on the M1,2 line.
            Select Case I5
                Case 3
                    DAT4 = VB.Format(-MN(I, 26), "(###,##0.000)")
                    .DrawString("Ｍ2,1 ＝ 2／λ×φ1＋C2,1", FONTAP, Brushes.Black, TABSET(5), Y5)
                    .DrawString("＝ 2／" & PR(31) & "×" & PR(J14) & "＋(" & DAT4 & ")＝" & PR(J9 + 2) & " kN・m/m　", FONTAP, Brushes.Black, TABSET(5) + LINE8, Y5 + 24)
					
                    Y5 = Y5 + 48
                Case 4 To 7
                    DAT4 = VB.Format(-MN(I, 26), "(###,##0.000)")
                    .DrawString("Ｍ2,1 ＝ 4／λ×φ2＋2／λ×φ1＋C2,1", FONTAP, Brushes.Black, TABSET(5), Y5)
                    .DrawString("＝ 4／" & PR(31) & "×" & PR(J14 + 1) & "＋2／" & PR(31) & "×" & PR(J14) & "＋(" & DAT4 & ")＝" & PR(J9 + 2) & " kN・m/m　", FONTAP, Brushes.Black, TABSET(5) + LINE8, Y5 + 24)
					
                    Y5 = Y5 + 48
            End Select
            ' M2,3 is printed only for I5 from 4 to 7, with C2,3 taken as MN(I, 26) without
            ' negation and the result read from PR(J9 + 3). Cases 6 and 7 add the φ3 term.
            Select Case I5
                Case 4
                    DAT4 = VB.Format(MN(I, 26), "(###,##0.000)")
                    .DrawString("Ｍ2,3 ＝ 2／λ×φ2＋C2,3", FONTAP, Brushes.Black, TABSET(5), Y5)
                    .DrawString("＝ 2／" & PR(31) & "×" & PR(J14 + 1) & "＋(" & DAT4 & ")＝" & PR(J9 + 3) & " kN・m/m", FONTAP, Brushes.Black, TABSET(5) + LINE8, Y5 + 24)
					
                    Y5 = Y5 + 48
                Case 5
                    DAT4 = VB.Format(MN(I, 26), "(###,##0.000)")
                    .DrawString("Ｍ2,3 ＝ 4／λ×φ2＋C2,3", FONTAP, Brushes.Black, TABSET(5), Y5)
                    .DrawString("＝ 4／" & PR(31) & "×" & PR(J14 + 1) & "＋(" & DAT4 & ")＝" & PR(J9 + 3) & " kN・m/m　", FONTAP, Brushes.Black, TABSET(5) + LINE8, Y5 + 24)
					
                    Y5 = Y5 + 48
                Case 6 To 7
                    DAT4 = VB.Format(MN(I, 26), "(###,##0.000)")
                    .DrawString("Ｍ2,3 ＝ 4／λ×φ2＋2／λ×φ3＋C2,3", FONTAP, Brushes.Black, TABSET(5), Y5)
                    .DrawString("＝ 4／" & PR(31) & "×" & PR(J14 + 1) & "＋2／" & PR(31) & "×" & PR(J14 + 2) & "＋(" & DAT4 & ")＝" & PR(J9 + 3) & " kN・m/m　", FONTAP, Brushes.Black, TABSET(5) + LINE8, Y5 + 24)
                    Y5 = Y5 + 48
            End Select
            ' The legend has six rows spaced 20 units apart, which is why Y5 advances by 120
            ' afterwards.
            .DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)
            ' Each symbol is drawn at +55 with stringFormat02, and its description starts at +58
            ' so that the colon sits just after the symbol.
            .DrawString("Ｍ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringFormat02)
            .DrawString("：曲げモーメント (kN・m/m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)
            .DrawString("Ph", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringFormat02)
            .DrawString("：等分布土圧（kN/m^2）", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)
            .DrawString("ｒ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 40, stringFormat02)
            .DrawString("：円弧部半径（m）", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 40)
            .DrawString("λ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 60, stringFormat02)
            .DrawString("：縦梁間隔長（m）", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 60)
            .DrawString("φ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 80, stringFormat02)
            .DrawString("：撓角", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 80)
            .DrawString("Ｃ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 100, stringFormat02)
            .DrawString("：荷重項", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 100)
            Y5 = Y5 + 120
            '2020/06/21---------------------------

            PLANX = 280
            ' The figure block starts 40 units below the legend, and its caption is drawn 222
            ' units further down, centred on x = 380 with stringFormat01.
            PLANY = Y5 + 40
            .DrawString("図－6.1　模　式　図", FONTAP, Brushes.Black, 380, PLANY + 222, stringFormat01)
            ' The position, scale and path are placed in shared fields immediately before VIEW1 is
            ' called with only the Graphics object.
            VIEWSCALE = 0.5
            GRAPPATH = GRAP(4, 16)
            VIEW1(e.Graphics)
            '------------------------------
        End With
    End Sub

End Class
