Imports System.Drawing
Imports System.Linq
Imports System.Reflection
Imports ElraVex

Public Class AppointmentTests

    ' Appointments > Appointments and To Do lists, then a click on a day of the calendar: the
    ' selection moves, then DateSelected is raised.
    Private Shared Function OpenDay(ByVal w As main_window, ByVal day As Date) As Appointment
        w.MenuAppTodo.PerformClick()
        ' Single fails the test if the menu opened no Appointment window or more than one.
        Dim a = Application.OpenForms.OfType(Of Appointment)().Single()
        a.MonthCalendar1.SetDate(day)
        ' SetDate moves the selection but does not raise DateSelected, which only a mouse
        ' selection raises; OnDateSelected is protected, so reflection calls it to act as the
        ' click.
        GetType(MonthCalendar).GetMethod("OnDateSelected", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(a.MonthCalendar1, {New DateRangeEventArgs(day, day)})
        Return a
    End Function

    ' The user leaves a box by moving the focus to another one.
    Private Shared Sub TypeAndLeave(ByVal box As TextBox, ByVal text As String, ByVal nextBox As Control)
        box.Focus()
        box.Text = text
        ' Focus moves away only after the text is set, so the box's leave handling sees the new
        ' text.
        nextBox.Focus()
        Ui.Pump(100)
    End Sub

    ' The day chosen on the calendar keeps what is typed in its slots and task boxes; Next Day
    ' shows an empty day and Prev. Day brings the first one back. The toolbar button then brings
    ' the same window to the front.
    <Fact>
    Public Sub KeepTheDiaryOfADay()
        Ui.Run(Sub()
                   Dim w = Ui.MainWindow()
                   Dim a = OpenDay(w, #3/2/2026#)
                   TypeAndLeave(a.two30, "Test drive, Mr Ortiz", a.task1)
                   TypeAndLeave(a.task1, "Order winter tyres", a.task2)
                   a.done1.Checked = True
                   ' The slot's text is looked up with the day written as text at midnight and
                   ' with two30 as aptime 1430.
                   Assert.Equal("Test drive, Mr Ortiz", Ui.Rows("appointment.mdb", "SELECT apmessage FROM Appointments WHERE apdate = '2026-03-02 00:00:00' AND aptime = 1430").Rows(0)(0))
                   Dim task = Ui.Rows("appointment.mdb", "SELECT tText, tDone FROM Tasks WHERE tDate = '2026-03-02 00:00:00' AND tId = 1").Rows(0)
                   Assert.Equal("Order winter tyres", task(0))
                   ' CBool is needed because the flag comes back as the stored 1 rather than True.
                   Assert.True(CBool(task(1)))

                   ' Next Day moves from 2 March to 3 March, and Prev. Day moves back to 2 March.
                   ' The empty boxes show that the form reloads the day rather than keeping the
                   ' old text.
                   a.ButtonNext.PerformClick()
                   Assert.Equal("", a.two30.Text)
                   Assert.Equal("", a.task1.Text)
                   a.ButtonPrev.PerformClick()
                   Assert.Equal(#3/2/2026#.ToLongDateString, a.LabelDate.Text)
                   Assert.Equal("Test drive, Mr Ortiz", a.two30.Text)
                   ' A filled slot is painted yellow, and a ticked task is struck out, after the
                   ' day is reloaded from the database.
                   Assert.Equal(Color.Yellow, a.two30.BackColor)
                   Assert.True(a.done1.Checked)
                   Assert.True(a.task1.Font.Strikeout)

                   w.ButtonAppointments.PerformClick()
                   ' Same, not just one open window: the toolbar button must reuse the existing
                   ' form rather than close it and open another.
                   Assert.Same(a, Application.OpenForms.OfType(Of Appointment)().Single())
               End Sub)
    End Sub

    <Fact>
    Public Sub AnEmptiedSlotOrTaskDeletesItsRow()
        Ui.Run(Sub()
                   Dim a = OpenDay(Ui.MainWindow(), #3/9/2026#)
                   TypeAndLeave(a.nine, "Insurance call", a.task3)
                   TypeAndLeave(a.task3, "Wash the demo car", a.task4)
                   ' Clearing a box and leaving it must remove its row, not store an empty
                   ' message.
                   TypeAndLeave(a.nine, "", a.task3)
                   TypeAndLeave(a.task3, "", a.task4)
                   Assert.Equal(0, Ui.Rows("appointment.mdb", "SELECT * FROM Appointments WHERE apdate = '2026-03-09 00:00:00'").Rows.Count)
                   Assert.Equal(0, Ui.Rows("appointment.mdb", "SELECT * FROM Tasks WHERE tDate = '2026-03-09 00:00:00'").Rows.Count)
                   ' The slot goes back to the plain window colour once it is empty.
                   Assert.Equal(SystemColors.Window, a.nine.BackColor)
                   Assert.Empty(Ui.Messages)
               End Sub)
    End Sub

    ' Appointments > Set Reminder Messages: a reminder for a date and time, not yet shown.
    <Fact>
    Public Sub SetAReminder()
        Ui.Run(Sub()
                   Dim w = Ui.MainWindow()
                   Ui.OnDialog(Sub(f)
                                   ' This implicit cast fails if the form that comes up is not a
                                   ' Reminder.
                                   Dim r As Reminder = f
                                   r.rDate.Value = #3/16/2026#
                                   ' The time picker is given the full date and time, and the
                                   ' stored rTime is expected back with the same date.
                                   r.rTime.Value = #3/16/2026 2:30:00 PM#
                                   r.rMessage.Text = "Call Mrs Lee about the Civic"
                                   r.ButtonSave.PerformClick()
                                   r.Close()
                               End Sub)
                   w.Menureminder.PerformClick()
                   Dim row = Ui.Rows("appointment.mdb", "SELECT rDate, rTime, rFlag FROM Reminders WHERE rMessage = 'Call Mrs Lee about the Civic'").Rows.Cast(Of DataRow).Single()
                   Assert.Equal(#3/16/2026#, CDate(row(0)))
                   Assert.Equal(#3/16/2026 2:30:00 PM#, CDate(row(1)))
                   Assert.False(CBool(row(2)))
               End Sub)
    End Sub

    ' Timer2 shows the reminders of today whose time has come, until they are dismissed.
    <Fact>
    Public Sub ADueReminderPopsUpUntilDismissed()
        Ui.Run(Sub()
                   ' rDate gets midnight of the day, rTime the full moment, both in the text form
                   ' the queries compare against, and rFlag starts at 0.
                   Dim add = Sub(day As Date, message As String)
                                 Ui.Rows("appointment.mdb", "INSERT INTO Reminders (rDate, rTime, rMessage, rFlag) VALUES (?, ?, ?, 0)",
                                         day.Date.ToString("yyyy-MM-dd HH:mm:ss"), day.ToString("yyyy-MM-dd HH:mm:ss"), message)
                             End Sub
                   Dim mine = {"Due: pay the auction invoice", "Later today: close the till", "Yesterday: old news"}
                   add(Date.Today, mine(0))
                   ' Today at 23:59:59 is today's date but not yet due, so it must not appear.
                   add(Date.Today.AddDays(1).AddSeconds(-1), mine(1))
                   ' Yesterday at midnight has its time passed, but the date is not today, so it
                   ' must not appear either.
                   add(Date.Today.AddDays(-1), mine(2))
                   Dim w = Ui.MainWindow()
                   ' Only windows showing these three messages count, so reminders from other rows
                   ' do not disturb the checks.
                   Dim shown = Function() Application.OpenForms.OfType(Of ReminderDisplay)().Where(Function(d) mine.Contains(d.Message.Text)).ToList()
                   w.Timer2.Interval = 300
                   ' 450 is more than one 300 interval, so Timer2 has ticked at least once.
                   Ui.Pump(450)
                   Dim display = shown().Single()
                   Assert.Equal(mine(0), display.Message.Text)
                   ' The label shows today's date, for example 2 March 2026 as "Date: Mar 02,
                   ' 2026".
                   Assert.Equal("Date: " & Format(Date.Today, "MMM dd, yyyy"), display.LabelDate.Text)

                   display.ButtonDismiss.PerformClick()
                   ' 700 spans two more ticks; the reminder must stay closed, and its rFlag must
                   ' be set to 1.
                   Ui.Pump(700)
                   Assert.Empty(shown())
                   Assert.True(CBool(Ui.Rows("appointment.mdb", "SELECT rFlag FROM Reminders WHERE rMessage = 'Due: pay the auction invoice'").Rows(0)(0)))
               End Sub)
    End Sub
End Class
