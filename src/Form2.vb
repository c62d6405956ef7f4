''' <summary>
''' Edits the basic data kept in a record-based save file. That data is a title, a value PONP that
''' is carried through unchanged, and three choice codes D(0) to D(2), stored as records 1 to 5.
''' Loading reads those records and, unless NEW2 or NEWF says otherwise, shows each code as the
''' checked radio button of its group. The OK button copies the controls back into TITLE and D,
''' checks that D(2) agrees with D(1), then rewrites all five records and opens Form1 modally. The
''' re-entry button either leaves for Form1 or clears the controls and sets NEW2 to 999, so that a
''' later load skips reading the file.
''' </summary>
Public Class Form2
    ' VERSION　0　2019.10.12
    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' NEW2 = 999 is set by the re-entry button; the load then reads nothing and keeps whatever
        ' TITLE and D already hold.
        If NEW2 = 999 Then Exit Sub
        Me.Text = "基本データ (" & FilenameDir & ")"
        filenum = FreeFile()
        ' The file is opened in random mode with fixed record numbers: 1 is TITLE, 2 is PONP, and
        ' 3 to 5 are D(0) to D(2). This layout must match the writes in Button201_Click.
        FileOpen(filenum, savefile, OpenMode.Random)
        FileGet(filenum, TITLE, 1)
        FileGet(filenum, PONP, 2)
        I = 0 : J = 3
        ' Record J is I + 3, so D(0) comes from record 3 and D(2) from record 5.
        For I = 0 To 2
            J = I + 3
            FileGet(filenum, D(I), J)
        Next
        FileClose(filenum)
        ' With NEWF at 999999, the shared variables are loaded but the controls keep their
        ' designer state.
        If NEWF = 999999 Then Exit Sub
        TextBox201.Text = TITLE
        ' A code outside 1 to 4 for D(0), 1 to 3 for D(1) or 1 to 2 for D(2) leaves that group
        ' with no button checked.
        If D(0) = 1 Then
            RadioButton1.Checked = True
        ElseIf D(0) = 2 Then
            RadioButton2.Checked = True
        ElseIf D(0) = 3 Then
            RadioButton3.Checked = True
        ElseIf D(0) = 4 Then
            RadioButton4.Checked = True
        End If
        If D(1) = 1 Then
            RadioButton5.Checked = True
        ElseIf D(1) = 2 Then
            RadioButton6.Checked = True
        ElseIf D(1) = 3 Then
            RadioButton7.Checked = True
        End If
        If D(2) = 1 Then
            RadioButton8.Checked = True
        ElseIf D(2) = 2 Then
            RadioButton9.Checked = True
        End If
    End Sub

    Private Sub Button201_Click(sender As Object, e As EventArgs) Handles Button201.Click
        TITLE = TextBox201.Text
        ' If no button in a group is checked, its D entry keeps its previous value, either as
        ' loaded or from an earlier click.
        If RadioButton1.Checked = True Then
            D(0) = 1
        ElseIf RadioButton2.Checked = True Then
            D(0) = 2
        ElseIf RadioButton3.Checked = True Then
            D(0) = 3
        ElseIf RadioButton4.Checked = True Then
            D(0) = 4
        End If
        If RadioButton5.Checked = True Then
            D(1) = 1
        ElseIf RadioButton6.Checked = True Then
            D(1) = 2
        ElseIf RadioButton7.Checked = True Then
            D(1) = 3
        End If
        If RadioButton8.Checked = True Then
            D(2) = 1
        ElseIf RadioButton9.Checked = True Then
            D(2) = 2
        End If
        ' D(1) = 1 expects D(2) = 1, and D(1) = 2 expects D(2) = 2; any other D(1) allows only
        ' D(2) = 2. A mismatch asks or forces a change before anything is saved.
        If D(1) = 1 Then
            If D(2) = 2 Then
                Msg = MsgBox("15m以深も増加するとしていますが？問題ありませんか！", MsgBoxStyle.YesNo, "データ入力確認")
                ' 7 is the No answer. No switches to D(2) = 1 and returns unsaved, so the user
                ' must click OK again; Yes falls through to the save.
                If Msg = 7 Then
                    MsgBox("変更する", , "土圧分布")
                    RadioButton9.Checked = False
                    RadioButton8.Checked = True
                    D(2) = 1
                    Exit Sub
                End If
            End If
        ElseIf D(1) = 2 Then
            If D(2) = 1 Then
                Msg = MsgBox("15m以深を一定としていますが？問題ありませんか！", MsgBoxStyle.YesNo, "データ入力確認")
                If Msg = 7 Then
                    MsgBox("変更する", , "土圧分布")
                    RadioButton8.Checked = False
                    RadioButton9.Checked = True
                    D(2) = 2
                    Exit Sub
                End If
            End If
        Else
            ' There is no question here: D(2) = 1 is replaced by 2 and the click ends unsaved, so
            ' a second click is needed to store the data.
            If D(2) = 1 Then
                Msg = MsgBox("15m以深を一定としていますが入力不可です！変更します", , "データ入力変更")
                RadioButton8.Checked = False
                RadioButton9.Checked = True
                D(2) = 2
                Exit Sub
            End If
        End If
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        FilePut(filenum, TITLE, 1)
        FilePut(filenum, PONP, 2)
        ' The record numbers must mirror the reads in Form2_Load; after the loop, D1 holds D(2).
        For I = 0 To 2
            J = I + 3
            FilePut(filenum, D(I), J)
            D1 = D(I)
        Next
        FileClose(filenum)
        ' 9999 is not 999, so the next load of this form reads the file again.
        NEW2 = 9999
        Me.Visible = False
        Me.DialogResult = DialogResult.OK
        Dim form_1 As New Form1
        form_1.ShowDialog()
    End Sub

    Private Sub Button202_Click(sender As Object, e As EventArgs) Handles Button202.Click
        ' No (7) leaves the form for the main menu, as OK does. Yes clears the choices for fresh entry.
        Msg = MsgBox("データ再入力", MsgBoxStyle.YesNo, "データ入力")
        If Msg = 7 Then
            Me.Visible = False
            Me.DialogResult = DialogResult.OK
            Dim form_1 As New Form1
            form_1.ShowDialog()
            Exit Sub
        End If
        ' Undo reverts only the text box's last undoable edit.
        If (Me.TextBox201.CanUndo) Then
            Me.TextBox201.Undo()
        End If
        RadioButton1.Checked = False : RadioButton2.Checked = False : RadioButton3.Checked = False
        RadioButton5.Checked = False : RadioButton6.Checked = False : RadioButton8.Checked = False
        RadioButton9.Checked = False : RadioButton4.Checked = False
        RadioButton7.Checked = False
        ' NEW2 = 999 makes the next Form2_Load skip the file read, so the cleared controls are not
        ' refilled from the file.
        NEW2 = 999
    End Sub

    Private Sub RadioButton7_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub RadioButton6_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub RadioButton4_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub RadioButton5_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub RadioButton8_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub RadioButton5_CheckedChanged_1(sender As Object, e As EventArgs) Handles RadioButton6.CheckedChanged

    End Sub

    Private Sub RadioButton9_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

End Class
