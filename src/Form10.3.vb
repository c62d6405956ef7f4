Partial Public Class Form10
    Inherits System.Windows.Forms.Form

    Private Sub SHIHOKOU()

        I5 = D(12)

        Select Case I5

            Case 2

                ' The division by the sum of both coefficients makes columns 0 and 1 cancel. With
                ' column 26 = 10, 2/D(45) = 1 and 10.558/(π·R33) = 1, column 27 is -5, column 0 is
                ' 5 and column 1 is -5.
                SIHO(I, 27) = -(SIHO(I, 26) / (2 / D(45) + 10.558 / (Math.PI * R33)))
                SIHO(I, 0) = 2 * SIHO(I, 27) / D(45) + SIHO(I, 26)
                SIHO(I, 1) = 10.558 * SIHO(I, 27) / (Math.PI * R33)

                SIHO(I, 18) = 4 * SIHO(I, 1) / (Math.PI * R33)
                ' Each column from 19 on starts from half of SIHO(I,70)·D(45). With column 70 = 4
                ' and D(45) = 2, that base is 4.
                SIHO(I, 19) = SIHO(I, 70) * D(45) / 2

                SIHO(I, 14) = SIHO(I, 18) + SIHO(I, 19)

            Case 3

                SIHO(I, 27) = -(SIHO(I, 26) / (4 / D(45) + 10.558 / (Math.PI * R33)))
                SIHO(I, 0) = 4 * SIHO(I, 27) / D(45) + SIHO(I, 26)
                SIHO(I, 1) = 10.558 * SIHO(I, 27) / (Math.PI * R33)
                SIHO(I, 2) = 2 * SIHO(I, 27) / D(45) - SIHO(I, 26)

                SIHO(I, 18) = 4 * SIHO(I, 1) / (Math.PI * R33)
                ' The same correction is subtracted here and added on the next line, so columns 19
                ' and 20 always sum to SIHO(I,70)·D(45).
                SIHO(I, 19) = SIHO(I, 70) * D(45) / 2 - (SIHO(I, 0) + SIHO(I, 2)) / D(45)
                SIHO(I, 20) = SIHO(I, 70) * D(45) / 2 + (SIHO(I, 0) + SIHO(I, 2)) / D(45)

                SIHO(I, 14) = SIHO(I, 18) + SIHO(I, 19)
                ' For the odd counts 3, 5 and 7, the last total doubles the final column instead
                ' of adding a neighbour.
                SIHO(I, 15) = 2 * SIHO(I, 20)

            Case 4

                SIHO(I, 27) = -(SIHO(I, 26) / (10 / (3 * D(45)) + 10.558 / (Math.PI * R33)))
                ' Setting column 28 to -1/3 of column 27 makes columns 2 and 3 cancel, since their
                ' sum is 6·col28/D(45) + 2·col27/D(45).
                SIHO(I, 28) = -(SIHO(I, 27) / 3)
                ' With that column 28, this reduces to (10/(3·D(45)))·col27 + col26. The
                ' denominator of column 27 therefore again makes columns 0 and 1 cancel.
                SIHO(I, 0) = 4 * SIHO(I, 27) / D(45) + 2 * SIHO(I, 28) / D(45) + SIHO(I, 26)
                SIHO(I, 1) = 10.558 * SIHO(I, 27) / (Math.PI * R33)
                SIHO(I, 2) = 4 * SIHO(I, 28) / D(45) + 2 * SIHO(I, 27) / D(45) - SIHO(I, 26)
                SIHO(I, 3) = 2 * SIHO(I, 28) / D(45) + SIHO(I, 26)

                SIHO(I, 18) = 4 * SIHO(I, 1) / (Math.PI * R33)
                SIHO(I, 19) = SIHO(I, 70) * D(45) / 2 - (SIHO(I, 0) + SIHO(I, 2)) / D(45)
                SIHO(I, 20) = SIHO(I, 70) * D(45) / 2 + (SIHO(I, 0) + SIHO(I, 2)) / D(45)
                ' The even counts 4 and 6 end with a base term that has no correction.
                SIHO(I, 21) = SIHO(I, 70) * D(45) / 2

                SIHO(I, 14) = SIHO(I, 18) + SIHO(I, 19)
                SIHO(I, 15) = SIHO(I, 20) + SIHO(I, 21)

            Case 5

                SIHO(I, 27) = -(SIHO(I, 26) / (7 / (2 * D(45)) + 10.558 / (Math.PI * R33)))
                ' The ratio is 1/4 because columns 2 and 3 together hold 8·col28/D(45), which must
                ' offset 2·col27/D(45).
                SIHO(I, 28) = -(SIHO(I, 27) / 4)
                SIHO(I, 0) = 4 * SIHO(I, 27) / D(45) + 2 * SIHO(I, 28) / D(45) + SIHO(I, 26)
                SIHO(I, 1) = 10.558 * SIHO(I, 27) / (Math.PI * R33)
                SIHO(I, 2) = 4 * SIHO(I, 28) / D(45) + 2 * SIHO(I, 27) / D(45) - SIHO(I, 26)
                SIHO(I, 3) = 4 * SIHO(I, 28) / D(45) + SIHO(I, 26)
                SIHO(I, 4) = 2 * SIHO(I, 28) / D(45) - SIHO(I, 26)

                SIHO(I, 18) = 4 * SIHO(I, 1) / (Math.PI * R33)
                SIHO(I, 19) = SIHO(I, 70) * D(45) / 2 - (SIHO(I, 0) + SIHO(I, 2)) / D(45)
                SIHO(I, 20) = SIHO(I, 70) * D(45) / 2 + (SIHO(I, 0) + SIHO(I, 2)) / D(45)
                SIHO(I, 21) = SIHO(I, 70) * D(45) / 2 - (SIHO(I, 3) + SIHO(I, 4)) / D(45)
                SIHO(I, 22) = SIHO(I, 70) * D(45) / 2 + (SIHO(I, 3) + SIHO(I, 4)) / D(45)

                SIHO(I, 14) = SIHO(I, 18) + SIHO(I, 19)
                SIHO(I, 15) = SIHO(I, 20) + SIHO(I, 21)
                SIHO(I, 16) = 2 * SIHO(I, 22)

            Case 6

                SIHO(I, 27) = -(SIHO(I, 26) / (38 / (11 * D(45)) + 10.558 / (Math.PI * R33)))
                ' The ratios -3/11 and 1/11 make the pairs (2,3) and (4,5) each cancel. The 38/11
                ' equals 4 − 6/11, which column 0 yields once column 28 is substituted.
                SIHO(I, 28) = -(3 * SIHO(I, 27) / 11)
                SIHO(I, 29) = SIHO(I, 27) / 11
                SIHO(I, 0) = 4 * SIHO(I, 27) / D(45) + 2 * SIHO(I, 28) / D(45) + SIHO(I, 26)
                SIHO(I, 1) = 10.558 * SIHO(I, 27) / (Math.PI * R33)
                SIHO(I, 2) = 4 * SIHO(I, 28) / D(45) + 2 * SIHO(I, 27) / D(45) - SIHO(I, 26)
                SIHO(I, 3) = 4 * SIHO(I, 28) / D(45) + 2 * SIHO(I, 29) / D(45) + SIHO(I, 26)
                SIHO(I, 4) = 4 * SIHO(I, 29) / D(45) + 2 * SIHO(I, 28) / D(45) - SIHO(I, 26)
                SIHO(I, 5) = 2 * SIHO(I, 29) / D(45) + SIHO(I, 26)

                SIHO(I, 18) = 4 * SIHO(I, 1) / (Math.PI * R33)
                SIHO(I, 19) = SIHO(I, 70) * D(45) / 2 - (SIHO(I, 0) + SIHO(I, 2)) / D(45)
                SIHO(I, 20) = SIHO(I, 70) * D(45) / 2 + (SIHO(I, 0) + SIHO(I, 2)) / D(45)
                SIHO(I, 21) = SIHO(I, 70) * D(45) / 2 - (SIHO(I, 3) + SIHO(I, 4)) / D(45)
                SIHO(I, 22) = SIHO(I, 70) * D(45) / 2 + (SIHO(I, 3) + SIHO(I, 4)) / D(45)
                SIHO(I, 23) = SIHO(I, 70) * D(45) / 2

                SIHO(I, 14) = SIHO(I, 18) + SIHO(I, 19)
                SIHO(I, 15) = SIHO(I, 20) + SIHO(I, 21)
                SIHO(I, 16) = SIHO(I, 22) + SIHO(I, 23)

            Case 7

                ' The scheme is the same with -4/15 and 1/15, and 52/15 equals 4 − 8/15.
                SIHO(I, 27) = -(SIHO(I, 26) / (52 / (15 * D(45)) + 10.558 / (Math.PI * R33)))
                SIHO(I, 28) = -(4 * SIHO(I, 27) / 15)
                SIHO(I, 29) = SIHO(I, 27) / 15
                SIHO(I, 0) = 4 * SIHO(I, 27) / D(45) + 2 * SIHO(I, 28) / D(45) + SIHO(I, 26)
                SIHO(I, 1) = 10.558 * SIHO(I, 27) / (Math.PI * R33)
                SIHO(I, 2) = 4 * SIHO(I, 28) / D(45) + 2 * SIHO(I, 27) / D(45) - SIHO(I, 26)
                SIHO(I, 3) = 4 * SIHO(I, 28) / D(45) + 2 * SIHO(I, 29) / D(45) + SIHO(I, 26)
                SIHO(I, 4) = 4 * SIHO(I, 29) / D(45) + 2 * SIHO(I, 28) / D(45) - SIHO(I, 26)
                SIHO(I, 5) = 4 * SIHO(I, 29) / D(45) + SIHO(I, 26)
                SIHO(I, 6) = 2 * SIHO(I, 29) / D(45) - SIHO(I, 26)

                SIHO(I, 18) = 4 * SIHO(I, 1) / (Math.PI * R33)
                SIHO(I, 19) = SIHO(I, 70) * D(45) / 2 - (SIHO(I, 0) + SIHO(I, 2)) / D(45)
                SIHO(I, 20) = SIHO(I, 70) * D(45) / 2 + (SIHO(I, 0) + SIHO(I, 2)) / D(45)
                SIHO(I, 21) = SIHO(I, 70) * D(45) / 2 - (SIHO(I, 3) + SIHO(I, 4)) / D(45)
                SIHO(I, 22) = SIHO(I, 70) * D(45) / 2 + (SIHO(I, 3) + SIHO(I, 4)) / D(45)
                SIHO(I, 23) = SIHO(I, 70) * D(45) / 2 - (SIHO(I, 5) + SIHO(I, 6)) / D(45)
                SIHO(I, 24) = SIHO(I, 70) * D(45) / 2 + (SIHO(I, 5) + SIHO(I, 6)) / D(45)

                SIHO(I, 14) = SIHO(I, 18) + SIHO(I, 19)
                SIHO(I, 15) = SIHO(I, 20) + SIHO(I, 21)
                SIHO(I, 16) = SIHO(I, 22) + SIHO(I, 23)
                SIHO(I, 17) = 2 * SIHO(I, 24)

        End Select

    End Sub

    Private Sub HANRYOKU()

        ' J3 lives outside this method. When it returns, J3 holds the value the last row left, not
        ' its starting value.
        Dim J3Start = J3

        For I = 0 To I3
            J3 = J3Start
            ' With J4 = 0, J2 = 6 and a start of 12, columns 0–2 take 12–14, columns 3–5 take 9–11
            ' and columns 6–8 take 6–8. The blocks overlap, so later copies can read columns
            ' already overwritten.
            For J1 = J4 To J2 Step 3

                SIHO(I, J1) = SIHO(I, J3)
                SIHO(I, J1 + 1) = SIHO(I, J3 + 1)
                SIHO(I, J1 + 2) = SIHO(I, J3 + 2)

                ' J3 is restored at the start of each row, so every row starts from the same
                ' column.
                J3 = J3 - 3

            Next

        Next

    End Sub

    Private Sub TATEBARI1()

        ' The two end values always sum to TATE(I)·(load I + load I+1)/2. For loads 0 and 6 on
        ' span 3, they are 3 and 6.
        SIHO(I, 8) = TATE(I) / 6 * (SIHO(I + 1, 7) + 2 * SIHO(I, 7))
        SIHO(I, 9) = TATE(I) / 6 * (2 * SIHO(I + 1, 7) + SIHO(I, 7))
        ' This is the position of the largest moment. Equal end loads put it at mid-span. For
        ' loads 0 and 6 on span 3 it is 1.268, where the moment is 3.464.
        If SIHO(I + 1, 7) = SIHO(I, 7) Then
            SIHO(I, 10) = TATE(I) / 2
        Else
            SIHO(I, 10) = (SIHO(I + 1, 7) - Math.Sqrt((Math.Pow(SIHO(I + 1, 7), 2) + SIHO(I, 7) * SIHO(I + 1, 7) + Math.Pow(SIHO(I, 7), 2)) / 3)) * TATE(I) / (SIHO(I + 1, 7) - SIHO(I, 7))
        End If
        ' This is the value at the column-10 position; the example in the earlier comment gives
        ' 3.464.
        SIHO(I, 11) = TATE(I) / 6 * (2 * SIHO(I + 1, 7) + SIHO(I, 7)) * SIHO(I, 10) - SIHO(I + 1, 7) * (Math.Pow(SIHO(I, 10), 2)) / 2 + (SIHO(I + 1, 7) - SIHO(I, 7)) * Math.Pow(SIHO(I, 10), 3) / (6 * TATE(I))
        ' The divisor comes from row J of SX, not row I.
        SIHO(I, 12) = SIHO(I, 11) * 1000000 / SX(J, 3)
        SIHO(I, 13) = D(33) * D(14)


    End Sub

    Private Sub TATEBARI2()

        ' Rows 10 and 11 pair with row 0 and row I3 instead of I+1, and put the whole total on one
        ' end.
        If I = 10 Then

            SIHO(I, 8) = 0
            SIHO(I, 9) = TATE(I) / 2 * (SIHO(I, 7) + SIHO(0, 7))

            If SIHO(I, 7) < SIHO(0, 7) Then
                ' The smaller load takes the 1/2 share and the difference takes 1/6. With loads 2
                ' and 8 on span 3, this gives 9·(1 + 1) = 18.
                SIHO(I, 11) = (Math.Pow(TATE(I), 2)) * (SIHO(I, 7) / 2 + (SIHO(0, 7) - SIHO(I, 7)) / 6)
            Else
                SIHO(I, 11) = (Math.Pow(TATE(I), 2)) * (SIHO(0, 7) / 2 + (SIHO(I, 7) - SIHO(0, 7)) / 6)
            End If

        ElseIf I = 11 Then

            SIHO(I, 8) = TATE(I) / 2 * (SIHO(I, 7) + SIHO(I3, 7))
            SIHO(I, 9) = 0
            SIHO(I, 10) = TATE(I)

            If SIHO(I3, 7) > SIHO(I, 7) Then
                SIHO(I, 11) = (Math.Pow(TATE(I), 2)) * (SIHO(I, 7) / 2 + (SIHO(I3, 7) - SIHO(I, 7)) / 6)
            Else
                SIHO(I, 11) = (Math.Pow(TATE(I), 2)) * (SIHO(I3, 7) / 2 + (SIHO(I, 7) - SIHO(I3, 7)) / 6)
            End If

        End If

        SIHO(I, 10) = TATE(I)
        SIHO(I, 12) = SIHO(I, 11) * 1000000 / SX(J, 3)
        SIHO(I, 13) = D(33) * D(14)

    End Sub

End Class
