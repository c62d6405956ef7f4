' Chooses which print layout the preview control shows and sets the values that layout reads
' before it is redrawn. Each of the four routines branches on I95. Values 0 to 2 attach
' PrintDocument1 to 3 with BPNON fixed at I95 + 1. Higher values attach a case-specific document,
' set BPNON to I6 and compute SECNO from I6 with a family-specific block size: five or four for
' the EN routines, fourteen or six for the KUKEI routines. Callers must set I95 and I6, and F9A
' for EN1 and KUKEI1, before calling; every matched case ends by showing the form and rebuilding a
' one-column preview.
Option Explicit On
Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Picks the layout for the EN1 family by I95. Cases 3 to 7 share one rule: SECNO = (I6 + 4 -
    ''' I95 + F9A) / 5, so each step up in I95 lowers the offset by one inside a block of five, and
    ''' each of the F9A 4-page sections before it adds one. An I95 outside 0 to 7 matches no case
    ''' and leaves the preview unchanged.
    ''' </summary>
    Private Sub EN1()
        ' In every case the Try covers only the assignments, attaching the document and Me.Show. A
        ' failure there goes to a message box, and execution still falls through to the three
        ' preview lines. The preview then rebuilds whatever document is attached at that point,
        ' which is the previous one if the SECNO or BPNON line threw.
        Select Case I95
            Case 0

                Try
                    ' Cases 0 to 2 never touch SECNO, so it keeps whatever value an earlier call
                    ' left. BPNON here is the fixed I95 + 1 rather than I6.
                    BPNON = 1 'DATA SORT OF TOK
                    ' BPNON is set before the document is attached and the preview rebuilt, so
                    ' anything the rebuild reads already sees the new value.
                    PrintPreviewControl1.Document = PrintDocument1
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
                ' InvalidatePreview makes the control regenerate its pages from the attached
                ' PrintDocument. It therefore has to follow the assignments above.
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                ' Columns = 1 shows one page across, and the same three settings are repeated in
                ' every branch.
                PrintPreviewControl1.Columns = 1

            Case 1
                Try
                    ' Same pattern as case 0 with the next fixed value: BPNON 2 and
                    ' PrintDocument2.
                    BPNON = 2 'DATA SORT OF TOK
                    PrintPreviewControl1.Document = PrintDocument2
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1
            Case 2
                Try
                    ' Last fixed case: BPNON 3 and PrintDocument3. From case 3 onward BPNON
                    ' follows I6.
                    BPNON = 3 'DATA SORT OF TOK
                    PrintPreviewControl1.Document = PrintDocument3
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1
            Case 3
                Try
                    ' Worked: with F9A = 0 and I6 = 9, SECNO = (9 + 1) / 5 = 2. The / operator
                    ' divides in floating point here, so I6 = 10 gives 2.2. A whole result needs
                    ' I6 + 1 + F9A to be a multiple of five; anything else is converted to SECNO's
                    ' declared type on assignment.
                    SECNO = (I6 + 1 + F9A) / 5
                    ' From here on BPNON takes I6 itself, unlike the fixed 1 to 3 of the first
                    ' three cases.
                    BPNON = I6 'DATA SORT OF TOK
                    PrintPreviewControl1.Document = PrintDocument4
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1
            Case 4
                Try
                    ' Offset 0 at I95 = 4. With F9A = 1 and I6 = 9 this gives (9 + 0 + 1) / 5 = 2.
                    SECNO = (I6 + 0 + F9A) / 5
                    BPNON = I6 'DATA SORT OF TOK
                    PrintPreviewControl1.Document = PrintDocument5
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1
            Case 5
                Try
                    ' With F9A = 0 and I6 = 11, (11 - 1) / 5 = 2.
                    SECNO = (I6 - 1 + F9A) / 5
                    BPNON = I6 'DATA SORT OF TOK
                    PrintPreviewControl1.Document = PrintDocument6
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1
            Case 6
                Try
                    ' With F9A = 0 and I6 = 12, (12 - 2) / 5 = 2. Raising I95 and I6 together by
                    ' one keeps SECNO fixed.
                    SECNO = (I6 - 2 + F9A) / 5
                    BPNON = I6 'DATA SORT OF TOK
                    PrintPreviewControl1.Document = PrintDocument7
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1
            Case 7
                Try
                    ' With F9A = 0 and I6 = 13, (13 - 3) / 5 = 2, the same value as I95 = 3 with
                    ' I6 = 9. So I6 from 9 to 13 across I95 3 to 7 all land in one SECNO.
                    SECNO = (I6 - 3 + F9A) / 5
                    BPNON = I6 'DATA SORT OF TOK
                    ' I95 = 7 is the last EN1 case, so I95 of 8 or more leaves the document, BPNON
                    ' and SECNO as they were.
                    PrintPreviewControl1.Document = PrintDocument8
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1
        End Select
    End Sub
    ''' <summary>
    ''' Works like EN1, but with blocks of four and no F9A term: for I95 3 to 6, SECNO = (I6 + 3 -
    ''' I95) / 4. Cases 3 to 5 attach PrintDocument4 to 6 and case 6 attaches PrintDocument8, so
    ''' PrintDocument7 is not reached here. An I95 outside 0 to 6 matches no case and changes
    ''' nothing.
    ''' </summary>
    Private Sub EN2()
        Select Case I95
            Case 0

                Try
                    ' Cases 0 to 2 repeat EN1 exactly: fixed BPNON 1 to 3, PrintDocument1 to 3,
                    ' and SECNO left alone.
                    BPNON = 1 'DATA SORT OF TOK
                    PrintPreviewControl1.Document = PrintDocument1
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1

            Case 1
                Try
                    BPNON = 2 'DATA SORT OF TOK
                    PrintPreviewControl1.Document = PrintDocument2
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1
            Case 2
                Try
                    BPNON = 3 'DATA SORT OF TOK
                    PrintPreviewControl1.Document = PrintDocument3
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1
            Case 3
                Try
                    ' Worked: I6 = 8 gives 8 / 4 = 2. I6 = 9 would give 2.25, because / divides in
                    ' floating point.
                    SECNO = I6 / 4
                    BPNON = I6 'DATA SORT OF TOK
                    PrintPreviewControl1.Document = PrintDocument4
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1
            Case 4
                Try
                    ' Offset -1 at I95 = 4. I6 = 9 gives (9 - 1) / 4 = 2.
                    SECNO = (I6 - 1) / 4
                    BPNON = I6 'DATA SORT OF TOK
                    PrintPreviewControl1.Document = PrintDocument5
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1
            Case 5
                Try
                    ' Offset -2 at I95 = 5. I6 = 10 gives (10 - 2) / 4 = 2.
                    SECNO = (I6 - 2) / 4
                    BPNON = I6 'DATA SORT OF TOK
                    PrintPreviewControl1.Document = PrintDocument6
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1
            Case 6
                Try
                    ' Offset -3 at I95 = 6. I6 = 11 gives (11 - 3) / 4 = 2, so I6 from 8 to 11
                    ' across I95 3 to 6 all share SECNO 2.
                    SECNO = (I6 - 3) / 4
                    BPNON = I6 'DATA SORT OF TOK
                    ' This case attaches PrintDocument8, whereas EN1 gives PrintDocument7 to I95 6
                    ' and PrintDocument8 to I95 7.
                    PrintPreviewControl1.Document = PrintDocument8
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1
        End Select
    End Sub
    ''' <summary>
    ''' Picks the layout for the KUKEI1 family, which uses blocks of fourteen. For I95 3 to 16,
    ''' SECNO = (I6 + 13 - I95 + 8 * F9A) / 14, as each of the F9A 6-page sections before it is 8
    ''' pages shorter. With F9A = 0, I95 = 3 and I6 = 18 this gives (18 + 10) / 14 = 2. With I95 =
    ''' 16 and I6 = 31 it gives (31 - 3) / 14 = 2. An I95 outside 0 to 16 matches no case and
    ''' leaves the preview unchanged.
    ''' </summary>
    Private Sub KUKEI1()
        ' Only I95 selects the document. F9A and I6 affect SECNO alone, and each case pairs with a
        ' document fixed by this Select, not derived from I95.
        Select Case I95
            Case 0

                Try
                    ' Same fixed trio as the EN routines: BPNON 1 to 3 with PrintDocument1 to 3,
                    ' and SECNO unchanged.
                    BPNON = 1 'DATA SORT OF TOK
                    PrintPreviewControl1.Document = PrintDocument1
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1

            Case 1
                Try
                    BPNON = 2 'DATA SORT OF TOK
                    PrintPreviewControl1.Document = PrintDocument2
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1
            Case 2
                Try
                    BPNON = 3 'DATA SORT OF TOK
                    PrintPreviewControl1.Document = PrintDocument3
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1
            Case 3
                Try
                    ' Worked with an earlier section: F9A = 1 and I6 = 10 give (10 + 10 + 8) / 14
                    ' = 2.
                    SECNO = (I6 + 10 + 8 * F9A) / 14
                    BPNON = I6 'DATA SORT OF TOK
                    PrintPreviewControl1.Document = PrintDocument4
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1
            Case 4
                Try
                    SECNO = (I6 + 9 + 8 * F9A) / 14
                    BPNON = I6 'DATA SORT OF TOK
                    ' I95 = 4 attaches PrintDocument9 here, not PrintDocument5 as in the EN
                    ' routines.
                    PrintPreviewControl1.Document = PrintDocument9
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1
            Case 5
                Try
                    ' Offset 8 at I95 = 5. With F9A = 0 and I6 = 20, (20 + 8) / 14 = 2.
                    SECNO = (I6 + 8 + 8 * F9A) / 14
                    BPNON = I6 'DATA SORT OF TOK
                    PrintPreviewControl1.Document = PrintDocument10
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1
            Case 6
                Try
                    SECNO = (I6 + 7 + 8 * F9A) / 14
                    BPNON = I6 'DATA SORT OF TOK
                    ' I95 = 6 attaches PrintDocument7, between PrintDocument10 and PrintDocument11
                    ' in case order.
                    PrintPreviewControl1.Document = PrintDocument7
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1
            Case 7
                Try
                    ' Offset 6 at I95 = 7. With F9A = 0 and I6 = 22, (22 + 6) / 14 = 2.
                    SECNO = (I6 + 6 + 8 * F9A) / 14
                    BPNON = I6 'DATA SORT OF TOK
                    PrintPreviewControl1.Document = PrintDocument11
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1
            Case 8
                Try
                    SECNO = (I6 + 5 + 8 * F9A) / 14
                    BPNON = I6 'DATA SORT OF TOK
                    ' After PrintDocument12 the next case attaches PrintDocument14.
                    PrintPreviewControl1.Document = PrintDocument12
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1


            Case 9
                Try
                    ' Offset 4 at I95 = 9. With F9A = 0 and I6 = 24, (24 + 4) / 14 = 2.
                    SECNO = (I6 + 4 + 8 * F9A) / 14
                    BPNON = I6 'DATA SORT OF TOK
                    PrintPreviewControl1.Document = PrintDocument14
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1
            Case 10
                Try
                    SECNO = (I6 + 3 + 8 * F9A) / 14
                    BPNON = I6 'DATA SORT OF TOK
                    PrintPreviewControl1.Document = PrintDocument15
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1
            Case 11
                Try
                    ' Offset 2 at I95 = 11. With F9A = 1 and I6 = 18, (18 + 2 + 8) / 14 = 2.
                    SECNO = (I6 + 2 + 8 * F9A) / 14
                    BPNON = I6 'DATA SORT OF TOK
                    PrintPreviewControl1.Document = PrintDocument24
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1
            Case 12
                Try
                    SECNO = (I6 + 1 + 8 * F9A) / 14
                    BPNON = I6 'DATA SORT OF TOK
                    PrintPreviewControl1.Document = PrintDocument26
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1
            Case 13
                Try
                    ' The offset reaches zero at I95 = 13. With F9A = 0 and I6 = 28, SECNO = 28 /
                    ' 14 = 2.
                    SECNO = (I6 + 0 + 8 * F9A) / 14
                    BPNON = I6 'DATA SORT OF TOK
                    PrintPreviewControl1.Document = PrintDocument27
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1
            Case 14
                Try
                    ' Negative offsets start at I95 = 14. With F9A = 0 and I6 = 29, (29 - 1) / 14
                    ' = 2.
                    SECNO = (I6 - 1 + 8 * F9A) / 14
                    BPNON = I6 'DATA SORT OF TOK
                    PrintPreviewControl1.Document = PrintDocument28
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1
            Case 15
                Try
                    SECNO = (I6 - 2 + 8 * F9A) / 14
                    BPNON = I6 'DATA SORT OF TOK
                    ' I95 = 15 attaches PrintDocument25, while the next lower document number,
                    ' PrintDocument24, belongs to I95 = 11.
                    PrintPreviewControl1.Document = PrintDocument25
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1
            Case 16
                Try
                    ' Last KUKEI1 case. As in the rest of the file, the preview lines after End
                    ' Try run even when this Try fails.
                    SECNO = (I6 - 3 + 8 * F9A) / 14
                    BPNON = I6 'DATA SORT OF TOK
                    PrintPreviewControl1.Document = PrintDocument29
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1
        End Select
    End Sub
    ''' <summary>
    ''' Works like KUKEI1 but with blocks of six and no F9A term: for I95 3 to 8, SECNO = (I6 + 5 -
    ''' I95) / 6. It uses PrintDocument4, 9 and 10 for I95 3 to 5, as KUKEI1 does. For I95 6 to 8 it
    ''' uses PrintDocument11, 24 and 25, which KUKEI1 gives to I95 7, 11 and 15. An I95 outside 0 to
    ''' 8 matches no case.
    ''' </summary>
    Private Sub KUKEI2()
        Select Case I95
            Case 0

                Try
                    ' Cases 0 to 2 are the same fixed trio as in the other routines and leave
                    ' SECNO unchanged.
                    BPNON = 1 'DATA SORT OF TOK
                    PrintPreviewControl1.Document = PrintDocument1
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1

            Case 1
                Try
                    BPNON = 2 'DATA SORT OF TOK
                    PrintPreviewControl1.Document = PrintDocument2
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1
            Case 2
                Try
                    BPNON = 3 'DATA SORT OF TOK
                    PrintPreviewControl1.Document = PrintDocument3
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1
            Case 3
                Try
                    ' Worked: I6 = 10 gives (10 + 2) / 6 = 2. I6 = 11 gives 13 / 6, not a whole
                    ' number, because / divides in floating point.
                    SECNO = (I6 + 2) / 6
                    BPNON = I6 'DATA SORT OF TOK
                    PrintPreviewControl1.Document = PrintDocument4
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1
            Case 4
                Try
                    ' Offset 1 at I95 = 4. I6 = 11 gives (11 + 1) / 6 = 2.
                    SECNO = (I6 + 1) / 6
                    BPNON = I6 'DATA SORT OF TOK
                    PrintPreviewControl1.Document = PrintDocument9
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1
            Case 5
                Try
                    ' Offset 0 at I95 = 5. I6 = 12 gives 12 / 6 = 2.
                    SECNO = (I6 + 0) / 6
                    BPNON = I6 'DATA SORT OF TOK
                    PrintPreviewControl1.Document = PrintDocument10
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1
            Case 6
                Try
                    ' Offset -1 at I95 = 6. I6 = 13 gives (13 - 1) / 6 = 2.
                    SECNO = (I6 - 1) / 6
                    BPNON = I6 'DATA SORT OF TOK
                    PrintPreviewControl1.Document = PrintDocument11
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1
            Case 7
                Try
                    ' Offset -2 at I95 = 7. I6 = 14 gives (14 - 2) / 6 = 2.
                    SECNO = (I6 - 2) / 6
                    BPNON = I6 'DATA SORT OF TOK
                    PrintPreviewControl1.Document = PrintDocument24
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1
            Case 8
                Try
                    ' Offset -3 at I95 = 8. I6 = 15 gives (15 - 3) / 6 = 2, so I6 from 10 to 15
                    ' across I95 3 to 8 all share SECNO 2.
                    SECNO = (I6 - 3) / 6
                    BPNON = I6 'DATA SORT OF TOK
                    PrintPreviewControl1.Document = PrintDocument25
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
                ' Last branch in the file. Any I95 of 9 or more skips the Select, so the preview
                ' keeps its current document and is not rebuilt.
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1
        End Select
    End Sub
End Class
