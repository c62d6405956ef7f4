' Switches the form's single PrintPreviewControl1 among a set of PrintDocument objects according
' to the selection index I95, and sets the shared fields BPNON and SECNO before the preview is
' repainted. KOBAN1 and KOBAN2 follow the same pattern. For selections 0 to 2, BPNON becomes 1 to
' 3. For higher selections, BPNON takes I6 and SECNO is derived from I6 by a rounded division.
' KOBAN1 divides by 13 and adds a 2 * F9A term, while KOBAN2 divides by 11 with no F9A term and
' maps selections to a shorter run of documents. In every branch the fields and Document are
' assigned before InvalidatePreview, and any exception inside the Try is shown in a message box
' rather than passed to the caller.
Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Picks the document for selection I95 in the 13-step layout. Selections 3 to 15 also set
    ''' SECNO from I6 by rounding (I6 + 12 - I95 + 2 * F9A) / 13 to the nearest whole number: the
    ''' F9A 11-page sections before it are 2 pages shorter each.
    ''' </summary>
    Private Sub KOBAN1()

        ' Only values 0 to 15 are handled. Any other I95 falls through the Select without touching
        ' BPNON, SECNO, the document or the preview, so whatever was shown before stays on screen.
        Select Case I95
            Case 0
                Try
                    ' Selections 0 to 2 set BPNON to a fixed 1, 2 or 3 and leave SECNO as it was
                    ' from any earlier call, unlike the higher selections, which recompute it.
                    BPNON = 1
                    PrintPreviewControl1.Document = PrintDocument1
                    ' Show sits inside the Try, so a failure while displaying the form is reported
                    ' by the message box instead of escaping KOBAN1.
                    Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                ' These three lines are outside the Try, so they run even when the Try body threw,
                ' and the preview is then rebuilt from whatever Document was last assigned.
                ' InvalidatePreview comes after BPNON and Document are set, so regeneration only
                ' starts once the new values are in place.
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                ' Columns = 1 lays the preview out with one page across, the same in every branch.
                PrintPreviewControl1.Columns = 1
            Case 1
                Try
                    BPNON = 2
                    PrintPreviewControl1.Document = PrintDocument2
                    Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1
            Case 2
                Try
                    BPNON = 3
                    PrintPreviewControl1.Document = PrintDocument3
                    Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1
            Case 3
                Try
                    ' "/" divides as floating point, and CInt rounds to the nearest whole number
                    ' instead of cutting off the fraction. The divisor is odd, so the quotient is
                    ' never exactly half-way. Example with F9A = 0: I6 = 4 gives 13/13 = 1, I6 =
                    ' 10 gives 19/13 ≈ 1.46 so 1, I6 = 11 gives 20/13 ≈ 1.54 so 2.
                    SECNO = CInt((I6 + 9 + 2 * F9A) / 13)
                    ' From selection 3 up, BPNON takes I6 directly, while SECNO holds the rounded
                    ' quotient computed just above.
                    BPNON = I6
                    ' Selections 3 to 7 map to PrintDocument4 through PrintDocument8 in order, so
                    ' here the document number is I95 + 1.
                    PrintPreviewControl1.Document = PrintDocument4
                    Show()
                Catch ex As Exception
                    ' If CInt overflows the Integer range it raises OverflowException before BPNON
                    ' and Document are assigned, so they keep their earlier values while the
                    ' preview below is still invalidated.
                    MessageBox.Show(ex.Message)
                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1

            Case 4
                Try
                    ' The offset drops by one for each selection step and is 8 for I95 = 4.
                    ' Example with F9A = 2 and I6 = 20: (20 + 8 + 4) / 13 = 32/13 ≈ 2.46, so SECNO
                    ' = 2.
                    SECNO = CInt((I6 + 8 + 2 * F9A) / 13)
                    BPNON = I6
                    PrintPreviewControl1.Document = PrintDocument5
                    Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1

            Case 5
                Try
                    SECNO = CInt((I6 + 7 + 2 * F9A) / 13)
                    BPNON = I6
                    PrintPreviewControl1.Document = PrintDocument6
                    Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1

            Case 6
                Try
                    SECNO = CInt((I6 + 6 + 2 * F9A) / 13)
                    BPNON = I6
                    PrintPreviewControl1.Document = PrintDocument7
                    Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1

            Case 7
                Try
                    SECNO = CInt((I6 + 5 + 2 * F9A) / 13)
                    BPNON = I6
                    PrintPreviewControl1.Document = PrintDocument8
                    Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1

            Case 8
                Try
                    SECNO = CInt((I6 + 4 + 2 * F9A) / 13)
                    BPNON = I6
                    ' Selection 8 jumps from PrintDocument8 to PrintDocument16, so past this point
                    ' the document number no longer follows I95 and the mapping must be read from
                    ' the Case list.
                    PrintPreviewControl1.Document = PrintDocument16
                    Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1

            Case 9
                Try
                    SECNO = CInt((I6 + 3 + 2 * F9A) / 13)
                    BPNON = I6
                    PrintPreviewControl1.Document = PrintDocument17
                    Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1

            Case 10
                Try
                    SECNO = CInt((I6 + 2 + 2 * F9A) / 13)
                    BPNON = I6
                    PrintPreviewControl1.Document = PrintDocument19
                    Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1

            Case 11
                Try
                    SECNO = CInt((I6 + 1 + 2 * F9A) / 13)
                    BPNON = I6
                    PrintPreviewControl1.Document = PrintDocument20
                    Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1

            Case 12
                Try
                    ' At I95 = 12 the offset reaches zero, and it is negative for 13 to 15, so a
                    ' small I6 can give a zero or negative numerator. Example with F9A = 0, I95 =
                    ' 15 and I6 = 2: (2 - 3) / 13 ≈ -0.08, which rounds to 0.
                    SECNO = CInt((I6 - 0 + 2 * F9A) / 13)
                    BPNON = I6
                    PrintPreviewControl1.Document = PrintDocument21
                    Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1

            Case 13
                Try
                    SECNO = CInt((I6 - 1 + 2 * F9A) / 13)
                    BPNON = I6
                    PrintPreviewControl1.Document = PrintDocument22
                    Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1

            Case 14
                Try
                    SECNO = CInt((I6 - 2 + 2 * F9A) / 13)
                    BPNON = I6
                    ' PrintDocument30 and PrintDocument32 serve the last two selections here, and
                    ' KOBAN2 also ends on this same pair.
                    PrintPreviewControl1.Document = PrintDocument30
                    Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1

            Case 15
                Try
                    ' The divisor 13 equals the number of selections from 3 to 15, in the same way
                    ' that 11 equals the number of selections from 3 to 13 in KOBAN2.
                    SECNO = CInt((I6 - 3 + 2 * F9A) / 13)
                    BPNON = I6
                    PrintPreviewControl1.Document = PrintDocument32
                    Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1

        End Select


    End Sub


    ''' <summary>
    ''' Performs the same selection-to-document switch as KOBAN1, but on an 11-step layout.
    ''' Selections 3 to 13 set SECNO by rounding (I6 + 10 - I95) / 11 with no F9A term, and the
    ''' document run leaves out PrintDocument7 and PrintDocument21. As a result, the same I95 from 6
    ''' upward opens a different document here than in KOBAN1. Selections 14 and 15 are not handled
    ''' and leave the preview unchanged.
    ''' </summary>
    Private Sub KOBAN2()

        Select Case I95
            ' Selections 0 to 2 choose the same documents and BPNON values as in KOBAN1, and they
            ' likewise leave SECNO untouched.
            Case 0
                Try
                    BPNON = 1
                    PrintPreviewControl1.Document = PrintDocument1
                    Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1
            Case 1

                Try
                    BPNON = 2
                    PrintPreviewControl1.Document = PrintDocument2
                    Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                ' As in KOBAN1, the preview refresh is outside the Try and runs even after an
                ' error has been reported.
                PrintPreviewControl1.InvalidatePreview()

                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1


            Case 2
                Try
                    BPNON = 3
                    PrintPreviewControl1.Document = PrintDocument3
                    Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1
            Case 3
                Try
                    ' Example: I6 = 9 gives 16/11 ≈ 1.45, so SECNO = 1, while I6 = 10 gives 17/11
                    ' ≈ 1.55, so SECNO = 2. CInt rounds to the nearest whole number rather than
                    ' cutting off the fraction.
                    SECNO = CInt((I6 + 7) / 11)
                    BPNON = I6
                    PrintPreviewControl1.Document = PrintDocument4
                    Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1

            Case 4
                Try
                    SECNO = CInt((I6 + 6) / 11)
                    BPNON = I6
                    PrintPreviewControl1.Document = PrintDocument5
                    Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1

            Case 5
                Try
                    SECNO = CInt((I6 + 5) / 11)
                    BPNON = I6
                    PrintPreviewControl1.Document = PrintDocument6
                    Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1

            Case 6
                Try
                    SECNO = CInt((I6 + 4) / 11)
                    BPNON = I6
                    ' Selection 6 already opens PrintDocument8 here, which KOBAN1 only reaches at
                    ' selection 7, so the two methods disagree on the document from this point on.
                    PrintPreviewControl1.Document = PrintDocument8
                    Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1

            Case 7
                Try
                    SECNO = CInt((I6 + 3) / 11)
                    BPNON = I6
                    PrintPreviewControl1.Document = PrintDocument16
                    Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1

            Case 8
                Try
                    SECNO = CInt((I6 + 2) / 11)
                    BPNON = I6
                    PrintPreviewControl1.Document = PrintDocument17
                    Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1

            Case 9
                Try
                    SECNO = CInt((I6 + 1) / 11)
                    BPNON = I6
                    PrintPreviewControl1.Document = PrintDocument19
                    Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1

            Case 10
                Try
                    ' The offset is zero at I95 = 10 and turns negative from 11 to 13. For
                    ' example, I95 = 13 with I6 = 8 gives 5/11 ≈ 0.45, so SECNO = 0, and I6 = 9
                    ' gives 6/11 ≈ 0.55, so SECNO = 1.
                    SECNO = CInt((I6 - 0) / 11)
                    BPNON = I6
                    PrintPreviewControl1.Document = PrintDocument20
                    Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1


            Case 11
                Try
                    SECNO = CInt((I6 - 1) / 11)
                    BPNON = I6
                    ' Selection 11 opens PrintDocument22, so PrintDocument21, which KOBAN1 uses
                    ' for selection 12, is never chosen by KOBAN2.
                    PrintPreviewControl1.Document = PrintDocument22
                    Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1

            Case 12
                Try
                    SECNO = CInt((I6 - 2) / 11)
                    BPNON = I6
                    PrintPreviewControl1.Document = PrintDocument30
                    Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1


            Case 13
                Try
                    SECNO = CInt((I6 - 3) / 11)
                    BPNON = I6
                    ' This is the last selection KOBAN2 handles. Its offset of -3 matches KOBAN1's
                    ' selection 15, and both branches open PrintDocument32.
                    PrintPreviewControl1.Document = PrintDocument32
                    Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                PrintPreviewControl1.InvalidatePreview()
                PrintPreviewControl1.Visible = True
                PrintPreviewControl1.Columns = 1

        End Select


    End Sub

End Class
