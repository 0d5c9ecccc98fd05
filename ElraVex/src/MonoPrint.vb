Imports System.Drawing.Printing

''' <summary>
''' The print routines draw in hundredths of an inch, the unit a printed page has. On a printer,
''' Mono's GDI+ places, sizes and clips text in points whatever that unit, so the text lands 1.39
''' times too far out and boxes one line high lose it; lines and boxes are right. Drawing in points
''' scaled by 0.72 brings both together. Windows and the print preview draw right and are left as
''' they are.
''' </summary>
Module MonoPrint
    Sub PrinterUnits(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        If Type.GetType("Mono.Runtime") Is Nothing OrElse CType(sender, PrintDocument).PrintController.IsPreview Then Exit Sub
        If e.Graphics.PageUnit = GraphicsUnit.Point Then Exit Sub
        e.Graphics.PageUnit = GraphicsUnit.Point
        e.Graphics.ScaleTransform(0.72F, 0.72F)
    End Sub

    ''' <summary>
    ''' Shows the preview's document. On Mono, OK in a PrintDialog wraps the document's controller in
    ''' a status-dialog controller, which the preview keeps and prints through instead of drawing
    ''' its pages, and the preview leaves its own controller on the document, through which a later
    ''' Print only previews. The preview gets the document with no controller, and the document
    ''' gets its own back after.
    ''' </summary>
    Sub ShowPreview(ByVal preview As PrintPreviewDialog)
        Dim controller As PrintController = preview.Document.PrintController
        preview.Document.PrintController = Nothing
        preview.ShowDialog()
        preview.Document.PrintController = controller
    End Sub
End Module
