<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddParts
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PartNo As System.Windows.Forms.TextBox
    Friend WithEvents Description As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Model As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents VendorTel As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents UnitCost As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Category As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Notes As System.Windows.Forms.TextBox
    Friend WithEvents Vendor As System.Windows.Forms.ComboBox
    Friend WithEvents Qty As System.Windows.Forms.NumericUpDown
    Friend WithEvents MinQty As System.Windows.Forms.NumericUpDown
    Friend WithEvents Reorder As System.Windows.Forms.NumericUpDown
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents Make As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents BackOrderUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents StockLocation As System.Windows.Forms.TextBox
    Friend WithEvents ButtonAddVendor As System.Windows.Forms.Button
    Friend WithEvents ListPrice As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(AddParts))
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.PartNo = New System.Windows.Forms.TextBox
        Me.Description = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Model = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.VendorTel = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.UnitCost = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Category = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Notes = New System.Windows.Forms.TextBox
        Me.Vendor = New System.Windows.Forms.ComboBox
        Me.Qty = New System.Windows.Forms.NumericUpDown
        Me.MinQty = New System.Windows.Forms.NumericUpDown
        Me.Reorder = New System.Windows.Forms.NumericUpDown
        Me.ButtonSave = New System.Windows.Forms.Button
        Me.ButtonCancel = New System.Windows.Forms.Button
        Me.Make = New System.Windows.Forms.ComboBox
        Me.StockLocation = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.BackOrderUpDown = New System.Windows.Forms.NumericUpDown
        Me.ButtonAddVendor = New System.Windows.Forms.Button
        Me.ListPrice = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        CType(Me.Qty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MinQty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reorder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BackOrderUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(320, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 16)
        Me.Label9.TabIndex = 28
        Me.Label9.Text = "Quantity"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(32, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 24)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "Part #"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PartNo
        '
        Me.PartNo.Location = New System.Drawing.Point(96, 24)
        Me.PartNo.Name = "PartNo"
        Me.PartNo.Size = New System.Drawing.Size(160, 20)
        Me.PartNo.TabIndex = 0
        Me.PartNo.Text = ""
        '
        'Description
        '
        Me.Description.Location = New System.Drawing.Point(96, 51)
        Me.Description.Name = "Description"
        Me.Description.Size = New System.Drawing.Size(160, 20)
        Me.Description.TabIndex = 1
        Me.Description.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 73)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 24)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Category"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 24)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "Description"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 125)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 19)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "Vehicle Make"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 149)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 24)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Vehicle Model"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Model
        '
        Me.Model.Location = New System.Drawing.Point(96, 152)
        Me.Model.Name = "Model"
        Me.Model.Size = New System.Drawing.Size(160, 20)
        Me.Model.TabIndex = 5
        Me.Model.Text = ""
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(40, 182)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 24)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "Vendor"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'VendorTel
        '
        Me.VendorTel.Location = New System.Drawing.Point(96, 208)
        Me.VendorTel.Name = "VendorTel"
        Me.VendorTel.Size = New System.Drawing.Size(160, 20)
        Me.VendorTel.TabIndex = 7
        Me.VendorTel.Text = ""
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(16, 205)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 24)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Vendor Tel"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UnitCost
        '
        Me.UnitCost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UnitCost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnitCost.Location = New System.Drawing.Point(384, 48)
        Me.UnitCost.Name = "UnitCost"
        Me.UnitCost.Size = New System.Drawing.Size(72, 22)
        Me.UnitCost.TabIndex = 9
        Me.UnitCost.Text = "0.00"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(312, 50)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 16)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "Unit Cost $"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(280, 101)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(96, 16)
        Me.Label11.TabIndex = 26
        Me.Label11.Text = "Minimum Quantity"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(296, 125)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 16)
        Me.Label12.TabIndex = 29
        Me.Label12.Text = "Re Order Qty"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Category
        '
        Me.Category.Items.AddRange(New Object() {"Accessories", "Air Condition", "Body", "Brakes", "Electrical", "Exhaust", "Front End", "Hitches", "Mechanical", "Miscellaneous", "No Category", "Oil Change", "Other", "Shocks", "Tire", "Transmission", "Tune Up"})
        Me.Category.Location = New System.Drawing.Point(96, 75)
        Me.Category.Name = "Category"
        Me.Category.Size = New System.Drawing.Size(160, 21)
        Me.Category.Sorted = True
        Me.Category.TabIndex = 2
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(304, 168)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 16)
        Me.Label14.TabIndex = 32
        Me.Label14.Text = "Notes"
        '
        'Notes
        '
        Me.Notes.AcceptsReturn = True
        Me.Notes.Location = New System.Drawing.Point(304, 184)
        Me.Notes.Multiline = True
        Me.Notes.Name = "Notes"
        Me.Notes.Size = New System.Drawing.Size(264, 54)
        Me.Notes.TabIndex = 13
        Me.Notes.Text = ""
        '
        'Vendor
        '
        Me.Vendor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Vendor.Location = New System.Drawing.Point(96, 182)
        Me.Vendor.Name = "Vendor"
        Me.Vendor.Size = New System.Drawing.Size(160, 21)
        Me.Vendor.TabIndex = 6
        '
        'Qty
        '
        Me.Qty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Qty.Location = New System.Drawing.Point(384, 24)
        Me.Qty.Name = "Qty"
        Me.Qty.Size = New System.Drawing.Size(72, 20)
        Me.Qty.TabIndex = 8
        Me.Qty.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'MinQty
        '
        Me.MinQty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MinQty.Location = New System.Drawing.Point(384, 101)
        Me.MinQty.Name = "MinQty"
        Me.MinQty.Size = New System.Drawing.Size(72, 20)
        Me.MinQty.TabIndex = 10
        Me.MinQty.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Reorder
        '
        Me.Reorder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Reorder.Location = New System.Drawing.Point(384, 125)
        Me.Reorder.Name = "Reorder"
        Me.Reorder.Size = New System.Drawing.Size(72, 20)
        Me.Reorder.TabIndex = 11
        Me.Reorder.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ButtonSave
        '
        Me.ButtonSave.Location = New System.Drawing.Point(480, 24)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(88, 24)
        Me.ButtonSave.TabIndex = 14
        Me.ButtonSave.Text = "&Save"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(480, 56)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(88, 24)
        Me.ButtonCancel.TabIndex = 15
        Me.ButtonCancel.Text = "&Cancel"
        '
        'Make
        '
        Me.Make.Items.AddRange(New Object() {"Acura", "Alfa Romeo", "Am General", "AMC", "American Motors", "Amphicar", "Arrow", "Aston Marin", "Asuna", "Auburn", "Audi", "Austin", "Austin Healy", "Avanti", "Beaumont", "Bentley", "BMW", "Borgward", "Bricklin", "Bugatti", "Buick", "Cadillac", "Campagna", "Checker", "Chevrolet", "Chrysler", "Citroen", "Colt", "Dacia", "Daewoo", "Daihatsu", "Daimler", "Datsun", "Delorean", "Desoto", "Detomaso", "Dkw", "Dodge", "Ducati", "Eagle", "Edsel", "Envoy", "Fargo", "Ferrari", "Fait", "Ford", "Ford Truck", "Geo", "Ghia", "GMC", "Harley Davidson", "Hillman", "Hino", "Honda", "Hudson", "Humber", "Hummer", "Hyundai", "Imperial", "Infiniti", "Innocenti", "International", "Isetta", "Iso", "Isuzu", "Jaguar", "Jeep", "Jensen", "Kaiser-Frazer", "Kawasaki", "Kenworth", "Kia", "Lada", "Lamborghini", "Lancia", "Land Rover", "Lexus", "Lincoln", "Lotus", "Mack", "Manic", "Maserati", "Mazda", "Mercedes", "Mercury", "Merkur", "Meteor", "MG", "Mini", "Mitsubishi", "Monarch", "Morgan", "Morris", "Nash", "Nissan", "NSU", "Oldsmobile", "Opel", "Optima", "Packard", "Panoz", "Peterbilt", "Peugeot", "Pinnfarina", "Plymouth", "Pontiac", "Porsche", "Puma", "Renault", "Riley", "Rolls-Royce", "Rover", "Saab", "Saturn", "Seat", "Simca", "Skoda", "Sterling", "Studebaker", "Subaru", "Sunbeam", "Suzuki", "Toyota", "Triumph", "TVR", "Vanguard", "Vauxhall", "Volkswagen", "Volvo", "Western Star", "Wilys", "Wolseley", "Yamaha", "Yugo", "Other"})
        Me.Make.Location = New System.Drawing.Point(96, 125)
        Me.Make.Name = "Make"
        Me.Make.Size = New System.Drawing.Size(160, 21)
        Me.Make.TabIndex = 4
        '
        'StockLocation
        '
        Me.StockLocation.Location = New System.Drawing.Point(96, 100)
        Me.StockLocation.Name = "StockLocation"
        Me.StockLocation.Size = New System.Drawing.Size(160, 20)
        Me.StockLocation.TabIndex = 3
        Me.StockLocation.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 99)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 19)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Stock Location"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(312, 149)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(64, 16)
        Me.Label13.TabIndex = 29
        Me.Label13.Text = "Back Order"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BackOrderUpDown
        '
        Me.BackOrderUpDown.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BackOrderUpDown.Location = New System.Drawing.Point(384, 149)
        Me.BackOrderUpDown.Name = "BackOrderUpDown"
        Me.BackOrderUpDown.Size = New System.Drawing.Size(72, 20)
        Me.BackOrderUpDown.TabIndex = 12
        '
        'ButtonAddVendor
        '
        Me.ButtonAddVendor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAddVendor.Location = New System.Drawing.Point(256, 184)
        Me.ButtonAddVendor.Name = "ButtonAddVendor"
        Me.ButtonAddVendor.Size = New System.Drawing.Size(30, 20)
        Me.ButtonAddVendor.TabIndex = 33
        Me.ButtonAddVendor.Text = "..."
        '
        'ListPrice
        '
        Me.ListPrice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListPrice.Location = New System.Drawing.Point(384, 73)
        Me.ListPrice.Name = "ListPrice"
        Me.ListPrice.Size = New System.Drawing.Size(72, 22)
        Me.ListPrice.TabIndex = 9
        Me.ListPrice.Text = "0.00"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(312, 74)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(64, 16)
        Me.Label15.TabIndex = 27
        Me.Label15.Text = "List Price $"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AddParts
        '
        Me.AcceptButton = Me.ButtonSave
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(592, 254)
        Me.Controls.Add(Me.ButtonAddVendor)
        Me.Controls.Add(Me.Make)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.Qty)
        Me.Controls.Add(Me.Vendor)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Notes)
        Me.Controls.Add(Me.Category)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PartNo)
        Me.Controls.Add(Me.Description)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Model)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.VendorTel)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.UnitCost)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.MinQty)
        Me.Controls.Add(Me.Reorder)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.StockLocation)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.BackOrderUpDown)
        Me.Controls.Add(Me.ListPrice)
        Me.Controls.Add(Me.Label15)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "AddParts"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add Parts To Inventory"
        CType(Me.Qty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MinQty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reorder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BackOrderUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
