' Form for adding one part record to the parts table of an .mdb database through OleDb. Load
' builds the connection and fills the vendor list, and every later query shares that one
' connection object. Leaving the part number box pre-fills description, category, vendor and
' prices from a matching PriceList row, and choosing a vendor looks up its phone. Save checks the
' fields one at a time, rejects a part number already in parts, inserts the row, then resets the
' main inputs for the next entry.
Imports System.Data.OleDb

Public Class AddParts
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Replaced in AddParts_Load by a connection built for the database file. Only the save handler
    ''' opens it explicitly; the data adapters open and close it themselves when they find it
    ''' closed.
    ''' </summary>
    Dim dataConnection As New OleDbConnection

    ''' <summary>
    ''' Validation stops at the first failing field, shows a message and moves focus there, so the
    ''' user fixes one field per click. The part number is checked first because its check also
    ''' queries the database for a duplicate.
    ''' </summary>
    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click

        If PartNo.Text = String.Empty Then
            MsgBox("Part Number is a required field", MsgBoxStyle.Information, "Input error")
            PartNo.Focus()
            Exit Sub
        Else
            Dim ds As DataSet = New DataSet
            Dim da As OleDbDataAdapter = New OleDbDataAdapter
            Try
                ' The ? placeholder is filled by position, so the parameter name only serves the
                ' lookup on the next lines. The trimmed text is used here and in the insert, so "
                ' A1 " and "A1" count as the same part.
                da.SelectCommand = New OleDbCommand("SELECT * from parts WHERE PartNumber = ?", dataConnection)
                da.SelectCommand.Parameters.Add("@PartNumber", OleDbType.LongVarWChar)
                da.SelectCommand.Parameters.Item("@PartNumber").Value = PartNo.Text.Trim
                da.Fill(ds, "parts")
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try
            If ds.Tables("parts").Rows.Count > 0 Then
                MsgBox("This Part Number is already present in the Inventory", MsgBoxStyle.Information, "Record exists")
                Exit Sub
            End If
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
        If Make.Text = String.Empty Then
            MsgBox("Make is a required field", MsgBoxStyle.Information, "Input error")
            Make.Focus()
            Exit Sub
        End If

        If Model.Text = String.Empty Then
            MsgBox("Model is a required field", MsgBoxStyle.Information, "Input error")
            Model.Focus()
            Exit Sub
        End If

        If Vendor.Text = String.Empty Then
            MsgBox("Vendor is a required field", MsgBoxStyle.Information, "Input error")
            Vendor.Focus()
            Exit Sub
        End If

        ' Runs before the zero check below so that CDbl there only ever receives text that
        ' converts.
        If IsNumeric(UnitCost.Text) = False Then
            MsgBox("Unit Cost entered is not valid", MsgBoxStyle.Information, "Input Error")
            UnitCost.Focus()
            UnitCost.SelectAll()
            Exit Sub
        End If

        ' IsNumeric has already passed here, so the text is a number. Any zero counts as an unset
        ' cost.
        If UnitCost.Text = String.Empty OrElse CDbl(UnitCost.Text) = 0 Then
            ' A box still holding the "0.00" that clearFields leaves passes IsNumeric but ends
            ' here, so each new part needs a cost typed in.
            MsgBox("Unit Cost is a required field", MsgBoxStyle.Information, "Input error")
            UnitCost.Focus()
            UnitCost.SelectAll()
            Exit Sub
        End If
        Dim thisCommand As New OleDbCommand

        Try
            With thisCommand
                .Connection = dataConnection
                ' OleDb binds these parameters by position, not by name, so the Add calls below
                ' must stay in the same order as the VALUES list; the names are only used to set
                ' values.
                .CommandText = "INSERT INTO parts (PartNumber, Description, Category, Quantity, UnitCost, ListPrice, Make, Model, MinQty, Reorder, BackOrder, StockLocation, Supplier, SupTel, TotalCost, Notes) VALUES (@PartNumber, @Description, @Category, @Quantity, @UnitCost, @ListPrice, @Make, @Model, @MinQty, @Reorder, @BackOrder, @StockLocation, @Supplier, @SupTel, @TotalCost, @Notes)"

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
                .Parameters.Add("@totalCost", OleDbType.Currency)
                .Parameters.Add("@Notes", OleDbType.LongVarWChar)

                .Parameters.Item("@PartNumber").Value = PartNo.Text.Trim
                .Parameters.Item("@Description").Value = Description.Text.Trim
                .Parameters.Item("@Category").Value = Category.Text.Trim
                .Parameters.Item("@Quantity").Value = Qty.Value
                .Parameters.Item("@UnitCost").Value = CDec(UnitCost.Text.Trim)
                ' CDec throws if ListPrice is not a number; that lands in the bare Catch below,
                ' which shows a generic message and skips the insert.
                .Parameters.Item("@ListPrice").Value = CDec(ListPrice.Text.Trim)
                .Parameters.Item("@Make").Value = Make.Text.Trim
                .Parameters.Item("@Model").Value = Model.Text.Trim
                .Parameters.Item("@MinQty").Value = MinQty.Value
                .Parameters.Item("@Reorder").Value = Reorder.Value
                .Parameters.Item("@BackOrder").Value = BackOrderUpDown.Value
                .Parameters.Item("@StockLocation").Value = StockLocation.Text.Trim
                .Parameters.Item("@Supplier").Value = Vendor.Text.Trim
                .Parameters.Item("@SupTel").Value = VendorTel.Text.Trim
                ' Total is quantity times unit cost at save time: for Qty 3 and UnitCost "12.50"
                ' the row gets TotalCost 37.50.
                .Parameters.Item("@TotalCost").Value = (Qty.Value * CDec(UnitCost.Text.Trim))
                .Parameters.Item("@Notes").Value = Notes.Text
            End With

        Catch
            MsgBox("Error....")
            Exit Sub
        End Try

        Try
            ' The connection is opened only around the insert and closed in Finally whether or not
            ' it succeeds, so the adapters in the other handlers find it closed again.
            dataConnection.Open()
            thisCommand.ExecuteNonQuery()
            MsgBox("Saved new record", MsgBoxStyle.Information, "New Record")
            ' Fields are reset only after a successful insert; on failure the user's input stays
            ' on the form for correction.
            clearFields()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            dataConnection.Close()
        End Try
    End Sub

    Private Sub AddParts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Try
            Dim connString As String
            Dim dataFile As String
            ' Connection details are only assembled here and nothing is opened, so a missing file
            ' surfaces later as an error from the first query.
            dataFile = dataPath & "\Autoparts.mdb"

            connString = "Provider=Microsoft.Jet.OLEDB.4.0;" & _
               "Data Source=" & dataFile & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
            dataConnection = New OleDbConnection(connString)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' Must follow the connection setup above, since the vendor query runs on dataConnection.
        populateVendor()
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Resets part number, description, model, the three counts and both prices; category, make,
    ''' vendor, stock location, back order and notes keep their current values.
    ''' </summary>
    Private Sub clearFields()
        PartNo.Text = String.Empty
        Description.Text = String.Empty
        Model.Text = String.Empty
        Qty.Value = 1
        MinQty.Value = 1
        Reorder.Value = 1
        UnitCost.Text = "0.00"
        ListPrice.Text = "0.00"
        PartNo.Focus()
    End Sub

    Private Sub ButtonAddVendor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAddVendor.Click
        ' ShowDialog blocks until the vendor form closes, so the reload below sees any vendor it
        ' just saved.
        Dim addVen As New AddVendor
        addVen.ShowDialog()
        addVen.Dispose()
        populateVendor()
    End Sub


    Private Sub Vendor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Vendor.SelectedIndexChanged
        Try

            Dim ds2 As DataSet = New DataSet
            Dim da2 As OleDbDataAdapter = New OleDbDataAdapter()

            da2.SelectCommand = New OleDbCommand("SELECT * from vendor WHERE Name = ?", dataConnection)
            da2.SelectCommand.Parameters.Add("@name", OleDbType.LongVarWChar)
            da2.SelectCommand.Parameters.Item("@Name").Value = Vendor.Text
            da2.Fill(ds2, "vendor")
            ' Cleared first so a vendor with no matching row or a null Phone leaves the box empty
            ' instead of showing the previous vendor's number.
            VendorTel.Text = ""
            If ds2.Tables("vendor").Rows.Count > 0 AndAlso Not IsDBNull(ds2.Tables("vendor").Rows(0).Item("Phone")) Then
                VendorTel.Text = CStr(ds2.Tables("vendor").Rows(0).Item("Phone"))
            End If
        Catch ex As Exception

            MsgBox(ex.Message)
        End Try


    End Sub

    Private Sub populateVendor()
        Try
            Dim ds As DataSet = New DataSet
            Dim da As OleDbDataAdapter = New OleDbDataAdapter
            Dim dr As DataRow


            da.SelectCommand = New OleDbCommand("SELECT * from vendor", dataConnection)
            da.Fill(ds, "vendor")
            ' Cleared before refilling so that reloading after adding a vendor does not duplicate
            ' names; names appear in whatever order the query returns, since it has no ORDER BY.
            Vendor.Items.Clear()
            For Each dr In ds.Tables("vendor").Rows
                Vendor.Items.Add(dr.Item("Name").ToString)
            Next dr

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs whenever the part number box loses focus with text in it; only the first matching
    ''' PriceList row is used, and a part not found there leaves the fields untouched.
    ''' </summary>
    Private Sub PartNo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles PartNo.LostFocus
        Dim ds As DataSet
        If PartNo.Text = String.Empty Then
            Exit Sub
        End If

        Try
            Dim da As OleDbDataAdapter = New OleDbDataAdapter
            ds = New DataSet

            da.SelectCommand = New OleDbCommand("SELECT * from PriceList WHERE PartNumber = ?", dataConnection)
            da.SelectCommand.Parameters.Add("@PartNumber", OleDbType.LongVarWChar)
            da.SelectCommand.Parameters.Item("@PartNumber").Value = PartNo.Text.Trim
            da.Fill(ds, "PriceList")

            If ds.Tables("PriceList").Rows.Count < 1 Then
                Exit Sub
            End If

            Dim dr As DataRow
            dr = ds.Tables("PriceList").Rows(0)
            Description.Text = dr.Item("description").ToString()
            Category.Text = dr.Item("Category").ToString()
            Vendor.Text = dr.Item("Vendor").ToString()
            ' Prices are copied as their ToString text, which is checked by IsNumeric and
            ' converted by CDec again when saving.
            UnitCost.Text = dr.Item("UnitCost").ToString()
            ListPrice.Text = dr.Item("ListPrice").ToString()

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
End Class
