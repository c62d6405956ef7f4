Partial Public Class Form5
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole section-input step in one click. It reloads the stored records so that L, SX
    ''' and the D values used by the checks are current, replaces H with what the form shows, and
    ''' stops at the first invalid entry with a message. It asks for confirmation when the hook is
    ''' set, derives the capped depth and the AIZ table from L and SX, writes D, H and AIZ back to
    ''' the same file and then opens Form1. Nothing is written unless every check passes and the
    ''' answer is not No.
    ''' </summary>
    Private Sub Button501_Click(sender As Object, e As EventArgs) Handles Button501.Click
        ' Random-access record layout read here: 1 TITLE, 2 ComName, 3 to 49 D(0..46), 50 to 82 L
        ' with three records per row, 110 to 209 DT, HS from 220, H from 240 in blocks of 20, and
        ' SX from 1590 in blocks of 12. D must be read first, because D(9) and D(10) give the row
        ' counts for HS and H.
        filenum = FreeFile()
        ' FreeFile gives an unused file number, kept in filenum so that the reads below and
        ' FileClose share it. In Random mode each FileGet names its record number, so the reads do
        ' not depend on each other's order, except where a count read earlier sets a loop bound.
        FileOpen(filenum, savefile, OpenMode.Random)
        FileGet(filenum, TITLE, 1)
        FileGet(filenum, ComName, 2)
        ' J = I + 3 shifts D by three records. D(0) comes from record 3, D(9) from record 12,
        ' D(10) from record 13 and D(46) from record 49. D(0), D(2), D(3), D(11) and D(34), used
        ' by the checks and formulas below, all come from this loop.
        For I = 0 To 46
            J = I + 3
            FileGet(filenum, D(I), J)
        Next I
        J = 50
        ' Each of the eleven L rows takes three consecutive records, and J steps by 3 after each
        ' row. L(0,*) is records 50 to 52, L(4,*) is 62 to 64 and L(10,*) is 80 to 82. These
        ' eleven rows are the only L rows filled from the file.
        For I = 0 To 10
            FileGet(filenum, L(I, 0), J)
            FileGet(filenum, L(I, 1), J + 1)
            FileGet(filenum, L(I, 2), J + 2)
            J = J + 3
        Next I
        J = 110
        For I = 0 To 9
            For I1 = 0 To 9
                FileGet(filenum, DT(I, I1), J + I1)
            Next I1
            J = J + 10
        Next I
        J = 220

        ' The bound is taken from D(9) once, when the loop starts. With D(9) = 0 the range is 0 To
        ' −1 and no HS record is read. With D(9) = 4, records 220 to 223 fill HS(0) to HS(3).
        For I = 0 To D(9) - 1
            FileGet(filenum, HS(I), J)
            J = J + 1
        Next I

        J = 240

        For I = 0 To D(10) - 1
            For I1 = 0 To 19
                FileGet(filenum, H(I, I1), J + I1)
            Next I1
            J = J + 20
        Next I
        J = 1590

        For I = 0 To 15
            For I1 = 0 To 11
                FileGet(filenum, SX(I, I1), J + I1)
            Next I1
            J = J + 12
        Next I

        ' The file is closed before any input is checked, so each early Exit Sub in the checks
        ' below leaves no open file behind. It is opened again only for the final write.
        FileClose(filenum)

        ' H is cleared after loading, so the stored section data is discarded and every column not
        ' entered below stays 0. This is why an unchecked ring option reads as no ring, and why
        ' the joint values stay 0 when D(0) is not 2.
        For I = 0 To 9
            For I1 = 0 To 19
                H(I, I1) = 0
            Next I1
        Next I
        ' The section count must be numeric and above zero. It replaces the stored D(10), which
        ' only sized the H read above.
        If IsNumeric(TextBox501.Text) = False Then
            ' The message and Exit Sub come before D(10) is assigned, so a non-numeric entry
            ' leaves the stored section count in D(10) unchanged.
            MsgBox("断面数は数値を入力してください", MsgBoxStyle.Exclamation, Title:="断面数の数値入力ミス")
            Exit Sub
        End If
        ' The text is converted on assignment. From here on, D(10) holds the typed count even if a
        ' range check below rejects it, because those checks test D(10) itself.
        D(10) = TextBox501.Text
        ' Zero and negative counts stop here, so once the checks pass, I3 is at least 0 and every
        ' row loop below covers at least one section.
        If D(10) <= 0 Then
            Msg = MsgBox("断面数は0以上です", MsgBoxStyle.Exclamation, Title:="断面数の入力ミス")
            Exit Sub
        End If
        ' The upper limit of 10 matches the ten rows handled by the clearing loop, the Select Case
        ' and the write-back loops. A count of 11 would need an eleventh row that none of them
        ' touches.
        If D(10) > 10 Then
            Msg = MsgBox("断面数は10以下です", MsgBoxStyle.Exclamation, Title:="断面数の入力ミス")
            Exit Sub
        End If
        ' For a count of 3, I3 = 2 is the last row used by the row loops, and I5 = 3 is the upper
        ' bound of the section loop, which counts from 1.
        I3 = D(10) - 1
        I5 = D(10)
        ' Sections are visited in the order 1, 2, 3 and so on. So when section k checks its depth
        ' against section k − 1, that earlier row has already been filled in this same run and
        ' does not come from the file.
        For I = 1 To I5
            ' Section k goes to row k − 1 of H. It uses TextBox(2k − 1) for depth, TextBox(2k) for
            ' ring spacing, CheckedListBox k for the member and CheckedListBox(10 + k) for the
            ' ring. RadioButton(2k − 1) and RadioButton(2k) set the ring on and off, and
            ' TextBox(17 + 4k) to TextBox(20 + 4k) hold the joint values. Only cases 1 to 10
            ' exist, matching the ten rows of H. The first failed check shows a message and leaves
            ' the handler, with earlier sections already written into H.
            Select Case I
                Case 1
                    ' The member index later picks a row of L (0 to 10), so a member must be
                    ' selected.
                    H(0, 1) = CheckedListBox1.SelectedIndex
                    ' Checking IsNumeric first means only numeric text reaches the assignment into
                    ' H. A blank or lettered depth gets its own message instead of being
                    ' converted.
                    If IsNumeric(TextBox1.Text) = False Then
                        MsgBox("第1断面の深さは数値を入力してください", Title:="深さの数値入力ミス")
                        Exit Sub
                    End If
                    H(0, 0) = TextBox1.Text
                    ' Only the first section may lie at depth 0; later sections need a depth above
                    ' 0.
                    If H(0, 0) < 0 Then
                        Msg = MsgBox("第1断面の深さは0以上です", Title:="深さの入力ミス")
                        Exit Sub
                    End If

                    ' If neither button is checked, H(0,2) stays 0 from the clearing and the
                    ' section is treated as unringed.
                    If RadioButton1.Checked = True Then
                        ' A checked button sets the flag to 1 and the paired button sets 0. The
                        ' value 1 is the only one that opens the ring branch below, and the ringed
                        ' branches of the later AIZ loops.
                        H(0, 2) = 1
                    ElseIf RadioButton2.Checked = True Then
                        H(0, 2) = 0
                    End If
                    If H(0, 2) = 1 Then
                        ' When D(0) = 4 a ring is not allowed, so choosing one stops the input.
                        If D(0) = 4 Then
                            MsgBox("支保工タイプの場合には補強リング無しを選定してください", Title:="補強リング選定の入力ミス")
                            Exit Sub
                        End If
                        ' The ring index selects the row of SX (0 to 15) used in the calculation.
                        H(0, 3) = CheckedListBox11.SelectedIndex
                        ' The spacing text is checked only inside the ring branch, so an unringed
                        ' section may leave TextBox2 empty without any message.
                        If IsNumeric(TextBox2.Text) = False Then
                            MsgBox("第1断面の補強リングの間隔は数値を入力してください", Title:="補強リングの間隔数値入力ミス")
                            Exit Sub
                        End If
                        H(0, 4) = TextBox2.Text
                        ' The spacing must be above zero because the ring values are divided by
                        ' it.
                        If H(0, 4) <= 0 Then
                            Msg = MsgBox("第1断面の補強リングの間隔は0以上です", Title:="補強リングの間隔入力ミス")
                            Exit Sub
                        End If
                        ' Joint values are asked for only when D(0) = 2; for other types H(0,5) to
                        ' H(0,8) stay 0.
                        If D(0) = 2 Then
                            If IsNumeric(TextBox21.Text) = False Then
                                MsgBox("第1断面の短辺継手位置は数値を入力してください", Title:="短辺継手位置数値入力ミス")
                                Exit Sub
                            End If
                            H(0, 5) = TextBox21.Text
                            ' Together with the next test, this keeps the short-side joint
                            ' position in the open range from 0 to D(3). With D(3) = 1,500, the
                            ' values 1 and 1,499.5 pass, while 0 and 1,500 stop the input.
                            If H(0, 5) <= 0 Then
                                Msg = MsgBox("第1断面の短辺継手位置は0以上です", Title:="短辺継手位置入力ミス")
                                Exit Sub
                            End If
                            ' The short-side joint position must lie strictly between 0 and D(3).
                            ' The long-side position below uses D(11) as its limit.
                            If H(0, 5) >= D(3) Then
                                Msg = MsgBox("短辺継手位置が短辺長を超えています", Title:="短辺継手位置入力ミス")
                                Exit Sub
                            End If
                            If IsNumeric(TextBox22.Text) = False Then
                                MsgBox("第1断面の長辺継手位置は数値を入力してください", Title:="長辺継手位置数値入力ミス")
                                Exit Sub
                            End If
                            H(0, 6) = TextBox22.Text
                            If H(0, 6) <= 0 Then
                                Msg = MsgBox("第1断面の長辺継手位置は0以上です", Title:="長辺継手位置入力ミス")
                                Exit Sub
                            End If
                            ' The long-side position has the same open range, with D(11) as its
                            ' upper end. With D(11) = 2,400, a position of 2,399 passes and 2,400
                            ' stops the input.
                            If H(0, 6) >= D(11) Then
                                Msg = MsgBox("長辺継手位置が短辺長を超えています", Title:="長辺継手位置入力ミス")
                                Exit Sub
                            End If
                            ' Unlike the earlier fields, a non-numeric thickness is not reported
                            ' on its own. The If operator substitutes "0", which the next test
                            ' rejects, so an empty TextBox23 produces the above-0 message.
                            H(0, 7) = If(IsNumeric(TextBox23.Text), TextBox23.Text, "0")
                            If H(0, 7) <= 0 Then
                                Msg = MsgBox("第1断面の継手板厚は0以上です", Title:="継手板厚入力ミス")
                                Exit Sub
                            End If
                            ' Joint plate thickness must be above 0 and below 100, and the bolt
                            ' count below keeps the same open range.
                            If H(0, 7) >= 100 Then
                                Msg = MsgBox("第1断面の継手板厚が100mmを超えています", Title:="継手板厚入力ミス")
                                Exit Sub
                            End If
                            ' With TextBox24 holding 8, H(0,8) = 8 passes both tests. With the box
                            ' empty, H(0,8) becomes 0 and the first test stops the input.
                            H(0, 8) = If(IsNumeric(TextBox24.Text), TextBox24.Text, "0")
                            If H(0, 8) <= 0 Then
                                Msg = MsgBox("第1断面の継手ボルト本数は0以上です", Title:="継手ボルト本数入力ミス")
                                Exit Sub
                            End If
                            If H(0, 8) >= 100 Then
                                Msg = MsgBox("第1断面の継手ボルト本数が100本を超えています", Title:="継手ボルト本数入力ミス")
                                Exit Sub
                            End If
                        End If
                    End If
                ' Sections 2 to 10 repeat the first section's checks, except that the depth must
                ' be above 0 and not less than the previous section's depth. Equal depths pass.
                Case 2
                    ' Section 2 reads CheckedListBox2 and CheckedListBox12, TextBox3 for depth,
                    ' TextBox4 for spacing, RadioButton3 and RadioButton4 for the ring, and
                    ' TextBox25 to TextBox28 for the joint values.
                    H(1, 1) = CheckedListBox2.SelectedIndex
                    If IsNumeric(TextBox3.Text) = False Then
                        MsgBox("第2断面の深さは数値を入力してください", Title:="深さの数値入力ミス")
                        Exit Sub
                    End If
                    H(1, 0) = TextBox3.Text
                    If H(1, 0) <= 0 Then
                        Msg = MsgBox("第2断面の深さは0以上です", Title:="深さの入力ミス")
                        Exit Sub
                    End If
                    ' H(0,0) is the value just stored in the Case 1 pass. With a first depth of
                    ' 3.5, a second depth of 3.0 stops the input, while 3.5 or 4.0 passes.
                    If H(1, 0) < H(0, 0) Then
                        Msg = MsgBox("第1断面より深い位置を入力してください", Title:="深さの入力ミス")
                        Exit Sub
                    End If
                    If RadioButton3.Checked = True Then
                        H(1, 2) = 1
                    ElseIf RadioButton4.Checked = True Then
                        H(1, 2) = 0
                    End If
                    If H(1, 2) = 1 Then
                        If D(0) = 4 Then
                            MsgBox("支保工タイプの場合には補強リング無しを選定してください", Title:="補強リング選定の入力ミス")
                            Exit Sub
                        End If
                        H(1, 3) = CheckedListBox12.SelectedIndex
                        If IsNumeric(TextBox4.Text) = False Then
                            MsgBox("第2断面の補強リングの間隔は数値を入力してください", Title:="補強リングの間隔数値入力ミス")
                            Exit Sub
                        End If
                        H(1, 4) = TextBox4.Text
                        If H(1, 4) <= 0 Then
                            Msg = MsgBox("第2断面の補強リングの間隔は0以上です", Title:="補強リングの間隔入力ミス")
                            Exit Sub
                        End If
                        If D(0) = 2 Then
                            If IsNumeric(TextBox25.Text) = False Then
                                MsgBox("第2断面の短辺継手位置は数値を入力してください", Title:="短辺継手位置数値入力ミス")
                                Exit Sub
                            End If
                            H(1, 5) = TextBox25.Text
                            If H(1, 5) <= 0 Then
                                Msg = MsgBox("第2断面の短辺継手位置は0以上です", Title:="短辺継手位置入力ミス")
                                Exit Sub
                            End If
                            If H(1, 5) >= D(3) Then
                                Msg = MsgBox("短辺継手位置が短辺長を超えています", Title:="短辺継手位置入力ミス")
                                Exit Sub
                            End If
                            If IsNumeric(TextBox26.Text) = False Then
                                MsgBox("第2断面の長辺継手位置は数値を入力してください", Title:="長辺継手位置数値入力ミス")
                                Exit Sub
                            End If
                            H(1, 6) = TextBox26.Text
                            If H(1, 6) <= 0 Then
                                Msg = MsgBox("第2断面の長辺継手位置は0以上です", Title:="長辺継手位置入力ミス")
                                Exit Sub
                            End If
                            If H(1, 6) >= D(11) Then
                                Msg = MsgBox("長辺継手位置が短辺長を超えています", Title:="長辺継手位置入力ミス")
                                Exit Sub
                            End If
                            H(1, 7) = If(IsNumeric(TextBox27.Text), TextBox27.Text, "0")
                            If H(1, 7) <= 0 Then
                                Msg = MsgBox("第2断面の継手板厚は0以上です", Title:="継手板厚入力ミス")
                                Exit Sub
                            End If
                            If H(1, 7) >= 100 Then
                                Msg = MsgBox("第2断面の継手板厚が100mmを超えています", Title:="継手板厚入力ミス")
                                Exit Sub
                            End If
                            H(1, 8) = If(IsNumeric(TextBox28.Text), TextBox28.Text, "0")
                            If H(1, 8) <= 0 Then
                                Msg = MsgBox("第2断面の継手ボルト本数は0以上です", Title:="継手ボルト本数入力ミス")
                                Exit Sub
                            End If
                            If H(1, 8) >= 100 Then
                                Msg = MsgBox("第2断面の継手ボルト本数が100本を超えています", Title:="継手ボルト本数入力ミス")
                                Exit Sub
                            End If
                        End If
                    End If
                Case 3
                    ' Section 3 reads CheckedListBox3 and CheckedListBox13, TextBox5 for depth,
                    ' TextBox6 for spacing, RadioButton5 and RadioButton6, and TextBox29 to
                    ' TextBox32 for the joint values.
                    H(2, 1) = CheckedListBox3.SelectedIndex
                    If IsNumeric(TextBox5.Text) = False Then
                        MsgBox("第3断面の深さは数値を入力してください", Title:="深さの数値入力ミス")
                        Exit Sub
                    End If
                    H(2, 0) = TextBox5.Text
                    If H(2, 0) <= 0 Then
                        Msg = MsgBox("第3断面の深さは0以上です", Title:="深さの入力ミス")
                        Exit Sub
                    End If
                    If H(2, 0) < H(1, 0) Then
                        Msg = MsgBox("第2断面より深い位置を入力してください", Title:="深さの入力ミス")
                        Exit Sub
                    End If
                    If RadioButton5.Checked = True Then
                        H(2, 2) = 1
                    ElseIf RadioButton6.Checked = True Then
                        H(2, 2) = 0
                    End If

                    If H(2, 2) = 1 Then
                        If D(0) = 4 Then
                            MsgBox("支保工タイプの場合には補強リング無しを選定してください", Title:="補強リング選定の入力ミス")
                            Exit Sub
                        End If
                        H(2, 3) = CheckedListBox13.SelectedIndex
                        If IsNumeric(TextBox6.Text) = False Then
                            MsgBox("第3断面の補強リングの間隔は数値を入力してください", Title:="補強リングの間隔数値入力ミス")
                            Exit Sub
                        End If
                        H(2, 4) = TextBox6.Text
                        If H(2, 4) <= 0 Then
                            Msg = MsgBox("第3断面の補強リングの間隔は0以上です", Title:="補強リングの間隔入力ミス")
                            Exit Sub
                        End If
                        If D(0) = 2 Then
                            If IsNumeric(TextBox29.Text) = False Then
                                MsgBox("第3断面の短辺継手位置は数値を入力してください", Title:="短辺継手位置数値入力ミス")
                                Exit Sub
                            End If
                            H(2, 5) = TextBox29.Text
                            If H(2, 5) <= 0 Then
                                Msg = MsgBox("第3断面の短辺継手位置は0以上です", Title:="短辺継手位置入力ミス")
                                Exit Sub
                            End If
                            If H(2, 5) >= D(3) Then
                                Msg = MsgBox("短辺継手位置が短辺長を超えています", Title:="短辺継手位置入力ミス")
                                Exit Sub
                            End If
                            If IsNumeric(TextBox30.Text) = False Then
                                MsgBox("第3断面の長辺継手位置は数値を入力してください", Title:="長辺継手位置数値入力ミス")
                                Exit Sub
                            End If
                            H(2, 6) = TextBox30.Text
                            If H(2, 6) <= 0 Then
                                Msg = MsgBox("第3断面の長辺継手位置は0以上です", Title:="長辺継手位置入力ミス")
                                Exit Sub
                            End If
                            If H(2, 6) >= D(11) Then
                                Msg = MsgBox("長辺継手位置が短辺長を超えています", Title:="長辺継手位置入力ミス")
                                Exit Sub
                            End If
                            H(2, 7) = If(IsNumeric(TextBox31.Text), TextBox31.Text, "0")
                            If H(2, 7) <= 0 Then
                                Msg = MsgBox("第3断面の継手板厚は0以上です", Title:="継手板厚入力ミス")
                                Exit Sub
                            End If
                            If H(2, 7) >= 100 Then
                                Msg = MsgBox("第3断面の継手板厚が100mmを超えています", Title:="継手板厚入力ミス")
                                Exit Sub
                            End If
                            H(2, 8) = If(IsNumeric(TextBox32.Text), TextBox32.Text, "0")
                            If H(2, 8) <= 0 Then
                                Msg = MsgBox("第3断面の継手ボルト本数は0以上です", Title:="継手ボルト本数入力ミス")
                                Exit Sub
                            End If
                            If H(2, 8) >= 100 Then
                                Msg = MsgBox("第3断面の継手ボルト本数が100本を超えています", Title:="継手ボルト本数入力ミス")
                                Exit Sub
                            End If
                        End If
                    End If
                Case 4
                    ' Section 4 reads CheckedListBox4 and CheckedListBox14, TextBox7 for depth,
                    ' TextBox8 for spacing, RadioButton7 and RadioButton8, and TextBox33 to
                    ' TextBox36 for the joint values.
                    H(3, 1) = CheckedListBox4.SelectedIndex
                    If IsNumeric(TextBox7.Text) = False Then
                        MsgBox("第4断面の深さは数値を入力してください", Title:="深さの数値入力ミス")
                        Exit Sub
                    End If
                    H(3, 0) = TextBox7.Text
                    If H(3, 0) <= 0 Then
                        Msg = MsgBox("第4断面の深さは0以上です", Title:="深さの入力ミス")
                        Exit Sub
                    End If
                    If H(3, 0) < H(2, 0) Then
                        Msg = MsgBox("第3断面より深い位置を入力してください", Title:="深さの入力ミス")
                        Exit Sub
                    End If
                    If RadioButton7.Checked = True Then
                        H(3, 2) = 1
                    ElseIf RadioButton8.Checked = True Then
                        H(3, 2) = 0
                    End If
                    If H(3, 2) = 1 Then
                        If D(0) = 4 Then
                            MsgBox("支保工タイプの場合には補強リング無しを選定してください", Title:="補強リング選定の入力ミス")
                            Exit Sub
                        End If
                        H(3, 3) = CheckedListBox14.SelectedIndex
                        If IsNumeric(TextBox8.Text) = False Then
                            MsgBox("第4断面の補強リングの間隔は数値を入力してください", Title:="補強リングの間隔数値入力ミス")
                            Exit Sub
                        End If
                        H(3, 4) = TextBox8.Text
                        If H(3, 4) <= 0 Then
                            Msg = MsgBox("第4断面の補強リングの間隔は0以上です", Title:="補強リングの間隔入力ミス")
                            Exit Sub
                        End If
                        If D(0) = 2 Then
                            If IsNumeric(TextBox33.Text) = False Then
                                MsgBox("第4断面の短辺継手位置は数値を入力してください", Title:="短辺継手位置数値入力ミス")
                                Exit Sub
                            End If
                            H(3, 5) = TextBox33.Text
                            If H(3, 5) <= 0 Then
                                Msg = MsgBox("第4断面の短辺継手位置は0以上です", Title:="短辺継手位置入力ミス")
                                Exit Sub
                            End If
                            If H(3, 5) >= D(3) Then
                                Msg = MsgBox("短辺継手位置が短辺長を超えています", Title:="短辺継手位置入力ミス")
                                Exit Sub
                            End If
                            If IsNumeric(TextBox34.Text) = False Then
                                MsgBox("第4断面の長辺継手位置は数値を入力してください", Title:="長辺継手位置数値入力ミス")
                                Exit Sub
                            End If
                            H(3, 6) = TextBox34.Text
                            If H(3, 6) <= 0 Then
                                Msg = MsgBox("第4断面の長辺継手位置は0以上です", Title:="長辺継手位置入力ミス")
                                Exit Sub
                            End If
                            If H(3, 6) >= D(11) Then
                                Msg = MsgBox("長辺継手位置が短辺長を超えています", Title:="長辺継手位置入力ミス")
                                Exit Sub
                            End If
                            H(3, 7) = If(IsNumeric(TextBox35.Text), TextBox35.Text, "0")
                            If H(3, 7) <= 0 Then
                                Msg = MsgBox("第4断面の継手板厚は0以上です", Title:="継手板厚入力ミス")
                                Exit Sub
                            End If
                            If H(3, 7) >= 100 Then
                                Msg = MsgBox("第4断面の継手板厚が100mmを超えています", Title:="継手板厚入力ミス")
                                Exit Sub
                            End If
                            H(3, 8) = If(IsNumeric(TextBox36.Text), TextBox36.Text, "0")
                            If H(3, 8) <= 0 Then
                                Msg = MsgBox("第4断面の継手ボルト本数は0以上です", Title:="継手ボルト本数入力ミス")
                                Exit Sub
                            End If
                            If H(3, 8) >= 100 Then
                                Msg = MsgBox("第4断面の継手ボルト本数が100本を超えています", Title:="継手ボルト本数入力ミス")
                                Exit Sub
                            End If
                        End If
                    End If
                Case 5
                    ' Section 5 reads CheckedListBox5 and CheckedListBox15, TextBox9 for depth,
                    ' TextBox10 for spacing, RadioButton9 and RadioButton10, and TextBox37 to
                    ' TextBox40 for the joint values.
                    H(4, 1) = CheckedListBox5.SelectedIndex
                    If IsNumeric(TextBox9.Text) = False Then
                        MsgBox("第5断面の深さは数値を入力してください", Title:="深さの数値入力ミス")
                        Exit Sub
                    End If
                    H(4, 0) = TextBox9.Text
                    If H(4, 0) <= 0 Then
                        Msg = MsgBox("第5断面の深さは0以上です", Title:="深さの入力ミス")
                        Exit Sub
                    End If
                    ' H(3,0) was written in the Case 4 pass. If sections 1 to 4 were entered at
                    ' depths 2, 4, 4 and 6, section 5 needs a depth of at least 6.
                    If H(4, 0) < H(3, 0) Then
                        Msg = MsgBox("第4断面より深い位置を入力してください", Title:="深さの入力ミス")
                        Exit Sub
                    End If
                    If RadioButton9.Checked = True Then
                        H(4, 2) = 1
                    ElseIf RadioButton10.Checked = True Then
                        H(4, 2) = 0
                    End If

                    If H(4, 2) = 1 Then
                        If D(0) = 4 Then
                            MsgBox("支保工タイプの場合には補強リング無しを選定してください", Title:="補強リング選定の入力ミス")
                            Exit Sub
                        End If
                        H(4, 3) = CheckedListBox15.SelectedIndex
                        If IsNumeric(TextBox10.Text) = False Then
                            MsgBox("第5断面の補強リングの間隔は数値を入力してください", Title:="補強リングの間隔数値入力ミス")
                            Exit Sub
                        End If
                        H(4, 4) = TextBox10.Text
                        If H(4, 4) <= 0 Then
                            Msg = MsgBox("第5断面の補強リングの間隔は0以上です", Title:="補強リングの間隔入力ミス")
                            Exit Sub
                        End If
                        If D(0) = 2 Then
                            If IsNumeric(TextBox37.Text) = False Then
                                MsgBox("第5断面の短辺継手位置は数値を入力してください", Title:="短辺継手位置数値入力ミス")
                                Exit Sub
                            End If
                            H(4, 5) = TextBox37.Text
                            If H(4, 5) <= 0 Then
                                Msg = MsgBox("第5断面の短辺継手位置は0以上です", Title:="短辺継手位置入力ミス")
                                Exit Sub
                            End If
                            If H(4, 5) >= D(3) Then
                                Msg = MsgBox("短辺継手位置が短辺長を超えています", Title:="短辺継手位置入力ミス")
                                Exit Sub
                            End If
                            If IsNumeric(TextBox38.Text) = False Then
                                MsgBox("第5断面の長辺継手位置は数値を入力してください", Title:="長辺継手位置数値入力ミス")
                                Exit Sub
                            End If
                            H(4, 6) = TextBox38.Text
                            If H(4, 6) <= 0 Then
                                Msg = MsgBox("第5断面の長辺継手位置は0以上です", Title:="長辺継手位置入力ミス")
                                Exit Sub
                            End If
                            If H(4, 6) >= D(11) Then
                                Msg = MsgBox("長辺継手位置が短辺長を超えています", Title:="長辺継手位置入力ミス")
                                Exit Sub
                            End If
                            H(4, 7) = If(IsNumeric(TextBox39.Text), TextBox39.Text, "0")
                            If H(4, 7) <= 0 Then
                                Msg = MsgBox("第5断面の継手板厚は0以上です", Title:="継手板厚入力ミス")
                                Exit Sub
                            End If
                            If H(4, 7) >= 100 Then
                                Msg = MsgBox("第5断面の継手板厚が100mmを超えています", Title:="継手板厚入力ミス")
                                Exit Sub
                            End If
                            H(4, 8) = If(IsNumeric(TextBox40.Text), TextBox40.Text, "0")
                            If H(4, 8) <= 0 Then
                                Msg = MsgBox("第5断面の継手ボルト本数は0以上です", Title:="継手ボルト本数入力ミス")
                                Exit Sub
                            End If
                            If H(4, 8) >= 100 Then
                                Msg = MsgBox("第5断面の継手ボルト本数が100本を超えています", Title:="継手ボルト本数入力ミス")
                                Exit Sub
                            End If
                        End If
                    End If
                Case 6
                    ' Section 6 reads CheckedListBox6 and CheckedListBox16, TextBox11 for depth,
                    ' TextBox12 for spacing, RadioButton11 and RadioButton12, and TextBox41 to
                    ' TextBox44 for the joint values.
                    H(5, 1) = CheckedListBox6.SelectedIndex
                    If IsNumeric(TextBox11.Text) = False Then
                        MsgBox("第6断面の深さは数値を入力してください", Title:="深さの数値入力ミス")
                        Exit Sub
                    End If
                    H(5, 0) = TextBox11.Text
                    If H(5, 0) <= 0 Then
                        Msg = MsgBox("第6断面の深さは0以上です", Title:="深さの入力ミス")
                        Exit Sub
                    End If
                    If H(5, 0) < H(4, 0) Then
                        Msg = MsgBox("第5断面より深い位置を入力してください", Title:="深さの入力ミス")
                        Exit Sub
                    End If
                    If RadioButton11.Checked = True Then
                        H(5, 2) = 1
                    ElseIf RadioButton12.Checked = True Then
                        H(5, 2) = 0
                    End If

                    If H(5, 2) = 1 Then
                        If D(0) = 4 Then
                            MsgBox("支保工タイプの場合には補強リング無しを選定してください", Title:="補強リング選定の入力ミス")
                            Exit Sub
                        End If
                        H(5, 3) = CheckedListBox16.SelectedIndex
                        If IsNumeric(TextBox12.Text) = False Then
                            MsgBox("第6断面の補強リングの間隔は数値を入力してください", Title:="補強リングの間隔数値入力ミス")
                            Exit Sub
                        End If
                        H(5, 4) = TextBox12.Text
                        If H(5, 4) <= 0 Then
                            Msg = MsgBox("第6断面の補強リングの間隔は0以上です", Title:="補強リングの間隔入力ミス")
                            Exit Sub
                        End If
                        If D(0) = 2 Then
                            If IsNumeric(TextBox41.Text) = False Then
                                MsgBox("第6断面の短辺継手位置は数値を入力してください", Title:="短辺継手位置数値入力ミス")
                                Exit Sub
                            End If
                            H(5, 5) = TextBox41.Text
                            If H(5, 5) <= 0 Then
                                Msg = MsgBox("第6断面の短辺継手位置は0以上です", Title:="短辺継手位置入力ミス")
                                Exit Sub
                            End If
                            If H(5, 5) >= D(3) Then
                                Msg = MsgBox("短辺継手位置が短辺長を超えています", Title:="短辺継手位置入力ミス")
                                Exit Sub
                            End If
                            If IsNumeric(TextBox42.Text) = False Then
                                MsgBox("第6断面の長辺継手位置は数値を入力してください", Title:="長辺継手位置数値入力ミス")
                                Exit Sub
                            End If
                            H(5, 6) = TextBox42.Text
                            If H(5, 6) <= 0 Then
                                Msg = MsgBox("第6断面の長辺継手位置は0以上です", Title:="長辺継手位置入力ミス")
                                Exit Sub
                            End If
                            If H(5, 6) >= D(11) Then
                                Msg = MsgBox("長辺継手位置が短辺長を超えています", Title:="長辺継手位置入力ミス")
                                Exit Sub
                            End If
                            H(5, 7) = If(IsNumeric(TextBox43.Text), TextBox43.Text, "0")
                            If H(5, 7) <= 0 Then
                                Msg = MsgBox("第6断面の継手板厚は0以上です", Title:="継手板厚入力ミス")
                                Exit Sub
                            End If
                            If H(5, 7) >= 100 Then
                                Msg = MsgBox("第6断面の継手板厚が100mmを超えています", Title:="継手板厚入力ミス")
                                Exit Sub
                            End If
                            H(5, 8) = If(IsNumeric(TextBox44.Text), TextBox44.Text, "0")
                            If H(5, 8) <= 0 Then
                                Msg = MsgBox("第6断面の継手ボルト本数は0以上です", Title:="継手ボルト本数入力ミス")
                                Exit Sub
                            End If
                            If H(5, 8) >= 100 Then
                                Msg = MsgBox("第6断面の継手ボルト本数が100本を超えています", Title:="継手ボルト本数入力ミス")
                                Exit Sub
                            End If
                        End If
                    End If
                Case 7
                    ' Section 7 reads CheckedListBox7 and CheckedListBox17, TextBox13 for depth,
                    ' TextBox14 for spacing, RadioButton13 and RadioButton14, and TextBox45 to
                    ' TextBox48 for the joint values.
                    H(6, 1) = CheckedListBox7.SelectedIndex
                    If IsNumeric(TextBox13.Text) = False Then
                        MsgBox("第7断面の深さは数値を入力してください", Title:="深さの数値入力ミス")
                        Exit Sub
                    End If
                    H(6, 0) = TextBox13.Text
                    If H(6, 0) <= 0 Then
                        Msg = MsgBox("第7断面の深さは0以上です", Title:="深さの入力ミス")
                        Exit Sub
                    End If
                    If H(6, 0) < H(5, 0) Then
                        Msg = MsgBox("第6断面より深い位置を入力してください", Title:="深さの入力ミス")
                        Exit Sub
                    End If
                    If RadioButton13.Checked = True Then
                        H(6, 2) = 1
                    ElseIf RadioButton14.Checked = True Then
                        H(6, 2) = 0
                    End If

                    If H(6, 2) = 1 Then
                        If D(0) = 4 Then
                            MsgBox("支保工タイプの場合には補強リング無しを選定してください", Title:="補強リング選定の入力ミス")
                            Exit Sub
                        End If
                        H(6, 3) = CheckedListBox17.SelectedIndex
                        If IsNumeric(TextBox14.Text) = False Then
                            MsgBox("第7断面の補強リングの間隔は数値を入力してください", Title:="補強リングの間隔数値入力ミス")
                            Exit Sub
                        End If
                        H(6, 4) = TextBox14.Text
                        If H(6, 4) <= 0 Then
                            Msg = MsgBox("第7断面の補強リングの間隔は0以上です", Title:="補強リングの間隔入力ミス")
                            Exit Sub
                        End If
                        If D(0) = 2 Then
                            If IsNumeric(TextBox45.Text) = False Then
                                MsgBox("第7断面の短辺継手位置は数値を入力してください", Title:="短辺継手位置数値入力ミス")
                                Exit Sub
                            End If
                            H(6, 5) = TextBox45.Text
                            If H(6, 5) <= 0 Then
                                Msg = MsgBox("第7断面の短辺継手位置は0以上です", Title:="短辺継手位置入力ミス")
                                Exit Sub
                            End If
                            If H(6, 5) >= D(3) Then
                                Msg = MsgBox("短辺継手位置が短辺長を超えています", Title:="短辺継手位置入力ミス")
                                Exit Sub
                            End If
                            If IsNumeric(TextBox46.Text) = False Then
                                MsgBox("第7断面の長辺継手位置は数値を入力してください", Title:="長辺継手位置数値入力ミス")
                                Exit Sub
                            End If
                            H(6, 6) = TextBox46.Text
                            If H(6, 6) <= 0 Then
                                Msg = MsgBox("第7断面の長辺継手位置は0以上です", Title:="長辺継手位置入力ミス")
                                Exit Sub
                            End If
                            If H(6, 6) >= D(11) Then
                                Msg = MsgBox("長辺継手位置が短辺長を超えています", Title:="長辺継手位置入力ミス")
                                Exit Sub
                            End If
                            H(6, 7) = If(IsNumeric(TextBox47.Text), TextBox47.Text, "0")
                            If H(6, 7) <= 0 Then
                                Msg = MsgBox("第7断面の継手板厚は0以上です", Title:="継手板厚入力ミス")
                                Exit Sub
                            End If
                            If H(6, 7) >= 100 Then
                                Msg = MsgBox("第7断面の継手板厚が100mmを超えています", Title:="継手板厚入力ミス")
                                Exit Sub
                            End If
                            H(6, 8) = If(IsNumeric(TextBox48.Text), TextBox48.Text, "0")
                            If H(6, 8) <= 0 Then
                                Msg = MsgBox("第7断面の継手ボルト本数は0以上です", Title:="継手ボルト本数入力ミス")
                                Exit Sub
                            End If
                            If H(6, 8) >= 100 Then
                                Msg = MsgBox("第7断面の継手ボルト本数が100本を超えています", Title:="継手ボルト本数入力ミス")
                                Exit Sub
                            End If
                        End If
                    End If
                Case 8
                    ' Section 8 reads CheckedListBox8 and CheckedListBox18, TextBox15 for depth,
                    ' TextBox16 for spacing, RadioButton15 and RadioButton16, and TextBox49 to
                    ' TextBox52 for the joint values.
                    H(7, 1) = CheckedListBox8.SelectedIndex
                    If IsNumeric(TextBox15.Text) = False Then
                        MsgBox("第8断面の深さは数値を入力してください", Title:="深さの数値入力ミス")
                        Exit Sub
                    End If
                    H(7, 0) = TextBox15.Text
                    If H(7, 0) <= 0 Then
                        Msg = MsgBox("第8断面の深さは0以上です", Title:="深さの入力ミス")
                        Exit Sub
                    End If
                    If H(7, 0) < H(6, 0) Then
                        Msg = MsgBox("第7断面より深い位置を入力してください", Title:="深さの入力ミス")
                        Exit Sub
                    End If
                    If RadioButton15.Checked = True Then
                        H(7, 2) = 1
                    ElseIf RadioButton16.Checked = True Then
                        H(7, 2) = 0
                    End If

                    If H(7, 2) = 1 Then
                        If D(0) = 4 Then
                            MsgBox("支保工タイプの場合には補強リング無しを選定してください", Title:="補強リング選定の入力ミス")
                            Exit Sub
                        End If
                        H(7, 3) = CheckedListBox18.SelectedIndex
                        If IsNumeric(TextBox16.Text) = False Then
                            MsgBox("第8断面の補強リングの間隔は数値を入力してください", Title:="補強リングの間隔数値入力ミス")
                            Exit Sub
                        End If
                        H(7, 4) = TextBox16.Text
                        If H(7, 4) <= 0 Then
                            Msg = MsgBox("第8断面の補強リングの間隔は0以上です", Title:="補強リングの間隔入力ミス")
                            Exit Sub
                        End If
                        If D(0) = 2 Then
                            If IsNumeric(TextBox49.Text) = False Then
                                MsgBox("第8断面の短辺継手位置は数値を入力してください", Title:="短辺継手位置数値入力ミス")
                                Exit Sub
                            End If
                            H(7, 5) = TextBox49.Text
                            If H(7, 5) <= 0 Then
                                Msg = MsgBox("第8断面の短辺継手位置は0以上です", Title:="短辺継手位置入力ミス")
                                Exit Sub
                            End If
                            If H(7, 5) >= D(3) Then
                                Msg = MsgBox("短辺継手位置が短辺長を超えています", Title:="短辺継手位置入力ミス")
                                Exit Sub
                            End If
                            If IsNumeric(TextBox50.Text) = False Then
                                MsgBox("第8断面の長辺継手位置は数値を入力してください", Title:="長辺継手位置数値入力ミス")
                                Exit Sub
                            End If
                            H(7, 6) = TextBox50.Text
                            If H(7, 6) <= 0 Then
                                Msg = MsgBox("第8断面の長辺継手位置は0以上です", Title:="長辺継手位置入力ミス")
                                Exit Sub
                            End If
                            If H(7, 6) >= D(11) Then
                                Msg = MsgBox("長辺継手位置が短辺長を超えています", Title:="長辺継手位置入力ミス")
                                Exit Sub
                            End If
                            H(7, 7) = If(IsNumeric(TextBox51.Text), TextBox51.Text, "0")
                            If H(7, 7) <= 0 Then
                                Msg = MsgBox("第8断面の継手板厚は0以上です", Title:="継手板厚入力ミス")
                                Exit Sub
                            End If
                            If H(7, 7) >= 100 Then
                                Msg = MsgBox("第8断面の継手板厚が100mmを超えています", Title:="継手板厚入力ミス")
                                Exit Sub
                            End If
                            H(7, 8) = If(IsNumeric(TextBox52.Text), TextBox52.Text, "0")
                            If H(7, 8) <= 0 Then
                                Msg = MsgBox("第8断面の継手ボルト本数は0以上です", Title:="継手ボルト本数入力ミス")
                                Exit Sub
                            End If
                            If H(7, 8) >= 100 Then
                                Msg = MsgBox("第8断面の継手ボルト本数が100本を超えています", Title:="継手ボルト本数入力ミス")
                                Exit Sub
                            End If
                        End If
                    End If
                Case 9
                    ' Section 9 reads CheckedListBox9 and CheckedListBox19, TextBox17 for depth,
                    ' TextBox18 for spacing, RadioButton17 and RadioButton18, and TextBox53 to
                    ' TextBox56 for the joint values.
                    H(8, 1) = CheckedListBox9.SelectedIndex
                    If IsNumeric(TextBox17.Text) = False Then
                        MsgBox("第9断面の深さは数値を入力してください", Title:="深さの数値入力ミス")
                        Exit Sub
                    End If
                    H(8, 0) = TextBox17.Text
                    If H(8, 0) <= 0 Then
                        Msg = MsgBox("第9断面の深さは0以上です", Title:="深さの入力ミス")
                        Exit Sub
                    End If
                    If H(8, 0) < H(7, 0) Then
                        Msg = MsgBox("第8断面より深い位置を入力してください", Title:="深さの入力ミス")
                        Exit Sub
                    End If
                    If RadioButton17.Checked = True Then
                        H(8, 2) = 1
                    ElseIf RadioButton18.Checked = True Then
                        H(8, 2) = 0
                    End If

                    If H(8, 2) = 1 Then
                        If D(0) = 4 Then
                            MsgBox("支保工タイプの場合には補強リング無しを選定してください", Title:="補強リング選定の入力ミス")
                            Exit Sub
                        End If
                        H(8, 3) = CheckedListBox19.SelectedIndex
                        If IsNumeric(TextBox18.Text) = False Then
                            MsgBox("第9断面の補強リングの間隔は数値を入力してください", Title:="補強リングの間隔数値入力ミス")
                            Exit Sub
                        End If
                        H(8, 4) = TextBox18.Text
                        If H(8, 4) <= 0 Then
                            Msg = MsgBox("第9断面の補強リングの間隔は0以上です", Title:="補強リングの間隔入力ミス")
                            Exit Sub
                        End If
                        If D(0) = 2 Then
                            If IsNumeric(TextBox53.Text) = False Then
                                MsgBox("第9断面の短辺継手位置は数値を入力してください", Title:="短辺継手位置数値入力ミス")
                                Exit Sub
                            End If
                            H(8, 5) = TextBox53.Text
                            If H(8, 5) <= 0 Then
                                Msg = MsgBox("第9断面の短辺継手位置は0以上です", Title:="短辺継手位置入力ミス")
                                Exit Sub
                            End If
                            If H(8, 5) >= D(3) Then
                                Msg = MsgBox("短辺継手位置が短辺長を超えています", Title:="短辺継手位置入力ミス")
                                Exit Sub
                            End If
                            If IsNumeric(TextBox54.Text) = False Then
                                MsgBox("第9断面の長辺継手位置は数値を入力してください", Title:="長辺継手位置数値入力ミス")
                                Exit Sub
                            End If
                            H(8, 6) = TextBox54.Text
                            If H(8, 6) <= 0 Then
                                Msg = MsgBox("第9断面の長辺継手位置は0以上です", Title:="長辺継手位置入力ミス")
                                Exit Sub
                            End If
                            If H(8, 6) >= D(11) Then
                                Msg = MsgBox("長辺継手位置が短辺長を超えています", Title:="長辺継手位置入力ミス")
                                Exit Sub
                            End If
                            H(8, 7) = If(IsNumeric(TextBox55.Text), TextBox55.Text, "0")
                            If H(8, 7) <= 0 Then
                                Msg = MsgBox("第9断面の継手板厚は0以上です", Title:="継手板厚入力ミス")
                                Exit Sub
                            End If
                            If H(8, 7) >= 100 Then
                                Msg = MsgBox("第9断面の継手板厚が100mmを超えています", Title:="継手板厚入力ミス")
                                Exit Sub
                            End If
                            H(8, 8) = If(IsNumeric(TextBox56.Text), TextBox56.Text, "0")
                            If H(8, 8) <= 0 Then
                                Msg = MsgBox("第9断面の継手ボルト本数は0以上です", Title:="継手ボルト本数入力ミス")
                                Exit Sub
                            End If
                            If H(8, 8) >= 100 Then
                                Msg = MsgBox("第9断面の継手ボルト本数が100本を超えています", Title:="継手ボルト本数入力ミス")
                                Exit Sub
                            End If
                        End If
                    End If
                Case 10
                    ' Section 10 reads CheckedListBox10 and CheckedListBox20, TextBox19 for depth,
                    ' TextBox20 for spacing, RadioButton19 and RadioButton20, and TextBox57 to
                    ' TextBox60 for the joint values. With a count of 10, this is the final pass
                    ' before the selection checks.
                    H(9, 1) = CheckedListBox10.SelectedIndex
                    If IsNumeric(TextBox19.Text) = False Then
                        MsgBox("第10断面の深さは数値を入力してください", Title:="深さの数値入力ミス")
                        Exit Sub
                    End If
                    H(9, 0) = TextBox19.Text
                    If H(9, 0) <= 0 Then
                        Msg = MsgBox("第10断面の深さは0以上です", Title:="深さの入力ミス")
                        Exit Sub
                    End If
                    If H(9, 0) < H(8, 0) Then
                        Msg = MsgBox("第9断面より深い位置を入力してください", Title:="深さの入力ミス")
                        Exit Sub
                    End If
                    If RadioButton19.Checked = True Then
                        H(9, 2) = 1
                    ElseIf RadioButton20.Checked = True Then
                        H(9, 2) = 0
                    End If

                    If H(9, 2) = 1 Then
                        If D(0) = 4 Then
                            MsgBox("支保工タイプの場合には補強リング無しを選定してください", Title:="補強リング選定の入力ミス")
                            Exit Sub
                        End If
                        H(9, 3) = CheckedListBox20.SelectedIndex
                        If IsNumeric(TextBox20.Text) = False Then
                            MsgBox("第10断面の補強リングの間隔は数値を入力してください", Title:="補強リングの間隔数値入力ミス")
                            Exit Sub
                        End If
                        H(9, 4) = TextBox20.Text
                        If H(9, 4) <= 0 Then
                            Msg = MsgBox("第10断面の補強リングの間隔は0以上です", Title:="補強リングの間隔入力ミス")
                            Exit Sub
                        End If
                        If D(0) = 2 Then
                            If IsNumeric(TextBox57.Text) = False Then
                                MsgBox("第10断面の短辺継手位置は数値を入力してください", Title:="短辺継手位置数値入力ミス")
                                Exit Sub
                            End If
                            H(9, 5) = TextBox57.Text
                            If H(9, 5) <= 0 Then
                                Msg = MsgBox("第10断面の短辺継手位置は0以上です", Title:="短辺継手位置入力ミス")
                                Exit Sub
                            End If
                            If H(9, 5) >= D(3) Then
                                Msg = MsgBox("短辺継手位置が短辺長を超えています", Title:="短辺継手位置入力ミス")
                                Exit Sub
                            End If
                            If IsNumeric(TextBox58.Text) = False Then
                                MsgBox("第10断面の長辺継手位置は数値を入力してください", Title:="長辺継手位置数値入力ミス")
                                Exit Sub
                            End If
                            H(9, 6) = TextBox58.Text
                            If H(9, 6) <= 0 Then
                                Msg = MsgBox("第10断面の長辺継手位置は0以上です", Title:="長辺継手位置入力ミス")
                                Exit Sub
                            End If
                            If H(9, 6) >= D(11) Then
                                Msg = MsgBox("長辺継手位置が短辺長を超えています", Title:="長辺継手位置入力ミス")
                                Exit Sub
                            End If
                            H(9, 7) = If(IsNumeric(TextBox59.Text), TextBox59.Text, "0")
                            If H(9, 7) <= 0 Then
                                Msg = MsgBox("第10断面の継手板厚は0以上です", Title:="継手板厚入力ミス")
                                Exit Sub
                            End If
                            If H(9, 7) >= 100 Then
                                Msg = MsgBox("第10断面の継手板厚が100mmを超えています", Title:="継手板厚入力ミス")
                                Exit Sub
                            End If
                            H(9, 8) = If(IsNumeric(TextBox60.Text), TextBox60.Text, "0")
                            If H(9, 8) <= 0 Then
                                Msg = MsgBox("第10断面の継手ボルト本数は0以上です", Title:="継手ボルト本数入力ミス")
                                Exit Sub
                            End If
                            If H(9, 8) >= 100 Then
                                Msg = MsgBox("第10断面の継手ボルト本数が100本を超えています", Title:="継手ボルト本数入力ミス")
                                Exit Sub
                            End If
                        End If
                    End If
            End Select
        Next I
        ' The list selections are checked in a second pass, after every typed field of every
        ' section has passed. A ListBox with nothing selected reports SelectedIndex −1. Since the
        ' stored index is used below as a row of L or SX, both tests catch that value.
        For I = 0 To I3
            If H(I, 1) < 0 Then
                ' The message counts sections from 1, so row I = 2 is reported as the third
                ' section.
                MsgBox("第" & (I + 1) & "断面の部材を選定してください", Title:="部材選定の入力ミス")
                Exit Sub
            End If
            ' The ring selection matters only when the ring flag is 1. An unringed section with no
            ' ring selected passes, because its H(I,3) was never assigned and keeps the cleared 0.
            If H(I, 2) = 1 And H(I, 3) < 0 Then
                MsgBox("第" & (I + 1) & "断面の補強リングを選定してください", Title:="補強リング選定の入力ミス")
                Exit Sub
            End If
        Next I
        Dim lRet As IntPtr
        Dim lBtnDefault As Integer
        ' A CBT hook limited to the current thread is installed just before the message box, so
        ' CBTProc receives the notifications for the box's window. The value read with index −6 is
        ' passed as the module handle. The question is asked only when the hook handle is
        ' non-zero.
        lRet = GetWindowLong(Me.Handle, -6)
        ' lBtnDefault holds the current thread's ID. It becomes the thread argument of
        ' SetWindowsHookEx, so the hook watches only this UI thread.
        lBtnDefault = GetCurrentThreadId()
        ' The delegate wraps CBTProc so native code can call it. It is held in a local and kept
        ' reachable by GC.KeepAlive below until the message box has returned.
        Dim cbtHookProc As New tagCBTProc(AddressOf CBTProc)
        ' The returned handle goes into intHookProcHandle, which is not declared in this method,
        ' so the value outlives this call.
        intHookProcHandle = SetWindowsHookEx(WH_CBT, cbtHookProc, lRet, lBtnDefault)
        ' A non-zero handle converts to True in this test; a zero handle skips the question.
        If intHookProcHandle Then
            ' Yes returns 6 and lets the calculation go on; only 7 leads to the reset branch
            ' below.
            Msg = MsgBox("入力終了ＯＫ", MsgBoxStyle.YesNo)
        End If
        ' After SetWindowsHookEx, nothing else in managed code refers to the delegate. Without
        ' this call it could be collected while the hook still points to it.
        GC.KeepAlive(cbtHookProc)


        ' MsgBox returns 7 for No. On No the text boxes are reset and nothing is computed or
        ' saved, but D(10) and H keep the values entered here.
        If Msg = 7 Then
            FileClose(filenum)
            TextBoxCls()
            Exit Sub
        End If
        If D(2) = 1 Then  '部材スティフナー計算をする
            For I = 0 To I3  ' 基準部材の場合
                ' When D(2) = 1, H(I,12) is the depth capped at 15: a depth of 22.5 gives 15, and
                ' a depth of 8 stays 8. Otherwise H(I,12) is simply the depth.
                If H(I, 0) > 15 Then
                    H(I, 12) = 15
                Else
                    H(I, 12) = H(I, 0)
                End If
            Next I
        Else
            For I = 0 To I3
                H(I, 12) = H(I, 0)
            Next I
        End If
        ' I3 is again the last section row, D(10) − 1, and all the loops below cover rows 0 to I3
        ' only.
        I3 = D(10) - 1
        I5 = D(10)
        ' AIZ is zeroed in full so that rows past the section count, and the ring columns of
        ' unringed sections, are written to the file as 0.
        For I = 0 To 9
            For I1 = 0 To 19
                AIZ(I, I1) = 0
            Next I1
        Next I
        ' Columns 0 to 2 copy the base member's three values from row H(I,1) of L. The ratio step
        ' below divides these columns, so this loop must run first. H(I,1) has to be 0 to 10, the
        ' rows that were read into L.
        For I = 0 To I3
            J = H(I, 1)  '断面M値
            AIZ(I, 0) = L(J, 0)
            AIZ(I, 1) = L(J, 1)
            AIZ(I, 2) = L(J, 2)
        Next I
        '  無補強の時の付加鋼材の検討
        D(43) = 0

        For I = 0 To I3
            ' Only ringed sections fill AIZ columns 3 to 8 and 16 to 18 and get a new H(I,14). For
            ' the others these columns stay at their cleared 0.
            If H(I, 2) = 1 Then     '補強あり
                ' J1 is the ring list index, which is at least 0 after the selection check. It
                ' picks the SX row whose columns 0, 1, 3, 7 and 8 are used here.
                J1 = H(I, 3)   '上段の検討
                H(I, 9) = SX(J1, 8)
                ' The added plate width is SX(J1,7) less 2 × (2 × D(34) + 19), and two plates of
                ' thickness H(I,7) are counted. For SX(J1,7) = 300, D(34) = 10 and H(I,7) = 12 the
                ' width is 300 − 78 = 222, and the area is 2 × 222 × 12 = 5,328 mm2. H(I,7) is
                ' only entered when D(0) = 2. Otherwise it is still 0 from the clearing, so the
                ' added area and moment come out as 0.
                AIZ(I, 3) = 2 * (SX(J1, 7) - 2 * (2 * D(34) + 19)) * H(I, 7)  '上段の付加断面積 mm2
                ' Second moment of the two added plates by the parallel-axis rule. Each plate of
                ' width b and thickness t counts b·t³/12 plus b·t times the square of its offset
                ' SX(J1,8)/2 + t/2, and the sum is doubled for both plates. With b = 222, t = 12
                ' and SX(J1,8) = 200 this gives 2 × (31,968 + 2,664 × 106²) = 59,929,344 mm4.
                AIZ(I, 4) = 2 * ((SX(J1, 7) - 2 * (2 * D(34) + 19)) * H(I, 7) ^ 3 / 12 + (SX(J1, 7) - 2 * (2 * D(34) + 19)) * H(I, 7) * (SX(J1, 8) / 2 + H(I, 7) / 2) ^ 2) ' 上段の付加断面 
                ' The moment is divided by the distance to the outer face of the plates,
                ' SX(J1,8)/2 + t. With the numbers above this is 59,929,344 / 112 ≈ 535,083 mm3.
                AIZ(I, 5) = AIZ(I, 4) / (SX(J1, 8) / 2 + H(I, 7))  'z1
                ' The raw ring values SX(J1,0), SX(J1,1) and SX(J1,3) are kept undivided in AIZ
                ' columns 6 to 8. The share step further down divides columns 6 and 7 by the
                ' spacing itself, so they must not be divided here.
                AIZ(I, 6) = SX(J1, 0)
                AIZ(I, 7) = SX(J1, 1)

                AIZ(I, 8) = SX(J1, 3)
                ' The ring list index 0 to 15 selects a fixed value. The series runs from 0.1 to
                ' 0.4 for indexes 0 to 8, starts again at 0.2 for index 9 and reaches 0.502 at 15.
                ' An index outside 0 to 15 leaves H(I,14) at 0 from the clearing.
                If H(I, 3) = 0 Then
                    H(I, 14) = 0.1
                End If
                If H(I, 3) = 1 Then
                    H(I, 14) = 0.125
                End If
                If H(I, 3) = 2 Then
                    H(I, 14) = 0.15
                End If
                If H(I, 3) = 3 Then
                    H(I, 14) = 0.175
                End If
                If H(I, 3) = 4 Then
                    H(I, 14) = 0.2
                End If
                If H(I, 3) = 5 Then
                    H(I, 14) = 0.25
                End If
                If H(I, 3) = 6 Then
                    H(I, 14) = 0.3
                End If
                If H(I, 3) = 7 Then
                    H(I, 14) = 0.35
                End If
                If H(I, 3) = 8 Then
                    H(I, 14) = 0.4
                End If
                If H(I, 3) = 9 Then
                    H(I, 14) = 0.2
                End If

                If H(I, 3) = 10 Then
                    H(I, 14) = 0.25
                End If
                If H(I, 3) = 11 Then
                    H(I, 14) = 0.3
                End If
                If H(I, 3) = 12 Then
                    H(I, 14) = 0.35
                End If
                If H(I, 3) = 13 Then
                    H(I, 14) = 0.4
                End If
                If H(I, 3) = 14 Then
                    ' Index 14 gives 0.5 and index 15 gives 0.502, so the two highest indexes
                    ' differ by 0.002 and lead to H(I,9) values of 500 and 502.
                    H(I, 14) = 0.5
                End If
                If H(I, 3) = 15 Then
                    H(I, 14) = 0.502
                End If
                ' Scaled by 1000, so index 5 gives 0.25 and H(I,9) = 250.
                H(I, 9) = H(I, 14) * 1000
                ' Ring values per spacing: for SX(J1,0) = 6,000 and spacing 500, AIZ(I,16) = 12.
                ' These are the same ring parts that are added into AIZ(I,9) to AIZ(I,11) below.
                AIZ(I, 16) = AIZ(I, 6) / H(I, 4)
                ' With SX(J1,1) = 4,000 and a spacing of 500, AIZ(I,17) = 8. Column 18 divides
                ' SX(J1,3) by the spacing in the same way.
                AIZ(I, 17) = AIZ(I, 7) / H(I, 4)
                AIZ(I, 18) = AIZ(I, 8) / H(I, 4)
            End If
            ' D(43) ends as the largest ring list index over the entered sections. Unringed
            ' sections have H(I,3) = 0 from the clearing, so they never raise it.
            If D(43) < H(I, 3) Then
                ' For sections with ring indexes 3, 0 and 7, D(43) ends at 7. It is stored in D
                ' and written back to record 46.
                D(43) = H(I, 3)
            End If
        Next I
        For I = 0 To I3
            ' An unringed section copies the same three L values that AIZ(I,0) to AIZ(I,2) already
            ' hold, so its totals equal its base member.
            If H(I, 2) = 0 Then      ' 無補強の時
                J = H(I, 1)  '断面M値
                AIZ(I, 9) = L(J, 0)
                AIZ(I, 10) = L(J, 1)
                AIZ(I, 11) = L(J, 2)
            Else
                J = H(I, 1)  '断面M値
                J1 = H(I, 3)   '上段の検討
                ' The ring value is spread over the ring spacing and added to the base member
                ' taken from row H(I,1) of L. The third column takes SX column 3, not 2, and pairs
                ' it with L column 2, the same pairing as AIZ(I,8). The spacing is above zero for
                ' every ringed section, so the divisions here and below are never by zero.
                AIZ(I, 9) = L(J, 0) + SX(J1, 0) / H(I, 4)
                AIZ(I, 10) = L(J, 1) + SX(J1, 1) / H(I, 4)
                ' With L(J,2) = 40, SX(J1,3) = 1,500 and a spacing of 500, AIZ(I,11) = 40 + 3 =
                ' 43.
                AIZ(I, 11) = L(J, 2) + SX(J1, 3) / H(I, 4)
            End If
        Next I

        For I = 0 To I3
            If H(I, 2) = 0 Then      ' 無補強の時
                ' Without a ring the whole value belongs to the base member, so every share is 1.
                AIZ(I, 12) = 1 'A / Axy
                AIZ(I, 13) = 1
                AIZ(I, 14) = 1
                AIZ(I, 15) = 1
            Else
                ' For a ringed section AIZ(I,9) = AIZ(I,0) + AIZ(I,6)/H(I,4). So AIZ(I,12) and
                ' AIZ(I,13) are the shares of the base member and of the ring, and they always add
                ' up to 1. The same holds for AIZ(I,14) and AIZ(I,15). For L(J,0) = 90, SX(J1,0) =
                ' 6,000 and spacing 500, the ring adds 12 and the shares are 90/102 ≈ 0.882 and
                ' 12/102 ≈ 0.118.
                AIZ(I, 12) = AIZ(I, 0) / AIZ(I, 9) 'A / Axy
                AIZ(I, 13) = AIZ(I, 6) / H(I, 4) / AIZ(I, 9)
                ' The second pair treats the second column the same way. For L(J,1) = 50, SX(J1,1)
                ' = 4,000 and a spacing of 500, AIZ(I,10) = 58, so AIZ(I,14) = 50/58 ≈ 0.862 and
                ' AIZ(I,15) = 8/58 ≈ 0.138. No share is formed for the third column.
                AIZ(I, 14) = AIZ(I, 1) / AIZ(I, 10)
                AIZ(I, 15) = AIZ(I, 7) / H(I, 4) / AIZ(I, 10)
            End If
        Next I

        ' Only D (records 3 to 49), all ten rows of H (records 240 to 439) and AIZ (records 870 to
        ' 1069) are rewritten. TITLE, ComName, L, DT, HS and SX keep their stored records. Rows of
        ' H beyond the new section count are written as zeros.
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        ' All 47 D values go back to records 3 to 49. This carries the new D(10) and the
        ' recomputed D(43) to the file, while the other D values are written as they were read.
        For I = 0 To 46
            J = I + 3
            FilePut(filenum, D(I), J)
        Next I
        J = 240

        For I = 0 To 9
            For I1 = 0 To 19
                FilePut(filenum, H(I, I1), J + I1)
            Next I1
            J = J + 20
        Next I
        J = 870
        For I = 0 To 9
            For I1 = 0 To 19
                FilePut(filenum, AIZ(I, I1), J + I1)
            Next I1
            J = J + 20
        Next I
        ' The file is closed before Form1 is opened, so the records are complete and the file
        ' number is released by the time the next form runs.
        FileClose(filenum)
        ' NEW5 is set to 9999 only after the file has been written.
        NEW5 = 9999

        ' This form is hidden and Form1 is shown modally, so this handler does not return until
        ' Form1 is closed.
        Me.Visible = False
        Me.DialogResult = DialogResult.OK
        ' A new LINER1.Form1 is created on each run of this handler that gets this far.
        Dim form As New LINER1.Form1
        form.ShowDialog()

    End Sub
End Class
