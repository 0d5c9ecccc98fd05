''' <summary>
''' Dialog form where staff enter customer and trade-in vehicle details, then preview or print them
''' as a one-page appraisal and disclosure sheet. All drawing happens in PrintDocument1_PrintPage,
''' and the control values are read each time a page is rendered.
''' </summary>
Public Class TradeinAppraisal


    ''' <summary>
    ''' Load has no body, so every field starts as the designer set it. The sheet prints whatever
    ''' the user types before pressing Preview or Print.
    ''' </summary>
    Private Sub TradeinAppraisal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Only closes the form. PrintPage reads the entered values straight from the controls, so they
    ''' must be filled in before Preview or Print.
    ''' </summary>
    Private Sub ButtonClose_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Prints only when the user confirms the dialog. PrintDialog1.Document is PrintDocument1 (set
    ''' in the designer), so the printer chosen in the dialog is the one PrintDocument1 uses.
    ''' </summary>
    Private Sub ButtonPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrint.Click

        Try

            ' Cancelling or closing the dialog returns something other than OK, so nothing is
            ' printed and no message appears.
            If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

                ' Print runs the PrintPage handler on this thread before it returns, so the form
                ' does not respond until the page has been drawn.
                PrintDocument1.Print()

            End If

        Catch ex As Exception
            ' Drawing errors never reach here, because PrintPage catches its own exceptions and
            ' shows a message box. Only failures from the dialog or from starting the print job
            ' are written to the console.
            System.Console.WriteLine(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Draws the whole sheet on one page. HasMorePages is never set, so it stays False and the
    ''' document always ends after this page. Preview and print both run this handler, so every
    ''' render picks up the current text box, date and radio button values. Coordinates are in
    ''' hundredths of an inch, the default for printer graphics and for PageSettings.Bounds and
    ''' Margins. Any exception stops drawing at that point and shows one error box, so the page
    ''' keeps only what was already drawn.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' This call sits before the Try, so an exception it throws is not caught by this handler's
        ' catch and shows no error box here.
        PrinterUnits(sender, e)

        Dim MyText As String
        Dim MyImage As Image
        Dim sf As StringFormat
        Dim sf_Center As StringFormat
        Dim sf_Center_Middle As StringFormat
        Dim image_H As Integer
        Dim image_W As Integer
        Dim FontSize6 As Font
        Dim FontSize6_Bold As Font
        Dim FontSize7 As Font
        Dim FontSize7_Bold As Font
        Dim FontSize8 As Font
        Dim FontSize8_Bold As Font
        Dim FontSize10 As Font
        Dim FontSize10_Bold As Font
        Dim FontSize11 As Font
        Dim FontSize11_Bold As Font
        Dim FontSize12 As Font
        Dim FontSize12_Bold As Font
        Dim FontSize14 As Font
        Dim FontSize14_Bold As Font
        Dim FontSize16 As Font
        Dim FontSize16_Bold As Font
        ' x and y form the drawing cursor. Each block sets x for its column and moves y down by a
        ' multiple of a font height, so inserting a row pushes every later row down by the same
        ' amount.
        Dim x As Integer
        Dim y As Integer
        ' On Letter, TextWidth is 785 - 20 = 765 and TextHeight is 1050 - 45 = 1005.
        Dim TextWidth As Integer
        Dim TextHeight As Integer

        Try

            With PrintDocument1.DefaultPageSettings.Margins

                ' Margins are set here, on every render, before the lines below read them back.
                ' The layout is computed from DefaultPageSettings, not from e.MarginBounds, so
                ' these values take effect on the current page.
                .Left = 30
                .Right = 30
                .Top = 50
                .Bottom = 30

            End With

            With PrintDocument1.PrinterSettings.DefaultPageSettings.Margins

                .Left = 30
                .Right = 30
                .Top = 50
                .Bottom = 30

            End With

            ' Each edge is pulled past the page margin by a fixed amount. On a Letter portrait
            ' page (Bounds 0,0,850,1100): TopMargin = 0 + 50 - 5 = 45, LeftMargin = 0 + 30 - 10 =
            ' 20, BottomMargin = 1100 - 30 - 20 = 1050, RightMargin = 850 - 30 - 35 = 785.
            Dim TopMargin As Integer = PrintDocument1.DefaultPageSettings.Bounds.Top + _
                 PrintDocument1.DefaultPageSettings.Margins.Top - 5
            Dim LeftMargin As Integer = PrintDocument1.DefaultPageSettings.Bounds.Left + _
                 PrintDocument1.DefaultPageSettings.Margins.Left - 10
            Dim BottomMargin As Integer = PrintDocument1.DefaultPageSettings.Bounds.Bottom - _
                 PrintDocument1.DefaultPageSettings.Margins.Bottom - 20
            Dim RightMargin As Integer = PrintDocument1.DefaultPageSettings.Bounds.Right - _
                 PrintDocument1.DefaultPageSettings.Margins.Right - 35
            ' "/" gives a Double, and storing it in an Integer rounds half to even. Letter
            ' example: (785 + 20) / 2 = 402.5, which becomes 402. Every "y = y + k * Font.Height"
            ' below is rounded the same way, so each row advance lands on a whole unit.
            Dim MiddleMargin As Integer = ((RightMargin + LeftMargin) / 2)

            TextWidth = RightMargin - LeftMargin
            TextHeight = BottomMargin - TopMargin

            ' sizF holds the latest MeasureString result. Many captions below are measured first,
            ' so that a box or a write-in line can start where the caption ends.
            Dim sizF As New SizeF()

            'Set X and Y coordinates

            x = LeftMargin
            y = TopMargin

            'Make a Pen

            Dim Pen1 As New Pen(Color.Black, 1)
            ' Pen widths use the same units as the coordinates. Pen1 draws boxes and plain rules,
            ' and Pen2 draws only the heavier year-digit box.
            Dim Pen2 As New Pen(Color.Black, 2)
            Dim Pen3 As New Pen(Color.Black, 3)
            Dim Pen4 As New Pen(Color.Black, 0.5)

            'Make a Rectangle

            Dim MyRectangleF As New RectangleF()
            ' One RectangleF and one Rectangle are reused for every layout box. Each block assigns
            ' a fresh value before drawing, so nothing carries over between blocks.
            Dim MyRectangle As New Rectangle()

            'Set screen coordinates - columns

            Dim Column1 As Integer = LeftMargin + 250
            ' Column2 equals Column1 and Column4 equals Column3. The page therefore has three
            ' columns with boundaries at LeftMargin, Column1/2, Column3/4 and RightMargin. On
            ' Letter these are 20, 270, 550 and 785.
            Dim Column2 As Integer = Column1
            Dim Column3 As Integer = Column2 + 280
            Dim Column4 As Integer = Column3

            'Set column widths

            Dim C1Width As Integer = Column1 - LeftMargin
            Dim C2Width As Integer = Column3 - Column2
            ' Letter example: C1Width = 250, C2Width = 280, C3Width = 785 - 550 = 235. Column2 +
            ' C2Width + C3Width reaches RightMargin exactly, which the footer relies on.
            Dim C3Width As Integer = RightMargin - Column4

            'Set fonts

            FontSize6 = New Font("Arial", 6)
            ' Sixteen fonts are created on every render. Vertical spacing is in multiples of their
            ' Height, so changing a size moves each advance that uses that font and every row
            ' below it.
            FontSize6_Bold = New Font("Arial", 6, FontStyle.Bold)
            FontSize7 = New Font("Arial", 7)
            FontSize7_Bold = New Font("Arial", 7, FontStyle.Bold)
            FontSize8 = New Font("Arial", 8)
            FontSize8_Bold = New Font("Arial", 8, FontStyle.Bold)
            FontSize10 = New Font("Arial", 10)
            FontSize10_Bold = New Font("Arial", 10, FontStyle.Bold)
            FontSize11 = New Font("Arial", 11)
            FontSize11_Bold = New Font("Arial", 11, FontStyle.Bold)
            FontSize12 = New Font("Arial", 12)
            FontSize12_Bold = New Font("Arial", 12, FontStyle.Bold)
            FontSize14 = New Font("Arial", 14)
            FontSize14_Bold = New Font("Arial", 14, FontStyle.Bold)
            FontSize16 = New Font("Arial", 16)
            FontSize16_Bold = New Font("Arial", 16, FontStyle.Bold)

            '  Set formatting options

            sf = New StringFormat()
            ' sf aligns Near, which puts text at the left of its rectangle or starts it at its
            ' point. It is the format for every string on the sheet except the three centred
            ' captions.
            sf.Alignment = StringAlignment.Near
            sf_Center = New StringFormat()
            sf_Center.Alignment = StringAlignment.Far
            sf_Center_Middle = New StringFormat()
            ' sf_Center_Middle centres text horizontally inside its layout rectangle. It is used
            ' for captions that must sit in the middle of a box.
            sf_Center_Middle.Alignment = StringAlignment.Center

            'Header

            If System.IO.File.Exists(Application.StartupPath + "\UCDA_logo.gif") Then

                ' Windows accepts both / and \ as separators, so this path and the one tested just
                ' above name the same file.
                MyImage = Image.FromFile(Application.StartupPath + "/UCDA_logo.gif")

                ' The logo is scaled into a fixed 80 by 22 box whatever the image's own size, so
                ' its aspect ratio is not kept.
                image_H = 22
                image_W = 80

                ' Create image rectangle.
                MyRectangleF = New RectangleF(x, y + 2, image_W, image_H)
                ' On Letter the logo box spans 20 to 100 across and 47 to 69 down, starting two
                ' units below TopMargin.
                MyRectangle = New Rectangle(x, y + 2, image_W, image_H)
                ' Draw image to screen.
                e.Graphics.DrawImage(MyImage, MyRectangle)
                ' Image.FromFile keeps the file locked until the image is disposed.
                MyImage.Dispose()

            End If

            ' If the logo file is missing, image_W is still 0 at this point, so the title starts 5
            ' units right of LeftMargin.
            x = x + image_W + 5
            ' On Letter with the logo present, the title starts at x = 20 + 80 + 5 = 105 and y =
            ' 45 + 6 = 51.
            y = y + 6

            MyText = "CUSTOMER INFORMATION, APPRAISAL & DISCLOSURE FOR TRADE-IN VEHICLES"

            sizF = e.Graphics.MeasureString(MyText, FontSize12_Bold)
            e.Graphics.DrawString(MyText, FontSize12_Bold, Brushes.Black, x, y, sf)

            ' The title is drawn at a point with no rectangle, so a wider title runs past
            ' RightMargin instead of wrapping.
            y = y + 1.4 * FontSize12_Bold.Height

            Dim RestoreY As Integer = y

            ' The date and appraiser rows start 1.5 title heights below RestoreY. That is lower
            ' than the lookup block, which starts at RestoreY itself.
            y = y + 1.5 * FontSize12_Bold.Height

            Dim Y_Box1_End As Integer = y

            '    ******************************************** Box 1 *********************************

            'Row 1

            x = LeftMargin

            ' In a custom format string "/" is the culture's date separator. The printed date
            ' therefore follows the current culture's separator with the month/day/year order
            ' fixed.
            e.Graphics.DrawString("APPRAISAL DATE: " + Format(DateTimePicker1.Value, "MM/dd/yyyy"), FontSize8, Brushes.Black, x, y, sf)

            ' On Letter the stock number starts at 220, 200 units right of the appraisal date.
            x = x + 200

            ' An empty field prints an underline for handwriting. Text of only spaces counts as
            ' entered and prints as blank space with no line.
            If TextBoxStockNo.Text = String.Empty Then

                MyText = "STOCK NO.: ___________"

            Else

                MyText = "STOCK NO.: " + TextBoxStockNo.Text

            End If

            e.Graphics.DrawString(MyText, FontSize8, Brushes.Black, x, y, sf)

            'Row 2

            y = y + 2.2 * FontSize8.Height
            ' The appraiser row sits 2.2 FontSize8 lines under the date row.
            x = LeftMargin

            ' Same rule as the stock number: an empty field prints a long underline, and anything
            ' else prints as typed.
            If TextBoxAppraisedby.Text = String.Empty Then

                MyText = "APPRAISED BY: ________________________________________"

            Else

                MyText = "APPRAISED BY: " + TextBoxAppraisedby.Text

            End If

            e.Graphics.DrawString(MyText, FontSize8, Brushes.Black, x, y, sf)

            ' The right-hand block of lookup checkboxes starts at Column2 + 110, which is 380 on
            ' Letter. It is drawn back up at RestoreY, beside the date and appraiser rows.
            x = Column2 + 110
            y = RestoreY

            e.Graphics.DrawString("www.ucdasearches.com", FontSize11_Bold, Brushes.Black, x, y, sf)
            ' Each following line of the block drops by a multiple of that line's font height.
            y = y + 1.1 * FontSize11_Bold.Height
            e.Graphics.DrawString("or call: 416-599-7412 or 1-800-668-8265", FontSize11_Bold, Brushes.Black, x, y, sf)
            y = y + 1.2 * FontSize11_Bold.Height
            ' Unlike the logo, unchecked.bmp is not checked for existence. If it is missing,
            ' FromFile throws, and the catch shows the error box with the page cut off here.
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            ' Each checkbox image sits 2 units below the caption top, and its caption starts 20
            ' units to the right.
            e.Graphics.DrawImage(MyImage, x, y + 2)
            e.Graphics.DrawString("UCDA Lien Search & Kwik Check", FontSize8, Brushes.Black, x + 20, y, sf)
            ' The "TM" marks sit at fixed offsets tuned to the width of the preceding caption in
            ' FontSize8. Changing a caption or its font means moving the offset by hand.
            x = x + 185
            e.Graphics.DrawString("TM", FontSize6, Brushes.Black, x, y - 2, sf)
            ' On Letter this box is at 380 + 185 + 55 = 620. The second boxes on the next two rows
            ' also land on 620 (380 + 75 + 165 and 380 + 240), which lines the three up as a
            ' second column.
            x = x + 55
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y + 2)
            e.Graphics.DrawString("CAN CHECK", FontSize8, Brushes.Black, x + 20, y, sf)
            x = x + 85
            e.Graphics.DrawString("TM", FontSize6, Brushes.Black, x, y - 2, sf)

            y = y + 1.2 * FontSize8.Height
            x = Column2 + 110
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y + 2)
            e.Graphics.DrawString("Auto Check", FontSize8, Brushes.Black, x + 20, y, sf)
            x = x + 75
            e.Graphics.DrawString("TM", FontSize6, Brushes.Black, x, y - 2, sf)
            x = x + 165
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y + 2)
            e.Graphics.DrawString("Ontario History Search", FontSize8, Brushes.Black, x + 20, y, sf)

            y = y + 1.2 * FontSize8.Height
            x = Column2 + 110
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y + 2)
            e.Graphics.DrawString("Out-of-Province Lien Search", FontSize8, Brushes.Black, x + 20, y, sf)
            x = x + 240
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            ' This box is drawn at y rather than y + 2, so it sits 2 units higher than the other
            ' boxes in the lookup block.
            e.Graphics.DrawImage(MyImage, x, y)
            e.Graphics.DrawString("CARFAX", FontSize8, Brushes.Black, x + 20, y, sf)
            x = x + 65
            e.Graphics.DrawString("TM", FontSize6, Brushes.Black, x, y - 2, sf)

            'Row 3

            y = y + 1.2 * FontSize10.Height
            ' The 3-unit rules (Pen3) divide the page into sections. The 0.5-unit rules (Pen4) are
            ' the entry lines, with their small captions drawn just below.
            e.Graphics.DrawLine(Pen3, LeftMargin, y, RightMargin, y)

            'Row 4

            y = y + 1.1 * FontSize8.Height
            ' Each customer row follows one pattern: the value is drawn, a thin line goes 1.1
            ' FontSize8 lines lower, and the small caption is drawn just under that line.
            x = LeftMargin

            ' Customer values are drawn at a point, with no layout rectangle and so no clipping. A
            ' long entry runs into the next field's area.
            e.Graphics.DrawString(TextBoxLastName.Text, FontSize8, Brushes.Black, x, y, sf)

            ' The right-hand half of each customer row starts at MiddleMargin, 402 on Letter.
            x = MiddleMargin

            e.Graphics.DrawString(TextBoxFirstName.Text, FontSize8, Brushes.Black, x, y, sf)

            'Row 5

            y = y + 1.1 * FontSize8.Height
            e.Graphics.DrawLine(Pen4, LeftMargin, y, RightMargin, y)

            x = LeftMargin

            e.Graphics.DrawString("Last Name", FontSize6, Brushes.Black, x, y, sf)
            x = MiddleMargin
            e.Graphics.DrawString("First Name", FontSize6, Brushes.Black, x, y, sf)

            y = y + 1.2 * FontSize10.Height
            x = LeftMargin
            e.Graphics.DrawString(TextBoxAddress.Text, FontSize8, Brushes.Black, x, y, sf)
            x = MiddleMargin
            e.Graphics.DrawString(TextBoxCity.Text, FontSize8, Brushes.Black, x, y, sf)
            ' On Letter, City, Province and Postal Code start at 402, 552 and 702. Values and
            ' captions use the same offsets, so they stay aligned.
            x = x + 150
            e.Graphics.DrawString(TextBoxProvince.Text, FontSize8, Brushes.Black, x, y, sf)
            x = x + 150
            e.Graphics.DrawString(TextBoxPostalCode.Text, FontSize8, Brushes.Black, x, y, sf)

            y = y + 1.1 * FontSize8.Height
            e.Graphics.DrawLine(Pen4, LeftMargin, y, RightMargin, y)

            x = LeftMargin

            e.Graphics.DrawString("Address", FontSize6, Brushes.Black, x, y, sf)
            x = MiddleMargin
            e.Graphics.DrawString("City", FontSize6, Brushes.Black, x, y, sf)
            x = x + 150
            e.Graphics.DrawString("Province", FontSize6, Brushes.Black, x, y, sf)
            x = x + 150
            e.Graphics.DrawString("Postal Code", FontSize6, Brushes.Black, x, y, sf)

            y = y + 1.2 * FontSize10.Height
            x = LeftMargin
            e.Graphics.DrawString(TextBoxHPhone.Text, FontSize8, Brushes.Black, x, y, sf)
            ' Bus. Phone starts halfway between LeftMargin and MiddleMargin: 20 + 382 / 2 = 211 on
            ' Letter.
            x = x + (MiddleMargin - LeftMargin) / 2
            e.Graphics.DrawString(TextBoxBPhone.Text, FontSize8, Brushes.Black, x, y, sf)
            x = MiddleMargin
            e.Graphics.DrawString(TextBoxCPhone.Text, FontSize8, Brushes.Black, x, y, sf)
            ' Here the step is half the right-hand width: 402 + (785 - 402) / 2 = 593.5, which is
            ' stored as 594 on Letter.
            x = x + (RightMargin - MiddleMargin) / 2
            e.Graphics.DrawString(TextBoxEmail.Text, FontSize8, Brushes.Black, x, y, sf)

            y = y + 1.1 * FontSize8.Height
            e.Graphics.DrawLine(Pen4, LeftMargin, y, RightMargin, y)

            x = LeftMargin
            e.Graphics.DrawString("Home Phone", FontSize6, Brushes.Black, x, y, sf)
            x = x + (MiddleMargin - LeftMargin) / 2
            e.Graphics.DrawString("Bus. Phone", FontSize6, Brushes.Black, x, y, sf)
            x = MiddleMargin
            e.Graphics.DrawString("Cell Phone", FontSize6, Brushes.Black, x, y, sf)
            ' This caption step uses half the left-hand width, (402 - 20) / 2 = 191. On Letter the
            ' E-mail caption therefore lands at 593, while its value above is at 594.
            x = x + (MiddleMargin - LeftMargin) / 2
            e.Graphics.DrawString("E-mail", FontSize6, Brushes.Black, x, y, sf)

            y = y + 1.3 * FontSize6.Height
            e.Graphics.DrawLine(Pen3, LeftMargin, y, RightMargin, y)

            ' ************** Add Box *****************

            y = y + 1.4 * FontSize6.Height
            ' The VIN row starts 1.4 FontSize6 lines below the customer section's closing rule.
            x = LeftMargin
            Dim V_IN As String = TextBoxVin.Text
            Dim xx As Integer
            ' Seventeen boxes, at LeftMargin plus 0, 20, ..., 320. On Letter they run from 20 to
            ' 360, each 20 wide and spanning from y - 5 to y plus a FontSize10 line.
            For x = LeftMargin To (LeftMargin + 320) Step 20

                MyRectangleF = New RectangleF(x, y - 5, 20, FontSize10.Height)
                ' The box at offset 180 is the tenth, the VIN's model-year position, and it gets
                ' the 2-unit pen. The YEAR DIGIT caption is placed at offset 170 so that it sits
                ' under this box.
                If x = (LeftMargin + 180) Then
                    e.Graphics.DrawRectangle(Pen2, x, y - 5, 20, FontSize10.Height + 5)
                Else

                    e.Graphics.DrawRectangle(Pen1, x, y - 5, 20, FontSize10.Height + 5)
                End If

            Next

            x = LeftMargin
            ' One character per 20-unit box. An empty VIN runs the loop 0 to -1 and draws nothing,
            ' leaving the boxes blank. Text longer than 17 characters would continue past the last
            ' box.
            For xx = 0 To Len(V_IN) - 1
                ' Each character is drawn in FontSize8, in a 15-wide slot that starts 5 units into
                ' its box and 2 units below y. This keeps it clear of the box's top and left
                ' edges.
                MyRectangleF = New RectangleF(x + 5, y + 2, 15, FontSize10.Height)
                e.Graphics.DrawString(V_IN.Substring(xx, 1), FontSize8, Brushes.Black, MyRectangleF, sf)
                x = x + 20
            Next

            ' Vehicle details are drawn into rectangles one line high. A value wider than its slot
            ' wraps, and the wrapped part is clipped, so only the first line shows.
            x = LeftMargin + 350
            ' Slot widths are 40, 90, 110, 60 and 70, then 60. On Letter, Year, Make, Model, Trim
            ' and Colour start at 370, 410, 500, 610 and 670.
            MyRectangleF = New RectangleF(x, y, 40, FontSize8.Height)
            e.Graphics.DrawString(TextBoxYear.Text, FontSize8, Brushes.Black, MyRectangleF, sf)
            x = x + 40
            MyRectangleF = New RectangleF(x, y, 90, FontSize8.Height)
            e.Graphics.DrawString(TextBoxMake.Text, FontSize8, Brushes.Black, MyRectangleF, sf)
            x = x + 90
            MyRectangleF = New RectangleF(x, y, 110, FontSize8.Height)
            e.Graphics.DrawString(TextBoxModel.Text, FontSize8, Brushes.Black, MyRectangleF, sf)
            x = x + 110
            MyRectangleF = New RectangleF(x, y, 60, FontSize8.Height)
            e.Graphics.DrawString(TextBoxtrim.Text, FontSize8, Brushes.Black, MyRectangleF, sf)
            x = x + 60
            MyRectangleF = New RectangleF(x, y, 70, FontSize8.Height)
            e.Graphics.DrawString(TextBoxColour.Text, FontSize8, Brushes.Black, MyRectangleF, sf)
            ' This step is 80, not 70, so on Letter the cylinder value starts at 750 while its
            ' caption below starts at 740.
            x = x + 80
            MyRectangleF = New RectangleF(x, y, 60, FontSize8.Height)
            e.Graphics.DrawString(TextBoxCyl.Text, FontSize8, Brushes.Black, MyRectangleF, sf)

            x = LeftMargin + 350
            ' The line runs from LeftMargin + 350 to RightMargin, under the vehicle detail values
            ' only. The VIN boxes have no line.
            y = y + FontSize11.Height
            e.Graphics.DrawLine(Pen4, x, y, RightMargin, y)

            x = LeftMargin
            ' The VIN caption is in FontSize8, while the detail captions use FontSize7_Bold. All
            ' of them sit on the same y, just under the line.
            e.Graphics.DrawString("VIN #", FontSize8, Brushes.Black, x, y, sf)
            x = LeftMargin + 170
            e.Graphics.DrawString("YEAR DIGIT", FontSize6, Brushes.Black, x, y, sf)
            x = LeftMargin + 350
            e.Graphics.DrawString("YEAR", FontSize7_Bold, Brushes.Black, x, y, sf)
            x = x + 40
            e.Graphics.DrawString("MAKE", FontSize7_Bold, Brushes.Black, x, y, sf)
            x = x + 90
            e.Graphics.DrawString("MODEL", FontSize7_Bold, Brushes.Black, x, y, sf)
            x = x + 110
            e.Graphics.DrawString("TRIM LEVEL", FontSize7_Bold, Brushes.Black, x, y, sf)
            x = x + 60
            e.Graphics.DrawString("COLOUR", FontSize7_Bold, Brushes.Black, x, y, sf)
            x = x + 70
            e.Graphics.DrawString("# OF CYL", FontSize7_Bold, Brushes.Black, x, y, sf)

            x = LeftMargin
            y = y + 1.5 * FontSize8.Height
            ' The bitmap loaded here is reused for every checkbox until the next FromFile call,
            ' which comes at the out-of-province box.
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            ' On Letter the GAS, DIESEL and HYBRID boxes are at 20, 80 and 170, each with its
            ' caption 15 units to the right.
            e.Graphics.DrawString("GAS", FontSize7, Brushes.Black, x + 15, y, sf)
            x = x + 60
            e.Graphics.DrawImage(MyImage, x, y)
            e.Graphics.DrawString("DIESEL", FontSize7, Brushes.Black, x + 15, y, sf)
            x = x + 90
            e.Graphics.DrawImage(MyImage, x, y)
            e.Graphics.DrawString("HYBRID", FontSize7, Brushes.Black, x + 15, y, sf)
            ' REGISTRATION VIEWED starts at Column2, 270 on Letter, with its Yes and No boxes at
            ' 410 and 460.
            x = Column2
            e.Graphics.DrawString("REGISTRATION VIEWED", FontSize7, Brushes.Black, x, y, sf)
            x = x + 140
            e.Graphics.DrawImage(MyImage, x, y)
            e.Graphics.DrawString("Yes", FontSize7, Brushes.Black, x + 15, y, sf)
            x = x + 50
            e.Graphics.DrawImage(MyImage, x, y)
            e.Graphics.DrawString("No", FontSize7, Brushes.Black, x + 15, y, sf)
            x = Column4
            MyRectangleF = New RectangleF(x, y, 110, FontSize8.Height)
            e.Graphics.DrawString("ACCIDENT BRAND", FontSize8_Bold, Brushes.Black, MyRectangleF, sf)
            ' The empty box beside the caption is for writing in the brand. On Letter it spans 660
            ' to 780, starting 110 units after Column4, and it is one FontSize12_Bold line tall.
            e.Graphics.DrawRectangle(Pen1, x + 110, y, 120, FontSize12_Bold.Height)

            x = LeftMargin
            y = y + 1.6 * FontSize8_Bold.Height
            e.Graphics.DrawString("ORIGINAL OWNER", FontSize7, Brushes.Black, x, y, sf)
            x = x + 150
            ' Every left-hand Yes/No question in this block uses the same offsets: the label at
            ' LeftMargin, the Yes box 150 units right and the No box 50 further, which is 170 and
            ' 220 on Letter.
            e.Graphics.DrawImage(MyImage, x, y)
            e.Graphics.DrawString("Yes", FontSize7, Brushes.Black, x + 15, y, sf)
            x = x + 50
            e.Graphics.DrawImage(MyImage, x, y)
            e.Graphics.DrawString("No", FontSize7, Brushes.Black, x + 15, y, sf)
            x = Column2
            ' The rectangle is sized from the measured caption, so it changes with the text and
            ' font. The same pattern repeats for each measured caption below.
            sizF = e.Graphics.MeasureString("PURCHASED FROM", FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString("PURCHASED FROM", FontSize7, Brushes.Black, MyRectangleF, sf)
            ' The fill-in line starts where the measured caption ends and runs to RightMargin.
            ' Changing the caption text or font moves the line with it.
            e.Graphics.DrawLine(Pen4, x + sizF.Width, y + FontSize7.Height, RightMargin, y + FontSize7.Height)

            x = LeftMargin
            y = y + 1.1 * FontSize7.Height
            ' RestoreY2 records where the out-of-province box on the right begins. The left-hand
            ' questions continue down from here.
            Dim RestoreY2 As Integer = y
            y = y + 1.1 * FontSize7.Height
            e.Graphics.DrawString("VIN CHECKED (Dash & Door)", FontSize7, Brushes.Black, x, y, sf)
            x = x + 150
            e.Graphics.DrawImage(MyImage, x, y)
            e.Graphics.DrawString("Yes", FontSize7, Brushes.Black, x + 15, y, sf)
            x = x + 50
            e.Graphics.DrawImage(MyImage, x, y)
            e.Graphics.DrawString("No", FontSize7, Brushes.Black, x + 15, y, sf)

            x = Column2
            ' The question spans two rows: this bold first half, then "TOTAL LOSS BY AN INSURER"
            ' on the next row, which carries the Yes and No boxes.
            MyText = "HAS VEHICLE EVER BEEN DECLARED A"
            sizF = e.Graphics.MeasureString(MyText, FontSize7_Bold)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7_Bold, Brushes.Black, MyRectangleF, sf)

            x = LeftMargin
            y = y + 1.4 * FontSize7.Height
            e.Graphics.DrawString("ORIGINAL MFR. VIN PLATE", FontSize7, Brushes.Black, x, y, sf)
            x = x + 150
            e.Graphics.DrawImage(MyImage, x, y)
            e.Graphics.DrawString("Yes", FontSize7, Brushes.Black, x + 15, y, sf)
            x = x + 50
            e.Graphics.DrawImage(MyImage, x, y)
            e.Graphics.DrawString("No", FontSize7, Brushes.Black, x + 15, y, sf)

            x = Column2
            MyText = "TOTAL LOSS BY AN INSURER"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            ' On Letter the right-hand Yes and No boxes in this block sit at 270 + 210 = 480 and
            ' at 520, left of the box that starts at Column4.
            x = x + 210
            e.Graphics.DrawImage(MyImage, x, y)
            e.Graphics.DrawString("Yes", FontSize7, Brushes.Black, x + 15, y, sf)
            x = x + 40
            e.Graphics.DrawImage(MyImage, x, y)
            e.Graphics.DrawString("No", FontSize7, Brushes.Black, x + 15, y, sf)

            x = LeftMargin
            y = y + 1.4 * FontSize7.Height
            e.Graphics.DrawString("REGISTERED LIEN", FontSize7, Brushes.Black, x, y, sf)
            x = x + 150
            e.Graphics.DrawImage(MyImage, x, y)
            e.Graphics.DrawString("Yes", FontSize7, Brushes.Black, x + 15, y, sf)
            x = x + 50
            e.Graphics.DrawImage(MyImage, x, y)
            e.Graphics.DrawString("No", FontSize7, Brushes.Black, x + 15, y, sf)

            x = Column2
            MyText = "THEFT RECOVERY"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 210
            e.Graphics.DrawImage(MyImage, x, y)
            e.Graphics.DrawString("Yes", FontSize7, Brushes.Black, x + 15, y, sf)
            x = x + 40
            e.Graphics.DrawImage(MyImage, x, y)
            e.Graphics.DrawString("No", FontSize7, Brushes.Black, x + 15, y, sf)

            ' This row has no left-hand question, so only x moves to Column2.
            y = y + 1.4 * FontSize7.Height
            x = Column2
            MyText = "MANUFACTURER'S WARRANTY CANCELLED"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 210
            e.Graphics.DrawImage(MyImage, x, y)
            e.Graphics.DrawString("Yes", FontSize7, Brushes.Black, x + 15, y, sf)
            x = x + 40
            e.Graphics.DrawImage(MyImage, x, y)
            e.Graphics.DrawString("No", FontSize7, Brushes.Black, x + 15, y, sf)

            'Add box

            x = Column4
            y = RestoreY2 + 2
            ' The box has a fixed height of 70. Its heading, two Yes/No rows, caption and write-in
            ' line are spaced in font heights, so larger fonts would push them past the bottom
            ' edge.
            e.Graphics.DrawRectangle(Pen1, x, y, RightMargin - x, 70)
            ' The heading starts 0.2 FontSize7 lines inside the top of the box.
            y = y + 0.2 * FontSize7.Height
            MyRectangleF = New RectangleF(x, y, RightMargin - x, FontSize7.Height)
            ' The heading is centred across the full box width from Column4 to RightMargin.
            e.Graphics.DrawString("WITHIN THE LAST SEVEN YEARS WAS THIS AN:", FontSize7_Bold, Brushes.Black, MyRectangleF, sf_Center_Middle)
            y = y + 1.2 * FontSize7_Bold.Height

            ' Rows inside the box start 2 units in from its left edge, 552 on Letter, with Yes at
            ' 702 and No at 742.
            x = Column4 + 2
            MyRectangleF = New RectangleF(x, y, 150, FontSize7.Height)
            e.Graphics.DrawString("OUT-OF-PROVINCE VEHICLE", FontSize7, Brushes.Black, MyRectangleF, sf)

            x = x + 150
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("Yes", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 40
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("No", FontSize7, Brushes.Black, MyRectangleF, sf)

            y = y + 1.2 * FontSize7.Height
            x = Column4 + 2
            MyRectangleF = New RectangleF(x, y, 150, FontSize8.Height)
            e.Graphics.DrawString("U.S. VEHICLE", FontSize7, Brushes.Black, MyRectangleF, sf)

            x = x + 150
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("Yes", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 40
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("No", FontSize7, Brushes.Black, MyRectangleF, sf)

            x = Column4 + 2
            y = y + 1.2 * FontSize7.Height
            MyRectangleF = New RectangleF(x, y, RightMargin - x, FontSize8.Height)
            ' The prompt is centred across the box from 552 to 785 in the smallest font. The
            ' write-in line under it ends 10 units short of RightMargin.
            e.Graphics.DrawString("IF YES IDENTIFY PROVINCE(S) AND/OR STATE(S):", FontSize6, Brushes.Black, MyRectangleF, sf_Center_Middle)
            x = Column4 + 2
            y = y + 2 * FontSize7.Height
            e.Graphics.DrawLine(Pen4, x, y, RightMargin - 10, y)

            Dim KMX As Integer

            'Row 6

            y = y + 1.2 * FontSize7.Height
            e.Graphics.DrawLine(Pen3, LeftMargin, y, RightMargin, y)

            y = y + 1.2 * FontSize7.Height
            x = LeftMargin
            ' KMX is the top of the odometer row. The digit boxes and the faulty-odometer question
            ' on the right are both placed from it, so they line up with the two-line caption.
            KMX = y
            MyText = "ODOMETER"
            sizF = e.Graphics.MeasureString(MyText, FontSize7_Bold)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7_Bold.Height)
            e.Graphics.DrawString(MyText, FontSize7_Bold, Brushes.Black, MyRectangleF, sf)
            ' CInt rounds the measured width, so the second caption starts about 5 units after
            ' ODOMETER ends.
            x = CInt(x + sizF.Width + 5)
            MyText = "(Exact # at time of"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            y = y + 1.2 * FontSize7.Height
            ' The second caption line is indented 10 units, to 30 on Letter.
            x = LeftMargin + 10
            MyText = "Appraisal)"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            ' On Letter the Km box is at 30 + 50 = 80 and the Miles box at 130, both on the second
            ' caption line.
            x = x + 50

            ' Km is ticked only when the KM radio button is selected and an odometer value is
            ' present. "0" and an empty field both count as no value. Text like "00" or " " counts
            ' as entered.
            If KM.Checked = True And TextBoxOdometer.Text <> "0" And TextBoxOdometer.Text <> "" Then
                MyImage = Image.FromFile(Application.StartupPath + "/checked.bmp")
            Else
                MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            End If


            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("Km  or ", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 50

            ' Same test with the Miles radio button. When neither radio is checked, both boxes
            ' print unticked even when a reading is present.
            If Miles.Checked = True And TextBoxOdometer.Text <> "0" And TextBoxOdometer.Text <> "" Then
                MyImage = Image.FromFile(Application.StartupPath + "/checked.bmp")
            Else
                MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            End If

            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("Miles", FontSize7, Brushes.Black, MyRectangleF, sf)

            ' ************** Add Box *****************

            x = LeftMargin + 160
            ' Six boxes (offsets 0 to 100 in steps of 20), each two FontSize7 lines tall, so they
            ' span both lines of the ODOMETER caption.
            For x = LeftMargin + 160 To (LeftMargin + 260) Step 20
                MyRectangleF = New RectangleF(x, KMX, 20, FontSize10.Height * 2)
                e.Graphics.DrawRectangle(Pen1, x, KMX, 20, FontSize7.Height * 2)
            Next

            ' A zero or empty reading prints no digits. Both unit boxes are then unticked as well,
            ' leaving the whole odometer entry for handwriting.
            If TextBoxOdometer.Text = "0" Or TextBoxOdometer.Text = String.Empty Then
                MyText = String.Empty
            Else
                MyText = TextBoxOdometer.Text
            End If

            x = LeftMargin + 160
            ' Each character goes into its own 20-unit box in FontSize10, 3 units below KMX. A
            ' reading longer than six characters continues to the right past the last box.
            For xx = 0 To Len(MyText) - 1
                MyRectangleF = New RectangleF(x + 5, KMX + 3, 15, FontSize10.Height)
                e.Graphics.DrawString(MyText.Substring(xx, 1), FontSize10, Brushes.Black, MyRectangleF, sf)
                x = x + 20
            Next

            ' The question starts at Column2 + 50, 320 on Letter, on the same top line as the
            ' digit boxes.
            x = Column2 + 50
            y = KMX
            MyText = "IS ODOMETER FAULTY, BROKEN, REPLACED OR ROLLED BACK?"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            ' The first checkbox starts right after the measured question text, so its position
            ' depends on the caption width in FontSize7.
            x = CInt(x + sizF.Width)
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("Yes", FontSize7, Brushes.Black, MyRectangleF, sf)
            ' The No box sits 60 units right of the Yes box.
            x = x + 60
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("No", FontSize7, Brushes.Black, MyRectangleF, sf)

            y = y + 1.2 * FontSize7.Height
            x = Column2 + 50
            MyText = "IF YES, EXPLAIN:"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            x = CInt(x + sizF.Width)
            ' The line starts 5 units after the measured caption and runs to RightMargin.
            e.Graphics.DrawLine(Pen4, x + 5, y + FontSize7.Height, RightMargin, y + FontSize7.Height)

            ' By this point y is KMX plus 1.2 + 1.8 = 3 FontSize7 lines, which clears the digit
            ' boxes that end 2 lines below KMX.
            y = y + 1.8 * FontSize7.Height
            x = LeftMargin
            MyText = "IF DISTANCE TRAVELLED UNKNOWN, EXPLAIN:"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            x = CInt(x + sizF.Width)
            e.Graphics.DrawLine(Pen4, x + 5, y + FontSize7.Height, RightMargin, y + FontSize7.Height)

            'Row 7

            y = y + 2 * FontSize7.Height
            ' Rows 7 to 9 share a three-column layout. On Letter the labels start at 20, 260 and
            ' 500, with boxes at 140 and 180 on the left, 400 and 440 in the middle, and 670, 710
            ' and 750 on the right.
            x = LeftMargin
            MyText = "DAILY RENTAL"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 120
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("Yes", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 40
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("No", FontSize7, Brushes.Black, MyRectangleF, sf)

            x = Column2 - 10
            MyText = "POLICE CRUISER"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 140
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("Yes", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 40
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("No", FontSize7, Brushes.Black, MyRectangleF, sf)

            ' Each right-hand question has a third box, N/A, 40 units after No.
            x = Column4 - 50
            MyText = "ANTI-LOCK BRAKES INOPERABLE"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 170
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("Yes", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 40
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("No", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 40
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("N/A", FontSize7, Brushes.Black, MyRectangleF, sf)

            'Row 8

            y = y + 1.4 * FontSize7.Height
            ' Same layout and offsets as Row 7.
            x = LeftMargin
            MyText = "FIRE DAMAGED"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 120
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("Yes", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 40
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("No", FontSize7, Brushes.Black, MyRectangleF, sf)

            x = Column2 - 10
            MyText = "EMERG. SERVICES VEHICLE"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)

            x = x + 140
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("Yes", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 40
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("No", FontSize7, Brushes.Black, MyRectangleF, sf)


            x = Column4 - 50
            MyText = "AIR BAGS MISSING/INOPERABLE"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 170
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("Yes", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 40
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("No", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 40
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("N/A", FontSize7, Brushes.Black, MyRectangleF, sf)

            'Row 9

            y = y + 1.4 * FontSize7.Height
            x = LeftMargin
            MyText = "IMMERSED IN WATER"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 120
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("Yes", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 40
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("No", FontSize7, Brushes.Black, MyRectangleF, sf)

            x = Column2 - 10
            MyText = "TAXI OR LIMO"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 140
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("Yes", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 40
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("No", FontSize7, Brushes.Black, MyRectangleF, sf)

            x = Column4 - 50
            MyText = "POLLUTION CONTROL INOPERABLE"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 170
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("Yes", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 40
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("No", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 40
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("N/A", FontSize7, Brushes.Black, MyRectangleF, sf)

            'Row 10

            y = y + 1.4 * FontSize7.Height
            x = LeftMargin
            ' Here the boxes follow the measured caption directly instead of a fixed offset, so
            ' they move with the caption's width.
            MyText = "ANY BODY PANELS PAINTED OR REPLACED"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            x = CInt(x + sizF.Width)
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("Yes", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 40
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("No", FontSize7, Brushes.Black, MyRectangleF, sf)

            ' The explanation prompt starts at MiddleMargin, 402 on Letter, and its line runs to
            ' RightMargin.
            x = MiddleMargin
            MyText = "IF YES TO ANY, EXPLAIN"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            x = CInt(x + sizF.Width)
            e.Graphics.DrawLine(Pen4, x, y + FontSize7.Height, RightMargin, y + FontSize7.Height)

            y = y + 1.2 * FontSize7.Height
            ' A plain rule one line under the explanation row closes the history and condition
            ' section before EQUIPMENT.
            e.Graphics.DrawLine(Pen1, LeftMargin, y + FontSize7.Height, RightMargin, y + FontSize7.Height)

            'Row 11

            y = y + 1.4 * FontSize7.Height
            x = LeftMargin
            ' A bold heading only. The equipment items follow on three rows.
            MyText = "EQUIPMENT"
            sizF = e.Graphics.MeasureString(MyText, FontSize7_Bold)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7_Bold.Height)
            e.Graphics.DrawString(MyText, FontSize7_Bold, Brushes.Black, MyRectangleF, sf)

            y = y + 1.4 * FontSize7.Height
            x = LeftMargin
            MyText = "POWER WINDOWS"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            ' Equipment items have one tick box each and no Yes/No captions. On Letter the first
            ' row's labels start at 20, 190, 300 and 500, and their boxes are at 140, 250, 420 and
            ' 700.
            x = x + 120
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            x = x + 50
            MyText = "AIR BAGS"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 60
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            x = x + 50
            MyText = "AIR CONDITIONING"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 120
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            x = x + 80
            MyText = "CD/CASSETTE/ENTERTAINMENT CENTRE"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 200
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)

            y = y + 1.4 * FontSize7.Height
            x = LeftMargin
            MyText = "POWER LOCKS"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 120
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            x = x + 50
            MyText = "ABS"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 60
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            x = x + 50
            MyText = "WHEELS (ALLOY)"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 120
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            x = x + 80
            MyText = "AUTO TRANSMISSION"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            ' Row two differs at the end: the AUTO TRANSMISSION box is at 620, followed by MANUAL
            ' TRANSMISSION at 645 with its box at 770.
            x = x + 120
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            x = x + 25
            MyText = "MANUAL TRANSMISSION"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 125
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)

            y = y + 1.4 * FontSize7.Height
            x = LeftMargin
            MyText = "CRUISE CONTROL"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 120
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            x = x + 50
            MyText = "SUNROOF"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 60
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            x = x + 50
            MyText = "KEYLESS ENTRY)"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 120
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            x = x + 80
            MyText = "LEATHER INTERIOR"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            ' On Letter the LEATHER INTERIOR box lands at 500 + 120 = 620, level with row two's
            ' fourth box and not with row one's box at 700.
            x = x + 120
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)

            y = y + 1.4 * FontSize7.Height
            ' A thin Pen1 rule separates the equipment rows from the repairs section.
            e.Graphics.DrawLine(Pen1, LeftMargin, y, RightMargin, y)

            Dim RestoreY3 As Integer

            y = y + 0.5 * FontSize7.Height
            x = LeftMargin
            ' RestoreY3 is the top of the repairs section. After the left column is finished, y
            ' returns here to draw the right-hand explanation lines and the declaration box.
            RestoreY3 = y
            MyText = "DOES VEHICLE REQUIRE REPAIRS TO"
            sizF = e.Graphics.MeasureString(MyText, FontSize7_Bold)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7_Bold.Height)
            e.Graphics.DrawString(MyText, FontSize7_Bold, Brushes.Black, MyRectangleF, sf)

            y = y + 1.4 * FontSize7.Height
            ' Repair rows have two columns. On Letter the left label is at 20 with boxes at 150
            ' and 190, and the right label is at 260 with boxes at 410 and 450.
            x = LeftMargin
            MyText = "ENGINE"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 130
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("Yes", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 40
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("No", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = Column2 - 10
            MyText = "COMPUTER"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 150
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("Yes", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 40
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("No", FontSize7, Brushes.Black, MyRectangleF, sf)

            y = y + 1.4 * FontSize7.Height
            x = LeftMargin
            MyText = "SUSPENSION/SUBFRAME"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 130
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("Yes", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 40
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("No", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = Column2 - 10
            MyText = "ELECTRICAL SYSTEM"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 150
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("Yes", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 40
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("No", FontSize7, Brushes.Black, MyRectangleF, sf)

            y = y + 1.4 * FontSize7.Height
            x = LeftMargin
            MyText = "TRANSMISSION"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 130
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("Yes", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 40
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("No", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = Column2 - 10
            MyText = "AIR CONDITIONING"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 150
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("Yes", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 40
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("No", FontSize7, Brushes.Black, MyRectangleF, sf)

            y = y + 1.4 * FontSize7.Height
            x = LeftMargin
            MyText = "FUEL SYSTEM"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 130
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("Yes", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 40
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("No", FontSize7, Brushes.Black, MyRectangleF, sf)
            ' This caption has no boxes of its own. It continues on the next row as "ALTERED OR
            ' REPAIRED", whose Yes and No boxes answer both lines.
            x = Column2 - 10
            MyText = "STRUCTURAL PARTS DAMAGED"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)

            y = y + 1.4 * FontSize7.Height
            x = LeftMargin
            MyText = "POWER TRAIN"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 130
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("Yes", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 40
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("No", FontSize7, Brushes.Black, MyRectangleF, sf)

            x = Column2 - 10
            MyText = "ALTERED OR REPAIRED"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 150
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("Yes", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 40
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("No", FontSize7, Brushes.Black, MyRectangleF, sf)

            y = y + 1.4 * FontSize7.Height
            x = LeftMargin
            MyText = "ANY PREVIOUS DAMAGE REPAIRED EXCEEDING $3,000?"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            ' Column2 + 140 is 410 on Letter, the same position as the right-hand repair boxes
            ' above, so these answers line up with them.
            x = Column2 + 140
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("Yes", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 40
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("No", FontSize7, Brushes.Black, MyRectangleF, sf)

            y = y + 1.4 * FontSize7.Height
            x = LeftMargin
            ' A two-line question, with its boxes drawn on the second line only.
            MyText = "HAVE THE MANUFACTURER'S BADGES OR DECALS BEEN CHANGED OR HAVE"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            y = y + 1.1 * FontSize7.Height
            x = LeftMargin
            MyText = "THE ORIGINAL PRODUCTION SPECIFICATIONS BEEN CHANGED?"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            x = Column2 + 140
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("Yes", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = x + 40
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, 40, FontSize7.Height)
            e.Graphics.DrawString("No", FontSize7, Brushes.Black, MyRectangleF, sf)

            y = y + 1.4 * FontSize7.Height
            x = LeftMargin
            MyText = "ANY OTHER DISCLOSURES?:"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)
            x = CInt(x + sizF.Width)
            ' The line stops at Column4 - 80. That is 30 units before the right-hand column, which
            ' starts at Column4 - 50, so it does not run under the declaration box.
            e.Graphics.DrawLine(Pen4, x, y + FontSize7.Height, Column4 - 80, y + FontSize7.Height)

            ' The left column's final y is dropped here. Row 12 is placed under the declaration
            ' box, so the left column must stay shorter than the right one or the Row 12 rule will
            ' cross it.
            y = RestoreY3

            ' The right-hand column starts at Column4 - 50, which is 500 on Letter.
            x = Column4 - 50
            MyText = "IF YES TO ANY EXPLAIN:"
            sizF = e.Graphics.MeasureString(MyText, FontSize7)
            MyRectangleF = New RectangleF(x, y, sizF.Width, FontSize7.Height)
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, MyRectangleF, sf)

            ' Two write-in lines follow the prompt, 2.2 and then a further 1.5 FontSize7 lines
            ' lower, both running to RightMargin.
            y = y + 2.2 * FontSize7.Height
            e.Graphics.DrawLine(Pen4, x, y, RightMargin, y)
            y = y + 1.5 * FontSize7.Height
            e.Graphics.DrawLine(Pen4, x, y, RightMargin, y)
            y = y + 0.8 * FontSize7.Height
            ' x is Column4 - 50, and the width is RightMargin - Column4 + 50, so the box ends
            ' exactly at RightMargin. On Letter that is x = 500 and width 285. The height is fixed
            ' at 90, and the declaration lines below must fit inside it.
            e.Graphics.DrawRectangle(Pen1, x, y, RightMargin - Column4 + 50, 90)

            y = y + 0.2 * FontSize7.Height
            MyText = "Other than disclosed herein:"
            ' Declaration lines are drawn at points 5 units inside the box, with no rectangle, so
            ' a longer line would run past the box edge instead of wrapping.
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, x + 5, y, sf)
            y = y + 1.2 * FontSize7.Height
            MyText = "1.I declare that my trade-in has not been accident damaged,"
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, x + 5, y, sf)
            y = y + 1.1 * FontSize7.Height
            MyText = "   nor was such information disclosed when purchased or leased."
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, x + 5, y, sf)
            y = y + 1.2 * FontSize7.Height
            MyText = "2.My trade-in does not have any mechanical defects."
            e.Graphics.DrawString(MyText, FontSize7, Brushes.Black, x + 5, y, sf)
            ' The gap before the signature box is measured in FontSize6 lines, the font of the
            ' caption under it.
            y = y + 1.4 * FontSize6.Height
            ' The signature box starts 6 units inside the declaration box and ends at RightMargin
            ' - 9: (Column4 - 50 + 6) + (RightMargin - Column4 + 35).
            e.Graphics.DrawRectangle(Pen1, x + 6, y, RightMargin - Column4 + 35, 20)
            ' 20 for the signature box height plus a 3-unit gap before its caption.
            y = y + 23
            MyText = "Signature of registered owner, lessee or bonafide driver"
            ' The caption is centred in a 260-wide rectangle, 505 to 765 on Letter, within the
            ' signature box's span.
            MyRectangleF = New RectangleF(x + 5, y, 260, FontSize6.Height)
            e.Graphics.DrawString(MyText, FontSize6, Brushes.Black, MyRectangleF, sf_Center_Middle)

            'Row 12

            y = y + 2.6 * FontSize6.Height
            e.Graphics.DrawLine(Pen3, LeftMargin, y, RightMargin, y)

            ' RestoreY3 now marks the top of the inspection section. The vertical divider drawn
            ' after Row 22 runs down from this rule.
            RestoreY3 = y

            y = y + 1.2 * FontSize6.Height
            x = LeftMargin
            ' Each heading is laid out in its column's width. A longer heading wraps, and the
            ' wrapped part is clipped by the one-line rectangle.
            MyRectangleF = New RectangleF(x, y, C1Width, FontSize7_Bold.Height)
            e.Graphics.DrawString("INSPECTION AT APPRAISAL:", FontSize7_Bold, Brushes.Black, MyRectangleF, sf)
            x = Column2
            MyRectangleF = New RectangleF(x, y, C2Width, FontSize7_Bold.Height)
            e.Graphics.DrawString("INSPECTION AT DELIVERY:", FontSize7_Bold, Brushes.Black, MyRectangleF, sf)
            x = Column3
            MyRectangleF = New RectangleF(x, y, C3Width, FontSize7_Bold.Height)
            e.Graphics.DrawString("REPAIRS REQUIRED:", FontSize7_Bold, Brushes.Black, MyRectangleF, sf)

            'Row 13

            y = y + 2 * FontSize6.Height
            x = LeftMargin
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, C1Width, FontSize7.Height)
            e.Graphics.DrawString("ENGINE STARTS & RUNS", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = Column2
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, C2Width, FontSize7.Height)
            e.Graphics.DrawString("ENGINE STARTS & RUNS", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = Column3
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, C3Width, FontSize7.Height)
            e.Graphics.DrawString("PAINT", FontSize7, Brushes.Black, MyRectangleF, sf)
            ' The write-in line starts 50 units after Column3 in this row. Each repairs row sets
            ' its own offset (50, 60, 100 or 120) to clear its caption, so a longer caption needs
            ' a larger offset.
            e.Graphics.DrawLine(Pen4, x + 50, y + FontSize7.Height, RightMargin, y + FontSize7.Height)

            'Row 14
            y = y + 1.5 * FontSize7.Height
            x = LeftMargin
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, C1Width, FontSize7.Height)
            e.Graphics.DrawString("TRANSMISSION FORWARD & REVERSE", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = Column2
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, C2Width, FontSize7.Height)
            e.Graphics.DrawString("TRANSMISSION FORWARD & REVERSE", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = Column3
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, C3Width, FontSize7.Height)
            e.Graphics.DrawString("BRAKES", FontSize7, Brushes.Black, MyRectangleF, sf)
            e.Graphics.DrawLine(Pen4, x + 60, y + FontSize7.Height, RightMargin, y + FontSize7.Height)

            'Row 15
            y = y + 1.5 * FontSize7.Height
            x = LeftMargin
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, C1Width, FontSize7.Height)
            e.Graphics.DrawString("ENGINE LIGHT ON & OFF", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = Column2
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, C2Width, FontSize7.Height)
            e.Graphics.DrawString("ENGINE LIGHT ON & OFF", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = Column3
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, C3Width, FontSize7.Height)
            e.Graphics.DrawString("TIRES", FontSize7, Brushes.Black, MyRectangleF, sf)
            e.Graphics.DrawLine(Pen4, x + 50, y + FontSize7.Height, RightMargin, y + FontSize7.Height)

            'Row 16

            y = y + 1.5 * FontSize7.Height
            x = LeftMargin
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, C1Width, FontSize7.Height)
            e.Graphics.DrawString("ANTI-LOCK BRAKES ON & OFF", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = Column2
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, C2Width, FontSize7.Height)
            e.Graphics.DrawString("ANTI-LOCK BRAKES ON & OFF", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = Column3
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, C3Width, FontSize7.Height)
            e.Graphics.DrawString("ENGINE", FontSize7, Brushes.Black, MyRectangleF, sf)
            e.Graphics.DrawLine(Pen4, x + 60, y + FontSize7.Height, RightMargin, y + FontSize7.Height)

            'Row 17

            y = y + 1.5 * FontSize7.Height
            x = LeftMargin
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, C1Width, FontSize7.Height)
            e.Graphics.DrawString("AIRBAGS ON & OFF", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = Column2
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, C2Width, FontSize7.Height)
            e.Graphics.DrawString("AIR BAGS ON & OFF", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = Column3
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, C3Width, FontSize7.Height)
            e.Graphics.DrawString("TRANSMISSION", FontSize7, Brushes.Black, MyRectangleF, sf)
            e.Graphics.DrawLine(Pen4, x + 100, y + FontSize7.Height, RightMargin, y + FontSize7.Height)

            'Row 18

            y = y + 1.5 * FontSize7.Height
            x = LeftMargin
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, C1Width, FontSize7.Height)
            e.Graphics.DrawString("AIR CONDITIONING OPERATING", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = Column2
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, C2Width, FontSize7.Height)
            e.Graphics.DrawString("AIR CONDITIONING OPERATING", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = Column3
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, C3Width, FontSize7.Height)
            e.Graphics.DrawString("BODY WORK / DENTS", FontSize7, Brushes.Black, MyRectangleF, sf)
            e.Graphics.DrawLine(Pen4, x + 120, y + FontSize7.Height, RightMargin, y + FontSize7.Height)

            'Row 19

            y = y + 1.5 * FontSize7.Height
            x = LeftMargin
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, C1Width, FontSize7.Height)
            e.Graphics.DrawString("WINDSHIELD - NO CRACKS", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = Column2
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, C2Width, FontSize7.Height)
            e.Graphics.DrawString("WINDSHIELD - NO CRACKS", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = Column3
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, C3Width, FontSize7.Height)
            e.Graphics.DrawString("GLASS", FontSize7, Brushes.Black, MyRectangleF, sf)
            e.Graphics.DrawLine(Pen4, x + 50, y + FontSize7.Height, RightMargin, y + FontSize7.Height)

            'Row 20

            y = y + 1.5 * FontSize7.Height
            x = LeftMargin
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, C1Width, FontSize7.Height)
            e.Graphics.DrawString("CD, CASSETTE, ENTERTAINMENT CENTRE", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = Column2
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, C2Width, FontSize7.Height)
            e.Graphics.DrawString("CD, CASSETTE, ENTERTAINMENT CENTRE", FontSize7, Brushes.Black, MyRectangleF, sf)
            x = Column3
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, C3Width, FontSize7.Height)
            e.Graphics.DrawString("OTHER", FontSize7, Brushes.Black, MyRectangleF, sf)
            e.Graphics.DrawLine(Pen4, x + 50, y + FontSize7.Height, RightMargin, y + FontSize7.Height)

            'Row 21

            y = y + 1.5 * FontSize7.Height
            x = LeftMargin
            MyRectangleF = New RectangleF(x, y, C1Width, FontSize7_Bold.Height)
            ' The distance headings use the bold font in column-wide rectangles, clipped to one
            ' line like the section headings.
            e.Graphics.DrawString("DISTANCE TRAVELLED AT APPRAISAL:", FontSize7_Bold, Brushes.Black, MyRectangleF, sf)
            x = Column2
            MyRectangleF = New RectangleF(x, y, C2Width, FontSize7_Bold.Height)
            e.Graphics.DrawString("DISTANCE TRAVELLED AT DELIVERY:", FontSize7_Bold, Brushes.Black, MyRectangleF, sf)
            x = Column3
            MyRectangleF = New RectangleF(x, y, C3Width, FontSize7.Height)
            ' In the repairs column this row has only a line and no caption. It runs from 15 units
            ' past Column3 to RightMargin, 565 to 785 on Letter.
            e.Graphics.DrawLine(Pen4, x + 15, y + FontSize7.Height, RightMargin, y + FontSize7.Height)

            y = y + 1.1 * FontSize7.Height
            x = LeftMargin
            ' Six 30-unit boxes (offsets 0 to 150 in steps of 30) for a handwritten distance. The
            ' same row is repeated at Column2 for delivery.
            For x = LeftMargin To (LeftMargin + 150) Step 30
                e.Graphics.DrawRectangle(Pen1, x, y, 30, FontSize7.Height * 2)
            Next
            x = Column2
            ' On Letter the delivery boxes span 270 to 450, ending before the divider at 530.
            For x = Column2 To (Column2 + 150) Step 30
                e.Graphics.DrawRectangle(Pen1, x, y, 30, FontSize7.Height * 2)
            Next

            x = Column3
            ' The trade-in value line sits 1.2 lines lower than the distance boxes. This keeps it
            ' level with their lower half on the right-hand side.
            y = y + 1.2 * FontSize7.Height
            MyImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
            e.Graphics.DrawImage(MyImage, x, y)
            MyRectangleF = New RectangleF(x + 15, y, C3Width, FontSize7.Height)
            e.Graphics.DrawString("VALUE OF TRADE-IN: $", FontSize7, Brushes.Black, MyRectangleF, sf)
            ' The value line starts 125 units after Column3, at 675 on Letter.
            e.Graphics.DrawLine(Pen4, x + 125, y + FontSize7.Height, RightMargin, y + FontSize7.Height)

            'Row 22
            y = y + 1.5 * FontSize7.Height
            ' Closes the inspection section. The vertical rule after it, at Column3 - 20, runs
            ' from RestoreY3 down to this line and separates the delivery column from the repairs
            ' column.
            e.Graphics.DrawLine(Pen3, LeftMargin, y, RightMargin, y)

            'Draw vertical lines

            e.Graphics.DrawLine(Pen3, Column3 - 20, RestoreY3, Column3 - 20, y)

            y = y + 1.3 * FontSize7.Height
            x = LeftMargin

            ' The notice gets the full text width less the 100 units kept for the initials box.
            ' Its rectangle is one line high, so text that wraps loses the second line.
            MyRectangleF = New RectangleF(x, y, TextWidth - 100, FontSize8.Height)
            e.Graphics.DrawString("Please be advised that the trade-in value may be adjusted if the vehicle is not in the same condition at time of delivery.", FontSize8, Brushes.Black, MyRectangleF, sf)
            ' On Letter the caption starts at 685, where the notice rectangle ends, and the
            ' initials box spans 735 to 780.
            x = RightMargin - 100
            ' The rectangle is only 50 wide but two lines high, so "Customer Initials" wraps onto
            ' two lines beside the box.
            MyRectangleF = New RectangleF(x, y - 5, 50, FontSize7.Height * 2)
            e.Graphics.DrawString("Customer Initials", FontSize7, Brushes.Black, MyRectangleF, sf)
            e.Graphics.DrawRectangle(Pen1, x + 50, y - 5, 45, FontSize6.Height * 2)

            y = y + 1.8 * FontSize7.Height
            ' Final heavy rule closing Box 1. Nothing compares y with BottomMargin, so extra rows
            ' or larger fonts would push the content into the footer below.
            e.Graphics.DrawLine(Pen3, LeftMargin, y, RightMargin, y)

            '******************************************** Box 1 *********************************
            MyText = "© 2009"
            ' Footer items are placed from BottomMargin, not from y. On Letter they sit at 1052,
            ' between BottomMargin and the page margin edge at 1100 - 30 = 1070.
            e.Graphics.DrawString(MyText, FontSize6, Brushes.Black, LeftMargin, BottomMargin + 2, sf)

            ' *************** Graphic Images **************

            'Screen coordinates

            If System.IO.File.Exists(Application.StartupPath + "\UCDA_Logo.gif") Then

                ' Windows file names ignore case, so this spelling finds the same logo file as the
                ' header.
                MyImage = Image.FromFile(Application.StartupPath + "/UCDA_Logo.gif")

                ' The footer logo is scaled into 44 by 12 at LeftMargin + 30, 50 to 94 across on
                ' Letter. The footer text starts at 95, just after it.
                image_H = 12
                image_W = 44

                ' Create image rectangle.
                MyRectangleF = New RectangleF(LeftMargin + 30, BottomMargin, image_W, image_H)
                ' Draw image to screen.
                e.Graphics.DrawImage(MyImage, MyRectangleF)
                MyImage.Dispose()

            End If

            MyText = "Used Car Dealers Association Of Ontario"
            e.Graphics.DrawString(MyText, FontSize6, Brushes.Black, LeftMargin + 75, BottomMargin + 2, sf)

            ' The rectangle runs from Column2 to RightMargin, because C2Width + C3Width covers
            ' both right-hand columns.
            MyRectangleF = New RectangleF(Column2, BottomMargin + 2, C2Width + C3Width, FontSize6.Height)
            MyText = "Printed by ElraVex - www.elravex.example"
            e.Graphics.DrawString(MyText, FontSize6, Brushes.Black, MyRectangleF, sf)

            ' Every pen, font and string format created above is released here. A new set is built
            ' on each render, so each preview or print pass disposes its own.
            Pen1.Dispose()
            Pen2.Dispose()
            Pen3.Dispose()
            Pen4.Dispose()
            FontSize6.Dispose()
            FontSize6_Bold.Dispose()
            FontSize7.Dispose()
            FontSize7_Bold.Dispose()
            FontSize8.Dispose()
            FontSize8_Bold.Dispose()
            FontSize10.Dispose()
            FontSize10_Bold.Dispose()
            FontSize11.Dispose()
            FontSize11_Bold.Dispose()
            FontSize12.Dispose()
            FontSize12_Bold.Dispose()
            FontSize14.Dispose()
            FontSize14_Bold.Dispose()
            FontSize16.Dispose()
            FontSize16_Bold.Dispose()
            sf.Dispose()
            sf_Center.Dispose()
            sf_Center_Middle.Dispose()

        Catch ex As Exception
            ' Any failure while drawing, including a missing checkbox bitmap, ends up here.
            ' Preview and print both show this same message, and the page keeps whatever was drawn
            ' before the failure.
            MsgBox("Error... Unable to print form", MsgBoxStyle.Exclamation, "Error")

        End Try

    End Sub

    Private Sub ButtonPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPreview.Click

        Try

            ' A new preview window is created on every click and points at PrintDocument1. Preview
            ' therefore runs the same PrintPage handler as printing, with the current field
            ' values.
            Dim newPPDialog As New PrintPreviewDialog()
            newPPDialog.Document = PrintDocument1

            newPPDialog.FormBorderStyle = FormBorderStyle.Fixed3D
            ' Opened maximized so the one-page layout shows at a readable size. ShowDialog blocks
            ' until the preview is closed.
            newPPDialog.WindowState = FormWindowState.Maximized

            ' Any exception raised while showing the preview is caught here and its message is
            ' shown as is. Drawing errors are handled inside PrintPage instead.
            ShowPreview(newPPDialog)

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

    End Sub

End Class
