Partial Class Upgrade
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
    Friend WithEvents txtkeycode As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lblWebsite As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents txtcompany As System.Windows.Forms.Label
    Friend WithEvents txtfirst As System.Windows.Forms.Label
    Friend WithEvents txtlast As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Upgrade))
        Me.txtkeycode = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.lblWebsite = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.txtcompany = New System.Windows.Forms.Label
        Me.txtfirst = New System.Windows.Forms.Label
        Me.txtlast = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'txtkeycode
        '
        Me.txtkeycode.Location = New System.Drawing.Point(176, 328)
        Me.txtkeycode.MaxLength = 13
        Me.txtkeycode.Name = "txtkeycode"
        Me.txtkeycode.Size = New System.Drawing.Size(160, 20)
        Me.txtkeycode.TabIndex = 1
        Me.txtkeycode.Text = ""
        Me.txtkeycode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(176, 248)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(160, 16)
        Me.Label6.TabIndex = 111
        Me.Label6.Text = "First Name           Last Name"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(176, 208)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(160, 16)
        Me.Label5.TabIndex = 108
        Me.Label5.Text = "Company Name"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(176, 312)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(160, 16)
        Me.Label4.TabIndex = 106
        Me.Label4.Text = "Upgrade Code"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(216, 416)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(80, 23)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Exit"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(184, 368)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(144, 32)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Upgrade"
        Me.Button1.Visible = False
        '
        'lblWebsite
        '
        Me.lblWebsite.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblWebsite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWebsite.ForeColor = System.Drawing.Color.Blue
        Me.lblWebsite.Location = New System.Drawing.Point(200, 448)
        Me.lblWebsite.Name = "lblWebsite"
        Me.lblWebsite.Size = New System.Drawing.Size(144, 16)
        Me.lblWebsite.TabIndex = 102
        Me.lblWebsite.Text = "www.product-site.example"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 448)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(512, 16)
        Me.Label3.TabIndex = 101
        Me.Label3.Text = "Haven't upgraded yet?    Go to                                                 and u" & _
        "pgrade your copy today!"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(48, 160)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(408, 16)
        Me.Label2.TabIndex = 100
        Me.Label2.Text = "Please enter in your upgrade code  below."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(48, 128)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(408, 16)
        Me.Label1.TabIndex = 99
        Me.Label1.Text = "Thank you for deciding to upgrade your copy of ElraVex!"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(56, 16)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(400, 104)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox2.TabIndex = 98
        Me.PictureBox2.TabStop = False
        '
        'txtcompany
        '
        Me.txtcompany.BackColor = System.Drawing.SystemColors.Window
        Me.txtcompany.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtcompany.Location = New System.Drawing.Point(176, 224)
        Me.txtcompany.Name = "txtcompany"
        Me.txtcompany.Size = New System.Drawing.Size(160, 20)
        Me.txtcompany.TabIndex = 112
        Me.txtcompany.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtfirst
        '
        Me.txtfirst.BackColor = System.Drawing.SystemColors.Window
        Me.txtfirst.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtfirst.Location = New System.Drawing.Point(176, 264)
        Me.txtfirst.Name = "txtfirst"
        Me.txtfirst.Size = New System.Drawing.Size(80, 20)
        Me.txtfirst.TabIndex = 113
        Me.txtfirst.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtlast
        '
        Me.txtlast.BackColor = System.Drawing.SystemColors.Window
        Me.txtlast.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtlast.Location = New System.Drawing.Point(256, 264)
        Me.txtlast.Name = "txtlast"
        Me.txtlast.Size = New System.Drawing.Size(80, 20)
        Me.txtlast.TabIndex = 114
        Me.txtlast.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Upgrade
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(514, 480)
        Me.Controls.Add(Me.txtlast)
        Me.Controls.Add(Me.txtfirst)
        Me.Controls.Add(Me.txtcompany)
        Me.Controls.Add(Me.txtkeycode)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.lblWebsite)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Upgrade"
        Me.ShowInTaskbar = False
        Me.Text = "ElraVex Upgrade"
        Me.ResumeLayout(False)

    End Sub

End Class
