' Two print-page handlers of the form render pages of a calculation sheet. Each one advances the
' shared page counter, draws the common page frame and BPNON, resets the TABSET tab stops, and
' finally calls VIEW1 to place a schematic. Before calling VIEW1 they set the shared fields PLANX,
' PLANY, VIEWSCALE and GRAPPATH. The first handler also writes bending-moment formulas with their
' numbers filled in from the preformatted string array PR, chosen by the case value D(12) and
' offset by section SECNO. Y5 acts as a running vertical cursor for those formulas.
Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

#Region "IP17"
    ''' <summary>
    ''' Draws one formula page for the current section. Which formula lines appear depends on I5
    ''' (D(12)), and the schematic is placed after the formulas and their legend, below wherever Y5
    ''' ends up.
    ''' </summary>
    Private Sub PrintDocument17_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument17.PrintPage
        ' PNO is incremented before the frame routines run, so any of them that reads PNO sees
        ' this page's count.
        PNO = PNO + 1
        Call PrintArea(e.Graphics)
        Call DateTime(e.Graphics)
        Call PageNomber(e.Graphics)
        Call PageFootor(e.Graphics)
        With e.Graphics
            ' Str reserves a leading sign position, so a positive BPNON prints with a leading
            ' space at the lower-left corner.
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)

            ' Only TABSET(5) is used on this page; formula text starts there, and the legend
            ' heading starts 16 units to its left.
            TABSET(0) = 100
            TABSET(1) = 116
            TABSET(2) = 132
            TABSET(3) = 148
            TABSET(4) = 164
            TABSET(5) = 188

            Y5 = 100
            I = SECNO - 1
            J7 = 240 + I * 20
            J8 = 440 + I * 35
            J9 = 1080 + I * 50
            J10 = 1091 + I * 50
            J11 = 1094 + I * 50
            J12 = 1098 + I * 50
            J13 = 1106 + I * 50
            J14 = 1107 + I * 50
            J15 = 1110 + I * 50
            J16 = 1113 + I * 50
            J17 = 1105 + I * 50
            ' DAT1 is half of D(3), formatted with three decimals and at least one integer digit,
            ' and is shown as r in the Ma line. For example, D(3)=2.5 gives RCX1=1250 and DAT1
            ' "1.250".
            RCX1 = D(3) * 500
            DAT1 = Format(D(3) / 2, "##0.000")
            ' I5 selects the formula set. Values 2 to 7 have cases below; any other value skips
            ' every Select block but still prints Ma, the legend and the schematic.
            I5 = D(12)
            ' LINE8 is the width of the label plus a space, so the continuation line starting with
            ' "＝" lines up under the label's equal sign.
            Dim stsize = .MeasureString("Ｍ3,2 ", FONTAP)
            LINE8 = stsize.Width

            stsize = .MeasureString("Ｍ3,2 ＝ ", FONTAP)
            LINE9 = stsize.Width
            ' The joint moment M3,2 is printed only for cases 5 to 7. Case 5 uses one rotation
            ' term (φ2), while cases 6 and 7 add a 4/λ×φ3 term. In both, the load term is MN(I,26)
            ' negated.
            Select Case I5
                Case 5
                    ' The format wraps the value in literal parentheses with thousands separators.
                    ' For example, a value of 1234.5 gives "(1,234.500)".
                    DAT4 = Format(-MN(I, 26), "(###,##0.000)")
                    .DrawString("Ｍ3,2 ＝ 2／λ×φ2＋C3,2", FONTAP, Brushes.Black, TABSET(5), Y5)

                    ' PR(31) holds λ for every section and is not offset by I. PR(J14+1) and
                    ' PR(J14+2) are the rotations, and PR(J9+4) is the stated result.
                    .DrawString("＝ 2／" & PR(31) & "×" & PR(J14 + 1) & "＋(" & DAT4 & ")＝" & PR(J9 + 4) & " kN・m/m　", FONTAP, Brushes.Black, TABSET(5) + LINE8, Y5 + 24)
                    Y5 = Y5 + 48
                Case 6, 7
                    DAT4 = Format(-MN(I, 26), "(###,##0.000)")
                    .DrawString("Ｍ3,2 ＝ 4／λ×φ3＋2／λ×φ2＋C3,2", FONTAP, Brushes.Black, TABSET(5), Y5)

                    .DrawString("＝ 4／" & PR(31) & "×" & PR(J14 + 2) & "＋2／" & PR(31) & "×" & PR(J14 + 1) & "＋(" & DAT4 & ")＝" & PR(J9 + 4) & " kN・m/m　", FONTAP, Brushes.Black, TABSET(5) + LINE8, Y5 + 24)
                    Y5 = Y5 + 48
            End Select
            ' Cases 6 and 7 add M3,4 from MN(I,26) without negation. Case 7 also adds M4,3 with
            ' the negated value. The coefficient on φ3 is 2 for case 6 and 4 for case 7, and the
            ' results go to PR(J9+5) and PR(J9+6).
            Select Case I5
                Case 6
                    DAT4 = Format(MN(I, 26), "(###,##0.000)")
                    .DrawString("Ｍ3,4 ＝ 2／λ×φ3＋C3,4", FONTAP, Brushes.Black, TABSET(5), Y5)

                    .DrawString("＝ 2／" & PR(31) & "×" & PR(J14 + 2) & "＋(" & DAT4 & ")＝" & PR(J9 + 5) & " kN・m/m　", FONTAP, Brushes.Black, TABSET(5) + LINE8, Y5 + 24)
                    Y5 = Y5 + 48
                Case 7
                    DAT4 = Format(MN(I, 26), "(###,##0.000)")
                    .DrawString("Ｍ3,4 ＝ 4／λ×φ3＋C3,4", FONTAP, Brushes.Black, TABSET(5), Y5)

                    .DrawString("＝ 4／" & PR(31) & "×" & PR(J14 + 2) & "＋(" & DAT4 & ")＝" & PR(J9 + 5) & " kN・m/m　", FONTAP, Brushes.Black, TABSET(5) + LINE8, Y5 + 24)
                    Y5 = Y5 + 48
                    DAT4 = Format(-MN(I, 26), "(###,##0.000)")
                    .DrawString("Ｍ4,3 ＝ 2／λ×φ3＋C4,3", FONTAP, Brushes.Black, TABSET(5), Y5)

                    .DrawString("＝ 2／" & PR(31) & "×" & PR(J14 + 2) & "＋(" & DAT4 & ")＝" & PR(J9 + 6) & " kN・m/m　", FONTAP, Brushes.Black, TABSET(5) + LINE8, Y5 + 24)
                    Y5 = Y5 + 48
            End Select
            ' These label widths set the continuation offset for each kind of line. Ma and Mm
            ' lines use LINE1, X lines use LINE3, and Mx lines use LINE5.
            stsize = .MeasureString("Ｍa ", FONTAP)
            LINE1 = stsize.Width

            stsize = .MeasureString("Ｍa ＝ ", FONTAP)
            LINE2 = stsize.Width

            stsize = .MeasureString("Ⅹ1 ", FONTAP)
            LINE3 = stsize.Width

            stsize = .MeasureString("Ⅹ1 ＝ ", FONTAP)
            LINE4 = stsize.Width

            stsize = .MeasureString("Ｍx1 ", FONTAP)
            LINE5 = stsize.Width

            stsize = .MeasureString("Ｍx1 ＝ ", FONTAP)
            LINE6 = stsize.Width

            ' Ma is printed for every case: the shear PR(J12) times r, minus PR(J9+1), equals
            ' PR(J9+10).
            .DrawString("Ｍa ＝ Q1,0×ｒ－ M1,0", FONTAP, Brushes.Black, TABSET(5), Y5)

            .DrawString("＝ " & PR(J12) & "×" & DAT1 & "－(" & PR(J9 + 1) & ")＝" & PR(J9 + 10) & " kN・m/m　", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 24)
            Y5 = Y5 + 48
            ' Each case prints span moments with the position X where each one occurs. Case 2
            ' prints Mm, case 3 Mx, case 4 Mx1 and Mm, case 5 Mx1 and Mx2, case 6 Mx1, Mx2 and Mm,
            ' and case 7 Mx1 to Mx3. Shears J12+1/+3/+5 pair with moments J9/J9+3/J9+5, positions
            ' J10/J10+1/J10+2 and results J9+7/+8/+9.
            Select Case I5
                Case 2
                    .DrawString("Ｍm ＝ Ph×λ^2／8＋M1,2", FONTAP, Brushes.Black, TABSET(5), Y5)

                    ' Ph is PR(J8), so it comes from the 35-wide block. The span moment uses the
                    ' same PR(31) for λ as the joint formulas.
                    .DrawString("＝ " & PR(J8) & "×" & PR(31) & "^2／8＋(" & PR(J9) & ")＝" & PR(J9 + 7) & " kN・m/m　", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 24)
                    Y5 = Y5 + 48
                    .DrawString("Ⅹm ＝ Q1,2／Ph ", FONTAP, Brushes.Black, TABSET(5), Y5)

                    .DrawString("＝ " & PR(J12 + 1) & "／" & PR(J8) & "＝" & PR(J10) & " m　", FONTAP, Brushes.Black, TABSET(5) + LINE3, Y5 + 24)
                    Y5 = Y5 + 48
                Case 3
                    .DrawString("Ｍx ＝ Q1,2×Ⅹ1－Ph×Ⅹ1^2／2＋M1,2", FONTAP, Brushes.Black, TABSET(5), Y5)

                    .DrawString("＝ " & PR(J12 + 1) & "×" & PR(J10) & "－" & PR(J8) & "×" & PR(J10) & "^2／2＋(" & PR(J9) & ")＝" & PR(J9 + 7) & " kN・m/m　", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 24)
                    Y5 = Y5 + 48
                    .DrawString("Ⅹ1 ＝ Q1,2／Ph ", FONTAP, Brushes.Black, TABSET(5), Y5)

                    .DrawString("＝ " & PR(J12 + 1) & "／" & PR(J8) & "＝" & PR(J10) & " m　", FONTAP, Brushes.Black, TABSET(5) + LINE3, Y5 + 24)
                    Y5 = Y5 + 48
                Case 4
                    .DrawString("Ｍx1 ＝ Q1,2×Ⅹ1－Ph×Ⅹ1^2／2＋M1,2", FONTAP, Brushes.Black, TABSET(5), Y5)

                    ' The Mx1 label is wider than Ma, so this continuation line uses LINE5 rather
                    ' than LINE1.
                    .DrawString("＝ " & PR(J12 + 1) & "×" & PR(J10) & "－" & PR(J8) & "×" & PR(J10) & "^2／2＋(" & PR(J9) & ")＝" & PR(J9 + 7) & " kN・m/m　", FONTAP, Brushes.Black, TABSET(5) + LINE5, Y5 + 24)
                    Y5 = Y5 + 48

                    .DrawString("Ⅹ1 ＝ Q1,2／Ph ", FONTAP, Brushes.Black, TABSET(5), Y5)

                    .DrawString("＝ " & PR(J12 + 1) & "／" & PR(J8) & "＝" & PR(J10) & " m　", FONTAP, Brushes.Black, TABSET(5) + LINE3, Y5 + 24)
                    Y5 = Y5 + 48
                    .DrawString("Ｍm ＝ Ph×λ^2／8＋M2,3", FONTAP, Brushes.Black, TABSET(5), Y5)

                    ' In case 4 the second span's Mm adds PR(J9+3) and fills PR(J9+8), sharing
                    ' slots with the Mx2 line printed in cases 5 to 7.
                    .DrawString("＝ " & PR(J8) & "×" & PR(31) & "^2／8＋(" & PR(J9 + 3) & ")＝" & PR(J9 + 8) & " kN・m/m　", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 24)
                    Y5 = Y5 + 48
                    .DrawString("Ⅹm ＝ Q2,3／Ph ", FONTAP, Brushes.Black, TABSET(5), Y5)

                    .DrawString("＝ " & PR(J12 + 3) & "／" & PR(J8) & "＝" & PR(J10 + 1) & " m　", FONTAP, Brushes.Black, TABSET(5) + LINE3, Y5 + 24)
                    Y5 = Y5 + 48
                Case 5
                    .DrawString("Ｍx1 ＝ Q1,2×Ⅹ1－Ph×Ⅹ1^2／2＋M1,2", FONTAP, Brushes.Black, TABSET(5), Y5)

                    .DrawString("＝ " & PR(J12 + 1) & "×" & PR(J10) & "－" & PR(J8) & "×" & PR(J10) & "^2／2＋(" & PR(J9) & ")＝" & PR(J9 + 7) & " kN・m/m　", FONTAP, Brushes.Black, TABSET(5) + LINE5, Y5 + 24)
                    Y5 = Y5 + 48

                    .DrawString("Ⅹ1 ＝ Q1,2／Ph ", FONTAP, Brushes.Black, TABSET(5), Y5)

                    .DrawString("＝ " & PR(J12 + 1) & "／" & PR(J8) & "＝" & PR(J10) & " m　", FONTAP, Brushes.Black, TABSET(5) + LINE3, Y5 + 24)
                    Y5 = Y5 + 48
                    .DrawString("Ｍx2 ＝ Q2,3×Ⅹ2－Ph×Ⅹ2^2／2＋M2,3", FONTAP, Brushes.Black, TABSET(5), Y5)

                    .DrawString("＝ " & PR(J12 + 3) & "×" & PR(J10 + 1) & "－" & PR(J8) & "×" & PR(J10 + 1) & "^2／2＋(" & PR(J9 + 3) & ")＝" & PR(J9 + 8) & " kN・m/m　", FONTAP, Brushes.Black, TABSET(5) + LINE5, Y5 + 24)
                    Y5 = Y5 + 48

                    .DrawString("Ⅹ2 ＝ Q2,3／Ph ", FONTAP, Brushes.Black, TABSET(5), Y5)

                    .DrawString("＝ " & PR(J12 + 3) & "／" & PR(J8) & "＝" & PR(J10 + 1) & " m　", FONTAP, Brushes.Black, TABSET(5) + LINE3, Y5 + 24)
                    Y5 = Y5 + 48
                Case 6
                    .DrawString("Ｍx1 ＝ Q1,2×Ⅹ1－Ph×Ⅹ1^2／2＋M1,2", FONTAP, Brushes.Black, TABSET(5), Y5)

                    .DrawString("＝ " & PR(J12 + 1) & "×" & PR(J10) & "－" & PR(J8) & "×" & PR(J10) & "^2／2＋(" & PR(J9) & ")＝" & PR(J9 + 7) & " kN・m/m　", FONTAP, Brushes.Black, TABSET(5) + LINE5, Y5 + 24)
                    Y5 = Y5 + 48

                    .DrawString("Ⅹ1 ＝ Q1,2／Ph ", FONTAP, Brushes.Black, TABSET(5), Y5)

                    .DrawString("＝ " & PR(J12 + 1) & "／" & PR(J8) & "＝" & PR(J10) & " m　", FONTAP, Brushes.Black, TABSET(5) + LINE3, Y5 + 24)
                    Y5 = Y5 + 48
                    .DrawString("Ｍx2 ＝ Q2,3×Ⅹ2－Ph×Ⅹ2^2／2＋M2,3", FONTAP, Brushes.Black, TABSET(5), Y5)

                    .DrawString("＝ " & PR(J12 + 3) & "×" & PR(J10 + 1) & "－" & PR(J8) & "×" & PR(J10 + 1) & "^2／2＋(" & PR(J9 + 3) & ")＝" & PR(J9 + 8) & " kN・m/m　", FONTAP, Brushes.Black, TABSET(5) + LINE5, Y5 + 24)
                    Y5 = Y5 + 48

                    .DrawString("Ⅹ2 ＝ Q2,3／Ph ", FONTAP, Brushes.Black, TABSET(5), Y5)

                    .DrawString("＝ " & PR(J12 + 3) & "／" & PR(J8) & "＝" & PR(J10 + 1) & " m　", FONTAP, Brushes.Black, TABSET(5) + LINE3, Y5 + 24)
                    Y5 = Y5 + 48
                    .DrawString("Ｍm ＝ Ph × λ^2／8＋M3,4", FONTAP, Brushes.Black, TABSET(5), Y5)

                    ' Case 6 prints its third-span Mm with PR(J9+5) and PR(J9+9). These are the
                    ' same slots that Mx3 uses in case 7.
                    .DrawString("＝ " & PR(J8) & "×" & PR(31) & "^2／8＋(" & PR(J9 + 5) & ")＝" & PR(J9 + 9) & " kN・m/m", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 24)
                    Y5 = Y5 + 48
                    .DrawString("Ⅹm ＝ Q3,4／Ph ", FONTAP, Brushes.Black, TABSET(5), Y5)

                    .DrawString("＝ " & PR(J12 + 5) & "／" & PR(J8) & "＝" & PR(J10 + 2) & " m　", FONTAP, Brushes.Black, TABSET(5) + LINE3, Y5 + 24)
                    Y5 = Y5 + 48
                Case 7
                    .DrawString("Ｍx1 ＝ Q1,2×Ⅹ1－Ph×Ⅹ1^2／2＋M1,2", FONTAP, Brushes.Black, TABSET(5), Y5)

                    .DrawString("＝ " & PR(J12 + 1) & "×" & PR(J10) & "－" & PR(J8) & "×" & PR(J10) & "^2／2＋(" & PR(J9) & ")＝" & PR(J9 + 7) & " kN・m/m　", FONTAP, Brushes.Black, TABSET(5) + LINE5, Y5 + 24)
                    Y5 = Y5 + 48
                    .DrawString("Ⅹ1 ＝ Q1,2／Ph ", FONTAP, Brushes.Black, TABSET(5), Y5)

                    .DrawString("＝ " & PR(J12 + 1) & "／" & PR(J8) & "＝" & PR(J10) & " m　", FONTAP, Brushes.Black, TABSET(5) + LINE3, Y5 + 24)
                    Y5 = Y5 + 48
                    .DrawString("Ｍx2 ＝ Q2,3×Ⅹ2－Ph×Ⅹ2^2／2＋M2,3", FONTAP, Brushes.Black, TABSET(5), Y5)

                    .DrawString("＝ " & PR(J12 + 3) & "×" & PR(J10 + 1) & "－" & PR(J8) & "×" & PR(J10 + 1) & "^2／2＋(" & PR(J9 + 3) & ")＝" & PR(J9 + 8) & " kN・m/m　", FONTAP, Brushes.Black, TABSET(5) + LINE5, Y5 + 24)
                    Y5 = Y5 + 48
                    .DrawString("Ⅹ2 ＝ Q2,3／Ph ", FONTAP, Brushes.Black, TABSET(5), Y5)

                    .DrawString("＝ " & PR(J12 + 3) & "／" & PR(J8) & "＝" & PR(J10 + 1) & " m　", FONTAP, Brushes.Black, TABSET(5) + LINE3, Y5 + 24)
                    Y5 = Y5 + 48
                    .DrawString("Ｍx3 ＝ Q3,4×Ⅹ3－Ph×Ⅹ3^2／2＋M3,4", FONTAP, Brushes.Black, TABSET(5), Y5)

                    .DrawString("＝ " & PR(J12 + 5) & "×" & PR(J10 + 2) & "－" & PR(J8) & "×" & PR(J10 + 2) & "^2／2＋(" & PR(J9 + 5) & ")＝" & PR(J9 + 9) & " kN・m/m　", FONTAP, Brushes.Black, TABSET(5) + LINE5, Y5 + 24)
                    Y5 = Y5 + 48
                    .DrawString("Ⅹ3 ＝ Q3,4／Ph ", FONTAP, Brushes.Black, TABSET(5), Y5)

                    .DrawString("＝ " & PR(J12 + 5) & "／" & PR(J8) & "＝" & PR(J10 + 2) & " m　", FONTAP, Brushes.Black, TABSET(5) + LINE3, Y5 + 24)
                    Y5 = Y5 + 48
            End Select
            ' The legend has eight rows spaced 20 apart; 8 × 20 accounts for the 160 added to Y5
            ' afterwards. Symbols use stringFormat02 at +55, and the descriptions start just after
            ' them at +58.
            .DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)

            .DrawString("Ｍ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringFormat02)
            .DrawString("：曲げモーメント (kN・m/m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)
            .DrawString("Ｑ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringFormat02)
            .DrawString("：材端せん断力 (kN/m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)
            .DrawString("Ph", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 40, stringFormat02)
            .DrawString("：等分布土圧（kN/m^2）", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 40)
            .DrawString("ｒ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 60, stringFormat02)
            .DrawString("：円弧部半径（m）", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 60)
            .DrawString("λ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 80, stringFormat02)
            .DrawString("：縦梁間隔長（m）", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 80)
            .DrawString("Ⅹ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 100, stringFormat02)
            .DrawString("：Ｍmax位置（m）", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 100)
            .DrawString("φ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 120, stringFormat02)
            .DrawString("：撓角", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 120)
            .DrawString("Ｃ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 140, stringFormat02)
            .DrawString("：荷重項", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 140)
            Y5 = Y5 + 160
            ' This PLANX value is replaced by the branches below before VIEW1 runs. PLANY places
            ' the schematic 40 below the legend, and its caption goes 180 below that.
            PLANX = 300
            PLANY = Y5 + 40
            .DrawString("図－6.2　模　式　図", FONTAP, Brushes.Black, 380, PLANY + 180, stringFormat01)

            ' Cases with more spans move the schematic left. For example, D(12)=2 or 3 gives 280,
            ' 4 or 5 gives 250, 6 gives 230, and anything else gives 210.
            If D(12) = 2 Or D(12) = 3 Then
                PLANX = 280
            ElseIf D(12) = 4 Or D(12) = 5 Then
                PLANX = 250
            ElseIf D(12) = 6 Then
                PLANX = 230
            Else
                PLANX = 210
            End If
            PLANY = Y5 + 40
            VIEWSCALE = 1
            ' VIEW1 receives only the Graphics object, so the placement, scale and graphic
            ' selection must be in the shared fields before the call. GRAPPATH is taken from row 4
            ' of GRAP at column I5.
            GRAPPATH = GRAP(4, I5)

            Call VIEW1(e.Graphics)
        End With
    End Sub
#End Region
#Region "IP18"
    ''' <summary>
    ''' Prints a page holding only the common frame and a schematic. It has no formula text.
    ''' </summary>
    Private Sub PrintDocument18_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument18.PrintPage
        PNO = PNO + 1
        Call PrintArea(e.Graphics)
        Call DateTime(e.Graphics)
        Call PageNomber(e.Graphics)
        Call PageFootor(e.Graphics)

        e.Graphics.DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)

        TABSET(0) = 100
        TABSET(1) = 116
        TABSET(2) = 132
        TABSET(3) = 148
        TABSET(4) = 164
        TABSET(5) = 188
        TABSET(6) = 208

        ' Y5=20 puts PLANY at 140, so the schematic sits near the top of the page.
        Y5 = 20
        PLANX = 300
        PLANY = Y5 + 120
        VIEWSCALE = 1
        ' I5 is not assigned in this handler. It keeps the value last stored in the shared field,
        ' for example by the IP17 handler, and that value chooses the graphic.
        GRAPPATH = GRAP(4, I5)
        Call VIEW1(e.Graphics)
    End Sub
#End Region

End Class
