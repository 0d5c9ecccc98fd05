''' <summary>
''' The purchase orders not yet received. Receive opens OrderToReceive for the selected order, which
''' puts its items into stock and marks it received, so it leaves this list.
''' </summary>
Public Class ReceiveOrder

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Dim dataConnection As New OleDb.OleDbConnection

    Private Sub ReceiveOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dataConnection = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dataPath & "\Autoparts.mdb")
        PurchaseOrder.fillOrders(ListView1, dataConnection, "SELECT * FROM PurchaseOrder WHERE Received = False ORDER BY ID")
    End Sub

    Private Sub ButtonReceive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonReceive.Click
        If ListView1.SelectedItems.Count < 1 Then
            MsgBox("Select a purchase order to receive", MsgBoxStyle.Information, "Receive Order")
            Exit Sub
        End If
        Dim order As DataRow = CType(ListView1.SelectedItems(0).Tag, DataRow)
        Dim receive As New OrderToReceive
        receive.OrderNo = order("PONumber").ToString
        receive.LabelVendor.Text = order("Vendor").ToString
        receive.ShowDialog()
        receive.Dispose()
        PurchaseOrder.fillOrders(ListView1, dataConnection, "SELECT * FROM PurchaseOrder WHERE Received = False ORDER BY ID")
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

End Class
