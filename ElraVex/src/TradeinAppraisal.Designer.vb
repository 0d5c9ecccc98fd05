<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TradeinAppraisal
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxStockNo As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxAppraisedby As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxLastName As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxFirstName As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBoxAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBoxProvince As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCity As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPostalCode As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCPhone As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBoxBPhone As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBoxHPhone As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBoxEmail As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TextBoxVin As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxYear As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxMake As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxModel As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxColour As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxtrim As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCyl As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxOdometer As System.Windows.Forms.TextBox
    Friend WithEvents KM As System.Windows.Forms.RadioButton
    Friend WithEvents Miles As System.Windows.Forms.RadioButton
    Friend WithEvents ButtonPrint As System.Windows.Forms.Button
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents ButtonPreview As System.Windows.Forms.Button
    Friend WithEvents ButtonClose As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(TradeinAppraisal))
        Me.Label1 = New System.Windows.Forms.Label
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBoxStockNo = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBoxAppraisedby = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TextBoxLastName = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBoxFirstName = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBoxAddress = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBoxProvince = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TextBoxCity = New System.Windows.Forms.TextBox
        Me.TextBoxPostalCode = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TextBoxCPhone = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.TextBoxBPhone = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.TextBoxHPhone = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.TextBoxEmail = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.KM = New System.Windows.Forms.RadioButton
        Me.Miles = New System.Windows.Forms.RadioButton
        Me.TextBoxVin = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.TextBoxYear = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.TextBoxMake = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.TextBoxModel = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.TextBoxColour = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.TextBoxtrim = New System.Windows.Forms.TextBox
        Me.TextBoxCyl = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.TextBoxOdometer = New System.Windows.Forms.TextBox
        Me.ButtonPrint = New System.Windows.Forms.Button
        Me.ButtonPreview = New System.Windows.Forms.Button
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.ButtonClose = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Appraisal Date"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(96, 24)
        Me.DateTimePicker1.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(96, 20)
        Me.DateTimePicker1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(200, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Stock No.:"
        '
        'TextBoxStockNo
        '
        Me.TextBoxStockNo.Location = New System.Drawing.Point(256, 24)
        Me.TextBoxStockNo.Name = "TextBoxStockNo"
        Me.TextBoxStockNo.TabIndex = 1
        Me.TextBoxStockNo.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 16)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Appraised By"
        '
        'TextBoxAppraisedby
        '
        Me.TextBoxAppraisedby.Location = New System.Drawing.Point(96, 56)
        Me.TextBoxAppraisedby.Name = "TextBoxAppraisedby"
        Me.TextBoxAppraisedby.Size = New System.Drawing.Size(264, 20)
        Me.TextBoxAppraisedby.TabIndex = 2
        Me.TextBoxAppraisedby.Text = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBoxLastName)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.TextBoxFirstName)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.TextBoxAddress)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.TextBoxProvince)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.TextBoxCity)
        Me.GroupBox1.Controls.Add(Me.TextBoxPostalCode)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.TextBoxCPhone)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.TextBoxBPhone)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.TextBoxHPhone)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.TextBoxEmail)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 88)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(344, 240)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Customer Information"
        '
        'TextBoxLastName
        '
        Me.TextBoxLastName.Location = New System.Drawing.Point(24, 40)
        Me.TextBoxLastName.Name = "TextBoxLastName"
        Me.TextBoxLastName.Size = New System.Drawing.Size(136, 20)
        Me.TextBoxLastName.TabIndex = 0
        Me.TextBoxLastName.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(24, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 16)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Last Name"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(184, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 16)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "First Name"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxFirstName
        '
        Me.TextBoxFirstName.Location = New System.Drawing.Point(184, 40)
        Me.TextBoxFirstName.Name = "TextBoxFirstName"
        Me.TextBoxFirstName.Size = New System.Drawing.Size(136, 20)
        Me.TextBoxFirstName.TabIndex = 1
        Me.TextBoxFirstName.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(24, 64)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 16)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Address"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxAddress
        '
        Me.TextBoxAddress.Location = New System.Drawing.Point(24, 80)
        Me.TextBoxAddress.Name = "TextBoxAddress"
        Me.TextBoxAddress.Size = New System.Drawing.Size(296, 20)
        Me.TextBoxAddress.TabIndex = 2
        Me.TextBoxAddress.Text = ""
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(24, 104)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 16)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "City"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxProvince
        '
        Me.TextBoxProvince.Location = New System.Drawing.Point(128, 120)
        Me.TextBoxProvince.Name = "TextBoxProvince"
        Me.TextBoxProvince.Size = New System.Drawing.Size(88, 20)
        Me.TextBoxProvince.TabIndex = 4
        Me.TextBoxProvince.Text = ""
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(128, 104)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 16)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Province"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxCity
        '
        Me.TextBoxCity.Location = New System.Drawing.Point(24, 120)
        Me.TextBoxCity.Name = "TextBoxCity"
        Me.TextBoxCity.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxCity.TabIndex = 3
        Me.TextBoxCity.Text = ""
        '
        'TextBoxPostalCode
        '
        Me.TextBoxPostalCode.Location = New System.Drawing.Point(224, 120)
        Me.TextBoxPostalCode.Name = "TextBoxPostalCode"
        Me.TextBoxPostalCode.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxPostalCode.TabIndex = 5
        Me.TextBoxPostalCode.Text = ""
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(224, 104)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 16)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Postal Code"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxCPhone
        '
        Me.TextBoxCPhone.Location = New System.Drawing.Point(224, 160)
        Me.TextBoxCPhone.Name = "TextBoxCPhone"
        Me.TextBoxCPhone.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxCPhone.TabIndex = 8
        Me.TextBoxCPhone.Text = ""
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(224, 144)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 16)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Cell Phone"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(24, 144)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 16)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Home Phone"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxBPhone
        '
        Me.TextBoxBPhone.Location = New System.Drawing.Point(128, 160)
        Me.TextBoxBPhone.Name = "TextBoxBPhone"
        Me.TextBoxBPhone.Size = New System.Drawing.Size(88, 20)
        Me.TextBoxBPhone.TabIndex = 7
        Me.TextBoxBPhone.Text = ""
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(128, 144)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 16)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Bus. Phone"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxHPhone
        '
        Me.TextBoxHPhone.Location = New System.Drawing.Point(24, 160)
        Me.TextBoxHPhone.Name = "TextBoxHPhone"
        Me.TextBoxHPhone.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxHPhone.TabIndex = 6
        Me.TextBoxHPhone.Text = ""
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(24, 184)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(72, 16)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "E-mail"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxEmail
        '
        Me.TextBoxEmail.Location = New System.Drawing.Point(24, 200)
        Me.TextBoxEmail.Name = "TextBoxEmail"
        Me.TextBoxEmail.Size = New System.Drawing.Size(296, 20)
        Me.TextBoxEmail.TabIndex = 9
        Me.TextBoxEmail.Text = ""
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GroupBox15)
        Me.GroupBox2.Controls.Add(Me.TextBoxVin)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.TextBoxYear)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.TextBoxMake)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.TextBoxModel)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.TextBoxColour)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.TextBoxtrim)
        Me.GroupBox2.Controls.Add(Me.TextBoxCyl)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.TextBoxOdometer)
        Me.GroupBox2.Location = New System.Drawing.Point(368, 88)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(336, 240)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Trade-In Vehicle Information"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.KM)
        Me.GroupBox15.Controls.Add(Me.Miles)
        Me.GroupBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox15.Location = New System.Drawing.Point(224, 160)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(72, 48)
        Me.GroupBox15.TabIndex = 8
        Me.GroupBox15.TabStop = False
        '
        'KM
        '
        Me.KM.Checked = True
        Me.KM.Location = New System.Drawing.Point(8, 8)
        Me.KM.Name = "KM"
        Me.KM.Size = New System.Drawing.Size(48, 16)
        Me.KM.TabIndex = 0
        Me.KM.TabStop = True
        Me.KM.Text = "KM"
        '
        'Miles
        '
        Me.Miles.Location = New System.Drawing.Point(8, 24)
        Me.Miles.Name = "Miles"
        Me.Miles.Size = New System.Drawing.Size(56, 16)
        Me.Miles.TabIndex = 1
        Me.Miles.Text = "Miles"
        '
        'TextBoxVin
        '
        Me.TextBoxVin.Location = New System.Drawing.Point(16, 40)
        Me.TextBoxVin.MaxLength = 17
        Me.TextBoxVin.Name = "TextBoxVin"
        Me.TextBoxVin.Size = New System.Drawing.Size(304, 20)
        Me.TextBoxVin.TabIndex = 0
        Me.TextBoxVin.Text = ""
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(16, 24)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(64, 16)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "VIN #"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(16, 64)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(64, 16)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Year"
        '
        'TextBoxYear
        '
        Me.TextBoxYear.Location = New System.Drawing.Point(16, 80)
        Me.TextBoxYear.MaxLength = 4
        Me.TextBoxYear.Name = "TextBoxYear"
        Me.TextBoxYear.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxYear.TabIndex = 1
        Me.TextBoxYear.Text = ""
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(120, 64)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(64, 16)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Make"
        '
        'TextBoxMake
        '
        Me.TextBoxMake.Location = New System.Drawing.Point(120, 80)
        Me.TextBoxMake.Name = "TextBoxMake"
        Me.TextBoxMake.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxMake.TabIndex = 2
        Me.TextBoxMake.Text = ""
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(224, 64)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(64, 16)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Model"
        '
        'TextBoxModel
        '
        Me.TextBoxModel.Location = New System.Drawing.Point(224, 80)
        Me.TextBoxModel.Name = "TextBoxModel"
        Me.TextBoxModel.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxModel.TabIndex = 3
        Me.TextBoxModel.Text = ""
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(120, 112)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(64, 16)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Colour"
        '
        'TextBoxColour
        '
        Me.TextBoxColour.Location = New System.Drawing.Point(120, 128)
        Me.TextBoxColour.Name = "TextBoxColour"
        Me.TextBoxColour.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxColour.TabIndex = 5
        Me.TextBoxColour.Text = ""
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(16, 112)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(64, 16)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Trim Level"
        '
        'TextBoxtrim
        '
        Me.TextBoxtrim.Location = New System.Drawing.Point(16, 128)
        Me.TextBoxtrim.Name = "TextBoxtrim"
        Me.TextBoxtrim.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxtrim.TabIndex = 4
        Me.TextBoxtrim.Text = ""
        '
        'TextBoxCyl
        '
        Me.TextBoxCyl.Location = New System.Drawing.Point(224, 128)
        Me.TextBoxCyl.Name = "TextBoxCyl"
        Me.TextBoxCyl.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxCyl.TabIndex = 6
        Me.TextBoxCyl.Text = ""
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(224, 112)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(64, 16)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "# of Cyl"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(16, 160)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(208, 16)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Odometer (Exact # at time of Appraisal)"
        '
        'TextBoxOdometer
        '
        Me.TextBoxOdometer.Location = New System.Drawing.Point(16, 176)
        Me.TextBoxOdometer.Name = "TextBoxOdometer"
        Me.TextBoxOdometer.Size = New System.Drawing.Size(200, 20)
        Me.TextBoxOdometer.TabIndex = 7
        Me.TextBoxOdometer.Text = ""
        '
        'ButtonPrint
        '
        Me.ButtonPrint.Location = New System.Drawing.Point(400, 24)
        Me.ButtonPrint.Name = "ButtonPrint"
        Me.ButtonPrint.Size = New System.Drawing.Size(96, 32)
        Me.ButtonPrint.TabIndex = 5
        Me.ButtonPrint.Text = "Print  Form"
        '
        'ButtonPreview
        '
        Me.ButtonPreview.Location = New System.Drawing.Point(512, 24)
        Me.ButtonPreview.Name = "ButtonPreview"
        Me.ButtonPreview.Size = New System.Drawing.Size(88, 32)
        Me.ButtonPreview.TabIndex = 6
        Me.ButtonPreview.Text = "Preview Form"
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
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Location = New System.Drawing.Point(260, 17)
        Me.PrintPreviewDialog1.MinimumSize = New System.Drawing.Size(375, 250)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.TransparencyKey = System.Drawing.Color.Empty
        Me.PrintPreviewDialog1.Visible = False
        '
        'ButtonClose
        '
        Me.ButtonClose.Location = New System.Drawing.Point(616, 24)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(88, 32)
        Me.ButtonClose.TabIndex = 6
        Me.ButtonClose.Text = "Close"
        '
        'TradeinAppraisal
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(728, 350)
        Me.Controls.Add(Me.ButtonPreview)
        Me.Controls.Add(Me.ButtonPrint)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TextBoxStockNo)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBoxAppraisedby)
        Me.Controls.Add(Me.ButtonClose)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TradeinAppraisal"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ElraVex - Customer Information, Appraisal And Disclosure For Trade" & _
            "-In Vehicles"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
