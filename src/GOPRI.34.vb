' Prints one page of a calculation sheet: end shear forces and support reactions, then axial
' force, then a schematic figure. Each formula is drawn once with symbols and once with numbers
' filled in, the result last. The numbers come from form-level arrays. D(3) is halved to give the
' radius r, D(12) picks how many formulas appear, and PR is read at offsets based on the shared
' index I. Y5 is a running vertical cursor, so every block's position depends on how many formula
' lines were drawn above it. e.HasMorePages is never set, so the print job ends after this page.
Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Raised by PrintDocument19 for each page it asks for. Everything below draws onto e.Graphics
    ''' using form-level fields, so those fields must already hold this sheet's values.
    ''' </summary>
    Private Sub PrintDocument19_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument19.PrintPage
        '印刷ページのカウント
        PNO = PNO + 1
        ' The frame, date, page number and footer helpers run before any body text and get the
        ' same Graphics object.
        Call PrintArea(e.Graphics)              '印刷枠の表示 
        Call DateTime(e.Graphics)               '印刷日付の表示
        Call PageNomber(e.Graphics)             '印刷ページNoの表示
        Call PageFootor(e.Graphics)             '印刷フッターの表示
        With e.Graphics

            '**************************************
            '　　　印刷データの抽出(1/1)
            '**************************************
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)              'ページ番号

            ' Column x positions in pixels. Headings start at TABSET(3) and formulas at TABSET(5);
            ' the other entries are not read on this page.
            TABSET(0) = 100
            TABSET(1) = 116
            TABSET(2) = 132
            TABSET(3) = 148
            TABSET(4) = 164
            TABSET(5) = 188
            TABSET(6) = 208

            ' Y5 is the vertical cursor for the body. Each two-line formula moves it down 48
            ' (label row plus value row 24 below).
            Y5 = 100
            .DrawString("(2)　材端せん断力および支点反力の算定", FONTAP, Brushes.Black, TABSET(3), Y5)
            Y5 = Y5 + 24

            J7 = 240 + I * 20    '印字行確認用
            J8 = 440 + I * 35    '印字行確認用
            J9 = 1080 + I * 50
            J10 = 1091 + I * 50
            J11 = 1094 + I * 50
            J12 = 1098 + I * 50
            J13 = 1106 + I * 50
            J14 = 1107 + I * 50         'm kN
            J15 = 1110 + I * 50         'N kN
            J16 = 1113 + I * 50         'N kN

            J17 = 1105 + I * 50                                 'Q 材端せん断力

            ' RCX1 is D(3) scaled by 500; it is not read again on this page.
            RCX1 = D(3) * 500
            ' r is half of D(3), formatted to three decimals. For example, D(3) = 5 gives "2.500",
            ' which is then printed inside the formulas as text.
            DAT1 = Format(D(3) / 2, "##0.000")

            ' I5 is the count taken from D(12). It selects which Select Case branch below prints,
            ' and it indexes GRAP for the figure.
            I5 = D(12)

            ' LINE1 is the width of the label "Ｑ1,0  ". The value row is indented by this amount
            ' so that its "＝" sits under the label's "＝".
            LINE1 = (.MeasureString("Ｑ1,0  ", FONTAP).Width)
            LINE2 = (.MeasureString("Ｑ1,0  ＝ ", FONTAP).Width)

            LINE3 = .MeasureString(" π・ｒ ", FONTAP).Width
            DAT2 = " π  × " & DAT1
            LINE4 = .MeasureString(DAT2, FONTAP).Width

            ' Q1,0 is printed for every value of I5. Its value row uses r from DAT1, M1,0 from
            ' PR(J9+1), and the result PR(J12).
            .DrawString("Ｑ1,0  ＝ 4／(π×ｒ)×M1,0", FONTAP, Brushes.Black, TABSET(5), Y5)
            .DrawString("＝ 4／(π×" & DAT1 & ")×" & PR(J9 + 1) & "＝ " & PR(J12) & " kN/m　", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 24)
            Y5 = Y5 + 48

            ' I5 = n prints n-1 shear values, from PR(J12+1) to PR(J12+n-1). The moments are read
            ' in pairs from PR(J9), PR(J9+2), then J9+3/J9+4, then J9+5/J9+6. λ is always PR(31)
            ' and Ph is always PR(J8). Any I5 outside 2–7 prints only Q1,0.
            Select Case I5
                ' With two spans only Q1,2 is printed, as Ph×λ/2 with no moment term.
                Case 2
                    .DrawString("Ｑ1,2  ＝ Ph×λ／2", FONTAP, Brushes.Black, TABSET(5), Y5)
                    .DrawString("＝ " & PR(J8) & "×" & PR(31) & "／2＝" & PR(J12 + 1) & " kN/m　", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 24)
                    Y5 = Y5 + 48
                ' Three: Q1,2 and Q2,1 use the same moment pair, subtracted for Q1,2 and added for
                ' Q2,1.
                Case 3
                    .DrawString("Ｑ1,2  ＝ Ph×λ／2－(M1,2＋M2,1)／λ", FONTAP, Brushes.Black, TABSET(5), Y5)
                    .DrawString("＝ " & PR(J8) & "×" & PR(31) & "／2－(" & PR(J9) & "＋" & PR(J9 + 2) & ")／" & PR(31) & "＝" & PR(J12 + 1) & " kN/m　", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 24)
                    Y5 = Y5 + 48
                    .DrawString("Ｑ2,1  ＝ Ph×λ／2＋(M1,2＋M2,1)／λ", FONTAP, Brushes.Black, TABSET(5), Y5)
                    .DrawString("＝ " & PR(J8) & "×" & PR(31) & "／2＋(" & PR(J9) & "＋" & PR(J9 + 2) & ")／" & PR(31) & "＝" & PR(J12 + 2) & " kN/m　", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 24)
                    Y5 = Y5 + 48
                ' Four: adds Q2,3 as the moment-free end term, stored in PR(J12+3).
                Case 4
                    .DrawString("Ｑ1,2  ＝ Ph×λ／2－(M1,2＋M2,1)／λ", FONTAP, Brushes.Black, TABSET(5), Y5)
                    .DrawString("＝ " & PR(J8) & "×" & PR(31) & "／2－(" & PR(J9) & "＋" & PR(J9 + 2) & ")／" & PR(31) & "＝" & PR(J12 + 1) & " kN/m　", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 24)
                    Y5 = Y5 + 48
                    .DrawString("Ｑ2,1  ＝ Ph× λ／2＋(M1,2＋M2,1)／λ", FONTAP, Brushes.Black, TABSET(5), Y5)
                    .DrawString("＝ " & PR(J8) & "×" & PR(31) & "／2＋(" & PR(J9) & "＋" & PR(J9 + 2) & ")／" & PR(31) & "＝" & PR(J12 + 2) & " kN/m　", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 24)
                    Y5 = Y5 + 48
                    .DrawString("Ｑ2,3  ＝ Ph×λ／2", FONTAP, Brushes.Black, TABSET(5), Y5)
                    .DrawString("＝ " & PR(J8) & "×" & PR(31) & "／2＝" & PR(J12 + 3) & " kN/m　", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 24)
                    Y5 = Y5 + 48
                ' Five: the second moment pair, PR(J9+3) and PR(J9+4), feeds Q2,3 and Q3,2.
                Case 5
                    .DrawString("Ｑ1,2  ＝ Ph×λ／2－(M1,2＋M2,1)／λ", FONTAP, Brushes.Black, TABSET(5), Y5)
                    .DrawString("＝ " & PR(J8) & "×" & PR(31) & "／2－(" & PR(J9) & "＋" & PR(J9 + 2) & ")／" & PR(31) & "＝" & PR(J12 + 1) & " kN/m　", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 24)
                    Y5 = Y5 + 48
                    .DrawString("Ｑ2,1  ＝ Ph×λ／2＋(M1,2＋M2,1)／λ", FONTAP, Brushes.Black, TABSET(5), Y5)
                    .DrawString("＝ " & PR(J8) & "×" & PR(31) & "／2＋(" & PR(J9) & "＋" & PR(J9 + 2) & ")／" & PR(31) & "＝" & PR(J12 + 2) & " kN/m　", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 24)
                    Y5 = Y5 + 48
                    .DrawString("Ｑ2,3  ＝ Ph×λ／2－(M2,3＋ M3,2)／λ", FONTAP, Brushes.Black, TABSET(5), Y5)
                    .DrawString("＝ " & PR(J8) & "×" & PR(31) & "／2－( " & PR(J9 + 3) & "＋" & PR(J9 + 4) & ")／" & PR(31) & "＝" & PR(J12 + 3) & " kN/m　", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 24)
                    Y5 = Y5 + 48
                    .DrawString("Ｑ3,2  ＝ Ph×λ／2＋ (M2,3＋M3,2)／λ", FONTAP, Brushes.Black, TABSET(5), Y5)
                    .DrawString("＝ " & PR(J8) & "×" & PR(31) & "／2＋(" & PR(J9 + 3) & "＋" & PR(J9 + 4) & ")／" & PR(31) & "＝" & PR(J12 + 4) & " kN/m　", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 24)
                    Y5 = Y5 + 48
                Case 6
                    .DrawString("Ｑ1,2  ＝ Ph×λ／2－(M1,2＋M2,1)／λ", FONTAP, Brushes.Black, TABSET(5), Y5)
                    .DrawString("＝ " & PR(J8) & "×" & PR(31) & "／2－(" & PR(J9) & "＋" & PR(J9 + 2) & ")／" & PR(31) & "＝" & PR(J12 + 1) & " kN/m　", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 24)
                    Y5 = Y5 + 48
                    .DrawString("Ｑ2,1  ＝ Ph×λ／2＋(M1,2＋M2,1)／λ", FONTAP, Brushes.Black, TABSET(5), Y5)
                    .DrawString("＝ " & PR(J8) & "×" & PR(31) & "／2＋(" & PR(J9) & "＋" & PR(J9 + 2) & ")／" & PR(31) & "＝" & PR(J12 + 2) & " kN/m　", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 24)
                    Y5 = Y5 + 48
                    .DrawString("Ｑ2,3  ＝ Ph×λ／2－(M2,3＋ M3,2)／λ", FONTAP, Brushes.Black, TABSET(5), Y5)
                    .DrawString("＝ " & PR(J8) & "×" & PR(31) & "／2－(" & PR(J9 + 3) & "＋" & PR(J9 + 4) & ")／" & PR(31) & "＝" & PR(J12 + 3) & " kN/m　", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 24)
                    Y5 = Y5 + 48
                    .DrawString("Ｑ3,2  ＝ Ph×λ／2＋(M2,3＋ M3,2)／λ", FONTAP, Brushes.Black, TABSET(5), Y5)
                    .DrawString("＝ " & PR(J8) & "×" & PR(31) & "／2＋(" & PR(J9 + 3) & "＋" & PR(J9 + 4) & ")／" & PR(31) & "＝" & PR(J12 + 4) & " kN/m　", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 24)
                    Y5 = Y5 + 48
                    .DrawString("Ｑ3,4  ＝ Ph×λ／2", FONTAP, Brushes.Black, TABSET(5), Y5)
                    .DrawString("＝ " & PR(J8) & "×" & PR(31) & "／2＝" & PR(J12 + 5) & " kN/m　", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 24)
                    Y5 = Y5 + 48
                ' Seven is the largest case. The third moment pair, PR(J9+5) and PR(J9+6), feeds
                ' Q3,4 and Q4,3, which are stored in PR(J12+5) and PR(J12+6).
                Case 7
                    .DrawString("Ｑ1,2  ＝ Ph×λ／2－(M1,2＋M2,1)／λ", FONTAP, Brushes.Black, TABSET(5), Y5)
                    .DrawString("＝ " & PR(J8) & "×" & PR(31) & "／2－(" & PR(J9) & "＋" & PR(J9 + 2) & ")／" & PR(31) & "＝" & PR(J12 + 1) & " kN/m　", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 24)
                    Y5 = Y5 + 48
                    .DrawString("Ｑ2,1  ＝ Ph×λ／2＋(M1,2＋M2,1)／λ", FONTAP, Brushes.Black, TABSET(5), Y5)
                    .DrawString("＝ " & PR(J8) & "×" & PR(31) & "／2＋(" & PR(J9) & "＋" & PR(J9 + 2) & ")／" & PR(31) & "＝" & PR(J12 + 2) & " kN/m　", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 24)
                    Y5 = Y5 + 48
                    .DrawString("Ｑ2,3  ＝ Ph×λ／2－(M2,3＋M3,2)／λ", FONTAP, Brushes.Black, TABSET(5), Y5)
                    .DrawString("＝ " & PR(J8) & "×" & PR(31) & "／2－(" & PR(J9 + 3) & "＋" & PR(J9 + 4) & ")／" & PR(31) & "＝" & PR(J12 + 3) & " kN/m　", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 24)
                    Y5 = Y5 + 48
                    .DrawString("Ｑ3,2  ＝ Ph×λ／2＋(M2,3＋M3,2)／λ", FONTAP, Brushes.Black, TABSET(5), Y5)
                    .DrawString("＝ " & PR(J8) & "×" & PR(31) & "／2＋(" & PR(J9 + 3) & "＋" & PR(J9 + 4) & ")／" & PR(31) & "＝" & PR(J12 + 4) & " kN/m　", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 24)
                    Y5 = Y5 + 48
                    .DrawString("Ｑ3,4  ＝ Ph×λ／2－(M3,4＋M4,3)／λ", FONTAP, Brushes.Black, TABSET(5), Y5)
                    .DrawString("＝ " & PR(J8) & "×" & PR(31) & "／2－(" & PR(J9 + 5) & "＋" & PR(J9 + 6) & ")／" & PR(31) & "＝" & PR(J12 + 5) & " kN/m　", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 24)
                    Y5 = Y5 + 48
                    .DrawString("Ｑ4,3  ＝ Ph×λ／2＋(M3,4＋M4,3 )／λ", FONTAP, Brushes.Black, TABSET(5), Y5)
                    .DrawString("＝ " & PR(J8) & "×" & PR(31) & "／2＋(" & PR(J9 + 5) & "＋" & PR(J9 + 6) & ")／" & PR(31) & "＝" & PR(J12 + 6) & " kN/m　", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 24)
                    Y5 = Y5 + 48

            End Select

            ' The legend rows are 20 apart. Each symbol is drawn at x+55 with stringFormat02, and
            ' its description starts at x+58.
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

            ' Skips the five legend rows plus a gap. Trace for I5 = 3: Y5 goes 100 → 124 → 172
            ' after Q1,0 → 268 after two formulas → 372 here.
            Y5 = Y5 + 104
            .DrawString("(3)　軸力の算定", FONTAP, Brushes.Black, TABSET(3), Y5)
            ' LINE57 is the indent that lines up the value row under "Ｎ ＝". The value read is
            ' PR(J13 - 1), the same slot as J17.
            LINE57 = (.MeasureString("Ｎ ", FONTAP).Width)
            .DrawString("Ｎ ＝ ｒ×Ph", FONTAP, Brushes.Black, TABSET(5), Y5 + 24)
            .DrawString("＝ " & DAT1 & "×" & PR(J8) & "＝" & PR(J13 - 1) & " kN/m　", FONTAP, Brushes.Black, TABSET(5) + LINE57, Y5 + 48)

            Y5 = Y5 + 72
            .DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)
            .DrawString("Ph", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringFormat02)
            .DrawString("：等分布土圧（kN/m^2）", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)

            .DrawString("ｒ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringFormat02)
            .DrawString("：円弧部半径（m）", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)

            .DrawString("λ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 40, stringFormat02)
            .DrawString("：縦梁間隔長（m）", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 40)

            ' The figure area starts 40 below the cursor. Its caption is always centred at x 380,
            ' 180 below PLANY, whatever value PLANX takes.
            Y5 = Y5 + 64
            PLANX = 300
            PLANY = Y5 + 40
            .DrawString("図－6.3　模　式　図", FONTAP, Brushes.Black, 380, PLANY + 180, stringFormat01)

            ' More spans move the figure's x origin further left: 2–3 gives 280, 4–5 gives 250, 6
            ' gives 230, and any other value gives 210.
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

            ' VIEWSCALE and GRAPPATH are form-level state, like PLANX and PLANY. All four must be
            ' assigned before VIEW1 is called.
            GRAPPATH = GRAP(4, I5)

            ' The figure is drawn last, onto the same Graphics object.
            Call VIEW1(e.Graphics)

        End With

    End Sub

End Class
