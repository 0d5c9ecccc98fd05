Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Windows.Forms.Form
Imports System.drawing.Graphics
Imports System.Math
Partial Public Class BillOfSaleNV
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label91 = New System.Windows.Forms.Label
        Me.Yr = New System.Windows.Forms.ComboBox
        Me.Day = New System.Windows.Forms.ComboBox
        Me.Month = New System.Windows.Forms.ComboBox
        Me.CheckBoxNoPST = New System.Windows.Forms.CheckBox
        Me.CheckBoxNoGST = New System.Windows.Forms.CheckBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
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
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Miles = New System.Windows.Forms.RadioButton
        Me.KM = New System.Windows.Forms.RadioButton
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
        Me.Label126 = New System.Windows.Forms.Label
        Me.Trimlevel = New System.Windows.Forms.TextBox
        Me.DelDate = New System.Windows.Forms.TextBox
        Me.DelDetails = New System.Windows.Forms.TextBox
        Me.Label130 = New System.Windows.Forms.Label
        Me.Label131 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.RadioDemo = New System.Windows.Forms.RadioButton
        Me.RadioNewVehicle = New System.Windows.Forms.RadioButton
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Label123 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.WarrKM = New System.Windows.Forms.TextBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.WarrMonths = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.WarrNo = New System.Windows.Forms.RadioButton
        Me.WarrYes = New System.Windows.Forms.RadioButton
        Me.WarrDescr = New System.Windows.Forms.TextBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.TabPage5 = New System.Windows.Forms.TabPage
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
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.ButtonLoanCalculator = New System.Windows.Forms.Button
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.FinIncentiveYes = New System.Windows.Forms.RadioButton
        Me.FinIncentiveNo = New System.Windows.Forms.RadioButton
        Me.Label120 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.CreditApproval = New System.Windows.Forms.TextBox
        Me.Label87 = New System.Windows.Forms.Label
        Me.PaymentsStart = New System.Windows.Forms.TextBox
        Me.Label86 = New System.Windows.Forms.Label
        Me.NoPayments = New System.Windows.Forms.TextBox
        Me.Label85 = New System.Windows.Forms.Label
        Me.AmountPayments = New System.Windows.Forms.TextBox
        Me.Label121 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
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
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.CAMVAPNo = New System.Windows.Forms.RadioButton
        Me.CAMVAPYes = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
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
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.Label90 = New System.Windows.Forms.Label
        Me.SalespersonName = New System.Windows.Forms.TextBox
        Me.Label89 = New System.Windows.Forms.Label
        Me.RegNo = New System.Windows.Forms.TextBox
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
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
        Me.GSTPayable2 = New System.Windows.Forms.TextBox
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
        Me.GSTSubtotal = New System.Windows.Forms.TextBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.PSTNetDiff = New System.Windows.Forms.TextBox
        Me.Label63 = New System.Windows.Forms.Label
        Me.NetDiff = New System.Windows.Forms.TextBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.TradeIn = New System.Windows.Forms.TextBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.GSTNetDiff = New System.Windows.Forms.TextBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Subtotal = New System.Windows.Forms.TextBox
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
        Me.Label111 = New System.Windows.Forms.Label
        Me.Rebate = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Freight = New System.Windows.Forms.TextBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.ButtonRemove = New System.Windows.Forms.Button
        Me.ListViewOptions = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.Options = New System.Windows.Forms.TextBox
        Me.OptionMSRP = New System.Windows.Forms.TextBox
        Me.ButtonAdd = New System.Windows.Forms.Button
        Me.BasicVehicle = New System.Windows.Forms.TextBox
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label106 = New System.Windows.Forms.Label
        Me.TotalBasic = New System.Windows.Forms.TextBox
        Me.PreDelExp = New System.Windows.Forms.TextBox
        Me.Label107 = New System.Windows.Forms.Label
        Me.Label108 = New System.Windows.Forms.Label
        Me.Discount = New System.Windows.Forms.TextBox
        Me.TotalSalePrice = New System.Windows.Forms.TextBox
        Me.Label109 = New System.Windows.Forms.Label
        Me.Label110 = New System.Windows.Forms.Label
        Me.ButtonCalc = New System.Windows.Forms.Button
        Me.buttonPrint = New System.Windows.Forms.Button
        Me.buttonClose = New System.Windows.Forms.Button
        Me.buttonSave = New System.Windows.Forms.Button
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuFile = New System.Windows.Forms.MenuItem
        Me.MenuSave = New System.Windows.Forms.MenuItem
        Me.MenuCalculate = New System.Windows.Forms.MenuItem
        Me.MenuPrint = New System.Windows.Forms.MenuItem
        Me.MenuPreview = New System.Windows.Forms.MenuItem
        Me.MenuPrintTY = New System.Windows.Forms.MenuItem
        Me.MenuPreviewTY = New System.Windows.Forms.MenuItem
        Me.PrintDocument2 = New System.Drawing.Printing.PrintDocument
        Me.ButtonLoanCalc2 = New System.Windows.Forms.Button
        Me.ButtonCalc2 = New System.Windows.Forms.Button
        Me.ButtonInsurance = New System.Windows.Forms.Button
        Me.ButtonPrintTY = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label91
        '
        Me.Label91.Location = New System.Drawing.Point(8, 16)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(48, 16)
        Me.Label91.TabIndex = 114
        Me.Label91.Text = "Bill Date"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Yr
        '
        Me.Yr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Yr.ItemHeight = 13
        Me.Yr.Items.AddRange(New Object() {"2005", "2006", "2007", "2008", "2009", "2010", "2011", "2012", "2013", "2014", "2015", "2016", "2017", "2018", "2019", "2020", "2021", "2022", "2023", "2024", "2025", "2026", "2027", "2028", "2029", "2030", "2031", "2032", "2033", "2034", "2035", "2036", "2037", "2038", "2039", "2040", "2041", "2042", "2043", "2044", "2045", "2046", "2047", "2048", "2049", "2050"})
        Me.Yr.Location = New System.Drawing.Point(160, 16)
        Me.Yr.Name = "Yr"
        Me.Yr.Size = New System.Drawing.Size(64, 21)
        Me.Yr.TabIndex = 111
        '
        'Day
        '
        Me.Day.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Day.ItemHeight = 13
        Me.Day.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31"})
        Me.Day.Location = New System.Drawing.Point(112, 16)
        Me.Day.Name = "Day"
        Me.Day.Size = New System.Drawing.Size(48, 21)
        Me.Day.TabIndex = 110
        '
        'Month
        '
        Me.Month.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Month.ItemHeight = 13
        Me.Month.Items.AddRange(New Object() {"Jan", "Feb", "Mar", "Apr", "May", "Jun", "Jul", "Aug", "Sept", "Oct", "Nov", "Dec"})
        Me.Month.Location = New System.Drawing.Point(56, 16)
        Me.Month.Name = "Month"
        Me.Month.Size = New System.Drawing.Size(56, 21)
        Me.Month.TabIndex = 109
        '
        'CheckBoxNoPST
        '
        Me.CheckBoxNoPST.Checked = True
        Me.CheckBoxNoPST.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxNoPST.Location = New System.Drawing.Point(256, 16)
        Me.CheckBoxNoPST.Name = "CheckBoxNoPST"
        Me.CheckBoxNoPST.Size = New System.Drawing.Size(96, 16)
        Me.CheckBoxNoPST.TabIndex = 112
        Me.CheckBoxNoPST.Text = "Exclude PST"
        '
        'CheckBoxNoGST
        '
        Me.CheckBoxNoGST.Location = New System.Drawing.Point(352, 16)
        Me.CheckBoxNoGST.Name = "CheckBoxNoGST"
        Me.CheckBoxNoGST.Size = New System.Drawing.Size(120, 16)
        Me.CheckBoxNoGST.TabIndex = 113
        Me.CheckBoxNoGST.Text = "Exclude GST/HST"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.HotTrack = True
        Me.TabControl1.Location = New System.Drawing.Point(16, 48)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(608, 360)
        Me.TabControl1.TabIndex = 115
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 40)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(600, 316)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Purchaser's Information"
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
        Me.GroupBox1.Size = New System.Drawing.Size(472, 280)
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
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 40)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(600, 316)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Vehicle Information"
        Me.TabPage2.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel2)
        Me.GroupBox2.Controls.Add(Me.ManuWarr)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.VIN)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.Colour)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.Odometer)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Stock)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.Model)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.Make)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.Year)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.Label126)
        Me.GroupBox2.Controls.Add(Me.Trimlevel)
        Me.GroupBox2.Controls.Add(Me.DelDate)
        Me.GroupBox2.Controls.Add(Me.DelDetails)
        Me.GroupBox2.Controls.Add(Me.Label130)
        Me.GroupBox2.Controls.Add(Me.Label131)
        Me.GroupBox2.Controls.Add(Me.Panel1)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(16, 24)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(576, 264)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Vehicle Information"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Miles)
        Me.Panel2.Controls.Add(Me.KM)
        Me.Panel2.Location = New System.Drawing.Point(456, 120)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(72, 48)
        Me.Panel2.TabIndex = 11
        '
        'Miles
        '
        Me.Miles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Miles.Location = New System.Drawing.Point(8, 20)
        Me.Miles.Name = "Miles"
        Me.Miles.Size = New System.Drawing.Size(56, 24)
        Me.Miles.TabIndex = 1
        Me.Miles.Text = "Miles"
        '
        'KM
        '
        Me.KM.Checked = True
        Me.KM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KM.Location = New System.Drawing.Point(8, 8)
        Me.KM.Name = "KM"
        Me.KM.Size = New System.Drawing.Size(48, 16)
        Me.KM.TabIndex = 0
        Me.KM.TabStop = True
        Me.KM.Text = "KM"
        '
        'ManuWarr
        '
        Me.ManuWarr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ManuWarr.Location = New System.Drawing.Point(16, 208)
        Me.ManuWarr.MaxLength = 255
        Me.ManuWarr.Name = "ManuWarr"
        Me.ManuWarr.Size = New System.Drawing.Size(152, 20)
        Me.ManuWarr.TabIndex = 13
        Me.ManuWarr.Text = ""
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 176)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 32)
        Me.Label1.TabIndex = 190
        Me.Label1.Text = "Manufacturer's warranty in-service date"
        '
        'VIN
        '
        Me.VIN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VIN.Location = New System.Drawing.Point(176, 88)
        Me.VIN.MaxLength = 17
        Me.VIN.Name = "VIN"
        Me.VIN.Size = New System.Drawing.Size(376, 20)
        Me.VIN.TabIndex = 6
        Me.VIN.Text = ""
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(184, 72)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(48, 16)
        Me.Label27.TabIndex = 188
        Me.Label27.Text = "VIN #"
        '
        'Colour
        '
        Me.Colour.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Colour.Location = New System.Drawing.Point(432, 48)
        Me.Colour.MaxLength = 255
        Me.Colour.Name = "Colour"
        Me.Colour.Size = New System.Drawing.Size(120, 20)
        Me.Colour.TabIndex = 4
        Me.Colour.Text = ""
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(432, 32)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(56, 16)
        Me.Label26.TabIndex = 186
        Me.Label26.Text = "Colour"
        '
        'Odometer
        '
        Me.Odometer.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Odometer.Location = New System.Drawing.Point(176, 136)
        Me.Odometer.MaxLength = 6
        Me.Odometer.Name = "Odometer"
        Me.Odometer.Size = New System.Drawing.Size(256, 20)
        Me.Odometer.TabIndex = 7
        Me.Odometer.Text = ""
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(176, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(264, 16)
        Me.Label5.TabIndex = 176
        Me.Label5.Text = "Maximum Distance Travelled on delivery (if known)"
        '
        'Stock
        '
        Me.Stock.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Stock.Location = New System.Drawing.Point(16, 88)
        Me.Stock.MaxLength = 255
        Me.Stock.Name = "Stock"
        Me.Stock.Size = New System.Drawing.Size(152, 20)
        Me.Stock.TabIndex = 5
        Me.Stock.Text = ""
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(16, 72)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(72, 16)
        Me.Label22.TabIndex = 168
        Me.Label22.Text = "Stock #"
        '
        'Model
        '
        Me.Model.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Model.Location = New System.Drawing.Point(176, 48)
        Me.Model.MaxLength = 255
        Me.Model.Name = "Model"
        Me.Model.Size = New System.Drawing.Size(120, 20)
        Me.Model.TabIndex = 2
        Me.Model.Text = ""
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(176, 32)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(48, 16)
        Me.Label23.TabIndex = 76
        Me.Label23.Text = "Model"
        '
        'Make
        '
        Me.Make.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
