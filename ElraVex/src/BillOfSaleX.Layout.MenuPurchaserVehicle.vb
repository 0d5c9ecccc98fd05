Partial Public Class BillOfSaleX
	Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        '
        'ExtraCost1
        '
        Me.ExtraCost1.MaxLength = 10
        Me.ExtraCost1.Name = "ExtraCost1"
        Me.ExtraCost1.Size = New System.Drawing.Size(64, 20)
        Me.ExtraCost1.TabIndex = 7
        Me.ExtraCost1.Text = ""
        Me.ExtraCost1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label97
        '
        Me.Label97.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.Location = New System.Drawing.Point(-128, -120)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(128, 82)
        Me.Label97.TabIndex = 284
        Me.Label97.Text = "Warranty Cost"
        '
        'LossInc
        '
        Me.LossInc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LossInc.Location = New System.Drawing.Point(80, 696)
        Me.LossInc.Name = "LossInc"
        Me.LossInc.Size = New System.Drawing.Size(88, 24)
        Me.LossInc.TabIndex = 32
        Me.LossInc.Text = "Loss of Inc."
        '
        'Accident
        '
        Me.Accident.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Accident.Location = New System.Drawing.Point(16, 696)
        Me.Accident.Name = "Accident"
        Me.Accident.Size = New System.Drawing.Size(72, 24)
        Me.Accident.TabIndex = 31
        Me.Accident.Text = "Accident"
        '
        'Life
        '
        Me.Life.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Life.Location = New System.Drawing.Point(80, 680)
        Me.Life.Name = "Life"
        Me.Life.Size = New System.Drawing.Size(56, 24)
        Me.Life.TabIndex = 30
        Me.Life.Text = "Life"
        '
        'Label76
        '
        Me.Label76.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(8, 684)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(80, 16)
        Me.Label76.TabIndex = 252
        Me.Label76.Text = "19. Insurance"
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
        'Label88
        '
        Me.Label88.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(192, 88)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(88, 16)
        Me.Label88.TabIndex = 276
        Me.Label88.Text = "Credit Approval"
        '
        'CreditApproval
        '
        Me.CreditApproval.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CreditApproval.Location = New System.Drawing.Point(192, 104)
        Me.CreditApproval.MaxLength = 50
        Me.CreditApproval.Name = "CreditApproval"
        Me.CreditApproval.Size = New System.Drawing.Size(136, 20)
        Me.CreditApproval.TabIndex = 3
        Me.CreditApproval.Text = ""
        '
        'Label87
        '
        Me.Label87.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(40, 88)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(112, 16)
        Me.Label87.TabIndex = 274
        Me.Label87.Text = "Payments Start On"
        '
        'PaymentsStart
        '
        Me.PaymentsStart.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PaymentsStart.Location = New System.Drawing.Point(40, 104)
        Me.PaymentsStart.MaxLength = 50
        Me.PaymentsStart.Name = "PaymentsStart"
        Me.PaymentsStart.Size = New System.Drawing.Size(128, 20)
        Me.PaymentsStart.TabIndex = 2
        Me.PaymentsStart.Text = ""
        '
        'Label86
        '
        Me.Label86.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(192, 32)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(96, 16)
        Me.Label86.TabIndex = 272
        Me.Label86.Text = "No. of Payments"
        '
        'NoPayments
        '
        Me.NoPayments.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoPayments.Location = New System.Drawing.Point(192, 48)
        Me.NoPayments.MaxLength = 10
        Me.NoPayments.Name = "NoPayments"
        Me.NoPayments.Size = New System.Drawing.Size(136, 20)
        Me.NoPayments.TabIndex = 1
        Me.NoPayments.Text = ""
        '
        'Label85
        '
        Me.Label85.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(40, 32)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(112, 16)
        Me.Label85.TabIndex = 270
        Me.Label85.Text = "Amount of Payments"
        '
        'AmountPayments
        '
        Me.AmountPayments.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AmountPayments.Location = New System.Drawing.Point(40, 48)
        Me.AmountPayments.MaxLength = 10
        Me.AmountPayments.Name = "AmountPayments"
        Me.AmountPayments.Size = New System.Drawing.Size(128, 20)
        Me.AmountPayments.TabIndex = 0
        Me.AmountPayments.Text = ""
        '
        'ButtonCalc
        '
        Me.ButtonCalc.Location = New System.Drawing.Point(536, 8)
        Me.ButtonCalc.Name = "ButtonCalc"
        Me.ButtonCalc.Size = New System.Drawing.Size(80, 28)
        Me.ButtonCalc.TabIndex = 11
        Me.ButtonCalc.Text = "Calculate"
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
        Me.MenuPrintBill.Text = "Print Bill of Sale"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 3
        Me.MenuItem2.Text = "Preview Bill of Sale"
        '
        'MenuPrintThankYou
        '
        Me.MenuPrintThankYou.Index = 4
        Me.MenuPrintThankYou.Text = "Print Thank You"
        '
        'MenuPreviewTY
        '
        Me.MenuPreviewTY.Index = 5
        Me.MenuPreviewTY.Text = "Preview Thank You"
        '
        'MenuClose
        '
        Me.MenuClose.Index = 6
        Me.MenuClose.Text = "Close"
        '
        'ButtonPrintTY
        '
        Me.ButtonPrintTY.Location = New System.Drawing.Point(512, 864)
        Me.ButtonPrintTY.Name = "ButtonPrintTY"
        Me.ButtonPrintTY.Size = New System.Drawing.Size(104, 32)
        Me.ButtonPrintTY.TabIndex = 16
        Me.ButtonPrintTY.Text = "Print T-Y Letter"
        '
        'Label91
        '
        Me.Label91.Location = New System.Drawing.Point(16, 18)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(48, 16)
        Me.Label91.TabIndex = 108
        Me.Label91.Text = "Bill Date"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Yr
        '
        Me.Yr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Yr.ItemHeight = 13
        Me.Yr.Items.AddRange(New Object() {"2005", "2006", "2007", "2008", "2009", "2010", "2011", "2012", "2013", "2014", "2015", "2016", "2017", "2018", "2019", "2020", "2021", "2022", "2023", "2024", "2025", "2026", "2027", "2028", "2029", "2030", "2031", "2032", "2033", "2034", "2035", "2036", "2037", "2038", "2039", "2040", "2041", "2042", "2043", "2044", "2045", "2046", "2047", "2048", "2049", "2050"})
        Me.Yr.Location = New System.Drawing.Point(168, 16)
        Me.Yr.Name = "Yr"
        Me.Yr.Size = New System.Drawing.Size(64, 21)
        Me.Yr.TabIndex = 8
        '
        'Day
        '
        Me.Day.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Day.ItemHeight = 13
        Me.Day.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31"})
        Me.Day.Location = New System.Drawing.Point(120, 16)
        Me.Day.Name = "Day"
        Me.Day.Size = New System.Drawing.Size(48, 21)
        Me.Day.TabIndex = 7
        '
        'Month
        '
        Me.Month.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Month.ItemHeight = 13
        Me.Month.Items.AddRange(New Object() {"Jan", "Feb", "Mar", "Apr", "May", "Jun", "Jul", "Aug", "Sept", "Oct", "Nov", "Dec"})
        Me.Month.Location = New System.Drawing.Point(64, 16)
        Me.Month.Name = "Month"
        Me.Month.Size = New System.Drawing.Size(56, 21)
        Me.Month.TabIndex = 6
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
        Me.DistAsof.TabIndex = 11
        Me.DistAsof.Text = ""
        '
        'DistTravelled
        '
        Me.DistTravelled.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DistTravelled.Location = New System.Drawing.Point(296, 126)
        Me.DistTravelled.Name = "DistTravelled"
        Me.DistTravelled.Size = New System.Drawing.Size(88, 20)
        Me.DistTravelled.TabIndex = 10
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
        Me.CheckBoxDistUnknown1.TabIndex = 8
        Me.CheckBoxDistUnknown1.Text = "Distance Unknown"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Miles)
        Me.Panel2.Controls.Add(Me.KM)
        Me.Panel2.Location = New System.Drawing.Point(104, 120)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(56, 42)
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
        'CertNum
        '
        Me.CertNum.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CertNum.Location = New System.Drawing.Point(240, 264)
        Me.CertNum.MaxLength = 255
        Me.CertNum.Name = "CertNum"
        Me.CertNum.Size = New System.Drawing.Size(304, 20)
        Me.CertNum.TabIndex = 18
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
        Me.ManuWarr.TabIndex = 13
        Me.ManuWarr.Text = ""
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 176)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 32)
        Me.Label1.TabIndex = 190
        Me.Label1.Text = "Manufacturer's warranty in-service date"
        '
        'VIN
        '
        Me.VIN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VIN.Location = New System.Drawing.Point(168, 88)
        Me.VIN.MaxLength = 17
        Me.VIN.Name = "VIN"
        Me.VIN.Size = New System.Drawing.Size(376, 20)
        Me.VIN.TabIndex = 6
        Me.VIN.Text = ""
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(176, 72)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(72, 16)
        Me.Label27.TabIndex = 188
        Me.Label27.Text = "VIN #"
        '
        'Colour
        '
        Me.Colour.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Colour.Location = New System.Drawing.Point(424, 48)
        Me.Colour.MaxLength = 255
        Me.Colour.Name = "Colour"
        Me.Colour.Size = New System.Drawing.Size(120, 20)
        Me.Colour.TabIndex = 4
        Me.Colour.Text = ""
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(424, 32)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(56, 16)
        Me.Label26.TabIndex = 186
        Me.Label26.Text = "Colour"
        '
        'Odometer
        '
        Me.Odometer.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Odometer.Location = New System.Drawing.Point(8, 136)
        Me.Odometer.MaxLength = 6
        Me.Odometer.Name = "Odometer"
        Me.Odometer.Size = New System.Drawing.Size(96, 20)
        Me.Odometer.TabIndex = 7
        Me.Odometer.Text = ""
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 16)
        Me.Label5.TabIndex = 176
        Me.Label5.Text = "Distance Travelled"
        '
        'Stock
        '
        Me.Stock.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Stock.Location = New System.Drawing.Point(8, 88)
        Me.Stock.MaxLength = 255
        Me.Stock.Name = "Stock"
        Me.Stock.Size = New System.Drawing.Size(152, 20)
        Me.Stock.TabIndex = 5
        Me.Stock.Text = ""
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(8, 72)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(72, 16)
        Me.Label22.TabIndex = 168
        Me.Label22.Text = "Stock #"
        '
        'Model
        '
        Me.Model.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Model.Location = New System.Drawing.Point(168, 48)
        Me.Model.MaxLength = 255
        Me.Model.Name = "Model"
        Me.Model.Size = New System.Drawing.Size(120, 20)
        Me.Model.TabIndex = 2
        Me.Model.Text = ""
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(168, 32)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(48, 16)
        Me.Label23.TabIndex = 76
        Me.Label23.Text = "Model"
        '
        'Make
        '
        Me.Make.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Make.Location = New System.Drawing.Point(64, 48)
        Me.Make.MaxLength = 255
        Me.Make.Name = "Make"
        Me.Make.Size = New System.Drawing.Size(96, 20)
        Me.Make.TabIndex = 1
        Me.Make.Text = ""
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(64, 32)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(40, 16)
        Me.Label25.TabIndex = 69
        Me.Label25.Text = "Make"
        '
        'Year
        '
        Me.Year.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Year.Location = New System.Drawing.Point(8, 48)
        Me.Year.MaxLength = 4
        Me.Year.Name = "Year"
        Me.Year.Size = New System.Drawing.Size(48, 20)
        Me.Year.TabIndex = 0
        Me.Year.Text = ""
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(8, 32)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(40, 16)
        Me.Label24.TabIndex = 75
        Me.Label24.Text = "Year"
        '
        'Yes1
        '
        Me.Yes1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Yes1.Location = New System.Drawing.Point(184, 258)
        Me.Yes1.Name = "Yes1"
        Me.Yes1.Size = New System.Drawing.Size(48, 24)
        Me.Yes1.TabIndex = 17
        Me.Yes1.Text = "Yes"
        '
        'No1
        '
        Me.No1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.No1.Location = New System.Drawing.Point(184, 232)
        Me.No1.Name = "No1"
        Me.No1.Size = New System.Drawing.Size(40, 24)
        Me.No1.TabIndex = 16
        Me.No1.Text = "No"
        '
        'Label126
        '
        Me.Label126.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.Location = New System.Drawing.Point(296, 32)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(80, 16)
        Me.Label126.TabIndex = 76
        Me.Label126.Text = "Trim Level"
        '
        'Trimlevel
        '
        Me.Trimlevel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Trimlevel.Location = New System.Drawing.Point(296, 48)
        Me.Trimlevel.MaxLength = 255
        Me.Trimlevel.Name = "Trimlevel"
        Me.Trimlevel.Size = New System.Drawing.Size(120, 20)
        Me.Trimlevel.TabIndex = 3
        Me.Trimlevel.Text = ""
        '
        'CheckBoxDistUnknown2
        '
        Me.CheckBoxDistUnknown2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxDistUnknown2.Location = New System.Drawing.Point(168, 128)
        Me.CheckBoxDistUnknown2.Name = "CheckBoxDistUnknown2"
        Me.CheckBoxDistUnknown2.Size = New System.Drawing.Size(128, 16)
        Me.CheckBoxDistUnknown2.TabIndex = 9
        Me.CheckBoxDistUnknown2.Text = "Vehicle had travelled"
        '
        'CheckBoxDistUnknown3
        '
        Me.CheckBoxDistUnknown3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxDistUnknown3.Location = New System.Drawing.Point(168, 160)
        Me.CheckBoxDistUnknown3.Name = "CheckBoxDistUnknown3"
        Me.CheckBoxDistUnknown3.Size = New System.Drawing.Size(400, 16)
        Me.CheckBoxDistUnknown3.TabIndex = 12
        Me.CheckBoxDistUnknown3.Text = "Actual distance travelled may be substantialy higher than odometer reading"
        '
        'Label128
        '
        Me.Label128.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.Location = New System.Drawing.Point(392, 128)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(32, 16)
        Me.Label128.TabIndex = 186
        Me.Label128.Text = "as of"
        '
        'Label129
        '
        Me.Label129.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.Location = New System.Drawing.Point(184, 144)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(272, 16)
        Me.Label129.TabIndex = 197
        Me.Label129.Text = "True distance travelled believed to be higher"
        '
        'DelDate
        '
        Me.DelDate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DelDate.Location = New System.Drawing.Point(168, 208)
        Me.DelDate.MaxLength = 255
        Me.DelDate.Name = "DelDate"
        Me.DelDate.Size = New System.Drawing.Size(112, 20)
        Me.DelDate.TabIndex = 14
        Me.DelDate.Text = ""
        '
        'DelDetails
        '
        Me.DelDetails.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DelDetails.Location = New System.Drawing.Point(296, 208)
        Me.DelDetails.MaxLength = 255
        Me.DelDetails.Name = "DelDetails"
        Me.DelDetails.Size = New System.Drawing.Size(248, 20)
        Me.DelDetails.TabIndex = 15
        Me.DelDetails.Text = ""
        '
        'Label130
        '
        Me.Label130.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.Location = New System.Drawing.Point(168, 192)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(80, 16)
        Me.Label130.TabIndex = 186
        Me.Label130.Text = "Delivery Date"
        '
        'Label131
        '
        Me.Label131.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.Location = New System.Drawing.Point(296, 192)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(112, 16)
        Me.Label131.TabIndex = 186
        Me.Label131.Text = "Details of Delivery"
        '
        'ButtonInsurance
        '
        Me.ButtonInsurance.Location = New System.Drawing.Point(512, 904)
        Me.ButtonInsurance.Name = "ButtonInsurance"
        Me.ButtonInsurance.Size = New System.Drawing.Size(104, 32)
        Me.ButtonInsurance.TabIndex = 17
        Me.ButtonInsurance.Text = "Insurance"
        '
        'ButtonCalc2
        '
        Me.ButtonCalc2.Location = New System.Drawing.Point(512, 824)
        Me.ButtonCalc2.Name = "ButtonCalc2"
        Me.ButtonCalc2.Size = New System.Drawing.Size(104, 32)
        Me.ButtonCalc2.TabIndex = 15
        Me.ButtonCalc2.Text = "&Calculate"
        '
        'Label119
        '
        Me.Label119.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label119.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label119.Location = New System.Drawing.Point(0, 48)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(2258, 1)
        Me.Label119.TabIndex = 115
        Me.Label119.Text = "Label119"
        '
        'CheckBoxNoPST
        '
        Me.CheckBoxNoPST.Checked = True
        Me.CheckBoxNoPST.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxNoPST.Location = New System.Drawing.Point(264, 17)
        Me.CheckBoxNoPST.Name = "CheckBoxNoPST"
        Me.CheckBoxNoPST.Size = New System.Drawing.Size(96, 16)
        Me.CheckBoxNoPST.TabIndex = 9
        Me.CheckBoxNoPST.Text = "Exclude PST"
        '
        'CheckBoxNoGST
        '
        Me.CheckBoxNoGST.Location = New System.Drawing.Point(360, 17)
        Me.CheckBoxNoGST.Name = "CheckBoxNoGST"
        Me.CheckBoxNoGST.Size = New System.Drawing.Size(120, 16)
        Me.CheckBoxNoGST.TabIndex = 10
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
        Me.TabControl1.Location = New System.Drawing.Point(16, 64)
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
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 40)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(600, 324)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Vehicle Information"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox4)
        Me.TabPage3.Location = New System.Drawing.Point(4, 40)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(600, 324)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Insurance Information"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox7)
        Me.TabPage4.Controls.Add(Me.GroupBox8)
    End Sub
#End Region

End Class
