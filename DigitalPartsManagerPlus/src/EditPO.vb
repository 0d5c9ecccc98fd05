''' <summary>
''' A purchase-order editor window that loads one order from the Autoparts Access database, shows
''' its header fields and line items, and writes edits back. Load reads the header row by PoId and
''' then reads the items by the PO number text that the header puts into LabelPONumber, so the
''' header must be loaded first. Subtotal, tax and total are kept in step by a chain of TextChanged
''' handlers: a Subtotal or tax-percent change sets Tax, and the Tax handler then recomputes Total.
''' Deleting an item writes to the database at once, while added items are only inserted on Save.
''' changedFlag, savedFlag and closeflag let the close button, the Closing event and Save agree on
''' whether to prompt.
''' </summary>
Public Class EditPO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by every command on the form. Load replaces it with the real connection, and each
    ''' command opens it just before running and closes it in a Finally block, so it is not held
    ''' open between actions.
    ''' </summary>
    Dim dataConnection As New OleDb.OleDbConnection
    Dim addressview As New DataView
    ''' <summary>
    ''' dap1 and das1 hold the single PurchaseOrder header row; dap2 and das2 hold that order's
    ''' POItems rows.
    ''' </summary>
    Dim dap1, dap2 As New OleDb.OleDbDataAdapter
    Dim das1, das2 As New DataSet
    ''' <summary>
    ''' Must be set by the caller before the form loads, because Load reads Rows(0) of the matching
    ''' header and expects exactly one order with this ID.
    ''' </summary>
    Friend PoId As Integer
    Dim addedcount = 0

    ''' <summary>
    ''' Set when closing starts through ButtonClose, so the Closing handler does not send the close
    ''' through the save prompt a second time.
    ''' </summary>
    Dim closeflag As Boolean = False
    ''' <summary>
    ''' Raised by the edit handlers and by ButtonAdd. It is cleared at the end of Load and after a
    ''' fully successful save.
    ''' </summary>
    Dim changedFlag As Boolean = False
    ''' <summary>
    ''' True only between a successful save and the next edit. ButtonClose uses it together with
    ''' changedFlag to decide whether to prompt.
    ''' </summary>
    Dim savedFlag As Boolean = False
    ''' <summary>
    ''' Reset to True at the start of each save. Any failed header update or item insert sets it to
    ''' False, which suppresses the success message and leaves the dirty flags as they are.
    ''' </summary>
    Dim savedsuccessFlag As Boolean = True

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub EditPO_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim path As String
            ' The database file is expected to be named Autoparts.mdb and to sit in the folder
            ' held by dataPath.
            path = dataPath + "\Autoparts.mdb"
            dataConnection = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + path + ";Jet OLEDB:Database Password=YOUR_DATABASE_PASSWORD")
        Catch exp As Exception
            MsgBox(exp.Message)
        End Try

        'Load purchase order details from database table and populate the edit form
        dap1.SelectCommand = New OleDb.OleDbCommand("SELECT * from PurchaseOrder WHERE ID = ?", dataConnection)
        ' OleDb binds ? placeholders by position, so this single parameter supplies the ID no
        ' matter what it is named.
        dap1.SelectCommand.Parameters.Add("ID", PoId)

        ' Clearing first stops a repeated fill from adding a second copy of the header row.
        das1.Clear()
        dap1.Fill(das1, "PurchaseOrder")
        ' Each nullable text column is shown as an empty string when it holds DBNull, because
        ' CType of DBNull to String would throw.
        If IsDBNull(das1.Tables("PurchaseOrder").Rows(0).Item("PONumber")) Then
            LabelPONumber.Text = ""
        Else
            LabelPONumber.Text = CType(das1.Tables("PurchaseOrder").Rows(0).Item("PONumber"), String)
        End If

        If IsDBNull(das1.Tables("PurchaseOrder").Rows(0).Item("Vendor")) Then
            ComboVendor.Text = ""
        Else
            ComboVendor.Text = CType(das1.Tables("PurchaseOrder").Rows(0).Item("Vendor"), String)
        End If

        ' PODate is read without a DBNull check, so the header row is expected to always carry a
        ' date.
        DateTimePicker1.Value = CType(das1.Tables("PurchaseOrder").Rows(0).Item("PODate"), Date)

        If IsDBNull(das1.Tables("PurchaseOrder").Rows(0).Item("VendorAddress")) Then
            VendorAddress.Text = ""
        Else
            VendorAddress.Text = CType(das1.Tables("PurchaseOrder").Rows(0).Item("VendorAddress"), String)
        End If

        If IsDBNull(das1.Tables("PurchaseOrder").Rows(0).Item("Contact")) Then
            LabelContact.Text = ""
        Else
            LabelContact.Text = CType(das1.Tables("PurchaseOrder").Rows(0).Item("Contact"), String)
        End If

        If IsDBNull(das1.Tables("PurchaseOrder").Rows(0).Item("DeliveryAddress")) Then
            DeliveryAddress.Text = ""
        Else
            DeliveryAddress.Text = CType(das1.Tables("PurchaseOrder").Rows(0).Item("DeliveryAddress"), String)
        End If

        If IsDBNull(das1.Tables("PurchaseOrder").Rows(0).Item("Notes")) Then
            Notes.Text = ""
        Else
            Notes.Text = CType(das1.Tables("PurchaseOrder").Rows(0).Item("Notes"), String)
        End If

        ' Money fields fall back to "0.00" when null, so the Val-based arithmetic in the handlers
        ' reads them as zero.
        If IsDBNull(das1.Tables("PurchaseOrder").Rows(0).Item("SubTotal")) Then
            Subtotal.Text = "0.00"
        Else
            Subtotal.Text = CType(das1.Tables("PurchaseOrder").Rows(0).Item("SubTotal"), String)
        End If

        If IsDBNull(das1.Tables("PurchaseOrder").Rows(0).Item("TaxPercent")) Then
            TaxPer.Text = "0.00"
        Else
            TaxPer.Text = CType(das1.Tables("PurchaseOrder").Rows(0).Item("TaxPercent"), String)
        End If

        If IsDBNull(das1.Tables("PurchaseOrder").Rows(0).Item("TaxAmount")) Then
            Tax.Text = "0.00"
        Else
            Tax.Text = CType(das1.Tables("PurchaseOrder").Rows(0).Item("TaxAmount"), String)
        End If

        If IsDBNull(das1.Tables("PurchaseOrder").Rows(0).Item("Shipping")) Then
            Shipping.Text = "0.00"
        Else
            Shipping.Text = CType(das1.Tables("PurchaseOrder").Rows(0).Item("Shipping"), String)
        End If

        If IsDBNull(das1.Tables("PurchaseOrder").Rows(0).Item("TotalCost")) Then
            Total.Text = "0.00"
        Else
            Total.Text = CType(das1.Tables("PurchaseOrder").Rows(0).Item("TotalCost"), String)
        End If

        ' The TextChanged handlers are already live while these fields are filled, so each
        ' assignment above also runs the recalculation chain. Reformatting here can therefore
        ' replace the stored Tax and Total with values derived from Subtotal, TaxPer and Shipping
        ' whenever it changes the Subtotal text.
        formatNumericFields()

        'Populating the order items in the listview table
        dap2.SelectCommand = New OleDb.OleDbCommand("SELECT * from POItems WHERE PONumber = ?", dataConnection)

        ' Items are keyed by the PO number text rather than by the ID, which is why LabelPONumber
        ' must be filled before this query runs.
        dap2.SelectCommand.Parameters.Add("@PONumber", OleDb.OleDbType.LongVarWChar)

        dap2.SelectCommand.Parameters("@PONumber").Value = LabelPONumber.Text.Trim

        das2.Clear()
        dap2.Fill(das2, "POItems")

        Dim count = das2.Tables("POItems").Rows.Count
        ' With no items, setting Subtotal to 0.00 fires the recalculation: Tax becomes 0 × percent
        ' = 0.00 and Total becomes the shipping amount alone.
        If count < 1 Then
            Subtotal.Text = "0.00"
            Exit Sub
        End If

        Dim unitpricestr As String
        Dim discstr As String
        Dim totalstr As String

        Dim itemfield As DataRow

        Dim i As Integer = 0
        Try
            ' Each row becomes one list item with the columns part number, description, quantity,
            ' unit price, discount and total price. Delete reads column 5 and Save reads columns 0
            ' to 5 by this same order.
            For Each itemfield In das2.Tables("POItems").Rows

                ListView1.Items.Add(itemfield.Item("PartNumber"))
                ListView1.Items(i).SubItems.Add(itemfield.Item("Description"))
                ListView1.Items(i).SubItems.Add(itemfield.Item("Quantity"))

                unitpricestr = Format(itemfield.Item("UnitPrice"), "0.00")
                ListView1.Items(i).SubItems.Add(unitpricestr)

                discstr = Format(itemfield.Item("Discount"), "0.00")
                ListView1.Items(i).SubItems.Add(discstr)

                totalstr = Format(itemfield.Item("TotalPrice"), "0.00")
                ListView1.Items(i).SubItems.Add(totalstr)

                i = i + 1
            Next
            ' After the loop i equals the row count, so i - 1 selects the last item added.
            ListView1.Items(i - 1).Selected = True
            ListView1.Focus()
        Catch exp As Exception
            MsgBox(exp.Message, MsgBoxStyle.Exclamation, "Runtime Error")
        End Try
        ' Clears the dirty state that the TaxPer and Shipping handlers raised while the fields
        ' were being filled, so an untouched form closes without a prompt.
        changedFlag = False
    End Sub

    ''' <summary>
    ''' Val takes only the leading numeric part of the text, so "12.5" becomes "12.50" and
    ''' non-numeric text becomes "0.00". Each assignment also fires that field's TextChanged
    ''' handler.
    ''' </summary>
    Private Sub formatNumericFields()
        Dim fVal As Double

        fVal = Val(Subtotal.Text)
        Subtotal.Text = Microsoft.VisualBasic.Format(fVal, "0.00")
        fVal = Val(TaxPer.Text)
        TaxPer.Text = Microsoft.VisualBasic.Format(fVal, "0.00")
        fVal = Val(Tax.Text)
        Tax.Text = Microsoft.VisualBasic.Format(fVal, "0.00")
        fVal = Val(Shipping.Text)
        Shipping.Text = Microsoft.VisualBasic.Format(fVal, "0.00")
        fVal = Val(Total.Text)
        Total.Text = Microsoft.VisualBasic.Format(fVal, "0.00")
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        ' Set before any Me.Close call, so the Closing event it raises does not route back into
        ' this handler.
        closeflag = True
        ' Comparison binds tighter than And, so this reads as changedFlag And (savedFlag = False):
        ' the prompt appears only for unsaved edits.
        If changedFlag And savedFlag = False Then
            Dim msgresult As DialogResult = MsgBox("Do you want to save changes to Purchase Ordrer?", MsgBoxStyle.YesNoCancel, "Save?")
            If msgresult = DialogResult.Yes Then
                ' Runs the full save with its validation. On this path the form is not closed
                ' here.
                ButtonSave.PerformClick()
            ElseIf msgresult = DialogResult.No Then
                Me.Close()
            ElseIf msgresult = DialogResult.Cancel Then
                closeflag = False
                Exit Sub
            End If
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Marks the form dirty before validating. Non-numeric text, including an empty box while the
    ''' user retypes, shows a message and leaves Tax unchanged.
    ''' </summary>
    Private Sub TaxPer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TaxPer.TextChanged
        changedFlag = True
        savedFlag = False

        If Not IsNumeric(TaxPer.Text) Then
            MsgBox("Enter only numbers and decimal", MsgBoxStyle.Information, "Input Error")
            TaxPer.Focus()
            Exit Sub
        End If

        Try
            Dim taxamount As Decimal
            ' For example, Subtotal 200 and TaxPer 7.5 give 200 × 0.075 = 15.00. Writing Tax then
            ' fires Tax_TextChanged, which updates Total.
            taxamount = Val(Subtotal.Text) * (Val(TaxPer.Text) / 100)
            Tax.Text = Format(taxamount, "0.00")
        Catch exp As Exception
            MsgBox(exp.Message, MsgBoxStyle.Information, "Runtime error")
        End Try
    End Sub

    ''' <summary>
    ''' This handler does not mark the form dirty, because Tax is normally set by the other
    ''' handlers. It rebuilds Total from all three parts, for example 200 + 15 + 10 = 225.00.
    ''' </summary>
    Private Sub Tax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tax.TextChanged
        Try
            Dim totalcost As Decimal
            totalcost = Val(Subtotal.Text) + Val(Tax.Text) + Val(Shipping.Text)
            Total.Text = Format(totalcost, "0.00")
        Catch excp As Exception
            MsgBox(excp.Message, MsgBoxStyle.Information, "Runtime error")
        End Try
    End Sub

    ''' <summary>
    ''' Same validation pattern as TaxPer, with Total recomputed directly because shipping does not
    ''' affect tax.
    ''' </summary>
    Private Sub Shipping_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shipping.TextChanged
        changedFlag = True
        savedFlag = False

        If Not IsNumeric(Shipping.Text) Then
            MsgBox("Only numbers possible in this field", MsgBoxStyle.Information, "Input Error")
            Shipping.Focus()
            Exit Sub
        End If

        Try
            Dim totalcost As Decimal
            totalcost = Val(Subtotal.Text) + Val(Tax.Text) + Val(Shipping.Text)
            Total.Text = Format(totalcost, "0.00")
        Catch exp As Exception
            MsgBox(exp.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Tax is recomputed from the current percent and Total is rebuilt from it. Setting Tax then
    ''' fires Tax_TextChanged, which recomputes the same Total a second time.
    ''' </summary>
    Private Sub Subtotal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Subtotal.TextChanged
        Try
            Dim taxvalue, totalvalue As Decimal
            taxvalue = Val(Subtotal.Text) * (Val(TaxPer.Text) / 100)
            totalvalue = Val(Subtotal.Text) + taxvalue + Val(Shipping.Text)
            Me.Tax.Text = Format(taxvalue, "0.00")
            Me.Total.Text = Format(totalvalue, "0.00")
        Catch exp As Exception
            MsgBox(exp.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the selected item from POItems at once, without waiting for Save, then lowers
    ''' Subtotal by that item's total and writes the new totals to the header.
    ''' </summary>
    Private Sub ButtonDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDelete.Click
        If ListView1.Items.Count < 1 Then
            MsgBox("No items to delete", MsgBoxStyle.Information, "Delete Item")
            Exit Sub
        End If

        If ListView1.SelectedIndices.Count < 1 Then
            MsgBox("Select an item to delete", MsgBoxStyle.Information, "Delete Item")
            Exit Sub
        End If

        Dim itemNumber As Integer
        ' The index is captured before any removal, so the right entry is removed from the list
        ' later.
        itemNumber = ListView1.SelectedIndices.Item(0)

        Me.Cursor = Cursors.WaitCursor
        Dim comm As New OleDb.OleDbCommand
        Try
            With comm
                .Connection = dataConnection
                ' Rows are matched by PO number and part number, which relies on ButtonAdd keeping
                ' part numbers unique within an order.
                .CommandText = "DELETE FROM POItems WHERE PONumber = ? AND PartNumber = ?"

                .Parameters.Add("@PONumber", OleDb.OleDbType.LongVarWChar)
                .Parameters.Add("@PartNumber", OleDb.OleDbType.LongVarWChar)

                .Parameters("@PONumber").Value = LabelPONumber.Text.Trim
                .Parameters("@PartNumber").Value = ListView1.SelectedItems(0).Text
            End With
        Catch exp As Exception
            MsgBox("Error...." + exp.ToString)

        End Try

        Try
            dataConnection.Open()
            comm.ExecuteNonQuery()

            Dim ItemTotal As New ListViewItem
            ItemTotal = ListView1.SelectedItems.Item(0)
            ' Column 5 holds the item's total price. For example, a Subtotal of 250.00 minus a
            ' removed item of 50.00 leaves 200.00, and the Subtotal handler then recomputes Tax
            ' and Total.
            Dim ExtendedAmount As String = ItemTotal.SubItems(5).Text
            Dim ItemSubTotal As Decimal
            ItemSubTotal = Val(Subtotal.Text) - Val(ExtendedAmount)
            Subtotal.Text = Format(ItemSubTotal, "0.00")
            ListView1.Items.RemoveAt(itemNumber)

        Catch exp As Exception
            MsgBox(exp.ToString)
            Me.Cursor = Cursors.Default
            ' Leaving here skips updatetotals, so the header totals are not rewritten after a
            ' failed delete. The Finally block still closes the connection.
            Exit Sub
        Finally
            dataConnection.Close()
        End Try
        ' Runs only after the delete succeeded, so the stored header totals match the remaining
        ' items.
        updatetotals()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Collects one item from the modal NewPOItem dialog and appends it to the list and the running
    ''' totals only. The database insert happens later in ButtonSave_Click.
    ''' </summary>
    Private Sub ButtonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdd.Click

        Dim purchaseItemsPage As New NewPOItem
        purchaseItemsPage.LabelPO.Text = LabelPONumber.Text

        purchaseItemsPage.ShowDialog()
        If purchaseItemsPage.cancelflag = True Then
            ListView1.Focus()
            Exit Sub
        End If

        Dim i As Integer
        ' Rejects a part number that is already listed, because delete and save both identify
        ' items by PO number plus part number.
        For i = 0 To ListView1.Items.Count - 1
            If ListView1.Items(i).Text = purchaseItemsPage.passPartNo Then
                MsgBox("This item is already added to this Purchase Order", MsgBoxStyle.Information, "Added Item")
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        Next

        Me.Cursor = Cursors.WaitCursor
        Dim itemsubtotal As Decimal
        Dim itemtax As Decimal
        Dim itemtotal As Decimal

        Try
            Dim n As Integer
            n = ListView1.Items.Count()
            ListView1.Items.Add(purchaseItemsPage.passPartNo)
            ListView1.Items(n).SubItems.Add(purchaseItemsPage.passDescription)
            ListView1.Items(n).SubItems.Add(purchaseItemsPage.passQty)
            ListView1.Items(n).SubItems.Add(purchaseItemsPage.passUnitPrice)
            ListView1.Items(n).SubItems.Add(purchaseItemsPage.passDiscPer)
            ListView1.Items(n).SubItems.Add(purchaseItemsPage.passTotal)

            ListView1.Items(n).Selected = True
            ListView1.Focus()

            ' For example, Subtotal 100 plus an item of 40 gives 140. At 5% tax that is 7.00, and
            ' with shipping of 10 the Total is 157.00. Setting Subtotal also fires its own
            ' handler, which arrives at the same values.
            itemsubtotal = Val(Subtotal.Text) + Val(purchaseItemsPage.passTotal)
            Me.Subtotal.Text = Format(itemsubtotal, "0.00")
            itemtax = itemsubtotal * (Val(TaxPer.Text) / 100)
            itemtotal = itemsubtotal + itemtax + Val(Shipping.Text)
            Me.Tax.Text = Format(itemtax, "0.00")
            Me.Total.Text = Format(itemtotal, "0.00")

            purchaseItemsPage.Dispose()

            changedFlag = True
            savedFlag = False

        Catch exp As Exception
            MsgBox(exp.Message, MsgBoxStyle.Critical, "Runtime error")
        End Try

        Me.Cursor = Cursors.Default
    End Sub


    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        ' Reset at the start so that only failures from this save decide the outcome.
        savedsuccessFlag = True
        ' Validation stops at the first failing rule and moves focus to the field at fault where
        ' it can.
        If ComboVendor.Text = String.Empty Then
            MsgBox("Vendor is a required field", MsgBoxStyle.Information, "Input error")
            ComboVendor.Focus()
            Exit Sub
        End If

        If VendorAddress.Text = String.Empty Then
            MsgBox("Vendor Address is a required field", MsgBoxStyle.Information, "Input error")
            VendorAddress.Focus()
            Exit Sub
        End If

        If DeliveryAddress.Text = String.Empty Then
            MsgBox("Delivery Address is a required field", MsgBoxStyle.Information, "Input error")
            DeliveryAddress.Focus()
            Exit Sub
        End If

        If Not IsNumeric(Subtotal.Text) Then
            MsgBox("subtotal is not valid", MsgBoxStyle.Information, "Input Error")
            Exit Sub
        End If

        'Verify to make sure there is one item on the Purchase Order
        If ListView1.Items.Count < 1 Then
            MsgBox("No items added to the purchase order", MsgBoxStyle.Information, "Input error")
            Exit Sub
        End If

        If Not IsNumeric(TaxPer.Text) Then
            MsgBox("Tax percentage entered is not valid", MsgBoxStyle.Information, "Input Error")
            TaxPer.Focus()
            TaxPer.SelectAll()
            Exit Sub
        End If

        If Not IsNumeric(Tax.Text) Then
            MsgBox("Tax amount is not valid", MsgBoxStyle.Information, "Input Error")
            Exit Sub
        End If

        If Not IsNumeric(Shipping.Text) Then
            MsgBox("Shipping cost entered is not valid", MsgBoxStyle.Information, "Input Error")
            Shipping.Focus()
            Shipping.SelectAll()
            Exit Sub
        End If

        If Not IsNumeric(Total.Text) Then
            MsgBox("Total cost is not valid", MsgBoxStyle.Information, "Input Error")
            Total.Focus()
            Total.SelectAll()
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        Dim comm As New OleDb.OleDbCommand

        Try
            With comm
                .Connection = dataConnection
                ' Values bind to the ? placeholders by position, so the Parameters.Add order below
                ' must match the SET list, with the PONumber key last.
                .CommandText = "UPDATE PurchaseOrder SET PODate = ?, Vendor = ?, VendorAddress = ?, Contact = ?, DeliveryAddress = ?, SubTotal = ?, TaxPercent = ?, TaxAmount = ?, Shipping = ?, TotalCost = ?, Notes = ? WHERE PONumber = ?"

                .Parameters.Add("@PODate", OleDb.OleDbType.Date)
                .Parameters.Add("@Vendor", OleDb.OleDbType.LongVarWChar)
                .Parameters.Add("@VendorAddress", OleDb.OleDbType.LongVarWChar)
                .Parameters.Add("@Contact", OleDb.OleDbType.LongVarWChar)
                .Parameters.Add("@DeliveryAddress", OleDb.OleDbType.LongVarWChar)
                .Parameters.Add("@Subtotal", OleDb.OleDbType.Currency)
                .Parameters.Add("@TaxPercent", OleDb.OleDbType.Double)
                .Parameters.Add("@TaxAmount", OleDb.OleDbType.Currency)
                .Parameters.Add("@Shipping", OleDb.OleDbType.Currency)
                .Parameters.Add("@TotalCost", OleDb.OleDbType.Currency)
                .Parameters.Add("@Notes", OleDb.OleDbType.LongVarWChar)
                .Parameters.Add("@PONumber", OleDb.OleDbType.LongVarWChar)

                ' The date is passed as short-date text into a Date parameter and is converted
                ' when the command runs.
                .Parameters("@PODate").Value = DateTimePicker1.Value.ToShortDateString
                .Parameters("@Vendor").Value = ComboVendor.Text.Trim
                .Parameters("@VendorAddress").Value = VendorAddress.Text
                .Parameters("@Contact").Value = LabelContact.Text
                .Parameters("@DeliveryAddress").Value = DeliveryAddress.Text
                .Parameters("@SubTotal").Value = Val(Subtotal.Text.Trim)
                .Parameters("@TaxPercent").Value = Val(TaxPer.Text.Trim)
                .Parameters("@TaxAmount").Value = Val(Tax.Text.Trim)
                .Parameters("@Shipping").Value = Val(Shipping.Text.Trim)
                .Parameters("@TotalCost").Value = Val(Total.Text.Trim)
                .Parameters("@Notes").Value = Notes.Text

                .Parameters("@PONumber").Value = LabelPONumber.Text.Trim
            End With
        Catch exp As Exception
            MsgBox("Runtime Error....")
        End Try

        ' If the header update fails, the method leaves before any items are written.
        Try
            dataConnection.Open()
            comm.ExecuteNonQuery()
        Catch exp As Exception
            MsgBox(exp.ToString)
            savedsuccessFlag = False
            Me.Cursor = Cursors.Default
            Exit Sub
        Finally
            dataConnection.Close()
        End Try


        'Adding items to the POItems table
        Dim da1 As New OleDb.OleDbDataAdapter
        Dim ds1 As New DataSet

        Dim intLoop As Integer
        For intLoop = 0 To ListView1.Items.Count - 1
            Dim item1 As ListViewItem
            item1 = Me.ListView1.Items.Item(intLoop)

            ' A fresh select for each listed item checks whether that part is already stored under
            ' this PO number.
            da1.SelectCommand = New OleDb.OleDbCommand("SELECT * from POItems WHERE PONumber = ? AND PartNumber = ?", dataConnection)

            da1.SelectCommand.Parameters.Add("@PONumber", OleDb.OleDbType.LongVarWChar)
            da1.SelectCommand.Parameters.Add("@PartNumber", OleDb.OleDbType.LongVarWChar)

            da1.SelectCommand.Parameters("@PONumber").Value = LabelPONumber.Text.Trim
            da1.SelectCommand.Parameters("@PartNumber").Value = ListView1.Items.Item(intLoop).Text

            ' Clearing makes the row count reflect only the current part.
            ds1.Clear()
            da1.Fill(ds1, "POItems")

            Dim count = ds1.Tables("POItems").Rows.Count
            ' Only missing items are inserted. Rows that already exist are left as stored, since a
            ' listed item cannot be edited on this form.
            If count < 1 Then
                Dim comm2 As New OleDb.OleDbCommand
                Try
                    With comm2
                        .Connection = dataConnection
                        ' The named markers are still bound by position under OleDb, so the Add
                        ' order must follow the column list.
                        .CommandText = "INSERT INTO POItems (PONumber, PartNumber, Description, Quantity, UnitPrice, Discount, TotalPrice)" + _
                        "VALUES (@PONumber, @PartNumber, @Description, @Quantity, @UnitPrice, @Discount, @TotalPrice)"
                        .Parameters.Add("@PONumber", OleDb.OleDbType.LongVarWChar)
                        .Parameters.Add("@PartNumber", OleDb.OleDbType.LongVarWChar)
                        .Parameters.Add("@Description", OleDb.OleDbType.LongVarWChar)
                        .Parameters.Add("@Quantity", OleDb.OleDbType.SmallInt)
                        .Parameters.Add("@UnitPrice", OleDb.OleDbType.Currency)
                        .Parameters.Add("@Discount", OleDb.OleDbType.Currency)
                        .Parameters.Add("@TotalPrice", OleDb.OleDbType.Currency)

                        .Parameters("@PONumber").Value = LabelPONumber.Text.Trim
                        .Parameters("@PartNumber").Value = item1.SubItems(0).Text
                        .Parameters("@Description").Value = item1.SubItems(1).Text
                        ' List text is turned back into numbers with Val, so "3" becomes 3 and
                        ' "12.50" becomes 12.5.
                        .Parameters("@Quantity").Value = Val(item1.SubItems(2).Text)
                        .Parameters("@UnitPrice").Value = Val(item1.SubItems(3).Text)
                        .Parameters("@Discount").Value = Val(item1.SubItems(4).Text)
                        .Parameters("@TotalPrice").Value = Val(item1.SubItems(5).Text)
                    End With
                Catch
                    MsgBox("Runtime Error....")

                End Try
                Try
                    dataConnection.Open()
                    comm2.ExecuteNonQuery()
                Catch exp As Exception
                    MsgBox(exp.Message)
                    ' A failed insert does not stop the loop. The remaining items are still tried,
                    ' but the success message will not be shown.
                    savedsuccessFlag = False
                Finally
                    dataConnection.Close()
                End Try

            End If
        Next

        ' The dirty flags are cleared only when the header update and every needed insert
        ' succeeded.
        If savedsuccessFlag Then
            changedFlag = False
            savedFlag = True
            MsgBox("Saved changes to Purchase Order", MsgBoxStyle.Information, "Edit PO")
        End If

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Writes the five money fields from the text boxes to the header row for this PO number. It is
    ''' used after a delete so the stored totals follow the list, and it does not change the dirty
    ''' flags.
    ''' </summary>
    Private Sub updatetotals()

        Dim comm As New OleDb.OleDbCommand

        Try
            With comm
                .Connection = dataConnection
                ' The parameters are added below in the order of these placeholders, with the
                ' PONumber key last.
                .CommandText = "UPDATE PurchaseOrder SET SubTotal = ?, TaxPercent = ?, TaxAmount = ?, Shipping = ?, TotalCost = ? WHERE PONumber = ?"

                .Parameters.Add("@Subtotal", OleDb.OleDbType.Currency)
                .Parameters.Add("@TaxPercent", OleDb.OleDbType.Double)
                .Parameters.Add("@TaxAmount", OleDb.OleDbType.Currency)
                .Parameters.Add("@Shipping", OleDb.OleDbType.Currency)
                .Parameters.Add("@TotalCost", OleDb.OleDbType.Currency)
                .Parameters.Add("@PONumber", OleDb.OleDbType.LongVarWChar)

                .Parameters("@SubTotal").Value = Val(Subtotal.Text.Trim)
                .Parameters("@TaxPercent").Value = Val(TaxPer.Text.Trim)
                .Parameters("@TaxAmount").Value = Val(Tax.Text.Trim)
                .Parameters("@Shipping").Value = Val(Shipping.Text.Trim)
                .Parameters("@TotalCost").Value = Val(Total.Text.Trim)

                .Parameters("@PONumber").Value = LabelPONumber.Text.Trim
            End With
        Catch exp As Exception
            MsgBox("Runtime Error...." + exp.Message)
        End Try

        Try
            dataConnection.Open()
            comm.ExecuteNonQuery()

        Catch exp As Exception
            MsgBox(exp.ToString)

            Exit Sub
        Finally
            dataConnection.Close()
        End Try
    End Sub

    Private Sub EditPO_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' A close from the title bar or system menu arrives here with closeflag False and is sent
        ' through ButtonClose, so the unsaved-changes prompt still appears.
        If Not closeflag Then
            ButtonClose.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' The address, contact and notes handlers only mark the form dirty, since these fields do not
    ''' affect any totals.
    ''' </summary>
    Private Sub VendorAddress_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VendorAddress.TextChanged
        changedFlag = True
        savedFlag = False
    End Sub

    Private Sub LabelContact_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelContact.TextChanged
        changedFlag = True
        savedFlag = False
    End Sub

    Private Sub DeliveryAddress_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeliveryAddress.TextChanged
        changedFlag = True
        savedFlag = False
    End Sub

    Private Sub Notes_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Notes.TextChanged
        changedFlag = True
        savedFlag = False
    End Sub
End Class
