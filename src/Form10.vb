' Reads a saved calculation result from a random-access file into shared arrays, then shows it in
' an 11-row by 14-column grid of text boxes. Each array sits at fixed record numbers, so the read
' order and offsets must match whatever wrote the file. TextBoxCls runs before TextBoxWrite so
' that text and red highlighting from earlier data do not carry over. Both buttons ask for a
' yes/no answer and may hide this form and open Form1 modally.
Option Explicit On

Partial Public Class Form10
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handle returned by SetWindowsHookEx; CBTProc reads it to remove the same hook.
    ''' </summary>
    Private intHookProcHandle As Integer

    Private Sub Form10_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' *** 繰り返し計算モードの場合のデータ表示用 **************
        If NEWF = 999 Then Exit Sub
        ' Reached only when NEWF is not 999; in that mode nothing is read and the grid keeps its
        ' designer contents.
        Me.Text = "小判形断面支保材構造計算結果" & " " & "(" & FilenameDir & ")"

        '    **** DATA READ ******************************************

        filenum = FreeFile()
        ' Record numbers are 1-based; each FileGet reads the record at position J into the given
        ' variable.
        FileOpen(filenum, savefile, OpenMode.Random)
        FileGet(filenum, TITLE, 1)
        FileGet(filenum, ComName, 2)
        ' D(0..46) take records 3 to 49.
        For I = 0 To 46
            J = I + 3
            FileGet(filenum, D(I), J)
        Next

        ' Three records per L row, so L(I, k) is record 50 + 3*I + k; for example, L(6, 2) is
        ' record 70.
        J = 50
        For I = 0 To 6
            FileGet(filenum, L(I, 0), J)
            FileGet(filenum, L(I, 1), J + 1)
            FileGet(filenum, L(I, 2), J + 2)
            J = J + 3
        Next

        ' Row-major blocks: DT(I, I1) is record 110 + 10*I + I1, so DT(2, 5) is record 135.
        J = 110
        For I = 0 To 9
            For I1 = 0 To 9
                FileGet(filenum, DT(I, I1), J + I1)
            Next
            J = J + 10
        Next

        J = 220
        For I = 0 To 9
            FileGet(filenum, HS(I), J + I)
        Next

        ' H uses 20 records per row, records 240 to 439.
        J = 240
        For I = 0 To 9
            For I1 = 0 To 19
                FileGet(filenum, H(I, I1), J + I1)
            Next
            J = J + 20
        Next

        ' SL uses 35 records per row, records 440 to 789.
        J = 440
        For I = 0 To 9
            For I1 = 0 To 34
                FileGet(filenum, SL(I, I1), J + I1)
            Next
            J = J + 35
        Next

        J = 800
        For I = 0 To 9
            For I1 = 0 To 2
                FileGet(filenum, DOATU(I, I1), J + I1)
            Next
            J = J + 3
        Next

        J = 840
        For I = 0 To 9
            FileGet(filenum, SN(I), J + I)
        Next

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

        ' SX has 16 rows of 12, records 1590 to 1781.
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

        ' SIHO has 71 records per row; for example, SIHO(10, 70) is record 1960 + 710 + 70 = 2740.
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

        ' The file is closed before any display work.
        FileClose(filenum)

        ' Clears all cells and resets red fore colors left from a previous load.
        TextBoxCls()

        '               **** DATA 作成 ***

        I2 = CInt(D(9) - 1)
        ' I2 and I3 are zero-based forms of D(9) and D(10); for example, D(9) = 5 gives I2 = 4 and
        ' I4 = 5. CInt rounds half to even.
        I3 = CInt(D(10) - 1)
        I4 = CInt(D(9))
        I5 = CInt(D(10))

        TextBoxWrite()

    End Sub

    ''' <summary>
    ''' Sets NEW5 to 9999, asks for confirmation, and on any answer except No hides this form and
    ''' shows Form1 modally.
    ''' </summary>
    Private Sub Button1001_Click(sender As Object, e As EventArgs) Handles Button1001.Click

        '     ***　表示の為の場合処理　***************
        NEW5 = 9999
        Dim IntCurThreadId As Integer
        Dim CBTProcPtr As tagCBTProc
        Dim IntAPIProcPtr As IntPtr

        IntAPIProcPtr = GetWindowLong(Me.Handle, -6)
        IntCurThreadId = GetCurrentThreadId()
        CBTProcPtr = AddressOf CBTProc
        ' The CBT hook is limited to this thread. It is installed before MsgBox so that
        ' CBTProc sees the message box being created. If the hook returns 0, no box is shown and
        ' the test below uses whatever Msg already holds.
        intHookProcHandle = SetWindowsHookEx(WH_CBT, CBTProcPtr, IntAPIProcPtr, IntCurThreadId)
        If intHookProcHandle <> 0 Then
            Msg = MsgBox("計算終了ＯＫ", MsgBoxStyle.YesNo)
        End If
        ' Keeps the delegate reachable until MsgBox has returned, so the callback is not collected
        ' while the hook may still call it.
        GC.KeepAlive(CBTProcPtr)
        If Msg <> MsgBoxResult.No Then
            Me.Visible = False
            Me.DialogResult = DialogResult.OK
            Dim frm As New Form1()
            frm.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Yes closes filenum and returns to Form1; No only blanks the grid.
    ''' </summary>
    Private Sub Button1002_Click(sender As Object, e As EventArgs) Handles Button1002.Click
        Msg = MsgBox("入出力選択画面に戻りますか", MsgBoxStyle.YesNo, "選択画面に戻る")
        If Msg = MsgBoxResult.Yes Then
            FileClose(filenum)
            Me.Visible = False
            Me.DialogResult = DialogResult.OK
            Dim frm As New Form1()
            frm.ShowDialog()
            Exit Sub
        End If
        TextBoxCls()

    End Sub

    ''' <summary>
    ''' CBT hook procedure: once the message box is activated, the hook is removed.
    ''' </summary>
    Private Function CBTProc(ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As Integer) As Integer
        ' The hook is removed at the first window activation, so it acts on that message box only.
        ' Returning 0 lets the activation go ahead.
        If nCode = HCBT_ACTIVATE Then
            UnhookWindowsHookEx(intHookProcHandle)
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Resets every cell of the 11 by 14 TextBoxKEKKA grid, including rows and columns that
    ''' TextBoxWrite leaves unfilled.
    ''' </summary>
    Private Sub TextBoxCls()
        Dim N, K As Integer
        For N = 0 To 10
            For K = 0 To 13
                TextBoxKEKKA(N, K).Text = ""
                TextBoxKEKKA(N, K).ForeColor = Color.Black
            Next
        Next
    End Sub

    ''' <summary>
    ''' Shows per level what 計算処理 computes and saves, in the report's formats, red where a
    ''' stress exceeds its allowable. The last level's beam values are those of the span down to
    ''' the excavation bottom (row 11, length TATE(11)); row 10 is the top cantilever.
    ''' </summary>
    Private Sub TextBoxWrite()
        Dim N, J0 As Integer
        ' J0 is the last level's row index; for example, D(40) = 4 fills rows 0 to 3, and row 3
        ' shows TATE(11).
        J0 = D(40) - 1
        For N = 0 To J0
            TextBoxKEKKA(N, 0).Text = Format(KIRI(N, 0), "##0.000")
            TextBoxKEKKA(N, 1).Text = Format(SIHO(N, 70), "###,##0.000")
            TextBoxKEKKA(N, 2).Text = Format(SIHO(N, 7), "###,##0.000")
            TextBoxKEKKA(N, 3).Text = Format(If(N = J0, TATE(11), TATE(N)), "###,##0.000")
            TextBoxKEKKA(N, 7).Text = Format(SIHO(N, 61), "###,##0.000")
            TextBoxKEKKA(N, 8).Text = Format(KIRI(N, 4), "###,##0.000")
            TextBoxKEKKA(N, 9).Text = Format(SIHO(N, 62), "###,##0.00")
            TextBoxKEKKA(N, 10).Text = Format(SIHO(N, 63), "###,##0.00")
            ' The test is strict, so a value equal to its allowable stays black.
            If SIHO(N, 62) > SIHO(N, 63) Then TextBoxKEKKA(N, 9).ForeColor = Color.Red
            ' Columns 11 to 13 are filled only when D(0) is 4; otherwise they stay blank from
            ' TextBoxCls.
            If D(0) = 4 Then
                TextBoxKEKKA(N, 11).Text = Format(SIHO(N, 65), "###,##0.000")
                TextBoxKEKKA(N, 12).Text = Format(SIHO(N, 66), "###,##0.00")
                TextBoxKEKKA(N, 13).Text = Format(SIHO(N, 67), "###,##0.00")
                If SIHO(N, 66) > SIHO(N, 67) Then TextBoxKEKKA(N, 12).ForeColor = Color.Red
            End If
        Next
        ' Row 10 is the top cantilever and gets only columns 1 to 6.
        TextBoxKEKKA(10, 1).Text = Format(SIHO(10, 70), "###,##0.000")
        TextBoxKEKKA(10, 2).Text = Format(SIHO(10, 7), "###,##0.000")
        TextBoxKEKKA(10, 3).Text = Format(TATE(10), "###,##0.000")
        For N = 0 To 10
            ' Rows after J0 up to 9 are skipped; with D(40) = 4, rows 0 to 3 and row 10 get
            ' columns 4 to 6.
            If N <= J0 Or N = 10 Then
                TextBoxKEKKA(N, 4).Text = Format(SIHO(N, 11), "###,##0.000")
                TextBoxKEKKA(N, 5).Text = Format(SIHO(N, 12), "###,##0.00")
                TextBoxKEKKA(N, 6).Text = Format(SIHO(N, 13), "###,##0.00")
                If SIHO(N, 12) > SIHO(N, 13) Then TextBoxKEKKA(N, 5).ForeColor = Color.Red
            End If
        Next
    End Sub

End Class
