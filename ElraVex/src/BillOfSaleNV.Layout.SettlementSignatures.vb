Partial Public Class BillOfSaleNV
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'PolicyNo
        '
        Me.PolicyNo.TabIndex = 1
        Me.PolicyNo.Text = ""
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(16, 72)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(120, 16)
        Me.Label38.TabIndex = 188
        Me.Label38.Text = "Policy No."
        '
        'InsAgent
        '
        Me.InsAgent.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InsAgent.Location = New System.Drawing.Point(16, 136)
        Me.InsAgent.MaxLength = 255
        Me.InsAgent.Name = "InsAgent"
        Me.InsAgent.Size = New System.Drawing.Size(176, 20)
        Me.InsAgent.TabIndex = 3
        Me.InsAgent.Text = ""
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(16, 120)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(112, 16)
        Me.Label39.TabIndex = 186
        Me.Label39.Text = "Name of Agent"
        '
        'InsName
        '
        Me.InsName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InsName.Location = New System.Drawing.Point(16, 48)
        Me.InsName.MaxLength = 255
        Me.InsName.Name = "InsName"
        Me.InsName.Size = New System.Drawing.Size(336, 20)
        Me.InsName.TabIndex = 0
        Me.InsName.Text = ""
        '
        'Label40
        '
        Me.Label40.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(16, 32)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(208, 16)
        Me.Label40.TabIndex = 76
        Me.Label40.Text = "Name of Insurance Company"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label135)
        Me.GroupBox5.Controls.Add(Me.Comments)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(16, 416)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(336, 176)
        Me.GroupBox5.TabIndex = 116
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Comments"
        '
        'Label135
        '
        Me.Label135.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label135.Location = New System.Drawing.Point(8, 16)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(312, 40)
        Me.Label135.TabIndex = 1
        Me.Label135.Text = "Identify any items, inducements or specific repairs included in the sale price an" & _
        "d indicate retail value of items or inducements."
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Comments
        '
        Me.Comments.AcceptsReturn = True
        Me.Comments.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Comments.Location = New System.Drawing.Point(8, 64)
        Me.Comments.MaxLength = 10000
        Me.Comments.Multiline = True
        Me.Comments.Name = "Comments"
        Me.Comments.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Comments.Size = New System.Drawing.Size(312, 104)
        Me.Comments.TabIndex = 0
        Me.Comments.Text = ""
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.CAMVAPNo)
        Me.GroupBox11.Controls.Add(Me.CAMVAPYes)
        Me.GroupBox11.Controls.Add(Me.Label2)
        Me.GroupBox11.Location = New System.Drawing.Point(16, 592)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(336, 56)
        Me.GroupBox11.TabIndex = 117
        Me.GroupBox11.TabStop = False
        '
        'CAMVAPNo
        '
        Me.CAMVAPNo.Location = New System.Drawing.Point(240, 32)
        Me.CAMVAPNo.Name = "CAMVAPNo"
        Me.CAMVAPNo.Size = New System.Drawing.Size(48, 16)
        Me.CAMVAPNo.TabIndex = 1
        Me.CAMVAPNo.Text = "No"
        '
        'CAMVAPYes
        '
        Me.CAMVAPYes.Location = New System.Drawing.Point(240, 16)
        Me.CAMVAPYes.Name = "CAMVAPYes"
        Me.CAMVAPYes.Size = New System.Drawing.Size(48, 16)
        Me.CAMVAPYes.TabIndex = 0
        Me.CAMVAPYes.Text = "Yes"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(232, 32)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Manufacturer Participates in Canadian Motor Vehicle Arbitration Plan (CAMVAP)"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.AcceptDate)
        Me.GroupBox6.Controls.Add(Me.Label31)
        Me.GroupBox6.Controls.Add(Me.Title)
        Me.GroupBox6.Controls.Add(Me.Label45)
        Me.GroupBox6.Controls.Add(Me.AcceptorRegNo)
        Me.GroupBox6.Controls.Add(Me.NameOfficial)
        Me.GroupBox6.Controls.Add(Me.Label44)
        Me.GroupBox6.Controls.Add(Me.DealerRegNo)
        Me.GroupBox6.Controls.Add(Me.Label47)
        Me.GroupBox6.Controls.Add(Me.Label43)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(16, 648)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(336, 152)
        Me.GroupBox6.TabIndex = 118
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Vendor's Acceptance"
        '
        'AcceptDate
        '
        Me.AcceptDate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AcceptDate.Location = New System.Drawing.Point(8, 120)
        Me.AcceptDate.MaxLength = 255
        Me.AcceptDate.Name = "AcceptDate"
        Me.AcceptDate.Size = New System.Drawing.Size(144, 20)
        Me.AcceptDate.TabIndex = 4
        Me.AcceptDate.Text = ""
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(8, 104)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(48, 16)
        Me.Label31.TabIndex = 214
        Me.Label31.Text = "Date"
        '
        'Title
        '
        Me.Title.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Title.Location = New System.Drawing.Point(160, 80)
        Me.Title.MaxLength = 255
        Me.Title.Name = "Title"
        Me.Title.Size = New System.Drawing.Size(160, 20)
        Me.Title.TabIndex = 3
        Me.Title.Text = ""
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(160, 64)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(56, 16)
        Me.Label45.TabIndex = 212
        Me.Label45.Text = "Title"
        '
        'AcceptorRegNo
        '
        Me.AcceptorRegNo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AcceptorRegNo.Location = New System.Drawing.Point(8, 80)
        Me.AcceptorRegNo.MaxLength = 255
        Me.AcceptorRegNo.Name = "AcceptorRegNo"
        Me.AcceptorRegNo.Size = New System.Drawing.Size(144, 20)
        Me.AcceptorRegNo.TabIndex = 2
        Me.AcceptorRegNo.Text = ""
        '
        'NameOfficial
        '
        Me.NameOfficial.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameOfficial.Location = New System.Drawing.Point(160, 40)
        Me.NameOfficial.MaxLength = 255
        Me.NameOfficial.Name = "NameOfficial"
        Me.NameOfficial.Size = New System.Drawing.Size(160, 20)
        Me.NameOfficial.TabIndex = 1
        Me.NameOfficial.Text = ""
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(160, 24)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(104, 16)
        Me.Label44.TabIndex = 208
        Me.Label44.Text = "Name of Official"
        '
        'DealerRegNo
        '
        Me.DealerRegNo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DealerRegNo.Location = New System.Drawing.Point(8, 40)
        Me.DealerRegNo.MaxLength = 255
        Me.DealerRegNo.Name = "DealerRegNo"
        Me.DealerRegNo.Size = New System.Drawing.Size(144, 20)
        Me.DealerRegNo.TabIndex = 0
        Me.DealerRegNo.Text = ""
        '
        'Label47
        '
        Me.Label47.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(8, 24)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(128, 16)
        Me.Label47.TabIndex = 75
        Me.Label47.Text = "Dealer Registration No."
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(8, 64)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(141, 16)
        Me.Label43.TabIndex = 210
        Me.Label43.Text = "Acceptor's Registration No."
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.Label90)
        Me.GroupBox17.Controls.Add(Me.SalespersonName)
        Me.GroupBox17.Controls.Add(Me.Label89)
        Me.GroupBox17.Controls.Add(Me.RegNo)
        Me.GroupBox17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox17.Location = New System.Drawing.Point(16, 800)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(336, 120)
        Me.GroupBox17.TabIndex = 119
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Salesperson Signature"
        '
        'Label90
        '
        Me.Label90.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.Location = New System.Drawing.Point(24, 24)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(112, 16)
        Me.Label90.TabIndex = 280
        Me.Label90.Text = "Salesperson Name"
        '
        'SalespersonName
        '
        Me.SalespersonName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SalespersonName.Location = New System.Drawing.Point(24, 40)
        Me.SalespersonName.MaxLength = 255
        Me.SalespersonName.Name = "SalespersonName"
        Me.SalespersonName.Size = New System.Drawing.Size(208, 20)
        Me.SalespersonName.TabIndex = 0
        Me.SalespersonName.Text = ""
        '
        'Label89
        '
        Me.Label89.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.Location = New System.Drawing.Point(24, 72)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(112, 16)
        Me.Label89.TabIndex = 278
        Me.Label89.Text = "Registration No."
        '
        'RegNo
        '
        Me.RegNo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RegNo.Location = New System.Drawing.Point(24, 88)
        Me.RegNo.MaxLength = 50
        Me.RegNo.Name = "RegNo"
        Me.RegNo.Size = New System.Drawing.Size(208, 20)
        Me.RegNo.TabIndex = 1
        Me.RegNo.Text = ""
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.GSTNetDiff)
        Me.GroupBox9.Controls.Add(Me.GSTSubtotal)
        Me.GroupBox9.Controls.Add(Me.Subtotal)
        Me.GroupBox9.Controls.Add(Me.Expenses)
        Me.GroupBox9.Controls.Add(Me.Label104)
        Me.GroupBox9.Controls.Add(Me.Cost)
        Me.GroupBox9.Controls.Add(Me.Label103)
        Me.GroupBox9.Controls.Add(Me.LicCost)
        Me.GroupBox9.Controls.Add(Me.Label102)
        Me.GroupBox9.Controls.Add(Me.Reserve)
        Me.GroupBox9.Controls.Add(Me.Label101)
        Me.GroupBox9.Controls.Add(Me.GasCost)
        Me.GroupBox9.Controls.Add(Me.Label100)
        Me.GroupBox9.Controls.Add(Me.Bank)
        Me.GroupBox9.Controls.Add(Me.Label98)
        Me.GroupBox9.Controls.Add(Me.ExtraCost2)
        Me.GroupBox9.Controls.Add(Me.Label99)
        Me.GroupBox9.Controls.Add(Me.Deposit)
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
        Me.GroupBox9.Controls.Add(Me.Insurance)
        Me.GroupBox9.Controls.Add(Me.Label75)
        Me.GroupBox9.Controls.Add(Me.Label74)
        Me.GroupBox9.Controls.Add(Me.PayableDel)
        Me.GroupBox9.Controls.Add(Me.Label73)
        Me.GroupBox9.Controls.Add(Me.InsCost)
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
        Me.GroupBox9.Controls.Add(Me.Extra2)
        Me.GroupBox9.Controls.Add(Me.Label56)
        Me.GroupBox9.Controls.Add(Me.AdminFee)
        Me.GroupBox9.Controls.Add(Me.Label55)
        Me.GroupBox9.Controls.Add(Me.Extra1)
        Me.GroupBox9.Controls.Add(Me.Label53)
        Me.GroupBox9.Controls.Add(Me.Warr)
        Me.GroupBox9.Controls.Add(Me.Label54)
        Me.GroupBox9.Controls.Add(Me.SellingPrice)
        Me.GroupBox9.Controls.Add(Me.WarrCost)
        Me.GroupBox9.Controls.Add(Me.Label92)
        Me.GroupBox9.Controls.Add(Me.TextBox1)
        Me.GroupBox9.Controls.Add(Me.Label94)
        Me.GroupBox9.Controls.Add(Me.Label93)
        Me.GroupBox9.Controls.Add(Me.Label95)
        Me.GroupBox9.Controls.Add(Me.ExtraCost1)
        Me.GroupBox9.Controls.Add(Me.Label97)
        Me.GroupBox9.Controls.Add(Me.LossInc)
        Me.GroupBox9.Controls.Add(Me.Accident)
        Me.GroupBox9.Controls.Add(Me.Life)
        Me.GroupBox9.Controls.Add(Me.Label76)
        Me.GroupBox9.Controls.Add(Me.Label111)
        Me.GroupBox9.Controls.Add(Me.Rebate)
        Me.GroupBox9.Controls.Add(Me.Label3)
        Me.GroupBox9.Controls.Add(Me.Freight)
        Me.GroupBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(632, 56)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(232, 984)
        Me.GroupBox9.TabIndex = 120
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Terms of Settlement"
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
        Me.Expenses.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.Cost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.LicCost.Location = New System.Drawing.Point(160, 486)
        Me.LicCost.MaxLength = 10
        Me.LicCost.Name = "LicCost"
        Me.LicCost.Size = New System.Drawing.Size(64, 20)
        Me.LicCost.TabIndex = 19
        Me.LicCost.Text = ""
        Me.LicCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label102
        '
        Me.Label102.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.Location = New System.Drawing.Point(48, 488)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(88, 16)
        Me.Label102.TabIndex = 293
        Me.Label102.Text = "Licence Cost"
        '
        'Reserve
        '
        Me.Reserve.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reserve.Location = New System.Drawing.Point(160, 928)
        Me.Reserve.MaxLength = 10
        Me.Reserve.Name = "Reserve"
        Me.Reserve.Size = New System.Drawing.Size(64, 20)
        Me.Reserve.TabIndex = 42
        Me.Reserve.Text = ""
        Me.Reserve.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label101
        '
        Me.Label101.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.Location = New System.Drawing.Point(48, 932)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(64, 16)
        Me.Label101.TabIndex = 291
        Me.Label101.Text = "Reserve"
        '
        'GasCost
        '
        Me.GasCost.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GasCost.Location = New System.Drawing.Point(160, 534)
        Me.GasCost.MaxLength = 10
        Me.GasCost.Name = "GasCost"
        Me.GasCost.Size = New System.Drawing.Size(64, 20)
        Me.GasCost.TabIndex = 21
        Me.GasCost.Text = ""
        Me.GasCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label100
        '
        Me.Label100.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.Location = New System.Drawing.Point(48, 536)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(96, 16)
        Me.Label100.TabIndex = 289
        Me.Label100.Text = "Gasoline Cost"
        '
        'Bank
        '
        Me.Bank.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bank.Location = New System.Drawing.Point(160, 904)
        Me.Bank.MaxLength = 10
        Me.Bank.Name = "Bank"
        Me.Bank.Size = New System.Drawing.Size(64, 20)
        Me.Bank.TabIndex = 41
        Me.Bank.Text = ""
        Me.Bank.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label98
        '
        Me.Label98.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.Location = New System.Drawing.Point(48, 908)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(56, 16)
        Me.Label98.TabIndex = 287
        Me.Label98.Text = "Bank"
        '
        'ExtraCost2
        '
        Me.ExtraCost2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExtraCost2.Location = New System.Drawing.Point(160, 266)
        Me.ExtraCost2.MaxLength = 10
        Me.ExtraCost2.Name = "ExtraCost2"
        Me.ExtraCost2.Size = New System.Drawing.Size(64, 20)
        Me.ExtraCost2.TabIndex = 11
        Me.ExtraCost2.Text = ""
        Me.ExtraCost2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label99
        '
        Me.Label99.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.Location = New System.Drawing.Point(48, 268)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(104, 16)
        Me.Label99.TabIndex = 285
        Me.Label99.Text = "Cost"
        '
        'Deposit
        '
        Me.Deposit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Deposit.Location = New System.Drawing.Point(160, 664)
        Me.Deposit.MaxLength = 10
        Me.Deposit.Name = "Deposit"
        Me.Deposit.Size = New System.Drawing.Size(64, 20)
        Me.Deposit.TabIndex = 28
        Me.Deposit.Text = ""
        Me.Deposit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ExtraDescr2
        '
        Me.ExtraDescr2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExtraDescr2.Location = New System.Drawing.Point(24, 242)
        Me.ExtraDescr2.MaxLength = 20
        Me.ExtraDescr2.Name = "ExtraDescr2"
        Me.ExtraDescr2.Size = New System.Drawing.Size(128, 20)
        Me.ExtraDescr2.TabIndex = 9
        Me.ExtraDescr2.Text = ""
        '
        'ExtraDescr1
        '
        Me.ExtraDescr1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExtraDescr1.Location = New System.Drawing.Point(24, 168)
        Me.ExtraDescr1.MaxLength = 20
        Me.ExtraDescr1.Name = "ExtraDescr1"
        Me.ExtraDescr1.Size = New System.Drawing.Size(128, 20)
        Me.ExtraDescr1.TabIndex = 5
        Me.ExtraDescr1.Text = ""
        '
        'Label84
        '
        Me.Label84.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label84.Location = New System.Drawing.Point(144, 882)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(16, 16)
        Me.Label84.TabIndex = 265
        Me.Label84.Text = "%"
        '
        'BorrowRate
        '
        Me.BorrowRate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BorrowRate.Location = New System.Drawing.Point(108, 880)
        Me.BorrowRate.MaxLength = 5
        Me.BorrowRate.Name = "BorrowRate"
        Me.BorrowRate.Size = New System.Drawing.Size(38, 20)
        Me.BorrowRate.TabIndex = 39
        Me.BorrowRate.Text = ""
        '
        'Label82
        '
        Me.Label82.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(8, 956)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(128, 16)
        Me.Label82.TabIndex = 266
        Me.Label82.Text = "Total Balance Due"
        '
        'Total
        '
        Me.Total.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Total.Location = New System.Drawing.Point(160, 954)
        Me.Total.MaxLength = 10
        Me.Total.Name = "Total"
        Me.Total.Size = New System.Drawing.Size(64, 20)
        Me.Total.TabIndex = 43
        Me.Total.Text = ""
        Me.Total.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label83
        '
        Me.Label83.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(8, 881)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(152, 16)
        Me.Label83.TabIndex = 264
        Me.Label83.Text = "26. Borrowing Cost"
        '
        'BorrowCost
        '
        Me.BorrowCost.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BorrowCost.Location = New System.Drawing.Point(160, 880)
        Me.BorrowCost.MaxLength = 10
        Me.BorrowCost.Name = "BorrowCost"
        Me.BorrowCost.Size = New System.Drawing.Size(64, 20)
        Me.BorrowCost.TabIndex = 40
        Me.BorrowCost.Text = ""
        Me.BorrowCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label81
        '
        Me.Label81.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(8, 864)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(144, 16)
        Me.Label81.TabIndex = 262
        Me.Label81.Text = "      Be Financed"
        '
        'Label80
        '
        Me.Label80.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(8, 853)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(128, 16)
        Me.Label80.TabIndex = 261
        Me.Label80.Text = "25. Net Amount To"
        '
        'NetAmount
        '
        Me.NetAmount.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NetAmount.Location = New System.Drawing.Point(160, 856)
        Me.NetAmount.MaxLength = 10
        Me.NetAmount.Name = "NetAmount"
        Me.NetAmount.ReadOnly = True
        Me.NetAmount.Size = New System.Drawing.Size(64, 20)
        Me.NetAmount.TabIndex = 38
        Me.NetAmount.Text = ""
        Me.NetAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label79
        '
        Me.Label79.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(8, 837)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(136, 16)
        Me.Label79.TabIndex = 259
        Me.Label79.Text = "      Subject to Approval"
        '
        'Label78
        '
        Me.Label78.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(8, 826)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(144, 16)
        Me.Label78.TabIndex = 258
        Me.Label78.Text = "24. Balance Financed"
        '
        'BalanceFinanced
        '
        Me.BalanceFinanced.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BalanceFinanced.Location = New System.Drawing.Point(160, 832)
        Me.BalanceFinanced.MaxLength = 10
        Me.BalanceFinanced.Name = "BalanceFinanced"
        Me.BalanceFinanced.ReadOnly = True
        Me.BalanceFinanced.Size = New System.Drawing.Size(64, 20)
        Me.BalanceFinanced.TabIndex = 37
        Me.BalanceFinanced.Text = ""
        Me.BalanceFinanced.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label77
        '
        Me.Label77.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(8, 808)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(136, 16)
        Me.Label77.TabIndex = 256
        Me.Label77.Text = "23. Lien Registration Fee"
        '
        'LienRegFee
        '
        Me.LienRegFee.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LienRegFee.Location = New System.Drawing.Point(160, 808)
        Me.LienRegFee.MaxLength = 10
        Me.LienRegFee.Name = "LienRegFee"
        Me.LienRegFee.Size = New System.Drawing.Size(64, 20)
        Me.LienRegFee.TabIndex = 36
        Me.LienRegFee.Text = ""
        Me.LienRegFee.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 784)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 16)
        Me.Label4.TabIndex = 254
        Me.Label4.Text = "22. PST On Insurance"
        '
        'PSTInsur
        '
        Me.PSTInsur.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PSTInsur.Location = New System.Drawing.Point(160, 784)
        Me.PSTInsur.MaxLength = 10
        Me.PSTInsur.Name = "PSTInsur"
        Me.PSTInsur.ReadOnly = True
        Me.PSTInsur.Size = New System.Drawing.Size(64, 20)
        Me.PSTInsur.TabIndex = 35
        Me.PSTInsur.Text = ""
        Me.PSTInsur.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Insurance
        '
        Me.Insurance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Insurance.Location = New System.Drawing.Point(160, 728)
        Me.Insurance.MaxLength = 10
        Me.Insurance.Name = "Insurance"
        Me.Insurance.Size = New System.Drawing.Size(64, 20)
        Me.Insurance.TabIndex = 33
        Me.Insurance.Text = ""
        Me.Insurance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label75
        '
        Me.Label75.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(32, 708)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(112, 12)
        Me.Label75.TabIndex = 247
        Me.Label75.Text = "(Certified Funds Only)"
        '
        'Label74
        '
        Me.Label74.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(8, 694)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(152, 16)
        Me.Label74.TabIndex = 246
        Me.Label74.Text = "20. Payable On Delivery"
        '
        'PayableDel
        '
        Me.PayableDel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PayableDel.Location = New System.Drawing.Point(160, 696)
        Me.PayableDel.MaxLength = 10
        Me.PayableDel.Name = "PayableDel"
        Me.PayableDel.Size = New System.Drawing.Size(64, 20)
        Me.PayableDel.TabIndex = 29
        Me.PayableDel.Text = ""
        Me.PayableDel.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label73
        '
        Me.Label73.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(8, 659)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(72, 16)
        Me.Label73.TabIndex = 244
        Me.Label73.Text = "19. Deposit:"
        '
        'InsCost
        '
        Me.InsCost.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InsCost.Location = New System.Drawing.Point(160, 760)
        Me.InsCost.MaxLength = 10
        Me.InsCost.Name = "InsCost"
    End Sub

End Class
