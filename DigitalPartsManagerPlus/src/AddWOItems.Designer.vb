Partial Public Class AddWOItems
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Code As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Description As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Qty As System.Windows.Forms.TextBox
    Friend WithEvents UnitPrice As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PartsCost As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ButtonAdd As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents CheckBoxMarkUp As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox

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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(AddWOItems))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Code = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Description = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Qty = New System.Windows.Forms.TextBox
        Me.UnitPrice = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.PartsCost = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.ButtonAdd = New System.Windows.Forms.Button
        Me.ButtonCancel = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.CheckBoxMarkUp = New System.Windows.Forms.CheckBox
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Part #/Code"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Code
        '
        Me.Code.Location = New System.Drawing.Point(112, 24)
        Me.Code.Name = "Code"
        Me.Code.Size = New System.Drawing.Size(160, 20)
        Me.Code.TabIndex = 0
        Me.Code.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(40, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Description"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Description
        '
        Me.Description.Location = New System.Drawing.Point(112, 48)
        Me.Description.Name = "Description"
        Me.Description.Size = New System.Drawing.Size(272, 20)
        Me.Description.TabIndex = 1
        Me.Description.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(72, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 16)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Qty"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Qty
        '
        Me.Qty.Location = New System.Drawing.Point(112, 72)
        Me.Qty.Name = "Qty"
        Me.Qty.Size = New System.Drawing.Size(160, 20)
        Me.Qty.TabIndex = 2
        Me.Qty.Text = ""
        '
        'UnitPrice
        '
        Me.UnitPrice.Location = New System.Drawing.Point(112, 96)
        Me.UnitPrice.Name = "UnitPrice"
        Me.UnitPrice.Size = New System.Drawing.Size(160, 20)
        Me.UnitPrice.TabIndex = 3
        Me.UnitPrice.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(40, 96)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 16)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Unit Cost"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PartsCost
        '
        Me.PartsCost.Enabled = False
        Me.PartsCost.Location = New System.Drawing.Point(112, 120)
        Me.PartsCost.Name = "PartsCost"
        Me.PartsCost.Size = New System.Drawing.Size(160, 20)
        Me.PartsCost.TabIndex = 4
        Me.PartsCost.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 120)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 16)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = " Retail Price "
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ButtonAdd
        '
        Me.ButtonAdd.Location = New System.Drawing.Point(112, 152)
        Me.ButtonAdd.Name = "ButtonAdd"
        Me.ButtonAdd.Size = New System.Drawing.Size(72, 24)
        Me.ButtonAdd.TabIndex = 6
        Me.ButtonAdd.Text = "&Add"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(192, 152)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(80, 24)
        Me.ButtonCancel.TabIndex = 7
        Me.ButtonCancel.Text = "&Cancel"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CheckBoxMarkUp)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.Code)
        Me.GroupBox4.Controls.Add(Me.Description)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.Qty)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.UnitPrice)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.PartsCost)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.ButtonAdd)
        Me.GroupBox4.Controls.Add(Me.ButtonCancel)
        Me.GroupBox4.Location = New System.Drawing.Point(32, 16)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(400, 192)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Parts Details"
        '
        'CheckBoxMarkUp
        '
        Me.CheckBoxMarkUp.Location = New System.Drawing.Point(280, 122)
        Me.CheckBoxMarkUp.Name = "CheckBoxMarkUp"
        Me.CheckBoxMarkUp.Size = New System.Drawing.Size(104, 16)
        Me.CheckBoxMarkUp.TabIndex = 5
        Me.CheckBoxMarkUp.Text = "Do not mark up"
        '
        'AddWOItems
        '
        Me.AcceptButton = Me.ButtonAdd
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(472, 230)
        Me.Controls.Add(Me.GroupBox4)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AddWOItems"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add Work Order Items"
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
