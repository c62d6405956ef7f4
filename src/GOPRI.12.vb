' Prints a multi-page report by calling Print on a fixed sequence of PrintDocument components,
' setting the shared counter BPNON to each page's running number just before each call, so page
' numbering follows call order. D(0) selects one of four page layouts and D(10) gives the number
' of repeated sections. F9A chooses how many sections use a shorter layout: 0 means none, 10 means
' all, and any other value means the first F9A. The drawing helpers load a bitmap from a path
' field and draw it onto a given Graphics, scaled by VIEWSCALE or a fixed 0.2, at a position taken
' from shared fields.
Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Mono's preview leaves its own controller on the document it previewed: give it back the
        ' report's one so that it prints.
        PrintPreviewControl1.Document.PrintController = MonoPrintController.ForThisRuntime()
        ' Page 1 is printed first and on its own, and pages 2 and 3 come next in every layout.
        ' PrintDocument.Print raises its page events before it returns, so each BPNON assignment
        ' is the value those events see.
        Try
            BPNON = 1
            PrintDocument1.Print()

        Catch ex As Exception
            ' A failure while printing page 1 shows a printer-connection message and leaves the
            ' method, so no later page is attempted. Failures on later pages are not caught here
            ' and propagate out of the handler.
            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", MsgBoxStyle.Exclamation)
            Exit Sub
        End Try

        ' Layout 1 uses either a 5-page section (PrintDocument4 to 8) or a 4-page one that skips
        ' PrintDocument7. F9B holds the section's page offset from page 4 and is updated alongside
        ' BPNON.
        If D(0) = 1 Then

            ' An F9A of 0 gives every section the 5-page layout, so section n spans pages 4+5(n-1)
            ' to 8+5(n-1). With D(10)=2 that is pages 4 to 8, then 9 to 13. A D(10) of 0 or less
            ' prints only pages 1 to 3.
            If F9A = 0 Then
                BPNON = 2
                PrintDocument2.Print()
                BPNON = 3
                PrintDocument3.Print()


                For SECNO = 1 To D(10)
                    F9B = (SECNO - 1) * 5

                    BPNON = 4 + (SECNO - 1) * 5
                    PrintDocument4.Print()
                    BPNON = 5 + (SECNO - 1) * 5
                    PrintDocument5.Print()
                    BPNON = 6 + (SECNO - 1) * 5
                    PrintDocument6.Print()
                    BPNON = 7 + (SECNO - 1) * 5
                    PrintDocument7.Print()
                    BPNON = 8 + (SECNO - 1) * 5
                    PrintDocument8.Print()

                Next
            ElseIf F9A = 10 Then
                ' An F9A of 10 gives every section the 4-page layout, pages 4+4(n-1) to 7+4(n-1).
                ' PrintDocument8 takes the fourth number, so it follows PrintDocument6 directly.
                BPNON = 2
                PrintDocument2.Print()
                BPNON = 3
                PrintDocument3.Print()


                For SECNO = 1 To D(10)
                    F9B = (SECNO - 1) * 4
                    BPNON = 4 + (SECNO - 1) * 4
                    PrintDocument4.Print()
                    BPNON = 5 + (SECNO - 1) * 4
                    PrintDocument5.Print()
                    BPNON = 6 + (SECNO - 1) * 4
                    PrintDocument6.Print()
                    BPNON = 7 + (SECNO - 1) * 4
                    PrintDocument8.Print()

                Next
            Else
                ' For any other F9A, the first loop prints F9A sections in the 4-page layout, and
                ' the second prints the remaining sections up to D(10) in the 5-page layout.
                BPNON = 2
                PrintDocument2.Print()
                BPNON = 3
                PrintDocument3.Print()


                For SECNO = 1 To F9A
                    F9B = (SECNO - 1) * 4
                    BPNON = 4 + (SECNO - 1) * 4
                    PrintDocument4.Print()
                    BPNON = 5 + (SECNO - 1) * 4
                    PrintDocument5.Print()
                    BPNON = 6 + (SECNO - 1) * 4
                    PrintDocument6.Print()
                    BPNON = 7 + (SECNO - 1) * 4
                    PrintDocument8.Print()

                Next
                ' Leaving here when D(10) equals F9A skips nothing more, since the loop below
                ' would run zero times in that case.
                If D(10) = F9A Then
                    Exit Sub
                End If
                For SECNO = F9A + 1 To D(10)
                    ' F9B counts the pages already used: 4 for each short section plus 5 for each
                    ' earlier long one. With F9A=2 and D(10)=3, section 3 gets F9B = 8 + 0 = 8 and
                    ' prints pages 12 to 16, after the short sections' pages 4 to 11.
                    F9B = (F9A * 4) + ((SECNO - (F9A + 1)) * 5)
                    BPNON = 4 + F9B
                    PrintDocument4.Print()
                    BPNON = 5 + F9B
                    PrintDocument5.Print()
                    BPNON = 6 + F9B
                    PrintDocument6.Print()
                    BPNON = 7 + F9B
                    PrintDocument7.Print()
                    BPNON = 8 + F9B
                    PrintDocument8.Print()

                Next

            End If

        ElseIf D(0) = 2 Then


            ' Layout 2 uses either a 14-page section or a 6-page one made of PrintDocument4, 9,
            ' 10, 11, 24 and 25. An F9A of 0 gives every section 14 pages, so section n starts at
            ' page 4+14(n-1). This branch sets only BPNON and leaves F9B as it was.
            If F9A = 0 Then
                BPNON = 2
                PrintDocument2.Print()
                BPNON = 3
                PrintDocument3.Print()

                For SECNO = 1 To D(10)
                    BPNON = 4 + (SECNO - 1) * 14
                    PrintDocument4.Print()
                    BPNON = 5 + (SECNO - 1) * 14
                    PrintDocument9.Print()
                    BPNON = 6 + (SECNO - 1) * 14
                    PrintDocument10.Print()
                    BPNON = 7 + (SECNO - 1) * 14
                    PrintDocument7.Print()
                    BPNON = 8 + (SECNO - 1) * 14
                    PrintDocument11.Print()
                    BPNON = 9 + (SECNO - 1) * 14
                    PrintDocument12.Print()
                    BPNON = 10 + (SECNO - 1) * 14
                    PrintDocument14.Print()
                    BPNON = 11 + (SECNO - 1) * 14
                    PrintDocument15.Print()
                    BPNON = 12 + (SECNO - 1) * 14
                    PrintDocument24.Print()
                    BPNON = 13 + (SECNO - 1) * 14
                    PrintDocument26.Print()
                    BPNON = 14 + (SECNO - 1) * 14
                    PrintDocument27.Print()
                    BPNON = 15 + (SECNO - 1) * 14
                    PrintDocument28.Print()
                    BPNON = 16 + (SECNO - 1) * 14
                    PrintDocument25.Print()
                    BPNON = 17 + (SECNO - 1) * 14
                    PrintDocument29.Print()
                Next

            ElseIf F9A = 10 Then
                BPNON = 2
                PrintDocument2.Print()
                BPNON = 3
                PrintDocument3.Print()


                ' Every section uses the 6-page layout, so pages run 4 to 9, then 10 to 15, and so
                ' on.
                For SECNO = 1 To D(10)
                    BPNON = 4 + (SECNO - 1) * 6
                    PrintDocument4.Print()
                    BPNON = 5 + (SECNO - 1) * 6
                    PrintDocument9.Print()
                    BPNON = 6 + (SECNO - 1) * 6
                    PrintDocument10.Print()
                    BPNON = 7 + (SECNO - 1) * 6
                    PrintDocument11.Print()
                    BPNON = 8 + (SECNO - 1) * 6
                    PrintDocument24.Print()
                    BPNON = 9 + (SECNO - 1) * 6
                    PrintDocument25.Print()
                Next
            Else
                ' As in layout 1, the first F9A sections take the short 6-page layout and the
                ' later ones up to D(10) the long 14-page layout. Here F9B is set only inside the
                ' long-section loop.
                BPNON = 2
                PrintDocument2.Print()
                BPNON = 3
                PrintDocument3.Print()


                For SECNO = 1 To F9A

                    BPNON = 4 + (SECNO - 1) * 6
                    PrintDocument4.Print()
                    BPNON = 5 + (SECNO - 1) * 6
                    PrintDocument9.Print()
                    BPNON = 6 + (SECNO - 1) * 6
                    PrintDocument10.Print()
                    BPNON = 7 + (SECNO - 1) * 6
                    PrintDocument11.Print()
                    BPNON = 8 + (SECNO - 1) * 6
                    PrintDocument24.Print()
                    BPNON = 9 + (SECNO - 1) * 6
                    PrintDocument25.Print()

                Next
                ' The empty Then branch stands for the D(10)=F9A case, where no long sections
                ' remain, so the Else loop holds all the work.
                If D(10) = F9A Then
                Else
                    For SECNO = F9A + 1 To D(10)
                        ' The offset is 6 pages per short section plus 14 per earlier long one.
                        ' With F9A=1 and D(10)=2, section 1 prints pages 4 to 9, and section 2
                        ' gets F9B=6 and prints pages 10 to 23.
                        F9B = (F9A * 6) + ((SECNO - (F9A + 1)) * 14)
                        BPNON = 4 + F9B
                        PrintDocument4.Print()
                        BPNON = 5 + F9B
                        PrintDocument9.Print()
                        BPNON = 6 + F9B
                        PrintDocument10.Print()
                        BPNON = 7 + F9B
                        PrintDocument7.Print()
                        BPNON = 8 + F9B
                        PrintDocument11.Print()
                        BPNON = 9 + F9B
                        PrintDocument12.Print()
                        BPNON = 10 + F9B
                        PrintDocument14.Print()
                        BPNON = 11 + F9B
                        PrintDocument15.Print()
                        BPNON = 12 + F9B
                        PrintDocument24.Print()
                        BPNON = 13 + F9B
                        PrintDocument26.Print()
                        BPNON = 14 + F9B
                        PrintDocument27.Print()
                        BPNON = 15 + F9B
                        PrintDocument28.Print()
                        BPNON = 16 + F9B
                        PrintDocument25.Print()
                        BPNON = 17 + F9B
                        PrintDocument29.Print()


                    Next
                End If

            End If


        ElseIf D(0) = 3 Then


            ' Layout 3 uses either a 13-page section (PrintDocument4 to 8, 16, 17, 19 to 22, 30
            ' and 32) or an 11-page one without PrintDocument7 and 21. An F9A of 0 gives every
            ' section 13 pages, so with D(10)=2 the second section starts at page 17.
            If F9A = 0 Then
                BPNON = 2
                PrintDocument2.Print()
                BPNON = 3
                PrintDocument3.Print()

                For SECNO = 1 To D(10)
                    BPNON = 4 + (SECNO - 1) * 13
                    PrintDocument4.Print()
                    BPNON = 5 + (SECNO - 1) * 13
                    PrintDocument5.Print()
                    BPNON = 6 + (SECNO - 1) * 13
                    PrintDocument6.Print()
                    BPNON = 7 + (SECNO - 1) * 13
                    PrintDocument7.Print()
                    BPNON = 8 + (SECNO - 1) * 13
                    PrintDocument8.Print()
                    BPNON = 9 + (SECNO - 1) * 13
                    PrintDocument16.Print()
                    BPNON = 10 + (SECNO - 1) * 13
                    PrintDocument17.Print()
                    BPNON = 11 + (SECNO - 1) * 13
                    PrintDocument19.Print()
                    BPNON = 12 + (SECNO - 1) * 13
                    PrintDocument20.Print()
                    BPNON = 13 + (SECNO - 1) * 13
                    PrintDocument21.Print()
                    BPNON = 14 + (SECNO - 1) * 13
                    PrintDocument22.Print()
                    BPNON = 15 + (SECNO - 1) * 13
                    PrintDocument30.Print()
                    BPNON = 16 + (SECNO - 1) * 13
                    PrintDocument32.Print()
                Next

            ElseIf F9A = 10 Then
                BPNON = 2
                PrintDocument2.Print()
                BPNON = 3
                PrintDocument3.Print()


                ' Every section uses the 11-page layout, which leaves out PrintDocument7 and
                ' PrintDocument21.
                For SECNO = 1 To D(10)
                    BPNON = 4 + (SECNO - 1) * 11
                    PrintDocument4.Print()
                    BPNON = 5 + (SECNO - 1) * 11
                    PrintDocument5.Print()
                    BPNON = 6 + (SECNO - 1) * 11
                    PrintDocument6.Print()
                    BPNON = 7 + (SECNO - 1) * 11
                    PrintDocument8.Print()
                    BPNON = 8 + (SECNO - 1) * 11
                    PrintDocument16.Print()
                    BPNON = 9 + (SECNO - 1) * 11
                    PrintDocument17.Print()
                    BPNON = 10 + (SECNO - 1) * 11
                    PrintDocument19.Print()
                    BPNON = 11 + (SECNO - 1) * 11
                    PrintDocument20.Print()
                    BPNON = 12 + (SECNO - 1) * 11
                    PrintDocument22.Print()
                    BPNON = 13 + (SECNO - 1) * 11
                    PrintDocument30.Print()
                    BPNON = 14 + (SECNO - 1) * 11
                    PrintDocument32.Print()
                Next
            Else
                ' The first F9A sections use the 11-page layout and the remaining ones up to D(10)
                ' the 13-page layout, in the same two-loop pattern as layouts 1 and 2.
                BPNON = 2
                PrintDocument2.Print()
                BPNON = 3
                PrintDocument3.Print()


                For SECNO = 1 To F9A
                    BPNON = 4 + (SECNO - 1) * 11
                    PrintDocument4.Print()
                    BPNON = 5 + (SECNO - 1) * 11
                    PrintDocument5.Print()
                    BPNON = 6 + (SECNO - 1) * 11
                    PrintDocument6.Print()
                    BPNON = 7 + (SECNO - 1) * 11
                    PrintDocument8.Print()
                    BPNON = 8 + (SECNO - 1) * 11
                    PrintDocument16.Print()
                    BPNON = 9 + (SECNO - 1) * 11
                    PrintDocument17.Print()
                    BPNON = 10 + (SECNO - 1) * 11
                    PrintDocument19.Print()
                    BPNON = 11 + (SECNO - 1) * 11
                    PrintDocument20.Print()
                    BPNON = 12 + (SECNO - 1) * 11
                    PrintDocument22.Print()
                    BPNON = 13 + (SECNO - 1) * 11
                    PrintDocument30.Print()
                    BPNON = 14 + (SECNO - 1) * 11
                    PrintDocument32.Print()

                Next
                If D(10) = F9A Then
                Else
                    For SECNO = F9A + 1 To D(10)
                        ' With F9A=2 and D(10)=3, sections 1 and 2 cover pages 4 to 14 and 15 to
                        ' 25. Section 3 then gets F9B = 22 + 0 = 22 and prints pages 26 to 38.
                        F9B = (F9A * 11) + ((SECNO - (F9A + 1)) * 13)
                        BPNON = 4 + F9B
                        PrintDocument4.Print()
                        BPNON = 5 + F9B
                        PrintDocument5.Print()
                        BPNON = 6 + F9B
                        PrintDocument6.Print()
                        BPNON = 7 + F9B
                        PrintDocument7.Print()
                        BPNON = 8 + F9B
                        PrintDocument8.Print()
                        BPNON = 9 + F9B
                        PrintDocument16.Print()
                        BPNON = 10 + F9B
                        PrintDocument17.Print()
                        BPNON = 11 + F9B
                        PrintDocument19.Print()
                        BPNON = 12 + F9B
                        PrintDocument20.Print()
                        BPNON = 13 + F9B
                        PrintDocument21.Print()
                        BPNON = 14 + F9B
                        PrintDocument22.Print()
                        BPNON = 15 + F9B
                        PrintDocument30.Print()
                        BPNON = 16 + F9B
                        PrintDocument32.Print()
                    Next
                End If

            End If

        ElseIf D(0) = 4 Then

            ' Layout 4 ignores F9A: every section has 13 pages, the layout-3 11-page set plus
            ' PrintDocument23 and 31, with PrintDocument32 last at page 16+13(n-1). No branch runs
            ' for a D(0) outside 1 to 4, which leaves page 1 as the only output.
            BPNON = 2
            PrintDocument2.Print()
            BPNON = 3
            PrintDocument3.Print()


            For SECNO = 1 To D(10)
                BPNON = 4 + (SECNO - 1) * 13
                PrintDocument4.Print()
                BPNON = 5 + (SECNO - 1) * 13
                PrintDocument5.Print()
                BPNON = 6 + (SECNO - 1) * 13
                PrintDocument6.Print()
                BPNON = 7 + (SECNO - 1) * 13
                PrintDocument8.Print()
                BPNON = 8 + (SECNO - 1) * 13
                PrintDocument16.Print()
                BPNON = 9 + (SECNO - 1) * 13
                PrintDocument17.Print()
                BPNON = 10 + (SECNO - 1) * 13
                PrintDocument19.Print()
                BPNON = 11 + (SECNO - 1) * 13
                PrintDocument20.Print()
                BPNON = 12 + (SECNO - 1) * 13
                PrintDocument22.Print()
                BPNON = 13 + (SECNO - 1) * 13
                PrintDocument30.Print()
                BPNON = 14 + (SECNO - 1) * 13
                PrintDocument23.Print()
                BPNON = 15 + (SECNO - 1) * 13
                PrintDocument31.Print()
                BPNON = 16 + (SECNO - 1) * 13
                PrintDocument32.Print()
            Next


        End If




    End Sub

    ''' <summary>
    ''' VIEW draws nothing, so a Graphics passed here comes back unchanged.
    ''' </summary>
    Private Sub VIEW(VI As System.Drawing.Graphics)

    End Sub

    ''' <summary>
    ''' VIEW1 draws the GRAPPATH image shrunk by VIEWSCALE, with its top-left at (PLANX, PLANY) in
    ''' the units in force before the scale. Dividing the position by VIEWSCALE cancels the scale
    ''' applied to coordinates: PLANX=100 with VIEWSCALE=0.5 gives PLANXX=200, which is drawn at 200
    ''' × 0.5 = 100.
    ''' </summary>
    Private Sub VIEW1(VI1 As System.Drawing.Graphics)
        Dim g As Drawing.Graphics = VI1
        ' Loading from the file keeps the file open until the Bitmap is disposed below. GDI+ under
        ' Mono takes no backslash as a folder separator, so the path gets the system's one.
        Dim bi As New System.Drawing.Bitmap(Replace(GRAPPATH, "\", IO.Path.DirectorySeparatorChar))

        ' ScaleTransform combines with whatever transform the Graphics already holds, so this step
        ' must come first, or a transform left by an earlier drawing call would compound with the
        ' new scale.
        MonoPrintController.ResetTransform(g)
        PLANXX = PLANX / VIEWSCALE
        PLANYY = PLANY / VIEWSCALE

        ' Only the sixteen listed steps from 0.05 to 1 apply a scale. Any other VIEWSCALE leaves
        ' coordinates unscaled while the position is still divided, so the image is drawn at full
        ' size at PLANX/VIEWSCALE.
        If VIEWSCALE = 0.05 Then
            g.ScaleTransform(0.05, 0.05)
        ElseIf VIEWSCALE = 0.1 Then
            g.ScaleTransform(0.1, 0.1)
        ElseIf VIEWSCALE = 0.15 Then
            g.ScaleTransform(0.15, 0.15)
        ElseIf VIEWSCALE = 0.2 Then
            g.ScaleTransform(0.2, 0.2)
        ElseIf VIEWSCALE = 0.25 Then
            g.ScaleTransform(0.25, 0.25)
        ElseIf VIEWSCALE = 0.3 Then
            g.ScaleTransform(0.3, 0.3)
        ElseIf VIEWSCALE = 0.35 Then
            g.ScaleTransform(0.35, 0.35)
        ElseIf VIEWSCALE = 0.4 Then
            g.ScaleTransform(0.4, 0.4)
        ElseIf VIEWSCALE = 0.45 Then
            g.ScaleTransform(0.45, 0.45)
        ElseIf VIEWSCALE = 0.5 Then
            g.ScaleTransform(0.5, 0.5)
        ElseIf VIEWSCALE = 0.6 Then
            g.ScaleTransform(0.6, 0.6)
        ElseIf VIEWSCALE = 0.7 Then
            g.ScaleTransform(0.7, 0.7)
        ElseIf VIEWSCALE = 0.75 Then
            g.ScaleTransform(0.75, 0.75)
        ElseIf VIEWSCALE = 0.8 Then
            g.ScaleTransform(0.8, 0.8)
        ElseIf VIEWSCALE = 0.9 Then
            g.ScaleTransform(0.9, 0.9)
        ElseIf VIEWSCALE = 1 Then
            g.ScaleTransform(1, 1)
        End If
        ' DrawImage with only a point uses the bitmap's physical size from its resolution, and the
        ' scale transform shrinks that size along with the position.
        g.DrawImage(bi, PLANXX, PLANYY)
        bi.Dispose()
        ' Setting g to Nothing clears only the local variable. The Graphics passed in is not
        ' disposed and keeps the transform set above.
        g = Nothing

    End Sub


    ''' <summary>
    ''' VIEWHENKAN uses a fixed 0.2 scale and does not divide the position, so the image's top-left
    ''' lands at one fifth of (PLANX, PLANY); for example, PLANX=500 places it at 100. Unlike VIEW1,
    ''' it opens GRAPPATH as stored, without swapping backslashes for the system separator.
    ''' </summary>
    Private Sub VIEWHENKAN(VITEI As System.Drawing.Graphics)
        Dim g As Drawing.Graphics = VITEI
        Dim bi As New System.Drawing.Bitmap(GRAPPATH)

        MonoPrintController.ResetTransform(g)

        g.ScaleTransform(0.2, 0.2)

        g.DrawImage(bi, PLANX, PLANY)
        bi.Dispose()

    End Sub

    Private Sub VIEW0(VI0 As System.Drawing.Graphics)

    End Sub

    ''' <summary>
    ''' VIEW2 repeats VIEW1 for the GRAPPATHL image at PLANX1/PLANY1 and writes the divided position
    ''' to PLANXX1 and PLANYY1. Its path is used as stored, without the separator swap.
    ''' </summary>
    Private Sub VIEW2(VI2 As System.Drawing.Graphics)
        Dim gl As Drawing.Graphics = VI2
        Dim bil As New System.Drawing.Bitmap(GRAPPATHL)

        MonoPrintController.ResetTransform(gl)
        PLANXX1 = PLANX1 / VIEWSCALE
        PLANYY1 = PLANY1 / VIEWSCALE
        ' The list holds the same steps as VIEW1.
        If VIEWSCALE = 0.05 Then
            gl.ScaleTransform(0.05, 0.05)
        ElseIf VIEWSCALE = 0.1 Then
            gl.ScaleTransform(0.1, 0.1)
        ElseIf VIEWSCALE = 0.15 Then
            gl.ScaleTransform(0.15, 0.15)
        ElseIf VIEWSCALE = 0.2 Then
            gl.ScaleTransform(0.2, 0.2)
        ElseIf VIEWSCALE = 0.25 Then
            gl.ScaleTransform(0.25, 0.25)
        ElseIf VIEWSCALE = 0.3 Then
            gl.ScaleTransform(0.3, 0.3)
        ElseIf VIEWSCALE = 0.35 Then
            gl.ScaleTransform(0.35, 0.35)
        ElseIf VIEWSCALE = 0.4 Then
            gl.ScaleTransform(0.4, 0.4)
        ElseIf VIEWSCALE = 0.45 Then
            gl.ScaleTransform(0.45, 0.45)
        ElseIf VIEWSCALE = 0.5 Then
            gl.ScaleTransform(0.5, 0.5)
        ElseIf VIEWSCALE = 0.6 Then
            gl.ScaleTransform(0.6, 0.6)
        ElseIf VIEWSCALE = 0.7 Then
            gl.ScaleTransform(0.7, 0.7)
        ElseIf VIEWSCALE = 0.75 Then
            gl.ScaleTransform(0.75, 0.75)
        ElseIf VIEWSCALE = 0.8 Then
            gl.ScaleTransform(0.8, 0.8)
        ElseIf VIEWSCALE = 0.9 Then
            gl.ScaleTransform(0.9, 0.9)
        ElseIf VIEWSCALE = 1 Then
            gl.ScaleTransform(1, 1)
        End If
        gl.DrawImage(bil, PLANXX1, PLANYY1)
        bil.Dispose()
        gl = Nothing

    End Sub

    ''' <summary>
    ''' VIEW3 does the same for the GRAPPATHR image at PLANX2/PLANY2 and stores the divided position
    ''' in PLANXX2 and PLANYY2, again using the path as stored.
    ''' </summary>
    Private Sub VIEW3(VI3 As System.Drawing.Graphics)
        Dim gr As Drawing.Graphics = VI3
        Dim bir As New System.Drawing.Bitmap(GRAPPATHR)

        MonoPrintController.ResetTransform(gr)
        PLANXX2 = PLANX2 / VIEWSCALE
        PLANYY2 = PLANY2 / VIEWSCALE
        ' As in VIEW2, a VIEWSCALE off the listed steps leaves the identity transform.
        If VIEWSCALE = 0.05 Then
            gr.ScaleTransform(0.05, 0.05)
        ElseIf VIEWSCALE = 0.1 Then
            gr.ScaleTransform(0.1, 0.1)
        ElseIf VIEWSCALE = 0.15 Then
            gr.ScaleTransform(0.15, 0.15)
        ElseIf VIEWSCALE = 0.2 Then
            gr.ScaleTransform(0.2, 0.2)
        ElseIf VIEWSCALE = 0.25 Then
            gr.ScaleTransform(0.25, 0.25)
        ElseIf VIEWSCALE = 0.3 Then
            gr.ScaleTransform(0.3, 0.3)
        ElseIf VIEWSCALE = 0.35 Then
            gr.ScaleTransform(0.35, 0.35)
        ElseIf VIEWSCALE = 0.4 Then
            gr.ScaleTransform(0.4, 0.4)
        ElseIf VIEWSCALE = 0.45 Then
            gr.ScaleTransform(0.45, 0.45)
        ElseIf VIEWSCALE = 0.5 Then
            gr.ScaleTransform(0.5, 0.5)
        ElseIf VIEWSCALE = 0.6 Then
            gr.ScaleTransform(0.6, 0.6)
        ElseIf VIEWSCALE = 0.7 Then
            gr.ScaleTransform(0.7, 0.7)
        ElseIf VIEWSCALE = 0.75 Then
            gr.ScaleTransform(0.75, 0.75)
        ElseIf VIEWSCALE = 0.8 Then
            gr.ScaleTransform(0.8, 0.8)
        ElseIf VIEWSCALE = 0.9 Then
            gr.ScaleTransform(0.9, 0.9)
        ElseIf VIEWSCALE = 1 Then
            gr.ScaleTransform(1, 1)
        End If
        gr.DrawImage(bir, PLANXX2, PLANYY2)
        bir.Dispose()
        gr = Nothing

    End Sub


End Class
