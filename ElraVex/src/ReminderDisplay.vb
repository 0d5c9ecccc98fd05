Imports System.Data.OleDb

''' <summary>
''' Pop-up for one due reminder (main_window's Timer2). Dismissing it marks the Reminders row as
''' shown (rFlag) so that it does not come back.
''' </summary>
Public Class ReminderDisplay
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The opener sets this to the ID of the Reminders row shown here, before the user can press
    ''' Dismiss. Left at its default 0, the UPDATE targets the row whose ID is 0.
    ''' </summary>
    Public rmID As Integer
    Friend WithEvents LabelDate As System.Windows.Forms.Label
    Friend WithEvents LabelTime As System.Windows.Forms.Label
    Friend WithEvents Message As System.Windows.Forms.TextBox
    Friend WithEvents ButtonDismiss As System.Windows.Forms.Button

    Public Sub New()
        MyBase.New()
        Me.LabelDate = New System.Windows.Forms.Label
        Me.LabelTime = New System.Windows.Forms.Label
        Me.Message = New System.Windows.Forms.TextBox
        Me.ButtonDismiss = New System.Windows.Forms.Button
        Me.LabelDate.Location = New System.Drawing.Point(16, 16)
        Me.LabelDate.Size = New System.Drawing.Size(200, 20)
        Me.LabelTime.Location = New System.Drawing.Point(16, 40)
        Me.LabelTime.Size = New System.Drawing.Size(200, 20)
        Me.Message.Location = New System.Drawing.Point(16, 64)
        Me.Message.Multiline = True
        ' Read-only because nothing here writes the text back. The pop-up only shows the stored
        ' message.
        Me.Message.ReadOnly = True
        Me.Message.Size = New System.Drawing.Size(264, 96)
        Me.ButtonDismiss.Location = New System.Drawing.Point(205, 172)
        Me.ButtonDismiss.Text = "&Dismiss"
        Me.ClientSize = New System.Drawing.Size(296, 208)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.LabelDate, Me.LabelTime, Me.Message, Me.ButtonDismiss})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "ReminderDisplay"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reminder"
        ' TopMost keeps the pop-up above other windows, so a reminder that comes due while another
        ' window is active is not hidden behind it.
        Me.TopMost = True
    End Sub

    Private Sub ButtonDismiss_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDismiss.Click
        Dim cnn1 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\appointment.mdb")
        ' The ? markers bind by position: rFlag is added first and ID second, matching their order
        ' in the statement.
        Dim cmd As New OleDbCommand("UPDATE Reminders SET rFlag = ? WHERE ID = ?", cnn1)
        cmd.Parameters.Add("@rFlag", OleDbType.Boolean).Value = True
        cmd.Parameters.Add("@ID", OleDbType.Integer).Value = rmID
        Try
            cnn1.Open()
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("Error updating reminder " & ex.Message, MsgBoxStyle.Exclamation, "Error")
        Finally
            cnn1.Close()
        End Try
        ' The form closes whether or not the update succeeded. After a failure the row keeps rFlag
        ' False.
        Me.Close()
    End Sub
End Class
