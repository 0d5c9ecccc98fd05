' Draws a two-page wholesale bill of sale for the vehicle record in the form's data set, one page
' per PrintPage call. The class-level pageNum field drives the sequence. When it is 1, the handler
' lays out the parties, the vehicle grid, the price totals and the disclosure checklists, sets
' pageNum to 2 and asks for another page. Any other value draws the numbered terms, resets pageNum
' to 1 and ends the job. Vehicle details come from the first row of the Wholesale table, while
' party, salesperson, tax and licence details come from the form's text boxes and checkbox.
' Positions come from the page bounds, the margins and fixed offsets, tracked with a moving X/Y
' cursor, and every font, pen and string format created for the page is disposed at the end of the
' call.
Imports System.Drawing.Printing
Imports System.IO
Partial Public Class Wholesale
    Inherits System.Windows.Forms.Form

#Region " PRINT PAGE "

    ''' <summary>
    ''' Handles one page per call and picks which page to draw from the class-level pageNum rather
    ''' than from anything in e. The print document keeps calling it while HasMorePages is left
    ''' True, so the page-one branch sets True and the page-two branch sets False to finish the job.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Runs before the margin assignments below, so it sees the margins as they stood before
        ' this page's 50-unit values are applied.
        PrinterUnits(sender, e)

        'Set print document margins
        With PrintDocument1.DefaultPageSettings.Margins
            ' Margins are in hundredths of an inch, so 50 is half an inch on each side. The layout
            ' further down reads PrintDocument1.DefaultPageSettings, so these values feed straight
            ' into Mx, Rx, My and Bottom_Y for this same page.
            .Left = 50
            .Right = 50
            .Top = 50
            .Bottom = 50
        End With

        With PrintDocument1.PrinterSettings.DefaultPageSettings.Margins
            ' The same half-inch margins are written to the printer settings' default page
            ' settings as well, so both settings objects hold matching margins.
            .Left = 50
            .Right = 50
            .Top = 50
            .Bottom = 50
        End With

        Dim img As Image
        Dim i, Counter As Integer
        Dim Page2 As String
        'layout positioning variables
        Dim Mx, Bx, My, By, Rx, Ry, Page_Width, Page_Height As Integer
        Dim Bottom_Y, MidX As Integer
        Dim DV As System.Data.DataView
        Dim Font6, Font6Bold, Font7, Font8, Font8Bold, Font10, Font10Bold, Font11, Font11Bold, Font12, Font12Bold, Font14, Font14Bold, Font16, Font16Bold As Font

        Dim strF1, strF2, strF3 As StringFormat
        Dim rectS1 As SizeF
        Dim iX, iY, Rx2, LogoHeight As Integer
        Dim BoxTop, Ry2, DisclosureTop As Integer

        Dim rectF3 As RectangleF
        Dim hstrate As Double

        'Get the print area from the page bounds and margins
        With PrintDocument1.DefaultPageSettings
            ' The printable box is pulled in from the margins by fixed trims. With page bounds of
            ' 850 by 1100 and margins of 50, Mx = 0 + 50 - 10 = 40, Rx = 850 - 50 - 35 = 765, My =
            ' 0 + 50 - 5 = 45 and Bottom_Y = 1100 - 50 - 20 = 1030, which the footer uses as its
            ' line.
            Mx = .Bounds.Left + .Margins.Left - 10
            Rx = .Bounds.Right - .Margins.Right - 35
            My = .Bounds.Top + .Margins.Top - 5
            Bottom_Y = .Bounds.Bottom - .Margins.Bottom - 20
            ' CInt rounds halves to the nearest even integer, so (765 + 40) / 2 = 402.5 gives MidX
            ' = 402.
            MidX = CInt((Rx + Mx) / 2)
        End With

        'Set page size
        Page_Width = Rx - Mx
        Page_Height = Bottom_Y - My

        'Set a point in space on the page for printing the first label
        rectS1 = New SizeF
        ' Bx and By are the moving drawing cursor. Blocks below set them to a start point and
        ' advance By by multiples of a font height as they draw. Saved copies (Ry, Ry2, BoxTop,
        ' DisclosureTop) mark points that later blocks return to.
        Bx = Mx
        By = My
        ' P1 is the one-unit pen for inner dividers and writing lines; P2 is the two-unit pen for
        ' outer box edges and section rules.
        Dim P1 As New Pen(Color.Black, 1)
        Dim P2 As New Pen(Color.Black, 2)

        ' rectF1 is the layout rectangle handed to DrawString. Text drawn into it wraps at its
        ' width and is cut off below its height, so each field's rectangle height decides how many
        ' lines can show.
        Dim rectF1 As New RectangleF
        Dim Rectangle5 As New Rectangle

        Counter = Me.BindingContext(das1).Position  'record set
        'Set some horizontal positions for X coordinate    
        iX = CInt((Page_Width - 20) / 2)
        ' iY = 90 is reused as a width: the price column and the totals amount column are both 90
        ' wide (Rx - iY = 675). iy4 = 165 is the width of the totals box and of the terms
        ' paragraph under it.
        iY = 90
        ' With the example width, iX4 = CInt(505 / 2) = CInt(252.5) = 252. It sizes each
        ' dealer-information column and its text fields.
        Dim iX4 As Integer = CInt((Page_Width - 220) / 2)
        Dim iy4 As Integer = 165

        Dim GSTXL, GSTXR As Integer
        Dim NewX, NewX2, NewXR As Integer
        Dim gstAmount As Double
        ' With Page_Width 725 and Mx 40: iX = CInt(352.5) = 352 (VB rounds halves to even), iX4 =
        ' 252, NewX = 412, NewX2 = 292, NewXR = 312, NewRX1 = 564.
        NewX = Mx + iX + 20
        NewX2 = Mx + iX4
        NewXR = NewX2 + 20
        Dim NewRX1 As Integer = NewXR + iX4

        ' With Rx = 765, GSTXL = 600 is the left edge of the totals box. GSTXR = 675 splits it
        ' into a 75-wide label part and a 90-wide amount part, lining up with the price column
        ' above.
        GSTXL = Rx - iy4
        GSTXR = Rx - iY

        'Create an instance for a filtered view of the das
        DV = New DataView(das1.Tables("Wholesale"))

        hstrate = 0
        i = 1
        If i > 6 Then
            i = 6
        End If

        ' totprice is filled from the row's Price on page one and is the base for the GST and
        ' total amounts.
        Dim totprice As Double

        ' Sizes are in points. Most vertical steps below are multiples of one of these fonts'
        ' Height, so changing a size here shifts much of what is drawn after it.
        Font6 = New Font("Arial", 6)
        Font6Bold = New Font("Arial", 6, FontStyle.Bold)
        Font7 = New Font("Arial", 7)
        Font8 = New Font("Arial", 8)
        Font8Bold = New Font("Arial", 8, FontStyle.Bold)
        Font10 = New Font("Arial", 10)
        Font10Bold = New Font("Arial", 10, FontStyle.Bold)
        Font11 = New Font("Arial", 11)
        Font11Bold = New Font("Arial", 11, FontStyle.Bold)
        Font12 = New Font("Arial", 12)
        Font12Bold = New Font("Arial", 12, FontStyle.Bold)
        Font14 = New Font("Arial", 14)
        Font14Bold = New Font("Arial", 14, FontStyle.Bold)
        Font16 = New Font("Arial", 16)
        Font16Bold = New Font("Arial", 16, FontStyle.Bold)


        ' With a layout rectangle, Near, Far and Center align text to the left edge, right edge or
        ' middle of the box. With a point, Far makes the text end at that point instead of
        ' starting there.
        strF1 = New StringFormat
        strF1.Alignment = StringAlignment.Near

        strF2 = New StringFormat
        strF2.Alignment = StringAlignment.Far

        strF3 = New StringFormat
        strF3.Alignment = StringAlignment.Center

        'Load images from local directory
        'First we'll set the logo location in the upper left
        If System.IO.File.Exists(Application.StartupPath & "\UCDA_logo.gif") Then
            img = Bitmap.FromFile(Application.StartupPath & "/UCDA_logo.gif")
            'Divide height and width of logo by same factor to preserve aspect ratio
            LogoHeight = img.Height / 8
            Rx2 = img.Width / 8
            rectF3 = New RectangleF(Bx, By + 2, Rx2, LogoHeight)
            rectF1 = rectF3
            e.Graphics.DrawImage(img, rectF1)
            ' The image is disposed straight after drawing, so the file is not held open after the
            ' logo is drawn.
            img.Dispose()
        End If

        ' The heading starts 7 units right of the logo and 8 units below the logo's top.
        Bx = Bx + Rx2 + 7
        By += 8
        Page2 = "WHOLESALE BILL OF SALE"

        'Set some starting positions.
        rectS1 = e.Graphics.MeasureString(Page2, Font16Bold)
        'print the heading for the labels details
        e.Graphics.DrawString(Page2, Font16Bold, System.Drawing.Brushes.Black, Bx, By, strF1)

        Bx = Bx + rectS1.Width
        Ry = By
        By += Font16Bold.Height - Font10Bold.Height
        ' pageNum still holds the page being drawn at this point, giving "Page 1 of 2" on the
        ' first call and "Page 2 of 2" on the second. The text is right-aligned to Rx, 10 units
        ' below the footer line.
        Page2 = "Page " & CStr(pageNum) & " of 2"
        e.Graphics.DrawString(Page2, Font10, System.Drawing.Brushes.Black, Rx, Bottom_Y + 10, strF2)
        Bx = Rx + 10
        ' Offsetting by the difference between the 16-point and 12-point heights drops the date so
        ' its bottom lines up with the heading's bottom. Far alignment at the point Rx + 10 makes
        ' the date end 10 units past Rx.
        By = Ry + Font16Bold.Height - Font12Bold.Height
        ' "MMM dd, yyyy" gives the current culture's abbreviated month name, a two-digit day and a
        ' four-digit year.
        e.Graphics.DrawString(Format(Today, "MMM dd, yyyy"), Font12, System.Drawing.Brushes.Black, Bx, By, strF2)
        Bx = Mx
        ' Two 12-point line heights separate the heading row from whatever the chosen page draws
        ' next.
        By += 2 * Font12.Height

        ' Page one: the seller and purchaser blocks, the vehicle grid, the totals box, the dealer
        ' sections, the searches and the disclosure checklists.
        If pageNum = 1 Then
            ' Ry keeps the top of the seller block so the purchaser block can start at the same
            ' height.
            Ry = By
            rectF3 = New RectangleF(Bx, By, 80, Font12Bold.Height)
            rectF1 = rectF3
            Page2 = "SELLER"
            e.Graphics.DrawString(Page2, Font12Bold, System.Drawing.Brushes.Black, rectF1, strF1)
            ' The 1.5-line step after the SELLER title leaves half a line of space before the
            ' name.
            By += CInt(1.5 * Font12Bold.Height)
            ' Each party field gets a one-line rectangle iX wide (352 in the example). A value too
            ' long for one line wraps and its extra lines are cut off rather than pushing later
            ' lines down.
            rectF3 = New RectangleF(Bx, By, iX, Font10Bold.Height)
            rectF1 = rectF3
            e.Graphics.DrawString(SName.Text, Font10Bold, System.Drawing.Brushes.Black, rectF1, strF1)
            By += Font10Bold.Height
            rectF3 = New RectangleF(Bx, By, iX, Font10.Height)
            rectF1 = rectF3
            e.Graphics.DrawString(SAddress.Text, Font10, System.Drawing.Brushes.Black, rectF1, strF1)
            By += Font10.Height
            ' City, province and postal code share one line joined by ", " and two spaces, so the
            ' separators still print when the text boxes are empty.
            Page2 = SCityTown.Text & ", " & SProvince.Text & "  " & SPostalCode.Text
            rectF3 = New RectangleF(Bx, By, iX, Font10.Height)
            rectF1 = rectF3
            e.Graphics.DrawString(Page2, Font10, System.Drawing.Brushes.Black, rectF1, strF1)
            By += Font10.Height
            Page2 = "Tel: " & STel.Text & "  Fax: " & SFax.Text
            rectF3 = New RectangleF(Bx, By, iX, Font10.Height)
            rectF1 = rectF3
            e.Graphics.DrawString(Page2, Font10, System.Drawing.Brushes.Black, rectF1, strF1)
            ' By is an Integer, so the 1.2-line step is rounded when stored: with By = 300 and a
            ' height of 16, 319.2 becomes 319.
            By = By + 1.2 * Font10.Height
            rectF3 = New RectangleF(Bx, By, iX, Font12Bold.Height)
            rectF1 = rectF3
            Page2 = "MVDA REG #: " & SRegNo.Text
            e.Graphics.DrawString(Page2, Font10, System.Drawing.Brushes.Black, rectF1, strF1)
            By += CInt(1.5 * Font10.Height)

            Ry2 = By
            '-----------------Buyer Info Printing------------------
            Bx = NewX
            ' Returning to Ry makes the purchaser lines share rows with the seller lines. The grid
            ' below starts from where this block ends, so the two blocks must keep the same number
            ' of lines.
            By = Ry
            rectF3 = New RectangleF(Bx, By, 120, Font12Bold.Height)
            rectF1 = rectF3
            Page2 = "PURCHASER"
            e.Graphics.DrawString(Page2, Font12Bold, System.Drawing.Brushes.Black, rectF1, strF1)
            By += CInt(1.5 * Font12Bold.Height)
            rectF3 = New RectangleF(Bx, By, iX, Font10Bold.Height)
            rectF1 = rectF3
            e.Graphics.DrawString(PName.Text, Font10Bold, System.Drawing.Brushes.Black, rectF1, strF1)
            By += Font10Bold.Height
            rectF3 = New RectangleF(Bx, By, iX, Font10.Height)
            rectF1 = rectF3
            e.Graphics.DrawString(PAddress.Text, Font10, System.Drawing.Brushes.Black, rectF1, strF1)
            By += Font10.Height
            Page2 = PCityTown.Text & ", " & PProvince.Text & "  " & PPostalCode.Text
            rectF3 = New RectangleF(Bx, By, iX, Font10.Height)
            rectF1 = rectF3
            e.Graphics.DrawString(Page2, Font10, System.Drawing.Brushes.Black, rectF1, strF1)
            By += Font10.Height
            Page2 = "Tel: " & PTel.Text & "  Fax: " & PFax.Text
            rectF3 = New RectangleF(Bx, By, iX, Font10.Height)
            rectF1 = rectF3
            e.Graphics.DrawString(Page2, Font10, System.Drawing.Brushes.Black, rectF1, strF1)
            By = By + 1.2 * Font10.Height
            rectF3 = New RectangleF(Bx, By, iX, Font12Bold.Height)
            rectF1 = rectF3
            Page2 = "MVDA REG #: " & PRegNo.Text
            e.Graphics.DrawString(Page2, Font10, System.Drawing.Brushes.Black, rectF1, strF1)
            By += Font10.Height
            ' The extra Font10 line plus 1.9 more leaves about three lines of space below the
            ' registration line before the thick rule that forms the top of the vehicle grid.
            By = By + CInt(1.9 * Font10.Height)
            e.Graphics.DrawLine(P2, Mx, By, Rx, By)
            ' BoxTop holds the grid's top edge; the first row's column dividers, the price-column
            ' divider and the grid's outer edges start here.
            BoxTop = By
            Ry2 = By


            'print the line for data 
            'put info into a box
            Bx = Mx + 2
            ' Column headings sit 0.3 of a line below the top rule in 6-point bold, each placed 2
            ' units right of the divider drawn for it below.
            By = Ry2 + CInt(0.3 * Font10.Height)
            e.Graphics.DrawString("STOCK #", Font6Bold, System.Drawing.Brushes.Black, Bx, By, strF1)
            ' Heading steps of 70, 50, 100, 130, 90 and 80 put the headings at Mx + 72, 122, 222,
            ' 352, 442 and 522. These match the dividers at Mx + 70, 120, 220, 350, 440 and 520,
            ' so the two sets must change together.
            Bx = Bx + 70
            e.Graphics.DrawString("YEAR", Font6Bold, System.Drawing.Brushes.Black, Bx, By, strF1)
            Bx = Bx + 50
            e.Graphics.DrawString("MAKE", Font6Bold, System.Drawing.Brushes.Black, Bx, By, strF1)
            Bx = Bx + 100
            e.Graphics.DrawString("MODEL", Font6Bold, System.Drawing.Brushes.Black, Bx, By, strF1)
            Bx = Bx + 130
            e.Graphics.DrawString("COLOUR", Font6Bold, System.Drawing.Brushes.Black, Bx, By, strF1)
            Bx = Bx + 90
            e.Graphics.DrawString("TRIM LEVEL", Font6Bold, System.Drawing.Brushes.Black, Bx, By, strF1)
            Bx = Bx + 80
            e.Graphics.DrawString("GAS/DIESEL/HYBRID", Font6Bold, System.Drawing.Brushes.Black, Bx, By, strF1)

            ' The data row starts 1.1 heading heights below the headings and reuses the same
            ' column offsets.
            By = By + 1.1 * Font6Bold.Height
            Bx = Mx + 2


            rectF3 = New RectangleF(Bx, By, 50, Font10.Height)
            rectF1 = rectF3
            ' The row's values are Objects passed where DrawString expects a String, so they are
            ' converted implicitly. An empty view, or a null in one of these columns, stops the
            ' page with an exception.
            e.Graphics.DrawString(DV.Item(0).Item("Stock"), Font10, System.Drawing.Brushes.Black, rectF1, strF1)


            ' Bx carries the running column position, and each step must match the heading steps
            ' above so values sit under their headings.
            Bx = Bx + 70
            rectF3 = New RectangleF(Bx, By, 50, Font10.Height)
            rectF1 = rectF3
            e.Graphics.DrawString(DV.Item(0).Item("aYear"), Font10, System.Drawing.Brushes.Black, rectF1, strF1)
            Bx = Bx + 50


            ' Most value rectangles are narrower than their column step (50 in a 70 step, 90 in a
            ' 100 step), so text stops short of the next divider.
            rectF3 = New RectangleF(Bx, By, 90, Font10.Height)
            rectF1 = rectF3
            e.Graphics.DrawString(DV.Item(0).Item("Make"), Font10, System.Drawing.Brushes.Black, rectF1, strF1)
            Bx = Bx + 100
            rectF3 = New RectangleF(Bx, By, 130, Font10.Height)
            rectF1 = rectF3
            e.Graphics.DrawString(DV.Item(0).Item("Model"), Font10, System.Drawing.Brushes.Black, rectF1, strF1)
            Bx = Bx + 130
            rectF3 = New RectangleF(Bx, By, 90, Font10.Height)
            rectF1 = rectF3
            e.Graphics.DrawString(DV.Item(0).Item("Colour"), Font10, System.Drawing.Brushes.Black, rectF1, strF1)
            Bx = Bx + 90
            rectF3 = New RectangleF(Bx, By, 65, Font10.Height)
            rectF1 = rectF3
            e.Graphics.DrawString(DV.Item(0).Item("TrimLevel"), Font10, System.Drawing.Brushes.Black, rectF1, strF1)
            Bx = Bx + 80
            rectF3 = New RectangleF(Bx, By, 90, Font10.Height)
            rectF1 = rectF3
            ' The fuel column comes from the form's text box, not from the data row.
            e.Graphics.DrawString(TextBoxGas.Text, Font10, System.Drawing.Brushes.Black, rectF1, strF1)

            ' Ry records the data row's top; the PRICE heading and amount in the right-hand column
            ' are positioned from it later.
            Ry = By
            By = By + 1.5 * Font10.Height


            'print the box for data
            Ry2 = By
            ' This row divider stops at Rx - iY, so the price column on the right stays one tall
            ' cell spanning both the vehicle row and the VIN row.
            e.Graphics.DrawLine(P1, Mx, By, Rx - iY, By)
            e.Graphics.DrawLine(P1, Mx + 70, BoxTop, Mx + 70, By)
            e.Graphics.DrawLine(P1, Mx + 120, BoxTop, Mx + 120, By)
            e.Graphics.DrawLine(P1, Mx + 220, BoxTop, Mx + 220, By)
            e.Graphics.DrawLine(P1, Mx + 350, BoxTop, Mx + 350, By)
            e.Graphics.DrawLine(P1, Mx + 440, BoxTop, Mx + 440, By)
            e.Graphics.DrawLine(P1, Mx + 520, BoxTop, Mx + 520, By)

            By = By + Font6.Height
            Bx = Mx + 2
            ' The VIN row's headings start 0.3 of a line below the divider just drawn, mirroring
            ' the first row.
            By = Ry2 + CInt(0.3 * Font10.Height)
            e.Graphics.DrawString("SERIAL OR VIN #", Font6Bold, System.Drawing.Brushes.Black, Bx, By, strF1)
            ' The distance heading lands at Mx + 452, just past the last divider of the VIN
            ' character cells.
            Bx = Bx + 450
            e.Graphics.DrawString("DISTANCE TRAVELLED", Font6Bold, System.Drawing.Brushes.Black, Bx, By, strF1)
            Bx = Bx + 150

            By = By + Font6Bold.Height
            Bx = Mx + 10
            Dim i0 As Integer
            Dim strg As String
            strg = DV.Item(0).Item("VIN") 'VIN
            ' Each VIN character is drawn alone in a 20-wide box at a 25-unit pitch starting at Mx
            ' + 10, so a 17-character VIN runs to Mx + 435. An empty value draws nothing and
            ' leaves Bx at Mx + 10.
            For i0 = 0 To Len(strg) - 1
                rectF3 = New RectangleF(Bx, By + 5, 20, Font10.Height)
                rectF1 = rectF3
                e.Graphics.DrawString(strg.Substring(i0, 1), Font10, System.Drawing.Brushes.Black, rectF1, strF1)

                Bx = Bx + 25
            Next


            ' After a 17-character VIN, Bx is Mx + 435, so the reading starts at Mx + 465, under
            ' the distance heading.
            Bx = Bx + 30
            rectF3 = New RectangleF(Bx, By, 150, Font10.Height)
            rectF1 = rectF3
            strg = DV.Item(0).Item("Odometer")
            ' The KM column is read as a Boolean: True appends " KMS" and False appends " MILES".
            ' An Odometer of 45000 with KM True prints "45000 KMS".
            If CBool(DV.Item(0).Item("KM")) Then
                strg = strg & " KMS"
            Else
                strg = strg & " MILES"
            End If
            e.Graphics.DrawString(strg, Font10, System.Drawing.Brushes.Black, rectF1, strF1)

            Bx = Bx + 150

            ' The VIN row ends half a line and then 1.1 more lines below the character line,
            ' before the bottom rule.
            By = By + CInt(0.5 * Font10.Height)


            By = By + CInt(1.1 * Font10.Height)
            ' This thick rule is the bottom of the vehicle grid, so its height depends on the VIN
            ' row's spacing above.
            e.Graphics.DrawLine(P2, Mx, By, Rx, By)

            'print the line for data (odometer readings)


            Bx = Mx + 2
            ' Dividers run from Mx + 27 to Mx + 427 every 25 units, one after each VIN character
            ' cell, giving 17 lines. The 9th, 10th and 17th (at Mx + 227, 252 and 427) run the
            ' full row height from Ry2, and the rest start 20 units lower. Bx is the loop variable
            ' here and is reset before its next use.
            For Bx = Mx + 27 To Mx + 427 Step 25
                If Bx = (Mx + 227) Or Bx = (Mx + 252) Or Bx = (Mx + 427) Then
                    e.Graphics.DrawLine(P1, Bx, Ry2, Bx, By)
                Else
                    e.Graphics.DrawLine(P1, Bx, Ry2 + 20, Bx, By)
                End If
            Next

            ' Ry2 now marks the grid's bottom edge; the grid's closing edges and the totals box
            ' start from it.
            Ry2 = By
            ' The PRICE heading goes half a line below the data row's top, centred in the 90-wide
            ' cell from Rx - iY to Rx. The amount is centred 1.8 lines below it.
            By = Ry + CInt(0.5 * Font10.Height)
            Bx = Rx - iY
            rectF3 = New RectangleF(Bx, By, iY, Font8Bold.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("PRICE", Font8Bold, System.Drawing.Brushes.Black, rectF1, strF3)
            By = By + 1.8 * Font10.Height
            rectF3 = New RectangleF(Bx, By, iY, Font10Bold.Height)
            rectF1 = rectF3
            ' The two-section format puts negative amounts in parentheses: 12500 prints
            ' "$12,500.00" and -250 prints "($250.00)".
            Page2 = Format((DV.Item(0).Item("Price")), "$###,##0.00;($###,##0.00)")
            e.Graphics.DrawString(Page2, Font10Bold, System.Drawing.Brushes.Black, rectF1, strF3)


            ' Price is converted implicitly to Double, so a null Price stops the page here just as
            ' in the cells above.
            totprice = DV.Item(0).Item("Price")
            By = Ry2

            'print the box for data
            e.Graphics.DrawLine(P1, Rx - iY, BoxTop, Rx - iY, By)

            ' The outer edges use the thick pen and reach one unit past BoxTop and past the
            ' bottom, so their corners close against the two-unit horizontal rules.
            e.Graphics.DrawLine(P2, Mx, BoxTop - 1, Mx, By + 1)

            e.Graphics.DrawLine(P2, Rx, BoxTop - 1, Rx, By + 1)
            Bx = Mx
            By = By + Font10.Height

            Ry = By
            ' Ry is reused as the shared top of the seller's and purchaser's dealer sections.
            e.Graphics.DrawString("SELLING DEALER'S INFORMATION", Font8Bold, System.Drawing.Brushes.Black, Bx, By, strF1)
            By += CInt(1.5 * Font8Bold.Height)

            e.Graphics.DrawString("SALESPERSON'S REGISTRATION #", Font6Bold, System.Drawing.Brushes.Black, Bx, By, strF1)
            By += Font6Bold.Height

            ' Dealer fields are iX4 wide (252 in the example) and one line high.
            rectF3 = New RectangleF(Bx, By, iX4, Font10.Height)
            rectF1 = rectF3
            e.Graphics.DrawString(SSalesRegNo.Text, Font10, System.Drawing.Brushes.Black, rectF1, strF1)
            By += CInt(1.25 * Font10.Height)

            e.Graphics.DrawString("SALESPERSON'S NAME", Font6Bold, System.Drawing.Brushes.Black, Bx, By, strF1)
            By += Font6Bold.Height
            rectF3 = New RectangleF(Bx, By, iX4, Font10.Height)
            rectF1 = rectF3
            e.Graphics.DrawString(SSalesName.Text, Font10, System.Drawing.Brushes.Black, rectF1, strF1)
            By += CInt(2.25 * Font10.Height)
            ' The signature line runs from the section's left edge to NewX2 (292 in the example),
            ' the right edge of the seller's column.
            e.Graphics.DrawLine(P1, Bx, By, NewX2, By)
            By += CInt(0.1 * Font10.Height)
            e.Graphics.DrawString("SIGNATURE", Font6Bold, System.Drawing.Brushes.Black, Bx, By, strF1)
            By = By + (Font6Bold.Height + CInt(0.25 * Font10.Height))
            e.Graphics.DrawString("GST/HST REGISTRATION #", Font6Bold, System.Drawing.Brushes.Black, Bx, By, strF1)

            By += Font6Bold.Height
            ' Registration numbers get half the column width, 126 with the example numbers.
            rectF3 = New RectangleF(Bx, By, iX4 / 2, Font10.Height)
            rectF1 = rectF3
            e.Graphics.DrawString(SGSTRegNo.Text, Font10, System.Drawing.Brushes.Black, rectF1, strF1)

            ' Dealer columns side by side (example numbers): seller from Mx to NewX2 (40 to 292),
            ' purchaser from NewXR to NewRX1 (312 to 564), totals box from GSTXL to Rx (600 to
            ' 765).
            Bx = NewXR
            ' Both dealer sections start at the same Ry, so their labels and fields share rows.
            By = Ry

            '-----------------Buyer Info Printing------------------
            e.Graphics.DrawString("PURCHASING DEALER'S INFORMATION", Font8Bold, System.Drawing.Brushes.Black, Bx, By, strF1)
            By += CInt(1.5 * Font8Bold.Height)

            e.Graphics.DrawString("SALESPERSON'S REGISTRATION #", Font6Bold, System.Drawing.Brushes.Black, Bx, By, strF1)
            By += Font6Bold.Height

            rectF3 = New RectangleF(Bx, By, iX4, Font10.Height)
            rectF1 = rectF3
            e.Graphics.DrawString(PSalesRegNo.Text, Font10, System.Drawing.Brushes.Black, rectF1, strF1)
            By += CInt(1.25 * Font10.Height)

            e.Graphics.DrawString("SALESPERSON'S NAME", Font6Bold, System.Drawing.Brushes.Black, Bx, By, strF1)
            By += Font6Bold.Height
            rectF3 = New RectangleF(Bx, By, iX4, Font10.Height)
            rectF1 = rectF3
            e.Graphics.DrawString(PSalesName.Text, Font10, System.Drawing.Brushes.Black, rectF1, strF1)
            By += CInt(2.25 * Font10.Height)
            ' The purchaser's signature line ends at NewRX1 (564 in the example), giving it the
            ' same 252 width as the seller's.
            e.Graphics.DrawLine(P1, Bx, By, NewRX1, By)
            By += CInt(0.1 * Font10.Height)
            e.Graphics.DrawString("SIGNATURE", Font6Bold, System.Drawing.Brushes.Black, Bx, By, strF1)
            By = By + (Font6Bold.Height + CInt(0.25 * Font10.Height))
            e.Graphics.DrawString("PST REGISTRATION #", Font6Bold, System.Drawing.Brushes.Black, Bx, By, strF1)

            By += Font6Bold.Height
            rectF3 = New RectangleF(Bx, By, iX4 / 2, Font10.Height)
            rectF1 = rectF3
            e.Graphics.DrawString(PPSTRegNo.Text, Font10, System.Drawing.Brushes.Black, rectF1, strF1)
            'calculate the costs:
            If CheckBoxGST.Checked Then
                gstAmount = totprice * (GSTRate / 100)
            Else
                gstAmount = 0
            End If

            ' Val reads the leading number in the text and ignores the rest. "125.50" gives 125.5,
            ' "60 fee" gives 60, and an empty or non-numeric box gives 0.
            Dim license As Double = Val(TextBoxLicense.Text)
            ' The total adds price, licence and GST: 10000 + 125.5 + 1300 = 11425.5, printed as
            ' "$11,425.50".
            Dim sellprice As Double = totprice + license + gstAmount

            Bx = GSTXL
            ' The totals box hangs from Ry2, so its top edge is the vehicle grid's thick bottom
            ' rule. Each of its three rows is 0.3 plus 1.3 Font10Bold heights tall.
            By = Ry2 + CInt(0.3 * Font10Bold.Height)
            ' Labels are right-aligned in the 75-wide part between GSTXL and GSTXR, shifted 2 left
            ' and 3 down. Amounts are right-aligned in the iY - 2 wide part, which ends 2 units
            ' short of Rx.
            rectF3 = New RectangleF(Bx - 2, By + 3, GSTXR - GSTXL, Font8Bold.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("GST/HST", Font8Bold, System.Drawing.Brushes.Black, rectF1, strF2)


            ' GST uses the same two-section pattern as the price, so an unticked box prints
            ' "$0.00".
            Page2 = Format(gstAmount, "$###,##0.00;($###,##0.00)")
            rectF3 = New RectangleF(GSTXR, By, iY - 2, Font10Bold.Height)
            rectF1 = rectF3
            e.Graphics.DrawString(Page2, Font10Bold, System.Drawing.Brushes.Black, rectF1, strF2)
            By = By + CInt(1.3 * Font10Bold.Height)  'now represents bottom of box (on 2 lines)
            ' A thin rule separates GST from licensing. With a Font10Bold height of 16, each row
            ' is CInt(4.8) + CInt(20.8) = 5 + 21 = 26 units tall.
            e.Graphics.DrawLine(P1, GSTXL, By, Rx, By)


            By = By + CInt(0.3 * Font10Bold.Height)
            rectF3 = New RectangleF(Bx - 2, By + 3, GSTXR - GSTXL, Font8Bold.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("LICENSING", Font8Bold, System.Drawing.Brushes.Black, rectF1, strF2)


            Page2 = Format(license, "$###,##0.00;($###,##0.00)")
            rectF3 = New RectangleF(GSTXR, By, iY - 2, Font10Bold.Height)
            rectF1 = rectF3
            e.Graphics.DrawString(Page2, Font10Bold, System.Drawing.Brushes.Black, rectF1, strF2)
            By = By + CInt(1.3 * Font10Bold.Height)  'now represents bottom of box (on 2 lines)
            ' A thick rule, rather than the thin one above, sets the TOTAL row apart from the two
            ' rows it sums.
            e.Graphics.DrawLine(P2, GSTXL, By, Rx, By)

            By = By + CInt(0.3 * Font10Bold.Height)
            rectF3 = New RectangleF(Bx - 2, By + 3, GSTXR - GSTXL, Font8Bold.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("TOTAL", Font8Bold, System.Drawing.Brushes.Black, rectF1, strF2)

            Page2 = Format(sellprice, "$###,##0.00;($###,##0.00)")
            rectF3 = New RectangleF(GSTXR, By, iY - 2, Font10Bold.Height)
            rectF1 = rectF3
            e.Graphics.DrawString(Page2, Font10Bold, System.Drawing.Brushes.Black, rectF1, strF2)
            By = By + CInt(1.3 * Font10Bold.Height)
            ' The box is closed with left and right edges in the thick pen, then a bottom rule
            ' extended one unit past each side to close the corners. A thin divider at GSTXR then
            ' separates labels from amounts.
            e.Graphics.DrawLine(P2, GSTXL, Ry2, GSTXL, By)
            e.Graphics.DrawLine(P2, Rx, Ry2, Rx, By)
            e.Graphics.DrawLine(P2, GSTXL - 1, By, Rx + 1, By)

            e.Graphics.DrawLine(P1, GSTXR, Ry2, GSTXR, By)

            Bx = GSTXL
            ' The terms paragraph sits under the totals box in the same 165-wide column from
            ' GSTXL. Its height, not the dealer sections' height, decides where the next
            ' full-width rule falls.
            By = By + Font6.Height

            'FOR PAGE 1 ONLY-TERMS AND CONDITIONS
            rectF3 = New RectangleF(Bx, By, iy4, Font6Bold.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("1. TERMS OF THE AGREEMENT", Font6Bold, System.Drawing.Brushes.Black, rectF1, strF1)
            By += Font6Bold.Height

            Page2 = "The buyer and seller acknowledge having read the terms of the contract, including those on Page 2, and understand and agree that the written terms on this contract form the entire agreement."
            ' The rectangle allows five 6-point lines; wording that wraps to more lines is cut off
            ' at the box edge.
            rectF3 = New RectangleF(Bx, By, iy4, 5 * Font6.Height)
            rectF1 = rectF3
            e.Graphics.DrawString(Page2, Font6, System.Drawing.Brushes.Black, rectF1, strF1)
            ' Advancing 6.2 lines leaves 1.2 lines of space below the five-line box before the
            ' rule.
            By = By + 6.2 * Font6.Height

            ' This thick rule spans Mx to Rx under the terms paragraph and closes off the upper
            ' part of the page.
            e.Graphics.DrawLine(P2, Mx, By, Rx, By)

            'More text for Page 1 below Terms and Conditions
            Bx = Mx
            ' Fractional steps like this one are added to the Integer By and rounded once when
            ' stored.
            By = By + 0.6 * Font10.Height
            rectF3 = New RectangleF(Bx, By, Page_Width, Font12Bold.Height)
            rectF1 = rectF3
            ' The 11-point bold heading is centred across the full printable width, in a rectangle
            ' sized for a 12-point line.
            e.Graphics.DrawString("SEARCHES PROVIDED", Font11Bold, System.Drawing.Brushes.Black, rectF1, strF3)
            By = By + 1.5 * Font12Bold.Height

            'Line below "searches provided" (for other info)
            e.Graphics.DrawLine(P2, Mx, By, Rx, By)
            By = By + 0.6 * Font10.Height
            Bx = Mx
            ' Each checkbox is the unchecked.bmp image drawn at its own size; in this section,
            ' labels sit 20 units to its right. No existence check guards this file, so
            ' Bitmap.FromFile raises an exception if it is missing from the startup folder.
            img = Bitmap.FromFile(Application.StartupPath & "/unchecked.bmp")
            e.Graphics.DrawImage(img, Bx, By)
            e.Graphics.DrawString("UCDA Lien Search & Kwik Check", Font10, System.Drawing.Brushes.Black, Bx + 20, By, strF1)

            Bx = Mx + 225
            ' The small superscript mark is drawn 2 units above the label's top at a fixed offset
            ' after the label text, so it has to be moved by hand if the label changes.
            e.Graphics.DrawString("TM", Font6, System.Drawing.Brushes.Black, Bx, By - 2, strF1)

            ' The search options sit in columns at Mx, Mx + 350 and Mx + 600.
            Bx = Mx + 350
            img = Bitmap.FromFile(Application.StartupPath & "/unchecked.bmp")
            e.Graphics.DrawImage(img, Bx, By)
            e.Graphics.DrawString("Auto Check", Font10, System.Drawing.Brushes.Black, Bx + 20, By, strF1)
            Bx = Bx + 90
            e.Graphics.DrawString("TM", Font6, System.Drawing.Brushes.Black, Bx, By - 2, strF1)

            Bx = Mx + 600
            img = Bitmap.FromFile(Application.StartupPath & "/unchecked.bmp")
            e.Graphics.DrawImage(img, Bx, By)
            e.Graphics.DrawString("CARFAX", Font10, System.Drawing.Brushes.Black, Bx + 20, By, strF1)
            Bx = Bx + 75
            e.Graphics.DrawString("TM", Font6, System.Drawing.Brushes.Black, Bx, By - 2, strF1)

            ' The second row of search options is 1.5 Font10 lines below the first and uses the
            ' same three columns.
            By = By + 1.5 * Font10.Height
            Bx = Mx
            img = Bitmap.FromFile(Application.StartupPath & "/unchecked.bmp")
            e.Graphics.DrawImage(img, Bx, By)
            e.Graphics.DrawString("Out-of-Province Lien Search", Font10, System.Drawing.Brushes.Black, Bx + 20, By, strF1)

            Bx = Mx + 350
            img = Bitmap.FromFile(Application.StartupPath & "/unchecked.bmp")
            e.Graphics.DrawImage(img, Bx, By)
            e.Graphics.DrawString("Ontario History Search", Font10, System.Drawing.Brushes.Black, Bx + 20, By, strF1)

            Bx = Mx + 600
            img = Bitmap.FromFile(Application.StartupPath & "/unchecked.bmp")
            e.Graphics.DrawImage(img, Bx, By)
            e.Graphics.DrawString("CAN CHECK", Font10, System.Drawing.Brushes.Black, Bx + 20, By, strF1)
            Bx = Bx + 100
            e.Graphics.DrawString("TM", Font6, System.Drawing.Brushes.Black, Bx, By - 2, strF1)
            By = By + 1.6 * Font10.Height
            Bx = Mx
            rectF3 = New RectangleF(Bx, By, Page_Width, Font10.Height)
            rectF1 = rectF3
            ' The contact line is centred across the printable width in bold.
            e.Graphics.DrawString("www.ucdasearches.com or call: 416-599-7412 or 1-800-668-8265", Font10Bold, System.Drawing.Brushes.Black, rectF1, strF3)
            By = By + 1.6 * Font10Bold.Height
            Bx = Mx
            e.Graphics.DrawLine(P2, Mx, By, Rx, By)
            By = By + 0.5 * Font12Bold.Height

            rectF3 = New RectangleF(Bx, By, Page_Width, Font12Bold.Height)
            rectF1 = rectF3
            ' The disclosure heading is centred between two thick full-width rules.
            e.Graphics.DrawString("MANDATORY DISCLOSURE STATEMENT AS REQUIRED BY MVDA, 2002", Font11Bold, System.Drawing.Brushes.Black, rectF1, strF3)
            By = By + 1.3 * Font12Bold.Height
            e.Graphics.DrawLine(P2, Mx, By, Rx, By)

            By = By + 0.5 * Font10.Height
            ' DisclosureTop marks the top of the disclosure area; the right-hand history box
            ' returns to it after the left column is drawn.
            DisclosureTop = By
            Bx = Mx
            rectF3 = New RectangleF(Bx, By, 180, Font8Bold.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("MTO REGISTRATION BRAND: ", Font8Bold, System.Drawing.Brushes.Black, rectF1, strF1)
            Bx = Mx + 180
            img = Bitmap.FromFile(Application.StartupPath & "/unchecked.bmp")
            e.Graphics.DrawImage(img, Bx, By)
            ' Checkbox labels in the disclosure area sit 15 units right of the box image rather
            ' than 20.
            e.Graphics.DrawString("IRREPARABLE", Font8, System.Drawing.Brushes.Black, Bx + 15, By, strF1)
            Bx = Mx + 290
            img = Bitmap.FromFile(Application.StartupPath & "/unchecked.bmp")
            e.Graphics.DrawImage(img, Bx, By)
            e.Graphics.DrawString("REBUILT", Font8, System.Drawing.Brushes.Black, Bx + 15, By, strF1)

            Bx = Mx + 180
            ' The second brand row repeats the checkbox columns at Mx + 180 and Mx + 290, 1.2
            ' Font8 lines lower.
            By = By + 1.2 * Font8.Height
            img = Bitmap.FromFile(Application.StartupPath & "/unchecked.bmp")
            e.Graphics.DrawImage(img, Bx, By)
            e.Graphics.DrawString("SALVAGE", Font8, System.Drawing.Brushes.Black, Bx + 15, By, strF1)
            Bx = Bx + 110
            img = Bitmap.FromFile(Application.StartupPath & "/unchecked.bmp")
            e.Graphics.DrawImage(img, Bx, By)
            e.Graphics.DrawString("NONE", Font8, System.Drawing.Brushes.Black, Bx + 15, By, strF1)

            By = By + 1.2 * Font10.Height
            Bx = Mx
            ' The left distance box has a fixed size, NewX + 25 wide and 105 high. With the
            ' example numbers it runs from 40 to 477, ending 5 units short of the right box, which
            ' starts at NewX + 70 = 482.
            e.Graphics.DrawRectangle(P1, Bx, By, NewX + 25, 105)
            By = By + 0.5 * Font10.Height

            e.Graphics.DrawString("DISTANCE TRAVELLED", Font8Bold, System.Drawing.Brushes.Black, Bx, By, strF1)


            By = By + 1.1 * Font10.Height
            ' The question rectangles are two thirds of the printable width, 483.33 with the
            ' example numbers, kept as a Single.
            rectF3 = New RectangleF(Bx + 2, By, 2 * Page_Width / 3, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("IS ODOMETER FAULTY, BROKEN, REPLACED OR ROLLED BACK", Font8, System.Drawing.Brushes.Black, rectF1, strF1)

            Bx = Bx + 350
            img = Bitmap.FromFile(Application.StartupPath & "/unchecked.bmp")
            e.Graphics.DrawImage(img, Bx, By)
            e.Graphics.DrawString("Yes", Font8, System.Drawing.Brushes.Black, Bx + 15, By, strF1)

            By += 1.1 * Font8.Height
            Bx = Mx
            By = By + 0.2 * Font10.Height
            rectF3 = New RectangleF(Bx + 2, By, 2 * Page_Width / 3, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("IF YES, SEE SECTION 1 ON PAGE 2 AND CHECK APPROPRIATE BOX HERE", Font6, System.Drawing.Brushes.Black, rectF1, strF1)


            Bx = Bx + 350
            img = Bitmap.FromFile(Application.StartupPath & "/unchecked.bmp")
            e.Graphics.DrawImage(img, Bx, By)
            e.Graphics.DrawString("1A", Font8, System.Drawing.Brushes.Black, Bx + 15, By, strF1)
            img = Bitmap.FromFile(Application.StartupPath & "/unchecked.bmp")
            e.Graphics.DrawImage(img, Bx + 45, By)
            e.Graphics.DrawString("1B", Font8, System.Drawing.Brushes.Black, Bx + 60, By, strF1)


            By += 1.1 * Font10.Height
            ' BoxTop is reused as the top of the small previous-reading box drawn beside the Km
            ' and Miles options.
            BoxTop = By
            Bx = Mx
            rectF3 = New RectangleF(Bx + 2, By, 2 * Page_Width / 3, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("IF 1A IS CHECKED SHOW PREVIOUS ODOMETER READING", Font6, System.Drawing.Brushes.Black, rectF1, strF1)
            Bx = Bx + 260

            img = Bitmap.FromFile(Application.StartupPath & "/unchecked.bmp")
            e.Graphics.DrawImage(img, Bx, By)
            e.Graphics.DrawString("Km", Font8, System.Drawing.Brushes.Black, Bx + 15, By, strF1)

            By += 1.2 * Font8.Height
            Bx = Mx
            rectF3 = New RectangleF(Bx + 2, By, 2 * Page_Width / 3, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("AND DATE OF PREVIOUS READING ________________", Font6, System.Drawing.Brushes.Black, rectF1, strF1)
            Bx = Bx + 260

            img = Bitmap.FromFile(Application.StartupPath & "/unchecked.bmp")
            e.Graphics.DrawImage(img, Bx, By)
            e.Graphics.DrawString("Miles", Font8, System.Drawing.Brushes.Black, Bx + 15, By, strF1)
            By = By + 1.1 * Font8.Height
            Bx = Bx + 50
            ' The reading box starts at Mx + 310 and is 120 by 30. Its five dividers, 20 units
            ' apart, make six digit cells, and they run down to the current By rather than to the
            ' box's fixed 30-unit bottom.
            e.Graphics.DrawRectangle(P1, Bx, BoxTop, 120, 30)
            e.Graphics.DrawLine(P1, Bx + 20, BoxTop, Bx + 20, By)
            e.Graphics.DrawLine(P1, Bx + 40, BoxTop, Bx + 40, By)
            e.Graphics.DrawLine(P1, Bx + 60, BoxTop, Bx + 60, By)
            e.Graphics.DrawLine(P1, Bx + 80, BoxTop, Bx + 80, By)
            e.Graphics.DrawLine(P1, Bx + 100, BoxTop, Bx + 100, By)

            ' The two-option rows below share one column pattern: label at Mx, checkbox at Mx +
            ' 130 with "Yes" beside it, second label at Mx + 210 and second checkbox at Mx + 370.
            By = By + 1.8 * Font8.Height
            Bx = Mx
            rectF3 = New RectangleF(Bx, By, 120, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("DAILY RENTAL", Font7, System.Drawing.Brushes.Black, rectF1, strF1)
            Bx = Bx + 130

            img = Bitmap.FromFile(Application.StartupPath & "/unchecked.bmp")
            e.Graphics.DrawImage(img, Bx, By)

            rectF3 = New RectangleF(Bx + 15, By, 40, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("Yes", Font8, System.Drawing.Brushes.Black, rectF1, strF1)
            Bx = Bx + 80
            rectF3 = New RectangleF(Bx, By, 150, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("POLICE CRUISER", Font7, System.Drawing.Brushes.Black, rectF1, strF1)
            Bx = Bx + 160
            img = Bitmap.FromFile(Application.StartupPath & "/unchecked.bmp")
            e.Graphics.DrawImage(img, Bx, By)

            rectF3 = New RectangleF(Bx + 15, By, 40, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("Yes", Font8, System.Drawing.Brushes.Black, rectF1, strF1)


            By = By + 1.2 * Font8.Height
            Bx = Mx
            rectF3 = New RectangleF(Bx, By, 120, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("FIRE DAMAGED", Font7, System.Drawing.Brushes.Black, rectF1, strF1)
            Bx = Bx + 130

            img = Bitmap.FromFile(Application.StartupPath & "/unchecked.bmp")
            e.Graphics.DrawImage(img, Bx, By)

            rectF3 = New RectangleF(Bx + 15, By, 40, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("Yes", Font8, System.Drawing.Brushes.Black, rectF1, strF1)
            Bx = Bx + 80
            rectF3 = New RectangleF(Bx, By, 150, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("EMERG. SERVICES VEHICLE", Font7, System.Drawing.Brushes.Black, rectF1, strF1)
            Bx = Bx + 160
            img = Bitmap.FromFile(Application.StartupPath & "/unchecked.bmp")
            e.Graphics.DrawImage(img, Bx, By)

            rectF3 = New RectangleF(Bx + 15, By, 40, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("Yes", Font8, System.Drawing.Brushes.Black, rectF1, strF1)


            By = By + 1.2 * Font8.Height
            Bx = Mx
            rectF3 = New RectangleF(Bx, By, 120, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("WATER DAMAGED", Font7, System.Drawing.Brushes.Black, rectF1, strF1)
            Bx = Bx + 130

            img = Bitmap.FromFile(Application.StartupPath & "/unchecked.bmp")
            e.Graphics.DrawImage(img, Bx, By)

            rectF3 = New RectangleF(Bx + 15, By, 40, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("Yes", Font8, System.Drawing.Brushes.Black, rectF1, strF1)
            Bx = Bx + 80
            rectF3 = New RectangleF(Bx, By, 150, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("TAXI OR LIMO", Font7, System.Drawing.Brushes.Black, rectF1, strF1)
            Bx = Bx + 160
            img = Bitmap.FromFile(Application.StartupPath & "/unchecked.bmp")
            e.Graphics.DrawImage(img, Bx, By)

            rectF3 = New RectangleF(Bx + 15, By, 40, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("Yes", Font8, System.Drawing.Brushes.Black, rectF1, strF1)


            By = By + 1.2 * Font8.Height
            Bx = Mx
            rectF3 = New RectangleF(Bx, By, 370, Font8.Height)
            rectF1 = rectF3
            ' These single-question rows put the label in a 370-wide rectangle and the checkbox at
            ' Mx + 370.
            e.Graphics.DrawString("DOES VEHICLE REQUIRE REPAIRS TO SUSPENSION/SUBFRAME", Font7, System.Drawing.Brushes.Black, rectF1, strF1)
            Bx = Bx + 370

            img = Bitmap.FromFile(Application.StartupPath & "/unchecked.bmp")
            e.Graphics.DrawImage(img, Bx, By)

            rectF3 = New RectangleF(Bx + 15, By, 40, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("Yes", Font8, System.Drawing.Brushes.Black, rectF1, strF1)


            By = By + 1.2 * Font8.Height
            Bx = Mx
            rectF3 = New RectangleF(Bx, By, 370, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("STRUCTURAL PARTS DAMAGED, ALTERED OR REPAIRED", Font7, System.Drawing.Brushes.Black, rectF1, strF1)
            Bx = Bx + 370

            img = Bitmap.FromFile(Application.StartupPath & "/unchecked.bmp")
            e.Graphics.DrawImage(img, Bx, By)

            rectF3 = New RectangleF(Bx + 15, By, 40, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("Yes", Font8, System.Drawing.Brushes.Black, rectF1, strF1)


            By = By + 1.2 * Font8.Height
            Bx = Mx
            rectF3 = New RectangleF(Bx, By, 370, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("ANY PREVIOUS DAMAGE REPAIRED EXCEEDING $3,000", Font7, System.Drawing.Brushes.Black, rectF1, strF1)
            Bx = Bx + 370

            img = Bitmap.FromFile(Application.StartupPath & "/unchecked.bmp")
            e.Graphics.DrawImage(img, Bx, By)

            rectF3 = New RectangleF(Bx + 15, By, 40, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("Yes", Font8, System.Drawing.Brushes.Black, rectF1, strF1)


            By = By + 1.2 * Font8.Height
            Bx = Mx
            rectF3 = New RectangleF(Bx, By, 370, Font8.Height)
            rectF1 = rectF3
            ' The question is split over two lines by hand, and only the second line gets the
            ' checkbox.
            e.Graphics.DrawString("HAVE THE MANUFACTURER'S BADGES OR DECALS BEEN CHANGED OR", Font7, System.Drawing.Brushes.Black, rectF1, strF1)
            By = By + 1 * Font8.Height
            Bx = Mx
            rectF3 = New RectangleF(Bx, By, 370, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("HAVE THE ORIGINAL PRODUCTION SPECIFICATIONS BEEN CHANGED", Font7, System.Drawing.Brushes.Black, rectF1, strF1)
            Bx = Bx + 370

            img = Bitmap.FromFile(Application.StartupPath & "/unchecked.bmp")
            e.Graphics.DrawImage(img, Bx, By)

            rectF3 = New RectangleF(Bx + 15, By, 40, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("Yes", Font8, System.Drawing.Brushes.Black, rectF1, strF1)

            By = By + 1.3 * Font8.Height
            Bx = Mx
            rectF3 = New RectangleF(Bx, By, 450, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("ANY OTHER DISCLOSURES: __________________________________________", Font7, System.Drawing.Brushes.Black, rectF1, strF1)

            'Make a box for second part of searches (record check)
            By = DisclosureTop
            ' Returning to DisclosureTop puts the history box beside the left column. With the
            ' example numbers it spans 482 to Rx = 765, so it is 283 wide and a fixed 150 high.
            Bx = NewX + 70
            e.Graphics.DrawRectangle(P1, Bx, By, Rx - Bx, 150)
            By = By + 1.1 * Font8.Height
            rectF3 = New RectangleF(Bx, By, Rx - Bx, Font8.Height)
            rectF1 = rectF3
            ' The box title is centred within the box's own width.
            e.Graphics.DrawString("WITHIN THE LAST SEVEN YEARS WAS THIS AN:", Font8Bold, System.Drawing.Brushes.Black, rectF1, strF3)

            By = By + 1.5 * Font8Bold.Height

            ' Questions in the box are indented 5 past its left edge, with the checkbox 200 units
            ' after the label's start.
            Bx = NewX + 75
            rectF3 = New RectangleF(Bx, By, 200, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("OUT-OF-PROVINCE VEHICLE", Font8, System.Drawing.Brushes.Black, rectF1, strF1)
            Bx = Bx + 200

            img = Bitmap.FromFile(Application.StartupPath & "/unchecked.bmp")
            e.Graphics.DrawImage(img, Bx, By)
            rectF3 = New RectangleF(Bx + 15, By, 40, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("Yes", Font8, System.Drawing.Brushes.Black, rectF1, strF1)

            By = By + 1.2 * Font8Bold.Height

            Bx = NewX + 75
            rectF3 = New RectangleF(Bx, By, 200, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("U.S. VEHICLE", Font8, System.Drawing.Brushes.Black, rectF1, strF1)

            Bx = Bx + 200
            img = Bitmap.FromFile(Application.StartupPath & "/unchecked.bmp")
            e.Graphics.DrawImage(img, Bx, By)
            rectF3 = New RectangleF(Bx + 15, By, 40, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("Yes", Font8, System.Drawing.Brushes.Black, rectF1, strF1)

            Bx = NewX + 75
            By = By + 1.5 * Font8.Height
            rectF3 = New RectangleF(Bx, By, Rx - Bx, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("IF YES IDENTIFY PROVINCE(S) AND/OR STATE(S):", Font8, System.Drawing.Brushes.Black, rectF1, strF3)

            Bx = NewX + 75
            By = By + 2.2 * Font8.Height
            ' Three writing lines for province or state names run from NewX + 75 to 10 units short
            ' of Rx, spaced 1.8 lines apart.
            e.Graphics.DrawLine(P1, Bx, By, Rx - 10, By)
            By = By + 1.8 * Font8.Height
            e.Graphics.DrawLine(P1, Bx, By, Rx - 10, By)

            By = By + 1.8 * Font8.Height
            e.Graphics.DrawLine(P1, Bx, By, Rx - 10, By)

            'print the line for data 
            By = By + 2.1 * Font8.Height
            ' The equipment and history items return to the box's left edge at NewX + 70, with
            ' checkboxes 170, 210 or 230 units in.
            Bx = NewX + 70
            rectF3 = New RectangleF(Bx, By, 170, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("ANTI-LOCK BRAKES INOPERABLE", Font7, System.Drawing.Brushes.Black, rectF1, strF1)

            Bx = Bx + 170
            img = Bitmap.FromFile(Application.StartupPath & "/unchecked.bmp")
            e.Graphics.DrawImage(img, Bx, By)
            rectF3 = New RectangleF(Bx + 15, By, 30, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("Yes", Font8, System.Drawing.Brushes.Black, rectF1, strF1)

            ' The second option on these rows sits 40 units after the first checkbox, with its
            ' label only 10 units to the right.
            Bx = Bx + 40
            img = Bitmap.FromFile(Application.StartupPath & "/unchecked.bmp")
            e.Graphics.DrawImage(img, Bx, By)
            rectF3 = New RectangleF(Bx + 10, By, 80, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("Not Applicable", Font8, System.Drawing.Brushes.Black, rectF1, strF1)


            By = By + 1.2 * Font8.Height
            Bx = NewX + 70
            rectF3 = New RectangleF(Bx, By, 170, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("AIR BAGS MISSING/INOPERABLE", Font7, System.Drawing.Brushes.Black, rectF1, strF1)
            Bx = Bx + 170

            img = Bitmap.FromFile(Application.StartupPath & "/unchecked.bmp")
            e.Graphics.DrawImage(img, Bx, By)
            rectF3 = New RectangleF(Bx + 15, By, 30, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("Yes", Font8, System.Drawing.Brushes.Black, rectF1, strF1)

            Bx = Bx + 40
            img = Bitmap.FromFile(Application.StartupPath & "/unchecked.bmp")
            e.Graphics.DrawImage(img, Bx, By)
            rectF3 = New RectangleF(Bx + 10, By, 80, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("Not Applicable", Font8, System.Drawing.Brushes.Black, rectF1, strF1)


            By = By + 1.2 * Font8.Height
            Bx = NewX + 70
            rectF3 = New RectangleF(Bx, By, 190, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("POLLUTION CONTROL INOPERABLE", Font7, System.Drawing.Brushes.Black, rectF1, strF1)
            Bx = Bx + 210


            img = Bitmap.FromFile(Application.StartupPath & "/unchecked.bmp")
            e.Graphics.DrawImage(img, Bx, By)
            rectF3 = New RectangleF(Bx + 15, By, 30, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("Yes", Font8, System.Drawing.Brushes.Black, rectF1, strF1)


            By = By + 1.2 * Font8.Height
            Bx = NewX + 70
            rectF3 = New RectangleF(Bx, By, 250, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("HAS VEHICLE EVER BEEN DECLARED", Font8Bold, System.Drawing.Brushes.Black, rectF1, strF1)

            By = By + 1.2 * Font8.Height
            Bx = NewX + 70
            rectF3 = New RectangleF(Bx, By, 220, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("A TOTAL LOSS BY AN INSURER", Font7, System.Drawing.Brushes.Black, rectF1, strF1)

            Bx = Bx + 230
            img = Bitmap.FromFile(Application.StartupPath & "/unchecked.bmp")
            e.Graphics.DrawImage(img, Bx, By)
            rectF3 = New RectangleF(Bx + 15, By, 30, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("Yes", Font8, System.Drawing.Brushes.Black, rectF1, strF1)

            By = By + 1.2 * Font8.Height
            Bx = NewX + 70
            rectF3 = New RectangleF(Bx, By, 220, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("THEFT RECOVERY", Font7, System.Drawing.Brushes.Black, rectF1, strF1)

            Bx = Bx + 230
            img = Bitmap.FromFile(Application.StartupPath & "/unchecked.bmp")
            e.Graphics.DrawImage(img, Bx, By)
            rectF3 = New RectangleF(Bx + 15, By, 30, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("Yes", Font8, System.Drawing.Brushes.Black, rectF1, strF1)

            By = By + 1.2 * Font8.Height
            Bx = NewX + 70
            rectF3 = New RectangleF(Bx, By, 220, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("MANUFACTURER'S WARRANTY CANCELLED", Font7, System.Drawing.Brushes.Black, rectF1, strF1)

            Bx = Bx + 230
            img = Bitmap.FromFile(Application.StartupPath & "/unchecked.bmp")
            e.Graphics.DrawImage(img, Bx, By)
            rectF3 = New RectangleF(Bx + 15, By, 30, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("Yes", Font8, System.Drawing.Brushes.Black, rectF1, strF1)


            By = By + 1.2 * Font8.Height
            Bx = NewX + 70
            rectF3 = New RectangleF(Bx, By, 220, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("ANY BODY PANELS PAINTED OR REPLACED", Font7, System.Drawing.Brushes.Black, rectF1, strF1)

            Bx = Bx + 230
            img = Bitmap.FromFile(Application.StartupPath & "/unchecked.bmp")
            e.Graphics.DrawImage(img, Bx, By)
            rectF3 = New RectangleF(Bx + 15, By, 30, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("Yes", Font8, System.Drawing.Brushes.Black, rectF1, strF1)

            ' By here comes from the right column's last item, so the details lines are placed
            ' below the right column rather than the left one.
            By += 2 * Font8.Height
            Bx = Mx
            Page2 = "IF YES TO ANY OF THE ABOVE, GIVE DETAILS:"
            ' Measuring the label lets the first writing line start exactly where the label text
            ' ends and run to Rx; the next two lines span the full width.
            rectS1 = e.Graphics.MeasureString(Page2, Font8)
            rectF3 = New RectangleF(Bx, By, rectS1.Width, Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString(Page2, Font8, System.Drawing.Brushes.Black, rectF1, strF1)
            By += 0.8 * Font8.Height

            e.Graphics.DrawLine(P1, Bx + rectS1.Width, By, Rx, By)

            By = By + 1.8 * Font8.Height
            e.Graphics.DrawLine(P1, Bx, By, Rx, By)

            By = By + 1.8 * Font8.Height
            e.Graphics.DrawLine(P1, Bx, By, Rx, By)
            By = By + 1.8 * Font8.Height

            'START A NEW PAGE (2nd)
            pageNum = 2
            ' pageNum is the only state carried to the next call. Setting it to 2 together with
            ' HasMorePages makes the print document raise PrintPage again for the terms page.
            e.HasMorePages = True

        Else

            ' Page two: the numbered terms, each a bold heading over a paragraph. Bx is still Mx,
            ' and By starts below the date line drawn above.
            By = By + 1.8 * Font8.Height


            rectF3 = New RectangleF(Bx, By, Page_Width, Font8Bold.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("1. DISTANCE TRAVELLED - See distance travelled box on page 1", Font8Bold, System.Drawing.Brushes.Black, rectF1, strF1)
            By = By + Font8Bold.Height
            e.Graphics.DrawString("(a)", Font8, System.Drawing.Brushes.Black, Bx, By, strF1)
            Page2 = "The dealer cannot determine the total distance that the vehicle has been driven but can determine the distance that the vehicle has been driven as of some past date.  The total distance that the vehicle has been driven is believed to be higher than the previously recorded distance."
            ' The "(a)" and "(b)" paragraphs are indented 20 past their markers and limited to
            ' three 8-point lines.
            rectF3 = New RectangleF(Bx + 20, By, Page_Width - 10, 3 * Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString(Page2, Font8, System.Drawing.Brushes.Black, rectF1, strF1)
            By = By + 3.2 * Font8.Height

            Page2 = "or"
            rectF3 = New RectangleF(Bx + 20, By, Page_Width - 10, 4 * Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString(Page2, Font8, System.Drawing.Brushes.Black, rectF1, strF1)

            By = By + 1.2 * Font8.Height

            e.Graphics.DrawString("(b)", Font8, System.Drawing.Brushes.Black, Bx, By, strF1)
            Page2 = "The dealer can determine neither the total distance that the vehicle has been driven, nor the distance that the vehicle has been driven as of some past date.  The total distance that this vehicle has been driven is unknown and may be substantially higher than the rading shown on the odometer."
            rectF3 = New RectangleF(Bx + 20, By, Page_Width - 10, 3 * Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString(Page2, Font8, System.Drawing.Brushes.Black, rectF1, strF1)
            ' The "(b)" paragraph is followed by a 3.5-line step, half a line more than its
            ' three-line rectangle.
            By = By + 3.5 * Font8.Height

            rectF3 = New RectangleF(Bx, By, Page_Width, Font8Bold.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("2. WARRANTIES AND CONDITIONS", Font8Bold, System.Drawing.Brushes.Black, rectF1, strF1)
            By = By + Font8Bold.Height
            Page2 = "No implied conditions or warranties or verbal representations apply to the vehicle described in this agreement. All conditions, warranties, and representations other than those included in writing in this agreement are expressly excluded."
            ' Terms 2 to 8 use full-width rectangles whose heights of two or three lines cap how
            ' much of each paragraph can show.
            rectF3 = New RectangleF(Bx, By, Page_Width, 2 * Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString(Page2, Font8, System.Drawing.Brushes.Black, rectF1, strF1)
            By = By + 3 * Font8.Height

            rectF3 = New RectangleF(Bx, By, Page_Width, Font8Bold.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("3. LIENS", Font8Bold, System.Drawing.Brushes.Black, rectF1, strF1)
            By = By + Font8Bold.Height
            Page2 = "The seller warrants that the vehicle described in this agreement is free of any registered or unregistered liens, security interests, judgments, chattel mortgages, or encumbrances of any kind."
            rectF3 = New RectangleF(Bx, By, Page_Width, 2 * Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString(Page2, Font8, System.Drawing.Brushes.Black, rectF1, strF1)
            By = By + 3 * Font8.Height

            rectF3 = New RectangleF(Bx, By, Page_Width, Font8Bold.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("4. SELLER WARRANTS TITLE", Font8Bold, System.Drawing.Brushes.Black, rectF1, strF1)
            By = By + Font8Bold.Height
            Page2 = "The seller warrants to the buyer that the seller has good title to the vehicle, is the legal owner of the vehicle and has the right to sell the vehicle."
            rectF3 = New RectangleF(Bx, By, Page_Width, 2 * Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString(Page2, Font8, System.Drawing.Brushes.Black, rectF1, strF1)
            By = By + 3 * Font8.Height

            rectF3 = New RectangleF(Bx, By, Page_Width, Font8Bold.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("5. LEGAL OWNERSHIP", Font8Bold, System.Drawing.Brushes.Black, rectF1, strF1)
            By = By + Font8Bold.Height
            Page2 = "Legal ownership of the vehicle shall not pass to the buyer until the entire purchase price has been paid in full."
            rectF3 = New RectangleF(Bx, By, Page_Width, 2 * Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString(Page2, Font8, System.Drawing.Brushes.Black, rectF1, strF1)
            By = By + 2 * Font8.Height

            rectF3 = New RectangleF(Bx, By, Page_Width, Font8Bold.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("6. RIGHT TO REPOSSESS", Font8Bold, System.Drawing.Brushes.Black, rectF1, strF1)
            By = By + Font8Bold.Height
            Page2 = "Should the total purchase price as shown on Page 1 of this agreement not be paid in full within three days of the buyer taking delivery, then the seller shall have the right to repossess the vehicle from the buyer without notice.  The seller may sell any vehicle repossessed and maintains all legal rights to recover any resulting loss."
            rectF3 = New RectangleF(Bx, By, Page_Width, 3 * Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString(Page2, Font8, System.Drawing.Brushes.Black, rectF1, strF1)
            By = By + 4 * Font8.Height

            rectF3 = New RectangleF(Bx, By, Page_Width, Font8Bold.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("7. RISK OF DAMAGE", Font8Bold, System.Drawing.Brushes.Black, rectF1, strF1)
            By = By + Font8Bold.Height
            Page2 = "All risk of damage to the vehicle is the responsibility of the buyer once delivery has been taken."
            rectF3 = New RectangleF(Bx, By, Page_Width, 3 * Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString(Page2, Font8, System.Drawing.Brushes.Black, rectF1, strF1)
            By = By + 2 * Font8.Height

            rectF3 = New RectangleF(Bx, By, Page_Width, Font8Bold.Height)
            rectF1 = rectF3
            e.Graphics.DrawString("8. DISCLOSURE OF STATEMENTS", Font8Bold, System.Drawing.Brushes.Black, rectF1, strF1)
            By = By + Font8Bold.Height
            Page2 = "Disclosure statements contained in this agreement are in compliance with legal requirements and mandatory standards in Ontario as of April 1, 2009 and do not reflect changes made after this date."
            rectF3 = New RectangleF(Bx, By, Page_Width, 3 * Font8.Height)
            rectF1 = rectF3
            e.Graphics.DrawString(Page2, Font8, System.Drawing.Brushes.Black, rectF1, strF1)


            ' Resetting pageNum to 1 here, with HasMorePages False, ends the job and leaves the
            ' field so the next print starts again at page one.
            pageNum = 1
            e.HasMorePages = False

        End If

        ' The footer items are drawn on both pages along Bottom_Y, the bottom of the printable
        ' box.
        Page2 = "© 2009"
        'Add Copyright symbol on lower left page
        e.Graphics.DrawString(Page2, Font6, System.Drawing.Brushes.Black, Mx, Bottom_Y, strF1)

        If System.IO.File.Exists(Application.StartupPath & "\UCDA_Logo.gif") Then
            ' The footer logo is stretched to a fixed 44 by 12 at Mx + 30, whatever the image's
            ' own size, and disposed after drawing.
            img = Bitmap.FromFile(Application.StartupPath & "/UCDA_Logo.gif")
            LogoHeight = 12
            Rx2 = 44
            rectF3 = New RectangleF(Mx + 30, Bottom_Y - 1, Rx2, LogoHeight)
            rectF1 = rectF3
            e.Graphics.DrawImage(img, rectF1)
            img.Dispose()
        End If

        Page2 = "Used Car Dealers Association Of Ontario"
        ' The footer text follows the small logo at Mx + 75.
        e.Graphics.DrawString(Page2, Font6, System.Drawing.Brushes.Black, Mx + 75, Bottom_Y, strF1)

        ' Example: from 292, 342 wide.
        rectF3 = New RectangleF(NewX2, Bottom_Y, iY + iX4, Font6.Height)
        rectF1 = rectF3
        Page2 = "Printed by ElraVex - www.elravex.com"
        e.Graphics.DrawString(Page2, Font6, System.Drawing.Brushes.Black, rectF1, strF1)
        ' By this point pageNum is 2 on page one and has been reset to 1 on page two, so this note
        ' prints only on page one. It is right-aligned between NewRX1 and Rx (564 to 765).
        If pageNum = 2 Then
            rectF3 = New RectangleF(NewRX1, Bottom_Y, Rx - NewRX1, Font6.Height)
            rectF1 = rectF3
            Page2 = "See Terms And Conditionss On Page 2"
            e.Graphics.DrawString(Page2, Font6, System.Drawing.Brushes.Black, rectF1, strF2)
        End If

        ' Pens, fonts and string formats are created fresh on each call, so all of them are
        ' disposed here at the end of each page.
        P1.Dispose()
        P2.Dispose()
        Font6.Dispose()
        Font6Bold.Dispose()
        Font7.Dispose()
        Font8.Dispose()
        Font8Bold.Dispose()
        Font10.Dispose()
        Font10Bold.Dispose()
        Font11.Dispose()
        Font11Bold.Dispose()
        Font12.Dispose()
        Font12Bold.Dispose()
        Font14.Dispose()
        Font14Bold.Dispose()
        Font16.Dispose()
        Font16Bold.Dispose()
        strF1.Dispose()
        strF2.Dispose()
        strF3.Dispose()

    End Sub


#End Region


End Class
