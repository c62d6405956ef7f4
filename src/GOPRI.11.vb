Imports System.Net.Sockets
Imports System.Management

Partial Public Class GOPRI
    Inherits Form

    ''' <summary>
    ''' Turns the chosen item number into I95, its position inside its group, then runs the layout
    ''' routine for the shape in D(0) and the mode in F9A. For shape 4 it prints the matching page
    ''' instead. The routines are called without arguments, so I95 or BPNON must be assigned before
    ''' each call.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Mono's preview leaves its own controller on the document it previewed: give it back the
        ' report's one so that it prints.
        PrintPreviewControl1.Document.PrintController = MonoPrintController.ForThisRuntime()
        ' NumericUpDown.Value is a Decimal, and assigning it converts it to the type of I6. I6
        ' stays one-based because the print branch passes it on unchanged as BPNON.
        I6 = NumericUpDown1.Value
        ' I8 is the zero-based index that every Select below tests, so item 1 becomes 0.
        I8 = I6 - 1
        ' D(0) selects the shape (1 to 4). Any other value matches no branch, and the click does
        ' nothing.
        If D(0) = 1 Then
            ' In shape 1, indices 0 to 2 always map to themselves. Groups of four go to ECEN2 with
            ' I95 in 3 to 6, and groups of five go to ECEN1 with I95 in 3 to 7. F9A 0 uses only
            ' groups of five, F9A 10 only groups of four, and F9A 1 to 9 begin with F9A groups of
            ' four and continue in fives.
            If F9A = 0 Then
                ' Groups of five start at index 3, and each group subtracts five more than the one
                ' before, so every item lands on 3 to 7. Example: I8 = 10 is in 8 to 12, and 10 -
                ' 5 = 5. An I8 above 52 matches no case, and I95 keeps the value it last had.
                Select Case I8
                    ' Cases 0, 1 and 2 and the range 3 To 7 all copy I8 unchanged, so the first
                    ' eight indices need no offset. Only the later ranges subtract a multiple of
                    ' five.
                    Case 0
                        I95 = I8
                    Case 1
                        I95 = I8
                    Case 2
                        I95 = I8
                    Case 3 To 7
                        I95 = I8
                    Case 8 To 12
                        ' The amount subtracted is five times the group's number, counting the
                        ' first group of five (3 to 7) as group 0. Here 8 to 12 is group 1, so 5
                        ' is taken off, and I8 = 12 gives 7, the last position.
                        I95 = I8 - 5
                    Case 13 To 17
                        I95 = I8 - 10
                    Case 18 To 22
                        I95 = I8 - 15
                    Case 23 To 27
                        I95 = I8 - 20
                    Case 28 To 32
                        I95 = I8 - 25
                    Case 33 To 37
                        I95 = I8 - 30
                    Case 38 To 42
                        I95 = I8 - 35
                    Case 43 To 47
                        I95 = I8 - 40
                    Case 48 To 52
                        ' The tenth and last group of five ends at 2 + 5 × 10 = 52. Example: I8 =
                        ' 50 is group 9, and 50 - 45 = 5.
                        I95 = I8 - 45
                End Select
                ' ECEN1 is called even when no case matched above, in which case I95 still holds
                ' the earlier value.
                ECEN1()
            ElseIf F9A = 10 Then
                ' Groups of four start at index 3, each mapped onto 3 to 6. Example: I8 = 21 is in
                ' 19 to 22, and 21 - 16 = 5.
                Select Case I8
                    ' F9A 10 has ten groups of four, covering 3 to 2 + 4 × 10 = 42. Above 42 no
                    ' case matches, and ECEN2 still runs with the I95 left from an earlier click.
                    Case 0
                        I95 = I8
                    Case 1
                        I95 = I8
                    Case 2
                        I95 = I8
                    Case 3 To 6
                        ' Subtracting 0 gives the same value as the plain copies above, because
                        ' the first group of four needs no offset.
                        I95 = I8 - 0
                    Case 7 To 10
                        I95 = I8 - 4
                    Case 11 To 14
                        I95 = I8 - 8
                    Case 15 To 18
                        I95 = I8 - 12
                    Case 19 To 22
                        I95 = I8 - 16
                    Case 23 To 26
                        I95 = I8 - 20
                    Case 27 To 30
                        I95 = I8 - 24
                    Case 31 To 34
                        I95 = I8 - 28
                    Case 35 To 38
                        I95 = I8 - 32
                    Case 39 To 42
                        ' The last group of four ends at 42. Example: I8 = 42 gives 42 - 36 = 6,
                        ' the last position ECEN2 receives.
                        I95 = I8 - 36
                End Select
                ' In F9A 10 every index goes to ECEN2, and ECEN1 is never reached from this
                ' branch.
                ECEN2()
            ElseIf F9A = 1 Then
                ' The split point is 2 + 4 × F9A: 6 here, 10 for F9A = 2, up to 38 for F9A = 9.
                ' Indices at or below it go to ECEN2 in groups of four, and the rest go to ECEN1
                ' in groups of five.
                If I8 >= 0 And I8 <= 6 Then
                    ' Every index from 0 to 6 matches one of these cases, so ECEN2 always gets an
                    ' I95 assigned on this click.
                    Select Case I8
                        Case 0
                            I95 = I8
                        Case 1
                            I95 = I8
                        Case 2
                            I95 = I8
                        Case 3 To 6
                            I95 = I8
                    End Select
                    ' ECEN2 handles the one group of four here together with indices 0 to 2.
                    ECEN2()
                Else
                    ' The first group of five starts right after the last group of four. Example:
                    ' I8 = 9 is in 7 to 11, and 9 - 4 = 5.
                    Select Case I8
                        ' For F9A 1 to 9 the groups always add up to ten: here one group of four
                        ' and nine groups of five, so the last index is 2 + 4 + 45 = 51. In
                        ' general the last index is 52 - F9A. An I8 above it matches no case. So
                        ' does an I8 below 0, which fails the If test above and lands here. In
                        ' both cases ECEN1 runs with the earlier I95.
                        Case 7 To 11
                            I95 = I8 - 4
                        ' Example: I8 = 14 is in 12 to 16, and 14 - 9 = 5.
                        Case 12 To 16
                            I95 = I8 - 9
                            EN1()
                        Case 17 To 21
                            I95 = I8 - 14
                        Case 22 To 26
                            I95 = I8 - 19
                        Case 27 To 31
                            I95 = I8 - 24
                        Case 32 To 36
                            I95 = I8 - 29
                        Case 37 To 41
                            I95 = I8 - 34
                        Case 42 To 46
                            I95 = I8 - 39
                        Case 47 To 51
                            ' The ninth group of five ends at 51. Example: I8 = 51 gives 51 - 44 =
                            ' 7, the last position in a group of five.
                            I95 = I8 - 44
                    End Select
                    ECEN1()
                End If
            ElseIf F9A = 2 Then
                ' There are two leading groups of four, so the split is at 10. Example after the
                ' split: I8 = 13 is in 11 to 15, and 13 - 8 = 5 for ECEN1.
                If I8 >= 0 And I8 <= 10 Then
                    ' The second group of four, 7 to 10, subtracts 4, so 7 maps to 3 and 10 maps
                    ' to 6. These are the same positions as the first group.
                    Select Case I8
                        Case 0
                            I95 = I8
                        Case 1
                            I95 = I8
                        Case 2
                            I95 = I8
                        Case 3 To 6
                            I95 = I8
                        Case 7 To 10
                            I95 = I8 - 4
                    End Select
                    ECEN2()
                Else
                    ' Two groups of four are followed by eight groups of five, so the last index
                    ' is 2 + 8 + 40 = 50. The offset is 8 + 5 × j, with j counting the groups of
                    ' five from zero. Example: I8 = 46 is in group 7, the offset is 43, and 46 -
                    ' 43 = 3.
                    Select Case I8
                        Case 11 To 15
                            I95 = I8 - 8
                        Case 16 To 20
                            I95 = I8 - 13
                        Case 21 To 25
                            I95 = I8 - 18
                        Case 26 To 30
                            I95 = I8 - 23
                        Case 31 To 35
                            I95 = I8 - 28
                        Case 36 To 40
                            I95 = I8 - 33
                        Case 41 To 45
                            I95 = I8 - 38
                        Case 46 To 50
                            I95 = I8 - 43
                    End Select
                    ECEN1()
                End If
            ElseIf F9A = 3 Then
                ' There are three leading groups of four, so the split is at 14. Example: I8 = 12
                ' is in 11 to 14, and 12 - 8 = 4 for ECEN2.
                If I8 >= 0 And I8 <= 14 Then
                    ' The groups of four start at 3, 7 and 11, and each one subtracts 4 more than
                    ' the one before. I8 = 14 gives 14 - 8 = 6.
                    Select Case I8
                        Case 0
                            I95 = I8
                        Case 1
                            I95 = I8
                        Case 2
                            I95 = I8
                        Case 3 To 6
                            I95 = I8
                        Case 7 To 10
                            I95 = I8 - 4
                        Case 11 To 14
                            I95 = I8 - 8
                    End Select
                    ECEN2()
                Else
                    ' The first group of five starts at 15, with offset 12 = 3 × 4. Seven groups
                    ' of five follow, ending at 49. Example: I8 = 20 is in 20 to 24, and 20 - 17 =
                    ' 3.
                    Select Case I8
                        Case 15 To 19
                            I95 = I8 - 12
                        Case 20 To 24
                            I95 = I8 - 17
                        Case 25 To 29
                            I95 = I8 - 22
                        Case 30 To 34
                            I95 = I8 - 27
                        Case 35 To 39
                            I95 = I8 - 32
                        Case 40 To 44
                            I95 = I8 - 37
                        Case 45 To 49
                            I95 = I8 - 42
                    End Select
                    ECEN1()
                End If
            ElseIf F9A = 4 Then
                ' There are four leading groups of four, so the split is at 18. Example: I8 = 25
                ' is in 24 to 28, and 25 - 21 = 4 for ECEN1.
                If I8 >= 0 And I8 <= 18 Then
                    ' Example within the split: I8 = 16 is in 15 to 18, and 16 - 12 = 4.
                    Select Case I8
                        Case 0
                            I95 = I8
                        Case 1
                            I95 = I8
                        Case 2
                            I95 = I8
                        Case 3 To 6
                            I95 = I8
                        Case 7 To 10
                            I95 = I8 - 4
                        Case 11 To 14
                            I95 = I8 - 8
                        Case 15 To 18
                            I95 = I8 - 12
                    End Select
                    ECEN2()
                Else
                    ' The groups of five begin at 19 with offset 16 = 4 × 4. Six groups follow,
                    ' ending at 48 = 52 - 4. I8 = 48 gives 48 - 41 = 7.
                    Select Case I8
                        Case 19 To 23
                            I95 = I8 - 16
                        Case 24 To 28
                            I95 = I8 - 21
                        Case 29 To 33
                            I95 = I8 - 26
                        Case 34 To 38
                            I95 = I8 - 31
                        Case 39 To 43
                            I95 = I8 - 36
                        Case 44 To 48
                            I95 = I8 - 41
                    End Select
                    ECEN1()
                End If
            ElseIf F9A = 5 Then
                ' Five groups of four put the split at 2 + 4 × 5 = 22. I8 = 22 is the last index
                ' sent to ECEN2, and it maps to 22 - 16 = 6.
                If I8 >= 0 And I8 <= 22 Then
                    Select Case I8
                        Case 0
                            I95 = I8
                        Case 1
                            I95 = I8
                        Case 2
                            I95 = I8
                        Case 3 To 6
                            I95 = I8
                        Case 7 To 10
                            I95 = I8 - 4
                        Case 11 To 14
                            I95 = I8 - 8
                        Case 15 To 18
                            I95 = I8 - 12
                        Case 19 To 22
                            I95 = I8 - 16
                    End Select
                    ECEN2()
                Else
                    ' Five groups of five remain, covering 23 to 47. Example: I8 = 35 is in 33 to
                    ' 37, and 35 - 30 = 5. An I8 above 47 leaves I95 unchanged, and ECEN1 still
                    ' runs.
                    Select Case I8
                        Case 23 To 27
                            I95 = I8 - 20
                        Case 28 To 32
                            I95 = I8 - 25
                        Case 33 To 37
                            I95 = I8 - 30
                        Case 38 To 42
                            I95 = I8 - 35
                        Case 43 To 47
                            I95 = I8 - 40
                    End Select
                    ECEN1()
                End If
            ElseIf F9A = 6 Then
                ' Six groups of four put the split at 26. Example: I8 = 24 is in 23 to 26, and 24
                ' - 20 = 4.
                If I8 >= 0 And I8 <= 26 Then
                    Select Case I8
                        Case 0
                            I95 = I8
                        Case 1
                            I95 = I8
                        Case 2
                            I95 = I8
                        Case 3 To 6
                            I95 = I8
                        Case 7 To 10
                            I95 = I8 - 4
                        Case 11 To 14
                            I95 = I8 - 8
                        Case 15 To 18
                            I95 = I8 - 12
                        Case 19 To 22
                            I95 = I8 - 16
                        Case 23 To 26
                            I95 = I8 - 20
                    End Select
                    ECEN2()
                Else
                    ' Four groups of five cover 27 to 46. Example: I8 = 46 gives 46 - 39 = 7.
                    Select Case I8
                        Case 27 To 31
                            I95 = I8 - 24
                        Case 32 To 36
                            I95 = I8 - 29
                        Case 37 To 41
                            I95 = I8 - 34
                        Case 42 To 46
                            I95 = I8 - 39
                    End Select
                    ECEN1()
                End If
            ElseIf F9A = 7 Then
                ' Seven groups of four put the split at 30. Example: I8 = 27 is the start of the
                ' last group of four, and 27 - 24 = 3.
                If I8 >= 0 And I8 <= 30 Then
                    Select Case I8
                        Case 0
                            I95 = I8
                        Case 1
                            I95 = I8
                        Case 2
                            I95 = I8
                        Case 3 To 6
                            I95 = I8
                        Case 7 To 10
                            I95 = I8 - 4
                        Case 11 To 14
                            I95 = I8 - 8
                        Case 15 To 18
                            I95 = I8 - 12
                        Case 19 To 22
                            I95 = I8 - 16
                        Case 23 To 26
                            I95 = I8 - 20
                        Case 27 To 30
                            I95 = I8 - 24
                    End Select
                    ECEN2()
                Else
                    ' Three groups of five cover 31 to 45. Example: I8 = 38 is in 36 to 40, and 38
                    ' - 33 = 5.
                    Select Case I8
                        Case 31 To 35
                            I95 = I8 - 28
                        Case 36 To 40
                            I95 = I8 - 33
                        Case 41 To 45
                            I95 = I8 - 38
                    End Select
                    ECEN1()
                End If
            ElseIf F9A = 8 Then
                ' Eight groups of four put the split at 34. Example: I8 = 33 is in 31 to 34, and
                ' 33 - 28 = 5.
                If I8 >= 0 And I8 <= 34 Then
                    Select Case I8
                        Case 0
                            I95 = I8
                        Case 1
                            I95 = I8
                        Case 2
                            I95 = I8
                        Case 3 To 6
                            ' Subtracting 0 matches the plain copies used for the first group of
                            ' four in the other F9A branches.
                            I95 = I8 - 0
                        Case 7 To 10
                            I95 = I8 - 4
                        Case 11 To 14
                            I95 = I8 - 8
                        Case 15 To 18
                            I95 = I8 - 12
                        Case 19 To 22
                            I95 = I8 - 16
                        Case 23 To 26
                            I95 = I8 - 20
                        Case 27 To 30
                            I95 = I8 - 24
                        Case 31 To 34
                            I95 = I8 - 28
                    End Select
                    ECEN2()
                Else
                    ' Two groups of five cover 35 to 44. Example: I8 = 42 is in 40 to 44, and 42 -
                    ' 37 = 5.
                    Select Case I8
                        Case 35 To 39
                            I95 = I8 - 32
                        Case 40 To 44
                            I95 = I8 - 37
                    End Select
                    ECEN1()
                End If
            ElseIf F9A = 9 Then
                ' Nine groups of four put the split at 38. Example: I8 = 38 is in 35 to 38, and 38
                ' - 32 = 6.
                If I8 >= 0 And I8 <= 38 Then
                    Select Case I8
                        Case 0
                            I95 = I8
                        Case 1
                            I95 = I8
                        Case 2
                            I95 = I8
                        Case 3 To 6
                            I95 = I8
                        Case 7 To 10
                            I95 = I8 - 4
                        Case 11 To 14
                            I95 = I8 - 8
                        Case 15 To 18
                            I95 = I8 - 12
                        Case 19 To 22
                            I95 = I8 - 16
                        Case 23 To 26
                            I95 = I8 - 20
                        Case 27 To 30
                            I95 = I8 - 24
                        Case 31 To 34
                            I95 = I8 - 28
                        Case 35 To 38
                            I95 = I8 - 32
                    End Select
                    ECEN2()
                Else
                    ' Only one group of five remains past the nine groups of four, so I8 39 to 43
                    ' maps to 3 to 7.
                    Select Case I8
                        Case 39 To 43
                            I95 = I8 - 36
                    End Select
                    ' This ends the F9A branches of shape 1. An F9A outside 0 to 10 matches none
                    ' of them, so neither ECEN1 nor ECEN2 runs for that click.
                    ECEN1()
                End If
            End If
        ElseIf D(0) = 2 Then
            ' Shape 2 uses groups of six, sent to ECKUKEI2 with I95 in 3 to 8, and groups of
            ' fourteen, sent to ECKUKEI1 with I95 in 3 to 16. F9A 0 uses only groups of fourteen.
            ' Example: I8 = 20 is in 17 to 30, and 20 - 14 = 6.
            If F9A = 0 Then
                ' Ten groups of fourteen cover 3 to 2 + 14 × 10 = 142. Group j, counted from zero,
                ' subtracts 14 × j. Example: I8 = 100 is in 87 to 100, group 6, and 100 - 84 = 16,
                ' the last position.
                Select Case I8
                    Case 0
                        I95 = I8
                    Case 1
                        I95 = I8
                    Case 2
                        I95 = I8
                    Case 3 To 16
                        I95 = I8
                    Case 17 To 30
                        I95 = I8 - 14
                    Case 31 To 44
                        I95 = I8 - 28
                    Case 45 To 58
                        I95 = I8 - 42
                    Case 59 To 72
                        I95 = I8 - 56
                    Case 73 To 86
                        I95 = I8 - 70
                    Case 87 To 100
                        I95 = I8 - 84
                    Case 101 To 114
                        I95 = I8 - 98
                    Case 115 To 128
                        I95 = I8 - 112
                    Case 129 To 142
                        I95 = I8 - 126
                End Select
                ' ECKUKEI1 is called even when I8 is above 142, with I95 unchanged from before.
                ECKUKEI1()
            ElseIf F9A = 10 Then
                ' Ten groups of six cover 3 to 62, and all of them go to ECKUKEI2. Example: I8 =
                ' 40 is in 39 to 44, and 40 - 36 = 4. Above 62 no case matches, and ECKUKEI2 still
                ' runs with the earlier I95.
                Select Case I8
                    Case 0
                        I95 = I8
                    Case 1
                        I95 = I8
                    Case 2
                        I95 = I8
                    Case 3 To 8
                        I95 = I8
                    Case 9 To 14
                        I95 = I8 - 6
                    Case 15 To 20
                        I95 = I8 - 12
                    Case 21 To 26
                        I95 = I8 - 18
                    Case 27 To 32
                        I95 = I8 - 24
                    Case 33 To 38
                        I95 = I8 - 30
                    Case 39 To 44
                        I95 = I8 - 36
                    Case 45 To 50
                        I95 = I8 - 42
                    Case 51 To 56
                        I95 = I8 - 48
                    Case 57 To 62
                        I95 = I8 - 54
                End Select
                ECKUKEI2()
            ElseIf F9A = 1 Then
                ' One group of six, 3 to 8, goes to ECKUKEI2 together with indices 0 to 2. The
                ' split is 2 + 6 × 1 = 8.
                If I8 >= 0 And I8 <= 8 Then
                    Select Case I8
                        Case 0
                            I95 = I8
                        Case 1
                            I95 = I8
                        Case 2
                            I95 = I8
                        Case 3 To 8
                            I95 = I8
                    End Select
                    ECKUKEI2()
                Else
                    ' Nine groups of fourteen follow, covering 9 to 134, with offset 6 + 14 × j.
                    ' Example: I8 = 60 is in 51 to 64, j = 3, the offset is 48, and I95 = 12. The
                    ' last index is 2 + 6 × F9A + 14 × (10 - F9A), which is 134 here. Above it, or
                    ' for an I8 below 0 that fails the If test, no case matches and ECKUKEI1 runs
                    ' with the earlier I95.
                    Select Case I8
                        Case 9 To 22
                            I95 = I8 - 6
                        Case 23 To 36
                            I95 = I8 - 20
                        Case 37 To 50
                            I95 = I8 - 34
                        Case 51 To 64
                            I95 = I8 - 48
                        Case 65 To 78
                            I95 = I8 - 62
                        Case 79 To 92
                            I95 = I8 - 76
                        Case 93 To 106
                            I95 = I8 - 90
                        Case 107 To 120
                            I95 = I8 - 104
                        Case 121 To 134
                            I95 = I8 - 118
                    End Select
                    ECKUKEI1()
                End If
            ElseIf F9A = 2 Then
                ' For F9A 2 and up, the split point is 2 + 6 × F9A: 14 here, 26 for F9A = 4, up to
                ' 56 for F9A = 9. Indices at or below it go to ECKUKEI2.
                If I8 >= 0 And I8 <= 14 Then
                    ' Both groups of six map onto 3 to 8. Example: I8 = 12 is in 9 to 14, and 12 -
                    ' 6 = 6.
                    Select Case I8
                        Case 0
                            I95 = I8
                        Case 1
                            I95 = I8
                        Case 2
                            I95 = I8
                        Case 3 To 8
                            I95 = I8
                        Case 9 To 14
                            I95 = I8 - 6
                    End Select
                    ECKUKEI2()
                Else
                    ' Example: I8 = 30 is in 29 to 42, and 30 - 26 = 4 for ECKUKEI1.
                    Select Case I8
                        Case 15 To 28
                            I95 = I8 - 12
                        Case 29 To 42
                            I95 = I8 - 26
                        Case 43 To 56
                            I95 = I8 - 40
                        Case 57 To 70
                            I95 = I8 - 54
                        Case 71 To 84
                            I95 = I8 - 68
                        Case 85 To 98
                            I95 = I8 - 82
                        Case 99 To 112
                            I95 = I8 - 96
                        Case 113 To 126
                            I95 = I8 - 110
                    End Select
                    ECKUKEI1()
                End If
            ElseIf F9A = 3 Then
                If I8 >= 0 And I8 <= 20 Then
                    ' Three groups of six put the split at 20. Example: I8 = 20 gives 20 - 12 = 8,
                    ' the last position ECKUKEI2 receives.
                    Select Case I8
                        Case 0
                            I95 = I8
                        Case 1
                            I95 = I8
                        Case 2
                            I95 = I8
                        Case 3 To 8
                            I95 = I8
                        Case 9 To 14
                            I95 = I8 - 6
                        Case 15 To 20
                            I95 = I8 - 12
                    End Select
                    ECKUKEI2()
                Else
                    ' Seven groups of fourteen cover 21 to 118, with offset 18 + 14 × j. Example:
                    ' I8 = 50 is in 49 to 62, and 50 - 46 = 4.
                    Select Case I8
                        Case 21 To 34
                            I95 = I8 - 18
                        Case 35 To 48
                            I95 = I8 - 32
                        Case 49 To 62
                            I95 = I8 - 46
                        Case 63 To 76
                            I95 = I8 - 60
                        Case 77 To 90
                            I95 = I8 - 74
                        Case 91 To 104
                            I95 = I8 - 88
                        Case 105 To 118
                            I95 = I8 - 102
                    End Select
                    ECKUKEI1()
                End If
            ElseIf F9A = 4 Then
                ' Example with four groups of six: I8 = 17 is in 15 to 20, and 17 - 12 = 5 for
                ' ECKUKEI2. Past the split, I8 = 30 is in 27 to 40, and 30 - 24 = 6 for ECKUKEI1.
                If I8 >= 0 And I8 <= 26 Then
                    Select Case I8
                        Case 0
                            I95 = I8
                        Case 1
                            I95 = I8
                        Case 2
                            I95 = I8
                        Case 3 To 8
                            I95 = I8
                        Case 9 To 14
                            I95 = I8 - 6
                        Case 15 To 20
                            I95 = I8 - 12
                        Case 21 To 26
                            I95 = I8 - 18
                    End Select
                    ECKUKEI2()
                Else
                    ' Six groups of fourteen follow, ending at 142 - 8 × 4 = 110. I8 = 110 gives
                    ' 110 - 94 = 16.
                    Select Case I8
                        Case 27 To 40
                            I95 = I8 - 24
                        Case 41 To 54
                            I95 = I8 - 38
                        Case 55 To 68
                            I95 = I8 - 52
                        Case 69 To 82
                            I95 = I8 - 66
                        Case 83 To 96
                            I95 = I8 - 80
                        Case 97 To 110
                            I95 = I8 - 94
                    End Select
                    ECKUKEI1()
                End If
            ElseIf F9A = 5 Then
                ' Five groups of six put the split at 32. Example: I8 = 30 is in 27 to 32, and 30
                ' - 24 = 6.
                If I8 >= 0 And I8 <= 32 Then
                    Select Case I8
                        Case 0
                            I95 = I8
                        Case 1
                            I95 = I8
                        Case 2
                            I95 = I8
                        Case 3 To 8
                            I95 = I8
                        Case 9 To 14
                            I95 = I8 - 6
                        Case 15 To 20
                            I95 = I8 - 12
                        Case 21 To 26
                            I95 = I8 - 18
                        Case 27 To 32
                            I95 = I8 - 24
                    End Select
                    ECKUKEI2()
                Else
                    ' Five groups of fourteen cover 33 to 102. Example: I8 = 75 is in 75 to 88,
                    ' and 75 - 72 = 3.
                    Select Case I8
                        Case 33 To 46
                            I95 = I8 - 30
                        Case 47 To 60
                            I95 = I8 - 44
                        Case 61 To 74
                            I95 = I8 - 58
                        Case 75 To 88
                            I95 = I8 - 72
                        Case 89 To 102
                            I95 = I8 - 86
                    End Select
                    ECKUKEI1()
                End If
            ElseIf F9A = 6 Then
                ' Six groups of six put the split at 38. Example: I8 = 35 is in 33 to 38, and 35 -
                ' 30 = 5.
                If I8 >= 0 And I8 <= 38 Then
                    Select Case I8
                        Case 0
                            I95 = I8
                        Case 1
                            I95 = I8
                        Case 2
                            I95 = I8
                        Case 3 To 8
                            I95 = I8
                        Case 9 To 14
                            I95 = I8 - 6
                        Case 15 To 20
                            I95 = I8 - 12
                        Case 21 To 26
                            I95 = I8 - 18
                        Case 27 To 32
                            I95 = I8 - 24
                        Case 33 To 38
                            I95 = I8 - 30
                    End Select
                    ECKUKEI2()
                Else
                    ' Four groups of fourteen cover 39 to 94. Example: I8 = 94 gives 94 - 78 = 16,
                    ' the last position.
                    Select Case I8
                        Case 39 To 52
                            I95 = I8 - 36
                        Case 53 To 66
                            I95 = I8 - 50
                        Case 67 To 80
                            I95 = I8 - 64
                        Case 81 To 94
                            I95 = I8 - 78
                    End Select
                    ECKUKEI1()
                End If
            ElseIf F9A = 7 Then
                ' Seven groups of six put the split at 44. Example: I8 = 44 gives 44 - 36 = 8.
                If I8 >= 0 And I8 <= 44 Then
                    Select Case I8
                        Case 0
                            I95 = I8
                        Case 1
                            I95 = I8
                        Case 2
                            I95 = I8
                        Case 3 To 8
                            I95 = I8
                        Case 9 To 14
                            I95 = I8 - 6
                        Case 15 To 20
                            I95 = I8 - 12
                        Case 21 To 26
                            I95 = I8 - 18
                        Case 27 To 32
                            I95 = I8 - 24
                        Case 33 To 38
                            I95 = I8 - 30
                        Case 39 To 44
                            I95 = I8 - 36
                    End Select
                    ECKUKEI2()
                Else
                    ' Three groups of fourteen cover 45 to 86. Example: I8 = 60 is in 59 to 72,
                    ' and 60 - 56 = 4.
                    Select Case I8
                        Case 45 To 58
                            I95 = I8 - 42
                        Case 59 To 72
                            I95 = I8 - 56
                        Case 73 To 86
                            I95 = I8 - 70
                    End Select
                    ECKUKEI1()
                End If
            ElseIf F9A = 8 Then
                ' Eight groups of six put the split at 50. Example: I8 = 46 is in 45 to 50, and 46
                ' - 42 = 4.
                If I8 >= 0 And I8 <= 50 Then
                    Select Case I8
                        Case 0
                            I95 = I8
                        Case 1
                            I95 = I8
                        Case 2
                            I95 = I8
                        Case 3 To 8
                            I95 = I8
                        Case 9 To 14
                            I95 = I8 - 6
                        Case 15 To 20
                            I95 = I8 - 12
                        Case 21 To 26
                            I95 = I8 - 18
                        Case 27 To 32
                            I95 = I8 - 24
                        Case 33 To 38
                            I95 = I8 - 30
                        Case 39 To 44
                            I95 = I8 - 36
                        Case 45 To 50
                            I95 = I8 - 42
                    End Select
                    ECKUKEI2()
                Else
                    ' Two groups of fourteen cover 51 to 78. Example: I8 = 70 is in 65 to 78, and
                    ' 70 - 62 = 8.
                    Select Case I8
                        Case 51 To 64
                            I95 = I8 - 48
                        Case 65 To 78
                            I95 = I8 - 62
                    End Select
                    ECKUKEI1()
                End If
            ElseIf F9A = 9 Then
                ' Nine groups of six put the split at 56. Example: I8 = 53 is in 51 to 56, and 53
                ' - 48 = 5.
                If I8 >= 0 And I8 <= 56 Then
                    Select Case I8
                        Case 0
                            I95 = I8
                        Case 1
                            I95 = I8
                        Case 2
                            I95 = I8
                        Case 3 To 8
                            I95 = I8
                        Case 9 To 14
                            I95 = I8 - 6
                        Case 15 To 20
                            I95 = I8 - 12
                        Case 21 To 26
                            I95 = I8 - 18
                        Case 27 To 32
                            I95 = I8 - 24
                        Case 33 To 38
                            I95 = I8 - 30
                        Case 39 To 44
                            I95 = I8 - 36
                        Case 45 To 50
                            I95 = I8 - 42
                        Case 51 To 56
                            I95 = I8 - 48
                    End Select
                    ECKUKEI2()
                Else
                    ' Only one group of fourteen remains past the nine groups of six, so I8 57 to
                    ' 70 maps to 3 to 16.
                    Select Case I8
                        Case 57 To 70
                            I95 = I8 - 54
                    End Select
                    ' This ends the F9A branches of shape 2. An F9A outside 0 to 10 runs neither
                    ' ECKUKEI1 nor ECKUKEI2.
                    ECKUKEI1()
                End If
            End If
        ElseIf D(0) = 3 Then
            ' Shape 3 uses groups of eleven, sent to ECKOBAN2 with I95 in 3 to 13, and groups of
            ' thirteen, sent to ECKOBAN1 with I95 in 3 to 15. F9A 0 uses only groups of thirteen.
            ' Example: I8 = 30 is in 29 to 41, and 30 - 26 = 4.
            If F9A = 0 Then
                ' Ten groups of thirteen cover 3 to 2 + 13 × 10 = 132, and group j subtracts 13 ×
                ' j. I8 = 132 gives 132 - 117 = 15, the last position.
                Select Case I8
                    Case 0
                        I95 = I8
                    Case 1
                        I95 = I8
                    Case 2
                        I95 = I8
                    Case 3 To 15
                        I95 = I8
                    Case 16 To 28
                        I95 = I8 - 13
                    Case 29 To 41
                        I95 = I8 - 26
                    Case 42 To 54
                        I95 = I8 - 39
                    Case 55 To 67
                        I95 = I8 - 52
                    Case 68 To 80
                        I95 = I8 - 65
                    Case 81 To 93
                        I95 = I8 - 78
                    Case 94 To 106
                        I95 = I8 - 91
                    Case 107 To 119
                        I95 = I8 - 104
                    Case 120 To 132
                        I95 = I8 - 117
                End Select
                ' ECKOBAN1 is called even when I8 is above 132, with I95 unchanged from before.
                ECKOBAN1()
            ElseIf F9A = 10 Then
                ' F9A 10 uses only groups of eleven. Example: I8 = 27 is in 25 to 35, and 27 - 22
                ' = 5.
                Select Case I8
                    ' The range 3 to 112 is 2 + 11 × 10. I8 = 112 gives 112 - 99 = 13, the last
                    ' position ECKOBAN2 receives.
                    Case 0
                        I95 = I8
                    Case 1
                        I95 = I8
                    Case 2
                        I95 = I8
                    Case 3 To 13
                        I95 = I8
                    Case 14 To 24
                        I95 = I8 - 11
                    Case 25 To 35
                        I95 = I8 - 22
                    Case 36 To 46
                        I95 = I8 - 33
                    Case 47 To 57
                        I95 = I8 - 44
                    Case 58 To 68
                        I95 = I8 - 55
                    Case 69 To 79
                        I95 = I8 - 66
                    Case 80 To 90
                        I95 = I8 - 77
                    Case 91 To 101
                        I95 = I8 - 88
                    Case 102 To 112
                        I95 = I8 - 99
                End Select
                ' ECKOBAN2 is called even when I8 is above 112, with I95 unchanged from before.
                ECKOBAN2()
            ElseIf F9A = 1 Then
                ' The split is 2 + 11 × F9A: 13 here, rising by eleven per step up to 101 for F9A
                ' = 9. Indices at or below it go to ECKOBAN2.
                If I8 >= 0 And I8 <= 13 Then
                    Select Case I8
                        Case 0
                            I95 = I8
                        Case 1
                            I95 = I8
                        Case 2
                            I95 = I8
                        Case 3 To 13
                            I95 = I8
                    End Select
                    ECKOBAN2()
                Else
                    ' Nine groups of thirteen cover 14 to 130, with offset 11 + 13 × j. The last
                    ' index is 132 - 2 × F9A. Example: I8 = 70 is in 66 to 78, and 70 - 63 = 7.
                    ' Above 130, or below 0, ECKOBAN1 runs with the earlier I95.
                    Select Case I8
                        Case 14 To 26
                            I95 = I8 - 11
                        Case 27 To 39
                            I95 = I8 - 24
                        Case 40 To 52
                            I95 = I8 - 37
                        Case 53 To 65
                            I95 = I8 - 50
                        Case 66 To 78
                            I95 = I8 - 63
                        Case 79 To 91
                            I95 = I8 - 76
                        Case 92 To 104
                            I95 = I8 - 89
                        Case 105 To 117
                            I95 = I8 - 102
                        Case 118 To 130
                            I95 = I8 - 115
                    End Select
                    ECKOBAN1()
                End If
            ElseIf F9A = 2 Then
                If I8 >= 0 And I8 <= 24 Then
                    ' Two groups of eleven put the split at 24. Example: I8 = 20 is in 14 to 24,
                    ' and 20 - 11 = 9.
                    Select Case I8
                        Case 0
                            I95 = I8
                        Case 1
                            I95 = I8
                        Case 2
                            I95 = I8
                        Case 3 To 13
                            I95 = I8
                        Case 14 To 24
                            I95 = I8 - 11
                    End Select
                    ECKOBAN2()
                Else
                    ' Eight groups of thirteen cover 25 to 128. Example: I8 = 100 is in 90 to 102,
                    ' and 100 - 87 = 13.
                    Select Case I8
                        Case 25 To 37
                            I95 = I8 - 22
                        Case 38 To 50
                            I95 = I8 - 35
                        Case 51 To 63
                            I95 = I8 - 48
                        Case 64 To 76
                            I95 = I8 - 61
                        Case 77 To 89
                            I95 = I8 - 74
                        Case 90 To 102
                            I95 = I8 - 87
                        Case 103 To 115
                            I95 = I8 - 100
                        Case 116 To 128
                            I95 = I8 - 113
                    End Select
                    ECKOBAN1()
                End If
            ElseIf F9A = 3 Then
                If I8 >= 0 And I8 <= 35 Then
                    ' Three groups of eleven put the split at 35. Example: I8 = 35 gives 35 - 22 =
                    ' 13.
                    Select Case I8
                        Case 0
                            I95 = I8
                        Case 1
                            I95 = I8
                        Case 2
                            I95 = I8
                        Case 3 To 13
                            I95 = I8
                        Case 14 To 24
                            I95 = I8 - 11
                        Case 25 To 35
                            I95 = I8 - 22
                    End Select
                    ECKOBAN2()
                Else
                    ' Seven groups of thirteen cover 36 to 126. Example: I8 = 36 gives 36 - 33 =
                    ' 3.
                    Select Case I8
                        Case 36 To 48
                            I95 = I8 - 33
                        Case 49 To 61
                            I95 = I8 - 46
                        Case 62 To 74
                            I95 = I8 - 59
                        Case 75 To 87
                            I95 = I8 - 72
                        Case 88 To 100
                            I95 = I8 - 85
                        Case 101 To 113
                            I95 = I8 - 98
                        Case 114 To 126
                            I95 = I8 - 111
                    End Select
                    ECKOBAN1()
                End If
            ElseIf F9A = 4 Then
                ' Four groups of eleven cover indices 3 to 46 and go to ECKOBAN2. Example: I8 = 40
                ' is in 36 to 46, and 40 - 33 = 7.
                If I8 >= 0 And I8 <= 46 Then
                    Select Case I8
                        Case 0
                            I95 = I8
                        Case 1
                            I95 = I8
                        Case 2
                            I95 = I8
                        Case 3 To 13
                            I95 = I8
                        Case 14 To 24
                            I95 = I8 - 11
                        Case 25 To 35
                            I95 = I8 - 22
                        Case 36 To 46
                            I95 = I8 - 33
                    End Select
                    ECKOBAN2()
                Else
                    ' Groups of thirteen follow the split. Example: I8 = 50 is in 47 to 59, and 50
                    ' - 44 = 6.
                    Select Case I8
                        Case 47 To 59
                            I95 = I8 - 44
                        Case 60 To 72
                            I95 = I8 - 57
                        Case 73 To 85
                            I95 = I8 - 70
                        Case 86 To 98
                            I95 = I8 - 83
                        Case 99 To 111
                            I95 = I8 - 96
                        Case 112 To 124
                            I95 = I8 - 109
                    End Select
                    ' Six groups of thirteen end at 132 - 2 × 4 = 124. Above that no case matches,
                    ' and I95 keeps its earlier value.
                    ECKOBAN1()
                End If
            ElseIf F9A = 5 Then
                ' Five groups of eleven put the split at 57. Example: I8 = 50 is in 47 to 57, and
                ' 50 - 44 = 6.
                If I8 >= 0 And I8 <= 57 Then
                    Select Case I8
                        Case 0
                            I95 = I8
                        Case 1
                            I95 = I8
                        Case 2
                            I95 = I8
                        Case 3 To 13
                            I95 = I8
                        Case 14 To 24
                            I95 = I8 - 11
                        Case 25 To 35
                            I95 = I8 - 22
                        Case 36 To 46
                            I95 = I8 - 33
                        Case 47 To 57
                            I95 = I8 - 44
                    End Select
                    ECKOBAN2()
                Else
                    ' Five groups of thirteen cover 58 to 122. Example: I8 = 122 gives 122 - 107 =
                    ' 15.
                    Select Case I8
                        Case 58 To 70
                            I95 = I8 - 55
                        Case 71 To 83
                            I95 = I8 - 68
                        Case 84 To 96
                            I95 = I8 - 81
                        Case 97 To 109
                            I95 = I8 - 94
                        Case 110 To 122
                            I95 = I8 - 107
                    End Select
                    ECKOBAN1()
                End If
            ElseIf F9A = 6 Then
                ' Six groups of eleven put the split at 68. Example: I8 = 60 is in 58 to 68, and
                ' 60 - 55 = 5.
                If I8 >= 0 And I8 <= 68 Then
                    Select Case I8
                        Case 0
                            I95 = I8
                        Case 1
                            I95 = I8
                        Case 2
                            I95 = I8
                        Case 3 To 13
                            I95 = I8
                        Case 14 To 24
                            I95 = I8 - 11
                        Case 25 To 35
                            I95 = I8 - 22
                        Case 36 To 46
                            I95 = I8 - 33
                        Case 47 To 57
                            I95 = I8 - 44
                        Case 58 To 68
                            I95 = I8 - 55
                    End Select
                    ECKOBAN2()
                Else
                    ' Four groups of thirteen cover 69 to 120. Example: I8 = 85 is in 82 to 94,
                    ' and 85 - 79 = 6.
                    Select Case I8
                        Case 69 To 81
                            I95 = I8 - 66
                        Case 82 To 94
                            I95 = I8 - 79
                        Case 95 To 107
                            I95 = I8 - 92
                        Case 108 To 120
                            I95 = I8 - 105
                    End Select
                    ECKOBAN1()
                End If
            ElseIf F9A = 7 Then
                ' Seven groups of eleven put the split at 79. Example: I8 = 79 gives 79 - 66 = 13.
                If I8 >= 0 And I8 <= 79 Then
                    Select Case I8
                        Case 0
                            I95 = I8
                        Case 1
                            I95 = I8
                        Case 2
                            I95 = I8
                        Case 3 To 13
                            I95 = I8
                        Case 14 To 24
                            I95 = I8 - 11
                        Case 25 To 35
                            I95 = I8 - 22
                        Case 36 To 46
                            I95 = I8 - 33
                        Case 47 To 57
                            I95 = I8 - 44
                        Case 58 To 68
                            I95 = I8 - 55
                        Case 69 To 79
                            I95 = I8 - 66
                    End Select
                    ECKOBAN2()
                Else
                    ' Three groups of thirteen cover 80 to 118. Example: I8 = 110 is in 106 to
                    ' 118, and 110 - 103 = 7.
                    Select Case I8
                        Case 80 To 92
                            I95 = I8 - 77
                        Case 93 To 105
                            I95 = I8 - 90
                        Case 106 To 118
                            I95 = I8 - 103
                    End Select
                    ECKOBAN1()
                End If
            ElseIf F9A = 8 Then
                ' Eight groups of eleven put the split at 90. Example: I8 = 82 is in 80 to 90, and
                ' 82 - 77 = 5.
                If I8 >= 0 And I8 <= 90 Then
                    Select Case I8
                        Case 0
                            I95 = I8
                        Case 1
                            I95 = I8
                        Case 2
                            I95 = I8
                        Case 3 To 13
                            I95 = I8
                        Case 14 To 24
                            I95 = I8 - 11
                        Case 25 To 35
                            I95 = I8 - 22
                        Case 36 To 46
                            I95 = I8 - 33
                        Case 47 To 57
                            I95 = I8 - 44
                        Case 58 To 68
                            I95 = I8 - 55
                        Case 69 To 79
                            I95 = I8 - 66
                        Case 80 To 90
                            I95 = I8 - 77
                    End Select
                    ECKOBAN2()
                Else
                    ' Two groups of thirteen cover 91 to 116. Example: I8 = 95 is in 91 to 103,
                    ' and 95 - 88 = 7.
                    Select Case I8
                        Case 91 To 103
                            I95 = I8 - 88
                        Case 104 To 116
                            I95 = I8 - 101
                    End Select
                    ECKOBAN1()
                End If
            ElseIf F9A = 9 Then
                ' Nine groups of eleven put the split at 101. Example: I8 = 101 gives 101 - 88 =
                ' 13.
                If I8 >= 0 And I8 <= 101 Then
                    Select Case I8
                        Case 0
                            I95 = I8
                        Case 1
                            I95 = I8
                        Case 2
                            I95 = I8
                        Case 3 To 13
                            I95 = I8
                        Case 14 To 24
                            I95 = I8 - 11
                        Case 25 To 35
                            I95 = I8 - 22
                        Case 36 To 46
                            I95 = I8 - 33
                        Case 47 To 57
                            I95 = I8 - 44
                        Case 58 To 68
                            I95 = I8 - 55
                        Case 69 To 79
                            I95 = I8 - 66
                        Case 80 To 90
                            I95 = I8 - 77
                        Case 91 To 101
                            I95 = I8 - 88
                    End Select
                    ECKOBAN2()
                Else
                    ' Only one group of thirteen remains past the nine groups of eleven, so I8 102
                    ' to 114 maps to 3 to 15.
                    Select Case I8
                        Case 102 To 114
                            I95 = I8 - 99
                    End Select
                    ' This ends the F9A branches of shape 3. An F9A outside 0 to 10 runs neither
                    ' ECKOBAN1 nor ECKOBAN2.
                    ECKOBAN1()
                End If
            End If
        ElseIf D(0) = 4 Then
            ' Shape 4 prints instead of laying out. Indices 0 to 2 each have their own document,
            ' with BPNON set to 1 to 3. From 3 up, the document repeats every 13 indices, so (I8 -
            ' 3) Mod 13 picks it. An I8 above 132 matches no case, and nothing is printed.
            Select Case I8
                ' Items 1 to 3 assign BPNON as a constant rather than from I6. Since I6 = I8 + 1,
                ' the constant still equals the item number for these three.
                Case 0
                    ' BPNON is assigned before Print() because Print() raises its page events
                    ' before it returns. Anything run during printing therefore already sees the
                    ' new value.
                    Try
                        BPNON = 1
                        PrintDocument1.Print()
                    Catch ex As Exception When Err.Number = 482
                        ' The filtered clause and the general clause show the same warning, that
                        ' the printer is off or not connected. Any exception from printing ends in
                        ' this message, and the handler then returns normally.
                        MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                    Catch ex As Exception
                        ' An exception that fails the filter above falls through to this clause
                        ' and gets the same message.
                        MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                    End Try
                ' Item 2 prints PrintDocument2 with BPNON = 2, and it has the same two Catch
                ' clauses as item 1.
                Case 1
                    Try
                        BPNON = 2
                        PrintDocument2.Print()
                    Catch ex As Exception When Err.Number = 482
                        MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                    Catch ex As Exception
                        MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                    End Try
                ' Item 3 prints PrintDocument3 with BPNON = 3. Unlike items 1 and 2, it uses a
                ' single bare Catch.
                Case 2
                    Try
                        BPNON = 3
                        PrintDocument3.Print()
                    Catch
                        ' The bare Catch takes any exception raised while printing. It shows the
                        ' warning once and does not retry.
                        MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                    End Try
                ' Example: item 30 gives I8 = 29, and (29 - 3) Mod 13 = 0, so PrintDocument4
                ' prints with BPNON = 30.
                Case 3, 16, 29, 42, 55, 68, 81, 94, 107, 120
                    ' This case and the twelve after it share one pattern: assign BPNON, print one
                    ' document, and show the same warning for any exception.
                    Try
                        ' From here on, BPNON gets the one-based item number, not a position
                        ' within a group. Its values therefore run from 4 to 133, not 1 to 13.
                        BPNON = I6
                        PrintDocument4.Print()
                    Catch
                        MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                    End Try
                ' Residue 1. Example: I8 = 17 gives (17 - 3) Mod 13 = 1, so PrintDocument5 prints
                ' with BPNON = 18.
                Case 4, 17, 30, 43, 56, 69, 82, 95, 108, 121
                    Try
                        BPNON = I6
                        PrintDocument5.Print()
                    Catch
                        MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                    End Try
                ' Residue 2. Example: I8 = 44 gives 41 Mod 13 = 2, so PrintDocument6 prints with
                ' BPNON = 45.
                Case 5, 18, 31, 44, 57, 70, 83, 96, 109, 122
                    Try
                        BPNON = I6
                        PrintDocument6.Print()
                    Catch
                        MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                    End Try
                ' From here the document numbers do not follow the residues in order: residue 3
                ' uses PrintDocument8. Example: I8 = 58 gives 55 Mod 13 = 3, and BPNON = 59.
                Case 6, 19, 32, 45, 58, 71, 84, 97, 110, 123
                    Try
                        BPNON = I6
                        PrintDocument8.Print()
                    Catch
                        MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                    End Try
                ' Residue 4 uses PrintDocument16. Example: I8 = 124 gives 121 Mod 13 = 4, and
                ' BPNON = 125.
                Case 7, 20, 33, 46, 59, 72, 85, 98, 111, 124
                    Try
                        BPNON = I6
                        PrintDocument16.Print()
                    Catch
                        MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                    End Try
                ' Residue 5 uses PrintDocument17. Example: I8 = 8 gives 5 Mod 13 = 5, and BPNON =
                ' 9.
                Case 8, 21, 34, 47, 60, 73, 86, 99, 112, 125
                    Try
                        BPNON = I6
                        PrintDocument17.Print()
                    Catch
                        MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                    End Try
                ' Residue 6 uses PrintDocument19. Example: I8 = 61 gives 58 Mod 13 = 6, and BPNON
                ' = 62.
                Case 9, 22, 35, 48, 61, 74, 87, 100, 113, 126
                    Try
                        BPNON = I6
                        PrintDocument19.Print()
                    Catch
                        MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                    End Try
                ' Residue 7 uses PrintDocument20. Example: I8 = 101 gives 98 Mod 13 = 7, and BPNON
                ' = 102.
                Case 10, 23, 36, 49, 62, 75, 88, 101, 114, 127
                    Try
                        BPNON = I6
                        PrintDocument20.Print()
                    Catch
                        MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                    End Try
                ' Residue 8 uses PrintDocument22. Example: I8 = 37 gives 34 Mod 13 = 8, and BPNON
                ' = 38.
                Case 11, 24, 37, 50, 63, 76, 89, 102, 115, 128
                    Try
                        BPNON = I6
                        PrintDocument22.Print()
                    Catch
                        MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                    End Try
                ' Residue 9 uses PrintDocument30, which comes before PrintDocument23 in this
                ' order. Example: I8 = 90 gives 87 Mod 13 = 9, and BPNON = 91.
                Case 12, 25, 38, 51, 64, 77, 90, 103, 116, 129
                    Try
                        BPNON = I6
                        PrintDocument30.Print()
                    Catch
                        MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                    End Try
                ' Residue 10 uses PrintDocument23. Example: I8 = 130 gives 127 Mod 13 = 10, and
                ' BPNON = 131.
                Case 13, 26, 39, 52, 65, 78, 91, 104, 117, 130
                    Try
                        BPNON = I6
                        PrintDocument23.Print()
                    Catch
                        MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                    End Try
                ' Residue 11 uses PrintDocument31. Example: I8 = 27 gives 24 Mod 13 = 11, and
                ' BPNON = 28.
                Case 14, 27, 40, 53, 66, 79, 92, 105, 118, 131
                    Try
                        BPNON = I6
                        PrintDocument31.Print()
                    Catch
                        MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                    End Try
                ' Residue 12 uses PrintDocument32. Example: I8 = 132 gives 129 Mod 13 = 12, and
                ' BPNON = 133, the largest item this Select prints.
                Case 15, 28, 41, 54, 67, 80, 93, 106, 119, 132
                    Try
                        BPNON = I6
                        PrintDocument32.Print()
                    Catch
                        MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                    End Try
            End Select
        End If
    End Sub

End Class
