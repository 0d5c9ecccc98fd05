Partial Public Class Wholesale
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Wholesale))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.PRegNo = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.PFax = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.PTel = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.PPostalCode = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.PProvince = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.PCityTown = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.PAddress = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.PName = New System.Windows.Forms.TextBox
        Me.tempLabel = New System.Windows.Forms.Label
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.buttonPrint = New System.Windows.Forms.Button
        Me.buttonClose = New System.Windows.Forms.Button
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuPrint = New System.Windows.Forms.MenuItem
        Me.MenuPreview = New System.Windows.Forms.MenuItem
        Me.MenuClose = New System.Windows.Forms.MenuItem
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.SRegNo = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.SFax = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.STel = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.SPostalCode = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.SProvince = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.SCityTown = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.SAddress = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.SName = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.ButtonDelete = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.SGSTRegNo = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.SSalesName = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.SSalesRegNo = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.PPSTRegNo = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.PSalesName = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.PSalesRegNo = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.CheckBoxGST = New System.Windows.Forms.CheckBox
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.TextBoxGST = New System.Windows.Forms.TextBox
        Me.TextBoxLicense = New System.Windows.Forms.TextBox
        Me.TextBoxTotal = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.TextBoxGas = New System.Windows.Forms.TextBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PRegNo)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.PFax)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.PTel)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.PPostalCode)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.PProvince)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.PCityTown)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.PAddress)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.PName)
        Me.GroupBox1.Controls.Add(Me.tempLabel)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(408, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(376, 232)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Purchaser"
        '
        'PRegNo
        '
        Me.PRegNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PRegNo.Location = New System.Drawing.Point(16, 200)
        Me.PRegNo.MaxLength = 255
        Me.PRegNo.Name = "PRegNo"
        Me.PRegNo.Size = New System.Drawing.Size(152, 20)
        Me.PRegNo.TabIndex = 7
        Me.PRegNo.Text = ""
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(32, 184)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(128, 16)
        Me.Label11.TabIndex = 182
        Me.Label11.Text = "MVDA Registration No."
        '
        'PFax
        '
        Me.PFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PFax.Location = New System.Drawing.Point(176, 160)
        Me.PFax.MaxLength = 255
        Me.PFax.Name = "PFax"
        Me.PFax.Size = New System.Drawing.Size(192, 20)
        Me.PFax.TabIndex = 6
        Me.PFax.Text = ""
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(192, 144)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(64, 16)
        Me.Label18.TabIndex = 178
        Me.Label18.Text = "Fax No."
        '
        'PTel
        '
        Me.PTel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PTel.Location = New System.Drawing.Point(16, 160)
        Me.PTel.MaxLength = 255
        Me.PTel.Name = "PTel"
        Me.PTel.Size = New System.Drawing.Size(152, 20)
        Me.PTel.TabIndex = 5
        Me.PTel.Text = ""
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(32, 144)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(112, 16)
        Me.Label17.TabIndex = 176
        Me.Label17.Text = "Telephone No."
        '
        'PPostalCode
        '
        Me.PPostalCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PPostalCode.Location = New System.Drawing.Point(280, 120)
        Me.PPostalCode.MaxLength = 255
        Me.PPostalCode.Name = "PPostalCode"
        Me.PPostalCode.Size = New System.Drawing.Size(88, 20)
        Me.PPostalCode.TabIndex = 4
        Me.PPostalCode.Text = ""
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(280, 104)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 16)
        Me.Label16.TabIndex = 174
        Me.Label16.Text = "Postal Code"
        '
        'PProvince
        '
        Me.PProvince.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PProvince.Location = New System.Drawing.Point(176, 120)
        Me.PProvince.MaxLength = 255
        Me.PProvince.Name = "PProvince"
        Me.PProvince.Size = New System.Drawing.Size(96, 20)
        Me.PProvince.TabIndex = 3
        Me.PProvince.Text = ""
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(184, 104)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, 16)
        Me.Label15.TabIndex = 172
        Me.Label15.Text = "Province"
        '
        'PCityTown
        '
        Me.PCityTown.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PCityTown.Location = New System.Drawing.Point(16, 120)
        Me.PCityTown.MaxLength = 255
        Me.PCityTown.Name = "PCityTown"
        Me.PCityTown.Size = New System.Drawing.Size(152, 20)
        Me.PCityTown.TabIndex = 2
        Me.PCityTown.Text = ""
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(32, 104)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(88, 16)
        Me.Label14.TabIndex = 170
        Me.Label14.Text = "City/Town"
        '
        'PAddress
        '
        Me.PAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PAddress.Location = New System.Drawing.Point(16, 80)
        Me.PAddress.MaxLength = 255
        Me.PAddress.Name = "PAddress"
        Me.PAddress.Size = New System.Drawing.Size(352, 20)
        Me.PAddress.TabIndex = 1
        Me.PAddress.Text = ""
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(32, 64)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(120, 16)
        Me.Label9.TabIndex = 168
        Me.Label9.Text = "Address"
        '
        'PName
        '
        Me.PName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PName.Location = New System.Drawing.Point(16, 40)
        Me.PName.MaxLength = 255
        Me.PName.Name = "PName"
        Me.PName.Size = New System.Drawing.Size(352, 20)
        Me.PName.TabIndex = 0
        Me.PName.Text = ""
        '
        'tempLabel
        '
        Me.tempLabel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tempLabel.Location = New System.Drawing.Point(32, 24)
        Me.tempLabel.Name = "tempLabel"
        Me.tempLabel.Size = New System.Drawing.Size(48, 16)
        Me.tempLabel.TabIndex = 69
        Me.tempLabel.Text = "Name"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.AllowPrintToFile = False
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
        Me.PrintPreviewDialog1.Location = New System.Drawing.Point(129, 17)
        Me.PrintPreviewDialog1.MinimumSize = New System.Drawing.Size(375, 250)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.TransparencyKey = System.Drawing.Color.Empty
        Me.PrintPreviewDialog1.Visible = False
        '
        'buttonPrint
        '
        Me.buttonPrint.Location = New System.Drawing.Point(616, 440)
        Me.buttonPrint.Name = "buttonPrint"
        Me.buttonPrint.Size = New System.Drawing.Size(88, 23)
        Me.buttonPrint.TabIndex = 10
        Me.buttonPrint.Text = "Print Bill"
        '
        'buttonClose
        '
        Me.buttonClose.Location = New System.Drawing.Point(616, 512)
        Me.buttonClose.Name = "buttonClose"
        Me.buttonClose.Size = New System.Drawing.Size(88, 23)
        Me.buttonClose.TabIndex = 12
        Me.buttonClose.Text = "Close"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuPrint, Me.MenuPreview, Me.MenuClose})
        Me.MenuItem1.Text = "File"
        '
        'MenuPrint
        '
        Me.MenuPrint.Index = 0
        Me.MenuPrint.Text = "Print"
        '
        'MenuPreview
        '
        Me.MenuPreview.Index = 1
        Me.MenuPreview.Text = "Print Preview"
        '
        'MenuClose
        '
        Me.MenuClose.Index = 2
        Me.MenuClose.Text = "Close"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.SRegNo)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.SFax)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.STel)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.SPostalCode)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.SProvince)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.SCityTown)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.SAddress)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.SName)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(24, 16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(368, 232)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Seller"
        '
        'SRegNo
        '
        Me.SRegNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRegNo.Location = New System.Drawing.Point(16, 200)
        Me.SRegNo.MaxLength = 255
        Me.SRegNo.Name = "SRegNo"
        Me.SRegNo.Size = New System.Drawing.Size(136, 20)
        Me.SRegNo.TabIndex = 7
        Me.SRegNo.Text = ""
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(32, 184)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(152, 16)
        Me.Label10.TabIndex = 180
        Me.Label10.Text = "MVDA Registration No."
        '
        'SFax
        '
        Me.SFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SFax.Location = New System.Drawing.Point(160, 160)
        Me.SFax.MaxLength = 255
        Me.SFax.Name = "SFax"
        Me.SFax.Size = New System.Drawing.Size(192, 20)
        Me.SFax.TabIndex = 6
        Me.SFax.Text = ""
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(176, 144)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 16)
        Me.Label1.TabIndex = 178
        Me.Label1.Text = "Fax No."
        '
        'STel
        '
        Me.STel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STel.Location = New System.Drawing.Point(16, 160)
        Me.STel.MaxLength = 255
        Me.STel.Name = "STel"
        Me.STel.Size = New System.Drawing.Size(136, 20)
        Me.STel.TabIndex = 5
        Me.STel.Text = ""
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(32, 144)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 16)
        Me.Label2.TabIndex = 176
        Me.Label2.Text = "Telephone No."
        '
        'SPostalCode
        '
        Me.SPostalCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SPostalCode.Location = New System.Drawing.Point(264, 120)
        Me.SPostalCode.MaxLength = 255
        Me.SPostalCode.Name = "SPostalCode"
        Me.SPostalCode.Size = New System.Drawing.Size(88, 20)
        Me.SPostalCode.TabIndex = 4
        Me.SPostalCode.Text = ""
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(264, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 16)
        Me.Label3.TabIndex = 174
        Me.Label3.Text = "Postal Code"
        '
        'SProvince
        '
        Me.SProvince.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SProvince.Location = New System.Drawing.Point(160, 120)
        Me.SProvince.MaxLength = 255
        Me.SProvince.Name = "SProvince"
        Me.SProvince.Size = New System.Drawing.Size(96, 20)
        Me.SProvince.TabIndex = 3
        Me.SProvince.Text = ""
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(168, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 16)
        Me.Label4.TabIndex = 172
        Me.Label4.Text = "Province"
        '
        'SCityTown
        '
        Me.SCityTown.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SCityTown.Location = New System.Drawing.Point(16, 120)
        Me.SCityTown.MaxLength = 255
        Me.SCityTown.Name = "SCityTown"
        Me.SCityTown.Size = New System.Drawing.Size(136, 20)
        Me.SCityTown.TabIndex = 2
        Me.SCityTown.Text = ""
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(32, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 16)
        Me.Label5.TabIndex = 170
        Me.Label5.Text = "City/Town"
        '
        'SAddress
        '
        Me.SAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SAddress.Location = New System.Drawing.Point(16, 80)
        Me.SAddress.MaxLength = 255
        Me.SAddress.Name = "SAddress"
        Me.SAddress.Size = New System.Drawing.Size(336, 20)
        Me.SAddress.TabIndex = 1
        Me.SAddress.Text = ""
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(32, 64)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 16)
        Me.Label6.TabIndex = 168
        Me.Label6.Text = "Address"
        '
        'SName
        '
        Me.SName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SName.Location = New System.Drawing.Point(16, 40)
        Me.SName.MaxLength = 255
        Me.SName.Name = "SName"
        Me.SName.Size = New System.Drawing.Size(336, 20)
        Me.SName.TabIndex = 0
        Me.SName.Text = ""
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(32, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 16)
        Me.Label7.TabIndex = 69
        Me.Label7.Text = "Name"
        '
        'ButtonDelete
        '
        Me.ButtonDelete.Location = New System.Drawing.Point(616, 480)
        Me.ButtonDelete.Name = "ButtonDelete"
        Me.ButtonDelete.Size = New System.Drawing.Size(88, 23)
        Me.ButtonDelete.TabIndex = 11
        Me.ButtonDelete.Text = "Delete"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.SGSTRegNo)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.SSalesName)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.SSalesRegNo)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(16, 400)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(248, 152)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Selling Dealer's Information"
        '
        'SGSTRegNo
        '
        Me.SGSTRegNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SGSTRegNo.Location = New System.Drawing.Point(16, 120)
        Me.SGSTRegNo.MaxLength = 255
        Me.SGSTRegNo.Name = "SGSTRegNo"
        Me.SGSTRegNo.Size = New System.Drawing.Size(208, 20)
        Me.SGSTRegNo.TabIndex = 2
        Me.SGSTRegNo.Text = ""
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(32, 104)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(152, 16)
        Me.Label21.TabIndex = 170
        Me.Label21.Text = "GST/HST Registration #"
        '
        'SSalesName
        '
        Me.SSalesName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSalesName.Location = New System.Drawing.Point(16, 80)
        Me.SSalesName.MaxLength = 255
        Me.SSalesName.Name = "SSalesName"
        Me.SSalesName.Size = New System.Drawing.Size(208, 20)
        Me.SSalesName.TabIndex = 1
        Me.SSalesName.Text = ""
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(32, 64)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(120, 16)
        Me.Label22.TabIndex = 168
        Me.Label22.Text = "Salesperson's Name"
        '
        'SSalesRegNo
        '
        Me.SSalesRegNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSalesRegNo.Location = New System.Drawing.Point(16, 40)
        Me.SSalesRegNo.MaxLength = 255
        Me.SSalesRegNo.Name = "SSalesRegNo"
        Me.SSalesRegNo.Size = New System.Drawing.Size(208, 20)
        Me.SSalesRegNo.TabIndex = 0
        Me.SSalesRegNo.Text = ""
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(32, 24)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(176, 16)
        Me.Label23.TabIndex = 69
        Me.Label23.Text = "Salesperson's Registration #"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.PPSTRegNo)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.PSalesName)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.PSalesRegNo)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(272, 400)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(256, 152)
        Me.GroupBox4.TabIndex = 9
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Purchasing Dealer's Information"
        '
        'PPSTRegNo
        '
        Me.PPSTRegNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PPSTRegNo.Location = New System.Drawing.Point(16, 120)
        Me.PPSTRegNo.MaxLength = 255
        Me.PPSTRegNo.Name = "PPSTRegNo"
        Me.PPSTRegNo.Size = New System.Drawing.Size(224, 20)
        Me.PPSTRegNo.TabIndex = 2
        Me.PPSTRegNo.Text = ""
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(32, 104)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(152, 16)
        Me.Label12.TabIndex = 170
        Me.Label12.Text = "PST Registration #"
        '
        'PSalesName
        '
        Me.PSalesName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PSalesName.Location = New System.Drawing.Point(16, 80)
        Me.PSalesName.MaxLength = 255
        Me.PSalesName.Name = "PSalesName"
        Me.PSalesName.Size = New System.Drawing.Size(224, 20)
        Me.PSalesName.TabIndex = 1
        Me.PSalesName.Text = ""
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(32, 64)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(120, 16)
        Me.Label13.TabIndex = 168
        Me.Label13.Text = "Salesperson's Name"
        '
        'PSalesRegNo
        '
        Me.PSalesRegNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PSalesRegNo.Location = New System.Drawing.Point(16, 40)
        Me.PSalesRegNo.MaxLength = 255
        Me.PSalesRegNo.Name = "PSalesRegNo"
        Me.PSalesRegNo.Size = New System.Drawing.Size(224, 20)
        Me.PSalesRegNo.TabIndex = 0
        Me.PSalesRegNo.Text = ""
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(32, 24)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(176, 16)
        Me.Label19.TabIndex = 69
        Me.Label19.Text = "Salesperson's Registration #"
        '
        'CheckBoxGST
        '
        Me.CheckBoxGST.Checked = True
        Me.CheckBoxGST.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxGST.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxGST.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxGST.Location = New System.Drawing.Point(600, 329)
        Me.CheckBoxGST.Name = "CheckBoxGST"
        Me.CheckBoxGST.Size = New System.Drawing.Size(80, 16)
        Me.CheckBoxGST.TabIndex = 4
        Me.CheckBoxGST.Text = " GST/HST"
        Me.CheckBoxGST.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.Location = New System.Drawing.Point(24, 256)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(760, 64)
        Me.ListView1.TabIndex = 2
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "ID"
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Stock #"
        Me.ColumnHeader2.Width = 54
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Year"
        Me.ColumnHeader3.Width = 45
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Make"
        Me.ColumnHeader4.Width = 92
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Model"
        Me.ColumnHeader5.Width = 121
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Trim"
        Me.ColumnHeader6.Width = 56
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Colour"
        Me.ColumnHeader7.Width = 70
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Odometer"
        Me.ColumnHeader9.Width = 76
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "VIN #"
        Me.ColumnHeader10.Width = 134
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Price"
        Me.ColumnHeader11.Width = 86
        '
        'TextBoxGST
        '
        Me.TextBoxGST.Location = New System.Drawing.Point(680, 328)
        Me.TextBoxGST.Name = "TextBoxGST"
        Me.TextBoxGST.ReadOnly = True
        Me.TextBoxGST.Size = New System.Drawing.Size(104, 20)
        Me.TextBoxGST.TabIndex = 5
        Me.TextBoxGST.Text = "0.00"
        '
        'TextBoxLicense
        '
        Me.TextBoxLicense.Location = New System.Drawing.Point(680, 352)
        Me.TextBoxLicense.Name = "TextBoxLicense"
        Me.TextBoxLicense.Size = New System.Drawing.Size(104, 20)
        Me.TextBoxLicense.TabIndex = 6
        Me.TextBoxLicense.Text = "0.00"
        '
        'TextBoxTotal
        '
        Me.TextBoxTotal.Location = New System.Drawing.Point(680, 376)
        Me.TextBoxTotal.Name = "TextBoxTotal"
        Me.TextBoxTotal.ReadOnly = True
        Me.TextBoxTotal.Size = New System.Drawing.Size(104, 20)
        Me.TextBoxTotal.TabIndex = 7
        Me.TextBoxTotal.Text = "0.00"
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(592, 353)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(80, 16)
        Me.Label24.TabIndex = 119
        Me.Label24.Text = "Licensing"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(592, 377)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(80, 16)
        Me.Label25.TabIndex = 119
        Me.Label25.Text = "TOTAL"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(24, 328)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(120, 24)
        Me.Label26.TabIndex = 120
        Me.Label26.Text = "Gas / Diesel / Hybrid"
        '
        'TextBoxGas
        '
        Me.TextBoxGas.Location = New System.Drawing.Point(24, 344)
        Me.TextBoxGas.Name = "TextBoxGas"
        Me.TextBoxGas.Size = New System.Drawing.Size(112, 20)
        Me.TextBoxGas.TabIndex = 3
        Me.TextBoxGas.Text = ""
        '
        'Wholesale
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(808, 569)
        Me.Controls.Add(Me.TextBoxGas)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.TextBoxGST)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.CheckBoxGST)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.ButtonDelete)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.buttonPrint)
        Me.Controls.Add(Me.buttonClose)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TextBoxLicense)
        Me.Controls.Add(Me.TextBoxTotal)
        Me.Controls.Add(Me.Label25)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.Name = "Wholesale"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Wholesale Bill Of Sale"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
