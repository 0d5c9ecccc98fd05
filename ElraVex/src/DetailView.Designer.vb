Partial Class DetailView
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Year As System.Windows.Forms.Label
    Friend WithEvents Make As System.Windows.Forms.Label
    Friend WithEvents Model As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Selling As System.Windows.Forms.Label
    Friend WithEvents Special As System.Windows.Forms.Label
    Friend WithEvents Description As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Type As System.Windows.Forms.Label
    Friend WithEvents Comments As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents ButtonLast As System.Windows.Forms.Button
    Friend WithEvents ButtonFirst As System.Windows.Forms.Button
    Friend WithEvents RecordStatus As System.Windows.Forms.Label
    Friend WithEvents ButtonPrevious As System.Windows.Forms.Button
    Friend WithEvents ButtonNext As System.Windows.Forms.Button
    Friend WithEvents PaymentTerms As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Transmission As System.Windows.Forms.Label
    Friend WithEvents DriveTrain As System.Windows.Forms.Label
    Friend WithEvents Engine As System.Windows.Forms.Label
    Friend WithEvents VehicleType As System.Windows.Forms.Label
    Friend WithEvents BodyStyle As System.Windows.Forms.Label
    Friend WithEvents NumDoors As System.Windows.Forms.Label
    Friend WithEvents Mileage As System.Windows.Forms.Label
    Friend WithEvents VIN As System.Windows.Forms.Label
    Friend WithEvents Stock As System.Windows.Forms.Label
    Friend WithEvents GasCity As System.Windows.Forms.Label
    Friend WithEvents GasHwy As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Features As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CarID As System.Windows.Forms.Label
    Friend WithEvents Feature3 As System.Windows.Forms.TextBox
    Friend WithEvents Feature2 As System.Windows.Forms.TextBox
    Friend WithEvents Feature1 As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Demo As System.Windows.Forms.Label
    Friend WithEvents Sold As System.Windows.Forms.Label
    Friend WithEvents Colour As System.Windows.Forms.Label
    Friend WithEvents Cylinders As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RadioButtonKm As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonMiles As System.Windows.Forms.RadioButton
    Friend WithEvents Title As System.Windows.Forms.Label
    Friend WithEvents ButtonPrevImage As System.Windows.Forms.Button
    Friend WithEvents ButtonNextImage As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TrimLevel As System.Windows.Forms.Label
    Friend WithEvents GasDieselHybrid As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(DetailView))
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GasHwy = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.VIN = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Stock = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Year = New System.Windows.Forms.Label
        Me.Make = New System.Windows.Forms.Label
        Me.Colour = New System.Windows.Forms.Label
        Me.Transmission = New System.Windows.Forms.Label
        Me.Model = New System.Windows.Forms.Label
        Me.DriveTrain = New System.Windows.Forms.Label
        Me.Engine = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.VehicleType = New System.Windows.Forms.Label
        Me.BodyStyle = New System.Windows.Forms.Label
        Me.NumDoors = New System.Windows.Forms.Label
        Me.Mileage = New System.Windows.Forms.Label
        Me.GasCity = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Selling = New System.Windows.Forms.Label
        Me.Special = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Type = New System.Windows.Forms.Label
        Me.Cylinders = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.RadioButtonMiles = New System.Windows.Forms.RadioButton
        Me.RadioButtonKm = New System.Windows.Forms.RadioButton
        Me.Label9 = New System.Windows.Forms.Label
        Me.TrimLevel = New System.Windows.Forms.Label
        Me.GasDieselHybrid = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Description = New System.Windows.Forms.TextBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Comments = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.CarID = New System.Windows.Forms.Label
        Me.ButtonClose = New System.Windows.Forms.Button
        Me.ButtonLast = New System.Windows.Forms.Button
        Me.ButtonFirst = New System.Windows.Forms.Button
        Me.RecordStatus = New System.Windows.Forms.Label
        Me.ButtonPrevious = New System.Windows.Forms.Button
        Me.ButtonNext = New System.Windows.Forms.Button
        Me.PaymentTerms = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Features = New System.Windows.Forms.CheckedListBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Feature1 = New System.Windows.Forms.TextBox
        Me.Feature2 = New System.Windows.Forms.TextBox
        Me.Feature3 = New System.Windows.Forms.TextBox
        Me.Demo = New System.Windows.Forms.Label
        Me.Sold = New System.Windows.Forms.Label
        Me.Title = New System.Windows.Forms.Label
        Me.ButtonPrevImage = New System.Windows.Forms.Button
        Me.ButtonNextImage = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(40, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Year"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.GasHwy)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.VIN)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.Stock)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Year)
        Me.GroupBox1.Controls.Add(Me.Make)
        Me.GroupBox1.Controls.Add(Me.Colour)
        Me.GroupBox1.Controls.Add(Me.Transmission)
        Me.GroupBox1.Controls.Add(Me.Model)
        Me.GroupBox1.Controls.Add(Me.DriveTrain)
        Me.GroupBox1.Controls.Add(Me.Engine)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.VehicleType)
        Me.GroupBox1.Controls.Add(Me.BodyStyle)
        Me.GroupBox1.Controls.Add(Me.NumDoors)
        Me.GroupBox1.Controls.Add(Me.Mileage)
        Me.GroupBox1.Controls.Add(Me.GasCity)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Selling)
        Me.GroupBox1.Controls.Add(Me.Special)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Type)
        Me.GroupBox1.Controls.Add(Me.Cylinders)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.TrimLevel)
        Me.GroupBox1.Controls.Add(Me.GasDieselHybrid)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(16, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(504, 280)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Specifications"
        '
        'GasHwy
        '
        Me.GasHwy.BackColor = System.Drawing.SystemColors.Window
        Me.GasHwy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GasHwy.Location = New System.Drawing.Point(96, 248)
        Me.GasHwy.Name = "GasHwy"
        Me.GasHwy.Size = New System.Drawing.Size(48, 16)
        Me.GasHwy.TabIndex = 1
        Me.GasHwy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(16, 224)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(160, 24)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Fuel Economy (L/100 km)"
        '
        'VIN
        '
        Me.VIN.Location = New System.Drawing.Point(336, 177)
        Me.VIN.Name = "VIN"
        Me.VIN.Size = New System.Drawing.Size(160, 16)
        Me.VIN.TabIndex = 3
        Me.VIN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(272, 179)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(48, 16)
        Me.Label29.TabIndex = 2
        Me.Label29.Text = "VIN #"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Stock
        '
        Me.Stock.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Stock.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Stock.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Stock.Location = New System.Drawing.Point(96, 24)
        Me.Stock.Name = "Stock"
        Me.Stock.Size = New System.Drawing.Size(136, 16)
        Me.Stock.TabIndex = 1
        Me.Stock.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(40, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Make"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(40, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 16)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Model"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(40, 152)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 16)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Colour"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 176)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 16)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Transmission"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(16, 200)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 16)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Drive Train"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(280, 155)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 16)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Engine"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Year
        '
        Me.Year.BackColor = System.Drawing.SystemColors.Window
        Me.Year.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Year.Location = New System.Drawing.Point(96, 56)
        Me.Year.Name = "Year"
        Me.Year.Size = New System.Drawing.Size(136, 16)
        Me.Year.TabIndex = 1
        Me.Year.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Make
        '
        Me.Make.BackColor = System.Drawing.SystemColors.Window
        Me.Make.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Make.Location = New System.Drawing.Point(96, 80)
        Me.Make.Name = "Make"
        Me.Make.Size = New System.Drawing.Size(136, 16)
        Me.Make.TabIndex = 1
        Me.Make.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Colour
        '
        Me.Colour.BackColor = System.Drawing.SystemColors.Window
        Me.Colour.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Colour.Location = New System.Drawing.Point(96, 152)
        Me.Colour.Name = "Colour"
        Me.Colour.Size = New System.Drawing.Size(136, 16)
        Me.Colour.TabIndex = 1
        Me.Colour.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Transmission
        '
        Me.Transmission.BackColor = System.Drawing.SystemColors.Window
        Me.Transmission.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Transmission.Location = New System.Drawing.Point(96, 176)
        Me.Transmission.Name = "Transmission"
        Me.Transmission.Size = New System.Drawing.Size(136, 16)
        Me.Transmission.TabIndex = 1
        Me.Transmission.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Model
        '
        Me.Model.BackColor = System.Drawing.SystemColors.Window
        Me.Model.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Model.Location = New System.Drawing.Point(96, 104)
        Me.Model.Name = "Model"
        Me.Model.Size = New System.Drawing.Size(136, 16)
        Me.Model.TabIndex = 1
        Me.Model.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DriveTrain
        '
        Me.DriveTrain.BackColor = System.Drawing.SystemColors.Window
        Me.DriveTrain.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DriveTrain.Location = New System.Drawing.Point(96, 200)
        Me.DriveTrain.Name = "DriveTrain"
        Me.DriveTrain.Size = New System.Drawing.Size(136, 16)
        Me.DriveTrain.TabIndex = 1
        Me.DriveTrain.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Engine
        '
        Me.Engine.BackColor = System.Drawing.SystemColors.Window
        Me.Engine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Engine.Location = New System.Drawing.Point(344, 155)
        Me.Engine.Name = "Engine"
        Me.Engine.Size = New System.Drawing.Size(40, 16)
        Me.Engine.TabIndex = 1
        Me.Engine.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(256, 56)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 16)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "VehicleType"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(264, 80)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(72, 16)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Body Style"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(256, 104)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 16)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "No. of Doors"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(264, 128)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 16)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Odometer"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(139, 248)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(32, 16)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "City"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(16, 248)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(72, 16)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "High Way"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'VehicleType
        '
        Me.VehicleType.BackColor = System.Drawing.SystemColors.Window
        Me.VehicleType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VehicleType.Location = New System.Drawing.Point(344, 56)
        Me.VehicleType.Name = "VehicleType"
        Me.VehicleType.Size = New System.Drawing.Size(136, 16)
        Me.VehicleType.TabIndex = 1
        Me.VehicleType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BodyStyle
        '
        Me.BodyStyle.BackColor = System.Drawing.SystemColors.Window
        Me.BodyStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BodyStyle.Location = New System.Drawing.Point(344, 80)
        Me.BodyStyle.Name = "BodyStyle"
        Me.BodyStyle.Size = New System.Drawing.Size(136, 16)
        Me.BodyStyle.TabIndex = 1
        Me.BodyStyle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NumDoors
        '
        Me.NumDoors.BackColor = System.Drawing.SystemColors.Window
        Me.NumDoors.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumDoors.Location = New System.Drawing.Point(344, 104)
        Me.NumDoors.Name = "NumDoors"
        Me.NumDoors.Size = New System.Drawing.Size(136, 16)
        Me.NumDoors.TabIndex = 1
        Me.NumDoors.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Mileage
        '
        Me.Mileage.BackColor = System.Drawing.SystemColors.Window
        Me.Mileage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mileage.Location = New System.Drawing.Point(344, 128)
        Me.Mileage.Name = "Mileage"
        Me.Mileage.Size = New System.Drawing.Size(96, 16)
        Me.Mileage.TabIndex = 1
        Me.Mileage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GasCity
        '
        Me.GasCity.BackColor = System.Drawing.SystemColors.Window
        Me.GasCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GasCity.Location = New System.Drawing.Point(176, 248)
        Me.GasCity.Name = "GasCity"
        Me.GasCity.Size = New System.Drawing.Size(56, 16)
        Me.GasCity.TabIndex = 1
        Me.GasCity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(248, 224)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(88, 16)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Selling Price $"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(272, 248)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(64, 16)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Special $"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Selling
        '
        Me.Selling.BackColor = System.Drawing.SystemColors.Window
        Me.Selling.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Selling.Location = New System.Drawing.Point(344, 224)
        Me.Selling.Name = "Selling"
        Me.Selling.Size = New System.Drawing.Size(136, 16)
        Me.Selling.TabIndex = 1
        Me.Selling.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Special
        '
        Me.Special.BackColor = System.Drawing.SystemColors.Window
        Me.Special.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Special.Location = New System.Drawing.Point(344, 248)
        Me.Special.Name = "Special"
        Me.Special.Size = New System.Drawing.Size(136, 16)
        Me.Special.TabIndex = 1
        Me.Special.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(40, 24)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(48, 16)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Stock #"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(264, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 16)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "New/Used"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Type
        '
        Me.Type.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Type.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Type.Location = New System.Drawing.Point(344, 24)
        Me.Type.Name = "Type"
        Me.Type.Size = New System.Drawing.Size(128, 16)
        Me.Type.TabIndex = 1
        Me.Type.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Cylinders
        '
        Me.Cylinders.BackColor = System.Drawing.SystemColors.Window
        Me.Cylinders.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cylinders.Location = New System.Drawing.Point(384, 155)
        Me.Cylinders.Name = "Cylinders"
        Me.Cylinders.Size = New System.Drawing.Size(96, 16)
        Me.Cylinders.TabIndex = 1
        Me.Cylinders.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.RadioButtonMiles)
        Me.Panel1.Controls.Add(Me.RadioButtonKm)
        Me.Panel1.Location = New System.Drawing.Point(435, 117)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(64, 40)
        Me.Panel1.TabIndex = 5
        '
        'RadioButtonMiles
        '
        Me.RadioButtonMiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonMiles.Location = New System.Drawing.Point(8, 21)
        Me.RadioButtonMiles.Name = "RadioButtonMiles"
        Me.RadioButtonMiles.Size = New System.Drawing.Size(64, 16)
        Me.RadioButtonMiles.TabIndex = 1
        Me.RadioButtonMiles.Text = "Miles"
        '
        'RadioButtonKm
        '
        Me.RadioButtonKm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonKm.Location = New System.Drawing.Point(8, 5)
        Me.RadioButtonKm.Name = "RadioButtonKm"
        Me.RadioButtonKm.Size = New System.Drawing.Size(48, 16)
        Me.RadioButtonKm.TabIndex = 0
        Me.RadioButtonKm.Text = "Km"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(40, 128)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 16)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Trim"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TrimLevel
        '
        Me.TrimLevel.BackColor = System.Drawing.SystemColors.Window
        Me.TrimLevel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TrimLevel.Location = New System.Drawing.Point(96, 128)
        Me.TrimLevel.Name = "TrimLevel"
        Me.TrimLevel.Size = New System.Drawing.Size(136, 16)
        Me.TrimLevel.TabIndex = 1
        Me.TrimLevel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GasDieselHybrid
        '
        Me.GasDieselHybrid.BackColor = System.Drawing.SystemColors.Window
        Me.GasDieselHybrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GasDieselHybrid.Location = New System.Drawing.Point(344, 201)
        Me.GasDieselHybrid.Name = "GasDieselHybrid"
        Me.GasDieselHybrid.Size = New System.Drawing.Size(136, 16)
        Me.GasDieselHybrid.TabIndex = 1
        Me.GasDieselHybrid.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(224, 201)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(112, 16)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Gas/Diesel/Hybrid"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Description
        '
        Me.Description.Location = New System.Drawing.Point(16, 552)
        Me.Description.Multiline = True
        Me.Description.Name = "Description"
        Me.Description.ReadOnly = True
        Me.Description.Size = New System.Drawing.Size(416, 72)
        Me.Description.TabIndex = 3
        Me.Description.Text = ""
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Location = New System.Drawing.Point(528, 80)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(248, 160)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 119
        Me.PictureBox1.TabStop = False
        '
        'Comments
        '
        Me.Comments.Location = New System.Drawing.Point(712, 549)
        Me.Comments.Multiline = True
        Me.Comments.Name = "Comments"
        Me.Comments.ReadOnly = True
        Me.Comments.Size = New System.Drawing.Size(264, 77)
        Me.Comments.TabIndex = 121
        Me.Comments.Text = ""
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(720, 531)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(72, 16)
        Me.Label27.TabIndex = 122
        Me.Label27.Text = "Comments"
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(24, 532)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(88, 16)
        Me.Label28.TabIndex = 123
        Me.Label28.Text = "Description"
        '
        'CarID
        '
        Me.CarID.Location = New System.Drawing.Point(576, 96)
        Me.CarID.Name = "CarID"
        Me.CarID.Size = New System.Drawing.Size(120, 24)
        Me.CarID.TabIndex = 124
        '
        'ButtonClose
        '
        Me.ButtonClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonClose.Image = CType(resources.GetObject("ButtonClose.Image"), System.Drawing.Image)
        Me.ButtonClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonClose.Location = New System.Drawing.Point(800, 200)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(168, 23)
        Me.ButtonClose.TabIndex = 133
        Me.ButtonClose.Text = "&Close Window"
        '
        'ButtonLast
        '
        Me.ButtonLast.Image = CType(resources.GetObject("ButtonLast.Image"), System.Drawing.Image)
        Me.ButtonLast.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonLast.Location = New System.Drawing.Point(888, 152)
        Me.ButtonLast.Name = "ButtonLast"
        Me.ButtonLast.Size = New System.Drawing.Size(80, 23)
        Me.ButtonLast.TabIndex = 132
        Me.ButtonLast.Text = "Last"
        Me.ButtonLast.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonFirst
        '
        Me.ButtonFirst.Image = CType(resources.GetObject("ButtonFirst.Image"), System.Drawing.Image)
        Me.ButtonFirst.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonFirst.Location = New System.Drawing.Point(800, 152)
        Me.ButtonFirst.Name = "ButtonFirst"
        Me.ButtonFirst.Size = New System.Drawing.Size(88, 23)
        Me.ButtonFirst.TabIndex = 131
        Me.ButtonFirst.Text = "First"
        Me.ButtonFirst.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RecordStatus
        '
        Me.RecordStatus.Location = New System.Drawing.Point(832, 96)
        Me.RecordStatus.Name = "RecordStatus"
        Me.RecordStatus.Size = New System.Drawing.Size(104, 16)
        Me.RecordStatus.TabIndex = 134
        Me.RecordStatus.Text = "1"
        Me.RecordStatus.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ButtonPrevious
        '
        Me.ButtonPrevious.Image = CType(resources.GetObject("ButtonPrevious.Image"), System.Drawing.Image)
        Me.ButtonPrevious.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonPrevious.Location = New System.Drawing.Point(800, 120)
        Me.ButtonPrevious.Name = "ButtonPrevious"
        Me.ButtonPrevious.Size = New System.Drawing.Size(88, 23)
        Me.ButtonPrevious.TabIndex = 129
        Me.ButtonPrevious.Text = "Previous"
        Me.ButtonPrevious.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ButtonNext
        '
        Me.ButtonNext.Image = CType(resources.GetObject("ButtonNext.Image"), System.Drawing.Image)
        Me.ButtonNext.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonNext.Location = New System.Drawing.Point(888, 120)
        Me.ButtonNext.Name = "ButtonNext"
        Me.ButtonNext.Size = New System.Drawing.Size(80, 23)
        Me.ButtonNext.TabIndex = 130
        Me.ButtonNext.Text = "Next"
        Me.ButtonNext.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PaymentTerms
        '
        Me.PaymentTerms.Location = New System.Drawing.Point(448, 552)
        Me.PaymentTerms.Multiline = True
        Me.PaymentTerms.Name = "PaymentTerms"
        Me.PaymentTerms.ReadOnly = True
        Me.PaymentTerms.Size = New System.Drawing.Size(256, 72)
        Me.PaymentTerms.TabIndex = 135
        Me.PaymentTerms.Text = ""
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(448, 536)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(136, 16)
        Me.Label30.TabIndex = 122
        Me.Label30.Text = "Terms and Conditions"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Features)
        Me.GroupBox2.Controls.Add(Me.Label34)
        Me.GroupBox2.Controls.Add(Me.Feature1)
        Me.GroupBox2.Controls.Add(Me.Feature2)
        Me.GroupBox2.Controls.Add(Me.Feature3)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 304)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(960, 224)
        Me.GroupBox2.TabIndex = 136
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Features"
        '
        'Features
        '
        Me.Features.CheckOnClick = True
        Me.Features.Items.AddRange(New Object() {"ABS", "Adjustable Pedals", "Adjustable Seat Belts", "Air Conditioning", "Alarm", "Alloy Wheels", "Battery Saver", "Bed Liner", "Bench Seating", "Brake/Park Interlock", "Bucket Seating", "Bug Deflector", "Cargo Net", "Cassette", "CD Changer", "CD Player", "Child Seat Anchor", "Chrome Wheels", "Clock", "Clutch Starter", "Coat Hooks", "Cruise Control", "Driver Air Bag", "Dual Air Bag", "DVD", "Extra Cab", "Fog Lights", "Heated Seats", "Infinity Speakers", "Intermittent Wipers", "Leather", "Leather Steering Wheel", "Luxury Group", "Memory System", "Moon Roof", "Navigation", "Overhead Console", "Power Brakes", "Power Drive Door", "Power Driver Seat", "Power Liftgate", "Power Locks", "Power Mirrors", "Power Passenger Door", "Power Passenger Seat", "Power Steering", "Power Windows", "Rear Air Conditioning", "Rear Wiper", "Remote Keyless", "Remote Starter", "14"" Rims", "15"" Rims", "16"" Rims", "17"" Rims", "Roof Rack", "Running Boards", "Sentry Key Immobolizer", "Side Air Bags", "Spoiler", "Sun Roof", "Theft Deterrent", "Tilt Steering", "Tinted Windows", "Tow Package", "Traction Control", "Upgraded Sound"})
        Me.Features.Location = New System.Drawing.Point(8, 24)
        Me.Features.MultiColumn = True
        Me.Features.Name = "Features"
        Me.Features.Size = New System.Drawing.Size(728, 184)
        Me.Features.TabIndex = 24
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(784, 24)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(104, 16)
        Me.Label34.TabIndex = 140
        Me.Label34.Text = "Additional Features"
        '
        'Feature1
        '
        Me.Feature1.Location = New System.Drawing.Point(744, 48)
        Me.Feature1.MaxLength = 50
        Me.Feature1.Name = "Feature1"
        Me.Feature1.Size = New System.Drawing.Size(200, 20)
        Me.Feature1.TabIndex = 137
        Me.Feature1.Text = ""
        '
        'Feature2
        '
        Me.Feature2.Location = New System.Drawing.Point(744, 74)
        Me.Feature2.MaxLength = 50
        Me.Feature2.Name = "Feature2"
        Me.Feature2.Size = New System.Drawing.Size(200, 20)
        Me.Feature2.TabIndex = 138
        Me.Feature2.Text = ""
        '
        'Feature3
        '
        Me.Feature3.Location = New System.Drawing.Point(744, 98)
        Me.Feature3.MaxLength = 50
        Me.Feature3.Name = "Feature3"
        Me.Feature3.Size = New System.Drawing.Size(200, 20)
        Me.Feature3.TabIndex = 139
        Me.Feature3.Text = ""
        '
        'Demo
        '
        Me.Demo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Demo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Demo.Location = New System.Drawing.Point(640, 16)
        Me.Demo.Name = "Demo"
        Me.Demo.Size = New System.Drawing.Size(120, 24)
        Me.Demo.TabIndex = 141
        Me.Demo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Sold
        '
        Me.Sold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sold.ForeColor = System.Drawing.Color.Magenta
        Me.Sold.Location = New System.Drawing.Point(576, 16)
        Me.Sold.Name = "Sold"
        Me.Sold.Size = New System.Drawing.Size(112, 24)
        Me.Sold.TabIndex = 142
        Me.Sold.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Title
        '
        Me.Title.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Title.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Title.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Title.Location = New System.Drawing.Point(528, 40)
        Me.Title.Name = "Title"
        Me.Title.Size = New System.Drawing.Size(248, 32)
        Me.Title.TabIndex = 143
        Me.Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonPrevImage
        '
        Me.ButtonPrevImage.Location = New System.Drawing.Point(568, 248)
        Me.ButtonPrevImage.Name = "ButtonPrevImage"
        Me.ButtonPrevImage.Size = New System.Drawing.Size(88, 18)
        Me.ButtonPrevImage.TabIndex = 144
        Me.ButtonPrevImage.Text = "< Prev. Image"
        '
        'ButtonNextImage
        '
        Me.ButtonNextImage.Location = New System.Drawing.Point(656, 248)
        Me.ButtonNextImage.Name = "ButtonNextImage"
        Me.ButtonNextImage.Size = New System.Drawing.Size(88, 18)
        Me.ButtonNextImage.TabIndex = 144
        Me.ButtonNextImage.Text = "Next Image >"
        '
        'DetailView
        '
        Me.AcceptButton = Me.ButtonNext
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.ButtonClose
        Me.ClientSize = New System.Drawing.Size(992, 638)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Sold)
        Me.Controls.Add(Me.Title)
        Me.Controls.Add(Me.Demo)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.PaymentTerms)
        Me.Controls.Add(Me.Comments)
        Me.Controls.Add(Me.Description)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.ButtonLast)
        Me.Controls.Add(Me.ButtonFirst)
        Me.Controls.Add(Me.RecordStatus)
        Me.Controls.Add(Me.ButtonPrevious)
        Me.Controls.Add(Me.ButtonNext)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.CarID)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.ButtonNextImage)
        Me.Controls.Add(Me.ButtonPrevImage)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "DetailView"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ElraVex - View Details"
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
