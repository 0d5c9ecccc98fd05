Imports System.Resources

Partial Class ChangePassword 	
	Inherits System.Windows.Forms.Form

	#Region " Windows Form Designer generated code "

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

	Friend WithEvents LabelOldPassword As System.Windows.Forms.Label
	Friend WithEvents LabelConfirm As System.Windows.Forms.Label
	Friend WithEvents ButtonCancel As System.Windows.Forms.Button
	Friend WithEvents ButtonChange As System.Windows.Forms.Button
	Friend WithEvents TextOldPassword As System.Windows.Forms.TextBox
	Friend WithEvents TextConfirm As System.Windows.Forms.TextBox
    Friend WithEvents TextNewPassword As System.Windows.Forms.TextBox
    Friend WithEvents LabelNewPassword As System.Windows.Forms.Label

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ChangePassword))
        Me.LabelOldPassword = New System.Windows.Forms.Label()
        Me.LabelNewPassword = New System.Windows.Forms.Label()
        Me.LabelConfirm = New System.Windows.Forms.Label()
        Me.TextOldPassword = New System.Windows.Forms.TextBox()
        Me.TextNewPassword = New System.Windows.Forms.TextBox()
        Me.TextConfirm = New System.Windows.Forms.TextBox()
        Me.ButtonChange = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LabelOldPassword
        '
        Me.LabelOldPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!)
        Me.LabelOldPassword.Location = New System.Drawing.Point(24, 24)
        Me.LabelOldPassword.Name = "LabelOldPassword"
        Me.LabelOldPassword.Size = New System.Drawing.Size(128, 24)
        Me.LabelOldPassword.TabIndex = 0
        Me.LabelOldPassword.Text = "Old Password"
        Me.LabelOldPassword.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelNewPassword
        '
        Me.LabelNewPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!)
        Me.LabelNewPassword.Location = New System.Drawing.Point(56, 73)
        Me.LabelNewPassword.Name = "LabelNewPassword"
        Me.LabelNewPassword.TabIndex = 1
        Me.LabelNewPassword.Text = "New Password"
        Me.LabelNewPassword.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelConfirm
        '
        Me.LabelConfirm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!)
        Me.LabelConfirm.Location = New System.Drawing.Point(8, 104)
        Me.LabelConfirm.Name = "LabelConfirm"
        Me.LabelConfirm.Size = New System.Drawing.Size(144, 23)
        Me.LabelConfirm.TabIndex = 2
        Me.LabelConfirm.Text = "Confirm New Password"
        Me.LabelConfirm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextOldPassword
        '
        Me.TextOldPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextOldPassword.Location = New System.Drawing.Point(168, 26)
        Me.TextOldPassword.Name = "TextOldPassword"
        Me.TextOldPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextOldPassword.Size = New System.Drawing.Size(144, 22)
        Me.TextOldPassword.TabIndex = 0
        Me.TextOldPassword.Text = ""
        '
        'TextNewPassword
        '
        Me.TextNewPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextNewPassword.Location = New System.Drawing.Point(168, 71)
        Me.TextNewPassword.Name = "TextNewPassword"
        Me.TextNewPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextNewPassword.Size = New System.Drawing.Size(144, 22)
        Me.TextNewPassword.TabIndex = 1
        Me.TextNewPassword.Text = ""
        '
        'TextConfirm
        '
        Me.TextConfirm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextConfirm.Location = New System.Drawing.Point(168, 104)
        Me.TextConfirm.Name = "TextConfirm"
        Me.TextConfirm.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextConfirm.Size = New System.Drawing.Size(144, 22)
        Me.TextConfirm.TabIndex = 2
        Me.TextConfirm.Text = ""
        '
        'ButtonChange
        '
        Me.ButtonChange.Location = New System.Drawing.Point(96, 152)
        Me.ButtonChange.Name = "ButtonChange"
        Me.ButtonChange.Size = New System.Drawing.Size(96, 23)
        Me.ButtonChange.TabIndex = 3
        Me.ButtonChange.Text = "Change"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(216, 152)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(96, 23)
        Me.ButtonCancel.TabIndex = 4
        Me.ButtonCancel.Text = "Cancel"
        '
        'ChangePassword
        '
        Me.AcceptButton = Me.ButtonChange
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(360, 198)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonChange)
        Me.Controls.Add(Me.TextConfirm)
        Me.Controls.Add(Me.TextNewPassword)
        Me.Controls.Add(Me.TextOldPassword)
        Me.Controls.Add(Me.LabelConfirm)
        Me.Controls.Add(Me.LabelNewPassword)
        Me.Controls.Add(Me.LabelOldPassword)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ChangePassword"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Change Password"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
