Imports System.Data.OleDb
Imports System.Math
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic


Partial Public Class BillOfSaleX
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(BillOfSaleX))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.DriversLicExp = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.DriversLicNo = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Email = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.BusTel = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.HomeTel = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.PostalCode = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Province = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.CityTown = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Address = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.LastName = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.FirstName = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.MiddleInitial = New System.Windows.Forms.TextBox
        Me.buttonClose = New System.Windows.Forms.Button
        Me.buttonSave = New System.Windows.Forms.Button
        Me.buttonPrint = New System.Windows.Forms.Button
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.ButtonAppraisal = New System.Windows.Forms.Button
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.tKM = New System.Windows.Forms.RadioButton
        Me.tMiles = New System.Windows.Forms.RadioButton
        Me.Label28 = New System.Windows.Forms.Label
        Me.GSTPayable = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.GSTRegNo = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.GSTNonReg = New System.Windows.Forms.CheckBox
        Me.tempLabel = New System.Windows.Forms.Label
        Me.tVIN = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.tColour = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.tModel = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.tMake = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.tYear = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.tTrimLevel = New System.Windows.Forms.TextBox
        Me.Label132 = New System.Windows.Forms.Label
        Me.tOdometer = New System.Windows.Forms.TextBox
        Me.Label133 = New System.Windows.Forms.Label
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.tLienYes = New System.Windows.Forms.RadioButton
        Me.tLienNo = New System.Windows.Forms.RadioButton
        Me.Label134 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.InsTel = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.Expiry = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.PolicyNo = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.InsAgent = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.InsName = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label135 = New System.Windows.Forms.Label
        Me.Comments = New System.Windows.Forms.TextBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.AcceptDate = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Title = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.AcceptorRegNo = New System.Windows.Forms.TextBox
        Me.NameOfficial = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.DealerRegNo = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GuarYes = New System.Windows.Forms.RadioButton
        Me.GuarNo = New System.Windows.Forms.RadioButton
        Me.Label37 = New System.Windows.Forms.Label
        Me.GuarKM = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.GuarDays = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.GuarDescr = New System.Windows.Forms.TextBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label124 = New System.Windows.Forms.Label
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Label125 = New System.Windows.Forms.Label
        Me.Label123 = New System.Windows.Forms.Label
        Me.WarrRetailValue = New System.Windows.Forms.TextBox
        Me.Label122 = New System.Windows.Forms.Label
        Me.WarrCompany = New System.Windows.Forms.TextBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.WarrKM = New System.Windows.Forms.TextBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.WarrDays = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.WarrNo = New System.Windows.Forms.RadioButton
        Me.WarrYes = New System.Windows.Forms.RadioButton
        Me.WarrDescr = New System.Windows.Forms.TextBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.GSTPayable2 = New System.Windows.Forms.TextBox
        Me.GSTNetDiff = New System.Windows.Forms.TextBox
        Me.GSTSubtotal = New System.Windows.Forms.TextBox
        Me.Subtotal = New System.Windows.Forms.TextBox
        Me.Expenses = New System.Windows.Forms.TextBox
        Me.Label104 = New System.Windows.Forms.Label
        Me.Cost = New System.Windows.Forms.TextBox
        Me.Label103 = New System.Windows.Forms.Label
        Me.LicCost = New System.Windows.Forms.TextBox
        Me.Label102 = New System.Windows.Forms.Label
        Me.Reserve = New System.Windows.Forms.TextBox
        Me.Label101 = New System.Windows.Forms.Label
        Me.GasCost = New System.Windows.Forms.TextBox
        Me.Label100 = New System.Windows.Forms.Label
        Me.Bank = New System.Windows.Forms.TextBox
        Me.Label98 = New System.Windows.Forms.Label
        Me.ExtraCost2 = New System.Windows.Forms.TextBox
        Me.Label99 = New System.Windows.Forms.Label
        Me.Deposit = New System.Windows.Forms.TextBox
        Me.ExtraDescr2 = New System.Windows.Forms.TextBox
        Me.ExtraDescr1 = New System.Windows.Forms.TextBox
        Me.Label84 = New System.Windows.Forms.Label
        Me.BorrowRate = New System.Windows.Forms.TextBox
        Me.Label82 = New System.Windows.Forms.Label
        Me.Total = New System.Windows.Forms.TextBox
        Me.Label83 = New System.Windows.Forms.Label
        Me.BorrowCost = New System.Windows.Forms.TextBox
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.NetAmount = New System.Windows.Forms.TextBox
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.BalanceFinanced = New System.Windows.Forms.TextBox
        Me.Label77 = New System.Windows.Forms.Label
        Me.LienRegFee = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.PSTInsur = New System.Windows.Forms.TextBox
        Me.Insurance = New System.Windows.Forms.TextBox
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.PayableDel = New System.Windows.Forms.TextBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.InsCost = New System.Windows.Forms.TextBox
        Me.CreditCard = New System.Windows.Forms.CheckBox
        Me.Cheque = New System.Windows.Forms.CheckBox
        Me.Cash = New System.Windows.Forms.CheckBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.BalanceDue = New System.Windows.Forms.TextBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.PayoutLien = New System.Windows.Forms.TextBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.Gas = New System.Windows.Forms.TextBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.LicenceFee = New System.Windows.Forms.TextBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.PSTNetDiff = New System.Windows.Forms.TextBox
        Me.Label63 = New System.Windows.Forms.Label
        Me.NetDiff = New System.Windows.Forms.TextBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.TradeIn = New System.Windows.Forms.TextBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Extra2 = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.AdminFee = New System.Windows.Forms.TextBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.Extra1 = New System.Windows.Forms.TextBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.Warr = New System.Windows.Forms.TextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.SellingPrice = New System.Windows.Forms.TextBox
        Me.WarrCost = New System.Windows.Forms.TextBox
        Me.Label92 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.ExtraCost1 = New System.Windows.Forms.TextBox
        Me.Label97 = New System.Windows.Forms.Label
        Me.LossInc = New System.Windows.Forms.CheckBox
        Me.Accident = New System.Windows.Forms.CheckBox
        Me.Life = New System.Windows.Forms.CheckBox
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.SalespersonName = New System.Windows.Forms.TextBox
        Me.Label89 = New System.Windows.Forms.Label
        Me.RegNo = New System.Windows.Forms.TextBox
        Me.Label88 = New System.Windows.Forms.Label
        Me.CreditApproval = New System.Windows.Forms.TextBox
        Me.Label87 = New System.Windows.Forms.Label
        Me.PaymentsStart = New System.Windows.Forms.TextBox
        Me.Label86 = New System.Windows.Forms.Label
        Me.NoPayments = New System.Windows.Forms.TextBox
        Me.Label85 = New System.Windows.Forms.Label
        Me.AmountPayments = New System.Windows.Forms.TextBox
        Me.ButtonCalc = New System.Windows.Forms.Button
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuSave = New System.Windows.Forms.MenuItem
        Me.MenuCalculate = New System.Windows.Forms.MenuItem
        Me.MenuPrintBill = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuPrintThankYou = New System.Windows.Forms.MenuItem
        Me.MenuPreviewTY = New System.Windows.Forms.MenuItem
        Me.MenuClose = New System.Windows.Forms.MenuItem
        Me.PrintDocument2 = New System.Drawing.Printing.PrintDocument
        Me.ButtonPrintTY = New System.Windows.Forms.Button
        Me.Label91 = New System.Windows.Forms.Label
        Me.Yr = New System.Windows.Forms.ComboBox
        Me.Day = New System.Windows.Forms.ComboBox
        Me.Month = New System.Windows.Forms.ComboBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.DistAsof = New System.Windows.Forms.TextBox
        Me.DistTravelled = New System.Windows.Forms.TextBox
        Me.Label127 = New System.Windows.Forms.Label
        Me.CheckBoxDistUnknown1 = New System.Windows.Forms.CheckBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Miles = New System.Windows.Forms.RadioButton
        Me.KM = New System.Windows.Forms.RadioButton
        Me.CertNum = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.ManuWarr = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.VIN = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Colour = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Odometer = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Stock = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Model = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Make = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Year = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Yes1 = New System.Windows.Forms.CheckBox
        Me.No1 = New System.Windows.Forms.CheckBox
        Me.Label126 = New System.Windows.Forms.Label
        Me.Trimlevel = New System.Windows.Forms.TextBox
        Me.CheckBoxDistUnknown2 = New System.Windows.Forms.CheckBox
        Me.CheckBoxDistUnknown3 = New System.Windows.Forms.CheckBox
        Me.Label128 = New System.Windows.Forms.Label
        Me.Label129 = New System.Windows.Forms.Label
        Me.DelDate = New System.Windows.Forms.TextBox
        Me.DelDetails = New System.Windows.Forms.TextBox
        Me.Label130 = New System.Windows.Forms.Label
        Me.Label131 = New System.Windows.Forms.Label
        Me.ButtonInsurance = New System.Windows.Forms.Button
        Me.ButtonCalc2 = New System.Windows.Forms.Button
        Me.Label119 = New System.Windows.Forms.Label
        Me.CheckBoxNoPST = New System.Windows.Forms.CheckBox
        Me.CheckBoxNoGST = New System.Windows.Forms.CheckBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.ButtonLoanCalculator = New System.Windows.Forms.Button
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.FinIncentiveYes = New System.Windows.Forms.RadioButton
        Me.FinIncentiveNo = New System.Windows.Forms.RadioButton
        Me.Label120 = New System.Windows.Forms.Label
        Me.Label121 = New System.Windows.Forms.Label
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.ButtonLoanCalc2 = New System.Windows.Forms.Button
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.CAMVAPNo = New System.Windows.Forms.RadioButton
        Me.CAMVAPYes = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.DriversLicExp)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.DriversLicNo)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Email)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.BusTel)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.HomeTel)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.PostalCode)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Province)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.CityTown)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Address)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.LastName)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.FirstName)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.MiddleInitial)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(48, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(472, 288)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Purchaser Information"
        '
        'DriversLicExp
        '
        Me.DriversLicExp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DriversLicExp.Location = New System.Drawing.Point(296, 240)
        Me.DriversLicExp.MaxLength = 255
        Me.DriversLicExp.Name = "DriversLicExp"
        Me.DriversLicExp.Size = New System.Drawing.Size(152, 20)
        Me.DriversLicExp.TabIndex = 11
        Me.DriversLicExp.Text = ""
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(304, 224)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(80, 16)
        Me.Label20.TabIndex = 184
        Me.Label20.Text = "Expiry Date"
        '
        'DriversLicNo
        '
        Me.DriversLicNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DriversLicNo.Location = New System.Drawing.Point(32, 240)
        Me.DriversLicNo.MaxLength = 255
        Me.DriversLicNo.Name = "DriversLicNo"
        Me.DriversLicNo.Size = New System.Drawing.Size(248, 20)
        Me.DriversLicNo.TabIndex = 10
        Me.DriversLicNo.Text = ""
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(32, 224)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(120, 16)
        Me.Label21.TabIndex = 182
        Me.Label21.Text = "Driver's License No."
        '
        'Email
        '
        Me.Email.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Email.Location = New System.Drawing.Point(296, 192)
        Me.Email.MaxLength = 255
        Me.Email.Name = "Email"
        Me.Email.Size = New System.Drawing.Size(152, 20)
        Me.Email.TabIndex = 9
        Me.Email.Text = ""
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(296, 176)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(80, 16)
        Me.Label19.TabIndex = 180
        Me.Label19.Text = "Email Address"
        '
        'BusTel
        '
        Me.BusTel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BusTel.Location = New System.Drawing.Point(176, 192)
        Me.BusTel.MaxLength = 255
        Me.BusTel.Name = "BusTel"
        Me.BusTel.Size = New System.Drawing.Size(104, 20)
        Me.BusTel.TabIndex = 8
        Me.BusTel.Text = ""
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(168, 176)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(128, 16)
        Me.Label18.TabIndex = 178
        Me.Label18.Text = "Business Telephone No."
        '
        'HomeTel
        '
        Me.HomeTel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HomeTel.Location = New System.Drawing.Point(32, 192)
        Me.HomeTel.MaxLength = 255
        Me.HomeTel.Name = "HomeTel"
        Me.HomeTel.Size = New System.Drawing.Size(136, 20)
        Me.HomeTel.TabIndex = 7
        Me.HomeTel.Text = ""
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(32, 176)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(112, 16)
        Me.Label17.TabIndex = 176
        Me.Label17.Text = "Home Telephone No."
        '
        'PostalCode
        '
        Me.PostalCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PostalCode.Location = New System.Drawing.Point(296, 144)
        Me.PostalCode.MaxLength = 255
        Me.PostalCode.Name = "PostalCode"
        Me.PostalCode.Size = New System.Drawing.Size(152, 20)
        Me.PostalCode.TabIndex = 6
        Me.PostalCode.Text = ""
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(304, 128)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 16)
        Me.Label16.TabIndex = 174
        Me.Label16.Text = "Postal Code"
        '
        'Province
        '
        Me.Province.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Province.Location = New System.Drawing.Point(176, 144)
        Me.Province.MaxLength = 255
        Me.Province.Name = "Province"
        Me.Province.Size = New System.Drawing.Size(104, 20)
        Me.Province.TabIndex = 5
        Me.Province.Text = ""
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(184, 128)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(64, 16)
        Me.Label15.TabIndex = 172
        Me.Label15.Text = "Province"
        '
        'CityTown
        '
        Me.CityTown.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CityTown.Location = New System.Drawing.Point(32, 144)
        Me.CityTown.MaxLength = 255
        Me.CityTown.Name = "CityTown"
        Me.CityTown.Size = New System.Drawing.Size(136, 20)
        Me.CityTown.TabIndex = 4
        Me.CityTown.Text = ""
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(32, 128)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(88, 16)
        Me.Label14.TabIndex = 170
        Me.Label14.Text = "City/Town"
        '
        'Address
        '
        Me.Address.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Address.Location = New System.Drawing.Point(32, 96)
        Me.Address.MaxLength = 255
        Me.Address.Name = "Address"
        Me.Address.Size = New System.Drawing.Size(416, 20)
        Me.Address.TabIndex = 3
        Me.Address.Text = ""
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(32, 80)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(120, 16)
        Me.Label9.TabIndex = 168
        Me.Label9.Text = "Purchaser's Address:"
        '
        'LastName
        '
        Me.LastName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LastName.Location = New System.Drawing.Point(296, 48)
        Me.LastName.MaxLength = 255
        Me.LastName.Name = "LastName"
        Me.LastName.Size = New System.Drawing.Size(152, 20)
        Me.LastName.TabIndex = 2
        Me.LastName.Text = ""
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(296, 32)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(56, 16)
        Me.Label13.TabIndex = 76
        Me.Label13.Text = "Last"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(176, 32)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 16)
        Me.Label10.TabIndex = 75
        Me.Label10.Text = "Middle Initial"
        '
        'FirstName
        '
        Me.FirstName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirstName.Location = New System.Drawing.Point(32, 48)
        Me.FirstName.MaxLength = 255
        Me.FirstName.Name = "FirstName"
        Me.FirstName.Size = New System.Drawing.Size(136, 20)
        Me.FirstName.TabIndex = 0
        Me.FirstName.Text = ""
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(32, 32)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 16)
        Me.Label8.TabIndex = 69
        Me.Label8.Text = "Purchaser's Name:"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(136, 32)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(32, 16)
        Me.Label11.TabIndex = 70
        Me.Label11.Text = "First"
        '
        'MiddleInitial
        '
        Me.MiddleInitial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MiddleInitial.Location = New System.Drawing.Point(176, 48)
        Me.MiddleInitial.MaxLength = 255
        Me.MiddleInitial.Name = "MiddleInitial"
        Me.MiddleInitial.Size = New System.Drawing.Size(104, 20)
        Me.MiddleInitial.TabIndex = 1
        Me.MiddleInitial.Text = ""
        '
        'buttonClose
        '
        Me.buttonClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.buttonClose.Location = New System.Drawing.Point(776, 8)
        Me.buttonClose.Name = "buttonClose"
        Me.buttonClose.Size = New System.Drawing.Size(88, 28)
        Me.buttonClose.TabIndex = 14
        Me.buttonClose.Text = "Close"
        '
        'buttonSave
        '
        Me.buttonSave.Location = New System.Drawing.Point(616, 8)
        Me.buttonSave.Name = "buttonSave"
        Me.buttonSave.Size = New System.Drawing.Size(80, 28)
        Me.buttonSave.TabIndex = 12
        Me.buttonSave.Text = "Save Bill"
        '
        'buttonPrint
        '
        Me.buttonPrint.Location = New System.Drawing.Point(696, 8)
        Me.buttonPrint.Name = "buttonPrint"
        Me.buttonPrint.Size = New System.Drawing.Size(80, 28)
        Me.buttonPrint.TabIndex = 13
        Me.buttonPrint.Text = "Print Bill"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Location = New System.Drawing.Point(88, 116)
        Me.PrintPreviewDialog1.MinimumSize = New System.Drawing.Size(375, 250)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.TransparencyKey = System.Drawing.Color.Empty
        Me.PrintPreviewDialog1.Visible = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.AllowPrintToFile = False
        Me.PrintDialog1.Document = Me.PrintDocument1
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ButtonAppraisal)
        Me.GroupBox3.Controls.Add(Me.GroupBox15)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.GSTPayable)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.GSTRegNo)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.GSTNonReg)
        Me.GroupBox3.Controls.Add(Me.tempLabel)
        Me.GroupBox3.Controls.Add(Me.tVIN)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Controls.Add(Me.tColour)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.tModel)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Controls.Add(Me.tMake)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.tYear)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.tTrimLevel)
        Me.GroupBox3.Controls.Add(Me.Label132)
        Me.GroupBox3.Controls.Add(Me.tOdometer)
        Me.GroupBox3.Controls.Add(Me.Label133)
        Me.GroupBox3.Controls.Add(Me.GroupBox16)
        Me.GroupBox3.Controls.Add(Me.Label134)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(16, 16)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(560, 280)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Vehicle To Be Traded In"
        '
        'ButtonAppraisal
        '
        Me.ButtonAppraisal.Location = New System.Drawing.Point(240, 232)
        Me.ButtonAppraisal.Name = "ButtonAppraisal"
        Me.ButtonAppraisal.Size = New System.Drawing.Size(128, 32)
        Me.ButtonAppraisal.TabIndex = 10
        Me.ButtonAppraisal.Text = "Appraisal Form"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.tKM)
        Me.GroupBox15.Controls.Add(Me.tMiles)
        Me.GroupBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox15.Location = New System.Drawing.Point(224, 112)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(72, 48)
        Me.GroupBox15.TabIndex = 208
        Me.GroupBox15.TabStop = False
        '
        'tKM
        '
        Me.tKM.Checked = True
        Me.tKM.Location = New System.Drawing.Point(8, 8)
        Me.tKM.Name = "tKM"
        Me.tKM.Size = New System.Drawing.Size(48, 16)
        Me.tKM.TabIndex = 0
        Me.tKM.TabStop = True
        Me.tKM.Text = "KM"
        '
        'tMiles
        '
        Me.tMiles.Location = New System.Drawing.Point(8, 24)
        Me.tMiles.Name = "tMiles"
        Me.tMiles.Size = New System.Drawing.Size(56, 16)
        Me.tMiles.TabIndex = 0
        Me.tMiles.Text = "Miles"
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(376, 192)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(16, 16)
        Me.Label28.TabIndex = 207
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GSTPayable
        '
        Me.GSTPayable.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GSTPayable.Location = New System.Drawing.Point(408, 192)
        Me.GSTPayable.MaxLength = 255
        Me.GSTPayable.Name = "GSTPayable"
        Me.GSTPayable.Size = New System.Drawing.Size(104, 20)
        Me.GSTPayable.TabIndex = 9
        Me.GSTPayable.Text = ""
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(400, 176)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(184, 16)
        Me.Label12.TabIndex = 205
        Me.Label12.Text = "GST/HST Payable On Trade In"
        '
        'GSTRegNo
        '
        Me.GSTRegNo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GSTRegNo.Location = New System.Drawing.Point(224, 192)
        Me.GSTRegNo.MaxLength = 255
        Me.GSTRegNo.Name = "GSTRegNo"
        Me.GSTRegNo.Size = New System.Drawing.Size(152, 20)
        Me.GSTRegNo.TabIndex = 8
        Me.GSTRegNo.Text = ""
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(200, 176)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(200, 16)
        Me.Label7.TabIndex = 203
        Me.Label7.Text = "GST/HST Registrant/Registration No."
        '
        'GSTNonReg
        '
        Me.GSTNonReg.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GSTNonReg.Location = New System.Drawing.Point(16, 184)
        Me.GSTNonReg.Name = "GSTNonReg"
        Me.GSTNonReg.Size = New System.Drawing.Size(168, 32)
        Me.GSTNonReg.TabIndex = 7
        Me.GSTNonReg.Text = "GST/HST Non-Registrant"
        '
        'tempLabel
        '
        Me.tempLabel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tempLabel.Location = New System.Drawing.Point(16, 120)
        Me.tempLabel.Name = "tempLabel"
        Me.tempLabel.Size = New System.Drawing.Size(208, 16)
        Me.tempLabel.TabIndex = 200
        Me.tempLabel.Text = "Exact distance the vehicle has travelled"
        '
        'tVIN
        '
        Me.tVIN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tVIN.Location = New System.Drawing.Point(224, 88)
        Me.tVIN.MaxLength = 17
        Me.tVIN.Name = "tVIN"
        Me.tVIN.Size = New System.Drawing.Size(288, 20)
        Me.tVIN.TabIndex = 5
        Me.tVIN.Text = ""
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(232, 72)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(64, 16)
        Me.Label29.TabIndex = 188
        Me.Label29.Text = "VIN #"
        '
        'tColour
        '
        Me.tColour.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tColour.Location = New System.Drawing.Point(16, 88)
        Me.tColour.MaxLength = 255
        Me.tColour.Name = "tColour"
        Me.tColour.Size = New System.Drawing.Size(200, 20)
        Me.tColour.TabIndex = 4
        Me.tColour.Text = ""
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(16, 72)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(56, 16)
        Me.Label30.TabIndex = 186
        Me.Label30.Text = "Colour"
        '
        'tModel
        '
        Me.tModel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tModel.Location = New System.Drawing.Point(224, 48)
        Me.tModel.MaxLength = 255
        Me.tModel.Name = "tModel"
        Me.tModel.Size = New System.Drawing.Size(160, 20)
        Me.tModel.TabIndex = 2
        Me.tModel.Text = ""
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(232, 32)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(56, 16)
        Me.Label33.TabIndex = 76
        Me.Label33.Text = "Model"
        '
        'tMake
        '
        Me.tMake.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tMake.Location = New System.Drawing.Point(112, 48)
        Me.tMake.MaxLength = 255
        Me.tMake.Name = "tMake"
        Me.tMake.Size = New System.Drawing.Size(104, 20)
        Me.tMake.TabIndex = 1
        Me.tMake.Text = ""
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(128, 32)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(56, 16)
        Me.Label34.TabIndex = 69
        Me.Label34.Text = "Make"
        '
        'tYear
        '
        Me.tYear.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tYear.Location = New System.Drawing.Point(16, 48)
        Me.tYear.MaxLength = 4
        Me.tYear.Name = "tYear"
        Me.tYear.Size = New System.Drawing.Size(80, 20)
        Me.tYear.TabIndex = 0
        Me.tYear.Text = ""
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(16, 32)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(64, 16)
        Me.Label35.TabIndex = 75
        Me.Label35.Text = "Year"
        '
        'tTrimLevel
        '
        Me.tTrimLevel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tTrimLevel.Location = New System.Drawing.Point(392, 48)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

#End Region

End Class
