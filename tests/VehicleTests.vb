Imports ElraVex
Imports System.Drawing
Imports System.IO
Imports System.Linq

' The vehicle screens: add (Form1), update/delete (Update), details (DetailView), photos (Form3,
' Image_view), expenses (Form10, ExpenseEdit), garage register (Garage), schedule (ScheduleCal,
' Schedule) and the wholesale bill (Wholesale). Settings are the shipped options.txt (markups 20 %,
' GST 5 %, default expenses 100 / 100 / 350) and dealerInfo.txt ("Your Dealership").
Public Class VehicleTests

    ' The screens are used as the administrator's log-in leaves them (Module1.accesstype 0).
    Public Sub New()
        ' xUnit builds a new instance of the class for each test, so this runs before every test
        ' and resets the shared access type that ManageTheServiceSchedule raises to 2 partway
        ' through.
        Module1.accesstype = 0
    End Sub

    ''' <summary>
    ''' The one connection string that each form under test is given, so the forms read and write
    ''' the vehicles.mdb in Ui.DataDir, the same file the assertions query through Ui.Rows.
    ''' </summary>
    Private Shared ReadOnly Property Cnn As String
        Get
            Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Ui.DataDir & "\vehicles.mdb"
        End Get
    End Property

    ' Form1 as main_window opens it.
    Private Shared Function NewForm1() As Form1
        ' The connection, data path and image directory are set before Show because a form's Load
        ' runs on its first Show and may already read the database or the directories.
        Dim f As New Form1
        f.cnn1.ConnectionString = Cnn
        f.path = Ui.DataDir
        f.imageDirectory = Ui.DataDir
        f.Show()
        Return f
    End Function

    ''' <summary>
    ''' Fills each field the add checks with valid values: a 17-character VIN, a chosen
    ''' transmission, and cost 15000 and selling 20000, which later tests use for profit (20000 -
    ''' 15000 - expenses).
    ''' </summary>
    Private Shared Sub FillCar(ByVal f As Form1, ByVal stock As String, ByVal vin As String)
        f.VIN.Text = vin
        f.Stock.Text = stock
        f.Colour.Text = "Blue"
        f.Make.Text = "Honda"
        f.Model.Text = "Civic"
        f.Year.Text = "2019"
        f.Mileage.Text = "45000"
        f.Transmission.Text = "Automatic"
        f.DriveTrain.Text = "FWD"
        f.Cylinders.Text = "4-Cylinder Engine"
        f.VehicleType.Text = "Sedan"
        f.BodyStyle.Text = "Sedan"
        f.NumDoors.Text = "4"
        f.Cost.Text = "15000.00"
        f.Selling.Text = "20000.00"
    End Sub

    ' Adds a car through Form1 (a used car's previous owner through GarageAdd; no photos) and
    ' returns its Cars.ID.
    Private Shared Function AddCar(ByVal stock As String, ByVal vin As String, ByVal used As Boolean) As Integer
        Dim f As Form1 = NewForm1()
        FillCar(f, stock, vin)
        ' The GarageAdd handler is registered before AddRecord is clicked because, for a used car,
        ' the previous-owner dialog opens while the add is running and must find its handler
        ' already waiting.
        f.RadioButtonUsed.Checked = used
        If used Then
            Ui.OnDialog(Sub(d)
                            Dim g As GarageAdd = d
                            g.textName.Text = "Pat Seller"
                            g.textAddress.Text = "1 Elm St, Calgary"
                            g.buttonSave.PerformClick()
                        End Sub)
        End If
        f.AddRecord.PerformClick()
        f.Close()
        ' Clears the messages the add produced, so a caller's assertions on Ui.Messages see only
        ' the messages of its own steps.
        Ui.Messages.Clear()
        ' The new ID is looked up by stock number, so each test must use a stock number no other
        ' row has; otherwise Rows(0) could be another car.
        Return CInt(Ui.Rows("vehicles.mdb", "SELECT ID FROM Cars WHERE StockNumber = ?", stock).Rows(0)(0))
    End Function

    ' Update as main_window opens it for car id; delivered picks the delivered cars.
    Private Shared Function NewUpdate(ByVal id As Integer, Optional ByVal delivered As Boolean = False) As Update
        ' Sets the same fields the main window sets before Show; DelFlag chooses whether the
        ' delivered cars are the set that is loaded, and carIDpassed is the car the form opens on.
        Dim u As New Update
        u.cnn1.ConnectionString = Cnn
        u.path = Ui.DataDir
        u.imageDirectory = Ui.DataDir
        u.DelFlag = delivered
        u.hasParent = True
        u.carIDpassed = id
        u.Show()
        Return u
    End Function

    ' A solid picture file of one colour.
    Private Shared Function PictureFile(ByVal name As String, ByVal colour As Color) As String
        ' The file goes in the temp directory under the given name and is overwritten on each run;
        ' the Bitmap and Graphics are disposed only after the PNG is written, so the file is
        ' complete when the path is returned.
        Dim file As String = Path.Combine(Path.GetTempPath(), name & ".png")
        Using b As New Bitmap(64, 48)
            Using g As Graphics = Graphics.FromImage(b)
                g.Clear(colour)
            End Using
            b.Save(file, System.Drawing.Imaging.ImageFormat.Png)
        End Using
        Return file
    End Function

    ' Add Vehicles from the main window: today's date is chosen, the used car's previous owner goes
    ' through GarageAdd and a photo through Form3, then the form is ready for the next car.
    <Fact>
    Public Sub AddAUsedVehicleWithItsPreviousOwnerAndAPhoto()
        Ui.Run(Sub()
                   Dim w As main_window = Ui.MainWindow()
                   ' A shared field on main_window, set before Add Vehicles is clicked so the add
                   ' runs with this value.
                   main_window.maxCar = 10000
                   Dim seen As New List(Of String)
                   ' Handlers nest: the GarageAdd and Form3 handlers are registered inside the
                   ' Form1 handler, before AddRecord, and answer the dialogs that the add opens in
                   ' turn.
                   Ui.OnDialog(Sub(d)
                                   Dim f As Form1 = d
                                   seen.Add(f.Month.Text & " " & f.Day.Text & " " & f.Yr.Text)
                                   FillCar(f, "S-ADD1", "2HGFC2F59KH000001")
                                   f.RadioButtonUsed.Checked = True
                                   Ui.OnDialog(Sub(e)
                                                   Dim g As GarageAdd = e
                                                   g.textName.Text = "Pat Seller"
                                                   g.textAddress.Text = "1 Elm St, Calgary"
                                                   g.buttonSave.PerformClick()
                                               End Sub)
                                   Ui.OnDialog(Sub(e)
                                                   Dim p As Form3 = e
                                                   p.TextFile.Text = PictureFile("add1", Color.Red)
                                                   p.ButtonAdd.PerformClick()
                                                   p.ButtonClose.PerformClick()
                                               End Sub)
                                   f.AddRecord.PerformClick()
                                   seen.Add(f.VIN.Text)
                                   f.ButtonClose.PerformClick()
                               End Sub)
                   w.ButtonAddVehicles.PerformClick()
                   ' The first entry is the date the form opens with, in month-day-year form with
                   ' September written as Sept; the second is the VIN after the save, which is
                   ' empty because the form is cleared for the next car.
                   Assert.Equal({Format(Date.Today, "MMM d yyyy").Replace("Sep ", "Sept "), ""}, seen)
                   Assert.Contains("Successfully Saved Vehicle To Database", Ui.Messages)

                   Dim car As DataRow = Ui.Rows("vehicles.mdb", "SELECT * FROM Cars WHERE StockNumber = 'S-ADD1'").Rows(0)
                   ' The dealer ID is the dealer name from dealerInfo.txt without its space.
                   Assert.Equal("YourDealership", car("DealerID"))
                   Assert.Equal(Date.Today, CDate(car("InvDate")))
                   ' The car's Expenses is the total of the three default expenses, 100 + 100 +
                   ' 350 = 550, without markup.
                   Assert.Equal(550D, CDec(car("Expenses")))
                   Dim expenses As DataTable = Ui.Rows("vehicles.mdb", "SELECT Description, LabourCost, Labour FROM Expenses WHERE CarID = ? ORDER BY ExpenseID", car("ID"))
                   Assert.Equal({"Per Vehicle Policy", "Lot Pack", "Cleanup"}, expenses.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
                   ' Labour holds the cost with the 20 % markup: 100 × 1.2 = 120 and 350 × 1.2 =
                   ' 420, in the order the lines were inserted.
                   Assert.Equal({120D, 420D, 120D}, expenses.Rows.Cast(Of DataRow).Select(Function(r) CDec(r(2))))
                   ' The Sales row uses the car's own ID as its key, and its SoldPrice starts as
                   ' the selling price of 20000.
                   Assert.Equal(20000D, CDec(Ui.Rows("vehicles.mdb", "SELECT SoldPrice FROM Sales WHERE ID = ?", car("ID")).Rows(0)(0)))
                   Assert.Equal("Pat Seller", Ui.Rows("vehicles.mdb", "SELECT PName FROM Garage WHERE CarID = ?", car("ID")).Rows(0)(0))
                   ' The photo is stored in the data directory as the VIN with the suffix _1 and a
                   ' .jpg extension; the check reads the first two bytes of that stored file, not
                   ' of the temporary source picture.
                   Dim photo() As Byte = File.ReadAllBytes(Path.Combine(Ui.DataDir, "2HGFC2F59KH000001_1.jpg"))
                   Assert.Equal({&HFF, &HD8}, photo.Take(2).Select(Function(x) CInt(x)))
               End Sub)
    End Sub

    ' A VIN of 16 characters is refused, and so is a transmission left at the text the form opens with.
    <Fact>
    Public Sub AVinOf16CharactersOrATransmissionLeftAsOpenedIsRefused()
        Ui.Run(Sub()
                   Dim f As Form1 = NewForm1()
                   ' Keeps the transmission text the form opens with, to put it back later and
                   ' show that this text counts as no selection.
                   Dim opened As String = f.Transmission.Text
                   FillCar(f, "S-VIN16", "2HGFC2F59KH00001")
                   ' The first click fails on the 16-character VIN; the second, with a
                   ' 17-character VIN, fails only on the transmission, and the assertions below
                   ' show that the VIN check passed on that second try.
                   f.AddRecord.PerformClick()
                   f.VIN.Text = "2HGFC2F59KH000013"
                   f.Transmission.Text = opened
                   f.AddRecord.PerformClick()
                   Assert.Equal(2, Ui.Messages.Count)
                   Assert.Contains("Invalid VIN Number", Ui.Messages(0))
                   Assert.Contains("Please Select a TRANSMISSION", Ui.Messages(1))
                   Assert.DoesNotContain("Invalid VIN Number", Ui.Messages(1))
                   ' Neither click saved a row, so every refused add left Cars unchanged.
                   Assert.Equal(0, Ui.Rows("vehicles.mdb", "SELECT * FROM Cars WHERE StockNumber = 'S-VIN16'").Rows.Count)
               End Sub)
    End Sub

    ' A vehicle that cannot be written to Cars gets no success message and none of the rows and
    ' dialogs that follow a save.
    <Fact>
    Public Sub AFailedSaveSaysSoAndGoesNoFurther()
        Ui.Run(Sub()
                   Dim f As Form1 = NewForm1()
                   ' The connection points at a file that is not there, so the write to Cars
                   ' fails; the used-car setting means a save that went on would have opened the
                   ' previous-owner dialog, and the single message shows that it did not.
                   f.cnn1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Ui.DataDir & "\missing.mdb"
                   FillCar(f, "S-FAIL", "2HGFC2F59KH000002")
                   f.RadioButtonUsed.Checked = True
                   f.AddRecord.PerformClick()
                   Assert.Equal({"Error Saving To Cars Database"}, Ui.Messages)
               End Sub)
    End Sub

    ' Moving on to the car from the one Update opened with, marking it sold records the buyer in its
    ' garage register row; marking it delivered then completes its Sales row.
    <Fact>
    Public Sub MarkAUsedVehicleSoldThenDelivered()
        Ui.Run(Sub()
                   ' A first car is added so that Update opens on it; Next must then reach the
                   ' used car, which shows that moving between records loads the other car.
                   Dim first As Integer = AddCar("S-SOLD0", "2HGFC2F59KH000012", False)
                   Dim id As Integer = AddCar("S-SOLD", "2HGFC2F59KH000003", True)
                   Dim u As Update = NewUpdate(first)
                   u.ButtonNext.PerformClick()
                   Assert.Equal(CStr(id), u.CarID.Text)
                   ' As a click does (Mono raises no CheckStateChanged for a Checked set in code).
                   u.Sold.CheckState = CheckState.Checked
                   u.SoldBy.Text = "Sam Sales"
                   u.SoldTo.Text = "Terry Buyer"
                   ' Leaving the boxes writes them into the bound row, which the save moves away from and back to.
                   u.ValidateChildren()
                   ' The buyer name is read from GarageSold as it opens, to show that the dialog
                   ' is filled from the Sold To box on Update.
                   Dim buyer As String = ""
                   Ui.OnDialog(Sub(d)
                                   Dim g As GarageSold = d
                                   buyer = g.PurName.Text
                                   g.PurAddress.Text = "9 Oak Ave, Calgary"
                                   g.OdomSold.Text = "45100"
                                   g.buttonSave.PerformClick()
                               End Sub)
                   ' One Update click saves the car and opens GarageSold for the buyer's details;
                   ' the two messages confirm that both the car and its related rows were saved.
                   u.ButtonUpdate.PerformClick()
                   Assert.Equal({"Updated vehicle data", "Successfully updated all other related data"}, Ui.Messages)
                   Assert.Equal("Terry Buyer", buyer)
                   Dim garage As DataRow = Ui.Rows("vehicles.mdb", "SELECT * FROM Garage WHERE CarID = ?", id).Rows(0)
                   Assert.Equal("Terry Buyer", garage("SName"))
                   Assert.Equal("9 Oak Ave, Calgary", garage("SAddress"))
                   Assert.Equal(45100L, CLng(garage("OdometerSold")))
                   ' The garage row is taken out of stock on the day it is marked sold.
                   Assert.Equal(Date.Today, CDate(garage("DateOutOfStock")))

                   ' A second save with Delivered set copies the buyer into the Sales row and
                   ' records today as the delivery date on the car.
                   u.Delivered.Checked = True
                   u.ButtonUpdate.PerformClick()
                   Dim sale As DataRow = Ui.Rows("vehicles.mdb", "SELECT * FROM Sales WHERE ID = ?", id).Rows(0)
                   Assert.Equal("Terry Buyer", sale("Customer"))
                   Assert.True(CBool(sale("Delivered")))
                   Dim car As DataRow = Ui.Rows("vehicles.mdb", "SELECT Sold, Delivered, DelDate FROM Cars WHERE ID = ?", id).Rows(0)
                   Assert.True(CBool(car("Sold")))
                   Assert.Equal(Date.Today, CDate(car("DelDate")))
               End Sub)
    End Sub

    ' A delivered car shows the delivery date it was saved with, not its sale date.
    <Fact>
    Public Sub ADeliveredVehicleShowsItsDeliveryDate()
        Ui.Run(Sub()
                   Dim id As Integer = AddCar("S-DELIV", "2HGFC2F59KH000004", False)
                   ' The sale and delivery dates are written straight into the row and fall on
                   ' different days of the month, so the form can be seen showing each date in its
                   ' own place.
                   Ui.Rows("vehicles.mdb", "UPDATE Cars SET Sold = 1, SoldBy = 'Sam', SoldTo = 'Lee', SoldDate = '2026-03-02 00:00:00', Delivered = 1, DelDate = '2026-03-09 00:00:00' WHERE ID = ?", id)
                   Dim u As Update = NewUpdate(id, True)
                   Assert.Equal(CStr(id), u.CarID.Text)
                   ' The day boxes hold the day of each stored date without a leading zero.
                   Assert.Equal("2", u.DaySold.Text)
                   Assert.Equal("9", u.DayDel.Text)
                   ' Unchecked and checked again, Delivered shows the same date; unchecked and saved,
                   ' the sale is no longer delivered.
                   u.Delivered.Checked = False
                   u.Delivered.Checked = True
                   Assert.Equal("9", u.DayDel.Text)
                   ' Sales.Delivered is forced on first, so that clearing it on the next save can
                   ' be seen in the row.
                   Ui.Rows("vehicles.mdb", "UPDATE Sales SET Delivered = 1 WHERE ID = ?", id)
                   u.Delivered.Checked = False
                   u.ButtonUpdate.PerformClick()
                   Assert.False(CBool(Ui.Rows("vehicles.mdb", "SELECT Delivered FROM Sales WHERE ID = ?", id).Rows(0)(0)))
               End Sub)
    End Sub

    ''' <summary>
    ''' Deletes one car after refusing to delete another: the refused car keeps its expenses and
    ''' photo, while the deleted car loses its Cars, Expenses and Garage rows and its photo file.
    ''' </summary>
    <Fact>
    Public Sub DeleteAVehicleWithItsPhotosExpensesAndGarageRow()
        Ui.Run(Sub()
                   Dim kept As Integer = AddCar("S-KEEP", "2HGFC2F59KH000021", True)
                   Dim id As Integer = AddCar("S-DEL", "2HGFC2F59KH000005", True)
                   Dim photo As String = Path.Combine(Ui.DataDir, "2HGFC2F59KH000005_1.jpg")
                   File.Copy(PictureFile("del", Color.Green), photo)
                   Dim keptPhoto As String = Path.Combine(Ui.DataDir, "2HGFC2F59KH000021_1.jpg")
                   File.Copy(PictureFile("keep", Color.Red), keptPhoto)
                   ' The kept car's expense count is taken before either delete, so that the later
                   ' equality shows the refused delete and the other car's delete left it
                   ' untouched.
                   Dim keptExpenses As Integer = Ui.Rows("vehicles.mdb", "SELECT * FROM Expenses WHERE CarID = ?", kept).Rows.Count
                   ' No on one car, then Yes on the next: only the second car and its photos go.
                   Dim u As Update = NewUpdate(kept)
                   ' The answer is queued before the click that asks the question; the No here and
                   ' the Yes below each answer one confirmation, giving the two identical messages
                   ' asserted after.
                   Ui.Answer("No")
                   u.ButtonDelete.PerformClick()
                   u.ButtonNext.PerformClick()
                   Assert.Equal(CStr(id), u.CarID.Text)
                   Ui.Answer("Yes")
                   u.ButtonDelete.PerformClick()
                   Assert.Equal({"Delete This Vehicle?", "Delete This Vehicle?"}, Ui.Messages)
                   Assert.Equal(keptExpenses, Ui.Rows("vehicles.mdb", "SELECT * FROM Expenses WHERE CarID = ?", kept).Rows.Count)
                   Assert.True(File.Exists(keptPhoto))
                   Assert.Equal(0, Ui.Rows("vehicles.mdb", "SELECT * FROM Cars WHERE ID = ?", id).Rows.Count)
                   Assert.Equal(0, Ui.Rows("vehicles.mdb", "SELECT * FROM Expenses WHERE CarID = ?", id).Rows.Count)
                   Assert.Equal(0, Ui.Rows("vehicles.mdb", "SELECT * FROM Garage WHERE CarID = ?", id).Rows.Count)
                   Assert.False(File.Exists(photo))
               End Sub)
    End Sub

    ' View Details from the main window shows the selected car with its photo; Next on the newest
    ' car, the last one, leaves its price as shown.
    <Fact>
    Public Sub ViewTheDetailsOfAVehicleWithItsPhoto()
        Ui.Run(Sub()
                   AddCar("S-VIEW", "2HGFC2F59KH000006", False)
                   File.Copy(PictureFile("view", Color.Red), Path.Combine(Ui.DataDir, "2HGFC2F59KH000006_1.jpg"))
                   Dim w As main_window = Ui.MainWindow()
                   w.TextBoxStock.Text = "S-VIEW"
                   w.ButtonSearch.PerformClick()
                   Dim vin As String = Nothing
                   Dim prices As New List(Of String)
                   Dim shown As Color
                   Ui.OnDialog(Sub(d)
                                   Dim v As DetailView = d
                                   vin = v.VIN.Text
                                   ' The pixel is read at a point beyond the 64 × 48 source, so
                                   ' the picture box holds a larger bitmap than the file; the red
                                   ' test shows that the car's own photo fills it.
                                   shown = CType(v.PictureBox1.Image, Bitmap).GetPixel(124, 80)
                                   prices.Add(v.Selling.Text)
                                   ' S-VIEW is the newest and last car, so Next stays on it and
                                   ' the VIN and price read afterwards are unchanged.
                                   v.ButtonNext.PerformClick()
                                   prices.Add(v.VIN.Text & " " & v.Selling.Text)
                                   ' Setting DialogResult on a form shown as a dialog closes it,
                                   ' which lets ButtonShow return to the test.
                                   v.DialogResult = DialogResult.Cancel
                               End Sub)
                   w.ButtonShow.PerformClick()
                   Assert.Equal("2HGFC2F59KH000006", vin)
                   Assert.True(shown.R > 200 AndAlso shown.G < 50, shown.ToString)
                   Assert.Equal({"20,000.00", "2HGFC2F59KH000006 20,000.00"}, prices)
               End Sub)
    End Sub

    ' Update's Add Pictures stores two pictures; View Pictures shows both.
    <Fact>
    Public Sub AddAndViewPhotosOfAVehicle()
        Ui.Run(Sub()
                   Dim id As Integer = AddCar("S-PICS", "2HGFC2F59KH000007", False)
                   Dim u As Update = NewUpdate(id)
                   Ui.OnDialog(Sub(d)
                                   Dim p As Form3 = d
                                   p.TextFile.Text = PictureFile("pics1", Color.Red)
                                   p.ButtonAdd.PerformClick()
                                   p.TextFile.Text = PictureFile("pics2", Color.Blue)
                                   p.ButtonAdd.PerformClick()
                                   p.ButtonClose.PerformClick()
                               End Sub)
                   ' Both pictures are added in one Form3 session; they are stored with the
                   ' suffixes _1 and _2.
                   u.ButtonAddPic.PerformClick()
                   Dim labels As New List(Of String)
                   Ui.OnDialog(Sub(d)
                                   Dim v As Image_view = d
                                   labels.Add(v.LabelPicture.Text)
                                   v.ButtonNext.PerformClick()
                                   labels.Add(v.LabelPicture.Text)
                                   ' The centre pixel of the second picture, taken after Next,
                                   ' must be strongly blue, showing that Next loaded the blue
                                   ' picture and not the red one again.
                                   labels.Add(CType(v.PictureBox1.Image, Bitmap).GetPixel(32, 24).B.ToString)
                                   v.ButtonClose.PerformClick()
                               End Sub)
                   u.ButtonViewPic.PerformClick()
                   Assert.Equal({"Picture 1 of 2", "Picture 2 of 2"}, labels.Take(2))
                   Assert.True(CInt(labels(2)) > 200)
                   Assert.True(File.Exists(Path.Combine(Ui.DataDir, "2HGFC2F59KH000007_2.jpg")))
               End Sub)
    End Sub

    ' An expense added in the car's Expenses (opened from the main window for the selected car)
    ' raises the car's Expenses by its total and lowers its Profit: parts 80 and labour 40 at 20 %
    ' markup, other 10, GST 5 %: 96 + 48 + 10 = 154, + 7.70 = 161.70. A line picked afterwards is
    ' the one Edit opens.
    <Fact>
    Public Sub AddAnExpenseToAVehicle()
        Ui.Run(Sub()
                   Dim id As Integer = AddCar("S-EXP", "2HGFC2F59KH000008", False)
                   Dim w As main_window = Ui.MainWindow()
                   w.TextBoxStock.Text = "S-EXP"
                   w.ButtonSearch.PerformClick()
                   Dim rows As New List(Of Integer)
                   Dim picked, opened As Integer
                   Ui.OnDialog(Sub(d)
                                   Dim x As Form10 = d
                                   ' The grid starts with the three default expense lines the add
                                   ' created, so the count goes from 3 to 4 after the new line.
                                   rows.Add(CType(x.DataGrid1.DataSource, DataTable).Rows.Count)
                                   Ui.OnDialog(Sub(e)
                                                   Dim ee As ExpenseEdit = e
                                                   ee.Invoice.Text = "INV-7"
                                                   ee.PO.Text = "PO-7"
                                                   ee.PartsCostField.Text = "80"
                                                   ee.LabourCostField.Text = "40"
                                                   ee.OtherCostField.Text = "10"
                                                   ee.expDesc.Text = "Brakes"
                                                   ee.GSTTaxable.Checked = True
                                                   ee.ButtonSave.PerformClick()
                                               End Sub)
                                   x.ButtonAdd.PerformClick()
                                   Dim lines As DataTable = x.DataGrid1.DataSource
                                   rows.Add(lines.Rows.Count)
                                   ' Moves the grid's current row to the second line; Edit must
                                   ' open the ExpenseID of that row, not the first one or the
                                   ' newly added line.
                                   x.DataGrid1.CurrentRowIndex = 1
                                   picked = CInt(lines.Rows(1)("ExpenseID"))
                                   Ui.OnDialog(Sub(e)
                                                   opened = CType(e, ExpenseEdit).expenseID
                                                   CType(e, ExpenseEdit).ButtonClose.PerformClick()
                                               End Sub)
                                   x.ButtonEdit.PerformClick()
                                   x.ButtonClose.PerformClick()
                               End Sub)
                   w.buttonAccounting.PerformClick()
                   Assert.Equal({3, 4}, rows)
                   Assert.Equal(picked, opened)
                   Dim expense As DataRow = Ui.Rows("vehicles.mdb", "SELECT * FROM Expenses WHERE CarID = ? AND Description = 'Brakes'", id).Rows(0)
                   Assert.Equal(161.7D, CDec(expense("Total")))
                   Dim car As DataRow = Ui.Rows("vehicles.mdb", "SELECT Expenses, Profit FROM Cars WHERE ID = ?", id).Rows(0)
                   ' The car's Expenses grows by the new line's total: 550 + 161.70 = 711.70, and
                   ' Profit is 20000 - 15000 - 711.70 = 4288.30.
                   Assert.Equal(711.7D, CDec(car("Expenses")))
                   Assert.Equal(20000D - 15000D - 711.7D, CDec(car("Profit")))
               End Sub)
    End Sub

    ' An expense line left unsaved in ExpenseEdit is not kept.
    <Fact>
    Public Sub AnExpenseNotSavedIsNotAdded()
        Ui.Run(Sub()
                   Dim id As Integer = AddCar("S-EXP0", "2HGFC2F59KH000009", False)
                   Dim u As Update = NewUpdate(id)
                   Ui.OnDialog(Sub(d)
                                   Dim x As Form10 = d
                                   ' The ExpenseEdit that Add opens is closed at once without
                                   ' saving.
                                   Ui.OnDialog(Sub(e) CType(e, ExpenseEdit).ButtonClose.PerformClick())
                                   x.ButtonAdd.PerformClick()
                                   x.ButtonClose.PerformClick()
                               End Sub)
                   u.Accounting.PerformClick()
                   ' The count stays at the three default lines and the car's Expenses stays at
                   ' 550, so closing without saving wrote nothing.
                   Assert.Equal(3, Ui.Rows("vehicles.mdb", "SELECT * FROM Expenses WHERE CarID = ?", id).Rows.Count)
                   Assert.Equal(550D, CDec(Ui.Rows("vehicles.mdb", "SELECT Expenses FROM Cars WHERE ID = ?", id).Rows(0)(0)))
               End Sub)
    End Sub

    ' ExpenseEdit's totals: parts 1,080 at 25 % = 1350, labour 1,040 at 50 % = 1560, other 10; GST
    ' 5 % and PST 7 % on 2920 = 350.40. With parts and labour recorded elsewhere, the other cost and
    ' its tax still count.
    <Fact>
    Public Sub ExpenseTotalsWithMarkupsAndTaxes()
        Ui.Run(Sub()
                   ' An Expenses row with CarID 0, tied to no car, so saving it changes no car's
                   ' totals; last_insert_rowid returns its new ExpenseID.
                   Dim id As Integer = CInt(Ui.Rows("vehicles.mdb", "INSERT INTO Expenses (CarID, Description, ExpDate) VALUES (0, 'x', '2026-01-05 00:00:00'); SELECT last_insert_rowid()").Rows(0)(0))
                   ' The same row is opened and saved twice, first with parts and labour counted
                   ' and then with both marked as recorded elsewhere; each save overwrites the
                   ' figures the first one wrote.
                   For Each prev As Boolean In {False, True}
                       Dim e As New ExpenseEdit
                       e.expenseID = id
                       e.myconnection.ConnectionString = Cnn
                       e.partsMarkUp = 25
                       e.LabourMarkUp = 50
                       e.gstrate = 5
                       e.pstrate = 7
                       e.Show()
                       e.Invoice.Text = "I"
                       e.PO.Text = "P"
                       ' Costs are entered with thousands separators, so the save must read
                       ' "1,080" as 1080.
                       e.PartsCostField.Text = "1,080"
                       e.LabourCostField.Text = "1,040"
                       e.OtherCostField.Text = "10"
                       e.PartsPrevRecorded.Checked = prev
                       e.LabourPrevRecorded.Checked = prev
                       e.GSTTaxable.Checked = True
                       e.PSTTaxable.Checked = True
                       e.ButtonSave.PerformClick()
                       Dim r As DataRow = Ui.Rows("vehicles.mdb", "SELECT Total, TotalCost, TotalProfit, TaxTotal FROM Expenses WHERE ExpenseID = ?", id).Rows(0)
                       If prev Then
                           ' Only the other cost is left: 10 plus 12 % tax (1.20) gives 11.20 as
                           ' both total and cost, with no markup and so no profit.
                           Assert.Equal({11.2D, 11.2D, 0D, 1.2D}, r.ItemArray.Select(Function(v) Math.Round(CDec(v), 2)))
                       Else
                           ' The total is 2920 + 350.40 = 3270.40; cost is 1080 + 1040 + 10 +
                           ' 350.40 = 2480.40; profit is the two markups, 270 + 520 = 790.
                           Assert.Equal({3270.4D, 2480.4D, 790D, 350.4D}, r.ItemArray.Select(Function(v) Math.Round(CDec(v), 2)))
                       End If
                   Next
               End Sub)
    End Sub

    ' The register from the main window: its last entry deleted, and opened again empty, it has
    ' nothing to edit, delete or print and closes; then edit a row, delete the row then picked, and
    ' print. (Mono prints the pages after the first in portrait, so the Notes at the right of the
    ' sale pages stay off the paper.)
    <Fact>
    Public Sub EditDeleteAndPrintTheGarageRegister()
        Ui.Run(Sub()
                   ' The register is emptied and given a single row, so deleting that row leaves
                   ' it empty for the checks that follow.
                   Ui.Rows("vehicles.mdb", "DELETE FROM Garage")
                   Ui.Rows("vehicles.mdb", "INSERT INTO Garage (CarID, PName, VIN) VALUES (0, 'Last Seller', 'LAST')")
                   Dim w As main_window = Ui.MainWindow()
                   Dim empty As New List(Of Boolean)
                   Dim closeEmpty As Action(Of Garage) = Sub(g)
                                                             ' Focus is moved from Close onto the grid, as a user
                                                             ' entering the grid would do, before the three
                                                             ' buttons are read, so the enabled states reflect a
                                                             ' grid holding no row.
                                                             g.buttonClose.Select()
                                                             g.DataGrid.Focus()
                                                             empty.AddRange({g.buttonEdit.Enabled, g.buttonDelete.Enabled, g.buttonPrint.Enabled})
                                                             g.buttonClose.Select()
                                                             g.buttonClose.PerformClick()
                                                         End Sub
                   Ui.OnDialog(Sub(d)
                                   Dim g As Garage = d
                                   g.MenuItem6.PerformClick()
                                   Ui.Answer("Yes")
                                   g.buttonDelete.PerformClick()
                                   closeEmpty(g)
                               End Sub)
                   w.buttonGarage.PerformClick()
                   Ui.OnDialog(Sub(d) closeEmpty(d))
                   w.buttonGarage.PerformClick()
                   ' Six Falses: Edit, Delete and Print disabled on both openings of the empty
                   ' register.
                   Assert.Equal(New Boolean(5) {}, empty)
                   Assert.Equal(0, Ui.Rows("vehicles.mdb", "SELECT * FROM Garage").Rows.Count)
                   Dim id As Integer = AddCar("S-GAR", "2HGFC2F59KH000010", True)
                   ' A garage row whose CarID matches no car, so deleting it touches no vehicle.
                   Ui.Rows("vehicles.mdb", "INSERT INTO Garage (CarID, PName, VIN) VALUES (?, 'Gone Seller', 'GONE')", id + 700000)
                   Dim moment As Date = Now
                   Ui.OnDialog(Sub(d)
                                   Dim g As Garage = d
                                   ' PickRow selects the row matching the filter, so Edit and then
                                   ' Delete act on those rows and not on whichever row is current.
                                   Ui.PickRow(g.DataGrid, "CarID = " & id)
                                   Ui.OnDialog(Sub(e)
                                                   Dim ge As GarageEdit = e
                                                   ge.SName.Text = "Robin Buyer"
                                                   ge.Notes.Text = "Winter tires"
                                                   ge.buttonSave.PerformClick()
                                               End Sub)
                                   g.buttonEdit.PerformClick()
                                   Ui.PickRow(g.DataGrid, "VIN = 'GONE'")
                                   g.MenuItem6.PerformClick()
                                   Ui.Answer("Yes")
                                   g.buttonDelete.PerformClick()
                                   ' The print dialog's OK is queued before Print is clicked, so
                                   ' the print goes ahead without waiting for input.
                                   Ui.PrintDialogOK()
                                   g.buttonPrint.PerformClick()
                                   g.buttonClose.PerformClick()
                               End Sub)
                   w.buttonGarage.PerformClick()
                   Assert.Equal("Winter tires", Ui.Rows("vehicles.mdb", "SELECT Notes FROM Garage WHERE CarID = ?", id).Rows(0)(0))
                   Assert.Equal(0, Ui.Rows("vehicles.mdb", "SELECT * FROM Garage WHERE VIN = 'GONE'").Rows.Count)
                   Dim printed As String = Ui.PrintedSince(moment)
                   ' The dealer name is printed in capitals in the register heading.
                   Assert.Contains("YOUR DEALERSHIP", printed)
                   Assert.Contains("Ministry Garage Register", printed)
                   Assert.Contains("2HGFC2F59KH000010", printed)
                   Assert.Contains("Pat Seller", printed)
                   Assert.Contains("Robin Buyer", printed)
               End Sub)
    End Sub

    ' With 33 rows the register has 4 pages; after two deletes the 31 left fit on 2, and printing
    ' them must not look for a 32nd row.
    <Fact>
    Public Sub TheGarageRegisterCountsItsPagesAgainAfterADelete()
        Ui.Run(Sub()
                   Dim count As Integer = CInt(Ui.Rows("vehicles.mdb", "SELECT COUNT(*) FROM Garage").Rows(0)(0))
                   ' Mod binds tighter than minus, so add is 33 minus the count modulo 32, from 2
                   ' to 33; there are always at least the two filler rows deleted below. An empty
                   ' register gets 33 rows.
                   Dim add As Integer = 33 - count Mod 32
                   For n As Integer = 1 To add
                       ' The filler CarIDs start above 900000 so they match no car and can be
                       ' picked one by one by CarID.
                       Ui.Rows("vehicles.mdb", "INSERT INTO Garage (CarID, PName, VIN, DateIntoStock) VALUES (?, 'Page Filler', 'FILLER', '2026-01-05 00:00:00')", 900000 + n)
                   Next
                   ' The register is opened directly with the test connection and path rather than
                   ' through the main window.
                   Dim g As New Garage
                   g.cnn1.ConnectionString = Cnn
                   g.path = Ui.DataDir
                   g.Show()
                   g.MenuItem6.PerformClick()
                   For Each carID As Integer In {900001, 900002}
                       Ui.PickRow(g.DataGrid, "CarID = " & carID)
                       Ui.Answer("Yes")
                       g.buttonDelete.PerformClick()
                   Next
                   Dim moment As Date = Now
                   Ui.PrintDialogOK()
                   g.buttonPrint.PerformClick()
                   Dim printed As String = Ui.PrintedSince(moment)
                   Assert.Contains("Page 1 of 2", printed)
                   ' The count printed is the rows left after the two deletes: the starting count
                   ' plus the fillers, minus 2.
                   Assert.Contains("Vehicle Count: " & (count + add - 2), printed)
               End Sub)
    End Sub

    ' A service appointment is added, found beside another, picked, edited, shown on the calendar
    ' for its day and deleted; the other one stays.
    <Fact>
    Public Sub ManageTheServiceSchedule()
        Ui.Run(Sub()
                   ' A second appointment with no Status, which must survive the edit and the
                   ' delete of the other one unchanged.
                   Ui.Rows("vehicles.mdb", "INSERT INTO Schedule (FirstName, LastName) VALUES ('Kim', 'Schedkeep')")
                   Dim w As main_window = Ui.MainWindow()
                   Dim calendar As New List(Of Integer)
                   Ui.OnDialog(Sub(d)
                                   Dim sc As ScheduleCal = d
                                   Ui.OnDialog(Sub(e)
                                                   Dim s As Schedule = e
                                                   s.FirstName.Text = "Quinn"
                                                   s.LastName.Text = "Schedtest"
                                                   s.Make.Text = "Mazda"
                                                   s.Model.Text = "3"
                                                   ' Due today, so the calendar tab, which shows
                                                   ' today's day, lists it.
                                                   s.DueDate.Value = Date.Today
                                                   s.ButtonSave.PerformClick()
                                               End Sub)
                                   sc.ButtonNew.PerformClick()
                                   sc.TextLastName.Text = "Sched"
                                   sc.ButtonSearch.PerformClick()
                                   Ui.PickRow(sc.DataGrid1, "LastName = 'Schedtest'")
                                   Ui.OnDialog(Sub(e)
                                                   Dim s As Schedule = e
                                                   s.Status.SelectedItem = "Arrived"
                                                   s.ButtonSave.PerformClick()
                                               End Sub)
                                   sc.ButtonEdit.PerformClick()
                                   ' Tab 1 shows the day's appointments through a DataView on
                                   ' DataGrid2; the new appointment must appear there exactly
                                   ' once.
                                   sc.TabControl1.SelectedIndex = 1
                                   Dim day As DataView = sc.DataGrid2.DataSource
                                   calendar.Add(day.Cast(Of DataRowView).Count(Function(r) CStr(r("LastName")) = "Schedtest"))
                                   sc.TabControl1.SelectedIndex = 0
                                   Ui.PickRow(sc.DataGrid1, "LastName = 'Schedtest'")
                                   Ui.Answer("Yes")
                                   sc.ButtonDelete.PerformClick()
                                   sc.ButtonClose.PerformClick()
                               End Sub)
                   w.ButtonSchedule.PerformClick()
                   Assert.Equal({1}, calendar)
                   Assert.Equal(0, Ui.Rows("vehicles.mdb", "SELECT * FROM Schedule WHERE LastName = 'Schedtest'").Rows.Count)
                   ' Only the test appointment was deleted, and the kept one still has no Status,
                   ' so the edit changed only the picked row.
                   Assert.Equal(1, Ui.Rows("vehicles.mdb", "SELECT * FROM Schedule WHERE LastName = 'Schedkeep' AND Status IS NULL").Rows.Count)
                   ' a view-only user (access type 2) can search the schedule but not delete from it
                   Module1.accesstype = 2
                   ' Starts as True, so the assertion fails if the handler never runs and never
                   ' reads the button.
                   Dim deletable As Boolean = True
                   Ui.OnDialog(Sub(d)
                                   Dim sc As ScheduleCal = d
                                   sc.ButtonSearch.PerformClick()
                                   deletable = sc.ButtonDelete.Enabled
                                   sc.ButtonClose.PerformClick()
                               End Sub)
                   w.ButtonSchedule.PerformClick()
                   Assert.False(deletable)
               End Sub)
    End Sub

    ' The selected car goes on the wholesale bill with the dealer as seller and 5 % GST; the bill
    ' previews and prints, and reopened from the menu the car can be taken off it.
    <Fact>
    Public Sub PrintAWholesaleBillOfSale()
        Ui.Run(Sub()
                   AddCar("S-WHL", "2HGFC2F59KH000011", False)
                   Dim w As main_window = Ui.MainWindow()
                   w.TextBoxStock.Text = "S-WHL"
                   w.ButtonSearch.PerformClick()
                   Dim shown As New List(Of String)
                   Dim moment As Date = Now
                   Ui.OnDialog(Sub(d)
                                   Dim b As Wholesale = d
                                   ' The list's second column holds the stock number; the seller
                                   ' is the dealer name and GST is 5 % of 20000 = 1000, giving the
                                   ' total 20000 + 1000 = 21000.00.
                                   shown.Add(b.ListView1.Items(0).SubItems(1).Text)
                                   shown.Add(b.SName.Text)
                                   shown.Add(b.TextBoxGST.Text)
                                   shown.Add(b.TextBoxTotal.Text)
                                   b.PName.Text = "Northern Auto Wholesale"
                                   b.MenuPreview.PerformClick()
                                   Ui.PrintDialogOK()
                                   b.buttonPrint.PerformClick()
                                   b.buttonClose.PerformClick()
                               End Sub)
                   w.Buttonwholesale.PerformClick()
                   Assert.Equal({"S-WHL", "Your Dealership", "1000", "21000.00"}, shown)
                   Dim printed As String = Ui.PrintedSince(moment)
                   Assert.Contains("WHOLESALE BILL OF SALE", printed)
                   Assert.Contains("Northern Auto Wholesale", printed)
                   Assert.Contains("Your Dealership", printed)
                   Assert.Contains("S-WHL", printed)
                   ' The price is printed in currency format with a thousands separator.
                   Assert.Contains("$20,000.00", printed)

                   Ui.OnDialog(Sub(d)
                                   Dim b As Wholesale = d
                                   ' Reopened from the menu, the bill still lists the car, so it
                                   ' was kept in the Wholesale table; removing the selected item
                                   ' empties both the list and that table.
                                   b.ListView1.Items(0).Selected = True
                                   b.ButtonDelete.PerformClick()
                                   shown.Add(b.ListView1.Items.Count.ToString)
                                   b.buttonClose.PerformClick()
                               End Sub)
                   w.MenuWholesale.PerformClick()
                   Assert.Equal("0", shown.Last())
                   Assert.Equal(0, Ui.Rows("vehicles.mdb", "SELECT * FROM Wholesale").Rows.Count)
               End Sub)
    End Sub
End Class
