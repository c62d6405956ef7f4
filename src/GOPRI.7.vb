' Converts the position chosen in NumericUpDown1 into a slot number inside a repeating group of
' positions, for two layouts with different group sizes. ENtCaseNo splits the positions into ten
' groups of 4 or 5, and KUKEICaseNo splits them into ten groups of 6 or 14. In both methods F9A
' sets how many of the leading groups are the short kind, from none at 0 to all ten at 10. A
' position in a short group yields a slot in the ...CaseNo2 field, a position in a long group
' yields a slot in the ...CaseNo1 field, and the other field is left at 0. Both methods overwrite
' I6, I8 and I95, so each call replaces what the other left there.
Imports System
Imports System.Data.OleDb
Imports Microsoft.VisualBasic
Imports System.Media
Imports System.IO.Ports
Imports System.Management

Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Maps I8 to a slot of 3 to 7 in a five-wide group, or 3 to 6 in a four-wide group. Each case
    ''' subtracts the constant that moves its group's first position back to 3. For F9A = k in 1 to
    ''' 9, the first k groups are four-wide and cover I8 = 3 to 2 + 4k. The remaining 10 - k groups
    ''' are five-wide and end at I8 = 52 - k. F9A = 0 gives ten five-wide groups and F9A = 10 gives
    ''' ten four-wide groups.
    ''' </summary>
    Private Sub ENtCaseNo()
        ' Convert.ToInt32 rounds a Decimal with a fractional part to the nearest integer, with
        ' halves going to the even neighbour.
        I6 = Convert.ToInt32(NumericUpDown1.Value)
        ' Positions are handled one lower than the control shows, so slot 3 of the first group
        ' corresponds to a control value of 4.
        I8 = I6 - 1
        ' Both outputs are cleared first, so after a call only the field for the group kind that
        ' was matched can hold a slot.
        ENCaseNo1 = 0
        ENCaseNo2 = 0
        ' An F9A value outside 0 to 10 matches no branch, so both outputs stay at 0.
        If F9A = 0 Then

            ' Ten five-wide groups cover I8 = 3 to 52. For example, I8 = 14 falls in 13 To 17 and
            ' gives 14 - 10 = 4. I95 is not cleared here, so an I8 outside 3 to 52 matches no case
            ' and keeps the value I95 held before.
            Select Case I8
                Case 3 To 7
                    I95 = I8
                Case 8 To 12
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
                    I95 = I8 - 45
            End Select

            ' In this branch the five-wide slot goes to ENCaseNo1.
            ENCaseNo1 = I95
        ElseIf F9A = 10 Then

            ' Ten four-wide groups cover I8 = 3 to 42, and each offset is a multiple of 4. For
            ' example, I8 = 21 is in 19 To 22 and yields 21 - 16 = 5.
            Select Case I8
                Case 3 To 6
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
                    I95 = I8 - 36
            End Select

            ' Four-wide slots are stored in ENCaseNo2, here and in each mixed branch below.
            ENCaseNo2 = I95
        ElseIf F9A = 1 Then
            ' The single leading four-wide group spans I8 = 3 to 6, so those positions map
            ' unchanged.
            If I8 >= 3 And I8 <= 6 Then
                Select Case I8
                    Case 3 To 6
                        I95 = I8
                End Select

                ENCaseNo2 = I95
            Else
                ' The nine five-wide groups start at 7, so each offset is 4 plus a multiple of 5.
                ' For example, I8 = 9 gives 9 - 4 = 5. An I8 below 3 or above 51 also takes this
                ' path and matches no case.
                Select Case I8
                    Case 7 To 11
                        I95 = I8 - 4
                    Case 12 To 16
                        I95 = I8 - 9
                        ' EN1 is called only for I8 = 12 to 16. At that point I95 already holds
                        ' the new slot, but ENCaseNo1 is still the 0 set at the top.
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
                        I95 = I8 - 44
                End Select

                ENCaseNo1 = I95
            End If
        ElseIf F9A = 2 Then
            ' Two four-wide groups cover I8 = 3 to 10: positions 3 to 6 map unchanged, and 7 to 10
            ' have 4 subtracted.
            If I8 >= 3 And I8 <= 10 Then
                Select Case I8
                    Case 3 To 6
                        I95 = I8
                    Case 7 To 10
                        I95 = I8 - 4
                End Select

                ENCaseNo2 = I95
            Else
                ' Five-wide groups begin at 11, after the eight four-wide positions, and end at
                ' 50. For example, I8 = 27 is in 26 To 30 and gives 27 - 23 = 4.
                Select Case I8
                    Case 3 To 6
                        I95 = I8
                    Case 7 To 10
                        I95 = I8 - 4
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

                ENCaseNo1 = I95
            End If
        ElseIf F9A = 3 Then
            ' Three four-wide groups end at 14. Worked example: a control value of 12 gives I8 =
            ' 11, which hits 11 To 14 and stores 11 - 8 = 3 in ENCaseNo2.
            If I8 >= 3 And I8 <= 14 Then
                Select Case I8
                    Case 3 To 6
                        I95 = I8
                    Case 7 To 10
                        I95 = I8 - 4
                    Case 11 To 14
                        I95 = I8 - 8
                End Select

                ENCaseNo2 = I95
            Else
                ' Seven five-wide groups cover 15 to 49. Worked example: a control value of 25
                ' gives I8 = 24, which falls in 20 To 24, so ENCaseNo1 = 24 - 17 = 7 and ENCaseNo2
                ' stays 0.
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

                ENCaseNo1 = I95
            End If
        ElseIf F9A = 4 Then
            ' From here, each step of F9A moves the end of the four-wide part up by 4 (to 18, 22,
            ' 26, 30, 34 and 38) and drops one five-wide group from the tail.
            If I8 >= 3 And I8 <= 18 Then
                Select Case I8
                    Case 3 To 6
                        I95 = I8
                    Case 7 To 10
                        I95 = I8 - 4
                    Case 11 To 14
                        I95 = I8 - 8
                    Case 15 To 18
                        I95 = I8 - 12
                End Select

                ENCaseNo2 = I95
            Else
                ' The first five-wide offset equals 4 × F9A, here 16, so I8 = 19 maps to 3. Each
                ' later group adds 5 to the offset, up to the last group at 44 To 48.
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

                ENCaseNo1 = I95
            End If
        ElseIf F9A = 5 Then
            ' With F9A = 5 there are five groups of each kind: four-wide up to I8 = 22, then
            ' five-wide groups.
            If I8 >= 3 And I8 <= 22 Then
                Select Case I8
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

                ENCaseNo2 = I95
            Else
                ' The five-wide part runs from 23 to 47. For example, I8 = 30 is in 28 To 32 and
                ' gives 30 - 25 = 5.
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

                ENCaseNo1 = I95
            End If
        ElseIf F9A = 6 Then
            ' Six four-wide groups end at 26. For example, I8 = 24 is in 23 To 26 and gives 24 -
            ' 20 = 4.
            If I8 >= 3 And I8 <= 26 Then
                Select Case I8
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

                ENCaseNo2 = I95
            Else
                ' Four five-wide groups cover 27 to 46, starting with offset 24 = 4 × 6.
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

                ENCaseNo1 = I95
            End If
        ElseIf F9A = 7 Then
            ' Seven four-wide groups reach I8 = 30.
            If I8 >= 3 And I8 <= 30 Then
                Select Case I8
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

                ENCaseNo2 = I95
            Else
                ' Three five-wide groups cover 31 to 45. For example, I8 = 38 is in 36 To 40 and
                ' gives 38 - 33 = 5.
                Select Case I8
                    Case 31 To 35
                        I95 = I8 - 28
                    Case 36 To 40
                        I95 = I8 - 33
                    Case 41 To 45
                        I95 = I8 - 38
                End Select

                ENCaseNo1 = I95
            End If
        ElseIf F9A = 8 Then
            ' Eight four-wide groups reach I8 = 34.
            If I8 >= 3 And I8 <= 34 Then
                Select Case I8
                    Case 3 To 6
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

                ENCaseNo2 = I95
            Else
                ' Only two five-wide groups remain here, 35 to 44, with offsets 32 and 37.
                Select Case I8
                    Case 35 To 39
                        I95 = I8 - 32
                    Case 40 To 44
                        I95 = I8 - 37
                End Select

                ENCaseNo1 = I95
            End If
        ElseIf F9A = 9 Then
            ' Nine four-wide groups reach I8 = 38. For example, I8 = 37 gives 37 - 32 = 5.
            If I8 >= 3 And I8 <= 38 Then
                Select Case I8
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

                ENCaseNo2 = I95
            Else
                ' A single five-wide group, 39 To 43, remains. A larger I8 matches nothing, and
                ' ENCaseNo1 takes I95 as it stood.
                Select Case I8
                    Case 39 To 43
                        I95 = I8 - 36
                End Select

                ENCaseNo1 = I95
            End If
        End If
    End Sub
    ''' <summary>
    ''' Uses the same scheme as ENtCaseNo, but with short groups of 6 (slots 3 to 8) and long groups
    ''' of 14 (slots 3 to 16), writing KUKEICaseNo2 and KUKEICaseNo1. For F9A = k, the first k
    ''' groups are six-wide and cover I8 = 3 to 2 + 6k. The rest are fourteen-wide and end at I8 =
    ''' 142 - 8k. No branch here calls another method.
    ''' </summary>
    Private Sub KUKEICaseNo()
        ' I8 is recomputed from the control rather than taken from ENtCaseNo, so this method does
        ' not depend on that one running first.
        I6 = Convert.ToInt32(NumericUpDown1.Value)
        I8 = I6 - 1
        KUKEICaseNo1 = 0
        KUKEICaseNo2 = 0
        ' As above, an F9A value outside 0 to 10 leaves both outputs at 0.
        If F9A = 0 Then

            ' Ten fourteen-wide groups cover I8 = 3 to 142. For example, I8 = 50 is in 45 To 58
            ' and gives 50 - 42 = 8.
            Select Case I8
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

            ' With no six-wide groups, every matched slot goes to KUKEICaseNo1.
            KUKEICaseNo1 = I95
        ElseIf F9A = 10 Then

            ' Ten six-wide groups cover I8 = 3 to 62 and yield slots 3 to 8. For example, I8 = 40
            ' is in 39 To 44 and gives 40 - 36 = 4.
            Select Case I8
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

            ' The six-wide slot lands in KUKEICaseNo2, and KUKEICaseNo1 stays 0.
            KUKEICaseNo2 = I95

        ElseIf F9A = 1 Then
            ' One six-wide group, I8 = 3 to 8, maps unchanged.
            If I8 >= 3 And I8 <= 8 Then
                Select Case I8
                    Case 3 To 8
                        I95 = I8
                End Select

                KUKEICaseNo2 = I95
            Else
                ' Fourteen-wide groups start at 9, after six positions, so each offset is 6 plus a
                ' multiple of 14. So I8 = 9 gives 3, I8 = 22 gives 16, and I8 = 23 gives 3 again.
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

                KUKEICaseNo1 = I95
            End If
        ElseIf F9A = 2 Then
            ' Worked example: a control value of 10 gives I8 = 9, which is in 9 To 14, so
            ' KUKEICaseNo2 = 3.
            If I8 >= 3 And I8 <= 14 Then
                Select Case I8
                    Case 3 To 8
                        I95 = I8
                    Case 9 To 14
                        I95 = I8 - 6
                End Select

                KUKEICaseNo2 = I95
            Else
                ' Worked example: a control value of 31 gives I8 = 30, which is in 29 To 42, so
                ' KUKEICaseNo1 = 30 - 26 = 4.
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

                KUKEICaseNo1 = I95
            End If
        ElseIf F9A = 3 Then
            ' Three six-wide groups end at 20. Each later value of F9A extends this part by 6 (to
            ' 26, 32, 38, 44, 50 and 56).
            If I8 >= 3 And I8 <= 20 Then
                Select Case I8
                    Case 3 To 8
                        I95 = I8
                    Case 9 To 14
                        I95 = I8 - 6
                    Case 15 To 20
                        I95 = I8 - 12
                End Select

                KUKEICaseNo2 = I95
            Else
                ' Seven fourteen-wide groups cover 21 to 118, starting with offset 18 = 6 × 3.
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

                KUKEICaseNo1 = I95
            End If
        ElseIf F9A = 4 Then
            ' Four six-wide groups reach I8 = 26.
            If I8 >= 3 And I8 <= 26 Then
                Select Case I8
                    Case 3 To 8
                        I95 = I8
                    Case 9 To 14
                        I95 = I8 - 6
                    Case 15 To 20
                        I95 = I8 - 12
                    Case 21 To 26
                        I95 = I8 - 18
                End Select

                KUKEICaseNo2 = I95
            Else
                ' The first fourteen-wide offset equals 6 × F9A, here 24, so I8 = 27 maps to 3.
                ' The last group, 97 To 110, ends the range.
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

                KUKEICaseNo1 = I95
            End If
        ElseIf F9A = 5 Then
            ' Five six-wide groups reach I8 = 32.
            If I8 >= 3 And I8 <= 32 Then
                Select Case I8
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

                KUKEICaseNo2 = I95
            Else
                ' Five fourteen-wide groups cover 33 to 102. For example, I8 = 60 is in 47 To 60
                ' and gives 60 - 44 = 16.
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

                KUKEICaseNo1 = I95
            End If
        ElseIf F9A = 6 Then
            ' Six six-wide groups reach I8 = 38.
            If I8 >= 3 And I8 <= 38 Then
                Select Case I8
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

                KUKEICaseNo2 = I95
            Else
                ' Four fourteen-wide groups cover 39 to 94.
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

                KUKEICaseNo1 = I95
            End If
        ElseIf F9A = 7 Then
            ' Seven six-wide groups reach I8 = 44.
            If I8 >= 3 And I8 <= 44 Then
                Select Case I8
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

                KUKEICaseNo2 = I95
            Else
                ' Three fourteen-wide groups cover 45 to 86.
                Select Case I8
                    Case 45 To 58
                        I95 = I8 - 42
                    Case 59 To 72
                        I95 = I8 - 56
                    Case 73 To 86
                        I95 = I8 - 70
                End Select

                KUKEICaseNo1 = I95
            End If
        ElseIf F9A = 8 Then
            ' Eight six-wide groups reach I8 = 50.
            If I8 >= 3 And I8 <= 50 Then
                Select Case I8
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

                KUKEICaseNo2 = I95
            Else
                ' Two fourteen-wide groups cover 51 to 78, with offsets 48 and 62.
                Select Case I8
                    Case 51 To 64
                        I95 = I8 - 48
                    Case 65 To 78
                        I95 = I8 - 62
                End Select

                KUKEICaseNo1 = I95
            End If
        ElseIf F9A = 9 Then
            ' Nine six-wide groups reach I8 = 56. For example, I8 = 55 gives 55 - 48 = 7.
            If I8 >= 3 And I8 <= 56 Then
                Select Case I8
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

                KUKEICaseNo2 = I95
            Else
                ' Only one fourteen-wide group, 57 To 70, remains. A larger I8 matches nothing,
                ' and KUKEICaseNo1 takes I95 as it stood.
                Select Case I8
                    Case 57 To 70
                        I95 = I8 - 54
                End Select

                KUKEICaseNo1 = I95
            End If
        End If
    End Sub
End Class
