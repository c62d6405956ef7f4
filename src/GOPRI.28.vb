' Prints one page of a calculation report for the reinforcing-ring joint of the section chosen by
' SECNO, as the PrintPage handler of PrintDocument27. It first draws the common page frame, date,
' page number and footer. It then writes the joint's bending-moment and bolt-shear formulas and
' the joint plate's area and section-modulus formulas, and ends with a schematic figure. The
' printed values come from form-level arrays (PR, MN, H, D), indexed by the section and spliced as
' text into the formula strings. The vertical position Y5 is advanced block by block, so moving a
' block means adjusting every offset after it.
Imports System.Drawing.Printing


Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form



    ' 補強リング継手
    Private Sub PrintDocument27_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument27.PrintPage

        ' The page counter is advanced before PageNomber runs, so the number printed is this
        ' page's own.
        PNO += 1

        PrintArea(e.Graphics)
        DateTime(e.Graphics)
        PageNomber(e.Graphics)
        PageFootor(e.Graphics)

        'Graphicsオブジェクトを作成する
        With e.Graphics

            ' Left margins in page units; this page uses TABSET(3) for headings and TABSET(5) for
            ' formula bodies and legends.
            TABSET(0) = 100
            TABSET(1) = 116
            TABSET(2) = 132
            TABSET(3) = 148
            TABSET(4) = 164
            TABSET(5) = 188

            I = SECNO - 1

            ' Each J is a PR index made of a fixed base plus a per-group stride (35, 20 or 50) for
            ' each section; for example, SECNO = 2 gives I = 1, so J6 = 475, J7 = 266 and J9 =
            ' 1134.
            J6 = 440 + I * 35           'q
            J7 = 246 + I * 20           '入力相対座標
            J8 = 247 + I * 20           '板厚(t mm)
            J9 = 1084 + I * 50          'せん断 
            J10 = 248 + I * 20          'H
            J11 = 249 + I * 20          'B
            J12 = 873 + I * 20          'Ap
            J13 = 462 + I * 35          'ALPHAH
            J14 = 463 + I * 35          'BETAH
            J15 = 1085 + I * 50         'MAI
            J16 = 1105 + I * 50         'PAI
            J17 = 1080 + I * 50         'NAI

            RCX1 = D(11) * 500 / L11

            ' DAT2 holds b for the moment formula; it is overwritten later for the legend, so DAT3
            ' must be built before that.
            DAT2 = PR(14)

            ' H(I,9) is divided by 1000 and shown with three decimals, e.g. 600 becomes "0.600";
            ' it is the H divisor in the bolt-shear line.
            T1 = H(I, 9) / 1000

            DAT10 = Format(T1, "##0.000")

            ' Str puts a leading space before a non-negative number.
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)    'BPNONを出力

            '--------------------
            '  補強リング部応力
            '--------------------
            Y5 = 780 - 712
            '
            .DrawString("  3)　補強リング継手", FONTAP, Brushes.Black, TABSET(3), Y5 + 32)
            .DrawString("   3)-1　継手部の断面力", FONTAP, Brushes.Black, TABSET(3), Y5 + 56)

            ' Symbol labels reused in both legends below.
            DAT8 = "ＮA-C "
            DAT9 = "ＭAI "

            DAT20 = Format(MN(I, 0) * 1000, "0.000000e+00")
            DAT21 = Format(Math.Abs(MN(I, 1)) * 1000 * 1000, "0.000000e+00")
            DAT22 = Format(Math.Abs(MN(I, 4)) * 1000 * 1000, "0.000000e+00")

            DAT23 = Format(Math.Abs(MN(I, 1)), "###,##0.000")
            DAT24 = Format(Math.Abs(MN(I, 4)), "###,##0.000")
            ' The absolute value makes the moment substituted as MAI in the shear formula print
            ' without a sign, e.g. MN(I,5) = -12.3456 gives "12.346".
            DAT25 = Format(Math.Abs(MN(I, 5)), "###,##0.000")

            ' LINE1 and LINE6 are the widths of the left-hand symbols; the substituted lines are
            ' drawn that far right, so their "＝" sits under the one in the general formula.
            LINE1 = .MeasureString("ＭAI ", FONTAP).Width()
            LINE2 = .MeasureString("ＭAI ＝ ", FONTAP).Width()
            LINE3 = .MeasureString("ＭAI ＝ ＭC＋ｑ・ｂ・ｘ／２－ｑ・ｘ ", FONTAP).Width()
            LINE6 = .MeasureString("Ｐa ", FONTAP).Width()
            LINE9 = .MeasureString("Ｐa ＝ αH・ＮA-C／２＋βH・ＭAI／Ｈ", FONTAP).Width()


            ' ．継手部曲げモーメント （kN・m)
            ' ．継手部ボルトに作用するせん断力 （kN)
            DAT3 = "＝ " & PR(J9) & " ＋ " & PR(J6) & " × " & DAT2 & " × " & PR(J7) & " ／2 － " & PR(J6) & " × " & PR(J7) & "^2／2"
            ' The shear substitution takes its two factors from PR(J12 + 10) and PR(J12 + 12), the
            ' axial force from PR(J17), MAI from DAT25 and H from DAT10.
            DAT4 = "＝ " & PR(J12 + 10) & " × " & PR(J17) & " ／2 ＋ " & PR(J12 + 12) & " × " & DAT25 & " ／ " & DAT10
            LINE4 = .MeasureString(DAT3, FONTAP).Width()
            LINE5 = .MeasureString(DAT4, FONTAP).Width()
            DAT5 = "＝ " & PR(J9) & " ＋ " & PR(J6) & " × " & DAT2 & " × " & PR(J7) & " ／2 － " & PR(J6) & " × " & PR(J7) & "^2／2"

            ' The final results are read from PR, not computed on this page; only units are
            ' appended.
            DAT6 = "＝ " & PR(J15) & " kN・m"

            LINE7 = .MeasureString(DAT6, FONTAP).Width()

            DAT7 = "＝ " & PR(J16) & " kN"

            ' Each block is a heading, then the general formula, then the substituted and result
            ' lines, each 24 units lower.
            Y5 += 80
            ' 継手部曲げモーメント
            .DrawString("継手部曲げモーメント　(kN・m)", FONTAP, Brushes.Black, TABSET(5), Y5)
            Y5 += 24
            .DrawString("ＭAI ＝ ＭC＋ｑｂｘ／２－ｑｘ^2／２", FONTAP, Brushes.Black, TABSET(5), Y5)
            .DrawString(DAT3, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 24)
            .DrawString(DAT6, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 48)

            Y5 += 72
            .DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 20, Y5)
            ' Legend rows: the symbol is drawn with stringFormat02 at TABSET(5) + 55 and its
            ' description at +58, with rows 20 units apart.
            .DrawString(DAT9, FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringFormat02)          ' = " MAI "
            .DrawString("：継手部曲げモーメント　(kN・m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)
            .DrawString("ＭC", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringFormat02)          ' = " MC "
            .DrawString("：隅角部曲げモーメント　(kN・m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)
            .DrawString("ｑ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 40, stringFormat02)          ' = " q "
            .DrawString("：等分布土圧(=Ph)（kN/m^2）", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 40)
            LINE8 = .MeasureString("：等分布土圧(=Ph)（kN/m  ）", FONTAP).Width()

            ' D(11) is reformatted with two spaces of padding on each side for the b row of the
            ' legend, e.g. 3.5 gives "  3.500  ".
            DAT2 = Format(D(11) * 1, "  " + "###,##0.000" + "  ")
            .DrawString("ｂ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 60, stringFormat02)          ' = " B   "
            .DrawString("：長辺長（m）＝" & DAT2 & " m", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 60)
            .DrawString("ｘ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 80, stringFormat02)         ' = " x "
            .DrawString("：継手位置（m）＝" & PR(J7) & " m", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 80)

            Y5 += 104
            .DrawString("継手部ボルトに作用するせん断力　(kN)", FONTAP, Brushes.Black, TABSET(5), Y5)
            Y5 += 24
            .DrawString("Ｐa ＝ αH・ＮA-C／２＋βH・ＭAI／Ｈ", FONTAP, Brushes.Black, TABSET(5), Y5)
            .DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE6, Y5 + 24)
            .DrawString(DAT7, FONTAP, Brushes.Black, TABSET(5) + LINE6, Y5 + 48)

            Y5 += 72
            .DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)
            .DrawString("Ｐa", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringFormat02)         ' = " P   "
            .DrawString("：継手部ボルトに作用するせん断力　(kN)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)

            .DrawString("αH", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringFormat02)        ' = " ALPHAH "
            .DrawString("：補強リング軸力分配率", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)

            .DrawString("βH", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 40, stringFormat02)        ' = " BETAH  "
            .DrawString("：補強リング曲げモーメント分配率", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 40)

            .DrawString(DAT8, FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 60, stringFormat02)         ' = " NA-C "
            .DrawString("：軸力　(kN)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 60)

            .DrawString(DAT9, FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 80, stringFormat02)         ' = " MAI  "
            .DrawString("：継手部曲げモーメント　(kN・m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 80)

            .DrawString("Ｈ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 100, stringFormat02)         ' = " H  "
            .DrawString("：補強リング部材高　(m)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 100)

            ' The step of 132 clears the six legend rows, drawn up to Y5 + 100.
            Y5 += 132
            .DrawString("   3)-2　継手板の断面係数", FONTAP, Brushes.Black, TABSET(3), Y5)
            .DrawString("   断面積・断面係数", FONTAP, Brushes.Black, TABSET(5), Y5 + 24)
            DAT8 = " ＮA-C "
            DAT9 = " ＭAI "

            LINE1 = .MeasureString(" Ａp ", FONTAP).Width()
            LINE2 = .MeasureString(" Ａp ＝ ", FONTAP).Width()
            LINE3 = .MeasureString(" Ｚp  ", FONTAP).Width()
            LINE4 = .MeasureString(" Ｚp ＝", FONTAP).Width()
            LINE5 = .MeasureString(" 2×{(Ｂ－2×25)×ｔ　", FONTAP).Width()
            LINE6 = .MeasureString(" 2×{(Ｂ－2×25)×ｔ  ／12 ＋ (Ｂ－2×25)×ｔ×(Ｈ／2＋ｔ／2）", FONTAP).Width()

            ' BOLT is printed as a whole number and stands for the hole diameter d in both
            ' substituted formulas.
            DAT1 = Format(BOLT, "#0")

            DAT2 = "＝ 2×{( " & PR(J11) & " － 2× " & DAT1 & " )× " & PR(J8)
            ' The Zp substitution is too long for one line, so it is split into DAT3 and a
            ' continuation DAT4 printed 24 units lower.
            DAT3 = "＝ 2×{( " & PR(J11) & " － 2× " & DAT1 & " )× " & PR(J8) & "^3 ／12 ＋ ( " & PR(J11) & " － 2× " & DAT1 & " )× " & PR(J8)
            DAT4 = "    ×( " & PR(J11) & " ／2 ＋ " & PR(J8) & " ／2 )× " & PR(J8) & "^2 }／ ( " & PR(J11) & " ／2 ＋ " & PR(J8) & " ) "

            LINE7 = .MeasureString("＝ 2×{( " & PR(J11) & " － 2× " & DAT1 & " )× " & PR(J8), FONTAP).Width()
            LINE8 = .MeasureString("   ×( " & PR(J11) & " ／2 ＋ " & PR(J8) & " ／2 )× " & PR(J8), FONTAP).Width()

            LINE9 = .MeasureString("＝ " & PR(J12) & " mm　", FONTAP).Width()
            LINE10 = .MeasureString("＝ " & PR(J12 + 2) & " mm", FONTAP).Width()

            Y5 += 48
            .DrawString(" Ａp ＝ 2×(Ｂ－2×d)×ｔ", FONTAP, Brushes.Black, TABSET(5), Y5)
            .DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 24)
            ' PR(J12) is the plate area and PR(J12 + 2) its section modulus; both are read from
            ' PR, not computed here.
            .DrawString("＝ " & PR(J12) & " mm^2", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 48)

            .DrawString(" Ｚp ＝ 2×{(Ｂ－2×d)×ｔ^3 ／12 ＋ (Ｂ－2×d)×ｔ×(Ｈ／2＋ｔ／2)^2 }／(Ｈ／2＋ｔ)", FONTAP, Brushes.Black, TABSET(5), Y5 + 72)
            .DrawString(DAT3, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 96)
            .DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 120)
            .DrawString("＝ " & PR(J12 + 2) & " mm^3", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 144)

            ' 166 moves past the Zp block, whose last row is at Y5 + 144.
            Y5 += 166
            .DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5)
            .DrawString("Ａp ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5, stringFormat02)
            .DrawString("：継手板断面積（穴あき控除） (mm^2)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5)

            LINE11 = .MeasureString("：継手板断面積（穴あき控除） (mm^2)", FONTAP).Width()

            .DrawString("Ｂ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 20, stringFormat02)
            .DrawString("：部材幅 (mm)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 20)

            .DrawString("ｔ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 40, stringFormat02)
            .DrawString("：部材厚 (mm)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 40)

            .DrawString("ｄ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 60, stringFormat02)
            .DrawString("：ボルト孔径 (mm)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 60)

            .DrawString("Ｚp ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 80, stringFormat02)
            .DrawString("：継手部継手板断面係数（穴あき控除） (mm^3)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 80)

            LINE11 = .MeasureString("：継手部継手板断面係数（穴あき控除） (mm  )", FONTAP).Width()

            .DrawString("Ｈ", FONTAP, Brushes.Black, TABSET(5) + 55, Y5 + 100, stringFormat02)
            .DrawString("：補強リング部材高 (mm)", FONTAP, Brushes.Black, TABSET(5) + 58, Y5 + 100)

            '--------------------------------------------------
            '　　                模式図出力　　
            '--------------------------------------------------
            Y5 += 110

            ' Origin of the schematic, placed just below the last legend row.
            PLANX = 280
            PLANY = Y5 + 15

            ' The figure number follows the section, e.g. SECNO = 1 prints "図－3.4".
            DAT1 = Format(SECNO + 2, "#")

            .DrawString("図－" + DAT1 + ".4　模　式　図", FONTAP, Brushes.Black, 380, PLANY + 156, stringFormat01)

            ' VIEW1 receives only the Graphics object; the origin, scale and drawing path it works
            ' from are set in these fields just before the call.
            VIEWSCALE = 0.5

            GRAPPATH = GRAP(1, 4)
            VIEW1(e.Graphics)
        End With
    End Sub


End Class
