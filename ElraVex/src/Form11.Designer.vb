<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form11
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
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents email As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents phone As System.Windows.Forms.TextBox
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents dealerName As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents terms As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents fax As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Address As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CityTown As System.Windows.Forms.TextBox
    Friend WithEvents PostalCode As System.Windows.Forms.TextBox
    Friend WithEvents Province As System.Windows.Forms.TextBox
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form11))
        Me.Label4 = New System.Windows.Forms.Label
        Me.email = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.phone = New System.Windows.Forms.TextBox
        Me.ButtonCancel = New System.Windows.Forms.Button
        Me.ButtonSave = New System.Windows.Forms.Button
        Me.dealerName = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.terms = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.fax = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Address = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.CityTown = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.PostalCode = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Province = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(24, 224)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 24)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "Email"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'email
        '
        Me.email.Location = New System.Drawing.Point(96, 224)
        Me.email.Name = "email"
        Me.email.Size = New System.Drawing.Size(208, 20)
        Me.email.TabIndex = 20
        Me.email.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(24, 160)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 24)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Phone"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(0, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 24)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Dealer Name"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'phone
        '
        Me.phone.Location = New System.Drawing.Point(96, 160)
        Me.phone.Name = "phone"
        Me.phone.Size = New System.Drawing.Size(208, 20)
        Me.phone.TabIndex = 14
        Me.phone.Text = ""
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(224, 384)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.TabIndex = 17
        Me.ButtonCancel.Text = "Cancel"
        '
        'ButtonSave
        '
        Me.ButtonSave.Location = New System.Drawing.Point(96, 384)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.TabIndex = 15
        Me.ButtonSave.Text = "Save"
        '
        'dealerName
        '
        Me.dealerName.Location = New System.Drawing.Point(96, 24)
        Me.dealerName.Name = "dealerName"
        Me.dealerName.Size = New System.Drawing.Size(208, 20)
        Me.dealerName.TabIndex = 12
        Me.dealerName.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 256)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 32)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "Default Terms && Conditions"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'terms
        '
        Me.terms.AcceptsReturn = True
        Me.terms.Location = New System.Drawing.Point(96, 256)
        Me.terms.Multiline = True
        Me.terms.Name = "terms"
        Me.terms.Size = New System.Drawing.Size(208, 112)
        Me.terms.TabIndex = 23
        Me.terms.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(24, 192)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 24)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "Fax"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fax
        '
        Me.fax.Location = New System.Drawing.Point(96, 192)
        Me.fax.Name = "fax"
        Me.fax.Size = New System.Drawing.Size(208, 20)
        Me.fax.TabIndex = 24
        Me.fax.Text = ""
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(0, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 24)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "Address"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Address
        '
        Me.Address.Location = New System.Drawing.Point(96, 56)
        Me.Address.MaxLength = 255
        Me.Address.Name = "Address"
        Me.Address.Size = New System.Drawing.Size(208, 20)
        Me.Address.TabIndex = 26
        Me.Address.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(0, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 24)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "City/Town"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CityTown
        '
        Me.CityTown.Location = New System.Drawing.Point(96, 80)
        Me.CityTown.MaxLength = 255
        Me.CityTown.Name = "CityTown"
        Me.CityTown.Size = New System.Drawing.Size(208, 20)
        Me.CityTown.TabIndex = 28
        Me.CityTown.Text = ""
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(0, 128)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 24)
        Me.Label7.TabIndex = 33
        Me.Label7.Text = "Postal Code"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PostalCode
        '
        Me.PostalCode.Location = New System.Drawing.Point(96, 128)
        Me.PostalCode.MaxLength = 255
        Me.PostalCode.Name = "PostalCode"
        Me.PostalCode.Size = New System.Drawing.Size(208, 20)
        Me.PostalCode.TabIndex = 32
        Me.PostalCode.Text = ""
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(0, 104)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 24)
        Me.Label9.TabIndex = 31
        Me.Label9.Text = "Province"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Province
        '
        Me.Province.Location = New System.Drawing.Point(96, 104)
        Me.Province.MaxLength = 255
        Me.Province.Name = "Province"
        Me.Province.Size = New System.Drawing.Size(208, 20)
        Me.Province.TabIndex = 30
        Me.Province.Text = ""
        '
        'Form11
        '
        Me.AcceptButton = Me.ButtonSave
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(328, 430)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.PostalCode)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Province)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CityTown)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Address)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.fax)
        Me.Controls.Add(Me.terms)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.email)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.phone)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.dealerName)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form11"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Dealer Information"
        Me.ResumeLayout(False)

    End Sub

End Class
