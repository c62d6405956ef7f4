Public Class Form3

    Private Sub Form3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "形状・材料 (" & FilenameDir & ")"
        filenum = FreeFile()
        ' D(k) is record k + 3. D(0) is the shape chosen on the basic data screen; this screen
        ' writes D(3), D(4), D(7), D(8), D(11), D(14), D(15), D(21) to D(23), D(26), D(30) to
        ' D(36) and D(46).
        FileOpen(filenum, savefile, OpenMode.Random)
        For I = 0 To 46
            J = I + 3
            FileGet(filenum, D(I), J)
        Next
        FileClose(filenum)
        ' A circle has a diameter only. The ring deflection and the joint plate are checked for
        ' the rectangle alone; the bolts and the member steel serve every shape but the circle.
        If D(0) = 1 Then
            Label301.Text = "径：φ (m)"
        Else
            Label301.Text = "短辺長：ａ (m)"
        End If
        Label302.Enabled = (D(0) <> 1) : TextBox302.Enabled = (D(0) <> 1)
        Label308.Enabled = (D(0) = 2) : TextBox308.Enabled = (D(0) = 2)
        GroupBox5.Enabled = (D(0) = 2)
        GroupBox6.Enabled = (D(0) <> 1)
        GroupBox7.Enabled = (D(0) <> 1)
        ' A new file shows empty entries until this screen has been saved once.
        If NEWF = 999999 And NEW3 = 999 Then Exit Sub
        TextBox301.Text = D(3)
        TextBox302.Text = D(11)
        TextBox303.Text = D(4)
        TextBox304.Text = D(7)
        TextBox305.Text = D(8)
        TextBox306.Text = D(22)
        TextBox307.Text = D(23)
        TextBox308.Text = D(46)
        TextBox309.Text = D(31)
        TextBox310.Text = D(35)
        TextBox311.Text = D(36)
        TextBox312.Text = D(33)
        TextBox313.Text = D(14)
        RadioButton1.Checked = (D(21) = 0) : RadioButton2.Checked = (D(21) = 1)
        RadioButton3.Checked = (D(15) = 0) : RadioButton4.Checked = (D(15) = 1)
        RadioButton5.Checked = (D(30) = 0) : RadioButton6.Checked = (D(30) = 1)
        RadioButton7.Checked = (D(32) = 0) : RadioButton8.Checked = (D(32) = 1)
        If D(34) >= 0 And D(34) <= 4 Then
            ComboBox301.SelectedIndex = D(34)
        End If
    End Sub

    ''' <summary>
    ''' Shows the message and returns False when an enabled entry is not a number above 0.
    ''' </summary>
    Private Function Suuchi(box As TextBox, name As String, Optional plus As Boolean = True) As Boolean
        If box.Enabled = False Then Return True
        If IsNumeric(box.Text) = False Then
            MsgBox(name & "は数値を入力してください", Title:=name & "の数値入力ミス")
            Return False
        End If
        If plus And CDbl(box.Text) <= 0 Then
            MsgBox(name & "は0より大きい値です", Title:=name & "の入力ミス")
            Return False
        End If
        Return True
    End Function

    Private Sub Button301_Click(sender As Object, e As EventArgs) Handles Button301.Click
        If Suuchi(TextBox301, If(D(0) = 1, "径", "短辺長")) = False Then Exit Sub
        If Suuchi(TextBox302, "長辺長") = False Then Exit Sub
        If Suuchi(TextBox303, "立坑長") = False Then Exit Sub
        If Suuchi(TextBox304, "地盤標高", False) = False Then Exit Sub
        If Suuchi(TextBox305, "立坑天端計画高", False) = False Then Exit Sub
        If Suuchi(TextBox306, "ライナープレートの許容引張応力度") = False Then Exit Sub
        If Suuchi(TextBox307, "補強リングの許容引張応力度") = False Then Exit Sub
        If Suuchi(TextBox308, "補強リングの許容たわみ") = False Then Exit Sub
        If Suuchi(TextBox309, "継手板の許容引張応力度") = False Then Exit Sub
        If Suuchi(TextBox310, "ボルトの有効断面積") = False Then Exit Sub
        If Suuchi(TextBox311, "ボルトの許容せん断応力度") = False Then Exit Sub
        If Suuchi(TextBox312, "縦梁・切梁・腹起しの許容引張応力度") = False Then Exit Sub
        If Suuchi(TextBox313, "割増し係数") = False Then Exit Sub
        ' The oval's beam spacing divides by b - a, so only the rectangle may have b = a.
        If D(0) <> 1 Then
            If CDbl(TextBox302.Text) < CDbl(TextBox301.Text) Or (D(0) <> 2 And CDbl(TextBox302.Text) = CDbl(TextBox301.Text)) Then
                MsgBox("長辺長は短辺長より長くしてください", Title:="長辺長の入力ミス")
                Exit Sub
            End If
        End If
        If D(0) = 2 AndAlso CDbl(TextBox308.Text) > 100 Then
            MsgBox("補強リングの許容たわみは100％以下です", Title:="補強リングの許容たわみの入力ミス")
            Exit Sub
        End If
        ' The excavation depth is the shaft length less the part above the ground; the
        ' calculations divide by it.
        If CDbl(TextBox303.Text) - (CDbl(TextBox305.Text) - CDbl(TextBox304.Text)) <= 0 Then
            MsgBox("掘削深さ(立坑長－(立坑天端計画高－地盤標高))が0以下です", Title:="標高の入力ミス")
            Exit Sub
        End If
        D(3) = TextBox301.Text
        If D(0) = 1 Then
            D(11) = 0
        Else
            D(11) = TextBox302.Text
        End If
        D(4) = TextBox303.Text
        D(7) = TextBox304.Text
        D(8) = TextBox305.Text
        D(26) = D(4) - (D(8) - D(7))
        D(22) = TextBox306.Text
        D(23) = TextBox307.Text
        D(14) = TextBox313.Text
        ' When no button in a group is checked, that D element keeps its loaded value.
        If RadioButton1.Checked = True Then
            D(21) = 0
        ElseIf RadioButton2.Checked = True Then
            D(21) = 1
        End If
        If RadioButton3.Checked = True Then
            D(15) = 0
        ElseIf RadioButton4.Checked = True Then
            D(15) = 1
        End If
        ' Entries of disabled groups keep the values read from the file.
        If D(0) = 2 Then
            D(46) = TextBox308.Text
            D(31) = TextBox309.Text
            If RadioButton5.Checked = True Then
                D(30) = 0
            ElseIf RadioButton6.Checked = True Then
                D(30) = 1
            End If
        End If
        If D(0) <> 1 Then
            If ComboBox301.SelectedIndex >= 0 Then
                D(34) = ComboBox301.SelectedIndex
            End If
            D(35) = TextBox310.Text
            D(36) = TextBox311.Text
            D(33) = TextBox312.Text
            If RadioButton7.Checked = True Then
                D(32) = 0
            ElseIf RadioButton8.Checked = True Then
                D(32) = 1
            End If
        End If
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        FilePut(filenum, D(3), 6)
        FilePut(filenum, D(4), 7)
        FilePut(filenum, D(7), 10)
        FilePut(filenum, D(8), 11)
        FilePut(filenum, D(11), 14)
        FilePut(filenum, D(14), 17)
        FilePut(filenum, D(15), 18)
        FilePut(filenum, D(21), 24)
        FilePut(filenum, D(22), 25)
        FilePut(filenum, D(23), 26)
        FilePut(filenum, D(26), 29)
        FilePut(filenum, D(30), 33)
        FilePut(filenum, D(31), 34)
        FilePut(filenum, D(32), 35)
        FilePut(filenum, D(33), 36)
        FilePut(filenum, D(34), 37)
        FilePut(filenum, D(35), 38)
        FilePut(filenum, D(36), 39)
        FilePut(filenum, D(46), 49)
        FileClose(filenum)
        NEW3 = 9999
        Me.Visible = False
        Me.DialogResult = DialogResult.OK
        Dim form_1 As New Form1
        form_1.ShowDialog()
    End Sub

    Private Sub Button302_Click(sender As Object, e As EventArgs) Handles Button302.Click
        ' No (7) leaves for the main menu without saving. Yes clears the entries for fresh entry.
        Msg = MsgBox("データ再入力", MsgBoxStyle.YesNo, "データ入力")
        If Msg = 7 Then
            Me.Visible = False
            Me.DialogResult = DialogResult.OK
            Dim form_1 As New Form1
            form_1.ShowDialog()
            Exit Sub
        End If
        For Each box As TextBox In {TextBox301, TextBox302, TextBox303, TextBox304, TextBox305, TextBox306, TextBox307, TextBox308, TextBox309, TextBox310, TextBox311, TextBox312, TextBox313}
            box.Text = ""
        Next
        RadioButton1.Checked = False : RadioButton2.Checked = False : RadioButton3.Checked = False : RadioButton4.Checked = False
        RadioButton5.Checked = False : RadioButton6.Checked = False : RadioButton7.Checked = False : RadioButton8.Checked = False
        ComboBox301.SelectedIndex = -1
        NEW3 = 999
    End Sub

End Class
