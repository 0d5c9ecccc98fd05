Imports System.Data.OleDb
Imports System.Drawing.Printing

Partial Public Class QuoteNV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The price follows the basic vehicle price, the options, the pre-delivery expense and the
    ''' discount, as on the new-vehicle bill of sale.
    ''' </summary>
    Private Sub BasicVehicle_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BasicVehicle.TextChanged, PreDelExp.TextChanged, Discount.TextChanged
        ' OptionsTotal is the running sum kept by the Add and Remove buttons. For example, 30000 +
        ' 1500 in options gives 31500.00.
        TotalBasic.Text = Format(Val(BasicVehicle.Text) + OptionsTotal, "0.00")
        ' Reads TotalBasic back through Val rather than recomputing it. For example, 31500 + 800
        ' pre-delivery - 1000 discount gives 31300.00. TotalBasic is not among the handled boxes,
        ' so this assignment does not re-enter the handler.
        TotalSalePrice.Text = Format(Val(TotalBasic.Text) + Val(PreDelExp.Text) - Val(Discount.Text), "0.00")
        ' The copied price becomes the SellingPrice that ButtonCalc starts its net difference
        ' from.
        SellingPrice.Text = TotalSalePrice.Text
    End Sub

    ' Only digits, Backspace and "." go into the price boxes.
    Private Sub BasicVehicle_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BasicVehicle.KeyPress, OptionMSRP.KeyPress, PreDelExp.KeyPress, Discount.KeyPress
        If (e.KeyChar < "0" OrElse e.KeyChar > "9") AndAlso e.KeyChar <> ChrW(Keys.Back) AndAlso e.KeyChar <> "." Then e.Handled = True
    End Sub

    ' Add new option to List and change totals.
    Private Sub ButtonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdd.Click
        ' A blank description or a non-numeric price adds nothing, so every list row has a price
        ' column that Val can read.
        If Options.Text = "" OrElse Not IsNumeric(OptionMSRP.Text) Then Exit Sub
        ListViewOptions.Items.Add(Options.Text).SubItems.Add(Format(Val(OptionMSRP.Text), "0.00"))
        OptionsTotal += Val(OptionMSRP.Text)
        ' Adding an option changes no handled text box, so the handler is called directly to
        ' refresh the totals.
        BasicVehicle_TextChanged(sender, e)
        Options.Text = String.Empty
        OptionMSRP.Text = String.Empty
    End Sub

    ' Remove selected option and change totals
    Private Sub ButtonRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRemove.Click
        ' An empty list returns without a message; a list with no selection gets the prompt.
        If ListViewOptions.Items.Count < 1 Then Exit Sub
        If ListViewOptions.SelectedItems.Count < 1 Then
            MsgBox("Select an item to remove", MsgBoxStyle.Information, "Select")
            Exit Sub
        End If
        ' The price is subtracted before the item is removed, while SelectedItems(0) still refers
        ' to it.
        OptionsTotal -= Val(ListViewOptions.SelectedItems(0).SubItems(1).Text)
        ListViewOptions.SelectedItems(0).Remove()
        BasicVehicle_TextChanged(sender, e)
    End Sub

    Private Sub buttonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonSave.Click, MenuSave.Click
        BillOfSale.CalculateAllTabs(TabControl1, ButtonCalc)
        ' Only a True result rewrites the options, marks the quote saved and reloads the form.
        ' That isSaved flag is what Closing later hands to CloseQuote.
        If BillOfSale.UpdateQuote(Me, das1, cnn1, currBillID, currCarID, Month, Day, Yr, "KM", KM.Checked, "tKM", tKM.Checked, "tLien", tLienYes.Checked, "ExtWarr", WarrYes.Checked, _
                                  "camvap", CAMVAPYes.Checked, "IncentiveForFinancing", FinIncentiveYes.Checked, "NewVehicle", RadioNewVehicle.Checked, "Demo", RadioDemo.Checked) Then
            updateOptions()
            isSaved = True
            MsgBox("Successfully Saved Vehicle Quote", MsgBoxStyle.Information, "Saved")
            populateDatasets()
            UpdateCheckBoxes()
            FormatData()
        End If
    End Sub

    ''' <summary>
    ''' Replaces the saved options of this quote with the list: the old rows are deleted, then one
    ''' row is inserted per item.
    ''' </summary>
    Private Sub updateOptions()
        ' OleDb binds "?" markers by position, so each command's parameters must be added in
        ' column order. The parameter names are not used for binding.
        Dim cmd As New OleDbCommand("DELETE FROM NewVehicleOptions WHERE BillID = ?", cnn1)
        cmd.Parameters.Add("@BillID", OleDbType.Integer).Value = currBillID
        Try
            ' One open serves the delete and every insert, and Finally closes it. If an insert
            ' fails, the error is shown and the rows inserted so far remain. The caller still
            ' reports success.
            cnn1.Open()
            cmd.ExecuteNonQuery()
            For Each item As ListViewItem In ListViewOptions.Items
                cmd = New OleDbCommand("INSERT INTO NewVehicleOptions (BillID, OptionDesc, OptionPrice) VALUES (?, ?, ?)", cnn1)
                cmd.Parameters.Add("@BillID", OleDbType.Integer).Value = currBillID
                cmd.Parameters.Add("@OptionDesc", OleDbType.LongVarWChar).Value = item.Text
                cmd.Parameters.Add("@OptionPrice", OleDbType.Currency).Value = Val(item.SubItems(1).Text)
                cmd.ExecuteNonQuery()
            Next
        Catch ex As Exception
            MsgBox("Error..." & ex.ToString)
        Finally
            cnn1.Close()
        End Try
    End Sub

    Private Sub buttonPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonPrint.Click, MenuPrintQuote.Click, MenuPreviewQuote.Click
        BillOfSale.CalculateAllTabs(TabControl1, ButtonCalc)
        ' All three events share this handler. Only the preview menu item asks for a preview; the
        ' button and the print item print.
        BillOfSale.PrintQuote(PrintDialog1, PrintPreviewDialog1, PrintDocument1, sender Is MenuPreviewQuote)
    End Sub

    Private Sub ButtonPrintTY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrintTY.Click, MenuPrintTY.Click, MenuPreviewTY.Click
        ' The thank-you letter uses PrintDocument2 through the same print-or-preview helper, and
        ' it skips the recalculation.
        BillOfSale.PrintQuote(PrintDialog1, PrintPreviewDialog1, PrintDocument2, sender Is MenuPreviewTY)
    End Sub

    Private Sub PrintDocument2_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PrintDocument2.PrintPage
        ' The letter is drawn from the BillOfSale table held in das1, not from the text boxes.
        BillOfSaleNV.ThankYouLetter(PrintDocument2, e, das1.Tables("BillOfSale"), dealerName, daddress, dphone, dfax, thankyou)
    End Sub

    Private Sub ButtonLoanCalculator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLoanCalculator.Click, ButtonLoanCalc2.Click
        Dim loanCalc As New LoanCalculator()
        ' With Compare disabled, the calculator opens modeless, so the quote stays usable beside
        ' it.
        loanCalc.CheckBoxCompare.Enabled = False
        loanCalc.Show()
    End Sub

    Private Sub QuoteNV_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Passing the event args lets CloseQuote cancel the close, and isSaved tells it whether
        ' the quote was saved.
        BillOfSale.CloseQuote(e, isSaved, cnn1, currBillID)
    End Sub
End Class
