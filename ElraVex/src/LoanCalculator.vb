' Computes loan and lease figures for a tabbed Windows Forms dialog. Each calculate button's
' handler reads its own text boxes and combo boxes, validates them, and writes formatted results
' back to labels or text boxes. The first tab finds the monthly payment and borrowing cost of one
' loan, or of two loans side by side when CheckBoxCompare is ticked, and the Load, checkbox and
' tab-change handlers keep the form, tab control and close button sized for the one- or two-loan
' layout. Other handlers work backwards from a monthly payment to a purchase price, walk a payment
' schedule to report the balance and interest after a chosen term, and price a vehicle lease. The
' handlers share no state apart from the controls themselves.
Partial Public Class LoanCalculator

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub LoanCalculator_Load(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles MyBase.Load
        ' Index 4 selects the fifth term entry. The calculate handlers convert a term index to
        ' months as (index + 1) * 12, so every term box defaults to 60 months.
        ComboTerm.SelectedIndex = 4
        ComboTerm2.SelectedIndex = 4
        ComboTerm3.SelectedIndex = 4
        ' Applies the same wide or narrow layout as CheckBoxCompare_CheckedChanged, so the form
        ' opens matching the checkbox's initial state: 672 pixels wide with the comparison labels
        ' shown, or 456 wide with them hidden.
        If CheckBoxCompare.Checked = True Then
            Me.Size = New System.Drawing.Size(672, 512)
            LabelDisplay.Visible = True
            Label11.Visible = True
            ButtonClose.Location = New System.Drawing.Point(531, 396)
            TabControl1.Size = New System.Drawing.Size(632, 384)

        Else
            LabelDisplay.Visible = False
            Label11.Visible = False
            Me.Size = New System.Drawing.Size(456, 512)
            ButtonClose.Location = New System.Drawing.Point(320, 400)
            TabControl1.Size = New System.Drawing.Size(416, 384)

        End If
        ' The disclaimer is built in two assignments, and the second appends to the first, so
        ' their order matters.
        Labeldisclaim.Text = "Disclaimer: This calculator is a general purpose one and may not include some  factors/charges"
        Labeldisclaim.Text = Labeldisclaim.Text & " unique to your finances.  The accuracy and applicability of this calculator is not guaranteed."
    End Sub

    ''' <summary>
    ''' Validates and prices the first loan and writes its results. Only then, if comparison is on,
    ''' does it validate and price the second loan, so a validation failure on the second loan
    ''' leaves the first loan's new results on screen.
    ''' </summary>
    Private Sub ButtonCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCalculate.Click
        If LoanAmount.Text = String.Empty Then
            MsgBox("Loan Amount is a required field", MsgBoxStyle.Information, "Input eror")
            LoanAmount.Focus()
            Exit Sub
        End If
        If Rate.Text = String.Empty Then
            MsgBox("Annual interest rate is a required field", MsgBoxStyle.Information, "Input eror")
            Rate.Focus()
            Exit Sub
        End If
        ' The empty checks run before IsNumeric, so a blank box gets the "required" message rather
        ' than "not valid".
        If IsNumeric(LoanAmount.Text) = False Then
            MsgBox("Loan amount is not valid", MsgBoxStyle.Information, "Input Error")
            LoanAmount.Focus()
            Exit Sub
        End If
        If IsNumeric(Rate.Text) = False Then
            MsgBox("Interest rate is not valid", MsgBoxStyle.Information, "Input Error")
            Rate.Focus()
            Exit Sub
        End If
        Dim r As Double
        Dim L As Decimal
        Dim NumMonths As Integer
        Dim n As Integer
        Dim AmtOfPayment As Double
        ' AmtOfPayment and TotalBorrowCost start at zero. If the Try block fails, the message box
        ' is shown and the result boxes below still receive whatever was set before the failure,
        ' which is 0.00 for any value not yet computed.
        Dim TotalBorrowCost As Double = 0.0
        Try
            ' The annual percentage becomes a monthly fraction: 6 becomes 0.06 / 12 = 0.005.
            r = (CDbl(Rate.Text) / 100.0) / 12.0
            L = CDec(LoanAmount.Text)
            ' Term entries are whole years in order, so index 0 is 12 months and index 4 is 60.
            NumMonths = (ComboTerm.SelectedIndex + 1) * 12
            n = NumMonths
            ' This is the standard amortized payment. For example, 25000 at 6% over 60 months
            ' gives r = 0.005, a payment of about 483.32 and a total borrowing cost of about 3999.
            ' A rate of 0 would make this 0/0, so that case splits the loan evenly over the months.
            If r = 0 Then
                AmtOfPayment = L / n
                TotalBorrowCost = 0.0
            Else
                AmtOfPayment = r * L / (1 - (1.0 + r) ^ -n)
                TotalBorrowCost = AmtOfPayment * NumMonths - L
            End If
        Catch Ex As Exception
            MsgBox("Error in calculation.  Check values", MsgBoxStyle.Information, "Loan Calculator")
        End Try
        Payment.Text = Format(AmtOfPayment, "0.00")
        BorrowCost.Text = Format(TotalBorrowCost, "0.00")
        ' The second loan repeats the first loan's validation and formula, using its own controls
        ' and ComboTerm2.
        If CheckBoxCompare.Checked = True Then
            If LoanAmount2.Text = String.Empty Then
                MsgBox("Loan Amount II is a required field", MsgBoxStyle.Information, "Input eror")
                LoanAmount2.Focus()
                Exit Sub
            End If
            If Rate2.Text = String.Empty Then
                MsgBox("Annual interest rate II is a required field", MsgBoxStyle.Information, "Input eror")
                Rate2.Focus()
                Exit Sub
            End If
            If IsNumeric(LoanAmount2.Text) = False Then
                MsgBox("Loan amount II is not valid", MsgBoxStyle.Information, "Input Error")
                LoanAmount2.Focus()
                Exit Sub
            End If
            If IsNumeric(Rate2.Text) = False Then
                MsgBox("Interest rate II is not valid", MsgBoxStyle.Information, "Input Error")
                Rate2.Focus()
                Exit Sub
            End If
            Try
                Dim r1 As Double
                Dim L1, DifInt As Decimal
                r1 = (CDbl(Rate2.Text) / 100.0) / 12.0
                L1 = CDec(LoanAmount2.Text)
                Dim NumMonths1 As Integer = (ComboTerm2.SelectedIndex + 1) * 12
                Dim n1 As Integer = NumMonths1
                Dim AmtOfPayment1 As Double
                Dim TotalBorrowCost1 As Double = 0.0
                ' With a zero rate, TotalBorrowCost1 keeps its initial 0.0, matching the first
                ' loan's zero-rate case.
                If r1 = 0 Then
                    AmtOfPayment1 = L1 / n1
                Else
                    AmtOfPayment1 = r1 * L1 / (1 - (1.0 + r1) ^ -n1)
                    TotalBorrowCost1 = AmtOfPayment1 * NumMonths1 - L1
                End If
                Payment2.Text = Format(AmtOfPayment1, "0.00")
                BorrowCost2.Text = Format(TotalBorrowCost1, "0.00")
                ' The difference is an absolute value, so LabelDisplay shows how much more
                ' interest the costlier loan charges without saying which loan that is. For
                ' 3999.00 against 3200.00 it shows $799.00.
                DifInt = Math.Abs(TotalBorrowCost - TotalBorrowCost1)
                LabelDisplay.Text = Format(DifInt, "$0.00")

            Catch Ex As Exception
                MsgBox("Error in calculation.  Check input values", MsgBoxStyle.Information, "Loan Calculator")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Switches between the two-loan layout (wider form and tab control, close button moved right,
    ''' difference labels visible) and the one-loan layout. These sizes must stay in step with those
    ''' in LoanCalculator_Load and TabControl1_SelectedIndexChanged.
    ''' </summary>
    Private Sub CheckBoxCompare_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCompare.CheckedChanged
        If CheckBoxCompare.Checked = True Then
            Me.Size = New System.Drawing.Size(672, 512)
            LabelDisplay.Visible = True
            Label11.Visible = True
            ButtonClose.Location = New System.Drawing.Point(531, 396)
            TabControl1.Size = New System.Drawing.Size(632, 384)
        Else
            LabelDisplay.Visible = False
            Label11.Visible = False
            Me.Size = New System.Drawing.Size(456, 512)
            ButtonClose.Location = New System.Drawing.Point(320, 400)
            TabControl1.Size = New System.Drawing.Size(416, 384)
        End If
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only tab 0 widens the form, and only when comparison is on. Tabs 1 to 3 always use the
    ''' narrow layout, and any other index leaves the size unchanged.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        If TabControl1.SelectedIndex = 0 Then
            If CheckBoxCompare.Checked = True Then
                TabControl1.Size = New System.Drawing.Size(632, 384)
                Me.Size = New System.Drawing.Size(672, 512)
                ButtonClose.Location = New System.Drawing.Point(531, 396)
            Else
                TabControl1.Size = New System.Drawing.Size(416, 384)
                ButtonClose.Location = New System.Drawing.Point(320, 400)
                Me.Size = New System.Drawing.Size(456, 512)
            End If
        ElseIf TabControl1.SelectedIndex = 1 Then
            TabControl1.Size = New System.Drawing.Size(416, 384)
            ButtonClose.Location = New System.Drawing.Point(320, 400)
            Me.Size = New System.Drawing.Size(456, 512)
        ElseIf TabControl1.SelectedIndex = 2 Then
            TabControl1.Size = New System.Drawing.Size(416, 384)
            ButtonClose.Location = New System.Drawing.Point(320, 400)
            Me.Size = New System.Drawing.Size(456, 512)
        ElseIf TabControl1.SelectedIndex = 3 Then
            TabControl1.Size = New System.Drawing.Size(416, 384)
            ButtonClose.Location = New System.Drawing.Point(320, 400)
            Me.Size = New System.Drawing.Size(456, 512)
        End If
    End Sub

    ''' <summary>
    ''' Solves the amortized payment formula for the principal instead of the payment. The result is
    ''' the largest loan that the entered monthly payment can repay over the ComboTerm3 term.
    ''' </summary>
    Private Sub ButtonCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCalc.Click
        If MonthlyPay.Text = String.Empty Then
            MsgBox("Monthly Pay is a required field", MsgBoxStyle.Information, "Input eror")
            MonthlyPay.Focus()
            Exit Sub
        End If
        If IntRate.Text = String.Empty Then
            MsgBox("Annual interest rate is a required field", MsgBoxStyle.Information, "Input eror")
            IntRate.Focus()
            Exit Sub
        End If
        If IsNumeric(MonthlyPay.Text) = False Then
            MsgBox("monthly pay is not valid", MsgBoxStyle.Information, "Input Error")
            MonthlyPay.Focus()
            Exit Sub
        End If
        If IsNumeric(IntRate.Text) = False Then
            MsgBox("Interest rate is not valid", MsgBoxStyle.Information, "Input Error")
            IntRate.Focus()
            Exit Sub
        End If
        Try
            Dim r As Double
            r = (CDbl(IntRate.Text) / 100.0) / 12.0
            Dim Pay As Double
            Pay = CDec(MonthlyPay.Text)
            Dim p As Decimal
            Dim NumMonths As Integer = (ComboTerm3.SelectedIndex + 1) * 12
            Dim n As Integer = NumMonths
            ' This is the present value of n equal payments. For example, 483.32 a month at 6% for
            ' 60 months gives about 25000, the inverse of the first tab's example. A zero rate
            ' would divide by zero, so that case simply multiplies the payment by the number of
            ' months.
            If r = 0 Then p = Pay * n Else p = (Pay * (1 - (1 + r) ^ -n)) / r

            PurchasePrice.Text = Format(CDec(p), "0.00")
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Validates the detail inputs and converts the amortization period and term from months into
    ''' payment counts for the chosen frequency. It then computes the level payment and steps
    ''' through the schedule one payment at a time to find the balance and interest paid at the end
    ''' of the term.
    ''' </summary>
    Private Sub ButtonCalculateDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCalculateDetails.Click
        If (TextBoxLoanAmt.Text = "" Or TextBoxLoanAmt.Text = String.Empty) Then
            MsgBox("Enter the loan amount ", MsgBoxStyle.Information, "Input Error")
            TextBoxLoanAmt.Focus()
            Exit Sub
        ElseIf (LoanRate.Text = "0.0" Or LoanRate.Text = "0") Then
            MsgBox("Enter the loan rate ", MsgBoxStyle.Information, "Interest Rate")
            LoanRate.Focus()
            Exit Sub
        ElseIf (ComboFrequency.Text = String.Empty Or ComboFrequency.Text = "Select") Then
            MsgBox("Select Frequency of payment ", MsgBoxStyle.Information, "Input error")
            ComboFrequency.Focus()
            Exit Sub
        ElseIf (ComboTermdetail.Text = String.Empty Or ComboTermdetail.Text = "0") Then
            MsgBox("Select Term ", MsgBoxStyle.Information, "Input Error")
            ComboTermdetail.Focus()
            Exit Sub
        ElseIf (ComboAmortPeriod.Text = String.Empty Or ComboAmortPeriod.Text = "0") Then
            MsgBox("Select Amortization Period ", MsgBoxStyle.Information, "Input error")
            ComboAmortPeriod.Focus()
            Exit Sub
        Else
            Try
                Dim AmortizationSchedule() As Double
                Dim p, i, intDue, BorrowCost, AmtOfPayment, OnePayment, TotalBorrowCost As Double
                Dim x, n, TermAmort As Integer
                ' The balance label is reset first, so if the term index is never reached in the
                ' loop below it shows 0.0 rather than a previous result.
                LabelBalance.Text = "0.0"
                TotalBorrowCost = 0.0
                ' Each case converts months into payments by dividing by 12 and multiplying by
                ' payments per year, and divides the annual rate by that same count. For example,
                ' 60 months biweekly gives 60 / 12 * 26 = 130 payments at rate / 26 each.
                ' Assigning these Double results to the Integer variables rounds them.
                Select Case ComboFrequency.Text
                    Case "Monthly"
                        ' ReDim with upper bound N creates N + 1 slots. The loop below runs from 0
                        ' to N - 1, so it processes exactly N payments.
                        ReDim AmortizationSchedule(Val(ComboAmortPeriod.Text))
                        i = Val(LoanRate.Text / 100.0) / 12.0                                 'Monthly interest
                        n = Val(ComboAmortPeriod.Text)                                        'No of Payments
                        p = Val(TextBoxLoanAmt.Text)                                          'Loan amount
                        TermAmort = Val(ComboTermdetail.Text)                                 'No of Payments(Term)
                        LabelNoofpayments.Text = ComboAmortPeriod.Text                        ' Display total no of payments
                    Case "Biweekly"
                        ReDim AmortizationSchedule(Val(ComboAmortPeriod.Text) / 12 * 26)
                        i = Val(LoanRate.Text / 100.0) / 26.0                                 'Biweekly interest
                        n = Val(ComboAmortPeriod.Text) / 12 * 26                              'No of Payments
                        p = Val(TextBoxLoanAmt.Text)                                          'Loan amount
                        TermAmort = Val(ComboTermdetail.Text) / 12 * 26
                        LabelNoofpayments.Text = (Val(ComboAmortPeriod.Text) / 12 * 26)
                    Case "Bimonthly"
                        ReDim AmortizationSchedule(Val(ComboAmortPeriod.Text) / 12 * 6)
                        i = Val(LoanRate.Text / 100.0) / 6.0                                  'Bimonhtly interest
                        n = Val(ComboAmortPeriod.Text) / 12 * 6                               'No of Payments
                        p = Val(TextBoxLoanAmt.Text)                                          'Loan amount
                        TermAmort = Val(ComboTermdetail.Text) / 12 * 6
                        LabelNoofpayments.Text = (Val(ComboAmortPeriod.Text) / 12 * 6)
                    Case "Quarterly"
                        ReDim AmortizationSchedule(Val(ComboAmortPeriod.Text) / 12 * 4)
                        i = Val(LoanRate.Text / 100.0) / 4.0                                 'Quarterly interest
                        n = Val(ComboAmortPeriod.Text) / 12 * 4                            'No of Payments
                        p = Val(TextBoxLoanAmt.Text)                                       'Loan amount
                        TermAmort = Val(ComboTermdetail.Text) / 12 * 4
                        LabelNoofpayments.Text = (Val(ComboAmortPeriod.Text) / 12 * 4)
                    Case "Semi-annual"
                        ReDim AmortizationSchedule(Val(ComboAmortPeriod.Text) / 12 * 2)
                        i = Val(LoanRate.Text / 100.0) / 2.0                               'Semi-annual interest
                        n = Val(ComboAmortPeriod.Text) / 12 * 2                            'No of Payments
                        p = Val(TextBoxLoanAmt.Text)                                       'Loan amount
                        TermAmort = Val(ComboTermdetail.Text) / 12 * 2
                        LabelNoofpayments.Text = (Val(ComboAmortPeriod.Text) / 12 * 2)
                    Case "Select"
                        ReDim AmortizationSchedule(1)
                        i = 0
                        n = 0
                        p = 0.0
                        TermAmort = 1
                        LabelNoofpayments.Text = 0
                End Select

                ' This is the level payment for the whole schedule. It uses the full payment count
                ' n before the loop reuses that variable.
                AmtOfPayment = i * p / (1 - (1 + i) ^ -n)
                'for calculation of principal balance starts
                For x = 0 To UBound(AmortizationSchedule) - 1
                    ' Setting n to 1 reduces the formula to p * (1 + i), so BorrowCost below
                    ' becomes one period's interest, i * p, on the current balance. For p = 10000
                    ' and i = 0.01, OnePayment is 10100 and BorrowCost is 100.
                    n = 1
                    OnePayment = i * p / (1 - (1 + i) ^ -n)
                    BorrowCost = OnePayment * n - p
                    ' intDue holds the principal part of the payment: the level payment minus this
                    ' period's interest. Subtracting it from p gives the balance after payment x +
                    ' 1.
                    intDue = AmtOfPayment - BorrowCost
                    AmortizationSchedule(x) = p - intDue
                    p = p - intDue
                    ' TotalBorrowCost accumulates the interest paid so far, so at the term's last
                    ' payment it holds the interest for that term.
                    TotalBorrowCost = TotalBorrowCost + BorrowCost
                    ' Payment x is the (x + 1)th payment, so this reports the position after
                    ' TermAmort payments. For example, it reports after payment 36 when a 60-month
                    ' loan is viewed over a 36-month term.
                    If x = TermAmort - 1 Then
                        ' Floating-point rounding can leave the final balance slightly below zero
                        ' when the term equals the amortization period, so it is clamped before
                        ' display.
                        If AmortizationSchedule(x) < 0 Then
                            AmortizationSchedule(x) = 0
                        End If

                        LabelBalance.Text = Format(AmortizationSchedule(x), "0.00")
                        LabelBorrowCost.Text = Format(TotalBorrowCost, "0.00")
                    End If
                Next
                LabelAmt.Text = Format(AmtOfPayment, "0.00")
                'for calculation of principal balance ends

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
            End Try


        End If
    End Sub

    ''' <summary>
    ''' Prices a lease as monthly depreciation plus a monthly finance charge, then adds sales tax on
    ''' the whole payment.
    ''' </summary>
    Private Sub ButtonCalculateLease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCalculateLease.Click
        If (TextBoxLeaseprice.Text = "0" Or TextBoxLeaseprice.Text = String.Empty) Then
            MsgBox("Enter the Vehicle price", MsgBoxStyle.Information, "Error")
            TextBoxLeaseprice.Focus()
            Exit Sub
        ElseIf (TextBoxLeaseRate.Text = "0.0" Or TextBoxLeaseRate.Text = "0") Then
            MsgBox("Enter the lease rate of interest", MsgBoxStyle.Information, "Interest Rate")
            TextBoxLeaseRate.Focus()
            Exit Sub
        ElseIf (TextBoxLeaseResidual.Text = "" Or TextBoxLeaseResidual.Text = String.Empty) Then
            MsgBox("Enter Residual value percentage", MsgBoxStyle.Information, "Error")
            TextBoxLeaseResidual.Focus()
            Exit Sub
        ElseIf (ComboLeaseTax.Text = "" Or ComboLeaseTax.Text = String.Empty) Then
            MsgBox("Enter Sales Tax percentage(Total of all taxes)", MsgBoxStyle.Information, "Error")
            ComboLeaseTax.Focus()
            Exit Sub
        ElseIf (ComboLeaseTerm.Text = "" Or ComboLeaseTerm.Text = String.Empty) Then
            MsgBox("Enter Lease Term", MsgBoxStyle.Information, "Error")
            ComboLeaseTerm.Focus()
            Exit Sub
        Else
            Try
                Dim VehPrice, NetCapitalizedCost, DepreciationMonthly, InterestMonthly, Residual, AmtInt As Double
                Dim MonthlyPayment As Double
                VehPrice = Val(TextBoxLeaseprice.Text)
                ' Val returns 0 for empty text, so rebate, down payment and trade-in may be left
                ' blank without reducing the price.
                NetCapitalizedCost = VehPrice - (Val(TextBoxLeaseRebate.Text) + Val(TextBoxLeaseDown.Text) + Val(Tradein.Text))
                TextBoxLeaseNetCost.Text = NetCapitalizedCost
                ' The residual is a percentage of the full vehicle price, not of the net
                ' capitalized cost.
                Residual = VehPrice * (Val(TextBoxLeaseResidual.Text) / 100.0)
                DepreciationMonthly = (NetCapitalizedCost - Residual) / Val(ComboLeaseTerm.Text)
                ' Dividing the annual percentage by 2400 gives the lease money factor: 6 becomes
                ' 0.0025.
                AmtInt = Val(TextBoxLeaseRate.Text) / (12.0 * 200.0)
                ' The finance charge is the money factor times the sum of net capitalized cost and
                ' residual. Take a 30000 vehicle with 3000 off, a 50% residual and 36 months:
                ' depreciation is (27000 - 15000) / 36 = 333.33 and interest is 42000 * 0.0025 =
                ' 105, giving 438.33 before tax.
                InterestMonthly = (NetCapitalizedCost + Residual) * AmtInt
                MonthlyPayment = DepreciationMonthly + InterestMonthly
                ' Tax is applied to the entire monthly payment, so at 8% the 438.33 example
                ' becomes 473.40.
                MonthlyPayment = MonthlyPayment + MonthlyPayment * Val(ComboLeaseTax.Text) / 100.0
                LabelLeaseAmt.Text = Format(MonthlyPayment, "$0.00")
                LabelLeaseNoPayments.Text = ComboLeaseTerm.Text
                LabelResidual.Text = Format(Residual, "$0.00")
            Catch Ex As Exception
                MsgBox(Ex.Message, MsgBoxStyle.Critical, "error")
            End Try
        End If
    End Sub
End Class
