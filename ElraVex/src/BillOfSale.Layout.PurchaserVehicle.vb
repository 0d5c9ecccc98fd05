Option Strict Off
Option Explicit On

Partial Public Class BillOfSale
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
		'
		'Label65
		'
		Me.Label65.Location = New System.Drawing.Point(8, 262)
		Me.Label65.Name = "Label65"
		Me.Label65.Size = New System.Drawing.Size(160, 16)
		Me.Label65.TabIndex = 227
		Me.Label65.Text = "10. GST/HST On Sub-Total (6)"
		'
		'Label64
		'
		Me.Label64.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label64.Location = New System.Drawing.Point(8, 228)
		Me.Label64.Name = "Label64"
		Me.Label64.Size = New System.Drawing.Size(152, 16)
		Me.Label64.TabIndex = 225
		Me.Label64.Text = "9. PST On Net Difference"
		'
		'PSTNetDiff
		'
		Me.PSTNetDiff.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PSTNetDiff.Location = New System.Drawing.Point(160, 224)
		Me.PSTNetDiff.MaxLength = 10
		Me.PSTNetDiff.Name = "PSTNetDiff"
		Me.PSTNetDiff.ReadOnly = True
		Me.PSTNetDiff.Size = New System.Drawing.Size(64, 20)
		Me.PSTNetDiff.TabIndex = 10
		Me.PSTNetDiff.Text = ""
		Me.PSTNetDiff.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label63
		'
		Me.Label63.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label63.Location = New System.Drawing.Point(8, 204)
		Me.Label63.Name = "Label63"
		Me.Label63.Size = New System.Drawing.Size(152, 16)
		Me.Label63.TabIndex = 223
		Me.Label63.Text = "8. Net Difference"
		'
		'NetDiff
		'
		Me.NetDiff.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.NetDiff.Location = New System.Drawing.Point(160, 200)
		Me.NetDiff.MaxLength = 10
		Me.NetDiff.Name = "NetDiff"
		Me.NetDiff.ReadOnly = True
		Me.NetDiff.Size = New System.Drawing.Size(64, 20)
		Me.NetDiff.TabIndex = 9
		Me.NetDiff.Text = ""
		Me.NetDiff.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label62
		'
		Me.Label62.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label62.Location = New System.Drawing.Point(8, 180)
		Me.Label62.Name = "Label62"
		Me.Label62.Size = New System.Drawing.Size(152, 16)
		Me.Label62.TabIndex = 221
		Me.Label62.Text = "7. Trade-In Allowance (if any)"
		'
		'TradeIn
		'
		Me.TradeIn.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TradeIn.Location = New System.Drawing.Point(160, 176)
		Me.TradeIn.MaxLength = 10
		Me.TradeIn.Name = "TradeIn"
		Me.TradeIn.Size = New System.Drawing.Size(64, 20)
		Me.TradeIn.TabIndex = 8
		Me.TradeIn.Text = ""
		Me.TradeIn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label60
		'
		Me.Label60.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label60.Location = New System.Drawing.Point(32, 284)
		Me.Label60.Name = "Label60"
		Me.Label60.Size = New System.Drawing.Size(120, 12)
		Me.Label60.TabIndex = 219
		Me.Label60.Text = "GST/HST Non-Registrants Only"
		'
		'Label61
		'
		Me.Label61.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label61.Location = New System.Drawing.Point(8, 294)
		Me.Label61.Name = "Label61"
		Me.Label61.Size = New System.Drawing.Size(168, 16)
		Me.Label61.TabIndex = 218
		Me.Label61.Text = "11. GST/HST On Net Difference"
		'
		'Label59
		'
		Me.Label59.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label59.Location = New System.Drawing.Point(8, 148)
		Me.Label59.Name = "Label59"
		Me.Label59.Size = New System.Drawing.Size(128, 12)
		Me.Label59.TabIndex = 216
		Me.Label59.Text = "GST/HST Registrants Only"
		'
		'Label58
		'
		Me.Label58.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label58.Location = New System.Drawing.Point(8, 158)
		Me.Label58.Name = "Label58"
		Me.Label58.Size = New System.Drawing.Size(176, 16)
		Me.Label58.TabIndex = 215
		Me.Label58.Text = "6. Sub-Total GST/HST Taxable"
		'
		'Label57
		'
		Me.Label57.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label57.Location = New System.Drawing.Point(8, 124)
		Me.Label57.Name = "Label57"
		Me.Label57.Size = New System.Drawing.Size(16, 16)
		Me.Label57.TabIndex = 213
		Me.Label57.Text = "5."
		'
		'ExtraCost2
		'
		Me.ExtraCost2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ExtraCost2.Location = New System.Drawing.Point(160, 120)
		Me.ExtraCost2.MaxLength = 10
		Me.ExtraCost2.Name = "ExtraCost2"
		Me.ExtraCost2.Size = New System.Drawing.Size(64, 20)
		Me.ExtraCost2.TabIndex = 6
		Me.ExtraCost2.Text = ""
		Me.ExtraCost2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label56
		'
		Me.Label56.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label56.Location = New System.Drawing.Point(8, 100)
		Me.Label56.Name = "Label56"
		Me.Label56.Size = New System.Drawing.Size(144, 16)
		Me.Label56.TabIndex = 211
		Me.Label56.Text = "4. Administration Fee"
		'
		'AdminFee
		'
		Me.AdminFee.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.AdminFee.Location = New System.Drawing.Point(160, 96)
		Me.AdminFee.MaxLength = 10
		Me.AdminFee.Name = "AdminFee"
		Me.AdminFee.Size = New System.Drawing.Size(64, 20)
		Me.AdminFee.TabIndex = 4
		Me.AdminFee.Text = ""
		Me.AdminFee.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label55
		'
		Me.Label55.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label55.Location = New System.Drawing.Point(8, 76)
		Me.Label55.Name = "Label55"
		Me.Label55.Size = New System.Drawing.Size(16, 16)
		Me.Label55.TabIndex = 209
		Me.Label55.Text = "3."
		'
		'ExtraCost1
		'
		Me.ExtraCost1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ExtraCost1.Location = New System.Drawing.Point(160, 72)
		Me.ExtraCost1.MaxLength = 10
		Me.ExtraCost1.Name = "ExtraCost1"
		Me.ExtraCost1.Size = New System.Drawing.Size(64, 20)
		Me.ExtraCost1.TabIndex = 2
		Me.ExtraCost1.Text = ""
		Me.ExtraCost1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label53
		'
		Me.Label53.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label53.Location = New System.Drawing.Point(8, 52)
		Me.Label53.Name = "Label53"
		Me.Label53.Size = New System.Drawing.Size(144, 16)
		Me.Label53.TabIndex = 207
		Me.Label53.Text = "2. Third Party Warranty"
		'
		'WarrCost
		'
		Me.WarrCost.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WarrCost.Location = New System.Drawing.Point(160, 48)
		Me.WarrCost.MaxLength = 10
		Me.WarrCost.Name = "WarrCost"
		Me.WarrCost.Size = New System.Drawing.Size(64, 20)
		Me.WarrCost.TabIndex = 1
		Me.WarrCost.Text = ""
		Me.WarrCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label54
		'
		Me.Label54.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label54.Location = New System.Drawing.Point(8, 28)
		Me.Label54.Name = "Label54"
		Me.Label54.Size = New System.Drawing.Size(144, 16)
		Me.Label54.TabIndex = 205
		Me.Label54.Text = "1. Selling Price"
		'
		'SellingPrice
		'
		Me.SellingPrice.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SellingPrice.Location = New System.Drawing.Point(160, 24)
		Me.SellingPrice.MaxLength = 10
		Me.SellingPrice.Name = "SellingPrice"
		Me.SellingPrice.Size = New System.Drawing.Size(64, 20)
		Me.SellingPrice.TabIndex = 0
		Me.SellingPrice.Text = ""
		Me.SellingPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'MainMenu1
		'
		Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1})
		'
		'MenuItem1
		'
		Me.MenuItem1.Index = 0
		Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuSave, Me.MenuCalculate, Me.MenuPrintBill, Me.MenuItem2, Me.MenuPrintThankYou, Me.MenuPreviewTY, Me.MenuClose})
		Me.MenuItem1.Text = "File"
		'
		'MenuSave
		'
		Me.MenuSave.Index = 0
		Me.MenuSave.Text = "Save"
		'
		'MenuCalculate
		'
		Me.MenuCalculate.Index = 1
		Me.MenuCalculate.Text = "Calculate"
		'
		'MenuPrintBill
		'
		Me.MenuPrintBill.Index = 2
		Me.MenuPrintBill.Text = "Print Quote"
		'
		'MenuItem2
		'
		Me.MenuItem2.Index = 3
		Me.MenuItem2.Text = "Preview Quote"
		'
		'MenuPrintThankYou
		'
		Me.MenuPrintThankYou.Index = 4
		Me.MenuPrintThankYou.Text = "Print Thank You Letter"
		'
		'MenuPreviewTY
		'
		Me.MenuPreviewTY.Index = 5
		Me.MenuPreviewTY.Text = "Preview Letter"
		'
		'MenuClose
		'
		Me.MenuClose.Index = 6
		Me.MenuClose.Text = "Close"
		'
		'Label91
		'
		Me.Label91.Location = New System.Drawing.Point(16, 18)
		Me.Label91.Name = "Label91"
		Me.Label91.Size = New System.Drawing.Size(32, 16)
		Me.Label91.TabIndex = 108
		Me.Label91.Text = "Date"
		'
		'Yr
		'
		Me.Yr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.Yr.ItemHeight = 13
		Me.Yr.Items.AddRange(New Object() {"2005", "2006", "2007", "2008", "2009", "2010", "2011", "2012", "2013", "2014", "2015"})
		Me.Yr.Location = New System.Drawing.Point(160, 16)
		Me.Yr.Name = "Yr"
		Me.Yr.Size = New System.Drawing.Size(64, 21)
		Me.Yr.TabIndex = 7
		'
		'Day
		'
		Me.Day.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.Day.ItemHeight = 13
		Me.Day.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31"})
		Me.Day.Location = New System.Drawing.Point(112, 16)
		Me.Day.Name = "Day"
		Me.Day.Size = New System.Drawing.Size(48, 21)
		Me.Day.TabIndex = 6
		'
		'Month
		'
		Me.Month.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.Month.ItemHeight = 13
		Me.Month.Items.AddRange(New Object() {"Jan", "Feb", "Mar", "Apr", "May", "Jun", "Jul", "Aug", "Sept", "Oct", "Nov", "Dec"})
		Me.Month.Location = New System.Drawing.Point(56, 16)
		Me.Month.Name = "Month"
		Me.Month.Size = New System.Drawing.Size(56, 21)
		Me.Month.TabIndex = 5
		'
		'ButtonPrintTY
		'
		Me.ButtonPrintTY.Location = New System.Drawing.Point(464, 672)
		Me.ButtonPrintTY.Name = "ButtonPrintTY"
		Me.ButtonPrintTY.Size = New System.Drawing.Size(96, 26)
		Me.ButtonPrintTY.TabIndex = 16
		Me.ButtonPrintTY.Text = "Print T-Y Letter"
		'
		'ButtonCalc
		'
		Me.ButtonCalc.Location = New System.Drawing.Point(488, 14)
		Me.ButtonCalc.Name = "ButtonCalc"
		Me.ButtonCalc.Size = New System.Drawing.Size(96, 26)
		Me.ButtonCalc.TabIndex = 11
		Me.ButtonCalc.Text = "Calculate"
		'
		'buttonPrint
		'
		Me.buttonPrint.Location = New System.Drawing.Point(680, 14)
		Me.buttonPrint.Name = "buttonPrint"
		Me.buttonPrint.Size = New System.Drawing.Size(96, 26)
		Me.buttonPrint.TabIndex = 13
		Me.buttonPrint.Text = "Print Quote"
		'
		'buttonClose
		'
		Me.buttonClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.buttonClose.Location = New System.Drawing.Point(776, 14)
		Me.buttonClose.Name = "buttonClose"
		Me.buttonClose.Size = New System.Drawing.Size(96, 26)
		Me.buttonClose.TabIndex = 14
		Me.buttonClose.Text = "Close"
		'
		'buttonSave
		'
		Me.buttonSave.Location = New System.Drawing.Point(584, 14)
		Me.buttonSave.Name = "buttonSave"
		Me.buttonSave.Size = New System.Drawing.Size(96, 26)
		Me.buttonSave.TabIndex = 12
		Me.buttonSave.Text = "Save Quote"
		'
		'ButtonCalc2
		'
		Me.ButtonCalc2.Location = New System.Drawing.Point(464, 632)
		Me.ButtonCalc2.Name = "ButtonCalc2"
		Me.ButtonCalc2.Size = New System.Drawing.Size(96, 32)
		Me.ButtonCalc2.TabIndex = 15
		Me.ButtonCalc2.Text = "&Calculate"
		'
		'CheckBoxNoPST
		'
		Me.CheckBoxNoPST.Checked = True
		Me.CheckBoxNoPST.CheckState = System.Windows.Forms.CheckState.Checked
		Me.CheckBoxNoPST.Location = New System.Drawing.Point(240, 20)
		Me.CheckBoxNoPST.Name = "CheckBoxNoPST"
		Me.CheckBoxNoPST.Size = New System.Drawing.Size(96, 16)
		Me.CheckBoxNoPST.TabIndex = 8
		Me.CheckBoxNoPST.Text = "Exclude PST"
		'
		'CheckBoxNoGST
		'
		Me.CheckBoxNoGST.Location = New System.Drawing.Point(336, 19)
		Me.CheckBoxNoGST.Name = "CheckBoxNoGST"
		Me.CheckBoxNoGST.Size = New System.Drawing.Size(120, 16)
		Me.CheckBoxNoGST.TabIndex = 9
		Me.CheckBoxNoGST.Text = "Exclude GST/HST"
		'
		'TabControl1
		'
		Me.TabControl1.Controls.Add(Me.TabPage1)
		Me.TabControl1.Controls.Add(Me.TabPage2)
		Me.TabControl1.Controls.Add(Me.TabPage3)
		Me.TabControl1.Controls.Add(Me.TabPage4)
		Me.TabControl1.Controls.Add(Me.TabPage5)
		Me.TabControl1.Controls.Add(Me.TabPage6)
		Me.TabControl1.HotTrack = True
		Me.TabControl1.Location = New System.Drawing.Point(16, 56)
		Me.TabControl1.Multiline = True
		Me.TabControl1.Name = "TabControl1"
		Me.TabControl1.SelectedIndex = 0
		Me.TabControl1.Size = New System.Drawing.Size(608, 368)
		Me.TabControl1.TabIndex = 0
		'
		'TabPage1
		'
		Me.TabPage1.Controls.Add(Me.GroupBox1)
		Me.TabPage1.Location = New System.Drawing.Point(4, 40)
		Me.TabPage1.Name = "TabPage1"
		Me.TabPage1.Size = New System.Drawing.Size(600, 324)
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
		Me.DriversLicExp.TabIndex = 12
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
		Me.DriversLicNo.TabIndex = 11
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
		Me.TabPage2.Size = New System.Drawing.Size(600, 324)
		Me.TabPage2.TabIndex = 1
		Me.TabPage2.Text = "Vehicle Information"
		Me.TabPage2.Visible = False
		'
		'GroupBox2
		'
		Me.GroupBox2.Controls.Add(Me.DistAsof)
		Me.GroupBox2.Controls.Add(Me.DistTravelled)
		Me.GroupBox2.Controls.Add(Me.Label127)
		Me.GroupBox2.Controls.Add(Me.CheckBoxDistUnknown1)
		Me.GroupBox2.Controls.Add(Me.Panel2)
		Me.GroupBox2.Controls.Add(Me.CertNum)
		Me.GroupBox2.Controls.Add(Me.Label3)
		Me.GroupBox2.Controls.Add(Me.Label6)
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
		Me.GroupBox2.Controls.Add(Me.Yes1)
		Me.GroupBox2.Controls.Add(Me.No1)
		Me.GroupBox2.Controls.Add(Me.Label126)
		Me.GroupBox2.Controls.Add(Me.Trimlevel)
		Me.GroupBox2.Controls.Add(Me.CheckBoxDistUnknown2)
		Me.GroupBox2.Controls.Add(Me.CheckBoxDistUnknown3)
		Me.GroupBox2.Controls.Add(Me.Label128)
		Me.GroupBox2.Controls.Add(Me.Label129)
		Me.GroupBox2.Controls.Add(Me.DelDate)
		Me.GroupBox2.Controls.Add(Me.DelDetails)
		Me.GroupBox2.Controls.Add(Me.Label130)
		Me.GroupBox2.Controls.Add(Me.Label131)
		Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox2.Location = New System.Drawing.Point(16, 8)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.Size = New System.Drawing.Size(576, 304)
		Me.GroupBox2.TabIndex = 0
		Me.GroupBox2.TabStop = False
		Me.GroupBox2.Text = "Vehicle Information"
		'
		'DistAsof
		'
		Me.DistAsof.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DistAsof.Location = New System.Drawing.Point(432, 128)
		Me.DistAsof.Name = "DistAsof"
		Me.DistAsof.Size = New System.Drawing.Size(112, 20)
		Me.DistAsof.TabIndex = 12
		Me.DistAsof.Text = ""
		'
		'DistTravelled
		'
		Me.DistTravelled.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DistTravelled.Location = New System.Drawing.Point(296, 127)
		Me.DistTravelled.Name = "DistTravelled"
		Me.DistTravelled.Size = New System.Drawing.Size(88, 20)
		Me.DistTravelled.TabIndex = 11
		Me.DistTravelled.Text = ""
		'
		'Label127
		'
		Me.Label127.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label127.Location = New System.Drawing.Point(286, 112)
		Me.Label127.Name = "Label127"
		Me.Label127.Size = New System.Drawing.Size(200, 16)
		Me.Label127.TabIndex = 197
		Me.Label127.Text = "(if unknown check one of the following)"
		'
		'CheckBoxDistUnknown1
		'
		Me.CheckBoxDistUnknown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CheckBoxDistUnknown1.Location = New System.Drawing.Point(168, 112)
		Me.CheckBoxDistUnknown1.Name = "CheckBoxDistUnknown1"
		Me.CheckBoxDistUnknown1.Size = New System.Drawing.Size(120, 16)
		Me.CheckBoxDistUnknown1.TabIndex = 9
		Me.CheckBoxDistUnknown1.Text = "Distance Unknown"
		'
		'Panel2
		'
		Me.Panel2.Controls.Add(Me.Miles)
		Me.Panel2.Controls.Add(Me.KM)
		Me.Panel2.Location = New System.Drawing.Point(104, 120)
		Me.Panel2.Name = "Panel2"
		Me.Panel2.Size = New System.Drawing.Size(56, 42)
		Me.Panel2.TabIndex = 8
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
		'CertNum
		'
		Me.CertNum.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CertNum.Location = New System.Drawing.Point(240, 264)
		Me.CertNum.MaxLength = 255
		Me.CertNum.Name = "CertNum"
		Me.CertNum.Size = New System.Drawing.Size(304, 20)
		Me.CertNum.TabIndex = 19
		Me.CertNum.Text = ""
		'
		'Label3
		'
		Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.Location = New System.Drawing.Point(240, 248)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(128, 16)
		Me.Label3.TabIndex = 195
		Me.Label3.Text = "Certificate Number"
		'
		'Label6
		'
		Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.Location = New System.Drawing.Point(8, 240)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(176, 32)
		Me.Label6.TabIndex = 193
		Me.Label6.Text = "The vehicle will be delivered with a safety standards certificate:"
		'
		'ManuWarr
		'
		Me.ManuWarr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ManuWarr.Location = New System.Drawing.Point(8, 208)
		Me.ManuWarr.MaxLength = 255
		Me.ManuWarr.Name = "ManuWarr"
		Me.ManuWarr.Size = New System.Drawing.Size(152, 20)
		Me.ManuWarr.TabIndex = 14
	End Sub
#End Region
End Class
