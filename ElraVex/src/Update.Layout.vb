Option Strict Off
Option Explicit On

Partial Public Class Update
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Update))
        Me.Sold = New System.Windows.Forms.CheckBox()
        Me.AutoDelete = New System.Windows.Forms.CheckBox()
        Me.HideVehicle = New System.Windows.Forms.CheckBox()
        Me.HidePrice = New System.Windows.Forms.CheckBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PreOwnedInfo = New System.Windows.Forms.GroupBox()
        Me.PreownedRate = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.PreownedTerm = New System.Windows.Forms.ComboBox()
        Me.PreownedPayment = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.PaymentInfo = New System.Windows.Forms.GroupBox()
        Me.LeaseNumPayments = New System.Windows.Forms.ComboBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.FinanceNumPayments = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.LeaseBox = New System.Windows.Forms.CheckBox()
        Me.FinanceBox = New System.Windows.Forms.CheckBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.LeaseFor = New System.Windows.Forms.ComboBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.FinanceFor = New System.Windows.Forms.ComboBox()
        Me.PaymentTerms = New System.Windows.Forms.TextBox()
        Me.tempLabel = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.LeaseExpired = New System.Windows.Forms.TextBox()
        Me.LeaseResidual = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.LeaseDown = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.LeaseTerm = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.LeaseRate = New System.Windows.Forms.TextBox()
        Me.LeasePayment = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.FinanceDown = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.FinanceTerm = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.FinanceRate = New System.Windows.Forms.TextBox()
        Me.FinancePayment = New System.Windows.Forms.TextBox()
        Me.ButtonWholesale = New System.Windows.Forms.Button()
        Me.CarID = New System.Windows.Forms.Label()
        Me.buttonBillOfSale = New System.Windows.Forms.Button()
        Me.VehicleInfo = New System.Windows.Forms.GroupBox()
        Me.GasDieselHybrid = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Cost = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Expenses = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.GasHwy = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.GasCity = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.RadioButtonMiles = New System.Windows.Forms.RadioButton()
        Me.RadioButtonKm = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RadioButtonUsed = New System.Windows.Forms.RadioButton()
        Me.RadioButtonNew = New System.Windows.Forms.RadioButton()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Colour = New System.Windows.Forms.TextBox()
        Me.Special = New System.Windows.Forms.TextBox()
        Me.Feature3 = New System.Windows.Forms.TextBox()
        Me.Feature2 = New System.Windows.Forms.TextBox()
        Me.Feature1 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Comments = New System.Windows.Forms.TextBox()
        Me.Description = New System.Windows.Forms.TextBox()
        Me.Days = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Selling = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Engine = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Mileage = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.NumDoors = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.BodyStyle = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.VehicleType = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Cylinders = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DriveTrain = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Transmission = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Year = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Model = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Make = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Stock = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.VIN = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Features = New System.Windows.Forms.CheckedListBox()
        Me.TrimLevel = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Demo = New System.Windows.Forms.CheckBox()
        Me.ButtonFirst = New System.Windows.Forms.Button()
        Me.ButtonPrevious = New System.Windows.Forms.Button()
        Me.ButtonNext = New System.Windows.Forms.Button()
        Me.ButtonLast = New System.Windows.Forms.Button()
        Me.RecordStatus = New System.Windows.Forms.Label()
        Me.ButtonDelete = New System.Windows.Forms.Button()
        Me.ButtonUpdate = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ButtonAddPic = New System.Windows.Forms.Button()
        Me.ButtonViewPic = New System.Windows.Forms.Button()
        Me.Accounting = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Yr = New System.Windows.Forms.ComboBox()
        Me.Day = New System.Windows.Forms.ComboBox()
        Me.Month = New System.Windows.Forms.ComboBox()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.YearSold = New System.Windows.Forms.ComboBox()
        Me.DaySold = New System.Windows.Forms.ComboBox()
        Me.MonthSold = New System.Windows.Forms.ComboBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.SoldBy = New System.Windows.Forms.TextBox()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.YearDel = New System.Windows.Forms.ComboBox()
        Me.DayDel = New System.Windows.Forms.ComboBox()
        Me.MonthDel = New System.Windows.Forms.ComboBox()
        Me.Delivered = New System.Windows.Forms.CheckBox()
        Me.SoldTo = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.PreOwnedInfo.SuspendLayout()
        Me.PaymentInfo.SuspendLayout()
        Me.VehicleInfo.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Sold
        '
        Me.Sold.BackColor = System.Drawing.SystemColors.Control
        Me.Sold.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sold.Location = New System.Drawing.Point(808, 216)
        Me.Sold.Name = "Sold"
        Me.Sold.Size = New System.Drawing.Size(64, 16)
        Me.Sold.TabIndex = 10
        Me.Sold.Text = "Sold"
        '
        'AutoDelete
        '
        Me.AutoDelete.Location = New System.Drawing.Point(808, 166)
        Me.AutoDelete.Name = "AutoDelete"
        Me.AutoDelete.Size = New System.Drawing.Size(112, 32)
        Me.AutoDelete.TabIndex = 8
        Me.AutoDelete.Text = "Auto Delete After 365 Days Sold"
        '
        'HideVehicle
        '
        Me.HideVehicle.Location = New System.Drawing.Point(920, 168)
        Me.HideVehicle.Name = "HideVehicle"
        Me.HideVehicle.Size = New System.Drawing.Size(88, 24)
        Me.HideVehicle.TabIndex = 9
        Me.HideVehicle.Text = "Hide Vehicle"
        '
        'HidePrice
        '
        Me.HidePrice.Location = New System.Drawing.Point(920, 144)
        Me.HidePrice.Name = "HidePrice"
        Me.HidePrice.Size = New System.Drawing.Size(80, 24)
        Me.HidePrice.TabIndex = 7
        Me.HidePrice.Text = "Hide Price"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(792, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(216, 64)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 51
        Me.PictureBox1.TabStop = False
        '
        'PreOwnedInfo
        '
        Me.PreOwnedInfo.Controls.Add(Me.PreownedRate)
        Me.PreOwnedInfo.Controls.Add(Me.Label38)
        Me.PreOwnedInfo.Controls.Add(Me.Label37)
        Me.PreOwnedInfo.Controls.Add(Me.PreownedTerm)
        Me.PreOwnedInfo.Controls.Add(Me.PreownedPayment)
        Me.PreOwnedInfo.Controls.Add(Me.Label36)
        Me.PreOwnedInfo.Location = New System.Drawing.Point(632, 496)
        Me.PreOwnedInfo.Name = "PreOwnedInfo"
        Me.PreOwnedInfo.Size = New System.Drawing.Size(152, 200)
        Me.PreOwnedInfo.TabIndex = 2
        Me.PreOwnedInfo.TabStop = False
        Me.PreOwnedInfo.Text = "Pre-owned Vehicle Information"
        '
        'PreownedRate
        '
        Me.PreownedRate.Location = New System.Drawing.Point(24, 152)
        Me.PreownedRate.MaxLength = 5
        Me.PreownedRate.Name = "PreownedRate"
        Me.PreownedRate.TabIndex = 2
        Me.PreownedRate.Text = "0.0"
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(32, 136)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(48, 16)
        Me.Label38.TabIndex = 36
        Me.Label38.Text = "Rate %"
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(32, 88)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(72, 16)
        Me.Label37.TabIndex = 35
        Me.Label37.Text = "Term"
        '
        'PreownedTerm
        '
        Me.PreownedTerm.Items.AddRange(New Object() {"N/A", "12 Month", "24 Month", "30 Month", "36 Month", "48 Month", "60 Month", "72 Month", "84 Month", "96 Month"})
        Me.PreownedTerm.Location = New System.Drawing.Point(24, 104)
        Me.PreownedTerm.Name = "PreownedTerm"
        Me.PreownedTerm.Size = New System.Drawing.Size(88, 21)
        Me.PreownedTerm.TabIndex = 1
        Me.PreownedTerm.Text = "Select...."
        '
        'PreownedPayment
        '
        Me.PreownedPayment.Location = New System.Drawing.Point(24, 56)
        Me.PreownedPayment.MaxLength = 10
        Me.PreownedPayment.Name = "PreownedPayment"
        Me.PreownedPayment.TabIndex = 0
        Me.PreownedPayment.Text = "0.00"
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(32, 40)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(64, 16)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "Payment $"
        '
        'PaymentInfo
        '
        Me.PaymentInfo.Controls.Add(Me.LeaseNumPayments)
        Me.PaymentInfo.Controls.Add(Me.Label42)
        Me.PaymentInfo.Controls.Add(Me.FinanceNumPayments)
        Me.PaymentInfo.Controls.Add(Me.Label30)
        Me.PaymentInfo.Controls.Add(Me.LeaseBox)
        Me.PaymentInfo.Controls.Add(Me.FinanceBox)
        Me.PaymentInfo.Controls.Add(Me.Label41)
        Me.PaymentInfo.Controls.Add(Me.LeaseFor)
        Me.PaymentInfo.Controls.Add(Me.Label40)
        Me.PaymentInfo.Controls.Add(Me.FinanceFor)
        Me.PaymentInfo.Controls.Add(Me.PaymentTerms)
        Me.PaymentInfo.Controls.Add(Me.tempLabel)
        Me.PaymentInfo.Controls.Add(Me.Label31)
        Me.PaymentInfo.Controls.Add(Me.Label32)
        Me.PaymentInfo.Controls.Add(Me.LeaseExpired)
        Me.PaymentInfo.Controls.Add(Me.LeaseResidual)
        Me.PaymentInfo.Controls.Add(Me.Label26)
        Me.PaymentInfo.Controls.Add(Me.LeaseDown)
        Me.PaymentInfo.Controls.Add(Me.Label27)
        Me.PaymentInfo.Controls.Add(Me.LeaseTerm)
        Me.PaymentInfo.Controls.Add(Me.Label28)
        Me.PaymentInfo.Controls.Add(Me.Label29)
        Me.PaymentInfo.Controls.Add(Me.LeaseRate)
        Me.PaymentInfo.Controls.Add(Me.LeasePayment)
        Me.PaymentInfo.Controls.Add(Me.Label25)
        Me.PaymentInfo.Controls.Add(Me.FinanceDown)
        Me.PaymentInfo.Controls.Add(Me.Label24)
        Me.PaymentInfo.Controls.Add(Me.FinanceTerm)
        Me.PaymentInfo.Controls.Add(Me.Label23)
        Me.PaymentInfo.Controls.Add(Me.Label22)
        Me.PaymentInfo.Controls.Add(Me.FinanceRate)
        Me.PaymentInfo.Controls.Add(Me.FinancePayment)
        Me.PaymentInfo.Location = New System.Drawing.Point(16, 496)
        Me.PaymentInfo.Name = "PaymentInfo"
        Me.PaymentInfo.Size = New System.Drawing.Size(608, 200)
        Me.PaymentInfo.TabIndex = 1
        Me.PaymentInfo.TabStop = False
        Me.PaymentInfo.Text = "Payment Information"
        '
        'LeaseNumPayments
        '
        Me.LeaseNumPayments.Items.AddRange(New Object() {"12", "24", "30", "36", "48", "60", "72", "84", "96", "120", "144", "168", "192", "26", "52", "104", "130", "156", "208", "260", "312", "364", "416"})
        Me.LeaseNumPayments.Location = New System.Drawing.Point(328, 168)
        Me.LeaseNumPayments.Name = "LeaseNumPayments"
        Me.LeaseNumPayments.Size = New System.Drawing.Size(88, 21)
        Me.LeaseNumPayments.TabIndex = 15
        Me.LeaseNumPayments.Text = "Select...."
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(336, 152)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(80, 16)
        Me.Label42.TabIndex = 50
        Me.Label42.Text = "# of Payments"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FinanceNumPayments
        '
        Me.FinanceNumPayments.Items.AddRange(New Object() {"12", "24", "30", "36", "48", "60", "72", "84", "96", "120", "144", "168", "192", "26", "52", "104", "130", "156", "208", "260", "312", "364", "416"})
        Me.FinanceNumPayments.Location = New System.Drawing.Point(120, 128)
        Me.FinanceNumPayments.Name = "FinanceNumPayments"
        Me.FinanceNumPayments.Size = New System.Drawing.Size(88, 21)
        Me.FinanceNumPayments.TabIndex = 7
        Me.FinanceNumPayments.Text = "Select...."
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(128, 112)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(80, 16)
        Me.Label30.TabIndex = 48
        Me.Label30.Text = "# of Payments"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LeaseBox
        '
        Me.LeaseBox.ForeColor = System.Drawing.Color.Firebrick
        Me.LeaseBox.Location = New System.Drawing.Point(296, 16)
        Me.LeaseBox.Name = "LeaseBox"
        Me.LeaseBox.Size = New System.Drawing.Size(56, 16)
        Me.LeaseBox.TabIndex = 1
        Me.LeaseBox.Text = "Lease"
        '
        'FinanceBox
        '
        Me.FinanceBox.ForeColor = System.Drawing.Color.Firebrick
        Me.FinanceBox.Location = New System.Drawing.Point(88, 16)
        Me.FinanceBox.Name = "FinanceBox"
        Me.FinanceBox.Size = New System.Drawing.Size(64, 16)
        Me.FinanceBox.TabIndex = 0
        Me.FinanceBox.Text = "Finance"
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(232, 152)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(72, 16)
        Me.Label41.TabIndex = 45
        Me.Label41.Text = "For/Up To"
        '
        'LeaseFor
        '
        Me.LeaseFor.Items.AddRange(New Object() {"For", "Up To"})
        Me.LeaseFor.Location = New System.Drawing.Point(224, 168)
        Me.LeaseFor.Name = "LeaseFor"
        Me.LeaseFor.Size = New System.Drawing.Size(88, 21)
        Me.LeaseFor.TabIndex = 14
        Me.LeaseFor.Text = "Select...."
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(24, 112)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(72, 16)
        Me.Label40.TabIndex = 43
        Me.Label40.Text = "For/Up To"
        '
        'FinanceFor
        '
        Me.FinanceFor.Items.AddRange(New Object() {"For", "Up To"})
        Me.FinanceFor.Location = New System.Drawing.Point(16, 128)
        Me.FinanceFor.Name = "FinanceFor"
        Me.FinanceFor.Size = New System.Drawing.Size(88, 21)
        Me.FinanceFor.TabIndex = 6
        Me.FinanceFor.Text = "Select...."
        '
        'PaymentTerms
        '
        Me.PaymentTerms.AcceptsReturn = True
        Me.PaymentTerms.Location = New System.Drawing.Point(432, 40)
        Me.PaymentTerms.Multiline = True
        Me.PaymentTerms.Name = "PaymentTerms"
        Me.PaymentTerms.Size = New System.Drawing.Size(160, 152)
        Me.PaymentTerms.TabIndex = 16
        Me.PaymentTerms.Text = ""
        '
        'tempLabel
        '
        Me.tempLabel.Location = New System.Drawing.Point(432, 24)
        Me.tempLabel.Name = "tempLabel"
        Me.tempLabel.Size = New System.Drawing.Size(120, 16)
        Me.tempLabel.TabIndex = 40
        Me.tempLabel.Text = "Terms and Conditions"
        Me.tempLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(336, 112)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(48, 16)
        Me.Label31.TabIndex = 39
        Me.Label31.Text = "Expires"
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(224, 112)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(88, 16)
        Me.Label32.TabIndex = 38
        Me.Label32.Text = "Residual $"
        '
        'LeaseExpired
        '
        Me.LeaseExpired.Location = New System.Drawing.Point(328, 128)
        Me.LeaseExpired.MaxLength = 50
        Me.LeaseExpired.Name = "LeaseExpired"
        Me.LeaseExpired.Size = New System.Drawing.Size(80, 20)
        Me.LeaseExpired.TabIndex = 13
        Me.LeaseExpired.Text = ""
        '
        'LeaseResidual
        '
        Me.LeaseResidual.Location = New System.Drawing.Point(224, 128)
        Me.LeaseResidual.MaxLength = 10
        Me.LeaseResidual.Name = "LeaseResidual"
        Me.LeaseResidual.Size = New System.Drawing.Size(88, 20)
        Me.LeaseResidual.TabIndex = 12
        Me.LeaseResidual.Text = "0.00"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(336, 72)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(48, 16)
        Me.Label26.TabIndex = 35
        Me.Label26.Text = "$ Down"
        '
        'LeaseDown
        '
        Me.LeaseDown.Location = New System.Drawing.Point(328, 88)
        Me.LeaseDown.MaxLength = 10
        Me.LeaseDown.Name = "LeaseDown"
        Me.LeaseDown.Size = New System.Drawing.Size(80, 20)
        Me.LeaseDown.TabIndex = 11
        Me.LeaseDown.Text = "0.00"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(232, 72)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(72, 16)
        Me.Label27.TabIndex = 33
        Me.Label27.Text = "Term"
        '
        'LeaseTerm
        '
        Me.LeaseTerm.Items.AddRange(New Object() {"N/A", "Monthly", "BiMonthly", "Weekly"})
        Me.LeaseTerm.Location = New System.Drawing.Point(224, 88)
        Me.LeaseTerm.Name = "LeaseTerm"
        Me.LeaseTerm.Size = New System.Drawing.Size(88, 21)
        Me.LeaseTerm.TabIndex = 10
        Me.LeaseTerm.Text = "Select...."
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(336, 32)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(48, 16)
        Me.Label28.TabIndex = 31
        Me.Label28.Text = "Rate %"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(224, 32)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(88, 16)
        Me.Label29.TabIndex = 30
        Me.Label29.Text = "Payment $"
        '
        'LeaseRate
        '
        Me.LeaseRate.Location = New System.Drawing.Point(328, 48)
        Me.LeaseRate.MaxLength = 5
        Me.LeaseRate.Name = "LeaseRate"
        Me.LeaseRate.Size = New System.Drawing.Size(80, 20)
        Me.LeaseRate.TabIndex = 9
        Me.LeaseRate.Text = "0.0"
        '
        'LeasePayment
        '
        Me.LeasePayment.Location = New System.Drawing.Point(224, 48)
        Me.LeasePayment.MaxLength = 10
        Me.LeasePayment.Name = "LeasePayment"
        Me.LeasePayment.Size = New System.Drawing.Size(88, 20)
        Me.LeasePayment.TabIndex = 8
        Me.LeasePayment.Text = "0.00"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(128, 72)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(48, 16)
        Me.Label25.TabIndex = 26
        Me.Label25.Text = "$ Down"
        '
        'FinanceDown
        '
        Me.FinanceDown.Location = New System.Drawing.Point(120, 88)
        Me.FinanceDown.MaxLength = 10
        Me.FinanceDown.Name = "FinanceDown"
        Me.FinanceDown.Size = New System.Drawing.Size(80, 20)
        Me.FinanceDown.TabIndex = 5
        Me.FinanceDown.Text = "0.00"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(24, 72)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(72, 16)
        Me.Label24.TabIndex = 24
        Me.Label24.Text = "Term"
        '
        'FinanceTerm
        '
        Me.FinanceTerm.Items.AddRange(New Object() {"N/A", "Monthly", "BiMonthly", "Weekly"})
        Me.FinanceTerm.Location = New System.Drawing.Point(16, 88)
        Me.FinanceTerm.Name = "FinanceTerm"
        Me.FinanceTerm.Size = New System.Drawing.Size(88, 21)
        Me.FinanceTerm.TabIndex = 4
        Me.FinanceTerm.Text = "Select...."
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(128, 32)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(48, 16)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "Rate %"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(24, 32)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(88, 16)
        Me.Label22.TabIndex = 3
        Me.Label22.Text = "Payment $"
        '
        'FinanceRate
        '
        Me.FinanceRate.Location = New System.Drawing.Point(120, 48)
        Me.FinanceRate.MaxLength = 5
        Me.FinanceRate.Name = "FinanceRate"
        Me.FinanceRate.Size = New System.Drawing.Size(80, 20)
        Me.FinanceRate.TabIndex = 3
        Me.FinanceRate.Text = "0.0"
        '
        'FinancePayment
        '
        Me.FinancePayment.Location = New System.Drawing.Point(16, 48)
        Me.FinancePayment.MaxLength = 10
        Me.FinancePayment.Name = "FinancePayment"
        Me.FinancePayment.Size = New System.Drawing.Size(88, 20)
        Me.FinancePayment.TabIndex = 2
        Me.FinancePayment.Text = "0.00"
        '
        'ButtonWholesale
        '
        Me.ButtonWholesale.Location = New System.Drawing.Point(816, 499)
        Me.ButtonWholesale.Name = "ButtonWholesale"
        Me.ButtonWholesale.Size = New System.Drawing.Size(168, 23)
        Me.ButtonWholesale.TabIndex = 22
        Me.ButtonWholesale.Text = "Wholesale"
        '
        'CarID
        '
        Me.CarID.Location = New System.Drawing.Point(416, 416)
        Me.CarID.Name = "CarID"
        Me.CarID.Size = New System.Drawing.Size(144, 16)
        Me.CarID.TabIndex = 91
        Me.CarID.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'buttonBillOfSale
        '
        Me.buttonBillOfSale.Location = New System.Drawing.Point(816, 467)
        Me.buttonBillOfSale.Name = "buttonBillOfSale"
        Me.buttonBillOfSale.Size = New System.Drawing.Size(168, 23)
        Me.buttonBillOfSale.TabIndex = 21
        Me.buttonBillOfSale.Text = "Make a Quote"
        '
        'VehicleInfo
        '
        Me.VehicleInfo.Controls.Add(Me.GasDieselHybrid)
        Me.VehicleInfo.Controls.Add(Me.Label35)
        Me.VehicleInfo.Controls.Add(Me.Cost)
        Me.VehicleInfo.Controls.Add(Me.Label16)
        Me.VehicleInfo.Controls.Add(Me.Label33)
        Me.VehicleInfo.Controls.Add(Me.Expenses)
        Me.VehicleInfo.Controls.Add(Me.Label44)
        Me.VehicleInfo.Controls.Add(Me.GasHwy)
        Me.VehicleInfo.Controls.Add(Me.Label43)
        Me.VehicleInfo.Controls.Add(Me.GasCity)
        Me.VehicleInfo.Controls.Add(Me.Panel2)
        Me.VehicleInfo.Controls.Add(Me.Panel1)
        Me.VehicleInfo.Controls.Add(Me.Label39)
        Me.VehicleInfo.Controls.Add(Me.Colour)
        Me.VehicleInfo.Controls.Add(Me.Special)
        Me.VehicleInfo.Controls.Add(Me.Feature3)
        Me.VehicleInfo.Controls.Add(Me.Feature2)
        Me.VehicleInfo.Controls.Add(Me.Feature1)
        Me.VehicleInfo.Controls.Add(Me.Label34)
        Me.VehicleInfo.Controls.Add(Me.Label20)
        Me.VehicleInfo.Controls.Add(Me.Label19)
        Me.VehicleInfo.Controls.Add(Me.Comments)
        Me.VehicleInfo.Controls.Add(Me.Description)
        Me.VehicleInfo.Controls.Add(Me.Days)
        Me.VehicleInfo.Controls.Add(Me.Label17)
        Me.VehicleInfo.Controls.Add(Me.Selling)
        Me.VehicleInfo.Controls.Add(Me.Label14)
        Me.VehicleInfo.Controls.Add(Me.Engine)
        Me.VehicleInfo.Controls.Add(Me.Label13)
        Me.VehicleInfo.Controls.Add(Me.Mileage)
        Me.VehicleInfo.Controls.Add(Me.Label10)
        Me.VehicleInfo.Controls.Add(Me.NumDoors)
        Me.VehicleInfo.Controls.Add(Me.Label11)
        Me.VehicleInfo.Controls.Add(Me.BodyStyle)
        Me.VehicleInfo.Controls.Add(Me.Label12)
        Me.VehicleInfo.Controls.Add(Me.VehicleType)
        Me.VehicleInfo.Controls.Add(Me.Label9)
        Me.VehicleInfo.Controls.Add(Me.Cylinders)
        Me.VehicleInfo.Controls.Add(Me.Label8)
        Me.VehicleInfo.Controls.Add(Me.DriveTrain)
        Me.VehicleInfo.Controls.Add(Me.Label7)
        Me.VehicleInfo.Controls.Add(Me.Transmission)
        Me.VehicleInfo.Controls.Add(Me.Label6)
        Me.VehicleInfo.Controls.Add(Me.Year)
        Me.VehicleInfo.Controls.Add(Me.Label5)
        Me.VehicleInfo.Controls.Add(Me.Model)
        Me.VehicleInfo.Controls.Add(Me.Label4)
        Me.VehicleInfo.Controls.Add(Me.Make)
        Me.VehicleInfo.Controls.Add(Me.Label3)
        Me.VehicleInfo.Controls.Add(Me.Stock)
        Me.VehicleInfo.Controls.Add(Me.Label2)
        Me.VehicleInfo.Controls.Add(Me.VIN)
        Me.VehicleInfo.Controls.Add(Me.Label1)
        Me.VehicleInfo.Controls.Add(Me.Label18)
        Me.VehicleInfo.Controls.Add(Me.Features)
        Me.VehicleInfo.Controls.Add(Me.CarID)
        Me.VehicleInfo.Controls.Add(Me.TrimLevel)
        Me.VehicleInfo.Controls.Add(Me.Label49)
        Me.VehicleInfo.Controls.Add(Me.Label50)
        Me.VehicleInfo.Location = New System.Drawing.Point(16, 8)
        Me.VehicleInfo.Name = "VehicleInfo"
        Me.VehicleInfo.Size = New System.Drawing.Size(768, 480)
        Me.VehicleInfo.TabIndex = 0
        Me.VehicleInfo.TabStop = False
        Me.VehicleInfo.Text = "Vehicle Information"
        '
        'GasDieselHybrid
        '
        Me.GasDieselHybrid.Items.AddRange(New Object() {"Gas", "Diesel", "Hybrid"})
        Me.GasDieselHybrid.Location = New System.Drawing.Point(232, 120)
        Me.GasDieselHybrid.Name = "GasDieselHybrid"
        Me.GasDieselHybrid.Size = New System.Drawing.Size(112, 21)
        Me.GasDieselHybrid.TabIndex = 8
        Me.GasDieselHybrid.Text = "Gas"
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(336, 250)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(64, 16)
        Me.Label35.TabIndex = 55
        Me.Label35.Text = "Special $"
        '
        'Cost
        '
        Me.Cost.Location = New System.Drawing.Point(440, 266)
        Me.Cost.MaxLength = 10
        Me.Cost.Name = "Cost"
        Me.Cost.Size = New System.Drawing.Size(136, 20)
        Me.Cost.TabIndex = 22
        Me.Cost.Text = "0.00"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(448, 250)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(64, 16)
        Me.Label16.TabIndex = 67
        Me.Label16.Text = "Cost $"
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(592, 250)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(64, 16)
        Me.Label33.TabIndex = 63
        Me.Label33.Text = "Expenses $"
        '
        'Expenses
        '
        Me.Expenses.Location = New System.Drawing.Point(592, 266)
        Me.Expenses.MaxLength = 10
        Me.Expenses.Name = "Expenses"
        Me.Expenses.ReadOnly = True
        Me.Expenses.Size = New System.Drawing.Size(96, 20)
        Me.Expenses.TabIndex = 23
        Me.Expenses.Text = "0.00"
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(680, 192)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(64, 24)
        Me.Label44.TabIndex = 61
        Me.Label44.Text = "Highway (L/100km)"
        '
        'GasHwy
        '
        Me.GasHwy.Location = New System.Drawing.Point(672, 216)
        Me.GasHwy.MaxLength = 4
        Me.GasHwy.Name = "GasHwy"
        Me.GasHwy.Size = New System.Drawing.Size(72, 20)
        Me.GasHwy.TabIndex = 19
        Me.GasHwy.Text = "0.0"
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(592, 192)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(56, 24)
        Me.Label43.TabIndex = 59
        Me.Label43.Text = "City (L/100km)"
        '
        'GasCity
        '
        Me.GasCity.Location = New System.Drawing.Point(592, 216)
        Me.GasCity.MaxLength = 4
        Me.GasCity.Name = "GasCity"
        Me.GasCity.Size = New System.Drawing.Size(64, 20)
        Me.GasCity.TabIndex = 18
        Me.GasCity.Text = "0.0"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.RadioButtonMiles)
        Me.Panel2.Controls.Add(Me.RadioButtonKm)
        Me.Panel2.Location = New System.Drawing.Point(336, 202)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(72, 48)
        Me.Panel2.TabIndex = 16
        '
        'RadioButtonMiles
        '
        Me.RadioButtonMiles.Location = New System.Drawing.Point(8, 24)
        Me.RadioButtonMiles.Name = "RadioButtonMiles"
        Me.RadioButtonMiles.Size = New System.Drawing.Size(56, 16)
        Me.RadioButtonMiles.TabIndex = 1
        Me.RadioButtonMiles.Text = "Miles"
        '
        'RadioButtonKm
        '
        Me.RadioButtonKm.Checked = True
        Me.RadioButtonKm.Location = New System.Drawing.Point(8, 8)
        Me.RadioButtonKm.Name = "RadioButtonKm"
        Me.RadioButtonKm.Size = New System.Drawing.Size(40, 16)
        Me.RadioButtonKm.TabIndex = 0
        Me.RadioButtonKm.TabStop = True
        Me.RadioButtonKm.Text = "Km"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.RadioButtonUsed)
        Me.Panel1.Controls.Add(Me.RadioButtonNew)
        Me.Panel1.Location = New System.Drawing.Point(672, 56)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(72, 48)
        Me.Panel1.TabIndex = 7
        '
        'RadioButtonUsed
        '
        Me.RadioButtonUsed.Location = New System.Drawing.Point(8, 20)
        Me.RadioButtonUsed.Name = "RadioButtonUsed"
        Me.RadioButtonUsed.Size = New System.Drawing.Size(56, 24)
        Me.RadioButtonUsed.TabIndex = 1
        Me.RadioButtonUsed.Text = "Used"
        '
        'RadioButtonNew
        '
        Me.RadioButtonNew.Checked = True
        Me.RadioButtonNew.Location = New System.Drawing.Point(8, 8)
        Me.RadioButtonNew.Name = "RadioButtonNew"
        Me.RadioButtonNew.Size = New System.Drawing.Size(48, 16)
        Me.RadioButtonNew.TabIndex = 0
        Me.RadioButtonNew.TabStop = True
        Me.RadioButtonNew.Text = "New"
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(600, 16)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(48, 16)
        Me.Label39.TabIndex = 57
        Me.Label39.Text = "Colour"
        '
        'Colour
        '
        Me.Colour.Location = New System.Drawing.Point(592, 32)
        Me.Colour.MaxLength = 15
        Me.Colour.Name = "Colour"
        Me.Colour.Size = New System.Drawing.Size(152, 20)
        Me.Colour.TabIndex = 2
        Me.Colour.Text = ""
        '
        'Special
        '
        Me.Special.Location = New System.Drawing.Point(328, 266)
        Me.Special.MaxLength = 10
        Me.Special.Name = "Special"
        Me.Special.Size = New System.Drawing.Size(80, 20)
        Me.Special.TabIndex = 21
        Me.Special.Text = "0.00"
        '
        'Feature3
        '
        Me.Feature3.Location = New System.Drawing.Point(16, 440)
        Me.Feature3.MaxLength = 50
        Me.Feature3.Name = "Feature3"
        Me.Feature3.Size = New System.Drawing.Size(192, 20)
        Me.Feature3.TabIndex = 30
        Me.Feature3.Text = ""
        '
        'Feature2
        '
        Me.Feature2.Location = New System.Drawing.Point(16, 416)
        Me.Feature2.MaxLength = 50
        Me.Feature2.Name = "Feature2"
        Me.Feature2.Size = New System.Drawing.Size(192, 20)
        Me.Feature2.TabIndex = 29
        Me.Feature2.Text = ""
        '
        'Feature1
        '
        Me.Feature1.Location = New System.Drawing.Point(16, 392)
        Me.Feature1.MaxLength = 50
        Me.Feature1.Name = "Feature1"
        Me.Feature1.Size = New System.Drawing.Size(192, 20)
        Me.Feature1.TabIndex = 28
        Me.Feature1.Text = ""
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(32, 376)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(112, 16)
        Me.Label34.TabIndex = 49
        Me.Label34.Text = "Additional Features"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(248, 384)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(72, 16)
        Me.Label20.TabIndex = 48
        Me.Label20.Text = "Comments"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(248, 296)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(72, 16)
        Me.Label19.TabIndex = 47
        Me.Label19.Text = "Description"
        '
        'Comments
        '
        Me.Comments.AcceptsReturn = True
        Me.Comments.Location = New System.Drawing.Point(232, 400)
        Me.Comments.Multiline = True
        Me.Comments.Name = "Comments"
        Me.Comments.Size = New System.Drawing.Size(512, 64)
        Me.Comments.TabIndex = 26
        Me.Comments.Text = ""
        '
        'Description
        '
        Me.Description.AcceptsReturn = True
        Me.Description.Location = New System.Drawing.Point(232, 312)
        Me.Description.Multiline = True
        Me.Description.Name = "Description"
        Me.Description.Size = New System.Drawing.Size(512, 64)
        Me.Description.TabIndex = 25
        Me.Description.Text = ""
        '
        'Days
        '
        Me.Days.Location = New System.Drawing.Point(696, 266)
        Me.Days.Name = "Days"
        Me.Days.ReadOnly = True
        Me.Days.Size = New System.Drawing.Size(48, 20)
        Me.Days.TabIndex = 24
        Me.Days.Text = ""
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(248, 250)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(56, 16)
        Me.Label17.TabIndex = 41
        Me.Label17.Text = "Selling $"
        '
        'Selling
        '
        Me.Selling.Location = New System.Drawing.Point(232, 266)
        Me.Selling.MaxLength = 10
        Me.Selling.Name = "Selling"
        Me.Selling.Size = New System.Drawing.Size(88, 20)
        Me.Selling.TabIndex = 20
        Me.Selling.Text = "0.00"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(440, 200)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(72, 16)
        Me.Label14.TabIndex = 33
        Me.Label14.Text = "Engine (Litre)"
        '
        'Engine
        '
        Me.Engine.Location = New System.Drawing.Point(440, 216)
        Me.Engine.MaxLength = 4
        Me.Engine.Name = "Engine"
        Me.Engine.Size = New System.Drawing.Size(136, 20)
        Me.Engine.TabIndex = 17
        Me.Engine.Text = "0.0"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(248, 200)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(72, 16)
        Me.Label13.TabIndex = 31
        Me.Label13.Text = "Mileage"
        '
        'Mileage
        '
        Me.Mileage.Location = New System.Drawing.Point(232, 216)
        Me.Mileage.MaxLength = 6
        Me.Mileage.Name = "Mileage"
        Me.Mileage.Size = New System.Drawing.Size(104, 20)
        Me.Mileage.TabIndex = 15
        Me.Mileage.Text = "0"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(592, 152)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 16)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "Number of Doors"
        '
        'NumDoors
        '
        Me.NumDoors.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.NumDoors.Location = New System.Drawing.Point(592, 168)
        Me.NumDoors.Name = "NumDoors"
        Me.NumDoors.Size = New System.Drawing.Size(152, 21)
        Me.NumDoors.TabIndex = 14
        Me.NumDoors.Text = "Select...."
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(440, 152)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 16)
        Me.Label11.TabIndex = 27
        Me.Label11.Text = "Body Style"
        '
        'BodyStyle
        '
        Me.BodyStyle.Items.AddRange(New Object() {"Cargo Van", "Chassis Cab", "Chassis Cowl", "Chassis Only", "Combi", "Commercial Hatch", "Commercial Wagon", "Convertible", "Coupe", "Crew Cab", "Cutaway", "Double Cab Pick-Up", "Double Chassis Cab", "Hatchback", "Heavy Truck", "Micro Car", "Mini MPV", "Mini Van", "Off-Road Commercial", "Omnibus", "Passenger Van", "Pickup", "Platform Cowl", "Roaster", "Sedan", "Sedan Hard Top", "Single Cab Pick-Up", "Sport Utility Vehicle", "Sport Van", "Super Cab", "Targa", "Van", "Wagon", "Window Van"})
        Me.BodyStyle.Location = New System.Drawing.Point(440, 168)
        Me.BodyStyle.Name = "BodyStyle"
        Me.BodyStyle.Size = New System.Drawing.Size(136, 21)
        Me.BodyStyle.TabIndex = 13
        Me.BodyStyle.Text = "Select...."
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(248, 152)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(88, 16)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "Vehicle Type"
        '
        'VehicleType
        '
        Me.VehicleType.Items.AddRange(New Object() {"All Terrain (ATV)", "Bus", "Camper Trailer", "Camper Van", "Cargo Mini-Van", "Cargo Van", "Conversion Van", "Convertible", "Coupe", "Hatchback", "Limousine", "Luxury Car", "Mini Van", "Motor Home", "Motorcycle", "Multipurpose Vehicle (MPV)", "Passenger Car", "Passenger Mini-Van", "Passenger Van", "Pickup Truck", "Recreational (RV)", "Sedan", "Sports Car", "Sports Utility", "Station Wagon", "Trailer", "Truck", "Truck - Cab & Chassis", "Truck - Crew Cab", "Truck - Day Cab", "Truck - Dump", "Truck - Extended Cab", "Truck - King Cab", "Truck - Regular Cab", "Truck - Sleeper", "Truck - Straight", "Van"})
        Me.VehicleType.Location = New System.Drawing.Point(232, 168)
        Me.VehicleType.Name = "VehicleType"
        Me.VehicleType.Size = New System.Drawing.Size(176, 21)
        Me.VehicleType.TabIndex = 12
        Me.VehicleType.Text = "Select...."
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(608, 104)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 16)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "Engine"
        '
        'Cylinders
        '
        Me.Cylinders.Items.AddRange(New Object() {"2-Cylinder Engine", "3-Cylinder Engine", "4-Cylinder Engine", "5-Cylinder Engine", "6-Cylinder Engine", "8-Cylinder Engine", "10-Cylinder Engine", "12-Cylinder Engine", "Rotary"})
        Me.Cylinders.Location = New System.Drawing.Point(592, 120)
        Me.Cylinders.Name = "Cylinders"
        Me.Cylinders.Size = New System.Drawing.Size(152, 21)
        Me.Cylinders.TabIndex = 11
        Me.Cylinders.Text = "Select...."
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(472, 104)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 16)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "Drive Train"
        '
        'DriveTrain
        '
        Me.DriveTrain.Items.AddRange(New Object() {"FWD", "RWD", "AWD", "4X4", "4X2", "2WD", "4WD"})
        Me.DriveTrain.Location = New System.Drawing.Point(472, 120)
        Me.DriveTrain.MaxLength = 3
        Me.DriveTrain.Name = "DriveTrain"
        Me.DriveTrain.Size = New System.Drawing.Size(104, 21)
        Me.DriveTrain.TabIndex = 10
        Me.DriveTrain.Text = "Select...."
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(360, 104)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 16)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "Transmission"
        '
        'Transmission
        '
        Me.Transmission.ImeMode = System.Windows.Forms.ImeMode.On
        Me.Transmission.Items.AddRange(New Object() {"Automatic", "Manual", "3 Speed Manual", "4 Speed Manual", "5 Speed Manual", "6 Speed Manual", "8 Speed Manual", "9 Speed Manual", "10 Speed Manual", "13 Speed Manual", "15 Speed Manual", "18 Speed Manual"})
        Me.Transmission.Location = New System.Drawing.Point(352, 120)
        Me.Transmission.MaxLength = 15
        Me.Transmission.Name = "Transmission"
        Me.Transmission.Size = New System.Drawing.Size(112, 21)
        Me.Transmission.TabIndex = 9
        Me.Transmission.Text = "Select..."
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(600, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 16)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "Year"
        '
        'Year
        '
        Me.Year.Location = New System.Drawing.Point(592, 72)
        Me.Year.MaxLength = 4
        Me.Year.Name = "Year"
        Me.Year.Size = New System.Drawing.Size(72, 20)
        Me.Year.TabIndex = 6
        Me.Year.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(368, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 16)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Model"
        '
        'Model
        '
        Me.Model.Location = New System.Drawing.Point(352, 72)
        Me.Model.MaxLength = 22
        Me.Model.Name = "Model"
        Me.Model.Size = New System.Drawing.Size(112, 20)
        Me.Model.TabIndex = 4
        Me.Model.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(232, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 16)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Make"
        '
        'Make
        '
        Me.Make.Items.AddRange(New Object() {"Acura", "Alfa Romeo", "Am General", "AMC", "American Motors", "Amphicar", "Arrow", "Aston Marin", "Asuna", "Auburn", "Audi", "Austin", "Austin Healy", "Avanti", "Beaumont", "Bentley", "BMW", "Borgward", "Bricklin", "Bugatti", "Buick", "Cadillac", "Campagna", "Checker", "Chevrolet", "Chrysler", "Citroen", "Colt", "Dacia", "Daewoo", "Daihatsu", "Daimler", "Datsun", "Delorean", "Desoto", "Detomaso", "Dkw", "Dodge", "Ducati", "Eagle", "Edsel", "Envoy", "Fargo", "Ferrari", "Fait", "Ford", "Ford Truck", "Geo", "Ghia", "GMC", "Harley Davidson", "Hillman", "Hino", "Honda", "Hudson", "Humber", "Hummer", "Hyundai", "Imperial", "Infiniti", "Innocenti", "International", "Isetta", "Iso", "Isuzu", "Jaguar", "Jeep", "Jensen", "Kaiser-Frazer", "Kawasaki", "Kenworth", "Kia", "Lada", "Lamborghini", "Lancia", "Land Rover", "Lexus", "Lincoln", "Lotus", "Mack", "Manic", "Maserati", "Mazda", "Mercedes", "Mercury", "Merkur", "Meteor", "MG", "Mini", "Mitsubishi", "Monarch", "Morgan", "Morris", "Nash", "Nissan", "NSU", "Oldsmobile", "Opel", "Optima", "Packard", "Panoz", "Peterbilt", "Peugeot", "Pinnfarina", "Plymouth", "Pontiac", "Porsche", "Puma", "Renault", "Riley", "Rolls-Royce", "Rover", "Saab", "Saturn", "Seat", "Simca", "Skoda", "Sterling", "Studebaker", "Subaru", "Sunbeam", "Suzuki", "Toyota", "Triumph", "TVR", "Vanguard", "Vauxhall", "Volkswagen", "Volvo", "Western Star", "Wilys", "Wolseley", "Yamaha", "Yugo", "Other"})
        Me.Make.Location = New System.Drawing.Point(232, 72)
        Me.Make.MaxLength = 15
        Me.Make.Name = "Make"
        Me.Make.Size = New System.Drawing.Size(112, 21)
        Me.Make.TabIndex = 3
        Me.Make.Text = "Select...."
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(488, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 16)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Stock Number"
        '
        'Stock
        '
        Me.Stock.Location = New System.Drawing.Point(472, 32)
        Me.Stock.MaxLength = 10
        Me.Stock.Name = "Stock"
        Me.Stock.Size = New System.Drawing.Size(104, 20)
        Me.Stock.TabIndex = 1
        Me.Stock.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(248, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 16)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "VIN Number"
        '
        'VIN
        '
        Me.VIN.Location = New System.Drawing.Point(232, 32)
        Me.VIN.MaxLength = 17
        Me.VIN.Name = "VIN"
        Me.VIN.Size = New System.Drawing.Size(232, 20)
        Me.VIN.TabIndex = 0
        Me.VIN.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(40, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Features"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(692, 239)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(64, 24)
        Me.Label18.TabIndex = 43
        Me.Label18.Text = "Days in Inventory"
        '
        'Features
        '
        Me.Features.CheckOnClick = True
        Me.Features.Items.AddRange(New Object() {"ABS", "Adjustable Pedals", "Adjustable Seat Belts", "Air Conditioning", "Alarm", "Alloy Wheels", "Battery Saver", "Bed Liner", "Bench Seating", "Brake/Park Interlock", "Bucket Seating", "Bug Deflector", "Cargo Net", "Cassette", "CD Changer", "CD Player", "Child Seat Anchor", "Chrome Wheels", "Clock", "Clutch Starter", "Coat Hooks", "Cruise Control", "Driver Air Bag", "Dual Air Bag", "DVD", "Extra Cab", "Fog Lights", "Heated Seats", "Infinity Speakers", "Intermittent Wipers", "Leather", "Leather Steering Wheel", "Luxury Group", "Memory System", "Moon Roof", "Navigation", "Overhead Console", "Power Brakes", "Power Drive Door", "Power Driver Seat", "Power Liftgate", "Power Locks", "Power Mirrors", "Power Passenger Door", "Power Passenger Seat", "Power Steering", "Power Windows", "Rear Air Conditioning", "Rear Wiper", "Remote Keyless", "Remote Starter", "14"" Rims", "15"" Rims", "16"" Rims", "17"" Rims", "Roof Rack", "Running Boards", "Sentry Key Immobolizer", "Side Air Bags", "Spoiler", "Sun Roof", "Theft Deterrent", "Tilt Steering", "Tinted Windows", "Tow Package", "Traction Control", "Upgraded Sound"})
        Me.Features.Location = New System.Drawing.Point(24, 40)
        Me.Features.Name = "Features"
        Me.Features.Size = New System.Drawing.Size(176, 319)
        Me.Features.TabIndex = 27
        '
        'TrimLevel
        '
        Me.TrimLevel.Location = New System.Drawing.Point(472, 72)
        Me.TrimLevel.MaxLength = 50
        Me.TrimLevel.Name = "TrimLevel"
        Me.TrimLevel.Size = New System.Drawing.Size(104, 20)
        Me.TrimLevel.TabIndex = 5
        Me.TrimLevel.Text = ""
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(480, 56)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(64, 16)
        Me.Label49.TabIndex = 13
        Me.Label49.Text = "Trim Level"
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(232, 104)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(104, 16)
        Me.Label50.TabIndex = 19
        Me.Label50.Text = "Gas/Diesel/Hybrid"
        '
        'Demo
        '
        Me.Demo.Location = New System.Drawing.Point(808, 144)
        Me.Demo.Name = "Demo"
        Me.Demo.Size = New System.Drawing.Size(56, 24)
        Me.Demo.TabIndex = 6
        Me.Demo.Text = "Demo"
        '
        'ButtonFirst
        '
        Me.ButtonFirst.Location = New System.Drawing.Point(816, 640)
        Me.ButtonFirst.Name = "ButtonFirst"
        Me.ButtonFirst.Size = New System.Drawing.Size(80, 23)
        Me.ButtonFirst.TabIndex = 29
        Me.ButtonFirst.Text = "First"
        '
        'ButtonPrevious
        '
        Me.ButtonPrevious.Location = New System.Drawing.Point(816, 616)
        Me.ButtonPrevious.Name = "ButtonPrevious"
        Me.ButtonPrevious.Size = New System.Drawing.Size(80, 23)
        Me.ButtonPrevious.TabIndex = 27
        Me.ButtonPrevious.Text = "Previous"
        '
        'ButtonNext
        '
        Me.ButtonNext.Location = New System.Drawing.Point(904, 616)
        Me.ButtonNext.Name = "ButtonNext"
        Me.ButtonNext.Size = New System.Drawing.Size(80, 23)
        Me.ButtonNext.TabIndex = 28
        Me.ButtonNext.Text = "Next"
        '
        'ButtonLast
        '
        Me.ButtonLast.Location = New System.Drawing.Point(904, 640)
        Me.ButtonLast.Name = "ButtonLast"
        Me.ButtonLast.Size = New System.Drawing.Size(80, 23)
        Me.ButtonLast.TabIndex = 30
        Me.ButtonLast.Text = "Last"
        '
        'RecordStatus
        '
        Me.RecordStatus.Location = New System.Drawing.Point(848, 596)
        Me.RecordStatus.Name = "RecordStatus"
        Me.RecordStatus.Size = New System.Drawing.Size(104, 16)
        Me.RecordStatus.TabIndex = 61
        Me.RecordStatus.Text = "1"
        Me.RecordStatus.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ButtonDelete
        '
        Me.ButtonDelete.Location = New System.Drawing.Point(816, 405)
        Me.ButtonDelete.Name = "ButtonDelete"
        Me.ButtonDelete.Size = New System.Drawing.Size(168, 23)
        Me.ButtonDelete.TabIndex = 19
        Me.ButtonDelete.Text = "Delete Vehicle"
        '
        'ButtonUpdate
        '
        Me.ButtonUpdate.Location = New System.Drawing.Point(816, 376)
        Me.ButtonUpdate.Name = "ButtonUpdate"
        Me.ButtonUpdate.Size = New System.Drawing.Size(168, 23)
        Me.ButtonUpdate.TabIndex = 18
        Me.ButtonUpdate.Text = "Update Vehicle"
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(792, 80)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(208, 16)
        Me.Label21.TabIndex = 84
        Me.Label21.Text = "Vehicle Update/Delete Form"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonAddPic
        '
        Me.ButtonAddPic.Location = New System.Drawing.Point(904, 344)
        Me.ButtonAddPic.Name = "ButtonAddPic"
        Me.ButtonAddPic.Size = New System.Drawing.Size(80, 23)
        Me.ButtonAddPic.TabIndex = 17
        Me.ButtonAddPic.Text = "Add Picture"
        '
        'ButtonViewPic
        '
        Me.ButtonViewPic.Location = New System.Drawing.Point(816, 344)
        Me.ButtonViewPic.Name = "ButtonViewPic"
        Me.ButtonViewPic.Size = New System.Drawing.Size(88, 23)
        Me.ButtonViewPic.TabIndex = 16
        Me.ButtonViewPic.Text = "View Picture"
        '
        'Accounting
        '
        Me.Accounting.Location = New System.Drawing.Point(816, 436)
        Me.Accounting.Name = "Accounting"
        Me.Accounting.Size = New System.Drawing.Size(168, 23)
        Me.Accounting.TabIndex = 20
        Me.Accounting.Text = "Expenses"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(824, 104)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(128, 16)
        Me.Label15.TabIndex = 88
        Me.Label15.Text = "Date Added to Inventory"
        '
        'Yr
        '
        Me.Yr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Yr.ItemHeight = 13
        Me.Yr.Items.AddRange(New Object() {"2005", "2006", "2007", "2008", "2009", "2010", "2011", "2012", "2013", "2014", "2015", "2016", "2017", "2018", "2019", "2020", "2021", "2022", "2023", "2024", "2025", "2026", "2027", "2028", "2029", "2030", "2031", "2032", "2033", "2034", "2035", "2036", "2037", "2038", "2039", "2040", "2041", "2042", "2043", "2044", "2045", "2046", "2047", "2048", "2049", "2050"})
        Me.Yr.Location = New System.Drawing.Point(912, 120)
        Me.Yr.Name = "Yr"
        Me.Yr.Size = New System.Drawing.Size(64, 21)
        Me.Yr.TabIndex = 5
        '
        'Day
        '
        Me.Day.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Day.ItemHeight = 13
        Me.Day.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31"})
        Me.Day.Location = New System.Drawing.Point(864, 120)
        Me.Day.Name = "Day"
        Me.Day.Size = New System.Drawing.Size(48, 21)
        Me.Day.TabIndex = 4
        '
        'Month
        '
        Me.Month.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Month.ItemHeight = 13
        Me.Month.Items.AddRange(New Object() {"Jan", "Feb", "Mar", "Apr", "May", "Jun", "Jul", "Aug", "Sept", "Oct", "Nov", "Dec"})
        Me.Month.Location = New System.Drawing.Point(808, 120)
        Me.Month.Name = "Month"
        Me.Month.Size = New System.Drawing.Size(56, 21)
        Me.Month.TabIndex = 3
        '
        'ButtonClose
        '
        Me.ButtonClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonClose.Location = New System.Drawing.Point(816, 672)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(168, 23)
        Me.ButtonClose.TabIndex = 31
        Me.ButtonClose.Text = "Close"
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(864, 236)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(64, 16)
        Me.Label45.TabIndex = 102
        Me.Label45.Text = "Date Sold"
        '
        'YearSold
        '
        Me.YearSold.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.YearSold.Enabled = False
        Me.YearSold.ItemHeight = 13
        Me.YearSold.Items.AddRange(New Object() {"2005", "2006", "2007", "2008", "2009", "2010", "2011", "2012", "2013", "2014", "2015", "2016", "2017", "2018", "2019", "2020", "2021", "2022", "2023", "2024", "2025", "2026", "2027", "2028", "2029", "2030", "2031", "2032", "2033", "2034", "2035", "2036", "2037", "2038", "2039", "2040", "2041", "2042", "2043", "2044", "2045", "2046", "2047", "2048", "2049", "2050"})
        Me.YearSold.Location = New System.Drawing.Point(920, 254)
        Me.YearSold.Name = "YearSold"
        Me.YearSold.Size = New System.Drawing.Size(64, 21)
        Me.YearSold.TabIndex = 13
        '
        'DaySold
        '
        Me.DaySold.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DaySold.Enabled = False
        Me.DaySold.ItemHeight = 13
        Me.DaySold.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31"})
        Me.DaySold.Location = New System.Drawing.Point(872, 254)
        Me.DaySold.Name = "DaySold"
        Me.DaySold.Size = New System.Drawing.Size(48, 21)
        Me.DaySold.TabIndex = 12
        '
        'MonthSold
        '
        Me.MonthSold.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MonthSold.Enabled = False
        Me.MonthSold.ItemHeight = 13
        Me.MonthSold.Items.AddRange(New Object() {"Jan", "Feb", "Mar", "Apr", "May", "Jun", "Jul", "Aug", "Sept", "Oct", "Nov", "Dec"})
        Me.MonthSold.Location = New System.Drawing.Point(816, 254)
        Me.MonthSold.Name = "MonthSold"
        Me.MonthSold.Size = New System.Drawing.Size(56, 21)
        Me.MonthSold.TabIndex = 11
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(784, 280)
        Me.Label46.Name = "Label46"
        Me.Label46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label46.Size = New System.Drawing.Size(48, 16)
        Me.Label46.TabIndex = 103
        Me.Label46.Text = "Sold By:"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SoldBy
        '
        Me.SoldBy.Enabled = False
        Me.SoldBy.Location = New System.Drawing.Point(832, 280)
        Me.SoldBy.MaxLength = 255
        Me.SoldBy.Name = "SoldBy"
        Me.SoldBy.Size = New System.Drawing.Size(152, 20)
        Me.SoldBy.TabIndex = 14
        Me.SoldBy.Text = ""
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Location = New System.Drawing.Point(260, 17)
        Me.PrintPreviewDialog1.MinimumSize = New System.Drawing.Size(375, 250)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.TransparencyKey = System.Drawing.Color.Empty
        Me.PrintPreviewDialog1.Visible = False
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(832, 552)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(128, 16)
        Me.Label47.TabIndex = 23
        Me.Label47.Text = "Date Delivered"
        '
        'YearDel
        '
        Me.YearDel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.YearDel.Enabled = False
        Me.YearDel.ItemHeight = 13
        Me.YearDel.Items.AddRange(New Object() {"2005", "2006", "2007", "2008", "2009", "2010", "2011", "2012", "2013", "2014", "2015", "2016", "2017", "2018", "2019", "2020", "2021", "2022", "2023", "2024", "2025", "2026", "2027", "2028", "2029", "2030", "2031", "2032", "2033", "2034", "2035", "2036", "2037", "2038", "2039", "2040", "2041", "2042", "2043", "2044", "2045", "2046", "2047", "2048", "2049", "2050"})
        Me.YearDel.Location = New System.Drawing.Point(920, 568)
        Me.YearDel.Name = "YearDel"
        Me.YearDel.Size = New System.Drawing.Size(64, 21)
        Me.YearDel.TabIndex = 26
        '
        'DayDel
        '
        Me.DayDel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DayDel.Enabled = False
        Me.DayDel.ItemHeight = 13
        Me.DayDel.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31"})
        Me.DayDel.Location = New System.Drawing.Point(872, 568)
        Me.DayDel.Name = "DayDel"
        Me.DayDel.Size = New System.Drawing.Size(48, 21)
        Me.DayDel.TabIndex = 25
        '
        'MonthDel
        '
        Me.MonthDel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MonthDel.Enabled = False
        Me.MonthDel.ItemHeight = 13
        Me.MonthDel.Items.AddRange(New Object() {"Jan", "Feb", "Mar", "Apr", "May", "Jun", "Jul", "Aug", "Sept", "Oct", "Nov", "Dec"})
        Me.MonthDel.Location = New System.Drawing.Point(816, 568)
        Me.MonthDel.Name = "MonthDel"
        Me.MonthDel.Size = New System.Drawing.Size(56, 21)
        Me.MonthDel.TabIndex = 24
        '
        'Delivered
        '
        Me.Delivered.Enabled = False
        Me.Delivered.Location = New System.Drawing.Point(824, 528)
        Me.Delivered.Name = "Delivered"
        Me.Delivered.TabIndex = 22
        Me.Delivered.Text = "Delivered"
        '
        'SoldTo
        '
        Me.SoldTo.Enabled = False
        Me.SoldTo.Location = New System.Drawing.Point(832, 304)
        Me.SoldTo.MaxLength = 255
        Me.SoldTo.Name = "SoldTo"
        Me.SoldTo.Size = New System.Drawing.Size(152, 20)
        Me.SoldTo.TabIndex = 15
        Me.SoldTo.Text = ""
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(784, 304)
        Me.Label48.Name = "Label48"
        Me.Label48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label48.Size = New System.Drawing.Size(48, 16)
        Me.Label48.TabIndex = 110
        Me.Label48.Text = "Sold To:"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Update
        '
        Me.AcceptButton = Me.ButtonUpdate
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.CancelButton = Me.ButtonClose
        Me.ClientSize = New System.Drawing.Size(1016, 718)
        Me.Controls.Add(Me.SoldTo)
        Me.Controls.Add(Me.SoldBy)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.Delivered)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.YearDel)
        Me.Controls.Add(Me.DayDel)
        Me.Controls.Add(Me.MonthDel)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.YearSold)
        Me.Controls.Add(Me.DaySold)
        Me.Controls.Add(Me.MonthSold)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.Accounting)
        Me.Controls.Add(Me.ButtonViewPic)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Yr)
        Me.Controls.Add(Me.Day)
        Me.Controls.Add(Me.Month)
        Me.Controls.Add(Me.ButtonAddPic)
        Me.Controls.Add(Me.ButtonDelete)
        Me.Controls.Add(Me.ButtonUpdate)
        Me.Controls.Add(Me.ButtonLast)
        Me.Controls.Add(Me.ButtonFirst)
        Me.Controls.Add(Me.Sold)
        Me.Controls.Add(Me.AutoDelete)
        Me.Controls.Add(Me.HideVehicle)
        Me.Controls.Add(Me.HidePrice)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PreOwnedInfo)
        Me.Controls.Add(Me.PaymentInfo)
        Me.Controls.Add(Me.VehicleInfo)
        Me.Controls.Add(Me.Demo)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.RecordStatus)
        Me.Controls.Add(Me.ButtonPrevious)
        Me.Controls.Add(Me.ButtonNext)
        Me.Controls.Add(Me.buttonBillOfSale)
        Me.Controls.Add(Me.ButtonWholesale)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ElraVex  - Update Vehicles"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PreOwnedInfo.ResumeLayout(False)
        Me.PaymentInfo.ResumeLayout(False)
        Me.VehicleInfo.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
