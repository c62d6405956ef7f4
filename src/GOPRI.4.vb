' Drives a print preview window. A click on ButtonC stores TextBoxC's text as ComName in savefile,
' then copies the shared PPrintSetting onto the PrintDocument components chosen by D(0) and F9A,
' and finally calls PageSet and shows the form. Button6 and Button3 change drawing state (WAKUSEN,
' the font dialog) and call PageSet again, while ComboBox6 only changes the preview zoom.
' PrintArea and GridLine draw onto a Graphics passed to them and both work from the shared box
' XXTOP, YYTOP, XXWIDTH and YYHEIGHT, so those values must be set before either is called.
Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    Private Sub ButtonC_Click(sender As Object, e As EventArgs) Handles ButtonC.Click
        ' FreeFile returns a file number not currently in use, and filenum keeps it so that
        ' FileOpen, FilePut and FileClose all act on the same handle.
        filenum = FreeFile()

        ' Random mode lets FilePut address a record by number, and a record length of -1 keeps the
        ' default length.
        FileOpen(filenum, savefile, OpenMode.Random, OpenAccess.Default, OpenShare.Default,
           -1)
        ComName = TextBoxC.Text
        ' Only record 2 (ComName, as Form5, Form9 and Form10 read it) of savefile is written, so the
        ' other records in that file keep their contents.
        FilePut(filenum, ComName, 2)
        ' The file is closed before any printing work, so an exception inside the Try blocks below
        ' cannot leave it open.
        FileClose(filenum)
        ' D(0) picks which group of PrintDocuments receives the page settings. A value outside 1
        ' to 4 matches no Case, so only the file write happens and neither PageSet nor Me.Show
        ' runs.
        Select Case D(0)

            Case 1 ''１
                ' F9A splits the sections counted by D(10) into two runs. With 0 every section
                ' gets the full set of documents, with 10 only the reduced set is used, and any
                ' other value gives sections 1 to F9A the reduced set and the rest the full set.
                If F9A = 0 Then
                    Try
                        ' PrintDocument1 to 3 get the settings once, outside the section loop.
                        PrintDocument1.DefaultPageSettings = PPrintSetting
                        PrintDocument2.DefaultPageSettings = PPrintSetting
                        PrintDocument3.DefaultPageSettings = PPrintSetting
                        ' Each pass assigns the same PPrintSetting object, so the documents end up
                        ' the same whether D(10) is 1 or 5. If D(10) is below 1 the body never
                        ' runs, and PrintDocument4 to 8 keep their earlier settings.
                        For SECNO = 1 To D(10)
                            PrintDocument4.DefaultPageSettings = PPrintSetting : PrintDocument5.DefaultPageSettings = PPrintSetting : PrintDocument6.DefaultPageSettings = PPrintSetting : PrintDocument7.DefaultPageSettings = PPrintSetting : PrintDocument8.DefaultPageSettings = PPrintSetting
                        Next SECNO
                        ' PageSet runs only after every assignment in the Try has succeeded. An
                        ' exception skips both PageSet and Me.Show and only shows the message.
                        PageSet()
                        Me.Show()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                ElseIf F9A = 10 Then
                    Try
                        PrintDocument1.DefaultPageSettings = PPrintSetting
                        PrintDocument2.DefaultPageSettings = PPrintSetting
                        PrintDocument3.DefaultPageSettings = PPrintSetting
                        ' With F9A at 10, this loop runs ten times whatever D(10) holds, and
                        ' PrintDocument7 is not assigned.
                        For SECNO = 1 To F9A
                            PrintDocument4.DefaultPageSettings = PPrintSetting : PrintDocument5.DefaultPageSettings = PPrintSetting : PrintDocument6.DefaultPageSettings = PPrintSetting : PrintDocument8.DefaultPageSettings = PPrintSetting
                        Next SECNO

                        PageSet()
                        Me.Show()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                Else
                    Try
                        PrintDocument1.DefaultPageSettings = PPrintSetting
                        PrintDocument2.DefaultPageSettings = PPrintSetting
                        PrintDocument3.DefaultPageSettings = PPrintSetting
                        ' For example, F9A 3 and D(10) 5 run this loop three times without
                        ' PrintDocument7, then run the next loop twice with it.
                        For SECNO = 1 To F9A
                            PrintDocument4.DefaultPageSettings = PPrintSetting : PrintDocument5.DefaultPageSettings = PPrintSetting : PrintDocument6.DefaultPageSettings = PPrintSetting : PrintDocument8.DefaultPageSettings = PPrintSetting

                        Next SECNO
                        ' If F9A is at least D(10), this range is empty and PrintDocument7 never
                        ' receives the settings in this branch.
                        For SECNO = F9A + 1 To D(10)
                            PrintDocument4.DefaultPageSettings = PPrintSetting : PrintDocument5.DefaultPageSettings = PPrintSetting : PrintDocument6.DefaultPageSettings = PPrintSetting : PrintDocument7.DefaultPageSettings = PPrintSetting : PrintDocument8.DefaultPageSettings = PPrintSetting

                        Next SECNO
                        PageSet()
                        Me.Show()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                End If
            Case 2 ''２
                If F9A = 0 Then

                    Try
                        PrintDocument1.DefaultPageSettings = PPrintSetting
                        PrintDocument2.DefaultPageSettings = PPrintSetting
                        PrintDocument3.DefaultPageSettings = PPrintSetting
                        For SECNO = 1 To D(10)
                            ' SEC trails SECNO by one, so when the loop ends SEC holds D(10) - 1
                            ' (for example 4 when D(10) is 5), while SECNO has moved on to D(10) +
                            ' 1. If the loop does not run, SEC keeps its earlier value.
                            SEC = SECNO - 1
                            PrintDocument4.DefaultPageSettings = PPrintSetting : PrintDocument9.DefaultPageSettings = PPrintSetting : PrintDocument10.DefaultPageSettings = PPrintSetting : PrintDocument7.DefaultPageSettings = PPrintSetting : PrintDocument11.DefaultPageSettings = PPrintSetting _
                            : PrintDocument12.DefaultPageSettings = PPrintSetting : PrintDocument14.DefaultPageSettings = PPrintSetting : PrintDocument15.DefaultPageSettings = PPrintSetting : PrintDocument24.DefaultPageSettings = PPrintSetting : PrintDocument26.DefaultPageSettings = PPrintSetting _
                            : PrintDocument27.DefaultPageSettings = PPrintSetting : PrintDocument28.DefaultPageSettings = PPrintSetting : PrintDocument25.DefaultPageSettings = PPrintSetting : PrintDocument29.DefaultPageSettings = PPrintSetting
                        Next SECNO
                        PageSet()
                        Me.Show()

                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                ElseIf F9A = 10 Then

                    Try
                        PrintDocument1.DefaultPageSettings = PPrintSetting
                        PrintDocument2.DefaultPageSettings = PPrintSetting
                        PrintDocument3.DefaultPageSettings = PPrintSetting

                        For SECNO = 1 To F9A
                            ' The reduced set for case 2 is PrintDocument4, 9, 10, 11, 24 and 25.
                            ' The full set adds 7, 12, 14, 15, 26, 27, 28 and 29.
                            PrintDocument4.DefaultPageSettings = PPrintSetting : PrintDocument9.DefaultPageSettings = PPrintSetting : PrintDocument10.DefaultPageSettings = PPrintSetting : PrintDocument11.DefaultPageSettings = PPrintSetting : PrintDocument24.DefaultPageSettings = PPrintSetting _
                            : PrintDocument25.DefaultPageSettings = PPrintSetting
                        Next SECNO

                        PageSet()
                        Me.Show()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                Else
                    Try
                        PrintDocument1.DefaultPageSettings = PPrintSetting
                        PrintDocument2.DefaultPageSettings = PPrintSetting
                        PrintDocument3.DefaultPageSettings = PPrintSetting
                        For SECNO = 1 To F9A
                            PrintDocument4.DefaultPageSettings = PPrintSetting : PrintDocument9.DefaultPageSettings = PPrintSetting : PrintDocument10.DefaultPageSettings = PPrintSetting : PrintDocument11.DefaultPageSettings = PPrintSetting : PrintDocument24.DefaultPageSettings = PPrintSetting _
                            : PrintDocument25.DefaultPageSettings = PPrintSetting
                        Next SECNO
                        For SECNO = F9A + 1 To D(10)
                            ' In this branch SEC is set only in the second loop. It ends as D(10)
                            ' - 1 only when F9A is below D(10); otherwise it keeps the value it
                            ' had before the click.
                            SEC = SECNO - 1
                            PrintDocument4.DefaultPageSettings = PPrintSetting : PrintDocument9.DefaultPageSettings = PPrintSetting : PrintDocument10.DefaultPageSettings = PPrintSetting : PrintDocument7.DefaultPageSettings = PPrintSetting : PrintDocument11.DefaultPageSettings = PPrintSetting _
                            : PrintDocument12.DefaultPageSettings = PPrintSetting : PrintDocument14.DefaultPageSettings = PPrintSetting : PrintDocument15.DefaultPageSettings = PPrintSetting : PrintDocument24.DefaultPageSettings = PPrintSetting : PrintDocument26.DefaultPageSettings = PPrintSetting _
                            : PrintDocument27.DefaultPageSettings = PPrintSetting : PrintDocument28.DefaultPageSettings = PPrintSetting : PrintDocument25.DefaultPageSettings = PPrintSetting : PrintDocument29.DefaultPageSettings = PPrintSetting
                        Next SECNO
                        PageSet()
                        Me.Show()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                End If

            Case 3 ''３
                If F9A = 0 Then
                    Try
                        PrintDocument1.DefaultPageSettings = PPrintSetting
                        PrintDocument2.DefaultPageSettings = PPrintSetting
                        PrintDocument3.DefaultPageSettings = PPrintSetting
                        For SECNO = 1 To D(10)
                            SEC = SECNO - 1
                            PrintDocument4.DefaultPageSettings = PPrintSetting : PrintDocument5.DefaultPageSettings = PPrintSetting : PrintDocument6.DefaultPageSettings = PPrintSetting : PrintDocument7.DefaultPageSettings = PPrintSetting : PrintDocument8.DefaultPageSettings = PPrintSetting
                            ' Case 3 takes case 1's documents and adds PrintDocument16, 17, 19 to
                            ' 22, 30 and 32.
                            PrintDocument16.DefaultPageSettings = PPrintSetting : PrintDocument17.DefaultPageSettings = PPrintSetting : PrintDocument19.DefaultPageSettings = PPrintSetting : PrintDocument20.DefaultPageSettings = PPrintSetting : PrintDocument21.DefaultPageSettings = PPrintSetting _
                                : PrintDocument22.DefaultPageSettings = PPrintSetting : PrintDocument30.DefaultPageSettings = PPrintSetting : PrintDocument32.DefaultPageSettings = PPrintSetting
                        Next SECNO
                        PageSet()
                        Me.Show()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                ElseIf F9A = 10 Then
                    Try
                        PrintDocument1.DefaultPageSettings = PPrintSetting
                        PrintDocument2.DefaultPageSettings = PPrintSetting
                        PrintDocument3.DefaultPageSettings = PPrintSetting

                        For SECNO = 1 To F9A
                            ' The reduced set for case 3 leaves out PrintDocument7 and 21, which
                            ' only the full-set loops assign.
                            PrintDocument4.DefaultPageSettings = PPrintSetting : PrintDocument5.DefaultPageSettings = PPrintSetting : PrintDocument6.DefaultPageSettings = PPrintSetting : PrintDocument8.DefaultPageSettings = PPrintSetting : PrintDocument16.DefaultPageSettings = PPrintSetting : PrintDocument17.DefaultPageSettings = PPrintSetting _
        : PrintDocument19.DefaultPageSettings = PPrintSetting : PrintDocument20.DefaultPageSettings = PPrintSetting : PrintDocument22.DefaultPageSettings = PPrintSetting _
        : PrintDocument30.DefaultPageSettings = PPrintSetting : PrintDocument32.DefaultPageSettings = PPrintSetting
                        Next SECNO

                        PageSet()
                        Me.Show()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                Else

                    Try
                        PrintDocument1.DefaultPageSettings = PPrintSetting
                        PrintDocument2.DefaultPageSettings = PPrintSetting
                        PrintDocument3.DefaultPageSettings = PPrintSetting
                        For SECNO = 1 To F9A
                            PrintDocument4.DefaultPageSettings = PPrintSetting : PrintDocument5.DefaultPageSettings = PPrintSetting : PrintDocument6.DefaultPageSettings = PPrintSetting : PrintDocument8.DefaultPageSettings = PPrintSetting : PrintDocument16.DefaultPageSettings = PPrintSetting : PrintDocument17.DefaultPageSettings = PPrintSetting _
     : PrintDocument19.DefaultPageSettings = PPrintSetting : PrintDocument20.DefaultPageSettings = PPrintSetting : PrintDocument22.DefaultPageSettings = PPrintSetting _
     : PrintDocument30.DefaultPageSettings = PPrintSetting : PrintDocument32.DefaultPageSettings = PPrintSetting

                        Next SECNO
                        For SECNO = F9A + 1 To D(10)
                            SEC = SECNO - 1
                            PrintDocument4.DefaultPageSettings = PPrintSetting : PrintDocument5.DefaultPageSettings = PPrintSetting : PrintDocument6.DefaultPageSettings = PPrintSetting : PrintDocument7.DefaultPageSettings = PPrintSetting : PrintDocument8.DefaultPageSettings = PPrintSetting
                            PrintDocument16.DefaultPageSettings = PPrintSetting : PrintDocument17.DefaultPageSettings = PPrintSetting : PrintDocument19.DefaultPageSettings = PPrintSetting : PrintDocument20.DefaultPageSettings = PPrintSetting : PrintDocument21.DefaultPageSettings = PPrintSetting _
                                : PrintDocument22.DefaultPageSettings = PPrintSetting : PrintDocument30.DefaultPageSettings = PPrintSetting : PrintDocument32.DefaultPageSettings = PPrintSetting
                        Next SECNO
                        PageSet()
                        Me.Show()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                End If
            Case 4 ''４

                ' Case 4 ignores F9A and gives every section the same list. This list includes
                ' PrintDocument23 and 31, which no other case assigns, and leaves out 7 and 21.
                Try
                    PrintDocument1.DefaultPageSettings = PPrintSetting
                    PrintDocument2.DefaultPageSettings = PPrintSetting
                    PrintDocument3.DefaultPageSettings = PPrintSetting

                    For SECNO = 1 To D(10)
                        PrintDocument4.DefaultPageSettings = PPrintSetting : PrintDocument5.DefaultPageSettings = PPrintSetting : PrintDocument6.DefaultPageSettings = PPrintSetting _
            : PrintDocument8.DefaultPageSettings = PPrintSetting _
            : PrintDocument16.DefaultPageSettings = PPrintSetting : PrintDocument17.DefaultPageSettings = PPrintSetting _
            : PrintDocument19.DefaultPageSettings = PPrintSetting : PrintDocument20.DefaultPageSettings = PPrintSetting _
            : PrintDocument22.DefaultPageSettings = PPrintSetting : PrintDocument30.DefaultPageSettings = PPrintSetting _
            : PrintDocument23.DefaultPageSettings = PPrintSetting : PrintDocument31.DefaultPageSettings = PPrintSetting _
            : PrintDocument32.DefaultPageSettings = PPrintSetting
                    Next SECNO

                    PageSet()
                    Me.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
        End Select
    End Sub

    Private Sub Button6_Click_1(sender As Object, e As EventArgs) Handles Button6.Click
        ' With vbYesNo the answer is either vbYes, which stores 1, or vbNo, which stores 2.
        ' PrintArea draws its rectangle only for 1.
        Msg = MsgBox("枠線有り", vbYesNo, "枠線の有無")
        If Msg = vbYes Then

            WAKUSEN = 1
        Else
            WAKUSEN = 2
        End If
        ' PageSet is called at once so the preview reflects the new WAKUSEN.
        PageSet()

    End Sub

    Private Sub ComboBox6_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox6.SelectedIndexChanged

        ' The match is on the exact text, including the leading space in " 75%" and the smaller
        ' values. Any other text leaves the zoom as it was.
        Select Case ComboBox6.Text

            Case "自動"
                ' AutoZoom True fits the page to the control. Each fixed case turns AutoZoom off
                ' first so that its Zoom factor is used, where 1 means 100%.
                PrintPreviewControl1.AutoZoom = True
            Case "500%"
                PrintPreviewControl1.AutoZoom = False
                PrintPreviewControl1.Zoom = 5
            Case "200%"
                PrintPreviewControl1.AutoZoom = False
                PrintPreviewControl1.Zoom = 2
            Case "150%"
                PrintPreviewControl1.AutoZoom = False
                PrintPreviewControl1.Zoom = 1.5
            Case "100%"
                PrintPreviewControl1.AutoZoom = False
                PrintPreviewControl1.Zoom = 1
            Case " 75%"
                PrintPreviewControl1.AutoZoom = False
                PrintPreviewControl1.Zoom = 0.75
            Case " 50%"
                PrintPreviewControl1.AutoZoom = False
                PrintPreviewControl1.Zoom = 0.5
            Case " 25%"
                PrintPreviewControl1.AutoZoom = False
                PrintPreviewControl1.Zoom = 0.25
            Case " 10%"
                PrintPreviewControl1.AutoZoom = False
                PrintPreviewControl1.Zoom = 0.1

        End Select


    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Try
            FontDialog1.ShowEffects = True
            ' The dialog result is not checked, so the PageSet below runs whether the user
            ' confirms or cancels.
            FontDialog1.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Try

            PageSet()
            Me.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Draws the outer frame only when WAKUSEN is 1, so 2 or any other value leaves the page
    ''' without a border.
    ''' </summary>
    Private Sub PrintArea(PA As Graphics)

        With PA
            If WAKUSEN = 1 Then


                ' DrawRectangle takes a width and a height, so the right edge is XXTOP + XXWIDTH
                ' and the bottom edge is YYTOP + YYHEIGHT, the same edges GridLine spans.
                .DrawRectangle(Pens.Black, XXTOP, YYTOP, XXWIDTH, YYHEIGHT)
            End If
        End With
    End Sub
    Private Sub GridLine(GL As Graphics)
        With GL
            ' A thin dotted pen keeps the grid lighter than the solid Pens.Black frame drawn by
            ' PrintArea.
            Dim ColorPen As New Pen(Color.Black)
            ColorPen.Width = 0.2F
            ColorPen.DashStyle = Drawing2D.DashStyle.Dot
            ' Vertical grid lines are spaced a fixed 20 units apart.
            NYYB = 20
            ' Int drops the fraction of the column count. For example, XXWIDTH
            ' 640 gives 32, so 33 lines are drawn and the last one falls on the right edge.
            ' XXWIDTH 655 gives 32.75, which becomes 32, so the last line lands at 640,
            ' inside the box.
            NYYA = Int(XXWIDTH / NYYB)

            ' Visual Basic evaluates the upper bound once, when the loop starts, so reusing NYYA
            ' as the counter still runs from 0 to the computed count. Afterwards NYYA holds that
            ' count plus one.
            For NYYA = 0 To NYYA
                .DrawLine(ColorPen, NYYA * NYYB + XXTOP, YYTOP, NYYA * NYYB + XXTOP, YYTOP + YYHEIGHT)

                ' Each column number is centred half a step to the right of its line, so label n
                ' sits between lines n and n+1. It is raised above YYTOP by its own measured
                ' height, which puts the last label beyond the right edge.
                .DrawString(NYYA, FONTST, Brushes.Black, NYYA * NYYB + XXTOP + NYYB / 2 - .MeasureString(NYYA, FONTST).Width / 2, YYTOP - .MeasureString(NYYA, FONTST).Height)

            Next NYYA


            ' The row height is the height of a sample string in FONTAP, and Format rounds it to a
            ' whole number. For example, 18.6 becomes "19" and then 19, so grid rows match text
            ' lines in that font.
            NXXB = Format(.MeasureString("ライナープレートの計算", FONTAP).Height, "##0")
            NXXA = Int(YYHEIGHT / NXXB)
            For NXXA = 0 To NXXA
                .DrawLine(ColorPen, XXTOP, NXXA * NXXB + YYTOP, XXTOP + XXWIDTH, NXXA * NXXB + YYTOP)
                ' Each row number is right-aligned against XXTOP, just outside the frame, and
                ' centred vertically within its row.
                .DrawString(NXXA, FONTST, Brushes.Black, XXTOP - .MeasureString(NXXA, FONTST).Width, NXXA * NXXB + YYTOP + NXXB / 2 - .MeasureString(NXXA, FONTST).Height / 2)
            Next NXXA
            ' The pen created above is disposed only after both loops have finished drawing with
            ' it.
            ColorPen.Dispose()
        End With
    End Sub
End Class
