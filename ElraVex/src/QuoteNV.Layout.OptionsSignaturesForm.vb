Partial Public Class QuoteNV
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(QuoteNV))
        '
        'Label3
        '
        Me.Label3.TabIndex = 239
        Me.Label3.Text = "17. Rebate"
        '
        'Freight
        '
        Me.Freight.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Freight.Location = New System.Drawing.Point(160, 72)
        Me.Freight.MaxLength = 10
        Me.Freight.Name = "Freight"
        Me.Freight.Size = New System.Drawing.Size(64, 20)
        Me.Freight.TabIndex = 2
        Me.Freight.Text = ""
        Me.Freight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 72)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(144, 16)
        Me.Label6.TabIndex = 207
        Me.Label6.Text = "3. Freight"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label135, Me.Comments})
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(16, 416)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(336, 176)
        Me.GroupBox5.TabIndex = 1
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
        Me.GroupBox11.Controls.AddRange(New System.Windows.Forms.Control() {Me.CAMVAPNo, Me.CAMVAPYes, Me.Label2})
        Me.GroupBox11.Location = New System.Drawing.Point(16, 592)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(336, 56)
        Me.GroupBox11.TabIndex = 2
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
        'GroupBox10
        '
        Me.GroupBox10.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox7, Me.BasicVehicle, Me.Label96, Me.Label106, Me.TotalBasic, Me.PreDelExp, Me.Label107, Me.Label108, Me.Discount, Me.TotalSalePrice, Me.Label109, Me.Label110})
        Me.GroupBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(360, 416)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(264, 392)
        Me.GroupBox10.TabIndex = 5
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Basic Vehicle and Options"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.AddRange(New System.Windows.Forms.Control() {Me.ButtonRemove, Me.ListViewOptions, Me.Options, Me.OptionMSRP, Me.ButtonAdd})
        Me.GroupBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(8, 56)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(248, 208)
        Me.GroupBox7.TabIndex = 1
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Options (MSRP)"
        '
        'ButtonRemove
        '
        Me.ButtonRemove.Location = New System.Drawing.Point(160, 182)
        Me.ButtonRemove.Name = "ButtonRemove"
        Me.ButtonRemove.Size = New System.Drawing.Size(80, 24)
        Me.ButtonRemove.TabIndex = 3
        Me.ButtonRemove.Text = "Remove"
        '
        'ListViewOptions
        '
        Me.ListViewOptions.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.ListViewOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewOptions.FullRowSelect = True
        Me.ListViewOptions.GridLines = True
        Me.ListViewOptions.Location = New System.Drawing.Point(8, 64)
        Me.ListViewOptions.MultiSelect = False
        Me.ListViewOptions.Name = "ListViewOptions"
        Me.ListViewOptions.Size = New System.Drawing.Size(232, 120)
        Me.ListViewOptions.TabIndex = 3
        Me.ListViewOptions.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Option"
        Me.ColumnHeader1.Width = 148
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "MSRP"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader2.Width = 54
        '
        'Options
        '
        Me.Options.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Options.Location = New System.Drawing.Point(8, 19)
        Me.Options.Name = "Options"
        Me.Options.Size = New System.Drawing.Size(152, 20)
        Me.Options.TabIndex = 0
        Me.Options.Text = ""
        '
        'OptionMSRP
        '
        Me.OptionMSRP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionMSRP.Location = New System.Drawing.Point(160, 19)
        Me.OptionMSRP.Name = "OptionMSRP"
        Me.OptionMSRP.Size = New System.Drawing.Size(80, 20)
        Me.OptionMSRP.TabIndex = 1
        Me.OptionMSRP.Text = ""
        '
        'ButtonAdd
        '
        Me.ButtonAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAdd.Location = New System.Drawing.Point(160, 40)
        Me.ButtonAdd.Name = "ButtonAdd"
        Me.ButtonAdd.Size = New System.Drawing.Size(80, 24)
        Me.ButtonAdd.TabIndex = 2
        Me.ButtonAdd.Text = "Add"
        '
        'BasicVehicle
        '
        Me.BasicVehicle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BasicVehicle.Location = New System.Drawing.Point(150, 29)
        Me.BasicVehicle.Name = "BasicVehicle"
        Me.BasicVehicle.Size = New System.Drawing.Size(96, 20)
        Me.BasicVehicle.TabIndex = 0
        Me.BasicVehicle.Text = ""
        '
        'Label96
        '
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(16, 31)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(136, 16)
        Me.Label96.TabIndex = 0
        Me.Label96.Text = "Basic Vehicle (MSRP)"
        '
        'Label106
        '
        Me.Label106.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.Location = New System.Drawing.Point(8, 272)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(144, 16)
        Me.Label106.TabIndex = 0
        Me.Label106.Text = "Total Basic Vehicle (MSRP)"
        '
        'TotalBasic
        '
        Me.TotalBasic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalBasic.Location = New System.Drawing.Point(152, 272)
        Me.TotalBasic.Name = "TotalBasic"
        Me.TotalBasic.ReadOnly = True
        Me.TotalBasic.Size = New System.Drawing.Size(96, 20)
        Me.TotalBasic.TabIndex = 2
        Me.TotalBasic.Text = ""
        '
        'PreDelExp
        '
        Me.PreDelExp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PreDelExp.Location = New System.Drawing.Point(152, 304)
        Me.PreDelExp.Name = "PreDelExp"
        Me.PreDelExp.Size = New System.Drawing.Size(96, 20)
        Me.PreDelExp.TabIndex = 3
        Me.PreDelExp.Text = ""
        '
        'Label107
        '
        Me.Label107.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.Location = New System.Drawing.Point(8, 307)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(120, 16)
        Me.Label107.TabIndex = 0
        Me.Label107.Text = "Pre-Delivery Expense"
        '
        'Label108
        '
        Me.Label108.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.Location = New System.Drawing.Point(8, 330)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(120, 16)
        Me.Label108.TabIndex = 0
        Me.Label108.Text = "Discount"
        '
        'Discount
        '
        Me.Discount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Discount.Location = New System.Drawing.Point(152, 328)
        Me.Discount.Name = "Discount"
        Me.Discount.Size = New System.Drawing.Size(96, 20)
        Me.Discount.TabIndex = 4
        Me.Discount.Text = ""
        '
        'TotalSalePrice
        '
        Me.TotalSalePrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalSalePrice.Location = New System.Drawing.Point(152, 352)
        Me.TotalSalePrice.Name = "TotalSalePrice"
        Me.TotalSalePrice.ReadOnly = True
        Me.TotalSalePrice.Size = New System.Drawing.Size(96, 20)
        Me.TotalSalePrice.TabIndex = 5
        Me.TotalSalePrice.Text = ""
        '
        'Label109
        '
        Me.Label109.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.Location = New System.Drawing.Point(8, 355)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(120, 16)
        Me.Label109.TabIndex = 0
        Me.Label109.Text = "TOTAL SALE PRICE"
        '
        'Label110
        '
        Me.Label110.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.Location = New System.Drawing.Point(8, 285)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(136, 16)
        Me.Label110.TabIndex = 0
        Me.Label110.Text = "And optional extras price"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.AddRange(New System.Windows.Forms.Control() {Me.AcceptDate, Me.Label31, Me.Title, Me.Label45, Me.AcceptorRegNo, Me.NameOfficial, Me.Label44, Me.DealerRegNo, Me.Label47, Me.Label43})
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(16, 656)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(336, 152)
        Me.GroupBox6.TabIndex = 3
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
        Me.GroupBox17.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label90, Me.SalespersonName, Me.Label89, Me.RegNo})
        Me.GroupBox17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox17.Location = New System.Drawing.Point(16, 808)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(336, 104)
        Me.GroupBox17.TabIndex = 4
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Salesperson Signature"
        '
        'Label90
        '
        Me.Label90.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.Location = New System.Drawing.Point(24, 16)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(112, 16)
        Me.Label90.TabIndex = 280
        Me.Label90.Text = "Salesperson Name"
        '
        'SalespersonName
        '
        Me.SalespersonName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SalespersonName.Location = New System.Drawing.Point(24, 32)
        Me.SalespersonName.MaxLength = 255
        Me.SalespersonName.Name = "SalespersonName"
        Me.SalespersonName.Size = New System.Drawing.Size(208, 20)
        Me.SalespersonName.TabIndex = 0
        Me.SalespersonName.Text = ""
        '
        'Label89
        '
        Me.Label89.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.Location = New System.Drawing.Point(24, 56)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(112, 16)
        Me.Label89.TabIndex = 278
        Me.Label89.Text = "Registration No."
        '
        'RegNo
        '
        Me.RegNo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RegNo.Location = New System.Drawing.Point(24, 72)
        Me.RegNo.MaxLength = 50
        Me.RegNo.Name = "RegNo"
        Me.RegNo.Size = New System.Drawing.Size(208, 20)
        Me.RegNo.TabIndex = 1
        Me.RegNo.Text = ""
        '
        'ButtonCalc
        '
        Me.ButtonCalc.Location = New System.Drawing.Point(496, 8)
        Me.ButtonCalc.Name = "ButtonCalc"
        Me.ButtonCalc.Size = New System.Drawing.Size(96, 26)
        Me.ButtonCalc.TabIndex = 12
        Me.ButtonCalc.Text = "Calculate"
        '
        'buttonPrint
        '
        Me.buttonPrint.Location = New System.Drawing.Point(688, 8)
        Me.buttonPrint.Name = "buttonPrint"
        Me.buttonPrint.Size = New System.Drawing.Size(96, 26)
        Me.buttonPrint.TabIndex = 14
        Me.buttonPrint.Text = "Print Quote"
        '
        'buttonClose
        '
        Me.buttonClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.buttonClose.Location = New System.Drawing.Point(784, 8)
        Me.buttonClose.Name = "buttonClose"
        Me.buttonClose.Size = New System.Drawing.Size(96, 26)
        Me.buttonClose.TabIndex = 15
        Me.buttonClose.Text = "Close"
        '
        'buttonSave
        '
        Me.buttonSave.Location = New System.Drawing.Point(592, 8)
        Me.buttonSave.Name = "buttonSave"
        Me.buttonSave.Size = New System.Drawing.Size(96, 26)
        Me.buttonSave.TabIndex = 13
        Me.buttonSave.Text = "Save Quote"
        '
        'ButtonLoanCalc2
        '
        Me.ButtonLoanCalc2.Location = New System.Drawing.Point(680, 848)
        Me.ButtonLoanCalc2.Name = "ButtonLoanCalc2"
        Me.ButtonLoanCalc2.Size = New System.Drawing.Size(104, 32)
        Me.ButtonLoanCalc2.TabIndex = 133
        Me.ButtonLoanCalc2.Text = "Loan Calculator"
        '
        'ButtonCalc2
        '
        Me.ButtonCalc2.Location = New System.Drawing.Point(472, 848)
        Me.ButtonCalc2.Name = "ButtonCalc2"
        Me.ButtonCalc2.Size = New System.Drawing.Size(104, 32)
        Me.ButtonCalc2.TabIndex = 131
        Me.ButtonCalc2.Text = "&Calculate"
        '
        'ButtonPrintTY
        '
        Me.ButtonPrintTY.Location = New System.Drawing.Point(576, 848)
        Me.ButtonPrintTY.Name = "ButtonPrintTY"
        Me.ButtonPrintTY.Size = New System.Drawing.Size(104, 32)
        Me.ButtonPrintTY.TabIndex = 132
        Me.ButtonPrintTY.Text = "Print T-Y Letter"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Location = New System.Drawing.Point(279, 17)
        Me.PrintPreviewDialog1.MinimumSize = New System.Drawing.Size(375, 250)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.TransparencyKey = System.Drawing.Color.Empty
        Me.PrintPreviewDialog1.Visible = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuSave, Me.MenuCalc, Me.MenuPrintQuote, Me.MenuPreviewQuote, Me.MenuPrintTY, Me.MenuPreviewTY})
        Me.MenuItem1.Text = "File"
        '
        'MenuSave
        '
        Me.MenuSave.Index = 0
        Me.MenuSave.Text = "Save"
        '
        'MenuCalc
        '
        Me.MenuCalc.Index = 1
        Me.MenuCalc.Text = "Calculate"
        '
        'MenuPrintQuote
        '
        Me.MenuPrintQuote.Index = 2
        Me.MenuPrintQuote.Text = "Print Quote"
        '
        'MenuPreviewQuote
        '
        Me.MenuPreviewQuote.Index = 3
        Me.MenuPreviewQuote.Text = "PreviewQuote"
        '
        'MenuPrintTY
        '
        Me.MenuPrintTY.Index = 4
        Me.MenuPrintTY.Text = "Print Thank You Letter"
        '
        'MenuPreviewTY
        '
        Me.MenuPreviewTY.Index = 5
        Me.MenuPreviewTY.Text = "Preview Letter"
        '
        'QuoteNV
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(861, 612)
        Me.Controls.Add(Me.ButtonLoanCalc2)
        Me.Controls.Add(Me.ButtonCalc2)
        Me.Controls.Add(Me.ButtonPrintTY)
        Me.Controls.Add(Me.ButtonCalc)
        Me.Controls.Add(Me.buttonPrint)
        Me.Controls.Add(Me.buttonClose)
        Me.Controls.Add(Me.buttonSave)
        Me.Controls.Add(Me.GroupBox17)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.GroupBox11)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label91)
        Me.Controls.Add(Me.Yr)
        Me.Controls.Add(Me.Day)
        Me.Controls.Add(Me.Month)
        Me.Controls.Add(Me.CheckBoxNoPST)
        Me.Controls.Add(Me.CheckBoxNoGST)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.Name = "QuoteNV"
        Me.ShowInTaskbar = False
        Me.Text = "ElraVex - New Vehicle Quote"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
