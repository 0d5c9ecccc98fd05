Imports System.Data.OleDb

Partial Public Class BillOfSaleX
    Inherits System.Windows.Forms.Form

    ' The members below are those of BillOfSaleNV (BillOfSaleNV.Loading.vb, .Calculation.vb,
    ' .Options.vb) for the used-vehicle bill, which has no Freight, Rebate or options; printing
    ' goes the quotes' way (BillOfSale.Actions.vb).

    Private Sub populateDatasets()
        ' fill datasets with information for current car
        das1.Clear()
        ' das1 was cleared first, so each call leaves only the rows of the current bill. The three
        ' Add calls must keep the order of the question marks because OleDb binds parameters by
        ' position.
        Try
            dap1.SelectCommand = New OleDb.OleDbCommand("SELECT * FROM BillOfSale WHERE ID = ? AND CarID = ? AND BillOfSale = ?", cnn1)
            dap1.SelectCommand.Parameters.Add("@ID", OleDbType.Integer)
            dap1.SelectCommand.Parameters.Add("@CarID", OleDbType.Integer)
            dap1.SelectCommand.Parameters.Add("@BillOfSale", OleDbType.Boolean)
            dap1.SelectCommand.Parameters("@ID").Value = currBillID
            dap1.SelectCommand.Parameters("@CarID").Value = currCarID
            ' A new bill takes over the quote row (BillOfSale = False); a saved bill is a True row.
            If newbill Then
                dap1.SelectCommand.Parameters("@BillOfSale").Value = False
            Else
                dap1.SelectCommand.Parameters("@BillOfSale").Value = True
            End If
            dap1.Fill(das1, "BillOfSale")
        Catch exc As Exception
            MsgBox("error" & Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Shows every amount with two decimals, negatives with a minus sign so that Val reads them
    ''' back, then moves the focus through the boxes, which hands their text on to das1 for printing.
    ''' </summary>
    Private Sub FormatData()
        Dim amounts() As TextBox = {SellingPrice, WarrCost, Warr, ExtraCost1, Extra1, AdminFee, Extra2, ExtraCost2, Subtotal, TradeIn, NetDiff, PSTNetDiff, GSTSubtotal, GSTNetDiff, LicenceFee, LicCost, Gas, GasCost, PayoutLien, GSTPayable, GSTPayable2, BalanceDue, Deposit, PayableDel, Insurance, InsCost, PSTInsur, LienRegFee, BalanceFinanced, NetAmount, BorrowCost}
        For Each box As TextBox In amounts
            ' Val reads only the leading number. So 1234.5 becomes 1234.50, -12 becomes -12.00,
            ' 1,200 becomes 1.00 and non-numeric text becomes 0.00.
            box.Text = Format(Val(box.Text), "#####0.00")
            box.Focus()
        Next
        ' Total is not in the array and is formatted on its own; focus then passes through the
        ' payment boxes and ends on buttonSave.
        Total.Text = Format(Val(Total.Text), "#####0.00")
        Total.Focus()
        AmountPayments.Focus()
        NoPayments.Focus()
        PaymentsStart.Focus()
        buttonSave.Focus()
    End Sub

    ''' <summary>
    ''' Shared by both calculate buttons and the menu entry. Each result is written to its box and
    ''' later steps read it back with Val, so the order of the steps matters.
    ''' </summary>
    Private Sub ButtonCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCalc.Click, ButtonCalc2.Click, MenuCalculate.Click

        Dim RatePST, RateGST As Decimal
        ' Rates are held as percentages, so a pstRate of 8 becomes 0.08. A ticked No PST or No GST
        ' box zeroes that rate for every step below.
        If CheckBoxNoPST.Checked = True Then RatePST = 0 Else RatePST = pstRate / 100
        If CheckBoxNoGST.Checked = True Then RateGST = 0 Else RateGST = gstRate / 100

        Try
            Dim CalcValue As Double

            ' A selling price of 10000, a warranty of 500, an admin fee of 200 and a trade-in of
            ' 3000 give a net difference of 7700.
            CalcValue = Val(SellingPrice.Text) + Val(Warr.Text) + _
                        Val(Extra1.Text) + Val(AdminFee.Text) + _
                        Val(Extra2.Text) - Val(TradeIn.Text)
            NetDiff.Text = CalcValue

            ' PST is charged on the net difference in both GST branches; 7700 at 0.08 gives 616.
            CalcValue = Val(NetDiff.Text) * RatePST
            PSTNetDiff.Text = CalcValue

            ' With GSTNonReg ticked, GST is charged on the net difference alone and the subtotal
            ' and GST-payable boxes are set to 0. Otherwise GST is charged on the subtotal plus
            ' the trade-in, and GSTNetDiff is set to 0. GSTReg records which branch ran.
            If GSTNonReg.Checked = True Then

                GSTReg = False
                CalcValue = Val(NetDiff.Text) * RateGST
                GSTNetDiff.Text = CalcValue

                CalcValue = Val(NetDiff.Text) + Val(PSTNetDiff.Text) + _
                            Val(GSTNetDiff.Text) + _
                            Val(LicenceFee.Text) + Val(Gas.Text) + Val(PayoutLien.Text)
                ' At 5% GST the example gives 7700 + 616 + 385, plus licence, gas and lien payout.
                BalanceDue.Text = CalcValue

                Subtotal.Text = "0"
                GSTSubtotal.Text = "0"
                GSTPayable.Text = "0"
                GSTPayable2.Text = "0"

            Else

                GSTReg = True
                CalcValue = Val(SellingPrice.Text) + Val(Warr.Text) + _
                                     Val(Extra1.Text) + Val(AdminFee.Text) + _
                                     Val(Extra2.Text) - Val(TradeIn.Text)
                ' Subtotal repeats the net-difference sum, 7700 in the example.
                Subtotal.Text = CalcValue

                CalcValue = CalcValue * RateGST
                GSTSubtotal.Text = CalcValue

                ' GST on the trade-in is added back, so GST covers the amount before the trade-in.
                CalcValue = Val(TradeIn.Text) * RateGST
                GSTPayable.Text = CalcValue
                GSTPayable2.Text = CalcValue

                ' At 5% the example adds a GSTSubtotal of 385 and a GSTPayable of 150 on the 3000
                ' trade-in, so GST totals 535, which is 5% of 10700.
                CalcValue = Val(NetDiff.Text) + Val(PSTNetDiff.Text) + _
                            Val(GSTSubtotal.Text) + Val(GSTPayable.Text) + _
                            Val(LicenceFee.Text) + Val(Gas.Text) + Val(PayoutLien.Text)
                BalanceDue.Text = CalcValue

                GSTNetDiff.Text = "0"

            End If

            ' PST on insurance uses the same rate, so the No PST box zeroes it as well.
            CalcValue = Val(Insurance.Text) * RatePST
            PSTInsur.Text = CalcValue

            ' The deposit and the amount payable on delivery reduce the total; insurance, its PST
            ' and the lien registration fee raise it. BalanceFinanced and NetAmount receive the
            ' same value.
            CalcValue = Val(BalanceDue.Text) - Val(Deposit.Text) - Val(PayableDel.Text) + Val(Insurance.Text) + Val(PSTInsur.Text) + _
                        Val(LienRegFee.Text)
            BalanceFinanced.Text = CalcValue
            NetAmount.Text = CalcValue

            ' The borrowing cost is taken as entered in its box.
            Total.Text = Val(NetAmount.Text) + Val(BorrowCost.Text)

            ' Formatting runs last, after every step has read the raw values back.
            FormatData()

        Catch ex As System.Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

    Private Sub buttonPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonPrint.Click, MenuPrintBill.Click, MenuItem2.Click
        ' Passes TabControl1 and ButtonCalc to BillOfSale.CalculateAllTabs before printing
        ' PrintDocument1. The last argument is True only when the click came from MenuItem2.
        BillOfSale.CalculateAllTabs(TabControl1, ButtonCalc)
        BillOfSale.PrintQuote(PrintDialog1, PrintPreviewDialog1, PrintDocument1, sender Is MenuItem2)
    End Sub

    Private Sub ButtonPrintTY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrintTY.Click, MenuPrintThankYou.Click, MenuPreviewTY.Click
        ' Prints PrintDocument2 with no calculation step first; the last argument is True only for
        ' MenuPreviewTY.
        BillOfSale.PrintQuote(PrintDialog1, PrintPreviewDialog1, PrintDocument2, sender Is MenuPreviewTY)
    End Sub

    Private Sub PrintDocument2_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument2.PrintPage
        ' Each page is drawn from das1's BillOfSale table and the dealer fields, so that table has
        ' to be filled before printing.
        BillOfSaleNV.ThankYouLetter(PrintDocument2, e, das1.Tables("BillOfSale"), dealerName, daddress, dphone, dfax, thankyou)
    End Sub

    Private Sub ButtonInsurance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonInsurance.Click
        ' The credit-insurance certificate of this car (Insurance alone names this form's premium box).
        Dim frm As New Global.ElraVex.Insurance
        ' carid is set before ShowDialog because the dialog's Load event runs inside that call.
        frm.carid = currCarID
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    ' Add client information to the customer database
    Private Sub UpdateCustomer()
        ' Uses its own connection to Customer.mdb in the path folder, separate from cnn1.
        Dim CustCnn1 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & path & "\Customer.mdb;Jet OLEDB:Database Password=<DATABASE_PASSWORD>")
        Dim CustCmd1 As New OleDbDataAdapter
        Dim CustDynaset As New DataSet
        Try
            CustCmd1.SelectCommand = New OleDbCommand("SELECT * FROM Customer WHERE FirstName = ? AND LastName = ?", CustCnn1)
            CustCmd1.SelectCommand.Parameters.Add("@FirstName", OleDbType.LongVarWChar).Value = FirstName.Text
            CustCmd1.SelectCommand.Parameters.Add("@LastName", OleDbType.LongVarWChar).Value = LastName.Text
            ' Fill opens and closes CustCnn1 itself. The match is on first and last name only, so
            ' a second customer with the same name never reaches the dialog.
            CustCmd1.Fill(CustDynaset, "Customer")
            ' A customer with the same first and last name is already there.
            If CustDynaset.Tables("Customer").Rows.Count > 0 Then Exit Sub

            ' The dialog is prefilled from this form's buyer and vehicle boxes, receives path, and
            ' is disposed after its modal run.
            Dim Update As New CustomerUpdate
            Update.FirstName.Text = FirstName.Text
            Update.LastName.Text = LastName.Text
            Update.Address.Text = Address.Text
            Update.City.Text = CityTown.Text
            Update.Province.Text = Province.Text
            Update.AreaCode.Text = PostalCode.Text
            Update.HomePhone.Text = HomeTel.Text
            Update.WorkPhone.Text = BusTel.Text
            Update.EMail.Text = Email.Text
            Update.Year.Text = Year.Text
            Update.Make.Text = Make.Text
            Update.Model.Text = Model.Text
            Update.Colour.Text = Colour.Text
            Update.Odometer.Text = Odometer.Text
            Update.Vin.Text = VIN.Text
            Update.path = path
            Update.ShowDialog()
            Update.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
