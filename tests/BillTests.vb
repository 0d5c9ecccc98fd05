Imports ElraVex
Imports System.IO
Imports System.Collections.Generic
Imports System.Linq

Public Class BillTests

    ' The logged-in main window showing the car of this stock number.
    Private Shared Function MainWindowWith(ByVal stock As String, ByVal newUsed As String) As main_window
        ' The search runs against whichever radio button is checked, so the stock number and the
        ' new/used choice are set before ButtonSearch is clicked. Later tests then act on the car
        ' found this way.
        Dim w As main_window = Ui.MainWindow()
        w.TextBoxStock.Text = stock
        ' Both buttons are assigned, so exactly one is checked for "New" or "Used". Any other
        ' value leaves both unchecked.
        w.RadioButtonNew.Checked = newUsed = "New"
        w.RadioButtonUsed.Checked = newUsed = "Used"
        w.ButtonSearch.PerformClick()
        Return w
    End Function

    ''' <summary>
    ''' Adds a car with fixed figures and returns its row ID. Price 15000, cost 11000, expenses 1200
    ''' and mileage 45000 are the numbers the sale assertions below are traced from.
    ''' </summary>
    Private Shared Function NewCar(ByVal stock As String, ByVal newUsed As String) As Integer
        ' The VIN is the fixed prefix joined with the stock number by the SQL || operator, so each
        ' stock number gives its own VIN. The ID comes from last_insert_rowid in the same batch
        ' and is converted to Integer on assignment.
        Dim id As Integer = Ui.Rows("vehicles.mdb", "INSERT INTO Cars (StockNumber, VinNumber, aYear, Make, Model, Colour, NewUsed, Price, Cost, Expenses, Mileage, Km) VALUES (?, '2HGFA16598H5' || ?, 2018, 'Honda', 'Civic', 'Blue', ?, 15000, 11000, 1200, 45000, 1); SELECT last_insert_rowid()", stock, stock, newUsed).Rows(0)(0)
        ' The car gets a Sales row keyed by the car's own ID, which the sale later fills. The test
        ' reads it back with WHERE ID = the car ID.
        Ui.Rows("vehicles.mdb", "INSERT INTO Sales (ID) VALUES (?)", id)
        Return id
    End Function

    ' Used car: Make a Sale opens the used bill of sale; it is filled, saved (bill, sale
    ' figures, car sold, garage register, new customer), previewed, and printed on two pages with
    ' the thank-you letter.
    <Fact>
    Public Sub MakeASaleOfAUsedCar()
        Ui.Run(Sub()
                   ' The 5 and 8 passed here are the GST and PST rates the expected balance below
                   ' is computed with.
                   WithOptions("0.00", "5", "8", Sub()
                                           Dim id As Integer = NewCar("S-BILL1", "Used")
                                           ' The car gets a Garage row naming the previous owner.
                                           ' Saving the sale is then expected to fill in its SName
                                           ' and OdometerSold.
                                           Ui.Rows("vehicles.mdb", "INSERT INTO Garage (CarID, PName, DateIntoStock) VALUES (?, 'Previous Owner', '2026-01-05 00:00:00')", id)
                                           Dim w As main_window = MainWindowWith("S-BILL1", "Used")
                                           Dim t0 As Date
                                           Dim seen As New List(Of String)
                                           ' Handler queued before ButtonSale is clicked, so it
                                           ' runs on the bill of sale form when that form appears.
                                           ' Every step inside it happens while the form is open.
                                           Ui.OnDialog(Sub(f)
                                                           Dim x As BillOfSaleX = f
                                                           ' The selling price is read before anything is
                                                           ' typed. This shows the form starts with the car's
                                                           ' Price of 15000, formatted to two decimals.
                                                           seen.Add(x.SellingPrice.Text)
                                                           x.FirstName.Text = "Jane"
                                                           x.LastName.Text = "Billtest"
                                                           x.Address.Text = "1 Elm St"
                                                           x.CityTown.Text = "Town"
                                                           x.Province.Text = "ON"
                                                           x.PostalCode.Text = "A1A 1A1"
                                                           x.SalespersonName.Text = "Bob"
                                                           ' Warranty 1200 sold against a warranty cost of 700.
                                                           ' The difference of 500 is what the Sales row's Back
                                                           ' column is expected to hold.
                                                           x.Warr.Text = "1200"
                                                           x.WarrCost.Text = "700"
                                                           x.TradeIn.Text = "5000"
                                                           ' a credit and a charge of the same amount, calculated again on saving
                                                           x.Extra1.Text = "-200"
                                                           x.Extra2.Text = "200"
                                                           ' BalanceDue is read after this calculation. The
                                                           ' existing comment notes that saving calculates
                                                           ' again, so the saved 12906 matches this displayed
                                                           ' value.
                                                           x.ButtonCalc2.PerformClick()
                                                           seen.Add(x.BalanceDue.Text)
                                                           ' Queued before buttonSave because saving opens the
                                                           ' customer update form for the new purchaser. That
                                                           ' form's LastName already carries "Billtest" from
                                                           ' the bill.
                                                           Ui.OnDialog(Sub(d)
                                                                           Dim c As CustomerUpdate = d
                                                                           seen.Add(c.LastName.Text)
                                                                           c.HomePhone.Text = "555-0101"
                                                                           c.License.Text = "ABC 123"
                                                                           c.ButtonSave.PerformClick()
                                                                       End Sub)
                                                           x.buttonSave.PerformClick()
                                                           ' Queued before MenuItem2, which opens the print
                                                           ' preview. The form's type name is recorded and the
                                                           ' preview is closed so control returns to the bill.
                                                           Ui.OnDialog(Sub(p)
                                                                seen.Add(p.GetType().Name)
                                                                p.Close()
                                                            End Sub)
                                                           x.MenuItem2.PerformClick()
                                                           ' t0 is taken after the preview, so PrintedSince
                                                           ' below covers only the two real prints: the bill
                                                           ' and the thank-you letter.
                                                           t0 = Now
                                                           ' A print dialog answer is queued before each print
                                                           ' button. Without it the print would wait on a
                                                           ' dialog that nobody answers.
                                                           PrintDialogOK()
                                                           x.buttonPrint.PerformClick()
                                                           PrintDialogOK()
                                                           x.ButtonPrintTY.PerformClick()
                                                           x.MenuClose.PerformClick()
                                                       End Sub)
                                           ' Every step in the handler above runs inside this
                                           ' click, so the assertions below see the finished,
                                           ' saved and printed sale.
                                           w.ButtonSale.PerformClick()

                                           ' 15000 + 1200 - 5000 = 11200; PST 8 % = 896, GST 5 % = 560 + 250 on the trade-in
                                           Assert.Equal({"15000.00", "12906.00", "Billtest", "PrintPreviewDialog"}, seen)
                                           ' The save confirmation message is captured rather than
                                           ' shown, and checked here.
                                           Assert.Contains("Successfully Updated Vehicle Bill Of Sale", Ui.Messages)
                                           ' Only one BillOfSale row exists for this new car, so
                                           ' Rows(0) is the bill just saved. Its Datex is expected
                                           ' to be today's date.
                                           Dim bill As DataRow = Ui.Rows("vehicles.mdb", "SELECT * FROM BillOfSale WHERE CarID = ?", id).Rows(0)
                                           Assert.True(CBool(bill("BillOfSale")))
                                           Assert.Equal(Date.Today, CDate(bill("Datex")))
                                           Assert.Equal(12906D, CDec(bill("BalanceDue")))
                                           Assert.Equal(-200D, CDec(bill("Extra1")))
                                           Dim sale As DataRow = Ui.Rows("vehicles.mdb", "SELECT * FROM Sales WHERE ID = ?", id).Rows(0)
                                           Assert.Equal("Jane Billtest", sale("Customer"))
                                           ' Back = warranty 1200 - warranty cost 700 = 500.
                                           Assert.Equal(500D, CDec(sale("Back")))
                                           ' Front = price 15000 - cost 11000 - expenses 1200 =
                                           ' 2800.
                                           Assert.Equal(2800D, CDec(sale("Front")))
                                           Dim car As DataRow = Ui.Rows("vehicles.mdb", "SELECT Sold, SoldTo FROM Cars WHERE ID = ?", id).Rows(0)
                                           Assert.True(CBool(car("Sold")))
                                           Assert.Equal("Jane Billtest", car("SoldTo"))
                                           Dim garage As DataRow = Ui.Rows("vehicles.mdb", "SELECT * FROM Garage WHERE CarID = ?", id).Rows(0)
                                           Assert.Equal("Jane Billtest", garage("SName"))
                                           ' OdometerSold is the car's Mileage of 45000.
                                           Assert.Equal(45000L, CLng(garage("OdometerSold")))
                                           ' Exactly one customer with this last name shows the
                                           ' customer update saved a single new record.
                                           Assert.Equal(1, Ui.Rows("Customer.mdb", "SELECT * FROM Customer WHERE LastName = 'Billtest'").Rows.Count)
                                           Dim printed As String = Ui.PrintedSince(t0)
                                           Assert.Contains("Purchaser's Name:Jane Billtest", printed)
                                           Assert.Contains("$896.00", printed)
                                           Assert.Contains("$12,906.00", printed)
                                           ' "2 of 2" confirms the bill printed across two pages.
                                           Assert.Contains("2 of 2", printed)
                                           Assert.Contains("Dear Jane Billtest,", printed)
                                       End Sub)
               End Sub)
    End Sub

    ' New car, and a quote becoming a bill: Make a Sale takes over the car's saved quote
    ' (same row, its options kept) and saving turns it into a bill dated today.
    <Fact>
    Public Sub MakeASaleOfANewCarTakesOverItsQuote()
        Ui.Run(Sub()
                   ' PST is 0 here, so only the 5 % GST enters the new-car total.
                   WithOptions("0.00", "5", "0", Sub()
                                           Dim id As Integer = NewCar("S-BILL2", "New")
                                           ' A quote (BillOfSale flag not set) dated in the past
                                           ' is stored first. Its ID is kept to prove the sale
                                           ' reuses this same row rather than inserting a new one.
                                           Dim quote As Long = Ui.Rows("vehicles.mdb", "INSERT INTO BillOfSale (CarID, Datex, FirstName, LastName, Address, CityTown, Province, PostalCode, SalespersonName, SellingPrice, BasicVehiclePrice, TotalBasicOptions, NewVehicle, NewVehicleBOS) VALUES (?, '2026-01-05 00:00:00', 'Sam', 'Quoted', '2 Oak St', 'City', 'ON', 'B2B 2B2', 'Ann', 41000, 40000, 41000, 1, 1); SELECT last_insert_rowid()", id).Rows(0)(0)
                                           ' The quote's option is attached by BillID. It must
                                           ' still be there, and only once, after the quote
                                           ' becomes a bill.
                                           Ui.Rows("vehicles.mdb", "INSERT INTO NewVehicleOptions (BillID, OptionDesc, OptionPrice) VALUES (?, 'Tow package', 1000)", quote)
                                           Dim w As main_window = MainWindowWith("S-BILL2", "New")
                                           Dim seen As New List(Of Object)
                                           Ui.OnDialog(Sub(f)
                                                           ' A new car opens BillOfSaleNV instead of
                                                           ' BillOfSaleX. Its name and first option are read as
                                                           ' loaded from the quote.
                                                           Dim x As BillOfSaleNV = f
                                                           seen.Add(x.FirstName.Text)
                                                           seen.Add(x.ListViewOptions.Items(0).Text)
                                                           x.Freight.Text = "500"
                                                           x.Rebate.Text = "1500"
                                                           ' a credit and a charge of the same amount, calculated twice, leave the totals
                                                           x.Extra1.Text = "-200"
                                                           x.Extra2.Text = "200"
                                                           x.ButtonCalc.PerformClick()
                                                           ' Saving opens one more form, which is closed
                                                           ' unread.
                                                           Ui.OnDialog(Sub(d) d.Close())
                                                           x.buttonSave.PerformClick()
                                                           ' 41000 + freight 500 = 41500; × 1.05 = 43575; -
                                                           ' rebate 1500 = 42075. The extras cancel.
                                                           seen.Add(x.BalanceDue.Text)
                                                           x.ButtonLoanCalc2.PerformClick()
                                                           ' The loan calculator opened from the bill is found
                                                           ' among the open forms. Its compare box is expected
                                                           ' to be disabled.
                                                           seen.Add(Application.OpenForms.OfType(Of LoanCalculator)().Single().CheckBoxCompare.Enabled)
                                                           x.Close()
                                                       End Sub)
                                           w.ButtonSale.PerformClick()

                                           ' (41000 + 500) * 1.05 - 1500; the bill's loan calculator compares no second loan
                                           Assert.Equal({"Sam", "Tow package", "42075.00", False}, seen)
                                           Dim rows As DataTable = Ui.Rows("vehicles.mdb", "SELECT * FROM BillOfSale WHERE CarID = ?", id)
                                           ' One row for the car and the same ID as the quote: the
                                           ' quote was updated in place.
                                           Assert.Equal(1, rows.Rows.Count)
                                           Assert.Equal(quote, CLng(rows.Rows(0)("ID")))
                                           Assert.True(CBool(rows.Rows(0)("BillOfSale")))
                                           Assert.Equal(Date.Today, CDate(rows.Rows(0)("Datex")))
                                           Assert.Equal(-200D, CDec(rows.Rows(0)("Extra1")))
                                           Assert.Equal(1, Ui.Rows("vehicles.mdb", "SELECT * FROM NewVehicleOptions WHERE BillID = ?", quote).Rows.Count)
                                       End Sub)
               End Sub)
    End Sub

    ' A sale started for a car without a quote makes a row; Close on the unsaved bill asks once a
    ' click: No keeps it open, Yes removes the row.
    <Fact>
    Public Sub AnAbandonedSaleLeavesNoRow()
        Ui.Run(Sub()
                   Dim id As Integer = NewCar("S-BILL3", "Used")
                   Dim w As main_window = MainWindowWith("S-BILL3", "Used")
                   ' rowsWhileOpen proves the form inserted a row on opening. afterNo counts the
                   ' prompts after the first Close.
                   Dim rowsWhileOpen, afterNo As Integer
                   Ui.OnDialog(Sub(f)
                                   Dim x As BillOfSaleX = f
                                   rowsWhileOpen = Ui.Rows("vehicles.mdb", "SELECT * FROM BillOfSale WHERE CarID = ?", id).Rows.Count
                                   ' Only this first confirmation is answered No. The second Close
                                   ' click finds no queued answer.
                                   Ui.Answer("No")
                                   x.buttonClose.PerformClick()
                                   ' One message so far means the No answer kept the form open for
                                   ' the second click.
                                   afterNo = Ui.Messages.Count
                                   x.buttonClose.PerformClick()
                               End Sub)
                   w.ButtonSale.PerformClick()
                   ' One row while open, and one prompt before the second click.
                   Assert.Equal({1, 1}, {rowsWhileOpen, afterNo})
                   Assert.Equal({"This Bill of Sale is not saved.  Close without saving?", "This Bill of Sale is not saved.  Close without saving?"}, Ui.Messages)
                   ' The second Close removed the row the form had created.
                   Assert.Equal(0, Ui.Rows("vehicles.mdb", "SELECT * FROM BillOfSale WHERE CarID = ?", id).Rows.Count)
               End Sub)
    End Sub

    ' The list shows the quotes and bills, newest first, and opens the chosen one in its
    ' form: a bill in the used bill of sale, a quote in the used quote.
    <Fact>
    Public Sub QuotesAndBillsListReopensTheChosenOne()
        Ui.Run(Sub()
                   Dim id As Integer = NewCar("S-BILL4", "Used")
                   ' The bill and quote are dated in 2031, so a newest-first list places them
                   ' ahead of earlier-dated rows as items 0 and 1. The bill (Feb 03) comes before
                   ' the quote (Jan 20).
                   Ui.Rows("vehicles.mdb", "INSERT INTO BillOfSale (CarID, Datex, FirstName, LastName, Yearx, Make, Model, BillOfSale) VALUES (?, '2031-02-03 00:00:00', 'Lisa', 'Listed', '2018', 'Honda', 'Civic', 1)", id)
                   Ui.Rows("vehicles.mdb", "INSERT INTO BillOfSale (CarID, Datex, FirstName, LastName, Yearx, Make, Model, BillOfSale) VALUES (?, '2031-01-20 00:00:00', 'Quinn', 'Quoted', '2018', 'Honda', 'Civic', 0)", id)
                   Dim w As main_window = MainWindowWith("S-BILL4", "Used")
                   Dim seen As New List(Of String)
                   Ui.OnDialog(Sub(f)
                                   Dim l As QBoS = f
                                   ' Each item's subitems (date, name, year-make-model, kind) are
                                   ' collected for both rows.
                                   For k As Integer = 0 To 1
                                       seen.AddRange(l.ListView1.Items(k).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(x) x.Text))
                                   Next
                                   l.ListView1.Items(0).Selected = True
                                   Ui.OnDialog(Sub(d)
                                                   ' Item 0, the bill, must open as BillOfSaleX. The
                                                   ' cast fails if another form type appears.
                                                   seen.Add(CType(d, BillOfSaleX).LastName.Text)
                                                   d.Close()
                                               End Sub)
                                   l.ButtonOpen.PerformClick()
                                   l.ListView1.Items(1).Selected = True
                                   Ui.OnDialog(Sub(d)
                                                   ' Item 1, the quote, must open as BillOfSale.
                                                   seen.Add(CType(d, BillOfSale).LastName.Text)
                                                   d.Close()
                                               End Sub)
                                   l.ButtonOpen.PerformClick()
                                   l.Close()
                               End Sub)
                   w.MenuQBOS.PerformClick()
                   Assert.Equal({"Feb 03, 2031", "Lisa Listed", "2018 Honda Civic", "Bill", "Jan 20, 2031", "Quinn Quoted", "2018 Honda Civic", "Quote", "Listed", "Quoted"}, seen)
                   ' Reopening and closing both entries leaves the two inserted rows unchanged.
                   Assert.Equal(2, Ui.Rows("vehicles.mdb", "SELECT * FROM BillOfSale WHERE CarID = ?", id).Rows.Count)
               End Sub)
    End Sub

    ' The appraisal sheet blank from the main menu, printed; filled from a bill's trade-in.
    <Fact>
    Public Sub TradeInAppraisal()
        Ui.Run(Sub()
                   ' "S-NONE" has no car; the window is only needed for its Appraisal menu item.
                   Dim w As main_window = MainWindowWith("S-NONE", "Used")
                   Dim t0 As Date = Now
                   Dim seen As New List(Of String)
                   Ui.OnDialog(Sub(f)
                                   Dim a As TradeinAppraisal = f
                                   ' The VIN is read before typing, and the blank sheet shows it
                                   ' empty.
                                   seen.Add(a.TextBoxVin.Text)
                                   a.TextBoxVin.Text = "1G1ZT53826F109149"
                                   PrintDialogOK()
                                   a.ButtonPrint.PerformClick()
                                   a.Close()
                               End Sub)
                   w.MenuItemAppraisal.PerformClick()
                   ' The printed appraisal carries today's date in MM/dd/yyyy form.
                   Assert.Contains("APPRAISAL DATE: " & Date.Today.ToString("MM/dd/yyyy"), Ui.PrintedSince(t0))

                   Dim id As Integer = NewCar("S-BILL6", "Used")
                   Dim bill As Integer = Ui.Rows("vehicles.mdb", "INSERT INTO BillOfSale (CarID, Datex, FirstName, tVIN, tMake, BillOfSale) VALUES (?, '2026-03-01 00:00:00', 'Tina', '1G1ZT53826F109150', 'Chevrolet', 1); SELECT last_insert_rowid()", id).Rows(0)(0)
                   ' The bill form is built directly with its car and bill IDs set before Show, so
                   ' it loads the stored row.
                   Dim x As New BillOfSaleX
                   x.currCarID = id
                   x.currBillID = bill
                   x.Show()
                   ' ButtonAppraisal is on TabPage5. PerformClick only clicks a button that can be
                   ' selected, so its tab has to be the visible one.
                   x.TabControl1.SelectedTab = x.TabPage5
                   Ui.OnDialog(Sub(f)
                                   Dim a As TradeinAppraisal = f
                                   seen.AddRange({a.TextBoxFirstName.Text, a.TextBoxVin.Text, a.TextBoxMake.Text})
                                   a.Close()
                               End Sub)
                   ' The bill's tVIN differs in its last digit from the VIN typed on the blank
                   ' sheet. This shows the appraisal fields come from the bill row.
                   x.ButtonAppraisal.PerformClick()
                   Assert.Equal({"", "Tina", "1G1ZT53826F109150", "Chevrolet"}, seen)
               End Sub)
    End Sub

    ' The credit-insurance certificate of the bill's car: saved with the creditor chosen
    ' from Creditors and the payments to the cent, printed on the PSG layout; opened again with
    ' the saved row, updated and printed on the ACE INA layout.
    <Fact>
    Public Sub CreditInsuranceCertificate()
        Ui.Run(Sub()
                   ' The creditor must exist in Creditors for ComboBox2 to offer it. Its suite,
                   ' street, city, province and postal code are later matched in both printouts.
                   Ui.Rows("vehicles.mdb", "INSERT INTO Creditors (Name, SuiteNo, Street, City, Province, Postalcode) VALUES ('Insurance Test Bank', '200', '9 King St', 'Toronto', 'ON', 'M5H 1A1')")
                   Dim id As Integer = NewCar("S-BILL7", "Used")
                   ' A bare saved bill is enough for the insurance form to be opened from it.
                   Dim bill As Integer = Ui.Rows("vehicles.mdb", "INSERT INTO BillOfSale (CarID, Datex, BillOfSale) VALUES (?, '2026-03-01 00:00:00', 1); SELECT last_insert_rowid()", id).Rows(0)(0)
                   Dim x As New BillOfSaleX
                   x.currCarID = id
                   x.currBillID = bill
                   x.Show()
                   Dim psg, ace As String
                   Dim seen As New List(Of String)
                   Ui.OnDialog(Sub(f)
                                   Dim i As ElraVex.Insurance = f
                                   ' SelectedItem set to a string only selects an item with the
                                   ' same value. The name and year must therefore match the lists
                                   ' exactly.
                                   i.ComboBox2.SelectedItem = "Insurance Test Bank"
                                   i.Comboendyear.SelectedItem = (Date.Today.Year + 3).ToString
                                   i.Textloanterm.Text = "36"
                                   i.TextNetamount.Text = "12000"
                                   i.TextMonthlypayment.Text = "345.67"
                                   i.Textresidualpayment.Text = "1500.50"
                                   i.Textinterestrate.Text = "6.9"
                                   i.Textamort.Text = "36"
                                   i.TextFirstName.Text = "Ian"
                                   i.TextLastName.Text = "Insured"
                                   ' The birth month and day are picked by list index, not by
                                   ' value.
                                   i.Combobdmonth.SelectedIndex = 4
                                   i.Combobdday.SelectedIndex = 9
                                   i.Textbdyear.Text = "1980"
                                   i.Textbaptno.Text = "4"
                                   i.Textbstreet.Text = "5 Pine St"
                                   i.Textbcity.Text = "Town"
                                   i.Textbprovince.Text = "ON"
                                   i.Textbpostalcode.Text = "C3C 3C3"
                                   i.Textbphone.Text = "555-0102"
                                   i.ButtonSave.PerformClick()
                                   ' t0 is taken after the save, so psg holds only the PSG
                                   ' printout.
                                   Dim t0 As Date = Now
                                   PrintDialogOK()
                                   i.ButtonPrint.PerformClick()
                                   psg = Ui.PrintedSince(t0)
                                   i.Close()
                               End Sub)
                   x.ButtonInsurance.PerformClick()
                   ' The second open of the insurance form is expected to load the row saved by
                   ' the first.
                   Ui.OnDialog(Sub(f)
                                   Dim i As ElraVex.Insurance = f
                                   ' Creditor name, monthly payment and term read back as saved
                                   ' the first time.
                                   seen.AddRange({i.Textcreditorname.Text, i.TextMonthlypayment.Text, i.Textinsuranceterm.Text})
                                   i.TextMonthlypayment.Text = "355.25"
                                   ' RadioButton6 selects the layout whose insurer is stored as
                                   ' "ACE INA" by the update below.
                                   i.RadioButton6.Checked = True
                                   i.Buttonupdate.PerformClick()
                                   ' A separate start time keeps the ACE INA printout apart from
                                   ' the PSG one.
                                   Dim t1 As Date = Now
                                   PrintDialogOK()
                                   i.ButtonPrint.PerformClick()
                                   ace = Ui.PrintedSince(t1)
                                   i.Close()
                               End Sub)
                   x.ButtonInsurance.PerformClick()

                   Assert.Equal({"Insurance Test Bank", "345.67", "36"}, seen)
                   Assert.Contains("Saved details of Insurance to Database", Ui.Messages)
                   Dim row As DataRow = Ui.Rows("vehicles.mdb", "SELECT * FROM Insurance WHERE carid = ?", id).Rows(0)
                   ' After the update the row holds the chosen creditor, the ACE INA insurer and
                   ' the applicant's last name.
                   Assert.Equal({"Insurance Test Bank", "ACE INA", "Insured"}, {row("creditorname"), row("insurer"), row("aplname")})
                   Assert.Equal(355.25D, CDec(row("monthlypayment")))
                   ' The residual 1500.50 typed in the form is stored to the cent.
                   Assert.Equal(1500.5D, CDec(row("residualvalue")))
                   Assert.Contains("Mr. Insured, Ian", psg)
                   Assert.Contains("$345.67", psg)
                   ' Suite number and street print together on one line in the PSG layout.
                   Assert.Contains("200 9 King St", psg)
                   Assert.Contains("Toronto ON M5H 1A1", psg)
                   Assert.Contains("200 9 King St", ace)
                   Assert.Contains("355.25", ace)
                   Assert.Contains("Insurance Test Bank", ace)
               End Sub)
    End Sub
End Class
