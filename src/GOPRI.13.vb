' Lays out one printed page of shaft design conditions: project title, shape, dimensions,
' elevations, soil, loads, allowable values, coefficients and water pressure, then a schematic
' figure. The PrintPage handler copies the page margins into form-level fields and draws the
' frame, date, page number and footer through helper calls. It then writes labelled rows whose
' wording and count depend on entries of D and whose values are strings from PR. A running
' vertical cursor, Y5, advances by fixed steps, so each section lands below whichever rows were
' printed before it. Finally it picks GRAPPATH from GRAP by shape and sub-option, sets PLANX,
' PLANY and VIEWSCALE, and calls VIEW1; HasMorePages is never set, so the job ends after this
' page.
Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form


    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Dim ze As Graphics

        PNO = 1

        ' These three shared formats set how text sits against its x coordinate: 01 is used for
        ' the figure caption, 02 for numeric values and 03 for the unit text that follows each
        ' value.
        stringFormat01.Alignment = StringAlignment.Center 'センタリング

        stringFormat02.Alignment = StringAlignment.Far '右寄せ

        stringFormat03.Alignment = StringAlignment.Near '左寄せ

        ' The dialog fonts are copied again on every page, so the current dialog choices apply.
        ' FONTAP is the only font this handler draws with.
        FONTST = FontDialog1.Font
        FONTA = FontDialogA.Font
        FONTB = FontDialogB.Font
        FONTC = FontDialogC.Font
        FONTAP = New Font("MS UI Gothic", 11, FontStyle.Regular)

        FONTSP = New Font("MS UI Gothic", 14, FontStyle.Regular)

        FONTMP = New Font("MS UI Gothic", 9, FontStyle.Regular)

        BPNON = 1

        ' The print frame is the margin box grown by 20 units on each side. For example, with Left
        ' 100, Top 100 and Width 627, XXTOP is 80 and XXWIDTH is 667 (units are hundredths of an
        ' inch).
        XXTOP = e.MarginBounds.Left - 20
        YYTOP = e.MarginBounds.Top - 20
        XXWIDTH = e.MarginBounds.Width + 40
        YYHEIGHT = e.MarginBounds.Height + 40

        ' These values are read from the event for each page before any helper below is called.
        PAPERSIZEWIDTH = e.PageSettings.PaperSize.Width
        PAPERSIZEHEIGHT = e.PageSettings.PaperSize.Height

        'XXBOTTON、YYBOTTOMは右下余白座標
        XXBOTTOM = e.PageSettings.PaperSize.Width - e.MarginBounds.Left - e.MarginBounds.Width
        ' Paper height minus the top margin and the margin height gives the bottom margin. For
        ' example, 1169 − 100 − 969 = 100.
        YYBOTTOM = e.PageSettings.PaperSize.Height - e.MarginBounds.Top - e.MarginBounds.Height

        ze = e.Graphics

        ' The helpers get the same Graphics that ze refers to, so they draw on this page.
        PrintArea(e.Graphics) '印刷範囲(矩形)

        DateTime(e.Graphics) '日付の印刷

        PageNomber(e.Graphics) 'ページ番号の印刷

        PageFootor(e.Graphics) 'フッターの印刷

        ' Str puts a leading space before a non-negative number, so 1 prints as " 1" near the
        ' bottom-left of the page.
        ze.DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)

        'ピッチ設定

        TABSET(0) = 100
        ' These are indent columns: 100 for the title, 116 for the § heading, 132 for numbered
        ' items and 156 for row labels.
        TABSET(1) = 116
        TABSET(2) = 132
        TABSET(3) = 156
        TABSET(4) = 172


        ze.DrawString(" **　工事名：" & TITLE & " **", FONTAP, Brushes.Black, TABSET(0), 100)

        ze.DrawString("§1.　設計条件", FONTAP, Brushes.Black, TABSET(1), 132)

        ' D(0) of 1, 2 or 3 picks the circular, rectangular or oval label; any other value prints
        ' the fourth label. Later blocks test 1 to 4 explicitly, so a value outside that range
        ' gets no figure.
        If D(0) = 1 Then

            ze.DrawString("1.　形状：円形", FONTAP, Brushes.Black, TABSET(2), 156)

        ElseIf D(0) = 2 Then

            ze.DrawString("1.　形状：矩形", FONTAP, Brushes.Black, TABSET(2), 156)

        ElseIf D(0) = 3 Then

            ze.DrawString("1.　形状：小判形", FONTAP, Brushes.Black, TABSET(2), 156)

        Else
            ze.DrawString("1.　形状：小判形(腹起し形式)", FONTAP, Brushes.Black, TABSET(2), 156)

        End If

        ' LINE1 is the width of one of the longer row labels. Adding it to TABSET(3) gives J1, the
        ' column where each ":symbol =" text starts.
        LINE1 = ze.MeasureString("縦梁・切梁・腹起し(SS400)許容引張応力度(長期)", FONTAP).Width
        ' LINE2 is the width of the colon text plus the Es value, with 4 units of slack.
        LINE2 = ze.MeasureString(" :Ｅs ＝　　" & PR(23) & " ", FONTAP).Width + 4
        ' J2 is the join point for value and unit: a value drawn right-aligned ends at J2, and its
        ' unit starts at J2. For example, with TABSET(3)=156, LINE1=300 and LINE2=90, J1 is 456
        ' and J2 is 516.
        J = TABSET(3) + LINE1 + LINE2
        J1 = TABSET(3) + LINE1
        J2 = J - 30

        ' Y5 is the vertical cursor. Rows are 20 units apart, and a section usually ends with a
        ' 24-unit step past its last row.
        Y5 = 180

        ze.DrawString("2.　形状寸法", FONTAP, Brushes.Black, TABSET(2), Y5)
        ' A circle has one dimension row, so Y5 moves 40 (heading plus one row). Other shapes have
        ' two rows and move 60. For example, Y5 goes from 180 to 220 for a circle and to 240
        ' otherwise.
        If D(0) = 1 Then

            ze.DrawString("径", FONTAP, Brushes.Black, TABSET(3), Y5 + 20)
            ze.DrawString("：φ  ＝ ", FONTAP, Brushes.Black, J1, Y5 + 20)
            ze.DrawString(PR(6), FONTAP, Brushes.Black, J2, Y5 + 20, stringFormat02)
            ze.DrawString(" m", FONTAP, Brushes.Black, J2, Y5 + 20, stringFormat03)
            Y5 = Y5 + 40

        Else

            ze.DrawString("短辺長", FONTAP, Brushes.Black, TABSET(3), Y5 + 20)
            ze.DrawString("：ａ  ＝ ", FONTAP, Brushes.Black, J1, Y5 + 20)
            ze.DrawString(PR(6), FONTAP, Brushes.Black, J2, Y5 + 20, stringFormat02)
            ze.DrawString(" m", FONTAP, Brushes.Black, J2, Y5 + 20, stringFormat03)

            ze.DrawString("長辺長", FONTAP, Brushes.Black, TABSET(3), Y5 + 40)
            ze.DrawString("：ｂ  ＝ ", FONTAP, Brushes.Black, J1, Y5 + 40)
            ze.DrawString(PR(14), FONTAP, Brushes.Black, J2, Y5 + 40, stringFormat02)
            ze.DrawString(" m", FONTAP, Brushes.Black, J2, Y5 + 40, stringFormat03)
            Y5 = Y5 + 60

        End If

        ' Shapes 3 and 4 add four member rows: two at Y5 and Y5+20, then the third at the new Y5
        ' and the fourth 20 below it. The final +40 leaves the next row 20 below the last one.
        If D(0) = 3 Or D(0) = 4 Then

            ze.DrawString("縦梁本数", FONTAP, Brushes.Black, TABSET(3), Y5)
            ze.DrawString("：ｎ  ＝ ", FONTAP, Brushes.Black, J1, Y5)
            ze.DrawString(PR(15), FONTAP, Brushes.Black, J2, Y5, stringFormat02)
            ze.DrawString(" 本", FONTAP, Brushes.Black, J2, Y5 + 0, stringFormat03)
            Y5 = Y5 + 20

            ze.DrawString("縦梁間隔", FONTAP, Brushes.Black, TABSET(3), Y5)
            ze.DrawString("：λ  ＝ ", FONTAP, Brushes.Black, J1, Y5)
            ze.DrawString(PR(31), FONTAP, Brushes.Black, J2, Y5, stringFormat02)
            ze.DrawString(" m", FONTAP, Brushes.Black, J2, Y5 + 0, stringFormat03)
            Y5 = Y5 + 20

            ze.DrawString("切梁本数", FONTAP, Brushes.Black, TABSET(3), Y5)
            ze.DrawString("：ｎ  ＝ ", FONTAP, Brushes.Black, J1, Y5)
            ze.DrawString(PR(32), FONTAP, Brushes.Black, J2, Y5, stringFormat02)
            ze.DrawString(" 本", FONTAP, Brushes.Black, J2, Y5 + 0, stringFormat03)

            ze.DrawString("切梁間隔", FONTAP, Brushes.Black, TABSET(3), Y5 + 20)
            ze.DrawString("：λ  ＝ ", FONTAP, Brushes.Black, J1, Y5 + 20)
            ze.DrawString(PR(16), FONTAP, Brushes.Black, J2, Y5 + 20, stringFormat02)
            ze.DrawString(" m", FONTAP, Brushes.Black, J2, Y5 + 20, stringFormat03)
            Y5 = Y5 + 40

        End If

        ' This row has no Y5 offset because the branches above already moved Y5 to the next free
        ' row.
        ze.DrawString("立坑長", FONTAP, Brushes.Black, TABSET(3), Y5)
        ze.DrawString("：Ｌ  ＝ ", FONTAP, Brushes.Black, J1, Y5)
        ze.DrawString(PR(7), FONTAP, Brushes.Black, J2, Y5, stringFormat02)
        ze.DrawString(" m", FONTAP, Brushes.Black, J2, Y5 + 0, stringFormat03)

        Y5 = Y5 + 24

        ze.DrawString("3.　標　　高", FONTAP, Brushes.Black, TABSET(2), Y5)
        ze.DrawString("地盤標高", FONTAP, Brushes.Black, TABSET(3), Y5 + 20)
        ze.DrawString("：GH ＝ ", FONTAP, Brushes.Black, J1, Y5 + 20)
        ze.DrawString(PR(10), FONTAP, Brushes.Black, J2, Y5 + 20, stringFormat02)
        ze.DrawString(" m", FONTAP, Brushes.Black, J2, Y5 + 20, stringFormat03)
        ze.DrawString("立坑天端計画高", FONTAP, Brushes.Black, TABSET(3), Y5 + 40)
        ze.DrawString("：PH ＝ ", FONTAP, Brushes.Black, J1, Y5 + 40)
        ze.DrawString(PR(11), FONTAP, Brushes.Black, J2, Y5 + 40, stringFormat02)
        ze.DrawString(" m", FONTAP, Brushes.Black, J2, Y5 + 40, stringFormat03)

        ' The two elevation rows sit at +20 and +40, so +64 leaves a 4-unit gap beyond the row
        ' pitch before section 4.
        Y5 = Y5 + 64

        ze.DrawString("4.　土質条件", FONTAP, Brushes.Black, TABSET(2), Y5)

        ' The soil text begins after the width of "土圧強度", so both colon lines line up past the
        ' wider label.
        LINE3 = ze.MeasureString("土圧強度", FONTAP).Width
        ze.DrawString("土　　  圧", FONTAP, Brushes.Black, TABSET(3), Y5 + 20)
        ' D(1)=1 selects at-rest earth pressure and 2 selects Rankine; any other value prints
        ' Terzaghi.
        If D(1) = 1 Then
            ze.DrawString("：静止土圧を用いる。", FONTAP, Brushes.Black, TABSET(3) + LINE3, Y5 + 20)

        ElseIf D(1) = 2 Then

            ze.DrawString("：ランキン土圧を用いる。", FONTAP, Brushes.Black, TABSET(3) + LINE3, Y5 + 20)
        Else

            ze.DrawString("：テルツァギ土圧を用いる。", FONTAP, Brushes.Black, TABSET(3) + LINE3, Y5 + 20)

        End If

        ze.DrawString("土圧強度", FONTAP, Brushes.Black, TABSET(3), Y5 + 40)

        ' Only D(2)=1 prints "constant below 15 m"; every other value prints "keeps increasing".
        If D(2) = 1 Then

            ze.DrawString("：15.00ｍ以深で一定とする。", FONTAP, Brushes.Black, TABSET(3) + LINE3, Y5 + 40)
        Else

            ze.DrawString("：15.00ｍ以降も増加するとする。", FONTAP, Brushes.Black, TABSET(3) + LINE3, Y5 + 40)
        End If

        Y5 = Y5 + 64

        ze.DrawString("5.　荷　　重", FONTAP, Brushes.Black, TABSET(2), Y5)
        ze.DrawString("上載荷重", FONTAP, Brushes.Black, TABSET(3), Y5 + 20)
        ze.DrawString("：ｑ  ＝ ", FONTAP, Brushes.Black, J1, Y5 + 20)
        ze.DrawString(PR(8), FONTAP, Brushes.Black, J2, Y5 + 20, stringFormat02)
        ze.DrawString(" kN/m^2", FONTAP, Brushes.Black, J2, Y5 + 20, stringFormat03)

        ze.DrawString("その他の荷重", FONTAP, Brushes.Black, TABSET(3), Y5 + 40)
        ze.DrawString("：ｗ  ＝ ", FONTAP, Brushes.Black, J1, Y5 + 40)
        ze.DrawString(PR(9), FONTAP, Brushes.Black, J2, Y5 + 40, stringFormat02)
        ze.DrawString(" kN/m^2", FONTAP, Brushes.Black, J2, Y5 + 40, stringFormat03)

        Y5 = Y5 + 64

        '縦梁　切梁　許容引張応力度の印字位置

        ze.DrawString("6.　許 容 値", FONTAP, Brushes.Black, TABSET(2), Y5)
        ' D(21)=0 prints the SS330 grade for the liner plate and any other value prints SPHC. The
        ' allowable stress beside it is always PR(25).
        If D(21) = 0 Then
            ze.DrawString("ライナープレート(SS330)許容引張応力度(長期)", FONTAP, Brushes.Black, TABSET(3), Y5 + 20)
        Else
            ze.DrawString("ライナープレート(SPHC)許容引張応力度(長期)", FONTAP, Brushes.Black, TABSET(3), Y5 + 20)

        End If

        ze.DrawString("：σLa ＝ ", FONTAP, Brushes.Black, J1, Y5 + 20)
        ze.DrawString(PR(25), FONTAP, Brushes.Black, J2, Y5 + 20, stringFormat02)
        ze.DrawString(" N/mm^2", FONTAP, Brushes.Black, J2, Y5 + 20, stringFormat03)

        ' D(15) does the same for the reinforcing ring: 0 prints SS400, otherwise SM490.
        If D(15) = 0 Then
            ze.DrawString("補強リング(H形鋼：SS400)許容引張応力度(長期)", FONTAP, Brushes.Black, TABSET(3), Y5 + 40)
        Else
            ze.DrawString("補強リング(H形鋼：SM490)許容引張応力度(長期)", FONTAP, Brushes.Black, TABSET(3), Y5 + 40)
        End If

        ze.DrawString("：σHa ＝ ", FONTAP, Brushes.Black, J1, Y5 + 40)
        ze.DrawString(PR(26), FONTAP, Brushes.Black, J2, Y5 + 40, stringFormat02)
        ze.DrawString(" N/mm^2", FONTAP, Brushes.Black, J2, Y5 + 40, stringFormat03)

        ' For the rectangular shape, seven rows follow the header h at a 20-unit pitch: deflection
        ' at h+60, joint plate at h+80, bolt at h+100, area at h+120 and shear at h+140. Y5 ends
        ' at h+160, where the stress-increase row goes.
        If D(0) = 2 Then

            Y5 = Y5 + 20

            ze.DrawString("補強リングの許容たわみ(部材長に対する率)", FONTAP, Brushes.Black, TABSET(3), Y5 + 40)
            ze.DrawString("：δa　 ＝ ", FONTAP, Brushes.Black, J1, Y5 + 40)
            ze.DrawString(PR(49), FONTAP, Brushes.Black, J2, Y5 + 40, stringFormat02)
            ze.DrawString(" ％", FONTAP, Brushes.Black, J2, Y5 + 40, stringFormat03)

            Y5 = Y5 + 60

            If D(30) = 0 Then
                ze.DrawString("継手板(SS400)許容引張応力度(長期)", FONTAP, Brushes.Black, TABSET(3), Y5)
            Else
                ze.DrawString("継手板(SM490)許容引張応力度(長期)", FONTAP, Brushes.Black, TABSET(3), Y5)
            End If
            ze.DrawString("：σsa  ＝ ", FONTAP, Brushes.Black, J1, Y5)
            ze.DrawString(PR(34), FONTAP, Brushes.Black, J2, Y5, stringFormat02)
            ze.DrawString(" N/mm^2", FONTAP, Brushes.Black, J2, Y5 + 0, stringFormat03)

            ' D(34) values 0 to 4 map to bolt sizes M16 to M24. Any other value prints no bolt
            ' row, but the area and shear rows still print at their fixed offsets.
            I5 = D(34)

            Select Case I5
                Case 0
                    ze.DrawString("継手ボルト", FONTAP, Brushes.Black, TABSET(3), Y5 + 20)
                    ze.DrawString("：M16 ", FONTAP, Brushes.Black, J1, Y5 + 20)

                Case 1
                    ze.DrawString("継手ボルト：M18", FONTAP, Brushes.Black, TABSET(3), Y5 + 20)
                    ze.DrawString("：M18 ", FONTAP, Brushes.Black, J1, Y5 + 20)
                Case 2
                    ze.DrawString("継手ボルト：M20", FONTAP, Brushes.Black, TABSET(3), Y5 + 20)
                    ze.DrawString("：M20 ", FONTAP, Brushes.Black, J1, Y5 + 20)
                Case 3
                    ze.DrawString("継手ボルト：M22", FONTAP, Brushes.Black, TABSET(3), Y5 + 20)
                    ze.DrawString("：M22 ", FONTAP, Brushes.Black, J1, Y5 + 20)
                Case 4
                    ze.DrawString("継手ボルト：M24", FONTAP, Brushes.Black, TABSET(3), Y5 + 20)
                    ze.DrawString("：M24 ", FONTAP, Brushes.Black, J1, Y5 + 20)

            End Select
            ze.DrawString("ボルトの有効断面積", FONTAP, Brushes.Black, TABSET(3), Y5 + 40)
            ze.DrawString("：Ａb   ＝ ", FONTAP, Brushes.Black, J1, Y5 + 40)
            ze.DrawString(PR(38), FONTAP, Brushes.Black, J2, Y5 + 40, stringFormat02)
            ze.DrawString("   mm^2", FONTAP, Brushes.Black, J2, Y5 + 40, stringFormat03)
            ze.DrawString("ボルトの許容せん断応力度(長期)", FONTAP, Brushes.Black, TABSET(3), Y5 + 60)
            ze.DrawString("：σta ＝ ", FONTAP, Brushes.Black, J1, Y5 + 60)
            ze.DrawString(PR(39), FONTAP, Brushes.Black, J2, Y5 + 60, stringFormat02)
            ze.DrawString(" N/mm^2", FONTAP, Brushes.Black, J2, Y5 + 60, stringFormat03)
            Y5 = Y5 + 80
        End If

        ' For shapes 3 and 4 the member-stress row sits at h+60 and Y5 ends at h+80. A circle
        ' skips this block and jumps straight to h+60.
        If D(0) = 3 Or D(0) = 4 Then

            Y5 = Y5 + 60

            If D(32) = 0 Then
                ze.DrawString("縦梁・切梁・腹起し(SS400)許容引張応力度(長期)", FONTAP, Brushes.Black, TABSET(3), Y5)
            Else
                ze.DrawString("縦梁・切梁・腹起し(SM490)許容引張応力度(長期)", FONTAP, Brushes.Black, TABSET(3), Y5)
            End If
            ze.DrawString("：σsa ＝ ", FONTAP, Brushes.Black, J1, Y5)
            ze.DrawString(PR(36), FONTAP, Brushes.Black, J2, Y5, stringFormat02)
            ze.DrawString(" N/mm^2", FONTAP, Brushes.Black, J2, Y5 + 0, stringFormat03)
            Y5 = Y5 + 20

        End If

        If D(0) = 1 Then
            Y5 = Y5 + 60

        End If

        ze.DrawString("許容応力度の割増し", FONTAP, Brushes.Black, TABSET(3), Y5)
        ' Here the factor is joined to its label and drawn from J1, so it is not right-aligned at
        ' J2.
        ze.DrawString("：割増し係数 ＝  " & PR(17), FONTAP, Brushes.Black, J1, Y5)

        ' Both branches add the same 24 units, giving the 4-unit gap before section 7.
        If D(0) = 1 Then

            Y5 = Y5 + 24

        Else

            Y5 = Y5 + 24

        End If

        ze.DrawString("7.　係　　数", FONTAP, Brushes.Black, TABSET(2), Y5)
        ze.DrawString("鋼材の弾性係数", FONTAP, Brushes.Black, TABSET(3), Y5 + 20)
        ze.DrawString("：Ｅs ＝ ", FONTAP, Brushes.Black, J1, Y5 + 20)
        ' The Es value and its unit join 20 units right of J2, unlike the other rows.
        ze.DrawString(PR(23), FONTAP, Brushes.Black, J2 + 20, Y5 + 20, stringFormat02)
        ze.DrawString(" N/mm^2", FONTAP, Brushes.Black, J2 + 20, Y5 + 20, stringFormat03)

        Y5 = Y5 + 44

        ze.DrawString("8.　水　　圧", FONTAP, Brushes.Black, TABSET(2), Y5)
        ze.DrawString("水圧は考慮しない。", FONTAP, Brushes.Black, TABSET(3), Y5 + 20)

        ' These are defaults. Every shape branch below replaces PLANX and PLANY, so they stay only
        ' when D(0) is outside 1 to 4. PLANX1 through PLANY2 are set from J4 as shown.
        PLANX = 265
        PLANY = Y5 + 56
        PLANX1 = 120
        PLANY1 = J4 + 105
        PLANX2 = 400
        PLANY2 = J4 + 60

        ' Each shape centres the caption at x=420, 300 units below Y5, then places the figure at
        ' (220, Y5+64) at scale 1 before VIEW1 draws GRAPPATH. For a circle, Y5 reaches 564 here,
        ' so the caption is at 864 and PLANY is 628.
        If D(0) = 1 Then

            ze.DrawString("図－1.1　模　式　図", FONTAP, Brushes.Black, 240 + 180, Y5 + 300, stringFormat01)
            PLANX = 220
            PLANY = Y5 + 64

            VIEWSCALE = 1

            GRAPPATH = GRAP(0, 0)

            VIEW1(e.Graphics)

        ElseIf D(0) = 2 Then

            ze.DrawString("図－1.1　模　式　図", FONTAP, Brushes.Black, 240 + 180, Y5 + 300, stringFormat01)
            PLANX = 220
            PLANY = Y5 + 64

            VIEWSCALE = 1

            GRAPPATH = GRAP(1, 0)

            VIEW1(e.Graphics)

        ElseIf D(0) = 3 Then

            ze.DrawString("図－1.1　模　式　図", FONTAP, Brushes.Black, 240 + 180, Y5 + 300, stringFormat01)
            PLANX = 220
            PLANY = Y5 + 64

            VIEWSCALE = 1

            ' For the oval shape, D(12) from 2 to 7 selects the column of the same number in GRAP
            ' row 2. Other values leave GRAPPATH as it was.
            Select Case D(12)

                Case 2
                    GRAPPATH = GRAP(2, 2)
                Case 3
                    GRAPPATH = GRAP(2, 3)

                Case 4
                    GRAPPATH = GRAP(2, 4)

                Case 5
                    GRAPPATH = GRAP(2, 5)

                Case 6
                    GRAPPATH = GRAP(2, 6)

                Case 7

                    GRAPPATH = GRAP(2, 7)
            End Select

            VIEW1(e.Graphics)

        ElseIf D(0) = 4 Then

            ze.DrawString("図－1.1　模　式　図", FONTAP, Brushes.Black, 240 + 180, Y5 + 300, stringFormat01)
            PLANX = 220
            PLANY = Y5 + 64

            VIEWSCALE = 1

            ' For the fourth shape, D(12) of 4 to 6 picks an even column when D(29)=2 and the next
            ' odd column otherwise. For example, D(12)=5 with D(29)=3 gives GRAP(3,5). For
            ' D(12)=7, D(29) from 2 to 5 gives columns 8 to 11.
            Select Case D(12)

                Case 2
                    GRAPPATH = GRAP(3, 0)
                Case 3
                    GRAPPATH = GRAP(3, 1)

                Case 4
                    If D(29) = 2 Then
                        GRAPPATH = GRAP(3, 2)

                    Else
                        GRAPPATH = GRAP(3, 3)
                    End If

                Case 5
                    If D(29) = 2 Then
                        GRAPPATH = GRAP(3, 4)

                    Else
                        GRAPPATH = GRAP(3, 5)
                    End If

                Case 6
                    If D(29) = 2 Then
                        GRAPPATH = GRAP(3, 6)

                    Else
                        GRAPPATH = GRAP(3, 7)
                    End If

                Case 7
                    If D(29) = 2 Then
                        GRAPPATH = GRAP(3, 8)

                    ElseIf D(29) = 3 Then
                        GRAPPATH = GRAP(3, 9)

                    ElseIf D(29) = 4 Then
                        GRAPPATH = GRAP(3, 10)

                    ElseIf D(29) = 5 Then
                        GRAPPATH = GRAP(3, 11)
                    End If
            End Select

            VIEW1(e.Graphics)

        End If

        ' This only clears the local reference. The Graphics object still belongs to the print
        ' event.
        ze = Nothing
    End Sub

End Class
