Partial Class NewWorkOrder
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
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ButtonNewCust As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Vin As System.Windows.Forms.TextBox
    Friend WithEvents Stock As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSearch2 As System.Windows.Forms.Button

    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ButtonCreateWO As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ButtonNewVehicle As System.Windows.Forms.Button
    Friend WithEvents GroupBoxCustomer As System.Windows.Forms.GroupBox
    Friend WithEvents RadioExternal As System.Windows.Forms.RadioButton
    Friend WithEvents RadioInternal As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBoxVehicle As System.Windows.Forms.GroupBox
    Friend WithEvents ListViewVehicles As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListViewCustomers As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(NewWorkOrder))
        Me.ButtonSearch = New System.Windows.Forms.Button
        Me.GroupBoxCustomer = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.LName = New System.Windows.Forms.TextBox
        Me.HPhone = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RadioInternal = New System.Windows.Forms.RadioButton
        Me.RadioExternal = New System.Windows.Forms.RadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBoxVehicle = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Vin = New System.Windows.Forms.TextBox
        Me.Stock = New System.Windows.Forms.TextBox
        Me.ButtonSearch2 = New System.Windows.Forms.Button
        Me.ButtonNewCust = New System.Windows.Forms.Button
        Me.ButtonNewVehicle = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.ListViewVehicles = New System.Windows.Forms.ListView
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.Label6 = New System.Windows.Forms.Label
        Me.ButtonCreateWO = New System.Windows.Forms.Button
        Me.ButtonCancel = New System.Windows.Forms.Button
        Me.ListViewCustomers = New System.Windows.Forms.ListView
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.GroupBoxCustomer.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBoxVehicle.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonSearch
        '
        Me.ButtonSearch.Location = New System.Drawing.Point(16, 112)
        Me.ButtonSearch.Name = "ButtonSearch"
        Me.ButtonSearch.Size = New System.Drawing.Size(72, 32)
        Me.ButtonSearch.TabIndex = 2
        Me.ButtonSearch.Text = "&Search"
        '
        'GroupBoxCustomer
        '
        Me.GroupBoxCustomer.Controls.Add(Me.Label3)
        Me.GroupBoxCustomer.Controls.Add(Me.Label2)
        Me.GroupBoxCustomer.Controls.Add(Me.LName)
        Me.GroupBoxCustomer.Controls.Add(Me.HPhone)
        Me.GroupBoxCustomer.Controls.Add(Me.ButtonSearch)
        Me.GroupBoxCustomer.Location = New System.Drawing.Point(12, 16)
        Me.GroupBoxCustomer.Name = "GroupBoxCustomer"
        Me.GroupBoxCustomer.Size = New System.Drawing.Size(136, 152)
        Me.GroupBoxCustomer.TabIndex = 0
        Me.GroupBoxCustomer.TabStop = False
        Me.GroupBoxCustomer.Text = "Search Customer"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 24)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Home Phone # (000-000-0000)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Last Name"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LName
        '
        Me.LName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LName.Location = New System.Drawing.Point(16, 40)
        Me.LName.Name = "LName"
        Me.LName.Size = New System.Drawing.Size(104, 20)
        Me.LName.TabIndex = 0
        Me.LName.Text = ""
        '
        'HPhone
        '
        Me.HPhone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HPhone.Location = New System.Drawing.Point(16, 88)
        Me.HPhone.Name = "HPhone"
        Me.HPhone.Size = New System.Drawing.Size(104, 20)
        Me.HPhone.TabIndex = 1
        Me.HPhone.Text = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioInternal)
        Me.GroupBox1.Controls.Add(Me.RadioExternal)
        Me.GroupBox1.Location = New System.Drawing.Point(24, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(136, 80)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Work Order Type"
        '
        'RadioInternal
        '
        Me.RadioInternal.Location = New System.Drawing.Point(16, 48)
        Me.RadioInternal.Name = "RadioInternal"
        Me.RadioInternal.Size = New System.Drawing.Size(112, 24)
        Me.RadioInternal.TabIndex = 1
        Me.RadioInternal.Text = "Inventory Vehicle"
        '
        'RadioExternal
        '
        Me.RadioExternal.Checked = True
        Me.RadioExternal.Location = New System.Drawing.Point(16, 24)
        Me.RadioExternal.Name = "RadioExternal"
        Me.RadioExternal.Size = New System.Drawing.Size(96, 24)
        Me.RadioExternal.TabIndex = 0
        Me.RadioExternal.TabStop = True
        Me.RadioExternal.Text = "External Client"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBoxCustomer)
        Me.Panel1.Controls.Add(Me.GroupBoxVehicle)
        Me.Panel1.Location = New System.Drawing.Point(8, 104)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(160, 192)
        Me.Panel1.TabIndex = 1
        '
        'GroupBoxVehicle
        '
        Me.GroupBoxVehicle.Controls.Add(Me.Label1)
        Me.GroupBoxVehicle.Controls.Add(Me.Label4)
        Me.GroupBoxVehicle.Controls.Add(Me.Vin)
        Me.GroupBoxVehicle.Controls.Add(Me.Stock)
        Me.GroupBoxVehicle.Controls.Add(Me.ButtonSearch2)
        Me.GroupBoxVehicle.Location = New System.Drawing.Point(12, 16)
        Me.GroupBoxVehicle.Name = "GroupBoxVehicle"
        Me.GroupBoxVehicle.Size = New System.Drawing.Size(136, 152)
        Me.GroupBoxVehicle.TabIndex = 3
        Me.GroupBoxVehicle.TabStop = False
        Me.GroupBoxVehicle.Text = "Search Vehicle"
        Me.GroupBoxVehicle.Visible = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Stock #"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 16)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "VIN #"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Vin
        '
        Me.Vin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Vin.Location = New System.Drawing.Point(16, 40)
        Me.Vin.Name = "Vin"
        Me.Vin.Size = New System.Drawing.Size(104, 20)
        Me.Vin.TabIndex = 1
        Me.Vin.Text = ""
        '
        'Stock
        '
        Me.Stock.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Stock.Location = New System.Drawing.Point(16, 80)
        Me.Stock.Name = "Stock"
        Me.Stock.Size = New System.Drawing.Size(104, 20)
        Me.Stock.TabIndex = 2
        Me.Stock.Text = ""
        '
        'ButtonSearch2
        '
        Me.ButtonSearch2.Location = New System.Drawing.Point(16, 104)
        Me.ButtonSearch2.Name = "ButtonSearch2"
        Me.ButtonSearch2.Size = New System.Drawing.Size(72, 32)
        Me.ButtonSearch2.TabIndex = 5
        Me.ButtonSearch2.Text = "&Search"
        '
        'ButtonNewCust
        '
        Me.ButtonNewCust.Location = New System.Drawing.Point(600, 136)
        Me.ButtonNewCust.Name = "ButtonNewCust"
        Me.ButtonNewCust.Size = New System.Drawing.Size(88, 24)
        Me.ButtonNewCust.TabIndex = 3
        Me.ButtonNewCust.Text = "New Customer"
        '
        'ButtonNewVehicle
        '
        Me.ButtonNewVehicle.Location = New System.Drawing.Point(600, 280)
        Me.ButtonNewVehicle.Name = "ButtonNewVehicle"
        Me.ButtonNewVehicle.Size = New System.Drawing.Size(88, 24)
        Me.ButtonNewVehicle.TabIndex = 5
        Me.ButtonNewVehicle.Text = "New Vehicle"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(192, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 16)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Customer info"
        '
        'ListViewVehicles
        '
        Me.ListViewVehicles.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewVehicles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader9, Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.ListViewVehicles.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewVehicles.FullRowSelect = True
        Me.ListViewVehicles.GridLines = True
        Me.ListViewVehicles.HideSelection = False
        Me.ListViewVehicles.Location = New System.Drawing.Point(192, 176)
        Me.ListViewVehicles.MultiSelect = False
        Me.ListViewVehicles.Name = "ListViewVehicles"
        Me.ListViewVehicles.Size = New System.Drawing.Size(496, 96)
        Me.ListViewVehicles.TabIndex = 4
        Me.ListViewVehicles.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "ID"
        Me.ColumnHeader9.Width = 0
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Year"
        Me.ColumnHeader1.Width = 86
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Make & Model"
        Me.ColumnHeader2.Width = 164
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Colour"
        Me.ColumnHeader3.Width = 93
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "VIN Number"
        Me.ColumnHeader4.Width = 130
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(192, 160)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 16)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Vehicle info"
        '
        'ButtonCreateWO
        '
        Me.ButtonCreateWO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCreateWO.Location = New System.Drawing.Point(280, 304)
        Me.ButtonCreateWO.Name = "ButtonCreateWO"
        Me.ButtonCreateWO.Size = New System.Drawing.Size(96, 40)
        Me.ButtonCreateWO.TabIndex = 6
        Me.ButtonCreateWO.Text = "Create &Order"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCancel.Location = New System.Drawing.Point(392, 304)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(96, 40)
        Me.ButtonCancel.TabIndex = 7
        Me.ButtonCancel.Text = "&Cancel"
        '
        'ListViewCustomers
        '
        Me.ListViewCustomers.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewCustomers.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader8, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader10, Me.ColumnHeader11})
        Me.ListViewCustomers.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewCustomers.FullRowSelect = True
        Me.ListViewCustomers.GridLines = True
        Me.ListViewCustomers.HideSelection = False
        Me.ListViewCustomers.Location = New System.Drawing.Point(192, 32)
        Me.ListViewCustomers.MultiSelect = False
        Me.ListViewCustomers.Name = "ListViewCustomers"
        Me.ListViewCustomers.Size = New System.Drawing.Size(496, 96)
        Me.ListViewCustomers.TabIndex = 2
        Me.ListViewCustomers.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "ID"
        Me.ColumnHeader8.Width = 0
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "First Name"
        Me.ColumnHeader5.Width = 79
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Last Name"
        Me.ColumnHeader6.Width = 77
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Address"
        Me.ColumnHeader7.Width = 152
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Area Code"
        Me.ColumnHeader10.Width = 75
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Home Phone"
        Me.ColumnHeader11.Width = 90
        '
        'NewWorkOrder
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(712, 358)
        Me.Controls.Add(Me.ListViewCustomers)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonCreateWO)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.ListViewVehicles)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ButtonNewCust)
        Me.Controls.Add(Me.ButtonNewVehicle)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "NewWorkOrder"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ElraVex - New Work Order"
        Me.GroupBoxCustomer.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBoxVehicle.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents HPhone As System.Windows.Forms.TextBox
    Friend WithEvents LName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ButtonSearch As System.Windows.Forms.Button

End Class
