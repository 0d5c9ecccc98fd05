' Searches, edits and deletes Schedule records in a password-protected Jet database, and shows the
' records due on a chosen day. Load reads the database folder from path.txt beside the executable,
' builds the shared connection and the search grid's column layout, then runs an empty search. New
' and Edit open a Schedule dialog and then rerun the search so the grid shows the saved change.
' Delete works on das1, which the last search filled, through dap1. The second tab's calendar
' fills das2 through dap2, and both adapters share cnn1.
Imports System.Data.OleDb
Imports System.IO
Partial Public Class ScheduleCal

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Fill opens and closes this connection itself when it is closed, while Delete opens it
    ''' explicitly around Update.
    ''' </summary>
    Private cnn1 As New OleDbConnection
    Private dap1 As New OleDbDataAdapter
    Private dap2 As New OleDbDataAdapter
    ''' <summary>
    ''' Holds the search results as table "Schedule", and Delete indexes its rows by grid position.
    ''' </summary>
    Private das1 As New DataSet
    Private das2 As New DataSet
    Dim path As String
    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

    Private Sub ScheduleCal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim myconnect As String
        ' If path.txt is missing or unreadable, the form closes before any connection or grid
        ' setup happens.
        Try
            Dim sr As New StreamReader(Application.StartupPath & "\path.txt")
            path = sr.ReadLine()
            sr.Close()
        Catch
            MsgBox("Error: Cannot read path", MsgBoxStyle.Exclamation, "Error")
            Me.Close()
            Exit Sub
        End Try
        ' path.txt was read here, so path holds the folder of vehicles.mdb.
        myconnect = path & "\vehicles.mdb"
        cnn1 = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _
                        myconnect & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD")


        ' The mapping name matches the table name Fill uses, so this style applies to the bound
        ' table. With sorting off, grid row order stays equal to table row order, which Delete
        ' relies on.
        Dim ds As New DataGridTableStyle
        ds.MappingName = "Schedule"
        ds.AllowSorting = False

        Dim tID As New DataGridTextBoxColumn
        With tID
            .MappingName = "ID"
            ' Width 0 hides the ID but keeps it as grid column 0, which Edit reads.
            .Width = 0
        End With
        Dim tFirstName As New DataGridTextBoxColumn
        With tFirstName
            .MappingName = "FirstName"
            .HeaderText = "First Name"
            .Width = 90
        End With
        Dim tLastName As New DataGridTextBoxColumn
        With tLastName
            .MappingName = "LastName"
            .HeaderText = "Last Name"
            .Width = 100
        End With
        Dim tMake As New DataGridTextBoxColumn
        With tMake
            .MappingName = "Make"
            .HeaderText = "Make"
            .Width = 75
        End With
        Dim tModel As New DataGridTextBoxColumn
        With tModel
            .MappingName = "Model"
            .HeaderText = "Model"
            .Width = 75
        End With
        Dim tYear As New DataGridTextBoxColumn
        With tYear
            .HeaderText = "Year"
            .MappingName = "ModelYear"
            .Width = 50
        End With
        Dim tDateIn As New DataGridTextBoxColumn
        With tDateIn
            .MappingName = "DateIn"
            .HeaderText = "Date In"
            .Width = 75
        End With
        Dim tDueDate As New DataGridTextBoxColumn
        With tDueDate
            .MappingName = "DueDate"
            .HeaderText = "Due Date"
            .Width = 75
        End With
        Dim tDueTime As New DataGridTextBoxColumn
        With tDueTime
            .MappingName = "DueTime"
            .HeaderText = "Due Time"
            .Width = 60
        End With
        Dim tStatus As New DataGridTextBoxColumn
        With tStatus
            .MappingName = "Status"
            .HeaderText = "Status"
            .Width = 110
        End With


        With ds.GridColumnStyles
            .Add(tID)
            .Add(tFirstName)
            .Add(tLastName)
            .Add(tMake)
            .Add(tModel)
            .Add(tYear)
            .Add(tDateIn)
            .Add(tDueDate)
            .Add(tDueTime)
            .Add(tStatus)
        End With

        DataGrid1.TableStyles.Add(ds)

        ' With every box empty, each pattern is "%", so the first search lists whatever the
        ' unfiltered LIKE conditions match.
        ButtonSearch.PerformClick()

        ' Delete stays off for this access type; the search also leaves it off when rows are
        ' found.
        If accesstype = 2 Then ButtonDelete.Enabled = False

    End Sub

    Private Sub ButtonNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNew.Click
        Dim s As New Schedule
        s.Text = "New Shedule"

        s.editflag = False
        s.ShowDialog()
        ButtonSearch.PerformClick()

    End Sub

    Private Sub ButtonEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEdit.Click

        Dim s As New Schedule
        s.Text = "Edit Shedule"
        s.editflag = True
        ' Reads the hidden ID in column 0 of the current row. Val turns non-numeric text into 0
        ' before CInt.
        s.sid = CInt(Val(DataGrid1.Item(DataGrid1.CurrentCell.RowNumber, 0).ToString))
        s.ShowDialog()
        ButtonSearch.PerformClick()
    End Sub

    Private Sub DataGrid1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.DoubleClick
        ' Edit is disabled when the search found no rows, so a double-click then does nothing.
        If ButtonEdit.Enabled Then
            ButtonEdit.PerformClick()
        End If
    End Sub

    Private Sub ButtonDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDelete.Click

        cnn1.Open()
        Dim intCur As Integer = DataGrid1.CurrentRowIndex
        ' The ? is filled from the ID column of the row being deleted, through SourceColumn, when
        ' Update runs.
        dap1.DeleteCommand = New OleDbCommand("DELETE FROM Schedule WHERE ID = ?", cnn1)
        Dim param As OleDbParameter = dap1.DeleteCommand.Parameters.Add("@ID", OleDbType.Integer)

        param.SourceColumn = "ID"
        ' CurrentRowIndex is -1 when the grid has no current row, for example after an empty
        ' search left it unbound.
        If intCur = -1 Then
            MsgBox("There are no records to delete!", MsgBoxStyle.Exclamation, "Error")
        Else

            If DialogResult.Yes = MessageBox.Show("Are you sure to delete this Schedule?", "Please Confirm Delete", MessageBoxButtons.YesNo) Then
                'if the user click yes the result will be equal to the Yes constant
                Try
                    ' The grid index is also a valid table index because the grid is bound
                    ' straight to this table and cannot be sorted.
                    das1.Tables("Schedule").Rows(intCur).Delete()
                    dap1.Update(das1, "Schedule")
                    das1.AcceptChanges()
                    ButtonSearch.PerformClick()
                Catch ex As Exception
                    ' RejectChanges brings the deleted row back when Update fails, so das1 again
                    ' matches the database.
                    das1.RejectChanges()
                    MsgBox("Error: Cannot delete record" & ex.Message, MsgBoxStyle.Exclamation, "Error")
                End Try
            End If
        End If

        cnn1.Close()
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        Dim view As DataView
        ' Tab 1 is the day view. Delete is hidden there because it acts only on the search grid's
        ' current row.
        If TabControl1.SelectedIndex = 1 Then

            ButtonDelete.Visible = False

            MonthCalendar1.BackColor = SystemColors.Info
            MonthCalendar1.ForeColor = Color.FromArgb(192, 0, 192)
            MonthCalendar1.TitleBackColor = Color.LightCoral
            MonthCalendar1.TitleForeColor = System.Drawing.Color.Blue
            MonthCalendar1.TrailingForeColor = Color.FromArgb(192, 192, 0)

            ' Clear the previous day's rows, since Fill appends; the grid is unbound meanwhile, as in
            ' ButtonSearch_Click.
            DataGrid2.DataSource = Nothing
            das2.Clear()
            ' Opening the tab always shows today's date, not the date last picked in the calendar.
            DataGrid2.CaptionText = Format(MonthCalendar1.TodayDate, "MMM dd,  yyyy")
            ' A new command with one new parameter is built each time, so parameters never pile up
            ' on an old command.
            dap2.SelectCommand = New OleDbCommand("SELECT DueTime, FirstName, LastName, Make, Model, Status FROM Schedule WHERE DueDate = ?", cnn1)
            dap2.SelectCommand.Parameters.Add("@DueDate", OleDbType.Date)
            dap2.SelectCommand.Parameters("@DueDate").Value = MonthCalendar1.TodayDate
            dap2.Fill(das2, "Schedule")
            view = New DataView(das2.Tables("Schedule"))
            ' Here rows are sorted by DueTime descending, while a date picked in the calendar
            ' sorts them ascending.
            view.Sort = "DueTime DESC"
            DataGrid2.DataSource = view
        ElseIf TabControl1.SelectedIndex = 0 Then
            ButtonDelete.Visible = True
        End If
    End Sub

    Private Sub MonthCalendar1_DateSelected(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateSelected
        Dim view As DataView
        DataGrid2.CaptionText = Format(e.Start, "MMM dd,  yyyy")

        DataGrid2.DataSource = Nothing
        das2.Clear()
        dap2.SelectCommand = New OleDbCommand("SELECT DueTime, FirstName, LastName, Make, Model, Status FROM Schedule WHERE DueDate = ?", cnn1)
        dap2.SelectCommand.Parameters.Add("@DueDate", OleDbType.Date)
        ' Only e.Start is used, so a multi-day selection shows just its first day.
        dap2.SelectCommand.Parameters("@DueDate").Value = e.Start
        dap2.Fill(das2, "Schedule")
        view = New DataView(das2.Tables("Schedule"))
        view.Sort = "DueTime"
        DataGrid2.DataSource = view
    End Sub

    Private Sub ButtonSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSearch.Click
        ' Fill appends rows, so the old results are cleared first, with the grid unbound: Mono's
        ' read-only grid keeps the emptied table's rows otherwise.
        DataGrid1.DataSource = Nothing
        das1.Clear()
        ' OLE DB binds ? placeholders by position, so the parameters below must be added in the
        ' same order as the placeholders.
        dap1.SelectCommand = New OleDbCommand("SELECT * FROM Schedule WHERE VINNumber LIKE ? AND Make LIKE ? AND Model LIKE ? AND FirstName LIKE ? AND LastName LIKE ? AND HomePhone LIKE ?", cnn1)
        dap1.SelectCommand.Parameters.Add("@VINNumber", OleDbType.VarWChar)
        dap1.SelectCommand.Parameters.Add("@Make", OleDbType.VarWChar)
        dap1.SelectCommand.Parameters.Add("@Model", OleDbType.VarWChar)
        dap1.SelectCommand.Parameters.Add("@FirstName", OleDbType.VarWChar)
        dap1.SelectCommand.Parameters.Add("@LastName", OleDbType.VarWChar)
        dap1.SelectCommand.Parameters.Add("@HomePhone", OleDbType.VarWChar)
        ' An empty box gives "%", which matches any value. VIN is a prefix match: "1HG" becomes
        ' "1HG%", which matches VINs that start with it.
        If TextVIN.Text = "" Then
            dap1.SelectCommand.Parameters("@VINNumber").Value = "%"
        Else
            dap1.SelectCommand.Parameters("@VINNumber").Value = TextVIN.Text & "%"
        End If
        If TextMake.Text = "" Then
            dap1.SelectCommand.Parameters("@Make").Value = "%"
        Else
            ' Other text fields match anywhere: "for" becomes "%for%", which matches "Ford".
            dap1.SelectCommand.Parameters("@Make").Value = "%" & TextMake.Text & "%"
        End If
        If TextModel.Text = "" Then
            dap1.SelectCommand.Parameters("@Model").Value = "%"
        Else
            dap1.SelectCommand.Parameters("@Model").Value = "%" & TextModel.Text & "%"
        End If
        If TextFirstName.Text = "" Then
            dap1.SelectCommand.Parameters("@FirstName").Value = "%"
        Else
            dap1.SelectCommand.Parameters("@FirstName").Value = "%" & TextFirstName.Text & "%"
        End If
        If TextLastName.Text = "" Then
            dap1.SelectCommand.Parameters("@LastName").Value = "%"
        Else
            dap1.SelectCommand.Parameters("@LastName").Value = "%" & TextLastName.Text & "%"
        End If
        If HPhone.Text = "" Then
            dap1.SelectCommand.Parameters("@HomePhone").Value = "%"
        Else
            ' The phone is passed without wildcards, so only an exact match is found unless the
            ' user types % themselves.
            dap1.SelectCommand.Parameters("@HomePhone").Value = HPhone.Text
        End If

        dap1.Fill(das1, "Schedule")
        ' The table was cleared before Fill, so this count covers only the current search.
        If das1.Tables("Schedule").Rows.Count > 0 Then
            Label6.Visible = False
            ButtonDelete.Enabled = (accesstype <> 2)
            ButtonEdit.Enabled = True
            DataGrid1.DataSource = das1.Tables("Schedule")
            ' Selecting the first row gives Edit and Delete a current row to act on.
            DataGrid1.CurrentRowIndex = 0
        Else
            Label6.Visible = True
            Label6.Text = " There are no items to show"
            ButtonDelete.Enabled = False
            ' On an empty result the grid stays unbound, so Edit and Delete are disabled because
            ' there is no row for them to act on.
            ButtonEdit.Enabled = False
        End If
    End Sub

End Class
