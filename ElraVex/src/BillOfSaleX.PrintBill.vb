' Draws a two-page used-vehicle bill of sale inside the PrintPage handler of PrintDocument1, which
' runs once per printed page. The form field page chooses the branch. When it is 1, the handler
' draws the filled-in contract from row 0 of das1's BillOfSale table plus several form check
' boxes, sets page to 2 and asks for another page. Any other value draws the fixed terms page,
' resets page to 1 and ends the job. Both pages place text with a running cursor (RectLeftX,
' RectUpY) advanced by multiples of font heights. Each box is closed only after its content is
' placed, using saved top coordinates such as LineTop, SaveY2 and RectDownYTop. Any exception is
' shown in a message box and ends that page's drawing.
Imports System.Drawing.Printing

Partial Public Class BillOfSaleX
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once for each page of the job, and the page field carries the state between the two
    ''' calls. PrinterUnits gets sender and e before any margin or layout work, so whatever it
    ''' prepares is in place for all the drawing below. Every pen, font and string format is created
    ''' fresh on each call and released at the end of the Try block.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        PrinterUnits(sender, e)
        Try
            ' The margins are forced to 50 on every page before they are read below, so the layout
            ' depends on the paper size but not on margins chosen elsewhere. Page settings measure
            ' margins and bounds in hundredths of an inch, so 50 is half an inch.
            With PrintDocument1.DefaultPageSettings.Margins
                .Left = 50
                .Right = 50
                .Top = 50
                .Bottom = 50
            End With
            ' The printer settings' default page settings get the same 50-unit margins, so both
            ' places that carry page margins agree for this job.
            With PrintDocument1.PrinterSettings.DefaultPageSettings.Margins
                .Left = 50
                .Right = 50
                .Top = 50
                .Bottom = 50
            End With

            ' The printable frame is trimmed beyond the margins: 10 more on the left, 35 on the
            ' right, 5 at the top and 20 at the bottom. Bounds is read from
            ' PrintDocument1.DefaultPageSettings rather than e.PageSettings. For Letter portrait,
            ' Bounds runs from 0,0 to 850,1100, giving leftMargin 40, rightMargin 765, topMargin
            ' 45 and bottomMargin 1030.
            Dim leftMargin, rightMargin, topMargin, bottomMargin, RectCenterX As Integer
            With PrintDocument1.DefaultPageSettings
                leftMargin = .Bounds.Left + .Margins.Left - 10
                rightMargin = .Bounds.Right - .Margins.Right - 35
                topMargin = .Bounds.Top + .Margins.Top - 5
                bottomMargin = .Bounds.Bottom - .Margins.Bottom - 20
                ' The division produces a Double, and storing it in an Integer rounds half to
                ' even. With the Letter figures, (765 + 40) / 2 = 402.5 is stored as 402.
                RectCenterX = (rightMargin + leftMargin) / 2
            End With

            'UPPER Page

            Dim PaperWidth As Integer = rightMargin - leftMargin
            Dim PaperWidth2 As Integer = bottomMargin - topMargin
            Dim size As New SizeF
            Dim RectLeftX As Integer = leftMargin
            Dim RectUpY As Integer = topMargin
            ' CInt also rounds half to even, so with the Letter figures CInt(402.5) = 402. The
            ' upper left box then ends at 397 and the upper right box starts at 407, leaving a
            ' 10-unit gutter between the two boxes of the top band.
            Dim RectCenterLeft As Integer = CInt((leftMargin + rightMargin) / 2) - 5
            Dim RectCenterRight As Integer = CInt((leftMargin + rightMargin) / 2) + 5
            ' The contract number starts 200 units in from the right edge, and the logo starts a
            ' third of the way across plus 40. With the Letter figures, PaperWidth is 725,
            ' ContractX is 565 and LogoX is 40 + CInt(241.67) + 40 = 322.
            Dim ContractX As Integer = rightMargin - 200
            Dim QuarterX As Integer = leftMargin + CInt(PaperWidth / 4)
            Dim LogoX As Integer = leftMargin + CInt(PaperWidth / 3) + 40
            Dim ThreeQuarterX As Integer = rightMargin - CInt(PaperWidth / 4)

            Dim pic1 As Image
            Dim X, Y1, Y As Integer
            Dim CharIndex As Integer
            Dim output As String
            ' thickpen draws box outlines and the rule under each section header; pen draws the
            ' row underlines and the short dividers between fields on one row.
            Dim pen As New Pen(Color.Black, 1)
            Dim thickpen As New Pen(Color.Black, 2)
            Dim rect1 As New RectangleF
            Dim rect2 As New Rectangle
            Dim BindingContextX As Integer = Me.BindingContext(das1).Position
            Dim VertlineTop As Integer
            Dim SaveY6 As Integer

            'make box COLUMNS
            Dim BlockWidth As Integer = leftMargin + 270
            ' The lower band of page 1 has three columns: left from leftMargin to BlockWidth,
            ' middle from BlockX to BlockWidth2, and right from BlockX2 to rightMargin. BlockX
            ' equals BlockWidth and BlockX2 equals BlockWidth2, so neighbouring columns share a
            ' border line instead of leaving a gap.
            Dim BlockX As Integer = BlockWidth
            Dim BlockWidth2 As Integer = BlockX + 255
            Dim BlockX2 As Integer = BlockWidth2
            'make box widths
            Dim BW1 As Integer = BlockWidth - leftMargin
            ' Column widths: with the Letter figures, BW1 = 270, BW2 = 255 and BW3 = 765 - 565 =
            ' 200. Only BW3 depends on the paper width, so a narrower page shrinks just the right
            ' column. The settlement rows there place a 138-wide label at +2 and a 60-wide amount
            ' at +140, which exactly fills 200 units.
            Dim BW2 As Integer = BlockWidth2 - BlockX
            Dim BW3 As Integer = rightMargin - BlockX2

            ' Every data field on page 1 is read from row 0 of this view, so a table with several
            ' rows prints only its first. An empty table makes the first myview(0) access throw,
            ' and the Catch reports it. Fields are assigned straight into the String output, and a
            ' DBNull value fails that conversion in the same way.
            Dim myview As New DataView(das1.Tables("BillOfSale"))
            ' Sizes are in points. Row heights below are computed as multiples of each font's
            ' Height, so changing a size here moves every row that uses that font, not just its
            ' text.
            Dim FontDealerName As New Font("Arial", 12, FontStyle.Bold)
            Dim Font10 As New Font("Arial", 10)
            Dim Font10Bold As New Font("Arial", 10, FontStyle.Bold)
            Dim Font7 As New Font("Arial", 7)
            Dim Font7Bold As New Font("Arial", 7, FontStyle.Bold)
            Dim Font6 As New Font("Arial", 6)
            Dim Font6Bold As New Font("Arial", 6, FontStyle.Bold)
            Dim Font5 As New Font("Arial", 5)
            Dim Font5Bold As New Font("Arial", 5, FontStyle.Bold)
            Dim Font8 As New Font("Arial", 8)
            Dim Font8Bold As New Font("Arial", 8, FontStyle.Bold)
            Dim Font11 As New Font("Arial", 11, FontStyle.Regular)
            Dim Font12Bold As New Font("Arial", 12, FontStyle.Bold)
            Dim Font14Bold As New Font("Arial", 14, FontStyle.Bold)
            ' sf1 left-aligns, sf2 right-aligns and sf3 centres within a layout rectangle.
            ' DrawString wraps text inside a rectangle, and text past its lower edge is cut off,
            ' which is why many fields below are limited to one line by their rectangle height.
            Dim sf1 As New StringFormat
            sf1.Alignment = StringAlignment.Near
            Dim sf2 As New StringFormat
            sf2.Alignment = StringAlignment.Far
            Dim sf3 As New StringFormat
            sf3.Alignment = StringAlignment.Center

            ' page is a form field that keeps its value between calls. Exactly 1 selects the
            ' contract page, and any other value falls to the Else branch and the terms page. This
            ' branch sets it to 2 at its end, and the Else branch sets it back to 1.
            If page = 1 Then
                'PRINT MAIN BODY ONLY ONCE on 1st page
                'LOGO----------------------------------
                If System.IO.File.Exists(Application.StartupPath & "\companylogo.gif") Then
                    ' Reached only when companylogo.gif exists in the startup folder; otherwise
                    ' the header is drawn without a logo. The image is stretched into a fixed 150
                    ' by 100 rectangle at LogoX whatever its own size or aspect ratio. It is
                    ' disposed straight after drawing, so the file is not held open.
                    pic1 = Image.FromFile(Application.StartupPath & "/companylogo.gif")
                    Y1 = 100
                    Dim X1 As Integer = 150
                    rect1 = New RectangleF(LogoX, RectUpY, X1, Y1)
                    e.Graphics.DrawImage(pic1, rect1)
                    pic1.Dispose()
                End If

                'Dealer name
                rect1 = New RectangleF(RectLeftX, RectUpY, PaperWidth / 2, FontDealerName.Height)
                ' The dealer name, address, phone and fax come from form fields, not from the data
                ' row. The name is upper-cased and kept in the left half of the page in a
                ' rectangle one FontDealerName line high, so a name wider than that is cut to its
                ' first line.
                e.Graphics.DrawString(dealerName.ToUpper, FontDealerName, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + FontDealerName.Height

                'Dealer address
                rect1 = New RectangleF(RectLeftX, RectUpY, PaperWidth / 2, bottomMargin - RectUpY)
                ' This MeasureString overload returns the characters fitted in X and the lines
                ' filled in Y. The address rectangle is then sized to exactly Y lines of Font10.
                e.Graphics.MeasureString(daddress.ToUpper, Font10, New SizeF(rect1.Width, rect1.Height), sf1, X, Y)
                ' Y was filled in by the MeasureString call above. For example, an address that
                ' measures 3 lines with a Font10.Height of 16 gets a 48-high rectangle, and the
                ' cursor then moves 48 down to the phone line.
                rect1 = New RectangleF(RectLeftX, RectUpY, PaperWidth / 2, Y * Font10.Height)
                e.Graphics.DrawString(daddress, Font10, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + Y * Font10.Height

                'Tel, Fax
                output = "Tel: " & dphone & "  " & "Fax: " & dfax
                ' The Tel/Fax line is one Font10 line high. The cursor then moves 1.3 lines,
                ' leaving a small gap before the GST/HST line.
                rect1 = New RectangleF(RectLeftX, RectUpY, PaperWidth / 2, Font10.Height)
                e.Graphics.DrawString(output, Font10, Brushes.Black, rect1, sf1)
                ' CInt rounds half to even here too. With a Font10.Height of 15, 1.3 * 15 = 19.5
                ' becomes 20.
                RectUpY = RectUpY + CInt(1.3 * Font10.Height)
                'GST
                If DisplayGSTNo = True Then
                    ' Drawn only when DisplayGSTNo is set. RectUpY does not move after it, so the
                    ' contract number below lands on this same row whether or not the GST/HST line
                    ' appears.
                    output = "GST/HST #: " & GSTNo
                    rect1 = New RectangleF(RectLeftX, RectUpY, PaperWidth / 2, Font10.Height)
                    e.Graphics.DrawString(output, Font10, Brushes.Black, rect1, sf1)
                End If

                'Contract #
                output = "Contract #: " & myview(0).Item("ID")
                ' The contract number is the record's ID column, drawn at ContractX on the GST/HST
                ' row, near the right edge of the page.
                rect1 = New RectangleF(ContractX, RectUpY, PaperWidth / 2, Font10.Height)
                e.Graphics.DrawString(output, Font10, Brushes.Black, rect1, sf1)

                VertlineTop = RectUpY
                ' Resetting RectUpY to topMargin starts the title, page label and date on the
                ' right level with the dealer name on the left. The two header blocks are drawn
                ' one after the other from the same top.
                RectUpY = topMargin

                'Used Vehicle Order
                rect1 = New RectangleF(RectCenterRight, RectUpY, PaperWidth / 2, Font10Bold.Height)
                output = "USED VEHICLE BILL OF SALE"
                ' The title is right-aligned in a half-page rectangle that starts at
                ' RectCenterRight, so it ends close to the right margin. "Page 1 of 2" is drawn at
                ' a fixed 75 units in from RectCenterRight and 3 units lower. Its place does not
                ' depend on the title's measured size.
                e.Graphics.DrawString(output, Font10Bold, Brushes.Black, rect1, sf2)
                size = e.Graphics.MeasureString(output, Font10Bold)
                e.Graphics.DrawString("Page 1 of 2", Font8Bold, Brushes.Black, RectCenterRight + 75, RectUpY + 3, sf1)
                RectUpY = RectUpY + Font10Bold.Height
                'date--------
                rect1 = New RectangleF(RectCenterRight, RectUpY, PaperWidth / 2, Font10Bold.Height)
                ' The date is the machine's current date at print time, in the current culture's
                ' long date pattern. It is not a date stored in the record.
                e.Graphics.DrawString(Date.Today.ToLongDateString, Font10, Brushes.Black, rect1, sf2)

                ' The cursor now sits one Font10 line plus 5 below the date. The two upper boxes
                ' begin a further 60 units down.
                RectUpY = RectUpY + (Font10.Height + 5)
                'first box up to here

                ''''''''''''''''LEFT COL''''''''''''''''

                RectLeftX = RectCenterRight
                Dim SaveY2 As Integer = RectUpY 'for drawing the line for dublicates

                'Left Coloumn, Purchaser's information-----------------------------------------------------
                '-----------------------------------------------------

                RectUpY = RectUpY + 60
                RectLeftX = leftMargin

                'Left col. box line
                e.Graphics.DrawLine(thickpen, leftMargin - 1, RectUpY, RectCenterLeft + 1, RectUpY)
                ' LineTop holds the purchaser box top for the side lines drawn at its bottom.
                ' SaveY2 holds the same Y, which the vehicle box uses later, so both upper boxes
                ' start on one line. The thick top rule runs 1 unit past each side so the corners
                ' of the 2-wide pen close.
                Dim LineTop As Integer = RectUpY
                SaveY2 = RectUpY

                'header
                RectUpY = RectUpY + 0.2 * Font7Bold.Height
                ' The header is centred across PaperWidth / 2 from leftMargin. That is the left
                ' half of the page, slightly wider than the box, which ends at RectCenterLeft.
                ' With the Letter figures the text centres on 221.25, while the box centre is
                ' 218.5.
                rect1 = New RectangleF(RectLeftX, RectUpY, CInt(PaperWidth / 2), Font7Bold.Height)
                e.Graphics.DrawString("PURCHASER'S INFORMATION", Font7Bold, Brushes.Black, rect1, sf3)
                ' Header band: 0.2 line above the text, 1.2 lines for it, a thick rule, then half
                ' a line before the first field. Each CInt step rounds on its own. With a
                ' Font7Bold.Height of 11, 1.2 * 11 = 13.2 becomes 13 and 0.5 * 11 = 5.5 becomes 6.
                RectUpY = RectUpY + CInt(1.2 * Font7Bold.Height)
                e.Graphics.DrawLine(thickpen, leftMargin, RectUpY, RectCenterLeft, RectUpY)
                RectUpY = RectUpY + CInt(0.5 * Font7Bold.Height)

                'Purchaser's First Name, MI and Last Name
                output = " Purchaser's Name:"
                ' Each label is measured first, and its width decides where the value begins.
                ' Editing a label's text therefore shifts its value without touching any other
                ' coordinate.
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font7Bold.Height)
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)
                ' The value takes the rest of the left half, PaperWidth / 2 less the label width.
                ' Its rectangle is one Font7 line high, so a longer value wraps and all but its
                ' first line is cut off.
                rect1 = New RectangleF(RectLeftX + rect1.Width, RectUpY, CInt(PaperWidth / 2) - rect1.Width, Font7.Height)
                ' The three name parts are joined with single spaces, so an empty middle initial
                ' leaves two spaces between the first and last names.
                output = myview(0).Item("FirstName") & " " & myview(0).Item("MiddleInitial") & " " & myview(0).Item("LastName")
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)
                ' CInt also rounds half to even. If Font7.Height is 11, CInt(1.5 * 11) =
                ' CInt(16.5) = 16, not 17.
                RectUpY = RectUpY + CInt(1.5 * Font7.Height)
                ' The thin row underline spans only the purchaser box, from leftMargin to
                ' RectCenterLeft, so it does not cross the gutter into the vehicle box.
                e.Graphics.DrawLine(pen, leftMargin, RectUpY, RectCenterLeft, RectUpY)
                RectUpY = RectUpY + CInt(0.5 * Font7.Height)

                'Purchaser's address
                output = " Purchaser's Address:"
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font7Bold.Height)
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)
                rect1 = New RectangleF(RectLeftX + rect1.Width, RectUpY, CInt(PaperWidth / 2) - rect1.Width, Font7.Height)
                output = myview(0).Item("Address")
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + CInt(1.5 * Font7.Height)
                'line
                VertlineTop = RectUpY
                ' VertlineTop is set at this underline, so the divider in the City/Town row below
                ' starts here and runs down to that row's underline.
                e.Graphics.DrawLine(pen, leftMargin, RectUpY, RectCenterLeft, RectUpY)
                'line
                RectUpY = RectUpY + CInt(0.5 * Font7.Height)

                'City
                output = " City/Town:"
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font7Bold.Height)
                ' In half-width rows, RectLeftX is moved past each rectangle as it is built, so it
                ' ends at the start of the next pair. Each pair takes exactly CInt(PaperWidth / 4)
                ' units, because the value gets that width less its own label's width.
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)
                rect1 = New RectangleF(RectLeftX, RectUpY, CInt(PaperWidth / 4) - rect1.Width, Font7.Height)
                RectLeftX = rect1.Width + RectLeftX
                output = myview(0).Item("CityTown")
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)
                ' The divider ends CInt(1.5 * Font7.Height) below the row top, where the row's
                ' underline is drawn. With the Letter figures CInt(725 / 4) = 181, so it sits at
                ' 40 + 181 - 2 = 219 whatever the label width.
                e.Graphics.DrawLine(pen, RectLeftX - 2, VertlineTop, RectLeftX - 2, RectUpY + CInt(1.5 * Font7.Height))

                'Province
                output = "Province:"
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font7Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)
                rect1 = New RectangleF(RectLeftX, RectUpY, CInt(PaperWidth / 4) - rect1.Width, Font7.Height)
                RectLeftX = rect1.Width + RectLeftX
                output = myview(0).Item("Province")
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + CInt(1.5 * Font7.Height)
                ' RectUpY moves to the row's underline first and VertlineTop is set after, so the
                ' next row's divider begins at this underline rather than at the row above.
                VertlineTop = RectUpY
                e.Graphics.DrawLine(pen, leftMargin, RectUpY, RectCenterLeft, RectUpY)
                'line
                RectUpY = RectUpY + CInt(0.5 * Font7.Height)

                'Postal code
                RectLeftX = leftMargin
                ' Each new row resets RectLeftX to leftMargin before its first pair. Without the
                ' reset, the row would continue from the end of the previous row's last pair.
                output = " Postal Code:"
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font7Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)
                rect1 = New RectangleF(RectLeftX, RectUpY, CInt(PaperWidth / 4) - rect1.Width, Font7.Height)
                RectLeftX = rect1.Width + RectLeftX
                output = myview(0).Item("PostalCode")
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)
                ' Quarter-width arithmetic is the same as in the City/Town row, so this divider,
                ' and the Business Tel divider two rows down, line up vertically at leftMargin +
                ' CInt(PaperWidth / 4) - 2.
                e.Graphics.DrawLine(pen, RectLeftX - 2, VertlineTop, RectLeftX - 2, RectUpY + CInt(1.5 * Font7.Height))

                'home Phone
                output = "Home Tel No:"
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font7Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)
                rect1 = New RectangleF(RectLeftX, RectUpY, CInt(PaperWidth / 4) - rect1.Width, Font7.Height)
                RectLeftX = rect1.Width + RectLeftX
                output = myview(0).Item("HomeTel")
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + CInt(1.5 * Font7.Height)
                VertlineTop = RectUpY
                e.Graphics.DrawLine(pen, leftMargin, RectUpY, RectCenterLeft, RectUpY)
                'line
                RectUpY = RectUpY + CInt(0.5 * Font7.Height)

                'Business Phone
                RectLeftX = leftMargin
                output = " Business Tel No:"
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font7Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)
                rect1 = New RectangleF(RectLeftX, RectUpY, CInt(PaperWidth / 4) - rect1.Width, Font7.Height)
                RectLeftX = rect1.Width + RectLeftX
                output = myview(0).Item("BusTel")
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)
                e.Graphics.DrawLine(pen, RectLeftX - 2, VertlineTop, RectLeftX - 2, RectUpY + CInt(1.5 * Font7.Height))

                'Email
                output = "Email:"
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font7Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)
                rect1 = New RectangleF(RectLeftX, RectUpY, CInt(PaperWidth / 4) - rect1.Width, Font7.Height)
                RectLeftX = rect1.Width + RectLeftX
                output = myview(0).Item("Email")
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + CInt(1.5 * Font7.Height)
                VertlineTop = RectUpY
                e.Graphics.DrawLine(pen, leftMargin, RectUpY, RectCenterLeft, RectUpY)
                'line
                RectUpY = RectUpY + CInt(0.5 * Font7.Height)

                'Driver License No.
                RectLeftX = leftMargin
                output = " Driver's License No:"
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font7Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)
                ' The licence pair takes CInt(PaperWidth / 3) - 15 units, which is 242 - 15 = 227
                ' with the Letter figures. That puts its divider further right than the
                ' quarter-width dividers above, to fit a longer number.
                rect1 = New RectangleF(RectLeftX, RectUpY, CInt(PaperWidth / 3) - (rect1.Width + 15), Font7.Height)
                RectLeftX = rect1.Width + RectLeftX
                output = myview(0).Item("DriversLicNo")
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)
                e.Graphics.DrawLine(pen, RectLeftX - 2, VertlineTop, RectLeftX - 2, RectUpY + CInt(1.5 * Font7.Height))

                'Ex. Date
                output = "Expiry Date:"
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font7Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)
                ' The expiry value width is CInt(PaperWidth / 6) + 20 less its label, so the
                ' expiry pair spans 121 + 20 = 141 units with the Letter figures.
                rect1 = New RectangleF(RectLeftX, RectUpY, (CInt(PaperWidth / 6) + 20) - rect1.Width, Font7.Height)
                RectLeftX = rect1.Width + RectLeftX
                output = myview(0).Item("DriversLicExp")
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)

                RectUpY = RectUpY + CInt(1.5 * Font7.Height)
                'box end
                e.Graphics.DrawLine(pen, leftMargin, RectUpY, RectCenterLeft, RectUpY)
                ' The half line plus 1 here and the 1.5 lines plus 2 below leave an empty band
                ' under the last underline before the thick bottom rule.
                RectUpY = RectUpY + CInt(0.5 * Font7.Height) + 1
                RectLeftX = leftMargin

                RectUpY = RectUpY + CInt(1.5 * Font7.Height) + 2
                'Left box lines
                e.Graphics.DrawLine(thickpen, leftMargin - 1, RectUpY, RectCenterLeft + 1, RectUpY) 'bottom
                ' The sides run from LineTop, the thick top rule, down to the bottom just drawn.
                ' They can only be drawn now, once every row's height is known.
                e.Graphics.DrawLine(thickpen, leftMargin, LineTop, leftMargin, RectUpY) 'left
                e.Graphics.DrawLine(thickpen, RectCenterLeft, LineTop, RectCenterLeft, RectUpY) 'right
                RectUpY = RectUpY + CInt(0.1 * Font7.Height)

                ''''''''''''''''RIGHT COL''''''''''''''''
                RectLeftX = RectCenterRight + 10  'start the 2nd column here
                ' Going back to SaveY2 starts the vehicle box on the purchaser box's top line. Its
                ' sides later also start from LineTop, which still holds that same Y.
                RectUpY = SaveY2         'top of vehicle info box
                e.Graphics.DrawLine(thickpen, RectCenterRight - 1, RectUpY, rightMargin + 1, RectUpY) 'top line
                RectUpY = RectUpY + CInt(0.2 * Font7Bold.Height)

                'header
                rect1 = New RectangleF(RectCenterRight, RectUpY, PaperWidth / 2, Font7Bold.Height)
                ' Centred across PaperWidth / 2 from RectCenterRight. Vehicle rows are tighter
                ' than purchaser rows: 1.1 lines down to each underline and a 0.1-line gap after
                ' it, instead of 1.5 and 0.5.
                e.Graphics.DrawString("VEHICLE INFORMATION", Font7Bold, Brushes.Black, rect1, sf3)
                RectUpY = RectUpY + CInt(1.2 * Font7Bold.Height)
                e.Graphics.DrawLine(thickpen, RectCenterRight - 1, RectUpY, rightMargin + 1, RectUpY)
                VertlineTop = RectUpY
                RectUpY = RectUpY + CInt(0.1 * Font7.Height)
                RectLeftX = RectCenterRight + 2

                'Year
                output = "Year:"
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font7Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)
                ' Pairs in this box have fixed widths measured from where each pair starts. Year
                ' and Trim take 95 units, and Make, Model, Colour and Stock take 150 each. Label
                ' widths only move where each value begins inside its pair.
                rect1 = New RectangleF(RectLeftX, RectUpY, 95 - rect1.Width, Font7.Height)
                RectLeftX = rect1.Width + RectLeftX
                output = myview(0).Item("Yearx")
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)
                ' Dividers here stop CInt(1.1 * Font7.Height) below the row top, matching the
                ' shorter row step of this box.
                e.Graphics.DrawLine(pen, RectLeftX - 2, VertlineTop, RectLeftX - 2, RectUpY + CInt(1.1 * Font7.Height))

                'Make
                output = "Make:"
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font7Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)
                rect1 = New RectangleF(RectLeftX, RectUpY, 150 - rect1.Width, Font7.Height)
                RectLeftX = rect1.Width + RectLeftX
                output = myview(0).Item("Make")
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)
                e.Graphics.DrawLine(pen, RectLeftX - 2, VertlineTop, RectLeftX - 2, RectUpY + CInt(1.1 * Font7.Height))

                'Model
                output = "Model:"
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font7Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)
                rect1 = New RectangleF(RectLeftX, RectUpY, 150 - rect1.Width, Font7.Height)
                RectLeftX = rect1.Width + RectLeftX
                output = myview(0).Item("Model")
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)

                ' The first vehicle row ends 1.1 lines down with a thin rule across the vehicle
                ' box only, from RectCenterRight to rightMargin.
                RectUpY = RectUpY + CInt(1.1 * Font7.Height)
                e.Graphics.DrawLine(pen, RectCenterRight, RectUpY, rightMargin, RectUpY) 'uderline
                VertlineTop = RectUpY
                RectUpY = RectUpY + CInt(0.1 * Font7.Height)
                RectLeftX = RectCenterRight + 2

                'Trim
                output = "Trim Level:"
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font7Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)
                rect1 = New RectangleF(RectLeftX, RectUpY, 95 - rect1.Width, Font7.Height)
                RectLeftX = rect1.Width + RectLeftX
                output = myview(0).Item("TrimLevel")
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)
                e.Graphics.DrawLine(pen, RectLeftX - 2, VertlineTop, RectLeftX - 2, RectUpY + CInt(1.1 * Font7.Height))

                'Colour
                output = "Colour:"
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font7Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)
                rect1 = New RectangleF(RectLeftX, RectUpY, 150 - rect1.Width, Font7.Height)
                RectLeftX = rect1.Width + RectLeftX
                output = myview(0).Item("Colour")
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)
                e.Graphics.DrawLine(pen, RectLeftX - 2, VertlineTop, RectLeftX - 2, RectUpY + CInt(1.1 * Font7.Height))

                'Stock #
                output = "Stock #:"
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font7Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)
                rect1 = New RectangleF(RectLeftX, RectUpY, 150 - rect1.Width, Font7.Height)
                RectLeftX = rect1.Width + RectLeftX
                output = myview(0).Item("Stock")
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)

                RectUpY = RectUpY + CInt(1.1 * Font7.Height)
                e.Graphics.DrawLine(pen, RectCenterRight, RectUpY, rightMargin, RectUpY) 'uderline
                VertlineTop = RectUpY
                RectUpY = RectUpY + CInt(0.1 * Font7.Height)
                RectLeftX = RectCenterRight + 2

                'VIN #
                output = "VIN #:"
                size = e.Graphics.MeasureString(output, Font7Bold)
                ' The VIN label is lowered 3 units and the characters below by 5, so they sit
                ' lower in this taller row. The row advances 1.5 lines instead of 1.1.
                rect1 = New RectangleF(RectLeftX, RectUpY + 3, size.Width, Font7Bold.Height)
                RectLeftX = RectLeftX + (rect1.Width + 5)
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)

                'print each character
                output = myview(0).Item("VIN") 'this is one string
                ' Each VIN character gets its own 19-wide cell, drawn 3 units into it. An empty
                ' VIN makes the upper bound -1, so the loop draws nothing and only the empty grid
                ' appears.
                For CharIndex = 0 To Len(output) - 1
                    rect1 = New RectangleF(RectLeftX + 3, RectUpY + 5, 19, Font8.Height)
                    e.Graphics.DrawString(output.Substring(CharIndex, 1), Font7, Brushes.Black, rect1, sf1)
                    RectLeftX = RectLeftX + 19
                Next
                ' The cell grid is fixed and does not follow the characters. The next loop draws
                ' 17 lines, from RectCenterRight + 38 to RectCenterRight + 342 in steps of 19,
                ' each starting 8 units below the row top, whatever the label width or VIN length.
                ' The loop uses RectLeftX as its counter, which is why RectLeftX is reset before
                ' the next row.
                RectUpY = RectUpY + CInt(1.5 * Font7.Height)
                'draw the vert. lines
                For RectLeftX = RectCenterRight + 38 To RectCenterRight + (19 * 18) Step 19
                    e.Graphics.DrawLine(pen, RectLeftX, VertlineTop + 8, RectLeftX, RectUpY)
                Next
                e.Graphics.DrawLine(pen, RectCenterRight, RectUpY, rightMargin, RectUpY) 'uderline

                VertlineTop = RectUpY
                RectUpY = RectUpY + CInt(0.1 * Font7.Height)
                RectLeftX = RectCenterRight + 2

                'Distance Travelled
                output = "Distance Travelled:"
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY + 3, size.Width, Font7Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)
                ' The odometer value gets 325 units less the label width, measured from the label
                ' start, one Font7 line high.
                rect1 = New RectangleF(RectLeftX, RectUpY + 3, 325 - rect1.Width, Font7.Height)
                RectLeftX = rect1.Width + RectLeftX
                output = myview(0).Item("Odometer")
                ' The unit suffix comes from the KM check box on the form, not from the record.
                ' When it is checked the suffix is KMS, and otherwise Miles.
                If KM.Checked Then
                    output = output & " KMS"
                Else
                    output = output & " Miles"
                End If
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)
                RectLeftX = RectCenterRight + 2
                RectUpY = RectUpY + CInt(1.5 * Font7.Height)
                pic1 = Image.FromFile(Application.StartupPath & "/checked.bmp")
                ' Each of the three distance-unknown flags chooses between the small checked2 and
                ' unchecked2 images. Text is placed pic1.Width + 2 to the right of the image, so a
                ' different image size moves the text with it.
                If CType(myview(0).Item("DistUnknown1"), Boolean) = True Then
                    pic1 = Image.FromFile(Application.StartupPath & "/checked2.bmp")
                Else
                    pic1 = Image.FromFile(Application.StartupPath & "/unchecked2.bmp")
                End If
                e.Graphics.DrawImage(pic1, RectLeftX + 2, RectUpY)
                ' The prompt is drawn at a point, not in a rectangle, so it is neither wrapped nor
                ' clipped.
                e.Graphics.DrawString("Distance Unknown " & "(if unknown check one of the following)", Font6Bold, Brushes.Black, RectLeftX + pic1.Width + 2, RectUpY)
                RectUpY = RectUpY + CInt(1.1 * Font7.Height)
                pic1 = Image.FromFile(Application.StartupPath & "/checked2.bmp")
                If CType(myview(0).Item("DistUnknown2"), Boolean) = True Then
                    pic1 = Image.FromFile(Application.StartupPath & "/checked2.bmp")
                Else
                    pic1 = Image.FromFile(Application.StartupPath & "/unchecked2.bmp")
                End If
                e.Graphics.DrawImage(pic1, RectLeftX + 2, RectUpY)
                output = "Vehicle had travelled "
                ' An empty DistTravelled or DistAsof prints a blank rule instead, leaving room to
                ' write the value by hand.
                If myview(0).Item("DistTravelled") <> "" Then
                    output = output & myview(0).Item("DistTravelled")
                Else
                    output = output & "___________"
                End If
                output = output & " as of "
                If myview(0).Item("DistAsof") <> "" Then
                    output = output & myview(0).Item("DistAsof")
                Else
                    output = output & "__________"
                End If
                e.Graphics.DrawString(output, Font6, Brushes.Black, RectLeftX + pic1.Width + 2, RectUpY)
                output = "True distance travelled believed to be higher."
                ' The second sentence is placed at a fixed 185 units in on the same row. It does
                ' not follow the width of the first sentence.
                e.Graphics.DrawString(output, Font6, Brushes.Black, RectLeftX + 185, RectUpY)

                RectUpY = RectUpY + CInt(1.1 * Font7.Height)
                If CType(myview(0).Item("DistUnknown3"), Boolean) = True Then
                    pic1 = Image.FromFile(Application.StartupPath & "/checked2.bmp")
                Else
                    pic1 = Image.FromFile(Application.StartupPath & "/unchecked2.bmp")
                End If
                e.Graphics.DrawImage(pic1, RectLeftX + 2, RectUpY)
                output = "Actual distance travelled may be  substantially higher than odometer reading"
                e.Graphics.DrawString(output, Font6, Brushes.Black, RectLeftX + pic1.Width + 2, RectUpY)

                VertlineTop = RectUpY
                ' This step is 1.2 Font6 lines plus 0.1 Font7 line, rounded once, minus 1. With
                ' heights of 9 and 11 that is CInt(10.8 + 1.1) - 1 = 12 - 1 = 11.
                RectUpY = RectUpY + (CInt((1.2 * Font6.Height) + (0.1 * Font7.Height)) - 1)
                e.Graphics.DrawLine(pen, RectCenterRight, RectUpY, rightMargin, RectUpY) 'uderline
                VertlineTop = RectUpY
                RectUpY = RectUpY + CInt(0.1 * Font7.Height)
                RectLeftX = RectCenterRight + 2

                'manuWarranty in-service date
                output = "Manufacturer's Warranty In-Service Date:"
                ' The warranty and delivery rows use the smaller Font6Bold labels because the
                ' warranty label is long. The warranty pair spans 240 units and the delivery pair
                ' 150.
                size = e.Graphics.MeasureString(output, Font6Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font6Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font6Bold, Brushes.Black, rect1, sf1)
                rect1 = New RectangleF(RectLeftX, RectUpY, 240 - rect1.Width, Font6.Height)
                RectLeftX = rect1.Width + RectLeftX
                output = myview(0).Item("ManuWarr")
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf1)
                e.Graphics.DrawLine(pen, RectLeftX - 2, VertlineTop, RectLeftX - 2, RectUpY + CInt(1.1 * Font6Bold.Height))

                'Delivery Date
                output = "Delivery Date:"
                size = e.Graphics.MeasureString(output, Font6Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font6Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font6Bold, Brushes.Black, rect1, sf1)
                rect1 = New RectangleF(RectLeftX, RectUpY, 150 - rect1.Width, Font6Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                output = myview(0).Item("DelDate")
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf1)
                ' The step is CInt(1.6 * Font6Bold.Height) - 5. With a height of 9, that is
                ' CInt(14.4) - 5 = 9, a tight row for the small font.
                RectUpY = RectUpY + (CInt(1.5 * Font6Bold.Height + (0.1 * Font6Bold.Height)) - 5)
                e.Graphics.DrawLine(pen, RectCenterRight, RectUpY, rightMargin, RectUpY) 'uderline
                VertlineTop = RectUpY
                RectLeftX = RectCenterRight + 2

                'Details of Delivery
                output = "Details of Delivery:"
                size = e.Graphics.MeasureString(output, Font6Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font6Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font6Bold, Brushes.Black, rect1, sf1)
                ' Delivery details get 450 units less the label, one Font6 line high, so long text
                ' is cut to one line.
                rect1 = New RectangleF(RectLeftX, RectUpY, 450 - rect1.Width, Font6.Height)
                RectLeftX = rect1.Width + RectLeftX
                output = myview(0).Item("DelDetails")
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + (CInt(1.5 * Font6.Height + (0.1 * Font6.Height)) - 5)
                e.Graphics.DrawLine(pen, RectCenterRight, RectUpY, rightMargin, RectUpY) 'uderline
                VertlineTop = RectUpY

                RectUpY = RectUpY + CInt(0.1 * Font7.Height)
                RectLeftX = RectCenterRight + 2
                ' The certificate prompt is two explicit lines split by vbCrLf, in a 150-wide
                ' rectangle two Font6Bold lines tall.
                rect1 = New RectangleF(RectLeftX, RectUpY, 150, 2 * Font6Bold.Height)
                output = "The Vehicle Will Be Delivered" & vbCrLf & "With A Safety Standards Certificate:"
                e.Graphics.DrawString(output, Font6Bold, Brushes.Black, rect1, sf1)

                RectLeftX = RectLeftX + 145
                RectUpY = RectUpY + 3
                ' The Yes tick here and the No tick below both test Yes1.Checked with opposite
                ' conditions, so exactly one of the two shows a tick. Each image is loaded from
                ' the startup folder, and a missing file throws into the Catch.
                If Yes1.Checked = True Then
                    pic1 = Image.FromFile(Application.StartupPath & "/checked.bmp")
                Else
                    pic1 = Image.FromFile(Application.StartupPath & "/unchecked.bmp")
                End If
                e.Graphics.DrawImage(pic1, RectLeftX, RectUpY)
                e.Graphics.DrawString("Yes", Font7Bold, Brushes.Black, RectLeftX + pic1.Width + 2, RectUpY)

                ' Certificate No sits to the right of the Yes box. The number from the record is
                ' drawn one Font7 line lower, in 125 units less the label width.
                RectLeftX = RectLeftX + (pic1.Width + 20)
                output = "Certificate No:"
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font7Bold.Height)
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + Font7.Height
                rect1 = New RectangleF(RectLeftX, RectUpY, 125 - rect1.Width, Font7.Height)
                output = myview(0).Item("CertNum")
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)

                ' The No box goes back to the same x as Yes, RectCenterRight + 2 + 145, one row
                ' lower and 5 units further down.
                RectLeftX = RectCenterRight + 2
                If Yes1.Checked = False Then
                    pic1 = Image.FromFile(Application.StartupPath & "/checked.bmp")
                Else
                    pic1 = Image.FromFile(Application.StartupPath & "/unchecked.bmp")
                End If
                RectLeftX = RectLeftX + 145
                RectUpY = RectUpY + 5

                e.Graphics.DrawImage(pic1, RectLeftX, RectUpY)
                e.Graphics.DrawString("No", Font7Bold, Brushes.Black, RectLeftX + pic1.Width + 2, RectUpY)
                ' The divider 105 units right of the No box separates the certificate area from
                ' the rental and brand fields to its right. It spans from VertlineTop to 20 below
                ' the No row.
                e.Graphics.DrawLine(pen, RectLeftX + 105, VertlineTop, RectLeftX + 105, RectUpY + 20)
                'non register etc
                output = "Daily Rental"
                ' RectUpY goes back to VertlineTop, so Daily Rental and the brand field start
                ' level with the certificate prompt. The Daily Rental box always shows the
                ' unchecked image and is not linked to any field.
                RectUpY = VertlineTop
                RectUpY = RectUpY + CInt(0.1 * Font7.Height)
                RectLeftX = RectLeftX + 110
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font7Bold.Height)
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)
                pic1 = Image.FromFile(Application.StartupPath & "/unchecked.bmp")
                e.Graphics.DrawImage(pic1, RectLeftX + size.Width, RectUpY)
                RectUpY = RectUpY + CInt(1.5 * Font7.Height)
                output = "MTO Brand: _______"
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font7Bold.Height)
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)

                ' The vehicle box ends two Font7 lines below the brand line. Its sides use
                ' LineTop, still the purchaser box top, so the two upper boxes share their top
                ' edge even though their bottoms may differ.
                RectUpY = RectUpY + 2 * Font7.Height
                e.Graphics.DrawLine(thickpen, RectCenterRight - 1, RectUpY, rightMargin + 1, RectUpY) 'bottom
                e.Graphics.DrawLine(thickpen, RectCenterRight, LineTop, RectCenterRight, RectUpY) 'left
                e.Graphics.DrawLine(thickpen, rightMargin, LineTop, rightMargin, RectUpY) 'right

                RectUpY = RectUpY + CInt(0.1 * Font7.Height)
                SaveY2 = RectUpY
                RectLeftX = leftMargin

                'insurance info box 
                '-----------------------------------------------
                RectUpY = RectUpY + 10
                SaveY2 = RectUpY
                ' The lower band starts 10 units, plus a tenth of a line, below the vehicle box
                ' rather than the purchaser box. The purchaser box must therefore end above this Y
                ' for the two not to overlap. RectDownYTop keeps this Y so the middle and right
                ' columns can restart from it later.
                Dim RectDownYTop As Integer = RectUpY
                RectLeftX = leftMargin
                ' The lower-left boxes are BW1 wide, from leftMargin to BlockWidth. Their thick
                ' rules run 1 unit past each side, like the upper boxes.
                e.Graphics.DrawLine(thickpen, leftMargin - 1, RectUpY, BlockWidth + 1, RectUpY) 'top

                'header
                RectUpY = RectUpY + CInt(0.2 * Font7.Height)
                output = "INSURANCE INFORMATION"
                ' The header is centred across BW1. Insurance rows step 1.2 lines to each
                ' underline, with small gaps after it.
                rect1 = New RectangleF(RectLeftX, RectUpY, BW1, Font7.Height)
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf3)
                RectUpY = RectUpY + CInt(1.2 * Font7.Height)

                e.Graphics.DrawLine(thickpen, leftMargin, RectUpY, BlockWidth, RectUpY) 'uderline
                RectUpY = RectUpY + CInt(0.1 * Font7.Height) + 2

                'name
                RectLeftX = leftMargin
                output = " Name of Insurance Company:"
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font7Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)
                rect1 = New RectangleF(RectLeftX, RectUpY, BW1 - rect1.Width, Font7.Height)
                RectLeftX = rect1.Width + RectLeftX
                output = myview(0).Item("InsName")
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + CInt(1.2 * Font7.Height)
                VertlineTop = RectUpY
                e.Graphics.DrawLine(pen, leftMargin, RectUpY, BlockWidth, RectUpY) 'uderline
                RectUpY = RectUpY + CInt(0.2 * Font7.Height)

                'policy number
                RectLeftX = leftMargin
                output = " Policy No.:"
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font7Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)
                rect1 = New RectangleF(RectLeftX, RectUpY, 150 - rect1.Width, Font7.Height)
                RectLeftX = rect1.Width + RectLeftX
                output = myview(0).Item("PolicyNo")
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)
                ' The policy pair is 150 wide, so the divider between it and the expiry date sits
                ' at leftMargin + 148. It runs from VertlineTop for 1.2 lines, the same step the
                ' row uses.
                e.Graphics.DrawLine(pen, RectLeftX - 2, VertlineTop, RectLeftX - 2, VertlineTop + CInt(1.2 * Font7.Height))

                'ex date
                output = "Expiry Date:"
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font7Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)
                rect1 = New RectangleF(RectLeftX, RectUpY, BW1 - rect1.Width, Font7.Height)
                RectLeftX = rect1.Width + RectLeftX
                output = myview(0).Item("Expiry")
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + CInt(1.2 * Font7.Height)
                VertlineTop = RectUpY
                e.Graphics.DrawLine(pen, leftMargin, RectUpY, BlockWidth, RectUpY) 'uderline
                RectUpY = RectUpY + CInt(0.1 * Font7.Height) + 3

                'agent
                RectLeftX = leftMargin
                output = " Insurance Agent:"
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font7Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)
                ' The agent value width is half of BW1 plus 30, less the label. With BW1 = 270,
                ' the pair takes 135 + 30 = 165 units.
                rect1 = New RectangleF(RectLeftX, RectUpY, (BW1 / 2) + 30 - rect1.Width, Font7.Height)
                RectLeftX = rect1.Width + RectLeftX
                output = myview(0).Item("InsAgent")
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + CInt(1.1 * Font7.Height)
                VertlineTop = RectUpY
                e.Graphics.DrawLine(pen, leftMargin, RectUpY, BlockWidth, RectUpY) 'uderline
                RectUpY = RectUpY + CInt(0.1 * Font7.Height) + 3

                'phone
                RectLeftX = leftMargin
                output = " Phone No.:"
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font7Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)
                rect1 = New RectangleF(RectLeftX, RectUpY, BW1 - rect1.Width, Font7.Height)
                RectLeftX = rect1.Width + RectLeftX
                output = myview(0).Item("InsTel")
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)
                RectLeftX = leftMargin
                RectUpY = RectUpY + CInt(1.5 * Font7.Height)
                'box lines
                e.Graphics.DrawLine(thickpen, leftMargin - 1, RectUpY, BlockWidth + 1, RectUpY) 'bottom
                ' The insurance box is closed from SaveY2, its top, once the phone row is placed.
                ' Its bottom rule also serves as the top of the trade-in box.
                e.Graphics.DrawLine(thickpen, leftMargin, SaveY2, leftMargin, RectUpY) 'left
                e.Graphics.DrawLine(thickpen, BlockWidth, SaveY2, BlockWidth, RectUpY) 'right
                '-----------------------------------------------
                'trade in box
                '-----------------------------------------------
                Dim RectDownTradeIn As Integer = RectUpY
                ' LineTop now marks the trade-in box top for its right side. The left side at the
                ' end of the trade-in box is drawn from SaveY2, the insurance top, covering both
                ' boxes in one stroke.
                LineTop = RectUpY

                e.Graphics.DrawLine(thickpen, leftMargin - 1, RectUpY, BlockWidth + 1, RectUpY) 'top
                'header
                RectUpY = RectUpY + CInt(0.2 * Font7Bold.Height)
                output = "VEHICLE TO BE TRADED IN"
                rect1 = New RectangleF(RectLeftX, RectUpY, BW1, Font7.Height)
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf3)
                RectUpY = RectUpY + CInt(1.2 * Font7Bold.Height)
                e.Graphics.DrawLine(thickpen, leftMargin, RectUpY, BlockWidth, RectUpY) 'uderline
                VertlineTop = RectUpY

                RectUpY = RectUpY + CInt(0.2 * Font7Bold.Height)

                'year
                output = " Year:"
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font7Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)
                ' Trade-in rows use fixed pair widths. Year takes 65, Make 95 and Model 120 on the
                ' first row, and Trim 120 and Colour 181 on the second.
                rect1 = New RectangleF(RectLeftX, RectUpY, 65 - rect1.Width, Font7.Height)
                RectLeftX = rect1.Width + RectLeftX
                output = myview(0).Item("tYear")
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)
                e.Graphics.DrawLine(pen, RectLeftX - 2, VertlineTop, RectLeftX - 2, RectUpY + CInt(1.1 * Font7.Height))

                'Make
                output = "Make:"
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font7Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)
                rect1 = New RectangleF(RectLeftX, RectUpY, 95 - rect1.Width, Font7.Height)
                RectLeftX = rect1.Width + RectLeftX
                output = myview(0).Item("tMake")
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)
                e.Graphics.DrawLine(pen, RectLeftX - 2, VertlineTop, RectLeftX - 2, RectUpY + CInt(1.1 * Font7.Height))

                'model
                output = "Model:"
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font7Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)
                rect1 = New RectangleF(RectLeftX, RectUpY, 120 - rect1.Width, Font7.Height)
                RectLeftX = rect1.Width + RectLeftX
                output = myview(0).Item("tModel")
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + CInt(1.2 * Font7.Height)
                e.Graphics.DrawLine(pen, leftMargin, RectUpY, BlockWidth, RectUpY) 'uderline
                VertlineTop = RectUpY

                RectUpY = RectUpY + CInt(0.2 * Font7.Height)

                'Trim
                RectLeftX = leftMargin
                output = " Trim Level:"
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font7Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)
                rect1 = New RectangleF(RectLeftX, RectUpY, 120 - rect1.Width, Font7.Height)
                RectLeftX = rect1.Width + RectLeftX
                output = myview(0).Item("tTrimLevel")
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)
                e.Graphics.DrawLine(pen, RectLeftX - 2, VertlineTop, RectLeftX - 2, RectUpY + CInt(1.1 * Font7.Height))

                'Colour
                output = " Colour:"
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font7Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)
                rect1 = New RectangleF(RectLeftX, RectUpY, 181 - rect1.Width, Font7.Height)
                RectLeftX = rect1.Width + RectLeftX
                output = myview(0).Item("tColour")
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + CInt(1.1 * Font7.Height)
                e.Graphics.DrawLine(pen, leftMargin, RectUpY, BlockWidth, RectUpY) 'uderline
                RectUpY = RectUpY + CInt(0.2 * Font7.Height)
                RectLeftX = leftMargin

                output = "(Details of Trade-in see attached Appraisal Form)"
                ' The appraisal note is in Font5, in a rectangle exactly as wide as its measured
                ' text, 15 units in from the column edge.
                size = e.Graphics.MeasureString(output, Font5)
                rect1 = New RectangleF(RectLeftX + 15, RectUpY, size.Width, Font5.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font5, Brushes.Black, rect1, sf3)

                VertlineTop = RectUpY
                RectLeftX = leftMargin + 2
                RectUpY = RectUpY + CInt(1.1 * Font7.Height) + 2

                'vin
                output = "VIN #:"
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font7Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)
                ' The trade-in VIN is plain text in 182 units less the label. It does not use the
                ' per-character cells of the vehicle being sold.
                rect1 = New RectangleF(RectLeftX, RectUpY, 182 - rect1.Width, Font7.Height)
                RectLeftX = rect1.Width + RectLeftX
                output = myview(0).Item("tVIN")
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + CInt(1.1 * Font7.Height)
                e.Graphics.DrawLine(pen, leftMargin, RectUpY, BlockWidth, RectUpY) 'uderline
                '-----------------------------------------------
                RectUpY = RectUpY + CInt(0.2 * Font7.Height) + 1
                RectLeftX = leftMargin + 2

                'trade-in
                output = "Exact Distance The Vehicle Has Travelled:"
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font7Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)

                RectLeftX = leftMargin + 2
                RectUpY = RectUpY + CInt(1.2 * Font7.Height) + 1
                ' The trade-in reading goes on its own line under the prompt, in 350 units less
                ' the prompt width.
                rect1 = New RectangleF(RectLeftX, RectUpY, 350 - rect1.Width, Font7.Height)
                output = myview(0).Item("tOdometer")
                ' The trade-in unit suffix comes from the tKM check box on the form, separately
                ' from the KM box used for the vehicle being sold.
                If tKM.Checked = True Then
                    output = output & " KMS"
                Else
                    output = output & " Miles"
                End If
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + CInt(1.1 * Font7.Height)
                e.Graphics.DrawLine(pen, leftMargin, RectUpY, BlockWidth, RectUpY) 'uderline
                VertlineTop = RectUpY
                RectLeftX = leftMargin + 2
                RectUpY = RectUpY + CInt(0.1 * Font7.Height)
                VertlineTop = RectUpY

                RectLeftX = leftMargin + 2
                output = "Is there a lien against this vehicle?"
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font7Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)

                RectLeftX = leftMargin + 4
                RectUpY = RectUpY + CInt(1.1 * Font7.Height) + 1
                rect1 = New RectangleF(RectLeftX, RectUpY, 350 - rect1.Width, Font7.Height)

                ' The lien Yes and No ticks both test tLienYes.Checked with opposite conditions,
                ' so exactly one is ticked. The No box is a fixed 50 units right of the Yes box.
                If tLienYes.Checked = True Then
                    pic1 = Image.FromFile(Application.StartupPath & "/checked.bmp")
                Else
                    pic1 = Image.FromFile(Application.StartupPath & "/unchecked.bmp")
                End If
                e.Graphics.DrawImage(pic1, RectLeftX, RectUpY)
                e.Graphics.DrawString("Yes", Font7, Brushes.Black, RectLeftX + pic1.Width + 2, RectUpY)
                If tLienYes.Checked = False Then
                    pic1 = Image.FromFile(Application.StartupPath & "/checked.bmp")
                Else
                    pic1 = Image.FromFile(Application.StartupPath & "/unchecked.bmp")
                End If
                e.Graphics.DrawImage(pic1, RectLeftX + 50, RectUpY)
                e.Graphics.DrawString("No", Font7, Brushes.Black, RectLeftX + pic1.Width + 52, RectUpY)
                RectUpY = RectUpY + CInt(1.5 * Font7.Height) + 1
                e.Graphics.DrawLine(pen, leftMargin, RectUpY, BlockWidth, RectUpY) 'uderline
                VertlineTop = RectUpY

                RectUpY = RectUpY + CInt(0.1 * Font7.Height) + 1
                ' GSTNonReg from the record drives two rows. Non-Registrant is ticked when it is
                ' true, and the next row's Registrant box is ticked by Not of the same value, so
                ' for a Boolean column exactly one of the two is ticked.
                If myview(0).Item("GSTNonReg") Then
                    pic1 = Image.FromFile(Application.StartupPath & "/checked.bmp")
                Else
                    pic1 = Image.FromFile(Application.StartupPath & "/unchecked.bmp")
                End If
                e.Graphics.DrawImage(pic1, RectLeftX, RectUpY)
                RectLeftX = RectLeftX + (pic1.Width + 2)
                output = "GST/HST Non-Registrant"
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font7Bold.Height)
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)
                RectLeftX = RectLeftX + (rect1.Width + 20)
                RectUpY = RectUpY + CInt(1.1 * Font7.Height) + 1
                e.Graphics.DrawLine(pen, leftMargin, RectUpY, BlockWidth, RectUpY) 'uderline
                VertlineTop = RectUpY

                RectUpY = RectUpY + CInt(0.1 * Font7.Height) + 1
                RectLeftX = leftMargin + 4
                If Not myview(0).Item("GSTNonReg") Then
                    pic1 = Image.FromFile(Application.StartupPath & "/checked.bmp")
                Else
                    pic1 = Image.FromFile(Application.StartupPath & "/unchecked.bmp")
                End If
                e.Graphics.DrawImage(pic1, RectLeftX, RectUpY)
                RectLeftX = RectLeftX + (pic1.Width + 2)
                output = "GST/HST Registrant/GST/HST Reg. No:"
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font7Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)
                rect1 = New RectangleF(RectLeftX, RectUpY, BW1 - rect1.Width, Font7.Height)
                RectLeftX = rect1.Width + RectLeftX
                'draw gstno
                output = myview(0).Item("GSTRegNo")
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)
                RectLeftX = RectCenterLeft - CInt(PaperWidth / 4)
                RectUpY = RectUpY + CInt(1.1 * Font7.Height) + 1
                e.Graphics.DrawLine(pen, leftMargin, RectUpY, BlockWidth, RectUpY) 'uderline
                VertlineTop = RectUpY

                RectUpY = RectUpY + CInt(0.1 * Font7.Height) + 1
                RectLeftX = leftMargin + 2
                output = "GST/HST Payable On Trade-In:"
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font7Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)
                rect1 = New RectangleF(RectLeftX, RectUpY, BW1 - rect1.Width, Font7.Height)
                RectLeftX = rect1.Width + RectLeftX
                ' The amount is joined to a $ sign as stored, with no number format. Settlement
                ' row 15 prints the same GSTPayable column through the currency format.
                output = " $" & myview(0).Item("GSTPayable")
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)

                RectUpY = RectUpY + CInt(1.1 * Font7.Height) + 1
                e.Graphics.DrawLine(thickpen, leftMargin - 1, RectUpY, BlockWidth + 1, RectUpY) 'bottom
                e.Graphics.DrawLine(thickpen, BlockWidth, LineTop, BlockWidth, RectUpY) 'right
                e.Graphics.DrawLine(thickpen, leftMargin, SaveY2, leftMargin, RectUpY) 'left

                ' The comments box starts on the trade-in bottom, so LineTop and SaveY2 both move
                ' to it.
                LineTop = RectUpY
                SaveY2 = RectUpY

                RectLeftX = leftMargin
                e.Graphics.DrawLine(thickpen, leftMargin - 1, RectUpY, BlockWidth + 1, RectUpY) 'top
                'header
                RectUpY = RectUpY + CInt(0.2 * Font7.Height)
                output = "COMMENTS"
                rect1 = New RectangleF(RectLeftX, RectUpY, BW1, Font7.Height)
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf3)
                RectUpY = RectUpY + CInt(1.2 * Font7.Height)
                e.Graphics.DrawLine(thickpen, leftMargin, RectUpY, BlockWidth, RectUpY) 'uderline
                RectUpY = RectUpY + CInt(0.1 * Font7.Height) + 2
                output = "Identify any items, inducements or specific repairs included in the sale price and indicate retail value of items or inducements."
                ' The instruction text is centred and limited to two Font7 lines.
                rect1 = New RectangleF(RectLeftX, RectUpY, BW1, Font7.Height * 2)
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf3)
                RectUpY = RectUpY + CInt(2.2 * Font7.Height)
                output = myview(0).Item("Comments")
                ' The comments are clipped to about six Font7 lines. The box height does not
                ' grow with the text, because the next step is a fixed 8.5 Font6 lines.
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, BW1, 6 * Font7.Height + 15)
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + CInt(8.5 * Font6.Height)
                e.Graphics.DrawLine(thickpen, leftMargin - 1, RectUpY, BlockWidth + 1, RectUpY) 'bottom

                ' Under the comments box, the disclosure sentence gets up to two Font6 lines. The
                ' next rule is two Font7 lines further down.
                RectUpY = RectUpY + Font6.Height
                output = "CUSTOMER HAS RECEIVED A DISCLOSURE STATEMENT (If Applicable)__________________."
                rect1 = New RectangleF(RectLeftX, RectUpY, BW1, 2 * Font6.Height)
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + (2 * Font7.Height)
                e.Graphics.DrawLine(thickpen, leftMargin - 1, RectUpY, BlockWidth + 1, RectUpY) 'bottom

                RectUpY = RectUpY + CInt(0.1 * Font7.Height) + 2
                ' The arbitration statement and its pointer to page 2 each get their own row, the
                ' statement up to two Font7 lines.
                output = "Manufacturer participates in Canadian Motor Vehicle Arbitration Plan (CAMVAP)"
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, BW1, Font7.Height * 2)
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + CInt(2.1 * Font7.Height)
                output = "(See applicable statement on page 2)"
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, BW1, Font7.Height * 2)
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + CInt(1.1 * Font7.Height) + 2
                ' Both ticks below test CAMVAPYes.Checked with opposite conditions, so exactly one
                ' is ticked. This tick is the only place the job records which of the two page-2
                ' statements applies.
                If CAMVAPYes.Checked = True Then
                    pic1 = Image.FromFile(Application.StartupPath & "/checked.bmp")
                Else
                    pic1 = Image.FromFile(Application.StartupPath & "/unchecked.bmp")
                End If
                e.Graphics.DrawImage(pic1, RectLeftX + 4, RectUpY)
                e.Graphics.DrawString("Yes", Font7, Brushes.Black, RectLeftX + pic1.Width + 5, RectUpY)
                If CAMVAPYes.Checked = False Then
                    pic1 = Image.FromFile(Application.StartupPath & "/checked.bmp")
                Else
                    pic1 = Image.FromFile(Application.StartupPath & "/unchecked.bmp")
                End If
                e.Graphics.DrawImage(pic1, RectLeftX + 70, RectUpY)
                e.Graphics.DrawString("No", Font7, Brushes.Black, RectLeftX + pic1.Width + 72, RectUpY)

                RectUpY = RectUpY + CInt(1.2 * Font7.Height) + 1
                e.Graphics.DrawLine(thickpen, leftMargin - 1, RectUpY, BlockWidth + 1, RectUpY) 'bottom
                e.Graphics.DrawLine(thickpen, leftMargin, SaveY2, leftMargin, RectUpY) 'left
                e.Graphics.DrawLine(thickpen, BlockWidth, SaveY2, BlockWidth, RectUpY) 'right
                ' Each following left-column box starts on the previous box's bottom. SaveY2 moves
                ' there, a thick top rule is redrawn at the same Y, and the sides are drawn from
                ' SaveY2 once the box's content is placed.
                SaveY2 = RectUpY
                RectLeftX = leftMargin

                e.Graphics.DrawLine(thickpen, leftMargin - 1, RectUpY, BlockWidth + 1, RectUpY) 'top
                'header
                RectUpY = RectUpY + CInt(0.2 * Font7.Height)
                output = "PRIVACY STATEMENT"
                rect1 = New RectangleF(RectLeftX, RectUpY, BW1, Font7.Height)
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf3)
                RectUpY = RectUpY + CInt(1.2 * Font7.Height)
                e.Graphics.DrawLine(thickpen, leftMargin, RectUpY, BlockWidth, RectUpY) 'uderline
                RectUpY = RectUpY + CInt(0.1 * Font7.Height) + 2
                RectLeftX = leftMargin

                output = "By signing this contract you consent to the dealer contacting"
                output = output & " you in the future and to the sharing of information"
                output = output & " with associated businesses so that they may provide you with timely"
                output = output & " information about their services.  You may withdraw your consent in writing at any time."
                ' The privacy text gets five Font7 lines, and the box height advances by 5.1
                ' of them.
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, BW1, Font7.Height * 5)
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf1)

                RectUpY = RectUpY + CInt(5.1 * Font7.Height) + 1
                e.Graphics.DrawLine(thickpen, leftMargin - 1, RectUpY, BlockWidth + 1, RectUpY) 'bottom
                e.Graphics.DrawLine(thickpen, leftMargin, SaveY2, leftMargin, RectUpY) 'left
                e.Graphics.DrawLine(thickpen, BlockWidth, SaveY2, BlockWidth, RectUpY) 'right
                SaveY2 = RectUpY
                RectLeftX = leftMargin

                e.Graphics.DrawLine(thickpen, leftMargin - 1, RectUpY, BlockWidth + 1, RectUpY) 'top
                'header
                RectUpY = RectUpY + CInt(0.2 * Font7.Height)
                output = "SALESPERSON SIGNATURE"
                rect1 = New RectangleF(RectLeftX, RectUpY, BW1, Font7.Height)
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf3)
                RectUpY = RectUpY + CInt(1.2 * Font7.Height)
                e.Graphics.DrawLine(thickpen, leftMargin, RectUpY, BlockWidth, RectUpY) 'uderline
                RectUpY = RectUpY + CInt(0.1 * Font7.Height) + 2
                RectLeftX = leftMargin

                'salesperson name
                output = "Salesperson's Name:"
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, size.Width, Font7Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)
                rect1 = New RectangleF(RectLeftX, RectUpY, BW3 - rect1.Width - 2, Font6.Height)
                output = myview(0).Item("SalespersonName")
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)

                RectUpY = RectUpY + CInt(1.1 * Font7.Height)
                VertlineTop = RectUpY
                e.Graphics.DrawLine(pen, leftMargin, RectUpY, BlockWidth, RectUpY) 'uderline
                RectUpY = RectUpY + CInt(0.1 * Font7.Height) + 1
                RectLeftX = leftMargin

                'Reg. no.
                output = "Registration No:"
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, size.Width, Font7Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)
                rect1 = New RectangleF(RectLeftX, RectUpY, BW3 - rect1.Width - 2, Font7.Height)
                output = myview(0).Item("RegNo")
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + CInt(1.1 * Font7.Height)
                e.Graphics.DrawLine(pen, leftMargin, RectUpY, BlockWidth, RectUpY) 'uderline

                'sales person signature
                RectUpY = RectUpY + CInt(0.1 * Font7.Height) + 15
                RectLeftX = leftMargin
                ' The extra 15 units above leave blank space for a handwritten signature above
                ' this rule. The caption goes 3 units under it in Font5, and the box closes 1.6
                ' Font5 lines lower.
                e.Graphics.DrawLine(pen, leftMargin + 2, RectUpY, BlockWidth - 2, RectUpY) 'uderline
                RectUpY = RectUpY + 3
                output = "Salesperson's Signature"
                e.Graphics.DrawString(output, Font5, Brushes.Black, leftMargin + 2, RectUpY, sf1)
                RectUpY = RectUpY + CInt(1.6 * Font5.Height)
                e.Graphics.DrawLine(thickpen, leftMargin - 1, RectUpY, BlockWidth + 1, RectUpY) 'bottom
                e.Graphics.DrawLine(thickpen, leftMargin, SaveY2, leftMargin, RectUpY) 'left
                e.Graphics.DrawLine(thickpen, BlockWidth, SaveY2, BlockWidth, RectUpY) 'right
                SaveY2 = RectUpY
                RectLeftX = leftMargin

                e.Graphics.DrawLine(thickpen, leftMargin - 1, RectUpY, BlockWidth + 1, RectUpY) 'top
                'header
                RectUpY = RectUpY + CInt(0.2 * Font7.Height)
                output = "VENDOR'S ACCEPTANCE"
                rect1 = New RectangleF(RectLeftX, RectUpY, BW1, Font7.Height)
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf3)
                RectUpY = RectUpY + CInt(1.2 * Font7.Height)
                e.Graphics.DrawLine(thickpen, leftMargin, RectUpY, BlockWidth, RectUpY) 'uderline
                RectUpY = RectUpY + CInt(0.1 * Font7.Height) + 2
                RectLeftX = leftMargin

                'dealer reg. no. off acceptor
                output = " Dealer Registration No:"
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font7Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)
                rect1 = New RectangleF(RectLeftX, RectUpY, BW1 - rect1.Width, Font7.Height)
                RectLeftX = rect1.Width + RectLeftX
                output = myview(0).Item("DealerRegNo")
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + CInt(1.1 * Font7.Height)
                e.Graphics.DrawLine(pen, leftMargin, RectUpY, BlockWidth, RectUpY) 'uderline
                RectUpY = RectUpY + CInt(0.1 * Font7.Height)
                RectLeftX = leftMargin

                'accept reg. off
                output = " Name of Official:"
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font7Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)
                rect1 = New RectangleF(RectLeftX, RectUpY, BW1 - rect1.Width, Font7.Height)
                RectLeftX = rect1.Width + RectLeftX
                output = myview(0).Item("NameOfficial")
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + CInt(1.1 * Font7.Height)
                e.Graphics.DrawLine(pen, leftMargin, RectUpY, BlockWidth, RectUpY) 'uderline
                RectUpY = RectUpY + CInt(0.1 * Font7.Height)
                RectLeftX = leftMargin

                'Accept. Reg.
                output = " Acceptor's Registration No:"
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font7Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)
                rect1 = New RectangleF(RectLeftX, RectUpY, BW1 - rect1.Width, Font7.Height)
                RectLeftX = rect1.Width + RectLeftX
                output = myview(0).Item("AcceptorRegNo")
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + CInt(1.1 * Font7.Height)
                VertlineTop = RectUpY
                e.Graphics.DrawLine(pen, leftMargin, RectUpY, BlockWidth, RectUpY) 'uderline
                RectUpY = RectUpY + CInt(0.1 * Font7.Height)
                RectLeftX = leftMargin

                'Title
                output = " Title:"
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font7Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)
                ' Title takes half of BW1, 135 units, so Date starts at the middle of the column.
                ' The divider between them is drawn at RectLeftX - 2, from VertlineTop for 1.2
                ' lines.
                rect1 = New RectangleF(RectLeftX, RectUpY, (BW1 / 2) - rect1.Width, Font7.Height)
                RectLeftX = rect1.Width + RectLeftX
                output = myview(0).Item("Title")
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)
                e.Graphics.DrawLine(pen, RectLeftX - 2, VertlineTop, RectLeftX - 2, VertlineTop + CInt(1.2 * Font7.Height))

                'date
                output = "Date:"
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font7Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)
                rect1 = New RectangleF(RectLeftX, RectUpY, BW1 - rect1.Width, Font7.Height)
                RectLeftX = rect1.Width + RectLeftX
                output = myview(0).Item("AcceptDate")
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + CInt(1.1 * Font7.Height)
                e.Graphics.DrawLine(pen, leftMargin, RectUpY, BlockWidth, RectUpY) 'uderline

                RectUpY = RectUpY + CInt(0.1 * Font7.Height) + 15
                RectLeftX = leftMargin

                e.Graphics.DrawLine(pen, leftMargin + 2, RectUpY, BlockWidth - 2, RectUpY) 'uderline
                RectUpY = RectUpY + 3
                output = "This offer is not binding unless accepted by vendor"

                ' The note is centred on the point leftMargin + BW1 / 2, the middle of the left
                ' column. sf3 centres the text on that point because no rectangle is given.
                e.Graphics.DrawString(output, Font5, Brushes.Black, leftMargin + BW1 / 2, RectUpY, sf3)

                RectUpY = RectUpY + CInt(1.6 * Font5.Height)
                e.Graphics.DrawLine(thickpen, leftMargin - 1, RectUpY, BlockWidth + 1, RectUpY) 'bottom
                e.Graphics.DrawLine(thickpen, leftMargin, SaveY2, leftMargin, RectUpY) 'left
                e.Graphics.DrawLine(thickpen, BlockWidth, SaveY2, BlockWidth, RectUpY) 'right
                ' RectDownTradeIn now holds the bottom of the whole left column. The closing rule
                ' under the middle and right columns is drawn at this Y.
                RectDownTradeIn = RectUpY

                'MIDDLE COL---------------------
                RectUpY = RectDownYTop
                ' The middle column restarts at RectDownYTop, the insurance box top, so it runs
                ' beside the left column. RectLeftX moves to BlockX.
                SaveY2 = RectUpY
                RectLeftX = BlockX

                e.Graphics.DrawLine(thickpen, BlockX - 1, RectUpY, BlockWidth2 + 1, RectUpY) 'top
                'header'
                RectUpY = RectUpY + CInt(0.2 * Font7.Height)
                output = "DEALER GUARANTY"
                rect1 = New RectangleF(RectLeftX, RectUpY, BW2, Font7.Height)
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf3)
                RectUpY = RectUpY + CInt(1.2 * Font7.Height)
                e.Graphics.DrawLine(thickpen, BlockX, RectUpY, BlockWidth2, RectUpY) 'uderline
                RectUpY = RectUpY + CInt(0.2 * Font7.Height) + 2

                output = "  Is there a dealer guaranty on this" & vbCrLf & "  vehicle? If Yes, complete this section."
                ' The two-line prompt is measured as a whole, so size.Width is the wider line and
                ' size.Height already covers both lines. The Yes box starts 2 units past that
                ' width.
                size = e.Graphics.MeasureString(output, Font6Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, 2 * size.Height)
                RectLeftX = RectLeftX + (rect1.Width + 2)
                e.Graphics.DrawString(output, Font6Bold, Brushes.Black, rect1, sf1)

                ' These ticks come from GuarYes on the form, with opposite tests on the same
                ' control, so one of Yes or No is always ticked.
                If GuarYes.Checked = True Then
                    pic1 = Image.FromFile(Application.StartupPath & "/checked.bmp")
                Else
                    pic1 = Image.FromFile(Application.StartupPath & "/unchecked.bmp")
                End If
                e.Graphics.DrawImage(pic1, RectLeftX, RectUpY + 3)
                e.Graphics.DrawString("Yes", Font7Bold, Brushes.Black, RectLeftX + pic1.Width + 2, RectUpY + 3)
                RectLeftX = RectLeftX + (pic1.Width + 30)

                If GuarYes.Checked = False Then
                    pic1 = Image.FromFile(Application.StartupPath & "/checked.bmp")
                Else
                    pic1 = Image.FromFile(Application.StartupPath & "/unchecked.bmp")
                End If
                e.Graphics.DrawImage(pic1, RectLeftX, RectUpY + 4)
                e.Graphics.DrawString("No", Font7Bold, Brushes.Black, RectLeftX + pic1.Width + 2, RectUpY + 4)

                ' The prompt row is 2.3 Font6Bold lines tall, enough for both prompt lines and the
                ' check boxes beside them.
                RectUpY = RectUpY + CInt(2.3 * Font6Bold.Height)
                e.Graphics.DrawLine(pen, BlockX, RectUpY, BlockWidth2, RectUpY) 'uderline

                RectUpY = RectUpY + CInt(0.3 * Font6Bold.Height)
                RectLeftX = BlockX
                ' The terms line and the note below are filled from the record's DealerGuar flag,
                ' not from GuarYes. When the flag is false, empty strings are drawn but the cursor
                ' still advances, so the box keeps the same height. For example, GuarDays 30 and
                ' GuarKM 1000 print "30 Days or 1000 KM".
                If myview(0).Item("DealerGuar") Then
                    output = myview(0).Item("GuarDays") & " Days or " & myview(0).Item("GuarKM") & " KM"
                Else
                    output = ""
                End If
                rect1 = New RectangleF(RectLeftX, RectUpY, BW2, Font7Bold.Height)
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf3)

                RectUpY = RectUpY + 1 * Font7.Height

                If myview(0).Item("DealerGuar") Then
                    output = "(whichever comes first)"
                Else
                    output = ""
                End If
                rect1 = New RectangleF(RectLeftX, RectUpY, BW2, Font6.Height)
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf3)
                RectUpY = RectUpY + CInt(1.1 * Font6.Height)
                RectLeftX = BlockX

                output = "Description"
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, RectLeftX + 3, RectUpY, sf1)
                RectUpY = RectUpY + Font7.Height
                output = myview(0).Item("GuarDescr")
                ' The description is clipped to four Font7 lines; RectUpY advances 4.1 lines
                ' to match.
                rect1 = New RectangleF(RectLeftX + 3, RectUpY, BW2 - 3, 4 * Font7.Height)
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + CInt(4.1 * Font7.Height)
                ' Middle-column boxes get sides but no bottom rule of their own. The next box's
                ' thick top rule, 0.1 line lower, closes them.
                e.Graphics.DrawLine(thickpen, BlockX, SaveY2, BlockX, RectUpY) 'left
                e.Graphics.DrawLine(thickpen, BlockWidth2, SaveY2, BlockWidth2, RectUpY) 'right
                RectUpY = RectUpY + CInt(0.1 * Font7.Height)
                SaveY2 = RectUpY
                RectLeftX = BlockX

                e.Graphics.DrawLine(thickpen, BlockX - 1, RectUpY, BlockWidth2 + 1, RectUpY) 'top
                'header
                RectUpY = RectUpY + CInt(0.2 * Font7.Height)
                output = "THIRD-PARTY WARRANTY"
                rect1 = New RectangleF(RectLeftX, RectUpY, BW2, Font7.Height)
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf3)
                RectUpY = RectUpY + CInt(1.2 * Font7.Height)
                e.Graphics.DrawLine(thickpen, BlockX, RectUpY, BlockWidth2, RectUpY) 'uderline
                RectUpY = RectUpY + CInt(0.2 * Font7.Height) + 2

                output = "  Is there a third-party warranty on this" & vbCrLf & "  vehicle? If Yes, complete this section."
                size = e.Graphics.MeasureString(output, Font6Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, 2 * size.Height)
                RectLeftX = RectLeftX + (rect1.Width + 2)
                e.Graphics.DrawString(output, Font6Bold, Brushes.Black, rect1, sf1)

                If WarrYes.Checked = True Then
                    pic1 = Image.FromFile(Application.StartupPath & "/checked.bmp")
                Else
                    pic1 = Image.FromFile(Application.StartupPath & "/unchecked.bmp")
                End If
                e.Graphics.DrawImage(pic1, RectLeftX, RectUpY + 3)
                e.Graphics.DrawString("Yes", Font7Bold, Brushes.Black, RectLeftX + pic1.Width + 2, RectUpY + 3)
                RectLeftX = RectLeftX + (pic1.Width + 30)

                If WarrYes.Checked = False Then
                    pic1 = Image.FromFile(Application.StartupPath & "/checked.bmp")
                Else
                    pic1 = Image.FromFile(Application.StartupPath & "/unchecked.bmp")
                End If
                e.Graphics.DrawImage(pic1, RectLeftX, RectUpY + 4)
                e.Graphics.DrawString("No", Font7Bold, Brushes.Black, RectLeftX + pic1.Width + 2, RectUpY + 4)

                RectUpY = RectUpY + CInt(2.3 * Font6Bold.Height)
                e.Graphics.DrawLine(pen, BlockX, RectUpY, BlockWidth2, RectUpY) 'uderline

                RectUpY = RectUpY + CInt(0.3 * Font6Bold.Height)
                RectLeftX = BlockX
                output = "  Retail value if included in " & vbCrLf & "  vehicle selling price:"
                size = e.Graphics.MeasureString(output, Font6Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, 2 * size.Height)
                RectLeftX = RectLeftX + (rect1.Width + 2)
                e.Graphics.DrawString(output, Font6Bold, Brushes.Black, rect1, sf1)
                ' The retail value uses a plain "$0.00" pattern with no thousands separator, so
                ' 1500 prints as $1500.00. It is drawn at a point 2 units after the two-line label
                ' and 3 units lower.
                output = Format(myview(0).Item("WarrRetailValue"), "$0.00")
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, RectLeftX + 2, RectUpY + 3)

                RectUpY = RectUpY + CInt(2.1 * Font7.Height)
                RectLeftX = BlockX
                ' Same scheme as the guaranty box: the record's Warr flag decides whether the
                ' terms line and note print, while WarrYes on the form decides the ticks.
                If myview(0).Item("Warr") Then
                    output = myview(0).Item("WarrDays") & " Days or " & myview(0).Item("WarrKM") & " KM"
                Else
                    output = ""
                End If
                rect1 = New RectangleF(RectLeftX, RectUpY, BW2, Font7Bold.Height)
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf3)

                RectUpY = RectUpY + 1 * Font7.Height
                If myview(0).Item("Warr") Then
                    output = "(whichever comes first)"
                Else
                    output = ""
                End If
                rect1 = New RectangleF(RectLeftX, RectUpY, BW2, Font6.Height)
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf3)
                RectUpY = RectUpY + CInt(1.1 * Font6.Height)
                RectLeftX = BlockX

                output = " Company:"
                size = e.Graphics.MeasureString(output, Font7Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, Font7Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)
                rect1 = New RectangleF(RectLeftX, RectUpY, BW1 - rect1.Width, Font7.Height)
                RectLeftX = rect1.Width + RectLeftX
                output = myview(0).Item("WarrCompany")
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)

                RectUpY = RectUpY + CInt(1.1 * Font7.Height)
                RectLeftX = BlockX
                output = "Description"
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, RectLeftX + 3, RectUpY, sf1)
                RectUpY = RectUpY + Font7.Height
                output = myview(0).Item("WarrDescr")
                rect1 = New RectangleF(RectLeftX + 3, RectUpY, BW2 - 3, 4 * Font7.Height)
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + CInt(3.1 * Font7.Height)
                e.Graphics.DrawLine(thickpen, BlockX, SaveY2, BlockX, RectUpY) 'left
                e.Graphics.DrawLine(thickpen, BlockWidth2, SaveY2, BlockWidth2, RectUpY) 'right
                RectUpY = RectUpY + CInt(0.1 * Font7.Height)
                SaveY2 = RectUpY
                RectLeftX = BlockX

                e.Graphics.DrawLine(thickpen, BlockX - 1, RectUpY, BlockWidth2 + 1, RectUpY) 'top
                'header
                RectUpY = RectUpY + CInt(0.2 * Font7.Height)
                output = "TERMS OF FINANCING"
                rect1 = New RectangleF(RectLeftX, RectUpY, BW2, Font7Bold.Height)
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf3)

                RectUpY = RectUpY + CInt(1.2 * Font7Bold.Height)
                ' VertlineTop marks the header rule, so the divider after Amount of Payments spans
                ' the first financing row.
                VertlineTop = RectUpY
                e.Graphics.DrawLine(thickpen, BlockX, RectUpY, BlockWidth2, RectUpY) 'uderline
                RectUpY = RectUpY + CInt(0.2 * Font7.Height) + 2

                output = " Amount of Payments:"
                size = e.Graphics.MeasureString(output, Font6Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, size.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font6Bold, Brushes.Black, rect1, sf1)
                ' The two-section pattern prints positives as $1,234.50, negatives in parentheses
                ' as ($1,234.50) and zero as $0.00, when the column holds a number.
                output = Format(myview(0).Item("AmountPayments"), "$###,##0.00;($###,##0.00)")
                ' The amount rectangle is BW2 / 2 less the label plus 10, and RectLeftX then moves
                ' 10 more. The pair therefore ends near BlockX + 147.5 whatever the label width,
                ' and the divider falls near BlockX + 145.5. The Single sums round when stored
                ' into the Integer RectLeftX.
                rect1 = New RectangleF(RectLeftX, RectUpY, (BW2 / 2) - size.Width + 10, Font7Bold.Height)
                RectLeftX = RectLeftX + (rect1.Width + 10)
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)
                e.Graphics.DrawLine(pen, RectLeftX - 2, VertlineTop, RectLeftX - 2, VertlineTop + CInt(1.5 * Font7.Height) + 2)

                'no of payments
                output = " No.of Payments:"
                size = e.Graphics.MeasureString(output, Font6Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, size.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font6Bold, Brushes.Black, rect1, sf1)
                output = myview(0).Item("NoPayments")
                rect1 = New RectangleF(RectLeftX, RectUpY, BW2 - rect1.Width, Font7Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + CInt(1.2 * Font7.Height) + 1
                VertlineTop = RectUpY
                e.Graphics.DrawLine(pen, BlockX, RectUpY, BlockWidth2, RectUpY) 'uderline

                RectLeftX = BlockX
                RectUpY = RectUpY + CInt(0.2 * Font7.Height) + 1
                output = " Payments Start On:"
                size = e.Graphics.MeasureString(output, Font6Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, size.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font6Bold, Brushes.Black, rect1, sf1)

                output = myview(0).Item("PaymentsStart")
                ' The value width is BW2 / 2 less the label plus 20, so this pair also ends near
                ' BlockX + 147.5. Its divider lines up within a unit with the Amount of Payments
                ' divider above.
                rect1 = New RectangleF(RectLeftX, RectUpY, (BW2 / 2) - size.Width + 20, Font7Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)
                e.Graphics.DrawLine(pen, RectLeftX - 2, VertlineTop, RectLeftX - 2, VertlineTop + CInt(1.3 * Font7.Height) + 1)

                'credit approval
                output = " Credit Approval:"
                size = e.Graphics.MeasureString(output, Font6Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, size.Width, size.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font6Bold, Brushes.Black, rect1, sf1)
                output = myview(0).Item("CreditApproval")
                rect1 = New RectangleF(RectLeftX, RectUpY, BW2 - rect1.Width, Font7Bold.Height)
                RectLeftX = rect1.Width + RectLeftX
                e.Graphics.DrawString(output, Font7, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + CInt(1.1 * Font7.Height)
                e.Graphics.DrawLine(pen, BlockX, RectUpY, BlockWidth2, RectUpY) 'uderline

                ' A whole blank line goes between the credit approval row and the disclosure
                ' sentence. The sentence gets two Font6 lines across BW2 less 5.
                RectUpY = RectUpY + CInt(1.1 * Font7.Height)
                RectLeftX = BlockX + 2
                output = "Customer has received the financing disclosure statement from the lending institution"
                size = e.Graphics.MeasureString(output, Font6)
                rect1 = New RectangleF(RectLeftX, RectUpY, BW2 - 5, size.Height * 2)
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + CInt(2.2 * Font7.Height)
                RectLeftX = BlockX + 2
                output = "Will the dealer or salesperson receive any" & vbCrLf & "incentive for the financing of this vehicle?"
                size = e.Graphics.MeasureString(output, Font6)
                ' The incentive question is measured with its line break, and the Yes box is
                ' placed 2 units past its width. Its rectangle is two thirds of BW2 wide and two
                ' lines high.
                rect1 = New RectangleF(RectLeftX, RectUpY, (BW2 * 2) / 3, size.Height * 2)
                RectLeftX = RectLeftX + (size.Width + 2)
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf1)

                If FinIncentiveYes.Checked = True Then
                    pic1 = Image.FromFile(Application.StartupPath & "/checked.bmp")
                Else
                    pic1 = Image.FromFile(Application.StartupPath & "/unchecked.bmp")
                End If
                e.Graphics.DrawImage(pic1, RectLeftX, RectUpY + 3)
                e.Graphics.DrawString("Yes", Font7Bold, Brushes.Black, RectLeftX + pic1.Width + 2, RectUpY + 3)
                RectLeftX = RectLeftX + (pic1.Width + 30)

                If FinIncentiveYes.Checked = False Then
                    pic1 = Image.FromFile(Application.StartupPath & "/checked.bmp")
                Else
                    pic1 = Image.FromFile(Application.StartupPath & "/unchecked.bmp")
                End If
                e.Graphics.DrawImage(pic1, RectLeftX, RectUpY + 4)
                e.Graphics.DrawString("No", Font7Bold, Brushes.Black, RectLeftX + pic1.Width + 2, RectUpY + 4)

                RectUpY = RectUpY + CInt(2.2 * Font7.Height)
                RectLeftX = BlockX + 2
                output = "Purchaser's Initials"
                size = e.Graphics.MeasureString(output, Font6Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, BW2 / 2, size.Height)
                RectLeftX = RectLeftX + (size.Width + 2)
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf1)
                output = "______________"
                size = e.Graphics.MeasureString(output, Font6Bold)
                rect1 = New RectangleF(RectLeftX, RectUpY, BW2 / 2, size.Height)
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + CInt(2.2 * Font7.Height)
                e.Graphics.DrawLine(thickpen, BlockX, SaveY2, BlockX, RectUpY) 'left
                e.Graphics.DrawLine(thickpen, BlockWidth2, SaveY2, BlockWidth2, RectUpY) 'right

                RectUpY = RectUpY + CInt(0.2 * Font7.Height)
                SaveY2 = RectUpY
                RectLeftX = BlockX
                e.Graphics.DrawLine(thickpen, BlockX - 1, RectUpY, BlockWidth2 + 1, RectUpY) 'top
                'header
                RectUpY = RectUpY + CInt(0.2 * Font7.Height)
                output = "TERMS OF THE CONTRACT"
                rect1 = New RectangleF(RectLeftX, RectUpY, BW2, Font7.Height)
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf3)

                RectUpY = RectUpY + CInt(1.1 * Font7.Height)
                e.Graphics.DrawLine(thickpen, BlockX, RectUpY, BlockWidth2, RectUpY) 'uderline
                RectUpY = RectUpY + Font6Bold.Height
                ' The heading is drawn in Font10Bold, and "The motor " follows on the same line in
                ' Font8, starting 2 units inside the heading's measured width. The paragraph on
                ' the next line continues the same sentence.
                output = "VEHICLE SOLD ""AS IS"":"
                size = e.Graphics.MeasureString(output, Font10Bold)
                rect1 = New RectangleF(RectLeftX + 1, RectUpY, size.Width, Font10Bold.Height)
                RectLeftX = RectLeftX + (rect1.Width - 2)
                e.Graphics.DrawString(output, Font10Bold, Brushes.Black, rect1, sf1)
                output = "The motor "
                rect1 = New RectangleF(RectLeftX, RectUpY, BW2 - rect1.Width, Font8.Height)
                e.Graphics.DrawString(output, Font8, Brushes.Black, rect1, sf1)
                RectLeftX = BlockX

                RectUpY = RectUpY + Font8.Height
                output = "vehicle sold under this contract is being sold ""as is"" and is not represented as being in a road-worthy condition, mechanically sound or maintained at any guaranteed level of quality.  The vehicle may not be fit for use as a means of transportation and may require substantial repairs at the purchaser's expense.  It may not be possible to register the vehicle to be driven in its current condition."
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, BW2 - 2, 9 * Font8.Height)
                e.Graphics.DrawString(output, Font8, Brushes.Black, rect1, sf1)
                LineTop = RectUpY
                ' The underline is placed after 9.6 lines of Font8 plus one micro line.
                ' The paragraph above must wrap to at most nine lines, or its last line runs into
                ' the initials line.
                RectUpY = RectUpY + CInt(9.6 * Font8.Height) + Font5.Height
                ' The initials rule is 58 units long and starts 2 units into the middle column.
                ' The caption goes under it in Font5.
                e.Graphics.DrawLine(pen, RectLeftX + 2, RectUpY, RectLeftX + 60, RectUpY) 'uderline

                'initials
                RectUpY = RectUpY + CInt(0.2 * Font8.Height)
                output = "Purchaser's Initials"
                e.Graphics.DrawString(output, Font5, Brushes.Black, RectLeftX + 2, RectUpY, sf1)

                ' The clause note is placed from LineTop, the paragraph top, at 8.6 Font8 lines
                ' plus 1.2 Font5 lines and 65 units in. That puts it beside the initials rule
                ' rather than under it. The Double sum rounds when stored into RectUpY.
                RectUpY = LineTop + 8.6 * Font8.Height + CInt(1.2 * Font5.Height)
                output = "If this space is not initialled, this clause does not form part of this agreement."
                rect1 = New RectangleF(RectLeftX + 65, RectUpY, BW2 - 65, 2 * Font6.Height)
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + (Font8.Height + Font10.Height)

                'sale final
                output = "SALES FINAL "
                ' The heading in Font12Bold is followed on the same line by Font10 text. The text
                ' rectangles below are BW2 + BW3 wide, so they run across the middle and right
                ' column areas, and the right column's settlement box must end above this Y.
                size = e.Graphics.MeasureString(output, Font12Bold)
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, size.Width, Font12Bold.Height)
                RectLeftX = RectLeftX + (rect1.Width + 2)
                e.Graphics.DrawString(output, Font12Bold, Brushes.Black, rect1, sf1)

                output = "Please review the entire contract, including all "
                ' The first line is hand-split at "all " and given one Font10 line, so it must fit
                ' beside the heading. The sentence continues on the next line.
                rect1 = New RectangleF(RectLeftX + 5, RectUpY, BW2 + BW3 - rect1.Width, Font10.Height)
                e.Graphics.DrawString(output, Font10, Brushes.Black, rect1, sf1)

                RectLeftX = BlockX
                RectUpY = RectUpY + (Font10.Height + 1)
                output = "attached statements, before signing.  This contract is final and binding once you have signed it, unless the motor vehicle dealer has failed to comply with certain legal obligations."
                ' Four Font10 lines wide across the middle and right columns. Longer text is
                ' clipped at the rectangle.
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, BW2 + BW3 - 2, 4 * Font10.Height)
                e.Graphics.DrawString(output, Font10, Brushes.Black, rect1, sf1)

                LineTop = RectUpY
                ' Only 3.6 of the four Font10 lines above are stepped over, so that paragraph must
                ' wrap into at most three lines or its last line runs into the acknowledgement.
                RectUpY = RectUpY + CInt(3.6 * Font10.Height)
                RectLeftX = BlockX
                output = "You acknowledge having read all the terms of the contract, including those on page 2. You understand these terms make up the entire contract."
                ' The acknowledgement fills the left half of the combined width. The three
                ' signature lines sit in the right half, starting (BW2 + BW3) / 2 + 10 = 237.5
                ' units after BlockX with the Letter figures.
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, (BW2 + BW3) / 2, 5 * Font6.Height)
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf1)
                LineTop = RectUpY - 2
                RectLeftX = RectLeftX + (((BW2 + BW3) / 2) + 10)
                output = "Purchaser's Signature _________________________________"
                e.Graphics.DrawString(output, Font5, Brushes.Black, RectLeftX + 2, RectUpY, sf1)
                ' Each signature line is 2.1 Font5 lines below the previous one. This first step
                ' has no CInt, but the Double still rounds when stored into the Integer RectUpY.
                RectUpY = RectUpY + 2.1 * Font5.Height
                output = "Co-Signer's Name (Print)_______________________________"
                e.Graphics.DrawString(output, Font5, Brushes.Black, RectLeftX + 2, RectUpY, sf1)
                RectUpY = RectUpY + CInt(2.1 * Font5.Height)
                output = "Co-Signer's Signature _________________________________"
                e.Graphics.DrawString(output, Font5, Brushes.Black, RectLeftX + 2, RectUpY, sf1)
                RectUpY = RectUpY + CInt(2.1 * Font5.Height)

                RectUpY = RectUpY + CInt(1.1 * Font6Bold.Height)
                ' SaveY6 keeps the Y under the signatures for the footer drawn at the end of page
                ' 1. The right column then restarts at RectDownYTop, level with the other two
                ' columns.
                SaveY6 = RectUpY
                RectUpY = RectDownYTop
                SaveY2 = RectUpY
                RectLeftX = BlockX2

                e.Graphics.DrawLine(thickpen, BlockX2 - 1, RectUpY, rightMargin + 1, RectUpY) 'top
                'header
                RectUpY = RectUpY + CInt(0.2 * Font7.Height)
                output = "TERMS OF SETTLEMENT"
                rect1 = New RectangleF(RectLeftX, RectUpY, BW3, Font7.Height)
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf3)

                RectUpY = RectUpY + CInt(1.2 * Font7.Height)
                ' LineTop marks the settlement header rule. The thick divider between labels and
                ' amounts is drawn from here once row 24 is placed.
                LineTop = RectUpY
                e.Graphics.DrawLine(thickpen, BlockX2, RectUpY, rightMargin, RectUpY) 'uderline
                RectUpY = RectUpY + CInt(0.1 * Font7.Height)
                ' Two gaps are added, 0.1 Font7 line and then 0.5 Font6 line, so the first amount
                ' sits as far below the header rule as later amounts sit below their underlines.
                RectUpY = RectUpY + CInt(0.5 * Font6.Height)
                ' Each settlement row follows the same pattern. An underline, then half a
                ' Font6 line of gap, then the label left-aligned in 138 units at +2 and the
                ' amount right-aligned in 60 units at +140, then a 1.5-line step to the next
                ' underline. Rows whose label takes two lines (deposit, payable on delivery,
                ' insurance, balance financed, net amount, cost of borrowing) drop the amount half
                ' a line so it sits between the two label lines.
                output = "1. SELLING PRICE"
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, 138, Font6.Height)
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf1)
                ' With the Letter figures, the amount rectangle runs from BlockX2 + 140 to BlockX2
                ' + 200, which is rightMargin, and sf2 right-aligns the amount against that edge.
                output = Format(myview(0).Item("SellingPrice"), "$###,##0.00;($###,##0.00)")
                rect1 = New RectangleF(RectLeftX + 140, RectUpY, 60, Font7Bold.Height)

                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf2)
                ' Plain rows step 1.5 Font6Bold lines to the next underline, so each is 0.5 Font6
                ' plus 1.5 Font6Bold lines tall. If both heights are 9, that is CInt(4.5) +
                ' CInt(13.5) = 4 + 14 = 18, because CInt rounds half to even.
                RectUpY = RectUpY + CInt(1.5 * Font6Bold.Height)

                e.Graphics.DrawLine(pen, BlockX2, RectUpY, rightMargin, RectUpY) 'uderline
                RectUpY = RectUpY + CInt(0.5 * Font6.Height)
                output = "2. THIRD PARTY WARRANTY"
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, 138, Font6.Height)
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf1)
                output = Format(myview(0).Item("WarrPrice"), "$###,##0.00;($###,##0.00)")
                rect1 = New RectangleF(RectLeftX + 140, RectUpY, 60, Font7Bold.Height)

                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf2)
                RectUpY = RectUpY + CInt(1.5 * Font6Bold.Height)

                e.Graphics.DrawLine(pen, BlockX2, RectUpY, rightMargin, RectUpY) 'uderline
                RectUpY = RectUpY + CInt(0.5 * Font6.Height)
                output = "3. " & myview(0).Item("ExtraDescr1")
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, 138, Font6.Height)
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf1)
                ' Rows 3 and 5 are free-form extras whose label is the record's description. The
                ' amount prints only when that description is non-empty, so an amount without a
                ' description does not appear.
                If myview(0).Item("ExtraDescr1") = "" Then
                    output = ""
                Else
                    output = Format(myview(0).Item("Extra1"), "$###,##0.00;($###,##0.00)")
                End If
                rect1 = New RectangleF(RectLeftX + 140, RectUpY, 60, Font7Bold.Height)

                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf2)
                RectUpY = RectUpY + CInt(1.5 * Font6Bold.Height)

                e.Graphics.DrawLine(pen, BlockX2, RectUpY, rightMargin, RectUpY) 'uderline
                RectUpY = RectUpY + CInt(0.5 * Font6.Height)
                output = "4. ADMINISTRATION FEE"
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, 138, Font6.Height)
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf1)
                output = Format(myview(0).Item("AdminFee"), "$###,##0.00;($###,##0.00)")
                rect1 = New RectangleF(RectLeftX + 140, RectUpY, 60, Font7Bold.Height)

                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf2)
                RectUpY = RectUpY + CInt(1.5 * Font6Bold.Height)

                e.Graphics.DrawLine(pen, BlockX2, RectUpY, rightMargin, RectUpY) 'uderline
                RectUpY = RectUpY + CInt(0.5 * Font6.Height)
                output = "5. " & myview(0).Item("ExtraDescr2")
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, 138, Font6.Height)
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf1)
                If myview(0).Item("ExtraDescr2") = "" Then
                    output = ""
                Else
                    output = Format(myview(0).Item("Extra2"), "$###,##0.00;($###,##0.00)")
                End If
                rect1 = New RectangleF(RectLeftX + 140, RectUpY, 60, Font7Bold.Height)

                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf2)
                RectUpY = RectUpY + CInt(1.5 * Font6Bold.Height)

                e.Graphics.DrawLine(pen, BlockX2, RectUpY, rightMargin, RectUpY) 'uderline
                ' A three-part row. A small Font5Bold caption goes just under the
                ' underline, then the amount, then the numbered label below it. The first two
                ' steps add up to CInt(0.5 * Font6.Height), so the amount lands at the same
                ' distance from the underline as in the plain rows. For example, if
                ' Font6.Height is 10 and Font5Bold.Height is 8, the steps are 2
                ' and then 5 - 2 = 3, for 5 in total.
                RectUpY = RectUpY + (Font6.Height - Font5Bold.Height) 'this symmetry here
                output = " GST/HST REGISTRANTS ONLY"
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, 138, Font6.Height)
                e.Graphics.DrawString(output, Font5Bold, Brushes.Black, rect1, sf1)

                RectUpY = RectUpY + (CInt(0.5 * Font6.Height) - (Font6.Height - Font5Bold.Height)) 'this symmetry here
                output = Format(myview(0).Item("Subtotal"), "$###,##0.00;($###,##0.00)")
                rect1 = New RectangleF(RectLeftX + 140, RectUpY, 60, Font7Bold.Height)
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf2)
                RectUpY = RectUpY + CInt(0.5 * Font6.Height)
                output = "6.SUB-TOTAL GST/HST TAXABLE"
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, 142, Font6.Height)
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf1)

                ' After the label, three-part rows step one Font6Bold line to their underline.
                ' Together with the two half-line steps above, each three-part row is about as
                ' tall as a plain row.
                RectUpY = RectUpY + 1 * Font6Bold.Height
                e.Graphics.DrawLine(pen, BlockX2, RectUpY, rightMargin, RectUpY) 'uderline
                RectUpY = RectUpY + CInt(0.5 * Font6.Height)
                output = "7. TRADE-IN ALLOWANCE"
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, 138, Font6.Height)
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf1)
                output = Format(myview(0).Item("TradeIn"), "$###,##0.00;($###,##0.00)")
                rect1 = New RectangleF(RectLeftX + 140, RectUpY, 60, Font7Bold.Height)
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf2)

                RectUpY = RectUpY + CInt(1.5 * Font6Bold.Height)

                e.Graphics.DrawLine(pen, BlockX2, RectUpY, rightMargin, RectUpY) 'uderline
                RectUpY = RectUpY + CInt(0.5 * Font6.Height)
                output = "8. NET DIFFERENCE"
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, 138, Font6.Height)
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf1)
                output = Format(myview(0).Item("NetDiff"), "$###,##0.00;($###,##0.00)")
                rect1 = New RectangleF(RectLeftX + 140, RectUpY, 60, Font7Bold.Height)
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf2)

                RectUpY = RectUpY + CInt(1.5 * Font6Bold.Height)

                e.Graphics.DrawLine(pen, BlockX2, RectUpY, rightMargin, RectUpY) 'uderline
                RectUpY = RectUpY + CInt(0.5 * Font6.Height)
                output = "9. PST ON NET DIFFERENCE"
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, 138, Font6.Height)
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf1)
                output = Format(myview(0).Item("PSTNetDiff"), "$###,##0.00;($###,##0.00)")
                rect1 = New RectangleF(RectLeftX + 140, RectUpY, 60, Font7Bold.Height)
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf2)

                RectUpY = RectUpY + CInt(1.5 * Font6Bold.Height)

                e.Graphics.DrawLine(pen, BlockX2, RectUpY, rightMargin, RectUpY) 'uderline
                ' Same caption, amount and label sequence as the first GST/HST registrants row;
                ' the two offsets still total half a Font6 line.
                RectUpY = RectUpY + (Font6.Height - Font5Bold.Height) 'this symmetry here
                output = "     GST/HST REGISTRANTS ONLY"
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, 138, Font6.Height)
                e.Graphics.DrawString(output, Font5Bold, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + (CInt(0.5 * Font6.Height) - (Font6.Height - Font5Bold.Height)) 'this symmetry here
                output = Format(myview(0).Item("GSTSubtotal"), "$###,##0.00;($###,##0.00)")
                rect1 = New RectangleF(RectLeftX + 140, RectUpY, 60, Font7Bold.Height)
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf2)
                RectUpY = RectUpY + CInt(0.5 * Font6.Height)
                output = "10. GST/HST ON SUB-TOTAL (6)"
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, 138, Font6.Height)
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf1)

                RectUpY = RectUpY + 1 * Font6Bold.Height
                e.Graphics.DrawLine(pen, BlockX2, RectUpY, rightMargin, RectUpY) 'uderline
                ' Same three-part row for non-registrants. The offsets again total half a
                ' Font6 line from the underline.
                RectUpY = RectUpY + (Font6.Height - Font5Bold.Height)
                output = "     GST/HST NON-REGISTRANTS ONLY"
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, 138, Font6.Height)
                e.Graphics.DrawString(output, Font5Bold, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + (CInt(0.5 * Font6.Height) - (Font6.Height - Font5Bold.Height))
                output = Format(myview(0).Item("GSTNetDiff"), "$###,##0.00;($###,##0.00)")
                rect1 = New RectangleF(RectLeftX + 140, RectUpY, 60, Font7Bold.Height)
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf2)
                RectUpY = RectUpY + CInt(0.5 * Font6.Height)
                output = "11.GST/HST ON NET DIFFERENCE(8)"
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, 150, Font6.Height)
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf1)

                RectUpY = RectUpY + 1 * Font6Bold.Height
                e.Graphics.DrawLine(pen, BlockX2, RectUpY, rightMargin, RectUpY) 'uderline
                RectUpY = RectUpY + CInt(0.5 * Font6.Height)
                output = "12. LICENCE FEE"
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, 138, Font6.Height)
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf1)
                output = Format(myview(0).Item("LicenceFee"), "$###,##0.00;($###,##0.00)")
                rect1 = New RectangleF(RectLeftX + 140, RectUpY, 60, Font7Bold.Height)
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf2)

                RectUpY = RectUpY + CInt(1.5 * Font6Bold.Height)

                e.Graphics.DrawLine(pen, BlockX2, RectUpY, rightMargin, RectUpY) 'uderline
                RectUpY = RectUpY + CInt(0.5 * Font6.Height)
                output = "13. GASOLINE"
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, 138, Font6.Height)
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf1)
                output = Format(myview(0).Item("Gas"), "$###,##0.00;($###,##0.00)")
                rect1 = New RectangleF(RectLeftX + 140, RectUpY, 60, Font7Bold.Height)
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf2)

                RectUpY = RectUpY + CInt(1.5 * Font6Bold.Height)

                e.Graphics.DrawLine(pen, BlockX2, RectUpY, rightMargin, RectUpY) 'uderline
                RectUpY = RectUpY + CInt(0.5 * Font6.Height)
                output = "14. PAYOUT LIEN ON TRADE-IN"
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, 138, Font6.Height)
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf1)
                output = Format(myview(0).Item("PayoutLien"), "$###,##0.00;($###,##0.00)")
                rect1 = New RectangleF(RectLeftX + 140, RectUpY, 60, Font7Bold.Height)
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf2)

                RectUpY = RectUpY + CInt(1.5 * Font6Bold.Height)

                e.Graphics.DrawLine(pen, BlockX2, RectUpY, rightMargin, RectUpY) 'uderline
                RectUpY = RectUpY + (Font6.Height - Font5Bold.Height) 'this symmetry here
                output = "     GST/HST REGISTRANTS ONLY"
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, 138, Font6.Height)
                e.Graphics.DrawString(output, Font5Bold, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + (CInt(0.5 * Font6.Height) - (Font6.Height - Font5Bold.Height)) 'this symmetry here
                output = Format(myview(0).Item("GSTPayable"), "$###,##0.00;($###,##0.00)")
                rect1 = New RectangleF(RectLeftX + 140, RectUpY, 60, Font7Bold.Height)
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf2)
                RectUpY = RectUpY + CInt(0.5 * Font6.Height)
                output = "15. GST/HST PAYABLE ON TRADE-IN"
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, 150, Font6.Height)
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf1)

                RectUpY = RectUpY + 1 * Font6Bold.Height
                e.Graphics.DrawLine(pen, BlockX2, RectUpY, rightMargin, RectUpY) 'uderline
                RectUpY = RectUpY + CInt(0.5 * Font6.Height)
                output = "16. BALANCE DUE"
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, 138, Font6.Height)
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf1)
                output = Format(myview(0).Item("BalanceDue"), "$###,##0.00;($###,##0.00)")
                rect1 = New RectangleF(RectLeftX + 140, RectUpY, 60, Font7Bold.Height)
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf2)

                RectUpY = RectUpY + CInt(1.5 * Font6Bold.Height)

                e.Graphics.DrawLine(pen, BlockX2, RectUpY, rightMargin, RectUpY) 'uderline
                ' Deposit starts its label right on the underline with no gap. The amount is drawn
                ' half a line lower, and the cursor then returns, so the payment-method boxes
                ' begin on the label's row.
                output = "17. DEPOSIT:"
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, 138, Font6.Height)
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + CInt(0.5 * Font6Bold.Height)
                output = Format(myview(0).Item("Deposit"), "$###,##0.00;($###,##0.00)")
                rect1 = New RectangleF(RectLeftX + 140, RectUpY, 60, Font7Bold.Height)
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf2)
                RectUpY = RectUpY - CInt(0.5 * Font6Bold.Height)

                ' Cash, Cheque and Credit Card each read their own column, so any combination can
                ' be ticked. Cash sits on the label row at +70, while Cheque at +18 and Credit
                ' Card at +70 share the next row, with each caption 10 units right of its box.
                If myview(0).Item("Cash") Then
                    pic1 = Image.FromFile(Application.StartupPath & "/checked2.bmp")
                Else
                    pic1 = Image.FromFile(Application.StartupPath & "/unchecked2.bmp")
                End If
                e.Graphics.DrawImage(pic1, RectLeftX + 70, RectUpY + 1)
                e.Graphics.DrawString("Cash", Font6, Brushes.Black, RectLeftX + 80, RectUpY, sf1)

                RectUpY = RectUpY + 1 * Font6Bold.Height
                If myview(0).Item("Cheque") Then
                    pic1 = Image.FromFile(Application.StartupPath & "/checked2.bmp")
                Else
                    pic1 = Image.FromFile(Application.StartupPath & "/unchecked2.bmp")
                End If
                e.Graphics.DrawImage(pic1, RectLeftX + 18, RectUpY + 1)
                e.Graphics.DrawString("Cheque", Font6, Brushes.Black, RectLeftX + 28, RectUpY, sf1)

                If myview(0).Item("CreditCard") Then
                    pic1 = Image.FromFile(Application.StartupPath & "/checked2.bmp")
                Else
                    pic1 = Image.FromFile(Application.StartupPath & "/unchecked2.bmp")
                End If
                e.Graphics.DrawImage(pic1, RectLeftX + 70, RectUpY + 1)
                e.Graphics.DrawString("Credit Card", Font6, Brushes.Black, RectLeftX + 80, RectUpY, sf1)

                RectUpY = RectUpY + 1 * Font6Bold.Height
                e.Graphics.DrawLine(pen, BlockX2, RectUpY, rightMargin, RectUpY) 'uderline
                output = "18. PAYABLE ON DELIVERY"
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, 138, Font6.Height)
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + CInt(0.5 * Font6.Height)
                output = Format(myview(0).Item("PayableDel"), "$###,##0.00;($###,##0.00)")
                rect1 = New RectangleF(RectLeftX + 140, RectUpY, 60, Font7Bold.Height)
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf2)

                RectUpY = RectUpY + CInt(0.5 * Font6.Height)
                output = "      (CERTIFIED FUNDS ONLY)"
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, 138, Font6.Height)
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf1)

                RectUpY = RectUpY + 1 * Font6Bold.Height
                e.Graphics.DrawLine(pen, BlockX2, RectUpY, rightMargin, RectUpY) 'uderline

                output = "19. INSURANCE:"
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, 138, Font6.Height)
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + CInt(0.5 * Font6Bold.Height)
                output = Format(myview(0).Item("Insurance"), "$###,##0.00;($###,##0.00)")
                rect1 = New RectangleF(RectLeftX + 140, RectUpY, 60, Font7Bold.Height)
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf2)
                RectUpY = RectUpY - CInt(0.5 * Font6Bold.Height)

                ' Life, Accident and Loss of Inc. follow the Deposit layout: one box on the label
                ' row and two on the next, each read from its own column.
                If myview(0).Item("Life") Then
                    pic1 = Image.FromFile(Application.StartupPath & "/checked2.bmp")
                Else
                    pic1 = Image.FromFile(Application.StartupPath & "/unchecked2.bmp")
                End If
                e.Graphics.DrawImage(pic1, RectLeftX + 70, RectUpY + 1)
                e.Graphics.DrawString("Life", Font6, Brushes.Black, RectLeftX + 80, RectUpY, sf1)

                RectUpY = RectUpY + 1 * Font6Bold.Height
                If myview(0).Item("Accident") Then
                    pic1 = Image.FromFile(Application.StartupPath & "/checked2.bmp")
                Else
                    pic1 = Image.FromFile(Application.StartupPath & "/unchecked2.bmp")
                End If
                e.Graphics.DrawImage(pic1, RectLeftX + 18, RectUpY + 1)
                e.Graphics.DrawString("Accident", Font6, Brushes.Black, RectLeftX + 28, RectUpY, sf1)

                If myview(0).Item("LossInc") Then
                    pic1 = Image.FromFile(Application.StartupPath & "/checked2.bmp")
                Else
                    pic1 = Image.FromFile(Application.StartupPath & "/unchecked2.bmp")
                End If
                e.Graphics.DrawImage(pic1, RectLeftX + 70, RectUpY + 1)
                e.Graphics.DrawString("Loss of Inc.", Font6, Brushes.Black, RectLeftX + 80, RectUpY, sf1)

                RectUpY = RectUpY + 1 * Font6Bold.Height
                e.Graphics.DrawLine(pen, BlockX2, RectUpY, rightMargin, RectUpY) 'uderline
                RectUpY = RectUpY + CInt(0.5 * Font6.Height)
                output = "20. PST ON INSURANCE"
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, 138, Font6.Height)
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf1)
                output = Format(myview(0).Item("PSTInsur"), "$###,##0.00;($###,##0.00)")
                rect1 = New RectangleF(RectLeftX + 140, RectUpY, 60, Font7Bold.Height)
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf2)

                RectUpY = RectUpY + CInt(1.5 * Font6Bold.Height)

                e.Graphics.DrawLine(pen, BlockX2, RectUpY, rightMargin, RectUpY) 'uderline
                RectUpY = RectUpY + CInt(0.5 * Font6.Height)
                output = "21. LIEN REGISTRATION FEE"
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, 138, Font6.Height)
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf1)
                output = Format(myview(0).Item("LienRegFee"), "$###,##0.00;($###,##0.00)")
                rect1 = New RectangleF(RectLeftX + 140, RectUpY, 60, Font7Bold.Height)
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf2)

                RectUpY = RectUpY + CInt(1.5 * Font6Bold.Height)

                e.Graphics.DrawLine(pen, BlockX2, RectUpY, rightMargin, RectUpY) 'uderline
                output = "22. BALANCE FINANCED"
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, 138, Font6.Height)
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + CInt(0.5 * Font6.Height)
                output = Format(myview(0).Item("BalanceFinanced"), "$###,##0.00;($###,##0.00)")
                rect1 = New RectangleF(RectLeftX + 140, RectUpY, 60, Font7Bold.Height)
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf2)
                RectUpY = RectUpY + CInt(0.5 * Font6.Height)
                output = "      SUBJECT TO APPROVAL"
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, 138, Font6.Height)
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf1)

                RectUpY = RectUpY + 1 * Font6Bold.Height
                e.Graphics.DrawLine(pen, BlockX2, RectUpY, rightMargin, RectUpY) 'uderline
                output = "23. NET AMOUNT TO"
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, 138, Font6.Height)
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + CInt(0.5 * Font6.Height)
                output = Format(myview(0).Item("NetAmount"), "$###,##0.00;($###,##0.00)")
                rect1 = New RectangleF(RectLeftX + 140, RectUpY, 60, Font7Bold.Height)
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf2)

                RectUpY = RectUpY + CInt(0.5 * Font6.Height)
                output = "      BE FINANCED"
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, 138, Font6.Height)
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf1)

                RectUpY = RectUpY + 1 * Font6Bold.Height
                e.Graphics.DrawLine(pen, BlockX2, RectUpY, rightMargin, RectUpY) 'uderline

                output = "24. COST OF"
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, 138, Font6.Height)
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + CInt(0.5 * Font6.Height)
                output = Format(myview(0).Item("BorrowCost"), "$###,##0.00;($###,##0.00)")
                rect1 = New RectangleF(RectLeftX + 140, RectUpY, 60, Font7Bold.Height)
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf2)
                RectUpY = RectUpY + CInt(0.5 * Font6.Height)
                output = "      BORROWING        "
                ' The rate is appended only when Val reads a non-zero number. A rate of "7.9"
                ' prints BORROWING 7.9%, while an empty or zero rate prints just the % sign after
                ' the padding, leaving space to write it in.
                If Val(myview(0).Item("BorrowRate")) <> 0 Then output = output & myview(0).Item("BorrowRate")
                output = output & "%"
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, 138, Font6.Height)
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf1)

                RectUpY = RectUpY + 1 * Font6Bold.Height
                e.Graphics.DrawLine(thickpen, BlockX2, RectUpY, rightMargin, RectUpY) 'uderline

                ' The thick divider at BlockX2 + 145 runs from the header rule to the row 24
                ' underline, 5 units inside the left edge of the 60-wide amount cells.
                e.Graphics.DrawLine(thickpen, BlockX2 + 145, LineTop, BlockX2 + 145, RectUpY)
                ' LineTop moves to the row 24 underline, so the total section gets its own divider
                ' at BlockX2 + 100. That falls exactly between its 98-wide labels at +2 and its
                ' 100-wide amount cell at +100.
                LineTop = RectUpY

                RectUpY = RectUpY + CInt(0.4 * Font7Bold.Height) + 4
                output = "TOTAL"
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, 98, Font7Bold.Height)
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + CInt(0.5 * Font7Bold.Height)
                output = Format(myview(0).Item("Total"), "$###,##0.00;($###,##0.00)")
                ' One amount sits between the TOTAL and BALANCE DUE labels, half a line below the
                ' first and half a line above the second. It is right-aligned in Font8Bold in a
                ' cell that ends at BlockX2 + 200.
                rect1 = New RectangleF(RectLeftX + 100, RectUpY, 100, Font7Bold.Height)
                e.Graphics.DrawString(output, Font8Bold, Brushes.Black, rect1, sf2)

                RectUpY = RectUpY + CInt(0.5 * Font7Bold.Height)
                output = "BALANCE DUE"
                rect1 = New RectangleF(RectLeftX + 2, RectUpY, 98, Font7Bold.Height)
                e.Graphics.DrawString(output, Font7Bold, Brushes.Black, rect1, sf1)

                RectUpY = RectUpY + CInt(1.4 * Font7Bold.Height) + 5

                e.Graphics.DrawLine(thickpen, BlockX2, RectUpY, rightMargin, RectUpY) 'uderline
                e.Graphics.DrawLine(thickpen, BlockX2 + 100, LineTop, BlockX2 + 100, RectUpY)

                'right col
                e.Graphics.DrawLine(thickpen, BlockX2 - 1, RectUpY, rightMargin + 1, RectUpY) 'bottom
                ' The right column's sides run from SaveY2, which was set to RectDownYTop, down to
                ' the end of the total section.
                e.Graphics.DrawLine(thickpen, BlockX2, SaveY2, BlockX2, RectUpY) 'left
                e.Graphics.DrawLine(thickpen, rightMargin, SaveY2, rightMargin, RectUpY) 'right

                'middle and right col main
                e.Graphics.DrawLine(thickpen, BlockX - 1, RectDownTradeIn, rightMargin + 1, RectDownTradeIn) 'bottom
                ' A thick rule at RectDownTradeIn, the bottom of the left column, runs under the
                ' middle and right columns. The right edge is extended from the settlement box
                ' down to that rule, so the lower band ends on one line across the page.
                e.Graphics.DrawLine(thickpen, rightMargin, RectUpY, rightMargin, RectDownTradeIn) 'right

                RectUpY = RectUpY + 7
                Dim SaveY7 As Integer = RectUpY

                output = "Used Car Dealers Association Of Ontario "
                ' The footer is right-aligned across the middle and right columns, 2 units under
                ' SaveY6, the Y saved below the signature lines.
                rect1 = New RectangleF(BlockX, SaveY6 + 2, BW2 + BW3, Font6Bold.Height)
                output = "Printed by ElraVex - www.dealerprint.example"
                e.Graphics.DrawString(output, Font6, Brushes.Black, rect1, sf2)
                ' Setting page to 2 and HasMorePages to True makes PrintDocument raise PrintPage
                ' again, and that call takes the Else branch.
                page = 2
                'PAGE 2
                e.HasMorePages = True

            Else
                'page 2 guaranty
                RectLeftX = leftMargin
                ' The terms page repeats the dealer name, address and phone as on page 1, without
                ' the GST/HST and contract lines. Nothing on this page is read from the data row.
                RectUpY = topMargin
                'dealer name
                rect1 = New RectangleF(RectLeftX, RectUpY, PaperWidth / 2, FontDealerName.Height)
                e.Graphics.DrawString(dealerName.ToUpper, FontDealerName, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + FontDealerName.Height

                'Dealer address-----------------------------------------------------------
                rect1 = New RectangleF(RectLeftX, RectUpY, PaperWidth / 2, bottomMargin - RectUpY)
                e.Graphics.MeasureString(daddress.ToUpper, Font10, New SizeF(rect1.Width, rect1.Height), sf1, X, Y)
                rect1 = New RectangleF(RectLeftX, RectUpY, PaperWidth / 2, Y * Font10.Height)
                e.Graphics.DrawString(daddress, Font10, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + Y * Font10.Height

                'Tel, Fax--------------------------------------------------------------
                output = "Tel: " & dphone & "  " & "Fax: " & dfax
                rect1 = New RectangleF(RectLeftX, RectUpY, PaperWidth / 2, Font10.Height)
                e.Graphics.DrawString(output, Font10, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + CInt(1.5 * Font10.Height)

                'Main Title
                VertlineTop = RectUpY
                ' RectUpY goes back to topMargin so the logo and title sit level with the dealer
                ' name, as on page 1.
                RectUpY = topMargin
                'logo
                If System.IO.File.Exists(Application.StartupPath & "\companylogo.gif") Then
                    pic1 = Image.FromFile(Application.StartupPath & "/companylogo.gif")
                    Y1 = 100
                    Dim X1 As Integer = 150
                    rect1 = New RectangleF(LogoX, RectUpY, X1, Y1)
                    e.Graphics.DrawImage(pic1, rect1)
                    pic1.Dispose()
                End If
                'maintitle
                rect1 = New RectangleF(RectCenterRight, RectUpY, PaperWidth / 2, Font10Bold.Height)
                output = "USED VEHICLE BILL OF SALE"

                e.Graphics.DrawString(output, Font10Bold, Brushes.Black, rect1, sf2)
                size = e.Graphics.MeasureString(output, Font10Bold)
                ' The page label is drawn at the same spot as page 1's, 75 units in from
                ' RectCenterRight and 3 units lower.
                e.Graphics.DrawString("Page 2 of 2", Font8Bold, Brushes.Black, RectCenterRight + 75, RectUpY + 3, sf1)

                RectUpY = RectUpY + Font10Bold.Height
                rect1 = New RectangleF(RectCenterRight, RectUpY, PaperWidth / 2, Font10Bold.Height)
                e.Graphics.DrawString(Date.Today.ToLongDateString, Font10, Brushes.Black, rect1, sf2)

                RectUpY = RectUpY + (Font10.Height + 5)

                RectLeftX = RectCenterRight
                ' The body starts at a fixed Y of 136, not at the cursor left by the header, so a
                ' longer dealer address or a different top margin does not move the terms text.
                RectUpY = 136
                ' IndentWidth is the hanging indent for numbered clause bodies; the lettered
                ' sub-items use twice that.
                Dim IndentWidth As Integer = 20
                RectLeftX = leftMargin

                output = "IMPORTANT INFORMATION RESPECTING MOTOR VEHICLE SALES"

                size = e.Graphics.MeasureString(output, Font10Bold)
                ' Section headings are centred across the full PaperWidth, and paragraphs use the
                ' same width left-aligned.
                rect1 = New RectangleF(RectLeftX, RectUpY, PaperWidth, Font10Bold.Height)
                e.Graphics.DrawString(output, Font10Bold, Brushes.Black, rect1, sf3)

                ' Paragraph steps are fixed. A three-line rectangle is followed by a 3.5-line step
                ' and a two-line one by 2.5, leaving half a line between paragraphs. Text that
                ' wraps past its rectangle is cut off rather than pushing the next paragraph down,
                ' and these Double sums round when stored into RectUpY.
                RectUpY = RectUpY + 1.5 * Font10Bold.Height
                output = "In case of any concerns with this sale, you should first contact your motor vehicle dealer."
                output = output & "  If concerns persist, you may contact the Ontario Motor Vehicle Industry Council"
                output = output & " as the administrative authority designated for administering the Motor Vehicle Dealers Act, 2002."
                rect1 = New RectangleF(RectLeftX, RectUpY, PaperWidth, Font10.Height * 3)
                e.Graphics.DrawString(output, Font10, Brushes.Black, rect1, sf1)

                RectUpY = RectUpY + 3.5 * Font10.Height
                output = "You may be eligible for compensation from the Motor Vehicle Dealers Compensation Fund,"
                output = output & "  if you suffer a financial loss from this trade and if your dealer"
                output = output & " is unable or unwilling to make good on the loss."
                rect1 = New RectangleF(RectLeftX, RectUpY, PaperWidth, Font10.Height * 2)
                e.Graphics.DrawString(output, Font10, Brushes.Black, rect1, sf1)

                RectUpY = RectUpY + 2.5 * Font10.Height
                output = "You may have additional rights at law.  "
                output = output & "Contact 'Ontario Motor Vehicle Industry Council' at 1-800-943-6002 "
                output = output & "or www.omvic.on.ca"
                rect1 = New RectangleF(RectLeftX, RectUpY, PaperWidth, Font10.Height * 2)
                e.Graphics.DrawString(output, Font10, Brushes.Black, rect1, sf1)

                RectUpY = RectUpY + 2.2 * Font10.Height
                output = "SAFETY STANDARDS CERTIFICATE"
                rect1 = New RectangleF(RectLeftX, RectUpY, PaperWidth, Font10Bold.Height)
                e.Graphics.DrawString(output, Font10Bold, Brushes.Black, rect1, sf3)

                RectUpY = RectUpY + 1.5 * Font10Bold.Height
                output = "A safety standards certificate is only an indication that the motor vehicle met certain "
                output = output & " basic standards of vehicle safety on the date of inspection."
                rect1 = New RectangleF(RectLeftX, RectUpY, PaperWidth, Font10.Height * 2)
                e.Graphics.DrawString(output, Font10, Brushes.Black, rect1, sf1)

                RectUpY = RectUpY + 2.5 * Font10.Height
                output = "TERMS AND CONDITIONS"
                ' This heading is centred in PaperWidth less IndentWidth, so it sits 10 units left
                ' of the full-width headings above.
                rect1 = New RectangleF(RectLeftX, RectUpY, PaperWidth - IndentWidth, Font8Bold.Height)
                e.Graphics.DrawString(output, Font8Bold, Brushes.Black, rect1, sf3)

                RectUpY = RectUpY + 1.5 * Font8Bold.Height
                ' Clause layout: the number at leftMargin, the bold heading at IndentWidth, and
                ' the first body line after the heading on the same row. That first line is
                ' hand-split to fit one Font8 line, and the rest wraps at the indent below.
                e.Graphics.DrawString("1.", Font8Bold, Brushes.Black, RectLeftX, RectUpY, sf1)
                output = "TRADE-IN VEHICLE: "
                size = e.Graphics.MeasureString(output, Font8Bold)
                rect1 = New RectangleF(RectLeftX + IndentWidth, RectUpY, size.Width, Font8Bold.Height)
                ' RectLeftX moves by the heading width less 2, and the body rectangle adds
                ' IndentWidth again, so the body starts 2 units before the heading's measured end.
                ' For example, a 130-wide heading at leftMargin + 20 ends at leftMargin + 150, and
                ' the body starts at leftMargin + 148.
                RectLeftX = RectLeftX + (rect1.Width - 2)
                e.Graphics.DrawString(output, Font8Bold, Brushes.Black, rect1, sf1)

                output = "Any vehicle you trade-in shall be equipped and in the same condition, other than reasonable wear and tear, at the"
                rect1 = New RectangleF(RectLeftX + IndentWidth, RectUpY, PaperWidth - rect1.Width - IndentWidth, Font8.Height)
                e.Graphics.DrawString(output, Font8, Brushes.Black, rect1, sf1)

                RectLeftX = leftMargin

                RectUpY = RectUpY + Font8.Height
                output = "time of delivery to the dealer, as it was at the date of this agreement.  You agree to be responsible for any repairs or maintenance needed to maintain this condition until the delivery date.  If the trade-in vehicle has been damaged between the date of this agreement and the delivery date, or it is in need of repair, the dealer may cancel this agreement and deduct any damages from the deposit or, if you agree, may reduce the amount of the trade-in allowance to compensate for the repairs needed.  You also agree that you will be liable to compensate the dealer for any loss suffered because of any misrepresentation about the declared distance travelled, the declared prior use, or the condition of the vehicle traded-in."
                rect1 = New RectangleF(RectLeftX + IndentWidth, RectUpY, PaperWidth - IndentWidth, 6 * Font8.Height)
                e.Graphics.DrawString(output, Font8, Brushes.Black, rect1, sf1)

                ' The trade-in body gets six Font8 lines and the step is seven, leaving one blank
                ' line before clause 2.
                RectUpY = RectUpY + 7 * Font8.Height
                RectLeftX = leftMargin
                e.Graphics.DrawString("2.", Font8Bold, Brushes.Black, RectLeftX, RectUpY, sf1)
                output = "TAXES AND FINANCING: "
                size = e.Graphics.MeasureString(output, Font8Bold)
                rect1 = New RectangleF(RectLeftX + IndentWidth, RectUpY, size.Width, Font8Bold.Height)
                RectLeftX = RectLeftX + (rect1.Width - 2)
                e.Graphics.DrawString(output, Font8Bold, Brushes.Black, rect1, sf1)

                output = "You agree to pay the dealer an amount equal to any increase in taxes payable relating to the purchase of the"
                rect1 = New RectangleF(RectLeftX + IndentWidth, RectUpY, PaperWidth - rect1.Width - IndentWidth, Font8.Height)
                e.Graphics.DrawString(output, Font8, Brushes.Black, rect1, sf1)

                RectLeftX = leftMargin

                RectUpY = RectUpY + Font8.Height
                output = "vehicle, between the date of this agreement and delivery of the vehicle to you. Should the amount of tax payable be reduced, the dealer agrees to deduct this amount from the total amount owed by you."
                rect1 = New RectangleF(RectLeftX + IndentWidth, RectUpY, PaperWidth - IndentWidth, 6 * Font8.Height)
                e.Graphics.DrawString(output, Font8, Brushes.Black, rect1, sf1)

                ' Each clause 2 paragraph is followed by a three-line step although its rectangle
                ' allows six, so each must wrap within three lines or the next one prints over it.
                RectUpY = RectUpY + 3 * Font8.Height
                output = "You agree that you will be responsible for any damages suffered by the dealer if a financing contract cannot be arranged because of any default or misrepresentation by you."
                rect1 = New RectangleF(RectLeftX + IndentWidth, RectUpY, PaperWidth - IndentWidth, 6 * Font8.Height)
                e.Graphics.DrawString(output, Font8, Brushes.Black, rect1, sf1)

                RectUpY = RectUpY + 3 * Font8.Height
                RectLeftX = leftMargin
                e.Graphics.DrawString("3.", Font8Bold, Brushes.Black, RectLeftX, RectUpY, sf1)
                output = "LEGAL OWNERSHIP AND PURCHASER’S OBLIGATIONS: "
                size = e.Graphics.MeasureString(output, Font8Bold)
                rect1 = New RectangleF(RectLeftX + IndentWidth, RectUpY, size.Width, Font8Bold.Height)
                RectLeftX = RectLeftX + (rect1.Width - 2)
                e.Graphics.DrawString(output, Font8Bold, Brushes.Black, rect1, sf1)

                output = "Legal ownership of the vehicle shall not pass to you until the entire"
                rect1 = New RectangleF(RectLeftX + IndentWidth, RectUpY, PaperWidth - rect1.Width - IndentWidth, Font8.Height)
                e.Graphics.DrawString(output, Font8, Brushes.Black, rect1, sf1)

                RectLeftX = leftMargin

                RectUpY = RectUpY + Font8.Height
                output = "purchase price has been paid in full.  You agree that until that time, You shall:"
                rect1 = New RectangleF(RectLeftX + IndentWidth, RectUpY, PaperWidth - IndentWidth, 6 * Font8.Height)
                e.Graphics.DrawString(output, Font8, Brushes.Black, rect1, sf1)
                ' Sub-items (a) to (e) take one Font8 line each, with the letter at one indent and
                ' the text at two, in a one-line rectangle. Text longer than the line is cut off.
                RectUpY = RectUpY + 1 * Font8.Height
                e.Graphics.DrawString("(a)", Font8, Brushes.Black, RectLeftX + IndentWidth, RectUpY, sf1)
                output = "maintain insurance on the vehicle with the dealer as the named beneficiary in the event of a loss;"
                rect1 = New RectangleF(RectLeftX + 2 * IndentWidth, RectUpY, PaperWidth - 2 * IndentWidth, Font8.Height)
                e.Graphics.DrawString(output, Font8, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + 1 * Font8.Height
                e.Graphics.DrawString("(b)", Font8, Brushes.Black, RectLeftX + IndentWidth, RectUpY, sf1)
                output = "not sell or transfer the vehicle to anyone else;"
                rect1 = New RectangleF(RectLeftX + 2 * IndentWidth, RectUpY, PaperWidth - 2 * IndentWidth, Font8.Height)
                e.Graphics.DrawString(output, Font8, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + 1 * Font8.Height
                e.Graphics.DrawString("(c)", Font8, Brushes.Black, RectLeftX + IndentWidth, RectUpY, sf1)
                output = "not allow any lien or other interest to be taken in or against the vehicle;"
                rect1 = New RectangleF(RectLeftX + 2 * IndentWidth, RectUpY, PaperWidth - 2 * IndentWidth, Font8.Height)
                e.Graphics.DrawString(output, Font8, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + 1 * Font8.Height
                e.Graphics.DrawString("(d)", Font8, Brushes.Black, RectLeftX + IndentWidth, RectUpY, sf1)
                output = "not allow the vehicle to be used in the commission of any illegal act; and"
                rect1 = New RectangleF(RectLeftX + 2 * IndentWidth, RectUpY, PaperWidth - 2 * IndentWidth, Font8.Height)
                e.Graphics.DrawString(output, Font8, Brushes.Black, rect1, sf1)
                RectUpY = RectUpY + 1 * Font8.Height
                e.Graphics.DrawString("(e)", Font8, Brushes.Black, RectLeftX + IndentWidth, RectUpY, sf1)
                output = "reimburse the dealer for any costs the dealer may incur due to your failure to comply with any of (a), (b), (c) or (d) above."
                rect1 = New RectangleF(RectLeftX + 2 * IndentWidth, RectUpY, PaperWidth - 2 * IndentWidth, Font8.Height)
                e.Graphics.DrawString(output, Font8, Brushes.Black, rect1, sf1)

                RectUpY = RectUpY + 2 * Font8.Height
                RectLeftX = leftMargin
                e.Graphics.DrawString("4.", Font8Bold, Brushes.Black, RectLeftX, RectUpY, sf1)
                output = "ACCEPTANCE BY PURCHASER: "
                size = e.Graphics.MeasureString(output, Font8Bold)
                rect1 = New RectangleF(RectLeftX + IndentWidth, RectUpY, size.Width, Font8Bold.Height)
                RectLeftX = RectLeftX + (rect1.Width - 2)
                e.Graphics.DrawString(output, Font8Bold, Brushes.Black, rect1, sf1)

                output = "If you refuse to take delivery of the vehicle when it is made available to you, or on the delivery date"
                rect1 = New RectangleF(RectLeftX + IndentWidth, RectUpY, PaperWidth - rect1.Width - IndentWidth, Font8.Height)
                e.Graphics.DrawString(output, Font8, Brushes.Black, rect1, sf1)

                RectLeftX = leftMargin

                RectUpY = RectUpY + Font8.Height
                ' The vbCrLf pairs split clause 4 into three paragraphs with a blank line between
                ' each. The rectangle and the step after it are both eleven Font8 lines.
                output = "specified in this agreement, the dealer shall notify you, by registered mail, sent to your last address known to the dealer, that the vehicle is available for delivery.  If you fail to take delivery of the vehicle within seven (7) days of signed receipt of this notice, or if the notice is returned to the dealer unclaimed, the dealer may resell the vehicle with no further notice to you." & vbCrLf & vbCrLf & "When the dealer resells the vehicle, you agree to pay the dealer for all losses the dealer incurs.  Any deposit or vehicle traded-in may be kept by the dealer to apply against any loss suffered by the dealer.  If the loss is greater than the total of the amount paid as deposit and the value of the trade-in, you agree to pay the difference to the dealer." & vbCrLf & vbCrLf & "The dealer agrees to provide you with a detailed accounting of the resale and a list of expenses incurred.  The dealer shall maintain the right to use any legal means available to collect any sum owing by you under this agreement."
                rect1 = New RectangleF(RectLeftX + IndentWidth, RectUpY, PaperWidth - IndentWidth, 11 * Font8.Height)
                e.Graphics.DrawString(output, Font8, Brushes.Black, rect1, sf1)

                RectUpY = RectUpY + 11 * Font8.Height
                ' Both arbitration statements always print, one after the other with OR between
                ' them. The choice between them is shown by the Yes/No tick on page 1.
                output = "CANADIAN MOTOR VEHICLE ARBITRATION PLAN"
                rect1 = New RectangleF(RectLeftX, RectUpY, PaperWidth, Font10Bold.Height)
                e.Graphics.DrawString(output, Font10Bold, Brushes.Black, rect1, sf3)

                RectUpY = RectUpY + 1.5 * Font10Bold.Height
                output = "The Canadian Motor Vehicle Arbitration Plan may be available to resolve disputes concerning alleged manufacturer's "
                output = output & "defects or implementation of the manufacturer's new motor vehicle warranty."
                rect1 = New RectangleF(RectLeftX, RectUpY, PaperWidth, Font10.Height * 2)
                e.Graphics.DrawString(output, Font10, Brushes.Black, rect1, sf1)

                RectUpY = RectUpY + 2.5 * Font10.Height
                output = "OR"
                rect1 = New RectangleF(RectLeftX, RectUpY, PaperWidth, Font8.Height)
                e.Graphics.DrawString(output, Font8, Brushes.Black, rect1, sf3)

                RectUpY = RectUpY + 1.5 * Font8.Height
                output = "CANADIAN MOTOR VEHICLE ARBITRATION PLAN NOT AVAILABLE"
                rect1 = New RectangleF(RectLeftX, RectUpY, PaperWidth, Font10Bold.Height)
                e.Graphics.DrawString(output, Font10Bold, Brushes.Black, rect1, sf3)

                RectUpY = RectUpY + 1.5 * Font10Bold.Height
                output = "The manufacturer of this vehicle is not a participant in the Canadian Motor Vehicle Arbitration Plan.  "
                output = output & "Therefore, the program under that Plan is not available to resolve disputes concerning alleged manufacturer's "
                output = output & "defects or implementation of the manufacturer's new motor vehicle warranty."
                rect1 = New RectangleF(RectLeftX, RectUpY, PaperWidth, Font10.Height * 3)
                e.Graphics.DrawString(output, Font10, Brushes.Black, rect1, sf1)

                RectUpY = RectUpY + 3.5 * Font10.Height
                output = "Currently, BMW, Mitsubishi and most exotic foreign sports car manufacturers, do not participate in CAMVAP.  "
                output = output & "Further information can be found at www.camvap.ca"
                rect1 = New RectangleF(RectLeftX, RectUpY, PaperWidth, Font10.Height * 2)
                e.Graphics.DrawString(output, Font10, Brushes.Black, rect1, sf1)

                RectUpY = RectUpY + 2.5 * Font10.Height
                SaveY6 = RectUpY

                'printedby
                output = "Printed By ElraVex"

                ' The footer sits at bottomMargin - 3. The left text starts at leftMargin, and the
                ' right text is right-aligned across the middle and right column widths, as on
                ' page 1.
                e.Graphics.DrawString(output, Font6Bold, Brushes.Black, leftMargin, bottomMargin - 3, sf1)
                rect1 = New RectangleF(BlockX, bottomMargin - 3, BW2 + BW3, Font6Bold.Height)
                output = "www.dealerprint.example"
                e.Graphics.DrawString(output, Font6Bold, Brushes.Black, rect1, sf2)

                ' Resetting page to 1 and HasMorePages to False ends the job and leaves the form
                ' set to start the next print at the contract page.
                page = 1
                e.HasMorePages = False

            End If
            pic1 = Image.FromFile(Application.StartupPath & "/unchecked.bmp")

            ' Pens, fonts and string formats are created on every call, so they are disposed here
            ' on every call. This runs only when the drawing above finished without an exception.
            pen.Dispose()
            thickpen.Dispose()
            FontDealerName.Dispose()
            Font10.Dispose()
            Font10Bold.Dispose()
            Font7.Dispose()
            Font7Bold.Dispose()
            Font6.Dispose()
            Font6Bold.Dispose()
            Font5.Dispose()
            Font5Bold.Dispose()
            Font8.Dispose()
            Font8Bold.Dispose()
            Font11.Dispose()
            Font12Bold.Dispose()
            Font14Bold.Dispose()
            sf1.Dispose()
            sf2.Dispose()
            sf3.Dispose()

        Catch ex As Exception
            ' Any exception, such as an empty BillOfSale table, a missing check-box image or a
            ' DBNull field, is shown as a message, and the handler returns. HasMorePages stays
            ' False unless it was already set, so an error during page 1 ends the job after that
            ' page with page still at 1.
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
