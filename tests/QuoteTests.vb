Imports System.Linq
Imports System.IO
Imports ElraVex

Public Class QuoteTests

    ' A car in the inventory, and the main window logged in and searched down to it.
    Private Function Inventory(ByVal stock As String, ByVal newUsed As String, ByVal price As Decimal) As main_window
        Ui.Rows("vehicles.mdb", "INSERT INTO Cars (StockNumber, VinNumber, aYear, Make, Model, TrimLevel, Colour, NewUsed, Mileage, Km, Price, Cost, SoldBy) VALUES (?, '2T1BURHE0JC000001', 2019, 'Toyota', 'Corolla', 'LE', 'Blue', ?, 42000, 1, ?, 15000, 'Sam Seller')", stock, newUsed, price)
        Dim w As main_window = Ui.MainWindow()
        w.TextBoxStock.Text = stock
        w.ButtonSearch.PerformClick()
        Return w
    End Function

    ' A used-vehicle quote row for a new car of this price, as "Make a Quote" leaves it, open in
    ' its form.
    Private Function UsedQuote(ByVal stock As String, ByVal price As Decimal) As BillOfSale
        Dim car As Long = Ui.Rows("vehicles.mdb", "INSERT INTO Cars (StockNumber, NewUsed, Price) VALUES (?, 'Used', ?); SELECT last_insert_rowid()", stock, price).Rows(0)(0)
        Dim bill As Long = Ui.Rows("vehicles.mdb", "INSERT INTO BillOfSale (CarID, Datex, Stock, SellingPrice) VALUES (?, date('now'), ?, ?); SELECT last_insert_rowid()", car, stock, price).Rows(0)(0)
        Dim q As New BillOfSale With {.currCarID = car, .currBillID = bill, .path = Ui.DataDir}
        q.Show()
        Return q
    End Function

    ' Make a Quote for a used car: the admin fee from options.txt, a trade-in and a deposit, PST and
    ' GST as a registrant; saved with the cents, printed with the figures, the thank-you letter
    ' printed, and the quote stays open after printing.
    <Fact>
    Public Sub UsedCarQuoteIsSavedAndPrinted()
        Ui.Run(Sub()
                   WithOptions("300.00", "5", "7",
                       Sub()
                           Dim w As main_window = Inventory("Q-USED-1", "Used", 20000)
                           Dim title As String = "", stillOpen As Boolean
                           Ui.OnDialog(Sub(f)
                                           Dim q As BillOfSale = f
                                           title = q.Text
                                           q.FirstName.Text = "Ann"
                                           q.LastName.Text = "Buyer"
                                           q.TradeIn.Text = "5000"
                                           q.Deposit.Text = "1000.25"
                                           ' a credit and a charge of the same amount, calculated on each save and print
                                           q.ExtraCost1.Text = "-200"
                                           q.ExtraCost2.Text = "200"
                                           q.buttonSave.PerformClick()
                                           PrintDialogOK()
                                           q.buttonPrint.PerformClick()
                                           PrintDialogOK()
                                           q.ButtonPrintTY.PerformClick()
                                           stillOpen = q.Visible
                                           q.Close()
                                       End Sub)
                           Dim t0 As Date = Now
                           w.ButtonQuote.PerformClick()
                           Assert.Equal("ElraVex - Used Vehicle Quote", title)
                           Assert.True(stillOpen)
                           Assert.Equal({"Successfully Saved Vehicle Quote"}, Ui.Messages)
                           Dim row As DataRow = Ui.Rows("vehicles.mdb", "SELECT * FROM BillOfSale WHERE Stock = 'Q-USED-1'").Rows(0)
                           Assert.Equal("Ann", row("FirstName"))
                           Assert.Equal("Sam Seller", row("SalespersonName"))
                           Assert.Equal(False, row("BillOfSale"))
                           Assert.Equal(300D, row("AdminFee"))
                           ' 20000 + 300 - 5000 = 15300; PST 7 % 1071, GST 5 % 765, GST on the trade-in 250.
                           Assert.Equal(15300D, row("NetDiff"))
                           Assert.Equal(1071D, row("PSTNetDiff"))
                           Assert.Equal(765D, row("GSTSubtotal"))
                           Assert.Equal(250D, row("GSTPayable"))
                           Assert.Equal(17386D, row("BalanceDue"))
                           Assert.Equal(-200D, row("Extra1"))
                           Assert.Equal(16385.75D, row("BalanceFinanced"))
                           Dim printed As String = Ui.PrintedSince(t0)
                           Assert.Contains("USED VEHICLE QUOTE", printed)
                           Assert.Contains("$17,386.00", printed)
                           Assert.Contains("$16,385.75", printed)
                           Assert.Contains("Dear Ann Buyer,", printed)
                           Assert.Contains("Thank you for buying your 2019 Toyota Corolla from us.", printed)
                       End Sub)
               End Sub)
    End Sub

    ' Make a Quote for a new car: the price built from the basic price, an option, the pre-delivery
    ' expense and the discount, PST excluded; previewed, then printed before it is saved, then saved
    ' with its option.
    <Fact>
    Public Sub NewCarQuoteIsPrintedAndSavedWithItsOptions()
        Ui.Run(Sub()
                   WithOptions("0.00", "5", "7",
                       Sub()
                           Dim w As main_window = Inventory("Q-NEW-1", "New", 30000)
                           Dim title As String = "", price As String = "", preview As String = ""
                           Ui.OnDialog(Sub(f)
                                           Dim q As QuoteNV = f
                                           title = q.Text
                                           q.FirstName.Text = "Bob"
                                           q.LastName.Text = "Newman"
                                           q.Options.Text = "Roof rack"
                                           q.OptionMSRP.Text = "450.4"
                                           q.ButtonAdd.PerformClick()
                                           q.PreDelExp.Text = "800"
                                           q.Discount.Text = "1000"
                                           q.ExtraCost1.Text = "-200"
                                           q.ExtraCost2.Text = "200"
                                           price = q.SellingPrice.Text
                                           q.CheckBoxNoPST.Checked = True
                                           Ui.OnDialog(Sub(p)
                                                           preview = p.GetType().Name
                                                           Ui.Pump(500)
                                                           p.Close()
                                                       End Sub)
                                           q.MenuPreviewQuote.PerformClick()
                                           PrintDialogOK()
                                           q.buttonPrint.PerformClick()
                                           q.buttonSave.PerformClick()
                                           q.Close()
                                       End Sub)
                           Dim t0 As Date = Now
                           w.ButtonQuote.PerformClick()
                           Assert.Equal("ElraVex - New Vehicle Quote", title)
                           ' 30000 + 450.40 + 800 - 1000
                           Assert.Equal("30250.40", price)
                           Assert.Equal("PrintPreviewDialog", preview)
                           Dim row As DataRow = Ui.Rows("vehicles.mdb", "SELECT * FROM BillOfSale WHERE Stock = 'Q-NEW-1'").Rows(0)
                           Assert.Equal(True, row("NewVehicle"))
                           Assert.Equal(30450.4D, row("TotalBasicOptions"))
                           Assert.Equal(30250.4D, row("TotalSalePrice"))
                           ' No PST; GST 5 % of 30250.40 = 1512.52
                           Assert.Equal(0D, row("PSTNetDiff"))
                           Assert.Equal(31762.92D, row("BalanceDue"))
                           Assert.Equal(-200D, row("Extra1"))
                           Dim options As DataTable = Ui.Rows("vehicles.mdb", "SELECT OptionDesc, OptionPrice FROM NewVehicleOptions WHERE BillID = ?", row("ID"))
                           Assert.Equal("Roof rack", options.Rows(0)("OptionDesc"))
                           Assert.Equal(450.4D, options.Rows(0)("OptionPrice"))
                           Dim printed As String = Ui.PrintedSince(t0)
                           Assert.Contains("NEW VEHICLE QUOTE", printed)
                           Assert.Contains("Roof rack", printed)
                           Assert.Contains("$31,762.92", printed)
                       End Sub)
               End Sub)
    End Sub

    ' Exclude PST recalculates as it is ticked; with GST excluded too the balance is the net
    ' difference, and the insurance carries no PST.
    <Fact>
    Public Sub ExcludedTaxesAreLeftOut()
        Ui.Run(Sub()
                   WithOptions("0.00", "5", "7",
                       Sub()
                           Dim q As BillOfSale = UsedQuote("Q-NOTAX-1", 10000)
                           q.Insurance.Text = "500"
                           q.ButtonCalc.PerformClick()
                           Assert.Equal("700.00", q.PSTNetDiff.Text)
                           Assert.Equal("35.00", q.PSTInsur.Text)
                           q.CheckBoxNoPST.Checked = True
                           Assert.Equal("0.00", q.PSTNetDiff.Text)
                           Assert.Equal("0.00", q.PSTInsur.Text)
                           q.CheckBoxNoGST.Checked = True
                           q.ButtonCalc.PerformClick()
                           Assert.Equal("0.00", q.GSTSubtotal.Text)
                           Assert.Equal("10000.00", q.BalanceDue.Text)
                           Assert.Equal("10500.00", q.BalanceFinanced.Text)
                       End Sub)
               End Sub)
    End Sub

    ' A GST non-registrant pays GST on the net difference; the registrant lines are cleared. The
    ' cost of borrowing is added to the total.
    <Fact>
    Public Sub NonRegistrantPaysGstOnTheNetDifference()
        Ui.Run(Sub()
                   WithOptions("0.00", "5", "0", _
                       Sub()
                           Dim q As BillOfSale = UsedQuote("Q-NONREG-1", 10000)
                           q.TradeIn.Text = "4000"
                           q.GSTNonReg.Checked = True
                           q.BorrowCost.Text = "150"
                           q.ButtonCalc.PerformClick()
                           Assert.Equal("300.00", q.GSTNetDiff.Text)
                           Assert.Equal("0.00", q.Subtotal.Text)
                           Assert.Equal("0.00", q.GSTPayable.Text)
                           Assert.Equal("6300.00", q.BalanceDue.Text)
                           Assert.Equal("6450.00", q.Total.Text)
                       End Sub)
               End Sub)
    End Sub

    ' A new-vehicle quote row for a new car at 25000, open in its form.
    Private Function NewQuote(ByVal stock As String) As QuoteNV
        Dim car As Long = Ui.Rows("vehicles.mdb", "INSERT INTO Cars (StockNumber, NewUsed, Price) VALUES (?, 'New', 25000); SELECT last_insert_rowid()", stock).Rows(0)(0)
        Dim bill As Long = Ui.Rows("vehicles.mdb", "INSERT INTO BillOfSale (CarID, Datex, BasicVehiclePrice, NewVehicle) VALUES (?, date('now'), 25000, 1); SELECT last_insert_rowid()", car).Rows(0)(0)
        Dim q As New QuoteNV With {.currCarID = car, .currBillID = bill}
        q.Show()
        Return q
    End Function

    ' Removing an option takes its price out of the total; Remove with nothing selected asks for a
    ' selection.
    <Fact>
    Public Sub RemovedOptionLeavesThePrice()
        Ui.Run(Sub()
                   Dim q As QuoteNV = NewQuote("Q-OPT-1")
                   q.Options.Text = "Mats"
                   q.OptionMSRP.Text = "100"
                   q.ButtonAdd.PerformClick()
                   q.Options.Text = "Hitch"
                   q.OptionMSRP.Text = "600"
                   q.ButtonAdd.PerformClick()
                   Assert.Equal("25700.00", q.TotalBasic.Text)
                   q.ButtonRemove.PerformClick()
                   Assert.Equal({"Select an item to remove"}, Ui.Messages)
                   q.ListViewOptions.Items(1).Selected = True
                   q.ButtonRemove.PerformClick()
                   Assert.Equal("25100.00", q.TotalBasic.Text)
                   Assert.Equal("25100.00", q.SellingPrice.Text)
               End Sub)
    End Sub

    ' Prints through the print dialog and checks that "Extra 01" to "Extra 40" are each printed
    ' once, on more pages than a bill or quote with few options takes.
    Private Sub PrintsEachOptionOnce(ByVal button As Button, ByVal pagesWithFewOptions As Integer)
        PrintDialogOK()
        Dim t0 As Date = Now
        button.PerformClick()
        Dim pages() As String = Ui.PrintedSince(t0).Split(ControlChars.FormFeed).Where(Function(p) p.Trim() <> "").ToArray()
        Assert.True(pages.Length > pagesWithFewOptions)
        For i As Integer = 1 To 40
            Assert.Equal(1, Text.RegularExpressions.Regex.Matches(String.Join("", pages), "Extra " & i.ToString("00") & "\b").Count)
        Next
    End Sub

    ' Options that do not fit above the totals go on to a further copy of the page, on the quote
    ' and on the new-vehicle bill of sale that takes the quote over.
    <Fact>
    Public Sub ManyOptionsGoOnToAFurtherPage()
        Ui.Run(Sub()
                   Dim q As QuoteNV = NewQuote("Q-OPT-2")
                   For i As Integer = 1 To 40
                       q.Options.Text = "Extra " & i.ToString("00")
                       q.OptionMSRP.Text = "10"
                       q.ButtonAdd.PerformClick()
                   Next
                   PrintsEachOptionOnce(q.buttonPrint, 1)
                   q.buttonSave.PerformClick()
                   Dim b As New BillOfSaleNV With {.currCarID = q.currCarID, .currBillID = q.currBillID, .newbill = True}
                   b.Show()
                   PrintsEachOptionOnce(b.buttonPrint, 2)
               End Sub)
    End Sub

    ' Make a Quote closed without saving asks once a click: No keeps it open, Yes deletes its row.
    <Fact>
    Public Sub UnsavedQuoteClosedIsDeleted()
        Ui.Run(Sub()
                   Dim w As main_window = Inventory("Q-UNSAVED-1", "Used", 9000)
                   Dim afterNo As Integer
                   Ui.OnDialog(Sub(f)
                                   Dim q As BillOfSale = f
                                   Ui.Answer("No")
                                   q.buttonClose.PerformClick()
                                   afterNo = Ui.Messages.Count
                                   q.buttonClose.PerformClick()
                               End Sub)
                   w.ButtonQuote.PerformClick()
                   Assert.Equal(1, afterNo)
                   Assert.Equal({"This Quote is not saved.  Close without saving?", "This Quote is not saved.  Close without saving?"}, Ui.Messages)
                   Assert.Equal(0, Ui.Rows("vehicles.mdb", "SELECT ID FROM BillOfSale WHERE Stock = 'Q-UNSAVED-1'").Rows.Count)
               End Sub)
    End Sub
End Class
