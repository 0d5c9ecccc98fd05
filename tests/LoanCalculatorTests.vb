Imports ElraVex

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
End Class
