Option Strict Off
Option Explicit On

Partial Public Class QuoteNV
	Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Me.Label39.Size = New System.Drawing.Size(112, 16)
        Me.Label39.TabIndex = 186
        Me.Label39.Text = "Name of Agent"
        Me.InsName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InsName.Location = New System.Drawing.Point(16, 48)
        Me.InsName.MaxLength = 255
        Me.InsName.Name = "InsName"
        Me.InsName.Size = New System.Drawing.Size(336, 20)
        Me.InsName.TabIndex = 0
        Me.InsName.Text = ""
        Me.Label40.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(16, 32)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(208, 16)
        Me.Label40.TabIndex = 76
        Me.Label40.Text = "Name of Insurance Company"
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
        Me.GroupBox9.Controls.Add(Me.GSTSubtotal)
        Me.GroupBox9.Controls.Add(Me.Label64)
        Me.GroupBox9.Controls.Add(Me.PSTNetDiff)
        Me.GroupBox9.Controls.Add(Me.Label63)
        Me.GroupBox9.Controls.Add(Me.NetDiff)
        Me.GroupBox9.Controls.Add(Me.Label62)
        Me.GroupBox9.Controls.Add(Me.TradeIn)
        Me.GroupBox9.Controls.Add(Me.Label60)
        Me.GroupBox9.Controls.Add(Me.Label61)
        Me.GroupBox9.Controls.Add(Me.GSTNetDiff)
        Me.GroupBox9.Controls.Add(Me.Label59)
        Me.GroupBox9.Controls.Add(Me.Label58)
        Me.GroupBox9.Controls.Add(Me.Subtotal)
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
        Me.GroupBox9.Controls.Add(Me.Rebate)
        Me.GroupBox9.Controls.Add(Me.Label3)
        Me.GroupBox9.Controls.Add(Me.Freight)
        Me.GroupBox9.Controls.Add(Me.Label6)
        Me.GroupBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(648, 48)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(232, 760)
        Me.GroupBox9.TabIndex = 6
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Terms of Settlement"
        Me.ExtraDescr2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExtraDescr2.Location = New System.Drawing.Point(24, 144)
        Me.ExtraDescr2.MaxLength = 20
        Me.ExtraDescr2.Name = "ExtraDescr2"
        Me.ExtraDescr2.Size = New System.Drawing.Size(128, 20)
        Me.ExtraDescr2.TabIndex = 6
        Me.ExtraDescr2.Text = ""
        Me.ExtraDescr1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExtraDescr1.Location = New System.Drawing.Point(24, 96)
        Me.ExtraDescr1.MaxLength = 20
        Me.ExtraDescr1.Name = "ExtraDescr1"
        Me.ExtraDescr1.Size = New System.Drawing.Size(128, 20)
        Me.ExtraDescr1.TabIndex = 3
        Me.ExtraDescr1.Text = ""
        Me.Label84.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label84.Location = New System.Drawing.Point(144, 704)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(16, 16)
        Me.Label84.TabIndex = 265
        Me.Label84.Text = "%"
        Me.BorrowRate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BorrowRate.Location = New System.Drawing.Point(108, 700)
        Me.BorrowRate.MaxLength = 5
        Me.BorrowRate.Name = "BorrowRate"
        Me.BorrowRate.Size = New System.Drawing.Size(38, 20)
        Me.BorrowRate.TabIndex = 33
        Me.BorrowRate.Text = ""
        Me.Label82.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(8, 728)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(152, 16)
        Me.Label82.TabIndex = 266
        Me.Label82.Text = "Total Balance Due"
        Me.Total.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Total.Location = New System.Drawing.Point(160, 728)
        Me.Total.MaxLength = 10
        Me.Total.Name = "Total"
        Me.Total.Size = New System.Drawing.Size(64, 20)
        Me.Total.TabIndex = 35
        Me.Total.Text = ""
        Me.Total.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label83.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(8, 704)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(152, 16)
        Me.Label83.TabIndex = 264
        Me.Label83.Text = "26. Borrowing Cost"
        Me.BorrowCost.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BorrowCost.Location = New System.Drawing.Point(160, 700)
        Me.BorrowCost.MaxLength = 10
        Me.BorrowCost.Name = "BorrowCost"
        Me.BorrowCost.Size = New System.Drawing.Size(64, 20)
        Me.BorrowCost.TabIndex = 34
        Me.BorrowCost.Text = ""
        Me.BorrowCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label81.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(8, 685)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(152, 16)
        Me.Label81.TabIndex = 262
        Me.Label81.Text = "      Be Financed"
        Me.Label80.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(8, 672)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(152, 16)
        Me.Label80.TabIndex = 261
        Me.Label80.Text = "25. Net Amount To"
        Me.NetAmount.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NetAmount.Location = New System.Drawing.Point(160, 675)
        Me.NetAmount.MaxLength = 10
        Me.NetAmount.Name = "NetAmount"
        Me.NetAmount.ReadOnly = True
        Me.NetAmount.Size = New System.Drawing.Size(64, 20)
        Me.NetAmount.TabIndex = 32
        Me.NetAmount.Text = ""
        Me.NetAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label79.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(8, 654)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(152, 16)
        Me.Label79.TabIndex = 259
        Me.Label79.Text = "      Subject to Approval"
        Me.Label78.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(8, 643)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(152, 16)
        Me.Label78.TabIndex = 258
        Me.Label78.Text = "24. Balance Financed"
        Me.BalanceFinanced.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BalanceFinanced.Location = New System.Drawing.Point(160, 648)
        Me.BalanceFinanced.MaxLength = 10
        Me.BalanceFinanced.Name = "BalanceFinanced"
        Me.BalanceFinanced.ReadOnly = True
        Me.BalanceFinanced.Size = New System.Drawing.Size(64, 20)
        Me.BalanceFinanced.TabIndex = 31
        Me.BalanceFinanced.Text = ""
        Me.BalanceFinanced.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label77.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(8, 624)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(152, 16)
        Me.Label77.TabIndex = 256
        Me.Label77.Text = "23. Lien Registration Fee"
        Me.LienRegFee.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LienRegFee.Location = New System.Drawing.Point(160, 624)
        Me.LienRegFee.MaxLength = 10
        Me.LienRegFee.Name = "LienRegFee"
        Me.LienRegFee.Size = New System.Drawing.Size(64, 20)
        Me.LienRegFee.TabIndex = 30
        Me.LienRegFee.Text = ""
        Me.LienRegFee.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 600)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(152, 16)
        Me.Label4.TabIndex = 254
        Me.Label4.Text = "22. PST On Insurance"
        Me.PSTInsur.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PSTInsur.Location = New System.Drawing.Point(160, 600)
        Me.PSTInsur.MaxLength = 10
        Me.PSTInsur.Name = "PSTInsur"
        Me.PSTInsur.ReadOnly = True
        Me.PSTInsur.Size = New System.Drawing.Size(64, 20)
        Me.PSTInsur.TabIndex = 29
        Me.PSTInsur.Text = ""
        Me.PSTInsur.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Life.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Life.Location = New System.Drawing.Point(80, 558)
        Me.Life.Name = "Life"
        Me.Life.Size = New System.Drawing.Size(56, 18)
        Me.Life.TabIndex = 25
        Me.Life.Text = "Life"
        Me.Label76.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(8, 560)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(80, 16)
        Me.Label76.TabIndex = 252
        Me.Label76.Text = "21. Insurance"
        Me.Insurance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Insurance.Location = New System.Drawing.Point(160, 568)
        Me.Insurance.MaxLength = 10
        Me.Insurance.Name = "Insurance"
        Me.Insurance.Size = New System.Drawing.Size(64, 20)
        Me.Insurance.TabIndex = 28
        Me.Insurance.Text = ""
        Me.Insurance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LossInc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LossInc.Location = New System.Drawing.Point(80, 576)
        Me.LossInc.Name = "LossInc"
        Me.LossInc.Size = New System.Drawing.Size(88, 16)
        Me.LossInc.TabIndex = 27
        Me.LossInc.Text = "Loss of Inc."
        Me.Accident.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Accident.Location = New System.Drawing.Point(16, 574)
        Me.Accident.Name = "Accident"
        Me.Accident.Size = New System.Drawing.Size(72, 24)
        Me.Accident.TabIndex = 26
        Me.Accident.Text = "Accident"
        Me.Label75.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(32, 544)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(112, 12)
        Me.Label75.TabIndex = 247
        Me.Label75.Text = "(Certified Funds Only)"
        Me.Label74.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(8, 532)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(152, 16)
        Me.Label74.TabIndex = 246
        Me.Label74.Text = "20. Payable On Delivery"
        Me.PayableDel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PayableDel.Location = New System.Drawing.Point(160, 536)
        Me.PayableDel.MaxLength = 10
        Me.PayableDel.Name = "PayableDel"
        Me.PayableDel.Size = New System.Drawing.Size(64, 20)
        Me.PayableDel.TabIndex = 24
        Me.PayableDel.Text = ""
        Me.PayableDel.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label73.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(8, 497)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(72, 16)
        Me.Label73.TabIndex = 244
        Me.Label73.Text = "19. Deposit:"
        Me.Deposit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Deposit.Location = New System.Drawing.Point(160, 504)
        Me.Deposit.MaxLength = 10
        Me.Deposit.Name = "Deposit"
        Me.Deposit.Size = New System.Drawing.Size(64, 20)
        Me.Deposit.TabIndex = 23
        Me.Deposit.Text = ""
        Me.Deposit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.CreditCard.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CreditCard.Location = New System.Drawing.Point(80, 512)
        Me.CreditCard.Name = "CreditCard"
        Me.CreditCard.Size = New System.Drawing.Size(88, 16)
        Me.CreditCard.TabIndex = 22
        Me.CreditCard.Text = "Credit Card"
        Me.Cheque.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cheque.Location = New System.Drawing.Point(16, 512)
        Me.Cheque.Name = "Cheque"
        Me.Cheque.Size = New System.Drawing.Size(64, 16)
        Me.Cheque.TabIndex = 21
        Me.Cheque.Text = "Cheque"
        Me.Cash.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cash.Location = New System.Drawing.Point(80, 492)
        Me.Cash.Name = "Cash"
        Me.Cash.Size = New System.Drawing.Size(56, 24)
        Me.Cash.TabIndex = 20
        Me.Cash.Text = "Cash"
        Me.Label72.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(8, 474)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(104, 16)
        Me.Label72.TabIndex = 239
        Me.Label72.Text = "18. Balance Due"
        Me.BalanceDue.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BalanceDue.Location = New System.Drawing.Point(160, 472)
        Me.BalanceDue.MaxLength = 10
        Me.BalanceDue.Name = "BalanceDue"
        Me.BalanceDue.ReadOnly = True
        Me.BalanceDue.Size = New System.Drawing.Size(64, 20)
        Me.BalanceDue.TabIndex = 19
        Me.BalanceDue.Text = ""
        Me.BalanceDue.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.GSTPayable2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GSTPayable2.Location = New System.Drawing.Point(160, 420)
        Me.GSTPayable2.MaxLength = 10
        Me.GSTPayable2.Name = "GSTPayable2"
        Me.GSTPayable2.Size = New System.Drawing.Size(64, 20)
        Me.GSTPayable2.TabIndex = 17
        Me.GSTPayable2.Text = ""
        Me.GSTPayable2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label70.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(32, 414)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(112, 12)
        Me.Label70.TabIndex = 237
        Me.Label70.Text = "GST Registrants Only"
        Me.Label71.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(8, 425)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(160, 16)
        Me.Label71.TabIndex = 236
        Me.Label71.Text = "16. GST Payable On Trade-In"
        Me.Label69.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(8, 390)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(152, 16)
        Me.Label69.TabIndex = 234
        Me.Label69.Text = "15. Payout Lien On Trade-In"
        Me.PayoutLien.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PayoutLien.Location = New System.Drawing.Point(160, 388)
        Me.PayoutLien.MaxLength = 10
        Me.PayoutLien.Name = "PayoutLien"
        Me.PayoutLien.Size = New System.Drawing.Size(64, 20)
        Me.PayoutLien.TabIndex = 16
        Me.PayoutLien.Text = ""
        Me.PayoutLien.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label68.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(8, 366)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(104, 16)
        Me.Label68.TabIndex = 232
        Me.Label68.Text = "14. Gasoline"
        Me.Gas.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gas.Location = New System.Drawing.Point(160, 364)
        Me.Gas.MaxLength = 10
        Me.Gas.Name = "Gas"
        Me.Gas.Size = New System.Drawing.Size(64, 20)
        Me.Gas.TabIndex = 15
        Me.Gas.Text = ""
        Me.Gas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label67.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(8, 343)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(152, 16)
        Me.Label67.TabIndex = 230
        Me.Label67.Text = "13. Licence Fee"
        Me.LicenceFee.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LicenceFee.Location = New System.Drawing.Point(160, 340)
        Me.LicenceFee.MaxLength = 10
        Me.LicenceFee.Name = "LicenceFee"
        Me.LicenceFee.Size = New System.Drawing.Size(64, 20)
        Me.LicenceFee.TabIndex = 14
        Me.LicenceFee.Text = ""
        Me.LicenceFee.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label66.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(32, 272)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(112, 12)
        Me.Label66.TabIndex = 228
        Me.Label66.Text = "GST Registrants Only"
        Me.Label65.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(8, 284)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(152, 16)
        Me.Label65.TabIndex = 227
        Me.Label65.Text = "11. GST On Sub-Total (6)"
        Me.GSTSubtotal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GSTSubtotal.Location = New System.Drawing.Point(160, 280)
        Me.GSTSubtotal.MaxLength = 10
        Me.GSTSubtotal.Name = "GSTSubtotal"
        Me.GSTSubtotal.ReadOnly = True
        Me.GSTSubtotal.Size = New System.Drawing.Size(64, 20)
        Me.GSTSubtotal.TabIndex = 12
        Me.GSTSubtotal.Text = ""
        Me.GSTSubtotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label64.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(8, 249)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(152, 16)
        Me.Label64.TabIndex = 225
        Me.Label64.Text = "10. PST On Net Difference"
        Me.PSTNetDiff.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PSTNetDiff.Location = New System.Drawing.Point(160, 248)
        Me.PSTNetDiff.MaxLength = 10
        Me.PSTNetDiff.Name = "PSTNetDiff"
        Me.PSTNetDiff.ReadOnly = True
        Me.PSTNetDiff.Size = New System.Drawing.Size(64, 20)
        Me.PSTNetDiff.TabIndex = 11
        Me.PSTNetDiff.Text = ""
        Me.PSTNetDiff.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label63.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(8, 227)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(152, 16)
        Me.Label63.TabIndex = 223
        Me.Label63.Text = "9. Net Difference"
        Me.NetDiff.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NetDiff.Location = New System.Drawing.Point(160, 224)
        Me.NetDiff.MaxLength = 10
        Me.NetDiff.Name = "NetDiff"
        Me.NetDiff.ReadOnly = True
        Me.NetDiff.Size = New System.Drawing.Size(64, 20)
        Me.NetDiff.TabIndex = 10
        Me.NetDiff.Text = ""
        Me.NetDiff.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label62.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(8, 204)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(152, 16)
        Me.Label62.TabIndex = 221
        Me.Label62.Text = "8. Trade-In Allowance (if any)"
        Me.TradeIn.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TradeIn.Location = New System.Drawing.Point(160, 200)
        Me.TradeIn.MaxLength = 10
        Me.TradeIn.Name = "TradeIn"
        Me.TradeIn.Size = New System.Drawing.Size(64, 20)
        Me.TradeIn.TabIndex = 9
        Me.TradeIn.Text = ""
        Me.TradeIn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label60.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(28, 308)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(120, 12)
        Me.Label60.TabIndex = 219
        Me.Label60.Text = "GST Non-Registrants Only"
        Me.Label61.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(8, 320)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(152, 16)
        Me.Label61.TabIndex = 218
        Me.Label61.Text = "12. GST On Net Difference"
        Me.GSTNetDiff.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GSTNetDiff.Location = New System.Drawing.Point(160, 316)
        Me.GSTNetDiff.MaxLength = 10
        Me.GSTNetDiff.Name = "GSTNetDiff"
        Me.GSTNetDiff.ReadOnly = True
        Me.GSTNetDiff.Size = New System.Drawing.Size(64, 20)
        Me.GSTNetDiff.TabIndex = 13
        Me.GSTNetDiff.Text = ""
        Me.GSTNetDiff.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label59.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(24, 168)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(112, 12)
        Me.Label59.TabIndex = 216
        Me.Label59.Text = "GST Registrants Only"
        Me.Label58.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(8, 179)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(144, 16)
        Me.Label58.TabIndex = 215
        Me.Label58.Text = "7. Sub-Total GST Taxable"
        Me.Subtotal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Subtotal.Location = New System.Drawing.Point(160, 176)
        Me.Subtotal.MaxLength = 10
        Me.Subtotal.Name = "Subtotal"
        Me.Subtotal.ReadOnly = True
        Me.Subtotal.Size = New System.Drawing.Size(64, 20)
        Me.Subtotal.TabIndex = 8
        Me.Subtotal.Text = ""
        Me.Subtotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label57.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(8, 144)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(16, 16)
        Me.Label57.TabIndex = 213
        Me.Label57.Text = "6."
        Me.ExtraCost2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExtraCost2.Location = New System.Drawing.Point(160, 144)
        Me.ExtraCost2.MaxLength = 10
        Me.ExtraCost2.Name = "ExtraCost2"
        Me.ExtraCost2.Size = New System.Drawing.Size(64, 20)
        Me.ExtraCost2.TabIndex = 7
        Me.ExtraCost2.Text = ""
        Me.ExtraCost2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label56.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(8, 120)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(144, 16)
        Me.Label56.TabIndex = 211
        Me.Label56.Text = "5. Administration Fee"
        Me.AdminFee.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AdminFee.Location = New System.Drawing.Point(160, 120)
        Me.AdminFee.MaxLength = 10
        Me.AdminFee.Name = "AdminFee"
        Me.AdminFee.Size = New System.Drawing.Size(64, 20)
        Me.AdminFee.TabIndex = 5
        Me.AdminFee.Text = ""
        Me.AdminFee.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label55.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(8, 96)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(16, 16)
        Me.Label55.TabIndex = 209
        Me.Label55.Text = "4."
        Me.ExtraCost1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExtraCost1.Location = New System.Drawing.Point(160, 96)
        Me.ExtraCost1.MaxLength = 10
        Me.ExtraCost1.Name = "ExtraCost1"
        Me.ExtraCost1.Size = New System.Drawing.Size(64, 20)
        Me.ExtraCost1.TabIndex = 4
        Me.ExtraCost1.Text = ""
        Me.ExtraCost1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label53.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(8, 52)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(128, 16)
        Me.Label53.TabIndex = 207
        Me.Label53.Text = "2. Extended Warranty"
        Me.WarrCost.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WarrCost.Location = New System.Drawing.Point(160, 48)
        Me.WarrCost.MaxLength = 10
        Me.WarrCost.Name = "WarrCost"
        Me.WarrCost.Size = New System.Drawing.Size(64, 20)
        Me.WarrCost.TabIndex = 1
        Me.WarrCost.Text = ""
        Me.WarrCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label54.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(8, 28)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(120, 16)
        Me.Label54.TabIndex = 205
        Me.Label54.Text = "1. Total Sale Price"
        Me.SellingPrice.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SellingPrice.Location = New System.Drawing.Point(160, 24)
        Me.SellingPrice.MaxLength = 10
        Me.SellingPrice.Name = "SellingPrice"
        Me.SellingPrice.Size = New System.Drawing.Size(64, 20)
        Me.SellingPrice.TabIndex = 0
        Me.SellingPrice.Text = ""
        Me.SellingPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Rebate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rebate.Location = New System.Drawing.Point(160, 448)
        Me.Rebate.MaxLength = 10
        Me.Rebate.Name = "Rebate"
        Me.Rebate.Size = New System.Drawing.Size(64, 20)
        Me.Rebate.TabIndex = 18
        Me.Rebate.Text = ""
        Me.Rebate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 452)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 16)
    End Sub

End Class
