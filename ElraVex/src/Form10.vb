Imports System.Data.OleDb
Imports System.IO

''' <summary>
''' "Expenses" of one vehicle (Cars.ID = carIDpassed): lists its Expenses rows, adds and edits them
''' through ExpenseEdit with the markups and tax rates of options.txt, and keeps the car's
''' Expenses and Profit in step with each change of an expense's Total, as the work orders do.
''' Opened by Update's "Expenses" button and by main_window's Accounting.
''' </summary>
Public Class Form10
    Inherits System.Windows.Forms.Form

    Friend WithEvents LabelCar As System.Windows.Forms.Label
    Friend WithEvents LabelDetails As System.Windows.Forms.Label
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents LabelTotals As System.Windows.Forms.Label
    Friend WithEvents ButtonAdd As System.Windows.Forms.Button
    Friend WithEvents ButtonEdit As System.Windows.Forms.Button
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    ''' <summary>
    ''' Has no connection string of its own, so every query here fails unless the form that opens
    ''' this one replaces it or sets one before Load; each method opens and closes it around its own
    ''' commands.
    ''' </summary>
    Friend cnn1 As New OleDbConnection
    ''' <summary>
    ''' Folder that holds options.txt; Load appends "\options.txt" to it.
    ''' </summary>
    Friend path As String
    ''' <summary>
    ''' The Cars.ID of the vehicle shown; every query on Cars and Expenses is filtered by it.
    ''' </summary>
    Friend carIDpassed As Integer
    ''' <summary>
    ''' When odom is still Nothing at Load, all four of these are filled from the car's row;
    ''' otherwise the values set by the opener are shown as they are.
    ''' </summary>
    Friend numDays As Integer
    Friend odom, trans, engine As String
    ''' <summary>
    ''' Reused by every fillExpenses call; das1 is cleared before each refill, so the table never
    ''' holds stale lines.
    ''' </summary>
    Private dap1 As New OleDbDataAdapter
    Private das1 As New DataSet
    ''' <summary>
    ''' Nothing until loadCar finds the row; adding lines and posting changes to the car are skipped
    ''' while it is Nothing.
    ''' </summary>
    Private car As DataRow
    ''' <summary>
    ''' Read from options.txt in Load; each stays 0 if the read fails before reaching it.
    ''' </summary>
    Private partsMarkup, labourMarkup, gstRate, pstRate As Double
    ' ExpenseEdit refuses this description, so an added line keeps it until it is saved there.
    Friend Const newDescription As String = "Enter description..."

    Public Sub New()
        MyBase.New()
        Me.LabelCar = New System.Windows.Forms.Label
        Me.LabelDetails = New System.Windows.Forms.Label
        Me.DataGrid1 = New System.Windows.Forms.DataGrid
        Me.LabelTotals = New System.Windows.Forms.Label
        Me.ButtonAdd = New System.Windows.Forms.Button
        Me.ButtonEdit = New System.Windows.Forms.Button
        Me.ButtonClose = New System.Windows.Forms.Button
        Me.LabelCar.Location = New System.Drawing.Point(16, 12)
        Me.LabelCar.Size = New System.Drawing.Size(760, 20)
        Me.LabelCar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelDetails.Location = New System.Drawing.Point(16, 36)
        Me.LabelDetails.Size = New System.Drawing.Size(760, 20)
        Me.DataGrid1.Location = New System.Drawing.Point(16, 60)
        Me.DataGrid1.Size = New System.Drawing.Size(760, 280)
        ' Lines are changed only through ExpenseEdit, never in the grid itself.
        Me.DataGrid1.ReadOnly = True
        Me.DataGrid1.CaptionText = "Expenses"
        Me.LabelTotals.Location = New System.Drawing.Point(16, 348)
        Me.LabelTotals.Size = New System.Drawing.Size(480, 20)
        Me.ButtonAdd.Location = New System.Drawing.Point(512, 348)
        Me.ButtonAdd.Text = "&Add"
        Me.ButtonEdit.Location = New System.Drawing.Point(600, 348)
        Me.ButtonEdit.Text = "&Edit"
        Me.ButtonClose.Location = New System.Drawing.Point(688, 348)
        Me.ButtonClose.Text = "&Close"
        ' Pressing Esc clicks ButtonClose.
        Me.CancelButton = Me.ButtonClose
        Me.ClientSize = New System.Drawing.Size(792, 384)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.LabelCar, Me.LabelDetails, Me.DataGrid1, Me.LabelTotals, Me.ButtonAdd, Me.ButtonEdit, Me.ButtonClose})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form10"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ElraVex - Vehicle Expenses"
    End Sub

    ''' <summary>
    ''' The order matters: the rates must be read before any edit, the table style must be added
    ''' before the grid is bound, and the car row must be loaded before the details line is built
    ''' from it.
    ''' </summary>
    Private Sub Form10_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The file skips four lines, then has the parts and labour markups, a [Taxes] header
            ' and two key=value tax lines; a missing line leaves ReadLine returning Nothing, so
            ' s.IndexOf throws and the Catch shows the message.
            Using reader As New StreamReader(path & "\options.txt")
            For n As Integer = 1 To 4
                reader.ReadLine()
            Next
            partsMarkup = Val(reader.ReadLine)
            labourMarkup = Val(reader.ReadLine)
            reader.ReadLine() '[Taxes]
            Dim s As String = reader.ReadLine()
            ' Keeps only the text after the first "=": "GST=5" gives IndexOf 3, Remove(0, 4)
            ' leaves "5", and Val returns 5; a line with no "=" gives IndexOf -1, so nothing is
            ' removed.
            gstRate = Val(s.Remove(0, s.IndexOf("=") + 1))
            s = reader.ReadLine()
            pstRate = Val(s.Remove(0, s.IndexOf("=") + 1))
            End Using
        Catch
            MsgBox("Error cannot read from options file", MsgBoxStyle.Exclamation, "Error")
        End Try

        Dim ts As New DataGridTableStyle
        ' Must match the table name that fillExpenses gives to Fill, or the grid ignores this
        ' style.
        ts.MappingName = "Expenses"
        Dim columns() As String = {"ExpenseID", "ExpDate", "Invoice", "PO", "Description", "Parts", "Labour", "OtherCost", "TaxTotal", "Total"}
        Dim headers() As String = {"", "Date", "Invoice #", "P.O. #", "Description", "Parts $", "Labour $", "Other $", "Tax $", "Total $"}
        ' ExpenseID gets width 0, so it stays hidden but remains column 0, which ButtonEdit_Click
        ' reads.
        Dim widths() As Integer = {0, 75, 65, 65, 200, 65, 65, 60, 60, 70}
        For n As Integer = 0 To columns.Length - 1
            Dim c As New DataGridTextBoxColumn
            c.MappingName = columns(n)
            c.HeaderText = headers(n)
            c.Width = widths(n)
            c.NullText = ""
            ' Column 1 is the date, shown in short form; columns 5 to 9 are money and shown with
            ' two decimals.
            If n = 1 Then c.Format = "d"
            If n > 4 Then c.Format = "0.00"
            ts.GridColumnStyles.Add(c)
        Next
        DataGrid1.TableStyles.Add(ts)

        loadCar()
        If car IsNot Nothing AndAlso odom Is Nothing Then
            odom = car("Mileage").ToString
            trans = car("Transmission").ToString
            engine = car("Engine").ToString
            ' Whole days from the InvDate to now, e.g. an InvDate 30 days ago gives 30.
            numDays = DateDiff(DateInterval.Day, CDate(car("InvDate")), Date.Now)
        End If
        LabelDetails.Text = "Days in Stock: " & numDays & "     Odometer: " & odom & "     Transmission: " & trans & "     Engine: " & engine
        fillExpenses()
        ' fillExpenses tests accesstype too, because each refill sets ButtonEdit.Enabled again.
        If accesstype = 2 Then
            ButtonAdd.Enabled = False
            ButtonEdit.Enabled = False
        End If
    End Sub

    ' The car's row: its title, and its Expenses and Profit.
    Private Sub loadCar()
        Dim ds As New DataSet
        Dim adp As New OleDbDataAdapter
        ' OleDb binds ? parameters by position, not by name, so the parameters must be added in
        ' the order the placeholders appear.
        adp.SelectCommand = New OleDbCommand("SELECT * FROM Cars WHERE ID = ?", cnn1)
        adp.SelectCommand.Parameters.Add("@ID", OleDbType.Integer).Value = carIDpassed
        Try
            adp.Fill(ds, "Cars")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Runtime Error")
            Return
        End Try
        ' A missing row returns early, leaving car and both labels as they were.
        If ds.Tables("Cars").Rows.Count = 0 Then Return
        car = ds.Tables("Cars").Rows(0)
        LabelCar.Text = "Stock # " & car("StockNumber").ToString & "   " & car("aYear").ToString & " " & car("Make").ToString & " " & car("Model").ToString & "   VIN " & car("VinNumber").ToString
        ' Format gives, e.g., 1234.5 as "$1,234.50".
        LabelTotals.Text = "Vehicle Expenses: " & Format(car("Expenses"), "$###,##0.00") & "     Profit: " & Format(car("Profit"), "$###,##0.00")
    End Sub

    Private Sub fillExpenses()
        ' Unbound while refilled: Mono's read-only grid keeps the emptied table's rows otherwise.
        DataGrid1.DataSource = Nothing
        das1.Clear()
        ' Same-day lines stay in the order they were entered because ExpenseID breaks the tie.
        dap1.SelectCommand = New OleDbCommand("SELECT * FROM Expenses WHERE CarID = ? ORDER BY ExpDate, ExpenseID", cnn1)
        dap1.SelectCommand.Parameters.Add("@CarID", OleDbType.Integer).Value = carIDpassed
        Try
            dap1.Fill(das1, "Expenses")
            DataGrid1.DataSource = das1.Tables("Expenses")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Runtime Error")
        End Try
        ' Contains guards against a failed first Fill, where no Expenses table was ever created.
        ButtonEdit.Enabled = das1.Tables.Contains("Expenses") AndAlso das1.Tables("Expenses").Rows.Count > 0 AndAlso accesstype <> 2
    End Sub

    ' The Total of one expense line, 0 when it has none.
    Private Function expenseTotal(ByVal expenseID As Integer) As Decimal
        ' No Catch here, so a failure to open or query passes up to the caller; Finally still
        ' closes the connection.
        Dim cmd As New OleDbCommand("SELECT Total FROM Expenses WHERE ExpenseID = ?", cnn1)
        cmd.Parameters.Add("@ExpenseID", OleDbType.Integer).Value = expenseID
        Try
            cnn1.Open()
            Dim v As Object = cmd.ExecuteScalar()
            ' A line with no Total counts as 0, so a fresh line adds nothing to the car.
            If v Is Nothing OrElse IsDBNull(v) Then Return 0
            Return CDec(v)
        Finally
            cnn1.Close()
        End Try
    End Function

    ' Edits one line in ExpenseEdit, then adds the change of its Total to the car's Expenses.
    Private Sub editExpense(ByVal expenseID As Integer, ByVal title As String)
        ' The Total is read before and after the dialog and only the difference is posted, e.g.
        ' 100 before and 150 after adds 50 to the car's Expenses.
        Dim before As Decimal = expenseTotal(expenseID)
        Dim frm As New ExpenseEdit
        frm.Text = title
        frm.expenseID = expenseID
        frm.myconnection = cnn1
        frm.partsMarkUp = partsMarkup
        frm.LabourMarkUp = labourMarkup
        frm.gstrate = gstRate
        frm.pstrate = pstRate
        frm.ShowDialog()
        frm.Dispose()
        Dim change As Decimal = expenseTotal(expenseID) - before
        ' No change means no write to Cars.
        If change <> 0 AndAlso car IsNot Nothing Then
            Dim expenses As Decimal = CDec(car("Expenses")) + change
            Dim price As Decimal = CDec(car("Special"))
            ' The selling price is Special unless it is 0, then Price; e.g. Price 20000, Cost
            ' 15000, Expenses 1050 gives Profit 3950.
            If price = 0 Then price = CDec(car("Price"))
            Dim cmd As New OleDbCommand("UPDATE Cars SET Expenses = ?, Profit = ? WHERE ID = ?", cnn1)
            cmd.Parameters.Add("@Expenses", OleDbType.Currency).Value = expenses
            cmd.Parameters.Add("@Profit", OleDbType.Currency).Value = price - (CDec(car("Cost")) + expenses)
            cmd.Parameters.Add("@ID", OleDbType.Integer).Value = carIDpassed
            Try
                cnn1.Open()
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox("Error.. Unable to post expense to vehicle file", MsgBoxStyle.Critical, "Update vehicle")
            Finally
                cnn1.Close()
            End Try
        End If
        ' The reload refreshes car, so the next edit adds its change to the updated Expenses, not
        ' the old value.
        loadCar()
        fillExpenses()
    End Sub

    Private Sub ButtonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdd.Click
        ' Without the car row, the new line's stock, year, make and model could not be filled.
        If car Is Nothing Then Return
        ' The line starts with the placeholder description and zero costs, so it is found and
        ' removed again if ExpenseEdit never saves it.
        Dim cmd As New OleDbCommand("INSERT INTO Expenses (CarID, Description, ExpDate, Stock, Yearx, Make, Model, PartsCost, LabourCost, OtherCost) VALUES (?, ?, ?, ?, ?, ?, ?, 0, 0, 0)", cnn1)
        cmd.Parameters.Add("@CarID", OleDbType.Integer).Value = carIDpassed
        cmd.Parameters.Add("@Description", OleDbType.VarWChar).Value = newDescription
        cmd.Parameters.Add("@ExpDate", OleDbType.Date).Value = Date.Today
        cmd.Parameters.Add("@Stock", OleDbType.VarWChar).Value = car("StockNumber").ToString
        cmd.Parameters.Add("@Yearx", OleDbType.VarWChar).Value = car("aYear").ToString
        cmd.Parameters.Add("@Make", OleDbType.VarWChar).Value = car("Make").ToString
        cmd.Parameters.Add("@Model", OleDbType.VarWChar).Value = car("Model").ToString
        Dim id As Integer
        Try
            cnn1.Open()
            cmd.ExecuteNonQuery()
            ' The new line's id is taken as the highest ExpenseID in the table.
            id = CInt(New OleDbCommand("SELECT MAX(ExpenseID) FROM Expenses", cnn1).ExecuteScalar())
        Catch ex As Exception
            MsgBox("Error Saving Expense To Database", MsgBoxStyle.Exclamation, "Error")
            ' Finally still closes the connection before this Return leaves the method.
            Return
        Finally
            cnn1.Close()
        End Try
        editExpense(id, "Add Expense")
        ' A line that was not saved in ExpenseEdit is taken out again.
        Dim del As New OleDbCommand("DELETE FROM Expenses WHERE ExpenseID = ? AND Description = ?", cnn1)
        del.Parameters.Add("@ExpenseID", OleDbType.Integer).Value = id
        del.Parameters.Add("@Description", OleDbType.VarWChar).Value = newDescription
        Try
            cnn1.Open()
            del.ExecuteNonQuery()
        Finally
            cnn1.Close()
        End Try
        fillExpenses()
    End Sub

    Private Sub ButtonEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEdit.Click
        ' Column 0 is the hidden ExpenseID of the current row.
        editExpense(CInt(DataGrid1.Item(DataGrid1.CurrentCell.RowNumber, 0)), "Edit Expense")
    End Sub

    Private Sub DataGrid1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.DoubleClick
        ' Going through ButtonEdit keeps its rules: no edit on an empty grid or when accesstype is
        ' 2.
        If ButtonEdit.Enabled Then ButtonEdit.PerformClick()
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub
End Class
