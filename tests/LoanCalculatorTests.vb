Imports ElraVex
Imports System.Linq

Public Class LoanCalculatorTests

    ' 10,000 at 12 % a year over 12 months: r = 0.01, payment = 100 / (1 - 1.01^-12) = 888.49,
    ' and the cost of borrowing 12 x 888.49 - 10,000 = 661.85.
    <Fact>
    Public Sub MonthlyPaymentOfALoan()
        Ui.Run(Sub()
                   Dim f As New LoanCalculator
                   f.Show()
                   f.LoanAmount.Text = "10000"
                   f.Rate.Text = "12"
                   f.ComboTerm.SelectedIndex = 0
                   f.ButtonCalculate.PerformClick()
                   Assert.Equal("888.49", f.Payment.Text)
                   Assert.Equal("661.85", f.BorrowCost.Text)
                   ' interest-free: the amount over the months, at no cost
                   f.Rate.Text = "0"
                   f.ButtonCalculate.PerformClick()
                   Assert.Equal("833.33", f.Payment.Text)
                   Assert.Equal("0.00", f.BorrowCost.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub LoanAmountIsRequired()
        Ui.Run(Sub()
                   Dim f As New LoanCalculator
                   f.Show()
                   f.LoanAmount.Text = ""
                   f.ButtonCalculate.PerformClick()
                   Assert.Equal({"Loan Amount is a required field"}, Ui.Messages)
               End Sub)
    End Sub

    ' The main menu's Loan Calculator, with the loan comparison on; the purchase price that 250 a
    ' month buys at 6 % over 60 months: 250 x (1 - 1.005^-60) / 0.005 = 12931.39.
    <Fact>
    Public Sub PurchasePriceFromTheMainMenu()
        Ui.Run(Sub()
                   Dim w As main_window = Ui.MainWindow()
                   w.MenuCalculator.PerformClick()
                   Dim f As LoanCalculator = Application.OpenForms.OfType(Of LoanCalculator)().Single()
                   Assert.True(f.CheckBoxCompare.Enabled)
                   f.TabControl1.SelectedIndex = 1
                   f.MonthlyPay.Text = "250"
                   f.IntRate.Text = "6"
                   f.ComboTerm3.SelectedIndex = 4
                   f.ButtonCalc.PerformClick()
                   Assert.Equal("12931.39", f.PurchasePrice.Text)
               End Sub)
    End Sub

    ' 10,000 at 6 % paid monthly over 60 months: 193.33 a payment; after the 12 payments of the
    ' term 8,231.97 is still owed and 551.90 of interest has been paid.
    <Fact>
    Public Sub AmortizationAtTheEndOfTheTerm()
        Ui.Run(Sub()
                   Dim f As New LoanCalculator
                   f.Show()
                   f.TabControl1.SelectedIndex = 2
                   f.TextBoxLoanAmt.Text = "10000"
                   f.LoanRate.Text = "6"
                   f.ComboFrequency.SelectedItem = "Monthly"
                   f.ComboTermdetail.SelectedItem = "12"
                   f.ComboAmortPeriod.SelectedItem = "60"
                   f.ButtonCalculateDetails.PerformClick()
                   Assert.Equal({"193.33", "8231.97", "551.90"}, {f.LabelAmt.Text, f.LabelBalance.Text, f.LabelBorrowCost.Text})
               End Sub)
    End Sub

    ' A 30,000 lease over 36 months with a 50 % residual at 6 %: depreciation 15,000 / 36 plus
    ' (30,000 + 15,000) x 6 / 2400, and 13 % tax on the payment.
    <Fact>
    Public Sub LeasePayment()
        Ui.Run(Sub()
                   Dim f As New LoanCalculator
                   f.Show()
                   f.TabControl1.SelectedIndex = 3
                   f.TextBoxLeaseprice.Text = "30000"
                   f.TextBoxLeaseRate.Text = "6"
                   f.TextBoxLeaseResidual.Text = "50"
                   f.ComboLeaseTax.SelectedItem = "13.0"
                   f.ComboLeaseTerm.SelectedItem = "36"
                   f.ButtonCalculateLease.PerformClick()
                   Assert.Equal({"$597.96", "$15000.00", "36"}, {f.LabelLeaseAmt.Text, f.LabelResidual.Text, f.LabelLeaseNoPayments.Text})
               End Sub)
    End Sub
End Class
