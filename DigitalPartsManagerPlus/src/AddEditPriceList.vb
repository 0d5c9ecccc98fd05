Public Class AddEditPriceList
    Inherits System.Windows.Forms.Form

#Region " Global Declarations and Functions "

    'Data connection declaration
    Private dataConnection As New OleDb.OleDbConnection

    'User editing or adding new record
    Friend editFlag As Boolean = False

    'DataGrid ID of the record to edit
    Friend itemID As Integer

#End Region

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub AddEditPriceList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Open a connection to the database
        Try
            Dim dataPathPl As String = dataPath & "\Autoparts.mdb"
            ' The connection is only built here, not opened. DataAdapter.Fill opens and closes a
            ' closed connection itself, and the save routines open it themselves.
            dataConnection = New OleDb.OleDbConnection _
                                ("Provider=Microsoft.Jet.OLEDB.4.0;" & _
                                "Data Source=" & dataPathPl & _
                                ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
        Catch eDb As Exception
            MsgBox(eDb.Message)
        End Try

        'Check if it is a new record then populate vendor
        If Not (editFlag) And Me.Text = "Add Price List Item" Then
            populateVendor()
            'Check if it is an edit operation then obtain data of the record
        ElseIf (editFlag) And Me.Text = "Edit Price List Item" Then
            ' Vendor is a DropDownList, so its items must be loaded before Vendor.Text is assigned
            ' or the stored vendor will not be selected.
            populateVendor()

            ' Create a DataAdapter & DataSet to fill with records
            Dim dataAdapter As New OleDb.OleDbDataAdapter()
            Dim oleDsPl As New DataSet

            ' Throw together a simple Select statement that obtains
            ' the record with the given ID from the PriceList table
            Try
                ' OLE DB ignores parameter names and binds by position, so each Parameters.Add
                ' must follow the order of the "?" marks in the SQL.
                dataAdapter.SelectCommand = New OleDb.OleDbCommand _
                                             ("SELECT * from PriceList WHERE ID = ?", _
                                             dataConnection)
                dataAdapter.SelectCommand.Parameters.Add("@ID", OleDb.OleDbType.Integer)
                dataAdapter.SelectCommand.Parameters("@ID").Value = itemID
                dataAdapter.Fill(oleDsPl, "PriceList")
            Catch eSelect As Exception
                MsgBox(eSelect.Message)
            End Try

            ' Populate the form controls with the fetched record
            Try
                ' Rows(0) throws when no record has itemID, and CStr throws on a null column.
                ' Either way the fields from that point on stay blank and only the message shows.
                Dim oleDrPl As DataRow = oleDsPl.Tables("PriceList").Rows(0)
                PartNumber.Text = CStr(oleDrPl("PartNumber"))
                Description.Text = CStr(oleDrPl("Description"))
                Category.Text = CStr(oleDrPl("Category"))
                Vendor.Text = CStr(oleDrPl("Vendor"))
                UnitCost.Text = CStr(oleDrPl("UnitCost"))
                ListPrice.Text = CStr(oleDrPl("ListPrice"))
            Catch ePop As Exception
                MsgBox(ePop.Message)
            End Try
        End If
    End Sub

    Private Sub populateVendor()
        ' Add the vendors to the combo box
        Try
            Dim dataAdapter As New OleDb.OleDbDataAdapter()
            Dim oleDs As New DataSet
            Dim oleDr As DataRow

            'Create a simple select statement to get all vendors' names from vendor table
            dataAdapter.SelectCommand = New OleDb.OleDbCommand _
                ("SELECT * from vendor", dataConnection)
            'fill the dataAdapter declared with the vendor select statement 
            dataAdapter.Fill(oleDs, "vendor")
            ' The list is cleared first so repeated calls do not duplicate vendor names.
            Vendor.Items.Clear()
            'loop through and fill the Vendor combo box with the fetched data 
            For Each oleDr In oleDs.Tables("vendor").Rows
                Vendor.Items.Add(oleDr("Name").ToString())
            Next oleDr
        Catch eVendor As Exception
            MsgBox(eVendor.Message)
        End Try
    End Sub

    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        If PartNumber.Text = String.Empty Then
            MsgBox("Part Number is a required field", MsgBoxStyle.Information, "Input error")
            PartNumber.Focus()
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
        ' Both prices must pass IsNumeric here, because CDec in addRecord and updateRecord
        ' converts the same text.
        If Not (IsNumeric(UnitCost.Text)) Then
            MsgBox("Unit Cost entered is not valid", MsgBoxStyle.Information, "Input Error")
            UnitCost.Focus()
            UnitCost.SelectAll()
            Exit Sub
        End If
        If Not (IsNumeric(ListPrice.Text)) Then
            MsgBox("ListPrice entered is not valid", MsgBoxStyle.Information, "Input Error")
            ListPrice.Focus()
            ListPrice.SelectAll()
            Exit Sub
        End If
        ' Only unit cost must be non-zero. List price may stay at its 0.00 default.
        If UnitCost.Text = String.Empty OrElse CDbl(UnitCost.Text) = 0 Then
            MsgBox("Unit Cost is a required field", MsgBoxStyle.Information, "Input error")
            UnitCost.Focus()
            UnitCost.SelectAll()
            Exit Sub
        End If

        If Not (editFlag) And Me.Text = "Add Price List Item" Then
            If itemExists() Then
                MsgBox("This item is already entered to Price List", _
                MsgBoxStyle.Information, "Record exists")
                PartNumber.Focus()
                Exit Sub
            End If
            addRecord()
        ElseIf (editFlag) And Me.Text = "Edit Price List Item" Then
            updateRecord()
        End If
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Resets the per-item fields after a successful add, restoring the 0.00 defaults that the Save
    ''' checks expect.
    ''' </summary>
    Private Sub clearFields()
        PartNumber.Text = String.Empty
        Description.Text = String.Empty
        UnitCost.Text = "0.00"
        ListPrice.Text = "0.00"
        PartNumber.Focus()
    End Sub

    Private Sub PartNumber_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles PartNumber.LostFocus
        ' In edit mode the record being edited would match its own part number, so the duplicate
        ' check only runs when adding.
        If PartNumber.Text = String.Empty Or editFlag = True Then
            Exit Sub
        End If
        ' This warns and moves focus back; ButtonSave_Click repeats the check before adding.
        If itemExists() Then
            MsgBox("This item is already entered to Price List", _
            MsgBoxStyle.Information, "Record exists")
            PartNumber.Focus()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Returns True when any PriceList row already has the trimmed part number. On a query error it
    ''' shows the message and returns False, so the item is treated as new.
    ''' </summary>
    Private Function itemExists() As Boolean
        ' Look for a single-criteria match in the autoparts database

        Dim dataAdapter As New OleDb.OleDbDataAdapter()
        Dim oleDs As New DataSet

        Try
            ' Create a simple select statement that returns all records where
            ' a specific field id equal to the one provided by the user
            dataAdapter.SelectCommand = New OleDb.OleDbCommand _
                ("SELECT * from PriceList WHERE PartNumber = ?", _
                dataConnection)
            dataAdapter.SelectCommand.Parameters.Add("@PartNumber", OleDb.OleDbType.LongVarWChar)
            ' Trimmed to match the trimmed value that addRecord stores.
            dataAdapter.SelectCommand.Parameters("@PartNumber").Value = PartNumber.Text.Trim
            dataAdapter.Fill(oleDs, "PriceList")

            ' Check whether records were found
            If oleDs.Tables("PriceList").Rows.Count > 0 Then
                Return True
            Else
                ' No records were found
                Return False
            End If
        Catch eSelect As Exception
            MsgBox(eSelect.Message)
        End Try
    End Function

    Private Sub addRecord()
        ' Declare a command object and use it to add a record
        Dim oleCom As New OleDb.OleDbCommand

        ' Set various properties of the command object preparing for the record addition
        Try
            With oleCom
                .Connection = dataConnection
                ' Jet fills these named markers by position, so the Add calls below must keep the
                ' column order of VALUES.
                .CommandText = "INSERT INTO PriceList " & _
                     "(PartNumber, Description, Category, Vendor, UnitCost, ListPrice) " & _
                     "VALUES (@PartNumber, @Description, @Category, @Vendor, @UnitCost, @ListPrice)"
                .Parameters.Add("@PartNumber", OleDb.OleDbType.LongVarWChar)
                .Parameters.Add("@Description", OleDb.OleDbType.LongVarWChar)
                .Parameters.Add("@Category", OleDb.OleDbType.LongVarWChar)
                .Parameters.Add("@Vendor", OleDb.OleDbType.LongVarWChar)
                ' Currency matches the money columns and keeps the decimal value without float
                ' rounding.
                .Parameters.Add("@UnitCost", OleDb.OleDbType.Currency)
                .Parameters.Add("@ListPrice", OleDb.OleDbType.Currency)
                .Parameters("@PartNumber").Value = PartNumber.Text.Trim
                .Parameters("@Description").Value = Description.Text.Trim
                .Parameters("@Category").Value = Category.Text.Trim
                .Parameters("@Vendor").Value = Vendor.Text.Trim
                .Parameters("@UnitCost").Value = CDec(UnitCost.Text.Trim)
                .Parameters("@ListPrice").Value = CDec(ListPrice.Text.Trim)
            End With
        Catch
            MsgBox("Error....")
            Exit Sub
        End Try

        ' Open the connection, add the record, close the connection
        Try
            dataConnection.Open()
            oleCom.ExecuteNonQuery()
            MsgBox("Saved new record", MsgBoxStyle.Information, "New Record")
            ' Category and Vendor are not cleared, so several items from the same source can be
            ' entered in a row; the dialog stays open.
            clearFields()
        Catch eAdd As Exception
            MsgBox(eAdd.Message)
        Finally
            ' Runs even when Open fails; closing a connection that is already closed does nothing.
            dataConnection.Close()
        End Try
    End Sub

    Private Sub updateRecord()
        ' Declare a command object and prepare it
        Dim oleCom As New OleDb.OleDbCommand
        Try
            With oleCom
                .Connection = dataConnection
                ' The seven values bind in the order they are added, and the ID must stay last to
                ' match WHERE ID = ?.
                .CommandText = "UPDATE PriceList SET " & _
                    "PartNumber = ?, Description = ?, Category = ?, Vendor = ?, " & _
                    "UnitCost = ?, ListPrice = ? " & _
                    "WHERE ID = ?"

                .Parameters.Add("@PartNumber", OleDb.OleDbType.LongVarWChar)
                .Parameters.Add("@Description", OleDb.OleDbType.LongVarWChar)
                .Parameters.Add("@Category", OleDb.OleDbType.LongVarWChar)
                .Parameters.Add("@Vendor", OleDb.OleDbType.LongVarWChar)
                .Parameters.Add("@UnitCost", OleDb.OleDbType.Currency)
                .Parameters.Add("@ListPrice", OleDb.OleDbType.Currency)
                .Parameters.Add("@ID", OleDb.OleDbType.Integer)
                .Parameters("@PartNumber").Value = PartNumber.Text.Trim
                .Parameters("@Description").Value = Description.Text.Trim
                .Parameters("@Category").Value = Category.Text.Trim
                .Parameters("@Vendor").Value = Vendor.Text.Trim
                .Parameters("@UnitCost").Value = CDec(UnitCost.Text.Trim)
                .Parameters("@ListPrice").Value = CDec(ListPrice.Text.Trim)
                .Parameters("@ID").Value = itemID

            End With
        Catch
            MsgBox("Error....")
            Exit Sub
        End Try

        ' Open the connection, update the record, display a message
        Try
            dataConnection.Open()
            oleCom.ExecuteNonQuery()
            ' The form keeps the edited values and stays open after an update.
            MsgBox("Updated record", MsgBoxStyle.Information, "Edit Record")
        Catch eUpdate As Exception
            MsgBox(eUpdate.Message)
        Finally
            dataConnection.Close()
        End Try
    End Sub

End Class
