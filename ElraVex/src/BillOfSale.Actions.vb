Imports System.Data.OleDb
Imports System.Drawing.Printing

Partial Public Class BillOfSale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The settlement of the quote, as the new-vehicle quote calculates it (QuoteNV.ButtonCalc_Click)
    ''' without the freight and rebate lines, which a used vehicle does not have. Each step reads the
    ''' one before it back from its text box.
    ''' </summary>
    Private Sub ButtonCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCalc.Click, ButtonCalc2.Click, MenuCalculate.Click
        Dim gstVD, pstVD As Decimal
        If CheckBoxNoPST.Checked = True Then pstVD = 0.0 Else pstVD = pstRate / 100
        If CheckBoxNoGST.Checked = True Then gstVD = 0.0 Else gstVD = gstRate / 100
        Try
            Dim tempresult As Double
            tempresult = Val(SellingPrice.Text) + Val(WarrCost.Text) + Val(ExtraCost1.Text) + Val(AdminFee.Text) + Val(ExtraCost2.Text) - Val(TradeIn.Text)
            NetDiff.Text = tempresult
            tempresult = Val(NetDiff.Text) * pstVD
            PSTNetDiff.Text = tempresult
            If GSTNonReg.Checked = True Then
                ' GST on the net difference; the registered-only lines are cleared.
                GSTReg = False
                tempresult = Val(NetDiff.Text) * gstVD
                GSTNetDiff.Text = tempresult
                tempresult = Val(NetDiff.Text) + Val(PSTNetDiff.Text) + Val(GSTNetDiff.Text) + Val(LicenceFee.Text) + Val(Gas.Text) + Val(PayoutLien.Text)
                BalanceDue.Text = tempresult
                Subtotal.Text = 0
                GSTSubtotal.Text = 0
                GSTPayable.Text = 0
                GSTPayable2.Text = 0
            Else
                ' GST on the subtotal, and the GST on the trade-in added on top.
                GSTReg = True
                tempresult = Val(SellingPrice.Text) + Val(WarrCost.Text) + Val(ExtraCost1.Text) + Val(AdminFee.Text) + Val(ExtraCost2.Text) - Val(TradeIn.Text)
                Subtotal.Text = tempresult
                tempresult = tempresult * gstVD
                GSTSubtotal.Text = tempresult
                tempresult = Val(TradeIn.Text) * gstVD
                GSTPayable.Text = tempresult
                GSTPayable2.Text = tempresult
                tempresult = Val(NetDiff.Text) + Val(PSTNetDiff.Text) + Val(GSTSubtotal.Text) + Val(GSTPayable.Text) + Val(LicenceFee.Text) + Val(Gas.Text) + Val(PayoutLien.Text)
                BalanceDue.Text = tempresult
                GSTNetDiff.Text = 0
            End If
            tempresult = Val(Insurance.Text) * pstVD
            PSTInsur.Text = tempresult
            tempresult = Val(BalanceDue.Text) - Val(Deposit.Text) - Val(PayableDel.Text) + Val(Insurance.Text) + Val(PSTInsur.Text) + Val(LienRegFee.Text)
            BalanceFinanced.Text = tempresult
            NetAmount.Text = tempresult
            tempresult = Val(NetAmount.Text) + Val(BorrowCost.Text)
            Total.Text = tempresult
            FormatData()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub buttonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonSave.Click, MenuSave.Click
        CalculateAllTabs(TabControl1, ButtonCalc)
        If UpdateQuote(Me, das1, cnn1, currBillID, currCarID, Month, Day, Yr, "KM", KM.Checked, "SafetyCert", Yes1.Checked, "tKM", tKM.Checked, "tLien", tLienYes.Checked, _
                       "DealerGuar", GuarYes.Checked, "Warr", WarrYes.Checked, "camvap", CAMVAPYes.Checked, "IncentiveForFinancing", FinIncentiveYes.Checked) Then
            isSaved = True
            MsgBox("Successfully Saved Vehicle Quote", MsgBoxStyle.Information, "Saved")
            populatedatasets()
            UpdateCheckBoxes()
            FormatData()
        End If
    End Sub

    Private Sub buttonPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonPrint.Click, MenuPrintBill.Click, MenuItem2.Click
        CalculateAllTabs(TabControl1, ButtonCalc)
        PrintQuote(PrintDialog1, PrintPreviewDialog1, PrintDocument1, sender Is MenuItem2)
    End Sub

    Private Sub ButtonPrintTY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrintTY.Click, MenuPrintThankYou.Click, MenuPreviewTY.Click
        PrintQuote(PrintDialog1, PrintPreviewDialog1, PrintDocument2, sender Is MenuPreviewTY)
    End Sub

    Private Sub PrintDocument2_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PrintDocument2.PrintPage
        BillOfSaleNV.ThankYouLetter(PrintDocument2, e, das1.Tables("BillOfSale"), dealerName, daddress, dphone, dfax, thankyou)
    End Sub

    Private Sub ButtonLoanCalculator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLoanCalculator.Click, ButtonLoan2.Click
        Dim loanCalc As New LoanCalculator()
        loanCalc.CheckBoxCompare.Enabled = False
        loanCalc.Show()
    End Sub

    Private Sub MenuClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuClose.Click
        Me.Close()
    End Sub

    Private Sub BillOfSale_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        CloseQuote(e, isSaved, cnn1, currBillID)
    End Sub

    ' What follows serves both quote forms, this one and the new-vehicle quote (QuoteNV).

    ''' <summary>
    ''' Visits every tab, so that the controls of all pages are made, then calculates: saving and
    ''' printing take the figures that the form shows.
    ''' </summary>
    Friend Shared Sub CalculateAllTabs(ByVal tabs As TabControl, ByVal calculate As Button)
        Dim currTab As Integer = tabs.SelectedIndex
        For k As Integer = 0 To tabs.TabCount - 1
            tabs.SelectedIndex = k
        Next
        tabs.SelectedIndex = currTab
        calculate.PerformClick()
    End Sub

    ''' <summary>
    ''' Writes a quote form back to its BillOfSale row: the date from the three date boxes, each
    ''' column that a control of the form is bound to from that control (money through Val), then
    ''' the pairs of column name and value given for the columns that the form shows without a
    ''' binding. The row stays a quote (BillOfSale = False).
    ''' </summary>
    Friend Shared Function UpdateQuote(ByVal form As Form, ByVal das1 As DataSet, ByVal cnn1 As OleDbConnection, ByVal billID As Integer, ByVal carID As Integer, _
                                       ByVal month As ComboBox, ByVal day As ComboBox, ByVal yr As ComboBox, ByVal ParamArray columns() As Object) As Boolean
        Dim cmd As New OleDbCommand("", cnn1)
        Dim sets As String = " Datex = ?,"
        Try
            cmd.Parameters.Add("@Datex", OleDbType.Date).Value = New Date(Int(yr.Text), month.SelectedIndex + 1, day.SelectedIndex + 1)
        Catch
            MsgBox("Invalid QUOTE DATE", MsgBoxStyle.Exclamation, "Error")
            Return False
        End Try
        For Each b As Binding In form.BindingContext(das1, "BillOfSale").Bindings
            Dim column As DataColumn = das1.Tables("BillOfSale").Columns(b.BindingMemberInfo.BindingField)
            ' GSTPayable is bound to two boxes: it is written once.
            If sets.Contains(" " & column.ColumnName & " = ") Then Continue For
            sets &= " " & column.ColumnName & " = ?,"
            Dim value As Object = CallByName(b.Control, b.PropertyName, CallType.Get)
            If column.DataType Is GetType(Decimal) Then value = Val(value)
            cmd.Parameters.Add("@" & column.ColumnName, value)
        Next
        For k As Integer = 0 To columns.Length - 2 Step 2
            sets &= " " & columns(k) & " = ?,"
            cmd.Parameters.Add("@" & columns(k), columns(k + 1))
        Next
        cmd.CommandText = "UPDATE BillOfSale SET" & sets & " BillOfSale = ? WHERE ID = ? AND CarID = ?"
        cmd.Parameters.Add("@BillOfSale", OleDbType.Boolean).Value = False
        cmd.Parameters.Add("@ID", OleDbType.Integer).Value = billID
        cmd.Parameters.Add("@CarID", OleDbType.Integer).Value = carID
        Try
            cnn1.Open()
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            MsgBox("Error saving to Bill Of Sale database! " & ex.Message, MsgBoxStyle.Exclamation, "Error")
            Return False
        Finally
            cnn1.Close()
        End Try
    End Function

    ''' <summary>
    ''' Shows a document in the print preview, or prints it on the printer chosen in the print
    ''' dialog.
    ''' </summary>
    Friend Shared Sub PrintQuote(ByVal dialog As PrintDialog, ByVal preview As PrintPreviewDialog, ByVal document As PrintDocument, ByVal toPreview As Boolean)
        Try
            If toPreview Then
                preview.Document = document
                ShowPreview(preview)
            Else
                dialog.Document = document
                If dialog.ShowDialog() = DialogResult.OK Then document.Print()
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' A quote that is not saved asks before it closes: Yes deletes its row, No keeps it open.
    ''' </summary>
    Friend Shared Sub CloseQuote(ByVal e As System.ComponentModel.CancelEventArgs, ByVal isSaved As Boolean, ByVal cnn1 As OleDbConnection, ByVal billID As Integer)
        If isSaved Then Exit Sub
        If MsgBox("This Quote is not saved.  Close without saving?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Save") = MsgBoxResult.No Then
            e.Cancel = True
            Exit Sub
        End If
        Dim cmd As New OleDbCommand("DELETE FROM BillOfSale WHERE ID = ?", cnn1)
        cmd.Parameters.Add("@ID", OleDbType.Integer).Value = billID
        Try
            cnn1.Open()
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("Error... " + ex.Message, MsgBoxStyle.Critical, "Error")
        Finally
            cnn1.Close()
        End Try
    End Sub
End Class
