Imports System.IO

Partial Public Class BillOfSaleNV
    Inherits System.Windows.Forms.Form

#Region "Printer Code"

    ''' <summary>
    ''' Draws one page of the bill of sale per call, and the form field page picks which page. Page
    ''' one sets page to 2 and asks for another page. Page two sets it back to 1 and ends the job,
    ''' so a fresh print job always starts on page one. Coordinates are in the print graphics'
    ''' default unit of hundredths of an inch. Every record value comes from the first row of the
    ''' BillOfSale table. Any exception stops the drawing and is shown in a message box.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' PrinterUnits gets the same sender and event arguments as this handler. It runs before
        ' any margin, bound, font or position below is set up.
        PrinterUnits(sender, e)
        ' img holds whichever bitmap was loaded last: the header logo or one of the check box
        ' images. Check box labels are placed from img.Width, so a label follows the width of the
        ' bitmap drawn just before it.
        Dim img As Image
        ' intnear2 and intnear22 are passed ByRef to MeasureString. They come back holding the
        ' characters fitted and the lines filled for the dealer address, and the same pair is
        ' reused on page two.
        Dim intnear2 As Integer
        Dim signIndex As Integer
        Dim DV As DataView
        Dim strFormat, strFormat2, strFormat3 As StringFormat
        Dim font12Bold, font8, font8Bold, font10, font10Bold, font7 As Font
        Dim font7Bold, font6, font6Bold, font5, font5Bold As Font
        ' logoHeight and strLen give the logo's drawn size: 21 high and 94 wide in the page
        ' header, 12 high and 44 wide in the page one footer. The image is stretched to fit that
        ' rectangle.
        Dim logoHeight As Integer
        ' i walks the options list. lastOption is a local, so it starts at 0 on each call. It ends
        ' as one past the index of the last option row drawn on this call, or stays 0 if no row
        ' was drawn.
        Dim i, lastOption As Integer
        Dim intnear22 As Integer
        ' pagebottom is the bottom of the drawing frame. On page two the footer text is drawn 5
        ' below it.
        Dim pagebottom As Integer
        Dim centerx As Integer
        ' baseleft, basepoint2 and basetop are the frame's left, right and top edges, and they
        ' stay fixed for the whole page. Every column edge, split and width below comes from them,
        ' so they must be set before anything is drawn.
        Dim baseleft, basepoint2, basetop As Integer
        Dim boxHeight As Integer
        Dim idealinty As Integer
        Dim idealintx As Integer
        Dim border As Pen
        Dim doubleborder As Pen
        ' RectF1 is the working rectangle for the next piece of text. It is rebuilt before each
        ' DrawString and then copied into headerRect.
        Dim RectF1 As RectangleF
        Dim SizeF1 As SizeF
        Dim col1 As Integer
        Dim col2 As Integer
        Dim col3 As Integer
        Dim col4 As Integer
        ' s is the one scratch string for every label and value. Each draw step assigns it before
        ' drawing.
        Dim s As String
        ' strheight, strheight2, strheight3 and strheight4 are saved y positions. Vertical lines
        ' are drawn from them once a box or row is complete. What each one means changes from
        ' section to section, so the comments where each is set say what it holds at that point.
        Dim strheight As Integer
        Dim insurancetop As Integer
        ' strLen is the logo width. It is subtracted from basepoint2 so the header logo ends
        ' exactly at the frame's right edge.
        Dim strLen As Int32
        Dim col1width As Integer
        Dim col2width As Integer
        Dim col3width As Integer
        ' basepoint is the running x position and linepoint the running y position. A row usually
        ' resets basepoint to its box's left edge and then adds each rectangle's width, so each
        ' cell's left edge depends on the widths of the cells before it.
        Dim basepoint As Integer
        Dim quarterleft, quarterright As Integer
        Dim basesplit1, basesplit2 As Integer
        Dim linepoint As Integer
        Dim strheight4 As Integer
        ' footerpoint records the y of the page one footer. It is taken from linepoint after the
        ' signature lines in the middle column, before the right column sends linepoint back up to
        ' the top of the lower boxes.
        Dim footerpoint As Integer
        Dim endpoint As Integer
        Dim strheight3 As Integer
        Dim bottompoint As Integer
        Dim strheight2 As Integer
        ' All setup and drawing sits in one Try. An exception anywhere, including a missing bitmap
        ' or a DBNull field read through CStr, jumps straight to the Catch, and the rest of the
        ' page is not drawn.
        Try
            ' Margins are in hundredths of an inch, so 50 is half an inch on each side. They are
            ' written into the document's default page settings because the layout below reads its
            ' bounds from there, not from the event's own page settings.
            With PrintDocument1.DefaultPageSettings.Margins
                .Left = 50
                .Right = 50
                .Top = 50
                .Bottom = 50
            End With

            ' The printer settings' default page gets the same half-inch margins, keeping both
            ' page-setting objects in step.
            With PrintDocument1.PrinterSettings.DefaultPageSettings.Margins
                .Left = 50
                .Right = 50
                .Top = 50
                .Bottom = 50
            End With

            ' The frame used for drawing is pulled in from the margins by small fixed amounts. For
            ' a Letter page of 850 by 1100: baseleft = 0 + 50 - 10 = 40, basepoint2 = 850 - 50 -
            ' 35 = 765, basetop = 0 + 50 - 5 = 45 and pagebottom = 1100 - 50 - 20 = 1030.
            With PrintDocument1.DefaultPageSettings
                baseleft = .Bounds.Left + .Margins.Left - 10
                basepoint2 = .Bounds.Right - .Margins.Right - 35
                basetop = .Bounds.Top + .Margins.Top - 5
                pagebottom = .Bounds.Bottom - .Margins.Bottom - 20
                ' The "/" is floating-point division, and assigning the result to an Integer
                ' rounds half to even. On Letter (765 + 40) / 2 = 402.5 becomes 402.
                centerx = (basepoint2 + baseleft) / 2
            End With

            ' idealintx is the usable width, 725 on Letter. It is the base for every half,
            ' quarter, third and sixth width below.
            idealintx = basepoint2 - baseleft
            idealinty = pagebottom - basetop
            SizeF1 = Nothing

            ' Both cursors start at the frame's top-left corner, where the dealer name is drawn.
            basepoint = baseleft
            linepoint = basetop
            ' basesplit1 is the right edge of the left half and basesplit2 the left edge of the
            ' right half, with a gutter of 10 between them. On Letter CInt(402.5) rounds to 402,
            ' giving 397 and 407.
            basesplit1 = CInt((baseleft + basepoint2) / 2) - 5
            basesplit2 = CInt((baseleft + basepoint2) / 2) + 5
            ' On Letter CInt(725 / 4) = CInt(181.25) = 181, so quarterleft is 221 and quarterright
            ' is 584.
            quarterleft = baseleft + CInt(idealintx / 4)
            quarterright = basepoint2 - CInt(idealintx / 4)

            ' The 1-wide pen separates rows inside a box. The 2-wide pen draws a box's outer frame
            ' and the line under its header.
            border = New Pen(Color.Black, 1)
            doubleborder = New Pen(Color.Black, 2)

            ' headerRect is the rectangle passed to DrawString and MeasureString. RectangleF is a
            ' structure, so each headerRect = RectF1 copies the four values, and building the next
            ' RectF1 leaves the rectangle just drawn unchanged.
            Dim headerRect As New RectangleF
            RectF1 = New RectangleF
            signIndex = Me.BindingContext(das1).Position

            ' The lower part of page one has three columns. col1 and col2 are the shared edge
            ' between the left and middle columns, col3 and col4 the shared edge between the
            ' middle and right columns. On Letter the left column runs 40 to 310 (270 wide), the
            ' middle 310 to 565 (255 wide) and the right 565 to 765 (200 wide).
            col1 = baseleft + 270
            col2 = col1
            col3 = col2 + 255
            col4 = col3

            ' col1width is always 270 and col2width always 255, because both come from fixed
            ' offsets. Only col3width follows the page width, so on a page wider or narrower than
            ' Letter only the right column changes size.
            col1width = col1 - baseleft
            col2width = col3 - col2
            ' The settlement rows expect the right column to be 200 wide: label from +2 to +140
            ' and amount from +140 to +200.
            col3width = basepoint2 - col4

            ' Every record value on page one is read from DV.Item(0), the first row of an unsorted
            ' view over the BillOfSale table. An empty table throws on the first read, and the
            ' page ends in the Catch.
            DV = New DataView(das1.Tables("BillOfSale"))

            ' Each font is named by its point size. Vertical steps below are multiples of these
            ' fonts' Height values, so changing a size moves everything drawn after it.
            font12Bold = New Font("Arial", 12, FontStyle.Bold)
            font10 = New Font("Arial", 10)
            font10Bold = New Font("Arial", 10, FontStyle.Bold)
            font7 = New Font("Arial", 7)
            font7Bold = New Font("Arial", 7, FontStyle.Bold)
            font6 = New Font("Arial", 6)
            font6Bold = New Font("Arial", 6, FontStyle.Bold)
            font5 = New Font("Arial", 5)
            font5Bold = New Font("Arial", 5, FontStyle.Bold)
            font8 = New Font("Arial", 8)
            font8Bold = New Font("Arial", 8, FontStyle.Bold)

            ' strFormat is left aligned, strFormat2 right aligned (used for the money amounts) and
            ' strFormat3 centered (used for the box headers). With a point origin instead of a
            ' rectangle, centered text is centered on the x coordinate.
            strFormat = New StringFormat()
            strFormat.Alignment = StringAlignment.Near
            strFormat2 = New StringFormat()
            strFormat2.Alignment = StringAlignment.Far
            strFormat3 = New StringFormat()
            strFormat3.Alignment = StringAlignment.Center

            ' Any page value other than 1 falls through to the page two branch.
            If page = 1 Then
                ' section1: dealer info
                ' dealer info (dealer name and address)
                RectF1 = New RectangleF(basepoint, linepoint, idealintx / 2, font12Bold.Height)
                ' The left header block is half the usable width. The right half holds the logo,
                ' the title and the date.
                headerRect = RectF1
                ' print the dealer name
                e.Graphics.DrawString(dealerName.ToUpper, font12Bold, Brushes.Black, headerRect, strFormat)
                ' increase the linepoint
                linepoint += font12Bold.Height
                'print the dealer address
                RectF1 = New RectangleF(basepoint, linepoint, idealintx / 2, pagebottom - linepoint)
                headerRect = RectF1
                ' The last two arguments return the characters fitted and the lines filled.
                ' intnear22, the line count, sets both the height of the address rectangle and how
                ' far linepoint moves, so each extra wrapped line pushes the phone line down by
                ' one font10 line. The address is measured in upper case but drawn as stored.
                e.Graphics.MeasureString(daddress.ToUpper, font10, New SizeF(headerRect.Width, headerRect.Height), strFormat, intnear2, intnear22)
                RectF1 = New RectangleF(basepoint, linepoint, idealintx / 2, intnear22 * font10.Height)
                headerRect = RectF1
                e.Graphics.DrawString(daddress, font10, Brushes.Black, headerRect, strFormat)
                linepoint += intnear22 * font10.Height
                ' print tel / fax line
                s = "Tel: " + dphone + "  Fax: " + dfax
                RectF1 = New RectangleF(basepoint, linepoint, idealintx / 2, font10.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font10, Brushes.Black, headerRect, strFormat)
                ' add GST No
                linepoint += CInt(1.5 * font10.Height)
                ' linepoint does not move after the GST line, so strheight3 ends at the same
                ' height with or without it. DisplayGSTNo and GSTNo are not read from the
                ' BillOfSale row.
                If DisplayGSTNo = True Then
                    s = "GST/HST #: " + GSTNo
                    RectF1 = New RectangleF(basepoint, linepoint, idealintx / 2, font10.Height)
                    headerRect = RectF1
                    e.Graphics.DrawString(s, font10, Brushes.Black, headerRect, strFormat)
                End If

                ' The bottom of the left header is kept in strheight3, and linepoint goes back to
                ' basetop so the right header starts level with the dealer name.
                strheight3 = linepoint
                linepoint = basetop
                ' print UCDA logo
                If File.Exists(Application.StartupPath & "\UCDA_Logo.gif") = True Then
                    ' Image.FromFile keeps the file open until the image is disposed, and
                    ' img.Dispose follows the draw.
                    img = Image.FromFile(Application.StartupPath & "/UCDA_Logo.gif")
                    ' The logo is drawn into a fixed 94 by 21 rectangle flush with the right edge,
                    ' whatever the image's own size.
                    logoHeight = 21
                    strLen = 94
                    ' basepoint2 - strLen puts the logo's right edge on the frame's right edge. On
                    ' Letter that is 765 - 94 = 671, so the logo spans 671 to 765.
                    RectF1 = New RectangleF(basepoint2 - strLen, linepoint, strLen, logoHeight)
                    headerRect = RectF1
                    e.Graphics.DrawImage(img, headerRect)
                    img.Dispose()
                End If

                ' The step equals the logo height, so the title sits at the same place whether or
                ' not the logo was drawn.
                linepoint += 21
                ' The title rectangle starts at basesplit2 and is idealintx / 2 wide, 407 to 769.5
                ' on Letter. The right-aligned title ends at the rectangle's right side.
                RectF1 = New RectangleF(basesplit2, linepoint, idealintx / 2, font10Bold.Height)
                headerRect = RectF1
                s = "NEW VEHICLE BILL OF SALE"
                ' The title is right-aligned in the right half. "Page 1 of 2" is drawn at a fixed
                ' x, 75 in from basesplit2, to its left.
                e.Graphics.DrawString(s, font10Bold, Brushes.Black, headerRect, strFormat2)
                SizeF1 = e.Graphics.MeasureString(s, font10Bold)
                e.Graphics.DrawString("Page 1 of 2", font8Bold, Brushes.Black, basesplit2 + 75, linepoint + 3, strFormat)

                ' The date row starts one font10Bold line below the title row, and it is drawn
                ' right-aligned in a rectangle of the same width.
                linepoint += font10Bold.Height
                RectF1 = New RectangleF(basesplit2, linepoint, idealintx / 2, font10Bold.Height)
                headerRect = RectF1
                ' This is the day the page is printed, not a date taken from the record.
                e.Graphics.DrawString(Date.Today.ToLongDateString, font10, Brushes.Black, headerRect, strFormat2)

                ' linepoint now marks the bottom of the right-hand header: basetop plus 21, one
                ' font10Bold line, one font10 line and 5.
                linepoint += (font10.Height + 5)
                basepoint = basesplit2
                strheight2 = linepoint

                ' purchaser's information=============================================================
                ' =====================================================================================
                linepoint += 50
                basepoint = baseleft
                '=========================================================
                ' get top left corner of PURCHASER'S INFORMATION BOX
                ' ============================================================================
                e.Graphics.DrawLine(doubleborder, baseleft - 1, linepoint, basesplit1 + 1, linepoint)
                ' strheight is the top of both the purchaser box and the vehicle box. Their side
                ' borders are drawn from it only after the rows below have fixed each box's
                ' height.
                strheight = linepoint
                strheight2 = linepoint
                ' linepoint is an Integer, so fractional steps like this round on assignment. With
                ' a font Height of 11, 0.2 * 11 = 2.2 adds 2.
                linepoint += 0.2 * font7Bold.Height
                ' regular box header
                RectF1 = New RectangleF(basepoint, linepoint, CInt(idealintx / 2), font7Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString("PURCHASER'S INFORMATION", font7Bold, Brushes.Black, headerRect, strFormat3)
                ' The header band is the 0.2 line step plus 1.2 lines of font7Bold. The double
                ' line under it separates the header from the rows.
                linepoint += CInt(1.2 * font7Bold.Height)
                ' draw regular top line of box
                e.Graphics.DrawLine(doubleborder, baseleft, linepoint, basesplit1, linepoint)
                linepoint += CInt(0.5 * font7Bold.Height)

                '=========================================================
                ' fill the individual boxes for PURCHASER'S INFORMATION
                ' ============================================================================
                ' line one
                s = " Purchaser's Name:"
                ' Each field row follows one pattern. The label is measured and drawn in a
                ' rectangle exactly its width, and the value fills the rest of the cell. basepoint
                ' moves past both, and a divider is drawn 2 left of the next cell, from the row's
                ' top (strheight3) down.
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                ' The label rectangle is one font7Bold line tall and exactly its measured width. A
                ' label therefore never wraps, and the value's rectangle can start right where the
                ' label ends.
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, font7Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                ' get data from table
                RectF1 = New RectangleF(basepoint + headerRect.Width, linepoint, CInt(idealintx / 2) - headerRect.Width, font7.Height)
                headerRect = RectF1
                ' The name parts are joined with single spaces, so an empty middle initial leaves
                ' two spaces between the first and last names.
                s = DV.Item(0)("FirstName") & " " & DV.Item(0)("MiddleInitial") & " " & DV.Item(0)("LastName")
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)
                ' Each purchaser row steps 1.5 lines from its text to the separator and then 0.5
                ' line past it, a pitch of two font7 lines. With a Height of 11 that is CInt(16.5)
                ' + CInt(5.5) = 16 + 6 = 22, each part rounded half to even.
                linepoint += CInt(1.5 * font7.Height)
                ' Rows inside a box are separated with the 1-wide pen across the full box, from
                ' baseleft to basesplit1.
                e.Graphics.DrawLine(border, baseleft, linepoint, basesplit1, linepoint)

                ' line #2
                linepoint += CInt(0.5 * font7.Height)
                ' The address row uses the same label-then-value pattern and does not move
                ' basepoint, because it holds a single field.
                s = " Purchaser's Address:"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, font7Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                RectF1 = New RectangleF(basepoint + headerRect.Width, linepoint, CInt(idealintx / 2) - headerRect.Width, font7.Height)
                headerRect = RectF1
                ' CStr fails on a DBNull field. Every field printed through CStr must therefore
                ' hold a value, or the page ends in the Catch.
                s = CStr(DV.Item(0)("Address"))
                ' The address value has one font7 line within half the usable width. A longer
                ' address is clipped to that line.
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)
                linepoint += CInt(1.5 * font7.Height)
                ' Keeps the top of the city row so the divider after the city value can start
                ' there.
                strheight3 = linepoint

                ' line 3
                e.Graphics.DrawLine(border, baseleft, linepoint, basesplit1, linepoint)
                linepoint += CInt(0.5 * font7.Height)
                s = " City/Town:"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, font7Bold.Height)
                headerRect = RectF1
                ' From the city row on, basepoint moves past every rectangle. Two label and value
                ' pairs share each row, and the second pair starts where the first ends.
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                ' The city and province cells are each a quarter of the usable width. On Letter a
                ' label 50 wide leaves 181 - 50 = 131 for the value.
                RectF1 = New RectangleF(basepoint, linepoint, CInt(idealintx / 4) - headerRect.Width, font7.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                s = CStr(DV.Item(0)("CityTown"))
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)
                ' The divider runs from the row's top to 1.5 font heights below the text, where
                ' the next row line is drawn.
                e.Graphics.DrawLine(border, basepoint - 2, strheight3, basepoint - 2, linepoint + CInt(1.5 * font7.Height))

                ' Only labels that open a row carry a leading space, which keeps them off the
                ' box's left border. A label after a divider starts 2 right of that divider.
                s = "Province:"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, font7Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                ' The province cell is another quarter width. On Letter, city and province
                ' together take 181 + 181 = 362.
                RectF1 = New RectangleF(basepoint, linepoint, CInt(idealintx / 4) - headerRect.Width, font7.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                s = CStr(DV.Item(0)("Province"))
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)

                ' This step ends the city row. The next separator is drawn at this height, and the
                ' next row's top is saved from it.
                linepoint += CInt(1.5 * font7.Height)

                ' line 4:
                strheight3 = linepoint
                e.Graphics.DrawLine(border, baseleft, linepoint, basesplit1, linepoint)
                linepoint += CInt(0.5 * font7.Height)
                ' basepoint goes back to baseleft, because the city row left it at the end of the
                ' province cell.
                basepoint = baseleft
                s = " Postal Code:"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, font7Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                RectF1 = New RectangleF(basepoint, linepoint, CInt(idealintx / 4) - headerRect.Width, font7.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                s = CStr(DV.Item(0)("PostalCode"))
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)
                ' The divider after the postal code starts at the row top in strheight3, so it
                ' joins the separator above it.
                e.Graphics.DrawLine(border, basepoint - 2, strheight3, basepoint - 2, linepoint + CInt(1.5 * font7.Height))

                s = "Home Tel No:"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, font7Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                RectF1 = New RectangleF(basepoint, linepoint, CInt(idealintx / 4) - headerRect.Width, font7.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                s = CStr(DV.Item(0)("HomeTel"))
                ' The last cell of a row has no divider after it. The box's right side, drawn when
                ' the box is closed, ends the row.
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)

                linepoint += CInt(1.5 * font7.Height)

                ' line 5:
                strheight3 = linepoint
                e.Graphics.DrawLine(border, baseleft, linepoint, basesplit1, linepoint)
                linepoint += CInt(0.5 * font7.Height)
                basepoint = baseleft
                ' Business phone and email share a row and use the same two quarter-width cells as
                ' the postal code and home phone, so their dividers line up.
                s = " Business Tel No:"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, font7Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                RectF1 = New RectangleF(basepoint, linepoint, CInt(idealintx / 4) - headerRect.Width, font7.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                s = CStr(DV.Item(0)("BusTel"))
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)
                e.Graphics.DrawLine(border, basepoint - 2, strheight3, basepoint - 2, linepoint + CInt(1.5 * font7.Height))

                s = "Email:"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, font7Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                RectF1 = New RectangleF(basepoint, linepoint, CInt(idealintx / 4) - headerRect.Width, font7.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                s = CStr(DV.Item(0)("Email"))
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)

                linepoint += CInt(1.5 * font7.Height)

                ' line 6:
                strheight3 = linepoint
                e.Graphics.DrawLine(border, baseleft, linepoint, basesplit1, linepoint)
                linepoint += CInt(0.5 * font7.Height)
                basepoint = baseleft
                ' The licence row splits its width differently from the rows above. On Letter its
                ' divider falls near baseleft + 225, against about baseleft + 179 for the
                ' quarter-width rows.
                s = " Driver's License No:"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, font7Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                ' The licence cell is a third of the usable width less 15, and the expiry cell a
                ' sixth plus 20. Together they take half the width plus 5.
                RectF1 = New RectangleF(basepoint, linepoint, CInt(idealintx / 3) - (headerRect.Width + 15), font7.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                s = CStr(DV.Item(0)("DriversLicNo"))
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)
                e.Graphics.DrawLine(border, basepoint - 2, strheight3, basepoint - 2, linepoint + CInt(1.5 * font7.Height))

                s = "Expiry Date:"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, font7Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                ' CInt(725 / 6) is CInt(120.83), which is 121. On Letter the expiry label and
                ' value therefore share 141.
                RectF1 = New RectangleF(basepoint, linepoint, CInt(idealintx / 6) + 20 - headerRect.Width, font7.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                s = CStr(DV.Item(0)("DriversLicExp"))
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)

                linepoint += CInt(1.5 * font7.Height)
                ' Closes the purchaser box: the bottom double line first, then both sides from
                ' strheight now that the height is known.
                e.Graphics.DrawLine(doubleborder, baseleft - 1, linepoint, basesplit1 + 1, linepoint)
                e.Graphics.DrawLine(doubleborder, baseleft, strheight, baseleft, linepoint)
                e.Graphics.DrawLine(doubleborder, basesplit1, strheight, basesplit1, linepoint)

                ' vehicle information
                linepoint += CInt(0.1 * font7.Height)
                basepoint = basesplit2 + 10
                ' Goes back to the shared top, so the vehicle box is drawn beside the purchaser
                ' box in the right half.
                linepoint = strheight2

                ' The vehicle box's top double line is at the same height as the purchaser box's
                ' top, with 1-unit extensions at basesplit2 - 1 and basepoint2 + 1.
                e.Graphics.DrawLine(doubleborder, basesplit2 - 1, linepoint, basepoint2 + 1, linepoint)
                linepoint += CInt(0.2 * font7Bold.Height)
                ' regular box header
                RectF1 = New RectangleF(basesplit2, linepoint, idealintx / 2, font7Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString("VEHICLE INFORMATION", font7Bold, Brushes.Black, headerRect, strFormat3)
                linepoint += CInt(1.2 * font7Bold.Height)
                ' draw regular top line of box
                e.Graphics.DrawLine(doubleborder, basesplit2 - 1, linepoint, basepoint2 + 1, linepoint)
                '=========================================================
                ' fill the individual boxes for VEHICLE INFORMATION
                ' ============================================================================

                strheight3 = linepoint
                linepoint += CInt(0.1 * font7.Height)
                ' Vehicle cells start 2 in from the box's left side at basesplit2.
                basepoint = basesplit2 + 2
                ' line 1:
                s = "Year:"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, font7Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                ' The vehicle cells use fixed widths of 95, 150 and 150 rather than fractions of
                ' the page.
                RectF1 = New RectangleF(basepoint, linepoint, 95 - headerRect.Width, font7.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                s = CStr(DV.Item(0)("Yearx"))
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)
                ' Vehicle rows are tighter than purchaser rows: 0.1 line before the text and 1.1
                ' lines after it. The divider therefore ends where the separator is drawn, 1.1
                ' lines below the text top.
                e.Graphics.DrawLine(border, basepoint - 2, strheight3, basepoint - 2, linepoint + CInt(1.1 * font7.Height))

                s = "Make:"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, font7Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                ' The Make and Model cells are each 150 wide including their labels. Where each
                ' starts depends on the cells before it, not on the box width.
                RectF1 = New RectangleF(basepoint, linepoint, 150 - headerRect.Width, font7.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                s = CStr(DV.Item(0)("Make"))
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)
                e.Graphics.DrawLine(border, basepoint - 2, strheight3, basepoint - 2, linepoint + CInt(1.1 * font7.Height))

                s = "Model:"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, font7Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                RectF1 = New RectangleF(basepoint, linepoint, 150 - headerRect.Width, font7.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                s = CStr(DV.Item(0)("Model"))
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)

                ' With a Height of 11, CInt(12.1) = 12 brings the separator under the row, and the
                ' 0.1 line before the next row adds CInt(1.1) = 1.
                linepoint += CInt(1.1 * font7.Height)
                e.Graphics.DrawLine(border, basesplit2, linepoint, basepoint2, linepoint)

                strheight3 = linepoint
                linepoint += CInt(0.1 * font7.Height)
                basepoint = basesplit2 + 2
                ' line 2:
                s = "Trim Level:"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, font7Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                ' Trim Level, Colour and Stock use the same 95, 150 and 150 widths as Year, Make
                ' and Model. Each cell's width subtracts the label width that basepoint has just
                ' added, so the dividers of the two rows line up to within a unit of rounding.
                RectF1 = New RectangleF(basepoint, linepoint, 95 - headerRect.Width, font7.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                s = CStr(DV.Item(0)("TrimLevel"))
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)
                e.Graphics.DrawLine(border, basepoint - 2, strheight3, basepoint - 2, linepoint + CInt(1.1 * font7.Height))

                s = "Colour:"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, font7Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                RectF1 = New RectangleF(basepoint, linepoint, 150 - headerRect.Width, font7.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                s = CStr(DV.Item(0)("Colour"))
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)
                e.Graphics.DrawLine(border, basepoint - 2, strheight3, basepoint - 2, linepoint + CInt(1.1 * font7.Height))

                s = "Stock #:"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, font7Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                RectF1 = New RectangleF(basepoint, linepoint, 150 - headerRect.Width, font7.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                s = CStr(DV.Item(0)("Stock"))
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)

                linepoint += CInt(1.1 * font7.Height)
                e.Graphics.DrawLine(border, basesplit2, linepoint, basepoint2, linepoint)

                strheight3 = linepoint
                linepoint += CInt(0.1 * font7.Height)
                basepoint = basesplit2 + 2
                ' line 3:
                s = "VIN #:"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                ' The VIN row is drawn 3 below its row top, and the step after it adds the extra
                ' space.
                RectF1 = New RectangleF(basepoint, linepoint + 3, SizeF1.Width, font7Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                ' The VIN value gets 350 less its label, nearly the whole row, because it is the
                ' only field on the row.
                RectF1 = New RectangleF(basepoint, linepoint + 3, 350 - headerRect.Width, font7.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                s = CStr(DV.Item(0)("VIN"))
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)

                '=== new, demo,odometer, ins info
                linepoint += (CInt(1.5 * font7.Height + 0.1 * font7.Height) - 1)
                e.Graphics.DrawLine(border, basesplit2, linepoint, basepoint2, linepoint)

                strheight3 = linepoint
                ' The check box row steps 0.3 line below its separator before drawing, more than
                ' the 0.1 used by the text rows above.
                linepoint += CInt(0.3 * font7.Height)
                basepoint = basesplit2 + 2

                img = Image.FromFile(Application.StartupPath & "/checked.bmp")
                ' New Vehicle and Used (Demo) each follow their own field, so both boxes or
                ' neither may be ticked.
                If CBool(DV.Item(0)("NewVehicle")) = True Then
                    img = Image.FromFile(Application.StartupPath & "/checked.bmp")
                Else
                    img = Image.FromFile(Application.StartupPath & "/unchecked.bmp")
                End If
                ' The check box images are loaded from the program folder without an existence
                ' check. A missing checked.bmp or unchecked.bmp throws, and the page ends in the
                ' Catch.
                e.Graphics.DrawImage(img, basepoint + 2, linepoint)
                ' The bitmap is at basepoint + 2 and its label at basepoint + img.Width + 6, so
                ' the label starts 4 past the bitmap's right edge and moves if the bitmap is
                ' wider.
                e.Graphics.DrawString("New Vehicle", font7, Brushes.Black, basepoint + img.Width + 6, linepoint)

                If CBool(DV.Item(0)("Demo")) = True Then
                    img = Image.FromFile(Application.StartupPath & "/checked.bmp")
                Else
                    img = Image.FromFile(Application.StartupPath & "/unchecked.bmp")
                End If
                ' The second check box is a fixed 100 right of the first, whatever the width of
                ' the first label.
                basepoint += 100
                e.Graphics.DrawImage(img, basepoint + 2, linepoint)
                e.Graphics.DrawString("Used (Demo)", font7, Brushes.Black, basepoint + img.Width + 6, linepoint)

                ' CInt(1.3H + 0.1H) - 1: with a Height of 11, CInt(15.4) - 1 = 15 - 1 = 14.
                linepoint += (CInt(1.3 * font7.Height + 0.1 * font7.Height) - 1)
                e.Graphics.DrawLine(border, basesplit2, linepoint, basepoint2, linepoint)
                strheight3 = linepoint

                linepoint += CInt(0.1 * font7.Height)
                basepoint = basesplit2 + 2
                ' line 4:
                s = "Maximum Distance Travelled" + vbCrLf + "on Delivery (if known):"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                ' The label rectangle is two font7Bold lines tall so both lines show. With a
                ' rectangle one line tall, the second line would be clipped.
                RectF1 = New RectangleF(basepoint, linepoint + 3, SizeF1.Width, 2 * font7Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                ' The value is drawn 3 below the row's text top, level with the first line of the
                ' label, in a cell 200 wide including the label.
                RectF1 = New RectangleF(basepoint, linepoint + 3, 200 - headerRect.Width, font7.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                s = CStr(DV.Item(0)("Odometer"))
                ' The unit text follows the KM control on the form, not a field of the record.
                If KM.Checked Then s += " KMS" Else s += " Miles"
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)
                ' This divider's length comes from font heights rather than from linepoint,
                ' because the row's height is set by the two-line label.
                e.Graphics.DrawLine(border, basepoint - 2, strheight3, basepoint - 2, strheight3 + CInt(2.5 * font6.Height + 0.2 * font7.Height) - 1)
                ' The divider was drawn at basepoint - 2 and basepoint now moves 2 further, so the
                ' prompt's rectangle starts 4 right of the divider.
                basepoint += 2
                ' A fixed rectangle 105 wide after the distance value, with the two-line prompt
                ' right-aligned in it.
                RectF1 = New RectangleF(basepoint, linepoint, 105, 2 * font6Bold.Height)
                headerRect = RectF1
                s = "Purchaser's Initials" + vbCrLf + "(If distance unspecified)"
                e.Graphics.DrawString(s, font6Bold, Brushes.Black, headerRect, strFormat2)
                ' The row is 2.3 lines tall to hold the two-line label and prompt.
                linepoint += (CInt(2.3 * font7.Height + 0.1 * font7.Height) - 1)
                e.Graphics.DrawLine(border, basesplit2, linepoint, basepoint2, linepoint)
                strheight3 = linepoint

                ' The two 6 point rows start 0.8 of a font6Bold line below their separator.
                linepoint += CInt(0.8 * font6Bold.Height)
                basepoint = basesplit2 + 2
                ' line 5:
                s = ("Manufacturer's Warranty In-Service Date:")
                SizeF1 = e.Graphics.MeasureString(s, font6Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, font6Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font6Bold, Brushes.Black, headerRect, strFormat)
                RectF1 = New RectangleF(basepoint, linepoint, 240 - headerRect.Width, font6.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                s = CStr(DV.Item(0)("ManuWarr"))
                e.Graphics.DrawString(s, font6, Brushes.Black, headerRect, strFormat)
                e.Graphics.DrawLine(border, basepoint - 2, strheight3, basepoint - 2, linepoint + CInt(1.2 * font6Bold.Height))

                s = ("Delivery Date:")
                SizeF1 = e.Graphics.MeasureString(s, font6Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, font6Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font6Bold, Brushes.Black, headerRect, strFormat)
                RectF1 = New RectangleF(basepoint, linepoint, 150 - headerRect.Width, font6Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                s = CStr(DV.Item(0)("DelDate"))
                e.Graphics.DrawString(s, font6, Brushes.Black, headerRect, strFormat)
                ' With a font6Bold Height of 9, CInt(11.7 + 0.9) - 1 = CInt(12.6) - 1 = 13 - 1 =
                ' 12.
                linepoint += (CInt(1.3 * font6Bold.Height + 0.1 * font6Bold.Height) - 1)
                e.Graphics.DrawLine(border, basesplit2, linepoint, basepoint2, linepoint)
                strheight3 = linepoint

                linepoint += CInt(0.8 * font6Bold.Height)
                basepoint = basesplit2 + 2
                ' line 6:
                s = ("Details of Delivery:")
                SizeF1 = e.Graphics.MeasureString(s, font6Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, font6Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font6Bold, Brushes.Black, headerRect, strFormat)
                ' The delivery details cell is 450 wide less its label and one font6 line tall.
                ' Details longer than one line are clipped.
                RectF1 = New RectangleF(basepoint, linepoint, 450 - headerRect.Width, font6.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                s = CStr(DV.Item(0)("DelDetails"))
                e.Graphics.DrawString(s, font6, Brushes.Black, headerRect, strFormat)

                ' Closes the vehicle box, with its sides starting from the shared top strheight.
                linepoint += (CInt(1.5 * font6.Height + 0.1 * font6.Height) - 1)
                e.Graphics.DrawLine(doubleborder, basesplit2 - 1, linepoint, basepoint2 + 1, linepoint)
                e.Graphics.DrawLine(doubleborder, basesplit2, strheight, basesplit2, linepoint)
                e.Graphics.DrawLine(doubleborder, basepoint2, strheight, basepoint2, linepoint)

                ' preserve the top of the lower boxes so that the columns can be connected below
                linepoint += CInt(0.1 * font7.Height)
                strheight2 = linepoint
                basepoint = baseleft

                ' The lower boxes start 10 below the bottom of the vehicle box. Only the vehicle
                ' box's bottom is taken into account here.
                linepoint += 10
                strheight2 = linepoint
                ' insurancetop is the shared top of all three lower columns. The middle and right
                ' columns go back to it before they are drawn.
                insurancetop = linepoint
                basepoint = baseleft
                ' The insurance box's top double line runs from baseleft - 1 to col1 + 1, the full
                ' width of the left column.
                e.Graphics.DrawLine(doubleborder, baseleft - 1, linepoint, col1 + 1, linepoint)
                linepoint += CInt(0.2 * font7.Height)
                ' regular box header
                s = "INSURANCE INFORMATION"
                ' The header rectangle is font7 high but the text is drawn in font7Bold.
                ' Both are 7 point, so the text fits.
                RectF1 = New RectangleF(basepoint, linepoint, col1width, font7.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat3)
                linepoint += CInt(1.2 * font7.Height)
                ' draw regular top line of box
                e.Graphics.DrawLine(doubleborder, baseleft, linepoint, col1, linepoint)
                '=========================================================
                ' fill the individual boxes for INSURANCE INFORMATION
                ' ============================================================================
                linepoint += CInt(0.1 * font7.Height) + 2
                basepoint = baseleft

                ' line 1
                s = " Name of Insurance Company:"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, font7Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                ' The company name cell takes the whole column width less the label width,
                ' measured from the label's right end.
                RectF1 = New RectangleF(basepoint, linepoint, col1width - headerRect.Width, font7.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                s = CStr(DV.Item(0)("InsName"))
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)

                ' line 2
                linepoint += CInt(1.2 * font7.Height)
                strheight3 = linepoint
                e.Graphics.DrawLine(border, baseleft, linepoint, col1, linepoint)
                linepoint += CInt(0.2 * font7.Height)
                basepoint = baseleft
                s = " Policy No.:"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, font7Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                ' The policy number cell is 150 wide including its label, so the expiry label
                ' starts about 150 from the row start, give or take the rounding of the label
                ' width.
                RectF1 = New RectangleF(basepoint, linepoint, 150 - headerRect.Width, font7.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                s = CStr(DV.Item(0)("PolicyNo"))
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)
                ' The divider length is fixed at 1.4 font heights below the row top.
                e.Graphics.DrawLine(border, basepoint - 2, strheight3, basepoint - 2, strheight3 + CInt(1.4 * font7.Height))

                s = "Expiry Date:"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, font7Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                RectF1 = New RectangleF(basepoint, linepoint, col1width - headerRect.Width, font7.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                s = CStr(DV.Item(0)("Expiry"))
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)

                ' line 3
                linepoint += CInt(1.2 * font7.Height)
                strheight3 = linepoint
                e.Graphics.DrawLine(border, baseleft, linepoint, col1, linepoint)
                linepoint += CInt(0.1 * font7.Height) + 3
                basepoint = baseleft
                s = " Insurance Agent:"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, font7Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                ' col1width / 2 + 30 is 165 on Letter. It is a Double, and RectangleF keeps it as
                ' a fractional Single.
                RectF1 = New RectangleF(basepoint, linepoint, col1width / 2 + 30 - headerRect.Width, font7.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                s = CStr(DV.Item(0)("InsAgent"))
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)

                ' line 4
                linepoint += CInt(1.1 * font7.Height)
                strheight3 = linepoint
                e.Graphics.DrawLine(border, baseleft, linepoint, col1, linepoint)
                linepoint += CInt(0.1 * font7.Height) + 3
                basepoint = baseleft
                s = " Phone No.:"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, font7Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                RectF1 = New RectangleF(basepoint, linepoint, col1width - headerRect.Width, font7.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                s = CStr(DV.Item(0)("InsTel"))
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)
                ' basepoint goes back to baseleft so the trade-in header below is centered on the
                ' column, not shifted by the phone cell.
                basepoint = baseleft

                linepoint += CInt(1.5 * font7.Height)
                e.Graphics.DrawLine(doubleborder, baseleft - 1, linepoint, col1 + 1, linepoint)
                ' The insurance box sides run from strheight2, its top.
                e.Graphics.DrawLine(doubleborder, baseleft, strheight2, baseleft, linepoint)
                e.Graphics.DrawLine(doubleborder, col1, strheight2, col1, linepoint)
                ' always preserve the bottom of the insurance info box
                strheight4 = linepoint
                ' strheight keeps the insurance box's bottom, and the trade-in box's right side
                ' starts there. Its left side runs from the insurance top, so the left edge is one
                ' line through both boxes.
                strheight = linepoint

                ' box 3: vehicle to be traded-in
                e.Graphics.DrawLine(doubleborder, baseleft - 1, linepoint, col1 + 1, linepoint)
                linepoint += CInt(0.2 * font7Bold.Height)
                ' regular box header
                s = "VEHICLE TO BE TRADED IN"
                RectF1 = New RectangleF(basepoint, linepoint, col1width, font7.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat3)
                linepoint += CInt(1.2 * font7Bold.Height)
                ' draw regular top line of box
                e.Graphics.DrawLine(doubleborder, baseleft, linepoint, col1, linepoint)
                ' strheight3 is the top of the trade-in Year row, where its two dividers start.
                strheight3 = linepoint
                linepoint += CInt(0.2 * font7Bold.Height)

                ' line 1:
                s = " Year:"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, font7Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                ' The trade-in Year, Make and Model cells are 65, 95 and 120 wide including their
                ' labels. Trim Level and Colour below use 120 and 181.
                RectF1 = New RectangleF(basepoint, linepoint, 65 - headerRect.Width, font7.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                s = CStr(DV.Item(0)("tYear"))
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)
                e.Graphics.DrawLine(border, basepoint - 2, strheight3, basepoint - 2, linepoint + CInt(1.1 * font7.Height))

                s = "Make:"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, font7Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                RectF1 = New RectangleF(basepoint, linepoint, 95 - headerRect.Width, font7.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                s = CStr(DV.Item(0)("tMake"))
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)
                e.Graphics.DrawLine(border, basepoint - 2, strheight3, basepoint - 2, linepoint + CInt(1.1 * font7.Height))

                s = "Model:"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, font7Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                RectF1 = New RectangleF(basepoint, linepoint, 120 - headerRect.Width, font7.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                s = CStr(DV.Item(0)("tModel"))
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)

                linepoint += CInt(1.2 * font7.Height)
                e.Graphics.DrawLine(border, baseleft, linepoint, col1, linepoint)

                strheight3 = linepoint
                linepoint += CInt(0.2 * font7.Height)
                basepoint = baseleft
                ' line 2:
                s = " Trim Level:"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, font7Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                RectF1 = New RectangleF(basepoint, linepoint, 120 - headerRect.Width, font7.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                s = CStr(DV.Item(0)("tTrimLevel"))
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)
                e.Graphics.DrawLine(border, basepoint - 2, strheight3, basepoint - 2, linepoint + CInt(1.1 * font7.Height))

                s = " Colour:"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, font7Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                RectF1 = New RectangleF(basepoint, linepoint, 181 - headerRect.Width, font7.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                s = CStr(DV.Item(0)("tColour"))
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)

                linepoint += CInt(1.1 * font7.Height)
                e.Graphics.DrawLine(border, baseleft, linepoint, col1, linepoint)
                linepoint += CInt(0.2 * font7.Height)
                basepoint = baseleft
                s = "(Details of Trade-in see attached Appraisal Form)"
                ' The appraisal note is measured in font5, the smallest font, and its rectangle is
                ' exactly that wide.
                SizeF1 = e.Graphics.MeasureString(s, font5)
                ' Centered text in a rectangle exactly its own width, offset 15 from the edge, so
                ' it prints starting at basepoint + 15.
                RectF1 = New RectangleF(basepoint + 15, linepoint, SizeF1.Width, font5.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font5, Brushes.Black, headerRect, strFormat3)
                strheight3 = linepoint
                basepoint = baseleft + 2
                ' The VIN row comes 1.1 lines plus 2 below the appraisal note, with no separator
                ' between them.
                linepoint += CInt(1.1 * font7.Height) + 2
                ' line 3
                s = "VIN #:"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, font7Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                ' The trade-in VIN cell is 182 wide including its label.
                RectF1 = New RectangleF(basepoint, linepoint, 182 - headerRect.Width, font7.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                s = CStr(DV.Item(0)("tVIN"))
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)

                linepoint += CInt(1.1 * font7.Height)
                e.Graphics.DrawLine(border, baseleft, linepoint, col1, linepoint)
                linepoint += CInt(0.2 * font7.Height) + 1
                basepoint = baseleft + 2
                ' The distance question fills one line by itself. The value is drawn on the line
                ' below, with no separator between question and answer.
                s = "Exact Distance The Vehicle Has Travelled:"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, font7Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)

                basepoint = baseleft + 2
                linepoint += CInt(1.2 * font7.Height) + 1
                ' headerRect still holds the question's rectangle here, so the value's cell is 350
                ' less the question's width.
                RectF1 = New RectangleF(basepoint, linepoint, 350 - headerRect.Width, font7.Height)
                headerRect = RectF1
                s = CStr(DV.Item(0)("tOdometer"))
                ' tKM sets the trade-in's unit. It is separate from the KM control used for the
                ' vehicle being bought.
                If tKM.Checked Then s += " KMS" Else s += " Miles"
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)

                linepoint += CInt(1.1 * font7.Height)
                e.Graphics.DrawLine(border, baseleft, linepoint, col1, linepoint)
                strheight3 = linepoint
                basepoint = baseleft + 2

                linepoint += CInt(0.1 * font7.Height)
                strheight3 = linepoint
                basepoint = baseleft + 2
                ' The lien question takes one line and its Yes and No boxes take the line under
                ' it, again with no separator between them.
                s = "Is there a lien against this vehicle?"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, font7Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)

                basepoint = baseleft + 4
                linepoint += CInt(1.1 * font7.Height) + 1

                RectF1 = New RectangleF(basepoint, linepoint, 350 - headerRect.Width, font7.Height)
                headerRect = RectF1
                ' One control decides both boxes, so exactly one of Yes and No is ticked.
                If tLienYes.Checked Then
                    img = Image.FromFile(Application.StartupPath & "/checked.bmp")
                Else
                    img = Image.FromFile(Application.StartupPath & "/unchecked.bmp")
                End If
                ' Yes is at basepoint and No a fixed 50 further right. Each label starts 2 past
                ' its own bitmap, placed from img.Width.
                e.Graphics.DrawImage(img, basepoint, linepoint)
                e.Graphics.DrawString("Yes", font7, Brushes.Black, basepoint + img.Width + 2, linepoint)
                If Not tLienYes.Checked Then
                    img = Image.FromFile(Application.StartupPath & "/checked.bmp")
                Else
                    img = Image.FromFile(Application.StartupPath & "/unchecked.bmp")
                End If
                e.Graphics.DrawImage(img, basepoint + 50, linepoint)
                e.Graphics.DrawString("No", font7, Brushes.Black, basepoint + img.Width + 52, linepoint)

                ' The step after the check box line is 1.5 lines plus 1, more than the 1.1 lines
                ' plus 1 used after the text lines below.
                linepoint += CInt(1.5 * font7.Height) + 1
                e.Graphics.DrawLine(border, baseleft, linepoint, col1, linepoint)
                strheight3 = linepoint

                linepoint += CInt(0.1 * font7.Height) + 1
                ' This box and the registrant box below read the same field with opposite sense,
                ' so exactly one of the two is ticked.
                If CBool(DV.Item(0)("GSTNonReg")) = True Then
                    img = Image.FromFile(Application.StartupPath & "/checked.bmp")
                Else
                    img = Image.FromFile(Application.StartupPath & "/unchecked.bmp")
                End If
                e.Graphics.DrawImage(img, basepoint, linepoint)
                ' basepoint moves past the bitmap plus 2 so the label follows the check box on the
                ' same line.
                basepoint += img.Width + 2
                s = "GST/HST Non-Registrant"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, font7Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                basepoint += headerRect.Width + 20
                linepoint += CInt(1.1 * font7.Height) + 1
                e.Graphics.DrawLine(border, baseleft, linepoint, col1, linepoint)
                strheight3 = linepoint

                linepoint += CInt(0.1 * font7.Height) + 1
                ' baseleft + 4 lines the registrant check box up with the non-registrant box
                ' above, which was drawn at the same x.
                basepoint = baseleft + 4
                If Not DV.Item(0)("GSTNonReg") Then
                    img = Image.FromFile(Application.StartupPath & "/checked.bmp")
                Else
                    img = Image.FromFile(Application.StartupPath & "/unchecked.bmp")
                End If
                e.Graphics.DrawImage(img, basepoint, linepoint)
                basepoint += img.Width + 2
                s = "GST/HST Registrant/GST/HST Reg. No:"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, font7Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                RectF1 = New RectangleF(basepoint, linepoint, col1width - headerRect.Width, font7.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                s = CStr(DV.Item(0)("GSTRegNo"))
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)

                basepoint = basesplit1 - CInt(idealintx / 4)
                linepoint += CInt(1.1 * font7.Height) + 1
                e.Graphics.DrawLine(border, baseleft, linepoint, col1, linepoint)
                strheight3 = linepoint

                linepoint += CInt(0.1 * font7.Height) + 1
                basepoint = baseleft + 2
                s = "GST/HST Payable On Trade-In:"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, font7Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                RectF1 = New RectangleF(basepoint, linepoint, col1width - headerRect.Width, font7.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                ' Printed as " $" followed by the field's own text, without the currency format
                ' used in the settlement column.
                s = " $" & DV.Item(0)("GSTPayable")
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)

                linepoint += CInt(1.1 * font7.Height) + 1
                ' The trade-in box closes with a double line. The next box's top double line is
                ' drawn at the same height.
                e.Graphics.DrawLine(doubleborder, baseleft - 1, linepoint, col1 + 1, linepoint)

                ' Closes the trade-in box: the right side from the insurance bottom, the left side
                ' from the insurance top.
                e.Graphics.DrawLine(doubleborder, col1, strheight, col1, linepoint)
                e.Graphics.DrawLine(doubleborder, baseleft, strheight2, baseleft, linepoint)
                ' From here on, strheight and strheight2 both mean the top of the comments box.
                strheight = linepoint
                strheight2 = linepoint

                ' box 4: comments
                basepoint = baseleft

                ' The comments box's top double line is drawn at the same height as the trade-in
                ' box's bottom line.
                e.Graphics.DrawLine(doubleborder, baseleft - 1, linepoint, col1 + 1, linepoint)
                linepoint += CInt(0.2 * font7.Height)
                ' regular box header
                s = "COMMENTS"
                RectF1 = New RectangleF(basepoint, linepoint, col1width, font7.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat3)
                linepoint += CInt(1.2 * font7.Height)
                e.Graphics.DrawLine(doubleborder, baseleft, linepoint, col1, linepoint)
                linepoint += CInt(0.1 * font7.Height) + 2

                s = "Identify any items, inducements or specific repairs included in the sale price" + _
                " and indicate retail value of items or inducements."
                ' The prompt gets a rectangle two font7 lines tall but is drawn in the smaller
                ' font6.
                RectF1 = New RectangleF(basepoint, linepoint, col1width, font7.Height * 2)
                headerRect = RectF1
                ' The prompt is centered across the column width. Wrapped text that needs more
                ' than two font7 lines is clipped.
                e.Graphics.DrawString(s, font6, Brushes.Black, headerRect, strFormat3)

                ' The comment text starts 2.2 lines below the prompt's top, just past the prompt's
                ' two-line rectangle.
                linepoint += CInt(2.2 * font7.Height)
                s = CStr(DV.Item(0)("Comments"))
                ' Comment text wraps inside about six font7 lines plus 15. Whole lines past
                ' that height are not drawn.
                RectF1 = New RectangleF(basepoint + 2, linepoint, col1width, 6 * font7.Height + 15)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)

                ' The box is a fixed 12.5 lines tall whatever the length of the comment, so its
                ' bottom is always at the same distance from its top.
                linepoint += CInt(12.5 * font7.Height) - 3
                ' bottompoint, the bottom of the comments area, also anchors the total rows of the
                ' middle column. Changing this box's height moves those rows as well.
                bottompoint = linepoint
                e.Graphics.DrawLine(doubleborder, baseleft - 1, linepoint, col1 + 1, linepoint)
                ' The arbitration statement starts 0.1 line plus 2 below bottompoint. It still
                ' lies inside the comments box, whose sides are drawn only after the Yes and No
                ' line.
                linepoint += CInt(0.1 * font7.Height) + 2
                s = "Manufacturer participates in Canadian Motor Vehicle Arbitration Plan (CAMVAP)"
                RectF1 = New RectangleF(basepoint + 2, linepoint, col1width, font7.Height * 2)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)

                ' The 2.1 line step leaves room for the statement's two lines before the page-two
                ' reference line.
                linepoint += CInt(2.1 * font7.Height)
                s = "(See applicable statement on page 2)"
                RectF1 = New RectangleF(basepoint + 2, linepoint, col1width, font7.Height * 2)
                headerRect = RectF1
                e.Graphics.DrawString(s, font6, Brushes.Black, headerRect, strFormat)

                ' The Yes and No boxes come 1.1 lines plus 2 below the reference line, which is
                ' drawn in the smaller font6.
                linepoint += CInt(1.1 * font7.Height) + 2
                ' Yes and No each follow their own control, so both boxes or neither may be
                ' ticked.
                If CAMVAPYes.Checked Then
                    img = Image.FromFile(Application.StartupPath & "/checked.bmp")
                Else
                    img = Image.FromFile(Application.StartupPath & "/unchecked.bmp")
                End If
                ' Yes is at basepoint + 4 and No at a fixed basepoint + 70. Each label starts just
                ' past its bitmap, placed from img.Width.
                e.Graphics.DrawImage(img, basepoint + 4, linepoint)
                e.Graphics.DrawString("Yes", font7, Brushes.Black, basepoint + img.Width + 5, linepoint)
                If CAMVAPNo.Checked Then
                    img = Image.FromFile(Application.StartupPath & "/checked.bmp")
                Else
                    img = Image.FromFile(Application.StartupPath & "/unchecked.bmp")
                End If
                e.Graphics.DrawImage(img, basepoint + 70, linepoint)
                e.Graphics.DrawString("No", font7, Brushes.Black, basepoint + img.Width + 72, linepoint)

                linepoint += CInt(1.2 * font7.Height) + 1
                ' The comments box's sides run from its top, strheight2, down to here. The
                ' arbitration lines and check boxes therefore sit inside the same box, below the
                ' double line at bottompoint.
                e.Graphics.DrawLine(doubleborder, baseleft - 1, linepoint, col1 + 1, linepoint)
                e.Graphics.DrawLine(doubleborder, baseleft, strheight2, baseleft, linepoint)
                e.Graphics.DrawLine(doubleborder, col1, strheight2, col1, linepoint)
                ' strheight2 becomes the top of the privacy box, which starts on the comments
                ' box's bottom line.
                strheight2 = linepoint

                ' box 5: privacy statement
                ' ================================
                basepoint = baseleft
                e.Graphics.DrawLine(doubleborder, baseleft - 1, linepoint, col1 + 1, linepoint)
                linepoint += CInt(0.2 * font7.Height)
                ' regular box header
                s = "PRIVACY STATEMENT"
                RectF1 = New RectangleF(basepoint, linepoint, col1width, font7.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat3)
                linepoint += CInt(1.2 * font7.Height)
                e.Graphics.DrawLine(doubleborder, baseleft, linepoint, col1, linepoint)
                linepoint += CInt(0.1 * font7.Height) + 2
                basepoint = baseleft

                s = "By signing this contract you consent to the dealer contacting"
                s += " you in the future and to the sharing of information"
                s += " with associated businesses so that they may provide you with timely"
                s += " information about their services.  You may withdraw your consent in writing at any time."

                ' The privacy text gets five font7 lines but is drawn in the smaller font6.
                RectF1 = New RectangleF(basepoint + 2, linepoint, col1width, font7.Height * 5)
                headerRect = RectF1
                e.Graphics.DrawString(s, font6, Brushes.Black, headerRect, strFormat)

                ' The step is 5.1 font7 lines plus 1, just past the text's five-line rectangle.
                linepoint += CInt(5.1 * font7.Height) + 1
                e.Graphics.DrawLine(doubleborder, baseleft - 1, linepoint, col1 + 1, linepoint)
                e.Graphics.DrawLine(doubleborder, baseleft, strheight2, baseleft, linepoint)
                e.Graphics.DrawLine(doubleborder, col1, strheight2, col1, linepoint)
                strheight2 = linepoint

                ' box 6: Salesperson Signature
                ' ================================
                basepoint = baseleft
                e.Graphics.DrawLine(doubleborder, baseleft - 1, linepoint, col1 + 1, linepoint)
                linepoint += CInt(0.2 * font7.Height)
                ' regular box header
                s = "SALESPERSON SIGNATURE"
                RectF1 = New RectangleF(basepoint, linepoint, col1width, font7.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat3)
                linepoint += CInt(1.2 * font7.Height)
                e.Graphics.DrawLine(doubleborder, baseleft, linepoint, col1, linepoint)
                linepoint += CInt(0.1 * font7.Height) + 2
                basepoint = baseleft
                s = "Salesperson's Name:"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                RectF1 = New RectangleF(basepoint + 2, linepoint, SizeF1.Width, font7Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                ' The value cell's width comes from col3width, the right column's width (200 on
                ' Letter), less the label width and 2.
                RectF1 = New RectangleF(basepoint, linepoint, col3width - headerRect.Width - 2, font6.Height)
                headerRect = RectF1
                s = CStr(DV.Item(0)("SalespersonName"))
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)

                linepoint += CInt(1.1 * font7.Height)
                strheight3 = linepoint
                e.Graphics.DrawLine(border, baseleft, linepoint, col1, linepoint)
                linepoint += CInt(0.1 * font7.Height) + 1
                basepoint = baseleft
                s = "Registration No:"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                RectF1 = New RectangleF(basepoint + 2, linepoint, SizeF1.Width, font7Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                RectF1 = New RectangleF(basepoint, linepoint, col3width - headerRect.Width - 2, font7.Height)
                headerRect = RectF1
                s = CStr(DV.Item(0)("RegNo"))
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)

                linepoint += CInt(1.1 * font7.Height)
                e.Graphics.DrawLine(border, baseleft, linepoint, col1, linepoint)

                ' Leaves 15 of blank space above the signature rule.
                linepoint += CInt(0.1 * font7.Height) + 15
                basepoint = baseleft
                ' The rule uses the 1-wide pen and is inset 2 from each side of the column, so it
                ' stays clear of the box's double sides.
                e.Graphics.DrawLine(border, baseleft + 2, linepoint, col1 - 2, linepoint)
                linepoint += 3
                s = "Salesperson's Signature"
                ' The caption is drawn at a point with the left format. It starts at baseleft + 2,
                ' directly under the left end of the rule.
                e.Graphics.DrawString(s, font5, Brushes.Black, baseleft + 2, linepoint, strFormat)
                ' A step of 1.6 font5 lines after the caption reaches the box's bottom line.
                linepoint += CInt(1.6 * font5.Height)

                e.Graphics.DrawLine(doubleborder, baseleft - 1, linepoint, col1 + 1, linepoint)
                e.Graphics.DrawLine(doubleborder, baseleft, strheight2, baseleft, linepoint)
                e.Graphics.DrawLine(doubleborder, col1, strheight2, col1, linepoint)
                strheight2 = linepoint

                ' box 7: Vendor's Acceptance
                basepoint = baseleft
                ' The vendor box's top line is drawn at the same height as the salesperson box's
                ' bottom line.
                e.Graphics.DrawLine(doubleborder, baseleft - 1, linepoint, col1 + 1, linepoint)
                linepoint += CInt(0.2 * font7.Height)
                ' regular box header
                s = "VENDOR'S ACCEPTANCE"
                RectF1 = New RectangleF(basepoint, linepoint, col1width, font7.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat3)
                linepoint += CInt(1.2 * font7.Height)
                e.Graphics.DrawLine(doubleborder, baseleft, linepoint, col1, linepoint)
                linepoint += CInt(0.1 * font7.Height) + 2
                basepoint = baseleft
                s = " Dealer Registration No:"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, font7Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                RectF1 = New RectangleF(basepoint, linepoint, col1width - headerRect.Width, font7.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                s = CStr(DV.Item(0)("DealerRegNo"))
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)
                linepoint += CInt(1.1 * font7.Height)
                e.Graphics.DrawLine(border, baseleft, linepoint, col1, linepoint)

                linepoint += CInt(0.1 * font7.Height)
                basepoint = baseleft
                s = " Name of Official:"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, font7Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                RectF1 = New RectangleF(basepoint, linepoint, col1width - headerRect.Width, font7.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                s = CStr(DV.Item(0)("NameOfficial"))
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)
                linepoint += CInt(1.1 * font7.Height)
                e.Graphics.DrawLine(border, baseleft, linepoint, col1, linepoint)

                linepoint += CInt(0.1 * font7.Height)
                basepoint = baseleft
                s = " Acceptor's Registration No:"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, font7Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                RectF1 = New RectangleF(basepoint, linepoint, col1width - headerRect.Width, font7.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                s = CStr(DV.Item(0)("AcceptorRegNo"))
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)
                linepoint += CInt(1.1 * font7.Height)
                ' strheight3 is the top of the Title and Date row. The divider between the two
                ' cells starts there.
                strheight3 = linepoint
                e.Graphics.DrawLine(border, baseleft, linepoint, col1, linepoint)

                linepoint += CInt(0.1 * font7.Height)
                basepoint = baseleft
                s = " Title:"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, font7Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                ' The title cell is col1width / 2, 135 on Letter, including its label. The Date
                ' label therefore starts near the middle of the column, give or take the rounding
                ' of the label width.
                RectF1 = New RectangleF(basepoint, linepoint, col1width / 2 - headerRect.Width, font7.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                s = CStr(DV.Item(0)("Title"))
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)

                ' The divider length is fixed at 1.2 lines from the row top.
                e.Graphics.DrawLine(border, basepoint - 2, strheight3, basepoint - 2, strheight3 + CInt(1.2 * font7.Height))
                s = "Date:"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, font7Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                ' The date cell is col1width less its label, measured from about the middle of the
                ' column.
                RectF1 = New RectangleF(basepoint, linepoint, col1width - headerRect.Width, font7.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                s = CStr(DV.Item(0)("AcceptDate"))
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)

                linepoint += CInt(1.1 * font7.Height)
                e.Graphics.DrawLine(border, baseleft, linepoint, col1, linepoint)
                ' As above the salesperson's rule, 15 of blank space is left above this rule.
                linepoint += CInt(0.1 * font7.Height) + 15
                basepoint = baseleft
                e.Graphics.DrawLine(border, baseleft + 2, linepoint, col1 - 2, linepoint)
                linepoint += 3
                s = "This offer is not binding unless accepted by vendor"
                ' With a point origin and the centered format, the note is centered on the left
                ' column's middle, baseleft + 135 on Letter.
                e.Graphics.DrawString(s, font5, Brushes.Black, baseleft + col1width / 2, linepoint, strFormat3)
                linepoint += CInt(1.6 * font5.Height)

                e.Graphics.DrawLine(doubleborder, baseleft - 1, linepoint, col1 + 1, linepoint)
                e.Graphics.DrawLine(doubleborder, baseleft, strheight2, baseleft, linepoint)
                e.Graphics.DrawLine(doubleborder, col1, strheight2, col1, linepoint)
                ' strheight4 now holds the bottom of the whole left column. The middle and right
                ' columns are closed at this height at the end of the page.
                strheight4 = linepoint
                ' The middle column starts level with the top of the insurance box.
                linepoint = insurancetop
                ' strheight2 holds insurancetop for the options box, and its sides are drawn from
                ' there.
                strheight2 = linepoint

                ' box 8: basic vehicle and options
                ' ================================
                basepoint = col2
                ' col2 equals col1, so this top line continues the insurance box's top line, drawn
                ' at the same insurancetop, across the middle column.
                e.Graphics.DrawLine(doubleborder, col2 - 1, linepoint, col3 + 1, linepoint)

                linepoint += CInt(0.2 * font7.Height)

                ' regular box header
                s = "BASIC VEHICLE AND OPTIONS"
                ' The header is centered across the middle column's 255 width.
                RectF1 = New RectangleF(basepoint, linepoint, col2width, font7.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat3)

                linepoint += CInt(1.2 * font7.Height)
                e.Graphics.DrawLine(doubleborder, col2, linepoint, col3, linepoint)

                strheight3 = linepoint
                linepoint += CInt(0.2 * font7.Height) + 2
                ' Labels in this box start 5 inside col2.
                basepoint = col2 + 5
                s = "Basic Vehicle (MSRP)"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, SizeF1.Height)
                headerRect = RectF1
                ' Amounts start 180 right of the label start (col2 + 185), in a right-aligned
                ' rectangle 60 wide that ends at col2 + 245 inside the 255-wide box.
                basepoint += 180
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                ' The money format gives two decimals and thousands separators, with negatives in
                ' parentheses: 1234.5 prints $1,234.50, -500 prints ($500.00) and 0 prints $0.00.
                s = Format(DV.Item(0)("BasicVehiclePrice"), "$###,##0.00;($###,##0.00)")
                RectF1 = New RectangleF(basepoint, linepoint, 60, 1.1 * font6Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat2)

                ' Each row in this box steps 1.2 font6Bold lines to its separator and 0.2 line
                ' plus 2 past it. With a Height of 9 that is 11 + 2 + 2 = 15.
                linepoint += CInt(1.2 * font6Bold.Height)
                e.Graphics.DrawLine(border, col2, linepoint, col3, linepoint)

                linepoint += CInt(0.2 * font6Bold.Height) + 2
                basepoint = col2 + 5
                ' This heading has no amount. The option rows below carry the prices.
                s = "Options(MSRP)"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, SizeF1.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                linepoint += CInt(1.2 * font6Bold.Height)
                e.Graphics.DrawLine(border, col2, linepoint, col3, linepoint)

                linepoint += CInt(0.2 * font6Bold.Height) + 2

                ' Draws one row per item in the options list, and an empty list prints no rows.
                ' Every item needs at least one subitem to supply its price.
                For i = 0 To ListViewOptions.Items.Count - 1
                    ' Rows with an index below printedOptions were printed on an earlier pass and
                    ' are skipped. A row is also skipped when its bottom, linepoint + 1.4 lines +
                    ' 2, would pass bottompoint - 12.4 lines. linepoint does not move on a skip,
                    ' so every later row fails the same test. With bottompoint 700, Height 9 and
                    ' linepoint 570, 584.6 fits under 588.4, but the next row at 585 gives 599.6
                    ' and is skipped.
                    If i < printedOptions Or linepoint + 1.4 * font6Bold.Height + 2 > bottompoint - 12.4 * font6Bold.Height Then Continue For
                    ' lastOption is set to one past the index just drawn, so after the loop it is
                    ' the number of options printed so far.
                    lastOption = i + 1
                    basepoint = col2 + 5
                    s = ListViewOptions.Items.Item(i).Text
                    ' The description is measured in font7Bold but drawn in font7, so its
                    ' rectangle is a little wider than the text needs.
                    SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                    RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, SizeF1.Height)
                    headerRect = RectF1
                    ' The amount cell starts 180 right of the description's start, at the same x
                    ' as the amounts above.
                    basepoint += 180
                    e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)
                    ' Val reads only the leading numeric characters. "1250.5" prints as $1,250.50,
                    ' but "1,250.00" reads as 1 and "$1,250" as 0, so the price text in the list
                    ' must be plain digits with an optional decimal point.
                    s = Format(Val(ListViewOptions.Items.Item(i).SubItems(1).Text), "$###,##0.00;($###,##0.00)")
                    RectF1 = New RectangleF(basepoint, linepoint, 60, 1.1 * font6Bold.Height)
                    headerRect = RectF1
                    e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat2)
                    linepoint += CInt(1.2 * font6Bold.Height)
                    e.Graphics.DrawLine(border, col2, linepoint, col3, linepoint)
                    linepoint += CInt(0.2 * font6Bold.Height) + 2
                Next
                ' printedOptions keeps its value between calls. If some options did not fit, it
                ' becomes the count printed so far and page stays 1, so the next call draws page
                ' one again from that option. With 12 options and 10 fitting, it becomes 10, then
                ' 0 after the next pass draws 10 and 11. If no option row fits at all, lastOption
                ' stays 0, printedOptions becomes 0 and the job moves on to page two.
                printedOptions = If(lastOption < ListViewOptions.Items.Count, lastOption, 0)

                ' The total rows are placed upward from bottompoint, the bottom of the comments
                ' box in the left column, not after the last option row. Their height on the page
                ' therefore does not depend on how many options were printed, and the option rows
                ' that would reach this line are left to another copy of page one. The result
                ' rounds on assignment: with bottompoint 700 and a font Height of 9, 700 - 111.6 =
                ' 588.4 becomes 588.
                linepoint = bottompoint - 12.4 * font6Bold.Height
                e.Graphics.DrawLine(border, col2, linepoint, col3, linepoint)
                linepoint += CInt(0.2 * font6Bold.Height) + 2
                basepoint = col2 + 5
                s = "Total Basic Vehicle (MSRP)"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                ' The label rectangle is two lines tall, but the label's second line, "and
                ' optional extras price", is drawn separately below.
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, 2 * SizeF1.Height)
                headerRect = RectF1
                basepoint += 180
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                ' The total comes from the record's TotalBasicOptions field, not from adding up
                ' the option rows drawn above.
                s = Format(DV.Item(0)("TotalBasicOptions"), "$###,##0.00;($###,##0.00)")
                RectF1 = New RectangleF(basepoint, linepoint, 60, 1.1 * font6Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat2)
                ' linepoint receives a Double sum here and rounds on assignment.
                linepoint += (1 * font6Bold.Height + 2)
                basepoint = col2 + 5
                ' The second line of the label is drawn in the smaller font6Bold and has no
                ' amount.
                s = "and optional extras price"
                SizeF1 = e.Graphics.MeasureString(s, font6Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, 2 * SizeF1.Height)
                headerRect = RectF1
                basepoint += 180
                e.Graphics.DrawString(s, font6Bold, Brushes.Black, headerRect, strFormat)

                linepoint += CInt(1.2 * font6Bold.Height)
                e.Graphics.DrawLine(border, col2, linepoint, col3, linepoint)

                linepoint += CInt(0.2 * font6Bold.Height) + 2
                basepoint = col2 + 5
                s = "Pre-Delivery Expense"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, SizeF1.Height)
                headerRect = RectF1
                basepoint += 180
                ' The pre-delivery and discount labels are measured in bold but drawn in the
                ' regular font, and their amounts are also drawn in font7.
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)
                s = Format(DV.Item(0)("PreDelExp"), "$###,##0.00;($###,##0.00)")
                RectF1 = New RectangleF(basepoint, linepoint, 60, 1.1 * font6Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat2)

                linepoint += CInt(1.2 * font6Bold.Height)
                e.Graphics.DrawLine(border, col2, linepoint, col3, linepoint)

                linepoint += CInt(0.2 * font6Bold.Height) + 2
                basepoint = col2 + 5
                s = "Discount"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, 2 * SizeF1.Height)
                headerRect = RectF1
                basepoint += 180
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)
                ' A positive discount prints without parentheses, as $1,000.00. Only a negative
                ' stored value gets the parenthesized form.
                s = Format(DV.Item(0)("Discount"), "$###,##0.00;($###,##0.00)")
                RectF1 = New RectangleF(basepoint, linepoint, 60, 1.1 * font6Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat2)

                linepoint += CInt(1.2 * font6Bold.Height)
                e.Graphics.DrawLine(border, col2, linepoint, col3, linepoint)

                linepoint += CInt(0.2 * font6Bold.Height) + 2
                basepoint = col2 + 5
                s = "TOTAL SALE PRICE"
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, 2 * SizeF1.Height)
                headerRect = RectF1
                basepoint += 180
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                ' TOTAL SALE PRICE reads its own field from the record. It is not computed here
                ' from the rows above it.
                s = Format(DV.Item(0)("TotalSalePrice"), "$###,##0.00;($###,##0.00)")
                RectF1 = New RectangleF(basepoint, linepoint, 60, 1.1 * font6Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat2)

                linepoint += CInt(1.2 * font6Bold.Height)
                ' Two steps follow the last row with no separator. The financing box's top double
                ' line, 0.1 line lower, closes this box.
                linepoint += CInt(0.2 * font6Bold.Height) + 2

                ' The divider between labels and amounts, at col2 + 185, runs from under the
                ' header to the bottom of the total sale price row.
                e.Graphics.DrawLine(border, col2 + 185, strheight3, col2 + 185, linepoint)

                ' The box sides run from strheight2, which is still insurancetop.
                e.Graphics.DrawLine(doubleborder, col2, strheight2, col2, linepoint)
                e.Graphics.DrawLine(doubleborder, col3, strheight2, col3, linepoint)
                ' After a 0.1 line gap, strheight2 marks the top of the financing box.
                linepoint += CInt(0.1 * font7.Height)
                strheight2 = linepoint

                ' box 9: terms of financing
                ' ================================
                basepoint = col2
                e.Graphics.DrawLine(doubleborder, col2 - 1, linepoint, col3 + 1, linepoint)
                linepoint += CInt(0.2 * font7.Height)
                ' regular box header
                s = "TERMS OF FINANCING"
                RectF1 = New RectangleF(basepoint, linepoint, col2width, font7Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat3)

                linepoint += CInt(1.2 * font7Bold.Height)
                ' strheight3 is the top of the first financing row, where its divider starts.
                strheight3 = linepoint
                e.Graphics.DrawLine(doubleborder, col2, linepoint, col3, linepoint)

                linepoint += CInt(0.2 * font7.Height) + 2
                s = " Amount of Payments:"
                SizeF1 = e.Graphics.MeasureString(s, font6Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, SizeF1.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font6Bold, Brushes.Black, headerRect, strFormat)
                s = Format(DV.Item(0)("AmountPayments"), "$###,##0.00;($###,##0.00)")
                ' The amount cell is half the box width, minus the label width, plus 10. basepoint
                ' moves another 10 before the divider is drawn.
                RectF1 = New RectangleF(basepoint, linepoint, col2width / 2 - SizeF1.Width + 10, font7Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width + 10
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)
                ' The divider length is fixed at 1.5 font heights plus 2 from the row top.
                e.Graphics.DrawLine(border, basepoint - 2, strheight3, basepoint - 2, strheight3 + CInt(1.5 * font7.Height) + 2)

                s = " No.of Payments:"
                SizeF1 = e.Graphics.MeasureString(s, font6Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, SizeF1.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font6Bold, Brushes.Black, headerRect, strFormat)
                ' NoPayments is printed through CStr, while the money fields use the currency
                ' format.
                s = CStr(DV.Item(0)("NoPayments"))
                RectF1 = New RectangleF(basepoint, linepoint, col2width - headerRect.Width, font7Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)

                linepoint += CInt(1.2 * font7.Height) + 1
                strheight3 = linepoint
                e.Graphics.DrawLine(border, col2, linepoint, col3, linepoint)

                ' This row starts at col2 itself rather than col2 + 5. Its labels begin with a
                ' space instead.
                basepoint = col2
                linepoint += CInt(0.2 * font7.Height) + 1
                s = " Payments Start On:"
                SizeF1 = e.Graphics.MeasureString(s, font6Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, SizeF1.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font6Bold, Brushes.Black, headerRect, strFormat)
                s = CStr(DV.Item(0)("PaymentsStart"))
                RectF1 = New RectangleF(basepoint, linepoint, col2width / 2 - SizeF1.Width + 20, font7Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)
                ' Both financing rows put their divider near col2 + col2width / 2 + 18, col2 + 145
                ' or 146 on any page, whatever the label widths. Each cell's width subtracts the
                ' label width that basepoint has just added. basepoint is an Integer, so each
                ' addition rounds.
                e.Graphics.DrawLine(border, basepoint - 2, strheight3, basepoint - 2, strheight3 + CInt(1.3 * font7.Height) + 1)

                s = " Credit Approval:"
                SizeF1 = e.Graphics.MeasureString(s, font6Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, SizeF1.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font6Bold, Brushes.Black, headerRect, strFormat)
                s = CStr(DV.Item(0)("CreditApproval"))
                RectF1 = New RectangleF(basepoint, linepoint, col2width - headerRect.Width, font7Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)

                ' After the credit approval row only the separator is drawn. The disclosure note
                ' follows 1.1 lines below with no separator of its own.
                linepoint += CInt(1.1 * font7.Height)
                e.Graphics.DrawLine(border, col2, linepoint, col3, linepoint)

                linepoint += CInt(1.1 * font7.Height)
                basepoint = col2 + 2
                s = "Customer has received the financing disclosure statement from the lending institution"
                SizeF1 = e.Graphics.MeasureString(s, font6)
                ' The note gets two font6 lines, 5 short of the column's width.
                RectF1 = New RectangleF(basepoint, linepoint, col2width - 5, SizeF1.Height * 2)
                headerRect = RectF1
                e.Graphics.DrawString(s, font6, Brushes.Black, headerRect, strFormat)

                linepoint += CInt(2.2 * font7.Height)
                basepoint = col2 + 2
                s = "Will the dealer or salesperson receive any" + vbCrLf + _
                "incentive for the financing of this vehicle?"
                SizeF1 = e.Graphics.MeasureString(s, font6)
                ' The question wraps within two thirds of the box width. Its explicit line break
                ' keeps each line short enough to fit.
                RectF1 = New RectangleF(basepoint, linepoint, col2width * 2 / 3, SizeF1.Height * 2)
                headerRect = RectF1
                ' The check boxes start after the measured width of the question, which for two
                ' lines is the width of the longer one.
                basepoint += SizeF1.Width + 2
                e.Graphics.DrawString(s, font6, Brushes.Black, headerRect, strFormat)

                ' One control decides both boxes, so exactly one of Yes and No is ticked.
                If FinIncentiveYes.Checked Then
                    img = Image.FromFile(Application.StartupPath & "/checked.bmp")
                Else
                    img = Image.FromFile(Application.StartupPath & "/unchecked.bmp")
                End If
                ' Yes is drawn 3 below the question's top and No 4 below it.
                e.Graphics.DrawImage(img, basepoint, linepoint + 3)
                e.Graphics.DrawString("Yes", font7Bold, Brushes.Black, basepoint + img.Width + 2, linepoint + 3)
                ' No's bitmap starts 30 past the right edge of Yes's bitmap, leaving room for the
                ' "Yes" label.
                basepoint += (img.Width + 30)
                If Not FinIncentiveYes.Checked Then
                    img = Image.FromFile(Application.StartupPath & "/checked.bmp")
                Else
                    img = Image.FromFile(Application.StartupPath & "/unchecked.bmp")
                End If
                e.Graphics.DrawImage(img, basepoint, linepoint + 4)
                e.Graphics.DrawString("No", font7Bold, Brushes.Black, basepoint + img.Width + 2, linepoint + 4)

                ' The initials line comes 2.2 lines below the question, past both of its lines.
                linepoint += CInt(2.2 * font7.Height)
                basepoint = col2 + 2
                s = "Purchaser's Initials"
                SizeF1 = e.Graphics.MeasureString(s, font6Bold)
                RectF1 = New RectangleF(basepoint, linepoint, col2width / 2, SizeF1.Height)
                headerRect = RectF1
                ' basepoint moves by the label's width in font6Bold, but the label is drawn in
                ' font6, so the blank starts a little past the label's end.
                basepoint += SizeF1.Width + 2
                e.Graphics.DrawString(s, font6, Brushes.Black, headerRect, strFormat)
                ' The blank for the initials is a run of underscores drawn as text, not a drawn
                ' line.
                s = "______________"
                SizeF1 = e.Graphics.MeasureString(s, font6Bold)
                RectF1 = New RectangleF(basepoint, linepoint, col2width / 2, SizeF1.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font6, Brushes.Black, headerRect, strFormat)

                ' No bottom double line is drawn here. The warranty box's top line, drawn 0.1 line
                ' lower, closes the financing box.
                linepoint += CInt(2.1 * font6Bold.Height)
                e.Graphics.DrawLine(doubleborder, col2, strheight2, col2, linepoint)
                e.Graphics.DrawLine(doubleborder, col3, strheight2, col3, linepoint)
                linepoint += CInt(0.1 * font7.Height)
                strheight2 = linepoint

                ' box 9a: extended warranty
                ' ================================
                basepoint = col2
                e.Graphics.DrawLine(doubleborder, col2 - 1, linepoint, col3 + 1, linepoint)
                linepoint += CInt(0.2 * font7.Height)
                ' regular box header
                s = "EXTENDED WARRANTY"
                RectF1 = New RectangleF(basepoint, linepoint, col2width, font7.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat3)

                linepoint += CInt(1.2 * font7.Height)
                e.Graphics.DrawLine(doubleborder, col2, linepoint, col3, linepoint)

                linepoint += CInt(0.2 * font7.Height) + 2
                ' The two leading spaces on each line keep the question off the box's left side,
                ' because basepoint is col2 itself.
                s = "  Is there an extended warranty on this" + vbCrLf + _
                "  vehicle? If Yes, complete this section."
                SizeF1 = e.Graphics.MeasureString(s, font6Bold)
                RectF1 = New RectangleF(basepoint, linepoint, SizeF1.Width, 2 * SizeF1.Height)
                headerRect = RectF1
                ' The check boxes start 2 past the longer of the question's two lines.
                basepoint += headerRect.Width + 2
                e.Graphics.DrawString(s, font6Bold, Brushes.Black, headerRect, strFormat)

                ' One control decides both boxes, so exactly one of Yes and No is ticked.
                If WarrYes.Checked Then
                    img = Image.FromFile(Application.StartupPath & "/checked.bmp")
                Else
                    img = Image.FromFile(Application.StartupPath & "/unchecked.bmp")
                End If
                e.Graphics.DrawImage(img, basepoint, linepoint + 3)
                e.Graphics.DrawString("Yes", font7Bold, Brushes.Black, basepoint + img.Width + 2, linepoint + 3)
                basepoint += (img.Width + 30)
                If Not WarrYes.Checked Then
                    img = Image.FromFile(Application.StartupPath & "/checked.bmp")
                Else
                    img = Image.FromFile(Application.StartupPath & "/unchecked.bmp")
                End If
                e.Graphics.DrawImage(img, basepoint, linepoint + 4)
                e.Graphics.DrawString("No", font7Bold, Brushes.Black, basepoint + img.Width + 2, linepoint + 4)

                ' The row is 2.3 lines tall to hold the two-line question.
                linepoint += CInt(2.3 * font6Bold.Height)
                e.Graphics.DrawLine(border, col2, linepoint, col3, linepoint)
                linepoint += CInt(0.3 * font6Bold.Height)
                basepoint = col2

                ' The term and "(whichever comes first)" print only when ExtWarr is set. Otherwise
                ' empty strings take their place, so the box height does not change.
                If CBool(DV.Item(0)("ExtWarr")) Then
                    ' The term is built with &. With 36 in ExtWarrMonths and 60000 in ExtWarrKM it
                    ' prints "36 Months or 60000 KM".
                    s = DV.Item(0)("ExtWarrMonths") & " Months or " & _
                    DV.Item(0)("ExtWarrKM") & " KM"
                Else
                    s = ""
                End If

                RectF1 = New RectangleF(basepoint, linepoint, col2width, font7Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat3)

                ' One font7 line separates the term from the "(whichever comes first)" line.
                linepoint += CInt(1.0 * font7.Height)

                If CBool(DV.Item(0)("ExtWarr")) Then
                    s = "(whichever comes first)"
                Else
                    s = ""
                End If

                RectF1 = New RectangleF(basepoint, linepoint, col2width, font6.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font6, Brushes.Black, headerRect, strFormat3)

                linepoint += CInt(1.1 * font6.Height)

                basepoint = col2
                s = "Details"
                ' "Details" is drawn at a point with the left format, 3 inside col2. The details
                ' text starts one font7 line below it.
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, basepoint + 3, linepoint, strFormat)
                linepoint += font7.Height
                s = CStr(DV.Item(0)("ExtWarrDetails"))
                ' The details text is limited to two font7 lines of wrapped text.
                RectF1 = New RectangleF(basepoint + 3, linepoint, col2width - 3, 2 * font7.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7, Brushes.Black, headerRect, strFormat)

                linepoint += CInt(2.2 * font7.Height)

                ' The warranty box's bottom line is drawn before its sides, at the height reached
                ' after the details.
                e.Graphics.DrawLine(doubleborder, col2 - 1, linepoint, col3 + 1, linepoint)
                ' The warranty box sides run from strheight2, the top of this box.
                e.Graphics.DrawLine(doubleborder, col2, strheight2, col2, linepoint)
                e.Graphics.DrawLine(doubleborder, col3, strheight2, col3, linepoint)

                ' box 10: SALES FINAL
                ' ================================
                linepoint += CInt(1.5 * font7.Height)
                s = "SALES FINAL "
                SizeF1 = e.Graphics.MeasureString(s, font7Bold)
                ' basepoint is still col2, left there by the warranty box.
                RectF1 = New RectangleF(basepoint + 2, linepoint, SizeF1.Width, font7Bold.Height)
                headerRect = RectF1
                ' basepoint moves by the heading's width plus 5, and the sentence's rectangle adds
                ' 5 more. The heading's rectangle starts at col2 + 2, so there is a gap of 8 after
                ' it.
                basepoint += headerRect.Width + 5
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)
                s = "Please review the entire contract, including all attached statements,"
                ' The first sentence runs beside the heading. The rest starts on the next line
                ' across the full width of the middle and right columns.
                RectF1 = New RectangleF(basepoint + 5, linepoint, col2width + col3width - headerRect.Width, font8.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font8, Brushes.Black, headerRect, strFormat)

                basepoint = col2

                ' The second part starts one font7 line lower, although both parts are drawn in
                ' font8.
                linepoint += font7.Height
                s = "before signing.  This contract is final and binding once you have signed it," + _
                " unless the motor vehicle dealer has failed to comply with certain legal obligations."

                ' This rectangle spans the middle and right columns less 2 and is three font8
                ' lines tall.
                RectF1 = New RectangleF(basepoint + 2, linepoint, col2width + col3width - 2, 3 * font8.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font8, Brushes.Black, headerRect, strFormat)

                strheight = linepoint

                ' The acknowledgement starts two font6 lines, one font5 line and one more font6
                ' line below the top of the sales-final continuation.
                linepoint += 2 * font6.Height + font5.Height
                basepoint = col2
                linepoint += font6.Height

                s = "You acknowledge having read all the terms of the contract," + _
                " including those on page 2. You understand these terms" + _
                " make up the entire contract."

                ' The acknowledgement takes the left half of the middle and right columns. The
                ' signature lines take the right half, 10 further along.
                RectF1 = New RectangleF(basepoint + 2, linepoint, (col2width + col3width) / 2, 5 * font6.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font6, Brushes.Black, headerRect, strFormat)
                strheight = linepoint

                ' ================================
                basepoint += (col2width + col3width) / 2 + 10

                ' The underscores form the signature line. The string is drawn at a point in
                ' font5, so its printed length depends on that font.
                s = "Purchaser's Signature _________________________________"
                e.Graphics.DrawString(s, font5, Brushes.Black, basepoint + 2, linepoint, strFormat)

                ' A Double is added to an Integer here, so the result rounds on assignment.
                linepoint += 1.5 * font6.Height
                s = "Co-Signer's Name (Print)_______________________________"
                e.Graphics.DrawString(s, font5, Brushes.Black, basepoint + 2, linepoint, strFormat)
                ' Each of the later signature lines steps 1.6 font5 lines. The first step, after
                ' the purchaser line, is 1.5 font6 lines.
                linepoint += CInt(1.6 * font5.Height)
                s = "Co-Signer's Signature _________________________________"
                e.Graphics.DrawString(s, font5, Brushes.Black, basepoint + 2, linepoint, strFormat)

                linepoint += CInt(1.6 * font5.Height)
                ' footerpoint is taken one more 1.1 font6Bold line below the last signature line.
                linepoint += CInt(1.1 * font6Bold.Height)

                ' box 11: terms of settlement
                footerpoint = linepoint
                ' The right column starts level with the insurance box and the options box.
                linepoint = insurancetop
                strheight2 = linepoint
                ' basepoint is col4 for the whole right column, and every label and amount there
                ' is placed relative to it.
                basepoint = col4

                ' col4 equals col3, so this line continues the top line of the insurance and
                ' options boxes across the right column.
                e.Graphics.DrawLine(doubleborder, col4 - 1, linepoint, basepoint2 + 1, linepoint)
                linepoint += CInt(0.2 * font7.Height)
                s = "TERMS OF SETTLEMENT"
                RectF1 = New RectangleF(basepoint, linepoint, col3width, font7.Height)
                headerRect = RectF1
                ' The header is centered across col3width, the right column's width.
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat3)

                linepoint += CInt(1.2 * font7.Height)

                ' strheight is the top of the settlement rows. The divider between labels and
                ' amounts is drawn from it once all the rows are done.
                strheight = linepoint
                e.Graphics.DrawLine(doubleborder, col4, linepoint, basepoint2, linepoint)
                linepoint += CInt(0.1 * font7.Height)

                ' TOTAL SALE PRICE
                linepoint += CInt(0.5 * font6.Height)
                s = "1. TOTAL SALE PRICE"
                ' Each settlement row has its label from +2, 138 wide, and its amount
                ' right-aligned from +140 to +200. It steps half a line before the text and 1.5
                ' lines after.
                RectF1 = New RectangleF(basepoint + 2, linepoint, 138, font6.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font6, Brushes.Black, headerRect, strFormat)
                ' The first row prints SellingPrice, a different field from the TotalSalePrice
                ' printed in the options box.
                s = Format(DV.Item(0)("SellingPrice"), "$###,##0.00;($###,##0.00)")
                RectF1 = New RectangleF(basepoint + 140, linepoint, 60, font7Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat2)

                ' With both 6 point Heights at 9, each plain settlement row adds CInt(13.5) = 14
                ' after its text and CInt(4.5) = 4 before the next label, a pitch of 18.
                linepoint += CInt(1.5 * font6Bold.Height)
                e.Graphics.DrawLine(border, col4, linepoint, basepoint2, linepoint)
                'EXTENDED WARRANTY
                linepoint += CInt(0.5 * font6.Height)
                s = "2. EXTENDED WARRANTY"
                RectF1 = New RectangleF(basepoint + 2, linepoint, 138, font6.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font6, Brushes.Black, headerRect, strFormat)
                ' The warranty price prints whatever ExtWarr holds. Only the term shown in the
                ' warranty box depends on ExtWarr.
                s = Format(DV.Item(0)("WarrPrice"), "$###,##0.00;($###,##0.00)")
                RectF1 = New RectangleF(basepoint + 140, linepoint, 60, font7Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat2)

                linepoint += CInt(1.5 * font6Bold.Height)
                e.Graphics.DrawLine(border, col4, linepoint, basepoint2, linepoint)

                ' FREIGHT
                linepoint += CInt(0.5 * font6.Height)
                s = "3. FREIGHT"
                RectF1 = New RectangleF(basepoint + 2, linepoint, 138, font6.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font6, Brushes.Black, headerRect, strFormat)
                s = Format(DV.Item(0)("Freight"), "$###,##0.00;($###,##0.00)")
                RectF1 = New RectangleF(basepoint + 140, linepoint, 60, font7Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat2)

                linepoint += CInt(1.5 * font6Bold.Height)
                e.Graphics.DrawLine(border, col4, linepoint, basepoint2, linepoint)

                ' EXTRA1
                linepoint += CInt(0.5 * font6.Height)
                ' The description is joined with &, so the row prints "4. " followed by the text
                ' of ExtraDescr1.
                s = "4. " & DV.Item(0)("ExtraDescr1")
                RectF1 = New RectangleF(basepoint + 2, linepoint, 138, font6.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font6, Brushes.Black, headerRect, strFormat)
                ' The extra amount prints only when its description is not empty. The row number
                ' prints either way.
                If DV.Item(0)("ExtraDescr1") = "" Then
                    s = ""
                Else
                    s = Format(DV.Item(0)("Extra1"), "$###,##0.00;($###,##0.00)")
                End If
                RectF1 = New RectangleF(basepoint + 140, linepoint, 60, font7Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat2)

                linepoint += CInt(1.5 * font6Bold.Height)
                e.Graphics.DrawLine(border, col4, linepoint, basepoint2, linepoint)

                ' ADMIN FEE
                linepoint += CInt(0.5 * font6.Height)
                s = "5. ADMINISTRATION FEE"
                RectF1 = New RectangleF(basepoint + 2, linepoint, 138, font6.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font6, Brushes.Black, headerRect, strFormat)
                s = Format(DV.Item(0)("AdminFee"), "$###,##0.00;($###,##0.00)")
                RectF1 = New RectangleF(basepoint + 140, linepoint, 60, font7Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat2)

                linepoint += CInt(1.5 * font6Bold.Height)
                e.Graphics.DrawLine(border, col4, linepoint, basepoint2, linepoint)

                ' EXTRA2
                linepoint += CInt(0.5 * font6.Height)
                s = "6. " & DV.Item(0)("ExtraDescr2")
                RectF1 = New RectangleF(basepoint + 2, linepoint, 138, font6.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font6, Brushes.Black, headerRect, strFormat)
                ' Row 6 follows the same rule as row 4: no amount is printed when ExtraDescr2 is
                ' empty.
                If DV.Item(0)("ExtraDescr2") = "" Then
                    s = ""
                Else
                    s = Format(DV.Item(0)("Extra2"), "$###,##0.00;($###,##0.00)")
                End If
                RectF1 = New RectangleF(basepoint + 140, linepoint, 60, font7Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat2)

                linepoint += CInt(1.5 * font6Bold.Height)
                e.Graphics.DrawLine(border, col4, linepoint, basepoint2, linepoint)

                ' SUB-TOTAL
                linepoint += (font6.Height - font5Bold.Height)
                s = " GST/HST REGISTRANTS ONLY"
                RectF1 = New RectangleF(basepoint + 2, linepoint, 138, font6.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font5Bold, Brushes.Black, headerRect, strFormat)
                ' This amount belongs to row 7, whose label is drawn below it.
                linepoint += (CInt(0.5 * font6.Height) - (font6.Height - font5Bold.Height))
                s = Format(DV.Item(0)("Subtotal"), "$###,##0.00;($###,##0.00)")
                RectF1 = New RectangleF(basepoint + 140, linepoint, 60, font7Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat2)

                linepoint += CInt(0.5 * font6.Height)
                s = "7. SUB-TOTAL GST/HST TAXABLE"
                RectF1 = New RectangleF(basepoint + 2, linepoint, 138, font6.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font6, Brushes.Black, headerRect, strFormat)

                ' Row 7 steps one font6Bold line after its label to the separator, less than the
                ' 1.5 used by the plain rows.
                linepoint += 1 * font6Bold.Height
                e.Graphics.DrawLine(border, col4, linepoint, basepoint2, linepoint)

                ' TRADE-IN ALLOWANCE
                linepoint += CInt(0.5 * font6.Height)
                s = "8. TRADE-IN ALLOWANCE"
                RectF1 = New RectangleF(basepoint + 2, linepoint, 138, font6.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font6, Brushes.Black, headerRect, strFormat)
                s = Format(DV.Item(0)("TradeIn"), "$###,##0.00;($###,##0.00)")
                RectF1 = New RectangleF(basepoint + 140, linepoint, 60, font7Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat2)

                linepoint += CInt(1.5 * font6Bold.Height)
                e.Graphics.DrawLine(border, col4, linepoint, basepoint2, linepoint)

                ' NET DIFFERENCE
                linepoint += CInt(0.5 * font6.Height)
                s = "9. NET DIFFERENCE"
                RectF1 = New RectangleF(basepoint + 2, linepoint, 138, font6.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font6, Brushes.Black, headerRect, strFormat)
                s = Format(DV.Item(0)("NetDiff"), "$###,##0.00;($###,##0.00)")
                RectF1 = New RectangleF(basepoint + 140, linepoint, 60, font7Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat2)

                linepoint += CInt(1.5 * font6Bold.Height)
                e.Graphics.DrawLine(border, col4, linepoint, basepoint2, linepoint)

                ' PST ON NET DIFFERENCE
                linepoint += CInt(0.5 * font6.Height)
                s = "10. PST ON NET DIFFERENCE"
                RectF1 = New RectangleF(basepoint + 2, linepoint, 138, font6.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font6, Brushes.Black, headerRect, strFormat)
                s = Format(DV.Item(0)("PSTNetDiff"), "$###,##0.00;($###,##0.00)")
                RectF1 = New RectangleF(basepoint + 140, linepoint, 60, font7Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat2)

                linepoint += CInt(1.5 * font6Bold.Height)
                e.Graphics.DrawLine(border, col4, linepoint, basepoint2, linepoint)

                ' GST/HST ON SUB-TOTAL
                linepoint += 1.2 * font6.Height - font5Bold.Height
                s = "     GST/HST REGISTRANTS ONLY"
                RectF1 = New RectangleF(basepoint + 2, linepoint, 138, font6.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font5Bold, Brushes.Black, headerRect, strFormat)
                linepoint += (CInt(0.5 * font6.Height) - (font6.Height - font5Bold.Height))
                s = Format(DV.Item(0)("GSTSubtotal"), "$###,##0.00;($###,##0.00)")
                RectF1 = New RectangleF(basepoint + 140, linepoint, 60, font7Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat2)

                linepoint += CInt(0.5 * font6.Height)
                s = "11. GST/HST ON SUB-TOTAL (7)"
                RectF1 = New RectangleF(basepoint + 2, linepoint, 138, font6.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font6, Brushes.Black, headerRect, strFormat)

                ' Rows 11, 12 and 16 step 1.2 font6Bold lines after their label, against 1.0 for
                ' row 7.
                linepoint += CInt(1.2 * font6Bold.Height)
                e.Graphics.DrawLine(border, col4, linepoint, basepoint2, linepoint)

                ' GST/HST ON NET DIFFERENCE
                linepoint += (font6.Height - font5Bold.Height)
                s = "     GST/HST NON-REGISTRANTS ONLY"
                RectF1 = New RectangleF(basepoint + 2, linepoint, 138, font6.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font5Bold, Brushes.Black, headerRect, strFormat)
                linepoint += (CInt(0.5 * font6.Height) - (font6.Height - font5Bold.Height))
                s = Format(DV.Item(0)("GSTNetDiff"), "$###,##0.00;($###,##0.00)")
                RectF1 = New RectangleF(basepoint + 140, linepoint, 60, font7Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat2)

                linepoint += CInt(0.5 * font6.Height)
                s = "12. GST/HST ON NET DIFFERENCE (9)"
                ' Row 12's label rectangle is 140 wide, so it reaches the start of the amount
                ' column.
                RectF1 = New RectangleF(basepoint + 2, linepoint, 140, font6.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font6, Brushes.Black, headerRect, strFormat)

                linepoint += CInt(1.2 * font6Bold.Height)
                e.Graphics.DrawLine(border, col4, linepoint, basepoint2, linepoint)

                ' LICENCE FEE
                linepoint += CInt(0.5 * font6.Height)
                s = "13. LICENCE FEE"
                RectF1 = New RectangleF(basepoint + 2, linepoint, 138, font6.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font6, Brushes.Black, headerRect, strFormat)
                s = Format(DV.Item(0)("LicenceFee"), "$###,##0.00;($###,##0.00)")
                RectF1 = New RectangleF(basepoint + 140, linepoint, 60, font7Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat2)

                linepoint += CInt(1.5 * font6Bold.Height)
                e.Graphics.DrawLine(border, col4, linepoint, basepoint2, linepoint)

                ' GASOLINE
                linepoint += CInt(0.5 * font6.Height)
                s = "14. GASOLINE"
                RectF1 = New RectangleF(basepoint + 2, linepoint, 138, font6.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font6, Brushes.Black, headerRect, strFormat)
                s = Format(DV.Item(0)("Gas"), "$###,##0.00;($###,##0.00)")
                RectF1 = New RectangleF(basepoint + 140, linepoint, 60, font7Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat2)

                linepoint += CInt(1.5 * font6Bold.Height)
                e.Graphics.DrawLine(border, col4, linepoint, basepoint2, linepoint)

                ' PAYOUT LIEN ON TRADE-IN
                linepoint += CInt(0.5 * font6.Height)
                s = "15. PAYOUT LIEN ON TRADE-IN"
                RectF1 = New RectangleF(basepoint + 2, linepoint, 138, font6.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font6, Brushes.Black, headerRect, strFormat)
                s = Format(DV.Item(0)("PayoutLien"), "$###,##0.00;($###,##0.00)")
                RectF1 = New RectangleF(basepoint + 140, linepoint, 60, font7Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat2)

                linepoint += CInt(1.5 * font6Bold.Height)
                e.Graphics.DrawLine(border, col4, linepoint, basepoint2, linepoint)

                ' GST/HST PAYABLE ON TRADE-IN
                linepoint += (font6.Height - font5Bold.Height)
                s = "     GST/HST REGISTRANTS ONLY"
                RectF1 = New RectangleF(basepoint + 2, linepoint, 138, font6.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font5Bold, Brushes.Black, headerRect, strFormat)
                linepoint += (CInt(0.5 * font6.Height) - (font6.Height - font5Bold.Height))
                s = Format(DV.Item(0)("GSTPayable"), "$###,##0.00;($###,##0.00)")
                RectF1 = New RectangleF(basepoint + 140, linepoint, 60, font7Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat2)

                linepoint += CInt(0.5 * font6.Height)
                s = "16. GST/HST PAYABLE ON TRADE-IN"
                RectF1 = New RectangleF(basepoint + 2, linepoint, 138, font6.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font6, Brushes.Black, headerRect, strFormat)

                linepoint += CInt(1.2 * font6Bold.Height)
                e.Graphics.DrawLine(border, col4, linepoint, basepoint2, linepoint)

                ' REBATE
                linepoint += CInt(0.5 * font6.Height)
                s = "17. REBATE"
                RectF1 = New RectangleF(basepoint + 2, linepoint, 138, font6.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font6, Brushes.Black, headerRect, strFormat)
                s = Format(DV.Item(0)("Rebate"), "$###,##0.00;($###,##0.00)")
                RectF1 = New RectangleF(basepoint + 140, linepoint, 60, font7Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat2)

                linepoint += CInt(1.5 * font6Bold.Height)
                e.Graphics.DrawLine(border, col4, linepoint, basepoint2, linepoint)

                ' BALANCE DUE
                linepoint += CInt(0.5 * font6.Height)
                s = "18. BALANCE DUE"
                RectF1 = New RectangleF(basepoint + 2, linepoint, 138, font6.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font6, Brushes.Black, headerRect, strFormat)
                s = Format(DV.Item(0)("BalanceDue"), "$###,##0.00;($###,##0.00)")
                RectF1 = New RectangleF(basepoint + 140, linepoint, 60, font7Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat2)

                linepoint += CInt(1.5 * font6Bold.Height)
                e.Graphics.DrawLine(border, col4, linepoint, basepoint2, linepoint)

                ' DEPOSIT:
                linepoint += CInt(0.5 * font6Bold.Height)
                'images for each of the three possible deposit methods here
                s = "19. DEPOSIT:"
                RectF1 = New RectangleF(basepoint + 2, linepoint, 138, font6.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font6, Brushes.Black, headerRect, strFormat)
                ' The deposit amount sits half a line below its label. The step back up lets the
                ' Cash box line up with the label.
                linepoint += CInt(0.5 * font6Bold.Height)

                s = Format(DV.Item(0)("Deposit"), "$###,##0.00;($###,##0.00)")
                RectF1 = New RectangleF(basepoint + 140, linepoint, 60, font7Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat2)

                linepoint -= CInt(0.5 * font6Bold.Height)
                ' Cash, Cheque and Credit Card each follow their own field, so any number of them
                ' may be ticked. They use a second image pair, checked2.bmp and unchecked2.bmp,
                ' which must also exist.
                If CBool(DV.Item(0)("Cash")) = True Then
                    img = Image.FromFile(Application.StartupPath & "/checked2.bmp")
                Else
                    img = Image.FromFile(Application.StartupPath & "/unchecked2.bmp")
                End If
                ' The label is a fixed 10 right of the bitmap's left edge. It is not placed from
                ' img.Width as the earlier check boxes are, so checked2.bmp and unchecked2.bmp
                ' have to be narrow enough to leave it clear.
                e.Graphics.DrawImage(img, basepoint + 70, linepoint + 1)
                e.Graphics.DrawString("Cash", font6, Brushes.Black, basepoint + 80, linepoint, strFormat)
                ' Cheque and Credit Card go on the next font6Bold line.
                linepoint += CInt(1.0 * font6Bold.Height)

                If CBool(DV.Item(0)("Cheque")) = True Then
                    img = Image.FromFile(Application.StartupPath & "/checked2.bmp")
                Else
                    img = Image.FromFile(Application.StartupPath & "/unchecked2.bmp")
                End If
                ' Second line of boxes: Cheque at +18 under the label, Credit Card at +70 under
                ' Cash.
                e.Graphics.DrawImage(img, basepoint + 18, linepoint + 1)
                e.Graphics.DrawString("Cheque", font6, Brushes.Black, basepoint + 28, linepoint, strFormat)

                If CBool(DV.Item(0)("CreditCard")) = True Then
                    img = Image.FromFile(Application.StartupPath & "/checked2.bmp")
                Else
                    img = Image.FromFile(Application.StartupPath & "/unchecked2.bmp")
                End If
                e.Graphics.DrawImage(img, basepoint + 70, linepoint + 1)
                e.Graphics.DrawString("Credit Card", font6, Brushes.Black, basepoint + 80, linepoint, strFormat)

                ' The step of 1.2 lines after the second line of boxes reaches the deposit row's
                ' separator.
                linepoint += CInt(1.2 * font6Bold.Height)
                e.Graphics.DrawLine(border, col4, linepoint, basepoint2, linepoint)

                ' PAYABLE ON DELIVERY
                linepoint += CInt(0.5 * font6Bold.Height)
                s = "20. PAYABLE ON DELIVERY"
                RectF1 = New RectangleF(basepoint + 2, linepoint, 138, font6.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font6, Brushes.Black, headerRect, strFormat)

                ' The amount sits half a line below the label, and "(CERTIFIED FUNDS ONLY)" half a
                ' line below the amount, so the amount falls between the two label lines.
                linepoint += CInt(0.5 * font6.Height)
                s = Format(DV.Item(0)("PayableDel"), "$###,##0.00;($###,##0.00)")
                RectF1 = New RectangleF(basepoint + 140, linepoint, 60, font7Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat2)

                linepoint += CInt(0.5 * font6.Height)
                s = "      (CERTIFIED FUNDS ONLY)"
                RectF1 = New RectangleF(basepoint + 2, linepoint, 138, font6.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font6, Brushes.Black, headerRect, strFormat)

                linepoint += CInt(1.2 * font6Bold.Height)
                e.Graphics.DrawLine(border, col4, linepoint, basepoint2, linepoint)

                ' INSURANCE:
                linepoint += CInt(0.5 * font6Bold.Height)
                s = "21. INSURANCE:"
                RectF1 = New RectangleF(basepoint + 2, linepoint, 138, font6.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font6, Brushes.Black, headerRect, strFormat)
                ' The amount is dropped half a line, as in the deposit row, and the step back
                ' afterwards returns to the label's line for the Life box.
                linepoint += CInt(0.5 * font6Bold.Height)
                s = Format(DV.Item(0)("Insurance"), "$###,##0.00;($###,##0.00)")
                RectF1 = New RectangleF(basepoint + 140, linepoint, 60, font7Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat2)

                linepoint -= CInt(0.5 * font6Bold.Height)
                ' Life, Accident and Loss of Income use the same layout as the deposit methods,
                ' and each follows its own field.
                If CBool(DV.Item(0)("Life")) = True Then
                    img = Image.FromFile(Application.StartupPath & "/checked2.bmp")
                Else
                    img = Image.FromFile(Application.StartupPath & "/unchecked2.bmp")
                End If
                ' Life is at +70 with its label at +80, the same layout as Cash.
                e.Graphics.DrawImage(img, basepoint + 70, linepoint + 1)
                e.Graphics.DrawString("Life", font6, Brushes.Black, basepoint + 80, linepoint, strFormat)
                linepoint += CInt(1.0 * font6Bold.Height)

                If CBool(DV.Item(0)("Accident")) = True Then
                    img = Image.FromFile(Application.StartupPath & "/checked2.bmp")
                Else
                    img = Image.FromFile(Application.StartupPath & "/unchecked2.bmp")
                End If
                e.Graphics.DrawImage(img, basepoint + 18, linepoint + 1)
                e.Graphics.DrawString("Accident", font6, Brushes.Black, basepoint + 28, linepoint, strFormat)
                If CBool(DV.Item(0)("LossInc")) = True Then
                    img = Image.FromFile(Application.StartupPath & "/checked2.bmp")
                Else
                    img = Image.FromFile(Application.StartupPath & "/unchecked2.bmp")
                End If
                e.Graphics.DrawImage(img, basepoint + 70, linepoint + 1)
                e.Graphics.DrawString("Loss of Inc.", font6, Brushes.Black, basepoint + 80, linepoint, strFormat)

                linepoint += CInt(1.2 * font6Bold.Height)
                e.Graphics.DrawLine(border, col4, linepoint, basepoint2, linepoint)

                ' PST ON INSURANCE
                linepoint += CInt(0.5 * font6.Height)
                s = "22. PST ON INSURANCE"
                RectF1 = New RectangleF(basepoint + 2, linepoint, 138, font6.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font6, Brushes.Black, headerRect, strFormat)
                s = Format(DV.Item(0)("PSTInsur"), "$###,##0.00;($###,##0.00)")
                RectF1 = New RectangleF(basepoint + 140, linepoint, 60, font7Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat2)

                linepoint += CInt(1.5 * font6Bold.Height)
                e.Graphics.DrawLine(border, col4, linepoint, basepoint2, linepoint)

                ' LIEN REGISTRATION FEE
                linepoint += CInt(0.5 * font6.Height)
                s = "23. LIEN REGISTRATION FEE"
                RectF1 = New RectangleF(basepoint + 2, linepoint, 138, font6.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font6, Brushes.Black, headerRect, strFormat)
                s = Format(DV.Item(0)("LienRegFee"), "$###,##0.00;($###,##0.00)")
                RectF1 = New RectangleF(basepoint + 140, linepoint, 60, font7Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat2)

                linepoint += CInt(1.5 * font6Bold.Height)
                e.Graphics.DrawLine(border, col4, linepoint, basepoint2, linepoint)

                ' BALANCE FINANCED
                s = "24. BALANCE FINANCED"
                ' Rows 24 to 26 use the two-line label layout: the first line, the amount half a
                ' line lower, and the second line half a line below that.
                linepoint += CInt(0.5 * font6Bold.Height)
                RectF1 = New RectangleF(basepoint + 2, linepoint, 138, font6.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font6, Brushes.Black, headerRect, strFormat)
                linepoint += CInt(0.5 * font6.Height)
                s = Format(DV.Item(0)("BalanceFinanced"), "$###,##0.00;($###,##0.00)")
                RectF1 = New RectangleF(basepoint + 140, linepoint, 60, font7Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat2)

                linepoint += CInt(0.5 * font6.Height)
                s = "      SUBJECT TO APPROVAL"
                RectF1 = New RectangleF(basepoint + 2, linepoint, 138, font6.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font6, Brushes.Black, headerRect, strFormat)

                linepoint += CInt(1.2 * font6Bold.Height)
                e.Graphics.DrawLine(border, col4, linepoint, basepoint2, linepoint)

                ' NET AMOUNT TO BE FINANCED
                s = "25. NET AMOUNT TO"
                linepoint += CInt(0.5 * font6Bold.Height)
                RectF1 = New RectangleF(basepoint + 2, linepoint, 138, font6.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font6, Brushes.Black, headerRect, strFormat)
                linepoint += CInt(0.5 * font6.Height)
                s = Format(DV.Item(0)("NetAmount"), "$###,##0.00;($###,##0.00)")
                RectF1 = New RectangleF(basepoint + 140, linepoint, 60, font7Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat2)

                linepoint += CInt(0.5 * font6.Height)
                s = "      BE FINANCED"
                RectF1 = New RectangleF(basepoint + 2, linepoint, 138, font6.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font6, Brushes.Black, headerRect, strFormat)
                ' Row 25 steps 1.0 font6Bold line after its second line, against 1.2 for rows 24
                ' and 26.
                linepoint += CInt(1.0 * font6Bold.Height)
                e.Graphics.DrawLine(border, col4, linepoint, basepoint2, linepoint)

                ' COST OF BORROWING
                s = "26. COST OF"
                linepoint += CInt(0.5 * font6Bold.Height)
                RectF1 = New RectangleF(basepoint + 2, linepoint, 138, font6.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font6, Brushes.Black, headerRect, strFormat)
                linepoint += CInt(0.5 * font6.Height)
                s = Format(DV.Item(0)("BorrowCost"), "$###,##0.00;($###,##0.00)")
                RectF1 = New RectangleF(basepoint + 140, linepoint, 60, font7Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat2)

                linepoint += CInt(0.5 * font6.Height)
                ' The trailing spaces push the rate, when it is printed, a little right of
                ' "BORROWING".
                s = "      BORROWING        "
                ' The rate prints only when Val of it is not zero, but "%" is always added. A rate
                ' of 5.9 prints "BORROWING        5.9%" and a rate of zero prints "BORROWING
                ' %".
                If Val(DV.Item(0)("BorrowRate")) <> 0 Then s = s & DV.Item(0)("BorrowRate")
                s += "%"
                RectF1 = New RectangleF(basepoint + 2, linepoint, 138, font6.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font6, Brushes.Black, headerRect, strFormat)

                linepoint += CInt(1.2 * font6Bold.Height)
                ' A double line closes the numbered rows and is also the top of the total box.
                e.Graphics.DrawLine(doubleborder, col4, linepoint, basepoint2, linepoint)
                ' This is the divider between labels and amounts for all settlement rows, from
                ' their top (strheight) down to here.
                e.Graphics.DrawLine(doubleborder, col4 + 140, strheight, col4 + 140, linepoint)
                ' strheight is now the top of the total box. Its divider is at +100 because the
                ' total amount gets a cell 100 wide.
                strheight = linepoint

                ' total balance due
                linepoint += CInt(0.4 * font7Bold.Height) + 4
                s = "TOTAL"
                ' TOTAL and BALANCE DUE share a label cell 98 wide, left of the divider at col4 +
                ' 100.
                RectF1 = New RectangleF(basepoint + 2, linepoint, 98, font7Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)

                ' The amount is drawn half a line below TOTAL, and BALANCE DUE half a line below
                ' the amount, so the amount sits between the two label lines.
                linepoint += CInt(0.5 * font7Bold.Height)
                ' The total uses the 8 point bold font in a cell 100 wide, wider than the 60 used
                ' by the other amounts.
                s = Format(DV.Item(0)("Total"), "$###,##0.00;($###,##0.00)")
                ' The amount's cell runs from col4 + 100 to col4 + 200, which is basepoint2 on
                ' Letter.
                RectF1 = New RectangleF(basepoint + 100, linepoint, 100, font7Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font8Bold, Brushes.Black, headerRect, strFormat2)

                linepoint += CInt(0.5 * font7Bold.Height)
                s = "BALANCE DUE"
                RectF1 = New RectangleF(basepoint + 2, linepoint, 98, font7Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, headerRect, strFormat)

                ' A step of 1.5 lines plus 5 reaches the bottom of the total box.
                linepoint += CInt(1.5 * font7Bold.Height) + 5

                ' Two double lines are drawn at this height. The second adds the 1-unit extensions
                ' at both ends.
                e.Graphics.DrawLine(doubleborder, col4, linepoint, basepoint2, linepoint)
                ' The total box's divider runs from its top, held in strheight, at col4 + 100.
                e.Graphics.DrawLine(doubleborder, col4 + 100, strheight, col4 + 100, linepoint)
                e.Graphics.DrawLine(doubleborder, col4 - 1, linepoint, basepoint2 + 1, linepoint)

                ' The right column's sides run from strheight2, which is insurancetop.
                e.Graphics.DrawLine(doubleborder, col4, strheight2, col4, linepoint)
                e.Graphics.DrawLine(doubleborder, basepoint2, strheight2, basepoint2, linepoint)

                ' This closes the middle and right columns level with the bottom of the left
                ' column. The next line carries the right border down to it. Together with the
                ' left column's right edge they enclose the sales-final text and the signature
                ' lines, which have no box of their own.
                e.Graphics.DrawLine(doubleborder, col2 - 1, strheight4, basepoint2 + 1, strheight4)
                ' This line runs from the bottom of the total box down to strheight4, along the
                ' frame's right edge.
                e.Graphics.DrawLine(doubleborder, basepoint2, linepoint, basepoint2, strheight4)

                linepoint += 7
                endpoint = linepoint

                ' copyright
                s = "©"
                ' The footer goes at footerpoint, under the middle column's signature lines.
                e.Graphics.DrawString(s, font7Bold, Brushes.Black, baseleft, footerpoint + 4, strFormat)
                ' The footer logo is a 44 by 12 rectangle at baseleft + 10, 2 below footerpoint.
                If File.Exists(Application.StartupPath & "\UCDA_Logo.gif") = True Then
                    img = Image.FromFile(Application.StartupPath & "/UCDA_Logo.gif")
                    logoHeight = 12
                    strLen = 44
                    RectF1 = New RectangleF(baseleft + 10, footerpoint + 2, strLen, logoHeight)
                    headerRect = RectF1
                    e.Graphics.DrawImage(img, headerRect)
                    img.Dispose()
                End If
                s = "Used Car Dealers Association Of Ontario 2009"
                ' baseleft + 56 starts this text 2 past the logo's right edge at baseleft + 54.
                e.Graphics.DrawString(s, font6Bold, Brushes.Black, baseleft + 56, footerpoint + 4, strFormat)

                ' col2 plus col2width plus col3width equals basepoint2, so the right-aligned text
                ' ends at the right border.
                RectF1 = New RectangleF(col2, footerpoint + 4, col2width + col3width, font6Bold.Height)
                headerRect = RectF1
                s = "Printed by ElraVex - www.elravex.com"
                e.Graphics.DrawString(s, font6, Brushes.Black, headerRect, strFormat2)

                ' start on next page, or on page one again with the options that did not fit
                If printedOptions = 0 Then page = 2
                ' HasMorePages is always True at the end of page one. The next call draws either
                ' page two or page one again with the remaining options.
                e.HasMorePages = True
            Else
                ' Page two repeats the page one header without the GST line.
                basepoint = baseleft
                linepoint = basetop
                RectF1 = New RectangleF(basepoint, linepoint, (idealintx / 2), font12Bold.Height)
                headerRect = RectF1
                ' print the dealer name
                e.Graphics.DrawString(dealerName.ToUpper, font12Bold, Brushes.Black, headerRect, strFormat)

                ' increase the linepoint
                linepoint += font12Bold.Height
                'print the dealer address
                RectF1 = New RectangleF(basepoint, linepoint, (idealintx / 2), pagebottom - linepoint)
                headerRect = RectF1
                ' Page two measures and draws the address just as page one does, so the address
                ' block has the same height on both pages.
                e.Graphics.MeasureString(daddress.ToUpper, font10, New SizeF(headerRect.Width, headerRect.Height), strFormat, intnear2, intnear22)
                RectF1 = New RectangleF(basepoint, linepoint, (idealintx / 2), intnear22 * font10.Height)
                headerRect = RectF1
                e.Graphics.DrawString(daddress, font10, Brushes.Black, headerRect, strFormat)
                linepoint += intnear22 * font10.Height

                ' print tel / fax line
                s = "Tel: " + dphone + "  Fax: " + dfax
                RectF1 = New RectangleF(basepoint, linepoint, (idealintx / 2), font10.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font10, Brushes.Black, headerRect, strFormat)
                ' No GST line follows on this page, so this step is the last move of the left
                ' header.
                linepoint += CInt(1.5 * font10.Height)
                strheight3 = linepoint
                linepoint = basetop
                ' UCDA logo
                If File.Exists(Application.StartupPath & "\UCDA_Logo.gif") = True Then
                    ' The logo is drawn in the same 94 by 21 rectangle as on page one.
                    img = Image.FromFile(Application.StartupPath & "/UCDA_Logo.gif")
                    logoHeight = 21

                    strLen = 94
                    RectF1 = New RectangleF(basepoint2 - strLen, linepoint, strLen, logoHeight)
                    headerRect = RectF1
                    e.Graphics.DrawImage(img, headerRect)
                    img.Dispose()
                End If
                ' The step here is 23, against 21 on page one.
                linepoint += 23
                RectF1 = New RectangleF(basesplit2, linepoint, idealintx / 2, font10Bold.Height)
                headerRect = RectF1
                s = "NEW VEHICLE BILL OF SALE"
                e.Graphics.DrawString(s, font10Bold, Brushes.Black, headerRect, strFormat2)
                SizeF1 = e.Graphics.MeasureString(s, font10Bold)
                ' "Page 2 of 2" is drawn 75 right of basesplit2, the same place as the page number
                ' on page one.
                e.Graphics.DrawString("Page 2 of 2", font8Bold, Brushes.Black, basesplit2 + 75, linepoint + 3, strFormat)

                linepoint += font10Bold.Height
                RectF1 = New RectangleF(basesplit2, linepoint, idealintx / 2, font10Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(Date.Today.ToLongDateString, font10, Brushes.Black, headerRect, strFormat2)

                linepoint += (font10.Height + 5)
                basepoint = basesplit2
                '===============================================================================
                linepoint = 130
                ' boxHeight is the indent unit for the terms. Clause numbers sit at the margin,
                ' headings and the (a) to (e) markers one unit in, and the sub-item text two units
                ' in.
                boxHeight = 20

                ' basepoint goes back to baseleft, and the terms below use the full usable width.
                basepoint = baseleft
                '===============================================================================
                ' print the consumer information
                s = "IMPORTANT INFORMATION RESPECTING MOTOR VEHICLE SALES"
                SizeF1 = e.Graphics.MeasureString(s, font10Bold)
                ' Headings on this page span the full usable width and are centered across it.
                RectF1 = New RectangleF(basepoint, linepoint, idealintx, font10Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font10Bold, Brushes.Black, headerRect, strFormat3)

                ' A Double is added to an Integer here, so the result rounds on assignment.
                linepoint += 1.5 * font10Bold.Height
                s = "In case of any concerns with this sale, you should first contact your motor vehicle dealer."
                s += "  If concerns persist, you may contact the Ontario Motor Vehicle Industry Council"
                s += " as the administrative authority designated for administering the Motor Vehicle Dealers Act, 2002."
                RectF1 = New RectangleF(basepoint, linepoint, idealintx, font10.Height * 3)
                headerRect = RectF1
                e.Graphics.DrawString(s, font10, Brushes.Black, headerRect, strFormat)

                ' A step of 3.5 lines after a three-line rectangle leaves a half-line gap. The
                ' next steps, 2.5 and 2.2 after two-line rectangles, leave a half line and a
                ' little less.
                linepoint += 3.5 * font10.Height
                s = "You may be eligible for compensation from the Motor Vehicle Dealers Compensation Fund,"
                s += "  if you suffer a financial loss from this trade and if your dealer"
                s += " is unable or unwilling to make good on the loss."
                RectF1 = New RectangleF(basepoint, linepoint, idealintx, font10.Height * 2)
                headerRect = RectF1
                e.Graphics.DrawString(s, font10, Brushes.Black, headerRect, strFormat)

                linepoint += 2.5 * font10.Height
                s = "You may have additional rights at law.  "
                s += "Contact 'Ontario Motor Vehicle Industry Council' at 1-800-943-6002 "
                s += "or www.omvic.on.ca"
                RectF1 = New RectangleF(basepoint, linepoint, idealintx, font10.Height * 2)
                headerRect = RectF1
                e.Graphics.DrawString(s, font10, Brushes.Black, headerRect, strFormat)

                linepoint += 2.2 * font10.Height
                s = "TERMS AND CONDITIONS"
                ' The heading is centered in idealintx - boxHeight, so it sits 10 left of the
                ' center used by the other headings.
                RectF1 = New RectangleF(basepoint, linepoint, idealintx - boxHeight, font8Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font8Bold, Brushes.Black, headerRect, strFormat3)
                linepoint += 1.5 * font8Bold.Height
                ' Clause numbers are drawn at a point at baseleft, left aligned. Headings start
                ' one indent in, at baseleft + boxHeight.
                e.Graphics.DrawString("1.", font8Bold, Brushes.Black, basepoint, linepoint, strFormat)
                s = "TRADE-IN VEHICLE: "
                SizeF1 = e.Graphics.MeasureString(s, font8Bold)
                ' Each clause has a bold heading and then a first text fragment beside it, in a
                ' rectangle one line tall. Text that would wrap past that line is not drawn, so
                ' the fragment is split by hand to fit. The rest of the clause starts on the next
                ' line at one indent.
                RectF1 = New RectangleF(basepoint + boxHeight, linepoint, SizeF1.Width, font8Bold.Height)
                headerRect = RectF1
                ' basepoint moves by the heading's width less 2, so the first fragment starts 2
                ' inside the heading's rectangle, over its trailing space.
                basepoint += headerRect.Width - 2
                e.Graphics.DrawString(s, font8Bold, Brushes.Black, headerRect, strFormat)
                s = "Any vehicle you trade-in shall be equipped and in the same condition, other than reasonable wear and tear, at the"
                ' The fragment's rectangle ends at baseleft + idealintx - 2, 2 short of
                ' basepoint2, whatever the heading width. The heading width added to basepoint is
                ' subtracted again from the rectangle's width.
                RectF1 = New RectangleF(basepoint + boxHeight, linepoint, idealintx - headerRect.Width - boxHeight, font8.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font8, Brushes.Black, headerRect, strFormat)
                basepoint = baseleft
                ' The continuation starts one font8 line below the heading, one indent in from
                ' baseleft.
                linepoint += font8.Height
                s = "time of delivery to the dealer, as it was at the date of this agreement.  You agree to be responsible for any repairs or maintenance needed to maintain this condition until the delivery date.  If the trade-in vehicle has been damaged between the date of this agreement and the delivery date, or it is in need of repair, the dealer may cancel this agreement and deduct any damages from the deposit or, if you agree, may reduce the amount of the trade-in allowance to compensate for the repairs needed.  You also agree that you will be liable to compensate the dealer for any loss suffered because of any misrepresentation about the declared distance travelled, the declared prior use, or the condition of the vehicle traded-in."
                ' The continuation rectangle is 6 lines tall, but the step after each clause is a
                ' fixed count of lines (7 here). Changing a clause's length means changing its
                ' step too.
                RectF1 = New RectangleF(basepoint + boxHeight, linepoint, idealintx - boxHeight, 6 * font8.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font8, Brushes.Black, headerRect, strFormat)

                linepoint += 7 * font8.Height
                basepoint = baseleft
                ' =======================================================================
                e.Graphics.DrawString("2.", font8Bold, Brushes.Black, basepoint, linepoint, strFormat)
                s = "TAXES AND FINANCING: "
                SizeF1 = e.Graphics.MeasureString(s, font8Bold)
                RectF1 = New RectangleF(basepoint + boxHeight, linepoint, SizeF1.Width, font8Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width - 2
                e.Graphics.DrawString(s, font8Bold, Brushes.Black, headerRect, strFormat)
                s = "You agree to pay the dealer an amount equal to any increase in taxes payable relating to the purchase of the"
                RectF1 = New RectangleF(basepoint + boxHeight, linepoint, idealintx - headerRect.Width - boxHeight, font8.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font8, Brushes.Black, headerRect, strFormat)
                basepoint = baseleft
                linepoint += font8.Height
                s = "vehicle, between the date of this agreement and delivery of the vehicle to you. Should the amount of tax payable be reduced, the dealer agrees to deduct this amount from the total amount owed by you."
                RectF1 = New RectangleF(basepoint + boxHeight, linepoint, idealintx - boxHeight, 6 * font8.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font8, Brushes.Black, headerRect, strFormat)

                ' The second paragraph starts a fixed 3 lines below the first.
                linepoint += 3 * font8.Height
                s = "You agree that you will be responsible for any damages suffered by the dealer if a financing contract cannot be arranged because of any default or misrepresentation by you."
                RectF1 = New RectangleF(basepoint + boxHeight, linepoint, idealintx - boxHeight, 6 * font8.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font8, Brushes.Black, headerRect, strFormat)

                ' After the second paragraph the step is 2.5 lines, although its rectangle is six
                ' lines tall.
                linepoint += 2.5 * font8.Height
                basepoint = baseleft
                ' =======================================================================
                e.Graphics.DrawString("3.", font8Bold, Brushes.Black, basepoint, linepoint, strFormat)
                s = "LEGAL OWNERSHIP AND PURCHASER’S OBLIGATIONS: "
                SizeF1 = e.Graphics.MeasureString(s, font8Bold)
                RectF1 = New RectangleF(basepoint + boxHeight, linepoint, SizeF1.Width, font8Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width - 2
                e.Graphics.DrawString(s, font8Bold, Brushes.Black, headerRect, strFormat)
                s = "Legal ownership of the vehicle shall not pass to you until the entire"
                RectF1 = New RectangleF(basepoint + boxHeight, linepoint, idealintx - headerRect.Width - boxHeight, font8.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font8, Brushes.Black, headerRect, strFormat)
                basepoint = baseleft

                linepoint += font8.Height
                s = "purchase price has been paid in full.  You agree that until that time, You shall:"
                RectF1 = New RectangleF(basepoint + boxHeight, linepoint, idealintx - boxHeight, 6 * font8.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font8, Brushes.Black, headerRect, strFormat)

                ' Items (a) to (e) each get a rectangle one font8 line tall at two indents, and
                ' their markers sit one indent in on the same line.
                linepoint += 1 * font8.Height
                e.Graphics.DrawString("(a)", font8, Brushes.Black, basepoint + boxHeight, linepoint, strFormat)
                s = "maintain insurance on the vehicle with the dealer as the named beneficiary in the event of a loss;"
                RectF1 = New RectangleF(basepoint + (2 * boxHeight), linepoint, idealintx - (2 * boxHeight), font8.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font8, Brushes.Black, headerRect, strFormat)

                linepoint += 1 * font8.Height
                e.Graphics.DrawString("(b)", font8, Brushes.Black, basepoint + boxHeight, linepoint, strFormat)
                s = "not sell or transfer the vehicle to anyone else;"
                RectF1 = New RectangleF(basepoint + (2 * boxHeight), linepoint, idealintx - (2 * boxHeight), font8.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font8, Brushes.Black, headerRect, strFormat)

                linepoint += 1 * font8.Height
                e.Graphics.DrawString("(c)", font8, Brushes.Black, basepoint + boxHeight, linepoint, strFormat)
                s = "not allow any lien or other interest to be taken in or against the vehicle;"
                RectF1 = New RectangleF(basepoint + (2 * boxHeight), linepoint, idealintx - (2 * boxHeight), font8.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font8, Brushes.Black, headerRect, strFormat)

                linepoint += 1 * font8.Height
                e.Graphics.DrawString("(d)", font8, Brushes.Black, basepoint + boxHeight, linepoint, strFormat)
                s = "not allow the vehicle to be used in the commission of any illegal act; and"
                RectF1 = New RectangleF(basepoint + (2 * boxHeight), linepoint, idealintx - (2 * boxHeight), font8.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font8, Brushes.Black, headerRect, strFormat)

                linepoint += 1 * font8.Height
                e.Graphics.DrawString("(e)", font8, Brushes.Black, basepoint + boxHeight, linepoint, strFormat)
                s = "reimburse the dealer for any costs the dealer may incur due to your failure to comply with any of (a), (b), (c) or (d) above."
                RectF1 = New RectangleF(basepoint + (2 * boxHeight), linepoint, idealintx - (2 * boxHeight), font8.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font8, Brushes.Black, headerRect, strFormat)

                ' The step of 1.5 lines after (e) leaves a half-line gap before clause 4.
                linepoint += 1.5 * font8.Height
                basepoint = baseleft
                ' =======================================================================
                e.Graphics.DrawString("4.", font8Bold, Brushes.Black, basepoint, linepoint, strFormat)
                s = "ACCEPTANCE BY PURCHASER: "
                SizeF1 = e.Graphics.MeasureString(s, font8Bold)
                RectF1 = New RectangleF(basepoint + boxHeight, linepoint, SizeF1.Width, font8Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width - 2
                e.Graphics.DrawString(s, font8Bold, Brushes.Black, headerRect, strFormat)
                s = "If you refuse to take delivery of the vehicle when it is made available to you, or on the delivery date"
                RectF1 = New RectangleF(basepoint + boxHeight, linepoint, idealintx - headerRect.Width - boxHeight, font8.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font8, Brushes.Black, headerRect, strFormat)
                basepoint = baseleft

                linepoint += font8.Height
                s = "specified in this agreement, the" + _
                " dealer shall notify you, by registered mail, sent to your last address known to the dealer, that the vehicle is available for delivery.  If you fail to take delivery of the vehicle within seven (7) days of signed receipt of this notice, or if the notice is returned to the dealer unclaimed, the dealer may resell the vehicle with no further notice to you." + vbCrLf + vbCrLf + _
                "When the dealer resells the vehicle, you agree to pay the dealer for all losses the dealer incurs.  Any deposit or vehicle traded-in may be kept by the dealer to apply against any loss suffered by the dealer.  If the loss is greater than the total of the amount paid as deposit and the value of the trade-in, you agree to pay the difference to the dealer." + vbCrLf + vbCrLf + _
                "The dealer agrees to provide you with a detailed accounting of the resale and a list of expenses incurred.  The dealer shall maintain the right to use any legal means available to collect any sum owing by you under this agreement."
                ' 11 lines cover the three paragraphs, including the blank lines made by the line
                ' breaks.
                RectF1 = New RectangleF(basepoint + boxHeight, linepoint, idealintx - boxHeight, 11 * font8.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font8, Brushes.Black, headerRect, strFormat)

                ' Clause 4 steps the full 11 lines of its rectangle.
                linepoint += 11 * font8.Height
                basepoint = baseleft
                ' =======================================================================
                e.Graphics.DrawString("5.", font8Bold, Brushes.Black, basepoint, linepoint, strFormat)
                s = "DELIVERY (NEW VEHICLES): "
                SizeF1 = e.Graphics.MeasureString(s, font8Bold)
                RectF1 = New RectangleF(basepoint + boxHeight, linepoint, SizeF1.Width, font8Bold.Height)
                headerRect = RectF1
                basepoint += headerRect.Width - 2
                e.Graphics.DrawString(s, font8Bold, Brushes.Black, headerRect, strFormat)
                s = "If the vehicle being purchased is a new vehicle which the dealer is ordering from the manufacturer"
                RectF1 = New RectangleF(basepoint + boxHeight, linepoint, idealintx - headerRect.Width - boxHeight, font8.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font8, Brushes.Black, headerRect, strFormat)
                basepoint = baseleft

                linepoint += font8.Height
                s = "and the dealer is unable to deliver the vehicle to you within ninety (90) days of the date of this agreement, the dealer will notify you in writing.  "
                s += "The dealer or you may then cancel this agreement, in writing.  This agreement will automatically be cancelled five (5) days following receipt of notice "
                s += "of delay unless a new delivery date is agreed to in writing.  Further delays in the delivery date will result in automatic cancellation of this agreement.  The dealer will return your deposit if this agreement "
                s += "is cancelled as a result of this clause and no further obligations will be owing."
                RectF1 = New RectangleF(basepoint + boxHeight, linepoint, idealintx - boxHeight, 11 * font8.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font8, Brushes.Black, headerRect, strFormat)

                ' The step is 6 lines although the rectangle is 11 lines tall.
                linepoint += 6 * font8.Height
                basepoint = baseleft
                ' =======================================================================
                ' start of 'CANADIAN MOTOR VEHICLE ARBITRATION PLAN'
                ' ---------------------------------------------------
                s = "CANADIAN MOTOR VEHICLE ARBITRATION PLAN"
                ' The arbitration heading is centered across the full width in font10Bold.
                RectF1 = New RectangleF(basepoint, linepoint, idealintx, font10Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font10Bold, Brushes.Black, headerRect, strFormat3)

                linepoint += 1.3 * font10Bold.Height
                s = "The Canadian Motor Vehicle Arbitration Plan may be available to resolve disputes concerning alleged manufacturer's "
                s += "defects or implementation of the manufacturer's new motor vehicle warranty."
                RectF1 = New RectangleF(basepoint, linepoint, idealintx, font10.Height * 2)
                headerRect = RectF1
                e.Graphics.DrawString(s, font10, Brushes.Black, headerRect, strFormat)

                ' The step is 2.5 font10 lines after the two-line paragraph, the same gap used
                ' elsewhere on this page.
                linepoint += 2.5 * font10.Height

                ' "OR" is centered on its own line between the two arbitration statements.
                s = "OR"
                RectF1 = New RectangleF(basepoint, linepoint, idealintx, font8.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font8, Brushes.Black, headerRect, strFormat3)

                linepoint += 1.5 * font8.Height
                s = "CANADIAN MOTOR VEHICLE ARBITRATION PLAN NOT AVAILABLE"
                RectF1 = New RectangleF(basepoint, linepoint, idealintx, font10Bold.Height)
                headerRect = RectF1
                e.Graphics.DrawString(s, font10Bold, Brushes.Black, headerRect, strFormat3)

                ' The second statement gets three font10 lines, and the step after it is 3.2.
                linepoint += 1.3 * font10Bold.Height
                s = "The manufacturer of this vehicle is not a participant in the Canadian Motor Vehicle Arbitration Plan.  "
                s += "Therefore, the program under that Plan is not available to resolve disputes concerning alleged manufacturer's "
                s += "defects or implementation of the manufacturer's new motor vehicle warranty."
                RectF1 = New RectangleF(basepoint, linepoint, idealintx, font10.Height * 3)
                headerRect = RectF1
                e.Graphics.DrawString(s, font10, Brushes.Black, headerRect, strFormat)

                linepoint += 3.2 * font10.Height
                s = "Currently, BMW, Mitsubishi and most exotic foreign sports car manufacturers, do not participate in CAMVAP.  "
                s += "Further information can be found at www.camvap.ca"
                RectF1 = New RectangleF(basepoint, linepoint, idealintx, font10.Height * 2)
                headerRect = RectF1
                e.Graphics.DrawString(s, font10, Brushes.Black, headerRect, strFormat)

                ' end of page 2
                ' ------------------------------------------------
                linepoint += 2.5 * font10.Height
                footerpoint = linepoint

                s = "Printed By ElraVex"
                ' The page two footer sits at pagebottom + 5, below the drawing frame.
                e.Graphics.DrawString(s, font6Bold, Brushes.Black, baseleft, pagebottom + 5, strFormat)

                ' This rectangle runs from col2 to basepoint2, so the right-aligned text ends at
                ' the frame's right edge, as on page one.
                RectF1 = New RectangleF(col2, pagebottom + 5, col2width + col3width, font6Bold.Height)
                headerRect = RectF1
                s = "www.elravex.com"

                e.Graphics.DrawString(s, font6Bold, Brushes.Black, headerRect, strFormat2)

                ' Reset so that the next print job starts on page one. HasMorePages False ends
                ' this job after the current page.
                page = 1
                e.HasMorePages = False
            End If
            img = Image.FromFile(Application.StartupPath & "/unchecked.bmp")

            ' The pens, fonts and formats are created on each call and are disposed here once the
            ' page has been drawn.
            border.Dispose()
            doubleborder.Dispose()
            font12Bold.Dispose()
            font10.Dispose()
            font10Bold.Dispose()
            font7.Dispose()
            font7Bold.Dispose()
            font6.Dispose()
            font6Bold.Dispose()
            font5.Dispose()
            font5Bold.Dispose()
            font8.Dispose()
            font8Bold.Dispose()
            strFormat.Dispose()
            strFormat2.Dispose()
            strFormat3.Dispose()
        Catch ex As Exception
            ' ex.ToString shows the exception type, message and stack trace. On page one
            ' HasMorePages is only set at the very end, so an exception there ends the job after
            ' that partly drawn page.
            MsgBox(ex.ToString)
            ' Resetting printedOptions makes the next job list options from the first item again.
            printedOptions = 0
        End Try
    End Sub

#End Region

End Class
