Imports System.Data.OleDb

''' <summary>
''' Start-up module: reads the data folder from path.txt beside the program, then runs the
''' Customer Manager's main window.
''' </summary>
Module Module1
    Public dataPath As String

    ''' <summary>
    ''' The customer vehicles whose oil change or service falls due from today to 7 days ahead and
    ''' whose reminder has not gone out; its values come from dueParameters.
    ''' </summary>
    Friend Const dueAutos As String = "ReminderSent = ? AND ((OilChangeDue >= ? AND OilChangeDue < ?) OR (ServiceDue >= ? AND ServiceDue < ?))"

    <STAThread()> _
    Public Sub Main()
        Dim reader As System.IO.StreamReader
        Try
            reader = New System.IO.StreamReader(Application.StartupPath & "\path.txt")
            dataPath = reader.ReadLine
            reader.Close()
        Catch
            MsgBox("Error: Cannot read path", MsgBoxStyle.Exclamation + vbOKOnly, "Error")
        End Try
        Application.Run(New CustomerManager)
    End Sub

    Friend Sub dueParameters(ByVal cmd As OleDbCommand)
        cmd.Parameters.Add("@ReminderSent", OleDbType.Boolean).Value = False
        cmd.Parameters.Add("@OilChangeDueFrom", OleDbType.Date).Value = Date.Today
        cmd.Parameters.Add("@OilChangeDueTo", OleDbType.Date).Value = Date.Today.AddDays(8)
        cmd.Parameters.Add("@ServiceDueFrom", OleDbType.Date).Value = Date.Today
        cmd.Parameters.Add("@ServiceDueTo", OleDbType.Date).Value = Date.Today.AddDays(8)
    End Sub

    ''' <summary>The number of vehicles in dueAutos, for ServiceDialog at start.</summary>
    Friend Function dueServiceCount() As Integer
        Dim cnn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dataPath & "\Customer.mdb")
        Dim cmd As New OleDbCommand("SELECT COUNT(*) FROM CustomerAuto WHERE " & dueAutos, cnn)
        dueParameters(cmd)
        cnn.Open()
        dueServiceCount = CInt(cmd.ExecuteScalar())
        cnn.Close()
    End Function
End Module
