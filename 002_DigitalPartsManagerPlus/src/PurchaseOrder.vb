''' <summary>
''' The list of purchase orders: New opens NewPO with the next PO number, Edit opens EditPO, and
''' Print prints the selected order for the vendor.
''' </summary>
Public Class PurchaseOrder

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Dim dataConnection As New OleDb.OleDbConnection
    ' The order being printed and its items.
    Dim printOrder As DataRow
    Dim printItems As DataTable

    Private Sub PurchaseOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dataConnection = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dataPath & "\Autoparts.mdb")
        fillOrders(ListView1, dataConnection, "SELECT * FROM PurchaseOrder ORDER BY ID")
    End Sub

    ''' <summary>
    ''' Fills a list with the orders of a query, one row each (PO Number, Date, Vendor, Total,
    ''' Received); each item's Tag holds the order's row. Also used by ReceiveOrder.
    ''' </summary>
    Friend Shared Sub fillOrders(ByVal list As ListView, ByVal dataConnection As OleDb.OleDbConnection, ByVal sql As String)
        If list.Columns.Count = 0 Then
            list.Columns.Add("PO Number", 90, HorizontalAlignment.Left)
            list.Columns.Add("Date", 90, HorizontalAlignment.Left)
            list.Columns.Add("Vendor", 190, HorizontalAlignment.Left)
            list.Columns.Add("Total $", 90, HorizontalAlignment.Right)
            list.Columns.Add("Received", 80, HorizontalAlignment.Left)
        End If
        list.Items.Clear()
        Try
            Dim dap1 As New OleDb.OleDbDataAdapter
            Dim das1 As New DataSet
            dap1.SelectCommand = New OleDb.OleDbCommand(sql, dataConnection)
            dap1.Fill(das1, "PurchaseOrder")
            For Each row As DataRow In das1.Tables("PurchaseOrder").Rows
                Dim item As ListViewItem = list.Items.Add(row("PONumber").ToString)
                item.SubItems.Add(Format(row("PODate"), "MMM dd, yyyy"))
                item.SubItems.Add(row("Vendor").ToString)
                item.SubItems.Add(Format(row("TotalCost"), "0.00"))
                item.SubItems.Add(If(CBool(row("Received")), Format(row("ReceivedDate"), "MMM dd, yyyy"), "No"))
                item.Tag = row
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ButtonNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNew.Click
        Dim maxid As Object = Nothing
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
        fillOrders(ListView1, dataConnection, "SELECT * FROM PurchaseOrder ORDER BY ID")
    End Sub

    Private Sub ButtonEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEdit.Click
        If ListView1.SelectedItems.Count < 1 Then
            MsgBox("Select a purchase order to edit", MsgBoxStyle.Information, "Edit PO")
            Exit Sub
        End If
        Dim editOrder As New EditPO
        editOrder.PoId = CInt(CType(ListView1.SelectedItems(0).Tag, DataRow)("ID"))
        editOrder.ShowDialog()
        editOrder.Dispose()
        fillOrders(ListView1, dataConnection, "SELECT * FROM PurchaseOrder ORDER BY ID")
    End Sub

    Private Sub ButtonPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrint.Click
        If ListView1.SelectedItems.Count < 1 Then
            MsgBox("Select a purchase order to print", MsgBoxStyle.Information, "Print PO")
            Exit Sub
        End If
        printOrder = CType(ListView1.SelectedItems(0).Tag, DataRow)
        Try
            Dim dap1 As New OleDb.OleDbDataAdapter
            Dim das1 As New DataSet
            dap1.SelectCommand = New OleDb.OleDbCommand("SELECT * FROM POItems WHERE PONumber = ?", dataConnection)
            dap1.SelectCommand.Parameters.Add("@PONumber", OleDb.OleDbType.VarWChar).Value = printOrder("PONumber")
            dap1.Fill(das1, "POItems")
            printItems = das1.Tables("POItems")
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
        PrintDialog1.Document = PrintDocument1
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            PrintDocument1.Print()
        End If
    End Sub

    ''' <summary>
    ''' One page: the order number and date, the vendor and delivery addresses, the items, and the
    ''' subtotal, tax, shipping and total as saved.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ElraVex.PrinterUnits(sender, e)
        Dim fnt As New Font("Arial", 9, FontStyle.Regular)
        Dim fntBold As New Font("Arial", 9, FontStyle.Bold)
        Dim left As Single = e.MarginBounds.Left
        Dim y As Single = e.MarginBounds.Top
        Dim sfRight As New StringFormat
        sfRight.Alignment = StringAlignment.Far
        ' Part number and description start at their x; the four amounts end at theirs.
        Dim columns() As Single = {left, left + 100, left + 380, left + 470, left + 540, left + 620}

        e.Graphics.DrawString("PURCHASE ORDER", New Font("Arial", 14, FontStyle.Bold), Brushes.Black, left, y)
        y += 30
        e.Graphics.DrawString("PO Number: " & printOrder("PONumber").ToString & "    Date: " & Format(printOrder("PODate"), "MMM dd, yyyy"), fntBold, Brushes.Black, left, y)
        y += 30
        e.Graphics.DrawString("Vendor", fntBold, Brushes.Black, left, y)
        e.Graphics.DrawString("Deliver To", fntBold, Brushes.Black, left + 300, y)
        y += fntBold.Height
        e.Graphics.DrawString(printOrder("VendorAddress").ToString & vbCrLf & "Contact: " & printOrder("Contact").ToString, fnt, Brushes.Black, left, y)
        e.Graphics.DrawString(printOrder("DeliveryAddress").ToString, fnt, Brushes.Black, left + 300, y)
        y += 8 * fnt.Height

        Dim headers() As String = {"Part Number", "Description", "Qty", "Unit Price $", "Disc %", "Extended $"}
        For i As Integer = 0 To 5
            e.Graphics.DrawString(headers(i), fntBold, Brushes.Black, columns(i), y, If(i < 2, New StringFormat, sfRight))
        Next
        y += fntBold.Height
        e.Graphics.DrawLine(Pens.Black, left, y, columns(5), y)
        y += 4
        For Each item As DataRow In printItems.Rows
            Dim cells() As String = {item("PartNumber").ToString, item("Description").ToString, item("Quantity").ToString, _
                Format(item("UnitPrice"), "0.00"), Format(item("Discount"), "0.00"), Format(item("TotalPrice"), "0.00")}
            For i As Integer = 0 To 5
                e.Graphics.DrawString(cells(i), fnt, Brushes.Black, columns(i), y, If(i < 2, New StringFormat, sfRight))
            Next
            y += fnt.Height + 4
        Next
        e.Graphics.DrawLine(Pens.Black, left, y, columns(5), y)
        y += 8

        Dim totals() As String = {"Sub Total : $", "Tax " & Format(printOrder("TaxPercent"), "0.00") & "% : $", "Shipping : $", "Total : $"}
        Dim amounts() As String = {"SubTotal", "TaxAmount", "Shipping", "TotalCost"}
        For i As Integer = 0 To 3
            e.Graphics.DrawString(totals(i), fntBold, Brushes.Black, columns(4), y, sfRight)
            e.Graphics.DrawString(Format(printOrder(amounts(i)), "0.00"), fnt, Brushes.Black, columns(5), y, sfRight)
            y += fnt.Height + 4
        Next
        e.Graphics.DrawString(printOrder("Notes").ToString, fnt, Brushes.Black, New RectangleF(left, y + 10, columns(5) - left, e.MarginBounds.Bottom - y - 10))
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

End Class
