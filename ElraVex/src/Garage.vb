' Shows the Garage table in a grid and lets the user edit the selected vehicle in GarageEdit,
' delete it, or print or preview a landscape register of all vehicles. Garage_Load fills the
' shared DataSet das1 through dap1, builds the grid's column style, reads the dealer name from a
' file under path, and sets the page margins and page count. path must be set before the form
' loads, because Garage_Load reads from it. Printing calls PrintDocument1_PrintPage once per page,
' and that handler keeps its place between calls in startRec, endRec and currPage. Each group of
' up to 32 vehicles prints as two pages in a row: the odd page holds purchase and vehicle details,
' and the even page holds stock and sale details for the same vehicles.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.IO

Partial Public Class Garage
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Passed to GarageEdit in buttonEdit_Click, so both forms work through one connection.
    ''' dap1.Fill opens and closes it when it is closed.
    ''' </summary>
    Friend cnn1 As New OleDbConnection
    ''' <summary>
    ''' Holds the SELECT used by load and by the reload after editing, and the DELETE that Update
    ''' runs for removed rows.
    ''' </summary>
    Private dap1 As New OleDbDataAdapter
    Private das1 As New DataSet
    Private dealerName As String
    ''' <summary>
    ''' Folder holding dealerInfo.txt. Garage_Load reads from it, so it must be set before the form
    ''' loads.
    ''' </summary>
    Friend path As String

    ''' <summary>
    ''' Print position kept between PrintPage calls: startRec is the first DataView index on the
    ''' current pair of pages, and endRec is the last. Both belong to the pair, not to one page.
    ''' </summary>
    Private startRec As Integer = 0
    Private endRec As Integer = 0
    Private recLeft As Integer
    ''' <summary>
    ''' Records per pair of pages. countPages divides by it and PrintPage moves startRec forward by
    ''' it, so the two stay in step.
    ''' </summary>
    Private numRecPage As Integer = 32
    ''' <summary>
    ''' Total printed pages, counting both page types, as set by countPages.
    ''' </summary>
    Private numPages As Integer
    ''' <summary>
    ''' Page being printed, starting at 1. Odd values draw page type 1 and even values draw page
    ''' type 2.
    ''' </summary>
    Private currPage As Integer = 1
    ''' <summary>
    ''' Loop index shared by both record loops in PrintPage.
    ''' </summary>
    Private i As Integer

    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

    Private Sub Garage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim dapParam As OleDbParameter

        ' dap1.Update sends each row marked Deleted through this command, binding the row's CarID
        ' value to the ? placeholder.
        dap1.DeleteCommand = New OleDbCommand("DELETE FROM Garage WHERE CarID LIKE ?", cnn1)
        dapParam = dap1.DeleteCommand.Parameters.Add("@CarID", OleDbType.Integer)
        dapParam.SourceColumn = "CarID"

        Dim TStyle As DataGridTableStyle
        Dim CarID As New DataGridTextBoxColumn
        Dim PName As New DataGridTextBoxColumn
        Dim PAddress As New DataGridTextBoxColumn
        Dim StockNumber As New DataGridTextBoxColumn
        Dim Odometer As New DataGridTextBoxColumn
        Dim aYear As New DataGridTextBoxColumn
        Dim Make As New DataGridTextBoxColumn
        Dim Model As New DataGridTextBoxColumn
        Dim VIN As New DataGridTextBoxColumn
        Dim Colour As New DataGridTextBoxColumn
        Dim DateIntoStock As New DataGridTextBoxColumn
        Dim Resale As New DataGridBoolColumn
        Dim DateOutOfStock As New DataGridTextBoxColumn
        Dim OdometerSold As New DataGridTextBoxColumn
        Dim SName As New DataGridTextBoxColumn
        Dim SAddress As New DataGridTextBoxColumn
        Dim Notes As New DataGridTextBoxColumn

        ' Fill adds to whatever the table already holds, so clearing first stops a repeated fill
        ' from doubling the rows.
        das1.Clear()
        dap1.SelectCommand = New OleDbCommand("SELECT * FROM Garage", cnn1)
        dap1.Fill(das1, "Garage")

        TStyle = New DataGridTableStyle
        ' Must equal the table name given to Fill and used as DataSource, or the grid shows
        ' default columns instead of this style.
        TStyle.MappingName = "Garage"
        ' With sorting off, grid row order stays the table's row order. buttonDelete_Click relies
        ' on this when it uses CurrentRowIndex as an index into Rows.
        TStyle.AllowSorting = False

        With CarID
            .MappingName = "CarID"
            ' A width of zero hides CarID but keeps it as grid column 0, which buttonEdit_Click
            ' reads to get the vehicle's key.
            .Width = 0
        End With

        With PName
            .MappingName = "PName"
            .HeaderText = "Pur. From - Name"
            .Width = 150
        End With

        With PAddress
            .MappingName = "PAddress"
            .HeaderText = "Pur. From - Address"
            .Width = 150
        End With

        With StockNumber
            .MappingName = "StockNumber"
            .HeaderText = "Stock #"
            .Width = 75
        End With

        With Odometer
            .MappingName = "Odometer"
            .HeaderText = "Odometer"
            .Width = 75
        End With

        With aYear
            .MappingName = "aYear"
            .HeaderText = "Year"
            .Width = 50
        End With

        With Make
            .MappingName = "Make"
            .HeaderText = "Make"
            .Width = 100
        End With

        With Model
            .MappingName = "Model"
            .HeaderText = "Model"
            .Width = 150
        End With

        With VIN
            .MappingName = "VIN"
            .HeaderText = "VIN"
            .Width = 100
        End With

        With Colour
            .MappingName = "Colour"
            .HeaderText = "Colour"
            .Width = 100
        End With

        With DateIntoStock
            .MappingName = "DateIntoStock"
            .HeaderText = "Date Added to Inventory"
            .Width = 100
        End With

        With Resale
            .MappingName = "Resale"
            .HeaderText = "Resale?"
            .Width = 50
        End With

        With DateOutOfStock
            .MappingName = "DateOutOfStock"
            .HeaderText = "Sold Date"
            .Width = 100
            ' Unsold vehicles show a blank cell here rather than the grid's default null text.
            .NullText = String.Empty
        End With

        With OdometerSold
            .MappingName = "OdometerSold"
            .HeaderText = "Odom (Sold)"
            .Width = 75
        End With

        With SName
            .MappingName = "SName"
            .HeaderText = "Sold to - Name"
            .Width = 150
        End With

        With SAddress
            .MappingName = "SAddress"
            .HeaderText = "Sold to - Address"
            .Width = 150
        End With

        With Notes
            .MappingName = "Notes"
            .HeaderText = "Notes"
            .Width = 200
        End With

        With TStyle.GridColumnStyles
            .Add(CarID)
            .Add(PName)
            .Add(PAddress)
            .Add(StockNumber)
            .Add(Odometer)
            .Add(aYear)
            .Add(Make)
            .Add(Model)
            .Add(VIN)
            .Add(Colour)
            .Add(DateIntoStock)
            .Add(Resale)
            .Add(DateOutOfStock)
            .Add(OdometerSold)
            .Add(SName)
            .Add(SAddress)
            .Add(Notes)
        End With

        DataGrid.TableStyles.Add(TStyle)

        ' The first line of dealerInfo.txt becomes the dealer name, printed in capitals as the
        ' report title. A missing file throws here.
        Dim sr1 As New StreamReader(path + "\dealerInfo.txt")
        dealerName = sr1.ReadLine()
        sr1.Close()

        DataGrid.DataSource = das1.Tables("Garage")
        ' CurrentRowIndex is set only when a row 0 exists.
        If das1.Tables("Garage").Rows.Count > 0 Then DataGrid.CurrentRowIndex = 0
        ' Any exception from selecting row 0 is ignored, so the form still opens, for example with
        ' an empty table.
        Try
            DataGrid.Select(0)
        Catch
        End Try

        ' Margins are in hundredths of an inch, so 50 is half an inch. PrintPage takes its bounds
        ' and margins from these DefaultPageSettings.
        With PrintDocument1.DefaultPageSettings.Margins
            .Left = 50
            .Right = 50
            .Top = 50
            .Bottom = 50
        End With

        With PrintDocument1.PrinterSettings.DefaultPageSettings.Margins
            .Left = 50
            .Right = 50
            .Top = 50
            .Bottom = 50
        End With

        ' Landscape makes Bounds wider than it is tall. The record rows run up to 975 units to the
        ' right of the left margin.
        PrintDocument1.DefaultPageSettings.Landscape = True

        ' numPages must be known before the first page prints, because every page header shows
        ' "Page n of N".
        countPages()

        ' With no rows, every action that needs a selected vehicle or records to print is turned
        ' off.
        If das1.Tables("Garage").Rows.Count = 0 Then
            buttonEdit.Enabled = False
            buttonDelete.Enabled = False
            buttonPrint.Enabled = False
            MenuItem2.Enabled = False 'switches off the print that brings up the preview
            MenuItem3.Enabled = False 'switches off the print preview for the report
            DataGrid.Enabled = False 'an empty grid fails when it takes the focus
        End If

        ' When accesstype is 1, the menu toggle that turns the Delete button on is disabled.
        If accesstype = 1 Then MenuItem6.Enabled = False

    End Sub

    ''' <summary>
    ''' Counts two pages for each group of up to numRecPage rows. Example with 70 rows and 32 per
    ''' page: Int(70/32) gives 2, the remainder of 6 adds a third group, and doubling gives 6 pages.
    ''' With 64 rows there is no remainder, so the result is 4 pages. Zero rows gives 0 pages.
    ''' </summary>
    Private Sub countPages()
        'determine the number of pages to divide the report into. numRecPage must match entries in PrintDocument1_printPage
        numPages = Int((das1.Tables("Garage").Rows.Count) / numRecPage)

        'add an extra page for the remainder records after the pages with "numRecPage" records
        If das1.Tables("Garage").Rows.Count Mod numRecPage > 0 Then
            numPages = numPages + 1
        End If

        'double the total pages for the number of page types
        numPages = numPages * 2
    End Sub

    Private Sub buttonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonClose.Click

        Close()

    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click

        Close()

    End Sub

    Private Sub printSub()

        ' Prints only when the dialog returns OK. Print then raises PrintPage again and again
        ' until a page sets HasMorePages to False.
        If PrintDialog1.ShowDialog() = DialogResult.OK Then PrintDocument1.Print()

    End Sub

    ''' <summary>
    ''' The button and MenuItem2 both go through printSub, so both show the print dialog first.
    ''' </summary>
    Private Sub buttonPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonPrint.Click

        printSub()

    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click

        printSub()

    End Sub

    ''' <summary>
    ''' The preview runs the same PrintPage handler. Any error while building or showing it appears
    ''' as a message box instead of propagating.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click

        Try
            Dim printPreview As New PrintPreviewDialog
            printPreview.Document = PrintDocument1
            printPreview.FormBorderStyle = FormBorderStyle.Fixed3D
            printPreview.WindowState = FormWindowState.Maximized
            ShowPreview(printPreview)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Draws one page per call from the Garage rows in CarID order. With 70 rows and 6 pages, pages
    ''' 1 and 2 show records 0–31, pages 3 and 4 show 32–63, and pages 5 and 6 show 64–69. Page 6
    ''' ends the report and resets the counters, so the next print or preview starts again at page
    ''' 1.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        PrinterUnits(sender, e)

        Dim titleFont As New Font("Arial", 16, FontStyle.Bold)
        Dim groupFont As New Font("Arial", 12, FontStyle.Bold)
        Dim subtitle As New Font("Arial", 12, FontStyle.Bold Or FontStyle.Italic)
        Dim textFont As New Font("Arial", 8)
        Dim boldFont As New Font("Arial", 8, FontStyle.Bold)
        Dim sFont As New Font("Arial", 10, FontStyle.Bold)

        'set some default values to be used
        Dim defaultSettings As Printing.PageSettings = PrintDocument1.DefaultPageSettings
        'the .bounds member is an attribute to the default settings object
        Dim leftMargin As Integer = defaultSettings.Bounds.Left + _
                defaultSettings.Margins.Left
        ' The extra 25 pulls the right border, the rules and the page number a little inside the
        ' right margin.
        Dim rightMargin As Integer = defaultSettings.Bounds.Right - _
                defaultSettings.Margins.Right - 25
        Dim topMargin As Integer = defaultSettings.Bounds.Top + _
                defaultSettings.Margins.Top
        Dim bottomMargin As Integer = defaultSettings.Bounds.Bottom - _
                defaultSettings.Margins.Bottom
        defaultSettings = Nothing
        Dim width As Integer = rightMargin - leftMargin
        Dim length As Integer = bottomMargin - topMargin
        Dim x As Integer = leftMargin
        Dim y As Integer = topMargin
        ' Midpoint between the margins, used as the anchor for centred title text.
        Dim xCenter As Integer = (leftMargin + rightMargin) / 2
        Dim pen As New Pen(Color.Gray, 1)
        Dim penBlack As New Pen(Color.Black, 2)
        Dim hLinePen As New Pen(Color.Black, 1)
        Dim box As New RectangleF
        Dim dv1 As DataView
        Dim sf1 As StringFormat
        Dim sf3 As StringFormat 'used for date, page count
        Dim sf2 As StringFormat 'to format the record tabs
        Dim sf4 As StringFormat
        Dim sf5 As StringFormat

        'sort the dataview by CarID ascending.
        dv1 = New DataView(das1.Tables("Garage"))
        ' Rows print in CarID order whatever order the grid shows. The index i below counts
        ' positions in this view.
        dv1.Sort = "CarID"

        'This does the centering of the title (below)
        sf1 = New StringFormat
        sf1.Alignment = StringAlignment.Center

        sf3 = New StringFormat
        sf3.Alignment = StringAlignment.Near
        'this array is used for the page count for floating right
        Dim tabs1() As Single = {75.0, 500.0}
        ' Tab stops are offsets from the previous stop, so text after the first and second tab
        ' starts 75 and 575 units from x.
        sf3.SetTabStops(0, tabs1)

        sf2 = New StringFormat
        sf2.Alignment = StringAlignment.Near

        Dim tabs2() As Single = _
                {5.0, 150.0, 250.0, 75.0, 60.0, 50.0, 120.0, 150.0, 115.0}
        ' The cumulative stops are 5, 155, 405, 480, 540, 590, 710, 860 and 975. These are the
        ' running sums of the page type 1 data box widths from leftMargin+5, so each heading
        ' starts where its column's data starts.
        sf2.SetTabStops(0, tabs2)

        sf4 = New StringFormat
        sf4.Alignment = StringAlignment.Near

        Dim sFTab() As Single = {105.0, 210.0, 150.0}
        ' The cumulative stops 105, 315 and 465 put "Date Into" over the stock date column, "Odom"
        ' over the sold odometer column, and the "Sold to" heading over the name and address
        ' columns.
        sf4.SetTabStops(0, sFTab)

        sf5 = New StringFormat
        sf5.Alignment = StringAlignment.Near

        Dim sFTab4() As Single = _
                {5.0, 100.0, 80.0, 50.0, 80.0, 60.0, 150.0, 250.0}
        ' The cumulative stops 5, 105, 185, 235, 315, 375, 525 and 775 match where each page type
        ' 2 data box starts.
        sf5.SetTabStops(0, sFTab4)

        'right-aligns the page number against the right margin
        Dim sfPage As New StringFormat
        sfPage.FormatFlags = StringFormatFlags.DirectionRightToLeft

        ' sf1 centres the text on the x point, so passing xCenter centres the title between the
        ' margins.
        e.Graphics.DrawString(dealerName.ToUpper, titleFont, Brushes.Black, _
                xCenter, y, sf1)
        y = y + titleFont.Height

        e.Graphics.DrawString("Ministry Garage Register", subtitle, Brushes.Black, _
                xCenter, y, sf1)

        'prints the Date & Page number of total #
        e.Graphics.DrawString("Printed:  ", boldFont, Brushes.Black, x, y, sf3)
        ' The date starts right after the measured label width, on the same line as the subtitle.
        x = x + e.Graphics.MeasureString("Printed:  ", boldFont).Width
        e.Graphics.DrawString(Date.Today, textFont, Brushes.Black, x, y, sf3)

        ' numPages counts both page types, so 70 rows print as "Page 1 of 6" through "Page 6 of
        ' 6".
        Dim strPage As String = "Page " & currPage & " of " & numPages
        e.Graphics.DrawString(strPage, boldFont, Brushes.Black, rightMargin, y, sfPage)

        ' Two subtitle heights move below the subtitle line and the Printed line that shares it.
        y = y + 2 * subtitle.Height

        'for page tab
        Dim titleTab As Integer = y

        ' titleTab marks this top border. Full-height column dividers drawn after the last record
        ' start here.
        e.Graphics.DrawLine(penBlack, leftMargin, y, rightMargin, y)
        y = y + 0.25 * sFont.Height

        ' Odd pages list startRec to endRec for the first time. The even page after each one
        ' reuses the same range.
        If currPage Mod 2 = 1 Then

            'this is page type 1

            'prints first focus title for page type 1
            x = leftMargin
            Dim line As String = _
                    vbTab + "Purchased From - Registered Owner" + vbTab + _
                    "Used Motor Vehicle Information"
            ' With sf3 and a leading tab, the two group headings start 75 and 575 units from the
            ' left margin.
            e.Graphics.DrawString(line, sFont, Brushes.Black, x, y, sf3)

            y = y + 1.25 * sFont.Height
            e.Graphics.DrawLine(hLinePen, leftMargin, y, rightMargin, y)

            ' topTab marks the rule under the group headings. The thin dividers inside a group
            ' start here, so they do not cross the group heading.
            Dim topTab As Integer = y

            y = y + 0.25 * sFont.Height

            'prints the subsequent column titles
            line = vbTab + "Name" + vbTab + "Address" + vbTab + "Stock #" + vbTab + _
                    "Odom" + vbTab + "Year" + vbTab + "Make" + vbTab + "Model" + vbTab + "VIN"
            e.Graphics.DrawString(line, sFont, Brushes.Black, x, y, sf2)

            y = y + 1.25 * sFont.Height
            e.Graphics.DrawLine(penBlack, leftMargin, y, rightMargin, y)

            y = y + 0.25 * sFont.Height

            ' The odd page of the last pair takes every remaining record. With 70 rows, page 5
            ' starts at 64 and endRec becomes 69, not 64+31.
            If currPage = numPages - 1 Then
                'this is the last page
                endRec = dv1.Count - 1
            Else
                ' Any other odd page takes a full group, so for startRec 32 endRec is 63.
                endRec = (startRec + numRecPage - 1)
            End If

            'print the records
            For i = startRec To endRec
                ' Data starts 5 units inside the left border, matching the first heading tab stop.
                x = leftMargin + 5

                ' Each field goes in a box one text line high and as wide as its column, so longer
                ' text is cut off at the box rather than running into the next column.
                box = New RectangleF(x, y, 150, textFont.Height)
                e.Graphics.DrawString(dv1.Item(i)("PName"), textFont, Brushes.Black, box, sf2)
                x = x + 150

                box = New RectangleF(x, y, 250, textFont.Height)
                e.Graphics.DrawString(dv1.Item(i)("PAddress"), textFont, Brushes.Black, box, sf2)
                x = x + 250

                box = New RectangleF(x, y, 75, textFont.Height)
                e.Graphics.DrawString(dv1.Item(i)("StockNumber"), textFont, Brushes.Black, box, sf2)
                x = x + 75

                box = New RectangleF(x, y, 60, textFont.Height)
                e.Graphics.DrawString(dv1.Item(i)("Odometer"), textFont, Brushes.Black, box, sf2)
                x = x + 60

                box = New RectangleF(x, y, 50, textFont.Height)
                e.Graphics.DrawString(dv1.Item(i)("aYear"), textFont, Brushes.Black, box, sf2)
                x = x + 50

                box = New RectangleF(x, y, 120, textFont.Height)
                e.Graphics.DrawString(dv1.Item(i)("Make"), textFont, Brushes.Black, box, sf2)
                x = x + 120

                box = New RectangleF(x, y, 150, textFont.Height)
                e.Graphics.DrawString(dv1.Item(i)("Model"), textFont, Brushes.Black, box, sf2)
                x = x + 150

                box = New RectangleF(x, y, 115, textFont.Height)
                e.Graphics.DrawString(dv1.Item(i)("VIN"), textFont, Brushes.Black, box, sf2)

                y = y + 1.25 * textFont.Height
                ' The last record closes the table with the bottom border, the side borders and
                ' the column dividers. Every other record gets a gray rule under it.
                If i = endRec Then
                    ' this is the end of the page.  Draw end of page lines
                    e.Graphics.DrawLine(penBlack, leftMargin, y, rightMargin, y)
                    e.Graphics.DrawLine(penBlack, leftMargin, titleTab, leftMargin, y)
                    e.Graphics.DrawLine(penBlack, rightMargin, titleTab, rightMargin, y)

                    ' Divider offsets are running sums of the column widths: 150, 400, 475, 535,
                    ' 585, 705 and 855. The heavy one at 400 separates the Purchased From group
                    ' from the vehicle group and rises to titleTab through the group heading row.
                    e.Graphics.DrawLine(hLinePen, leftMargin + 150, topTab, leftMargin + 150, y)
                    e.Graphics.DrawLine(penBlack, leftMargin + 400, titleTab, leftMargin + 400, y)
                    e.Graphics.DrawLine(hLinePen, leftMargin + 475, topTab, leftMargin + 475, y)
                    e.Graphics.DrawLine(hLinePen, leftMargin + 535, topTab, leftMargin + 535, y)
                    e.Graphics.DrawLine(hLinePen, leftMargin + 585, topTab, leftMargin + 585, y)
                    e.Graphics.DrawLine(hLinePen, leftMargin + 705, topTab, leftMargin + 705, y)
                    e.Graphics.DrawLine(hLinePen, leftMargin + 855, topTab, leftMargin + 855, y)
                Else
                    e.Graphics.DrawLine(pen, leftMargin, y, rightMargin, y)
                End If

                y = y + 0.25 * textFont.Height

            Next

            ' The vehicle count appears only under the group that holds the last record.
            If endRec = dv1.Count - 1 Then
                e.Graphics.DrawString("Vehicle Count: " & dv1.Count, boldFont, Brushes.Black, leftMargin, y)
            End If

            ' A type 1 page always continues to its type 2 partner. startRec is not moved, so the
            ' next page shows the other fields of the same records.
            currPage = currPage + 1
            e.HasMorePages = True

        Else
            'page type 2

            'print title
            x = leftMargin
            Dim line As String = vbTab + "Date Into" + vbTab + "Odom" + vbTab + "Sold to - Name of New Owner"
            e.Graphics.DrawString(line, sFont, Brushes.Black, x, y, sf4)

            y = y + 1.25 * sFont.Height
            ' This rule spans only under the "Sold to" heading, from 370 units past the left
            ' margin to 205 short of the right one.
            e.Graphics.DrawLine(hLinePen, leftMargin + 370, y, rightMargin - 205, y)

            Dim topTab As Integer = y

            y = y + 0.25 * sFont.Height

            'print subtitle
            line = vbTab + "Colour" + vbTab + "Stock" + vbTab + "Type" + vbTab + _
                    "Date Sold" + vbTab + "(Sold)" + vbTab + "Name" + vbTab + _
                    "Address" + vbTab + "Notes"
            e.Graphics.DrawString(line, sFont, Brushes.Black, x, y, sf5)

            y = y + 1.25 * sFont.Height
            e.Graphics.DrawLine(penBlack, leftMargin, y, rightMargin, y)

            y = y + 0.25 * sFont.Height

            'print records
            For i = startRec To endRec
                ' endRec still holds the value set on the odd page before this one, so this page
                ' lists the same records.
                x = leftMargin + 5

                box = New RectangleF(x, y, 100, textFont.Height)
                e.Graphics.DrawString(dv1.Item(i)("Colour"), textFont, Brushes.Black, box, sf2)
                x = x + 100

                box = New RectangleF(x, y, 80, textFont.Height)
                e.Graphics.DrawString(dv1.Item(i)("DateIntoStock"), textFont, Brushes.Black, box, sf2)
                x = x + 80

                box = New RectangleF(x, y, 50, textFont.Height)
                ' True prints "Re-sale". Any other value prints "Consign".
                If dv1.Item(i)("Resale") Then
                    line = "Re-sale"
                Else
                    line = "Consign"
                End If
                e.Graphics.DrawString(line, textFont, Brushes.Black, box, sf2)
                x = x + 50

                ' Unsold vehicles leave the date cell blank. x still moves forward afterwards, so
                ' the later columns stay aligned. The date is shown in short form.
                If Not dv1.Item(i)("DateOutOfStock") Is System.DBNull.Value Then
                    box = New RectangleF(x, y, 80, textFont.Height)
                    Dim selldate As DateTime = CType(dv1.Item(i)("DateOutOfStock"), DateTime)
                    e.Graphics.DrawString(selldate.ToShortDateString(), textFont, Brushes.Black, box, sf2)
                End If
                x = x + 80

                ' The box is 55 wide inside a 60-unit column, leaving a small gap before the
                ' divider.
                box = New RectangleF(x, y, 55, textFont.Height)
                e.Graphics.DrawString(dv1.Item(i)("OdometerSold"), textFont, Brushes.Black, box, sf2)
                x = x + 60

                box = New RectangleF(x, y, 150, textFont.Height)
                e.Graphics.DrawString(dv1.Item(i)("SName"), textFont, Brushes.Black, box, sf2)
                x = x + 150

                box = New RectangleF(x, y, 250, textFont.Height)
                e.Graphics.DrawString(dv1.Item(i)("SAddress"), textFont, Brushes.Black, box, sf2)
                x = x + 250

                box = New RectangleF(x, y, 195, textFont.Height)
                e.Graphics.DrawString(dv1.Item(i)("Notes"), textFont, Brushes.Black, box, sf2)

                y = y + 1.25 * textFont.Height

                x = leftMargin

                ' On the last record, the dividers fall at running sums of the column widths: 100,
                ' 180, 230, 310, 370, 520 and 770 past the left margin.
                If i = endRec Then
                    ' this is the end of the page.  Draw end of page lines
                    e.Graphics.DrawLine(penBlack, leftMargin, y, rightMargin, y)
                    e.Graphics.DrawLine(penBlack, leftMargin, titleTab, leftMargin, y)
                    e.Graphics.DrawLine(penBlack, rightMargin, titleTab, rightMargin, y)

                    x = x + 100
                    e.Graphics.DrawLine(hLinePen, x, titleTab, x, y)

                    x = x + 80
                    e.Graphics.DrawLine(hLinePen, x, titleTab, x, y)

                    x = x + 50
                    e.Graphics.DrawLine(hLinePen, x, titleTab, x, y)

                    'Note ... here I use two different pens in the horizontal column dividers.
                    x = x + 80
                    e.Graphics.DrawLine(hLinePen, x, titleTab, x, y)

                    x = x + 60
                    ' The heavy divider at 370 separates the stock columns from the "Sold to"
                    ' group. The next divider, at 520 between Name and Address, starts at topTab
                    ' so it stays under the "Sold to" heading.
                    e.Graphics.DrawLine(penBlack, x, titleTab, x, y)

                    x = x + 150
                    e.Graphics.DrawLine(hLinePen, x, topTab, x, y)

                    x = x + 250
                    ' The heavy divider at 770 closes the "Sold to" group before Notes.
                    e.Graphics.DrawLine(penBlack, x, titleTab, x, y)
                Else
                    e.Graphics.DrawLine(pen, leftMargin, y, rightMargin, y)
                End If

                y = y + 0.25 * textFont.Height

            Next

            ' The report ends on the even page holding the last record. Resetting startRec and
            ' currPage makes the next print or preview begin again at page 1.
            If endRec = dv1.Count - 1 Then

                'this is the end of the report
                e.HasMorePages = False
                startRec = 0
                currPage = 1
            Else
                'set to next set of records
                startRec = startRec + numRecPage

                'add to page #
                currPage = currPage + 1
                ' Otherwise the next odd page starts numRecPage records further on, for example at
                ' 32 after the first pair.
                e.HasMorePages = True
            End If

        End If

        ' Fonts, pens and string formats are created anew on each call and released here at the
        ' end of it.
        titleFont.Dispose()
        groupFont.Dispose()
        subtitle.Dispose()
        textFont.Dispose()
        boldFont.Dispose()
        sFont.Dispose()
        pen.Dispose()
        penBlack.Dispose()
        hLinePen.Dispose()
        sf1.Dispose()
        sf2.Dispose()
        sf3.Dispose()
        sf4.Dispose()
        sf5.Dispose()
        sfPage.Dispose()

    End Sub

    ''' <summary>
    ''' Column 0 of the current row holds the hidden CarID, which Int and CInt turn into the integer
    ''' key passed to GarageEdit. ShowDialog blocks until the editor closes, so the reload below
    ''' sees its changes.
    ''' </summary>
    Private Sub buttonEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonEdit.Click

        Dim gEdit As New GarageEdit
        gEdit.cnn1 = cnn1
        gEdit.currCarID = CInt(Int(DataGrid.Item(DataGrid.CurrentCell.RowNumber, 0).ToString))
        gEdit.ShowDialog()

        ' Reload after the dialog closes so the grid shows changes made in GarageEdit. The grid is
        ' unbound meanwhile: Mono's read-only grid keeps the emptied table's rows otherwise, and
        ' Delete then takes row 0.
        DataGrid.DataSource = Nothing
        das1.Clear()
        dap1.SelectCommand = New OleDbCommand("SELECT * FROM Garage", cnn1)
        dap1.Fill(das1, "Garage")
        DataGrid.DataSource = das1.Tables("Garage")
        DataGrid.Refresh()

    End Sub

    ''' <summary>
    ''' CurrentRowIndex is used directly as the row index in the table, which matches because the
    ''' grid shows the table unsorted. Delete only marks the row; Update then runs the DELETE
    ''' command, and the row leaves the table once Update accepts the change. countPages then
    ''' recounts pages for the smaller table.
    ''' </summary>
    Private Sub buttonDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonDelete.Click

        Dim count As Integer
        count = DataGrid.CurrentRowIndex

        If DialogResult.Yes = MessageBox.Show("Are you sure you want to delete this vehicle " & _
                                            "from the garage?", "Delete Garage Vehicle", MessageBoxButtons.YesNo) Then

            das1.Tables("Garage").Rows(count).Delete()
            dap1.Update(das1, "Garage")
            countPages()

            If das1.Tables("Garage").Rows.Count = 0 Then
                buttonEdit.Enabled = False
                buttonDelete.Enabled = False
                buttonPrint.Enabled = False
                MenuItem2.Enabled = False 'switches off the print that brings up the preview
                MenuItem3.Enabled = False 'switches off the print preview for the report
                DataGrid.Enabled = False 'an empty grid fails when it takes the focus
            End If

        End If

    End Sub

    ''' <summary>
    ''' Acts as a lock on Delete: the button is enabled only while this item is checked and rows
    ''' exist, and unchecking it disables the button again.
    ''' </summary>
    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click

        If MenuItem6.Checked = False Then
            MenuItem6.Checked = True
            If das1.Tables("Garage").Rows.Count > 0 Then buttonDelete.Enabled = True
        Else
            MenuItem6.Checked = False
            buttonDelete.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Steps through every row index, makes it current and runs the edit handler, so GarageEdit
    ''' opens once for each row and the table reloads after each. The upper bound is taken once,
    ''' when the loop starts.
    ''' </summary>
    Private Sub ButtonFix_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFix.Click

        Dim r As Integer
        For r = 0 To das1.Tables(0).Rows.Count - 1
            DataGrid.CurrentRowIndex = r
            buttonEdit.PerformClick()

        Next

    End Sub

End Class
