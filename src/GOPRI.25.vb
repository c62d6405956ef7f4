' Prints one page of a calculation report for the section chosen by SECNO. After PrintArea,
' DateTime, PageNomber and PageFootor draw on the page, it typesets two stress checks: the
' joint-plate stress σp and the joint-bolt shear stress τp. Each check has a symbolic fraction
' formula, a numeric substitution, a result line with an OK or NG verdict, and a legend of
' symbols. VIEW1 then draws a schematic figure below them. Rows advance through the vertical
' cursor Y5, and measured text widths place fraction bars and plus signs, all held in fields
' declared outside this handler.
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Drawing.Imaging


Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form


    Private Sub PrintDocument15_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument15.PrintPage
        ' The counter is raised before the helper calls, so this page is already counted when they
        ' draw.
        PNO = PNO + 1
        PrintArea(e.Graphics)
        DateTime(e.Graphics)
        PageNomber(e.Graphics)
        PageFootor(e.Graphics)


        With e.Graphics

            'タブスペースのセットアップ
            TABSET(0) = 100
            TABSET(1) = 116
            TABSET(2) = 132
            TABSET(3) = 148
            TABSET(4) = 164
            ' Of these stops, only TABSET(3), used for section headings, and TABSET(5), used for
            ' the formula's left edge, are read below.
            TABSET(5) = 188

            I = SECNO - 1
            J6 = 440 + I * 35
            J7 = 245 + I * 20
            J8 = 247 + I * 20
            J9 = 1084 + I * 50
            J10 = 248 + I * 20
            J11 = 249 + I * 20
            J12 = 873 + I * 20
            J13 = 451 + I * 35
            J14 = 452 + I * 35
            J15 = 1087 + I * 50
            J16 = 883 + I * 20
            J17 = 1082 + I * 50
            J18 = 1105 + I * 50

            ' Str puts a space before a non-negative number, so the value starts one blank in from
            ' x = 20.
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)

            '3-3 SIGMA-p  継手板　応力度
            Y5 = 100 + 25 * 0 + 0 * 2

            ' Y5 starts at 100 for this heading, and every later row is an offset from it.
            .DrawString("   3)-3　継手板の応力度", FONTAP, Brushes.Black, TABSET(3), Y5)
            DAT8 = "ＮB-C ": DAT9 = "ＭBI "
            DAT20 = Format(MN(I, 2) * 1000, "0.000000e+00") 'kN -> N
            DAT21 = Format(Math.Abs(MN(I, 3)) * 1000 * 1000, "0.000000e+00") 'kN -> N -> Nmm
            DAT22 = Format(Math.Abs(MN(I, 4)) * 1000 * 1000, "0.000000e+00") 'kN -> N -> Nmm
            DAT23 = Format(Math.Abs(MN(I, 3)), "###,##0.000")
            DAT24 = Format(Math.Abs(MN(I, 4)), "###,##0.000")
            DAT25 = Format(Math.Abs(MN(I, 7)), "###,##0.000")
            LINE1 = .MeasureString("σp ", FONTAP).Width
            LINE2 = .MeasureString("σp ＝ ", FONTAP).Width
            LINE3 = .MeasureString(" αH・ＮB-C ", FONTAP).Width
            LINE4 = .MeasureString(" αH・ＮB-C　＋　", FONTAP).Width


            ' These render as "1.0e+03" and "1.0e+06" and appear as the conversion factors in the
            ' numeric numerators.
            DAT6 = Format(1000, "0.0e+00")
            DAT7 = Format(1000 * 1000, "0.0e+00")
            DAT1 = "   " & PR(J16) & " × " & PR(J17) & " × " & DAT6
            DAT2 = "   " & PR(J16 + 2) & " × " & DAT25 & " × " & DAT7
            DAT3 = Format(D(31) * D(14), "##,##0.0")
            DAT4 = "   " & PR(J12)
            DAT5 = "   " & PR(J12 + 2)
            ' The verdict compares |SL(I,11)| with the allowable D(31)*D(14), while the number
            ' printed is PR(J13); equality falls to the Else branch, so 140 against an allowable
            ' of 140 prints "<" and OK.
            If Math.Abs(SL(I, 11)) > D(31) * D(14) Then
                DAT10 = "＝ " & PR(J13) & " N/mm^2  >  σpa ＝ " & DAT3 & " N/mm^2  ------ NG "
            Else
                DAT10 = "＝ " & PR(J13) & " N/mm^2  <  σpa ＝ " & DAT3 & " N/mm^2  ------ OK "
            End If

            LINE5 = .MeasureString(DAT1, FONTAP).Width
            LINE6 = .MeasureString(DAT2, FONTAP).Width
            LINE10 = .MeasureString(DAT4, FONTAP).Width
            LINE11 = .MeasureString(DAT5, FONTAP).Width
            ' Each fraction bar must span the wider of numerator and denominator; if DAT1 measures
            ' 150 and DAT4 measures 180, LINE5 becomes 180.
            If LINE5 < LINE10 Then LINE5 = LINE10
            If LINE6 < LINE11 Then LINE6 = LINE11
            ' LINE7 is the x offset of the second fraction: the first fraction's width plus the
            ' gap taken by " ＋ ".
            LINE7 = LINE5 + .MeasureString(" ＋ ", FONTAP).Width
            LINE8 = .MeasureString("＝ " & PR(J13) & " N/mm ", FONTAP).Width
            LINE9 = .MeasureString("＝ " & PR(J13) & " N/mm    <  σpa ＝ " & DAT3 & " N/mm ", FONTAP).Width


            Y5 += 32
            ' In the symbolic row each label is drawn at its fraction's midpoint (left edge plus
            ' half the width), with bars at Y5 + 18 and denominators at Y5 + 20; "σp ＝" and "＋"
            ' sit at Y5 + 10 so they line up with the bars.
            .DrawString(" αH・ＮB-C ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE3 / 2, Y5, stringFormat01)
            .DrawString(" βH・ＭBI ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE4 + LINE3 / 2, Y5, stringFormat01)
            .DrawLine(Pens.Black, TABSET(5) + LINE2 - 1, Y5 + 18, TABSET(5) + LINE2 + LINE3 + 2, Y5 + 18)
            .DrawLine(Pens.Black, TABSET(5) + LINE2 + LINE4 - 1, Y5 + 18, TABSET(5) + LINE2 + LINE4 + LINE3 + 2, Y5 + 18)
            .DrawString("σp ＝ ", FONTAP, Brushes.Black, TABSET(5), Y5 + 10)
            .DrawString(" ＋ ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + (LINE3 + LINE4) / 2, Y5 + 10, stringFormat01)
            .DrawString(" Ａp ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE3 / 2, Y5 + 20, stringFormat01)
            .DrawString(" Ｚp ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE4 + LINE3 / 2, Y5 + 20, stringFormat01)


            ' The numeric row repeats the same geometry 44 units lower, using the measured widths
            ' LINE5 and LINE6 in place of LINE3 and LINE4.
            .DrawString(DAT1, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE5 / 2, Y5 + 44, stringFormat01)
            .DrawLine(Pens.Black, TABSET(5) + LINE2 - 1, Y5 + 62, TABSET(5) + LINE2 + LINE5 + 2, Y5 + 62)
            .DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE7 + LINE6 / 2, Y5 + 44, stringFormat01)
            .DrawLine(Pens.Black, TABSET(5) + LINE2 + LINE7 - 1, Y5 + 62, TABSET(5) + LINE2 + LINE7 + LINE6 + 2, Y5 + 62)
            .DrawString("＝ ", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 54)
            .DrawString(" ＋ ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + (LINE5 + LINE7) / 2, Y5 + 54, stringFormat01)

            .DrawString(DAT4, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE5 / 2, Y5 + 64, stringFormat01)
            .DrawString(DAT5, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE7 + LINE6 / 2, Y5 + 64, stringFormat01)
            .DrawString(DAT10, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 88)

            ' The legend starts 118 below the formula block, and its rows step by 20, so the six
            ' entries reach Y5 + 100.
            Y5 = Y5 + 118
            .DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5) : Y5 = Y5 + 0
            .DrawString("αH", FONTAP, Brushes.Black, TABSET(5) + 62 - 7, Y5, stringFormat02) : .DrawString("：補強リング軸力分配率", FONTAP, Brushes.Black, TABSET(5) + 62 - 4, Y5)
            .DrawString("βH", FONTAP, Brushes.Black, TABSET(5) + 62 - 7, Y5 + 20, stringFormat02) : .DrawString("：補強リング曲げモーメント分配率", FONTAP, Brushes.Black, TABSET(5) + 62 - 4, Y5 + 20)
            .DrawString(DAT8, FONTAP, Brushes.Black, TABSET(5) + 62 - 7, Y5 + 40, stringFormat02) : .DrawString("：軸力 (N)", FONTAP, Brushes.Black, TABSET(5) + 62 - 4, Y5 + 40)
            .DrawString(DAT9, FONTAP, Brushes.Black, TABSET(5) + 62 - 7, Y5 + 60, stringFormat02) : .DrawString("：曲げモーメント (N・mm)", FONTAP, Brushes.Black, TABSET(5) + 62 - 4, Y5 + 60)
            .DrawString("Ａp", FONTAP, Brushes.Black, TABSET(5) + 62 - 7, Y5 + 80, stringFormat02) : .DrawString("：継手板断面積 (mm^2)", FONTAP, Brushes.Black, TABSET(5) + 62 - 4, Y5 + 80)
            LINE8 = .MeasureString("：継手板断面積 (mm  )", FONTAP).Width
            .DrawString("Ｚp", FONTAP, Brushes.Black, TABSET(5) + 62 - 7, Y5 + 100, stringFormat02) : .DrawString("：継手板断面係数 (mm^3)", FONTAP, Brushes.Black, TABSET(5) + 62 - 4, Y5 + 100)
            LINE8 = .MeasureString("：継手板断面係数 (mm  )", FONTAP).Width

            '3-4 TAU_p  継手ボルト　応力度
            Y5 = Y5 + 148
            ' The 148 added to Y5 clears the six legend rows before this heading.
            .DrawString("   3)-4　継手ボルトの応力度", FONTAP, Brushes.Black, TABSET(3), Y5)

            LINE1 = .MeasureString("τp ", FONTAP).Width
            LINE2 = .MeasureString("τp ＝ ", FONTAP).Width
            LINE3 = .MeasureString(" ｎ×Ａb  ", FONTAP).Width

            DAT6 = Format(1000, "0.0e+00")
            DAT26 = Format(Math.Abs(MN(I, 26)), "###,##0.000")
            DAT1 = "   " & DAT26 & " × " & DAT6
            DAT2 = "   " & PR(J10) & " × " & PR(38)
            DAT3 = Format(D(36) * D(14), "##,##0.0")
            ' Same verdict rule as the plate check: |SL(I,12)| against D(36)*D(14), with PR(J14)
            ' displayed and equality reported as OK.
            If Math.Abs(SL(I, 12)) > D(36) * D(14) Then
                DAT10 = "＝ " & PR(J14) & " N/mm^2  >  τab ＝ " & DAT3 & " N/mm^2  ------ NG "
            Else
                DAT10 = "＝ " & PR(J14) & " N/mm^2  <  τab ＝ " & DAT3 & " N/mm^2  ------ OK "
            End If

            ' With a single fraction, one Math.Max gives a bar width that covers both numerator
            ' DAT1 and denominator DAT2.
            LINE5 = Math.Max(.MeasureString(DAT1, FONTAP).Width, .MeasureString(DAT2, FONTAP).Width)
            LINE8 = .MeasureString("＝ " & PR(J14) & " N/mm ", FONTAP).Width
            LINE9 = .MeasureString("＝ " & PR(J14) & " N/mm    <  τab ＝ " & DAT3 & " N/mm ", FONTAP).Width
            Y5 = Y5 + 32
            .DrawString(" Ｐa ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE3 / 2, Y5, stringFormat01)
            .DrawLine(Pens.Black, TABSET(5) + LINE2 - 1, Y5 + 18, TABSET(5) + LINE2 + LINE3 + 2, Y5 + 18)
            .DrawString("τp ＝ ", FONTAP, Brushes.Black, TABSET(5), Y5 + 10)
            .DrawString(" ｎ×Ａb ", FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE3 / 2, Y5 + 20, stringFormat01)
            .DrawString(DAT1, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE5 / 2, Y5 + 44, stringFormat01)
            .DrawLine(Pens.Black, TABSET(5) + LINE2 - 1, Y5 + 62, TABSET(5) + LINE2 + LINE5 + 2, Y5 + 62)
            .DrawString("＝ ", FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 54)
            .DrawString(DAT2, FONTAP, Brushes.Black, TABSET(5) + LINE2 + LINE5 / 2, Y5 + 64, stringFormat01)
            .DrawString(DAT10, FONTAP, Brushes.Black, TABSET(5) + LINE1, Y5 + 88)
            Y5 = Y5 + 118
            .DrawString("ここに、", FONTAP, Brushes.Black, TABSET(5) - 16, Y5) : Y5 = Y5 + 0
            .DrawString("Ｐa", FONTAP, Brushes.Black, TABSET(5) + 62 - 7, Y5, stringFormat02) : .DrawString("：継手ボルトに作用するせん断力　(N)", FONTAP, Brushes.Black, TABSET(5) + 62 - 4, Y5)
            .DrawString("ｎ", FONTAP, Brushes.Black, TABSET(5) + 62 - 7, Y5 + 20, stringFormat02) : .DrawString("：ボルト本数  (本)", FONTAP, Brushes.Black, TABSET(5) + 62 - 4, Y5 + 20)
            .DrawString("Ａb", FONTAP, Brushes.Black, TABSET(5) + 62 - 7, Y5 + 40, stringFormat02) : .DrawString("：ボルト断面積 (mm^2/本)", FONTAP, Brushes.Black, TABSET(5) + 62 - 4, Y5 + 40)
            ' The measured width of the label up to "mm" positions the small "2" in FONTMP, raised
            ' 2 units above its row at Y5 + 38.
            LINE8 = .MeasureString("：ボルト断面積 (mm  )", FONTAP).Width
            .DrawString("2", FONTMP, Brushes.Black, TABSET(5) + 48 + LINE8, Y5 + 38, stringFormat02)

            PLANX = 130
            PLANY = Y5 + 120
            ' The figure number is SECNO + 2, so SECNO = 1 gives the caption "図－3.5".
            DAT1 = Format(SECNO + 2, "#")
            .DrawString("図－" & DAT1 & ".5　模　式　図", FONTAP, Brushes.Black, 390, PLANY + 225, stringFormat01)
            ' The figure origin is x = 130, 120 units below the bolt legend, and its caption sits
            ' 225 further down at x = 390; the scale and path are assigned just before VIEW1
            ' receives this page's Graphics.
            VIEWSCALE = 0.6
            GRAPPATH = GRAP(1, 5)
            VIEW1(e.Graphics)

        End With


    End Sub

End Class
