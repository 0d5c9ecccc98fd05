''' <summary>
''' Lets the user pick either an outside customer and one of that customer's vehicles, or an
''' in-stock vehicle, and then opens a CreateOrder dialog filled from the chosen records with the
''' next work order number. The Load handler builds three OLE DB connections to separate Jet
''' databases: Autoparts for the work order count, Customer for customers and their vehicles, and
''' Vehicles for stock cars. The search and "new" handlers fill the two list views, and
''' ButtonCreateWO reads the chosen IDs back from the first column of those lists. The radio button
''' decides which search box is shown and which database the vehicle ID belongs to. dap1/das1 and
''' dap2/das2 are shared by every query, so each handler replaces the select command and clears the
''' dataset before filling, and a later query overwrites what an earlier one loaded.
''' </summary>
Public Class NewWorkOrder

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' These instances are replaced in the Load handler by connections that have connection
    ''' strings. If building one of them throws, the field keeps this instance, which has no
    ''' connection string.
    ''' </summary>
    Dim dataconnection As New OleDb.OleDbConnection
    Dim dataconnection2 As New OleDb.OleDbConnection
    Dim dataconnection3 As New OleDb.OleDbConnection
    'dvp
    Dim dap1 As New OleDb.OleDbDataAdapter
    ''' <summary>
    ''' dap1/das1 serve the customer search, the car search, the new-customer reload and the main
    ''' record lookup of both create paths, so their contents always belong to the last of these
    ''' that ran.
    ''' </summary>
    Dim das1 As New DataSet
    ''' <summary>
    ''' dap2/das2 only query CustomerAuto. That keeps a customer's vehicle list from wiping the
    ''' customer rows held in das1.
    ''' </summary>
    Dim dap2 As New OleDb.OleDbDataAdapter
    Dim das2 As New DataSet

    ''' <summary>
    ''' Each connection is built in its own Try, so a failure on one database still lets the other
    ''' two be set up. No connection is opened here: Fill opens and closes a closed connection by
    ''' itself, and ButtonCreateWO opens its own explicitly.
    ''' </summary>
    Private Sub NewWorkOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try 'Automobile
            Dim dbFileName As String = dataPath & "\Autoparts.mdb"
            dataconnection = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dbFileName & ";Jet OLEDB:Database Password=<database-password>")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Try
            Dim dbFileName As String = dataPath & "\Customer.mdb"
            dataconnection2 = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dbFileName & ";Jet OLEDB:Database Password=<database-password>")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Try
            Dim dbFileName As String = dataPath & "\Vehicles.mdb"
            dataconnection3 = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dbFileName & ";Jet OLEDB:Database Password=<database-password>")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Both lists are cleared because a vehicle ID means a CustomerAuto row in external mode and a
    ''' Cars row in internal mode. A row left over from the other mode would be looked up in the
    ''' wrong database.
    ''' </summary>
    Private Sub RadioExternal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioExternal.CheckedChanged
        ListViewCustomers.Items.Clear()
        ListViewVehicles.Items.Clear()
        GroupBoxCustomer.Visible = RadioExternal.Checked
        GroupBoxVehicle.Visible = Not RadioExternal.Checked
        ButtonNewCust.Enabled = RadioExternal.Checked
        ButtonNewVehicle.Enabled = RadioExternal.Checked
        ListViewCustomers.Enabled = RadioExternal.Checked
    End Sub

    ''' <summary>
    ''' The order number is the highest ServiceWorkOrders ID plus 1001, shown as seven digits. For
    ''' example, a highest ID of 24 gives 1025, shown as "0001025". External mode needs both a
    ''' customer and a vehicle selected; internal mode needs only a vehicle.
    ''' </summary>
    Private Sub ButtonCreateWO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCreateWO.Click
        Dim maxid As Integer

        If RadioExternal.Checked Then
            'create work order with external automobile  
            If ListViewCustomers.SelectedIndices.Count < 1 Then
                MsgBox("Select a customer to create work order", MsgBoxStyle.Information, "Work Order")
                Exit Sub
            End If
            If ListViewVehicles.SelectedIndices.Count < 1 Then
                MsgBox("Select a vehicle to create work order", MsgBoxStyle.Information, "Work Order")
                Exit Sub
            End If
        Else
            'create work order with internal vehicle
            If ListViewVehicles.SelectedIndices.Count < 1 Then
                MsgBox("Select a vehicle to create work order", MsgBoxStyle.Information, "Work Order")
                Exit Sub
            End If
        End If

        Dim dbcommand1 As New OleDb.OleDbCommand
        dbcommand1.Connection = dataconnection
        dbcommand1.CommandType = CommandType.Text
        ' MAX over an empty table returns one NULL value, which ExecuteScalar hands back as
        ' DBNull. That is why the check below sets maxid to 0, which gives "0001001".
        dbcommand1.CommandText = "SELECT MAX(ID) from ServiceWorkOrders"
        Try
            dataconnection.Open()
            If IsDBNull(dbcommand1.ExecuteScalar) Then
                maxid = 0
            Else
                ' If the query throws, maxid keeps its default of 0, so the number falls back to
                ' the same "0001001".
                maxid = CType(dbcommand1.ExecuteScalar, Integer)
            End If


        Catch exc As Exception
            MsgBox(exc.Message)
        Finally
            ' Finally closes the connection whether the query succeeded or not.
            dataconnection.Close()
        End Try

        If RadioExternal.Checked Then
            'External Client -----------------------------------------------------

            Try
                ' The customer ID comes from the text of the selected list item. Val reads its
                ' leading digits, so "17" becomes 17, while text with no leading digits becomes 0
                ' and matches no row.
                dap1.SelectCommand = New OleDb.OleDbCommand("SELECT * from Customer WHERE ID = ?", dataconnection2)
                dap1.SelectCommand.Parameters.Add("@ID", OleDb.OleDbType.Integer)
                dap1.SelectCommand.Parameters("@ID").Value = Val(ListViewCustomers.SelectedItems(0).Text)
                'Fill the dataset
                das1.Clear()
                dap1.Fill(das1, "Customer")
            Catch exc As Exception
                MsgBox(exc.Message, MsgBoxStyle.Exclamation, "Runtime Error")
            End Try

            Try
                ' Matching both the vehicle ID and the selected customer's ID limits the row to a
                ' vehicle that this customer owns.
                dap2.SelectCommand = New OleDb.OleDbCommand("SELECT * from CustomerAuto WHERE ID = ? AND CustomerID = ?", dataconnection2)
                ' OLE DB binds "?" markers by the order in which parameters are added, not by
                ' name. The "@" names only serve to look the parameters up below, so the Add order
                ' must follow the order of the markers in the SQL.
                dap2.SelectCommand.Parameters.Add("@ID", OleDb.OleDbType.Integer)
                dap2.SelectCommand.Parameters.Add("@CustomerID", OleDb.OleDbType.Integer)
                dap2.SelectCommand.Parameters("@ID").Value = Val(ListViewVehicles.SelectedItems(0).Text)
                dap2.SelectCommand.Parameters("@CustomerID").Value = Val(ListViewCustomers.SelectedItems(0).Text)
                'Fill the dataset
                das2.Clear()
                dap2.Fill(das2, "CustomerAuto")
            Catch exc As Exception
                MsgBox(exc.ToString, MsgBoxStyle.Exclamation, "Runtime Error")
            End Try

            Dim Order As New CreateOrder
            Order.WorkOrderNo.Text = Format(maxid + 1001, "0000000")
            Try
                Dim cRow As DataRow
                ' A field is copied only when it is not DBNull; otherwise the CreateOrder control
                ' keeps its default. If the Customer table was never created because Fill failed,
                ' Tables returns Nothing, the exception goes to the Catch below, and the dialog
                ' still opens.
                If das1.Tables("Customer").Rows.Count > 0 Then
                    cRow = das1.Tables("Customer").Rows(0)
                    If Not IsDBNull(cRow.Item("FirstName")) Then Order.FName.Text = cRow.Item("FirstName")
                    If Not IsDBNull(cRow.Item("LastName")) Then Order.LName.Text = cRow.Item("LastName")
                    If Not IsDBNull(cRow.Item("StreetAddress")) Then Order.Address.Text = cRow.Item("StreetAddress")
                    If Not IsDBNull(cRow.Item("City")) Then Order.City.Text = cRow.Item("City")
                    If Not IsDBNull(cRow.Item("City")) Then Order.City.Text = cRow.Item("City")
                    If Not IsDBNull(cRow.Item("Province")) Then Order.Province.Text = cRow.Item("Province")
                    If Not IsDBNull(cRow.Item("AreaCode")) Then Order.ZIP.Text = cRow.Item("AreaCode")
                    If Not IsDBNull(cRow.Item("HomePhone")) Then Order.HomePhone.Text = cRow.Item("HomePhone")
                    If Not IsDBNull(cRow.Item("WorkPhone")) Then Order.WPhone.Text = cRow.Item("WorkPhone")
                    If Not IsDBNull(cRow.Item("CellPhone")) Then Order.CellPhone.Text = cRow.Item("CellPhone")
                    If Not IsDBNull(cRow.Item("Notes")) Then Order.CustNote.Text = cRow.Item("Notes")
                End If

                Dim Row As DataRow
                ' CustomerAuto stores the year as AutoYear and the distance as Odometer, while
                ' Cars in the internal path uses aYear and Mileage for the same boxes.
                If das2.Tables("CustomerAuto").Rows.Count > 0 Then
                    Row = das2.Tables("CustomerAuto").Rows(0)

                    If Not IsDBNull(Row.Item("AutoYear")) Then Order.Year.Text = Row.Item("AutoYear")
                    If Not IsDBNull(Row.Item("Make")) Then Order.Make.Text = Row.Item("Make")
                    If Not IsDBNull(Row.Item("Model")) Then Order.Model.Text = Row.Item("Model")
                    If Not IsDBNull(Row.Item("Colour")) Then Order.Colour.Text = Row.Item("Colour")
                    If Not IsDBNull(Row.Item("VinNumber")) Then Order.VinNO.Text = Row.Item("VinNumber")
                    If Not IsDBNull(Row.Item("LicensePlate")) Then Order.License.Text = Row.Item("LicensePlate")
                    If Not IsDBNull(Row.Item("Odometer")) Then Order.odometer.Text = Row.Item("Odometer")
                    If Not IsDBNull(Row.Item("Notes")) Then Order.Notes.Text = Row.Item("Notes")
                End If
            Catch EXC As Exception
                MsgBox(EXC.ToString, MsgBoxStyle.Exclamation, "Runtime Error")
            End Try
            ' ShowDialog blocks until the order dialog closes. After that, this form closes in
            ' both modes.
            Order.ShowDialog()
        Else
            'Internal Client----------------------------------------------------------

            Try
                ' Internal orders look up only the Cars row in Vehicles.mdb; no customer is read.
                dap1.SelectCommand = New OleDb.OleDbCommand("SELECT * from Cars WHERE ID = ?", dataconnection3)
                dap1.SelectCommand.Parameters.Add("@ID", OleDb.OleDbType.Integer)
                dap1.SelectCommand.Parameters("@ID").Value = Val(ListViewVehicles.SelectedItems(0).Text)
                'Fill the dataset
                das1.Clear()
                dap1.Fill(das1, "Cars")
            Catch exc As Exception
                MsgBox(exc.Message, MsgBoxStyle.Exclamation, "Runtime Error")
            End Try

            Dim Order As New CreateOrder
            Order.WorkOrderNo.Text = Format(maxid + 1001, "0000000")
            Try
                Dim Row As DataRow
                If das1.Tables("Cars").Rows.Count > 0 Then
                    Row = das1.Tables("Cars").Rows(0)

                    If Not IsDBNull(Row.Item("StockNumber")) Then Order.StockNo.Text = Row.Item("StockNumber")
                    If Not IsDBNull(Row.Item("aYear")) Then Order.Year.Text = Row.Item("aYear")
                    If Not IsDBNull(Row.Item("Make")) Then Order.Make.Text = Row.Item("Make")
                    If Not IsDBNull(Row.Item("Model")) Then Order.Model.Text = Row.Item("Model")
                    If Not IsDBNull(Row.Item("Colour")) Then Order.Colour.Text = Row.Item("Colour")
                    If Not IsDBNull(Row.Item("VinNumber")) Then Order.VinNO.Text = Row.Item("VinNumber")
                    If Not IsDBNull(Row.Item("Mileage")) Then Order.odometer.Text = Row.Item("Mileage")
                    If Not IsDBNull(Row.Item("Comments")) Then Order.Notes.Text = Row.Item("Comments")

                End If
            Catch exc As Exception
                MsgBox(exc.ToString, MsgBoxStyle.Exclamation, "Runtime Error")
            End Try

            ' These settings are made before ShowDialog, so they are already in place when the
            ' dialog runs. internalID is parsed from the list text with Val, the same way as the
            ' lookup above.
            Order.Panel1.Enabled = False
            Order.TabControl1.SelectedIndex = 1
            Order.isInternal = True
            Order.internalID = Val(ListViewVehicles.SelectedItems(0).Text)
            Order.ShowDialog()

        End If
        ' This runs after the order dialog returns, whichever path was taken.
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' At least one field must be filled. A last name is matched anywhere in the value: "mit"
    ''' becomes "%mit%" and finds Smith. A home phone is matched whole, because LIKE without
    ''' wildcards compares the full text. An empty field becomes "%", which matches any value that
    ''' is not NULL, so rows with a NULL in that column drop out of the search.
    ''' </summary>
    Private Sub ButtonSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSearch.Click
        If LName.Text = "" AndAlso HPhone.Text = "" Then
            MsgBox("Enter the search text", MsgBoxStyle.Information, "Search Customer")
            Exit Sub
        End If
        Try
            dap1.SelectCommand = New OleDb.OleDbCommand("SELECT * from Customer WHERE LastName LIKE ? AND HomePhone LIKE ?", dataconnection2)
            dap1.SelectCommand.Parameters.Add("@LastName", OleDb.OleDbType.VarWChar)
            dap1.SelectCommand.Parameters.Add("@HomePhone", OleDb.OleDbType.VarWChar)
            If LName.Text = "" Then
                dap1.SelectCommand.Parameters("@LastName").Value = "%"
            Else
                dap1.SelectCommand.Parameters("@LastName").Value = "%" & LName.Text & "%"
            End If
            If HPhone.Text = "" Then
                dap1.SelectCommand.Parameters("@HomePhone").Value = "%"
            Else
                dap1.SelectCommand.Parameters("@HomePhone").Value = HPhone.Text
            End If
            'Fill the dataset
            das1.Clear()
            dap1.Fill(das1, "Customer")
        Catch exc As Exception
            MsgBox(exc.Message, MsgBoxStyle.Exclamation, "Runtime Error")
        End Try

        ' The lists are cleared before the empty check, so the results of an older search never
        ' stay on screen beside a "not found" message.
        ListViewCustomers.Items.Clear()
        ListViewVehicles.Items.Clear()

        ' Tables returns Nothing when this table has never been filled, for example when the first
        ' Fill failed. That is why it is tested before Rows.
        If das1.Tables("Customer") Is Nothing OrElse das1.Tables("Customer").Rows.Count < 1 Then
            MsgBox("No customers found.  Try another search or click the New Customer button to add a customer", MsgBoxStyle.Information, "Search Customers")
            Exit Sub
        End If

        Try
            ' The ID becomes the item text because ButtonCreateWO and displayVehicles read the ID
            ' back from there. The other columns become subitems in the order of the list's
            ' columns.
            For Each Row As DataRow In das1.Tables("Customer").Rows
                ListViewCustomers.Items.Add(Row.Item("ID"))
                Dim x As Integer = ListViewCustomers.Items.Count - 1
                ListViewCustomers.Items(x).SubItems.Add(Row.Item("FirstName"))
                ListViewCustomers.Items(x).SubItems.Add(Row.Item("LastName"))
                Dim address As String = Row.Item("StreetAddress") & ", " & _
                Row.Item("City") & ", " & _
                Row.Item("Province")
                ListViewCustomers.Items(x).SubItems.Add(address)
                ListViewCustomers.Items(x).SubItems.Add(Row.Item("AreaCode"))
                ListViewCustomers.Items(x).SubItems.Add(Row.Item("HomePhone"))
            Next
            ' Selecting the top item raises SelectedIndexChanged, which loads that customer's
            ' vehicles through displayVehicles.
            ListViewCustomers.TopItem.Selected = True
        Catch exc As Exception
            MsgBox(exc.Message, MsgBoxStyle.Exclamation, "Runtime Error")
        End Try
    End Sub

    ''' <summary>
    ''' A VIN is matched as a prefix, so "1HG" becomes "1HG%". A stock number must match whole. The
    ''' customer list is cleared too, because internal orders have no customer.
    ''' </summary>
    Private Sub ButtonSearch2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSearch2.Click
        If Stock.Text = "" AndAlso Vin.Text = "" Then
            MsgBox("Enter the search text", MsgBoxStyle.Information, "Search Vehicle")
            Exit Sub
        End If

        Try
            dap1.SelectCommand = New OleDb.OleDbCommand("SELECT * from Cars WHERE VinNumber LIKE ? AND StockNumber LIKE ?", dataconnection3)
            dap1.SelectCommand.Parameters.Add("@VinNumber", OleDb.OleDbType.VarWChar)
            dap1.SelectCommand.Parameters.Add("@StockNumber", OleDb.OleDbType.VarWChar)
            If Vin.Text = "" Then
                dap1.SelectCommand.Parameters("@VinNumber").Value = "%"
            Else
                dap1.SelectCommand.Parameters("@VinNumber").Value = Vin.Text & "%"
            End If

            If Stock.Text = "" Then
                dap1.SelectCommand.Parameters("@StockNumber").Value = "%"
            Else
                dap1.SelectCommand.Parameters("@StockNumber").Value = Stock.Text
            End If
            'Fill the dataset
            das1.Clear()
            dap1.Fill(das1, "Cars")
        Catch exc As Exception
            MsgBox(exc.Message, MsgBoxStyle.Exclamation, "Runtime Error")
        End Try

        ListViewCustomers.Items.Clear()
        ListViewVehicles.Items.Clear()
        If das1.Tables("Cars") Is Nothing OrElse das1.Tables("Cars").Rows.Count < 1 Then
            MsgBox("No vehicles found.  Try another search.", MsgBoxStyle.Information, "Search Vehicle")
            Exit Sub
        End If

        Try
            For Each Row As DataRow In das1.Tables("Cars").Rows
                ListViewVehicles.Items.Add(Row.Item("ID"))
                Dim x As Integer = ListViewVehicles.Items.Count - 1
                ListViewVehicles.Items(x).SubItems.Add(Row.Item("aYear"))
                Dim makemodel As String = Row.Item("Make") & " " & _
                Row.Item("Model")
                ListViewVehicles.Items(x).SubItems.Add(makemodel)
                ListViewVehicles.Items(x).SubItems.Add(Row.Item("Colour"))
                ListViewVehicles.Items(x).SubItems.Add(Row.Item("VinNumber"))
                ' Each added row is marked selected in turn. ButtonCreateWO takes SelectedItems(0)
                ' as the chosen vehicle.
                ListViewVehicles.Items(x).Selected = True
            Next
        Catch exc As Exception
            MsgBox(exc.ToString, MsgBoxStyle.Exclamation, "Runtime Error")
        End Try

    End Sub

    ''' <summary>
    ''' The new ID is read from the dialog after it has closed. If nothing was saved, the lookup
    ''' finds no row and the method exits before the lists change.
    ''' </summary>
    Private Sub ButtonNewCust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNewCust.Click
        Dim newCust As New NewEditCustomer
        newCust.Text = "New Customer"
        newCust.ShowDialog()
        Dim custID As Integer = newCust.newcustID
        newCust.Dispose()

        Try
            dap1.SelectCommand = New OleDb.OleDbCommand("SELECT * from Customer WHERE ID = ?", dataconnection2)
            dap1.SelectCommand.Parameters.Add("@ID", OleDb.OleDbType.Integer)
            dap1.SelectCommand.Parameters("@ID").Value = custID
            'Fill the dataset
            das1.Clear()
            dap1.Fill(das1, "Customer")
        Catch exc As Exception
            MsgBox(exc.Message, MsgBoxStyle.Exclamation, "Runtime Error")
        End Try

        ' This exit happens before the lists are cleared, so the previous search results stay when
        ' no customer row comes back.
        If das1.Tables("Customer") Is Nothing OrElse das1.Tables("Customer").Rows.Count < 1 Then Exit Sub

        ListViewCustomers.Items.Clear()
        ListViewVehicles.Items.Clear()
        Dim Row As DataRow
        Row = das1.Tables("Customer").Rows(0)

        Try
            ' The one new customer replaces the list. Selecting it raises SelectedIndexChanged,
            ' which loads this customer's vehicles.
            ListViewCustomers.Items.Add(Row.Item("ID"))
            Dim x As Integer = ListViewCustomers.Items.Count - 1
            ListViewCustomers.Items(x).SubItems.Add(Row.Item("FirstName"))
            ListViewCustomers.Items(x).SubItems.Add(Row.Item("LastName"))
            Dim address As String = Row.Item("StreetAddress") & ", " & _
            Row.Item("City") & ", " & _
            Row.Item("Province")
            ListViewCustomers.Items(x).SubItems.Add(address)
            ListViewCustomers.Items(x).SubItems.Add(Row.Item("AreaCode"))
            ListViewCustomers.Items(x).SubItems.Add(Row.Item("HomePhone"))
            ListViewCustomers.Items(x).Selected = True

        Catch exc As Exception
            MsgBox(exc.Message, MsgBoxStyle.Exclamation, "Runtime Error")
        End Try
    End Sub

    ''' <summary>
    ''' The guard is needed because the event also fires when the selection is removed, for example
    ''' by Items.Clear. displayVehicles reads SelectedItems(0), which would throw on an empty
    ''' selection.
    ''' </summary>
    Private Sub ListViewCustomers_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewCustomers.SelectedIndexChanged
        If ListViewCustomers.SelectedItems.Count > 0 Then displayVehicles()
    End Sub

    Private Sub ButtonNewVehicle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNewVehicle.Click
        If ListViewCustomers.Items.Count < 1 Or ListViewCustomers.SelectedItems.Count < 1 Then
            MsgBox("Select a customer to add vehicle information", MsgBoxStyle.Information, "Add vehicle")
            Exit Sub
        End If
        ' The ID stays as text here and is handed to AddAuto as it is shown in the list's first
        ' column.
        Dim customerID As String = ListViewCustomers.SelectedItems(0).Text
        If customerID = "" Or customerID = String.Empty Then Exit Sub

        'Create new auto owned by this individual
        Dim newVehicle As New AddAuto
        newVehicle.newCustomerID = customerID
        newVehicle.ShowDialog()
        newVehicle.Dispose()
        ' The vehicle list is reloaded for the same customer so that a vehicle added in the dialog
        ' appears.
        displayVehicles()
    End Sub

    ''' <summary>
    ''' Precondition: a customer must be selected, because SelectedItems(0) throws otherwise; both
    ''' callers check this first. Only dap2/das2 are used, so the customer rows in das1 are left
    ''' alone.
    ''' </summary>
    Private Sub displayVehicles()
        Dim customerID As String = ListViewCustomers.SelectedItems(0).Text
        If customerID = "" Or customerID = String.Empty Then Exit Sub

        Try
            dap2.SelectCommand = New OleDb.OleDbCommand("SELECT * from CustomerAuto WHERE CustomerID = ?", dataconnection2)
            dap2.SelectCommand.Parameters.Add("@CustomerID", OleDb.OleDbType.Integer)
            dap2.SelectCommand.Parameters("@CustomerID").Value = Val(customerID)
            'Fill the dataset
            das2.Clear()
            dap2.Fill(das2, "CustomerAuto")
        Catch exc As Exception
            MsgBox(exc.Message, MsgBoxStyle.Exclamation, "Runtime Error")
        End Try
        ' The list is cleared before the empty check, so a customer with no vehicles shows an
        ' empty list rather than another customer's vehicles.
        ListViewVehicles.Items.Clear()
        If das2.Tables("CustomerAuto") Is Nothing OrElse das2.Tables("CustomerAuto").Rows.Count < 1 Then Exit Sub

        Try
            For Each Row As DataRow In das2.Tables("CustomerAuto").Rows
                ListViewVehicles.Items.Add(Row.Item("ID"))
                Dim x As Integer = ListViewVehicles.Items.Count - 1
                ListViewVehicles.Items(x).SubItems.Add(Row.Item("AutoYear"))
                Dim makemodel As String = Row.Item("Make") & " " & _
                Row.Item("Model")
                ListViewVehicles.Items(x).SubItems.Add(makemodel)
                ListViewVehicles.Items(x).SubItems.Add(Row.Item("Colour"))
                ListViewVehicles.Items(x).SubItems.Add(Row.Item("VinNumber"))
                ' Every row is marked selected as it is added, the same way as in the car search.
                ListViewVehicles.Items(x).Selected = True
            Next
        Catch exc As Exception
            MsgBox(exc.ToString, MsgBoxStyle.Exclamation, "Runtime Error")
        End Try
    End Sub

    ''' <summary>
    ''' Pressing Enter in either search box runs the customer search through PerformClick, so the
    ''' same empty-field check applies.
    ''' </summary>
    Private Sub LName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles LName.KeyPress
        If e.KeyChar = ControlChars.Cr Then ButtonSearch.PerformClick()
    End Sub

    Private Sub HPhone_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HPhone.KeyPress
        If e.KeyChar = ControlChars.Cr Then ButtonSearch.PerformClick()
    End Sub

End Class
