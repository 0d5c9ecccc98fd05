' Loads one bill of sale into the form when it opens. It reads the database folder from path.txt,
' builds a Jet connection to vehicles.mdb, and fills das1 with the bill row and das2 with its
' option rows. It then binds the form's controls to das1 columns and copies the date and yes/no
' columns into the date fields and radio buttons. Last, it reads dealerInfo.txt, options.txt and
' tyletter.txt into form fields. populateDatasets must run before the bindings and the date and
' checkbox code, because they all read das1.Tables("BillOfSale").Rows(0).
Imports System.IO
Imports System.Data.SqlTypes
Imports System.Data.OleDb

Partial Public Class BillOfSaleNV
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Each file read and each load step has its own Try, so a failure shows a message and the load
    ''' carries on with whatever values the fields already hold.
    ''' </summary>
    Private Sub BillOfSaleNV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'load text box data bindings
        Try
            'read the path to the database
            Dim sr2 As New System.IO.StreamReader(Application.StartupPath + "\path.txt")
            path = sr2.ReadLine()
            sr2.Close()
        Catch
            MsgBox("Error: Cannot Read From path.txt", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "Error")
        End Try
        'open database connection
        Dim strConnString As String = path + "\vehicles.mdb"
        ' The connection is only created here, not opened; OleDbDataAdapter.Fill opens a closed
        ' connection and closes it again after each query.
        cnn1 = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strConnString & ";Jet OLEDB:Database Password=<database-password>")
        ' fill data sets
        populateDatasets()

        'fill list view
        getOptions()

        ' All bindings share one Try, so if one column name is missing from das1, Add throws and
        ' every binding after it is skipped.
        Try
            'These lines will bind the controls on the form to the database attributes of the dataset table.  Upon loading, the application will try to 
            'read the matching attribute from the dataset table (they have been linked by the DataBindings.Add method's third parameter [which is written in 
            'the form dataset_name.table_name.attribute_name]).  When the user changes a value and clicks save the data binding mechanism of .net will 
            'automatically update the dataset from each of these controls, which will then be immediately ported to the database by the dap1.Update(das1) 
            'method and saved.
            FirstName.DataBindings.Add("Text", das1, "BillOfSale.FirstName")
            MiddleInitial.DataBindings.Add("Text", das1, "BillOfSale.MiddleInitial")
            LastName.DataBindings.Add("Text", das1, "BillOfSale.LastName")
            Address.DataBindings.Add("Text", das1, "BillOfSale.Address")
            CityTown.DataBindings.Add("Text", das1, "BillOfSale.CityTown")
            Province.DataBindings.Add("Text", das1, "BillOfSale.Province")
            PostalCode.DataBindings.Add("Text", das1, "BillOfSale.PostalCode")
            HomeTel.DataBindings.Add("Text", das1, "BillOfSale.HomeTel")
            BusTel.DataBindings.Add("Text", das1, "BillOfSale.BusTel")
            Email.DataBindings.Add("Text", das1, "BillOfSale.Email")
            DriversLicNo.DataBindings.Add("Text", das1, "BillOfSale.DriversLicNo")
            DriversLicExp.DataBindings.Add("Text", das1, "BillOfSale.DriversLicExp")
            ' The control named Year is bound to the column Yearx.
            Year.DataBindings.Add("Text", das1, "BillOfSale.Yearx")
            Make.DataBindings.Add("Text", das1, "BillOfSale.Make")
            Model.DataBindings.Add("Text", das1, "BillOfSale.Model")
            Trimlevel.DataBindings.Add("Text", das1, "BillOfSale.TrimLevel")
            Colour.DataBindings.Add("Text", das1, "BillOfSale.Colour")
            Stock.DataBindings.Add("Text", das1, "BillOfSale.Stock")
            VIN.DataBindings.Add("Text", das1, "BillOfSale.VIN")
            Odometer.DataBindings.Add("Text", das1, "BillOfSale.Odometer")
            ManuWarr.DataBindings.Add("Text", das1, "BillOfSale.ManuWarr")
            DelDate.DataBindings.Add("Text", das1, "BillOfSale.DelDate")
            DelDetails.DataBindings.Add("Text", das1, "BillOfSale.DelDetails")
            tYear.DataBindings.Add("Text", das1, "BillOfSale.tYear")
            tMake.DataBindings.Add("Text", das1, "BillOfSale.tMake")
            tModel.DataBindings.Add("Text", das1, "BillOfSale.tModel")
            tTrimLevel.DataBindings.Add("Text", das1, "BillOfSale.tTrimLevel")
            tColour.DataBindings.Add("Text", das1, "BillOfSale.tColour")
            tVIN.DataBindings.Add("Text", das1, "BillOfSale.tVIN")
            tOdometer.DataBindings.Add("Text", das1, "BillOfSale.tOdometer")
            ' Checkbox controls bind their Checked property rather than Text, so these columns
            ' must hold values that convert to Boolean.
            GSTNonReg.DataBindings.Add("Checked", das1, "BillOfSale.GSTNonReg")
            GSTRegNo.DataBindings.Add("Text", das1, "BillOfSale.GSTRegNo")
            GSTPayable.DataBindings.Add("Text", das1, "BillOfSale.GSTPayable")
            ' GSTPayable and GSTPayable2 both bind to the same GSTPayable column, so an edit in
            ' either one shows in the other.
            GSTPayable2.DataBindings.Add("Text", das1, "BillOfSale.GSTPayable")
            InsName.DataBindings.Add("Text", das1, "BillOfSale.InsName")
            InsAgent.DataBindings.Add("Text", das1, "BillOfSale.InsAgent")
            PolicyNo.DataBindings.Add("Text", das1, "BillOfSale.PolicyNo")
            Expiry.DataBindings.Add("Text", das1, "BillOfSale.Expiry")
            InsTel.DataBindings.Add("Text", das1, "BillOfSale.InsTel")
            Comments.DataBindings.Add("Text", das1, "BillOfSale.Comments")
            DealerRegNo.DataBindings.Add("Text", das1, "BillOfSale.DealerRegNo")
            NameOfficial.DataBindings.Add("Text", das1, "BillOfSale.NameOfficial")
            AcceptorRegNo.DataBindings.Add("Text", das1, "BillOfSale.AcceptorRegNo")
            Title.DataBindings.Add("Text", das1, "BillOfSale.Title")
            AcceptDate.DataBindings.Add("Text", das1, "BillOfSale.AcceptDate")
            WarrMonths.DataBindings.Add("Text", das1, "BillOfSale.ExtWarrMonths")
            WarrKM.DataBindings.Add("Text", das1, "BillOfSale.ExtWarrKM")
            WarrDescr.DataBindings.Add("Text", das1, "BillOfSale.ExtWarrDetails")
            BasicVehicle.DataBindings.Add("Text", das1, "BillOfSale.BasicVehiclePrice")
            TotalBasic.DataBindings.Add("Text", das1, "BillOfSale.TotalBasicOptions")
            PreDelExp.DataBindings.Add("Text", das1, "BillOfSale.PreDelExp")
            Discount.DataBindings.Add("Text", das1, "BillOfSale.Discount")
            TotalSalePrice.DataBindings.Add("Text", das1, "BillOfSale.TotalSalePrice")
            SellingPrice.DataBindings.Add("Text", das1, "BillOfSale.SellingPrice")
            Warr.DataBindings.Add("Text", das1, "BillOfSale.WarrPrice")
            Freight.DataBindings.Add("Text", das1, "BillOfSale.Freight")
            ExtraDescr1.DataBindings.Add("Text", das1, "BillOfSale.ExtraDescr1")
            Extra1.DataBindings.Add("Text", das1, "BillOfSale.Extra1")
            AdminFee.DataBindings.Add("Text", das1, "BillOfSale.AdminFee")
            ExtraDescr2.DataBindings.Add("Text", das1, "BillOfSale.ExtraDescr2")
            Extra2.DataBindings.Add("Text", das1, "BillOfSale.Extra2")
            Subtotal.DataBindings.Add("Text", das1, "BillOfSale.Subtotal")
            TradeIn.DataBindings.Add("Text", das1, "BillOfSale.TradeIn")
            NetDiff.DataBindings.Add("Text", das1, "BillOfSale.NetDiff")
            PSTNetDiff.DataBindings.Add("Text", das1, "BillOfSale.PSTNetDiff")
            GSTSubtotal.DataBindings.Add("Text", das1, "BillOfSale.GSTSubtotal")
            GSTNetDiff.DataBindings.Add("Text", das1, "BillOfSale.GSTNetDiff")
            LicenceFee.DataBindings.Add("Text", das1, "BillOfSale.LicenceFee")
            Gas.DataBindings.Add("Text", das1, "BillOfSale.Gas")
            PayoutLien.DataBindings.Add("Text", das1, "BillOfSale.PayoutLien")
            Rebate.DataBindings.Add("Text", das1, "BillOfSale.Rebate")
            BalanceDue.DataBindings.Add("Text", das1, "BillOfSale.BalanceDue")
            Deposit.DataBindings.Add("Text", das1, "BillOfSale.Deposit")
            Cash.DataBindings.Add("Checked", das1, "BillOfSale.Cash")
            Cheque.DataBindings.Add("Checked", das1, "BillOfSale.Cheque")
            CreditCard.DataBindings.Add("Checked", das1, "BillOfSale.CreditCard")
            PayableDel.DataBindings.Add("Text", das1, "BillOfSale.PayableDel")
            Insurance.DataBindings.Add("Text", das1, "BillOfSale.Insurance")
            Life.DataBindings.Add("Checked", das1, "BillOfSale.Life")
            Accident.DataBindings.Add("Checked", das1, "BillOfSale.Accident")
            LossInc.DataBindings.Add("Checked", das1, "BillOfSale.LossInc")
            PSTInsur.DataBindings.Add("Text", das1, "BillOfSale.PSTInsur")
            LienRegFee.DataBindings.Add("Text", das1, "BillOfSale.LienRegFee")
            BalanceFinanced.DataBindings.Add("Text", das1, "BillOfSale.BalanceFinanced")
            NetAmount.DataBindings.Add("Text", das1, "BillOfSale.NetAmount")
            BorrowRate.DataBindings.Add("Text", das1, "BillOfSale.BorrowRate")
            BorrowCost.DataBindings.Add("Text", das1, "BillOfSale.BorrowCost")
            Total.DataBindings.Add("Text", das1, "BillOfSale.Total")
            AmountPayments.DataBindings.Add("Text", das1, "BillOfSale.AmountPayments")
            NoPayments.DataBindings.Add("Text", das1, "BillOfSale.NoPayments")
            PaymentsStart.DataBindings.Add("Text", das1, "BillOfSale.PaymentsStart")
            CreditApproval.DataBindings.Add("Text", das1, "BillOfSale.CreditApproval")
            RegNo.DataBindings.Add("Text", das1, "BillOfSale.RegNo")
            SalespersonName.DataBindings.Add("Text", das1, "BillOfSale.SalespersonName")
            Cost.DataBindings.Add("Text", das1, "BillOfSale.Cost")
            Expenses.DataBindings.Add("Text", das1, "BillOfSale.Expenses")
            ExtraCost1.DataBindings.Add("Text", das1, "BillOfSale.ExtraCost1")
            ExtraCost2.DataBindings.Add("Text", das1, "BillOfSale.ExtraCost2")
            WarrCost.DataBindings.Add("Text", das1, "BillOfSale.WarrCost")
            InsCost.DataBindings.Add("Text", das1, "BillOfSale.InsCost")
            GasCost.DataBindings.Add("Text", das1, "BillOfSale.GasCost")
            LicCost.DataBindings.Add("Text", das1, "BillOfSale.LicCost")
            Bank.DataBindings.Add("Text", das1, "BillOfSale.Bank")
            Reserve.DataBindings.Add("Text", das1, "BillOfSale.Reserve")
            CheckBoxNoPST.DataBindings.Add("Checked", das1, "BillOfSale.NoPST")
            CheckBoxNoGST.DataBindings.Add("Checked", das1, "BillOfSale.NoGST")
        Catch exc As Exception
            MsgBox("Error... " & exc.Message, MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, "error")
        End Try

        ' load month and date
        Try
            ' Rows(0) throws if the query returned no row, and CDate throws on a null Datex;
            ' either case shows the message and leaves the date fields unset.
            BillDate = CDate(das1.Tables("BillOfSale").Rows(0).Item("Datex"))
            ' Month is 1 to 12 while SelectedIndex starts at 0, so March (3) selects index 2; the
            ' Month list must hold the months in calendar order.
            Month.SelectedIndex = BillDate.Month - 1
            Day.Text = BillDate.Day
            Yr.Text = BillDate.Year
        Catch exc As Exception
            MsgBox("Error in loading Bill of Sale", MsgBoxStyle.OKOnly + MsgBoxStyle.Critical, "Runtime Error")
        End Try

        ' default date to current date
        If newbill Then
            BillDate = Date.Today
            Month.SelectedIndex = BillDate.Month - 1
            Day.Text = BillDate.Day
            Yr.Text = BillDate.Year
        End If

        ' Runs after populateDatasets and the date code, because it also reads the first
        ' BillOfSale row.
        UpdateCheckBoxes()

        ' load dealer information
        Try
            ' dealerInfo.txt is read by line position: name, address, then three lines joined into
            ' a second address line, phone, fax, email, one skipped line, and the terms.
            Dim sr As New System.IO.StreamReader(path + "\dealerInfo.txt")
            dealerName = sr.ReadLine()
            daddress = sr.ReadLine()
            ' The three lines are joined as "A, B  C", with a comma after the first and two spaces
            ' after the second, on a new line below the first address line.
            daddress += vbNewLine + sr.ReadLine() + ", "
            daddress += sr.ReadLine() + "  "
            daddress += sr.ReadLine()
            dphone = sr.ReadLine()
            dfax = sr.ReadLine()
            demail = sr.ReadLine()
            ' This line is read only to step over it, so the terms start on the next line.
            Dim tmp As String = sr.ReadLine()
            dterms = sr.ReadLine()
            ' tempStr is a shared field, so after this loop it holds Nothing until options.txt is
            ' read.
            tempStr = sr.ReadLine()
            ' ReadLine returns Nothing at end of file, where the terms end; blank lines inside them
            ' are kept.
            While tempStr IsNot Nothing
                dterms += vbNewLine + tempStr
                tempStr = sr.ReadLine()
            End While
            sr.Close()
        Catch
            MsgBox("Error... cannot read  dealer information", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, "Runtime Error")
        End Try

        ' Declared outside the Try so the Finally block can still close the reader when a read or
        ' parse step throws before the Close inside the Try.
        Dim sr3 As System.IO.StreamReader = Nothing
        Try
            ' read the options
            sr3 = New System.IO.StreamReader(path + "\options.txt")
            Dim tmp As String
            ' The first line of options.txt is the flag that is checked below for "Yes"; the next
            ' three give the GST number, the dealer registration number and the admin fee text.
            tempStr = sr3.ReadLine()
            GSTNo = sr3.ReadLine()
            DealerRegNo.Text = sr3.ReadLine()
            AdminFeeStr = sr3.ReadLine()
            ' Lines five to seven of options.txt are read only to skip them.
            tmp = sr3.ReadLine()
            tmp = sr3.ReadLine()
            tmp = sr3.ReadLine()
            ' get gst rate
            tmp = sr3.ReadLine()
            ' For a line such as "GST = 5", IndexOf gives 4, Remove(0, 5) leaves " 5", and Trim
            ' then CDec give 5; a line without "=" gives -1, nothing is removed, and CDec throws
            ' on the whole line.
            Dim tempInt As Integer = tmp.IndexOf("=")
            tmp = tmp.Remove(0, tempInt + 1)
            gstRate = CDec(tmp.Trim)
            ' get pst rate
            tmp = sr3.ReadLine()
            tempInt = tmp.IndexOf("=")
            tmp = tmp.Remove(0, tempInt + 1)
            pstRate = CDec(tmp.Trim)

            sr3.Close()
        Catch
            MsgBox("Error cannot read options", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, "Runtime Error")
        Finally
            If sr3 IsNot Nothing Then sr3.Close()
        End Try
        ' The Nothing check covers a missing options.txt, since tempStr then still holds Nothing
        ' from the end of the dealer terms loop; only the exact text "Yes" turns the flag on, and
        ' nothing here ever sets it back to False.
        If (tempStr IsNot Nothing AndAlso tempStr.Equals("Yes")) Then
            DisplayGSTNo = True
        End If


        ' load thank you letter
        Try
            ' tyletter.txt is read from the program's folder, not from the database folder named
            ' in path.txt.
            Dim sr2 As New System.IO.StreamReader(Application.StartupPath + "\tyletter.txt")

            thankyou = sr2.ReadToEnd()
            sr2.Close()
        Catch
            MsgBox("Error cannot read thank you letter", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, "Error")
        End Try
        ' Runs after every binding and file value is in place.
        FormatData()

        FirstName.Focus()
        ' GSTReg is the opposite of the bound GSTNonReg checkbox, so it takes the saved row's
        ' value rather than any later edit.
        If (GSTNonReg.Checked) Then GSTReg = False Else GSTReg = True


    End Sub

    ''' <summary>
    ''' Sets each yes/no radio pair from a Boolean column of the first BillOfSale row, checking one
    ''' button and clearing its partner explicitly. CBool throws on a null column, and because all
    ''' the pairs share one Try, the first failure leaves the rest as they were.
    ''' </summary>
    Private Sub UpdateCheckBoxes()

        Try
            ' set the option buttons from the values in the BillOfSale table
            If CBool(das1.Tables("BillOfSale").Rows(0).Item("KM")) = True Then
                KM.Checked = True
                Miles.Checked = False
            Else
                KM.Checked = False
                Miles.Checked = True
            End If
            If CBool(das1.Tables("BillOfSale").Rows(0).Item("tKM")) = True Then
                tKM.Checked = True
                tMiles.Checked = False
            Else
                tKM.Checked = False
                tMiles.Checked = True
            End If
            If CBool(das1.Tables("BillOfSale").Rows(0).Item("tLien")) = True Then
                tLienYes.Checked = True
                tLienNo.Checked = False
            Else
                tLienYes.Checked = False
                tLienNo.Checked = True
            End If
            If CBool(das1.Tables("BillOfSale").Rows(0).Item("ExtWarr")) = True Then
                WarrYes.Checked = True
                WarrNo.Checked = False
            Else
                WarrYes.Checked = False
                WarrNo.Checked = True
            End If
            If CBool(das1.Tables("BillOfSale").Rows(0).Item("camvap")) = True Then
                CAMVAPYes.Checked = True
                CAMVAPNo.Checked = False
            Else
                CAMVAPYes.Checked = False
                CAMVAPNo.Checked = True
            End If
            If CBool(das1.Tables("BillOfSale").Rows(0).Item("IncentiveForFinancing")) = True Then
                FinIncentiveYes.Checked = True
                FinIncentiveNo.Checked = False
            Else
                FinIncentiveYes.Checked = False
                FinIncentiveNo.Checked = True
            End If
            ' NewVehicle and Demo each set only their own button and have no partner set here.
            If CBool(das1.Tables("BillOfSale").Rows(0).Item("NewVehicle")) = True Then
                RadioNewVehicle.Checked = True
            Else
                RadioNewVehicle.Checked = False
            End If
            If CBool(das1.Tables("BillOfSale").Rows(0).Item("Demo")) = True Then
                RadioDemo.Checked = True
            Else
                RadioDemo.Checked = False
            End If
        Catch exc As Exception
            MsgBox(exc.Message, MsgBoxStyle.OKOnly + MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

    ''' <summary>
    ''' Clear empties das1 first, so calling this again does not stack a second copy of the rows
    ''' onto the BillOfSale table.
    ''' </summary>
    Private Sub populateDatasets()
        ' fill datasets with information for current car
        das1.Clear()
        Try
            ' OleDb matches ? placeholders by position, not by name, so the three parameters must
            ' be added in the same order as ID, CarID and BillOfSale appear in the SQL.
            dap1.SelectCommand = New OleDb.OleDbCommand("SELECT * FROM BillOfSale WHERE ID = ? AND CarID = ? AND BillOfSale = ?", cnn1)
            'type the parameters
            dap1.SelectCommand.Parameters.Add("@ID", OleDbType.Integer)
            dap1.SelectCommand.Parameters.Add("@CarID", OleDbType.Integer)
            dap1.SelectCommand.Parameters.Add("@BillOfSale", OleDbType.Boolean)

            'assign their values
            dap1.SelectCommand.Parameters("@ID").Value = currBillID
            dap1.SelectCommand.Parameters("@CarID").Value = currCarID

            ' A new bill looks for the row whose BillOfSale column is False, and an existing bill
            ' looks for True, for the same ID and CarID.
            If newbill Then
                dap1.SelectCommand.Parameters("@BillOfSale").Value = False
            Else
                dap1.SelectCommand.Parameters("@BillOfSale").Value = True
            End If

            dap1.Fill(das1, "BillOfSale")
        Catch exc As Exception
            ' On failure das1 stays empty, and the later code that reads Rows(0) then falls into
            ' its own error messages.
            MsgBox("error" & Err.Description)
        End Try

    End Sub


    ''' <summary>
    ''' Reuses dap1 with a new SelectCommand, so after loading, the adapter's select command is the
    ''' options query rather than the BillOfSale one.
    ''' </summary>
    Private Sub getOptions()
        ' read options from database and put them in the ListView control
        das2.Clear()
        Try
            ' Option rows are matched only on currBillID, not on the car.
            dap1.SelectCommand = New OleDb.OleDbCommand("SELECT * FROM NewVehicleOptions WHERE BillID = ?", cnn1)
            dap1.SelectCommand.Parameters.Add("@BillID", OleDbType.Integer)
            dap1.SelectCommand.Parameters("@BillID").Value = currBillID
            dap1.Fill(das2, "NewVehicleOptions")

            Dim row As DataRow
            Dim i As Integer
            For Each row In das2.Tables("NewVehicleOptions").Rows
                ' Each option adds a row to the list view with its description, and its price goes
                ' in as the second column.
                ListViewOptions.Items.Add(row.Item("OptionDesc"))
                ' The index of the item just added, so the price sub-item lands on the same row.
                i = ListViewOptions.Items.Count - 1
                ' OptionsTotal is added to and never reset here, so calling this twice counts
                ' every price twice; a null OptionPrice throws and ends the loop.
                OptionsTotal += row.Item("OptionPrice")
                ' Format with "0.00" always shows two decimals, so 1234.5 shows as "1234.50".
                ListViewOptions.Items.Item(i).SubItems.Add(Format(row.Item("OptionPrice"), "0.00"))
            Next

        Catch exc As Exception
            MsgBox("error" & Err.Description)
        End Try
    End Sub

End Class
