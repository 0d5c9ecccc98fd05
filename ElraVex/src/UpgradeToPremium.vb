''' <summary>
''' "Upgrade to Premium": the Premium edition is bought from the vendor, so this screen only tells
''' how to upgrade, as ButtonParts's message does. It grants nothing.
''' </summary>
Public Class UpgradeToPremium
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButtonClose As System.Windows.Forms.Button

    Public Sub New()
        MyBase.New()
        Me.Label1 = New System.Windows.Forms.Label
        Me.ButtonClose = New System.Windows.Forms.Button
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Size = New System.Drawing.Size(320, 64)
        Me.Label1.Text = "Upgrade to Premium Edition to activate the Service/Parts Management Module." + vbCrLf + vbCrLf + "Call 800-555-0199 To Upgrade"
        Me.ButtonClose.Location = New System.Drawing.Point(261, 88)
        Me.ButtonClose.Text = "&Close"
        Me.ButtonClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton = Me.ButtonClose
        Me.ClientSize = New System.Drawing.Size(352, 124)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.ButtonClose})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "UpgradeToPremium"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Upgrade to Premium Edition"
    End Sub
End Class
