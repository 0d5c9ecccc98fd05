Imports System.Linq
Imports ElraVex

''' <summary>
''' Each test opens a form through a main-window menu item, drives its controls from an OnDialog
''' handler, then checks the rows in vehicles.mdb and the messages shown. The handler is registered
''' before the menu click, so its steps run when the form appears, and the assertions after the
''' click read what it left behind.
''' </summary>
Public Class WarrantyTests

    ' A plan as the Warranty form saves it: flags, additional items and its coverage lines.
    Private Shared Function AddPlan(ByVal company As String, ByVal plan As String, ByVal ParamArray coverages() As String) As Long
        ' The INSERT and last_insert_rowid() run as one batch, so cell (0)(0) of the result is the
        ' new plan's ID. ABS and towing are always stored as 1 and additional1 as 'Windshield'.
        ' BrowseAndDeleteAPlan relies on this when it expects "ABS Brakes, Towing Allowance" to be
        ' ticked.
        Dim id As Long = Ui.Rows("vehicles.mdb", "INSERT INTO Warranty (Company, warrantyplan, ABS, towing, additional1) VALUES (?, ?, 1, 1, 'Windshield'); SELECT last_insert_rowid()", company, plan).Rows(0)(0)
        For Each c As String In coverages
            ' Every coverage line gets a cost of 400, which the options list shows as "$400.00".
            Ui.Rows("vehicles.mdb", "INSERT INTO WarrantyCoverages (WarrantyID, Coverage, Cost) VALUES (?, ?, 400)", id, c)
        Next
        Return id
    End Function

    ''' <summary>
    ''' The arguments are combo indexes, not values. In these tests, months 3 with kms 4 gives "12
    ''' months / 20,000 kms", and months 5 with kms 0 gives "24 months / Unlimited kms". The cost is
    ''' typed as text and may carry a thousands comma: "1,900" is stored as 1900.
    ''' </summary>
    Private Shared Sub AddCoverage(ByVal f As Warranty, ByVal months As Integer, ByVal kms As Integer, ByVal cost As String)
        f.ComboBoxCoverageMonths.SelectedIndex = months
        f.ComboBoxCoveragekms.SelectedIndex = kms
        f.TextBoxCost.Text = cost
        f.ButtonAddCoverage.PerformClick()
    End Sub

    ' Warranty > Add New Option: the ticked items land in their own columns, each coverage option
    ' (with its zero-deductible surcharge) in WarrantyCoverages under the new plan's ID.
    <Fact>
    Public Sub DefineANewPlan()
        Ui.Run(Sub()
                   Dim w = Ui.MainWindow()
                   Ui.OnDialog(Sub(f)
                                   Dim x As Warranty = f
                                   x.TextBoxCompany.Text = "Northern Shield"
                                   x.ComboBoxwarranty.SelectedItem = "Powertrain"
                                   ' Indexes 0, 12 and 32 are the options that end up in the AWD,
                                   ' engine and tvvideo columns.
                                   x.WarrantyOptions.SetItemChecked(0, True)
                                   x.WarrantyOptions.SetItemChecked(12, True)
                                   x.WarrantyOptions.SetItemChecked(32, True)
                                   x.TextBoxadditional1.Text = "Rust proofing"
                                   ' With Zero ticked and an amount of 150, the first line is
                                   ' stored as 500 + 150 = 650 with "(Zero Deductible)" added to
                                   ' its text. The second line is expected at a plain 1900 with no
                                   ' label.
                                   x.CheckBoxZero.Checked = True
                                   x.TextBoxamt.Text = "150"
                                   AddCoverage(x, 3, 4, "500")
                                   AddCoverage(x, 5, 0, "1,900")
                                   x.ButtonSave.PerformClick()
                                   x.Close()
                               End Sub)
                   w.MenuItemNewWarranty.PerformClick()
                   ' Single() fails the test if the save wrote no row for this company or more
                   ' than one.
                   Dim plan = Ui.Rows("vehicles.mdb", "SELECT * FROM Warranty WHERE Company = 'Northern Shield'").Rows.Cast(Of DataRow).Single()
                   Assert.Equal("Powertrain", plan("warrantyplan"))
                   ' This keeps only the columns that hold Boolean True, in table column order.
                   ' The result must be exactly the three ticked options, so ABS and towing must
                   ' stay false here.
                   Assert.Equal({"AWD", "engine", "tvvideo"}, plan.Table.Columns.Cast(Of DataColumn).Where(Function(c) TypeOf plan(c) Is Boolean AndAlso CBool(plan(c))).Select(Function(c) c.ColumnName))
                   Assert.Equal("Rust proofing", plan("additional1"))
                   ' ORDER BY Cost gives a fixed order to compare. CDec makes the cost print as
                   ' 650 or 1900, however it is stored.
                   Dim lines = Ui.Rows("vehicles.mdb", "SELECT Coverage, Cost FROM WarrantyCoverages WHERE WarrantyID = ? ORDER BY Cost", plan("ID")).Rows.Cast(Of DataRow).Select(Function(r) r(0) & " = " & CDec(r(1))).ToList()
                   Assert.Equal({"12 months / 20,000 kms  (Zero Deductible) = 650", "24 months / Unlimited kms = 1900"}, lines)
               End Sub)
    End Sub

    ' Warranty > Warranty Options: a company's plans, a plan's ticked items and coverage options;
    ' Delete removes the plan and its coverage lines.
    <Fact>
    Public Sub BrowseAndDeleteAPlan()
        Ui.Run(Sub()
                   ' Both plans share one company. Silver is inserted first and is expected at
                   ' index 0 of the plan list, with Bronze at index 1.
                   Dim silver = AddPlan("Harbour Care", "Silver", "36 months / 60,000 kms")
                   Dim bronze = AddPlan("Harbour Care", "Bronze", "12 months / 20,000 kms")
                   Dim w = Ui.MainWindow()
                   ' These strings are filled inside the dialog handler and read only after the
                   ' menu click returns.
                   Dim plans, ticked, coverages As String
                   Ui.OnDialog(Sub(f)
                                   Dim o As WarrantyOptions = f
                                   o.ComboBoxCompany.SelectedItem = "Harbour Care"
                                   ' The plan combo is data-bound, so its items are DataRowView
                                   ' rows and the plan name is read from the warrantyplan column.
                                   plans = String.Join(", ", o.ComboBoxPlan.Items.Cast(Of DataRowView).Select(Function(r) r("warrantyplan")))
                                   o.ComboBoxPlan.SelectedIndex = 0
                                   ' Index 0 is Silver, so the ticked items come from AddPlan's
                                   ' ABS and towing flags.
                                   ticked = String.Join(", ", o.CheckedListBox1.CheckedItems.Cast(Of String))
                                   coverages = String.Join(", ", o.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & " " & i.SubItems(1).Text))
                                   ' Selecting index 1 makes Bronze the target of Delete.
                                   o.ComboBoxPlan.SelectedIndex = 1
                                   o.ButtonDelete.PerformClick()
                                   o.Close()
                               End Sub)
                   w.MenuItemwarrantyOptions.PerformClick()
                   Assert.Equal("Silver, Bronze", plans)
                   Assert.Equal("ABS Brakes, Towing Allowance", ticked)
                   Assert.Equal("36 months / 60,000 kms $400.00", coverages)
                   Assert.Contains("Warranty Plan Deleted.", Ui.Messages)
                   Assert.Equal(0, Ui.Rows("vehicles.mdb", "SELECT * FROM Warranty WHERE ID = ?", bronze).Rows.Count)
                   Assert.Equal(0, Ui.Rows("vehicles.mdb", "SELECT * FROM WarrantyCoverages WHERE WarrantyID = ?", bronze).Rows.Count)
                   ' Silver still has its one coverage line, so Delete removed only the selected
                   ' plan's lines.
                   Assert.Equal(1, Ui.Rows("vehicles.mdb", "SELECT * FROM WarrantyCoverages WHERE WarrantyID = ?", silver).Rows.Count)
               End Sub)
    End Sub

    ' Warranty Options > Edit: the plan row is updated and its coverage lines replaced by the list.
    <Fact>
    Public Sub EditAPlan()
        Ui.Run(Sub()
                   ' The plan starts with two coverage lines at 400 each. Its ABS and towing flags
                   ' are set by AddPlan.
                   Dim id = AddPlan("Prairie Plans", "Gold", "12 months / 20,000 kms", "24 months / 40,000 kms")
                   Dim w = Ui.MainWindow()
                   Ui.OnDialog(Sub(f)
                                   Dim o As WarrantyOptions = f
                                   o.ComboBoxCompany.SelectedItem = "Prairie Plans"
                                   o.ComboBoxPlan.SelectedIndex = 0
                                   ' This second handler is set up before ButtonEdit is clicked,
                                   ' so it catches the WarrantyEdit form that the Edit click
                                   ' opens.
                                   Ui.OnDialog(Sub(g)
                                                   Dim e As WarrantyEdit = g
                                                   e.TextBoxWarranty.Text = "Gold Plus"
                                                   ' Unticking index 1 clears ABS and ticking index 12
                                                   ' sets engine. Towing is untouched and stays true,
                                                   ' giving {False, True, True} below.
                                                   e.WarrantyOptions.SetItemChecked(1, False)
                                                   e.WarrantyOptions.SetItemChecked(12, True)
                                                   ' List item 0 is the "12 months / 20,000 kms" line.
                                                   ' It is expected to be gone after Update, leaving
                                                   ' the 24-month line at 400.
                                                   e.ListView1.Items(0).Selected = True
                                                   e.ButtonRemove.PerformClick()
                                                   ' Months 9 with kms 20 gives "60 months / 105,000
                                                   ' kms". "1,200" is stored as 1200.
                                                   e.ComboBoxCoverageMonths.SelectedIndex = 9
                                                   e.ComboBoxCoveragekms.SelectedIndex = 20
                                                   e.TextBoxCost.Text = "1,200"
                                                   e.ButtonAddCoverage.PerformClick()
                                                   e.ButtonUpdate.PerformClick()
                                                   e.Close()
                                               End Sub)
                                   o.ButtonEdit.PerformClick()
                                   o.Close()
                               End Sub)
                   w.MenuItemwarrantyOptions.PerformClick()
                   Assert.Contains("Warranty Plan Updated", Ui.Messages)
                   Dim plan = Ui.Rows("vehicles.mdb", "SELECT warrantyplan, ABS, engine, towing FROM Warranty WHERE ID = ?", id).Rows(0)
                   ' ItemArray is compared value by value, so each column must hold the Boolean,
                   ' not 0 or 1.
                   Assert.Equal({"Gold Plus", False, True, True}, plan.ItemArray)
                   Dim lines = Ui.Rows("vehicles.mdb", "SELECT Coverage, Cost FROM WarrantyCoverages WHERE WarrantyID = ? ORDER BY Cost", id).Rows.Cast(Of DataRow).Select(Function(r) r(0) & " = " & CDec(r(1))).ToList()
                   Assert.Equal({"24 months / 40,000 kms = 400", "60 months / 105,000 kms = 1200"}, lines)
               End Sub)
    End Sub

    ' A plan the database refuses is not saved, and none of its coverage lines are written (under
    ' the ID of the plan saved before it or any other).
    <Fact>
    Public Sub AFailedPlanSaveLeavesNoCoverages()
        Ui.Run(Sub()
                   ' The trigger aborts only inserts for 'Refused Co'. Its 'plan refused' text is
                   ' what the test later looks for in the messages.
                   Ui.Rows("vehicles.mdb", "CREATE TRIGGER IF NOT EXISTS refuse_plan BEFORE INSERT ON Warranty WHEN NEW.Company = 'Refused Co' BEGIN SELECT RAISE(ABORT, 'plan refused'); END")
                   Dim w = Ui.MainWindow()
                   Ui.OnDialog(Sub(f)
                                   Dim x As Warranty = f
                                   ' A plan is saved first so that an earlier plan ID exists. The
                                   ' refused plan's coverage must not be attached to that ID.
                                   x.TextBoxCompany.Text = "Coastal Guard"
                                   x.ComboBoxwarranty.SelectedItem = "Basic"
                                   x.WarrantyOptions.SetItemChecked(6, True)
                                   AddCoverage(x, 0, 1, "100")
                                   x.ButtonSave.PerformClick()
                                   ' The second plan is entered on the same open form, ticking the
                                   ' same option and adding a 777 coverage.
                                   x.TextBoxCompany.Text = "Refused Co"
                                   x.ComboBoxwarranty.SelectedItem = "Basic"
                                   x.WarrantyOptions.SetItemChecked(6, True)
                                   AddCoverage(x, 9, 19, "777")
                                   x.ButtonSave.PerformClick()
                                   x.Close()
                               End Sub)
                   w.MenuItemNewWarranty.PerformClick()
                   ' The database's abort text has to appear in a message shown to the user.
                   Assert.Contains(Ui.Messages, Function(m) m.Contains("plan refused"))
                   Dim saved = Ui.Rows("vehicles.mdb", "SELECT ID FROM Warranty WHERE Company = 'Coastal Guard'").Rows(0)(0)
                   Assert.Equal(1, Ui.Rows("vehicles.mdb", "SELECT * FROM WarrantyCoverages WHERE WarrantyID = ?", saved).Rows.Count)
                   ' No row with cost 777 exists under any plan ID.
                   Assert.Equal(0, Ui.Rows("vehicles.mdb", "SELECT * FROM WarrantyCoverages WHERE Cost = 777").Rows.Count)
               End Sub)
    End Sub

    ' A new plan name joins the list once its plan is saved: not on a save the checks refuse, and
    ' not again when a listed plan is saved next.
    <Fact>
    Public Sub ANewPlanNameIsListedOnceSaved()
        Ui.Run(Sub()
                   Dim w = Ui.MainWindow()
                   Dim refused, saved, after As String()
                   Ui.OnDialog(Sub(f)
                                   Dim x As Warranty = f
                                   ' The lambda reads the combo items each time it is called, so
                                   ' each variable holds the list as it stood at that moment.
                                   Dim names = Function() x.ComboBoxwarranty.Items.Cast(Of String).ToArray()
                                   x.TextBoxCompany.Text = "Lakeshore Plans"
                                   ' ButtonAdd lets a new plan name be typed into TextBoxWarranty
                                   ' instead of picked from the combo.
                                   x.ButtonAdd.PerformClick()
                                   x.TextBoxWarranty.Text = "Platinum"
                                   ' Both presses come before any option is ticked or coverage
                                   ' added, and the list read next must still lack Platinum.
                                   x.ButtonSave.PerformClick()
                                   x.ButtonSave.PerformClick()
                                   refused = names()
                                   x.WarrantyOptions.SetItemChecked(2, True)
                                   AddCoverage(x, 2, 2, "300")
                                   x.ButtonSave.PerformClick()
                                   saved = names()
                                   ' Picking a name already listed and saving must not add
                                   ' Platinum a second time.
                                   x.ComboBoxwarranty.SelectedItem = "Basic"
                                   x.WarrantyOptions.SetItemChecked(2, True)
                                   AddCoverage(x, 2, 2, "200")
                                   x.ButtonSave.PerformClick()
                                   after = names()
                                   x.Close()
                               End Sub)
                   w.MenuItemNewWarranty.PerformClick()
                   ' These are the plan names the form lists before any new name is added, in this
                   ' order.
                   Dim listed = {"Basic", "Bumper to Bumper", "Powertrain", "Supplementary", "Option Plan"}
                   Assert.Equal(listed, refused)
                   Assert.Equal(listed.Concat({"Platinum"}), saved)
                   Assert.Equal(saved, after)
                   ' Only two rows were saved, ordered by ID: the Platinum plan first, then the
                   ' Basic plan.
                   Assert.Equal({"Platinum", "Basic"}, Ui.Rows("vehicles.mdb", "SELECT warrantyplan FROM Warranty WHERE Company = 'Lakeshore Plans' ORDER BY ID").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
               End Sub)
    End Sub
End Class
