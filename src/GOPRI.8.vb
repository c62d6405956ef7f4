Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Turns the page chosen in NumericUpDown1 into I95 and calls the routine for that page. When
    ''' D(0) = 4 it instead attaches one of the fixed PrintDocuments to the preview. D(0) outside 1
    ''' to 4 does nothing. For D(0) = 1 to 3 the pages follow one rule. I8 0, 1 and 2 keep I95 = I8.
    ''' Later pages fall into ten consecutive sections. The first F9A sections use the shorter
    ''' length and the rest use the longer one. I95 = 3 + position within the section, so the first
    ''' page of every section gives 3.
    ''' </summary>
    Private Sub PageSet()
        ' Mono's preview leaves its own controller on the document it previewed: give it back the
        ' report's one so that it prints.
        PrintPreviewControl1.Document.PrintController = MonoPrintController.ForThisRuntime()
        ' I6 is the page number as shown in the control and is one-based.
        I6 = NumericUpDown1.Value
        ' I8 is zero-based, so the first page is 0. A control value of 0 or less makes I8
        ' negative. No Case then matches, and I95 keeps its previous value.
        I8 = I6 - 1

        ' Sections here are 4 pages (EN2) or 5 pages (EN1). The last page covered is I8 = 52 -
        ' F9A, for example 47 when F9A = 5. Past that, no Case matches and I95 is not changed.
        If D(0) = 1 Then
            ' F9A = 0 means ten 5-page sections covering I8 3 to 52, all handled by EN1, including
            ' pages 0 to 2.
            If F9A = 0 Then
                ' This chain of F9A tests has no Else, so an F9A outside 0 to 10 matches no
                ' branch: neither EN1 nor EN2 runs, and I95 is not touched.
                Select Case I8
                    ' Pages 0, 1 and 2 come before the first section and are passed through
                    ' unchanged.
                    Case 0
                        I95 = I8
                    ' Cases 0, 1 and 2 and Case 3 To 7 all assign I95 = I8. Together they act as a
                    ' single range from 0 to 7 with no offset.
                    Case 1
                        I95 = I8
                    Case 2
                        I95 = I8
                    ' The first section needs no offset, so I95 runs 3 to 7.
                    Case 3 To 7
                        I95 = I8
                    Case 8 To 12
                        ' Each later section subtracts 5 more. For I8 = 10 (section 8 to 12), I95
                        ' = 10 - 5 = 5.
                        I95 = I8 - 5
                    ' I8 = 13, the first page of this section, gives I95 = 13 - 10 = 3. I8 = 17
                    ' gives 7, so I95 again spans 3 to 7.
                    Case 13 To 17
                        I95 = I8 - 10
                    ' In this Select each offset equals the section start minus 3. Here 18 - 3 =
                    ' 15, so I8 = 20 gives 5.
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
                    ' The last section ends at I8 = 52, which is 3 + 5 × 10 - 1. I8 = 52 gives I95
                    ' = 7, and I8 = 53 matches nothing.
                    Case 48 To 52
                        I95 = I8 - 45
                End Select
                ' EN1 runs even when no Case matched, and then works with whatever I95 already
                ' held.
                EN1()
                Exit Sub
            ElseIf F9A = 10 Then
                ' All ten sections are 4-page ones here, so EN2 takes every page, including pages
                ' 0 to 2, and I95 stays within 0 to 6. The last section, 39 to 42, ends at 52 - 10
                ' = 42.
                Select Case I8
                    Case 0
                        I95 = I8
                    Case 1
                        I95 = I8
                    Case 2
                        I95 = I8
                    Case 3 To 6
                        ' Subtracting 0 leaves I95 = I8, so I8 3 to 6 pass through as 3 to 6.
                        I95 = I8 - 0
                    Case 7 To 10
                        ' For I8 = 9, I95 = 9 - 4 = 5. The offset grows by 4 per section and
                        ' always equals the section start minus 3.
                        I95 = I8 - 4
                    Case 11 To 14
                        I95 = I8 - 8
                    Case 15 To 18
                        I95 = I8 - 12
                    Case 19 To 22
                        ' I8 = 19, the first page of this section, gives 19 - 16 = 3.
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
                        ' The final section: I8 = 42 gives 42 - 36 = 6, the top of EN2's 3 to 6
                        ' range. I8 = 43 or more matches no Case.
                        I95 = I8 - 36
                End Select
                EN2()
                Exit Sub
            ElseIf F9A = 1 Then
                ' One short section comes first, so the boundary is 2 + 4 × 1 = 6. Everything up
                ' to it, including pages 0 to 2, goes to EN2. With F9A from 1 to 10, pages 0 to 2
                ' go to EN2, but with F9A = 0 they go to EN1.
                If I8 >= 0 And I8 <= 6 Then
                    ' The range test above makes this Select exhaustive. Every I8 from 0 to 6 hits
                    ' one Case, so I95 is always set before EN2 runs in this part.
                    Select Case I8
                        Case 0
                            I95 = I8
                        Case 1
                            I95 = I8
                        Case 2
                            I95 = I8
                        Case 3 To 6
                            ' With only one short section there is no offset, and I8 3 to 6 map to
                            ' themselves.
                            I95 = I8
                    End Select
                    EN2()
                    Exit Sub
                Else
                    ' The 5-page sections start right after the short ones. Each offset is the
                    ' section start minus 3. For I8 = 9 (section 7 to 11), I95 = 9 - 4 = 5. A
                    ' negative I8 also lands in this Else and matches nothing.
                    Select Case I8
                        Case 7 To 11
                            I95 = I8 - 4
                        ' Offset 9 is the section start 12 minus 3. I8 = 12 gives 3, and I8 = 16
                        ' gives 7.
                        Case 12 To 16
                            I95 = I8 - 9
                            EN1()
                        Case 17 To 21
                            I95 = I8 - 14
                        Case 22 To 26
                            I95 = I8 - 19
                        Case 27 To 31
                            ' I8 = 30 gives 30 - 24 = 6.
                            I95 = I8 - 24
                        Case 32 To 36
                            I95 = I8 - 29
                        Case 37 To 41
                            I95 = I8 - 34
                        Case 42 To 46
                            I95 = I8 - 39
                        ' Nine 5-page sections follow the single short one. The last, 47 to 51,
                        ' ends at 52 - 1 = 51, so I8 = 52 and above match nothing.
                        Case 47 To 51
                            I95 = I8 - 44
                    End Select
                    EN1()
                    Exit Sub
                End If
            ElseIf F9A = 2 Then
                ' Two short sections end at 2 + 4 × 2 = 10. For I8 = 13 (section 11 to 15), I95 =
                ' 13 - 8 = 5.
                If I8 >= 0 And I8 <= 10 Then
                    ' Two short sections give two offsets here, 0 and 4. I8 = 10 gives 10 - 4 = 6,
                    ' and I8 = 11 moves to the Else.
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
                    EN2()
                    Exit Sub
                Else
                    Select Case I8
                        ' Offset 8 is the boundary 10 minus 2. Every first long section in this
                        ' routine takes its offset this way, so I8 = 11 gives 3.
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
                        ' The last section is 46 to 50, and I8 = 50 gives 50 - 43 = 7. Eight long
                        ' sections plus the two short ones make the ten.
                        Case 46 To 50
                            I95 = I8 - 43
                    End Select
                    EN1()
                    Exit Sub
                End If
            ElseIf F9A = 3 Then
                ' Boundary 2 + 4 × 3 = 14. Seven 5-page sections follow, up to I8 = 49.
                If I8 >= 0 And I8 <= 14 Then
                    ' I8 = 14 is the last page sent to EN2 here, and 14 - 8 = 6.
                    Select Case I8
                        Case 0
                            I95 = I8
                        Case 1
                            I95 = I8
                        Case 2
                            I95 = I8
                        Case 3 To 6
                            I95 = I8
                        ' From the second short section on, the offsets are multiples of 4, the
                        ' same values the F9A = 10 table uses.
                        Case 7 To 10
                            I95 = I8 - 4
                        Case 11 To 14
                            I95 = I8 - 8
                    End Select
                    EN2()
                    Exit Sub
                Else
                    Select Case I8
                        ' Offset 12 is the boundary 14 minus 2, so I8 = 15 gives 3 and I8 = 19
                        ' gives 7.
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
                        ' I8 = 49 gives 49 - 42 = 7. I8 = 50 falls through with no match.
                        Case 45 To 49
                            I95 = I8 - 42
                    End Select
                    EN1()
                    Exit Sub
                End If
            ElseIf F9A = 4 Then
                ' Boundary 2 + 4 × 4 = 18. Six 5-page sections follow, up to I8 = 48.
                If I8 >= 0 And I8 <= 18 Then
                    ' These Cases are the first rows of the F9A = 10 table. Only the upper limit,
                    ' 18, is different.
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
                    EN2()
                    Exit Sub
                Else
                    Select Case I8
                        ' I8 = 19 gives 19 - 16 = 3, and I8 = 23 gives 7.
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
                        ' The last long section: I8 = 48 gives 48 - 41 = 7.
                        Case 44 To 48
                            I95 = I8 - 41
                    End Select
                    EN1()
                    Exit Sub
                End If
            ElseIf F9A = 5 Then
                ' Boundary 2 + 4 × 5 = 22. Five 5-page sections follow, up to I8 = 47.
                If I8 >= 0 And I8 <= 22 Then
                    ' I8 = 22 gives 22 - 16 = 6. It is the last page sent to EN2 when F9A = 5.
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
                    EN2()
                    Exit Sub
                Else
                    Select Case I8
                        ' I8 = 25 gives 25 - 20 = 5. Offset 20 is the boundary 22 minus 2.
                        Case 23 To 27
                            I95 = I8 - 20
                        Case 28 To 32
                            I95 = I8 - 25
                        Case 33 To 37
                            I95 = I8 - 30
                        Case 38 To 42
                            I95 = I8 - 35
                        ' I8 = 47 gives 47 - 40 = 7, matching 52 - 5 = 47 as the last page
                        ' covered.
                        Case 43 To 47
                            I95 = I8 - 40
                    End Select
                    EN1()
                    Exit Sub
                End If
            ElseIf F9A = 6 Then
                ' Boundary 2 + 4 × 6 = 26. Four 5-page sections follow, up to I8 = 46.
                If I8 >= 0 And I8 <= 26 Then
                    ' Six 4-page sections are used here. I8 23 to 26 map through offset 20 to 3 to
                    ' 6.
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
                    EN2()
                    Exit Sub
                Else
                    Select Case I8
                        ' Offset 24 is 26 - 2, so I8 = 27 gives 3.
                        Case 27 To 31
                            I95 = I8 - 24
                        Case 32 To 36
                            I95 = I8 - 29
                        Case 37 To 41
                            I95 = I8 - 34
                        ' I8 = 46 gives 46 - 39 = 7. I8 = 47 and above match nothing.
                        Case 42 To 46
                            I95 = I8 - 39
                    End Select
                    EN1()
                    Exit Sub
                End If
            ElseIf F9A = 7 Then
                ' Boundary 2 + 4 × 7 = 30. Three 5-page sections follow, up to I8 = 45.
                If I8 >= 0 And I8 <= 30 Then
                    ' I8 = 30, the boundary, gives 30 - 24 = 6.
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
                    EN2()
                    Exit Sub
                Else
                    Select Case I8
                        ' I8 = 33 gives 33 - 28 = 5.
                        Case 31 To 35
                            I95 = I8 - 28
                        Case 36 To 40
                            I95 = I8 - 33
                        ' I8 = 45 gives 7. I8 = 46 and above match nothing.
                        Case 41 To 45
                            I95 = I8 - 38
                    End Select
                    EN1()
                    Exit Sub
                End If
            ElseIf F9A = 8 Then
                ' Boundary 2 + 4 × 8 = 34. Two 5-page sections follow, up to I8 = 44.
                If I8 >= 0 And I8 <= 34 Then
                    Select Case I8
                        Case 0
                            I95 = I8
                        Case 1
                            I95 = I8
                        Case 2
                            I95 = I8
                        Case 3 To 6
                            ' As in the other branches, the first short section leaves I95 = I8,
                            ' here written as - 0.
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
                            ' I8 = 31 gives 3, and I8 = 34 gives 6.
                            I95 = I8 - 28
                    End Select
                    EN2()
                    Exit Sub
                Else
                    Select Case I8
                        ' Offset 32 is the boundary 34 minus 2, so I8 = 35 gives 3.
                        Case 35 To 39
                            I95 = I8 - 32
                        ' I8 = 44 gives 44 - 37 = 7, the last page covered when F9A = 8.
                        Case 40 To 44
                            I95 = I8 - 37
                    End Select
                    EN1()
                    Exit Sub
                End If
            ElseIf F9A = 9 Then
                ' Boundary 2 + 4 × 9 = 38. One 5-page section follows, I8 39 to 43.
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
                            ' I8 = 38 gives 38 - 32 = 6, the last page sent to EN2.
                            I95 = I8 - 32
                    End Select
                    EN2()
                    Exit Sub
                Else
                    Select Case I8
                        ' This is the single long section. I8 = 39 gives 3 and I8 = 43 gives 7.
                        ' Anything above 43 matches nothing.
                        Case 39 To 43
                            I95 = I8 - 36
                    End Select
                    EN1()
                    Exit Sub

                End If
            End If
        ElseIf D(0) = 2 Then

            ' D(0) = 2 uses sections of 6 pages (KUKEI2) or 14 pages (KUKEI1). The last page
            ' covered is I8 = 142 - 8 × F9A. With F9A = 0 there are ten 14-page sections covering
            ' I8 3 to 142, and pages 0 to 2 also go to KUKEI1.
            If F9A = 0 Then
                ' As in the D(0) = 1 chain there is no Else, so an F9A outside 0 to 10 calls
                ' neither KUKEI1 nor KUKEI2.
                Select Case I8
                    Case 0
                        I95 = I8
                    Case 1
                        I95 = I8
                    Case 2
                        I95 = I8
                    ' The first 14-page section, 3 to 16, needs no offset.
                    Case 3 To 16
                        I95 = I8
                    Case 17 To 30
                        ' For I8 = 20 (section 17 to 30), I95 = 20 - 14 = 6. I95 stays within 3 to
                        ' 16 for these sections.
                        I95 = I8 - 14
                    Case 31 To 44
                        I95 = I8 - 28
                    ' I8 = 45 gives 45 - 42 = 3, and I8 = 58 gives 16.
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
                    ' The last section: I8 = 142 gives 16. 142 is 3 + 14 × 10 - 1.
                    Case 129 To 142
                        I95 = I8 - 126
                End Select
                KUKEI1()
                Exit Sub
            ElseIf F9A = 10 Then
                ' Ten 6-page sections cover I8 3 to 62, all handled by KUKEI2. For I8 = 10
                ' (section 9 to 14), I95 = 10 - 6 = 4.
                Select Case I8
                    ' Cases 0, 1 and 2 and Case 3 To 8 all assign I95 = I8, so I95 runs 0 to 8
                    ' before any offset applies.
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
                        ' I8 = 15 gives 3, and I8 = 20 gives 8. The offset climbs by 6 per
                        ' section.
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
                    ' The last section is 57 to 62. I8 = 62 gives 8, matching 142 - 8 × 10 = 62.
                    Case 57 To 62
                        I95 = I8 - 54
                End Select
                KUKEI2()
                Exit Sub
            ElseIf F9A = 1 Then
                ' Boundary 2 + 6 × 1 = 8. Pages 0 to 2 go to KUKEI2 here and in every other branch
                ' with F9A from 1 to 10.
                If I8 >= 0 And I8 <= 8 Then
                    ' Every I8 from 0 to 8 hits one of these Cases, so I95 is always set before
                    ' KUKEI2 runs in this part.
                    Select Case I8
                        Case 0
                            I95 = I8
                        Case 1
                            I95 = I8
                        Case 2
                            I95 = I8
                        Case 3 To 8
                            ' With only one short section there is no offset here.
                            I95 = I8
                    End Select
                    KUKEI2()
                    Exit Sub
                Else
                    ' For I8 = 25 (section 23 to 36), I95 = 25 - 20 = 5. Section starts step by 14
                    ' from 9.
                    Select Case I8
                        Case 9 To 22
                            ' Offset 6 is the boundary 8 minus 2. I8 = 9 gives 3, and I8 = 22
                            ' gives 16.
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
                        ' I8 = 134 gives 134 - 118 = 16, matching 142 - 8 = 134 as the last page
                        ' covered.
                        Case 121 To 134
                            I95 = I8 - 118
                    End Select
                    KUKEI1()
                    Exit Sub
                End If

            ElseIf F9A = 2 Then
                ' Boundary 2 + 6 × 2 = 14. Eight 14-page sections follow, up to I8 = 126.
                If I8 >= 0 And I8 <= 14 Then
                    ' I8 = 14, the boundary, gives 14 - 6 = 8.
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
                    KUKEI2()
                    Exit Sub
                Else
                    Select Case I8
                        ' Offset 12 is 14 - 2. I8 = 15 gives 3, and I8 = 28 gives 16.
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
                        ' I8 = 126 gives 126 - 110 = 16.
                        Case 113 To 126
                            I95 = I8 - 110
                    End Select
                    KUKEI1()
                    Exit Sub
                End If
            ElseIf F9A = 3 Then
                ' Boundary 2 + 6 × 3 = 20. Seven 14-page sections follow, up to I8 = 118.
                If I8 >= 0 And I8 <= 20 Then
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
                        ' I8 = 20 gives 20 - 12 = 8, the last page sent to KUKEI2.
                        Case 15 To 20
                            I95 = I8 - 12
                    End Select
                    KUKEI2()
                    Exit Sub
                Else
                    Select Case I8
                        ' Offset 18 is the boundary 20 minus 2, so I8 = 21 gives 3.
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
                        ' I8 = 118 gives 118 - 102 = 16.
                        Case 105 To 118
                            I95 = I8 - 102
                    End Select
                    KUKEI1()
                    Exit Sub
                End If

            ElseIf F9A = 4 Then
                ' Boundary 2 + 6 × 4 = 26. Six 14-page sections follow, up to I8 = 110.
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
                        ' I8 = 26 gives 26 - 18 = 8.
                        Case 21 To 26
                            I95 = I8 - 18
                    End Select
                    KUKEI2()
                    Exit Sub
                Else
                    Select Case I8
                        ' I8 = 30 gives 30 - 24 = 6. I8 = 27 gives 3.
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
                        ' I8 = 110 gives 110 - 94 = 16.
                        Case 97 To 110
                            I95 = I8 - 94
                    End Select
                    KUKEI1()
                    Exit Sub
                End If
            ElseIf F9A = 5 Then
                ' Boundary 2 + 6 × 5 = 32. Five 14-page sections follow, up to I8 = 102.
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
                        ' I8 = 32, the boundary, gives 32 - 24 = 8.
                        Case 27 To 32
                            I95 = I8 - 24
                    End Select
                    KUKEI2()
                    Exit Sub
                Else
                    Select Case I8
                        ' I8 = 40 gives 40 - 30 = 10. Offset 30 is 32 - 2.
                        Case 33 To 46
                            I95 = I8 - 30
                        Case 47 To 60
                            I95 = I8 - 44
                        Case 61 To 74
                            I95 = I8 - 58
                        Case 75 To 88
                            I95 = I8 - 72
                        ' I8 = 102 gives 102 - 86 = 16.
                        Case 89 To 102
                            I95 = I8 - 86
                    End Select
                    KUKEI1()
                    Exit Sub
                End If
            ElseIf F9A = 6 Then
                ' Boundary 2 + 6 × 6 = 38. Four 14-page sections follow, up to I8 = 94.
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
                        ' I8 = 33 gives 3, and I8 = 38 gives 8.
                        Case 33 To 38
                            I95 = I8 - 30
                    End Select
                    KUKEI2()
                    Exit Sub
                Else
                    Select Case I8
                        ' Offset 36 is the boundary 38 minus 2, so I8 = 39 gives 3.
                        Case 39 To 52
                            I95 = I8 - 36
                        Case 53 To 66
                            I95 = I8 - 50
                        Case 67 To 80
                            I95 = I8 - 64
                        ' I8 = 94 gives 94 - 78 = 16. I8 = 95 and above match nothing.
                        Case 81 To 94
                            I95 = I8 - 78
                    End Select
                    KUKEI1()
                    Exit Sub
                End If
            ElseIf F9A = 7 Then
                ' Boundary 2 + 6 × 7 = 44. Three 14-page sections follow, up to I8 = 86.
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
                            ' I8 = 44 gives 44 - 36 = 8.
                            I95 = I8 - 36
                    End Select
                    KUKEI2()
                    Exit Sub
                Else
                    Select Case I8
                        Case 45 To 58
                            ' I8 = 45 gives 45 - 42 = 3.
                            I95 = I8 - 42
                        Case 59 To 72
                            I95 = I8 - 56
                        Case 73 To 86
                            ' I8 = 86 gives 86 - 70 = 16.
                            I95 = I8 - 70
                    End Select
                    KUKEI1()
                    Exit Sub
                End If
            ElseIf F9A = 8 Then
                ' Boundary 2 + 6 × 8 = 50. Two 14-page sections follow, up to I8 = 78.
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
                            ' I8 = 50 gives 50 - 42 = 8.
                            I95 = I8 - 42
                    End Select
                    KUKEI2()
                    Exit Sub
                Else
                    Select Case I8
                        Case 51 To 64
                            ' I8 = 51 gives 51 - 48 = 3.
                            I95 = I8 - 48
                        Case 65 To 78
                            ' I8 = 78 gives 78 - 62 = 16, the last page covered when F9A = 8.
                            I95 = I8 - 62
                    End Select
                    KUKEI1()
                    Exit Sub
                End If
            ElseIf F9A = 9 Then
                ' Boundary 2 + 6 × 9 = 56. One 14-page section follows, I8 57 to 70.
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
                            ' I8 = 56 gives 56 - 48 = 8.
                            I95 = I8 - 48
                    End Select
                    KUKEI2()
                    Exit Sub
                Else
                    Select Case I8
                        Case 57 To 70
                            ' I8 = 57 gives 3, and I8 = 70 gives 16. Anything above 70 matches
                            ' nothing.
                            I95 = I8 - 54
                    End Select
                    KUKEI1()
                    Exit Sub
                End If

            End If
        ElseIf D(0) = 3 Then

            ' D(0) = 3 uses sections of 11 pages (KOBAN2) or 13 pages (KOBAN1). The last page
            ' covered is I8 = 132 - 2 × F9A. With F9A = 0 there are ten 13-page sections covering
            ' I8 3 to 132, and pages 0 to 2 also go to KOBAN1.
            If F9A = 0 Then
                ' An F9A outside 0 to 10 matches no branch of this chain, so neither KOBAN routine
                ' runs.
                Select Case I8
                    Case 0
                        I95 = I8
                    Case 1
                        I95 = I8
                    Case 2
                        I95 = I8
                    ' The first 13-page section needs no offset, so I8 3 to 15 pass through.
                    Case 3 To 15
                        I95 = I8
                    Case 16 To 28
                        ' For I8 = 20 (section 16 to 28), I95 = 20 - 13 = 7. I95 stays within 3 to
                        ' 15.
                        I95 = I8 - 13
                    Case 29 To 41
                        I95 = I8 - 26
                    ' I8 = 42 gives 42 - 39 = 3, and I8 = 54 gives 15.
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
                    ' I8 = 132 gives 132 - 117 = 15. 132 is 3 + 13 × 10 - 1.
                    Case 120 To 132
                        I95 = I8 - 117
                End Select
                KOBAN1()
                Exit Sub
            ElseIf F9A = 10 Then
                ' Ten 11-page sections cover I8 3 to 112, all handled by KOBAN2. For I8 = 15
                ' (section 14 to 24), I95 = 15 - 11 = 4.
                Select Case I8
                    Case 0
                        I95 = I8
                    Case 1
                        I95 = I8
                    Case 2
                        I95 = I8
                    ' The first 11-page section passes through unchanged, so I95 = 3 to 13.
                    Case 3 To 13
                        I95 = I8
                    Case 14 To 24
                        I95 = I8 - 11
                    ' I8 = 25 gives 3, and I8 = 35 gives 13.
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
                    ' The last section: I8 = 112 gives 13, matching 132 - 2 × 10 = 112.
                    Case 102 To 112
                        I95 = I8 - 99
                End Select
                KOBAN2()
                Exit Sub
            ElseIf F9A = 1 Then
                ' Boundary 2 + 11 × 1 = 13. Pages 0 to 2 go to KOBAN2 whenever F9A is 1 to 10.
                If I8 >= 0 And I8 <= 13 Then
                    ' Every I8 from 0 to 13 hits one of these Cases, so I95 is always set before
                    ' KOBAN2 runs in this part.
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
                    KOBAN2()
                    Exit Sub
                Else
                    ' For I8 = 30 (section 27 to 39), I95 = 30 - 24 = 6. Section starts step by 13
                    ' from 14.
                    Select Case I8
                        ' Offset 11 is the boundary 13 minus 2. I8 = 14 gives 3, and I8 = 26 gives
                        ' 15.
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
                        ' I8 = 130 gives 15, matching 132 - 2 = 130.
                        Case 118 To 130
                            I95 = I8 - 115
                    End Select
                    KOBAN1()
                    Exit Sub
                End If
            ElseIf F9A = 2 Then
                ' Boundary 2 + 11 × 2 = 24. Eight 13-page sections follow, up to I8 = 128.
                If I8 >= 0 And I8 <= 24 Then
                    Select Case I8
                        Case 0
                            I95 = I8
                        Case 1
                            I95 = I8
                        Case 2
                            I95 = I8
                        Case 3 To 13
                            I95 = I8
                        ' I8 = 24, the boundary, gives 24 - 11 = 13.
                        Case 14 To 24
                            I95 = I8 - 11
                    End Select
                    KOBAN2()
                    Exit Sub
                Else
                    Select Case I8
                        ' Offset 22 is 24 - 2, so I8 = 25 gives 3.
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
                        ' I8 = 128 gives 128 - 113 = 15.
                        Case 116 To 128
                            I95 = I8 - 113
                    End Select
                    KOBAN1()
                    Exit Sub
                End If
            ElseIf F9A = 3 Then
                ' Boundary 2 + 11 × 3 = 35. Seven 13-page sections follow, up to I8 = 126.
                If I8 >= 0 And I8 <= 35 Then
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
                        ' I8 = 35 gives 35 - 22 = 13.
                        Case 25 To 35
                            I95 = I8 - 22
                    End Select
                    KOBAN2()
                    Exit Sub
                Else
                    Select Case I8
                        ' Offset 33 is the boundary 35 minus 2, so I8 = 36 gives 3.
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
                        ' I8 = 126 gives 126 - 111 = 15.
                        Case 114 To 126
                            I95 = I8 - 111
                    End Select
                    KOBAN1()
                    Exit Sub
                End If
            ElseIf F9A = 4 Then
                ' Boundary 2 + 11 × 4 = 46. Six 13-page sections follow, up to I8 = 124.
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
                        ' I8 = 46 gives 46 - 33 = 13.
                        Case 36 To 46
                            I95 = I8 - 33
                    End Select
                    KOBAN2()
                    Exit Sub
                Else
                    Select Case I8
                        ' I8 = 47 gives 47 - 44 = 3.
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
                        ' I8 = 124 gives 124 - 109 = 15.
                        Case 112 To 124
                            I95 = I8 - 109
                    End Select
                    KOBAN1()
                    Exit Sub
                End If
            ElseIf F9A = 5 Then
                ' Boundary 2 + 11 × 5 = 57. Five 13-page sections follow, up to I8 = 122.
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
                        ' I8 = 57 gives 57 - 44 = 13, the last page sent to KOBAN2.
                        Case 47 To 57
                            I95 = I8 - 44
                    End Select
                    KOBAN2()
                    Exit Sub
                Else
                    Select Case I8
                        ' Offset 55 is 57 - 2, so I8 = 58 gives 3.
                        Case 58 To 70
                            I95 = I8 - 55
                        Case 71 To 83
                            I95 = I8 - 68
                        Case 84 To 96
                            I95 = I8 - 81
                        Case 97 To 109
                            I95 = I8 - 94
                        ' I8 = 122 gives 122 - 107 = 15.
                        Case 110 To 122
                            I95 = I8 - 107
                    End Select
                    KOBAN1()
                    Exit Sub
                End If
            ElseIf F9A = 6 Then
                ' Boundary 2 + 11 × 6 = 68. Four 13-page sections follow, up to I8 = 120.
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
                        ' I8 = 68 gives 68 - 55 = 13.
                        Case 58 To 68
                            I95 = I8 - 55
                    End Select
                    KOBAN2()
                    Exit Sub
                Else
                    Select Case I8
                        ' I8 = 69 gives 69 - 66 = 3.
                        Case 69 To 81
                            I95 = I8 - 66
                        Case 82 To 94
                            I95 = I8 - 79
                        Case 95 To 107
                            I95 = I8 - 92
                        ' I8 = 120 gives 120 - 105 = 15. I8 = 121 and above match nothing.
                        Case 108 To 120
                            I95 = I8 - 105
                    End Select
                    KOBAN1()
                    Exit Sub
                End If
            ElseIf F9A = 7 Then
                ' Boundary 2 + 11 × 7 = 79. Three 13-page sections follow, up to I8 = 118.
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
                        ' I8 = 79 gives 79 - 66 = 13.
                        Case 69 To 79
                            I95 = I8 - 66
                    End Select
                    KOBAN2()
                    Exit Sub
                Else
                    Select Case I8
                        ' Offset 77 is the boundary 79 minus 2, so I8 = 80 gives 3.
                        Case 80 To 92
                            I95 = I8 - 77
                        Case 93 To 105
                            I95 = I8 - 90
                        ' I8 = 118 gives 118 - 103 = 15.
                        Case 106 To 118
                            I95 = I8 - 103
                    End Select
                    KOBAN1()
                    Exit Sub
                End If
            ElseIf F9A = 8 Then
                ' Boundary 2 + 11 × 8 = 90. Two 13-page sections follow, up to I8 = 116.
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
                        ' I8 = 90 gives 90 - 77 = 13.
                        Case 80 To 90
                            I95 = I8 - 77
                    End Select
                    KOBAN2()
                    Exit Sub
                Else
                    Select Case I8
                        ' I8 = 91 gives 91 - 88 = 3.
                        Case 91 To 103
                            I95 = I8 - 88
                        ' I8 = 116 gives 116 - 101 = 15.
                        Case 104 To 116
                            I95 = I8 - 101
                    End Select
                    KOBAN1()
                    Exit Sub
                End If
            ElseIf F9A = 9 Then
                ' Boundary 2 + 11 × 9 = 101. One 13-page section follows, I8 102 to 114.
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
                        ' I8 = 101 gives 101 - 88 = 13.
                        Case 91 To 101
                            I95 = I8 - 88
                    End Select
                    KOBAN2()
                    Exit Sub
                Else
                    Select Case I8
                        ' I8 = 102 gives 3, and I8 = 114 gives 15. Anything above 114 matches
                        ' nothing.
                        Case 102 To 114
                            I95 = I8 - 99
                    End Select
                    KOBAN1()
                    Exit Sub
                End If

            End If
        ElseIf D(0) = 4 Then
            ' Each page picks its own PrintDocument rather than setting I95. BPNON is set equal to
            ' I6 in every Case. A page that matches no Case leaves the preview, BPNON and SECNO as
            ' they were.
            Select Case I8
                ' Pages 0 to 2 each get their own document and a fixed BPNON of 1, 2 or 3. They do
                ' not assign SECNO, which keeps the value from an earlier call.
                Case 0
                    ' The Try covers only attaching the document and showing the form. A failure
                    ' is reported in a message box, and the preview refresh after End Try still
                    ' runs.
                    Try
                        ' BPNON is assigned before the document. If a later line in the Try
                        ' throws, the new BPNON stays.
                        BPNON = 1
                        ' Assigning Document replaces the document the preview held. The
                        ' PrintController set at the top of this routine went to that earlier
                        ' document, not to the one attached here.
                        PrintPreviewControl1.Document = PrintDocument1
                        ' Show is inside the Try, so an exception from it, such as on a disposed
                        ' form, also ends up in the message box.
                        Me.Show()
                    Catch ex As Exception
                        ' Only the message text is shown. The exception is not rethrown, so
                        ' PageSet carries on.
                        System.Windows.Forms.MessageBox.Show(ex.Message)
                    End Try
                    ' InvalidatePreview makes the control regenerate its pages from the attached
                    ' document. Columns = 1 lays the pages out one across.
                    PrintPreviewControl1.InvalidatePreview()
                    ' Visible is set after the refresh, so a hidden preview is shown with its
                    ' pages already invalidated.
                    PrintPreviewControl1.Visible = True
                    ' Columns is set on each call, so a layout changed elsewhere goes back to one
                    ' page across whenever one of these pages is chosen.
                    PrintPreviewControl1.Columns = 1
                    Exit Sub
                ' The same steps as Case 0, with BPNON = 2 and PrintDocument2.
                Case 1
                    Try
                        BPNON = 2
                        PrintPreviewControl1.Document = PrintDocument2
                        Me.Show()
                    Catch ex As Exception
                        System.Windows.Forms.MessageBox.Show(ex.Message)
                    End Try
                    PrintPreviewControl1.InvalidatePreview()
                    PrintPreviewControl1.Visible = True
                    PrintPreviewControl1.Columns = 1
                    Exit Sub
                ' The same steps with BPNON = 3 and PrintDocument3. From I8 = 3 on, pages follow
                ' the 13-page cycle.
                Case 2
                    Try
                        BPNON = 3
                        PrintPreviewControl1.Document = PrintDocument3
                        Me.Show()
                    Catch ex As Exception
                        System.Windows.Forms.MessageBox.Show(ex.Message)
                    End Try
                    PrintPreviewControl1.InvalidatePreview()
                    PrintPreviewControl1.Visible = True
                    PrintPreviewControl1.Columns = 1
                    Exit Sub
                ' For I8 = 3, SECNO = (4 + 9) / 13 = 1.
                Case 3, 16, 29, 42, 55, 68, 81, 94, 107, 120
                    Try
                        ' For the last page in this list, I8 = 120 gives I6 = 121 and (121 + 9) /
                        ' 13 = 10.
                        SECNO = (I6 + 9) / 13
                        ' From here on BPNON is the one-based page number I6 itself.
                        BPNON = I6
                        ' Every page in this list gets PrintDocument4. SECNO and BPNON are what
                        ' tell them apart.
                        PrintPreviewControl1.Document = PrintDocument4
                        Me.Show()
                    Catch ex As Exception
                        System.Windows.Forms.MessageBox.Show(ex.Message)
                    End Try
                    PrintPreviewControl1.InvalidatePreview()
                    PrintPreviewControl1.Visible = True
                    PrintPreviewControl1.Columns = 1
                    Exit Sub

                ' Each list starts one page after the previous one. Together the thirteen lists
                ' cover every I8 from 3 to 132 exactly once, the same range D(0) = 3 with F9A = 0
                ' uses.
                Case 4, 17, 30, 43, 56, 69, 82, 95, 108, 121
                    Try
                        ' I8 = 4 gives SECNO = (5 + 8) / 13 = 1.
                        SECNO = (I6 + 8) / 13
                        ' SECNO and BPNON are set before the document is attached and before
                        ' InvalidatePreview, so code that reads them while the preview is rebuilt
                        ' sees this page's values.
                        BPNON = I6
                        PrintPreviewControl1.Document = PrintDocument5
                        Me.Show()
                    Catch ex As Exception
                        System.Windows.Forms.MessageBox.Show(ex.Message)
                    End Try
                    PrintPreviewControl1.InvalidatePreview()
                    PrintPreviewControl1.Visible = True
                    PrintPreviewControl1.Columns = 1
                    Exit Sub
                ' From here on, each list repeats every 13 pages, so each Case stands for one slot
                ' of the 13-page cycle.
                Case 5, 18, 31, 44, 57, 70, 83, 96, 109, 122
                    Try
                        ' / is floating-point division. The added constant drops by one per slot,
                        ' so for each page in these lists the numerator is a multiple of 13. SECNO
                        ' is then the one-based cycle number. I8 = 18 gives I6 = 19 and (19 + 7) /
                        ' 13 = 2.
                        SECNO = (I6 + 7) / 13
                        BPNON = I6
                        PrintPreviewControl1.Document = PrintDocument6
                        Me.Show()
                    Catch ex As Exception
                        System.Windows.Forms.MessageBox.Show(ex.Message)
                    End Try
                    PrintPreviewControl1.InvalidatePreview()
                    PrintPreviewControl1.Visible = True
                    PrintPreviewControl1.Columns = 1
                    Exit Sub

                ' I8 = 6 gives (7 + 6) / 13 = 1, and I8 = 123 gives (124 + 6) / 13 = 10.
                Case 6, 19, 32, 45, 58, 71, 84, 97, 110, 123
                    Try
                        SECNO = (I6 + 6) / 13
                        BPNON = I6
                        ' Each slot uses its own PrintDocument field. The mapping from slot to
                        ' document exists only in these Cases.
                        PrintPreviewControl1.Document = PrintDocument8
                        Me.Show()
                    Catch ex As Exception
                        System.Windows.Forms.MessageBox.Show(ex.Message)
                    End Try
                    PrintPreviewControl1.InvalidatePreview()
                    PrintPreviewControl1.Visible = True
                    PrintPreviewControl1.Columns = 1
                    Exit Sub
                ' I8 = 20 gives (21 + 5) / 13 = 2.
                Case 7, 20, 33, 46, 59, 72, 85, 98, 111, 124
                    Try
                        SECNO = (I6 + 5) / 13
                        BPNON = I6
                        PrintPreviewControl1.Document = PrintDocument16
                        Me.Show()
                    Catch ex As Exception
                        System.Windows.Forms.MessageBox.Show(ex.Message)
                    End Try
                    PrintPreviewControl1.InvalidatePreview()
                    PrintPreviewControl1.Visible = True
                    PrintPreviewControl1.Columns = 1
                    Exit Sub
                ' I8 = 34 gives (35 + 4) / 13 = 3.
                Case 8, 21, 34, 47, 60, 73, 86, 99, 112, 125
                    Try
                        SECNO = (I6 + 4) / 13
                        BPNON = I6
                        PrintPreviewControl1.Document = PrintDocument17
                        Me.Show()
                    Catch ex As Exception
                        System.Windows.Forms.MessageBox.Show(ex.Message)
                    End Try
                    PrintPreviewControl1.InvalidatePreview()
                    PrintPreviewControl1.Visible = True
                    PrintPreviewControl1.Columns = 1
                    Exit Sub
                ' I8 = 48 gives (49 + 3) / 13 = 4.
                Case 9, 22, 35, 48, 61, 74, 87, 100, 113, 126
                    Try
                        SECNO = (I6 + 3) / 13
                        BPNON = I6
                        PrintPreviewControl1.Document = PrintDocument19
                        Me.Show()
                    Catch ex As Exception
                        System.Windows.Forms.MessageBox.Show(ex.Message)
                    End Try
                    PrintPreviewControl1.InvalidatePreview()
                    PrintPreviewControl1.Visible = True
                    PrintPreviewControl1.Columns = 1
                    Exit Sub
                ' I8 = 62 gives (63 + 2) / 13 = 5.
                Case 10, 23, 36, 49, 62, 75, 88, 101, 114, 127
                    Try
                        SECNO = (I6 + 2) / 13
                        BPNON = I6
                        PrintPreviewControl1.Document = PrintDocument20
                        Me.Show()
                    Catch ex As Exception
                        System.Windows.Forms.MessageBox.Show(ex.Message)
                    End Try
                    PrintPreviewControl1.InvalidatePreview()
                    PrintPreviewControl1.Visible = True
                    PrintPreviewControl1.Columns = 1
                    Exit Sub
                ' I8 = 76 gives (77 + 1) / 13 = 6.
                Case 11, 24, 37, 50, 63, 76, 89, 102, 115, 128
                    Try
                        SECNO = (I6 + 1) / 13
                        BPNON = I6
                        PrintPreviewControl1.Document = PrintDocument22
                        Me.Show()
                    Catch ex As Exception
                        System.Windows.Forms.MessageBox.Show(ex.Message)
                    End Try
                    PrintPreviewControl1.InvalidatePreview()
                    PrintPreviewControl1.Visible = True
                    PrintPreviewControl1.Columns = 1
                    Exit Sub
                Case 12, 25, 38, 51, 64, 77, 90, 103, 116, 129
                    Try
                        ' No offset is needed for this slot. I8 = 12 gives 13 / 13 = 1, and I8 =
                        ' 129 gives 130 / 13 = 10.
                        SECNO = (I6 + 0) / 13
                        BPNON = I6
                        ' PrintDocument30 serves all ten pages of this slot.
                        PrintPreviewControl1.Document = PrintDocument30
                        Me.Show()
                    Catch ex As Exception
                        System.Windows.Forms.MessageBox.Show(ex.Message)
                    End Try
                    PrintPreviewControl1.InvalidatePreview()
                    PrintPreviewControl1.Visible = True
                    PrintPreviewControl1.Columns = 1
                    Exit Sub
                Case 13, 26, 39, 52, 65, 78, 91, 104, 117, 130
                    Try
                        ' The offset turns negative from this slot on. I8 = 13 gives (14 - 1) / 13
                        ' = 1.
                        SECNO = (I6 - 1) / 13
                        BPNON = I6
                        PrintPreviewControl1.Document = PrintDocument23
                        Me.Show()
                    Catch ex As Exception
                        System.Windows.Forms.MessageBox.Show(ex.Message)
                    End Try
                    ' Exit Sub follows End Try directly here. For this slot and the two after it,
                    ' the routine does not invalidate the preview or set Visible or Columns.
                    Exit Sub
                ' I8 = 27 gives (28 - 2) / 13 = 2.
                Case 14, 27, 40, 53, 66, 79, 92, 105, 118, 131
                    Try
                        SECNO = (I6 - 2) / 13
                        BPNON = I6
                        PrintPreviewControl1.Document = PrintDocument31
                        Me.Show()
                    Catch ex As Exception
                        System.Windows.Forms.MessageBox.Show(ex.Message)
                    End Try
                    Exit Sub
                Case 15, 28, 41, 54, 67, 80, 93, 106, 119, 132
                    Try
                        ' The last slot of the cycle. I8 = 15 gives (16 - 3) / 13 = 1, and I8 =
                        ' 132 gives (133 - 3) / 13 = 10.
                        SECNO = (I6 - 3) / 13
                        BPNON = I6
                        PrintPreviewControl1.Document = PrintDocument32
                        Me.Show()
                    Catch ex As Exception
                        System.Windows.Forms.MessageBox.Show(ex.Message)
                    End Try
                    Exit Sub

            End Select
        End If
    End Sub

End Class
