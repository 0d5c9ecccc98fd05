Partial Public Class CreateOrder
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CreateOrder))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.CustNote = New System.Windows.Forms.TextBox
        Me.FName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.LName = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Address = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.City = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Province = New System.Windows.Forms.TextBox
        Me.ZIP = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.HomePhone = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.WPhone = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.CellPhone = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Notes = New System.Windows.Forms.TextBox
        Me.odometer = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Make = New System.Windows.Forms.TextBox
        Me.Colour = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Model = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.VinNO = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.StockNo = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Year = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.OdometerOut = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.License = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.CheckBoxMarkup = New System.Windows.Forms.CheckBox
        Me.WONotes = New System.Windows.Forms.TextBox
        Me.TextBoxCloseDate = New System.Windows.Forms.TextBox
        Me.DateTimePicker4 = New System.Windows.Forms.DateTimePicker
        Me.TextBoxRate = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.ComboServiceType = New System.Windows.Forms.ComboBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.ComboWOStatus = New System.Windows.Forms.ComboBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.DateTimePicker5 = New System.Windows.Forms.DateTimePicker
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.WorkOrderNo = New System.Windows.Forms.Label
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.Label22 = New System.Windows.Forms.Label
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ButtonAdd = New System.Windows.Forms.Button
        Me.PartsTotal = New System.Windows.Forms.TextBox
        Me.LabourTotal = New System.Windows.Forms.TextBox
        Me.GST = New System.Windows.Forms.TextBox
        Me.PST = New System.Windows.Forms.TextBox
        Me.Misc = New System.Windows.Forms.TextBox
        Me.Total = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.CheckBoxGST = New System.Windows.Forms.CheckBox
        Me.CheckBoxPST = New System.Windows.Forms.CheckBox
        Me.GrandTotal = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.ButtonDelete = New System.Windows.Forms.Button
        Me.ButtonSave = New System.Windows.Forms.Button
        Me.ButtonPrint = New System.Windows.Forms.Button
        Me.ButtonCancel = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ListView2 = New System.Windows.Forms.ListView
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader
        Me.ButtonAddLabour = New System.Windows.Forms.Button
        Me.ButtonDeleteLabour = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.ListView3 = New System.Windows.Forms.ListView
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader
        Me.ButtonAddMisc = New System.Windows.Forms.Button
        Me.ButtonDeleteMisc = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.ButtonCalc = New System.Windows.Forms.Button
        Me.ButtonPreview = New System.Windows.Forms.Button
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(24, 32)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(568, 192)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(560, 166)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Customer Info"
        '
        'CustNote
        '
        Me.CustNote.Location = New System.Drawing.Point(272, 102)
        Me.CustNote.Multiline = True
        Me.CustNote.Name = "CustNote"
        Me.CustNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.CustNote.Size = New System.Drawing.Size(264, 56)
        Me.CustNote.TabIndex = 9
        Me.CustNote.Text = ""
        '
        'FName
        '
        Me.FName.Location = New System.Drawing.Point(96, 16)
        Me.FName.Name = "FName"
        Me.FName.Size = New System.Drawing.Size(136, 20)
        Me.FName.TabIndex = 0
        Me.FName.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(24, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "First Name"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LName
        '
        Me.LName.Location = New System.Drawing.Point(96, 40)
        Me.LName.Name = "LName"
        Me.LName.Size = New System.Drawing.Size(136, 20)
        Me.LName.TabIndex = 1
        Me.LName.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(24, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Last Name"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Address
        '
        Me.Address.Location = New System.Drawing.Point(96, 64)
        Me.Address.Name = "Address"
        Me.Address.Size = New System.Drawing.Size(136, 20)
        Me.Address.TabIndex = 2
        Me.Address.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(40, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 16)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Address"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(56, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 16)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "City"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'City
        '
        Me.City.Location = New System.Drawing.Point(96, 88)
        Me.City.Name = "City"
        Me.City.Size = New System.Drawing.Size(136, 20)
        Me.City.TabIndex = 3
        Me.City.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(32, 114)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 16)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Province"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Province
        '
        Me.Province.Location = New System.Drawing.Point(96, 112)
        Me.Province.Name = "Province"
        Me.Province.Size = New System.Drawing.Size(136, 20)
        Me.Province.TabIndex = 4
        Me.Province.Text = ""
        '
        'ZIP
        '
        Me.ZIP.Location = New System.Drawing.Point(96, 136)
        Me.ZIP.Name = "ZIP"
        Me.ZIP.Size = New System.Drawing.Size(136, 20)
        Me.ZIP.TabIndex = 5
        Me.ZIP.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(48, 136)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 16)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "ZIP"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HomePhone
        '
        Me.HomePhone.Location = New System.Drawing.Point(352, 16)
        Me.HomePhone.Name = "HomePhone"
        Me.HomePhone.Size = New System.Drawing.Size(160, 20)
        Me.HomePhone.TabIndex = 6
        Me.HomePhone.Text = ""
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(264, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 16)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Home Phone"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(264, 40)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 16)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Work Phone"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'WPhone
        '
        Me.WPhone.Location = New System.Drawing.Point(352, 40)
        Me.WPhone.Name = "WPhone"
        Me.WPhone.Size = New System.Drawing.Size(160, 20)
        Me.WPhone.TabIndex = 7
        Me.WPhone.Text = ""
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(280, 64)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 16)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Cell Phone"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CellPhone
        '
        Me.CellPhone.Location = New System.Drawing.Point(352, 64)
        Me.CellPhone.Name = "CellPhone"
        Me.CellPhone.Size = New System.Drawing.Size(160, 20)
        Me.CellPhone.TabIndex = 8
        Me.CellPhone.Text = ""
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(272, 86)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(88, 16)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Customer Notes"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Notes)
        Me.TabPage2.Controls.Add(Me.odometer)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.Make)
        Me.TabPage2.Controls.Add(Me.Colour)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.Model)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.VinNO)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.StockNo)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.Year)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Controls.Add(Me.OdometerOut)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.License)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(560, 166)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Vehicle Info"
        '
        'Notes
        '
        Me.Notes.Location = New System.Drawing.Point(264, 104)
        Me.Notes.Multiline = True
        Me.Notes.Name = "Notes"
        Me.Notes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Notes.Size = New System.Drawing.Size(288, 48)
        Me.Notes.TabIndex = 9
        Me.Notes.Text = ""
        '
        'odometer
        '
        Me.odometer.Location = New System.Drawing.Point(336, 40)
        Me.odometer.Name = "odometer"
        Me.odometer.Size = New System.Drawing.Size(168, 20)
        Me.odometer.TabIndex = 7
        Me.odometer.Text = ""
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(256, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 24)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Odometer In"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(24, 64)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 16)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Make"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Make
        '
        Me.Make.Location = New System.Drawing.Point(72, 64)
        Me.Make.Name = "Make"
        Me.Make.Size = New System.Drawing.Size(160, 20)
        Me.Make.TabIndex = 2
        Me.Make.Text = ""
        '
        'Colour
        '
        Me.Colour.Location = New System.Drawing.Point(72, 112)
        Me.Colour.Name = "Colour"
        Me.Colour.Size = New System.Drawing.Size(160, 20)
        Me.Colour.TabIndex = 4
        Me.Colour.Text = ""
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(24, 112)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 16)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Colour"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Model
        '
        Me.Model.Location = New System.Drawing.Point(72, 88)
        Me.Model.Name = "Model"
        Me.Model.Size = New System.Drawing.Size(160, 20)
        Me.Model.TabIndex = 3
        Me.Model.Text = ""
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(24, 88)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 16)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Model"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'VinNO
        '
        Me.VinNO.Location = New System.Drawing.Point(72, 136)
        Me.VinNO.Name = "VinNO"
        Me.VinNO.Size = New System.Drawing.Size(160, 20)
        Me.VinNO.TabIndex = 5
        Me.VinNO.Text = ""
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(24, 136)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(40, 16)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "VIN#"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(16, 16)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(48, 16)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Stock #"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'StockNo
        '
        Me.StockNo.Enabled = False
        Me.StockNo.Location = New System.Drawing.Point(72, 16)
        Me.StockNo.Name = "StockNo"
        Me.StockNo.Size = New System.Drawing.Size(160, 20)
        Me.StockNo.TabIndex = 0
        Me.StockNo.Text = ""
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(24, 40)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(40, 16)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Year"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Year
        '
        Me.Year.Location = New System.Drawing.Point(72, 40)
        Me.Year.Name = "Year"
        Me.Year.Size = New System.Drawing.Size(160, 20)
        Me.Year.TabIndex = 1
        Me.Year.Text = ""
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(248, 64)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(80, 24)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Odometer Out"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OdometerOut
        '
        Me.OdometerOut.Location = New System.Drawing.Point(336, 64)
        Me.OdometerOut.Name = "OdometerOut"
        Me.OdometerOut.Size = New System.Drawing.Size(168, 20)
        Me.OdometerOut.TabIndex = 8
        Me.OdometerOut.Text = ""
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(256, 16)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(72, 24)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "License Plate"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'License
        '
        Me.License.Location = New System.Drawing.Point(336, 16)
        Me.License.Name = "License"
        Me.License.Size = New System.Drawing.Size(168, 20)
        Me.License.TabIndex = 6
        Me.License.Text = ""
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(264, 88)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(88, 16)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Vehicle Notes"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.CheckBoxMarkup)
        Me.TabPage3.Controls.Add(Me.WONotes)
        Me.TabPage3.Controls.Add(Me.TextBoxCloseDate)
        Me.TabPage3.Controls.Add(Me.DateTimePicker4)
        Me.TabPage3.Controls.Add(Me.TextBoxRate)
        Me.TabPage3.Controls.Add(Me.Label33)
        Me.TabPage3.Controls.Add(Me.ComboServiceType)
        Me.TabPage3.Controls.Add(Me.Label32)
        Me.TabPage3.Controls.Add(Me.ComboWOStatus)
        Me.TabPage3.Controls.Add(Me.Label31)
        Me.TabPage3.Controls.Add(Me.DateTimePicker3)
        Me.TabPage3.Controls.Add(Me.DateTimePicker2)
        Me.TabPage3.Controls.Add(Me.Label30)
        Me.TabPage3.Controls.Add(Me.Label34)
        Me.TabPage3.Controls.Add(Me.Label35)
        Me.TabPage3.Controls.Add(Me.DateTimePicker5)
        Me.TabPage3.Controls.Add(Me.Label23)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(560, 166)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Work Order Info"
        '
        'CheckBoxMarkup
        '
        Me.CheckBoxMarkup.Location = New System.Drawing.Point(24, 144)
        Me.CheckBoxMarkup.Name = "CheckBoxMarkup"
        Me.CheckBoxMarkup.Size = New System.Drawing.Size(136, 16)
        Me.CheckBoxMarkup.TabIndex = 11
        Me.CheckBoxMarkup.Text = "Do not mark up labour"
        '
        'WONotes
        '
        Me.WONotes.AcceptsReturn = True
        Me.WONotes.Location = New System.Drawing.Point(360, 32)
        Me.WONotes.Multiline = True
        Me.WONotes.Name = "WONotes"
        Me.WONotes.Size = New System.Drawing.Size(192, 120)
        Me.WONotes.TabIndex = 10
        Me.WONotes.Text = ""
        '
        'TextBoxCloseDate
        '
        Me.TextBoxCloseDate.Location = New System.Drawing.Point(176, 80)
        Me.TextBoxCloseDate.Name = "TextBoxCloseDate"
        Me.TextBoxCloseDate.Size = New System.Drawing.Size(160, 20)
        Me.TextBoxCloseDate.TabIndex = 4
        Me.TextBoxCloseDate.Text = ""
        '
        'DateTimePicker4
        '
        Me.DateTimePicker4.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePicker4.Location = New System.Drawing.Point(176, 32)
        Me.DateTimePicker4.MinDate = New Date(2009, 1, 1, 0, 0, 0, 0)
        Me.DateTimePicker4.Name = "DateTimePicker4"
        Me.DateTimePicker4.Size = New System.Drawing.Size(176, 20)
        Me.DateTimePicker4.TabIndex = 3
        '
        'TextBoxRate
        '
        Me.TextBoxRate.Enabled = False
        Me.TextBoxRate.Location = New System.Drawing.Point(24, 120)
        Me.TextBoxRate.Name = "TextBoxRate"
        Me.TextBoxRate.Size = New System.Drawing.Size(136, 20)
        Me.TextBoxRate.TabIndex = 2
        Me.TextBoxRate.Text = ""
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(24, 104)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(72, 16)
        Me.Label33.TabIndex = 7
        Me.Label33.Text = "Labour  Rate"
        '
        'ComboServiceType
        '
        Me.ComboServiceType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboServiceType.Items.AddRange(New Object() {"Work Order", "Estimate", "Quote", "Invoice"})
        Me.ComboServiceType.Location = New System.Drawing.Point(24, 80)
        Me.ComboServiceType.Name = "ComboServiceType"
        Me.ComboServiceType.Size = New System.Drawing.Size(136, 21)
        Me.ComboServiceType.TabIndex = 1
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(24, 64)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(104, 16)
        Me.Label32.TabIndex = 5
        Me.Label32.Text = "Work Order Type"
        '
        'ComboWOStatus
        '
        Me.ComboWOStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboWOStatus.Items.AddRange(New Object() {"None", "Appointment", "Arrived", "In Progress", "On Hold", "Completed"})
        Me.ComboWOStatus.Location = New System.Drawing.Point(24, 32)
        Me.ComboWOStatus.Name = "ComboWOStatus"
        Me.ComboWOStatus.Size = New System.Drawing.Size(136, 21)
        Me.ComboWOStatus.TabIndex = 0
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(24, 16)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(100, 16)
        Me.Label31.TabIndex = 3
        Me.Label31.Text = "Work Order Status"
        '
        'DateTimePicker3
        '
        Me.DateTimePicker3.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker3.Location = New System.Drawing.Point(264, 120)
        Me.DateTimePicker3.MinDate = New Date(2009, 1, 1, 0, 0, 0, 0)
        Me.DateTimePicker3.Name = "DateTimePicker3"
        Me.DateTimePicker3.ShowUpDown = True
        Me.DateTimePicker3.Size = New System.Drawing.Size(88, 20)
        Me.DateTimePicker3.TabIndex = 6
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePicker2.Location = New System.Drawing.Point(176, 120)
        Me.DateTimePicker2.MinDate = New Date(2009, 1, 1, 0, 0, 0, 0)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(88, 20)
        Me.DateTimePicker2.TabIndex = 5
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(176, 104)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(136, 16)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "Promised Date and Time"
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(184, 16)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(72, 16)
        Me.Label34.TabIndex = 3
        Me.Label34.Text = "Start Date"
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(176, 64)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(72, 16)
        Me.Label35.TabIndex = 3
        Me.Label35.Text = "Close Date"
        '
        'DateTimePicker5
        '
        Me.DateTimePicker5.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePicker5.Location = New System.Drawing.Point(192, 80)
        Me.DateTimePicker5.MinDate = New Date(2009, 1, 1, 0, 0, 0, 0)
        Me.DateTimePicker5.Name = "DateTimePicker5"
        Me.DateTimePicker5.Size = New System.Drawing.Size(160, 20)
        Me.DateTimePicker5.TabIndex = 9
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(360, 16)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(120, 16)
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "Work Order Notes"
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(24, 8)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(88, 16)
        Me.Label21.TabIndex = 1
        Me.Label21.Text = "Work Order #"
        '
        'WorkOrderNo
        '
        Me.WorkOrderNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WorkOrderNo.Location = New System.Drawing.Point(112, 8)
        Me.WorkOrderNo.Name = "WorkOrderNo"
        Me.WorkOrderNo.Size = New System.Drawing.Size(152, 24)
        Me.WorkOrderNo.TabIndex = 2
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(336, 8)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(136, 20)
        Me.DateTimePicker1.TabIndex = 3
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(296, 8)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(40, 16)
        Me.Label22.TabIndex = 4
        Me.Label22.Text = "Date"
        '
        'ListView1
        '
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader9, Me.ColumnHeader8})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(8, 24)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(568, 104)
        Me.ListView1.TabIndex = 0
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Code"
        Me.ColumnHeader1.Width = 69
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Description"
        Me.ColumnHeader2.Width = 293
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Qty"
        Me.ColumnHeader3.Width = 48
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Price"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader4.Width = 67
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Total"
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader9.Width = 61
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "PartsCost"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader8.Width = 0
        '
        'ButtonAdd
        '
        Me.ButtonAdd.Location = New System.Drawing.Point(584, 48)
        Me.ButtonAdd.Name = "ButtonAdd"
        Me.ButtonAdd.Size = New System.Drawing.Size(72, 24)
        Me.ButtonAdd.TabIndex = 1
        Me.ButtonAdd.Text = "&Add"
        '
        'PartsTotal
        '
        Me.PartsTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PartsTotal.Location = New System.Drawing.Point(96, 40)
        Me.PartsTotal.Name = "PartsTotal"
        Me.PartsTotal.ReadOnly = True
        Me.PartsTotal.Size = New System.Drawing.Size(72, 20)
        Me.PartsTotal.TabIndex = 0
        Me.PartsTotal.Text = "0.00"
        Me.PartsTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabourTotal
        '
        Me.LabourTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabourTotal.Location = New System.Drawing.Point(96, 64)
        Me.LabourTotal.Name = "LabourTotal"
        Me.LabourTotal.ReadOnly = True
        Me.LabourTotal.Size = New System.Drawing.Size(72, 20)
        Me.LabourTotal.TabIndex = 1
        Me.LabourTotal.Text = "0.00"
        Me.LabourTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GST
        '
        Me.GST.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GST.Location = New System.Drawing.Point(96, 144)
        Me.GST.Name = "GST"
        Me.GST.ReadOnly = True
        Me.GST.Size = New System.Drawing.Size(72, 20)
        Me.GST.TabIndex = 5
        Me.GST.Text = "0.00"
        Me.GST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PST
        '
        Me.PST.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PST.Location = New System.Drawing.Point(96, 168)
        Me.PST.Name = "PST"
        Me.PST.ReadOnly = True
        Me.PST.Size = New System.Drawing.Size(72, 20)
        Me.PST.TabIndex = 7
        Me.PST.Text = "0.00"
        Me.PST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Misc
        '
        Me.Misc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Misc.Location = New System.Drawing.Point(96, 88)
        Me.Misc.Name = "Misc"
        Me.Misc.ReadOnly = True
        Me.Misc.Size = New System.Drawing.Size(72, 20)
        Me.Misc.TabIndex = 2
        Me.Misc.Text = "0.00"
        Me.Misc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Total
        '
        Me.Total.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Total.Location = New System.Drawing.Point(96, 120)
        Me.Total.Name = "Total"
        Me.Total.ReadOnly = True
        Me.Total.Size = New System.Drawing.Size(72, 20)
        Me.Total.TabIndex = 3
        Me.Total.Text = "0.00"
        Me.Total.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(16, 40)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(72, 16)
        Me.Label24.TabIndex = 9
        Me.Label24.Text = "Parts Total"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(16, 64)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(72, 16)
        Me.Label25.TabIndex = 9
        Me.Label25.Text = "Labour Total"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(8, 88)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(80, 16)
        Me.Label27.TabIndex = 9
        Me.Label27.Text = "Misc. Charges"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(8, 120)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(80, 16)
        Me.Label28.TabIndex = 9
        Me.Label28.Text = "Total Charges"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CheckBoxGST
        '
        Me.CheckBoxGST.Checked = True
        Me.CheckBoxGST.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxGST.Location = New System.Drawing.Point(40, 144)
        Me.CheckBoxGST.Name = "CheckBoxGST"
        Me.CheckBoxGST.Size = New System.Drawing.Size(48, 16)
        Me.CheckBoxGST.TabIndex = 4
        Me.CheckBoxGST.Text = "GST"
        Me.CheckBoxGST.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CheckBoxPST
        '
        Me.CheckBoxPST.Checked = True
        Me.CheckBoxPST.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxPST.Location = New System.Drawing.Point(40, 168)
        Me.CheckBoxPST.Name = "CheckBoxPST"
        Me.CheckBoxPST.Size = New System.Drawing.Size(48, 16)
        Me.CheckBoxPST.TabIndex = 6
        Me.CheckBoxPST.Text = "PST"
        Me.CheckBoxPST.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GrandTotal
        '
        Me.GrandTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GrandTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrandTotal.Location = New System.Drawing.Point(96, 200)
        Me.GrandTotal.Name = "GrandTotal"
        Me.GrandTotal.ReadOnly = True
        Me.GrandTotal.Size = New System.Drawing.Size(72, 22)
        Me.GrandTotal.TabIndex = 8
        Me.GrandTotal.Text = "0.00"
        Me.GrandTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(8, 200)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(80, 16)
        Me.Label29.TabIndex = 9
        Me.Label29.Text = "Grand Total"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ButtonDelete
        '
        Me.ButtonDelete.Location = New System.Drawing.Point(584, 80)
        Me.ButtonDelete.Name = "ButtonDelete"
        Me.ButtonDelete.Size = New System.Drawing.Size(72, 24)
        Me.ButtonDelete.TabIndex = 2
        Me.ButtonDelete.Text = "&Delete"
        '
        'ButtonSave
        '
        Me.ButtonSave.Location = New System.Drawing.Point(680, 56)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(88, 32)
        Me.ButtonSave.TabIndex = 5
        Me.ButtonSave.Text = "&Save"
        '
        'ButtonPrint
        '
        Me.ButtonPrint.Location = New System.Drawing.Point(680, 96)
        Me.ButtonPrint.Name = "ButtonPrint"
        Me.ButtonPrint.Size = New System.Drawing.Size(88, 32)
        Me.ButtonPrint.TabIndex = 6
        Me.ButtonPrint.Text = "&Print"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(680, 176)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(88, 32)
        Me.ButtonCancel.TabIndex = 7
        Me.ButtonCancel.Text = "&Cancel"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ListView1)
        Me.GroupBox1.Controls.Add(Me.ButtonAdd)
        Me.GroupBox1.Controls.Add(Me.ButtonDelete)
        Me.GroupBox1.Location = New System.Drawing.Point(24, 232)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(672, 136)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Work Order Parts"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ListView2)
        Me.GroupBox2.Controls.Add(Me.ButtonAddLabour)
        Me.GroupBox2.Controls.Add(Me.ButtonDeleteLabour)
        Me.GroupBox2.Location = New System.Drawing.Point(24, 368)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(672, 128)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Work Order Labour"
        '
        'ListView2
        '
        Me.ListView2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader10, Me.ColumnHeader12})
        Me.ListView2.FullRowSelect = True
        Me.ListView2.GridLines = True
        Me.ListView2.HideSelection = False
        Me.ListView2.Location = New System.Drawing.Point(8, 24)
        Me.ListView2.MultiSelect = False
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(568, 96)
        Me.ListView2.TabIndex = 0
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Code"
        Me.ColumnHeader5.Width = 69
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Description"
        Me.ColumnHeader6.Width = 293
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Tech"
        Me.ColumnHeader7.Width = 57
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Lab Hrs"
        Me.ColumnHeader10.Width = 56
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Total"
        Me.ColumnHeader12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader12.Width = 65
        '
        'ButtonAddLabour
        '
        Me.ButtonAddLabour.Location = New System.Drawing.Point(584, 48)
        Me.ButtonAddLabour.Name = "ButtonAddLabour"
        Me.ButtonAddLabour.Size = New System.Drawing.Size(72, 24)
        Me.ButtonAddLabour.TabIndex = 1
        Me.ButtonAddLabour.Text = "&Add"
        '
        'ButtonDeleteLabour
        '
        Me.ButtonDeleteLabour.Location = New System.Drawing.Point(584, 80)
        Me.ButtonDeleteLabour.Name = "ButtonDeleteLabour"
        Me.ButtonDeleteLabour.Size = New System.Drawing.Size(72, 24)
        Me.ButtonDeleteLabour.TabIndex = 2
        Me.ButtonDeleteLabour.Text = "&Delete"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ListView3)
        Me.GroupBox3.Controls.Add(Me.ButtonAddMisc)
        Me.GroupBox3.Controls.Add(Me.ButtonDeleteMisc)
        Me.GroupBox3.Location = New System.Drawing.Point(24, 496)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(672, 104)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Misc. Charges"
        '
        'ListView3
        '
        Me.ListView3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader14, Me.ColumnHeader18})
        Me.ListView3.FullRowSelect = True
        Me.ListView3.GridLines = True
        Me.ListView3.HideSelection = False
        Me.ListView3.Location = New System.Drawing.Point(8, 24)
        Me.ListView3.MultiSelect = False
        Me.ListView3.Name = "ListView3"
        Me.ListView3.Size = New System.Drawing.Size(568, 72)
        Me.ListView3.TabIndex = 0
        Me.ListView3.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Description"
        Me.ColumnHeader14.Width = 409
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "Total"
        Me.ColumnHeader18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader18.Width = 137
        '
        'ButtonAddMisc
        '
        Me.ButtonAddMisc.Location = New System.Drawing.Point(584, 32)
        Me.ButtonAddMisc.Name = "ButtonAddMisc"
        Me.ButtonAddMisc.Size = New System.Drawing.Size(72, 24)
        Me.ButtonAddMisc.TabIndex = 1
        Me.ButtonAddMisc.Text = "&Add"
        '
        'ButtonDeleteMisc
        '
        Me.ButtonDeleteMisc.Location = New System.Drawing.Point(584, 64)
        Me.ButtonDeleteMisc.Name = "ButtonDeleteMisc"
        Me.ButtonDeleteMisc.Size = New System.Drawing.Size(72, 24)
        Me.ButtonDeleteMisc.TabIndex = 2
        Me.ButtonDeleteMisc.Text = "&Delete"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.ButtonCalc)
        Me.GroupBox4.Controls.Add(Me.PartsTotal)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.LabourTotal)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.Label27)
        Me.GroupBox4.Controls.Add(Me.Misc)
        Me.GroupBox4.Controls.Add(Me.Label28)
        Me.GroupBox4.Controls.Add(Me.Total)
        Me.GroupBox4.Controls.Add(Me.CheckBoxGST)
        Me.GroupBox4.Controls.Add(Me.GST)
        Me.GroupBox4.Controls.Add(Me.PST)
        Me.GroupBox4.Controls.Add(Me.CheckBoxPST)
        Me.GroupBox4.Controls.Add(Me.GrandTotal)
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.GroupBox4.Location = New System.Drawing.Point(704, 232)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(184, 368)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Work Order Totals"
        '
        'ButtonCalc
        '
        Me.ButtonCalc.Location = New System.Drawing.Point(96, 232)
        Me.ButtonCalc.Name = "ButtonCalc"
        Me.ButtonCalc.Size = New System.Drawing.Size(72, 24)
        Me.ButtonCalc.TabIndex = 9
        Me.ButtonCalc.Text = "Recalculate"
        '
        'ButtonPreview
        '
        Me.ButtonPreview.Location = New System.Drawing.Point(680, 136)
        Me.ButtonPreview.Name = "ButtonPreview"
        Me.ButtonPreview.Size = New System.Drawing.Size(88, 32)
        Me.ButtonPreview.TabIndex = 6
        Me.ButtonPreview.Text = "Print Pre&view"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Location = New System.Drawing.Point(253, 20)
        Me.PrintPreviewDialog1.MinimumSize = New System.Drawing.Size(375, 250)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.TransparencyKey = System.Drawing.Color.Empty
        Me.PrintPreviewDialog1.Visible = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.AllowPrintToFile = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.HomePhone)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.WPhone)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.CellPhone)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.CustNote)
        Me.Panel1.Controls.Add(Me.FName)
        Me.Panel1.Controls.Add(Me.LName)
        Me.Panel1.Controls.Add(Me.Address)
        Me.Panel1.Controls.Add(Me.City)
        Me.Panel1.Controls.Add(Me.Province)
        Me.Panel1.Controls.Add(Me.ZIP)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Location = New System.Drawing.Point(8, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(544, 160)
        Me.Panel1.TabIndex = 10
        '
        'CreateOrder
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(896, 614)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.WorkOrderNo)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ButtonPrint)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.ButtonPreview)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "CreateOrder"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ElraVex - Create Work Order"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
