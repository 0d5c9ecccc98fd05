''' <summary>
''' Splash screen shown with ShowDialog before the main window; its timer closes it.
''' </summary>
Public Class Startupsplash
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        MyBase.New()
        ' components owns Timer1, so the Dispose override below releases the timer along with the
        ' form.
        Me.components = New System.ComponentModel.Container
        Me.Label1 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Text = "ElraVex"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 2000 milliseconds, so the splash stays up for about two seconds.
        Me.Timer1.Interval = 2000
        ' Enabled here, but a Windows Forms timer delivers Tick only through a running message
        ' loop, which ShowDialog provides.
        Me.Timer1.Enabled = True
        Me.ClientSize = New System.Drawing.Size(360, 160)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Startupsplash"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is stopped before Close, so no further tick arrives while the form is closing.
        Timer1.Enabled = False
        Me.Close()
    End Sub
End Class
