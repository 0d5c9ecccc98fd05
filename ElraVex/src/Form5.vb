''' <summary>
''' Shows a trial-period notice at startup. The load handler reads a date-bearing value from the
''' local machine registry, rebuilds a day/month/year string from it, and counts the days left in a
''' 30-day window. That count, kept in daysLeft, sets the label text and decides whether the later
''' button lets the user reach the splash and main window or only exits. The done flag makes any
''' later activation of this form end the application.
''' </summary>
Public Class Form5

    Private daysLeft As Integer
    Private done As Boolean

    Private Sub lblWebsite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblWebsite.Click
        System.Diagnostics.Process.Start("http://www.product-home.example") 'Nothing to do with the vehicle plus part but need to advertise my website
    End Sub

    Private Sub Form5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        done = False

        Dim key As Microsoft.Win32.RegistryKey
        Dim Value As Object

        key = Microsoft.Win32.Registry.LocalMachine
        ' The single-argument OpenSubKey opens the key read-only and returns Nothing when the key
        ' is absent.
        key = key.OpenSubKey("SOFTWARE\\DVP")

        If key Is Nothing Then
            MsgBox("System error... Program will be terminated. Please repair/re-install the program", 16, "Error")
            Application.Exit()
            Me.Close()
            Exit Sub
        End If

        Value = key.GetValue("NumTimes")
        If Value Is Nothing Then
            MsgBox("Internal error... Program will be terminated", 16, "error")
            Application.Exit()
            Me.Close()
            Exit Sub
        End If

        Try
            Dim theDate As Date
            Dim day1 As Date
            Dim dayInString, theDay As String
            Dim d As Integer, m As Integer, y As Integer

            dayInString = Convert.ToString(Value)
            ' The four removals drop characters 1, 4, 7 and 9 of the original, and the two inserts
            ' add slashes. For "ABCDEFGHIJKL" this gives "AC/DF/GIKL", so the fields come from
            ' original characters 0 and 2, then 3 and 5, then 6, 8, 10 and 11. Values shorter than
            ' twelve characters throw here and reach the Catch.
            dayInString = dayInString.Remove(9, 1)
            dayInString = dayInString.Remove(7, 1)
            dayInString = dayInString.Remove(4, 1)
            dayInString = dayInString.Remove(1, 1)
            dayInString = dayInString.Insert(4, "/")
            dayInString = dayInString.Insert(2, "/")

            d = CInt(dayInString.Substring(0, 2))
            m = CInt(dayInString.Substring(3, 2))
            y = CInt(dayInString.Substring(6, 4))

            ' DateSerial takes year, month and day in that order, so the first two-digit field is
            ' used as the month.
            theDate = DateSerial(y, d, m)

            day1 = Date.Today
            ' If 12 days have passed, daysLeft is 18. On day 30 or later it is 0 or less, and a
            ' future date gives more than 30.
            daysLeft = 30 - DateDiff(DateInterval.Day, theDate, day1)
        Catch ex As Exception
            MsgBox("Internal error  " & ex.Message, 64, "Error")
            Application.Exit()
            Exit Sub
        End Try

        ' Only 1 through 30 counts as an active trial. Anything else turns cmdRegLater into an
        ' exit button and hides Button1.
        If daysLeft > 0 And daysLeft < 31 Then
            Label1.Text = "You have " & CInt(daysLeft) & " more day(s) before you must register."
        Else
            cmdRegLater.Text = "Exit"
            Button1.Visible = False
            Label1.Text = "Your trial period for ElraVex has expired. Please register to continue using the program."
        End If
    End Sub

    Private Sub Form5_Activate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        If done = True Then Application.Exit()
    End Sub

    Private Sub cmdRegNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRegNow.Click
        Dim frm2 As New Upgrade
        frm2.ShowDialog()
    End Sub

    Private Sub cmdRegLater_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRegLater.Click
        done = True
        ' This repeats the load-time range check, so an expired trial only closes the form.
        If daysLeft > 0 And daysLeft < 31 Then
            Me.Visible = False
            main_window.upgrade = False
            Dim frm2 As New Startupsplash
            frm2.ShowDialog()
            Dim frm As New main_window
            main_window.upgrade = False
            frm.ShowDialog()
        Else
            Me.Close()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim n As Integer
        n = MessageBox.Show("This will open up a new window, do you want to continue?", "New Window", MessageBoxButtons.YesNo)

        ' MessageBox.Show returns a DialogResult, and its Yes shares the value 6 with
        ' MsgBoxResult.Yes, so the comparison holds.
        If n = MsgBoxResult.Yes Then
            System.Diagnostics.Process.Start("http://www.product-home.example/whyregister.php")
        End If
    End Sub
End Class
