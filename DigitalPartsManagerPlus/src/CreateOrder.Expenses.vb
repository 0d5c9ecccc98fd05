' Posts a finished work order to the expense ledger and rolls its total into the vehicle record.
' It also switches the labour rate and prints the order form. postExpenses first inserts one
' Expenses row, built from the form-level totals (partTot, partCost, labTot, labCost, miscTot) and
' the form's text boxes. It then reads the car's Price, Special, Cost and Expenses, adds the grand
' total to Expenses, and writes back Expenses and Profit. Both steps share dataConnection2,
' opening it just before each execution and closing it in Finally.
Imports System.Data.OleDb
Imports System.Drawing.Printing

Partial Public Class CreateOrder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the current order as one Expenses row, then updates the matching Cars row identified
    ''' by internalID. If the insert fails, the method exits before touching the vehicle record.
    ''' </summary>
    Private Sub postExpenses()
        Dim partProf, labProf, totalProf As Double

        Dim myCommand As New OleDbCommand
        Try


            With myCommand
                .Connection = dataConnection2
                ' OleDb binds parameters by position, not by name, so the Parameters.Add calls
                ' below must stay in the same order as the VALUES list.
                .CommandText = "INSERT INTO Expenses (CarID, Invoice, PO, " _
                & "Parts, PartsCost, PartsProfit, PartsPrevRecorded, Labour, LabourCost, " _
                & "LabourProfit, LabourPrevRecorded, OtherCost, GSTTaxable, PSTTaxable, " _
                & "TaxGST, TaxPST, TaxTotal, Total, TotalCost, TotalProfit, " _
                & "Description, ExpDate, Stock, Yearx, Make, Model, PostedFromWO) " _
                & "VALUES (@CarID, @Invoice, @PO, @Parts, @PartsCost, @PartsProfit, @PartsPrevRecorded, " _
                & "@Labour, @LabourCost, @LabourProfit, @LabourPrevRecorded, @OtherCost, " _
                & "@GSTTaxable, @PSTTaxable, @TaxGST, @TaxPST, @TaxTotal, " _
                & "@Total, @TotalCost, @TotalProfit, @Description, @ExpDate, " _
                & "@Stock, @Yearx, @Make, @Model, @PostedFromWO)"

                .Parameters.Add("@CarID", OleDbType.LongVarWChar)
                .Parameters.Add("@Invoice", OleDbType.LongVarWChar)
                .Parameters.Add("@PO", OleDbType.LongVarWChar)
                .Parameters.Add("@Parts", OleDbType.Currency)
                .Parameters.Add("@PartsCost", OleDbType.Currency)
                .Parameters.Add("@PartsProfit", OleDbType.Currency)
                .Parameters.Add("@PartsPrevRecorded", OleDbType.Boolean)
                .Parameters.Add("@Labour", OleDbType.Currency)
                .Parameters.Add("@LabourCost", OleDbType.Currency)
                .Parameters.Add("@LabourProfit", OleDbType.Currency)
                .Parameters.Add("@LabourPrevRecorded", OleDbType.Boolean)
                .Parameters.Add("@OtherCost", OleDbType.Currency)
                .Parameters.Add("@GSTTaxable", OleDbType.Boolean)
                .Parameters.Add("@PSTTaxable", OleDbType.Boolean)
                .Parameters.Add("@TaxGST", OleDbType.Currency)
                .Parameters.Add("@TaxPST", OleDbType.Currency)
                .Parameters.Add("@TaxTotal", OleDbType.Currency)
                .Parameters.Add("@Total", OleDbType.Currency)
                .Parameters.Add("@TotalCost", OleDbType.Currency)
                .Parameters.Add("@TotalProfit", OleDbType.Currency)
                .Parameters.Add("@Description", OleDbType.LongVarWChar)
                .Parameters.Add("@ExpDate", OleDbType.Date)
                .Parameters.Add("@Stock", OleDbType.LongVarWChar)
                .Parameters.Add("@Yearx", OleDbType.LongVarWChar)
                .Parameters.Add("@Make", OleDbType.LongVarWChar)
                .Parameters.Add("@Model", OleDbType.LongVarWChar)
                .Parameters.Add("@PostedFromWO", OleDbType.Boolean)

                .Parameters("@CarID").Value = internalID
                .Parameters("@Invoice").Value = WorkOrderNo.Text
                .Parameters("@PO").Value = String.Empty
                ' Profit per category is the billed total minus its cost: parts billed at 150 with
                ' a cost of 100 give a PartsProfit of 50.
                partProf = partTot - partCost
                .Parameters("@Parts").Value = partTot
                .Parameters("@PartsCost").Value = partCost
                .Parameters("@PartsProfit").Value = partProf
                .Parameters("@PartsPrevRecorded").Value = False
                labProf = labTot - labCost
                .Parameters("@Labour").Value = labTot
                .Parameters("@LabourCost").Value = labCost
                .Parameters("@LabourProfit").Value = labProf
                .Parameters("@LabourPrevRecorded").Value = False
                .Parameters("@OtherCost").Value = miscTot
                .Parameters("@GSTTaxable").Value = CheckBoxGST.Checked
                .Parameters("@PSTTaxable").Value = CheckBoxPST.Checked
                ' Val reads the leading number from the text box and yields 0 for blank text, so
                ' an empty tax field posts as zero tax.
                .Parameters("@TaxGST").Value = Val(GST.Text)
                .Parameters("@TaxPST").Value = Val(PST.Text)
                .Parameters("@TaxTotal").Value = Val(GST.Text) + Val(PST.Text)
                .Parameters("@Total").Value = Val(GrandTotal.Text)
                ' TotalCost counts parts, labour and miscellaneous costs plus both taxes.
                .Parameters("@TotalCost").Value = CType(partCost + labCost + miscTot, Double) + Val(GST.Text) + Val(PST.Text)
                ' TotalProfit is parts profit plus labour profit only; miscTot is recorded as
                ' OtherCost and does not reduce it.
                totalProf = partProf + labProf
                .Parameters("@TotalProfit").Value = totalProf
                .Parameters("@Description").Value = "Work Order: " & WorkOrderNo.Text
                .Parameters("@ExpDate").Value = DateTimePicker1.Value.ToShortDateString()
                .Parameters("@Stock").Value = StockNo.Text
                .Parameters("@Yearx").Value = Year.Text
                .Parameters("@Make").Value = Make.Text
                .Parameters("@Model").Value = Model.Text
                .Parameters("@PostedFromWO").Value = True


            End With

        Catch
            ' Any failure while building the parameters only shows a message; execution continues
            ' to the insert below.
            MsgBox("Error")
        End Try

        ' The connection is opened only around the execute call and closed in Finally, so the
        ' later update can reopen the same connection.
        dataConnection2.Open()

        Try
            myCommand.ExecuteNonQuery()

        Catch myCommandExecuteNonQueryError As Exception
            MsgBox("Error Saving Expense To Database", MsgBoxStyle.Exclamation, "Error")
            ' Stops before the vehicle update, so a failed insert leaves the Cars record
            ' unchanged.
            Exit Sub

        Finally
            dataConnection2.Close()
        End Try



        'UPDATE VEHICLE FILE
        Dim expenseAdapter As New OleDbDataAdapter
        Dim expenseDataSet As New DataSet
        Dim price, special, cost, expenses As Decimal
        Try
            ' Reads the car's current money fields so the new expense can be added to the running
            ' Expenses figure.
            expenseAdapter.SelectCommand = New OleDbCommand("SELECT Price, Special, Cost, Expenses, Profit from Cars WHERE ID = ?", dataConnection2)
            expenseAdapter.SelectCommand.Parameters.Add("@ID", OleDbType.Integer)
            expenseAdapter.SelectCommand.Parameters("@ID").Value = internalID
            expenseDataSet.Clear()
            expenseAdapter.Fill(expenseDataSet, "Cars")

        Catch myError As Exception
            MsgBox(myError.Message, MsgBoxStyle.Exclamation, "Runtime Error")
            Exit Sub
        End Try

        ' An ID with no matching car row skips the update and only reports the problem.
        If expenseDataSet.Tables("Cars").Rows.Count > 0 Then
            price = CType(expenseDataSet.Tables("Cars").Rows(0)("Price"), Decimal)
            special = CType(expenseDataSet.Tables("Cars").Rows(0)("Special"), Decimal)
            cost = CType(expenseDataSet.Tables("Cars").Rows(0)("Cost"), Decimal)
            expenses = CType(expenseDataSet.Tables("Cars").Rows(0)("Expenses"), Decimal)

            Dim myCommand2 As New OleDbCommand

            Try


                With myCommand2
                    .Connection = dataConnection2
                    .CommandText = "UPDATE Cars SET Expenses = ?, Profit = ? WHERE ID = ?"

                    .Parameters.Add("@Expenses", OleDbType.Currency)
                    .Parameters.Add("@Profit", OleDbType.Currency)
                    .Parameters.Add("@ID", OleDbType.Integer)



                    ' Adds the whole grand total, taxes included, to the car's accumulated
                    ' expenses.
                    expenses += Val(GrandTotal.Text)
                    .Parameters("@Expenses").Value = expenses

                    'insert profit on retail sale or sp price - cost
                    If special = 0D Then


                        ' With no special price, profit is based on the regular price. Example:
                        ' price 10000, cost 7000, prior expenses 500 and a grand total of 300 give
                        ' expenses of 800 and a profit of 10000 − 7800 = 2200.
                        .Parameters("@Profit").Value = price - (cost + expenses)

                    Else

                        ' A non-zero special price replaces the regular price in the profit
                        ' calculation.
                        .Parameters("@Profit").Value = special - (cost + expenses)

                    End If

                    .Parameters("@ID").Value = internalID

                End With

                dataConnection2.Open()
                myCommand2.ExecuteNonQuery()

            Catch

                MsgBox("Error.. Unable to post expense to vehicle file", MsgBoxStyle.Critical, "Update vehicle")

            Finally
                dataConnection2.Close()
            End Try


        Else

            MsgBox("Error... Unable to post expenses to vehicle file", MsgBoxStyle.Critical, "Update vehicle")
        End If

    End Sub
    ''' <summary>
    ''' Toggles between the base labour rate and the marked-up rate, then discards existing labour
    ''' lines so none stay priced at the old rate.
    ''' </summary>
    Private Sub CheckBoxMarkup_CheckedChanged(
    ByVal sender As Object,
    ByVal e As System.EventArgs
    ) Handles CheckBoxMarkup.CheckedChanged
        ' Checked uses LabourRate as is; unchecked applies labourMarkup as a percentage. A rate of
        ' 80 with a markup of 25 gives 80 × 1.25 = 100.00.
        If CheckBoxMarkup.Checked Then
            'use regular rate
            TextBoxRate.Text = Format(LabourRate, "0.00")
        Else
            'use service dept rate with markup
            TextBoxRate.Text = Format(LabourRate * (1 + (labourMarkup / 100)), "0.00")

        End If

        ' The message is informational only; the labour items are cleared whichever way it is
        ' dismissed.
        MsgBox("This will remove any existing labour items in this work order", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "New Rate")


        'remove existing labour items, the user will need to re-add appropriately
        ListView2.Items.Clear()
        ' The running labour total and cost are zeroed along with the list, so UpdateTotals
        ' recomputes the order without any labour.
        labTot = 0D
        labCost = 0D
        LabourTotal.Text = "0.00"

        UpdateTotals()

    End Sub
    ''' <summary>
    ''' Prints only when at least one of the three item lists has entries, and only after the user
    ''' confirms the print dialog.
    ''' </summary>
    Private Sub ButtonPrint_Click(
    ByVal sender As System.Object,
    ByVal e As System.EventArgs
    ) Handles ButtonPrint.Click
        ' All three lists must be empty to block printing; any single non-empty list allows it.
        If ListView1.Items.Count < 1 And ListView2.Items.Count < 1 And ListView3.Items.Count < 1 Then
            MsgBox("No items to print", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Add items")
            Exit Sub
        End If

        ' The dialog is bound to PrintDocument1 so printer choices made in it apply to the Print
        ' call.
        PrintDialog1.Document = PrintDocument1

        If PrintDialog1.ShowDialog = DialogResult.OK Then
            PrintDocument1.Print()
        End If

    End Sub

End Class
