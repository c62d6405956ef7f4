''' <summary>
''' Edits the oval section's support members: levels, beam and strut counts, strut spacing, beam
''' steel, temperature force and each level's depth, steel and buckling length. Load reads the
''' shared D, SX and KIRI arrays from savefile and fills the boxes unless NEW6 is 999. Button601
''' checks the entries in order, derives the beam spacing and per-level ratios from the SX rows
''' picked in the combo boxes, writes the changed D records and every KIRI record, then opens the
''' main menu modally. Button602 either leaves without saving or empties the boxes.
''' </summary>
Public Class Form6
    ' 小判形断面（D(0) = 3, 4）の支保材: 段数 D(40)、各段の深さ・切梁・腹起し・座屈長 KIRI(i,0..3)、
    ' 縦梁 D(41)、温度軸力 D(42)、縦梁本数 D(12)、切梁本数 D(29)、切梁間隔 D(13)。
    Private Sub Form6_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim N, K As Integer
        Me.Text = "小判形断面支保材の設定 (" & FilenameDir & ")"
        HRINGDATA()
        ' The same 16 HRING entries fill every steel box, so a box's selected index is also a row
        ' of SX, which has 16 rows (0 to 15).
        For K = 0 To 15
            ComboBox601.Items.Add(HRING(K))
            For N = 0 To 9
                ComboBoxKIRI1(N).Items.Add(HRING(K))
                ComboBoxKIRI2(N).Items.Add(HRING(K))
            Next
        Next
        ' D(k) is record k + 3, SX(i,c) record 1590 + 12i + c, KIRI(i,c) record 1790 + 10i + c.
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        For I = 0 To 46
            J = I + 3
            FileGet(filenum, D(I), J)
        Next
        ' SX is read here only for the ratios computed on OK; this screen never writes it back.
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
        ' The wale (腹起し) is only designed for the strut type (D(0) = 4).
        For N = 0 To 9
            ComboBoxKIRI2(N).Enabled = (D(0) = 4)
        Next
        ' NEW6 is 999 for a new project and after re-entry: the boxes stay empty.
        If NEW6 = 999 Then Exit Sub
        TextBox601.Text = Format(D(40), "##0")
        TextBox602.Text = Format(D(12), "#0")
        TextBox603.Text = Format(D(29), "#0")
        TextBox604.Text = Format(D(13), "##0.000")
        ComboBox601.SelectedIndex = D(41)
        TextBox605.Text = Format(D(42), "###,##0.000")
        ' With D(40) = 0 this loop adds nothing, so no level rows are filled.
        For N = 0 To D(40) - 1
            TextBoxKIRI0(N).Text = Format(KIRI(N, 0), "##0.000")
            ComboBoxKIRI1(N).SelectedIndex = KIRI(N, 1)
            If D(0) = 4 Then ComboBoxKIRI2(N).SelectedIndex = KIRI(N, 2)
            TextBoxKIRI3(N).Text = Format(KIRI(N, 3), "##,##0")
        Next
    End Sub

    Private Sub Button601_Click(sender As Object, e As EventArgs) Handles Button601.Click
        Dim N, K As Integer
        Dim DANMEN As String
        If IsNumeric(TextBox601.Text) = False Then
            MsgBox("断面数は数値を入力してください", MsgBoxStyle.Exclamation, Title:="断面数の数値入力ミス")
            Exit Sub
        End If
        ' CInt rounds a fractional entry, so "2.6" gives 3 levels. Each D value is set as its
        ' check passes, so a later failure leaves the earlier ones changed in memory, though
        ' nothing reaches the file.
        D(40) = CInt(TextBox601.Text)
        If D(40) < 1 Or D(40) > 10 Then
            MsgBox("断面数は1～10です", MsgBoxStyle.Exclamation, Title:="断面数の入力ミス")
            Exit Sub
        End If
        If IsNumeric(TextBox602.Text) = False Then
            MsgBox("縦梁本数は数値を入力してください", MsgBoxStyle.Exclamation, Title:="縦梁本数の数値入力ミス")
            Exit Sub
        End If
        D(12) = CInt(TextBox602.Text)
        If D(12) < 2 Or D(12) > 7 Then
            MsgBox("縦梁本数は2～7本です", MsgBoxStyle.Exclamation, Title:="縦梁本数の入力ミス")
            Exit Sub
        End If
        If IsNumeric(TextBox603.Text) = False Then
            MsgBox("切梁本数は数値を入力してください", MsgBoxStyle.Exclamation, Title:="切梁本数の数値入力ミス")
            Exit Sub
        End If
        D(29) = CInt(TextBox603.Text)
        ' The strut type computes the wale only for these pairs of 縦梁本数 and 切梁本数.
        If D(0) = 4 Then
            ' With 5 vertical beams, 2, 3 or 5 struts pass and 4 fails. With 2 beams only 2 struts
            ' pass, since no other pair allows 2 beams.
            If Not (D(29) = D(12) Or (D(12) = 7 And D(29) >= 2 And D(29) <= 5) _
                    Or (D(12) >= 4 And D(12) <= 6 And (D(29) = 2 Or D(29) = 3)) Or (D(12) = 3 And D(29) = 2)) Then
                MsgBox("切梁本数は縦梁本数と同数か、縦梁本数7本で2～5本、4～6本で2～3本、3本で2本です", MsgBoxStyle.Exclamation, Title:="切梁本数の入力ミス")
                Exit Sub
            End If
        ElseIf D(29) < 1 Or D(29) > D(12) Then
            MsgBox("切梁本数は1～縦梁本数です", MsgBoxStyle.Exclamation, Title:="切梁本数の入力ミス")
            Exit Sub
        End If
        If IsNumeric(TextBox604.Text) = False Then
            MsgBox("切梁間隔は数値を入力してください", MsgBoxStyle.Exclamation, Title:="切梁間隔の数値入力ミス")
            Exit Sub
        End If
        D(13) = CDbl(TextBox604.Text)
        If D(13) <= 0 Then
            MsgBox("切梁間隔は0より大きい値です", MsgBoxStyle.Exclamation, Title:="切梁間隔の入力ミス")
            Exit Sub
        End If
        If ComboBox601.SelectedIndex < 0 Then
            MsgBox("縦梁鋼材寸法を選択してください", MsgBoxStyle.Exclamation, Title:="縦梁鋼材寸法の入力ミス")
            Exit Sub
        End If
        D(41) = ComboBox601.SelectedIndex
        If IsNumeric(TextBox605.Text) = False Then
            MsgBox("温度軸力は数値を入力してください", MsgBoxStyle.Exclamation, Title:="温度軸力の数値入力ミス")
            Exit Sub
        End If
        D(42) = CDbl(TextBox605.Text)
        If D(42) < 0 Then
            MsgBox("温度軸力は0以上です", MsgBoxStyle.Exclamation, Title:="温度軸力の入力ミス")
            Exit Sub
        End If
        For N = 0 To D(40) - 1
            DANMEN = "第" & N + 1 & "断面"
            If IsNumeric(TextBoxKIRI0(N).Text) = False Then
                MsgBox(DANMEN & "の深さは数値を入力してください", MsgBoxStyle.Exclamation, Title:="深さの数値入力ミス")
                Exit Sub
            End If
            KIRI(N, 0) = CDbl(TextBoxKIRI0(N).Text)
            If KIRI(N, 0) <= 0 Then
                MsgBox(DANMEN & "の深さは0より大きい値です", MsgBoxStyle.Exclamation, Title:="深さの入力ミス")
                Exit Sub
            End If
            If N > 0 Then
                If KIRI(N, 0) <= KIRI(N - 1, 0) Then
                    ' N is the previous section's number counted from 1, so for the second section
                    ' the message asks for a depth below 第1断面.
                    MsgBox("第" & N & "断面より深い位置を入力してください", MsgBoxStyle.Exclamation, Title:="深さの入力ミス")
                    Exit Sub
                End If
            End If
            ' D(26) is the excavation depth saved by the shape screen and read at load; no level
            ' may lie below it.
            If KIRI(N, 0) > D(26) Then
                MsgBox(DANMEN & "の深さが掘削深さ " & Format(D(26), "##0.000") & " m を超えています", MsgBoxStyle.Exclamation, Title:="深さの入力ミス")
                Exit Sub
            End If
            If ComboBoxKIRI1(N).SelectedIndex < 0 Then
                MsgBox(DANMEN & "の切梁鋼材寸法を選択してください", MsgBoxStyle.Exclamation, Title:="切梁鋼材寸法の入力ミス")
                Exit Sub
            End If
            If D(0) = 4 And ComboBoxKIRI2(N).SelectedIndex < 0 Then
                MsgBox(DANMEN & "の腹起し鋼材寸法を選択してください", MsgBoxStyle.Exclamation, Title:="腹起し鋼材寸法の入力ミス")
                Exit Sub
            End If
            If IsNumeric(TextBoxKIRI3(N).Text) = False Then
                MsgBox(DANMEN & "の座屈長は数値を入力してください", MsgBoxStyle.Exclamation, Title:="座屈長の数値入力ミス")
                Exit Sub
            End If
            KIRI(N, 3) = CDbl(TextBoxKIRI3(N).Text)
            If KIRI(N, 3) <= 0 Then
                MsgBox(DANMEN & "の座屈長は0より大きい値です", MsgBoxStyle.Exclamation, Title:="座屈長の入力ミス")
                Exit Sub
            End If
        Next
        ' 縦梁間隔 (as Form9.3 computes it), and per level: l/r of the strut, the depth used for
        ' the pressure (15 m at most with the 15 m rule, as Form5 does for H(i,12)) and l/b of the
        ' wale over the strut spacing. Rows past D(40) are zero.
        D(45) = (D(11) - D(3)) / (D(12) - 1)
        ' D(45) above is the long side less the short side over the gaps between beams: a = 3, b =
        ' 6 and 4 beams give 1.0 m. The check D(12) >= 2 keeps the divisor above 0.
        D(28) = D(45)
        For N = 0 To 9
            If N < D(40) Then
                KIRI(N, 1) = ComboBoxKIRI1(N).SelectedIndex
                ' Column 6 of the strut's SX row divides the buckling length KIRI(N,3).
                KIRI(N, 4) = KIRI(N, 3) / SX(KIRI(N, 1), 6)
                If D(2) = 1 And KIRI(N, 0) > 15 Then
                    KIRI(N, 5) = 15
                Else
                    KIRI(N, 5) = KIRI(N, 0)
                End If
                If D(0) = 4 Then
                    KIRI(N, 2) = ComboBoxKIRI2(N).SelectedIndex
                    ' The strut spacing in m becomes mm before it is divided by column 7 of the
                    ' wale's SX row: D(13) = 2 and a column value of 200 give 10.
                    KIRI(N, 9) = D(13) * 1000 / SX(KIRI(N, 2), 7)
                Else
                    KIRI(N, 2) = 0
                    KIRI(N, 9) = 0
                End If
            Else
                ' Levels past D(40) are zeroed, so levels left from an earlier, longer entry are
                ' not written back.
                For K = 0 To 9
                    KIRI(N, K) = 0
                Next
            End If
        Next
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        ' Each D(K) goes to record K + 3, the mapping Load reads with.
        For Each K In {12, 13, 28, 29, 40, 41, 42, 45}
            FilePut(filenum, D(K), K + 3)
        Next
        ' All ten KIRI rows are written, the zeroed ones included.
        J = 1790
        For I = 0 To 9
            For I1 = 0 To 9
                FilePut(filenum, KIRI(I, I1), J + I1)
            Next
            J = J + 10
        Next
        FileClose(filenum)
        ' The next load then fills the boxes from the file.
        NEW6 = 9999
        Me.Visible = False
        Me.DialogResult = DialogResult.OK
        Dim frm As New Form1
        frm.ShowDialog()
    End Sub

    Private Sub Button602_Click(sender As Object, e As EventArgs) Handles Button602.Click
        Dim N As Integer
        ' No leaves for the main menu as OK does, without saving. Yes clears the boxes for fresh
        ' entry.
        Msg = MsgBox("データ再入力", MsgBoxStyle.YesNo, "データ入力")
        ' 7 is the value MsgBox returns for No.
        If Msg = 7 Then
            Me.Visible = False
            Me.DialogResult = DialogResult.OK
            Dim frm As New Form1
            frm.ShowDialog()
            Exit Sub
        End If
        TextBox601.Text = "" : TextBox602.Text = "" : TextBox603.Text = "" : TextBox604.Text = "" : TextBox605.Text = ""
        ComboBox601.SelectedIndex = -1
        For N = 0 To 9
            TextBoxKIRI0(N).Text = "" : TextBoxKIRI3(N).Text = ""
            ComboBoxKIRI1(N).SelectedIndex = -1 : ComboBoxKIRI2(N).SelectedIndex = -1
        Next
        ' The next load leaves the boxes empty. D, KIRI and the file are not changed.
        NEW6 = 999
    End Sub

End Class
