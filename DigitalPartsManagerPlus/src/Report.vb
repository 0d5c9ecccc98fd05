''' <summary>
''' The Parts In/Out report: the stock movement logs PartsIn and PartsOut, written by the inventory's
''' check in/out and by receiving purchase orders, newest first.
''' </summary>
Public Class Report

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub Report_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' One connection serves both lists; each adapter Fill opens and closes it.
        Dim dataConnection As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dataPath & "\Autoparts.mdb")
        fillList(ListViewIn, "SELECT DateIn, PartNumber, Description, Quantity FROM PartsIn ORDER BY DateIn DESC", dataConnection)
        fillList(ListViewOut, "SELECT DateOut, PartNumber, Description, Quantity FROM PartsOut ORDER BY DateOut DESC", dataConnection)
    End Sub

    Private Sub fillList(ByVal list As ListView, ByVal sql As String, ByVal dataConnection As OleDb.OleDbConnection)
        ' Columns are added on every call. Load calls this once per list, so the headers are not
        ' doubled.
        list.Columns.Add("Date", 90, HorizontalAlignment.Left)
        list.Columns.Add("Part Number", 130, HorizontalAlignment.Left)
        list.Columns.Add("Description", 250, HorizontalAlignment.Left)
        list.Columns.Add("Qty", 60, HorizontalAlignment.Center)
        Try
            Dim dap1 As New OleDb.OleDbDataAdapter
            Dim das1 As New DataSet
            dap1.SelectCommand = New OleDb.OleDbCommand(sql, dataConnection)
            dap1.Fill(das1, "log")
            For Each row As DataRow In das1.Tables("log").Rows
                ' row(0) is the first selected column, DateIn or DateOut, which lets one method
                ' serve both logs. Each SELECT must list its date first.
                Dim item As ListViewItem = list.Items.Add(Format(row(0), "MMM dd, yyyy"))
                item.SubItems.Add(row("PartNumber").ToString)
                item.SubItems.Add(row("Description").ToString)
                ' Quantity is shown as stored, centred by the column set above.
                item.SubItems.Add(row("Quantity").ToString)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

End Class
