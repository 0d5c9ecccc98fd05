Imports System.Collections.Generic
Imports System.Linq
Imports System.Diagnostics
Imports DigitalPartsManagerPlus

Public Class PartsTests

    ' The Parts Manager's main window, as the program starts it behind its trial check.
    Private Shared Function Start() As ServiceAndParts
        ' Clearing the data folder first means the later check that it equals the test data folder
        ' shows the window itself set it, and did not inherit it from an earlier test.
        Module1.dataPath = Nothing
        Dim w As New ServiceAndParts
        ' Show, unlike ShowDialog, returns at once, so the caller can go on to click the window's
        ' menus and buttons while it stays open.
        w.Show()
        Return w
    End Function

    ' The next modal form goes to handler once it has finished showing (Mono enables some of its
    ' controls only after Load).
    Private Shared Sub OnForm(ByVal handler As Action(Of Form))
        Ui.OnDialog(Sub(f)
                        ' The pause comes before the handler, so the form's Load work has run and
                        ' its controls are enabled before the handler types into them or clicks
                        ' them.
                        Ui.Pump(300)
                        handler(f)
                    End Sub)
    End Sub

    Private Shared Function NewPart(ByVal partNo As String, ByVal qty As Integer, ByVal cost As Decimal) As Long
        ' The insert and last_insert_rowid run as one batch, so the first cell of the result is
        ' the new row's ID. List price is twice the cost and total cost is quantity times cost;
        ' for example, 5 at 2.50 stores 12.50. Each call adds a new row, so callers pick part
        ' numbers that no other test uses.
        Return Ui.Rows("Autoparts.mdb", "INSERT INTO parts (PartNumber, Description, Category, Quantity, UnitCost, ListPrice, TotalCost, Supplier) VALUES (?, ?, 'Brakes', ?, ?, ?, ?, 'Acme Parts'); SELECT last_insert_rowid()",
                       partNo, "Part " & partNo, qty, cost, cost * 2, qty * cost).Rows(0)(0)
    End Function

    Private Shared Function NewVendor(ByVal name As String) As Long
        ' Only the name varies; every other column is a fixed value. The new vendor's ID comes
        ' back the same way as in NewPart.
        Return Ui.Rows("Autoparts.mdb", "INSERT INTO vendor (Name, Address, City, Province, AreaCode, Contact, Phone) VALUES (?, '9 Depot St', 'Regina', 'SK', 'S4P 1A1', 'Vic', '306-555-0100'); SELECT last_insert_rowid()", name).Rows(0)(0)
    End Function

    ' The main window sets the data folder from path.txt, and its "open an existing work order"
    ' entry finds the order by the number printed on it and opens EditWO on its ID; Tools > Options
    ' is ElraVex's Options dialog.
    <Fact>
    Public Sub MainWindowReadsTheDataFolderAndOpensAWorkOrderByNumber()
        Ui.Run(Sub()
                   ' The work order is inserted directly with a known printed number, and its row
                   ' ID is kept to compare with the ID the editor is opened on.
                   Dim id As Long = Ui.Rows("Autoparts.mdb", "INSERT INTO ServiceWorkOrders (WorkOrderNo, WODate, StartDate, CloseDate, PickUpDate, PickUpTime, WOStatus, WOType) VALUES ('0090001', '2024-03-01 00:00:00', '2024-03-01 00:00:00', '2024-03-02 00:00:00', '2024-03-02 00:00:00', '2024-03-02 16:00:00', 'None', 'Work Order'); SELECT last_insert_rowid()").Rows(0)(0)
                   Dim w As ServiceAndParts = Start()
                   Assert.Equal(Ui.DataDir, Module1.dataPath)
                   Dim opened As Integer = 0
                   ' The two handlers are registered in the order the dialogs appear: the number
                   ' prompt first, then EditWO, which opens once the prompt is accepted.
                   OnForm(Sub(f)
                                   ' The number goes into the prompt's first text box, and its
                                   ' accept button submits it as pressing Enter would.
                                   f.Controls.OfType(Of TextBox)().First().Text = "0090001"
                                   f.AcceptButton.PerformClick()
                               End Sub)
                   OnForm(Sub(f)
                                   ' Only the ID is copied out; the assertion comes after the menu
                                   ' click returns, once both dialogs have closed.
                                   opened = CType(f, EditWO).WOID
                                   f.Close()
                               End Sub)
                   w.MenuOpenWO.PerformClick()
                   ' The work order's ID comes back as a Long and WOID is compared as an Integer,
                   ' so it is narrowed first.
                   Assert.Equal(CInt(id), opened)
                   Dim options As String = ""
                   OnForm(Sub(f)
                              ' The dialog is identified by its full type name, so the test needs
                              ' no reference to the type that shows it.
                              options = f.GetType().FullName
                              f.Close()
                          End Sub)
                   w.MenuItem6.PerformClick()
                   Assert.Equal("ElraVex.Options", options)
               End Sub)
    End Sub

    ' Tools > Calculator starts calc.exe from the PATH (stubs/calc.exe, which runs xcalc); Help
    ' Topics looks for DPPHelp.chm beside the program, which the repository does not hold.
    <Fact>
    Public Sub CalculatorStartsAndHelpReportsTheMissingHelpFile()
        Ui.Run(Sub()
                   ' A function rather than a list, so each call takes a fresh snapshot of the
                   ' running processes.
                   Dim calculators As Func(Of IEnumerable(Of Process)) = Function() Process.GetProcesses().Where(Function(p) p.ProcessName.EndsWith("xcalc"))
                   ' Calculators already running before the click are excluded, so only the one
                   ' this click starts is counted.
                   Dim before As List(Of Integer) = calculators().Select(Function(p) p.Id).ToList()
                   Dim w As ServiceAndParts = Start()
                   w.MenuCalculator.PerformClick()
                   ' Starting a process is not immediate, so the test pumps for a while before
                   ' looking for the new one.
                   Ui.Pump(1500)
                   Dim started As List(Of Process) = calculators().Where(Function(p) Not before.Contains(p.Id)).ToList()
                   ' The new calculators are killed before the count is asserted, so a failing
                   ' count still leaves no stray windows behind.
                   For Each p As Process In started
                       p.Kill()
                   Next
                   Assert.Equal(1, started.Count)
                   w.MenuHelpTopics.PerformClick()
                   ' Comparing with a one-element array requires exactly one message box, with
                   ' exactly this text.
                   Assert.Equal({"Help file not found"}, Ui.Messages)
               End Sub)
    End Sub

    ' Parts Inventory > Add Record: a part saved in AddParts is in the inventory's list and table.
    <Fact>
    Public Sub AddAPartThroughAddPartsAndFindItInTheInventory()
        Ui.Run(Sub()
                   ' The vendor must exist before AddParts opens, since the part is saved with
                   ' this vendor's name.
                   NewVendor("Acme Parts")
                   ' Starts as False, so if the handler never runs, Assert.True fails instead of
                   ' passing by default.
                   Dim listed As Boolean = False
                   OnForm(Sub(f)
                                   Dim inv As Inventoryform = f
                                   OnForm(Sub(g)
                                                   Dim a As AddParts = g
                                                   a.PartNo.Text = "P-ADD-1"
                                                   a.Description.Text = "Brake pad set"
                                                   a.Category.Text = "Brakes"
                                                   a.Make.Text = "Ford"
                                                   a.Model.Text = "Focus"
                                                   a.Vendor.Text = "Acme Parts"
                                                   a.UnitCost.Text = "12.50"
                                                   a.ListPrice.Text = "25.00"
                                                   a.Qty.Value = 3
                                                   ' The saved part gets quantity 3 at 12.50, which the
                                                   ' table check below expects as a total of 37.50.
                                                   a.ButtonSave.PerformClick()
                                                   a.Close()
                                               End Sub)
                                   ' The inventory's Add button opens AddParts modally; the nested
                                   ' handler fills it in and closes it, and the list is read once
                                   ' the click returns.
                                   inv.ButtonAdd.PerformClick()
                                   listed = inv.ListBox1.Items.Contains("P-ADD-1")
                                   inv.Close()
                               End Sub)
                   ' The main window's Inventory button shows Inventoryform modally, which sets
                   ' off the handler chain above; every captured value is final once this click
                   ' returns.
                   Start().ButtonInventory.PerformClick()
                   ' Assert.Contains over the message list needs one message box whose whole text
                   ' is this.
                   Assert.Contains("Saved new record", Ui.Messages)
                   Assert.True(listed)
                   Dim part As DataRow = Ui.Rows("Autoparts.mdb", "SELECT * FROM parts WHERE PartNumber = 'P-ADD-1'").Rows(0)
                   Assert.Equal(3L, part("Quantity"))
                   ' 3 units at 12.50 give a total cost of 37.50.
                   Assert.Equal(37.5D, CDec(part("TotalCost")))
               End Sub)
    End Sub

    ' Edit Record opens a part with more on hand than its boxes first allowed (100) and saves it;
    ' Delete Record removes the part picked in the list view, not the one listed before it.
    <Fact>
    Public Sub EditAndDeleteAPart()
        Ui.Run(Sub()
                   NewPart("P-ED-0", 1, 1D)
                   ' A second part with 150 on hand is listed after P-ED-0, so a delete that acted
                   ' on the entry before the selection would remove the wrong part.
                   NewPart("P-ED-1", 150, 1D)
                   Dim shownQty As Decimal
                   Dim savedNotes As String = ""
                   OnForm(Sub(f)
                              Dim inv As Inventoryform = f
                              ' Selecting the part in the list box makes it the one Edit opens.
                              inv.ListBox1.SelectedIndex = inv.ListBox1.Items.IndexOf("P-ED-1")
                              OnForm(Sub(g)
                                         Dim ed As EditRecord = g
                                         ' Reading the quantity box shows whether it holds 150 or
                                         ' was capped below the part's real stock.
                                         shownQty = ed.Qty.Value
                                         ed.Notes.Text = "shelf 4"
                                         ed.ButtonSave.PerformClick()
                                         ed.Close()
                                     End Sub)
                              inv.ButtonEdit.PerformClick()
                              ' Notes are read from the table while the inventory is still open,
                              ' to show that Save wrote them.
                              savedNotes = Ui.Rows("Autoparts.mdb", "SELECT Notes FROM parts WHERE PartNumber = 'P-ED-1'").Rows(0)(0)
                              ' The second tab holds the grid. The pause lets it fill before a row
                              ' is picked by its part number.
                              inv.TabControl1.SelectedIndex = 1
                              Ui.Pump(300)
                              Ui.PickRow(inv.DataGrid1, "PartNumber = 'P-ED-1'")
                              inv.ButtonDelete.PerformClick()
                              inv.Close()
                          End Sub)
                   Dim w As ServiceAndParts = Start()
                   w.ButtonInventory.PerformClick()
                   ' The box shows the full 150 on hand.
                   Assert.Equal(150D, shownQty)
                   Assert.Equal("shelf 4", savedNotes)
                   Assert.Equal(0, Ui.Rows("Autoparts.mdb", "SELECT * FROM parts WHERE PartNumber = 'P-ED-1'").Rows.Count)
                   ' The part listed before the deleted one must survive.
                   Assert.Equal(1, Ui.Rows("Autoparts.mdb", "SELECT * FROM parts WHERE PartNumber = 'P-ED-0'").Rows.Count)
               End Sub)
    End Sub

    ' Check in adds to the quantity and the total cost and logs PartsIn; check out of more than is
    ' on hand is refused; check out takes them off and logs PartsOut; the Parts In/Out report
    ' shows both movements.
    <Fact>
    Public Sub CheckPartsInAndOutKeepsQuantityAndTotalCost()
        Ui.Run(Sub()
                   ' Starting stock is 5 at 2.50, a total of 12.50.
                   NewPart("P-IO-1", 5, 2.5D)
                   ' Declared without values; each gets one only if the report handler runs.
                   Dim reportIn, reportOut As String
                   OnForm(Sub(f)
                                   Dim inv As Inventoryform = f
                                   ' The third tab holds the check-in and check-out controls, and
                                   ' the part list selection decides which part they act on.
                                   inv.TabControl1.SelectedIndex = 2
                                   inv.ListBox1.SelectedIndex = inv.ListBox1.Items.IndexOf("P-IO-1")
                                   inv.UnitsUpDown.Value = 3
                                   ' Checking in 3 gives 8 on hand and a total of 12.50 + 3 × 2.50
                                   ' = 20.00.
                                   inv.ButtonAddIn.PerformClick()
                                   inv.UnitsOutUpDown.Value = 9
                                   ' Asking for 9 when only 8 are on hand must be refused, which
                                   ' produces the stock message checked below.
                                   inv.ButtonRemoveOut.PerformClick()
                                   inv.UnitsOutUpDown.Value = 4
                                   ' Checking out 4 leaves 4 on hand, and the total drops to 4 ×
                                   ' 2.50 = 10.00.
                                   inv.ButtonRemoveOut.PerformClick()
                                   OnForm(Sub(g)
                                                   Dim r As Report = g
                                                   ' Each report's first row is flattened into
                                                   ' pipe-joined cells, so a single string can be
                                                   ' checked.
                                                   reportIn = String.Join("|", r.ListViewIn.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text))
                                                   reportOut = String.Join("|", r.ListViewOut.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text))
                                                   r.Close()
                                               End Sub)
                                   inv.ButtonInOut.PerformClick()
                                   inv.Close()
                               End Sub)
                   Start().ButtonInventory.PerformClick()
                   ' The expected text has two spaces on each side of the count, matching the
                   ' message exactly.
                   Assert.Contains("You only have  8  in stock", Ui.Messages)
                   Dim part As DataRow = Ui.Rows("Autoparts.mdb", "SELECT * FROM parts WHERE PartNumber = 'P-IO-1'").Rows(0)
                   Assert.Equal(4L, part("Quantity"))
                   Assert.Equal(10D, CDec(part("TotalCost")))
                   Assert.Equal(3L, Ui.Rows("Autoparts.mdb", "SELECT Quantity FROM PartsIn WHERE PartNumber = 'P-IO-1'").Rows(0)(0))
                   Assert.Equal(4L, Ui.Rows("Autoparts.mdb", "SELECT Quantity FROM PartsOut WHERE PartNumber = 'P-IO-1'").Rows(0)(0))
                   ' Only the end of each row is checked: part number, description and quantity
                   ' moved.
                   Assert.EndsWith("P-IO-1|Part P-IO-1|3", reportIn)
                   Assert.EndsWith("P-IO-1|Part P-IO-1|4", reportOut)
               End Sub)
    End Sub

    ' Vendors, in one window: New adds a vendor, Edit loads the vendor picked into EditVendor and
    ' saves the change, Delete removes the vendor picked; a vendor listed before it stays.
    <Fact>
    Public Sub AddEditAndDeleteAVendor()
        Ui.Run(Sub()
                   ' A vendor that exists beforehand must still be there after the picked vendor
                   ' is deleted.
                   NewVendor("Vendor Kept Co")
                   Dim loaded As String = ""
                   Dim rows As DataTable = Nothing
                   OnForm(Sub(f)
                              Dim v As Vendors = f
                              OnForm(Sub(g)
                                         Dim a As AddVendor = g
                                         a.CName.Text = "Vendor Edit Co"
                                         a.City.Text = "Moose Jaw"
                                         ' The credit limit is typed as "500"; the edit form is
                                         ' expected to show it back as "500.00".
                                         a.CreditLimit.Text = "500"
                                         a.ButtonSave.PerformClick()
                                         a.Close()
                                     End Sub)
                              v.ButtonNew.PerformClick()
                              ' The newly added vendor is selected in the grid, so Edit and Delete
                              ' act on it and not on the vendor kept.
                              Ui.PickRow(v.DataGrid1, "Name = 'Vendor Edit Co'")
                              OnForm(Sub(g)
                                         Dim ed As EditVendor = g
                                         ' The name, city and credit limit are joined, so one
                                         ' comparison shows everything EditVendor loaded.
                                         loaded = ed.CName.Text & "/" & ed.City.Text & "/" & ed.CreditLimit.Text
                                         ed.City.Text = "Swift Current"
                                         ed.ButtonSave.PerformClick()
                                     End Sub)
                              v.ButtonEdit.PerformClick()
                              ' The vendor rows are taken before the delete, to show the edit
                              ' changed the one row instead of adding a second.
                              rows = Ui.Rows("Autoparts.mdb", "SELECT * FROM vendor WHERE Name = 'Vendor Edit Co'")
                              Ui.PickRow(v.DataGrid1, "Name = 'Vendor Edit Co'")
                              v.ButtonDelete.PerformClick()
                              v.Close()
                          End Sub)
                   Start().ButtonVendors.PerformClick()
                   Assert.Equal("Vendor Edit Co/Moose Jaw/500.00", loaded)
                   ' A single row means Save updated the vendor in place.
                   Assert.Equal(1, rows.Rows.Count)
                   Assert.Equal("Swift Current", rows.Rows(0)("City"))
                   Assert.Equal(500D, CDec(rows.Rows(0)("CreditLimit")))
                   Assert.Equal(0, Ui.Rows("Autoparts.mdb", "SELECT * FROM vendor WHERE Name = 'Vendor Edit Co'").Rows.Count)
                   Assert.Equal(1, Ui.Rows("Autoparts.mdb", "SELECT * FROM vendor WHERE Name = 'Vendor Kept Co'").Rows.Count)
               End Sub)
    End Sub

    ' The Price List, opened from the inventory: Add saves an item through AddEditPriceList, Edit
    ' loads the item picked and saves its new price, Delete removes the item picked.
    <Fact>
    Public Sub AddEditAndDeleteAPriceListItem()
        Ui.Run(Sub()
                   NewVendor("Price List Vendor")
                   ' PL-KEEP is an existing part number for the duplicate check, and it must also
                   ' survive. PL-GONE is the item to delete.
                   Ui.Rows("Autoparts.mdb", "INSERT INTO PriceList (PartNumber, Description, Category, Vendor) VALUES ('PL-KEEP', 'Kept', 'Wipers', 'Acme'), ('PL-GONE', 'Gone', 'Wipers', 'Acme')")
                   Dim loaded As String = ""
                   OnForm(Sub(f)
                              Dim inv As Inventoryform = f
                              OnForm(Sub(g)
                                         Dim p As PriceList = g
                                         OnForm(Sub(h)
                                                    Dim a As AddEditPriceList = h
                                                    a.Description.Text = "New wiper"
                                                    a.Category.Text = "Wipers"
                                                    ' The vendor combo offers vendors from the vendor
                                                    ' table, so the one inserted above can be selected
                                                    ' by name.
                                                    a.Vendor.SelectedItem = "Price List Vendor"
                                                    a.UnitCost.Text = "3"
                                                    a.ListPrice.Text = "5"
                                                    ' Save takes the focus, as a click gives it.
                                                    a.ButtonSave.Focus()
                                                    ' a part number already listed and a cost of 0 are refused
                                                    a.PartNumber.Text = "PL-KEEP"
                                                    ' This first save uses a part number already in the
                                                    ' price list, so it must be refused.
                                                    a.ButtonSave.PerformClick()
                                                    a.PartNumber.Text = "PL-NEW"
                                                    a.UnitCost.Text = "0"
                                                    ' With a new number but a cost of 0, the save must
                                                    ' still be refused.
                                                    a.ButtonSave.PerformClick()
                                                    a.UnitCost.Text = "3"
                                                    ' With a new number and a nonzero cost, the third
                                                    ' save is the one that stores the item.
                                                    a.ButtonSave.PerformClick()
                                                    a.Close()
                                                End Sub)
                                         p.ButtonAdd.PerformClick()
                                         ' The added item is picked in the grid, so Edit loads it;
                                         ' the loaded part number shows which row the editor got.
                                         Ui.PickRow(p.DataGrid1, "PartNumber = 'PL-NEW'")
                                         OnForm(Sub(h)
                                                    Dim a As AddEditPriceList = h
                                                    loaded = a.PartNumber.Text
                                                    ' Only the list price changes; the unit cost should
                                                    ' stay at 3.
                                                    a.ListPrice.Text = "9"
                                                    a.ButtonSave.PerformClick()
                                                    a.Close()
                                                End Sub)
                                         p.ButtonEdit.PerformClick()
                                         Ui.PickRow(p.DataGrid1, "PartNumber = 'PL-GONE'")
                                         p.ButtonDelete.PerformClick()
                                         p.Close()
                                     End Sub)
                              inv.ButtonPriceList.PerformClick()
                              inv.Close()
                          End Sub)
                   Start().ButtonInventory.PerformClick()
                   Assert.Equal("PL-NEW", loaded)
                   Dim added As DataTable = Ui.Rows("Autoparts.mdb", "SELECT UnitCost, ListPrice FROM PriceList WHERE PartNumber = 'PL-NEW'")
                   ' Single throws if more than one PL-NEW row exists, so the two refused saves
                   ' cannot have added rows. The pair checks cost 3 and the edited price 9.
                   Assert.Equal({3D, 9D}, {CDec(added.Rows.Cast(Of DataRow).Single()(0)), CDec(added.Rows(0)(1))})
                   Assert.Equal(0, Ui.Rows("Autoparts.mdb", "SELECT * FROM PriceList WHERE PartNumber = 'PL-GONE'").Rows.Count)
                   Assert.Equal(1, Ui.Rows("Autoparts.mdb", "SELECT * FROM PriceList WHERE PartNumber = 'PL-KEEP'").Rows.Count)
               End Sub)
    End Sub

    ' Purchase Orders > New: the next PO number, a line with a discount, tax at 7.5 %; the order is
    ' saved header and lines, and reopens in EditPO with the same tax.
    <Fact>
    Public Sub NewPurchaseOrderIsNumberedTotalledAndSaved()
        Ui.Run(Sub()
                   NewVendor("PO Vendor One")
                   NewPart("P-PO-1", 1, 20D)
                   ' The expected number is the highest ID plus one, padded to four digits: a
                   ' highest ID of 41 gives "0042", and an empty table, through IFNULL, gives
                   ' "0001".
                   Dim nextNo As String = Format(CLng(Ui.Rows("Autoparts.mdb", "SELECT IFNULL(MAX(ID), 0) FROM PurchaseOrder").Rows(0)(0)) + 1, "0000")
                   Dim shownNo, editTax, editTotal As String
                   OnForm(Sub(f)
                                   Dim list As PurchaseOrder = f
                                   OnForm(Sub(g)
                                                   Dim po As NewPO = g
                                                   ' The number NewPO shows is captured before anything
                                                   ' is saved, to compare with the expected next
                                                   ' number.
                                                   shownNo = po.LabelPONumber.Text
                                                   po.ComboVendor.SelectedItem = "PO Vendor One"
                                                   OnForm(Sub(h)
                                                                   Dim item As NewPOItem = h
                                                                   item.ComboItemNumber.SelectedItem = "P-PO-1"
                                                                   item.Qty.Value = 5
                                                                   ' A discount of 10 on 5 units at 20.00 brings the
                                                                   ' line to 90.00.
                                                                   item.Discount.Text = "10"
                                                                   item.ButtonSave.PerformClick()
                                                               End Sub)
                                                   ' The Add button opens NewPOItem modally, so the
                                                   ' handler for the line item is registered just
                                                   ' before this click.
                                                   po.ButtonAdd.PerformClick()
                                                   po.TaxPer.Text = "7.5"
                                                   po.Shipping.Text = "5.00"
                                                   po.ButtonSave.PerformClick()
                                               End Sub)
                                   list.ButtonNew.PerformClick()
                                   ' The saved order is picked in the list by its number, so Edit
                                   ' opens that order.
                                   list.ListView1.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = nextNo).Selected = True
                                   OnForm(Sub(g)
                                                   Dim ed As EditPO = g
                                                   ' The tax rate and tax amount are captured together,
                                                   ' to check how EditPO reloads and formats them.
                                                   editTax = ed.TaxPer.Text & "/" & ed.Tax.Text
                                                   editTotal = ed.Total.Text
                                                   ed.Close()
                                               End Sub)
                                   list.ButtonEdit.PerformClick()
                                   list.Close()
                               End Sub)
                   Start().ButtonPurchase.PerformClick()
                   Assert.Equal(nextNo, shownNo)
                   ' The header is looked up by the PO number the form showed, passed as a
                   ' parameter.
                   Dim header As DataRow = Ui.Rows("Autoparts.mdb", "SELECT * FROM PurchaseOrder WHERE PONumber = ?", nextNo).Rows(0)
                   ' 5 x 20.00 less 10 % = 90.00; tax 7.5 % = 6.75; shipping 5.00
                   Assert.Equal(90D, CDec(header("SubTotal")))
                   Assert.Equal(6.75D, CDec(header("TaxAmount")))
                   Assert.Equal(101.75D, CDec(header("TotalCost")))
                   ' The saved line carries the discounted 90.00, not the 100.00 before the
                   ' discount.
                   Assert.Equal(90D, CDec(Ui.Rows("Autoparts.mdb", "SELECT TotalPrice FROM POItems WHERE PONumber = ?", nextNo).Rows(0)(0)))
                   ' The rate reloads with two decimals, "7.50", next to the amount, 6.75.
                   Assert.Equal("7.50/6.75", editTax)
                   Assert.Equal("101.75", editTotal)
               End Sub)
    End Sub

    ' A purchase order whose header cannot be saved leaves no lines behind.
    <Fact>
    Public Sub NewPOWritesNoLinesWhenItsHeaderFails()
        Ui.Run(Sub()
                   NewVendor("PO Vendor Two")
                   NewPart("P-PO-2", 1, 3D)
                   ' With no main window here to set the data folder, the test sets it directly
                   ' before NewPO loads.
                   Module1.dataPath = Ui.DataDir
                   Dim po As New NewPO
                   ' The form is shown without blocking, so the test fills it in and clicks it
                   ' directly instead of through a dialog handler.
                   po.Show()
                   ' Overriding the shown number gives the order a value the trigger below can
                   ' match, so no other order is affected.
                   po.LabelPONumber.Text = "FAIL-1"
                   po.ComboVendor.SelectedItem = "PO Vendor Two"
                   OnForm(Sub(h)
                                   Dim item As NewPOItem = h
                                   item.ComboItemNumber.SelectedItem = "P-PO-2"
                                   item.Qty.Value = 1
                                   item.ButtonSave.PerformClick()
                               End Sub)
                   po.ButtonAdd.PerformClick()
                   ' The database refuses this order's header, as a full disk or a locked file would.
                   Ui.Rows("Autoparts.mdb", "CREATE TRIGGER fail1 BEFORE INSERT ON PurchaseOrder WHEN NEW.PONumber = 'FAIL-1' BEGIN SELECT RAISE(ABORT, 'header refused'); END")
                   Try
                       po.ButtonSave.PerformClick()
                   Finally
                       ' Dropping the trigger in Finally keeps it from blocking later inserts into
                       ' PurchaseOrder, even if Save throws.
                       Ui.Rows("Autoparts.mdb", "DROP TRIGGER fail1")
                   End Try
                   ' The messages are joined, since the database's text may appear as only part of
                   ' a longer message.
                   Assert.Contains("header refused", String.Join("|", Ui.Messages))
                   Assert.Equal(0, Ui.Rows("Autoparts.mdb", "SELECT * FROM PurchaseOrder WHERE PONumber = 'FAIL-1'").Rows.Count)
                   ' No lines remain for the refused order, so its lines were not written before,
                   ' or without, the header.
                   Assert.Equal(0, Ui.Rows("Autoparts.mdb", "SELECT * FROM POItems WHERE PONumber = 'FAIL-1'").Rows.Count)
               End Sub)
    End Sub

    ' Receive Order lists the orders not yet received; receiving one puts its lines into stock,
    ' logs them in PartsIn and marks the order received, so it leaves the list and cannot be
    ' received twice.
    <Fact>
    Public Sub ReceivingAnOrderAddsStockOnce()
        Ui.Run(Sub()
                   NewPart("P-RCV-1", 2, 4D)
                   ' The order is inserted as not yet received, so Receive Order lists it. Its one
                   ' line brings 6 units at 4.00.
                   Ui.Rows("Autoparts.mdb", "INSERT INTO PurchaseOrder (PONumber, PODate, Vendor, Received) VALUES ('R-0001', '2024-05-01 00:00:00', 'Acme Parts', 0)")
                   Ui.Rows("Autoparts.mdb", "INSERT INTO POItems (PONumber, PartNumber, Description, Quantity, UnitPrice, TotalPrice) VALUES ('R-0001', 'P-RCV-1', 'Part P-RCV-1', 6, 4, 24)")
                   Dim vendorShown As String = ""
                   ' Starts as True, so if the handler never runs, Assert.False fails.
                   Dim listedAfter As Boolean = True
                   OnForm(Sub(f)
                                   Dim list As ReceiveOrder = f
                                   list.ListView1.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = "R-0001").Selected = True
                                   OnForm(Sub(g)
                                                   Dim r As OrderToReceive = g
                                                   vendorShown = r.LabelVendor.Text
                                                   r.ButtonReceive.PerformClick()
                                                   r.Close()
                                               End Sub)
                                   list.ButtonReceive.PerformClick()
                                   ' The list is checked again after receiving, to see whether the
                                   ' order has dropped off it.
                                   listedAfter = list.ListView1.Items.Cast(Of ListViewItem)().Any(Function(i) i.Text = "R-0001")
                                   list.Close()
                               End Sub)
                   Start().ButtonReceive.PerformClick()
                   Assert.Equal("Acme Parts", vendorShown)
                   Assert.False(listedAfter)
                   Dim part As DataRow = Ui.Rows("Autoparts.mdb", "SELECT * FROM parts WHERE PartNumber = 'P-RCV-1'").Rows(0)
                   ' 2 on hand plus 6 received gives 8, and the total is 8.00 + 24.00 = 32.00.
                   Assert.Equal(8L, part("Quantity"))
                   Assert.Equal(32D, CDec(part("TotalCost")))
                   ' The Received column reads back as the Boolean True.
                   Assert.Equal(True, Ui.Rows("Autoparts.mdb", "SELECT Received FROM PurchaseOrder WHERE PONumber = 'R-0001'").Rows(0)(0))
                   ' One PartsIn row means the order's line was logged once.
                   Assert.Equal(1, Ui.Rows("Autoparts.mdb", "SELECT * FROM PartsIn WHERE PartNumber = 'P-RCV-1'").Rows.Count)
               End Sub)
    End Sub

    ' Parts in at a unit cost other than the part's: the total adds the units at the cost entered.
    <Fact>
    Public Sub CheckInAtANewUnitCostTotalsAtThatCost()
        Ui.Run(Sub()
                   NewPart("P-IO-2", 5, 2.5D)
                   OnForm(Sub(f)
                              Dim inv As Inventoryform = f
                              inv.TabControl1.SelectedIndex = 2
                              inv.ListBox1.SelectedIndex = inv.ListBox1.Items.IndexOf("P-IO-2")
                              ' The cost entered, 3.00, differs from the part's 2.50.
                              inv.UnitCostIn.Text = "3.00"
                              inv.UnitsUpDown.Value = 2
                              inv.ButtonAddIn.PerformClick()
                              inv.Close()
                          End Sub)
                   Start().ButtonInventory.PerformClick()
                   Dim part As DataRow = Ui.Rows("Autoparts.mdb", "SELECT * FROM parts WHERE PartNumber = 'P-IO-2'").Rows(0)
                   Assert.Equal(3D, CDec(part("UnitCost")))
                   ' The old total stays and the new units are added at the entered cost: 12.50 +
                   ' 2 × 3.00 = 18.50; the unit cost becomes 3.00.
                   Assert.Equal(18.5D, CDec(part("TotalCost")))
               End Sub)
    End Sub

    ' Listed by category, deleting the one part of a category takes the category off the list.
    <Fact>
    Public Sub DeletingTheOnlyPartOfACategoryRebuildsTheList()
        Ui.Run(Sub()
                   NewPart("P-CAT-1", 1, 1D)
                   ' The part is moved into a category of its own, so deleting it empties that
                   ' category.
                   Ui.Rows("Autoparts.mdb", "UPDATE parts SET Category = 'Solo' WHERE PartNumber = 'P-CAT-1'")
                   ' Starts as True, so if the handler never runs, Assert.False fails.
                   Dim listed As Boolean = True
                   OnForm(Sub(f)
                              Dim inv As Inventoryform = f
                              ' The Category button makes the list box show categories instead of
                              ' part numbers, so Delete acts on the category picked.
                              inv.ButtonCategory.PerformClick()
                              inv.ListBox1.SelectedIndex = inv.ListBox1.Items.IndexOf("Solo")
                              inv.ButtonDelete.PerformClick()
                              listed = inv.ListBox1.Items.Contains("Solo")
                              inv.Close()
                          End Sub)
                   Start().ButtonInventory.PerformClick()
                   Assert.Equal(0, Ui.Rows("Autoparts.mdb", "SELECT * FROM parts WHERE PartNumber = 'P-CAT-1'").Rows.Count)
                   Assert.False(listed)
               End Sub)
    End Sub

    ' An order that names a part since deleted: its other parts are still received.
    <Fact>
    Public Sub ReceivingAnOrderWithAPartNoLongerInStockReceivesTheOthers()
        Ui.Run(Sub()
                   NewPart("P-RCV-2", 2, 4D)
                   Ui.Rows("Autoparts.mdb", "INSERT INTO PurchaseOrder (PONumber, PODate, Vendor, Received) VALUES ('R-0002', '2024-05-01 00:00:00', 'Acme Parts', 0)")
                   ' The first line names a part number that has no row in parts, and it comes
                   ' before the line that does, so receiving has to get past the missing part.
                   Ui.Rows("Autoparts.mdb", "INSERT INTO POItems (PONumber, PartNumber, Description, Quantity, UnitPrice, TotalPrice) VALUES ('R-0002', 'P-GONE-2', 'Gone', 1, 1, 1), ('R-0002', 'P-RCV-2', 'Part P-RCV-2', 6, 4, 24)")
                   OnForm(Sub(f)
                              Dim list As ReceiveOrder = f
                              list.ListView1.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = "R-0002").Selected = True
                              OnForm(Sub(g)
                                         Dim r As OrderToReceive = g
                                         r.ButtonReceive.PerformClick()
                                         r.Close()
                                     End Sub)
                              list.ButtonReceive.PerformClick()
                              list.Close()
                          End Sub)
                   Start().ButtonReceive.PerformClick()
                   ' The existing part still gets its 6 units: 2 + 6 = 8.
                   Assert.Equal(8L, Ui.Rows("Autoparts.mdb", "SELECT Quantity FROM parts WHERE PartNumber = 'P-RCV-2'").Rows(0)(0))
                   Assert.Equal(1, Ui.Rows("Autoparts.mdb", "SELECT * FROM PartsIn WHERE PartNumber = 'P-RCV-2'").Rows.Count)
               End Sub)
    End Sub

    ' An inventory adjustment, processed: the part picked again shows its new quantity.
    <Fact>
    Public Sub AdjustedQuantityShowsWhenThePartIsPickedAgain()
        Ui.Run(Sub()
                   NewPart("P-ADJ-1", 5, 2D)
                   Dim shown As String = ""
                   OnForm(Sub(f)
                              Dim inv As Inventoryform = f
                              OnForm(Sub(g)
                                         Dim a As InvAdjust = g
                                         a.ComboPartNo.SelectedIndex = a.ComboPartNo.FindStringExact("P-ADJ-1")
                                         a.NewQty.Text = "9"
                                         ' The new quantity is added to the adjustment and then
                                         ' processed, which writes it to the part.
                                         a.ButtonAdd.PerformClick()
                                         a.ButtonProcess.PerformClick()
                                         ' Clearing the selection and then picking the same part
                                         ' forces a fresh selection change, so the on-hand box
                                         ' reloads instead of keeping the value shown before.
                                         a.ComboPartNo.SelectedIndex = -1
                                         a.ComboPartNo.SelectedIndex = a.ComboPartNo.FindStringExact("P-ADJ-1")
                                         shown = a.OnHand.Text
                                         a.Close()
                                     End Sub)
                              ' The Adjust menu opens InvAdjust modally; the nested handler drives
                              ' it and closes it.
                              inv.MenuAdjust.PerformClick()
                              inv.Close()
                          End Sub)
                   Start().ButtonInventory.PerformClick()
                   Assert.Equal(9L, Ui.Rows("Autoparts.mdb", "SELECT Quantity FROM parts WHERE PartNumber = 'P-ADJ-1'").Rows(0)(0))
                   Assert.Equal("9", shown)
               End Sub)
    End Sub

    ' A part whose ID is above 32767 is deleted like any other.
    <Fact>
    Public Sub DeleteAPartWithALargeID()
        Ui.Run(Sub()
                   NewPart("P-BIG-1", 1, 1D)
                   ' ID 40000 is outside the Int16 range.
                   Ui.Rows("Autoparts.mdb", "UPDATE parts SET ID = 40000 WHERE PartNumber = 'P-BIG-1'")
                   OnForm(Sub(f)
                              Dim inv As Inventoryform = f
                              inv.TabControl1.SelectedIndex = 1
                              Ui.Pump(300)
                              ' The part is picked in the grid on the second tab, so Delete uses
                              ' the ID of that row.
                              Ui.PickRow(inv.DataGrid1, "PartNumber = 'P-BIG-1'")
                              inv.ButtonDelete.PerformClick()
                              inv.Close()
                          End Sub)
                   Start().ButtonInventory.PerformClick()
                   Assert.Equal(0, Ui.Rows("Autoparts.mdb", "SELECT * FROM parts WHERE PartNumber = 'P-BIG-1'").Rows.Count)
               End Sub)
    End Sub
End Class
