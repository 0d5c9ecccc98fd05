<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExpenseEdit
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    Friend WithEvents sdf As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents expDesc As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Month As System.Windows.Forms.ComboBox
    Friend WithEvents Day As System.Windows.Forms.ComboBox
    Friend WithEvents Yr As System.Windows.Forms.ComboBox
    Friend WithEvents LabourPrevRecorded As System.Windows.Forms.CheckBox
    Friend WithEvents PartsPrevRecorded As System.Windows.Forms.CheckBox
    Friend WithEvents LabourCostField As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Invoice As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PartsCostField As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PO As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents GSTTaxable As System.Windows.Forms.CheckBox
    Friend WithEvents PSTTaxable As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents OtherCostField As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ExpenseEdit))
        Me.sdf = New System.Windows.Forms.GroupBox
        Me.GSTTaxable = New System.Windows.Forms.CheckBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.expDesc = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Month = New System.Windows.Forms.ComboBox
        Me.Day = New System.Windows.Forms.ComboBox
        Me.Yr = New System.Windows.Forms.ComboBox
        Me.LabourPrevRecorded = New System.Windows.Forms.CheckBox
        Me.PartsPrevRecorded = New System.Windows.Forms.CheckBox
        Me.LabourCostField = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Invoice = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.PartsCostField = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.PO = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.PSTTaxable = New System.Windows.Forms.CheckBox
        Me.ButtonSave = New System.Windows.Forms.Button
        Me.ButtonClose = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.OtherCostField = New System.Windows.Forms.TextBox
        Me.sdf.SuspendLayout()
        Me.SuspendLayout()
        '
        'sdf
        '
        Me.sdf.Controls.Add(Me.GSTTaxable)
        Me.sdf.Controls.Add(Me.Label10)
        Me.sdf.Controls.Add(Me.expDesc)
        Me.sdf.Controls.Add(Me.Label15)
        Me.sdf.Controls.Add(Me.Month)
        Me.sdf.Controls.Add(Me.Day)
        Me.sdf.Controls.Add(Me.Yr)
        Me.sdf.Controls.Add(Me.LabourPrevRecorded)
        Me.sdf.Controls.Add(Me.PartsPrevRecorded)
        Me.sdf.Controls.Add(Me.LabourCostField)
        Me.sdf.Controls.Add(Me.Label11)
        Me.sdf.Controls.Add(Me.Invoice)
        Me.sdf.Controls.Add(Me.Label8)
        Me.sdf.Controls.Add(Me.PartsCostField)
        Me.sdf.Controls.Add(Me.Label9)
        Me.sdf.Controls.Add(Me.PO)
        Me.sdf.Controls.Add(Me.Label3)
        Me.sdf.Controls.Add(Me.PSTTaxable)
        Me.sdf.Controls.Add(Me.Label1)
        Me.sdf.Controls.Add(Me.OtherCostField)
        Me.sdf.Location = New System.Drawing.Point(16, 24)
        Me.sdf.Name = "sdf"
        Me.sdf.Size = New System.Drawing.Size(392, 256)
        Me.sdf.TabIndex = 0
        Me.sdf.TabStop = False
        Me.sdf.Text = "Edit Expense"
        '
        'GSTTaxable
        '
        Me.GSTTaxable.Location = New System.Drawing.Point(24, 224)
        Me.GSTTaxable.Name = "GSTTaxable"
        Me.GSTTaxable.Size = New System.Drawing.Size(96, 16)
        Me.GSTTaxable.TabIndex = 121
        Me.GSTTaxable.Text = "GST Taxable"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(120, 176)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 16)
        Me.Label10.TabIndex = 70
        Me.Label10.Text = "Description"
        '
        'expDesc
        '
        Me.expDesc.Location = New System.Drawing.Point(120, 192)
        Me.expDesc.MaxLength = 255
        Me.expDesc.Name = "expDesc"
        Me.expDesc.Size = New System.Drawing.Size(248, 20)
        Me.expDesc.TabIndex = 6
        Me.expDesc.Text = ""
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(24, 32)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 16)
        Me.Label15.TabIndex = 114
        Me.Label15.Text = "Expense Date"
        '
        'Month
        '
        Me.Month.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Month.ItemHeight = 13
        Me.Month.Items.AddRange(New Object() {"Jan", "Feb", "Mar", "Apr", "May", "Jun", "Jul", "Aug", "Sept", "Oct", "Nov", "Dec"})
        Me.Month.Location = New System.Drawing.Point(24, 48)
        Me.Month.Name = "Month"
        Me.Month.Size = New System.Drawing.Size(80, 21)
        Me.Month.TabIndex = 7
        '
        'Day
        '
        Me.Day.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Day.ItemHeight = 13
        Me.Day.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31"})
        Me.Day.Location = New System.Drawing.Point(104, 48)
        Me.Day.Name = "Day"
        Me.Day.Size = New System.Drawing.Size(72, 21)
        Me.Day.TabIndex = 8
        '
        'Yr
        '
        Me.Yr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Yr.ItemHeight = 13
        Me.Yr.Items.AddRange(New Object() {"2005", "2006", "2007", "2008", "2009", "2010", "2011", "2012", "2013", "2014", "2015", "2016", "2017", "2018", "2019", "2020", "2021", "2022", "2023", "2024", "2025", "2026", "2027", "2028", "2029", "2030", "2031", "2032", "2033", "2034", "2035", "2036", "2037", "2038", "2039", "2040", "2041", "2042", "2043", "2044", "2045", "2046", "2047", "2048", "2049", "2050"})
        Me.Yr.Location = New System.Drawing.Point(176, 48)
        Me.Yr.Name = "Yr"
        Me.Yr.Size = New System.Drawing.Size(88, 21)
        Me.Yr.TabIndex = 9
        '
        'LabourPrevRecorded
        '
        Me.LabourPrevRecorded.Location = New System.Drawing.Point(224, 136)
        Me.LabourPrevRecorded.Name = "LabourPrevRecorded"
        Me.LabourPrevRecorded.Size = New System.Drawing.Size(144, 24)
        Me.LabourPrevRecorded.TabIndex = 5
        Me.LabourPrevRecorded.Text = "Previously Recorded"
        '
        'PartsPrevRecorded
        '
        Me.PartsPrevRecorded.Location = New System.Drawing.Point(224, 96)
        Me.PartsPrevRecorded.Name = "PartsPrevRecorded"
        Me.PartsPrevRecorded.Size = New System.Drawing.Size(144, 24)
        Me.PartsPrevRecorded.TabIndex = 2
        Me.PartsPrevRecorded.Text = "Previously Recorded"
        '
        'LabourCostField
        '
        Me.LabourCostField.Location = New System.Drawing.Point(120, 136)
        Me.LabourCostField.MaxLength = 10
        Me.LabourCostField.Name = "LabourCostField"
        Me.LabourCostField.Size = New System.Drawing.Size(88, 20)
        Me.LabourCostField.TabIndex = 4
        Me.LabourCostField.Text = ""
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(136, 120)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 16)
        Me.Label11.TabIndex = 120
        Me.Label11.Text = "Labour Cost $"
        '
        'Invoice
        '
        Me.Invoice.Location = New System.Drawing.Point(24, 96)
        Me.Invoice.MaxLength = 10
        Me.Invoice.Name = "Invoice"
        Me.Invoice.Size = New System.Drawing.Size(88, 20)
        Me.Invoice.TabIndex = 0
        Me.Invoice.Text = ""
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(40, 120)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 16)
        Me.Label8.TabIndex = 118
        Me.Label8.Text = "P.O. #"
        '
        'PartsCostField
        '
        Me.PartsCostField.Location = New System.Drawing.Point(120, 96)
        Me.PartsCostField.MaxLength = 10
        Me.PartsCostField.Name = "PartsCostField"
        Me.PartsCostField.Size = New System.Drawing.Size(88, 20)
        Me.PartsCostField.TabIndex = 1
        Me.PartsCostField.Text = ""
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(136, 80)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 16)
        Me.Label9.TabIndex = 69
        Me.Label9.Text = "Parts Cost $"
        '
        'PO
        '
        Me.PO.Location = New System.Drawing.Point(24, 136)
        Me.PO.MaxLength = 10
        Me.PO.Name = "PO"
        Me.PO.Size = New System.Drawing.Size(88, 20)
        Me.PO.TabIndex = 3
        Me.PO.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(24, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 16)
        Me.Label3.TabIndex = 116
        Me.Label3.Text = "Invoice #"
        '
        'PSTTaxable
        '
        Me.PSTTaxable.Location = New System.Drawing.Point(144, 224)
        Me.PSTTaxable.Name = "PSTTaxable"
        Me.PSTTaxable.Size = New System.Drawing.Size(96, 16)
        Me.PSTTaxable.TabIndex = 121
        Me.PSTTaxable.Text = "PST Taxable"
        '
        'ButtonSave
        '
        Me.ButtonSave.Location = New System.Drawing.Point(424, 32)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(88, 24)
        Me.ButtonSave.TabIndex = 1
        Me.ButtonSave.Text = "&Save"
        '
        'ButtonClose
        '
        Me.ButtonClose.Location = New System.Drawing.Point(424, 64)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(88, 24)
        Me.ButtonClose.TabIndex = 2
        Me.ButtonClose.Text = "&Close"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(24, 176)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 16)
        Me.Label1.TabIndex = 120
        Me.Label1.Text = "Other Cost $"
        '
        'OtherCostField
        '
        Me.OtherCostField.Location = New System.Drawing.Point(24, 192)
        Me.OtherCostField.MaxLength = 10
        Me.OtherCostField.Name = "OtherCostField"
        Me.OtherCostField.Size = New System.Drawing.Size(88, 20)
        Me.OtherCostField.TabIndex = 4
        Me.OtherCostField.Text = ""
        '
        'ExpenseEdit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(536, 294)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.sdf)
        Me.Controls.Add(Me.ButtonClose)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ExpenseEdit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Edit Expense"
        Me.sdf.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
