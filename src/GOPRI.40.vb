' Draws one printed page of the wale design calculation for a single section: a table of reaction
' values, the section-force formulas with their numbers filled in, and two schematic figures. All
' numbers are read ready-made from the shared PR array. Their indices are offset by the zero-based
' section index I, while D, TATE, SECNO and the GRAP paths choose how many columns appear, which
' formula set is used and which pictures are shown. Layout runs down the page through the shared
' cursor Y5, and the column positions in TABSET and TABLEX are set here before any text uses them.
' Figures are drawn by VIEW1, which is passed only the Graphics object after PLANX, PLANY,
' VIEWSCALE and GRAPPATH have been set for each one.
Imports System.Drawing.Printing



Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' PrintPage handler for PrintDocument23. HasMorePages is left at its default of False, so each
    ''' print job on this document ends after this single page.
    ''' </summary>
    Private Sub PrintDocument23_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument23.PrintPage

        'ページ数記入
        PNO += 1

        '-------------------------------------------
        'ページ内の枠組み
        '-------------------------------------------
        'ページ内領域線
        PrintArea(e.Graphics)

        'ページ内日付
        DateTime(e.Graphics)

        'ページ内ページ番号
        PageNomber(e.Graphics)

        'ページ内下部枠線
        PageFootor(e.Graphics)

        With e.Graphics
            '-------------------------------------------
            'テーブル設定
            '-------------------------------------------
            TABSET(0) = 100
            TABSET(1) = 116
            TABSET(2) = 132
            TABSET(3) = 148
            TABSET(4) = 164
            TABSET(5) = 188

            I = SECNO - 1

            ' Str adds a leading space before a non-negative number, so BPNON prints one character
            ' right of x = 20, near the bottom of the page at y = 1100.
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)

            ' Y5 is the vertical cursor: each block is placed relative to it, and the cursor is
            ' then advanced past that block.
            Y5 = 100
            .DrawString("9.　腹起しの設計", FONTAP, Brushes.Black, TABSET(2), Y5)

            ' Prose lines sit 24 units apart, and the same 24-unit pitch is used for every text
            ' line on the page.
            .DrawString("腹起しは切梁に支持さ縦梁の荷重を受ける単純梁として計算する。", FONTAP, Brushes.Black, TABSET(3), Y5 + 24)
            .DrawString("(1)　腹起しに作用する荷重", FONTAP, Brushes.Black, TABSET(3), Y5 + 48)

            ' Moves the cursor to 172, the top edge of the reaction table, one line below the
            ' "(1)" caption.
            Y5 = Y5 + 48 + 24

            ' Column edges of the reaction table. Column 0 (section number) spans 128–216, column
            ' 1 (row labels) spans 216–276, and columns 2 to 8 are 66 wide, one per reaction.
            ' TABLEX(9) = 738 is the right edge reached with seven reactions.
            TABLEX(0) = 128
            TABLEX(1) = 216
            TABLEX(2) = TABLEX(1) + 60
            TABLEX(3) = TABLEX(2) + 66
            TABLEX(4) = TABLEX(3) + 66
            TABLEX(5) = TABLEX(4) + 66
            TABLEX(6) = TABLEX(5) + 66
            TABLEX(7) = TABLEX(6) + 66
            TABLEX(8) = TABLEX(7) + 66
            TABLEX(9) = TABLEX(8) + 66

            J16 = 1790 + I * 10                    '掘削深さの位置
            ' J17 points at the first reaction value of this section in PR. Each section owns a
            ' block of 71 entries starting at 1998, so section 2 (I = 1) starts at 2069.
            J17 = 1998 + I * 71

            ' TABLEX(10 + n) becomes the centre of column n and TABLEX(20 + n) lies 4 units inside
            ' its right edge. For example, TABLEX(10) = (128 + 216) / 2 = 172 and TABLEX(12) =
            ' (276 + 342) / 2 = 309.
            For I5 = 0 To 8
                TABLEX(I5 + 10) = (TABLEX(I5) + TABLEX(I5 + 1)) / 2
                TABLEX(I5 + 20) = TABLEX(I5 + 1) - 4
            Next
            '-- 1 --
            J9 = D(40) - 1                                  '部材数
            ' J10 sets how many reaction columns are filled and, through J10 + 2, how many
            ' vertical rules are drawn.
            J10 = D(12)                                     '反力数
            J12 = 1
            J14 = 0
            J15 = 0

            Select Case TATE(13)
                Case 0
                    J11 = 0
                Case 1
                    J11 = 2
                    J13 = 2
                    J14 = 3
                    J15 = 4
                Case 2
                    J11 = 2
                    J13 = 3
                    J14 = 3
                    J15 = 5
                Case 3, 10
                    J11 = 1
                    J13 = 4
                Case 4
                    J11 = 1
                    J13 = 7
                Case 5, 7, 11
                    J11 = 1
                    J13 = 3
                Case 6
                    J11 = 1
                    J13 = 6
                Case 8
                    J11 = 1
                    J13 = 5
                Case 9
                    J11 = 1
                    J13 = 2
            End Select

            ' J21 is the index of the table's right edge: two fixed columns plus one per reaction,
            ' so D(12) = 3 gives TABLEX(5) = 474. The edges and the Ra–Rg labels set up here cover
            ' at most seven reactions.
            J21 = D(12) + 2                         '区切
            If D(12) = 2 Then
                J12 = 5
            ElseIf (D(12) = 3 Or D(12) = 4) Then
                J12 = 6
            ElseIf D(12) = 4 Then
                J12 = 6
            ElseIf (D(12) = 5 Or D(12) = 6) Then
                J12 = 7
            ElseIf D(12) = 7 Then
                J12 = 8
            End If
            '腹起し
            .DrawLine(Pens.Black, TABLEX(0), Y5, TABLEX(J21), Y5)
            .DrawLine(Pens.Black, TABLEX(0), Y5 + 60, TABLEX(J21), Y5 + 60)

            ' Header labels are placed at the column centres TABLEX(10 + n). The two-line "反力
            ' (kN)" label sits at offsets 13 and 33, around the single-line offset of 23.
            .DrawString("断面番号", FONTAP, Brushes.Black, TABLEX(10), Y5 + 23, stringFormat01)
            .DrawString("反力", FONTAP, Brushes.Black, TABLEX(11), Y5 + 13, stringFormat01)
            .DrawString("(kN)", FONTAP, Brushes.Black, TABLEX(11), Y5 + 33, stringFormat01)

            ' Labels for the three data rows, in the same order as the three PR values read for
            ' each reaction: the Rn-1 value, the Rn+1 value and their total Rn.
            .DrawString("Rn-1", FONTAP, Brushes.Black, TABLEX(11), Y5 + 63, stringFormat01)
            .DrawString("Rn+1", FONTAP, Brushes.Black, TABLEX(11), Y5 + 87, stringFormat01)
            .DrawString("計:Rn", FONTAP, Brushes.Black, TABLEX(11), Y5 + 111, stringFormat01)
            ' The two inner row rules start at TABLEX(1) rather than TABLEX(0), so the
            ' section-number cell stays one merged cell across all three data rows. The bottom
            ' rule spans the full width.
            .DrawLine(Pens.Black, TABLEX(1), Y5 + 84, TABLEX(J21), Y5 + 84)
            .DrawLine(Pens.Black, TABLEX(1), Y5 + 108, TABLEX(J21), Y5 + 108)
            .DrawLine(Pens.Black, TABLEX(0), Y5 + 132, TABLEX(J21), Y5 + 132)
            ' Text baselines of the three data rows, each 3 units below its row's top rule.
            J5 = Y5 + 63
            J6 = Y5 + 87
            J7 = Y5 + 111

            ' J18 starts at 12, the centre index of column 2 (the first reaction column), and
            ' steps by one column per reaction.
            J18 = 12
            ' The section label goes in the middle row of the merged cell.
            .DrawString("第" & I + 1 & "断面", FONTAP, Brushes.Black, TABLEX(10), J6, stringFormat01)
            For I5 = 1 To J10
                Select Case I5
                    Case 1
                        .DrawString("Ra", FONTAP, Brushes.Black, TABLEX(J18), Y5 + 23, stringFormat01)
                    Case 2
                        .DrawString("Rb", FONTAP, Brushes.Black, TABLEX(J18), Y5 + 23, stringFormat01)
                    Case 3
                        .DrawString("Rc", FONTAP, Brushes.Black, TABLEX(J18), Y5 + 23, stringFormat01)
                    Case 4
                        .DrawString("Rd", FONTAP, Brushes.Black, TABLEX(J18), Y5 + 23, stringFormat01)
                    Case 5
                        .DrawString("Re", FONTAP, Brushes.Black, TABLEX(J18), Y5 + 23, stringFormat01)
                    Case 6
                        .DrawString("Rf", FONTAP, Brushes.Black, TABLEX(J18), Y5 + 23, stringFormat01)
                    Case 7
                        .DrawString("Rg", FONTAP, Brushes.Black, TABLEX(J18), Y5 + 23, stringFormat01)
                End Select
                ' PR entries are drawn exactly as stored, with no number formatting applied on
                ' this page.
                .DrawString(PR(J17), FONTAP, Brushes.Black, TABLEX(J18), J5, stringFormat01)
                .DrawString(PR(J17 + 1), FONTAP, Brushes.Black, TABLEX(J18), J6, stringFormat01)
                .DrawString(PR(J17 + 2), FONTAP, Brushes.Black, TABLEX(J18), J7, stringFormat01)
                J17 = J17 + 3
                J18 = J18 + 1
            Next
            ' Vertical rules go at every edge from TABLEX(0) to TABLEX(J10 + 2), giving six rules
            ' for three reactions.
            For I5 = 0 To J10 + 2
                .DrawLine(Pens.Black, TABLEX(I5), Y5, TABLEX(I5), Y5 + 132)
            Next

            J18 = 2000 + I * 71
            ' J19 to J22 are fixed bases shared by every section. In the formula strings, J19 + n
            ' fills the a distances for member 1–2, J20 + n its b values, J21 + n the a distance
            ' for member 2–3 and J22 + n its b values.
            J19 = 2820
            J20 = 2830
            ' J21 no longer holds the table edge index; from here on it is a PR base.
            J21 = 2840
            J22 = 2850
            ' Each section has four RA/RB entries: J23 and J23 + 1 for member 1–2, and J24 and J24
            ' + 1 for member 2–3. I = 1 gives indices 1919 to 1922.
            J23 = 1915 + I * 4
            J24 = 1917 + I * 4
            ' Moments M1, M2 and M3 of a section are at J25, J25 + 1 and J25 + 2, with 50 entries
            ' per section.
            J25 = 1122 + I * 50
            J26 = 2024 + I * 71

            ' Leaves 30 units below the table bottom (172 + 132 = 304) and puts the "(2)" caption
            ' at 334. Every case below therefore starts at Y5 = 358.
            Y5 = Y5 + 165 - 3

            .DrawString("(2)　断面力", FONTAP, Brushes.Black, TABSET(3), Y5)

            Y5 = Y5 + 24

            Dim AA As SizeF
            ' Widths are measured with this page's own Graphics and font. Only LINE4, the width of
            ' "Ｍ1", is used on this page: it indents each line that starts with " ＝" past the
            ' two-character label above it.
            AA = .MeasureString("ＲA ＝ ", FONTAP)
            LINE1 = AA.Width

            AA = .MeasureString("Ｍ ＝ ", FONTAP)
            LINE2 = AA.Width

            AA = .MeasureString("Ｍ", FONTAP)
            LINE3 = AA.Width

            AA = .MeasureString("Ｍ1", FONTAP)
            LINE4 = AA.Width

            Select Case TATE(13)
                ' Two members: blocks for members 1–2 and 2–3, each 192 tall, so Y5 ends at 358 +
                ' 384 = 742.
                Case 1
                    ' Each string writes out the formula with values substituted (L is PR(16)) and
                    ' ends with a result already stored in PR, such as PR(J23). Nothing is
                    ' calculated on this page.
                    DAT1 = " ＝ (" & PR(J18) & "×" & PR(J20) & "＋" & PR(J18 + 3) & "×" & PR(J20 + 1) & ")／" & PR(16) & "＝" & PR(J23) & " kN"
                    DAT2 = " ＝ (" & PR(J18) & "＋" & PR(J18 + 3) & ")－" & PR(J23) & "＝" & PR(J23 + 1) & "kN"
                    DAT3 = " ＝" & PR(J23) & "×" & PR(J19 + 1) & "－" & PR(J18 + 0) & "×" & PR(J19 + 1) & "＝" & PR(J25) & " kN・m"
                    DAT4 = "Ⅹ0 ＝ " & PR(J19 + 1) & " m"
                    ' The second member uses the totals of reactions 3 and 4 (J18 + 6 and J18 + 9)
                    ' with b values from J22, and its results come from J24 and J25 + 1.
                    DAT5 = " ＝ (" & PR(J18 + 6) & "×" & PR(J22) & "＋" & PR(J18 + 9) & "×" & PR(J22 + 1) & ")／" & PR(16) & "＝" & PR(J24) & " kN"
                    DAT6 = " ＝ (" & PR(J18 + 6) & "＋" & PR(J18 + 9) & ")－" & PR(J24) & "＝" & PR(J24 + 1) & "kN"
                    DAT7 = " ＝" & PR(J24) & "×" & PR(J21 + 0) & "＝" & PR(J25 + 1) & " kN・m"
                    DAT8 = "Ⅹ0 ＝ " & PR(J21 + 0) & " m"
                    .DrawString(" 1) 1～2 部材", FONTAP, Brushes.Black, TABSET(4), Y5)
                    .DrawString("ＲA ＝ (Ra×b1＋Rb×b2)／L", FONTAP, Brushes.Black, TABSET(5), Y5 + 24)
                    .DrawString(DAT1, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 48)
                    .DrawString("ＲB ＝ (Ra＋Rb)－RA ", FONTAP, Brushes.Black, TABSET(5), Y5 + 72)
                    .DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 96)
                    .DrawString("Ｍ1 ＝ RA1×a1－Ra×a1", FONTAP, Brushes.Black, TABSET(5), Y5 + 120)
                    .DrawString(DAT3, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 144)
                    .DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 168)
                    Y5 = Y5 + 192

                    .DrawString(" 2) 2～3 部材", FONTAP, Brushes.Black, TABSET(4), Y5)
                    .DrawString("ＲA ＝ (Ra×b1＋Rb×b2)／L", FONTAP, Brushes.Black, TABSET(5), Y5 + 24)
                    .DrawString(DAT5, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 48)
                    .DrawString("ＲB ＝ (Ra＋Rb)－RA ", FONTAP, Brushes.Black, TABSET(5), Y5 + 72)
                    .DrawString(DAT6, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 96)
                    .DrawString("Ｍ2 ＝ RA2×a1", FONTAP, Brushes.Black, TABSET(5), Y5 + 120)
                    .DrawString(DAT7, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 144)
                    .DrawString(DAT8, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 168)
                    Y5 = Y5 + 192

                ' Three loads per member: member 1–2 uses reactions 1 to 3, and member 2–3 uses
                ' offsets 6, 9 and 12, which are reactions 3 to 5. Reaction 3 appears in both.
                Case 2

                    DAT1 = " ＝ (" & PR(J18) & "×" & PR(J20) & "＋" & PR(J18 + 3) & "×" & PR(J20 + 1) & "＋" & PR(J18 + 6) & "×" & PR(J20 + 2) & ")／" & PR(16) & "＝" & PR(J23) & " kN"
                    DAT2 = " ＝ (" & PR(J18) & "＋" & PR(J18 + 3) & "＋" & PR(J18 + 6) & ")－" & PR(J23) & "＝" & PR(J23 + 1) & "kN"
                    DAT3 = " ＝" & PR(J23) & "×" & PR(J19 + 1) & "－" & PR(J18 + 0) & "×" & PR(J19 + 1) & "＝" & PR(J25) & " kN・m"
                    DAT4 = "Ⅹ0 ＝ " & PR(J19 + 1) & " m"
                    DAT5 = " ＝ (" & PR(J18 + 6) & "×" & PR(J22) & "＋" & PR(J18 + 9) & "×" & PR(J22 + 1) & "＋" & PR(J18 + 12) & "×" & PR(J22 + 2) & ")／" & PR(16) & "＝" & PR(J24) & " kN"
                    DAT6 = " ＝ (" & PR(J18 + 6) & "＋" & PR(J18 + 9) & "＋" & PR(J18 + 12) & ")－" & PR(J24) & "＝" & PR(J24 + 1) & "kN"
                    DAT7 = " ＝" & PR(J24) & "×" & PR(J21 + 1) & "－" & PR(J18 + 6) & "×" & PR(J21 + 1) & "＝" & PR(J25 + 1) & " kN・m"
                    DAT8 = "Ⅹ0 ＝ " & PR(J21 + 1) & " m"
                    .DrawString(" 1) 1～2 部材", FONTAP, Brushes.Black, TABSET(4), Y5)
                    .DrawString("ＲA ＝ (Ra×b1＋Rb×b2＋Rc×b3)／L", FONTAP, Brushes.Black, TABSET(5), Y5 + 24)
                    .DrawString(DAT1, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 48)
                    .DrawString("ＲB ＝ (Ra＋Rb＋Rc)－RA ", FONTAP, Brushes.Black, TABSET(5), Y5 + 72)
                    .DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 96)
                    .DrawString("Ｍ1 ＝ RA×a1－Ra×a1", FONTAP, Brushes.Black, TABSET(5), Y5 + 120)
                    .DrawString(DAT3, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 144)
                    .DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 168)
                    Y5 = Y5 + 192

                    .DrawString(" 2) 2～3 部材", FONTAP, Brushes.Black, TABSET(4), Y5)
                    .DrawString("ＲA ＝ (Ra×b1＋Rb×b2＋Rc×b3)／L", FONTAP, Brushes.Black, TABSET(5), Y5 + 24)
                    .DrawString(DAT5, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 48)
                    .DrawString("ＲB ＝ (Ra＋Rb＋Rc)－RA ", FONTAP, Brushes.Black, TABSET(5), Y5 + 72)
                    .DrawString(DAT6, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 96)
                    .DrawString("Ｍ2 ＝ RA×a1－Ra×a1", FONTAP, Brushes.Black, TABSET(5), Y5 + 120)
                    .DrawString(DAT7, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 144)
                    .DrawString(DAT8, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 168)
                    Y5 = Y5 + 192

                ' Four loads on one member, 288 tall. The RA string is too long for one line, so
                ' DAT1 and DAT2 split it, and DAT2 starts with full-width spaces to continue under
                ' DAT1.
                Case 3
                    DAT1 = " ＝ (" & PR(J18) & "×" & PR(J20) & "＋" & PR(J18 + 3) & "×" & PR(J20 + 1) & "＋" & PR(J18 + 6) & "×" & PR(J20 + 2)
                    DAT2 = " 　　＋" & PR(J18 + 9) & "×" & PR(J20 + 3) & ") ／" & PR(16) & " ＝" & PR(J23) & " kN"
                    DAT3 = " ＝ (" & PR(J18) & "＋" & PR(J18 + 3) & "＋" & PR(J18 + 6) & "＋" & PR(J18 + 9) & ")－" & PR(J23) & "＝" & PR(J23 + 1) & "kN"
                    DAT4 = " ＝" & PR(J23) & "×" & PR(J19 + 1) & "－" & PR(J18 + 0) & "×" & PR(J19 + 1) & "＝" & PR(J25) & " kN・m"
                    ' M2 uses the distance a2 from PR(J19 + 2) and subtracts the second reaction
                    ' times (a2 − a1). The result is placed on its own line in DAT6.
                    DAT5 = " ＝" & PR(J23) & "×" & PR(J19 + 2) & "－" & PR(J18 + 0) & "×" & PR(J19 + 2) & "－" & PR(J18 + 3) & "×(" & PR(J19 + 2) & "－" & PR(J19 + 1) & ")"
                    DAT6 = " ＝" & PR(J25 + 1) & " kN・m"
                    DAT7 = "Ⅹ0 ＝ " & PR(J26) & " m"

                    .DrawString(" 1) 1～2 部材", FONTAP, Brushes.Black, TABSET(4), Y5)
                    .DrawString("ＲA ＝ (Ra×b1＋Rb×b2＋Rc×b3＋Rd×b4)／L", FONTAP, Brushes.Black, TABSET(5), Y5 + 24)
                    .DrawString(DAT1, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 48)
                    .DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 72)
                    .DrawString("ＲB ＝ (Ra＋Rb＋Rc＋Rd)－RA ", FONTAP, Brushes.Black, TABSET(5), Y5 + 96)
                    .DrawString(DAT3, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 120)
                    .DrawString("Ｍ1 ＝ RA×a1－Rb×a1", FONTAP, Brushes.Black, TABSET(5), Y5 + 144)
                    .DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 168)
                    .DrawString("Ｍ2 ＝ RA×a1－Rb×a1", FONTAP, Brushes.Black, TABSET(5), Y5 + 192)
                    .DrawString(DAT5, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 216)
                    .DrawString(DAT6, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 240)
                    .DrawString(DAT7, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 264)
                    Y5 = Y5 + 288

                ' Seven loads: RA is shown as the sum of the seven totals divided by 2, and RB
                ' equals RA, so DAT3 shows only PR(J23 + 1). At 360 tall this is the tallest
                ' block; M3 spreads over DAT7 and DAT8.
                Case 4
                    DAT1 = " ＝ (" & PR(J18) & "＋" & PR(J18 + 3) & "＋" & PR(J18 + 6) & "＋" & PR(J18 + 9) & "＋" & PR(J18 + 12) & "＋" & PR(J18 + 15)
                    DAT2 = " 　　＋" & PR(J18 + 18) & ")／2＝" & PR(J23) & " kN"
                    DAT3 = " ＝" & PR(J23 + 1) & "kN"
                    DAT4 = " ＝" & PR(J23) & "×" & PR(J19 + 1) & "－" & PR(J18 + 0) & "×" & PR(J19 + 1) & "＝" & PR(J25) & " kN・m"
                    DAT5 = " ＝" & PR(J23) & "×" & PR(J19 + 2) & "－" & PR(J18 + 0) & "×" & PR(J19 + 2) & "－" & PR(J18 + 3) & "×(" & PR(J19 + 2) & "－" & PR(J19 + 1) & ")"
                    DAT6 = " ＝" & PR(J25 + 1) & " kN・m"
                    DAT7 = " ＝" & PR(J23) & "×" & PR(J19 + 3) & " －" & PR(J18 + 0) & "×" & PR(J19 + 3) & "－" & PR(J18 + 3) & "×(" & PR(J19 + 3) & "－" & PR(J19 + 1) & ")"
                    DAT8 = "    ＋－" & PR(J18 + 6) & "×(" & PR(J19 + 3) & "－" & PR(J19 + 2) & ")＝" & PR(J25 + 2) & " kN・m"
                    DAT9 = "Ⅹ0 ＝ " & PR(J26) & " m"

                    .DrawString(" 1) 1～2 部材", FONTAP, Brushes.Black, TABSET(4), Y5)
                    .DrawString("ＲA ＝ (Ra＋Rb＋Rc＋Rd＋Re＋Rf＋Rg)／2", FONTAP, Brushes.Black, TABSET(5), Y5 + 24)
                    .DrawString(DAT1, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 48)
                    .DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 72)
                    .DrawString("ＲB ＝ ＲA ", FONTAP, Brushes.Black, TABSET(5), Y5 + 96)
                    .DrawString(DAT3, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 120)
                    .DrawString("Ｍ1 ＝ RA×a1－Rb×a1", FONTAP, Brushes.Black, TABSET(5), Y5 + 144)
                    .DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 168)
                    .DrawString("Ｍ2 ＝ Ra×a2－Rb×(a2-a1)", FONTAP, Brushes.Black, TABSET(5), Y5 + 192)
                    .DrawString(DAT5, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 216)
                    .DrawString(DAT6, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 240)
                    .DrawString("Ｍ3 ＝ Ra×a3－Rb×(a3-a1)－Rc×(a3-a2)", FONTAP, Brushes.Black, TABSET(5), Y5 + 264)
                    .DrawString(DAT7, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 288)
                    .DrawString(DAT8, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 312)
                    .DrawString(DAT9, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 336)
                    Y5 = Y5 + 360


                ' Three loads on one member, with the same RA and RB strings as member 1–2 of case
                ' 2, followed by M1 and a two-line M2. The block is 264 tall.
                Case 5
                    DAT1 = " ＝ (" & PR(J18) & "×" & PR(J20) & "＋" & PR(J18 + 3) & "×" & PR(J20 + 1) & "＋" & PR(J18 + 6) & "×" & PR(J20 + 2) & ")／" & PR(16) & "＝" & PR(J23) & " kN"
                    DAT2 = " ＝ (" & PR(J18) & "＋" & PR(J18 + 3) & "＋" & PR(J18 + 6) & ")－" & PR(J23) & "＝" & PR(J23 + 1) & "kN"
                    DAT3 = " ＝" & PR(J23) & "×" & PR(J19 + 1) & "－" & PR(J18 + 0) & "×" & PR(J19 + 1) & "＝" & PR(J25) & " kN・m"
                    DAT4 = " ＝" & PR(J23) & "×" & PR(J19 + 2) & "－" & PR(J18 + 0) & "×" & PR(J19 + 2) & "－" & PR(J18 + 3) & "×(" & PR(J19 + 2) & "－" & PR(J19 + 1) & ")"
                    DAT5 = " ＝" & PR(J25 + 1) & " kN・m"
                    DAT6 = "Ⅹ0 ＝ " & PR(J26) & " m"
                    .DrawString(" 1) 1～2 部材", FONTAP, Brushes.Black, TABSET(4), Y5)
                    .DrawString("ＲA ＝ (Ra×b1＋Rb×b2＋Rc×b3)／L", FONTAP, Brushes.Black, TABSET(5), Y5 + 24)
                    .DrawString(DAT1, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 48)
                    .DrawString("ＲB ＝ (Ra＋Rb＋Rc)－RA ", FONTAP, Brushes.Black, TABSET(5), Y5 + 72)
                    .DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 96)
                    .DrawString("Ｍ1 ＝ RA×a1－Rb×a1", FONTAP, Brushes.Black, TABSET(5), Y5 + 120)
                    .DrawString(DAT3, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 144)
                    .DrawString("Ｍ2 ＝ RA×a1－Rb×a1", FONTAP, Brushes.Black, TABSET(5), Y5 + 168)
                    .DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 192)
                    .DrawString(DAT5, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 216)
                    .DrawString(DAT6, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 240)
                    Y5 = Y5 + 264

                ' Six loads: RA is the sum divided by 2 and RB is shown equal to RA. Moments
                ' follow the case 5 pattern; 264 tall.
                Case 6
                    DAT1 = " ＝ (" & PR(J18) & "＋" & PR(J18 + 3) & "＋" & PR(J18 + 6) & "＋" & PR(J18 + 9) & "＋" & PR(J18 + 12) & "＋" & PR(J18 + 15) & ")／2＝" & PR(J23) & " kN"
                    DAT2 = " ＝" & PR(J23 + 1) & "kN"
                    DAT3 = " ＝" & PR(J23) & "×" & PR(J19 + 1) & "－" & PR(J18 + 0) & "×" & PR(J19 + 1) & "＝" & PR(J25) & " kN・m"
                    DAT4 = " ＝" & PR(J23) & "×" & PR(J19 + 2) & "－" & PR(J18 + 0) & "×" & PR(J19 + 2) & "－" & PR(J18 + 3) & "×(" & PR(J19 + 2) & "－" & PR(J19 + 1) & ")"
                    DAT5 = " ＝" & PR(J25 + 1) & " kN・m"
                    DAT6 = "Ⅹ0 ＝ " & PR(J26) & " m"
                    .DrawString(" 1) 1～2 部材", FONTAP, Brushes.Black, TABSET(4), Y5)
                    .DrawString("ＲA ＝ (Ra＋Rb＋Rc＋Rd＋Re＋Rf)／2", FONTAP, Brushes.Black, TABSET(5), Y5 + 24)
                    .DrawString(DAT1, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 48)
                    .DrawString("ＲB ＝ ＲA ", FONTAP, Brushes.Black, TABSET(5), Y5 + 72)
                    .DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 96)
                    .DrawString("Ｍ1 ＝ RA×a1－Rb×a1", FONTAP, Brushes.Black, TABSET(5), Y5 + 120)
                    .DrawString(DAT3, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 144)
                    .DrawString("Ｍ2 ＝ Ra×a2－Rb×(a2-a1)", FONTAP, Brushes.Black, TABSET(5), Y5 + 168)
                    .DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 192)
                    .DrawString(DAT5, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 216)
                    .DrawString(DAT6, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 240)
                    Y5 = Y5 + 264

                ' Same RA and RB strings as case 5, but only M1 is shown, and X0 comes from PR(J19
                ' + 1) rather than J26. The block is 192 tall.
                Case 7
                    DAT1 = " ＝ (" & PR(J18) & "×" & PR(J20) & "＋" & PR(J18 + 3) & "×" & PR(J20 + 1) & "＋" & PR(J18 + 6) & "×" & PR(J20 + 2) & ")／" & PR(16) & "＝" & PR(J23) & " kN"
                    DAT2 = " ＝ (" & PR(J18) & "＋" & PR(J18 + 3) & "＋" & PR(J18 + 6) & ")－" & PR(J23) & "＝" & PR(J23 + 1) & "kN"
                    DAT3 = " ＝" & PR(J23) & "×" & PR(J19 + 1) & "－" & PR(J18 + 0) & "×" & PR(J19 + 1) & "＝" & PR(J25) & " kN・m"
                    DAT4 = "Ⅹ0 ＝ " & PR(J19 + 1) & " m"
                    .DrawString(" 1) 1～2 部材", FONTAP, Brushes.Black, TABSET(4), Y5)
                    .DrawString("ＲA ＝ (Ra×b1＋Rb×b2＋Rc×b3)／L", FONTAP, Brushes.Black, TABSET(5), Y5 + 24)
                    .DrawString(DAT1, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 48)
                    .DrawString("ＲB ＝ (Ra＋Rb＋Rc)－RA ", FONTAP, Brushes.Black, TABSET(5), Y5 + 72)
                    .DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 96)
                    .DrawString("Ｍ1 ＝ RA×a1－Ra×a1", FONTAP, Brushes.Black, TABSET(5), Y5 + 120)
                    .DrawString(DAT3, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 144)
                    .DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 168)
                    Y5 = Y5 + 192

                ' Five loads with RA as the sum divided by 2. Here the printed RB formula is
                ' "total minus RA", while DAT2 shows only the stored PR(J23 + 1). The block is 264
                ' tall.
                Case 8
                    DAT1 = " ＝ (" & PR(J18) & "＋" & PR(J18 + 3) & "＋" & PR(J18 + 6) & "＋" & PR(J18 + 9) & "＋" & PR(J18 + 12) & ")／2＝" & PR(J23) & " kN"
                    DAT2 = " ＝" & PR(J23 + 1) & "kN"
                    DAT3 = " ＝" & PR(J23) & "×" & PR(J19 + 1) & "－" & PR(J18 + 0) & "×" & PR(J19 + 1) & "＝" & PR(J25) & " kN・m"
                    DAT4 = " ＝" & PR(J23) & "×" & PR(J19 + 2) & "－" & PR(J18 + 0) & "×" & PR(J19 + 2) & "－" & PR(J18 + 3) & "×(" & PR(J19 + 2) & "－" & PR(J19 + 1) & ")"
                    DAT5 = " ＝" & PR(J25 + 1) & " kN・m"
                    DAT6 = "Ⅹ0 ＝ " & PR(J26) & " m"
                    .DrawString(" 1) 1～2 部材", FONTAP, Brushes.Black, TABSET(4), Y5)
                    .DrawString("ＲA ＝ (Ra＋Rb＋Rc＋Rd＋Re)／2", FONTAP, Brushes.Black, TABSET(5), Y5 + 24)
                    .DrawString(DAT1, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 48)
                    .DrawString("ＲB ＝ (Ra＋Rb＋Rc＋Rd＋Re)－RA ", FONTAP, Brushes.Black, TABSET(5), Y5 + 72)
                    .DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 96)
                    .DrawString("Ｍ1 ＝ RA×a1－Rb×a1", FONTAP, Brushes.Black, TABSET(5), Y5 + 120)
                    .DrawString(DAT3, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 144)
                    .DrawString("Ｍ2 ＝ Ra×a2－Rb×(a2-a1)", FONTAP, Brushes.Black, TABSET(5), Y5 + 168)
                    .DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 192)
                    .DrawString(DAT5, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 216)
                    .DrawString(DAT6, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 240)
                    Y5 = Y5 + 264

                ' Two loads on one member, with the same strings as member 1–2 of case 1. The
                ' block is 192 tall.
                Case 9
                    DAT1 = " ＝ (" & PR(J18) & "×" & PR(J20) & "＋" & PR(J18 + 3) & "×" & PR(J20 + 1) & ")／" & PR(16) & "＝" & PR(J23) & " kN"
                    DAT2 = " ＝ (" & PR(J18) & "＋" & PR(J18 + 3) & ")－" & PR(J23) & "＝" & PR(J23 + 1) & "kN"
                    DAT3 = " ＝" & PR(J23) & "×" & PR(J19 + 1) & "－" & PR(J18 + 0) & "×" & PR(J19 + 1) & "＝" & PR(J25) & " kN・m"
                    DAT4 = "Ⅹ0 ＝ " & PR(J19 + 1) & " m"
                    .DrawString(" 1) 1～2 部材", FONTAP, Brushes.Black, TABSET(4), Y5)
                    .DrawString("ＲA ＝ (Ra×b1＋Rb×b2)／L", FONTAP, Brushes.Black, TABSET(5), Y5 + 24)
                    .DrawString(DAT1, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 48)
                    .DrawString("ＲB ＝ (Ra＋Rb)－RA ", FONTAP, Brushes.Black, TABSET(5), Y5 + 72)
                    .DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 96)
                    .DrawString("Ｍ1 ＝ RA1×a1－Ra×a1", FONTAP, Brushes.Black, TABSET(5), Y5 + 120)
                    .DrawString(DAT3, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 144)
                    .DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 168)
                    Y5 = Y5 + 192

                ' Four loads: RA is the sum divided by 2, and RB is written out as total minus RA.
                ' The block is 192 tall.
                Case 10
                    DAT1 = " ＝ (" & PR(J18) & "＋" & PR(J18 + 3) & "＋" & PR(J18 + 6) & "＋" & PR(J18 + 9) & ")／2＝" & PR(J23) & " kN"
                    DAT2 = " ＝ (" & PR(J18) & "＋" & PR(J18 + 3) & "＋" & PR(J18 + 6) & "＋" & PR(J18 + 9) & ")－" & PR(J23) & "＝" & PR(J23 + 1) & "kN"
                    DAT3 = " ＝" & PR(J23) & "×" & PR(J19 + 1) & "－" & PR(J18 + 0) & "×" & PR(J19 + 1) & "＝" & PR(J25) & " kN・m"
                    DAT4 = "Ⅹ0 ＝ " & PR(J26) & " m"
                    .DrawString(" 1) 1～2 部材", FONTAP, Brushes.Black, TABSET(4), Y5)
                    .DrawString("ＲA ＝ (Ra＋Rb＋Rc＋Rd)／2", FONTAP, Brushes.Black, TABSET(5), Y5 + 24)
                    .DrawString(DAT1, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 48)
                    .DrawString("ＲB ＝ (Ra＋Rb＋Rc＋Rd)－RA ", FONTAP, Brushes.Black, TABSET(5), Y5 + 72)
                    .DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 96)
                    .DrawString("Ｍ1 ＝ RA×a1－Rb×a1", FONTAP, Brushes.Black, TABSET(5), Y5 + 120)
                    .DrawString(DAT3, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 144)
                    .DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 168)
                    Y5 = Y5 + 192

                ' Three loads with RA as the sum divided by 2, followed by M1 and X0 from J26. The
                ' block is 192 tall.
                Case 11
                    DAT1 = " ＝ (" & PR(J18) & "＋" & PR(J18 + 3) & "＋" & PR(J18 + 6) & ")／2＝" & PR(J23) & " kN"
                    DAT2 = " ＝ (" & PR(J18) & "＋" & PR(J18 + 3) & "＋" & PR(J18 + 6) & ")－" & PR(J23) & "＝" & PR(J23 + 1) & "kN"
                    DAT2 = " ＝" & PR(J23) & "＝" & PR(J23 + 1) & "kN"
                    DAT3 = " ＝" & PR(J23) & "×" & PR(J19 + 1) & "－" & PR(J18 + 0) & "×" & PR(J19 + 1) & "＝" & PR(J25) & " kN・m"
                    DAT4 = "Ⅹ0 ＝ " & PR(J26) & " m"
                    .DrawString(" 1) 1～2 部材", FONTAP, Brushes.Black, TABSET(4), Y5)
                    .DrawString("ＲA ＝ (Ra＋Rb＋Rc)／2", FONTAP, Brushes.Black, TABSET(5), Y5 + 24)
                    .DrawString(DAT1, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 48)
                    .DrawString("ＲB ＝ (Ra＋Rb＋Rc)－RA ", FONTAP, Brushes.Black, TABSET(5), Y5 + 72)
                    .DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 96)
                    .DrawString("Ｍ1 ＝ RA×a1－Rb×a1", FONTAP, Brushes.Black, TABSET(5), Y5 + 120)
                    .DrawString(DAT3, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 144)
                    .DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE4, Y5 + 168)
                    Y5 = Y5 + 192

            End Select
            ' Both figures start 20 units below wherever the chosen case left the cursor. The
            ' caption sits 220 units below PLANY, for example at y = 982 when case 1 leaves Y5 at
            ' 742.
            PLANX = 140
            PLANY = Y5 + 20
            .DrawString("図－9.1　模　式　図", FONTAP, Brushes.Black, 165 + 225, PLANY + 200 + 20, stringFormat01)

            ' Each figure's position, scale and picture path are assigned just before its VIEW1
            ' call. The left figure always uses GRAP(4, 10) at scale 0.6.
            VIEWSCALE = 0.6
            GRAPPATH = GRAP(4, 10)
            VIEW1(e.Graphics)

            ' The second figure shares the first one's PLANY, is shifted to x = 460 and drawn at
            ' scale 0.4.
            PLANX = 460
            PLANY = Y5 + 20

            ' The picture depends on the section's position: the first section uses GRAP(4, 13),
            ' the last (I = J9 = D(40) − 1) uses GRAP(4, 15) and any other uses GRAP(4, 14). With
            ' a single section, I = 0 = J9 and the first test wins.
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

        End With
    End Sub
End Class
