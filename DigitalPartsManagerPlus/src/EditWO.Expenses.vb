' Saves a work order's expense totals and schedule details to an OLE DB database and starts
' printing or previewing it. getExpenseDetails looks up the expense row for invoice InvNo and
' stores its car ID, expense ID and previously posted total in form fields. postExpenses reads
' those fields, rewrites that expense row, then adjusts the car's running Expenses and Profit.
' updateschedule writes the form's vehicle, customer and date fields to the Schedule row for WOID.
' Every query shares dataconnection2, which is opened for one command and closed in a Finally
' block.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Partial Public Class EditWO
    Inherits System.Windows.Forms.Form
    'vehicle info

#Region "Printing Related Declarations"
#End Region

    ''' <summary>
    ''' Printing starts only when the user clicks OK. PrintDialog1 is bound to PrintDocument1 first,
    ''' so the printer the user picks applies to the document that prints.
    ''' </summary>
    Private Sub ButtonPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrint.Click
        ' And does not short-circuit, so all three counts are always read. The message appears
        ' only when all three lists are empty; a single part line in ListView1 is enough to print.
        If (ListView1.Items.Count < 1) And (ListView2.Items.Count < 1) And (ListView3.Items.Count < 1) Then
            MsgBox("No items to print", MsgBoxStyle.Information, "Add items")
            Exit Sub
        End If

        PrintDialog1.Document = PrintDocument1
        Dim lResult As DialogResult = PrintDialog1.ShowDialog
        ' If OK was clicked fire the print document's Print method
        If lResult = DialogResult.OK Then
            PrintDocument1.Print()
        End If
    End Sub


    ''' <summary>
    ''' Uses the same empty check as printing. Document and WindowState are set on the dialog before
    ''' it is handed to ElraVex.ShowPreview.
    ''' </summary>
    Private Sub ButtonPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPreview.Click
        If (ListView1.Items.Count < 1) And (ListView2.Items.Count < 1) And (ListView3.Items.Count < 1) Then
            MsgBox("No items to print", MsgBoxStyle.Information, "Add items")
            Exit Sub
        End If
        PrintPreviewDialog1.Document = PrintDocument1
        ' Maximize the PrintPreviewDialog1 to the whole screen
        PrintPreviewDialog1.WindowState = FormWindowState.Maximized
        ElraVex.ShowPreview(PrintPreviewDialog1)
    End Sub


    ''' <summary>
    ''' Uses vehicleID, expenseID and vehExpense, which getExpenseDetails fills. If the expense
    ''' update fails, the method returns before the car row is read or changed.
    ''' </summary>
    Private Sub postExpenses()
        Dim expenseCommand As New OleDbCommand
        Dim partProfit As Double = 0.0
        Dim labProfit As Double = 0.0
        Dim TotalProfit As Double = 0.0

        ' This Try only builds the command. OLE DB binds ? markers by position, so the
        ' Parameters.Add calls must stay in the same order as the ? marks in CommandText. The
        ' names only serve the lookups below.
        Try
            'set update statement         
            With expenseCommand
                .Connection = dataconnection2
                .CommandText = "UPDATE Expenses SET Parts = ?, PartsCost = ?, PartsProfit = ?, Labour = ?, LabourCost = ?, LabourProfit = ?, OtherCost = ?, GSTTaxable = ?, PSTTaxable = ?, TaxGST = ?, TaxPST = ?, TaxTotal = ?, Total = ?, TotalCost = ?, TotalProfit = ?, ExpDate = ? WHERE ExpenseID = ?"
                .Parameters.Add("@Parts", OleDbType.Currency)
                .Parameters.Add("@PartsCost", OleDbType.Currency)
                .Parameters.Add("@PartsProfit", OleDbType.Currency)
                .Parameters.Add("@Labour", OleDbType.Currency)
                .Parameters.Add("@LabourCost", OleDbType.Currency)
                .Parameters.Add("@LabourProfit", OleDbType.Currency)
                .Parameters.Add("@OtherCost", OleDbType.Currency)
                .Parameters.Add("@GSTTaxable", OleDbType.Boolean)
                .Parameters.Add("@PSTTaxable", OleDbType.Boolean)
                .Parameters.Add("@TaxGST", OleDbType.Currency)
                .Parameters.Add("@TaxPST", OleDbType.Currency)
                .Parameters.Add("@TaxTotal", OleDbType.Currency)
                .Parameters.Add("@Total", OleDbType.Currency)
                .Parameters.Add("@TotalCost", OleDbType.Currency)
                .Parameters.Add("@TotalProfit", OleDbType.Currency)
                .Parameters.Add("@ExpDate", OleDbType.Date)
                .Parameters.Add("@ExpenseID", OleDbType.Integer)

                ' Profit is total minus cost for each part. For example, partTot 150 and partCost
                ' 100 give 50.
                partProfit = partTot - partCost
                .Parameters("@Parts").Value = partTot
                .Parameters("@PartsCost").Value = partCost
                .Parameters("@PartsProfit").Value = partProfit
                labProfit = labTot - labCost
                .Parameters("@Labour").Value = labTot
                .Parameters("@LabourCost").Value = labCost
                .Parameters("@LabourProfit").Value = labProfit
                .Parameters("@OtherCost").Value = miscTot
                .Parameters("@GSTTaxable").Value = CheckBoxGST.Checked
                .Parameters("@PSTTaxable").Value = CheckBoxPST.Checked
                ' Val reads the leading number in the text and returns 0 for text such as "abc".
                ' The tax total is the sum of the two tax boxes.
                .Parameters("@TaxGST").Value = Val(GST.Text)
                .Parameters("@TaxPST").Value = Val(PST.Text)
                .Parameters("@TaxTotal").Value = (Val(GST.Text) + Val(PST.Text))
                .Parameters("@Total").Value = Val(GrandTotal.Text)
                ' TotalCost counts taxes and misc as cost, but TotalProfit adds only parts and
                ' labour profit. With parts 150/100, labour 200/120, misc 10, GST 15 and PST 20,
                ' TotalCost is 265 and TotalProfit is 130.
                .Parameters("@TotalCost").Value = (partCost + labCost + miscTot + Val(GST.Text) + Val(PST.Text))
                TotalProfit = (partProfit + labProfit)
                .Parameters("@TotalProfit").Value = TotalProfit
                ' The date goes in as a short date string, so the time of day is dropped.
                .Parameters("@ExpDate").Value = DateTimePicker1.Value.ToShortDateString
                .Parameters("@ExpenseID").Value = expenseID
            End With
        Catch
            MsgBox("Error")
        End Try
        ' Finally closes the connection even when Exit Sub runs from the Catch.
        Try
            dataconnection2.Open()
            expenseCommand.ExecuteNonQuery()
        Catch x As Exception
            MsgBox("Error Saving Expense To Database" & x.ToString, MsgBoxStyle.Exclamation, "Error")
            Exit Sub
        Finally
            dataconnection2.Close()
        End Try
        'Get expense id from edit expenses
        Dim vehicleData As New OleDbDataAdapter
        Dim myDataSet As DataSet = New DataSet
        Dim price As Decimal
        Dim special As Decimal
        Dim vehcost As Decimal
        Dim vehexp As Decimal
        Try
            ' Fill opens and closes the closed connection itself, so no explicit Open is needed
            ' here.
            vehicleData.SelectCommand = New OleDbCommand("SELECT Price, Special, Cost, Expenses, Profit from Cars WHERE ID = ?", dataconnection2)
            vehicleData.SelectCommand.Parameters.Add("@ID", OleDbType.Integer)
            vehicleData.SelectCommand.Parameters("@ID").Value = vehicleID
            myDataSet.Clear()
            vehicleData.Fill(myDataSet, "Cars")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Runtime Error")
            Exit Sub
        End Try

        ' Only the first matching car row is used. If there is no match, the user sees a message
        ' and the car is left unchanged.
        If myDataSet.Tables("Cars").Rows.Count > 0 Then
            price = myDataSet.Tables("Cars").Rows(0).Item("Price")
            special = myDataSet.Tables("Cars").Rows(0).Item("Special")
            vehcost = myDataSet.Tables("Cars").Rows(0).Item("Cost")
            vehexp = myDataSet.Tables("Cars").Rows(0).Item("Expenses")
            Dim carCMD As New OleDbCommand
            Try
                'set update statement
                With carCMD
                    .Connection = dataconnection2
                    .CommandText = "UPDATE Cars SET Expenses = ?, Profit = ? WHERE ID = ?"
                    .Parameters.Add("@Expenses", OleDbType.Currency)
                    .Parameters.Add("@Profit", OleDbType.Currency)
                    .Parameters.Add("@ID", OleDbType.Integer)
                    ' Takes the old posted total out and puts the new grand total in, so posting
                    ' the same invoice again replaces its share instead of doubling it. For
                    ' example, 1000 - 300 + 450 = 1150.
                    vehexp = vehexp - vehExpense
                    vehexp = vehexp + Val(GrandTotal.Text)
                    .Parameters("@Expenses").Value = vehexp
                    ' A Special of 0 is treated as no special price, and profit is based on Price;
                    ' otherwise Special is used. For example, a price of 5000, cost of 3000 and
                    ' expenses of 1150 give a profit of 850.
                    If special = 0 Then
                        'profit-gross profit
                        .Parameters("@Profit").Value = (price - (vehcost + vehexp))
                    Else
                        'profit- net proft
                        .Parameters("@Profit").Value = (special - (vehcost + vehexp))
                    End If

                    .Parameters("@ID").Value = vehicleID
                End With
                ' Open is inside the Try, so a failure to connect shows the vehicle-file message
                ' instead of being raised.
                dataconnection2.Open()
                carCMD.ExecuteNonQuery()
            Catch
                MsgBox("Error.. Unable to post expense to vehicle file", MsgBoxStyle.Critical, "Update vehicle")
            Finally
                dataconnection2.Close()
            End Try
        Else

            MsgBox("Error... Unable to post expenses to vehicle file", MsgBoxStyle.Critical, "Update vehicle")
        End If
    End Sub

    ''' <summary>
    ''' Looks up the expense row by invoice number and keeps only the first match. If nothing
    ''' matches, vehicleID, expenseID and vehExpense keep whatever they held before.
    ''' </summary>
    Private Sub getExpenseDetails()
        Dim expenseData As New OleDbDataAdapter
        Dim expenseSset As DataSet = New DataSet
        Try

            expenseData.SelectCommand = New OleDbCommand("SELECT * FROM expenses WHERE Invoice = ?", dataconnection2)
            expenseData.SelectCommand.Parameters.Add("@Invoice", OleDbType.VarChar)
            expenseData.SelectCommand.Parameters("@Invoice").Value = InvNo
            expenseSset.Clear()
            expenseData.Fill(expenseSset, "Expenses")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Runtime Error")
            Exit Sub

        End Try
        If expenseSset.Tables("Expenses").Rows.Count > 0 Then
            ' Val turns each field value into a number. vehExpense holds the total posted earlier,
            ' which postExpenses later subtracts from the car.
            vehicleID = Val(expenseSset.Tables("Expenses").Rows(0).Item("CarID"))
            expenseID = Val(expenseSset.Tables("Expenses").Rows(0).Item("ExpenseID"))
            vehExpense = Val(expenseSset.Tables("Expenses").Rows(0).Item("Total"))
        End If
    End Sub
    ''' <summary>
    ''' Writes the form's vehicle, customer and date fields back to the Schedule row whose
    ''' WorkOrderID equals WOID. The parameters follow the positional order of the ? markers.
    ''' </summary>
    Private Sub updateschedule()
        Dim cmd As New OleDbCommand
        Try
            With cmd
                .Connection = dataconnection2
                .CommandText = "UPDATE Schedule SET VINNumber = ?, Make= ?, Model = ?, ModelYear = ?, FirstName = ?, LastName = ?, HomePhone = ?, DateIn = ?, DueDate = ?, DueTime = ?, Status = ?, Notes = ? WHERE WorkOrderID = ?"
                .Parameters.Add("@VINNumber", OleDbType.LongVarWChar)
                .Parameters.Add("@Make", OleDbType.LongVarWChar)
                .Parameters.Add("@Model", OleDbType.LongVarWChar)
                .Parameters.Add("@ModelYear", OleDbType.LongVarWChar)
                .Parameters.Add("@FirstName", OleDbType.LongVarWChar)
                .Parameters.Add("@LastName", OleDbType.LongVarWChar)
                .Parameters.Add("@HomePhone", OleDbType.LongVarWChar)
                .Parameters.Add("@DateIn", OleDbType.Date)
                .Parameters.Add("@DueDate", OleDbType.Date)
                .Parameters.Add("@DueTime", OleDbType.LongVarWChar)
                .Parameters.Add("@Status", OleDbType.LongVarWChar)
                .Parameters.Add("@Notes", OleDbType.LongVarWChar)
                .Parameters.Add("@WorkOrderID", OleDbType.Integer)


                .Parameters("@VINNumber").Value = VinNO.Text
                .Parameters("@Make").Value = Make.Text
                .Parameters("@Model").Value = Model.Text
                .Parameters("@ModelYear").Value = Year.Text
                .Parameters("@FirstName").Value = FName.Text
                .Parameters("@LastName").Value = LName.Text
                .Parameters("@HomePhone").Value = HomePhone.Text
                ' The two dates are sent as short date strings. DueTime is stored as text built
                ' from the long time string.
                .Parameters("@DateIn").Value = DateTimePicker1.Value.ToShortDateString
                .Parameters("@DueDate").Value = DateTimePicker2.Value.ToShortDateString
                .Parameters("@DueTime").Value = DateTimePicker3.Value.ToLongTimeString
                .Parameters("@Status").Value = ComboWOStatus.Text
                .Parameters("@Notes").Value = WONotes.Text
                .Parameters("@WorkOrderID").Value = WOID
            End With
        Catch
            MsgBox("Error")
        End Try


        ' Open is called before the Try, so a failure to connect goes up to the caller instead of
        ' showing the save message.
        dataconnection2.Open()
        Try
            cmd.ExecuteNonQuery()
        Catch x As Exception
            MsgBox("Error Saving Schedule To Database", MsgBoxStyle.Exclamation, "Error")
        Finally
            dataconnection2.Close()
        End Try

    End Sub

End Class
