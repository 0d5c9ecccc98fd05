' Lets a user add a vehicle for a customer or edit an existing one, storing it in the CustomerAuto
' table of Customer.mdb through OLE DB. On load the form builds its connection and, in edit mode,
' fills the text boxes from the row whose ID is autoID. Save validates the boxes, then calls
' addAutoRecord or updateAutoRecord depending on editFlag together with the form caption. Both
' writers open the shared connection only around their command and close it in Finally. Changes to
' the oil or service due boxes set dateChangeFlag, which makes an update also clear ReminderSent.
Imports System.Data.OleDb
Partial Public Class AddAuto

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Shared by Load and both writers; Load replaces it with one that carries the connection
    ''' string, and it is opened and closed around each command rather than held open.
    ''' </summary>
    Private dataConnection As New OleDbConnection
    ''' <summary>
    ''' Used only in edit mode to read the single CustomerAuto row for autoID; Fill opens and closes
    ''' the connection on its own when it is closed.
    ''' </summary>
    Private dap1 As New OleDbDataAdapter
    Private das1 As New DataSet
    ''' <summary>
    ''' newCustomerID, autoID and editFlag are read here but never assigned in this class, so they
    ''' must be set before the form loads; newCustomerID is the CustomerID written on insert, and
    ''' autoID is the row ID read and updated in edit mode.
    ''' </summary>
    Friend newCustomerID As Integer
    Friend autoID As Integer
    Friend editFlag As Boolean = False
    ''' <summary>
    ''' True once a due-date box changes after loading; it decides whether updateAutoRecord also
    ''' resets ReminderSent.
    ''' </summary>
    Private dateChangeFlag As Boolean = False
    ''' <summary>
    ''' Set by addAutoRecord so Save knows whether to close the form.
    ''' </summary>
    Private addFailed As Boolean = False

    ''' <summary>
    ''' Builds the connection, then in edit mode copies each column of the fetched row into its box,
    ''' turning DBNull into an empty string and showing dates as MM/dd/yyyy.
    ''' </summary>
    Private Sub AddAuto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            Dim accessPath As String = dataPath & "\Customer.mdb"

            dataConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & accessPath & ";Jet OLEDB:Database Password=DB_PASSWORD")
        Catch exc As Exception
            ' A failure here is only reported, and the form goes on with the connection it had
            ' before.
            MsgBox(exc.Message)
        End Try

        ' The flag and the caption must both agree before the row is loaded; Save applies the same
        ' pair of tests.
        If editFlag And Me.Text = "Edit Auto Record" Then
            Try
                dap1.SelectCommand = New OleDbCommand("SELECT * from CustomerAuto WHERE ID = ?", dataConnection)
                ' OleDb binds ? placeholders by position, so the name given here does not affect
                ' the query.
                dap1.SelectCommand.Parameters.Add("ID", autoID)

                ' If no row has this ID, Rows(0) below throws, the catch shows the generic error,
                ' and the boxes are left unfilled.
                dap1.Fill(das1, "CustomerAuto")

                If IsDBNull(das1.Tables("CustomerAuto").Rows(0).Item("LicensePlate")) Then
                    License.Text = ""
                Else
                    License.Text = das1.Tables("CustomerAuto").Rows(0).Item("LicensePlate")
                End If

                If IsDBNull(das1.Tables("CustomerAuto").Rows(0).Item("AutoYear")) Then
                    Year.Text = ""
                Else
                    Year.Text = das1.Tables("CustomerAuto").Rows(0).Item("AutoYear")
                End If

                If IsDBNull(das1.Tables("CustomerAuto").Rows(0).Item("Make")) Then
                    Make.Text = ""
                Else
                    Make.Text = das1.Tables("CustomerAuto").Rows(0).Item("Make")
                End If

                If IsDBNull(das1.Tables("CustomerAuto").Rows(0).Item("Model")) Then
                    Model.Text = ""
                Else
                    Model.Text = das1.Tables("CustomerAuto").Rows(0).Item("Model")
                End If

                If IsDBNull(das1.Tables("CustomerAuto").Rows(0).Item("Odometer")) Then
                    Odometer.Text = ""
                Else
                    Odometer.Text = das1.Tables("CustomerAuto").Rows(0).Item("Odometer")
                End If

                If IsDBNull(das1.Tables("CustomerAuto").Rows(0).Item("VinNumber")) Then
                    Vin.Text = ""
                Else
                    Vin.Text = das1.Tables("CustomerAuto").Rows(0).Item("VinNumber")
                End If


                If IsDBNull(das1.Tables("CustomerAuto").Rows(0).Item("OilChangeDue")) Then
                    OilDue.Text = ""
                Else
                    OilDue.Text = Format(das1.Tables("CustomerAuto").Rows(0).Item("OilChangeDue"), "MM/dd/yyyy")
                End If

                If IsDBNull(das1.Tables("CustomerAuto").Rows(0).Item("LastOilChange")) Then
                    LastOil.Text = ""
                Else
                    LastOil.Text = Format(das1.Tables("CustomerAuto").Rows(0).Item("LastOilChange"), "MM/dd/yyyy")
                End If

                If IsDBNull(das1.Tables("CustomerAuto").Rows(0).Item("ServiceDue")) Then
                    ServiceDue.Text = ""
                Else
                    ServiceDue.Text = Format(das1.Tables("CustomerAuto").Rows(0).Item("ServiceDue"), "MM/dd/yyyy")
                End If

                If IsDBNull(das1.Tables("CustomerAuto").Rows(0).Item("LastService")) Then
                    LastService.Text = ""
                Else
                    LastService.Text = Format(das1.Tables("CustomerAuto").Rows(0).Item("LastService"), "MM/dd/yyyy")
                End If

                If IsDBNull(das1.Tables("CustomerAuto").Rows(0).Item("Notes")) Then
                    Notes.Text = ""
                Else
                    Notes.Text = das1.Tables("CustomerAuto").Rows(0).Item("Notes")
                End If
            Catch exc As Exception
                MsgBox("Runtime error... operation failed", MsgBoxStyle.Exclamation, "Error")
            End Try

        End If
        ' Filling OilDue and ServiceDue above raised their TextChanged handlers, so the flag is
        ' cleared here so that it counts only edits made afterwards.
        dateChangeFlag = False
    End Sub

    ''' <summary>
    ''' Checks the required boxes in order and stops at the first failure, focusing that box; date
    ''' boxes may be empty but, if filled, must pass IsDate.
    ''' </summary>
    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        If License.Text = String.Empty Then
            MsgBox("License Plate is a required field", MsgBoxStyle.Information, "Input error")
            License.Focus()
            Exit Sub
        End If

        If Year.Text = String.Empty Then
            MsgBox("Year is a required field", MsgBoxStyle.Information, "Input error")
            Year.Focus()
            Exit Sub
        End If

        If Make.Text = String.Empty Then
            MsgBox("Make is a required field", MsgBoxStyle.Information, "Input error")
            Make.Focus()
            Exit Sub
        End If

        If Model.Text = String.Empty Then
            MsgBox("model is a required field", MsgBoxStyle.Information, "Input error")
            Model.Focus()
            Exit Sub
        End If

        If Vin.Text = String.Empty Then
            MsgBox("VIN Number is a required field", MsgBoxStyle.Information, "Input error")
            Vin.Focus()
            Exit Sub
        End If

        ' A VIN must be exactly 17 characters, so a 16-character entry is rejected here; its
        ' characters themselves are not checked.
        If Vin.Text.Length <> 17 Then
            MsgBox("Invalid VIN Number", MsgBoxStyle.Information, "Input error")
            Exit Sub
        End If

        ' An empty date box is allowed and is later stored as DBNull.
        If OilDue.Text <> String.Empty Then
            If Not IsDate(OilDue.Text) Then
                MsgBox("Oil change due date is invalid", MsgBoxStyle.Information, "Input error")
                OilDue.Focus()
                Exit Sub
            End If
        End If

        If ServiceDue.Text <> String.Empty Then
            If Not IsDate(ServiceDue.Text) Then
                MsgBox("Service due date is invalid", MsgBoxStyle.Information, "Input error")
                ServiceDue.Focus()
                Exit Sub
            End If
        End If

        If LastOil.Text <> String.Empty Then
            If Not IsDate(LastOil.Text) Then
                MsgBox("Last oil change date is invalid", MsgBoxStyle.Information, "Input error")
                LastOil.Focus()
                Exit Sub
            End If
        End If

        If LastService.Text <> String.Empty Then
            If Not IsDate(LastService.Text) Then
                MsgBox("Last service date is invalid", MsgBoxStyle.Information, "Input error")
                LastService.Focus()
                Exit Sub
            End If
        End If

        ' After a successful insert the form closes; after an update it stays open.
        If Not editFlag And Me.Text = "Add Auto Record" Then
            addAutoRecord()
            If Not addFailed Then Me.Close()
        ElseIf editFlag And Me.Text = "Edit Auto Record" Then
            updateAutoRecord()
        End If
    End Sub

    ''' <summary>
    ''' Builds a parameterized INSERT from the boxes and runs it, setting addFailed according to
    ''' whether opening or executing threw.
    ''' </summary>
    Private Sub addAutoRecord()
        Dim scmd1 As New OleDbCommand

        Try
            With scmd1
                .Connection = dataConnection
                .CommandText = "INSERT INTO CustomerAuto " & _
                    "(CustomerID, VinNumber, LicensePlate, AutoYear, Make, Model, Colour, Odometer, OilChangeDue, LastOilChange, ServiceDue, LastService, Notes) " & _
                    "VALUES (@CustomerID, @VinNumber, @LicensePlate, @AutoYear, @Make, @Model, @Colour, @Odometer, @OilChangeDue, @LastOilChange, @ServiceDue, @LastService, @Notes)"

                ' OleDb ignores the @ names when binding and uses the order of the Parameters
                ' collection, so this order must follow the column list in the VALUES clause.
                .Parameters.Add("@CustomerID", OleDbType.Integer)
                .Parameters.Add("@VinNumber", OleDbType.VarWChar)
                .Parameters.Add("@LicensePlate", OleDbType.VarWChar)
                .Parameters.Add("@AutoYear", OleDbType.VarWChar)
                .Parameters.Add("@Make", OleDbType.VarWChar)
                .Parameters.Add("@Model", OleDbType.VarWChar)
                .Parameters.Add("@Colour", OleDbType.VarWChar)
                .Parameters.Add("@Odometer", OleDbType.VarWChar)
                .Parameters.Add("@OilChangeDue", OleDbType.Date)
                .Parameters.Add("@LastOilChange", OleDbType.Date)
                .Parameters.Add("@ServiceDue", OleDbType.Date)
                .Parameters.Add("@LastService", OleDbType.Date)
                .Parameters.Add("@Notes", OleDbType.VarWChar)

                ' Colour, Odometer and Notes are not validated and are stored as typed, including
                ' empty strings.
                .Parameters("@CustomerID").Value = newCustomerID
                .Parameters("@VinNumber").Value = Vin.Text
                .Parameters("@LicensePlate").Value = License.Text
                ' Year is trimmed, so " 2004 " is stored as "2004".
                .Parameters("@AutoYear").Value = Year.Text.Trim
                .Parameters("@Make").Value = Make.Text
                .Parameters("@Model").Value = Model.Text
                .Parameters("@Colour").Value = Colour.Text
                .Parameters("@Odometer").Value = Odometer.Text


                ' Empty dates become DBNull; non-empty ones have already passed IsDate in Save, so
                ' CDate reads them the same way.
                If OilDue.Text = String.Empty Then
                    .Parameters("@OilChangeDue").Value = System.DBNull.Value
                Else
                    .Parameters("@OilChangeDue").Value = CDate(OilDue.Text)
                End If

                If LastOil.Text = String.Empty Then
                    .Parameters("@LastOilChange").Value = System.DBNull.Value
                Else
                    .Parameters("@LastOilChange").Value = CDate(LastOil.Text)
                End If

                If ServiceDue.Text = String.Empty Then
                    .Parameters("@ServiceDue").Value = System.DBNull.Value
                Else
                    .Parameters("@ServiceDue").Value = CDate(ServiceDue.Text)
                End If

                If LastService.Text = String.Empty Then
                    .Parameters("@LastService").Value = System.DBNull.Value
                Else
                    .Parameters("@LastService").Value = CDate(LastService.Text)
                End If

                .Parameters("@Notes").Value = Notes.Text

            End With
        Catch
            MsgBox("Error in saving Vehicle details", MsgBoxStyle.Information, "New Record")
        End Try

        ' The insert is attempted apart from the preparation; any error from opening or executing
        ' sets addFailed and keeps the form open.
        Try
            dataConnection.Open()
            scmd1.ExecuteNonQuery()
            addFailed = False
            MsgBox("Saved new auto record", MsgBoxStyle.Information, "New Record")
        Catch exc As Exception
            addFailed = True
            MsgBox(exc.Message)
        Finally
            dataConnection.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Writes every editable box back to the row with ID autoID, then, if a due date changed, runs
    ''' a second command that clears ReminderSent.
    ''' </summary>
    Private Sub updateAutoRecord()
        Dim scmd1 As New OleDbCommand

        Try
            With scmd1
                .Connection = dataConnection
                .CommandText = "UPDATE CustomerAuto SET VinNumber = ?, LicensePlate = ?, AutoYear = ?, " & _
                    "Make = ?, Model = ?, Colour = ?, Odometer = ?, OilChangeDue = ?, LastOilChange = ?, " & _
                    "ServiceDue = ?, LastService = ?, Notes = ? " & _
                    "WHERE ID = ?"

                ' The ? placeholders are positional, so parameters are added in SET order with ID
                ' last to match the WHERE clause.
                .Parameters.Add("@VinNumber", OleDbType.VarWChar)
                .Parameters.Add("@LicensePlate", OleDbType.VarWChar)
                .Parameters.Add("@AutoYear", OleDbType.VarWChar)
                .Parameters.Add("@Make", OleDbType.VarWChar)
                .Parameters.Add("@Model", OleDbType.VarWChar)
                .Parameters.Add("@Colour", OleDbType.VarWChar)
                .Parameters.Add("@Odometer", OleDbType.VarWChar)
                .Parameters.Add("@OilChangeDue", OleDbType.Date)
                .Parameters.Add("@LastOilChange", OleDbType.Date)
                .Parameters.Add("@ServiceDue", OleDbType.Date)
                .Parameters.Add("@LastService", OleDbType.Date)
                .Parameters.Add("@Notes", OleDbType.VarWChar)
                .Parameters.Add("@ID", OleDbType.Integer)


                .Parameters("@VinNumber").Value = Vin.Text
                .Parameters("@LicensePlate").Value = License.Text
                .Parameters("@AutoYear").Value = Year.Text.Trim
                .Parameters("@Make").Value = Make.Text
                .Parameters("@Model").Value = Model.Text
                .Parameters("@Colour").Value = Colour.Text
                .Parameters("@Odometer").Value = Odometer.Text

                If OilDue.Text = String.Empty Then
                    .Parameters("@OilChangeDue").Value = System.DBNull.Value
                Else
                    .Parameters("@OilChangeDue").Value = CDate(OilDue.Text)
                End If

                If LastOil.Text = String.Empty Then
                    .Parameters("@LastOilChange").Value = System.DBNull.Value
                Else
                    .Parameters("@LastOilChange").Value = CDate(LastOil.Text)
                End If

                If ServiceDue.Text = String.Empty Then
                    .Parameters("@ServiceDue").Value = System.DBNull.Value
                Else
                    .Parameters("@ServiceDue").Value = CDate(ServiceDue.Text)
                End If

                If LastService.Text = String.Empty Then
                    .Parameters("@LastService").Value = System.DBNull.Value
                Else
                    .Parameters("@LastService").Value = CDate(LastService.Text)
                End If

                .Parameters("@Notes").Value = Notes.Text
                ' autoID is the same ID that Load used to read the row.
                .Parameters("@ID").Value = autoID
            End With
        Catch
            MsgBox("Error....")
        End Try

        Try
            dataConnection.Open()
            scmd1.ExecuteNonQuery()
            MsgBox("Updated auto record", MsgBoxStyle.Information, "Edit Record")
        Catch exc As Exception
            MsgBox(exc.Message)
            ' A failed update returns before the reminder reset, so ReminderSent is cleared only
            ' after the new dates are saved.
            Exit Sub
        Finally
            dataConnection.Close()
        End Try

        ' For example, picking a new oil change due date sets dateChangeFlag through
        ' OilDue_TextChanged, so this row's ReminderSent becomes False; changing only LastOil or
        ' LastService leaves it untouched.
        If dateChangeFlag Then
            Try
                Dim cmd5 As New OleDbCommand

                With cmd5
                    .Connection = dataConnection
                    .CommandText = "Update CustomerAuto SET ReminderSent = ? WHERE ID = ?"
                    .Parameters.Add("@ReminderSent", OleDbType.Boolean)
                    .Parameters.Add("@ID", OleDbType.Integer)
                    .Parameters("@ReminderSent").Value = False
                    .Parameters("@ID").Value = autoID
                End With

                ' Opened again because the update's Finally has already closed it.
                dataConnection.Open()
                cmd5.ExecuteNonQuery()
            Catch exc As Exception
                MsgBox(exc.Message)
            Finally
                dataConnection.Close()
            End Try
        End If

    End Sub


    ''' <summary>
    ''' Closes without writing; nothing is saved unless Save reached one of the writers.
    ''' </summary>
    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The picker writes the current culture's short date into the box, which is what IsDate and
    ''' CDate read back on save.
    ''' </summary>
    Private Sub DateTimePicker1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        OilDue.Text = Format(DateTimePicker1.Value, "d")
    End Sub

    ''' <summary>
    ''' Writes the short date into ServiceDue, which in turn sets dateChangeFlag through
    ''' ServiceDue_TextChanged.
    ''' </summary>
    Private Sub DateTimePicker2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimePicker2.ValueChanged
        ServiceDue.Text = Format(DateTimePicker2.Value, "d")
    End Sub

    ''' <summary>
    ''' Fills LastOil; that box has no TextChanged handler here, so it does not affect
    ''' dateChangeFlag.
    ''' </summary>
    Private Sub DateTimePicker3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimePicker3.ValueChanged
        LastOil.Text = Format(DateTimePicker3.Value, "d")
    End Sub

    ''' <summary>
    ''' Fills LastService, which likewise leaves dateChangeFlag unchanged.
    ''' </summary>
    Private Sub DateTimePicker4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimePicker4.ValueChanged
        LastService.Text = Format(DateTimePicker4.Value, "d")
    End Sub

    ''' <summary>
    ''' Any text change, typed or from the picker, marks a due date as changed; Load clears the flag
    ''' after it fills this box.
    ''' </summary>
    Private Sub OilDue_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OilDue.TextChanged
        dateChangeFlag = True
    End Sub

    ''' <summary>
    ''' Same rule as OilDue: a typed or picked service due date marks the record for a ReminderSent
    ''' reset on update.
    ''' </summary>
    Private Sub ServiceDue_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ServiceDue.TextChanged
        dateChangeFlag = True
    End Sub
End Class
