' Handles the buttons and check boxes of the vehicle update form: it opens the picture, accounting
' and bill-of-sale dialogs, writes bill-of-sale and wholesale rows through the shared OleDb
' connection cnn1, and turns the sale and delivery date pickers on and off. Each database step
' opens cnn1 itself and closes it in a Finally, so cnn1 must be closed when a handler starts.
' Child forms get the connection, the data folder path and the current car values through their
' public fields before ShowDialog, and each is disposed once its dialog closes. The accounting
' handler reloads the dataset and redisplays the car after its dialog returns.
Imports System.Data.OleDb
Imports System.IO

Partial Public Class Update
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hands the picture dialog the current car ID, VIN, connection and image folder. ShowDialog
    ''' blocks until that dialog closes, and the form is disposed right after, since closing a form
    ''' shown with ShowDialog does not dispose it.
    ''' </summary>
    Private Sub ButtonAddPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAddPic.Click

        Dim frm As New Form3
        frm.currCarId = CarID.Text
        frm.cnn1 = cnn1
        frm.carVIN = VIN.Text
        frm.imageDirectory = imageDirectory
        frm.ShowDialog()
        frm.Dispose()

    End Sub

    Private Sub ButtonViewPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonViewPic.Click

        ' The viewer gets the VIN and a folder path that ends in "/". The check below adds the
        ' slash only when it is missing, so repeated clicks never double it.
        Dim frm As New Image_view
        frm.aVin = VIN.Text
        ' This permanently changes the imageDirectory field, so later uses also see the trailing
        ' slash.
        If Not imageDirectory.EndsWith("/") Then
            imageDirectory += "/"
        End If
        frm.imagePath = imageDirectory
        frm.ShowDialog()
        frm.Dispose()

    End Sub

    ''' <summary>
    ''' Opens the accounting dialog for the current car, passing it the mileage, transmission and
    ''' engine text along with numDays, then refreshes this form from the database once the dialog
    ''' closes.
    ''' </summary>
    Private Sub Accounting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Accounting.Click
        Dim frm As New Form10
        frm.cnn1 = cnn1
        frm.path = path
        ' Int truncates the parsed text before CInt, so "12.7" gives 12, and text that is not a
        ' number raises an exception from this line. currCarID keeps the ID so the same car can be
        ' shown again after the reload below.
        currCarID = CInt(Int(CarID.Text))
        frm.carIDpassed = CInt(Int(CarID.Text))
        frm.numDays = numDays
        frm.odom = Mileage.Text
        frm.trans = Transmission.Text
        frm.engine = Engine.Text
        frm.ShowDialog()
        frm.Dispose()
        ' FillDataSet runs first so that displayCurrentRecord and updateFeaturesList read the
        ' reloaded data rather than the rows held before the dialog opened.
        FillDataSet()
        displayCurrentRecord(currCarID)
        updateFeaturesList()

    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Enables the sale fields when Sold is checked, and clears and disables them when it is
    ''' unchecked. Any exception from the pickers is shown in a message box.
    ''' </summary>
    Private Sub Sold_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sold.CheckStateChanged
        Dim Str As Date = Date.Now

        Try
            If Sold.Checked = True Then
                MonthSold.Enabled = True
                DaySold.Enabled = True
                YearSold.Enabled = True
                SoldBy.Enabled = True
                SoldTo.Enabled = True
                ' With SoldFlag False the pickers default to today. The indexes assume the month
                ' and day lists start at 1, so month 3 and day 14 select indexes 2 and 13, while
                ' the year is picked by matching its text.
                If SoldFlag = False Then
                    MonthSold.SelectedIndex = Str.Month - 1
                    DaySold.SelectedIndex = Str.Day - 1
                    YearSold.SelectedItem = Str.Year.ToString
                End If

            ElseIf Sold.Checked = False Then
                MonthSold.Enabled = False
                DaySold.Enabled = False
                YearSold.Enabled = False
                SoldBy.Enabled = False
                SoldTo.Enabled = False
                ' An index of -1 removes the selection from each list. Resetting SoldFlag means a
                ' later re-check fills in today's date rather than an earlier value.
                MonthSold.SelectedIndex = -1
                DaySold.SelectedIndex = -1
                YearSold.SelectedIndex = -1
                SoldBy.Text = ""
                SoldTo.Text = ""
                SoldFlag = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Records a bill-of-sale row for the shown car, reads back its new ID, and then opens either
    ''' the new-vehicle quote form or the used bill-of-sale form on that bill.
    ''' </summary>
    Private Sub buttonBillOfSale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonBillOfSale.Click

        Dim adminFee As String

        Try
            Dim reader As StreamReader
            ' The admin fee is taken from the fourth line of options.txt in the folder held by
            ' path. The first three lines are skipped, and any read error is ignored, which leaves
            ' adminFee unassigned.
            reader = New StreamReader(path & "\" & "options.txt")
            reader.ReadLine()
            reader.ReadLine()
            reader.ReadLine()
            adminFee = reader.ReadLine()
            reader.Close()
        Catch ex As Exception

        End Try

        'insert BillOfSale Record into BoS Table
        Dim cmd2 As OleDbCommand = New OleDbCommand()

        Try
            With cmd2
                .Connection = cnn1
                .CommandText = "INSERT INTO BillofSale(CarID, Datex, FirstName, Yearx, Make, Model, " & _
                                "TrimLevel, Colour, Stock, VIN, Odometer, KM, tKM, Cost, SellingPrice, " & _
                                "Expenses, BorrowRate, AmountPayments, NoPayments, AdminFee, " & _
                                "SalespersonName, BillofSale, NewVehicleBOS, NewVehicle, Demo, BasicVehiclePrice, " & _
                                "TotalBasicOptions)" & _
                                "VALUES(@CarID, @Datex, @FirstName, @Yearx, @Make, @Model, " & _
                                        "@TrimLevel, @Colour, @Stock, @VIN, @Odometer, @KM, @tKM, @Cost, @SellingPrice, " & _
                                        "@Expenses, @BorrowRate, @AmountPayments, @NoPayments, @AdminFee, " & _
                                        "@SalespersonName, @BollofSale, @NewVehicleBOS, @NewVehicle, @Demo, @BasicVehiclePrice, " & _
                                        "@TotalBasicOptions)"

                ' OleDb binds these parameters by position, not by name, so the Add order must
                ' follow the column list of the INSERT exactly. The names only serve to look the
                ' parameters up below.
                .Parameters.Add("@CarID", OleDbType.Integer)
                .Parameters.Add("@Datex", OleDbType.Date)
                .Parameters.Add("@FirstName", OleDbType.LongVarWChar)
                .Parameters.Add("@Yearx", OleDbType.LongVarWChar)
                .Parameters.Add("@Make", OleDbType.LongVarWChar)
                .Parameters.Add("@Model", OleDbType.LongVarWChar)
                .Parameters.Add("@TrimLevel", OleDbType.LongVarWChar)
                .Parameters.Add("@Colour", OleDbType.LongVarWChar)
                .Parameters.Add("@Stock", OleDbType.LongVarWChar)
                .Parameters.Add("@VIN", OleDbType.LongVarWChar)
                .Parameters.Add("@Odometer", OleDbType.LongVarWChar)
                .Parameters.Add("@KM", OleDbType.Boolean)
                .Parameters.Add("@tKM", OleDbType.Boolean)
                .Parameters.Add("@Cost", OleDbType.Currency)
                .Parameters.Add("@SellingPrice", OleDbType.Currency)
                .Parameters.Add("@Expenses", OleDbType.Currency)
                .Parameters.Add("@BorrowRate", OleDbType.Currency)
                .Parameters.Add("@AmountPayments", OleDbType.Currency)
                .Parameters.Add("@NoPayments", OleDbType.Currency)
                .Parameters.Add("@AdminFee", OleDbType.Currency)
                .Parameters.Add("@SalespersonName", OleDbType.LongVarWChar)
                .Parameters.Add("@BillOfSale", OleDbType.Boolean)
                .Parameters.Add("@NewVehicleBOS", OleDbType.Boolean)
                .Parameters.Add("@NewVehicle", OleDbType.Boolean)
                .Parameters.Add("@Demo", OleDbType.Boolean)
                .Parameters.Add("@BasicVehiclePrice", OleDbType.Currency)
                .Parameters.Add("@TotalBasicOptions", OleDbType.Currency)
                .Parameters("@CarID").Value = currCarID
                .Parameters("@Datex").Value = Date.Today
                .Parameters("@FirstName").Value = SoldTo.Text
                .Parameters("@Yearx").Value = Year.Text
                .Parameters("@Make").Value = Make.Text
                .Parameters("@Model").Value = Model.Text
                .Parameters("@TrimLevel").Value = TrimLevel.Text
                .Parameters("@Colour").Value = Colour.Text
                .Parameters("@Stock").Value = Stock.Text
                .Parameters("@VIN").Value = VIN.Text
                .Parameters("@Odometer").Value = Mileage.Text
                ' The state of RadioButtonKm goes to KM, while tKM is always written as True.
                .Parameters("@KM").Value = RadioButtonKm.Checked
                .Parameters("@tKM").Value = True
                .Parameters("@Cost").Value = Val(Cost.Text)
                ' A Special whose whole part is 0 means the regular price is used: Special "0"
                ' sells at the Selling value, and Special "14500" sells at 14500. Val reads only
                ' the leading digits, so "12,500" gives 12. Text that Int cannot parse raises an
                ' exception, which the Catch below reports, and then nothing is saved.
                If Int(Special.Text) = 0 Then
                    .Parameters("@SellingPrice").Value = Val(Selling.Text)
                Else
                    .Parameters("@SellingPrice").Value = Val(Special.Text)
                End If
                .Parameters("@Expenses").Value = Val(Expenses.Text)
                ' Finance terms win when both Finance and Lease are checked. With neither checked,
                ' the rate, payment and payment count are all written as zero.
                If FinanceBox.Checked = True Then
                    .Parameters("@BorrowRate").Value = Val(FinanceRate.Text.Trim)
                    .Parameters("@AmountPayments").Value = Val(FinancePayment.Text.Trim)
                    .Parameters("@NoPayments").Value = Val(FinanceNumPayments.Text.Trim)
                ElseIf LeaseBox.Checked = True Then
                    .Parameters("@BorrowRate").Value = Val(LeaseRate.Text.Trim)
                    .Parameters("@AmountPayments").Value = Val(LeasePayment.Text.Trim)
                    .Parameters("@NoPayments").Value = Val(LeaseNumPayments.Text.Trim)
                Else
                    .Parameters("@BorrowRate").Value = 0.0
                    .Parameters("@AmountPayments").Value = 0.0
                    .Parameters("@NoPayments").Value = 0.0
                End If
                .Parameters("@AdminFee").Value = Val(adminFee)
                .Parameters("@SalespersonName").Value = SoldBy.Text
                .Parameters("@BillOfSale").Value = False
                ' NewVehicleBOS and NewVehicle both follow the New radio button, which later also
                ' decides which form opens.
                If RadioButtonNew.Checked = True Then
                    .Parameters("@NewVehicleBos").Value = True
                    .Parameters("@NewVehicle").Value = True
                Else
                    .Parameters("@NewVehicleBos").Value = False
                    .Parameters("@NewVehicle").Value = False
                End If
                If Demo.Checked = True Then
                    .Parameters("@Demo").Value = True
                Else
                    .Parameters("@Demo").Value = False
                End If

                ' Both price columns repeat the choice made for SellingPrice, using the same
                ' Special rule.
                If Int(Special.Text) = 0 Then
                    .Parameters("@BasicVehiclePrice").Value = Val(Selling.Text)
                    .Parameters("@TotalBasicOptions").Value = Val(Selling.Text)
                Else
                    .Parameters("@BasicVehiclePrice").Value = Val(Special.Text)
                    .Parameters("@TotalBasicOptions").Value = Val(Special.Text)
                End If
            End With

        Catch
            ' Any failure while the parameters are being filled stops the handler here, before the
            ' connection is opened, so no row is written.
            MsgBox("Error")
            Exit Sub
        End Try

        ' The identity is read right after the insert, on the same open connection, to get the ID
        ' of the new bill for the form opened below. If the insert or this read fails, i stays 0.
        Dim cmd As New OleDbCommand("SELECT @@IDENTITY", cnn1)
        Dim i As Integer
        Try
            ' cnn1 must be closed at this point, because Open throws on a connection that is
            ' already open.
            cnn1.Open()
            cmd2.ExecuteNonQuery()
            i = CInt(cmd.ExecuteScalar())

        Catch
            MsgBox("Error Saving To Database", MsgBoxStyle.Exclamation, "Error")

        Finally
            cnn1.Close()
        End Try

        ' Both forms get the new bill ID and the car ID, start with isSaved set to False, and copy
        ' the Sold box into their sold flag. Only the New radio button chooses between them.
        If RadioButtonNew.Checked = True Then
            'load QuoteNV
            Try
                Dim frm As New QuoteNV
                frm.cnn1 = cnn1
                frm.currBillID = i

                'set carID to find car later
                frm.currCarID = currCarID
                frm.path = path
                frm.isSaved = False
                frm.isSold = Sold.Checked
                frm.ShowDialog()
                frm.Dispose()
            Catch ex As Exception
                MsgBox(ex.Message)

            End Try
        Else

            'load Used BillOfSale Form
            Try

                Dim frm As New BillOfSale
                frm.cnn1 = cnn1
                frm.currBillID = i

                'set carID to find car later
                frm.currCarID = currCarID
                frm.path = path
                frm.isSaved = False
                frm.IsSold = Sold.Checked
                frm.ShowDialog()
                frm.Dispose()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Replaces the contents of the Wholesale table with this car, after checking that the car is
    ''' not already there and asking the user to confirm.
    ''' </summary>
    Private Sub ButtonWholesale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonWholesale.Click

        'Find if car has already been added to wholesale
        dap3.SelectCommand = New OleDbCommand("SELECT * FROM Wholesale WHERE ID LIKE ?", cnn1)
        dap3.SelectCommand.Parameters.Add("@ID", OleDbType.VarWChar)
        dap3.SelectCommand.Parameters("@ID").Value = Val(CarID.Text)

        Try
            dap3.Fill(das3, "Wholesale")
            das3.Tables(0).PrimaryKey = New DataColumn() {das3.Tables(0).Columns("ID")}

        Catch ex As Exception
            MsgBox(ex.ToString)

        End Try

        ' A row that is found means the car is already on the wholesale bill. Otherwise, after a
        ' Yes, all rows are deleted first, so the table then holds only this car.
        If das3.Tables(0).Rows.Count > 0 Then
            MsgBox("Vehicle has already been added to your current Wholesale Bill Of Sale", MsgBoxStyle.Exclamation, "Wholesale")
        Else

            If MsgBox("This will add this vehicle to your current Wholesale Bill Of Sale.  Any vehicle previously added will be deleted." & vbCrLf & _
                    "Would you like to continue?", MsgBoxStyle.YesNo, "Wholesale Bill Of Sale") = MsgBoxResult.Yes Then

                Dim cmd2 As OleDbCommand = New OleDbCommand()
                Dim cmd1 As OleDbCommand = New OleDbCommand()

                'delete all vehicles currently in wholesale
                Try
                    With cmd1
                        .Connection = cnn1
                        .CommandText = "DELETE FROM Wholesale"
                    End With
                    ' The delete and the insert run on separate opens of the connection, with no
                    ' transaction. A failed delete is reported and the insert does not run.
                    cnn1.Open()
                    cmd1.ExecuteNonQuery()

                Catch ex As Exception
                    MsgBox(ex.Message)
                    Exit Sub
                Finally
                    cnn1.Close()
                End Try


                'Add vehicle to wholesale bill of sale
                Try
                With cmd2
                    .Connection = cnn1
                    .CommandText = "INSERT INTO Wholesale(ID, aYear, Make, Model, TrimLevel, " & _
                                    "Colour, VIN, Stock, Odometer, KM, GasDieselHybrid, Price)" & _
                                    "VALUES(@ID, @aYear, @Make, @Model, @TrimLevel, " & _
                                            "@Colour, @VIN, @Stock, @Odometer, @KM, @GasDieselHybrid, @Price)"
                    ' As with the bill of sale, these parameters are bound in Add order, which
                    ' must match the INSERT column list.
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
                    ' Year and Mileage must hold whole numbers for these CInt conversions. They
                    ' run inside a Try, so bad text is reported and the vehicle is not added.
                    .Parameters("@ID").Value = CInt(CarID.Text)
                    .Parameters("@aYear").Value = CInt(Year.Text)
                    .Parameters("@Make").Value = Make.Text
                    .Parameters("@Model").Value = Model.Text
                    .Parameters("@TrimLevel").Value = TrimLevel.Text
                    .Parameters("@Colour").Value = Colour.Text
                    .Parameters("@VIN").Value = VIN.Text
                    .Parameters("@Stock").Value = Stock.Text
                    .Parameters("@Odometer").Value = CInt(Mileage.Text)
                    If RadioButtonKm.Checked = True Then
                        .Parameters("@KM").Value = True
                    Else
                        .Parameters("@KM").Value = False
                    End If
                    .Parameters("@GasDieselHybrid").Value = GasDieselHybrid.Text
                    ' Price is the regular selling price, read with Val, and not the Special value
                    ' that the bill of sale may use.
                    .Parameters("@Price").Value = Val(Selling.Text)
                End With
                Catch ex As Exception
                    MsgBox(ex.Message)
                    das3.Clear()
                    Exit Sub
                End Try

                ' The insert uses its own open of cnn1, after the delete has already run, so a
                ' failure here leaves the Wholesale table empty.
                Try
                    cnn1.Open()
                    cmd2.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox(ex.Message)
                Finally
                    cnn1.Close()
                End Try
            End If
        End If

        ' Clearing das3 empties the shared dataset so the next wholesale check starts from no
        ' rows.
        das3.Clear()

    End Sub

    ''' <summary>
    ''' Works like the Sold handler for the delivery pickers, but a re-check can restore the loaded
    ''' DelDate instead of today's date.
    ''' </summary>
    Private Sub Delivered_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Delivered.CheckedChanged
        Dim Str As Date = Date.Now
        If Delivered.Checked = True Then
            MonthDel.Enabled = True
            DayDel.Enabled = True
            YearDel.Enabled = True
            ' When DelFlag is True, checking Delivered puts back the delivery date already loaded.
            ' Unlike the Sold handler, unchecking here does not reset DelFlag.
            If DelFlag = False Then
                MonthDel.SelectedIndex = Str.Month - 1
                DayDel.SelectedIndex = Str.Day - 1
                YearDel.SelectedItem = Str.Year.ToString
            Else
                ' DelDate supplies the month, day and year, using the same index rule as today's
                ' date: month 3 and day 14 select indexes 2 and 13.
                MonthDel.SelectedIndex = DelDate.Month - 1
                DayDel.SelectedIndex = DelDate.Day - 1
                YearDel.SelectedItem = DelDate.Year.ToString
            End If
        ElseIf Delivered.Checked = False Then
            ' Unchecking clears and disables all three pickers, while DelDate itself is left
            ' unchanged.
            MonthDel.Enabled = False
            DayDel.Enabled = False
            YearDel.Enabled = False
            MonthDel.SelectedIndex = -1
            DayDel.SelectedIndex = -1
            YearDel.SelectedIndex = -1
        End If
    End Sub

End Class
