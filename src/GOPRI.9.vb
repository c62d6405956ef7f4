Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Picks one document by I95 and prints it. Cases 0 to 7 map to PrintDocument1 to
    ''' PrintDocument8 in order.
    ''' </summary>
    Private Sub ECEN1()
        ' Only the listed I95 values print. Any other value leaves BPNON unchanged, prints nothing
        ' and shows no message.
        Select Case I95
            ' I95 is read once when the Select Case starts and only the first matching case runs,
            ' so a print event handler that changes I95 during the call does not switch this call
            ' to another document.
            Case 0
                ' Each case has its own Try block, so a failed print never falls through to
                ' another case. After the Catch finishes, control leaves the Select Case and the
                ' routine returns.
                Try
                    ' BPNON is set before Print(), which raises the document's print events and
                    ' returns only after they finish, so the value is in place while pages are
                    ' produced. Cases 0 to 2 always use the fixed values 1, 2 and 3.
                    BPNON = 1
                    ' BPNON is assigned before Print is attempted, so a failed print still leaves
                    ' BPNON at 1. Nothing here restores the earlier value, and only a later call
                    ' that matches a case overwrites it.
                    PrintDocument1.Print()
                Catch ex As Exception
                    ' Any exception from the print lands here, whatever its Err.Number, and shows
                    ' the warning that the printer is off or not connected. Nothing is rethrown,
                    ' so the caller continues normally.
                    If Err.Number = 482 Then
                        ' The message box is modal, so the routine returns only after the user
                        ' dismisses it. The print is not retried.
                        MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                    Else
                        MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                    End If
                End Try
            ' Case 1 mirrors case 0 with the fixed value 2, so anything that reads BPNON while
            ' PrintDocument2 prints sees 2.
            Case 1
                Try
                    BPNON = 2
                    ' Handlers for the document's print events run inside Print(), so an exception
                    ' thrown while drawing a page also comes out of this call. It ends in the same
                    ' printer warning as a missing printer.
                    PrintDocument2.Print()
                Catch ex As Exception
                    If Err.Number = 482 Then
                        MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                    Else
                        MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                    End If
                End Try
            Case 2
                Try
                    BPNON = 3
                    ' Print() keeps raising page events until a handler reports that no more pages
                    ' follow. Control comes back here only after the last page or after an
                    ' exception.
                    PrintDocument3.Print()
                Catch ex As Exception
                    ' From this case on, the catch shows the same warning without looking at
                    ' Err.Number.
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try
            ' Worked example: with I95 = 3 and I6 = 5, BPNON becomes 5 and PrintDocument4 prints.
            ' With I95 = 3 and I6 = 0, BPNON becomes 0 and PrintDocument4 still prints.
            Case 3
                Try
                    ' From case 3 on, BPNON takes I6 as it stands instead of a fixed number. I6 is
                    ' not checked here, so zero or negative values pass straight through.
                    BPNON = I6
                    PrintDocument4.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try
            Case 4
                Try
                    BPNON = I6
                    PrintDocument5.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try
            Case 5
                Try
                    BPNON = I6
                    PrintDocument6.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try

            Case 6
                Try
                    BPNON = I6
                    PrintDocument7.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try

            ' This is the last case ECEN1 handles, so an I95 of 8 or more returns at once.
            Case 7
                Try
                    BPNON = I6
                    PrintDocument8.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try

        End Select

    End Sub
    ''' <summary>
    ''' Same layout as ECEN1 for cases 0 to 5, but case 6 prints PrintDocument8, which ECEN1 prints
    ''' for case 7. PrintDocument7 is not used here, so the same I95 value of 6 prints different
    ''' documents in the two routines.
    ''' </summary>
    Private Sub ECEN2()
        ' Only the seven values 0 to 6 print here. I95 = 7, which ECEN1 handles, matches no case
        ' in ECEN2, so calling ECEN2 with 7 gives no output and no message.
        Select Case I95
            Case 0
                Try
                    BPNON = 1
                    PrintDocument1.Print()
                Catch ex As Exception
                    If Err.Number = 482 Then
                        MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                    Else
                        MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                    End If
                End Try
            Case 1
                Try
                    BPNON = 2
                    PrintDocument2.Print()
                Catch ex As Exception
                    If Err.Number = 482 Then
                        MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                    Else
                        MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                    End If
                End Try
            Case 2
                Try
                    BPNON = 3
                    PrintDocument3.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try
            ' Cases 3 to 6 pass I6 through to BPNON, so I6 must be set before the call for these
            ' values. Cases 0 to 2 never read I6.
            Case 3
                Try
                    BPNON = I6
                    PrintDocument4.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try

            Case 4
                Try
                    BPNON = I6
                    PrintDocument5.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try

            Case 5
                Try
                    BPNON = I6
                    PrintDocument6.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try
            Case 6
                Try
                    BPNON = I6
                    ' Example: with I95 = 6 and I6 = 2, BPNON becomes 2 and PrintDocument8 prints.
                    ' ECEN1 gives the same output for I95 = 7 and I6 = 2.
                    PrintDocument8.Print()
                Catch ex As Exception
                    ' None of these routines returns a result or sets a flag on failure. The
                    ' caller cannot tell from the call whether anything printed, and the only sign
                    ' of a failure is this message box.
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try

        End Select

    End Sub
    ''' <summary>
    ''' Cases 0 to 3 match ECEN1, but from case 4 the case number no longer follows the document
    ''' number. For example, 4 prints PrintDocument9 and 6 prints PrintDocument7, while 11 to 16
    ''' print 24, 26, 27, 28, 25 and 29. Adding or reordering cases must keep this mapping.
    ''' </summary>
    Private Sub ECKUKEI1()
        ' ECKUKEI1 handles seventeen values, 0 to 16, the widest range of the four routines. ECEN1
        ' stops at 7, ECEN2 at 6 and ECKUKEI2 at 8.
        Select Case I95
            Case 0
                Try
                    BPNON = 1
                    PrintDocument1.Print()
                Catch ex As Exception
                    If Err.Number = 482 Then
                        MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                    Else
                        MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                    End If
                End Try
            Case 1
                Try
                    BPNON = 2
                    PrintDocument2.Print()
                Catch ex As Exception
                    If Err.Number = 482 Then
                        MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                    Else
                        MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                    End If
                End Try
            Case 2
                Try
                    BPNON = 3
                    PrintDocument3.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try
            Case 3
                Try
                    BPNON = I6
                    PrintDocument4.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try
            ' From case 4 on, the case number no longer follows the document number. With I95 = 4
            ' and I6 = 3, BPNON becomes 3 and PrintDocument9 prints, while ECEN1 and ECEN2 print
            ' PrintDocument5 for the same I95.
            Case 4
                Try
                    BPNON = I6
                    PrintDocument9.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try
            ' Case 5 likewise prints PrintDocument10 rather than PrintDocument6. ECKUKEI2 keeps
            ' the same pairings for 4 and 5.
            Case 5
                Try
                    BPNON = I6
                    PrintDocument10.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try

            ' Case 6 goes back to PrintDocument7, the same document ECEN1 prints for I95 = 6.
            ' ECEN2 prints PrintDocument8 for that value.
            Case 6
                Try
                    BPNON = I6
                    PrintDocument7.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try

            Case 7
                Try
                    BPNON = I6
                    PrintDocument11.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try

            Case 8
                Try
                    BPNON = I6
                    PrintDocument12.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try

            ' The mapping jumps from PrintDocument12 in case 8 to PrintDocument14 in case 9, so no
            ' I95 value in this routine selects PrintDocument13.
            Case 9
                Try
                    BPNON = I6
                    PrintDocument14.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try

            Case 10
                Try
                    BPNON = I6
                    PrintDocument15.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try

            Case 11
                Try
                    BPNON = I6
                    PrintDocument24.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try

            Case 12
                Try
                    BPNON = I6
                    PrintDocument26.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try

            Case 13
                Try
                    BPNON = I6
                    PrintDocument27.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try


            Case 14
                Try
                    BPNON = I6
                    PrintDocument28.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try

            ' Worked example: with I95 = 15 and I6 = 4, BPNON becomes 4 and PrintDocument25
            ' prints. Case 15 sits between the cases for PrintDocument28 and PrintDocument29, so
            ' document numbers cannot be inferred from the position of a case.
            Case 15
                Try
                    BPNON = I6
                    PrintDocument25.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try

            ' Case 16 is the last value handled. An I95 of 17 or more, or below 0, prints nothing
            ' and leaves BPNON as it was.
            Case 16
                Try
                    BPNON = I6
                    PrintDocument29.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try


        End Select

    End Sub
    ''' <summary>
    ''' Prints the same documents as ECKUKEI1 for I95 0 to 5. Cases 6, 7 and 8 then print
    ''' PrintDocument11, 24 and 25, which ECKUKEI1 reaches with 7, 11 and 15.
    ''' </summary>
    Private Sub ECKUKEI2()
        ' ECKUKEI2 handles nine values, 0 to 8. An I95 from 9 to 16, which ECKUKEI1 prints,
        ' matches nothing here, and the routine returns with BPNON unchanged.
        Select Case I95
            Case 0
                Try
                    BPNON = 1
                    PrintDocument1.Print()
                Catch ex As Exception
                    If Err.Number = 482 Then
                        MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                    Else
                        MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                    End If
                End Try
            Case 1
                Try
                    BPNON = 2
                    PrintDocument2.Print()
                Catch ex As Exception
                    If Err.Number = 482 Then
                        MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                    Else
                        MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                    End If
                End Try
            Case 2
                Try
                    BPNON = 3
                    PrintDocument3.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try
            Case 3
                Try
                    BPNON = I6
                    PrintDocument4.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try
            ' Cases 0 to 5 here match ECKUKEI1 line for line, including BPNON = I6 from case 3 on.
            ' The two routines give the same output for I95 0 to 5 only while both are changed
            ' together.
            Case 4
                Try
                    BPNON = I6
                    PrintDocument9.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try
            Case 5
                Try
                    BPNON = I6
                    PrintDocument10.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try
            ' From case 6 the cases are renumbered, and ECKUKEI1's cases 6, 8 to 10, 12 to 14 and
            ' 16 have no counterpart here. As a result, PrintDocument7, 12, 14, 15, 26, 27, 28 and
            ' 29 cannot be reached through ECKUKEI2.
            Case 6
                Try
                    BPNON = I6
                    PrintDocument11.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try
            Case 7
                Try
                    BPNON = I6
                    PrintDocument24.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try
            ' Example: with I95 = 8 and I6 = 1, BPNON becomes 1 and PrintDocument25 prints.
            ' ECKUKEI1 gives the same result for I95 = 15.
            Case 8
                Try
                    BPNON = I6
                    PrintDocument25.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try

        End Select

    End Sub

End Class
