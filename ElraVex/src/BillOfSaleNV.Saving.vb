' Saves the bill of sale shown on this form when its Save button is clicked. The handler first
' checks the date, purchaser, address and salesperson inputs, and collects every problem into one
' message. When all checks pass, it forces the form's calculations and builds three UPDATE
' commands on the shared connection cnn1: one for the BillOfSale row, one for the Sales row and
' one that marks the Cars row as sold. All three run in one transaction, so they are committed
' together or rolled back together. The form's fields currBillID, currCarID and BillDate supply
' the row keys and the sale date. The form's state (newbill, isSaved) changes only after a
' successful commit.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.ComponentModel

Partial Public Class BillOfSaleNV
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Every input check runs even after an earlier one fails, so the user sees all input errors at
    ''' once. Only the final bSave flag decides whether anything is written. On any input error the
    ''' handler shows the collected message and leaves before the refresh calls at its end.
    ''' </summary>
    Private Sub buttonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonSave.Click
        Dim cmd As New OleDb.OleDbCommand
        ' This flag starts True, and any failed check below sets it to False. No check sets it
        ' back to True.
        Dim bSave As Boolean = True
        ' Each failed check appends a new line to this heading, so the message grows with the
        ' number of failed checks.
        Dim errmsg As String = "The Following Input Errors Occurred" & Environment.NewLine
        Try
            ' Changes a variable name to the required sort dd/mm/yyyy
            aMonth = Month.SelectedIndex + 1
            ' Int on the year text throws for text that is not numeric, such as "abc". The Catch
            ' below turns that into the bill date error instead of stopping the save.
            aYear = Int(Yr.Text)
            aDay = Day.SelectedIndex + 1
            ' The Date constructor throws for a day, month or year out of range. For example, if
            ' no month is selected, SelectedIndex is -1 and aMonth becomes 0, which throws.
            ' Choosing day index 30 (the 31st) with month index 1 (February) gives New Date(y, 2,
            ' 31), which also throws. Both cases end in the Catch and set bSave to False.
            BillDate = New Date(aYear, aMonth, aDay)
        Catch
            ' Only the fixed text is added here, not the exception detail, so the user never sees
            ' which part of the date was wrong.
            errmsg = errmsg & Environment.NewLine & "Invalid BILL DATE"
            bSave = False
        End Try
        Try
            ' Throwing and catching inside the same Try only routes the check's message into
            ' errmsg. The exception never leaves this method.
            If FirstName.Text = "" Then Throw New Exception("Please Enter Name of the Purchaser")
        Catch ex As Exception
            ' Inside a Catch, VB fills the Err object from the caught exception, so
            ' Err.Description holds the message passed to Throw New Exception just above.
            errmsg = errmsg & Environment.NewLine & Err.Description
            bSave = False
        End Try
        Try
            If LastName.Text = "" Then Throw New Exception("Please Enter Last Name of the Purchaser")
        Catch ex As Exception
            errmsg = errmsg & Environment.NewLine & Err.Description
            bSave = False
        End Try
        Try
            ' All four address boxes must be non-empty. A single error line covers any combination
            ' of missing parts, so the user is not told which part is missing.
            If Address.Text = "" Or CityTown.Text = "" Or Province.Text = "" Or PostalCode.Text = "" Then Throw New Exception("Please enter Full Address of the Purchaser")
        Catch ex As Exception
            errmsg = errmsg & Environment.NewLine & Err.Description
            bSave = False
        End Try
        Try
            If SalespersonName.Text = "" Then Throw New Exception("Please Enter Name of the Salesperson.")
        Catch ex As Exception
            errmsg = errmsg & Environment.NewLine & Err.Description
            bSave = False
        End Try
        ' The code below runs only when no input check failed. Otherwise the Else branch shows
        ' errmsg and exits.
        If bSave Then
            TabControl1.Refresh()
            Dim k As Int32
            'Force calculations on all pages.
            For k = 0 To TabControl1.TabCount - 1
                ' Each tab page is selected in turn, from index 0 to TabCount - 1. Each assignment
                ' raises the tab control's selection handling for that page.
                TabControl1.SelectedIndex = k
            Next k

            ' Going back to index 0 leaves the form showing its first page after the save.
            TabControl1.SelectedIndex = 0
            ' PerformClick raises ButtonCalc's Click event. The totals and other text boxes read
            ' by the commands below therefore hold the values that handler leaves in them, not
            ' what was typed before Save.
            ButtonCalc.PerformClick()

            '==========
            'BillOfSale Table
            '==========
            Try
                With cmd
                    ' Only the connection is assigned here. cnn1 is opened later, just before the
                    ' three commands run in one transaction.
                    .Connection = cnn1
                    ' OleDb binds "?" placeholders by position, not by name. The Parameters.Add
                    ' calls below must therefore follow exactly the order of the columns in this
                    ' SET list, followed by ID and then CarID for the WHERE clause. Inserting or
                    ' moving a column here means moving its Add call to the same place.
                    .CommandText = "UPDATE BillOfSale SET Datex = ?, FirstName = ?, MiddleInitial = ?, LastName = ?, Address = ?, CityTown = ?, Province = ?, PostalCode = ?, HomeTel = ?, BusTel = ?, Email = ?, DriversLicNo = ?, DriversLicExp = ?, Yearx = ?, Make = ?, Model = ?, TrimLevel = ?, Colour = ?, Stock = ?, VIN = ?, Odometer = ?, KM = ?, ManuWarr = ?, DelDate = ?, DelDetails = ?, tYear = ?, tMake = ?, tModel = ?, tTrimLevel = ?, tColour = ?, tVIN = ?, tOdometer = ?, tKM = ?, tLien = ?, GSTNonReg = ?, GSTRegNo = ?, GSTPayable = ?, InsName = ?, InsAgent = ?, PolicyNo = ?, Expiry = ?, InsTel = ?, Comments = ?, camvap = ?, DealerRegNo = ?, NameOfficial = ?, AcceptorRegNo = ?, Title = ?, AcceptDate = ?, ExtWarr = ?, ExtWarrMonths = ?, ExtWarrKM = ?, ExtWarrDetails = ?, BasicVehiclePrice = ?, TotalBasicOptions = ?, PreDelExp = ?, Discount = ?, TotalSalePrice = ?, SellingPrice = ?, Cost = ?, Expenses = ?, WarrPrice = ?, WarrCost = ?, Freight = ?, ExtraDescr1 = ?, Extra1 = ?, ExtraCost1 = ?, AdminFee = ?, ExtraDescr2 = ?, Extra2 = ?, ExtraCost2 = ?, Subtotal = ?, TradeIn = ?, NetDiff = ?, PSTNetDiff = ?, GSTSubtotal = ?, GSTNetDiff = ?, LicenceFee = ?, LicCost = ?, Gas = ?, GasCost = ?, PayoutLien = ?, Rebate = ?, BalanceDue = ?, Deposit = ?, Cash = ?, Cheque = ?, CreditCard = ?, PayableDel = ?, Insurance = ?, InsCost = ?, Life = ?, Accident = ?, LossInc = ?, PSTInsur = ?, LienRegFee = ?, BalanceFinanced = ?, NetAmount = ?, BorrowRate = ?, BorrowCost = ?, Bank = ?, Reserve = ?, Total = ?, AmountPayments = ?, NoPayments = ?, PaymentsStart = ?, CreditApproval = ?, IncentiveForFinancing = ?, RegNo = ?, SalespersonName = ?, BillOfSale = ?, NoPST = ?, NoGST = ?, NewVehicle = ?, Demo=? WHERE ID = ? AND CarID = ?"

                    ' The "@" names only serve as keys for the later .Parameters("@...") lookups.
                    ' They play no part in matching placeholders.
                    .Parameters.Add("@Datex", OleDbType.Date)
                    .Parameters.Add("@FirstName", OleDbType.VarWChar)
                    .Parameters.Add("@MiddleInitial", OleDbType.VarWChar)
                    .Parameters.Add("@LastName", OleDbType.VarWChar)
                    .Parameters.Add("@Address", OleDbType.VarWChar)
                    .Parameters.Add("@CityTown", OleDbType.VarWChar)
                    .Parameters.Add("@Province", OleDbType.VarWChar)
                    .Parameters.Add("@PostalCode", OleDbType.VarWChar)
                    .Parameters.Add("@HomeTel", OleDbType.VarWChar)
                    .Parameters.Add("@BusTel", OleDbType.VarWChar)
                    .Parameters.Add("@Email", OleDbType.VarWChar)
                    .Parameters.Add("@DriversLicNo", OleDbType.VarWChar)
                    .Parameters.Add("@DriversLicExp", OleDbType.VarWChar)
                    .Parameters.Add("@Yearx", OleDbType.VarWChar)
                    .Parameters.Add("@Make", OleDbType.VarWChar)
                    .Parameters.Add("@Model", OleDbType.VarWChar)
                    .Parameters.Add("@TrimLevel", OleDbType.VarWChar)
                    .Parameters.Add("@Colour", OleDbType.VarWChar)
                    .Parameters.Add("@Stock", OleDbType.VarWChar)
                    .Parameters.Add("@VIN", OleDbType.VarWChar)
                    .Parameters.Add("@Odometer", OleDbType.VarWChar)
                    ' Check boxes such as KM are stored as Boolean columns and take the control's
                    ' Checked value directly.
                    .Parameters.Add("@KM", OleDbType.Boolean)
                    .Parameters.Add("@ManuWarr", OleDbType.VarWChar)
                    .Parameters.Add("@DelDate", OleDbType.VarWChar)
                    .Parameters.Add("@DelDetails", OleDbType.VarWChar)
                    .Parameters.Add("@tYear", OleDbType.VarWChar)
                    .Parameters.Add("@tMake", OleDbType.VarWChar)
                    .Parameters.Add("@tModel", OleDbType.VarWChar)
                    .Parameters.Add("@tTrimLevel", OleDbType.VarWChar)
                    .Parameters.Add("@tColour", OleDbType.VarWChar)
                    .Parameters.Add("@tVIN", OleDbType.VarWChar)
                    .Parameters.Add("@tOdometer", OleDbType.VarWChar)
                    .Parameters.Add("@tKM", OleDbType.Boolean)
                    .Parameters.Add("@tLien", OleDbType.Boolean)
                    .Parameters.Add("@GSTNonReg", OleDbType.Boolean)
                    .Parameters.Add("@GSTRegNo", OleDbType.VarWChar)
                    .Parameters.Add("@GSTPayable", OleDbType.VarWChar)
                    .Parameters.Add("@InsName", OleDbType.VarWChar)
                    .Parameters.Add("@InsAgent", OleDbType.VarWChar)
                    .Parameters.Add("@PolicyNo", OleDbType.VarWChar)
                    .Parameters.Add("@Expiry", OleDbType.VarWChar)
                    .Parameters.Add("@InsTel", OleDbType.VarWChar)
                    .Parameters.Add("@Comments", OleDbType.VarWChar)
                    .Parameters.Add("@camvap", OleDbType.Boolean)
                    .Parameters.Add("@DealerRegNo", OleDbType.VarWChar)
                    .Parameters.Add("@NameOfficial", OleDbType.VarWChar)
                    .Parameters.Add("@AcceptorRegNo", OleDbType.VarWChar)
                    .Parameters.Add("@Title", OleDbType.VarWChar)
                    .Parameters.Add("@AcceptDate", OleDbType.VarWChar)
                    .Parameters.Add("@ExtWarr", OleDbType.Boolean)
                    .Parameters.Add("@ExtWarrMonths", OleDbType.VarWChar)
                    .Parameters.Add("@ExtWarrKM", OleDbType.VarWChar)
                    .Parameters.Add("@ExtWarrDetails", OleDbType.VarWChar)
                    ' Money fields use the Currency type. Their values come from Val on the text
                    ' boxes further down.
                    .Parameters.Add("@BasicVehiclePrice", OleDbType.Currency)
                    .Parameters.Add("@TotalBasicOptions", OleDbType.Currency)
                    .Parameters.Add("@PreDelExp", OleDbType.Currency)
                    .Parameters.Add("@Discount", OleDbType.Currency)
                    .Parameters.Add("@TotalSalePrice", OleDbType.Currency)
                    .Parameters.Add("@SellingPrice", OleDbType.Currency)
                    .Parameters.Add("@Cost", OleDbType.Currency)
                    .Parameters.Add("@Expenses", OleDbType.Currency)
                    .Parameters.Add("@WarrPrice", OleDbType.Currency)
                    .Parameters.Add("@WarrCost", OleDbType.Currency)
                    .Parameters.Add("@Freight", OleDbType.Currency)
                    .Parameters.Add("@ExtraDescr1", OleDbType.VarWChar)
                    .Parameters.Add("@Extra1", OleDbType.Currency)
                    .Parameters.Add("@ExtraCost1", OleDbType.Currency)
                    .Parameters.Add("@AdminFee", OleDbType.Currency)
                    .Parameters.Add("@ExtraDescr2", OleDbType.VarWChar)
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
                    .Parameters.Add("@Rebate", OleDbType.Currency)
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
                    .Parameters.Add("@Bank", OleDbType.VarWChar)
                    .Parameters.Add("@Reserve", OleDbType.Currency)
                    .Parameters.Add("@Total", OleDbType.Currency)
                    .Parameters.Add("@AmountPayments", OleDbType.Currency)
                    .Parameters.Add("@NoPayments", OleDbType.Currency)
                    .Parameters.Add("@PaymentsStart", OleDbType.VarWChar)
                    .Parameters.Add("@CreditApproval", OleDbType.VarWChar)
                    .Parameters.Add("@IncentiveForFinancing", OleDbType.Boolean)
                    .Parameters.Add("@RegNo", OleDbType.VarWChar)
                    .Parameters.Add("@SalespersonName", OleDbType.VarWChar)
                    .Parameters.Add("@BillOfSale", OleDbType.Boolean)
                    .Parameters.Add("@NoPST", OleDbType.Boolean)
                    .Parameters.Add("@NoGST", OleDbType.Boolean)
                    .Parameters.Add("@NewVehicle", OleDbType.Boolean)
                    .Parameters.Add("@Demo", OleDbType.Boolean)
                    ' The WHERE clause needs both the bill ID and the car ID to match, so only the
                    ' row for this bill and this car is changed.
                    .Parameters.Add("@ID", OleDbType.Integer)
                    .Parameters.Add("@CarID", OleDbType.Integer)
                    ' BillDate was built and checked in the first Try block, so it holds a valid
                    ' Date whenever this code runs.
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
                    .Parameters("@Yearx").Value = Year.Text
                    .Parameters("@Make").Value = Make.Text
                    .Parameters("@Model").Value = Model.Text
                    .Parameters("@TrimLevel").Value = Trimlevel.Text
                    .Parameters("@Colour").Value = Colour.Text
                    .Parameters("@Stock").Value = Stock.Text
                    .Parameters("@VIN").Value = VIN.Text
                    .Parameters("@Odometer").Value = Odometer.Text
                    .Parameters("@KM").Value = KM.Checked
                    .Parameters("@ManuWarr").Value = ManuWarr.Text
                    .Parameters("@DelDate").Value = DelDate.Text
                    .Parameters("@DelDetails").Value = DelDetails.Text
                    .Parameters("@tYear").Value = tYear.Text
                    .Parameters("@tMake").Value = tMake.Text
                    .Parameters("@tModel").Value = tModel.Text
                    .Parameters("@tTrimLevel").Value = tTrimLevel.Text
                    .Parameters("@tColour").Value = tColour.Text
                    .Parameters("@tVIN").Value = tVIN.Text
                    .Parameters("@tOdometer").Value = tOdometer.Text
                    .Parameters("@tKM").Value = tKM.Checked
                    ' For yes/no choices, only the "Yes" control's Checked state is stored. For
                    ' example, the lien value is True only when tLienYes is checked.
                    .Parameters("@tLien").Value = tLienYes.Checked
                    .Parameters("@GSTNonReg").Value = GSTNonReg.Checked
                    .Parameters("@GSTRegNo").Value = GSTRegNo.Text
                    ' Val reads the leading number and stops at the first character it cannot use.
                    ' An empty box gives 0, "12.50abc" gives 12.5, "1,234" gives 1, and "$1,200"
                    ' gives 0. The same rule applies to every Val on a text box below.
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
                    .Parameters("@ExtWarr").Value = WarrYes.Checked
                    .Parameters("@ExtWarrMonths").Value = WarrMonths.Text
                    .Parameters("@ExtWarrKM").Value = WarrKM.Text
                    .Parameters("@ExtWarrDetails").Value = WarrDescr.Text
                    ' The text box names here do not always match the column names. For example,
                    ' BasicVehicle feeds BasicVehiclePrice, Warr feeds WarrPrice and WarrDescr
                    ' feeds ExtWarrDetails.
                    .Parameters("@BasicVehiclePrice").Value = Val(BasicVehicle.Text)
                    .Parameters("@TotalBasicOptions").Value = Val(TotalBasic.Text)
                    .Parameters("@PreDelExp").Value = Val(PreDelExp.Text)
                    .Parameters("@Discount").Value = Val(Discount.Text)
                    .Parameters("@TotalSalePrice").Value = Val(TotalSalePrice.Text)
                    .Parameters("@SellingPrice").Value = Val(SellingPrice.Text)
                    .Parameters("@Cost").Value = Val(Cost.Text)
                    .Parameters("@Expenses").Value = Val(Expenses.Text)
                    .Parameters("@WarrPrice").Value = Val(Warr.Text)
                    .Parameters("@WarrCost").Value = Val(WarrCost.Text)
                    .Parameters("@Freight").Value = Val(Freight.Text)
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
                    .Parameters("@Rebate").Value = Val(Rebate.Text)
                    .Parameters("@BalanceDue").Value = Val(BalanceDue.Text)
                    .Parameters("@Deposit").Value = Val(Deposit.Text)
                    .Parameters("@Cash").Value = Cash.Checked
                    .Parameters("@Cheque").Value = Cheque.Checked
                    .Parameters("@CreditCard").Value = CreditCard.Checked
                    .Parameters("@PayableDel").Value = Val(PayableDel.Text)
                    .Parameters("@Insurance").Value = Val(Insurance.Text)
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
                    ' Me is needed here because the local Double named total, declared further
                    ' down in this same block, hides the form's Total control. VB names are not
                    ' case-sensitive, so total and Total are the same name.
                    .Parameters("@Total").Value = Val(Me.Total.Text)
                    .Parameters("@AmountPayments").Value = Val(AmountPayments.Text)
                    .Parameters("@NoPayments").Value = Val(NoPayments.Text)
                    .Parameters("@PaymentsStart").Value = PaymentsStart.Text
                    .Parameters("@CreditApproval").Value = CreditApproval.Text
                    .Parameters("@IncentiveForFinancing").Value = FinIncentiveYes.Checked
                    .Parameters("@RegNo").Value = RegNo.Text
                    .Parameters("@SalespersonName").Value = SalespersonName.Text
                    ' Saving always marks the record as a bill of sale, whatever it held before.
                    .Parameters("@BillOfSale").Value = True
                    .Parameters("@NoPST").Value = CheckBoxNoPST.Checked
                    .Parameters("@NoGST").Value = CheckBoxNoGST.Checked
                    .Parameters("@NewVehicle").Value = RadioNewVehicle.Checked
                    .Parameters("@Demo").Value = RadioDemo.Checked
                    ' currBillID and currCarID are form fields. They must identify the loaded bill
                    ' before Save is clicked, or the WHERE clause matches no row.
                    .Parameters("@ID").Value = currBillID
                    .Parameters("@CarID").Value = currCarID
                End With
            Catch
                ' This Catch covers only building the command and setting its values. The command
                ' itself runs later, inside the transaction.
                MsgBox("Error saving to Bill Of Sale database!")
            End Try

            '==========
            'Sales Database 
            '==========
            ' Updates records in the sales database
            Dim cmd2 As New OleDb.OleDbCommand
            ' These locals hold the profit figures computed below. They are shared between the
            ' Sales parameters and the Back, Front and Total amounts.
            Dim back As Double
            Dim total As Double
            Dim warrprofit As Double
            Dim lic As Double
            Dim inspro As Double
            Dim gasp As Double
            Dim extp As Double
            Dim fro As Double
            Try
                With cmd2
                    .Connection = cnn1
                    ' Like the first command, this one is bound by position. Its Add calls follow
                    ' the SET order, with the WHERE ID last. The Sales row is located by the car
                    ' ID, not by the bill ID.
                    .CommandText = "UPDATE Sales SET Customer = ?, Cost = ?, SoldPrice = ?, Expenses = ?, Received = ?, Balance = ?, Admin = ?, Warr = ?, WarrCost = ?, WarrProfit = ?, Ins = ?, InsCost = ?, InsProfit = ?, Lic = ?, LicCost = ?, LicProfit = ?, Extra = ?, ExtraCost = ?, ExtraProfit = ?, Gas = ?, GasCost = ?, GasProfit = ?, Bank = ?, Reserve = ?, Back = ?, Front = ?, Total = ?, Comments = ?WHERE ID = ?"
                    .Parameters.Add("@Customer", OleDbType.VarWChar)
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
                    .Parameters.Add("@Bank", OleDbType.VarWChar)
                    .Parameters.Add("@Reserve", OleDbType.Currency)
                    .Parameters.Add("@Back", OleDbType.Currency)
                    .Parameters.Add("@Front", OleDbType.Currency)
                    .Parameters.Add("@Total", OleDbType.Currency)
                    .Parameters.Add("@Comments", OleDbType.VarWChar)
                    .Parameters.Add("@ID", OleDbType.Integer)

                    ' Each profit is the charged price minus its cost. For example, a warranty of
                    ' 1500 with a cost of 900 gives a warranty profit of 600.
                    warrprofit = Val(Warr.Text) - Val(WarrCost.Text)
                    inspro = Val(Insurance.Text) - Val(InsCost.Text)
                    lic = Val(LicenceFee.Text) - Val(LicCost.Text)
                    ' Both extra lines are combined into one profit. With extras of 300 and 200
                    ' and costs of 100 and 50, the result is 300 + 200 - 100 - 50 = 350.
                    extp = (Val(Extra1.Text) + Val(Extra2.Text) - Val(ExtraCost1.Text) - Val(ExtraCost2.Text))
                    gasp = Val(Gas.Text) - Val(GasCost.Text)
                    ' The back amount is the sum of the five add-on profits. Continuing the
                    ' examples, with insurance 400 - 250 = 150, licence 120 - 100 = 20 and gas 80
                    ' - 60 = 20, back is 600 + 150 + 20 + 350 + 20 = 1140.
                    back = warrprofit + inspro + lic + extp + gasp
                    ' The front amount is the vehicle profit: selling price minus cost minus
                    ' expenses. For example, 20000 - 16000 - 1000 gives 3000.
                    fro = Val(SellingPrice.Text) - Val(Cost.Text) - Val(Expenses.Text)

                    ' The customer name is stored as one string joined with a single space. With
                    ' an empty middle initial it is simply first name and last name.
                    .Parameters("@Customer").Value = FirstName.Text & " " & LastName.Text
                    .Parameters("@Cost").Value = Val(Cost.Text)
                    .Parameters("@SoldPrice").Value = Val(SellingPrice.Text)
                    .Parameters("@Expenses").Value = Val(Expenses.Text)
                    ' The amount received is the deposit plus the amount payable on delivery. For
                    ' example, 2000 + 500 gives 2500.
                    .Parameters("@Received").Value = Val(Deposit.Text) + Val(PayableDel.Text)
                    ' The Sales balance is taken from the form's Total box, as filled in by the
                    ' calculation step, not from the local total variable.
                    .Parameters("@Balance").Value = Val(Me.Total.Text)
                    .Parameters("@Admin").Value = Val(AdminFee.Text)
                    .Parameters("@Warr").Value = Val(Warr.Text)
                    .Parameters("@WarrCost").Value = Val(WarrCost.Text)
                    .Parameters("@WarrProfit").Value = warrprofit
                    .Parameters("@Ins").Value = Val(Insurance.Text)
                    .Parameters("@InsCost").Value = Val(InsCost.Text)
                    .Parameters("@InsProfit").Value = inspro
                    .Parameters("@Lic").Value = Val(LicenceFee.Text)
                    .Parameters("@LicCost").Value = Val(LicCost.Text)
                    .Parameters("@LicProfit").Value = lic
                    .Parameters("@Extra").Value = Val(Extra1.Text) + Val(Extra2.Text)
                    .Parameters("@ExtraCost").Value = Val(ExtraCost1.Text) + Val(ExtraCost2.Text)
                    .Parameters("@ExtraProfit").Value = extp
                    .Parameters("@Gas").Value = Val(Gas.Text)
                    .Parameters("@GasCost").Value = Val(GasCost.Text)
                    .Parameters("@GasProfit").Value = gasp
                    .Parameters("@Bank").Value = Bank.Text
                    .Parameters("@Reserve").Value = Val(Reserve.Text)
                    .Parameters("@Back").Value = (back)
                    .Parameters("@Front").Value = (fro)
                    ' The overall profit is back plus front. With the example figures above it is
                    ' 1140 + 3000 = 4140.
                    .Parameters("@Total").Value = back + fro
                    .Parameters("@Comments").Value = Comments.Text
                    .Parameters("@ID").Value = currCarID
                End With
            Catch
                MsgBox("Error saving to Sales database!")
            End Try

            'CARS TABLE
            Dim cmd3 As New OleDb.OleDbCommand
            Try
                With cmd3
                    .Connection = cnn1
                    ' This command only flags the car as sold and records when, by whom and to
                    ' whom. It does not change any other column in Cars.
                    .CommandText = "UPDATE Cars SET Sold = ?, SoldDate = ?, SoldBy = ?, SoldTo = ? WHERE ID = ?"
                    .Parameters.Add("@Sold", OleDbType.Boolean)
                    .Parameters.Add("@SoldDate", OleDbType.Date)
                    .Parameters.Add("@SoldBy", OleDbType.VarWChar)
                    .Parameters.Add("@SoldTo", OleDbType.VarWChar)
                    .Parameters.Add("@ID", OleDbType.Integer)

                    'Set the current car to show as sold
                    .Parameters("@Sold").Value = True

                    ' The sold date is the same BillDate that goes into the bill of sale, so both
                    ' tables carry the same date.
                    .Parameters("@SoldDate").Value = BillDate
                    .Parameters("@SoldBy").Value = SalespersonName.Text
                    .Parameters("@SoldTo").Value = FirstName.Text & " " & LastName.Text
                    ' Cars, Sales and the second key of BillOfSale all use currCarID, which ties
                    ' the three updates to the same vehicle.
                    .Parameters("@ID").Value = currCarID
                End With
            Catch ex As Exception
                MsgBox("Error..." & ex.ToString)
            End Try
            ' The transaction variable starts as Nothing, so the Catch can tell whether a
            ' transaction was ever started before it tries to roll back.
            Dim trans As OleDbTransaction = Nothing
            Try
                ' Open Database
                cnn1.Open()
                ' BeginTransaction needs an open connection, so it must come after Open. Each
                ' command must then be given this transaction before it runs on the same
                ' connection.
                trans = cnn1.BeginTransaction()
                cmd.Transaction = trans
                cmd2.Transaction = trans
                cmd3.Transaction = trans
                ' Sets records into database cars, sales, Bill of Sale
                cmd.ExecuteNonQuery()
                ' The three updates run in a fixed order. If any of them throws an OleDbException,
                ' control jumps to the Catch before Commit, so none of the three changes is kept.
                cmd2.ExecuteNonQuery()
                cmd3.ExecuteNonQuery()
                ' The commit happens only after all three ExecuteNonQuery calls have returned.
                trans.Commit()
                ' Clearing the variable after Commit means that an OleDbException raised later in
                ' this Try, for example from updateOptions, does not lead to a Rollback of an
                ' already committed transaction.
                trans = Nothing
                ' updateOptions runs while cnn1 is still open. The Finally block closes the
                ' connection only after this point.
                updateOptions()
                MsgBox("Successfully Updated Vehicle Bill Of Sale", MsgBoxStyle.Information, "Success")
                newbill = False
                ' newbill and isSaved change only on this success path. A database error leaves
                ' them as they were.
                isSaved = True
            Catch ex As OleDbException
                ' The check for Nothing covers failures that happen before BeginTransaction
                ' returns, such as Open failing, and the case where the transaction was already
                ' committed.
                If trans IsNot Nothing Then trans.Rollback()
                ' Shows the list of errors returned by the database.
                For i = 0 To ex.Errors.Count - 1
                    ' Each provider error is added with its index, message, native error code,
                    ' source and SQL state, each on its own line.
                    tempStr = _
                      tempStr & _
                      "Index #" & i.ToString() & vbCr & _
                      "Message: " & ex.Errors(i).Message & vbCr & _
                      "NativeError: " & CStr(ex.Errors(i).NativeError) & vbCr & _
                      "Source: " & ex.Errors(i).Source & vbCr & _
                      "SQLState: " & ex.Errors(i).SQLState & vbCr
                Next
                ' The message lists each provider error before the full exception text.
                MsgBox(tempStr & vbCrLf & ex.ToString, MsgBoxStyle.Critical, "Error")
            Finally
                ' The connection is closed in Finally, so it is closed after a commit, after a
                ' handled database error, and after any other exception that leaves this block.
                cnn1.Close()
            End Try
        Else
            ' The message holds the heading plus one line for each failed input check. Nothing is
            ' written to the database in this case.
            MsgBox(errmsg, MsgBoxStyle.Exclamation, "Input Errors")
            Exit Sub
        End If
        ' These refresh calls run after a successful save and also after a database error caught
        ' above. Only the input-error path returns before reaching them.
        populateDatasets()
        UpdateCheckBoxes()

        'added Dec 13thy 2013
        'problem: Photos were still being stored in Access Db, unecessary and a waste. We now should use the directory of the install location
        deletePhotos()
        ' UpdateCustomer and FormatData run last, after the datasets have been reloaded and the
        ' photos step has finished.
        UpdateCustomer()
        FormatData()
    End Sub

End Class
