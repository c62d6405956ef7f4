''' <summary>
''' Puts a project's records straight into the fresh working file (record numbers as in the
''' program's FileGet blocks: D(k) is record k+3, H(i,j) is 240+20i+j) and opens the report.
''' </summary>
Friend Module Report
    Public Sub Put(ParamArray recordsAndValues() As Double)
        savefile = Application.StartupPath & "\LINER1DAT.LIR"
        Dim n = FreeFile()
        FileOpen(n, savefile, OpenMode.Random)
        For k As Integer = 0 To recordsAndValues.Length - 1 Step 2
            FilePut(n, recordsAndValues(k + 1), CInt(recordsAndValues(k)))
        Next
        FileClose(n)
    End Sub

    ''' <summary>
    ''' A fresh project of the shape with one soil layer and one section per ring flag (True =
    ''' ringed), each on that layer with a pressure the pages can draw.
    ''' </summary>
    Public Sub Project(shape As Double, ParamArray ringed() As Boolean)
        Fresh.Start()
        Put(3, shape, 7, 10, 12, 1, 13, ringed.Length, 28, 1, 29, 20, 110, 20, 112, 18, 113, 0.5, 220, 20)
        For i As Integer = 0 To ringed.Length - 1
            Put(240 + 20 * i, i + 1, 242 + 20 * i, If(ringed(i), 1, 0), 802 + 3 * i, 100, 840 + i, 1)
        Next
    End Sub

    Public Function Open() As GOPRI
        NEWF = 0
        Dim g As New GOPRI()
        g.Show()
        Application.DoEvents()
        Return g
    End Function

    Public Function Field(g As GOPRI, name As String) As Object
        Return GetType(GOPRI).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(g)
    End Function

    ''' <summary>The number of the PrintDocument field that holds doc (4 for PrintDocument4).</summary>
    Public Function Number(g As GOPRI, doc As PrintDocument) As Integer
        Return CInt(GetType(GOPRI).GetProperties(BindingFlags.Instance Or BindingFlags.NonPublic) _
            .First(Function(p) p.PropertyType Is GetType(PrintDocument) AndAlso p.GetValue(g) Is doc).Name.Substring(13))
    End Function

    ''' <summary>
    ''' Steps the page box through every page: the page routine (document number) and section each
    ''' page reaches, rendering the page through its real PrintPage handler when asked.
    ''' </summary>
    Public Function Pages(g As GOPRI, render As Boolean) As List(Of String)
        Dim seen As New List(Of String)
        Dim page = 1
        While page <= g.NumericUpDown1.Maximum
            g.NumericUpDown1.Value = page
            Dim doc = g.PrintPreviewControl1.Document
            If render Then doc.PrintController = New PreviewPrintController() : doc.Print()
            seen.Add(Number(g, doc) & If(page > 3, "/" & SECNO, ""))
            page += 1
        End While
        Return seen
    End Function

    ''' <summary>The expected list: pages 1-3, then each section's documents with its number.</summary>
    Public Function Expected(ParamArray sections()() As Integer) As List(Of String)
        Dim list As New List(Of String) From {"1", "2", "3"}
        For s As Integer = 0 To sections.Length - 1
            list.AddRange(sections(s).Select(Function(d) d & "/" & (s + 1)))
        Next
        Return list
    End Function
End Module
