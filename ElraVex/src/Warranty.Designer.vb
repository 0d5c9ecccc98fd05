<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Warranty
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCompany As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxWarranty As System.Windows.Forms.TextBox
    Friend WithEvents WarrantyOptions As System.Windows.Forms.CheckedListBox
    Friend WithEvents ComboBoxwarranty As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxCoverageMonths As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxCoveragekms As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxCost As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ButtonAdd As System.Windows.Forms.Button
    Friend WithEvents TextBoxadditional1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxadditional2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAdditional3 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ButtonAddCoverage As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxZero As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxamt As System.Windows.Forms.TextBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Warranty))
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBoxCompany = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBoxWarranty = New System.Windows.Forms.TextBox
        Me.WarrantyOptions = New System.Windows.Forms.CheckedListBox
        Me.ComboBoxwarranty = New System.Windows.Forms.ComboBox
        Me.ButtonAdd = New System.Windows.Forms.Button
        Me.ComboBoxCoverageMonths = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TextBoxadditional1 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBoxadditional2 = New System.Windows.Forms.TextBox
        Me.TextBoxAdditional3 = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.ButtonAddCoverage = New System.Windows.Forms.Button
        Me.CheckBoxZero = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBoxCost = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.ComboBoxCoveragekms = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBoxamt = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.ButtonSave = New System.Windows.Forms.Button
        Me.ButtonCancel = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Company"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxCompany
        '
        Me.TextBoxCompany.Location = New System.Drawing.Point(16, 40)
        Me.TextBoxCompany.Name = "TextBoxCompany"
        Me.TextBoxCompany.Size = New System.Drawing.Size(352, 20)
        Me.TextBoxCompany.TabIndex = 0
        Me.TextBoxCompany.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Warranty Plan"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxWarranty
        '
        Me.TextBoxWarranty.Location = New System.Drawing.Point(208, 88)
        Me.TextBoxWarranty.Name = "TextBoxWarranty"
        Me.TextBoxWarranty.Size = New System.Drawing.Size(160, 20)
        Me.TextBoxWarranty.TabIndex = 3
        Me.TextBoxWarranty.Text = ""
        Me.TextBoxWarranty.Visible = False
        '
        'WarrantyOptions
        '
        Me.WarrantyOptions.CheckOnClick = True
        Me.WarrantyOptions.ColumnWidth = 150
        Me.WarrantyOptions.Items.AddRange(New Object() {"4x4 or AWD", "ABS Brakes", "Air Bag Electronics", "Air Conditioning System", "Body Hardware", "Body Interior", "Braking System", "Car Rental", "Differential", "Electrical System", "Electronic High Tech", "Emission System", "Engine", "Factory Warranty Extension", "Fluids and Lubricants", "Front/Rear Wheel Drive", "Fuel System", "GPS Navigation System", "Heating System", "Internet Access System", "Phone System", "Power Steering", "Roadside Assistance", "Seals and Gaskets", "Steering System", "Super Charger", "Suspensions", "Towing Allowance", "Transaxle", "Transmission", "Trip Interruption", "Turbo Charger", "TV/Video/Entertainment System"})
        Me.WarrantyOptions.Location = New System.Drawing.Point(16, 24)
        Me.WarrantyOptions.MultiColumn = True
        Me.WarrantyOptions.Name = "WarrantyOptions"
        Me.WarrantyOptions.Size = New System.Drawing.Size(304, 259)
        Me.WarrantyOptions.TabIndex = 0
        '
        'ComboBoxwarranty
        '
        Me.ComboBoxwarranty.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxwarranty.Items.AddRange(New Object() {"Basic", "Bumper to Bumper", "Powertrain", "Supplementary", "Option Plan"})
        Me.ComboBoxwarranty.Location = New System.Drawing.Point(16, 88)
        Me.ComboBoxwarranty.Name = "ComboBoxwarranty"
        Me.ComboBoxwarranty.Size = New System.Drawing.Size(128, 21)
        Me.ComboBoxwarranty.TabIndex = 1
        '
        'ButtonAdd
        '
        Me.ButtonAdd.Location = New System.Drawing.Point(144, 86)
        Me.ButtonAdd.Name = "ButtonAdd"
        Me.ButtonAdd.Size = New System.Drawing.Size(56, 24)
        Me.ButtonAdd.TabIndex = 2
        Me.ButtonAdd.Text = "Add"
        '
        'ComboBoxCoverageMonths
        '
        Me.ComboBoxCoverageMonths.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCoverageMonths.Items.AddRange(New Object() {"3 months", "6 months", "9 months", "12 months", "18 months", "24 months", "30 months", "36 months", "48 months", "60 months"})
        Me.ComboBoxCoverageMonths.Location = New System.Drawing.Point(16, 40)
        Me.ComboBoxCoverageMonths.Name = "ComboBoxCoverageMonths"
        Me.ComboBoxCoverageMonths.Size = New System.Drawing.Size(120, 21)
        Me.ComboBoxCoverageMonths.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBoxadditional1)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.WarrantyOptions)
        Me.GroupBox1.Controls.Add(Me.TextBoxadditional2)
        Me.GroupBox1.Controls.Add(Me.TextBoxAdditional3)
        Me.GroupBox1.Location = New System.Drawing.Point(424, 24)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(336, 392)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "What is Covered"
        '
        'TextBoxadditional1
        '
        Me.TextBoxadditional1.Location = New System.Drawing.Point(16, 312)
        Me.TextBoxadditional1.Name = "TextBoxadditional1"
        Me.TextBoxadditional1.Size = New System.Drawing.Size(304, 20)
        Me.TextBoxadditional1.TabIndex = 1
        Me.TextBoxadditional1.Text = ""
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(16, 296)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(128, 16)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Additional Coverages"
        '
        'TextBoxadditional2
        '
        Me.TextBoxadditional2.Location = New System.Drawing.Point(16, 336)
        Me.TextBoxadditional2.Name = "TextBoxadditional2"
        Me.TextBoxadditional2.Size = New System.Drawing.Size(304, 20)
        Me.TextBoxadditional2.TabIndex = 2
        Me.TextBoxadditional2.Text = ""
        '
        'TextBoxAdditional3
        '
        Me.TextBoxAdditional3.Location = New System.Drawing.Point(16, 360)
        Me.TextBoxAdditional3.Name = "TextBoxAdditional3"
        Me.TextBoxAdditional3.Size = New System.Drawing.Size(304, 20)
        Me.TextBoxAdditional3.TabIndex = 3
        Me.TextBoxAdditional3.Text = ""
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.ListView1)
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Controls.Add(Me.TextBoxCompany)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.TextBoxWarranty)
        Me.GroupBox2.Controls.Add(Me.ComboBoxwarranty)
        Me.GroupBox2.Controls.Add(Me.ButtonAdd)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 24)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(392, 392)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Warranty Option"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 128)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(152, 16)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Warranty Coverage Options"
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.Location = New System.Drawing.Point(16, 144)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(360, 88)
        Me.ListView1.TabIndex = 4
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Coverage"
        Me.ColumnHeader1.Width = 259
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Cost"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader2.Width = 75
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ButtonAddCoverage)
        Me.GroupBox3.Controls.Add(Me.CheckBoxZero)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.TextBoxCost)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.ComboBoxCoverageMonths)
        Me.GroupBox3.Controls.Add(Me.ComboBoxCoveragekms)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.TextBoxamt)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 240)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(360, 136)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Add a coverage option"
        '
        'ButtonAddCoverage
        '
        Me.ButtonAddCoverage.Location = New System.Drawing.Point(248, 86)
        Me.ButtonAddCoverage.Name = "ButtonAddCoverage"
        Me.ButtonAddCoverage.Size = New System.Drawing.Size(80, 24)
        Me.ButtonAddCoverage.TabIndex = 5
        Me.ButtonAddCoverage.Text = "Add"
        '
        'CheckBoxZero
        '
        Me.CheckBoxZero.Location = New System.Drawing.Point(16, 86)
        Me.CheckBoxZero.Name = "CheckBoxZero"
        Me.CheckBoxZero.TabIndex = 3
        Me.CheckBoxZero.Text = "Zero Deductible"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(144, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 16)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Kms"
        '
        'TextBoxCost
        '
        Me.TextBoxCost.Location = New System.Drawing.Point(248, 40)
        Me.TextBoxCost.Name = "TextBoxCost"
        Me.TextBoxCost.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxCost.TabIndex = 2
        Me.TextBoxCost.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(248, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 16)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Cost $"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxCoveragekms
        '
        Me.ComboBoxCoveragekms.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCoveragekms.Items.AddRange(New Object() {"Unlimited kms", "10,000 kms", "12,000 kms", "15,000 kms", "20,000 kms", "24,000 kms", "25,000 kms", "30,000 kms", "35,000 kms", "40,000 kms", "45,000 kms", "50,000 kms", "55,000 kms", "60,000 kms", "65,000 kms", "70,000 kms", "75,000 kms", "80,000 kms", "85,000 kms", "100,000 kms", "105,000 kms"})
        Me.ComboBoxCoveragekms.Location = New System.Drawing.Point(136, 40)
        Me.ComboBoxCoveragekms.Name = "ComboBoxCoveragekms"
        Me.ComboBoxCoveragekms.Size = New System.Drawing.Size(96, 21)
        Me.ComboBoxCoveragekms.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(24, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 16)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Months"
        '
        'TextBoxamt
        '
        Me.TextBoxamt.Enabled = False
        Me.TextBoxamt.Location = New System.Drawing.Point(136, 88)
        Me.TextBoxamt.Name = "TextBoxamt"
        Me.TextBoxamt.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxamt.TabIndex = 4
        Me.TextBoxamt.Text = ""
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(136, 72)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 16)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Cost $"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(16, 72)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 16)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Optional"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonSave
        '
        Me.ButtonSave.Location = New System.Drawing.Point(776, 40)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(80, 32)
        Me.ButtonSave.TabIndex = 2
        Me.ButtonSave.Text = "&Save"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(776, 80)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(80, 32)
        Me.ButtonCancel.TabIndex = 3
        Me.ButtonCancel.Text = "&Cancel"
        '
        'Warranty
        '
        Me.AcceptButton = Me.ButtonSave
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(880, 430)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Warranty"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "New Warranty Option"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
