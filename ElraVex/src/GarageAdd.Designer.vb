Partial Public Class GarageAdd
    Inherits System.Windows.Forms.Form

    Friend WithEvents VehicleInfo As System.Windows.Forms.GroupBox
    Friend WithEvents Model As System.Windows.Forms.Label
    Friend WithEvents Year As System.Windows.Forms.Label
    Friend WithEvents Make As System.Windows.Forms.Label
    Friend WithEvents Stock As System.Windows.Forms.Label
    Friend WithEvents VIN As System.Windows.Forms.Label
    Friend WithEvents sdf As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Address As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents labelInvDate As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents buttonCancel As System.Windows.Forms.Button
    Friend WithEvents buttonSave As System.Windows.Forms.Button
    Friend WithEvents Odometer As System.Windows.Forms.Label
    Friend WithEvents textAddress As System.Windows.Forms.TextBox
    Friend WithEvents Colour As System.Windows.Forms.Label
    Friend WithEvents Commission As System.Windows.Forms.RadioButton
    Friend WithEvents Resale As System.Windows.Forms.RadioButton
    Friend WithEvents textName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Notes As System.Windows.Forms.TextBox

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(GarageAdd))
        Me.VehicleInfo = New System.Windows.Forms.GroupBox
        Me.Notes = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.labelInvDate = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Commission = New System.Windows.Forms.RadioButton
        Me.Resale = New System.Windows.Forms.RadioButton
        Me.Colour = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.buttonCancel = New System.Windows.Forms.Button
        Me.buttonSave = New System.Windows.Forms.Button
        Me.Model = New System.Windows.Forms.Label
        Me.Year = New System.Windows.Forms.Label
        Me.Make = New System.Windows.Forms.Label
        Me.Odometer = New System.Windows.Forms.Label
        Me.Stock = New System.Windows.Forms.Label
        Me.VIN = New System.Windows.Forms.Label
        Me.sdf = New System.Windows.Forms.GroupBox
        Me.textName = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Address = New System.Windows.Forms.Label
        Me.textAddress = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.VehicleInfo.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.sdf.SuspendLayout()
        Me.SuspendLayout()
        '
        'VehicleInfo
        '
        Me.VehicleInfo.Controls.Add(Me.Notes)
        Me.VehicleInfo.Controls.Add(Me.Label1)
        Me.VehicleInfo.Controls.Add(Me.labelInvDate)
        Me.VehicleInfo.Controls.Add(Me.Label10)
        Me.VehicleInfo.Controls.Add(Me.Panel1)
        Me.VehicleInfo.Controls.Add(Me.Colour)
        Me.VehicleInfo.Controls.Add(Me.Label7)
        Me.VehicleInfo.Controls.Add(Me.buttonCancel)
        Me.VehicleInfo.Controls.Add(Me.buttonSave)
        Me.VehicleInfo.Controls.Add(Me.Model)
        Me.VehicleInfo.Controls.Add(Me.Year)
        Me.VehicleInfo.Controls.Add(Me.Make)
        Me.VehicleInfo.Controls.Add(Me.Odometer)
        Me.VehicleInfo.Controls.Add(Me.Stock)
        Me.VehicleInfo.Controls.Add(Me.VIN)
        Me.VehicleInfo.Controls.Add(Me.sdf)
        Me.VehicleInfo.Controls.Add(Me.Label39)
        Me.VehicleInfo.Controls.Add(Me.Label6)
        Me.VehicleInfo.Controls.Add(Me.Label5)
        Me.VehicleInfo.Controls.Add(Me.Label4)
        Me.VehicleInfo.Controls.Add(Me.Label3)
        Me.VehicleInfo.Controls.Add(Me.Label2)
        Me.VehicleInfo.Location = New System.Drawing.Point(16, 16)
        Me.VehicleInfo.Name = "VehicleInfo"
        Me.VehicleInfo.Size = New System.Drawing.Size(576, 344)
        Me.VehicleInfo.TabIndex = 0
        Me.VehicleInfo.TabStop = False
        Me.VehicleInfo.Text = "Used Vehicle Information"
        '
        'Notes
        '
        Me.Notes.AcceptsReturn = True
        Me.Notes.Location = New System.Drawing.Point(16, 264)
        Me.Notes.MaxLength = 0
        Me.Notes.Multiline = True
        Me.Notes.Name = "Notes"
        Me.Notes.Size = New System.Drawing.Size(496, 60)
        Me.Notes.TabIndex = 1
        Me.Notes.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(32, 248)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 16)
        Me.Label1.TabIndex = 117
        Me.Label1.Text = "Notes"
        '
        'labelInvDate
        '
        Me.labelInvDate.BackColor = System.Drawing.SystemColors.Window
        Me.labelInvDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.labelInvDate.Location = New System.Drawing.Point(256, 136)
        Me.labelInvDate.Name = "labelInvDate"
        Me.labelInvDate.Size = New System.Drawing.Size(152, 20)
        Me.labelInvDate.TabIndex = 11
        Me.labelInvDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(256, 120)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(136, 16)
        Me.Label10.TabIndex = 114
        Me.Label10.Text = "Date Added To Inventory"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Commission)
        Me.Panel1.Controls.Add(Me.Resale)
        Me.Panel1.Location = New System.Drawing.Point(416, 120)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(104, 48)
        Me.Panel1.TabIndex = 12
        '
        'Commission
        '
        Me.Commission.Location = New System.Drawing.Point(8, 20)
        Me.Commission.Name = "Commission"
        Me.Commission.Size = New System.Drawing.Size(96, 24)
        Me.Commission.TabIndex = 1
        Me.Commission.Text = "Consignment"
        '
        'Resale
        '
        Me.Resale.Checked = True
        Me.Resale.Location = New System.Drawing.Point(8, 8)
        Me.Resale.Name = "Resale"
        Me.Resale.Size = New System.Drawing.Size(88, 16)
        Me.Resale.TabIndex = 0
        Me.Resale.TabStop = True
        Me.Resale.Text = "Re-sale"
        '
        'Colour
        '
        Me.Colour.BackColor = System.Drawing.SystemColors.Window
        Me.Colour.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Colour.Location = New System.Drawing.Point(312, 37)
        Me.Colour.Name = "Colour"
        Me.Colour.Size = New System.Drawing.Size(96, 20)
        Me.Colour.TabIndex = 6
        Me.Colour.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(320, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 16)
        Me.Label7.TabIndex = 111
        Me.Label7.Text = "Colour"
        '
        'buttonCancel
        '
        Me.buttonCancel.Location = New System.Drawing.Point(448, 56)
        Me.buttonCancel.Name = "buttonCancel"
        Me.buttonCancel.Size = New System.Drawing.Size(88, 23)
        Me.buttonCancel.TabIndex = 3
        Me.buttonCancel.Text = "Ca&ncel"
        '
        'buttonSave
        '
        Me.buttonSave.Location = New System.Drawing.Point(448, 24)
        Me.buttonSave.Name = "buttonSave"
        Me.buttonSave.Size = New System.Drawing.Size(88, 23)
        Me.buttonSave.TabIndex = 2
        Me.buttonSave.Text = "&Save"
        '
        'Model
        '
        Me.Model.BackColor = System.Drawing.SystemColors.Window
        Me.Model.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Model.Location = New System.Drawing.Point(176, 88)
        Me.Model.Name = "Model"
        Me.Model.Size = New System.Drawing.Size(128, 20)
        Me.Model.TabIndex = 8
        Me.Model.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Year
        '
        Me.Year.BackColor = System.Drawing.SystemColors.Window
        Me.Year.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Year.Location = New System.Drawing.Point(312, 88)
        Me.Year.Name = "Year"
        Me.Year.Size = New System.Drawing.Size(96, 20)
        Me.Year.TabIndex = 9
        Me.Year.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Make
        '
        Me.Make.BackColor = System.Drawing.SystemColors.Window
        Me.Make.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Make.Location = New System.Drawing.Point(16, 88)
        Me.Make.Name = "Make"
        Me.Make.Size = New System.Drawing.Size(152, 20)
        Me.Make.TabIndex = 7
        Me.Make.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Odometer
        '
        Me.Odometer.BackColor = System.Drawing.SystemColors.Window
        Me.Odometer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Odometer.Location = New System.Drawing.Point(176, 40)
        Me.Odometer.Name = "Odometer"
        Me.Odometer.Size = New System.Drawing.Size(128, 20)
        Me.Odometer.TabIndex = 5
        Me.Odometer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stock
        '
        Me.Stock.BackColor = System.Drawing.SystemColors.Window
        Me.Stock.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Stock.Location = New System.Drawing.Point(16, 40)
        Me.Stock.Name = "Stock"
        Me.Stock.Size = New System.Drawing.Size(152, 20)
        Me.Stock.TabIndex = 4
        Me.Stock.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VIN
        '
        Me.VIN.BackColor = System.Drawing.SystemColors.Window
        Me.VIN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.VIN.Location = New System.Drawing.Point(16, 136)
        Me.VIN.Name = "VIN"
        Me.VIN.Size = New System.Drawing.Size(216, 20)
        Me.VIN.TabIndex = 10
        Me.VIN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sdf
        '
        Me.sdf.Controls.Add(Me.textName)
        Me.sdf.Controls.Add(Me.Label9)
        Me.sdf.Controls.Add(Me.Address)
        Me.sdf.Controls.Add(Me.textAddress)
        Me.sdf.Location = New System.Drawing.Point(16, 168)
        Me.sdf.Name = "sdf"
        Me.sdf.Size = New System.Drawing.Size(488, 72)
        Me.sdf.TabIndex = 0
        Me.sdf.TabStop = False
        Me.sdf.Text = "Purchased From - Registered Owner"
        '
        'textName
        '
        Me.textName.Location = New System.Drawing.Point(16, 40)
        Me.textName.MaxLength = 255
        Me.textName.Name = "textName"
        Me.textName.Size = New System.Drawing.Size(152, 20)
        Me.textName.TabIndex = 0
        Me.textName.Text = ""
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(32, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 16)
        Me.Label9.TabIndex = 69
        Me.Label9.Text = "Name"
        '
        'Address
        '
        Me.Address.Location = New System.Drawing.Point(192, 24)
        Me.Address.Name = "Address"
        Me.Address.Size = New System.Drawing.Size(136, 16)
        Me.Address.TabIndex = 70
        Me.Address.Text = "Address"
        '
        'textAddress
        '
        Me.textAddress.Location = New System.Drawing.Point(176, 40)
        Me.textAddress.MaxLength = 255
        Me.textAddress.Name = "textAddress"
        Me.textAddress.Size = New System.Drawing.Size(296, 20)
        Me.textAddress.TabIndex = 1
        Me.textAddress.Text = ""
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(192, 24)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(64, 16)
        Me.Label39.TabIndex = 57
        Me.Label39.Text = "Odometer"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(320, 72)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 16)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "Year"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(192, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 16)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Model"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(32, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 16)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Make"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(32, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(168, 16)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Stock Number"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(32, 120)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(168, 16)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "VIN Number"
        '
        'GarageAdd
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(616, 374)
        Me.ControlBox = False
        Me.Controls.Add(Me.VehicleInfo)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "GarageAdd"
        Me.ShowInTaskbar = False
        Me.Text = "ElraVex  - Garage Add"
        Me.VehicleInfo.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.sdf.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
