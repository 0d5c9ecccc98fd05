Imports System
Imports System.IO
Imports System.Data.OleDb 'Importing Access 
Imports System.Security.Cryptography
Imports Microsoft.Win32 'Importing Register Services

Partial Public Class main_window
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared cap on the number of rows in Cars: ButtonAddVehicles refuses a new car once the count
    ''' reaches it, and Timer1 turns MenuItem2 off for administrators when it equals 10000.
    ''' </summary>
    Public Shared maxCar As Integer
    ''' <summary>
    ''' Connection to vehicles.mdb in the data folder. It is handed to the child forms, and each
    ''' method here that opens it closes it again in a Finally, so it sits closed between calls.
    ''' </summary>
    Dim cnn1 As oleDbConnection
    ''' <summary>
    ''' Connection to appointment.mdb beside the executable; in this file only Timer2 reads from it.
    ''' </summary>
    Dim cnn2 As oleDbConnection
    ''' <summary>
    ''' Filled from the first line of path.txt at load; also used to find options.txt and FTP.txt
    ''' and given to the child forms.
    ''' </summary>
    Dim path As String 'Inventory Directory 
    Dim imageDirectory As String
    ''' <summary>
    ''' Kept between PrintPage calls so each page carries on from the row where the last page
    ''' stopped; it goes back to 0 after the last page so the next print or preview starts at the
    ''' top.
    ''' </summary>
    Dim printRow As Integer 'next row of the inventory print
    Friend WithEvents MenuUpload As System.Windows.Forms.MenuItem
    Friend WithEvents MenuPref As System.Windows.Forms.MenuItem
    Friend WithEvents DataGrid As System.Windows.Forms.DataGrid
    Friend WithEvents ButtonSearch As System.Windows.Forms.Button
    Friend WithEvents ButtonUpdate As System.Windows.Forms.Button
    ''' <summary>
    ''' Held so the Appointments button reuses one modeless window instead of opening a new one on
    ''' each click.
    ''' </summary>
    Dim appointmentform As Appointment
    ''' <summary>
    ''' Shared flag that decides, for administrators only, whether MenuItem2 (the Upgrade dialog) is
    ''' enabled.
    ''' </summary>
    Public Shared upgrade As Boolean
    ''' <summary>
    ''' Restores a minimized window from its handle; used with SetForegroundWindow to bring another
    ''' running program to the front.
    ''' </summary>
    Private Declare Function OpenIcon Lib "user32.dll" (ByVal hwnd As Integer) As Integer
    Private Declare Function SetForegroundWindow Lib "user32.dll" (ByVal hwnd As Integer) As Integer

    ''' <summary>
    ''' Builds the status bar, finds the data folder, makes both connections and starts the timers.
    ''' Panel 0 springs to fill the width and carries messages such as the search count; panel 1
    ''' sizes to its text and shows today's date.
    ''' </summary>
    Private Sub main_window_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Panel1 As StatusBarPanel = New StatusBarPanel
        Dim Panel2 As StatusBarPanel = New StatusBarPanel
        Panel1.AutoSize = StatusBarPanelAutoSize.Spring
        Panel1.BorderStyle = StatusBarPanelBorderStyle.Sunken
        Panel2.AutoSize = StatusBarPanelAutoSize.Contents
        Panel2.BorderStyle = StatusBarPanelBorderStyle.Sunken
        Panel2.Text = Date.Today.ToLongDateString
        StatusBar1.Panels.Add(Panel1)
        StatusBar1.Panels.Add(Panel2)
        Try
            ' The first line of path.txt names the data folder. If reading fails, the Catch only
            ' shows a message and loading goes on with whatever path holds.
            Dim reader As New StreamReader(Application.StartupPath & "\path.txt")
            path = reader.ReadLine
            reader.Close()
            ' Without the database the user first picks its folder; AppPath rewrites path.txt.
            If Not File.Exists(path & "\vehicles.mdb") Then
                ShowDialogOf(New AppPath)
                ' Only the first line is read again, so the folder chosen in AppPath is the one
                ' used in the connection strings below.
                path = File.ReadAllLines(Application.StartupPath & "\path.txt")(0)
            End If
        Catch
            MsgBox("Error: Cannot read path", MsgBoxStyle.Exclamation + vbOKOnly, "Error")
        End Try
        ' Both connection strings are built once here. MenuDatabase_Click shows AppPath again but
        ' does not re-read path, so these connections keep the folder read at load.
        cnn1 = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & path & "\vehicles.mdb")
        cnn2 = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\appointment.mdb")
        ' The vehicle photos (<VIN>_<n>.jpg) are kept in the data folder.
        imageDirectory = path
        MenuItem4.Enabled = True
        MenuItem5.Enabled = True
        ' Timer1 shows the login once because its Tick handler disables it; Timer2 checks
        ' reminders on every tick.
        Timer1.Enabled = True
        Timer2.Enabled = True
    End Sub

    ''' <summary>
    ''' Fills the grid with the cars that match the search boxes. Each text box is used as a prefix:
    ''' "Fo" becomes "Fo%" and matches makes that start with Fo.
    ''' </summary>
    Private Sub ButtonSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSearch.Click
        Dim adp As New OleDbDataAdapter
        Dim ds As New DataSet
        ' "%" matches every NewUsed value, so with neither radio button checked both new and used
        ' cars are listed.
        Dim newUsed As String = "%"
        If RadioButtonNew.Checked Then newUsed = "New"
        If RadioButtonUsed.Checked Then newUsed = "Used"
        ' Column 0 is Cars.ID: every handler of the selected car reads it.
        adp.SelectCommand = New OleDbCommand("SELECT ID, StockNumber, VinNumber, aYear, Make, Model, TrimLevel, Colour, NewUsed, Mileage, Price, InvDate, Delivered FROM Cars WHERE StockNumber LIKE ? AND VinNumber LIKE ? AND Colour LIKE ? AND aYear LIKE ? AND Make LIKE ? AND Model LIKE ? AND NewUsed LIKE ? AND Sold LIKE ? ORDER BY StockNumber", cnn1)
        ' OLE DB binds "?" placeholders by position, not by name, so the order of these Add calls
        ' has to follow the order of the conditions in the WHERE clause.
        adp.SelectCommand.Parameters.Add("@StockNumber", OleDbType.VarWChar).Value = TextBoxStock.Text & "%"
        adp.SelectCommand.Parameters.Add("@VinNumber", OleDbType.VarWChar).Value = TextBoxVin.Text & "%"
        adp.SelectCommand.Parameters.Add("@Colour", OleDbType.VarWChar).Value = TextBoxColour.Text & "%"
        adp.SelectCommand.Parameters.Add("@aYear", OleDbType.VarWChar).Value = TextBoxYear.Text & "%"
        adp.SelectCommand.Parameters.Add("@Make", OleDbType.VarWChar).Value = TextBoxMake.Text & "%"
        adp.SelectCommand.Parameters.Add("@Model", OleDbType.VarWChar).Value = TextBoxModel.Text & "%"
        adp.SelectCommand.Parameters.Add("@NewUsed", OleDbType.VarWChar).Value = newUsed
        ' Sold is an exact boolean match: the check box lists either the sold cars or the unsold
        ' ones, never both.
        adp.SelectCommand.Parameters.Add("@Sold", OleDbType.Boolean).Value = CheckBoxSold.Checked
        Try
            ' Fill opens and closes the closed connection itself. The resulting table becomes the
            ' grid source, and PrintPage reads that same table, so printing shows the last search.
            adp.Fill(ds, "Cars")
            DataGrid.DataSource = ds.Tables("Cars")
            StatusBar1.Panels(0).Text = ds.Tables("Cars").Rows.Count & " vehicle(s) found"
        Catch ex As Exception
            MsgBox("Error searching the inventory " & ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub

    ' Shows one of the program's dialogs, then lets it go.
    Private Sub ShowDialogOf(ByVal myform As Form)
        ' ShowDialog blocks until the form closes, so a caller's next line, such as a refresh of
        ' the search, runs only afterwards. Dispose is needed because a form shown with ShowDialog
        ' is not disposed when it closes.
        myform.ShowDialog()
        myform.Dispose()
    End Sub

    Private Sub ButtonAddVehicles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAddVehicles.Click, MenuAdd.Click, MenuItemAdd.Click
        ' The licence code allows maxCar vehicles (10000 for unlimited).
        Dim cars As Integer
        ' ExecuteScalar returns an Object, and it is converted implicitly to Integer on
        ' assignment.
        Dim command As New OleDbCommand("SELECT COUNT(*) FROM Cars", cnn1)
        Try
            cnn1.Open()
            cars = command.ExecuteScalar()
        Finally
            cnn1.Close()
        End Try
        ' With maxCar at 50, a table holding 50 cars is refused and one holding 49 is allowed, so
        ' the add makes 50.
        If cars >= maxCar Then
            MsgBox("Your licence allows up to " & maxCar & " vehicles." + vbCrLf + "Upgrade your licence to add more vehicles.", MsgBoxStyle.Exclamation, "Add Vehicles")
            Exit Sub
        End If
        ' The add form gets the same connection and folders as this window; after it closes the
        ' search runs again so the new car shows in the grid.
        Dim myform As New Form1
        myform.cnn1 = cnn1
        myform.path = path
        myform.imageDirectory = imageDirectory
        ShowDialogOf(myform)
        ButtonSearch.PerformClick()
    End Sub

    ''' <summary>
    ''' With MenuDelUpdate the Update form opens without a car chosen; with the button or the other
    ''' menu item it gets the selected grid row.
    ''' </summary>
    Private Sub ButtonUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUpdate.Click, MenuItemUpdate.Click, MenuDelUpdate.Click
        Dim myform As New Update
        myform.cnn1 = cnn1
        myform.path = path
        myform.imageDirectory = imageDirectory
        ' Update/Delete Vehicles browses the stock; the others open the selected car.
        If sender IsNot MenuDelUpdate Then
            myform.hasParent = True
            ' Val reads the ID text from column 0. A value that is not a number gives 0.
            myform.carIDpassed = Val(DataGrid.Item(DataGrid.CurrentCell.RowNumber, 0).ToString)
            ' Column 12 is Delivered in the ButtonSearch SELECT, so the column order there must
            ' not change without changing these indexes.
            myform.DelFlag = DataGrid.Item(DataGrid.CurrentCell.RowNumber, 12)
        End If
        ShowDialogOf(myform)
        ButtonSearch.PerformClick()
    End Sub

    Private Sub ButtonShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonShow.Click, MenuItemDetails.Click
        ' Opens the detail view on the selected car's ID from grid column 0; no search is run
        ' afterwards.
        Dim myform As New DetailView
        myform.cnn1 = cnn1
        myform.path = path
        myform.imagedirectory = imageDirectory
        myform.carIDPassed = Val(DataGrid.Item(DataGrid.CurrentCell.RowNumber, 0).ToString)
        ShowDialogOf(myform)
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click, MenuItemPrint.Click
        ' Prints only when the user confirms the printer dialog; the pages are drawn by
        ' PrintDocument1_PrintPage.
        If PrintDialog1.ShowDialog() = DialogResult.OK Then PrintDocument1.Print()
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click, buttonReport.Click, MenuReportManager.Click, MenuItemReport.Click
        ' The preview uses the same PrintDocument, so it goes through the same PrintPage handler
        ' and shares the printRow counter.
        PrintPreviewDialog1.Document = PrintDocument1
        ShowPreview(PrintPreviewDialog1)
    End Sub

    ' The vehicles of the last search, as many to a page as fit.
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        PrinterUnits(sender, e)
        Dim titleFont As New Font("Arial", 14, FontStyle.Bold)
        Dim boldFont As New Font("Arial", 9, FontStyle.Bold)
        Dim textFont As New Font("Arial", 9)
        ' The grid source set by ButtonSearch, converted implicitly to DataTable.
        Dim cars As DataTable = DataGrid.DataSource
        Dim tabs As New StringFormat
        ' Each tab stop is an offset from the previous one, so the columns start at 70, 220, 265,
        ' 355, 455, 535 and 605 page units from the left margin.
        tabs.SetTabStops(0, New Single() {70, 150, 45, 90, 100, 80, 70})
        Dim x As Single = e.MarginBounds.Left
        Dim y As Single = e.MarginBounds.Top
        e.Graphics.DrawString("Vehicle Inventory", titleFont, Brushes.Black, x, y)
        ' The date is drawn 150 units to the left of the right margin, on the same line as the
        ' title.
        e.Graphics.DrawString(Date.Today.ToLongDateString, textFont, Brushes.Black, e.MarginBounds.Right - 150, y)
        ' Leaves two title-font heights below the title before the column headings.
        y = y + 2 * titleFont.Height
        e.Graphics.DrawString("Stock #" & vbTab & "VIN" & vbTab & "Year" & vbTab & "Make" & vbTab & "Model" & vbTab & "Colour" & vbTab & "New/Used" & vbTab & "Price", boldFont, Brushes.Black, x, y, tabs)
        y = y + 1.5 * boldFont.Height
        ' Stops when every row is printed or when the next line would cross the bottom margin. If
        ' a page holds 50 lines and there are 120 cars, page 1 prints rows 0 to 49, page 2 prints
        ' 50 to 99 and page 3 prints 100 to 119.
        Do While printRow < cars.Rows.Count AndAlso y + textFont.Height < e.MarginBounds.Bottom
            Dim car As DataRow = cars.Rows(printRow)
            ' FormatCurrency formats the price with the current culture's currency settings.
            e.Graphics.DrawString(car("StockNumber") & vbTab & car("VinNumber") & vbTab & car("aYear") & vbTab & car("Make") & vbTab & car("Model") & vbTab & car("Colour") & vbTab & car("NewUsed") & vbTab & FormatCurrency(car("Price")), textFont, Brushes.Black, x, y, tabs)
            y = y + textFont.Height
            printRow = printRow + 1
        Loop
        ' Another page is asked for while rows remain. After the last page the counter is reset so
        ' a later print starts at the first row again.
        e.HasMorePages = printRow < cars.Rows.Count
        If Not e.HasMorePages Then printRow = 0
        titleFont.Dispose()
        boldFont.Dispose()
        textFont.Dispose()
        tabs.Dispose()
    End Sub

    Private Sub MenuAutoDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAutoDelete.Click
        ' Cars marked Auto Delete go once they were sold over 365 days ago, with what Update's
        ' Delete removes for one car: the photos, the expenses and the garage register entry.
        Dim adp As New OleDbDataAdapter
        Dim ds As New DataSet
        ' Only the ID and VIN are needed: the ID for the three deletes and the VIN for the photo
        ' file names.
        adp.SelectCommand = New OleDbCommand("SELECT ID, VinNumber FROM Cars WHERE AutoDelete = ? AND Sold = ? AND SoldDate < ?", cnn1)
        adp.SelectCommand.Parameters.Add("@AutoDelete", OleDbType.Boolean).Value = True
        adp.SelectCommand.Parameters.Add("@Sold", OleDbType.Boolean).Value = True
        ' The cutoff is today minus 365 days and SoldDate must be strictly earlier, so a car sold
        ' exactly 365 days ago is kept and one sold 366 days ago goes.
        adp.SelectCommand.Parameters.Add("@SoldDate", OleDbType.Date).Value = Date.Today.AddDays(-365)
        adp.Fill(ds, "Cars")
        ' The rows are read before the question, so the count can be shown; any answer other than
        ' Yes deletes nothing. A count of 0 is still asked about.
        If MessageBox.Show("Delete " & ds.Tables("Cars").Rows.Count & " vehicle(s) sold over 365 days ago?", "Auto Delete", MessageBoxButtons.YesNo) <> DialogResult.Yes Then Exit Sub
        Try
            cnn1.Open()
            For Each car As DataRow In ds.Tables("Cars").Rows
                ' One command serves each car. Only its CommandText changes afterwards, so the
                ' single positional parameter that holds the car's ID also fills CarID in the
                ' Expenses and Garage deletes.
                Dim command As New OleDbCommand("DELETE FROM Cars WHERE ID = ?", cnn1)
                command.Parameters.Add("@ID", OleDbType.Integer).Value = car("ID")
                command.ExecuteNonQuery()
                ' Photos numbered 1 to 10 are checked, and the missing ones are skipped.
                For I As Integer = 1 To 10
                    If File.Exists(imageDirectory & "\" & car("VinNumber") & "_" & I & ".jpg") Then File.Delete(imageDirectory & "\" & car("VinNumber") & "_" & I & ".jpg")
                Next
                command.CommandText = "DELETE FROM Expenses WHERE CarID = ?"
                command.ExecuteNonQuery()
                command.CommandText = "DELETE FROM Garage WHERE CarID = ?"
                command.ExecuteNonQuery()
            Next
        Catch ex As Exception
            ' An error ends the loop with its message; the cars already handled stay deleted,
            ' because no transaction wraps the loop.
            MsgBox(ex.Message)
        Finally
            cnn1.Close()
        End Try
        ' The search runs again so the deleted cars leave the grid.
        ButtonSearch.PerformClick()
    End Sub

    Private Sub ButtonParts_Click(ByVal sender As System.object, ByVal e As System.EventArgs) Handles ButtonParts.Click
        Dim prodVal As Object
        Dim product As String
        Dim key, subkey As RegistryKey
        ' The key is opened for writing, and CreateSubKey opens DVP or creates it if absent; the
        ' decrypted ProductCode then picks one of three branches.
        key = Registry.LocalMachine.OpenSubKey("Software", True)
        subkey = key.CreateSubKey("DVP")
        prodVal = subkey.GetValue("ProductCode")
        product = DecryptText(prodVal, "YOUR_KEY")
        ' The standard edition string only gets the upgrade message, the premium string starts or
        ' raises the parts program, and any other result, including a failed decryption, ends in
        ' the error message.
        If product = "DV Plus Std" Then
            MsgBox("Service/Parts Management module is not available in the Standard Edition of ElraVex." + ControlChars.CrLf + "Upgrade to Premium Edition to activate Service/Parts Management Module" + vbCrLf + "Call 800-555-0199 To Upgrade", MsgBoxStyle.Information, "Service/Parts Manager")
        ElseIf product = "DV Plus Premium" Then
            Cursor = Cursors.WaitCursor
            Try
                'If user clicks on Service/Parts icon,check if the dvp+ program is running
                Dim procPartsCheck() As Process = Process.GetProcessesByName("DigitalPartsManagerPlus")
                'if the program is not running, start it
                If procPartsCheck.Length = 0 Then
                    Process.Start(Application.StartupPath + "\DigitalPartsManagerPlus.exe")
                Else
                    Dim procParts As Process = procPartsCheck(0)
                    ' Only the first matching process is raised. Its handle is narrowed to the
                    ' Integer the Declare signatures expect.
                    Dim hwndParts As Long = procParts.MainWindowHandle.ToInt32()
                    ' minimized window.
                    Dim returnvalueParts As Long = OpenIcon(hwndParts)
                    ' the minimized window into the last active state.
                    returnvalueParts = SetForegroundWindow(hwndParts)
                End If

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            ' Set back after the Try, so the wait cursor is cleared on errors too.
            Cursor = Cursors.Default
        Else
            MsgBox("Error... Unable to load parts manager module", MsgBoxStyle.Information, "Error")
        End If
        
    End Sub

    Private Sub MenuOpenParts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuOpenParts.Click
        ' Reuses the button's handler, so the menu goes through the same edition check.
        ButtonParts.PerformClick()
    End Sub

    Private Sub ButtonCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCustomer.Click, MenuOpenCustomer.Click
        Try
            ' Same start-or-raise steps as the parts program, with no edition check.
            Dim procCustomer() As Process = Process.GetProcessesByName("DigitalCustomerPlus")
            If procCustomer.Length = 0 Then
                Process.Start(Application.StartupPath + "/DigitalCustomerPlus.exe")
            Else
                OpenIcon(procCustomer(0).MainWindowHandle.ToInt32())
                SetForegroundWindow(procCustomer(0).MainWindowHandle.ToInt32())
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabled first so the login dialog appears only once; otherwise every later tick would
        ' show it again.
        Timer1.Enabled = False
        Dim myform As New Login
        myform.ShowDialog()
        myform.Dispose()

        'access type 0 is administrator
        ' access type 1 is user
        ' access type 2 is view only
        If accesstype = 0 Then
            ' The upgrade menu follows the upgrade flag, but is switched off again when maxCar is
            ' already 10000.
            MenuItem2.Enabled = upgrade 'Number of vehicles
            If maxCar = 10000 Then
                MenuItem2.Enabled = False
            End If
        ElseIf accesstype = 1 Then
            ' Users keep the inventory work but lose user management and the bulk auto-delete.
            MenuAdduser.Enabled = False
            Menudeleteuser.Enabled = False
            MenuAutoDelete.Enabled = False
        ElseIf accesstype = 2 Then
            'Everything is disabled
            MenuPref.Enabled = False
            MenuAdd.Enabled = False
            MenuAutoDelete.Enabled = False
            MenuUpload.Enabled = False
            MenuDelUpdate.Enabled = False
            MenuGarageRegister.Enabled = False
            MenuReportManager.Enabled = False
            MenuItem2.Enabled = False
            MenuItem4.Enabled = False
            MenuAdduser.Enabled = False
            Menudeleteuser.Enabled = False
            Menuaddcreditor.Enabled = False
            MenuItemAdd.Enabled = False
            MenuItemPrint.Enabled = False
            MenuItemReport.Enabled = False
            MenuItemAccount.Enabled = False
            MenuItemgarage.Enabled = False
            MenuItemUpdate.Enabled = False
            MenuItemPremium.Enabled = False
            'Toolbar view-only security
            MenuOpenCustomer.Enabled = False
            ButtonUpdate.Enabled = False
            ButtonAddVehicles.Enabled = False
            buttonGarage.Enabled = False
            MenuWholesale.Enabled = False
            MenuAccounting.Enabled = False
            MenuQBOS.Enabled = False
            MenuItemwarrantyOptions.Enabled = False
            MenuItemNewWarranty.Enabled = False
            MenuOpenParts.Enabled = False
            ButtonParts.Enabled = False
            buttonReport.Enabled = False
            buttonAccounting.Enabled = False
            ButtonCustomer.Enabled = False
            ButtonQBoS.Enabled = False
            ButtonQuote.Enabled = False
            ButtonSale.Enabled = False
            Buttonwholesale.Enabled = False
        End If

        ' The first search runs only after login, so the grid stays empty until a user has signed
        ' in.
        ButtonSearch.PerformClick()
    End Sub

    Private Sub ButtonAppointments_Click(ByVal sender As System.object, ByVal e As System.EventArgs) Handles ButtonAppointments.Click
        Try
            ' A new window is made when none exists yet or when the user has closed the last one,
            ' since a closed modeless form is disposed; otherwise the open one is restored and
            ' raised.
            If IsNothing(appointmentform) Then
                appointmentform = New Appointment
                appointmentform.Show()
            ElseIf appointmentform.IsDisposed = True Then
                appointmentform = New Appointment
                appointmentform.Show()
            Else 'Bring Form to Top
                appointmentform.WindowState = FormWindowState.Normal
                appointmentform.BringToFront()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Dim adp As New oleDbDataAdapter
        Dim ds As New DataSet
        Dim dr As DataRow

        Me.Cursor = Cursors.WaitCursor
        ' Saved so the status text can be put back on every exit path after the "Checking
        ' reminders" message.
        Dim mymessage As String = StatusBar1.Panels(0).Text
        StatusBar1.Panels(0).Text = "Checking reminders..."
        Try 'Determine reminders to display
            ds.Clear()
            ' Picks today's reminders whose rFlag is False.
            adp.SelectCommand = New oleDbCommand("SELECT * FROM Reminders WHERE rDate = ? and rFlag = ?", cnn2)

            adp.SelectCommand.Parameters.Add("@rDate", OleDbType.Date)
            adp.SelectCommand.Parameters.Add("@rFlag", OleDbType.Boolean)

            ' DateTime.Today carries a midnight time, so rDate has to equal today's date at
            ' midnight to match.
            adp.SelectCommand.Parameters("@rDate").Value = DateTime.Today
            adp.SelectCommand.Parameters("@rFlag").Value = False
            adp.Fill(ds, "Reminders")

            ' With no reminders the cursor and status text are restored and the handler ends
            ' early.
            If ds.Tables("Reminders").Rows.Count < 1 Then
                Me.Cursor = Cursors.Default
                StatusBar1.Panels(0).Text = mymessage
                Exit Sub
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message)
            StatusBar1.Panels(0).Text = mymessage
            Exit Sub
        End Try

        For Each dr In ds.Tables("Reminders").Rows
            Try 'Display reminder
                ' Parsing a time-only string gives today's date with that time. A reminder for
                ' 2:30 PM is skipped on a tick at 2:29 and shown on a tick at 2:31.
                Dim testDate As Date = DateTime.Parse(dr("rTime"))

                ' Compare returns 0 or more when now is at or after the reminder time, so a
                ' reminder that has fallen due is shown.
                If DateTime.Compare(Now, testDate) >= 0 Then
                    Dim myform As New ReminderDisplay
                    ' The row's ID is handed to the display form together with the formatted date,
                    ' time and message.
                    myform.rmID = CType(dr("ID"), Integer)
                    myform.LabelDate.Text = "Date: " & Format(testDate, "MMM dd, yyyy")
                    myform.LabelTime.Text = "Time: " & testDate.ToShortTimeString

                    myform.Message.Text = dr("rMessage")
                    ' The main window is brought out of minimized so the reminder is seen.
                    Me.WindowState = FormWindowState.Normal
                    myform.Show()
                    myform.BringToFront()
                End If

            Catch ex As Exception
                ' An error on one reminder is shown and the loop goes on with the next one.
                MsgBox(ex.ToString)
                Me.Cursor = Cursors.Default
            End Try
        Next
        Me.Cursor = Cursors.Default
        StatusBar1.Panels(0).Text = mymessage

    End Sub

    Private Sub MenuAppTodo_Click(ByVal sender As System.object, ByVal e As System.EventArgs) Handles MenuAppTodo.Click
        ButtonAppointments.PerformClick()
    End Sub

    Private Sub Menureminder_Click(ByVal sender As System.object, ByVal e As System.EventArgs) Handles Menureminder.Click
        Dim myform As New Reminder
        myform.ShowDialog()
        myform.Dispose()
    End Sub

    Private Sub MenuItemNewWarranty_Click(ByVal sender As System.object, ByVal e As System.EventArgs) Handles MenuItemNewWarranty.Click

        Dim myform As New Warranty
        ShowDialogOf(myform)
    End Sub

    Private Sub MenuItemwarrantyOptions_Click(ByVal sender As System.object, ByVal e As System.EventArgs) Handles MenuItemwarrantyOptions.Click
        Dim myform As New WarrantyOptions
        ShowDialogOf(myform)

    End Sub

    Private Sub ButtonQuote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonQuote.Click
        ' Make a Quote for the selected car, as the vehicle form's "Make a Quote" does: a BillofSale
        ' row for the car, then the new-vehicle or the used-vehicle quote on it.
        Dim adp As New OleDbDataAdapter
        Dim ds As New DataSet
        adp.SelectCommand = New OleDbCommand("SELECT * FROM Cars WHERE ID = ?", cnn1)
        ' The car ID comes from grid column 0, just as in the other handlers of the selected car.
        adp.SelectCommand.Parameters.Add("@ID", OleDbType.Integer).Value = Val(DataGrid.Item(DataGrid.CurrentCell.RowNumber, 0).ToString)
        adp.Fill(ds, "Cars")
        ' If the car is gone from the table, no quote is made.
        If ds.Tables("Cars").Rows.Count < 1 Then Exit Sub
        Dim car As DataRow = ds.Tables("Cars").Rows(0)
        Dim i As Integer = NewBillOfSale(car)
        ' Appending "" turns a DBNull NewUsed into empty text, so the comparison gives False
        ' instead of failing.
        QBoS.OpenQuote(cnn1, path, i, car("ID"), car("NewUsed") & "" = "New", False, car("Sold"))
    End Sub

    ''' <summary>
    ''' Inserts the BillofSale row of a quote for the car, as the vehicle form's "Make a Quote" does:
    ''' the car's figures and the admin fee (line 4 of options.txt). Returns its ID; a bill form
    ''' that saves the row makes it a bill.
    ''' </summary>
    Private Function NewBillOfSale(ByVal car As DataRow) As Integer
        Dim adminFee As String = ""
        Try
            ' The admin fee is the fourth line of options.txt. Any failure is swallowed, which
            ' leaves adminFee empty, and Val then gives a fee of 0.
            Dim reader As New StreamReader(path & "\options.txt")
            reader.ReadLine()
            reader.ReadLine()
            reader.ReadLine()
            adminFee = reader.ReadLine()
            reader.Close()
        Catch ex As Exception
        End Try
        ' Special replaces the price unless it is 0; the finance figures come before the lease ones.
        Dim price As Decimal = car("Price")
        If car("Special") <> 0 Then price = car("Special")
        Dim terms As String = ""
        ' The chosen word is the prefix of the column names read below, for example FinanceRate,
        ' FinancePayment and FinanceNumPayments. Finance wins when both flags are set; with
        ' neither, the three figures are 0.
        If car("Finance") Then terms = "Finance" Else If car("Lease") Then terms = "Lease"
        ' 27 positional placeholders, filled in the order of the Add calls below.
        Dim cmd As New OleDbCommand("INSERT INTO BillofSale(CarID, Datex, FirstName, Yearx, Make, Model, TrimLevel, Colour, Stock, VIN, Odometer, KM, tKM, Cost, SellingPrice, " & _
            "Expenses, BorrowRate, AmountPayments, NoPayments, AdminFee, SalespersonName, BillofSale, NewVehicleBOS, NewVehicle, Demo, BasicVehiclePrice, TotalBasicOptions) " & _
            "VALUES(?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", cnn1)
        With cmd.Parameters
            .Add("@CarID", OleDbType.Integer).Value = car("ID")
            .Add("@Datex", OleDbType.Date).Value = Date.Today
            ' Appending "" turns DBNull into empty text for the text columns.
            .Add("@FirstName", OleDbType.LongVarWChar).Value = car("SoldTo") & ""
            .Add("@Yearx", OleDbType.LongVarWChar).Value = car("aYear") & ""
            .Add("@Make", OleDbType.LongVarWChar).Value = car("Make") & ""
            .Add("@Model", OleDbType.LongVarWChar).Value = car("Model") & ""
            .Add("@TrimLevel", OleDbType.LongVarWChar).Value = car("TrimLevel") & ""
            .Add("@Colour", OleDbType.LongVarWChar).Value = car("Colour") & ""
            .Add("@Stock", OleDbType.LongVarWChar).Value = car("StockNumber") & ""
            .Add("@VIN", OleDbType.LongVarWChar).Value = car("VinNumber") & ""
            .Add("@Odometer", OleDbType.LongVarWChar).Value = car("Mileage") & ""
            .Add("@KM", OleDbType.Boolean).Value = car("Km")
            .Add("@tKM", OleDbType.Boolean).Value = True
            .Add("@Cost", OleDbType.Currency).Value = car("Cost")
            .Add("@SellingPrice", OleDbType.Currency).Value = price
            .Add("@Expenses", OleDbType.Currency).Value = car("Expenses")
            If terms = "" Then
                .Add("@BorrowRate", OleDbType.Currency).Value = 0
                .Add("@AmountPayments", OleDbType.Currency).Value = 0
                .Add("@NoPayments", OleDbType.Currency).Value = 0
            Else
                .Add("@BorrowRate", OleDbType.Currency).Value = Val(car(terms & "Rate") & "")
                .Add("@AmountPayments", OleDbType.Currency).Value = Val(car(terms & "Payment") & "")
                .Add("@NoPayments", OleDbType.Currency).Value = Val(car(terms & "NumPayments") & "")
            End If
            .Add("@AdminFee", OleDbType.Currency).Value = Val(adminFee)
            .Add("@SalespersonName", OleDbType.LongVarWChar).Value = car("SoldBy") & ""
            ' False marks the row as a quote, not a bill; ButtonSale tells the two apart by this
            ' column.
            .Add("@BillOfSale", OleDbType.Boolean).Value = False
            .Add("@NewVehicleBOS", OleDbType.Boolean).Value = car("NewUsed") & "" = "New"
            .Add("@NewVehicle", OleDbType.Boolean).Value = car("NewUsed") & "" = "New"
            .Add("@Demo", OleDbType.Boolean).Value = car("Demo")
            .Add("@BasicVehiclePrice", OleDbType.Currency).Value = price
            .Add("@TotalBasicOptions", OleDbType.Currency).Value = price
        End With
        Dim i As Integer
        Try
            cnn1.Open()
            cmd.ExecuteNonQuery()
            ' @@IDENTITY gives the AutoNumber of this insert only while the same connection is
            ' still open, so it must run before the Close. After an error i stays 0, and the
            ' caller gets 0.
            i = CInt(New OleDbCommand("SELECT @@IDENTITY", cnn1).ExecuteScalar())
        Catch ex As Exception
            MsgBox("Error Saving To Database", MsgBoxStyle.Exclamation, "Error")
        Finally
            cnn1.Close()
        End Try
        Return i
    End Function

    Private Sub Buttonwholesale_Click(ByVal sender As System.object, ByVal e As System.EventArgs) Handles Buttonwholesale.Click
        'Copies Record to Wholesale section
        Dim adp As New oleDbDataAdapter
        Dim ds As New DataSet

        Dim command100 As New oleDbCommand
        Dim command200 As New oleDbCommand

        Dim myform As Wholesale

        ' Only the selected car is read, with its ID from grid column 0.
        adp.SelectCommand = New oleDbCommand("SELECT * FROM Cars WHERE ID LIKE ?", cnn1)

        adp.SelectCommand.Parameters.Add("@ID", OleDbType.Integer)
        Try
            adp.SelectCommand.Parameters("@ID").Value = Val(DataGrid.Item(DataGrid.CurrentCell.RowNumber, 0).ToString)
            ds.Clear()
            adp.Fill(ds, "Cars")
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
        If ds.Tables("Cars").Rows.Count < 1 Then
            Exit Sub
        End If

        Try
            With command200
                .Connection = cnn1
                ' The Wholesale table is emptied first so that it holds the selected car only.
                .CommandText = "DELETE FROM Wholesale"
            End With
            cnn1.Open()
            command200.ExecuteNonQuery()

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        Finally
            cnn1.Close()
        End Try

        With command100
            .Connection = cnn1
            ' The parameters carry names, but OLE DB binds them by position, so the Add order must
            ' follow the column list.
            .CommandText = "INSERT INTO Wholesale(ID, aYear, Make, Model, TrimLevel, Colour, VIN, Stock, Odometer, KM, GasDieselHybrid, Price)VALUES(@ID, @aYear, @Make, @Model, @TrimLevel, @Colour, @VIN, @Stock, @Odometer, @KM, @GasDieselHybrid, @Price)"
            .Parameters.Add("@ID", OleDbType.Integer)
            .Parameters.Add("@aYear", OleDbType.Integer)
            .Parameters.Add("@Make", OleDbType.LongVarWChar)
            .Parameters.Add("@Model", OleDbType.LongVarWChar)
            .Parameters.Add("@TrimLevel", OleDbType.LongVarWChar)
            .Parameters.Add("@Colour", OleDbType.LongVarWChar)
            .Parameters.Add("@VIN", OleDbType.LongVarWChar)
            .Parameters.Add("@Stock", OleDbType.LongVarWChar)
            .Parameters.Add("@Odometer", OleDbType.Integer)
            .Parameters.Add("@KM", OleDbType.Boolean)
            .Parameters.Add("@GasDieselHybrid", OleDbType.LongVarWChar)
            .Parameters.Add("@Price", OleDbType.Currency)

            ' The same grid ID is stored as the Wholesale row's ID.
            .Parameters("@ID").Value = Val(DataGrid.Item(DataGrid.CurrentCell.RowNumber, 0).ToString)
            .Parameters("@aYear").Value = ds.Tables("Cars").Rows(0).Item("aYear")
            .Parameters("@Make").Value = ds.Tables("Cars").Rows(0).Item("Make")
            .Parameters("@Model").Value = ds.Tables("Cars").Rows(0).Item("Model")
            .Parameters("@TrimLevel").Value = ds.Tables("Cars").Rows(0).Item("TrimLevel")
            .Parameters("@Colour").Value = ds.Tables("Cars").Rows(0).Item("Colour")
            .Parameters("@VIN").Value = ds.Tables("Cars").Rows(0).Item("VinNumber")
            .Parameters("@Stock").Value = ds.Tables("Cars").Rows(0).Item("StockNumber")
            .Parameters("@Odometer").Value = ds.Tables("Cars").Rows(0).Item("Mileage")
            .Parameters("@KM").Value = ds.Tables("Cars").Rows(0).Item("Km")
            .Parameters("@GasDieselHybrid").Value = ds.Tables("Cars").Rows(0).Item("GasDieselHybrid")
            .Parameters("@Price").Value = ds.Tables("Cars").Rows(0).Item("Price")
        End With

        Try
            cnn1.Open()
            command100.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cnn1.Close()
        End Try
        ' The Wholesale form opens on the row just written; the search is refreshed when it
        ' closes.
        myform = New Wholesale
        myform.cnn1 = cnn1
        myform.path = path
        myform.imageDirectory = imageDirectory
        myform.ShowDialog()
        myform.Dispose()

        ButtonSearch.PerformClick()

    End Sub

    Private Sub MenuWholesale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuWholesale.Click
        ' Opens the Wholesale form without copying anything, so it shows whatever the table still
        ' holds.
        Dim myform As New Wholesale
        myform.cnn1 = cnn1
        myform.path = path
        myform.imageDirectory = imageDirectory
        ShowDialogOf(myform)
    End Sub

    Private Sub buttonGarage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonGarage.Click, MenuGarageRegister.Click, MenuItemgarage.Click
        ' Unlike the vehicle forms, Garage gets no image folder.
        Dim myform As New Garage
        myform.cnn1 = cnn1
        myform.path = path
        ShowDialogOf(myform)
    End Sub

    Private Sub ButtonSchedule_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSchedule.Click, MenuItem17.Click
        ShowDialogOf(New ScheduleCal)
    End Sub

    ' The expenses of the selected car.
    Private Sub buttonAccounting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonAccounting.Click, MenuAccounting.Click, MenuItemAccount.Click
        Dim myform As New Form10
        myform.cnn1 = cnn1
        myform.path = path
        ' The search is refreshed afterwards so the grid reflects changes made in the expenses
        ' form.
        myform.carIDpassed = Val(DataGrid.Item(DataGrid.CurrentCell.RowNumber, 0).ToString)
        ShowDialogOf(myform)
        ButtonSearch.PerformClick()
    End Sub


    Private Sub ButtonSale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSale.Click
        ' The bill of the selected car: its saved bill again, else its latest quote taken over as
        ' a new bill, else a new row made from the car (deleted again if the bill is not saved).
        Dim adp As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim carID As Integer = Val(DataGrid.Item(DataGrid.CurrentCell.RowNumber, 0).ToString)
        ' ORDER BY ID lets later rows replace earlier ones in the loop below.
        adp.SelectCommand = New OleDbCommand("SELECT ID, BillOfSale FROM BillOfSale WHERE CarID = ? ORDER BY ID", cnn1)
        adp.SelectCommand.Parameters.Add("@CarID", OleDbType.Integer).Value = carID
        adp.Fill(ds, "BillOfSale")
        adp.SelectCommand = New OleDbCommand("SELECT * FROM Cars WHERE ID = ?", cnn1)
        adp.SelectCommand.Parameters.Add("@ID", OleDbType.Integer).Value = carID
        adp.Fill(ds, "Cars")
        If ds.Tables("Cars").Rows.Count < 1 Then Exit Sub
        Dim car As DataRow = ds.Tables("Cars").Rows(0)
        Dim billID As Integer
        Dim newbill As Boolean = True
        Dim isSaved As Boolean = True
        ' newbill starts True, and each row is taken until a saved bill is found. From then on
        ' only later saved bills replace it. Rows 5 (quote), 8 (bill) and 9 (quote) give bill 8
        ' with newbill False; rows 5 and 9 (quotes) give 9 with newbill True.
        For Each row As DataRow In ds.Tables("BillOfSale").Rows
            If newbill Or CBool(row("BillOfSale")) Then
                billID = row("ID")
                newbill = Not CBool(row("BillOfSale"))
            End If
        Next
        ' With no row at all, billID is still 0, so a new row is made from the car and passed as
        ' not yet saved.
        If billID = 0 Then
            billID = NewBillOfSale(car)
            isSaved = False
        End If
        QBoS.OpenBill(billID, carID, car("NewUsed") & "" = "New", newbill, isSaved)
        ButtonSearch.PerformClick()
    End Sub

    Private Sub ButtonQBoS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonQBoS.Click, MenuQBOS.Click
        ' Opens the quote and bill list with no car chosen; the search is refreshed when it
        ' closes.
        Dim myform As New QBoS
        myform.cnn1 = cnn1
        myform.path = path
        myform.ShowDialog()
        myform.Dispose()
        ButtonSearch.PerformClick()
    End Sub

    Private Sub MenuCalculator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuCalculator.Click
        ' Shown modeless, so the calculator stays open beside the main window.
        Dim myform As New LoanCalculator
        myform.Show()
    End Sub

    Private Sub MenuItemAppraisal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemAppraisal.Click
        Dim myform As New TradeinAppraisal
        ShowDialogOf(myform)
    End Sub

    ''' <summary>
    ''' Base64 text is decoded, then pushed through a DES decryptor into a memory stream. The key is
    ''' the UTF-8 bytes of strKey, and DES takes an 8-byte key. On any error the exception is shown
    ''' and the function returns Nothing, which matches neither edition string in ButtonParts.
    ''' </summary>
    Private Function DecryptText(ByVal strText As String, ByVal strKey As String) As String
        Dim byKey() As Byte
        Dim IV() As Byte = {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0}
        Dim inputByteArray() As Byte
        Try
            byKey = System.Text.Encoding.UTF8.GetBytes(strKey)
            Dim des As New DESCryptoServiceProvider()
            inputByteArray = Convert.FromBase64String(strText)
            Dim ms As New MemoryStream()
            Dim cs As New CryptoStream(ms, des.CreateDecryptor(byKey, IV), CryptoStreamMode.Write)
            cs.Write(inputByteArray, 0, inputByteArray.Length)
            ' FlushFinalBlock handles the last block and its padding; without it the end of the
            ' text would be missing.
            cs.FlushFinalBlock()
            DecryptText = System.Text.Encoding.UTF8.GetString(ms.ToArray)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Function

    Private Sub MenuItemPremium_Click(ByVal sender As System.object, ByVal e As System.EventArgs) Handles MenuItemPremium.Click
        Dim myform As New UpgradeToPremium
        myform.ShowDialog()
        myform.Dispose()
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        ShowDialogOf(New Upgrade)
    End Sub

    Private Sub MenuDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuDatabase.Click
        ' Lets the user pick the data folder again; the folder this window already holds is not
        ' re-read here.
        ShowDialogOf(New AppPath)
    End Sub

    Private Sub MenuFTP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuFTP.Click
        Dim myform As New Ftp
        myform.path = path
        ShowDialogOf(myform)
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Dim myform As New Form11
        myform.path = path
        ShowDialogOf(myform)
    End Sub

    Private Sub MenuOpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuOpt.Click
        Dim myform As New Options
        myform.path = path
        ShowDialogOf(myform)
    End Sub

    Private Sub MenuThankYou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuThankYou.Click
        ShowDialogOf(New TYOptions)
    End Sub

    Private Sub MenuUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuUpload.Click
        ' FTP.txt: host, user, password, image folder, data program.
        Dim settings() As String
        Try
            ' A missing or unreadable FTP.txt stops the upload before anything is sent.
            settings = File.ReadAllLines(path & "\FTP.txt")
        Catch
            MsgBox("Error cannot read FTP settings", MsgBoxStyle.Exclamation, "Error")
            Exit Sub
        End Try
        Cursor = Cursors.WaitCursor
        Try
            Dim client As New System.Net.WebClient
            ' The user name and password are the second and third lines of FTP.txt.
            client.Credentials = New System.Net.NetworkCredential(settings(1), settings(2))
            For Each photo As String In Directory.GetFiles(imageDirectory, "*.jpg")
                client.UploadFile("ftp://" & settings(0) & "/" & settings(3) & "/" & IO.Path.GetFileName(photo), photo)
            Next
            ' The data program sends the database to MySQL with the settings of acc2sqlp.a2s.
            Process.Start(IO.Path.Combine(Application.StartupPath, settings(4)), """" & path & "/acc2sqlp.a2s""")
            MsgBox("Photos uploaded; the data program is sending the database.", MsgBoxStyle.Information, "Upload Data")
        Catch ex As Exception
            MsgBox("Error uploading data " & ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try
        Cursor = Cursors.Default
    End Sub

    Private Sub MenuAdduser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAdduser.Click
        ' AddUser gets the inventory connection; DeleteUser and ChangePassword below are opened
        ' without one.
        Dim myform As New AddUser
        myform.cnn1 = cnn1
        ShowDialogOf(myform)
    End Sub

    Private Sub Menudeleteuser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menudeleteuser.Click
        ShowDialogOf(New DeleteUser)
    End Sub

    Private Sub Menuchangepassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menuchangepassword.Click
        ShowDialogOf(New ChangePassword)
    End Sub

    Private Sub Menuaddcreditor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menuaddcreditor.Click
        Dim myform As New AddCreditor
        myform.cnn1 = cnn1
        ShowDialogOf(myform)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click, MenuItem1.Click
        ShowDialogOf(New NetworkHelp)
    End Sub

    Private Sub ClientInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClientInfo.Click
        Dim myform As New ClientInfo
        myform.path = path
        ShowDialogOf(myform)
    End Sub

    Private Sub MenuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAbout.Click
        ' The version shown is the assembly version of this executable.
        MsgBox("ElraVex" + vbCrLf + "Version " + My.Application.Info.Version.ToString, MsgBoxStyle.Information, "About ElraVex")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, MenuExit.Click
        ' Application.Exit closes every open form, the modeless appointment and calculator windows
        ' too.
        Application.Exit()
    End Sub

End Class
