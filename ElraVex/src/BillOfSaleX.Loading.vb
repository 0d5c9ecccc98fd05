' Loads a bill of sale into the form. It reads a base folder from path.txt and builds a Jet OLE DB
' connection to vehicles.mdb in that folder, then calls populatedatasets and binds nearly every
' control to a column of das1's BillOfSale table. The date fields and the Yes/No control pairs are
' filled from the table's first row, and dealer details, tax options and the thank-you letter come
' from text files. Each step has its own Try, so a failure shows a message box and loading goes on
' with whatever earlier steps left set. The order matters: path is needed before the connection
' and file paths, das1 before the bindings and row reads, and the newbill check must come after
' the stored date so it can override it.
Imports System.data.oledb ' imports the type OleDbConnection to open, close our database connection
Partial Public Class BillOfSaleX
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form loads and leaves the form holding the record, the dealer text and
    ''' the tax rates that the rest of the class uses.
    ''' </summary>
    Private Sub BillOfSaleX_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim DBFilename As String  '  file name of access database
        Try
            ' The first line of path.txt names the folder for the database, dealerInfo.txt and
            ' options.txt; if reading fails, path keeps whatever value it already had and every
            ' later path is built from it.
            Dim sr As New System.IO.StreamReader(Application.StartupPath & "\path.txt") ' read path from path.txt file path
            path = sr.ReadLine()
            sr.Close()
        Catch
            MsgBox("Error: Cannot Read From path.txt", MsgBoxStyle.Exclamation, "Error")
        End Try
        ' Read path to database to be used by all forms
        DBFilename = path & "\vehicles.mdb"  ' name of database
        ' The connection is only constructed here, not opened; for example, a path of C:\Data
        ' gives a Data Source of C:\Data\vehicles.mdb.
        cnn1 = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _
            DBFilename & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD")  'instantiate oleDbConnection object  

        ' Must run after cnn1 exists and before the bindings and row reads below, which all
        ' reference the BillOfSale table in das1.
        populatedatasets() '  da,das,dvs datasets to database  including stocks
        Try 'data bindings
            ' Every binding uses the same das1 data source and the "BillOfSale." prefix, so all
            ' the controls share one binding position and show the same row; if one Add throws,
            ' for example on an unknown column, the bindings after it are skipped.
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
            ' The Year control is bound to the column named Yearx, not Year.
            Year.DataBindings.Add("Text", das1, "BillOfSale.Yearx")
            Make.DataBindings.Add("Text", das1, "BillOfSale.Make")
            Model.DataBindings.Add("Text", das1, "BillOfSale.Model")
            Trimlevel.DataBindings.Add("Text", das1, "BillOfSale.TrimLevel")
            Colour.DataBindings.Add("Text", das1, "BillOfSale.Colour")
            Stock.DataBindings.Add("Text", das1, "BillOfSale.Stock")
            VIN.DataBindings.Add("Text", das1, "BillOfSale.VIN")
            Odometer.DataBindings.Add("Text", das1, "BillOfSale.Odometer")
            ' Checked bindings expect columns that convert to Boolean.
            CheckBoxDistUnknown1.DataBindings.Add("Checked", das1, "BillOfSale.DistUnknown1")
            CheckBoxDistUnknown2.DataBindings.Add("Checked", das1, "BillOfSale.DistUnknown2")

            DistTravelled.DataBindings.Add("Text", das1, "BillOfSale.DistTravelled")
            DistAsof.DataBindings.Add("Text", das1, "BillOfSale.DistAsof")
            CheckBoxDistUnknown3.DataBindings.Add("Checked", das1, "BillOfSale.DistUnknown3")
            ManuWarr.DataBindings.Add("Text", das1, "BillOfSale.ManuWarr")
            DelDate.DataBindings.Add("Text", das1, "BillOfSale.DelDate")
            DelDetails.DataBindings.Add("Text", das1, "BillOfSale.DelDetails")
            CertNum.DataBindings.Add("Text", das1, "BillOfSale.CertNum")
            tYear.DataBindings.Add("Text", das1, "BillOfSale.tYear")
            tMake.DataBindings.Add("Text", das1, "BillOfSale.tMake")
            tModel.DataBindings.Add("Text", das1, "BillOfSale.tModel")
            tTrimLevel.DataBindings.Add("Text", das1, "BillOfSale.tTrimLevel")
            tColour.DataBindings.Add("Text", das1, "BillOfSale.tColour")
            tVIN.DataBindings.Add("Text", das1, "BillOfSale.tVIN")
            tOdometer.DataBindings.Add("Text", das1, "BillOfSale.tOdometer")
            GSTNonReg.DataBindings.Add("Checked", das1, "BillOfSale.GSTNonReg")
            GSTRegNo.DataBindings.Add("Text", das1, "BillOfSale.GSTRegNo")
            GSTPayable.DataBindings.Add("Text", das1, "BillOfSale.GSTPayable")
            ' Two controls are bound to GSTPayable, so an edit in one shows in the other through
            ' the shared row.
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
            GuarDays.DataBindings.Add("Text", das1, "BillOfSale.GuarDays")
            GuarKM.DataBindings.Add("Text", das1, "BillOfSale.GuarKM")
            GuarDescr.DataBindings.Add("Text", das1, "BillOfSale.GuarDescr")
            WarrRetailValue.DataBindings.Add("Text", das1, "BillOfSale.WarrRetailValue")
            WarrDays.DataBindings.Add("Text", das1, "BillOfSale.WarrDays")
            WarrKM.DataBindings.Add("Text", das1, "BillOfSale.WarrKM")
            WarrCompany.DataBindings.Add("Text", das1, "BillOfSale.WarrCompany")
            WarrDescr.DataBindings.Add("Text", das1, "BillOfSale.WarrDescr")
            SellingPrice.DataBindings.Add("Text", das1, "BillOfSale.SellingPrice")
            ' The Warr text box is bound to WarrPrice, while the Boolean Warr column drives the
            ' WarrYes/WarrNo pair in UpdateCheckBoxes.
            Warr.DataBindings.Add("Text", das1, "BillOfSale.WarrPrice")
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
        Catch ex As Exception
            MsgBox("Error... " & ex.Message, MsgBoxStyle.Exclamation, "error")

        End Try
        Try
            ' The date is always taken from row 0, not from the current binding position;
            ' SelectedIndex is zero-based, so a March date (month 3) selects index 2. If the table
            ' has no rows this throws and billdate is not set from the data.
            billdate = das1.Tables("BillOfSale").Rows(0)("Datex")
            Month.SelectedIndex = billdate.Month - 1
            Day.Text = billdate.Day
            Yr.Text = billdate.Year
        Catch ex As Exception
            MsgBox("Error in loading Bill of Sale", MsgBoxStyle.Critical, "Runtime Error")
        End Try

        ' A new bill always shows today's date in place of any stored one.
        If newbill Then
            billdate = Date.Today
            Month.SelectedIndex = billdate.Month - 1
            Day.Text = billdate.Day
            Yr.Text = billdate.Year
        End If
        ' Sets property of option buttons on form 
        UpdateCheckBoxes()
        Try
            ' dealerInfo.txt has a fixed line order: name, then four address lines, phone, fax,
            ' email, a line that is skipped, then the terms. For example, the lines "1 Main St",
            ' "Town", "ON", "A1A 1A1" become "1 Main St", a line break, then "Town, ON  A1A 1A1".
            Dim sr As New System.IO.StreamReader(path & "\dealerInfo.txt")
            dealername = sr.ReadLine()
            daddress = sr.ReadLine() ' address includes city, province and country
            daddress = daddress & vbCrLf & sr.ReadLine() & ", "
            daddress = daddress & sr.ReadLine() & "  "
            daddress = daddress & sr.ReadLine()
            dphone = sr.ReadLine()
            dfax = sr.ReadLine()
            demail = sr.ReadLine()
            sr.ReadLine() ' dealer reg num currently not used
            dterms = sr.ReadLine()
            tempStr = sr.ReadLine()
            ' The terms run to end of file, where ReadLine returns Nothing; blank lines inside
            ' them are kept.
            Do Until tempStr Is Nothing
                ' Each later line is prefixed with a line break, so the terms keep the line breaks
                ' they had in the file.
                dterms = dterms & vbCrLf & tempStr
                tempStr = sr.ReadLine()
            Loop
            sr.Close()
        Catch
            MsgBox("Error... cannot read  dealer information", MsgBoxStyle.Exclamation, "Runtime Error")
        End Try
        Try
            ' Using closes the reader even if a parse below throws.
            Using sr As New System.IO.StreamReader(path & "\options.txt")
            ' The first line is the flag that is compared with "Yes" after this block.
            tempStr = sr.ReadLine()
            GSTNo = sr.ReadLine()
            DealerRegNo.Text = sr.ReadLine()
            AdminFeeStr = sr.ReadLine() ' uses either Admin Fee or Lien fee on bill of sale
            ' The fifth to seventh lines of options.txt are read and discarded.
            sr.ReadLine()
            sr.ReadLine()
            sr.ReadLine()
            ' A rate line has the form "name = value". Everything up to and including the first
            ' "=" is removed and the rest is trimmed and converted with CDec, so "GST = 5" gives
            ' 5. With no "=", IndexOf returns -1, Remove(0, 0) leaves the whole line, and CDec on
            ' non-numeric text throws into the Catch.
            Dim hold As String = sr.ReadLine()
            Dim j As Integer = hold.IndexOf("=")
            hold = hold.Remove(0, j + 1)
            gstRate = CDec(hold.Trim)
            hold = sr.ReadLine()
            j = hold.IndexOf("=")
            hold = hold.Remove(0, j + 1)
            ' pstRate is only read if the GST line parsed, because a throw on that line skips the
            ' rest of the block.
            pstRate = CDec(hold.Trim)
            End Using
        Catch
            MsgBox("Error cannot read options", MsgBoxStyle.Exclamation, "Runtime Error")
        End Try


        ' An exact, case-sensitive match; DisplayGSTNo is only ever set to True here, never back
        ' to False.
        If String.Equals(tempStr, "Yes") Then DisplayGSTNo = True
        Try
            ' The letter comes from the startup folder, not from path as the dealer and options
            ' files do.
            Dim sr As New System.IO.StreamReader(Application.StartupPath & "\tyletter.txt") ' reads thank you letter
            thankyou = sr.ReadToEnd()
            sr.Close()
        Catch
            MsgBox("Error cannot read thank you letter", MsgBoxStyle.Exclamation, "Error")
        End Try

        ' Runs only after the bindings, the date and the file values are all in place.
        FormatData()
        FirstName.Focus()
        ' GSTReg is the inverse of the bound GSTNonReg box, read once at load; later clicks do not
        ' change it here.
        If GSTNonReg.Checked Then
            GSTReg = False
        Else
            GSTReg = True
        End If

    End Sub
    ''' <summary>
    ''' Each Boolean column in row 0 sets a Yes/No pair of controls to opposite states, since these
    ''' pairs are not data-bound. A DBNull value fails the Boolean conversion, which skips the pairs
    ''' after it and shows the message. For example, when KM is True, KM is checked and Miles is
    ''' cleared.
    ''' </summary>
    Private Sub UpdateCheckBoxes()
        Try
            If das1.Tables("BillOfSale").Rows(0)("KM") Then
                KM.Checked = True
                Miles.Checked = False
            Else
                KM.Checked = False
                Miles.Checked = True
            End If
            If das1.Tables("BillOfSale").Rows(0)("SafetyCert") Then
                Yes1.Checked = True
                No1.Checked = False
            Else
                Yes1.Checked = False
                No1.Checked = True
            End If
            If das1.Tables("BillOfSale").Rows(0)("tKM") Then
                tKM.Checked = True
                tMiles.Checked = False
            Else
                tKM.Checked = False
                tMiles.Checked = True
            End If
            If das1.Tables("BillOfSale").Rows(0)("tLien") Then
                tLienYes.Checked = True
                tLienNo.Checked = False
            Else
                tLienYes.Checked = False
                tLienNo.Checked = True
            End If
            If das1.Tables("BillOfSale").Rows(0)("DealerGuar") Then
                GuarYes.Checked() = True
                GuarNo.Checked = False
            Else
                GuarYes.Checked = False
                GuarNo.Checked() = True
            End If
            If das1.Tables("BillOfSale").Rows(0)("Warr") Then
                WarrYes.Checked() = True
                WarrNo.Checked = False
            Else
                WarrYes.Checked = False
                WarrNo.Checked() = True
            End If
            If das1.Tables("BillOfSale").Rows(0)("camvap") Then
                CAMVAPYes.Checked() = True
                CAMVAPNo.Checked = False
            Else
                CAMVAPYes.Checked = False
                CAMVAPNo.Checked() = True
            End If
            If das1.Tables("BillOfSale").Rows(0)("IncentiveForFinancing") Then
                FinIncentiveYes.Checked() = True
                FinIncentiveNo.Checked = False
            Else
                FinIncentiveYes.Checked = False
                FinIncentiveNo.Checked() = True
            End If
        Catch EX As Exception
            MsgBox(EX.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

End Class
