' Builds a vehicle sale quote on the form from the amounts typed into its text boxes. A click on
' any of the three calculate controls reads the entry boxes with Val and passes each result
' through a text box, so later steps read back values that earlier steps wrote, and their order
' matters. The GSTNonReg checkbox chooses between two tax paths and records the choice in the
' GSTReg field. When every step succeeds, FormatData rewrites the amount boxes as two-decimal
' text.
Partial Public Class QuoteNV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rewrites every amount box as fixed two-decimal text. Negatives keep a minus sign, so that Val
    ''' reads each box back as the same amount.
    ''' </summary>
    Private Sub FormatData()
        ' This pattern has no thousands separator, so Val, which stops at the first character it
        ' cannot read, gets the whole number back; for example 1234.5 becomes 1234.50.
        SellingPrice.Text = Format(Val(SellingPrice.Text), "#####0.00")
        WarrCost.Text = Format(Val(WarrCost.Text), "#####0.00")
        ExtraCost1.Text = Format(Val(ExtraCost1.Text), "#####0.00")
        AdminFee.Text = Format(Val(AdminFee.Text), "#####0.00")
        ExtraCost2.Text = Format(Val(ExtraCost2.Text), "#####0.00")
        Subtotal.Text = Format(Val(Subtotal.Text), "#####0.00")
        TradeIn.Text = Format(Val(TradeIn.Text), "#####0.00")
        NetDiff.Text = Format(Val(NetDiff.Text), "#####0.00")
        PSTNetDiff.Text = Format(Val(PSTNetDiff.Text), "#####0.00")
        GSTSubtotal.Text = Format(Val(GSTSubtotal.Text), "#####0.00")
        GSTNetDiff.Text = Format(Val(GSTNetDiff.Text), "#####0.00")
        LicenceFee.Text = Format(Val(LicenceFee.Text), "#####0.00")
        Gas.Text = Format(Val(Gas.Text), "#####0.00")
        PayoutLien.Text = Format(Val(PayoutLien.Text), "#####0.00")
        GSTPayable.Text = Format(Val(GSTPayable.Text), "#####0.00")
        GSTPayable2.Text = Format(Val(GSTPayable2.Text), "#####0.00")
        BalanceDue.Text = Format(Val(BalanceDue.Text), "#####0.00")
        Deposit.Text = Format(Val(Deposit.Text), "#####0.00")
        PayableDel.Text = Format(Val(PayableDel.Text), "#####0.00")
        Insurance.Text = Format(Val(Insurance.Text), "#####0.00")
        PSTInsur.Text = Format(Val(PSTInsur.Text), "#####0.00")
        LienRegFee.Text = Format(Val(LienRegFee.Text), "#####0.00")
        BalanceFinanced.Text = Format(Val(BalanceFinanced.Text), "#####0.00")
        NetAmount.Text = Format(Val(NetAmount.Text), "#####0.00")
        BorrowCost.Text = Format(Val(BorrowCost.Text), "#####0.00")
        Total.Text = Format(Val(Total.Text), "#####0.00")
        AmountPayments.Text = Format(Val(AmountPayments.Text), "#####0.00")
        BasicVehicle.Text = Format(Val(BasicVehicle.Text), "#####0.00")
        PreDelExp.Text = Format(Val(PreDelExp.Text), "#####0.00")
        Discount.Text = Format(Val(Discount.Text), "#####0.00")
        TotalBasic.Text = Format(Val(TotalBasic.Text), "#####0.00")
        BasicVehicle.Text = Format(Val(BasicVehicle.Text), "#####0.00")
        TotalSalePrice.Text = Format(Val(TotalSalePrice.Text), "#####0.00")

        ' Focus moves through each box in turn and ends on buttonSave, which keeps it once the
        ' method returns; NoPayments and PaymentsStart get focus here although they are not
        ' reformatted above.
        SellingPrice.Focus()
        WarrCost.Focus()
        ExtraCost1.Focus()
        AdminFee.Focus()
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

    ''' <summary>
    ''' Tax rates are set first, then amounts are computed in dependency order, and on success
    ''' FormatData runs last.
    ''' </summary>
    Private Sub ButtonCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCalc.Click, ButtonCalc2.Click, MenuCalc.Click
        Dim gstVD, pstVD As Decimal
        'set gst, pst values
        If CheckBoxNoPST.Checked = True Then
            pstVD = 0.0
        Else
            ' The rates are held as percentages, so a pstRate of 7 gives 0.07; a checked box makes
            ' the rate 0, and every tax product below then becomes 0.
            pstVD = pstRate / 100
        End If
        If CheckBoxNoGST.Checked = True Then
            gstVD = 0.0
        Else
            gstVD = gstRate / 100
        End If

        Try

            'Calculate Net Difference
            Dim tempresult As Double
            ' For example, a selling price of 20000, a warranty of 1000 and a trade-in of 5000,
            ' with the other costs at 0, give 16000.
            tempresult = Val(SellingPrice.Text) + Val(WarrCost.Text) + Val(Freight.Text) + Val(ExtraCost1.Text) + Val(AdminFee.Text) + Val(ExtraCost2.Text) - Val(TradeIn.Text)
            ' The Double becomes text here, and later steps read it back with Val, so each step
            ' depends on the boxes written before it.
            NetDiff.Text = tempresult

            'Calculate Pst Net Difference
            tempresult = Val(NetDiff.Text) * pstVD
            ' With the example, 16000 * 0.07 = 1120.
            PSTNetDiff.Text = tempresult

            'Calculate Gst Net Difference if GST not registered
            If GSTNonReg.Checked = True Then
                GSTReg = False
                ' When not registered, GST is charged on the net difference; at 5% that is 16000 *
                ' 0.05 = 800.
                tempresult = Val(NetDiff.Text) * gstVD
                GSTNetDiff.Text = tempresult

                'Calculate Balance Due
                tempresult = Val(NetDiff.Text) + Val(PSTNetDiff.Text) + Val(GSTNetDiff.Text) + Val(LicenceFee.Text) + Val(Gas.Text) + Val(PayoutLien.Text) - Val(Rebate.Text)
                BalanceDue.Text = tempresult


                ' This zeroes the boxes of the registered path so that values from an earlier
                ' calculation on that path do not remain.
                Subtotal.Text = 0
                GSTSubtotal.Text = 0
                GSTPayable.Text = 0
                GSTPayable2.Text = 0

            Else
                GSTReg = True
                ' This is the same sum as the net difference, recomputed into Subtotal.
                tempresult = Val(SellingPrice.Text) + Val(WarrCost.Text) + Val(Freight.Text) + Val(ExtraCost1.Text) + Val(AdminFee.Text) + Val(ExtraCost2.Text) - Val(TradeIn.Text)
                Subtotal.Text = tempresult

                'Calculate GstSubTot
                tempresult = tempresult * gstVD
                GSTSubtotal.Text = tempresult

                'Calculate Gst Payable
                tempresult = Val(TradeIn.Text) * gstVD
                ' GST on the trade-in, 5000 * 0.05 = 250, goes into both payable boxes and is
                ' added to the balance due.
                GSTPayable.Text = tempresult
                GSTPayable2.Text = tempresult

                'Calculate Balance Due
                tempresult = Val(NetDiff.Text) + Val(PSTNetDiff.Text) + Val(GSTSubtotal.Text) + Val(GSTPayable.Text) + Val(LicenceFee.Text) + Val(Gas.Text) + Val(PayoutLien.Text) - Val(Rebate.Text)
                ' With the example, 16000 + 1120 + 800 + 250 = 18170 before licence, gas, lien
                ' payout and rebate.
                BalanceDue.Text = tempresult

                ' This zeroes the box of the non-registered path.
                GSTNetDiff.Text = 0
            End If
            ' Calculate Pst of Insurance
            tempresult = Val(Insurance.Text) * pstVD
            PSTInsur.Text = tempresult


            'Calculate Balance Financed
            tempresult = Val(BalanceDue.Text) - Val(Deposit.Text) - Val(PayableDel.Text) + Val(Insurance.Text) + Val(PSTInsur.Text) + Val(LienRegFee.Text)
            ' For example, a balance of 18170, a deposit of 2000 and an insurance of 500 with PST
            ' of 35 give 16705.
            BalanceFinanced.Text = tempresult


            'Calculate Net Amount
            NetAmount.Text = tempresult


            'Calculate Total
            tempresult = Val(NetAmount.Text) + Val(BorrowCost.Text)

            ' The total is the financed amount plus BorrowCost, which this method reads but never
            ' computes.
            Total.Text = tempresult

            ' Format all amounts
            FormatData()

        Catch ex As Exception
            ' Any exception leaves fields updated up to that step and unformatted.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try

    End Sub


End Class
