' Computes the money lines of a vehicle bill of sale on this form and tidies how they are
' displayed. ButtonCalc_Click reads the entry boxes with Val and derives net difference, PST, GST,
' balance due, balance financed and total. Each result is written back into a text box that later
' steps read again. It then calls FormatData to show the amounts with two decimals. Checkboxes can
' force either tax rate to zero and choose whether GST is charged on the net difference or split
' between subtotal and trade-in; the chosen GST path is stored in GSTReg.
Partial Public Class BillOfSaleNV
    Inherits System.Windows.Forms.Form

#Region "   Form Helper Procedures"

    ''' <summary>
    ''' Shows every amount with two decimals. Val turns empty or non-numeric text into 0.00.
    ''' Negatives keep a minus sign, so that Val reads each box back as the same amount.
    ''' </summary>
    Private Sub FormatData()
        ' Each line rewrites its box in place, so an unrounded result written by ButtonCalc_Click,
        ' such as 7500, ends as 7500.00.
        SellingPrice.Text = Format(Val(SellingPrice.Text), "#####0.00")
        WarrCost.Text = Format(Val(WarrCost.Text), "#####0.00")
        Warr.Text = Format(Val(Warr.Text), "#####0.00")
        Freight.Text = Format(Val(Freight.Text), "#####0.00")
        ExtraCost1.Text = Format(Val(ExtraCost1.Text), "#####0.00")
        Extra1.Text = Format(Val(Extra1.Text), "#####0.00")
        AdminFee.Text = Format(Val(AdminFee.Text), "#####0.00")
        ExtraCost2.Text = Format(Val(ExtraCost2.Text), "#####0.00")
        Subtotal.Text = Format(Val(Subtotal.Text), "#####0.00")
        TradeIn.Text = Format(Val(TradeIn.Text), "#####0.00")
        NetDiff.Text = Format(Val(NetDiff.Text), "#####0.00")
        PSTNetDiff.Text = Format(Val(PSTNetDiff.Text), "#####0.00")
        GSTSubtotal.Text = Format(Val(GSTSubtotal.Text), "#####0.00")
        GSTNetDiff.Text = Format(Val(GSTNetDiff.Text), "#####0.00")
        LicenceFee.Text = Format(Val(LicenceFee.Text), "#####0.00")
        LicCost.Text = Format(Val(LicCost.Text), "#####0.00")
        Gas.Text = Format(Val(Gas.Text), "#####0.00")
        GasCost.Text = Format(Val(GasCost.Text), "#####0.00")
        PayoutLien.Text = Format(Val(PayoutLien.Text), "#####0.00")
        GSTPayable.Text = Format(Val(GSTPayable.Text), "#####0.00")
        GSTPayable2.Text = Format(Val(GSTPayable2.Text), "#####0.00")
        Rebate.Text = Format(Val(Rebate.Text), "#####0.00")
        BalanceDue.Text = Format(Val(BalanceDue.Text), "#####0.00")
        Deposit.Text = Format(Val(Deposit.Text), "#####0.00")
        PayableDel.Text = Format(Val(PayableDel.Text), "#####0.00")
        Insurance.Text = Format(Val(Insurance.Text), "#####0.00")
        InsCost.Text = Format(Val(InsCost.Text), "#####0.00")
        PSTInsur.Text = Format(Val(PSTInsur.Text), "#####0.00")
        LienRegFee.Text = Format(Val(LienRegFee.Text), "#####0.00")
        BalanceFinanced.Text = Format(Val(BalanceFinanced.Text), "#####0.00")
        NetAmount.Text = Format(Val(NetAmount.Text), "#####0.00")
        BorrowCost.Text = Format(Val(BorrowCost.Text), "#####0.00")
        Total.Text = Format(Val(Total.Text), "#####0.00")
        BasicVehicle.Text = Format(Val(BasicVehicle.Text), "#####0.00")
        PreDelExp.Text = Format(Val(PreDelExp.Text), "#####0.00")
        Discount.Text = Format(Val(Discount.Text), "#####0.00")
        TotalBasic.Text = Format(Val(TotalBasic.Text), "#####0.00")
        BasicVehicle.Text = Format(Val(BasicVehicle.Text), "#####0.00")
        TotalSalePrice.Text = Format(Val(TotalSalePrice.Text), "#####0.00")

        ' The focus calls run box by box and end with buttonSave, so after formatting the cursor
        ' rests on the save button.
        SellingPrice.Focus()
        Warr.Focus()
        WarrCost.Focus()
        Freight.Focus()
        Extra1.Focus()
        ExtraCost1.Focus()
        AdminFee.Focus()
        Extra2.Focus()
        ExtraCost2.Focus()
        Subtotal.Focus()
        TradeIn.Focus()
        NetDiff.Focus()
        PSTNetDiff.Focus()
        GSTSubtotal.Focus()
        GSTNetDiff.Focus()
        LicenceFee.Focus()
        Gas.Focus()
        PayoutLien.Focus()
        GSTPayable.Focus()
        GSTPayable2.Focus()
        Rebate.Focus()
        BalanceDue.Focus()
        Deposit.Focus()
        PayableDel.Focus()
        Insurance.Focus()
        PSTInsur.Focus()
        LienRegFee.Focus()
        BalanceFinanced.Focus()
        NetAmount.Focus()
        BorrowCost.Focus()
        Total.Focus()
        AmountPayments.Focus()
        NoPayments.Focus()
        PaymentsStart.Focus()
        BasicVehicle.Focus()
        PreDelExp.Focus()
        Discount.Focus()
        TotalSalePrice.Focus()
        TotalBasic.Focus()
        buttonSave.Focus()
    End Sub

#End Region

    ''' <summary>
    ''' Each step writes its result into a box and the next steps read it back, so the order of the
    ''' steps matters.
    ''' </summary>
    Private Sub ButtonCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCalc.Click

        Dim RatePST, RateGST As Decimal
        ' The rates are held as percentages, so a pstRate of 7 gives a RatePST of 0.07. Ticking a
        ' no-tax box sets the rate to 0, which zeroes every tax line that uses it.
        If CheckBoxNoPST.Checked = True Then RatePST = 0 Else RatePST = pstRate / 100
        If CheckBoxNoGST.Checked = True Then RateGST = 0 Else RateGST = gstRate / 100

        ' On any exception a message box shows the error text, and boxes written before the
        ' failure keep their new, unformatted values.
        Try
            Dim CalcValue As Double

            'Subtotal line

            CalcValue = Val(SellingPrice.Text) + Val(Warr.Text) + Val(Freight.Text) + _
                        Val(Extra1.Text) + Val(AdminFee.Text) + _
                        Val(Extra2.Text) - Val(TradeIn.Text)

            ' Example: a selling price of 10000, a warranty of 500 and a trade-in of 3000, with
            ' the other boxes empty, gives 7500.
            NetDiff.Text = CalcValue

            CalcValue = Val(NetDiff.Text) * RatePST

            ' At 7% PST, the 7500 gives 525.
            PSTNetDiff.Text = CalcValue

            ' A non-registered buyer pays GST on the net difference only, so 7500 at 5% gives 375.
            If GSTNonReg.Checked = True Then

                GSTReg = False
                CalcValue = Val(NetDiff.Text) * RateGST
                GSTNetDiff.Text = CalcValue

                'Balance Due line

                CalcValue = Val(NetDiff.Text) + Val(PSTNetDiff.Text) + _
                            Val(GSTNetDiff.Text) + _
                            Val(LicenceFee.Text) + Val(Gas.Text) + Val(PayoutLien.Text) - _
                            Val(Rebate.Text)
                BalanceDue.Text = CalcValue

                ' Zeroes the boxes of the registered path so that figures from an earlier
                ' calculation on that path do not linger.
                Subtotal.Text = "0"
                GSTSubtotal.Text = "0"
                GSTPayable.Text = "0"
                GSTPayable2.Text = "0"

            Else

                GSTReg = True
                'Subtotal line

                CalcValue = Val(SellingPrice.Text) + Val(Warr.Text) + Val(Freight.Text) + _
                                     Val(Extra1.Text) + Val(AdminFee.Text) + _
                                     Val(Extra2.Text) - Val(TradeIn.Text)
                Subtotal.Text = CalcValue

                CalcValue = CalcValue * RateGST
                GSTSubtotal.Text = CalcValue

                ' For a registered buyer, GST on the subtotal is added to GST on the trade-in. At
                ' 5% that is 375 + 150 = 525, the same as GST on the 10500 before the trade-in.
                CalcValue = Val(TradeIn.Text) * RateGST
                GSTPayable.Text = CalcValue
                GSTPayable2.Text = CalcValue

                'Balance Due line

                CalcValue = Val(NetDiff.Text) + Val(PSTNetDiff.Text) + _
                            Val(GSTSubtotal.Text) + Val(GSTPayable.Text) + _
                            Val(LicenceFee.Text) + Val(Gas.Text) + Val(PayoutLien.Text) - _
                            Val(Rebate.Text)
                ' With the figures above, BalanceDue is 7500 + 525 + 375 + 150 = 8550, before
                ' licence, gas, lien payout and rebate.
                BalanceDue.Text = CalcValue

                GSTNetDiff.Text = "0"

            End If

            'Balance Financed line

            CalcValue = Val(Insurance.Text) * RatePST
            ' PST also applies to insurance and is switched off by the same no-PST checkbox.
            PSTInsur.Text = CalcValue

            ' Example: a balance due of 8550, a deposit of 1000, insurance of 200 with 14 PST and
            ' no lien fee gives 7764.
            CalcValue = Val(BalanceDue.Text) - Val(Deposit.Text) - Val(PayableDel.Text) + Val(Insurance.Text) + Val(PSTInsur.Text) + _
                        Val(LienRegFee.Text)

            'Note that this value seems to be always netamount. See below.

            BalanceFinanced.Text = CalcValue
            NetAmount.Text = CalcValue

            Dim Amount, Cost As Double

            Amount = Val(NetAmount.Text)
            Cost = Val(BorrowCost.Text)

            ' The borrowing cost is read with Val, so an empty box counts as 0 and Total then
            ' equals the financed amount.
            CalcValue = Amount + Cost

            Total.Text = CalcValue

            ' Formatting runs last, so every intermediate read uses full precision and rounding
            ' appears only in the displayed text.
            FormatData()

        Catch ex As System.Exception
            'Display error message
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Error")
        End Try

    End Sub
End Class
