Option Strict Off
Option Explicit On
Partial Public Class QuoteNV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the whole quote onto one page. All positions are in the page's drawing units. tmTop
    ''' and tmLeft act as a cursor that each block moves down and across. Options that do not fit
    ''' above the totals go on to a further copy of the page. Any exception, including a missing
    ''' bitmap or an empty table, is caught below, and drawing stops where it failed.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' PrinterUnits runs before the Try, so an exception it raises is not caught by this
        ' handler's Catch. It also runs before any margins or geometry are set up, so nothing it
        ' does can rely on the tmLeft or tmTop values worked out below.
        PrinterUnits(sender, e)
        ' CheckImage is reused for every tick box on the page. Each Image.FromFile call below
        ' loads the bitmap again from disk and replaces the previous reference, so the last image
        ' loaded is the one still held when the page ends.
        Dim CheckImage As Image
        Try
            ' charsFitted and linesFilled receive MeasureString's results by reference. lastOption
            ' is one past the index of the last option row drawn on this call. It starts at 0, so
            ' if the loop draws no row, the HasMorePages test compares 0 with the option count.
            Dim i, charsFitted, linesFilled, pos, lastOption As Integer
            ' These are Integers, but many values assigned to them below are Double expressions.
            ' Under Option Strict Off each assignment rounds to the nearest whole number, with
            ' ties to even, so a half-unit result can go either way.
            Dim tmLeft, tmRight, tmTop, tmBottom, center, tmPageWidth, tmPageHeight As Integer

            ' The layout below reads its margins from PrintDocument1.DefaultPageSettings, not from
            ' e.MarginBounds, so these four values fix where everything lands.
            With PrintDocument1.DefaultPageSettings.Margins
                ' PageSettings margins are in hundredths of an inch, so 50 is half an inch on each
                ' side. The geometry block reads these values back immediately, so they decide
                ' this page's layout even though this handler is already drawing the page.
                .Left = 50
                .Right = 50
                .Top = 50
                .Bottom = 50
            End With
            ' The same margins are also written to the printer settings' default page settings.
            ' The geometry below does not read this copy.
            With PrintDocument1.PrinterSettings.DefaultPageSettings.Margins
                .Left = 50
                .Right = 50
                .Top = 50
                .Bottom = 50
            End With
            ' Worked example for an 850 × 1100 page with the 50 margins set above: tmLeft = 40,
            ' tmRight = 765, tmTop = 45, tmBottom = 1030. That gives tmPageWidth = 725 and
            ' tmPageHeight = 985. The extra -10, -35, -5 and -20 make the drawing area differ from
            ' the margin box.
            With PrintDocument1.DefaultPageSettings
                ' Bounds reflects the page's orientation, so a landscape page gives a wider Bounds
                ' and moves every position derived from tmLeft and tmRight. The fixed cell widths
                ' used further down, such as 95, 150 and 350, do not change with it.
                tmLeft = .Bounds.Left + .Margins.Left - 10
                tmRight = .Bounds.Right - .Margins.Right - 35
                tmTop = .Bounds.Top + .Margins.Top - 5
                tmBottom = .Bounds.Bottom - .Margins.Bottom - 20
                center = (tmRight + tmLeft) / 2
            End With
            tmPageWidth = tmRight - tmLeft
            tmPageHeight = tmBottom - tmTop
            Dim sizel As New SizeF
            ' startLeft and startTop keep the original cursor so that a block can return to the
            ' page's left edge or top after tmLeft and tmTop have been moved. The vehicle box, the
            ' lower columns and the row resets all depend on these two staying unchanged.
            Dim startLeft As Integer = tmLeft
            Dim startTop As Integer = tmTop
            ' These are the inner edges of the two top boxes, 5 either side of the midline.
            ' Example: (40 + 765) / 2 = 402.5 converts to 402 because a tie rounds to even, giving
            ' tmLineLeft = 397 and tmLineRight = 407.
            Dim tmLineLeft As Integer = CType((tmLeft + tmRight) / 2, Integer) - 5
            Dim tmLineRight As Integer = CType((tmLeft + tmRight) / 2, Integer) + 5
            ' These mark the quarter points of the drawing area. With tmLeft = 40, tmRight = 765
            ' and tmPageWidth = 725, the quarter is 181.25, which converts to 181, so tmLeftPos is
            ' 221 and tmRightPos is 584.
            Dim tmLeftPos As Integer = tmLeft + CType(tmPageWidth / 4, Integer)
            Dim tmRightPos As Integer = tmRight - CType(tmPageWidth / 4, Integer)
            ' ThinPen draws the rules between rows and the dividers between cells. BoldPen draws
            ' box outlines and the rules under section titles. Because BoldPen is 2 wide, the bold
            ' horizontal lines are stretched 1 past each end so that they meet the bold side lines
            ' cleanly.
            Dim ThinPen As New Pen(Color.Black, 1)
            Dim BoldPen As New Pen(Color.Black, 2)
            Dim RectLayout As New RectangleF
            Dim myRectangle As New Rectangle
            ' This is the current row of das1's currency manager, the same one every text box on
            ' the form is bound through. populateDatasets filters BillOfSale by both the bill ID
            ' and the car ID, and every field on the page is read from row 0 of that table.
            pos = Me.BindingContext(das1).Position
            ' These values split the lower part of the page into three columns. With tmLeft = 40
            ' they are: left 40–310 (insurance, trade-in, comments, privacy, signatures), middle
            ' 310–565 (options, financing, warranty) and right 565–tmRight (settlement).
            ' ExtraSpotx equals ExtraSpots and ExtraSpoty equals ExtraSpote; each pair names one
            ' boundary.
            Dim ExtraSpots As Integer = tmLeft + 270
            Dim ExtraSpotx As Integer = ExtraSpots
            Dim ExtraSpote As Integer = ExtraSpotx + 255
            Dim ExtraSpoty As Integer = ExtraSpote

            ' These are the column widths: 270, 255, and tmRight - 565, which is 200 when tmRight
            ' is 765.
            Dim ExtraLeftpos As Integer = ExtraSpots - tmLeft
            Dim ExtraRightpos As Integer = ExtraSpote - ExtraSpotx
            Dim ExtraRight2pos As Integer = tmRight - ExtraSpoty

            With Me
                ' Every field on the page is read from row 0 of this view, so BillOfSale must hold
                ' at least one row. With an empty table the first Item(0) throws, and the Catch
                ' reports it.
                Dim MyView As New DataView(das1.Tables("BillOfSale"))
                ' Fonts are created on every PrintPage call and disposed near the end of the With
                ' block. Font.Height is the font's line spacing in pixels, and nearly every
                ' vertical step below is a multiple of one of these heights, so changing a font
                ' size moves every block drawn after its first use.
                Dim font12b As Font = New Font("Arial", 12, FontStyle.Bold)
                Dim font10 As Font = New Font("Arial", 10)
                Dim font10b As Font = New Font("Arial", 10, FontStyle.Bold)
                Dim font7 As Font = New Font("Arial", 7)
                Dim font7b As Font = New Font("Arial", 7, FontStyle.Bold)
                Dim font6 As Font = New Font("Arial", 6)
                Dim font6b As Font = New Font("Arial", 6, FontStyle.Bold)
                Dim font5 As Font = New Font("Arial", 5)
                Dim font5b As Font = New Font("Arial", 5, FontStyle.Bold)
                Dim font8 As Font = New Font("Arial", 8)
                Dim font8b As Font = New Font("Arial", 8, FontStyle.Bold)

                ' strformat1 is used for labels and values, strformat11 right-aligns amounts, and
                ' strformat12 centres section titles.
                Dim strformat1 As StringFormat = New StringFormat
                strformat1.Alignment = StringAlignment.Near
                Dim strformat11 As StringFormat = New StringFormat
                strformat11.Alignment = StringAlignment.Far
                Dim strformat12 As StringFormat = New StringFormat
                strformat12.Alignment = StringAlignment.Center

                ' Only page 1 is drawn. For any other value of page the handler draws nothing and
                ' returns.
                If page = 1 Then
                    ' The dealer name box is half the drawing width, 725 / 2 = 362.5 at the
                    ' example page size, and one 12 pt line high. A longer name wraps inside the
                    ' rectangle, and any line past the first falls outside it and is clipped.
                    RectLayout = New RectangleF(tmLeft, tmTop, tmPageWidth / 2, font12b.Height)
                    e.Graphics.DrawString(dealerName.ToUpper, font12b, Brushes.Black, RectLayout, strformat1)
                    tmTop += font12b.Height
                    RectLayout = New RectangleF(tmLeft, tmTop, tmPageWidth / 2, tmBottom - tmTop)
                    ' The address is measured first so that its rectangle is exactly as tall as
                    ' the lines it wraps to. Example: an address that wraps to 3 lines moves tmTop
                    ' down by 3 × font10.Height.
                    e.Graphics.MeasureString(daddress.ToUpper, font10, New SizeF(RectLayout.Width, RectLayout.Height), strformat1, charsFitted, linesFilled)
                    RectLayout = New RectangleF(tmLeft, tmTop, tmPageWidth / 2, linesFilled * font10.Height)
                    e.Graphics.DrawString(daddress, font10, Brushes.Black, RectLayout, strformat1)
                    tmTop += linesFilled * font10.Height
                    ' dphone and dfax come from dealerInfo.txt. If that file could not be read
                    ' they are Nothing, and joining a string with Nothing using + gives the string
                    ' alone, so the line still prints as "Tel:   Fax: ".
                    Dim textCont As String = "Tel: " + dphone + "  Fax: " + dfax

                    RectLayout = New RectangleF(tmLeft, tmTop, tmPageWidth / 2, font10.Height)
                    e.Graphics.DrawString(textCont, font10, Brushes.Black, RectLayout, strformat1)
                    ' The gap after the phone line is one and a half address lines. For example,
                    ' with a font10 height of 16 this adds 24. CType rounds the product, so 1.5 ×
                    ' 15 = 22.5 gives 22 because a tie rounds to even.
                    tmTop += CType(1.5 * font10.Height, Integer)
                    ' DisplayGSTNo is set in QuoteNV_Load only when the first line of options.txt
                    ' is exactly "Yes". tmTop is not moved after the GST line, because StoreTop
                    ' takes the value and the cursor is reset to startTop right after, so nothing
                    ' below depends on it.
                    If DisplayGSTNo = True Then
                        textCont = "GST #: " + GSTNo

                        RectLayout = New RectangleF(tmLeft, tmTop, tmPageWidth / 2, font10.Height)
                        e.Graphics.DrawString(textCont, font10, Brushes.Black, RectLayout, strformat1)
                    End If

                    ' The right-hand title block starts back at the page top plus 21, independent
                    ' of how far the left header went down.
                    Dim StoreTop As Integer = tmTop
                    tmTop = startTop
                    tmTop += 21

                    ' The title rectangle starts at tmLineRight and is half the drawing width. It
                    ' is right-aligned, so the end of the text sits at the rectangle's right edge,
                    ' near the right margin, whatever the title's length.
                    RectLayout = New RectangleF(tmLineRight, tmTop, tmPageWidth / 2, font10b.Height)
                    textCont = "NEW VEHICLE QUOTE"
                    e.Graphics.DrawString(textCont, font10b, Brushes.Black, RectLayout, strformat11)
                    sizel = e.Graphics.MeasureString(textCont, font10b)
                    ' The page count is fixed text placed 75 to the right of the midline on the
                    ' title's line. The page only ever prints one page.
                    e.Graphics.DrawString("Page 1" + " of " + "1", font8b, Brushes.Black, CType(tmLineRight + 75, Single), CType(tmTop + 3, Single), strformat1)
                    tmTop += font10b.Height
                    RectLayout = New RectangleF(tmLineRight, tmTop, tmPageWidth / 2, font10b.Height)
                    ' This prints the date the page is drawn, in the current culture's long date
                    ' format. It is not BillDate, the Datex value that QuoteNV_Load shows in the
                    ' Month, Day and Yr controls.
                    e.Graphics.DrawString(Date.Today.ToLongDateString, font10, Brushes.Black, RectLayout, strformat11)
                    tmTop += (font10.Height + 5)

                    tmLeft = tmLineRight
                    Dim pos2 As Integer = tmTop

                    ' The boxes start 50 below the date line on the right. How tall the left
                    ' header grew (address lines, GST number) does not move them.
                    tmTop += 50
                    tmLeft = startLeft
                    ' pos1 and pos2 both mark the shared top of the purchaser and vehicle boxes.
                    ' Their side lines are drawn from here once each box's height is known.
                    e.Graphics.DrawLine(BoldPen, startLeft - 1, tmTop, tmLineLeft + 1, tmTop)
                    Dim pos1 As Integer = tmTop
                    pos2 = tmTop
                    ' With Option Strict Off, adding a Double to this Integer rounds to the
                    ' nearest whole number with ties to even. Example: a step of 0.2 × 11 = 2.2
                    ' adds 2. Every fractional step in this method rounds this way.
                    tmTop += 0.2 * font7b.Height

                    ' The title is centred in a rectangle 362 wide, because CType(362.5) rounds to
                    ' the even 362, starting at tmLeft. At the example size its centre is at 40 +
                    ' 181 = 221.
                    RectLayout = New RectangleF(tmLeft, tmTop, CType((tmPageWidth / 2), Integer), font7b.Height)
                    e.Graphics.DrawString("PURCHASER'S INFORMATION", font7b, Brushes.Black, RectLayout, strformat12)
                    tmTop += CType(1.2 * font7b.Height, Integer)

                    ' A bold rule under the section title separates the heading from the first
                    ' row. Section boxes throughout the page use this bold heading rule, and thin
                    ' rules between data rows.
                    e.Graphics.DrawLine(BoldPen, startLeft, tmTop, tmLineLeft, tmTop)

                    tmTop += CType(0.5 * font7b.Height, Integer)
                    textCont = " Purchaser's Name:"

                    ' Each cell follows one pattern. The bold label is measured and drawn at its
                    ' exact width. The value then takes the rest of the cell's width. tmLeft
                    ' advances by both widths so the next cell starts flush.
                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, font7b.Height)

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)
                    ' The value rectangle is one line high. Text too long for the remaining width
                    ' wraps inside it, and anything past the rectangle is clipped.
                    RectLayout = New RectangleF(tmLeft + RectLayout.Width, tmTop, CType((tmPageWidth / 2), Integer) - RectLayout.Width, font7.Height)
                    ' The three name parts are joined with single spaces. An empty middle initial
                    ' leaves two spaces between first and last name.
                    textCont = MyView.Item(0).Item("FirstName") & " " & MyView.Item(0).Item("MiddleInitial") & " " & MyView.Item(0).Item("LastName")
                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)
                    tmTop += CType(1.5 * font7.Height, Integer)
                    ' Every data row ends with a thin rule across the purchaser box, from
                    ' startLeft to tmLineLeft. The next row then starts half a 7 pt line below it.
                    e.Graphics.DrawLine(ThinPen, startLeft, tmTop, tmLineLeft, tmTop)

                    ''''second line'''''' Address
                    tmTop += CType(0.5 * font7.Height, Integer)
                    textCont = " Purchaser's Address:"

                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, font7b.Height)

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)

                    RectLayout = New RectangleF(tmLeft + RectLayout.Width, tmTop, CType((tmPageWidth / 2), Integer) - RectLayout.Width, font7.Height)
                    ' A DBNull in any field assigned straight to textCont fails the conversion to
                    ' String under Option Strict Off. The exception ends drawing at this point,
                    ' and the Catch shows it. Boolean fields tested with If, such as NewVehicle or
                    ' GSTNonReg, fail the same way on DBNull.
                    textCont = MyView.Item(0).Item("Address")
                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)
                    tmTop += CType(1.5 * font7.Height, Integer)
                    ' StoreTop records the rule above the City/Town row. Both vertical dividers in
                    ' that row are drawn from here, so this assignment must stay between the rule
                    ' and the row's first divider.
                    StoreTop = tmTop
                    e.Graphics.DrawLine(ThinPen, startLeft, tmTop, tmLineLeft, tmTop)

                    tmTop += CType(0.5 * font7.Height, Integer)
                    textCont = " City/Town:"

                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, font7b.Height)
                    ' From here tmLeft is the running x of the row. It must be reset to startLeft
                    ' or a column edge at the start of every new row.
                    tmLeft = RectLayout.Width + tmLeft

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)

                    ' Cells in these rows are a quarter of the page width minus the label.
                    ' Example: 725 / 4 = 181.25 converts to 181, so a label 60 wide leaves 121 for
                    ' the value.
                    RectLayout = New RectangleF(tmLeft, tmTop, CType((tmPageWidth / 4), Integer) - RectLayout.Width, font7.Height)
                    tmLeft = RectLayout.Width + tmLeft
                    textCont = MyView.Item(0).Item("CityTown")
                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)
                    ' Each vertical divider runs from StoreTop, the rule above the row, down to
                    ' the row's bottom. StoreTop must be refreshed at every new row for the
                    ' dividers to start at the right line.
                    e.Graphics.DrawLine(ThinPen, tmLeft - 2, StoreTop, tmLeft - 2, tmTop + CType(1.5 * font7.Height, Integer))

                    textCont = "Province:"
                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, font7b.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)

                    RectLayout = New RectangleF(tmLeft, tmTop, CType((tmPageWidth / 4), Integer) - RectLayout.Width, font7.Height)
                    tmLeft = RectLayout.Width + tmLeft
                    textCont = MyView.Item(0).Item("Province")
                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)

                    tmTop += CType(1.5 * font7.Height, Integer)
                    StoreTop = tmTop
                    e.Graphics.DrawLine(ThinPen, startLeft, tmTop, tmLineLeft, tmTop)

                    tmTop += CType(0.5 * font7.Height, Integer)
                    ' Rows from here on begin with tmLeft back at startLeft, because the City/Town
                    ' row left tmLeft at the end of its last cell. Without this reset the Postal
                    ' Code label would start where the Province value ended.
                    tmLeft = startLeft
                    textCont = " Postal Code:"

                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, font7b.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)
                    RectLayout = New RectangleF(tmLeft, tmTop, CType((tmPageWidth / 4), Integer) - RectLayout.Width, font7.Height)
                    tmLeft = RectLayout.Width + tmLeft
                    textCont = MyView.Item(0).Item("PostalCode")
                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)
                    ' The divider is drawn from StoreTop, the rule above this row, down to 1.5 7
                    ' pt lines below the row's text top. Because it is measured from tmTop and not
                    ' from StoreTop, its bottom always meets the rule that closes the row.
                    e.Graphics.DrawLine(ThinPen, tmLeft - 2, StoreTop, tmLeft - 2, tmTop + CType(1.5 * font7.Height, Integer))

                    textCont = "Home Tel No:"
                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, font7b.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)

                    RectLayout = New RectangleF(tmLeft, tmTop, CType((tmPageWidth / 4), Integer) - RectLayout.Width, font7.Height)
                    tmLeft = RectLayout.Width + tmLeft
                    textCont = MyView.Item(0).Item("HomeTel")
                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)

                    tmTop += CType(1.5 * font7.Height, Integer)
                    StoreTop = tmTop
                    e.Graphics.DrawLine(ThinPen, startLeft, tmTop, tmLineLeft, tmTop)

                    tmTop += CType(0.5 * font7.Height, Integer)
                    tmLeft = startLeft
                    textCont = " Business Tel No:"

                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, font7b.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)
                    RectLayout = New RectangleF(tmLeft, tmTop, CType((tmPageWidth / 4), Integer) - RectLayout.Width, font7.Height)
                    tmLeft = RectLayout.Width + tmLeft
                    textCont = MyView.Item(0).Item("BusTel")
                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)
                    e.Graphics.DrawLine(ThinPen, tmLeft - 2, StoreTop, tmLeft - 2, tmTop + CType(1.5 * font7.Height, Integer))

                    textCont = "Email:"
                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, font7b.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)

                    RectLayout = New RectangleF(tmLeft, tmTop, CType((tmPageWidth / 4), Integer) - RectLayout.Width, font7.Height)
                    tmLeft = RectLayout.Width + tmLeft
                    textCont = MyView.Item(0).Item("Email")
                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)

                    tmTop += CType(1.5 * font7.Height, Integer)
                    StoreTop = tmTop
                    e.Graphics.DrawLine(ThinPen, startLeft, tmTop, tmLineLeft, tmTop)

                    tmTop += CType(0.5 * font7.Height, Integer)
                    tmLeft = startLeft
                    textCont = " Driver's License No:"

                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, font7b.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)

                    ' The licence number gets a third of the width less 15 (242 - label - 15 at
                    ' width 725), and the expiry a sixth plus 20 (121 + 20 - label).
                    RectLayout = New RectangleF(tmLeft, tmTop, CType((tmPageWidth / 3), Integer) - (RectLayout.Width + 15), font7.Height)
                    tmLeft = RectLayout.Width + tmLeft
                    textCont = MyView.Item(0).Item("DriversLicNo")
                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)
                    e.Graphics.DrawLine(ThinPen, tmLeft - 2, StoreTop, tmLeft - 2, tmTop + CType(1.5 * font7.Height, Integer))

                    textCont = "Expiry Date:"

                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, font7b.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)

                    ' The expiry cell uses a sixth of the width plus 20 less the label. With the
                    ' example width, CType(725 / 6) is CType(120.83), which is 121, so a label 50
                    ' wide leaves 91 for the date.
                    RectLayout = New RectangleF(tmLeft, tmTop, CType((tmPageWidth / 6), Integer) + 20 - RectLayout.Width, font7.Height)
                    tmLeft = RectLayout.Width + tmLeft
                    textCont = MyView.Item(0).Item("DriversLicExp")
                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)

                    tmTop += CType(1.5 * font7.Height, Integer)
                    ' This closes the purchaser box: a bold bottom line, then both sides from pos1
                    ' to here. Its height is not carried forward; only the vehicle box's bottom
                    ' sets where the lower columns start.
                    e.Graphics.DrawLine(BoldPen, startLeft - 1, tmTop, tmLineLeft + 1, tmTop)
                    e.Graphics.DrawLine(BoldPen, startLeft, pos1, startLeft, tmTop)
                    e.Graphics.DrawLine(BoldPen, tmLineLeft, pos1, tmLineLeft, tmTop)
                    tmTop += CType(0.1 * font7.Height, Integer)
                    tmLeft = tmLineRight + 10

                    ' The vehicle box starts back at the same top as the purchaser box so the two
                    ' sit side by side.
                    tmTop = pos2
                    ' The vehicle box's bold top runs from tmLineRight - 1 to tmRight + 1, which
                    ' is 406 to 766 at the example size. It is drawn at pos2, the same height as
                    ' the purchaser box's top line.
                    e.Graphics.DrawLine(BoldPen, tmLineRight - 1, tmTop, tmRight + 1, tmTop)
                    tmTop += CType(0.2 * font7b.Height, Integer)

                    RectLayout = New RectangleF(tmLineRight, tmTop, tmPageWidth / 2, font7b.Height)
                    e.Graphics.DrawString("VEHICLE INFORMATION", font7b, Brushes.Black, RectLayout, strformat12)
                    tmTop += CType(1.2 * font7b.Height, Integer)

                    e.Graphics.DrawLine(BoldPen, tmLineRight - 1, tmTop, tmRight + 1, tmTop)
                    ' StoreTop marks the bold rule under the title. The dividers of the
                    ' Year/Make/Model row run from here.
                    StoreTop = tmTop
                    tmTop += CType(0.1 * font7.Height, Integer)
                    tmLeft = tmLineRight + 2
                    textCont = "Year:"
                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, font7b.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)

                    ' Vehicle cells use fixed widths (95, 150, 150) rather than fractions of the
                    ' page, so they do not scale with the page size.
                    RectLayout = New RectangleF(tmLeft, tmTop, CType(95, Integer) - RectLayout.Width, font7.Height)
                    tmLeft = RectLayout.Width + tmLeft
                    textCont = MyView.Item(0).Item("Yearx")
                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)
                    ' Vehicle rows step 1.1 7 pt lines rather than the 1.5 used in the purchaser
                    ' box. Their dividers are shortened to match, ending 1.1 lines below the row's
                    ' text top.
                    e.Graphics.DrawLine(ThinPen, tmLeft - 2, StoreTop, tmLeft - 2, tmTop + CType(1.1 * font7.Height, Integer))

                    textCont = "Make:"
                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, font7b.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)

                    RectLayout = New RectangleF(tmLeft, tmTop, CType(150, Integer) - RectLayout.Width, font7.Height)
                    tmLeft = RectLayout.Width + tmLeft
                    textCont = MyView.Item(0).Item("Make")
                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)
                    e.Graphics.DrawLine(ThinPen, tmLeft - 2, StoreTop, tmLeft - 2, tmTop + CType(1.1 * font7.Height, Integer))

                    textCont = "Model:"
                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, font7b.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)

                    RectLayout = New RectangleF(tmLeft, tmTop, CType(150, Integer) - RectLayout.Width, font7.Height)
                    tmLeft = RectLayout.Width + tmLeft
                    textCont = MyView.Item(0).Item("Model")
                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)
                    ' The row closes 1.1 lines down with a thin rule from tmLineRight to tmRight.
                    ' The next row restarts at tmLineRight + 2, a 2-unit inset from the box's left
                    ' side.
                    tmTop += CType(1.1 * font7.Height, Integer)
                    e.Graphics.DrawLine(ThinPen, tmLineRight, tmTop, tmRight, tmTop)

                    StoreTop = tmTop
                    tmTop += CType(0.1 * font7.Height, Integer)
                    tmLeft = tmLineRight + 2
                    textCont = "Trim Level:"
                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, font7b.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)

                    RectLayout = New RectangleF(tmLeft, tmTop, CType(95, Integer) - RectLayout.Width, font7.Height)
                    tmLeft = RectLayout.Width + tmLeft
                    textCont = MyView.Item(0).Item("TrimLevel")
                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)
                    e.Graphics.DrawLine(ThinPen, tmLeft - 2, StoreTop, tmLeft - 2, tmTop + CType(1.1 * font7.Height, Integer))

                    textCont = "Colour:"
                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, font7b.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)

                    RectLayout = New RectangleF(tmLeft, tmTop, CType(150, Integer) - RectLayout.Width, font7.Height)
                    tmLeft = RectLayout.Width + tmLeft
                    textCont = MyView.Item(0).Item("Colour")
                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)
                    e.Graphics.DrawLine(ThinPen, tmLeft - 2, StoreTop, tmLeft - 2, tmTop + CType(1.1 * font7.Height, Integer))

                    textCont = "Stock #:"
                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, font7b.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)

                    RectLayout = New RectangleF(tmLeft, tmTop, CType(150, Integer) - RectLayout.Width, font7.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    textCont = MyView.Item(0).Item("Stock")
                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)

                    tmTop += CType(1.1 * font7.Height, Integer)
                    e.Graphics.DrawLine(ThinPen, tmLineRight, tmTop, tmRight, tmTop)

                    StoreTop = tmTop
                    tmTop += CType(0.1 * font7.Height, Integer)
                    tmLeft = tmLineRight + 2
                    textCont = "VIN #:"
                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    ' The VIN label and value are drawn 3 lower than the row top, and the row step
                    ' below is larger than for other vehicle rows to make room for that offset.
                    RectLayout = New RectangleF(tmLeft, tmTop + 3, sizel.Width, font7b.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)

                    ' The VIN value takes 350 less the label's width, a fixed width independent of
                    ' the page.
                    RectLayout = New RectangleF(tmLeft, tmTop + 3, CType(350, Integer) - RectLayout.Width, font7.Height)
                    tmLeft = RectLayout.Width + tmLeft
                    textCont = MyView.Item(0).Item("VIN")
                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)

                    ' The step is CType(1.6 × height) - 1. For example, with a font7 height of 11
                    ' this is CType(17.6) - 1 = 18 - 1 = 17.
                    tmTop += CType(1.5 * font7.Height + 0.1 * font7.Height, Integer) - 1
                    e.Graphics.DrawLine(ThinPen, tmLineRight, tmTop, tmRight, tmTop)
                    StoreTop = tmTop
                    ' The tick-box row starts 0.3 lines below its rule, more than the 0.1 used by
                    ' text rows, so the bitmap does not touch the line above.
                    tmTop += CType(0.3 * font7.Height, Integer)
                    tmLeft = tmLineRight + 2

                    ' The tick images are loaded from the application's startup folder. If
                    ' checked.bmp or unchecked.bmp is missing, Image.FromFile throws and the Catch
                    ' ends the page there.
                    CheckImage = Image.FromFile(Application.StartupPath & "/checked.bmp")
                    ' NewVehicle and Demo come from separate columns. Both boxes can show as
                    ' ticked, or neither.
                    If MyView.Item(0).Item("NewVehicle") Then
                        CheckImage = Image.FromFile(Application.StartupPath & "/checked.bmp")
                    Else
                        CheckImage = Image.FromFile(Application.StartupPath & "/unchecked.bmp")
                    End If
                    ' Drawing an image at a point uses the bitmap's own size and resolution. The
                    ' label's x is the box's x plus CheckImage.Width plus 6, so a wider bitmap
                    ' pushes the label further right.
                    e.Graphics.DrawImage(CheckImage, tmLeft + 2, tmTop)
                    e.Graphics.DrawString("New Vehicle", font7, Brushes.Black, CType(tmLeft + CheckImage.Width + 6, Single), CType(tmTop, Single))

                    If MyView.Item(0).Item("Demo") Then
                        CheckImage = Image.FromFile(Application.StartupPath & "/checked.bmp")
                    Else
                        CheckImage = Image.FromFile(Application.StartupPath & "/unchecked.bmp")
                    End If
                    ' The second tick box is placed a fixed 100 to the right of the first,
                    ' whatever the length of the "New Vehicle" label.
                    tmLeft = tmLeft + 100

                    e.Graphics.DrawImage(CheckImage, tmLeft + 2, tmTop)
                    e.Graphics.DrawString("Used (Demo)", font7, Brushes.Black, CType(tmLeft + CheckImage.Width + 6, Single), CType(tmTop, Single))

                    ' The step is 1.4 lines less 1. For example, with a height of 11, CType(15.4)
                    ' - 1 = 15 - 1 = 14.
                    tmTop += CType(1.3 * font7.Height + 0.1 * font7.Height, Integer) - 1
                    e.Graphics.DrawLine(ThinPen, tmLineRight, tmTop, tmRight, tmTop)
                    StoreTop = tmTop
                    tmTop += CType(0.1 * font7.Height, Integer)
                    tmLeft = tmLineRight + 2
                    ' This label has a line break, so its rectangle is two lines high and the row
                    ' below is spaced for two lines.
                    textCont = "Maximum Distance Travelled" + vbNewLine + "on Delivery (if known):"
                    sizel = e.Graphics.MeasureString(textCont, font7b)

                    RectLayout = New RectangleF(tmLeft, tmTop + 3, sizel.Width, 2 * font7b.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)

                    ' The odometer value takes 200 less the two-line label's width. Because the
                    ' label was measured with its line break, its width is that of the longer of
                    ' its two lines.
                    RectLayout = New RectangleF(tmLeft, tmTop + 3, CType(200, Integer) - RectLayout.Width, font7.Height)
                    tmLeft = RectLayout.Width + tmLeft
                    textCont = MyView.Item(0).Item("Odometer")
                    ' The unit comes from the KM option on the form, not from the record. Any
                    ' unchecked state prints "Miles". Example: "12" becomes "12 KMS".
                    If KM.Checked Then
                        textCont = textCont + " KMS"
                    Else
                        textCont = textCont + " Miles"
                    End If

                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)
                    ' This divider is longer than the others because the row holds the two-line
                    ' label. It runs 2.5 font6 heights plus 0.2 font7 height below StoreTop.
                    e.Graphics.DrawLine(ThinPen, tmLeft - 2, StoreTop, tmLeft - 2, StoreTop + CType(2.5 * font6.Height + 0.2 * font7.Height, Integer) - 1)

                    tmLeft = tmLeft + 2
                    ' The initials cell is 105 wide, and its text is right-aligned within it.
                    RectLayout = New RectangleF(tmLeft, tmTop, 105, 2 * font6b.Height)
                    textCont = "Purchaser's Initials" + vbNewLine + "(If distance unspecified)"
                    e.Graphics.DrawString(textCont, font6b, Brushes.Black, RectLayout, strformat11)

                    ' The row step covers the two-line label: 2.4 font7 heights less 1.
                    tmTop += (CType(2.3 * font7.Height + 0.1 * font7.Height, Integer) - 1)
                    e.Graphics.DrawLine(ThinPen, tmLineRight, tmTop, tmRight, tmTop)
                    StoreTop = tmTop
                    ' This row and the next use the 6 pt fonts, and start 0.8 font6b heights below
                    ' the rule, a larger gap than the 7 pt rows.
                    tmTop += CType(0.8 * font6b.Height, Integer)
                    tmLeft = tmLineRight + 2
                    textCont = "Manufacturer's Warranty In-Service Date:"
                    sizel = e.Graphics.MeasureString(textCont, font6b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, font6b.Height)
                    tmLeft = RectLayout.Width + tmLeft
                    e.Graphics.DrawString(textCont, font6b, Brushes.Black, RectLayout, strformat1)

                    ' The warranty date cell is a fixed 240 less the long label's width, so a
                    ' wider label leaves less room for the date.
                    RectLayout = New RectangleF(tmLeft, tmTop, CType(240, Integer) - RectLayout.Width, font6.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    textCont = MyView.Item(0).Item("ManuWarr")
                    e.Graphics.DrawString(textCont, font6, Brushes.Black, RectLayout, strformat1)
                    e.Graphics.DrawLine(ThinPen, tmLeft - 2, StoreTop, tmLeft - 2, tmTop + CType(1.2 * font6b.Height, Integer))

                    textCont = "Delivery Date:"
                    sizel = e.Graphics.MeasureString(textCont, font6b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, font6b.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    e.Graphics.DrawString(textCont, font6b, Brushes.Black, RectLayout, strformat1)

                    RectLayout = New RectangleF(tmLeft, tmTop, CType(150, Integer) - RectLayout.Width, font6b.Height)
                    tmLeft = RectLayout.Width + tmLeft
                    textCont = MyView.Item(0).Item("DelDate")
                    e.Graphics.DrawString(textCont, font6, Brushes.Black, RectLayout, strformat1)

                    ' The step is 1.4 font6b heights less 1. For example, with a height of 10 this
                    ' is 14 - 1 = 13.
                    tmTop += CType(1.3 * font6b.Height + 0.1 * font6b.Height, Integer) - 1
                    e.Graphics.DrawLine(ThinPen, tmLineRight, tmTop, tmRight, tmTop)

                    StoreTop = tmTop
                    tmTop += CType(0.8 * font6b.Height, Integer)
                    tmLeft = tmLineRight + 2
                    textCont = "Details of Delivery:"
                    sizel = e.Graphics.MeasureString(textCont, font6b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, font6b.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    e.Graphics.DrawString(textCont, font6b, Brushes.Black, RectLayout, strformat1)

                    ' The delivery details value takes 450 less the label. It is a single 6 pt
                    ' line high, so longer text is clipped.
                    RectLayout = New RectangleF(tmLeft, tmTop, CType(450, Integer) - RectLayout.Width, font6.Height)
                    tmLeft = RectLayout.Width + tmLeft
                    textCont = MyView.Item(0).Item("DelDetails")
                    e.Graphics.DrawString(textCont, font6, Brushes.Black, RectLayout, strformat1)

                    tmTop += CType(1.5 * font6.Height + 0.1 * font6.Height, Integer) - 1
                    ' This closes the vehicle box. The bottom line is at the vehicle box's own
                    ' height, and the sides run from pos1.
                    e.Graphics.DrawLine(BoldPen, tmLineRight - 1, tmTop, tmRight + 1, tmTop)
                    e.Graphics.DrawLine(BoldPen, tmLineRight, pos1, tmLineRight, tmTop)
                    e.Graphics.DrawLine(BoldPen, tmRight, pos1, tmRight, tmTop)

                    tmTop += CType(0.1 * font7.Height, Integer)
                    pos2 = tmTop
                    tmLeft = startLeft
                    ' The lower three columns start 10 below the vehicle box's bottom.
                    tmTop += 10
                    ' pos2 is set twice in a row, and only this second value, 10 below the vehicle
                    ' box, is used. It stays the insurance box's top until the trade-in box is
                    ' closed, so both boxes share one left side line.
                    pos2 = tmTop
                    ' pos21 is the common top of all three lower columns. The middle and right
                    ' columns jump back to it after the left column is finished.
                    Dim pos21 As Integer = tmTop
                    tmLeft = startLeft

                    ' Left-column rules run from startLeft to ExtraSpots. The extra 1 at each end
                    ' of the bold lines meets the 2-wide side lines.
                    e.Graphics.DrawLine(BoldPen, startLeft - 1, tmTop, ExtraSpots + 1, tmTop)
                    tmTop += CType(0.2 * font7.Height, Integer)
                    textCont = "INSURANCE INFORMATION"

                    ' Left-column titles are centred across ExtraLeftpos, which is 270, so at the
                    ' example size their centre is at startLeft + 135.
                    RectLayout = New RectangleF(tmLeft, tmTop, ExtraLeftpos, font7.Height)

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat12)

                    tmTop += CType(1.2 * font7.Height, Integer)
                    e.Graphics.DrawLine(BoldPen, startLeft, tmTop, ExtraSpots, tmTop)

                    ' Insurance rows use small offsets of 2 or 3 added to the fractional steps, so
                    ' row spacing here is not an exact multiple of the font height.
                    tmTop += CType(0.1 * font7.Height, Integer) + 2
                    tmLeft = startLeft
                    textCont = " Name of Insurance Company:"

                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, font7b.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)

                    ' The company name takes the full column width less the label, so its cell
                    ' ends at the column's right edge.
                    RectLayout = New RectangleF(tmLeft, tmTop, CType(ExtraLeftpos, Integer) - RectLayout.Width, font7.Height)
                    tmLeft = RectLayout.Width + tmLeft
                    textCont = MyView.Item(0).Item("InsName")
                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)

                    tmTop += CType(1.2 * font7.Height, Integer)
                    StoreTop = tmTop
                    e.Graphics.DrawLine(ThinPen, startLeft, tmTop, ExtraSpots, tmTop)

                    tmTop += CType(0.2 * font7.Height, Integer)
                    tmLeft = startLeft
                    textCont = " Policy No.:"

                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, font7b.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)

                    ' The policy cell is a fixed 150 less the label. The expiry cell that follows
                    ' starts where this one ends.
                    RectLayout = New RectangleF(tmLeft, tmTop, CType(150, Integer) - RectLayout.Width, font7.Height)
                    tmLeft = RectLayout.Width + tmLeft
                    textCont = MyView.Item(0).Item("PolicyNo")
                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)

                    ' The policy/expiry divider runs from StoreTop down 1.4 7 pt lines. It is
                    ' measured from the rule above rather than from the text top, unlike the
                    ' purchaser box dividers.
                    e.Graphics.DrawLine(ThinPen, tmLeft - 2, StoreTop, tmLeft - 2, StoreTop + CType(1.4 * font7.Height, Integer))

                    textCont = "Expiry Date:"
                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, font7b.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)

                    RectLayout = New RectangleF(tmLeft, tmTop, CType(ExtraLeftpos, Integer) - RectLayout.Width, font7.Height)
                    tmLeft = RectLayout.Width + tmLeft
                    textCont = MyView.Item(0).Item("Expiry")
                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)

                    tmTop += CType(1.2 * font7.Height, Integer)
                    StoreTop = tmTop
                    e.Graphics.DrawLine(ThinPen, startLeft, tmTop, ExtraSpots, tmTop)

                    tmTop += CType(0.1 * font7.Height, Integer) + 3
                    tmLeft = startLeft
                    textCont = " Insurance Agent:"

                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, font7b.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)

                    ' The agent cell is half the column plus 30; the rest of the row has no second
                    ' cell.
                    RectLayout = New RectangleF(tmLeft, tmTop, ExtraLeftpos / 2 + 30 - RectLayout.Width, font7.Height)
                    tmLeft = RectLayout.Width + tmLeft
                    textCont = MyView.Item(0).Item("InsAgent")
                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)

                    tmTop += CType(1.1 * font7.Height, Integer)
                    StoreTop = tmTop
                    e.Graphics.DrawLine(ThinPen, startLeft, tmTop, ExtraSpots, tmTop)

                    tmTop += CType(0.1 * font7.Height, Integer) + 3
                    tmLeft = startLeft
                    textCont = " Phone No.:"

                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, font7b.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)

                    RectLayout = New RectangleF(tmLeft, tmTop, CType((ExtraLeftpos), Integer) - RectLayout.Width, font7.Height)
                    tmLeft = RectLayout.Width + tmLeft
                    textCont = MyView.Item(0).Item("InsTel")
                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)
                    tmLeft = startLeft
                    ' The phone row closes 1.5 lines down with a bold rule, not a thin one,
                    ' because this is the bottom of the insurance box.
                    tmTop += CType(1.5 * font7.Height, Integer)
                    e.Graphics.DrawLine(BoldPen, startLeft - 1, tmTop, ExtraSpots + 1, tmTop)

                    ' This closes the insurance box's sides. The trade-in box below shares its top
                    ' line.
                    e.Graphics.DrawLine(BoldPen, startLeft, pos2, startLeft, tmTop)
                    e.Graphics.DrawLine(BoldPen, ExtraSpots, pos2, ExtraSpots, tmTop)

                    ' pos5 is reassigned at the bottom of the left column. Only that later value
                    ' is used, for the bold rule across the other two columns.
                    Dim pos5 As Integer = tmTop
                    ' pos1 now marks the top of the trade-in box and is used for its right side.
                    ' The left side is drawn from pos2, so it covers both insurance and trade-in.
                    pos1 = tmTop
                    e.Graphics.DrawLine(BoldPen, startLeft - 1, tmTop, ExtraSpots + 1, tmTop)
                    tmTop += CType(0.2 * font7b.Height, Integer)

                    textCont = "VEHICLE TO BE TRADED IN"
                    ' The trade-in title is centred in the same 270-wide band as the insurance
                    ' title. tmLeft is startLeft here because the phone row reset it.
                    RectLayout = New RectangleF(tmLeft, tmTop, ExtraLeftpos, font7.Height)
                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat12)

                    tmTop += CType(1.2 * font7b.Height, Integer)
                    e.Graphics.DrawLine(BoldPen, startLeft, tmTop, ExtraSpots, tmTop)
                    StoreTop = tmTop
                    tmTop += CType(0.2 * font7b.Height, Integer)
                    textCont = " Year:"

                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, font7b.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)

                    ' Trade-in cells are fixed widths: Year 65, Make 95, Model 120, Trim Level
                    ' 120, Colour 181, VIN 182. They are not fractions of the column, so the row
                    ' ends where those widths add up to.
                    RectLayout = New RectangleF(tmLeft, tmTop, CType(65, Integer) - RectLayout.Width, font7.Height)
                    tmLeft = RectLayout.Width + tmLeft
                    textCont = MyView.Item(0).Item("tYear")
                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)
                    e.Graphics.DrawLine(ThinPen, tmLeft - 2, StoreTop, tmLeft - 2, tmTop + CType(1.1 * font7.Height, Integer))

                    textCont = "Make:"
                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, font7b.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)

                    RectLayout = New RectangleF(tmLeft, tmTop, CType(95, Integer) - RectLayout.Width, font7.Height)
                    tmLeft = RectLayout.Width + tmLeft
                    textCont = MyView.Item(0).Item("tMake")
                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)
                    e.Graphics.DrawLine(ThinPen, tmLeft - 2, StoreTop, tmLeft - 2, tmTop + CType(1.1 * font7.Height, Integer))

                    textCont = "Model:"
                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, font7b.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)

                    RectLayout = New RectangleF(tmLeft, tmTop, CType(120, Integer) - RectLayout.Width, font7.Height)
                    tmLeft = RectLayout.Width + tmLeft
                    textCont = MyView.Item(0).Item("tModel")
                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)
                    ' The Year/Make/Model row closes 1.2 lines down, and its dividers stop 1.1
                    ' lines down, so each divider ends just above the closing rule.
                    tmTop += CType(1.2 * font7.Height, Integer)
                    e.Graphics.DrawLine(ThinPen, startLeft, tmTop, ExtraSpots, tmTop)

                    StoreTop = tmTop
                    tmTop += CType(0.2 * font7.Height, Integer)
                    tmLeft = startLeft
                    textCont = " Trim Level:"

                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, font7b.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)

                    RectLayout = New RectangleF(tmLeft, tmTop, CType(120, Integer) - RectLayout.Width, font7.Height)
                    tmLeft = RectLayout.Width + tmLeft
                    textCont = MyView.Item(0).Item("tTrimLevel")
                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)
                    e.Graphics.DrawLine(ThinPen, tmLeft - 2, StoreTop, tmLeft - 2, tmTop + CType(1.1 * font7.Height, Integer))

                    textCont = " Colour:"
                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, font7b.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)

                    RectLayout = New RectangleF(tmLeft, tmTop, CType(181, Integer) - RectLayout.Width, font7.Height)
                    tmLeft = RectLayout.Width + tmLeft
                    textCont = MyView.Item(0).Item("tColour")
                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)
                    tmTop += CType(1.1 * font7.Height, Integer)
                    e.Graphics.DrawLine(ThinPen, startLeft, tmTop, ExtraSpots, tmTop)

                    tmTop += CType(0.2 * font7.Height, Integer)

                    tmLeft = startLeft
                    ' The note's rectangle is the text's own measured width, shifted 15 right.
                    textCont = "(Details of Trade-in see attached Appraisal Form)"

                    sizel = e.Graphics.MeasureString(textCont, font5)
                    RectLayout = New RectangleF(tmLeft + 15, tmTop, sizel.Width, font5.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    ' The centred format is used on a rectangle exactly as wide as the text, so
                    ' the note starts at tmLeft + 15 as if it were left-aligned.
                    e.Graphics.DrawString(textCont, font5, Brushes.Black, RectLayout, strformat12)
                    StoreTop = tmTop
                    tmLeft = startLeft + 2
                    ' The step past the note is 1.1 7 pt lines plus 2, although the note is 5 pt.
                    ' The extra space sets the VIN row apart from the note.
                    tmTop += CType(1.1 * font7.Height, Integer) + 2

                    textCont = "VIN #:"
                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, font7b.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)

                    RectLayout = New RectangleF(tmLeft, tmTop, CType(182, Integer) - RectLayout.Width, font7.Height)
                    tmLeft = RectLayout.Width + tmLeft
                    textCont = MyView.Item(0).Item("tVIN")
                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)

                    tmTop += CType(1.1 * font7.Height, Integer)
                    e.Graphics.DrawLine(ThinPen, startLeft, tmTop, ExtraSpots, tmTop)

                    tmTop += CType(0.2 * font7.Height, Integer) + 1
                    tmLeft = startLeft + 2

                    textCont = "Exact Distance The Vehicle Has Travelled:"

                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, font7b.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)

                    ' The distance value goes on its own line under the label. The width at 748
                    ' subtracts the label rectangle's width from 350.
                    tmLeft = startLeft + 2

                    tmTop += CType(1.2 * font7.Height, Integer) + 1
                    ' The value rectangle starts at startLeft + 2 on the line under the label. Its
                    ' width is 350 less the label rectangle's width, as the earlier comment notes.
                    RectLayout = New RectangleF(tmLeft, tmTop, CType(350, Integer) - RectLayout.Width, font7.Height)
                    textCont = MyView.Item(0).Item("tOdometer")
                    ' The trade-in unit comes from tKM on the form, independent of the unit chosen
                    ' for the new vehicle.
                    If tKM.Checked Then
                        textCont = textCont + " KMS"
                    Else
                        textCont = textCont + " Miles"
                    End If

                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)

                    tmTop += CType(1.1 * font7.Height, Integer)
                    e.Graphics.DrawLine(ThinPen, startLeft, tmTop, ExtraSpots, tmTop)

                    StoreTop = tmTop
                    tmLeft = startLeft + 2
                    tmTop += CType(0.1 * font7.Height, Integer)
                    StoreTop = tmTop
                    tmLeft = startLeft + 2
                    textCont = "Is there a lien against this vehicle?"

                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, font7b.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)
                    ' The lien tick boxes start at startLeft + 4, slightly further in than the
                    ' label above them.
                    tmLeft = startLeft + 4
                    tmTop += CType(1.1 * font7.Height, Integer) + 1
                    RectLayout = New RectangleF(tmLeft, tmTop, CType(350, Integer) - RectLayout.Width, font7.Height)

                    ' Both lien boxes come from the single tLienYes control. "No" is ticked
                    ' exactly when "Yes" is not, so one of the two is always ticked.
                    If tLienYes.Checked Then
                        CheckImage = Image.FromFile(Application.StartupPath & "/checked.bmp")
                    Else
                        CheckImage = Image.FromFile(Application.StartupPath & "/unchecked.bmp")
                    End If

                    e.Graphics.DrawImage(CheckImage, tmLeft, tmTop)
                    ' The "Yes" box sits at tmLeft with its label CheckImage.Width + 2 to the
                    ' right. The "No" box is 50 further right, with its label at CheckImage.Width
                    ' + 52.
                    e.Graphics.DrawString("Yes", font7, Brushes.Black, CType(tmLeft + CheckImage.Width + 2, Single), CType(tmTop, Single))

                    If tLienYes.Checked = False Then
                        CheckImage = Image.FromFile(Application.StartupPath & "/checked.bmp")
                    Else
                        CheckImage = Image.FromFile(Application.StartupPath & "/unchecked.bmp")
                    End If

                    e.Graphics.DrawImage(CheckImage, tmLeft + 50, tmTop)
                    e.Graphics.DrawString("No", font7, Brushes.Black, CType(tmLeft + CheckImage.Width + 52, Single), CType(tmTop, Single))

                    tmTop += CType(1.5 * font7.Height, Integer) + 1
                    e.Graphics.DrawLine(ThinPen, startLeft, tmTop, ExtraSpots, tmTop)
                    StoreTop = tmTop
                    tmTop += CType(0.1 * font7.Height, Integer) + 1

                    ' GST Non-Registrant comes from the record, not the form.
                    If MyView.Item(0).Item("GSTNonReg") Then
                        CheckImage = Image.FromFile(Application.StartupPath & "/checked.bmp")
                    Else
                        CheckImage = Image.FromFile(Application.StartupPath & "/unchecked.bmp")
                    End If

                    e.Graphics.DrawImage(CheckImage, tmLeft, tmTop)
                    ' The label starts 2 past the image's width. tmLeft is reset before the next
                    ' row, so the 20 added after the label does not carry into it.
                    tmLeft += CheckImage.Width + 2

                    textCont = "GST Non-Registrant"
                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, font7b.Height)
                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)

                    tmLeft += RectLayout.Width + 20
                    tmTop += (CType(1.1 * font7.Height, Integer) + 1)

                    e.Graphics.DrawLine(ThinPen, startLeft, tmTop, ExtraSpots, tmTop)
                    StoreTop = tmTop
                    tmTop += CType(0.1 * font7.Height, Integer) + 1

                    tmLeft = startLeft + 4

                    ' The registrant box is the inverse of the same GSTNonReg flag, so exactly one
                    ' of the two rows is ticked.
                    If Not MyView.Item(0).Item("GSTNonReg") Then
                        CheckImage = Image.FromFile(Application.StartupPath & "/checked.bmp")
                    Else
                        CheckImage = Image.FromFile(Application.StartupPath & "/unchecked.bmp")
                    End If

                    e.Graphics.DrawImage(CheckImage, tmLeft, tmTop)
                    tmLeft += CheckImage.Width + 2
                    textCont = "GST Registrant/GST Reg. No:"

                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, font7b.Height)
                    tmLeft = RectLayout.Width + tmLeft
                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)

                    ' The GST number takes the column width less the label. Because tmLeft has
                    ' already moved past the tick box and label, this cell runs past ExtraSpots by
                    ' the box's width and offsets.
                    RectLayout = New RectangleF(tmLeft, tmTop, ExtraLeftpos - RectLayout.Width, font7.Height)
                    tmLeft = RectLayout.Width + tmLeft
                    textCont = MyView.Item(0).Item("GSTRegNo")
                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)

                    tmLeft = tmLineLeft - CType(tmPageWidth / 4, Integer)

                    tmTop += (CType(1.1 * font7.Height, Integer) + 1)

                    e.Graphics.DrawLine(ThinPen, startLeft, tmTop, ExtraSpots, tmTop)
                    StoreTop = tmTop
                    tmTop += (CType(0.1 * font7.Height, Integer) + 1)

                    tmLeft = startLeft + 2
                    textCont = "GST Payable On Trade-In:"

                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, font7b.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)

                    RectLayout = New RectangleF(tmLeft, tmTop, CType(ExtraLeftpos, Integer) - RectLayout.Width, font7.Height)
                    tmLeft = RectLayout.Width + tmLeft
                    ' This amount is appended as stored, after " $", without the currency format
                    ' that settlement row 16 applies to the same column.
                    textCont = " $" & MyView.Item(0).Item("GSTPayable")
                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)

                    tmTop += CType(1.1 * font7.Height, Integer) + 1

                    e.Graphics.DrawLine(BoldPen, startLeft - 1, tmTop, ExtraSpots + 1, tmTop)
                    ' This closes the trade-in box. The right side starts at its own top, pos1;
                    ' the left side starts at pos2, the insurance top.
                    e.Graphics.DrawLine(BoldPen, ExtraSpots, pos1, ExtraSpots, tmTop)
                    e.Graphics.DrawLine(BoldPen, startLeft, pos2, startLeft, tmTop)
                    ' pos1 and pos2 now both mark the top of the comments box.
                    pos1 = tmTop
                    pos2 = tmTop

                    tmLeft = startLeft

                    e.Graphics.DrawLine(BoldPen, startLeft - 1, tmTop, ExtraSpots + 1, tmTop)

                    tmTop += CType(0.2 * font7.Height, Integer)

                    textCont = "COMMENTS"

                    RectLayout = New RectangleF(tmLeft, tmTop, CType(ExtraLeftpos, Integer), font7.Height)

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat12)

                    tmTop += CType(1.2 * font7.Height, Integer)
                    e.Graphics.DrawLine(BoldPen, startLeft, tmTop, ExtraSpots, tmTop)

                    tmTop += CType(0.1 * font7.Height, Integer) + 2
                    ' The instruction text is centred in a two-line rectangle in the 6 pt font;
                    ' longer text is clipped.
                    textCont = "Identify any items, inducements or specific repairs included in the sale price and indicate retail value of items or inducements."

                    ' The rectangle is two 7 pt lines high while the text is 6 pt, so roughly two
                    ' to three 6 pt lines fit before clipping.
                    RectLayout = New RectangleF(tmLeft, tmTop, CType(ExtraLeftpos, Integer), CType(font7.Height * 2, Integer))

                    e.Graphics.DrawString(textCont, font6, Brushes.Black, RectLayout, strformat12)

                    tmTop += CType(2.2 * font7.Height, Integer)
                    ' The comments text is drawn 2.2 lines below the instruction, in a rectangle
                    ' that starts at tmLeft + 2 so it clears the bold left side.
                    textCont = MyView.Item(0).Item("Comments")

                    ' The comments field gets six 7 pt lines plus 15. Longer comments are cut off
                    ' at the rectangle's bottom.
                    RectLayout = New RectangleF(CType(tmLeft + 2, Integer), tmTop, CType(ExtraLeftpos, Integer), CType(6 * font7.Height + 15, Integer))
                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)

                    ' The step past the comments is 12.5 font7 heights less 3, measured from the
                    ' top of the comments text. pos7 records this line for the middle column's
                    ' totals.
                    tmTop += CType(12.5 * font7.Height, Integer) - 3
                    ' pos7 is computed while the left column is drawn, but it is used by the
                    ' middle column to place its totals. The left column must therefore be drawn
                    ' first. Moving the comments block, or changing its step, moves the middle
                    ' column's totals as well.
                    Dim pos7 As Integer = tmTop
                    e.Graphics.DrawLine(BoldPen, startLeft - 1, tmTop, ExtraSpots + 1, tmTop)
                    tmTop += CType(0.1 * font7.Height, Integer) + 2
                    textCont = "Manufacturer participates in Canadian Motor Vehicle Arbitration Plan (CAMVAP)"

                    ' The CAMVAP statement is given two 7 pt lines. The note that follows is drawn
                    ' 2.1 lines lower, so a statement that wraps to three lines would overlap it.
                    RectLayout = New RectangleF(CType(tmLeft + 2, Integer), tmTop, CType(ExtraLeftpos, Integer), CType(font7.Height * 2, Integer))

                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)
                    tmTop += CType(2.1 * font7.Height, Integer)
                    textCont = "(See applicable statement on reverse)"

                    RectLayout = New RectangleF(CType(tmLeft + 2, Integer), tmTop, CType(ExtraLeftpos, Integer), CType(font7.Height * 2, Integer))

                    e.Graphics.DrawString(textCont, font6, Brushes.Black, RectLayout, strformat1)
                    tmTop += CType(1.1 * font7.Height, Integer) + 2
                    ' The Yes and No boxes come from two separate controls. Unlike the lien and
                    ' warranty pairs, both or neither can print as ticked.
                    If CAMVAPYes.Checked Then
                        CheckImage = Image.FromFile(Application.StartupPath & "/checked.bmp")
                    Else
                        CheckImage = Image.FromFile(Application.StartupPath & "/unchecked.bmp")
                    End If

                    ' The "Yes" box sits at tmLeft + 4. The "No" box is 70 further right than
                    ' tmLeft, with its label at CheckImage.Width + 72.
                    e.Graphics.DrawImage(CheckImage, tmLeft + 4, tmTop)
                    e.Graphics.DrawString("Yes", font7, Brushes.Black, CType(tmLeft + CheckImage.Width + 5, Single), CType(tmTop, Single))

                    If CAMVAPNo.Checked Then
                        CheckImage = Image.FromFile(Application.StartupPath & "/checked.bmp")
                    Else
                        CheckImage = Image.FromFile(Application.StartupPath & "/unchecked.bmp")
                    End If

                    e.Graphics.DrawImage(CheckImage, tmLeft + 70, tmTop)
                    e.Graphics.DrawString("No", font7, Brushes.Black, CType(tmLeft + CheckImage.Width + 72, Single), CType(tmTop, Single))

                    tmTop += CType(1.2 * font7.Height, Integer) + 1
                    ' This bold rule closes the comments and CAMVAP box. Its sides run from pos2,
                    ' the comments top set when the trade-in box closed, and pos2 then moves here
                    ' for the privacy box.
                    e.Graphics.DrawLine(BoldPen, startLeft - 1, tmTop, ExtraSpots + 1, tmTop)

                    e.Graphics.DrawLine(BoldPen, startLeft, pos2, startLeft, tmTop)
                    e.Graphics.DrawLine(BoldPen, ExtraSpots, pos2, ExtraSpots, tmTop)
                    pos2 = tmTop

                    tmLeft = startLeft
                    e.Graphics.DrawLine(BoldPen, startLeft - 1, tmTop, ExtraSpots + 1, tmTop)

                    tmTop += CType(0.2 * font7.Height, Integer)

                    textCont = "PRIVACY STATEMENT"

                    ' Each remaining left-column box has the same start: a bold top rule, a
                    ' centred title 0.2 lines lower, and a bold rule 1.2 lines below that.
                    RectLayout = New RectangleF(tmLeft, tmTop, CType(ExtraLeftpos, Integer), CType(font7.Height, Integer))

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat12)

                    tmTop += CType(1.2 * font7.Height, Integer)
                    e.Graphics.DrawLine(BoldPen, startLeft, tmTop, ExtraSpots, tmTop)

                    tmTop += CType(0.1 * font7.Height, Integer) + 2
                    tmLeft = startLeft

                    textCont = "By signing this contract you consent to the dealer contacting"
                    textCont += " you in the future and to the sharing of information"
                    textCont += " with associated businesses so that they may provide you with timely"
                    textCont += " information about their services.  You may withdraw your consent in writing at any time."

                    ' The privacy text has five 7 pt lines' worth of height. The step below
                    ' matches that with 5.1 lines plus 1.
                    RectLayout = New RectangleF(tmLeft + 2, tmTop, ExtraLeftpos, font7.Height * 5)

                    e.Graphics.DrawString(textCont, font6, Brushes.Black, RectLayout, strformat1)

                    tmTop += (CType(5.1 * font7.Height, Integer) + 1)

                    e.Graphics.DrawLine(BoldPen, startLeft - 1, tmTop, ExtraSpots + 1, tmTop)

                    ' The privacy box's sides run from pos2 to here, and pos2 then moves on to the
                    ' top of the signature box.
                    e.Graphics.DrawLine(BoldPen, startLeft, pos2, startLeft, tmTop)
                    e.Graphics.DrawLine(BoldPen, ExtraSpots, pos2, ExtraSpots, tmTop)

                    pos2 = tmTop
                    tmLeft = startLeft

                    e.Graphics.DrawLine(BoldPen, startLeft - 1, tmTop, ExtraSpots + 1, tmTop)

                    tmTop += CType(0.2 * font7.Height, Integer)

                    textCont = "SALESPERSON SIGNATURE"

                    RectLayout = New RectangleF(tmLeft, tmTop, CType(ExtraLeftpos, Integer), CType(font7.Height, Integer))

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat12)

                    tmTop += CType(1.2 * font7.Height, Integer)
                    e.Graphics.DrawLine(BoldPen, startLeft, tmTop, ExtraSpots, tmTop)

                    tmTop += CType(0.1 * font7.Height, Integer) + 2
                    tmLeft = startLeft

                    textCont = "Salesperson's Name:"

                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    ' The label is drawn 2 in from tmLeft, but tmLeft advances only by the label's
                    ' width. The value cell therefore starts 2 units inside the label's right end.
                    RectLayout = New RectangleF(tmLeft + 2, tmTop, sizel.Width, font7b.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)

                    ' This width comes from ExtraRight2pos, the settlement column's width (200 at
                    ' the example size), not from ExtraLeftpos. The value gets 200 less the label
                    ' width less 2.
                    RectLayout = New RectangleF(tmLeft, tmTop, ExtraRight2pos - RectLayout.Width - 2, font6.Height)
                    textCont = MyView.Item(0).Item("SalespersonName")
                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)

                    tmTop += CType(1.1 * font7.Height, Integer)
                    StoreTop = tmTop
                    e.Graphics.DrawLine(ThinPen, startLeft, tmTop, ExtraSpots, tmTop)

                    tmTop += CType(0.1 * font7.Height, Integer) + 1
                    tmLeft = startLeft

                    textCont = "Registration No:"

                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft + 2, tmTop, sizel.Width, font7b.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)

                    RectLayout = New RectangleF(tmLeft, tmTop, ExtraRight2pos - RectLayout.Width - 2, font7.Height)
                    textCont = MyView.Item(0).Item("RegNo")
                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)

                    tmTop += CType(1.1 * font7.Height, Integer)
                    e.Graphics.DrawLine(ThinPen, startLeft, tmTop, ExtraSpots, tmTop)

                    ' The 15 extra leaves room above the signature rule for a handwritten
                    ' signature.
                    tmTop += CType(0.1 * font7.Height, Integer) + 15
                    tmLeft = startLeft
                    ' The signature rule is inset 2 from each column edge, so it does not touch
                    ' the bold side lines.
                    e.Graphics.DrawLine(ThinPen, startLeft + 2, tmTop, ExtraSpots - 2, tmTop)
                    tmTop += 3
                    textCont = "Salesperson's Signature"
                    ' The caption is drawn at a point 3 below the rule, in the 5 pt font. The box
                    ' then closes 1.6 5 pt lines further down.
                    e.Graphics.DrawString(textCont, font5, Brushes.Black, CType(startLeft + 2, Single), CType(tmTop, Single), strformat1)

                    tmTop += CType(1.6 * font5.Height, Integer)
                    e.Graphics.DrawLine(BoldPen, startLeft - 1, tmTop, ExtraSpots + 1, tmTop)

                    e.Graphics.DrawLine(BoldPen, startLeft, pos2, startLeft, tmTop)
                    e.Graphics.DrawLine(BoldPen, ExtraSpots, pos2, ExtraSpots, tmTop)
                    pos2 = tmTop
                    tmLeft = startLeft

                    e.Graphics.DrawLine(BoldPen, startLeft - 1, tmTop, ExtraSpots + 1, tmTop)

                    tmTop += CType(0.2 * font7.Height, Integer)

                    textCont = "VENDOR'S ACCEPTANCE"

                    RectLayout = New RectangleF(tmLeft, tmTop, CType(ExtraLeftpos, Integer), CType(font7.Height, Integer))

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat12)

                    tmTop += CType(1.2 * font7.Height, Integer)
                    e.Graphics.DrawLine(BoldPen, startLeft, tmTop, ExtraSpots, tmTop)

                    tmTop += CType(0.1 * font7.Height, Integer) + 2
                    tmLeft = startLeft
                    textCont = " Dealer Registration No:"

                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, font7b.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)

                    ' Vendor rows use the full column width less the label for their values.
                    ' tmLeft is reset to startLeft at the start of each row.
                    RectLayout = New RectangleF(tmLeft, tmTop, CType(ExtraLeftpos, Integer) - RectLayout.Width, font7.Height)
                    tmLeft = RectLayout.Width + tmLeft
                    textCont = MyView.Item(0).Item("DealerRegNo")
                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)

                    tmTop += CType(1.1 * font7.Height, Integer)
                    e.Graphics.DrawLine(ThinPen, startLeft, tmTop, ExtraSpots, tmTop)

                    tmTop += CType(0.1 * font7.Height, Integer)
                    tmLeft = startLeft
                    textCont = " Name of Official:"

                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, font7b.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)

                    RectLayout = New RectangleF(tmLeft, tmTop, CType(ExtraLeftpos, Integer) - RectLayout.Width, font7.Height)
                    tmLeft = RectLayout.Width + tmLeft
                    textCont = MyView.Item(0).Item("NameOfficial")
                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)

                    tmTop += CType(1.1 * font7.Height, Integer)
                    e.Graphics.DrawLine(ThinPen, startLeft, tmTop, ExtraSpots, tmTop)

                    tmTop += CType(0.1 * font7.Height, Integer)
                    tmLeft = startLeft
                    textCont = " Acceptor's Registration No:"

                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, font7b.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)

                    RectLayout = New RectangleF(tmLeft, tmTop, CType(ExtraLeftpos, Integer) - RectLayout.Width, font7.Height)
                    tmLeft = RectLayout.Width + tmLeft
                    textCont = MyView.Item(0).Item("AcceptorRegNo")
                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)

                    tmTop += CType(1.1 * font7.Height, Integer)
                    StoreTop = tmTop
                    e.Graphics.DrawLine(ThinPen, startLeft, tmTop, ExtraSpots, tmTop)

                    tmTop += CType(0.1 * font7.Height, Integer)
                    tmLeft = startLeft
                    textCont = " Title:"

                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, font7b.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)

                    ' The title cell is half the column, 135 at the example size, less the label.
                    ' The date label and value take the rest of the row.
                    RectLayout = New RectangleF(tmLeft, tmTop, ExtraLeftpos / 2 - RectLayout.Width, font7.Height)
                    tmLeft = RectLayout.Width + tmLeft
                    textCont = MyView.Item(0).Item("Title")
                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)

                    ' The divider between title and date runs 1.2 lines down from the thin rule
                    ' above the row.
                    e.Graphics.DrawLine(ThinPen, tmLeft - 2, StoreTop, tmLeft - 2, StoreTop + CType(1.2 * font7.Height, Integer))

                    textCont = "Date:"
                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, font7b.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)

                    RectLayout = New RectangleF(tmLeft, tmTop, CType(ExtraLeftpos, Integer) - RectLayout.Width, font7.Height)
                    tmLeft = RectLayout.Width + tmLeft
                    textCont = MyView.Item(0).Item("AcceptDate")
                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)

                    tmTop += CType(1.1 * font7.Height, Integer)
                    e.Graphics.DrawLine(ThinPen, startLeft, tmTop, ExtraSpots, tmTop)

                    ' The 15 extra below the date row leaves blank room above the acceptance line,
                    ' like the salesperson signature block.
                    tmTop += CType(0.1 * font7.Height, Integer) + 15
                    tmLeft = startLeft
                    e.Graphics.DrawLine(ThinPen, startLeft + 2, tmTop, ExtraSpots - 2, tmTop)
                    tmTop += 3
                    textCont = "This offer is not binding unless accepted by vendor"
                    ' Drawing at a point with centred alignment centres the text on that x. Here x
                    ' is startLeft + 135, the middle of the 270-wide left column.
                    e.Graphics.DrawString(textCont, font5, Brushes.Black, CType(startLeft + ExtraLeftpos / 2, Single), CType(tmTop, Single), strformat12)

                    tmTop += CType(1.6 * font5.Height, Integer)
                    e.Graphics.DrawLine(BoldPen, startLeft - 1, tmTop, ExtraSpots + 1, tmTop)

                    ' This closes the vendor box, the last of the left column's stacked boxes.
                    ' tmTop is now the lowest point of that column.
                    e.Graphics.DrawLine(BoldPen, startLeft, pos2, startLeft, tmTop)
                    e.Graphics.DrawLine(BoldPen, ExtraSpots, pos2, ExtraSpots, tmTop)

                    ' pos5 now holds the bottom of the whole left column. It is used at the end to
                    ' draw the bold rule across the middle and right columns at this height.
                    pos5 = tmTop
                    ' The middle column starts at the same top as the left column.
                    tmTop = pos21

                    pos2 = tmTop
                    ' The middle column draws from ExtraSpotx to ExtraSpoty, which is 310 to 565
                    ' at the example size. tmLeft starts at its left edge.
                    tmLeft = ExtraSpotx
                    e.Graphics.DrawLine(BoldPen, ExtraSpotx - 1, tmTop, ExtraSpoty + 1, tmTop)

                    tmTop += CType(0.2 * font7.Height, Integer)

                    textCont = "BASIC VEHICLE AND OPTIONS"

                    RectLayout = New RectangleF(tmLeft, tmTop, CType(ExtraRightpos, Integer), CType(font7.Height, Integer))

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat12)

                    tmTop += CType(1.2 * font7.Height, Integer)
                    e.Graphics.DrawLine(BoldPen, ExtraSpotx, tmTop, ExtraSpoty, tmTop)
                    StoreTop = tmTop
                    tmTop += CType(0.2 * font7.Height, Integer) + 2
                    tmLeft = ExtraSpotx + 5

                    ' Amounts in this column start at x + 185 and are 60 wide, right-aligned.
                    ' Example: with ExtraSpotx = 310 they span 495–555, just inside the 565 edge.
                    ' The divider drawn later at ExtraSpotx + 185 lines up with their left edge.
                    textCont = "Basic Vehicle (MSRP)"
                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, sizel.Height)
                    ' The amount rectangle starts 180 past the label's start, which is 185 past
                    ' the column edge. That is the x of the amount divider drawn later.
                    tmLeft += 180

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)

                    ' Positive amounts get a dollar sign and thousands separators, and negatives
                    ' are shown in parentheses. Examples: 1234.5 gives "$1,234.50", -250 gives
                    ' "($250.00)", 0 gives "$0.00".
                    textCont = Format(MyView.Item(0).Item("BasicVehiclePrice"), "$###,##0.00;($###,##0.00)")

                    ' The rectangle is only 1.1 6 pt lines high, but the amount is drawn in 7 pt
                    ' bold. The text's top line fits, and any descenders past the rectangle's
                    ' bottom are clipped.
                    RectLayout = New RectangleF(tmLeft, tmTop, 60, 1.1 * font6b.Height)

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat11)

                    ' Each price row steps 1.2 font6b lines to its rule, then 0.2 lines plus 2 to
                    ' the next text. For example, with a height of 10: 12, then 2 + 2, giving a
                    ' row pitch of 16.
                    tmTop += CType(1.2 * font6b.Height, Integer)
                    e.Graphics.DrawLine(ThinPen, ExtraSpotx, tmTop, ExtraSpoty, tmTop)
                    tmTop += CType(0.2 * font6b.Height, Integer) + 2
                    tmLeft = ExtraSpotx + 5
                    textCont = "Options(MSRP)"
                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, sizel.Height)
                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)

                    tmTop += CType(1.2 * font6b.Height, Integer)
                    e.Graphics.DrawLine(ThinPen, ExtraSpotx, tmTop, ExtraSpoty, tmTop)
                    tmTop += CType(0.2 * font6b.Height, Integer) + 2
                    ' Each option row takes its name from the item's Text and its price from
                    ' SubItems(1). Every item must have that subitem, or the index throws.
                    For i = 0 To ListViewOptions.Items.Count - 1
                        ' The test skips rows already printed on an earlier call, and any row
                        ' whose pitch would reach the totals block. For example, with font6b
                        ' height 10 and pos7 = 700 the limit is 576. A row at tmTop 560 gives 560
                        ' + 14 + 2 = 576, which is not greater, so it is drawn. At 561 it is
                        ' skipped. A skipped row does not move tmTop, so once one row fails the
                        ' limit every later row fails too.
                        If i < printedOptions Or tmTop + 1.4 * font6b.Height + 2 > pos7 - 12.4 * font6b.Height Then Continue For
                        ' Because drawn rows form one unbroken run starting at printedOptions,
                        ' lastOption ends as one past the last drawn index.
                        lastOption = i + 1
                        tmLeft = ExtraSpotx + 5
                        ' The option name comes from the ListView item's Text, which getOptions
                        ' sets from OptionDesc. The price comes from the subitem getOptions adds,
                        ' which is already formatted as "0.00".
                        textCont = ListViewOptions.Items(i).Text

                        sizel = e.Graphics.MeasureString(textCont, font7b)
                        RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, sizel.Height)
                        tmLeft += 180

                        e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)

                        ' Val reads only the leading number in the text. Examples: "499.99" gives
                        ' 499.99, "1,200" gives 1 because it stops at the comma, and "$500" gives
                        ' 0.
                        textCont = Format(Val(ListViewOptions.Items(i).SubItems(1).Text), "$###,##0.00;($###,##0.00)")

                        ' Option prices use the same 60-wide right-aligned rectangle as the basic
                        ' price, in the regular 7 pt font rather than the bold one.
                        RectLayout = New RectangleF(tmLeft, tmTop, 60, 1.1 * font6b.Height)

                        e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat11)

                        tmTop += CType(1.2 * font6b.Height, Integer)
                        e.Graphics.DrawLine(ThinPen, ExtraSpotx, tmTop, ExtraSpoty, tmTop)
                        tmTop += CType(0.2 * font6b.Height, Integer) + 2
                    Next
                    ' HasMorePages asks for another PrintPage call when the run stopped before the
                    ' last option. For example, with 10 options and rows 0 to 5 drawn, lastOption
                    ' is 6, which is less than 10, so another page is requested.
                    e.HasMorePages = lastOption < ListViewOptions.Items.Count
                    ' printedOptions lives outside this method, so its value carries into the next
                    ' PrintPage call, where the loop skips every index below it. When the last
                    ' option has been drawn, it is reset to 0 so the next print job starts from
                    ' the first option.
                    printedOptions = If(e.HasMorePages, lastOption, 0)
                    ' The totals block is pinned to pos7, the bottom of the comments area in the
                    ' left column. It is not placed after the options list. Each option row takes
                    ' 1.2 font6b heights plus 0.2 more plus 2, and the rows that would reach this
                    ' block are left to the next page.
                    tmTop = CType(pos7 - 12.4 * font6b.Height, Integer)
                    e.Graphics.DrawLine(ThinPen, ExtraSpotx, tmTop, ExtraSpoty, tmTop)
                    tmTop += CType(0.2 * font6b.Height, Integer) + 2
                    tmLeft = ExtraSpotx + 5

                    textCont = "Total Basic Vehicle (MSRP)"
                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    ' The label rectangle is two lines high, although the second line, "and
                    ' optional extras price", is drawn separately below it.
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, 2 * sizel.Height)
                    tmLeft += 180

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)

                    ' Every money value on this page, including this total, comes precomputed from
                    ' the record. Nothing here adds up the option prices or checks that the totals
                    ' agree.
                    textCont = Format(MyView.Item(0).Item("TotalBasicOptions"), "$###,##0.00;($###,##0.00)")

                    RectLayout = New RectangleF(tmLeft, tmTop, 60, 1.1 * font6b.Height)

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat11)

                    ' The sub-caption goes one font6b line plus 2 below the total. The rule then
                    ' follows 1.2 lines further down.
                    tmTop += CType(1 * font6b.Height + 2, Integer)
                    tmLeft = ExtraSpotx + 5
                    textCont = "and optional extras price"
                    sizel = e.Graphics.MeasureString(textCont, font6b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, 2 * sizel.Height)
                    tmLeft += 180

                    e.Graphics.DrawString(textCont, font6b, Brushes.Black, RectLayout, strformat1)

                    tmTop += CType(1.2 * font6b.Height, Integer)
                    e.Graphics.DrawLine(ThinPen, ExtraSpotx, tmTop, ExtraSpoty, tmTop)

                    tmTop += CType(0.2 * font6b.Height, Integer) + 2
                    tmLeft = ExtraSpotx + 5
                    textCont = "Pre-Delivery Expense"
                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, sizel.Height)
                    tmLeft += 180

                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)

                    textCont = Format(MyView.Item(0).Item("PreDelExp"), "$###,##0.00;($###,##0.00)")

                    RectLayout = New RectangleF(tmLeft, tmTop, 60, 1.1 * font6b.Height)

                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat11)

                    tmTop += CType(1.2 * font6b.Height, Integer)
                    e.Graphics.DrawLine(ThinPen, ExtraSpotx, tmTop, ExtraSpoty, tmTop)
                    tmTop += CType(0.2 * font6b.Height, Integer) + 2
                    tmLeft = ExtraSpotx + 5
                    textCont = "Discount"
                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, 2 * sizel.Height)
                    tmLeft += 180

                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)

                    ' Discount is printed as stored. A negative value shows in parentheses, a
                    ' positive one with a dollar sign.
                    textCont = Format(MyView.Item(0).Item("Discount"), "$###,##0.00;($###,##0.00)")

                    RectLayout = New RectangleF(tmLeft, tmTop, 60, 1.1 * font6b.Height)

                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat11)

                    tmTop += CType(1.2 * font6b.Height, Integer)
                    e.Graphics.DrawLine(ThinPen, ExtraSpotx, tmTop, ExtraSpoty, tmTop)
                    tmTop += CType(0.2 * font6b.Height, Integer) + 2
                    tmLeft = ExtraSpotx + 5
                    textCont = "TOTAL SALE PRICE"
                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, 2 * sizel.Height)
                    tmLeft += 180

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)

                    textCont = Format(MyView.Item(0).Item("TotalSalePrice"), "$###,##0.00;($###,##0.00)")

                    RectLayout = New RectangleF(tmLeft, tmTop, 60, 1.1 * font6b.Height)

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat11)

                    ' No thin rule is drawn under TOTAL SALE PRICE. The bold top rule of the
                    ' financing box just below closes this section.
                    tmTop += CType(1.2 * font6b.Height, Integer)
                    tmTop += CType(0.2 * font6b.Height, Integer) + 2
                    ' The amount-column divider runs from below the title to the end of the price
                    ' rows.
                    e.Graphics.DrawLine(ThinPen, ExtraSpotx + 185, StoreTop, ExtraSpotx + 185, tmTop)

                    ' The middle column's bold sides run from pos2, which is still pos21, the
                    ' common top, down to the end of the price rows.
                    e.Graphics.DrawLine(BoldPen, ExtraSpotx, pos2, ExtraSpotx, tmTop)

                    e.Graphics.DrawLine(BoldPen, ExtraSpoty, pos2, ExtraSpoty, tmTop)
                    tmTop += CType(0.1 * font7.Height, Integer)
                    ' pos2 now marks the financing box's top. Its sides are drawn after the
                    ' initials line, and the warranty box's bold top closes it.
                    pos2 = tmTop
                    tmLeft = ExtraSpotx
                    e.Graphics.DrawLine(BoldPen, ExtraSpotx - 1, tmTop, ExtraSpoty + 1, tmTop)

                    tmTop += CType(0.2 * font7.Height, Integer)

                    textCont = "TERMS OF FINANCING"

                    RectLayout = New RectangleF(tmLeft, tmTop, CType(ExtraRightpos, Integer), CType(font7b.Height, Integer))

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat12)

                    tmTop += CType(1.2 * font7b.Height, Integer)
                    ' StoreTop is taken before the bold rule under the title, so the first row's
                    ' divider starts at that rule.
                    StoreTop = tmTop
                    e.Graphics.DrawLine(BoldPen, ExtraSpotx, tmTop, ExtraSpoty, tmTop)
                    tmTop += CType(0.2 * font7.Height, Integer) + 2
                    textCont = " Amount of Payments:"

                    sizel = e.Graphics.MeasureString(textCont, font6b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, sizel.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    e.Graphics.DrawString(textCont, font6b, Brushes.Black, RectLayout, strformat1)

                    textCont = Format(MyView.Item(0).Item("AmountPayments"), "$###,##0.00;($###,##0.00)")
                    ' The payment amount takes half the column less the label plus 10. tmLeft then
                    ' moves 10 past it, which sets where the divider falls.
                    RectLayout = New RectangleF(tmLeft, tmTop, ExtraRightpos / 2 - sizel.Width + 10, font7b.Height)
                    tmLeft += RectLayout.Width + 10
                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)

                    ' The divider runs from StoreTop to 1.5 lines plus 2 below it, which is the
                    ' depth of the first financing row.
                    e.Graphics.DrawLine(ThinPen, tmLeft - 2, StoreTop, tmLeft - 2, StoreTop + CType(1.5 * font7.Height, Integer) + 2)

                    textCont = " No.of Payments:"
                    sizel = e.Graphics.MeasureString(textCont, font6b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, sizel.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    e.Graphics.DrawString(textCont, font6b, Brushes.Black, RectLayout, strformat1)

                    ' The number of payments is printed as stored, with no currency format, unlike
                    ' the payment amount beside it.
                    textCont = MyView.Item(0).Item("NoPayments")
                    ' The second cell's width is the full column less the label, so with tmLeft
                    ' already past the first cell it runs past ExtraSpoty.
                    RectLayout = New RectangleF(tmLeft, tmTop, ExtraRightpos - RectLayout.Width, font7b.Height)
                    tmLeft = RectLayout.Width + tmLeft
                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)

                    tmTop += CType(1.2 * font7.Height, Integer) + 1
                    StoreTop = tmTop
                    e.Graphics.DrawLine(ThinPen, ExtraSpotx, tmTop, ExtraSpoty, tmTop)
                    tmLeft = ExtraSpotx
                    tmTop += CType(0.2 * font7.Height, Integer) + 1

                    textCont = " Payments Start On:"
                    sizel = e.Graphics.MeasureString(textCont, font6b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, sizel.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    e.Graphics.DrawString(textCont, font6b, Brushes.Black, RectLayout, strformat1)

                    textCont = MyView.Item(0).Item("PaymentsStart")
                    ' The start date cell is half the column less the label plus 20, 10 more than
                    ' the payment amount cell above.
                    RectLayout = New RectangleF(tmLeft, tmTop, ExtraRightpos / 2 - sizel.Width + 20, font7b.Height)
                    tmLeft = RectLayout.Width + tmLeft
                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)

                    e.Graphics.DrawLine(ThinPen, tmLeft - 2, StoreTop, tmLeft - 2, StoreTop + CType(1.3 * font7.Height, Integer) + 1)

                    textCont = " Credit Approval:"
                    sizel = e.Graphics.MeasureString(textCont, font6b)
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, sizel.Height)
                    tmLeft = RectLayout.Width + tmLeft

                    e.Graphics.DrawString(textCont, font6b, Brushes.Black, RectLayout, strformat1)

                    textCont = MyView.Item(0).Item("CreditApproval")
                    RectLayout = New RectangleF(tmLeft, tmTop, ExtraRightpos - RectLayout.Width, font7b.Height)
                    tmLeft = RectLayout.Width + tmLeft
                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)

                    tmTop += CType(1.1 * font7.Height, Integer)
                    e.Graphics.DrawLine(ThinPen, ExtraSpotx, tmTop, ExtraSpoty, tmTop)

                    ' The disclosure sentence is placed 1.1 lines below the rule with no rule
                    ' under it, so it reads as a note inside the box.
                    tmTop += CType(1.1 * font7.Height, Integer)
                    tmLeft = ExtraSpotx + 2
                    textCont = "Customer has received the financing disclosure statement from the lending institution"
                    sizel = e.Graphics.MeasureString(textCont, font6)
                    ' The text is given the column less 5, which is 250 at the example size, and
                    ' two 6 pt lines.
                    RectLayout = New RectangleF(tmLeft, tmTop, CType(ExtraRightpos - 5, Integer), sizel.Height * 2)

                    e.Graphics.DrawString(textCont, font6, Brushes.Black, RectLayout, strformat1)

                    tmTop += CType(2.2 * font7.Height, Integer)

                    tmLeft = ExtraSpotx + 2

                    ' tmLeft moves past the measured width of the longer of the two lines, so the
                    ' tick boxes sit to its right. The rectangle itself is two-thirds of the
                    ' column wide.
                    textCont = "Will the dealer or salesperson receive any" + vbNewLine + "incentive for the financing of this vehicle?"
                    sizel = e.Graphics.MeasureString(textCont, font6)
                    ' The question's rectangle is two-thirds of the column, 510 / 3 = 170 at the
                    ' example size, and two lines high.
                    RectLayout = New RectangleF(tmLeft, tmTop, (ExtraRightpos * 2) / 3, sizel.Height * 2)
                    tmLeft += sizel.Width + 2

                    e.Graphics.DrawString(textCont, font6, Brushes.Black, RectLayout, strformat1)

                    ' Both incentive boxes come from FinIncentiveYes alone. "No" is ticked
                    ' whenever "Yes" is not.
                    If FinIncentiveYes.Checked Then
                        CheckImage = Image.FromFile(Application.StartupPath & "/checked.bmp")
                    Else
                        CheckImage = Image.FromFile(Application.StartupPath & "/unchecked.bmp")
                    End If

                    e.Graphics.DrawImage(CheckImage, tmLeft, tmTop + 3)
                    e.Graphics.DrawString("Yes", font7b, Brushes.Black, CType(tmLeft + CheckImage.Width + 2, Single), CType(tmTop + 3, Single))

                    ' The "No" box is placed 30 past the "Yes" box's right edge. The "Yes" label
                    ' sits in that gap.
                    tmLeft = tmLeft + CheckImage.Width + 30
                    If FinIncentiveYes.Checked = False Then
                        CheckImage = Image.FromFile(Application.StartupPath & "/checked.bmp")
                    Else
                        CheckImage = Image.FromFile(Application.StartupPath & "/unchecked.bmp")
                    End If

                    e.Graphics.DrawImage(CheckImage, tmLeft, tmTop + 4)
                    e.Graphics.DrawString("No", font7b, Brushes.Black, CType(tmLeft + CheckImage.Width + 2, Single), CType(tmTop + 4, Single))
                    tmTop += CType(2.2 * font7.Height, Integer)

                    tmLeft = ExtraSpotx + 2

                    textCont = "Purchaser's Initials"

                    sizel = e.Graphics.MeasureString(textCont, font6b)
                    RectLayout = New RectangleF(tmLeft, tmTop, ExtraRightpos / 2, sizel.Height)
                    tmLeft += sizel.Width + 2

                    e.Graphics.DrawString(textCont, font6, Brushes.Black, RectLayout, strformat1)
                    ' The initials blank is drawn as underscore text in the 6 pt font, right after
                    ' the label's measured width plus 2. It is not drawn as a line.
                    textCont = "______________"
                    sizel = e.Graphics.MeasureString(textCont, font6b)
                    RectLayout = New RectangleF(tmLeft, tmTop, ExtraRightpos / 2, sizel.Height)
                    e.Graphics.DrawString(textCont, font6, Brushes.Black, RectLayout, strformat1)

                    ' The box closes 2.1 font6b lines below the initials row.
                    tmTop += CType(2.1 * font6b.Height, Integer)
                    ' Only the sides are drawn here. The bold top rule of the warranty box just
                    ' below closes this box.
                    e.Graphics.DrawLine(BoldPen, ExtraSpotx, pos2, ExtraSpotx, tmTop)
                    e.Graphics.DrawLine(BoldPen, ExtraSpoty, pos2, ExtraSpoty, tmTop)
                    tmTop += CType(0.1 * font7.Height, Integer)
                    ' pos2 now marks the warranty box's top. The box's sides run from here once
                    ' the details are drawn.
                    pos2 = tmTop
                    tmLeft = ExtraSpotx
                    e.Graphics.DrawLine(BoldPen, ExtraSpotx - 1, tmTop, ExtraSpoty + 1, tmTop)

                    tmTop += CType(0.2 * font7.Height, Integer)

                    textCont = "EXTENDED WARRANTY"

                    RectLayout = New RectangleF(tmLeft, tmTop, CType(ExtraRightpos, Integer), CType(font7.Height, Integer))

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat12)

                    tmTop += CType(1.2 * font7.Height, Integer)
                    e.Graphics.DrawLine(BoldPen, ExtraSpotx, tmTop, ExtraSpoty, tmTop)

                    tmTop += CType(0.2 * font7.Height, Integer) + 2

                    textCont = "  Is there an extended warranty on this" + vbNewLine + "  vehicle? If Yes, complete this section."

                    sizel = e.Graphics.MeasureString(textCont, font6b)
                    ' The two-line question is measured with its line break, so tmLeft moves past
                    ' the wider of its two lines before the tick boxes.
                    RectLayout = New RectangleF(tmLeft, tmTop, sizel.Width, 2 * sizel.Height)
                    tmLeft += RectLayout.Width + 2

                    e.Graphics.DrawString(textCont, font6b, Brushes.Black, RectLayout, strformat1)

                    ' The Yes/No ticks come from the WarrYes control, while the terms text below
                    ' comes from the record's ExtWarr column. The two are not tied together here.
                    If WarrYes.Checked Then
                        CheckImage = Image.FromFile(Application.StartupPath & "/checked.bmp")
                    Else
                        CheckImage = Image.FromFile(Application.StartupPath & "/unchecked.bmp")
                    End If

                    e.Graphics.DrawImage(CheckImage, tmLeft, tmTop + 3)
                    e.Graphics.DrawString("Yes", font7b, Brushes.Black, CType(tmLeft + CheckImage.Width + 2, Single), CType(tmTop + 3, Single))

                    tmLeft = tmLeft + CheckImage.Width + 30
                    If WarrYes.Checked = False Then
                        CheckImage = Image.FromFile(Application.StartupPath & "/checked.bmp")
                    Else
                        CheckImage = Image.FromFile(Application.StartupPath & "/unchecked.bmp")
                    End If

                    e.Graphics.DrawImage(CheckImage, tmLeft, tmTop + 4)
                    e.Graphics.DrawString("No", font7b, Brushes.Black, CType(tmLeft + CheckImage.Width + 2, Single), CType(tmTop + 4, Single))

                    ' The tick row steps 2.3 font6b lines, enough for the two-line question,
                    ' before the thin rule.
                    tmTop += CType(2.3 * font6b.Height, Integer)
                    e.Graphics.DrawLine(ThinPen, ExtraSpotx, tmTop, ExtraSpoty, tmTop)
                    tmTop += CType(0.3 * font6b.Height, Integer)

                    tmLeft = ExtraSpotx
                    ' The terms are joined as stored, with no number formatting. Example: 36 and
                    ' 60000 give "36 Months or 60000 KM". When ExtWarr is False both lines print
                    ' empty, but their space is still taken so nothing below moves.
                    If MyView.Item(0).Item("ExtWarr") Then
                        textCont = MyView.Item(0).Item("ExtWarrMonths") & " Months or " & MyView.Item(0).Item("ExtWarrKM") & " KM"
                    Else
                        textCont = ""
                    End If
                    ' The terms line is centred across the whole column in bold 7 pt. The
                    ' "(whichever comes first)" note is centred one line below it.
                    RectLayout = New RectangleF(tmLeft, tmTop, CType(ExtraRightpos, Integer), CType(font7b.Height, Integer))
                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat12)
                    tmTop += CType(1 * font7.Height, Integer)
                    If MyView.Item(0).Item("ExtWarr") Then
                        textCont = "(whichever comes first)"
                    Else
                        textCont = ""
                    End If

                    RectLayout = New RectangleF(tmLeft, tmTop, CType(ExtraRightpos, Integer), CType(font6.Height, Integer))
                    e.Graphics.DrawString(textCont, font6, Brushes.Black, RectLayout, strformat12)
                    tmTop += CType(1.1 * font6.Height, Integer)
                    tmLeft = ExtraSpotx
                    textCont = "Details"
                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, CType(tmLeft + 3, Single), CType(tmTop, Single), strformat1)

                    tmTop += CType(font7.Height, Integer)
                    ' ExtWarrDetails is drawn 3 in from the column edge in a rectangle two 7 pt
                    ' lines high. Longer details are clipped.
                    textCont = MyView.Item(0).Item("ExtWarrDetails")

                    RectLayout = New RectangleF(CType(tmLeft + 3, Integer), CType(tmTop, Integer), CType(ExtraRightpos - 3, Integer), CType(2 * font7.Height, Integer))
                    e.Graphics.DrawString(textCont, font7, Brushes.Black, RectLayout, strformat1)

                    tmTop += CType(2.2 * font7.Height, Integer)

                    ' This closes the warranty box, the last box in the middle column. Its sides
                    ' run from pos2, the warranty top.
                    e.Graphics.DrawLine(BoldPen, ExtraSpotx - 1, tmTop, ExtraSpoty + 1, tmTop)

                    e.Graphics.DrawLine(BoldPen, ExtraSpotx, pos2, ExtraSpotx, tmTop)
                    e.Graphics.DrawLine(BoldPen, ExtraSpoty, pos2, ExtraSpoty, tmTop)
                    ' SALES FINAL sits 1.5 lines below the warranty box, outside any box. Its text
                    ' spans the middle and right columns.
                    tmTop += CType(1.5 * font7.Height, Integer)

                    textCont = "SALES FINAL "
                    sizel = e.Graphics.MeasureString(textCont, font7b)
                    RectLayout = New RectangleF(tmLeft + 2, tmTop, sizel.Width, font7b.Height)
                    ' tmLeft moves past the label's width plus 5, and the sentence starts 5
                    ' further on. The label's own rectangle starts 2 in from tmLeft.
                    tmLeft += RectLayout.Width + 5

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)

                    textCont = "Please review the entire contract, including all attached statements,"

                    ' The closing text spans the middle and right columns together.
                    RectLayout = New RectangleF(tmLeft + 5, tmTop, ExtraRightpos + ExtraRight2pos - RectLayout.Width, font8.Height)

                    e.Graphics.DrawString(textCont, font8, Brushes.Black, RectLayout, strformat1)
                    tmLeft = ExtraSpotx
                    tmTop += CType(font7.Height, Integer)

                    textCont = "before signing.  This contract is final and binding once you have signed it, unless the motor vehicle dealer has failed to comply with certain legal obligations."

                    ' The rest of the paragraph is given three 8 pt lines across both columns, 455
                    ' - 2 = 453 at the example size, starting 2 in from ExtraSpotx.
                    RectLayout = New RectangleF(tmLeft + 2, tmTop, CType(ExtraRightpos + ExtraRight2pos - 2, Integer), CType(3 * font8.Height, Integer))

                    e.Graphics.DrawString(textCont, font8, Brushes.Black, RectLayout, strformat1)

                    ' From here to PosStore nothing is drawn. The steps only walk tmTop past the
                    ' closing paragraph, so that PosStore, where the footer line goes, sits at a
                    ' fixed distance below it. That distance is 2 font6 + font5 + font6 + 1.5
                    ' font6 + 2 × 1.6 font5 + 1.1 font6b heights, each step rounded to a whole
                    ' number as it is added.
                    pos1 = tmTop

                    tmTop += CType(2 * font6.Height + font5.Height, Integer)
                    tmLeft = ExtraSpotx
                    tmTop += font6.Height
                    pos1 = tmTop

                    tmLeft += (ExtraRightpos + ExtraRight2pos) / 2 + 10
                    tmTop += 1.5 * font6.Height
                    tmTop += CType(1.6 * font5.Height, Integer)
                    tmTop += CType(1.6 * font5.Height, Integer)
                    tmTop += CType(1.1 * font6b.Height, Integer)
                    ' PosStore is computed while the middle column is drawn, and it is used only
                    ' for the footer after the settlement column. Changing the closing paragraph's
                    ' position therefore moves the footer.
                    Dim PosStore As Integer = tmTop

                    ' The settlement column also starts at the shared top pos21.
                    tmTop = pos21
                    ' pos2 marks the settlement box's top. Its outer sides are drawn from here
                    ' once the TOTAL block is done.
                    pos2 = tmTop
                    tmLeft = ExtraSpoty
                    ' The settlement box's top runs from ExtraSpoty - 1 to tmRight + 1, which is
                    ' 564 to 766 at the example size.
                    e.Graphics.DrawLine(BoldPen, ExtraSpoty - 1, tmTop, tmRight + 1, tmTop)

                    tmTop += CType(0.2 * font7.Height, Integer)

                    textCont = "TERMS OF SETTLEMENT"

                    ' The title is centred across ExtraRight2pos, which is tmRight - 565, 200 at
                    ' the example size.
                    RectLayout = New RectangleF(tmLeft, tmTop, CType(ExtraRight2pos, Integer), CType(font7.Height, Integer))

                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat12)

                    tmTop += CType(1.2 * font7.Height, Integer)
                    ' pos1 marks the top of the numbered rows. The label/amount divider at
                    ' ExtraSpoty + 140 is drawn down from here after row 26.
                    pos1 = tmTop
                    e.Graphics.DrawLine(BoldPen, ExtraSpoty, tmTop, tmRight, tmTop)

                    tmTop += CType(0.1 * font7.Height, Integer)
                    tmTop += CType(0.5 * font6.Height, Integer)

                    textCont = "1. TOTAL SALE PRICE"

                    ' Every settlement row uses the same grid: a label 138 wide at the column's
                    ' left edge plus 2, and an amount 60 wide at plus 140, right-aligned. Together
                    ' these span 200, which equals ExtraRight2pos only when the drawing area is
                    ' 725 wide, as on an 850 × 1100 page. On other page sizes the amounts do not
                    ' line up with the right edge of the box.
                    RectLayout = New RectangleF(tmLeft + 2, tmTop, CType(138, Integer), font6.Height)
                    e.Graphics.DrawString(textCont, font6, Brushes.Black, RectLayout, strformat1)

                    ' Row 1 prints the SellingPrice column, while the middle column's TOTAL SALE
                    ' PRICE line prints TotalSalePrice. The two are separate fields in the record.
                    textCont = Format(MyView.Item(0).Item("SellingPrice"), "$###,##0.00;($###,##0.00)")

                    RectLayout = New RectangleF(CType(tmLeft + 140, Integer), CType(tmTop, Integer), CType(60, Integer), font7b.Height)
                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat11)

                    ' A plain row's label and amount both start half a 6 pt line below the rule,
                    ' and the next rule is 1.5 font6b lines below that. For example, with both
                    ' heights 10: text at top + 5, next rule at top + 20.
                    tmTop += CType(1.5 * font6b.Height, Integer)
                    e.Graphics.DrawLine(ThinPen, ExtraSpoty, tmTop, tmRight, tmTop)

                    tmTop += CType(0.5 * font6.Height, Integer)
                    textCont = "2. EXTENDED WARRANTY"
                    RectLayout = New RectangleF(tmLeft + 2, tmTop, CType(138, Integer), font6.Height)
                    e.Graphics.DrawString(textCont, font6, Brushes.Black, RectLayout, strformat1)

                    textCont = Format(MyView.Item(0).Item("WarrPrice"), "$###,##0.00;($###,##0.00)")

                    RectLayout = New RectangleF(CType(tmLeft + 140, Integer), CType(tmTop, Integer), CType(60, Integer), font7b.Height)
                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat11)
                    tmTop += CType(1.5 * font6b.Height, Integer)
                    e.Graphics.DrawLine(ThinPen, ExtraSpoty, tmTop, tmRight, tmTop)

                    tmTop += CType(0.5 * font6.Height, Integer)

                    textCont = "3. FREIGHT"

                    RectLayout = New RectangleF(CType(tmLeft + 2, Integer), tmTop, CType(138, Integer), font6.Height)
                    e.Graphics.DrawString(textCont, font6, Brushes.Black, RectLayout, strformat1)

                    textCont = Format(MyView.Item(0).Item("Freight"), "$###,##0.00;($###,##0.00)")

                    RectLayout = New RectangleF(CType(tmLeft + 140, Integer), CType(tmTop, Integer), CType(60, Integer), font7b.Height)
                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat11)
                    tmTop += CType(1.5 * font6b.Height, Integer)
                    e.Graphics.DrawLine(ThinPen, ExtraSpoty, tmTop, tmRight, tmTop)

                    tmTop += CType(0.5 * font6.Height, Integer)
                    ' Rows 4 and 6 take their label from the record. The number prefix is fixed,
                    ' so the row numbering stays the same whatever the description is.
                    textCont = "4. " & MyView.Item(0).Item("ExtraDescr1")
                    RectLayout = New RectangleF(tmLeft + 2, tmTop, CType(138, Integer), font6.Height)
                    e.Graphics.DrawString(textCont, font6, Brushes.Black, RectLayout, strformat1)

                    ' A row with an empty description prints only its number and leaves the amount
                    ' blank.
                    If MyView.Item(0).Item("ExtraDescr1") = "" Then
                        textCont = ""
                    Else
                        textCont = Format(MyView.Item(0).Item("Extra1"), "$###,##0.00;($###,##0.00)")
                    End If
                    RectLayout = New RectangleF(CType(tmLeft + 140, Integer), CType(tmTop, Integer), CType(60, Integer), font7b.Height)
                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat11)

                    tmTop += CType(1.5 * font6b.Height, Integer)
                    e.Graphics.DrawLine(ThinPen, ExtraSpoty, tmTop, tmRight, tmTop)

                    tmTop += CType(0.5 * font6.Height, Integer)
                    ' The administration fee printed here is the AdminFee column of the record.
                    ' QuoteNV_Load also reads AdminFeeStr from options.txt, but it is not used on
                    ' this page.
                    textCont = "5. ADMINISTRATION FEE"
                    RectLayout = New RectangleF(tmLeft + 2, tmTop, CType(138, Integer), font6.Height)
                    e.Graphics.DrawString(textCont, font6, Brushes.Black, RectLayout, strformat1)

                    textCont = Format(MyView.Item(0).Item("AdminFee"), "$###,##0.00;($###,##0.00)")

                    RectLayout = New RectangleF(CType(tmLeft + 140, Integer), CType(tmTop, Integer), CType(60, Integer), font7b.Height)
                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat11)
                    tmTop += CType(1.5 * font6b.Height, Integer)
                    e.Graphics.DrawLine(ThinPen, ExtraSpoty, tmTop, tmRight, tmTop)

                    tmTop += CType(0.5 * font6.Height, Integer)
                    textCont = "6. " & MyView.Item(0).Item("ExtraDescr2")
                    RectLayout = New RectangleF(tmLeft + 2, tmTop, CType(138, Integer), font6.Height)
                    e.Graphics.DrawString(textCont, font6, Brushes.Black, RectLayout, strformat1)
                    If MyView.Item(0).Item("ExtraDescr2") = "" Then
                        textCont = ""
                    Else
                        textCont = Format(MyView.Item(0).Item("Extra2"), "$###,##0.00;($###,##0.00)")
                    End If
                    RectLayout = New RectangleF(CType(tmLeft + 140, Integer), CType(tmTop, Integer), CType(60, Integer), font7b.Height)
                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat11)
                    tmTop += CType(1.5 * font6b.Height, Integer)
                    e.Graphics.DrawLine(ThinPen, ExtraSpoty, tmTop, tmRight, tmTop)

                    ' Caption rows carry a small bold caption above the numbered label. Example:
                    ' with font6.Height 10 and font5b.Height 8, the caption is drawn at row top +
                    ' 2. The next step adds CType(5) - 2 = 3, so the amount lands at top + 5, the
                    ' same offset plain rows use. The label then goes at top + 10, a full font6
                    ' line below the row top.
                    tmTop += font6.Height - font5b.Height
                    textCont = "     GST REGISTRANTS ONLY"
                    RectLayout = New RectangleF(tmLeft + 2, tmTop, CType(138, Integer), font6.Height)
                    e.Graphics.DrawString(textCont, font5b, Brushes.Black, RectLayout, strformat1)

                    ' Subtracting the caption offset here brings the amount back to top + 5, the
                    ' same height as in plain rows. It is drawn above the label, which goes half a
                    ' line lower.
                    tmTop += CType(0.5 * font6.Height, Integer) - (font6.Height - font5b.Height)
                    textCont = Format(MyView.Item(0).Item("Subtotal"), "$###,##0.00;($###,##0.00)")

                    RectLayout = New RectangleF(CType(tmLeft + 140, Integer), CType(tmTop, Integer), CType(60, Integer), font7b.Height)
                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat11)

                    ' The label goes half a 6 pt line below the amount, so the amount lines up
                    ' with the caption line rather than with the label.
                    tmTop += CType(0.5 * font6.Height, Integer)
                    textCont = "7. SUB-TOTAL GST TAXABLE"
                    RectLayout = New RectangleF(tmLeft + 2, tmTop, CType(138, Integer), font6.Height)
                    e.Graphics.DrawString(textCont, font6, Brushes.Black, RectLayout, strformat1)

                    ' The label on this row already sits half a line lower, so the row closes
                    ' after one font6b height instead of the 1.5 used by plain rows.
                    tmTop += 1 * font6b.Height
                    e.Graphics.DrawLine(ThinPen, ExtraSpoty, tmTop, tmRight, tmTop)

                    tmTop += CType(0.5 * font6.Height, Integer)
                    textCont = "8. TRADE-IN ALLOWANCE"
                    RectLayout = New RectangleF(tmLeft + 2, tmTop, CType(138, Integer), font6.Height)
                    e.Graphics.DrawString(textCont, font6, Brushes.Black, RectLayout, strformat1)

                    textCont = Format(MyView.Item(0).Item("TradeIn"), "$###,##0.00;($###,##0.00)")

                    RectLayout = New RectangleF(CType(tmLeft + 140, Integer), CType(tmTop, Integer), CType(60, Integer), font7b.Height)
                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat11)

                    tmTop += CType(1.5 * font6b.Height, Integer)
                    e.Graphics.DrawLine(ThinPen, ExtraSpoty, tmTop, tmRight, tmTop)

                    tmTop += CType(0.5 * font6.Height, Integer)
                    textCont = "9. NET DIFFERENCE"
                    RectLayout = New RectangleF(tmLeft + 2, tmTop, CType(138, Integer), font6.Height)
                    e.Graphics.DrawString(textCont, font6, Brushes.Black, RectLayout, strformat1)

                    textCont = Format(MyView.Item(0).Item("NetDiff"), "$###,##0.00;($###,##0.00)")

                    RectLayout = New RectangleF(CType(tmLeft + 140, Integer), CType(tmTop, Integer), CType(60, Integer), font7b.Height)
                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat11)

                    tmTop += CType(1.5 * font6b.Height, Integer)
                    e.Graphics.DrawLine(ThinPen, ExtraSpoty, tmTop, tmRight, tmTop)

                    tmTop += CType(0.5 * font6.Height, Integer)
                    textCont = "10. PST ON NET DIFFERENCE"
                    RectLayout = New RectangleF(tmLeft + 2, tmTop, CType(138, Integer), font6.Height)
                    e.Graphics.DrawString(textCont, font6, Brushes.Black, RectLayout, strformat1)

                    textCont = Format(MyView.Item(0).Item("PSTNetDiff"), "$###,##0.00;($###,##0.00)")

                    RectLayout = New RectangleF(CType(tmLeft + 140, Integer), CType(tmTop, Integer), CType(60, Integer), font7b.Height)
                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat11)

                    tmTop += CType(1.5 * font6b.Height, Integer)
                    e.Graphics.DrawLine(ThinPen, ExtraSpoty, tmTop, tmRight, tmTop)

                    ' This caption offset includes 1.2 font6 heights instead of 1, so the row sits
                    ' lower than row 7's. With font6 height 10 and font5b height 8: caption at top
                    ' + 4, amount at top + 7, label at top + 12, closing rule at top + 24, which
                    ' is 4 deeper than row 7.
                    tmTop += 1.2 * font6.Height - font5b.Height
                    textCont = "        GST REGISTRANTS ONLY"
                    RectLayout = New RectangleF(tmLeft + 2, tmTop, CType(138, Integer), font6.Height)
                    e.Graphics.DrawString(textCont, font5b, Brushes.Black, RectLayout, strformat1)
                    tmTop += CType(0.5 * font6.Height, Integer) - (font6.Height - font5b.Height)
                    ' Both GST rows print whatever the record holds. Nothing here blanks the one
                    ' that does not match the GSTNonReg choice; the small captions tell the reader
                    ' which applies.
                    textCont = Format(MyView.Item(0).Item("GSTSubtotal"), "$###,##0.00;($###,##0.00)")

                    RectLayout = New RectangleF(CType(tmLeft + 140, Integer), CType(tmTop, Integer), CType(60, Integer), font7b.Height)
                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat11)

                    tmTop += CType(0.5 * font6.Height, Integer)
                    ' Row 11's label follows half a line below the amount, like row 7, and the row
                    ' closes 1.2 font6b lines later.
                    textCont = "11. GST ON SUB-TOTAL (7)"
                    RectLayout = New RectangleF(tmLeft + 2, tmTop, CType(138, Integer), font6.Height)
                    e.Graphics.DrawString(textCont, font6, Brushes.Black, RectLayout, strformat1)

                    tmTop += CType(1.2 * font6b.Height, Integer)
                    e.Graphics.DrawLine(ThinPen, ExtraSpoty, tmTop, tmRight, tmTop)

                    ' Row 12 goes back to the plain caption offset. With heights 10 and 8: caption
                    ' at top + 2, amount at top + 5, label at top + 10, rule at top + 22.
                    tmTop += font6.Height - font5b.Height
                    textCont = "        GST NON-REGISTRANTS ONLY"
                    RectLayout = New RectangleF(tmLeft + 2, tmTop, CType(138, Integer), font6.Height)
                    e.Graphics.DrawString(textCont, font5b, Brushes.Black, RectLayout, strformat1)
                    tmTop += CType(0.5 * font6.Height, Integer) - (font6.Height - font5b.Height)
                    textCont = Format(MyView.Item(0).Item("GSTNetDiff"), "$###,##0.00;($###,##0.00)")

                    RectLayout = New RectangleF(CType(tmLeft + 140, Integer), CType(tmTop, Integer), CType(60, Integer), font7b.Height)
                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat11)

                    tmTop += CType(0.5 * font6.Height, Integer)
                    textCont = "12. GST ON NET DIFFERENCE (9)"
                    ' This label's rectangle is 140 wide instead of 138, so it reaches the divider
                    ' at ExtraSpoty + 140.
                    RectLayout = New RectangleF(tmLeft + 2, tmTop, CType(140, Integer), font6.Height)
                    e.Graphics.DrawString(textCont, font6, Brushes.Black, RectLayout, strformat1)

                    tmTop += CType(1.2 * font6b.Height, Integer)
                    e.Graphics.DrawLine(ThinPen, ExtraSpoty, tmTop, tmRight, tmTop)

                    tmTop += CType(0.5 * font6.Height, Integer)
                    textCont = "13. LICENCE FEE"
                    RectLayout = New RectangleF(tmLeft + 2, tmTop, CType(138, Integer), font6.Height)
                    e.Graphics.DrawString(textCont, font6, Brushes.Black, RectLayout, strformat1)

                    textCont = Format(MyView.Item(0).Item("LicenceFee"), "$###,##0.00;($###,##0.00)")

                    RectLayout = New RectangleF(CType(tmLeft + 140, Integer), CType(tmTop, Integer), CType(60, Integer), font7b.Height)
                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat11)

                    tmTop += CType(1.5 * font6b.Height, Integer)
                    e.Graphics.DrawLine(ThinPen, ExtraSpoty, tmTop, tmRight, tmTop)

                    tmTop += CType(0.5 * font6.Height, Integer)
                    textCont = "14. GASOLINE"
                    RectLayout = New RectangleF(tmLeft + 2, tmTop, CType(138, Integer), font6.Height)
                    e.Graphics.DrawString(textCont, font6, Brushes.Black, RectLayout, strformat1)

                    textCont = Format(MyView.Item(0).Item("Gas"), "$###,##0.00;($###,##0.00)")

                    RectLayout = New RectangleF(CType(tmLeft + 140, Integer), CType(tmTop, Integer), CType(60, Integer), font7b.Height)
                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat11)
                    tmTop += CType(1.5 * font6b.Height, Integer)
                    e.Graphics.DrawLine(ThinPen, ExtraSpoty, tmTop, tmRight, tmTop)

                    tmTop += CType(0.5 * font6.Height, Integer)
                    textCont = "15. PAYOUT LIEN ON TRADE-IN"
                    RectLayout = New RectangleF(tmLeft + 2, tmTop, CType(138, Integer), font6.Height)
                    e.Graphics.DrawString(textCont, font6, Brushes.Black, RectLayout, strformat1)

                    textCont = Format(MyView.Item(0).Item("PayoutLien"), "$###,##0.00;($###,##0.00)")

                    RectLayout = New RectangleF(CType(tmLeft + 140, Integer), CType(tmTop, Integer), CType(60, Integer), font7b.Height)
                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat11)
                    tmTop += CType(1.5 * font6b.Height, Integer)
                    e.Graphics.DrawLine(ThinPen, ExtraSpoty, tmTop, tmRight, tmTop)

                    tmTop += font6.Height - font5b.Height
                    textCont = "        GST REGISTRANTS ONLY"
                    RectLayout = New RectangleF(tmLeft + 2, tmTop, CType(138, Integer), font6.Height)
                    e.Graphics.DrawString(textCont, font5b, Brushes.Black, RectLayout, strformat1)
                    tmTop += CType(0.5 * font6.Height, Integer) - (font6.Height - font5b.Height)
                    ' This is the same GSTPayable column the trade-in box prints as plain text.
                    ' Here it gets the currency format.
                    textCont = Format(MyView.Item(0).Item("GSTPayable"), "$###,##0.00;($###,##0.00)")

                    RectLayout = New RectangleF(CType(tmLeft + 140, Integer), CType(tmTop, Integer), CType(60, Integer), font7b.Height)
                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat11)

                    tmTop += CType(0.5 * font6.Height, Integer)
                    textCont = "16. GST PAYABLE ON TRADE-IN"
                    RectLayout = New RectangleF(tmLeft + 2, tmTop, CType(138, Integer), font6.Height)
                    e.Graphics.DrawString(textCont, font6, Brushes.Black, RectLayout, strformat1)

                    tmTop += CType(1.2 * font6b.Height, Integer)
                    e.Graphics.DrawLine(ThinPen, ExtraSpoty, tmTop, tmRight, tmTop)

                    tmTop += CType(0.5 * font6.Height, Integer)
                    textCont = "17. REBATE"
                    RectLayout = New RectangleF(tmLeft + 2, tmTop, CType(138, Integer), font6.Height)
                    e.Graphics.DrawString(textCont, font6, Brushes.Black, RectLayout, strformat1)

                    textCont = Format(MyView.Item(0).Item("Rebate"), "$###,##0.00;($###,##0.00)")

                    RectLayout = New RectangleF(CType(tmLeft + 140, Integer), CType(tmTop, Integer), CType(60, Integer), font7b.Height)
                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat11)
                    tmTop += CType(1.5 * font6b.Height, Integer)
                    e.Graphics.DrawLine(ThinPen, ExtraSpoty, tmTop, tmRight, tmTop)

                    tmTop += CType(0.5 * font6.Height, Integer)
                    textCont = "18. BALANCE DUE"
                    RectLayout = New RectangleF(tmLeft + 2, tmTop, CType(138, Integer), font6.Height)
                    e.Graphics.DrawString(textCont, font6, Brushes.Black, RectLayout, strformat1)

                    textCont = Format(MyView.Item(0).Item("BalanceDue"), "$###,##0.00;($###,##0.00)")

                    RectLayout = New RectangleF(CType(tmLeft + 140, Integer), CType(tmTop, Integer), CType(60, Integer), font7b.Height)
                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat11)

                    tmTop += CType(1.5 * font6b.Height, Integer)
                    e.Graphics.DrawLine(ThinPen, ExtraSpoty, tmTop, tmRight, tmTop)

                    ' Rows 19 to 26 use font6b for the gap after the rule. With both 6 pt heights
                    ' at 10 the gap is the same 5.
                    tmTop += CType(0.5 * font6b.Height, Integer)
                    textCont = "19. DEPOSIT:"
                    RectLayout = New RectangleF(tmLeft + 2, tmTop, CType(138, Integer), font6.Height)
                    e.Graphics.DrawString(textCont, font6, Brushes.Black, RectLayout, strformat1)
                    ' The amount is dropped half a line and tmTop is then raised back, so the Cash
                    ' box sits on the label's line. Cheque and Credit Card go on the line below.
                    tmTop += CType(0.5 * font6b.Height, Integer)

                    textCont = Format(MyView.Item(0).Item("Deposit"), "$###,##0.00;($###,##0.00)")

                    RectLayout = New RectangleF(CType(tmLeft + 140, Integer), CType(tmTop, Integer), CType(60, Integer), font7b.Height)
                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat11)
                    ' After the amount, tmTop returns to the label's line so that the Cash box
                    ' sits level with "19. DEPOSIT:". For example, with height 10: label at top +
                    ' 5, amount at top + 10, Cash at top + 5.
                    tmTop -= CType(0.5 * font6b.Height, Integer)

                    ' Cash, Cheque and CreditCard are separate flags, so any combination can show
                    ' as ticked. These rows use the smaller checked2 and unchecked2 images.
                    If MyView.Item(0).Item("Cash") Then
                        CheckImage = Image.FromFile(Application.StartupPath & "/checked2.bmp")
                    Else
                        CheckImage = Image.FromFile(Application.StartupPath & "/unchecked2.bmp")
                    End If
                    ' Cash and Credit Card are at tmLeft + 70 with labels at + 80. Cheque is on
                    ' the next line at + 18 with its label at + 28. Each box is drawn 1 lower than
                    ' its label's top.
                    e.Graphics.DrawImage(CheckImage, tmLeft + 70, tmTop + 1)
                    e.Graphics.DrawString("Cash", font6, Brushes.Black, CType(tmLeft + 80, Single), CType(tmTop, Single), strformat1)

                    tmTop += CType(1 * font6b.Height, Integer)

                    If MyView.Item(0).Item("Cheque") Then
                        CheckImage = Image.FromFile(Application.StartupPath & "/checked2.bmp")
                    Else
                        CheckImage = Image.FromFile(Application.StartupPath & "/unchecked2.bmp")
                    End If
                    e.Graphics.DrawImage(CheckImage, tmLeft + 18, tmTop + 1)
                    e.Graphics.DrawString("Cheque", font6, Brushes.Black, CType(tmLeft + 28, Single), CType(tmTop, Single), strformat1)

                    If MyView.Item(0).Item("CreditCard") Then
                        CheckImage = Image.FromFile(Application.StartupPath & "/checked2.bmp")
                    Else
                        CheckImage = Image.FromFile(Application.StartupPath & "/unchecked2.bmp")
                    End If
                    e.Graphics.DrawImage(CheckImage, tmLeft + 70, tmTop + 1)
                    e.Graphics.DrawString("Credit Card", font6, Brushes.Black, CType(tmLeft + 80, Single), CType(tmTop, Single), strformat1)

                    ' The row closes 1.2 font6b lines below the Cheque line. With height 10 the
                    ' rule is at top + 27, deeper than a plain row.
                    tmTop += CType(1.2 * font6b.Height, Integer)
                    e.Graphics.DrawLine(ThinPen, ExtraSpoty, tmTop, tmRight, tmTop)

                    tmTop += CType(0.5 * font6b.Height, Integer)
                    textCont = "20. PAYABLE ON DELIVERY"
                    RectLayout = New RectangleF(CType(tmLeft + 2, Integer), CType(tmTop, Integer), CType(138, Integer), font6.Height)
                    e.Graphics.DrawString(textCont, font6, Brushes.Black, RectLayout, strformat1)

                    ' Row 20 stacks three lines: the label, the amount half a line lower, and the
                    ' caption another half line lower. With height 10 they sit at top + 5, + 10
                    ' and + 15, and the rule at + 27.
                    tmTop += CType(0.5 * font6.Height, Integer)

                    textCont = Format(MyView.Item(0).Item("PayableDel"), "$###,##0.00;($###,##0.00)")

                    RectLayout = New RectangleF(CType(tmLeft + 140, Integer), CType(tmTop, Integer), CType(60, Integer), font7b.Height)
                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat11)
                    tmTop += CType(0.5 * font6.Height, Integer)
                    textCont = "      (CERTIFIED FUNDS ONLY)"
                    RectLayout = New RectangleF(tmLeft + 2, tmTop, CType(138, Integer), font6.Height)
                    e.Graphics.DrawString(textCont, font6, Brushes.Black, RectLayout, strformat1)

                    tmTop += CType(1.2 * font6b.Height, Integer)
                    e.Graphics.DrawLine(ThinPen, ExtraSpoty, tmTop, tmRight, tmTop)
                    tmTop += CType(0.5 * font6b.Height, Integer)
                    textCont = "21. INSURANCE:"
                    RectLayout = New RectangleF(tmLeft + 2, tmTop, CType(138, Integer), font6.Height)
                    e.Graphics.DrawString(textCont, font6, Brushes.Black, RectLayout, strformat1)
                    ' The insurance row repeats the deposit row's pattern. The amount drops half a
                    ' line, the cursor comes back up, and Life sits on the label's line with
                    ' Accident and Loss of Inc. on the line below.
                    tmTop += CType(0.5 * font6b.Height, Integer)

                    textCont = Format(MyView.Item(0).Item("Insurance"), "$###,##0.00;($###,##0.00)")

                    RectLayout = New RectangleF(CType(tmLeft + 140, Integer), CType(tmTop, Integer), CType(60, Integer), font7b.Height)
                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat11)
                    tmTop -= CType(0.5 * font6b.Height, Integer)

                    ' Life, Accident and LossInc are read from the record, not from the form's
                    ' check boxes, and each one is tested on its own.
                    If MyView.Item(0).Item("Life") Then
                        CheckImage = Image.FromFile(Application.StartupPath & "/checked2.bmp")
                    Else
                        CheckImage = Image.FromFile(Application.StartupPath & "/unchecked2.bmp")
                    End If
                    e.Graphics.DrawImage(CheckImage, tmLeft + 70, tmTop + 1)
                    e.Graphics.DrawString("Life", font6, Brushes.Black, CType(tmLeft + 80, Single), CType(tmTop, Single), strformat1)

                    tmTop += CType(1 * font6b.Height, Integer)

                    If MyView.Item(0).Item("Accident") Then
                        CheckImage = Image.FromFile(Application.StartupPath & "/checked2.bmp")
                    Else
                        CheckImage = Image.FromFile(Application.StartupPath & "/unchecked2.bmp")
                    End If
                    e.Graphics.DrawImage(CheckImage, tmLeft + 18, tmTop + 1)
                    e.Graphics.DrawString("Accident", font6, Brushes.Black, CType(tmLeft + 28, Single), CType(tmTop, Single), strformat1)

                    If MyView.Item(0).Item("LossInc") Then
                        CheckImage = Image.FromFile(Application.StartupPath & "/checked2.bmp")
                    Else
                        CheckImage = Image.FromFile(Application.StartupPath & "/unchecked2.bmp")
                    End If
                    e.Graphics.DrawImage(CheckImage, tmLeft + 70, tmTop + 1)
                    e.Graphics.DrawString("Loss of Inc.", font6, Brushes.Black, CType(tmLeft + 80, Single), CType(tmTop, Single), strformat1)

                    tmTop += CType(1.2 * font6b.Height, Integer)
                    e.Graphics.DrawLine(ThinPen, ExtraSpoty, tmTop, tmRight, tmTop)

                    tmTop += CType(0.5 * font6.Height, Integer)
                    textCont = "22. PST ON INSURANCE"
                    RectLayout = New RectangleF(tmLeft + 2, tmTop, CType(138, Integer), font6.Height)
                    e.Graphics.DrawString(textCont, font6, Brushes.Black, RectLayout, strformat1)

                    textCont = Format(MyView.Item(0).Item("PSTInsur"), "$###,##0.00;($###,##0.00)")

                    RectLayout = New RectangleF(CType(tmLeft + 140, Integer), CType(tmTop, Integer), CType(60, Integer), font7b.Height)
                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat11)
                    tmTop += CType(1.5 * font6b.Height, Integer)
                    e.Graphics.DrawLine(ThinPen, ExtraSpoty, tmTop, tmRight, tmTop)

                    tmTop += CType(0.5 * font6.Height, Integer)
                    textCont = "23. LIEN REGISTRATION FEE"
                    RectLayout = New RectangleF(tmLeft + 2, tmTop, CType(138, Integer), font6.Height)
                    e.Graphics.DrawString(textCont, font6, Brushes.Black, RectLayout, strformat1)

                    textCont = Format(MyView.Item(0).Item("LienRegFee"), "$###,##0.00;($###,##0.00)")

                    RectLayout = New RectangleF(CType(tmLeft + 140, Integer), CType(tmTop, Integer), CType(60, Integer), font7b.Height)
                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat11)
                    tmTop += CType(1.5 * font6b.Height, Integer)
                    e.Graphics.DrawLine(ThinPen, ExtraSpoty, tmTop, tmRight, tmTop)

                    textCont = "24. BALANCE FINANCED"
                    tmTop += CType(0.5 * font6b.Height, Integer)
                    RectLayout = New RectangleF(tmLeft + 2, tmTop, CType(138, Integer), font6.Height)
                    e.Graphics.DrawString(textCont, font6, Brushes.Black, RectLayout, strformat1)

                    ' Row 24 uses the three-line stack of row 20: label, amount half a line lower,
                    ' then the caption.
                    tmTop += CType(0.5 * font6.Height, Integer)
                    textCont = Format(MyView.Item(0).Item("BalanceFinanced"), "$###,##0.00;($###,##0.00)")

                    RectLayout = New RectangleF(CType(tmLeft + 140, Integer), CType(tmTop, Integer), CType(60, Integer), font7b.Height)
                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat11)
                    tmTop += CType(0.5 * font6.Height, Integer)

                    textCont = "      SUBJECT TO APPROVAL"

                    RectLayout = New RectangleF(CType(tmLeft + 2, Integer), CType(tmTop, Integer), CType(138, Integer), font6.Height)
                    e.Graphics.DrawString(textCont, font6, Brushes.Black, RectLayout, strformat1)

                    tmTop += CType(1.2 * font6b.Height, Integer)
                    e.Graphics.DrawLine(ThinPen, ExtraSpoty, tmTop, tmRight, tmTop)

                    textCont = "25. NET AMOUNT TO"

                    tmTop += CType(0.5 * font6b.Height, Integer)

                    RectLayout = New RectangleF(CType(tmLeft + 2, Integer), CType(tmTop, Integer), CType(138, Integer), font6.Height)
                    e.Graphics.DrawString(textCont, font6, Brushes.Black, RectLayout, strformat1)

                    tmTop += CType(0.5 * font6.Height, Integer)
                    textCont = Format(MyView.Item(0).Item("NetAmount"), "$###,##0.00;($###,##0.00)")

                    RectLayout = New RectangleF(CType(tmLeft + 140, Integer), CType(tmTop, Integer), CType(60, Integer), font7b.Height)
                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat11)

                    tmTop += CType(0.5 * font6.Height, Integer)

                    textCont = "      BE FINANCED"
                    RectLayout = New RectangleF(CType(tmLeft + 2, Integer), CType(tmTop, Integer), CType(138, Integer), font6.Height)
                    e.Graphics.DrawString(textCont, font6, Brushes.Black, RectLayout, strformat1)

                    ' Row 25 closes after one font6b line instead of 1.2. With height 10 its rule
                    ' lands at top + 25 rather than + 27.
                    tmTop += CType(1 * font6b.Height, Integer)

                    e.Graphics.DrawLine(ThinPen, ExtraSpoty, tmTop, tmRight, tmTop)

                    textCont = "26. COST OF"
                    tmTop += CType(0.5 * font6b.Height, Integer)
                    RectLayout = New RectangleF(CType(tmLeft + 2, Integer), CType(tmTop, Integer), CType(138, Integer), font6.Height)
                    e.Graphics.DrawString(textCont, font6, Brushes.Black, RectLayout, strformat1)

                    tmTop += CType(0.5 * font6.Height, Integer)
                    textCont = Format(MyView.Item(0).Item("BorrowCost"), "$###,##0.00;($###,##0.00)")

                    RectLayout = New RectangleF(CType(tmLeft + 140, Integer), CType(tmTop, Integer), CType(60, Integer), font7b.Height)
                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat11)

                    tmTop += CType(0.5 * font6.Height, Integer)

                    textCont = "      BORROWING        "
                    ' The rate is added only when Val reads it as non-zero, but "%" is always
                    ' added. Example: "7.9" gives "      BORROWING        7.9%"; "0" or blank
                    ' gives "      BORROWING        %".
                    If Val(MyView.Item(0).Item("BorrowRate")) <> 0 Then
                        ' The rate is appended as stored, with no number formatting. A rate such
                        ' as "7.90" stays "7.90".
                        textCont = textCont & MyView.Item(0).Item("BorrowRate")
                    End If
                    textCont += "%"
                    RectLayout = New RectangleF(CType(tmLeft + 2, Integer), CType(tmTop, Integer), CType(138, Integer), font6.Height)
                    e.Graphics.DrawString(textCont, font6, Brushes.Black, RectLayout, strformat1)

                    tmTop += CType(1.2 * font6b.Height, Integer)
                    ' A bold rule marks the end of the numbered rows. The TOTAL block below has
                    ' its own column split.
                    e.Graphics.DrawLine(BoldPen, ExtraSpoty, tmTop, tmRight, tmTop)

                    ' This divider separates labels from amounts for rows 1–26. It stops here
                    ' because the total block below uses its own divider at +100.
                    e.Graphics.DrawLine(BoldPen, ExtraSpoty + 140, pos1, ExtraSpoty + 140, tmTop)
                    pos1 = tmTop
                    ' The total block's label is 98 wide and its amount is 100 wide at +100. The
                    ' amount uses the 8 pt bold font, larger than the row amounts.
                    tmTop += CType(0.4 * font7b.Height, Integer) + 4
                    textCont = "TOTAL"
                    RectLayout = New RectangleF(CType(tmLeft + 2, Integer), CType(tmTop, Integer), CType(98, Integer), font7b.Height)
                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)

                    ' The TOTAL amount is placed half a 7 pt bold line below the TOTAL label, and
                    ' BALANCE DUE another half line lower, so one amount serves both label lines.
                    ' For example, with height 11: label at top + 8, amount at + 14 (5.5 rounds to
                    ' 6), second label at + 20.
                    tmTop += CType(0.5 * font7b.Height, Integer)
                    textCont = Format(MyView.Item(0).Item("Total"), "$###,##0.00;($###,##0.00)")

                    RectLayout = New RectangleF(CType(tmLeft + 100, Integer), CType(tmTop, Integer), CType(100, Integer), font7b.Height)
                    e.Graphics.DrawString(textCont, font8b, Brushes.Black, RectLayout, strformat11)
                    tmTop += CType(0.5 * font7b.Height, Integer)
                    textCont = "BALANCE DUE"

                    RectLayout = New RectangleF(CType(tmLeft + 2, Integer), CType(tmTop, Integer), CType(98, Integer), font7b.Height)
                    e.Graphics.DrawString(textCont, font7b, Brushes.Black, RectLayout, strformat1)
                    ' The block closes 1.5 lines plus 5 below the second label. With height 11,
                    ' 16.5 rounds to the even 16, so the closing rule is 21 below "BALANCE DUE".
                    tmTop += CType(1.5 * font7b.Height, Integer) + 5
                    e.Graphics.DrawLine(BoldPen, ExtraSpoty, tmTop, tmRight, tmTop)

                    ' The TOTAL divider at ExtraSpoty + 100 runs from the bold rule after row 26
                    ' to the block's bottom. It splits the block into a 98-wide label and a
                    ' 100-wide amount.
                    e.Graphics.DrawLine(BoldPen, ExtraSpoty + 100, pos1, ExtraSpoty + 100, tmTop)

                    e.Graphics.DrawLine(BoldPen, ExtraSpoty - 1, tmTop, tmRight + 1, tmTop)

                    ' The settlement box's outer sides run from pos2, the common top pos21, to the
                    ' TOTAL block's bottom. The right side is extended to pos5 just below.
                    e.Graphics.DrawLine(BoldPen, ExtraSpoty, pos2, ExtraSpoty, tmTop)
                    e.Graphics.DrawLine(BoldPen, tmRight, pos2, tmRight, tmTop)

                    ' The bold rule at pos5 runs across the middle and right columns at the left
                    ' column's bottom. The right edge is then drawn between that height and the
                    ' settlement bottom, whichever is lower.
                    e.Graphics.DrawLine(BoldPen, ExtraSpotx - 1, pos5, tmRight + 1, pos5)

                    e.Graphics.DrawLine(BoldPen, tmRight, tmTop, tmRight, pos5)

                    tmTop += 7
                    Dim pos10 As Integer = tmTop

                    ' The footer is right-aligned across the middle and right columns at PosStore
                    ' + 3. PosStore depends on the closing text's position, not on the settlement
                    ' column.
                    RectLayout = New RectangleF(ExtraSpotx, PosStore + 3, ExtraRightpos + ExtraRight2pos, font6b.Height)
                    textCont = "Printed by ElraVex - www.elravex.example"
                    e.Graphics.DrawString(textCont, font6, Brushes.Black, RectLayout, strformat11)

                End If

                ' These disposals run on every call that gets this far, including calls where page
                ' is not 1. None of these fonts or formats may be used after this point in the
                ' handler.
                font12b.Dispose()
                font10.Dispose()
                font10b.Dispose()
                font7.Dispose()
                font7b.Dispose()
                font6.Dispose()
                font6b.Dispose()
                font5.Dispose()
                font5b.Dispose()
                font8.Dispose()
                font8b.Dispose()
                strformat1.Dispose()
                strformat11.Dispose()
                strformat12.Dispose()
            End With

            CheckImage = Image.FromFile(Application.StartupPath & "/unchecked.bmp")

            ' The pens are disposed after the With block. Every line on the page has been drawn by
            ' this point.
            ThinPen.Dispose()
            BoldPen.Dispose()

        Catch ex As Exception
            ' The full exception text is shown in a message box. Whatever was drawn before the
            ' failure is what prints.
            MsgBox(ex.ToString)
            ' Resetting printedOptions means a later print, after a failure, starts again from the
            ' first option rather than from where the failed page stopped.
            printedOptions = 0
        End Try
    End Sub

End Class
