' Handles the rows of a ten-section input grid on Form5. In each section a pair of radio buttons
' opens or locks that section's CheckedListBox, its spacing TextBox and its four joint TextBoxes;
' the joint boxes open only when D(0) is 2 at the moment of the click. Box_KeyPress reads the
' Enabled state those clicks leave behind to decide where Enter moves focus next, so a section's
' row is walked only as far as it is open. Every CheckedListBox's ItemCheck handler keeps at most
' one item checked. Cancel hides the form and opens Form1 modally.
Imports System.Drawing.Printing

Partial Public Class Form5
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the locking side of section 8. It matches RadioButton_Click with N = 16, which gives
    ''' K = 8: CheckedListBox18, TextBox16 and TextBox49 to TextBox52 (4·8+17 to 4·8+20) are all
    ''' disabled whatever D(0) holds.
    ''' </summary>
    Private Sub RadioButton16_Click(sender As Object, e As EventArgs) Handles RadioButton16.Click
        RadioButton16.Checked = True
        RadioButton16.FlatStyle = FlatStyle.Popup
        ' The partner button is unchecked and restyled here as well, so the pair always shows
        ' opposite looks: Popup and Aqua for the chosen button, Standard and LightGray for the
        ' other.
        RadioButton15.Checked = False
        RadioButton15.FlatStyle = FlatStyle.Standard
        CheckedListBox18.Enabled = False
        TextBox16.Enabled = False
        TextBox49.Enabled = False
        TextBox50.Enabled = False
        TextBox51.Enabled = False
        TextBox52.Enabled = False
        RadioButton16.BackColor = Color.Aqua
        RadioButton15.BackColor = Color.LightGray
    End Sub

    ''' <summary>
    ''' Opens section 9: CheckedListBox19 and TextBox18 (2·9). The joint boxes TextBox53 to
    ''' TextBox56 start at 4·9+17.
    ''' </summary>
    Private Sub RadioButton17_Click(sender As Object, e As EventArgs) Handles RadioButton17.Click
        RadioButton17.Checked = True
        RadioButton17.FlatStyle = FlatStyle.Popup
        RadioButton18.Checked = False
        RadioButton18.FlatStyle = FlatStyle.Standard
        CheckedListBox19.Enabled = True
        TextBox18.Enabled = True
        ' The joint boxes follow D(0) each time this button is clicked. When D(0) is not 2 they
        ' are forced off, even if they were open before, so Enter in TextBox18 then skips to
        ' TextBox19 rather than TextBox53.
        If D(0) = 2 Then
            TextBox53.Enabled = True
            TextBox54.Enabled = True
            TextBox55.Enabled = True
            TextBox56.Enabled = True
        Else
            TextBox53.Enabled = False
            TextBox54.Enabled = False
            TextBox55.Enabled = False
            TextBox56.Enabled = False
        End If
        RadioButton17.BackColor = Color.Aqua
        RadioButton18.BackColor = Color.LightGray
    End Sub

    ''' <summary>
    ''' Locks all of section 9, joint boxes included, with no D(0) test, since the joint boxes are
    ''' closed whenever the section is.
    ''' </summary>
    Private Sub RadioButton18_Click(sender As Object, e As EventArgs) Handles RadioButton18.Click
        RadioButton18.Checked = True
        RadioButton18.FlatStyle = FlatStyle.Popup
        RadioButton17.Checked = False
        RadioButton17.FlatStyle = FlatStyle.Standard
        CheckedListBox19.Enabled = False
        TextBox18.Enabled = False
        TextBox53.Enabled = False
        TextBox54.Enabled = False
        TextBox55.Enabled = False
        TextBox56.Enabled = False
        RadioButton18.BackColor = Color.Aqua
        RadioButton17.BackColor = Color.LightGray
    End Sub

    ''' <summary>
    ''' Opens section 10: CheckedListBox20, TextBox20 and, only when D(0) is 2, TextBox57 to
    ''' TextBox60 (4·10+17 to 4·10+20).
    ''' </summary>
    Private Sub RadioButton19_Click(sender As Object, e As EventArgs) Handles RadioButton19.Click
        RadioButton19.Checked = True
        RadioButton19.FlatStyle = FlatStyle.Popup
        RadioButton20.Checked = False
        RadioButton20.FlatStyle = FlatStyle.Standard
        CheckedListBox20.Enabled = True
        TextBox20.Enabled = True
        ' If these four stay disabled, Enter in TextBox20 skips them and ends on Button501.
        If D(0) = 2 Then
            TextBox57.Enabled = True
            TextBox58.Enabled = True
            TextBox59.Enabled = True
            TextBox60.Enabled = True
        Else
            TextBox57.Enabled = False
            TextBox58.Enabled = False
            TextBox59.Enabled = False
            TextBox60.Enabled = False
        End If

        RadioButton19.BackColor = Color.Aqua
        RadioButton20.BackColor = Color.LightGray
    End Sub

    ''' <summary>
    ''' Locks all of section 10, so Enter in TextBox20 leads straight to Button501.
    ''' </summary>
    Private Sub RadioButton20_Click(sender As Object, e As EventArgs) Handles RadioButton20.Click
        RadioButton20.Checked = True
        RadioButton20.FlatStyle = FlatStyle.Popup
        RadioButton19.Checked = False
        RadioButton19.FlatStyle = FlatStyle.Standard
        CheckedListBox20.Enabled = False
        TextBox20.Enabled = False
        TextBox57.Enabled = False
        TextBox58.Enabled = False
        TextBox59.Enabled = False
        TextBox60.Enabled = False
        RadioButton20.BackColor = Color.Aqua
        RadioButton19.BackColor = Color.LightGray
    End Sub

    ''' <summary>
    ''' Same pattern as RadioButton17_Click and RadioButton18_Click for sections 1 to 8: the odd
    ''' RadioButton(2k − 1) (有り) opens and the even RadioButton(2k) (無し) locks CheckedListBox(10 + k),
    ''' TextBox(2k) and, when D(0) is 2, TextBox(4k + 17) to TextBox(4k + 20).
    ''' </summary>
    Private Sub RadioButton_Click(sender As Object, e As EventArgs) Handles RadioButton1.Click, RadioButton2.Click, RadioButton3.Click, RadioButton4.Click, RadioButton5.Click, RadioButton6.Click, RadioButton7.Click, RadioButton8.Click, RadioButton9.Click, RadioButton10.Click, RadioButton11.Click, RadioButton12.Click, RadioButton13.Click, RadioButton14.Click, RadioButton15.Click
        ' Mid from position 12 skips the eleven characters of "RadioButton", so RadioButton5 gives
        ' 5. Only the buttons listed in Handles reach this code.
        Dim N As Integer = Val(Mid(sender.Name, 12))
        ' Each odd and even pair shares one section number: 5 and 6 both give K = 3.
        Dim K As Integer = (N + 1) \ 2
        Dim Ari As Boolean = (N Mod 2 = 1)
        ' The controls are found by name in the form's own Controls collection, so the pair and
        ' the boxes must sit directly on the form for these names to resolve.
        Dim Chosen As RadioButton = Me.Controls("RadioButton" & N)
        Dim Other As RadioButton = Me.Controls("RadioButton" & If(Ari, N + 1, N - 1))
        Chosen.Checked = True
        Chosen.FlatStyle = FlatStyle.Popup
        Other.Checked = False
        Other.FlatStyle = FlatStyle.Standard
        ' Worked example: N = 5 gives K = 3 and Ari True, which enables CheckedListBox13, TextBox6
        ' and TextBox29 to TextBox32 (only if D(0) is 2). N = 6 reaches the same boxes and
        ' disables them.
        Me.Controls("CheckedListBox" & 10 + K).Enabled = Ari
        Me.Controls("TextBox" & 2 * K).Enabled = Ari
        ' N is reused as the loop counter once Chosen and Other are fixed. Ari And D(0) = 2 groups
        ' as Ari And (D(0) = 2), because the comparison binds tighter than And.
        For N = 4 * K + 17 To 4 * K + 20
            Me.Controls("TextBox" & N).Enabled = Ari And D(0) = 2
        Next
        Chosen.BackColor = Color.Aqua
        Other.BackColor = Color.LightGray
    End Sub

    ''' <summary>
    ''' The Enter key moves on, as LoginForm1.TextBox1_KeyPress does: along the section's row
    ''' (depth, liner plate, ring, spacing, joints) and from its last open box to the next
    ''' section's depth, after the tenth section to OK.
    ''' </summary>
    Private Sub Box_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CheckedListBox11.KeyPress, CheckedListBox12.KeyPress, CheckedListBox13.KeyPress, CheckedListBox14.KeyPress, CheckedListBox15.KeyPress, CheckedListBox16.KeyPress, CheckedListBox17.KeyPress, CheckedListBox18.KeyPress, CheckedListBox19.KeyPress, CheckedListBox20.KeyPress,
            TextBox2.KeyPress, TextBox3.KeyPress, TextBox4.KeyPress, TextBox6.KeyPress, TextBox7.KeyPress, TextBox8.KeyPress, TextBox9.KeyPress, TextBox10.KeyPress, TextBox11.KeyPress, TextBox12.KeyPress, TextBox13.KeyPress, TextBox14.KeyPress, TextBox15.KeyPress, TextBox16.KeyPress,
            TextBox18.KeyPress, TextBox19.KeyPress, TextBox20.KeyPress, TextBox55.KeyPress, TextBox56.KeyPress, TextBox57.KeyPress, TextBox58.KeyPress, TextBox59.KeyPress, TextBox60.KeyPress
        ' Only Enter is acted on; every other key passes through unchanged.
        If e.KeyChar = ChrW(Keys.Return) Then
            '入力されたキーがエンターキーだった時
            Dim Nxt As String
            ' Mid from position 15 skips the fourteen characters of "CheckedListBox".
            ' CheckedListBox13 gives 13 − 10 = 3, so focus goes to TextBox6, that section's
            ' spacing box.
            If TypeOf sender Is CheckedListBox Then
                Nxt = "TextBox" & 2 * (Val(Mid(sender.Name, 15)) - 10)          ' 補強リング → 間隔
            Else
                ' Mid from position 8 skips "TextBox". Numbers 1 to 20 are the depth (odd) and
                ' spacing (even) boxes, and numbers above 20 are joint boxes, four per section.
                Dim N As Integer = Val(Mid(sender.Name, 8))
                ' Depth box TextBox(2k − 1) leads to CheckedListBox k; for example, TextBox7 gives
                ' (7+1)\2 = 4, so focus goes to CheckedListBox4.
                If N <= 20 AndAlso N Mod 2 = 1 Then
                    Nxt = "CheckedListBox" & (N + 1) \ 2                         ' 深さ → ライナープレート
                ElseIf N <= 20 AndAlso Me.Controls("TextBox" & 2 * N + 17).Enabled Then
                    Nxt = "TextBox" & 2 * N + 17                                 ' 間隔 → 継手
                ElseIf N > 20 AndAlso (N - 20) Mod 4 <> 0 Then
                    Nxt = "TextBox" & N + 1
                Else
                    ' A spacing box with closed joints, or the last joint box, goes to the next
                    ' depth box, 2k + 1. For example, TextBox6 gives 6 + 1 = 7, and TextBox32
                    ' gives (32 − 20)\2 + 1 = 7.
                    Nxt = "TextBox" & If(N <= 20, N, (N - 20) \ 2) + 1          ' 次の断面の深さ
                End If
            End If
            ' Section 10 ends at TextBox21, from TextBox20 (20 + 1) or TextBox60 ((60 − 20)\2 +
            ' 1). Any computed TextBox21 is replaced by Button501.
            If Nxt = "TextBox21" Then Nxt = "Button501"
            ' The Controls lookup is by name, so every computed name must match a control placed
            ' directly on the form.
            Me.Controls(Nxt).Focus()
        End If
    End Sub

    ''' <summary>
    ''' キャンセル: nothing is saved; the form is left for the main menu as OK leaves it.
    ''' </summary>
    Private Sub Button502_Click(sender As Object, e As EventArgs) Handles Button502.Click
        ' The form is hidden before Form1 opens, and DialogResult is set to OK as the OK path
        ' does. ShowDialog blocks, so this handler does not return until Form1 is closed.
        Me.Visible = False
        Me.DialogResult = DialogResult.OK
        Dim frm As New Form1()
        frm.ShowDialog()
    End Sub




    ''' <summary>
    ''' Makes the list single-choice. ItemCheck fires before the new state is applied, so a
    ''' CurrentValue of Unchecked means the item at e.Index is about to be set, and every other
    ''' checked item is cleared. Each SetItemChecked call raises ItemCheck again for that item with
    ''' CurrentValue Checked, so the outer test skips it and no chain of calls builds up. Unchecking
    ''' an item clears nothing, so the list may end with no item checked.
    ''' </summary>
    Private Sub CheckedListBox1_ItemCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles CheckedListBox1.ItemCheck

        If e.CurrentValue = CheckState.Unchecked Then
            Dim I As Integer
            With CheckedListBox1 'checklistbox name
                For I = 0 To .Items.Count - 1
                    If .GetItemCheckState(I) = CheckState.Checked AndAlso I <> e.Index Then
                        .SetItemChecked(I, False)
                    End If
                Next
            End With
        End If


    End Sub

    ''' <summary>
    ''' Applies the single-choice rule of CheckedListBox1_ItemCheck to CheckedListBox2.
    ''' </summary>
    Private Sub CheckedListBox2_ItemCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles CheckedListBox2.ItemCheck
        If e.CurrentValue = CheckState.Unchecked Then
            Dim I As Integer
            With CheckedListBox2 'checklistbox name
                For I = 0 To .Items.Count - 1
                    If .GetItemCheckState(I) = CheckState.Checked AndAlso I <> e.Index Then
                        .SetItemChecked(I, False)
                    End If
                Next
            End With
        End If
    End Sub

    ''' <summary>
    ''' Applies the same single-choice rule to CheckedListBox3.
    ''' </summary>
    Private Sub CheckedListBox3_ItemCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles CheckedListBox3.ItemCheck
        If e.CurrentValue = CheckState.Unchecked Then
            Dim I As Integer
            With CheckedListBox3 'checklistbox name
                For I = 0 To .Items.Count - 1
                    If .GetItemCheckState(I) = CheckState.Checked AndAlso I <> e.Index Then
                        .SetItemChecked(I, False)
                    End If
                Next
            End With
        End If
    End Sub

    ''' <summary>
    ''' Applies the same single-choice rule to CheckedListBox4.
    ''' </summary>
    Private Sub CheckedListBox4_ItemCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles CheckedListBox4.ItemCheck
        If e.CurrentValue = CheckState.Unchecked Then
            Dim I As Integer
            With CheckedListBox4 'checklistbox name
                For I = 0 To .Items.Count - 1
                    If .GetItemCheckState(I) = CheckState.Checked AndAlso I <> e.Index Then
                        .SetItemChecked(I, False)
                    End If
                Next
            End With
        End If
    End Sub

    ''' <summary>
    ''' Applies the same single-choice rule to CheckedListBox5.
    ''' </summary>
    Private Sub CheckedListBox5_ItemCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles CheckedListBox5.ItemCheck
        If e.CurrentValue = CheckState.Unchecked Then
            Dim I As Integer
            With CheckedListBox5 'checklistbox name
                For I = 0 To .Items.Count - 1
                    If .GetItemCheckState(I) = CheckState.Checked AndAlso I <> e.Index Then
                        .SetItemChecked(I, False)
                    End If
                Next
            End With
        End If
    End Sub

    ''' <summary>
    ''' Applies the same single-choice rule to CheckedListBox6.
    ''' </summary>
    Private Sub CheckedListBox6_ItemCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles CheckedListBox6.ItemCheck
        If e.CurrentValue = CheckState.Unchecked Then
            Dim I As Integer
            With CheckedListBox6 'checklistbox name
                For I = 0 To .Items.Count - 1
                    If .GetItemCheckState(I) = CheckState.Checked AndAlso I <> e.Index Then
                        .SetItemChecked(I, False)
                    End If
                Next
            End With
        End If
    End Sub

    ''' <summary>
    ''' Applies the same single-choice rule to CheckedListBox7.
    ''' </summary>
    Private Sub CheckedListBox7_ItemCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles CheckedListBox7.ItemCheck
        If e.CurrentValue = CheckState.Unchecked Then
            Dim I As Integer
            With CheckedListBox7 'checklistbox name
                For I = 0 To .Items.Count - 1
                    If .GetItemCheckState(I) = CheckState.Checked AndAlso I <> e.Index Then
                        .SetItemChecked(I, False)
                    End If
                Next
            End With
        End If
    End Sub

    ''' <summary>
    ''' Applies the same single-choice rule to CheckedListBox8.
    ''' </summary>
    Private Sub CheckedListBox8_ItemCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles CheckedListBox8.ItemCheck
        If e.CurrentValue = CheckState.Unchecked Then
            Dim I As Integer
            With CheckedListBox8 'checklistbox name
                For I = 0 To .Items.Count - 1
                    If .GetItemCheckState(I) = CheckState.Checked AndAlso I <> e.Index Then
                        .SetItemChecked(I, False)
                    End If
                Next
            End With
        End If
    End Sub

    ''' <summary>
    ''' Applies the same single-choice rule to CheckedListBox9.
    ''' </summary>
    Private Sub CheckedListBox9_ItemCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles CheckedListBox9.ItemCheck
        If e.CurrentValue = CheckState.Unchecked Then
            Dim I As Integer
            With CheckedListBox9 'checklistbox name
                For I = 0 To .Items.Count - 1
                    If .GetItemCheckState(I) = CheckState.Checked AndAlso I <> e.Index Then
                        .SetItemChecked(I, False)
                    End If
                Next
            End With
        End If
    End Sub

    ''' <summary>
    ''' Applies the same single-choice rule to CheckedListBox10, the list Box_KeyPress sends focus
    ''' to from depth box TextBox19.
    ''' </summary>
    Private Sub CheckedListBox10_ItemCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles CheckedListBox10.ItemCheck
        If e.CurrentValue = CheckState.Unchecked Then
            Dim I As Integer
            With CheckedListBox10 'checklistbox name
                For I = 0 To .Items.Count - 1
                    If .GetItemCheckState(I) = CheckState.Checked AndAlso I <> e.Index Then
                        .SetItemChecked(I, False)
                    End If
                Next
            End With
        End If
    End Sub

    ''' <summary>
    ''' Applies the same single-choice rule to CheckedListBox11, the section 1 list that
    ''' RadioButton1 and RadioButton2 open and lock.
    ''' </summary>
    Private Sub CheckedListBox11_ItemCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles CheckedListBox11.ItemCheck
        If e.CurrentValue = CheckState.Unchecked Then
            Dim I As Integer
            With CheckedListBox11 'checklistbox name
                For I = 0 To .Items.Count - 1
                    If .GetItemCheckState(I) = CheckState.Checked AndAlso I <> e.Index Then
                        .SetItemChecked(I, False)
                    End If
                Next
            End With
        End If
    End Sub

    ''' <summary>
    ''' Applies the same single-choice rule to CheckedListBox12 (section 2). The rule still runs
    ''' while the list is disabled if code sets its items.
    ''' </summary>
    Private Sub CheckedListBox12_ItemCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles CheckedListBox12.ItemCheck
        If e.CurrentValue = CheckState.Unchecked Then
            Dim I As Integer
            With CheckedListBox12 'checklistbox name
                For I = 0 To .Items.Count - 1
                    If .GetItemCheckState(I) = CheckState.Checked AndAlso I <> e.Index Then
                        .SetItemChecked(I, False)
                    End If
                Next
            End With
        End If
    End Sub

    ''' <summary>
    ''' Applies the same single-choice rule to CheckedListBox13 (section 3), from which Enter moves
    ''' to TextBox6.
    ''' </summary>
    Private Sub CheckedListBox13_ItemCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles CheckedListBox13.ItemCheck
        If e.CurrentValue = CheckState.Unchecked Then
            Dim I As Integer
            With CheckedListBox13 'checklistbox name
                For I = 0 To .Items.Count - 1
                    If .GetItemCheckState(I) = CheckState.Checked AndAlso I <> e.Index Then
                        .SetItemChecked(I, False)
                    End If
                Next
            End With
        End If
    End Sub

    ''' <summary>
    ''' Applies the same single-choice rule to CheckedListBox14 (section 4), from which Enter moves
    ''' to TextBox8.
    ''' </summary>
    Private Sub CheckedListBox14_ItemCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles CheckedListBox14.ItemCheck
        If e.CurrentValue = CheckState.Unchecked Then
            Dim I As Integer
            With CheckedListBox14 'checklistbox name
                For I = 0 To .Items.Count - 1
                    If .GetItemCheckState(I) = CheckState.Checked AndAlso I <> e.Index Then
                        .SetItemChecked(I, False)
                    End If
                Next
            End With
        End If
    End Sub

    ''' <summary>
    ''' Applies the same single-choice rule to CheckedListBox15 (section 5), from which Enter moves
    ''' to TextBox10.
    ''' </summary>
    Private Sub CheckedListBox15_ItemCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles CheckedListBox15.ItemCheck
        If e.CurrentValue = CheckState.Unchecked Then
            Dim I As Integer
            With CheckedListBox15 'checklistbox name
                For I = 0 To .Items.Count - 1
                    If .GetItemCheckState(I) = CheckState.Checked AndAlso I <> e.Index Then
                        .SetItemChecked(I, False)
                    End If
                Next
            End With
        End If
    End Sub

    ''' <summary>
    ''' Applies the same single-choice rule to CheckedListBox16 (section 6), from which Enter moves
    ''' to TextBox12.
    ''' </summary>
    Private Sub CheckedListBox16_ItemCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles CheckedListBox16.ItemCheck
        If e.CurrentValue = CheckState.Unchecked Then
            Dim I As Integer
            With CheckedListBox16 'checklistbox name
                For I = 0 To .Items.Count - 1
                    If .GetItemCheckState(I) = CheckState.Checked AndAlso I <> e.Index Then
                        .SetItemChecked(I, False)
                    End If
                Next
            End With
        End If
    End Sub

    ''' <summary>
    ''' Applies the same single-choice rule to CheckedListBox17 (section 7), from which Enter moves
    ''' to TextBox14.
    ''' </summary>
    Private Sub CheckedListBox17_ItemCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles CheckedListBox17.ItemCheck
        If e.CurrentValue = CheckState.Unchecked Then
            Dim I As Integer
            With CheckedListBox17 'checklistbox name
                For I = 0 To .Items.Count - 1
                    If .GetItemCheckState(I) = CheckState.Checked AndAlso I <> e.Index Then
                        .SetItemChecked(I, False)
                    End If
                Next
            End With
        End If
    End Sub

    ''' <summary>
    ''' Applies the same single-choice rule to CheckedListBox18 (section 8), which
    ''' RadioButton16_Click locks.
    ''' </summary>
    Private Sub CheckedListBox18_ItemCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles CheckedListBox18.ItemCheck
        If e.CurrentValue = CheckState.Unchecked Then
            Dim I As Integer
            With CheckedListBox18 'checklistbox name
                For I = 0 To .Items.Count - 1
                    If .GetItemCheckState(I) = CheckState.Checked AndAlso I <> e.Index Then
                        .SetItemChecked(I, False)
                    End If
                Next
            End With
        End If
    End Sub

    ''' <summary>
    ''' Applies the same single-choice rule to CheckedListBox19 (section 9), governed by
    ''' RadioButton17 and RadioButton18.
    ''' </summary>
    Private Sub CheckedListBox19_ItemCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles CheckedListBox19.ItemCheck
        If e.CurrentValue = CheckState.Unchecked Then
            Dim I As Integer
            With CheckedListBox19 'checklistbox name
                For I = 0 To .Items.Count - 1
                    If .GetItemCheckState(I) = CheckState.Checked AndAlso I <> e.Index Then
                        .SetItemChecked(I, False)
                    End If
                Next
            End With
        End If
    End Sub

    ''' <summary>
    ''' Applies the same single-choice rule to CheckedListBox20 (section 10), from which Enter moves
    ''' to TextBox20.
    ''' </summary>
    Private Sub CheckedListBox20_ItemCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles CheckedListBox20.ItemCheck
        If e.CurrentValue = CheckState.Unchecked Then
            Dim I As Integer
            With CheckedListBox20 'checklistbox name
                For I = 0 To .Items.Count - 1
                    If .GetItemCheckState(I) = CheckState.Checked AndAlso I <> e.Index Then
                        .SetItemChecked(I, False)
                    End If
                Next
            End With
        End If
    End Sub

End Class

''' <summary>
''' Declares a delegate type at namespace level, outside Form5, for a function taking an Integer
''' code, a pointer-sized wParam and an Integer lParam and returning an Integer.
''' </summary>
Public Delegate Function tagCBTProc(ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As Integer) As Integer
