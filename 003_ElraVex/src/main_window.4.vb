Imports System
Imports System.IO
Imports System.Data.OleDb 'Importing Access 
Imports System.Security.Cryptography
Imports Microsoft.Win32 'Importing Register Services

Partial Public Class main_window
    Inherits System.Windows.Forms.Form

    Public Shared maxCar As Integer
    Dim cnn1 As oleDbConnection
    Dim cnn2 As oleDbConnection
    Dim path As String 'Inventory Directory 
    Dim imageDirectory As String
    Friend WithEvents MenuUpload As System.Windows.Forms.MenuItem
    Friend WithEvents MenuPref As System.Windows.Forms.MenuItem
    Friend WithEvents DataGrid As System.Windows.Forms.DataGrid
    Friend WithEvents ButtonSearch As System.Windows.Forms.Button
    Friend WithEvents ButtonUpdate As System.Windows.Forms.Button
    Dim appointmentform As Appointment
    Public Shared upgrade As Boolean
    Private Declare Function OpenIcon Lib "user32.dll" (ByVal hwnd As Integer) As Integer
    Private Declare Function SetForegroundWindow Lib "user32.dll" (ByVal hwnd As Integer) As Integer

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
            Dim reader As New StreamReader(Application.StartupPath & "\path.txt")
            path = reader.ReadLine
            reader.Close()
        Catch
            MsgBox("Error: Cannot read path", MsgBoxStyle.Exclamation + vbOKOnly, "Error")
        End Try
        cnn1 = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & path & "\vehicles.mdb")
        cnn2 = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\appointment.mdb")
        ' The vehicle photos (<VIN>_<n>.jpg) are kept in the data folder.
        imageDirectory = path
        Timer1.Enabled = True
        Timer2.Enabled = True
    End Sub

    Private Sub ButtonSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSearch.Click
        Dim adp As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim newUsed As String = "%"
        If RadioButtonNew.Checked Then newUsed = "New"
        If RadioButtonUsed.Checked Then newUsed = "Used"
        ' Column 0 is Cars.ID: every handler of the selected car reads it.
        adp.SelectCommand = New OleDbCommand("SELECT ID, StockNumber, VinNumber, aYear, Make, Model, TrimLevel, Colour, NewUsed, Mileage, Price, InvDate FROM Cars WHERE StockNumber LIKE ? AND VinNumber LIKE ? AND Colour LIKE ? AND aYear LIKE ? AND Make LIKE ? AND Model LIKE ? AND NewUsed LIKE ? AND Sold LIKE ? ORDER BY StockNumber", cnn1)
        adp.SelectCommand.Parameters.Add("@StockNumber", OleDbType.VarWChar).Value = TextBoxStock.Text & "%"
        adp.SelectCommand.Parameters.Add("@VinNumber", OleDbType.VarWChar).Value = TextBoxVin.Text & "%"
        adp.SelectCommand.Parameters.Add("@Colour", OleDbType.VarWChar).Value = TextBoxColour.Text & "%"
        adp.SelectCommand.Parameters.Add("@aYear", OleDbType.VarWChar).Value = TextBoxYear.Text & "%"
        adp.SelectCommand.Parameters.Add("@Make", OleDbType.VarWChar).Value = TextBoxMake.Text & "%"
        adp.SelectCommand.Parameters.Add("@Model", OleDbType.VarWChar).Value = TextBoxModel.Text & "%"
        adp.SelectCommand.Parameters.Add("@NewUsed", OleDbType.VarWChar).Value = newUsed
        adp.SelectCommand.Parameters.Add("@Sold", OleDbType.Boolean).Value = CheckBoxSold.Checked
        Try
            adp.Fill(ds, "Cars")
            DataGrid.DataSource = ds.Tables("Cars")
            StatusBar1.Panels(0).Text = ds.Tables("Cars").Rows.Count & " vehicle(s) found"
        Catch ex As Exception
            MsgBox("Error searching the inventory " & ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub

    Private Sub ButtonParts_Click(ByVal sender As System.object, ByVal e As System.EventArgs) Handles ButtonParts.Click
        Dim prodVal As Object
        Dim product As String
        Dim key, subkey As RegistryKey
        key = Registry.LocalMachine.OpenSubKey("Software", True)
        subkey = key.CreateSubKey("DVP")
        prodVal = subkey.GetValue("ProductCode")
        product = DecryptText(prodVal, "YOUR_KEY")
        If product = "DV Plus Std" Then
            MsgBox("Service/Parts Management module is not available in the Standard Edition of ElraVex." + ControlChars.CrLf + "Upgrade to Premium Edition to activate Service/Parts Management Module" + vbCrLf + "Call 800-555-0199 To Upgrade", 64, "Service/Parts Manager")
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
                    Dim hwndParts As Long = procParts.MainWindowHandle.ToInt32()
                    ' minimized window.
                    Dim returnvalueParts As Long = OpenIcon(hwndParts)
                    ' the minimized window into the last active state.
                    returnvalueParts = SetForegroundWindow(hwndParts)
                End If

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            Cursor = Cursors.Default
        Else
            MsgBox("Error... Unable to load parts manager module", 64, "Error")
        End If
        
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Dim myform As New Login
        myform.ShowDialog()
        myform.Dispose()

        'access type 0 is administrator
        ' access type 1 is user
        ' access type 2 is view only
        If accesstype = 0 Then
            MenuItem2.Enabled = upgrade 'Number of vehicles
            If maxCar = 10000 Then
                MenuItem2.Enabled = False
            End If
        ElseIf accesstype = 1 Then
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

        ButtonSearch.PerformClick()
    End Sub

    Private Sub ButtonAppointments_Click(ByVal sender As System.object, ByVal e As System.EventArgs) Handles ButtonAppointments.Click
        Try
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
        Dim mymessage As String = StatusBar1.Panels(0).Text
        StatusBar1.Panels(0).Text = "Checking reminders..."
        Try 'Determine reminders to display
            ds.Clear()
            adp.SelectCommand = New oleDbCommand("SELECT * FROM Reminders WHERE rDate = ? and rFlag = ?", cnn2)

            adp.SelectCommand.Parameters.Add("@rDate", OleDbType.Date)
            adp.SelectCommand.Parameters.Add("@rFlag", OleDbType.Boolean)

            adp.SelectCommand.Parameters("@rDate").Value = DateTime.Today
            adp.SelectCommand.Parameters("@rFlag").Value = False
            adp.Fill(ds, "Reminders")

            If ds.Tables("Reminders").Rows.Count < 1 Then
                Me.Cursor = Cursors.Default
                StatusBar1.Panels(0).Text = mymessage
                Exit Sub
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message)
        End Try

        For Each dr In ds.Tables("Reminders").Rows
            Try 'Display reminder
                Dim testDate As Date = DateTime.Parse(dr("rTime"))

                If DateTime.Compare(Now, testDate) >= 0 Then
                    Dim myform As New ReminderDisplay
                    myform.rmID = CType(dr("ID"), Integer)
                    myform.LabelDate.Text = "Date: " & Format(testDate, "MMM dd, yyyy")
                    myform.LabelTime.Text = "Time: " & testDate.ToShortTimeString

                    myform.Message.Text = dr("rMessage")
                    Me.WindowState = FormWindowState.Normal
                    myform.Show()
                    myform.BringToFront()
                End If

            Catch ex As Exception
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
        myform.ShowDialog()
    End Sub

    Private Sub MenuItemwarrantyOptions_Click(ByVal sender As System.object, ByVal e As System.EventArgs) Handles MenuItemwarrantyOptions.Click
        Dim myform As New WarrantyOptions
        myform.ShowDialog()

    End Sub

    Private Sub ButtonQuote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonQuote.Click
        ' Make a Quote for the selected car, as the vehicle form's "Make a Quote" does: a BillofSale
        ' row for the car, then the new-vehicle or the used-vehicle quote on it.
        Dim adp As New OleDbDataAdapter
        Dim ds As New DataSet
        adp.SelectCommand = New OleDbCommand("SELECT * FROM Cars WHERE ID = ?", cnn1)
        adp.SelectCommand.Parameters.Add("@ID", OleDbType.Integer).Value = Val(DataGrid.Item(DataGrid.CurrentCell.RowNumber, 0).ToString)
        adp.Fill(ds, "Cars")
        Dim car As DataRow = ds.Tables("Cars").Rows(0)
        Dim i As Integer = NewBillOfSale(car)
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
        If car("Finance") Then terms = "Finance" Else If car("Lease") Then terms = "Lease"
        Dim cmd As New OleDbCommand("INSERT INTO BillofSale(CarID, Datex, FirstName, Yearx, Make, Model, TrimLevel, Colour, Stock, VIN, Odometer, KM, tKM, Cost, SellingPrice, " & _
            "Expenses, BorrowRate, AmountPayments, NoPayments, AdminFee, SalespersonName, BillofSale, NewVehicleBOS, NewVehicle, Demo, BasicVehiclePrice, TotalBasicOptions) " & _
            "VALUES(?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", cnn1)
        With cmd.Parameters
            .Add("@CarID", OleDbType.Integer).Value = car("ID")
            .Add("@Datex", OleDbType.Date).Value = Date.Today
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
            .Add("@BorrowRate", OleDbType.Currency).Value = If(terms = "", 0, Val(car(terms & "Rate") & ""))
            .Add("@AmountPayments", OleDbType.Currency).Value = If(terms = "", 0, Val(car(terms & "Payment") & ""))
            .Add("@NoPayments", OleDbType.Currency).Value = If(terms = "", 0, Val(car(terms & "NumPayments") & ""))
            .Add("@AdminFee", OleDbType.Currency).Value = Val(adminFee)
            .Add("@SalespersonName", OleDbType.LongVarWChar).Value = car("SoldBy") & ""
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
            i = CInt(New OleDbCommand("SELECT MAX(ID) from BillOfSale", cnn1).ExecuteScalar())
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

        adp.SelectCommand = New oleDbCommand("SELECT * FROM Cars WHERE ID LIKE ?", cnn1)

        adp.SelectCommand.Parameters.Add("@ID", OleDbType.Integer)
        adp.SelectCommand.Parameters("@ID").Value = Val(DataGrid.Item(DataGrid.CurrentCell.RowNumber, 0).ToString)
        ds.Clear()
        adp.Fill(ds, "Cars")

        Try
            With command200
                .Connection = cnn1
                .CommandText = "DELETE FROM Wholesale"
            End With
            cnn1.Open()
            command200.ExecuteNonQuery()

        Catch ex As Exception
        Finally
            cnn1.Close()
        End Try

        With command100
            .Connection = cnn1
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
        myform = New Wholesale
        myform.cnn1 = cnn1
        myform.path = path
        myform.imageDirectory = imageDirectory
        myform.ShowDialog()
        myform.Dispose()

        ButtonSearch.PerformClick()

    End Sub


    Private Sub ButtonSale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSale.Click
        ' The bill of the selected car: its saved bill again, else its latest quote taken over as
        ' a new bill, else a new row made from the car (deleted again if the bill is not saved).
        Dim adp As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim carID As Integer = Val(DataGrid.Item(DataGrid.CurrentCell.RowNumber, 0).ToString)
        adp.SelectCommand = New OleDbCommand("SELECT ID, BillOfSale FROM BillOfSale WHERE CarID = ? ORDER BY ID", cnn1)
        adp.SelectCommand.Parameters.Add("@CarID", OleDbType.Integer).Value = carID
        adp.Fill(ds, "BillOfSale")
        adp.SelectCommand = New OleDbCommand("SELECT * FROM Cars WHERE ID = ?", cnn1)
        adp.SelectCommand.Parameters.Add("@ID", OleDbType.Integer).Value = carID
        adp.Fill(ds, "Cars")
        Dim car As DataRow = ds.Tables("Cars").Rows(0)
        Dim billID As Integer
        Dim newbill As Boolean = True
        Dim isSaved As Boolean = True
        For Each row As DataRow In ds.Tables("BillOfSale").Rows
            If newbill Or CBool(row("BillOfSale")) Then
                billID = row("ID")
                newbill = Not CBool(row("BillOfSale"))
            End If
        Next
        If billID = 0 Then
            billID = NewBillOfSale(car)
            isSaved = False
        End If
        QBoS.OpenBill(billID, carID, car("NewUsed") & "" = "New", newbill, isSaved)
        ButtonSearch.PerformClick()
    End Sub

    Private Sub ButtonQBoS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonQBoS.Click, MenuQBOS.Click
        Dim myform As New QBoS
        myform.cnn1 = cnn1
        myform.path = path
        myform.ShowDialog()
        myform.Dispose()
        ButtonSearch.PerformClick()
    End Sub

    Private Sub MenuCalculator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuCalculator.Click
        Dim myform As New LoanCalculator
        myform.Show()
    End Sub

    Private Sub MenuItemAppraisal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemAppraisal.Click
        Dim myform As New TradeinAppraisal
        myform.ShowDialog()
    End Sub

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

End Class
