' Handles the controls of a print-preview form: check boxes switch paired group boxes and numeric
' fields on or off, combo boxes open their lists on focus, and Button2 detaches the form from its
' owner and closes it. NumericUpDown1 caps its own range at PRSEC, computed from D(0), F9A and
' D(10), then calls PageSet. Button5, ButtonA, ButtonB and a click on the form or preview copy the
' shared PPrintSetting onto PrintDocument components before calling PageSet and Me.Show. ButtonB
' picks its documents from D(0) and F9A and steps the shared counters SECNO and SEC while doing
' so.
Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ticking CheckBoxA enables both of its group boxes and unticking disables them, so the pair
    ''' always follows the box; the B and C handlers below work the same way for their own pairs.
    ''' </summary>
    Private Sub CheckBoxA_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxA.CheckedChanged
        GroupBoxA.Enabled = CheckBoxA.Checked
        GroupBoxA2.Enabled = CheckBoxA.Checked
    End Sub

    Private Sub CheckBoxB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxB.CheckedChanged
        GroupBoxB.Enabled = CheckBoxB.Checked
        GroupBoxB2.Enabled = CheckBoxB.Checked
    End Sub

    Private Sub CheckBoxC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxC.CheckedChanged
        GroupBoxC.Enabled = CheckBoxC.Checked
        GroupBoxC2.Enabled = CheckBoxC.Checked
    End Sub

    ''' <summary>
    ''' CheckBoxAS gates the X and Y numeric fields together; a disabled field keeps its value and
    ''' only stops taking input, and the BS and CS handlers repeat this for their fields.
    ''' </summary>
    Private Sub CheckBoxAS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxAS.CheckedChanged
        NumericUpDownAX.Enabled = CheckBoxAS.Checked
        NumericUpDownAY.Enabled = CheckBoxAS.Checked
    End Sub

    Private Sub CheckBoxBS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxBS.CheckedChanged
        NumericUpDownBX.Enabled = CheckBoxBS.Checked
        NumericUpDownBY.Enabled = CheckBoxBS.Checked
    End Sub

    Private Sub CheckBoxCS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCS.CheckedChanged
        NumericUpDownCX.Enabled = CheckBoxCS.Checked
        NumericUpDownCY.Enabled = CheckBoxCS.Checked
    End Sub

    ''' <summary>
    ''' Setting DroppedDown on Enter opens the list as soon as the box gains focus, by Tab or by
    ''' mouse, so the choices show without pressing the arrow; the five handlers below do the same
    ''' for their boxes.
    ''' </summary>
    Private Sub ComboBoxA1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxA1.Enter
        ComboBoxA1.DroppedDown = True
    End Sub

    Private Sub ComboBoxA2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxA2.Enter
        ComboBoxA2.DroppedDown = True
    End Sub
    Private Sub ComboBoxB1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxB1.Enter
        ComboBoxB1.DroppedDown = True
    End Sub

    Private Sub ComboBoxB2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxB2.Enter
        ComboBoxB2.DroppedDown = True
    End Sub

    Private Sub ComboBoxC_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxC.Enter
        ComboBoxC.DroppedDown = True
    End Sub

    Private Sub ComboBox6_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox6.Enter
        ComboBox6.DroppedDown = True
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Detaching first means the owner no longer lists this form once it closes; the Nothing
        ' check covers the case where the form was shown without an owner.
        If Me.Owner IsNot Nothing Then Me.Owner.RemoveOwnedForm(Me) ' To remove parent.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Recomputes PRSEC, the upper bound for NumericUpDown1, as 3 plus one weight for the first F9A
    ''' sections and another for the remaining D(10) - F9A. These weights equal the numbers of
    ''' PrintDocument components ButtonB sets per section in its two loops for the same D(0), and
    ''' the 3 matches PrintDocument1 to 3.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        ' Example with D(0) = 1, F9A = 2 and D(10) = 5: 3 + 4 * 2 + (5 - 2) * 5 = 26. With the
        ' same F9A and D(10), D(0) = 2 gives 3 + 12 + 42 = 57. A D(0) outside 1 to 4 matches no
        ' branch and PRSEC keeps its previous value.
        If D(0) = 1 Then
            PRSEC = CInt(3 + 4 * F9A + (D(10) - F9A) * 5)
        ElseIf D(0) = 2 Then
            PRSEC = CInt(3 + 6 * F9A + (D(10) - F9A) * 14)
        ElseIf D(0) = 3 Then
            ' With F9A = 2 and D(10) = 5 this gives 3 + 22 + 39 = 64.
            PRSEC = CInt(3 + 11 * F9A + (D(10) - F9A) * 13)
        ElseIf D(0) = 4 Then
            ' For D(0) = 4 F9A plays no part: D(10) = 5 gives 3 + 5 * 13 = 68, matching the single
            ' loop of 13 documents in ButtonB's Case 4.
            PRSEC = CInt(3 + D(10) * 13)
        End If
        ' Lowering Maximum below the current value makes the control clamp Value, which raises
        ' ValueChanged again; that second pass computes the same PRSEC and sets the same Maximum,
        ' so the handler settles there.
        NumericUpDown1.Maximum = PRSEC
        PageSet()
    End Sub

    ''' <summary>
    ''' Lets the user edit PPrintSetting through the page setup dialog, then pushes it onto the
    ''' preview documents and refreshes.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Try
            ' The dialog is handed PPrintSetting itself, so settings the user accepts are written
            ' into that object; the ShowDialog result is not checked, and after Cancel the object
            ' keeps its earlier values.
            PageSetupDialog1.PageSettings = PPrintSetting
            PageSetupDialog1.ShowDialog()
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
        ' Kept in its own Try so that an error from the dialog is reported but the current
        ' PPrintSetting is still applied and the preview refreshed.
        Try
            ' Only PrintDocument1 and PrintDocument2 are set here; this handler leaves the other
            ' PrintDocument components as they are.
            PrintDocument1.DefaultPageSettings = PPrintSetting
            PrintDocument2.DefaultPageSettings = PPrintSetting
            ' PageSet is called only after both documents carry the settings, and Me.Show keeps
            ' the form displayed once the modal dialog has closed.
            PageSet()
            Me.Show()
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A click on the form background or on the preview control repeats the same steps as ButtonA:
    ''' reapply PPrintSetting to the first two documents, then refresh.
    ''' </summary>
    Private Sub GOPRI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Click, PrintPreviewControl1.Click
        Try
            PrintDocument1.DefaultPageSettings = PPrintSetting
            PrintDocument2.DefaultPageSettings = PPrintSetting
            PageSet()
            Me.Show()
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Any exception, including one raised inside PageSet, is only reported in a message box;
    ''' Me.Show is then skipped.
    ''' </summary>
    Private Sub ButtonA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonA.Click

        Try
            PrintDocument1.DefaultPageSettings = PPrintSetting
            PrintDocument2.DefaultPageSettings = PPrintSetting
            PageSet()
            Me.Show()
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Applies PPrintSetting to PrintDocument1 to 3 and then to a per-section set of documents
    ''' chosen by D(0); a D(0) other than 1 to 4 matches no Case, so nothing is assigned and PageSet
    ''' is not called.
    ''' </summary>
    Private Sub ButtonB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonB.Click
        Select Case D(0)
            Case 1
                ' F9A splits the sections: 0 gives every section from 1 to D(10) the full set, 10
                ' runs F9A passes without PrintDocument7, and any other value runs F9A passes
                ' without it and the rest with it.
                If F9A = 0 Then
                    Try
                        PrintDocument1.DefaultPageSettings = PPrintSetting
                        PrintDocument2.DefaultPageSettings = PPrintSetting
                        PrintDocument3.DefaultPageSettings = PPrintSetting
                        ' Each pass assigns the same PPrintSetting object, so the settings do not
                        ' depend on the count; what the loop leaves behind is SECNO, which as a
                        ' For counter ends one past the limit, e.g. D(10) = 4 leaves SECNO = 5,
                        ' and stays 1 if D(10) is below 1.
                        For SECNO = 1 To D(10)
                            PrintDocument4.DefaultPageSettings = PPrintSetting
                            PrintDocument5.DefaultPageSettings = PPrintSetting
                            PrintDocument6.DefaultPageSettings = PPrintSetting
                            PrintDocument7.DefaultPageSettings = PPrintSetting
                            PrintDocument8.DefaultPageSettings = PPrintSetting
                        Next
                        PageSet()
                        Me.Show()
                    Catch ex As System.Exception
                        System.Windows.Forms.MessageBox.Show(ex.Message)
                    End Try
                ElseIf F9A = 10 Then
                    Try
                        PrintDocument1.DefaultPageSettings = PPrintSetting
                        PrintDocument2.DefaultPageSettings = PPrintSetting
                        PrintDocument3.DefaultPageSettings = PPrintSetting
                        ' This branch loops to F9A rather than D(10), so D(10) has no effect here
                        ' and SECNO ends at 11.
                        For SECNO = 1 To F9A
                            PrintDocument4.DefaultPageSettings = PPrintSetting
                            PrintDocument5.DefaultPageSettings = PPrintSetting
                            PrintDocument6.DefaultPageSettings = PPrintSetting
                            PrintDocument8.DefaultPageSettings = PPrintSetting
                        Next
                        PageSet()
                        Me.Show()
                    Catch ex As System.Exception
                        System.Windows.Forms.MessageBox.Show(ex.Message)
                    End Try
                Else
                    Try
                        PrintDocument1.DefaultPageSettings = PPrintSetting
                        PrintDocument2.DefaultPageSettings = PPrintSetting
                        PrintDocument3.DefaultPageSettings = PPrintSetting
                        ' Example with F9A = 3 and D(10) = 5: this loop runs for SECNO 1 to 3, the
                        ' next one for 4 and 5, and SECNO ends at 6.
                        For SECNO = 1 To F9A
                            PrintDocument4.DefaultPageSettings = PPrintSetting
                            PrintDocument5.DefaultPageSettings = PPrintSetting
                            PrintDocument6.DefaultPageSettings = PPrintSetting
                            PrintDocument8.DefaultPageSettings = PPrintSetting
                        Next
                        ' The remaining sections also get PrintDocument7. If D(10) is at or below
                        ' F9A, this loop runs zero times and the preview is refreshed as in the
                        ' other branches.
                        For SECNO = F9A + 1 To D(10)
                            PrintDocument4.DefaultPageSettings = PPrintSetting
                            PrintDocument5.DefaultPageSettings = PPrintSetting
                            PrintDocument6.DefaultPageSettings = PPrintSetting
                            PrintDocument7.DefaultPageSettings = PPrintSetting
                            PrintDocument8.DefaultPageSettings = PPrintSetting
                        Next
                        PageSet()
                        Me.Show()
                    Catch ex As System.Exception
                        System.Windows.Forms.MessageBox.Show(ex.Message)
                    End Try
                End If
            Case 2
                If F9A = 0 Then
                    Try
                        PrintDocument1.DefaultPageSettings = PPrintSetting
                        PrintDocument2.DefaultPageSettings = PPrintSetting
                        PrintDocument3.DefaultPageSettings = PPrintSetting
                        For SECNO = 1 To D(10)
                            ' SEC trails SECNO by one, so after D(10) = 4 passes SEC is 3; SEC is
                            ' set only in the loops that also set PrintDocument7, 12, 14, 15 and
                            ' 26 to 29.
                            SEC = SECNO - 1
                            PrintDocument4.DefaultPageSettings = PPrintSetting
                            PrintDocument9.DefaultPageSettings = PPrintSetting
                            PrintDocument10.DefaultPageSettings = PPrintSetting
                            PrintDocument7.DefaultPageSettings = PPrintSetting
                            PrintDocument11.DefaultPageSettings = PPrintSetting
                            PrintDocument12.DefaultPageSettings = PPrintSetting
                            PrintDocument14.DefaultPageSettings = PPrintSetting
                            PrintDocument15.DefaultPageSettings = PPrintSetting
                            PrintDocument24.DefaultPageSettings = PPrintSetting
                            PrintDocument26.DefaultPageSettings = PPrintSetting
                            PrintDocument27.DefaultPageSettings = PPrintSetting
                            PrintDocument28.DefaultPageSettings = PPrintSetting
                            PrintDocument25.DefaultPageSettings = PPrintSetting
                            PrintDocument29.DefaultPageSettings = PPrintSetting
                        Next
                        PageSet()
                        Me.Show()
                    Catch ex As System.Exception
                        System.Windows.Forms.MessageBox.Show(ex.Message)
                    End Try
                ElseIf F9A = 10 Then
                    Try
                        PrintDocument1.DefaultPageSettings = PPrintSetting
                        PrintDocument2.DefaultPageSettings = PPrintSetting
                        PrintDocument3.DefaultPageSettings = PPrintSetting
                        ' These passes set six documents each and leave SEC untouched, so SEC
                        ' keeps whatever value it had before this click.
                        For SECNO = 1 To F9A
                            PrintDocument4.DefaultPageSettings = PPrintSetting
                            PrintDocument9.DefaultPageSettings = PPrintSetting
                            PrintDocument10.DefaultPageSettings = PPrintSetting
                            PrintDocument11.DefaultPageSettings = PPrintSetting
                            PrintDocument24.DefaultPageSettings = PPrintSetting
                            PrintDocument25.DefaultPageSettings = PPrintSetting
                        Next
                        PageSet()
                        Me.Show()
                    Catch ex As System.Exception
                        System.Windows.Forms.MessageBox.Show(ex.Message)
                    End Try
                Else
                    Try
                        PrintDocument1.DefaultPageSettings = PPrintSetting
                        PrintDocument2.DefaultPageSettings = PPrintSetting
                        PrintDocument3.DefaultPageSettings = PPrintSetting
                        For SECNO = 1 To F9A
                            PrintDocument4.DefaultPageSettings = PPrintSetting
                            PrintDocument9.DefaultPageSettings = PPrintSetting
                            PrintDocument10.DefaultPageSettings = PPrintSetting
                            PrintDocument11.DefaultPageSettings = PPrintSetting
                            PrintDocument24.DefaultPageSettings = PPrintSetting
                            PrintDocument25.DefaultPageSettings = PPrintSetting
                        Next
                        ' If D(10) is at or below F9A this loop does not run and SEC is not
                        ' updated in this branch.
                        For SECNO = F9A + 1 To D(10)
                            SEC = SECNO - 1
                            PrintDocument4.DefaultPageSettings = PPrintSetting
                            PrintDocument9.DefaultPageSettings = PPrintSetting
                            PrintDocument10.DefaultPageSettings = PPrintSetting
                            PrintDocument7.DefaultPageSettings = PPrintSetting
                            PrintDocument11.DefaultPageSettings = PPrintSetting
                            PrintDocument12.DefaultPageSettings = PPrintSetting
                            PrintDocument14.DefaultPageSettings = PPrintSetting
                            PrintDocument15.DefaultPageSettings = PPrintSetting
                            PrintDocument24.DefaultPageSettings = PPrintSetting
                            PrintDocument26.DefaultPageSettings = PPrintSetting
                            PrintDocument27.DefaultPageSettings = PPrintSetting
                            PrintDocument28.DefaultPageSettings = PPrintSetting
                            PrintDocument25.DefaultPageSettings = PPrintSetting
                            PrintDocument29.DefaultPageSettings = PPrintSetting
                        Next
                        PageSet()
                        Me.Show()
                    Catch ex As System.Exception
                        System.Windows.Forms.MessageBox.Show(ex.Message)
                    End Try
                End If
            ' Case 3 adds PrintDocument16, 17, 19 to 22, 30 and 32 to the Case 1 set;
            ' PrintDocument7 and PrintDocument21 are set only for sections past F9A, or for every
            ' section when F9A = 0.
            Case 3
                If F9A = 0 Then
                    Try
                        PrintDocument1.DefaultPageSettings = PPrintSetting
                        PrintDocument2.DefaultPageSettings = PPrintSetting
                        PrintDocument3.DefaultPageSettings = PPrintSetting
                        For SECNO = 1 To D(10)
                            PrintDocument4.DefaultPageSettings = PPrintSetting
                            PrintDocument5.DefaultPageSettings = PPrintSetting
                            PrintDocument6.DefaultPageSettings = PPrintSetting
                            PrintDocument7.DefaultPageSettings = PPrintSetting
                            PrintDocument8.DefaultPageSettings = PPrintSetting
                            PrintDocument16.DefaultPageSettings = PPrintSetting
                            PrintDocument17.DefaultPageSettings = PPrintSetting
                            PrintDocument19.DefaultPageSettings = PPrintSetting
                            PrintDocument20.DefaultPageSettings = PPrintSetting
                            PrintDocument21.DefaultPageSettings = PPrintSetting
                            PrintDocument22.DefaultPageSettings = PPrintSetting
                            PrintDocument30.DefaultPageSettings = PPrintSetting
                            PrintDocument32.DefaultPageSettings = PPrintSetting
                        Next
                        PageSet()
                        Me.Show()
                    Catch ex As System.Exception
                        System.Windows.Forms.MessageBox.Show(ex.Message)
                    End Try
                ElseIf F9A = 10 Then
                    Try
                        PrintDocument1.DefaultPageSettings = PPrintSetting
                        PrintDocument2.DefaultPageSettings = PPrintSetting
                        PrintDocument3.DefaultPageSettings = PPrintSetting
                        ' Unlike the F9A = 10 branches of Cases 1 and 2, this loop runs to D(10),
                        ' so SECNO ends at D(10) + 1.
                        For SECNO = 1 To D(10)
                            PrintDocument4.DefaultPageSettings = PPrintSetting
                            PrintDocument5.DefaultPageSettings = PPrintSetting
                            PrintDocument6.DefaultPageSettings = PPrintSetting
                            PrintDocument8.DefaultPageSettings = PPrintSetting
                            PrintDocument16.DefaultPageSettings = PPrintSetting
                            PrintDocument17.DefaultPageSettings = PPrintSetting
                            PrintDocument19.DefaultPageSettings = PPrintSetting
                            PrintDocument20.DefaultPageSettings = PPrintSetting
                            PrintDocument22.DefaultPageSettings = PPrintSetting
                            PrintDocument30.DefaultPageSettings = PPrintSetting
                            PrintDocument32.DefaultPageSettings = PPrintSetting
                        Next
                        PageSet()
                        Me.Show()
                    Catch ex As System.Exception
                        System.Windows.Forms.MessageBox.Show(ex.Message)
                    End Try
                Else
                    Try
                        PrintDocument1.DefaultPageSettings = PPrintSetting
                        PrintDocument2.DefaultPageSettings = PPrintSetting
                        PrintDocument3.DefaultPageSettings = PPrintSetting
                        For SECNO = 1 To F9A
                            PrintDocument4.DefaultPageSettings = PPrintSetting
                            PrintDocument5.DefaultPageSettings = PPrintSetting
                            PrintDocument6.DefaultPageSettings = PPrintSetting
                            PrintDocument8.DefaultPageSettings = PPrintSetting
                            PrintDocument16.DefaultPageSettings = PPrintSetting
                            PrintDocument17.DefaultPageSettings = PPrintSetting
                            PrintDocument19.DefaultPageSettings = PPrintSetting
                            PrintDocument20.DefaultPageSettings = PPrintSetting
                            PrintDocument22.DefaultPageSettings = PPrintSetting
                            PrintDocument30.DefaultPageSettings = PPrintSetting
                            PrintDocument32.DefaultPageSettings = PPrintSetting
                        Next
                        ' Example with F9A = 2 and D(10) = 4: two passes of 11 documents, then two
                        ' of 13, matching the bound 3 + 11 * 2 + 2 * 13 = 51 that NumericUpDown1
                        ' computes.
                        For SECNO = F9A + 1 To D(10)
                            PrintDocument4.DefaultPageSettings = PPrintSetting
                            PrintDocument5.DefaultPageSettings = PPrintSetting
                            PrintDocument6.DefaultPageSettings = PPrintSetting
                            PrintDocument7.DefaultPageSettings = PPrintSetting
                            PrintDocument8.DefaultPageSettings = PPrintSetting
                            PrintDocument16.DefaultPageSettings = PPrintSetting
                            PrintDocument17.DefaultPageSettings = PPrintSetting
                            PrintDocument19.DefaultPageSettings = PPrintSetting
                            PrintDocument20.DefaultPageSettings = PPrintSetting
                            PrintDocument21.DefaultPageSettings = PPrintSetting
                            PrintDocument22.DefaultPageSettings = PPrintSetting
                            PrintDocument30.DefaultPageSettings = PPrintSetting
                            PrintDocument32.DefaultPageSettings = PPrintSetting
                        Next
                        PageSet()
                        Me.Show()

                    Catch ex As System.Exception
                        System.Windows.Forms.MessageBox.Show(ex.Message)
                    End Try
                End If
            ' Case 4 ignores F9A, as the D(0) = 4 bound in NumericUpDown1 does, and sets
            ' PrintDocument23 and 31 where Case 3 sets PrintDocument7 and 21.
            Case 4
                Try
                    PrintDocument1.DefaultPageSettings = PPrintSetting
                    PrintDocument2.DefaultPageSettings = PPrintSetting
                    PrintDocument3.DefaultPageSettings = PPrintSetting
                    For SECNO = 1 To D(10)
                        PrintDocument4.DefaultPageSettings = PPrintSetting
                        PrintDocument5.DefaultPageSettings = PPrintSetting
                        PrintDocument6.DefaultPageSettings = PPrintSetting
                        PrintDocument8.DefaultPageSettings = PPrintSetting
                        PrintDocument16.DefaultPageSettings = PPrintSetting
                        PrintDocument17.DefaultPageSettings = PPrintSetting
                        PrintDocument19.DefaultPageSettings = PPrintSetting
                        PrintDocument20.DefaultPageSettings = PPrintSetting
                        PrintDocument22.DefaultPageSettings = PPrintSetting
                        PrintDocument30.DefaultPageSettings = PPrintSetting
                        PrintDocument23.DefaultPageSettings = PPrintSetting
                        PrintDocument31.DefaultPageSettings = PPrintSetting
                        PrintDocument32.DefaultPageSettings = PPrintSetting
                    Next
                    ' As in the other cases, PageSet and Me.Show sit inside the Try, so an
                    ' exception from any assignment skips the refresh and is only shown in a
                    ' message box.
                    PageSet()
                    Me.Show()

                Catch ex As System.Exception
                    System.Windows.Forms.MessageBox.Show(ex.Message)
                End Try
        End Select
    End Sub

End Class
