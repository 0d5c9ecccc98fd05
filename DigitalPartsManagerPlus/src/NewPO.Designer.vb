Partial Public Class NewPO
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ComboVendor As System.Windows.Forms.ComboBox
    Friend WithEvents VendorAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DeliveryAddress As System.Windows.Forms.TextBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonAdd As System.Windows.Forms.Button
    Friend WithEvents ButtonDelete As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Subtotal As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Notes As System.Windows.Forms.TextBox
    Friend WithEvents Tax As System.Windows.Forms.TextBox
    Friend WithEvents Total As System.Windows.Forms.TextBox
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents Shipping As System.Windows.Forms.TextBox
    Friend WithEvents LabelPONumber As System.Windows.Forms.Label
    Friend WithEvents TaxPer As System.Windows.Forms.TextBox
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LabelContact As System.Windows.Forms.TextBox

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(NewPO))
        Me.ComboVendor = New System.Windows.Forms.ComboBox
        Me.VendorAddress = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.DeliveryAddress = New System.Windows.Forms.TextBox
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.LabelContact = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.LabelPONumber = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Subtotal = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.ButtonAdd = New System.Windows.Forms.Button
        Me.ButtonDelete = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.TaxPer = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Tax = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Total = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Shipping = New System.Windows.Forms.TextBox
        Me.ButtonSave = New System.Windows.Forms.Button
        Me.ButtonClose = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.Notes = New System.Windows.Forms.TextBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'ComboVendor
        '
        Me.ComboVendor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboVendor.Location = New System.Drawing.Point(16, 16)
        Me.ComboVendor.Name = "ComboVendor"
        Me.ComboVendor.Size = New System.Drawing.Size(232, 21)
        Me.ComboVendor.TabIndex = 0
        '
        'VendorAddress
        '
        Me.VendorAddress.AcceptsReturn = True
        Me.VendorAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.VendorAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VendorAddress.Location = New System.Drawing.Point(16, 32)
        Me.VendorAddress.Multiline = True
        Me.VendorAddress.Name = "VendorAddress"
        Me.VendorAddress.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.VendorAddress.Size = New System.Drawing.Size(232, 80)
        Me.VendorAddress.TabIndex = 0
        Me.VendorAddress.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Vendor Address"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(376, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 16)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Delivery Address"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DeliveryAddress
        '
        Me.DeliveryAddress.AcceptsReturn = True
        Me.DeliveryAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DeliveryAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeliveryAddress.Location = New System.Drawing.Point(360, 32)
        Me.DeliveryAddress.Multiline = True
        Me.DeliveryAddress.Name = "DeliveryAddress"
        Me.DeliveryAddress.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DeliveryAddress.Size = New System.Drawing.Size(232, 88)
        Me.DeliveryAddress.TabIndex = 2
        Me.DeliveryAddress.Text = ""
        '
        'ListView1
        '
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader6, Me.ColumnHeader5})
        Me.ListView1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView1.FullRowSelect = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(16, 24)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(584, 136)
        Me.ListView1.TabIndex = 0
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Part Number"
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Description"
        Me.ColumnHeader2.Width = 160
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Qty"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 70
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Unit Price $"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader4.Width = 80
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Disc %"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Extended $"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader5.Width = 100
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.LabelContact, Me.DeliveryAddress, Me.Label3, Me.VendorAddress, Me.Label2, Me.Label5})
        Me.GroupBox1.Location = New System.Drawing.Point(24, 64)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(608, 144)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Address Details"
        '
        'LabelContact
        '
        Me.LabelContact.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelContact.Location = New System.Drawing.Point(76, 114)
        Me.LabelContact.Name = "LabelContact"
        Me.LabelContact.Size = New System.Drawing.Size(156, 20)
        Me.LabelContact.TabIndex = 1
        Me.LabelContact.Text = ""
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(19, 116)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 16)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Contact :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.ComboVendor})
        Me.GroupBox2.Location = New System.Drawing.Point(24, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(256, 48)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Select Vendor"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(353, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "PO Number:"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(376, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 16)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "PO Date"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = "MMM dd, yyyy"
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(448, 38)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(176, 20)
        Me.DateTimePicker1.TabIndex = 6
        '
        'LabelPONumber
        '
        Me.LabelPONumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelPONumber.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelPONumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPONumber.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LabelPONumber.Location = New System.Drawing.Point(448, 8)
        Me.LabelPONumber.Name = "LabelPONumber"
        Me.LabelPONumber.Size = New System.Drawing.Size(176, 24)
        Me.LabelPONumber.TabIndex = 8
        Me.LabelPONumber.Text = "0001"
        Me.LabelPONumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.Subtotal, Me.Label6, Me.ButtonAdd, Me.ListView1, Me.ButtonDelete, Me.Label7, Me.TaxPer, Me.Label8, Me.Tax, Me.Label9, Me.Total, Me.Label10, Me.Shipping})
        Me.GroupBox3.Location = New System.Drawing.Point(24, 256)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(616, 272)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Order Details"
        '
        'Subtotal
        '
        Me.Subtotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Subtotal.Location = New System.Drawing.Point(504, 166)
        Me.Subtotal.Name = "Subtotal"
        Me.Subtotal.ReadOnly = True
        Me.Subtotal.Size = New System.Drawing.Size(96, 20)
        Me.Subtotal.TabIndex = 3
        Me.Subtotal.Text = "0.00"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(432, 168)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 16)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Sub Total : $"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ButtonAdd
        '
        Me.ButtonAdd.Location = New System.Drawing.Point(16, 168)
        Me.ButtonAdd.Name = "ButtonAdd"
        Me.ButtonAdd.Size = New System.Drawing.Size(88, 24)
        Me.ButtonAdd.TabIndex = 1
        Me.ButtonAdd.Text = "&Add Item"
        '
        'ButtonDelete
        '
        Me.ButtonDelete.Location = New System.Drawing.Point(120, 168)
        Me.ButtonDelete.Name = "ButtonDelete"
        Me.ButtonDelete.Size = New System.Drawing.Size(88, 24)
        Me.ButtonDelete.TabIndex = 2
        Me.ButtonDelete.Text = "&Delete Item"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(376, 190)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 16)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Tax %:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TaxPer
        '
        Me.TaxPer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TaxPer.Location = New System.Drawing.Point(421, 189)
        Me.TaxPer.Name = "TaxPer"
        Me.TaxPer.Size = New System.Drawing.Size(43, 20)
        Me.TaxPer.TabIndex = 4
        Me.TaxPer.Text = "14.0"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(464, 190)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 16)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Tax : $"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Tax
        '
        Me.Tax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tax.Location = New System.Drawing.Point(504, 187)
        Me.Tax.Name = "Tax"
        Me.Tax.ReadOnly = True
        Me.Tax.Size = New System.Drawing.Size(96, 20)
        Me.Tax.TabIndex = 5
        Me.Tax.Text = "0.00"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(351, 242)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 16)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "Total : $"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Total
        '
        Me.Total.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Total.Location = New System.Drawing.Point(424, 240)
        Me.Total.Name = "Total"
        Me.Total.Size = New System.Drawing.Size(176, 22)
        Me.Total.TabIndex = 7
        Me.Total.Text = "0.00"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(432, 210)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 16)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "Shipping : $"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Shipping
        '
        Me.Shipping.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shipping.Location = New System.Drawing.Point(504, 208)
        Me.Shipping.Name = "Shipping"
        Me.Shipping.Size = New System.Drawing.Size(96, 20)
        Me.Shipping.TabIndex = 6
        Me.Shipping.Text = "0.00"
        '
        'ButtonSave
        '
        Me.ButtonSave.Location = New System.Drawing.Point(656, 72)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(96, 24)
        Me.ButtonSave.TabIndex = 4
        Me.ButtonSave.Text = "&Save"
        '
        'ButtonClose
        '
        Me.ButtonClose.Location = New System.Drawing.Point(656, 104)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(96, 24)
        Me.ButtonClose.TabIndex = 5
        Me.ButtonClose.Text = "&Close"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(40, 213)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 14)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "Notes"
        '
        'Notes
        '
        Me.Notes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Notes.Location = New System.Drawing.Point(40, 229)
        Me.Notes.Name = "Notes"
        Me.Notes.Size = New System.Drawing.Size(576, 20)
        Me.Notes.TabIndex = 2
        Me.Notes.Text = ""
        '
        'NewPO
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(768, 534)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Notes, Me.Label11, Me.ButtonSave, Me.GroupBox3, Me.LabelPONumber, Me.DateTimePicker1, Me.Label1, Me.GroupBox2, Me.GroupBox1, Me.Label4, Me.ButtonClose})
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "NewPO"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "New Purchase Order"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
