Option Explicit On

Imports System.IO

Partial Public Class BillOfSale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the whole front page of the quote in one pass, using the first row of the "BillOfSale"
    ''' table and several form controls. HasMorePages is never set, so the job ends after this page.
    ''' The page has three parts. At the top are the dealer header and the title. Below that, the
    ''' purchaser box (left half) and the vehicle box (right half) share one top line. Last come
    ''' three columns that start at one y: left from LeftMargin to linex_start, middle from
    ''' linex_start2 to linex_end, and right (settlement) from linex_end2 to RightMargin. TopMargin
    ''' is the single vertical cursor, and it is reset at the start of each column.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' PrinterUnits runs before the Try block opens. An exception it raises is therefore not
        ' caught by this handler's Catch, no message box comes from here, and nothing on the page
        ' is drawn.
        PrinterUnits(sender, e)
        ' A missing bitmap, an empty table or a null column passed to CType all jump to the Catch.
        ' Drawing stops at that field, and nothing after it appears. Because the handler then
        ' returns normally, whatever was drawn before the failure still makes up the printed page.
        Try
            ' The layout below reads PrintDocument1.DefaultPageSettings, not e.MarginBounds or
            ' e.PageSettings. The margins set here therefore drive every position on this page.
            Dim Margins As Printing.Margins = PrintDocument1.DefaultPageSettings.Margins
            'Setup margin on default page setting
            Margins.Left = 50
            ' All four margins get the same value of 50. Any unevenness in the frame comes only
            ' from the separate offsets applied to each side further down, not from these values.
            Margins.Right = 50
            Margins.Top = 50
            Margins.Bottom = 50
            ' This only clears the local reference. The page settings keep the 50 values written
            ' through it.
            Margins = Nothing

            ' Writes the same 50 values into the printer settings' default page settings, so both
            ' settings objects agree.
            With PrintDocument1.PrinterSettings.DefaultPageSettings.Margins 'Setup margin on default printer settings
                .Left = 50
                .Right = 50
                .Top = 50
                .Bottom = 50
            End With

            ' The four margin values are computed once from DefaultPageSettings and are not
            ' reassigned later in the handler. Every x and y drawn below is built from them, so
            ' each box keeps its position relative to the frame.
            Dim LeftMargin As Integer, RightMargin As Integer, PageTop As Integer, BottomMargin As Integer, LeftColumn As Integer, RightColumn As Integer

            ' Worked example: for a Letter page (850 x 1100 hundredths of an inch, Bounds starting
            ' at 0) with the 50 margins set above, LeftMargin = 40, RightMargin = 765, PageTop =
            ' 45 and BottomMargin = 1030.
            With PrintDocument1.DefaultPageSettings
                ' The -10, -35, -5 and -20 offsets shift the drawing frame away from the exact
                ' margins. Every x and y on the page is derived from these four values, so
                ' changing one moves every box.
                LeftMargin = .Bounds.Left + .Margins.Left - 10
                ' In the Letter example this is 850 - 50 - 35 = 765. The left edge sits 40 from
                ' the page edge and the right edge 85 from it, so the frame is not centred on the
                ' page.
                RightMargin = .Bounds.Right - .Margins.Right - 35
                PageTop = .Bounds.Top + .Margins.Top - 5
                ' In the Letter example this is 1100 - 50 - 20 = 1030. BottomMargin is read for
                ' VerticalMargin and for the height of the address measuring box. No later row is
                ' tested against it.
                BottomMargin = .Bounds.Bottom - .Margins.Bottom - 20
                ' (765 + 40) / 2 is 402.5. Assigning that to an Integer rounds half to even, so
                ' LeftColumn becomes 402 in the Letter example.
                LeftColumn = (RightMargin + LeftMargin) / 2
            End With
            ' RightColumn is the width of the whole frame, not a column position. With the Letter
            ' example, 765 - 40 = 725.
            RightColumn = RightMargin - LeftMargin
            ' In the Letter example this is 1030 - 45 = 985, the height of the drawing frame from
            ' PageTop to BottomMargin.
            Dim VerticalMargin As Integer = BottomMargin - PageTop

            ' BrushSize receives each MeasureString result. Because every label reuses it, it
            ' holds only the size of the most recent measurement. Any code that reads it must run
            ' right after the matching measure call.
            Dim BrushSize As New SizeF()

            ' second_vertical_start is the single horizontal cursor. Each label or value box moves
            ' it right by that box's width. Each new row or column sets it back to that row's or
            ' column's left edge before the next label is placed.
            Dim second_vertical_start As Integer = LeftMargin
            ' TopMargin is the vertical cursor and starts at PageTop, which is 45 in the Letter
            ' example. Every row adds its height to it, and each column or half-page block resets
            ' it to a saved y before drawing.
            Dim TopMargin As Integer = PageTop

            ' There is a 10-unit gutter between the two halves. (40 + 765) / 2 = 402.5, which CInt
            ' rounds to even as 402, so first_middle = 397 and third_vertical_start = 407.
            Dim first_middle As Integer = CInt((LeftMargin + RightMargin) / 2) - 5
            ' third_vertical_start (407 in the Letter example) is the left edge of the right half.
            ' The title, the date and the vehicle box are all placed from this x.
            Dim third_vertical_start As Integer = CInt((LeftMargin + RightMargin) / 2) + 5
            ' This is 565 in the Letter example, which equals linex_end. The contract number
            ' therefore starts at the same x as the settlement column's left edge further down.
            Dim second_middle As Integer = RightMargin - 200
            ' In the Letter example this is 40 + CInt(725 / 4) = 40 + CInt(181.25) = 221, a
            ' quarter of the frame in from the left edge.
            Dim third_page As Integer = LeftMargin + CInt(RightColumn / 4)
            ' The logo's x position. With the Letter example, 40 + CInt(725 / 3) + 40 = 40 + 242 +
            ' 40 = 322.
            Dim fourth_page As Integer = LeftMargin + CInt(RightColumn / 3) + 40
            ' In the Letter example this is 765 - 181 = 584, a quarter of the frame in from the
            ' right edge.
            Dim sixth_page As Integer = RightMargin - CInt(RightColumn / 4)
            ' CheckmarkImage holds whichever checkbox bitmap is about to be drawn. Its Width is
            ' read to place the text beside the box, so each caption must be drawn after the image
            ' it belongs to is loaded.
            Dim CheckmarkImage As Image

            ' p1 draws the thin row lines and cell separators, and p2 draws box edges and section
            ' rules. Both pens are disposed near the end of the Try block.
            Dim p1 As New Pen(Color.Black, 1) 'regular line
            Dim p2 As New Pen(Color.Black, 2) 'heavy line

            ' GBox1 is the layout rectangle for almost every DrawString call. DrawString wraps
            ' text inside it and clips what falls outside, which is why box heights below are set
            ' as whole multiples of a line height.
            Dim GBox1 As New RectangleF()
            Dim RBox1 As New Rectangle()

            ' k receives the current record position of das1's binding manager. The fields drawn
            ' below are read from row 0 of myview, not from position k.
            Dim k As Integer = BindingContext(das1).Position
            ' These set the three lower columns. With the Letter example, linex_start = 310 and
            ' linex_end = 565, giving widths second_page = 270 (left), second_page2 = 255 (middle)
            ' and third_page2 = 765 - 565 = 200 (right).
            Dim linex_start As Integer = LeftMargin + 270
            Dim linex_start2 As Integer = linex_start
            Dim linex_end As Integer = linex_start2 + 255
            ' linex_end2 equals linex_end (565 in the Letter example), so the middle column's
            ' right edge is also the settlement column's left edge.
            Dim linex_end2 As Integer = linex_end
            Dim second_page As Integer = linex_start - LeftMargin
            Dim second_page2 As Integer = linex_end - linex_start2
            Dim third_page2 As Integer = RightMargin - linex_end2
            ' liney_start and liney_end hold the top y of the box being drawn. A box's side lines
            ' are drawn from one of them down to TopMargin once its last row is done, so each must
            ' be set on the box's top line before the box's rows move TopMargin.
            Dim liney_start As Integer
            Dim liney_end As Integer
            Dim top2 As Integer
            ' Toptop is set once, where the three lower columns begin. Toptoptop is set at the
            ' bottom of the middle column's signature block and places the footer. bottom_line
            ' ends as the bottom of the left column.
            Dim Toptop As Integer
            Dim Toptoptop As Integer
            Dim bottom_line As Integer
            Dim page_end As Integer
            Dim str1 As String
            ' k5 indexes the VIN characters, one 19-wide cell per character.
            Dim k5 As Integer

            ' Every field below is read from row 0 of this view. The view has no filter or sort,
            ' so that is the first current row of the table. An empty table makes Item(0) throw
            ' before anything from the data is drawn.
            Dim myview As DataView = New DataView(das1.Tables("BillOfSale"))

            ' Font sizes are in points. Most row heights below are multiples of these fonts'
            ' Height values, so changing a font size moves rows as well as resizing the text.
            Dim font12b As New Font("Arial", 12, FontStyle.Bold)
            Dim font10 As New Font("Arial", 10)
            Dim font10b As New Font("Arial", 10, FontStyle.Bold)
            Dim font7 As New Font("Arial", 7)
            Dim font7b As New Font("Arial", 7, FontStyle.Bold)
            Dim font6 As New Font("Arial", 6)
            Dim font6b As New Font("Arial", 6, FontStyle.Bold)
            Dim font5 As New Font("Arial", 5)
            Dim font5b As New Font("Arial", 5, FontStyle.Bold)

            Dim font8 As New Font("Arial", 8)
            Dim font8b As New Font("Arial", 8, FontStyle.Bold)
            Dim font11 As New Font("Arial", 11, FontStyle.Regular)
            Dim fontTotal12b As New Font("Arial", 12, FontStyle.Bold)
            Dim fontTotal14b As New Font("Arial", 14, FontStyle.Bold)

            ' Near alignment left-aligns labels and values. Far alignment right-aligns the title,
            ' the date and the settlement amounts. Center alignment centres section headings and
            ' the guaranty and warranty terms inside their boxes.
            Dim myStringFormat As New StringFormat
            myStringFormat.Alignment = StringAlignment.Near
            Dim myStringFormat2 As New StringFormat
            myStringFormat2.Alignment = StringAlignment.Far
            Dim myStringFormat3 As New StringFormat
            myStringFormat3.Alignment = StringAlignment.Center
            Dim Header As Image

            ' All drawing happens only when page is 1. For any other value the handler draws
            ' nothing.
            If page = 1 Then
                ' The logo is optional. Without the file the header still prints, with a blank
                ' area where the logo would go.
                If File.Exists(Application.StartupPath + "\companylogo.gif") Then
                    ' File.Exists checks the path with a backslash and FromFile loads it with a
                    ' forward slash. Windows accepts both separators, so both name the same file
                    ' in the startup folder.
                    Header = Image.FromFile(Application.StartupPath + "/companylogo.gif")
                    Dim imageheight As Integer = 100
                    Dim imagewidth As Integer = 150
                    ' In the Letter example the logo box spans x 322 to 472 and y 45 to 145.
                    ' DrawImage with a rectangle scales the picture to exactly 150 by 100,
                    ' whatever the file's own size or aspect ratio.
                    GBox1 = New RectangleF(fourth_page, TopMargin, imagewidth, imageheight)
                    e.Graphics.DrawImage(Header, GBox1)
                    ' Disposing right after drawing releases the file, which FromFile keeps open
                    ' for as long as the image lives.
                    Header.Dispose()
                End If

                ' The name box is half the frame wide (362.5 in the Letter example) and one bold
                ' 12 pt line tall. A name long enough to wrap to a second line is clipped to its
                ' first line.
                GBox1 = New RectangleF(second_vertical_start, TopMargin, RightColumn / 2, font12b.Height)
                ' The name is upper-cased only for drawing. The dealerName value read at load
                ' keeps its own case.
                e.Graphics.DrawString(dealerName.ToUpper(), font12b, Brushes.Black, GBox1, myStringFormat)

                ' The address block starts directly below the single name line, with no extra gap.
                TopMargin = TopMargin + font12b.Height
                ' numchars and lines are output arguments of MeasureString. They receive how many
                ' characters fit and how many lines those characters fill.
                Dim numchars As Integer
                Dim lines As Integer

                ' The box reaches down to BottomMargin so that MeasureString can count every
                ' wrapped line of the address within half the frame width.
                GBox1 = New RectangleF(second_vertical_start, TopMargin, RightColumn / 2, BottomMargin - TopMargin)
                ' lines receives how many lines the address wraps to. The box drawn next is
                ' exactly that many font10 lines tall.
                e.Graphics.MeasureString(daddress.ToUpper(), font10, New SizeF(GBox1.Width, GBox1.Height), myStringFormat, numchars, lines)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, RightColumn / 2, lines * font10.Height)
                ' The line count came from the upper-cased address, but this call draws the
                ' address as stored. The box height therefore comes from the upper-case form of
                ' the same text.
                e.Graphics.DrawString(daddress, font10, Brushes.Black, GBox1, myStringFormat)

                ' The cursor moves by the measured line count, so a longer address pushes the
                ' phone and GST rows down.
                TopMargin = TopMargin + lines * font10.Height

                ' The phone and fax values are joined onto one line. If either value is empty, its
                ' "Tel:" or "Fax:" label still prints.
                str1 = "Tel: " & dphone & "  Fax: " & dfax
                GBox1 = New RectangleF(second_vertical_start, TopMargin, RightColumn / 2, font10.Height)
                e.Graphics.DrawString(str1, font10, Brushes.Black, GBox1, myStringFormat)
                ' The 1.3 line step leaves a small gap between the phone row and the GST and
                ' contract row.
                TopMargin = TopMargin + CInt(1.3 * font10.Height)

                ' This row does not advance TopMargin. The contract number below is drawn at the
                ' same y, at second_middle (565 in the Letter example).
                If DisplayGSTNo = True Then
                    ' GSTNo comes from options.txt, not from the deal's row, so every quote
                    ' printed with the same options file shows the same number.
                    str1 = "GST/HST #: " & GSTNo
                    GBox1 = New RectangleF(second_vertical_start, TopMargin, RightColumn / 2, font10.Height)
                    e.Graphics.DrawString(str1, font10, Brushes.Black, GBox1, myStringFormat)
                End If

                ' CType of a DBNull column to String throws InvalidCastException, so a null in any
                ' column read this way stops the page at that point. The same holds for the
                ' Boolean conversions further down.
                str1 = "Contract #: " & CType(myview.Item(0)("ID"), String)
                ' The contract number box starts at 565 and is left-aligned, so the number begins
                ' at the x of the settlement column's left edge.
                GBox1 = New RectangleF(second_middle, TopMargin, RightColumn / 2, font10.Height)
                e.Graphics.DrawString(str1, font10, Brushes.Black, GBox1, myStringFormat)

                ' top2 keeps the y reached on the left. TopMargin then goes back to PageTop so the
                ' title and date start at the top of the right half.
                top2 = TopMargin
                TopMargin = PageTop
                GBox1 = New RectangleF(third_vertical_start, TopMargin, RightColumn / 2, font10b.Height)
                str1 = "USED VEHICLE QUOTE"
                ' The title is right-aligned in a box from 407 that is half the frame wide, so it
                ' ends near the right edge.
                e.Graphics.DrawString(str1, font10b, Brushes.Black, GBox1, myStringFormat2)
                BrushSize = e.Graphics.MeasureString(str1, font10b)
                ' This label sits at a fixed offset of 75 from the right half's start and 3 below
                ' the title row's top.
                e.Graphics.DrawString("Page 1 of 1", font8b, Brushes.Black, third_vertical_start + 75, TopMargin + 3, myStringFormat)

                ' The date row sits one bold 10 pt line below the title row's top.
                TopMargin = TopMargin + font10b.Height

                GBox1 = New RectangleF(third_vertical_start, TopMargin, RightColumn / 2, font10b.Height)
                ' This is today's date at print time, not a date stored with the deal, so printing
                ' the same deal later shows a different date.
                e.Graphics.DrawString(System.DateTime.Today.ToLongDateString, font10, Brushes.Black, GBox1, myStringFormat2)

                ' The extra 5 leaves a little space under the date before the fixed gap that
                ' follows.
                TopMargin = TopMargin + (font10.Height + 5)

                second_vertical_start = third_vertical_start
                liney_start = TopMargin

                ' Leaves a fixed 60-unit gap below the date before the upper boxes start. The logo
                ' itself ends at PageTop + 100.
                TopMargin = TopMargin + 60

                second_vertical_start = LeftMargin
                ' Heavy horizontal lines run one unit past each side, so the 2-wide pen covers the
                ' corners where they meet the heavy verticals.
                e.Graphics.DrawLine(p2, LeftMargin - 1, TopMargin, first_middle + 1, TopMargin)

                ' liney_end holds the shared top line of the purchaser and vehicle boxes. It is
                ' not reassigned until after the vehicle box's sides are drawn from it, so that
                ' order must be kept.
                liney_end = TopMargin
                ' liney_start is read again when the vehicle column restarts, so both boxes begin
                ' at this same y.
                liney_start = TopMargin

                ' Section headings get 0.2 of a line of padding above the text and 1.2 lines
                ' before the rule below it, so the bold 7 pt heading sits between the two heavy
                ' lines.
                TopMargin = CInt(TopMargin + 0.2 * font7b.Height)
                ' CInt(725 / 2) is CInt(362.5), which rounds to even as 362. The heading is
                ' therefore centred over x 40 to 402 in the Letter example.
                GBox1 = New RectangleF(second_vertical_start, TopMargin, CInt(RightColumn / 2), font7b.Height)
                e.Graphics.DrawString("PURCHASER'S INFORMATION", font7b, Brushes.Black, GBox1, myStringFormat3)
                TopMargin = TopMargin + CInt(1.2 * font7b.Height)

                ' This heavy rule under the heading runs exactly from LeftMargin to first_middle,
                ' with no one-unit overhang. It meets the box's sides partway down rather than at
                ' a corner.
                e.Graphics.DrawLine(p2, LeftMargin, TopMargin, first_middle, TopMargin)
                ' Text in each row starts half a line below the row's top rule.
                TopMargin = TopMargin + CInt(0.5 * font7b.Height)

                ' The leading space in the label pads it off the heavy left edge. The later rows
                ' in this box start their first labels the same way.
                str1 = " Purchaser's Name:"
                BrushSize = e.Graphics.MeasureString(str1, font7b)
                ' The label box is exactly as wide as the measured label text. The value box
                ' starts right after it and takes the rest of the half width.
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font7b.Height)
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)
                ' With a half width of 362, a label measuring 90 gives a value box 272 wide that
                ' starts at x 130 in the Letter example.
                GBox1 = New RectangleF(second_vertical_start + GBox1.Width, TopMargin, CInt(RightColumn / 2) - GBox1.Width, font7.Height)
                ' The three parts are joined with single spaces, so an empty middle initial leaves
                ' two spaces in the printed name.
                str1 = CType(myview.Item(0)("FirstName") & " " & myview.Item(0)("MiddleInitial") & " " & myview.Item(0)("LastName"), String)
                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)

                ' Each purchaser row moves 1.5 lines from its text start to its rule, then 0.5
                ' line of padding before the next row's text, for two 7 pt lines per row.
                TopMargin = TopMargin + CInt(1.5 * font7.Height)
                e.Graphics.DrawLine(p1, LeftMargin, TopMargin, first_middle, TopMargin)

                TopMargin = TopMargin + CInt(0.5 * font7.Height)
                str1 = " Purchaser's Address:"
                BrushSize = e.Graphics.MeasureString(str1, font7b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font7b.Height)
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)
                GBox1 = New RectangleF(second_vertical_start + GBox1.Width, TopMargin, CInt(RightColumn / 2) - GBox1.Width, font7.Height)
                ' The address is given a single 7 pt line. Text that would wrap beyond that line
                ' is clipped by the box height.
                str1 = CType(myview.Item(0)("Address"), String)
                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)

                TopMargin = TopMargin + CInt(1.5 * font7.Height)
                ' top2 is set on this row line so that the City/Province separator starts here and
                ' not at the name row.
                top2 = TopMargin
                e.Graphics.DrawLine(p1, LeftMargin, TopMargin, first_middle, TopMargin)

                TopMargin = TopMargin + CInt(0.5 * font7.Height)
                str1 = " City/Town:"
                BrushSize = e.Graphics.MeasureString(str1, font7b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font7b.Height)
                ' Each cell is a measured label plus a value box that fills the rest of a fixed
                ' width. If "City/Town:" measures 50, the value box is 181 - 50 = 131 wide. The
                ' next cell then starts at 40 + 181 = 221, and the separator is drawn at 219.
                second_vertical_start = second_vertical_start + GBox1.Width
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)
                ' The quarter width is CInt(725 / 4) = 181 in the Letter example. City/Town,
                ' Province, Postal Code, Home Tel, Business Tel and Email all use this same cell
                ' width, including their labels.
                GBox1 = New RectangleF(second_vertical_start, TopMargin, CInt(RightColumn / 4) - GBox1.Width, font7.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                str1 = CType(myview.Item(0)("CityTown"), String)
                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)

                ' Separators run from top2, the line above the row, down to the row's bottom. top2
                ' must be refreshed at each new row line, or the separator would reach into the
                ' row above.
                e.Graphics.DrawLine(p1, second_vertical_start - 2, top2, second_vertical_start - 2, TopMargin + CInt(1.5 * font7.Height))

                str1 = "Province:"
                BrushSize = e.Graphics.MeasureString(str1, font7b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font7b.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, CInt(RightColumn / 4) - GBox1.Width, font7.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                str1 = CType(myview.Item(0)("Province"), String)
                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)

                ' This rule closes the City/Province row, and top2 moves down to it for the next
                ' row's separator.
                TopMargin = TopMargin + CInt(1.5 * font7.Height)
                top2 = TopMargin
                e.Graphics.DrawLine(p1, LeftMargin, TopMargin, first_middle, TopMargin)

                TopMargin = TopMargin + CInt(0.5 * font7.Height)
                ' Each new row resets x to the left edge of the half before placing its first
                ' label.
                second_vertical_start = LeftMargin
                str1 = " Postal Code:"
                BrushSize = e.Graphics.MeasureString(str1, font7b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font7b.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, CInt(RightColumn / 4) - GBox1.Width, font7.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                str1 = CType(myview.Item(0)("PostalCode"), String)
                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)
                ' This separator divides Postal Code from Home Tel. It runs from this row's top
                ' rule to 1.5 lines below the text start, which is the row's bottom rule.
                e.Graphics.DrawLine(p1, second_vertical_start - 2, top2, second_vertical_start - 2, TopMargin + CInt(1.5 * font7.Height))

                str1 = "Home Tel No:"
                BrushSize = e.Graphics.MeasureString(str1, font7b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font7b.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, CInt(RightColumn / 4) - GBox1.Width, font7.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                str1 = CType(myview.Item(0)("HomeTel"), String)
                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)

                TopMargin = TopMargin + CInt(1.5 * font7.Height)
                top2 = TopMargin
                e.Graphics.DrawLine(p1, LeftMargin, TopMargin, first_middle, TopMargin)

                TopMargin = TopMargin + CInt(0.5 * font7.Height)
                second_vertical_start = LeftMargin
                str1 = " Business Tel No:"
                BrushSize = e.Graphics.MeasureString(str1, font7b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font7b.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, CInt(RightColumn / 4) - GBox1.Width, font7.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                str1 = CType(myview.Item(0)("BusTel"), String)
                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)
                ' This is the same separator pattern, here dividing Business Tel from Email.
                e.Graphics.DrawLine(p1, second_vertical_start - 2, top2, second_vertical_start - 2, TopMargin + CInt(1.5 * font7.Height))

                str1 = "Email:"
                BrushSize = e.Graphics.MeasureString(str1, font7b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font7b.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, CInt(RightColumn / 4) - GBox1.Width, font7.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                str1 = CType(myview.Item(0)("Email"), String)
                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)

                TopMargin = TopMargin + CInt(1.5 * font7.Height)
                top2 = TopMargin
                e.Graphics.DrawLine(p1, LeftMargin, TopMargin, first_middle, TopMargin)

                TopMargin = TopMargin + CInt(0.5 * font7.Height)
                second_vertical_start = LeftMargin
                str1 = " Driver's License No:"
                BrushSize = e.Graphics.MeasureString(str1, font7b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font7b.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)
                ' Here the licence cell is one third of the frame minus 15, and the expiry cell is
                ' one sixth plus 20, in place of the quarter widths used above.
                GBox1 = New RectangleF(second_vertical_start, TopMargin, CInt(RightColumn / 3) - (GBox1.Width + 15), font7.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                str1 = CType(myview.Item(0)("DriversLicNo"), String)
                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)
                ' In the Letter example the licence cell ends at 40 + 242 - 15 = 267, so this
                ' separator sits at 265.
                e.Graphics.DrawLine(p1, second_vertical_start - 2, top2, second_vertical_start - 2, TopMargin + CInt(1.5 * font7.Height))

                str1 = "Expiry Date:"
                BrushSize = e.Graphics.MeasureString(str1, font7b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font7b.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)
                ' CInt(725 / 6) is CInt(120.83), which is 121, so the expiry cell is 141 wide
                ' including its label.
                GBox1 = New RectangleF(second_vertical_start, TopMargin, CInt(RightColumn / 6) + 20 - GBox1.Width, font7.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                str1 = CType(myview.Item(0)("DriversLicExp"), String)
                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)

                ' No top2 update follows this rule, because the row after it has no separator.
                TopMargin = TopMargin + CInt(1.5 * font7.Height)
                e.Graphics.DrawLine(p1, LeftMargin, TopMargin, first_middle, TopMargin)

                ' These two steps add a row height with no text, which leaves an empty row at the
                ' bottom of the purchaser box.
                TopMargin = TopMargin + CInt(0.5 * font7.Height) + 1
                second_vertical_start = LeftMargin
                TopMargin = TopMargin + CInt(1.5 * font7.Height) + 2
                e.Graphics.DrawLine(p2, LeftMargin - 1, TopMargin, first_middle + 1, TopMargin)
                ' The box's sides run from its top line (liney_end) down to the closing line just
                ' drawn.
                e.Graphics.DrawLine(p2, LeftMargin, liney_end, LeftMargin, TopMargin)
                e.Graphics.DrawLine(p2, first_middle, liney_end, first_middle, TopMargin)

                TopMargin = TopMargin + CInt(0.1 * font7.Height)
                second_vertical_start = third_vertical_start + 10

                ' The right half restarts at the top of the purchaser box, so the vehicle box
                ' lines up with it. The left box's height does not affect where this one starts.
                TopMargin = liney_start

                ' The vehicle box's top line is drawn at the shared liney_start. With the one-unit
                ' overhang on each side it runs from 406 to 766 in the Letter example.
                e.Graphics.DrawLine(p2, third_vertical_start - 1, TopMargin, RightMargin + 1, TopMargin)

                TopMargin = TopMargin + CInt(0.2 * font7b.Height)
                ' RightColumn / 2 is 362.5, so the heading is centred over x 407 to 769.5 in the
                ' Letter example.
                GBox1 = New RectangleF(third_vertical_start, TopMargin, RightColumn / 2, font7b.Height)
                e.Graphics.DrawString("VEHICLE INFORMATION", font7b, Brushes.Black, GBox1, myStringFormat3)
                TopMargin = TopMargin + CInt(1.2 * font7b.Height)

                e.Graphics.DrawLine(p2, third_vertical_start - 1, TopMargin, RightMargin + 1, TopMargin)

                ' top2 is the header's lower rule, where the first vehicle row's separators start.
                top2 = TopMargin

                ' Vehicle rows get only 0.1 line of top padding, compared with 0.5 in the
                ' purchaser box. This keeps the rows close together.
                TopMargin = TopMargin + CInt(0.1 * font7.Height)

                ' The +2 indent keeps labels off the heavy left edge. Later rows in this box use
                ' the same indent.
                second_vertical_start = third_vertical_start + 2

                str1 = "Year:"
                BrushSize = e.Graphics.MeasureString(str1, font7b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font7b.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)
                ' Cell widths in the vehicle box are fixed numbers (95, 150, 150) rather than
                ' fractions of RightColumn, so they do not scale with page size.
                GBox1 = New RectangleF(second_vertical_start, TopMargin, 95 - GBox1.Width, font7.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                ' The year comes from the Yearx column, which is the column the Year text box on
                ' the form is bound to.
                str1 = CType(myview.Item(0)("Yearx"), String)
                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)
                ' Rows in the vehicle box are 1.1 text heights tall, compared with 1.5 in the
                ' purchaser box, which lets more rows fit beside it.
                e.Graphics.DrawLine(p1, second_vertical_start - 2, top2, second_vertical_start - 2, TopMargin + CInt(1.1 * font7.Height))

                str1 = "Make:"
                BrushSize = e.Graphics.MeasureString(str1, font7b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font7b.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)
                ' The Make and Model cells are each 150 wide, including their labels.
                GBox1 = New RectangleF(second_vertical_start, TopMargin, 150 - GBox1.Width, font7.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                str1 = CType(myview.Item(0)("Make"), String)
                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)
                e.Graphics.DrawLine(p1, second_vertical_start - 2, top2, second_vertical_start - 2, TopMargin + CInt(1.1 * font7.Height))

                str1 = "Model:"
                BrushSize = e.Graphics.MeasureString(str1, font7b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font7b.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, 150 - GBox1.Width, font7.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                str1 = CType(myview.Item(0)("Model"), String)
                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)

                TopMargin = TopMargin + CInt(1.1 * font7.Height)
                ' Thin row lines in this box run across the full right half, from
                ' third_vertical_start to RightMargin.
                e.Graphics.DrawLine(p1, third_vertical_start, TopMargin, RightMargin, TopMargin)
                top2 = TopMargin

                TopMargin = TopMargin + CInt(0.1 * font7.Height)

                second_vertical_start = third_vertical_start + 2
                str1 = "Trim Level:"
                BrushSize = e.Graphics.MeasureString(str1, font7b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font7b.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)
                ' The second row uses the same 95, 150 and 150 cell widths as the first, so its
                ' separators fall at the same x as those of the Year/Make/Model row.
                GBox1 = New RectangleF(second_vertical_start, TopMargin, 95 - GBox1.Width, font7.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                str1 = CType(myview.Item(0)("TrimLevel"), String)
                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)
                e.Graphics.DrawLine(p1, second_vertical_start - 2, top2, second_vertical_start - 2, TopMargin + CInt(1.1 * font7.Height))

                str1 = "Colour:"
                BrushSize = e.Graphics.MeasureString(str1, font7b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font7b.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, 150 - GBox1.Width, font7.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                str1 = CType(myview.Item(0)("Colour"), String)
                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)
                e.Graphics.DrawLine(p1, second_vertical_start - 2, top2, second_vertical_start - 2, TopMargin + CInt(1.1 * font7.Height))

                str1 = "Stock #:"
                BrushSize = e.Graphics.MeasureString(str1, font7b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font7b.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, 150 - GBox1.Width, font7.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                str1 = CType(myview.Item(0)("Stock"), String)
                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)

                TopMargin = TopMargin + CInt(1.1 * font7.Height)
                e.Graphics.DrawLine(p1, third_vertical_start, TopMargin, RightMargin, TopMargin)
                top2 = TopMargin

                TopMargin = TopMargin + CInt(0.1 * font7.Height)

                second_vertical_start = third_vertical_start + 2
                str1 = "VIN #:"
                BrushSize = e.Graphics.MeasureString(str1, font7b)
                ' The VIN label sits 3 lower than the row top, to line up with the characters
                ' drawn 5 lower.
                GBox1 = New RectangleF(second_vertical_start, TopMargin + 3, BrushSize.Width, font7b.Height)
                ' The extra 5 leaves a gap between the VIN label and the first character cell.
                second_vertical_start = second_vertical_start + (GBox1.Width + 5)
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)
                str1 = CType(myview.Item(0)("VIN"), String)
                ' Each VIN character gets its own 19-wide cell. An empty VIN makes the loop run
                ' zero times and leaves the grid empty.
                For k5 = 0 To Len(str1) - 1
                    ' Each character is drawn 3 in from its cell's start and 5 below the row top.
                    ' The cell is one 8 pt line tall, although the character is drawn in 7 pt.
                    GBox1 = New RectangleF(second_vertical_start + 3, TopMargin + 5, 19, font8.Height)
                    e.Graphics.DrawString(str1.Substring(k5, 1), font7, Brushes.Black, GBox1, myStringFormat)
                    ' The cursor moves exactly 19 per character, so a 17-character VIN takes 17 ×
                    ' 19 = 323 units past the label.
                    second_vertical_start = second_vertical_start + 19
                Next
                ' The VIN row moves 1.5 lines, more than the 1.1 of the rows above it, so the
                ' character cells are taller than the other rows in this box.
                TopMargin = TopMargin + CInt(1.5 * font7.Height)

                ' The grid is a fixed set of 17 dividers at offsets 38, 57 and so on up to 342 (38
                ' + 16 × 19) from the right half's start. It does not depend on the measured label
                ' width, so changing the label or its font can move the characters off the grid.
                ' The loop reuses second_vertical_start and leaves it past the last divider.
                For second_vertical_start = third_vertical_start + 38 To third_vertical_start + 342 Step 19
                    ' Each divider starts 8 below the row's top line, leaving a short gap under
                    ' it, and reaches down to the row's bottom line.
                    e.Graphics.DrawLine(p1, second_vertical_start, top2 + 8, second_vertical_start, TopMargin)
                Next

                e.Graphics.DrawLine(p1, third_vertical_start, TopMargin, RightMargin, TopMargin)
                top2 = TopMargin

                TopMargin = TopMargin + CInt(0.1 * font7.Height)

                ' Resets x after the grid loop changed second_vertical_start.
                second_vertical_start = third_vertical_start + 2
                str1 = "Distance Travelled:"
                BrushSize = e.Graphics.MeasureString(str1, font7b)
                ' The distance label and its value are drawn 3 below the row top, the same shift
                ' as the VIN label.
                GBox1 = New RectangleF(second_vertical_start, TopMargin + 3, BrushSize.Width, font7b.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)
                ' The distance value box is 325 wide minus the measured label, so the label and
                ' value together take 325.
                GBox1 = New RectangleF(second_vertical_start, TopMargin + 3, 325 - GBox1.Width, font7.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                ' The unit is appended after the odometer is turned into text. An odometer of
                ' 123456 with KM checked prints as "123456 KMS".
                str1 = CType(myview.Item(0)("Odometer"), String)
                ' The unit comes from the KM control on the form, not from the row.
                If KM.Checked = True Then
                    str1 = str1 + " KMS"
                Else
                    str1 = str1 + " Miles"
                End If
                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)

                ' The three distance-unknown rows start at the right half's edge plus 2. Each
                ' checkbox image sits a further 2 to the right.
                second_vertical_start = third_vertical_start + 2

                TopMargin = TopMargin + CInt(1.5 * font7.Height)
                CheckmarkImage = Image.FromFile(Application.StartupPath + "/checked.bmp")
                ' Each "distance unknown" box follows its own Boolean column. These boxes use the
                ' checked2/unchecked2 bitmaps, not checked/unchecked.
                If CType(myview.Item(0)("DistUnknown1"), Boolean) = True Then
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/checked2.bmp")
                Else
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/unchecked2.bmp")
                End If
                ' DrawImage at a point draws the bitmap at its own physical size, so the printed
                ' checkbox size depends on the bitmap file and its resolution.
                e.Graphics.DrawImage(CheckmarkImage, second_vertical_start + 2, TopMargin)
                ' The text starts right after the bitmap's own width, so a differently sized
                ' bitmap shifts the text with it.
                e.Graphics.DrawString("Distance Unknown (if unknown check one of the following)", font6b, Brushes.Black, second_vertical_start + CheckmarkImage.Width + 2, TopMargin)

                ' The next option starts one 1.1-line step lower, with no row line between the
                ' options.
                TopMargin = TopMargin + CInt(1.1 * font7.Height)
                CheckmarkImage = Image.FromFile(Application.StartupPath + "/checked2.bmp")
                If CType(myview.Item(0)("DistUnknown2"), Boolean) = True Then
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/checked2.bmp")
                Else
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/unchecked2.bmp")
                End If
                e.Graphics.DrawImage(CheckmarkImage, second_vertical_start + 2, TopMargin)
                str1 = "Vehicle had travelled "
                ' A blank value prints a line of underscores, leaving space to fill in the value
                ' by hand.
                If myview.Item(0)("DistTravelled") <> "" Then
                    str1 = str1 & myview.Item(0)("DistTravelled")
                Else
                    str1 = str1 + "___________"
                End If
                ' With DistTravelled "85000" and an empty DistAsof, the line reads "Vehicle had
                ' travelled 85000 as of __________".
                str1 = str1 + " as of "
                If myview.Item(0)("DistAsof") <> "" Then
                    str1 = str1 & myview.Item(0)("DistAsof")
                Else
                    str1 = str1 + "__________"
                End If
                ' This option line is regular 6 pt, unlike the bold heading of the first option.
                e.Graphics.DrawString(str1, font6, Brushes.Black, second_vertical_start + CheckmarkImage.Width + 2, TopMargin)
                str1 = "True distance travelled believed to be higher."
                ' The second sentence is placed at a fixed +185 rather than after the measured
                ' first sentence. The first sentence, including its filled-in values, must fit in
                ' that space.
                e.Graphics.DrawString(str1, font6, Brushes.Black, second_vertical_start + 185, TopMargin)

                TopMargin = TopMargin + CInt(1.1 * font7.Height)
                If CType(myview.Item(0)("DistUnknown3"), Boolean) = True Then
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/checked2.bmp")
                Else
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/unchecked2.bmp")
                End If
                e.Graphics.DrawImage(CheckmarkImage, second_vertical_start + 2, TopMargin)
                str1 = "Actual distance travelled may be  substantially higher than odometer reading"
                e.Graphics.DrawString(str1, font6, Brushes.Black, second_vertical_start + CheckmarkImage.Width + 2, TopMargin)
                top2 = TopMargin

                ' Mixes the 6 pt and 7 pt heights because the text in this row is 6 pt while the
                ' padding follows the other rows.
                TopMargin = TopMargin + CInt(1.2 * font6.Height + 0.1 * font7.Height) - 1
                ' A thin line across the right half closes the block of three distance options.
                e.Graphics.DrawLine(p1, third_vertical_start, TopMargin, RightMargin, TopMargin)

                top2 = TopMargin
                TopMargin = TopMargin + CInt(0.1 * font7.Height)
                second_vertical_start = third_vertical_start + 2

                str1 = "Manufacturer's Warranty In-Service Date:"
                BrushSize = e.Graphics.MeasureString(str1, font6b)
                ' The label is measured in bold 6 pt, and that width sets where the in-service
                ' date value begins.
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font6b.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                e.Graphics.DrawString(str1, font6b, Brushes.Black, GBox1, myStringFormat)
                ' The in-service date cell is a fixed 240 wide, including its label.
                GBox1 = New RectangleF(second_vertical_start, TopMargin, 240 - GBox1.Width, font6.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                str1 = CType(myview.Item(0)("ManuWarr"), String)
                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat)
                ' The separator's height is measured in bold 6 pt lines, to match this row's
                ' smaller text.
                e.Graphics.DrawLine(p1, second_vertical_start - 2, top2, second_vertical_start - 2, TopMargin + CInt(1.1 * font6b.Height))

                str1 = "Delivery Date:"
                BrushSize = e.Graphics.MeasureString(str1, font6b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font6b.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                e.Graphics.DrawString(str1, font6b, Brushes.Black, GBox1, myStringFormat)
                ' The delivery date cell is 150 wide, including its label.
                GBox1 = New RectangleF(second_vertical_start, TopMargin, 150 - GBox1.Width, font6b.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                str1 = CType(myview.Item(0)("DelDate"), String)
                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat)

                ' The -5 pulls the line up, since this row's text is only 6 pt.
                TopMargin = TopMargin + CInt(1.5 * font6b.Height + 0.1 * font6b.Height) - 5
                e.Graphics.DrawLine(p1, third_vertical_start, TopMargin, RightMargin, TopMargin)

                top2 = TopMargin
                second_vertical_start = third_vertical_start + 2

                str1 = "Details of Delivery:"
                BrushSize = e.Graphics.MeasureString(str1, font6b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font6b.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                e.Graphics.DrawString(str1, font6b, Brushes.Black, GBox1, myStringFormat)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, 450 - GBox1.Width, font6.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                str1 = CType(myview.Item(0)("DelDetails"), String)
                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat)

                TopMargin = TopMargin + CInt(1.5 * font6.Height + 0.1 * font6.Height) - 5
                e.Graphics.DrawLine(p1, third_vertical_start, TopMargin, RightMargin, TopMargin)

                top2 = TopMargin
                TopMargin = TopMargin + CInt(0.1 * font7.Height)
                second_vertical_start = third_vertical_start + 2

                ' The label is two lines, split by vbCrLf, so its box is two lines of the bold 6
                ' pt font tall.
                GBox1 = New RectangleF(second_vertical_start, TopMargin, 150, 2 * font6b.Height)
                str1 = "The Vehicle Will Be Delivered" & vbCrLf & "With A Safety Standards Certificate:"
                e.Graphics.DrawString(str1, font6b, Brushes.Black, GBox1, myStringFormat)
                second_vertical_start = second_vertical_start + 145
                ' The checkbox row starts 3 below the label's top, so the Yes box sits level with
                ' the first line of the two-line label.
                TopMargin = TopMargin + 3

                ' The Yes/No pair follows the Yes1 control. No is drawn as its inverse, so exactly
                ' one of the two always appears checked.
                If Yes1.Checked = True Then
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/checked.bmp")
                Else
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
                End If
                e.Graphics.DrawImage(CheckmarkImage, second_vertical_start, TopMargin)
                ' Image.Width is the bitmap's width in pixels. It is added directly to page
                ' coordinates to place the "Yes" text just after the box.
                e.Graphics.DrawString("Yes", font7b, Brushes.Black, second_vertical_start + CheckmarkImage.Width + 2, TopMargin)

                ' The certificate label starts 20 past the Yes bitmap's width, measured from the
                ' bitmap's left edge. The "Yes" text falls inside that 20-unit gap.
                second_vertical_start = second_vertical_start + (CheckmarkImage.Width + 20)
                str1 = "Certificate No:"
                BrushSize = e.Graphics.MeasureString(str1, font7b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font7b.Height)
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)
                ' The certificate number is printed under its label, not beside it.
                TopMargin = TopMargin + font7.Height
                ' The certificate number box is 125 wide minus the label's measured width.
                GBox1 = New RectangleF(second_vertical_start, TopMargin, 125 - GBox1.Width, font7.Height)
                str1 = CType(myview.Item(0)("CertNum"), String)
                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)

                second_vertical_start = third_vertical_start + 2
                If Not (Yes1.Checked = True) Then
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/checked.bmp")
                Else
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
                End If
                ' Adding 145 to the reset x puts the No box at the same x as the Yes box above it,
                ' 554 in the Letter example.
                second_vertical_start = second_vertical_start + 145
                ' TopMargin has already moved one line down for the certificate number. The extra
                ' 5 sets the No row just below that number.
                TopMargin = TopMargin + 5
                e.Graphics.DrawImage(CheckmarkImage, second_vertical_start, TopMargin)
                e.Graphics.DrawString("No", font7b, Brushes.Black, second_vertical_start + CheckmarkImage.Width + 2, TopMargin)

                ' Divides the certificate area from the Daily Rental column. It sits 105 past the
                ' No checkbox, about 252 from the right half's start.
                e.Graphics.DrawLine(p1, second_vertical_start + 105, top2, second_vertical_start + 105, TopMargin + 20)

                str1 = "Daily Rental"
                ' The Daily Rental column restarts at the top of this row so that it sits beside
                ' the certificate area.
                TopMargin = top2
                TopMargin = TopMargin + CInt(0.1 * font7.Height)
                ' Moving 110 past the No box, 5 beyond the divider, puts the Daily Rental label at
                ' 664 in the Letter example.
                second_vertical_start = second_vertical_start + 110
                BrushSize = e.Graphics.MeasureString(str1, font7b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font7b.Height)
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)
                ' This box always prints unchecked, and the MTO brand line below is always blank,
                ' so both are left to be filled in by hand.
                CheckmarkImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
                ' The box is drawn directly after the measured label width, with no gap.
                e.Graphics.DrawImage(CheckmarkImage, second_vertical_start + BrushSize.Width, TopMargin)

                TopMargin = TopMargin + CInt(1.5 * font7.Height)
                str1 = "MTO Brand: _______"
                BrushSize = e.Graphics.MeasureString(str1, font7b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font7b.Height)
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)

                ' The bottom of the vehicle box is two 7 pt lines below the top of the MTO row.
                TopMargin = TopMargin + 2 * font7.Height
                e.Graphics.DrawLine(p2, third_vertical_start - 1, TopMargin, RightMargin + 1, TopMargin)

                ' The vehicle box's sides start from the same liney_end as the purchaser box.
                e.Graphics.DrawLine(p2, third_vertical_start, liney_end, third_vertical_start, TopMargin)
                e.Graphics.DrawLine(p2, RightMargin, liney_end, RightMargin, TopMargin)

                TopMargin = TopMargin + CInt(0.1 * font7.Height)

                liney_start = TopMargin

                second_vertical_start = LeftMargin

                ' A 10-unit gap separates the upper boxes from the lower three columns.
                TopMargin = TopMargin + 10
                ' liney_start now marks the insurance box's top line, which is the same y as
                ' Toptop.
                liney_start = TopMargin

                ' Toptop is the y where the three lower columns start. The middle and right
                ' columns reset TopMargin to it, so all three columns share one top edge.
                Toptop = TopMargin
                second_vertical_start = LeftMargin
                ' This is the insurance box's top line. With the overhang it runs from 39 to 311
                ' in the Letter example.
                e.Graphics.DrawLine(p2, LeftMargin - 1, TopMargin, linex_start + 1, TopMargin)

                TopMargin = TopMargin + CInt(0.2 * font7.Height)
                str1 = "INSURANCE INFORMATION"

                ' The heading box is the left column's width (270 in the Letter example), so the
                ' heading is centred over that column.
                GBox1 = New RectangleF(second_vertical_start, TopMargin, second_page, font7.Height)
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat3)
                TopMargin = TopMargin + CInt(1.2 * font7.Height)
                e.Graphics.DrawLine(p2, LeftMargin, TopMargin, linex_start, TopMargin)

                ' The extra 2 drops the first row's text slightly below the 0.1-line padding.
                TopMargin = TopMargin + CInt(0.1 * font7.Height) + 2
                second_vertical_start = LeftMargin

                str1 = " Name of Insurance Company:"
                BrushSize = e.Graphics.MeasureString(str1, font7b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font7b.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)
                ' Value boxes in the left column fill the rest of second_page (270 in the Letter
                ' example), so they stop at linex_start.
                GBox1 = New RectangleF(second_vertical_start, TopMargin, second_page - GBox1.Width, font7.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                str1 = CType(myview.Item(0)("InsName"), String)
                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)

                ' Insurance rows move 1.2 lines from their text start to their row line, less than
                ' the purchaser box's 1.5.
                TopMargin = TopMargin + CInt(1.2 * font7.Height)
                top2 = TopMargin
                e.Graphics.DrawLine(p1, LeftMargin, TopMargin, linex_start, TopMargin)

                TopMargin = TopMargin + CInt(0.2 * font7.Height)
                second_vertical_start = LeftMargin
                str1 = " Policy No.:"
                BrushSize = e.Graphics.MeasureString(str1, font7b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font7b.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)
                ' Policy No. takes a 150-wide cell including its label. Expiry Date follows
                ' directly after it in the same row.
                GBox1 = New RectangleF(second_vertical_start, TopMargin, 150 - GBox1.Width, font7.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                str1 = CType(myview.Item(0)("PolicyNo"), String)
                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)
                ' This separator is only one row tall, from top2 to top2 plus 1.2 text heights.
                e.Graphics.DrawLine(p1, second_vertical_start - 2, top2, second_vertical_start - 2, top2 + CInt(1.2 * font7.Height))

                str1 = "Expiry Date:"
                BrushSize = e.Graphics.MeasureString(str1, font7b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font7b.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, second_page - GBox1.Width, font7.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                str1 = CType(myview.Item(0)("Expiry"), String)
                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)

                TopMargin = TopMargin + CInt(1.2 * font7.Height)
                top2 = TopMargin
                e.Graphics.DrawLine(p1, LeftMargin, TopMargin, linex_start, TopMargin)

                TopMargin = TopMargin + CInt(0.1 * font7.Height) + 3
                second_vertical_start = LeftMargin
                str1 = " Insurance Agent:"
                BrushSize = e.Graphics.MeasureString(str1, font7b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font7b.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)
                ' The agent cell is half of second_page plus 30, which is 165 in the Letter
                ' example.
                GBox1 = New RectangleF(second_vertical_start, TopMargin, second_page / 2 + 30 - GBox1.Width, font7.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                str1 = CType(myview.Item(0)("InsAgent"), String)
                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)

                TopMargin = TopMargin + CInt(1.1 * font7.Height)
                top2 = TopMargin
                e.Graphics.DrawLine(p1, LeftMargin, TopMargin, linex_start, TopMargin)

                TopMargin = TopMargin + CInt(0.1 * font7.Height) + 3
                second_vertical_start = LeftMargin
                str1 = " Phone No.:"
                BrushSize = e.Graphics.MeasureString(str1, font7b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font7b.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, second_page - GBox1.Width, font7.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                str1 = CType(myview.Item(0)("InsTel"), String)
                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)

                second_vertical_start = LeftMargin
                ' The Phone row moves 1.5 lines, leaving more space above the box's closing line
                ' than the other insurance rows.
                TopMargin = TopMargin + CInt(1.5 * font7.Height)
                e.Graphics.DrawLine(p2, LeftMargin - 1, TopMargin, linex_start + 1, TopMargin)
                ' The insurance box's sides run from liney_start, which is its top at Toptop.
                e.Graphics.DrawLine(p2, LeftMargin, liney_start, LeftMargin, TopMargin)
                e.Graphics.DrawLine(p2, linex_start, liney_start, linex_start, TopMargin)

                ' bottom_line is first set here, at the insurance box's bottom. It is reassigned
                ' at the end of the left column, and that later value is the one the final closing
                ' rule uses.
                bottom_line = TopMargin
                ' liney_end marks the top of the trade-in box and is used for that box's right
                ' side.
                liney_end = TopMargin

                ' This draws the insurance box's bottom line again as the trade-in box's top, so
                ' the two boxes share one edge.
                e.Graphics.DrawLine(p2, LeftMargin - 1, TopMargin, linex_start + 1, TopMargin)

                TopMargin = TopMargin + CInt(0.2 * font7b.Height)
                str1 = "VEHICLE TO BE TRADED IN"
                GBox1 = New RectangleF(second_vertical_start, TopMargin, second_page, font7.Height)
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat3)
                TopMargin = TopMargin + CInt(1.2 * font7b.Height)
                e.Graphics.DrawLine(p2, LeftMargin, TopMargin, linex_start, TopMargin)

                top2 = TopMargin
                TopMargin = TopMargin + CInt(0.2 * font7b.Height)

                str1 = " Year:"
                BrushSize = e.Graphics.MeasureString(str1, font7b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font7b.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)
                ' The trade-in vehicle row uses fixed cells of 65, 95 and 120, each including its
                ' label.
                GBox1 = New RectangleF(second_vertical_start, TopMargin, 65 - GBox1.Width, font7.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                ' Trade-in values come from the t-prefixed columns, which are separate from the
                ' main vehicle's columns.
                str1 = CType(myview.Item(0)("tYear"), String)
                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)
                e.Graphics.DrawLine(p1, second_vertical_start - 2, top2, second_vertical_start - 2, TopMargin + CInt(1.1 * font7.Height))

                str1 = "Make:"
                BrushSize = e.Graphics.MeasureString(str1, font7b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font7b.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, 95 - GBox1.Width, font7.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                str1 = CType(myview.Item(0)("tMake"), String)
                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)
                e.Graphics.DrawLine(p1, second_vertical_start - 2, top2, second_vertical_start - 2, TopMargin + CInt(1.1 * font7.Height))

                str1 = "Model:"
                BrushSize = e.Graphics.MeasureString(str1, font7b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font7b.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, 120 - GBox1.Width, font7.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                str1 = CType(myview.Item(0)("tModel"), String)
                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)

                TopMargin = TopMargin + CInt(1.2 * font7.Height)
                e.Graphics.DrawLine(p1, LeftMargin, TopMargin, linex_start, TopMargin)

                top2 = TopMargin
                TopMargin = TopMargin + CInt(0.2 * font7.Height)

                second_vertical_start = LeftMargin
                str1 = " Trim Level:"
                BrushSize = e.Graphics.MeasureString(str1, font7b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font7b.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)
                ' Trim Level takes 120 and Colour takes 181, each including its label.
                GBox1 = New RectangleF(second_vertical_start, TopMargin, 120 - GBox1.Width, font7.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                str1 = CType(myview.Item(0)("tTrimLevel"), String)
                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)
                e.Graphics.DrawLine(p1, second_vertical_start - 2, top2, second_vertical_start - 2, TopMargin + CInt(1.1 * font7.Height))

                str1 = " Colour:"
                BrushSize = e.Graphics.MeasureString(str1, font7b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font7b.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, 181 - GBox1.Width, font7.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                str1 = CType(myview.Item(0)("tColour"), String)
                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)

                TopMargin = TopMargin + CInt(1.1 * font7.Height)
                e.Graphics.DrawLine(p1, LeftMargin, TopMargin, linex_start, TopMargin)

                TopMargin = TopMargin + CInt(0.2 * font7.Height)

                second_vertical_start = LeftMargin
                ' The 5 pt note is centred in a box of its own measured width, starting 15 in from
                ' the left edge.
                str1 = "(Details of Trade-in see attached Appraisal Form)"
                BrushSize = e.Graphics.MeasureString(str1, font5)
                GBox1 = New RectangleF(second_vertical_start + 15, TopMargin, BrushSize.Width, font5.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                e.Graphics.DrawString(str1, font5, Brushes.Black, GBox1, myStringFormat3)
                top2 = TopMargin
                ' The rows below are indented 2 from the column's left edge.
                second_vertical_start = LeftMargin + 2

                TopMargin = TopMargin + CInt(1.1 * font7.Height) + 2
                str1 = "VIN #:"
                BrushSize = e.Graphics.MeasureString(str1, font7b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font7b.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)
                ' The trade-in VIN prints as plain text in a 182-wide cell, not in the
                ' per-character grid used for the main vehicle's VIN.
                GBox1 = New RectangleF(second_vertical_start, TopMargin, 182 - GBox1.Width, font7.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                str1 = CType(myview.Item(0)("tVIN"), String)
                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)
                TopMargin = TopMargin + CInt(1.1 * font7.Height)
                e.Graphics.DrawLine(p1, LeftMargin, TopMargin, linex_start, TopMargin)

                TopMargin = TopMargin + CInt(0.2 * font7.Height) + 1
                second_vertical_start = LeftMargin + 2
                str1 = "Exact Distance The Vehicle Has Travelled:"
                BrushSize = e.Graphics.MeasureString(str1, font7b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font7b.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)

                ' The odometer value goes on its own line under the label, so the label can use
                ' the column's full width.
                second_vertical_start = LeftMargin + 2
                TopMargin = TopMargin + CInt(1.2 * font7.Height) + 1
                ' The value box is 350 wide minus the width of the label measured just above.
                GBox1 = New RectangleF(second_vertical_start, TopMargin, 350 - GBox1.Width, font7.Height)
                str1 = CType(myview.Item(0)("tOdometer"), String)
                ' The trade-in unit comes from the tKM control, separately from the main vehicle's
                ' unit.
                If tKM.Checked = True Then
                    str1 = str1 + " KMS"
                Else
                    str1 = str1 + " Miles"
                End If
                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)
                TopMargin = TopMargin + CInt(1.1 * font7.Height)
                e.Graphics.DrawLine(p1, LeftMargin, TopMargin, linex_start, TopMargin)
                top2 = TopMargin

                second_vertical_start = LeftMargin + 2
                TopMargin = TopMargin + CInt(0.1 * font7.Height)

                top2 = TopMargin
                second_vertical_start = LeftMargin + 2

                str1 = "Is there a lien against this vehicle?"
                BrushSize = e.Graphics.MeasureString(str1, font7b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font7b.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)

                ' The checkbox row is indented 4. The two GST rows below keep this same x for
                ' their boxes.
                second_vertical_start = LeftMargin + 4
                TopMargin = TopMargin + CInt(1.1 * font7.Height) + 1
                GBox1 = New RectangleF(second_vertical_start, TopMargin, 350 - GBox1.Width, font7.Height)
                ' The lien Yes/No pair follows the tLienYes control, with No drawn as its inverse.
                If tLienYes.Checked = True Then
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/checked.bmp")
                Else
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
                End If
                e.Graphics.DrawImage(CheckmarkImage, second_vertical_start, TopMargin)
                e.Graphics.DrawString("Yes", font7, Brushes.Black, second_vertical_start + CheckmarkImage.Width + 2, TopMargin)

                If Not (tLienYes.Checked = True) Then
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/checked.bmp")
                Else
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
                End If
                ' The No box sits 50 to the right of the Yes box, with its text 2 past the bitmap.
                e.Graphics.DrawImage(CheckmarkImage, second_vertical_start + 50, TopMargin)
                e.Graphics.DrawString("No", font7, Brushes.Black, second_vertical_start + CheckmarkImage.Width + 52, TopMargin)
                ' The lien row moves 1.5 lines, taller than the 1.1 used by the GST rows that
                ' follow.
                TopMargin = TopMargin + CInt(1.5 * font7.Height) + 1
                e.Graphics.DrawLine(p1, LeftMargin, TopMargin, linex_start, TopMargin)
                top2 = TopMargin

                TopMargin = TopMargin + CInt(0.1 * font7.Height) + 1
                ' GSTNonReg from the row drives this box. The registrant box below uses Not on the
                ' same column, so exactly one of the two appears checked.
                If CType(myview.Item(0)("GSTNonReg"), Boolean) = True Then
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/checked.bmp")
                Else
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
                End If
                ' x is still LeftMargin + 4 from the lien row, so this box lines up under the lien
                ' boxes.
                e.Graphics.DrawImage(CheckmarkImage, second_vertical_start, TopMargin)
                ' The label starts 2 units past the bitmap's width.
                second_vertical_start = second_vertical_start + (CheckmarkImage.Width + 2)

                str1 = "GST/HST Non-Registrant"

                BrushSize = e.Graphics.MeasureString(str1, font7b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font7b.Height)
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)
                second_vertical_start = second_vertical_start + (GBox1.Width + 20)

                TopMargin = TopMargin + CInt(1.1 * font7.Height) + 1
                e.Graphics.DrawLine(p1, LeftMargin, TopMargin, linex_start, TopMargin)
                top2 = TopMargin

                TopMargin = TopMargin + CInt(0.1 * font7.Height) + 1

                ' The registrant row sets x back to the same indent, so the two GST boxes line up.
                second_vertical_start = LeftMargin + 4
                ' The GSTNonReg field is negated here without CType. A True value leaves the
                ' registrant box unchecked, and a False value checks it.
                If Not myview.Item(0)("GSTNonReg") Then
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/checked.bmp")
                Else
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
                End If
                e.Graphics.DrawImage(CheckmarkImage, second_vertical_start, TopMargin)
                second_vertical_start = second_vertical_start + (CheckmarkImage.Width + 2)

                str1 = "GST/HST Registrant/GST/HST Reg. No:"
                BrushSize = e.Graphics.MeasureString(str1, font7b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font7b.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)
                ' The registration number fills what is left of the column's width after the
                ' label.
                GBox1 = New RectangleF(second_vertical_start, TopMargin, second_page - GBox1.Width, font7.Height)

                second_vertical_start = second_vertical_start + GBox1.Width
                str1 = CType(myview.Item(0)("GSTRegNo"), String)
                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)

                second_vertical_start = first_middle - CInt(RightColumn / 4)

                TopMargin = TopMargin + CInt(1.1 * font7.Height) + 1
                e.Graphics.DrawLine(p1, LeftMargin, TopMargin, linex_start, TopMargin)
                top2 = TopMargin

                TopMargin = TopMargin + CInt(0.1 * font7.Height) + 1

                second_vertical_start = LeftMargin + 2
                str1 = "GST/HST Payable On Trade-In:"
                BrushSize = e.Graphics.MeasureString(str1, font7b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font7b.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, second_page - GBox1.Width, font7.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                ' The trade-in GST is joined as stored, without the Format call used in the
                ' settlement column. It prints in the column's default text form rather than with
                ' a fixed two decimals.
                str1 = " $" & myview.Item(0)("GSTPayable")
                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)

                TopMargin = TopMargin + CInt(1.1 * font7.Height) + 1

                ' Closes the trade-in box. Its left side is drawn from liney_start, so it runs
                ' over the insurance box's left edge.
                e.Graphics.DrawLine(p2, LeftMargin - 1, TopMargin, linex_start + 1, TopMargin)
                e.Graphics.DrawLine(p2, linex_start, liney_end, linex_start, TopMargin)
                e.Graphics.DrawLine(p2, LeftMargin, liney_start, LeftMargin, TopMargin)
                ' Both markers move to the trade-in box's bottom, which is also the comments box's
                ' top.
                liney_end = TopMargin
                liney_start = TopMargin

                second_vertical_start = LeftMargin
                e.Graphics.DrawLine(p2, LeftMargin - 1, TopMargin, linex_start + 1, TopMargin)

                TopMargin = TopMargin + CInt(0.2 * font7.Height)
                str1 = "COMMENTS"

                GBox1 = New RectangleF(second_vertical_start, TopMargin, second_page, font7.Height)
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat3)
                TopMargin = TopMargin + CInt(1.2 * font7.Height)
                e.Graphics.DrawLine(p2, LeftMargin, TopMargin, linex_start, TopMargin)

                TopMargin = TopMargin + CInt(0.1 * font7.Height) + 2
                str1 = "Identify any items, inducements or specific repairs included in the sale price and indicate retail value of items or inducements."

                ' The instruction text is centred in a box two 7 pt lines tall. Any text beyond
                ' that is clipped.
                GBox1 = New RectangleF(second_vertical_start, TopMargin, second_page, font7.Height * 2)
                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat3)
                ' The cursor moves 2.2 lines past the start of the two-line instruction box.
                TopMargin = TopMargin + CInt(2.2 * font7.Height)

                str1 = CType(myview.Item(0)("Comments"), String)

                ' Comments get a fixed box of six 7 pt lines plus 15. Longer text is clipped by
                ' the layout rectangle, and the cursor moves a fixed 8.5 small-font heights
                ' whatever the length.
                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, second_page, 6 * font7.Height + 15)
                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)
                TopMargin = TopMargin + CInt(8.5 * font6.Height)

                e.Graphics.DrawLine(p2, LeftMargin - 1, TopMargin, linex_start + 1, TopMargin)
                TopMargin = TopMargin + font6.Height
                str1 = "CUSTOMER HAS RECEIVED A DISCLOSURE STATEMENT (If Applicable)__________________."

                ' The disclosure line, with its blank for initials, gets a box two 6 pt lines
                ' tall.
                GBox1 = New RectangleF(second_vertical_start, TopMargin, second_page, 2 * font6.Height)
                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat)

                ' The cursor moves two 7 pt lines, slightly more than the two 6 pt lines of the
                ' box, which leaves a small gap before the rule.
                TopMargin = TopMargin + 2 * font7.Height
                e.Graphics.DrawLine(p2, LeftMargin - 1, TopMargin, linex_start + 1, TopMargin)
                TopMargin = TopMargin + CInt(0.1 * font7.Height) + 2

                str1 = "Manufacturer participates in Canadian Motor Vehicle Arbitration Plan (CAMVAP)"
                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, second_page, font7.Height * 2)

                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)
                TopMargin = TopMargin + CInt(2.1 * font7.Height)
                str1 = "(See applicable statement on page 2)"

                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, second_page, font7.Height * 2)

                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat)

                TopMargin = TopMargin + CInt(1.1 * font7.Height) + 2

                ' The CAMVAP pair follows the CAMVAPYes control, with No drawn as its inverse.
                If CAMVAPYes.Checked = True Then
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/checked.bmp")
                Else
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
                End If
                ' Yes is drawn at +4 with its text just past the bitmap. No is at +70, with its
                ' text at the bitmap width plus 72.
                e.Graphics.DrawImage(CheckmarkImage, second_vertical_start + 4, TopMargin)
                e.Graphics.DrawString("Yes", font7, Brushes.Black, second_vertical_start + CheckmarkImage.Width + 5, TopMargin)

                If Not (CAMVAPYes.Checked = True) Then
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/checked.bmp")
                Else
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
                End If
                e.Graphics.DrawImage(CheckmarkImage, second_vertical_start + 70, TopMargin)
                e.Graphics.DrawString("No", font7, Brushes.Black, second_vertical_start + CheckmarkImage.Width + 72, TopMargin)

                TopMargin = TopMargin + CInt(1.2 * font7.Height) + 1
                ' This rule closes the comments box, and the privacy box's top is drawn at the
                ' same y.
                e.Graphics.DrawLine(p2, LeftMargin - 1, TopMargin, linex_start + 1, TopMargin)
                ' The box's sides run from liney_start, which is the top of the comments section.
                e.Graphics.DrawLine(p2, LeftMargin, liney_start, LeftMargin, TopMargin)
                e.Graphics.DrawLine(p2, linex_start, liney_start, linex_start, TopMargin)
                ' liney_start moves to this line so the privacy box's sides start here.
                liney_start = TopMargin

                second_vertical_start = LeftMargin
                e.Graphics.DrawLine(p2, LeftMargin - 1, TopMargin, linex_start + 1, TopMargin)

                TopMargin = TopMargin + CInt(0.2 * font7.Height)
                str1 = "PRIVACY STATEMENT"

                GBox1 = New RectangleF(second_vertical_start, TopMargin, second_page, font7.Height)
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat3)
                TopMargin = TopMargin + CInt(1.2 * font7.Height)
                e.Graphics.DrawLine(p2, LeftMargin, TopMargin, linex_start, TopMargin)

                TopMargin = TopMargin + CInt(0.1 * font7.Height) + 2
                second_vertical_start = LeftMargin

                ' The statement is built in pieces and drawn into a five-line box. Extra words
                ' beyond five lines would be clipped.
                str1 = "By signing this contract you consent to the dealer contacting"
                str1 = str1 & " you in the future and to the sharing of information"
                str1 = str1 & " with associated businesses so that they may provide you with timely"
                str1 = str1 & " information about their services.  You may withdraw your consent in writing at any time."

                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, second_page, font7.Height * 5)
                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat)

                ' The cursor moves 5.1 lines, just past the five-line statement box.
                TopMargin = TopMargin + CInt(5.1 * font7.Height) + 1
                e.Graphics.DrawLine(p2, LeftMargin - 1, TopMargin, linex_start + 1, TopMargin)
                ' The privacy box's sides run from liney_start, which was set at the comments
                ' box's bottom.
                e.Graphics.DrawLine(p2, LeftMargin, liney_start, LeftMargin, TopMargin)
                e.Graphics.DrawLine(p2, linex_start, liney_start, linex_start, TopMargin)

                liney_start = TopMargin

                second_vertical_start = LeftMargin
                e.Graphics.DrawLine(p2, LeftMargin - 1, TopMargin, linex_start + 1, TopMargin)

                TopMargin = TopMargin + CInt(0.2 * font7.Height)
                str1 = "SALESPERSON SIGNATURE"

                GBox1 = New RectangleF(second_vertical_start, TopMargin, second_page, font7.Height)
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat3)
                TopMargin = TopMargin + CInt(1.2 * font7.Height)
                e.Graphics.DrawLine(p2, LeftMargin, TopMargin, linex_start, TopMargin)

                TopMargin = TopMargin + CInt(0.1 * font7.Height) + 2

                second_vertical_start = LeftMargin
                str1 = "Salesperson's Name:"
                BrushSize = e.Graphics.MeasureString(str1, font7b)
                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, BrushSize.Width, font7b.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)
                ' The name's width comes from third_page2 (200 in the Letter example), the
                ' settlement column's width, minus the label.
                GBox1 = New RectangleF(second_vertical_start, TopMargin, third_page2 - GBox1.Width - 2, font6.Height)
                str1 = CType(myview.Item(0)("SalespersonName"), String)
                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)

                TopMargin = TopMargin + CInt(1.1 * font7.Height)
                top2 = TopMargin
                e.Graphics.DrawLine(p1, LeftMargin, TopMargin, linex_start, TopMargin)

                TopMargin = TopMargin + CInt(0.1 * font7.Height) + 1

                second_vertical_start = LeftMargin
                str1 = "Registration No:"
                BrushSize = e.Graphics.MeasureString(str1, font7b)
                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, BrushSize.Width, font7b.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)
                ' The registration number uses the same width rule as the name above, based on
                ' third_page2 minus the label.
                GBox1 = New RectangleF(second_vertical_start, TopMargin, third_page2 - GBox1.Width - 2, font7.Height)
                str1 = CType(myview.Item(0)("RegNo"), String)
                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)

                TopMargin = TopMargin + CInt(1.1 * font7.Height)
                e.Graphics.DrawLine(p1, LeftMargin, TopMargin, linex_start, TopMargin)

                TopMargin = TopMargin + CInt(0.1 * font7.Height) + 15

                second_vertical_start = LeftMargin

                ' The signature line sits 15 below the last row, leaving space to sign above it.
                e.Graphics.DrawLine(p1, LeftMargin + 2, TopMargin, linex_start - 2, TopMargin)
                TopMargin = TopMargin + 3
                str1 = "Salesperson's Signature"
                ' The caption is drawn in 5 pt, 3 units below the signature line.
                e.Graphics.DrawString(str1, font5, Brushes.Black, LeftMargin + 2, TopMargin, myStringFormat)

                ' 1.6 lines of 5 pt close the signature box just under the caption.
                TopMargin = TopMargin + CInt(1.6 * font5.Height)
                e.Graphics.DrawLine(p2, LeftMargin - 1, TopMargin, linex_start + 1, TopMargin)
                e.Graphics.DrawLine(p2, LeftMargin, liney_start, LeftMargin, TopMargin)
                e.Graphics.DrawLine(p2, linex_start, liney_start, linex_start, TopMargin)
                liney_start = TopMargin

                second_vertical_start = LeftMargin
                e.Graphics.DrawLine(p2, LeftMargin - 1, TopMargin, linex_start + 1, TopMargin)

                TopMargin = TopMargin + CInt(0.2 * font7.Height)
                str1 = "VENDOR'S ACCEPTANCE"

                GBox1 = New RectangleF(second_vertical_start, TopMargin, second_page, font7.Height)
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat3)
                TopMargin = TopMargin + CInt(1.2 * font7.Height)
                e.Graphics.DrawLine(p2, LeftMargin, TopMargin, linex_start, TopMargin)

                TopMargin = TopMargin + CInt(0.1 * font7.Height) + 2

                second_vertical_start = LeftMargin
                str1 = " Dealer Registration No:"
                BrushSize = e.Graphics.MeasureString(str1, font7b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font7b.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, second_page - GBox1.Width, font7.Height)

                second_vertical_start = second_vertical_start + GBox1.Width
                ' The number printed is the row's DealerRegNo column, not the DealerRegNo text
                ' box, so it shows whatever the row holds at print time.
                str1 = CType(myview.Item(0)("DealerRegNo"), String)
                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)

                TopMargin = TopMargin + CInt(1.1 * font7.Height)
                e.Graphics.DrawLine(p1, LeftMargin, TopMargin, linex_start, TopMargin)

                TopMargin = TopMargin + CInt(0.1 * font7.Height)

                second_vertical_start = LeftMargin
                str1 = " Name of Official:"
                BrushSize = e.Graphics.MeasureString(str1, font7b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font7b.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, second_page - GBox1.Width, font7.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                str1 = CType(myview.Item(0)("NameOfficial"), String)
                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)

                TopMargin = TopMargin + CInt(1.1 * font7.Height)
                e.Graphics.DrawLine(p1, LeftMargin, TopMargin, linex_start, TopMargin)

                TopMargin = TopMargin + CInt(0.1 * font7.Height)

                second_vertical_start = LeftMargin
                str1 = " Acceptor's Registration No:"
                BrushSize = e.Graphics.MeasureString(str1, font7b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font7b.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, second_page - GBox1.Width, font7.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                str1 = CType(myview.Item(0)("AcceptorRegNo"), String)
                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)

                TopMargin = TopMargin + CInt(1.1 * font7.Height)
                top2 = TopMargin
                e.Graphics.DrawLine(p1, LeftMargin, TopMargin, linex_start, TopMargin)

                TopMargin = TopMargin + CInt(0.1 * font7.Height)

                second_vertical_start = LeftMargin
                str1 = " Title:"
                BrushSize = e.Graphics.MeasureString(str1, font7b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font7b.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)
                ' The Title cell is half the column (135 in the Letter example), including its
                ' label. Date follows directly after it in the same row.
                GBox1 = New RectangleF(second_vertical_start, TopMargin, second_page / 2 - GBox1.Width, font7.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                str1 = CType(myview.Item(0)("Title"), String)
                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)
                ' This separator is one row tall, from top2 down 1.2 lines, the same as the Policy
                ' No. separator.
                e.Graphics.DrawLine(p1, second_vertical_start - 2, top2, second_vertical_start - 2, top2 + CInt(1.2 * font7.Height))

                str1 = "Date:"
                BrushSize = e.Graphics.MeasureString(str1, font7b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font7b.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, second_page - GBox1.Width, font7.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                str1 = CType(myview.Item(0)("AcceptDate"), String)
                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)

                TopMargin = TopMargin + CInt(1.1 * font7.Height)
                e.Graphics.DrawLine(p1, LeftMargin, TopMargin, linex_start, TopMargin)

                TopMargin = TopMargin + CInt(0.1 * font7.Height) + 15

                second_vertical_start = LeftMargin
                ' The acceptance line sits 15 below the last row and spans x 42 to 308 in the
                ' Letter example.
                e.Graphics.DrawLine(p1, LeftMargin + 2, TopMargin, linex_start - 2, TopMargin)
                TopMargin = TopMargin + 3
                str1 = "This offer is not binding unless accepted by vendor"
                ' With Center alignment at a point, the text is centred on LeftMargin +
                ' second_page / 2, which is 175 in the Letter example.
                e.Graphics.DrawString(str1, font5, Brushes.Black, LeftMargin + second_page / 2, TopMargin, myStringFormat3)

                TopMargin = TopMargin + CInt(1.6 * font5.Height)
                ' These three lines close the vendor box, the last box in the left column. Its
                ' sides run from liney_start, which is the signature box's bottom.
                e.Graphics.DrawLine(p2, LeftMargin - 1, TopMargin, linex_start + 1, TopMargin)
                e.Graphics.DrawLine(p2, LeftMargin, liney_start, LeftMargin, TopMargin)
                e.Graphics.DrawLine(p2, linex_start, liney_start, linex_start, TopMargin)

                ' bottom_line is the bottom of the left column. The closing lines at the end of
                ' the page are drawn at this y across the middle and right columns, so the left
                ' column sets the bottom of the form.
                bottom_line = TopMargin
                ' The middle column starts again at the same y as the insurance box.
                TopMargin = Toptop
                liney_start = TopMargin

                ' linex_start2 equals linex_start, so the right edge of each left-column box is
                ' also the left edge of the middle column.
                second_vertical_start = linex_start2
                ' This is the guaranty box's top line, extending one unit past each column edge.
                e.Graphics.DrawLine(p2, linex_start2 - 1, TopMargin, linex_end + 1, TopMargin)

                TopMargin = TopMargin + CInt(0.2 * font7.Height)
                str1 = "DEALER GUARANTY"

                ' The heading is centred over the middle column's width, 255 in the Letter
                ' example.
                GBox1 = New RectangleF(second_vertical_start, TopMargin, second_page2, font7.Height)
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat3)
                TopMargin = TopMargin + CInt(1.2 * font7.Height)
                e.Graphics.DrawLine(p2, linex_start2, TopMargin, linex_end, TopMargin)

                TopMargin = TopMargin + CInt(0.2 * font7.Height) + 2

                ' The leading spaces indent both lines of the question inside its box.
                str1 = "  Is there a dealer guaranty on this" & vbCrLf & "  vehicle? If Yes, complete this section."
                BrushSize = e.Graphics.MeasureString(str1, font6b)
                ' BrushSize already covers both lines of the label, and the box is made twice that
                ' height.
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, 2 * BrushSize.Height)

                ' The Yes box starts 2 past the question's measured width.
                second_vertical_start = second_vertical_start + (GBox1.Width + 2)
                e.Graphics.DrawString(str1, font6b, Brushes.Black, GBox1, myStringFormat)

                ' The Yes/No boxes follow the GuarYes control, but the days/KM text below follows
                ' the row's DealerGuar column. The two are read separately.
                If GuarYes.Checked = True Then
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/checked.bmp")
                Else
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
                End If
                ' Yes is drawn 3 below the row top and No 4 below, so the two boxes differ in
                ' height on the page by one unit.
                e.Graphics.DrawImage(CheckmarkImage, second_vertical_start, TopMargin + 3)
                e.Graphics.DrawString("Yes", font7b, Brushes.Black, second_vertical_start + CheckmarkImage.Width + 2, TopMargin + 3)

                ' No starts 30 past the Yes bitmap's width, leaving room for the "Yes" text
                ' between them.
                second_vertical_start = second_vertical_start + (CheckmarkImage.Width + 30)
                If Not (GuarYes.Checked = True) Then
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/checked.bmp")
                Else
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
                End If
                e.Graphics.DrawImage(CheckmarkImage, second_vertical_start, TopMargin + 4)
                e.Graphics.DrawString("No", font7b, Brushes.Black, second_vertical_start + CheckmarkImage.Width + 2, TopMargin + 4)

                ' 2.3 bold 6 pt lines cover the two-line question before the row line.
                TopMargin = TopMargin + CInt(2.3 * font6b.Height)
                e.Graphics.DrawLine(p1, linex_start2, TopMargin, linex_end, TopMargin)

                TopMargin = TopMargin + CInt(0.3 * font6b.Height)

                second_vertical_start = linex_start2
                If CType(myview.Item(0)("DealerGuar"), Boolean) = True Then
                    ' With GuarDays 30 and GuarKM 2000, this prints "30 Days or 2000 KM", centred
                    ' across the column.
                    str1 = CType(myview.Item(0)("GuarDays") & " Days or " & myview.Item(0)("GuarKM") & " KM", String)
                Else
                    ' An empty string keeps the row's spacing even when there is no guaranty, so
                    ' the rows below stay in place.
                    str1 = ""
                End If
                GBox1 = New RectangleF(second_vertical_start, TopMargin, second_page2, font7b.Height)

                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat3)
                TopMargin = TopMargin + CInt(1.0 * font7.Height)

                If CType(myview.Item(0)("DealerGuar"), Boolean) = True Then
                    str1 = "(whichever comes first)"
                Else
                    str1 = ""
                End If

                GBox1 = New RectangleF(second_vertical_start, TopMargin, second_page2, font6.Height)

                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat3)

                TopMargin = TopMargin + CInt(1.1 * font6.Height)

                second_vertical_start = linex_start2

                str1 = "Description"

                ' The Description label is drawn at a point 3 in from the column's left edge.
                e.Graphics.DrawString(str1, font7b, Brushes.Black, second_vertical_start + 3, TopMargin, myStringFormat)
                TopMargin = TopMargin + font7.Height

                str1 = CType(myview.Item(0)("GuarDescr"), String)

                ' The description gets four 7 pt lines. Any text beyond that is clipped.
                GBox1 = New RectangleF(second_vertical_start + 3, TopMargin, second_page2 - 3, 4 * font7.Height)
                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)

                ' The cursor moves 4.1 lines past the four-line description box.
                TopMargin = TopMargin + CInt(4.1 * font7.Height)
                ' The guaranty box's sides run from liney_start, which is Toptop at this point.
                e.Graphics.DrawLine(p2, linex_start2, liney_start, linex_start2, TopMargin)
                e.Graphics.DrawLine(p2, linex_end, liney_start, linex_end, TopMargin)

                TopMargin = TopMargin + CInt(0.1 * font7.Height)

                ' liney_start moves to the guaranty box's bottom, which becomes the warranty box's
                ' top.
                liney_start = TopMargin
                second_vertical_start = linex_start2

                e.Graphics.DrawLine(p2, linex_start2 - 1, TopMargin, linex_end + 1, TopMargin)

                TopMargin = TopMargin + CInt(0.2 * font7.Height)

                str1 = "THIRD-PARTY WARRANTY"

                GBox1 = New RectangleF(second_vertical_start, TopMargin, second_page2, font7.Height)
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat3)

                TopMargin = TopMargin + CInt(1.2 * font7.Height)
                e.Graphics.DrawLine(p2, linex_start2, TopMargin, linex_end, TopMargin)

                TopMargin = TopMargin + CInt(0.2 * font7.Height) + 2
                str1 = "  Is there a third-party warranty on this" & vbCrLf & "  vehicle? If Yes, complete this section."

                BrushSize = e.Graphics.MeasureString(str1, font6b)
                ' As with the guaranty question, the box is twice the measured height of the
                ' two-line label.
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, 2 * BrushSize.Height)

                second_vertical_start = second_vertical_start + (GBox1.Width + 2)
                e.Graphics.DrawString(str1, font6b, Brushes.Black, GBox1, myStringFormat)

                If WarrYes.Checked = True Then
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/checked.bmp")
                Else
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
                End If
                e.Graphics.DrawImage(CheckmarkImage, second_vertical_start, TopMargin + 3)
                e.Graphics.DrawString("Yes", font7b, Brushes.Black, second_vertical_start + CheckmarkImage.Width + 2, TopMargin + 3)

                second_vertical_start = second_vertical_start + (CheckmarkImage.Width + 30)
                If Not (WarrYes.Checked = True) Then
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/checked.bmp")
                Else
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
                End If
                e.Graphics.DrawImage(CheckmarkImage, second_vertical_start, TopMargin + 4)
                e.Graphics.DrawString("No", font7b, Brushes.Black, second_vertical_start + CheckmarkImage.Width + 2, TopMargin + 4)

                TopMargin = TopMargin + CInt(2.3 * font6b.Height)
                e.Graphics.DrawLine(p1, linex_start2, TopMargin, linex_end, TopMargin)

                TopMargin = TopMargin + CInt(0.3 * font6b.Height)

                second_vertical_start = linex_start2

                str1 = "  Retail value if included in " & vbCrLf & "  vehicle selling price:"
                BrushSize = e.Graphics.MeasureString(str1, font6b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, 2 * BrushSize.Height)


                ' The retail value starts 2 past the label box.
                second_vertical_start = second_vertical_start + (GBox1.Width + 2)

                e.Graphics.DrawString(str1, font6b, Brushes.Black, GBox1, myStringFormat)

                ' This format has no thousands separator. For example, 1234.5 prints as
                ' "$1234.50".
                str1 = Format(myview.Item(0)("WarrRetailValue"), "$0.00")
                ' The value is drawn at a point rather than in a box, 3 below the row top, so it
                ' is neither wrapped nor clipped.
                e.Graphics.DrawString(str1, font7b, Brushes.Black, second_vertical_start + 2, TopMargin + 3)

                ' 2.1 lines cover the two-line label.
                TopMargin = TopMargin + CInt(2.1 * font7.Height)

                second_vertical_start = linex_start2
                ' The warranty's days/KM text follows the row's Warr column, while the Yes/No
                ' boxes above follow the WarrYes control.
                If CType(myview.Item(0)("Warr"), Boolean) = True Then
                    ' With WarrDays 90 and WarrKM 5000, this prints "90 Days or 5000 KM".
                    str1 = CType(myview.Item(0)("WarrDays") & " Days or " & myview.Item(0)("WarrKM") & " KM", String)
                Else
                    str1 = ""
                End If
                GBox1 = New RectangleF(second_vertical_start, TopMargin, second_page2, font7b.Height)
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat3)
                TopMargin = TopMargin + CInt(1.0 * font7.Height)

                If CType(myview.Item(0)("Warr"), Boolean) = True Then
                    str1 = "(whichever comes first)"
                Else
                    str1 = ""
                End If

                GBox1 = New RectangleF(second_vertical_start, TopMargin, second_page2, font6.Height)
                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat3)
                TopMargin = TopMargin + CInt(1.1 * font6.Height)
                second_vertical_start = linex_start2

                str1 = " Company:"

                BrushSize = e.Graphics.MeasureString(str1, font7b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, font7b.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)
                ' The Company value box's width is computed from second_page, the left column's
                ' 270, rather than from the middle column's 255.
                GBox1 = New RectangleF(second_vertical_start, TopMargin, second_page - GBox1.Width, font7.Height)

                second_vertical_start = second_vertical_start + GBox1.Width
                str1 = CType(myview.Item(0)("WarrCompany"), String)

                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)

                TopMargin = TopMargin + CInt(1.1 * font7.Height)
                second_vertical_start = linex_start2
                str1 = "Description"

                e.Graphics.DrawString(str1, font7b, Brushes.Black, second_vertical_start + 3, TopMargin, myStringFormat)
                TopMargin = TopMargin + font7.Height

                str1 = CType(myview.Item(0)("WarrDescr"), String)

                GBox1 = New RectangleF(second_vertical_start + 3, TopMargin, second_page2 - 3, 4 * font7.Height)
                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)

                ' The cursor moves 3.1 lines here, compared with 4.1 after the guaranty
                ' description, so the warranty box closes one line sooner.
                TopMargin = TopMargin + CInt(3.1 * font7.Height)

                e.Graphics.DrawLine(p2, linex_start2, liney_start, linex_start2, TopMargin)
                e.Graphics.DrawLine(p2, linex_end, liney_start, linex_end, TopMargin)

                TopMargin = TopMargin + CInt(0.1 * font7.Height)

                ' liney_start moves to the warranty box's bottom, which is the financing box's
                ' top.
                liney_start = TopMargin

                second_vertical_start = linex_start2
                e.Graphics.DrawLine(p2, linex_start2 - 1, TopMargin, linex_end + 1, TopMargin)

                TopMargin = TopMargin + CInt(0.2 * font7.Height)
                str1 = "TERMS OF FINANCING"

                GBox1 = New RectangleF(second_vertical_start, TopMargin, second_page2, font7b.Height)
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat3)

                TopMargin = TopMargin + CInt(1.2 * font7b.Height)
                ' top2 is set on the heading rule, where the first financing row's divider starts.
                top2 = TopMargin
                e.Graphics.DrawLine(p2, linex_start2, TopMargin, linex_end, TopMargin)

                TopMargin = TopMargin + CInt(0.2 * font7.Height) + 2

                str1 = " Amount of Payments:"
                BrushSize = e.Graphics.MeasureString(str1, font6b)
                ' The label box is exactly the label's measured size in bold 6 pt.
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, BrushSize.Height)

                second_vertical_start = second_vertical_start + GBox1.Width

                e.Graphics.DrawString(str1, font6b, Brushes.Black, GBox1, myStringFormat)

                ' Positive amounts print as "$1,234.50" and negative ones in parentheses, such as
                ' "($250.00)".
                str1 = Format(myview.Item(0)("AmountPayments"), "$###,##0.00;($###,##0.00)")
                ' This box is half the column (127.5) minus the label width plus 10. A label
                ' measuring 60 leaves an amount box 77.5 wide.
                GBox1 = New RectangleF(second_vertical_start, TopMargin, second_page2 / 2 - BrushSize.Width + 10, font7b.Height)

                ' The next cell starts 10 past the end of the amount box.
                second_vertical_start = second_vertical_start + (GBox1.Width + 10)

                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)

                ' The divider sits 2 units left of the next cell's start, the same convention as
                ' the row separators above.
                e.Graphics.DrawLine(p1, second_vertical_start - 2, top2, second_vertical_start - 2, top2 + CInt(1.5 * font7.Height) + 2)

                str1 = " No.of Payments:"
                BrushSize = e.Graphics.MeasureString(str1, font6b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, BrushSize.Height)

                second_vertical_start = second_vertical_start + GBox1.Width

                e.Graphics.DrawString(str1, font6b, Brushes.Black, GBox1, myStringFormat)

                str1 = CType(myview.Item(0)("NoPayments"), String)
                ' The value box is 255 minus the label's measured width.
                GBox1 = New RectangleF(second_vertical_start, TopMargin, second_page2 - GBox1.Width, font7b.Height)
                second_vertical_start = second_vertical_start + GBox1.Width

                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)

                ' The first financing row moves 1.2 lines plus 1 before its row line.
                TopMargin = TopMargin + CInt(1.2 * font7.Height) + 1
                top2 = TopMargin

                e.Graphics.DrawLine(p1, linex_start2, TopMargin, linex_end, TopMargin)

                second_vertical_start = linex_start2

                TopMargin = TopMargin + CInt(0.2 * font7.Height) + 1
                str1 = " Payments Start On:"
                BrushSize = e.Graphics.MeasureString(str1, font6b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, BrushSize.Height)
                second_vertical_start = second_vertical_start + GBox1.Width
                e.Graphics.DrawString(str1, font6b, Brushes.Black, GBox1, myStringFormat)

                str1 = CType(myview.Item(0)("PaymentsStart"), String)
                ' Half the column minus the label plus 20 equals the amount box above plus its 10
                ' gap. Both dividers therefore fall at 310 + 147.5 - 2 = 455.5 in the Letter
                ' example.
                GBox1 = New RectangleF(second_vertical_start, TopMargin, second_page2 / 2 - BrushSize.Width + 20, font7b.Height)
                second_vertical_start = second_vertical_start + GBox1.Width

                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)
                ' This divider is 1.3 lines plus 1 tall and covers only this row.
                e.Graphics.DrawLine(p1, second_vertical_start - 2, top2, second_vertical_start - 2, top2 + CInt(1.3 * font7.Height) + 1)

                str1 = " Credit Approval:"
                BrushSize = e.Graphics.MeasureString(str1, font6b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, BrushSize.Width, BrushSize.Height)

                second_vertical_start = second_vertical_start + GBox1.Width

                e.Graphics.DrawString(str1, font6b, Brushes.Black, GBox1, myStringFormat)

                str1 = CType(myview.Item(0)("CreditApproval"), String)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, second_page2 - GBox1.Width, font7b.Height)

                second_vertical_start = second_vertical_start + GBox1.Width

                e.Graphics.DrawString(str1, font7, Brushes.Black, GBox1, myStringFormat)

                TopMargin = TopMargin + CInt(1.1 * font7.Height)

                e.Graphics.DrawLine(p1, linex_start2, TopMargin, linex_end, TopMargin)

                ' A second 1.1-line step leaves a blank band under the row line before the
                ' disclosure text.
                TopMargin = TopMargin + CInt(1.1 * font7.Height)

                second_vertical_start = linex_start2 + 2

                str1 = "Customer has received the financing disclosure statement from the lending institution"
                BrushSize = e.Graphics.MeasureString(str1, font6)
                ' The disclosure box is 250 wide and twice the measured single-line height, so the
                ' text wraps onto two lines.
                GBox1 = New RectangleF(second_vertical_start, TopMargin, second_page2 - 5, BrushSize.Height * 2)

                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat)

                TopMargin = TopMargin + CInt(2.2 * font7.Height)
                second_vertical_start = linex_start2 + 2

                str1 = "Will the dealer or salesperson receive any" & vbCrLf & "incentive for the financing of this vehicle?"
                BrushSize = e.Graphics.MeasureString(str1, font6)
                ' The question takes two thirds of the column. The checkboxes are placed after its
                ' measured width, not after the box width.
                GBox1 = New RectangleF(second_vertical_start, TopMargin, second_page2 * 2 / 3, BrushSize.Height * 2)

                ' The checkboxes start 2 past the question's measured width.
                second_vertical_start = second_vertical_start + (BrushSize.Width + 2)

                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat)

                If FinIncentiveYes.Checked = True Then
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/checked.bmp")
                Else
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
                End If

                e.Graphics.DrawImage(CheckmarkImage, second_vertical_start, TopMargin + 3)
                e.Graphics.DrawString("Yes", font7b, Brushes.Black, second_vertical_start + CheckmarkImage.Width + 2, TopMargin + 3)
                second_vertical_start = second_vertical_start + (CheckmarkImage.Width + 30)

                If Not (FinIncentiveYes.Checked = True) Then
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/checked.bmp")
                Else
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")
                End If
                e.Graphics.DrawImage(CheckmarkImage, second_vertical_start, TopMargin + 4)
                e.Graphics.DrawString("No", font7b, Brushes.Black, second_vertical_start + CheckmarkImage.Width + 2, TopMargin + 4)

                TopMargin = TopMargin + CInt(2.2 * font7.Height)
                second_vertical_start = linex_start2 + 2

                str1 = "Purchaser's Initials"
                BrushSize = e.Graphics.MeasureString(str1, font6b)
                ' The label and the underscore line each get a box half the column wide. The
                ' underscores start 2 past the label's measured width.
                GBox1 = New RectangleF(second_vertical_start, TopMargin, second_page2 / 2, BrushSize.Height)

                second_vertical_start = second_vertical_start + (BrushSize.Width + 2)

                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat)
                str1 = "______________"

                BrushSize = e.Graphics.MeasureString(str1, font6b)
                GBox1 = New RectangleF(second_vertical_start, TopMargin, second_page2 / 2, BrushSize.Height)
                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat)

                TopMargin = TopMargin + CInt(2.2 * font7.Height)

                ' The financing box's sides start at liney_start, set at its top line.
                e.Graphics.DrawLine(p2, linex_start2, liney_start, linex_start2, TopMargin)
                e.Graphics.DrawLine(p2, linex_end, liney_start, linex_end, TopMargin)

                TopMargin = TopMargin + CInt(0.2 * font7.Height)

                ' liney_start marks this box's top. No side lines are drawn from it, and its left
                ' edge is the same x as the left column boxes' right sides.
                liney_start = TopMargin

                second_vertical_start = linex_start2

                e.Graphics.DrawLine(p2, linex_start2 - 1, TopMargin, linex_end + 1, TopMargin)

                TopMargin = TopMargin + CInt(0.2 * font7.Height)
                str1 = "TERMS OF THE CONTRACT"

                GBox1 = New RectangleF(second_vertical_start, TopMargin, second_page2, font7.Height)
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat3)

                TopMargin = TopMargin + CInt(1.1 * font7.Height)
                e.Graphics.DrawLine(p2, linex_start2, TopMargin, linex_end, TopMargin)
                ' One bold 6 pt line of space is left before the heading.
                TopMargin = TopMargin + font6b.Height

                ' The doubled quotes print as a single pair of quote marks.
                str1 = "VEHICLE SOLD ""AS IS"":"
                ' The heading is measured in bold 10 pt so that "The motor" can begin right after
                ' it.
                BrushSize = e.Graphics.MeasureString(str1, font10b)
                GBox1 = New RectangleF(second_vertical_start + 1, TopMargin, BrushSize.Width, font10b.Height)
                ' The -2 makes "The motor" follow the bold heading closely. The clause continues
                ' on the next line with "vehicle sold…", so the heading and both text pieces form
                ' one sentence and must be edited together.
                second_vertical_start = second_vertical_start + (GBox1.Width - 2)
                e.Graphics.DrawString(str1, font10b, Brushes.Black, GBox1, myStringFormat)

                str1 = "The motor "
                ' The continuation box is the column width minus the heading's width.
                GBox1 = New RectangleF(second_vertical_start, TopMargin, second_page2 - GBox1.Width, font8.Height)
                e.Graphics.DrawString(str1, font8, Brushes.Black, GBox1, myStringFormat)

                second_vertical_start = linex_start2
                ' The clause continues one 8 pt line down, starting again at the column's left
                ' edge.
                TopMargin = TopMargin + font8.Height

                ' This clause gets a nine-line box, and the initials line is placed 9.6 lines
                ' below its top.
                str1 = "vehicle sold under this contract is being sold ""as is"" and is not represented as being in a road-worthy condition, mechanically sound or maintained at any guaranteed level of quality.  The vehicle may not be fit for use as a means of transportation and may require substantial repairs at the purchaser's expense.  It may not be possible to register the vehicle to be driven in its current condition."
                ' The clause box is 253 wide and nine 8 pt lines tall. Text beyond nine lines is
                ' clipped.
                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, second_page2 - 2, 9 * font8.Height)
                e.Graphics.DrawString(str1, font8, Brushes.Black, GBox1, myStringFormat)

                ' liney_end keeps the clause's top. Both the initials line and the sentence beside
                ' it are positioned from it.
                liney_end = TopMargin

                ' 9.6 lines of 8 pt plus one 5 pt line place the initials line just below the
                ' nine-line box.
                TopMargin = TopMargin + CInt(9.6 * font8.Height) + font5.Height
                ' The initials line runs from +2 to +60, so it is 58 long.
                e.Graphics.DrawLine(p1, second_vertical_start + 2, TopMargin, second_vertical_start + 60, TopMargin)
                TopMargin = TopMargin + CInt(0.2 * font8.Height)

                str1 = "Purchaser's Initials"
                ' The caption is drawn at a point under the initials line, in 5 pt.
                e.Graphics.DrawString(str1, font5, Brushes.Black, second_vertical_start + 2, TopMargin, myStringFormat)

                ' This is measured from the clause top again, not from the cursor. It puts the
                ' sentence about one line above the initials line, beside it at +65, just right of
                ' the line's end at +60.
                TopMargin = CInt(liney_end + 8.6 * font8.Height + CInt(1.2 * font5.Height))
                str1 = "If this space is not initialled, this clause does not form part of this agreement."

                ' The sentence box starts 65 in and is 190 wide in the Letter example (255 - 65),
                ' and two 6 pt lines tall.
                GBox1 = New RectangleF(second_vertical_start + 65, TopMargin, second_page2 - 65, 2 * font6.Height)

                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat)
                ' The cursor moves one 8 pt line and one 10 pt line below the sentence's top.
                TopMargin = TopMargin + (font8.Height + font10.Height)

                str1 = "SALES FINAL "
                BrushSize = e.Graphics.MeasureString(str1, fontTotal12b)
                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, BrushSize.Width, fontTotal12b.Height)

                ' The sentence continues 2 past the heading box.
                second_vertical_start = second_vertical_start + (GBox1.Width + 2)

                e.Graphics.DrawString(str1, fontTotal12b, Brushes.Black, GBox1, myStringFormat)

                str1 = "Please review the entire contract, including all "
                ' The box spans the middle and right column widths together, second_page2 +
                ' third_page2 (455 in the Letter example).
                GBox1 = New RectangleF(second_vertical_start + 5, TopMargin, second_page2 + third_page2 - GBox1.Width, font10.Height)

                e.Graphics.DrawString(str1, font10, Brushes.Black, GBox1, myStringFormat)

                second_vertical_start = linex_start2
                ' The second part of the sentence starts back at the column's left edge.
                TopMargin = TopMargin + (font10.Height + 1)

                str1 = "attached statements, before signing.  This contract is final and binding once you have signed it, unless the motor vehicle dealer has failed to comply with certain legal obligations."
                ' The continuation spans both the middle and settlement widths, 453 in the Letter
                ' example, and four 10 pt lines.
                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, second_page2 + third_page2 - 2, 4 * font10.Height)


                e.Graphics.DrawString(str1, font10, Brushes.Black, GBox1, myStringFormat)

                liney_end = TopMargin

                ' The cursor moves 3.6 lines, slightly less than the four-line box height.
                TopMargin = TopMargin + CInt(3.6 * font10.Height)

                second_vertical_start = linex_start2

                str1 = "You acknowledge having read all the terms of the contract, including those on page 2. You understand these terms make up the entire contract."
                ' The acknowledgement takes half of the shared width, 227.5, in five 6 pt lines.
                ' The other half holds the signature lines.
                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, (second_page2 + third_page2) / 2, 5 * font6.Height)


                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat)

                liney_end = TopMargin - 2

                ' The signature lines start just past half the shared width. In the Letter
                ' example, CInt(310 + 227.5 + 10) = CInt(547.5), which rounds to even as 548.
                second_vertical_start = CInt(second_vertical_start + ((second_page2 + third_page2) / 2 + 10))

                str1 = "Purchaser's Signature _________________________________"

                ' Each signature line is drawn at a point 2 past that x, in 5 pt.
                e.Graphics.DrawString(str1, font5, Brushes.Black, second_vertical_start + 2, TopMargin, myStringFormat)

                ' Signature lines are spaced 2.1 lines of 5 pt apart.
                TopMargin = CInt(TopMargin + 2.1 * font5.Height)
                str1 = "Co-Signer's Name (Print)_______________________________"
                e.Graphics.DrawString(str1, font5, Brushes.Black, second_vertical_start + 2, TopMargin, myStringFormat)

                TopMargin = TopMargin + CInt(2.1 * font5.Height)

                str1 = "Co-Signer's Signature _________________________________"
                e.Graphics.DrawString(str1, font5, Brushes.Black, second_vertical_start + 2, TopMargin, myStringFormat)

                TopMargin = TopMargin + CInt(2.1 * font5.Height)
                ' An extra 1.1 bold 6 pt lines below the last signature line sets where the footer
                ' is drawn.
                TopMargin = TopMargin + CInt(1.1 * font6b.Height)

                ' Toptoptop is the bottom of the signature block. The footer text is drawn there.
                Toptoptop = TopMargin
                ' The settlement column also starts at Toptop.
                TopMargin = Toptop
                liney_start = TopMargin

                second_vertical_start = linex_end2
                ' This is the settlement box's top line, running from 564 to 766 in the Letter
                ' example.
                e.Graphics.DrawLine(p2, linex_end2 - 1, TopMargin, RightMargin + 1, TopMargin)

                TopMargin = TopMargin + CInt(0.2 * font7.Height)
                str1 = "TERMS OF SETTLEMENT"

                ' The heading is centred over the settlement column's width, 200 in the Letter
                ' example.
                GBox1 = New RectangleF(second_vertical_start, TopMargin, third_page2, font7.Height)
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat3)

                TopMargin = TopMargin + CInt(1.2 * font7.Height)
                ' liney_end marks the top of the settlement rows. The label/amount divider is
                ' drawn from here.
                liney_end = TopMargin
                e.Graphics.DrawLine(p2, linex_end2, TopMargin, RightMargin, TopMargin)
                TopMargin = TopMargin + CInt(0.1 * font7.Height)

                ' 0.1 of a 7 pt line plus half a 6 pt line pad the first row.
                TopMargin = TopMargin + CInt(0.5 * font6.Height)
                str1 = "1. SELLING PRICE"
                ' Labels get 138 from +2, and amounts get 60 from +140 with right alignment. Both
                ' end by +200, which is RightMargin when third_page2 is 200.
                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, 138, font6.Height)
                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat)

                ' Like the other settlement amounts, 1234.5 prints as "$1,234.50", -250 as
                ' "($250.00)" and zero as "$0.00".
                str1 = Format(myview.Item(0)("SellingPrice"), "$###,##0.00;($###,##0.00)")
                GBox1 = New RectangleF(second_vertical_start + 140, TopMargin, 60, font7b.Height)
                ' Amounts are bold 7 pt and right-aligned, so their last digits line up at the
                ' box's right edge, 765 in the Letter example.
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat2)

                ' A single-line row moves 1.5 bold 6 pt lines from its text top to its rule, then
                ' half a 6 pt line of padding before the next row's text.
                TopMargin = TopMargin + CInt(1.5 * font6b.Height)
                e.Graphics.DrawLine(p1, linex_end2, TopMargin, RightMargin, TopMargin)

                TopMargin = TopMargin + CInt(0.5 * font6.Height)

                str1 = "2. THIRD PARTY WARRANTY"
                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, 138, font6.Height)
                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat)

                ' The third-party warranty amount comes from the WarrPrice column, which the
                ' form's WarrCost box is bound to.
                str1 = Format(myview.Item(0)("WarrPrice"), "$###,##0.00;($###,##0.00)")
                GBox1 = New RectangleF(second_vertical_start + 140, TopMargin, 60, font7b.Height)
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat2)

                TopMargin = TopMargin + CInt(1.5 * font6b.Height)
                e.Graphics.DrawLine(p1, linex_end2, TopMargin, RightMargin, TopMargin)
                TopMargin = TopMargin + CInt(0.5 * font6.Height)

                str1 = "3. " & myview.Item(0)("ExtraDescr1")
                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, 138, font6.Height)

                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat)

                ' When the description is empty, the amount is left blank, but the "3. " number
                ' still prints.
                If myview.Item(0)("ExtraDescr1") = "" Then
                    str1 = ""
                Else
                    ' The amount comes from the Extra1 column, which the ExtraCost1 box on the
                    ' form is bound to.
                    str1 = Format(myview.Item(0)("Extra1"), "$###,##0.00;($###,##0.00)")
                End If

                GBox1 = New RectangleF(second_vertical_start + 140, TopMargin, 60, font7b.Height)

                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat2)

                TopMargin = TopMargin + CInt(1.5 * font6b.Height)
                e.Graphics.DrawLine(p1, linex_end2, TopMargin, RightMargin, TopMargin)

                TopMargin = TopMargin + CInt(0.5 * font6.Height)

                str1 = "4. ADMINISTRATION FEE"
                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, 138, font6.Height)

                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat)

                str1 = Format(myview.Item(0)("AdminFee"), "$###,##0.00;($###,##0.00)")

                GBox1 = New RectangleF(second_vertical_start + 140, TopMargin, 60, font7b.Height)
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat2)
                TopMargin = TopMargin + CInt(1.5 * font6b.Height)

                e.Graphics.DrawLine(p1, linex_end2, TopMargin, RightMargin, TopMargin)
                TopMargin = TopMargin + CInt(0.5 * font6.Height)

                ' Row 5 works the same way as row 3, using ExtraDescr2 and Extra2.
                str1 = "5. " & myview.Item(0)("ExtraDescr2")
                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, 138, font6.Height)
                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat)

                If myview.Item(0)("ExtraDescr2") = "" Then
                    str1 = ""
                Else
                    str1 = Format(myview.Item(0)("Extra2"), "$###,##0.00;($###,##0.00)")
                End If
                GBox1 = New RectangleF(second_vertical_start + 140, TopMargin, 60, font7b.Height)
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat2)

                TopMargin = TopMargin + CInt(1.5 * font6b.Height)
                e.Graphics.DrawLine(p1, linex_end2, TopMargin, RightMargin, TopMargin)
                ' The small qualifier label is pushed down by the difference between the 6 pt and
                ' 5 pt bold heights.
                TopMargin = TopMargin + (font6.Height - font5b.Height)

                str1 = " GST/HST REGISTRANTS ONLY"
                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, 138, font6.Height)
                ' The qualifier is drawn in bold 5 pt inside a box sized for a 6 pt line.
                e.Graphics.DrawString(str1, font5b, Brushes.Black, GBox1, myStringFormat)

                ' This cancels that push. The amount lands at the row top plus half a 6 pt height,
                ' the same place as in single-label rows.
                TopMargin = TopMargin + (CInt(0.5 * font6.Height) - (font6.Height - font5b.Height))

                ' The subtotal amount is drawn between the qualifier and the row 6 label, so it
                ' sits beside the two-line row as a whole.
                str1 = Format(myview.Item(0)("Subtotal"), "$###,##0.00;($###,##0.00)")

                GBox1 = New RectangleF(second_vertical_start + 140, TopMargin, 60, font7b.Height)


                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat2)

                TopMargin = TopMargin + CInt(0.5 * font6.Height)

                ' The row 6 label box is 142 wide, a little wider than the usual 138.
                str1 = "6.SUB-TOTAL GST/HST TAXABLE"
                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, 142, font6.Height)
                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat)

                ' The row's rule comes one bold 6 pt line after the label, because the qualifier
                ' already took the upper part of the row.
                TopMargin = TopMargin + 1 * font6b.Height
                e.Graphics.DrawLine(p1, linex_end2, TopMargin, RightMargin, TopMargin)

                TopMargin = TopMargin + CInt(0.5 * font6.Height)

                str1 = "7. TRADE-IN ALLOWANCE"
                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, 138, font6.Height)

                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat)

                str1 = Format(myview.Item(0)("TradeIn"), "$###,##0.00;($###,##0.00)")

                GBox1 = New RectangleF(second_vertical_start + 140, TopMargin, 60, font7b.Height)


                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat2)

                TopMargin = TopMargin + CInt(1.5 * font6b.Height)

                e.Graphics.DrawLine(p1, linex_end2, TopMargin, RightMargin, TopMargin)

                TopMargin = TopMargin + CInt(0.5 * font6.Height)

                str1 = "8. NET DIFFERENCE"
                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, 138, font6.Height)
                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat)

                str1 = Format(myview.Item(0)("NetDiff"), "$###,##0.00;($###,##0.00)")

                GBox1 = New RectangleF(second_vertical_start + 140, TopMargin, 60, font7b.Height)

                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat2)

                TopMargin = TopMargin + CInt(1.5 * font6b.Height)
                e.Graphics.DrawLine(p1, linex_end2, TopMargin, RightMargin, TopMargin)
                TopMargin = TopMargin + CInt(0.5 * font6.Height)

                str1 = "9. PST ON NET DIFFERENCE"
                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, 138, font6.Height)
                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat)

                str1 = Format(myview.Item(0)("PSTNetDiff"), "$###,##0.00;($###,##0.00)")
                GBox1 = New RectangleF(second_vertical_start + 140, TopMargin, 60, font7b.Height)
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat2)

                TopMargin = TopMargin + CInt(1.5 * font6b.Height)
                e.Graphics.DrawLine(p1, linex_end2, TopMargin, RightMargin, TopMargin)
                ' Row 10 repeats the two-line pattern of row 6: qualifier, amount, then label.
                TopMargin = TopMargin + (font6.Height - font5b.Height)

                str1 = "     GST/HST REGISTRANTS ONLY"
                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, 138, font6.Height)
                e.Graphics.DrawString(str1, font5b, Brushes.Black, GBox1, myStringFormat)

                TopMargin = TopMargin + (CInt(0.5 * font6.Height) - (font6.Height - font5b.Height))

                str1 = Format(myview.Item(0)("GSTSubtotal"), "$###,##0.00;($###,##0.00)")

                GBox1 = New RectangleF(second_vertical_start + 140, TopMargin, 60, font7b.Height)


                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat2)
                TopMargin = TopMargin + CInt(0.5 * font6.Height)

                ' The "(6)" in the label refers to row 6's sub-total.
                str1 = "10. GST/HST ON SUB-TOTAL (6)"
                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, 138, font6.Height)
                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat)

                TopMargin = TopMargin + 1 * font6b.Height
                e.Graphics.DrawLine(p1, linex_end2, TopMargin, RightMargin, TopMargin)

                ' Row 11 uses the same two-line pattern, with the non-registrant qualifier.
                TopMargin = TopMargin + (font6.Height - font5b.Height)

                str1 = "     GST/HST NON-REGISTRANTS ONLY"
                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, 138, font6.Height)
                e.Graphics.DrawString(str1, font5b, Brushes.Black, GBox1, myStringFormat)

                TopMargin = TopMargin + (CInt(0.5 * font6.Height) - (font6.Height - font5b.Height))

                str1 = Format(myview.Item(0)("GSTNetDiff"), "$###,##0.00;($###,##0.00)")

                GBox1 = New RectangleF(second_vertical_start + 140, TopMargin, 60, font7b.Height)


                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat2)

                TopMargin = TopMargin + CInt(0.5 * font6.Height)
                ' This label box is 150 wide to fit the longer text.
                str1 = "11.GST/HST ON NET DIFFERENCE(8)"

                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, 150, font6.Height)
                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat)

                TopMargin = TopMargin + 1 * font6b.Height
                e.Graphics.DrawLine(p1, linex_end2, TopMargin, RightMargin, TopMargin)

                TopMargin = TopMargin + CInt(0.5 * font6.Height)

                str1 = "12. LICENCE FEE"
                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, 138, font6.Height)
                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat)

                str1 = Format(myview.Item(0)("LicenceFee"), "$###,##0.00;($###,##0.00)")
                GBox1 = New RectangleF(second_vertical_start + 140, TopMargin, 60, font7b.Height)
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat2)
                TopMargin = TopMargin + CInt(1.5 * font6b.Height)

                e.Graphics.DrawLine(p1, linex_end2, TopMargin, RightMargin, TopMargin)

                TopMargin = TopMargin + CInt(0.5 * font6.Height)

                str1 = "13. GASOLINE"
                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, 138, font6.Height)
                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat)

                str1 = Format(myview.Item(0)("Gas"), "$###,##0.00;($###,##0.00)")
                GBox1 = New RectangleF(second_vertical_start + 140, TopMargin, 60, font7b.Height)
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat2)

                TopMargin = TopMargin + CInt(1.5 * font6b.Height)
                e.Graphics.DrawLine(p1, linex_end2, TopMargin, RightMargin, TopMargin)

                TopMargin = TopMargin + CInt(0.5 * font6.Height)

                str1 = "14. PAYOUT LIEN ON TRADE-IN"
                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, 138, font6.Height)
                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat)

                str1 = Format(myview.Item(0)("PayoutLien"), "$###,##0.00;($###,##0.00)")
                GBox1 = New RectangleF(second_vertical_start + 140, TopMargin, 60, font7b.Height)
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat2)

                TopMargin = TopMargin + CInt(1.5 * font6b.Height)
                e.Graphics.DrawLine(p1, linex_end2, TopMargin, RightMargin, TopMargin)
                ' Row 15 uses the two-line qualifier pattern and shows the same GSTPayable column
                ' that the trade-in box prints.
                TopMargin = TopMargin + (font6.Height - font5b.Height)

                str1 = "     GST/HST REGISTRANTS ONLY"
                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, 138, font6.Height)
                e.Graphics.DrawString(str1, font5b, Brushes.Black, GBox1, myStringFormat)

                TopMargin = TopMargin + (CInt(0.5 * font6.Height) - (font6.Height - font5b.Height))

                str1 = Format(myview.Item(0)("GSTPayable"), "$###,##0.00;($###,##0.00)")
                GBox1 = New RectangleF(second_vertical_start + 140, TopMargin, 60, font7b.Height)
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat2)

                TopMargin = TopMargin + CInt(0.5 * font6.Height)
                str1 = "15. GST/HST PAYABLE ON TRADE-IN"
                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, 150, font6.Height)
                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat)

                TopMargin = TopMargin + 1 * font6b.Height
                e.Graphics.DrawLine(p1, linex_end2, TopMargin, RightMargin, TopMargin)

                TopMargin = TopMargin + CInt(0.5 * font6.Height)

                str1 = "16. BALANCE DUE"
                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, 138, font6.Height)
                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat)

                str1 = Format(myview.Item(0)("BalanceDue"), "$###,##0.00;($###,##0.00)")
                GBox1 = New RectangleF(second_vertical_start + 140, TopMargin, 60, font7b.Height)
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat2)

                TopMargin = TopMargin + CInt(1.5 * font6b.Height)
                e.Graphics.DrawLine(p1, linex_end2, TopMargin, RightMargin, TopMargin)

                ' Rows 17, 18, 19 and 22–24 start right on the line above, with no half-height top
                ' padding.
                str1 = "17. DEPOSIT:"
                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, 138, font6.Height)
                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat)
                ' The cursor goes down half a height for the amount and comes back up by the same
                ' CInt value, so the checkboxes start exactly at the row top.
                TopMargin = TopMargin + CInt(0.5 * font6b.Height)

                str1 = Format(myview.Item(0)("Deposit"), "$###,##0.00;($###,##0.00)")
                GBox1 = New RectangleF(second_vertical_start + 140, TopMargin, 60, font7b.Height)

                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat2)
                TopMargin = TopMargin - CInt(0.5 * font6b.Height)

                If CType(myview.Item(0)("Cash"), Boolean) = True Then
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/checked2.bmp")
                Else
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/unchecked2.bmp")
                End If

                ' The four payment boxes form a two-by-two grid. The right column is at +70 with
                ' text at +80, and the left column at +18 with text at +28.
                e.Graphics.DrawImage(CheckmarkImage, second_vertical_start + 70, TopMargin + 1)
                e.Graphics.DrawString("Cash", font6, Brushes.Black, second_vertical_start + 80, TopMargin, myStringFormat)

                ' The payment grid's second row is one bold 6 pt line lower.
                TopMargin = TopMargin + CInt(1.0 * font6b.Height)

                If CType(myview.Item(0)("Cheque"), Boolean) = True Then
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/checked2.bmp")
                Else
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/unchecked2.bmp")
                End If
                ' Cheque takes the grid's left cell, under the row label, and Credit Card takes
                ' the right cell.
                e.Graphics.DrawImage(CheckmarkImage, second_vertical_start + 18, TopMargin + 1)
                e.Graphics.DrawString("Cheque", font6, Brushes.Black, second_vertical_start + 28, TopMargin, myStringFormat)

                If CType(myview.Item(0)("CreditCard"), Boolean) = True Then
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/checked2.bmp")
                Else
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/unchecked2.bmp")
                End If
                e.Graphics.DrawImage(CheckmarkImage, second_vertical_start + 70, TopMargin + 1)
                e.Graphics.DrawString("Credit Card", font6, Brushes.Black, second_vertical_start + 80, TopMargin, myStringFormat)

                ' The deposit row ends two bold 6 pt lines below its top.
                TopMargin = TopMargin + CInt(1.0 * font6b.Height)
                e.Graphics.DrawLine(p1, linex_end2, TopMargin, RightMargin, TopMargin)
                str1 = "18. PAYABLE ON DELIVERY"
                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, 138, font6.Height)
                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat)

                ' Row 18 is two lines: the amount half a line down, then the certified-funds
                ' caption under the label.
                TopMargin = TopMargin + CInt(0.5 * font6.Height)

                str1 = Format(myview.Item(0)("PayableDel"), "$###,##0.00;($###,##0.00)")
                GBox1 = New RectangleF(second_vertical_start + 140, TopMargin, 60, font7b.Height)
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat2)

                TopMargin = TopMargin + CInt(0.5 * font6.Height)

                str1 = "      (CERTIFIED FUNDS ONLY)"
                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, 138, font6.Height)
                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat)

                TopMargin = TopMargin + CInt(1.0 * font6b.Height)
                e.Graphics.DrawLine(p1, linex_end2, TopMargin, RightMargin, TopMargin)

                str1 = "19. INSURANCE:"
                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, 138, font6.Height)
                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat)

                TopMargin = TopMargin + CInt(0.5 * font6b.Height)

                str1 = Format(myview.Item(0)("Insurance"), "$###,##0.00;($###,##0.00)")
                GBox1 = New RectangleF(second_vertical_start + 140, TopMargin, 60, font7b.Height)

                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat2)

                ' This is the same down-and-back step as in the deposit row, so the insurance
                ' checkboxes start at the row top.
                TopMargin = TopMargin - CInt(0.5 * font6b.Height)

                If CType(myview.Item(0)("Life"), Boolean) = True Then
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/checked2.bmp")
                Else
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/unchecked2.bmp")
                End If

                ' Life takes the top-right cell, Accident the bottom-left and Loss of Inc. the
                ' bottom-right, in the same grid as the payment boxes.
                e.Graphics.DrawImage(CheckmarkImage, second_vertical_start + 70, TopMargin + 1)
                e.Graphics.DrawString("Life", font6, Brushes.Black, second_vertical_start + 80, TopMargin, myStringFormat)

                TopMargin = TopMargin + CInt(1.0 * font6b.Height)
                If CType(myview.Item(0)("Accident"), Boolean) = True Then
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/checked2.bmp")
                Else
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/unchecked2.bmp")
                End If
                e.Graphics.DrawImage(CheckmarkImage, second_vertical_start + 18, TopMargin + 1)
                e.Graphics.DrawString("Accident", font6, Brushes.Black, second_vertical_start + 28, TopMargin, myStringFormat)

                If CType(myview.Item(0)("LossInc"), Boolean) = True Then
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/checked2.bmp")
                Else
                    CheckmarkImage = Image.FromFile(Application.StartupPath + "/unchecked2.bmp")
                End If
                e.Graphics.DrawImage(CheckmarkImage, second_vertical_start + 70, TopMargin + 1)
                e.Graphics.DrawString("Loss of Inc.", font6, Brushes.Black, second_vertical_start + 80, TopMargin, myStringFormat)

                TopMargin = TopMargin + CInt(1.0 * font6b.Height)
                e.Graphics.DrawLine(p1, linex_end2, TopMargin, RightMargin, TopMargin)

                TopMargin = TopMargin + CInt(0.5 * font6.Height)

                str1 = "20. PST ON INSURANCE"
                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, 138, font6.Height)

                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat)

                str1 = Format(myview.Item(0)("PSTInsur"), "$###,##0.00;($###,##0.00)")
                GBox1 = New RectangleF(second_vertical_start + 140, TopMargin, 60, font7b.Height)
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat2)

                TopMargin = TopMargin + CInt(1.5 * font6b.Height)

                e.Graphics.DrawLine(p1, linex_end2, TopMargin, RightMargin, TopMargin)

                TopMargin = TopMargin + CInt(0.5 * font6.Height)

                str1 = "21. LIEN REGISTRATION FEE"
                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, 138, font6.Height)
                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat)

                str1 = Format(myview.Item(0)("LienRegFee"), "$###,##0.00;($###,##0.00)")
                GBox1 = New RectangleF(second_vertical_start + 140, TopMargin, 60, font7b.Height)
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat2)

                TopMargin = TopMargin + CInt(1.5 * font6b.Height)
                e.Graphics.DrawLine(p1, linex_end2, TopMargin, RightMargin, TopMargin)

                ' Rows 22 to 24 are two-line rows: the label, the amount half a line down, then a
                ' second label line.
                str1 = "22. BALANCE FINANCED"
                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, 138, font6.Height)
                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat)

                TopMargin = TopMargin + CInt(0.5 * font6.Height)

                str1 = Format(myview.Item(0)("BalanceFinanced"), "$###,##0.00;($###,##0.00)")
                GBox1 = New RectangleF(second_vertical_start + 140, TopMargin, 60, font7b.Height)

                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat2)
                TopMargin = TopMargin + CInt(0.5 * font6.Height)

                str1 = "      SUBJECT TO APPROVAL"
                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, 138, font6.Height)
                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat)

                TopMargin = TopMargin + CInt(1.0 * font6b.Height)

                e.Graphics.DrawLine(p1, linex_end2, TopMargin, RightMargin, TopMargin)

                str1 = "23. NET AMOUNT TO"
                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, 138, font6.Height)
                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat)

                TopMargin = TopMargin + CInt(0.5 * font6.Height)

                str1 = Format(myview.Item(0)("NetAmount"), "$###,##0.00;($###,##0.00)")
                GBox1 = New RectangleF(second_vertical_start + 140, TopMargin, 60, font7b.Height)

                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat2)
                TopMargin = TopMargin + CInt(0.5 * font6.Height)

                str1 = "      BE FINANCED"
                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, 138, font6.Height)
                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat)

                TopMargin = TopMargin + CInt(1.0 * font6b.Height)
                e.Graphics.DrawLine(p1, linex_end2, TopMargin, RightMargin, TopMargin)

                str1 = "24. COST OF"
                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, 138, font6.Height)
                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat)

                TopMargin = TopMargin + CInt(0.5 * font6.Height)

                str1 = Format(myview.Item(0)("BorrowCost"), "$###,##0.00;($###,##0.00)")
                GBox1 = New RectangleF(second_vertical_start + 140, TopMargin, 60, font7b.Height)

                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat2)
                TopMargin = TopMargin + CInt(0.5 * font6.Height)

                ' The spaces before and after "BORROWING" set where the rate appears in the label
                ' box.
                str1 = "      BORROWING        "
                ' Val of zero or of text that does not start with a number leaves the rate blank
                ' before "%". Val("5.9") gives 5.9, so "5.9%" prints.
                If Val(myview.Item(0)("BorrowRate")) <> 0 Then
                    str1 = str1 & myview.Item(0)("BorrowRate")
                End If
                ' The percent sign is added in every case, so a zero rate prints the label ending
                ' in "%" with no number before it.
                str1 = str1 & "%"
                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, 138, font6.Height)
                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat)

                TopMargin = TopMargin + CInt(1.0 * font6b.Height)
                ' A heavy rule closes the numbered rows and opens the total box.
                e.Graphics.DrawLine(p2, linex_end2, TopMargin, RightMargin, TopMargin)

                ' The label/amount divider at +145 runs from the top of the settlement rows down
                ' to the end of row 24. liney_end then moves to that line for the total box.
                e.Graphics.DrawLine(p2, linex_end2 + 145, liney_end, linex_end2 + 145, TopMargin)
                liney_end = TopMargin

                ' 0.4 of a bold 7 pt line plus 4 pads the TOTAL label below the heavy rule.
                TopMargin = TopMargin + CInt(0.4 * font7b.Height) + 4
                str1 = "TOTAL"
                ' TOTAL and BALANCE DUE are two lines of one label, each in a 98-wide box starting
                ' at +2.
                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, 98, font7b.Height)
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)

                TopMargin = TopMargin + CInt(0.5 * font7b.Height)

                ' One total amount is drawn half a line below "TOTAL", between that label and
                ' "BALANCE DUE".
                str1 = Format(myview.Item(0)("Total"), "$###,##0.00;($###,##0.00)")
                GBox1 = New RectangleF(second_vertical_start + 100, TopMargin, 100, font7b.Height)
                ' The total prints in bold 8 pt, larger than the row amounts, right-aligned in a
                ' 100-wide box.
                e.Graphics.DrawString(str1, font8b, Brushes.Black, GBox1, myStringFormat2)
                TopMargin = TopMargin + CInt(0.5 * font7b.Height)

                str1 = "BALANCE DUE"
                GBox1 = New RectangleF(second_vertical_start + 2, TopMargin, 98, font7b.Height)
                e.Graphics.DrawString(str1, font7b, Brushes.Black, GBox1, myStringFormat)

                ' 1.4 lines plus 5 close the total box below BALANCE DUE.
                TopMargin = TopMargin + CInt(1.4 * font7b.Height) + 5

                e.Graphics.DrawLine(p2, linex_end2, TopMargin, RightMargin, TopMargin)
                ' The total box has its own divider at +100. This matches the 98-wide labels from
                ' +2 and the 100-wide amount box from +100.
                e.Graphics.DrawLine(p2, linex_end2 + 100, liney_end, linex_end2 + 100, TopMargin)
                ' The same y is drawn again with a one-unit overhang on each side, covering the
                ' corners where the heavy sides meet it.
                e.Graphics.DrawLine(p2, linex_end2 - 1, TopMargin, RightMargin + 1, TopMargin)

                ' The settlement box's sides run from its top at Toptop (liney_start) down to the
                ' end of the total box.
                e.Graphics.DrawLine(p2, linex_end2, liney_start, linex_end2, TopMargin)
                e.Graphics.DrawLine(p2, RightMargin, liney_start, RightMargin, TopMargin)

                ' A heavy line at the left column's bottom closes the middle and right columns.
                ' The next line extends the right edge from the end of the settlement box down to
                ' it.
                e.Graphics.DrawLine(p2, linex_start2 - 1, bottom_line, RightMargin + 1, bottom_line)
                e.Graphics.DrawLine(p2, RightMargin, TopMargin, RightMargin, bottom_line)

                TopMargin = TopMargin + 7
                ' page_end records the y just below the settlement box.
                page_end = TopMargin

                str1 = "Used Car Dealers Association Of Ontario "
                ' The footer is right-aligned across the middle and right column widths, 2 units
                ' below the signature block.
                GBox1 = New RectangleF(linex_start2, Toptoptop + 2, second_page2 + third_page2, font6b.Height)

                str1 = "Printed by ElraVex - www.dealerforms.example"
                ' The footer is right-aligned across 455 from linex_start2, so it ends at 765, the
                ' RightMargin in the Letter example.
                e.Graphics.DrawString(str1, font6, Brushes.Black, GBox1, myStringFormat2)

            End If

            CheckmarkImage = Image.FromFile(Application.StartupPath + "/unchecked.bmp")

            ' The pens, fonts and string formats are disposed only when drawing reaches this
            ' point. An exception raised earlier goes straight to the Catch and skips these calls.
            p1.Dispose()
            p2.Dispose()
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
            font11.Dispose()
            fontTotal12b.Dispose()
            fontTotal14b.Dispose()
            myStringFormat.Dispose()
            myStringFormat2.Dispose()
            myStringFormat3.Dispose()
        Catch E0 As Exception
            ' The full exception text is shown in a message box, and printing continues with
            ' whatever was drawn before the failure.
            MsgBox(E0.ToString)
        End Try
    End Sub
End Class
