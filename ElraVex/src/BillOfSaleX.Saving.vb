' Saves the bill of sale shown on this form: it checks the required fields, then writes the form's
' values to the BillOfSale, Sales and Cars tables through the shared connection cnn1, and finally
' reloads dependent data. Validation runs first and only collects messages; nothing touches the
' database unless every check passed. Three OleDb commands are then built in full, with their
' positional parameters, before the connection is opened. All three run in one open/close cycle,
' and the refresh calls at the end run afterward. The rows updated are chosen by the form-level
' fields currBillID and currCarID, which must already be set when this handler runs.
Imports System.Data.OleDb

Partial Public Class BillOfSaleX
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles both the Save button and the Save menu item, so the two entry points share one save
    ''' path. The method reads from the form's controls and from the fields cnn1, currBillID and
    ''' currCarID. It writes the fields aMonth, aYear, aDay, BillDate, newbill, isSaved and tempStr.
    ''' </summary>
    Private Sub buttonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonSave.Click, MenuSave.Click
        ' Becomes False as soon as any validation block fails. All blocks still run, so the user
        ' sees every problem at once rather than one per click.
        Dim validatedOK As Boolean = True
        ' Collects one line per failed check after this header. It is shown in a single message
        ' box only when validatedOK ends up False.
        Dim inputErrors As String = "The Following Input Errors Occurred" & Environment.NewLine
        Dim cmd As OleDbCommand
        ' Local Double holders for the Sales-table figures. They are computed from the form's text
        ' boxes inside the Sales command block and then copied into its parameters.
        Dim Back, Warranty, InsProfit, LicProfit, Extras, GasProfit, Front As Double

        Try
            ' The combo indexes are zero-based, so SelectedIndex 0 gives month 1. With no
            ' selection, SelectedIndex is -1 and the result is 0, which makes the DateTime
            ' constructor below throw.
            aMonth = Month.SelectedIndex + 1
            ' Int converts the text to a number and drops any fraction, so "12.7" gives 12.
            ' Non-numeric or empty text throws an InvalidCastException, which lands in the Catch
            ' below.
            aYear = Int(Yr.Text)
            aDay = Day.SelectedIndex + 1

            ' The DateTime constructor rejects impossible combinations. For example, Month index 1
            ' (aMonth 2) with Day index 29 (aDay 30) throws, so an out-of-range day is caught here
            ' as well as bad text.
            BillDate = New DateTime(aYear, aMonth, aDay)
        Catch
            ' Any failure in the three conversions or in the constructor produces this one generic
            ' message. The parsed fields may be left partly updated.
            inputErrors &= Environment.NewLine & "Invalid BILL DATE"
            validatedOK = False
        End Try

        Try
            ' The check throws only so that the shared Catch pattern can record the message. Text
            ' that is only spaces is not equal to "" and passes.
            If FirstName.Text = "" Then Throw New Exception("Please Enter Name of the Purchaser")
        Catch e1 As Exception
            ' Inside a Catch block, VB sets the Err object from the caught exception, so
            ' Err.Description here is the message thrown just above.
            inputErrors &= Environment.NewLine & Err.Description
            validatedOK = False
        End Try


        Try
            If LastName.Text = "" Then Throw New Exception("Please Enter Last Name of the Purchaser")
        Catch e1 As Exception
            inputErrors &= Environment.NewLine & Err.Description
            validatedOK = False
        End Try


        Try
            ' One message covers all four address parts. Because Or evaluates every operand, each
            ' text box is read, and any single empty one fails the check.
            If Address.Text = "" Or CityTown.Text = "" Or Province.Text = "" Or PostalCode.Text = "" Then Throw New Exception("Please enter Full Address of the Purchaser")
        Catch e1 As Exception
            inputErrors &= Environment.NewLine & Err.Description
            validatedOK = False
        End Try

        Try
            ' The salesperson's name is required because it is written to the Cars table as SoldBy
            ' further down.
            If SalespersonName.Text = "" Then Throw New Exception("Please Enter Name of the Salesperson.")
        Catch e1 As Exception
            inputErrors &= Environment.NewLine & Err.Description
            validatedOK = False
        End Try

        ' The BillOfSale command object is created even when validation fails. It is only given a
        ' connection and parameters inside the validated branch.
        cmd = New OleDbCommand

        ' Everything that touches the database happens inside this branch. The Else branch shows
        ' the collected errors and leaves the method.
        If validatedOK Then

            TabControl1.Refresh()

            ' Selects every tab page in turn so that each page has been shown once before any
            ' values are read. Afterward the form is put back on the first page.
            For someInt As Integer = 0 To TabControl1.TabCount - 1 Step 1
                TabControl1.SelectedIndex = someInt
            Next

            TabControl1.SelectedIndex = 0

            ' Runs the ButtonCalc click handler synchronously before any field is read. Whatever
            ' that handler writes into the form's text boxes is what gets saved below.
            ButtonCalc.PerformClick()

            ' texts
            With cmd
                Try
                    ' The command only holds a reference to cnn1 here. The connection is opened
                    ' later, right before the three commands execute, and is closed in the Finally
                    ' block.
                    .Connection = cnn1
                    ' OleDb uses positional ? placeholders and ignores parameter names. The
                    ' Parameters.Add calls that follow must therefore stay in exactly the same
                    ' order as the columns listed here. Adding or removing a column means editing
                    ' both lists at the same position.
                    .CommandText = "UPDATE BillOfSale SET Datex = ?, FirstName = ?, MiddleInitial = ?, LastName = ?, Address = ?, CityTown = ?, Province = ?, PostalCode = ?, HomeTel = ?, BusTel = ?, Email = ?, DriversLicNo = ?, DriversLicExp = ?, Yearx = ?, Make = ?, Model = ?, TrimLevel = ?, Colour = ?, Stock = ?, VIN = ?, Odometer = ?, KM = ?, DistUnknown1 = ?, DistUnknown2 = ?, DistTravelled = ?, DistAsof = ?, DistUnknown3 = ?, ManuWarr = ?, DelDate = ?, DelDetails = ?, SafetyCert = ?, CertNum = ?, tYear = ?, tMake = ?, tModel = ?, tTrimLevel = ?, tColour = ?, tVIN = ?, tOdometer = ?, tKM = ?, tLien = ?, GSTNonReg = ?, GSTRegNo = ?, GSTPayable = ?, InsName = ?, InsAgent = ?, PolicyNo = ?, Expiry = ?, InsTel = ?, Comments = ?, camvap = ?, DealerRegNo = ?, NameOfficial = ?, AcceptorRegNo = ?, Title = ?, AcceptDate = ?, DealerGuar = ?, GuarDays = ?, GuarKM = ?, GuarDescr = ?, Warr = ?, WarrRetailValue = ?, WarrCompany = ?, WarrDays = ?, WarrKM = ?, WarrDescr = ?, SellingPrice = ?, Cost = ?, Expenses = ?, WarrPrice = ?, WarrCost = ?, ExtraDescr1 = ?, Extra1 = ?, ExtraCost1 = ?, AdminFee = ?, ExtraDescr2 = ?, Extra2 = ?, ExtraCost2 = ?, Subtotal = ?, TradeIn = ?, NetDiff = ?, PSTNetDiff = ?, GSTSubtotal = ?, GSTNetDiff = ?, LicenceFee = ?, LicCost = ?, Gas = ?, GasCost = ?, PayoutLien = ?, BalanceDue = ?, Deposit = ?, Cash = ?, Cheque = ?, CreditCard = ?, PayableDel = ?, Insurance = ?, InsCost = ?, Life = ?, Accident = ?, LossInc = ?, PSTInsur = ?, LienRegFee = ?, BalanceFinanced = ?, NetAmount = ?, BorrowRate = ?, BorrowCost = ?, Bank = ?, Reserve = ?, Total = ?, AmountPayments = ?, NoPayments = ?, PaymentsStart = ?, CreditApproval = ?, IncentiveForFinancing = ?, RegNo = ?, SalespersonName = ?, BillOfSale = ?, NoPST = ?, NoGST = ? WHERE ID = ? AND CarID = ?"
                    ' The "@" names are only keys for setting Value below. They are not matched
                    ' against the SQL text.
                    .Parameters.Add("@Datex", OleDbType.[Date])
                    .Parameters.Add("@FirstName", OleDbType.LongVarWChar)
                    .Parameters.Add("@MiddleInitial", OleDbType.LongVarWChar)
                    .Parameters.Add("@LastName", OleDbType.LongVarWChar)
                    .Parameters.Add("@Address", OleDbType.LongVarWChar)
                    .Parameters.Add("@CityTown", OleDbType.LongVarWChar)
                    .Parameters.Add("@Province", OleDbType.LongVarWChar)
                    .Parameters.Add("@PostalCode", OleDbType.LongVarWChar)
                    .Parameters.Add("@HomeTel", OleDbType.LongVarWChar)
                    .Parameters.Add("@BusTel", OleDbType.LongVarWChar)
                    .Parameters.Add("@Email", OleDbType.LongVarWChar)
                    .Parameters.Add("@DriversLicNo", OleDbType.LongVarWChar)
                    .Parameters.Add("@DriversLicExp", OleDbType.LongVarWChar)
                    .Parameters.Add("@Yearx", OleDbType.LongVarWChar)
                    .Parameters.Add("@Make", OleDbType.LongVarWChar)
                    .Parameters.Add("@Model", OleDbType.LongVarWChar)
                    .Parameters.Add("@TrimLevel", OleDbType.LongVarWChar)
                    .Parameters.Add("@Colour", OleDbType.LongVarWChar)
                    .Parameters.Add("@Stock", OleDbType.LongVarWChar)
                    .Parameters.Add("@VIN", OleDbType.LongVarWChar)
                    .Parameters.Add("@Odometer", OleDbType.LongVarWChar)
                    ' Check-box columns are sent as OleDbType.Boolean, so the Checked state maps
                    ' directly onto a yes/no column.
                    .Parameters.Add("@KM", OleDbType.Boolean)
                    .Parameters.Add("@DistUnknown1", OleDbType.Boolean)
                    .Parameters.Add("@DistUnknown2", OleDbType.Boolean)
                    .Parameters.Add("@DistTravelled", OleDbType.LongVarWChar)
                    .Parameters.Add("@DistAsof", OleDbType.LongVarWChar)
                    .Parameters.Add("@DistUnknown3", OleDbType.Boolean)
                    .Parameters.Add("@ManuWarr", OleDbType.LongVarWChar)
                    .Parameters.Add("@DelDate", OleDbType.LongVarWChar)
                    .Parameters.Add("@DelDetails", OleDbType.LongVarWChar)
                    .Parameters.Add("@SafetyCert", OleDbType.Boolean)
                    .Parameters.Add("@CertNum", OleDbType.LongVarWChar)
                    .Parameters.Add("@tYear", OleDbType.LongVarWChar)
                    .Parameters.Add("@tMake", OleDbType.LongVarWChar)
                    .Parameters.Add("@tModel", OleDbType.LongVarWChar)
                    .Parameters.Add("@tTrimLevel", OleDbType.LongVarWChar)
                    .Parameters.Add("@tColour", OleDbType.LongVarWChar)
                    .Parameters.Add("@tVIN", OleDbType.LongVarWChar)
                    .Parameters.Add("@tOdometer", OleDbType.LongVarWChar)
                    .Parameters.Add("@tKM", OleDbType.Boolean)
                    .Parameters.Add("@tLien", OleDbType.Boolean)
                    .Parameters.Add("@GSTNonReg", OleDbType.Boolean)
                    .Parameters.Add("@GSTRegNo", OleDbType.LongVarWChar)
                    .Parameters.Add("@GSTPayable", OleDbType.LongVarWChar)
                    .Parameters.Add("@InsName", OleDbType.LongVarWChar)
                    .Parameters.Add("@InsAgent", OleDbType.LongVarWChar)
                    .Parameters.Add("@PolicyNo", OleDbType.LongVarWChar)
                    .Parameters.Add("@Expiry", OleDbType.LongVarWChar)
                    .Parameters.Add("@InsTel", OleDbType.LongVarWChar)
                    .Parameters.Add("@Comments", OleDbType.LongVarWChar)
                    .Parameters.Add("@camvap", OleDbType.Boolean)
                    .Parameters.Add("@DealerRegNo", OleDbType.LongVarWChar)
                    .Parameters.Add("@NameOfficial", OleDbType.LongVarWChar)
                    .Parameters.Add("@AcceptorRegNo", OleDbType.LongVarWChar)
                    .Parameters.Add("@Title", OleDbType.LongVarWChar)
                    .Parameters.Add("@AcceptDate", OleDbType.LongVarWChar)
                    .Parameters.Add("@DealerGuar", OleDbType.Boolean)
                    .Parameters.Add("@GuarDays", OleDbType.LongVarWChar)
                    .Parameters.Add("@GuarKM", OleDbType.LongVarWChar)
                    .Parameters.Add("@GuarDescr", OleDbType.LongVarWChar)
                    .Parameters.Add("@Warr", OleDbType.Boolean)
                    ' Money columns use OleDbType.Currency and receive Double values produced by
                    ' Val, which the provider converts to its currency type.
                    .Parameters.Add("@WarrRetailValue", OleDbType.Currency)
                    .Parameters.Add("@WarrCompany", OleDbType.LongVarWChar)
                    .Parameters.Add("@WarrDays", OleDbType.LongVarWChar)
                    .Parameters.Add("@WarrKM", OleDbType.LongVarWChar)
                    .Parameters.Add("@WarrDescr", OleDbType.LongVarWChar)
                    .Parameters.Add("@SellingPrice", OleDbType.Currency)
                    .Parameters.Add("@Cost", OleDbType.Currency)
                    .Parameters.Add("@Expenses", OleDbType.Currency)
                    .Parameters.Add("@WarrPrice", OleDbType.Currency)
                    .Parameters.Add("@WarrCost", OleDbType.Currency)
                    .Parameters.Add("@ExtraDescr1", OleDbType.LongVarWChar)
                    .Parameters.Add("@Extra1", OleDbType.Currency)
                    .Parameters.Add("@ExtraCost1", OleDbType.Currency)
                    .Parameters.Add("@AdminFee", OleDbType.Currency)
                    .Parameters.Add("@ExtraDescr2", OleDbType.LongVarWChar)
                    .Parameters.Add("@Extra2", OleDbType.Currency)
                    .Parameters.Add("@ExtraCost2", OleDbType.Currency)
                    .Parameters.Add("@Subtotal", OleDbType.Currency)
                    .Parameters.Add("@TradeIn", OleDbType.Currency)
                    .Parameters.Add("@NetDiff", OleDbType.Currency)
                    .Parameters.Add("@PSTNetDiff", OleDbType.Currency)
                    .Parameters.Add("@GSTSubtotal", OleDbType.Currency)
                    .Parameters.Add("@GSTNetDiff", OleDbType.Currency)
                    .Parameters.Add("@LicenceFee", OleDbType.Currency)
                    .Parameters.Add("@LicCost", OleDbType.Currency)
                    .Parameters.Add("@Gas", OleDbType.Currency)
                    .Parameters.Add("@GasCost", OleDbType.Currency)
                    .Parameters.Add("@PayoutLien", OleDbType.Currency)
                    .Parameters.Add("@BalanceDue", OleDbType.Currency)
                    .Parameters.Add("@Deposit", OleDbType.Currency)
                    .Parameters.Add("@Cash", OleDbType.Boolean)
                    .Parameters.Add("@Cheque", OleDbType.Boolean)
                    .Parameters.Add("@CreditCard", OleDbType.Boolean)
                    .Parameters.Add("@PayableDel", OleDbType.Currency)
                    .Parameters.Add("@Insurance", OleDbType.Currency)
                    .Parameters.Add("@InsCost", OleDbType.Currency)
                    .Parameters.Add("@Life", OleDbType.Boolean)
                    .Parameters.Add("@Accident", OleDbType.Boolean)
                    .Parameters.Add("@LossInc", OleDbType.Boolean)
                    .Parameters.Add("@PSTInsur", OleDbType.Currency)
                    .Parameters.Add("@LienRegFee", OleDbType.Currency)
                    .Parameters.Add("@BalanceFinanced", OleDbType.Currency)
                    .Parameters.Add("@NetAmount", OleDbType.Currency)
                    .Parameters.Add("@BorrowRate", OleDbType.Currency)
                    .Parameters.Add("@BorrowCost", OleDbType.Currency)
                    .Parameters.Add("@Bank", OleDbType.LongVarWChar)
                    .Parameters.Add("@Reserve", OleDbType.Currency)
                    .Parameters.Add("@Total", OleDbType.Currency)
                    .Parameters.Add("@AmountPayments", OleDbType.Currency)
                    .Parameters.Add("@NoPayments", OleDbType.Currency)
                    .Parameters.Add("@PaymentsStart", OleDbType.LongVarWChar)
                    .Parameters.Add("@CreditApproval", OleDbType.LongVarWChar)
                    .Parameters.Add("@IncentiveForFinancing", OleDbType.Boolean)
                    .Parameters.Add("@RegNo", OleDbType.LongVarWChar)
                    .Parameters.Add("@SalespersonName", OleDbType.LongVarWChar)
                    .Parameters.Add("@BillOfSale", OleDbType.Boolean)
                    .Parameters.Add("@NoPST", OleDbType.Boolean)
                    .Parameters.Add("@NoGST", OleDbType.Boolean)
                    ' ID and CarID come last because the WHERE clause is last in the SQL. Only a
                    ' row matching both values is updated.
                    .Parameters.Add("@ID", OleDbType.Integer)
                    .Parameters.Add("@CarID", OleDbType.Integer)

                    ' BillDate is the DateTime built during validation, so it is always a valid
                    ' date by the time it reaches this point.
                    .Parameters("@Datex").Value = BillDate
                    .Parameters("@FirstName").Value = FirstName.Text
                    .Parameters("@MiddleInitial").Value = MiddleInitial.Text
                    .Parameters("@LastName").Value = LastName.Text
                    .Parameters("@Address").Value = Address.Text
                    .Parameters("@CityTown").Value = CityTown.Text
                    .Parameters("@Province").Value = Province.Text
                    .Parameters("@PostalCode").Value = PostalCode.Text
                    .Parameters("@HomeTel").Value = HomeTel.Text
                    .Parameters("@BusTel").Value = BusTel.Text
                    .Parameters("@Email").Value = Email.Text
                    .Parameters("@DriversLicNo").Value = DriversLicNo.Text
                    .Parameters("@DriversLicExp").Value = DriversLicExp.Text
                    ' The vehicle year is stored as text taken from the Year control, separately
                    ' from the bill-date year parsed out of Yr.
                    .Parameters("@Yearx").Value = Year.Text
                    .Parameters("@Make").Value = Make.Text
                    .Parameters("@Model").Value = Model.Text
                    .Parameters("@TrimLevel").Value = Trimlevel.Text
                    .Parameters("@Colour").Value = Colour.Text
                    .Parameters("@Stock").Value = Stock.Text
                    .Parameters("@VIN").Value = VIN.Text
                    .Parameters("@Odometer").Value = Odometer.Text
                    .Parameters("@KM").Value = KM.Checked
                    .Parameters("@DistUnknown1").Value = CheckBoxDistUnknown1.Checked
                    .Parameters("@DistUnknown2").Value = CheckBoxDistUnknown2.Checked
                    .Parameters("@DistTravelled").Value = DistTravelled.Text
                    .Parameters("@DistAsof").Value = DistAsof.Text
                    .Parameters("@DistUnknown3").Value = CheckBoxDistUnknown3.Checked
                    .Parameters("@ManuWarr").Value = ManuWarr.Text
                    .Parameters("@DelDate").Value = DelDate.Text
                    .Parameters("@DelDetails").Value = DelDetails.Text
                    ' SafetyCert stores only whether Yes1 is checked. Likewise, tLien, camvap,
                    ' DealerGuar, Warr and IncentiveForFinancing below each store the state of
                    ' their "Yes" control.
                    .Parameters("@SafetyCert").Value = Yes1.Checked
                    .Parameters("@CertNum").Value = CertNum.Text
                    .Parameters("@tYear").Value = tYear.Text
                    .Parameters("@tMake").Value = tMake.Text
                    .Parameters("@tModel").Value = tModel.Text
                    .Parameters("@tTrimLevel").Value = tTrimLevel.Text
                    .Parameters("@tColour").Value = tColour.Text
                    .Parameters("@tVIN").Value = tVIN.Text
                    .Parameters("@tOdometer").Value = tOdometer.Text
                    .Parameters("@tKM").Value = tKM.Checked
                    .Parameters("@tLien").Value = tLienYes.Checked
                    .Parameters("@GSTNonReg").Value = GSTNonReg.Checked
                    .Parameters("@GSTRegNo").Value = GSTRegNo.Text
                    ' Val reads leading numeric characters and stops at the first character it
                    ' cannot use, ignoring spaces. For example, Val("1,250.00") gives 1,
                    ' Val("$500") gives 0 and Val("12 34") gives 1234. Empty text gives 0, so
                    ' blank money fields are saved as zero.
                    .Parameters("@GSTPayable").Value = Val(GSTPayable.Text)
                    .Parameters("@InsName").Value = InsName.Text
                    .Parameters("@InsAgent").Value = InsAgent.Text
                    .Parameters("@PolicyNo").Value = PolicyNo.Text
                    .Parameters("@Expiry").Value = Expiry.Text
                    .Parameters("@InsTel").Value = InsTel.Text
                    .Parameters("@Comments").Value = Comments.Text
                    .Parameters("@camvap").Value = CAMVAPYes.Checked
                    .Parameters("@DealerRegNo").Value = DealerRegNo.Text
                    .Parameters("@NameOfficial").Value = NameOfficial.Text
                    .Parameters("@AcceptorRegNo").Value = AcceptorRegNo.Text
                    .Parameters("@Title").Value = Title.Text
                    .Parameters("@AcceptDate").Value = AcceptDate.Text
                    .Parameters("@DealerGuar").Value = GuarYes.Checked
                    .Parameters("@GuarDays").Value = GuarDays.Text
                    .Parameters("@GuarKM").Value = GuarKM.Text
                    .Parameters("@GuarDescr").Value = GuarDescr.Text
                    .Parameters("@Warr").Value = WarrYes.Checked
                    .Parameters("@WarrRetailValue").Value = Val(WarrRetailValue.Text)
                    .Parameters("@WarrCompany").Value = WarrCompany.Text
                    .Parameters("@WarrDays").Value = WarrDays.Text
                    .Parameters("@WarrKM").Value = WarrKM.Text
                    .Parameters("@WarrDescr").Value = WarrDescr.Text
                    ' The price, cost and add-on amounts saved here are re-read with Val in the
                    ' Sales block below. Both tables therefore get the same numbers from the same
                    ' text.
                    .Parameters("@SellingPrice").Value = Val(SellingPrice.Text)
                    .Parameters("@Cost").Value = Val(Cost.Text)
                    .Parameters("@Expenses").Value = Val(Expenses.Text)
                    .Parameters("@WarrPrice").Value = Val(Warr.Text)
                    .Parameters("@WarrCost").Value = Val(WarrCost.Text)
                    .Parameters("@ExtraDescr1").Value = ExtraDescr1.Text
                    .Parameters("@Extra1").Value = Val(Extra1.Text)
                    .Parameters("@ExtraCost1").Value = Val(ExtraCost1.Text)
                    .Parameters("@AdminFee").Value = Val(AdminFee.Text)
                    .Parameters("@ExtraDescr2").Value = ExtraDescr2.Text
                    .Parameters("@Extra2").Value = Val(Extra2.Text)
                    .Parameters("@ExtraCost2").Value = Val(ExtraCost2.Text)
                    .Parameters("@Subtotal").Value = Val(Subtotal.Text)
                    .Parameters("@TradeIn").Value = Val(TradeIn.Text)
                    .Parameters("@NetDiff").Value = Val(NetDiff.Text)
                    .Parameters("@PSTNetDiff").Value = Val(PSTNetDiff.Text)
                    .Parameters("@GSTSubtotal").Value = Val(GSTSubtotal.Text)
                    .Parameters("@GSTNetDiff").Value = Val(GSTNetDiff.Text)
                    .Parameters("@LicenceFee").Value = Val(LicenceFee.Text)
                    .Parameters("@LicCost").Value = Val(LicCost.Text)
                    .Parameters("@Gas").Value = Val(Gas.Text)
                    .Parameters("@GasCost").Value = Val(GasCost.Text)
                    .Parameters("@PayoutLien").Value = Val(PayoutLien.Text)
                    .Parameters("@BalanceDue").Value = Val(BalanceDue.Text)
                    .Parameters("@Deposit").Value = Val(Deposit.Text)
                    .Parameters("@Cash").Value = Cash.Checked
                    .Parameters("@Cheque").Value = Cheque.Checked
                    .Parameters("@CreditCard").Value = CreditCard.Checked
                    .Parameters("@PayableDel").Value = Val(PayableDel.Text)
                    .Parameters("@Insurance").Value = Val(Me.Insurance.Text)
                    .Parameters("@InsCost").Value = Val(InsCost.Text)
                    .Parameters("@Life").Value = Life.Checked
                    .Parameters("@Accident").Value = Accident.Checked
                    .Parameters("@LossInc").Value = LossInc.Checked
                    .Parameters("@PSTInsur").Value = Val(PSTInsur.Text)
                    .Parameters("@LienRegFee").Value = Val(LienRegFee.Text)
                    .Parameters("@BalanceFinanced").Value = Val(BalanceFinanced.Text)
                    .Parameters("@NetAmount").Value = Val(NetAmount.Text)
                    .Parameters("@BorrowRate").Value = Val(BorrowRate.Text)
                    .Parameters("@BorrowCost").Value = Val(BorrowCost.Text)
                    .Parameters("@Bank").Value = Bank.Text
                    .Parameters("@Reserve").Value = Val(Reserve.Text)
                    .Parameters("@Total").Value = Val(Total.Text)
                    .Parameters("@AmountPayments").Value = Val(AmountPayments.Text)
                    .Parameters("@NoPayments").Value = Val(NoPayments.Text)
                    .Parameters("@PaymentsStart").Value = PaymentsStart.Text
                    .Parameters("@CreditApproval").Value = CreditApproval.Text
                    .Parameters("@IncentiveForFinancing").Value = FinIncentiveYes.Checked
                    .Parameters("@RegNo").Value = RegNo.Text
                    .Parameters("@SalespersonName").Value = SalespersonName.Text
                    ' The BillOfSale flag is always written as True on this path, whatever its
                    ' previous value in the row.
                    .Parameters("@BillOfSale").Value = True
                    .Parameters("@NoPST").Value = CheckBoxNoPST.Checked
                    .Parameters("@NoGST").Value = CheckBoxNoGST.Checked
                    ' currBillID selects the bill row and currCarID must also match. If no row
                    ' satisfies both, the update affects zero rows, does not throw, and execution
                    ' still reaches the success message.
                    .Parameters("@ID").Value = currBillID
                    .Parameters("@CarID").Value = currCarID

                Catch
                    ' A failure while building parameters only shows this message. Execution
                    ' continues, and the command is still executed later with whatever parameters
                    ' were set.
                    MsgBox("Error saving to Bill Of Sale database!")
                End Try

            End With

            '************************Salesx********************************
            Dim cmd3 As New OleDbCommand

            ' The second command updates the Sales row for this car with the money totals and the
            ' profit breakdown computed just below.
            With cmd3
                Try
                    .Connection = cnn1
                    ' The placeholders are positional here too. The Parameters.Add list that
                    ' follows mirrors this column order, ending with ID.
                    .CommandText = "UPDATE Sales SET Customer = ?, Cost = ?, SoldPrice = ?, Expenses = ?, Received = ?, Balance = ?, Admin = ?, Warr = ?, WarrCost = ?, WarrProfit = ?, Ins = ?, InsCost = ?, InsProfit = ?, Lic = ?, LicCost = ?, LicProfit = ?, Extra = ?, ExtraCost = ?, ExtraProfit = ?, Gas = ?, GasCost = ?, GasProfit = ?, Bank = ?, Reserve = ?, Back = ?, Front = ?, Total = ?, Comments = ?WHERE ID = ?"
                    .Parameters.Add("@Customer", OleDbType.LongVarWChar)
                    .Parameters.Add("@Cost", OleDbType.Currency)
                    .Parameters.Add("@SoldPrice", OleDbType.Currency)
                    .Parameters.Add("@Expenses", OleDbType.Currency)
                    .Parameters.Add("@Received", OleDbType.Currency)
                    .Parameters.Add("@Balance", OleDbType.Currency)
                    .Parameters.Add("@Admin", OleDbType.Currency)
                    .Parameters.Add("@Warr", OleDbType.Currency)
                    .Parameters.Add("@WarrCost", OleDbType.Currency)
                    .Parameters.Add("@WarrProfit", OleDbType.Currency)
                    .Parameters.Add("@Ins", OleDbType.Currency)
                    .Parameters.Add("@InsCost", OleDbType.Currency)
                    .Parameters.Add("@InsProfit", OleDbType.Currency)
                    .Parameters.Add("@Lic", OleDbType.Currency)
                    .Parameters.Add("@LicCost", OleDbType.Currency)
                    .Parameters.Add("@LicProfit", OleDbType.Currency)
                    .Parameters.Add("@Extra", OleDbType.Currency)
                    .Parameters.Add("@ExtraCost", OleDbType.Currency)
                    .Parameters.Add("@ExtraProfit", OleDbType.Currency)
                    .Parameters.Add("@Gas", OleDbType.Currency)
                    .Parameters.Add("@GasCost", OleDbType.Currency)
                    .Parameters.Add("@GasProfit", OleDbType.Currency)
                    .Parameters.Add("@Bank", OleDbType.LongVarWChar)
                    .Parameters.Add("@Reserve", OleDbType.Currency)
                    .Parameters.Add("@Back", OleDbType.Currency)
                    .Parameters.Add("@Front", OleDbType.Currency)
                    .Parameters.Add("@Total", OleDbType.Currency)
                    .Parameters.Add("@Comments", OleDbType.LongVarWChar)
                    .Parameters.Add("@ID", OleDbType.Integer)

                    'Calculate returns
                    Warranty = Val(Warr.Text) - Val(WarrCost.Text)
                    ' Each add-on profit is its price text minus its cost text, and a missing or
                    ' non-numeric field counts as 0 through Val.
                    InsProfit = Val(Me.Insurance.Text) - Val(InsCost.Text)
                    LicProfit = Val(LicenceFee.Text) - Val(LicCost.Text)
                    Extras = Val(Extra1.Text) + Val(Extra2.Text) - Val(ExtraCost1.Text) - Val(ExtraCost2.Text)
                    GasProfit = Val(Gas.Text) - Val(GasCost.Text)
                    ' Back is the sum of the add-on profits. For example, warranty 1200-700=500,
                    ' insurance 300-100=200, licence 120-120=0, extras 400+0-150-0=250 and gas
                    ' 60-40=20 give Back = 970.
                    Back = Warranty + InsProfit + LicProfit + Extras + GasProfit
                    ' Front is the vehicle margin. For example, selling price 15000, cost 12000
                    ' and expenses 800 give Front = 2200, so the Sales Total written below would
                    ' be 970 + 2200 = 3170.
                    Front = Val(SellingPrice.Text) - Val(Cost.Text) - Val(Expenses.Text)

                    ' The customer is stored as one combined string. The same "first last" form is
                    ' written to the Cars table as SoldTo.
                    .Parameters("@Customer").Value = FirstName.Text & " " & LastName.Text
                    .Parameters("@Cost").Value = Val(Cost.Text)
                    .Parameters("@SoldPrice").Value = Val(SellingPrice.Text)
                    .Parameters("@Expenses").Value = Val(Expenses.Text)
                    ' Received adds the deposit and the amount payable on delivery. For example,
                    ' 1000 + 4000 gives 5000.
                    .Parameters("@Received").Value = Val(Deposit.Text) + Val(PayableDel.Text)
                    ' Balance takes the form's own Total field as calculated by ButtonCalc. It is
                    ' not the Back + Front figure written to the Sales Total column.
                    .Parameters("@Balance").Value = Val(Total.Text)
                    .Parameters("@Admin").Value = Val(AdminFee.Text)
                    .Parameters("@Warr").Value = Val(Warr.Text)
                    .Parameters("@WarrCost").Value = Val(WarrCost.Text)
                    .Parameters("@WarrProfit").Value = Warranty
                    .Parameters("@Ins").Value = Val(Me.Insurance.Text)
                    .Parameters("@InsCost").Value = Val(InsCost.Text)
                    .Parameters("@InsProfit").Value = InsProfit
                    .Parameters("@Lic").Value = Val(LicenceFee.Text)
                    .Parameters("@LicCost").Value = Val(LicCost.Text)
                    .Parameters("@LicProfit").Value = LicProfit
                    .Parameters("@Extra").Value = Val(Extra1.Text) + Val(Extra2.Text)
                    .Parameters("@ExtraCost").Value = Val(ExtraCost1.Text) + Val(ExtraCost2.Text)
                    .Parameters("@ExtraProfit").Value = Extras
                    .Parameters("@Gas").Value = Val(Gas.Text)
                    .Parameters("@GasCost").Value = Val(GasCost.Text)
                    .Parameters("@GasProfit").Value = GasProfit
                    .Parameters("@Bank").Value = Bank.Text
                    .Parameters("@Reserve").Value = Val(Reserve.Text)
                    .Parameters("@Back").Value = Back
                    .Parameters("@Front").Value = Front
                    ' The Sales Total is the combined profit, Back + Front, computed in this
                    ' handler rather than read from the form.
                    .Parameters("@Total").Value = Back + Front
                    .Parameters("@Comments").Value = Comments.Text
                    ' The Sales row is matched by the car's ID, currCarID, not by currBillID.
                    .Parameters("@ID").Value = currCarID

                Catch
                    ' As with the first command, a setup failure only shows a message, and the
                    ' command is still executed further down.
                    MsgBox("Error saving to Sales database!")
                End Try
            End With
            '***************************************************************

            '************************for cars table************************
            Dim cmd2car As OleDbCommand

            cmd2car = New OleDbCommand
            With cmd2car
                Try
                    .Connection = cnn1
                    ' The third command marks the vehicle as sold in the Cars table, using the
                    ' bill date, the salesperson and the purchaser's name.
                    .CommandText = "UPDATE Cars SET Sold = ?, SoldDate = ?, SoldBy = ?, SoldTo = ? WHERE ID = ?"

                    .Parameters.Add("@Sold", OleDbType.Boolean)
                    .Parameters.Add("@SoldDate", OleDbType.[Date])
                    .Parameters.Add("@SoldBy", OleDbType.LongVarWChar)
                    .Parameters.Add("@SoldTo", OleDbType.LongVarWChar)
                    .Parameters.Add("@ID", OleDbType.Integer)

                    ' Sold is set to True unconditionally, and SoldDate reuses the validated
                    ' BillDate, so the car record and the bill carry the same date.
                    .Parameters("@Sold").Value = True
                    .Parameters("@SoldDate").Value = BillDate
                    .Parameters("@SoldBy").Value = SalespersonName.Text
                    .Parameters("@SoldTo").Value = FirstName.Text & " " & LastName.Text
                    .Parameters("@ID").Value = currCarID
                Catch ex As Exception
                    ' Unlike the two blocks above, this message includes the full exception text.
                    MsgBox("Error..." & ex.ToString)
                End Try

            End With

            ' The connection is opened only once all three commands are prepared and is held open
            ' just for their execution.
            Try
                cnn1.Open()

                ' The commands run in order, BillOfSale, then Sales, then Cars, with no
                ' transaction. If a later one throws, earlier updates stay in the database, and
                ' newbill and isSaved are left unchanged.
                cmd.ExecuteNonQuery()
                cmd3.ExecuteNonQuery()
                cmd2car.ExecuteNonQuery()
                ' Reached only when all three ExecuteNonQuery calls return without an exception,
                ' whatever row counts they report.
                MsgBox("Successfully Updated Vehicle Bill Of Sale", MsgBoxStyle.Information, "Success")
                ' Clearing newbill and setting isSaved records that the current bill now exists in
                ' the database. Both are set only after every command has run.
                newbill = False
                isSaved = True
            Catch ex As OleDbException
                ' Each OleDbError entry adds its index, message, native error, source and SQLState
                ' to tempStr, with the lines separated by carriage returns.
                For i = 0 To ex.Errors.Count - 1
                    tempStr &= "Index #" & i.ToString() & ControlChars.Cr & _
                    "Message: " & ex.Errors(i).Message & ControlChars.Cr & _
                    "NativeError: " & CStr(ex.Errors(i).NativeError) & ControlChars.Cr & _
                    "Source: " & ex.Errors(i).Source & ControlChars.Cr & _
                    "SQLState: " & ex.Errors(i).SQLState & ControlChars.Cr
                Next i
                ' The per-error details are followed by the full exception text in one critical
                ' message box. The method then continues to the refresh calls below.
                MsgBox(tempStr & ControlChars.CrLf & ex.ToString(), MsgBoxStyle.Critical, "Error")
            Finally
                ' The connection is closed whether the commands succeeded or failed. Only
                ' OleDbException is handled here; any other exception leaves the method after this
                ' runs.
                cnn1.Close()
            End Try
        Else
            ' Shows every collected validation message together. No command is executed on this
            ' path.
            MsgBox(inputErrors, MsgBoxStyle.Exclamation, "Input Errors")
            ' Leaving here skips the refresh calls below, so they run only after a save attempt.
            Exit Sub
        End If


        ' These calls run after both a successful save and a handled OleDbException, because the
        ' Catch above does not leave the method. They run in this fixed order once cnn1 has been
        ' closed.
        populateDatasets()
        UpdateCheckBoxes()
        updateGarage()
        deletePhotos()
        UpdateCustomer()


    End Sub

End Class
