' Applies a bulk change to part costs or list prices in the Access parts table. The user picks a
' grouping (all parts, or the parts matching one Description, Supplier, Category, Make or Model
' value), a fixed amount or a percentage, and add or subtract. Changing the grouping makes
' populateCombo fill the value list from a DISTINCT query. Process loads the matching rows into
' dasChange, and updateAll then writes each row back with its own UPDATE. Every query goes through
' the one connection built at load, and each single update opens and then closes that connection.
Imports System.Data.OleDb
Public Class GlobalPrice

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Shared by every adapter and command in the form and replaced in Load. Fill opens and closes
    ''' it on its own when it is closed, while updateAll opens it explicitly for each row.
    ''' </summary>
    Dim cnn1 As New OleDbConnection

    ''' <summary>
    ''' dap1 with das1 supplies the value list, and dapChange with dasChange holds the rows to be
    ''' updated.
    ''' </summary>
    Dim dap1 As New OleDbDataAdapter
    Dim dapChange As New OleDbDataAdapter

    Dim das1 As New DataSet

    Dim dasChange As New DataSet

    Dim dvSelect As DataView
    ''' <summary>
    ''' Reset to True at the start of each updateAll run and cleared by any row that throws; it
    ''' decides which final message is shown.
    ''' </summary>
    Dim okFlag As Boolean = True
    ''' <summary>
    ''' Builds the connection from dataPath and then selects the first grouping. When that changes
    ''' the index, SelectedIndexChanged runs and leaves the value combo disabled for the all-parts
    ''' case.
    ''' </summary>
    Private Sub GlobalPrice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim strconn As String = dataPath & "\" & "Autoparts.mdb"
            cnn1 = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strconn & ";Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ComboGroup.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Index 0 means all parts, so no value is needed. Indexes 1 to 5 map to the Description,
    ''' Supplier, Category, Make and Model columns through the same index in populateCombo. Index 2
    ''' is labelled Vendor but queries the Supplier column.
    ''' </summary>
    Private Sub ComboGroup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboGroup.SelectedIndexChanged
        Select Case ComboGroup.SelectedIndex
            Case 0
                ComboSelect.Text = ""
                ComboSelect.Enabled = False
                LabelSelect.Text = ""
                LabelSelect.Enabled = False
            Case 1
                ComboSelect.Enabled = True
                LabelSelect.Enabled = True
                LabelSelect.Text = "Select Description"
                populateCombo(1)
            Case 2
                ComboSelect.Enabled = True
                LabelSelect.Enabled = True
                LabelSelect.Text = "Select Vendor"
                populateCombo(2)
            Case 3
                ComboSelect.Enabled = True
                LabelSelect.Enabled = True
                LabelSelect.Text = "Select Category"
                populateCombo(3)
            Case 4
                ComboSelect.Enabled = True
                LabelSelect.Enabled = True
                LabelSelect.Text = "Select Make"
                populateCombo(4)
            Case 5
                ComboSelect.Enabled = True
                LabelSelect.Enabled = True
                LabelSelect.Text = "Select Model"
                populateCombo(5)
        End Select
    End Sub

    ''' <summary>
    ''' The index selects a DISTINCT query, and strOption names the column read back from each
    ''' result row.
    ''' </summary>
    Private Sub populateCombo(ByVal index As Integer)
        Dim strOption As String
        Try
            Select Case index
                Case 1
                    dap1.SelectCommand = New OleDbCommand("SELECT  DISTINCT Description FROM parts", cnn1)
                    strOption = "Description"
                Case 2
                    dap1.SelectCommand = New OleDbCommand("SELECT  DISTINCT Supplier FROM parts", cnn1)
                    strOption = "Supplier"
                Case 3
                    dap1.SelectCommand = New OleDbCommand("SELECT  DISTINCT Category FROM parts", cnn1)
                    strOption = "Category"
                Case 4
                    dap1.SelectCommand = New OleDbCommand("SELECT  DISTINCT Make FROM parts", cnn1)
                    strOption = "Make"
                Case 5
                    dap1.SelectCommand = New OleDbCommand("SELECT  DISTINCT Model FROM parts", cnn1)
                    strOption = "Model"
            End Select

            ' Clearing before Fill keeps values from a previously chosen grouping out of the list.
            das1.Clear()
            dap1.Fill(das1, "parts")
            ' On an empty result the method returns before the combo is cleared, so the items
            ' already in the combo stay.
            If das1.Tables("parts").Rows.Count < 1 Then
                Exit Sub
            End If

            ComboSelect.Items.Clear()
            Dim dr As DataRow
            For Each dr In das1.Tables("parts").Rows
                ComboSelect.Items.Add(dr.Item(strOption).ToString)
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' Preselects the first value, so Process finds a selection without the user picking one.
        If ComboSelect.Items.Count > 0 Then
            ComboSelect.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Only the input box of the chosen mode is editable.
    ''' </summary>
    Private Sub RadioButtonDollar_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButtonDollar.CheckedChanged
        If RadioButtonDollar.Checked = True Then
            TextBoxDollar.Enabled = True
        Else
            TextBoxDollar.Enabled = False
        End If
    End Sub

    Private Sub RadioButtonPer_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButtonPer.CheckedChanged
        If RadioButtonPer.Checked = True Then
            Percent.Enabled = True
        Else
            Percent.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' For groupings 1 to 5 a value must be selected; otherwise Process returns silently.
    ''' </summary>
    Private Sub ButtonProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonProcess.Click
        If ComboGroup.SelectedIndex >= 1 Then
            If ComboSelect.SelectedIndex < 0 Then
                Exit Sub
            End If
        End If
        If RadioButtonDollar.Checked = True Then
            ' Only an empty box or the exact text 0.00 is rejected here. The conversion below only
            ' checks that the text parses, because updateAll converts the text again with CDec.
            If TextBoxDollar.Text = "" Or (TextBoxDollar.Text = "0.00") Then
                MsgBox("Enter a non zero amount", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "Input Error")
                TextBoxDollar.Focus()
                TextBoxDollar.SelectAll()
                Exit Sub
            End If
            Dim dollar As Decimal
            Try
                dollar = Convert.ToDecimal(TextBoxDollar.Text)
            Catch ex As Exception
                MsgBox("Dollar amount entered is not valid.  Enter only numbers and decimal point", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "Input Error")
                TextBoxDollar.Focus()
                TextBoxDollar.SelectAll()
                Exit Sub
            End Try

        ElseIf RadioButtonPer.Checked = True Then
            ' Same check for the percentage, where only an empty box or the exact text 0 is
            ' rejected before the parse test.
            If Percent.Text = "" Or (Percent.Text = "0") Then
                MsgBox("Enter a Percentage greater than zero.", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "Input Error")
                Percent.Focus()
                Percent.SelectAll()
                Exit Sub
            End If
            Dim per As Decimal
            Try
                per = Convert.ToDecimal(Percent.Text)
            Catch ex As Exception
                MsgBox("Percentage entered is not valid. Enter only numbers and decimal point " + vbCrLf + "(For example for 10% enter 10 or 10.0)", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "Input Error")
                Percent.Focus()
                Percent.SelectAll()
                Exit Sub
            End Try
        End If


        ' Each case replaces SelectCommand, so parameters from an earlier run do not pile up.
        ' OleDb binds by position, so the single parameter fills the single ? placeholder.
        ' dasChange is cleared so that updateAll sees only the current grouping's rows.
        Try
            Select Case ComboGroup.SelectedIndex
                Case 0
                    dapChange.SelectCommand = New OleDbCommand("SELECT  * FROM parts", cnn1)
                    dasChange.Clear()
                    dapChange.Fill(dasChange, "parts")
                    updateAll()
                Case 1
                    dapChange.SelectCommand = New OleDbCommand("SELECT  * FROM parts WHERE Description = ?", cnn1)
                    dapChange.SelectCommand.Parameters.Add("@Description", OleDbType.LongVarWChar)
                    dapChange.SelectCommand.Parameters("@Description").Value = ComboSelect.SelectedItem
                    dasChange.Clear()
                    dapChange.Fill(dasChange, "parts")
                    updateAll()
                Case 2
                    dapChange.SelectCommand = New OleDbCommand("SELECT  * FROM parts WHERE Supplier = ?", cnn1)
                    dapChange.SelectCommand.Parameters.Add("@Supplier", OleDbType.LongVarWChar)
                    dapChange.SelectCommand.Parameters("@Supplier").Value = ComboSelect.SelectedItem
                    dasChange.Clear()
                    dapChange.Fill(dasChange, "parts")
                    updateAll()
                Case 3
                    dapChange.SelectCommand = New OleDbCommand("SELECT  * FROM parts WHERE Category = ?", cnn1)
                    dapChange.SelectCommand.Parameters.Add("@Category", OleDbType.LongVarWChar)
                    dapChange.SelectCommand.Parameters("@Category").Value = ComboSelect.SelectedItem
                    dasChange.Clear()
                    dapChange.Fill(dasChange, "parts")
                    updateAll()
                Case 4
                    dapChange.SelectCommand = New OleDbCommand("SELECT  * FROM parts WHERE Make = ?", cnn1)
                    dapChange.SelectCommand.Parameters.Add("@Make", OleDbType.LongVarWChar)
                    dapChange.SelectCommand.Parameters("@Make").Value = ComboSelect.SelectedItem
                    dasChange.Clear()
                    dapChange.Fill(dasChange, "parts")
                    updateAll()
                Case 5
                    dapChange.SelectCommand = New OleDbCommand("SELECT  * FROM parts WHERE Model = ?", cnn1)
                    dapChange.SelectCommand.Parameters.Add("@Model", OleDbType.LongVarWChar)
                    dapChange.SelectCommand.Parameters("@Model").Value = ComboSelect.SelectedItem
                    dasChange.Clear()
                    dapChange.Fill(dasChange, "parts")
                    updateAll()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' For each loaded row, computes the new cost and list price from the chosen mode and
    ''' direction. Depending on the Cost or Price choice, it then updates either UnitCost with
    ''' TotalCost, or ListPrice alone. Example: adding 10 percent to a UnitCost of 20.00 gives 20 +
    ''' 20 × 0.10 = 22.00. Subtracting a dollar amount of 1.50 from a ListPrice of 10.00 gives 8.50.
    ''' </summary>
    Private Sub updateAll()
        Dim id, quant As Integer
        Dim unitCost, listPrice, newCost, newListPrice As Decimal
        okFlag = True
        ProgressBar1.Visible = True
        ' The maximum equals the row count, and the value rises once per row even when a row
        ' fails. With zero rows the loop never runs and the success message is still shown.
        ProgressBar1.Maximum = dasChange.Tables("parts").Rows.Count
        ProgressBar1.Minimum = 0
        ProgressBar1.Value = 0
        ' A single command is reused for all rows. Parameters.Clear below is needed because Add
        ' appends, and leftover parameters would be bound to the wrong placeholders.
        Dim cmdChange As New OleDbCommand
        Dim dr As DataRow

        For Each dr In dasChange.Tables("parts").Rows
            Try
                ' A DBNull or non-numeric field in these columns throws here. The outer Catch then
                ' skips the row and marks the run as failed.
                id = dr("ID")
                quant = dr("Quantity")
                unitCost = CDec(dr("UnitCost"))
                listPrice = CDec(dr("ListPrice"))
                If RadioButtonDollar.Checked Then
                    If RadioButtonAdd.Checked Then
                        newCost = unitCost + CDec(TextBoxDollar.Text)
                        newListPrice = listPrice + CDec(TextBoxDollar.Text)
                    ElseIf RadioButtonSubtract.Checked Then
                        newCost = unitCost - CDec(TextBoxDollar.Text)
                        newListPrice = listPrice - CDec(TextBoxDollar.Text)
                    End If
                ElseIf RadioButtonPer.Checked Then
                    If RadioButtonAdd.Checked Then
                        ' The percentage is divided by 100, so an entry of 10 means ten percent of
                        ' the current value.
                        newCost = unitCost + (unitCost * (CDec(Percent.Text) / 100))
                        newListPrice = listPrice + (listPrice * (CDec(Percent.Text) / 100))
                    ElseIf RadioButtonSubtract.Checked Then
                        newCost = unitCost - (unitCost * (CDec(Percent.Text) / 100))
                        newListPrice = listPrice - (listPrice * (CDec(Percent.Text) / 100))
                    End If
                End If
                With cmdChange
                    .Connection = cnn1
                    .Parameters.Clear()
                    If RadioButtonCost.Checked Then
                        .CommandText = "Update parts SET  UnitCost = ?, TotalCost = ? WHERE ID = ?"
                        .Parameters.Add("@UnitCost", OleDbType.Currency)
                        .Parameters.Add("@TotalCost", OleDbType.Currency)
                        .Parameters.Add("@ID", OleDbType.Integer)

                        .Parameters("@UnitCost").Value = newCost
                        ' TotalCost is recomputed as the new unit cost times the row's Quantity.
                        ' With a cost of 22.00 and a quantity of 3 it becomes 66.00.
                        .Parameters("@TotalCost").Value = newCost * quant
                        .Parameters("@ID").Value = id

                    ElseIf RadioButtonPrice.Checked Then
                        .CommandText = "Update parts SET  ListPrice = ? WHERE ID = ?"
                        .Parameters.Add("@ListPrice", OleDbType.Currency)
                        .Parameters.Add("@ID", OleDbType.Integer)
                        .Parameters("@ListPrice").Value = newListPrice
                        .Parameters("@ID").Value = id
                    End If

                End With

                ' Each row gets its own open and close. Finally guarantees the close even after a
                ' failure, so the next row's Open does not meet an already open connection. No
                ' transaction spans the rows, so updates that succeeded stay written when later
                ' rows fail.
                Try
                    cnn1.Open()
                    cmdChange.ExecuteNonQuery()
                Catch ex As Exception
                    okFlag = False
                    MsgBox(ex.Message)
                Finally
                    cnn1.Close()
                End Try
            Catch ex As Exception
                okFlag = False
                MsgBox(ex.Message)
            End Try
            ProgressBar1.Value += 1
        Next
        ' The summary reflects okFlag only, and the progress bar is hidden in both outcomes.
        If okFlag = True Then
            MsgBox("Updated all records", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "Success")
            ProgressBar1.Visible = False
        Else
            MsgBox("Error in processing one or more records.  Updation failed", MsgBoxStyle.OKOnly + MsgBoxStyle.Critical, "Error")
            ProgressBar1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Closes the form without processing.
    ''' </summary>
    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub
End Class
