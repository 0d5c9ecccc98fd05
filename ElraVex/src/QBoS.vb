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
            Exit Sub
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
        If row("BillOfSale") Then
            OpenBill(row("ID"), row("CarID"), row("NewVehicleBOS"), False, True)
        Else
            OpenQuote(cnn1, path, row("ID"), row("CarID"), row("NewVehicleBOS"), True, row("Sold"))
        End If
        FillList()
    End Sub

    ''' <summary>
    ''' Shows a quote row in the quote form of its kind (QuoteNV for a new vehicle, BillOfSale for a
    ''' used one) with the fields that the vehicle form's "Make a Quote" sets.
    ''' </summary>
    Friend Shared Sub OpenQuote(ByVal cnn1 As OleDbConnection, ByVal path As String, ByVal billID As Integer, ByVal carID As Integer, ByVal newVehicle As Boolean, ByVal isSaved As Boolean, ByVal isSold As Boolean)
        If newVehicle Then
            Dim frm As New QuoteNV
            frm.cnn1 = cnn1
            frm.currBillID = billID
            frm.currCarID = carID
            frm.path = path
            frm.isSaved = isSaved
            frm.isSold = isSold
            frm.ShowDialog()
            frm.Dispose()
        Else
            Dim frm As New BillOfSale
            frm.cnn1 = cnn1
            frm.currBillID = billID
            frm.currCarID = carID
            frm.path = path
            frm.isSaved = isSaved
            frm.IsSold = isSold
            frm.ShowDialog()
            frm.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Shows a row in the bill of sale of its kind (BillOfSaleNV for a new vehicle, BillOfSaleX for
    ''' a used one). A new bill takes the row over from its quote; a row that is not saved is
    ''' deleted when the bill closes unsaved.
    ''' </summary>
    Friend Shared Sub OpenBill(ByVal billID As Integer, ByVal carID As Integer, ByVal newVehicle As Boolean, ByVal newbill As Boolean, ByVal isSaved As Boolean)
        If newVehicle Then
            Dim frm As New BillOfSaleNV
            frm.currBillID = billID
            frm.currCarID = carID
            frm.newbill = newbill
            frm.isSaved = isSaved
            frm.ShowDialog()
            frm.Dispose()
        Else
            Dim frm As New BillOfSaleX
            frm.currBillID = billID
            frm.currCarID = carID
            frm.newbill = newbill
            frm.isSaved = isSaved
            frm.ShowDialog()
            frm.Dispose()
        End If
    End Sub

End Class
