' Runs a daily planner form over an .mdb database in the program's startup folder, reached through
' the Jet OLE DB provider. Picking a date on the month calendar loads that day's half-hour
' appointment slots, from 8:00 to 20:30, and five numbered task lines; leaving a box writes its
' text straight back. Appointments are keyed by date plus an HHMM integer and tasks by date plus a
' slot number from 1 to 5. Loading always goes through fillDataSet, which refills the two shared
' datasets and then either blanks or populates the boxes. Saves and deletes share one connection,
' which each routine opens and closes around a single command.
Imports System.Data.OleDb
Public Class Appointment
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Load replaces this instance with one that points at the database file. Every query and
    ''' command in the form uses whatever instance is stored here at the time.
    ''' </summary>
    Private cnn1 As New OleDbConnection
    ''' <summary>
    ''' Holds the selected day's appointments only. fillDataSet reassigns the select command and
    ''' clears the dataset on every load, so no earlier day's rows stay behind.
    ''' </summary>
    Private dapApp As New OleDbDataAdapter
    ''' <summary>
    ''' The task counterpart of the appointment pair above, reloaded the same way for each selected
    ''' date.
    ''' </summary>
    Private dapTask As New OleDbDataAdapter
    Private dasApp As New DataSet
    Private dasTask As New DataSet

#Region " Windows Form Designer generated code "

	''' <summary>
	''' Controls used by the handlers below exist only once InitializeComponent has run, so any
	''' set-up that touches them belongs after that call.
	''' </summary>
	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

	End Sub

#End Region

    ''' <summary>
    ''' Builds the connection to the database file, then loads the day the calendar has selected
    ''' when the form opens.
    ''' </summary>
    Private Sub Appointment_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Dim strPath As String
        Try
            ' The path is built from the executable's folder, so appointment.mdb must sit beside
            ' the program, not in the current working directory.
            strPath = Application.StartupPath & "\appointment.mdb"
            cnn1 = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strPath & _
                ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
        Catch ex As Exception
            ' If the connection cannot be built, only the message is shown and loading continues.
            ' fillDataSet's queries then fail and report their own errors.
            MsgBox(ex.Message)
        End Try
        fillDataSet()
        ' Uses the current culture's long date pattern. MonthCalendar1_DateChanged refreshes the
        ' label the same way on every later change.
        LabelDate.Text = (MonthCalendar1.SelectionStart.ToLongDateString)
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Reloads both panels for MonthCalendar1.SelectionStart. Appointments and tasks each run in
    ''' their own Try, so a failing appointment query still lets the tasks load, and the reverse.
    ''' </summary>
    Private Sub fillDataSet()
        Me.Cursor = Cursors.WaitCursor
        'From MonthCalendar get Appointments and fill into appointments textboxes.
        Try
            ' Clearing matters because Fill adds rows into the existing table. Without this, the
            ' previous day's rows would be copied into the boxes again.
            dasApp.Clear()
            ' A new command is built on every call. OleDb binds the ? placeholder by position, so
            ' the parameter name only serves to look it up on the next line.
            dapApp.SelectCommand = New OleDbCommand("SELECT * FROM Appointments WHERE apdate = ?", _
                cnn1)
            dapApp.SelectCommand.Parameters.Add("@apdate", OleDbType.Date)
            ' The query compares for exact equality, so a row matches only when its stored apdate
            ' equals this value, time part included.
            dapApp.SelectCommand.Parameters("@apdate").Value = MonthCalendar1.SelectionStart
            ' Fill opens the connection when it is closed and closes it again afterwards, which is
            ' why this method has no Open or Close.
            dapApp.Fill(dasApp, "Appointments")
            ' A day with no rows blanks the appointment boxes. Exit Try leaves only this block, so
            ' control goes on to the task section rather than out of the method.
            If dasApp.Tables("Appointments").Rows.Count < 1 Then
                clearTextboxes()
                Exit Try
            Else
                ' Rows exist, so they are copied into their slots; the colouring happens inside
                ' populateTextboxes.
                populateTextboxes()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        'Populate tasks
        Try
            ' The same clear-then-fill step as for appointments, so the task table holds only the
            ' selected date's rows.
            dasTask.Clear()
            dapTask.SelectCommand = New OleDbCommand("SELECT * FROM Tasks WHERE tdate = ?", _
                cnn1)
            ' There is a single positional placeholder, tdate, bound to the same selected date as
            ' the appointment query.
            dapTask.SelectCommand.Parameters.Add("@tdate", OleDbType.Date)
            dapTask.SelectCommand.Parameters("@tdate").Value = MonthCalendar1.SelectionStart
            dapTask.Fill(dasTask, "Tasks")
            ' The same empty-day split as above: no rows blanks every task box and tick; otherwise
            ' the rows are copied into their numbered slots.
            If dasTask.Tables("Tasks").Rows.Count < 1 Then
                clearTasks()
                Exit Try
            Else
                populateTasks()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' Runs even when either block failed, because both Trys catch their own errors before
        ' reaching this line.
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Blanks every TextBox directly inside GroupBox1 and gives it back the normal window colour,
    ''' so yellow from a filled slot does not carry over. Controls nested in a further container
    ''' inside the group box would not be visited.
    ''' </summary>
    Private Sub clearTextboxes()
        Dim ctrl As Control
        Try
            For Each ctrl In GroupBox1.Controls
                If TypeOf ctrl Is TextBox Then
                    ctrl.Text = ""
                    ctrl.BackColor = SystemColors.Window
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Resets GroupBox2 for a new day. It empties each task box, restores the regular 9-point font
    ''' so strikeout from a finished task does not carry over, and unticks every check box.
    ''' </summary>
    Private Sub clearTasks()
        Dim ctrl As Control
        Dim chk As CheckBox
        Try
            For Each ctrl In GroupBox2.Controls
                If TypeOf ctrl Is TextBox Then
                    ctrl.Text = ""
                    ctrl.Font = New Font("Microsoft Sans Serif", 9, FontStyle.Regular, GraphicsUnit.Point)
                End If
                If TypeOf ctrl Is CheckBox Then
                    chk = ctrl
                    ' Changing Checked raises the matching doneN_CheckedChanged handler. That
                    ' handler returns at once when its task box is already empty.
                    chk.Checked = False
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Copies each appointment row into the box for its slot. apTime is an HHMM integer on a
    ''' 24-hour clock: a row with apTime 1330 lands in one30, and one with 2000 lands in eightpm.
    ''' </summary>
    Private Sub populateTextboxes()
        Dim drwApp As DataRow
        Try
            For Each drwApp In dasApp.Tables("Appointments").Rows
                ' A value outside the 26 listed half-hour keys matches no Case and is skipped. If
                ' two rows share a key, the later row's message overwrites the earlier one.
                Select Case drwApp("apTime")
                    Case 800
                        ' The message is assigned to Text through implicit conversion. A null
                        ' apmessage fails here and jumps to the Catch, so the remaining rows are
                        ' not copied.
                        eight.Text = drwApp("apMessage")
                    Case 830
                        eight30.Text = drwApp("apMessage")
                    Case 900
                        nine.Text = drwApp("apMessage")
                    Case 930
                        nine30.Text = drwApp("apMessage")
                    Case 1000
                        ten.Text = drwApp("apMessage")
                    Case 1030
                        ten30.Text = drwApp("apMessage")
                    Case 1100
                        eleven.Text = drwApp("apMessage")
                    Case 1130
                        eleven30.Text = drwApp("apMessage")
                    Case 1200
                        twelve.Text = drwApp("apMessage")
                    Case 1230
                        twelve30.Text = drwApp("apMessage")
                    Case 1300
                        one.Text = drwApp("apMessage")
                    Case 1330
                        one30.Text = drwApp("apMessage")
                    Case 1400
                        two.Text = drwApp("apMessage")
                    Case 1430
                        two30.Text = drwApp("apMessage")
                    Case 1500
                        three.Text = drwApp("apMessage")
                    Case 1530
                        three30.Text = drwApp("apMessage")
                    Case 1600
                        four.Text = drwApp("apMessage")
                    Case 1630
                        four30.Text = drwApp("apMessage")
                    Case 1700
                        five.Text = drwApp("apMessage")
                    Case 1730
                        five30.Text = drwApp("apMessage")
                    Case 1800
                        six.Text = drwApp("apMessage")
                    Case 1830
                        six30.Text = drwApp("apMessage")
                    Case 1900
                        seven.Text = drwApp("apMessage")
                    Case 1930
                        seven30.Text = drwApp("apMessage")
                    Case 2000
                        eightpm.Text = drwApp("apMessage")
                    Case 2030
                        eight30pm.Text = drwApp("apMessage")
                End Select
            Next
            ' Colouring runs only after every row is copied, because it picks yellow or plain from
            ' whether each box now holds text.
            formattextboxes()
        Catch ex As Exception
            ' Shows the full exception text, including the stack, unlike the other handlers, which
            ' show only the message.
            MsgBox(ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Copies each task row into the slot numbered by tId, from 1 to 5. Any other tId matches no
    ''' Case and is skipped.
    ''' </summary>
    Private Sub populateTasks()
        Dim drwTask As DataRow
        Try
            For Each drwTask In dasTask.Tables("Tasks").Rows
                Select Case drwTask("tId")
                    Case 1
                        ' Text is set before Checked. When Checked changes from False to True,
                        ' doneN_CheckedChanged therefore sees text, writes the same tDone value
                        ' back and applies strikeout. A null tDone cannot convert to Boolean and
                        ' ends the loop through the Catch.
                        task1.Text = drwTask("tText")
                        done1.Checked = drwTask("tDone")
                    Case 2
                        task2.Text = drwTask("tText")
                        done2.Checked = drwTask("tDone")
                    Case 3
                        task3.Text = drwTask("tText")
                        done3.Checked = drwTask("tDone")
                    Case 4
                        task4.Text = drwTask("tText")
                        done4.Checked = drwTask("tDone")
                    Case 5
                        task5.Text = drwTask("tText")
                        done5.Checked = drwTask("tDone")
                End Select
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Recolours the appointment boxes from their current text, then strikes out each task that has
    ''' text and a ticked box.
    ''' </summary>
    Private Sub formattextboxes()
        Dim ctrl As Control
        Try
            For Each ctrl In GroupBox1.Controls
                If TypeOf ctrl Is TextBox Then
                    ' Example: a box holding a message turns yellow, and a box left empty by
                    ' clearTextboxes goes back to the window colour.
                    If ctrl.Text = String.Empty Then
                        ctrl.BackColor = SystemColors.Window
                    Else
                        ctrl.BackColor = Color.Yellow
                    End If
                End If
            Next
            ' And evaluates both sides; both are plain property reads, so the result matches
            ' AndAlso. This block only adds strikeout: an unticked task keeps its current font,
            ' which clearTasks had reset to regular.
            If task1.Text <> String.Empty And done1.Checked Then
                task1.Font = New Font("Microsoft Sans Serif", 9, FontStyle.Strikeout, _
                    GraphicsUnit.Point)
            End If
            If task2.Text <> String.Empty And done2.Checked Then
                task2.Font = New Font("Microsoft Sans Serif", 9, FontStyle.Strikeout, _
                    GraphicsUnit.Point)
            End If
            If task3.Text <> String.Empty And done3.Checked Then
                task3.Font = New Font("Microsoft Sans Serif", 9, FontStyle.Strikeout, _
                    GraphicsUnit.Point)
            End If
            If task4.Text <> String.Empty And done4.Checked Then
                task4.Font = New Font("Microsoft Sans Serif", 9, FontStyle.Strikeout, _
                    GraphicsUnit.Point)
            End If
            If task5.Text <> String.Empty And done5.Checked Then
                task5.Font = New Font("Microsoft Sans Serif", 9, FontStyle.Strikeout, _
                    GraphicsUnit.Point)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Every appointment box follows this pattern when it loses focus, whether or not its text
    ''' changed. Empty text deletes the row for the selected date and slot key, while any other text
    ''' inserts or updates it. The key must equal the Case value for the same box in
    ''' populateTextboxes.
    ''' </summary>
    Private Sub eight_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles eight.LostFocus
        If eight.Text = String.Empty Then
            deleteAppointment(MonthCalendar1.SelectionStart, 800)
            ' The colour changes right away, whatever the database call returned; a failed save
            ' only shows a message box.
            eight.BackColor = SystemColors.Window
        Else
            saveAppointment(MonthCalendar1.SelectionStart, 800, eight.Text)
            eight.BackColor = Color.Yellow
        End If
    End Sub
    ''' <summary>
    ''' Removes the appointment for one date and HHMM key. Building the command and running it sit
    ''' in separate Trys, so the open, execute and close step still runs after a set-up error.
    ''' </summary>
    Private Sub deleteAppointment(ByVal aDate As Date, ByVal aTime As Integer)
        Dim cmd1 As New OleDbCommand
        Try
            With cmd1
                .Connection = cnn1
                ' Parameters are added in the order of the ? marks, date then time, because OleDb
                ' binds them by position, not by name.
                .CommandText = "DELETE FROM Appointments WHERE apdate = ? and aptime = ?"
                .Parameters.Add("@apdate", OleDbType.Date)
                .Parameters.Add("@aptime", OleDbType.Integer)
                .Parameters("@apdate").Value = aDate
                .Parameters("@aptime").Value = aTime
            End With
        Catch ex As Exception
            MsgBox("Unable to  Pass Values" & ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try
        Try
            ' The connection stays open only for this one statement, and Finally closes it even
            ' when the delete fails, so the next Fill finds it closed. Deleting a slot that has no
            ' row affects zero rows and raises no error.
            cnn1.Open()
            cmd1.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("Unable to  delete appointment" & ex.Message, MsgBoxStyle.Exclamation, "Error")
        Finally
            cnn1.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Inserts or updates one appointment. It first looks up the date and slot key, then sends an
    ''' INSERT when no row exists or an UPDATE of apmessage when one does, so saving a slot that
    ''' already has a row changes that row rather than adding another.
    ''' </summary>
    Private Sub saveAppointment(ByVal aDate As Date, ByVal aTime As Integer, ByVal aMessage As String)
        Dim cmd As OleDbCommand
        Dim dapAdd As New OleDbDataAdapter
        Dim dasAdd As New DataSet
        cmd = New OleDbCommand
        dasAdd.Clear()
        ' This lookup runs on a throwaway adapter and dataset, so the shared dasApp showing on
        ' screen is left untouched.
        dapAdd.SelectCommand = New OleDbCommand( _
            "SELECT * FROM Appointments WHERE apdate = ? AND apTime = ?", cnn1)
        dapAdd.SelectCommand.Parameters.Add("@apDate", OleDbType.Date)
        dapAdd.SelectCommand.Parameters.Add("@apTime", OleDbType.Integer)
        dapAdd.SelectCommand.Parameters("@apDate").Value = aDate
        dapAdd.SelectCommand.Parameters("@apTime").Value = aTime
        ' Fill manages the connection itself and leaves it closed, ready for the Open below.
        dapAdd.Fill(dasAdd, "Appointments")
        Try
            With cmd
                .Connection = cnn1
                ' Zero matching rows picks the INSERT branch; one or more picks the UPDATE, which
                ' rewrites every matching row.
                If dasAdd.Tables("Appointments").Rows.Count < 1 Then
                    .CommandText = "INSERT INTO Appointments (apdate, aptime, apmessage)VALUES (@apdate, @aptime, @apmessage)"
                    .Parameters.Add("@apdate", OleDbType.Date)
                    .Parameters.Add("@aptime", OleDbType.Integer)
                    .Parameters.Add("@apmessage", OleDbType.LongVarWChar)
                    .Parameters("@apdate").Value = aDate
                    .Parameters("@aptime").Value = aTime
                    .Parameters("@apmessage").Value = aMessage
                Else
                    ' The UPDATE placeholders run message, date, time, which matches the order of
                    ' the three Add calls that follow.
                    .CommandText = "UPDATE Appointments SET apmessage = ? WHERE apdate = ? AND aptime = ?"
                End If
                .Parameters.Add("@apmessage", OleDbType.LongVarWChar)
                .Parameters.Add("@apdate", OleDbType.Date)
                .Parameters.Add("@aptime", OleDbType.Integer)

                .Parameters("@apmessage").Value = aMessage
                .Parameters("@apdate").Value = aDate
                .Parameters("@aptime").Value = aTime
            End With
        Catch ex As Exception
            MsgBox("Unable to  Pass Values" & ex.Message, MsgBoxStyle.Exclamation, "Error")
        Finally
            ' Close does nothing on a connection that is already closed. It ensures the closed
            ' state the Open below needs, since opening an open connection throws.
            cnn1.Close()
        End Try
        Try
            cnn1.Open()
            ' One statement per save. A failure shows a message, but the caller's LostFocus
            ' handler still turns the box yellow.
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("Unable to  save appointment " & ex.Message, MsgBoxStyle.Exclamation, "Error")
        Finally
            cnn1.Close()
        End Try
    End Sub

    Private Sub eight30_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles eight30.LostFocus
        If eight30.Text = String.Empty Then
            ' 830 is 8:30 written as HHMM, matching the Case in populateTextboxes that fills
            ' eight30.
            deleteAppointment(MonthCalendar1.SelectionStart, 830)
            eight30.BackColor = SystemColors.Window
        Else
            saveAppointment(MonthCalendar1.SelectionStart, 830, eight30.Text)
            eight30.BackColor = Color.Yellow
        End If
    End Sub

    Private Sub nine_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nine.LostFocus
        If nine.Text = String.Empty Then
            deleteAppointment(MonthCalendar1.SelectionStart, 900)
            nine.BackColor = SystemColors.Window
        Else
            saveAppointment(MonthCalendar1.SelectionStart, 900, nine.Text)
            nine.BackColor = Color.Yellow
        End If
    End Sub

    Private Sub nine30_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nine30.LostFocus
        If nine30.Text = String.Empty Then
            deleteAppointment(MonthCalendar1.SelectionStart, 930)
            nine30.BackColor = SystemColors.Window
        Else
            saveAppointment(MonthCalendar1.SelectionStart, 930, nine30.Text)
            nine30.BackColor = Color.Yellow
        End If
    End Sub

    Private Sub ten_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ten.LostFocus
        If ten.Text = String.Empty Then
            deleteAppointment(MonthCalendar1.SelectionStart, 1000)
            ten.BackColor = SystemColors.Window
        Else
            saveAppointment(MonthCalendar1.SelectionStart, 1000, ten.Text)
            ten.BackColor = Color.Yellow
        End If
    End Sub

    Private Sub ten30_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ten30.LostFocus
        If ten30.Text = String.Empty Then
            deleteAppointment(MonthCalendar1.SelectionStart, 1030)
            ten30.BackColor = SystemColors.Window
        Else
            saveAppointment(MonthCalendar1.SelectionStart, 1030, ten30.Text)
            ten30.BackColor = Color.Yellow
        End If
    End Sub

    Private Sub eleven_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles eleven.LostFocus
        If eleven.Text = String.Empty Then
            deleteAppointment(MonthCalendar1.SelectionStart, 1100)
            eleven.BackColor = SystemColors.Window
        Else
            saveAppointment(MonthCalendar1.SelectionStart, 1100, eleven.Text)
            eleven.BackColor = Color.Yellow
        End If
    End Sub

    Private Sub eleven30_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles eleven30.LostFocus
        If eleven30.Text = String.Empty Then
            deleteAppointment(MonthCalendar1.SelectionStart, 1130)
            eleven30.BackColor = SystemColors.Window
        Else
            saveAppointment(MonthCalendar1.SelectionStart, 1130, eleven30.Text)
            eleven30.BackColor = Color.Yellow
        End If
    End Sub

    Private Sub twelve_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles twelve.LostFocus
        If twelve.Text = String.Empty Then
            ' 1200 is noon. Keys stay on a 24-hour clock, so the next hour's slot uses 1300, even
            ' though its box is named one.
            deleteAppointment(MonthCalendar1.SelectionStart, 1200)
            twelve.BackColor = SystemColors.Window
        Else
            saveAppointment(MonthCalendar1.SelectionStart, 1200, twelve.Text)
            twelve.BackColor = Color.Yellow
        End If
    End Sub

    Private Sub twelve30_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles twelve30.LostFocus
        If twelve30.Text = String.Empty Then
            deleteAppointment(MonthCalendar1.SelectionStart, 1230)
            twelve30.BackColor = SystemColors.Window
        Else
            saveAppointment(MonthCalendar1.SelectionStart, 1230, twelve30.Text)
            twelve30.BackColor = Color.Yellow
        End If
    End Sub

    Private Sub one_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles one.LostFocus
        If one.Text = String.Empty Then
            ' 1300 means 13:00; a box called one stores and looks up key 1300, never 100.
            deleteAppointment(MonthCalendar1.SelectionStart, 1300)
            one.BackColor = SystemColors.Window
        Else
            saveAppointment(MonthCalendar1.SelectionStart, 1300, one.Text)
            one.BackColor = Color.Yellow
        End If
    End Sub

    Private Sub one30_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles one30.LostFocus
        If one30.Text = String.Empty Then
            deleteAppointment(MonthCalendar1.SelectionStart, 1330)
            one30.BackColor = SystemColors.Window
        Else
            saveAppointment(MonthCalendar1.SelectionStart, 1330, one30.Text)
            one30.BackColor = Color.Yellow
        End If
    End Sub

    Private Sub two_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles two.LostFocus
        If two.Text = String.Empty Then
            deleteAppointment(MonthCalendar1.SelectionStart, 1400)
            two.BackColor = SystemColors.Window
        Else
            saveAppointment(MonthCalendar1.SelectionStart, 1400, two.Text)
            two.BackColor = Color.Yellow
        End If
    End Sub

    Private Sub two30_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles two30.LostFocus
        If two30.Text = String.Empty Then
            deleteAppointment(MonthCalendar1.SelectionStart, 1430)
            two30.BackColor = SystemColors.Window
        Else
            saveAppointment(MonthCalendar1.SelectionStart, 1430, two30.Text)
            two30.BackColor = Color.Yellow
        End If
    End Sub

    Private Sub three_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles three.LostFocus
        If three.Text = String.Empty Then
            deleteAppointment(MonthCalendar1.SelectionStart, 1500)
            three.BackColor = SystemColors.Window
        Else
            saveAppointment(MonthCalendar1.SelectionStart, 1500, three.Text)
            three.BackColor = Color.Yellow
        End If
    End Sub

    Private Sub three30_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles three30.LostFocus
        If three30.Text = String.Empty Then
            deleteAppointment(MonthCalendar1.SelectionStart, 1530)
            three30.BackColor = SystemColors.Window
        Else
            saveAppointment(MonthCalendar1.SelectionStart, 1530, three30.Text)
            three30.BackColor = Color.Yellow
        End If
    End Sub

    Private Sub four_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles four.LostFocus
        If four.Text = String.Empty Then
            deleteAppointment(MonthCalendar1.SelectionStart, 1600)
            four.BackColor = SystemColors.Window
        Else
            saveAppointment(MonthCalendar1.SelectionStart, 1600, four.Text)
            four.BackColor = Color.Yellow
        End If
    End Sub

    Private Sub four30_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles four30.LostFocus
        If four30.Text = String.Empty Then
            deleteAppointment(MonthCalendar1.SelectionStart, 1630)
            four30.BackColor = SystemColors.Window
        Else
            saveAppointment(MonthCalendar1.SelectionStart, 1630, four30.Text)
            four30.BackColor = Color.Yellow
        End If
    End Sub

    Private Sub five_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles five.LostFocus
        If five.Text = String.Empty Then
            deleteAppointment(MonthCalendar1.SelectionStart, 1700)
            five.BackColor = SystemColors.Window
        Else
            saveAppointment(MonthCalendar1.SelectionStart, 1700, five.Text)
            five.BackColor = Color.Yellow
        End If
    End Sub

    Private Sub five30_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles five30.LostFocus
        If five30.Text = String.Empty Then
            deleteAppointment(MonthCalendar1.SelectionStart, 1730)
            five30.BackColor = SystemColors.Window
        Else
            saveAppointment(MonthCalendar1.SelectionStart, 1730, five30.Text)
            five30.BackColor = Color.Yellow
        End If
    End Sub

    Private Sub six_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles six.LostFocus
        If six.Text = String.Empty Then
            deleteAppointment(MonthCalendar1.SelectionStart, 1800)
            six.BackColor = SystemColors.Window
        Else
            saveAppointment(MonthCalendar1.SelectionStart, 1800, six.Text)
            six.BackColor = Color.Yellow
        End If
    End Sub

    Private Sub six30_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles six30.LostFocus
        If six30.Text = String.Empty Then
            deleteAppointment(MonthCalendar1.SelectionStart, 1830)
            six30.BackColor = SystemColors.Window
        Else
            saveAppointment(MonthCalendar1.SelectionStart, 1830, six30.Text)
            six30.BackColor = Color.Yellow
        End If
    End Sub

    Private Sub seven_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles seven.LostFocus
        If seven.Text = String.Empty Then
            deleteAppointment(MonthCalendar1.SelectionStart, 1900)
            seven.BackColor = SystemColors.Window
        Else
            saveAppointment(MonthCalendar1.SelectionStart, 1900, seven.Text)
            seven.BackColor = Color.Yellow
        End If
    End Sub

    Private Sub seven30_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles seven30.LostFocus
        If seven30.Text = String.Empty Then
            deleteAppointment(MonthCalendar1.SelectionStart, 1930)
            seven30.BackColor = SystemColors.Window
        Else
            saveAppointment(MonthCalendar1.SelectionStart, 1930, seven30.Text)
            seven30.BackColor = Color.Yellow
        End If
    End Sub

    Private Sub eightpm_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles eightpm.LostFocus
        If eightpm.Text = String.Empty Then
            ' The pm suffix only tells this box apart from the morning eight box; the value stored
            ' is key 2000.
            deleteAppointment(MonthCalendar1.SelectionStart, 2000)
            eightpm.BackColor = SystemColors.Window
        Else
            saveAppointment(MonthCalendar1.SelectionStart, 2000, eightpm.Text)
            eightpm.BackColor = Color.Yellow
        End If
    End Sub

    Private Sub eight30pm_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles eight30pm.LostFocus
        If eight30pm.Text = String.Empty Then
            deleteAppointment(MonthCalendar1.SelectionStart, 2030)
            eight30pm.BackColor = SystemColors.Window
        Else
            saveAppointment(MonthCalendar1.SelectionStart, 2030, eight30pm.Text)
            eight30pm.BackColor = Color.Yellow
        End If
    End Sub
    ''' <summary>
    ''' Inserts or updates the text of task slot Id for a date, with the same
    ''' look-up-then-INSERT-or-UPDATE steps as saveAppointment. A new row starts with tDone False,
    ''' and the UPDATE changes only tText, so an existing tick survives edits to the text.
    ''' </summary>
    Private Sub saveTask(ByVal Id As Integer, ByVal Task As String, ByVal tDate As Date)
        Dim cmd As OleDbCommand
        Dim dapTaskAdd As New OleDbDataAdapter
        Dim dasTaskAdd As New DataSet
        cmd = New OleDbCommand
        dasTaskAdd.Clear()
        dapTaskAdd.SelectCommand = New OleDbCommand( _
            "SELECT * FROM Tasks WHERE tDate = ? and tId = ?", cnn1)
        dapTaskAdd.SelectCommand.Parameters.Add("@tDate", OleDbType.Date)
        dapTaskAdd.SelectCommand.Parameters.Add("@tId", OleDbType.Integer)
        dapTaskAdd.SelectCommand.Parameters("@tDate").Value = tDate
        dapTaskAdd.SelectCommand.Parameters("@tId").Value = Id
        ' Fill opens and closes the connection on its own, as in saveAppointment.
        dapTaskAdd.Fill(dasTaskAdd, "Tasks")
        Try
            With cmd
                .Connection = cnn1
                ' No row for this date and slot selects INSERT; otherwise the existing row's text
                ' is updated.
                If dasTaskAdd.Tables("Tasks").Rows.Count < 1 Then
                    .CommandText = "INSERT INTO Tasks (tDate, tId, tText, tDone)VALUES (@tDate, @tId, @tText, @tDone)"
                    .Parameters.Add("@tDate", OleDbType.Date)
                    .Parameters.Add("@tId", OleDbType.Integer)
                    .Parameters.Add("@tText", OleDbType.LongVarWChar)
                    .Parameters.Add("@tDone", OleDbType.Boolean)

                    .Parameters("@tDate").Value = tDate
                    .Parameters("@tId").Value = Id
                    .Parameters("@tText").Value = Task
                    .Parameters("@tDone").Value = False
                Else
                    ' The placeholders run text, date, id, matching the order of the three Add
                    ' calls below.
                    .CommandText = "UPDATE Tasks SET tText = ? WHERE tdate = ? AND tId = ?"
                End If
                .Parameters.Add("@tText", OleDbType.LongVarWChar)
                .Parameters.Add("@tdate", OleDbType.Date)
                .Parameters.Add("@tId", OleDbType.Integer)

                .Parameters("@tText").Value = Task
                .Parameters("@tDate").Value = tDate
                .Parameters("@tId").Value = Id
            End With
        Catch ex As Exception
            MsgBox("Unable to  Pass Values" & ex.Message, MsgBoxStyle.Exclamation, "Error")
        Finally
            ' Ensures the connection is closed before the Open below, because opening an open
            ' connection throws.
            cnn1.Close()
        End Try
        Try
            cnn1.Open()
            ' A failed write only shows a message; the box keeps the text the user typed.
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("Unable to  save task " & ex.Message, MsgBoxStyle.Exclamation, "Error")
        Finally
            cnn1.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Removes the task row for a date and slot number. The done flag goes with it, since it is
    ''' stored in the same row.
    ''' </summary>
    Private Sub deleteTask(ByVal Id As Integer, ByVal tDate As Date)
        Dim cmd1 As New OleDbCommand
        Try
            With cmd1
                .Connection = cnn1
                ' The placeholder order is date then id, and the Add calls follow it because
                ' binding is positional.
                .CommandText = "DELETE FROM Tasks WHERE tdate = ? and tId = ?"
                .Parameters.Add("@tdate", OleDbType.Date)
                .Parameters.Add("@tId", OleDbType.Integer)
                .Parameters("@tdate").Value = tDate
                .Parameters("@tId").Value = Id
            End With
        Catch ex As Exception
            MsgBox("Unable to  Pass Values" & ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try
        Try
            ' This uses the same open, execute and close cycle as deleteAppointment; Finally
            ' leaves the shared connection closed for the next Fill.
            cnn1.Open()
            cmd1.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("Unable to  delete task" & ex.Message, MsgBoxStyle.Exclamation, "Error")
        Finally
            cnn1.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Clearing a task box unticks it, deletes its row and removes the strikeout. Because the text
    ''' is already empty, the untick's CheckedChanged handler returns without writing, so no status
    ''' update is sent for a row about to be deleted.
    ''' </summary>
    Private Sub task1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles task1.LostFocus
        If task1.Text = String.Empty Then
            done1.Checked = False
            deleteTask(1, MonthCalendar1.SelectionStart)
            task1.Font = New Font("Microsoft Sans Serif", 9, FontStyle.Regular, GraphicsUnit.Point)
        Else
            ' Non-empty text is saved on every focus loss, even when unchanged; this path never
            ' touches the done flag.
            saveTask(1, task1.Text, MonthCalendar1.SelectionStart)
        End If
    End Sub

    Private Sub task2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles task2.LostFocus
        If task2.Text = String.Empty Then
            done2.Checked = False
            deleteTask(2, MonthCalendar1.SelectionStart)
            task2.Font = New Font("Microsoft Sans Serif", 9, FontStyle.Regular, GraphicsUnit.Point)
        Else
            saveTask(2, task2.Text, MonthCalendar1.SelectionStart)
        End If
    End Sub

    Private Sub task3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles task3.LostFocus
        If task3.Text = String.Empty Then
            done3.Checked = False
            deleteTask(3, MonthCalendar1.SelectionStart)
            task3.Font = New Font("Microsoft Sans Serif", 9, FontStyle.Regular, GraphicsUnit.Point)
        Else
            saveTask(3, task3.Text, MonthCalendar1.SelectionStart)
        End If
    End Sub

    Private Sub task4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles task4.LostFocus
        If task4.Text = String.Empty Then
            ' Here the delete runs before the untick. The outcome matches the other task boxes,
            ' because the CheckedChanged handler exits on empty text either way.
            deleteTask(4, MonthCalendar1.SelectionStart)
            done4.Checked = False
            task4.Font = New Font("Microsoft Sans Serif", 9, FontStyle.Regular, GraphicsUnit.Point)
        Else
            saveTask(4, task4.Text, MonthCalendar1.SelectionStart)
        End If
    End Sub

    Private Sub task5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles task5.LostFocus
        If task5.Text = String.Empty Then
            done5.Checked = False
            deleteTask(5, MonthCalendar1.SelectionStart)
            task5.Font = New Font("Microsoft Sans Serif", 9, FontStyle.Regular, GraphicsUnit.Point)
        Else
            saveTask(5, task5.Text, MonthCalendar1.SelectionStart)
        End If
    End Sub

    ''' <summary>
    ''' Saves the tick for task 1 and shows it in the font. With no task text, nothing is written
    ''' and the font stays as it is, so a tick on an empty slot exists only on screen.
    ''' </summary>
    Private Sub done1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles done1.CheckedChanged
        If task1.Text = String.Empty Then
            Exit Sub
        Else
            updateTaskStatus(1, done1.Checked, MonthCalendar1.SelectionStart)
        End If
        If done1.Checked Then
            task1.Font = New Font("Microsoft Sans Serif", 9, FontStyle.Strikeout, GraphicsUnit.Point)
        Else
            task1.Font = New Font("Microsoft Sans Serif", 9, FontStyle.Regular, GraphicsUnit.Point)
        End If
    End Sub
    ''' <summary>
    ''' Writes only tDone for an existing task row. When no row matches the date and Id, the UPDATE
    ''' changes nothing and no row is created.
    ''' </summary>
    Private Sub updateTaskStatus(ByVal Id As Integer, ByVal status As Boolean, ByVal tdate As Date)
        Dim updCmd As New OleDbCommand
        Try
            With updCmd
                .Connection = cnn1
                ' The placeholder order is tDone, tdate, tId, and the three Add calls follow it
                ' because OleDb binds by position.
                .CommandText = "UPDATE Tasks SET tDone = ? WHERE tdate = ? AND tId = ?"
                .Parameters.Add("@tDone", OleDbType.Boolean)
                .Parameters.Add("@tdate", OleDbType.Date)
                .Parameters.Add("@tId", OleDbType.Integer)
                .Parameters("@tDone").Value = status
                .Parameters("@tDate").Value = tdate
                .Parameters("@tId").Value = Id
            End With
        Catch ex As Exception
            ' This shows a fixed text without the exception detail, unlike the execute failure
            ' below.
            MsgBox("error...", MsgBoxStyle.Exclamation, "Error")
        End Try
        Try
            ' The connection is opened only around this one statement and closed in Finally, which
            ' keeps it closed for the adapters' own Fill calls.
            cnn1.Open()
            updCmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("Unable to  update status" & ex.Message, MsgBoxStyle.Exclamation, "Error")
        Finally
            cnn1.Close()
        End Try
    End Sub
    ''' <summary>
    ''' The same rule as done1_CheckedChanged, for task slot 2.
    ''' </summary>
    Private Sub done2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles done2.CheckedChanged
        If task2.Text = String.Empty Then
            Exit Sub
        Else
            updateTaskStatus(2, done2.Checked, MonthCalendar1.SelectionStart)
        End If
        If done2.Checked Then
            task2.Font = New Font("Microsoft Sans Serif", 9, FontStyle.Strikeout, GraphicsUnit.Point)
        Else
            task2.Font = New Font("Microsoft Sans Serif", 9, FontStyle.Regular, GraphicsUnit.Point)
        End If
    End Sub

    ''' <summary>
    ''' The same rule as done1_CheckedChanged, for task slot 3.
    ''' </summary>
    Private Sub done3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles done3.CheckedChanged
        If task3.Text = String.Empty Then
            Exit Sub
        Else
            updateTaskStatus(3, done3.Checked, MonthCalendar1.SelectionStart)
        End If
        If done3.Checked Then
            task3.Font = New Font("Microsoft Sans Serif", 9, FontStyle.Strikeout, GraphicsUnit.Point)
        Else
            task3.Font = New Font("Microsoft Sans Serif", 9, FontStyle.Regular, GraphicsUnit.Point)
        End If
    End Sub

    ''' <summary>
    ''' The same rule as done1_CheckedChanged, for task slot 4.
    ''' </summary>
    Private Sub done4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles done4.CheckedChanged
        If task4.Text = String.Empty Then
            Exit Sub
        Else
            updateTaskStatus(4, done4.Checked, MonthCalendar1.SelectionStart)
        End If
        If done4.Checked Then
            task4.Font = New Font("Microsoft Sans Serif", 9, FontStyle.Strikeout, GraphicsUnit.Point)
        Else
            task4.Font = New Font("Microsoft Sans Serif", 9, FontStyle.Regular, GraphicsUnit.Point)
        End If
    End Sub

    ''' <summary>
    ''' The same rule as done1_CheckedChanged, for task slot 5.
    ''' </summary>
    Private Sub done5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles done5.CheckedChanged
        If task5.Text = String.Empty Then
            Exit Sub
        Else
            updateTaskStatus(5, done5.Checked, MonthCalendar1.SelectionStart)
        End If
        If done5.Checked Then
            task5.Font = New Font("Microsoft Sans Serif", 9, FontStyle.Strikeout, GraphicsUnit.Point)
        Else
            task5.Font = New Font("Microsoft Sans Serif", 9, FontStyle.Regular, GraphicsUnit.Point)
        End If
    End Sub

    ''' <summary>
    ''' Runs on every change of selection, including those made by ButtonPrev and ButtonNext.
    ''' Blanking first matters because the populate routines write only slots that have rows;
    ''' without it, a slot empty on the new day would keep the old day's text.
    ''' </summary>
    Private Sub MonthCalendar1_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateChanged
        LabelDate.Text = (MonthCalendar1.SelectionStart.ToLongDateString)
        Me.Cursor = Cursors.WaitCursor
        clearTextboxes()
        clearTasks()
        ' The cursor is reset before fillDataSet, which sets and clears its own wait cursor around
        ' the queries.
        Me.Cursor = Cursors.Default
        fillDataSet()
    End Sub

    ''' <summary>
    ''' Steps the selection back one day. Setting SelectionStart raises DateChanged, and that
    ''' handler does all the reloading.
    ''' </summary>
    Private Sub ButtonPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrev.Click
        Try
            MonthCalendar1.SelectionStart = DateAdd(DateInterval.Day, -1, MonthCalendar1.SelectionStart)
        Catch ex As Exception
            ' A step past the calendar's MinDate or MaxDate throws. The message is shown and the
            ' selection stays as it was.
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Steps forward one day, with the same DateChanged reload and out-of-range handling as
    ''' ButtonPrev.
    ''' </summary>
    Private Sub ButtonNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNext.Click
        Try
            MonthCalendar1.SelectionStart = DateAdd(DateInterval.Day, 1, MonthCalendar1.SelectionStart)
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        ' Each box's LostFocus handler does the saving, so no explicit save step is needed before
        ' closing.
        Me.Close()
    End Sub

    Private Sub ButtonReminder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonReminder.Click
        'Open the reminder form
        Dim frmReminder As New Reminder
        ' ShowDialog blocks this form until the Reminder form closes. A form shown modally is not
        ' disposed when it closes, so Dispose is called here.
        frmReminder.ShowDialog()
        frmReminder.Dispose()
    End Sub

End Class
