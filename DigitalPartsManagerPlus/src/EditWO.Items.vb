' Manages the parts, labour and miscellaneous lines of a work order being edited, along with their
' running totals. ListView1 holds parts, ListView2 holds labour and ListView3 holds miscellaneous
' charges. Each list has an add handler that opens a dialog and a delete handler that asks for
' confirmation. Each handler changes the running fields partTot/partCost, labTot/labCost or
' miscTot, refreshes that section's label, and then calls UpdateTotals. UpdateTotals adds the
' three sections into subtot and applies the GST and PST percentage rates to get GrandTot; the
' checkbox handlers repeat only that tax step. ButtonSave writes the header with positional OleDb
' parameters, reading both the running fields and the label texts, and then runs the per-list save
' routines and a post-save step.
Imports System.Data.OleDb

Partial Public Class EditWO

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the AddWOItems dialog modally and, unless it was cancelled, appends a six-column row:
    ''' code, description, quantity, passParts, quantity times passParts, and quantity times
    ''' passUnitPrice. The same two products are added to partTot and partCost, and
    ''' ButtonDelete_Click later subtracts them by reading columns 4 and 5 back.
    ''' </summary>
    Private Sub ButtonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdd.Click

        Dim addResource As New AddWOItems
        Dim tot As Decimal
        Dim pcost As Decimal

        addResource.ShowDialog()

        ' ShowDialog blocks until the dialog closes, so cancelFlag is final here; a cancelled
        ' dialog is disposed and no row or total changes.
        If addResource.cancelFlag Then 'canceled out of dialog
            addResource.Dispose()
            Me.ListView1.Focus()
            Return
        End If

        Me.Cursor = Cursors.WaitCursor
        Try
            ' The count taken before Add is the new row's index, because Items.Add appends at the
            ' end; every SubItems call below depends on that index.
            Dim t As Integer = Me.ListView1.Items.Count
            Me.ListView1.Items.Add(addResource.passcode)
            Me.ListView1.Items(t).SubItems.Add(addResource.passdescription)
            Me.ListView1.Items(t).SubItems.Add(addResource.passQty)
            Me.ListView1.Items(t).SubItems.Add(addResource.passParts)
            ' Val returns 0 for non-numeric text, so a blank quantity or price yields a 0.00
            ' amount instead of an exception. Example: quantity "2" and passParts "12.50" put
            ' 25.00 in column 4.
            pcost = CDec(Val(addResource.passQty) * Val(addResource.passParts))
            Me.ListView1.Items(t).SubItems.Add(Format(pcost, "0.00"))
            tot = CDec(Val(addResource.passQty) * Val(addResource.passUnitPrice))
            Me.ListView1.Items(t).SubItems.Add(Format(tot, "0.00"))
            Me.ListView1.Items(t).Selected = True
            Me.ListView1.Focus()
            ' partTot and partCost are the running sums that UpdateTotals and the save read. The
            ' section label is refreshed here because UpdateTotals only sets the total, tax and
            ' grand total labels.
            Me.partTot += Val(addResource.passParts) * Val(addResource.passQty)
            Me.partCost += Val(addResource.passUnitPrice) * Val(addResource.passQty)
            Me.PartsTotal.Text = Format(Me.partTot, "0.00")
            UpdateTotals()
            addResource.Close()
            addResource.Dispose()

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Runtime error")
            Me.Cursor = Cursors.Default

        End Try
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Recomputes the subtotal from the three running fields and derives both taxes as percentages
    ''' of it. Every add, delete and ButtonCalc calls this after changing a running field, and the
    ''' checkbox handlers reuse the subtot stored here.
    ''' </summary>
    Private Sub UpdateTotals()
        Dim t As Decimal = 0
        Dim st As Decimal = 0

        Try
            'code to update subtotals, totals after adding or subtracting an item in the work order
            Me.subtot = Me.partTot + Me.labTot + Me.miscTot
            Me.Total.Text = Format(Me.subtot, "0.00")

            'GST calculations and changes

            If Me.CheckBoxGST.Checked Then
                ' Rates are percentages: subtot 200 with GSTRate 5 gives 10.00.
                t = Me.subtot * Me.GSTRate / 100
                Me.GST.Text = Format(t, "0.00")
            Else
                t = 0
                Me.GST.Text = "0.00"
            End If

            'this is for pst calculations and changes
            If Me.CheckBoxPST.Checked Then
                ' Continuing the example, PSTRate 7 on subtot 200 gives 14.00.
                st = Me.subtot * Me.PSTRate / 100
                Me.PST.Text = Format(st, "0.00")
            Else
                st = 0
                Me.PST.Text = "0.00"
            End If

            ' The unrounded tax amounts are summed, so 200 + 10 + 14 shows 224.00; the GST and PST
            ' boxes show the same values rounded to cents.
            Me.GrandTot = Me.subtot + t + st
            Me.GrandTotal.Text = Format(Me.GrandTot, "0.00")

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Runtime error")

        End Try

    End Sub

    ''' <summary>
    ''' Removes the selected parts row after confirmation, first subtracting its column 4 and column
    ''' 5 amounts from partTot and partCost. Only the first selected row is handled, even when
    ''' several are selected.
    ''' </summary>
    Private Sub ButtonDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDelete.Click

        ' An empty list or no selection ends the handler with a message before any confirmation is
        ' asked.
        If Me.ListView1.Items.Count < 1 Then
            MsgBox("No items to delete", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Delete Item")
            Exit Sub
        End If

        If Me.ListView1.SelectedIndices.Count < 1 Then
            MsgBox("Select an item to delete", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Delete Item")
            Exit Sub
        End If

        If MsgBox("Are you sure you want to remove this item from the work order?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Delete Item") = MsgBoxResult.Yes Then

            Try
                Dim t As Integer = Me.ListView1.SelectedIndices(0)

                ' A row with a blank column 4 is removed without changing any total. For rows
                ' built by the add handler, column 4 is the amount added to partTot and column 5
                ' the amount added to partCost.
                If Me.ListView1.SelectedItems(0).SubItems(4).Text <> String.Empty Then 'decrement totals accordingly
                    Me.partTot = Me.partTot - Decimal.Parse(Me.ListView1.SelectedItems(0).SubItems(4).Text)
                    Me.partCost = Me.partCost - Decimal.Parse(Me.ListView1.SelectedItems(0).SubItems(5).Text)
                    Me.PartsTotal.Text = Format(Me.partTot, "0.00")
                    UpdateTotals()

                End If

                ' Removal comes after the totals step because SelectedItems(0) must still refer to
                ' this row while its columns are read. If parsing throws, the catch shows the
                ' message and the row stays in the list.
                Me.ListView1.Items.RemoveAt(t)

            Catch ex As Exception

                MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Runtime error")

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Requires an hourly rate in TextBoxRate and passes it to the AddWOLabItems dialog as hrate.
    ''' On confirm it appends a labour row of code, description, tech, hours and billed amount. The
    ''' billed amount (hours times passLabRate) feeds labTot, while labCost is computed from the
    ''' form's LabourRate field.
    ''' </summary>
    Private Sub ButtonAddLabour_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAddLabour.Click

        Dim tot As Decimal

        If Me.TextBoxRate.Text = String.Empty Then
            MsgBox("Please Enter Hourly Labour Rate", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Input error")
            Exit Sub
        End If

        Dim ResourceAdd As New AddWOLabItems

        ' Val reads only the leading number, so "85/hr" passes 85 and non-numeric text passes 0.
        ResourceAdd.hrate = Val(Me.TextBoxRate.Text)

        ResourceAdd.ShowDialog()

        If ResourceAdd.cancelFlag Then
            Me.ListView2.Focus()
            ResourceAdd.Dispose()
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Try
            Dim t As Integer = Me.ListView2.Items.Count
            Me.ListView2.Items.Add(ResourceAdd.passLabCode)
            Me.ListView2.Items(t).SubItems.Add(ResourceAdd.passLabDesc)
            Me.ListView2.Items(t).SubItems.Add(ResourceAdd.passLabTech)
            ' Hours are displayed to one decimal place; the unrounded hours are kept in the row's
            ' Tag for the delete and the save.
            Me.ListView2.Items(t).SubItems.Add(Format(Val(ResourceAdd.passLabHrs), "0.0"))
            Me.ListView2.Items(t).Tag = Val(ResourceAdd.passLabHrs)
            ' Example: 2.5 hours at passLabRate 80 gives 200.00 in column 4 and adds 200 to
            ' labTot.
            tot = CDec(Val(ResourceAdd.passLabHrs) * Val(ResourceAdd.passLabRate))
            Me.ListView2.Items(t).SubItems.Add(Format(tot, "0.00"))
            Me.ListView2.Items(t).Selected = True
            Me.ListView2.Focus()
            Me.labTot = Me.labTot + tot
            ' labCost uses LabourRate rather than the dialog's rate. LabourProfit at save time is
            ' therefore labTot minus the sum of hours times LabourRate.
            Me.labCost += Val(ResourceAdd.passLabHrs) * Me.LabourRate
            Me.LabourTotal.Text = Format(Me.labTot, "0.00")
            UpdateTotals()

            ResourceAdd.Close()
            ResourceAdd.Dispose()

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Runtime error")
            Me.Cursor = Cursors.Default

        End Try
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Removes the selected labour row after confirmation. It subtracts the column 4 amount from
    ''' labTot and the Tag hours times LabourRate from labCost, reversing the two additions made by
    ''' the add handler.
    ''' </summary>
    Private Sub ButtonDeleteLabour_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDeleteLabour.Click

        If Me.ListView2.Items.Count < 1 Then
            MsgBox("No items to delete", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Delete Item")
            Exit Sub
        End If

        If Me.ListView2.SelectedIndices.Count < 1 Then
            MsgBox("Select an item to delete", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Delete Item")
            Exit Sub
        End If

        If MsgBox("Are you sure you want to remove this labour item from the work order?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Delete Item") = MsgBoxResult.Yes Then

            Try
                Dim t As Integer = Me.ListView2.SelectedIndices(0)

                ' Column 4 is the billed amount rounded to cents, and the Tag holds the hours.
                Me.labTot = Me.labTot - Decimal.Parse(Me.ListView2.SelectedItems(0).SubItems(4).Text)
                ' Convert.ToDecimal returns 0 for a Nothing Tag, so a row with no hours in its Tag
                ' leaves labCost unchanged.
                Me.labCost = Me.labCost - Convert.ToDecimal(Me.ListView2.SelectedItems(0).Tag) * Me.LabourRate
                Me.LabourTotal.Text = Format(Me.labTot, "0.00")
                UpdateTotals()
                ' RemoveAt comes last so the selected item is still readable above; any exception
                ' leaves the row in place.
                Me.ListView2.Items.RemoveAt(t)

            Catch ex As Exception


                MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Runtime error")

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Opens the AddWOMiscItems dialog and, unless it was cancelled, appends a two-column row of
    ''' description and amount, then adds the amount to miscTot.
    ''' </summary>
    Private Sub ButtonAddMisc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAddMisc.Click

        Dim ResourceAdd As New AddWOMiscItems

        ResourceAdd.ShowDialog()

        If ResourceAdd.cancelFlag Then
            Me.ListView3.Focus()
            ResourceAdd.Dispose()
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Try
            Dim t As Integer = Me.ListView3.Items.Count
            ' Column 1 keeps the amount text exactly as the dialog returned it, and the delete
            ' handler parses that text back.
            Me.ListView3.Items.Add(ResourceAdd.passMiscDesc)
            Me.ListView3.Items(t).SubItems.Add(ResourceAdd.passMiscAmt)
            Me.ListView3.Items(t).Selected = True
            Me.ListView3.Focus()
            ' Val turns a blank or non-numeric amount into 0 for the total, while the row still
            ' shows the original text.
            Me.miscTot = Me.miscTot + Val(ResourceAdd.passMiscAmt)
            Me.Misc.Text = Format(Me.miscTot, "0.00")

            UpdateTotals()
            ResourceAdd.Close()
            ResourceAdd.Dispose()

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Runtime error")
            Me.Cursor = Cursors.Default

        End Try
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Removes the selected misc row and subtracts its column 1 amount from miscTot. Decimal.Parse
    ''' throws on text such as a blank amount; in that case the catch shows the message and the row
    ''' stays.
    ''' </summary>
    Private Sub ButtonDeleteMisc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDeleteMisc.Click

        If Me.ListView3.Items.Count < 1 Then
            MsgBox("No items to delete", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Delete Item")
            Exit Sub
        End If

        If Me.ListView3.SelectedIndices.Count < 1 Then
            MsgBox("Select an item to delete", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Delete Item")
            Exit Sub
        End If

        If MsgBox("Are you sure you want to remove this item from the work order?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Delete Item") = MsgBoxResult.Yes Then

            Try
                Dim t As Integer = Me.ListView3.SelectedIndices(0)
                Me.miscTot = Me.miscTot - Decimal.Parse(Me.ListView3.SelectedItems(0).SubItems(1).Text)
                Me.Misc.Text = Format(Me.miscTot, "0.00")
                UpdateTotals()
                Me.ListView3.Items.RemoveAt(t)

            Catch ex As Exception

                MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Runtime error")


            End Try
        End If

    End Sub

    ''' <summary>
    ''' Rewrites the three section labels from partTot, labTot and miscTot and recomputes all
    ''' totals, bringing every label back in line with the running fields.
    ''' </summary>
    Private Sub ButtonCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCalc.Click

        Me.PartsTotal.Text = Format(Me.partTot, "0.00")
        Me.LabourTotal.Text = Format(Me.labTot, "0.00")
        Me.Misc.Text = Format(Me.miscTot, "0.00")
        UpdateTotals()

    End Sub

    ''' <summary>
    ''' Recalculates both taxes and the grand total from the stored subtot without recomputing it,
    ''' so subtot must already be current from UpdateTotals. Both checkboxes are read, so toggling
    ''' GST keeps the current PST state.
    ''' </summary>
    Private Sub CheckBoxGST_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxGST.CheckedChanged

        Dim gstAmt, pstAmt As Decimal

        'code to update and calculate GST totals

        If Me.CheckBoxGST.Checked Then
            gstAmt = Me.subtot * Me.GSTRate / 100
            Me.GST.Text = Format(gstAmt, "0.00")
        Else
            gstAmt = 0
            Me.GST.Text = "0.00"
        End If

        If Me.CheckBoxPST.Checked Then
            pstAmt = Me.subtot * Me.PSTRate / 100
            Me.PST.Text = Format(pstAmt, "0.00")
        Else
            pstAmt = 0
            Me.PST.Text = "0.00"
        End If

        Me.GrandTot = Me.subtot + gstAmt + pstAmt

        Me.GrandTotal.Text = Format(Me.GrandTot, "0.00")

    End Sub

    ''' <summary>
    ''' Same computation as the GST handler with PST done first; the order does not change the
    ''' result because both taxes use the same subtot.
    ''' </summary>
    Private Sub CheckBoxPST_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxPST.CheckedChanged

        'code for PST changes

        Dim gstAmt, pstAmt As Decimal

        'code to update and recalculate PST amounts

        If Me.CheckBoxPST.Checked Then
            pstAmt = Me.subtot * Me.PSTRate / 100
            Me.PST.Text = Format(pstAmt, "0.00")
        Else
            pstAmt = 0
            Me.PST.Text = "0.00"
        End If

        If Me.CheckBoxGST.Checked Then
            gstAmt = Me.subtot * Me.GSTRate / 100
            Me.GST.Text = Format(gstAmt, "0.00")
        Else
            gstAmt = 0
            Me.GST.Text = "0.00"
        End If

        Me.GrandTot = Me.subtot + gstAmt + pstAmt

        Me.GrandTotal.Text = Format(Me.GrandTot, "0.00")

    End Sub

    ''' <summary>
    ''' Validates the form, then writes every work order header field with one parameterized UPDATE
    ''' keyed on WOID. It then calls the part, labour and misc save routines while cnn1 is open.
    ''' Only after that database step succeeds does it run postExpenses or updateschedule and close
    ''' the form.
    ''' </summary>
    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click

        'code to save items and work order
        If Me.ListView1.Items.Count < 1 And Me.ListView2.Items.Count < 1 _
        And Me.ListView3.Items.Count < 1 Then
            ' This runs only when all three lists are empty; a work order with items in any single
            ' list may be saved.
            MsgBox("No items added to this work order.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Add items")
            Exit Sub
        End If

        'validate closing date
        If Me.TextBoxCloseDate.Text <> String.Empty Then
            ' A blank close date is allowed and is saved as DBNull. Any other text must pass
            ' IsDate, so the CDate conversion below receives a valid date.
            If Not IsDate(Me.TextBoxCloseDate.Text) Then
                MsgBox("Invalid close date")
                Me.TextBoxCloseDate.Focus()
                Me.TextBoxCloseDate.SelectAll()
                Exit Sub
            End If
        End If


        Dim cmd1 As New OleDbCommand

        Try
            With cmd1
                .Connection = Me.cnn1
                ' OleDb placeholders are positional, so the Parameters.Add calls below must follow
                ' the SET column order, with ID last for the WHERE. The parameter names only serve
                ' the lookups that assign the values.
                .CommandText = "UPDATE ServiceworkOrders " & _
                " SET " & _
                    "WorkOrderNo = ?, " & _
                    "WODate = ?, " & _
                    "FName = ?, " & _
                    "LName = ?, " & _
                    "Address = ?, " & _
                    "City = ?, " & _
                    "Province = ?, " & _
                    "ZIP = ?, " & _
                    "HomePhone = ?, " & _
                    "WorkPhone = ?, " & _
                    "CellPhone = ?, " & _
                    "CNotes = ?, " & _
                    "StockNo = ?, " & _
                    "vYear = ?, " & _
                    "Make = ?, " & _
                    "Model = ?, " & _
                    "Colour = ?, " & _
                    "VinNo = ?, " & _
                    "LicensePlate = ?, " & _
                    "OdometerIn = ?, " & _
                    "OdometerOut = ?, " & _
                    "VNotes = ?, " & _
                    "WOStatus = ?, " & _
                    "WOType = ?, " & _
                    "HRate = ?, " & _
                    "StartDate = ?, " & _
                    "CloseDate = ?, " & _
                    "PickUpDate = ?, " & _
                    "PickUpTime = ?, " & _
                    "WONotes = ?, " & _
                    "PartsCost = ?, " & _
                    "LabourCost = ?, " & _
                    "TotalCost = ?, " & _
                    "PartsProfit = ?, " & _
                    "LabourProfit = ?, " & _
                    "TotalProfit = ?, " & _
                    "PartsAmt = ?, " & _
                    "LabourAmt = ?, " & _
                    "MiscCharges = ?, " & _
                    "TotalAmt = ?, " & _
                    "GSTTaxable = ?, " & _
                    "PSTTaxable = ?, " & _
                    "GSTAmt = ?, " & _
                    "PSTAmt = ?, " & _
                    "GrandTotal = ? " & _
                 "WHERE ID = ?"

                .Parameters.Add("@WorkOrderNo", OleDbType.VarChar)
                .Parameters.Add("@WODate", OleDbType.Date)
                .Parameters.Add("@FName", OleDbType.VarChar)
                .Parameters.Add("@LName", OleDbType.VarChar)
                .Parameters.Add("@Address", OleDbType.VarChar)
                .Parameters.Add("@City", OleDbType.VarChar)
                .Parameters.Add("@Province", OleDbType.VarChar)
                .Parameters.Add("@ZIP", OleDbType.VarChar)
                .Parameters.Add("@HomePhone", OleDbType.VarChar)
                .Parameters.Add("@WorkPhone", OleDbType.VarChar)
                .Parameters.Add("@CellPhone", OleDbType.VarChar)
                .Parameters.Add("@CNotes", OleDbType.VarChar)
                .Parameters.Add("@StockNo", OleDbType.VarChar)
                .Parameters.Add("@vYear", OleDbType.VarChar)
                .Parameters.Add("@Make", OleDbType.VarChar)
                .Parameters.Add("@Model", OleDbType.VarChar)
                .Parameters.Add("@Colour", OleDbType.VarChar)
                .Parameters.Add("@VinNo", OleDbType.VarChar)
                .Parameters.Add("@LicensePlate", OleDbType.VarChar)
                .Parameters.Add("@OdometerIn", OleDbType.VarChar)
                .Parameters.Add("@OdometerOut", OleDbType.VarChar)
                .Parameters.Add("@VNotes", OleDbType.VarChar)
                .Parameters.Add("@WOStatus", OleDbType.VarChar)
                .Parameters.Add("@WOType", OleDbType.VarChar)
                .Parameters.Add("@HRate", OleDbType.Double)
                .Parameters.Add("@StartDate", OleDbType.Date)
                .Parameters.Add("@CloseDate", OleDbType.Date)
                .Parameters.Add("@PickUpDate", OleDbType.Date)
                .Parameters.Add("@PickUpTime", OleDbType.Date)
                .Parameters.Add("@WONotes", OleDbType.VarChar)
                .Parameters.Add("@PartsCost", OleDbType.Currency)
                .Parameters.Add("@LabourCost", OleDbType.Currency)
                .Parameters.Add("@TotalCost", OleDbType.Currency)
                .Parameters.Add("@PartsProfit", OleDbType.Currency)
                .Parameters.Add("@LabourProfit", OleDbType.Currency)
                .Parameters.Add("@TotalProfit", OleDbType.Currency)
                .Parameters.Add("@PartsAmt", OleDbType.Currency)
                .Parameters.Add("@LabourAmt", OleDbType.Currency)
                .Parameters.Add("@MiscCharges", OleDbType.Currency)
                .Parameters.Add("@TotalAmt", OleDbType.Currency)
                .Parameters.Add("@GSTTaxable", OleDbType.Boolean)
                .Parameters.Add("@PSTTaxable", OleDbType.Boolean)
                .Parameters.Add("@GSTAmt", OleDbType.Currency)
                .Parameters.Add("@PSTAmt", OleDbType.Currency)
                .Parameters.Add("@GrandTotal", OleDbType.Currency)
                .Parameters.Add("@ID", OleDbType.Integer)

                .Parameters("@WorkOrderNo").Value = Me.WorkOrderNo.Text.Trim
                ' The date parameters receive short date strings, leaving conversion to the
                ' provider; PickUpTime likewise receives the time picker's long time string.
                .Parameters("@WODate").Value = Me.DateTimePicker1.Value.ToShortDateString
                .Parameters("@FName").Value = Me.FName.Text.Trim
                .Parameters("@LName").Value = Me.LName.Text.Trim
                .Parameters("@Address").Value = Me.Address.Text.Trim
                .Parameters("@City").Value = Me.City.Text.Trim
                .Parameters("@Province").Value = Me.Province.Text.Trim
                .Parameters("@ZIP").Value = Me.ZIP.Text.Trim
                .Parameters("@HomePhone").Value = Me.HomePhone.Text.Trim
                .Parameters("@WorkPhone").Value = Me.WPhone.Text.Trim
                .Parameters("@CellPhone").Value = Me.CellPhone.Text.Trim
                .Parameters("@CNotes").Value = Me.CustNote.Text
                .Parameters("@StockNo").Value = Me.StockNo.Text.Trim
                .Parameters("@vYear").Value = Me.Year.Text.Trim
                .Parameters("@Make").Value = Me.Make.Text.Trim
                .Parameters("@Model").Value = Me.Model.Text.Trim
                .Parameters("@Colour").Value = Me.Colour.Text.Trim
                .Parameters("@VinNo").Value = Me.VinNO.Text.Trim
                .Parameters("@LicensePlate").Value = Me.License.Text.Trim
                .Parameters("@OdometerIn").Value = Me.odometer.Text.Trim
                .Parameters("@OdometerOut").Value = Me.OdometerOut.Text.Trim
                .Parameters("@VNotes").Value = Me.Notes.Text.Trim
                .Parameters("@WOStatus").Value = Me.ComboWOStatus.Text
                .Parameters("@WOType").Value = Me.ComboServiceType.Text
                .Parameters("@HRate").Value = Val(Me.TextBoxRate.Text.Trim)
                .Parameters("@StartDate").Value = Me.DateTimePicker4.Value.ToShortDateString

                If Me.TextBoxCloseDate.Text = String.Empty Then
                    .Parameters("@CloseDate").Value = DBNull.Value
                Else
                    .Parameters("@CloseDate").Value = CDate(Me.TextBoxCloseDate.Text)
                End If

                .Parameters("@PickUpDate").Value = Me.DateTimePicker2.Value.ToShortDateString
                .Parameters("@PickUpTime").Value = Me.DateTimePicker3.Value.ToLongTimeString
                .Parameters("@WONotes").Value = Me.WONotes.Text
                .Parameters("@PartsCost").Value = Me.partCost
                .Parameters("@LabourCost").Value = Me.labCost
                ' TotalCost adds the GST and PST text amounts to labCost plus partCost. Example:
                ' partCost 100, labCost 120, GST 10.00 and PST 14.00 give 244.
                .Parameters("@TotalCost").Value = CDbl(Me.labCost + Me.partCost) + Val(Me.GST.Text.Trim) + Val(PST.Text.Trim)
                ' Profits come from the running fields: partTot 150 and partCost 100 give a
                ' PartsProfit of 50.
                .Parameters("@PartsProfit").Value = Me.partTot - Me.partCost
                .Parameters("@LabourProfit").Value = Me.labTot - Me.labCost
                .Parameters("@TotalProfit").Value = (Me.partTot - Me.partCost) + (Me.labTot - Me.labCost)
                ' These amounts are read back from the labels, which hold cent-rounded text, so
                ' the labels must be current; every handler refreshes them after changing a field.
                .Parameters("@PartsAmt").Value = Val(Me.PartsTotal.Text.Trim)
                .Parameters("@LabourAmt").Value = Val(Me.LabourTotal.Text.Trim)
                .Parameters("@MiscCharges").Value = Val(Me.Misc.Text.Trim)
                .Parameters("@TotalAmt").Value = Val(Me.Total.Text.Trim)
                .Parameters("@GSTTaxable").Value = Me.CheckBoxGST.Checked
                .Parameters("@PSTTaxable").Value = Me.CheckBoxPST.Checked
                .Parameters("@GSTAmt").Value = Val(Me.GST.Text.Trim)
                .Parameters("@PSTAmt").Value = Val(Me.PST.Text.Trim)
                .Parameters("@GrandTotal").Value = Val(Me.GrandTotal.Text.Trim)
                ' WOID selects the row to update; if no row has that ID, ExecuteNonQuery affects
                ' zero rows without raising an error.
                .Parameters("@ID").Value = Me.WOID

            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Runtime error")
            Me.Cursor = Cursors.Default

        End Try
        Try
            ' The connection is opened only here, and Finally closes it whether the update and
            ' item saves succeed or fail.
            cnn1.Open()
            cmd1.ExecuteNonQuery()

            ' The item save routines run after the header update, while cnn1 is still open.
            savePartItems()
            saveLabourItems()
            saveMiscItems()


            MsgBox("Updated the Work Order", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Success")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Runtime error")
            Me.Cursor = Cursors.Default
            ' Exit Sub skips the post-save step and the Close, so the form stays open and the user
            ' can retry.
            Exit Sub
        Finally
            cnn1.Close()
        End Try

        ' After a successful save, internal clients get postExpenses and all others get
        ' updateschedule; both run after cnn1 has been closed.
        If isInternalClient Then
            postExpenses()
        Else
            Me.updateschedule()
        End If


        Me.Cursor = Cursors.Default
        Me.Close()

    End Sub

End Class
