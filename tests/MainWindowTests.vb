Imports System.IO
Imports ElraVex

''' <summary>
''' Drives the main window end to end: each test runs inside Ui.Run on the UI thread, seeds
''' vehicles.mdb through Ui.Rows, logs in with Ui.MainWindow, clicks menus and buttons, then checks
''' the database, the data-folder files and Ui.Messages. A modal form takes the handlers queued with
''' Ui.OnDialog in the order the forms appear, so each handler must be queued before the click that
''' opens its form. Ui.MainWindow queues its own Login handler, so a handler queued before it is
''' used by a dialog shown ahead of the login. Tests that change settings files or tax rows restore
''' them in Finally blocks, whether or not the test passes.
''' </summary>
Public Class MainWindowTests

    ''' <summary>
    ''' The stock number is the only bound parameter; values is spliced in as SQL text and must
    ''' list, in column order, the nine literals from VinNumber to SoldDate. The trailing SELECT
    ''' runs on the same connection, so last_insert_rowid is this car's ID.
    ''' </summary>
    Private Shared Function AddCar(ByVal stock As String, ByVal values As String) As Long
        Return Ui.Rows("vehicles.mdb", "INSERT INTO Cars (InvDate, StockNumber, VinNumber, aYear, Make, Model, Colour, NewUsed, AutoDelete, Sold, SoldDate) VALUES ('2024-06-01 00:00:00', ?, " & values & "); SELECT last_insert_rowid()", stock).Rows(0)(0)
    End Function

    ''' <summary>
    ''' Stock numbers of the grid's rows in table order, so assertions on the result also check the
    ''' order of the search.
    ''' </summary>
    Private Shared Function Found(ByVal w As main_window) As String()
        Return CType(w.DataGrid.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("StockNumber"))).ToArray()
    End Function

    ' Start behind the licence check: the main window logs in through its Login dialog, then its
    ' search fills the grid from Cars with Cars.ID in column 0.
    <Fact>
    Public Sub LogInAndSearchTheInventory()
        Ui.Run(Sub()
                   ' The returned ID is what the grid's first cell must show, because the search
                   ' puts Cars.ID in column 0.
                   Dim id As Long = AddCar("S-LOGIN", "'1HGCM82633A004352', 2020, 'Honda', 'Accord', 'Red', 'Used', 0, 0, NULL")
                   Dim w As main_window = Ui.MainWindow()
                   ' The built-in administrator has access type 0.
                   Assert.Equal("admin", Module1.usrname)
                   Assert.Equal(0, Module1.accesstype)
                   w.TextBoxStock.Text = "S-LOGIN"
                   w.ButtonSearch.PerformClick()
                   ' Only the first row is checked, which assumes S-LOGIN matches a single car.
                   Assert.Equal(CStr(id), w.DataGrid.Item(0, 0).ToString)
               End Sub)
    End Sub

    ' Without vehicles.mdb in the folder of path.txt, the start asks for the folder (AppPath).
    <Fact>
    Public Sub StartAsksForTheDatabaseFolderWhenItIsMissing()
        Dim pathFile As String = Path.Combine(Ui.DataDir, "path.txt")
        ' path.txt points at a folder under the temp path that holds no vehicles.mdb, so the start
        ' has to ask for the folder.
        File.WriteAllText(pathFile, Path.GetTempPath() & "no-vehicles-here" & vbLf)
        Try
            Ui.Run(Sub()
                       ' Queued before Ui.MainWindow, so the folder dialog takes this handler and
                       ' the login that follows takes the one that MainWindow queues.
                       Ui.OnDialog(Sub(f)
                                       Dim p As AppPath = f
                                       p.TextBoxPath.Text = Ui.DataDir
                                       p.ButtonOK.PerformClick()
                                   End Sub)
                       Dim w As main_window = Ui.MainWindow()
                       ' Answering the dialog rewrites the first line of path.txt with the chosen
                       ' folder.
                       Assert.Equal(Ui.DataDir, File.ReadAllLines(pathFile)(0))
                       Assert.Equal("admin", Module1.usrname)
                       Assert.NotNull(w.DataGrid.DataSource)
                   End Sub)
        Finally
            ' path.txt is rewritten to point at the data folder, not restored from a saved copy.
            File.WriteAllText(pathFile, Ui.DataDir & vbLf)
        End Try
    End Sub

    ''' <summary>
    ''' A password that differs only in letter case is refused, and the Login dialog stays open for
    ''' a second try.
    ''' </summary>
    <Fact>
    Public Sub LogInRefusesAWrongPassword()
        Ui.Run(Sub()
                   ' The sentinel "?" differs from both Nothing and "closed", so the assertion
                   ' shows which case happened.
                   Dim refusedName As String = "?"
                   ' Cleared so that a name left by an earlier test cannot make the refusal look
                   ' like a login.
                   Module1.usrname = Nothing
                   Ui.OnDialog(Sub(f)
                                   Dim l As Login = f
                                   l.TextName.Text = "admin"
                                   l.TextPassword.Text = "Admin"
                                   l.ButtonOK.PerformClick()
                                   ' The refusal's message box was already answered by the watch
                                   ' timer inside PerformClick; a visible dialog with no user name
                                   ' set is the expected state.
                                   refusedName = If(l.Visible, Module1.usrname, "closed")
                                   l.TextPassword.Text = "admin"
                                   l.ButtonOK.PerformClick()
                               End Sub)
                   ' Not Ui.MainWindow, which would queue a second Login handler ahead of nothing;
                   ' the pump gives the watch timer time to run the handler above.
                   Dim w As New main_window
                   w.Show()
                   Ui.Pump(1500)
                   Assert.Contains("User name or password is invalid", Ui.Messages)
                   Assert.Null(refusedName)
                   Assert.Equal("admin", Module1.usrname)
               End Sub)
    End Sub

    ' 0 administrator (Upgrade License only with an upgradable licence), 1 user (no user
    ' administration or auto delete), 2 view only (search and view).
    <Fact>
    Public Sub LogInAppliesTheRoleRules()
        Ui.Run(Sub()
                   Ui.Rows("vehicles.mdb", "INSERT INTO Users (Name, Pasword, Access) VALUES ('role-user', 'pw1', 1), ('role-view', 'pw2', 2)")
                   ' With the upgrade flag on, Upgrade License is enabled at a vehicle count of 50
                   ' but not at 10000, so the menu depends on both values.
                   main_window.upgrade = True
                   main_window.maxCar = 50
                   Assert.True(Ui.MainWindow().MenuItem2.Enabled)
                   main_window.maxCar = 10000
                   Assert.False(Ui.MainWindow().MenuItem2.Enabled)

                   ' Each call opens and logs in a new window; earlier windows stay open until
                   ' Ui.Run disposes them.
                   Dim w As main_window = Ui.MainWindow("role-user", "pw1")
                   ' The expected flags follow the order of the controls listed in the second
                   ' array.
                   Assert.Equal({False, False, False, True, True}, {w.MenuAdduser.Enabled, w.Menudeleteuser.Enabled, w.MenuAutoDelete.Enabled, w.MenuAdd.Enabled, w.ButtonUpdate.Enabled})

                   w = Ui.MainWindow("role-view", "pw2")
                   Assert.Equal({False, False, False, False, False, True, True}, {w.MenuAdd.Enabled, w.ButtonAddVehicles.Enabled, w.ButtonUpdate.Enabled, w.MenuItem4.Enabled, w.ButtonSale.Enabled, w.ButtonSearch.Enabled, w.ButtonShow.Enabled})
               End Sub)
    End Sub

    ' The boxes match from the start of the text; New/Used/All; sold cars only with "Search Sold Vehicles".
    <Fact>
    Public Sub SearchFiltersByTextNewUsedAndSold()
        Ui.Run(Sub()
                   ' All three cars share the make Filtermake, so the prefix "Filterm" reaches
                   ' each of them and only the other filters tell them apart.
                   AddCar("F-NEW", "'VINFNEW', 2024, 'Filtermake', 'One', 'Blue', 'New', 0, 0, NULL")
                   AddCar("F-USED", "'VINFUSED', 2018, 'Filtermake', 'Two', 'Blue', 'Used', 0, 0, NULL")
                   AddCar("F-SOLD", "'VINFSOLD', 2015, 'Filtermake', 'Three', 'Blue', 'Used', 0, 1, '2024-01-02 00:00:00'")
                   Dim w As main_window = Ui.MainWindow()
                   w.TextBoxMake.Text = "Filterm"
                   w.RadioButtonAll.Checked = True
                   w.ButtonSearch.PerformClick()
                   ' All still leaves out the sold car; the expected order is the order the cars
                   ' were added.
                   Assert.Equal({"F-NEW", "F-USED"}, Found(w))
                   w.RadioButtonNew.Checked = True
                   w.ButtonSearch.PerformClick()
                   Assert.Equal({"F-NEW"}, Found(w))
                   w.RadioButtonUsed.Checked = True
                   ' With the sold box checked, the unsold used car drops out, so the box switches
                   ' to sold cars rather than adding them.
                   w.CheckBoxSold.Checked = True
                   w.ButtonSearch.PerformClick()
                   Assert.Equal({"F-SOLD"}, Found(w))
                   ' The year box also matches from the start, so "2016" does not match the 2015
                   ' car and nothing is found.
                   w.TextBoxYear.Text = "2016"
                   w.ButtonSearch.PerformClick()
                   Assert.Empty(Found(w))
               End Sub)
    End Sub

    ' Add Vehicles opens no Form1 once the licence's vehicle count is reached.
    <Fact>
    Public Sub AddVehiclesStopsAtTheLicensedCount()
        Ui.Run(Sub()
                   Dim w As main_window = Ui.MainWindow()
                   ' The count includes cars that earlier tests left in the data folder; setting
                   ' the limit to it means the limit is exactly reached.
                   Dim cars As Integer = Ui.Rows("vehicles.mdb", "SELECT COUNT(*) FROM Cars").Rows(0)(0)
                   main_window.maxCar = cars
                   w.MenuAdd.PerformClick()
                   ' The refusal is the last message, with its two lines joined by CRLF.
                   Assert.Equal("Your licence allows up to " & cars & " vehicles." & vbCrLf & "Upgrade your licence to add more vehicles.", Ui.Messages.Last())
               End Sub)
    End Sub

    ' Update Vehicle opens the selected car.
    <Fact>
    Public Sub UpdateOpensTheSelectedCar()
        Ui.Run(Sub()
                   Dim id As Long = AddCar("S-UPDATE", "'VINUPDATE', 2019, 'Mazda', 'Three', 'Grey', 'Used', 0, 0, NULL")
                   Dim w As main_window = Ui.MainWindow()
                   w.TextBoxStock.Text = "S-UPDATE"
                   w.ButtonSearch.PerformClick()
                   Dim shown As String = Nothing
                   ' The handler reads the car's ID and then closes the dialog by setting its
                   ' DialogResult.
                   Ui.OnDialog(Sub(f)
                                   shown = CType(f, Update).CarID.Text
                                   f.DialogResult = DialogResult.Cancel
                               End Sub)
                   w.ButtonUpdate.PerformClick()
                   Assert.Equal(CStr(id), shown)
               End Sub)
    End Sub

    ' Print Inventory prints the cars of the search, as many pages as they need; a preview between
    ' two prints shows those pages and prints nothing, and each print prints once.
    <Fact>
    Public Sub PrintInventoryPrintsEveryFoundCarOnPages()
        Ui.Run(Sub()
                   ' Seventy cars need more than one page, so paging is exercised.
                   For i As Integer = 1 To 70
                       AddCar("P-" & i.ToString("000"), "'VINPRINT" & i & "', 2020, 'Printmake', 'Model" & i & "', 'Black', 'New', 0, 0, NULL")
                   Next
                   Dim w As main_window = Ui.MainWindow()
                   w.TextBoxStock.Text = "P-"
                   w.ButtonSearch.PerformClick()
                   Ui.PrintDialogOK()
                   ' Taken before the first print, so PDFs from both prints count; Ui.PrintedSince
                   ' also takes files written up to a second earlier.
                   Dim t0 As Date = Now
                   w.MenuItem4.PerformClick()
                   Dim lastPage As Integer = -1
                   ' The pump lets the preview lay out its pages; StartPage is read back after
                   ' being set to 99, which gives the last page's zero-based index.
                   Ui.OnDialog(Sub(f)
                                   Ui.Pump(500)
                                   Dim preview As PrintPreviewControl = CType(f, PrintPreviewDialog).PrintPreviewControl
                                   preview.StartPage = 99
                                   lastPage = preview.StartPage
                                   f.DialogResult = DialogResult.Cancel
                               End Sub)
                   w.MenuItem5.PerformClick()
                   Ui.PrintDialogOK()
                   w.MenuItem4.PerformClick()
                   ' Leaves time for the second print to reach the PDF printer.
                   Ui.Pump(5000)
                   Dim text As String = Ui.PrintedSince(t0)
                   ' Empty also means no modal form went unanswered, since the watch timer notes
                   ' each form it closes.
                   Assert.Empty(Ui.Messages)
                   Assert.True(lastPage >= 1, "preview pages: " & (lastPage + 1))
                   Assert.Contains("P-001", text)
                   ' The last car appears once per print, so two copies prove the preview printed
                   ' nothing and each print printed once.
                   Assert.Equal(2, text.Split(New String() {"P-070"}, StringSplitOptions.None).Length - 1)
                   ' One heading per page: with two pages lastPage is 1, so two prints must show
                   ' four headings.
                   Assert.Equal(2 * (lastPage + 1), text.Split(New String() {"Vehicle Inventory"}, StringSplitOptions.None).Length - 1)
               End Sub)
    End Sub

    ' Auto Delete removes the marked cars sold over 365 days ago, with their photos, expenses and
    ' garage entry; a car sold 364 days ago, or not marked, stays.
    <Fact>
    Public Sub AutoDeleteRemovesMarkedCarsSoldOver365DaysAgo()
        Ui.Run(Sub()
                   ' Marked for auto delete and sold 366 days ago, the one car that must go; dates
                   ' use the same text format as InvDate.
                   Dim old As Long = AddCar("A-OLD", "'VINAUTOOLD', 2010, 'Ford', 'Focus', 'Red', 'Used', 1, 1, '" & Date.Today.AddDays(-366).ToString("yyyy-MM-dd HH:mm:ss") & "'")
                   Dim recent As Long = AddCar("A-RECENT", "'VINAUTORECENT', 2010, 'Ford', 'Focus', 'Red', 'Used', 1, 1, '" & Date.Today.AddDays(-364).ToString("yyyy-MM-dd HH:mm:ss") & "'")
                   ' Sold 400 days ago but not marked, so age alone does not delete it.
                   Dim kept As Long = AddCar("A-KEPT", "'VINAUTOKEPT', 2010, 'Ford', 'Focus', 'Red', 'Used', 0, 1, '" & Date.Today.AddDays(-400).ToString("yyyy-MM-dd HH:mm:ss") & "'")
                   Ui.Rows("vehicles.mdb", "INSERT INTO Expenses (CarID, Description) VALUES (?, 'Cleanup')", old)
                   Ui.Rows("vehicles.mdb", "INSERT INTO Garage (CarID, StockNumber) VALUES (?, 'A-OLD')", old)
                   ' The photo is found by VIN with the suffix _1, in the data folder.
                   Dim photo As String = Path.Combine(Ui.DataDir, "VINAUTOOLD_1.jpg")
                   File.WriteAllText(photo, "jpg")
                   Dim w As main_window = Ui.MainWindow()
                   w.MenuAutoDelete.PerformClick()
                   Assert.Equal(0, Ui.Rows("vehicles.mdb", "SELECT * FROM Cars WHERE ID = ?", old).Rows.Count)
                   Assert.Equal(0, Ui.Rows("vehicles.mdb", "SELECT * FROM Expenses WHERE CarID = ?", old).Rows.Count)
                   Assert.Equal(0, Ui.Rows("vehicles.mdb", "SELECT * FROM Garage WHERE CarID = ?", old).Rows.Count)
                   Assert.False(File.Exists(photo))
                   ' Both the 364-day car and the unmarked car must still be there.
                   Assert.Equal(2, Ui.Rows("vehicles.mdb", "SELECT * FROM Cars WHERE ID IN (?, ?)", recent, kept).Rows.Count)
               End Sub)
    End Sub

    ' Help opens the network help, Client Info shows clientinfo.txt, About names the program.
    <Fact>
    Public Sub HelpMenuOpensHelpClientInfoAndAbout()
        Ui.Run(Sub()
                   Dim w As main_window = Ui.MainWindow()
                   ' No handler is queued, so the watch timer closes the help form and notes it by
                   ' its Name.
                   w.Button2.PerformClick()
                   Assert.Equal("(closed NetworkHelp)", Ui.Messages.Last())
                   Dim company As String = Nothing
                   Ui.OnDialog(Sub(f)
                                   company = CType(f, ClientInfo).lblcompany.Text
                                   f.Close()
                               End Sub)
                   w.ClientInfo.PerformClick()
                   ' The form shows the first line of clientinfo.txt as the company.
                   Assert.Equal(File.ReadAllLines(Path.Combine(Ui.DataDir, "clientinfo.txt"))(0), company)
                   w.MenuAbout.PerformClick()
                   ' About is a message box, answered with its first button; its text begins with
                   ' the program's name.
                   Assert.StartsWith("ElraVex", Ui.Messages.Last())
               End Sub)
    End Sub

    ''' <summary>
    ''' Exit hides or closes the main window.
    ''' </summary>
    <Fact>
    Public Sub ExitEndsTheProgram()
        Ui.Run(Sub()
                   Dim w As main_window = Ui.MainWindow()
                   w.Button1.PerformClick()
                   ' The pump lets the close take effect before Visible is read.
                   Ui.Pump(300)
                   Assert.False(w.Visible)
               End Sub)
    End Sub

    ' Open Service and Parts Manager goes through ButtonParts's edition check: without a
    ' product code the module does not load.
    <Fact>
    Public Sub OpenPartsChecksTheEdition()
        Ui.Run(Sub()
                   Dim w As main_window = Ui.MainWindow()
                   w.MenuOpenParts.PerformClick()
                   ' The edition check ends in this message box, and the module is not opened.
                   Assert.Equal("Error... Unable to load parts manager module", Ui.Messages.Last())
               End Sub)
    End Sub

    ' Customer Manager starts DigitalCustomerPlus.exe from the program folder (ended here by its id).
    <Fact>
    Public Sub CustomerManagerStartsTheCustomerProgram()
        Ui.Run(Sub()
                   Dim w As main_window = Ui.MainWindow()
                   w.ButtonCustomer.PerformClick()
                   Ui.Pump(1000)
                   ' pgrep -f matches the full command line, so the path picks out processes
                   ' started from the data folder, one process ID per output line.
                   Dim pgrep As Process = Process.Start(New ProcessStartInfo("pgrep", "-f " & Path.Combine(Ui.DataDir, "DigitalCustomerPlus.exe")) With {.UseShellExecute = False, .RedirectStandardOutput = True})
                   Dim started() As String = pgrep.StandardOutput.ReadToEnd().Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
                   ' Every match is ended before the asserts, so a failing assert leaves no
                   ' process running.
                   For Each id As String In started
                       Process.GetProcessById(CInt(id)).Kill()
                   Next
                   Assert.Empty(Ui.Messages)
                   ' Single checks that the click started the program exactly once.
                   Assert.Single(started)
               End Sub)
    End Sub

    ' Upgrade License refuses a code that is not a registration code.
    <Fact>
    Public Sub UpgradeRefusesAWrongCode()
        Ui.Run(Sub()
                   Dim w As main_window = Ui.MainWindow()
                   Ui.OnDialog(Sub(f)
                                   Dim u As Upgrade = f
                                   ' The dialog shows the refusal in a message box during the
                                   ' click; the handler then closes the dialog itself.
                                   u.txtkeycode.Text = "ABCDEFGHIJKLM"
                                   u.Button1.PerformClick()
                                   f.Close()
                               End Sub)
                   w.MenuItem2.PerformClick()
                   Assert.Equal("Invalid registration code.", Ui.Messages.Last())
               End Sub)
    End Sub

    ' Runs body with the main window and the full name of a settings file of the data folder, then
    ' puts that file back as it was.
    Private Shared Sub RunKeeping(ByVal file As String, ByVal body As Action(Of main_window, String))
        ' The whole file text is kept and written back in the Finally, even when the body throws;
        ' the main window is created inside Ui.Run so it belongs to the UI thread.
        Dim full As String = Path.Combine(Ui.DataDir, file)
        Dim before As String = IO.File.ReadAllText(full)
        Try
            Ui.Run(Sub() body(Ui.MainWindow(), full))
        Finally
            IO.File.WriteAllText(full, before)
        End Try
    End Sub

    ' Dealer Info reads and writes dealerInfo.txt in the data folder, under the name the bills read.
    <Fact>
    Public Sub DealerInfoSavesToTheDataFolder()
        RunKeeping("dealerInfo.txt", Sub(w, file)
                                         Dim name As String = IO.File.ReadAllLines(file)(0)
                                         ' Adds a paragraph after the terms, to check that the
                                         ' dialog keeps paragraph breaks.
                                         IO.File.AppendAllText(file, vbCrLf & "Second paragraph." & vbCrLf)
                                         Dim loaded As String = Nothing
                                         Ui.OnDialog(Sub(f)
                                                         Dim d As Form11 = f
                                                         loaded = d.dealerName.Text
                                                         ' The loaded terms must keep an empty line before
                                                         ' the added paragraph, with CRLF line breaks.
                                                         Assert.EndsWith(vbCrLf & vbCrLf & "Second paragraph.", d.terms.Text)
                                                         d.dealerName.Text = "Test Motors"
                                                         d.ButtonSave.PerformClick()
                                                     End Sub)
                                         w.MenuItem3.PerformClick()
                                         Assert.Equal(name, loaded)
                                         ' Saving writes the dealer name as the first line and
                                         ' keeps the added paragraph.
                                         Assert.Equal("Test Motors", IO.File.ReadAllLines(file)(0))
                                         Assert.Contains("Second paragraph.", IO.File.ReadAllText(file))
                                     End Sub)
    End Sub

    ' Options reads options.txt; its save writes the file and the province's PST.
    <Fact>
    Public Sub OptionsSaveTheFileAndTheProvincialTax()
        ' RunKeeping restores only options.txt, so the Yukon tax row is reset here.
        Try
            RunKeeping("options.txt", Sub(w, file)
                                          Dim fee As String = Nothing
                                          Ui.OnDialog(Sub(f)
                                                          Dim o As Options = f
                                                          fee = o.AdminFee.Text
                                                          o.ComboProvince.SelectedItem = "Yukon"
                                                          o.PST.Text = "7.5"
                                                          o.ButtonSave.PerformClick()
                                                      End Sub)
                                          w.MenuOpt.PerformClick()
                                          ' The admin fee box shows the fourth line of
                                          ' options.txt, the line Ui.WithOptions also replaces.
                                          Assert.Equal(IO.File.ReadAllLines(file)(3), fee)
                                          Assert.Contains("Province=Yukon", IO.File.ReadAllLines(file))
                                          ' Saving also writes the chosen province's PST into
                                          ' ProvincialTaxes.
                                          Assert.Equal(7.5, CDbl(Ui.Rows("vehicles.mdb", "SELECT PSTax FROM ProvincialTaxes WHERE Province = 'Yukon'").Rows(0)(0)))
                                      End Sub)
        Finally
            Ui.Rows("vehicles.mdb", "UPDATE ProvincialTaxes SET PSTax = 0 WHERE Province = 'Yukon'")
        End Try
    End Sub

    <Fact>
    Public Sub ThankYouLetterSavesTyletter()
        RunKeeping("tyletter.txt", Sub(w, file)
                                       Ui.OnDialog(Sub(f)
                                                       Dim t As TYOptions = f
                                                       t.Body.Text = "Dear "
                                                       ' Puts the caret after "Dear ", where the first-name
                                                       ' button inserts its placeholder.
                                                       t.Body.SelectionStart = 5
                                                       t.ButtonFName.PerformClick()
                                                       t.ButtonSave.PerformClick()
                                                   End Sub)
                                       w.MenuThankYou.PerformClick()
                                       ' TrimEnd drops any line break the save adds after the
                                       ' text.
                                       Assert.Equal("Dear <firstname>", IO.File.ReadAllText(file).TrimEnd())
                                   End Sub)
    End Sub

    ' Add New User, Change Password (of the logged-in user) and Delete User work on Users.
    <Fact>
    Public Sub UsersAreAddedChangedAndDeleted()
        Ui.Run(Sub()
                   Dim w As main_window = Ui.MainWindow()
                   Ui.OnDialog(Sub(f)
                                   Dim a As AddUser = f
                                   a.TextName.Text = "new-user"
                                   a.TextPassword.Text = "first"
                                   ' Access index 1 is stored as Access 1, a plain user.
                                   a.ComboAccess.SelectedIndex = 1
                                   a.ButtonAdd.PerformClick()
                               End Sub)
                   w.MenuAdduser.PerformClick()
                   Assert.Equal(1, Ui.Rows("vehicles.mdb", "SELECT Access FROM Users WHERE Name = 'new-user' AND Pasword = 'first'").Rows(0)(0))

                   ' Logging in as the new user makes Change Password act on that account.
                   w = Ui.MainWindow("new-user", "first")
                   Ui.OnDialog(Sub(f)
                                   Dim c As ChangePassword = f
                                   c.TextOldPassword.Text = "first"
                                   c.TextNewPassword.Text = "second"
                                   c.TextConfirm.Text = "second"
                                   c.ButtonChange.PerformClick()
                                   ' The dialog may stay open after a change, so the handler
                                   ' closes it.
                                   f.Close()
                               End Sub)
                   w.Menuchangepassword.PerformClick()
                   Assert.Equal("second", Ui.Rows("vehicles.mdb", "SELECT Pasword FROM Users WHERE Name = 'new-user'").Rows(0)(0))

                   Ui.OnDialog(Sub(f)
                                   Dim d As DeleteUser = f
                                   ' The user is picked by the list item's text, not by its
                                   ' position.
                                   d.ListView1.Items.Cast(Of ListViewItem)().First(Function(x) x.Text = "new-user").Selected = True
                                   d.ButtonDelete.PerformClick()
                                   f.Close()
                               End Sub)
                   w.Menudeleteuser.PerformClick()
                   Assert.Equal(0, Ui.Rows("vehicles.mdb", "SELECT * FROM Users WHERE Name = 'new-user'").Rows.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub AddCreditorsAddsACreditor()
        Ui.Run(Sub()
                   Dim w As main_window = Ui.MainWindow()
                   Ui.OnDialog(Sub(f)
                                   Dim c As AddCreditor = f
                                   ' The test only relies on box 0 being the name, box 3 the city
                                   ' and box 6 the telephone.
                                   c.Boxes(0).Text = "Test Credit Union"
                                   c.Boxes(3).Text = "Calgary"
                                   c.Boxes(6).Text = "555-0150"
                                   c.ButtonAdd.PerformClick()
                               End Sub)
                   w.Menuaddcreditor.PerformClick()
                   Dim row As DataRow = Ui.Rows("vehicles.mdb", "SELECT * FROM Creditors WHERE Name = 'Test Credit Union'").Rows(0)
                   Assert.Equal({"Calgary", "555-0150"}, {row("City"), row("Telephone")})
               End Sub)
    End Sub

    ' FTP and MySQL Settings are saved; Upload Data sends the photos to the FTP host's image folder
    ' and starts the data program with acc2sqlp.a2s (its stand-in writes <dest>.sql).
    <Fact>
    Public Sub UploadDataSendsThePhotosAndStartsTheDataProgram()
        Ui.Run(Sub()
                   ' Ticks make the photo name unique, so a file left by an earlier upload cannot
                   ' pass the download check; byte 255 checks that the upload keeps binary data.
                   Dim photo As String = "VINUPLOAD" & Now.Ticks & "_1.jpg"
                   File.WriteAllBytes(Path.Combine(Ui.DataDir, photo), {1, 2, 3, 255})
                   Dim w As main_window = Ui.MainWindow()
                   Ui.OnDialog(Sub(f)
                                   Dim s As Ftp = f
                                   s.TextBoxHost.Text = "127.0.0.1:2121"
                                   s.TextBoxUser.Text = "elravex"
                                   s.TextBoxPass.Text = "elravex"
                                   s.TextBoxDir.Text = "images"
                                   s.MySQLDest.Text = "upload_test"
                                   s.ButtonSave.PerformClick()
                               End Sub)
                   w.MenuFTP.PerformClick()
                   w.MenuUpload.PerformClick()
                   Dim client As New System.Net.WebClient With {.Credentials = New System.Net.NetworkCredential("elravex", "elravex")}
                   ' Reading the file back from the host's image folder checks that the upload
                   ' sent the same bytes.
                   Assert.Equal(New Byte() {1, 2, 3, 255}, client.DownloadData("ftp://127.0.0.1:2121/images/" & photo))
                   Dim dump As String = Path.Combine(Ui.DataDir, "upload_test.sql")
                   ' The data program runs as a separate process, so the dump is polled for up to
                   ' 50 × 100 ms = 5 seconds until it exists and is not empty.
                   For i As Integer = 1 To 50
                       If File.Exists(dump) AndAlso New FileInfo(dump).Length > 0 Then Exit For
                       Threading.Thread.Sleep(100)
                   Next
                   ' The dump must include the Cars table's definition.
                   Assert.Contains("CREATE TABLE Cars", File.ReadAllText(dump))
               End Sub)
    End Sub
End Class
