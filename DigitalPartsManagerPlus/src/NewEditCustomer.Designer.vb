Partial Class NewEditCustomer
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents FirstName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LastName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Address As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents City As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Province As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents AreaCode As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents HomePhone As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents WorkPhone As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CellPhone As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents EMail As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Notes As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.FirstName = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.LastName = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Address = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.City = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Province = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.AreaCode = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.HomePhone = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.WorkPhone = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.CellPhone = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.EMail = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Notes = New System.Windows.Forms.TextBox
        Me.ButtonSave = New System.Windows.Forms.Button
        Me.ButtonCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 16)
        Me.Label1.Text = "First Name"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FirstName
        '
        Me.FirstName.Location = New System.Drawing.Point(112, 16)
        Me.FirstName.Name = "FirstName"
        Me.FirstName.Size = New System.Drawing.Size(160, 20)
        Me.FirstName.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 16)
        Me.Label2.Text = "Last Name"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LastName
        '
        Me.LastName.Location = New System.Drawing.Point(112, 40)
        Me.LastName.Name = "LastName"
        Me.LastName.Size = New System.Drawing.Size(160, 20)
        Me.LastName.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 16)
        Me.Label3.Text = "Street Address"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Address
        '
        Me.Address.Location = New System.Drawing.Point(112, 64)
        Me.Address.Name = "Address"
        Me.Address.Size = New System.Drawing.Size(160, 20)
        Me.Address.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 16)
        Me.Label4.Text = "City"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'City
        '
        Me.City.Location = New System.Drawing.Point(112, 88)
        Me.City.Name = "City"
        Me.City.Size = New System.Drawing.Size(160, 20)
        Me.City.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 112)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 16)
        Me.Label5.Text = "Province"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Province
        '
        Me.Province.Location = New System.Drawing.Point(112, 112)
        Me.Province.Name = "Province"
        Me.Province.Size = New System.Drawing.Size(160, 20)
        Me.Province.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 136)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 16)
        Me.Label6.Text = "Postal Code"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AreaCode
        '
        Me.AreaCode.Location = New System.Drawing.Point(112, 136)
        Me.AreaCode.Name = "AreaCode"
        Me.AreaCode.Size = New System.Drawing.Size(160, 20)
        Me.AreaCode.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(288, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 16)
        Me.Label7.Text = "Home Phone"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HomePhone
        '
        Me.HomePhone.Location = New System.Drawing.Point(384, 16)
        Me.HomePhone.Name = "HomePhone"
        Me.HomePhone.Size = New System.Drawing.Size(152, 20)
        Me.HomePhone.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(288, 40)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 16)
        Me.Label8.Text = "Work Phone"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'WorkPhone
        '
        Me.WorkPhone.Location = New System.Drawing.Point(384, 40)
        Me.WorkPhone.Name = "WorkPhone"
        Me.WorkPhone.Size = New System.Drawing.Size(152, 20)
        Me.WorkPhone.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(288, 64)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 16)
        Me.Label9.Text = "Cell Phone"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CellPhone
        '
        Me.CellPhone.Location = New System.Drawing.Point(384, 64)
        Me.CellPhone.Name = "CellPhone"
        Me.CellPhone.Size = New System.Drawing.Size(152, 20)
        Me.CellPhone.TabIndex = 8
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(288, 88)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 16)
        Me.Label10.Text = "E-Mail"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EMail
        '
        Me.EMail.Location = New System.Drawing.Point(384, 88)
        Me.EMail.Name = "EMail"
        Me.EMail.Size = New System.Drawing.Size(152, 20)
        Me.EMail.TabIndex = 9
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(288, 112)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(88, 16)
        Me.Label11.Text = "Notes"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Notes
        '
        Me.Notes.Location = New System.Drawing.Point(384, 112)
        Me.Notes.Multiline = True
        Me.Notes.Name = "Notes"
        Me.Notes.Size = New System.Drawing.Size(152, 44)
        Me.Notes.TabIndex = 10
        '
        'ButtonSave
        '
        Me.ButtonSave.Location = New System.Drawing.Point(352, 176)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(88, 32)
        Me.ButtonSave.TabIndex = 11
        Me.ButtonSave.Text = "&Save"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Location = New System.Drawing.Point(448, 176)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(88, 32)
        Me.ButtonCancel.TabIndex = 12
        Me.ButtonCancel.Text = "&Cancel"
        '
        'NewEditCustomer
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(560, 224)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.FirstName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LastName)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Address)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.City)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Province)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.AreaCode)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.HomePhone)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.WorkPhone)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.CellPhone)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.EMail)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Notes)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.ButtonCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "NewEditCustomer"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "New Customer"
        Me.ResumeLayout(False)

    End Sub

End Class
