' Builds a work order from three lists: parts in ListView1, labour in ListView2 and miscellaneous
' charges in ListView3. On load the form reads dealer details and rate settings from text files by
' line position and creates two OleDb connections. Each add handler shows a modal dialog, reads
' its pass* fields unless cancelFlag is set, appends a row and adds to a running total field
' (partTot, labTot or miscTot, plus partCost or labCost). It then calls UpdateTotals, which sums
' the totals into subtot and applies GST and PST as the checkboxes select. Delete handlers
' subtract a row's amounts before removing it, so the running totals track the list contents.
Imports System.Data.OleDb

Partial Public Class CreateOrder
    Inherits System.Windows.Forms.Form

    Private Sub CreateOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            Dim dealerInfo As System.IO.StreamReader
            ' The file is read by position: name, then street; the next three lines are appended
            ' as "town, province  postcode" on a second line; then phone, fax and email. A ninth
            ' line is read and discarded.
            dealerInfo = New System.IO.StreamReader(dataPath & "\dealerInfo.txt")
            dealerName = dealerInfo.ReadLine()
            daddress = dealerInfo.ReadLine()
            daddress = daddress & vbCrLf & dealerInfo.ReadLine & ", "
            daddress = daddress & dealerInfo.ReadLine & "  "
            daddress = daddress & dealerInfo.ReadLine
            dphone = dealerInfo.ReadLine()
            dfax = dealerInfo.ReadLine()
            demail = dealerInfo.ReadLine()
            dealerInfo.ReadLine()
            dealerInfo.Close()
        Catch
            MsgBox("Error... cannot read  dealer information", MsgBoxStyle.Exclamation, "Runtime Error")
        End Try

        Dim io As System.IO.StreamReader = Nothing
        Try
            Dim optionspos As Integer
            Dim dataFile As String
            io = New System.IO.StreamReader(Application.StartupPath & "\options.txt")
            io.ReadLine()
            io.ReadLine()
            io.ReadLine()
            io.ReadLine()
            io.ReadLine()
            ' Val reads only leading numeric text, so a blank or non-numeric line gives a markup
            ' of 0.
            labourMarkup = Val(io.ReadLine())

            io.ReadLine()
            dataFile = io.ReadLine()
            ' Everything after the first "=" is kept and trimmed, so "GST = 5" yields 5. With no
            ' "=", IndexOf returns -1, Remove(0, 0) leaves the whole line, and CDec must parse it
            ' as is.
            optionspos = dataFile.IndexOf("=")
            dataFile = dataFile.Remove(0, optionspos + 1)
            GSTRate = CDec(dataFile.Trim)

            dataFile = io.ReadLine()
            optionspos = dataFile.IndexOf("=")
            dataFile = dataFile.Remove(0, optionspos + 1)
            PSTRate = CDec(dataFile.Trim)

            io.ReadLine()
            io.ReadLine()

            ' CDec throws on a blank or non-numeric line, which goes to the Catch; rates assigned
            ' before that point keep their values.
            LabourRate = CDec(io.ReadLine())
            io.Close()
        Catch
            MsgBox("Error cannot read  options", MsgBoxStyle.Exclamation, "Runtime Error")
        Finally
            ' Runs on the error path as well; on success the reader is closed a second time, which
            ' StreamReader allows.
            If io IsNot Nothing Then io.Close()
        End Try

        Try
            Dim dbpath As String
            dbpath = dataPath & "\Autoparts.mdb"
            ' Only the connection object is created here; nothing in this file opens it.
            dataConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dbpath & ";Jet OLEDB:Database Password=<database-password>")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Try
            Dim dbpath2 As String
            dbpath2 = dataPath & "\Vehicles.mdb"
            dataConnection2 = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dbpath2 & ";Jet OLEDB:Database Password=<database-password>")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' With no markup there is nothing to toggle, so the checkbox is disabled and the base rate
        ' is shown.
        If labourMarkup = 0 Then
            CheckBoxMarkup.Enabled = False
            TextBoxRate.Text = Format(LabourRate, "0.00")
        End If

        ' Checked shows the base rate; unchecked applies the markup. For example, rate 80 with
        ' markup 25 gives 80 × 1.25 = 100.00. When markup is 0, both branches show the same value.
        If CheckBoxMarkup.Checked Then
            TextBoxRate.Text = Format(LabourRate, "0.00")
        Else
            TextBoxRate.Text = Format(Convert.ToDouble(LabourRate) * (1 + labourMarkup / 100), "0.00")
        End If

        ComboWOStatus.SelectedIndex = 0

        ComboServiceType.SelectedIndex = 0

        ' The default time is the date picked in DateTimePicker2 at 9:00 AM. It is built as a
        ' date-literal string, so CDate must parse the short date text in the current culture.
        DateTimePicker3.Value = CDate("#" & DateTimePicker2.Value.ToShortDateString & " 9:00:00 AM#")

    End Sub

    Private Sub ButtonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdd.Click

        Dim WOPartForm As New AddWOItems
        WOPartForm.ShowDialog()

        ' A cancelled dialog leaves every list and total unchanged.
        If WOPartForm.cancelFlag = True Then
            WOPartForm.Dispose()
            ListView1.Focus()
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        Try
            Dim totalAmount As Decimal
            Dim partAmount As Decimal
            Dim rowcount As Integer
            ' The count taken before Add is the index the new row receives, and it is used to
            ' address that row below.
            rowcount = ListView1.Items.Count

            ListView1.Items.Add(WOPartForm.passcode)

            ' Column order is code, description, qty, unit sell price, extended sell, extended
            ' cost. The delete handler reads columns 4 and 5 by index, so this order must be kept.
            ListView1.Items(rowcount).SubItems.Add(WOPartForm.passdescription)

            ListView1.Items(rowcount).SubItems.Add(WOPartForm.passQty)

            ListView1.Items(rowcount).SubItems.Add(WOPartForm.passParts)

            ' Example: qty "2", parts "15.50" and unit price "9.00" give column 4 = 31.00 and
            ' column 5 = 18.00. partTot then grows by 31 and partCost by 18.
            partAmount = Val(WOPartForm.passQty) * Val(WOPartForm.passParts)
            ListView1.Items(rowcount).SubItems.Add(Format(partAmount, "0.00"))

            totalAmount = Val(WOPartForm.passQty) * Val(WOPartForm.passUnitPrice)
            ListView1.Items(rowcount).SubItems.Add(Format(totalAmount, "0.00"))

            ListView1.Items(rowcount).Selected = True
            ListView1.Focus()

            partTot = Convert.ToDouble(partTot) + Val(WOPartForm.passParts) * Val(WOPartForm.passQty)

            partCost = Convert.ToDouble(partCost) + Val(WOPartForm.passUnitPrice) * Val(WOPartForm.passQty)

            PartsTotal.Text = Format(partTot, "0.00")
            UpdateTotals()
            WOPartForm.Close()
            WOPartForm.Dispose()

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Information, "Runtime error")
            Me.Cursor = Cursors.Default

        End Try

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Each tax is computed on subtot alone, never on subtot plus the other tax. For example,
    ''' subtot 100 with GST 5 and PST 7 gives 5.00 and 7.00, for a grand total of 112.00. subtot and
    ''' GrandTot are fields so the checkbox handlers can reuse them.
    ''' </summary>
    Private Sub UpdateTotals()

        Try

            subtot = partTot + labTot + miscTot

            Total.Text = Format(subtot, "0.00")

            Dim GSTtot, PSTtot As Decimal

            ' calculate taxes
            If CheckBoxGST.Checked Then
                GSTtot = subtot * GSTRate / 100
                GST.Text = Format(GSTtot, "0.00")
            Else
                GSTtot = 0
                GST.Text = "0.00"
            End If
            If CheckBoxPST.Checked Then
                PSTtot = subtot * PSTRate / 100
                PST.Text = Format(PSTtot, "0.00")
            Else
                PSTtot = 0
                PST.Text = "0.00"
            End If

            GrandTot = subtot + GSTtot + PSTtot

            GrandTotal.Text = Format(GrandTot, "0.00")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "Runtime error")
        End Try

    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click

        Me.Close()

    End Sub

    Private Sub ButtonDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDelete.Click

        If ListView1.Items.Count < 1 Then
            MsgBox("No items to delete", MsgBoxStyle.Information, "Delete Item")
            Exit Sub
        End If

        If ListView1.SelectedIndices.Count < 1 Then
            MsgBox("Select an item to delete", MsgBoxStyle.Information, "Delete Item")
            Exit Sub
        End If

        If MsgBox("Are you sure you want to remove this item from the work order?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Delete Item") = MsgBoxResult.Yes Then

            Try
                Dim SelIndex As Integer
                ' Only the first selected index is used, so one row is removed per click.
                SelIndex = ListView1.SelectedIndices(0)
                ' A row whose extended-amount column is empty is removed without changing any
                ' total.
                If ListView1.SelectedItems(0).SubItems(4).Text = String.Empty Then GoTo RemoveSelection
                partTot = partTot - Decimal.Parse(ListView1.SelectedItems(0).SubItems(4).Text)
                partCost = partCost - Decimal.Parse(ListView1.SelectedItems(0).SubItems(5).Text)
                PartsTotal.Text = Format(partTot, "0.00")

                UpdateTotals()

RemoveSelection:

                ' If Decimal.Parse throws above, the Catch runs and the row stays in the list.
                ListView1.Items.RemoveAt(SelIndex)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Information, "Runtime error")

            End Try
        End If

    End Sub


    Private Sub ButtonAddLabour_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAddLabour.Click

        ' The rate box must be filled before labour can be priced.
        If TextBoxRate.Text = String.Empty Then
            MsgBox("Hourly Labour Rate is not entered.  Please set rate by selecting Tools->Preferences->Options from the MAIN MENU", MsgBoxStyle.Information, "Input error")
            Exit Sub
        End If

        Dim WOLabourForm As New AddWOLabItems
        ' The dialog receives the rate as displayed, which includes the markup when the checkbox
        ' is unchecked.
        WOLabourForm.hrate = Val(TextBoxRate.Text)
        WOLabourForm.ShowDialog()

        If WOLabourForm.cancelFlag Then
            ListView2.Focus()
            WOLabourForm.Dispose()
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        Try
            Dim labAmount As Decimal
            Dim rowcount As Integer
            rowcount = ListView2.Items.Count
            ListView2.Items.Add(WOLabourForm.passLabCode)
            ListView2.Items(rowcount).SubItems.Add(WOLabourForm.passLabDesc)
            ListView2.Items(rowcount).SubItems.Add(WOLabourForm.passLabTech)
            ' Hours are shown to one decimal; the unrounded hours are kept in the row's Tag for the
            ' delete handler.
            ListView2.Items(rowcount).SubItems.Add(Format(Val(WOLabourForm.passLabHrs), "0.0"))
            ListView2.Items(rowcount).Tag = Val(WOLabourForm.passLabHrs)
            ' The billed amount uses the dialog's passLabRate, while labCost uses the base
            ' LabourRate, so the two differ by the markup. Example: 1.25 h at 100 shows "1.3",
            ' bills 125.00 and costs 1.25 × 80 = 100.
            labAmount = Val(WOLabourForm.passLabHrs) * Val(WOLabourForm.passLabRate)
            ListView2.Items(rowcount).SubItems.Add(Format(labAmount, "0.00"))

            ListView2.Items(rowcount).Selected = True
            ListView2.Focus()
            ' labTot is increased by the unrounded Decimal, while the delete handler subtracts the
            ' two-decimal text from column 4.
            labTot = labTot + labAmount

            labCost = Convert.ToDouble(labCost) + Val(WOLabourForm.passLabHrs) * Convert.ToDouble(LabourRate)
            LabourTotal.Text = Format(labTot, "0.00")

            UpdateTotals()

            WOLabourForm.Close()
            WOLabourForm.Dispose()

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Information, "Runtime error")
            Me.Cursor = Cursors.Default

        End Try

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Recomputes both taxes from the stored subtot without re-summing the lists. The result is
    ''' correct only while subtot reflects the last UpdateTotals call.
    ''' </summary>
    Private Sub CheckBoxGST_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxGST.CheckedChanged

        Dim GSTtot, PSTtot As Decimal

        If CheckBoxGST.Checked Then
            GSTtot = subtot * GSTRate / 100
            GST.Text = Format(GSTtot, "0.00")
        Else
            GSTtot = 0
            GST.Text = "0.00"
        End If


        If CheckBoxPST.Checked Then
            PSTtot = subtot * PSTRate / 100
            PST.Text = Format(PSTtot, "0.00")
        Else
            PSTtot = 0
            PST.Text = "0.00"
        End If

        GrandTot = subtot + GSTtot + PSTtot

        GrandTotal.Text = Format(GrandTot, "0.00")

    End Sub

    ''' <summary>
    ''' Mirrors the GST handler with the two blocks in the opposite order; since neither tax depends
    ''' on the other, the result is the same.
    ''' </summary>
    Private Sub CheckBoxPST_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxPST.CheckedChanged

        Dim GSTtot, PSTtot As Decimal

        If CheckBoxPST.Checked Then
            PSTtot = subtot * PSTRate / 100
            PST.Text = Format(PSTtot, "0.00")
        Else
            PSTtot = 0
            PST.Text = "0.00"
        End If

        If CheckBoxGST.Checked Then
            GSTtot = subtot * GSTRate / 100
            GST.Text = Format(GSTtot, "0.00")
        Else
            GSTtot = 0
            GST.Text = "0.00"
        End If

        GrandTot = subtot + GSTtot + PSTtot

        GrandTotal.Text = Format(GrandTot, "0.00")

    End Sub

    Private Sub ButtonDeleteLabour_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDeleteLabour.Click

        If ListView2.Items.Count < 1 Then
            MsgBox("No items to delete", MsgBoxStyle.Information, "Delete Item")
            Exit Sub
        End If

        If ListView2.SelectedIndices.Count < 1 Then
            MsgBox("Select an item to delete", MsgBoxStyle.Information, "Delete Item")
            Exit Sub
        End If

        If MsgBox("Are you sure you want to remove this labour item from the work order?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Delete Item") = MsgBoxResult.Yes Then

            Try
                Dim SelIndex As Integer
                SelIndex = ListView2.SelectedIndices(0)
                ' Column 4 holds the billed amount formatted to two decimals by the add handler.
                labTot = labTot - Decimal.Parse(ListView2.SelectedItems(0).SubItems(4).Text)

                ' The cost is reversed from the unrounded hours kept in the row's Tag, multiplied
                ' by the base LabourRate.
                labCost = labCost - Convert.ToDecimal(ListView2.SelectedItems(0).Tag) * LabourRate
                LabourTotal.Text = Format(labTot, "0.00")

                UpdateTotals()
                ' UpdateTotals reads only the total fields, not the list, so removing the row
                ' afterwards does not change the figures.
                ListView2.Items.RemoveAt(SelIndex)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Information, "Runtime error")
            End Try
        End If

    End Sub

    Private Sub ButtonAddMisc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAddMisc.Click

        Dim WOMiscForm As New AddWOMiscItems
        WOMiscForm.ShowDialog()

        If WOMiscForm.cancelFlag Then
            ListView3.Focus()
            WOMiscForm.Dispose()
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        Try
            Dim rowcount As Integer
            rowcount = ListView3.Items.Count
            ListView3.Items.Add(WOMiscForm.passMiscDesc)
            ' The amount is stored as the dialog's text. miscTot adds it through Val, so "12abc"
            ' counts as 12 and non-numeric text counts as 0.
            ListView3.Items(rowcount).SubItems.Add(WOMiscForm.passMiscAmt)
            ListView3.Items(rowcount).Selected = True
            ListView3.Focus()
            miscTot = Convert.ToDouble(miscTot) + Val(WOMiscForm.passMiscAmt)

            ' Misc shows the running miscellaneous total that UpdateTotals adds into subtot.
            Misc.Text = Format(miscTot, "0.00")

            UpdateTotals()

            WOMiscForm.Close()
            WOMiscForm.Dispose()

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Information, "Runtime error")
            Me.Cursor = Cursors.Default

        End Try

        Me.Cursor = Cursors.Default

    End Sub

End Class
