Partial Class TYOptions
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
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents Body As System.Windows.Forms.RichTextBox
    Friend WithEvents ButtonFName As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(TYOptions))
        Me.Label1 = New System.Windows.Forms.Label
        Me.ButtonSave = New System.Windows.Forms.Button
        Me.ButtonClose = New System.Windows.Forms.Button
        Me.Body = New System.Windows.Forms.RichTextBox
        Me.ButtonFName = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(96, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(464, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Use this form to change how you would like the body of your Thank You Letter prin" & _
            "ted."
        '
        'ButtonSave
        '
        Me.ButtonSave.Location = New System.Drawing.Point(680, 80)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.TabIndex = 2
        Me.ButtonSave.Text = "Save"
        '
        'ButtonClose
        '
        Me.ButtonClose.Location = New System.Drawing.Point(680, 120)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.TabIndex = 3
        Me.ButtonClose.Text = "Close"
        '
        'Body
        '
        Me.Body.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Body.Location = New System.Drawing.Point(16, 80)
        Me.Body.Name = "Body"
        Me.Body.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.Body.Size = New System.Drawing.Size(624, 352)
        Me.Body.TabIndex = 4
        Me.Body.Text = ""
        '
        'ButtonFName
        '
        Me.ButtonFName.Location = New System.Drawing.Point(24, 24)
        Me.ButtonFName.Name = "ButtonFName"
        Me.ButtonFName.Size = New System.Drawing.Size(88, 23)
        Me.ButtonFName.TabIndex = 5
        Me.ButtonFName.Text = "First Name"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(24, 64)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 23)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "Last Name"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(24, 104)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(88, 23)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "Vehicle Bought"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(96, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(464, 16)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "You can add personalised customer information by using the buttons on the right."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.ButtonFName)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Location = New System.Drawing.Point(656, 176)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(136, 144)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Customer Information"
        '
        'TYOptions
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(808, 446)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Body)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "TYOptions"
        Me.Text = "Thank You Letter Options"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
