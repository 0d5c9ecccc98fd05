' Loads one row of the parts table, picked by recordId, into the form's controls when the form
' opens, and writes the edited values back with a parameterized UPDATE when Save is clicked. The
' caller must set recordId before the form loads, because Load reads it once to build the SELECT.
' Load builds the connection that Save later reuses. The adapter's Fill opens and closes that
' connection itself, while Save opens it explicitly and closes it in a Finally block. Cancel
' closes the form without writing anything.
Imports System.Data
Imports System.Data.OleDb

Public Class EditRecord

    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Key of the row being edited; it is used as the SELECT filter in Load and as the UPDATE
    ''' filter in Save.
    ''' </summary>
    Friend recordId As Integer
    Private dataconnection As OleDbConnection
    ''' <summary>
    ''' The adapter and dataset hold the loaded row under the table name "parts", which is read back
    ''' as Rows(0).
    ''' </summary>
    Private dap1 As New OleDbDataAdapter
    Private das1 As New DataSet

    Private Sub EditRecord_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim DB As String
            ' The Access database file is expected directly inside the dataPath folder.
            DB = dataPath & "\Autoparts.mdb"
            ' Uses the Jet 4.0 OLE DB provider with a database password.
            Dim dc As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DB & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD"

            dataconnection = New OleDbConnection(dc)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


        ' OleDb binds "?" markers by position, not by name, so the single parameter added next
        ' fills this marker.
        dap1.SelectCommand = New OleDbCommand("SELECT * from parts WHERE ID = ?", dataconnection)

        dap1.SelectCommand.Parameters.Add("ID", recordId)

        ' Fill opens and closes the closed connection by itself. Every read below uses Rows(0), so
        ' recordId must match an existing row.
        dap1.Fill(das1, "parts")

        ' Each nullable text column maps DBNull to an empty string, because DBNull cannot be
        ' assigned to Text. The same pattern repeats for every text field down to Notes.
        If IsDBNull(das1.Tables("parts").Rows(0).Item("PartNumber")) Then
            PartNo.Text = ""
        Else
            PartNo.Text = das1.Tables("parts").Rows(0).Item("PartNumber")
        End If

        If IsDBNull(das1.Tables("parts").Rows(0).Item("Description")) Then
            Description.Text = ""
        Else
            Description.Text = das1.Tables("parts").Rows(0).Item("Description")
        End If

        If IsDBNull(das1.Tables("parts").Rows(0).Item("Category")) Then
            Category.Text = ""
        Else
            Category.Text = das1.Tables("parts").Rows(0).Item("Category")
        End If

        If IsDBNull(das1.Tables("parts").Rows(0).Item("Make")) Then
            Make.Text = ""
        Else
            Make.Text = das1.Tables("parts").Rows(0).Item("Make")
        End If

        If IsDBNull(das1.Tables("parts").Rows(0).Item("Model")) Then
            Model.Text = ""
        Else
            Model.Text = das1.Tables("parts").Rows(0).Item("Model")
        End If

        If IsDBNull(das1.Tables("parts").Rows(0).Item("StockLocation")) Then
            StockLocation.Text = ""
        Else
            StockLocation.Text = das1.Tables("parts").Rows(0).Item("StockLocation")
        End If

        If IsDBNull(das1.Tables("parts").Rows(0).Item("Supplier")) Then
            Vendor.Text = ""
        Else
            Vendor.Text = das1.Tables("parts").Rows(0).Item("Supplier")
        End If


        If IsDBNull(das1.Tables("parts").Rows(0).Item("SupTel")) Then
            VendorTel.Text = ""
        Else
            VendorTel.Text = das1.Tables("parts").Rows(0).Item("SupTel")
        End If

        ' The numeric columns are converted with CInt and no DBNull check, so Quantity, MinQty,
        ' Reorder and BackOrder must hold values.
        Qty.Value = CInt(das1.Tables("parts").Rows(0).Item("Quantity"))

        ' The currency values become text through implicit conversion, so the boxes show them in
        ' the current culture's number format.
        UnitCost.Text = das1.Tables("parts").Rows(0).Item("UnitCost")
        ListPrice.Text = das1.Tables("parts").Rows(0).Item("ListPrice")

        MinQty.Value = CInt(das1.Tables("parts").Rows(0).Item("MinQty"))
        Reorder.Value = CInt(das1.Tables("parts").Rows(0).Item("Reorder"))
        BackOrder.Value = CInt(das1.Tables("parts").Rows(0).Item("BackOrder"))

        If IsDBNull(das1.Tables("parts").Rows(0).Item("Notes")) Then
            Notes.Text = ""
        Else
            Notes.Text = das1.Tables("parts").Rows(0).Item("Notes")
        End If

    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click   'close edit screen without saving
        Me.Close()
    End Sub

    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click     'Save Edits
        ' Validation runs top to bottom and stops at the first failure, putting focus on the
        ' offending control so the user can correct it.
        If PartNo.Text = String.Empty Then
            MsgBox("Part Number is a required field", MsgBoxStyle.Information, "Input error")
            PartNo.Focus()
            Exit Sub
        End If

        If Description.Text = String.Empty Then
            MsgBox("Description is a required field", MsgBoxStyle.Information, "Input error")
            Description.Focus()
            Exit Sub
        End If

        If Category.Text = String.Empty Then
            MsgBox("Category is a required field", MsgBoxStyle.Information, "Input error")
            Category.Focus()
            Exit Sub
        End If

        If Vendor.Text = String.Empty Then
            MsgBox("Vendor is a required field", MsgBoxStyle.Information, "Input error")
            Vendor.Focus()
            Exit Sub
        End If

        ' An empty box or any zero counts as missing here.
        If UnitCost.Text = String.Empty OrElse (IsNumeric(UnitCost.Text) AndAlso CDbl(UnitCost.Text) = 0) Then
            ' For example, "0.00" is numeric and CDbl gives 0, so it is rejected here. Text such
            ' as "abc" passes this test and is caught by the IsNumeric check further down.
            MsgBox("Unit Cost is a required field", MsgBoxStyle.Information, "Input error")
            UnitCost.Focus()
            UnitCost.SelectAll()
            Exit Sub
        End If

        ' Only emptiness is checked here, so unlike Unit Cost, a List Price of 0 is accepted.
        If ListPrice.Text = String.Empty Then
            MsgBox("List Price cannot be blank", MsgBoxStyle.Information, "Input error")
            ListPrice.Focus()
            ListPrice.SelectAll()
            Exit Sub
        End If

        ' This check must come after the empty check, because the zero test above only runs on
        ' text that is already numeric.
        If IsNumeric(UnitCost.Text) = False Then
            MsgBox("Unit Cost entered is not valid", MsgBoxStyle.Information, "Input Error")
            UnitCost.Focus()
            UnitCost.SelectAll()
            Exit Sub
        End If


        If IsNumeric(ListPrice.Text) = False Then
            MsgBox("List Price entered is not valid", MsgBoxStyle.Information, "Input Error")
            ListPrice.Focus()
            ListPrice.SelectAll()
            Exit Sub
        End If

        Dim command As New OleDbCommand

        Try
            With command
                .Connection = dataconnection
                ' The parameters below must be added in exactly the order of the "?" markers,
                ' since OleDb binds them by position. The "@" names only serve for the lookups
                ' when values are assigned.
                .CommandText = "UPDATE parts SET PartNumber = ?, Description = ?, Category = ?, Quantity = ?, UnitCost = ?, ListPrice = ?, Make = ?, Model = ?, MinQty = ?, Reorder = ?, BackOrder = ?, StockLocation = ?, Supplier = ?, SupTel = ?, TotalCost = ?, Notes = ? WHERE ID = ? "

                .Parameters.Add("@PartNumber", OleDbType.LongVarWChar)
                .Parameters.Add("@Description", OleDbType.LongVarWChar)
                .Parameters.Add("@Category", OleDbType.LongVarWChar)
                .Parameters.Add("@Quantity", OleDbType.SmallInt)
                .Parameters.Add("@UnitCost", OleDbType.Currency)
                .Parameters.Add("@ListPrice", OleDbType.Currency)
                .Parameters.Add("@Make", OleDbType.LongVarWChar)
                .Parameters.Add("@Model", OleDbType.LongVarWChar)
                .Parameters.Add("@MinQty", OleDbType.SmallInt)
                .Parameters.Add("@Reorder", OleDbType.SmallInt)
                .Parameters.Add("@BackOrder", OleDbType.SmallInt)
                .Parameters.Add("@StockLocation", OleDbType.LongVarWChar)
                .Parameters.Add("@Supplier", OleDbType.LongVarWChar)
                .Parameters.Add("@SupTel", OleDbType.LongVarWChar)
                .Parameters.Add("@TotalCost", OleDbType.Currency)
                .Parameters.Add("@Notes", OleDbType.LongVarWChar)
                .Parameters.Add("@ID", OleDbType.Integer)

                .Parameters("@PartNumber").Value = PartNo.Text.Trim
                .Parameters("@Description").Value = Description.Text.Trim
                .Parameters("@Category").Value = Category.Text.Trim
                ' The spin-box values are Decimal, but they are stored as SmallInt, so they must
                ' fit that range.
                .Parameters("@Quantity").Value = Qty.Value
                .Parameters("@UnitCost").Value = CDec(UnitCost.Text.Trim)
                .Parameters("@ListPrice").Value = CDec(ListPrice.Text.Trim)
                .Parameters("@Make").Value = Make.Text.Trim
                .Parameters("@Model").Value = Model.Text.Trim
                .Parameters("@MinQty").Value = MinQty.Value
                .Parameters("@Reorder").Value = Reorder.Value
                .Parameters("@BackOrder").Value = BackOrder.Value
                .Parameters("@StockLocation").Value = StockLocation.Text.Trim
                .Parameters("@Supplier").Value = Vendor.Text.Trim
                .Parameters("@SupTel").Value = VendorTel.Text.Trim

                ' TotalCost is derived rather than typed in. For example, Qty 4 with Unit Cost
                ' "2.50" stores 10.00.
                .Parameters("@TotalCost").Value = Qty.Value * CDec(UnitCost.Text.Trim)

                ' Notes is stored exactly as typed; it is the only text field that is not trimmed.
                .Parameters("@Notes").Value = Notes.Text

                .Parameters("@ID").Value = recordId

            End With

        Catch
            ' A conversion failure while filling the parameters, such as CDec on text outside the
            ' Decimal range, ends the save before the connection is opened.
            MsgBox("Run time Error.... Save Failed")
            Exit Sub
        End Try


        Try
            ' The connection is opened only for this single command. The Finally block closes it
            ' whether the update succeeds or fails, so the connection is left closed again after
            ' each save.
            dataconnection.Open()
            command.ExecuteNonQuery()
            MsgBox("Saved changes", MsgBoxStyle.Information, "Edit Record")

        Catch ex As Exception
            MsgBox("Runtime error.  Save failed")
        Finally
            dataconnection.Close()
        End Try


    End Sub

End Class
