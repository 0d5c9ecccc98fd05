' Lays out and draws the printed work order or invoice for the EditWO form, one page for each
' PrintPage event that PrintDocument1 raises. Each call redraws the heading, the customer and
' vehicle boxes from the form's controls, then the service rows of ListView2 and ListView3 and the
' part rows of ListView1, counted as one running sequence. The field printedRows carries that
' count from one page to the next within a job. Rows up to it are skipped, and rows that would
' reach the reserved space at the bottom are put off, with HasMorePages asking for another page
' until every row is drawn. Only the final page gets the totals column and the signature box, and
' printedRows goes back to 0 so the next job starts at the first row.
Option Strict Off
Option Explicit On

Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports CrystalDecisions



Partial Public Class EditWO
    Inherits System.Windows.Forms.Form
#Region "Print Work Order"
    ' Rows of the three lists printed on the earlier pages of the job that is running.
    Private printedRows As Integer

    'printing document -- GDI
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' This runs before anything is drawn and sits outside the Try, so an exception it throws
        ' is not caught by the handler below.
        ElraVex.PrinterUnits(sender, e)
        ' Draws the work order or invoice. Rows that do not fit above the totals go on to a
        ' further page, which repeats the heading. Any exception is caught below, and whatever was
        ' drawn before it is still printed.
        Try

            Dim k As Integer
            ' row counts every line item met in all three lists on this page, drawn or not.
            ' lastRow is the number of the last one actually drawn, and it stays 0 if none was.
            Dim row, lastRow As Integer
            'drawing area

            Dim pgset As PageSettings
            ' The layout comes from the document's default page settings, not from e.PageSettings.
            ' Every coordinate below is derived from these four edges.
            pgset = PrintDocument1.DefaultPageSettings
            Dim LeftMargin As Integer = pgset.Bounds.Left + pgset.Margins.Left
            Dim RightMargin As Integer = pgset.Bounds.Right - pgset.Margins.Right - 10
            ' The top edge is pulled 30 units above the printer margin and the bottom edge is
            ' pushed 6 units below it. For example, with 850 by 1100 bounds and 100 margins this
            ' gives Left 100, Right 740, Top 70 and Bottom 1006.
            Dim TopMargin As Integer = pgset.Bounds.Top + pgset.Margins.Top - 30
            Dim BottomMargin As Integer = pgset.Bounds.Bottom - pgset.Margins.Bottom + 6
            pgset = Nothing
            ' PW is the printable width. It later sizes the disclaimer box at PW / 2 + 80, which
            ' is 400 for a PW of 640.
            Dim PW As Integer = RightMargin - LeftMargin
            Dim PH As Integer = BottomMargin - TopMargin
            ' fonts

            Dim FontHead14Bold As New Font("Arial", 14, FontStyle.Bold)
            Dim FontHead9Bold As New Font("Arial", 9, FontStyle.Bold)
            Dim FontHead9 As New Font("Arial", 9, FontStyle.Regular)
            Dim FontHead11Bold As New Font("Arial", 11, FontStyle.Bold)

            Dim px As Single
            Dim py As Single
            Dim cy As Single
            'printing variables

            px = LeftMargin
            cy = RightMargin
            py = TopMargin

            Dim CenterPage As Integer

            ' This is the horizontal midpoint between the two margins, for example (100 + 740) / 2
            ' = 420. The number block in the heading and the totals column are placed from it.
            CenterPage = CInt((LeftMargin + RightMargin) / 2)

            'pens
            Dim GrayPen As New Pen(Color.Gray, 1)
            Dim BlackPen As New Pen(Color.Black, 1)

            'rectanles
            Dim R0 As Rectangle
            Dim R1 As RectangleF
            ' format listVeiw
            Dim tabs(4) As Single

            Dim s As String 'printing string

            'text box 1
            R1 = New RectangleF()
            Dim TextFormat As StringFormat = New StringFormat
            TextFormat.Alignment = StringAlignment.Center
            Dim DescriptionFormat As StringFormat = New StringFormat
            DescriptionFormat.Alignment = StringAlignment.Near
            Dim MoneyFormat As StringFormat = New StringFormat
            MoneyFormat.Alignment = StringAlignment.Far
            Dim ListViewFormat As StringFormat = New StringFormat

            ' These widths apply only to the tab-separated column headings. The rows are placed by
            ' their own fixed offsets (140, 220, 70, 90, 100), so changing one set does not move
            ' the other.
            tabs(0) = 140 'Code
            tabs(1) = 220 'De
            tabs(2) = 90
            tabs(3) = 110
            tabs(4) = 120
            ListViewFormat.SetTabStops(2, tabs)

            'dealer name
            px = LeftMargin
            py = TopMargin
            R1 = New RectangleF(px, py, 440, 20)
            ' The heading block is made of the name in 14 pt bold and then address, phone, fax and
            ' e-mail wrapped inside a 340 by 90 box. Text past the box is clipped.
            s = dealerName
            e.Graphics.DrawString(s, FontHead14Bold, Brushes.Black, R1, DescriptionFormat)
            'dealer address
            px = LeftMargin: py = TopMargin + 30
            R1 = New RectangleF(px, py, 340, 90)
            s = daddress & vbCrLf
            s = s & "Phone: " & dphone & vbCrLf
            s = s & "Fax: " & dfax & vbCrLf
            s = s & "e-mail: " & demail
            e.Graphics.DrawString(s, FontHead9Bold, Brushes.Black, R1, DescriptionFormat)
            'text box 2
            py = TopMargin + 10
            px = CenterPage + 150
            'work order number
            s = ComboServiceType.Text & ": " & WorkOrderNo.Text
            ' This is drawn at a point, not in a rectangle, so a long type or number is not
            ' wrapped. It starts 150 units right of the page centre.
            e.Graphics.DrawString(s, FontHead11Bold, Brushes.Black, px, py, DescriptionFormat)
            py = py + CInt(1.5 * FontHead9Bold.Height)
            s = "Date:  " & DateTimePicker1.Value.ToShortDateString
            e.Graphics.DrawString(s, FontHead9Bold, Brushes.Black, px, py, DescriptionFormat)

            'adding the customer information
            'line1
            px = LeftMargin

            ' The customer boxes start 80 units below the date line. They are 260 and 380 wide,
            ' side by side, which spans the same 640 units as the vehicle grid below.
            py += 80
            R0 = New Rectangle(px, py, 260, 70)
            e.Graphics.DrawRectangle(GrayPen, R0)
            ' add the contents

            R1 = New RectangleF(px + 2, py + 1, 260, 70)
            ' For an internal client only the stock number is shown, after a blank line, in place
            ' of the name and address. The phone box beside it is drawn empty.
            If isInternalClient = True Then
                s = vbCrLf & "Stock Number:  " & StockNo.Text
            Else
                s = FName.Text & " " & LName.Text & vbCrLf
                s = s & Address.Text & vbCrLf
                s = s & City.Text & " " & Province.Text & " " & ZIP.Text & vbCrLf
            End If


            e.Graphics.DrawString(s, FontHead9Bold, Brushes.Black, R1, DescriptionFormat)

            px += 260
            R0 = New Rectangle(px, py, 380, 70)
            e.Graphics.DrawRectangle(GrayPen, R0)
            R1 = New RectangleF(px + 2, py + 1, 340, 70)
            If isInternalClient = True Then
                s = String.Empty
            Else
                s = "Home Phone: " & HomePhone.Text & vbCrLf
                s = s & "Work Phone: " & WPhone.Text & vbCrLf
                s = s & "Cell Phone: " & CellPhone.Text & vbCrLf
            End If

            e.Graphics.DrawString(s, FontHead9, Brushes.Black, R1, DescriptionFormat)
            '=============================================================================================================

            ''''''''''''''''''''''Vehicle informatino ''''''''''''''''''''''''''
            'updating the vehicle informatino

            'updating Year Make Model Colour license
            'line1
            px = LeftMargin
            py += 80
            ' The vehicle grid is two label rows, each followed by a value row. Each row has four
            ' 130-wide cells and one 120-wide cell, and every row is 30 units high.
            R0 = New Rectangle(px, py, 130, 30)
            e.Graphics.DrawRectangle(GrayPen, R0)
            R1 = New RectangleF(px + 2, py + 1, 130, 30)
            s = "Year"
            e.Graphics.DrawString(s, FontHead9, Brushes.Black, R1, DescriptionFormat)

            'Make
            px += 130
            R0 = New Rectangle(px, py, 130, 30)
            e.Graphics.DrawRectangle(GrayPen, R0)

            R1 = New RectangleF(px + 2, py + 1, 130, 30)
            s = "Make"
            e.Graphics.DrawString(s, FontHead9, Brushes.Black, R1, DescriptionFormat)
            'MOdel
            px += 130
            R0 = New Rectangle(px, py, 130, 30)
            e.Graphics.DrawRectangle(GrayPen, R0)

            R1 = New RectangleF(px + 2, py + 1, 130, 30)
            s = "Model"
            e.Graphics.DrawString(s, FontHead9, Brushes.Black, R1, DescriptionFormat)
            'Colour
            px += 130
            R0 = New Rectangle(px, py, 130, 30)
            e.Graphics.DrawRectangle(GrayPen, R0)

            R1 = New RectangleF(px + 2, py + 1, 130, 30)
            s = "Colour"
            e.Graphics.DrawString(s, FontHead9, Brushes.Black, R1, DescriptionFormat)
            ' license
            px += 130
            R0 = New Rectangle(px, py, 120, 30)
            e.Graphics.DrawRectangle(GrayPen, R0)

            R1 = New RectangleF(px + 2, py + 1, 120, 30)
            s = "License"
            e.Graphics.DrawString(s, FontHead9, Brushes.Black, R1, DescriptionFormat)

            py += 30
            px = LeftMargin
            R0 = New Rectangle(px, py, 130, 30)
            e.Graphics.DrawRectangle(GrayPen, R0)
            R1 = New RectangleF(px + 2, py + 1, 130, 30)
            s = Year.Text
            e.Graphics.DrawString(s, FontHead9Bold, Brushes.Black, R1, DescriptionFormat)

            'Make
            px += 130
            R0 = New Rectangle(px, py, 130, 30)
            e.Graphics.DrawRectangle(GrayPen, R0)

            R1 = New RectangleF(px + 2, py + 1, 130, 30)
            s = Make.Text
            e.Graphics.DrawString(s, FontHead9Bold, Brushes.Black, R1, DescriptionFormat)
            'MOdel
            px += 130
            R0 = New Rectangle(px, py, 130, 30)
            e.Graphics.DrawRectangle(GrayPen, R0)

            R1 = New RectangleF(px + 2, py + 1, 130, 30)
            s = Model.Text
            e.Graphics.DrawString(s, FontHead9Bold, Brushes.Black, R1, DescriptionFormat)
            'Colour
            px += 130
            R0 = New Rectangle(px, py, 130, 30)
            e.Graphics.DrawRectangle(GrayPen, R0)

            R1 = New RectangleF(px + 2, py + 1, 130, 30)
            s = Colour.Text
            e.Graphics.DrawString(s, FontHead9Bold, Brushes.Black, R1, DescriptionFormat)
            ' license
            px += 130
            R0 = New Rectangle(px, py, 120, 30)
            e.Graphics.DrawRectangle(GrayPen, R0)

            R1 = New RectangleF(px + 2, py + 1, 120, 30)
            s = License.Text
            e.Graphics.DrawString(s, FontHead9Bold, Brushes.Black, R1, DescriptionFormat)

            'updating w/o, Vin, odometer, date in  next line
            py += 30
            px = LeftMargin
            R0 = New Rectangle(px, py, 130, 30)
            e.Graphics.DrawRectangle(GrayPen, R0)
            R1 = New RectangleF(px + 2, py + 1, 130, 30)
            s = "VIN #"
            e.Graphics.DrawString(s, FontHead9, Brushes.Black, R1, DescriptionFormat)

            '##########################################################################################################
            px += 130
            R0 = New Rectangle(px, py, 130, 30)
            e.Graphics.DrawRectangle(GrayPen, R0)
            R1 = New RectangleF(px + 2, py + 1, 130, 30)
            s = "Odometer In/Out"
            e.Graphics.DrawString(s, FontHead9, Brushes.Black, R1, DescriptionFormat)

            '*********************************************************************
            'odometer form to odometerOut


            px += 130
            R0 = New Rectangle(px, py, 130, 30)
            e.Graphics.DrawRectangle(GrayPen, R0)
            R1 = New RectangleF(px + 2, py + 1, 130, 30)
            s = "Start Date"
            e.Graphics.DrawString(s, FontHead9, Brushes.Black, R1, DescriptionFormat)

            'update start date and promised date
            px += 130
            R0 = New Rectangle(px, py, 130, 30)
            e.Graphics.DrawRectangle(GrayPen, R0)
            R1 = New RectangleF(px + 2, py + 1, 130, 30)
            s = "Promised"
            e.Graphics.DrawString(s, FontHead9, Brushes.Black, R1, DescriptionFormat)

            'Rate
            px += 130
            R0 = New Rectangle(px, py, 120, 30)
            e.Graphics.DrawRectangle(GrayPen, R0)
            R1 = New RectangleF(px + 2, py + 1, 120, 30)
            s = "Rate"
            e.Graphics.DrawString(s, FontHead9, Brushes.Black, R1, DescriptionFormat)

            py += 30
            px = LeftMargin
            R0 = New Rectangle(px, py, 130, 30)
            e.Graphics.DrawRectangle(GrayPen, R0)
            R1 = New RectangleF(px + 2, py + 1, 130, 30)
            s = VinNO.Text
            e.Graphics.DrawString(s, FontHead9Bold, Brushes.Black, R1, DescriptionFormat)

            px += 130
            R0 = New Rectangle(px, py, 130, 30)
            e.Graphics.DrawRectangle(GrayPen, R0)
            R1 = New RectangleF(px + 2, py + 1, 130, 30)
            ' Both odometer readings share one cell, separated by " / ". An empty reading leaves
            ' just the separator on that side.
            s = odometer.Text & " / " & OdometerOut.Text
            e.Graphics.DrawString(s, FontHead9Bold, Brushes.Black, R1, DescriptionFormat)

            px += 130
            R0 = New Rectangle(px, py, 130, 30)
            e.Graphics.DrawRectangle(GrayPen, R0)
            R1 = New RectangleF(px + 2, py + 1, 130, 30)
            ' ToShortDateString uses the current culture, so the printed date format follows the
            ' machine's regional settings.
            s = DateTimePicker4.Value.ToShortDateString
            e.Graphics.DrawString(s, FontHead9Bold, Brushes.Black, R1, DescriptionFormat)

            px += 130
            R0 = New Rectangle(px, py, 130, 30)
            e.Graphics.DrawRectangle(GrayPen, R0)
            R1 = New RectangleF(px + 2, py + 1, 130, 30)
            ' The Promised cell shows DateTimePicker2. The Start Date cell to its left shows
            ' DateTimePicker4.
            s = DateTimePicker2.Value.ToShortDateString
            e.Graphics.DrawString(s, FontHead9Bold, Brushes.Black, R1, DescriptionFormat)

            px += 130
            R0 = New Rectangle(px, py, 120, 30)
            e.Graphics.DrawRectangle(GrayPen, R0)
            R1 = New RectangleF(px + 2, py + 1, 120, 30)
            s = TextBoxRate.Text
            e.Graphics.DrawString(s, FontHead9Bold, Brushes.Black, R1, DescriptionFormat)

            '######################################################################################################
            ' hourly charge description : in my org is Rate $
            'start line

            'add hourly charge and Parts description
            py += 50
            px = LeftMargin
            ' This rule opens the service section 50 units below the vehicle grid.
            e.Graphics.DrawLine(BlackPen, LeftMargin, py, RightMargin, py)

            ' Y0 keeps the top of the service section. The outer left and right borders are later
            ' drawn from here down to the end of the parts section.
            Dim Y0 As Single = py

            R1 = New RectangleF(px + 2, py + 5, 420, 20)
            s = "Service Description"
            e.Graphics.DrawString(s, FontHead9Bold, Brushes.Black, R1, DescriptionFormat)
            py += 30
            e.Graphics.DrawLine(BlackPen, LeftMargin, py, RightMargin, py)
            '#########################################################################################
            ' add description for the list view by giving headings
            Dim Y As Single = py
            ' The column titles are one tab-separated string laid out by ListViewFormat's tab
            ' stops. Y keeps the top of this heading so the column separators can start there.
            s = "Code" + vbTab + "Description" + vbTab + "Tech" + vbTab + "Hours" + vbTab + "Cost"
            py += CInt(1.1 * FontHead9.Height)
            px = LeftMargin
            e.Graphics.DrawString(s, FontHead9Bold, Brushes.Black, px, py, ListViewFormat)
            py += CInt(1.5 * FontHead9.Height)
            'let's draw a line and then start with list view1 and list view2 items
            e.Graphics.DrawLine(BlackPen, LeftMargin, py, RightMargin, py)

            'ListView2  Info
            py += CInt(1.15 * FontHead9.Height)
            'let's draw the information from listview to the printer
            For k = 0 To ListView2.Items.Count - 1
                ' The counter advances before the skip test. A row that is skipped still counts,
                ' which is how lastRow < row later detects rows still waiting for a page.
                row += 1
                ' A row is skipped if an earlier page already printed it, or if drawing it would
                ' cross BottomMargin - 130, the band reserved for the totals. Because py stops
                ' advancing once a row is refused, every later row in this list and the next two
                ' is refused as well, so rows stay in order across pages.
                If row <= printedRows Or py + 1.6 * FontHead9.Height > BottomMargin - 130 Then Continue For
                ' Only drawn rows update lastRow. On the last page it ends equal to row.
                lastRow = row
                R1 = New RectangleF(px, py, 138, FontHead9.Height)
                s = ListView2.Items.Item(k).Text
                e.Graphics.DrawString(s, FontHead9, Brushes.Black, R1, DescriptionFormat)
                px += 140
                s = ListView2.Items.Item(k).SubItems(1).Text
                R1 = New RectangleF(px, py, 220, FontHead9.Height)
                e.Graphics.DrawString(s, FontHead9, Brushes.Black, R1, DescriptionFormat)
                px += 220
                s = ListView2.Items.Item(k).SubItems(2).Text
                R1 = New RectangleF(px, py, 70, FontHead9.Height)
                e.Graphics.DrawString(s, FontHead9, Brushes.Black, R1, TextFormat)
                px += 70
                s = ListView2.Items.Item(k).SubItems(3).Text
                R1 = New RectangleF(px, py, 90, FontHead9.Height)
                e.Graphics.DrawString(s, FontHead9, Brushes.Black, R1, TextFormat)
                px += 90
                ' Val reads only the leading number and Format adds grouping and two decimals.
                ' "1234.5" prints as "1,234.50", "1,234.50" stops at the comma and prints "1.00",
                ' and text that does not start with a number prints "0.00".
                s = Format(Val(ListView2.Items.Item(k).SubItems(4).Text), "###,##0.00")
                R1 = New RectangleF(px, py, 100, FontHead9.Height)
                e.Graphics.DrawString(s, FontHead9, Brushes.Black, R1, MoneyFormat)
                px = LeftMargin
                py += CInt(1.6 * FontHead9.Height)
            Next
            'ListView3  Info
            For k = 0 To ListView3.Items.Count - 1
                row += 1
                ' The same test is applied here, with row continuing from the ListView2 count.
                ' With 3 service rows the first item here is row 4.
                If row <= printedRows Or py + 1.6 * FontHead9.Height > BottomMargin - 130 Then Continue For
                lastRow = row
                R1 = New RectangleF(px, py, 138, FontHead9.Height)
                ' Items from ListView3 fill only the description and cost columns. The code, tech
                ' and hours cells are drawn with empty strings.
                s = String.Empty
                e.Graphics.DrawString(s, FontHead9, Brushes.Black, R1, DescriptionFormat)
                px += 140
                s = ListView3.Items.Item(k).Text
                R1 = New RectangleF(px, py, 220, FontHead9.Height)
                e.Graphics.DrawString(s, FontHead9, Brushes.Black, R1, DescriptionFormat)
                px += 220
                s = String.Empty
                R1 = New RectangleF(px, py, 70, FontHead9.Height)
                e.Graphics.DrawString(s, FontHead9, Brushes.Black, R1, TextFormat)
                px += 70
                s = String.Empty
                R1 = New RectangleF(px, py, 90, FontHead9.Height)
                e.Graphics.DrawString(s, FontHead9, Brushes.Black, R1, TextFormat)
                px += 90
                ' The cost is read from the second column of ListView3, not the fifth as in
                ' ListView2.
                s = Format(Val(ListView3.Items.Item(k).SubItems(1).Text), "###,##0.00")
                R1 = New RectangleF(px, py, 100, FontHead9.Height)
                e.Graphics.DrawString(s, FontHead9, Brushes.Black, R1, MoneyFormat)
                px = LeftMargin
                py += CInt(1.6 * FontHead9.Height)
            Next

            ' The rectangle should not be a fullrectangle, just three separators

            e.Graphics.DrawLine(BlackPen, LeftMargin, py, RightMargin, py)

            ' draw separators
            px += 135
            ' At this point px is back at LeftMargin, either from the last drawn row or from the
            ' heading. The four vertical separators therefore fall at offsets 135, 355, 445 and
            ' 555 from the margin and run from the heading top Y down to py.
            e.Graphics.DrawLine(BlackPen, px, Y, px, py)
            e.Graphics.DrawLine(BlackPen, px + 220, Y, px + 220, py)
            e.Graphics.DrawLine(BlackPen, px + 310, Y, px + 310, py)
            e.Graphics.DrawLine(BlackPen, px + 420, Y, px + 420, py)

            ' The parts heading starts 10 units below the service block's bottom rule, wherever
            ' the service rows ended.
            py += 10
            '#########################################################################################
            ' add description for the parts
            px = LeftMargin
            R1 = New RectangleF(px + 2, py + 1, 420, 20)

            s = "Parts Description"
            e.Graphics.DrawString(s, FontHead9Bold, Brushes.Black, R1, DescriptionFormat)
            py += 20
            e.Graphics.DrawLine(BlackPen, LeftMargin, py, RightMargin, py)
            '##############################################
            ' add description headings for the line Items of parts
            Y = py
            ' Leading spaces in the last three titles nudge them right within their tab stops. The
            ' whole heading is also shifted 3 units right when it is drawn.
            s = "Code" + vbTab + "Description" + vbTab + "  Qty" + vbTab + "  Each" + vbTab + "  Cost"
            py += CInt(1.1 * FontHead9.Height)
            px = LeftMargin
            ' px is LeftMargin here, so the heading, like the code cells of the part rows, sits 3
            ' units in from the margin.
            e.Graphics.DrawString(s, FontHead9Bold, Brushes.Black, px + 3, py, ListViewFormat)
            py += CInt(1.5 * FontHead9.Height)
            'let's draw a line and then start with the parts items
            e.Graphics.DrawLine(BlackPen, LeftMargin, py, RightMargin, py)

            py += CInt(1.15 * FontHead9.Height)
            'let's draw the listview items

            For k = 0 To ListView1.Items.Count - 1
                row += 1
                ' Part rows continue the same numbering as the service rows. For example, with 3
                ' rows in ListView2 and 2 in ListView3, the first part is row 6.
                If row <= printedRows Or py + 1.6 * FontHead9.Height > BottomMargin - 130 Then Continue For
                lastRow = row
                R1 = New RectangleF(px + 3, py, 138, FontHead9.Height)
                s = ListView1.Items.Item(k).Text
                e.Graphics.DrawString(s, FontHead9, Brushes.Black, R1, DescriptionFormat)
                px += 140
                s = ListView1.Items.Item(k).SubItems(1).Text
                R1 = New RectangleF(px, py, 220, FontHead9.Height)
                e.Graphics.DrawString(s, FontHead9, Brushes.Black, R1, DescriptionFormat)
                px += 220
                s = ListView1.Items.Item(k).SubItems(2).Text
                R1 = New RectangleF(px, py, 70, FontHead9.Height)
                e.Graphics.DrawString(s, FontHead9, Brushes.Black, R1, TextFormat)
                px += 70
                ' Qty is drawn as plain text, while the unit price and the line cost are both
                ' parsed with Val and right-aligned as money.
                s = Format(Val(ListView1.Items.Item(k).SubItems(3).Text), "###,##0.00")
                R1 = New RectangleF(px, py, 90, FontHead9.Height)
                e.Graphics.DrawString(s, FontHead9, Brushes.Black, R1, MoneyFormat)
                px += 90
                s = Format(Val(ListView1.Items.Item(k).SubItems(4).Text), "###,##0.00")
                R1 = New RectangleF(px, py, 100, FontHead9.Height)
                e.Graphics.DrawString(s, FontHead9, Brushes.Black, R1, MoneyFormat)
                px = LeftMargin
                py += CInt(1.6 * FontHead9.Height)


            Next


            ' The parts block closes with the same rule and the same four separators as the
            ' service block, measured from the new Y.
            e.Graphics.DrawLine(BlackPen, LeftMargin, py, RightMargin, py)
            px += 135
            e.Graphics.DrawLine(BlackPen, px, Y, px, py)
            e.Graphics.DrawLine(BlackPen, px + 220, Y, px + 220, py)
            e.Graphics.DrawLine(BlackPen, px + 310, Y, px + 310, py)
            e.Graphics.DrawLine(BlackPen, px + 420, Y, px + 420, py)

            ' draw separators
            e.Graphics.DrawLine(BlackPen, LeftMargin, Y0, LeftMargin, py)
            ' These two borders join the service and parts sections into one frame from Y0 down to
            ' the last rule.
            e.Graphics.DrawLine(BlackPen, RightMargin, Y0, RightMargin, py)
            ' The totals and the signature box go on the last page only.
            e.HasMorePages = lastRow < row
            ' Suppose ListView2 and ListView3 hold 5 rows and ListView1 holds 10. If page one fits
            ' rows 1 to 12, lastRow is 12 and row is 15, so another page is asked for and
            ' printedRows becomes 12. Page two skips 1 to 12 and draws 13 to 15, which ends the
            ' job and resets printedRows to 0. With all lists empty, both counts are 0 and the job
            ' is one page.
            printedRows = If(e.HasMorePages, lastRow, 0)
            If Not e.HasMorePages Then
                'lOWER TEXT BOX

                'updating the disclaimer and customer's signature box
                px = LeftMargin
                ' The totals area starts 120 units above the bottom edge. This falls inside the
                ' 130-unit band that the row loops keep clear.
                py = BottomMargin - 120
                ' The left box holds the disclaimer and signature lines. Its height of 161 runs
                ' past BottomMargin.
                R0 = New Rectangle(px, py, PW / 2 + 80, 161)
                e.Graphics.DrawRectangle(BlackPen, R0)
                'add disclaimer

                If ComboServiceType.Text = "Invoice" Then
                    ' The comparison is exact and case-sensitive. Any service type other than
                    ' "Invoice" gets the repair-authorisation text instead.
                    s = vbCrLf & "We welcome the opportunity to discuss any question you may have regarding the servicing"
                    s = s & " of your vehicle.  If you experience any problems after service, "
                    s = s & "please contact our service manager." & vbCrLf & vbCrLf & vbCrLf
                    s = s & "__________________  _________" & vbCrLf
                    s = s & "Signature                      Date"
                Else
                    s = vbCrLf & "I here by authorize the stated repair work to be done along with the necessary"
                    s = s & " material, and hereby grant permission to operate the vehicle herein described "
                    s = s & "for the purpose of testing and/or inspection." & vbCrLf & vbCrLf & vbCrLf
                    s = s & "__________________  _________" & vbCrLf
                    s = s & "Signature                      Date"
                End If

                R1 = New RectangleF(px + 2, py + 2, 340, 160)
                e.Graphics.DrawString(s, FontHead9, Brushes.Black, R1, DescriptionFormat)
                'updating the rest of information

                px = CenterPage + 80
                py = BottomMargin - 120
                ' With Option Strict Off, the Single height is converted to an Integer here. Each
                ' totals row is 1.65 font heights tall, and seven rows are stacked from
                ' BottomMargin - 120.
                R0 = New Rectangle(px, py, 120, 1.65 * FontHead9.Height)
                e.Graphics.DrawRectangle(BlackPen, R0)
                'add Labour Total
                s = "Labour Total "
                R1 = New RectangleF(px + 2, py + 2, 120, 1.65 * FontHead9.Height)
                e.Graphics.DrawString(s, FontHead9, Brushes.Black, R1, DescriptionFormat)
                px += 120
                R0 = New Rectangle(px, py, 120, 1.65 * FontHead9.Height)
                e.Graphics.DrawRectangle(BlackPen, R0)
                ' The labour, parts, misc, total, GST and PST values are printed exactly as their
                ' text boxes show them, right-aligned, with no parsing.
                s = LabourTotal.Text
                R1 = New RectangleF(px + 2, py + 2, 100, 1.65 * FontHead9.Height)
                e.Graphics.DrawString(s, FontHead9, Brushes.Black, R1, MoneyFormat)

                'updating the Parts Total
                px = CenterPage + 80
                py += CInt(1.65 * FontHead9.Height)
                R0 = New Rectangle(px, py, 120, 1.65 * FontHead9.Height)
                e.Graphics.DrawRectangle(BlackPen, R0)
                s = "Parts Total"
                R1 = New RectangleF(px + 2, py + 4, 120, 1.65 * FontHead9.Height)
                e.Graphics.DrawString(s, FontHead9, Brushes.Black, R1, DescriptionFormat)
                px += 120
                R0 = New Rectangle(px, py, 120, 1.65 * FontHead9.Height)
                e.Graphics.DrawRectangle(BlackPen, R0)
                s = PartsTotal.Text
                R1 = New RectangleF(px + 2, py + 4, 100, 1.65 * FontHead9.Height)
                e.Graphics.DrawString(s, FontHead9, Brushes.Black, R1, MoneyFormat)

                'updating the Misc Charge
                px = CenterPage + 80
                py += CInt(1.65 * FontHead9.Height)
                R0 = New Rectangle(px, py, 120, 1.65 * FontHead9.Height)
                e.Graphics.DrawRectangle(BlackPen, R0)
                s = "Misc Charges "
                R1 = New RectangleF(px + 2, py + 4, 120, 1.65 * FontHead9.Height)
                e.Graphics.DrawString(s, FontHead9, Brushes.Black, R1, DescriptionFormat)
                px += 120
                R0 = New Rectangle(px, py, 120, 1.65 * FontHead9.Height)
                e.Graphics.DrawRectangle(BlackPen, R0)
                s = Misc.Text
                R1 = New RectangleF(px + 2, py + 4, 100, 1.65 * FontHead9.Height)
                e.Graphics.DrawString(s, FontHead9, Brushes.Black, R1, MoneyFormat)


                'updating Total charges

                px = CenterPage + 80
                py += CInt(1.65 * FontHead9.Height)
                R0 = New Rectangle(px, py, 120, 1.65 * FontHead9.Height)
                e.Graphics.DrawRectangle(BlackPen, R0)
                s = "Total Charges"
                R1 = New RectangleF(px + 2, py + 4, 120, 1.65 * FontHead9.Height)
                e.Graphics.DrawString(s, FontHead9Bold, Brushes.Black, R1, DescriptionFormat)
                px += 120
                R0 = New Rectangle(px, py, 120, 1.65 * FontHead9.Height)
                e.Graphics.DrawRectangle(BlackPen, R0)
                s = Total.Text
                R1 = New RectangleF(px + 2, py + 4, 100, 1.65 * FontHead9.Height)
                e.Graphics.DrawString(s, FontHead9Bold, Brushes.Black, R1, MoneyFormat)

                'update GST

                px = CenterPage + 80
                py += CInt(1.65 * FontHead9.Height)
                R0 = New Rectangle(px, py, 120, 1.65 * FontHead9.Height)
                e.Graphics.DrawRectangle(BlackPen, R0)
                s = "GST"
                R1 = New RectangleF(px + 2, py + 4, 120, 1.65 * FontHead9.Height)
                e.Graphics.DrawString(s, FontHead9, Brushes.Black, R1, DescriptionFormat)
                px += 120
                R0 = New Rectangle(px, py, 120, 1.65 * FontHead9.Height)
                e.Graphics.DrawRectangle(BlackPen, R0)
                s = GST.Text
                R1 = New RectangleF(px + 2, py + 4, 100, 1.65 * FontHead9.Height)
                e.Graphics.DrawString(s, FontHead9, Brushes.Black, R1, MoneyFormat)
                'update PST

                px = CenterPage + 80
                py += CInt(1.65 * FontHead9.Height)
                R0 = New Rectangle(px, py, 120, 1.65 * FontHead9.Height)
                e.Graphics.DrawRectangle(BlackPen, R0)
                s = "PST"
                R1 = New RectangleF(px + 2, py + 4, 120, 1.65 * FontHead9.Height)
                e.Graphics.DrawString(s, FontHead9, Brushes.Black, R1, DescriptionFormat)
                px += 120
                R0 = New Rectangle(px, py, 120, 1.65 * FontHead9.Height)
                e.Graphics.DrawRectangle(BlackPen, R0)
                s = PST.Text
                R1 = New RectangleF(px + 2, py + 4, 100, 1.65 * FontHead9.Height)
                e.Graphics.DrawString(s, FontHead9, Brushes.Black, R1, MoneyFormat)

                'update Grand total
                px = CenterPage + 80
                py += CInt(1.65 * FontHead9.Height)
                R0 = New Rectangle(px, py, 120, 1.65 * FontHead9.Height)
                e.Graphics.DrawRectangle(BlackPen, R0)
                s = "GRAND TOTAL"
                R1 = New RectangleF(px + 2, py + 4, 120, 1.65 * FontHead9.Height)
                e.Graphics.DrawString(s, FontHead9Bold, Brushes.Black, R1, DescriptionFormat)
                px += 120
                R0 = New Rectangle(px, py, 120, 1.65 * FontHead9.Height)
                e.Graphics.DrawRectangle(BlackPen, R0)
                ' Only the grand total is re-parsed and formatted with a dollar sign. As with the
                ' rows, Val reads only its leading number.
                s = Format(Val(GrandTotal.Text), "$###,##0.00")
                R1 = New RectangleF(px + 2, py + 4, 100, 1.65 * FontHead9.Height)
                e.Graphics.DrawString(s, FontHead9Bold, Brushes.Black, R1, MoneyFormat)
            End If
            ' The fonts, pens and string formats are created anew on every page, so they are
            ' disposed at the end of each page once drawing is finished.
            FontHead14Bold.Dispose() : FontHead9Bold.Dispose() : FontHead9.Dispose() : FontHead11Bold.Dispose()
            GrayPen.Dispose() : BlackPen.Dispose()
            TextFormat.Dispose() : DescriptionFormat.Dispose() : MoneyFormat.Dispose() : ListViewFormat.Dispose()

        Catch ex As Exception
            ' The full exception text is shown to the user. Whatever was drawn on this page before
            ' the failure is still sent to the printer.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Print error")
            ' The counter is reset so that a later print job begins again from the first row
            ' rather than resuming where this one failed.
            printedRows = 0
        End Try
    End Sub

#End Region

End Class
