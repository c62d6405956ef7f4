Partial Public Class Form10
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs one full read, compute and save cycle per click. In mode D(0) = 4, a KIRI(I,9) above 30
    ''' shows a message and leaves the sub before HRINGDATA, TextBoxWrite and the write pass. In
    ''' that case the file is left as it was read, while the arrays in memory keep whatever was
    ''' already computed.
    ''' </summary>
    Private Sub Button1003_Click(sender As Object, e As EventArgs) Handles Button1003.Click
        '入力データ読み込み１
        TextBoxCls()
        ' FreeFile gives an unused file number; the same variable is reused for the write pass
        ' once this handle is closed.
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        ' Records 1 and 2 hold TITLE and ComName, and D(0) to D(46) follow in records 3 to 49, so
        ' D(I) always sits at record I + 3.
        FileGet(filenum, TITLE, 1)
        FileGet(filenum, ComName, 2)
        For I = 0 To 46
            J = I + 3
            FileGet(filenum, D(I), J)
        Next

        ' L is stored three records per row, so L(I,k) is at record 50 + 3*I + k, filling records
        ' 50 to 70.
        J = 50
        For I = 0 To 6
            FileGet(filenum, L(I, 0), J)
            FileGet(filenum, L(I, 1), J + 1)
            FileGet(filenum, L(I, 2), J + 2)
            J = J + 3
        Next

        J = 110
        For I = 0 To 9
            For I1 = 0 To 9
                FileGet(filenum, DT(I, I1), J + I1)
            Next
            J = J + 10
        Next

        ' HS fills records 220 to 229; H, at 20 records per row, fills 240 to 439.
        J = 220
        For I = 0 To 9
            FileGet(filenum, HS(I), J + I)
        Next
        J = 240
        For I = 0 To 9
            For I1 = 0 To 19
                FileGet(filenum, H(I, I1), J + I1)
            Next
            J = J + 20
        Next

        ' SL uses 35 records per row, so its ten rows fill records 440 to 789.
        J = 440
        For I = 0 To 9
            For I1 = 0 To 34
                FileGet(filenum, SL(I, I1), J + I1)
            Next
            J = J + 35
        Next

        ' DOATU fills records 800 to 829; the write pass does not store it back.
        J = 800
        For I = 0 To 9
            For I1 = 0 To 2
                FileGet(filenum, DOATU(I, I1), J + I1)
            Next
            J = J + 3
        Next
        ' SN fills records 840 to 849 and, like DOATU, is only read here.
        J = 840
        For I = 0 To 9
            FileGet(filenum, SN(I), J + I)
        Next
        ' SB has eleven slots in records 850 to 860; SB(10) is kept apart from the per-level
        ' entries SB(0) to SB(9).
        J = 850
        For I = 0 To 10
            FileGet(filenum, SB(I), J + I)
        Next
        J = 862
        For I = 0 To 5
            FileGet(filenum, HARANO(I), J + I)
        Next
        J = 870
        For I = 0 To 9
            For I1 = 0 To 19
                FileGet(filenum, AIZ(I, I1), J + I1)
            Next
            J = J + 20
        Next

        J = 1080
        For I = 0 To 9
            For I1 = 0 To 49
                FileGet(filenum, MN(I, I1), J + I1)
            Next
            J = J + 50
        Next

        ' SX is 16 rows of 12 in records 1590 to 1781 and is read only. Column 0 and column 3 of
        ' its rows are used as divisors further down.
        J = 1590
        For I = 0 To 15
            For I1 = 0 To 11
                FileGet(filenum, SX(I, I1), J + I1)
            Next
            J = J + 12
        Next

        J = 1790
        For I = 0 To 9
            For I1 = 0 To 9
                FileGet(filenum, KIRI(I, I1), J + I1)
            Next
            J = J + 10
        Next

        J = 1900
        For I = 0 To 14
            FileGet(filenum, TATE(I), J + I)
        Next

        J = 1915
        For I = 0 To 9
            For I1 = 0 To 3
                FileGet(filenum, LB(I, I1), J + I1)
            Next
            J = J + 4
        Next


        ' SIHO holds twelve rows of 71 values in records 1960 to 2811. Rows 0 to 9 are levels, and
        ' rows 10 and 11 are the extra top and bottom rows filled below.
        J = 1960
        For I = 0 To 11
            For I1 = 0 To 70
                FileGet(filenum, SIHO(I, I1), J + I1)
            Next
            J = J + 71
        Next


        J = 2820
        For I = 0 To 3
            For I1 = 0 To 9
                FileGet(filenum, LAB(I, I1), J + I1)
            Next
            J = J + 10
        Next
        J = 2857
        For I = 0 To 9
            For I1 = 0 To 3
                FileGet(filenum, RA(I, I1), J + I1)
            Next
            J = J + 4
        Next


        ' The file is closed before any calculation, and it is reopened only for the write pass at
        ' the end.
        FileClose(filenum)
        '
        For I = 0 To 11
            ' Every SIHO value just read is discarded. Any column that neither this handler nor a
            ' called routine assigns is saved back as zero.
            For I1 = 0 To 70
                SIHO(I, I1) = 0
            Next
        Next

        ' SB(0..10) and TATE(0..9) are cleared as well; TATE(10) to TATE(14) keep their file
        ' values until they are set below.
        For I = 0 To 9
            SB(I) = 0
            TATE(I) = 0
        Next
        SB(10) = 0
        ' I2 is the last layer index for D(9) layers, and I3 is the last level index for D(40)
        ' levels. The per-level loops below run 0 To I3.
        I2 = D(9) - 1
        I3 = D(40) - 1
        I4 = D(9)
        I6 = D(40)
        '
        For I = 0 To I3
            ' SB(I) becomes the 1-based index of the first HS value greater than KIRI(I,5), or of
            ' the last layer if no HS value is greater. For example, HS = 3, 7, 12 with depth 5
            ' gives SB = 2.
            For I1 = 0 To I2
                If KIRI(I, 5) < HS(I1) Or I1 = I2 Then
                    SB(I) = I1 + 1
                    Exit For
                End If
            Next
        Next
        ' Each pass of the outer loop repeats the same search with D(26), so SB(10) ends as the
        ' 1-based layer holding depth D(26), or the last layer if D(26) is below no HS value.
        For I = 0 To I3
            For I1 = 0 To I2
                If D(26) < HS(I1) Or I1 = I2 Then
                    SB(10) = I1 + 1
                    Exit For
                End If
            Next
        Next
        '
        Q = D(5) + D(6)
        ' Row 10 gets DOATU(0,0) scaled by the first layer's DT(0,3). Row 11's value is set inside
        ' the branches below, and in the D(1) = 3 branch it keeps the zero from the clear.
        SIHO(10, 70) = DOATU(0, 0) * DT(0, 3)
        '
        If D(2) = 1 Then
            ' P15 is the sum over all layers of DT(I,6) times DT(I,2). It is used in place of the
            ' layered sum for any level whose KIRI(I,0) exceeds 15.
            P15 = 0
            For I = 0 To I2
                P15 = P15 + DT(I, 6) * DT(I, 2)
            Next
            For I = 0 To I3
                J99 = SB(I) - 1
                ' A level in the first layer needs no summing over layers above: KIRI(I,6) is
                ' simply DT(0,2) times the level's KIRI(I,5).
                If SB(I) = 1 Then
                    KIRI(I, 6) = DT(0, 2) * KIRI(I, 5)
                    SIHO(I, 70) = DT(0, 3) * (KIRI(I, 6) + Q) - DT(0, 9)
                Else
                    If KIRI(I, 0) > 15 Then
                        P = P15
                    Else
                        ' For SB(I) = 3 (J = 2), DT(0,0) = 2, DT(1,0) = 3 and KIRI(I,0) = 7, T1 is
                        ' 5 and T2 is 2. With DT(0,6) = 2, DT(0,2) = 18, DT(1,6) = 3, DT(1,2) = 16
                        ' and DT(2,2) = 17, P = 36 + 48 + 2*17 = 118. The layer is chosen by
                        ' KIRI(I,5), but the remainder T2 uses KIRI(I,0).
                        T1 = 0
                        T2 = 0
                        P = 0
                        J = SB(I) - 1
                        J1 = J - 1
                        For I1 = 0 To J1
                            T1 = T1 + DT(I1, 0)
                            P = P + DT(I1, 6) * DT(I1, 2)
                        Next
                        T2 = KIRI(I, 0) - T1
                        P = P + T2 * DT(J, 2)
                    End If
                    KIRI(I, 6) = P
                    ' The load uses the DT row of the layer holding the level: DT(J99,3) times (P
                    ' + Q), minus DT(J99,9).
                    SIHO(I, 70) = DT(J99, 3) * (KIRI(I, 6) + Q) - DT(J99, 9)
                End If
            Next
            ' Row 11 uses depth D(26). Above 15 it takes DOATU(J9,1) directly. Otherwise it adds
            ' DT(J9,2) times the depth below HS(J9-1), the bottom of the layer above, to
            ' DOATU(J9,0). With HS(0) = 4, D(26) = 10 and J9 = 1, that is DOATU(1,0) + 6*DT(1,2),
            ' times DT(1,3).
            J9 = SB(10) - 1
            If D(26) > 15 Then
                SIHO(11, 70) = DT(J9, 3) * DOATU(J9, 1)
            ElseIf J9 = 0 Then
                SIHO(11, 70) = DT(0, 3) * (DOATU(0, 0) + DT(0, 2) * D(26))
            Else
                SIHO(11, 70) = DT(J9, 3) * (DOATU(J9, 0) + DT(J9, 2) * (D(26) - HS(J9 - 1)))
            End If
        Else
            If D(1) = 3 Then
                ' D(16) sets the scale of the closed-form distribution used for every level when
                ' D(1) = 3, and D(17) is fixed at 0.55 rather than read from the file.
                D(16) = (DT(0, 3) - DT(0, 8) / D(26)) * D(26) ^ 2 / 2
                D(17) = 0.55
                ' D(18) is the depth where the distribution on the level line peaks, about 0.571
                ' times D(26) with D(17) = 0.55. D(19) is the peak value there, about 1.371 times
                ' D(16) / D(26). Both are stored in D for saving.
                D(18) = (3 - 4 * D(17)) * D(26) / (4 * (2 - 3 * D(17)))
                D(19) = 3 * (3 - 4 * D(17)) ^ 2 * D(16) / (4 * (2 - 3 * D(17)) * D(26))
                '
                For I = 0 To I3
                    J99 = SB(I) - 1
                    ' With D(17) = 0.55, the bracket is -4.2 z^2 / H^3 + 4.8 z / H^2, where z =
                    ' KIRI(I,5) and H = D(26). It is zero at z = 0, and its integral from 0 to H
                    ' is exactly D(16). For H = 10, z = 5 and D(16) = 100, the level gets 13.5.
                    SIHO(I, 70) = (12 * (3 * D(17) - 2) * KIRI(I, 5) ^ 2 / D(26) ^ 3 + 6 * (3 - 4 * D(17)) * KIRI(I, 5) / D(26) ^ 2) * D(16)
                    KIRI(I, 6) = DT(J99, 2) * KIRI(I, 5)
                Next
                '
            Else
                For I = 0 To I3
                    J99 = SB(I) - 1
                    If SB(I) = 1 Then
                        ' First-layer levels use the same pattern as the D(2) = 1 branch, but with
                        ' DT(0,2) times KIRI(I,5) in place of a stored sum.
                        SIHO(I, 70) = DT(0, 3) * (DT(0, 2) * KIRI(I, 5) + Q) - DT(0, 9)
                        KIRI(I, 6) = DT(0, 2) * KIRI(I, 5)
                    Else
                        ' The layered sum P goes to KIRI(I,6) only. SIHO(I,70) below uses
                        ' DT(J99,2) times the full KIRI(I,5) of the level's own layer, not P.
                        T1 = 0
                        T2 = 0
                        P = 0
                        J = SB(I) - 1
                        J1 = J - 1
                        For I1 = 0 To J1
                            T1 = T1 + DT(I1, 0)
                            P = P + DT(I1, 6) * DT(I1, 2)
                        Next
                        T2 = KIRI(I, 0) - T1
                        P = P + T2 * DT(J, 2)
                        SIHO(I, 70) = DT(J99, 3) * (DT(J99, 2) * KIRI(I, 5) + Q) - DT(J99, 9)
                        KIRI(I, 6) = P
                    End If
                Next
                ' This is the same bottom-row formula as in the D(2) = 1 branch, without the D(26)
                ' > 15 shortcut.
                J9 = SB(10) - 1
                If J9 = 0 Then
                    SIHO(11, 70) = DT(0, 3) * (DOATU(0, 0) + DT(0, 2) * D(26))
                Else
                    SIHO(11, 70) = DT(J9, 3) * (DOATU(J9, 0) + DT(J9, 2) * (D(26) - HS(J9 - 1)))
                End If
                '
            End If
        End If
        I5 = D(12)
        I8 = D(29)
        ' R33 is half of D(3) and scales each row's load into SIHO(I,25).
        R33 = D(3) / 2

        '土圧荷重(縦梁)

        '
        '
        MMAX = 0
        RMAX = 0
        QMAX = 0
        ' Each level row gets the uniform-load fixed-end term -w L^2 / 12 over span D(45), plus w
        ' times R33. For w = 12, D(45) = 3 and D(3) = 2, these are -9 and 12. SHIHOKOU works on
        ' the row given by the shared I.
        For I = 0 To I3
            SIHO(I, 26) = -SIHO(I, 70) * D(45) ^ 2 / 12
            SIHO(I, 25) = SIHO(I, 70) * R33
            SHIHOKOU()
            ' SIHO(I,7) starts at zero, so it ends as the largest absolute value among columns 14
            ' to 17 after SHIHOKOU; values 5, -8, 3 and 0 give 8.
            SIHO(I, 7) = 0
            For I7 = 14 To 17
                If SIHO(I, 7) < Math.Abs(SIHO(I, I7)) Then SIHO(I, 7) = Math.Abs(SIHO(I, I7))
            Next
        Next
        ' Rows 10 and 11 go through the same steps with their own SIHO(.,70), so they carry
        ' columns 14 to 17 like the level rows.
        For I = 10 To 11
            SIHO(I, 26) = -SIHO(I, 70) * D(45) ^ 2 / 12
            SIHO(I, 25) = SIHO(I, 70) * R33
            SHIHOKOU()
            SIHO(I, 7) = 0
            For I7 = 14 To 17
                If SIHO(I, 7) < Math.Abs(SIHO(I, I7)) Then SIHO(I, 7) = Math.Abs(SIHO(I, I7))
            Next
        Next
        '
        'SHEAR AND NORMAL FORCE DIAGRAM
        J = D(41)
        ' J holds D(41) while TATEBARI1 and TATEBARI2 run, because no loop below changes it until
        ' after they return. TATE(I) is the gap between the KIRI(.,0) values of consecutive
        ' levels, so 2.0 and 4.5 give 2.5; TATE(I3) is not set here.
        For I = 0 To I3 - 1
            TATE(I) = KIRI(I + 1, 0) - KIRI(I, 0)
            TATEBARI1()
        Next
        ' TATE(10) is the stretch from zero down to the first level, and TATE(11) is the stretch
        ' from the last level down to D(26).
        For I = 10 To 11
            If I = 10 Then
                TATE(I) = KIRI(0, 0)
            ElseIf I = 11 Then
                TATE(I) = D(26) - KIRI(I3, 0)
            End If
            TATEBARI2()
        Next
        ' For each of columns 14 to 17, a linearly varying value a to b over length L splits into
        ' end shares L/6 (2a + b) and L/6 (a + 2b), stored as pairs in columns 30 to 37. With L =
        ' 3, a = 10 and b = 4, the shares are 12 and 9, and they sum to the full area 21.
        For I = 0 To I3
            J2 = 14
            For J1 = 30 To 36 Step 2
                SIHO(I, J1) = TATE(I) / 6 * (2 * SIHO(I, J2) + SIHO(I + 1, J2))
                SIHO(I, J1 + 1) = TATE(I) / 6 * (SIHO(I, J2) + 2 * SIHO(I + 1, J2))
                J2 = J2 + 1
            Next
        Next
        ' In the top stretch the whole trapezoid area goes to the level-0 end, and the upper end
        ' gets zero. With TATE(10) = 2 and values 0 and 6, level 0 receives 6.
        J2 = 14
        For J1 = 30 To 36 Step 2
            SIHO(10, J1) = 0
            SIHO(10, J1 + 1) = TATE(10) / 2 * (SIHO(10, J2) + SIHO(0, J2))
            J2 = J2 + 1
        Next
        ' In the bottom stretch the whole area goes to the last level, and the lower end gets
        ' zero.
        J2 = 14
        For J1 = 30 To 36 Step 2
            SIHO(11, J1) = TATE(11) / 2 * (SIHO(11, J2) + SIHO(I3, J2))
            SIHO(11, J1 + 1) = 0
            J2 = J2 + 1
        Next
        ' The last level row takes columns 10 to 13 from row 11.
        SIHO(I3, 10) = SIHO(11, 10)
        SIHO(I3, 11) = SIHO(11, 11)
        SIHO(I3, 12) = SIHO(11, 12)
        SIHO(I3, 13) = SIHO(11, 13)
        ' Each level combines the share coming from the stretch above with the share from the
        ' stretch below, in triples at columns 38, 41, 44 and 47. Columns 40, 43, 46 and 49 hold
        ' the totals.
        For I = 0 To I3
            ' When I3 is 0 this branch wins, so a single level takes its lower share from its own
            ' row rather than from row 11.
            If I = 0 Then
                J2 = 30
                For J1 = 38 To 47 Step 3
                    SIHO(I, J1) = SIHO(10, J2 + 1)
                    SIHO(I, J1 + 1) = SIHO(I, J2)
                    SIHO(I, J1 + 2) = SIHO(I, J1) + SIHO(I, J1 + 1)
                    J2 = J2 + 2
                Next
            ElseIf I = I3 Then
                J2 = 30
                For J1 = 38 To 47 Step 3
                    SIHO(I, J1) = SIHO(I - 1, J2 + 1)
                    SIHO(I, J1 + 1) = SIHO(11, J2)
                    SIHO(I, J1 + 2) = SIHO(I, J1) + SIHO(I, J1 + 1)
                    J2 = J2 + 2
                Next
            Else
                J2 = 30
                For J1 = 38 To 47 Step 3
                    SIHO(I, J1) = SIHO(I - 1, J2 + 1)
                    SIHO(I, J1 + 1) = SIHO(I, J2)
                    SIHO(I, J1 + 2) = SIHO(I, J1) + SIHO(I, J1 + 1)
                    J2 = J2 + 2
                Next
            End If
        Next
        J7 = D(12)
        ' This mirrors the computed triples so that triple k and triple D(12) - 1 - k hold the
        ' same values. For D(12) = 7, the triples at 44, 41 and 38 are copied to 50, 53 and 56,
        ' and the triple at 47 is the middle. Any other D(12) leaves the triples unchanged.
        Select Case J7
            Case 2
                For I = 0 To I3
                    SIHO(I, 41) = SIHO(I, 38)
                    SIHO(I, 42) = SIHO(I, 39)
                    SIHO(I, 43) = SIHO(I, 40)
                Next
            Case 3
                For I = 0 To I3
                    SIHO(I, 44) = SIHO(I, 38)
                    SIHO(I, 45) = SIHO(I, 39)
                    SIHO(I, 46) = SIHO(I, 40)
                Next
            Case 4
                For I = 0 To I3
                    SIHO(I, 44) = SIHO(I, 41)
                    SIHO(I, 45) = SIHO(I, 42)
                    SIHO(I, 46) = SIHO(I, 43)
                    SIHO(I, 47) = SIHO(I, 38)
                    SIHO(I, 48) = SIHO(I, 39)
                    SIHO(I, 49) = SIHO(I, 40)
                Next
            Case 5
                For I = 0 To I3
                    SIHO(I, 47) = SIHO(I, 41)
                    SIHO(I, 48) = SIHO(I, 42)
                    SIHO(I, 49) = SIHO(I, 43)
                    SIHO(I, 50) = SIHO(I, 38)
                    SIHO(I, 51) = SIHO(I, 39)
                    SIHO(I, 52) = SIHO(I, 40)
                Next
            Case 6
                For I = 0 To I3
                    SIHO(I, 47) = SIHO(I, 44)
                    SIHO(I, 48) = SIHO(I, 45)
                    SIHO(I, 49) = SIHO(I, 46)
                    SIHO(I, 50) = SIHO(I, 41)
                    SIHO(I, 51) = SIHO(I, 42)
                    SIHO(I, 52) = SIHO(I, 43)
                    SIHO(I, 53) = SIHO(I, 38)
                    SIHO(I, 54) = SIHO(I, 39)
                    SIHO(I, 55) = SIHO(I, 40)
                Next
            Case 7
                For I = 0 To I3
                    SIHO(I, 50) = SIHO(I, 44)
                    SIHO(I, 51) = SIHO(I, 45)
                    SIHO(I, 52) = SIHO(I, 46)
                    SIHO(I, 53) = SIHO(I, 41)
                    SIHO(I, 54) = SIHO(I, 42)
                    SIHO(I, 55) = SIHO(I, 43)
                    SIHO(I, 56) = SIHO(I, 38)
                    SIHO(I, 57) = SIHO(I, 39)
                    SIHO(I, 58) = SIHO(I, 40)
                Next
        End Select


        ' LX gets D(29) + 2 equally spaced positions at D(28) apart; D(28) = 2.5 with D(29) = 3
        ' gives 0, 2.5, 5, 7.5 and 10.
        For I = 0 To I8 + 1
            LX(I) = D(28) * I
        Next
        '
        If D(0) = 3 Then
            ' In mode 3, column 59 is the largest upper-end share and column 60 the largest
            ' lower-end share from columns 30 to 37. Column 68 is the largest of the four totals,
            ' and column 61 adds D(42) to it. RA keeps the four totals per level.
            For I = 0 To I3
                SIHO(I, 59) = {SIHO(I, 30), SIHO(I, 32), SIHO(I, 34), SIHO(I, 36)}.Max()
                SIHO(I, 60) = {SIHO(I, 31), SIHO(I, 33), SIHO(I, 35), SIHO(I, 37)}.Max()
                SIHO(I, 68) = {SIHO(I, 40), SIHO(I, 43), SIHO(I, 46), SIHO(I, 49)}.Max()
                SIHO(I, 61) = SIHO(I, 68) + D(42)
                RA(I, 0) = SIHO(I, 40)
                RA(I, 1) = SIHO(I, 43)
                RA(I, 2) = SIHO(I, 46)
                RA(I, 3) = SIHO(I, 49)
            Next
            For I = 0 To I3
                ' KIRI(I,1) is converted to an integer row index into SX. The loop after this If
                ' block computes columns 62 and 63 again from the same inputs.
                J1 = KIRI(I, 1)
                SIHO(I, 62) = SIHO(I, 61) * 1000 / SX(J1, 0)
                If D(32) = 0 Then
                    If KIRI(I, 4) <= 18 Then
                        SIHO(I, 63) = 140 * (D(33) / 140) * D(14)
                    ElseIf KIRI(I, 4) <= 92 Then
                        SIHO(I, 63) = (140 - 0.82 * (KIRI(I, 4) - 18)) * (D(33) / 140) * D(14)
                    Else
                        SIHO(I, 63) = 1200000 / (6700 + KIRI(I, 4) ^ 2) * (D(33) / 140) * D(14)
                    End If
                Else
                    If KIRI(I, 4) <= 16 Then
                        SIHO(I, 63) = 185 * (D(33) / 185) * D(14)
                        '条件追加2003/8/28*
                    ElseIf KIRI(I, 4) <= 79 Then
                        SIHO(I, 63) = (185 - 1.2 * (KIRI(I, 4) - 16)) * (D(33) / 185) * D(14)
                    Else
                        SIHO(I, 63) = 1200000 / (5000 + KIRI(I, 4) ^ 2) * (D(33) / 185) * D(14)
                    End If
                End If
            Next


        ElseIf D(0) = 4 Then
            ' Mode 4 clears HARANO, LB, LAB and RA first, so any layout branch that assigns
            ' nothing leaves them zero for saving.
            For I = 0 To 5
                HARANO(I) = 0
            Next
            For I = 0 To 9
                For J = 0 To 3
                    LB(I, J) = 0
                Next
            Next
            For I = 0 To 3
                For J = 0 To 9
                    LAB(I, J) = 0
                Next
            Next
            For I = 0 To 9
                For J = 0 To 3
                    RA(I, J) = 0
                Next
            Next
            ' TATE(12) stores D(29) - 1, and TATE(13) records which D(12) and D(29) pairing was
            ' used, 0 to 11. If no pairing matches, TATE(13) keeps the value read from the file
            ' and columns 59 to 68 stay at zero.
            TATE(12) = D(29) - 1
            J = TATE(12)
            ' When D(12) equals D(29), the values are reduced exactly as in mode 3.
            If D(12) = D(29) Then
                TATE(13) = 0
                For I = 0 To I3
                    SIHO(I, 59) = {SIHO(I, 30), SIHO(I, 32), SIHO(I, 34), SIHO(I, 36)}.Max()
                    SIHO(I, 60) = {SIHO(I, 31), SIHO(I, 33), SIHO(I, 35), SIHO(I, 37)}.Max()
                    SIHO(I, 68) = {SIHO(I, 40), SIHO(I, 43), SIHO(I, 46), SIHO(I, 49)}.Max()
                    SIHO(I, 61) = SIHO(I, 68) + D(42)
                    RA(I, 0) = SIHO(I, 40)
                    RA(I, 1) = SIHO(I, 43)
                    RA(I, 2) = SIHO(I, 46)
                    RA(I, 3) = SIHO(I, 49)
                Next
            ElseIf D(12) = 7 And D(29) = 5 Then
                ' For D(12) = 7 with D(29) = 5, two groups of loads are each handled over length
                ' D(13). RN(6) joins the first group's far reaction with the second group's near
                ' one, and RN(7) doubles RN(3).
                TATE(13) = 1
                LAB(0, 0) = 0
                LAB(1, 0) = D(13) - LAB(0, 0)
                LAB(0, 1) = D(28)
                LAB(1, 1) = D(13) - LAB(0, 1)
                LAB(2, 0) = D(28) * 2 - D(13)
                LAB(3, 0) = D(13) - LAB(2, 0)
                LAB(2, 1) = D(13)
                LAB(3, 1) = D(13) - LAB(2, 1)
                For I = 0 To I3
                    ' RN(0) is the near-end reaction of a simple span D(13) carrying SIHO(I,40) at
                    ' 0 and SIHO(I,43) at D(28), and RN(1) is the rest of that group's total.
                    ' RN(4) is the moment at D(28).
                    RN(0) = (SIHO(I, 40) * D(13) + SIHO(I, 43) * (D(13) - D(28))) / D(13)
                    RN(1) = SIHO(I, 40) + SIHO(I, 43) - RN(0)
                    RN(2) = (SIHO(I, 46) * (3 * D(28) - D(13)) + SIHO(I, 49) * (3 * D(28) - 2 * D(13))) / D(13)
                    RN(3) = SIHO(I, 46) + SIHO(I, 49) - RN(2)
                    RN(6) = RN(1) + RN(2)
                    RN(7) = RN(3) * 2
                    SIHO(I, 59) = {RN(0), RN(2)}.Max()
                    SIHO(I, 60) = {RN(1), RN(3)}.Max()
                    SIHO(I, 68) = {RN(0), RN(6), RN(7)}.Max()
                    SIHO(I, 61) = SIHO(I, 68) + D(42)
                    RN(4) = RN(0) * D(28) - SIHO(I, 40) * D(28)
                    RN(5) = RN(2) * (D(13) - D(28))
                    ' The larger of RN(4) and RN(5) becomes the design moment in column 65, with
                    ' its position in column 64; a tie goes to the 2*D(28) case.
                    If RN(4) > RN(5) Then
                        SIHO(I, 64) = D(28)
                        SIHO(I, 65) = RN(4)
                    Else
                        SIHO(I, 64) = 2 * D(28)
                        SIHO(I, 65) = RN(5)
                    End If
                    LB(I, 0) = RN(0)
                    LB(I, 1) = RN(1)
                    LB(I, 2) = RN(2)
                    LB(I, 3) = RN(3)
                    RA(I, 0) = RN(0)
                    RA(I, 1) = RN(1) + RN(2)
                    RA(I, 2) = RN(3) + RN(3)
                    MN(I, 42) = RN(4)
                    MN(I, 43) = RN(5)
                Next
            ElseIf D(12) = 7 And D(29) = 4 Then
                ' For D(12) = 7 with D(29) = 4, the totals at 40, 43 and 46, and then at 46, 49
                ' and 52, each form a three-load span of D(13). The load at column 46 enters both.
                TATE(13) = 2
                LAB(0, 0) = 0
                LAB(1, 0) = D(13) - LAB(0, 0)
                LAB(0, 1) = D(28)
                LAB(1, 1) = D(13) - LAB(0, 1)
                LAB(0, 2) = D(13)
                LAB(1, 2) = D(13) - LAB(0, 2)
                '
                LAB(2, 0) = 0
                LAB(3, 0) = D(13) - LAB(0, 0)
                LAB(2, 1) = D(28)
                LAB(3, 1) = D(13) - LAB(0, 1)
                LAB(2, 2) = D(13)
                LAB(3, 2) = D(13) - LAB(0, 2)
                For I = 0 To I3
                    RN(0) = (SIHO(I, 40) * D(13) + SIHO(I, 43) * (D(13) - D(28)) + SIHO(I, 46) * (D(13) - 2 * D(28))) / D(13)
                    RN(1) = SIHO(I, 40) + SIHO(I, 43) + SIHO(I, 46) - RN(0)
                    RN(2) = (SIHO(I, 46) * D(13) + SIHO(I, 49) * (D(13) - D(28)) + SIHO(I, 52) * (D(13) - 2 * D(28))) / D(13)
                    RN(3) = SIHO(I, 46) + SIHO(I, 49) + SIHO(I, 52) - RN(2)
                    SIHO(I, 59) = {RN(0), RN(2)}.Max()
                    SIHO(I, 60) = {RN(1), RN(3)}.Max()
                    SIHO(I, 68) = {RN(0), RN(1), RN(2), RN(3)}.Max()
                    SIHO(I, 61) = SIHO(I, 68) + D(42)
                    RN(4) = RN(0) * D(28) - SIHO(I, 40) * D(28)
                    ' RN(5) is the moment at D(28) within the second group. Its position is
                    ' recorded as 3*D(28) from the start of the first group.
                    RN(5) = RN(2) * D(28) - SIHO(I, 46) * D(28)
                    If RN(4) > RN(5) Then
                        SIHO(I, 64) = D(28)
                        SIHO(I, 65) = RN(4)
                    Else
                        SIHO(I, 64) = 3 * D(28)
                        SIHO(I, 65) = RN(5)
                    End If
                    LB(I, 0) = RN(0)
                    LB(I, 1) = RN(1)
                    LB(I, 2) = RN(2)
                    LB(I, 3) = RN(3)
                    RA(I, 0) = RN(0)
                    RA(I, 1) = RN(1) + RN(2)
                    RA(I, 2) = RN(3) + RN(1)
                    MN(I, 42) = RN(4)
                    MN(I, 43) = RN(5)
                Next
            ElseIf D(12) = 7 And D(29) = 3 Then
                TATE(13) = 3
                LAB(0, 0) = 0
                LAB(1, 0) = D(13) - LAB(0, 0)
                LAB(0, 1) = D(28)
                LAB(1, 1) = D(13) - LAB(0, 1)
                LAB(0, 2) = D(28) * 2
                LAB(1, 2) = D(13) - LAB(0, 2)
                LAB(0, 3) = D(13)
                LAB(1, 3) = D(13) - LAB(0, 3)
                For I = 0 To I3
                    ' Loads sit at 0, D(28), 2*D(28) and 3*D(28). Each one adds its size times its
                    ' distance from the far end, divided by D(13), to the near reaction RN(0);
                    ' RN(1) takes the remainder of the sum.
                    RN(0) = (SIHO(I, 40) * D(13) + SIHO(I, 43) * (D(13) - D(28)) + SIHO(I, 46) * (D(13) - 2 * D(28)) + SIHO(I, 49) * (D(13) - 3 * D(28))) / D(13)
                    RN(1) = SIHO(I, 40) + SIHO(I, 43) + SIHO(I, 46) + SIHO(I, 49) - RN(0)
                    SIHO(I, 59) = RN(0)
                    SIHO(I, 60) = RN(1)
                    SIHO(I, 68) = {RN(0), RN(1)}.Max()
                    SIHO(I, 61) = SIHO(I, 68) + D(42)
                    RN(4) = RN(0) * D(28) - SIHO(I, 40) * D(28)
                    ' RN(5) is the moment at 2*D(28): RN(0) times 2*D(28), less each load to the
                    ' left times its distance from that point.
                    RN(5) = RN(0) * 2 * D(28) - SIHO(I, 40) * 2 * D(28) - SIHO(I, 43) * D(28)
                    If RN(4) > RN(5) Then
                        SIHO(I, 64) = D(28)
                        SIHO(I, 65) = RN(4)
                    Else
                        SIHO(I, 64) = 2 * D(28)
                        SIHO(I, 65) = RN(5)
                    End If
                    LB(I, 0) = RN(0)
                    LB(I, 1) = RN(1)
                    RA(I, 0) = RN(0)
                    RA(I, 1) = RN(1) + RN(1)
                    MN(I, 42) = RN(4)
                    MN(I, 43) = RN(5)
                Next
            ElseIf D(12) = 7 And D(29) = 2 Then
                TATE(13) = 4
                LAB(0, 0) = 0
                LAB(1, 0) = D(13) - LAB(0, 0)
                LAB(0, 1) = D(28)
                LAB(1, 1) = D(13) - LAB(0, 1)
                LAB(0, 2) = D(28) * 2
                LAB(1, 2) = D(13) - LAB(0, 2)
                LAB(0, 3) = D(28) * 3
                LAB(1, 3) = D(13) - LAB(0, 3)
                LAB(0, 4) = D(28) * 4
                LAB(1, 4) = D(13) - LAB(0, 4)
                LAB(0, 5) = D(28) * 5
                LAB(1, 5) = D(13) - LAB(0, 5)
                LAB(0, 6) = D(13)
                LAB(1, 6) = D(13) - LAB(0, 6)
                For I = 0 To I3
                    ' For D(12) = 7 with D(29) = 2, seven loads at steps of D(28) lie on one span,
                    ' and RN(4) to RN(8) are the moments at D(28) to 5*D(28).
                    RN(0) = (SIHO(I, 40) * D(13) + SIHO(I, 43) * (D(13) - D(28)) + SIHO(I, 46) * (D(13) - 2 * D(28)) + SIHO(I, 49) * (D(13) - 3 * D(28)) + SIHO(I, 52) * (D(13) - 4 * D(28)) + SIHO(I, 55) * (D(13) - 5 * D(28)) + SIHO(I, 58) * (D(13) - 6 * D(28))) / D(13)
                    RN(1) = SIHO(I, 40) + SIHO(I, 43) + SIHO(I, 46) + SIHO(I, 49) + SIHO(I, 52) + SIHO(I, 55) + SIHO(I, 58) - RN(0)
                    SIHO(I, 59) = RN(0)
                    SIHO(I, 60) = RN(1)
                    SIHO(I, 68) = {RN(0), RN(1)}.Max()
                    SIHO(I, 61) = SIHO(I, 68) + D(42)
                    RN(4) = RN(0) * D(28) - SIHO(I, 40) * D(28)
                    RN(5) = RN(0) * 2 * D(28) - SIHO(I, 40) * 2 * D(28) - SIHO(I, 43) * D(28)
                    RN(6) = RN(0) * 3 * D(28) - SIHO(I, 40) * 3 * D(28) - SIHO(I, 43) * 2 * D(28) - SIHO(I, 46) * D(28)
                    RN(7) = RN(0) * 4 * D(28) - SIHO(I, 40) * 4 * D(28) - SIHO(I, 43) * 3 * D(28) - SIHO(I, 46) * 2 * D(28) - SIHO(I, 49) * D(28)
                    RN(8) = RN(0) * 5 * D(28) - SIHO(I, 40) * 5 * D(28) - SIHO(I, 43) * 4 * D(28) - SIHO(I, 46) * 3 * D(28) - SIHO(I, 49) * 2 * D(28) - SIHO(I, 52) * D(28)
                    ' The position is found by testing equality in order, so on a tie the smallest
                    ' distance wins.
                    SIHO(I, 65) = {RN(4), RN(5), RN(6), RN(7), RN(8)}.Max()
                    If SIHO(I, 65) = RN(4) Then
                        SIHO(I, 64) = D(28)
                    ElseIf SIHO(I, 65) = RN(5) Then
                        SIHO(I, 64) = 2 * D(28)
                    ElseIf SIHO(I, 65) = RN(6) Then
                        SIHO(I, 64) = 3 * D(28)
                    ElseIf SIHO(I, 65) = RN(7) Then
                        SIHO(I, 64) = 4 * D(28)
                    ElseIf SIHO(I, 65) = RN(8) Then
                        SIHO(I, 64) = 5 * D(28)
                    End If
                    LB(I, 0) = RN(0)
                    LB(I, 1) = RN(1)
                    RA(I, 0) = RN(0)
                    RA(I, 1) = RN(1)
                    MN(I, 42) = RN(4)
                    MN(I, 43) = RN(5)
                    MN(I, 44) = RN(6)
                    MN(I, 45) = RN(7)
                    MN(I, 46) = RN(8)
                Next
            ElseIf D(12) = 6 And D(29) = 3 Then
                ' For D(12) = 6 with D(29) = 3, three loads lie on one span, with moments at D(28)
                ' and 2*D(28); a tie picks 2*D(28).
                TATE(13) = 5
                LAB(0, 0) = 0
                LAB(1, 0) = D(13) - LAB(0, 0)
                LAB(0, 1) = D(28)
                LAB(1, 1) = D(13) - LAB(0, 1)
                LAB(0, 2) = D(28) * 2
                LAB(1, 2) = D(13) - LAB(0, 2)
                For I = 0 To I3
                    RN(0) = (SIHO(I, 40) * D(13) + SIHO(I, 43) * (D(13) - D(28)) + SIHO(I, 46) * (D(13) - 2 * D(28))) / D(13)
                    RN(1) = SIHO(I, 40) + SIHO(I, 43) + SIHO(I, 46) - RN(0)
                    SIHO(I, 59) = RN(0)
                    SIHO(I, 60) = RN(1)
                    SIHO(I, 68) = {RN(0), RN(1)}.Max()
                    SIHO(I, 61) = SIHO(I, 68) + D(42)
                    RN(4) = RN(0) * D(28) - SIHO(I, 40) * 1 * D(28)
                    RN(5) = RN(0) * 2 * D(28) - SIHO(I, 40) * 2 * D(28) - SIHO(I, 43) * D(28)
                    If RN(4) > RN(5) Then
                        SIHO(I, 64) = D(28)
                        SIHO(I, 65) = RN(4)
                    Else
                        SIHO(I, 64) = 2 * D(28)
                        SIHO(I, 65) = RN(5)
                    End If
                    LB(I, 0) = RN(0)
                    LB(I, 1) = RN(1)
                    RA(I, 0) = RN(0)
                    RA(I, 1) = RN(1) + RN(1)
                    MN(I, 42) = RN(4)
                    MN(I, 43) = RN(5)
                Next
            ElseIf D(12) = 6 And D(29) = 2 Then
                ' For D(12) = 6 with D(29) = 2, six loads lie on one span, with four candidate
                ' moments from D(28) to 4*D(28).
                TATE(13) = 6
                LAB(0, 0) = 0
                LAB(1, 0) = D(13) - LAB(0, 0)
                LAB(0, 1) = D(28)
                LAB(1, 1) = D(13) - LAB(0, 1)
                LAB(0, 2) = D(28) * 2
                LAB(1, 2) = D(13) - LAB(0, 2)
                LAB(0, 3) = D(28) * 3
                LAB(1, 3) = D(13) - LAB(0, 3)
                LAB(0, 4) = D(28) * 4
                LAB(1, 4) = D(13) - LAB(0, 4)
                LAB(0, 5) = D(13)
                LAB(1, 5) = D(13) - LAB(0, 5)
                For I = 0 To I3
                    RN(0) = (SIHO(I, 40) * D(13) + SIHO(I, 43) * (D(13) - D(28)) + SIHO(I, 46) * (D(13) - 2 * D(28)) + SIHO(I, 49) * (D(13) - 3 * D(28)) + SIHO(I, 52) * (D(13) - 4 * D(28)) + SIHO(I, 55) * (D(13) - 5 * D(28))) / D(13)
                    RN(1) = SIHO(I, 40) + SIHO(I, 43) + SIHO(I, 46) + SIHO(I, 49) + SIHO(I, 52) + SIHO(I, 55) - RN(0)
                    SIHO(I, 59) = RN(0)
                    SIHO(I, 60) = RN(1)
                    SIHO(I, 68) = {RN(0), RN(1)}.Max()
                    SIHO(I, 61) = SIHO(I, 68) + D(42)
                    RN(4) = RN(0) * D(28) - SIHO(I, 40) * 1 * D(28)
                    RN(5) = RN(0) * 2 * D(28) - SIHO(I, 40) * 2 * D(28) - SIHO(I, 43) * D(28)
                    RN(6) = RN(0) * 3 * D(28) - SIHO(I, 40) * 3 * D(28) - SIHO(I, 43) * 2 * D(28) - SIHO(I, 46) * D(28)
                    RN(7) = RN(0) * 4 * D(28) - SIHO(I, 40) * 4 * D(28) - SIHO(I, 43) * 3 * D(28) - SIHO(I, 46) * 2 * D(28) - SIHO(I, 49) * D(28)
                    SIHO(I, 65) = {RN(4), RN(5), RN(6), RN(7)}.Max()
                    If SIHO(I, 65) = RN(4) Then
                        SIHO(I, 64) = D(28)
                    ElseIf SIHO(I, 65) = RN(5) Then
                        SIHO(I, 64) = 2 * D(28)
                    ElseIf SIHO(I, 65) = RN(6) Then
                        SIHO(I, 64) = 3 * D(28)
                    ElseIf SIHO(I, 65) = RN(7) Then
                        SIHO(I, 64) = 4 * D(28)
                    End If
                    LB(I, 0) = RN(0)
                    LB(I, 1) = RN(1)
                    RA(I, 0) = RN(0)
                    RA(I, 1) = RN(1)
                    MN(I, 42) = RN(4)
                    MN(I, 43) = RN(5)
                    MN(I, 44) = RN(6)
                    MN(I, 45) = RN(7)
                Next
            ElseIf D(12) = 5 And D(29) = 3 Then
                ' For D(12) = 5 with D(29) = 3, three loads lie on one span, and only the moment
                ' at D(28) is used.
                TATE(13) = 7
                LAB(0, 0) = 0
                LAB(1, 0) = D(13) - LAB(0, 0)
                LAB(0, 1) = D(28)
                LAB(1, 1) = D(13) - LAB(0, 1)
                LAB(0, 2) = D(13)
                LAB(1, 2) = D(13) - LAB(0, 2)
                For I = 0 To I3
                    RN(0) = (SIHO(I, 40) * D(13) + SIHO(I, 43) * (D(13) - D(28)) + SIHO(I, 46) * (D(13) - 2 * D(28))) / D(13)
                    RN(1) = SIHO(I, 40) + SIHO(I, 43) + SIHO(I, 46) - RN(0)
                    SIHO(I, 59) = RN(0)
                    SIHO(I, 60) = RN(1)
                    SIHO(I, 68) = {RN(0), RN(1)}.Max()
                    SIHO(I, 61) = SIHO(I, 68) + D(42)
                    RN(4) = RN(0) * D(28) - SIHO(I, 40) * 1 * D(28)
                    SIHO(I, 64) = D(28)
                    SIHO(I, 65) = RN(4)
                    RA(I, 0) = RN(0)
                    RA(I, 1) = RN(1) + RN(1)
                    LB(I, 0) = RN(0)
                    LB(I, 1) = RN(1)
                    MN(I, 42) = RN(4)
                Next
            ElseIf D(12) = 5 And D(29) = 2 Then
                ' For D(12) = 5 with D(29) = 2, five loads lie on one span, with three candidate
                ' moments.
                TATE(13) = 8
                LAB(0, 0) = 0
                LAB(1, 0) = D(13) - LAB(0, 0)
                LAB(0, 1) = D(28)
                LAB(1, 1) = D(13) - LAB(0, 1)
                LAB(0, 2) = D(28) * 2
                LAB(1, 2) = D(13) - LAB(0, 2)
                LAB(0, 3) = D(28) * 3
                LAB(1, 3) = D(13) - LAB(0, 3)
                LAB(0, 4) = D(13)
                LAB(1, 4) = D(13) - LAB(0, 4)
                For I = 0 To I3
                    RN(0) = (SIHO(I, 40) * D(13) + SIHO(I, 43) * (D(13) - D(28)) + SIHO(I, 46) * (D(13) - 2 * D(28)) + SIHO(I, 49) * (D(13) - 3 * D(28)) + SIHO(I, 52) * (D(13) - 4 * D(28))) / D(13)
                    RN(1) = SIHO(I, 40) + SIHO(I, 43) + SIHO(I, 46) + SIHO(I, 49) + SIHO(I, 52) - RN(0)
                    SIHO(I, 59) = RN(0)
                    SIHO(I, 60) = RN(1)
                    SIHO(I, 68) = {RN(0), RN(1)}.Max()
                    SIHO(I, 61) = SIHO(I, 68) + D(42)
                    RN(4) = RN(0) * D(28) - SIHO(I, 40) * 1 * D(28)
                    RN(5) = RN(0) * 2 * D(28) - SIHO(I, 40) * 2 * D(28) - SIHO(I, 43) * D(28)
                    RN(6) = RN(0) * 3 * D(28) - SIHO(I, 40) * 3 * D(28) - SIHO(I, 43) * 2 * D(28) - SIHO(I, 46) * D(28)
                    SIHO(I, 65) = {RN(4), RN(5), RN(6)}.Max()
                    If SIHO(I, 65) = RN(4) Then
                        SIHO(I, 64) = D(28)
                    ElseIf SIHO(I, 65) = RN(5) Then
                        SIHO(I, 64) = 2 * D(28)
                    ElseIf SIHO(I, 65) = RN(6) Then
                        SIHO(I, 64) = 3 * D(28)
                    End If
                    LB(I, 0) = RN(0)
                    LB(I, 1) = RN(1)
                    RA(I, 0) = RN(0)
                    RA(I, 1) = RN(1)
                    MN(I, 42) = RN(4)
                    MN(I, 43) = RN(5)
                    MN(I, 44) = RN(6)
                Next
            ElseIf D(12) = 4 And D(29) = 3 Then
                ' For D(12) = 4 with D(29) = 3, two loads lie on one span, and only the moment at
                ' D(28) is taken.
                TATE(13) = 9
                LAB(0, 0) = 0
                LAB(1, 0) = D(13) - LAB(0, 0)
                LAB(0, 1) = D(28)
                LAB(1, 1) = D(13) - LAB(0, 1)
                For I = 0 To I3
                    RN(0) = (SIHO(I, 40) * D(13) + SIHO(I, 43) * (D(13) - D(28))) / D(13)
                    RN(1) = SIHO(I, 40) + SIHO(I, 43) - RN(0)
                    SIHO(I, 59) = RN(0)
                    SIHO(I, 60) = RN(1)
                    SIHO(I, 68) = {RN(0), RN(1)}.Max()
                    SIHO(I, 61) = SIHO(I, 68) + D(42)
                    RN(4) = RN(0) * D(28) - SIHO(I, 40) * 1 * D(28)
                    SIHO(I, 64) = D(28)
                    SIHO(I, 65) = RN(4)
                    LB(I, 0) = RN(0)
                    LB(I, 1) = RN(1)
                    RA(I, 0) = RN(0)
                    RA(I, 1) = RN(1) + RN(1)
                    MN(I, 42) = RN(4)
                Next
            ElseIf D(12) = 4 And D(29) = 2 Then
                ' For D(12) = 4 with D(29) = 2, four loads lie on one span.
                TATE(13) = 10
                LAB(0, 0) = 0
                LAB(1, 0) = D(13) - LAB(0, 0)
                LAB(0, 1) = D(28)
                LAB(1, 1) = D(13) - LAB(0, 1)
                LAB(0, 2) = D(28) * 2
                LAB(1, 2) = D(13) - LAB(0, 2)
                LAB(0, 3) = D(13)
                LAB(1, 3) = D(13) - LAB(0, 3)
                For I = 0 To I3
                    ' With D(13) = 6, D(28) = 2 and loads 10, 20, 20 and 10, RN(0) = (60 + 80 + 40
                    ' + 0) / 6 = 30 and RN(1) = 30. RN(4) = 60 - 20 = 40 and RN(5) = 120 - 40 - 40
                    ' = 40, so the tie puts D(28) = 2 into column 64.
                    RN(0) = (SIHO(I, 40) * D(13) + SIHO(I, 43) * (D(13) - D(28)) + SIHO(I, 46) * (D(13) - 2 * D(28)) + SIHO(I, 49) * (D(13) - 3 * D(28))) / D(13)
                    RN(1) = SIHO(I, 40) + SIHO(I, 43) + SIHO(I, 46) + SIHO(I, 49) - RN(0)
                    SIHO(I, 59) = RN(0)
                    SIHO(I, 60) = RN(1)
                    SIHO(I, 68) = {RN(0), RN(1)}.Max()
                    SIHO(I, 61) = SIHO(I, 68) + D(42)
                    RN(4) = RN(0) * D(28) - SIHO(I, 40) * 1 * D(28)
                    RN(5) = RN(0) * 2 * D(28) - SIHO(I, 40) * 2 * D(28) - SIHO(I, 43) * D(28)
                    SIHO(I, 65) = {RN(4), RN(5)}.Max()
                    If SIHO(I, 65) = RN(4) Then
                        SIHO(I, 64) = D(28)
                    ElseIf SIHO(I, 65) = RN(5) Then
                        SIHO(I, 64) = 2 * D(28)
                    End If
                    LB(I, 0) = RN(0)
                    LB(I, 1) = RN(1)
                    RA(I, 0) = RN(0)
                    RA(I, 1) = RN(1)
                    MN(I, 42) = RN(4)
                    MN(I, 43) = RN(5)
                Next
            ElseIf D(12) = 3 And D(29) = 2 Then
                ' For D(12) = 3 with D(29) = 2, three loads lie on one span, and the moment at
                ' D(28) is used.
                TATE(13) = 11
                LAB(0, 0) = 0
                LAB(1, 0) = D(13) - LAB(0, 0)
                LAB(0, 1) = D(28)
                LAB(1, 1) = D(13) - LAB(0, 1)
                LAB(0, 2) = D(13)
                LAB(1, 2) = D(13) - LAB(0, 2)
                For I = 0 To I3
                    RN(0) = (SIHO(I, 40) * D(13) + SIHO(I, 43) * (D(13) - D(28)) + SIHO(I, 46) * (D(13) - 2 * D(28))) / D(13)
                    RN(1) = SIHO(I, 40) + SIHO(I, 43) + SIHO(I, 46) - RN(0)
                    SIHO(I, 59) = RN(0)
                    SIHO(I, 60) = RN(1)
                    SIHO(I, 68) = {RN(0), RN(1)}.Max()
                    SIHO(I, 61) = SIHO(I, 68) + D(42)
                    RN(4) = RN(0) * D(28) - SIHO(I, 40) * 1 * D(28)
                    SIHO(I, 65) = RN(4)
                    SIHO(I, 64) = D(28)
                    LB(I, 0) = RN(0)
                    LB(I, 1) = RN(1)
                    RA(I, 0) = RN(0)
                    RA(I, 1) = RN(1)
                    MN(I, 42) = RN(4)
                Next
            End If
        End If

        '
        For I = 0 To I3
            ' Column 62 is column 61 times 1000 over SX column 0 of row KIRI(I,1); 250 over 50
            ' gives 5000. Column 63 follows a curve in KIRI(I,4) that is flat, then linear, then
            ' reciprocal, scaled so the flat part equals D(33), then multiplied by D(14).
            J1 = KIRI(I, 1)
            SIHO(I, 62) = SIHO(I, 61) * 1000 / SX(J1, 0)
            ' With D(32) = 0, KIRI(I,4) = 50 gives 140 - 0.82*32 = 113.76. With D(33) = 140 and
            ' D(14) = 1.5, that becomes 170.64. The linear and reciprocal parts nearly meet at 92,
            ' at 79.32 and 79.13.
            If D(32) = 0 Then
                If KIRI(I, 4) <= 18 Then
                    SIHO(I, 63) = 140 * (D(33) / 140) * D(14)
                ElseIf KIRI(I, 4) <= 92 Then
                    SIHO(I, 63) = (140 - 0.82 * (KIRI(I, 4) - 18)) * (D(33) / 140) * D(14)
                Else
                    SIHO(I, 63) = 1200000 / (6700 + KIRI(I, 4) ^ 2) * (D(33) / 140) * D(14)
                End If
            Else
                ' The second curve starts at 185, falls 1.2 per unit above 16, and switches to the
                ' reciprocal form above 79, where the two parts give 109.4 and 106.75.
                If KIRI(I, 4) <= 16 Then
                    SIHO(I, 63) = 185 * (D(33) / 185) * D(14)
                    '条件追加2003/8/28*
                ElseIf KIRI(I, 4) <= 79 Then
                    SIHO(I, 63) = (185 - 1.2 * (KIRI(I, 4) - 16)) * (D(33) / 185) * D(14)
                Else
                    SIHO(I, 63) = 1200000 / (5000 + KIRI(I, 4) ^ 2) * (D(33) / 185) * D(14)
                End If
            End If
        Next


        ' Mode 4 also checks each level's design moment against SX column 3 of row KIRI(I,2),
        ' scaled by one million, using a curve in KIRI(I,9).
        If D(0) = 4 Then
            For I = 0 To I3
                J1 = KIRI(I, 2)
                SIHO(I, 66) = SIHO(I, 65) * 1000000 / SX(J1, 3)
                If D(32) = 0 Then
                    ' KIRI(I,9) = 10 gives 140 - 2.4*5.5 = 126.8 before scaling. Above 30 there is
                    ' no curve, so the loop stops at that level.
                    If KIRI(I, 9) <= 4.5 Then
                        SIHO(I, 67) = 140 * (D(33) / 140) * D(14)
                    ElseIf KIRI(I, 9) <= 30 Then
                        SIHO(I, 67) = (140 - 2.4 * (KIRI(I, 9) - 4.5)) * (D(33) / 140) * D(14)
                    Else
                        ' The message asks for the waler steel size to be changed because its l/b
                        ' is 30 or more. Exit Sub skips HRINGDATA, TextBoxWrite and the file
                        ' write.
                        Msg = MsgBox("腹起し鋼材のl/bが30以上ですので鋼材寸法を変更して下さい", MsgBoxStyle.OkOnly, "腹起し鋼材寸法の変更")
                        Exit Sub
                    End If
                Else
                    If KIRI(I, 9) <= 4 Then
                        SIHO(I, 67) = 185 * (D(33) / 185) * D(14)
                    ElseIf KIRI(I, 9) <= 30 Then
                        ' The second curve falls 3.8 per unit above 4, so KIRI(I,9) = 10 gives 185
                        ' - 22.8 = 162.2 before scaling.
                        SIHO(I, 67) = (185 - 3.8 * (KIRI(I, 9) - 4)) * (D(33) / 185) * D(14)
                    Else
                        Msg = MsgBox("腹起し鋼材のl/bが30以上ですので鋼材寸法を変更して下さい", MsgBoxStyle.OkOnly, "腹起し鋼材寸法の変更")
                        Exit Sub
                    End If
                End If
            Next
        End If
        ' HRINGDATA and TextBoxWrite run only after every SIHO, RA, LB, LAB and MN value above is
        ' final, and before anything is written.
        HRINGDATA()
        TextBoxWrite()
        '
        '計算結果書き込み
        '
        filenum = FreeFile()
        ' The file is reopened on the same path, and each array is written to the same record
        ' numbers it was read from.
        FileOpen(filenum, savefile, OpenMode.Random)

        ' TITLE and ComName are not written, so records 1 and 2 keep their current contents.
        For I = 0 To 46
            J = I + 3
            FilePut(filenum, D(I), J)
        Next

        J = 50
        For I = 0 To 6
            FilePut(filenum, L(I, 0), J)
            FilePut(filenum, L(I, 1), J + 1)
            FilePut(filenum, L(I, 2), J + 2)
            J = J + 3
        Next

        J = 110
        For I = 0 To 9
            For I1 = 0 To 9
                FilePut(filenum, DT(I, I1), J + I1)
            Next
            J = J + 10
        Next

        J = 220
        For I = 0 To 9
            FilePut(filenum, HS(I), J + I)
        Next
        J = 240
        For I = 0 To 9
            For I1 = 0 To 19
                FilePut(filenum, H(I, I1), J + I1)
            Next
            J = J + 20
        Next

        J = 440
        For I = 0 To 9
            For I1 = 0 To 34
                FilePut(filenum, SL(I, I1), J + I1)
            Next
            J = J + 35
        Next

        ' DOATU and SN are skipped here, so records 800 to 849 are left untouched.
        J = 850
        For I = 0 To 10
            FilePut(filenum, SB(I), J + I)
        Next
        J = 862
        For I = 0 To 5
            FilePut(filenum, HARANO(I), J + I)
        Next
        J = 870
        For I = 0 To 9
            For I1 = 0 To 19
                FilePut(filenum, AIZ(I, I1), J + I1)
            Next
            J = J + 20
        Next

        J = 1080
        For I = 0 To 9
            For I1 = 0 To 49
                FilePut(filenum, MN(I, I1), J + I1)
            Next
            J = J + 50
        Next

        ' SX is not written back, so records 1590 to 1781 stay as read.
        J = 1790
        For I = 0 To 9
            For I1 = 0 To 9
                FilePut(filenum, KIRI(I, I1), J + I1)
            Next
            J = J + 10
        Next

        J = 1900
        For I = 0 To 14
            FilePut(filenum, TATE(I), J + I)
        Next

        J = 1915
        For I = 0 To 9
            For I1 = 0 To 3
                FilePut(filenum, LB(I, I1), J + I1)
            Next
            J = J + 4
        Next


        ' All twelve SIHO rows are written, including the top and bottom rows 10 and 11.
        J = 1960
        For I = 0 To 11
            For I1 = 0 To 70
                FilePut(filenum, SIHO(I, I1), J + I1)
            Next
            J = J + 71
        Next


        J = 2820
        For I = 0 To 3
            For I1 = 0 To 9
                FilePut(filenum, LAB(I, I1), J + I1)
            Next
            J = J + 10
        Next

        J = 2857
        For I = 0 To 9
            For I1 = 0 To 3
                FilePut(filenum, RA(I, I1), J + I1)
            Next
            J = J + 4
        Next
        ' After this close, the file holds the input sections unchanged and the recalculated
        ' arrays.
        FileClose(filenum)

    End Sub
End Class
