Imports System.Data.OleDb

''' <summary>
''' The quotes and bills of sale (main window "Quotes/ Bills of Sale"): one line a BillOfSale row,
''' newest first, with its date, customer, vehicle and kind. Open (or a double click) shows the
''' chosen one in its own form: BillOfSale or QuoteNV for a quote, BillOfSaleX or BillOfSaleNV for
''' a bill. The opener sets cnn1 and path.
''' </summary>
Public Class QBoS
    Inherits System.Windows.Forms.Form

    Friend cnn1 As OleDbConnection
    Friend path As String
    Dim das1 As New DataSet
    Friend WithEvents ListView1 As New ListView
    Friend WithEvents ButtonOpen As New Button
    Friend WithEvents ButtonClose As New Button

    Public Sub New()
        Text = "ElraVex - Quotes and Bills of Sale"
        Size = New Size(560, 400)
        StartPosition = FormStartPosition.CenterParent
        ListView1.View = View.Details
        ListView1.FullRowSelect = True
        ListView1.MultiSelect = False
        ListView1.Location = New Point(8, 8)
        ListView1.Size = New Size(536, 312)
        ListView1.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        ListView1.Columns.Add("Date", 90, HorizontalAlignment.Left)
        ListView1.Columns.Add("Customer", 160, HorizontalAlignment.Left)
        ListView1.Columns.Add("Vehicle", 200, HorizontalAlignment.Left)
        ListView1.Columns.Add("Quote/Bill", 70, HorizontalAlignment.Left)
        ButtonOpen.Text = "&Open"
        ButtonOpen.Location = New Point(384, 328)
        ButtonOpen.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        ButtonClose.Text = "&Close"
        ButtonClose.Location = New Point(464, 328)
        ButtonClose.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        ButtonClose.DialogResult = DialogResult.Cancel
        Controls.AddRange(New Control() {ListView1, ButtonOpen, ButtonClose})
        AcceptButton = ButtonOpen
        CancelButton = ButtonClose
    End Sub

    Private Sub QBoS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillList()
    End Sub

    Private Sub FillList()
        Dim dap1 As New OleDbDataAdapter
        dap1.SelectCommand = New OleDbCommand("SELECT BillOfSale.ID, BillOfSale.CarID, Datex, FirstName, LastName, Yearx, BillOfSale.Make, BillOfSale.Model, BillOfSale, NewVehicleBOS, Sold FROM BillOfSale INNER JOIN Cars ON BillOfSale.CarID = Cars.ID ORDER BY Datex DESC, BillOfSale.ID DESC", cnn1)
        das1.Clear()
        ListView1.Items.Clear()
        Try
            dap1.Fill(das1, "BillOfSale")
        Catch ex As Exception
            MsgBox("Error reading the bills of sale " & ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try
        For Each row As DataRow In das1.Tables("BillOfSale").Rows
            Dim item As ListViewItem = ListView1.Items.Add(Format(row("Datex"), "MMM dd, yyyy"))
            item.SubItems.Add(row("FirstName") & " " & row("LastName"))
            item.SubItems.Add(row("Yearx") & " " & row("Make") & " " & row("Model"))
            item.SubItems.Add(IIf(row("BillOfSale"), "Bill", "Quote"))
        Next
    End Sub

    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        ButtonOpen.PerformClick()
    End Sub

    Private Sub ButtonOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOpen.Click
        If ListView1.SelectedIndices.Count < 1 Then Exit Sub
        Dim row As DataRow = das1.Tables("BillOfSale").Rows(ListView1.SelectedIndices(0))
        If row("BillOfSale") And row("NewVehicleBOS") Then
            Dim frm As New BillOfSaleNV
            frm.currBillID = row("ID")
            frm.currCarID = row("CarID")
            frm.ShowDialog()
            frm.Dispose()
        ElseIf row("BillOfSale") Then
            Dim frm As New BillOfSaleX
            frm.currBillID = row("ID")
            frm.currCarID = row("CarID")
            frm.ShowDialog()
            frm.Dispose()
        ElseIf row("NewVehicleBOS") Then
            ' A saved quote: the same fields as the vehicle form's "Make a Quote" sets.
            Dim frm As New QuoteNV
            frm.cnn1 = cnn1
            frm.currBillID = row("ID")
            frm.currCarID = row("CarID")
            frm.path = path
            frm.isSaved = True
            frm.isSold = row("Sold")
            frm.ShowDialog()
            frm.Dispose()
        Else
            Dim frm As New BillOfSale
            frm.cnn1 = cnn1
            frm.currBillID = row("ID")
            frm.currCarID = row("CarID")
            frm.path = path
            frm.isSaved = True
            frm.IsSold = row("Sold")
            frm.ShowDialog()
            frm.Dispose()
        End If
        FillList()
    End Sub

End Class
