' Prints one of several PrintDocument components, chosen by the form-level selector I95 through
' one of two lookup tables (ECKOBAN1 or ECKOBAN2). Each branch first stores a value in BPNON and
' then calls Print on a single document, so BPNON is already set when that job starts. Any
' exception raised by Print is caught inside the branch and reported as a printer power or
' connection message, so callers never see a failure. An I95 value with no matching case prints
' nothing and shows nothing.
Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Maps I95 values 0 through 15, in order, to sixteen PrintDocument components: 1 to 8, then
    ''' 16, 17, 19, 20, 21, 22, 30 and 32. For example, I95 = 9 copies I6 into BPNON and prints
    ''' PrintDocument17.
    ''' </summary>
    Private Sub ECKOBAN1()
        ' Only 0 to 15 are handled here; a negative or larger I95 falls through the Select Case
        ' with no print and no message.
        Select Case I95
            Case Is = 0
                Try

                    ' The first three branches give BPNON a fixed value one greater than I95 (0→1,
                    ' 1→2, 2→3), while every later branch copies I6 instead.
                    BPNON = 1
                    ' BPNON is assigned before Print is called, so the value is in place for the
                    ' whole print run; swapping the two lines would start the job before it is
                    ' set.
                    PrintDocument1.Print()
                Catch ex As Exception When Err.Number = 482
                    ' The dialog shows the fixed code ErrorNo=999, then on a new line text saying
                    ' the printer is not powered on or not connected, whatever exception was
                    ' actually thrown. The exception is not rethrown, so the caller continues as
                    ' if printing had finished.
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try
            Case Is = 1
                Try
                    BPNON = 2
                    PrintDocument2.Print()
                Catch ex As Exception When Err.Number = 482
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try
            Case Is = 2
                Try
                    BPNON = 3
                    PrintDocument3.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try
            Case Is = 3
                Try
                    ' From this case on BPNON comes from I6, so I6 must already hold the intended
                    ' value before this method runs; I95 alone does not determine it.
                    BPNON = I6
                    PrintDocument4.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try
            Case Is = 4
                Try
                    BPNON = I6
                    PrintDocument5.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try
            Case Is = 5
                Try
                    BPNON = I6
                    PrintDocument6.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try
            Case Is = 6
                Try
                    BPNON = I6
                    PrintDocument7.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try
            Case Is = 7
                Try
                    BPNON = I6
                    PrintDocument8.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try
            ' Case 8 jumps to PrintDocument16; documents 9 to 15, 18, 23 to 29 and 31 are not
            ' reached from this table.
            Case Is = 8
                Try
                    BPNON = I6
                    PrintDocument16.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try
            Case Is = 9
                Try
                    BPNON = I6
                    PrintDocument17.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try
            Case Is = 10
                Try
                    BPNON = I6
                    PrintDocument19.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try
            Case Is = 11
                Try
                    BPNON = I6
                    PrintDocument20.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try
            Case Is = 12
                Try
                    BPNON = I6
                    PrintDocument21.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try
            Case Is = 13
                Try
                    BPNON = I6
                    PrintDocument22.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try
            Case Is = 14
                Try
                    BPNON = I6
                    PrintDocument30.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try
            Case Is = 15
                Try
                    BPNON = I6
                    PrintDocument32.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try

        End Select


    End Sub
    ''' <summary>
    ''' Same dispatch as ECKOBAN1 but with fourteen cases, 0 through 13; PrintDocument7 and
    ''' PrintDocument21 are left out, so every I95 from 6 upward selects a different document than
    ''' in ECKOBAN1.
    ''' </summary>
    Private Sub ECKOBAN2()
        ' Values 14 and 15, which print in ECKOBAN1, match no case here and do nothing.
        Select Case I95
            ' Cases 0 to 5 are identical to ECKOBAN1, including the fixed BPNON values 1, 2 and 3
            ' and the I6 copy from case 3.
            Case Is = 0
                Try
                    BPNON = 1
                    PrintDocument1.Print()
                Catch ex As Exception When Err.Number = 482
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try
            Case Is = 1
                Try
                    BPNON = 2
                    PrintDocument2.Print()
                Catch ex As Exception When Err.Number = 482
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try
            Case Is = 2
                Try
                    BPNON = 3
                    PrintDocument3.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try
            Case Is = 3
                Try
                    BPNON = I6
                    PrintDocument4.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try
            Case Is = 4
                Try
                    BPNON = I6
                    PrintDocument5.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try
            Case Is = 5
                Try
                    BPNON = I6
                    PrintDocument6.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try
            ' Worked example of the shift: I95 = 6 prints PrintDocument8 here but PrintDocument7
            ' in ECKOBAN1, and I95 = 11 prints PrintDocument22 here but PrintDocument20 there.
            Case Is = 6
                Try
                    BPNON = I6
                    PrintDocument8.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try
            Case Is = 7
                Try
                    BPNON = I6
                    PrintDocument16.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try
            Case Is = 8
                Try
                    BPNON = I6
                    PrintDocument17.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try
            Case Is = 9
                Try
                    BPNON = I6
                    PrintDocument19.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try
            Case Is = 10
                Try
                    BPNON = I6
                    PrintDocument20.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try
            ' PrintDocument21 is skipped, so the document that case 13 prints in ECKOBAN1 is
            ' reached here by case 11.
            Case Is = 11
                Try
                    BPNON = I6
                    PrintDocument22.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try
            Case Is = 12
                Try
                    BPNON = I6
                    PrintDocument30.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try
            ' The last case, 13, prints PrintDocument32, which is the case 15 document in
            ' ECKOBAN1.
            Case Is = 13
                Try
                    BPNON = I6
                    PrintDocument32.Print()
                Catch ex As Exception
                    MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
                End Try
        End Select
    End Sub


End Class
