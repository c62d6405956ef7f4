' Loads one saved liner-plate calculation from a random-access file into shared arrays, then
' clears the result text boxes and opens only the tab that matches the calculation type in D(0).
' Each array block starts at a fixed record number, and every block after the first few scalars is
' read row by row. Three buttons act on the result: one asks for confirmation and returns to
' Form1, one offers to re-enter data, and one re-reads the type record and opens Form5. A
' thread-local CBT hook is set just before the confirmation box and removed by CBTProc when that
' box activates.
Partial Public Class Form9
    Inherits System.Windows.Forms.Form

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage

#Region "Win32 API関連宣言"
    ''' <summary>
    ''' SetWindowsHookEx stores its handle here, and CBTProc reads it later to unhook, so it must be
    ''' assigned before the message box appears.
    ''' </summary>
    Private intHookProcHandle As Integer
    ''' <summary>
    ''' Keeping the delegate in a field keeps it reachable while unmanaged code can still call it. A
    ''' local variable could be garbage collected while the hook is still installed.
    ''' </summary>
    Private hookProcDelegate As tagCBTProc

    Declare Function GetWindowLong Lib "user32" Alias "GetWindowLongA" (ByVal hWnd As IntPtr, ByVal nIndex As Integer) As IntPtr

    Declare Function GetCurrentThreadId Lib "kernel32" () As Integer

    Declare Function SetWindowsHookEx Lib "user32" Alias "SetWindowsHookExA" _
        (ByVal idHook As Integer, ByVal lpfn As tagCBTProc, ByVal hMod As IntPtr, ByVal dwThreadId As Integer) As Integer

#End Region


#Region "計算書"
    Private Sub Form9_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' When NEWF is 999, loading stops here, and the text boxes and tabs keep their designer
        ' state.
        If NEWF = 999 Then Exit Sub

        Me.Text = "ライナープレート構造計算結果 (" & FilenameDir & ")"

        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        FileGet(filenum, TITLE, 1)
        FileGet(filenum, ComName, 2)
        ' Record number equals index plus 3, so D(0) through D(46) occupy records 3 to 49.
        For I = 0 To 46
            J = I + 3
            FileGet(filenum, D(I), J)
        Next

        ' Whatever value was read from record 23, D(20) is overwritten with 200000.
        D(20) = 200000
        J = 50
        For I = 0 To 10
            FileGet(filenum, L(I, 0), J)
            FileGet(filenum, L(I, 1), J + 1)
            FileGet(filenum, L(I, 2), J + 2)
            J = J + 3
        Next

        ' Every block has a fixed start and a row stride equal to its column count. For example,
        ' DT(2,5) is record 110 + 2*10 + 5 = 135.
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

        J = 240
        For I = 0 To 9
            For I1 = 0 To 19
                FileGet(filenum, H(I, I1), J + I1)
            Next
            J = J + 20
        Next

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
        For I = 0 To 9
            FileGet(filenum, SB(I), J + I)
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

        ' SX has 16 rows of 12, so it spans records 1590 to 1781 and ends before KIRI starts at
        ' 1790.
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

        FileClose(filenum)

        TextBoxCls()

        ' These are zero-based (I2, I3) and one-based (I4, I5) forms of D(9) and D(10).
        I2 = D(9) - 1
        I3 = D(10) - 1
        I4 = D(9)
        I5 = D(10)

        ' A D(0) of 1 selects the first tab and 2 selects the second. Any other value selects the
        ' third, and in every case the other two tabs are disabled.
        If D(0) = 1 Then
            TabPage2.Enabled = False
            TabPage3.Enabled = False
            TabControl1.SelectedIndex = 0
            TextBoxWrite()
        ElseIf D(0) = 2 Then
            TabPage1.Enabled = False
            TabPage3.Enabled = False
            TabControl1.SelectedIndex = 1
            TextBoxWrite1()
        Else
            TabPage1.Enabled = False
            TabPage2.Enabled = False
            TabControl1.SelectedIndex = 2
            TextBoxWrite2()
        End If
    End Sub

    Private Sub Button901_Click(sender As Object, e As EventArgs) Handles Button901.Click

        NEW5 = 9999

        Dim hWnd As IntPtr
        ' The value -6 is GWL_HINSTANCE, so the form's module instance handle is passed as hMod.
        hWnd = GetWindowLong(Me.Handle, -6)

        Dim intThreadId As Integer
        intThreadId = GetCurrentThreadId()

        ' The hook is set on this thread before MsgBox so CBTProc sees the box being created.
        hookProcDelegate = AddressOf CBTProc
        intHookProcHandle = SetWindowsHookEx(WH_CBT, hookProcDelegate, hWnd, intThreadId)

        ' If SetWindowsHookEx returns 0, no box is shown, and the test below uses whatever value
        ' Msg already held.
        If intHookProcHandle Then
            Msg = MsgBox("計算終了ＯＫ", MsgBoxStyle.YesNo)
        End If

        If Msg = vbNo Then
            Exit Sub
        Else
            Me.Visible = False
            Me.DialogResult = DialogResult.OK

            Dim frm As New Form1()
            frm.ShowDialog()
        End If
    End Sub

    Private Sub Button902_Click(sender As Object, e As EventArgs) Handles Button902.Click

        Msg = MsgBox("データ再入力", MsgBoxStyle.YesNo, "データ再入力")
        If Msg = vbYes Then
            FileClose(filenum)
            Me.Visible = False
            Me.DialogResult = DialogResult.OK
            Dim frm As New Form1()
            frm.ShowDialog()
        Else
            ' On No, the results are cleared and the form stays open.
            TextBoxCls()
        End If

        Exit Sub
    End Sub

    Private Sub Button904_Click(sender As Object, e As EventArgs) Handles Button904.Click
        '断面の変更（ライナープレート構造の設定へ、Form1.Button104 と同じ）
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        ' Only record 3, which holds D(0), is read again here.
        FileGet(filenum, D(0), 3)
        FileClose(filenum)

        Me.DialogResult = DialogResult.OK
        Me.Visible = False
        Dim Form5 As New Form5()
        Form5.ShowDialog()
    End Sub
#End Region

    ''' <summary>
    ''' CBT hook procedure: once the message box is activated, the hook is removed.
    ''' </summary>
    Private Function CBTProc(ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As Integer) As Integer
        ' Returning 0 lets every CBT event proceed unchanged.
        If nCode = HCBT_ACTIVATE Then
            UnhookWindowsHookEx(intHookProcHandle)
        End If
        Return 0
    End Function

    Private Sub TextBoxCls()
        Dim N As Integer
        ' Expects controls named TextBox1 to TextBox320. Find(...)(0) throws if any of them is
        ' missing.
        For N = 1 To 320
            With CType(Me.Controls.Find("TextBox" & N, True)(0), TextBox)
                .Text = ""
                .ForeColor = Color.Black
            End With
        Next
    End Sub

End Class
