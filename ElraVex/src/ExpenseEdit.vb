' Edits one existing row of the Expenses table over an OleDb connection that the caller supplies.
' The caller sets expenseID, myconnection, the markup percentages and the tax rates before the
' form loads. Load fills das1 with the matching row, splits its date across the Month, Day and Yr
' lists, and binds the other controls to that row. Save checks the controls and recomputes sell
' prices, profits and taxes from the entered costs. It then writes every column back with one
' parameterized UPDATE rather than through the adapter, and rows flagged PostedFromWO get a notice
' at load followed by a call to close the form.
Imports System.Data.OleDb
Public Class ExpenseEdit
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Adapter and dataset are used only by Load to read the row being edited; every control
    ''' binding points at das1's Expenses table.
    ''' </summary>
    Dim dap1 As New OleDbDataAdapter
    Dim das1 As New DataSet
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Key of the row to edit; it must be set before the form is shown, because Load reads it and
    ''' Save puts it in the WHERE clause.
    ''' </summary>
    Friend expenseID As Integer
    ''' <summary>
    ''' Supplied by the caller; Fill opens and closes it on its own when it is closed, while Save
    ''' opens it explicitly and closes it in Finally.
    ''' </summary>
    Friend myconnection As New OleDbConnection
    ''' <summary>
    ''' Date parts shared between Load, which splits the stored date, and Save, which rebuilds aDate
    ''' from the three lists.
    ''' </summary>
    Dim aMonth As Integer
    Dim aYear As Integer
    Dim aDay As Integer
    Dim aDate As Date
    ''' <summary>
    ''' Markups are percentages: a markup of 25 turns a cost of 80 into a price of 80 × 1.25 = 100.
    ''' </summary>
    Friend partsMarkUp, LabourMarkUp As Double
    ''' <summary>
    ''' Tax rates as percentages, applied in Save to the pre-tax total.
    ''' </summary>
    Friend gstrate, pstrate As Double
    Private Sub ExpenseEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The single ? marker is filled by position; the name given to the parameter below only
        ' identifies it within the collection.
        dap1.SelectCommand = New OleDbCommand("SELECT * FROM Expenses WHERE ExpenseID LIKE ?", myconnection)
        dap1.SelectCommand.Parameters.Add("@ExpenseID", OleDbType.Integer)
        dap1.SelectCommand.Parameters("@ExpenseID").Value = expenseID
        ' Clearing first keeps rows from any earlier fill out of the table the bindings read.
        das1.Clear()
        dap1.Fill(das1, "Expenses")
        ' Only the first returned row is read, here and for the date and bindings below.
        If das1.Tables("expenses").Rows(0).Item("PostedFromWO") = True Then
            MsgBox("This expense is posted from a service work order.  You cannot edit it here.", MsgBoxStyle.OkOnly + _
           MsgBoxStyle.Information, "Edit Expense")
            Me.Close()
        End If
        aDate = das1.Tables("expenses").Rows(0).Item("ExPDate")
        aMonth = aDate.Month
        aDay = aDate.Day
        aYear = aDate.Year
        ' The lists are indexed from zero, so month 3 selects index 2 and day 15 selects index 14;
        ' the year is matched by its text instead.
        Month.SelectedIndex = aMonth - 1
        Day.SelectedIndex = aDay - 1
        Yr.SelectedItem = aYear.ToString
        ' These bindings show the row's values, but Save reads the controls' text rather than the
        ' dataset, so they only feed the display and the checks.
        Invoice.DataBindings.Add("Text", das1, "expenses.Invoice")
        PO.DataBindings.Add("Text", das1, "expenses.PO")
        PartsCostField.DataBindings.Add("Text", das1, "expenses.PartsCost")
        LabourCostField.DataBindings.Add("Text", das1, "expenses.LabourCost")
        OtherCostField.DataBindings.Add("Text", das1, "expenses.OtherCost")
        expDesc.DataBindings.Add("Text", das1, "expenses.Description")
        ' Checked is bound to the boolean columns; the two previously-recorded flags decide in
        ' Save whether parts and labour are priced at all.
        PartsPrevRecorded.DataBindings.Add("Checked", das1, "expenses.PartsPrevRecorded")
        LabourPrevRecorded.DataBindings.Add("Checked", das1, "expenses.LabourPrevRecorded")
        GSTTaxable.DataBindings.Add("Checked", das1, "expenses.GSTTaxable")
        PSTTaxable.DataBindings.Add("Checked", das1, "expenses.PSTTaxable")
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub
    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        ' Errors are collected across all checks so the user sees every problem in one message
        ' rather than one at a time.
        Dim InputErrors As String
        Dim InputCorrect As Boolean = True
        InputErrors = "The Following Input Errors Occurred" & Environment.NewLine

        Try
            If String.Equals(Invoice.Text, "") Then
                Throw New Exception("Please Enter Invoice #")
            End If
        Catch ex As Exception
            ' Err.Description carries the message of the exception just thrown, so each check
            ' contributes its own text.
            InputErrors &= Environment.NewLine & Err.Description
            InputCorrect = False
        End Try
        Try
            If String.Equals(PO.Text, "") Then
                Throw New Exception("Please Enter P.O. #")
            End If
        Catch ex As Exception
            InputErrors &= Environment.NewLine & Err.Description
            InputCorrect = False
        End Try

        ' A parts cost is required only when its previously-recorded box is clear, because
        ' otherwise Save stores nulls for those columns.
        If Not (PartsPrevRecorded.Checked) Then
            Try
                If String.Equals(PartsCostField.Text, "") Then
                    Throw New Exception("Please Enter PARTS COST")
                End If
            Catch ex As Exception
                InputErrors &= Environment.NewLine & Err.Description
                InputCorrect = False
            End Try

            Try
                ' The converted value is discarded; the call only tests that the text is numeric,
                ' and a failing field is blanked so the user retypes it.
                Convert.ToDouble(PartsCostField.Text)
            Catch ex As Exception
                InputErrors &= Environment.NewLine & "PARTS COST Must Be a Number"
                InputCorrect = False
                PartsCostField.Text = ""
            End Try
        End If

        If Not (LabourPrevRecorded.Checked) Then
            Try
                If String.Equals(LabourCostField.Text, "") Then
                    Throw New Exception("Please Enter LABOUR COST")
                End If
            Catch ex As Exception
                InputErrors &= Environment.NewLine & Err.Description
                InputCorrect = False
            End Try

            Try
                Convert.ToDouble(LabourCostField.Text)
            Catch ex As Exception
                InputErrors &= Environment.NewLine & "LABOUR COST Must Be a Number"
                InputCorrect = False
                LabourCostField.Text = ""
            End Try
        End If

        ' Other cost is optional: a blank field counts as zero in Save, so only a filled-in value
        ' is tested.
        If Not (String.Equals(OtherCostField.Text, "")) Then
            Try
                Convert.ToDouble(OtherCostField.Text)
            Catch ex As Exception
                InputErrors &= Environment.NewLine & "OTHER COST Must Be a Number"
                InputCorrect = False
                OtherCostField.Text = ""
            End Try
        End If

        Try
            ' Fails when the description is blank or still equals Form10.newDescription.
            If String.Equals(expDesc.Text, "") Or String.Equals(expDesc.Text, Form10.newDescription) Then
                Throw New Exception("Please Enter Item DESCRIPTION")
            End If
        Catch ex As Exception
            InputErrors &= Environment.NewLine & Err.Description
            InputCorrect = False
        End Try
        ' Rebuilds the date from the lists; the DateTime constructor rejects combinations such as
        ' day 31 in April, which yields "Invalid Date".
        aMonth = Month.SelectedIndex + 1
        aDay = Day.SelectedIndex + 1
        aYear = CType(Yr.Text, Integer)
        Try
            aDate = New DateTime(aYear, aMonth, aDay)
        Catch
            InputErrors &= Environment.NewLine & "Invalid Date"
            InputCorrect = False
        End Try

        ' Nothing is written unless every check above passed.
        If InputCorrect = True Then
            Dim cmd As New OleDbCommand
            Dim partsprice, partscost, partsprofit As Double
            Dim laboursell, labourcost, labourprofit As Double
            Dim Total, GST, PST, TotalTax, TotalCost, TotalProfit, OtherCostValue As Double
            GST = 0
            partsprice = 0
            partscost = 0
            partsprofit = 0
            laboursell = 0
            labourcost = 0
            labourprofit = 0
            PST = 0
            TotalTax = 0
            OtherCostValue = 0
            Total = 0
            TotalCost = 0
            TotalProfit = 0

            Try
                With cmd
                    .Connection = myconnection
                    ' OleDb binds ? markers by position, so the Add calls below must follow the
                    ' column order of this statement, ending with ExpenseID for the WHERE clause.
                    .CommandText = "UPDATE Expenses SET Invoice = ?, PO = ?, Parts = ?, PartsCost = ?, PartsProfit = ?, PartsPrevRecorded = ?, Labour = ?, LabourCost = ?, LabourProfit = ?, LabourPrevRecorded = ?, OtherCost = ?, GSTTaxable = ?, PSTTaxable = ?, TaxGST = ?, TaxPST = ?, TaxTotal = ?, Total = ?, TotalCost = ?, TotalProfit = ?, Description = ?, ExpDate = ? WHERE ExpenseID = ?"
                    .Parameters.Add("@Invoice", OleDbType.VarChar)
                    .Parameters.Add("@PO", OleDbType.VarChar)
                    .Parameters.Add("@Parts", OleDbType.Double)
                    .Parameters.Add("@PartsCost", OleDbType.Double)
                    .Parameters.Add("@PartsProfit", OleDbType.Double)
                    .Parameters.Add("@PartsPrevRecorded", OleDbType.Boolean)
                    .Parameters.Add("@Labour", OleDbType.Double)
                    .Parameters.Add("@LabourCost", OleDbType.Double)
                    .Parameters.Add("@LabourProfit", OleDbType.Double)
                    .Parameters.Add("@LabourPrevRecorded", OleDbType.Boolean)
                    .Parameters.Add("@OtherCost", OleDbType.Double)
                    .Parameters.Add("@GSTTaxable", OleDbType.Boolean)
                    .Parameters.Add("@PSTTaxable", OleDbType.Boolean)
                    .Parameters.Add("@TaxGST", OleDbType.Double)
                    .Parameters.Add("@TaxPST", OleDbType.Double)
                    .Parameters.Add("@TaxTotal", OleDbType.Double)
                    .Parameters.Add("@Total", OleDbType.Double)
                    .Parameters.Add("@TotalCost", OleDbType.Double)
                    .Parameters.Add("@TotalProfit", OleDbType.Double)
                    .Parameters.Add("@Description", OleDbType.VarChar)
                    .Parameters.Add("@ExpDate", OleDbType.Date)
                    .Parameters.Add("@ExpenseID", OleDbType.Integer)
                    .Parameters("@Invoice").Value = Invoice.Text
                    .Parameters("@PO").Value = PO.Text
                    ' When parts were recorded earlier, their price, cost and profit are stored as
                    ' null and stay zero in the totals.
                    If (PartsPrevRecorded.Checked = True) Then
                        .Parameters("@PartsPrevRecorded").Value = True
                        .Parameters("@Parts").Value = DBNull.Value
                        .Parameters("@PartsCost").Value = DBNull.Value
                        .Parameters("@PartsProfit").Value = DBNull.Value
                    Else
                        ' CDbl reads the cost in the same culture as the check above, thousands
                        ' separators included.
                        partscost = CDbl(PartsCostField.Text)
                        ' With partsMarkUp 25 and a cost of 80, the price is 100 and the profit
                        ' 20.
                        partsprice = (1 + (Me.partsMarkUp / 100)) * partscost
                        partsprofit = partsprice - partscost
                        .Parameters("@Parts").Value = partsprice
                        .Parameters("@PartsCost").Value = partscost
                        .Parameters("@PartsProfit").Value = partsprofit
                        .Parameters("@PartsPrevRecorded").Value = False
                    End If

                    If (LabourPrevRecorded.Checked = True) Then
                        .Parameters("@LabourPrevRecorded").Value = True
                        .Parameters("@Labour").Value = DBNull.Value
                        .Parameters("@LabourCost").Value = DBNull.Value
                        .Parameters("@LabourProfit").Value = DBNull.Value
                    Else
                        ' Labour is priced the same way as parts, using LabourMarkUp.
                        labourcost = CDbl(LabourCostField.Text)
                        laboursell = (1 + (Me.LabourMarkUp / 100)) * labourcost
                        labourprofit = laboursell - labourcost
                        .Parameters("@Labour").Value = laboursell
                        .Parameters("@LabourCost").Value = labourcost
                        .Parameters("@LabourProfit").Value = labourprofit
                        .Parameters("@LabourPrevRecorded").Value = False
                    End If

                    ' A blank other cost passed validation above and is stored as zero.
                    If OtherCostField.Text = "" Then
                        OtherCostValue = 0
                    Else
                        OtherCostValue = CType(OtherCostField.Text, Double)
                    End If
                    .Parameters("@OtherCost").Value = OtherCostValue
                    .Parameters("@GSTTaxable").Value = GSTTaxable.Checked
                    .Parameters("@PSTTaxable").Value = PSTTaxable.Checked

                    ' Other cost enters both Total and TotalCost but adds nothing to profit.
                    Total += OtherCostValue
                    TotalCost += OtherCostValue
                    ' Both branches apply the same labour and tax steps; they differ only in
                    ' whether the parts amounts are added first.
                    If .Parameters("@PartsPrevRecorded").Value = False Then
                        Total += partsprice
                        TotalCost += partscost
                        TotalProfit += partsprofit
                        If .Parameters("@LabourPrevRecorded").Value = False Then
                            Total += laboursell
                            TotalCost += labourcost
                            TotalProfit += labourprofit
                        End If
                        If GSTTaxable.Checked = True Then
                            ' Taxes are computed on the pre-tax Total. Example: other 10, parts
                            ' price 100 on cost 80, labour 50 on cost 40 gives Total 160,
                            ' TotalCost 130 and TotalProfit 30; at 5 GST and 7 PST the taxes are 8
                            ' and 11.2.
                            GST = Total * (Me.gstrate / 100)
                        Else
                            GST = 0
                        End If
                        If PSTTaxable.Checked = True Then
                            PST = Total * (Me.pstrate / 100)
                        Else
                            PST = 0
                        End If
                        TotalTax = GST + PST
                        .Parameters("@TaxGST").Value = GST
                        .Parameters("@TaxPST").Value = PST
                        .Parameters("@TaxTotal").Value = TotalTax
                        ' Tax is added to both Total and TotalCost but not to profit; in the
                        ' example the stored Total is 179.2 and the stored TotalCost 149.2.
                        .Parameters("@Total").Value = Total + TotalTax
                        .Parameters("@TotalCost").Value = TotalCost + TotalTax
                        .Parameters("@TotalProfit").Value = TotalProfit
                    Else
                        If .Parameters("@LabourPrevRecorded").Value = False Then
                            Total += laboursell
                            TotalCost += labourcost
                            TotalProfit += labourprofit
                        End If
                        If GSTTaxable.Checked = True Then
                            GST = Total * (Me.gstrate / 100)
                        Else
                            GST = 0
                        End If
                        If PSTTaxable.Checked = True Then
                            PST = Total * (Me.pstrate / 100)
                        Else
                            PST = 0
                        End If
                        TotalTax = GST + PST
                        .Parameters("@TaxGST").Value = GST
                        .Parameters("@TaxPST").Value = PST
                        .Parameters("@TaxTotal").Value = TotalTax
                        .Parameters("@Total").Value = Total + TotalTax
                        .Parameters("@TotalCost").Value = TotalCost + TotalTax
                        .Parameters("@TotalProfit").Value = TotalProfit
                    End If
                    .Parameters("@Description").Value = expDesc.Text
                    ' aDate was rebuilt from the lists during the date check above.
                    .Parameters("@ExpDate").Value = aDate
                    .Parameters("@ExpenseID").Value = expenseID
                End With
            Catch
                MsgBox("Error")
            End Try

            Try
                ' The connection is held open only for the update and is closed in Finally whether
                ' or not the update succeeds.
                myconnection.Open()
                cmd.ExecuteNonQuery()
                MsgBox("Expense updated", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Success")
                ' The form closes only after a successful update; on failure it stays open with
                ' the entered values intact.
                Me.Close()
            Catch ex As Exception
                MsgBox("Error updating Expense To Database", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Error")
            Finally
                myconnection.Close()
            End Try
        Else
            ' Shows every failed check collected above in a single message.
            MsgBox(InputErrors, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Input Errors")
        End If
    End Sub

End Class
