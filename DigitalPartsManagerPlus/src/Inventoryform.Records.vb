' Lets the user choose a search field (part number, description, category, make or model), lists
' that field's values in ListBox1, and narrows the shared myDataView to the chosen value so the
' bound text boxes show matching parts. Five flags record which field is active. Each search
' button sets exactly one flag true, and filterData and displayCurrentRecord read them whenever
' the list selection changes. Add, edit and delete open a dialog or run a delete command, then
' call fillDataSets to reload das2 and the grid and switch controls on or off depending on whether
' the table is empty. The text boxes show values only after populateTextBoxes has bound them to
' myDataView.
#Region "Imports statements"
Imports System.ComponentModel
Imports System.Data.OleDb

#End Region

Partial Public Class Inventoryform
    Inherits System.Windows.Forms.Form

#Region "TabControl1 events procedures"

    ''' <summary>
    ''' Unlike the other search buttons, this one runs no query: it lists PartNumber from every row
    ''' of myDataView in the view's own order, so list index i is view row i. displayCurrentRecord
    ''' relies on that to set the binding position directly.
    ''' </summary>
    Private Sub ButtonPartNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPartNo.Click
        partnoFlag = True
        descriptionFlag = False
        categoryFlag = False
        makeFlag = False
        modelFlag = False
        Try
            Cursor = Cursors.WaitCursor
            ' Clearing the filter matters because a previous description, category, make or model
            ' search may have left the view narrowed to a few rows.
            myDataView.RowFilter = ""
            ' On an empty view the old list items stay, but the flags have already switched to
            ' part-number mode.
            If myDataView.Count < 1 Then
                Cursor = Cursors.Default
                Exit Sub
            End If
            ListBox1.Items.Clear()
            Dim counter As Integer
            For counter = 0 To myDataView.Count - 1
                ListBox1.Items.Add(myDataView(counter)("PartNumber"))
            Next
            LabelSearchList.Text = "Search List" & vbCrLf & "Part Number"
            ' Selecting index 0 raises SelectedIndexChanged, which runs filterData and
            ' displayCurrentRecord for the first part number.
            ListBox1.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Values come from a DISTINCT query into das1, not from myDataView, so each description is
    ''' listed once. For example, three parts described as "Fuse" give one "Fuse" entry, and picking
    ''' it filters the view to those three rows.
    ''' </summary>
    Private Sub ButtonDescription_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDescription.Click
        Cursor = Cursors.WaitCursor
        partnoFlag = False
        descriptionFlag = True
        categoryFlag = False
        makeFlag = False
        modelFlag = False
        Try
            dap1.SelectCommand = New OleDbCommand("SELECT DISTINCT Description FROM parts", cnn1)
            ' das1 is shared by all four distinct-value buttons, so its rows from the last search
            ' are cleared before refilling table "parts".
            das1.Clear()
            dap1.Fill(das1, "parts")
            ' If the query returns nothing, the listbox keeps its previous items.
            If das1.Tables("parts").Rows.Count < 1 Then
                Cursor = Cursors.Default
                Exit Sub
            End If
            ListBox1.Items.Clear()
            Dim row As DataRow
            For Each row In das1.Tables("parts").Rows
                ListBox1.Items.Add(row("Description"))
            Next
            LabelSearchList.Text = "Search List" & vbCrLf & "Description"
            ' Selecting the first value filters myDataView to it straight away through
            ' SelectedIndexChanged.
            ListBox1.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same steps as the description search, for the Category column.
    ''' </summary>
    Private Sub ButtonCategory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCategory.Click
        Cursor = Cursors.WaitCursor
        partnoFlag = False
        descriptionFlag = False
        categoryFlag = True
        makeFlag = False
        modelFlag = False
        Try
            dap1.SelectCommand = New OleDbCommand("SELECT DISTINCT Category FROM parts", cnn1)
            das1.Clear()
            dap1.Fill(das1, "parts")
            If das1.Tables(0).Rows.Count < 1 Then
                Cursor = Cursors.Default
                Exit Sub
            End If
            ListBox1.Items.Clear()
            Dim row As DataRow
            For Each row In das1.Tables("parts").Rows
                ListBox1.Items.Add(row("Category"))
            Next
            LabelSearchList.Text = "Search List" & vbCrLf & "Category"
            ListBox1.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same steps as the description search, for the Make column.
    ''' </summary>
    Private Sub ButtonMake_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMake.Click
        Cursor = Cursors.WaitCursor
        partnoFlag = False
        descriptionFlag = False
        categoryFlag = False
        makeFlag = True
        modelFlag = False
        Try
            dap1.SelectCommand = New OleDbCommand("SELECT DISTINCT Make FROM parts", cnn1)
            das1.Clear()
            dap1.Fill(das1, "parts")
            If das1.Tables(0).Rows.Count < 1 Then
                Cursor = Cursors.Default
                Exit Sub
            End If
            ListBox1.Items.Clear()
            Dim row As DataRow
            For Each row In das1.Tables("parts").Rows
                ListBox1.Items.Add(row("Make"))
            Next
            LabelSearchList.Text = "Search List" & vbCrLf & "Make"
            ListBox1.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same steps as the description search, for the Model column.
    ''' </summary>
    Private Sub ButtonModel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonModel.Click
        Cursor = Cursors.WaitCursor
        partnoFlag = False
        descriptionFlag = False
        categoryFlag = False
        makeFlag = False
        modelFlag = True
        Try
            dap1.SelectCommand = New OleDbCommand("SELECT DISTINCT Model FROM parts", cnn1)
            das1.Clear()
            dap1.Fill(das1, "parts")
            If das1.Tables(0).Rows.Count < 1 Then
                Cursor = Cursors.Default
                Exit Sub
            End If
            ListBox1.Items.Clear()
            Dim row As DataRow
            For Each row In das1.Tables("parts").Rows
                ListBox1.Items.Add(row("Model"))
            Next
            LabelSearchList.Text = "Search List" & vbCrLf & "Model"
            ListBox1.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Cursor = Cursors.Default
    End Sub

    '   When move from one entry to another, get the corresponding part number (key)
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' Index -1 occurs when the search buttons clear the items, so nothing is filtered then.
        If ListBox1.SelectedIndex < 0 Then Exit Sub
        Try 'get the current part#
            ' The filter is applied before the position is set, so the position refers to rows of
            ' the narrowed view.
            filterData()
            displayCurrentRecord()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' In part-number mode the view is unfiltered and matches the list order, so the selected index
    ''' becomes the position. For example, picking the fourth part number gives Position 3. In the
    ''' other modes the view holds only rows with the chosen value, so the first of them is shown,
    ''' and Previous and Next step through the rest.
    ''' </summary>
    Private Sub displayCurrentRecord()
        Try
            Dim i As Integer = ListBox1.SelectedIndex
            'current element in the dataview
            If partnoFlag = True Then   'sorted by part#
                Me.BindingContext(myDataView).Position = i
            Else
                Me.BindingContext(myDataView).Position = 0
            End If
            Me.formatTextBoxes()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the Text of every display control on the record, stock-in and stock-out panels to a
    ''' column of myDataView, so they all follow one BindingContext position. Adding a second Text
    ''' binding to a control that already has one raises an exception, which the catch shows in full
    ''' with ex.ToString.
    ''' </summary>
    Private Sub populateTextBoxes()
        Try
            LabelId.DataBindings.Add("Text", myDataView, "ID")
            PartNo.DataBindings.Add("Text", myDataView, "PartNumber")
            Description.DataBindings.Add("Text", myDataView, "Description")
            category.DataBindings.Add("Text", myDataView, "Category")
            Make.DataBindings.Add("Text", myDataView, "Make")
            Model.DataBindings.Add("Text", myDataView, "Model")
            Vendor.DataBindings.Add("Text", myDataView, "Supplier")
            VendorTel.DataBindings.Add("Text", myDataView, "SupTel")
            Qty.DataBindings.Add("Text", myDataView, "Quantity")
            UnitCost.DataBindings.Add("Text", myDataView, "UnitCost")
            TotalCost.DataBindings.Add("Text", myDataView, "TotalCost")
            ListPrice.DataBindings.Add("Text", myDataView, "ListPrice")
            MinQty.DataBindings.Add("Text", myDataView, "MinQty")
            Reorder.DataBindings.Add("Text", myDataView, "Reorder")
            BackOrder.DataBindings.Add("Text", myDataView, "BackOrder")
            StockLocation.DataBindings.Add("Text", myDataView, "StockLocation")
            Notes.DataBindings.Add("Text", myDataView, "Notes")
            PartNoIn.DataBindings.Add("Text", myDataView, "PartNumber")
            DescriptionIn.DataBindings.Add("Text", myDataView, "Description")
            CategoryIn.DataBindings.Add("Text", myDataView, "Category")
            VendorIn.DataBindings.Add("Text", myDataView, "Supplier")
            UnitCostIn.DataBindings.Add("Text", myDataView, "UnitCost")
            QtyHand.DataBindings.Add("Text", myDataView, "Quantity")
            CurrentTotal.DataBindings.Add("Text", myDataView, "TotalCost")
            LastEntryIn.DataBindings.Add("Text", myDataView, "DateLastAdded")
            PartNoOut.DataBindings.Add("Text", myDataView, "PartNumber")
            DescriptionOut.DataBindings.Add("Text", myDataView, "Description")
            CategoryOut.DataBindings.Add("Text", myDataView, "Category")
            VendorOut.DataBindings.Add("Text", myDataView, "Supplier")
            UnitCostOut.DataBindings.Add("Text", myDataView, "UnitCost")
            QtyHandOut.DataBindings.Add("Text", myDataView, "Quantity")
            CurrentTotalOut.DataBindings.Add("Text", myDataView, "TotalCost")
            LastEntryOut.DataBindings.Add("Text", myDataView, "DateLastRemoved")
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub ButtonPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrevious.Click
        With Me.BindingContext(myDataView)
            ' The currency manager clamps Position to the valid range, so stepping back from the
            ' first row leaves it at row 0.
            .Position -= 1
        End With
        Me.formatTextBoxes()
    End Sub

    Private Sub ButtonNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNext.Click
        With Me.BindingContext(myDataView)
            ' At the last row the clamp keeps the position where it is.
            .Position += 1
        End With
        Me.formatTextBoxes()
    End Sub

    ' get the current part# from the listbox
    ' filter the data that matches the part#
    ' display the record: fill in the tectboxes, adjust the controls
    Private Sub filterData()
        If ListBox1.SelectedIndex < 0 Then Exit Sub
        Try 'get the current part#
            ' This clears only bindings on the form itself. The text box bindings made by
            ' populateTextBoxes belong to each control and stay in place.
            Me.DataBindings.Clear()
            ' The flags are checked in order and the first true one decides the filter. If none is
            ' true, the filter is left unchanged.
            If partnoFlag = True Then
                myDataView.RowFilter = ""
                Exit Sub
            End If
            If descriptionFlag = True Then
                Dim tempDescription As String = CStr(ListBox1.SelectedItem)
                ' Single quotes are doubled so that a value such as O'Ring becomes 'O''Ring' in
                ' the RowFilter expression and does not end the string literal early.
                myDataView.RowFilter = "Description=" & "'" & Replace(tempDescription, "'", "''") & "'"
                Exit Sub
            End If
            If categoryFlag = True Then
                Dim tempCategory As String = CStr(ListBox1.SelectedItem)
                myDataView.RowFilter = "Category=" & "'" & Replace(tempCategory, "'", "''") & "'"
                Exit Sub
            End If
            If makeFlag = True Then
                Dim tempMake As String = CStr(ListBox1.SelectedItem)
                myDataView.RowFilter = "Make=" & "'" & Replace(tempMake, "'", "''") & "'"
                Exit Sub
            End If
            If modelFlag = True Then
                Dim tempModel As String = CStr(ListBox1.SelectedItem)
                myDataView.RowFilter = "Model=" & "'" & Replace(tempModel, "'", "''") & "'"
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ButtonFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFirst.Click
        Me.BindingContext(myDataView).Position = 0
        Me.formatTextBoxes()
    End Sub

    Private Sub ButtonLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLast.Click
        ' The last position is the row count minus one, e.g. 12 rows in the filtered view give
        ' Position 11.
        Me.BindingContext(myDataView).Position = Me.BindingContext(myDataView).Count() - 1
        Me.formatTextBoxes()
    End Sub

    ''' <summary>
    ''' After the AddParts dialog closes, the data is reloaded and the part-number list is rebuilt
    ''' so that the new part can be listed.
    ''' </summary>
    Private Sub ButtonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdd.Click
        Try
            Dim add As New AddParts
            add.ShowDialog()
            add.Dispose()
            Cursor = Cursors.WaitCursor
            fillDataSets()
            ' On the list tab the last entry of the rebuilt part-number list is selected.
            If TabControl1.SelectedIndex = 0 Then
                ButtonPartNo.PerformClick()
                ' select the last element of the listbox
                ListBox1.SelectedIndex = ListBox1.Items.Count() - 1
            ElseIf TabControl1.SelectedIndex = 1 Then
                ' ListBox1 and GroupBox1 are enabled only while PerformClick runs and are disabled
                ' again afterwards, matching the state fillDataSets gives them on this tab.
                ListBox1.Enabled = True
                GroupBox1.Enabled = True
                ButtonPartNo.PerformClick()
                GroupBox1.Enabled = False
                ListBox1.Enabled = False
                ' The last row index is the row count minus one, e.g. 10 parts give row 9.
                DataGrid1.CurrentRowIndex = das2.Tables("parts").Rows.Count - 1
                'display the current row as hightlighted
                DataGrid1.Select(DataGrid1.CurrentRowIndex)
            End If
            Cursor = Cursors.Default
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reloads every parts row into das2 for the grid and the record count. Then, in a separate
    ''' Try, it switches menus, buttons and the list on or off depending on whether any rows came
    ''' back. Because the two blocks are separate, a failed fill still reaches the control-state
    ''' step, using whatever das2 holds.
    ''' </summary>
    Private Sub fillDataSets()
        Try
            dap2.SelectCommand = New OleDbCommand("SELECT * from parts", cnn1)
            ' The grid is unbound while the table is refilled: Mono's read-only grid keeps the
            ' emptied table's rows otherwise.
            DataGrid1.DataSource = Nothing
            ' The table is emptied first so that Fill does not add to the rows of the previous
            ' load.
            das2.Clear()
            dap2.Fill(das2, "parts")
            DataGrid1.DataSource = das2.Tables("parts")
            ' totalRecords counts every row in the table, independent of any search filter on
            ' myDataView.
            totalRecords = das2.Tables("parts").Rows.Count()
            LabelTotRec.Text = "Total records in the database: " & CStr(totalRecords)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Try
            ' An empty table turns off every action that needs a record and sets emptyFlag for
            ' other code to check.
            If das2.Tables("parts").Rows.Count < 1 Then
                emptyFlag = True
                MenuByCategory.Enabled = False
                MenuByVendor.Enabled = False
                MenuPrint.Enabled = False
                MenuItem4.Enabled = False
                MenuItem1.Enabled = False
                MenuAdjust.Enabled = False
                MenuGlobal.Enabled = False
                GroupBox1.Enabled = False
                ButtonEdit.Enabled = False
                ButtonDelete.Enabled = False
                ButtonPrint.Enabled = False
                ButtonAddIn.Enabled = False
                ButtonRemoveOut.Enabled = False
                ButtonOrder.Enabled = False
                ButtonInOut.Enabled = False
                ListBox1.Items.Clear()
                ' The placeholder is the only item and the list is disabled, so it cannot be used
                ' as a search value.
                ListBox1.Items.Add("No items to show")
                ListBox1.Enabled = False
                Labelquerryrec.Text = "Record found by search: 0 of 0"
            Else
                emptyFlag = False
                MenuByCategory.Enabled = True
                MenuByVendor.Enabled = True
                MenuPrint.Enabled = True
                MenuItem4.Enabled = True
                MenuPricelist.Enabled = True
                MenuItem1.Enabled = True
                MenuAdjust.Enabled = True
                MenuGlobal.Enabled = True
                GroupBox1.Enabled = True
                ListBox1.Enabled = True
                ButtonPrint.Enabled = True
                ButtonAddIn.Enabled = True
                ButtonRemoveOut.Enabled = True
                ButtonOrder.Enabled = True
                ButtonInOut.Enabled = True
                ' Edit and Delete are enabled only when the third tab is not showing.
                If TabControl1.SelectedIndex <> 2 Then
                    ButtonEdit.Enabled = True
                    ButtonDelete.Enabled = True
                End If
                If TabControl1.SelectedIndex <> 2 Then
                    ' On the grid tab the search list and its group stay disabled, and the grid is
                    ' used for selection instead.
                    If TabControl1.SelectedIndex = 1 Then
                        GroupBox1.Enabled = False
                        ListBox1.Enabled = False
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The list selection, grid row and binding position are saved before the EditRecord dialog
    ''' opens, because fillDataSets reloads the data, and they are restored afterwards.
    ''' </summary>
    Private Sub ButtonEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEdit.Click
        Try
            If das2.Tables("parts").Rows.Count < 1 Then
                MsgBox("No records found to edit", MsgBoxStyle.Information, "Edit Record")
                Exit Sub
            End If
            Dim recid As Integer
            Dim selectItem As Integer
            Dim currentR As Integer
            Dim position As Integer
            selectItem = ListBox1.SelectedIndex
            currentR = DataGrid1.CurrentRowIndex
            position = Me.BindingContext(myDataView).Position()
            Dim upd As New EditRecord
            If TabControl1.SelectedIndex = 0 Then
                ' On the list tab the ID comes from LabelId, which is bound to the ID column of
                ' the current view row.
                recid = CInt(LabelId.Text)
                upd.recordId = recid
            ElseIf TabControl1.SelectedIndex = 1 Then
                ' On the grid tab the first column of the current grid row is read as the record
                ' ID.
                recid = CInt(DataGrid1.Item(DataGrid1.CurrentRowIndex, 0))
                upd.recordId = recid
            End If
            upd.ShowDialog()
            upd.Dispose()
            Me.Cursor = Cursors.WaitCursor
            fillDataSets()
            If TabControl1.SelectedIndex = 0 Then
                ' Reselecting the list entry reruns the filter and can reset the position to 0 in
                ' non-part-number modes. The saved position is applied afterwards, e.g. the third
                ' matching row shown before the edit is restored as Position 2.
                ListBox1.SelectedIndex = selectItem
                Me.BindingContext(myDataView).Position = position
            ElseIf TabControl1.SelectedIndex = 1 Then
                DataGrid1.CurrentRowIndex = currentR
                'highlight the current cell
                DataGrid1.Select(DataGrid1.CurrentRowIndex)
            End If
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ButtonDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDelete.Click
        Dim recid As Integer
        ' With no rows loaded there is no ID to read, so the user is told and nothing else
        ' happens.
        If das2.Tables("parts").Rows.Count < 1 Then
            MsgBox("No records found to delete", MsgBoxStyle.Information, "Delete Record")
            Exit Sub
        End If
        Try
            If TabControl1.SelectedIndex = 0 Then
                ' If the ID cannot be read, or another tab is open, nothing is deleted.
                recid = CInt(Me.LabelId.Text)
            ElseIf TabControl1.SelectedIndex = 1 Then
                recid = CInt(DataGrid1.Item(DataGrid1.CurrentRowIndex, 0))
            Else
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
        ' Answering No leaves the record and the display unchanged.
        Dim r As MsgBoxResult = MsgBox("Are you sure you want to delete this record?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Confirm delete")
        If r = MsgBoxResult.Yes Then
            Me.Cursor = Cursors.WaitCursor
            Dim delCommand As New OleDbCommand
            dap2.DeleteCommand = New OleDbCommand("DELETE FROM parts WHERE ID LIKE ?", cnn1)
            With delCommand
                Try
                    .Connection = cnn1
                    ' OLE DB binds ? placeholders by position, so the name "@ID" is only a label,
                    ' and this single parameter fills the single placeholder.
                    .CommandText = "DELETE FROM parts WHERE ID = ?"
                    ' The parameter is typed Integer, so the ID is passed as a 32-bit value.
                    .Parameters.Add("@ID", OleDbType.Integer)
                    .Parameters("@ID").Value = recid
                Catch
                End Try
            End With
            Try
                ' The connection is opened here for ExecuteNonQuery and closed in Finally whether
                ' or not the delete succeeds.
                cnn1.Open()
                delCommand.ExecuteNonQuery()
                ' The reload reads the table after the delete, so the deleted row no longer
                ' appears in the grid or the count.
                fillDataSets()
                'Update DataGrid1 in case the customer change to datagrid view
                If TabControl1.SelectedIndex = 0 Then
                    ' Rebuilding the part-number list removes the deleted part from the list and
                    ' resets the view's filter.
                    ButtonPartNo.PerformClick()
                ElseIf TabControl1.SelectedIndex = 1 Then
                    ListBox1.Enabled = True
                    GroupBox1.Enabled = True
                    ' As in ButtonAdd_Click, the list and search group are enabled only while
                    ' PerformClick runs, then disabled again for the grid tab.
                    ButtonPartNo.PerformClick()
                    GroupBox1.Enabled = False
                    ListBox1.Enabled = False
                End If
                MsgBox("Record deleted permanently", MsgBoxStyle.Information, "Record Deleted")
            Catch ex As Exception
                MsgBox(ex.Message)
                Me.Cursor = Cursors.Default
            Finally
                cnn1.Close()
            End Try
            Me.Cursor = Cursors.Default

        End If
    End Sub

#End Region

End Class
