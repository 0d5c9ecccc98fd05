' Builds a new purchase order. On load it reads the company's own details from a text file into
' the delivery address and loads the vendor list from an Access database. Line items are added
' through a NewPOItem dialog into ListView1. The Subtotal, Tax and Total boxes are kept in step by
' chained TextChanged handlers. Saving inserts one PurchaseOrder header row and then one POItems
' row per list row, all through the shared dataConnection, which each command opens and closes
' around its own execution. changedFlag, savedFlag and closeFlag coordinate closing, so that
' closing the window and clicking ButtonClose both pass through the same save prompt.
Partial Public Class NewPO

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Shared by load, save and delete. It is replaced with a configured connection in NewPO_Load,
    ''' and every command opens it just before executing and closes it in a Finally block, so it is
    ''' normally closed between calls.
    ''' </summary>
    Dim dataConnection As New OleDb.OleDbConnection
    ''' <summary>
    ''' Default view of the vendor table filled in NewPO_Load; ComboVendor_SelectedIndexChanged
    ''' filters it by name instead of querying the database again.
    ''' </summary>
    Dim addressview As New DataView
    ''' <summary>
    ''' Set by adding an item or editing tax or shipping, and cleared only after a successful save;
    ''' together with savedFlag it decides whether ButtonClose_Click asks to save.
    ''' </summary>
    Dim changedFlag As Boolean = False
    Dim savedFlag As Boolean = False
    ''' <summary>
    ''' True once a close has started through ButtonClose, so NewPO_Closing does not click the
    ''' button a second time.
    ''' </summary>
    Dim closeFlag As Boolean = False

    ''' <summary>
    ''' Company details read line by line from dealerInfo.txt in NewPO_Load.
    ''' </summary>
    Dim dealerName As String
    Dim daddress As String
    Dim dphone As String
    Dim dfax As String
    Dim demail As String

    Private Sub NewPO_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim myReader As System.IO.StreamReader

        Try
            myReader = New System.IO.StreamReader(dataPath & "\dealerInfo.txt")

            dealerName = myReader.ReadLine()
            daddress = myReader.ReadLine()
            daddress = daddress & vbCrLf & myReader.ReadLine() & ", "
            daddress = daddress & myReader.ReadLine() & "  "
            daddress = daddress & myReader.ReadLine()

            dphone = myReader.ReadLine()
            dfax = myReader.ReadLine()
            demail = myReader.ReadLine()
            myReader.ReadLine()

            myReader.Close()
        Catch
            ' A read error only shows a message; the form still loads and DeliveryAddress is built
            ' from whatever fields were read before the failure.
            MsgBox("Error... cannot read  company information", MsgBoxStyle.Exclamation, "Runtime Error")
        End Try

        DeliveryAddress.Text = dealerName & vbCrLf & daddress


        Dim dbname As String
        Try
            dbname = dataPath & "\Autoparts.mdb"
            ' The connection is only configured here and not opened; DataAdapter.Fill below opens
            ' and closes it by itself.
            dataConnection = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dbname & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' retrieve the list of vendors

        Try
            Dim addressDataAdapt As New System.Data.OleDb.OleDbDataAdapter
            Dim addressDataSet As New System.Data.DataSet
            addressDataAdapt.SelectCommand = New System.Data.OleDb.OleDbCommand("SELECT * from vendor", dataConnection)
            addressDataAdapt.Fill(addressDataSet, "vendor")
            ' Keeping the default view lets later vendor lookups filter in memory without a new
            ' query.
            addressview = addressDataSet.Tables("vendor").DefaultView
            ' With no vendors the combo stays empty and nothing is selected, so no vendor address
            ' is filled in; ComboVendor_KeyUp then tells the user to add vendors.
            If addressDataSet.Tables("vendor").Rows.Count < 1 Then Exit Sub

            Dim vendorRow As DataRow
            For Each vendorRow In addressDataSet.Tables("vendor").Rows
                ComboVendor.Items.Add(vendorRow("Name").ToString)
            Next
            ' Selecting the first vendor raises SelectedIndexChanged, which fills VendorAddress
            ' and LabelContact for that vendor.
            ComboVendor.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Dim result As System.Windows.Forms.DialogResult
        ' Set before any Me.Close so the Closing event it raises does not re-enter this handler;
        ' Cancel clears it again.
        closeFlag = True
        If changedFlag And (Not savedFlag) Then
            result = MsgBox("Do you want to save this Purchase Ordrer?", MsgBoxStyle.YesNoCancel, "Save?")
            If result = DialogResult.Yes Then
                ' On Yes the form closes only if the save succeeds, because ButtonSave_Click calls
                ' Me.Close at its end; a failed validation leaves the form open.
                ButtonSave.PerformClick()
            ElseIf result = DialogResult.No Then
                Me.Close()
            ElseIf result = DialogResult.Cancel Then
                closeFlag = False
                Exit Sub
            End If
        Else
            Me.Close()
        End If
    End Sub

    Private Sub ComboVendor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboVendor.SelectedIndexChanged
        Try
            ' Single quotes are doubled so a vendor name containing an apostrophe still forms a
            ' valid filter; A'B becomes Name = 'A''B'.
            addressview.RowFilter = "Name = '" & ComboVendor.Text.Replace("'", "''") & "'"
            ' Only the first matching row is used, so vendors that share a name all show the first
            ' one's details; an empty view throws here and the message is shown by the Catch.
            Dim address As String = CType(addressview(0)("Name"), String)
            address = address & vbCrLf & addressview(0)("Address")
            address = address & vbCrLf & addressview(0)("City")
            address = address & ", " & addressview(0)("Province") & "  " & addressview(0)("AreaCode")
            address = address & vbCrLf & "Phone : " & addressview(0)("Phone")
            address = address & vbCrLf & "Fax : " & addressview(0)("Fax")

            VendorAddress.Text = address
            ' The contact is kept in its own label because ButtonSave_Click stores it in a
            ' separate Contact column.
            LabelContact.Text = CType(addressview(0)("Contact"), String)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Requires a vendor, gets one line from the NewPOItem dialog, rejects a part number that is
    ''' already listed, appends the row and updates the subtotal, tax and total.
    ''' </summary>
    Private Sub ButtonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdd.Click
        If ComboVendor.Text = String.Empty Then
            MsgBox("Please Select a vendor", MsgBoxStyle.Information, "Select Vendor")
            Exit Sub
        End If

        Dim newItem As New NewPOItem
        newItem.LabelPO.Text = LabelPONumber.Text
        newItem.ShowDialog()

        ' The dialog sets cancelflag when the user backs out, and then nothing is added.
        If newItem.cancelflag Then
            ListView1.Focus()
            Exit Sub
        End If

        ' check if the item is already added to the purchase order
        Dim m As Integer
        For m = 0 To ListView1.Items.Count - 1
            ' Duplicates are detected only by the part number in the item text, not by the other
            ' columns.
            If ListView1.Items(m).Text = newItem.passPartNo Then
                MsgBox("This item is already added to this Purchase Order", MsgBoxStyle.Information, "Added Item")
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        Next

        changedFlag = True
        savedFlag = False

        Me.Cursor = Cursors.WaitCursor
        Try
            ' The count is taken before Add, so it is the index of the row about to be appended.
            Dim RowNo As Integer = ListView1.Items.Count
            ' The column order here, part number, description, quantity, unit price, discount and
            ' total, is relied on by position in ButtonSave_Click and ButtonDelete_Click.
            ListView1.Items.Add(newItem.passPartNo) ' partnumber
            ListView1.Items(RowNo).SubItems.Add(newItem.passDescription) ' description
            ListView1.Items(RowNo).SubItems.Add(newItem.passQty)
            ListView1.Items(RowNo).SubItems.Add(newItem.passUnitPrice)
            ListView1.Items(RowNo).SubItems.Add(newItem.passDiscPer)
            ListView1.Items(RowNo).SubItems.Add(newItem.passTotal)
            ListView1.Items(RowNo).Selected = True
            ListView1.Focus()

            ' update the subtotal, tax and total cost
            Dim subTotalValue, taxValue, totalValue As Decimal
            ' Val reads the leading number of each text. With Subtotal 10.00, an item total of
            ' 5.50, TaxPer 10 and Shipping 4, this gives subtotal 15.50, tax 1.55 and total 21.05.
            subTotalValue = Val(Subtotal.Text) + Val(newItem.passTotal)
            ' Setting Subtotal.Text also raises Subtotal_TextChanged, which recomputes Tax and
            ' Total from the same values.
            Subtotal.Text = Format(subTotalValue, "0.00")
            taxValue = subTotalValue * (Val(TaxPer.Text) / 100)
            totalValue = subTotalValue + taxValue + Val(Shipping.Text)
            Tax.Text = Format(taxValue, "0.00")
            Total.Text = Format(totalValue, "0.00")

            ' destroy the temporary form
            newItem.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "Runtime error")
        End Try

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Runs on every keystroke, so clearing the box while retyping shows the message once, and the
    ''' tax is left unchanged until the text is numeric again.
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
            Dim taxValue As Decimal = Val(Subtotal.Text) * (Val(TaxPer.Text) / 100)
            ' Setting Tax.Text raises Tax_TextChanged, which recomputes Total.
            Tax.Text = Format(taxValue, "0.00")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "Runtime error")
        End Try
    End Sub

    ''' <summary>
    ''' Total is built from the Tax amount as displayed, not from the rate, so it follows whatever
    ''' Tax currently holds.
    ''' </summary>
    Private Sub Tax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tax.TextChanged
        changedFlag = True
        savedFlag = False
        Try
            Dim totalValue As Decimal = Val(Subtotal.Text) + Val(Tax.Text) + Val(Shipping.Text)
            Total.Text = Format(totalValue, "0.00")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "Runtime error")
        End Try
    End Sub

    ''' <summary>
    ''' Like TaxPer_TextChanged, this checks on every keystroke; non-numeric text leaves Total as it
    ''' was.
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
            Dim totalValue As Decimal = Val(Subtotal.Text) + Val(Tax.Text) + Val(Shipping.Text)
            Total.Text = Format(totalValue, "0.00")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "Runtime error")
        End Try
    End Sub


    ''' <summary>
    ''' Steps run in a fixed order: reject a PO number that is already stored, validate the fields,
    ''' insert the header, insert each list row, then close the form. Any failed check exits before
    ''' anything is written.
    ''' </summary>
    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click

        ' check if the PO is already saved
        Dim dataAdapter As New System.Data.OleDb.OleDbDataAdapter
        Dim dataSet As New System.Data.DataSet

        ' OleDb passes parameters by position to the ? placeholder, so the parameter name is only
        ' a label.
        dataAdapter.SelectCommand = New System.Data.OleDb.OleDbCommand("SELECT * from PurchaseOrder WHERE PONumber = ?", dataConnection)
        dataAdapter.SelectCommand.Parameters.Add("@PONumber", OleDb.OleDbType.VarChar)
        dataAdapter.SelectCommand.Parameters("@PONumber").Value = LabelPONumber.Text.Trim
        dataSet.Clear()
        dataAdapter.Fill(dataSet, "PurchaseOrder")
        ' A stored order with this number stops the save, so pressing Save again after a
        ' successful save writes nothing twice.
        If dataSet.Tables("PurchaseOrder").Rows.Count > 0 Then
            MsgBox("A purchase order with this number is already saved", MsgBoxStyle.Information, "PO Exists")
            Exit Sub
        End If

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

        ' Checks run in order and only the first failure is reported; focus moves to the box that
        ' needs correcting where that box is editable.
        If Not IsNumeric(Subtotal.Text) Then
            MsgBox("subtotal is not valid", MsgBoxStyle.Information, "Input Error")
            Exit Sub
        End If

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
        ' insert the purchase order header into the purchaseorder table
        Dim command2 As New System.Data.OleDb.OleDbCommand
        Try
            With command2
                .Connection = dataConnection
                ' OleDb binds these parameters by position, not by name, so the Add calls below
                ' must stay in the same order as the VALUES list.
                .CommandText = "INSERT INTO PurchaseOrder (PONumber, PODate, Vendor, VendorAddress, Contact, DeliveryAddress, SubTotal, TaxPercent, TaxAmount, Shipping, TotalCost, Received, Notes)" & _
                 "VALUES (@PONumber, @PODate, @Vendor, @VendorAddress, @Contact, @DeliveryAddress, @SubTotal, @TaxPercent, @TaxAmount, @Shipping, @TotalCost, @Received, @Notes)"

                .Parameters.Add("@PONumber", OleDb.OleDbType.VarChar)
                .Parameters.Add("@PODate", OleDb.OleDbType.Date)
                .Parameters.Add("@Vendor", OleDb.OleDbType.VarChar)
                .Parameters.Add("@VendorAddress", OleDb.OleDbType.VarChar)
                .Parameters.Add("@Contact", OleDb.OleDbType.VarChar)
                .Parameters.Add("@DeliveryAddress", OleDb.OleDbType.VarChar)
                .Parameters.Add("@Subtotal", OleDb.OleDbType.Currency)
                .Parameters.Add("@TaxPercent", OleDb.OleDbType.Double)
                .Parameters.Add("@TaxAmount", OleDb.OleDbType.Currency)
                .Parameters.Add("@Shipping", OleDb.OleDbType.Currency)
                .Parameters.Add("@TotalCost", OleDb.OleDbType.Currency)
                .Parameters.Add("@Received", OleDb.OleDbType.Boolean)
                .Parameters.Add("@Notes", OleDb.OleDbType.VarChar)

                .Parameters("@PONumber").Value = LabelPONumber.Text.Trim
                ' The date is passed as the short date text of the picked value, without a time
                ' part.
                .Parameters("@PODate").Value = DateTimePicker1.Value.ToShortDateString
                .Parameters("@Vendor").Value = ComboVendor.Text.Trim
                .Parameters("@VendorAddress").Value = VendorAddress.Text
                .Parameters("@Contact").Value = LabelContact.Text.Trim
                .Parameters("@DeliveryAddress").Value = DeliveryAddress.Text
                .Parameters("@SubTotal").Value = Val(Subtotal.Text.Trim)
                .Parameters("@TaxPercent").Value = Val(TaxPer.Text.Trim)
                .Parameters("@TaxAmount").Value = Val(Tax.Text.Trim)
                .Parameters("@Shipping").Value = Val(Shipping.Text.Trim)
                .Parameters("@TotalCost").Value = Val(Total.Text.Trim)
                ' Every new order starts as not received.
                .Parameters("@Received").Value = False
                .Parameters("@Notes").Value = Notes.Text

            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Runtime error")
            Me.Cursor = Cursors.Default
        End Try

        ' execute the purchase order command; when it fails, no lines are written either
        Try
            dataConnection.Open()
            command2.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Runtime error")
            Me.Cursor = Cursors.Default
            Exit Sub
        Finally
            ' Finally closes the connection even when the Catch exits the method.
            dataConnection.Close()
        End Try

        Dim command1 As New System.Data.OleDb.OleDbCommand
        Dim i As Integer
        ' Lines are written after the header, each with its own open and close of the connection.
        ' A line that fails shows its message and the loop goes on to the next one.
        For i = 0 To ListView1.Items.Count - 1
            Dim lstitem As System.Windows.Forms.ListViewItem

            lstitem = ListView1.Items(i)
            Try
                With command1
                    .Connection = dataConnection
                    .CommandText = "INSERT INTO POItems (PONumber, PartNumber, Description, Quantity, UnitPrice, Discount, TotalPrice)" & _
                        "VALUES (@PONumber, @PartNumber, @Description, @Quantity, @UnitPrice, @Discount, @TotalPrice)"
                    ' command1 is reused for every row, so its parameters are cleared each time;
                    ' without this, each pass would add seven more parameters.
                    .Parameters.Clear()
                    .Parameters.Add("@PONumber", OleDb.OleDbType.VarChar)
                    .Parameters.Add("@PartNumber", OleDb.OleDbType.VarChar)
                    .Parameters.Add("@Description", OleDb.OleDbType.VarChar)
                    .Parameters.Add("@Quantity", OleDb.OleDbType.SmallInt)
                    .Parameters.Add("@UnitPrice", OleDb.OleDbType.Currency)
                    .Parameters.Add("@Discount", OleDb.OleDbType.Currency)
                    .Parameters.Add("@TotalPrice", OleDb.OleDbType.Currency)

                    .Parameters("@PONumber").Value = LabelPONumber.Text.Trim
                    ' SubItems(0) holds the item text, the part number; indexes 1 to 5 follow the
                    ' column order set in ButtonAdd_Click.
                    .Parameters("@PartNumber").Value = lstitem.SubItems.Item(0).Text
                    .Parameters("@Description").Value = lstitem.SubItems.Item(1).Text
                    ' Val turns the stored text back into a number; a quantity of "3" becomes 3
                    ' and a total of "15.50" becomes 15.5.
                    .Parameters("@Quantity").Value = Val(lstitem.SubItems.Item(2).Text)
                    .Parameters("@UnitPrice").Value = Val(lstitem.SubItems.Item(3).Text)
                    .Parameters("@Discount").Value = Val(lstitem.SubItems.Item(4).Text)
                    .Parameters("@TotalPrice").Value = Val(lstitem.SubItems.Item(5).Text)
                End With

            Catch
                MsgBox("Error....")
            End Try

            Try
                dataConnection.Open()
                command1.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                dataConnection.Close()
            End Try
        Next


        MsgBox("Saved Purchase Order", MsgBoxStyle.Information, "Success")
        ' Flags are updated before Me.Close, so if the Closing handler goes through ButtonClose it
        ' finds nothing unsaved and closes without asking.
        savedFlag = True
        changedFlag = False
        Me.Close()

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Removes the selected list row and issues a DELETE on POItems for this PO number and part
    ''' number, then takes the row's total off the subtotal.
    ''' </summary>
    Private Sub ButtonDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDelete.Click
        '   if there are no items selected in the part listview, exit
        If ListView1.Items.Count < 1 Then
            MsgBox("No items to delete", MsgBoxStyle.Information, "Delete Item")
            Exit Sub
        End If

        If ListView1.SelectedIndices.Count < 1 Then
            MsgBox("Select an item to delete", MsgBoxStyle.Information, "Delete Item")
            Exit Sub
        End If

        '   if there is a selected item in the part listview, delete it
        Dim lvwIndex As Integer
        ' Only the first selected row is deleted, even when several are selected.
        lvwIndex = ListView1.SelectedIndices.Item(0)

        Me.Cursor = Cursors.WaitCursor

        Dim command As New OleDb.OleDbCommand
        Try
            With command
                .Connection = dataConnection
                .CommandText = "DELETE FROM POItems WHERE PONumber = ? AND PartNumber = ?"
                .Parameters.Add("@PONumber", OleDb.OleDbType.VarChar)
                .Parameters.Add("@PartNumber", OleDb.OleDbType.VarChar)
                .Parameters("@PONumber").Value = LabelPONumber.Text.Trim
                .Parameters("@PartNumber").Value = ListView1.SelectedItems(0).Text

            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Runtime error")
        End Try

        Try
            dataConnection.Open()
            ' The affected row count is not checked, so a row that exists only in the list, not
            ' yet saved, is removed the same way.
            command.ExecuteNonQuery()

            Dim lvwitem As New ListViewItem
            lvwitem = ListView1.SelectedItems(0)
            Dim totalPrice As String = lvwitem.SubItems(5).Text

            ' update the subtotal
            Dim subTotalValue As Decimal
            ' The total in column 5 is subtracted; a subtotal of 15.50 less a row total of 5.50
            ' gives 10.00, and the Subtotal change then recomputes Tax and Total.
            subTotalValue = Val(Subtotal.Text) - Val(totalPrice)
            Subtotal.Text = Format(subTotalValue, "0.00")

            ' delete the selected item from the part list
            ListView1.Items.RemoveAt(lvwIndex)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Runtime Error")
            ' If the delete command fails, the list row and the subtotal are both left as they
            ' were.
            Exit Sub
        Finally
            dataConnection.Close()
        End Try

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Recomputes both tax and total from the current rate and shipping. It does not set the flags
    ''' itself; setting Tax.Text raises Tax_TextChanged, which does, and which computes the same
    ''' total again.
    ''' </summary>
    Private Sub Subtotal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Subtotal.TextChanged

        Try
            Dim taxValue, totalValue As Decimal
            ' For example, a subtotal of 20, TaxPer 5 and Shipping 0 give tax 1.00 and total
            ' 21.00.
            taxValue = Val(Subtotal.Text) * (Val(TaxPer.Text) / 100)
            totalValue = Val(Subtotal.Text) + taxValue + Val(Shipping.Text)
            Tax.Text = Format(taxValue, "0.00")
            Total.Text = Format(totalValue, "0.00")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ComboVendor_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboVendor.KeyUp
        ' Warns only when no vendors were loaded; with vendors present, typed keys pass without
        ' checks.
        If ComboVendor.Items.Count < 1 Then
            MsgBox("You cannot enter data here" & vbCrLf & "Add vendors from the main window", MsgBoxStyle.Information, "Vendors")
            Exit Sub
        End If
    End Sub

    Private Sub NewPO_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' A close that did not start from ButtonClose, such as the window's close box, is routed
        ' through ButtonClose so the same save prompt appears.
        If closeFlag = False Then
            ButtonClose.PerformClick()
        Else
            Exit Sub
        End If
        Exit Sub
    End Sub

End Class
