Public Class PriceList

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private cnn1 As New OleDb.OleDbConnection
    Private dap1 As New OleDb.OleDbDataAdapter
    Private das1 As New DataSet

    Private Sub PriceList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strSQL As String
        Dim strPath As String

        Try
            'Create connection to the Parts database
            strPath = dataPath & "\Autoparts.mdb"
            cnn1 = New OleDb.OleDbConnection( _
                "Provider=Microsoft.Jet.OLEDB.4.0;" & _
                "Data Source=" & strPath & ";" & _
                "Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Dim ts As New DataGridTableStyle
        ' This must match the table name used in Fill, or the grid ignores this style and shows
        ' its default columns.
        ts.MappingName = "PriceList"
        ts.AllowSorting = False

        Dim tcs1, tcs2, tcs3, tcs4, tcs5, tcs6, tcs7 As New DataGridTextBoxColumn
        With tcs1
            .MappingName = "ID"
            ' Zero width hides the ID column but keeps it at column index 0, where Edit and Delete
            ' read the selected item's ID.
            .Width = 0
        End With
        With tcs2
            .MappingName = "PartNumber"
            .HeaderText = "Part Number"
            .Width = 120
        End With
        With tcs3
            .MappingName = "Description"
            .HeaderText = "Description"
            .Width = 150
        End With
        With tcs4
            .MappingName = "Category"
            .HeaderText = "Category"
            .Width = 120
            ' Items with no category show blank instead of the grid's null text.
            .NullText = String.Empty
        End With
        With tcs5
            .MappingName = "Vendor"
            .HeaderText = "Vendor"
            .Width = 120
            .NullText = String.Empty
        End With
        With tcs6
            .MappingName = "UnitCost"
            .HeaderText = "Unit Cost"
            .Width = 80
            ' A value of 1234.5 shows as $1,234.50, and -1234.5 shows as ($1,234.50).
            .Format = "$###,##0.00;($###,##0.00)"
        End With
        With tcs7
            .MappingName = "ListPrice"
            .HeaderText = "List Price"
            .Width = 80
            .Format = "$###,##0.00;($###,##0.00)"
        End With

        With ts.GridColumnStyles
            .Add(tcs1)
            .Add(tcs2)
            .Add(tcs3)
            .Add(tcs4)
            .Add(tcs5)
            .Add(tcs6)
            .Add(tcs7)
        End With

        DataGrid1.TableStyles.Add(ts)

        'set up connection and fill dataset
        fillDataSet()

    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Close()

    End Sub

    Private Sub ButtonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdd.Click

        Dim AddForm As New AddEditPriceList

        'Open and wait
        AddForm.ShowDialog()

        'Close child form
        AddForm.Dispose()

        'Refresh dataset
        fillDataSet()

    End Sub
    ''' <summary>
    ''' Reloads the whole table after every add, edit or delete, and enables Edit and Delete only
    ''' when there are rows.
    ''' </summary>
    Private Sub fillDataSet()

        'Fill data set with table rows
        Try
            'set SQL command text
            dap1.SelectCommand = New OleDb.OleDbCommand( _
             "SELECT * FROM PriceList", _
             cnn1)
            'clear dataset, with the grid unbound: Mono's read-only grid keeps the emptied
            'table's rows otherwise
            DataGrid1.DataSource = Nothing
            das1.Clear()
            'fill dataset
            dap1.Fill(das1, "PriceList")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        DataGrid1.DataSource = das1.Tables("PriceList")

        'disable edit and delete buttons if there are no records in the table
        If das1.Tables("PriceList") Is Nothing OrElse das1.Tables("PriceList").Rows.Count < 1 Then
            ButtonEdit.Enabled = False
            ButtonDelete.Enabled = False
        Else
            ButtonEdit.Enabled = True
            ButtonDelete.Enabled = True
        End If

    End Sub

    Private Sub ButtonEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEdit.Click

        ' CurrentRowIndex is -1 when no row is selected.
        If DataGrid1.CurrentRowIndex < 0 Then
            MsgBox("Select an item to edit", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Select")
            Exit Sub
        End If

        Dim EditFormP As New AddEditPriceList

        'set variables to edit record
        EditFormP.editFlag = True
        EditFormP.Text = "Edit Price List Item"
        ' Column 0 is the hidden ID because tcs1 is added to the style first.
        EditFormP.itemID = DataGrid1.Item(DataGrid1.CurrentRowIndex, 0)

        'Open and wait
        EditFormP.ShowDialog()

        'Close child form
        EditFormP.Dispose()

        'Refresh screen
        fillDataSet()

    End Sub

    Private Sub ButtonDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDelete.Click

        If DataGrid1.CurrentRowIndex < 0 Then
            MsgBox("Select an item to delete", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Select")
            Exit Sub
        End If

        'remove record from price list table
        Dim OleCommand As New OleDb.OleDbCommand

        'setup command to excute against database
        Try
            With OleCommand
                .Connection = cnn1
                ' OleDb binds ? placeholders by position, so "@ID" only names the parameter for
                ' the lookup below.
                .CommandText = "DELETE FROM PriceList WHERE ID = ?"
                .Parameters.Add("@ID", OleDb.OleDbType.Integer)
                'assign ID value
                .Parameters("@ID").Value = DataGrid1.Item(DataGrid1.CurrentRowIndex, 0)
            End With
        Catch
            MsgBox("Error....")
        End Try

        'Excute the command
        Try
            ' Fill leaves an open connection open, so the refresh below runs on this connection
            ' and the Finally block closes it.
            cnn1.Open()
            OleCommand.ExecuteNonQuery()
            MsgBox("Record Deleted", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Delete Record")
            'refresh dataset
            fillDataSet()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            'Close the db connection
            cnn1.Close()
        End Try


    End Sub
End Class
