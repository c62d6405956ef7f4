''' <summary>
''' Tests for the report form GOPRI: the page list and contents, which routine each page prints,
''' whether printing reaches the print queue, and what is kept in the working file. Each test first
''' prepares a project with Report.Project, sometimes writing record and value pairs with
''' Report.Put. It then opens the form with Report.Open inside a Using that also creates a Dialogs
''' instance, whose Seen list records every message box shown. PrintDocuments get a
''' PreviewPrintController so they draw to images. Only the 印刷 button (Button4) is checked against
''' the real queue, with lpstat and cups-pdf output.
''' </summary>
Public Class ReportTests
    ''' <summary>
    ''' Routine lists given to Report.Expected: here the first section takes Short2 and the next two
    ''' take Long2, and the print-all test repeats Short2 for ten sections.
    ''' </summary>
    Shared ReadOnly Short2 As Integer() = {4, 9, 10, 11, 24, 25}
    Shared ReadOnly Long2 As Integer() = {4, 9, 10, 7, 11, 12, 14, 15, 24, 26, 27, 28, 25, 29}

    <Fact>
    Public Sub MixedRingRectanglePagesReachTheirRoutineSectionAndContentsLine()
        Report.Project(2, False, True, True)
        Using answers As New Dialogs(), g = Report.Open()
            Assert.Equal(Report.Expected(Short2, Long2, Long2), Report.Pages(g, True))
            Assert.Equal(37, g.NumericUpDown1.Maximum)
            Assert.Equal(37, Report.Field(g, "BPNOM"))
            ' Each contents line with a page number leads to that page.
            For i As Integer = 0 To g.ListBox1.Items.Count - 1
                ' Val reads only a leading number, so a line without one gives 0, and the If below
                ' skips it.
                Dim page = CInt(Val(g.ListBox1.Items(i)))
                g.ListBox1.SelectedIndex = i
                If page > 0 Then Assert.Equal(page, g.NumericUpDown1.Value)
            Next
            Assert.Empty(answers.Seen)
        End Using
        ' 印刷 of one page prints the routine its preview shows, also in the fourth section.
        Report.Project(2, False, True, True, True)
        Using answers As New Dialogs(), g = Report.Open()
            Dim printed As New List(Of Integer)
            ' Reflection finds every non-public instance property of type PrintDocument, so each
            ' of the form's documents is hooked, not only PrintDocument1; EndPrint records the
            ' routine number Report.Number reports for that document.
            For Each prop In GetType(GOPRI).GetProperties(BindingFlags.Instance Or BindingFlags.NonPublic).Where(Function(x) x.PropertyType Is GetType(PrintDocument))
                Dim doc = CType(prop.GetValue(g), PrintDocument)
                doc.PrintController = New PreviewPrintController()
                AddHandler doc.EndPrint, Sub() printed.Add(Report.Number(g, doc))
            Next
            g.NumericUpDown1.Value = 40
            Dim previewed = Report.Number(g, g.PrintPreviewControl1.Document)
            g.Button4.PerformClick()
            ' Both the previewed document and the last one printed must be routine 10, so Button4
            ' printed exactly what the preview showed.
            Assert.Equal({10, 10}, {previewed, printed.Last()})
        End Using
    End Sub

    <Fact>
    Public Sub Shape4PagesRepeatPerSectionAndItsFirstPageFindsItsFigure()
        Report.Project(4, False, False)
        Report.Put(15, 2, 32, 2)
        Using answers As New Dialogs(), g = Report.Open()
            Dim section = {4, 5, 6, 8, 16, 17, 19, 20, 22, 30, 23, 31, 32}
            ' Passing the same list twice means the second section repeats the first section's
            ' routines.
            Assert.Equal(Report.Expected(section, section), Report.Pages(g, False))
            Assert.Equal(29, Report.Field(g, "BPNOM"))
            g.NumericUpDown1.Value = 1
            g.PrintDocument1.PrintController = New PreviewPrintController()
            g.PrintDocument1.Print()
            Assert.EndsWith("Fig_KOS_2_2.BMP", GRAPPATH)
        End Using
    End Sub

    <Fact>
    Public Sub PrintAllPrintsEveryPageOfEverySection()
        ' Ten False flags give ten sections.
        Report.Project(2, Enumerable.Repeat(False, 10).ToArray())
        Using answers As New Dialogs(), g = Report.Open()
            Dim printed As New List(Of String)
            For Each prop In GetType(GOPRI).GetProperties(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Where(Function(x) x.PropertyType Is GetType(PrintDocument))
                Dim doc = CType(prop.GetValue(g), PrintDocument)
                doc.PrintController = New PreviewPrintController()
                ' The "/SECNO" suffix is added only when three entries are already recorded, so
                ' the fourth and later pages carry their section number and the first three do
                ' not.
                AddHandler doc.EndPrint, Sub() printed.Add(Report.Number(g, doc) & If(printed.Count > 2, "/" & SECNO, ""))
            Next
            g.PrintPreviewControl1.Document = New PrintDocument()
            g.Button1.PerformClick()
            Assert.Equal(Report.Expected(Enumerable.Repeat(Short2, 10).ToArray()), printed)
        End Using
    End Sub

    <Fact>
    Public Sub CirclePreviewShowsItsFigureTodayAndTheCompanyNameAndPrintsThroughTheQueue()
        Report.Project(1, False, True)
        Report.Put(803, 5, 838, 7)
        Using answers As New Dialogs(), g = Report.Open()
            g.PrintDocument1.PrintController = New PreviewPrintController()
            ' Page 1 leaves its Graphics alive: the printer's controller ends the page on it
            ' (a disposed one crashed Mono in cairo_show_page).
            AddHandler g.PrintDocument1.PrintPage, Sub(s, e) Assert.NotNull(e.Graphics.Transform)
            g.PrintDocument1.Print()
            Assert.EndsWith("Fig_EN.BMP", GRAPPATH)
            ' Pumps the message loop for one second so that queued form events run before the date
            ' is checked.
            Dim wait = Now.AddSeconds(1)
            While Now < wait : Application.DoEvents() : End While
            Assert.Equal(Today, g.DateTimePickerA.Value)
            g.CheckBoxC.Checked = True
            g.TextBoxC.Text = "試験建設"
            g.ButtonC.PerformClick()
            ' The preview has drawn page 1; 印刷 of the previewed page sends it to the queue.
            g.NumericUpDown1.Value = 1
            g.PrintPreviewControl1.Refresh()
            ' Job number before printing; Button4 must raise it by exactly one.
            Dim jobs = Queue()
            g.Button4.PerformClick()
            Assert.Equal(jobs + 1, Queue())
            Assert.Empty(answers.Seen)
        End Using
        ' Reopening the form shows whether the company name entered above was kept.
        Using g = Report.Open()
            Assert.Equal("試験建設", g.TextBoxC.Text)
        End Using
        ' Reads records 803 and 838 back from the random-access working file as Doubles, to check
        ' that the values written by Report.Put survive the report.
        Dim n = FreeFile(), doatu As Double, ringed As Double
        FileOpen(n, savefile, OpenMode.Random)
        FileGet(n, doatu, 803)
        FileGet(n, ringed, 838)
        FileClose(n)
        Assert.Equal({5.0, 7.0}, {doatu, ringed})
    End Sub

    <Fact>
    Public Sub PrintedPageKeepsThePreviewsLayout()
        Report.Project(1, False)
        Using answers As New Dialogs(), g = Report.Open()
            Dim preview As New PreviewPrintController()
            g.PrintDocument1.PrintController = preview
            g.PrintDocument1.Print()
            Dim page = CType(preview.GetPreviewPageInfo()(0).Image, Bitmap)
            ' A pixel counts as ink when its brightness is below 0.5; the result is the rightmost
            ' inked column of the preview.
            Dim previewed = RightmostInk(page.Width, page.Height, Function(x, y) page.GetPixel(x, y).GetBrightness() < 0.5)
            g.NumericUpDown1.Value = 1
            g.Button4.PerformClick()
            ' The queue's PDF lands in ~/PDF of the user's own home (cups-pdf); ghostscript draws
            ' it at 100 dpi, one pixel to the hundredth of an inch, as the preview is drawn.
            Dim home = File.ReadAllLines("/etc/passwd").Select(Function(l) l.Split(":"c)).First(Function(f) f(0) = Environment.UserName)(5)
            ' Queue() now returns the job Button4 just sent, so its number picks the matching PDF.
            Dim folder = Path.Combine(home, "PDF"), job = "*-job_" & Queue() & ".pdf"
            ' Polls every half second for up to 30 seconds until ghostscript has rendered the PDF
            ' to a raw PGM file.
            Dim pgm = Path.GetTempFileName(), wait = Now.AddSeconds(30), printed As Byte() = {}
            Do
                Threading.Thread.Sleep(500)
                Dim pdf = If(Directory.Exists(folder), Directory.GetFiles(folder, job).FirstOrDefault(), Nothing)
                If pdf IsNot Nothing AndAlso Process.Start("gs", "-q -sDEVICE=pgmraw -r100 -o " & pgm & " " & pdf).WaitForExit(10000) Then printed = File.ReadAllBytes(pgm)
            Loop Until printed.Length > 0 OrElse Now > wait
            ' P5, a comment, <width> <height>, 255, then one byte a pixel.
            Dim size = Text.Encoding.ASCII.GetString(printed, 0, 100).Split(vbLf(0)).Where(Function(l) Not l.StartsWith("#")).ElementAt(1).Split(" "c)
            ' The pixel data is the last w*h bytes, so its start does not depend on the header's
            ' length.
            Dim w = CInt(size(0)), h = CInt(size(1)), start = printed.Length - w * h
            ' Three pixels of slack on each side of the preview's rightmost ink.
            Assert.InRange(RightmostInk(w, h, Function(x, y) printed(start + y * w + x) < 128), previewed - 3, previewed + 3)
        End Using
    End Sub

    <Fact>
    Public Sub JointBoltPageJudgesTheStressItPrints()
        ' Section 1's bolt stress SL(0, 23) (record 463) against τab = D(36) * D(14) = 90.
        For Each stress In {135.21, 60.0}
            ' 135.21 exceeds τab = 90 and must be judged NG; 60.0 stays below it and must be
            ' judged OK.
            Report.Project(2, True)
            ' D(k) sits in record k + 3, so record 17 sets D(14) = 1 and record 39 sets D(36) =
            ' 90, giving τab = 90.
            Report.Put(17, 1, 39, 90, 463, stress)
            Using answers As New Dialogs(), g = Report.Open()
                ' Picks section 1 before the 28th document prints.
                SECNO = 1
                g.PrintDocument28.PrintController = New PreviewPrintController()
                g.PrintDocument28.Print()
                Assert.Equal("＝ " & PR(463) & If(stress > 90, " N/mm^2  >  τab ＝ 90.0 N/mm^2  ------ NG ", " N/mm^2  <  τab ＝ 90.0 N/mm^2  ------ OK "), DAT10)
                Assert.Equal(stress, Val(PR(463)))
            End Using
        Next
    End Sub

    <Fact>
    Public Sub SaveAsAfterTheReportKeepsTheSupportReactions()
        Report.Project(3, False)
        Report.Put(2857, 12.5, 2860, 99)                                        ' RA(0, 0), RA(0, 3)
        Using answers As New Dialogs(), g = Report.Open()
        End Using
        ' A unique file name, so the save cannot land on an existing file.
        Dim saved = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".LIR")
        Using answers As New Dialogs(saved), menu As New Form1()
            menu.Show()
            menu.MenuItem7.PerformClick()                                       ' 名前を付けて保存
        End Using
        ' Fresh.Stored reads a record from the saved file, not from the working file.
        Assert.Equal({12.5, 99.0}, {Fresh.Stored(2857, saved), Fresh.Stored(2860, saved)})
    End Sub

    Private Shared Function RightmostInk(width As Integer, height As Integer, ink As Func(Of Integer, Integer, Boolean)) As Integer
        For x As Integer = width - 1 To 0 Step -1
            ' Sampling every second row halves the work; a mark one pixel high on an odd row can
            ' be missed.
            For y As Integer = 0 To height - 1 Step 2
                If ink(x, y) Then Return x
            Next
        Next
        ' -1 means that no column has ink.
        Return -1
    End Function

    ''' <summary>The number of the last job the print queue has seen (CUPS keeps only the last 500).</summary>
    Private Shared Function Queue() As Integer
        ' -W all lists completed jobs as well, so a job that has already finished still counts.
        Dim info As New ProcessStartInfo("lpstat", "-W all -o") With {.RedirectStandardOutput = True, .UseShellExecute = False}
        Using p = Process.Start(info)
            ' Job names look like "queue-123": the text after the last "-" gives the number, the
            ' largest number wins, and no jobs gives 0.
            Return p.StandardOutput.ReadToEnd().Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(line) CInt(Val(line.Split(" "c)(0).Split("-"c).Last()))).DefaultIfEmpty(0).Max()
        End Using
    End Function
End Class
