Public Class Form4

    ' The entries of each layer row: thickness, soil name, unit weight, friction angle, cohesion.
    Private BoxH(), BoxG(), BoxF(), BoxC() As TextBox
    Private BoxS() As ComboBox

    Private Sub Form4_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "地盤データ (" & FilenameDir & ")"
        BoxH = {TextBox411, TextBox412, TextBox413, TextBox414, TextBox415, TextBox416, TextBox417, TextBox418, TextBox419, TextBox420}
        BoxS = {ComboBox401, ComboBox402, ComboBox403, ComboBox404, ComboBox405, ComboBox406, ComboBox407, ComboBox408, ComboBox409, ComboBox410}
        BoxG = {TextBox421, TextBox422, TextBox423, TextBox424, TextBox425, TextBox426, TextBox427, TextBox428, TextBox429, TextBox430}
        BoxF = {TextBox431, TextBox432, TextBox433, TextBox434, TextBox435, TextBox436, TextBox437, TextBox438, TextBox439, TextBox440}
        BoxC = {TextBox441, TextBox442, TextBox443, TextBox444, TextBox445, TextBox446, TextBox447, TextBox448, TextBox449, TextBox450}
        Call TextBox401_TextChanged(Nothing, Nothing)
        filenum = FreeFile()
        ' D(k) is record k + 3 (D(5), D(6) loads, D(9) number of layers), DT(i, j) record 110 +
        ' 10i + j and HS(i) record 220 + i.
        FileOpen(filenum, savefile, OpenMode.Random)
        For I = 0 To 46
            J = I + 3
            FileGet(filenum, D(I), J)
        Next
        J = 110
        For I = 0 To 9
            For I1 = 0 To 9
                FileGet(filenum, DT(I, I1), J + I1)
            Next
            J = J + 10
        Next
        For I = 0 To 10
            FileGet(filenum, HS(I), 220 + I)
        Next
        FileClose(filenum)
        ' A new file shows empty entries until this screen has been saved once.
        If NEWF = 999999 And NEW4 = 999 Then Exit Sub
        TextBox401.Text = D(9)
        TextBox402.Text = D(5)
        TextBox403.Text = D(6)
        For I = 0 To D(9) - 1
            BoxH(I).Text = DT(I, 0)
            BoxS(I).SelectedIndex = DT(I, 1)
            BoxG(I).Text = DT(I, 2)
            BoxF(I).Text = DT(I, 4)
            BoxC(I).Text = DT(I, 5)
        Next
    End Sub

    Private Sub TextBox401_TextChanged(sender As Object, e As EventArgs) Handles TextBox401.TextChanged
        ' Only the rows up to the number of layers take entries.
        For K As Integer = 0 To 9
            Dim used As Boolean = IsNumeric(TextBox401.Text) AndAlso K < Val(TextBox401.Text)
            BoxH(K).Enabled = used : BoxS(K).Enabled = used : BoxG(K).Enabled = used : BoxF(K).Enabled = used : BoxC(K).Enabled = used
        Next
    End Sub

    ''' <summary>
    ''' Shows the message and returns False when the entry is not a number above 0 (or, with
    ''' zero, not a number of 0 or more).
    ''' </summary>
    Private Function Suuchi(box As TextBox, name As String, Optional zero As Boolean = False) As Boolean
        If IsNumeric(box.Text) = False Then
            MsgBox(name & "は数値を入力してください", Title:=name & "の数値入力ミス")
            Return False
        End If
        If zero = False And CDbl(box.Text) <= 0 Then
            MsgBox(name & "は0より大きい値です", Title:=name & "の入力ミス")
            Return False
        End If
        If zero = True And CDbl(box.Text) < 0 Then
            MsgBox(name & "は0以上です", Title:=name & "の入力ミス")
            Return False
        End If
        Return True
    End Function

    Private Sub Button401_Click(sender As Object, e As EventArgs) Handles Button401.Click
        If Suuchi(TextBox401, "層数") = False Then Exit Sub
        If CDbl(TextBox401.Text) > 10 Or CDbl(TextBox401.Text) <> Int(CDbl(TextBox401.Text)) Then
            MsgBox("層数は1～10の整数です", Title:="層数の入力ミス")
            Exit Sub
        End If
        Dim n As Integer = CInt(TextBox401.Text)
        Dim total As Double = 0
        For K As Integer = 0 To n - 1
            Dim sou As String = "第" & (K + 1) & "層の"
            If Suuchi(BoxH(K), sou & "層厚") = False Then Exit Sub
            If BoxS(K).SelectedIndex < 0 Then
                MsgBox(sou & "土質名称を選択してください", Title:="土質名称の入力ミス")
                Exit Sub
            End If
            If Suuchi(BoxG(K), sou & "単位重量") = False Then Exit Sub
            If Suuchi(BoxF(K), sou & "内部摩擦角", True) = False Then Exit Sub
            If CDbl(BoxF(K).Text) >= 90 Then
                MsgBox(sou & "内部摩擦角は90度未満です", Title:="内部摩擦角の入力ミス")
                Exit Sub
            End If
            If Suuchi(BoxC(K), sou & "粘着力", True) = False Then Exit Sub
            total = total + CDbl(BoxH(K).Text)
        Next
        If Suuchi(TextBox402, "上載荷重", True) = False Then Exit Sub
        If Suuchi(TextBox403, "その他の荷重", True) = False Then Exit Sub
        ' The calculations look each depth up in the layers, so they must reach the excavation
        ' depth D(26) of the shape screen.
        If total < D(26) Then
            MsgBox("層厚の合計が掘削深さ " & D(26) & " m に足りません", Title:="層厚の入力ミス")
            Exit Sub
        End If
        D(9) = n
        D(5) = TextBox402.Text
        D(6) = TextBox403.Text
        ' Rows past the number of layers are cleared. HS(I) is the depth to the bottom of layer I
        ' and HS(10) the layer (from 1) holding the depth of 15 m, 0 when all end above it.
        ' DT(I, 6) is the thickness counted in the overburden: with D(2) = 1 only the part above
        ' 15 m. DT(I, 3), DT(I, 8) and DT(I, 9) are the pressure coefficient and cohesion terms as
        ' the liner plate calculation (Form9.3) computes them.
        HS(10) = 0
        For I = 0 To 9
            If I < n Then
                DT(I, 0) = BoxH(I).Text
                DT(I, 1) = BoxS(I).SelectedIndex
                DT(I, 2) = BoxG(I).Text
                DT(I, 4) = BoxF(I).Text
                DT(I, 5) = BoxC(I).Text
                HS(I) = DT(I, 0)
                If I > 0 Then HS(I) = HS(I - 1) + DT(I, 0)
                If HS(10) = 0 And HS(I) >= 15 Then HS(10) = I + 1
                If D(2) = 1 Then
                    DT(I, 6) = Math.Max(0, Math.Min(HS(I), 15) - (HS(I) - DT(I, 0)))
                Else
                    DT(I, 6) = DT(I, 0)
                End If
                If D(1) = 1 Then
                    DT(I, 3) = 0.5
                    DT(I, 8) = 0
                    DT(I, 9) = 0
                Else
                    DT(I, 3) = CDbl(Math.Tan((45 - DT(I, 4) / 2) * Math.PI / 180) ^ 2)
                    DT(I, 8) = CDbl(2 * DT(I, 5) * Math.Tan((45 - DT(I, 4) / 2) * Math.PI / 180) / DT(I, 2))
                    DT(I, 9) = CDbl(2 * DT(I, 5) * Math.Tan((45 - DT(I, 4) / 2) * Math.PI / 180))
                End If
            Else
                For I1 = 0 To 9
                    DT(I, I1) = 0
                Next
                HS(I) = 0
            End If
        Next
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        FilePut(filenum, D(5), 8)
        FilePut(filenum, D(6), 9)
        FilePut(filenum, D(9), 12)
        J = 110
        For I = 0 To 9
            For I1 = 0 To 9
                FilePut(filenum, DT(I, I1), J + I1)
            Next
            J = J + 10
        Next
        For I = 0 To 10
            FilePut(filenum, HS(I), 220 + I)
        Next
        FileClose(filenum)
        NEW4 = 9999
        Me.Visible = False
        Me.DialogResult = DialogResult.OK
        Dim form_1 As New Form1
        form_1.ShowDialog()
    End Sub

    Private Sub Button402_Click(sender As Object, e As EventArgs) Handles Button402.Click
        ' No (7) leaves for the main menu without saving. Yes clears the entries for fresh entry.
        Msg = MsgBox("データ再入力", MsgBoxStyle.YesNo, "データ入力")
        If Msg = 7 Then
            Me.Visible = False
            Me.DialogResult = DialogResult.OK
            Dim form_1 As New Form1
            form_1.ShowDialog()
            Exit Sub
        End If
        TextBox401.Text = "" : TextBox402.Text = "" : TextBox403.Text = ""
        For K As Integer = 0 To 9
            BoxH(K).Text = "" : BoxG(K).Text = "" : BoxF(K).Text = "" : BoxC(K).Text = ""
            BoxS(K).SelectedIndex = -1
        Next
        NEW4 = 999
    End Sub

End Class
