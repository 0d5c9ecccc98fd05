Imports System.Data.OleDb
Imports System.IO

''' <summary>
''' One row of the service schedule (Schedule in vehicles.mdb of the data folder in path.txt):
''' a new one when editflag is False, else row sid. Opened by ScheduleCal's New and Edit.
''' </summary>
Public Class Schedule
    Inherits System.Windows.Forms.Form

    Friend WithEvents FirstName As System.Windows.Forms.TextBox
    Friend WithEvents MiddleInitial As System.Windows.Forms.TextBox
    Friend WithEvents LastName As System.Windows.Forms.TextBox
    Friend WithEvents HomePhone As System.Windows.Forms.TextBox
    Friend WithEvents VINNumber As System.Windows.Forms.TextBox
    Friend WithEvents Make As System.Windows.Forms.TextBox
    Friend WithEvents Model As System.Windows.Forms.TextBox
    Friend WithEvents ModelYear As System.Windows.Forms.TextBox
    Friend WithEvents DateIn As System.Windows.Forms.DateTimePicker
    Friend WithEvents DueDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents DueTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Status As System.Windows.Forms.ComboBox
    Friend WithEvents Notes As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    ''' <summary>
    ''' editflag and sid must be set before the form is shown. Schedule_Load reads them once to
    ''' decide whether to fetch row sid, and ButtonSave_Click reads them again to choose between
    ''' UPDATE and INSERT.
    ''' </summary>
    Friend editflag As Boolean
    Friend sid As Integer
    ''' <summary>
    ''' Created in Schedule_Load, so ButtonSave_Click relies on Load having run before Save can be
    ''' clicked.
    ''' </summary>
    Private cnn1 As OleDbConnection

    Public Sub New()
        MyBase.New()
        Me.FirstName = New System.Windows.Forms.TextBox
        Me.MiddleInitial = New System.Windows.Forms.TextBox
        Me.LastName = New System.Windows.Forms.TextBox
        Me.HomePhone = New System.Windows.Forms.TextBox
        Me.VINNumber = New System.Windows.Forms.TextBox
        Me.Make = New System.Windows.Forms.TextBox
        Me.Model = New System.Windows.Forms.TextBox
        Me.ModelYear = New System.Windows.Forms.TextBox
        Me.DateIn = New System.Windows.Forms.DateTimePicker
        Me.DueDate = New System.Windows.Forms.DateTimePicker
        Me.DueTime = New System.Windows.Forms.DateTimePicker
        Me.Status = New System.Windows.Forms.ComboBox
        Me.Notes = New System.Windows.Forms.TextBox
        Me.ButtonSave = New System.Windows.Forms.Button
        Me.ButtonClose = New System.Windows.Forms.Button
        ' The two arrays are parallel: the caption at each index belongs to the control at the
        ' same index. Adding, removing or reordering a field means changing both arrays together.
        Dim values() As System.Windows.Forms.Control = {Me.FirstName, Me.MiddleInitial, Me.LastName, Me.HomePhone, Me.VINNumber, Me.Make, Me.Model, Me.ModelYear, Me.DateIn, Me.DueDate, Me.DueTime, Me.Status, Me.Notes}
        Dim captions() As String = {"First Name", "Middle Initial", "Last Name", "Home Phone", "VIN #", "Make", "Model", "Year", "Date In", "Due Date", "Due Time", "Status", "Notes"}
        AddFieldRows(Me, values, captions, 16)
        Me.DateIn.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DueDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DueTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DueTime.ShowUpDown = True
        Me.Status.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Status.Items.AddRange(New Object() {"None", "Appointment", "Arrived", "In Progress", "On Hold", "Completed"})
        ' Index 1 is "Appointment", the default for a new entry. When editing, Schedule_Load
        ' replaces it with the stored status.
        Me.Status.SelectedIndex = 1
        Me.Notes.Multiline = True
        ' Set after AddFieldRows, so this size replaces whatever size that call gave Notes.
        Me.Notes.Size = New System.Drawing.Size(256, 60)
        Me.ButtonSave.Location = New System.Drawing.Point(224, 432)
        Me.ButtonSave.Text = "&Save"
        Me.ButtonClose.Location = New System.Drawing.Point(317, 432)
        Me.ButtonClose.Text = "&Close"
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.ButtonClose)
        Me.CancelButton = Me.ButtonClose
        Me.ClientSize = New System.Drawing.Size(408, 472)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Schedule"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Schedule"
    End Sub

    Private Sub Schedule_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' path starts as an empty string, so the connection string can still be built if path.txt
        ' is missing or unreadable. The error box appears and loading carries on.
        Dim path As String = ""
        Try
            Dim sr As New StreamReader(Application.StartupPath & "\path.txt")
            ' Only the first line of path.txt is read. It must name the folder that holds
            ' vehicles.mdb, without a trailing backslash, because one is added when the connection
            ' string is built.
            path = sr.ReadLine()
            sr.Close()
        Catch
            MsgBox("Error: Cannot read path", MsgBoxStyle.Exclamation, "Error")
        End Try
        cnn1 = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & path & "\vehicles.mdb")
        ' A new entry skips the lookup and keeps the constructor's defaults: the pickers show the
        ' current date and time, and the status is "Appointment".
        If Not editflag Then Return
        Dim dap1 As New OleDbDataAdapter
        Dim das1 As New DataSet
        dap1.SelectCommand = New OleDbCommand("SELECT * FROM Schedule WHERE ID = ?", cnn1)
        ' The single ? marker is filled by position from this one parameter.
        dap1.SelectCommand.Parameters.Add("@ID", OleDbType.Integer).Value = sid
        Try
            ' Fill opens the closed cnn1 itself and closes it afterwards, so no explicit Open or
            ' Close is needed here.
            dap1.Fill(das1, "Schedule")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
            Return
        End Try
        ' With no matching row the form stays at its defaults. Save still runs the UPDATE for sid,
        ' which then changes no rows.
        If das1.Tables("Schedule").Rows.Count = 0 Then Return
        Dim row As DataRow = das1.Tables("Schedule").Rows(0)
        FirstName.Text = row("FirstName").ToString
        MiddleInitial.Text = row("MiddleInitial").ToString
        LastName.Text = row("LastName").ToString
        HomePhone.Text = row("HomePhone").ToString
        VINNumber.Text = row("VINNumber").ToString
        Make.Text = row("Make").ToString
        Model.Text = row("Model").ToString
        ModelYear.Text = row("ModelYear").ToString
        Notes.Text = row("Notes").ToString
        ' A null date leaves the picker at its default instead of assigning DBNull, which the
        ' Value property cannot take.
        If Not IsDBNull(row("DateIn")) Then DateIn.Value = row("DateIn")
        If Not IsDBNull(row("DueDate")) Then DueDate.Value = row("DueDate")
        ' DueTime is stored as text written by ToLongTimeString in ButtonSave_Click. It is parsed
        ' back with the current culture, and only its time of day is kept, put on today's date.
        If Not IsDBNull(row("DueTime")) Then DueTime.Value = Date.Today + DateTime.Parse(row("DueTime")).TimeOfDay
        ' SelectedItem selects only an item that is in the list. Status text that matches none of
        ' the six items leaves the current selection unchanged.
        Status.SelectedItem = row("Status").ToString
    End Sub

    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        Dim cmd As New OleDbCommand
        cmd.Connection = cnn1
        If editflag Then
            ' The UPDATE and the INSERT list the thirteen columns in the same order, so one set of
            ' parameters serves both. Only the UPDATE needs the extra ID for its WHERE.
            cmd.CommandText = "UPDATE Schedule SET VINNumber = ?, Make = ?, Model = ?, ModelYear = ?, FirstName = ?, MiddleInitial = ?, LastName = ?, HomePhone = ?, DateIn = ?, DueDate = ?, DueTime = ?, Status = ?, Notes = ? WHERE ID = ?"
        Else
            cmd.CommandText = "INSERT INTO Schedule (VINNumber, Make, Model, ModelYear, FirstName, MiddleInitial, LastName, HomePhone, DateIn, DueDate, DueTime, Status, Notes) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        End If
        cmd.Parameters.Add("@VINNumber", OleDbType.VarWChar).Value = VINNumber.Text
        cmd.Parameters.Add("@Make", OleDbType.VarWChar).Value = Make.Text
        cmd.Parameters.Add("@Model", OleDbType.VarWChar).Value = Model.Text
        cmd.Parameters.Add("@ModelYear", OleDbType.VarWChar).Value = ModelYear.Text
        cmd.Parameters.Add("@FirstName", OleDbType.VarWChar).Value = FirstName.Text
        cmd.Parameters.Add("@MiddleInitial", OleDbType.VarWChar).Value = MiddleInitial.Text
        cmd.Parameters.Add("@LastName", OleDbType.VarWChar).Value = LastName.Text
        cmd.Parameters.Add("@HomePhone", OleDbType.VarWChar).Value = HomePhone.Text
        ' .Date drops the time part, so DateIn and DueDate are stored at midnight.
        cmd.Parameters.Add("@DateIn", OleDbType.Date).Value = DateIn.Value.Date
        cmd.Parameters.Add("@DueDate", OleDbType.Date).Value = DueDate.Value.Date
        ' Saved as the current culture's long time string, for example "2:30:00 PM" under a US
        ' English culture. Schedule_Load parses this text back.
        cmd.Parameters.Add("@DueTime", OleDbType.VarWChar).Value = DueTime.Value.ToLongTimeString
        cmd.Parameters.Add("@Status", OleDbType.VarWChar).Value = Status.Text
        cmd.Parameters.Add("@Notes", OleDbType.VarWChar).Value = Notes.Text
        ' Added only for UPDATE. Markers bind by position, so an extra parameter would not match
        ' the thirteen markers of the INSERT.
        If editflag Then cmd.Parameters.Add("@ID", OleDbType.Integer).Value = sid
        Try
            cnn1.Open()
            cmd.ExecuteNonQuery()
            ' Close is inside the Try after ExecuteNonQuery, so the form closes only once the
            ' write succeeds. Finally still runs and closes the connection.
            Me.Close()
        Catch ex As Exception
            ' The exception text is not shown. The form stays open with everything entered, so
            ' Save can be tried again.
            MsgBox("Error Saving Schedule To Database", MsgBoxStyle.Exclamation, "Error")
        Finally
            cnn1.Close()
        End Try
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub
End Class
