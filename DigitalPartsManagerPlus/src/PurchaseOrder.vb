''' <summary>
''' The list of purchase orders: New opens NewPO with the next PO number, Edit opens EditPO.
''' </summary>
Public Class PurchaseOrder

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Replaced in the Load handler by the Autoparts.mdb connection, which the button handlers
    ''' share.
    ''' </summary>
    Dim dataConnection As New OleDb.OleDbConnection

    Private Sub PurchaseOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dataConnection = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dataPath & "\Autoparts.mdb")
        fillOrders(ListView1, dataConnection, "SELECT * FROM PurchaseOrder ORDER BY ID")
    End Sub

    ''' <summary>
    ''' Fills a list with the orders of a query, one row each (PO Number, Date, Vendor, Total,
    ''' Received); each item's Tag holds the order's row. Also used by ReceiveOrder.
    ''' </summary>
    Friend Shared Sub fillOrders(ByVal list As ListView, ByVal dataConnection As OleDb.OleDbConnection, ByVal sql As String)
        ' Headers are added only on the first fill, so later refills of the same list, or
        ' ReceiveOrder's list, don't duplicate columns.
        If list.Columns.Count = 0 Then
            list.Columns.Add("PO Number", 90, HorizontalAlignment.Left)
            list.Columns.Add("Date", 90, HorizontalAlignment.Left)
            list.Columns.Add("Vendor", 190, HorizontalAlignment.Left)
            list.Columns.Add("Total $", 90, HorizontalAlignment.Right)
            list.Columns.Add("Received", 80, HorizontalAlignment.Left)
        End If
        ' Clearing first lets each call after a dialog closes show the current table.
        list.Items.Clear()
        Try
            Dim dap1 As New OleDb.OleDbDataAdapter
            Dim das1 As New DataSet
            dap1.SelectCommand = New OleDb.OleDbCommand(sql, dataConnection)
            ' Fill opens a closed connection itself and closes it again afterwards.
            dap1.Fill(das1, "PurchaseOrder")
            For Each row As DataRow In das1.Tables("PurchaseOrder").Rows
                Dim item As ListViewItem = list.Items.Add(row("PONumber").ToString)
                item.SubItems.Add(Format(row("PODate"), "MMM dd, yyyy"))
                item.SubItems.Add(row("Vendor").ToString)
                item.SubItems.Add(Format(row("TotalCost"), "0.00"))
                ' The fifth column shows the received date only when Received is true; otherwise
                ' it shows "No".
                If CBool(row("Received")) Then
                    item.SubItems.Add(Format(row("ReceivedDate"), "MMM dd, yyyy"))
                Else
                    item.SubItems.Add("No")
                End If
                ' The whole DataRow rides on the item. ButtonEdit_Click reads ID from it, and
                ' ReceiveOrder reads PONumber and Vendor.
                item.Tag = row
            Next
        Catch ex As Exception
            ' Rows added before the failure stay in the list.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ButtonNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNew.Click
        Dim maxid As Object = Nothing
        ' The highest ID, not the highest PONumber, drives the next number.
        Dim command As New OleDb.OleDbCommand("SELECT MAX(ID) FROM PurchaseOrder", dataConnection)
        Try
            dataConnection.Open()
            maxid = command.ExecuteScalar()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            dataConnection.Close()
        End Try
        Dim newOrder As New NewPO
        ' The next number follows the highest order ID; an empty table starts at 0001.
        newOrder.LabelPONumber.Text = Format(Val(Convert.ToString(maxid)) + 1, "0000")
        newOrder.ShowDialog()
        newOrder.Dispose()
        ' Refilled after the dialog closes, so a newly saved order appears.
        fillOrders(ListView1, dataConnection, "SELECT * FROM PurchaseOrder ORDER BY ID")
    End Sub

    Private Sub ButtonEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEdit.Click
        If ListView1.SelectedItems.Count < 1 Then
            MsgBox("Select a purchase order to edit", MsgBoxStyle.Information, "Edit PO")
            Exit Sub
        End If
        Dim editOrder As New EditPO
        ' The ID comes from the DataRow stored in Tag by fillOrders.
        editOrder.PoId = CInt(CType(ListView1.SelectedItems(0).Tag, DataRow)("ID"))
        editOrder.ShowDialog()
        editOrder.Dispose()
        ' Refilled so that edits made in EditPO show in the list.
        fillOrders(ListView1, dataConnection, "SELECT * FROM PurchaseOrder ORDER BY ID")
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

End Class
