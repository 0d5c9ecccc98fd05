Option Explicit On
Option Strict On

Imports Microsoft.VisualBasic
Imports System.Drawing.Printing
Imports System.Data.OleDb

Partial Public Class BillOfSale
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(BillOfSale))
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.GSTNetDiff = New System.Windows.Forms.TextBox
        Me.GSTSubtotal = New System.Windows.Forms.TextBox
        Me.Subtotal = New System.Windows.Forms.TextBox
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
        Me.Life = New System.Windows.Forms.CheckBox
        Me.Label76 = New System.Windows.Forms.Label
        Me.Insurance = New System.Windows.Forms.TextBox
        Me.LossInc = New System.Windows.Forms.CheckBox
        Me.Accident = New System.Windows.Forms.CheckBox
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.PayableDel = New System.Windows.Forms.TextBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.Deposit = New System.Windows.Forms.TextBox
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
        Me.ExtraCost2 = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.AdminFee = New System.Windows.Forms.TextBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.ExtraCost1 = New System.Windows.Forms.TextBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.WarrCost = New System.Windows.Forms.TextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.SellingPrice = New System.Windows.Forms.TextBox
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
        Me.Label91 = New System.Windows.Forms.Label
        Me.Yr = New System.Windows.Forms.ComboBox
        Me.Day = New System.Windows.Forms.ComboBox
        Me.Month = New System.Windows.Forms.ComboBox
        Me.ButtonPrintTY = New System.Windows.Forms.Button
        Me.ButtonCalc = New System.Windows.Forms.Button
        Me.buttonPrint = New System.Windows.Forms.Button
        Me.buttonClose = New System.Windows.Forms.Button
        Me.buttonSave = New System.Windows.Forms.Button
        Me.ButtonCalc2 = New System.Windows.Forms.Button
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
        Me.TabPage4 = New System.Windows.Forms.TabPage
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
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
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
        Me.Label93 = New System.Windows.Forms.Label
        Me.CreditApproval = New System.Windows.Forms.TextBox
        Me.Label94 = New System.Windows.Forms.Label
        Me.PaymentsStart = New System.Windows.Forms.TextBox
        Me.Label95 = New System.Windows.Forms.Label
        Me.NoPayments = New System.Windows.Forms.TextBox
        Me.Label97 = New System.Windows.Forms.Label
        Me.AmountPayments = New System.Windows.Forms.TextBox
        Me.Label121 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label135 = New System.Windows.Forms.Label
        Me.Comments = New System.Windows.Forms.TextBox
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.SalespersonName = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.RegNo = New System.Windows.Forms.TextBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.AcceptDate = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.Title = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.AcceptorRegNo = New System.Windows.Forms.TextBox
        Me.NameOfficial = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.DealerRegNo = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.CAMVAPNo = New System.Windows.Forms.RadioButton
        Me.CAMVAPYes = New System.Windows.Forms.RadioButton
        Me.Label96 = New System.Windows.Forms.Label
        Me.ButtonLoan2 = New System.Windows.Forms.Button
        Me.GroupBox9.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.SuspendLayout()
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Location = New System.Drawing.Point(110, 145)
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
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.GSTNetDiff)
        Me.GroupBox9.Controls.Add(Me.GSTSubtotal)
        Me.GroupBox9.Controls.Add(Me.Subtotal)
        Me.GroupBox9.Controls.Add(Me.ExtraDescr2)
        Me.GroupBox9.Controls.Add(Me.ExtraDescr1)
        Me.GroupBox9.Controls.Add(Me.Label84)
        Me.GroupBox9.Controls.Add(Me.BorrowRate)
        Me.GroupBox9.Controls.Add(Me.Label82)
        Me.GroupBox9.Controls.Add(Me.Total)
        Me.GroupBox9.Controls.Add(Me.Label83)
        Me.GroupBox9.Controls.Add(Me.BorrowCost)
        Me.GroupBox9.Controls.Add(Me.Label81)
        Me.GroupBox9.Controls.Add(Me.Label80)
        Me.GroupBox9.Controls.Add(Me.NetAmount)
        Me.GroupBox9.Controls.Add(Me.Label79)
        Me.GroupBox9.Controls.Add(Me.Label78)
        Me.GroupBox9.Controls.Add(Me.BalanceFinanced)
        Me.GroupBox9.Controls.Add(Me.Label77)
        Me.GroupBox9.Controls.Add(Me.LienRegFee)
        Me.GroupBox9.Controls.Add(Me.Label4)
        Me.GroupBox9.Controls.Add(Me.PSTInsur)
        Me.GroupBox9.Controls.Add(Me.Life)
        Me.GroupBox9.Controls.Add(Me.Label76)
        Me.GroupBox9.Controls.Add(Me.Insurance)
        Me.GroupBox9.Controls.Add(Me.LossInc)
        Me.GroupBox9.Controls.Add(Me.Accident)
        Me.GroupBox9.Controls.Add(Me.Label75)
        Me.GroupBox9.Controls.Add(Me.Label74)
        Me.GroupBox9.Controls.Add(Me.PayableDel)
        Me.GroupBox9.Controls.Add(Me.Label73)
        Me.GroupBox9.Controls.Add(Me.Deposit)
        Me.GroupBox9.Controls.Add(Me.CreditCard)
        Me.GroupBox9.Controls.Add(Me.Cheque)
        Me.GroupBox9.Controls.Add(Me.Cash)
        Me.GroupBox9.Controls.Add(Me.Label72)
        Me.GroupBox9.Controls.Add(Me.BalanceDue)
        Me.GroupBox9.Controls.Add(Me.GSTPayable2)
        Me.GroupBox9.Controls.Add(Me.Label70)
        Me.GroupBox9.Controls.Add(Me.Label71)
        Me.GroupBox9.Controls.Add(Me.Label69)
        Me.GroupBox9.Controls.Add(Me.PayoutLien)
        Me.GroupBox9.Controls.Add(Me.Label68)
        Me.GroupBox9.Controls.Add(Me.Gas)
        Me.GroupBox9.Controls.Add(Me.Label67)
        Me.GroupBox9.Controls.Add(Me.LicenceFee)
        Me.GroupBox9.Controls.Add(Me.Label66)
        Me.GroupBox9.Controls.Add(Me.Label65)
        Me.GroupBox9.Controls.Add(Me.Label64)
        Me.GroupBox9.Controls.Add(Me.PSTNetDiff)
        Me.GroupBox9.Controls.Add(Me.Label63)
        Me.GroupBox9.Controls.Add(Me.NetDiff)
        Me.GroupBox9.Controls.Add(Me.Label62)
        Me.GroupBox9.Controls.Add(Me.TradeIn)
        Me.GroupBox9.Controls.Add(Me.Label60)
        Me.GroupBox9.Controls.Add(Me.Label61)
        Me.GroupBox9.Controls.Add(Me.Label59)
        Me.GroupBox9.Controls.Add(Me.Label58)
        Me.GroupBox9.Controls.Add(Me.Label57)
        Me.GroupBox9.Controls.Add(Me.ExtraCost2)
        Me.GroupBox9.Controls.Add(Me.Label56)
        Me.GroupBox9.Controls.Add(Me.AdminFee)
        Me.GroupBox9.Controls.Add(Me.Label55)
        Me.GroupBox9.Controls.Add(Me.ExtraCost1)
        Me.GroupBox9.Controls.Add(Me.Label53)
        Me.GroupBox9.Controls.Add(Me.WarrCost)
        Me.GroupBox9.Controls.Add(Me.Label54)
        Me.GroupBox9.Controls.Add(Me.SellingPrice)
        Me.GroupBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(640, 56)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(232, 712)
        Me.GroupBox9.TabIndex = 10
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Terms of Settlement"
        '
        'GSTNetDiff
        '
        Me.GSTNetDiff.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GSTNetDiff.Location = New System.Drawing.Point(160, 288)
        Me.GSTNetDiff.MaxLength = 10
        Me.GSTNetDiff.Name = "GSTNetDiff"
        Me.GSTNetDiff.ReadOnly = True
        Me.GSTNetDiff.Size = New System.Drawing.Size(64, 20)
        Me.GSTNetDiff.TabIndex = 12
        Me.GSTNetDiff.Text = ""
        Me.GSTNetDiff.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GSTSubtotal
        '
        Me.GSTSubtotal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GSTSubtotal.Location = New System.Drawing.Point(160, 256)
        Me.GSTSubtotal.MaxLength = 10
        Me.GSTSubtotal.Name = "GSTSubtotal"
        Me.GSTSubtotal.ReadOnly = True
        Me.GSTSubtotal.Size = New System.Drawing.Size(64, 20)
        Me.GSTSubtotal.TabIndex = 11
        Me.GSTSubtotal.Text = ""
        Me.GSTSubtotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Subtotal
        '
        Me.Subtotal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Subtotal.Location = New System.Drawing.Point(160, 152)
        Me.Subtotal.MaxLength = 10
        Me.Subtotal.Name = "Subtotal"
        Me.Subtotal.ReadOnly = True
        Me.Subtotal.Size = New System.Drawing.Size(64, 20)
        Me.Subtotal.TabIndex = 7
        Me.Subtotal.Text = ""
        Me.Subtotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ExtraDescr2
        '
        Me.ExtraDescr2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExtraDescr2.Location = New System.Drawing.Point(24, 120)
        Me.ExtraDescr2.MaxLength = 20
        Me.ExtraDescr2.Name = "ExtraDescr2"
        Me.ExtraDescr2.Size = New System.Drawing.Size(128, 20)
        Me.ExtraDescr2.TabIndex = 5
        Me.ExtraDescr2.Text = ""
        '
        'ExtraDescr1
        '
        Me.ExtraDescr1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExtraDescr1.Location = New System.Drawing.Point(24, 72)
        Me.ExtraDescr1.MaxLength = 20
        Me.ExtraDescr1.Name = "ExtraDescr1"
        Me.ExtraDescr1.Size = New System.Drawing.Size(128, 20)
        Me.ExtraDescr1.TabIndex = 3
        Me.ExtraDescr1.Text = ""
        '
        'Label84
        '
        Me.Label84.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label84.Location = New System.Drawing.Point(144, 644)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(16, 16)
        Me.Label84.TabIndex = 265
        Me.Label84.Text = "%"
        '
        'BorrowRate
        '
        Me.BorrowRate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BorrowRate.Location = New System.Drawing.Point(108, 640)
        Me.BorrowRate.MaxLength = 5
        Me.BorrowRate.Name = "BorrowRate"
        Me.BorrowRate.Size = New System.Drawing.Size(38, 20)
        Me.BorrowRate.TabIndex = 31
        Me.BorrowRate.Text = ""
        '
        'Label82
        '
        Me.Label82.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(8, 676)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(152, 16)
        Me.Label82.TabIndex = 266
        Me.Label82.Text = "Total Balance Due"
        '
        'Total
        '
        Me.Total.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Total.Location = New System.Drawing.Point(160, 672)
        Me.Total.MaxLength = 10
        Me.Total.Name = "Total"
        Me.Total.Size = New System.Drawing.Size(64, 20)
        Me.Total.TabIndex = 33
        Me.Total.Text = ""
        Me.Total.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label83
        '
        Me.Label83.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(8, 644)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(152, 16)
        Me.Label83.TabIndex = 264
        Me.Label83.Text = "24. Borrowing Cost"
        '
        'BorrowCost
        '
        Me.BorrowCost.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BorrowCost.Location = New System.Drawing.Point(160, 640)
        Me.BorrowCost.MaxLength = 10
        Me.BorrowCost.Name = "BorrowCost"
        Me.BorrowCost.Size = New System.Drawing.Size(64, 20)
        Me.BorrowCost.TabIndex = 32
        Me.BorrowCost.Text = ""
        Me.BorrowCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label81
        '
        Me.Label81.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(8, 626)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(152, 16)
        Me.Label81.TabIndex = 262
        Me.Label81.Text = "      Be Financed"
        '
        'Label80
        '
        Me.Label80.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(8, 614)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(152, 16)
        Me.Label80.TabIndex = 261
        Me.Label80.Text = "23. Net Amount To"
        '
        'NetAmount
        '
        Me.NetAmount.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NetAmount.Location = New System.Drawing.Point(160, 616)
        Me.NetAmount.MaxLength = 10
        Me.NetAmount.Name = "NetAmount"
        Me.NetAmount.ReadOnly = True
        Me.NetAmount.Size = New System.Drawing.Size(64, 20)
        Me.NetAmount.TabIndex = 30
        Me.NetAmount.Text = ""
        Me.NetAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label79
        '
        Me.Label79.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(8, 600)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(152, 16)
        Me.Label79.TabIndex = 259
        Me.Label79.Text = "      Subject to Approval"
        '
        'Label78
        '
        Me.Label78.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(8, 588)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(152, 16)
        Me.Label78.TabIndex = 258
        Me.Label78.Text = "22. Balance Financed"
        '
        'BalanceFinanced
        '
        Me.BalanceFinanced.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BalanceFinanced.Location = New System.Drawing.Point(160, 592)
        Me.BalanceFinanced.MaxLength = 10
        Me.BalanceFinanced.Name = "BalanceFinanced"
        Me.BalanceFinanced.ReadOnly = True
        Me.BalanceFinanced.Size = New System.Drawing.Size(64, 20)
        Me.BalanceFinanced.TabIndex = 29
        Me.BalanceFinanced.Text = ""
        Me.BalanceFinanced.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label77
        '
        Me.Label77.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(8, 572)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(152, 16)
        Me.Label77.TabIndex = 256
        Me.Label77.Text = "21. Lien Registration Fee"
        '
        'LienRegFee
        '
        Me.LienRegFee.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LienRegFee.Location = New System.Drawing.Point(160, 568)
        Me.LienRegFee.MaxLength = 10
        Me.LienRegFee.Name = "LienRegFee"
        Me.LienRegFee.Size = New System.Drawing.Size(64, 20)
        Me.LienRegFee.TabIndex = 28
        Me.LienRegFee.Text = ""
        Me.LienRegFee.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 548)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(152, 16)
        Me.Label4.TabIndex = 254
        Me.Label4.Text = "20. PST On Insurance"
        '
        'PSTInsur
        '
        Me.PSTInsur.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PSTInsur.Location = New System.Drawing.Point(160, 544)
        Me.PSTInsur.MaxLength = 10
        Me.PSTInsur.Name = "PSTInsur"
        Me.PSTInsur.ReadOnly = True
        Me.PSTInsur.Size = New System.Drawing.Size(64, 20)
        Me.PSTInsur.TabIndex = 27
        Me.PSTInsur.Text = ""
        Me.PSTInsur.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Life
        '
        Me.Life.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Life.Location = New System.Drawing.Point(80, 502)
        Me.Life.Name = "Life"
        Me.Life.Size = New System.Drawing.Size(56, 24)
        Me.Life.TabIndex = 23
        Me.Life.Text = "Life"
        '
        'Label76
        '
        Me.Label76.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(8, 504)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(80, 16)
        Me.Label76.TabIndex = 252
        Me.Label76.Text = "19. Insurance"
        '
        'Insurance
        '
        Me.Insurance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Insurance.Location = New System.Drawing.Point(160, 512)
        Me.Insurance.MaxLength = 10
        Me.Insurance.Name = "Insurance"
        Me.Insurance.Size = New System.Drawing.Size(64, 20)
        Me.Insurance.TabIndex = 26
        Me.Insurance.Text = ""
        Me.Insurance.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LossInc
        '
        Me.LossInc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LossInc.Location = New System.Drawing.Point(80, 520)
        Me.LossInc.Name = "LossInc"
        Me.LossInc.Size = New System.Drawing.Size(88, 24)
        Me.LossInc.TabIndex = 25
        Me.LossInc.Text = "Loss of Inc."
        '
        'Accident
        '
        Me.Accident.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Accident.Location = New System.Drawing.Point(16, 520)
        Me.Accident.Name = "Accident"
        Me.Accident.Size = New System.Drawing.Size(72, 24)
        Me.Accident.TabIndex = 24
        Me.Accident.Text = "Accident"
        '
        'Label75
        '
        Me.Label75.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(32, 492)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(112, 12)
        Me.Label75.TabIndex = 247
        Me.Label75.Text = "(Certified Funds Only)"
        '
        'Label74
        '
        Me.Label74.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(8, 478)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(152, 16)
        Me.Label74.TabIndex = 246
        Me.Label74.Text = "18. Payable On Delivery"
        '
        'PayableDel
        '
        Me.PayableDel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PayableDel.Location = New System.Drawing.Point(160, 480)
        Me.PayableDel.MaxLength = 10
        Me.PayableDel.Name = "PayableDel"
        Me.PayableDel.Size = New System.Drawing.Size(64, 20)
        Me.PayableDel.TabIndex = 22
        Me.PayableDel.Text = ""
        Me.PayableDel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label73
        '
        Me.Label73.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(8, 440)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(72, 16)
        Me.Label73.TabIndex = 244
        Me.Label73.Text = "17. Deposit:"
        '
        'Deposit
        '
        Me.Deposit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Deposit.Location = New System.Drawing.Point(160, 448)
        Me.Deposit.MaxLength = 10
        Me.Deposit.Name = "Deposit"
        Me.Deposit.Size = New System.Drawing.Size(64, 20)
        Me.Deposit.TabIndex = 21
        Me.Deposit.Text = ""
        Me.Deposit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CreditCard
        '
        Me.CreditCard.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CreditCard.Location = New System.Drawing.Point(80, 454)
        Me.CreditCard.Name = "CreditCard"
        Me.CreditCard.Size = New System.Drawing.Size(88, 24)
        Me.CreditCard.TabIndex = 20
        Me.CreditCard.Text = "Credit Card"
        '
        'Cheque
        '
        Me.Cheque.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cheque.Location = New System.Drawing.Point(16, 454)
        Me.Cheque.Name = "Cheque"
        Me.Cheque.Size = New System.Drawing.Size(64, 24)
        Me.Cheque.TabIndex = 19
        Me.Cheque.Text = "Cheque"
        '
        'Cash
        '
        Me.Cash.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cash.Location = New System.Drawing.Point(80, 436)
        Me.Cash.Name = "Cash"
        Me.Cash.Size = New System.Drawing.Size(56, 24)
        Me.Cash.TabIndex = 18
        Me.Cash.Text = "Cash"
        '
        'Label72
        '
        Me.Label72.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(8, 421)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(136, 16)
        Me.Label72.TabIndex = 239
        Me.Label72.Text = "16. Balance Due"
        '
        'BalanceDue
        '
        Me.BalanceDue.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BalanceDue.Location = New System.Drawing.Point(160, 416)
        Me.BalanceDue.MaxLength = 10
        Me.BalanceDue.Name = "BalanceDue"
        Me.BalanceDue.ReadOnly = True
        Me.BalanceDue.Size = New System.Drawing.Size(64, 20)
        Me.BalanceDue.TabIndex = 17
        Me.BalanceDue.Text = ""
        Me.BalanceDue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GSTPayable2
        '
        Me.GSTPayable2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GSTPayable2.Location = New System.Drawing.Point(160, 392)
        Me.GSTPayable2.MaxLength = 10
        Me.GSTPayable2.Name = "GSTPayable2"
        Me.GSTPayable2.Size = New System.Drawing.Size(64, 20)
        Me.GSTPayable2.TabIndex = 16
        Me.GSTPayable2.Text = ""
        Me.GSTPayable2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label70
        '
        Me.Label70.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(24, 386)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(120, 12)
        Me.Label70.TabIndex = 237
        Me.Label70.Text = "GST/HST Registrants Only"
        '
        'Label71
        '
        Me.Label71.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(8, 398)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(136, 26)
        Me.Label71.TabIndex = 236
        Me.Label71.Text = "15. GST/HST Payable On Trade-In"
        '
        'Label69
        '
        Me.Label69.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(8, 364)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(152, 16)
        Me.Label69.TabIndex = 234
        Me.Label69.Text = "14. Payout Lien On Trade-In"
        '
        'PayoutLien
        '
        Me.PayoutLien.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PayoutLien.Location = New System.Drawing.Point(160, 360)
        Me.PayoutLien.MaxLength = 10
        Me.PayoutLien.Name = "PayoutLien"
        Me.PayoutLien.Size = New System.Drawing.Size(64, 20)
        Me.PayoutLien.TabIndex = 15
        Me.PayoutLien.Text = ""
        Me.PayoutLien.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label68
        '
        Me.Label68.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(8, 340)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(152, 16)
        Me.Label68.TabIndex = 232
        Me.Label68.Text = "13. Gasoline"
        '
        'Gas
        '
        Me.Gas.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gas.Location = New System.Drawing.Point(160, 336)
        Me.Gas.MaxLength = 10
        Me.Gas.Name = "Gas"
        Me.Gas.Size = New System.Drawing.Size(64, 20)
        Me.Gas.TabIndex = 14
        Me.Gas.Text = ""
        Me.Gas.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label67
        '
        Me.Label67.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(8, 316)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(152, 16)
        Me.Label67.TabIndex = 230
        Me.Label67.Text = "12. Licence Fee"
        '
        'LicenceFee
        '
        Me.LicenceFee.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LicenceFee.Location = New System.Drawing.Point(160, 312)
        Me.LicenceFee.MaxLength = 10
        Me.LicenceFee.Name = "LicenceFee"
        Me.LicenceFee.Size = New System.Drawing.Size(64, 20)
        Me.LicenceFee.TabIndex = 13
        Me.LicenceFee.Text = ""
        Me.LicenceFee.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label66
        '
        Me.Label66.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(24, 252)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(120, 12)
        Me.Label66.TabIndex = 228
        Me.Label66.Text = "GST/HST Registrants Only"
        '
        'Label65
        '
        Me.Label65.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

#End Region

End Class
