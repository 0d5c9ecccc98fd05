Imports System.Data.SqlClient
Imports System.Drawing.Printing
Partial Public Class Insurance
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Insurance))
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.LabelEnddate = New System.Windows.Forms.Label
        Me.Labelbegindate = New System.Windows.Forms.Label
        Me.Labelloanterm = New System.Windows.Forms.Label
        Me.Labelterminsurance = New System.Windows.Forms.Label
        Me.Labelmpayment = New System.Windows.Forms.Label
        Me.Labelresidualvalue = New System.Windows.Forms.Label
        Me.LabelInterest = New System.Windows.Forms.Label
        Me.Labelamort = New System.Windows.Forms.Label
        Me.Labelamountfinanced = New System.Windows.Forms.Label
        Me.Textloanterm = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Textinsuranceterm = New System.Windows.Forms.TextBox
        Me.TextMonthlypayment = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Textresidualpayment = New System.Windows.Forms.TextBox
        Me.Textinterestrate = New System.Windows.Forms.TextBox
        Me.Textamort = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TextNetamount = New System.Windows.Forms.TextBox
        Me.Comboendmonth = New System.Windows.Forms.ComboBox
        Me.Comboendyear = New System.Windows.Forms.ComboBox
        Me.Combobeginmonth = New System.Windows.Forms.ComboBox
        Me.Combobeginday = New System.Windows.Forms.ComboBox
        Me.Comboenddate = New System.Windows.Forms.ComboBox
        Me.Combobeginyear = New System.Windows.Forms.ComboBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.Textbdyear = New System.Windows.Forms.TextBox
        Me.Combobdmonth = New System.Windows.Forms.ComboBox
        Me.TextFirstName = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.TextMiddleName = New System.Windows.Forms.TextBox
        Me.TextLastName = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Combobdday = New System.Windows.Forms.ComboBox
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Textbaptno = New System.Windows.Forms.TextBox
        Me.Textbstreet = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Textbcity = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Textbprovince = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Textbpostalcode = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Textbphone = New System.Windows.Forms.TextBox
        Me.Textcbyear = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Textcbmiddlename = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Combocbdate = New System.Windows.Forms.ComboBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Textcblastname = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Combocbmonth = New System.Windows.Forms.ComboBox
        Me.Textcbtelephone = New System.Windows.Forms.TextBox
        Me.Textcbpostalcode = New System.Windows.Forms.TextBox
        Me.Textcbcity = New System.Windows.Forms.TextBox
        Me.Textcbaptno = New System.Windows.Forms.TextBox
        Me.Textcbstreet = New System.Windows.Forms.TextBox
        Me.Textcbprovince = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Textcbfirstname = New System.Windows.Forms.TextBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Textcreditorprovince = New System.Windows.Forms.TextBox
        Me.Textcreditorstreet = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Textcreditorcity = New System.Windows.Forms.TextBox
        Me.Textcreditorpostalcode = New System.Windows.Forms.TextBox
        Me.Textcreditorphone = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Textcreditorsuiteno = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.Textcreditorname = New System.Windows.Forms.TextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.ButtonClose = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.ButtonSave = New System.Windows.Forms.Button
        Me.ButtonView = New System.Windows.Forms.Button
        Me.ButtonPrint = New System.Windows.Forms.Button
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument2 = New System.Drawing.Printing.PrintDocument
        Me.Buttonupdate = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelEnddate
        '
        Me.LabelEnddate.Location = New System.Drawing.Point(16, 72)
        Me.LabelEnddate.Name = "LabelEnddate"
        Me.LabelEnddate.Size = New System.Drawing.Size(112, 23)
        Me.LabelEnddate.TabIndex = 16
        Me.LabelEnddate.Text = "Date Insurance Ends"
        Me.LabelEnddate.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Labelbegindate
        '
        Me.Labelbegindate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!)
        Me.Labelbegindate.Location = New System.Drawing.Point(24, 24)
        Me.Labelbegindate.Name = "Labelbegindate"
        Me.Labelbegindate.Size = New System.Drawing.Size(136, 23)
        Me.Labelbegindate.TabIndex = 10
        Me.Labelbegindate.Text = "Date Insurance Begins"
        Me.Labelbegindate.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Labelloanterm
        '
        Me.Labelloanterm.Location = New System.Drawing.Point(176, 24)
        Me.Labelloanterm.Name = "Labelloanterm"
        Me.Labelloanterm.Size = New System.Drawing.Size(72, 23)
        Me.Labelloanterm.TabIndex = 12
        Me.Labelloanterm.Text = "Term of Loan "
        Me.Labelloanterm.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Labelterminsurance
        '
        Me.Labelterminsurance.Location = New System.Drawing.Point(176, 72)
        Me.Labelterminsurance.Name = "Labelterminsurance"
        Me.Labelterminsurance.Size = New System.Drawing.Size(100, 24)
        Me.Labelterminsurance.TabIndex = 17
        Me.Labelterminsurance.Text = "Term of Insurance"
        Me.Labelterminsurance.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Labelmpayment
        '
        Me.Labelmpayment.Location = New System.Drawing.Point(296, 24)
        Me.Labelmpayment.Name = "Labelmpayment"
        Me.Labelmpayment.Size = New System.Drawing.Size(104, 23)
        Me.Labelmpayment.TabIndex = 13
        Me.Labelmpayment.Text = "Monthly Payment"
        Me.Labelmpayment.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Labelresidualvalue
        '
        Me.Labelresidualvalue.Location = New System.Drawing.Point(304, 72)
        Me.Labelresidualvalue.Name = "Labelresidualvalue"
        Me.Labelresidualvalue.Size = New System.Drawing.Size(176, 32)
        Me.Labelresidualvalue.TabIndex = 18
        Me.Labelresidualvalue.Text = "Residual Value/ Balloon Payment "
        Me.Labelresidualvalue.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelInterest
        '
        Me.LabelInterest.Location = New System.Drawing.Point(496, 72)
        Me.LabelInterest.Name = "LabelInterest"
        Me.LabelInterest.Size = New System.Drawing.Size(80, 23)
        Me.LabelInterest.TabIndex = 20
        Me.LabelInterest.Text = "Interest Rate"
        Me.LabelInterest.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Labelamort
        '
        Me.Labelamort.Location = New System.Drawing.Point(592, 72)
        Me.Labelamort.Name = "Labelamort"
        Me.Labelamort.Size = New System.Drawing.Size(120, 23)
        Me.Labelamort.TabIndex = 19
        Me.Labelamort.Text = "Amortization Period"
        Me.Labelamort.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Labelamountfinanced
        '
        Me.Labelamountfinanced.Location = New System.Drawing.Point(503, 27)
        Me.Labelamountfinanced.Name = "Labelamountfinanced"
        Me.Labelamountfinanced.Size = New System.Drawing.Size(104, 16)
        Me.Labelamountfinanced.TabIndex = 15
        Me.Labelamountfinanced.Text = "Amount Financed"
        '
        'Textloanterm
        '
        Me.Textloanterm.Location = New System.Drawing.Point(184, 48)
        Me.Textloanterm.Name = "Textloanterm"
        Me.Textloanterm.Size = New System.Drawing.Size(48, 20)
        Me.Textloanterm.TabIndex = 0
        Me.Textloanterm.Text = "0"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(231, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 16)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Months"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(231, 98)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 16)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Months"
        '
        'Textinsuranceterm
        '
        Me.Textinsuranceterm.Location = New System.Drawing.Point(184, 96)
        Me.Textinsuranceterm.Name = "Textinsuranceterm"
        Me.Textinsuranceterm.Size = New System.Drawing.Size(48, 20)
        Me.Textinsuranceterm.TabIndex = 1
        Me.Textinsuranceterm.Text = "0"
        '
        'TextMonthlypayment
        '
        Me.TextMonthlypayment.Location = New System.Drawing.Point(323, 48)
        Me.TextMonthlypayment.Name = "TextMonthlypayment"
        Me.TextMonthlypayment.Size = New System.Drawing.Size(61, 20)
        Me.TextMonthlypayment.TabIndex = 2
        Me.TextMonthlypayment.Text = "0.00"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(303, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(16, 24)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "$"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Textresidualpayment
        '
        Me.Textresidualpayment.Location = New System.Drawing.Point(322, 96)
        Me.Textresidualpayment.Name = "Textresidualpayment"
        Me.Textresidualpayment.Size = New System.Drawing.Size(62, 20)
        Me.Textresidualpayment.TabIndex = 3
        Me.Textresidualpayment.Text = "0"
        '
        'Textinterestrate
        '
        Me.Textinterestrate.Location = New System.Drawing.Point(504, 96)
        Me.Textinterestrate.Name = "Textinterestrate"
        Me.Textinterestrate.Size = New System.Drawing.Size(48, 20)
        Me.Textinterestrate.TabIndex = 4
        Me.Textinterestrate.Text = "0.00"
        '
        'Textamort
        '
        Me.Textamort.Location = New System.Drawing.Point(608, 96)
        Me.Textamort.Name = "Textamort"
        Me.Textamort.Size = New System.Drawing.Size(40, 20)
        Me.Textamort.TabIndex = 5
        Me.Textamort.Text = "0"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(552, 96)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(16, 24)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "%"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(649, 98)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 16)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Months"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(302, 95)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(16, 24)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "$"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextNetamount)
        Me.GroupBox1.Controls.Add(Me.Comboendmonth)
        Me.GroupBox1.Controls.Add(Me.Comboendyear)
        Me.GroupBox1.Controls.Add(Me.Combobeginmonth)
        Me.GroupBox1.Controls.Add(Me.Combobeginday)
        Me.GroupBox1.Controls.Add(Me.Comboenddate)
        Me.GroupBox1.Controls.Add(Me.Combobeginyear)
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(736, 120)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Loan Information"
        '
        'TextNetamount
        '
        Me.TextNetamount.Location = New System.Drawing.Point(496, 40)
        Me.TextNetamount.Name = "TextNetamount"
        Me.TextNetamount.Size = New System.Drawing.Size(80, 20)
        Me.TextNetamount.TabIndex = 6
        Me.TextNetamount.Text = "0.00"
        '
        'Comboendmonth
        '
        Me.Comboendmonth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Comboendmonth.Items.AddRange(New Object() {"Jan", "Feb", "Mar", "Apr", "May", "Jun", "Jul", "Aug", "Sep", "Oct", "Nov", "Dec"})
        Me.Comboendmonth.Location = New System.Drawing.Point(16, 88)
        Me.Comboendmonth.Name = "Comboendmonth"
        Me.Comboendmonth.Size = New System.Drawing.Size(56, 21)
        Me.Comboendmonth.TabIndex = 3
        Me.Comboendmonth.Text = "Month"
        '
        'Comboendyear
        '
        Me.Comboendyear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Comboendyear.Items.AddRange(New Object() {"2005", "2006", "2007", "2008", "2009", "2010", "2011", "2012", "2013", "2014", "2015", "2016", "2017", "2018", "2019", "2020", "2021", "2022", "2023", "2024", "2025", "2026", "2027", "2028", "2029", "2030", "2031", "2032", "2033", "2034", "2035", "2036", "2037", "2038", "2039", "2040", "2041", "2042", "2043", "2044", "2045", "2046", "2047", "2048", "2049", "2050"})
        Me.Comboendyear.Location = New System.Drawing.Point(112, 88)
        Me.Comboendyear.Name = "Comboendyear"
        Me.Comboendyear.Size = New System.Drawing.Size(56, 21)
        Me.Comboendyear.TabIndex = 5
        Me.Comboendyear.Text = "Year"
        '
        'Combobeginmonth
        '
        Me.Combobeginmonth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combobeginmonth.Items.AddRange(New Object() {"Jan", "Feb", "Mar", "Apr", "May", "Jun", "Jul", "Aug", "Sep", "Oct", "Nov", "Dec"})
        Me.Combobeginmonth.Location = New System.Drawing.Point(16, 40)
        Me.Combobeginmonth.Name = "Combobeginmonth"
        Me.Combobeginmonth.Size = New System.Drawing.Size(56, 21)
        Me.Combobeginmonth.TabIndex = 0
        Me.Combobeginmonth.Text = "Month"
        '
        'Combobeginday
        '
        Me.Combobeginday.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combobeginday.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31"})
        Me.Combobeginday.Location = New System.Drawing.Point(72, 40)
        Me.Combobeginday.Name = "Combobeginday"
        Me.Combobeginday.Size = New System.Drawing.Size(42, 21)
        Me.Combobeginday.TabIndex = 1
        Me.Combobeginday.Text = "Day"
        '
        'Comboenddate
        '
        Me.Comboenddate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Comboenddate.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31"})
        Me.Comboenddate.Location = New System.Drawing.Point(72, 88)
        Me.Comboenddate.Name = "Comboenddate"
        Me.Comboenddate.Size = New System.Drawing.Size(42, 21)
        Me.Comboenddate.TabIndex = 4
        Me.Comboenddate.Text = "Day"
        '
        'Combobeginyear
        '
        Me.Combobeginyear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combobeginyear.Items.AddRange(New Object() {"2005", "2006", "2007", "2008", "2009", "2010", "2011", "2012", "2013", "2014", "2015", "2016", "2017", "2018", "2019", "2020", "2021", "2022", "2023", "2024", "2025", "2026", "2027", "2028", "2029", "2030", "2031", "2032", "2033", "2034", "2035", "2036", "2037", "2038", "2039", "2040", "2041", "2042", "2043", "2044", "2045", "2046", "2047", "2048", "2049", "2050"})
        Me.Combobeginyear.Location = New System.Drawing.Point(112, 40)
        Me.Combobeginyear.Name = "Combobeginyear"
        Me.Combobeginyear.Size = New System.Drawing.Size(56, 21)
        Me.Combobeginyear.TabIndex = 2
        Me.Combobeginyear.Text = "Year"
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(476, 37)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(16, 24)
        Me.Label38.TabIndex = 12
        Me.Label38.Text = "$"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.CheckBox1)
        Me.GroupBox2.Controls.Add(Me.GroupBox4)
        Me.GroupBox2.Controls.Add(Me.RadioButton1)
        Me.GroupBox2.Controls.Add(Me.Textbdyear)
        Me.GroupBox2.Controls.Add(Me.Combobdmonth)
        Me.GroupBox2.Controls.Add(Me.TextFirstName)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.TextMiddleName)
        Me.GroupBox2.Controls.Add(Me.TextLastName)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Combobdday)
        Me.GroupBox2.Controls.Add(Me.RadioButton2)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Textbaptno)
        Me.GroupBox2.Controls.Add(Me.Textbstreet)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Textbcity)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Textbprovince)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Textbpostalcode)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.Textbphone)
        Me.GroupBox2.Controls.Add(Me.Textcbyear)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.Textcbmiddlename)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.Combocbdate)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.Textcblastname)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.Combocbmonth)
        Me.GroupBox2.Controls.Add(Me.Textcbtelephone)
        Me.GroupBox2.Controls.Add(Me.Textcbpostalcode)
        Me.GroupBox2.Controls.Add(Me.Textcbcity)
        Me.GroupBox2.Controls.Add(Me.Textcbaptno)
        Me.GroupBox2.Controls.Add(Me.Textcbstreet)
        Me.GroupBox2.Controls.Add(Me.Textcbprovince)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.GroupBox7)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(8, 144)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(736, 224)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Applicant and Co-Applicant Information"
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(603, 169)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(64, 15)
        Me.Label29.TabIndex = 19
        Me.Label29.Text = "Telephone"
        '
        'CheckBox1
        '
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.ForeColor = System.Drawing.Color.Maroon
        Me.CheckBox1.Location = New System.Drawing.Point(16, 104)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(152, 16)
        Me.CheckBox1.TabIndex = 14
        Me.CheckBox1.Text = "Co-Applicant (Co-Debtor)"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RadioButton4)
        Me.GroupBox4.Controls.Add(Me.RadioButton3)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(655, 126)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(69, 48)
        Me.GroupBox4.TabIndex = 25
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Sex"
        '
        'RadioButton4
        '
        Me.RadioButton4.Enabled = False
        Me.RadioButton4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton4.Location = New System.Drawing.Point(3, 30)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(61, 16)
        Me.RadioButton4.TabIndex = 1
        Me.RadioButton4.Text = "Female"
        '
        'RadioButton3
        '
        Me.RadioButton3.Enabled = False
        Me.RadioButton3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton3.Location = New System.Drawing.Point(3, 14)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(48, 16)
        Me.RadioButton3.TabIndex = 0
        Me.RadioButton3.Text = "Male"
        '
        'RadioButton1
        '
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(656, 25)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(56, 18)
        Me.RadioButton1.TabIndex = 6
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Male"
        '
        'Textbdyear
        '
        Me.Textbdyear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textbdyear.Location = New System.Drawing.Point(560, 32)
        Me.Textbdyear.Name = "Textbdyear"
        Me.Textbdyear.Size = New System.Drawing.Size(72, 20)
        Me.Textbdyear.TabIndex = 5
        Me.Textbdyear.Text = "Year"
        '
        'Combobdmonth
        '
        Me.Combobdmonth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combobdmonth.Items.AddRange(New Object() {"Jan", "Feb", "Mar", "Apr", "May", "Jun", "Jul", "Aug", "Sep", "Oct", "Nov", "Dec"})
        Me.Combobdmonth.Location = New System.Drawing.Point(456, 32)
        Me.Combobdmonth.Name = "Combobdmonth"
        Me.Combobdmonth.Size = New System.Drawing.Size(56, 21)
        Me.Combobdmonth.TabIndex = 3
        Me.Combobdmonth.Text = "Month"
        '
        'TextFirstName
        '
        Me.TextFirstName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextFirstName.Location = New System.Drawing.Point(105, 32)
        Me.TextFirstName.Name = "TextFirstName"
        Me.TextFirstName.TabIndex = 0
        Me.TextFirstName.Text = ""
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 23)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "Applicant  Name"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(105, 17)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 15)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "First"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(216, 17)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 15)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Middle"
        '
        'TextMiddleName
        '
        Me.TextMiddleName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextMiddleName.Location = New System.Drawing.Point(216, 32)
        Me.TextMiddleName.Name = "TextMiddleName"
        Me.TextMiddleName.Size = New System.Drawing.Size(72, 20)
        Me.TextMiddleName.TabIndex = 1
        Me.TextMiddleName.Text = ""
        '
        'TextLastName
        '
        Me.TextLastName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextLastName.Location = New System.Drawing.Point(296, 32)
        Me.TextLastName.Name = "TextLastName"
        Me.TextLastName.TabIndex = 2
        Me.TextLastName.Text = ""
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(304, 17)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 15)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "Last"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(456, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(152, 15)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "Date of Birth (mmm/dd/yyyy)"
        '
        'Combobdday
        '
        Me.Combobdday.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combobdday.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31"})
        Me.Combobdday.Location = New System.Drawing.Point(512, 32)
        Me.Combobdday.Name = "Combobdday"
        Me.Combobdday.Size = New System.Drawing.Size(48, 21)
        Me.Combobdday.TabIndex = 4
        Me.Combobdday.Text = "Day"
        '
        'RadioButton2
        '
        Me.RadioButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton2.Location = New System.Drawing.Point(656, 43)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(61, 13)
        Me.RadioButton2.TabIndex = 7
        Me.RadioButton2.Text = "Female"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(8, 74)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(96, 23)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "Applicant Address"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(106, 62)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(72, 15)
        Me.Label13.TabIndex = 19
        Me.Label13.Text = "Apt. Number"
        '
        'Textbaptno
        '
        Me.Textbaptno.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textbaptno.Location = New System.Drawing.Point(107, 76)
        Me.Textbaptno.Name = "Textbaptno"
        Me.Textbaptno.Size = New System.Drawing.Size(61, 20)
        Me.Textbaptno.TabIndex = 8
        Me.Textbaptno.Text = ""
        '
        'Textbstreet
        '
        Me.Textbstreet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textbstreet.Location = New System.Drawing.Point(186, 76)
        Me.Textbstreet.Name = "Textbstreet"
        Me.Textbstreet.TabIndex = 9
        Me.Textbstreet.Text = ""
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(192, 62)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 15)
        Me.Label14.TabIndex = 19
        Me.Label14.Text = "Street"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(304, 62)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 15)
        Me.Label15.TabIndex = 19
        Me.Label15.Text = "City"
        '
        'Textbcity
        '
        Me.Textbcity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textbcity.Location = New System.Drawing.Point(296, 76)
        Me.Textbcity.Name = "Textbcity"
        Me.Textbcity.TabIndex = 10
        Me.Textbcity.Text = ""
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(416, 62)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(80, 15)
        Me.Label16.TabIndex = 19
        Me.Label16.Text = "Province"
        '
        'Textbprovince
        '
        Me.Textbprovince.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textbprovince.Location = New System.Drawing.Point(408, 76)
        Me.Textbprovince.Name = "Textbprovince"
        Me.Textbprovince.Size = New System.Drawing.Size(88, 20)
        Me.Textbprovince.TabIndex = 11
        Me.Textbprovince.Text = ""
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(504, 62)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(80, 15)
        Me.Label17.TabIndex = 19
        Me.Label17.Text = "Postal Code"
        '
        'Textbpostalcode
        '
        Me.Textbpostalcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textbpostalcode.Location = New System.Drawing.Point(504, 76)
        Me.Textbpostalcode.Name = "Textbpostalcode"
        Me.Textbpostalcode.Size = New System.Drawing.Size(88, 20)
        Me.Textbpostalcode.TabIndex = 12
        Me.Textbpostalcode.Text = ""
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(608, 62)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(80, 15)
        Me.Label18.TabIndex = 19
        Me.Label18.Text = "Telephone"
        '
        'Textbphone
        '
        Me.Textbphone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textbphone.Location = New System.Drawing.Point(608, 76)
        Me.Textbphone.Name = "Textbphone"
        Me.Textbphone.Size = New System.Drawing.Size(112, 20)
        Me.Textbphone.TabIndex = 13
        Me.Textbphone.Text = ""
        '
        'Textcbyear
        '
        Me.Textcbyear.Enabled = False
        Me.Textcbyear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textcbyear.Location = New System.Drawing.Point(560, 144)
        Me.Textcbyear.Name = "Textcbyear"
        Me.Textcbyear.Size = New System.Drawing.Size(72, 20)
        Me.Textcbyear.TabIndex = 20
        Me.Textcbyear.Text = "Year"
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(456, 128)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(152, 15)
        Me.Label19.TabIndex = 19
        Me.Label19.Text = "Date of Birth (mmm/dd/yyyy)"
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(288, 170)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(80, 15)
        Me.Label20.TabIndex = 19
        Me.Label20.Text = "City"
        '
        'Textcbmiddlename
        '
        Me.Textcbmiddlename.Enabled = False
        Me.Textcbmiddlename.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textcbmiddlename.Location = New System.Drawing.Point(224, 144)
        Me.Textcbmiddlename.Name = "Textcbmiddlename"
        Me.Textcbmiddlename.Size = New System.Drawing.Size(72, 20)
        Me.Textcbmiddlename.TabIndex = 16
        Me.Textcbmiddlename.Text = ""
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(504, 170)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(80, 15)
        Me.Label21.TabIndex = 19
        Me.Label21.Text = "Postal Code"
        '
        'Combocbdate
        '
        Me.Combocbdate.Enabled = False
        Me.Combocbdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combocbdate.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31"})
        Me.Combocbdate.Location = New System.Drawing.Point(512, 144)
        Me.Combocbdate.Name = "Combocbdate"
        Me.Combocbdate.Size = New System.Drawing.Size(48, 21)
        Me.Combocbdate.TabIndex = 19
        Me.Combocbdate.Text = "Day"
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(224, 128)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(48, 15)
        Me.Label22.TabIndex = 19
        Me.Label22.Text = "Middle"
        '
        'Textcblastname
        '
        Me.Textcblastname.Enabled = False
        Me.Textcblastname.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textcblastname.Location = New System.Drawing.Point(312, 144)
        Me.Textcblastname.Name = "Textcblastname"
        Me.Textcblastname.Size = New System.Drawing.Size(112, 20)
        Me.Textcblastname.TabIndex = 17
        Me.Textcblastname.Text = ""
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(400, 170)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(80, 15)
        Me.Label24.TabIndex = 19
        Me.Label24.Text = "Province"
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(16, 142)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(72, 23)
        Me.Label26.TabIndex = 19
        Me.Label26.Text = "Co -Applicant Name"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(96, 170)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(72, 15)
        Me.Label27.TabIndex = 19
        Me.Label27.Text = "Apt. Number"
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(176, 170)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(80, 15)
        Me.Label28.TabIndex = 19
        Me.Label28.Text = "Street"
        '
        'Combocbmonth
        '
        Me.Combocbmonth.Enabled = False
        Me.Combocbmonth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combocbmonth.Items.AddRange(New Object() {"Jan", "Feb", "Mar", "Apr", "May", "Jun", "Jul", "Aug", "Sep", "Oct", "Nov", "Dec", ""})
        Me.Combocbmonth.Location = New System.Drawing.Point(456, 144)
        Me.Combocbmonth.Name = "Combocbmonth"
        Me.Combocbmonth.Size = New System.Drawing.Size(56, 21)
        Me.Combocbmonth.TabIndex = 18
        Me.Combocbmonth.Text = "Month"
        '
        'Textcbtelephone
        '
        Me.Textcbtelephone.Enabled = False
        Me.Textcbtelephone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textcbtelephone.Location = New System.Drawing.Point(608, 186)
        Me.Textcbtelephone.Name = "Textcbtelephone"
        Me.Textcbtelephone.Size = New System.Drawing.Size(112, 20)
        Me.Textcbtelephone.TabIndex = 26
        Me.Textcbtelephone.Text = ""
        '
        'Textcbpostalcode
        '
        Me.Textcbpostalcode.Enabled = False
        Me.Textcbpostalcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textcbpostalcode.Location = New System.Drawing.Point(504, 186)
        Me.Textcbpostalcode.Name = "Textcbpostalcode"
        Me.Textcbpostalcode.Size = New System.Drawing.Size(88, 20)
        Me.Textcbpostalcode.TabIndex = 25
        Me.Textcbpostalcode.Text = ""
        '
        'Textcbcity
        '
        Me.Textcbcity.Enabled = False
        Me.Textcbcity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textcbcity.Location = New System.Drawing.Point(288, 186)
        Me.Textcbcity.Name = "Textcbcity"
        Me.Textcbcity.TabIndex = 23
        Me.Textcbcity.Text = ""
        '
        'Textcbaptno
        '
        Me.Textcbaptno.Enabled = False
        Me.Textcbaptno.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textcbaptno.Location = New System.Drawing.Point(96, 186)
        Me.Textcbaptno.Name = "Textcbaptno"
        Me.Textcbaptno.Size = New System.Drawing.Size(72, 20)
        Me.Textcbaptno.TabIndex = 21
        Me.Textcbaptno.Text = ""
        '
        'Textcbstreet
        '
        Me.Textcbstreet.Enabled = False
        Me.Textcbstreet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textcbstreet.Location = New System.Drawing.Point(176, 186)
        Me.Textcbstreet.Name = "Textcbstreet"
        Me.Textcbstreet.TabIndex = 22
        Me.Textcbstreet.Text = ""
        '
        'Textcbprovince
        '
        Me.Textcbprovince.Enabled = False
        Me.Textcbprovince.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textcbprovince.Location = New System.Drawing.Point(400, 186)
        Me.Textcbprovince.Name = "Textcbprovince"
        Me.Textcbprovince.Size = New System.Drawing.Size(88, 20)
        Me.Textcbprovince.TabIndex = 24
        Me.Textcbprovince.Text = ""
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(16, 186)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(72, 23)
        Me.Label30.TabIndex = 19
        Me.Label30.Text = "Co -Applicant Address"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox3
        '
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(648, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(72, 48)
        Me.GroupBox3.TabIndex = 24
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Sex"
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(320, 128)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(48, 15)
        Me.Label23.TabIndex = 19
        Me.Label23.Text = "Last"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label25)
        Me.GroupBox7.Controls.Add(Me.Textcbfirstname)
        Me.GroupBox7.Location = New System.Drawing.Point(0, 120)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(736, 104)
        Me.GroupBox7.TabIndex = 41
        Me.GroupBox7.TabStop = False
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(104, 8)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(32, 15)
        Me.Label25.TabIndex = 20
        Me.Label25.Text = "First"
        '
        'Textcbfirstname
        '
        Me.Textcbfirstname.Enabled = False
        Me.Textcbfirstname.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textcbfirstname.Location = New System.Drawing.Point(96, 24)
        Me.Textcbfirstname.Name = "Textcbfirstname"
        Me.Textcbfirstname.Size = New System.Drawing.Size(112, 20)
        Me.Textcbfirstname.TabIndex = 15
        Me.Textcbfirstname.Text = ""
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label39)
        Me.GroupBox5.Controls.Add(Me.ComboBox2)
        Me.GroupBox5.Controls.Add(Me.Textcreditorprovince)
        Me.GroupBox5.Controls.Add(Me.Textcreditorstreet)
        Me.GroupBox5.Controls.Add(Me.Label31)
        Me.GroupBox5.Controls.Add(Me.Textcreditorcity)
        Me.GroupBox5.Controls.Add(Me.Textcreditorpostalcode)
        Me.GroupBox5.Controls.Add(Me.Textcreditorphone)
        Me.GroupBox5.Controls.Add(Me.Label32)
        Me.GroupBox5.Controls.Add(Me.Label33)
        Me.GroupBox5.Controls.Add(Me.Label34)
        Me.GroupBox5.Controls.Add(Me.Label35)
        Me.GroupBox5.Controls.Add(Me.Label36)
        Me.GroupBox5.Controls.Add(Me.Textcreditorsuiteno)
        Me.GroupBox5.Controls.Add(Me.Label37)
        Me.GroupBox5.Controls.Add(Me.Textcreditorname)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(8, 376)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(456, 120)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Creditor or Financial Institution"
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(16, 23)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(96, 16)
        Me.Label39.TabIndex = 20
        Me.Label39.Text = "Select Institution"
        '
        'ComboBox2
        '
        Me.ComboBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2.Location = New System.Drawing.Point(16, 40)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(101, 21)
        Me.ComboBox2.TabIndex = 0
        Me.ComboBox2.Text = "Select Creditor"
        '
        'Textcreditorprovince
        '
        Me.Textcreditorprovince.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textcreditorprovince.Location = New System.Drawing.Point(128, 88)
        Me.Textcreditorprovince.Name = "Textcreditorprovince"
        Me.Textcreditorprovince.Size = New System.Drawing.Size(88, 20)
        Me.Textcreditorprovince.TabIndex = 5
        Me.Textcreditorprovince.Text = ""
        '
        'Textcreditorstreet
        '
        Me.Textcreditorstreet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textcreditorstreet.Location = New System.Drawing.Point(304, 40)
        Me.Textcreditorstreet.Name = "Textcreditorstreet"
        Me.Textcreditorstreet.Size = New System.Drawing.Size(136, 20)
        Me.Textcreditorstreet.TabIndex = 3
        Me.Textcreditorstreet.Text = ""
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(16, 72)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(80, 15)
        Me.Label31.TabIndex = 19
        Me.Label31.Text = "City"
        '
        'Textcreditorcity
        '
        Me.Textcreditorcity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textcreditorcity.Location = New System.Drawing.Point(16, 88)
        Me.Textcreditorcity.Name = "Textcreditorcity"
        Me.Textcreditorcity.TabIndex = 4
        Me.Textcreditorcity.Text = ""
        '
        'Textcreditorpostalcode
        '
        Me.Textcreditorpostalcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textcreditorpostalcode.Location = New System.Drawing.Point(224, 88)
        Me.Textcreditorpostalcode.Name = "Textcreditorpostalcode"
        Me.Textcreditorpostalcode.Size = New System.Drawing.Size(88, 20)
        Me.Textcreditorpostalcode.TabIndex = 6
        Me.Textcreditorpostalcode.Text = ""
        '
        'Textcreditorphone
        '
        Me.Textcreditorphone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textcreditorphone.Location = New System.Drawing.Point(320, 88)
        Me.Textcreditorphone.Name = "Textcreditorphone"
        Me.Textcreditorphone.Size = New System.Drawing.Size(120, 20)
        Me.Textcreditorphone.TabIndex = 7
        Me.Textcreditorphone.Text = ""
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(224, 72)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(80, 15)
        Me.Label32.TabIndex = 19
        Me.Label32.Text = "Postal Code"
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(128, 72)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(80, 15)
        Me.Label33.TabIndex = 19
        Me.Label33.Text = "Province"
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(320, 72)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(64, 15)
        Me.Label34.TabIndex = 19
        Me.Label34.Text = "Telephone"
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(240, 24)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(48, 15)
        Me.Label35.TabIndex = 19
        Me.Label35.Text = "Suite No"
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(304, 24)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(80, 15)
        Me.Label36.TabIndex = 19
        Me.Label36.Text = "Street"
        '
        'Textcreditorsuiteno
        '
        Me.Textcreditorsuiteno.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textcreditorsuiteno.Location = New System.Drawing.Point(240, 40)
        Me.Textcreditorsuiteno.Name = "Textcreditorsuiteno"
        Me.Textcreditorsuiteno.Size = New System.Drawing.Size(56, 20)
        Me.Textcreditorsuiteno.TabIndex = 2
        Me.Textcreditorsuiteno.Text = ""
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Label37.Location = New System.Drawing.Point(128, 24)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(72, 15)
        Me.Label37.TabIndex = 19
        Me.Label37.Text = "Name"
        '
        'Textcreditorname
        '
        Me.Textcreditorname.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textcreditorname.Location = New System.Drawing.Point(128, 40)
        Me.Textcreditorname.Name = "Textcreditorname"
        Me.Textcreditorname.Size = New System.Drawing.Size(104, 20)
        Me.Textcreditorname.TabIndex = 1
        Me.Textcreditorname.Text = ""
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(352, 32)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(80, 20)
        Me.TextBox1.TabIndex = 11
        Me.TextBox1.Text = ""
        '
        'ButtonClose
        '
        Me.ButtonClose.Location = New System.Drawing.Point(624, 512)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(104, 24)
        Me.ButtonClose.TabIndex = 9
        Me.ButtonClose.Text = "&Close"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.RadioButton6)
        Me.GroupBox6.Controls.Add(Me.RadioButton5)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(472, 376)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(112, 120)
        Me.GroupBox6.TabIndex = 3
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Insurer"
        '
        'RadioButton6
        '
        Me.RadioButton6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton6.Location = New System.Drawing.Point(16, 64)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(80, 16)
        Me.RadioButton6.TabIndex = 1
        Me.RadioButton6.Text = "ACE INA"
        '
        'RadioButton5
        '
        Me.RadioButton5.Checked = True
        Me.RadioButton5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton5.Location = New System.Drawing.Point(16, 40)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(64, 16)
        Me.RadioButton5.TabIndex = 0
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "PSG"
        '
        'ButtonSave
        '
        Me.ButtonSave.Location = New System.Drawing.Point(240, 512)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(104, 24)
        Me.ButtonSave.TabIndex = 6
        Me.ButtonSave.Text = "&Save"
        '
        'ButtonView
        '
        Me.ButtonView.Enabled = False
        Me.ButtonView.Location = New System.Drawing.Point(624, 384)
        Me.ButtonView.Name = "ButtonView"
        Me.ButtonView.Size = New System.Drawing.Size(104, 24)
        Me.ButtonView.TabIndex = 7
        Me.ButtonView.Text = "Pre&view"
        '
        'ButtonPrint
        '
        Me.ButtonPrint.Enabled = False
        Me.ButtonPrint.Location = New System.Drawing.Point(624, 416)
        Me.ButtonPrint.Name = "ButtonPrint"
        Me.ButtonPrint.Size = New System.Drawing.Size(104, 24)
        Me.ButtonPrint.TabIndex = 8
        Me.ButtonPrint.Text = "&Print"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Location = New System.Drawing.Point(66, 87)
        Me.PrintPreviewDialog1.MinimumSize = New System.Drawing.Size(375, 250)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.TransparencyKey = System.Drawing.Color.Empty
        Me.PrintPreviewDialog1.Visible = False
        '
        'Buttonupdate
        '
        Me.Buttonupdate.Enabled = False
        Me.Buttonupdate.Location = New System.Drawing.Point(368, 512)
        Me.Buttonupdate.Name = "Buttonupdate"
        Me.Buttonupdate.Size = New System.Drawing.Size(96, 24)
        Me.Buttonupdate.TabIndex = 21
        Me.Buttonupdate.Text = "&Update"
        '
        'Insurance
        '
        Me.AcceptButton = Me.ButtonSave
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.ButtonClose
        Me.ClientSize = New System.Drawing.Size(752, 558)
        Me.Controls.Add(Me.Buttonupdate)
        Me.Controls.Add(Me.ButtonPrint)
        Me.Controls.Add(Me.ButtonView)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Textresidualpayment)
        Me.Controls.Add(Me.TextMonthlypayment)
        Me.Controls.Add(Me.Textloanterm)
        Me.Controls.Add(Me.Labelamountfinanced)
        Me.Controls.Add(Me.Labelamort)
        Me.Controls.Add(Me.LabelInterest)
        Me.Controls.Add(Me.Labelmpayment)
        Me.Controls.Add(Me.Labelloanterm)
        Me.Controls.Add(Me.Labelterminsurance)
        Me.Controls.Add(Me.LabelEnddate)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Textinsuranceterm)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Labelresidualvalue)
        Me.Controls.Add(Me.Textinterestrate)
        Me.Controls.Add(Me.Textamort)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Labelbegindate)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.GroupBox6)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Insurance"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Certificate of Insurance"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
