''' <summary>
''' On load, reads every part from the Autoparts database under dataPath into a DataSet, then lists
''' each part whose stock is below its minimum in ListView1 with its order quantity, unit cost, line
''' total and supplier. The adapter, DataSet and connection are form fields filled only by the Load
''' handler, and the close button simply closes the form.
''' </summary>
Public Class PartsToOrder

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private dap1 As New OleDb.OleDbDataAdapter
    Private das1 As New DataSet

    Private dataConnection As OleDb.OleDbConnection = New OleDb.OleDbConnection

    Private Sub PartsToOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cost As String
        Dim total As String
        Dim lowThresh, onHand, x, i, reorderQty, listRow As Integer
        Dim tCost As Decimal
        Dim myPath As String
        Dim dataConstr As String
        'set the path of the parts database
        Try
            myPath = dataPath & "\Autoparts.mdb"
            dataConstr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _
                myPath & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
            dataConnection = New OleDb.OleDbConnection(dataConstr)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        'initialize the adapter
        dap1.SelectCommand = New OleDb.OleDbCommand("SELECT * FROM parts", dataConnection)
        dap1.Fill(das1, "parts")

        das1.Tables("parts").PrimaryKey = New DataColumn() {das1.Tables("parts").Columns("ID")}
        'if no parts exist, then exit the procedure
        If das1.Tables("parts").Rows.Count < 1 Then
            Exit Sub
        End If

        ' listRow counts the items actually added, separate from x, because only parts below their
        ' minimum get a row.
        listRow = 0

        For x = 0 To (das1.Tables("parts").Rows.Count - 1)
            onHand = CInt(das1.Tables("parts").Rows(x)("Quantity"))
            lowThresh = CInt(das1.Tables("parts").Rows(x)("MinQty"))
            reorderQty = CInt(das1.Tables("parts").Rows(x)("Reorder"))
            ' The test is strict, so a part whose Quantity equals MinQty is not listed.
            If onHand < lowThresh Then
                Try
                    ' The order quantity is the shortfall, raised to at least Reorder: Quantity 2,
                    ' MinQty 10 and Reorder 5 give 8, while Reorder 12 would give 12.
                    i = lowThresh - onHand
                    If i < reorderQty Then
                        i = reorderQty
                    End If
                    Me.ListView1.Items.Add(das1.Tables("parts").Rows(x)("PartNumber"))
                    Me.ListView1.Items(listRow).SubItems.Add(CStr(i))
                    cost = Format(das1.Tables("parts").Rows(x)("UnitCost"), "$###,##0.00")
                    Me.ListView1.Items(listRow).SubItems.Add(cost)
                    ' The line total is the order quantity times the unit cost, so 8 at 2.50 shows
                    ' as $20.00.
                    tCost = i * das1.Tables("parts").Rows(x)("UnitCost")
                    total = Format(tCost, "$###,##0.00")
                    Me.ListView1.Items(listRow).SubItems.Add(total)
                    Me.ListView1.Items(listRow).SubItems.Add(das1.Tables("parts").Rows(x)("Supplier"))
                    listRow = listRow + 1
                Catch ex As Exception
                    ' A failure is shown and the loop goes on with the next part.
                    MsgBox(ex.ToString)
                End Try
            End If
        Next
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

End Class
