Partial Public Class BillOfSaleX
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    '
    'You can modify it using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()

        '
        'GSTSubtotal
        '
        Me.GSTSubtotal.Location = New System.Drawing.Point(160, 376)
        Me.GSTSubtotal.MaxLength = 10
        Me.GSTSubtotal.Name = "GSTSubtotal"
        Me.GSTSubtotal.ReadOnly = True
        Me.GSTSubtotal.Size = New System.Drawing.Size(64, 20)
        Me.GSTSubtotal.TabIndex = 16
        Me.GSTSubtotal.Text = ""
        Me.GSTSubtotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Subtotal
        '
        Me.Subtotal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Subtotal.Location = New System.Drawing.Point(160, 272)
        Me.Subtotal.MaxLength = 10
        Me.Subtotal.Name = "Subtotal"
        Me.Subtotal.ReadOnly = True
        Me.Subtotal.Size = New System.Drawing.Size(64, 20)
        Me.Subtotal.TabIndex = 12
        Me.Subtotal.Text = ""
        Me.Subtotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Expenses
        '
        Me.Expenses.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Expenses.Location = New System.Drawing.Point(160, 72)
        Me.Expenses.MaxLength = 10
        Me.Expenses.Name = "Expenses"
        Me.Expenses.ReadOnly = True
        Me.Expenses.Size = New System.Drawing.Size(64, 20)
        Me.Expenses.TabIndex = 2
        Me.Expenses.Text = ""
        Me.Expenses.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label104
        '
        Me.Label104.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.Location = New System.Drawing.Point(48, 76)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(104, 16)
        Me.Label104.TabIndex = 298
        Me.Label104.Text = "Expenses"
        '
        'Cost
        '
        Me.Cost.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cost.Location = New System.Drawing.Point(160, 48)
        Me.Cost.MaxLength = 10
        Me.Cost.Name = "Cost"
        Me.Cost.ReadOnly = True
        Me.Cost.Size = New System.Drawing.Size(64, 20)
        Me.Cost.TabIndex = 1
        Me.Cost.Text = ""
        Me.Cost.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label103
        '
        Me.Label103.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.Location = New System.Drawing.Point(48, 52)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(104, 16)
        Me.Label103.TabIndex = 296
        Me.Label103.Text = "Vehicle Cost"
        '
        'LicCost
        '
        Me.LicCost.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LicCost.Location = New System.Drawing.Point(160, 456)
        Me.LicCost.MaxLength = 10
        Me.LicCost.Name = "LicCost"
        Me.LicCost.Size = New System.Drawing.Size(64, 20)
        Me.LicCost.TabIndex = 19
        Me.LicCost.Text = ""
        Me.LicCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label102
        '
        Me.Label102.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.Location = New System.Drawing.Point(48, 460)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(88, 16)
        Me.Label102.TabIndex = 293
        Me.Label102.Text = "Licence Cost"
        '
        'Reserve
        '
        Me.Reserve.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reserve.Location = New System.Drawing.Point(160, 888)
        Me.Reserve.MaxLength = 10
        Me.Reserve.Name = "Reserve"
        Me.Reserve.Size = New System.Drawing.Size(64, 20)
        Me.Reserve.TabIndex = 42
        Me.Reserve.Text = ""
        Me.Reserve.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label101
        '
        Me.Label101.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.Location = New System.Drawing.Point(48, 892)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(64, 16)
        Me.Label101.TabIndex = 291
        Me.Label101.Text = "Reserve"
        '
        'GasCost
        '
        Me.GasCost.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GasCost.Location = New System.Drawing.Point(160, 504)
        Me.GasCost.MaxLength = 10
        Me.GasCost.Name = "GasCost"
        Me.GasCost.Size = New System.Drawing.Size(64, 20)
        Me.GasCost.TabIndex = 21
        Me.GasCost.Text = ""
        Me.GasCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label100
        '
        Me.Label100.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.Location = New System.Drawing.Point(48, 508)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(96, 16)
        Me.Label100.TabIndex = 289
        Me.Label100.Text = "Gasoline Cost"
        '
        'Bank
        '
        Me.Bank.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bank.Location = New System.Drawing.Point(160, 864)
        Me.Bank.MaxLength = 10
        Me.Bank.Name = "Bank"
        Me.Bank.Size = New System.Drawing.Size(64, 20)
        Me.Bank.TabIndex = 41
        Me.Bank.Text = ""
        Me.Bank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label98
        '
        Me.Label98.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.Location = New System.Drawing.Point(48, 868)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(56, 16)
        Me.Label98.TabIndex = 287
        Me.Label98.Text = "Bank"
        '
        'ExtraCost2
        '
        Me.ExtraCost2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExtraCost2.Location = New System.Drawing.Point(160, 240)
        Me.ExtraCost2.MaxLength = 10
        Me.ExtraCost2.Name = "ExtraCost2"
        Me.ExtraCost2.Size = New System.Drawing.Size(64, 20)
        Me.ExtraCost2.TabIndex = 11
        Me.ExtraCost2.Text = ""
        Me.ExtraCost2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label99
        '
        Me.Label99.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.Location = New System.Drawing.Point(48, 244)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(104, 16)
        Me.Label99.TabIndex = 285
        Me.Label99.Text = "Cost"
        '
        'Deposit
        '
        Me.Deposit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Deposit.Location = New System.Drawing.Point(160, 616)
        Me.Deposit.MaxLength = 10
        Me.Deposit.Name = "Deposit"
        Me.Deposit.Size = New System.Drawing.Size(64, 20)
        Me.Deposit.TabIndex = 28
        Me.Deposit.Text = ""
        Me.Deposit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ExtraDescr2
        '
        Me.ExtraDescr2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExtraDescr2.Location = New System.Drawing.Point(24, 216)
        Me.ExtraDescr2.MaxLength = 20
        Me.ExtraDescr2.Name = "ExtraDescr2"
        Me.ExtraDescr2.Size = New System.Drawing.Size(128, 20)
        Me.ExtraDescr2.TabIndex = 9
        Me.ExtraDescr2.Text = ""
        '
        'ExtraDescr1
        '
        Me.ExtraDescr1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExtraDescr1.Location = New System.Drawing.Point(24, 144)
        Me.ExtraDescr1.MaxLength = 20
        Me.ExtraDescr1.Name = "ExtraDescr1"
        Me.ExtraDescr1.Size = New System.Drawing.Size(128, 20)
        Me.ExtraDescr1.TabIndex = 5
        Me.ExtraDescr1.Text = ""
        '
        'Label84
        '
        Me.Label84.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label84.Location = New System.Drawing.Point(144, 843)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(16, 16)
        Me.Label84.TabIndex = 265
        Me.Label84.Text = "%"
        '
        'BorrowRate
        '
        Me.BorrowRate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BorrowRate.Location = New System.Drawing.Point(108, 840)
        Me.BorrowRate.MaxLength = 5
        Me.BorrowRate.Name = "BorrowRate"
        Me.BorrowRate.Size = New System.Drawing.Size(38, 20)
        Me.BorrowRate.TabIndex = 39
        Me.BorrowRate.Text = ""
        '
        'Label82
        '
        Me.Label82.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(8, 924)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(128, 16)
        Me.Label82.TabIndex = 266
        Me.Label82.Text = "Total Balance Due"
        '
        'Total
        '
        Me.Total.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Total.Location = New System.Drawing.Point(160, 920)
        Me.Total.MaxLength = 10
        Me.Total.Name = "Total"
        Me.Total.Size = New System.Drawing.Size(64, 20)
        Me.Total.TabIndex = 43
        Me.Total.Text = ""
        Me.Total.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label83
        '
        Me.Label83.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(8, 844)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(152, 16)
        Me.Label83.TabIndex = 264
        Me.Label83.Text = "24. Borrowing Cost"
        '
        'BorrowCost
        '
        Me.BorrowCost.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BorrowCost.Location = New System.Drawing.Point(160, 840)
        Me.BorrowCost.MaxLength = 10
        Me.BorrowCost.Name = "BorrowCost"
        Me.BorrowCost.Size = New System.Drawing.Size(64, 20)
        Me.BorrowCost.TabIndex = 40
        Me.BorrowCost.Text = ""
        Me.BorrowCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label81
        '
        Me.Label81.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(8, 824)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(144, 16)
        Me.Label81.TabIndex = 262
        Me.Label81.Text = "      Be Financed"
        '
        'Label80
        '
        Me.Label80.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(8, 812)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(128, 16)
        Me.Label80.TabIndex = 261
        Me.Label80.Text = "23. Net Amount To"
        '
        'NetAmount
        '
        Me.NetAmount.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NetAmount.Location = New System.Drawing.Point(160, 816)
        Me.NetAmount.MaxLength = 10
        Me.NetAmount.Name = "NetAmount"
        Me.NetAmount.ReadOnly = True
        Me.NetAmount.Size = New System.Drawing.Size(64, 20)
        Me.NetAmount.TabIndex = 38
        Me.NetAmount.Text = ""
        Me.NetAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label79
        '
        Me.Label79.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(8, 800)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(136, 16)
        Me.Label79.TabIndex = 259
        Me.Label79.Text = "      Subject to Approval"
        '
        'Label78
        '
        Me.Label78.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(8, 788)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(144, 16)
        Me.Label78.TabIndex = 258
        Me.Label78.Text = "22. Balance Financed"
        '
        'BalanceFinanced
        '
        Me.BalanceFinanced.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BalanceFinanced.Location = New System.Drawing.Point(160, 792)
        Me.BalanceFinanced.MaxLength = 10
        Me.BalanceFinanced.Name = "BalanceFinanced"
        Me.BalanceFinanced.ReadOnly = True
        Me.BalanceFinanced.Size = New System.Drawing.Size(64, 20)
        Me.BalanceFinanced.TabIndex = 37
        Me.BalanceFinanced.Text = ""
        Me.BalanceFinanced.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label77
        '
        Me.Label77.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(8, 772)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(136, 16)
        Me.Label77.TabIndex = 256
        Me.Label77.Text = "21. Lien Registration Fee"
        '
        'LienRegFee
        '
        Me.LienRegFee.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LienRegFee.Location = New System.Drawing.Point(160, 768)
        Me.LienRegFee.MaxLength = 10
        Me.LienRegFee.Name = "LienRegFee"
        Me.LienRegFee.Size = New System.Drawing.Size(64, 20)
        Me.LienRegFee.TabIndex = 36
        Me.LienRegFee.Text = ""
        Me.LienRegFee.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 748)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 16)
        Me.Label4.TabIndex = 254
        Me.Label4.Text = "20. RST On Insurance"
        '
        'PSTInsur
        '
        Me.PSTInsur.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PSTInsur.Location = New System.Drawing.Point(160, 744)
        Me.PSTInsur.MaxLength = 10
        Me.PSTInsur.Name = "PSTInsur"
        Me.PSTInsur.ReadOnly = True
        Me.PSTInsur.Size = New System.Drawing.Size(64, 20)
        Me.PSTInsur.TabIndex = 35
        Me.PSTInsur.Text = ""
        Me.PSTInsur.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Insurance
        '
        Me.Insurance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Insurance.Location = New System.Drawing.Point(160, 688)
        Me.Insurance.MaxLength = 10
        Me.Insurance.Name = "Insurance"
        Me.Insurance.Size = New System.Drawing.Size(64, 20)
        Me.Insurance.TabIndex = 33
        Me.Insurance.Text = ""
        Me.Insurance.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label75
        '
        Me.Label75.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(32, 672)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(112, 12)
        Me.Label75.TabIndex = 247
        Me.Label75.Text = "(Certified Funds Only)"
        '
        'Label74
        '
        Me.Label74.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(8, 656)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(152, 16)
        Me.Label74.TabIndex = 246
        Me.Label74.Text = "18. Payable On Delivery"
        '
        'PayableDel
        '
        Me.PayableDel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PayableDel.Location = New System.Drawing.Point(160, 656)
        Me.PayableDel.MaxLength = 10
        Me.PayableDel.Name = "PayableDel"
        Me.PayableDel.Size = New System.Drawing.Size(64, 20)
        Me.PayableDel.TabIndex = 29
        Me.PayableDel.Text = ""
        Me.PayableDel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label73
        '
        Me.Label73.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(8, 612)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(72, 16)
        Me.Label73.TabIndex = 244
        Me.Label73.Text = "17. Deposit:"
        '
        'InsCost
        '
        Me.InsCost.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InsCost.Location = New System.Drawing.Point(160, 720)
        Me.InsCost.MaxLength = 10
        Me.InsCost.Name = "InsCost"
        Me.InsCost.Size = New System.Drawing.Size(64, 20)
        Me.InsCost.TabIndex = 34
        Me.InsCost.Text = ""
        Me.InsCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CreditCard
        '
        Me.CreditCard.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CreditCard.Location = New System.Drawing.Point(80, 624)
        Me.CreditCard.Name = "CreditCard"
        Me.CreditCard.Size = New System.Drawing.Size(88, 24)
        Me.CreditCard.TabIndex = 27
        Me.CreditCard.Text = "Credit Card"
        '
        'Cheque
        '
        Me.Cheque.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cheque.Location = New System.Drawing.Point(16, 624)
        Me.Cheque.Name = "Cheque"
        Me.Cheque.Size = New System.Drawing.Size(64, 24)
        Me.Cheque.TabIndex = 26
        Me.Cheque.Text = "Cheque"
        '
        'Cash
        '
        Me.Cash.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cash.Location = New System.Drawing.Point(80, 608)
        Me.Cash.Name = "Cash"
        Me.Cash.Size = New System.Drawing.Size(56, 24)
        Me.Cash.TabIndex = 25
        Me.Cash.Text = "Cash"
        '
        'Label72
        '
        Me.Label72.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(8, 588)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(96, 16)
        Me.Label72.TabIndex = 239
        Me.Label72.Text = "16. Balance Due"
        '
        'BalanceDue
        '
        Me.BalanceDue.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BalanceDue.Location = New System.Drawing.Point(160, 584)
        Me.BalanceDue.MaxLength = 10
        Me.BalanceDue.Name = "BalanceDue"
        Me.BalanceDue.ReadOnly = True
        Me.BalanceDue.Size = New System.Drawing.Size(64, 20)
        Me.BalanceDue.TabIndex = 24
        Me.BalanceDue.Text = ""
        Me.BalanceDue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label70
        '
        Me.Label70.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(16, 552)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(128, 12)
        Me.Label70.TabIndex = 237
        Me.Label70.Text = "GST/HST Registrants Only"
        '
        'Label71
        '
        Me.Label71.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(8, 564)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(136, 28)
        Me.Label71.TabIndex = 236
        Me.Label71.Text = "15. GST/HST Payable On Trade-In"
        '
        'Label69
        '
        Me.Label69.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(8, 532)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(152, 16)
        Me.Label69.TabIndex = 234
        Me.Label69.Text = "14. Payout Lien On Trade-In"
        '
        'PayoutLien
        '
        Me.PayoutLien.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PayoutLien.Location = New System.Drawing.Point(160, 528)
        Me.PayoutLien.MaxLength = 10
        Me.PayoutLien.Name = "PayoutLien"
        Me.PayoutLien.Size = New System.Drawing.Size(64, 20)
        Me.PayoutLien.TabIndex = 22
        Me.PayoutLien.Text = ""
        Me.PayoutLien.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label68
        '
        Me.Label68.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(8, 484)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(112, 16)
        Me.Label68.TabIndex = 232
        Me.Label68.Text = "13. Gasoline"
        '
        'Gas
        '
        Me.Gas.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gas.Location = New System.Drawing.Point(160, 480)
        Me.Gas.MaxLength = 10
        Me.Gas.Name = "Gas"
        Me.Gas.Size = New System.Drawing.Size(64, 20)
        Me.Gas.TabIndex = 20
        Me.Gas.Text = ""
        Me.Gas.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label67
        '
        Me.Label67.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(8, 436)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(128, 16)
        Me.Label67.TabIndex = 230
        Me.Label67.Text = "12. Licence Fee"
        '
        'LicenceFee
        '
        Me.LicenceFee.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LicenceFee.Location = New System.Drawing.Point(160, 432)
        Me.LicenceFee.MaxLength = 10
        Me.LicenceFee.Name = "LicenceFee"
        Me.LicenceFee.Size = New System.Drawing.Size(64, 20)
        Me.LicenceFee.TabIndex = 18
        Me.LicenceFee.Text = ""
        Me.LicenceFee.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label66
        '
        Me.Label66.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(16, 368)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(128, 12)
        Me.Label66.TabIndex = 228
        Me.Label66.Text = "GST/HST Registrants Only"
        '
        'Label65
        '
        Me.Label65.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(8, 380)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(176, 16)
        Me.Label65.TabIndex = 227
        Me.Label65.Text = "10. GST/HST On Sub-Total (6)"
        '
        'Label64
        '
        Me.Label64.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(8, 348)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(152, 16)
        Me.Label64.TabIndex = 225
        Me.Label64.Text = "9. PST On Net Difference"
        '
        'PSTNetDiff
        '
        Me.PSTNetDiff.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PSTNetDiff.Location = New System.Drawing.Point(160, 344)
        Me.PSTNetDiff.MaxLength = 10
        Me.PSTNetDiff.Name = "PSTNetDiff"
        Me.PSTNetDiff.ReadOnly = True
        Me.PSTNetDiff.Size = New System.Drawing.Size(64, 20)
        Me.PSTNetDiff.TabIndex = 15
        Me.PSTNetDiff.Text = ""
        Me.PSTNetDiff.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label63
        '
        Me.Label63.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(8, 324)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(120, 16)
        Me.Label63.TabIndex = 223
        Me.Label63.Text = "8. Net Difference"
        '
        'NetDiff
        '
        Me.NetDiff.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NetDiff.Location = New System.Drawing.Point(160, 320)
        Me.NetDiff.MaxLength = 10
        Me.NetDiff.Name = "NetDiff"
        Me.NetDiff.ReadOnly = True
        Me.NetDiff.Size = New System.Drawing.Size(64, 20)
        Me.NetDiff.TabIndex = 14
        Me.NetDiff.Text = ""
        Me.NetDiff.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label62
        '
        Me.Label62.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(8, 300)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(152, 16)
        Me.Label62.TabIndex = 221
        Me.Label62.Text = "7. Trade-In Allowance (if any)"
        '
        'TradeIn
        '
        Me.TradeIn.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TradeIn.Location = New System.Drawing.Point(160, 296)
        Me.TradeIn.MaxLength = 10
        Me.TradeIn.Name = "TradeIn"
        Me.TradeIn.Size = New System.Drawing.Size(64, 20)
        Me.TradeIn.TabIndex = 13
        Me.TradeIn.Text = ""
        Me.TradeIn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label60
        '
        Me.Label60.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(16, 400)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(136, 12)
        Me.Label60.TabIndex = 219
        Me.Label60.Text = "GST/HST Non-Registrants Only"
        '
        'Label61
        '
        Me.Label61.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(8, 412)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(168, 16)
        Me.Label61.TabIndex = 218
        Me.Label61.Text = "11. GST/HST On Net Difference"
        '
        'Label59
        '
        Me.Label59.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(16, 264)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(120, 12)
        Me.Label59.TabIndex = 216
        Me.Label59.Text = "GST/HST Registrants Only"
        '
        'Label58
        '
        Me.Label58.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(8, 276)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(168, 16)
        Me.Label58.TabIndex = 215
        Me.Label58.Text = "6. Sub-Total GST/HST Taxable"
        '
        'Label57
        '
        Me.Label57.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(8, 216)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(16, 16)
        Me.Label57.TabIndex = 213
        Me.Label57.Text = "5."
        '
        'Extra2
        '
        Me.Extra2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Extra2.Location = New System.Drawing.Point(160, 216)
        Me.Extra2.MaxLength = 10
        Me.Extra2.Name = "Extra2"
        Me.Extra2.Size = New System.Drawing.Size(64, 20)
        Me.Extra2.TabIndex = 10
        Me.Extra2.Text = ""
        Me.Extra2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label56
        '
        Me.Label56.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(8, 196)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(144, 16)
        Me.Label56.TabIndex = 211
        Me.Label56.Text = "4. Administration Fee"
        '
        'AdminFee
        '
        Me.AdminFee.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AdminFee.Location = New System.Drawing.Point(160, 192)
        Me.AdminFee.MaxLength = 10
        Me.AdminFee.Name = "AdminFee"
        Me.AdminFee.Size = New System.Drawing.Size(64, 20)
        Me.AdminFee.TabIndex = 8
        Me.AdminFee.Text = ""
        Me.AdminFee.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label55
        '
        Me.Label55.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(8, 144)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(16, 16)
        Me.Label55.TabIndex = 209
        Me.Label55.Text = "3."
        '
        'Extra1
        '
        Me.Extra1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Extra1.Location = New System.Drawing.Point(160, 144)
        Me.Extra1.MaxLength = 10
        Me.Extra1.Name = "Extra1"
        Me.Extra1.Size = New System.Drawing.Size(64, 20)
        Me.Extra1.TabIndex = 6
        Me.Extra1.Text = ""
        Me.Extra1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label53
        '
        Me.Label53.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(8, 100)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(144, 16)
        Me.Label53.TabIndex = 207
        Me.Label53.Text = "2. Third Party Warranty"
        '
        'Warr
        '
        Me.Warr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Warr.Location = New System.Drawing.Point(160, 96)
        Me.Warr.MaxLength = 10
        Me.Warr.Name = "Warr"
        Me.Warr.Size = New System.Drawing.Size(64, 20)
        Me.Warr.TabIndex = 3
        Me.Warr.Text = ""
        Me.Warr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        Me.SellingPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'WarrCost
        '
        Me.WarrCost.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WarrCost.Location = New System.Drawing.Point(160, 120)
        Me.WarrCost.MaxLength = 10
        Me.WarrCost.Name = "WarrCost"
        Me.WarrCost.Size = New System.Drawing.Size(64, 20)
        Me.WarrCost.TabIndex = 4
        Me.WarrCost.Text = ""
        Me.WarrCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label92
        '
        Me.Label92.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.Location = New System.Drawing.Point(-80, -136)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(80, 84)
        Me.Label92.TabIndex = 212
        Me.Label92.Text = "3."
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(-64, -136)
        Me.TextBox1.MaxLength = 20
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(128, 20)
        Me.TextBox1.TabIndex = 210
        Me.TextBox1.Text = ""
        '
        'Label94
        '
        Me.Label94.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.Location = New System.Drawing.Point(48, 124)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(104, 16)
        Me.Label94.TabIndex = 282
        Me.Label94.Text = "Warranty Cost"
        '
        'Label93
        '
        Me.Label93.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.Location = New System.Drawing.Point(48, 724)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(104, 16)
        Me.Label93.TabIndex = 256
        Me.Label93.Text = "Insurance Cost"
        '
        'Label95
        '
        Me.Label95.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.Location = New System.Drawing.Point(48, 172)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(104, 16)
        Me.Label95.TabIndex = 284
        Me.Label95.Text = "Cost"
        '
        'ExtraCost1
        '
        Me.ExtraCost1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExtraCost1.Location = New System.Drawing.Point(160, 168)
    End Sub

End Class
