''' <summary>
''' The report's print controller under Mono. libgdiplus draws text on a printer page without the
''' page unit's scale (text comes out 96/72 too large and runs past the right edge) while it draws
''' lines right, and it draws both right on a bitmap, as the preview shows. So each page is drawn
''' on a 300 dpi bitmap in hundredths of an inch, as on a printer under .NET, and the bitmap is
''' printed. Under .NET the standard controller prints.
''' </summary>
Friend Class MonoPrintController
    Inherits Printing.PrintController

    Private Shared ReadOnly OnMono As Boolean = Type.GetType("Mono.Runtime") IsNot Nothing
    Private ReadOnly Printer As New Printing.StandardPrintController
    Private PrinterPage As Graphics
    Private Page As Bitmap
    Private Shared Drawn As Graphics

    ''' <summary>The controller a report document prints with on this runtime.</summary>
    Friend Shared Function ForThisRuntime() As Printing.PrintController
        If OnMono Then Return New MonoPrintController
        Return New Printing.StandardPrintController
    End Function

    ''' <summary>Gives each document this controller under Mono and leaves them as they are under .NET.</summary>
    Friend Shared Sub Attach(ParamArray documents() As Printing.PrintDocument)
        If Not OnMono Then Exit Sub
        For Each document In documents
            document.PrintController = New MonoPrintController
        Next
    End Sub

    ''' <summary>
    ''' Takes back the transforms drawn on g since its page began: none on .NET, and this
    ''' controller's scale on the page it draws.
    ''' </summary>
    Friend Shared Sub ResetTransform(g As Graphics)
        g.ResetTransform()
        If g Is Drawn Then g.ScaleTransform(3, 3)
    End Sub

    Public Overrides Sub OnStartPrint(document As Printing.PrintDocument, e As Printing.PrintEventArgs)
        Printer.OnStartPrint(document, e)
    End Sub

    Public Overrides Function OnStartPage(document As Printing.PrintDocument, e As Printing.PrintPageEventArgs) As Graphics
        PrinterPage = Printer.OnStartPage(document, e)
        Page = New Bitmap(e.PageBounds.Width * 3, e.PageBounds.Height * 3)
        Page.SetResolution(300, 300)
        Drawn = Graphics.FromImage(Page)
        Drawn.FillRectangle(Brushes.White, 0, 0, Page.Width, Page.Height)
        ' libgdiplus sizes text by the world transform alone (not by the page unit or scale), so
        ' the three pixels to the hundredth of an inch are a transform.
        Drawn.ScaleTransform(3, 3)
        Return Drawn
    End Function

    Public Overrides Sub OnEndPage(document As Printing.PrintDocument, e As Printing.PrintPageEventArgs)
        e.Graphics.Dispose()
        PrinterPage.DrawImage(Page, e.PageBounds)
        Page.Dispose()
        Printer.OnEndPage(document, e)
    End Sub

    Public Overrides Sub OnEndPrint(document As Printing.PrintDocument, e As Printing.PrintEventArgs)
        Printer.OnEndPrint(document, e)
    End Sub
End Class
