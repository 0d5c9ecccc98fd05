Public Class Vendors

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Dim cnn1 As New OleDb.OleDbConnection
    Dim dap1 As New OleDb.OleDbDataAdapter
    Dim das1 As New DataSet

    Private Sub Vendors_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor

        Try
            Dim dbFile As String
            dbFile = dataPath & "\Autoparts.mdb"
            ' The Jet 4.0 provider is 32-bit only, so the process must run as x86.
            cnn1 = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dbFile & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Dim tableStyleVendor As New DataGridTableStyle
        ' Must match the table name given to Fill, or the grid ignores this style and shows raw
        ' columns.
        tableStyleVendor.MappingName = "vendor"
        tableStyleVendor.AllowSorting = True

        Dim Cid_tcs As New DataGridTextBoxColumn
        Dim Cname_tcs As New DataGridTextBoxColumn
        Dim Caddress_tcs As New DataGridTextBoxColumn
        Dim Ccity_tcs As New DataGridTextBoxColumn
        Dim Cprovince_tcs As New DataGridTextBoxColumn
        Dim Careacode_tcs As New DataGridTextBoxColumn
        Dim Ccontact_tcs As New DataGridTextBoxColumn
        Dim Cphone_tcs As New DataGridTextBoxColumn
        Dim Cfax_tcs As New DataGridTextBoxColumn
        Dim Cemail_tcs As New DataGridTextBoxColumn
        Dim Ccclimit_tcs As New DataGridTextBoxColumn
        Dim Ccclavl_tcs As New DataGridTextBoxColumn

        With Cid_tcs
            .MappingName = "ID"
            ' Width 0 hides the ID while keeping it as grid column 0, which Edit and Delete read
            ' to find the record. Keep it added first.
            .Width = 0
        End With

        With Cname_tcs
            .MappingName = "Name"
            .HeaderText = "Company"
            .Width = 100
        End With

        With Caddress_tcs
            .MappingName = "Address"
            .HeaderText = "Address"
            .Width = 120
        End With

        With Ccity_tcs
            .MappingName = "City"
            .HeaderText = "City"
            .Width = 90
        End With

        With Cprovince_tcs
            .MappingName = "Province"
            .HeaderText = "Province"
            .Width = 60
            .NullText = String.Empty
        End With

        With Careacode_tcs
            .MappingName = "AreaCode"
            .HeaderText = "Area Code"
            .Width = 80
            .NullText = String.Empty
        End With

        With Ccontact_tcs
            .MappingName = "Contact"
            .HeaderText = "Contact"
            .Width = 100
            .NullText = String.Empty
        End With

        With Cphone_tcs
            .MappingName = "Phone"
            .HeaderText = "Phone"
            .Width = 90
            .NullText = String.Empty
        End With

        With Cfax_tcs
            .MappingName = "Fax"
            .HeaderText = "Fax"
            .Width = 90
            .NullText = String.Empty
        End With

        With Cemail_tcs
            .MappingName = "email"
            .HeaderText = "E-Mail"
            .Width = 120
            .NullText = String.Empty
        End With

        With Ccclimit_tcs
            .MappingName = "CreditLimit"
            .HeaderText = "Credit Limit"
            ' A negative amount shows in parentheses, so -1234.5 displays as ($1,234.50).
            .Format = "$###,##0.00;($###,##0.00)"
            .Width = 75
        End With

        With Ccclavl_tcs
            .MappingName = "AvlCredit"
            .HeaderText = "Cr. Available"
            .Width = 75
            .Format = "$###,##0.00;($###,##0.00)"
        End With


        With tableStyleVendor.GridColumnStyles
            .Add(Cid_tcs)
            .Add(Cname_tcs)
            .Add(Caddress_tcs)
            .Add(Ccity_tcs)
            .Add(Cprovince_tcs)
            .Add(Careacode_tcs)
            .Add(Ccontact_tcs)
            .Add(Cphone_tcs)
            .Add(Cfax_tcs)
            .Add(Cemail_tcs)
            .Add(Ccclimit_tcs)
            .Add(Ccclavl_tcs)
        End With

        DataGrid1.TableStyles.Add(tableStyleVendor)

        fillDataSets()

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ButtonNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNew.Click

        Dim AddVendor As New AddVendor
        ' ShowDialog blocks until the dialog closes, so the reload sees any saved vendor. It also
        ' reloads after a cancel.
        AddVendor.ShowDialog()
        AddVendor.Dispose()

        Me.Cursor = Cursors.WaitCursor

        fillDataSets()

        DataGrid1.Refresh()
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub fillDataSets()
        Try

            ' The adapter opens and closes cnn1 itself when it is closed, and leaves it open when
            ' the caller already opened it.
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

        ' Edit and Delete are enabled only while at least one row is loaded.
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

        If MsgBoxResult.Yes = MsgBox("This will delete the record permanently" & vbCrLf & "Do you want to continue?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Delete this Vendor?") Then

            Dim cmd As New OleDb.OleDbCommand

            Try

                With cmd
                    .Connection = cnn1
                    ' OleDb binds "?" by position, not by the "@ID" name.
                    .CommandText = "DELETE FROM vendor WHERE ID = ?"
                    ' Integer holds the full 32-bit ID range, as Edit does.
                    .Parameters.Add("@ID", OleDb.OleDbType.Integer)
                    ' CurrentCell.RowNumber indexes the displayed order, so this reads the
                    ' selected row even after sorting. Val gives 0 for non-numeric text.
                    .Parameters("@ID").Value = Val(DataGrid1.Item(DataGrid1.CurrentCell.RowNumber, 0).ToString)
                End With

            Catch
                MsgBox("Error....")
            End Try

            Try
                ' Fill below runs on this open connection, and Finally closes it whether the
                ' delete works or fails.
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

        fillDataSets()

        DataGrid1.Refresh()
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Close()
    End Sub
End Class
