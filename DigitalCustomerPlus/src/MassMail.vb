' Prints one form letter per checked customer, taking names and addresses from a Jet Access
' database and the dealer letterhead and letter bodies from text files. Load reads all customers,
' plus the IDs of customers with due vehicles, into dasCustomer, fills the checkbox list, and
' caches the dealer details and both letter texts in fields. The print button loops over the
' checked items, loads each customer's row into dasPrint and calls Print, whose PrintPage handler
' lays out a single page from that row and the cached fields. In reminder mode the loop then marks
' that customer's due vehicles as reminded.
Imports System.Data.OleDb

Partial Class MassMail

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' The connection is replaced in Load. The adapters open and close it themselves when filling,
    ''' while the reminder update opens it by hand.
    ''' </summary>
    Dim cnn1 As New OleDbConnection()
    Dim dapCustomer As New OleDbDataAdapter()
    Dim dasCustomer As New DataSet()
    ''' <summary>
    ''' dapPrint and dasPrint carry one customer at a time from ButtonPrint_Click to
    ''' PrintDocument1_PrintPage. The click handler refills them right before each Print call, and
    ''' the page handler reads Rows(0).
    ''' </summary>
    Dim dapPrint As New OleDbDataAdapter()
    Dim dasPrint As New DataSet()
    ''' <summary>
    ''' Set once in Load from the dealer file and the two letter files, then read by PrintPage for
    ''' every letter; if a file fails to load, the matching fields stay Nothing.
    ''' </summary>
    Dim dealerName, daddress, dphone, dfax, demail, tempStr, letterbody, letterbodyreminder As String
    Private Sub MassMail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim dbPath As String
        Try
            dbPath = dataPath + "\Customer.mdb"
            cnn1 = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + dbPath + ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Try
            ' Customer and Due must both be filled before the list loop, because that loop looks
            ' up both tables by name. If a query fails, the rest of this block is skipped and the
            ' loop below then fails on the missing table.
            dapCustomer.SelectCommand = New OleDbCommand("SELECT * FROM Customer", cnn1)
            dapCustomer.Fill(dasCustomer, "Customer")
            ' The customers whose autos the start counted as due, checked for the reminder letter.
            dapCustomer.SelectCommand = New OleDbCommand("SELECT CustomerID FROM CustomerAuto WHERE " & dueAutos, cnn1)
            ' The same dueAutos condition and dueParameters call are reused by the reminder
            ' UPDATE, so the customers checked here match the vehicles later marked.
            dueParameters(dapCustomer.SelectCommand)
            dapCustomer.Fill(dasCustomer, "Due")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Try
            i = 0
            ' i tracks the index of the item just added, which equals its position because items
            ' are only appended here.
            For Each row1 As DataRow In dasCustomer.Tables("Customer").Rows
                ListView1.Items.Add(row1("FirstName") & " " & row1("LastName"))
                ' The second column keeps the customer ID as text; ButtonPrint_Click reads it back
                ' with CInt to query that customer.
                ListView1.Items(i).SubItems.Add(row1("ID"))
                ' A customer starts checked only in reminder mode and only when Due holds a row
                ' with that ID. For ID 7 the filter is "CustomerID = 7"; one matching row gives
                ' Length 1, so the box is checked. In general mode every box starts unchecked.
                ListView1.Items(i).Checked = RadioButtonReminder.Checked AndAlso dasCustomer.Tables("Due").Select("CustomerID = " & row1("ID")).Length > 0
                i = i + 1
            Next row1
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' open the Dealer information file
        Try
            ' The file is read line by line in fixed order: the name, then four lines joined into
            ' a two-line address, then phone, fax and email, and finally a ninth line that is read
            ' and discarded.
            Dim reader1 As New System.IO.StreamReader(dataPath + "\dealerInfo.txt")
            dealerName = reader1.ReadLine
            daddress = reader1.ReadLine
            ' For address lines A, B, C and D the result is A, a newline, then "B, C  D", which
            ' PrintPage centres under the dealer name.
            daddress = daddress + vbNewLine + reader1.ReadLine + ", "
            daddress = daddress + reader1.ReadLine + "  "
            daddress = daddress + reader1.ReadLine
            dphone = reader1.ReadLine
            dfax = reader1.ReadLine
            demail = reader1.ReadLine
            reader1.ReadLine()
            reader1.Close()
        Catch
            MsgBox("Error... cannot read  dealer information", MsgBoxStyle.Exclamation, "Runtime Error")
        End Try
        'open reminder letter type 
        Try
            Dim reader2 As New System.IO.StreamReader(dataPath + "\MassMail.txt")
            letterbody = reader2.ReadToEnd
            reader2.Close()
        Catch
            MsgBox("Error... cannot read letter", MsgBoxStyle.Exclamation, "Error")
        End Try
        Try
            Dim reader3 As New System.IO.StreamReader(dataPath + "\reminder.txt")
            letterbodyreminder = reader3.ReadToEnd
            reader3.Close()
        Catch
            MsgBox("Error... cannot read letter", MsgBoxStyle.Exclamation, "Error")
        End Try

    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

    Private Sub ButtonPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrint.Click
        Dim Result As DialogResult
        Dim chosenItem As ListViewItem
        Dim i, id, numberchecked As Integer
        ' Counted once before the loop; the loop indexes CheckedItems from 0 to this count minus
        ' 1.
        numberchecked = ListView1.CheckedItems.Count()
        If numberchecked < 1 Then
            MsgBox("Select  customers to send letter by clicking the checkboxes", MsgBoxStyle.Information, "Select")
            Return
        End If
        ' Linking the dialog to PrintDocument1 makes the printer picked in the dialog the one used
        ' by every Print call below.
        PrintDialog1.Document = PrintDocument1
        Result = PrintDialog1.ShowDialog()
        If Result = DialogResult.OK Then
            Cursor = Cursors.WaitCursor
            Labelstatus.Visible = True
            ProgressBar1.Visible = True
            ProgressBar1.Minimum = 0
            ProgressBar1.Maximum = numberchecked
            ProgressBar1.Value = 0
            ProgressBar1.Step = 1
            Try
                For i = 0 To numberchecked - 1
                    ' The bar is stepped before the work, so the label shows a 1-based count, such
                    ' as 3 for the third customer, and the value reaches exactly Maximum on the
                    ' last one.
                    ProgressBar1.Value += 1
                    Labelstatus.Text = "Processing... " & ProgressBar1.Value
                    chosenItem = ListView1.CheckedItems.Item(i)
                    id = CInt(chosenItem.SubItems(1).Text)
                    dapPrint.SelectCommand = New OleDbCommand("SELECT * FROM Customer WHERE ID =  ?", cnn1)
                    dapPrint.SelectCommand.Parameters.Add("@ID", OleDbType.Integer)
                    dapPrint.SelectCommand.Parameters("@ID").Value = id
                    ' Clearing first leaves only the current customer in the table, so Rows(0) in
                    ' PrintPage refers to this customer and not an earlier one.
                    dasPrint.Clear()
                    dapPrint.Fill(dasPrint, "Customer")
                    ' Print raises PrintPage before it returns, so each checked customer becomes
                    ' its own print job. An exception here ends the loop, leaving later customers
                    ' unprinted and unmarked.
                    PrintDocument1.Print()
                    ' print letter
                    ' The vehicles that a reminder letter tells of are marked as reminded, so the
                    ' count at start leaves them out.
                    If RadioButtonReminder.Checked Then
                        Dim cmdReminded As New OleDbCommand("UPDATE CustomerAuto SET ReminderSent = ? WHERE CustomerID = ? AND " & dueAutos, cnn1)
                        cmdReminded.Parameters.Add("@ReminderSent", OleDbType.Boolean).Value = True
                        cmdReminded.Parameters.Add("@CustomerID", OleDbType.Integer).Value = id
                        dueParameters(cmdReminded)
                        ' ExecuteNonQuery, unlike Fill, needs the connection open, so it is opened
                        ' and closed around each update.
                        cnn1.Open()
                        cmdReminded.ExecuteNonQuery()
                        cnn1.Close()
                    End If
                Next i
                MsgBox("Finished printing letters", MsgBoxStyle.Information, "Mass Mail")
                Cursor = Cursors.Default
            Catch ex As Exception
                MsgBox(ex.Message)
                Cursor = Cursors.Default
            End Try
        End If
        ' These lines run whether the dialog was accepted or cancelled, and also after the loop
        ' fails.
        ProgressBar1.Visible = False
        Labelstatus.Visible = False
    End Sub
    ' on  print  page event
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        PrinterUnits(sender, e)
        Try

            ' set new margin for the print page so that not printer page margin can be changed
            ' using printersetting.DefaultPageSettings.Margins will save the new settings with 
            ' every print job
            PrintDocument1.DefaultPageSettings.Margins.Left = 100
            PrintDocument1.DefaultPageSettings.Margins.Right = 100
            PrintDocument1.DefaultPageSettings.Margins.Top = 100
            PrintDocument1.DefaultPageSettings.Margins.Bottom = 100

            ' Both page-settings objects get the same margins of 100; the layout below reads only
            ' PrintDocument1.DefaultPageSettings.
            PrintDocument1.PrinterSettings.DefaultPageSettings.Margins.Left = 100
            PrintDocument1.PrinterSettings.DefaultPageSettings.Margins.Right = 100
            PrintDocument1.PrinterSettings.DefaultPageSettings.Margins.Top = 100
            PrintDocument1.PrinterSettings.DefaultPageSettings.Margins.Bottom = 100

            ' set printing area 
            With PrintDocument1.DefaultPageSettings
                ' The drawable box is the page bounds less the margins, trimmed by small fixed
                ' offsets on each side. For a page whose Bounds run 0 to 850 across and 0 to 1100
                ' down, leftMargin is 90, rightMargin 715, topMargin 95 and bottomMargin 980,
                ' giving printWidth 625 and printHeight 885.
                Dim leftMargin As Integer = .Bounds.Left + .Margins.Left - 10
                Dim rightMargin As Integer = .Bounds.Right - .Margins.Right - 35
                Dim topMargin As Integer = .Bounds.Top + .Margins.Top - 5
                Dim bottomMargin As Integer = .Bounds.Bottom - .Margins.Bottom - 20
                Dim printWidth As Integer = rightMargin - leftMargin
                Dim printHeight As Integer = bottomMargin - topMargin

                Dim size As New SizeF
                size = Nothing
                Dim x As Integer = leftMargin
                Dim y As Integer = topMargin
                Using linepen As New Pen(Color.Black, 1), linepen2 As New Pen(Color.Black, 2)
                Dim area As New RectangleF

                area = Nothing
                Dim rec As New Rectangle
                rec = Nothing

                ' Every letter reads the single row that ButtonPrint_Click placed in dasPrint just
                ' before calling Print.
                Dim letterRow As DataRow = dasPrint.Tables("Customer").Rows(0)
                Using printFont As Font = New Font("Arial", 11), printFontbig As Font = New Font("Arial", 14), printFontsmall As Font = New Font("Arial", 12), printFontbold As Font = New Font("Arial", 14, FontStyle.Bold)
                Using drawFormat As StringFormat = New StringFormat(), drawFormatright As StringFormat = New StringFormat(), drawFormatcenter As StringFormat = New StringFormat()
                drawFormat.Alignment = StringAlignment.Near
                drawFormatright.Alignment = StringAlignment.Far
                drawFormatcenter.Alignment = StringAlignment.Center
                ' Each one-line area is as high as Font.Height, a little less than the line on a
                ' printer. Windows draws such a line clipped; Mono's GDI+ leaves it out unless
                ' NoClip is set.
                drawFormat.FormatFlags = StringFormatFlags.NoClip
                drawFormatcenter.FormatFlags = StringFormatFlags.NoClip
                Dim newStr As String
                ' print dealer name and address
                x = leftMargin
                area = New RectangleF(x, y, printWidth, printFontbold.Height)
                e.Graphics.DrawString(dealerName.ToUpper(), printFontbold, Brushes.Black, area, drawFormatcenter)
                y = y + printFontsmall.Height ' add single space to avoid header on address
                Dim totalLines As Integer
                Dim charactersonPage As Integer
                area = New RectangleF(x, y, printWidth, bottomMargin - y)
                ' MeasureString fits the address into the full width and remaining height and
                ' returns in totalLines the number of lines it takes, counting the newline from
                ' the dealer file. The address area is then sized to exactly that many lines and y
                ' moves past it; a two-line address that does not wrap gives totalLines 2.
                e.Graphics.MeasureString(daddress.ToUpper, printFontsmall, New SizeF(area.Width, area.Height), drawFormat, charactersonPage, totalLines)
                area = New RectangleF(x, y, printWidth, (totalLines) * printFontsmall.Height)
                e.Graphics.DrawString(daddress, printFontsmall, Brushes.Black, area, drawFormatcenter)
                y = y + totalLines * printFontsmall.Height
                '  phone and fax
                newStr = "Tel: " + dphone + "  Fax: " + dfax.Trim 'add trim to remove extra space before vbNewLine
                area = New RectangleF(x, y, printWidth, printFontsmall.Height)
                e.Graphics.DrawString(newStr, printFontsmall, Brushes.Black, area, drawFormatcenter)
                y = y + printFontsmall.Height
                ' email
                newStr = ("E-Mail: " + demail)
                area = New RectangleF(x, y, printWidth, printFontsmall.Height)
                e.Graphics.DrawString(newStr, printFont, Brushes.Black, area, drawFormatcenter)
                ' Three line heights of space separate the letterhead from the date.
                y = y + 3 * printFont.Height
                ' date
                x = leftMargin
                area = New RectangleF(x, y, printWidth, printFont.Height)
                ' The date is today's, written as the month name, a two-digit day and a four-digit
                ' year.
                e.Graphics.DrawString(Format(Date.Today, "MMMM dd, yyyy"), printFont, Brushes.Black, area, drawFormat)
                y = y + 4 * printFont.Height
                ' salutation   
                area = New RectangleF(x, y, printWidth, printFont.Height)
                ' The recipient block is the name, the street, then city, province and postal
                ' fields, each one line high at x and drawn from the current customer row.
                newStr = (letterRow.Item("FirstName") & " " & letterRow.Item("LastName"))
                e.Graphics.DrawString(newStr, printFont, Brushes.Black, area, drawFormat)
                y = y + printFont.Height
                area = New RectangleF(x, y, printWidth, printFont.Height)
                newStr = (letterRow.Item("StreetAddress"))
                e.Graphics.DrawString(newStr, printFont, Brushes.Black, area, drawFormat)
                y = y + printFont.Height
                area = New RectangleF(x, y, printWidth, printFont.Height)
                newStr = (letterRow.Item("City") & ", " & letterRow.Item("Province") & "  " & letterRow.Item("AreaCode"))
                e.Graphics.DrawString(newStr, printFont, Brushes.Black, area, drawFormat)
                ' Four line heights separate the recipient block from the salutation, and two more
                ' separate the salutation from the body.
                y = y + 4 * printFont.Height
                area = New RectangleF(x, y, printWidth, printFont.Height)
                newStr = "Dear " & letterRow.Item("FirstName") & " " & letterRow.Item("LastName") & ","
                e.Graphics.DrawString(newStr, printFont, Brushes.Black, area, drawFormat)
                y = y + 2 * printFont.Height
                ' The body gets all the remaining height down to bottomMargin. Any text beyond
                ' that is not carried to a second page.
                area = New RectangleF(x, y, printWidth, bottomMargin - y)
                'print letterbody
                If RadioButtonGeneral.Checked = True Then

                    ' The general body is drawn only when RadioButtonGeneral is checked; otherwise
                    ' the reminder body is used. The database update in ButtonPrint_Click depends
                    ' on RadioButtonReminder instead.
                    e.Graphics.DrawString(letterbody, printFont, Brushes.Black, area, drawFormat)
                Else
                    e.Graphics.DrawString(letterbodyreminder, printFont, Brushes.Black, area, drawFormat)
                End If
                End Using
                End Using
                End Using

            End With ' printdocument
        Catch ex As Exception
            ' A failure here shows a message and ends the page with whatever was already drawn.
            ' HasMorePages is never set, so each job stays one page.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ButtonSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSelect.Click
        Dim i As Integer
        Try
            ' Checks every row, whatever mode the form started in.
            For i = 0 To ListView1.Items.Count - 1
                ListView1.Items(i).Checked = True

            Next i
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ButtonClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClear.Click
        Dim i As Integer
        Try
            ' Unchecks every row; ButtonPrint_Click then refuses to print until at least one row
            ' is checked again.
            For i = 0 To ListView1.Items.Count - 1
                ListView1.Items(i).Checked = False

            Next i
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class 'class
