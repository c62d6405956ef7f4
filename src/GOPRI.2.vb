Option Strict Off
Option Explicit On

Imports System.Drawing
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.FileIO

Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the saved design into the shared arrays and builds the PR print strings, label tables,
    ''' page counts and contents list. NEWF = 999 skips all of it and leaves the form where the
    ''' designer put it.
    ''' </summary>
    Private Sub GOPRI_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Attach receives all 34 print documents, PrintDocument1 to PrintDocument34. It runs
        ' before the NEWF test, so it happens even when NEWF = 999 ends Load early. A new print
        ' document on the form has to be added to this call too, or it will not be attached.
        MonoPrintController.Attach(PrintDocument1, PrintDocument2, PrintDocument3, PrintDocument4,
            PrintDocument5, PrintDocument6, PrintDocument7, PrintDocument8, PrintDocument9,
            PrintDocument10, PrintDocument11, PrintDocument12, PrintDocument13, PrintDocument14,
            PrintDocument15, PrintDocument16, PrintDocument17, PrintDocument18, PrintDocument19,
            PrintDocument20, PrintDocument21, PrintDocument22, PrintDocument23, PrintDocument24,
            PrintDocument25, PrintDocument26, PrintDocument27, PrintDocument28, PrintDocument29,
            PrintDocument30, PrintDocument31, PrintDocument32, PrintDocument33, PrintDocument34)
        ' Every later step sits after this test: the file read, the PR strings, the page counts
        ' and the contents list. So in this mode none of those arrays or controls are refreshed,
        ' and they keep whatever values they held before.
        If NEWF = 999 Then
            Exit Sub
        End If
        ' Example: WPIC = 1920 and HPIC = 1080 place the form at (960 - 481, 540 - 365) = (479,
        ' 175).
        Me.Location = New System.Drawing.Point(WPIC / 2 - 481, HPIC / 2 - 365)

        ' Only the first character of the current directory is kept, the drive letter for a path
        ' like C:\dir.
        Drive = System.IO.Directory.GetCurrentDirectory()(0)
        ' APPATH is the folder of the running executable, which can differ from the current
        ' directory that Drive was taken from just above. Every figure path below is built from
        ' APPATH, not from the current directory.
        APPATH = Application.StartupPath
        ' These are only path strings. No file is opened or checked for existence here.
        GRAP(0, 0) = APPATH & "\Fig_EN.BMP"
        GRAP(0, 1) = APPATH & "\Fig_LP.BMP"
        GRAP(0, 2) = APPATH & "\Fig_LP1_1.BMP"
        GRAP(0, 3) = APPATH & "\Fig_LP2.BMP"
        GRAP(0, 4) = APPATH & "\Fig_EN_1.BMP"
        GRAP(0, 5) = APPATH & "\Fig_LP1_2.BMP"

        ' GRAP rows have different lengths. Rows 0 and 1 have 6 entries, row 2 has 10, row 3 has
        ' 15, and row 4 uses columns 2 to 16. Code that walks a row must use that row's own first
        ' and last index.
        GRAP(1, 0) = APPATH & "\Fig_KU.BMP"
        GRAP(1, 1) = APPATH & "\Fig_KUKEI1.BMP"
        GRAP(1, 2) = APPATH & "\Fig_KUKEI2.BMP"
        GRAP(1, 3) = APPATH & "\Fig_KU_1.BMP"
        GRAP(1, 4) = APPATH & "\Fig_Fit_1.BMP"
        GRAP(1, 5) = APPATH & "\Fig_Fit_2.BMP"

        GRAP(2, 0) = APPATH & "\Fig_KOS.BMP"
        GRAP(2, 1) = APPATH & "\Fig_KOS_1.BMP"
        GRAP(2, 2) = APPATH & "\Fig_KOR_2.BMP"
        GRAP(2, 3) = APPATH & "\Fig_KOR_3.BMP"
        GRAP(2, 4) = APPATH & "\Fig_KOR_4.BMP"
        GRAP(2, 5) = APPATH & "\Fig_KOR_5.BMP"
        GRAP(2, 6) = APPATH & "\Fig_KOR_6.BMP"
        GRAP(2, 7) = APPATH & "\Fig_KOR_7.BMP"
        GRAP(2, 8) = APPATH & "\Fig_KOR_8.BMP"
        GRAP(2, 9) = APPATH & "\Fig_KOR_9.BMP"

        GRAP(3, 0) = APPATH & "\Fig_KOS_2_2.BMP"
        GRAP(3, 1) = APPATH & "\Fig_KOS_3_2.BMP"
        GRAP(3, 2) = APPATH & "\Fig_KOS_4_2.BMP"
        GRAP(3, 3) = APPATH & "\Fig_KOS_4_3.BMP"
        GRAP(3, 4) = APPATH & "\Fig_KOS_5_2.BMP"
        GRAP(3, 5) = APPATH & "\Fig_KOS_5_3.BMP"
        GRAP(3, 6) = APPATH & "\Fig_KOS_6_2.BMP"
        GRAP(3, 7) = APPATH & "\Fig_KOS_6_3.BMP"
        GRAP(3, 8) = APPATH & "\Fig_KOS_7_2.BMP"
        GRAP(3, 9) = APPATH & "\Fig_KOS_7_3.BMP"
        GRAP(3, 10) = APPATH & "\Fig_KOS_7_4.BMP"
        GRAP(3, 11) = APPATH & "\Fig_KOS_7_5.BMP"
        GRAP(3, 12) = APPATH & "\Fig_KOS_8.BMP"
        GRAP(3, 13) = APPATH & "\Fig_KOS_9.BMP"
        GRAP(3, 14) = APPATH & "\Fig_KOS_10.BMP"

        ' Row 4 starts at column 2, so columns 0 and 1 of this row are not set here.
        GRAP(4, 2) = APPATH & "\Fig_K_1.BMP"
        GRAP(4, 3) = APPATH & "\Fig_K_2.BMP"
        GRAP(4, 4) = APPATH & "\Fig_K_3.BMP"
        GRAP(4, 5) = APPATH & "\Fig_K_4.BMP"
        GRAP(4, 6) = APPATH & "\Fig_K_5.BMP"
        GRAP(4, 7) = APPATH & "\Fig_K_6.BMP"
        GRAP(4, 8) = APPATH & "\Fig_K_7.BMP"
        GRAP(4, 9) = APPATH & "\Fig_K_8.BMP"
        GRAP(4, 10) = APPATH & "\Fig_K_9.BMP"
        GRAP(4, 11) = APPATH & "\Fig_K_10.BMP"
        GRAP(4, 12) = APPATH & "\Fig_K_11.BMP"
        GRAP(4, 13) = APPATH & "\Fig_K_12.BMP"
        GRAP(4, 14) = APPATH & "\Fig_K_13.BMP"
        GRAP(4, 15) = APPATH & "\Fig_K_14.BMP"
        GRAP(4, 16) = APPATH & "\Fig_K_15.BMP"
        ' These repeat the file names held in GRAP(0, 1), GRAP(0, 3), GRAP(1, 1) and GRAP(1, 2).
        ' Renaming a figure means changing both.
        GRAPPATH1 = APPATH & "\" & "Fig_LP.BMP"
        GRAPPATH2 = APPATH & "\" & "Fig_LP2.BMP"
        GRAPPATH3 = APPATH & "\" & "Fig_KUKEI1.BMP"
        GRAPPATH4 = APPATH & "\" & "Fig_KUKEI2.BMP"

        ' Record numbers are 1-based and each block below starts at a fixed record with a fixed
        ' row stride, e.g. SL(I, I1) is record 440 + 35*I + I1. Starts and strides must match how
        ' the file was written. If savefile cannot be opened or read, the exception leaves Load
        ' before the FileClose at the end.
        filenum = FreeFile()
        ' Random mode reads records by their 1-based number. Each FileGet below names its record
        ' directly, so a read does not depend on where an earlier read stopped. The number from
        ' FreeFile must stay in filenum until FileClose near the end.
        FileOpen(filenum, savefile, OpenMode.Random)
        ' Record 1 fills TITLE and record 2 fills PONP. Both are copied unchanged into PR(1) and
        ' PR(2) later, before the formatting loop starts at record 3.
        FileGet(filenum, TITLE, 1)
        FileGet(filenum, PONP, 2)
        ' The caption is built from FilenameDir, while the data are read from savefile. These are
        ' two separate variables, and Load does not tie them together.
        Me.Text = "印刷(" & FilenameDir & ")"
        ' D(I) is record I + 3, so D(0) comes from record 3 and D(46) from record 49.
        For I = 0 To 46
            J = I + 3
            FileGet(filenum, D(I), J)

        Next
        ' L takes 11 rows of 3 records, records 50 to 82.
        J = 50
        For I = 0 To 10
            FileGet(filenum, L(I, 0), J)
            FileGet(filenum, L(I, 1), J + 1)
            FileGet(filenum, L(I, 2), J + 2)
            J = J + 3
        Next
        ' DT takes 10 rows of 10 records, records 110 to 209. Records 83 to 109, between L and DT,
        ' are not read into any array here. The PR loop below still formats them as three-decimal
        ' text.
        J = 110
        For I = 0 To 9

            For I1 = 0 To 9
                FileGet(filenum, DT(I, I1), J + I1)
            Next
            J = J + 10
        Next

        ' HS is a flat run of 12 records, 220 to 231, read with no row stride.
        J = 220
        For I = 0 To 11
            FileGet(filenum, HS(I), J + I)
        Next
        ' H takes 10 rows of 20 records, 240 to 439, so its last row ends just before SL begins at
        ' record 440.
        J = 240
        For I = 0 To 9
            For I1 = 0 To 19
                FileGet(filenum, H(I, I1), J + I1)
            Next
            J = J + 20
        Next
        ' SL rows are 35 records wide, records 440 to 789. Several PR passes below use this same
        ' 35 stride to find SL columns again, so the stride here and there must match.
        J = 440
        For I = 0 To 9
            For I1 = 0 To 34
                FileGet(filenum, SL(I, I1), J + I1)
            Next
            J = J + 35
        Next
        ' DOATU takes 10 rows of 3 records, records 800 to 829.
        J = 800
        For I = 0 To 9
            For I1 = 0 To 2
                FileGet(filenum, DOATU(I, I1), J + I1)
            Next
            J = J + 3
        Next
        ' ComName is read from record 2, the same record that PONP came from. LINE1 keeps its
        ' character count, and TextBoxC shows the text.
        FileGet(filenum, ComName, 2)
        LINE1 = Len(ComName)
        TextBoxC.Text = ComName
        ' Login and SEIKIPW each take a single record, 836 and 837. These sit between the end of
        ' DOATU at 829 and the SN block at 840.
        FileGet(filenum, Login, 836)
        FileGet(filenum, SEIKIPW, 837)
        J = 840
        For I = 0 To 9
            FileGet(filenum, SN(I), J + I)
        Next
        ' SB holds 11 records, 850 to 860, one more than SN's 10 records at 840 to 849.
        J = 850
        For I = 0 To 10
            FileGet(filenum, SB(I), J + I)
        Next
        ' AIZ takes 10 rows of 20 records, records 870 to 1069.
        J = 870
        For I = 0 To 9
            For I1 = 0 To 19
                FileGet(filenum, AIZ(I, I1), J + I1)
            Next
            J = J + 20
        Next
        ' MN takes 10 rows of 50 records, records 1080 to 1579.
        J = 1080
        For I = 0 To 9
            For I1 = 0 To 49
                FileGet(filenum, MN(I, I1), J + I1)
            Next
            J = J + 50
        Next
        ' SX has 16 rows of 12 records, records 1590 to 1781.
        J = 1590
        For I = 0 To 15
            For I1 = 0 To 11
                FileGet(filenum, SX(I, I1), J + I1)
            Next
            J = J + 12
        Next

        ' KIRI takes 10 rows of 10 records, records 1790 to 1889.
        J = 1790
        For I = 0 To 9
            For I1 = 0 To 9
                FileGet(filenum, KIRI(I, I1), J + I1)
            Next
            J = J + 10
        Next
        ' TATE is a flat run of 15 records, 1900 to 1914. LB follows directly at 1915 with 10 rows
        ' of 4 records, ending at 1954.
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
        ' SIHO has 12 rows of 71 records, records 1960 to 2811.
        J = 1960
        For I = 0 To 11
            For I1 = 0 To 70
                FileGet(filenum, SIHO(I, I1), J + I1)
            Next
            J = J + 71
        Next

        ' LAB takes 4 rows of 10 records, records 2820 to 2859.
        J = 2820
        For I = 0 To 3
            For I1 = 0 To 9
                FileGet(filenum, LAB(I, I1), J + I1)
            Next
            J = J + 10
        Next
        ' RA covers records 2857 to 2896, and 2896 is also the last record the PR loop formats.
        ' Its first three records, 2857 to 2859, are the same records already read as LAB(3, 7) to
        ' LAB(3, 9).
        J = 2857
        For I = 0 To 9
            For I1 = 0 To 3
                FileGet(filenum, RA(I, I1), J + I1)
            Next
            J = J + 4
        Next
        ' F0 to F12 copy chosen D entries once the whole file has been read. F11 holds D(12) and
        ' F12 holds D(29); these two feed the FIGNO choice just below.
        F0 = D(1)
        F1 = D(2)
        F2 = D(15)
        F3 = D(21)
        F4 = D(30)
        F5 = D(32)
        F6 = D(34)
        F7 = D(40)
        F8 = D(41)
        F9 = D(43)
        F10 = D(44)
        F11 = D(12)
        F12 = D(29)
        ' Example: D(34) = 12 gives BOLT = 43.
        BOLT = 2 * D(34) + 19
        ' D(0) is the shaft shape, 1 to 4. Any other value takes the last branch, the same as
        ' shape 4.
        If D(0) = 1 Then
            FIGNO(0) = 0
            FIGNO(1) = 0 'LINER
        ElseIf D(0) = 2 Then
            FIGNO(0) = 1
            FIGNO(1) = 0 'KUKEI

        ElseIf D(0) = 3 Then
            ' For shape 3, FIGNO(1) is D(12) itself, taken through F11, with no offset.
            FIGNO(0) = 2
            FIGNO(1) = F11 'KOS
        Else
            FIGNO(0) = 3
            ' For shape 4, FIGNO(1) combines D(12) and D(29). Example: D(12) = 5 and D(29) = 2
            ' give 5 + 2 - 2 = 5. D(12) of 2, 3 or above 6 takes the last branch and adds 3.
            If D(12) <= 1 Then
                FIGNO(1) = F12
            ElseIf D(12) = 4 Then
                FIGNO(1) = F11 + F12 - 3
            ElseIf D(12) = 5 Then
                FIGNO(1) = F11 + F12 - 2
            ElseIf D(12) = 6 Then
                FIGNO(1) = F11 + F12
            Else
                FIGNO(1) = F11 + F12 + 3
            End If
        End If
        ' PR(n) is the print text of record n. The loop re-reads every record from 3 to 2896 and
        ' gives it three decimals. The lines after it overwrite chosen entries with field-specific
        ' formats, so they must stay after this loop.
        PR(1) = TITLE
        PR(2) = PONP
        For I = 3 To 2896
            ' A is one variable reused for every record. Each record is therefore read with A's
            ' type, whichever array that record was loaded into above.
            FileGet(filenum, A, I)
            PR(I) = Format(A, "###,##0.000")
        Next
        ' D(k) is record k + 3, so PR(k + 3) is D(k): PR(15) is D(12) and PR(23) is D(20).
        PR(15) = Format(D(12), "#0") : PR(17) = Format(D(14), "#0.00") : PR(23) = Format(D(20), "0.000e+00")
        ' Fields not named on these lines keep the three-decimal text from the loop. For example,
        ' D(21), D(25) to D(28), D(30), D(32) and D(34) stay in that form at PR(24), PR(28) to
        ' PR(31), PR(33), PR(35) and PR(37).
        PR(25) = Format(D(22), "#,##0.0") : PR(26) = Format(D(23), "#,##0.0") : PR(27) = Format(D(24), "#,##0.0")
        PR(32) = Format(D(29), "#0")
        PR(34) = Format(D(31), "#,##0.0") : PR(36) = Format(D(33), "#,##0.0") : PR(38) = Format(D(35), "#,##0.0")
        PR(39) = Format(D(36), "#,##0.0") : PR(40) = Format(D(37), "#,##0.0") : PR(41) = Format(D(38), "#,##0.0")
        PR(42) = Format(D(39), "#,##0.0")
        ' Records 50 to 70 are read a second time and shown in scientific notation, replacing
        ' their three-decimal text.
        For I = 50 To 70
            FileGet(filenum, A, I)
            ' Records 50 to 70 are L(0, 0) to L(6, 2). L rows 7 to 10, records 71 to 82, are
            ' outside this loop and keep three decimals.
            PR(I) = Format(A, "0.00000e+00")
        Next
        ' DT(I, 4) is record 110 + 10*I + 4, so J starts at 114.
        J = 114
        For I = 0 To 9

            ' Only DT columns 4 and 5 of each row get one decimal here. The other DT columns keep
            ' the three-decimal text.
            PR(J) = Format(DT(I, 4), "##0.0")
            PR(J + 1) = Format(DT(I, 5), "###,##0.0")
            J = J + 10
        Next

        ' H(I, 7) is record 240 + 20*I + 7, so J starts at 247.
        J = 247
        For I = 0 To 9
            ' H columns 7, 8 and 9 print as whole numbers with thousands separators. Example: H(0,
            ' 7) = 1234.4 becomes "1,234" at PR(247).
            PR(J) = Format(H(I, 7), "#,##0")
            PR(J + 1) = Format(H(I, 8), "#,##0")
            PR(J + 2) = Format(H(I, 9), "#,##0")
            J = J + 20
        Next
        ' Only columns 0 to 30 of each 35-record row are set here. Columns 31 to 34 keep the
        ' three-decimal text unless the shape-2 pass below sets them.
        J = 440
        For I = 0 To 9
            For I1 = 0 To 30
                ' Example: SL(1, 3) = 1234.5 goes to PR(478), since row 1 starts at 440 + 35 =
                ' 475, and it prints as "1,234.50".
                PR(J + I1) = Format(SL(I, I1), "###,##0.00")
            Next
            J = J + 35
        Next
        If D(0) > 1 Then
            J = 440
            For I = 0 To 9
                ' Step 3 from 7 to 10 visits only columns 7 and 10.
                For I1 = 7 To 10 Step 3
                    PR(J + I1) = Format(SL(I, I1), "###,##0.00")
                Next
                J = J + 35
            Next
        End If

        ' This runs after the two-decimal passes, so these three-decimal formats win for the
        ' columns they name.
        J = 440
        If D(0) = 2 Then
            For I = 0 To 9
                ' For shape 2 these eight SL columns get three decimals. This replaces the
                ' two-decimal text for columns 7, 10, 17, 20, 21 and 28, and the generic text for
                ' 31 and 32.
                PR(J + 7) = Format(SL(I, 7), "#,##0.000")
                PR(J + 10) = Format(SL(I, 10), "#,##0.000")
                PR(J + 17) = Format(SL(I, 17), "#,##0.000")
                PR(J + 20) = Format(SL(I, 20), "#,##0.000")
                PR(J + 21) = Format(SL(I, 21), "#,##0.000")
                PR(J + 28) = Format(SL(I, 28), "#,##0.000")
                PR(J + 31) = Format(SL(I, 31), "#,##0.000")
                PR(J + 32) = Format(SL(I, 32), "#,##0.000")
                J = J + 35
            Next
        Else
            For I = 0 To 9
                ' Every shape other than 2 takes this branch, including values outside 1 to 4.
                ' Here only columns 15, 18 and 19 get three decimals.
                PR(J + 15) = Format(SL(I, 15), "###,##0.000")
                PR(J + 18) = Format(SL(I, 18), "###,##0.000")
                PR(J + 19) = Format(SL(I, 19), "###,##0.000")
                J = J + 35
            Next
        End If
        ' AIZ columns 12 to 15 and 19 keep the generic three-decimal text.
        J = 870
        For I = 0 To 9
            For I1 = 0 To 11
                PR(J + I1) = Format(AIZ(I, I1), "0.00000e+00")
            Next
            PR(J + 16) = Format(AIZ(I, 16), "0.00000e+00")
            PR(J + 17) = Format(AIZ(I, 17), "0.00000e+00")
            PR(J + 18) = Format(AIZ(I, 18), "0.00000e+00")
            J = J + 20
        Next
        ' MN(I, 25) is record 1080 + 50*I + 25, so J starts at 1105.
        J = 1105
        For I = 0 To 9
            ' Example: MN(2, 27) lands at PR(1207). Row 2 starts at record 1080 + 100 = 1180, and
            ' column 27 adds 27.
            PR(J + 0) = Format(MN(I, 25), "###,##0.000")
            PR(J + 1) = Format(MN(I, 26), "###,##0.000")
            PR(J + 2) = Format(MN(I, 27), "###,##0.000")
            PR(J + 3) = Format(MN(I, 28), "###,##0.000")
            PR(J + 4) = Format(MN(I, 29), "###,##0.000")
            J = J + 50
        Next
        ' SX columns 0 to 4 print in scientific notation and columns 5 to 11 with one decimal.
        J = 1590
        For I = 0 To 15
            For I1 = 0 To 4
                PR(J + I1) = Format(SX(I, I1), "0.00000e+00")
            Next
            For I1 = 5 To 11
                PR(J + I1) = Format(SX(I, I1), "###,##0.0")
            Next
            J = J + 12
        Next
        J = 1790
        For I = 0 To 9

            ' KIRI columns 1, 2 and 5 keep the generic three-decimal text.
            PR(J + 0) = Format(KIRI(I, 0), "##0.000")
            ' KIRI column 3 prints as a whole number, while its formatted neighbours keep three
            ' decimals.
            PR(J + 3) = Format(KIRI(I, 3), "##,##0")
            PR(J + 4) = Format(KIRI(I, 4), "###,##0.000")
            PR(J + 6) = Format(KIRI(I, 6), "###,##0.000")
            PR(J + 7) = Format(KIRI(I, 7), "###,##0.000")
            PR(J + 8) = Format(KIRI(I, 8), "###,##0.000")
            PR(J + 9) = Format(KIRI(I, 9), "###,##0.000")
            J = J + 10
        Next
        ' Only SIHO columns 12, 13, 62, 63, 66 and 67 of each 71-record row get two decimals. All
        ' other SIHO columns keep the three-decimal text from the generic loop.
        J = 1960
        For I = 0 To 11

            PR(J + 12) = Format(SIHO(I, 12), "###,##0.00")
            PR(J + 13) = Format(SIHO(I, 13), "###,##0.00")
            PR(J + 62) = Format(SIHO(I, 62), "###,##0.00")
            PR(J + 63) = Format(SIHO(I, 63), "###,##0.00")
            PR(J + 66) = Format(SIHO(I, 66), "###,##0.00")
            PR(J + 67) = Format(SIHO(I, 67), "###,##0.00")
            J = J + 71
        Next
        ' The page counters start at 3, matching the three front-matter pages listed first in the
        ' contents box.
        PageCount(0) = 3 : For I = 0 To 10 : PAGEONE(I) = 3 : Next I
        ' Every PRNO entry, 11 rows by 18 columns, is set back to 1 on each load. No flag from an
        ' earlier design carries over.
        For I = 0 To 10
            For I1 = 0 To 17
                PRNO(I, I1) = 1
            Next
        Next
        ' F9A counts how many of the first D(10) sections have H(I - 1, 2) equal to 0. Shape 4
        ' always gets 0 here.
        If D(0) <> 4 Then
            F9A = 0
            ' D(10) is the section count used by both the page counts and the contents list. With
            ' D(10) = 0 this loop never runs and F9A stays 0.
            For I = 1 To D(10)
                If H(I - 1, 2) = 0 Then F9A += 1
            Next I
        Else
            F9A = 0
        End If
        ' Pages per section by shape: shape 1 takes 5, or 4 for a counted section; shape 2 takes
        ' 14 or 6; shape 3 takes 13 or 11; shape 4 takes 13. PPP is 100 * (shape - 1) + F9A, e.g.
        ' shape 2 with F9A = 3 gives 103. Example for shape 1 with D(10) = 4 and F9A = 1: 3 + 4 +
        ' 3*5 = 22 pages.
        Select Case D(0)
            ' A shape value outside 1 to 4 matches no case here. PageCount(0) then stays 3, no
            ' PAGEONE entry moves, and PPP keeps its earlier value.
            Case 1

                If F9A = 0 Then
                    PPP = 0 : For I = 1 To D(10) : I1 = I - 1 : PAGEONE(I) = PAGEONE(I1) + 5 _
                        : PageCount(0) = PageCount(0) + 5 : Next I
                ElseIf F9A = 10 Then
                    ' F9A = 10 means ten counted sections. So this branch gives the short 4-page
                    ' layout to sections 1 to 10 with a fixed bound.
                    PPP = 10 : For I = 1 To 10 : I1 = I - 1 : PAGEONE(I) = PAGEONE(I1) + 4 _
                        : PageCount(0) = PageCount(0) + 4 : Next I
                Else
                    PPP = F9A
                    ' Sections 1 to F9A get the short layout and the rest the long one. The count
                    ' F9A, not which sections had H(I - 1, 2) = 0, decides this, and the contents
                    ' list below follows the same split.
                    For I = 1 To F9A : I1 = I - 1 : PAGEONE(I) = PAGEONE(I1) + 4 _
                        : PageCount(0) = PageCount(0) + 4 : Next I
                    ' When every section was counted, D(10) equals F9A and no long-layout sections
                    ' remain to add.
                    If D(10) <> F9A Then
                        For I = F9A + 1 To D(10) : I1 = I - 1 : PAGEONE(I) = PAGEONE(I1) + 5 _
                        : PageCount(0) = PageCount(0) + 5 : Next I
                    End If
                End If

            Case 2

                ' Example: D(10) = 2 and F9A = 0 give PAGEONE(1) = 3 + 14 = 17 and PAGEONE(2) =
                ' 31, and PageCount(0) ends at 31.
                If F9A = 0 Then
                    PPP = 100 : For I = 1 To D(10) : I1 = I - 1 : PAGEONE(I) = PAGEONE(I1) + 14 _
                        : PageCount(0) = PageCount(0) + 14 : Next I
                ElseIf F9A = 10 Then
                    PPP = 110 : For I = 1 To 10 : I1 = I - 1 : PAGEONE(I) = PAGEONE(I1) + 6 _
                        : PageCount(0) = PageCount(0) + 6 : Next I
                Else
                    PPP = F9A + 100
                    For I = 1 To F9A : I1 = I - 1 : PAGEONE(I) = PAGEONE(I1) + 6 _
                        : PageCount(0) = PageCount(0) + 6 : Next I
                    If D(10) <> F9A Then
                        For I = F9A + 1 To D(10) : I1 = I - 1 : PAGEONE(I) = PAGEONE(I1) + 14 _
                        : PageCount(0) = PageCount(0) + 14 : Next I
                    End If
                End If

            Case 3

                If F9A = 0 Then
                    PPP = 200 : For I = 1 To D(10) : I1 = I - 1 : PAGEONE(I) = PAGEONE(I1) + 13 _
                        : PageCount(0) = PageCount(0) + 13 : Next I
                ElseIf F9A = 10 Then
                    PPP = 210 : For I = 1 To 10 : I1 = I - 1 : PAGEONE(I) = PAGEONE(I1) + 11 _
                        : PageCount(0) = PageCount(0) + 11 : Next I
                Else
                    ' Example: D(10) = 3 and F9A = 1 give PAGEONE(1) = 14, PAGEONE(2) = 27 and
                    ' PAGEONE(3) = 40. This matches BPNOM = 3 + 11 + 2*13 = 40.
                    PPP = F9A + 200
                    For I = 1 To F9A : I1 = I - 1 : PAGEONE(I) = PAGEONE(I1) + 11 _
                        : PageCount(0) = PageCount(0) + 11 : Next I
                    If D(10) <> F9A Then
                        For I = F9A + 1 To D(10) : I1 = I - 1 : PAGEONE(I) = PAGEONE(I1) + 13 _
                        : PageCount(0) = PageCount(0) + 13 : Next I
                    End If
                End If


            Case 4
                ' F9A is set to 0 for shape 4 above, so this is the branch that counts pages. Each
                ' of the D(10) sections adds 13.
                If F9A = 0 Then
                    PPP = 300 : For I = 1 To D(10) : I1 = I - 1 : PAGEONE(I) = PAGEONE(I1) + 13 _
                        : PageCount(0) = PageCount(0) + 13 : Next I
                End If
                If F9A = 1 Then PPP = 301
                If F9A = 2 Then PPP = 302
                If F9A = 3 Then PPP = 303
                If F9A = 4 Then PPP = 304
                If F9A = 5 Then PPP = 305
                If F9A = 6 Then PPP = 306
                If F9A = 7 Then PPP = 307
                If F9A = 8 Then PPP = 308
                If F9A = 9 Then PPP = 309
                If F9A = 10 Then PPP = 310


        End Select
        ' The file stays open until here because the PR loops above still read records through
        ' filenum.
        FileClose(filenum)
        WAKUSEN = 1
        ' SOIL(0) to SOIL(7) hold eight fixed labels for soil and rock classes, from sandy and
        ' cohesive soil through soft rock to hard rock.
        SOIL(0) = "砂質土"
        SOIL(1) = "粘性土"
        SOIL(2) = "軟岩Ｄ"
        SOIL(3) = "軟岩CL"
        SOIL(4) = "軟岩CM"
        SOIL(5) = "軟岩CH"
        SOIL(6) = "硬岩Ｂ"
        SOIL(7) = "硬岩Ａ"
        ' These two run after the file is closed and all arrays and PR strings are filled.
        ' Anything they read from that shared state therefore sees this load's values.
        LINERPDATA()
        HRINGDATA()
        ' The tab stops are 16 apart starting at 100.
        TABSET(0) = 100
        TABSET(1) = 116
        TABSET(2) = 132
        TABSET(3) = 148
        TABSET(4) = 164
        ' SOUATU sums DT(I, 0) over the first D(9) rows. D(9) = 0 leaves it at 0.
        SOUATU = 0
        I7 = D(9)
        I9 = D(10)
        For I = 0 To I7 - 1
            SOUATU = SOUATU + DT(I, 0)
        Next

        J = 1

        ' The preview shows a single page column. The page spinner allows 0 to 143 and starts at
        ' 1.
        PrintPreviewControl1.Visible = True

        PrintPreviewControl1.Columns = 1
        NumericUpDown1.Minimum = 0
        NumericUpDown1.Maximum = 143
        NumericUpDown1.Value = 1
        ' All the position group boxes and their six X/Y spinners start disabled, and nothing
        ' later in Load enables them.
        GroupBoxA.Enabled = False
        GroupBoxB.Enabled = False
        GroupBoxC.Enabled = False

        GroupBoxA2.Enabled = False
        GroupBoxB2.Enabled = False
        GroupBoxC2.Enabled = False
        NumericUpDownAX.Enabled = False
        NumericUpDownAY.Enabled = False
        NumericUpDownBX.Enabled = False
        NumericUpDownBY.Enabled = False
        NumericUpDownCX.Enabled = False
        NumericUpDownCY.Enabled = False
        ' This is the same total as the page count above. Example for shape 2 with D(10) = 3 and
        ' F9A = 0: 3 + 3*14 = 45.
        If D(0) = 1 Then
            BPNOM = 3 + F9A * 4 + (D(10) - F9A) * 5
        ElseIf D(0) = 2 Then
            BPNOM = 3 + F9A * 6 + (D(10) - F9A) * 14
        ElseIf D(0) = 3 Then
            BPNOM = 3 + F9A * 11 + (D(10) - F9A) * 13
        ElseIf D(0) = 4 Then
            ' F9A * 0 reflects that shape 4 has no short layout. Every section counts 13 pages,
            ' the same as in the page loop above.
            BPNOM = 3 + F9A * 0 + (D(10) - F9A) * 13

        End If

        ' Each contents line is "page:title". The first three lines are the heading and front
        ' matter, so BPNON starts at 3 and the first section starts on page 4.
        ListBox1.Items.Add("")
        ListBox1.Items.Add(" 　　　目　　　次")
        ListBox1.Items.Add("")
        ListBox1.Items.Add(" 1:§1.設計条件")
        ListBox1.Items.Add(" 1:　1.寸法・土質条件・荷重他")
        ListBox1.Items.Add(" 2:　9.各地層別地質データ")
        ListBox1.Items.Add(" 3:§2.設計断面位置・部材寸法")
        I2 = 4
        Select Case D(0)
            Case 1

                ' Each entry below stands for one page, so the entries per section must equal the
                ' page counts above: 5 or 4 here. Adding a page means editing both places.
                If F9A = 0 Then
                    ' BPNON goes up by one before each entry, so it finishes equal to BPNOM.
                    ' Example: D(10) = 2 and F9A = 0 end at 3 + 2*5 = 13.
                    BPNON = 3
                    For I = 1 To D(10)
                        SECNO = I
                        BPNON = BPNON + 1
                        ' The section heading number is SECNO + 2 because §1 and §2 are front
                        ' matter. Section 1 prints as §3 on page 4.
                        ListBox1.Items.Add(BPNON & ":§" & SECNO + 2 & ".第" & SECNO & "断面部材の設計　1.土圧")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 2.断面性能　3.座屈の照査")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 4.作用応力の算定")
                        BPNON = BPNON + 1
                        ' A long shape-1 section gives the distribution ratio and the stresses a
                        ' page each, which makes five entries.
                        ListBox1.Items.Add(BPNON & ": 5.応力度の算定　(1)配分比率")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": (2)応力度")

                    Next I
                ElseIf F9A = 10 Then
                    BPNON = 3
                    For I = 1 To 10
                        SECNO = I
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ":§" & SECNO + 2 & ".第" & SECNO & "断面部材の設計　1.土圧")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 2.断面性能　3.座屈の照査")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 4.作用応力の算定")
                        BPNON = BPNON + 1
                        ' A short shape-1 section has no separate ratio page. Its fifth-step line
                        ' is the stress page itself, so the section stops at four entries.
                        ListBox1.Items.Add(BPNON & ": 5.応力度の算定　(1)応力度")


                    Next I
                Else
                    BPNON = 3
                    For I = 1 To F9A
                        SECNO = I
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ":§" & SECNO + 2 & ".第" & SECNO & "断面部材の設計　1.土圧")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 2.断面性能　3.座屈の照査")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 4.作用応力の算定")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 5.応力度の算定　(1)応力度")
                    Next I
                    ' This mirrors the page loop: sections F9A + 1 to D(10) get the long
                    ' five-entry layout, numbered after the short ones.
                    If D(10) <> F9A Then
                        For I = F9A + 1 To D(10)
                            SECNO = I
                            BPNON = BPNON + 1
                            ListBox1.Items.Add(BPNON & ":§" & SECNO + 2 & ".第" & SECNO & "断面部材の設計　1.土圧")
                            BPNON = BPNON + 1
                            ListBox1.Items.Add(BPNON & ": 2.断面性能　3.座屈の照査")
                            BPNON = BPNON + 1
                            ListBox1.Items.Add(BPNON & ": 4.作用応力の算定")

                            BPNON = BPNON + 1
                            ListBox1.Items.Add(BPNON & ": 5.応力度の算定　(1)配分比率")
                            BPNON = BPNON + 1
                            ListBox1.Items.Add(BPNON & ": (2)応力度")

                        Next I
                    End If
                End If

            ' Shape 2 lists 14 entries per long section and 6 per short one, as counted above.
            Case 2
                If F9A = 0 Then
                    BPNON = 3
                    For I = 1 To D(10)
                        SECNO = I
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ":§" & SECNO + 2 & ".第" & SECNO & "断面部材の設計　1.土圧")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 2.断面性能")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 3.作用応力の算定")
                        BPNON = BPNON + 1
                        ' Long shape-2 sections split the stress checks into short side, long side
                        ' and corner. The short and long sides each get four pages and the corner
                        ' gets two.
                        ListBox1.Items.Add(BPNON & ": 4.応力度の算定　(1)配分比率")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": (1)短辺側　1)ライナープレートの応力度")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 2)補強リングの応力度")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 3)補強リング継手の応力度")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 4)補強リング継手板")
                        BPNON = BPNON + 1

                        ListBox1.Items.Add(BPNON & ": (2)長辺側　1)ライナープレートの応力度")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 2)補強リングの応力度")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 3)補強リング継手の応力度")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 4)補強リング継手板")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": (3)隅角部　1)ライナープレートの応力度")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 2)補強リングの応力度")


                    Next I

                ElseIf F9A = 10 Then
                    BPNON = 3
                    For I = 1 To 10
                        SECNO = I
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ":§" & SECNO + 2 & ".第" & SECNO & "断面部材の設計　1.土圧")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 2.断面性能")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 3.作用応力の算定")
                        BPNON = BPNON + 1
                        ' Short shape-2 sections drop the ratio page and every ring page. One
                        ' liner-plate page each for the short side, long side and corner gives six
                        ' entries.
                        ListBox1.Items.Add(BPNON & ": 4.応力度の算定　(1)短辺側　1)ライナープレートの応力度")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": (2)長辺側　1)ライナープレートの応力度")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": (3)隅角部　1)ライナープレートの応力度")
                    Next I
                Else
                    BPNON = 3
                    For I = 1 To F9A
                        SECNO = I
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ":§" & SECNO + 2 & ".第" & SECNO & "断面部材の設計　1.土圧")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 2.断面性能")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 3.作用応力の算定")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 4.応力度の算定　(1)短辺側　1)ライナープレートの応力度")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": (2)長辺側　1)ライナープレートの応力度")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": (3)隅角部　1)ライナープレートの応力度")
                    Next I
                    If D(10) <> F9A Then
                        For I = F9A + 1 To D(10)
                            SECNO = I
                            BPNON = BPNON + 1
                            ListBox1.Items.Add(BPNON & ":§" & SECNO + 2 & ".第" & SECNO & "断面部材の設計　1.土圧")
                            BPNON = BPNON + 1
                            ListBox1.Items.Add(BPNON & ": 2.断面性能")
                            BPNON = BPNON + 1
                            ListBox1.Items.Add(BPNON & ": 3.作用応力の算定")
                            BPNON = BPNON + 1
                            ListBox1.Items.Add(BPNON & ": 4.応力度の算定　(1)配分比率")
                            BPNON = BPNON + 1
                            ListBox1.Items.Add(BPNON & ": (1)短辺側　1)ライナープレートの応力度")
                            BPNON = BPNON + 1
                            ListBox1.Items.Add(BPNON & ": 2)補強リングの応力度")
                            BPNON = BPNON + 1
                            ListBox1.Items.Add(BPNON & ": 3)補強リング継手の応力度")
                            BPNON = BPNON + 1
                            ListBox1.Items.Add(BPNON & ": 4)補強リング継手板")
                            BPNON = BPNON + 1

                            ListBox1.Items.Add(BPNON & ": (2)長辺側　1)ライナープレートの応力度")
                            BPNON = BPNON + 1
                            ListBox1.Items.Add(BPNON & ": 2)補強リングの応力度")
                            BPNON = BPNON + 1
                            ListBox1.Items.Add(BPNON & ": 3)補強リング継手の応力度")
                            BPNON = BPNON + 1
                            ListBox1.Items.Add(BPNON & ": 4)補強リング継手板")
                            BPNON = BPNON + 1
                            ListBox1.Items.Add(BPNON & ": (3)隅角部　1)ライナープレートの応力度")
                            BPNON = BPNON + 1
                            ListBox1.Items.Add(BPNON & ": 2)補強リングの応力度")
                        Next I
                    End If
                End If

            ' Shape 3 lists 13 entries per long section and 11 per short one.
            Case 3
                If F9A = 0 Then
                    BPNON = 3
                    For I = 1 To D(10)
                        SECNO = I
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ":§" & SECNO + 2 & ".第" & SECNO & "断面部材の設計　1.土圧")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 2.断面性能　3.座屈の照査")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 4.作用応力の算定")
                        BPNON = BPNON + 1
                        ' Long shape-3 sections have a ratio page and a reinforcing-ring page that
                        ' short sections lack. This accounts for 13 entries against 11.
                        ListBox1.Items.Add(BPNON & ": 5.応力度の算定　(1)配分比率")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 5.(2)円弧部ライナープレートの応力度")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 6.(1)小判形直線部作用力の算定")
                        BPNON = BPNON + 1
                        ' The two bare 小判形直線部作用力の算定 lines give that calculation three pages in a
                        ' row, counting the numbered line before them.
                        ListBox1.Items.Add(BPNON & ": 小判形直線部作用力の算定")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 小判形直線部作用力の算定")

                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 7.(1)小判形直線部ライナープレートの応力度")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 7(2)補強リングの応力度")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 8.縦梁の設計 (1)荷重・反力　(2)断面力")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 8.(3)応力度")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 9.切梁の設計")


                    Next I

                ElseIf F9A = 10 Then
                    BPNON = 3
                    For I = 1 To D(10)
                        SECNO = I
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ":§" & SECNO + 2 & ".第" & SECNO & "断面部材の設計　1.土圧")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 2.断面性能　3.座屈の照査")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 4.作用応力の算定")
                        BPNON = BPNON + 1
                        ' Short shape-3 sections go straight to the arc-part liner plate page,
                        ' with no ratio page before it.
                        ListBox1.Items.Add(BPNON & ": 5.(1)円弧部ライナープレートの応力度")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 6.(1)小判形直線部作用力の算定")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 小判形直線部作用力の算定")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 小判形直線部作用力の算定")

                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 7.(1)小判形直線部ライナープレートの応力度")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 8.縦梁の設計 (1)荷重・反力　(2)断面力")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 8.(3)応力度")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 9.切梁の設計")
                    Next I
                Else
                    BPNON = 3
                    For I = 1 To F9A
                        SECNO = I
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ":§" & SECNO + 2 & ".第" & SECNO & "断面部材の設計　1.土圧")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 2.断面性能　3.座屈の照査")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 4.作用応力の算定")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 5.(1)円弧部ライナープレートの応力度")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 6.(1)小判形直線部作用力の算定")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 小判形直線部作用力の算定")

                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 小判形直線部作用力の算定")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 7.(1)小判形直線部ライナープレートの応力度")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 8.縦梁の設計 (1)荷重・反力　(2)断面力")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 8.(3)応力度")
                        BPNON = BPNON + 1
                        ListBox1.Items.Add(BPNON & ": 9.切梁の設計")


                    Next I
                    If D(10) <> F9A Then
                        For I = F9A + 1 To D(10)
                            SECNO = I
                            BPNON = BPNON + 1
                            ListBox1.Items.Add(BPNON & ":§" & SECNO + 2 & ".第" & SECNO & "断面部材の設計　1.土圧")
                            BPNON = BPNON + 1
                            ListBox1.Items.Add(BPNON & ": 2.断面性能　3.座屈の照査")
                            BPNON = BPNON + 1
                            ListBox1.Items.Add(BPNON & ": 4.作用応力の算定")
                            BPNON = BPNON + 1
                            ListBox1.Items.Add(BPNON & ": 5.応力度の算定　(1)配分比率")
                            BPNON = BPNON + 1
                            ListBox1.Items.Add(BPNON & ": 5.(2)円弧部ライナープレートの応力度")
                            BPNON = BPNON + 1
                            ListBox1.Items.Add(BPNON & ": 6.(1)小判形直線部作用力の算定")
                            BPNON = BPNON + 1
                            ListBox1.Items.Add(BPNON & ": 小判形直線部作用力の算定")

                            BPNON = BPNON + 1
                            ListBox1.Items.Add(BPNON & ": 小判形直線部作用力の算定")
                            BPNON = BPNON + 1
                            ListBox1.Items.Add(BPNON & ": 7.(1)小判形直線部ライナープレートの応力度")
                            BPNON = BPNON + 1
                            ListBox1.Items.Add(BPNON & ": 7.(2)補強リングの応力度")
                            BPNON = BPNON + 1
                            ListBox1.Items.Add(BPNON & ": 8.縦梁の設計 (1)荷重・反力　(2)断面力")
                            BPNON = BPNON + 1
                            ListBox1.Items.Add(BPNON & ": 8.(3)応力度")
                            BPNON = BPNON + 1
                            ListBox1.Items.Add(BPNON & ": 9.切梁の設計")
                        Next I
                    End If
                End If
            ' Shape 4 lists 13 entries per section for all D(10) sections, since F9A is 0 for this
            ' shape.
            Case 4
                BPNON = 3

                For I = 1 To D(10)

                    SECNO = I
                    BPNON = BPNON + 1
                    ListBox1.Items.Add(BPNON & ":§" & SECNO + 2 & ".第" & SECNO & "断面部材の設計　1.土圧")
                    BPNON = BPNON + 1
                    ListBox1.Items.Add(BPNON & ": 2.断面性能　3.座屈の照査")
                    BPNON = BPNON + 1
                    ListBox1.Items.Add(BPNON & ": 4.作用応力の算定")
                    BPNON = BPNON + 1

                    ListBox1.Items.Add(BPNON & ": 5.(1)円弧部ライナープレートの応力度")
                    BPNON = BPNON + 1
                    ListBox1.Items.Add(BPNON & ": 6.(1)小判形直線部作用力の算定")
                    BPNON = BPNON + 1
                    ListBox1.Items.Add(BPNON & ": 小判形直線部作用力の算定")

                    BPNON = BPNON + 1
                    ListBox1.Items.Add(BPNON & ": 小判形直線部作用力の算定")
                    BPNON = BPNON + 1
                    ListBox1.Items.Add(BPNON & ": 7.(1)小判形直線部ライナープレートの応力度")
                    BPNON = BPNON + 1
                    ListBox1.Items.Add(BPNON & ": 8.縦梁の設計 (1)荷重・反力　(2)断面力")
                    BPNON = BPNON + 1
                    ListBox1.Items.Add(BPNON & ": 8.(3)応力度")

                    BPNON = BPNON + 1
                    ' Shape 4 has no ratio or ring pages. Instead it adds the 腹起し design and its
                    ' stress page before the strut page, which keeps it at 13 entries.
                    ListBox1.Items.Add(BPNON & ": 9.腹起しの設計")
                    BPNON = BPNON + 1
                    ListBox1.Items.Add(BPNON & ": 9.(3)応力度")
                    BPNON = BPNON + 1
                    ListBox1.Items.Add(BPNON & ": 10.切梁の設計")

                Next I
        End Select
        ' The plan offsets are reset so each load starts with no shift.
        PLANX = 0 : PLANY = 0
    End Sub

End Class
