' Prints one page of the design-section report: a frame, date, page number and footer, then a
' section heading, a table of design sections whose columns depend on the mode in D(0), a strut
' table in modes 3 and 4, and last a schematic figure. All positions and values come from shared
' form fields. D holds the mode and row counts, H and KIRI hold per-section indexes into the
' LINERP and HRING label tables, and PR holds preformatted strings in fixed blocks. Column
' positions are computed into TABLEX, and the running vertical position Y5 passes from one table
' to the next and then into the figure placement.
Imports System.Drawing.Printing

Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles PrintPage for PrintDocument3. The D(0) branches overlap: modes 3 and 4 fail the
    ''' tests for 1 and 2, so they first draw the five-column liner table of the last branch with
    ''' the beam lines, and then also the strut table below it. Only mode 2 uses the ten-column
    ''' layout with joint data.
    ''' </summary>
    Private Sub PrintDocument3_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument3.PrintPage
        ' The page counter is incremented before the frame, date, page and footer routines are
        ' called.
        PNO = PNO + 1
        'ﾍﾞｰｽ外参郭線印刷
        Call PrintArea(e.Graphics)
        '印刷日付
        Call DateTime(e.Graphics)
        'ページ印刷
        Call PageNomber(e.Graphics)
        'フッター印刷
        Call PageFootor(e.Graphics)
        'ライナー表を作成
        With e.Graphics
            ' Five tab stops 16 units apart; this handler uses only TABSET(1), for the heading's x
            ' position.
            TABSET(0) = 100
            TABSET(1) = 116
            TABSET(2) = 132
            TABSET(3) = 148
            TABSET(4) = 164
            ' Str puts a leading space before a non-negative number, so BPNON starts one character
            ' right of x = 20, near the page bottom at y = 1100.
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)

            .DrawString("§2.　設計断面位置・部材寸法", FONTAP, Brushes.Black, TABSET(1), 100)
            J2 = D(9) + 0
            J3 = 221
            ' Y5 is the top edge of the first table. The header band runs from Y5 to Y5 + 60, and
            ' each data row below it is 24 units tall.
            Y5 = 140
            If D(0) = 2 Then
                ' Mode 2 has nine columns. Starting from 98, the boundaries fall at 98, 154, 218,
                ' 282, 434, 498, 560, 622, 676 and 730.
                TABLEX(1) = 98
                TABLEX(2) = TABLEX(1) + 56
                TABLEX(3) = TABLEX(2) + 64
                TABLEX(4) = TABLEX(3) + 64
                TABLEX(5) = TABLEX(4) + 152
                TABLEX(6) = TABLEX(5) + 64
                TABLEX(7) = TABLEX(6) + 62
                TABLEX(8) = TABLEX(7) + 62
                TABLEX(9) = TABLEX(8) + 54
                TABLEX(10) = TABLEX(9) + 54
                ' For column I5, TABLEX(I5 + 10) gets its midpoint, used with stringFormat01 for
                ' headers and labels. TABLEX(I5 + 19) gets a point 4 inside its right edge, used
                ' with stringFormat02 for values. For example, column 2 spans 154 to 218, so
                ' TABLEX(12) = 186 and TABLEX(21) = 214.
                For I5 = 1 To 9
                    TABLEX(I5 + 10) = (TABLEX(I5) + TABLEX(I5 + 1)) / 2
                    TABLEX(I5 + 19) = TABLEX(I5 + 1) - 4
                Next
                .DrawLine(Pens.Black, TABLEX(1), Y5, TABLEX(10), Y5)
                ' Row rules start at the header bottom, Y5 + 60 = 200, and step down by 24. The
                ' loop draws D(10) + 1 rules so that D(10) rows are closed, and J4 keeps the last
                ' rule's y for the verticals. With D(10) = 5 the rules run from 200 to 320.
                J3 = Y5 + 60
                J2 = D(10)
                For I5 = 0 To J2
                    J4 = J3 + I5 * 24
                    .DrawLine(Pens.Black, TABLEX(1), J4, TABLEX(10), J4)
                Next
                ' Boundaries 1 to 6 run the full height. Boundaries 7 and 9 start at Y5 + 24, so
                ' the group headers over columns 6–7 and 8–9 each span two columns. The short rule
                ' drawn next separates those group headers from their sub-headers.
                For I5 = 1 To 6
                    .DrawLine(Pens.Black, TABLEX(I5), Y5, TABLEX(I5), J4)
                Next
                .DrawLine(Pens.Black, TABLEX(7), Y5 + 24, TABLEX(7), J4)
                .DrawLine(Pens.Black, TABLEX(8), Y5, TABLEX(8), J4)
                .DrawLine(Pens.Black, TABLEX(9), Y5 + 24, TABLEX(9), J4)
                .DrawLine(Pens.Black, TABLEX(10), Y5, TABLEX(10), J4)
                .DrawLine(Pens.Black, TABLEX(6), Y5 + 24, TABLEX(10), Y5 + 24)
                .DrawString("断面", FONTAP, Brushes.Black, TABLEX(11), Y5 + 13, stringFormat01)
                .DrawString("番号", FONTAP, Brushes.Black, TABLEX(11), Y5 + 33, stringFormat01)
                .DrawString("地表面よ", FONTAP, Brushes.Black, TABLEX(12), Y5 + 3, stringFormat01)
                .DrawString("りの深さ", FONTAP, Brushes.Black, TABLEX(12), Y5 + 23, stringFormat01)
                .DrawString("hi(ｍ)", FONTAP, Brushes.Black, TABLEX(12), Y5 + 43, stringFormat01)
                .DrawString("ﾗｲﾅｰPL", FONTAP, Brushes.Black, TABLEX(13), Y5 + 13, stringFormat01)
                .DrawString("の板厚", FONTAP, Brushes.Black, TABLEX(13), Y5 + 33, stringFormat01)
                .DrawString("補強リングのサイズ", FONTAP, Brushes.Black, TABLEX(14), Y5 + 13, stringFormat01)
                .DrawString("(Ｈ型鋼のサイズ)", FONTAP, Brushes.Black, TABLEX(14), Y5 + 33, stringFormat01)
                .DrawString("ﾘﾝｸﾞ間隔", FONTAP, Brushes.Black, TABLEX(15), Y5 + 13, stringFormat01)
                .DrawString("LH(m)", FONTAP, Brushes.Black, TABLEX(15), Y5 + 33, stringFormat01)

                ' Each group title is placed at the shared boundary of its column pair, which is
                ' the middle of the pair, because no midpoint is stored for a two-column span.
                .DrawString("継手位置", FONTAP, Brushes.Black, TABLEX(7), Y5 + 3, stringFormat01)
                .DrawString("短辺", FONTAP, Brushes.Black, TABLEX(16), Y5 + 27, stringFormat01)
                .DrawString("la(m)", FONTAP, Brushes.Black, TABLEX(16), Y5 + 43, stringFormat01)
                .DrawString("長辺", FONTAP, Brushes.Black, TABLEX(17), Y5 + 27, stringFormat01)
                .DrawString("lb(m)", FONTAP, Brushes.Black, TABLEX(17), Y5 + 43, stringFormat01)
                .DrawString("継手部材", FONTAP, Brushes.Black, TABLEX(9), Y5 + 3, stringFormat01)
                .DrawString("板厚", FONTAP, Brushes.Black, TABLEX(18), Y5 + 27, stringFormat01)
                .DrawString("t(mm)", FONTAP, Brushes.Black, TABLEX(18), Y5 + 43, stringFormat01)
                .DrawString("ﾎﾞﾙﾄ", FONTAP, Brushes.Black, TABLEX(19), Y5 + 27, stringFormat01)
                .DrawString("n(本)", FONTAP, Brushes.Black, TABLEX(19), Y5 + 43, stringFormat01)
                ' J5 is the text y of the first data row, 3 below its top rule. J6 is the start of
                ' the first section's block in PR, and each section takes 20 entries.
                J5 = Y5 + 63 : J6 = 240
                For I5 = 0 To J2 - 1
                    ' H(I5, 1) selects the liner plate label in LINERP and H(I5, 3) the ring label
                    ' in HRING for this section. H(I5, 2) = 0 marks a section without a ring.
                    J8 = H(I5, 1) : J9 = H(I5, 3)
                    ' Mode 2 prints only the number, because its first column is 56 wide compared
                    ' with 88 in the other layouts, which print the full section label.
                    .DrawString(CStr(I5 + 1), FONTAP, Brushes.Black, TABLEX(11), J5, stringFormat01)
                    ' Within a section's PR block, offset 0 is the depth, 4 is the ring spacing
                    ' and 5 to 8 are the joint values. For the third section (I5 = 2) these are
                    ' PR(280) and PR(284) to PR(288).
                    .DrawString(PR(J6), FONTAP, Brushes.Black, TABLEX(21), J5, stringFormat02)
                    .DrawString(LINERP(J8), FONTAP, Brushes.Black, TABLEX(13), J5, stringFormat01)
                    ' Without a ring, only the size cell gets text. Every later column gets a
                    ' short dash at mid-row height J5 + 8, inset 10 from each boundary.
                    If H(I5, 2) = 0 Then
                        .DrawString("使用しない", FONTAP, Brushes.Black, TABLEX(14), J5, stringFormat01)
                        .DrawLine(Pens.Black, TABLEX(5) + 10, J5 + 8, TABLEX(6) - 10, J5 + 8)
                        .DrawLine(Pens.Black, TABLEX(6) + 10, J5 + 8, TABLEX(7) - 10, J5 + 8)
                        .DrawLine(Pens.Black, TABLEX(7) + 10, J5 + 8, TABLEX(8) - 10, J5 + 8)
                        .DrawLine(Pens.Black, TABLEX(8) + 10, J5 + 8, TABLEX(9) - 10, J5 + 8)
                        .DrawLine(Pens.Black, TABLEX(9) + 10, J5 + 8, TABLEX(10) - 10, J5 + 8)
                    Else
                        .DrawString(HRING(J9), FONTAP, Brushes.Black, TABLEX(14), J5, stringFormat01)
                        ' These values are drawn at the column's right boundary itself, not at the
                        ' inset TABLEX(19 + k) point used for the depth.
                        .DrawString(PR(J6 + 4), FONTAP, Brushes.Black, TABLEX(6), J5, stringFormat02)
                        .DrawString(PR(J6 + 5), FONTAP, Brushes.Black, TABLEX(7), J5, stringFormat02)
                        .DrawString(PR(J6 + 6), FONTAP, Brushes.Black, TABLEX(8), J5, stringFormat02)
                        .DrawString(PR(J6 + 7), FONTAP, Brushes.Black, TABLEX(9), J5, stringFormat02)
                        .DrawString(PR(J6 + 8), FONTAP, Brushes.Black, TABLEX(10), J5, stringFormat02)
                    End If
                    J6 = J6 + 20
                    J5 = J5 + 24
                Next
                ' After the loop J5 has passed the last row, so Y5 becomes 140 + 203 + 24 × D(10).
                ' With D(10) = 5, Y5 = 463, which is then used only to place the figure.
                Y5 = Y5 + J5 - 0
            ElseIf D(0) = 1 Then
                ' Five columns starting at 148, with boundaries at 148, 236, 340, 444, 596 and
                ' 684; TABLEX(6) is the table's right edge.
                TABLEX(1) = 148
                TABLEX(2) = TABLEX(1) + 88
                TABLEX(3) = TABLEX(2) + 104
                TABLEX(4) = TABLEX(3) + 104
                TABLEX(5) = TABLEX(4) + 152
                TABLEX(6) = TABLEX(5) + 88
                For I5 = 1 To 5
                    TABLEX(I5 + 10) = (TABLEX(I5) + TABLEX(I5 + 1)) / 2
                    TABLEX(I5 + 19) = TABLEX(I5 + 1) - 4
                Next
                .DrawLine(Pens.Black, TABLEX(1), Y5, TABLEX(6), Y5)
                J3 = Y5 + 60
                J2 = D(10)
                For I5 = 0 To J2
                    J4 = J3 + I5 * 24
                    .DrawLine(Pens.Black, TABLEX(1), J4, TABLEX(6), J4)
                Next
                For I5 = 1 To 6
                    .DrawLine(Pens.Black, TABLEX(I5), Y5, TABLEX(I5), J4)
                Next
                .DrawString("断面番号", FONTAP, Brushes.Black, TABLEX(11), Y5 + 23, stringFormat01)
                .DrawString("地表面より", FONTAP, Brushes.Black, TABLEX(12), Y5 + 3, stringFormat01)
                .DrawString("の深さ", FONTAP, Brushes.Black, TABLEX(12), Y5 + 23, stringFormat01)
                .DrawString("hi(ｍ)", FONTAP, Brushes.Black, TABLEX(12), Y5 + 43, stringFormat01)
                .DrawString("ライナーPL", FONTAP, Brushes.Black, TABLEX(13), Y5 + 13, stringFormat01)
                .DrawString("の板厚", FONTAP, Brushes.Black, TABLEX(13), Y5 + 33, stringFormat01)
                .DrawString("補強リングのサイズ", FONTAP, Brushes.Black, TABLEX(14), Y5 + 13, stringFormat01)
                .DrawString("(Ｈ型鋼のサイズ)", FONTAP, Brushes.Black, TABLEX(14), Y5 + 33, stringFormat01)
                .DrawString("リング間隔", FONTAP, Brushes.Black, TABLEX(15), Y5 + 13, stringFormat01)
                .DrawString("LH(m)", FONTAP, Brushes.Black, TABLEX(15), Y5 + 33, stringFormat01)

                J5 = Y5 + 63 : J6 = 240
                For I5 = 0 To J2 - 1
                    J8 = H(I5, 1) : J9 = H(I5, 3)
                    ' The + binds before &, so the number is added first: I5 = 0 prints 第1断面.
                    .DrawString("第" & I5 + 1 & "断面", FONTAP, Brushes.Black, TABLEX(11), J5, stringFormat01)
                    .DrawString(PR(J6), FONTAP, Brushes.Black, TABLEX(21), J5, stringFormat02)
                    .DrawString(LINERP(J8), FONTAP, Brushes.Black, TABLEX(13), J5, stringFormat01)
                    If H(I5, 2) = 0 Then
                        .DrawString("使用しない", FONTAP, Brushes.Black, TABLEX(14), J5, stringFormat01)
                        .DrawLine(Pens.Black, TABLEX(5) + 10, J5 + 8, TABLEX(6) - 10, J5 + 8)
                    Else
                        .DrawString(HRING(J9), FONTAP, Brushes.Black, TABLEX(14), J5, stringFormat01)
                        ' Mode 1 places the spacing value at TABLEX(6), the table's right edge.
                        .DrawString(PR(J6 + 4), FONTAP, Brushes.Black, TABLEX(6), J5, stringFormat02)
                    End If
                    J6 = J6 + 20
                    J5 = J5 + 24
                Next
                ' Same rule as in mode 2. With D(10) = 3, J5 ends at 275, so Y5 = 415.
                Y5 = Y5 + J5 - 0

            Else
                '側面1 'コンプレ  'サイドスライン
                TABLEX(1) = 148
                ' This layout matches mode 1 and also serves modes 3 and 4, which reach this
                ' branch too.
                TABLEX(2) = TABLEX(1) + 88
                TABLEX(3) = TABLEX(2) + 104
                TABLEX(4) = TABLEX(3) + 104
                TABLEX(5) = TABLEX(4) + 152
                TABLEX(6) = TABLEX(5) + 88
                For I5 = 1 To 5
                    TABLEX(I5 + 10) = (TABLEX(I5) + TABLEX(I5 + 1)) / 2
                    TABLEX(I5 + 19) = TABLEX(I5 + 1) - 4
                Next
                .DrawLine(Pens.Black, TABLEX(1), Y5, TABLEX(6), Y5)
                J3 = Y5 + 60
                J2 = D(10)
                For I5 = 0 To J2
                    J4 = J3 + I5 * 24
                    .DrawLine(Pens.Black, TABLEX(1), J4, TABLEX(6), J4)
                Next
                For I5 = 1 To 6
                    .DrawLine(Pens.Black, TABLEX(I5), Y5, TABLEX(I5), J4)
                Next
                .DrawString("断面番号", FONTAP, Brushes.Black, TABLEX(11), Y5 + 23, stringFormat01)
                .DrawString("地表面より", FONTAP, Brushes.Black, TABLEX(12), Y5 + 3, stringFormat01)
                .DrawString("の深さ", FONTAP, Brushes.Black, TABLEX(12), Y5 + 23, stringFormat01)
                .DrawString("hi(ｍ)", FONTAP, Brushes.Black, TABLEX(12), Y5 + 43, stringFormat01)
                .DrawString("ライナーPL", FONTAP, Brushes.Black, TABLEX(13), Y5 + 13, stringFormat01)
                .DrawString("の板厚", FONTAP, Brushes.Black, TABLEX(13), Y5 + 33, stringFormat01)
                .DrawString("補強リングのサイズ", FONTAP, Brushes.Black, TABLEX(14), Y5 + 13, stringFormat01)
                .DrawString("(Ｈ型鋼のサイズ)", FONTAP, Brushes.Black, TABLEX(14), Y5 + 33, stringFormat01)
                .DrawString("リング間隔", FONTAP, Brushes.Black, TABLEX(15), Y5 + 13, stringFormat01)
                .DrawString("LH(m)", FONTAP, Brushes.Black, TABLEX(15), Y5 + 33, stringFormat01)

                J5 = Y5 + 63 : J6 = 240
                For I5 = 0 To J2 - 1
                    J8 = H(I5, 1) : J9 = H(I5, 3)
                    .DrawString("第" & I5 + 1 & "断面", FONTAP, Brushes.Black, TABLEX(11), J5, stringFormat01)
                    .DrawString(PR(J6), FONTAP, Brushes.Black, TABLEX(21), J5, stringFormat02)

                    .DrawString(LINERP(J8), FONTAP, Brushes.Black, TABLEX(13), J5, stringFormat01)
                    If H(I5, 2) = 0 Then
                        .DrawString("使用しない", FONTAP, Brushes.Black, TABLEX(14), J5, stringFormat01)
                        .DrawLine(Pens.Black, TABLEX(5) + 10, J5 + 8, TABLEX(6) - 10, J5 + 8)
                    Else
                        .DrawString(HRING(J9), FONTAP, Brushes.Black, TABLEX(14), J5, stringFormat01)

                        ' Unlike mode 1, the spacing goes to TABLEX(24), which is 4 inside the
                        ' right edge at 684, giving x = 680.
                        .DrawString(PR(J6 + 4), FONTAP, Brushes.Black, TABLEX(24), J5, stringFormat02)
                    End If
                    J6 = J6 + 20
                    J5 = J5 + 24

                Next
                ' Y5 restarts from the bottom rule J4, not from J5, leaving 48 units before the
                ' two beam lines. With D(10) = 4, J4 = 296 and the lines print at 344 and 368.
                Y5 = J4 + 48
                ' D(41) selects the longitudinal beam size in HRING. PR(31) is its spacing, one
                ' fixed value for the whole table rather than one per section.
                J6 = D(41)
                .DrawString("縦梁鋼材寸法:" & HRING(J6), FONTAP, Brushes.Black, TABLEX(1), Y5, stringFormat03)
                .DrawString("縦梁鋼材間隔:" & PR(31) & " m", FONTAP, Brushes.Black, TABLEX(1), Y5 + 24, stringFormat03)
                ' Y5 now sits 96 below J4, which is where the strut table starts in modes 3 and 4.
                Y5 = Y5 + 48
            End If
            ' This table is chosen independently of the first one, and takes its row count from
            ' D(40) instead of D(10).
            If D(0) = 3 Then '切梁腹起し
                ' The boundaries 148, 236, 340, 502 and 590 give four columns: section, depth,
                ' strut size and strut spacing.
                TABLEX(1) = 148
                TABLEX(2) = TABLEX(1) + 88
                TABLEX(3) = TABLEX(2) + 104
                TABLEX(4) = TABLEX(3) + 162
                TABLEX(5) = TABLEX(4) + 88
                For I5 = 1 To 4
                    TABLEX(I5 + 10) = (TABLEX(I5) + TABLEX(I5 + 1)) / 2
                    TABLEX(I5 + 19) = TABLEX(I5 + 1) - 4
                Next
                .DrawLine(Pens.Black, TABLEX(1), Y5, TABLEX(5), Y5)
                J3 = Y5 + 60
                J2 = D(40)
                For I5 = 0 To J2
                    J4 = J3 + I5 * 24
                    .DrawLine(Pens.Black, TABLEX(1), J4, TABLEX(5), J4)
                Next
                For I5 = 1 To 5
                    .DrawLine(Pens.Black, TABLEX(I5), Y5, TABLEX(I5), J4)
                Next
                .DrawString("断面番号", FONTAP, Brushes.Black, TABLEX(11), Y5 + 23, stringFormat01)
                .DrawString("地表面より", FONTAP, Brushes.Black, TABLEX(12), Y5 + 3, stringFormat01)
                .DrawString("の深さ", FONTAP, Brushes.Black, TABLEX(12), Y5 + 23, stringFormat01)
                .DrawString("hi(ｍ)", FONTAP, Brushes.Black, TABLEX(12), Y5 + 43, stringFormat01)
                .DrawString("切梁鋼材寸法", FONTAP, Brushes.Black, TABLEX(13), Y5 + 13, stringFormat01)
                .DrawString("(Ｈ型鋼のサイズ)", FONTAP, Brushes.Black, TABLEX(13), Y5 + 33, stringFormat01)
                .DrawString("切梁間隔", FONTAP, Brushes.Black, TABLEX(14), Y5 + 13, stringFormat01)
                .DrawString("λ(ｍ)", FONTAP, Brushes.Black, TABLEX(14), Y5 + 33, stringFormat01)

                ' Strut depths start at PR(1790) and step by 10 per section, so section I5 reads
                ' PR(1790 + 10 × I5). Every row prints the same spacing value, PR(16).
                J5 = Y5 + 63 : J6 = 1790
                For I5 = 0 To J2 - 1
                    ' KIRI(I5, 1) picks the strut size in HRING. KIRI(I5, 2) is read here, but it
                    ' is printed only in mode 4.
                    J8 = KIRI(I5, 1) : J9 = KIRI(I5, 2)
                    .DrawString("第" & I5 + 1 & "断面", FONTAP, Brushes.Black, TABLEX(11), J5, stringFormat01)
                    .DrawString(PR(J6), FONTAP, Brushes.Black, TABLEX(21), J5, stringFormat02)
                    .DrawString(HRING(J8), FONTAP, Brushes.Black, TABLEX(13), J5, stringFormat01)
                    ' TABLEX(23) is 4 inside the spacing column's right edge, at 586.
                    .DrawString(PR(16), FONTAP, Brushes.Black, TABLEX(23), J5, stringFormat02)

                    J6 = J6 + 10
                    J5 = J5 + 24
                Next
                ' J5 ends at Y5 + 63 + 24 × D(40), so Y5 becomes 2 × Y5 − 153 + 24 × D(40). For
                ' example, Y5 = 392 with D(40) = 2 gives 679.
                Y5 = Y5 + J5 - 216
            ElseIf D(0) = 4 Then
                ' Mode 4 starts at 122 to fit a fifth column for the wale size, with boundaries at
                ' 122, 210, 314, 476, 564 and 726.
                TABLEX(1) = 122
                TABLEX(2) = TABLEX(1) + 88
                TABLEX(3) = TABLEX(2) + 104
                TABLEX(4) = TABLEX(3) + 162
                TABLEX(5) = TABLEX(4) + 88
                TABLEX(6) = TABLEX(5) + 162
                For I5 = 1 To 6
                    TABLEX(I5 + 10) = (TABLEX(I5) + TABLEX(I5 + 1)) / 2
                    TABLEX(I5 + 19) = TABLEX(I5 + 1) - 4
                Next
                .DrawLine(Pens.Black, TABLEX(1), Y5, TABLEX(6), Y5)
                J3 = Y5 + 60
                J2 = D(40)
                For I5 = 0 To J2
                    J4 = J3 + I5 * 24
                    .DrawLine(Pens.Black, TABLEX(1), J4, TABLEX(6), J4)
                Next
                For I5 = 1 To 6
                    .DrawLine(Pens.Black, TABLEX(I5), Y5, TABLEX(I5), J4)
                Next
                .DrawString("断面番号", FONTAP, Brushes.Black, TABLEX(11), Y5 + 23, stringFormat01)
                .DrawString("地表面より", FONTAP, Brushes.Black, TABLEX(12), Y5 + 3, stringFormat01)
                .DrawString("の深さ", FONTAP, Brushes.Black, TABLEX(12), Y5 + 23, stringFormat01)
                .DrawString("hi(ｍ)", FONTAP, Brushes.Black, TABLEX(12), Y5 + 43, stringFormat01)
                .DrawString("切梁鋼材寸法", FONTAP, Brushes.Black, TABLEX(13), Y5 + 13, stringFormat01)
                .DrawString("(Ｈ型鋼のサイズ)", FONTAP, Brushes.Black, TABLEX(13), Y5 + 33, stringFormat01)
                .DrawString("切梁間隔", FONTAP, Brushes.Black, TABLEX(14), Y5 + 13, stringFormat01)
                .DrawString("λ(ｍ)", FONTAP, Brushes.Black, TABLEX(14), Y5 + 33, stringFormat01)
                .DrawString("腹起し鋼材寸法", FONTAP, Brushes.Black, TABLEX(15), Y5 + 13, stringFormat01)
                .DrawString("(Ｈ型鋼のサイズ)", FONTAP, Brushes.Black, TABLEX(15), Y5 + 33, stringFormat01)

                J5 = Y5 + 63 : J6 = 1790
                For I5 = 0 To J2 - 1
                    J8 = KIRI(I5, 1) : J9 = KIRI(I5, 2)
                    .DrawString("第" & I5 + 1 & "断面", FONTAP, Brushes.Black, TABLEX(11), J5, stringFormat01)
                    .DrawString(PR(J6), FONTAP, Brushes.Black, TABLEX(21), J5, stringFormat02)
                    .DrawString(HRING(J8), FONTAP, Brushes.Black, TABLEX(13), J5, stringFormat01)
                    .DrawString(PR(16), FONTAP, Brushes.Black, TABLEX(23), J5, stringFormat02)
                    ' KIRI(I5, 2) selects this section's wale size in HRING.
                    .DrawString(HRING(J9), FONTAP, Brushes.Black, TABLEX(15), J5, stringFormat01)

                    J6 = J6 + 10
                    J5 = J5 + 24
                Next
                ' Same offset rule as in mode 3.
                Y5 = Y5 + J5 - 216

            End If
            ' In every mode the figure is placed 112 above Y5, with its caption at x = 380. The
            ' caption's vertical offset and the GRAP entry change with the mode, and the strut
            ' modes draw at one fifth of the scale used otherwise.
            If D(0) = 3 Then
                PLANX = 110
                ' PLANX, PLANY, VIEWSCALE and GRAPPATH are form fields set just before calling
                ' VIEW1, which receives only the Graphics object.
                PLANY = Y5 - 112
                .DrawString("図－2.1　模　式　図", FONTAP, Brushes.Black, 380, PLANY + 174, stringFormat01)
                VIEWSCALE = 0.2
                GRAPPATH = GRAP(2, 8)
                Call VIEW1(e.Graphics)
            ElseIf D(0) = 4 Then
                PLANX = 110
                PLANY = Y5 - 112
                .DrawString("図－2.1　模　式　図", FONTAP, Brushes.Black, 380, PLANY + 184, stringFormat01)
                VIEWSCALE = 0.2
                GRAPPATH = GRAP(3, 12)
                Call VIEW1(e.Graphics)


            Else
                ' Modes 1 and 2, and any value other than 3 or 4, share this setup with GRAP(0, 3)
                ' at scale 1. In mode 2 with D(10) = 5, PLANY = 351 and the caption prints at y =
                ' 515.
                PLANX = 110
                PLANY = Y5 - 112
                .DrawString("図－2.1　模　式　図", FONTAP, Brushes.Black, 380, PLANY + 164, stringFormat01)
                VIEWSCALE = 1#
                GRAPPATH = GRAP(0, 3)
                Call VIEW1(e.Graphics)
            End If
        End With

    End Sub

End Class
