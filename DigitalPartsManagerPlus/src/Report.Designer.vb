Partial Class Report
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
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ListViewIn As System.Windows.Forms.ListView
    Friend WithEvents ListViewOut As System.Windows.Forms.ListView
    Friend WithEvents ButtonClose As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.ListViewIn = New System.Windows.Forms.ListView
        Me.ListViewOut = New System.Windows.Forms.ListView
        Me.ButtonClose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 16)
        Me.Label1.Text = "Parts In"
        '
        'ListViewIn
        '
        Me.ListViewIn.FullRowSelect = True
        Me.ListViewIn.GridLines = True
        Me.ListViewIn.Location = New System.Drawing.Point(16, 24)
        Me.ListViewIn.Name = "ListViewIn"
        Me.ListViewIn.Size = New System.Drawing.Size(560, 176)
        Me.ListViewIn.TabIndex = 0
        Me.ListViewIn.View = System.Windows.Forms.View.Details
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 208)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 16)
        Me.Label2.Text = "Parts Out"
        '
        'ListViewOut
        '
        Me.ListViewOut.FullRowSelect = True
        Me.ListViewOut.GridLines = True
        Me.ListViewOut.Location = New System.Drawing.Point(16, 224)
        Me.ListViewOut.Name = "ListViewOut"
        Me.ListViewOut.Size = New System.Drawing.Size(560, 176)
        Me.ListViewOut.TabIndex = 1
        Me.ListViewOut.View = System.Windows.Forms.View.Details
        '
        'ButtonClose
        '
        Me.ButtonClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonClose.Location = New System.Drawing.Point(488, 408)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(88, 24)
        Me.ButtonClose.TabIndex = 2
        Me.ButtonClose.Text = "Close"
        '
        'Report
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.ButtonClose
        Me.ClientSize = New System.Drawing.Size(592, 442)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ListViewIn)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ListViewOut)
        Me.Controls.Add(Me.ButtonClose)
        Me.MaximizeBox = False
        Me.Name = "Report"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Parts In/Out Report"
        Me.ResumeLayout(False)

    End Sub

End Class
