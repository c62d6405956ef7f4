' Draws one printed page of the strut-design report for section SECNO-1 each time PrintDocument32
' asks for a page. After bumping the shared page counter PNO and drawing the common frame through
' PrintArea, DateTime, PageNomber and PageFootor, it lays out the body top to bottom by advancing
' the vertical cursor Y5: a reaction table, the axial-force formula, the allowable compressive
' stress formula, the stress check with its OK/NG verdict, and finally one or two diagrams drawn
' by VIEW1. Almost every value printed is an already formatted string taken from PR at an index
' derived from the section number. Column positions come from the shared arrays TABSET and TABLEX,
' and scratch fields such as J12–J14 are reused with different meanings later in the method.
' PLANX, PLANY, VIEWSCALE and GRAPPATH are assigned right before each VIEW1 call.
Imports System.Drawing.Printing

Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles one page. The section drawn comes only from SECNO, so the caller must set SECNO
    ''' before each page is printed. Y5 is the running vertical position, and every block below is
    ''' placed relative to it.
    ''' </summary>
    Private Sub PrintDocument32_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PrintDocument32.PrintPage
        '====ÉyÅ[ÉWê›íË====

        PNO += 1

        PrintArea(e.Graphics)

        DateTime(e.Graphics)

        PageNomber(e.Graphics)

        PageFootor(e.Graphics)

        With e.Graphics
            '===========================================================================

            TABSET(0) = 100
            ' These are text indents. TABSET(2) holds the chapter heading, TABSET(3) the numbered
            ' subheadings, and TABSET(5) the formula bodies and legends.
            TABSET(1) = 116
            TABSET(2) = 132
            TABSET(3) = 148
            TABSET(4) = 164
            TABSET(5) = 188

            I = SECNO - 1

            ' Str keeps a leading sign position for positive numbers, so the number prints one
            ' space in from x = 20 near the bottom of the page.
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100) 'ÉyÅ[ÉWè„
            '==============================================================

            Y5 = 100
            ' The chapter number is 9 when D(0) = 3 or TATE(13) = 0, and 10 otherwise. The figure
            ' caption near the end repeats the same rule, so both places must change together.
            If D(0) = 3 Then
                .DrawString("9.　切梁の設計", FONTAP, Brushes.Black, TABSET(2), Y5)
            ElseIf TATE(13) = 0 Then
                .DrawString("9.　切梁の設計", FONTAP, Brushes.Black, TABSET(2), Y5)
            Else
                .DrawString("10.　切梁の設計", FONTAP, Brushes.Black, TABSET(2), Y5)
            End If
            .DrawString("(1)　切梁に作用する荷重", FONTAP, Brushes.Black, TABSET(3), Y5 + 24)

            Y5 += 48
            ' Column boundaries sit 88 apart, giving 148, 236, 324, … 764. The table's right edge
            ' is TABLEX(J12), so J12 picks how many of these boundaries are used.
            TABLEX(0) = 148
            TABLEX(1) = TABLEX(0) + 88
            TABLEX(2) = TABLEX(1) + 88
            TABLEX(3) = TABLEX(2) + 88
            TABLEX(4) = TABLEX(3) + 88
            TABLEX(5) = TABLEX(4) + 88
            TABLEX(6) = TABLEX(5) + 88
            TABLEX(7) = TABLEX(6) + 88

            ' These are PR indexes for this section. J16 and the later J13 step by 10 per section,
            ' J17 and J26 by 4, and J23–J25 by 71. For I = 2: J16 = 1810, J17 = 2865, J23 = 2163,
            ' J25 = 2140.
            J16 = 1790 + I * 10
            J17 = 2857 + I * 4
            J19 = 2709
            J20 = 2779
            J23 = 2021 + I * 71
            J24 = 2028 + I * 71
            J25 = 1998 + I * 71
            J26 = 1915 + I * 4

            ' TABLEX(10+k) is the midpoint of column k, used with stringFormat01. TABLEX(20+k) is
            ' the column's right edge minus 4. Because neighbouring boundaries differ by 88, the
            ' midpoint is exactly the left boundary plus 44, e.g. TABLEX(10) = 192 and TABLEX(20)
            ' = 232, so CInt never has to round.
            For I5 = 0 To 7
                TABLEX(I5 + 10) = CInt((TABLEX(I5) + TABLEX(I5 + 1)) / 2)
                TABLEX(I5 + 20) = TABLEX(I5 + 1) - 4
            Next I5
            J9 = CInt(D(40) - 1)
            J10 = CInt(D(12))
            J12 = 1
            J14 = 0
            J15 = 0
            ' J14 is how many reaction data columns the loop below fills. With TATE(13) = 0 it
            ' follows D(12): 7→4, 5 or 6→3, 3 or 4→2, 2→1. Any other D(12), and any TATE(13) above
            ' 10, leaves 0, so the data loops draw nothing.
            Select Case TATE(13)
                Case 0
                    '====ê›åvî{êî===================
                    If D(12) = 7 Then
                        J14 = 4
                    ElseIf D(12) = 6 Or D(12) = 5 Then
                        J14 = 3
                    ElseIf D(12) = 4 Or D(12) = 3 Then
                        J14 = 2
                    ElseIf D(12) = 2 Then
                        J14 = 1
                    End If
                    '================================
                Case 1, 2
                    J14 = 3
                Case 3, 5, 7, 9
                    J14 = 2
                Case 4, 6, 8, 10
                    J14 = 1
            End Select

            ' D(29) sets J12 (the index of the right table boundary) and J13 (how many reaction
            ' header columns there are), keeping J12 = J13 + 3 for the three leading columns. It
            ' also builds the header labels by pairing reactions from both ends. For example,
            ' D(29) = 5 gives J12 = 6 and three headers "R1,R5", "R2,R4", "R3". For values outside
            ' 2–7, J12 stays 1.
            If D(29) = 2 Then
                J12 = 4
                J13 = 1
                DAT20 = "R1,R2"
            ElseIf D(29) = 3 Then
                J12 = 5
                J13 = 2
                DAT20 = "R1,R3"
                DAT21 = "R2"
            ElseIf D(29) = 4 Then
                J12 = 5
                J13 = 2
                DAT20 = "R1,R4"
                DAT21 = "R2,R3"
            ElseIf D(29) = 5 Then
                J12 = 6
                J13 = 3
                DAT20 = "R1,R5"
                DAT21 = "R2,R4"
                DAT22 = "R3"
            ElseIf D(29) = 6 Then
                J12 = 6
                J13 = 3
                DAT20 = "R1,R6"
                DAT21 = "R2,R5"
                DAT22 = "R3,R4"
            ElseIf D(29) = 7 Then
                J12 = 7
                J13 = 4
                DAT20 = "R1,R7"
                DAT21 = "R2,R6"
                DAT22 = "R3,R5"
                DAT23 = "R4"
            End If

            '===== îwñ 9.1 9.2 1~8ãÛíu =====
            If D(0) = 3 Then
                ' This is the tall table. A 60-high header is followed by two data rows ending at
                ' +84 and +108 and a total row ending at +132; the horizontal rules under the data
                ' start at TABLEX(2), so the first two columns read as merged cells. The row
                ' labels depend on the position of the section. When there is only one section (J9
                ' = 0), the I = 0 test wins.
                .DrawLine(Pens.Black, TABLEX(0), Y5, TABLEX(J12), Y5)
                .DrawLine(Pens.Black, TABLEX(0), Y5 + 60, TABLEX(J12), Y5 + 60)
                .DrawString("断面番号", FONTAP, Brushes.Black, TABLEX(10), Y5 + 23, stringFormat01)
                .DrawString("地表面より", FONTAP, Brushes.Black, TABLEX(11), Y5 + 3, stringFormat01)
                .DrawString("の深さ", FONTAP, Brushes.Black, TABLEX(11), Y5 + 23, stringFormat01)
                .DrawString("hi(ｍ)", FONTAP, Brushes.Black, TABLEX(11), Y5 + 43, stringFormat01)
                .DrawString("縦梁反力", FONTAP, Brushes.Black, TABLEX(12), Y5 + 23, stringFormat01)
                .DrawString("計", FONTAP, Brushes.Black, TABLEX(12), Y5 + 111, stringFormat01)
                .DrawLine(Pens.Black, TABLEX(2), Y5 + 84, TABLEX(J12), Y5 + 84)
                .DrawLine(Pens.Black, TABLEX(2), Y5 + 108, TABLEX(J12), Y5 + 108)
                .DrawLine(Pens.Black, TABLEX(0), Y5 + 132, TABLEX(J12), Y5 + 132)
                If I = 0 Then
                    .DrawString("Rb0", FONTAP, Brushes.Black, TABLEX(12), Y5 + 63, stringFormat01)
                    .DrawString("Ra1", FONTAP, Brushes.Black, TABLEX(12), Y5 + 87, stringFormat01)
                ElseIf I = J9 Then
                    .DrawString("Rbn", FONTAP, Brushes.Black, TABLEX(12), Y5 + 63, stringFormat01)
                    .DrawString("Rae", FONTAP, Brushes.Black, TABLEX(12), Y5 + 87, stringFormat01)
                Else
                    .DrawString("Rbn", FONTAP, Brushes.Black, TABLEX(12), Y5 + 63, stringFormat01)
                    .DrawString("Ran", FONTAP, Brushes.Black, TABLEX(12), Y5 + 87, stringFormat01)
                End If
                ' One three-line header is drawn per reaction group, in the centred columns
                ' TABLEX(13) through TABLEX(12+J13).
                If J13 = 1 Then
                    .DrawString("反力", FONTAP, Brushes.Black, TABLEX(13), Y5 + 3, stringFormat01)
                    .DrawString(DAT20, FONTAP, Brushes.Black, TABLEX(13), Y5 + 23, stringFormat01)
                    .DrawString("(kN)", FONTAP, Brushes.Black, TABLEX(13), Y5 + 43, stringFormat01)
                ElseIf J13 = 2 Then
                    .DrawString("反力", FONTAP, Brushes.Black, TABLEX(13), Y5 + 3, stringFormat01)
                    .DrawString(DAT20, FONTAP, Brushes.Black, TABLEX(13), Y5 + 23, stringFormat01)
                    .DrawString("(kN)", FONTAP, Brushes.Black, TABLEX(13), Y5 + 43, stringFormat01)
                    .DrawString("反力", FONTAP, Brushes.Black, TABLEX(14), Y5 + 3, stringFormat01)
                    .DrawString(DAT21, FONTAP, Brushes.Black, TABLEX(14), Y5 + 23, stringFormat01)
                    .DrawString("(kN)", FONTAP, Brushes.Black, TABLEX(14), Y5 + 43, stringFormat01)
                ElseIf J13 = 3 Then
                    .DrawString("反力", FONTAP, Brushes.Black, TABLEX(13), Y5 + 3, stringFormat01)
                    .DrawString(DAT20, FONTAP, Brushes.Black, TABLEX(13), Y5 + 23, stringFormat01)
                    .DrawString("(kN)", FONTAP, Brushes.Black, TABLEX(13), Y5 + 43, stringFormat01)
                    .DrawString("反力", FONTAP, Brushes.Black, TABLEX(14), Y5 + 3, stringFormat01)
                    .DrawString(DAT21, FONTAP, Brushes.Black, TABLEX(14), Y5 + 23, stringFormat01)
                    .DrawString("(kN)", FONTAP, Brushes.Black, TABLEX(14), Y5 + 43, stringFormat01)
                    .DrawString("反力", FONTAP, Brushes.Black, TABLEX(15), Y5 + 3, stringFormat01)
                    .DrawString(DAT22, FONTAP, Brushes.Black, TABLEX(15), Y5 + 23, stringFormat01)
                    .DrawString("(kN)", FONTAP, Brushes.Black, TABLEX(15), Y5 + 43, stringFormat01)
                ElseIf J13 = 4 Then
                    .DrawString("反力", FONTAP, Brushes.Black, TABLEX(13), Y5 + 3, stringFormat01)
                    .DrawString(DAT20, FONTAP, Brushes.Black, TABLEX(13), Y5 + 23, stringFormat01)
                    .DrawString("(kN)", FONTAP, Brushes.Black, TABLEX(13), Y5 + 43, stringFormat01)
                    .DrawString("反力", FONTAP, Brushes.Black, TABLEX(14), Y5 + 3, stringFormat01)
                    .DrawString(DAT21, FONTAP, Brushes.Black, TABLEX(14), Y5 + 23, stringFormat01)
                    .DrawString("(kN)", FONTAP, Brushes.Black, TABLEX(14), Y5 + 43, stringFormat01)
                    .DrawString("反力", FONTAP, Brushes.Black, TABLEX(15), Y5 + 3, stringFormat01)
                    .DrawString(DAT22, FONTAP, Brushes.Black, TABLEX(15), Y5 + 23, stringFormat01)
                    .DrawString("(kN)", FONTAP, Brushes.Black, TABLEX(15), Y5 + 43, stringFormat01)
                    .DrawString("反力", FONTAP, Brushes.Black, TABLEX(16), Y5 + 3, stringFormat01)
                    .DrawString(DAT23, FONTAP, Brushes.Black, TABLEX(16), Y5 + 23, stringFormat01)
                    .DrawString("(kN)", FONTAP, Brushes.Black, TABLEX(16), Y5 + 43, stringFormat01)
                End If

                ' The section number and its depth sit vertically between the two data rows, which
                ' is why both use Y5 + 87.
                .DrawString("第" & CStr(I + 1) & "断面", FONTAP, Brushes.Black, TABLEX(10), Y5 + 87, stringFormat01)

                .DrawString(PR(J16), FONTAP, Brushes.Black, TABLEX(11), Y5 + 87, stringFormat01)

                ' J18 is the index of the centred column, starting at TABLEX(13) and moving one
                ' column right per group. Each group takes two consecutive PR values from J25 for
                ' the two data rows and then skips one index, while J17 steps by 1 for the total
                ' row. For I = 0 with J14 = 2: PR(1998) and PR(1999) go in column 13, PR(2001) and
                ' PR(2002) go in column 14, and the totals are PR(2857) and PR(2858).
                J18 = 13
                If I = 0 Then
                    For I5 = 1 To J14
                        .DrawString(PR(J25), FONTAP, Brushes.Black, TABLEX(J18), Y5 + 63, stringFormat01)
                        .DrawString(PR(J25 + 1), FONTAP, Brushes.Black, TABLEX(J18), Y5 + 87, stringFormat01)
                        .DrawString(PR(J17), FONTAP, Brushes.Black, TABLEX(J18), Y5 + 111, stringFormat01)
                        J17 += 1
                        J18 += 1
                        J19 += 3
                        J25 += 3
                    Next I5
                ElseIf I = J9 Then
                    For I5 = 1 To J14
                        .DrawString(PR(J25), FONTAP, Brushes.Black, TABLEX(J18), Y5 + 63, stringFormat01)
                        .DrawString(PR(J25 + 1), FONTAP, Brushes.Black, TABLEX(J18), Y5 + 87, stringFormat01)
                        .DrawString(PR(J17), FONTAP, Brushes.Black, TABLEX(J18), Y5 + 111, stringFormat01)
                        J17 += 1
                        J18 += 1
                        J20 += 3
                        J25 += 3
                    Next I5
                Else
                    For I5 = 1 To J14
                        .DrawString(PR(J25), FONTAP, Brushes.Black, TABLEX(J18), Y5 + 63, stringFormat01)
                        .DrawString(PR(J25 + 1), FONTAP, Brushes.Black, TABLEX(J18), Y5 + 87, stringFormat01)
                        .DrawString(PR(J17), FONTAP, Brushes.Black, TABLEX(J18), Y5 + 111, stringFormat01)
                        J17 += 1
                        J18 += 1
                        J25 += 3
                    Next I5
                End If

                ' The vertical rules are drawn after the text, at every boundary from 0 to J12,
                ' and they close the table on both sides.
                For I5 = 0 To J12
                    .DrawLine(Pens.Black, TABLEX(I5), Y5, TABLEX(I5), Y5 + 132)
                Next I5
                J18 = 2024 + I * 71
                ' This moves past the 132-high table plus a 24-unit gap before the next heading.
                Y5 += 156
            Else
                '===== çÑ 9.1 9.2 1~8ÇÃãÛíu =====
                .DrawLine(Pens.Black, TABLEX(0), Y5, TABLEX(J12), Y5)
                .DrawLine(Pens.Black, TABLEX(0), Y5 + 60, TABLEX(J12), Y5 + 60)
                .DrawString("断面番号", FONTAP, Brushes.Black, TABLEX(10), Y5 + 23, stringFormat01)
                .DrawString("地表面より", FONTAP, Brushes.Black, TABLEX(11), Y5 + 3, stringFormat01)
                .DrawString("の深さ", FONTAP, Brushes.Black, TABLEX(11), Y5 + 23, stringFormat01)
                .DrawString("hi(ｍ)", FONTAP, Brushes.Black, TABLEX(11), Y5 + 43, stringFormat01)
                .DrawString("腹起し反力", FONTAP, Brushes.Black, TABLEX(12), Y5 + 23, stringFormat01)
                .DrawLine(Pens.Black, TABLEX(2), Y5 + 84, TABLEX(J12), Y5 + 84)
                .DrawLine(Pens.Black, TABLEX(0), Y5 + 108, TABLEX(J12), Y5 + 108)
                .DrawString("RA", FONTAP, Brushes.Black, TABLEX(12), Y5 + 63, stringFormat01)
                .DrawString("RB", FONTAP, Brushes.Black, TABLEX(12), Y5 + 87, stringFormat01)
                If TATE(13) = 1 Or TATE(13) = 2 Then
                    .DrawString("第1支間", FONTAP, Brushes.Black, TABLEX(13), Y5 + 9, stringFormat01)
                    .DrawString("(kN)", FONTAP, Brushes.Black, TABLEX(13), Y5 + 33, stringFormat01)
                    .DrawString("第2支間", FONTAP, Brushes.Black, TABLEX(14), Y5 + 9, stringFormat01)
                    .DrawString("(kN)", FONTAP, Brushes.Black, TABLEX(14), Y5 + 33, stringFormat01)
                Else
                    .DrawString("第1支間", FONTAP, Brushes.Black, TABLEX(13), Y5 + 9, stringFormat01)
                    .DrawString("(kN)", FONTAP, Brushes.Black, TABLEX(13), Y5 + 33, stringFormat01)
                End If
                ' The section label and depth use Y5 + 77, halfway between the RA and RB rows.
                .DrawString("第" + CStr(I + 1) + "断面", FONTAP, Brushes.Black, TABLEX(10), Y5 + 77, stringFormat01)

                .DrawString(PR(J16), FONTAP, Brushes.Black, TABLEX(11), Y5 + 77, stringFormat01)

                J18 = 13
                ' The RA/RB values come from four consecutive PR entries starting at J26 when
                ' there are two spans, and from two entries otherwise.
                If TATE(13) = 1 Or TATE(13) = 2 Then
                    .DrawString(PR(J26), FONTAP, Brushes.Black, TABLEX(13), Y5 + 63, stringFormat01)
                    .DrawString(PR(J26 + 1), FONTAP, Brushes.Black, TABLEX(13), Y5 + 87, stringFormat01)
                    .DrawString(PR(J26 + 2), FONTAP, Brushes.Black, TABLEX(14), Y5 + 63, stringFormat01)
                    .DrawString(PR(J26 + 3), FONTAP, Brushes.Black, TABLEX(14), Y5 + 87, stringFormat01)
                Else
                    .DrawString(PR(J26), FONTAP, Brushes.Black, TABLEX(13), Y5 + 63, stringFormat01)
                    .DrawString(PR(J26 + 1), FONTAP, Brushes.Black, TABLEX(13), Y5 + 87, stringFormat01)
                End If
                For I5 = 0 To J12
                    .DrawLine(Pens.Black, TABLEX(I5), Y5, TABLEX(I5), Y5 + 108)
                Next I5
                ' This moves past the 108-high table plus the 24-unit gap.
                Y5 += 132
            End If
            '=============================
            .DrawString("(2)　断面力", FONTAP, Brushes.Black, TABSET(3), Y5)
            Y5 += 24
            LINE1 = .MeasureString(" 軸力　Nmax ＝ ", FONTAP).Width
            LINE2 = .MeasureString("　　   Nmax", FONTAP).Width
            ' The sum is not calculated here. The two terms, PR(J24) and PR(45), and the result
            ' PR(J23) are printed as stored strings. The line is shifted by the width of the
            ' indented "Nmax" text so that its "＝" lines up under the formula above it.
            DAT1 = " ＝ " & PR(J24) & "＋" & PR(45) & " ＝" & PR(J23) & " kN"
            .DrawString("軸力　Nmax ＝ Rmax＋Nt", FONTAP, Brushes.Black, TABSET(5), Y5)
            .DrawString(DAT1, FONTAP, Brushes.Black, TABSET(5) + LINE2, Y5 + 24)
            Y5 += 48
            .DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 26, Y5)
            .DrawString("Ｎmax", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringFormat02)
            .DrawString("：軸力　(kN)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)
            .DrawString("Ｒmax", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringFormat02)
            .DrawString("：反力　(kN)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)
            .DrawString("Ｎt", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 40, stringFormat02)
            .DrawString("：温度軸力　(kN)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 40)
            Y5 += 64
            .DrawString("(3)　応力度", FONTAP, Brushes.Black, TABSET(3), Y5)
            .DrawString("   1)　許容圧縮応力度", FONTAP, Brushes.Black, TABSET(3), Y5 + 24)

            ' KIRI(I, 1) selects a 12-wide block of PR, J11. From that block, PR(1596 + 12·J11) is
            ' the r divisor and PR(1590 + 12·J11) is the A denominator. J12, J13 and J14 are
            ' reused here with new meanings, overwriting their table values. For example, J11 = 2
            ' gives J12 = 1620 and an A taken from PR(1614).
            J11 = CInt(KIRI(I, 1))

            J12 = 1596 + J11 * 12
            J13 = 1794 + I * 10
            ' J14 equals the J23 used above, so DAT25 is the same axial force printed in the Nmax
            ' line. J14 + 1 and J14 + 2 hold the stress and the allowable stress.
            J14 = 2021 + I * 71
            LINE1 = .MeasureString("σs ", FONTAP).Width
            LINE2 = .MeasureString("σs ＝ ", FONTAP).Width
            LINE3 = .MeasureString(" A ", FONTAP).Width
            DAT2 = PR(1590 + J11 * 12)
            LINE5 = .MeasureString(DAT2, FONTAP).Width


            ' Format with "0.0e+00" turns 1000 into 1.0e+03. This factor is shown beside the axial
            ' force in the numeric fraction, which links the kN legend to the N/mm^2 result.
            DAT6 = Format$(1000, "0.0e+00")
            DAT24 = PR(J12)
            DAT25 = PR(J14 + 0)
            DAT26 = PR(J14 + 1)
            DAT27 = PR(J14 + 2)

            ' PR(J13 - 1) is the buckling length and PR(J13) is the printed ratio, both in the
            ' same 10-stride block as the depth in PR(J16).
            DAT28 = PR(J13 - 1)
            DAT11 = "l/r ＝ " & DAT28 & " ／ " & DAT24 & " ＝ " & PR(J13)
            .DrawString(DAT11, FONTAP, Brushes.Black, TABSET(5), Y5 + 48)
            Y5 += 72
            ' The formula branch is chosen from the number in KIRI(I, 4), while the figures in the
            ' text come from PR strings. With D(32) = 0 the limits are 18 and 92 with base 140;
            ' otherwise they are 16 and 79 with base 185. The upper bounds are inclusive: RCX1 =
            ' 18 uses the first case, and RCX1 = 50 with D(32) = 0 uses the "18 < l/r ≦ 92" case.
            RCX1 = KIRI(I, 4)
            If D(32) = 0 Then
                If RCX1 <= 18 Then
                    .DrawString(" l/r ≦ 18", FONTAP, Brushes.Black, TABSET(5), Y5 + 0)
                    DAT4 = "σa ＝ 140 × ( σHa ／ 140 ) × " & PR(17)
                    DAT5 = "＝ 140 × ( " & PR(26) & " ／ 140 ) × " & PR(17)
                ElseIf RCX1 <= 92 Then
                    .DrawString("  18 ＜ l/r ≦ 92", FONTAP, Brushes.Black, TABSET(5), Y5 + 0)
                    DAT4 = "σa ＝ { 140 － 0.82 × (l/r - 18) } × (σHa ／ 140) ×" & PR(17)
                    DAT5 = "＝ { 140 － 0.82 × (" & DAT28 & "／" & PR(J12) & " - 18) } × (" & PR(26) & "／140) ×" & PR(17)
                Else
                    .DrawString(" 92 ＜ l/r ", FONTAP, Brushes.Black, TABSET(5), Y5 + 0)
                    DAT4 = "σa ＝ { 1200000 ／ [ 6700 ＋ (l/r)^2 ] } × ( σHa ／ 140 ) ×" & PR(17)
                    DAT5 = "＝ { 1200000 ／ [ 6700 ＋ (" & DAT28 & "／" & PR(J12) & ")^2 ] } × (" & PR(26) & "／140) ×" & PR(17)
                    LINE3 = .MeasureString("σHNa ＝ { 1200000 ／ [ 6700 ＋ (l/r)", FONTAP).Width
                    LINE4 = .MeasureString("＝ { 1200000 ／ [ 6700 ＋ ( " & DAT28 & " ／　" & PR(J12) & " ) ", FONTAP).Width
                End If
            Else
                If RCX1 <= 16 Then
                    .DrawString(" l/r ≦ 16", FONTAP, Brushes.Black, TABSET(5), Y5 + 0)
                    DAT4 = "σa ＝ 185 × ( σHa ／ 185 ) × " & PR(17)
                    DAT5 = "＝ 185 × ( " & PR(26) & " ／ 185) × " & PR(17)
                ElseIf RCX1 <= 79 Then
                    .DrawString("  16 ＜ l/r ≦ 79", FONTAP, Brushes.Black, TABSET(5), Y5 + 0)
                    DAT4 = "σa ＝ { 185 － 1.2 × (l/r - 16) } × (σHa ／ 185) ×" & PR(17)
                    DAT5 = "＝ { 185 － 1.2 × (" & DAT28 & "／" & PR(J12) & " - 16) } × (" & PR(26) & "／185) ×" & PR(17)
                Else
                    .DrawString(" 79 ＜ l/r ", FONTAP, Brushes.Black, TABSET(5), Y5 + 0)
                    DAT4 = "σa ＝ { 1200000 ／ [ 5000 ＋ (l/r)^2 ] } × ( σHa ／ 185 ) × " & PR(17)
                    DAT5 = "＝ { 1200000 ／ [ 5000 ＋ (" & DAT28 & "／" & PR(J12) & ")^2 ] } × (" & PR(26) & "／185) ×" & PR(17)
                    LINE3 = .MeasureString("σHNa ＝ { 1200000 ／ [ 5000 ＋ (l/r)", FONTAP).Width
                    LINE4 = .MeasureString("＝ { 1200000 ／ [ 5000 ＋ ( " & DAT28 & " ／　" & PR(J12) & " ) ", FONTAP).Width
                End If
            End If
            ' The general formula sits on the first line. The substituted one is indented by the
            ' width of "σs " so its leading "＝" falls under the formula's "＝".
            .DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5), Y5 + 24)
            .DrawString(DAT5, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 48)

            ' LINE5 now holds the width of the result line. Below, it sets the minimum length of
            ' the numeric fraction bar.
            LINE5 = .MeasureString("＝ " & PR(J14 + 2) & " N/mm", FONTAP).Width

            .DrawString("＝ " & PR(J14 + 2) & " N/mm^2", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 72)
            Y5 += 96
            .DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)
            .DrawString("l", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringFormat02)
            .DrawString("：座屈長 (mm)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)
            .DrawString("ｒ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringFormat02)
            .DrawString("：切梁の断面二次半径(mm)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)
            Y5 += 44
            .DrawString("   2)　応力度", FONTAP, Brushes.Black, TABSET(3), Y5)
            Y5 += 24

            ' The OK/NG verdict compares the numbers SIHO(I, 62) and SIHO(I, 63), not the printed
            ' strings. Equal values fall to the OK branch, which prints "<".
            If SIHO(I, 62) > SIHO(I, 63) Then
                DAT4 = "＝ " & DAT26 & " N/mm^2  >  σsa ＝ " & DAT27 & " N/mm^2  ------ NG "
            Else
                DAT4 = "＝ " & DAT26 & " N/mm^2  <  σsa ＝ " & DAT27 & " N/mm^2  ------ OK "
            End If

            DAT1 = DAT25 & "×" & DAT6
            LINE4 = .MeasureString(DAT1, FONTAP).Width
            LINE6 = .MeasureString("＝ " & DAT26 & " N/mm ", FONTAP).Width
            LINE7 = .MeasureString("＝ " & DAT26 & " N/mm    <  σsa ＝ " & DAT27 & " N/mm ", FONTAP).Width
            ' The fraction bar takes the wider of the numerator text and LINE5, so the centred
            ' numerator and the denominator both fit under or over it.
            If LINE4 > LINE5 Then
                LINE8 = LINE4
            Else
                LINE8 = LINE5
            End If
            ' The symbolic N/A fraction comes first, with its bar at +18. The numeric fraction
            ' follows, with its numerator at +44, bar at +62 and DAT2 below it at +64; both are
            ' centred at LINE2 plus half the bar width.
            .DrawString(" Ｎ ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE3 / 2, Y5, stringFormat01)
            .DrawLine(Pens.Black, TABSET(5) + LINE2 - 1, Y5 + 18, TABSET(5) + LINE2 + LINE3 + 2, Y5 + 18)
            .DrawString("σs ＝ ", FONTAP, Brushes.Black, TABSET(5), Y5 + 10)
            .DrawString(" Ａ ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE3 / 2, Y5 + 20, stringFormat01)
            .DrawString(DAT1, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE8 / 2, Y5 + 44, stringFormat01)
            .DrawLine(Pens.Black, TABSET(5) + LINE2 - 1, Y5 + 62, TABSET(5) + LINE2 + LINE8 + 2, Y5 + 62)
            .DrawString("＝ ", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 54)
            .DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE8 / 2, Y5 + 64, stringFormat01)
            .DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 88)
            Y5 += 118

            .DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)
            .DrawString("Ｎ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringFormat02)
            .DrawString("：軸力　(kN)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)
            .DrawString("Ａ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringFormat02)
            .DrawString("：断面積  (mm^2)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)
            Y5 += 44

            ' PLANX and PLANY are the drawing origin. They, VIEWSCALE and GRAPPATH are set just
            ' before every VIEW1 call, and new drawings should keep that order.
            PLANX = 140
            PLANY = Y5 + 60

            ' The caption sits 180 below Y5 only for the first section with D(0) = 3, and 200
            ' below otherwise. Its 9 or 10 follows the chapter-heading rule.
            If D(0) = 3 Then
                If I = 0 Then
                    .DrawString("図－9.1　模　式　図", FONTAP, Brushes.Black, 390, Y5 + 180, stringFormat01)
                Else
                    .DrawString("図－9.1　模　式　図", FONTAP, Brushes.Black, 390, Y5 + 200, stringFormat01)
                End If
            Else
                If TATE(13) = 0 Then
                    .DrawString("図－9.1　模　式　図", FONTAP, Brushes.Black, 390, Y5 + 200, stringFormat01)
                Else
                    .DrawString("図－10.1　模　式　図", FONTAP, Brushes.Black, 390, Y5 + 200, stringFormat01)
                End If
            End If

            ' A left diagram at x = 140 and scale 0.5 is drawn only when D(0) is 3 or 4, each with
            ' its own GRAP entry. For other D(0) values only the right diagram appears.
            If D(0) = 3 Then
                VIEWSCALE = 0.5
                GRAPPATH = GRAP(2, 9)
                VIEW1(e.Graphics)
            ElseIf D(0) = 4 Then
                VIEWSCALE = 0.5
                GRAPPATH = GRAP(3, 13)
                VIEW1(e.Graphics)
            End If
            ' The right diagram is always drawn at x = 420 and scale 0.4. It picks GRAP(4, 13),
            ' GRAP(4, 15) or GRAP(4, 14) for the first, last or a middle section, using the same
            ' first-before-last test as the table labels.
            PLANX = 420
            PLANY = Y5 + 20
            If I = 0 Then
                VIEWSCALE = 0.4
                GRAPPATH = GRAP(4, 13)
                VIEW1(e.Graphics)
            ElseIf I = J9 Then
                VIEWSCALE = 0.4
                GRAPPATH = GRAP(4, 15)
                VIEW1(e.Graphics)
            Else
                VIEWSCALE = 0.4
                GRAPPATH = GRAP(4, 14)
                VIEW1(e.Graphics)
            End If

        End With ' e.Graphics
    End Sub

End Class
