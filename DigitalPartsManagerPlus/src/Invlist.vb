Option Strict On
Imports System.Data.OleDb
Public Class Invlist

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Must be set before the form loads; "CATEGORY" or "VENDOR" in any case picks the filter
    ''' column, and any other value leaves the combo box empty and the grid unbound.
    ''' </summary>
    Friend whichGroup As String

    Dim cnn1 As New OleDbConnection
    Dim dap1 As New OleDbDataAdapter
    Dim dap2 As New OleDbDataAdapter
    Dim das1 As New DataSet
    Dim das2 As New DataSet
    Dim newdataview As DataView

    Dim recordsperpage As Int32 = 30           'Establish records per page for screen and printer output
    ''' <summary>
    ''' startRecord and currPage carry the position between PrintPage calls of one job and go back
    ''' to 0 and 1 only after the last page is printed, so a later print or preview starts again on
    ''' page 1.
    ''' </summary>
    Dim currPage As Int32 = 1           'Current page being printed
    Private startRecord As Int32
    Private endRecord As Int32
    Private totalrecords As Int32

    Private Sub Invlist_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim path As String = dataPath & "\Autoparts.mdb"
            cnn1 = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & path & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "Runtime error")
        End Try

        'fill dataset that contains all records
        Try
            dap1.SelectCommand = New OleDbCommand("SELECT * FROM parts", cnn1)
            das1.Clear()
            dap1.Fill(das1, "parts")
        Catch ex As Exception
            MsgBox("Runtime error.." + ex.Message)
        End Try

        ' With no parts both report buttons stay disabled and the grid style, view and combo box
        ' are never set up.
        If das1.Tables("parts") Is Nothing OrElse das1.Tables("parts").Rows.Count < 1 Then
            ButtonView.Enabled = False
            ButtonPrint.Enabled = False
            Exit Sub    'If no records to display on datagrid don't bother to do all the rest of below
        Else
            ButtonView.Enabled = True
            ButtonPrint.Enabled = True
        End If

        'Create dataview to populate datagrid
        newdataview = das1.Tables("parts").DefaultView

        'Create table style object to contain formatted grid column widths
        '  - must match column Names in database table
        Dim tableStyle As New DataGridTableStyle()
        ' Must equal the table name given to Fill, or the grid ignores this style.
        tableStyle.MappingName = "parts"
        tableStyle.AllowSorting = False

        ' Set other column details, such as Width and HeaderText
        Dim idColumn As New DataGridTextBoxColumn()
        Dim partnumberColumn As New DataGridTextBoxColumn()
        Dim descriptionColumn As New DataGridTextBoxColumn()
        Dim supplierColumn As New DataGridTextBoxColumn()
        Dim QtyColumn As New DataGridTextBoxColumn()
        Dim listpriceColumn As New DataGridTextBoxColumn()
        Dim unitcostColumn As New DataGridTextBoxColumn()
        Dim totalcostColumn As New DataGridTextBoxColumn()

        With idColumn
            .MappingName = "ID"
            ' Width 0 hides the ID column while keeping it in the style.
            .Width = 0
        End With
        With partnumberColumn
            .MappingName = "PartNumber"
            .HeaderText = "Part #"
            .Width = 100
        End With
        With descriptionColumn
            .MappingName = "Description"
            .HeaderText = "Description"
            .Width = 120
        End With
        With QtyColumn
            .MappingName = "Quantity"
            .HeaderText = "Qty"
            .Width = 60
            .Alignment = HorizontalAlignment.Center
        End With
        With unitcostColumn
            .MappingName = "UnitCost"
            .HeaderText = "Unit Cost"
            .Width = 70
            ' The part after the semicolon applies to negative values, which show in parentheses.
            .Format = "$###,##0.00;($###,##0.00)"
        End With
        With listpriceColumn
            .MappingName = "ListPrice"
            .HeaderText = "List Price"
            .Width = 80
            .Format = "$###,##0.00;($###,##0.00)"
        End With
        With totalcostColumn
            .MappingName = "TotalCost"
            .HeaderText = "Total Cost"
            .Width = 80
            .Alignment = HorizontalAlignment.Center
            .Format = "$###,##0.00;($###,##0.00)"
        End With
        With supplierColumn
            .MappingName = "Supplier"
            .HeaderText = "Vendor"
            .Width = 90
            ' Rows with no supplier show blank instead of the grid's default null text.
            .NullText = String.Empty
        End With

        ' Add all of the columns to the table style
        With tableStyle.GridColumnStyles
            .Add(idColumn)
            .Add(partnumberColumn)
            .Add(descriptionColumn)
            .Add(supplierColumn)
            .Add(QtyColumn)
            .Add(listpriceColumn)
            .Add(unitcostColumn)
            .Add(totalcostColumn)
        End With

        ' Add the table style with all the columns to the DataGrid's TableStyles
        DataGrid1.TableStyles.Add(tableStyle)

        LabelSelect.Text = "Select " + whichGroup
        Select Case whichGroup.ToUpper
            Case "CATEGORY"
                'populate combobox with available Category
                Try
                    Dim thisrow As DataRow
                    ComboSelect.Items.Clear()
                    dap2.SelectCommand = New OleDbCommand("SELECT DISTINCT Category FROM parts", cnn1)
                    ' Cleared first so distinct values from an earlier fill are not added twice.
                    das2.Clear()
                    dap2.Fill(das2, "parts")
                    For Each thisrow In das2.Tables("parts").Rows
                        ComboSelect.Items.Add(thisrow("Category").ToString)
                    Next
                    ' Setting SelectedIndex raises SelectedIndexChanged, which sets the first
                    ' filter and binds the grid, so newdataview must already be set by now.
                    If ComboSelect.Items.Count >= 1 Then ComboSelect.SelectedIndex = 0
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try

            Case "VENDOR"
                'populate combobox with available Vendors (only those that have parts in inventory)
                Try
                    Dim thisrow As DataRow
                    ComboSelect.Items.Clear()
                    dap2.SelectCommand = New OleDbCommand("SELECT DISTINCT Supplier FROM parts", cnn1)
                    das2.Clear()
                    dap2.Fill(das2, "parts")
                    For Each thisrow In das2.Tables("parts").Rows
                        ' A null supplier turns into an empty entry in the list.
                        ComboSelect.Items.Add(thisrow("Supplier").ToString)
                    Next
                    If ComboSelect.Items.Count >= 1 Then ComboSelect.SelectedIndex = 0
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
        End Select

    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

    Private Sub populatedatagrid()
        DataGrid1.DataSource = newdataview
    End Sub

    Private Sub ComboSelect_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboSelect.SelectedIndexChanged
        Dim filter As String

        If newdataview.Count < 1 Then Exit Sub

        Try
            Select Case whichGroup.ToUpper
                Case "CATEGORY"
                    ' Single quotes are doubled so a name such as Joe's stays one RowFilter
                    ' literal: Category='Joe''s'.
                    filter = "Category='" + ComboSelect.Text.Replace("'", "''") + "'"
                    newdataview.RowFilter = filter
                    populatedatagrid()

                Case "VENDOR"
                    filter = "Supplier='" + ComboSelect.Text.Replace("'", "''") + "'"
                    newdataview.RowFilter = filter
                    populatedatagrid()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ElraVex.PrinterUnits(sender, e)

        Dim descfont As Font            'font for data text
        Dim descfontbold As Font        'font for heading text
        Dim descfontsmall As Font       'font for footing text

        Dim leftmargin As Int32         'left margin of print area
        Dim rightmargin As Int32        'right margin of print area
        Dim topmargin As Int32          'top margin of print area
        Dim bottommargin As Int32       'bottom margin of print area
        Dim midpage As Int32            'center of printable area

        Dim x As Single
        Dim y As Single

        Dim printfmt1 As StringFormat   'alignment: middle-centered
        Dim printfmt2 As StringFormat   'alignment: lower-left
        Dim printfmt3 As StringFormat   'alignment: lower-right
        Dim printfmt4 As StringFormat   'alignment: lower-left-with  tabstops

        Dim x1 As Int32                 'width of print area
        Dim y1 As Int32                 'height of print area

        Dim numpages As Int32           'number of pages that should be printed based on number of parts

        Dim textPenGray As Pen
        Dim textpen As Pen

        Dim prnstring As String
        Dim partid As Int32

        Dim tabs() As Single        'used to store location in inches where tabs are places on the page

        Dim pagenum As Single
        Dim rectF As RectangleF

        Try
            'setup the page margins 
            Dim pagesetup As System.Drawing.Printing.PageSettings = PrintDocument1.DefaultPageSettings
            With pagesetup
                leftmargin = .Bounds.Left + pagesetup.Margins.Left
                rightmargin = .Bounds.Right - pagesetup.Margins.Right - 10
                topmargin = .Bounds.Top + pagesetup.Margins.Top
                bottommargin = .Bounds.Bottom - pagesetup.Margins.Bottom + 6
            End With

            x1 = rightmargin - leftmargin
            y1 = bottommargin - topmargin

            'setup the fonts used for printing
            descfont = New Font("Arial", 12, FontStyle.Bold)
            descfontbold = New Font("Arial", 9, FontStyle.Bold)
            descfontsmall = New Font("Arial", 9, FontStyle.Regular)

            x = leftmargin
            y = topmargin
            ' Heading text is centred on this x by printfmt1.
            midpage = CInt((leftmargin + rightmargin) / 2)
            'create the drawing surface, color, size
            textPenGray = New Pen(Color.Gray, 1)
            textpen = New Pen(Color.Black, 2)

            rectF = New RectangleF
            'get total records from data view and determine how many pages based on recordsperpage variable
            totalrecords = newdataview.Count
            If totalrecords = 0 Then Exit Sub
            ' "/" divides as floating point, so the page count rounds up; 65 records at 30 per
            ' page give 2.17, then 3 pages.
            pagenum = CSng(totalrecords / recordsperpage)
            numpages = CType(Math.Ceiling(pagenum), Int32)

            'create printing formats... three centered, three equal tabbed columns 
            printfmt1 = New StringFormat()
            printfmt1.Alignment = StringAlignment.Center
            printfmt2 = New StringFormat()
            printfmt2.Alignment = StringAlignment.Near
            printfmt3 = New StringFormat()
            printfmt3.Alignment = StringAlignment.Far
            printfmt4 = New StringFormat()
            'setup string formatting tabstops for left justification
            tabs = New Single() {110, 130, 100, 50, 80, 80, 120}
            printfmt4.SetTabStops(0, tabs)

            'First print the heading line and pn page will be current page of total pages
            prnstring = "Inventory List By " + whichGroup + " - " + ComboSelect.Text

            e.Graphics.DrawString(prnstring.ToUpper, descfont, Brushes.Black, midpage, y, printfmt1)
            y += CInt(1.5 * descfont.Height)
            e.Graphics.DrawString((Format(Today, "MMM dd, yyyy")), descfontbold, Brushes.Black, x, y, printfmt2)

            'Print the page number to the right of center
            x = rightmargin
            e.Graphics.DrawString("Page " & CStr(currPage) & " of " & CStr(numpages), descfontbold, Brushes.Black, x, y, printfmt3)

            'Draw a horizontal line and then print the column headings
            y += 2 * descfontbold.Height
            e.Graphics.DrawLine(textpen, leftmargin, y, rightmargin, y)
            ' pagenum is reused here as the y of the line above the headings, where the vertical
            ' frame and column lines start.
            pagenum = y             'This is to position the horizontal lines when we draw vertical lines later for the column headers

            prnstring = "Part Number" & Microsoft.VisualBasic.vbTab & "Description" & Microsoft.VisualBasic.vbTab & _
                        "Vendor" & Microsoft.VisualBasic.vbTab & "Qty" & vbTab & "List Price" & _
                        vbTab & "Unit Cost" & vbTab & "Tot.Cost"

            y += CInt(1.25 * descfontsmall.Height)
            x = leftmargin
            e.Graphics.DrawString(prnstring, descfontbold, Brushes.Black, x, y, printfmt4)

            y += 2 * descfontsmall.Height
            e.Graphics.DrawLine(textpen, leftmargin, y, rightmargin, y)

            'Now loop building the output data line by line
            y += CInt(1.25 * descfontsmall.Height)

            'this handles paging to printer and preview screen
            If currPage = numpages Then   'If reached last page set endRecord to last record of set
                ' Only the last page takes its end from the row count; with 65 records the pages
                ' cover rows 0-29, 30-59 and 60-64.
                endRecord = newdataview.Count - 1
            Else                ' Else increment endrecord by records per page rule
                endRecord = startRecord + recordsperpage - 1
            End If

            For partid = startRecord To endRecord

                rectF = New RectangleF(x, y, 108, descfontsmall.Height)

                prnstring = CStr(newdataview.Item(partid).Item("PartNumber"))
                e.Graphics.DrawString(prnstring, descfontsmall, Brushes.Black, rectF, printfmt2)

                x += 110

                'put description
                prnstring = CStr(newdataview.Item(partid).Item("Description"))
                rectF = New RectangleF(x, y, 130, descfontsmall.Height)
                e.Graphics.DrawString(prnstring, descfontsmall, Brushes.Black, rectF, printfmt2)
                x += 130

                prnstring = CStr(newdataview.Item(partid).Item("Supplier"))
                rectF = New RectangleF(x, y, 100, descfontsmall.Height)
                e.Graphics.DrawString(prnstring, descfontsmall, Brushes.Black, rectF, printfmt2)
                x += 100

                prnstring = CStr(newdataview.Item(partid).Item("Quantity"))
                rectF = New RectangleF(x, y, 50, descfontsmall.Height)
                e.Graphics.DrawString(prnstring, descfontsmall, Brushes.Black, rectF, printfmt2)

                x += 50
                prnstring = Format(newdataview.Item(partid).Item("ListPrice"), "$###,##0.00")
                rectF = New RectangleF(x, y, 80, descfontsmall.Height)
                e.Graphics.DrawString(prnstring, descfontsmall, Brushes.Black, rectF, printfmt2)

                x += 80
                prnstring = Format(newdataview.Item(partid).Item("UnitCost"), "$###,##0.00")
                rectF = New RectangleF(x, y, 80, descfontsmall.Height)
                e.Graphics.DrawString(prnstring, descfontsmall, Brushes.Black, rectF, printfmt2)

                x += 80
                prnstring = Format(newdataview.Item(partid).Item("TotalCost"), "$###,##0.00")
                rectF = New RectangleF(x, y, 120, descfontsmall.Height)
                e.Graphics.DrawString(prnstring, descfontsmall, Brushes.Black, rectF, printfmt2)

                y += CInt(1.25 * descfontsmall.Height)
                e.Graphics.DrawLine(textPenGray, leftmargin, y, rightmargin, y)
                x = leftmargin + 1

                'Move your pointer down some so that when you draw your line, there's space between lines above and below.
                y += CInt(0.60 * descfontsmall.Height)

            Next

            'draw horizontal line to denote end of printing detail lines on page
            y -= CInt(0.60 * descfontsmall.Height)

            ' The gap added after the last row was taken back above, so this black line lies over
            ' that row's gray line.
            e.Graphics.DrawLine(textpen, leftmargin, y, rightmargin, y)

            'draw vertical lines to denote the end of printing the detail pages for the page
            e.Graphics.DrawLine(textpen, leftmargin, pagenum - 1, leftmargin, y + 1)
            e.Graphics.DrawLine(textpen, rightmargin, pagenum - 1, rightmargin, y + 1)

            'draw vertical lines to denote the columns below the column headings
            x = leftmargin + 105
            e.Graphics.DrawLine(textPenGray, x, pagenum, x, y)
            x += 130
            e.Graphics.DrawLine(textPenGray, x, pagenum, x, y)
            x += 100
            e.Graphics.DrawLine(textPenGray, x, pagenum, x, y)
            x += 50
            e.Graphics.DrawLine(textPenGray, x, pagenum, x, y)
            x += 80
            e.Graphics.DrawLine(textPenGray, x, pagenum, x, y)
            x += 80
            e.Graphics.DrawLine(textPenGray, x, pagenum, x, y)

            'Determine if you need to print more pages or not
            'endrecord contains value of last part printed
            'If you're at the last part then end the PrintPage event
            If endRecord = totalrecords - 1 Then
                startRecord = 0     'Reset start record for next report
                currPage = 1        'Reset page counter for next report and begin again on page 1
                e.HasMorePages = False
                ' Print the last page footer
                x = leftmargin
                y += 15
                prnstring = "Total records printed: " & CStr(totalrecords)
                e.Graphics.DrawString(prnstring, descfontsmall, Brushes.Black, x, y, printfmt2)
            Else
                'if you're not on last record then loop printing done.
                'Set the end record to the start record number for the next print run for the next page
                startRecord = endRecord + 1
                ' The next PrintPage call starts right after the last row printed here.
                currPage += 1 'Increment page counter for next page to be printed
                e.HasMorePages = True
            End If


        Catch ex As Exception
            MsgBox(ex.Message)

        Finally
            If Not descfont Is Nothing Then descfont.Dispose()
            If Not descfontbold Is Nothing Then descfontbold.Dispose()
            If Not descfontsmall Is Nothing Then descfontsmall.Dispose()
            If Not textPenGray Is Nothing Then textPenGray.Dispose()
            If Not textpen Is Nothing Then textpen.Dispose()
            If Not printfmt1 Is Nothing Then printfmt1.Dispose()
            If Not printfmt2 Is Nothing Then printfmt2.Dispose()
            If Not printfmt3 Is Nothing Then printfmt3.Dispose()
            If Not printfmt4 Is Nothing Then printfmt4.Dispose()
        End Try

    End Sub

    Private Sub ButtonPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrint.Click
        PrintDialog1.Document = PrintDocument1
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub ButtonView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonView.Click
        ' Preview runs the same PrintPage handler and paging state as printing.
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.WindowState = FormWindowState.Maximized
        ElraVex.ShowPreview(PrintPreviewDialog1)

    End Sub


End Class
