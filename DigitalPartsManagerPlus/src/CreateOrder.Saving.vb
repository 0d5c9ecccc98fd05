' Saves a new service work order from this form. The Save handler checks for a duplicate order
' number, for at least one item, and for the required customer, vehicle, VIN and close-date
' fields, and only then inserts the order row into ServiceWorkOrders. While the shared
' dataConnection is open, it reads the generated ID into maxID and calls the three item savers.
' These insert every row of ListView1, ListView2 and ListView3 into WOItems, WOLabourItems and
' WOMiscItems, linked by that ID. The saved money amounts come from the total text boxes and from
' the running fields partCost, labCost, partTot and labTot, and the Calc handler refreshes those
' boxes before calling UpdateTotals.
Imports System.Data.OleDb

Partial Public Class CreateOrder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each check below ends the handler with a message before anything is written, so the order
    ''' row is inserted only after all of them pass. After a successful insert, the form runs
    ''' postExpenses for internal orders or insertSchedule otherwise, and then closes.
    ''' </summary>
    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        'Check if WO already exists
        Dim Command As New OleDbDataAdapter
        Dim dataSet = New DataSet

        ' The number is trimmed here just as it is for the insert, so "WO100 " and "WO100" count
        ' as the same order. Fill opens and closes the connection itself when the connection is
        ' closed.
        Command.SelectCommand = New OleDbCommand("SELECT * from ServiceWorkOrders WHERE WorkOrderNo = ?", dataConnection)
        Command.SelectCommand.Parameters.Add("@WorkOrderNo", OleDbType.VarWChar)
        Command.SelectCommand.Parameters("@WorkOrderNo").Value = WorkOrderNo.Text.Trim
        dataSet.Clear()
        Command.Fill(dataSet, "ServiceWorkOrders")
        If dataSet.Tables("ServiceWorkOrders").Rows.Count > 0 Then
            MsgBox("A work order with the same number already exists", MsgBoxStyle.Information, "WO Exists")
            Exit Sub
        End If 'End WO check

        'Check that at least 1 item has been added to this work order

        If (ListView1.Items.Count < 1 And ListView2.Items.Count < 1 And ListView3.Items.Count < 1) Then
            MsgBox("No items added to this work order.", MsgBoxStyle.Information, "Add items")
            Exit Sub
        End If

        'Validate user input
        'Check that customer info has been entered
        If isInternal = False Then
            ' Internal orders skip this block, so they can be saved with no customer name, address
            ' or phone.
            If FName.Text = String.Empty OrElse LName.Text = String.Empty OrElse Address.Text = String.Empty OrElse City.Text = String.Empty OrElse ZIP.Text = String.Empty OrElse HomePhone.Text = String.Empty Then
                MsgBox("Enter Customer information (Full Name, Address, Home Phone)", MsgBoxStyle.Information, "Input Error")
                Exit Sub
            End If
        End If
        'Check Vehicle info has beed entered
        If Year.Text = String.Empty OrElse Make.Text = String.Empty OrElse Model.Text = String.Empty Then
            MsgBox("Enter vehicle information (Year, Make, Model)", MsgBoxStyle.Information, "Input Error")
            Exit Sub
        End If
        'Check that VIN number is valid
        If VinNO.Text.Length <> 17 And VinNO.Text.Length > 0 Then
            ' A VIN is optional: an empty box passes, while any length other than 17, such as 16
            ' characters, is rejected.
            MsgBox("Invalid VIN Number", MsgBoxStyle.Information, "Input Error")
            Exit Sub
        End If
        'Check that correct date is entered into close date field
        If TextBoxCloseDate.Text <> String.Empty Then
            ' Only a non-empty close date is checked here, so the insert can map an empty box to
            ' DBNull and rely on CDate succeeding for any other text.
            If Not IsDate(TextBoxCloseDate.Text) Then
                MsgBox("Invalid close date", MsgBoxStyle.Information, "Input Error")
                TextBoxCloseDate.Focus()
                TextBoxCloseDate.SelectAll()
                okFlag = False
                Exit Sub
            End If
        End If

        'Proceed
        Dim saveCmd = New Data.OleDb.OleDbCommand

        ' Building the command only sets values; nothing reaches the database until the next Try
        ' block.
        Try
            With saveCmd
                .Connection = dataConnection
                .CommandText = "INSERT INTO ServiceworkOrders (WorkOrderNo, WODate, FName, LName, Address, City, Province, ZIP, HomePhone, WorkPhone, CellPhone, CNotes, StockNo, vYear, Make, Model, Colour, VinNo, LicensePlate, OdometerIn, OdometerOut, VNotes, WOStatus, WOType, HRate, StartDate, CloseDate, PickUpDate, PickUpTime, WONotes, PartsCost, LabourCost, TotalCost, PartsProfit, LabourProfit, TotalProfit, PartsAmt, LabourAmt, MiscCharges, TotalAmt, GSTTaxable, PSTTaxable, GSTAmt, PSTAmt, GrandTotal, InternalClient)VALUES (@WorkOrderNo, @WODate, @FName, @LName, @Address, @City, @Province, @ZIP, @HomePhone, @WorkPhone, @CellPhone, @CNotes, @StockNo, @vYear, @Make, @Model, @Colour, @VinNo, @LicensePlate, @OdometerIn, @OdometerOut, @VNotes, @WOStatus, @WOType, @HRate, @StartDate, @CloseDate, @PickUpDate, @PickUpTime, @WONotes, @PartsCost, @LabourCost, @TotalCost, @PartsProfit, @LabourProfit, @TotalProfit, @PartsAmt, @LabourAmt, @MiscCharges, @TotalAmt, @GSTTaxable, @PSTTaxable, @GSTAmt, @PSTAmt, @GrandTotal, @InternalClient)"

                ' OleDb binds parameters by position, not by name, so the Add calls must stay in
                ' the same order as the placeholders in the VALUES list; the names only serve to
                ' look each parameter up below.
                .Parameters.Add("@WorkOrderNo", OleDbType.VarWChar)
                .Parameters.Add("@WODate", OleDbType.Date)
                .Parameters.Add("@FName", OleDbType.VarWChar)
                .Parameters.Add("@LName", OleDbType.VarWChar)
                .Parameters.Add("@Address", OleDbType.VarWChar)
                .Parameters.Add("@City", OleDbType.VarWChar)
                .Parameters.Add("@Province", OleDbType.VarWChar)
                .Parameters.Add("@ZIP", OleDbType.VarWChar)
                .Parameters.Add("@HomePhone", OleDbType.VarWChar)
                .Parameters.Add("@WorkPhone", OleDbType.VarWChar)
                .Parameters.Add("@CellPhone", OleDbType.VarWChar)
                .Parameters.Add("@CNotes", OleDbType.VarWChar)
                .Parameters.Add("@StockNo", OleDbType.VarWChar)
                .Parameters.Add("@vYear", OleDbType.VarWChar)
                .Parameters.Add("@Make", OleDbType.VarWChar)
                .Parameters.Add("@Model", OleDbType.VarWChar)
                .Parameters.Add("@Colour", OleDbType.VarWChar)
                .Parameters.Add("@VinNo", OleDbType.VarWChar)
                .Parameters.Add("@LicensePlate", OleDbType.VarWChar)
                .Parameters.Add("@OdometerIn", OleDbType.VarWChar)
                .Parameters.Add("@OdometerOut", OleDbType.VarWChar)
                .Parameters.Add("@VNotes", OleDbType.VarWChar)
                .Parameters.Add("@WOStatus", OleDbType.VarWChar)
                .Parameters.Add("@WOType", OleDbType.VarWChar)
                .Parameters.Add("@HRate", OleDbType.Double)
                .Parameters.Add("@StartDate", OleDbType.Date)
                .Parameters.Add("@CloseDate", OleDbType.Date)
                .Parameters.Add("@PickUpDate", OleDbType.Date)
                .Parameters.Add("@PickUpTime", OleDbType.Date)
                .Parameters.Add("@WONotes", OleDbType.VarWChar)
                .Parameters.Add("@PartsCost", OleDbType.Currency)
                .Parameters.Add("@LabourCost", OleDbType.Currency)
                .Parameters.Add("@TotalCost", OleDbType.Currency)
                .Parameters.Add("@PartsProfit", OleDbType.Currency)
                .Parameters.Add("@LabourProfit", OleDbType.Currency)
                .Parameters.Add("@TotalProfit", OleDbType.Currency)
                .Parameters.Add("@PartsAmt", OleDbType.Currency)
                .Parameters.Add("@LabourAmt", OleDbType.Currency)
                .Parameters.Add("@MiscCharges", OleDbType.Currency)
                .Parameters.Add("@TotalAmt", OleDbType.Currency)
                .Parameters.Add("@GSTTaxable", OleDbType.Boolean)
                .Parameters.Add("@PSTTaxable", OleDbType.Boolean)
                .Parameters.Add("@GSTAmt", OleDbType.Currency)
                .Parameters.Add("@PSTAmt", OleDbType.Currency)
                .Parameters.Add("@GrandTotal", OleDbType.Currency)
                .Parameters.Add("@InternalClient", OleDbType.Boolean)

                .Parameters("@WorkOrderNo").Value = WorkOrderNo.Text.Trim
                ' The picker value is passed as ToShortDateString text, so any time of day held by
                ' the picker is dropped.
                .Parameters("@WODate").Value = DateTimePicker1.Value.ToShortDateString
                .Parameters("@FName").Value = FName.Text.Trim
                .Parameters("@LName").Value = LName.Text.Trim
                .Parameters("@Address").Value = Address.Text.Trim
                .Parameters("@City").Value = City.Text.Trim
                .Parameters("@Province").Value = Province.Text.Trim
                .Parameters("@ZIP").Value = ZIP.Text.Trim
                .Parameters("@HomePhone").Value = HomePhone.Text.Trim
                .Parameters("@WorkPhone").Value = WPhone.Text.Trim
                .Parameters("@CellPhone").Value = CellPhone.Text.Trim
                .Parameters("@CNotes").Value = CustNote.Text
                .Parameters("@StockNo").Value = StockNo.Text.Trim
                .Parameters("@vYear").Value = Year.Text.Trim
                .Parameters("@Make").Value = Make.Text.Trim
                .Parameters("@Model").Value = Model.Text.Trim
                .Parameters("@Colour").Value = Colour.Text.Trim
                .Parameters("@VinNo").Value = VinNO.Text.Trim
                .Parameters("@LicensePlate").Value = License.Text.Trim
                .Parameters("@OdometerIn").Value = odometer.Text.Trim
                .Parameters("@OdometerOut").Value = OdometerOut.Text.Trim
                .Parameters("@VNotes").Value = Notes.Text.Trim
                .Parameters("@WOStatus").Value = ComboWOStatus.Text
                .Parameters("@WOType").Value = ComboServiceType.Text
                ' Val reads the leading number of the text and gives 0 for an empty box, so an
                ' empty rate is saved as 0.
                .Parameters("@HRate").Value = Val(TextBoxRate.Text.Trim)
                .Parameters("@StartDate").Value = DateTimePicker4.Value.ToShortDateString
                If TextBoxCloseDate.Text = String.Empty Then
                    .Parameters("@CloseDate").Value = DBNull.Value
                Else
                    .Parameters("@CloseDate").Value = CDate(TextBoxCloseDate.Text)
                End If
                .Parameters("@PickUpDate").Value = DateTimePicker2.Value.ToShortDateString
                ' Only the time part of DateTimePicker3 is sent, as a long time string; its date
                ' comes from the pickup date handler at the end of the class.
                .Parameters("@PickUpTime").Value = DateTimePicker3.Value.ToLongTimeString
                .Parameters("@WONotes").Value = WONotes.Text
                ' partCost and labCost are the running cost fields of the class and are saved as
                ' they stand at the moment of saving.
                .Parameters("@PartsCost").Value = partCost
                .Parameters("@LabourCost").Value = labCost
                ' Total cost adds both taxes to the two costs: with labCost 100, partCost 50, GST
                ' 7.50 and PST 10, it is 167.50.
                .Parameters("@TotalCost").Value = labCost + partCost + Val(GST.Text.Trim) + Val(PST.Text.Trim)
                ' Profit is the running selling total minus the cost for each kind: partTot 80
                ' against partCost 50 gives 30, and labTot 150 against labCost 100 gives 50, so
                ' TotalProfit is 80.
                .Parameters("@PartsProfit").Value = partTot - partCost
                .Parameters("@LabourProfit").Value = labTot - labCost
                .Parameters("@TotalProfit").Value = (partTot - partCost) + (labTot - labCost)
                ' These amounts come from the text boxes rather than from the running fields, so
                ' they match whatever ButtonCalc and UpdateTotals last wrote there.
                .Parameters("@PartsAmt").Value = Val(PartsTotal.Text.Trim)
                .Parameters("@LabourAmt").Value = Val(LabourTotal.Text.Trim)
                .Parameters("@MiscCharges").Value = Val(Misc.Text.Trim)
                .Parameters("@TotalAmt").Value = Val(Total.Text.Trim)
                .Parameters("@GSTTaxable").Value = CheckBoxGST.Checked
                .Parameters("@PSTTaxable").Value = CheckBoxPST.Checked
                .Parameters("@GSTAmt").Value = Val(GST.Text.Trim)
                .Parameters("@PSTAmt").Value = Val(PST.Text.Trim)
                .Parameters("@GrandTotal").Value = Val(GrandTotal.Text.Trim)
                .Parameters("@InternalClient").Value = isInternal
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Runtime error")
            Me.Cursor = Cursors.Default
        End Try


        Try
            ' The connection stays open from here until Finally. The ID read and all three
            ' item saves depend on it being open.
            dataConnection.Open()

            ' If this insert throws, the Catch exits the handler, so no ID is read, no items are
            ' saved, and neither postExpenses nor insertSchedule runs.
            saveCmd.ExecuteNonQuery()
            '**********************************
            'Get workorder ID
            Dim idCommand = New OleDbCommand
            With idCommand
                .Connection = dataConnection
                .CommandType = CommandType.Text
                ' The identity generated on this connection is taken as the ID of the row just
                ' inserted. Every item row is linked to the order through maxID.
                .CommandText = "SELECT @@IDENTITY"
                ' The result is stored in the class field maxID, which the three item savers read
                ' instead of taking it as an argument, so they must run after this line.
                maxID = .ExecuteScalar
            End With

            'Save Part, Labour and Misc items
            savePartItems()
            saveLabourItems()
            saveMiscItems()

            ' Each saver catches its own row errors and carries on, so this message appears even
            ' when some item rows failed to insert.
            MsgBox("Saved Work Order", MsgBoxStyle.Information, "Success")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Runtime error")
            Me.Cursor = Cursors.Default
            Exit Sub
        Finally
            ' The connection is closed on both the success and the failure path, before
            ' postExpenses or insertSchedule runs.
            dataConnection.Close()
        End Try
        '*********Update Service Schedule and Service Price List
        If isInternal = True Then
            ' Internal orders are posted as expenses and customer orders go into the schedule
            ' instead; both run only after the order row and its ID were obtained.
            postExpenses()
        Else
            insertSchedule()
        End If

        Me.Cursor = Cursors.Default
        Me.Close()

    End Sub

    ''' <summary>
    ''' Removes the selected row of ListView3 after confirmation, and subtracts its amount from
    ''' miscTot so that Misc and the totals stay in step with the list.
    ''' </summary>
    Private Sub ButtonDeleteMisc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDeleteMisc.Click
        Dim Index As Integer
        Dim Ans As Integer

        If ListView3.Items.Count < 1 Then
            MsgBox("No items to delete", MsgBoxStyle.Information, "Delete Item")
            Exit Sub
        Else
            If ListView3.SelectedIndices.Count < 1 Then
                MsgBox("Select an item to delete", MsgBoxStyle.Information, "Delete Item")
                Exit Sub
            Else
                Ans = MsgBox("Are you sure you want to remove this item from the work order?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Delete Item")
                If Ans = MsgBoxResult.Yes Then
                    Try
                        ' The index is taken before the totals change; only the first selected row
                        ' is removed, even if several are selected.
                        Index = ListView3.SelectedIndices(0)
                        ' Decimal.Parse of column 1 throws on non-numeric text, and the Catch then
                        ' leaves both miscTot and the list unchanged because the removal comes
                        ' last. For example, miscTot 25 and an item of 10 leave 15, shown as
                        ' "15.00".
                        miscTot = miscTot - Decimal.Parse(ListView3.SelectedItems(0).SubItems(1).Text)
                        Misc.Text = Format(miscTot, "0.00")
                        UpdateTotals()
                        ListView3.Items.RemoveAt(Index)
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Information, "Runtime error")
                    End Try
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Inserts one WOItems row for each ListView1 row, linked by maxID, and needs dataConnection to
    ''' be open already, as the Save handler leaves it. The row's columns supply code, description,
    ''' quantity (2), unit price (3), total price (4) and total cost (5).
    ''' </summary>
    Private Sub savePartItems()
        Dim idx As Integer
        Dim partCmd As OleDbCommand = New Data.OleDb.OleDbCommand

        ' Each row has its own Try, so a failing row shows its error and the loop moves on to the
        ' next row.
        For idx = 0 To ListView1.Items.Count - 1
            Try
                With partCmd
                    .Connection = dataConnection
                    .CommandText = "INSERT INTO WOItems (WorkOrderID, Code, Description, Qty, PartsCost, TotalCost, PartsPrice, TotalPrice)VALUES (@WorkOrderID, @Code, @Description, @Qty, @PartsCost, @TotalCost, @PartsPrice, @TotalPrice)"
                    ' The one command is reused for every row, so its parameters are cleared
                    ' first; without this, each pass would add another eight parameters and the
                    ' positional binding would no longer line up.
                    .Parameters.Clear()

                    .Parameters.Add("@WorkOrderID", OleDbType.BigInt)
                    .Parameters.Add("@Code", OleDbType.VarWChar)
                    .Parameters.Add("@Description", OleDbType.VarWChar)
                    .Parameters.Add("@Qty", OleDbType.Integer)
                    .Parameters.Add("@PartsCost", OleDbType.Currency)
                    .Parameters.Add("@TotalCost", OleDbType.Currency)
                    .Parameters.Add("@PartsPrice", OleDbType.Currency)
                    .Parameters.Add("@TotalPrice", OleDbType.Currency)

                    .Parameters("@WorkOrderID").Value = maxID
                    .Parameters("@Code").Value = ListView1.Items(idx).Text
                    .Parameters("@Description").Value = ListView1.Items(idx).SubItems(1).Text
                    .Parameters("@Qty").Value = Val(ListView1.Items(idx).SubItems(2).Text)
                    ' Unit cost is derived by dividing the row's total cost by its quantity: 40
                    ' over 4 gives 10.
                    .Parameters("@PartsCost").Value = Val(ListView1.Items(idx).SubItems(5).Text) / Val(ListView1.Items(idx).SubItems(2).Text)
                    .Parameters("@TotalCost").Value = Val(ListView1.Items(idx).SubItems(5).Text)
                    .Parameters("@PartsPrice").Value = Val(ListView1.Items(idx).SubItems(3).Text)
                    .Parameters("@TotalPrice").Value = Val(ListView1.Items(idx).SubItems(4).Text)
                End With

                partCmd.ExecuteNonQuery()
            Catch ex As Exception

                MsgBox(ex.Message, MsgBoxStyle.Critical, "Runtime error")
            End Try
        Next

    End Sub

    ''' <summary>
    ''' Inserts one WOLabourItems row for each ListView2 row, with the same open-connection
    ''' requirement, parameter clearing and per-row error handling as savePartItems.
    ''' </summary>
    Private Sub saveLabourItems()
        Dim idx As Integer
        Dim labourCmd As OleDbCommand = New Data.OleDb.OleDbCommand

        For idx = 0 To ListView2.Items.Count - 1
            Try
                With labourCmd
                    .Connection = dataConnection
                    .CommandText = "INSERT INTO WOLabourItems (WorkOrderID, Code, Description, Tech, LabourHrs, LabourCost, TotalLabour)VALUES (@WorkOrderID, @Code, @Description, @Tech, @LabHrs, @LabourCost, @TotalLabour)"
                    .Parameters.Clear()

                    .Parameters.Add("@WorkOrderID", OleDbType.BigInt)
                    .Parameters.Add("@Code", OleDbType.VarWChar)
                    .Parameters.Add("@Description", OleDbType.VarWChar)
                    .Parameters.Add("@Tech", OleDbType.VarWChar)
                    .Parameters.Add("@LabourHrs", OleDbType.Double)
                    .Parameters.Add("@LabourCost", OleDbType.Currency)
                    .Parameters.Add("@TotalLabour", OleDbType.Currency)

                    .Parameters("@WorkOrderID").Value = maxID
                    .Parameters("@Code").Value = ListView2.Items(idx).Text
                    .Parameters("@Description").Value = ListView2.Items(idx).SubItems(1).Text
                    .Parameters("@Tech").Value = ListView2.Items(idx).SubItems(2).Text
                    ' Hours come from the row's Tag rather than from a visible column, and labour
                    ' cost is hours times LabourRate: 1.5 hours at 60 gives 90. The row total is
                    ' taken from column 4.
                    .Parameters("@LabourHrs").Value = ListView2.Items(idx).Tag
                    .Parameters("@LabourCost").Value = Convert.ToDecimal(ListView2.Items(idx).Tag) * LabourRate
                    .Parameters("@TotalLabour").Value = Val(ListView2.Items(idx).SubItems(4).Text)
                End With

                labourCmd.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Runtime error")
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Inserts one WOMiscItems row for each ListView3 row, taking the description from the item
    ''' text and the amount from column 1, under the same per-row error handling as the other
    ''' savers.
    ''' </summary>
    Private Sub saveMiscItems()
        Dim idx As Integer
        Dim miscCmd As OleDbCommand = New Data.OleDb.OleDbCommand

        For idx = 0 To ListView3.Items.Count - 1
            Try
                With miscCmd
                    .Connection = dataConnection
                    .CommandText = "INSERT INTO WOMiscItems (WorkOrderID, Description, Total)VALUES (@WorkOrderID, @Description, @Total)"
                    .Parameters.Clear()

                    .Parameters.Add("@WorkOrderID", OleDbType.BigInt)
                    .Parameters.Add("@Description", OleDbType.VarWChar)
                    .Parameters.Add("@Total", OleDbType.Currency)

                    .Parameters("@WorkOrderID").Value = maxID
                    .Parameters("@Description").Value = ListView3.Items(idx).Text
                    .Parameters("@Total").Value = Val(ListView3.Items(idx).SubItems(1).Text)
                End With

                miscCmd.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Runtime error")
            End Try
        Next
    End Sub

    Private Sub DateTimePicker5_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker5.ValueChanged
        ' The box, not the picker, is what Save validates and stores, so a close date is saved
        ' only once the picker has filled the box or the box holds date text.
        TextBoxCloseDate.Text = DateTimePicker5.Value.ToShortDateString()
    End Sub

    Private Sub validateInput()

    End Sub

    ''' <summary>
    ''' Copies the running totals into the three total boxes, formatted to two decimals, and then
    ''' calls UpdateTotals. The amounts Save stores for parts, labour and misc are whatever these
    ''' boxes hold.
    ''' </summary>
    Private Sub ButtonCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCalc.Click
        PartsTotal.Text = Format(partTot, "0.00")
        LabourTotal.Text = Format(labTot, "0.00")
        Misc.Text = Format(miscTot, "0.00")

        UpdateTotals()
    End Sub

    Private Sub DateTimePicker2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker2.ValueChanged
        ' Each change of pickup date assigns DateTimePicker3 a value built from that date and a
        ' fixed 9:00 AM time; Save stores only DateTimePicker3's time part.
        DateTimePicker3.Value = "#" & DateTimePicker2.Value.ToShortDateString() & " 9:00:00 AM#"
    End Sub
End Class
