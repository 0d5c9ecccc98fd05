Public Class DeleteUser

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Friend cnn1 As New OleDb.OleDbConnection
    Dim dap1 As New OleDb.OleDbDataAdapter
    Dim das1 As New DataSet
    Private path As String
    Private currentrecord As Integer

    Private Sub DeleteUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim cnnLocation As String
        Dim comm As OleDb.OleDbParameter

        Dim i As Integer
        Dim Status As String

        Dim srfile As System.IO.StreamReader

        'Complete path to the database is read in from path.txt
        'and this is due to the fact that this form now works on all computers, and
        'it doesn't favor my personal path
        Try
            srfile = New System.IO.StreamReader(System.Windows.Forms.Application.StartupPath & "\path.txt")
            ' Only the first line of path.txt is used, as the database folder.
            path = srfile.ReadLine
            srfile.Close()
        Catch
            MsgBox("Error: Cannot Read From path.txt", vbExclamation, "Error")
            Me.Close()
            Exit Sub
        End Try

        cnnLocation = path & "\vehicles.mdb"
        cnn1 = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & cnnLocation & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
        ' OleDb binds "?" by position, not by name; SourceColumn fills it from the deleted row's
        ' ID.
        dap1.DeleteCommand = New OleDb.OleDbCommand("DELETE FROM Users WHERE ID = ?", cnn1)
        comm = dap1.DeleteCommand.Parameters.Add("@ID", OleDb.OleDbType.Integer)
        comm.SourceColumn = "ID"

        dap1.SelectCommand = New OleDb.OleDbCommand("SELECT * FROM Users", cnn1)

        dap1.Fill(das1, "Users")

        '*********************************************************************
        '***user ID is defined as the primary key of the Users database table**
        '*********************************************************************
        With das1.Tables("Users")
            .PrimaryKey = New DataColumn() {das1.Tables("Users").Columns("ID")}
        End With
        'now populate the listview from the Users table
        For i = 0 To das1.Tables("Users").Rows.Count - 1
            ListView1.Items.Add(CStr(das1.Tables("Users").Rows(i).Item("Name")), 0)

            ' Access 0 is dealer principal, 1 is financing, and any other value is shown as sales
            ' person.
            If das1.Tables("Users").Rows(i).Item("Access") = 0 Then
                Status = "Dealer Principal"
            ElseIf das1.Tables("Users").Rows(i).Item("Access") = 1 Then
                Status = "Financing"
            Else
                Status = "Sales Person"
            End If

            ' Item i is the one added just above, since each table row adds exactly one list item.
            ListView1.Items(i).SubItems.Add(Status)
        Next i

    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub

    Private Sub ButtonDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDelete.Click

        Dim rowcount As Integer

        ' The connection is closed on every way out, including the early Exit Sub.
        cnn1.Open()

        rowcount = ListView1.Items.Count

        If rowcount < 1 Then 'ie Listview1 ie form has no item to delete
            MsgBox("No more users to delete!", vbExclamation, "Delete User")
        Else
            If ListView1.SelectedIndices.Count < 1 Then 'ie no item selected
                MsgBox("Please select a user to delete", MsgBoxStyle.Information, "Select user")
                cnn1.Close()
                Exit Sub
            End If

            ' MultiSelect is off, so only the first selected index matters.
            currentrecord = ListView1.SelectedIndices(0)

            Select Case MessageBox.Show("Are you sure to delete this User?", "Please Confirm Delete", MessageBoxButtons.YesNo)

                Case DialogResult.Yes
                    Try
                        ' The table row and the list item share index currentrecord because the
                        ' list was filled in row order. AcceptChanges drops the deleted row, so
                        ' later rows shift down just as the list items do.
                        das1.Tables("Users").Rows(currentrecord).Delete()
                        dap1.Update(das1, "Users")
                        das1.AcceptChanges()
                        ' The list item is removed only after Update succeeds, so on an error the
                        ' user still shows in the list.
                        ListView1.Items(currentrecord).Remove()
                    Catch
                        das1.RejectChanges()
                        MsgBox("Error: Cannot delete record", MsgBoxStyle.Exclamation, "Error")
                    End Try

            End Select

        End If

        cnn1.Close()

    End Sub

End Class
