' Prints one report page for section 8, the design of a vertical beam treated as a simple beam
' carried by struts, for the section chosen by SECNO. The PrintPage handler first draws the shared
' page frame. It then draws a load and reaction table, followed by the section-force formulas with
' their numbers filled in. Last, it draws one or two schematic figures through VIEW1. Most printed
' numbers are text read from the shared PR array at offsets derived from I = SECNO - 1, while D
' and TATE choose the column count and whether a cantilever span is added at the top or the
' bottom. All layout state lives in class-level fields, including Y5, TABSET, TABLEX, the J
' indices, the DAT strings, PLANX/PLANY and GRAPPATH, so SECNO, PR, D, TATE, GRAP and FONTAP must
' be set before printing starts.
Imports System.Drawing.Text
Imports System.Drawing.Printing
Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Runs for each PrintPage event of PrintDocument22. PNO is increased before PageNomber draws
    ''' it, so the number shown on this page is the incremented value. e.HasMorePages is never set
    ''' here, so each print run of this document ends after this single page.
    ''' </summary>
    Private Sub PrintDocument22_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument22.PrintPage
        PNO = PNO + 1
        PrintArea(e.Graphics)
        DateTime(e.Graphics)
        PageNomber(e.Graphics)
        PageFootor(e.Graphics)
        Dim G As System.Drawing.Graphics
        G = e.Graphics
        ' Fixed horizontal tab stops in page units. TABSET(2) is used for the section heading and
        ' the no-member note, TABSET(3) for subheadings, and TABSET(5) for the formula lines.
        TABSET(0) = 100
        TABSET(1) = 116
        TABSET(2) = 132
        TABSET(3) = 148
        TABSET(4) = 164
        TABSET(5) = 188
        I = SECNO - 1
        J8 = 2030 + I * 71            '縦梁許容応力テーブル
        ' BPNON is printed near the bottom-left of the page. Str adds a leading space for
        ' non-negative numbers.
        G.DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)
        ' Y5 is the running vertical cursor. Each block advances it by the height it used, usually
        ' 24 units per text line.
        Y5 = 100
        G.DrawString("8.　縦梁の設計", FONTAP, Brushes.Black, TABSET(2), Y5)
        G.DrawString("縦梁は切梁に支持された単純梁として計算する。", FONTAP, Brushes.Black, TABSET(3), Y5 + 24)
        G.DrawString("(1)　縦梁に作用する荷重・反力", FONTAP, Brushes.Black, TABSET(3), Y5 + 24 + 24)
        ' The three heading lines take 72 units, so the table top sits at Y5 = 172.
        Y5 = Y5 + 72
        ' Column boundaries of the reaction table are 148, 236, 280, 368, 456, 544, 632 and 720.
        ' Columns 1 to 3 hold the member section, the symbol and the depth, and each further
        ' column holds one reaction pair.
        TABLEX(1) = 148
        TABLEX(2) = TABLEX(1) + 88
        TABLEX(3) = TABLEX(2) + 44
        TABLEX(4) = TABLEX(3) + 88
        TABLEX(5) = TABLEX(4) + 88
        TABLEX(6) = TABLEX(5) + 88
        TABLEX(7) = TABLEX(6) + 88
        TABLEX(8) = TABLEX(7) + 88
        ' These are the PR offsets for this section. Depths step 10 per section, so the next
        ' section's depth is J14 + 10. Reactions and section forces step 71, so the P2 value in
        ' those tables sits 71 further on.
        J14 = 1790 + I * 10           '縦梁支点反力テーブル
        J15 = 1974 + I * 71           '縦梁設計強度テーブル
        J16 = 1787 + I * 10           '縦梁支点反力テーブル
        J19 = 1967 + I * 71           '縦梁第3計算対象断面力データファイル
        J21 = 1900 + I                '断面性能データファイル
        ' At this point J22 is the last section index, D(10) - 1, and it decides which grid is
        ' drawn. It is reloaded from D(40) before the data rows are chosen.
        J22 = D(10) - 1        '深掘前部材数
        ' TABLEX(11..17) are column midpoints used as the anchor for cell text drawn with
        ' StringFormat01. For example, TABLEX(14) = (368 + 456) / 2 = 412. TABLEX(20..26) sit 4
        ' units left of each right boundary.
        For I5 = 1 To 7
            TABLEX(I5 + 10) = (TABLEX(I5) + TABLEX(I5 + 1)) / 2
            TABLEX(I5 + 19) = TABLEX(I5 + 1) - 4
        Next
        J9 = D(29) - 1                            '切梁段数深掘部
        J10 = D(29) + 2                         '切梁数指標
        J11 = (D(29) + 1) / 2 * 24            '指標24間隔データ数
        ' With D(12) = n, the reaction labels run R1..Rn and are paired symmetrically: R1 with Rn,
        ' then R2 with Rn-1, and so on. So J13 = (n + 1) \ 2 reaction columns are needed, and J12
        ' = J13 + 4 is the index of the rightmost boundary. For n = 5 this gives J13 = 3, J12 = 7
        ' and the labels "R1,R5", "R2,R4" and "R3". Any other value leaves J12, J13 and the labels
        ' as an earlier page set them.
        If D(12) = 2 Then                        '支持型BPが2の場合
            J12 = 5
            J13 = 1
            DAT20 = "R1,R2"
        ElseIf D(12) = 3 Then                        '支持型BPが3の場合
            J12 = 6
            J13 = 2
            DAT20 = "R1,R3"
            DAT21 = "R2"
        ElseIf D(12) = 4 Then                        '支持型BPが4の場合
            J12 = 6
            J13 = 2
            DAT20 = "R1,R4"
            DAT21 = "R2,R3"
        ElseIf D(12) = 5 Then                        '支持型BPが5の場合
            J12 = 7
            J13 = 3
            DAT20 = "R1,R5"
            DAT21 = "R2,R4"
            DAT22 = "R3"
        ElseIf D(12) = 6 Then                          '支持型BPが6の場合
            J12 = 7
            J13 = 3
            DAT20 = "R1,R6"
            DAT21 = "R2,R5"
            DAT22 = "R3,R4"
        ElseIf D(12) = 7 Then                          '支持型BPが7の場合
            J12 = 8
            J13 = 4
            DAT20 = "R1,R7"
            DAT21 = "R2,R6"
            DAT22 = "R3,R5"
            DAT23 = "R4"
        End If
        ' These are the top and bottom of the 60-unit header band, which extends only as far right
        ' as TABLEX(J12).
        G.DrawLine(Pens.Black, TABLEX(1), Y5, TABLEX(J12), Y5)
        G.DrawLine(Pens.Black, TABLEX(1), Y5 + 60, TABLEX(J12), Y5 + 60)
        ' The header labels must be drawn now, because DAT20 to DAT23 are overwritten below with
        ' number strings for the formulas.
        G.DrawString("部材区間", FONTAP, Brushes.Black, TABLEX(11), Y5 + 23, StringFormat01)
        G.DrawString("記号", FONTAP, Brushes.Black, TABLEX(12), Y5 + 23, StringFormat01)
        G.DrawString("地表面より", FONTAP, Brushes.Black, TABLEX(13), Y5 + 3, StringFormat01)
        G.DrawString("の深さ", FONTAP, Brushes.Black, TABLEX(13), Y5 + 23, StringFormat01)
        G.DrawString("hi(ｍ)", FONTAP, Brushes.Black, TABLEX(13), Y5 + 43, StringFormat01)
        ' Each case repeats the previous one and adds one more reaction column at the next
        ' midpoint, TABLEX(14) through TABLEX(17).
        If J13 = 1 Then
            G.DrawString("支点反力", FONTAP, Brushes.Black, TABLEX(14), Y5 + 3, StringFormat01)
            G.DrawString(DAT20, FONTAP, Brushes.Black, TABLEX(14), Y5 + 23, StringFormat01)
            G.DrawString("(kN/m)", FONTAP, Brushes.Black, TABLEX(14), Y5 + 43, StringFormat01)
        ElseIf J13 = 2 Then
            G.DrawString("支点反力", FONTAP, Brushes.Black, TABLEX(14), Y5 + 3, StringFormat01)
            G.DrawString(DAT20, FONTAP, Brushes.Black, TABLEX(14), Y5 + 23, StringFormat01)
            G.DrawString("(kN/m)", FONTAP, Brushes.Black, TABLEX(14), Y5 + 43, StringFormat01)
            G.DrawString("支点反力", FONTAP, Brushes.Black, TABLEX(15), Y5 + 3, StringFormat01)
            G.DrawString(DAT21, FONTAP, Brushes.Black, TABLEX(15), Y5 + 23, StringFormat01)
            G.DrawString("(kN/m)", FONTAP, Brushes.Black, TABLEX(15), Y5 + 43, StringFormat01)
        ElseIf J13 = 3 Then
            G.DrawString("支点反力", FONTAP, Brushes.Black, TABLEX(14), Y5 + 3, StringFormat01)
            G.DrawString(DAT20, FONTAP, Brushes.Black, TABLEX(14), Y5 + 23, StringFormat01)
            G.DrawString("(kN/m)", FONTAP, Brushes.Black, TABLEX(14), Y5 + 43, StringFormat01)
            G.DrawString("支点反力", FONTAP, Brushes.Black, TABLEX(15), Y5 + 3, StringFormat01)
            G.DrawString(DAT21, FONTAP, Brushes.Black, TABLEX(15), Y5 + 23, StringFormat01)
            G.DrawString("(kN/m)", FONTAP, Brushes.Black, TABLEX(15), Y5 + 43, StringFormat01)
            G.DrawString("支点反力", FONTAP, Brushes.Black, TABLEX(16), Y5 + 3, StringFormat01)
            G.DrawString(DAT22, FONTAP, Brushes.Black, TABLEX(16), Y5 + 23, StringFormat01)
            G.DrawString("(kN/m)", FONTAP, Brushes.Black, TABLEX(16), Y5 + 43, StringFormat01)
        ElseIf J13 = 4 Then
            G.DrawString("支点反力", FONTAP, Brushes.Black, TABLEX(14), Y5 + 3, StringFormat01)
            G.DrawString(DAT20, FONTAP, Brushes.Black, TABLEX(14), Y5 + 23, StringFormat01)
            G.DrawString("(kN/m)", FONTAP, Brushes.Black, TABLEX(14), Y5 + 43, StringFormat01)
            G.DrawString("支点反力", FONTAP, Brushes.Black, TABLEX(15), Y5 + 3, StringFormat01)
            G.DrawString(DAT21, FONTAP, Brushes.Black, TABLEX(15), Y5 + 23, StringFormat01)
            G.DrawString("(kN/m)", FONTAP, Brushes.Black, TABLEX(15), Y5 + 43, StringFormat01)
            G.DrawString("支点反力", FONTAP, Brushes.Black, TABLEX(16), Y5 + 3, StringFormat01)
            G.DrawString(DAT22, FONTAP, Brushes.Black, TABLEX(16), Y5 + 23, StringFormat01)
            G.DrawString("(kN/m)", FONTAP, Brushes.Black, TABLEX(16), Y5 + 43, StringFormat01)
            G.DrawString("支点反力", FONTAP, Brushes.Black, TABLEX(17), Y5 + 3, StringFormat01)
            G.DrawString(DAT23, FONTAP, Brushes.Black, TABLEX(17), Y5 + 23, StringFormat01)
            G.DrawString("(kN/m)", FONTAP, Brushes.Black, TABLEX(17), Y5 + 43, StringFormat01)
        End If
        ' Grid rows are 24 units high: the P1 row runs from Y5+60 to Y5+84 and the P2 row to
        ' Y5+108. The line at Y5+84 starts at TABLEX(2), so the member-section cell spans both
        ' rows. With a top cantilever (TATE(10) nonzero), a second pair of rows extends the grid
        ' to Y5+156.
        If I = 0 Then
            If TATE(10) = 0 Then
                G.DrawLine(Pens.Black, TABLEX(2), Y5 + 84, TABLEX(J12), Y5 + 84)
                G.DrawLine(Pens.Black, TABLEX(1), Y5 + 108, TABLEX(J12), Y5 + 108)
                For I5 = 1 To J12
                    G.DrawLine(Pens.Black, TABLEX(I5), Y5, TABLEX(I5), Y5 + 108)
                Next
            Else
                G.DrawLine(Pens.Black, TABLEX(2), Y5 + 84, TABLEX(J12), Y5 + 84)
                G.DrawLine(Pens.Black, TABLEX(1), Y5 + 108, TABLEX(J12), Y5 + 108)
                G.DrawLine(Pens.Black, TABLEX(2), Y5 + 132, TABLEX(J12), Y5 + 132)
                G.DrawLine(Pens.Black, TABLEX(1), Y5 + 156, TABLEX(J12), Y5 + 156)
                For I5 = 1 To J12
                    G.DrawLine(Pens.Black, TABLEX(I5), Y5, TABLEX(I5), Y5 + 156)
                Next
            End If
        ElseIf I = J22 Then
            If TATE(11) = 0 Then
                G.DrawString("該当縦梁計算部材はありませんので入力を変更するか印刷後削除して下さい。", FONTAP, Brushes.Black, TABSET(2), Y5 + 72)
            Else
                G.DrawLine(Pens.Black, TABLEX(2), Y5 + 84, TABLEX(J12), Y5 + 84)
                G.DrawLine(Pens.Black, TABLEX(1), Y5 + 108, TABLEX(J12), Y5 + 108)
                For I5 = 1 To J12
                    G.DrawLine(Pens.Black, TABLEX(I5), Y5, TABLEX(I5), Y5 + 108)
                Next
            End If
        Else
            G.DrawLine(Pens.Black, TABLEX(2), Y5 + 84, TABLEX(J12), Y5 + 84)
            G.DrawLine(Pens.Black, TABLEX(1), Y5 + 108, TABLEX(J12), Y5 + 108)
            For I5 = 1 To J12
                G.DrawLine(Pens.Black, TABLEX(I5), Y5, TABLEX(I5), Y5 + 108)
            Next
        End If                        '縦梁支点反力円
        ' These are the text positions for the rows. J5 (Y5+63) lies in the P1 row and J6 (Y5+87)
        ' in the P2 row. J7 is Y5+77, so the member number at J7-12 and its label at J7+8 fill the
        ' merged cell.
        J5 = Y5 + 63
        J6 = Y5 + 87
        J7 = Y5 + 77
        J22 = D(40) - 1 '縦梁 IF1.FOR計算段位数（第三）
        If I = 0 Then
            ' Simple-span row: the P1 depth is this section's entry and the P2 depth is the next
            ' one (J14 + 10). DAT12 to DAT20 keep the text for P1, P2, X0, M, L (from the section
            ' table at J21), Ra and Rb for the formula block further down.
            If TATE(10) = 0 Then
                J17 = 14
                DAT12 = PR(J19)
                DAT13 = PR(J19 + 71)
                DAT14 = PR(J19 + 3)
                DAT15 = PR(J19 + 4)
                DAT16 = PR(J19 + 5)
                DAT17 = PR(J19 + 6)
                DAT18 = PR(J21)
                DAT19 = PR(J19 + 1)
                DAT20 = PR(J19 + 2)
                G.DrawString(CStr(I + 1), FONTAP, Brushes.Black, TABLEX(11), J7 - 12, StringFormat01)
                G.DrawString("(単純梁部)", FONTAP, Brushes.Black, TABLEX(11), J7 + 8, StringFormat01)
                G.DrawString("P1", FONTAP, Brushes.Black, TABLEX(12), J5, StringFormat01)
                G.DrawString(PR(J14), FONTAP, Brushes.Black, TABLEX(13), J5, StringFormat01)
                G.DrawString("P2", FONTAP, Brushes.Black, TABLEX(12), J6, StringFormat01)
                G.DrawString(PR(J14 + 10), FONTAP, Brushes.Black, TABLEX(13), J6, StringFormat01)
                ' Reaction column k reads PR(J15 + k - 1) for the P1 row and the entry 71 further
                ' on for the P2 row, placed at midpoint 13 + k.
                For I5 = 1 To J13
                    G.DrawString(PR(J15), FONTAP, Brushes.Black, TABLEX(J17), J5, StringFormat01)
                    G.DrawString(PR(J15 + 71), FONTAP, Brushes.Black, TABLEX(J17), J6, StringFormat01)
                    J17 = J17 + 1
                    J15 = J15 + 1
                    J18 = J18 + 2
                Next
                ' The step of 118 is the 108-unit grid plus a 10-unit gap.
                Y5 = Y5 + 118
            Else
                ' Top cantilever row: its P1 depth prints as 0.000 and its P2 depth is this
                ' section's depth. Its formula values come from fixed PR indices around 2678 that
                ' do not depend on I.
                J17 = 14
                J18 = 2684
                J20 = 2678
                A = 0
                ' DAT1 holds the zero depth only until it is printed, and is reused for L^2 in the
                ' formula block.
                DAT1 = Format(A, "##0.000")
                ' Cantilever formula text: DAT22 is P1, DAT23 is P2, DAT25 is M, DAT28 is L and
                ' DAT30 is Rb.
                DAT22 = PR(J20 - 1)
                DAT23 = PR(J19)
                DAT24 = PR(J20 + 2)
                DAT25 = PR(J20 + 3)
                DAT26 = PR(J20 + 4)
                DAT27 = PR(J20 + 5)
                DAT28 = PR(1910)
                DAT29 = PR(J20)
                DAT30 = PR(J20 + 1)
                G.DrawString(CStr(I + 1), FONTAP, Brushes.Black, TABLEX(11), J7 - 12, StringFormat01)
                G.DrawString("(片持ち部)", FONTAP, Brushes.Black, TABLEX(11), J7 + 8, StringFormat01)
                G.DrawString("P1", FONTAP, Brushes.Black, TABLEX(12), J5, StringFormat01)
                G.DrawString(DAT1, FONTAP, Brushes.Black, TABLEX(13), J5, StringFormat01)
                G.DrawString("P2", FONTAP, Brushes.Black, TABLEX(12), J6, StringFormat01)
                G.DrawString(PR(J14), FONTAP, Brushes.Black, TABLEX(13), J6, StringFormat01)
                ' The P1-row reactions come from the consecutive run starting at PR(2684), and the
                ' P2-row reactions from this section's table at J15.
                For I5 = 1 To J13
                    G.DrawString(PR(J18), FONTAP, Brushes.Black, TABLEX(J17), J5, StringFormat01)
                    G.DrawString(PR(J15), FONTAP, Brushes.Black, TABLEX(J17), J6, StringFormat01)
                    J17 = J17 + 1
                    J15 = J15 + 1
                    J18 = J18 + 1
                Next
                ' The loop has advanced J15, so the offsets are rebuilt before the simple-span
                ' row. Reloading J22 from D(10) does not change the later branch choices, because
                ' I = 0 is tested first each time.
                J14 = 1790 + I * 10           '縦梁支点反力テーブル
                J15 = 1974 + I * 71           '縦梁設計強度テーブル
                J16 = 1787 + I * 10           '縦梁支点反力テーブル
                J19 = 1967 + I * 71           '縦梁第3計算対象断面力データファイル
                J21 = 1900 + I                '断面性能データファイル
                J22 = D(10) - 1        '深掘前部材数
                J17 = 14
                DAT12 = PR(J19)
                DAT13 = PR(J19 + 71)
                DAT14 = PR(J19 + 3)
                DAT15 = PR(J19 + 4)
                DAT16 = PR(J19 + 5)
                DAT17 = PR(J19 + 6)
                DAT18 = PR(J21)
                DAT19 = PR(J19 + 1)
                DAT20 = PR(J19 + 2)
                ' This is the same simple-span row as the plain first-section case, shifted 48
                ' units (two rows) down beneath the cantilever rows.
                G.DrawString(CStr(I + 1), FONTAP, Brushes.Black, TABLEX(11), J7 + 36, StringFormat01)
                G.DrawString("(単純梁部)", FONTAP, Brushes.Black, TABLEX(11), J7 + 56, StringFormat01)
                G.DrawString("P1", FONTAP, Brushes.Black, TABLEX(12), J5 + 48, StringFormat01)
                G.DrawString(PR(J14), FONTAP, Brushes.Black, TABLEX(13), J5 + 48, StringFormat01)
                G.DrawString("P2", FONTAP, Brushes.Black, TABLEX(12), J6 + 48, StringFormat01)
                G.DrawString(PR(J14 + 10), FONTAP, Brushes.Black, TABLEX(13), J6 + 48, StringFormat01)
                For I5 = 1 To J13
                    G.DrawString(PR(J15), FONTAP, Brushes.Black, TABLEX(J17), J5 + 48, StringFormat01)
                    G.DrawString(PR(J15 + 71), FONTAP, Brushes.Black, TABLEX(J17), J6 + 48, StringFormat01)
                    J17 = J17 + 1
                    J15 = J15 + 1
                    J18 = J18 + 2
                Next
                ' The step of 164 is the 156-unit grid plus the gap.
                Y5 = Y5 + 164
            End If
        ElseIf I = J22 Then
            If TATE(11) = 0 Then
            Else
                ' Bottom cantilever row for the last section: the P1 depth is this section's and
                ' the P2 depth is PR(29). P1-row reactions come from J15, and P2-row reactions
                ' from the run starting at PR(2755).
                J17 = 14
                J18 = 2755
                J20 = 2749
                ' Here DAT22 is P1, DAT23 is P2, DAT25 is M, DAT28 is L and DAT29 is Ra for the
                ' bottom cantilever formulas.
                DAT22 = PR(J19)
                DAT23 = PR(J20 - 1)
                DAT24 = PR(J20 + 2)
                DAT25 = PR(J20 + 3)
                DAT26 = PR(J20 + 4)
                DAT27 = PR(J20 + 5)
                DAT28 = PR(1911)
                DAT29 = PR(J20)
                DAT30 = PR(21)
                G.DrawString(CStr(I + 1), FONTAP, Brushes.Black, TABLEX(11), J7 - 12, StringFormat01)
                G.DrawString("(片持ち部)", FONTAP, Brushes.Black, TABLEX(11), J7 + 8, StringFormat01)
                G.DrawString("P1", FONTAP, Brushes.Black, TABLEX(12), J5, StringFormat01)
                G.DrawString(PR(J14), FONTAP, Brushes.Black, TABLEX(13), J5, StringFormat01)
                G.DrawString("P2", FONTAP, Brushes.Black, TABLEX(12), J6, StringFormat01)
                G.DrawString(PR(29), FONTAP, Brushes.Black, TABLEX(13), J6, StringFormat01)
                For I5 = 1 To J13
                    G.DrawString(PR(J15), FONTAP, Brushes.Black, TABLEX(J17), J5, StringFormat01)
                    G.DrawString(PR(J18), FONTAP, Brushes.Black, TABLEX(J17), J6, StringFormat01)
                    J17 = J17 + 1
                    J15 = J15 + 1
                    J18 = J18 + 1
                Next
                Y5 = Y5 + 118
            End If
        Else
            ' An ordinary section uses the same row layout as the first section without a
            ' cantilever.
            J17 = 14
            DAT12 = PR(J19)
            DAT13 = PR(J19 + 71)
            DAT14 = PR(J19 + 3)
            DAT15 = PR(J19 + 4)
            DAT16 = PR(J19 + 5)
            DAT17 = PR(J19 + 6)
            DAT18 = PR(J21)
            DAT19 = PR(J19 + 1)
            DAT20 = PR(J19 + 2)
            G.DrawString(CStr(I + 1), FONTAP, Brushes.Black, TABLEX(11), J7 - 12, StringFormat01)
            G.DrawString("(単純梁部)", FONTAP, Brushes.Black, TABLEX(11), J7 + 8, StringFormat01)
            G.DrawString("P1", FONTAP, Brushes.Black, TABLEX(12), J5, StringFormat01)
            G.DrawString(PR(J14), FONTAP, Brushes.Black, TABLEX(13), J5, StringFormat01)
            G.DrawString("P2", FONTAP, Brushes.Black, TABLEX(12), J6, StringFormat01)
            G.DrawString(PR(J14 + 10), FONTAP, Brushes.Black, TABLEX(13), J6, StringFormat01)
            For I5 = 1 To J13
                G.DrawString(PR(J15), FONTAP, Brushes.Black, TABLEX(J17), J5, StringFormat01)
                G.DrawString(PR(J15 + 71), FONTAP, Brushes.Black, TABLEX(J17), J6, StringFormat01)
                J17 = J17 + 1
                J15 = J15 + 1
                J18 = J18 + 2
            Next
            Y5 = Y5 + 118
        End If
        ' Each formula block prints the symbolic formula on one line and the substituted numbers
        ' on the next. The second line is indented by LINE4, the measured width of "Ｍ" plus
        ' spaces, so it starts after the symbol.
        G.DrawString("(2)　断面力", FONTAP, Brushes.Black, TABSET(3), Y5)
        Y5 = Y5 + 24
        LINE1 = G.MeasureString(" ( 2P1 + P2 )", FONTAP).Width
        LINE2 = G.MeasureString(" L^2 ", FONTAP).Width
        LINE3 = G.MeasureString("Ｍ  ＝ ", FONTAP).Width
        LINE4 = G.MeasureString("Ｍ     ", FONTAP).Width
        If I = 0 Then
            If TATE(10) = 0 Then
                G.DrawString("  1)　単純梁（第1断面～第2断面）", FONTAP, Brushes.Black, TABSET(3), Y5)
                Y5 = Y5 + 24
            Else
                ' In the cantilever block, L = DAT28, M = L^2×(2P1+P2)/6 and Rb = L×(P1+P2)/2.
                ' DAT3 and DAT4 only place the results DAT25 and DAT30, taken from PR, after each
                ' "＝"; nothing is computed here.
                DAT1 = DAT28 + "^2"
                DAT2 = "×(" + DAT22 + "＋" + DAT23 + ")＝" + DAT30 + "kN"
                DAT3 = " ＝" + DAT1 + "×(2×" + DAT22 + "＋" + DAT23 + ")／6＝" + DAT25 + "kN・m"
                DAT4 = " ＝" + DAT28 + "×(" + DAT22 + "＋" + DAT23 + ")／2＝" + DAT30 + "kN"
                LINE5 = G.MeasureString(DAT1, FONTAP).Width
                LINE6 = G.MeasureString(" L ", FONTAP).Width
                LINE7 = G.MeasureString(DAT28, FONTAP).Width
                G.DrawString("  1)　片持ち梁（地表面～第1断面）", FONTAP, Brushes.Black, TABSET(3), Y5)
                Y5 = Y5 + 24
                G.DrawString("Ｍ  ＝ L^2×(2P1＋P2)／6", FONTAP, Brushes.Black, TABSET(5), Y5)
                G.DrawString(DAT3, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 24)
                G.DrawString("Ｒb ＝ L×(P1＋P2)／2", FONTAP, Brushes.Black, TABSET(5), Y5 + 48)
                G.DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 72)
                Y5 = Y5 + 96
                G.DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)
                G.DrawString("Ｍ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, StringFormat02)
                G.DrawString("：曲げモーメント  (kN・m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)
                G.DrawString("Ｒb", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, StringFormat02)
                G.DrawString("：反力  (kN)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)
                G.DrawString("Ｐ1", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 40, StringFormat02)
                G.DrawString("：支点反力  (kN)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 40)
                G.DrawString("Ｐ2", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 60, StringFormat02)
                G.DrawString("：支点反力  (kN)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 60)
                G.DrawString("Ｌ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 80, StringFormat02)
                G.DrawString("：スパン  (m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 80)
                Y5 = Y5 + 104
                ' The simple-span block that follows is shared with the no-cantilever case, which
                ' is why it is numbered 2) here.
                G.DrawString("  2)　単純梁（第1断面～第2断面）", FONTAP, Brushes.Black, TABSET(3), Y5)
                Y5 = Y5 + 24
            End If
            ' DAT1 now switches from the cantilever L^2 to the simple-span L^2, after the
            ' cantilever text has already been drawn.
            DAT1 = DAT18 + "^2"
            DAT2 = " ＝" + DAT18 + "×(2×" + DAT12 + "＋" + DAT13 + ")／6＝" + DAT19 + "kN"
            DAT3 = " ＝" + DAT18 + "×(" + DAT12 + "＋2×" + DAT13 + ")×" + DAT14 + "／6－" + DAT13 + "×" + DAT14 + "^2／2"
            DAT7 = " ＋(" + DAT13 + "－" + DAT12 + ")×" + DAT14 + "^3／(6 ×" + DAT18 + ")＝" + DAT15 + "kN・m"
            DAT4 = " ＝" + DAT18 + "×(" + DAT12 + "＋2×" + DAT13 + ")／6＝" + DAT20 + "kN"
            DAT5 = DAT28 + "^3"
            DAT6 = " ＝{" + DAT13 + "－[1／3×(" + DAT12 + "^2＋" + DAT12 + "×" + DAT13 + "＋" + DAT13 + "^2]^(1／2)×" + DAT18 + "}"
            DAT8 = " ／(" + DAT13 + "－" + DAT12 + ")＝" + DAT14 + " m "
            LINE5 = G.MeasureString(DAT1, FONTAP).Width
            LINE6 = G.MeasureString(" L ", FONTAP).Width
            LINE7 = G.MeasureString(DAT28, FONTAP).Width
            ' These strings only display values. For example, with L = 3, P1 = 1 and P2 = 2 the
            ' formulas would give Ra = 3×(2×1+2)/6 = 2 and Rb = 3×(1+2×2)/6 = 2.5. The numbers
            ' printed after each "＝" are DAT19 and DAT20 as read from PR.
            G.DrawString("Ｍ  ＝ L×(P1＋2×P2)×Ⅹ0／6－P2×Ⅹ0^2／2＋(P2－P1)×Ⅹ0^3／(6×L) ", FONTAP, Brushes.Black, TABSET(5), Y5)
            G.DrawString(DAT3, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 24)
            G.DrawString(DAT7, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 48)
            G.DrawString("Ｒa ＝ L×(2×P1＋P2)／6", FONTAP, Brushes.Black, TABSET(5), Y5 + 72)
            G.DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 96)
            G.DrawString("Ｒb ＝ L×(P1＋2×P2)／6", FONTAP, Brushes.Black, TABSET(5), Y5 + 120)
            G.DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 144)
            Y5 = Y5 + 168
            G.DrawString("Ⅹ0＝{P2－[1／3×(P1^2＋P1×P2＋P2^2)]^(1／2)×L}／(P2－P1)", FONTAP, Brushes.Black, TABSET(5), Y5)
            G.DrawString(DAT6, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 24)
            G.DrawString(DAT8, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 48)
            Y5 = Y5 + 72
            ' The legend sits 16 units left of the formula column, with each symbol aligned at
            ' TABSET(5)+55 through StringFormat02 and its meaning starting 3 units further right.
            G.DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)
            G.DrawString("Ｍ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, StringFormat02)
            G.DrawString("：曲げモーメント  (kN・m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)
            G.DrawString("Ｒb", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, StringFormat02)
            G.DrawString("：反力  (kN)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)
            G.DrawString("Ｒa", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 40, StringFormat02)
            G.DrawString("：反力  (kN)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 40)
            G.DrawString("Ｐ1", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 60, StringFormat02)
            G.DrawString("：支点反力  (kN)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 60)
            G.DrawString("Ｐ2", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 80, StringFormat02)
            G.DrawString("：支点反力  (kN)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 80)
            G.DrawString("Ｌ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 100, StringFormat02)
            G.DrawString("：スパン  (m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 100)
            G.DrawString("Ⅹ0", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 120, StringFormat02)
            G.DrawString("：最大曲げモーメントの生じる位置  (m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 120)
            Y5 = Y5 + 144
        ElseIf I = J22 Then
            If TATE(11) = 0 Then
            Else
                ' The bottom cantilever block prints Ra where the top one prints Rb, and takes its
                ' result from DAT29.
                DAT1 = DAT28 + "^2"
                DAT2 = "×(" + DAT22 + "＋" + DAT23 + ")＝" + DAT30 + "kN"
                DAT3 = " ＝" + DAT1 + "×(2×" + DAT22 + "＋" + DAT23 + ")／6＝" + DAT25 + "kN・m"
                DAT4 = " ＝" + DAT28 + "×(" + DAT22 + "＋" + DAT23 + ")／2＝" + DAT29 + "kN"
                LINE5 = G.MeasureString(DAT1, FONTAP).Width
                LINE6 = G.MeasureString(" L ", FONTAP).Width
                LINE7 = G.MeasureString(DAT28, FONTAP).Width
                ' The section range "第n断面～底面" is built from I + 1, which is the member number
                ' printed in the table.
                G.DrawString("  1)　片持ち梁（第" + CStr(I + 1) + "断面～底面）", FONTAP, Brushes.Black, TABSET(3), Y5)
                Y5 = Y5 + 24
                G.DrawString("Ｍ ＝ L^2×(2P1＋P2)／6", FONTAP, Brushes.Black, TABSET(5), Y5)
                G.DrawString(DAT3, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 24)
                G.DrawString("Ｒa ＝L×(P1＋P2)／2", FONTAP, Brushes.Black, TABSET(5), Y5 + 48)
                G.DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 72)
                Y5 = Y5 + 96
                G.DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)
                G.DrawString("Ｍ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, StringFormat02)
                G.DrawString("：曲げモーメント  (kN・m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)
                G.DrawString("Ｒa", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, StringFormat02)
                G.DrawString("：反力  (kN)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)
                G.DrawString("Ｐa", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 40, StringFormat02)
                G.DrawString("：支点反力  (kN)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 40)
                G.DrawString("Ｐb", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 60, StringFormat02)
                G.DrawString("：支点反力  (kN)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 60)
                G.DrawString("Ｌ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 80, StringFormat02)
                G.DrawString("：スパン  (m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 80)
                Y5 = Y5 + 104
            End If
        Else
            DAT1 = DAT18 + "^2"
            DAT2 = " ＝" + DAT18 + "×(2×" + DAT12 + "＋" + DAT13 + ")／6＝" + DAT19 + "kN"
            DAT3 = " ＝" + DAT18 + "×(" + DAT12 + "＋2×" + DAT13 + ")×" + DAT14 + "／6－" + DAT13 + "×" + DAT14 + "^2／2"
            DAT7 = " ＋(" + DAT13 + "－" + DAT12 + ")×" + DAT14 + "^3／(6 ×" + DAT18 + ")＝" + DAT15 + "kN・m"
            DAT4 = " ＝" + DAT18 + "×(" + DAT12 + "＋2×" + DAT13 + ")／6＝" + DAT20 + "kN"
            DAT5 = DAT28 + "^3"
            DAT6 = " ＝{" + DAT13 + "－[1／3×(" + DAT12 + "^2＋" + DAT12 + "×" + DAT13 + "＋" + DAT13 + "^2]^(1／2)×" + DAT18 + "}"
            DAT8 = " ／(" + DAT13 + "－" + DAT12 + ")＝" + DAT14 + " m "
            LINE5 = G.MeasureString(DAT1, FONTAP).Width
            LINE6 = G.MeasureString(" L ", FONTAP).Width
            LINE7 = G.MeasureString(DAT28, FONTAP).Width
            ' The title shows the span between sections I+1 and I+2; for example, I = 2 gives
            ' 第3断面～第4断面.
            G.DrawString("  1)　単純梁（第" + CStr(I + 1) + "断面～第" + CStr(I + 2) + "断面）", FONTAP, Brushes.Black, TABSET(3), Y5)
            Y5 = Y5 + 24
            G.DrawString("Ｍ  ＝ L×(P1＋2×P2)×Ⅹ0／6－P2×Ⅹ0^2／2＋(P2－P1)×Ⅹ0^3／(6×L) ", FONTAP, Brushes.Black, TABSET(5), Y5)
            G.DrawString(DAT3, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 24)
            G.DrawString(DAT7, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 48)
            G.DrawString("Ｒa ＝ L×(2×P1＋P2)／6", FONTAP, Brushes.Black, TABSET(5), Y5 + 72)
            G.DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 96)
            G.DrawString("Ｒb ＝ L×(P1＋2×P2)／6", FONTAP, Brushes.Black, TABSET(5), Y5 + 120)
            G.DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 144)
            Y5 = Y5 + 168
            G.DrawString("Ⅹ0＝{P2－[1／3×(P1^2＋P1×P2＋P2^2)]^(1／2)×L}／(P2－P1)", FONTAP, Brushes.Black, TABSET(5), Y5)
            G.DrawString(DAT6, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 24)
            G.DrawString(DAT8, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 48)
            Y5 = Y5 + 72
            G.DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)
            G.DrawString("Ｍ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, StringFormat02)
            G.DrawString("：曲げモーメント  (kN・m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)
            G.DrawString("Ｒa", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, StringFormat02)
            G.DrawString("：反力  (kN)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)
            G.DrawString("Ｒb", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 40, StringFormat02)
            G.DrawString("：反力  (kN)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 40)
            G.DrawString("Ｐ1", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 60, StringFormat02)
            G.DrawString("：支点反力  (kN)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 60)
            G.DrawString("Ｐ2", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 80, StringFormat02)
            G.DrawString("：支点反力  (kN)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 80)
            G.DrawString("Ｌ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 100, StringFormat02)
            G.DrawString("：スパン  (m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 100)
            G.DrawString("Ⅹ0", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 120, StringFormat02)
            G.DrawString("：最大曲げモーメントの生じる位置  (m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 120)
            Y5 = Y5 + 144
        End If
        ' With a top cantilever, both captions use fixed page positions (564 and 990) that do not
        ' depend on Y5, matching the fixed figure positions below. Otherwise the caption follows
        ' Y5.
        If I = 0 Then
            If TATE(10) = 0 Then
                G.DrawString("図－8.1　模　式　図", FONTAP, Brushes.Black, 380, Y5 + 120, StringFormat01)
            Else
                G.DrawString("図－8.1　模　式　図", FONTAP, Brushes.Black, 630, 564, StringFormat01)
                G.DrawString("図－8.2　模　式　図", FONTAP, Brushes.Black, 630, 564 + 426, StringFormat01)
            End If
        ElseIf I = J22 Then
            If TATE(11) = 0 Then
            Else
                G.DrawString("図－8.1　模　式　図", FONTAP, Brushes.Black, 380, Y5 + 220, StringFormat01)
            End If
        Else
            G.DrawString("図－8.1　模　式　図", FONTAP, Brushes.Black, 380, Y5 + 220, StringFormat01)
        End If
        ' VIEW1 receives its position, scale and image through the PLANX, PLANY, VIEWSCALE and
        ' GRAPPATH fields, so all four are set before each call. GRAP(4, 9) serves the simple span
        ' in each case, GRAP(4, 11) appears only with a top cantilever and GRAP(4, 12) only with a
        ' bottom one.
        If I = 0 Then
            If TATE(10) = 0 Then
                PLANX = 300
                PLANY = Y5 + 20
                VIEWSCALE = 0.5
                GRAPPATH = GRAP(4, 9)
                Call VIEW1(e.Graphics)
            Else
                ' Two figures are stacked 420 units apart at fixed positions, with the GRAP(4, 11)
                ' figure on top.
                PLANX = 380 + 160
                PLANY = 420
                VIEWSCALE = 0.5
                GRAPPATH = GRAP(4, 11)
                Call VIEW1(e.Graphics)
                PLANX = 380 + 160
                PLANY = 420 + 420
                VIEWSCALE = 0.5
                GRAPPATH = GRAP(4, 9)
                Call VIEW1(e.Graphics)
            End If
        ElseIf I = J22 Then
            ' Even when the last section has no member, a GRAP(4, 9) figure is still drawn at Y5 +
            ' 20, without a caption.
            If TATE(11) = 0 Then
                PLANX = 300
                PLANY = Y5 + 20
                VIEWSCALE = 0.5
                GRAPPATH = GRAP(4, 9)
                Call VIEW1(e.Graphics)
            Else
                PLANX = 300
                PLANY = Y5 + 40
                VIEWSCALE = 0.5
                GRAPPATH = GRAP(4, 12)
                Call VIEW1(e.Graphics)
            End If
        Else
            PLANX = 300
            PLANY = Y5 + 40
            VIEWSCALE = 0.5
            GRAPPATH = GRAP(4, 9)
            Call VIEW1(e.Graphics)
        End If
        ' This drops only the local reference; the Graphics object itself belongs to e.
        G = Nothing
    End Sub
End Class
