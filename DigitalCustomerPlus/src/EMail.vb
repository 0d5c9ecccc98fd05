' Runs a Windows Forms e-mail composer that sends a message either through Outlook automation or
' through System.Web.Mail SMTP, chosen by two radio buttons. On load it reads the non-empty EMail
' values of the Customer table in the Customer.mdb Jet database into ListBox1, and double-clicking
' an entry appends it to the To or Cc box. ButtonSend_Click validates the fields, then hands off
' to sendUsingOL or sendUsingDefault. Both senders read the same text boxes, split the attachment
' box on commas and clear the composed fields after a successful send. Menu items and toolbar
' buttons route through PerformClick or the shared cut, copy and paste helpers, so every entry
' point runs the same code.
Imports System.io
Imports System.Security.Cryptography
Public Class EMail

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' olApp and olMsg hold the Outlook session and draft while sendUsingOL runs. Both are set to
    ''' Nothing only after a successful Send, so after a failure they still reference the last
    ''' objects.
    ''' </summary>
    Private olApp As Outlook.Application
    Private olMsg As Outlook.MailItem

    Private myMail As System.Web.Mail.SmtpMail
    ''' <summary>
    ''' One MailMessage is reused for every SMTP send, so each send overwrites its fields.
    ''' sendUsingDefault clears its attachment collection first; otherwise files from an earlier
    ''' send would be attached again.
    ''' </summary>
    Private Message As New System.Web.Mail.MailMessage

    ''' <summary>
    ''' The SMTP, display name and From boxes are read only by the SMTP path. Their enabled state is
    ''' set here to match the Default radio button before any CheckedChanged event has fired.
    ''' </summary>
    Private Sub EMail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A spring-sized panel fills the status bar width. Both send methods write progress text
        ' into Panels(0), so this panel must exist before any send.
        Dim statusPanel As New StatusBarPanel
        statusPanel.AutoSize = StatusBarPanelAutoSize.Spring
        StatusBar1.Panels.Add(statusPanel)
        If RadioButtonDefault.Checked Then
            TextBoxSMTP.Enabled = True
            TextBoxDisplayName.Enabled = True
            TextBoxFrom.Enabled = True
        Else
            TextBoxSMTP.Enabled = False
            TextBoxDisplayName.Enabled = False
            TextBoxFrom.Enabled = False
        End If

        Dim dbPath As String
        Try
            ' The connection is only built here, not opened; Fill opens and closes a closed
            ' connection on its own.
            dbPath = Module1.dataPath + "\Customer.mdb"
            cnn1 = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" & dbPath & ";Jet OLEDB:Database Password=YOUR_DATABASE_PASSWORD")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Try
            ' Fill adds the rows to the Customer table of dasEmail.
            dapEmail.SelectCommand = New OleDb.OleDbCommand("SELECT EMail FROM Customer", cnn1)
            dapEmail.Fill(dasEmail, "Customer")
            ' With no customer rows the method returns before touching ListBox1.
            If dasEmail.Tables("Customer").Rows.Count < 1 Then Exit Sub
            ListBox1.Items.Clear()
            For Each row As DataRow In dasEmail.Tables("Customer").Rows
                ' Null and empty addresses are both skipped, so a customer without an e-mail adds
                ' nothing. Duplicates are not removed, so an address shared by two customers
                ' appears twice.
                If Not IsDBNull(row.Item("Email")) Then
                    Dim emailStr As String = row.Item("Email")
                    If emailStr <> "" Then
                        ListBox1.Items.Add(row.Item("EMail"))
                    End If

                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private dapEmail As New OleDb.OleDbDataAdapter
    Private dasEmail As New DataSet
    Private cnn1 As New OleDb.OleDbConnection

    Private Sub ButtonSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSend.Click
        ' The From address and display name are required only for SMTP, because sendUsingOL never
        ' reads those boxes.
        If RadioButtonDefault.Checked Then
            If Me.TextBoxFrom.Text = String.Empty Then
                MsgBox("Enter the From e-mail address...", MsgBoxStyle.Information, "Input error")
                Me.TextBoxFrom.Focus()
                Exit Sub
            End If
            If Me.TextBoxDisplayName.Text = String.Empty Then
                MsgBox("Enter the From Dislpay Name.", MsgBoxStyle.Information, "Input error")
                Me.TextBoxDisplayName.Focus()
                Exit Sub
            End If
        End If

        ' Only emptiness is checked here. Addresses are passed on as typed, so malformed ones
        ' surface later through the send methods' catch blocks.
        If Me.TextBoxTo.Text = String.Empty Then
            MsgBox("Atleast one recipent is required.  Enter valid recipient e-mail id(s)", MsgBoxStyle.Information, "Input error")
            Me.TextBoxTo.Focus()
            Exit Sub
        End If

        ' An empty subject is allowed after confirmation. Answering No returns focus to the
        ' subject box and sends nothing.
        If Me.TextBoxSub.Text = String.Empty Then
            Dim res As MsgBoxResult
            res = MsgBox("No Subject entered.  Send the mail without a subject?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Enter Subject")
            If res <> MsgBoxResult.Yes Then
                Me.TextBoxSub.Focus()
                Exit Sub
            End If
        End If

        If Me.TextBoxMessage.Text = String.Empty Then
            MsgBox("Enter body of the message", MsgBoxStyle.Information, "Input error")
            Me.TextBoxMessage.Focus()
            Exit Sub
        End If

        ' An empty SMTP server is accepted after confirmation, because sendUsingDefault then
        ' substitutes "localhost".
        If RadioButtonDefault.Checked Then
            If Me.TextBoxSMTP.Text = String.Empty Then
                Dim res As MsgBoxResult
                res = MsgBox("SMTP Server not entered...  The program will try to send mail using local SMTP server included with windows?" & vbNewLine & "Do you want to continue?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Enter Subject")
                If res <> MsgBoxResult.Yes Then
                    Me.TextBoxSMTP.Focus()
                    Exit Sub
                End If
            End If
        End If

        ' If neither radio button is checked, nothing is sent and no message is shown.
        If RadioButtonOL.Checked Then
            sendUsingOL()
        ElseIf RadioButtonDefault.Checked Then
            sendUsingDefault()
        End If
    End Sub
    ''' <summary>
    ''' Creates a fresh Outlook.Application on each call. Any failure, including Outlook being
    ''' unavailable, lands in the catch, which resets the cursor and shows the full exception text.
    ''' </summary>
    Private Sub sendUsingOL()
        Try
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            StatusBar1.Panels(0).Text = "Sending mail..."

            olApp = New Outlook.Application
            ' Item type 0 asks Outlook for a mail item, which is then assigned to the MailItem
            ' field.
            olMsg = olApp.CreateItem(0)

            olMsg.Subject = TextBoxSub.Text
            olMsg.To = TextBoxTo.Text
            olMsg.CC = TextBoxCc.Text
            olMsg.Body = TextBoxMessage.Text
            ' The plain Body text is assigned first, and the format is chosen afterwards from the
            ' HTML checkbox.
            If CheckBoxHTML.Checked Then
                olMsg.BodyFormat = Outlook.OlBodyFormat.olFormatHTML
            Else
                olMsg.BodyFormat = Outlook.OlBodyFormat.olFormatPlain
            End If
            If TextBoxAttach.Text <> "" Then
                Dim s As String
                Dim attachFile As String
                ' The attachment box holds the comma-joined paths written by ButtonAttach_Click.
                ' Any piece that File.Exists rejects is skipped without warning, and the mail
                ' still goes out without it.
                For Each s In TextBoxAttach.Text.Split(","c)
                    attachFile = s
                    If System.IO.File.Exists(attachFile) Then
                        Dim attachments As Outlook.Attachments
                        Dim eAttach As Outlook.Attachment
                        attachments = olMsg.Attachments
                        eAttach = attachments.Add(attachFile)
                    End If
                Next s
            End If

            ' Send must return before the references are released and the success path runs. An
            ' exception skips straight to the catch, leaving the fields filled for a retry.
            olMsg.Send()
            olApp = Nothing
            olMsg = Nothing
            StatusBar1.Panels(0).Text = "Mail sent successfully"
            Me.Cursor = System.Windows.Forms.Cursors.Default
            MsgBox("Mail sent to recipient(s)", MsgBoxStyle.Information, "Success")
            clearBoxes()
        Catch ex As Exception
            StatusBar1.Panels(0).Text = "Operation failed.  Could not send mail"

            MsgBox("Error...  Could not send mail.  Check email addresses and check Microsoft Outlook is installed" & vbNewLine & ex.ToString, MsgBoxStyle.Critical, "E-Mail")
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Sub
    ''' <summary>
    ''' Sends through the server in the SMTP box, or through localhost when that box is empty.
    ''' SmtpMail.SmtpServer is a shared property, so it is assigned on every call before Send.
    ''' </summary>
    Private Sub sendUsingDefault()
        Try
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            StatusBar1.Panels(0).Text = "Sending mail..."

            System.Web.Mail.SmtpMail.SmtpServer = IIf(TextBoxSMTP.Text = String.Empty, "localhost", TextBoxSMTP.Text)
            ' Builds a named sender header from the two boxes. For example, display name Sales
            ' gives the text "Sales" in quotes, followed by the From box value in angle brackets.
            Message.From = """" & TextBoxDisplayName.Text & """ <" & TextBoxFrom.Text & ">"
            ' To and Cc keep the semicolon-separated form produced by the list box double-click.
            Message.To = TextBoxTo.Text
            Message.Subject = TextBoxSub.Text
            Message.Cc = TextBoxCc.Text
            Message.Body = TextBoxMessage.Text
            If CheckBoxHTML.Checked Then
                Message.BodyFormat = Web.Mail.MailFormat.Html
            Else
                Message.BodyFormat = Web.Mail.MailFormat.Text
            End If
            Message.Attachments.Clear()
            If TextBoxAttach.Text <> "" Then
                Dim s As String
                Dim attachFile As String
                For Each s In TextBoxAttach.Text.Split(","c)
                    attachFile = s
                    If System.IO.File.Exists(attachFile) Then
                        Dim attach As New System.Web.Mail.MailAttachment(attachFile)
                        Message.Attachments.Add(attach)
                    End If
                Next
            End If
            ' On failure the catch shows a fixed message without the exception detail, unlike the
            ' Outlook path, and leaves the fields filled.
            System.Web.Mail.SmtpMail.Send(Message)

            StatusBar1.Panels(0).Text = "Mail sent successfully"
            Me.Cursor = System.Windows.Forms.Cursors.Default
            MsgBox("Mail sent to recipient(s)", MsgBoxStyle.Information, "Success")
            clearBoxes()
        Catch ex As Exception
            StatusBar1.Panels(0).Text = "Operation failed.  Could not send mail"
            Me.Cursor = System.Windows.Forms.Cursors.Default
            MsgBox("Error...  Could not send mail.  Check From and To email addresses and mail server ", MsgBoxStyle.Critical, "E-Mail")
        End Try
    End Sub
    ''' <summary>
    ''' Both CheckedChanged handlers enforce one rule from opposite sides: the SMTP-only boxes are
    ''' enabled exactly when Default is checked. When the selection flips, both handlers fire and
    ''' agree on the final state.
    ''' </summary>
    Private Sub RadioButtonOL_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButtonOL.CheckedChanged
        If RadioButtonOL.Checked Then
            Me.TextBoxSMTP.Enabled = False
            Me.TextBoxDisplayName.Enabled = False
            Me.TextBoxFrom.Enabled = False
        Else
            Me.TextBoxSMTP.Enabled = True
            Me.TextBoxDisplayName.Enabled = True
            Me.TextBoxFrom.Enabled = True
        End If
    End Sub

    Private Sub RadioButtonDefault_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButtonDefault.CheckedChanged
        If RadioButtonDefault.Checked Then
            Me.TextBoxSMTP.Enabled = True
            Me.TextBoxDisplayName.Enabled = True
            Me.TextBoxFrom.Enabled = True
        Else
            Me.TextBoxSMTP.Enabled = False
            Me.TextBoxDisplayName.Enabled = False
            Me.TextBoxFrom.Enabled = False
        End If
    End Sub

    Private Sub MenuCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuCopy.Click
        performCopy()
    End Sub

    Private Sub MenuPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuPaste.Click
        performPaste()

    End Sub

    Private Sub MenuCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuCut.Click
        performCut()
    End Sub

    ''' <summary>
    ''' Round-trips the attachment list through the MailAttach dialog. The comma-joined text is
    ''' split into the dialog's list, and on OK the list is joined back with commas; for example,
    ''' items a.txt and b.txt become "a.txt,b.txt". Enabling TextBoxAttach happens before the dialog
    ''' opens.
    ''' </summary>
    Private Sub ButtonAttach_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAttach.Click
        TextBoxAttach.Enabled = True
        Dim attachDlg As New MailAttach
        If Me.TextBoxAttach.Text <> "" Then
            attachDlg.ListBoxAttachments.Items.Clear()
            Dim s As String
            Dim attachFile As String
            For Each s In Me.TextBoxAttach.Text.Split(","c)
                attachFile = s
                attachDlg.ListBoxAttachments.Items.Add(attachFile)
            Next s
        End If
        Try
            Dim dlgResult As DialogResult = attachDlg.ShowDialog
            If dlgResult = DialogResult.OK Then
                ' An empty list on OK skips the rebuild, so the existing attachment text stays as
                ' it was.
                If attachDlg.ListBoxAttachments.Items.Count >= 1 Then
                    Me.TextBoxAttach.Text = ""
                    For i As Integer = 0 To attachDlg.ListBoxAttachments.Items.Count - 1
                        If Me.TextBoxAttach.Text = "" Then
                            Me.TextBoxAttach.Text = attachDlg.ListBoxAttachments.Items.Item(i)
                        Else
                            Me.TextBoxAttach.Text = Me.TextBoxAttach.Text & "," & attachDlg.ListBoxAttachments.Items.Item(i)
                        End If
                    Next i
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' Dispose sits after the try, so the dialog is released even when an exception was caught
        ' and reported.
        attachDlg.Dispose()
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

    Private Sub ToolBar1_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        ' Buttons are matched by their position in ToolBar1.Buttons, so reordering the toolbar
        ' changes which action each button runs. Positions 1, 5 and 7, and any beyond 8, do
        ' nothing.
        Select Case Me.ToolBar1.Buttons.IndexOf(e.Button)
            Case 0 ' Send
                ButtonSend.PerformClick()
            Case 2 ' Cut
                performCut()
            Case 3 ' Copy
                performCopy()
            Case 4 ' Paste
                performPaste()
            Case 6 ' Attach
                ButtonAttach.PerformClick()
            Case 8 ' Close
                Me.Close()
        End Select
    End Sub
    ''' <summary>
    ''' Acts on the first box, in this fixed order, that has selected text. The Exit Sub after each
    ''' action ends the chain, so with selections in two boxes only the earlier one is cut.
    ''' </summary>
    Private Sub performCut()
        Try
            If Me.TextBoxDisplayName.SelectedText <> "" Then Me.TextBoxDisplayName.Cut() : Exit Sub
            If Me.TextBoxSMTP.SelectedText <> "" Then Me.TextBoxSMTP.Cut() : Exit Sub
            If Me.TextBoxFrom.SelectedText <> "" Then Me.TextBoxFrom.Cut() : Exit Sub
            If Me.TextBoxTo.SelectedText <> "" Then Me.TextBoxTo.Cut() : Exit Sub
            If Me.TextBoxCc.SelectedText <> "" Then Me.TextBoxCc.Cut() : Exit Sub
            If Me.TextBoxMessage.SelectedText <> "" Then Me.TextBoxMessage.Cut() : Exit Sub
            If Me.TextBoxSub.SelectedText <> "" Then Me.TextBoxSub.Cut() : Exit Sub
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Uses the same box order as performCut, but its catch shows the full exception text rather
    ''' than just the message.
    ''' </summary>
    Private Sub performCopy()
        Try
            If Me.TextBoxDisplayName.SelectedText <> "" Then Me.TextBoxDisplayName.Copy() : Exit Sub
            If Me.TextBoxSMTP.SelectedText <> "" Then Me.TextBoxSMTP.Copy() : Exit Sub
            If Me.TextBoxFrom.SelectedText <> "" Then Me.TextBoxFrom.Copy() : Exit Sub
            If Me.TextBoxTo.SelectedText <> "" Then Me.TextBoxTo.Copy() : Exit Sub
            If Me.TextBoxCc.SelectedText <> "" Then Me.TextBoxCc.Copy() : Exit Sub
            If Me.TextBoxMessage.SelectedText <> "" Then Me.TextBoxMessage.Copy() : Exit Sub
            If Me.TextBoxSub.SelectedText <> "" Then Me.TextBoxSub.Copy() : Exit Sub
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Paste is chosen by focus rather than by selection, since pasting needs only an insertion
    ''' point. Subject is checked before Message here, the reverse of the cut and copy order.
    ''' </summary>
    Private Sub performPaste()
        Try
            If Me.TextBoxDisplayName.Focused Then Me.TextBoxDisplayName.Paste() : Exit Sub
            If Me.TextBoxSMTP.Focused Then Me.TextBoxSMTP.Paste() : Exit Sub
            If Me.TextBoxFrom.Focused Then Me.TextBoxFrom.Paste() : Exit Sub
            If Me.TextBoxTo.Focused Then Me.TextBoxTo.Paste() : Exit Sub
            If Me.TextBoxCc.Focused Then Me.TextBoxCc.Paste() : Exit Sub
            If Me.TextBoxSub.Focused Then Me.TextBoxSub.Paste() : Exit Sub
            If Me.TextBoxMessage.Focused Then Me.TextBoxMessage.Paste() : Exit Sub

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub MenuAttachment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAttachment.Click
        ButtonAttach.PerformClick()
    End Sub

    Private Sub MenuSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuSend.Click
        ButtonSend.PerformClick()
    End Sub

    Private Sub MenuClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Appends the selected address to whichever of To or Cc is chosen, with a semicolon separator;
    ''' a box holding "a" becomes "a;b". If neither radio button is checked, nothing changes.
    ''' </summary>
    Private Sub ListBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.DoubleClick
        If Me.RadioButtonTo.Checked Then
            If Me.TextBoxTo.Text = "" Then
                Me.TextBoxTo.Text = Me.ListBox1.SelectedItem
            Else
                Me.TextBoxTo.Text = Me.TextBoxTo.Text & ";" & Me.ListBox1.SelectedItem
            End If
        ElseIf Me.RadioButtonCc.Checked Then
            If Me.TextBoxCc.Text = "" Then
                Me.TextBoxCc.Text = Me.ListBox1.SelectedItem
            Else
                Me.TextBoxCc.Text = Me.TextBoxCc.Text & ";" & Me.ListBox1.SelectedItem
            End If
        End If
    End Sub
    ''' <summary>
    ''' Called only after a successful send. The From, display name and SMTP boxes are not cleared,
    ''' so the next message reuses those settings.
    ''' </summary>
    Private Sub clearBoxes()
        Me.TextBoxTo.Text = String.Empty
        Me.TextBoxCc.Text = String.Empty
        Me.TextBoxSub.Text = String.Empty
        Me.TextBoxAttach.Text = String.Empty
        Me.TextBoxMessage.Text = String.Empty
    End Sub


End Class
