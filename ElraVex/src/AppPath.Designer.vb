Partial Class AppPath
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
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ButtonBrowse As System.Windows.Forms.Button
    Friend WithEvents TextBoxPath As System.Windows.Forms.TextBox
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents FolderBrowser As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents ButtonHelp As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label3 = New System.Windows.Forms.Label
        Me.ButtonBrowse = New System.Windows.Forms.Button
        Me.ButtonOK = New System.Windows.Forms.Button
        Me.TextBoxPath = New System.Windows.Forms.TextBox
        Me.FolderBrowser = New System.Windows.Forms.FolderBrowserDialog
        Me.ButtonCancel = New System.Windows.Forms.Button
        Me.ButtonHelp = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(32, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(408, 40)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Please select the program folder for ElraVex on the server computer:" & _
        " (To share the inventory database )"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonBrowse
        '
        Me.ButtonBrowse.Location = New System.Drawing.Point(344, 80)
        Me.ButtonBrowse.Name = "ButtonBrowse"
        Me.ButtonBrowse.Size = New System.Drawing.Size(64, 23)
        Me.ButtonBrowse.TabIndex = 16
        Me.ButtonBrowse.Text = "Browse..."
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(64, 120)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.TabIndex = 14
        Me.ButtonOK.Text = "OK"
        '
        'TextBoxPath
        '
        Me.TextBoxPath.Location = New System.Drawing.Point(64, 80)
        Me.TextBoxPath.Name = "TextBoxPath"
        Me.TextBoxPath.Size = New System.Drawing.Size(264, 20)
        Me.TextBoxPath.TabIndex = 13
        Me.TextBoxPath.Text = ""
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Location = New System.Drawing.Point(160, 120)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.TabIndex = 18
        Me.ButtonCancel.Text = "Cancel"
        '
        'ButtonHelp
        '
        Me.ButtonHelp.Location = New System.Drawing.Point(256, 120)
        Me.ButtonHelp.Name = "ButtonHelp"
        Me.ButtonHelp.TabIndex = 18
        Me.ButtonHelp.Text = "Help"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(64, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(168, 16)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "Click browse to select folder"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 208)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(464, 88)
        Me.Label2.TabIndex = 19
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 176)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(144, 16)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Program Folder"
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Location = New System.Drawing.Point(0, 168)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(488, 2)
        Me.Label5.TabIndex = 20
        '
        'AppPath
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(488, 302)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ButtonBrowse)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.TextBoxPath)
        Me.Controls.Add(Me.ButtonHelp)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label4)
        Me.Name = "AppPath"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ElraVex - Server Path"
        Me.ResumeLayout(False)

    End Sub

End Class
