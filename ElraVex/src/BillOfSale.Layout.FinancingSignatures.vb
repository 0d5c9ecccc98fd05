Partial Public Class BillOfSale
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(BillOfSale))
        '
        'Label7
        '
        Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label7.Location = New System.Drawing.Point(192, 176)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(200, 16)
        Label7.TabIndex = 203
        Label7.Text = "GST/HST Registrant/Registration No."
        '
        'GSTNonReg
        '
        GSTNonReg.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GSTNonReg.Location = New System.Drawing.Point(16, 184)
        GSTNonReg.Name = "GSTNonReg"
        GSTNonReg.Size = New System.Drawing.Size(168, 32)
        GSTNonReg.TabIndex = 9
        GSTNonReg.Text = "GST/HST Non-Registrant"
        '
        'tempLabel
        '
        tempLabel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tempLabel.Location = New System.Drawing.Point(16, 120)
        tempLabel.Name = "tempLabel"
        tempLabel.Size = New System.Drawing.Size(208, 16)
        tempLabel.TabIndex = 200
        tempLabel.Text = "Exact distance the vehicle has travelled"
        '
        'tVIN
        '
        tVIN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tVIN.Location = New System.Drawing.Point(224, 88)
        tVIN.MaxLength = 17
        tVIN.Name = "tVIN"
        tVIN.Size = New System.Drawing.Size(288, 20)
        tVIN.TabIndex = 5
        tVIN.Text = ""
        '
        'Label29
        '
        Label29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label29.Location = New System.Drawing.Point(232, 72)
        Label29.Name = "Label29"
        Label29.Size = New System.Drawing.Size(64, 16)
        Label29.TabIndex = 188
        Label29.Text = "VIN #"
        '
        'tColour
        '
        tColour.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tColour.Location = New System.Drawing.Point(16, 88)
        tColour.MaxLength = 255
        tColour.Name = "tColour"
        tColour.Size = New System.Drawing.Size(200, 20)
        tColour.TabIndex = 4
        tColour.Text = ""
        '
        'Label30
        '
        Label30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label30.Location = New System.Drawing.Point(16, 72)
        Label30.Name = "Label30"
        Label30.Size = New System.Drawing.Size(56, 16)
        Label30.TabIndex = 186
        Label30.Text = "Colour"
        '
        'tModel
        '
        tModel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tModel.Location = New System.Drawing.Point(224, 48)
        tModel.MaxLength = 255
        tModel.Name = "tModel"
        tModel.Size = New System.Drawing.Size(160, 20)
        tModel.TabIndex = 2
        tModel.Text = ""
        '
        'Label33
        '
        Label33.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label33.Location = New System.Drawing.Point(232, 32)
        Label33.Name = "Label33"
        Label33.Size = New System.Drawing.Size(56, 16)
        Label33.TabIndex = 76
        Label33.Text = "Model"
        '
        'tMake
        '
        tMake.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tMake.Location = New System.Drawing.Point(112, 48)
        tMake.MaxLength = 255
        tMake.Name = "tMake"
        tMake.Size = New System.Drawing.Size(104, 20)
        tMake.TabIndex = 1
        tMake.Text = ""
        '
        'Label34
        '
        Label34.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label34.Location = New System.Drawing.Point(128, 32)
        Label34.Name = "Label34"
        Label34.Size = New System.Drawing.Size(56, 16)
        Label34.TabIndex = 69
        Label34.Text = "Make"
        '
        'tYear
        '
        tYear.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tYear.Location = New System.Drawing.Point(16, 48)
        tYear.MaxLength = 4
        tYear.Name = "tYear"
        tYear.Size = New System.Drawing.Size(80, 20)
        tYear.TabIndex = 0
        tYear.Text = ""
        '
        'Label35
        '
        Label35.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label35.Location = New System.Drawing.Point(16, 32)
        Label35.Name = "Label35"
        Label35.Size = New System.Drawing.Size(64, 16)
        Label35.TabIndex = 75
        Label35.Text = "Year"
        '
        'tTrimLevel
        '
        tTrimLevel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tTrimLevel.Location = New System.Drawing.Point(392, 48)
        tTrimLevel.MaxLength = 255
        tTrimLevel.Name = "tTrimLevel"
        tTrimLevel.Size = New System.Drawing.Size(120, 20)
        tTrimLevel.TabIndex = 3
        tTrimLevel.Text = ""
        '
        'Label132
        '
        Label132.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label132.Location = New System.Drawing.Point(392, 32)
        Label132.Name = "Label132"
        Label132.Size = New System.Drawing.Size(88, 16)
        Label132.TabIndex = 76
        Label132.Text = "Trim Level"
        '
        'tOdometer
        '
        tOdometer.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tOdometer.Location = New System.Drawing.Point(16, 136)
        tOdometer.MaxLength = 255
        tOdometer.Name = "tOdometer"
        tOdometer.Size = New System.Drawing.Size(200, 20)
        tOdometer.TabIndex = 6
        tOdometer.Text = ""
        '
        'Label133
        '
        Label133.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label133.Location = New System.Drawing.Point(314, 126)
        Label133.Name = "Label133"
        Label133.Size = New System.Drawing.Size(128, 32)
        Label133.TabIndex = 200
        Label133.Text = "Is there a lien against this vehicle?"
        '
        'GroupBox16
        '
        GroupBox16.Controls.Add(tLienYes)
        GroupBox16.Controls.Add(tLienNo)
        GroupBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox16.Location = New System.Drawing.Point(448, 112)
        GroupBox16.Name = "GroupBox16"
        GroupBox16.Size = New System.Drawing.Size(64, 48)
        GroupBox16.TabIndex = 8
        GroupBox16.TabStop = False
        '
        'tLienYes
        '
        tLienYes.Location = New System.Drawing.Point(8, 10)
        tLienYes.Name = "tLienYes"
        tLienYes.Size = New System.Drawing.Size(48, 16)
        tLienYes.TabIndex = 0
        tLienYes.Text = "Yes"
        '
        'tLienNo
        '
        tLienNo.Checked = True
        tLienNo.Location = New System.Drawing.Point(8, 26)
        tLienNo.Name = "tLienNo"
        tLienNo.Size = New System.Drawing.Size(40, 16)
        tLienNo.TabIndex = 1
        tLienNo.TabStop = True
        tLienNo.Text = "No"
        '
        'Label134
        '
        Label134.Font = New System.Drawing.Font("Arial", 10.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label134.Location = New System.Drawing.Point(392, 192)
        Label134.Name = "Label134"
        Label134.Size = New System.Drawing.Size(16, 16)
        Label134.TabIndex = 69
        Label134.Text = "$"
        Label134.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage6
        '
        TabPage6.Controls.Add(GroupBox13)
        TabPage6.Location = New System.Drawing.Point(4, 40)
        TabPage6.Name = "TabPage6"
        TabPage6.Size = New System.Drawing.Size(600, 324)
        TabPage6.TabIndex = 5
        TabPage6.Text = "Terms Of Financing"
        TabPage6.Visible = False
        '
        'GroupBox13
        '
        GroupBox13.Controls.Add(ButtonLoanCalculator)
        GroupBox13.Controls.Add(GroupBox14)
        GroupBox13.Controls.Add(Label120)
        GroupBox13.Controls.Add(Label93)
        GroupBox13.Controls.Add(CreditApproval)
        GroupBox13.Controls.Add(Label94)
        GroupBox13.Controls.Add(PaymentsStart)
        GroupBox13.Controls.Add(Label95)
        GroupBox13.Controls.Add(NoPayments)
        GroupBox13.Controls.Add(Label97)
        GroupBox13.Controls.Add(AmountPayments)
        GroupBox13.Controls.Add(Label121)
        GroupBox13.Location = New System.Drawing.Point(32, 16)
        GroupBox13.Name = "GroupBox13"
        GroupBox13.Size = New System.Drawing.Size(448, 248)
        GroupBox13.TabIndex = 0
        GroupBox13.TabStop = False
        GroupBox13.Text = "Terms of Financing"
        '
        'ButtonLoanCalculator
        '
        ButtonLoanCalculator.Location = New System.Drawing.Point(344, 40)
        ButtonLoanCalculator.Name = "ButtonLoanCalculator"
        ButtonLoanCalculator.Size = New System.Drawing.Size(80, 40)
        ButtonLoanCalculator.TabIndex = 2
        ButtonLoanCalculator.Text = "Loan Calculator"
        '
        'GroupBox14
        '
        GroupBox14.Controls.Add(FinIncentiveYes)
        GroupBox14.Controls.Add(FinIncentiveNo)
        GroupBox14.Location = New System.Drawing.Point(344, 184)
        GroupBox14.Name = "GroupBox14"
        GroupBox14.Size = New System.Drawing.Size(72, 56)
        GroupBox14.TabIndex = 5
        GroupBox14.TabStop = False
        '
        'FinIncentiveYes
        '
        FinIncentiveYes.Location = New System.Drawing.Point(8, 14)
        FinIncentiveYes.Name = "FinIncentiveYes"
        FinIncentiveYes.Size = New System.Drawing.Size(48, 16)
        FinIncentiveYes.TabIndex = 0
        FinIncentiveYes.Text = "Yes"
        '
        'FinIncentiveNo
        '
        FinIncentiveNo.Checked = True
        FinIncentiveNo.Location = New System.Drawing.Point(8, 33)
        FinIncentiveNo.Name = "FinIncentiveNo"
        FinIncentiveNo.Size = New System.Drawing.Size(56, 16)
        FinIncentiveNo.TabIndex = 1
        FinIncentiveNo.TabStop = True
        FinIncentiveNo.Text = "No"
        '
        'Label120
        '
        Label120.Location = New System.Drawing.Point(40, 144)
        Label120.Name = "Label120"
        Label120.Size = New System.Drawing.Size(384, 32)
        Label120.TabIndex = 277
        Label120.Text = "Customer has received the financing disclosure statement from the lending institut" & _
        "ion"
        '
        'Label93
        '
        Label93.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label93.Location = New System.Drawing.Point(192, 88)
        Label93.Name = "Label93"
        Label93.Size = New System.Drawing.Size(88, 16)
        Label93.TabIndex = 276
        Label93.Text = "Credit Approval"
        '
        'CreditApproval
        '
        CreditApproval.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CreditApproval.Location = New System.Drawing.Point(192, 104)
        CreditApproval.MaxLength = 50
        CreditApproval.Name = "CreditApproval"
        CreditApproval.Size = New System.Drawing.Size(136, 20)
        CreditApproval.TabIndex = 4
        CreditApproval.Text = ""
        '
        'Label94
        '
        Label94.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label94.Location = New System.Drawing.Point(40, 88)
        Label94.Name = "Label94"
        Label94.Size = New System.Drawing.Size(112, 16)
        Label94.TabIndex = 274
        Label94.Text = "Payments Start On"
        '
        'PaymentsStart
        '
        PaymentsStart.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PaymentsStart.Location = New System.Drawing.Point(40, 104)
        PaymentsStart.MaxLength = 50
        PaymentsStart.Name = "PaymentsStart"
        PaymentsStart.Size = New System.Drawing.Size(128, 20)
        PaymentsStart.TabIndex = 3
        PaymentsStart.Text = ""
        '
        'Label95
        '
        Label95.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label95.Location = New System.Drawing.Point(192, 32)
        Label95.Name = "Label95"
        Label95.Size = New System.Drawing.Size(96, 16)
        Label95.TabIndex = 272
        Label95.Text = "No. of Payments"
        '
        'NoPayments
        '
        NoPayments.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        NoPayments.Location = New System.Drawing.Point(192, 48)
        NoPayments.MaxLength = 10
        NoPayments.Name = "NoPayments"
        NoPayments.Size = New System.Drawing.Size(136, 20)
        NoPayments.TabIndex = 1
        NoPayments.Text = ""
        '
        'Label97
        '
        Label97.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label97.Location = New System.Drawing.Point(40, 32)
        Label97.Name = "Label97"
        Label97.Size = New System.Drawing.Size(112, 16)
        Label97.TabIndex = 270
        Label97.Text = "Amount of Payments"
        '
        'AmountPayments
        '
        AmountPayments.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        AmountPayments.Location = New System.Drawing.Point(40, 48)
        AmountPayments.MaxLength = 10
        AmountPayments.Name = "AmountPayments"
        AmountPayments.Size = New System.Drawing.Size(128, 20)
        AmountPayments.TabIndex = 0
        AmountPayments.Text = ""
        '
        'Label121
        '
        Label121.Location = New System.Drawing.Point(40, 200)
        Label121.Name = "Label121"
        Label121.Size = New System.Drawing.Size(296, 32)
        Label121.TabIndex = 277
        Label121.Text = "Will the dealer or salesperson receive any incentive for the financing of this ve" & _
        "hicle?"
        '
        'GroupBox5
        '
        GroupBox5.Controls.Add(Label135)
        GroupBox5.Controls.Add(Comments)
        GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox5.Location = New System.Drawing.Point(16, 432)
        GroupBox5.Name = "GroupBox5"
        GroupBox5.Size = New System.Drawing.Size(344, 184)
        GroupBox5.TabIndex = 1
        GroupBox5.TabStop = False
        GroupBox5.Text = "Comments"
        '
        'Label135
        '
        Label135.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label135.Location = New System.Drawing.Point(8, 16)
        Label135.Name = "Label135"
        Label135.Size = New System.Drawing.Size(320, 32)
        Label135.TabIndex = 1
        Label135.Text = "Identify any items, inducements or specific repairs included in the sale price an" & _
        "d indicate retail value of items or inducements."
        Label135.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Comments
        '
        Comments.AcceptsReturn = True
        Comments.AcceptsTab = True
        Comments.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Comments.Location = New System.Drawing.Point(8, 48)
        Comments.MaxLength = 10000
        Comments.Multiline = True
        Comments.Name = "Comments"
        Comments.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Comments.Size = New System.Drawing.Size(328, 120)
        Comments.TabIndex = 0
        Comments.Text = ""
        '
        'GroupBox17
        '
        GroupBox17.Controls.Add(Label2)
        GroupBox17.Controls.Add(SalespersonName)
        GroupBox17.Controls.Add(Label31)
        GroupBox17.Controls.Add(RegNo)
        GroupBox17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox17.Location = New System.Drawing.Point(368, 504)
        GroupBox17.Name = "GroupBox17"
        GroupBox17.Size = New System.Drawing.Size(256, 112)
        GroupBox17.TabIndex = 4
        GroupBox17.TabStop = False
        GroupBox17.Text = "Salesperson Signature"
        '
        'Label2
        '
        Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.Location = New System.Drawing.Point(24, 24)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(112, 16)
        Label2.TabIndex = 280
        Label2.Text = "Salesperson Name"
        '
        'SalespersonName
        '
        SalespersonName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SalespersonName.Location = New System.Drawing.Point(24, 40)
        SalespersonName.MaxLength = 255
        SalespersonName.Name = "SalespersonName"
        SalespersonName.Size = New System.Drawing.Size(208, 20)
        SalespersonName.TabIndex = 0
        SalespersonName.Text = ""
        '
        'Label31
        '
        Label31.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label31.Location = New System.Drawing.Point(24, 64)
        Label31.Name = "Label31"
        Label31.Size = New System.Drawing.Size(112, 16)
        Label31.TabIndex = 278
        Label31.Text = "Registration No."
        '
        'RegNo
        '
        RegNo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RegNo.Location = New System.Drawing.Point(24, 80)
        RegNo.MaxLength = 50
        RegNo.Name = "RegNo"
        RegNo.Size = New System.Drawing.Size(208, 20)
        RegNo.TabIndex = 1
        RegNo.Text = ""
        '
        'GroupBox6
        '
        GroupBox6.Controls.Add(AcceptDate)
        GroupBox6.Controls.Add(Label43)
        GroupBox6.Controls.Add(Title)
        GroupBox6.Controls.Add(Label45)
        GroupBox6.Controls.Add(AcceptorRegNo)
        GroupBox6.Controls.Add(NameOfficial)
        GroupBox6.Controls.Add(Label44)
        GroupBox6.Controls.Add(DealerRegNo)
        GroupBox6.Controls.Add(Label47)
        GroupBox6.Controls.Add(Label92)
        GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox6.Location = New System.Drawing.Point(16, 616)
        GroupBox6.Name = "GroupBox6"
        GroupBox6.Size = New System.Drawing.Size(344, 152)
        GroupBox6.TabIndex = 2
        GroupBox6.TabStop = False
        GroupBox6.Text = "Vendor's Acceptance"
        '
        'AcceptDate
        '
        AcceptDate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        AcceptDate.Location = New System.Drawing.Point(8, 120)
        AcceptDate.MaxLength = 255
        AcceptDate.Name = "AcceptDate"
        AcceptDate.Size = New System.Drawing.Size(144, 20)
        AcceptDate.TabIndex = 4
        AcceptDate.Text = ""
        '
        'Label43
        '
        Label43.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label43.Location = New System.Drawing.Point(8, 104)
        Label43.Name = "Label43"
        Label43.Size = New System.Drawing.Size(48, 16)
        Label43.TabIndex = 214
        Label43.Text = "Date"
        '
        'Title
        '
        Title.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title.Location = New System.Drawing.Point(160, 80)
        Title.MaxLength = 255
        Title.Name = "Title"
        Title.Size = New System.Drawing.Size(160, 20)
        Title.TabIndex = 3
        Title.Text = ""
        '
        'Label45
        '
        Label45.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label45.Location = New System.Drawing.Point(160, 64)
        Label45.Name = "Label45"
        Label45.Size = New System.Drawing.Size(56, 16)
        Label45.TabIndex = 212
        Label45.Text = "Title"
        '
        'AcceptorRegNo
        '
        AcceptorRegNo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        AcceptorRegNo.Location = New System.Drawing.Point(8, 80)
        AcceptorRegNo.MaxLength = 255
        AcceptorRegNo.Name = "AcceptorRegNo"
        AcceptorRegNo.Size = New System.Drawing.Size(144, 20)
        AcceptorRegNo.TabIndex = 2
        AcceptorRegNo.Text = ""
        '
        'NameOfficial
        '
        NameOfficial.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        NameOfficial.Location = New System.Drawing.Point(160, 40)
        NameOfficial.MaxLength = 255
        NameOfficial.Name = "NameOfficial"
        NameOfficial.Size = New System.Drawing.Size(160, 20)
        NameOfficial.TabIndex = 1
        NameOfficial.Text = ""
        '
        'Label44
        '
        Label44.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label44.Location = New System.Drawing.Point(160, 24)
        Label44.Name = "Label44"
        Label44.Size = New System.Drawing.Size(104, 16)
        Label44.TabIndex = 208
        Label44.Text = "Name of Official"
        '
        'DealerRegNo
        '
        DealerRegNo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DealerRegNo.Location = New System.Drawing.Point(8, 40)
        DealerRegNo.MaxLength = 255
        DealerRegNo.Name = "DealerRegNo"
        DealerRegNo.Size = New System.Drawing.Size(144, 20)
        DealerRegNo.TabIndex = 0
        DealerRegNo.Text = ""
        '
        'Label47
        '
        Label47.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label47.Location = New System.Drawing.Point(8, 24)
        Label47.Name = "Label47"
        Label47.Size = New System.Drawing.Size(128, 16)
        Label47.TabIndex = 75
        Label47.Text = "Dealer Registration No."
        '
        'Label92
        '
        Label92.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label92.Location = New System.Drawing.Point(8, 64)
        Label92.Name = "Label92"
        Label92.Size = New System.Drawing.Size(141, 16)
        Label92.TabIndex = 210
        Label92.Text = "Acceptor's Registration No."
        '
        'GroupBox11
        '
        GroupBox11.Controls.Add(CAMVAPNo)
        GroupBox11.Controls.Add(CAMVAPYes)
        GroupBox11.Controls.Add(Label96)
        GroupBox11.Location = New System.Drawing.Point(368, 432)
        GroupBox11.Name = "GroupBox11"
        GroupBox11.Size = New System.Drawing.Size(256, 64)
        GroupBox11.TabIndex = 3
        GroupBox11.TabStop = False
        '
        'CAMVAPNo
        '
        CAMVAPNo.Location = New System.Drawing.Point(208, 32)
        CAMVAPNo.Name = "CAMVAPNo"
        CAMVAPNo.Size = New System.Drawing.Size(48, 16)
        CAMVAPNo.TabIndex = 1
        CAMVAPNo.Text = "No"
        '
        'CAMVAPYes
        '
        CAMVAPYes.Location = New System.Drawing.Point(208, 16)
        CAMVAPYes.Name = "CAMVAPYes"
        CAMVAPYes.Size = New System.Drawing.Size(48, 16)
        CAMVAPYes.TabIndex = 0
        CAMVAPYes.Text = "Yes"
        '
        'Label96
        '
        Label96.Location = New System.Drawing.Point(8, 16)
        Label96.Name = "Label96"
        Label96.Size = New System.Drawing.Size(192, 40)
        Label96.TabIndex = 0
        Label96.Text = "Manufacturer Participates in Canadian Motor Vehicle Arbitration Plan (CAMVAP)"
        '
        'ButtonLoan2
        '
        ButtonLoan2.Location = New System.Drawing.Point(464, 704)
        ButtonLoan2.Name = "ButtonLoan2"
        ButtonLoan2.Size = New System.Drawing.Size(96, 32)
        ButtonLoan2.TabIndex = 17
        ButtonLoan2.Text = "Loan Calculator"
        '
        'BillOfSale
        '
        Me.AcceptButton = Me.buttonSave
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.CancelButton = Me.buttonClose
        Me.ClientSize = New System.Drawing.Size(887, 545)
        Me.Controls.Add(Me.ButtonLoan2)
        Me.Controls.Add(GroupBox11)
        Me.Controls.Add(Me.GroupBox17)
        Me.Controls.Add(GroupBox6)
        Me.Controls.Add(GroupBox5)
        Me.Controls.Add(TabControl1)
        Me.Controls.Add(Me.CheckBoxNoPST)
        Me.Controls.Add(Me.ButtonCalc2)
        Me.Controls.Add(Me.ButtonPrintTY)
        Me.Controls.Add(Me.ButtonCalc)
        Me.Controls.Add(Me.buttonPrint)
        Me.Controls.Add(Me.buttonClose)
        Me.Controls.Add(Me.buttonSave)
        Me.Controls.Add(Me.Label91)
        Me.Controls.Add(Me.Yr)
        Me.Controls.Add(Me.Day)
        Me.Controls.Add(Me.Month)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.CheckBoxNoGST)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.Name = "BillOfSale"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ElraVex - Used Vehicle Quote"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        GroupBox9.ResumeLayout(False)
        TabControl1.ResumeLayout(False)
        TabPage1.ResumeLayout(False)
        GroupBox1.ResumeLayout(False)
        TabPage2.ResumeLayout(False)
        GroupBox2.ResumeLayout(False)
        Panel2.ResumeLayout(False)
        TabPage3.ResumeLayout(False)
        GroupBox4.ResumeLayout(False)
        TabPage4.ResumeLayout(False)
        GroupBox7.ResumeLayout(False)
        Panel1.ResumeLayout(False)
        GroupBox8.ResumeLayout(False)
        Panel3.ResumeLayout(False)
        TabPage5.ResumeLayout(False)
        GroupBox3.ResumeLayout(False)
        GroupBox15.ResumeLayout(False)
        GroupBox16.ResumeLayout(False)
        TabPage6.ResumeLayout(False)
        GroupBox13.ResumeLayout(False)
        GroupBox14.ResumeLayout(False)
        GroupBox5.ResumeLayout(False)
        GroupBox17.ResumeLayout(False)
        GroupBox6.ResumeLayout(False)
        GroupBox11.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
