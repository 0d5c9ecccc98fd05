' Records stock movements and prints the inventory list for the form. The add and remove buttons
' each build an UPDATE on the parts row and an INSERT into a log table (PartsIn or PartsOut), run
' both in one transaction on cnn1, reload the data with fillDataSets and restore the list
' selection. Printing is paged through the PrintPage handler, which keeps startRecord, endRecord
' and currPage between calls and resets them after the last page. Both preview and direct printing
' drive that same handler. A tab-change handler enables or disables the edit controls, with
' emptyFlag holding back the list controls.
Imports System.Data.OleDb


Partial Public Class Inventoryform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds the chosen number of units to the selected part and logs the receipt. The list index
    ''' and binding position are saved first because fillDataSets reloads the data, and they are put
    ''' back at the end.
    ''' </summary>
    Private Sub ButtonAddIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAddIn.Click
        Dim r, p As Integer
        r = ListBox1.SelectedIndex
        p = Me.BindingContext(myDataView).Position

        ' Zero units means nothing to add, so the handler stops before asking for confirmation.
        If UnitsUpDown.Value = 0 Then
            Exit Sub
        End If
        Dim result As DialogResult = MsgBox("Add the following item(s) to inventory?" & vbCrLf & "Part Number " & PartNoIn.Text & " - " & UnitsUpDown.Value & " No(s)", _
        MsgBoxStyle.OKCancel, _
        "Please Confirm")

        Dim myCommand As New OleDbCommand
        If result = DialogResult.OK Then
            With myCommand
                Try

                    .Connection = cnn1
                    .CommandText = "UPDATE parts SET Quantity = ?, UnitCost = ?, TotalCost = ?, DateLastAdded = ? WHERE ID = ? "
                    .Parameters.Add("@Quantity", OleDbType.Integer)
                    .Parameters.Add("@UnitCost", OleDbType.Currency)
                    .Parameters.Add("@TotalCost", OleDbType.Currency)
                    .Parameters.Add("@DateLastAdded", OleDbType.Date)
                    .Parameters.Add("@ID", OleDbType.Integer)

                    ' The new stock level is the on-hand count plus the added units, e.g. 10 on
                    ' hand plus 5 gives 15. A non-integer QtyHand text throws here, and the Catch
                    ' exits before any database work.
                    .Parameters("@Quantity").Value = UnitsUpDown.Value + Convert.ToInt32(QtyHand.Text)
                    .Parameters("@UnitCost").Value = Convert.ToDecimal(UnitCostIn.Text.Trim)

                    ' The running total grows by units times the unit cost, e.g. 5 × 2.50 added to
                    ' a current total of 25.00 gives 37.50.
                    .Parameters("@TotalCost").Value = UnitsUpDown.Value * Convert.ToDecimal(UnitCostIn.Text.Trim) + Convert.ToDecimal(CurrentTotal.Text.Trim)
                    .Parameters("@DateLastAdded").Value = DateTimePicker1.Value
                    .Parameters("@ID").Value = LabelId.Text

                Catch
                    MsgBox("error in adding")
                    Exit Sub
                End Try
            End With
            Dim myCommand4 As New OleDbCommand
            With myCommand4
                Try

                    .Connection = cnn1
                    .CommandText = "INSERT INTO PartsIn (DateIn, PartNumber, Description, Quantity) " & _
                   "VALUES (@DateIn, @PartNumber, @Description, @Quantity)"

                    .Parameters.Add("@DateIn", OleDbType.Date)
                    .Parameters.Add("@PartNumber", OleDbType.VarWChar)
                    .Parameters.Add("@Description", OleDbType.VarWChar)
                    .Parameters.Add("@Quantity", OleDbType.Integer)

                    .Parameters("@DateIn").Value = DateTimePicker1.Value
                    .Parameters("@PartNumber").Value = PartNoIn.Text.Trim()
                    .Parameters("@Description").Value = DescriptionIn.Text.Trim()
                    .Parameters("@Quantity").Value = UnitsUpDown.Value
                Catch
                    MsgBox("error in adding")
                End Try
            End With

            ' If either statement throws, Commit is never reached, and closing the connection in
            ' Finally drops the open transaction, so the stock row and the log row change together
            ' or not at all.
            Try
                ' Both commands run on the one open connection in one transaction, the parts update
                ' first and the log row second. The reload also runs before Finally closes the
                ' connection.
                cnn1.Open()
                Dim trans As OleDbTransaction = cnn1.BeginTransaction()
                myCommand.Transaction = trans
                myCommand4.Transaction = trans
                myCommand.ExecuteNonQuery()
                myCommand4.ExecuteNonQuery()
                trans.Commit()
                Call fillDataSets()
            Catch ex As Exception
                MsgBox(ex.Message)

            Finally
                cnn1.Close()
            End Try
            ' The counter is reset and the saved list index and binding position are restored
            ' whether or not the transaction succeeded.
            UnitsUpDown.Value = 0
            ListBox1.SelectedIndex = r
            Me.BindingContext(myDataView).Position = p
        End If
    End Sub

    ''' <summary>
    ''' Removes the chosen number of units from the selected part and logs the issue in PartsOut,
    ''' following the same build, transact, reload and restore sequence as the add handler.
    ''' </summary>
    Private Sub ButtonRemoveOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRemoveOut.Click


        Dim value As Integer

        If UnitsOutUpDown.Value = 0 Then
            Exit Sub
        End If

        Dim ID, pos As Integer
        Dim result As DialogResult = MsgBox("Remove the following item(s) from inventory?" & vbCrLf & "Part Number " & PartNoOut.Text & " - " & UnitsOutUpDown.Value & " No(s)", _
         MsgBoxStyle.OKCancel, _
         "Please Confirm")


        If result = DialogResult.OK Then
            ' ID holds the list's selected index, not a database key. It is restored after the
            ' reload.
            ID = ListBox1.SelectedIndex
            pos = Me.BindingContext(myDataView).Position

            Dim myCommand4 As New OleDbCommand

            ' Makes sure that quantity requested is available...
            Try
                ' Stock is checked before any command is built. With 3 on hand and 5 requested the
                ' result is -2, so the user is told the count in stock and nothing is written.
                value = Convert.ToInt32(Convert.ToDecimal(QtyHandOut.Text) - UnitsOutUpDown.Value)
                If value < 0 Then

                    MsgBox("You only have  " & QtyHandOut.Text & "  in stock", MsgBoxStyle.Information, "Not enough stock")
                    Exit Sub
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
                Exit Sub
            End Try
            Dim myCommand As New OleDbCommand
            With myCommand
                Try
                    .Connection = cnn1
                    .CommandText = "UPDATE parts SET Quantity = ?, UnitCost = ?, TotalCost = ?, DateLastRemoved = ? WHERE ID = ? "
                    .Parameters.Add("@Quantity", OleDbType.Integer)
                    .Parameters.Add("@UnitCost", OleDbType.Currency)
                    .Parameters.Add("@TotalCost", OleDbType.Currency)
                    .Parameters.Add("@DateLastRemoved", OleDbType.Date)
                    .Parameters.Add("@ID", OleDbType.Integer)

                    .Parameters("@Quantity").Value = Convert.ToInt32(QtyHandOut.Text) - UnitsOutUpDown.Value
                    .Parameters("@UnitCost").Value = Convert.ToDecimal(UnitCostOut.Text.Trim)

                    ' The running total drops by units times unit cost, e.g. 37.50 less 2 × 2.50
                    ' gives 32.50.
                    .Parameters("@TotalCost").Value = Convert.ToDecimal(CurrentTotalOut.Text.Trim) - UnitsOutUpDown.Value * Convert.ToDecimal(UnitCostOut.Text.Trim)
                    .Parameters("@DateLastRemoved").Value = DateTimePicker2.Value
                    .Parameters("@ID").Value = LabelId.Text


                Catch
                    MsgBox("error in removing")
                    Exit Sub
                End Try
            End With

            With myCommand4
                Try
                    .Connection = cnn1
                    ' OLE DB binds parameters by the order they are added, not by name, so the
                    ' four Parameters.Add calls below must stay in the same order as the
                    ' placeholders in this statement.
                    .CommandText = "INSERT INTO PartsOut (DateOut, PartNumber, Description, Quantity) " & _
                "VALUES (@DateIn, @PartNumber, @Description, @Quantity)"

                    .Parameters.Add("@DateOut", OleDbType.Date)
                    .Parameters.Add("@PartNumber", OleDbType.VarWChar)
                    .Parameters.Add("@Description", OleDbType.VarWChar)
                    .Parameters.Add("@Quantity", OleDbType.Integer)

                    .Parameters("@DateOut").Value = DateTimePicker2.Value
                    .Parameters("@PartNumber").Value = PartNoOut.Text.Trim()
                    .Parameters("@Description").Value = DescriptionOut.Text.Trim()
                    .Parameters("@Quantity").Value = UnitsOutUpDown.Value

                Catch
                    MsgBox("error in adding")
                End Try
            End With
            Try
                cnn1.Open()
                Dim trans As OleDbTransaction = cnn1.BeginTransaction()
                myCommand.Transaction = trans
                myCommand4.Transaction = trans
                myCommand.ExecuteNonQuery()
                myCommand4.ExecuteNonQuery()
                trans.Commit()
                Call fillDataSets()

            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                cnn1.Close()

            End Try
            UnitsOutUpDown.Value = 0
            ListBox1.SelectedIndex = ID
            Me.BindingContext(myDataView).Position = pos

        End If
    End Sub

    Private Sub MenuClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Sets which buttons and list controls are usable for the selected tab. Tab 0 enables adding
    ''' and the search label, tab 1 disables the list and search but allows add, edit and delete,
    ''' and tab 2 disables add, edit and delete. On every tab the list, edit and delete controls are
    ''' only switched on when emptyFlag is False.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        Try
            If TabControl1.SelectedIndex = 0 Then
                ButtonAdd.Enabled = True
                LabelSearchList.Enabled = True
                If emptyFlag = False Then
                    ListBox1.Enabled = True
                    GroupBox1.Enabled = True
                    ButtonEdit.Enabled = True
                    ButtonDelete.Enabled = True
                End If
            ElseIf TabControl1.SelectedIndex = 1 Then
                ListBox1.Enabled = False
                GroupBox1.Enabled = False
                LabelSearchList.Enabled = False
                ButtonAdd.Enabled = True
                If emptyFlag = False Then
                    ButtonEdit.Enabled = True
                    ButtonDelete.Enabled = True
                End If
            ElseIf TabControl1.SelectedIndex = 2 Then
                ButtonAdd.Enabled = False
                ButtonEdit.Enabled = False
                ButtonDelete.Enabled = False
                If emptyFlag = False Then
                    ListBox1.Enabled = True
                    GroupBox1.Enabled = True
                    LabelSearchList.Enabled = True

                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "error")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the parts-to-order window modally and disposes it once it closes.
    ''' </summary>
    Private Sub ButtonOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOrder.Click

        Dim Ord2 As DigitalPartsManagerPlus.PartsToOrder = New DigitalPartsManagerPlus.PartsToOrder
        Call Ord2.ShowDialog()
        Ord2.Dispose()

    End Sub

    ''' <summary>
    ''' Draws one page of the parts list per call. The printing system calls it again while
    ''' HasMorePages is True. The rows printed come from startRecord and endRecord, which persist
    ''' between calls, and each page gets a title, the date, "Page n of m", column headers, one row
    ''' per record, and ruled borders and column separators.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ElraVex.PrinterUnits(sender, e)

        Try
            Dim leftMargin As Integer
            Dim bottomMargin As Integer
            Dim rightMargin As Integer
            Dim topMargin As Integer

            Dim contentHeight As Integer
            Dim contentWidth As Integer

            Dim PartNumber As String
            Dim description As String

            Dim fnt As Font
            Dim fntBold As Font
            Dim fntBig As Font

            Dim headerStr As String
            Dim tmpStr As String
            Dim centerX As Integer

            Dim myPen, myPen2 As Pen

            Dim rectangleF1 As RectangleF
            Dim yF_Coord As Single
            Dim rec1 As RectangleF = New RectangleF

            Dim aDataView As DataView

            Dim row As Integer

            With PrintDocument1.DefaultPageSettings


                ' The drawing area is the page bounds inset by the margins, with the right edge
                ' pulled in 10 units and the bottom pushed down 6.
                leftMargin = .Bounds.Left + .Margins.Left
                rightMargin = .Bounds.Right - .Margins.Right - 10
                topMargin = .Bounds.Top + .Margins.Top
                bottomMargin = .Bounds.Bottom - .Margins.Bottom + 6
            End With

            'Computes the vslid drawing area
            contentWidth = rightMargin - leftMargin
            contentHeight = bottomMargin - topMargin

            'Creates the fonts and pens objects
            fnt = New Font("Arial", 12, FontStyle.Bold)
            fntBig = New Font("Arial", 9, FontStyle.Bold)
            fntBold = New Font("Arial", 9, FontStyle.Regular)


            'Initializes the coordinates where to print the text
            Dim xF_Coord As Single = leftMargin
            'Xcoord points at the left margin of the valid drawing area
            yF_Coord = topMargin

            centerX = (leftMargin + rightMargin) / 2


            myPen = New Pen(Color.Gray, 1)
            myPen2 = New Pen(Color.Black, 2)

            'Initializes the rectangle coordinates
            rectangleF1 = New RectangleF

            ' A fresh view over the parts table in das2 is used, so the printout follows that
            ' table's row order and is unaffected by any sort or filter on the form's view.
            aDataView = New DataView(das2.Tables("parts"))
            totalRecords = aDataView.Count
            ' With no records the fonts and pens are released and the handler returns without
            ' setting HasMorePages, so only the blank page is produced.
            If totalRecords = 0 Then
                fnt.Dispose()
                fntBig.Dispose()
                fntBold.Dispose()
                myPen.Dispose()
                myPen2.Dispose()
                Exit Sub
            End If
            Dim pages As Single 'Computes pages required
            ' The page count is rounded up. For example, 45 records at 20 per page gives 2.25,
            ' which becomes 3.
            pages = totalRecords / (recordsperpage)

            pages = CInt(System.Math.Ceiling(pages))

            'Prepares the string format objects used to aligh the string
            Dim sf1 As New StringFormat
            sf1.Alignment = StringAlignment.Center

            Dim sf2 As New StringFormat
            sf2.Alignment = StringAlignment.Near

            Dim sf_Right As New StringFormat
            sf_Right.Alignment = StringAlignment.Far

            Dim sf_align As New StringFormat


            ' The tab stops are relative widths matching the cell widths used for each row below,
            ' so the header labels line up over the columns at offsets 0, 110, 260, 360, 410, 490
            ' and 570 from the left margin.
            Dim tabstoparray() As Single = {110, 150, 100, 50, 80, 80, 110}
            sf_align.SetTabStops(0.0F, tabstoparray)

            'Headers

            'First line
            e.Graphics.DrawString("Parts Inventory List".ToUpper, fnt, Brushes.Black, centerX, yF_Coord, sf1)
            yF_Coord += CInt(1.5 * fnt.Height)

            'Second line
            e.Graphics.DrawString(Format(Date.Today, "MMM dd, yyyy"), fntBig, Brushes.Black, xF_Coord, yF_Coord, sf2)

            xF_Coord = rightMargin

            e.Graphics.DrawString("Page " & currPage & " of " & pages, fntBig, Brushes.Black, xF_Coord, yF_Coord, sf_Right)

            yF_Coord += (2 * (fntBig.Height))
            e.Graphics.DrawLine(myPen2, leftMargin, yF_Coord, rightMargin, yF_Coord)
            ' yStart marks the top rule, where the outer border and the column separators begin.
            Dim yStart As Single = yF_Coord

            'Third line, the labels for the text
            'Computes the vertcal offset

            headerStr = "Part Number" & vbTab & "Description" & vbTab & "Vendor" & vbTab & "Qty" & vbTab & "List Price" & vbTab & "Unit Cost" & vbTab & "Tot.Cost"

            yF_Coord = yF_Coord + CInt(1.25 * fntBold.Height)
            xF_Coord = leftMargin
            'Xcoord points at the left margin of the valid drawing area
            e.Graphics.DrawString(headerStr, fntBig, Brushes.Black, xF_Coord, yF_Coord, sf_align)

            yF_Coord = yF_Coord + (2 * fntBold.Height)
            e.Graphics.DrawLine(myPen2, leftMargin, yF_Coord, rightMargin, yF_Coord)
            yF_Coord = yF_Coord + CInt(1.25 * fntBold.Height)

            ' The last page runs to the final record of the view, and every other page takes a
            ' full block of recordsperpage rows from startRecord. With 45 records at 20 per page,
            ' page 3 prints rows 40 to 44.
            If currPage = pages Then
                endRecord = aDataView.Count - 1
            Else
                endRecord = startRecord + recordsperpage - 1
            End If

            For row = startRecord To endRecord

                ' Each cell is clipped to a rectangle one line high and as wide as its column, so
                ' long part numbers or descriptions are cut off instead of spilling into the next
                ' column.
                rectangleF1 = New RectangleF(xF_Coord, yF_Coord, 108, fntBold.Height)

                rec1 = rectangleF1
                PartNumber = CType(aDataView(row)("PartNumber"), String)
                e.Graphics.DrawString(PartNumber, fntBold, Brushes.Black, rec1, sf2)

                xF_Coord = xF_Coord + 110
                description = CType(aDataView(row)("Description"), String)
                rectangleF1 = New RectangleF(xF_Coord, yF_Coord, 150, fntBold.Height)

                rec1 = rectangleF1
                e.Graphics.DrawString(description, fntBold, Brushes.Black, rec1, sf2)

                xF_Coord = xF_Coord + 150
                tmpStr = CType(aDataView(row)("Supplier"), String)
                rectangleF1 = New RectangleF(xF_Coord, yF_Coord, 100, fntBold.Height)

                rec1 = rectangleF1
                e.Graphics.DrawString(tmpStr, fntBold, Brushes.Black, rec1, sf2)

                xF_Coord = xF_Coord + 100
                tmpStr = CType(aDataView(row)("Quantity"), String)
                rectangleF1 = New RectangleF(xF_Coord, yF_Coord, 50, fntBold.Height)

                rec1 = rectangleF1
                e.Graphics.DrawString(tmpStr, fntBold, Brushes.Black, rec1, sf2)

                xF_Coord = xF_Coord + 50
                ' Price columns are formatted as currency with thousands separators and two
                ' decimals, e.g. 1234.5 prints as $1,234.50.
                tmpStr = Format(aDataView(row)("ListPrice"), "$###,##0.00")
                rectangleF1 = New RectangleF(xF_Coord, yF_Coord, 80, fntBold.Height)

                rec1 = rectangleF1
                e.Graphics.DrawString(tmpStr, fntBold, Brushes.Black, rec1, sf2)

                xF_Coord = xF_Coord + 80
                tmpStr = Format(aDataView(row)("UnitCost"), "$###,##0.00")
                rectangleF1 = New RectangleF(xF_Coord, yF_Coord, 80, fntBold.Height)

                rec1 = rectangleF1
                e.Graphics.DrawString(tmpStr, fntBold, Brushes.Black, rec1, sf2)

                xF_Coord = xF_Coord + 80
                tmpStr = Format(aDataView(row)("TotalCost"), "$###,##0.00")
                rectangleF1 = New RectangleF(xF_Coord, yF_Coord, 110, fntBold.Height)

                rec1 = rectangleF1

                e.Graphics.DrawString(tmpStr, fntBold, Brushes.Black, rec1, sf2)
                ' After each row a thin gray rule is drawn, then a gap of 0.6 line heights is left
                ' before the next row, and x returns to the left margin.
                yF_Coord = yF_Coord + CInt(1.25 * fntBold.Height)
                e.Graphics.DrawLine(myPen, leftMargin, yF_Coord, rightMargin, yF_Coord)
                xF_Coord = leftMargin + 1
                yF_Coord = yF_Coord + CInt(0.6 * fntBold.Height)


            Next

            ' The final gap is taken back so the heavy bottom rule sits on the last row's
            ' separator.
            yF_Coord = yF_Coord - CInt(0.6 * fntBold.Height)
            e.Graphics.DrawLine(myPen2, leftMargin, yF_Coord, rightMargin, yF_Coord)

            e.Graphics.DrawLine(myPen2, leftMargin, yStart - 1, leftMargin, yF_Coord + 1)
            e.Graphics.DrawLine(myPen2, rightMargin, yStart - 1, rightMargin, yF_Coord + 1)

            ' The vertical separators start 5 units left of the second column's start and then
            ' step by the same column widths, so each falls just before a column.
            xF_Coord = leftMargin + 105

            e.Graphics.DrawLine(myPen, xF_Coord, yStart, xF_Coord, yF_Coord)
            xF_Coord = xF_Coord + 150
            e.Graphics.DrawLine(myPen, xF_Coord, yStart, xF_Coord, yF_Coord)
            xF_Coord = xF_Coord + 100
            e.Graphics.DrawLine(myPen, xF_Coord, yStart, xF_Coord, yF_Coord)
            xF_Coord = xF_Coord + 50
            e.Graphics.DrawLine(myPen, xF_Coord, yStart, xF_Coord, yF_Coord)
            xF_Coord = xF_Coord + 80
            e.Graphics.DrawLine(myPen, xF_Coord, yStart, xF_Coord, yF_Coord)
            xF_Coord = xF_Coord + 80
            e.Graphics.DrawLine(myPen, xF_Coord, yStart, xF_Coord, yF_Coord)

            ' After the last record the paging state is reset to the first record and page 1, so
            ' the next preview or print starts over, and a record count is printed below the
            ' table. Otherwise the next call continues from the record after endRecord.
            If endRecord = (totalRecords - 1) Then
                startRecord = 0
                currPage = 1
                e.HasMorePages = False
                xF_Coord = leftMargin
                yF_Coord = yF_Coord + 15
                e.Graphics.DrawString("Total records printed: " & totalRecords, fntBold, Brushes.Black, xF_Coord, yF_Coord, sf2)

            Else
                startRecord = endRecord + 1
                currPage = currPage + 1
                e.HasMorePages = True

            End If
            fnt.Dispose()
            fntBig.Dispose()
            fntBold.Dispose()
            myPen.Dispose()
            myPen2.Dispose()
            sf1.Dispose()
            sf2.Dispose()
            sf_Right.Dispose()
            sf_align.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "error")
        End Try
    End Sub
    ''' <summary>
    ''' Shows a maximized print preview of the same PrintDocument, so it runs the PrintPage handler
    ''' and shares its paging state.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        PrintPreviewDialog1.Document = PrintDocument1

        PrintPreviewDialog1.WindowState = FormWindowState.Maximized

        ElraVex.ShowPreview(PrintPreviewDialog1)

    End Sub

    ''' <summary>
    ''' Sends the document to the printer only when the print dialog is confirmed with OK.
    ''' </summary>
    Private Sub ButtonPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrint.Click
        PrintDialog1.Document = PrintDocument1
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            PrintDocument1.Print()
        End If

    End Sub

End Class
