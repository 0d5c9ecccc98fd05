''' <summary>
''' Shows the vendor records of an Access database in a sortable grid and lets the user add, edit or
''' delete them. Load builds the connection and the grid's column styles, then fillDataSets reads
''' every row of the vendor table into the shared DataSet and binds the grid to it. Each button
''' handler reloads through fillDataSets after its change. The connection, adapter and DataSet are
''' form fields used by all handlers, so fillDataSets depends on Load having built the connection
''' first. Edit and delete take the vendor ID from the hidden first grid column of the current row.
''' </summary>
Public Class Vendors

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Load replaces this field with a connection to the database file. The delete handler opens
    ''' and closes it around its command, while the adapter's Fill opens and closes it by itself
    ''' when it is closed.
    ''' </summary>
    Dim cnn1 As New OleDb.OleDbConnection
    Dim dap1 As New OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Holds the single "vendor" table the grid is bound to. Reloads clear and refill this same
    ''' DataSet rather than creating a new one.
    ''' </summary>
    Dim das1 As New DataSet

    Private Sub Vendors_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor

        Try
            Dim dbFile As String
            ' The database file is expected directly inside the folder held in dataPath.
            dbFile = dataPath & "\Autoparts.mdb"
            cnn1 = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dbFile & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD")

        Catch ex As Exception
            ' Loading continues after this message with the unconfigured connection from the
            ' field, so fillDataSets then shows its own error and leaves edit and delete disabled.
            MsgBox(ex.Message)
        End Try

        Dim tableStyleVendor As New DataGridTableStyle
        ' This must equal the table name used in Fill, "vendor", or the grid ignores the style and
        ' shows default columns.
        tableStyleVendor.MappingName = "vendor"
        tableStyleVendor.AllowSorting = True

        Dim idColumn As New DataGridTextBoxColumn
        Dim nameColumn As New DataGridTextBoxColumn
        Dim addressColumn As New DataGridTextBoxColumn
        Dim cityColumn As New DataGridTextBoxColumn
        Dim provinceColumn As New DataGridTextBoxColumn
        Dim areaCodeColumn As New DataGridTextBoxColumn
        Dim contactColumn As New DataGridTextBoxColumn
        Dim phoneColumn As New DataGridTextBoxColumn
        Dim faxColumn As New DataGridTextBoxColumn
        Dim emailColumn As New DataGridTextBoxColumn
        Dim creditLimitColumn As New DataGridTextBoxColumn
        Dim creditAvailableColumn As New DataGridTextBoxColumn

        With idColumn
            .MappingName = "ID"
            ' Width 0 hides the ID but keeps it as column 0, which is where the edit and delete
            ' handlers read the record key.
            .Width = 0
        End With

        With nameColumn
            .MappingName = "Name"
            .HeaderText = "Company"
            .Width = 100
        End With

        With addressColumn
            .MappingName = "Address"
            .HeaderText = "Address"
            .Width = 120
        End With

        With cityColumn
            .MappingName = "City"
            .HeaderText = "City"
            .Width = 90
        End With

        With provinceColumn
            .MappingName = "Province"
            .HeaderText = "Province"
            .Width = 60
            ' Null values in this and the other optional columns show as blank instead of the
            ' grid's default null text.
            .NullText = String.Empty
        End With

        With areaCodeColumn
            .MappingName = "AreaCode"
            .HeaderText = "Area Code"
            .Width = 80
            .NullText = String.Empty
        End With

        With contactColumn
            .MappingName = "Contact"
            .HeaderText = "Contact"
            .Width = 100
            .NullText = String.Empty
        End With

        With phoneColumn
            .MappingName = "Phone"
            .HeaderText = "Phone"
            .Width = 90
            .NullText = String.Empty
        End With

        With faxColumn
            .MappingName = "Fax"
            .HeaderText = "Fax"
            .Width = 90
            .NullText = String.Empty
        End With

        With emailColumn
            .MappingName = "email"
            .HeaderText = "E-Mail"
            .Width = 120
            .NullText = String.Empty
        End With

        With creditLimitColumn
            .MappingName = "CreditLimit"
            .HeaderText = "Credit Limit"
            ' Positive amounts show like $1,234.50, and the part after the semicolon formats
            ' negatives, so -20 shows as ($20.00).
            .Format = "$###,##0.00;($###,##0.00)"
            .Width = 75
        End With

        With creditAvailableColumn
            .MappingName = "AvlCredit"
            .HeaderText = "Cr. Available"
            .Width = 75
            .Format = "$###,##0.00;($###,##0.00)"
        End With


        With tableStyleVendor.GridColumnStyles
            ' Columns appear in the order they are added, and the ID must stay first because the
            ' handlers read column 0.
            .Add(idColumn)
            .Add(nameColumn)
            .Add(addressColumn)
            .Add(cityColumn)
            .Add(provinceColumn)
            .Add(areaCodeColumn)
            .Add(contactColumn)
            .Add(phoneColumn)
            .Add(faxColumn)
            .Add(emailColumn)
            .Add(creditLimitColumn)
            .Add(creditAvailableColumn)
        End With

        DataGrid1.TableStyles.Add(tableStyleVendor)

        ' Binding happens after the style is registered, so the first display already uses these
        ' columns.
        fillDataSets()

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ButtonNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNew.Click

        Dim AddVendor As New AddVendor
        ' ShowDialog blocks until the add form closes, so the reload below picks up any row it
        ' saved.
        AddVendor.ShowDialog()
        AddVendor.Dispose()

        Me.Cursor = Cursors.WaitCursor

        fillDataSets()

        DataGrid1.Refresh()
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub fillDataSets()
        Try

            dap1.SelectCommand = New OleDb.OleDbCommand("SELECT * from vendor", cnn1)
            ' Clear first so a reload replaces the rows instead of adding them to the ones already
            ' loaded. The grid is unbound meanwhile: Mono's read-only grid keeps the emptied
            ' table's rows otherwise.
            DataGrid1.DataSource = Nothing
            das1.Clear()
            dap1.Fill(das1, "vendor")
            DataGrid1.DataSource = das1.Tables("vendor")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' This also runs after a failed load, so a missing or empty table leaves edit and delete
        ' disabled.
        If das1.Tables("vendor") Is Nothing OrElse das1.Tables("vendor").Rows.Count < 1 Then
            ButtonEdit.Enabled = False
            ButtonDelete.Enabled = False
        Else
            ButtonEdit.Enabled = True
            ButtonDelete.Enabled = True
        End If
    End Sub

    Private Sub ButtonDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDelete.Click

        'first of all see if we have possible records to delete
        If das1.Tables("vendor").Rows.Count < 1 Then
            MsgBox("No records selected to delete", MsgBoxStyle.Information, "Delete Record")
            Exit Sub
        End If

        ' Only a Yes answer runs the delete. Any other answer leaves the record untouched.
        If MsgBoxResult.Yes = MsgBox("This will delete the record permanently" & vbCrLf & "Do you want to continue?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Delete this Vendor?") Then

            Dim cmd As New OleDb.OleDbCommand

            Try

                With cmd
                    .Connection = cnn1
                    .CommandText = "DELETE FROM vendor WHERE ID = ?"
                    ' Integer holds the full 32-bit ID range, as Edit does.
                    .Parameters.Add("@ID", OleDb.OleDbType.Integer)
                    ' Val reads the leading number of the ID cell's text, so "42" gives 42 and
                    ' text without a number gives 0.
                    .Parameters("@ID").Value = Val(DataGrid1.Item(DataGrid1.CurrentCell.RowNumber, 0).ToString)
                End With

            Catch
                MsgBox("Error....")
            End Try

            Try
                ' The connection is opened here for ExecuteNonQuery and closed in Finally whether
                ' or not the delete succeeds.
                cnn1.Open()
                cmd.ExecuteNonQuery()
                MsgBox("Deleted selected vendor", MsgBoxStyle.Information, "Delete Record")

                'refresh datagrid
                fillDataSets()

                DataGrid1.Refresh()

            Catch excep As Exception
                MsgBox(excep.Message)
            Finally
                cnn1.Close()
            End Try

        Else
            Exit Sub
        End If
    End Sub

    Private Sub ButtonEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEdit.Click

        'first of all see if we have possible records to edit
        If das1.Tables("vendor").Rows.Count < 1 Then
            MsgBox("No records selected to edit", MsgBoxStyle.Information, "Edit Record")
            Exit Sub
        End If

        Dim edtVendor As New EditVendor
        '-- we will pass the ID of the vendor the form.
        edtVendor.recordId = CInt(Val(DataGrid1.Item(DataGrid1.CurrentCell.RowNumber, 0).ToString))

        edtVendor.ShowDialog()
        edtVendor.Dispose()

        Me.Cursor = Cursors.WaitCursor

        ' The grid reloads after the dialog closes, whether or not the user saved a change.
        fillDataSets()

        DataGrid1.Refresh()
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        ' Closes this form. The dialogs opened by the handlers are already disposed by the time
        ' they return.
        Close()
    End Sub
End Class
