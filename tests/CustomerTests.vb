Imports System.IO
Imports System.Linq
Imports DigitalCustomerPlus

Public Class CustomerTests

    ''' <summary>
    ''' Returns the new customer's ID from last_insert_rowid. Every customer gets the same Red Deer,
    ''' Alberta address, which the reminder letter test matches.
    ''' </summary>
    Private Shared Function AddCustomer(ByVal first As String, ByVal last As String, ByVal email As String) As Long
        Return Ui.Rows("Customer.mdb", "INSERT INTO Customer (FirstName, LastName, StreetAddress, City, Province, AreaCode, EMail) VALUES (?, ?, '12 Elm Road', 'Red Deer', 'Alberta', 'T4N 1A1', ?); SELECT last_insert_rowid()", first, last, email).Rows(0)(0)
    End Function

    ' A vehicle of the customer with its oil change due in oilDays days.
    Private Shared Function AddAuto(ByVal customer As Long, ByVal oilDays As Integer) As Long
        ' The due date is today plus oilDays at 15:00, stored as "yyyy-MM-dd HH:mm:ss".
        ' ReminderSent starts at 0, so the vehicle counts as not yet reminded.
        Return Ui.Rows("Customer.mdb", "INSERT INTO CustomerAuto (CustomerID, Make, Model, OilChangeDue, ReminderSent) VALUES (?, 'Ford', 'Focus', ?, 0); SELECT last_insert_rowid()", customer, Date.Today.AddDays(oilDays).AddHours(15).ToString("yyyy-MM-dd HH:mm:ss")).Rows(0)(0)
    End Function

    ''' <summary>
    ''' Clicks a button by caption, searching nested containers depth first.
    ''' </summary>
    Private Shared Sub Click(ByVal parent As Control, ByVal text As String)
        For Each c As Control In parent.Controls
            ' "&" mnemonic markers are stripped, so a caption "&OK" matches "OK".
            If TypeOf c Is Button AndAlso c.Text.Replace("&", "") = text Then CType(c, Button).PerformClick() : Exit Sub
            Click(c, text)
        Next
    End Sub

    ' Double-clicks an address in EMail's customer list, as the user picks a recipient.
    Private Shared Sub Pick(ByVal mail As EMail, ByVal address As String)
        mail.ListBox1.SelectedItem = address
        ' OnDoubleClick is protected on Control, so it is invoked by reflection to raise the
        ' list's DoubleClick with the address already selected.
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(mail.ListBox1, New Object() {EventArgs.Empty})
    End Sub

    ' The newest message file in folder written since moment, waited for up to 10 seconds.
    Private Shared Function MailSince(ByVal folder As String, ByVal moment As Date) As String
        ' 50 tries 200 ms apart give the 10-second wait.
        For i As Integer = 1 To 50
            If Directory.Exists(folder) Then
                ' A file written up to one second before moment still counts, which allows for
                ' coarse file timestamps. Of the matching files the latest written is read.
                Dim f = New DirectoryInfo(folder).GetFiles().Where(Function(x) x.LastWriteTime >= moment.AddSeconds(-1)).OrderBy(Function(x) x.LastWriteTime).LastOrDefault()
                If f IsNot Nothing Then Return File.ReadAllText(f.FullName)
            End If
            Threading.Thread.Sleep(200)
        Next
        ' An empty result lets the Contains assertions fail plainly when no message arrived.
        Return ""
    End Function

    ''' <summary>
    ''' The SMTP test reads delivered messages from the "Mail/new" folder under HOME.
    ''' </summary>
    Private Shared ReadOnly smtpInbox As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "Mail", "new")

    ' Start: vehicles due and not reminded are counted and ServiceDialog shows the count; Yes opens
    ' the mass mail on the reminder letter with the customers of the due vehicles checked.
    <Fact>
    Public Sub StartAsksToSendTheDueReminders()
        Ui.Run(Sub()
                   ' dataPath is pointed at the test data folder before any count or form reads
                   ' the database.
                   Module1.dataPath = Ui.DataDir
                   Dim due As Long = AddCustomer("Sam", "Start", "")
                   ' Due in 2 days falls inside the 7-day window of the prompt. The 30-day vehicle
                   ' below stays outside it.
                   AddAuto(due, 2)
                   Dim notDue As Long = AddCustomer("Nell", "Start", "")
                   AddAuto(notDue, 30)
                   ' The expected count comes from dueServiceCount instead of being fixed, since
                   ' other due vehicles may already be in the database.
                   Dim expected As Integer = Module1.dueServiceCount()
                   Dim text As String = Nothing
                   Dim reminder As Boolean = False
                   Dim checkedIds As New List(Of String)
                   ' Both handlers are queued before the manager is shown. The first answers Yes
                   ' on ServiceDialog, and the second reads the MassMail form that Yes opens.
                   Ui.OnDialog(Sub(f)
                                   Dim d As ServiceDialog = f
                                   text = d.Label1.Text
                                   d.ButtonYes.PerformClick()
                               End Sub)
                   Ui.OnDialog(Sub(f)
                                   reminder = CType(f, MassMail).RadioButtonReminder.Checked
                                   ' SubItems(1) of each checked row holds the customer ID
                                   ' compared below.
                                   checkedIds.AddRange(CType(f, MassMail).ListView1.CheckedItems.Cast(Of ListViewItem)().Select(Function(x) x.SubItems(1).Text))
                                   f.Close()
                               End Sub)
                   Dim w As New CustomerManager
                   w.Show()
                   ' The prompt appears at start-up, so messages are pumped for up to 3 seconds
                   ' before asserting.
                   Ui.Pump(3000)
                   Assert.StartsWith("Oil change and/or service of " & expected & " auto(s) are due in next 7 days", text)
                   Assert.True(reminder)
                   Assert.Contains(CStr(due), checkedIds)
                   Assert.DoesNotContain(CStr(notDue), checkedIds)
               End Sub)
    End Sub

    ' E-mail through the SMTP server typed in the dialog: recipients picked from the customers,
    ' an attachment, then a second mail that must not carry the first one's attachment.
    <Fact>
    Public Sub EMailThroughTheSmtpServer()
        Ui.Run(Sub()
                   Module1.dataPath = Ui.DataDir
                   AddCustomer("Ann", "Smtp", "ann.smtp@example.com")
                   AddCustomer("Ben", "Smtp", "ben.smtp@example.com")
                   Dim attachment As String = Path.Combine(Ui.DataDir, "price-list-smtp.txt")
                   File.WriteAllText(attachment, "Winter tires 20% off")
                   Dim mail As New EMail
                   mail.Show()
                   mail.TextBoxSMTP.Text = "127.0.0.1"
                   mail.TextBoxFrom.Text = "sales@example.com"
                   mail.TextBoxDisplayName.Text = "Your Dealership"
                   Pick(mail, "ann.smtp@example.com")
                   ' Checking Cc before the second pick sends Ben's address to the Cc field, not
                   ' To.
                   mail.RadioButtonCc.Checked = True
                   Pick(mail, "ben.smtp@example.com")
                   mail.TextBoxSub.Text = "Winter offer SMTP"
                   mail.TextBoxMessage.Text = "Come and see us."
                   ' Queued before ButtonAttach. The attachment form adds the file and confirms
                   ' with OK.
                   Ui.OnDialog(Sub(f)
                                   Dim a As MailAttach = f
                                   a.TextBoxFile.Text = attachment
                                   a.ButtonAdd.PerformClick()
                                   a.ButtonOK.PerformClick()
                               End Sub)
                   mail.ButtonAttach.PerformClick()
                   Dim t0 As Date = Now
                   mail.ButtonSend.PerformClick()
                   ' The message is awaited in the inbox written since the send.
                   Dim received As String = MailSince(smtpInbox, t0)
                   Assert.Contains("Mail sent to recipient(s)", Ui.Messages)
                   Assert.Contains("Subject: Winter offer SMTP", received)
                   Assert.Contains("ann.smtp@example.com", received)
                   Assert.Contains("ben.smtp@example.com", received)
                   Assert.Contains("price-list-smtp.txt", received)

                   mail.TextBoxTo.Text = "ann.smtp@example.com"
                   mail.TextBoxSub.Text = "No attachment SMTP"
                   mail.TextBoxMessage.Text = "Thank you."
                   ' Waiting more than one second gives the second mail a later timestamp outside
                   ' MailSince's one-second allowance, so the first file cannot be returned.
                   Threading.Thread.Sleep(1100)
                   t0 = Now
                   mail.ButtonSend.PerformClick()
                   received = MailSince(smtpInbox, t0)
                   Assert.Contains("Subject: No attachment SMTP", received)
                   ' The second message is checked to carry none of the first one's attachment.
                   Assert.DoesNotContain("price-list-smtp.txt", received)
               End Sub)
    End Sub

    ' E-mail through Outlook: the message with its Cc and attachment lands in the outbox.
    <Fact>
    Public Sub EMailThroughOutlook()
        Ui.Run(Sub()
                   Module1.dataPath = Ui.DataDir
                   Dim attachment As String = Path.Combine(Ui.DataDir, "price-list-outlook.txt")
                   File.WriteAllText(attachment, "Oil change 29.95")
                   Dim mail As New EMail
                   mail.Show()
                   ' RadioButtonOL routes the send through Outlook. The message is then read from
                   ' the "outbox" folder under the data folder.
                   mail.RadioButtonOL.Checked = True
                   mail.TextBoxTo.Text = "cal.outlook@example.com"
                   mail.TextBoxCc.Text = "dee.outlook@example.com"
                   mail.TextBoxSub.Text = "Spring offer Outlook"
                   mail.TextBoxMessage.Text = "<b>Come and see us.</b>"
                   mail.CheckBoxHTML.Checked = True
                   mail.TextBoxAttach.Text = attachment
                   Dim t0 As Date = Now
                   mail.ButtonSend.PerformClick()
                   Dim sent As String = MailSince(Path.Combine(Ui.DataDir, "outbox"), t0)
                   Assert.Contains("Mail sent to recipient(s)", Ui.Messages)
                   Assert.Contains("Subject: Spring offer Outlook", sent)
                   Assert.Contains("cal.outlook@example.com", sent)
                   ' The Cc header name is matched case-insensitively.
                   Assert.Matches("(?i)cc: dee.outlook@example.com", sent)
                   Assert.Contains("text/html", sent)
                   Assert.Contains("price-list-outlook.txt", sent)
               End Sub)
    End Sub

    <Fact>
    Public Sub EMailWithoutRecipientIsRefused()
        Ui.Run(Sub()
                   Module1.dataPath = Ui.DataDir
                   Dim mail As New EMail
                   mail.Show()
                   mail.RadioButtonOL.Checked = True
                   mail.TextBoxSub.Text = "Nobody"
                   mail.TextBoxMessage.Text = "Nobody reads this."
                   mail.ButtonSend.PerformClick()
                   ' The refusal is the only message, so no "Mail sent" confirmation followed it.
                   Assert.Equal(New String() {"Atleast one recipent is required.  Enter valid recipient e-mail id(s)"}, Ui.Messages.ToArray())
               End Sub)
    End Sub

    ' Mass mail: the reminder letter printed for a checked customer with the dealer's block; the
    ' customer's due vehicle is marked as reminded, the one not due is not.
    <Fact>
    Public Sub MassMailPrintsTheReminderLetter()
        Ui.Run(Sub()
                   Module1.dataPath = Ui.DataDir
                   Dim c As Long = AddCustomer("Mia", "Massmail", "")
                   Dim due As Long = AddAuto(c, 3)
                   Dim later As Long = AddAuto(c, 40)
                   Dim mass As New MassMail
                   mass.Show()
                   ' The row for this customer is found by the ID in SubItems(1) and checked.
                   mass.ListView1.Items.Cast(Of ListViewItem)().First(Function(x) x.SubItems(1).Text = CStr(c)).Checked = True
                   mass.RadioButtonReminder.Checked = True
                   ' The form opened by Print is answered by clicking its OK button.
                   Ui.OnDialog(Sub(f) Click(f, "OK"))
                   Dim t0 As Date = Now
                   mass.ButtonPrint.PerformClick()
                   Dim printed As String = Ui.PrintedSince(t0)
                   ' The dealer block is matched on the first line of dealerInfo.txt in upper
                   ' case.
                   Assert.Contains(File.ReadAllLines(Path.Combine(Ui.DataDir, "dealerInfo.txt"))(0).ToUpper(), printed)
                   Assert.Contains("Dear Mia Massmail,", printed)
                   ' " +" allows one or more spaces between province and postal code.
                   Assert.Matches("Red Deer, Alberta +T4N 1A1", printed)
                   Assert.Contains(File.ReadAllLines(Path.Combine(Ui.DataDir, "reminder.txt"))(0).Split(" "c)(0), printed)
                   ' Only the auto due in 3 days is flagged as reminded. The one due in 40 days
                   ' keeps 0.
                   Assert.True(Ui.Rows("Customer.mdb", "SELECT ReminderSent FROM CustomerAuto WHERE ID = ?", due).Rows(0)(0))
                   Assert.False(Ui.Rows("Customer.mdb", "SELECT ReminderSent FROM CustomerAuto WHERE ID = ?", later).Rows(0)(0))
               End Sub)
    End Sub

    ' Edit the letters: both texts are saved to reminder.txt and MassMail.txt as they stand, with no
    ' line break added at each save.
    <Fact>
    Public Sub EditTheLetters()
        Ui.Run(Sub()
                   Module1.dataPath = Ui.DataDir
                   Dim letters As New ReminderLetter
                   letters.Show()
                   letters.RTBReminder.Text = "Your oil change is due."
                   letters.RTBMassMail.Text = "Our spring sale starts Monday."
                   letters.ButtonSave.PerformClick()
                   Assert.Contains("Changes have been successfully saved.", Ui.Messages)
                   ' Exact equality shows no line break was appended to either saved file.
                   Assert.Equal("Your oil change is due.", File.ReadAllText(Path.Combine(Ui.DataDir, "reminder.txt")))
                   Assert.Equal("Our spring sale starts Monday.", File.ReadAllText(Path.Combine(Ui.DataDir, "MassMail.txt")))
               End Sub)
    End Sub
End Class
