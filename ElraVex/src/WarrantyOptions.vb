' Lets the user browse, edit and delete warranty plans stored in an Access database next to the
' program. On load it fills the company list from distinct company names. Picking a company loads
' that company's plans into the plan list. Picking a plan records its ID in WarrantyID, ticks the
' checked list box and fills the three additional-item text boxes from the plan row, and lists
' each coverage with its cost. Edit and Delete both act on WarrantyID, so a plan must be selected
' first, and each refreshes the lists afterwards.
Partial Public Class WarrantyOptions
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' The connection is shared by every query. das1 holds the "Warranty" table for both the
    ''' company fill and the plan fill, and each fill clears it first. WarrantyID stays 0 until a
    ''' plan is picked.
    ''' </summary>
    Dim cnn1 As New OleDb.OleDbConnection
    Dim dap1 As New OleDb.OleDbDataAdapter
    Dim dap2 As New OleDb.OleDbDataAdapter
    Dim das1 As New DataSet
    Dim das2 As New DataSet
    Dim WarrantyID As Integer = 0


    Private Sub WarrantyOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim databasefile As String
        databasefile = Application.StartupPath & "\vehicles.mdb"
        ' The connection is only built here. Fill opens and closes it as needed, and the delete
        ' opens it explicitly.
        cnn1 = New OleDb.OleDbConnection( _
            "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & databasefile & ";Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER")

        populateCompany()

    End Sub


    Private Sub ComboBoxCompany_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxCompany.SelectedIndexChanged

        ' Clearing or resetting the company list fires this handler with index -1, so the guard
        ' skips the query then.
        If ComboBoxCompany.SelectedIndex < 0 Then Exit Sub

        clearlistbox()
        ListView1.Items.Clear()

        Try
            dap1.SelectCommand = New OleDb.OleDbCommand _
                ("SELECT ID, warrantyplan FROM Warranty WHERE company = ?", cnn1)
            dap1.SelectCommand.Parameters.Add("@company", ComboBoxCompany.Text)
            das1.Clear()
            dap1.Fill(das1, "Warranty")

            If das1.Tables("Warranty").Rows.Count < 1 Then
                MsgBox("No warranty options found.  Use Warranty->Add New Option from the menu to add warranty options", _
                MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "No Records")
                Exit Sub
            End If

            ComboBoxPlan.DataSource = das1.Tables("Warranty")
            ComboBoxPlan.DisplayMember = "warrantyplan"
            ComboBoxPlan.ValueMember = "ID"
            ' No plan is preselected, so the user must pick one before the plan handler loads any
            ' details.
            ComboBoxPlan.SelectedIndex = -1
        Catch ex As Exception
            MsgBox("Error in reading warranty options" & ex.ToString(), MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

    Private Sub ComboBoxPlan_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxPlan.SelectedIndexChanged

        If ComboBoxPlan.SelectedIndex < 0 Then Exit Sub
        ' Binding the DataSource before ValueMember is set can fire this handler while
        ' SelectedValue is still a row object rather than an ID, so non-numeric values are
        ' ignored.
        If IsNumeric(ComboBoxPlan.SelectedValue) = False Then Exit Sub

        Try

            WarrantyID = CType(ComboBoxPlan.SelectedValue, Integer)
            clearlistbox()
            ListView1.Items.Clear()
            populatelistbox()

            ' These locals hide the form's dap2 and das2 fields, which populatelistbox fills, so
            ' the two queries don't share a dataset.
            Dim dap2 As New OleDb.OleDbDataAdapter
            Dim das2 As New DataSet

            dap2.SelectCommand = New OleDb.OleDbCommand _
                            ("SELECT * FROM WarrantyCoverages WHERE WarrantyID = ?", cnn1)
            dap2.SelectCommand.Parameters.Add("@WarrantyID", ComboBoxPlan.SelectedValue)
            das2.Clear()
            dap2.Fill(das2, "WarrantyCoverages")

            Dim i As Integer
            Dim drow2 As DataRow
            For Each drow2 In das2.Tables("WarrantyCoverages").Rows
                ListView1.Items.Add(drow2("coverage"))
                i = ListView1.Items.Count - 1
                ' The cost goes into the second column. For example, 12.5 shows as "$12.50".
                ListView1.Items(i).SubItems.Add(Format(drow2("Cost"), "$0.00"))
            Next

        Catch ex As Exception
            MsgBox("Error in reading coverage options", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Error")
        End Try


    End Sub

    ''' <summary>
    ''' Resets the plan details so values from a previous plan don't remain on screen. Any error is
    ''' silently ignored.
    ''' </summary>
    Private Sub clearlistbox()
        Try
            Dim i As Integer
            For i = 0 To CheckedListBox1.Items.Count - 1
                CheckedListBox1.SetItemCheckState(i, CheckState.Unchecked)
            Next
            TextBoxadditional1.Text = ""
            TextBoxadditional2.Text = ""
            TextBoxAdditional3.Text = ""
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Loads the selected plan's row. Its columns from index 3 onward map in order to the checked
    ''' list box items, so item 0 uses column 3, item 1 uses column 4, and so on.
    ''' </summary>
    Private Sub populatelistbox()
        Dim drow As DataRow
        Dim i As Integer
        Try
            dap2.SelectCommand = New OleDb.OleDbCommand _
            ("SELECT * FROM Warranty WHERE ID = ?", cnn1)
            dap2.SelectCommand.Parameters.Add("@ID", ComboBoxPlan.SelectedValue)

            das2.Clear()
            dap2.Fill(das2, "Warranty")
            ' If the plan row is missing, this throws and the catch leaves the details cleared.
            drow = das2.Tables("Warranty").Rows(0)

            For i = 0 To CheckedListBox1.Items.Count - 1
                CheckedListBox1.SetItemChecked(i, CType(drow(i + 3), Boolean))
            Next

            'Insert valued in the additional items covered

            TextBoxadditional1.Text = CType(drow("additional1"), String)
            ' A null in one of the additional columns throws on conversion, and the catch then
            ' skips the remaining text boxes. So a null additional1 leaves boxes 2 and 3 blank
            ' too.
            TextBoxadditional2.Text = CType(drow("additional2"), String)
            TextBoxAdditional3.Text = CType(drow("additional3"), String)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

    Private Sub ButtonEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEdit.Click
        If ComboBoxCompany.SelectedIndex < 0 Then
            MsgBox("Select the company and/or warranty plan to edit.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Edit Warranty")
            ComboBoxCompany.Focus()
            Exit Sub
        End If
        If ComboBoxPlan.SelectedIndex < 0 Then
            MsgBox("Select the warranty plan to edit.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Edit Warranty")
            ComboBoxPlan.Focus()
            Exit Sub
        End If

        ' The positions are saved so the same company and plan can be reselected after the dialog
        ' closes.
        Dim indexcompany As Integer = ComboBoxCompany.SelectedIndex
        Dim indexplan As Integer = ComboBoxPlan.SelectedIndex

        Dim WarrEditDlg As New WarrantyEdit()

        WarrEditDlg.WarrantyID = WarrantyID
        WarrEditDlg.ShowDialog()
        WarrEditDlg.Dispose()

        ' Going to -1 first forces the company handler to run again even when the index is
        ' unchanged, which reloads the plan list. Setting the plan index afterwards reruns the
        ' plan handler, so edited values are read back from the database.
        ComboBoxCompany.SelectedIndex = -1
        ComboBoxCompany.SelectedIndex = indexcompany
        ComboBoxPlan.SelectedIndex = indexplan

    End Sub

    Private Sub ButtonDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDelete.Click
        If ComboBoxCompany.SelectedIndex < 0 Then
            MsgBox("Select the company and/or warranty plan to delete.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Delete Warranty")
            ComboBoxCompany.Focus()
            Exit Sub
        End If
        If ComboBoxPlan.SelectedIndex < 0 Then
            MsgBox("Select the warranty plan to delete.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Delete Warranty")
            ComboBoxPlan.Focus()
            Exit Sub
        End If

        Dim reply As Integer = MsgBox("Are you sure you want to delete the selected warranty plan?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirm Delete")

        ' Any reply other than No goes on to delete.
        If reply = MsgBoxResult.No Then
            Exit Sub
        End If

        Dim delCommand As New OleDb.OleDbCommand
        Dim delCommand2 As New OleDb.OleDbCommand

        ' The plan row is deleted first, then its coverage rows. Both use WarrantyID, the plan
        ' last selected.
        With delCommand
            .Connection = cnn1
            .CommandText = "DELETE FROM Warranty WHERE ID = ?"
            .Parameters.Add("@ID", OleDb.OleDbType.Integer)
            .Parameters("@ID").Value = WarrantyID
        End With

        With delCommand2
            .Connection = cnn1
            .CommandText = "DELETE FROM WarrantyCoverages WHERE WarrantyID = ?"
            .Parameters.Add("@WarrantyID", OleDb.OleDbType.Integer)
            .Parameters("@WarrantyID").Value = WarrantyID
        End With

        Try
            cnn1.Open()
            delCommand.ExecuteNonQuery()
            delCommand2.ExecuteNonQuery()
            MsgBox("Warranty Plan Deleted.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Delete Sussceesful")
            ListView1.Items.Clear()
            clearlistbox()
            ' The company list is rebuilt, so a company whose last plan was removed drops out of
            ' the list.
            populateCompany()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Error")
        Finally
            ' The connection was opened explicitly for the deletes, so it is closed here whether
            ' they succeed or fail.
            cnn1.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Fills the company list with distinct names and skips null names. If the table is empty, the
    ''' list stays blank after the message.
    ''' </summary>
    Private Sub populateCompany()
        ComboBoxCompany.Items.Clear()
        ComboBoxCompany.Text = ""
        Try
            dap1.SelectCommand = New OleDb.OleDbCommand _
                ("SELECT DISTINCT company FROM Warranty", cnn1)
            das1.Clear()
            dap1.Fill(das1, "Warranty")

            If das1.Tables("Warranty").Rows.Count < 1 Then
                MsgBox("No warranty options found.  Select Warranty->Add New Option from the main menu to add warranty options", _
                MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "No Records")
                Exit Sub
            End If
            Dim drow As DataRow
            For Each drow In das1.Tables("Warranty").Rows
                If IsDBNull(drow("company")) = False Then
                    ComboBoxCompany.Items.Add(drow("company"))
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.ToString())
        End Try

    End Sub
End Class
