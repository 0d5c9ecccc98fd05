Imports System.Data.OleDb

''' <summary>
''' "Set Reminder Messages": adds a Reminders row (date, time, message, not yet shown) to
''' appointment.mdb, which main_window's Timer2 checks every minute.
''' </summary>
Public Class Reminder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The three labels only caption the inputs beside them. Nothing reads them after the
    ''' constructor sets their text and position.
    ''' </summary>
    Friend WithEvents LabelDate As System.Windows.Forms.Label
    Friend WithEvents LabelTime As System.Windows.Forms.Label
    Friend WithEvents LabelMessage As System.Windows.Forms.Label
    ''' <summary>
    ''' Only the calendar day of rDate is used when saving. Its time part is discarded, and rTime
    ''' supplies the time instead.
    ''' </summary>
    Friend WithEvents rDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents rTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents rMessage As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents ButtonClose As System.Windows.Forms.Button

    Public Sub New()
        MyBase.New()
        Me.LabelDate = New System.Windows.Forms.Label
        Me.LabelTime = New System.Windows.Forms.Label
        Me.LabelMessage = New System.Windows.Forms.Label
        Me.rDate = New System.Windows.Forms.DateTimePicker
        Me.rTime = New System.Windows.Forms.DateTimePicker
        Me.rMessage = New System.Windows.Forms.TextBox
        Me.ButtonSave = New System.Windows.Forms.Button
        Me.ButtonClose = New System.Windows.Forms.Button
        Me.LabelDate.Location = New System.Drawing.Point(16, 16)
        Me.LabelDate.Text = "Date"
        Me.LabelTime.Location = New System.Drawing.Point(16, 48)
        Me.LabelTime.Text = "Time"
        Me.LabelMessage.Location = New System.Drawing.Point(16, 80)
        Me.LabelMessage.Text = "Message"
        Me.rDate.Location = New System.Drawing.Point(120, 16)
        Me.rDate.Size = New System.Drawing.Size(200, 20)
        ' Time format plus ShowUpDown turns rTime into a spinner with no calendar drop-down. Its
        ' date part still exists, but ButtonSave_Click reads only its TimeOfDay.
        Me.rTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.rTime.ShowUpDown = True
        Me.rTime.Location = New System.Drawing.Point(120, 48)
        Me.rTime.Size = New System.Drawing.Size(200, 20)
        Me.rMessage.Location = New System.Drawing.Point(120, 80)
        Me.rMessage.Multiline = True
        Me.rMessage.Size = New System.Drawing.Size(200, 80)
        Me.ButtonSave.Location = New System.Drawing.Point(120, 176)
        Me.ButtonSave.Text = "&Save"
        Me.ButtonClose.Location = New System.Drawing.Point(245, 176)
        Me.ButtonClose.Text = "&Close"
        ' With CancelButton set, pressing Esc clicks Close, so the dialog can be dismissed from
        ' the keyboard without saving.
        Me.CancelButton = Me.ButtonClose
        Me.ClientSize = New System.Drawing.Size(344, 216)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.LabelDate, Me.LabelTime, Me.LabelMessage, Me.rDate, Me.rTime, Me.rMessage, Me.ButtonSave, Me.ButtonClose})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "Reminder"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Set Reminder Messages"
    End Sub

    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        ' Only a completely empty message is refused. A message of spaces alone passes this test
        ' and is saved as it stands.
        If rMessage.Text = "" Then
            MsgBox("Please enter a reminder message", MsgBoxStyle.Exclamation, "Reminder")
            Return
        End If
        ' A new connection is built on each save. It points at appointment.mdb in the program
        ' folder through the Jet 4.0 OLE DB provider, which exists only as a 32-bit provider.
        Dim cnn1 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\appointment.mdb")
        ' OLE DB binds ? markers by position, not by name. The four parameters below must be added
        ' in the same order as the column list, and the @ names are only labels.
        Dim cmd As New OleDbCommand("INSERT INTO Reminders (rDate, rTime, rMessage, rFlag) VALUES (?, ?, ?, ?)", cnn1)
        cmd.Parameters.Add("@rDate", OleDbType.Date).Value = rDate.Value.Date
        ' rTime gets a full date and time: the chosen day at midnight plus rTime's time of day. A
        ' day picked in rDate with 14:30:00 in rTime becomes that day at 14:30:00, whatever date
        ' rTime itself holds.
        cmd.Parameters.Add("@rTime", OleDbType.Date).Value = rDate.Value.Date + rTime.Value.TimeOfDay
        cmd.Parameters.Add("@rMessage", OleDbType.LongVarWChar).Value = rMessage.Text
        ' Every new row starts with rFlag False, meaning not yet shown. ReminderDisplay sets it
        ' True when its pop-up is dismissed.
        cmd.Parameters.Add("@rFlag", OleDbType.Boolean).Value = False
        Try
            cnn1.Open()
            cmd.ExecuteNonQuery()
            MsgBox("Reminder saved", MsgBoxStyle.Information, "Reminder")
            ' Only the message is cleared. The date and time stay as chosen, so another reminder
            ' for the same moment needs only new text.
            rMessage.Text = ""
        Catch ex As Exception
            ' On failure the message stays in the box, so the user can correct the problem and
            ' press Save again.
            MsgBox("Error saving reminder " & ex.Message, MsgBoxStyle.Exclamation, "Error")
        Finally
            ' Finally runs on both paths. Close is allowed on a connection that never opened, so a
            ' failed Open also reaches here without a second error.
            cnn1.Close()
        End Try
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub
End Class
