Partial Public Class WarrantyOptions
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

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCompany As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxPlan As System.Windows.Forms.ComboBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CheckedListBox1 As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ButtonEdit As System.Windows.Forms.Button
    Friend WithEvents ButtonDelete As System.Windows.Forms.Button
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents TextBoxadditional1 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBoxadditional2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAdditional3 As System.Windows.Forms.TextBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(WarrantyOptions))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBoxCompany = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBoxPlan = New System.Windows.Forms.ComboBox()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.CheckedListBox1 = New System.Windows.Forms.CheckedListBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ButtonEdit = New System.Windows.Forms.Button()
        Me.ButtonDelete = New System.Windows.Forms.Button()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.TextBoxadditional1 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxadditional2 = New System.Windows.Forms.TextBox()
        Me.TextBoxAdditional3 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(24, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Select Company"
        '
        'ComboBoxCompany
        '
        Me.ComboBoxCompany.Location = New System.Drawing.Point(24, 32)
        Me.ComboBoxCompany.Name = "ComboBoxCompany"
        Me.ComboBoxCompany.Size = New System.Drawing.Size(160, 21)
        Me.ComboBoxCompany.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(192, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Select Plan"
        '
        'ComboBoxPlan
        '
        Me.ComboBoxPlan.Location = New System.Drawing.Point(192, 32)
        Me.ComboBoxPlan.Name = "ComboBoxPlan"
        Me.ComboBoxPlan.Size = New System.Drawing.Size(152, 21)
        Me.ComboBoxPlan.TabIndex = 1
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.Location = New System.Drawing.Point(416, 88)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(352, 168)
        Me.ListView1.TabIndex = 6
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Coverage"
        Me.ColumnHeader1.Width = 249
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Cost"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader2.Width = 75
        '
        'CheckedListBox1
        '
        Me.CheckedListBox1.CheckOnClick = True
        Me.CheckedListBox1.ColumnWidth = 190
        Me.CheckedListBox1.Items.AddRange(New Object() {"4x4 or AWD", "ABS Brakes", "Air Bag Electronics", "Air Conditioning System", "Body Hardware", "Body Interior", "Braking System", "Car Rental", "Differential", "Electrical System", "Electronic High Tech", "Emission System", "Engine", "Factory Warranty Extension", "Fluids and Lubricants", "Front/Rear Wheel Drive", "Fuel System", "GPS Navigation System", "Heating System", "Internet Access System", "Phone System", "Power Steering", "Roadside Assistance", "Seals and Gaskets", "Steering System", "Super Charger", "Suspensions", "Towing Allowance", "Transaxle", "Transmission", "Trip Interruption", "Turbo Charger", "TV/Video/Entertainment System"})
        Me.CheckedListBox1.Location = New System.Drawing.Point(24, 88)
        Me.CheckedListBox1.MultiColumn = True
        Me.CheckedListBox1.Name = "CheckedListBox1"
        Me.CheckedListBox1.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.CheckedListBox1.Size = New System.Drawing.Size(384, 259)
        Me.CheckedListBox1.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(24, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "What is Covered"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(416, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(168, 16)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Available Coverage Options"
        '
        'ButtonEdit
        '
        Me.ButtonEdit.Location = New System.Drawing.Point(256, 368)
        Me.ButtonEdit.Name = "ButtonEdit"
        Me.ButtonEdit.Size = New System.Drawing.Size(96, 24)
        Me.ButtonEdit.TabIndex = 7
        Me.ButtonEdit.Text = "Edit"
        '
        'ButtonDelete
        '
        Me.ButtonDelete.Location = New System.Drawing.Point(368, 368)
        Me.ButtonDelete.Name = "ButtonDelete"
        Me.ButtonDelete.Size = New System.Drawing.Size(96, 24)
        Me.ButtonDelete.TabIndex = 8
        Me.ButtonDelete.Text = "Delete"
        '
        'ButtonClose
        '
        Me.ButtonClose.Location = New System.Drawing.Point(480, 368)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(96, 24)
        Me.ButtonClose.TabIndex = 9
        Me.ButtonClose.Text = "Close"
        '
        'TextBoxadditional1
        '
        Me.TextBoxadditional1.Location = New System.Drawing.Point(416, 280)
        Me.TextBoxadditional1.Name = "TextBoxadditional1"
        Me.TextBoxadditional1.Size = New System.Drawing.Size(352, 20)
        Me.TextBoxadditional1.TabIndex = 3
        Me.TextBoxadditional1.Text = ""
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(416, 264)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(136, 16)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Additional Items Covered"
        '
        'TextBoxadditional2
        '
        Me.TextBoxadditional2.Location = New System.Drawing.Point(416, 304)
        Me.TextBoxadditional2.Name = "TextBoxadditional2"
        Me.TextBoxadditional2.Size = New System.Drawing.Size(352, 20)
        Me.TextBoxadditional2.TabIndex = 4
        Me.TextBoxadditional2.Text = ""
        '
        'TextBoxAdditional3
        '
        Me.TextBoxAdditional3.Location = New System.Drawing.Point(416, 328)
        Me.TextBoxAdditional3.Name = "TextBoxAdditional3"
        Me.TextBoxAdditional3.Size = New System.Drawing.Size(352, 20)
        Me.TextBoxAdditional3.TabIndex = 5
        Me.TextBoxAdditional3.Text = ""
        '
        'WarrantyOptions
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(784, 406)
        Me.Controls.Add(Me.TextBoxadditional1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextBoxadditional2)
        Me.Controls.Add(Me.TextBoxAdditional3)
        Me.Controls.Add(Me.ButtonEdit)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CheckedListBox1)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ComboBoxCompany)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboBoxPlan)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ButtonDelete)
        Me.Controls.Add(Me.ButtonClose)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "WarrantyOptions"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Warranty Options"
        Me.ResumeLayout(False)

    End Sub

End Class
