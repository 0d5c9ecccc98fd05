''' <summary>
''' The Customer Manager's main window: one button for each dialog. When it first shows, it asks
''' through ServiceDialog whether to send the reminders that are due.
''' </summary>
Public Class CustomerManager
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Friend WithEvents ButtonEMail As System.Windows.Forms.Button
    Friend WithEvents ButtonMassMail As System.Windows.Forms.Button
    Friend WithEvents ButtonLetters As System.Windows.Forms.Button

    Private Sub InitializeComponent()
        Me.ButtonEMail = New System.Windows.Forms.Button
        Me.ButtonMassMail = New System.Windows.Forms.Button
        Me.ButtonLetters = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Me.ButtonEMail.Location = New System.Drawing.Point(24, 24)
        Me.ButtonEMail.Size = New System.Drawing.Size(200, 32)
        Me.ButtonEMail.Text = "&E-mail Customers"
        Me.ButtonMassMail.Location = New System.Drawing.Point(24, 64)
        Me.ButtonMassMail.Size = New System.Drawing.Size(200, 32)
        Me.ButtonMassMail.Text = "&Mass Mail"
        Me.ButtonLetters.Location = New System.Drawing.Point(24, 104)
        Me.ButtonLetters.Size = New System.Drawing.Size(200, 32)
        Me.ButtonLetters.Text = "&Customize Letters"
        Me.ClientSize = New System.Drawing.Size(248, 160)
        Me.Controls.Add(Me.ButtonEMail)
        Me.Controls.Add(Me.ButtonMassMail)
        Me.Controls.Add(Me.ButtonLetters)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "CustomerManager"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Customer Manager"
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' Shown runs after the window is first displayed, so the reminder dialog can open over it with
    ''' this form as its owner.
    ''' </summary>
    Private Sub CustomerManager_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Dim count As Integer
        Try
            ' If the count query throws, count keeps its default of 0, so the check below exits
            ' after the message.
            count = dueServiceCount()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        If count < 1 Then Exit Sub
        Dim dlg As New ServiceDialog
        dlg.servicecount = count
        ' ShowDialog blocks until the dialog closes, and its result is kept before disposing.
        Dim answer As DialogResult = dlg.ShowDialog(Me)
        dlg.Dispose()
        ' Only Yes opens MassMail; No or closing the dialog does nothing.
        If answer = DialogResult.Yes Then showMassMail(True)
    End Sub

    Private Sub ButtonEMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEMail.Click
        Dim mail As New EMail
        mail.ShowDialog(Me)
        mail.Dispose()
    End Sub

    Private Sub ButtonMassMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMassMail.Click
        showMassMail(False)
    End Sub

    ''' <summary>Opens MassMail, on the reminder letter when reminder is True.</summary>
    Private Sub showMassMail(ByVal reminder As Boolean)
        Dim mass As New MassMail
        ' The radio button is set before the modal dialog opens, so it starts with this choice;
        ' the plain button passes False.
        mass.RadioButtonReminder.Checked = reminder
        mass.ShowDialog(Me)
        mass.Dispose()
    End Sub

    Private Sub ButtonLetters_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLetters.Click
        Dim letters As New ReminderLetter
        letters.ShowDialog(Me)
        letters.Dispose()
    End Sub
End Class
