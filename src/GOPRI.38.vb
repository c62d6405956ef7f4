' Prints the bending-stress check page for the section numbered SECNO, showing each check as σs =
' M / Z followed by the numeric substitution and an OK/NG verdict. The PrintPage handler
' increments the shared page counter PNO and calls the page-furniture helpers. It then loads
' preformatted strings from the PR table, using offsets derived from the zero-based section index.
' The first section can print a cantilever block before its simple-beam block, and the last
' section prints only a cantilever block, and only when TATE(11) is nonzero. Every other section
' prints one simple-beam block, and all text flows down the page through the running Y5 cursor.
Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads form-wide state (SECNO, PR, SIHO, D, TATE) that must be filled before printing starts.
    ''' It leaves e.HasMorePages at its default of False, so the print job ends after this page.
    ''' </summary>
    Private Sub PrintDocument30_PrintPage(sender As System.Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument30.PrintPage
        ' PNO is incremented before any helper runs, so it already counts this page.
        PNO = PNO + 1

        Call PrintArea(e.Graphics)      '　'⾯枠作成
        Call DateTime(e.Graphics)       '年⽉⽇時間出⼒ 
        Call PageNomber(e.Graphics)     'ページ番号出⼒ 
        Call PageFootor(e.Graphics)     'フッター出⼒


        With e.Graphics

            ' Column stops are 16 units apart, starting at 100. TABSET(5) gets an extra 8 (100 +
            ' 80 + 8 = 188), which indents the formulas past the numbered headings at TABSET(3) =
            ' 148.
            TABSET(0) = 100 : TABSET(1) = 100 + 16 * 1 : TABSET(2) = 100 + 16 * 2 : TABSET(3) = 100 + 16 * 3
            TABSET(4) = 100 + 16 * 4 : TABSET(5) = 100 + 16 * 5 + 8

            I = SECNO - 1
            J8 = 2030 + I * 71

            ' BPNON is drawn at a fixed spot near the left edge, independent of the Y5 cursor.
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)


            'Ｙ座標出⼒リセット
            Y5 = 100
            ' Each section owns a block of PR entries with a stride of 71, plus one entry at 1900
            ' + I. For I = 2 this gives J19 = 2109 and J21 = 1902.
            J14 = 1790 + I * 10 : J15 = 1974 + I * 71 : J16 = 1787 + I * 10 : J19 = 1967 + I * 71
            J21 = 1900 + I


            ' The first section, the last section (I = D(40) - 1) and the interior sections each
            ' load their own strings. When D(40) = 1, the only section takes the first branch,
            ' because that test runs first.
            If I = 0 Then

                If TATE(10) = 0 Then

                    ' Judging by how they are printed below, DAT15 is the moment, DAT16 the
                    ' computed stress and DAT17 the allowable stress.
                    J17 = 14 : DAT12 = PR(J19) : DAT13 = PR(J19 + 71) : DAT14 = PR(J19 + 3) : DAT15 = PR(J19 + 4) : DAT16 = PR(J19 + 5) : DAT17 = PR(J19 + 6)
                    DAT18 = PR(J21) : DAT19 = PR(20) : DAT20 = PR(21)
                Else
                    ' A nonzero TATE(10) adds a cantilever block. Its strings come from the fixed
                    ' base J20 = 2678 instead of the per-section stride, and DAT25, DAT26 and
                    ' DAT27 play the roles of moment, stress and allowable.
                    J17 = 14 : J18 = 2684 : J20 = 2678

                    DAT1 = Format(0, "  ##0.000") : DAT22 = PR(J20 - 1) : DAT23 = PR(J19) : DAT24 = PR(J20 + 2) : DAT25 = PR(J20 + 3)
                    DAT26 = PR(J20 + 4) : DAT27 = PR(J20 + 5) : DAT28 = PR(1910) : DAT29 = PR(J20) : DAT30 = PR(J20 + 1)

                    ' The simple-beam strings are loaded exactly as in the TATE(10) = 0 case,
                    ' because this page prints both blocks.
                    J17 = 14 : DAT12 = PR(J19) : DAT13 = PR(J19 + 71) : DAT14 = PR(J19 + 3) : DAT15 = PR(J19 + 4) : DAT16 = PR(J19 + 5) : DAT17 = PR(J19 + 6)
                    DAT18 = PR(J21) : DAT19 = PR(20) : DAT20 = PR(21)
                End If

            ElseIf I = D(40) - 1 Then
                ' The last section loads only cantilever strings, from the fixed base J20 = 2749.
                ' When TATE(11) = 0 nothing is loaded here, and later only the page heading is
                ' drawn.
                If TATE(11) <> 0 Then
                    J17 = 14 : J18 = 2771 : J20 = 2749
                    DAT22 = PR(J19) : DAT23 = PR(J20 - 1) : DAT24 = PR(J20 + 2) : DAT25 = PR(J20 + 3)
                    DAT26 = PR(J20 + 4) : DAT27 = PR(J20 + 5) : DAT28 = PR(1911) : DAT29 = PR(J20) : DAT30 = PR(21)

                End If
            Else
                ' Interior sections use the same offsets as the first section. For example, I = 1
                ' gives J19 = 2038 and J21 = 1901.
                J17 = 14 : J14 = 1790 + I * 10 : J15 = 1974 + I * 71 : J16 = 1787 + I * 10 : J19 = 1967 + I * 71 : J21 = 1900 + I
                DAT12 = PR(J19) : DAT13 = PR(J19 + 71) : DAT14 = PR(J19 + 3) : DAT15 = PR(J19 + 4) : DAT16 = PR(J19 + 5) : DAT17 = PR(J19 + 6)
                DAT18 = PR(J21) : DAT19 = PR(20) : DAT20 = PR(21)

            End If
            .DrawString("(3)　応力度", FONTAP, Brushes.Black, TABSET(3), Y5)

            ' LINE1 puts each continuation "＝" under the first equals sign, LINE2 is the x offset
            ' where fractions start, and LINE3 is the length of the M/Z bar.
            LINE1 = .MeasureString("σs ", FONTAP).Width
            LINE2 = .MeasureString("σs ＝ ", FONTAP).Width 'σs ＝
            LINE3 = .MeasureString(" Z ", FONTAP).Width    '/ Z
            ' D(41) selects one of several denominator labels stored 12 entries apart from 1593.
            ' For example, D(41) = 2 reads PR(1617).
            DAT2 = PR(1593 + D(41) * 12)                   '"　/ Zs”
            LINE5 = .MeasureString(DAT2, FONTAP).Width

            ' This yields "1.0e+06", the factor that converts M in kN・m into N・mm so that dividing
            ' by Z in mm^3 gives N/mm^2.
            DAT6 = Format(1000000, "0.0e+00")

            ' The drawing mirrors the loading branches. Each block has a heading, the symbolic
            ' fraction, the numeric fraction, the result with its verdict, and a symbol legend.
            If I = 0 Then

                If TATE(10) = 0 Then
                    Y5 = Y5 + 24

                    .DrawString("  1)　単純梁（第1断面～第2断面）", FONTAP, Brushes.Black, TABSET(3), Y5)
                    Y5 = Y5 + 24
                Else
                    Y5 = Y5 + 24

                    .DrawString("  1)　片持ち梁（地表面～第1断面）", FONTAP, Brushes.Black, TABSET(3), Y5)
                    Y5 = Y5 + 24

                    ' Row 10 of SIHO is the first section's cantilever result. The verdict is NG
                    ' only when it strictly exceeds D(33) * D(14), so equality prints OK with "<".
                    If SIHO(10, 12) > D(33) * D(14) Then
                        DAT4 = "＝ " + DAT26 + " N/mm^2  >  σsa ＝ " + DAT27 + " N/mm^2  ------ NG "
                    Else
                        DAT4 = "＝ " + DAT26 + " N/mm^2  <  σsa ＝ " + DAT27 + " N/mm^2  ------ OK "
                    End If

                    ' A moment string of "12.5" becomes "12.5×1.0e+06".
                    DAT1 = DAT25 + "×" + DAT6

                    LINE4 = .MeasureString(DAT1, FONTAP).Width               '　"×Zs”
                    LINE6 = .MeasureString("＝ " + DAT26 + " N/mm ", FONTAP).Width
                    LINE7 = .MeasureString("＝ " + DAT26 + " N/mm    <  σsa ＝ " + DAT27 + " N/mm ", FONTAP).Width
                    ' The numeric bar spans whichever is wider, numerator or denominator, so
                    ' neither text overhangs it.
                    If LINE4 > LINE5 Then
                        LINE8 = LINE4
                    Else
                        LINE8 = LINE5
                    End If
                    ' Offsets below Y5 are: M at 0, bar at 18, "σs ＝" at 10 between them, and Z at
                    ' 20. Then come the numeric numerator at 44, its bar at 62, "＝" at 54, the
                    ' denominator at 64 and the result at 88. Text at LINE2 + width / 2 sits over
                    ' the midpoint of its bar.
                    .DrawString(" Ｍ ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE3 / 2, Y5, stringFormat01)
                    .DrawLine(Pens.Black, TABSET(5) + LINE2 - 1, Y5 + 18, TABSET(5) + LINE2 + LINE3 + 2, Y5 + 18)
                    .DrawString("σs ＝ ", FONTAP, Brushes.Black, TABSET(5), Y5 + 10)
                    .DrawString(" Ｚ ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE3 / 2, Y5 + 20, stringFormat01)
                    .DrawString(DAT1, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE8 / 2, Y5 + 44, stringFormat01)
                    .DrawLine(Pens.Black, TABSET(5) + LINE2 - 1, Y5 + 62, TABSET(5) + LINE2 + LINE8 + 2, Y5 + 62)

                    .DrawString("＝ ", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 54)
                    .DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE8 / 2, Y5 + 64, stringFormat01)
                    .DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 88)

                    ' The 118 here plus the legend's 52 leave room before the following
                    ' simple-beam block.
                    Y5 = Y5 + 118
                    .DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)
                    .DrawString("Ｍ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringFormat02)
                    .DrawString("：曲げモーメント　(kN・m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)
                    .DrawString("Ｚ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringFormat02)
                    .DrawString("：断面係数  (mm^3)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)
                    Y5 = Y5 + 52

                    ' When the cantilever block comes first, the simple-beam block is numbered 2).
                    .DrawString("  2)　単純梁（第1断面～第2断面）", FONTAP, Brushes.Black, TABSET(3), Y5)
                    Y5 = Y5 + 24

                End If
                ' This uses the same strict greater-than test, against the section's own SIHO row
                ' I.
                If SIHO(I, 12) > D(33) * D(14) Then
                    DAT4 = "＝ " + DAT16 + " N/mm^2  >  σsa ＝ " + DAT17 + " N/mm^2  ------ NG "
                Else
                    DAT4 = "＝ " + DAT16 + " N/mm^2  <  σsa ＝ " + DAT17 + " N/mm^2  ------ OK "
                End If

                ' The numerator again pairs the moment with the unit factor, here from the
                ' per-section strings.
                DAT1 = DAT15 + "×" + DAT6

                LINE4 = .MeasureString(DAT1, FONTAP).Width               '　"×Zs”
                LINE6 = .MeasureString("＝ " + DAT16 + " N/mm ", FONTAP).Width
                LINE7 = .MeasureString("＝ " + DAT16 + " N/mm    <  σsa ＝ " + DAT17 + " N/mm ", FONTAP).Width
                If LINE4 > LINE5 Then
                    LINE8 = LINE4
                Else
                    LINE8 = LINE5
                End If
                .DrawString(" Ｍ ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE3 / 2, Y5, stringFormat01)
                .DrawLine(Pens.Black, TABSET(5) + LINE2 - 1, Y5 + 18, TABSET(5) + LINE2 + LINE3 + 2, Y5 + 18)
                .DrawString("σs ＝ ", FONTAP, Brushes.Black, TABSET(5), Y5 + 10)
                .DrawString(" Ｚ ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE3 / 2, Y5 + 20, stringFormat01)
                .DrawString(DAT1, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE8 / 2, Y5 + 44, stringFormat01)
                .DrawLine(Pens.Black, TABSET(5) + LINE2 - 1, Y5 + 62, TABSET(5) + LINE2 + LINE8 + 2, Y5 + 62)

                .DrawString("＝ ", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 54)
                .DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE8 / 2, Y5 + 64, stringFormat01)
                .DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 88)
                ' This step is 112 rather than the cantilever's 118, so the legend sits a little
                ' closer to the result line.
                Y5 = Y5 + 112
                .DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)
                .DrawString("Ｍ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringFormat02)
                .DrawString("：曲げモーメント　(kN・m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)
                .DrawString("Ｚ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringFormat02)
                .DrawString("：断面係数  (mm^3)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)
                Y5 = Y5 + 24


            ElseIf I = D(40) - 1 Then
                ' The body runs only when the far end has a cantilever. It uses SIHO row 11 and
                ' the strings loaded from base 2749.
                If TATE(11) <> 0 Then

                Y5 = Y5 + 24
                .DrawString("  1)　片持ち梁（地表面～第1断面）", FONTAP, Brushes.Black, TABSET(3), Y5)
                Y5 = Y5 + 24
                ' The result comes from row 11 of SIHO and uses the same NG threshold D(33) *
                ' D(14).
                If SIHO(11, 12) > D(33) * D(14) Then
                    DAT4 = "＝ " + DAT26 + " N/mm^2  >  σsa ＝ " + DAT27 + " N/mm^2  ------ NG "
                Else
                    DAT4 = "＝ " + DAT26 + " N/mm^2  <  σsa ＝ " + DAT27 + " N/mm^2  ------ OK "
                End If

                DAT1 = DAT25 + "×" + DAT6

                LINE4 = .MeasureString(DAT1, FONTAP).Width               '　"×Zs”
                LINE6 = .MeasureString("＝ " + DAT26 + " N/mm ", FONTAP).Width
                LINE7 = .MeasureString("＝ " + DAT26 + " N/mm    <  σsa ＝ " + DAT27 + " N/mm ", FONTAP).Width
                If LINE4 > LINE5 Then
                    LINE8 = LINE4
                Else
                    LINE8 = LINE5
                End If
                .DrawString(" Ｍ ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE3 / 2, Y5, stringFormat01)
                .DrawLine(Pens.Black, TABSET(5) + LINE2 - 1, Y5 + 18, TABSET(5) + LINE2 + LINE3 + 2, Y5 + 18)
                .DrawString("σs ＝ ", FONTAP, Brushes.Black, TABSET(5), Y5 + 10)
                .DrawString(" Ｚ ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE3 / 2, Y5 + 20, stringFormat01)
                .DrawString(DAT1, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE8 / 2, Y5 + 44, stringFormat01)
                .DrawLine(Pens.Black, TABSET(5) + LINE2 - 1, Y5 + 62, TABSET(5) + LINE2 + LINE8 + 2, Y5 + 62)

                .DrawString("＝ ", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 54)
                .DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE8 / 2, Y5 + 64, stringFormat01)
                .DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 88)

                Y5 = Y5 + 112
                .DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)
                .DrawString("Ｍ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringFormat02)
                .DrawString("：曲げモーメント　(kN・m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)
                .DrawString("Ｚ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringFormat02)
                .DrawString("：断面係数  (mm^3)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)
                Y5 = Y5 + 44
                End If
            Else

                Y5 = Y5 + 24
                ' The heading names the span from section I + 1 to I + 2. For example, I = 2
                ' prints 第3断面～第4断面.
                .DrawString("  1)　単純梁（第" & I + 1 & "断面～第" & I + 2 & "断面）", FONTAP, Brushes.Black, TABSET(3), Y5)
                Y5 = Y5 + 24
                ' Interior sections judge SIHO(I, 12) against the same product D(33) * D(14).
                If SIHO(I, 12) > D(33) * D(14) Then
                    DAT4 = "＝ " + DAT16 + " N/mm^2  >  σsa ＝ " + DAT17 + " N/mm^2  ------ NG "
                Else
                    DAT4 = "＝ " + DAT16 + " N/mm^2  <  σsa ＝ " + DAT17 + " N/mm^2  ------ OK "
                End If

                DAT1 = DAT15 + "×" + DAT6

                LINE4 = .MeasureString(DAT1, FONTAP).Width               '　"×Zs”
                LINE6 = .MeasureString("＝ " + DAT16 + " N/mm ", FONTAP).Width
                LINE7 = .MeasureString("＝ " + DAT16 + " N/mm    <  σsa ＝ " + DAT17 + " N/mm ", FONTAP).Width
                If LINE4 > LINE5 Then
                    LINE8 = LINE4
                Else
                    LINE8 = LINE5
                End If
                .DrawString(" Ｍ ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE3 / 2, Y5, stringFormat01)
                .DrawLine(Pens.Black, TABSET(5) + LINE2 - 1, Y5 + 18, TABSET(5) + LINE2 + LINE3 + 2, Y5 + 18)
                .DrawString("σs ＝ ", FONTAP, Brushes.Black, TABSET(5), Y5 + 10)
                .DrawString(" Ｚ ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE3 / 2, Y5 + 20, stringFormat01)
                .DrawString(DAT1, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE8 / 2, Y5 + 44, stringFormat01)
                .DrawLine(Pens.Black, TABSET(5) + LINE2 - 1, Y5 + 62, TABSET(5) + LINE2 + LINE8 + 2, Y5 + 62)

                .DrawString("＝ ", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 54)
                .DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE8 / 2, Y5 + 64, stringFormat01)
                .DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 88)

                Y5 = Y5 + 112
                .DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)
                .DrawString("Ｍ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringFormat02)
                .DrawString("：曲げモーメント　(kN・m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)
                .DrawString("Ｚ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringFormat02)
                .DrawString("：断面係数  (mm^3)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)

                ' This leaves Y5 just below the legend, the same final position as the
                ' cantilever-only branch.
                Y5 = Y5 + 44

            End If

        End With
    End Sub
End Class
