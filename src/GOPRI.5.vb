' Draws three optional header and footer marks onto a Drawing.Graphics surface: a formatted date,
' a page number and a line of footer text. Each method reads its own group of form controls. A
' check box turns the mark on, a combo box picks its corner or edge, and an optional X/Y nudge
' comes from two NumericUpDown controls. Each method writes its nudge into form fields (AXXX/AYYY,
' BXXX/BYYY, CXXX/CYYY), so those fields keep the last values used. All positions come from the
' shared page geometry fields PAPERSIZEWIDTH, XXTOP, XXBOTTOM, YYTOP and YYHEIGHT, which must be
' set before these methods run.
Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the date from DateTimePickerA at the corner chosen in ComboBoxA2, with an optional
    ''' underline and box. It must be called with the same Graphics that later measures nothing
    ''' else, because every size here comes from MeasureString on that surface.
    ''' </summary>
    Private Sub DateTime(ByVal DT As Drawing.Graphics)
        With DT
            ' Each position case writes its own pair of slots (0/1, 2/3 and so on), so at most one
            ' pair is filled per call and the others stay zero.
            Dim LOCATIONXY(9) As Integer
            '***************** 日付 コントロール表示 *************************************************
            If CheckBoxAS.Checked = True Then
                ' Reads the nudge as the control's text. Text that cannot convert to Integer
                ' throws here, before anything is drawn.
                AXXX = CType(NumericUpDownAX.Text, Integer)
                AYYY = CType(NumericUpDownAY.Text, Integer)
            Else
                ' With the nudge check box off, the offset fields are reset to zero, so an old
                ' nudge never carries over into a later call.
                AXXX = 0
                AYYY = 0
            End If
            ' The offsets above are updated even when the date is switched off, but nothing is
            ' drawn unless this box is checked.
            If CheckBoxA.Checked = True Then
                Dim WKON As String
                ' Any position text other than the five listed cases matches nothing, and no date
                ' is drawn.
                Select Case ComboBoxA2.Text
                    Case ""
                        ' A blank position behaves exactly like 右上 (top right). X is inset from
                        ' the right paper edge. For example, PAPERSIZEWIDTH 800, XXBOTTOM 50 and
                        ' AXXX 10 give X = 760.
                        LOCATIONXY(0) = PAPERSIZEWIDTH - XXBOTTOM + AXXX
                        ' Y lifts the date three line heights above YYTOP. The height is measured
                        ' on the default CStr form of the date, not on the formatted text. For
                        ' example, YYTOP 100, height 20 and AYYY 0 give 100 - 60 = 40, and the
                        ' Single result is rounded into the Integer slot.
                        LOCATIONXY(1) = YYTOP - .MeasureString(CStr(DateTimePickerA.Value), FONTA).Height * 3.0F + AYYY

                        ' A blank format box falls back to the year-month-day pattern. Otherwise
                        ' the user's text is used as a custom Format pattern.
                        If ComboBoxA1.Text = "" Then
                            WKON = Format(DateTimePickerA.Value, "yyyy年M月d日")
                        Else
                            WKON = Format(DateTimePickerA.Value, ComboBoxA1.Text)
                        End If

                        ' Right-side cases use stringFormat02, and the underline and box below are
                        ' placed as if the text ends at X.
                        .DrawString(WKON, FONTA, Brushes.Black, LOCATIONXY(0), LOCATIONXY(1), stringFormat02)

                        If CheckBoxAU.Checked Then
                            ' The underline runs along the bottom of the measured text box, from X
                            ' minus the text width to X.
                            .DrawLine(System.Drawing.Pens.Black, LOCATIONXY(0) - .MeasureString(WKON, FONTA).Width, LOCATIONXY(1) + .MeasureString(WKON, FONTA).Height, LOCATIONXY(0), LOCATIONXY(1) + .MeasureString(WKON, FONTA).Height)
                        End If
                        If CheckBoxAB.Checked Then
                            ' The box spans the same measured width and height as the text, ending
                            ' at X.
                            .DrawRectangle(System.Drawing.Pens.Black, LOCATIONXY(0) - .MeasureString(WKON, FONTA).Width, LOCATIONXY(1), .MeasureString(WKON, FONTA).Width, .MeasureString(WKON, FONTA).Height)
                        End If
                    Case "右上"
                        ' Same geometry as the blank case. Only the array slots differ.
                        LOCATIONXY(2) = PAPERSIZEWIDTH - XXBOTTOM + AXXX
                        LOCATIONXY(3) = YYTOP - .MeasureString(CStr(DateTimePickerA.Value), FONTA).Height * 3.0F + AYYY

                        If ComboBoxA1.Text = "" Then
                            WKON = Format(DateTimePickerA.Value, "yyyy年M月d日")
                        Else
                            WKON = Format(DateTimePickerA.Value, ComboBoxA1.Text)
                        End If

                        .DrawString(WKON, FONTA, Brushes.Black, LOCATIONXY(2), LOCATIONXY(3), stringFormat02)

                        If CheckBoxAU.Checked Then
                            .DrawLine(System.Drawing.Pens.Black, LOCATIONXY(2) - .MeasureString(WKON, FONTA).Width, LOCATIONXY(3) + .MeasureString(WKON, FONTA).Height, LOCATIONXY(2), LOCATIONXY(3) + .MeasureString(WKON, FONTA).Height)
                        End If
                        If CheckBoxAB.Checked Then
                            .DrawRectangle(System.Drawing.Pens.Black, LOCATIONXY(2) - .MeasureString(WKON, FONTA).Width, LOCATIONXY(3), .MeasureString(WKON, FONTA).Width, .MeasureString(WKON, FONTA).Height)
                        End If
                    Case "左上"
                        ' Left-side cases start at the left margin XXTOP plus the nudge, with no
                        ' width subtracted.
                        LOCATIONXY(4) = XXTOP + AXXX
                        LOCATIONXY(5) = YYTOP - .MeasureString(CStr(DateTimePickerA.Value), FONTA).Height * 3.0F + AYYY

                        If ComboBoxA1.Text = "" Then
                            WKON = Format(DateTimePickerA.Value, "yyyy年M月d日")
                        Else
                            WKON = Format(DateTimePickerA.Value, ComboBoxA1.Text)
                        End If

                        ' With stringFormat03, the underline and box extend rightward from X by
                        ' the measured width, as if the text starts at X.
                        .DrawString(WKON, FONTA, Brushes.Black, LOCATIONXY(4), LOCATIONXY(5), stringFormat03)

                        If CheckBoxAU.Checked Then
                            .DrawLine(System.Drawing.Pens.Black, LOCATIONXY(4), LOCATIONXY(5) + .MeasureString(WKON, FONTA).Height, LOCATIONXY(4) + .MeasureString(WKON, FONTA).Width, LOCATIONXY(5) + .MeasureString(WKON, FONTA).Height)
                        End If
                        If CheckBoxAB.Checked Then
                            .DrawRectangle(System.Drawing.Pens.Black, LOCATIONXY(4), LOCATIONXY(5), .MeasureString(WKON, FONTA).Width, .MeasureString(WKON, FONTA).Height)
                        End If
                    Case "右下"
                        LOCATIONXY(6) = PAPERSIZEWIDTH - XXBOTTOM + AXXX
                        ' Bottom cases place the date three measured line heights below the
                        ' printable area's lower edge, YYTOP + YYHEIGHT.
                        LOCATIONXY(7) = YYTOP + YYHEIGHT + .MeasureString(CStr(DateTimePickerA.Value), FONTA).Height * 3.0F + AYYY

                        If ComboBoxA1.Text = "" Then
                            WKON = Format(DateTimePickerA.Value, "yyyy年M月d日")
                        Else
                            WKON = Format(DateTimePickerA.Value, ComboBoxA1.Text)
                        End If

                        .DrawString(WKON, FONTA, Brushes.Black, LOCATIONXY(6), LOCATIONXY(7), stringFormat02)

                        If CheckBoxAU.Checked Then
                            .DrawLine(System.Drawing.Pens.Black, LOCATIONXY(6) - .MeasureString(WKON, FONTA).Width, LOCATIONXY(7) + .MeasureString(WKON, FONTA).Height, LOCATIONXY(6), LOCATIONXY(7) + .MeasureString(WKON, FONTA).Height)
                        End If
                        If CheckBoxAB.Checked Then
                            .DrawRectangle(System.Drawing.Pens.Black, LOCATIONXY(6) - .MeasureString(WKON, FONTA).Width, LOCATIONXY(7), .MeasureString(WKON, FONTA).Width, .MeasureString(WKON, FONTA).Height)
                        End If

                    Case "左下"
                        ' Bottom left combines the left-margin X with the bottom Y rule above.
                        LOCATIONXY(8) = XXTOP + AXXX
                        LOCATIONXY(9) = YYTOP + YYHEIGHT + .MeasureString(CStr(DateTimePickerA.Value), FONTA).Height * 3.0F + AYYY

                        If ComboBoxA1.Text = "" Then
                            WKON = Format(DateTimePickerA.Value, "yyyy年M月d日")
                        Else
                            WKON = Format(DateTimePickerA.Value, ComboBoxA1.Text)
                        End If

                        .DrawString(WKON, FONTA, Brushes.Black, LOCATIONXY(8), LOCATIONXY(9), stringFormat03)

                        If CheckBoxAU.Checked Then
                            .DrawLine(System.Drawing.Pens.Black, LOCATIONXY(8), LOCATIONXY(9) + .MeasureString(WKON, FONTA).Height, LOCATIONXY(8) + .MeasureString(WKON, FONTA).Width, LOCATIONXY(9) + .MeasureString(WKON, FONTA).Height)
                        End If
                        If CheckBoxAB.Checked Then
                            .DrawRectangle(System.Drawing.Pens.Black, LOCATIONXY(8), LOCATIONXY(9), .MeasureString(WKON, FONTA).Width, .MeasureString(WKON, FONTA).Height)
                        End If
                End Select
            End If
        End With
    End Sub

    ''' <summary>
    ''' Draws the page label at the corner chosen in ComboBoxB2, using the text fields BPNON and
    ''' BPNOM. It follows the same corner, offset, underline and box rules as the date, but with its
    ''' own controls and font.
    ''' </summary>
    Private Sub PageNomber(ByVal PN As Drawing.Graphics)
        '***************** No. コントロール表示 ***************************************************
        With PN
            Dim LOCATIONXY(9) As Integer
            If CheckBoxBS.Checked = True Then
                ' Nudge values come from the B controls. Non-numeric text throws, as in the date
                ' method.
                BXXX = CType(NumericUpDownBX.Text, Integer)
                BYYY = CType(NumericUpDownBY.Text, Integer)
            Else
                BXXX = 0
                BYYY = 0
            End If
            Dim wk As String
            ' This default survives when ComboBoxB1 holds text other than its three listed styles,
            ' so an unknown style draws just "No. " with no number.
            wk = "No. "
            If CheckBoxB.Checked = True Then
                Select Case ComboBoxB2.Text
                    Case ""
                        LOCATIONXY(0) = PAPERSIZEWIDTH - XXBOTTOM + BXXX
                        ' Top cases sit two heights of BPNON above YYTOP, then 10 units lower. For
                        ' example, YYTOP 100, height 15 and BYYY 0 give 100 - 30 + 10 = 80.
                        LOCATIONXY(1) = YYTOP - .MeasureString(BPNON, FONTB).Height * 2.0F + 10 + BYYY
                        ' Blank and "No.  XX" produce the same text. Only "XX/TT" adds the BPNOM
                        ' total.
                        Select Case ComboBoxB1.Text
                            Case ""
                                wk = "No. " & BPNON
                            Case "No.  XX"
                                wk = "No. " & BPNON
                            Case "XX/TT"
                                ' As in the other positions, the total form draws the numbers
                                ' with no spaces around the slash.
                                wk = BPNON & "/" & BPNOM
                        End Select

                        ' Right-anchored drawing, like the date's right-hand cases. The underline
                        ' and box below end at X.
                        .DrawString(wk, FONTB, Brushes.Black, LOCATIONXY(0), LOCATIONXY(1), stringFormat02)

                        If CheckBoxBU.Checked Then
                            .DrawLine(System.Drawing.Pens.Black, LOCATIONXY(0) - .MeasureString(wk, FONTB).Width, LOCATIONXY(1) + .MeasureString(wk, FONTB).Height, LOCATIONXY(0), LOCATIONXY(1) + .MeasureString(wk, FONTB).Height)
                        End If
                        If CheckBoxBB.Checked Then
                            .DrawRectangle(System.Drawing.Pens.Black, LOCATIONXY(0) - .MeasureString(wk, FONTB).Width, LOCATIONXY(1), .MeasureString(wk, FONTB).Width, .MeasureString(wk, FONTB).Height)
                        End If

                    Case "右上"
                        LOCATIONXY(2) = PAPERSIZEWIDTH - XXBOTTOM + BXXX
                        ' The top-right case repeats the blank case's geometry in slots 2 and 3.
                        LOCATIONXY(3) = YYTOP - .MeasureString(BPNON, FONTB).Height * 2.0F + 10 + BYYY
                        Select Case ComboBoxB1.Text
                            Case ""
                                wk = "No. " & BPNON
                            Case "No.  XX"
                                wk = "No. " & BPNON
                            Case "XX/TT"
                                wk = BPNON & "/" & BPNOM
                        End Select

                        .DrawString(wk, FONTB, Brushes.Black, LOCATIONXY(2), LOCATIONXY(3), stringFormat02)

                        If CheckBoxBU.Checked Then
                            .DrawLine(System.Drawing.Pens.Black, LOCATIONXY(2) - .MeasureString(wk, FONTB).Width, LOCATIONXY(3) + .MeasureString(wk, FONTB).Height, LOCATIONXY(2), LOCATIONXY(3) + .MeasureString(wk, FONTB).Height)
                        End If
                        If CheckBoxBB.Checked Then
                            .DrawRectangle(System.Drawing.Pens.Black, LOCATIONXY(2) - .MeasureString(wk, FONTB).Width, LOCATIONXY(3), .MeasureString(wk, FONTB).Width, .MeasureString(wk, FONTB).Height)
                        End If
                    Case "左上"
                        LOCATIONXY(4) = XXTOP + BXXX
                        ' Top left uses the left margin for X, with the same lifted Y as the
                        ' right-hand top cases.
                        LOCATIONXY(5) = YYTOP - .MeasureString(BPNON, FONTB).Height * 2.0F + 10 + BYYY
                        Select Case ComboBoxB1.Text
                            Case ""
                                wk = "No. " & BPNON
                            Case "No.  XX"
                                wk = "No. " & BPNON
                            Case "XX/TT"
                                wk = BPNON & "/" & BPNOM
                        End Select

                        .DrawString(wk, FONTB, Brushes.Black, LOCATIONXY(4), LOCATIONXY(5), stringFormat03)

                        If CheckBoxBU.Checked Then
                            .DrawLine(System.Drawing.Pens.Black, LOCATIONXY(4), LOCATIONXY(5) + .MeasureString(wk, FONTB).Height, LOCATIONXY(4) + .MeasureString(wk, FONTB).Width, LOCATIONXY(5) + .MeasureString(wk, FONTB).Height)
                        End If
                        If CheckBoxBB.Checked Then
                            .DrawRectangle(System.Drawing.Pens.Black, LOCATIONXY(4), LOCATIONXY(5), .MeasureString(wk, FONTB).Width, .MeasureString(wk, FONTB).Height)
                        End If
                    Case "右下"
                        LOCATIONXY(6) = PAPERSIZEWIDTH - XXBOTTOM + BXXX
                        ' Bottom cases mirror the top rule: two heights below YYTOP + YYHEIGHT,
                        ' then 10 units back up. For example, a bottom edge of 1000 with height 15
                        ' gives 1020.
                        LOCATIONXY(7) = YYTOP + YYHEIGHT + .MeasureString(BPNON, FONTB).Height * 2.0F - 10 + BYYY
                        Select Case ComboBoxB1.Text
                            Case ""
                                wk = "No. " & BPNON
                            Case "No.  XX"
                                wk = "No. " & BPNON
                            Case "XX/TT"
                                wk = BPNON & "/" & BPNOM
                        End Select

                        .DrawString(wk, FONTB, Brushes.Black, LOCATIONXY(6), LOCATIONXY(7), stringFormat02)

                        If CheckBoxBU.Checked Then
                            .DrawLine(System.Drawing.Pens.Black, LOCATIONXY(6) - .MeasureString(wk, FONTB).Width, LOCATIONXY(7) + .MeasureString(wk, FONTB).Height, LOCATIONXY(6), LOCATIONXY(7) + .MeasureString(wk, FONTB).Height)
                        End If
                        If CheckBoxBB.Checked Then
                            .DrawRectangle(System.Drawing.Pens.Black, LOCATIONXY(6) - .MeasureString(wk, FONTB).Width, LOCATIONXY(7), .MeasureString(wk, FONTB).Width, .MeasureString(wk, FONTB).Height)
                        End If
                    Case "左下"
                        LOCATIONXY(8) = XXTOP + BXXX
                        ' Bottom left draws left-anchored with stringFormat03, so its underline
                        ' and box grow rightward from X.
                        LOCATIONXY(9) = YYTOP + YYHEIGHT + .MeasureString(BPNON, FONTB).Height * 2.0F - 10 + BYYY
                        Select Case ComboBoxB1.Text
                            Case ""
                                wk = "No. " & BPNON
                            Case "No.  XX"
                                wk = "No. " & BPNON
                            Case "XX/TT"
                                wk = BPNON & "/" & BPNOM
                        End Select

                        .DrawString(wk, FONTB, Brushes.Black, LOCATIONXY(8), LOCATIONXY(9), stringFormat03)

                        If CheckBoxBU.Checked Then
                            .DrawLine(System.Drawing.Pens.Black, LOCATIONXY(8), LOCATIONXY(9) + .MeasureString(wk, FONTB).Height, LOCATIONXY(8) + .MeasureString(wk, FONTB).Width, LOCATIONXY(9) + .MeasureString(wk, FONTB).Height)
                        End If
                        If CheckBoxBB.Checked Then
                            .DrawRectangle(System.Drawing.Pens.Black, LOCATIONXY(8), LOCATIONXY(9), .MeasureString(wk, FONTB).Width, .MeasureString(wk, FONTB).Height)
                        End If
                End Select
            End If
        End With

    End Sub

    ''' <summary>
    ''' Draws the free text from TextBoxC at the bottom of the page: centered, right-aligned or
    ''' left-aligned per ComboBoxC. Its vertical position is fixed relative to the printable area
    ''' and does not depend on the text's height.
    ''' </summary>
    Private Sub PageFootor(ByVal PF As Drawing.Graphics)
        '***************** フッター コントロール表示 *********************************************
        With PF
            Dim LOCATIONXY(9) As Integer
            Dim WK As String
            If CheckBoxCS.Checked = True Then
                ' Footer nudge from the C controls, with the same conversion behavior as the other
                ' two methods.
                CXXX = CType(NumericUpDownCX.Text, Integer)
                CYYY = CType(NumericUpDownCY.Text, Integer)
            Else
                CXXX = 0
                CYYY = 0
            End If
            ' The text is read even when the footer is off. An empty box draws an empty string,
            ' and the underline and box then take its measured size.
            WK = TextBoxC.Text
            If CheckBoxC.Checked = True Then
                Select Case ComboBoxC.Text
                    ' A blank choice is handled the same as 中央 (center).
                    Case ""

                        ' Center X is half the paper width plus the nudge, computed as a Double
                        ' and then rounded. For example, width 827 gives 413.5, which rounds to
                        ' 414.
                        LOCATIONXY(0) = CType(PAPERSIZEWIDTH / 2.0R + CXXX, Integer)
                        ' Footer Y is always 10 units below the printable area's lower edge plus
                        ' the nudge. It is the same in every alignment case.
                        LOCATIONXY(1) = YYTOP + YYHEIGHT + 10 + CYYY

                        ' stringFormat01 is used for the centered cases. The decorations below
                        ' assume the text is centered on X.
                        .DrawString(WK, FONTC, Brushes.Black, LOCATIONXY(0), LOCATIONXY(1), stringFormat01)

                        If CheckBoxCU.Checked Then
                            ' The underline spans half the measured width on each side of X. For
                            ' example, a width of 120 at X 414 runs from 354 to 474.
                            .DrawLine(System.Drawing.Pens.Black, LOCATIONXY(0) - .MeasureString(WK, FONTC).Width / 2.0F, LOCATIONXY(1) + .MeasureString(WK, FONTC).Height, LOCATIONXY(0) + .MeasureString(WK, FONTC).Width / 2.0F, LOCATIONXY(1) + .MeasureString(WK, FONTC).Height)
                        End If
                        If CheckBoxCB.Checked Then
                            ' The box starts half a width left of X so it stays centered on the
                            ' same point as the text.
                            .DrawRectangle(System.Drawing.Pens.Black, LOCATIONXY(0) - .MeasureString(WK, FONTC).Width / 2.0F, LOCATIONXY(1), .MeasureString(WK, FONTC).Width, .MeasureString(WK, FONTC).Height)
                        End If

                    Case "右端"

                        ' Right alignment uses the same inset-from-right X as the other marks,
                        ' with decorations ending at X.
                        LOCATIONXY(2) = PAPERSIZEWIDTH - XXBOTTOM + CXXX
                        LOCATIONXY(3) = YYTOP + YYHEIGHT + 10 + CYYY

                        .DrawString(WK, FONTC, Brushes.Black, LOCATIONXY(2), LOCATIONXY(3), stringFormat02)

                        If CheckBoxCU.Checked Then
                            .DrawLine(System.Drawing.Pens.Black, LOCATIONXY(2) - .MeasureString(WK, FONTC).Width, LOCATIONXY(3) + .MeasureString(WK, FONTC).Height, LOCATIONXY(2), LOCATIONXY(3) + .MeasureString(WK, FONTC).Height)
                        End If
                        If CheckBoxCB.Checked Then
                            .DrawRectangle(System.Drawing.Pens.Black, LOCATIONXY(2) - .MeasureString(WK, FONTC).Width, LOCATIONXY(3), .MeasureString(WK, FONTC).Width, .MeasureString(WK, FONTC).Height)
                        End If

                    Case "中央"

                        LOCATIONXY(4) = CType(PAPERSIZEWIDTH / 2.0R + CXXX, Integer)
                        LOCATIONXY(5) = YYTOP + YYHEIGHT + 10 + CYYY

                        .DrawString(WK, FONTC, Brushes.Black, LOCATIONXY(4), LOCATIONXY(5), stringFormat01)

                        If CheckBoxCU.Checked Then
                            .DrawLine(System.Drawing.Pens.Black, LOCATIONXY(4) - .MeasureString(WK, FONTC).Width / 2.0F, LOCATIONXY(5) + .MeasureString(WK, FONTC).Height, LOCATIONXY(4) + .MeasureString(WK, FONTC).Width / 2.0F, LOCATIONXY(5) + .MeasureString(WK, FONTC).Height)
                        End If
                        If CheckBoxCB.Checked Then
                            .DrawRectangle(System.Drawing.Pens.Black, LOCATIONXY(4) - .MeasureString(WK, FONTC).Width / 2.0F, LOCATIONXY(5), .MeasureString(WK, FONTC).Width, .MeasureString(WK, FONTC).Height)
                        End If

                    Case "左端"

                        ' Left alignment starts at the left margin XXTOP, and decorations extend
                        ' rightward by the measured width.
                        LOCATIONXY(6) = XXTOP + CXXX
                        LOCATIONXY(7) = YYTOP + YYHEIGHT + 10 + CYYY

                        .DrawString(WK, FONTC, Brushes.Black, LOCATIONXY(6), LOCATIONXY(7), stringFormat03)

                        If CheckBoxCU.Checked Then
                            .DrawLine(System.Drawing.Pens.Black, LOCATIONXY(6), LOCATIONXY(7) + .MeasureString(WK, FONTC).Height, LOCATIONXY(6) + .MeasureString(WK, FONTC).Width, LOCATIONXY(7) + .MeasureString(WK, FONTC).Height)
                        End If
                        If CheckBoxCB.Checked Then
                            .DrawRectangle(System.Drawing.Pens.Black, LOCATIONXY(6), LOCATIONXY(7), .MeasureString(WK, FONTC).Width, .MeasureString(WK, FONTC).Height)
                        End If
                End Select
            End If
        End With
    End Sub

End Class
