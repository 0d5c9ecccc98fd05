' Draws a vehicle service work order or invoice onto each printed page in answer to the PrintPage
' event, and carries long item lists over onto further pages. Each call lays out, from the top
' down, the dealer heading, the customer or stock block, a grid of vehicle details, a service
' table fed by ListView2 and then ListView3, and a parts table fed by ListView1. One counter runs
' over the rows of all three lists in that order. The field printedRows carries across calls how
' many of those rows earlier pages already drew, so each page skips them and draws the next run
' that fits. The terms box and totals column are drawn only when no rows remain, and printedRows
' goes back to zero then or when drawing throws, so the next job starts at the first row.
Imports System.Drawing.Printing
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared


Partial Public Class CreateOrder
    Inherits System.Windows.Forms.Form

    ' Rows of the three lists printed on the earlier pages of the job that is running.
    Private printedRows As Integer

    ''' <summary>
    ''' Draws the work order. Rows that do not fit above the terms and totals go on to a further
    ''' page, which repeats the heading.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Called before the Try, so an exception raised here is not caught by the handler at the
        ' end of this method and does not reset printedRows.
        ElraVex.PrinterUnits(sender, e)
        Try
            ' items indexes within one list. row counts rows across all three lists, including
            ' skipped ones. lastRow keeps the count of the last row actually drawn on this page
            ' and stays 0 if none is drawn.
            Dim items As Integer
            Dim row, lastRow As Integer
            ' Holds the y of the rule above the service heading, where the outer left and right
            ' borders begin at the end of the page.
            Dim items_v As Single


            Dim pageLeft As Integer
            Dim pageRight As Integer
            Dim pageTop As Integer
            Dim pageBottom As Integer
            Dim pageWidth As Integer
            Dim pageHeight As Integer

            ' The printable box comes from the document's default page settings, not from
            ' e.PageSettings, and is then nudged: 30 higher at the top, 6 lower at the bottom and
            ' 10 in from the right. For an 850 by 1100 page with margins of 100 on every side,
            ' this gives left 100, right 740, top 70 and bottom 1006.
            With PrintDocument1.DefaultPageSettings
                pageLeft = .Bounds.Left + .Margins.Left
                pageRight = .Bounds.Right - .Margins.Right - 10
                pageTop = .Bounds.Top + .Margins.Top - 30
                pageBottom = .Bounds.Bottom - .Margins.Bottom + 6
            End With

            ' pageHeight is the drawable height inside the page borders
            pageWidth = (pageRight - pageLeft)
            ' With the sample numbers above, pageWidth is 640 and pageHeight is 936. The vehicle
            ' grid (four 130 cells plus one of 120) and the two customer boxes (260 plus 380) are
            ' both exactly that wide.
            pageHeight = (pageBottom - pageTop)

            ' Fonts, pens and string formats are created anew on every page and disposed of at the
            ' end of the Try.
            Dim underlinetitle As New Font("Arial", 14, FontStyle.Bold)
            Dim date_print As New Font("Arial", 9, FontStyle.Bold)
            Dim font_main As New Font("Arial", 9, FontStyle.Regular)
            Dim font_small As New Font("Arial", 11, FontStyle.Bold)


            Dim x As Single
            Dim y As Single
            Dim c As Single

            ' The division yields a Double that is rounded into the Integer, so left 100 and right
            ' 740 give 420. The right-hand heading and the totals column are placed from this
            ' midpoint.
            Dim half_page As Integer = (pageLeft + pageRight) / 2


            Dim grey_bline As New Pen(Color.Gray, 1.0F)
            Dim black_pen As New Pen(Color.Black, 1.0F)

            x = pageLeft
            y = pageTop

            Dim rect1 As New RectangleF

            Dim alignhClient As New StringFormat
            Dim alignLeft As New StringFormat
            Dim alignRight As New StringFormat
            Dim h As New StringFormat
            alignhClient.Alignment = StringAlignment.Center
            alignLeft.Alignment = StringAlignment.Near
            alignRight.Alignment = StringAlignment.Far
            ' Tab distances are successive and added to the first offset of 2. Header lines drawn
            ' with h therefore get stops at 142, 362, 452, 562 and 682 from where the text starts,
            ' close to the cell starts used for the item rows.
            h.SetTabStops(2, New Single() {140, 220, 90, 110, 120})


            Dim print_font As String

            x = pageLeft
            y = pageTop


            ' A layout rectangle clips by default, so a dealer name too long for 440 by 20 is cut
            ' off instead of running into the address lines below.
            rect1 = New RectangleF(x, y, 440, 20)

            print_font = dealerName
            e.Graphics.DrawString(print_font, underlinetitle, Brushes.Black, rect1, alignLeft)

            x = pageLeft
            y = pageTop + 30

            rect1 = New RectangleF(x, y, 340, 90)

            ' The four contact lines share one 340 by 90 box that starts 30 below the top.
            print_font = daddress + vbCrLf
            print_font = print_font & "Phone: " + dphone + vbCrLf
            print_font = print_font & "Fax: " + dfax + vbCrLf
            print_font = print_font & "e-mail: " + demail
            e.Graphics.DrawString(print_font, date_print, Brushes.Black, rect1, alignLeft)


            ' y moves back up near the top for the right-hand heading, so the order number and
            ' date sit beside the dealer block rather than under it.
            y = pageTop + 10


            ' With half_page at 420, this heading starts at 570.
            x = half_page + 150

            ' The same combo text later decides which terms wording is printed.
            print_font = ComboServiceType.Text & ": " & WorkOrderNo.Text
            e.Graphics.DrawString(print_font, font_small, Brushes.Black, x, y, alignLeft)

            ' The date line sits one and a half heights of the bold 9-point font below the order
            ' line.
            y += CInt(1.5 * date_print.Height)

            print_font = "Date:  " & DateTimePicker1.Value.ToShortDateString()
            e.Graphics.DrawString(print_font, date_print, Brushes.Black, x, y, alignLeft)

            'Customer info block
            x = pageLeft
            ' The customer block is placed 80 below the date line, so its position follows the
            ' right-hand heading rather than the address box.
            y = y + 80

            Dim hRect2 As New Rectangle(x, y, 260, 70)
            e.Graphics.DrawRectangle(grey_bline, hRect2)
            ' Text starts 2 right of and 1 below the cell border. The same offsets recur in every
            ' bordered cell of the grid below.
            rect1 = New RectangleF(x + 2, y + 1, 260, 70)

            ' For internal orders only the stock number is printed, after a blank first line. The
            ' phone box to the right is still drawn but left empty.
            If isInternal Then
                print_font = vbCrLf & "Stock Number:  " + StockNo.Text
            Else
                print_font = FName.Text & " " & LName.Text & vbCrLf
                print_font = print_font & Address.Text & vbCrLf
                print_font = print_font & City.Text & " " & Province.Text & " " & ZIP.Text & vbCrLf
            End If
            e.Graphics.DrawString(print_font, date_print, Brushes.Black, rect1, alignLeft)

            x = x + 260

            Dim hRect5 As New Rectangle(x, y, 380, 70)
            e.Graphics.DrawRectangle(grey_bline, hRect5)
            rect1 = New RectangleF(x + 2, y + 1, 340, 70)


            If isInternal Then
                print_font = String.Empty
            Else
                print_font = "Home Phone: " + HomePhone.Text + vbCrLf
                print_font = print_font & "Work Phone: " + WPhone.Text + vbCrLf
                print_font = print_font & "Cell Phone: " + CellPhone.Text + vbCrLf
            End If


            ' An empty string draws nothing, which leaves the bordered phone box blank for
            ' internal orders.
            e.Graphics.DrawString(print_font, font_main, Brushes.Black, rect1, alignLeft)


            'labels
            x = pageLeft
            ' The vehicle details form four bands, each 30 high: labels, values, labels, values.
            ' The columns are 130, 130, 130, 130 and 120 wide from the left edge.
            y = y + 80
            Dim l6 As New Rectangle(x, y, 130, 30)
            e.Graphics.DrawRectangle(grey_bline, l6)
            rect1 = New RectangleF(x + 2, y + 1, 130, 30)
            print_font = "Year"
            e.Graphics.DrawString(print_font, font_main, Brushes.Black, rect1, alignLeft)
            x = x + 130

            Dim l5 As New Rectangle(x, y, 130, 30)
            e.Graphics.DrawRectangle(grey_bline, l5)
            rect1 = New RectangleF(x + 2, y + 1, 130, 30)
            print_font = "Make"
            e.Graphics.DrawString(print_font, font_main, Brushes.Black, rect1, alignLeft)
            x = x + 130

            Dim l4 As New Rectangle(x, y, 130, 30)
            e.Graphics.DrawRectangle(grey_bline, l4)
            rect1 = New RectangleF(x + 2, y + 1, 130, 30)
            print_font = "Model"
            e.Graphics.DrawString(print_font, font_main, Brushes.Black, rect1, alignLeft)
            x = x + 130

            Dim l3 As New Rectangle(x, y, 130, 30)
            e.Graphics.DrawRectangle(grey_bline, l3)
            rect1 = New RectangleF(x + 2, y + 1, 130, 30)
            print_font = "Colour"
            e.Graphics.DrawString(print_font, font_main, Brushes.Black, rect1, alignLeft)
            x = x + 130

            Dim l2 As New Rectangle(x, y, 120, 30)
            e.Graphics.DrawRectangle(grey_bline, l2)
            rect1 = New RectangleF(x + 2, y + 1, 120, 30)

            print_font = "License"
            e.Graphics.DrawString(print_font, font_main, Brushes.Black, rect1, alignLeft)


            'labels Data
            y = y + 30
            ' The value band reuses the label cell positions, so each value lines up under its
            ' label.
            x = pageLeft

            l6 = New Rectangle(x, y, 130, 30)
            e.Graphics.DrawRectangle(grey_bline, l6)
            rect1 = New RectangleF(x + 2, y + 1, 130, 30)
            print_font = Year.Text
            e.Graphics.DrawString(print_font, date_print, Brushes.Black, rect1, alignLeft)
            x = x + 130

            l5 = New Rectangle(x, y, 130, 30)
            e.Graphics.DrawRectangle(grey_bline, l5)
            rect1 = New RectangleF(x + 2, y + 1, 130, 30)
            print_font = Make.Text
            e.Graphics.DrawString(print_font, date_print, Brushes.Black, rect1, alignLeft)
            x = x + 130

            l4 = New Rectangle(x, y, 130, 30)
            e.Graphics.DrawRectangle(grey_bline, l4)
            rect1 = New RectangleF(x + 2, y + 1, 130, 30)
            print_font = Model.Text
            e.Graphics.DrawString(print_font, date_print, Brushes.Black, rect1, alignLeft)
            x = x + 130

            l3 = New Rectangle(x, y, 130, 30)
            e.Graphics.DrawRectangle(grey_bline, l3)
            rect1 = New RectangleF(x + 2, y + 1, 130, 30)
            print_font = Colour.Text
            e.Graphics.DrawString(print_font, date_print, Brushes.Black, rect1, alignLeft)
            x = x + 130

            l2 = New Rectangle(x, y, 120, 30)
            e.Graphics.DrawRectangle(grey_bline, l2)
            rect1 = New RectangleF(x + 2, y + 1, 120, 30)
            print_font = License.Text
            e.Graphics.DrawString(print_font, date_print, Brushes.Black, rect1, alignLeft)



            'labels 2 
            y = y + 30
            x = pageLeft

            l6 = New Rectangle(x, y, 130, 30)
            e.Graphics.DrawRectangle(grey_bline, l6)
            rect1 = New RectangleF(x + 2, y + 1, 130, 30)
            print_font = "VIN #"
            e.Graphics.DrawString(print_font, font_main, Brushes.Black, rect1, alignLeft)
            x = x + 130

            l5 = New Rectangle(x, y, 130, 30)
            e.Graphics.DrawRectangle(grey_bline, l5)
            rect1 = New RectangleF(x + 2, y + 1, 130, 30)
            print_font = "Odometer In/Out"
            e.Graphics.DrawString(print_font, font_main, Brushes.Black, rect1, alignLeft)
            x = x + 130

            l5 = New Rectangle(x, y, 130, 30)
            e.Graphics.DrawRectangle(grey_bline, l5)
            rect1 = New RectangleF(x + 2, y + 1, 130, 30)
            print_font = "Start Date"
            e.Graphics.DrawString(print_font, font_main, Brushes.Black, rect1, alignLeft)
            x = x + 130

            l2 = New Rectangle(x, y, 130, 30)
            e.Graphics.DrawRectangle(grey_bline, l2)
            rect1 = New RectangleF(x + 2, y + 1, 130, 30)

            print_font = "Promised"
            e.Graphics.DrawString(print_font, font_main, Brushes.Black, rect1, alignLeft)
            x = x + 130
            l2 = New Rectangle(x, y, 120, 30)
            e.Graphics.DrawRectangle(grey_bline, l2)
            rect1 = New RectangleF(x + 2, y + 1, 120, 30)

            print_font = "Rate"
            e.Graphics.DrawString(print_font, font_main, Brushes.Black, rect1, alignLeft)

            'labels 2 data
            y = y + 30
            x = pageLeft


            l6 = New Rectangle(x, y, 130, 30)
            e.Graphics.DrawRectangle(grey_bline, l6)
            rect1 = New RectangleF(x + 2, y + 1, 130, 30)
            print_font = VinNO.Text
            e.Graphics.DrawString(print_font, date_print, Brushes.Black, rect1, alignLeft)
            x = x + 130

            l5 = New Rectangle(x, y, 130, 30)
            e.Graphics.DrawRectangle(grey_bline, l5)
            rect1 = New RectangleF(x + 2, y + 1, 130, 30)
            ' Both odometer readings share one cell joined by a slash, for example 45000 / 45120.
            print_font = odometer.Text & " / " & OdometerOut.Text
            e.Graphics.DrawString(print_font, date_print, Brushes.Black, rect1, alignLeft)
            x = x + 130

            l5 = New Rectangle(x, y, 130, 30)
            e.Graphics.DrawRectangle(grey_bline, l5)
            rect1 = New RectangleF(x + 2, y + 1, 130, 30)
            ' The start date comes from DateTimePicker4 and the promised date from
            ' DateTimePicker2, both in the current culture's short date form.
            print_font = DateTimePicker4.Value.ToShortDateString()
            e.Graphics.DrawString(print_font, date_print, Brushes.Black, rect1, alignLeft)
            x = x + 130

            l2 = New Rectangle(x, y, 130, 30)
            e.Graphics.DrawRectangle(grey_bline, l2)
            rect1 = New RectangleF(x + 2, y + 1, 130, 30)

            print_font = DateTimePicker2.Value.ToShortDateString()

            e.Graphics.DrawString(print_font, date_print, Brushes.Black, rect1, alignLeft)
            x = x + 130
            l2 = New Rectangle(x, y, 120, 30)
            e.Graphics.DrawRectangle(grey_bline, l2)
            rect1 = New RectangleF(x + 2, y + 1, 120, 30)

            ' The rate is printed as typed, with no number formatting.
            print_font = TextBoxRate.Text
            e.Graphics.DrawString(print_font, date_print, Brushes.Black, rect1, alignLeft)


            'service description
            y = y + 50
            x = pageLeft

            ' This rule is the top of the outer frame around both tables. Its y is kept in items_v
            ' for the side borders drawn after the parts table.
            e.Graphics.DrawLine(black_pen, pageLeft, y, pageRight, y)
            items_v = y

            rect1 = New RectangleF(x + 2, y + 5, 420, 20)
            print_font = "Service Description"
            e.Graphics.DrawString(print_font, date_print, Brushes.Black, rect1, alignLeft)

            ' The service heading band is 30 high, between two full-width rules.
            y = y + 30

            e.Graphics.DrawLine(black_pen, pageLeft, y, pageRight, y)

            ' c marks where the column dividers of the service table start. The parts table sets
            ' it again for its own dividers.
            c = y

            ' The heading text is tab-separated and placed by the h tab stops, not by the cell
            ' rectangles used for the rows.
            print_font = "Code" & vbTab & "Description" & vbTab & "Tech" & vbTab & "Hours" & vbTab & "Cost"

            y = y + CInt(1.1 * font_main.Height)

            x = pageLeft
            e.Graphics.DrawString(print_font, date_print, Brushes.Black, x, y, h)
            y += CInt(1.5 * font_main.Height)

            e.Graphics.DrawLine(black_pen, pageLeft, y, pageRight, y)

            ' The first item row starts a little over one line below the rule under the column
            ' headings.
            y += CInt(1.15 * font_main.Height)

            ' Labour rows use column 0 as the code, then subitems 1 to 4 as description, tech,
            ' hours and cost. An item with fewer columns makes the index throw, and the catch
            ' below reports it.
            For items = 0 To ListView2.Items.Count - 1
                ' Counted before the skip test, so once all three loops finish, row holds the
                ' total number of rows in the three lists, drawn or not.
                row += 1
                ' Skips rows already printed on earlier pages, and any row whose bottom would come
                ' within 130 of pageBottom, the band kept for terms and totals. A skipped row does
                ' not move y, and y only grows. Once one row fails the fit test, every later row
                ' on this page fails it too, parts rows included, so the drawn rows are always one
                ' unbroken run from printedRows + 1 to lastRow.
                If row <= printedRows Or y + 1.6 * font_main.Height > pageBottom - 130 Then Continue For
                lastRow = row

                ' The code cell is 138 wide within a 140 step, leaving a small gap before the
                ' description.
                rect1 = New RectangleF(x, y, 138, font_main.Height)
                print_font = ListView2.Items(items).Text
                e.Graphics.DrawString(print_font, font_main, Brushes.Black, rect1, alignLeft)
                x = x + 140

                print_font = ListView2.Items(items).SubItems.Item(1).Text
                rect1 = New RectangleF(x, y, 220, font_main.Height)
                e.Graphics.DrawString(print_font, font_main, Brushes.Black, rect1, alignLeft)
                x = x + 220

                print_font = ListView2.Items(items).SubItems.Item(2).Text
                rect1 = New RectangleF(x, y, 70, font_main.Height)
                e.Graphics.DrawString(print_font, font_main, Brushes.Black, rect1, alignhClient)
                x = x + 70

                print_font = ListView2.Items(items).SubItems.Item(3).Text
                rect1 = New RectangleF(x, y, 90, font_main.Height)
                e.Graphics.DrawString(print_font, font_main, Brushes.Black, rect1, alignhClient)
                x = x + 90

                ' Val reads only a leading number, stops at the first character it cannot read
                ' (such as a comma) and gives 0 when there is no number. The pattern then adds
                ' grouping and two decimals, so 1234.5 prints as 1,234.50 and an empty cost as
                ' 0.00.
                print_font = Format(Val(ListView2.Items(items).SubItems.Item(4).Text), "###,##0.00")
                rect1 = New RectangleF(x, y, 100, font_main.Height)
                e.Graphics.DrawString(print_font, font_main, Brushes.Black, rect1, alignRight)

                x = pageLeft

                ' The row pitch of 1.6 font heights equals the amount the fit test adds to y, so
                ' every drawn row has its full height above the reserved band.
                y += CInt(1.6 * font_main.Height)
            Next items

            ' Misc rows continue the shared count after the labour rows. Only the description (the
            ' item text) and the cost are filled; the code, tech and hours cells get empty strings
            ' so the columns stay aligned.
            For items = 0 To ListView3.Items.Count - 1
                row += 1
                If row <= printedRows Or y + 1.6 * font_main.Height > pageBottom - 130 Then Continue For
                lastRow = row

                rect1 = New RectangleF(x, y, 138, font_main.Height)
                print_font = String.Empty
                e.Graphics.DrawString(print_font, font_main, Brushes.Black, rect1, alignLeft)
                x = x + 140

                print_font = ListView3.Items(items).Text
                rect1 = New RectangleF(x, y, 220, font_main.Height)
                e.Graphics.DrawString(print_font, font_main, Brushes.Black, rect1, alignLeft)
                x = x + 220

                print_font = String.Empty
                rect1 = New RectangleF(x, y, 70, font_main.Height)
                e.Graphics.DrawString(print_font, font_main, Brushes.Black, rect1, alignhClient)
                x = x + 70

                print_font = String.Empty
                rect1 = New RectangleF(x, y, 90, font_main.Height)
                e.Graphics.DrawString(print_font, font_main, Brushes.Black, rect1, alignhClient)
                x = x + 90

                ' Here the cost comes from subitem 1, not subitem 4 as in the other two lists.
                print_font = Format(Val(ListView3.Items(items).SubItems.Item(1).Text), "###,##0.00")
                rect1 = New RectangleF(x, y, 100, font_main.Height)
                e.Graphics.DrawString(print_font, font_main, Brushes.Black, rect1, alignRight)

                x = pageLeft

                y += CInt(1.6 * font_main.Height)

            Next items


            ' The closing rule sits at the current y: just below the last drawn row, or right
            ' under the headings when no service row exists or fits.
            e.Graphics.DrawLine(black_pen, pageLeft, y, pageRight, y)

            ' x is pageLeft both before the loop and after each row, so the dividers fall at
            ' pageLeft + 135, 355, 445 and 555. With left at 100, that is 235, 455, 545 and 655.
            x = x + 135

            e.Graphics.DrawLine(black_pen, x, c, x, y)
            e.Graphics.DrawLine(black_pen, x + 220, c, x + 220, y)
            e.Graphics.DrawLine(black_pen, x + 310, c, x + 310, y)
            e.Graphics.DrawLine(black_pen, x + 420, c, x + 420, y)

            'Parts
            y = y + 10
            ' The parts section starts 10 below the service table, so its position shifts with how
            ' many service rows were drawn on this page.
            x = pageLeft


            rect1 = New RectangleF(x + 2, y + 1, 420, 20)
            print_font = "Parts Description"
            e.Graphics.DrawString(print_font, date_print, Brushes.Black, rect1, alignLeft)

            y += 20

            e.Graphics.DrawLine(black_pen, pageLeft, y, pageRight, y)

            c = y

            ' Leading spaces push the numeric headings toward the right-aligned values beneath
            ' them.
            print_font = "Code" & vbTab & "Description" & vbTab & "  Qty" & vbTab & "  Each" & vbTab & "  Cost"
            y = y + CInt(1.1 * font_main.Height)

            x = pageLeft
            ' The heading is drawn 3 to the right, matching the 3 offset given to the parts code
            ' cell.
            e.Graphics.DrawString(print_font, date_print, Brushes.Black, x + 3, y, h)
            y += CInt(1.5 * font_main.Height)

            e.Graphics.DrawLine(black_pen, pageLeft, y, pageRight, y)

            y += CInt(1.15 * font_main.Height)

            ' Parts rows come last in the shared count: the code, then subitems 1 to 4 as
            ' description, quantity, unit price and cost. Unit price and cost are formatted like
            ' the labour cost; quantity is printed as stored.
            For items = 0 To ListView1.Items.Count - 1
                row += 1
                If row <= printedRows Or y + 1.6 * font_main.Height > pageBottom - 130 Then Continue For
                lastRow = row

                rect1 = New RectangleF(x + 3, y, 138, font_main.Height)
                print_font = ListView1.Items(items).Text
                e.Graphics.DrawString(print_font, font_main, Brushes.Black, rect1, alignLeft)
                x = x + 140

                print_font = ListView1.Items(items).SubItems.Item(1).Text
                rect1 = New RectangleF(x, y, 220, font_main.Height)
                e.Graphics.DrawString(print_font, font_main, Brushes.Black, rect1, alignLeft)
                x = x + 220

                print_font = ListView1.Items(items).SubItems.Item(2).Text
                rect1 = New RectangleF(x, y, 70, font_main.Height)
                e.Graphics.DrawString(print_font, font_main, Brushes.Black, rect1, alignhClient)
                x = x + 70

                print_font = Format(Val(ListView1.Items(items).SubItems.Item(3).Text), "###,##0.00")
                rect1 = New RectangleF(x, y, 90, font_main.Height)
                e.Graphics.DrawString(print_font, font_main, Brushes.Black, rect1, alignRight)
                x = x + 90

                print_font = Format(Val(ListView1.Items(items).SubItems.Item(4).Text), "###,##0.00")
                rect1 = New RectangleF(x, y, 100, font_main.Height)
                e.Graphics.DrawString(print_font, font_main, Brushes.Black, rect1, alignRight)

                x = pageLeft

                y += CInt(1.6 * font_main.Height)
            Next items

            e.Graphics.DrawLine(black_pen, pageLeft, y, pageRight, y)

            ' x is again pageLeft here, so the dividers use the same positions as in the service
            ' table.
            x = x + 135

            e.Graphics.DrawLine(black_pen, x, c, x, y)
            e.Graphics.DrawLine(black_pen, x + 220, c, x + 220, y)
            e.Graphics.DrawLine(black_pen, x + 310, c, x + 310, y)
            e.Graphics.DrawLine(black_pen, x + 420, c, x + 420, y)

            'borders vertical Description
            e.Graphics.DrawLine(black_pen, pageLeft, items_v, pageLeft, y)
            ' Together with the left border, this frames both tables from the rule at items_v down
            ' to the parts closing rule, on every page.
            e.Graphics.DrawLine(black_pen, pageRight, items_v, pageRight, y)

            ' The terms and totals go on the last page only.
            e.HasMorePages = lastRow < row
            ' On a continuing page, lastRow becomes the skip count for the next call. On the last
            ' page the field goes back to 0, so a new job begins at row one. Example: 5 labour, 2
            ' misc and 10 parts rows give row 17. If 12 fit on page one, printedRows becomes 12;
            ' page two skips rows 1 to 12, draws 13 to 17 and sets lastRow to 17, which ends the
            ' job. With all lists empty, row and lastRow are both 0 and one page ends the job.
            printedRows = If(e.HasMorePages, lastRow, 0)
            If Not e.HasMorePages Then
                '########  Terms
                x = pageLeft
                ' Terms and totals are anchored to the page bottom, not to where the item rows ended.
                y = pageBottom - 120


                Dim Terms1 As Rectangle
                ' The width is half of pageWidth plus 80, which is 400 with the sample numbers.
                ' The box then ends at 500, exactly where the totals column begins (half_page +
                ' 80).
                Terms1 = New Rectangle(x, y, pageWidth / 2 + 80, 161)
                e.Graphics.DrawRectangle(black_pen, Terms1)
                ' An exact comparison, case-sensitive under the default Option Compare Binary. Any
                ' other service type prints the repair authorisation wording instead.
                If ComboServiceType.Text = "Invoice" Then
                    print_font = vbCrLf & "We welcome the opportunity to discuss any question you may have regarding the servicing"
                    print_font = print_font & " of your vehicle.  If you experience any problems after service, "
                    print_font = print_font & "please contact our service manager." & vbCrLf & vbCrLf & vbCrLf
                    print_font = print_font & "__________________  _________" & vbCrLf
                    print_font = print_font & "Signature                      Date"
                Else
                    print_font = vbCrLf & "I here by authorize the stated repair work to be done along with the necessary"
                    print_font = print_font & " material, and hereby grant permission to operate the vehicle herein described "
                    print_font = print_font & "for the purpose of testing and/or inspection." & vbCrLf & vbCrLf & vbCrLf
                    print_font = print_font & "__________________  _________" & vbCrLf
                    print_font = print_font & "Signature                      Date"

                End If

                ' The wording box is 340 wide, narrower than the 400 frame, and text past 160 high
                ' is clipped.
                rect1 = New RectangleF(x + 2, y + 2, 340, 160)
                e.Graphics.DrawString(print_font, font_main, Brushes.Black, rect1, alignLeft)

                'LaborTotal
                x = half_page + 80
                ' The totals column shares the terms box top, 10 below the edge of the band that
                ' item rows may not enter.
                y = pageBottom - 120

                Dim mycell As Rectangle
                ' Each total is a label cell and a value cell, both 120 wide and 1.65 font heights
                ' tall. The fractional height is rounded into the Rectangle, and y advances by
                ' CInt of the same amount, so the cells stack without gaps. With half_page at 420,
                ' the pair spans 500 to 740, ending at pageRight.
                mycell = New Rectangle(x, y, 120, 1.65 * font_main.Height)
                e.Graphics.DrawRectangle(black_pen, mycell)
                print_font = "Labour Total "
                ' Only this first total has its text 2 below the cell top; the rows after it use
                ' 4.
                rect1 = New RectangleF(x + 2, y + 2, 120, 1.65 * font_main.Height)
                e.Graphics.DrawString(print_font, font_main, Brushes.Black, rect1, alignLeft)
                x = x + 120

                mycell = New Rectangle(x, y, 120, 1.65 * font_main.Height)
                e.Graphics.DrawRectangle(black_pen, mycell)
                ' Totals are printed as they read in their text boxes, right-aligned within the
                ' first 100 of the 120 cell, without reformatting.
                print_font = LabourTotal.Text
                rect1 = New RectangleF(x + 2, y + 2, 100, 1.65 * font_main.Height)
                e.Graphics.DrawString(print_font, font_main, Brushes.Black, rect1, alignRight)

                'PartsTotal
                x = half_page + 80
                y = y + CInt(1.65 * font_main.Height)

                mycell = New Rectangle(x, y, 120, 1.65 * font_main.Height)
                e.Graphics.DrawRectangle(black_pen, mycell)
                print_font = "Parts Total"
                rect1 = New RectangleF(x + 2, y + 4, 120, 1.65 * font_main.Height)
                e.Graphics.DrawString(print_font, font_main, Brushes.Black, rect1, alignLeft)
                x = x + 120

                mycell = New Rectangle(x, y, 120, 1.65 * font_main.Height)
                e.Graphics.DrawRectangle(black_pen, mycell)
                print_font = PartsTotal.Text
                rect1 = New RectangleF(x + 2, y + 4, 100, 1.65 * font_main.Height)
                e.Graphics.DrawString(print_font, font_main, Brushes.Black, rect1, alignRight)

                'Misc
                x = half_page + 80
                y = y + CInt(1.65 * font_main.Height)

                mycell = New Rectangle(x, y, 120, 1.65 * font_main.Height)
                e.Graphics.DrawRectangle(black_pen, mycell)
                print_font = "Misc Charges "
                rect1 = New RectangleF(x + 2, y + 4, 120, 1.65 * font_main.Height)
                e.Graphics.DrawString(print_font, font_main, Brushes.Black, rect1, alignLeft)
                x = x + 120

                mycell = New Rectangle(x, y, 120, 1.65 * font_main.Height)
                e.Graphics.DrawRectangle(black_pen, mycell)
                print_font = Misc.Text
                rect1 = New RectangleF(x + 2, y + 4, 100, 1.65 * font_main.Height)
                e.Graphics.DrawString(print_font, font_main, Brushes.Black, rect1, alignRight)

                'Total
                x = half_page + 80
                y = y + CInt(1.65 * font_main.Height)

                mycell = New Rectangle(x, y, 120, 1.65 * font_main.Height)
                e.Graphics.DrawRectangle(black_pen, mycell)
                print_font = "Total Charges"
                rect1 = New RectangleF(x + 2, y + 4, 120, 1.65 * font_main.Height)
                ' Total Charges and GRAND TOTAL use the bold 9-point font; the other rows use the
                ' regular one.
                e.Graphics.DrawString(print_font, date_print, Brushes.Black, rect1, alignLeft)
                x = x + 120

                mycell = New Rectangle(x, y, 120, 1.65 * font_main.Height)
                e.Graphics.DrawRectangle(black_pen, mycell)
                print_font = Total.Text
                rect1 = New RectangleF(x + 2, y + 4, 100, 1.65 * font_main.Height)
                e.Graphics.DrawString(print_font, date_print, Brushes.Black, rect1, alignRight)

                'gst
                x = half_page + 80
                y = y + CInt(1.65 * font_main.Height)

                mycell = New Rectangle(x, y, 120, 1.65 * font_main.Height)
                e.Graphics.DrawRectangle(black_pen, mycell)
                print_font = "GST"
                rect1 = New RectangleF(x + 2, y + 4, 120, 1.65 * font_main.Height)
                e.Graphics.DrawString(print_font, font_main, Brushes.Black, rect1, alignLeft)
                x = x + 120

                mycell = New Rectangle(x, y, 120, 1.65 * font_main.Height)
                e.Graphics.DrawRectangle(black_pen, mycell)
                print_font = GST.Text
                rect1 = New RectangleF(x + 2, y + 4, 100, 1.65 * font_main.Height)
                e.Graphics.DrawString(print_font, font_main, Brushes.Black, rect1, alignRight)

                'Tax
                x = half_page + 80
                y = y + CInt(1.65 * font_main.Height)

                mycell = New Rectangle(x, y, 120, 1.65 * font_main.Height)
                e.Graphics.DrawRectangle(black_pen, mycell)
                print_font = "PST"
                rect1 = New RectangleF(x + 2, y + 4, 120, 1.65 * font_main.Height)
                e.Graphics.DrawString(print_font, font_main, Brushes.Black, rect1, alignLeft)
                x = x + 120

                mycell = New Rectangle(x, y, 120, 1.65 * font_main.Height)
                e.Graphics.DrawRectangle(black_pen, mycell)
                print_font = PST.Text
                rect1 = New RectangleF(x + 2, y + 4, 100, 1.65 * font_main.Height)
                e.Graphics.DrawString(print_font, font_main, Brushes.Black, rect1, alignRight)

                'Grand Total
                x = half_page + 80
                y = y + CInt(1.65 * font_main.Height)

                mycell = New Rectangle(x, y, 120, 1.65 * font_main.Height)
                e.Graphics.DrawRectangle(black_pen, mycell)
                print_font = "GRAND TOTAL"
                rect1 = New RectangleF(x + 2, y + 4, 120, 1.65 * font_main.Height)
                e.Graphics.DrawString(print_font, date_print, Brushes.Black, rect1, alignLeft)
                x = x + 120

                mycell = New Rectangle(x, y, 120, 1.65 * font_main.Height)
                e.Graphics.DrawRectangle(black_pen, mycell)
                ' Only the grand total is reformatted, with a dollar sign and grouping, so 1234.5
                ' prints as $1,234.50. Val stops at the first character it cannot read, such as a
                ' comma or a dollar sign, so text holding one is cut there.
                print_font = Format(Val(GrandTotal.Text), "$###,##0.00")
                rect1 = New RectangleF(x + 2, y + 4, 100, 1.65 * font_main.Height)
                e.Graphics.DrawString(print_font, date_print, Brushes.Black, rect1, alignRight)
            End If

            ' Releases the GDI objects made for this page before the handler returns; none are
            ' kept between pages.
            underlinetitle.Dispose()
            date_print.Dispose()
            font_main.Dispose()
            font_small.Dispose()
            grey_bline.Dispose()
            black_pen.Dispose()
            alignhClient.Dispose()
            alignLeft.Dispose()
            alignRight.Dispose()
            h.Dispose()

        Catch t As System.Exception
            ' Any drawing error, such as a list item with too few columns, is shown with its full
            ' exception text.
            MsgBox(t.ToString(), MsgBoxStyle.Critical, "Print error")
            ' Resets the skip count so the next print job starts from the first row rather than
            ' partway through the lists.
            printedRows = 0

        End Try
    End Sub

End Class
