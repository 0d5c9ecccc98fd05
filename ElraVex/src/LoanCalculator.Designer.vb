Partial Class LoanCalculator
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LoanAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Rate As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LabelOut As System.Windows.Forms.Label
    Friend WithEvents Payment As System.Windows.Forms.TextBox
    Friend WithEvents LabelCost As System.Windows.Forms.Label
    Friend WithEvents ButtonCalculate As System.Windows.Forms.Button
    Friend WithEvents BorrowCost As System.Windows.Forms.TextBox
    Friend WithEvents ComboTerm As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ComboTerm2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LoanAmount2 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Rate2 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Payment2 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents BorrowCost2 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxCompare As System.Windows.Forms.CheckBox
    Friend WithEvents LabelDisplay As System.Windows.Forms.Label
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents Labeldisclaim As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents MonthlyPay As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents IntRate As System.Windows.Forms.TextBox
    Friend WithEvents ButtonCalc As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents ComboTerm3 As System.Windows.Forms.ComboBox
    Friend WithEvents PurchasePrice As System.Windows.Forms.TextBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents LoanRate As System.Windows.Forms.TextBox
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents LabelBalance As System.Windows.Forms.Label
    Friend WithEvents ComboFrequency As System.Windows.Forms.ComboBox
    Friend WithEvents ComboAmortPeriod As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents TextBoxLoanAmt As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents ButtonCalculateDetails As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents LabelBorrowCost As System.Windows.Forms.Label
    Friend WithEvents LabelNoofpayments As System.Windows.Forms.Label
    Friend WithEvents LabelAmt As System.Windows.Forms.Label
    Friend WithEvents ComboTermdetail As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelResidual As System.Windows.Forms.Label
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents ComboLeaseTerm As System.Windows.Forms.ComboBox
    Friend WithEvents ComboLeaseTax As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxLeaseResidual As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLeaseRate As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLeaseNetCost As System.Windows.Forms.TextBox
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents ButtonCalculateLease As System.Windows.Forms.Button
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxLeaseDown As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLeaseRebate As System.Windows.Forms.TextBox
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents TextBoxLeaseprice As System.Windows.Forms.TextBox
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Tradein As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents LabelLeaseAmt As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents LabelLeaseNoPayments As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(LoanCalculator))
        Me.Label1 = New System.Windows.Forms.Label
        Me.LoanAmount = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Rate = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.ComboTerm = New System.Windows.Forms.ComboBox
        Me.ButtonCalculate = New System.Windows.Forms.Button
        Me.LabelOut = New System.Windows.Forms.Label
        Me.Payment = New System.Windows.Forms.TextBox
        Me.LabelCost = New System.Windows.Forms.Label
        Me.BorrowCost = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.ComboTerm2 = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.LoanAmount2 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Rate2 = New System.Windows.Forms.TextBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Payment2 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.BorrowCost2 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.CheckBoxCompare = New System.Windows.Forms.CheckBox
        Me.LabelDisplay = New System.Windows.Forms.Label
        Me.ButtonClose = New System.Windows.Forms.Button
        Me.Labeldisclaim = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.ComboTerm3 = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.MonthlyPay = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.IntRate = New System.Windows.Forms.TextBox
        Me.ButtonCalc = New System.Windows.Forms.Button
        Me.PurchasePrice = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label106 = New System.Windows.Forms.Label
        Me.LabelBalance = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.LabelBorrowCost = New System.Windows.Forms.Label
        Me.LabelNoofpayments = New System.Windows.Forms.Label
        Me.LabelAmt = New System.Windows.Forms.Label
        Me.ButtonCalculateDetails = New System.Windows.Forms.Button
        Me.TextBoxLoanAmt = New System.Windows.Forms.TextBox
        Me.LoanRate = New System.Windows.Forms.TextBox
        Me.ComboFrequency = New System.Windows.Forms.ComboBox
        Me.ComboTermdetail = New System.Windows.Forms.ComboBox
        Me.ComboAmortPeriod = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label105 = New System.Windows.Forms.Label
        Me.Label118 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.TextBoxLeaseDown = New System.Windows.Forms.TextBox
        Me.TextBoxLeaseRebate = New System.Windows.Forms.TextBox
        Me.Label109 = New System.Windows.Forms.Label
        Me.TextBoxLeaseprice = New System.Windows.Forms.TextBox
        Me.Label108 = New System.Windows.Forms.Label
        Me.Label113 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label116 = New System.Windows.Forms.Label
        Me.LabelResidual = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.LabelLeaseAmt = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.LabelLeaseNoPayments = New System.Windows.Forms.Label
        Me.ButtonCalculateLease = New System.Windows.Forms.Button
        Me.ComboLeaseTerm = New System.Windows.Forms.ComboBox
        Me.ComboLeaseTax = New System.Windows.Forms.ComboBox
        Me.TextBoxLeaseResidual = New System.Windows.Forms.TextBox
        Me.TextBoxLeaseRate = New System.Windows.Forms.TextBox
        Me.TextBoxLeaseNetCost = New System.Windows.Forms.TextBox
        Me.Label110 = New System.Windows.Forms.Label
        Me.Label111 = New System.Windows.Forms.Label
        Me.Label112 = New System.Windows.Forms.Label
        Me.Label114 = New System.Windows.Forms.Label
        Me.Label115 = New System.Windows.Forms.Label
        Me.Tradein = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(48, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Loan Amount $"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LoanAmount
        '
        Me.LoanAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LoanAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoanAmount.Location = New System.Drawing.Point(40, 40)
        Me.LoanAmount.Name = "LoanAmount"
        Me.LoanAmount.Size = New System.Drawing.Size(136, 22)
        Me.LoanAmount.TabIndex = 1
        Me.LoanAmount.Text = "25000"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(32, 73)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(144, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Annual Interest Rate %"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Rate
        '
        Me.Rate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Rate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rate.Location = New System.Drawing.Point(40, 91)
        Me.Rate.Name = "Rate"
        Me.Rate.Size = New System.Drawing.Size(136, 22)
        Me.Rate.TabIndex = 1
        Me.Rate.Text = "6.0"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(48, 126)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 16)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Term "
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboTerm
        '
        Me.ComboTerm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboTerm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboTerm.Items.AddRange(New Object() {"1 Year (12 Months)", "2 Years (24 Months)", "3 Years (36 Months)", "4 Years (48 Months)", "5 Years (60 Months)", "6 Years (72 Months)", "7 Years (84 Months)", ""})
        Me.ComboTerm.Location = New System.Drawing.Point(40, 144)
        Me.ComboTerm.Name = "ComboTerm"
        Me.ComboTerm.Size = New System.Drawing.Size(136, 24)
        Me.ComboTerm.TabIndex = 2
        '
        'ButtonCalculate
        '
        Me.ButtonCalculate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCalculate.Location = New System.Drawing.Point(264, 136)
        Me.ButtonCalculate.Name = "ButtonCalculate"
        Me.ButtonCalculate.Size = New System.Drawing.Size(104, 24)
        Me.ButtonCalculate.TabIndex = 3
        Me.ButtonCalculate.Text = "Calculate"
        '
        'LabelOut
        '
        Me.LabelOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOut.Location = New System.Drawing.Point(8, 24)
        Me.LabelOut.Name = "LabelOut"
        Me.LabelOut.Size = New System.Drawing.Size(176, 24)
        Me.LabelOut.TabIndex = 4
        Me.LabelOut.Text = "Monthly Payment Amount"
        Me.LabelOut.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Payment
        '
        Me.Payment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Payment.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Payment.Location = New System.Drawing.Point(40, 48)
        Me.Payment.Name = "Payment"
        Me.Payment.ReadOnly = True
        Me.Payment.Size = New System.Drawing.Size(136, 22)
        Me.Payment.TabIndex = 1
        Me.Payment.Text = ""
        '
        'LabelCost
        '
        Me.LabelCost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCost.Location = New System.Drawing.Point(32, 83)
        Me.LabelCost.Name = "LabelCost"
        Me.LabelCost.Size = New System.Drawing.Size(144, 16)
        Me.LabelCost.TabIndex = 4
        Me.LabelCost.Text = "Total Borrowing Cost"
        Me.LabelCost.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BorrowCost
        '
        Me.BorrowCost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BorrowCost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BorrowCost.Location = New System.Drawing.Point(40, 99)
        Me.BorrowCost.Name = "BorrowCost"
        Me.BorrowCost.ReadOnly = True
        Me.BorrowCost.Size = New System.Drawing.Size(136, 22)
        Me.BorrowCost.TabIndex = 1
        Me.BorrowCost.Text = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.ComboTerm)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.LoanAmount)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Rate)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(16, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(208, 184)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Loan I"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.LabelOut)
        Me.GroupBox2.Controls.Add(Me.Payment)
        Me.GroupBox2.Controls.Add(Me.LabelCost)
        Me.GroupBox2.Controls.Add(Me.BorrowCost)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(16, 208)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(208, 136)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Results"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(16, 46)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(24, 24)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "$"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(16, 98)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(24, 24)
        Me.Label13.TabIndex = 5
        Me.Label13.Text = "$"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.ComboTerm2)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.LoanAmount2)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Rate2)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(416, 16)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(200, 184)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Loan II"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(32, 126)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 16)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Term "
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboTerm2
        '
        Me.ComboTerm2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboTerm2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboTerm2.Items.AddRange(New Object() {"1 Year (12 Months)", "2 Years (24 Months)", "3 Years (36 Months)", "4 Years (48 Months)", "5 Years (60 Months)", "6 Years (72 Months)", "7 Years (84 Months)", ""})
        Me.ComboTerm2.Location = New System.Drawing.Point(40, 144)
        Me.ComboTerm2.Name = "ComboTerm2"
        Me.ComboTerm2.Size = New System.Drawing.Size(136, 24)
        Me.ComboTerm2.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(32, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 16)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Loan Amount $"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LoanAmount2
        '
        Me.LoanAmount2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LoanAmount2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoanAmount2.Location = New System.Drawing.Point(40, 40)
        Me.LoanAmount2.Name = "LoanAmount2"
        Me.LoanAmount2.Size = New System.Drawing.Size(136, 22)
        Me.LoanAmount2.TabIndex = 1
        Me.LoanAmount2.Text = "25000"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(32, 78)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(144, 16)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Annual Interest Rate %"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Rate2
        '
        Me.Rate2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Rate2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rate2.Location = New System.Drawing.Point(40, 96)
        Me.Rate2.Name = "Rate2"
        Me.Rate2.Size = New System.Drawing.Size(136, 22)
        Me.Rate2.TabIndex = 1
        Me.Rate2.Text = "4.0"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.Payment2)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.BorrowCost2)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(416, 208)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(200, 136)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Results"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(176, 24)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Monthly Payment Amount"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Payment2
        '
        Me.Payment2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Payment2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Payment2.Location = New System.Drawing.Point(40, 48)
        Me.Payment2.Name = "Payment2"
        Me.Payment2.ReadOnly = True
        Me.Payment2.Size = New System.Drawing.Size(136, 22)
        Me.Payment2.TabIndex = 1
        Me.Payment2.Text = ""
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(32, 83)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(144, 16)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Total Borrowing Cost"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BorrowCost2
        '
        Me.BorrowCost2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BorrowCost2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BorrowCost2.Location = New System.Drawing.Point(40, 99)
        Me.BorrowCost2.Name = "BorrowCost2"
        Me.BorrowCost2.ReadOnly = True
        Me.BorrowCost2.Size = New System.Drawing.Size(136, 22)
        Me.BorrowCost2.TabIndex = 1
        Me.BorrowCost2.Text = ""
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(16, 48)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(24, 24)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "$"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(16, 98)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(24, 24)
        Me.Label15.TabIndex = 5
        Me.Label15.Text = "$"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(232, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(160, 32)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "Don't use commas or symbols in input data"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBoxCompare
        '
        Me.CheckBoxCompare.Location = New System.Drawing.Point(248, 104)
        Me.CheckBoxCompare.Name = "CheckBoxCompare"
        Me.CheckBoxCompare.Size = New System.Drawing.Size(144, 24)
        Me.CheckBoxCompare.TabIndex = 8
        Me.CheckBoxCompare.Text = "Compare two Loans"
        '
        'LabelDisplay
        '
        Me.LabelDisplay.BackColor = System.Drawing.SystemColors.ControlText
        Me.LabelDisplay.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDisplay.ForeColor = System.Drawing.Color.Red
        Me.LabelDisplay.Location = New System.Drawing.Point(232, 280)
        Me.LabelDisplay.Name = "LabelDisplay"
        Me.LabelDisplay.Size = New System.Drawing.Size(160, 56)
        Me.LabelDisplay.TabIndex = 9
        Me.LabelDisplay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonClose
        '
        Me.ButtonClose.Location = New System.Drawing.Point(552, 400)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(104, 24)
        Me.ButtonClose.TabIndex = 10
        Me.ButtonClose.Text = "&Close"
        '
        'Labeldisclaim
        '
        Me.Labeldisclaim.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Labeldisclaim.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labeldisclaim.Location = New System.Drawing.Point(14, 448)
        Me.Labeldisclaim.Name = "Labeldisclaim"
        Me.Labeldisclaim.Size = New System.Drawing.Size(656, 24)
        Me.Labeldisclaim.TabIndex = 11
        Me.Labeldisclaim.Text = "Label10"
        Me.Labeldisclaim.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(0, 432)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(736, 1)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Label10"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(232, 232)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(160, 40)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "Difference in Total Interest is :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(8, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(648, 384)
        Me.TabControl1.TabIndex = 14
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.LabelDisplay)
        Me.TabPage1.Controls.Add(Me.ButtonCalculate)
        Me.TabPage1.Controls.Add(Me.CheckBoxCompare)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(640, 358)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Monthly Payment"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.ButtonCalc)
        Me.TabPage2.Controls.Add(Me.PurchasePrice)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(640, 358)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Purchase Price"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.ComboTerm3)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.MonthlyPay)
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Controls.Add(Me.IntRate)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(16, 16)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(328, 152)
        Me.GroupBox5.TabIndex = 7
        Me.GroupBox5.TabStop = False
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(96, 96)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(56, 16)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Term "
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboTerm3
        '
        Me.ComboTerm3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboTerm3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboTerm3.Items.AddRange(New Object() {"1 Year (12 Months)", "2 Years (24 Months)", "3 Years (36 Months)", "4 Years (48 Months)", "5 Years (60 Months)", "6 Years (72 Months)", "7 Years (84 Months)", ""})
        Me.ComboTerm3.Location = New System.Drawing.Point(160, 96)
        Me.ComboTerm3.Name = "ComboTerm3"
        Me.ComboTerm3.Size = New System.Drawing.Size(136, 24)
        Me.ComboTerm3.TabIndex = 2
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(16, 32)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(128, 16)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Monthly Payment $"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MonthlyPay
        '
        Me.MonthlyPay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MonthlyPay.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MonthlyPay.Location = New System.Drawing.Point(160, 32)
        Me.MonthlyPay.Name = "MonthlyPay"
        Me.MonthlyPay.Size = New System.Drawing.Size(136, 22)
        Me.MonthlyPay.TabIndex = 1
        Me.MonthlyPay.Text = "250"
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(8, 64)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(144, 16)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Annual Interest Rate %"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'IntRate
        '
        Me.IntRate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IntRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IntRate.Location = New System.Drawing.Point(160, 64)
        Me.IntRate.Name = "IntRate"
        Me.IntRate.Size = New System.Drawing.Size(136, 22)
        Me.IntRate.TabIndex = 1
        Me.IntRate.Text = "6.0"
        '
        'ButtonCalc
        '
        Me.ButtonCalc.Location = New System.Drawing.Point(176, 176)
        Me.ButtonCalc.Name = "ButtonCalc"
        Me.ButtonCalc.Size = New System.Drawing.Size(136, 24)
        Me.ButtonCalc.TabIndex = 8
        Me.ButtonCalc.Text = "Calculate"
        '
        'PurchasePrice
        '
        Me.PurchasePrice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PurchasePrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PurchasePrice.Location = New System.Drawing.Point(176, 216)
        Me.PurchasePrice.Name = "PurchasePrice"
        Me.PurchasePrice.ReadOnly = True
        Me.PurchasePrice.Size = New System.Drawing.Size(136, 22)
        Me.PurchasePrice.TabIndex = 1
        Me.PurchasePrice.Text = ""
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(56, 216)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(120, 24)
        Me.Label19.TabIndex = 4
        Me.Label19.Text = "Purchase Price $"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox12)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(640, 358)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Detailed Loan Calculation"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.GroupBox6)
        Me.GroupBox12.Controls.Add(Me.ButtonCalculateDetails)
        Me.GroupBox12.Controls.Add(Me.TextBoxLoanAmt)
        Me.GroupBox12.Controls.Add(Me.LoanRate)
        Me.GroupBox12.Controls.Add(Me.ComboFrequency)
        Me.GroupBox12.Controls.Add(Me.ComboTermdetail)
        Me.GroupBox12.Controls.Add(Me.ComboAmortPeriod)
        Me.GroupBox12.Controls.Add(Me.Label20)
        Me.GroupBox12.Controls.Add(Me.Label96)
        Me.GroupBox12.Controls.Add(Me.Label105)
        Me.GroupBox12.Controls.Add(Me.Label118)
        Me.GroupBox12.Controls.Add(Me.Label21)
        Me.GroupBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox12.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(344, 336)
        Me.GroupBox12.TabIndex = 114
        Me.GroupBox12.TabStop = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label106)
        Me.GroupBox6.Controls.Add(Me.LabelBalance)
        Me.GroupBox6.Controls.Add(Me.Label22)
        Me.GroupBox6.Controls.Add(Me.Label23)
        Me.GroupBox6.Controls.Add(Me.Label24)
        Me.GroupBox6.Controls.Add(Me.LabelBorrowCost)
        Me.GroupBox6.Controls.Add(Me.LabelNoofpayments)
        Me.GroupBox6.Controls.Add(Me.LabelAmt)
        Me.GroupBox6.Location = New System.Drawing.Point(16, 176)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(288, 136)
        Me.GroupBox6.TabIndex = 281
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Results"
        '
        'Label106
        '
        Me.Label106.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.Location = New System.Drawing.Point(16, 104)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(152, 16)
        Me.Label106.TabIndex = 277
        Me.Label106.Text = "Loan Balance After the Term"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelBalance
        '
        Me.LabelBalance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBalance.Location = New System.Drawing.Point(176, 104)
        Me.LabelBalance.Name = "LabelBalance"
        Me.LabelBalance.Size = New System.Drawing.Size(96, 16)
        Me.LabelBalance.TabIndex = 278
        Me.LabelBalance.Text = "0.0"
        Me.LabelBalance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(16, 32)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(112, 16)
        Me.Label22.TabIndex = 277
        Me.Label22.Text = "Amount of Payments:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(16, 56)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(112, 16)
        Me.Label23.TabIndex = 277
        Me.Label23.Text = "No. of Payments"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(16, 80)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(112, 16)
        Me.Label24.TabIndex = 277
        Me.Label24.Text = "Cost of Borrowing"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelBorrowCost
        '
        Me.LabelBorrowCost.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBorrowCost.Location = New System.Drawing.Point(176, 80)
        Me.LabelBorrowCost.Name = "LabelBorrowCost"
        Me.LabelBorrowCost.Size = New System.Drawing.Size(96, 16)
        Me.LabelBorrowCost.TabIndex = 278
        Me.LabelBorrowCost.Text = "0.0"
        Me.LabelBorrowCost.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelNoofpayments
        '
        Me.LabelNoofpayments.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNoofpayments.Location = New System.Drawing.Point(176, 56)
        Me.LabelNoofpayments.Name = "LabelNoofpayments"
        Me.LabelNoofpayments.Size = New System.Drawing.Size(96, 16)
        Me.LabelNoofpayments.TabIndex = 278
        Me.LabelNoofpayments.Text = "0.0"
        Me.LabelNoofpayments.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelAmt
        '
        Me.LabelAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAmt.Location = New System.Drawing.Point(176, 32)
        Me.LabelAmt.Name = "LabelAmt"
        Me.LabelAmt.Size = New System.Drawing.Size(96, 16)
        Me.LabelAmt.TabIndex = 278
        Me.LabelAmt.Text = "0.0"
        Me.LabelAmt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonCalculateDetails
        '
        Me.ButtonCalculateDetails.Location = New System.Drawing.Point(152, 120)
        Me.ButtonCalculateDetails.Name = "ButtonCalculateDetails"
        Me.ButtonCalculateDetails.Size = New System.Drawing.Size(112, 32)
        Me.ButtonCalculateDetails.TabIndex = 280
        Me.ButtonCalculateDetails.Text = "Calculate"
        '
        'TextBoxLoanAmt
        '
        Me.TextBoxLoanAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLoanAmt.Location = New System.Drawing.Point(16, 40)
        Me.TextBoxLoanAmt.Name = "TextBoxLoanAmt"
        Me.TextBoxLoanAmt.Size = New System.Drawing.Size(112, 21)
        Me.TextBoxLoanAmt.TabIndex = 279
        Me.TextBoxLoanAmt.Text = ""
        '
        'LoanRate
        '
        Me.LoanRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoanRate.Location = New System.Drawing.Point(16, 128)
        Me.LoanRate.Name = "LoanRate"
        Me.LoanRate.Size = New System.Drawing.Size(112, 21)
        Me.LoanRate.TabIndex = 6
        Me.LoanRate.Text = "0.0"
        '
        'ComboFrequency
        '
        Me.ComboFrequency.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboFrequency.Items.AddRange(New Object() {"Select", "Biweekly", "Monthly", "Bimonthly", "Quarterly", "Semi-annual"})
        Me.ComboFrequency.Location = New System.Drawing.Point(152, 40)
        Me.ComboFrequency.Name = "ComboFrequency"
        Me.ComboFrequency.Size = New System.Drawing.Size(112, 21)
        Me.ComboFrequency.TabIndex = 3
        Me.ComboFrequency.Text = "Select"
        '
        'ComboTermdetail
        '
        Me.ComboTermdetail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboTermdetail.Items.AddRange(New Object() {"12", "24", "36", "48", "60", "72", "84", "96", "108", "120", "132", "144", "156", "168", "180", "192", "204", "216", "228", "240", "252", "264", "276", "288", "300"})
        Me.ComboTermdetail.Location = New System.Drawing.Point(16, 88)
        Me.ComboTermdetail.MaxLength = 50
        Me.ComboTermdetail.Name = "ComboTermdetail"
        Me.ComboTermdetail.Size = New System.Drawing.Size(112, 21)
        Me.ComboTermdetail.TabIndex = 4
        Me.ComboTermdetail.Text = "0"
        '
        'ComboAmortPeriod
        '
        Me.ComboAmortPeriod.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboAmortPeriod.Items.AddRange(New Object() {"12", "24", "36", "48", "60", "72", "84", "96", "108", "120", "132", "144", "156", "168", "180", "192", "204", "216", "228", "240", "252", "264", "276", "288", "300"})
        Me.ComboAmortPeriod.Location = New System.Drawing.Point(152, 88)
        Me.ComboAmortPeriod.MaxLength = 50
        Me.ComboAmortPeriod.Name = "ComboAmortPeriod"
        Me.ComboAmortPeriod.Size = New System.Drawing.Size(112, 21)
        Me.ComboAmortPeriod.TabIndex = 5
        Me.ComboAmortPeriod.Text = "0"
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(16, 24)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(112, 16)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Loan Amount$"
        '
        'Label96
        '
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(16, 72)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(80, 16)
        Me.Label96.TabIndex = 1
        Me.Label96.Text = "Term (months)"
        '
        'Label105
        '
        Me.Label105.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.Location = New System.Drawing.Point(152, 72)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(120, 16)
        Me.Label105.TabIndex = 2
        Me.Label105.Text = "Amort.Period (months)"
        '
        'Label118
        '
        Me.Label118.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.Location = New System.Drawing.Point(16, 112)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(88, 16)
        Me.Label118.TabIndex = 0
        Me.Label118.Text = "Interest Rate %"
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(152, 24)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(64, 16)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Frequency"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox11)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(640, 358)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Lease"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.TextBoxLeaseDown)
        Me.GroupBox11.Controls.Add(Me.TextBoxLeaseRebate)
        Me.GroupBox11.Controls.Add(Me.Label109)
        Me.GroupBox11.Controls.Add(Me.TextBoxLeaseprice)
        Me.GroupBox11.Controls.Add(Me.Label108)
        Me.GroupBox11.Controls.Add(Me.Label113)
        Me.GroupBox11.Controls.Add(Me.GroupBox7)
        Me.GroupBox11.Controls.Add(Me.ButtonCalculateLease)
        Me.GroupBox11.Controls.Add(Me.ComboLeaseTerm)
        Me.GroupBox11.Controls.Add(Me.ComboLeaseTax)
        Me.GroupBox11.Controls.Add(Me.TextBoxLeaseResidual)
        Me.GroupBox11.Controls.Add(Me.TextBoxLeaseRate)
        Me.GroupBox11.Controls.Add(Me.TextBoxLeaseNetCost)
        Me.GroupBox11.Controls.Add(Me.Label110)
        Me.GroupBox11.Controls.Add(Me.Label111)
        Me.GroupBox11.Controls.Add(Me.Label112)
        Me.GroupBox11.Controls.Add(Me.Label114)
        Me.GroupBox11.Controls.Add(Me.Label115)
        Me.GroupBox11.Controls.Add(Me.Tradein)
        Me.GroupBox11.Controls.Add(Me.Label25)
        Me.GroupBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox11.Location = New System.Drawing.Point(8, 16)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(368, 328)
        Me.GroupBox11.TabIndex = 282
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Lease Terms"
        '
        'TextBoxLeaseDown
        '
        Me.TextBoxLeaseDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLeaseDown.Location = New System.Drawing.Point(288, 24)
        Me.TextBoxLeaseDown.Name = "TextBoxLeaseDown"
        Me.TextBoxLeaseDown.Size = New System.Drawing.Size(64, 21)
        Me.TextBoxLeaseDown.TabIndex = 287
        Me.TextBoxLeaseDown.Text = "0"
        '
        'TextBoxLeaseRebate
        '
        Me.TextBoxLeaseRebate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLeaseRebate.Location = New System.Drawing.Point(128, 56)
        Me.TextBoxLeaseRebate.Name = "TextBoxLeaseRebate"
        Me.TextBoxLeaseRebate.Size = New System.Drawing.Size(88, 21)
        Me.TextBoxLeaseRebate.TabIndex = 285
        Me.TextBoxLeaseRebate.Text = "0"
        '
        'Label109
        '
        Me.Label109.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.Location = New System.Drawing.Point(16, 56)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(104, 32)
        Me.Label109.TabIndex = 286
        Me.Label109.Text = "Incentives/Rebates (other than trade-in)"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxLeaseprice
        '
        Me.TextBoxLeaseprice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLeaseprice.Location = New System.Drawing.Point(128, 24)
        Me.TextBoxLeaseprice.Name = "TextBoxLeaseprice"
        Me.TextBoxLeaseprice.Size = New System.Drawing.Size(88, 21)
        Me.TextBoxLeaseprice.TabIndex = 282
        Me.TextBoxLeaseprice.Text = "0"
        '
        'Label108
        '
        Me.Label108.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.Location = New System.Drawing.Point(24, 24)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(96, 24)
        Me.Label108.TabIndex = 283
        Me.Label108.Text = "Vehicle Price(Excluding Tax)"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label113
        '
        Me.Label113.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.Location = New System.Drawing.Point(224, 16)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(56, 32)
        Me.Label113.TabIndex = 284
        Me.Label113.Text = "Down Payment"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label116)
        Me.GroupBox7.Controls.Add(Me.LabelResidual)
        Me.GroupBox7.Controls.Add(Me.Label26)
        Me.GroupBox7.Controls.Add(Me.LabelLeaseAmt)
        Me.GroupBox7.Controls.Add(Me.Label27)
        Me.GroupBox7.Controls.Add(Me.LabelLeaseNoPayments)
        Me.GroupBox7.Location = New System.Drawing.Point(24, 208)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(320, 104)
        Me.GroupBox7.TabIndex = 281
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Results"
        '
        'Label116
        '
        Me.Label116.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label116.Location = New System.Drawing.Point(32, 64)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(104, 32)
        Me.Label116.TabIndex = 278
        Me.Label116.Text = "Residual Value After Lease Term"
        Me.Label116.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelResidual
        '
        Me.LabelResidual.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelResidual.Location = New System.Drawing.Point(152, 76)
        Me.LabelResidual.Name = "LabelResidual"
        Me.LabelResidual.Size = New System.Drawing.Size(96, 16)
        Me.LabelResidual.TabIndex = 279
        Me.LabelResidual.Text = "0.0"
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(16, 24)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(120, 16)
        Me.Label26.TabIndex = 278
        Me.Label26.Text = "Amount of Payment"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelLeaseAmt
        '
        Me.LabelLeaseAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLeaseAmt.Location = New System.Drawing.Point(152, 24)
        Me.LabelLeaseAmt.Name = "LabelLeaseAmt"
        Me.LabelLeaseAmt.Size = New System.Drawing.Size(96, 16)
        Me.LabelLeaseAmt.TabIndex = 279
        Me.LabelLeaseAmt.Text = "0.0"
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(16, 48)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(120, 16)
        Me.Label27.TabIndex = 278
        Me.Label27.Text = "No. of Payments"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelLeaseNoPayments
        '
        Me.LabelLeaseNoPayments.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLeaseNoPayments.Location = New System.Drawing.Point(152, 48)
        Me.LabelLeaseNoPayments.Name = "LabelLeaseNoPayments"
        Me.LabelLeaseNoPayments.Size = New System.Drawing.Size(96, 16)
        Me.LabelLeaseNoPayments.TabIndex = 279
        Me.LabelLeaseNoPayments.Text = "0.0"
        '
        'ButtonCalculateLease
        '
        Me.ButtonCalculateLease.Location = New System.Drawing.Point(248, 168)
        Me.ButtonCalculateLease.Name = "ButtonCalculateLease"
        Me.ButtonCalculateLease.Size = New System.Drawing.Size(104, 24)
        Me.ButtonCalculateLease.TabIndex = 280
        Me.ButtonCalculateLease.Text = "Calculate"
        '
        'ComboLeaseTerm
        '
        Me.ComboLeaseTerm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboLeaseTerm.Items.AddRange(New Object() {"12", "24", "36", "48", "60", "72", "84", "96"})
        Me.ComboLeaseTerm.Location = New System.Drawing.Point(128, 168)
        Me.ComboLeaseTerm.Name = "ComboLeaseTerm"
        Me.ComboLeaseTerm.Size = New System.Drawing.Size(88, 23)
        Me.ComboLeaseTerm.TabIndex = 7
        Me.ComboLeaseTerm.Text = "36"
        '
        'ComboLeaseTax
        '
        Me.ComboLeaseTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboLeaseTax.Items.AddRange(New Object() {"5.0", "5.5", "6.0", "6.5", "7.0", "7.5", "8.0", "8.5", "9.0", "9.5", "10.0", "10.5", "11.0", "11.5", "12.0", "12.5", "13.0", "13.5", "14.0", "14.5", "15.0", "15.5", "16.0", "16.5", "17.0", "17.5", "18.0", "18.5", "19.0", "19.5", "20.0", "20.5", "21.0", "21.5", "22.0", "22.5", "23.0", "23.5", "24.0", "24.5", "25.0"})
        Me.ComboLeaseTax.Location = New System.Drawing.Point(288, 128)
        Me.ComboLeaseTax.Name = "ComboLeaseTax"
        Me.ComboLeaseTax.Size = New System.Drawing.Size(64, 23)
        Me.ComboLeaseTax.TabIndex = 5
        Me.ComboLeaseTax.Text = "13.0"
        '
        'TextBoxLeaseResidual
        '
        Me.TextBoxLeaseResidual.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLeaseResidual.Location = New System.Drawing.Point(128, 128)
        Me.TextBoxLeaseResidual.Name = "TextBoxLeaseResidual"
        Me.TextBoxLeaseResidual.Size = New System.Drawing.Size(88, 21)
        Me.TextBoxLeaseResidual.TabIndex = 3
        Me.TextBoxLeaseResidual.Text = "50"
        '
        'TextBoxLeaseRate
        '
        Me.TextBoxLeaseRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLeaseRate.Location = New System.Drawing.Point(288, 96)
        Me.TextBoxLeaseRate.Name = "TextBoxLeaseRate"
        Me.TextBoxLeaseRate.Size = New System.Drawing.Size(64, 21)
        Me.TextBoxLeaseRate.TabIndex = 1
        Me.TextBoxLeaseRate.Text = "0.0"
        '
        'TextBoxLeaseNetCost
        '
        Me.TextBoxLeaseNetCost.Enabled = False
        Me.TextBoxLeaseNetCost.Location = New System.Drawing.Point(128, 96)
        Me.TextBoxLeaseNetCost.Name = "TextBoxLeaseNetCost"
        Me.TextBoxLeaseNetCost.Size = New System.Drawing.Size(88, 21)
        Me.TextBoxLeaseNetCost.TabIndex = 6
        Me.TextBoxLeaseNetCost.Text = "0"
        '
        'Label110
        '
        Me.Label110.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.Location = New System.Drawing.Point(8, 96)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(112, 24)
        Me.Label110.TabIndex = 2
        Me.Label110.Text = "Net Capitalized Cost"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label111
        '
        Me.Label111.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.Location = New System.Drawing.Point(224, 96)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(56, 16)
        Me.Label111.TabIndex = 0
        Me.Label111.Text = "Rate (%)"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label112
        '
        Me.Label112.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.Location = New System.Drawing.Point(16, 132)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(104, 16)
        Me.Label112.TabIndex = 0
        Me.Label112.Text = "Residual Value (%)"
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label114
        '
        Me.Label114.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.Location = New System.Drawing.Point(224, 128)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(56, 24)
        Me.Label114.TabIndex = 0
        Me.Label114.Text = "Sales Tax (%)"
        Me.Label114.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label115
        '
        Me.Label115.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.Location = New System.Drawing.Point(40, 168)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(80, 16)
        Me.Label115.TabIndex = 0
        Me.Label115.Text = "Term (Months)"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Tradein
        '
        Me.Tradein.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tradein.Location = New System.Drawing.Point(288, 56)
        Me.Tradein.Name = "Tradein"
        Me.Tradein.Size = New System.Drawing.Size(64, 21)
        Me.Tradein.TabIndex = 287
        Me.Tradein.Text = "0"
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(224, 58)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(56, 16)
        Me.Label25.TabIndex = 284
        Me.Label25.Text = "Trade In"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LoanCalculator
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(688, 478)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Labeldisclaim)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LoanCalculator"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Loan Calculator"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
