Partial Class Options
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DisplayGSTNo As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GSTNo As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DealerRegNo As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents AdminFee As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LabourMarkup As System.Windows.Forms.TextBox
    Friend WithEvents PartsMarkup As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GST As System.Windows.Forms.TextBox
    Friend WithEvents PST As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents LabourRate As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cleanup As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents pervehiclepolicy As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lotpack As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents ComboProvince As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents statetax As System.Windows.Forms.TextBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Options))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DisplayGSTNo = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GSTNo = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DealerRegNo = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.AdminFee = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.LabourMarkup = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PartsMarkup = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.LabourRate = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cleanup = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.pervehiclepolicy = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lotpack = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.statetax = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ComboProvince = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.GST = New System.Windows.Forms.TextBox()
        Me.PST = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(24, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(264, 32)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Below are some options you can choose for the Bill of Sale Printout:"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(24, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(152, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Display dealership Tax No.?"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DisplayGSTNo
        '
        Me.DisplayGSTNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DisplayGSTNo.Items.AddRange(New Object() {"Yes", "No"})
        Me.DisplayGSTNo.Location = New System.Drawing.Point(184, 64)
        Me.DisplayGSTNo.Name = "DisplayGSTNo"
        Me.DisplayGSTNo.Size = New System.Drawing.Size(72, 21)
        Me.DisplayGSTNo.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(32, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 16)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "If yes, Enter Tax #:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GSTNo
        '
        Me.GSTNo.Location = New System.Drawing.Point(144, 96)
        Me.GSTNo.Name = "GSTNo"
        Me.GSTNo.Size = New System.Drawing.Size(112, 20)
        Me.GSTNo.TabIndex = 4
        Me.GSTNo.Text = ""
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(24, 128)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(264, 32)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "The follow will be automatically entered for each Bill of Sale:"
        '
        'DealerRegNo
        '
        Me.DealerRegNo.Location = New System.Drawing.Point(144, 168)
        Me.DealerRegNo.Name = "DealerRegNo"
        Me.DealerRegNo.Size = New System.Drawing.Size(112, 20)
        Me.DealerRegNo.TabIndex = 7
        Me.DealerRegNo.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 168)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(128, 16)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Dealer Registration No:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'AdminFee
        '
        Me.AdminFee.Location = New System.Drawing.Point(144, 200)
        Me.AdminFee.Name = "AdminFee"
        Me.AdminFee.Size = New System.Drawing.Size(112, 20)
        Me.AdminFee.TabIndex = 9
        Me.AdminFee.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(32, 200)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 16)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Administration Fee:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ButtonClose
        '
        Me.ButtonClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonClose.Location = New System.Drawing.Point(192, 416)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.TabIndex = 9
        Me.ButtonClose.Text = "Close"
        '
        'ButtonSave
        '
        Me.ButtonSave.Location = New System.Drawing.Point(104, 416)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.TabIndex = 8
        Me.ButtonSave.Text = "Save"
        '
        'LabourMarkup
        '
        Me.LabourMarkup.Location = New System.Drawing.Point(144, 304)
        Me.LabourMarkup.Name = "LabourMarkup"
        Me.LabourMarkup.Size = New System.Drawing.Size(112, 20)
        Me.LabourMarkup.TabIndex = 16
        Me.LabourMarkup.Text = ""
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(24, 304)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(112, 16)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Labour Mark-up (%):"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PartsMarkup
        '
        Me.PartsMarkup.Location = New System.Drawing.Point(144, 272)
        Me.PartsMarkup.Name = "PartsMarkup"
        Me.PartsMarkup.Size = New System.Drawing.Size(112, 20)
        Me.PartsMarkup.TabIndex = 14
        Me.PartsMarkup.Text = ""
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 272)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(128, 16)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "Parts Mark-up (%):"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(24, 232)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(264, 32)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "Mark-up on parts and labour (%) (added after expenses entered):"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(24, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(352, 392)
        Me.TabControl1.TabIndex = 17
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.DisplayGSTNo)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.GSTNo)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.DealerRegNo)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.AdminFee)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.LabourMarkup)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.PartsMarkup)
        Me.TabPage1.Controls.Add(Me.LabourRate)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(344, 366)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Accounting Options"
        '
        'LabourRate
        '
        Me.LabourRate.Location = New System.Drawing.Point(144, 333)
        Me.LabourRate.Name = "LabourRate"
        Me.LabourRate.Size = New System.Drawing.Size(112, 20)
        Me.LabourRate.TabIndex = 16
        Me.LabourRate.Text = ""
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(24, 335)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(112, 16)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "Labour Rate: $"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(344, 366)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Taxes and Default Expenses"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cleanup)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.pervehiclepolicy)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.lotpack)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 152)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(312, 184)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Default Expenses"
        '
        'cleanup
        '
        Me.cleanup.Location = New System.Drawing.Point(144, 120)
        Me.cleanup.Name = "cleanup"
        Me.cleanup.Size = New System.Drawing.Size(64, 20)
        Me.cleanup.TabIndex = 6
        Me.cleanup.Text = "100.00"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(32, 120)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(100, 16)
        Me.Label16.TabIndex = 7
        Me.Label16.Text = "Cleanup $"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(8, 32)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(288, 48)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "The following expenses will be automatically entered for each vehicle added to th" & _
        "e inventory:"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(16, 96)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(112, 16)
        Me.Label17.TabIndex = 7
        Me.Label17.Text = "Per Vehicle Policy $"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pervehiclepolicy
        '
        Me.pervehiclepolicy.Location = New System.Drawing.Point(144, 96)
        Me.pervehiclepolicy.Name = "pervehiclepolicy"
        Me.pervehiclepolicy.Size = New System.Drawing.Size(64, 20)
        Me.pervehiclepolicy.TabIndex = 5
        Me.pervehiclepolicy.Text = "100.00"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(32, 144)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(100, 16)
        Me.Label18.TabIndex = 7
        Me.Label18.Text = "Lot Pack $"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lotpack
        '
        Me.lotpack.Location = New System.Drawing.Point(144, 144)
        Me.lotpack.Name = "lotpack"
        Me.lotpack.Size = New System.Drawing.Size(64, 20)
        Me.lotpack.TabIndex = 7
        Me.lotpack.Text = "350.00"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.statetax)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.ComboProvince)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.GST)
        Me.GroupBox1.Controls.Add(Me.PST)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(312, 112)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Set Tax Rates"
        '
        'statetax
        '
        Me.statetax.Location = New System.Drawing.Point(8, 40)
        Me.statetax.Name = "statetax"
        Me.statetax.Size = New System.Drawing.Size(120, 20)
        Me.statetax.TabIndex = 6
        Me.statetax.Text = "GST/HST"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(8, 24)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(112, 16)
        Me.Label20.TabIndex = 5
        Me.Label20.Text = "Province/State Tax"
        '
        'ComboProvince
        '
        Me.ComboProvince.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboProvince.Items.AddRange(New Object() {"British Columbia", "Alberta", "Saskatchewan", "Manitoba", "Ontario", "Quebec", "Newfoundland and Labrador", "Nova Scotia", "New Brunswick", "Prince Edward Island", "Northwest Territories", "Nunavut", "Yukon"})
        Me.ComboProvince.Location = New System.Drawing.Point(8, 80)
        Me.ComboProvince.Name = "ComboProvince"
        Me.ComboProvince.Size = New System.Drawing.Size(121, 21)
        Me.ComboProvince.TabIndex = 3
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(8, 64)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(56, 16)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "Province"
        '
        'GST
        '
        Me.GST.Location = New System.Drawing.Point(168, 40)
        Me.GST.Name = "GST"
        Me.GST.Size = New System.Drawing.Size(40, 20)
        Me.GST.TabIndex = 2
        Me.GST.Text = "13.0"
        '
        'PST
        '
        Me.PST.Location = New System.Drawing.Point(168, 80)
        Me.PST.Name = "PST"
        Me.PST.Size = New System.Drawing.Size(40, 20)
        Me.PST.TabIndex = 4
        Me.PST.Text = "0.0"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(128, 80)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(32, 16)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "PST"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(208, 40)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 16)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "%"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(208, 80)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(32, 16)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "%"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Options
        '
        Me.AcceptButton = Me.ButtonSave
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.ButtonClose
        Me.ClientSize = New System.Drawing.Size(392, 454)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.ButtonClose)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Options"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Options"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
