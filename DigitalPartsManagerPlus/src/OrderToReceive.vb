' Receives the stock on one purchase order. On load, the order's POItems rows are listed, and the
' receive button then adds each listed quantity to the parts table. Each part's stock update and
' its PartsIn log row are written in their own transaction. Items that commit are taken off the
' list, the PurchaseOrder row is marked received with today's date, and one success or failure
' message sums up the pass. Every database step opens the shared connection and closes it again in
' a Finally block.
Imports System.Data.oledb

Public Class OrderToReceive

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Must be set by the caller before the form is shown, because the Load handler uses it for the
    ''' label and the item query.
    ''' </summary>
    Friend OrderNo As String
    ''' <summary>
    ''' Shared by every query and command in the form; it stays closed between steps and is opened
    ''' only around each execution.
    ''' </summary>
    Dim cnn1 As New oledb.OleDbConnection
    Dim dapreceive As New oledb.OleDbDataAdapter
    Dim dasreceive As New DataSet
    Private Sub OrderToReceive_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sConnect As String
        Try

            sConnect = Module1.dataPath & "\Autoparts.mdb"
            ' If building the connection fails, the message is shown and loading goes on, so the
            ' item query below then reports its own error.
            cnn1 = New oledb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & sConnect & ";Jet OLEDB:Database Password=<database-password>")

        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
        LabelPO.Text = OrderNo
        fillDataSets()
    End Sub

    Private Sub fillDataSets()
        Dim x As Integer
        Try
            ' OLE DB binds "?" placeholders by the order the parameters are added, not by their
            ' names.
            dapreceive.SelectCommand = New oledb.OleDbCommand("SELECT * from POItems WHERE PONumber = ?", cnn1)
            dapreceive.SelectCommand.Parameters.Add("@PONumber", OleDbType.VarWChar)
            dapreceive.SelectCommand.Parameters("@PONumber").Value() = OrderNo
            ' Clearing first keeps rows from an earlier fill out of the list.
            dasreceive.Clear()
            dapreceive.Fill(dasreceive, "POItems")
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try

        'fill the list view
        For x = 0 To dasreceive.Tables("POItems").Rows.Count - 1
            ' Indexing Items(x) relies on the list being empty when filling starts, so that item x
            ' is the one just added for row x.
            ListView1.Items.Add(dasreceive.Tables("POItems").Rows(x).Item("PartNumber"))
            ListView1.Items(x).SubItems.Add(dasreceive.Tables("POItems").Rows(x).Item("Description"))
            ListView1.Items(x).SubItems.Add(dasreceive.Tables("POItems").Rows(x).Item("Quantity"))
            ' The quantity is added twice: column 2 keeps the ordered amount, and column 3 is the
            ' amount that ButtonReceive_Click reads as received.
            ListView1.Items(x).SubItems.Add(dasreceive.Tables("POItems").Rows(x).Item("Quantity"))
            ListView1.Items(x).SubItems.Add(dasreceive.Tables("POItems").Rows(x).Item("UnitPrice"))
            ListView1.Items(x).Selected = True
            ListView1.Focus()

        Next
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

    Private Sub ButtonReceive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonReceive.Click
        'check for at least one item
        If ListView1.Items.Count < 1 Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        Dim cmd1 As OleDbCommand
        Dim dataAdapter As New oledb.OleDbDataAdapter
        Dim dataSet As New DataSet
        Dim x As Integer
        Dim properUpdate As Boolean = True
        Dim currentQuantity As Integer
        Dim newQuantity As Integer
        Dim unitCost As Decimal
        Dim updateCommand As OleDbCommand
        Dim inCommand As OleDbCommand
        Dim trans As OleDbTransaction
        Dim receivedItems As New ArrayList
        For x = 0 To ListView1.Items.Count - 1
            'read the data from the actual parts table to update it
            Try
                ' A fresh select command is built for each item, and the shared dataSet is cleared
                ' so that Rows(0) is always this part's row.
                dataAdapter.SelectCommand = New oledb.OleDbCommand("SELECT * from parts WHERE PartNumber = ?", cnn1)
                dataAdapter.SelectCommand.Parameters.Add("@PartNumber", OleDbType.VarWChar)
                dataAdapter.SelectCommand.Parameters("@PartNumber").Value() = ListView1.Items(x).Text
                dataSet.Clear()
                dataAdapter.Fill(dataSet, "parts")
            Catch ex As Exception
                MsgBox(ex.Message)
                properUpdate = False
            End Try

            ' A part number missing from the parts table is skipped and stays in the list, and the
            ' whole pass is reported as failed.
            If dataSet.Tables("parts") Is Nothing OrElse dataSet.Tables("parts").Rows.Count = 0 Then
                properUpdate = False
                Continue For
            End If

            'get the current quantity of the part
            currentQuantity = CType(dataSet.Tables("parts").Rows(0).Item("Quantity"), Integer)
            ' CInt needs numeric text in column 3.
            newQuantity = CInt(ListView1.Items(x).SubItems(3).Text)
            ' Val reads only the leading number of the stored cost, so text that is not numeric
            ' gives 0.
            unitCost = CType(Val(dataSet.Tables("parts").Rows(0).Item("UnitCost")), Decimal)

            updateCommand = New OleDbCommand

            Try
                With updateCommand
                    .Connection = cnn1
                    .CommandText() = "UPDATE parts SET Quantity = ?, TotalCost = ?, DateLastAdded = ? WHERE PartNumber = ? "
                    .Parameters.Add("@Quantity", OleDbType.SmallInt)
                    .Parameters.Add("@TotalCost", OleDbType.Currency)
                    .Parameters.Add("@DateLastAdded", OleDbType.Date)
                    .Parameters.Add("@PartNumber", OleDbType.VarWChar)
                    .Parameters("@Quantity").Value() = currentQuantity + newQuantity
                    ' TotalCost is recomputed for the whole stock at the part's stored cost, not
                    ' the order price; for example, 10 on hand plus 5 received at 2.50 gives
                    ' Quantity 15 and TotalCost 37.50.
                    .Parameters("@TotalCost").Value() = unitCost * (currentQuantity + newQuantity)
                    .Parameters("@DateLastAdded").Value() = Today
                    .Parameters("@PartNumber").Value() = ListView1.Items(x).Text
                End With
            Catch ex As Exception
                MsgBox("Error...." & ex.Message)
                properUpdate = False
                Me.Cursor = Cursors.Default
            End Try

            'add an entry into the partsin table
            inCommand = New OleDbCommand
            Try
                With inCommand
                    .Connection = cnn1
                    ' The named markers still bind by position, so the four Add calls must stay in
                    ' column order.
                    .CommandText() = "INSERT INTO PartsIn (DateIn, PartNumber, Description, Quantity) VALUES (@DateIn, @PartNumber, @Description, @Quantity)"
                    .Parameters.Add("@DateIn", OleDbType.Date)
                    .Parameters.Add("@PartNumber", OleDbType.VarWChar)
                    .Parameters.Add("@Description", OleDbType.VarWChar)
                    .Parameters.Add("@Quantity", OleDbType.SmallInt)

                    .Parameters("@DateIn").Value() = Today()
                    .Parameters("@PartNumber").Value() = ListView1.Items(x).Text
                    .Parameters("@Description").Value() = ListView1.Items(x).SubItems(1).Text
                    .Parameters("@Quantity").Value() = newQuantity

                End With

            Catch
                ' A failure here does not clear properUpdate.
                MsgBox("error in adding")
            End Try
            Try
                If cnn1.State <> ConnectionState.Open Then cnn1.Open()
                ' The stock update runs before the PartsIn insert in one transaction; if either
                ' fails, closing the connection rolls back the uncommitted work.
                trans = cnn1.BeginTransaction()
                updateCommand.Transaction = trans
                inCommand.Transaction = trans
                updateCommand.ExecuteNonQuery()
                inCommand.ExecuteNonQuery()
                trans.Commit()
                ' An item is recorded as received only after its transaction commits, so items
                ' whose transaction failed stay listed.
                receivedItems.Add(ListView1.Items(x))
            Catch ex As Exception
                MsgBox(ex.Message)
                properUpdate = False
                Me.Cursor = Cursors.Default

            Finally
                cnn1.Close()

            End Try
        Next

        ' Removing the received items means a second click only retries the items that failed,
        ' so the same items are not received twice from this window.
        For Each receivedItem As ListViewItem In receivedItems
            ListView1.Items.Remove(receivedItem)
        Next
        ' The order is marked received on every pass that gets this far, whatever happened to the
        ' individual items.
        cmd1 = New OleDbCommand
        'change the status of the purchase order to received and set today
        Try
            With cmd1
                .Connection = cnn1
                .CommandText() = "UPDATE PurchaseOrder SET Received = ?, ReceivedDate = ? WHERE PONumber = ? "
                .Parameters.Add("@Received", OleDbType.Boolean)
                .Parameters.Add("@ReceivedDate", OleDbType.Date)
                .Parameters.Add("@PONumber", OleDbType.VarWChar)
                .Parameters("@Received").Value() = True
                .Parameters("@ReceivedDate").Value() = Today
                ' LabelPO.Text holds the OrderNo that was set at load.
                .Parameters("@PONumber").Value() = LabelPO.Text
            End With
        Catch ex As Exception
            MsgBox("Error...." & ex.Message)
            properUpdate = False
            Me.Cursor = Cursors.Default
        End Try

        Try
            If cnn1.State <> ConnectionState.Open Then cnn1.Open()
            cmd1.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
            properUpdate = False
            Me.Cursor = Cursors.Default

        Finally
            cnn1.Close()

        End Try
        ' properUpdate is cleared by any failed select, missing part, failed transaction or failed
        ' status update, so a single problem gives the failure message.
        If properUpdate Then
            MsgBox("Items added to Inventory", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "Update Success")
        Else
            MsgBox("Error in adding items to Inventory, Updation not successful", MsgBoxStyle.OKOnly + MsgBoxStyle.Critical, "Update Fail")
        End If

        Me.Cursor = Cursors.Default

    End Sub


End Class
