Imports System.Linq
Imports DigitalPartsManagerPlus

Public Class WorkOrderTests

    ' The data folder, as the Parts Manager's main window sets it from path.txt.
    Private Shared Sub SetDataPath()
        ' Only the first line of path.txt is used. An empty file makes ReadAllLines return an
        ' empty array, so the (0) index throws before any form is opened.
        DigitalPartsManagerPlus.Module1.dataPath = IO.File.ReadAllLines(IO.Path.Combine(Ui.DataDir, "path.txt"))(0)
    End Sub

    ' The next AddWOItems / AddWOLabItems / AddWOMiscItems dialogs get these lines.
    Private Shared Sub QueuePart(ByVal code As String, ByVal qty As String, ByVal cost As String, ByVal noMarkup As Boolean)
        Ui.OnDialog(Sub(f)
                        ' The assignment narrows the form to AddWOItems and throws
                        ' InvalidCastException if a different form arrives. Handlers therefore
                        ' have to be queued in the same order the dialogs open.
                        Dim d As AddWOItems = f
                        d.Code.Text = code
                        d.Description.Text = "Part " & code
                        d.Qty.Text = qty
                        ' The box is checked when noMarkup is True, which means "Do not mark up".
                        ' In the totals test, P2 at 5.00 with this set keeps its price of 5.00,
                        ' while P1 at 10.00 without it becomes 12.00.
                        d.CheckBoxMarkUp.Checked = noMarkup
                        d.UnitPrice.Text = cost
                        d.ButtonAdd.PerformClick()
                    End Sub)
    End Sub

    Private Shared Sub QueueLabour(ByVal hours As String)
        ' The code is always "L1", so the labour lines in these tests differ only by their hours.
        ' The price comes from hours times the form's labour rate, not from any value entered
        ' here.
        Ui.OnDialog(Sub(f)
                        Dim d As AddWOLabItems = f
                        d.Code.Text = "L1"
                        d.Description.Text = "Brake job"
                        d.Tech.Text = "Bob"
                        d.LabourHrs.Text = hours
                        d.ButtonAdd.PerformClick()
                    End Sub)
    End Sub

    Private Shared Sub QueueMisc(ByVal amount As String)
        ' A misc line has no code or quantity. Its amount goes straight into Charges, and the
        ' tests expect it unchanged in the totals, as with 5, 20, 50 and 10.
        Ui.OnDialog(Sub(f)
                        Dim d As AddWOMiscItems = f
                        d.Description.Text = "Shop supplies"
                        d.Charges.Text = amount
                        d.ButtonAdd.PerformClick()
                    End Sub)
    End Sub

    ' Prints through the print dialog (OK) and returns the text of the printed page.
    Private Shared Function Print(ByVal button As Button) As String
        ' The handler clicks the print dialog's AcceptButton, which is its OK. It is queued before
        ' the click so that it is waiting when the dialog opens.
        Ui.OnDialog(Sub(p) p.AcceptButton.PerformClick())
        ' The time is taken before the click, so only output printed from this click onward is
        ' returned. Pages from earlier prints in the same test are left out.
        Dim t0 As Date = Now
        button.PerformClick()
        Return Ui.PrintedSince(t0)
    End Function

    ' A new customer and vehicle from the new work order screen, then an order with a part, labour
    ' and a misc line, printed and saved: the order, its lines and its schedule entry are stored.
    <Fact>
    Public Sub NewCustomerOrderIsPrintedSavedAndScheduled()
        ' The whole test runs inside this delegate. Its forms are created, clicked and disposed
        ' there rather than directly on the test method.
        Ui.Run(Sub()
                   SetDataPath()
                   ' Three handlers are queued up front, in the order their dialogs open:
                   ' customer, vehicle, then the order form. ButtonNewCust, ButtonNewVehicle and
                   ' ButtonCreateWO trigger them in that order below.
                   Ui.OnDialog(Sub(f)
                                   Dim c As NewEditCustomer = f
                                   c.FirstName.Text = "Ann"
                                   c.LastName.Text = "Orderly"
                                   c.Address.Text = "1 Shop Rd"
                                   c.City.Text = "Calgary"
                                   c.Province.Text = "AB"
                                   c.AreaCode.Text = "T2P 1A1"
                                   c.HomePhone.Text = "403-555-0111"
                                   c.ButtonSave.PerformClick()
                               End Sub)
                   Ui.OnDialog(Sub(f)
                                   Dim a As AddAuto = f
                                   a.License.Text = "WO-111"
                                   a.Year.Text = "2015"
                                   a.Make.Text = "Honda"
                                   a.Model.Text = "Civic"
                                   a.Vin.Text = "2HGFB2F50FH000111"
                                   a.ButtonSave.PerformClick()
                               End Sub)
                   Dim printed As String = ""
                   Dim order As CreateOrder = Nothing
                   ' Inside the order handler, each line dialog's handler is queued just before
                   ' the button that opens it. The form is kept in order so it can be disposed
                   ' after ButtonCreateWO returns.
                   Ui.OnDialog(Sub(f)
                                   Dim o As CreateOrder = f
                                   order = o
                                   QueuePart("P1", "1", "10.00", False)
                                   o.ButtonAdd.PerformClick()
                                   QueueLabour("1")
                                   o.ButtonAddLabour.PerformClick()
                                   QueueMisc("5")
                                   o.ButtonAddMisc.PerformClick()
                                   ' Printing comes before saving, so the printed text reflects
                                   ' the unsaved form with all three lines in place.
                                   printed = Print(o.ButtonPrint)
                                   o.ButtonSave.PerformClick()
                               End Sub)
                   Dim w As New NewWorkOrder
                   w.Show()
                   w.ButtonNewCust.PerformClick()
                   ' Column 1 of the customer list holds the first name. The new customer has to
                   ' be row 0 for this check to pass.
                   Assert.Equal("Ann", w.ListViewCustomers.Items(0).SubItems(1).Text)
                   w.ButtonNewVehicle.PerformClick()
                   ' The new vehicle has to end up selected, with the VIN in column 4, because
                   ' ButtonCreateWO builds the order from the selected vehicle.
                   Assert.Equal("2HGFB2F50FH000111", w.ListViewVehicles.SelectedItems(0).SubItems(4).Text)
                   w.ButtonCreateWO.PerformClick()
                   ' NewWorkOrder leaves the closed order form undisposed; Mono's finalizer would lay it out off this thread.
                   order.Dispose()

                   ' The ? marks are positional parameters filled from the arguments after the
                   ' SQL. Here the order is found by the customer's last name.
                   Dim wo As DataRow = Ui.Rows("Autoparts.mdb", "SELECT * FROM ServiceWorkOrders WHERE LName = ?", "Orderly").Rows(0)
                   Assert.Equal("Calgary", wo("City"))
                   Assert.Equal("2HGFB2F50FH000111", wo("VinNo"))
                   ' TotalAmt excludes tax. The part is 10.00 marked up to 12.00, one labour hour
                   ' is at the default rate of 90.00, and misc is 5.00, giving 107.
                   Assert.Equal(12D + 90D + 5D, CDec(wo("TotalAmt")))
                   ' Each of the three line tables is keyed by the order's ID. A count of one per
                   ' table shows that each line was saved once, with no duplicates from printing.
                   Assert.Equal(1, Ui.Rows("Autoparts.mdb", "SELECT * FROM WOItems WHERE WorkOrderID = ?", wo("ID")).Rows.Count)
                   Assert.Equal(1, Ui.Rows("Autoparts.mdb", "SELECT * FROM WOLabourItems WHERE WorkOrderID = ?", wo("ID")).Rows.Count)
                   Assert.Equal(1, Ui.Rows("Autoparts.mdb", "SELECT * FROM WOMiscItems WHERE WorkOrderID = ?", wo("ID")).Rows.Count)
                   ' The schedule entry lives in vehicles.mdb and not with the order. It is
                   ' matched by WorkOrderID and carries the customer's last name.
                   Dim s As DataRow = Ui.Rows("vehicles.mdb", "SELECT * FROM Schedule WHERE WorkOrderID = ?", wo("ID")).Rows(0)
                   Assert.Equal("Orderly", s("LastName"))
                   ' The text checked is not the customer's address entered above ("1 Shop Rd").
                   ' The check only shows that a page was printed with that fixed text on it.
                   Assert.Contains("123 Main Street", printed)
                   Assert.Contains("Saved Work Order", Ui.Messages)
               End Sub)
    End Sub

    ' An order for an inventory car: no customer, opened on the vehicle tab; saving posts the order
    ' to the car's expenses (Expenses row, Cars.Expenses and Profit) and puts nothing on the schedule.
    <Fact>
    Public Sub InventoryCarOrderPostsItsExpensesToTheCar()
        Ui.Run(Sub()
                   SetDataPath()
                   ' last_insert_rowid() returns the new row's ID in the same call. The car starts
                   ' with Expenses of 500, which the order's total is added to.
                   Dim carId As Long = Ui.Rows("vehicles.mdb", "INSERT INTO Cars (StockNumber, VinNumber, aYear, Make, Model, Colour, NewUsed, Price, Cost, Expenses) VALUES ('S-WO2', '1FTFW1ET5DFA00222', 2013, 'Ford', 'F150', 'Blue', 'Used', 10000, 7000, 500); SELECT last_insert_rowid()").Rows(0)(0)
                   Dim order As CreateOrder = Nothing
                   Ui.OnDialog(Sub(f)
                                   Dim o As CreateOrder = f
                                   order = o
                                   ' The form opens already on the vehicle tab with the stock
                                   ' number filled in. This is because the internal radio and
                                   ' stock search below picked the car before ButtonCreateWO was
                                   ' clicked.
                                   Assert.Equal(1, o.TabControl1.SelectedIndex)
                                   Assert.Equal("S-WO2", o.StockNo.Text)
                                   QueueLabour("2")
                                   o.ButtonAddLabour.PerformClick()
                                   QueueMisc("20")
                                   o.ButtonAddMisc.PerformClick()
                                   o.ButtonSave.PerformClick()
                               End Sub)
                   Dim w As New NewWorkOrder
                   w.Show()
                   ' No customer or vehicle dialogs are queued in this test. The car is chosen
                   ' through RadioInternal, the stock number and ButtonSearch2 instead of the
                   ' new-customer path.
                   w.RadioInternal.Checked = True
                   w.Stock.Text = "S-WO2"
                   w.ButtonSearch2.PerformClick()
                   w.ButtonCreateWO.PerformClick()
                   order.Dispose()

                   ' labour 2 h at 75.00 + 20 % = 180.00 (cost 150.00), misc 20.00, GST 5 % of 200.00
                   Dim wo As DataRow = Ui.Rows("Autoparts.mdb", "SELECT * FROM ServiceWorkOrders WHERE StockNo = ?", "S-WO2").Rows(0)
                   Assert.True(CBool(wo("InternalClient")))
                   ' GrandTotal is labour 180.00 plus misc 20.00, giving 200.00, plus 10.00 GST,
                   ' for 210.00.
                   Assert.Equal(210D, CDec(wo("GrandTotal")))
                   ' The expense row is found by its Invoice matching the order's WorkOrderNo. The
                   ' edit test relies on this same link to find and replace an existing expense.
                   Dim x As DataRow = Ui.Rows("vehicles.mdb", "SELECT * FROM Expenses WHERE Invoice = ?", wo("WorkOrderNo")).Rows(0)
                   Assert.Equal(carId, CLng(x("CarID")))
                   Assert.Equal(180D, CDec(x("Labour")))
                   Assert.Equal(150D, CDec(x("LabourCost")))
                   Assert.Equal(20D, CDec(x("OtherCost")))
                   Assert.Equal(210D, CDec(x("Total")))
                   ' TotalProfit is the labour markup alone: 180.00 charged minus 150.00 cost
                   ' gives 30.00. Misc carries no profit.
                   Assert.Equal(30D, CDec(x("TotalProfit")))
                   Dim car As DataRow = Ui.Rows("vehicles.mdb", "SELECT Expenses, Profit FROM Cars WHERE ID = ?", carId).Rows(0)
                   ' The order's 210.00 is added to the car's starting 500, giving 710.
                   Assert.Equal(710D, CDec(car("Expenses")))
                   ' Profit is recomputed as price minus cost minus the new expenses: 10000 - 7000
                   ' - 710 = 2290.
                   Assert.Equal(10000D - 7000D - 710D, CDec(car("Profit")))
                   Assert.Equal(0, Ui.Rows("vehicles.mdb", "SELECT * FROM Schedule WHERE WorkOrderID = ?", wo("ID")).Rows.Count)
               End Sub)
    End Sub

    ' Opening an existing (inventory car) order in EditWO: its stored values, a pick-up time kept as
    ' a time of day and a start date before 2009 load; a misc line added and saved replaces the
    ' lines, and the car's expenses take the new total in place of the old one.
    <Fact>
    Public Sub EditedOrderIsSavedAndReplacesItsExpense()
        Ui.Run(Sub()
                   SetDataPath()
                   Dim carId As Long = Ui.Rows("vehicles.mdb", "INSERT INTO Cars (StockNumber, Make, Model, NewUsed, Price, Cost, Expenses) VALUES ('S-WO3', 'Mazda', 'MX5', 'Used', 9000, 6000, 1100); SELECT last_insert_rowid()").Rows(0)(0)
                   ' This expense row stands for the order's earlier total. Its 105 equals the
                   ' order's GrandTotal, so the save must take 105 off the car before adding the
                   ' new total.
                   Ui.Rows("vehicles.mdb", "INSERT INTO Expenses (CarID, Invoice, Total, Description) VALUES (?, '0903003', 105, 'Work Order: 0903003')", carId)
                   ' The stored order has GST taxable and PST not, so 100 in parts gives 5 GST and
                   ' 105 overall. PickUpTime uses 1899-12-30, the zero date of OLE Automation
                   ' dates, so only its time of day matters.
                   Dim id As Long = Ui.Rows("Autoparts.mdb", "INSERT INTO ServiceWorkOrders (WorkOrderNo, WODate, StockNo, vYear, Make, Model, WOStatus, WOType, HRate, StartDate, PickUpDate, PickUpTime, PartsCost, PartsAmt, TotalAmt, GSTTaxable, PSTTaxable, GSTAmt, GrandTotal, InternalClient) " &
                                                   "VALUES ('0903003', '2008-05-01 00:00:00', 'S-WO3', '2005', 'Mazda', 'MX5', 'In Progress', 'Estimate', 90, '2008-05-01 00:00:00', '2008-05-02 00:00:00', '1899-12-30 09:00:00', 80, 100, 100, 1, 0, 5, 105, 1); SELECT last_insert_rowid()").Rows(0)(0)
                   Ui.Rows("Autoparts.mdb", "INSERT INTO WOItems (WorkOrderID, Code, Description, Qty, PartsCost, TotalCost, PartsPrice, TotalPrice) VALUES (?, 'P9', 'Clutch', 1, 80, 80, 100, 100)", id)

                   Dim e As New EditWO
                   ' The ID is assigned before Show, which is when the form's Load event runs and
                   ' reads the stored order.
                   e.WOID = id
                   e.Show()
                   Assert.Equal("0903003", e.WorkOrderNo.Text)
                   Assert.Equal("In Progress", e.ComboWOStatus.Text)
                   Assert.Equal("Estimate", e.ComboServiceType.Text)
                   ' Only the hour of the pick-up time is checked. The stored date part 1899-12-30
                   ' is not expected to come through.
                   Assert.Equal(9, e.DateTimePicker3.Value.Hour)
                   Assert.Equal(1, e.TabControl1.SelectedIndex)
                   Assert.Equal("Clutch", e.ListView1.Items(0).SubItems(1).Text)
                   QueueMisc("50")
                   e.ButtonAddMisc.PerformClick()
                   ' Parts 100 plus the new misc 50 gives 150, and 5 % GST adds 7.50, for 157.50.
                   ' PST adds nothing because the stored order has PSTTaxable 0.
                   Assert.Equal("157.50", e.GrandTotal.Text)
                   e.ButtonPreview.PerformClick()
                   Assert.Contains("(closed PrintPreviewDialog1)", Ui.Messages)
                   ' The preview dialog is disposed here, just as the order forms are in the other
                   ' tests.
                   e.PrintPreviewDialog1.Dispose()
                   Assert.Contains("123 Main Street", Print(e.ButtonPrint))
                   e.ButtonSave.PerformClick()

                   Dim wo As DataRow = Ui.Rows("Autoparts.mdb", "SELECT * FROM ServiceWorkOrders WHERE ID = ?", id).Rows(0)
                   Assert.Equal(157.5D, CDec(wo("GrandTotal")))
                   ' The single WOItems row after saving shows that the lines were replaced rather
                   ' than appended to the clutch line already stored.
                   Assert.Equal(1, Ui.Rows("Autoparts.mdb", "SELECT * FROM WOItems WHERE WorkOrderID = ?", id).Rows.Count)
                   Assert.Equal(50D, CDec(Ui.Rows("Autoparts.mdb", "SELECT Total FROM WOMiscItems WHERE WorkOrderID = ?", id).Rows(0)(0)))
                   Assert.Equal(157.5D, CDec(Ui.Rows("vehicles.mdb", "SELECT Total FROM Expenses WHERE Invoice = '0903003'").Rows(0)(0)))
                   ' The car's expenses drop the old 105 and take the new 157.5: 1100 - 105 +
                   ' 157.5 = 1152.5.
                   Assert.Equal(1100D - 105D + 157.5D, CDec(Ui.Rows("vehicles.mdb", "SELECT Expenses FROM Cars WHERE ID = ?", carId).Rows(0)(0)))
                   Assert.Contains("Updated the Work Order", Ui.Messages)
               End Sub)
    End Sub

    ' Prints the order and checks that its lines "Part LP01" to "Part LP30" are each printed once,
    ' on more than one page, and that the totals come on the last page only.
    Private Shared Sub PrintsOnPages(ByVal button As Button)
        ' Pages are split on form feeds, and blank pieces, such as one after a final form feed,
        ' are dropped before the pages are counted.
        Dim pages() As String = Print(button).Split(ControlChars.FormFeed).Where(Function(p) p.Trim() <> "").ToArray()
        Assert.True(pages.Length > 1)
        Assert.DoesNotContain("GRAND TOTAL", pages(0))
        Assert.Contains("GRAND TOTAL", pages.Last())
        For i As Integer = 1 To 30
            ' The pages are joined and each code must match exactly once. This catches a line lost
            ' or repeated across a page break. The \b stops one code matching inside a longer
            ' token.
            Assert.Equal(1, Text.RegularExpressions.Regex.Matches(String.Join("", pages), "Part LP" & i.ToString("00") & "\b").Count)
        Next
    End Sub

    ' An order with more lines than fit above the totals goes on to a further page, as it is
    ' created and again when it is opened to edit.
    <Fact>
    Public Sub ALongOrderGoesOnToAFurtherPage()
        Ui.Run(Sub()
                   SetDataPath()
                   Dim o As New CreateOrder
                   o.Show()
                   o.FName.Text = "Lena" : o.LName.Text = "Long" : o.Address.Text = "3 Page St" : o.City.Text = "Banff" : o.ZIP.Text = "T1L 1A1" : o.HomePhone.Text = "403-555-0133"
                   o.Year.Text = "2012" : o.Make.Text = "Kia" : o.Model.Text = "Rio"
                   ' The order number is set by hand so that EditWO can find the saved order by it
                   ' afterwards.
                   o.WorkOrderNo.Text = "0905005"
                   ' Thirty one-unit parts at 1.00 are enough to push the totals off the first
                   ' page in both forms.
                   For i As Integer = 1 To 30
                       QueuePart("LP" & i.ToString("00"), "1", "1.00", False)
                       o.ButtonAdd.PerformClick()
                   Next
                   PrintsOnPages(o.ButtonPrint)
                   o.ButtonSave.PerformClick()
                   Dim e As New EditWO
                   e.WOID = Ui.Rows("Autoparts.mdb", "SELECT ID FROM ServiceWorkOrders WHERE WorkOrderNo = '0905005'").Rows(0)(0)
                   e.Show()
                   PrintsOnPages(e.ButtonPrint)
               End Sub)
    End Sub

    ' The totals: parts at cost plus the parts markup unless "Do not mark up", labour at the labour
    ' rate plus the labour markup unless "Do not mark up labour" (which drops the labour lines
    ' priced before), cost at the plain rate, taxes on the subtotal; every line is saved.
    <Fact>
    Public Sub OrderTotalsUseMarkupsAndLabourRate()
        Ui.Run(Sub()
                   SetDataPath()
                   Dim o As New CreateOrder
                   o.Show()
                   ' 90.00 is the default rate with labour markup on; checking the box later drops
                   ' it to the plain 75.00.
                   Assert.Equal("90.00", o.TextBoxRate.Text)
                   o.FName.Text = "Tom" : o.LName.Text = "Totals" : o.Address.Text = "2 Sum St" : o.City.Text = "Red Deer" : o.ZIP.Text = "T4N 1A1" : o.HomePhone.Text = "403-555-0122"
                   o.Year.Text = "2010" : o.Make.Text = "Toyota" : o.Model.Text = "Corolla"
                   o.WorkOrderNo.Text = "0904004"
                   QueuePart("P1", "2", "10.00", False)
                   o.ButtonAdd.PerformClick()
                   QueuePart("P2", "1", "5.00", True)
                   o.ButtonAdd.PerformClick()
                   QueueLabour("1")
                   o.ButtonAddLabour.PerformClick()
                   ' Checking "Do not mark up labour" empties ListView2, which removes the 1 h
                   ' line priced at 90.00. The 1.5 h line added next is priced at 75.00.
                   o.CheckBoxMarkup.Checked = True
                   Assert.Equal("75.00", o.TextBoxRate.Text)
                   Assert.Equal(0, o.ListView2.Items.Count)
                   QueueLabour("1.5")
                   o.ButtonAddLabour.PerformClick()
                   ' a line of 1.25 h, shown as 1.3, added and deleted again leaves the totals as they were
                   QueueLabour("1.25")
                   o.ButtonAddLabour.PerformClick()
                   Ui.Answer("Yes")
                   o.ButtonDeleteLabour.PerformClick()
                   QueueMisc("10")
                   o.ButtonAddMisc.PerformClick()
                   ' parts 2 x 12.00 + 5.00, labour 1.5 h x 75.00, misc 10.00 = 151.50; GST 5 % = 7.58
                   Assert.Equal("29.00", o.PartsTotal.Text)
                   Assert.Equal("151.50", o.Total.Text)
                   ' 5 % of 151.50 is 7.575, rounded to 7.58, and 151.50 + 7.58 gives 159.08.
                   Assert.Equal("159.08", o.GrandTotal.Text)
                   o.ButtonSave.PerformClick()

                   Dim wo As DataRow = Ui.Rows("Autoparts.mdb", "SELECT * FROM ServiceWorkOrders WHERE WorkOrderNo = '0904004'").Rows(0)
                   ' PartsCost is at cost: 2 x 10.00 + 5.00 = 25. PartsProfit is the markup only,
                   ' 24 - 20 = 4, because P2 has none.
                   Assert.Equal(25D, CDec(wo("PartsCost")))
                   Assert.Equal(4D, CDec(wo("PartsProfit")))
                   ' LabourCost is 1.5 h at the plain 75.00, which is 112.50. With no labour
                   ' markup, LabourProfit is 0.
                   Assert.Equal(112.5D, CDec(wo("LabourCost")))
                   Assert.Equal(0D, CDec(wo("LabourProfit")))
                   Assert.Equal(159.08D, CDec(wo("GrandTotal")))
                   ' ORDER BY Code makes P1 row 0 and P2 row 1. Two rows confirm that both parts
                   ' were saved.
                   Dim parts As DataTable = Ui.Rows("Autoparts.mdb", "SELECT Code, PartsCost, PartsPrice, TotalPrice FROM WOItems WHERE WorkOrderID = ? ORDER BY Code", wo("ID"))
                   Assert.Equal(2, parts.Rows.Count)
                   Assert.Equal(12D, CDec(parts.Rows(0)("PartsPrice")))
                   Assert.Equal(10D, CDec(parts.Rows(0)("PartsCost")))
                   Assert.Equal("P2", parts.Rows(1)("Code"))
                   ' P2 was added with "Do not mark up", so its TotalPrice equals its cost: 1 x
                   ' 5.00.
                   Assert.Equal(5D, CDec(parts.Rows(1)("TotalPrice")))
               End Sub)
    End Sub
End Class
