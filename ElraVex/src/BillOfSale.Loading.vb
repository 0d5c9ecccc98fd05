' Loads one saved bill of sale into the form. It first checks the car's Sold flag, then fills das1
' with the bill row for currBillID and currCarID and binds the form's controls to that row's
' columns. Next it reads dealer details, tax rates and a follow-up letter from text files.
' populatedatasets must run before the bindings and before UpdateCheckBoxes, since both read
' das1.Tables("BillOfSale"). Each step that fails shows a message, and loading goes on with
' whatever was already read. FormatData runs last, rewriting the amounts as two-decimal text.
Partial Public Class BillOfSale
    Inherits System.Windows.Forms.Form


    Private Sub BillOfSale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim AccessPath As String
        ' path is the folder holding vehicles.mdb, dealerInfo.txt and options.txt, and cnn1 built
        ' here is also the connection populatedatasets uses.
        AccessPath = path & "\vehicles.mdb" ' specification of database
        cnn1 = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & AccessPath & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
        Try
            ' The adapter opens cnn1 for Fill and closes it again, so no explicit Open is needed
            ' here.
            dapsold.SelectCommand = New OleDb.OleDbCommand("SELECT Sold FROM cars WHERE ID LIKE ?", cnn1)
            ' OleDb fills the ? placeholder by position, so the name "@ID" only serves to look the
            ' parameter up on the next line.
            dapsold.SelectCommand.Parameters.Add("@ID", OleDb.OleDbType.Integer)
            dapsold.SelectCommand.Parameters("@ID").Value = currCarID

            dapsold.Fill(dassold, "Cars")
            ' A car with no matching row counts as sold, so IsSold is True both when the flag is
            ' set and when the car is not found.
            If dassold.Tables("Cars").Rows.Count < 1 Then
                IsSold = True
            Else
                ' A DBNull in Sold cannot convert to Boolean; the exception goes to the Catch
                ' below and leaves IsSold as it was.
                IsSold = dassold.Tables("Cars").Rows(0)("Sold")
            End If

        Catch ex As Exception
            ' The message is generic and loading carries on, so the bill still opens even when the
            ' Sold check fails.
            MsgBox("Runtime error....", MsgBoxStyle.Exclamation, "Error")
        End Try
        ' Must run before the bindings below, which name the BillOfSale table in das1.
        populatedatasets()
        ' Every binding uses das1 with the same "BillOfSale" table member, so all controls share
        ' one binding manager and show the same row, the first one returned.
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
        ' Some columns differ from their control names: Year shows Yearx, WarrCost shows
        ' WarrPrice, and ExtraCost1 and ExtraCost2 show Extra1 and Extra2.
        Year.DataBindings.Add("Text", das1, "BillOfSale.Yearx")
        Make.DataBindings.Add("Text", das1, "BillOfSale.Make")
        Model.DataBindings.Add("Text", das1, "BillOfSale.Model")
        Trimlevel.DataBindings.Add("Text", das1, "BillOfSale.TrimLevel")
        Colour.DataBindings.Add("Text", das1, "BillOfSale.Colour")
        Stock.DataBindings.Add("Text", das1, "BillOfSale.Stock")
        VIN.DataBindings.Add("Text", das1, "BillOfSale.VIN")
        Odometer.DataBindings.Add("Text", das1, "BillOfSale.Odometer")
        ' Check boxes bind their Checked property rather than Text, so these columns are read as
        ' Boolean values.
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
        ' GSTPayable and GSTPayable2 share one column, so a value pushed from either box shows in
        ' both.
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
        WarrCost.DataBindings.Add("Text", das1, "BillOfSale.WarrPrice")
        ExtraDescr1.DataBindings.Add("Text", das1, "BillOfSale.ExtraDescr1")
        ExtraCost1.DataBindings.Add("Text", das1, "BillOfSale.Extra1")
        AdminFee.DataBindings.Add("Text", das1, "BillOfSale.AdminFee")
        ExtraDescr2.DataBindings.Add("Text", das1, "BillOfSale.ExtraDescr2")
        ExtraCost2.DataBindings.Add("Text", das1, "BillOfSale.Extra2")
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
        CheckBoxNoPST.DataBindings.Add("Checked", das1, "BillOfSale.NoPST")
        CheckBoxNoGST.DataBindings.Add("Checked", das1, "BillOfSale.NoGST")

        Try
            ' Datex is split by hand into three controls rather than bound. Month index 0 is
            ' January, so a March date gives SelectedIndex 2. With no bill row, Rows(0) throws and
            ' the message below shows.
            BillDate = das1.Tables("BillOfSale").Rows(0)("Datex")
            Month.SelectedIndex = BillDate.Month - 1
            Day.Text = BillDate.Day
            Yr.Text = BillDate.Year
        Catch ex As Exception
            MsgBox("Error in loading Quote", MsgBoxStyle.Exclamation, "Runtime error")
        End Try
        ' The Yes/No pairs are not bound; UpdateCheckBoxes sets both halves from the row once
        ' here.
        UpdateCheckBoxes()
        Dim sr As System.IO.StreamReader
        Try

            ' dealerInfo.txt is read in a fixed line order: name, street, city, province, postal
            ' code, phone, fax, email, website, and then every remaining line as the terms.
            sr = New System.IO.StreamReader(path & "\dealerInfo.txt")
            dealerName = sr.ReadLine

            daddress = sr.ReadLine
            ' The address becomes two lines: the street, then "city, province  postal code", with
            ' a comma after the city and two spaces after the province.
            daddress &= vbCrLf & sr.ReadLine & ", "  'city town
            daddress &= sr.ReadLine & "  "  'province
            daddress &= sr.ReadLine  'postal code

            dphone = sr.ReadLine
            dfax = sr.ReadLine
            demail = sr.ReadLine
            sr.ReadLine()   'dwebsite not used here
            ' The first terms line starts dterms without a leading line break, and each later line
            ' is added after vbCrLf.
            dterms = sr.ReadLine

            tempStr = sr.ReadLine
            ' ReadLine returns Nothing at end of file, where the terms block ends; blank lines
            ' inside it are kept.
            Do Until tempStr Is Nothing
                dterms &= vbCrLf & tempStr
                tempStr = sr.ReadLine
            Loop
            sr.Close()
        Catch
            MsgBox("Error cannot read from dealerinfo.txt", MsgBoxStyle.Exclamation, "Error")
        End Try

        ' options starts as Nothing so the Catch can tell whether the file was opened before
        ' closing it.
        Dim options As System.IO.StreamReader = Nothing
        Dim s As String, pos As Integer
        Try
            options = New System.IO.StreamReader(path & "\options.txt")
            ' The first line is kept in tempStr and only tested after the Try, where the exact
            ' value "Yes" sets DisplayGSTNo.
            tempStr = options.ReadLine
            GSTNo = options.ReadLine 'GSTNo=
            ' The third line replaces whatever the binding showed in DealerRegNo from the bill
            ' row.
            DealerRegNo.Text = options.ReadLine

            AdminFeeStr = options.ReadLine
            options.ReadLine() 'money back
            options.ReadLine() 'GasDisclo
            options.ReadLine() 'blank
            ' The eighth line holds the GST rate as "name=value". Everything up to and including
            ' the first "=" is removed and the rest trimmed, so " GST = 5 " gives "5". Without
            ' "=", IndexOf gives -1 and Remove(0, 0) keeps the whole line. If the file ends early,
            ' s is Nothing and IndexOf throws into the Catch.
            s = options.ReadLine()
            pos = s.IndexOf("=") 'seek first =
            s = s.Remove(0, pos + 1) 'delete = and all before
            ' CDec parses with the current culture, so the decimal separator in the file must
            ' match it.
            gstRate = CDec((s.Trim)) 'set GstRate

            ' The ninth line is read the same way for the PST rate.
            s = options.ReadLine()
            pos = s.IndexOf("=") 'seek first =
            s = s.Remove(0, pos + 1) 'delete = and all before
            pstRate = CDec((s.Trim)) 'set PST

            options.Close()

        Catch
            If options IsNot Nothing Then options.Close()
            MsgBox("Error cannot read  options", MsgBoxStyle.Exclamation, "Runtime Error")
        End Try
        ' Equals is case-sensitive, so "yes" does not match. If options.txt could not be opened,
        ' tempStr still holds the Nothing left by the dealerInfo loop and DisplayGSTNo stays
        ' unchanged.
        If tempStr IsNot Nothing AndAlso tempStr.Equals("Yes") Then DisplayGSTNo = True
        Try
            ' This file comes from Application.StartupPath, not path, so it sits beside the
            ' program rather than the database.
            Dim st As System.IO.StreamReader = New System.IO.StreamReader(Application.StartupPath & "\tyletter.txt")
            thankyou = st.ReadToEnd
            st.Close()
        Catch
            MsgBox("Error... cannot read follow up letter", MsgBoxStyle.Exclamation, "Error")
        End Try
        ' Runs after every value is in its box, so the reformatting sees the loaded amounts.
        FormatData()  'format the data in textboxes
        FirstName.Focus()
        ' GSTReg is always the opposite of the GSTNonReg box at load time.
        If GSTNonReg.Checked Then GSTReg = False Else GSTReg = True
        ' Joined only now: the NoPST binding sets the box while loading, before the rates are read.
        AddHandler CheckBoxNoPST.CheckedChanged, AddressOf ButtonCalc_Click
    End Sub

    ''' <summary>
    ''' Each Boolean column drives a pair of option controls: True checks the first and clears the
    ''' second, False does the reverse. All read Rows(0), so with no bill row the first test throws
    ''' and no pair is set; a DBNull column likewise stops the pairs after it.
    ''' </summary>
    Private Sub UpdateCheckBoxes()
        Try
            If das1.Tables("BillOfSale").Rows(0)("KM") Then KM.Checked = True : Miles.Checked = False Else KM.Checked = False : Miles.Checked = True
            If das1.Tables("BillOfSale").Rows(0)("SafetyCert") Then Yes1.Checked = True : No1.Checked = False Else Yes1.Checked = False : No1.Checked = True
            If das1.Tables("BillOfSale").Rows(0)("tKM") Then tKM.Checked = True : tMiles.Checked = False Else tKM.Checked = False : tMiles.Checked = True
            If das1.Tables("BillOfSale").Rows(0)("tLien") Then tLienYes.Checked = True : tLienNo.Checked = False Else tLienYes.Checked = False : tLienNo.Checked = True
            If das1.Tables("BillOfSale").Rows(0)("DealerGuar") Then GuarYes.Checked = True : GuarNo.Checked = False Else GuarYes.Checked = False : GuarNo.Checked = True
            If das1.Tables("BillOfSale").Rows(0)("Warr") Then WarrYes.Checked = True : WarrNo.Checked = False Else WarrYes.Checked = False : WarrNo.Checked = True
            If das1.Tables("BillOfSale").Rows(0)("camvap") Then CAMVAPYes.Checked = True : CAMVAPNo.Checked = False Else CAMVAPYes.Checked = False : CAMVAPNo.Checked = True
            If das1.Tables("BillOfSale").Rows(0)("IncentiveForFinancing") Then FinIncentiveYes.Checked = True : FinIncentiveNo.Checked = False Else FinIncentiveYes.Checked = False : FinIncentiveNo.Checked = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Fills das1 with the quote of the current bill and car ID.
    ''' </summary>
    Private Sub populatedatasets()
        ' Clearing removes the rows of every table in das1 but keeps its tables, so a repeated
        ' call does not append a second copy of the bill.
        das1.Clear()
        Try
            ' The two ? placeholders are filled in the order the parameters are added, ID first
            ' and then CarID.
            dap1.SelectCommand = New OleDb.OleDbCommand("SELECT * FROM BillOfSale WHERE ID = ? AND CarID = ?", cnn1)
            dap1.SelectCommand.Parameters.Add("@ID", OleDb.OleDbType.Integer).Value = currBillID
            dap1.SelectCommand.Parameters.Add("@CarID", OleDb.OleDbType.Integer).Value = currCarID
            dap1.Fill(das1, "BillOfSale")
        Catch ex As Exception
            MsgBox("error loading quote")
        End Try
    End Sub

    ''' <summary>
    ''' Shows every amount with two decimals, negatives with a minus sign so that Val reads them
    ''' back, then moves the focus through the boxes, which hands their text on to das1 for printing.
    ''' </summary>
    Private Sub FormatData()
        ' Total is formatted separately below; NoPayments and PaymentsStart are only focused, not
        ' reformatted.
        Dim amounts() As TextBox = {SellingPrice, WarrCost, ExtraCost1, AdminFee, ExtraCost2, Subtotal, TradeIn, NetDiff, PSTNetDiff, GSTSubtotal, GSTNetDiff, LicenceFee, Gas, PayoutLien, GSTPayable, GSTPayable2, BalanceDue, Deposit, PayableDel, Insurance, PSTInsur, LienRegFee, BalanceFinanced, NetAmount, BorrowCost, AmountPayments, WarrRetailValue}
        For Each box As TextBox In amounts
            ' Val reads the leading number and stops at the first character it cannot use, so
            ' "1,250.5" shows as "1.00", "-12" as "-12.00" and empty text as "0.00".
            box.Text = Format(Val(box.Text), "#####0.00")
            box.Focus()
        Next
        Total.Text = Format(Val(Total.Text), "#####0.00")
        Total.Focus()
        NoPayments.Focus()
        PaymentsStart.Focus()
        ' Ending on buttonSave moves the focus off PaymentsStart as well, before Load moves it to
        ' FirstName.
        buttonSave.Focus()
    End Sub
End Class
