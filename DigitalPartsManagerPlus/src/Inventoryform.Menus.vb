' Inventoryform's load handler opens the parts view: it creates the database connection object,
' lays out the grid's column styles, fills the datasets, binds the grid and the record view to the
' "parts" table, fills the detail text boxes and then runs the part-number button's handler. The
' menu items either reuse a button's Click through PerformClick or open a modal form and dispose
' it once it closes. After the stock-adjust and global-price forms close, the datasets are filled
' again. The record-view buttons and formatTextBoxes both rely on myDataView's binding position.
Partial Public Class Inventoryform
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

#End Region
    
    Private Sub Inventoryform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'set data connection to MDB in Data Directory - use current file location to find data directory
        Try
            Dim dataPath As String = Module1.dataPath & "\Autoparts.mdb"
            ' Only the connection object is built here, not opened. If this throws, the message is
            ' shown and loading goes on with cnn1 left as it was.
            cnn1 = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dataPath & ";Jet OLEDB:Database Password=YOUR_DATABASE_PASSWORD")
        Catch exp As Exception
            MsgBox(exp.Message)
        End Try
        ' Create a DataGridStyle table   
        Dim ts2 As New DataGridTableStyle()
        ' The style applies only while its MappingName equals the bound table's name, so it must
        ' stay "parts" to match the DataSource set below.
        ts2.MappingName = "parts"
        ts2.AllowSorting = False

        Dim col0 As New DataGridTextBoxColumn()
        col0.MappingName = "ID"
        ' A zero width hides the key column from view but keeps it in the style.
        col0.Width = 0

        Dim col1 As New DataGridTextBoxColumn()
        col1.MappingName = "PartNumber"
        col1.HeaderText = "Part #"
        col1.Width = 80

        Dim col2 As New DataGridTextBoxColumn()
        col2.MappingName = "Description"
        col2.HeaderText = "Description"
        col2.Width = 100


        Dim col3 As New DataGridTextBoxColumn()
        col3.MappingName = "Category"
        col3.HeaderText = "Category"
        col3.Width = 60

        Dim col4 As New DataGridTextBoxColumn()
        col4.MappingName = "Make"
        col4.HeaderText = "Make"
        col4.Width = 80
        col4.NullText = String.Empty

        Dim col5 As New DataGridTextBoxColumn()
        col5.MappingName = "Model"
        col5.HeaderText = "Model"
        col5.Width = 100
        col5.NullText = String.Empty

        Dim col6 As New DataGridTextBoxColumn()
        col6.MappingName = "Quantity"
        col6.HeaderText = "Qty"
        col6.Width = 40
        col6.Alignment = HorizontalAlignment.Center

        Dim col7 As New DataGridTextBoxColumn()
        col7.MappingName = "UnitCost"
        col7.HeaderText = "Unit Cost"
        col7.Width = 60
        ' Positives show with a dollar sign and grouping, negatives in parentheses: 1234.5
        ' displays as "$1,234.50" and -5 as "($5.00)".
        col7.Format() = ("$###,##0.00;($###,##0.00)")

        Dim col13 As New DataGridTextBoxColumn()
        col13.MappingName = "ListPrice"
        col13.HeaderText = "List Price"
        col13.Width = 60
        col13.Format() = ("$###,##0.00;($###,##0.00)")

        Dim col8 As New DataGridTextBoxColumn()
        col8.MappingName = "MinQty"
        col8.HeaderText = "Min.Qty"
        col8.Width = 50
        col8.Alignment = HorizontalAlignment.Center

        Dim col9 As New DataGridTextBoxColumn()
        col9.MappingName = "Reorder"
        col9.HeaderText = "Reorder"
        col9.Width = 50
        col9.Alignment = HorizontalAlignment.Center

        Dim col10 As New DataGridTextBoxColumn()
        col10.MappingName = "BackOrder"
        col10.HeaderText = "Back Order"
        col10.Width = 50
        col10.Alignment = HorizontalAlignment.Center

        Dim col11 As New DataGridTextBoxColumn()
        col11.MappingName = "Supplier"
        col11.HeaderText = "Vendor"
        col11.Width = 75
        col11.NullText = String.Empty

        'Add new columns to Collection of the column styles and add the collection to the grid
        Dim myGridColumns As GridColumnStylesCollection
        ' The order of the Add calls sets the on-screen column order, not the colN numbering, so
        ' Make, Model and Vendor appear after Back Order.
        myGridColumns = ts2.GridColumnStyles
        myGridColumns.Add(col0)
        myGridColumns.Add(col1)
        myGridColumns.Add(col2)
        myGridColumns.Add(col3)
        myGridColumns.Add(col6)
        myGridColumns.Add(col7)
        myGridColumns.Add(col13)
        myGridColumns.Add(col8)
        myGridColumns.Add(col9)
        myGridColumns.Add(col10)
        myGridColumns.Add(col4)
        myGridColumns.Add(col5)
        myGridColumns.Add(col11)
        DataGrid1.TableStyles.Add(ts2)
        'then fill datasets
        fillDataSets()

        'bind datasetview to dataset tables
        myDataView = New DataView(das2.Tables("parts"))

        'populate datagrid and texboxes
        Try
            ' The grid is bound to the table directly, while the detail boxes and navigation
            ' buttons use myDataView, so each has its own position.
            DataGrid1.DataSource() = das2.Tables("parts")
            ' Mono's grid refuses a current row until its tab page has been shown.
            If DataGrid1.CurrentRowIndex >= 0 AndAlso DataGrid1.IsHandleCreated Then
                ' Row 0 is made current and highlighted so the grid's selection starts at the
                ' first record.
                DataGrid1.CurrentRowIndex() = 0
                DataGrid1.Select(0)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Try
            ' This has its own Try so that a failure while binding the grid does not stop the text
            ' boxes from being filled.
            populateTextBoxes()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Try
            Dim countRec As Integer
            countRec = das2.Tables("parts").Rows.Count
            ' An exception while counting is swallowed, so the code falls through to the button
            ' call below instead of exiting.
            If countRec < 1 Then Exit Sub
        Catch ex As Exception
        End Try
        ' This is reached only when the table has at least one row, or when the row count could
        ' not be read. Called directly: Mono performs no click on a form that is still loading.
        ButtonPartNo_Click(ButtonPartNo, EventArgs.Empty)
    End Sub
    Private Sub MenuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuPrint.Click
        ' The menu item raises the button's Click, so both run the same handler.
        ButtonPrint.PerformClick()
    End Sub
    Private Sub MenuhelpTopics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuhelpTopics.Click
        Try
            ' The help file is opened through the shell's file association. A missing file or a
            ' missing viewer both end in the same message.
            System.Diagnostics.Process.Start(Application.StartupPath() & "\DPPHelp.chm")
        Catch exp As Exception
            MsgBox("Could not find Help File", MsgBoxStyle.Information, "Help")
        End Try
    End Sub
    Private Sub ButtonPriceList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPriceList.Click
        ' ShowDialog blocks until the price list closes. A form shown modally is not disposed when
        ' it closes, so Dispose is called afterwards.
        Dim invfrm As New PriceList()
        invfrm.ShowDialog()
        invfrm.Dispose()
    End Sub
    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        ButtonOrder.PerformClick()
    End Sub
    Private Sub MenuByCategory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuByCategory.Click
        Dim invfrm As New Invlist()
        ' The grouping is set before ShowDialog so the list form has it when it loads.
        invfrm.whichGroup = "Category"
        invfrm.ShowDialog()
        invfrm.Dispose()
    End Sub
    Private Sub MenuByVendor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuByVendor.Click
        Dim invfrm As New Invlist()
        invfrm.whichGroup = "Vendor"
        invfrm.ShowDialog()
        invfrm.Dispose()
    End Sub
    Private Sub MenuPricelist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuPricelist.Click
        ButtonPriceList.PerformClick()
    End Sub

    Private Sub ButtonFirst2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFirst2.Click
        ' Binding positions are clamped to the valid range, so Prev on the first record and Next
        ' on the last leave the record unchanged.
        Me.BindingContext(myDataView).Position = 0
    End Sub
    Private Sub ButtonPrev2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrev2.Click
        Me.BindingContext(myDataView).Position -= 1
    End Sub
    Private Sub ButtonNext2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNext2.Click
        Me.BindingContext(myDataView).Position += 1
    End Sub
    Private Sub ButtonLast2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLast2.Click
        ' The last index is Count minus one, so with 10 rows in the view this moves to position 9.
        Me.BindingContext(myDataView).Position = Me.BindingContext(myDataView).Count - 1
    End Sub
    Private Sub Description_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PartNo.KeyPress, Description.KeyPress, Make.KeyPress, Model.KeyPress, Vendor.KeyPress, VendorTel.KeyPress, Qty.KeyPress, UnitCost.KeyPress, MinQty.KeyPress, Reorder.KeyPress, TotalCost.KeyPress, Notes.KeyPress, category.KeyPress, BackOrder.KeyPress, StockLocation.KeyPress, ListPrice.KeyPress
        ' This one handler serves every detail box. Marking the key handled keeps the character
        ' out of the box, and the message repeats on each key press.
        e.Handled = True 'keeps user from pressing keys in here
        MsgBox("You cannot enter/edit data here.  Use the Add Record button to add and Edit Record to modify", MsgBoxStyle.Information, "Recordview")
    End Sub
    Private Sub ButtonInOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonInOut.Click
        Dim rptfrm As New Report()
        rptfrm.ShowDialog()
        rptfrm.Dispose()
    End Sub
    Private Sub MenuAdjust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAdjust.Click
        Dim adjust As New InvAdjust()
        adjust.ShowDialog()
        adjust.Dispose()
        ' The datasets are filled again after the dialog closes so that quantity changes made
        ' there appear in this form.
        fillDataSets()
    End Sub
    Private Sub MenuGlobal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuGlobal.Click
        Dim adjust As New GlobalPrice()
        adjust.ShowDialog()
        adjust.Dispose()
        ' The datasets are filled again after the dialog closes so that the new prices appear in
        ' this form.
        fillDataSets()
    End Sub
    Private Sub formatTextBoxes()
        ' The position is zero-based, so one is added for display: position 0 in a 25-row view
        ' reads "1 of 25".
        Labelquerryrec.Text = "Record found by Search: " & CStr(Me.BindingContext(myDataView).Position + 1) & " of " & CStr(myDataView.Count)
        LabelTotRec.Text = "Total records in the database: " & CStr(totalRecords)
        ' Val reads the number at the start of the text and gives 0 for empty or non-numeric text,
        ' so "12.5" becomes "12.50" and a blank box shows "0.00".
        UnitCost.Text = Format(Val(UnitCost.Text), "###,##0.00")
        ListPrice.Text = Format(Val(ListPrice.Text), "###,##0.00")
        TotalCost.Text = Format(Val(TotalCost.Text), "###,##0.00")
        UnitCostIn.Text = Format(Val(UnitCostIn.Text), "###,##0.00")
        UnitCostOut.Text = Format(Val(UnitCostOut.Text), "###,##0.00")
        CurrentTotal.Text = Format(Val(CurrentTotal.Text), "###,##0.00")
        CurrentTotalOut.Text = Format(Val(CurrentTotalOut.Text), "###,##0.00")
    End Sub
End Class
