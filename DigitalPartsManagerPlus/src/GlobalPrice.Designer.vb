<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GlobalPrice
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(GlobalPrice))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.RadioButtonCost = New System.Windows.Forms.RadioButton
        Me.RadioButtonPrice = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.ComboGroup = New System.Windows.Forms.ComboBox
        Me.ComboSelect = New System.Windows.Forms.ComboBox
        Me.LabelSelect = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.RadioButtonDollar = New System.Windows.Forms.RadioButton
        Me.RadioButtonPer = New System.Windows.Forms.RadioButton
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.LabelDollar = New System.Windows.Forms.Label
        Me.TextBoxDollar = New System.Windows.Forms.TextBox
        Me.Percent = New System.Windows.Forms.TextBox
        Me.LabelPer = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.RadioButtonAdd = New System.Windows.Forms.RadioButton
        Me.RadioButtonSubtract = New System.Windows.Forms.RadioButton
        Me.ButtonProcess = New System.Windows.Forms.Button
        Me.ButtonCancel = New System.Windows.Forms.Button
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.ComboGroup)
        Me.GroupBox1.Controls.Add(Me.ComboSelect)
        Me.GroupBox1.Controls.Add(Me.LabelSelect)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.GroupBox5)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(16, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(552, 184)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Global Price Change"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadioButtonCost)
        Me.GroupBox2.Controls.Add(Me.RadioButtonPrice)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 88)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(128, 80)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Change What "
        '
        'RadioButtonCost
        '
        Me.RadioButtonCost.Checked = True
        Me.RadioButtonCost.Location = New System.Drawing.Point(16, 24)
        Me.RadioButtonCost.Name = "RadioButtonCost"
        Me.RadioButtonCost.Size = New System.Drawing.Size(80, 16)
        Me.RadioButtonCost.TabIndex = 0
        Me.RadioButtonCost.TabStop = True
        Me.RadioButtonCost.Text = "Unit Cost"
        '
        'RadioButtonPrice
        '
        Me.RadioButtonPrice.Location = New System.Drawing.Point(16, 48)
        Me.RadioButtonPrice.Name = "RadioButtonPrice"
        Me.RadioButtonPrice.Size = New System.Drawing.Size(88, 16)
        Me.RadioButtonPrice.TabIndex = 1
        Me.RadioButtonPrice.Text = "List Price"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Select Group"
        '
        'ComboGroup
        '
        Me.ComboGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboGroup.Items.AddRange(New Object() {"All Items", "By Description", "By Vendor", "By Category", "By Make", "By Model"})
        Me.ComboGroup.Location = New System.Drawing.Point(16, 40)
        Me.ComboGroup.Name = "ComboGroup"
        Me.ComboGroup.Size = New System.Drawing.Size(192, 23)
        Me.ComboGroup.TabIndex = 0
        '
        'ComboSelect
        '
        Me.ComboSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboSelect.Location = New System.Drawing.Point(216, 40)
        Me.ComboSelect.Name = "ComboSelect"
        Me.ComboSelect.Size = New System.Drawing.Size(200, 23)
        Me.ComboSelect.TabIndex = 1
        '
        'LabelSelect
        '
        Me.LabelSelect.Location = New System.Drawing.Point(216, 24)
        Me.LabelSelect.Name = "LabelSelect"
        Me.LabelSelect.Size = New System.Drawing.Size(192, 16)
        Me.LabelSelect.TabIndex = 1
        Me.LabelSelect.Text = "Select"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RadioButtonDollar)
        Me.GroupBox3.Controls.Add(Me.RadioButtonPer)
        Me.GroupBox3.Location = New System.Drawing.Point(152, 88)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(144, 80)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Dollar or Percentage"
        '
        'RadioButtonDollar
        '
        Me.RadioButtonDollar.Checked = True
        Me.RadioButtonDollar.Location = New System.Drawing.Point(16, 24)
        Me.RadioButtonDollar.Name = "RadioButtonDollar"
        Me.RadioButtonDollar.Size = New System.Drawing.Size(104, 16)
        Me.RadioButtonDollar.TabIndex = 0
        Me.RadioButtonDollar.TabStop = True
        Me.RadioButtonDollar.Text = "Dollar Amount"
        '
        'RadioButtonPer
        '
        Me.RadioButtonPer.Location = New System.Drawing.Point(16, 40)
        Me.RadioButtonPer.Name = "RadioButtonPer"
        Me.RadioButtonPer.Size = New System.Drawing.Size(88, 24)
        Me.RadioButtonPer.TabIndex = 1
        Me.RadioButtonPer.Text = "Percentage"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.LabelDollar)
        Me.GroupBox4.Controls.Add(Me.TextBoxDollar)
        Me.GroupBox4.Controls.Add(Me.Percent)
        Me.GroupBox4.Controls.Add(Me.LabelPer)
        Me.GroupBox4.Location = New System.Drawing.Point(304, 88)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(112, 80)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "How Much"
        '
        'LabelDollar
        '
        Me.LabelDollar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDollar.Location = New System.Drawing.Point(7, 23)
        Me.LabelDollar.Name = "LabelDollar"
        Me.LabelDollar.Size = New System.Drawing.Size(16, 16)
        Me.LabelDollar.TabIndex = 1
        Me.LabelDollar.Text = "$"
        Me.LabelDollar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxDollar
        '
        Me.TextBoxDollar.Location = New System.Drawing.Point(24, 22)
        Me.TextBoxDollar.Name = "TextBoxDollar"
        Me.TextBoxDollar.Size = New System.Drawing.Size(56, 21)
        Me.TextBoxDollar.TabIndex = 0
        Me.TextBoxDollar.Text = "0.00"
        '
        'Percent
        '
        Me.Percent.Enabled = False
        Me.Percent.Location = New System.Drawing.Point(24, 48)
        Me.Percent.Name = "Percent"
        Me.Percent.Size = New System.Drawing.Size(56, 21)
        Me.Percent.TabIndex = 1
        Me.Percent.Text = "0"
        '
        'LabelPer
        '
        Me.LabelPer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPer.Location = New System.Drawing.Point(81, 50)
        Me.LabelPer.Name = "LabelPer"
        Me.LabelPer.Size = New System.Drawing.Size(16, 16)
        Me.LabelPer.TabIndex = 1
        Me.LabelPer.Text = "%"
        Me.LabelPer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.RadioButtonAdd)
        Me.GroupBox5.Controls.Add(Me.RadioButtonSubtract)
        Me.GroupBox5.Location = New System.Drawing.Point(424, 88)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(112, 80)
        Me.GroupBox5.TabIndex = 5
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Add or Subtract"
        '
        'RadioButtonAdd
        '
        Me.RadioButtonAdd.Checked = True
        Me.RadioButtonAdd.Location = New System.Drawing.Point(16, 24)
        Me.RadioButtonAdd.Name = "RadioButtonAdd"
        Me.RadioButtonAdd.Size = New System.Drawing.Size(56, 16)
        Me.RadioButtonAdd.TabIndex = 0
        Me.RadioButtonAdd.TabStop = True
        Me.RadioButtonAdd.Text = "Add"
        '
        'RadioButtonSubtract
        '
        Me.RadioButtonSubtract.Location = New System.Drawing.Point(16, 48)
        Me.RadioButtonSubtract.Name = "RadioButtonSubtract"
        Me.RadioButtonSubtract.Size = New System.Drawing.Size(72, 16)
        Me.RadioButtonSubtract.TabIndex = 1
        Me.RadioButtonSubtract.Text = "Subtract"
        '
        'ButtonProcess
        '
        Me.ButtonProcess.Location = New System.Drawing.Point(16, 216)
        Me.ButtonProcess.Name = "ButtonProcess"
        Me.ButtonProcess.Size = New System.Drawing.Size(112, 24)
        Me.ButtonProcess.TabIndex = 1
        Me.ButtonProcess.Text = "&Process Records"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Location = New System.Drawing.Point(464, 216)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(104, 24)
        Me.ButtonCancel.TabIndex = 2
        Me.ButtonCancel.Text = "&Cancel"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(154, 220)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(272, 16)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.TabIndex = 3
        Me.ProgressBar1.Visible = False
        '
        'GlobalPrice
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(584, 254)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.ButtonProcess)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GlobalPrice"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Global Price Change"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboGroup As System.Windows.Forms.ComboBox
    Friend WithEvents ComboSelect As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelSelect As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonCost As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonPrice As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonDollar As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonPer As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelDollar As System.Windows.Forms.Label
    Friend WithEvents Percent As System.Windows.Forms.TextBox
    Friend WithEvents LabelPer As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonAdd As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonSubtract As System.Windows.Forms.RadioButton
    Friend WithEvents TextBoxDollar As System.Windows.Forms.TextBox
    Friend WithEvents ButtonProcess As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
End Class
