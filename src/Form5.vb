' Loads the liner-plate structural design values from a random-access save file and shows up to
' ten rows of them in numbered controls. On load it may first send the user to Form2 when basic
' data is missing. Otherwise it clears every numbered text box and checked list box, reads fixed
' record ranges from savefile into shared arrays, and closes the file. Unless NEWF is 999999, it
' then fills each row's controls from H. In each row, a radio pair decides whether the row's
' second list and extra boxes are filled or disabled, and D(0) = 2 fills four more boxes per row.
' The CBT hook procedure removes its own hook the first time a window is activated.
Imports System.Windows.Forms
Partial Public Class Form5
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' RadioButton19 and RadioButton20 are the pair for the tenth row, chosen by H(9, 2); on load
    ''' the checked one is painted Aqua and the other LightGray.
    ''' </summary>
    Friend WithEvents RadioButton19 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton20 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' TextBox1 receives row 1's first value H(0, 0) in "##0.000" format, so 2.5 shows as "2.500".
    ''' </summary>
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' TextBox5 is row 3's first value H(2, 0): row n puts H(n-1, 0) in TextBox(2n-1) and H(n-1, 4)
    ''' in TextBox(2n).
    ''' </summary>
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' TextBox17 shows row 9's first value H(8, 0) by the same 2n-1 rule.
    ''' </summary>
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' TextBox501 lies outside the 1 to 60 range that TextBoxCls clears in its loop, so that method
    ''' clears it separately. On load it shows the row count D(10) with "##0".
    ''' </summary>
    Friend WithEvents TextBox501 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' TextBox21 to TextBox60 hold values 5 to 8 of each row, four boxes per row: row n uses
    ''' TextBox(17+4n) to TextBox(20+4n), so row 2 uses 25 to 28 and row 10 uses 57 to 60.
    ''' </summary>
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox32 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox35 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox36 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox39 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox42 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox43 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox44 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox45 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox46 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox47 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox48 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox49 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox52 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' TextBox53 and TextBox54 are the first two extra boxes of row 9 and use three decimals; the
    ''' following two use one decimal.
    ''' </summary>
    Friend WithEvents TextBox53 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox54 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Rereads savefile on every load. The controls are cleared before the read, so a skipped row
    ''' or a skipped fill leaves empty text and the first list item rather than stale values.
    ''' </summary>
    Private Sub Form5_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The title shows FilenameDir inside the parentheses.
        Me.Text = "ライナープレート構造設計値の設定(" & FilenameDir & ")"

        ' The missing-data redirect applies only when NEW5 is 999 and NEW2 is not 9999; every
        ' other combination falls through to normal loading.
        If NEW5 = 999 Then
            If NEW2 <> 9999 Then
                ' An OK-only box returns 1 (MsgBoxResult.OK) when dismissed, so the branch below
                ' runs.
                Msg = MsgBox("基本データが未入力です", , "データ入力不足")
                If Msg = 1 Then
                    ' This closes whatever file number the shared filenum held before it is
                    ' reassigned from FreeFile further down.
                    FileClose(filenum)
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                    ' DialogResult is set before Form2 is shown modally, and Exit Sub skips the
                    ' file read and the whole fill, so no arrays are loaded from savefile on this
                    ' path.
                    Dim dlg As New Form2
                    dlg.ShowDialog()
                    Exit Sub
                End If
            End If
        End If

        Call LINERPDATA()
        Call HRINGDATA()

        ' The clearing routines use Controls.Find by name, so they depend on every TextBox1 to
        ' TextBox60 and CheckedListBox1 to CheckedListBox20 existing.
        Call TextBoxCls()
        Call CheckedListBoxCls()

        ' FreeFile hands out an unused file number; it is kept in the shared filenum until
        ' FileClose after the last FileGet.
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)

        ' FileGet record numbers are 1-based: TITLE is record 1 and ComName is record 2.
        FileGet(filenum, TITLE, 1)      ' 指定データの読込み
        FileGet(filenum, ComName, 2)   ' 指定データの読込み

        ' D(I) sits at record I+3, so D(0) is record 3 and D(46) is record 49, right after
        ' ComName.
        For I = 0 To 46                   ' 基本条件
            J = I + 3
            FileGet(filenum, D(I), J) ' 指定データの読込み
        Next

        ' L(I, 0..2) fill three consecutive records from 50 + 3I; I = 10 reads records 80, 81 and
        ' 82.
        J = 50                ' カサ上げ
        For I = 0 To 10
            FileGet(filenum, L(I, 0), J)
            FileGet(filenum, L(I, 1), J + 1)
            FileGet(filenum, L(I, 2), J + 2)
            J = J + 3
        Next

        ' SX(I, I1) is at record 1590 + 12I + I1, so the 16 rows of 12 run from 1590 to 1781.
        J = 1590
        For I = 0 To 15
            For I1 = 0 To 11
                FileGet(filenum, SX(I, I1), J + I1) ' 指定データの読込み
            Next
            J = J + 12
        Next

        ' DT(I, I1) is at record 110 + 10I + I1, covering 110 to 209.
        J = 110                               ' 杭ライナー
        For I = 0 To 9
            For I1 = 0 To 9
                FileGet(filenum, DT(I, I1), J + I1)
            Next
            J = J + 10
        Next

        ' The HS count comes from D(9), so D must already be read. HS(I) is at record 220 + I, and
        ' a D(9) of 0 or less reads nothing.
        J = 220
        For I = 0 To D(9) - 1
            FileGet(filenum, HS(I), J)
            J = J + 1
        Next

        ' The H row count is D(10), and H(I, I1) is at record 240 + 20I + I1, so H(2, 4) is record
        ' 284. All 20 columns are read, though only columns 0 to 8 are shown.
        J = 240              ' 中掘・掘削
        For I = 0 To D(10) - 1
            For I1 = 0 To 19
                FileGet(filenum, H(I, I1), J + I1)
            Next
            J = J + 20
        Next
        ' The file is closed before the controls are filled, so no file stays open while the form
        ' is in use.
        FileClose(filenum)

        ' With NEWF at 999999 the arrays are still loaded, but the controls keep their cleared
        ' state.
        If NEWF <> 999999 Then

            ' Format with "##0" turns 7 into "7" and 0 into "0".
            TextBox501.Text = Format(D(10), "##0")
            I3 = D(10) - 1
            I5 = D(10)
            ' The loop runs over the D(10) stored rows, but the Select has only cases 1 to 10.
            ' Rows past the tenth are read into H and never shown, and a count of 0 shows nothing.
            For I = 1 To I5
                Select Case I
                    Case 1
                        ' Case n reads row H(n-1, ...). It writes column 0 to TextBox(2n-1) and
                        ' uses column 1 as the index into CheckedListBox n.
                        TextBox1.Text = Format(H(0, 0), "##0.000")
                        ' The stored value is reused as a list index, so it must be a valid
                        ' position in CheckedListBox1 or the SelectedIndex assignment throws
                        ' ArgumentOutOfRangeException.
                        I1 = H(0, 1)
                        CheckedListBox1.SelectedIndex = I1
                        ' Only H(0, 2) = 1 selects the first radio and fills the row's second list
                        ' and boxes; any other value, 0 included, takes the Else branch.
                        If H(0, 2) = 1 Then
                            RadioButton1.Checked = True
                            RadioButton1.BackColor = Color.Aqua
                            RadioButton2.BackColor = Color.LightGray
                            I1 = H(0, 3)
                            ' Column 3 indexes CheckedListBox11, the second list of row 1; row n
                            ' uses CheckedListBox(n+10).
                            CheckedListBox11.SelectedIndex = I1
                            TextBox2.Text = Format(H(0, 4), "##0.000")
                            ' When D(0) is not 2, the four boxes are disabled but keep the empty
                            ' text set by TextBoxCls.
                            If D(0) = 2 Then
                                TextBox21.Text = Format(H(0, 5), "##0.000")
                                TextBox22.Text = Format(H(0, 6), "##0.000")
                                ' Columns 7 and 8 use one decimal ("##0.0", so 12.34 shows
                                ' "12.3"), while columns 5 and 6 use three.
                                TextBox23.Text = Format(H(0, 7), "##0.0")
                                TextBox24.Text = Format(H(0, 8), "##0.0")
                            Else
                                TextBox21.Enabled = False
                                TextBox22.Enabled = False
                                TextBox23.Enabled = False
                                TextBox24.Enabled = False
                            End If
                        Else
                            ' In this branch H(0, 3) to H(0, 8) are not displayed at all; the
                            ' second list and all five dependent boxes are disabled.
                            RadioButton2.Checked = True
                            CheckedListBox11.Enabled = False
                            TextBox2.Enabled = False
                            TextBox21.Enabled = False
                            TextBox22.Enabled = False
                            TextBox23.Enabled = False
                            TextBox24.Enabled = False
                            RadioButton2.BackColor = Color.Aqua
                            RadioButton1.BackColor = Color.LightGray
                        End If
                    ' Row 2 repeats row 1 with shifted controls: TextBox3 and TextBox4,
                    ' CheckedListBox2 and CheckedListBox12, RadioButton3 and RadioButton4, and
                    ' TextBox25 to TextBox28.
                    Case 2
                        TextBox3.Text = Format(H(1, 0), "##0.000")
                        I1 = H(1, 1)
                        CheckedListBox2.SelectedIndex = I1
                        If H(1, 2) = 1 Then
                            RadioButton3.Checked = True
                            RadioButton3.BackColor = Color.Aqua
                            RadioButton4.BackColor = Color.LightGray
                            I1 = H(1, 3)
                            CheckedListBox12.SelectedIndex = I1
                            TextBox4.Text = Format(H(1, 4), "##0.000")
                            If D(0) = 2 Then
                                TextBox25.Text = Format(H(1, 5), "##0.000")
                                TextBox26.Text = Format(H(1, 6), "##0.000")
                                TextBox27.Text = Format(H(1, 7), "##0.0")
                                TextBox28.Text = Format(H(1, 8), "##0.0")
                            Else
                                TextBox25.Enabled = False
                                TextBox26.Enabled = False
                                TextBox27.Enabled = False
                                TextBox28.Enabled = False
                            End If
                        Else
                            RadioButton4.Checked = True
                            CheckedListBox12.Enabled = False
                            TextBox4.Enabled = False
                            TextBox25.Enabled = False
                            TextBox26.Enabled = False
                            TextBox27.Enabled = False
                            TextBox28.Enabled = False
                            RadioButton4.BackColor = Color.Aqua
                            RadioButton3.BackColor = Color.LightGray
                        End If
                    ' Row 3 uses TextBox5, TextBox6, CheckedListBox3, CheckedListBox13,
                    ' RadioButton5, RadioButton6 and TextBox29 to TextBox32.
                    Case 3
                        TextBox5.Text = Format(H(2, 0), "##0.000")
                        I1 = H(2, 1)
                        CheckedListBox3.SelectedIndex = I1
                        If H(2, 2) = 1 Then
                            RadioButton5.Checked = True
                            RadioButton5.BackColor = Color.Aqua
                            RadioButton6.BackColor = Color.LightGray
                            I1 = H(2, 3)
                            CheckedListBox13.SelectedIndex = I1
                            TextBox6.Text = Format(H(2, 4), "##0.000")
                            If D(0) = 2 Then
                                TextBox29.Text = Format(H(2, 5), "##0.000")
                                TextBox30.Text = Format(H(2, 6), "##0.000")
                                TextBox31.Text = Format(H(2, 7), "##0.0")
                                TextBox32.Text = Format(H(2, 8), "##0.0")
                            Else
                                TextBox29.Enabled = False
                                TextBox30.Enabled = False
                                TextBox31.Enabled = False
                                TextBox32.Enabled = False
                            End If
                        Else
                            RadioButton6.Checked = True
                            CheckedListBox13.Enabled = False
                            TextBox6.Enabled = False
                            TextBox29.Enabled = False
                            TextBox30.Enabled = False
                            TextBox31.Enabled = False
                            TextBox32.Enabled = False
                            RadioButton6.BackColor = Color.Aqua
                            RadioButton5.BackColor = Color.LightGray
                        End If
                    Case 4
                        TextBox7.Text = Format(H(3, 0), "##0.000")
                        I1 = H(3, 1)
                        CheckedListBox4.SelectedIndex = I1
                        If H(3, 2) = 1 Then
                            RadioButton7.Checked = True
                            RadioButton7.BackColor = Color.Aqua
                            RadioButton8.BackColor = Color.LightGray
                            I1 = H(3, 3)
                            CheckedListBox14.SelectedIndex = I1
                            TextBox8.Text = Format(H(3, 4), "##0.000")
                            If D(0) = 2 Then
                                TextBox33.Text = Format(H(3, 5), "##0.000")
                                TextBox34.Text = Format(H(3, 6), "##0.000")
                                TextBox35.Text = Format(H(3, 7), "##0.0")
                                TextBox36.Text = Format(H(3, 8), "##0.0")
                            Else
                                TextBox33.Enabled = False
                                TextBox34.Enabled = False
                                TextBox35.Enabled = False
                                TextBox36.Enabled = False
                            End If
                        Else
                            RadioButton8.Checked = True
                            CheckedListBox14.Enabled = False
                            TextBox8.Enabled = False
                            TextBox33.Enabled = False
                            TextBox34.Enabled = False
                            TextBox35.Enabled = False
                            TextBox36.Enabled = False
                            RadioButton8.BackColor = Color.Aqua
                            RadioButton7.BackColor = Color.LightGray
                        End If
                    ' Row 5 follows the same pattern with H(4, ...), RadioButton9 and
                    ' RadioButton10, and TextBox37 to TextBox40.
                    Case 5
                        TextBox9.Text = Format(H(4, 0), "##0.000")
                        I1 = H(4, 1)
                        CheckedListBox5.SelectedIndex = I1
                        If H(4, 2) = 1 Then
                            RadioButton9.Checked = True
                            RadioButton9.BackColor = Color.Aqua
                            RadioButton10.BackColor = Color.LightGray
                            I1 = H(4, 3)
                            CheckedListBox15.SelectedIndex = I1
                            TextBox10.Text = Format(H(4, 4), "##0.000")
                            If D(0) = 2 Then
                                TextBox37.Text = Format(H(4, 5), "##0.000")
                                TextBox38.Text = Format(H(4, 6), "##0.000")
                                TextBox39.Text = Format(H(4, 7), "##0.0")
                                TextBox40.Text = Format(H(4, 8), "##0.0")
                            Else
                                TextBox37.Enabled = False
                                TextBox38.Enabled = False
                                TextBox39.Enabled = False
                                TextBox40.Enabled = False
                            End If
                        Else
                            RadioButton10.Checked = True
                            CheckedListBox15.Enabled = False
                            TextBox10.Enabled = False
                            TextBox37.Enabled = False
                            TextBox38.Enabled = False
                            TextBox39.Enabled = False
                            TextBox40.Enabled = False
                            RadioButton10.BackColor = Color.Aqua
                            RadioButton9.BackColor = Color.LightGray
                        End If
                    Case 6
                        TextBox11.Text = Format(H(5, 0), "##0.000")
                        I1 = H(5, 1)
                        CheckedListBox6.SelectedIndex = I1
                        If H(5, 2) = 1 Then
                            RadioButton11.Checked = True
                            RadioButton11.BackColor = Color.Aqua
                            RadioButton12.BackColor = Color.LightGray
                            I1 = H(5, 3)
                            CheckedListBox16.SelectedIndex = I1
                            TextBox12.Text = Format(H(5, 4), "##0.000")
                            If D(0) = 2 Then
                                TextBox41.Text = Format(H(5, 5), "##0.000")
                                TextBox42.Text = Format(H(5, 6), "##0.000")
                                TextBox43.Text = Format(H(5, 7), "##0.0")
                                TextBox44.Text = Format(H(5, 8), "##0.0")
                            Else
                                TextBox41.Enabled = False
                                TextBox42.Enabled = False
                                TextBox43.Enabled = False
                                TextBox44.Enabled = False
                            End If
                        Else
                            RadioButton12.Checked = True
                            CheckedListBox16.Enabled = False
                            TextBox12.Enabled = False
                            TextBox41.Enabled = False
                            TextBox42.Enabled = False
                            TextBox43.Enabled = False
                            TextBox44.Enabled = False
                            RadioButton12.BackColor = Color.Aqua
                            RadioButton11.BackColor = Color.LightGray
                        End If
                    ' Row 7 uses H(6, ...), RadioButton13 and RadioButton14, CheckedListBox7 and
                    ' CheckedListBox17, and TextBox45 to TextBox48.
                    Case 7
                        TextBox13.Text = Format(H(6, 0), "##0.000")
                        I1 = H(6, 1)
                        CheckedListBox7.SelectedIndex = I1
                        If H(6, 2) = 1 Then
                            RadioButton13.Checked = True
                            RadioButton13.BackColor = Color.Aqua
                            RadioButton14.BackColor = Color.LightGray
                            I1 = H(6, 3)
                            CheckedListBox17.SelectedIndex = I1
                            TextBox14.Text = Format(H(6, 4), "##0.000")
                            If D(0) = 2 Then
                                TextBox45.Text = Format(H(6, 5), "##0.000")
                                TextBox46.Text = Format(H(6, 6), "##0.000")
                                TextBox47.Text = Format(H(6, 7), "##0.0")
                                TextBox48.Text = Format(H(6, 8), "##0.0")
                            Else
                                TextBox45.Enabled = False
                                TextBox46.Enabled = False
                                TextBox47.Enabled = False
                                TextBox48.Enabled = False
                            End If
                        Else
                            RadioButton14.Checked = True
                            CheckedListBox17.Enabled = False
                            TextBox14.Enabled = False
                            TextBox45.Enabled = False
                            TextBox46.Enabled = False
                            TextBox47.Enabled = False
                            TextBox48.Enabled = False
                            RadioButton14.BackColor = Color.Aqua
                            RadioButton13.BackColor = Color.LightGray
                        End If
                    Case 8
                        TextBox15.Text = Format(H(7, 0), "##0.000")
                        I1 = H(7, 1)
                        CheckedListBox8.SelectedIndex = I1
                        If H(7, 2) = 1 Then
                            RadioButton15.Checked = True
                            RadioButton15.BackColor = Color.Aqua
                            RadioButton16.BackColor = Color.LightGray
                            I1 = H(7, 3)
                            CheckedListBox18.SelectedIndex = I1
                            TextBox16.Text = Format(H(7, 4), "##0.000")
                            If D(0) = 2 Then
                                TextBox49.Text = Format(H(7, 5), "##0.000")
                                TextBox50.Text = Format(H(7, 6), "##0.000")
                                TextBox51.Text = Format(H(7, 7), "##0.0")
                                TextBox52.Text = Format(H(7, 8), "##0.0")
                            Else
                                TextBox49.Enabled = False
                                TextBox50.Enabled = False
                                TextBox51.Enabled = False
                                TextBox52.Enabled = False
                            End If
                        Else
                            RadioButton16.Checked = True
                            CheckedListBox18.Enabled = False
                            TextBox16.Enabled = False
                            TextBox49.Enabled = False
                            TextBox50.Enabled = False
                            TextBox51.Enabled = False
                            TextBox52.Enabled = False
                            RadioButton16.BackColor = Color.Aqua
                            RadioButton15.BackColor = Color.LightGray
                        End If
                    ' Row 9 uses H(8, ...) and RadioButton17 and RadioButton18; its extra boxes
                    ' TextBox53 to TextBox56 come from columns 5 to 8.
                    Case 9
                        TextBox17.Text = Format(H(8, 0), "##0.000")
                        I1 = H(8, 1)
                        CheckedListBox9.SelectedIndex = I1
                        If H(8, 2) = 1 Then
                            RadioButton17.Checked = True
                            RadioButton17.BackColor = Color.Aqua
                            RadioButton18.BackColor = Color.LightGray
                            I1 = H(8, 3)
                            CheckedListBox19.SelectedIndex = I1
                            TextBox18.Text = Format(H(8, 4), "##0.000")
                            If D(0) = 2 Then
                                TextBox53.Text = Format(H(8, 5), "##0.000")
                                TextBox54.Text = Format(H(8, 6), "##0.000")
                                TextBox55.Text = Format(H(8, 7), "##0.0")
                                TextBox56.Text = Format(H(8, 8), "##0.0")
                            Else
                                TextBox53.Enabled = False
                                TextBox54.Enabled = False
                                TextBox55.Enabled = False
                                TextBox56.Enabled = False
                            End If
                        Else
                            RadioButton18.Checked = True
                            CheckedListBox19.Enabled = False
                            TextBox18.Enabled = False
                            TextBox53.Enabled = False
                            TextBox54.Enabled = False
                            TextBox55.Enabled = False
                            TextBox56.Enabled = False
                            RadioButton18.BackColor = Color.Aqua
                            RadioButton17.BackColor = Color.LightGray
                        End If
                    ' Row 10 is the last case; it uses RadioButton19 and RadioButton20,
                    ' CheckedListBox20 and TextBox57 to TextBox60.
                    Case 10
                        TextBox19.Text = Format(H(9, 0), "##0.000")
                        I1 = H(9, 1)
                        CheckedListBox10.SelectedIndex = I1
                        If H(9, 2) = 1 Then
                            RadioButton19.Checked = True
                            RadioButton19.BackColor = Color.Aqua
                            RadioButton20.BackColor = Color.LightGray
                            I1 = H(9, 3)
                            CheckedListBox20.SelectedIndex = I1
                            TextBox20.Text = Format(H(9, 4), "##0.000")
                            If D(0) = 2 Then
                                TextBox57.Text = Format(H(9, 5), "##0.000")
                                TextBox58.Text = Format(H(9, 6), "##0.000")
                                TextBox59.Text = Format(H(9, 7), "##0.0")
                                TextBox60.Text = Format(H(9, 8), "##0.0")
                            Else
                                TextBox57.Enabled = False
                                TextBox58.Enabled = False
                                TextBox59.Enabled = False
                                TextBox60.Enabled = False
                            End If
                        Else
                            ' As in the other rows, selecting the second radio disables the row's
                            ' second list and its value boxes.
                            RadioButton20.Checked = True
                            CheckedListBox20.Enabled = False
                            TextBox20.Enabled = False
                            TextBox57.Enabled = False
                            TextBox58.Enabled = False
                            TextBox59.Enabled = False
                            TextBox60.Enabled = False
                            RadioButton20.BackColor = Color.Aqua
                            RadioButton19.BackColor = Color.LightGray
                        End If
                End Select
            Next
        End If

    End Sub

    ''' <summary>
    ''' Holds the hook handle that CBTProc passes to UnhookWindowsHookEx.
    ''' </summary>
    Private intHookProcHandle As Integer

    ''' <summary>
    ''' CBT hook procedure: once the message box is activated, the hook is removed.
    ''' </summary>
    Private Function CBTProc(ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As Integer) As Integer
        ' Every other CBT code is ignored and the hook stays installed.
        If nCode = HCBT_ACTIVATE Then
            ' Removing the hook on the first activation limits its effect to that one window.
            UnhookWindowsHookEx(intHookProcHandle)
        End If
        ' For a CBT hook, a return of 0 lets the activation go ahead.
        Return 0
    End Function

    ''' <summary>
    ''' Empties TextBox1 to TextBox60 and TextBox501 and resets their text colour, giving the load a
    ''' blank starting state.
    ''' </summary>
    Private Sub TextBoxCls()
        Dim N As Integer
        For N = 1 To 60
            ' Find with True also searches nested containers, and (0) takes the first match. A
            ' missing name yields an empty array, so indexing it throws IndexOutOfRangeException.
            With CType(Me.Controls.Find("TextBox" & N, True)(0), TextBox)
                .Text = ""
                ' Resetting ForeColor to black undoes any colour set on an earlier use of the
                ' form.
                .ForeColor = Color.Black
            End With
        Next
        TextBox501.Text = ""
    End Sub

    ''' <summary>
    ''' Unchecks every item in CheckedListBox1 to CheckedListBox20 and selects the first item of
    ''' each, before the file values are applied.
    ''' </summary>
    Private Sub CheckedListBoxCls()
        Dim N, K As Integer
        For N = 1 To 20
            With CType(Me.Controls.Find("CheckedListBox" & N, True)(0), CheckedListBox)
                ' An empty list skips this loop, since Count - 1 is -1.
                For K = 0 To .Items.Count - 1
                    .SetItemChecked(K, False)
                Next
                ' Selecting index 0 requires at least one item; on an empty list the assignment
                ' throws ArgumentOutOfRangeException.
                .SelectedIndex = 0
            End With
        Next
    End Sub

End Class
