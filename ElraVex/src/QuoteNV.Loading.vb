Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.IO


Partial Public Class QuoteNV
    Inherits System.Windows.Forms.Form


    Private Sub QuoteNV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim workingDirectory As String


        Try
            ' The first line of path.txt names the folder holding vehicles.mdb, dealerInfo.txt and
            ' options.txt. If the read fails, only a message is shown and path is left unchanged,
            ' so every later path built from it uses that value.
            Dim str1 As New IO.StreamReader(Application.StartupPath & "\path.txt")
            path = str1.ReadLine()
            str1.Close()
        Catch
            MsgBox("Error: Cannot Read From path.txt", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "Error")
        End Try

        workingDirectory = path & "\vehicles.mdb"

        ' The connection is only constructed here. The adapter Fill calls in populateDatasets and
        ' getOptions open and close it as needed.
        cnn1 = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _
              workingDirectory & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD")

        ' populateDatasets and getOptions both use dap1 and each replaces its SelectCommand. After
        ' Load, dap1 holds the NewVehicleOptions query, not the BillOfSale one.
        populateDatasets()


        getOptions()

        Try
            ' A "BillOfSale.Column" binding path resolves against the das1 table of that name and
            ' shows its current row, which is the single filled row. One Try covers every binding,
            ' so the first missing column stops all bindings after it.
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
            'VehicleBasic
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
            'Trade In
            tYear.DataBindings.Add("Text", das1, "BillOfSale.tYear")
            tMake.DataBindings.Add("Text", das1, "BillOfSale.tMake")
            tModel.DataBindings.Add("Text", das1, "BillOfSale.tModel")
            tTrimLevel.DataBindings.Add("Text", das1, "BillOfSale.tTrimLevel")
            tColour.DataBindings.Add("Text", das1, "BillOfSale.tColour")
            tVIN.DataBindings.Add("Text", das1, "BillOfSale.tVIN")
            tOdometer.DataBindings.Add("Text", das1, "BillOfSale.tOdometer")
            'GST
            GSTNonReg.DataBindings.Add("Checked", das1, "BillOfSale.GSTNonReg")
            GSTRegNo.DataBindings.Add("Text", das1, "BillOfSale.GSTRegNo")
            GSTPayable.DataBindings.Add("Text", das1, "BillOfSale.GSTPayable")
            ' GSTPayable and GSTPayable2 are bound to the same column, so both show one value and
            ' an edit in either writes to the same field.
            GSTPayable2.DataBindings.Add("Text", das1, "BillOfSale.GSTPayable")
            'Insurance
            InsName.DataBindings.Add("Text", das1, "BillOfSale.InsName")
            InsAgent.DataBindings.Add("Text", das1, "BillOfSale.InsAgent")
            PolicyNo.DataBindings.Add("Text", das1, "BillOfSale.PolicyNo")
            Expiry.DataBindings.Add("Text", das1, "BillOfSale.Expiry")
            InsTel.DataBindings.Add("Text", das1, "BillOfSale.InsTel")
            'Finan
            Comments.DataBindings.Add("Text", das1, "BillOfSale.Comments")
            DealerRegNo.DataBindings.Add("Text", das1, "BillOfSale.DealerRegNo")
            NameOfficial.DataBindings.Add("Text", das1, "BillOfSale.NameOfficial")
            AcceptorRegNo.DataBindings.Add("Text", das1, "BillOfSale.AcceptorRegNo")

            Title.DataBindings.Add("Text", das1, "BillOfSale.Title")
            AcceptDate.DataBindings.Add("Text", das1, "BillOfSale.AcceptDate")
            WarrMonths.DataBindings.Add("Text", das1, "BillOfSale.ExtWarrMonths")
            WarrKM.DataBindings.Add("Text", das1, "BillOfSale.ExtWarrKM")
            WarrDescr.DataBindings.Add("Text", das1, "BillOfSale.ExtWarrDetails")

            ' The price, tax and payment totals below are only bound here and not computed;
            ' FormatData runs on them after everything is loaded.
            BasicVehicle.DataBindings.Add("Text", das1, "BillOfSale.BasicVehiclePrice")
            'binds
            TotalBasic.DataBindings.Add("Text", das1, "BillOfSale.TotalBasicOptions")
            PreDelExp.DataBindings.Add("Text", das1, "BillOfSale.PreDelExp")
            Discount.DataBindings.Add("Text", das1, "BillOfSale.Discount")
            TotalSalePrice.DataBindings.Add("Text", das1, "BillOfSale.TotalSalePrice")
            'binds
            SellingPrice.DataBindings.Add("Text", das1, "BillOfSale.SellingPrice")
            WarrCost.DataBindings.Add("Text", das1, "BillOfSale.WarrPrice")
            Freight.DataBindings.Add("Text", das1, "BillOfSale.Freight")

            'FinLifeAccBinds
            ExtraDescr1.DataBindings.Add("Text", das1, "BillOfSale.ExtraDescr1")
            ExtraCost1.DataBindings.Add("Text", das1, "BillOfSale.Extra1")
            'end of Extra binds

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
            Rebate.DataBindings.Add("Text", das1, "BillOfSale.Rebate")
            BalanceDue.DataBindings.Add("Text", das1, "BillOfSale.BalanceDue")
            Deposit.DataBindings.Add("Text", das1, "BillOfSale.Deposit")
            Cash.DataBindings.Add("Checked", das1, "BillOfSale.Cash")
            Cheque.DataBindings.Add("Checked", das1, "BillOfSale.Cheque")
            CreditCard.DataBindings.Add("Checked", das1, "BillOfSale.CreditCard")

            PayableDel.DataBindings.Add("Text", das1, "BillOfSale.PayableDel")
            'finance/Life/accident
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

        Catch ex As Exception
            MsgBox("Error... " & ex.Message, MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, "error")
        End Try 'end of binding


        'update the dates
        Try
            ' Rows(0) throws if the fill returned no row or failed, and that shows this message.
            ' Month.SelectedIndex is the month minus one, so a Datex in month 3 selects index 2,
            ' the third list entry.
            BillDate = CType(das1.Tables("BillOfSale").Rows(0).Item("Datex"), Date)
            Month.SelectedIndex = BillDate.Month - 1
            Day.Text = CStr(BillDate.Day)
            Yr.Text = CStr(BillDate.Year)
        Catch ex As Exception
            MsgBox("Error in loading Bill of Sale", MsgBoxStyle.Critical, "Runtime Error")
        End Try

        ' The radio-button pairs are set by hand from row 0, because each pair stores a single
        ' Boolean column and is not bound.
        UpdateCheckBoxes()

        Dim workingDirectory2 As String
        workingDirectory2 = path & "\dealerInfo.txt"
        Try

            ' dealerInfo.txt is read positionally: the name, four address lines, phone, fax,
            ' email, one ignored line, and then every remaining line as terms.
            Dim tempStreamReader As New IO.StreamReader(workingDirectory2)
            dealerName = tempStreamReader.ReadLine
            daddress = tempStreamReader.ReadLine  'address line 1
            ' The address lines are joined as line2, a line break, line3 followed by ", ", line4
            ' followed by two spaces, then line5. For lines "A","B","C","D" this gives "A", a new
            ' line, then "B, C  D".
            daddress = daddress & vbCrLf & tempStreamReader.ReadLine & ", "
            daddress = daddress & tempStreamReader.ReadLine & "  "
            daddress = daddress & tempStreamReader.ReadLine
            dphone = tempStreamReader.ReadLine
            dfax = tempStreamReader.ReadLine
            demail = tempStreamReader.ReadLine
            ' This line is read only to skip it; the terms start on the line after it.
            tempStreamReader.ReadLine()
            dterms = tempStreamReader.ReadLine
            ' tempStr is shared with the options block below. After this loop it is Nothing, which
            ' matters if options.txt fails before its first line is read.
            tempStr = tempStreamReader.ReadLine
            ' ReadLine returns Nothing at end of file, where the terms block ends; blank lines
            ' inside it are kept.
            While tempStr IsNot Nothing
                dterms = dterms & vbCrLf & tempStr
                tempStr = tempStreamReader.ReadLine
            End While
            tempStreamReader.Close()
        Catch
            MsgBox("Error... cannot read  dealer information", MsgBoxStyle.Exclamation, "Runtime Error")
        End Try


        Try
            Dim workingDirectoryOptions As String
            workingDirectoryOptions = path & "\options.txt"
            ' options.txt is also positional: a Yes/No flag for showing the GST number, the GST
            ' number, the dealer registration number, the admin fee text, three ignored lines,
            ' then the GST and PST rate lines.
            Using tempStreamReader As New IO.StreamReader(workingDirectoryOptions)
            tempStr = tempStreamReader.ReadLine
            GSTNo = tempStreamReader.ReadLine
            ' This replaces the text that the DealerRegNo binding put in the control with the
            ' value from the file.
            DealerRegNo.Text = tempStreamReader.ReadLine
            AdminFeeStr = tempStreamReader.ReadLine
            tempStreamReader.ReadLine()
            tempStreamReader.ReadLine()
            tempStreamReader.ReadLine()
            Dim h As String
            h = tempStreamReader.ReadLine
            ' Everything up to and including the first "=" is removed and the rest is trimmed. For
            ' example, "GST = 5" has "=" at index 4, Remove(0, 5) leaves " 5", and the result is
            ' 5. A line without "=" gives IndexOf -1, removes nothing, and the conversion fails
            ' into the Catch. A missing line makes h Nothing and also lands in the Catch.
            Dim g As Integer = h.IndexOf("=")
            h = h.Remove(0, g + 1)
            gstRate = CType(h.Trim, Decimal)

            ' The PST line is parsed the same way, so the GST line must come directly before it.
            h = tempStreamReader.ReadLine
            g = h.IndexOf("=")
            h = h.Remove(0, g + 1)
            pstRate = CType(h.Trim, Decimal)
            tempStreamReader.Close()
            End Using
        Catch
            MsgBox("Error cannot read options", MsgBoxStyle.Exclamation, "Runtime Error")
        End Try


        ' Only the exact, case-sensitive first line "Yes" sets DisplayGSTNo. Nothing here sets it
        ' to False.
        If tempStr IsNot Nothing AndAlso tempStr.Equals("Yes") Then
            DisplayGSTNo = True
        End If

        Try
            ' The thank-you letter is read from the startup folder, not from the path folder, and
            ' is kept whole, including its line breaks.
            Dim str3 As New IO.StreamReader(Application.StartupPath & "\tyletter.txt")
            thankyou = str3.ReadToEnd
            str3.Close()
        Catch
            MsgBox("Error cannot read thank you letter", MsgBoxStyle.Exclamation, "Error")
        End Try

        ' FormatData runs after the bindings, the date fields and the rates are all in place.
        FormatData()
        Call FirstName.Focus()

        ' GSTReg is taken from the GSTNonReg checkbox after binding, so it is the inverse of the
        ' stored GSTNonReg value.
        If GSTNonReg.Checked = True Then
            GSTReg = False
        Else : GSTReg = True
        End If

    End Sub


    ''' <summary>
    ''' Each Boolean column of row 0 drives a pair of radio buttons, and both buttons are set
    ''' explicitly. NewVehicle and Demo each set only one button. A null or missing column makes
    ''' CType throw, and the Catch then skips every pair after it.
    ''' </summary>
    Private Sub UpdateCheckBoxes()
        Try
            Dim b1, b2, b3, b4, b5, b6, b7 As Boolean

            b1 = CType(das1.Tables("BillOfSale").Rows(0).Item("KM"), Boolean)
            If b1 Then
                KM.Checked = True
                Miles.Checked = False
            Else
                KM.Checked = False
                Miles.Checked = True
            End If
            'trade in
            b2 = CType(das1.Tables("BillOfSale").Rows(0).Item("tKM"), Boolean)
            If b2 Then
                tKM.Checked = True
                tMiles.Checked = False
            Else
                tKM.Checked = False
                tMiles.Checked = True
            End If

            b3 = CType(das1.Tables("BillOfSale").Rows(0).Item("tLien"), Boolean)
            If b3 Then
                tLienYes.Checked = True
                tLienNo.Checked = False
            Else
                tLienYes.Checked = False
                tLienNo.Checked = True
            End If

            b4 = CType(das1.Tables("BillOfSale").Rows(0).Item("ExtWarr"), Boolean)
            If b4 Then
                WarrYes.Checked = True
                WarrNo.Checked = False
            Else
                WarrYes.Checked = False
                WarrNo.Checked = True
            End If

            b5 = CType(das1.Tables("BillOfSale").Rows(0).Item("camvap"), Boolean)

            If b5 Then
                CAMVAPYes.Checked = True
                CAMVAPNo.Checked = False
            Else
                CAMVAPYes.Checked = False
                CAMVAPNo.Checked = True
            End If

            b6 = CType(das1.Tables("BillOfSale").Rows(0).Item("IncentiveForFinancing"), Boolean)

            If b6 Then
                FinIncentiveYes.Checked = True
                FinIncentiveNo.Checked = False
            Else
                FinIncentiveYes.Checked = False
                FinIncentiveNo.Checked = True
            End If

            ' b7 is reused for both NewVehicle and Demo. Each value is applied to its button
            ' before b7 is overwritten.
            b7 = CType(das1.Tables("BillOfSale").Rows(0).Item("NewVehicle"), Boolean)
            If b7 Then
                RadioNewVehicle.Checked = True
            Else
                RadioNewVehicle.Checked = False
            End If

            b7 = CType(das1.Tables("BillOfSale").Rows(0).Item("Demo"), Boolean)
            If b7 Then
                RadioDemo.Checked = True
            Else
                RadioDemo.Checked = False
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

    ''' <summary>
    ''' Clears both datasets before refilling das1, so stale rows from an earlier load are not kept.
    ''' das2 is filled afterwards by getOptions.
    ''' </summary>
    Private Sub populateDatasets()

        das1.Clear()
        das2.Clear()

        'fills Bill of Sale information
        Try
            ' OleDb matches "?" placeholders by the order in which the parameters are added, not
            ' by their names. ID must therefore be added before CarID.
            dap1.SelectCommand = New OleDb.OleDbCommand("SELECT * FROM BillOfSale WHERE ID = ? AND CarID = ?", cnn1)
            dap1.SelectCommand.Parameters.Add("@ID", OleDb.OleDbType.Integer)
            dap1.SelectCommand.Parameters.Add("@CarID", OleDb.OleDbType.Integer)
            dap1.SelectCommand.Parameters("@ID").Value = currBillID
            dap1.SelectCommand.Parameters("@CarID").Value = currCarID

            ' Fill creates the BillOfSale table in das1 if it does not exist. If no row matches,
            ' the table is left empty, and the Rows(0) reads in Load and UpdateCheckBoxes then
            ' fail.
            dap1.Fill(das1, "BillOfSale")
        Catch ex As Exception
            MsgBox("error loading quote")
        End Try
    End Sub

    ''' <summary>
    ''' Lists each option of the current bill in ListViewOptions, with the description as the item
    ''' and the price as a sub-item, and adds each price to OptionsTotal. Neither the list nor
    ''' OptionsTotal is cleared here, so every call adds onto what is already there.
    ''' </summary>
    Private Sub getOptions()
        Dim r As DataRow
        Dim num As Integer
        das2.Clear()

        Try
            Dim s As String = "SELECT * FROM NewVehicleOptions WHERE BillID = ?"

            ' This replaces the BillOfSale select command that populateDatasets left on dap1. The
            ' single "?" takes the one BillID parameter.
            dap1.SelectCommand = New OleDb.OleDbCommand(s, cnn1)

            dap1.SelectCommand.Parameters.Add("@BillID", OleDb.OleDbType.Integer)
            dap1.SelectCommand.Parameters("@BillID").Value = currBillID

            dap1.Fill(das2, "NewVehicleOptions")

            ' A bill with no option rows leaves the list and OptionsTotal unchanged.
            For Each r In das2.Tables("NewVehicleOptions").Rows
                With r
                    ListViewOptions.Items.Add(.Item("OptionDesc"))
                    num = ListViewOptions.Items.Count - 1
                    ' The price is added to the running total before its text is formatted, so the
                    ' total keeps full precision.
                    OptionsTotal += r("OptionPrice")
                    ' num is the index of the item just added, so the price goes onto that item.
                    ' Format with "0.00" turns 1250.5 into "1250.50".
                    ListViewOptions.Items(num).SubItems.Add(Format(r.Item("OptionPrice"), "0.00"))
                End With

            Next
        Catch ex As Exception
            ' Err.Description holds the message of the exception caught here, so a fill or read
            ' failure shows its reason after "error".
            MsgBox("error" & Err.Description)
        End Try

    End Sub


End Class
