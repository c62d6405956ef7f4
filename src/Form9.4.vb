Partial Public Class Form9
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' TextBox1 to TextBox70 form ten groups of seven, in this order: level, computed value,
    ''' allowed value, two moments, then two stresses.
    ''' </summary>
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents TextBox8 As TextBox
    Friend WithEvents TextBox9 As TextBox
    Friend WithEvents TextBox10 As TextBox
    Friend WithEvents TextBox11 As TextBox
    Friend WithEvents TextBox12 As TextBox
    Friend WithEvents TextBox13 As TextBox
    Friend WithEvents TextBox14 As TextBox
    Friend WithEvents TextBox15 As TextBox
    Friend WithEvents TextBox16 As TextBox
    Friend WithEvents TextBox17 As TextBox
    Friend WithEvents TextBox18 As TextBox
    Friend WithEvents TextBox19 As TextBox
    Friend WithEvents TextBox20 As TextBox
    Friend WithEvents TextBox21 As TextBox
    Friend WithEvents TextBox22 As TextBox
    Friend WithEvents TextBox23 As TextBox
    Friend WithEvents TextBox24 As TextBox
    Friend WithEvents TextBox25 As TextBox
    Friend WithEvents TextBox26 As TextBox
    Friend WithEvents TextBox27 As TextBox
    Friend WithEvents TextBox28 As TextBox
    Friend WithEvents TextBox29 As TextBox
    Friend WithEvents TextBox30 As TextBox
    Friend WithEvents TextBox31 As TextBox
    Friend WithEvents TextBox32 As TextBox
    Friend WithEvents TextBox33 As TextBox
    Friend WithEvents TextBox34 As TextBox
    Friend WithEvents TextBox35 As TextBox
    Friend WithEvents TextBox36 As TextBox
    Friend WithEvents TextBox37 As TextBox
    Friend WithEvents TextBox38 As TextBox
    Friend WithEvents TextBox39 As TextBox
    Friend WithEvents TextBox40 As TextBox
    Friend WithEvents TextBox41 As TextBox
    Friend WithEvents TextBox42 As TextBox
    Friend WithEvents TextBox43 As TextBox
    Friend WithEvents TextBox44 As TextBox
    Friend WithEvents TextBox45 As TextBox
    Friend WithEvents TextBox46 As TextBox
    Friend WithEvents TextBox47 As TextBox
    Friend WithEvents TextBox48 As TextBox
    Friend WithEvents TextBox49 As TextBox
    Friend WithEvents TextBox50 As TextBox
    Friend WithEvents TextBox51 As TextBox
    Friend WithEvents TextBox52 As TextBox
    Friend WithEvents TextBox53 As TextBox
    Friend WithEvents TextBox54 As TextBox
    Friend WithEvents TextBox55 As TextBox
    Friend WithEvents TextBox56 As TextBox
    Friend WithEvents TextBox57 As TextBox
    Friend WithEvents TextBox58 As TextBox
    Friend WithEvents TextBox59 As TextBox
    Friend WithEvents TextBox60 As TextBox
    Friend WithEvents TextBox61 As TextBox
    Friend WithEvents TextBox62 As TextBox
    Friend WithEvents TextBox63 As TextBox
    Friend WithEvents TextBox64 As TextBox
    Friend WithEvents TextBox65 As TextBox
    Friend WithEvents TextBox66 As TextBox
    Friend WithEvents TextBox67 As TextBox
    Friend WithEvents TextBox68 As TextBox
    Friend WithEvents TextBox69 As TextBox
    Friend WithEvents TextBox70 As TextBox

    Private Sub TextBoxWrite()
        ' The upper bound I5 is read once, when the loop starts. Sections numbered above I5 are
        ' not touched, so they keep the text and colour from any earlier call. For example, after
        ' a call with I5 = 8, a call with I5 = 6 leaves sections 7 and 8 showing their earlier
        ' values. With I5 below 1 the body never runs and nothing on the form changes.
        For I = 1 To I5
            Select Case I
                ' Section 1 reads row 0 and fills TextBox1 to TextBox7.
                Case 1
                    ' Format follows the current culture's decimal and group separators. The level
                    ' shows three decimals, and the moments and stresses show one. The colour
                    ' tests use the unrounded values.
                    TextBox1.Text = Format(H(0, 0), "##0.000")
                    ' A comma between digit placeholders groups the number by the culture's group
                    ' sizes, so "#,##0.000" here and "###,##0.000" on the next line give the same
                    ' text. With English separators 1234.5 shows as "1,234.500". The level pattern
                    ' above has no comma and would show it as "1234.500". Placeholders never cut
                    ' off leading digits, so large values print in full.
                    TextBox2.Text = Format(SL(0, 0), "#,##0.000")
                    TextBox3.Text = Format(SL(0, 1), "###,##0.000")
                    ' The two moments are only displayed. No test in this method sets their
                    ' ForeColor, so they keep whatever colour the form gives them.
                    TextBox4.Text = Format(MN(0, 0), "###,##0.0")
                    TextBox5.Text = Format(MN(0, 1), "###,##0.0")
                    ' This box is written here but coloured at the end of the case. The tests read
                    ' only the arrays and D and never the boxes, so moving them before or after
                    ' the writes changes nothing.
                    TextBox6.Text = Format(SL(0, 7), "###,##0.0")
                    ' The seventh box is written and coloured only when H(0, 2) equals exactly 1.
                    ' For any other value its text and colour stay as an earlier call left them.
                    If H(0, 2) = 1 Then
                        ' Text and colour both sit inside this branch, so they change together.
                        ' When the branch is skipped, the box keeps the number and colour from the
                        ' last call that entered it.
                        TextBox7.Text = Format(SL(0, 10), "###,##0.0")
                        ' The stress limit is D(23) times D(14), and the test is strict. With
                        ' D(23) = 0.5 and D(14) = 200 the limit is 100, so 100.0 stays black but
                        ' 100.04 turns red, although both display as "100.0". A negative SL(0, 4)
                        ' turns the box red whatever the stress is.
                        If SL(0, 10) > D(23) * D(14) Or SL(0, 4) < 0 Then TextBox7.ForeColor = Color.Red Else TextBox7.ForeColor = Color.Black
                    End If
                    ' The box turns red only when the computed value is strictly above the allowed
                    ' one. Equal values stay black.
                    If SL(0, 0) > SL(0, 1) Then TextBox2.ForeColor = Color.Red Else TextBox2.ForeColor = Color.Black
                    ' This is the same rule as the seventh box, with D(22) in place of D(23) and
                    ' SL(0, 3) as the sign check. Every colour test sets black in its Else branch,
                    ' so a box that was red on an earlier call clears once its value is back
                    ' within limits.
                    If SL(0, 7) > D(22) * D(14) Or SL(0, 3) < 0 Then TextBox6.ForeColor = Color.Red Else TextBox6.ForeColor = Color.Black
                ' Cases 2 to 10 repeat case 1, using row I-1 and text boxes shifted by seven per
                ' section. A change made to one case has to be made in all ten, or the sections
                ' will be checked differently.
                Case 2
                    ' Section 2 reads row 1 and fills TextBox8 to TextBox14, with the colour rules
                    ' of section 1.
                    TextBox8.Text = Format(H(1, 0), "##0.000")
                    TextBox9.Text = Format(SL(1, 0), "#,##0.000")
                    TextBox10.Text = Format(SL(1, 1), "###,##0.000")
                    TextBox11.Text = Format(MN(1, 0), "###,##0.0")
                    TextBox12.Text = Format(MN(1, 1), "###,##0.0")
                    TextBox13.Text = Format(SL(1, 7), "###,##0.0")
                    If H(1, 2) = 1 Then
                        TextBox14.Text = Format(SL(1, 10), "###,##0.0")
                        ' In Visual Basic, Or evaluates both comparisons even when the first one
                        ' is already true. Here both sides are plain reads, so the result matches
                        ' OrElse.
                        If SL(1, 10) > D(23) * D(14) Or SL(1, 4) < 0 Then TextBox14.ForeColor = Color.Red Else TextBox14.ForeColor = Color.Black
                    End If
                    If SL(1, 0) > SL(1, 1) Then TextBox9.ForeColor = Color.Red Else TextBox9.ForeColor = Color.Black
                    If SL(1, 7) > D(22) * D(14) Or SL(1, 3) < 0 Then TextBox13.ForeColor = Color.Red Else TextBox13.ForeColor = Color.Black
                ' Section 3 reads row 2 and fills TextBox15 to TextBox21.
                Case 3
                    TextBox15.Text = Format(H(2, 0), "##0.000")
                    TextBox16.Text = Format(SL(2, 0), "#,##0.000")
                    TextBox17.Text = Format(SL(2, 1), "###,##0.000")
                    TextBox18.Text = Format(MN(2, 0), "###,##0.0")
                    TextBox19.Text = Format(MN(2, 1), "###,##0.0")
                    TextBox20.Text = Format(SL(2, 7), "###,##0.0")
                    If H(2, 2) = 1 Then
                        TextBox21.Text = Format(SL(2, 10), "###,##0.0")
                        If SL(2, 10) > D(23) * D(14) Or SL(2, 4) < 0 Then TextBox21.ForeColor = Color.Red Else TextBox21.ForeColor = Color.Black
                    End If
                    If SL(2, 0) > SL(2, 1) Then TextBox16.ForeColor = Color.Red Else TextBox16.ForeColor = Color.Black
                    If SL(2, 7) > D(22) * D(14) Or SL(2, 3) < 0 Then TextBox20.ForeColor = Color.Red Else TextBox20.ForeColor = Color.Black
                Case 4
                    ' Section 4 shows how the mapping works. The row is 4 - 1 = 3, the first box
                    ' is 7*3 + 1 = 22 and the last is 7*4 = 28, so TextBox28 is the box written
                    ' only when H(3, 2) = 1.
                    TextBox22.Text = Format(H(3, 0), "##0.000")
                    TextBox23.Text = Format(SL(3, 0), "#,##0.000")
                    TextBox24.Text = Format(SL(3, 1), "###,##0.000")
                    TextBox25.Text = Format(MN(3, 0), "###,##0.0")
                    TextBox26.Text = Format(MN(3, 1), "###,##0.0")
                    TextBox27.Text = Format(SL(3, 7), "###,##0.0")
                    If H(3, 2) = 1 Then
                        TextBox28.Text = Format(SL(3, 10), "###,##0.0")
                        If SL(3, 10) > D(23) * D(14) Or SL(3, 4) < 0 Then TextBox28.ForeColor = Color.Red Else TextBox28.ForeColor = Color.Black
                    End If
                    If SL(3, 0) > SL(3, 1) Then TextBox23.ForeColor = Color.Red Else TextBox23.ForeColor = Color.Black
                    If SL(3, 7) > D(22) * D(14) Or SL(3, 3) < 0 Then TextBox27.ForeColor = Color.Red Else TextBox27.ForeColor = Color.Black
                ' Section 5 reads row 4 and fills TextBox29 to TextBox35.
                Case 5
                    TextBox29.Text = Format(H(4, 0), "##0.000")
                    TextBox30.Text = Format(SL(4, 0), "#,##0.000")
                    TextBox31.Text = Format(SL(4, 1), "###,##0.000")
                    TextBox32.Text = Format(MN(4, 0), "###,##0.0")
                    TextBox33.Text = Format(MN(4, 1), "###,##0.0")
                    TextBox34.Text = Format(SL(4, 7), "###,##0.0")
                    If H(4, 2) = 1 Then
                        TextBox35.Text = Format(SL(4, 10), "###,##0.0")
                        If SL(4, 10) > D(23) * D(14) Or SL(4, 4) < 0 Then TextBox35.ForeColor = Color.Red Else TextBox35.ForeColor = Color.Black
                    End If
                    If SL(4, 0) > SL(4, 1) Then TextBox30.ForeColor = Color.Red Else TextBox30.ForeColor = Color.Black
                    If SL(4, 7) > D(22) * D(14) Or SL(4, 3) < 0 Then TextBox34.ForeColor = Color.Red Else TextBox34.ForeColor = Color.Black
                ' Section 6 reads row 5 and fills TextBox36 to TextBox42.
                Case 6
                    TextBox36.Text = Format(H(5, 0), "##0.000")
                    TextBox37.Text = Format(SL(5, 0), "#,##0.000")
                    TextBox38.Text = Format(SL(5, 1), "###,##0.000")
                    TextBox39.Text = Format(MN(5, 0), "###,##0.0")
                    TextBox40.Text = Format(MN(5, 1), "###,##0.0")
                    TextBox41.Text = Format(SL(5, 7), "###,##0.0")
                    If H(5, 2) = 1 Then
                        TextBox42.Text = Format(SL(5, 10), "###,##0.0")
                        If SL(5, 10) > D(23) * D(14) Or SL(5, 4) < 0 Then TextBox42.ForeColor = Color.Red Else TextBox42.ForeColor = Color.Black
                    End If
                    If SL(5, 0) > SL(5, 1) Then TextBox37.ForeColor = Color.Red Else TextBox37.ForeColor = Color.Black
                    If SL(5, 7) > D(22) * D(14) Or SL(5, 3) < 0 Then TextBox41.ForeColor = Color.Red Else TextBox41.ForeColor = Color.Black
                ' Section 7 reads row 6 and fills TextBox43 to TextBox49.
                Case 7
                    TextBox43.Text = Format(H(6, 0), "##0.000")
                    TextBox44.Text = Format(SL(6, 0), "#,##0.000")
                    TextBox45.Text = Format(SL(6, 1), "###,##0.000")
                    TextBox46.Text = Format(MN(6, 0), "###,##0.0")
                    TextBox47.Text = Format(MN(6, 1), "###,##0.0")
                    TextBox48.Text = Format(SL(6, 7), "###,##0.0")
                    If H(6, 2) = 1 Then
                        TextBox49.Text = Format(SL(6, 10), "###,##0.0")
                        If SL(6, 10) > D(23) * D(14) Or SL(6, 4) < 0 Then TextBox49.ForeColor = Color.Red Else TextBox49.ForeColor = Color.Black
                    End If
                    If SL(6, 0) > SL(6, 1) Then TextBox44.ForeColor = Color.Red Else TextBox44.ForeColor = Color.Black
                    If SL(6, 7) > D(22) * D(14) Or SL(6, 3) < 0 Then TextBox48.ForeColor = Color.Red Else TextBox48.ForeColor = Color.Black
                ' Section 8 reads row 7 and fills TextBox50 to TextBox56.
                Case 8
                    TextBox50.Text = Format(H(7, 0), "##0.000")
                    TextBox51.Text = Format(SL(7, 0), "#,##0.000")
                    TextBox52.Text = Format(SL(7, 1), "###,##0.000")
                    TextBox53.Text = Format(MN(7, 0), "###,##0.0")
                    TextBox54.Text = Format(MN(7, 1), "###,##0.0")
                    TextBox55.Text = Format(SL(7, 7), "###,##0.0")
                    If H(7, 2) = 1 Then
                        TextBox56.Text = Format(SL(7, 10), "###,##0.0")
                        If SL(7, 10) > D(23) * D(14) Or SL(7, 4) < 0 Then TextBox56.ForeColor = Color.Red Else TextBox56.ForeColor = Color.Black
                    End If
                    If SL(7, 0) > SL(7, 1) Then TextBox51.ForeColor = Color.Red Else TextBox51.ForeColor = Color.Black
                    If SL(7, 7) > D(22) * D(14) Or SL(7, 3) < 0 Then TextBox55.ForeColor = Color.Red Else TextBox55.ForeColor = Color.Black
                ' Section 9 reads row 8 and fills TextBox57 to TextBox63.
                Case 9
                    TextBox57.Text = Format(H(8, 0), "##0.000")
                    TextBox58.Text = Format(SL(8, 0), "#,##0.000")
                    TextBox59.Text = Format(SL(8, 1), "###,##0.000")
                    TextBox60.Text = Format(MN(8, 0), "###,##0.0")
                    TextBox61.Text = Format(MN(8, 1), "###,##0.0")
                    TextBox62.Text = Format(SL(8, 7), "###,##0.0")
                    If H(8, 2) = 1 Then
                        TextBox63.Text = Format(SL(8, 10), "###,##0.0")
                        If SL(8, 10) > D(23) * D(14) Or SL(8, 4) < 0 Then TextBox63.ForeColor = Color.Red Else TextBox63.ForeColor = Color.Black
                    End If
                    If SL(8, 0) > SL(8, 1) Then TextBox58.ForeColor = Color.Red Else TextBox58.ForeColor = Color.Black
                    If SL(8, 7) > D(22) * D(14) Or SL(8, 3) < 0 Then TextBox62.ForeColor = Color.Red Else TextBox62.ForeColor = Color.Black
                ' Section 10 is the last one with boxes. It reads row 9 and fills TextBox64 to
                ' TextBox70, so this method never reads rows 10 and above of H, SL or MN.
                Case 10
                    TextBox64.Text = Format(H(9, 0), "##0.000")
                    TextBox65.Text = Format(SL(9, 0), "#,##0.000")
                    TextBox66.Text = Format(SL(9, 1), "###,##0.000")
                    TextBox67.Text = Format(MN(9, 0), "###,##0.0")
                    TextBox68.Text = Format(MN(9, 1), "###,##0.0")
                    TextBox69.Text = Format(SL(9, 7), "###,##0.0")
                    If H(9, 2) = 1 Then
                        ' TextBox70 is the last box the method writes, and like every seventh box
                        ' of a section it is set only inside this branch.
                        TextBox70.Text = Format(SL(9, 10), "###,##0.0")
                        ' With D(23) = 0.8 and D(14) = 250 the limit is 200, so SL(9, 10) = 200.05
                        ' is red and 200 is black. If SL(9, 4) is -1, the box is red even when
                        ' SL(9, 10) is 0.
                        If SL(9, 10) > D(23) * D(14) Or SL(9, 4) < 0 Then TextBox70.ForeColor = Color.Red Else TextBox70.ForeColor = Color.Black
                    End If
                    ' With SL(9, 1) = 12.5, a computed value of 12.5 stays black while 12.5001
                    ' turns red, although both display as "12.500".
                    If SL(9, 0) > SL(9, 1) Then TextBox65.ForeColor = Color.Red Else TextBox65.ForeColor = Color.Black
                    ' With D(22) = 0.6 and D(14) = 250 the limit is 150. SL(9, 7) = 149.9 with
                    ' SL(9, 3) = 2 stays black, but the same stress with SL(9, 3) = -0.1 turns
                    ' red. This is the last write of the loop, and nothing afterwards resets the
                    ' sections above I5.
                    If SL(9, 7) > D(22) * D(14) Or SL(9, 3) < 0 Then TextBox69.ForeColor = Color.Red Else TextBox69.ForeColor = Color.Black
            End Select 'I
        Next I
    End Sub
End Class
