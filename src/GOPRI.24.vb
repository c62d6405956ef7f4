' Prints one page of a calculation sheet for a reinforcing-ring joint: the joint's bending moment
' and bolt shear force, then the cross-sectional area and section modulus of the joint plate. Each
' formula is printed three times: first as symbols, then with the section's values substituted,
' then as a result read from PR. The values come from form-level arrays (PR, MN, H, D) indexed by
' SECNO, and the text is laid out through the shared TABSET positions and a running vertical
' cursor Y5. The page closes with a schematic drawn by VIEW1 after its scale, path and origin
' fields are set.
Imports System.Drawing.Printing

Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The handler body is empty, so nothing is drawn on PrintDocument13 pages.
    ''' </summary>
    Private Sub PrintDocument13_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument13.PrintPage

    End Sub

    '************************************************************************************************************************************************************
    '算出表
    '************************************************************************************************************************************************************

    Private Sub PrintDocument14_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument14.PrintPage

        ' The page counter is advanced before the common header and footer routines run, once per
        ' page event.
        PNO = PNO + 1                                                                                   'ページNｏ．のセット

        Call PrintArea(e.Graphics)
        Call DateTime(e.Graphics)
        Call PageNomber(e.Graphics)                                                                             'ページ数・用紙

        Call PageFootor(e.Graphics)

        With e.Graphics

            ' Horizontal tab stops for this page; only TABSET(3) (section headings) and TABSET(5)
            ' (formula blocks) are used below.
            TABSET(0) = 100                                                                                     'タブ表示位置
            TABSET(1) = 116
            TABSET(2) = 132
            TABSET(3) = 148
            TABSET(4) = 164
            TABSET(5) = 188

            I = SECNO - 1

            ' Each quantity has a per-section slot in PR with its own base and stride (35, 20 or
            ' 50); e.g. SECNO = 2 gives I = 1, J6 = 475, J7 = 265, J9 = 1134, J12 = 893.
            J6 = 440 + I * 35                                                                                   'q
            J7 = 245 + I * 20                                                                                   'L1
            J8 = 247 + I * 20                                                                                   't
            J9 = 1084 + I * 50                                                                                  'MC
            J10 = 248 + I * 20                                                                                  'b
            J11 = 249 + I * 20                                                                                  'B（フランジ幅）
            J12 = 873 + I * 20                                                                                  'Ap
            J13 = 451 + I * 35                                                                                  'σp
            J14 = 452 + I * 35                                                                                  'PB
            J15 = 1087 + I * 50                                                                                  'MBI
            J16 = 1105 + I * 50                                                                                  'Pa
            J17 = 1082 + I * 50                                                                                  'NB-C

            RCX1 = D(3) * 500 / L11                                                                             '偏長方向固定幅 

            DAT2 = PR(6)                                                                                        '補強リング幅
            ' H is divided by 1000 so that it matches the (m) unit printed for H in the Pa legend;
            ' DAT10 carries it into the Pa substitution line with three decimals.
            T1 = H(I, 9) / 1000                                                                                 '補強リング部材高
            DAT10 = Format(T1, "##0.000")

            ' Str keeps a leading space for non-negative numbers, so the page number is printed
            ' with a blank before it.
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)

            '
            '３）補強リング継手
            '

            Y5 = 68

            .DrawString("  3)　補強リング継手", FONTAP, Brushes.Black, TABSET(3), Y5 + 32)                      '補強リング継手

            .DrawString("   3)-1　継手部の断面力", FONTAP, Brushes.Black, TABSET(3), Y5 + 56)

            DAT8 = "ＮB-C "
            DAT9 = "ＭBI "

            DAT20 = Format(MN(I, 2) * 1000, "0.000000e+00")
            DAT21 = Format(Math.Abs(MN(I, 3)) * 1000 * 1000, "0.000000e+00")
            DAT22 = Format(Math.Abs(MN(I, 4)) * 1000 * 1000, "0.000000e+00")

            DAT23 = Format(Math.Abs(MN(I, 3)), "###,##0.000")
            DAT24 = Format(Math.Abs(MN(I, 4)), "###,##0.000")
            ' MN(I, 7) is printed as a magnitude, so the MBI term in the Pa substitution line
            ' never shows a sign.
            DAT25 = Format(Math.Abs(MN(I, 7)), "###,##0.000")

            ' The width of "ＭBI " is the indent for the substituted lines, so each "＝" lines up
            ' after the symbol on the formula line above.
            LINE1 = .MeasureString("ＭBI ", FONTAP).Width
            LINE2 = .MeasureString("ＭBI ＝ ", FONTAP).Width
            LINE3 = .MeasureString("ＭBI ＝ ＭC＋ｑ・ｂ・ｘ／２－ｑ・ｘ ", FONTAP).Width

            LINE6 = .MeasureString("Ｐa ", FONTAP).Width
            LINE9 = .MeasureString("Ｐa ＝ αH・ＮB-C／２＋βH・ＭBI／Ｈ", FONTAP).Width

            ' DAT3 substitutes MC, q, the ring width and the joint position x (PR(J9), PR(J6),
            ' DAT2, PR(J7)) into the MBI formula in the printed order.
            DAT3 = "＝ " & PR(J9) & " ＋ " & PR(J6) & " × " & DAT2 & " × " & PR(J7) & " ／2 － " & PR(J6) & " × " & PR(J7) & "^2／2"
            ' The terms are placed by position in the Pa formula: PR(J12 + 10) as αH, PR(J17) as
            ' NB-C, PR(J12 + 12) as βH, DAT25 as MBI and DAT10 as H.
            DAT4 = "＝ " & PR(J12 + 10) & " × " & PR(J17) & " ／2 ＋ " & PR(J12 + 12) & " × " & DAT25 & " ／ " & DAT10

            LINE4 = .MeasureString(DAT3, FONTAP).Width
            LINE5 = .MeasureString(DAT4, FONTAP).Width

            DAT5 = "＝ " & PR(J9) & " ＋ " & PR(J6) & " × " & DAT2 & " × " & PR(J7) & " ／2 － " & PR(J6) & " × " & PR(J7) & "^2／2"
            ' The result lines show stored values (PR(J15) for MBI, PR(J16 + 1) for Pa) and do not
            ' recompute them from the substituted terms.
            DAT6 = "＝ " & PR(J15) & " kN・m"

            LINE7 = .MeasureString(DAT6, FONTAP).Width

            DAT7 = "＝ " & PR(J16 + 1) & " kN"

            ' Y5 is the running baseline; each printed row moves it 20 to 24 units, and each block
            ' adds a larger gap.
            Y5 = Y5 + 80
            .DrawString("継手部曲げモーメント　(kN・m)", FONTAP, Brushes.Black, TABSET(5), Y5)

            Y5 = Y5 + 24
            .DrawString("ＭBI ＝ ＭC＋ｑ・ａ・ｘ／２－ｑ・ｘ^2 ／2", FONTAP, Brushes.Black, TABSET(5), Y5)
            .DrawString(DAT3, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 24)
            .DrawString(DAT6, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 48)
            Y5 = Y5 + 72
            .DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 20, Y5)

            ' Legend rows draw the symbol at TABSET(5) + 55 with stringFormat02 and the
            ' description at TABSET(5) + 58, so the symbol and colon columns match on every row.
            .DrawString(DAT9, FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringFormat02)                    'MBI

            .DrawString("：継手部曲げモーメント　(kN・m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)

            .DrawString("ＭC", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringFormat02)              'MC
            .DrawString("：隅角部曲げモーメント　(kN・m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)

            .DrawString("ｑ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 40, stringFormat02)              'q
            .DrawString("：等分布土圧(=Ph)（kN/m^2）", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 40)

            LINE8 = .MeasureString("：等分布土圧(=Ph)（kN/m  ）", FONTAP).Width

            ' DAT2 is reused here for the short side a, taken from D(3); DAT3 was built earlier,
            ' so it still holds the ring width. The literal spaces in the pattern pad the value,
            ' e.g. 2.5 becomes "  2.500  ".
            DAT2 = Format(D(3) * 1.0#, "  ###,##0.000  ")

            .DrawString("ａ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 60, stringFormat02)
            .DrawString("：短辺長（m）＝" & DAT2 & " m", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 60)
            .DrawString("ｘ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 80, stringFormat02)
            .DrawString("：継手位置（m）＝" & PR(J7) & " m", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 80)


            Y5 = Y5 + 104
            .DrawString("継手部ボルトに作用するせん断力　(kN)", FONTAP, Brushes.Black, TABSET(5), Y5)

            Y5 = Y5 + 24
            .DrawString("Ｐa ＝ αH・ＮB-C／２＋βH・ＭBI／Ｈ", FONTAP, Brushes.Black, TABSET(5), Y5)
            .DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE6, Y5 + 24)
            .DrawString(DAT7, FONTAP, Brushes.Black, TABSET(5) + LINE6, Y5 + 48)

            Y5 = Y5 + 72
            .DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)

            .DrawString("Ｐa", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringFormat02)                    'Pa
            .DrawString("：継手部ボルトに作用するせん断力　(kN)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)    'Pa

            .DrawString("αH", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringFormat02)              'αH
            .DrawString("：補強リング軸力分配率", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)          'αH

            .DrawString("βH", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 40, stringFormat02)              'βH
            .DrawString("：補強リング曲げモーメント分配率", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 40)   'βH

            .DrawString(DAT8, FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 60, stringFormat02)
            .DrawString("：軸力　(kN)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 60)                       'NB-C

            .DrawString(DAT9, FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 80, stringFormat02)
            .DrawString("：継手部曲げモーメント　(kN・m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 80)      'Mbi

            .DrawString("Ｈ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 100, stringFormat02)                 'H
            .DrawString("：補強リング部材高　(m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 100)              'H

            '***************************************************************************************************
            '３）補強リング継手
            '***************************************************************************************************

            Y5 = Y5 + 132

            ' The second subsection starts on the same page, using the cursor left by the Pa
            ' legend.
            .DrawString("   3)-2　継手板の断面係数", FONTAP, Brushes.Black, TABSET(3), Y5)
            .DrawString("   断面積・断面係数", FONTAP, Brushes.Black, TABSET(5), Y5 + 24)

            DAT8 = "ＮB-C "
            DAT9 = "ＭBI "

            LINE1 = .MeasureString(" Ａp ", FONTAP).Width
            LINE2 = .MeasureString(" Ａp ＝ ", FONTAP).Width
            LINE3 = .MeasureString(" Ｚp  ", FONTAP).Width
            LINE4 = .MeasureString(" Ｚp ＝", FONTAP).Width
            LINE5 = .MeasureString(" 2×{(Ｂ－2×25)×ｔ　", FONTAP).Width
            LINE6 = .MeasureString(" 2×{(Ｂ－2×25)×ｔ  ／12 ＋ (Ｂ－2×25)×ｔ×(Ｈ／2＋ｔ／2）", FONTAP).Width

            ' BOLT is substituted as the hole diameter d; "#0" prints an integer with at least one
            ' digit, e.g. 25 gives "25" and 0 gives "0".
            DAT1 = Format(BOLT, "#0")
            DAT2 = "＝ 2×{( " & PR(J11) & " － 2× " & DAT1 & " )× " & PR(J8)
            ' The Zp substitution is too long for one row, so it is split between DAT3 and DAT4,
            ' and DAT4 opens with spaces to indent the continuation.
            DAT3 = "＝ 2×{( " & PR(J11) & " － 2× " & DAT1 & " )× " & PR(J8) & "^3 ／12 ＋ ( " & PR(J11) & " － 2× " & DAT1 & " )× " & PR(J8)
            DAT4 = "    ×( " & PR(J11) & " ／2 ＋ " & PR(J8) & " ／2 )^2 }／ ( " & PR(J11) & " ／2 ＋ " & PR(J8) & " ) "

            LINE7 = .MeasureString("＝ 2×{( " & PR(J11) & " － 2× " & DAT1 & " )× " & PR(J8), FONTAP).Width
            LINE8 = .MeasureString("   ×( " & PR(J11) & " ／2 ＋ " & PR(J8) & " ／2 )× " & PR(J8), FONTAP).Width

            LINE9 = .MeasureString("＝ " & PR(J12) & " mm　", FONTAP).Width
            LINE10 = .MeasureString("＝ " & PR(J12 + 2) & " mm", FONTAP).Width
            
            Y5 = Y5 + 48
            .DrawString(" Ａp ＝ 2×(Ｂ－2×d)×ｔ", FONTAP, Brushes.Black, TABSET(5), Y5)
            .DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 24)
            ' PR(J12) holds the computed Ap, and PR(J12 + 2) two slots later holds Zp.
            .DrawString("＝ " & PR(J12) & " mm^2", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 48)
            

            .DrawString(" Ｚp ＝ 2×{(Ｂ－2×d)×ｔ^3 ／12 ＋ (Ｂ－2×d)×ｔ×(Ｈ／2＋ｔ／2)^2 }／(Ｈ／2＋ｔ)", FONTAP, Brushes.Black, TABSET(5), Y5 + 72)
            .DrawString(DAT3, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 96)
            .DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 120)
            .DrawString("＝ " & PR(J12 + 2) & " mm^3", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 144)

            ' This covers the seven 24-unit rows of the Ap/Zp block plus a gap before the legend.
            Y5 = Y5 + 166
            .DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)

            .DrawString("Ａp ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringFormat02)
            .DrawString("：継手板断面積（穴あき控除） (mm^2)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)
            LINE11 = .MeasureString("：継手板断面積（穴あき控除） (mm  )", FONTAP).Width

            .DrawString("Ｂ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringFormat02)
            .DrawString("：部材幅 (mm)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)
            .DrawString("ｔ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 40, stringFormat02)
            .DrawString("：部材厚 (mm)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 40)
            .DrawString("ｄ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 60, stringFormat02)
            .DrawString("：ボルト孔径 (mm)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 60)

            .DrawString("Ｚp ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 80, stringFormat02)
            .DrawString("：継手部継手板断面係数（穴あき控除） (mm^3)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 80)
            LINE11 = .MeasureString("：継手部継手板断面係数（穴あき控除） (mm  )", FONTAP).Width

            .DrawString("Ｈ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 100, stringFormat02)
            .DrawString("：補強リング部材高 (mm)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 100)

            '解析モデル
            Y5 = Y5 + 110
            ' PLANX and PLANY give the diagram's origin, placed 15 units below the legend; its
            ' caption sits 156 units lower at x = 380.
            PLANX = 280 : PLANY = Y5 + 15
            ' The figure number is offset from the section, e.g. SECNO = 1 gives "図－3.4".
            DAT1 = Format(SECNO + 2, "#")
            .DrawString("図－" & DAT1 & ".4　模　式　図", FONTAP, Brushes.Black, 380, PLANY + 156, stringFormat01)

            ' The scale and image path are shared fields assigned just before the call, because
            ' VIEW1 receives only the Graphics object.
            VIEWSCALE = 0.5

            GRAPPATH = GRAP(1, 4)

            Call VIEW1(e.Graphics)

        End With

    End Sub

End Class
