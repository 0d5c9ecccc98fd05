' Collects a new customer and one vehicle on a form, checks the entries, and writes them to an
' Access database as two linked rows. The Load handler builds the connection from the path field.
' The Save handler validates the input, then calls addNewCustomer, which inserts the Customer row,
' reads the highest Customer ID back into custID and calls addAuto to insert the CustomerAuto row
' keyed by that ID. The single connection is opened and closed around each command, and saveFailed
' tells the Save handler whether to keep the form open. Four date pickers fill the optional date
' text boxes that addAuto converts.
Imports System.Data.OleDb

Partial Public Class CustomerUpdate

    ''' <summary>
    ''' Shared by both inserts and the ID lookup. The Load handler replaces it with one that points
    ''' at the database file, and it is never left open between commands.
    ''' </summary>
    Private dataConnection As New OleDbConnection
    ''' <summary>
    ''' Folder holding customer.mdb. The caller must set it before the form loads, since Load reads
    ''' it only once.
    ''' </summary>
    Friend path As String
    ''' <summary>
    ''' Key of the customer just inserted. addNewCustomer writes it and addAuto reads it as the
    ''' CustomerAuto CustomerID.
    ''' </summary>
    Private custID As Integer
    ''' <summary>
    ''' True only when the Customer insert itself throws.
    ''' </summary>
    Private saveFailed As Boolean

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Closes without saving only when the user answers Yes. Answering No leaves all typed values
    ''' in place.
    ''' </summary>
    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Dim Result As System.Windows.Forms.DialogResult
        Result = MsgBox("Customer record is not saved.  Are you sure to exit without saving? ", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Customer not saved")
        If Result = DialogResult.Yes Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Builds the connection string by appending the file name to path, so a path of C:\Shop gives
    ''' C:\Shop\customer.mdb. Creating the connection does not open the file, so a missing database
    ''' shows up later, when a command opens it.
    ''' </summary>
    Private Sub CustomerUpdate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim fullPath As String = path & "\customer.mdb"
            dataConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & fullPath & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
        Catch ex As Exception
            MsgBox("Error in connecting to database")
        End Try

    End Sub

    ''' <summary>
    ''' Required fields are checked in screen order, and only the first empty one gets the message
    ''' and focus, so each click shows at most one error. The test is against an empty string, so a
    ''' field holding only spaces passes.
    ''' </summary>
    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click

        If FirstName.Text = String.Empty Then
            MsgBox("First Name is a required field", vbOKOnly + vbInformation, "Input error")
            FirstName.Focus()
            Exit Sub
        End If

        If LastName.Text = String.Empty Then
            MsgBox("Last Name is a required field", vbOKOnly + vbInformation, "Input error")
            LastName.Focus()
            Exit Sub
        End If

        If Address.Text = String.Empty Then
            MsgBox("Street Address is a required field", vbOKOnly + vbInformation, "Input error")
            Address.Focus()
            Exit Sub
        End If

        If City.Text = String.Empty Then
            MsgBox("City is a required field", vbOKOnly + vbInformation, "Input error")
            City.Focus()
            Exit Sub
        End If

        If Province.Text = String.Empty Then
            MsgBox("Province is a required field", vbOKOnly + vbInformation, "Input error")
            Province.Focus()
            Exit Sub
        End If

        If AreaCode.Text = String.Empty Then
            MsgBox("Area Code is a required field", vbOKOnly + vbInformation, "Input error")
            AreaCode.Focus()
            Exit Sub
        End If

        If HomePhone.Text = String.Empty Then
            MsgBox("Home Phone is a required field", vbOKOnly + vbInformation, "Input error")
            HomePhone.Focus()
            Exit Sub
        End If

        If License.Text = String.Empty Then
            MsgBox("License Plate is a required field", vbOKOnly + vbInformation, "Input error")
            License.Focus()
            Exit Sub
        End If

        If Year.Text = String.Empty Then
            MsgBox("Year is a required field", vbOKOnly + vbInformation, "Input error")
            Year.Focus()
            Exit Sub
        End If

        If Make.Text = String.Empty Then
            MsgBox("Make is a required field", vbOKOnly + vbInformation, "Input error")
            Make.Focus()
            Exit Sub
        End If

        If Model.Text = String.Empty Then
            MsgBox("model is a required field", vbOKOnly + vbInformation, "Input error")
            Model.Focus()
            Exit Sub
        End If

        If Vin.Text = String.Empty Then
            MsgBox("VIN Number is a required field", vbOKOnly + vbInformation, "Input error")
            Vin.Focus()
            Exit Sub
        End If

        ' The four dates are optional. An empty box is allowed, but any text must parse as a date,
        ' and that check keeps the CDate calls in addAuto from throwing.
        If OilDue.Text <> String.Empty Then
            If Not IsDate(OilDue.Text) Then
                MsgBox("Oil change due date is invalid", vbOKOnly + vbInformation, "Input error")
                OilDue.Focus()
                Exit Sub
            End If
        End If

        If ServiceDue.Text <> String.Empty Then
            If Not IsDate(ServiceDue.Text) Then
                MsgBox("Service due date is invalid", vbOKOnly + vbInformation, "Input error")
                ServiceDue.Focus()
                Exit Sub
            End If
        End If

        If LastOil.Text <> String.Empty Then
            If Not IsDate(LastOil.Text) Then
                MsgBox("Last oil change date is invalid", vbOKOnly + vbInformation, "Input error")
                LastOil.Focus()
                Exit Sub
            End If
        End If

        If LastService.Text <> String.Empty Then
            If Not IsDate(LastService.Text) Then
                MsgBox("Last service date is invalid", vbOKOnly + vbInformation, "Input error")
                LastService.Focus()
                Exit Sub
            End If
        End If


        ' Reset here because the field keeps its value from an earlier failed attempt on the same
        ' form.
        saveFailed = False
        addNewCustomer()
        ' A failed customer insert keeps the form open with what was typed; errors in the later
        ' steps are reported by message box and the form closes.
        If Not saveFailed Then Me.Close()


    End Sub

    ''' <summary>
    ''' Inserts the Customer row, then looks up its ID and hands off to addAuto. An exception in the
    ''' insert sets saveFailed and returns before the vehicle is written.
    ''' </summary>
    Private Sub addNewCustomer()
        Dim cmd As New OleDbCommand
        Try
            With cmd
                .Connection = dataConnection
                .CommandText = "INSERT INTO Customer " & _
                    "(FirstName, LastName, StreetAddress, City, Province, " & _
                     "AreaCode, HomePhone, WorkPhone, CellPhone, EMail, Notes) " & _
                    "VALUES (@FirstName, @LastName, @StreetAddress, @City, @Province, " & _
                     "@AreaCode, @HomePhone, @WorkPhone, @CellPhone, @EMail, @Notes)"
                ' OleDb binds parameters by position, not by name, so these Add calls must stay in
                ' the same order as the placeholders in the VALUES list.
                .Parameters.Add("@FirstName", OleDbType.LongVarWChar)
                .Parameters.Add("@LastName", OleDbType.LongVarWChar)
                .Parameters.Add("@StreetAddress", OleDbType.LongVarWChar)
                .Parameters.Add("@City", OleDbType.LongVarWChar)
                .Parameters.Add("@Province", OleDbType.LongVarWChar)
                .Parameters.Add("@AreaCode", OleDbType.LongVarWChar)
                .Parameters.Add("@HomePhone", OleDbType.LongVarWChar)
                .Parameters.Add("@WorkPhone", OleDbType.LongVarWChar)
                .Parameters.Add("@CellPhone", OleDbType.LongVarWChar)
                .Parameters.Add("@EMail", OleDbType.LongVarWChar)
                .Parameters.Add("@Notes", OleDbType.LongVarWChar)
                ' Only first name and city are trimmed. Other values are stored exactly as typed,
                ' and empty optional fields such as WorkPhone go in as empty strings rather than
                ' nulls.
                .Parameters("@FirstName").Value = FirstName.Text.Trim
                .Parameters("@LastName").Value = LastName.Text
                .Parameters("@StreetAddress").Value = Address.Text
                .Parameters("@City").Value = City.Text.Trim
                .Parameters("@Province").Value = Province.Text
                .Parameters("@AreaCode").Value = AreaCode.Text
                .Parameters("@HomePhone").Value = HomePhone.Text
                .Parameters("@WorkPhone").Value = WorkPhone.Text
                .Parameters("@CellPhone").Value = CellPhone.Text
                .Parameters("@EMail").Value = EMail.Text
                .Parameters("@Notes").Value = Notes.Text
            End With
        Catch
            MsgBox("Error....")
        End Try

        Try
            dataConnection.Open()
            cmd.ExecuteNonQuery()
        Catch ex As System.Exception
            MsgBox(ex.ToString)
            saveFailed = True
            Exit Sub
        Finally
            ' The Finally block runs even after the Exit Sub above, so the connection is closed on
            ' both the success path and the failure path.
            dataConnection.Close()
        End Try

        Dim cmdID As New OleDbCommand
        Try
            With cmdID
                .CommandType = CommandType.Text
                .Connection = dataConnection
                ' The highest ID in the table is read back and used as the new customer's key for
                ' the vehicle row.
                .CommandText = "SELECT MAX(ID) FROM Customer"
            End With
            dataConnection.Open()
            ' ExecuteScalar returns an Object, and the assignment converts it to Integer. If this
            ' lookup throws, custID keeps its earlier value and addAuto still runs.
            custID = cmdID.ExecuteScalar
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            dataConnection.Close()
        End Try
        ' Reached only after the Customer insert succeeds, because that insert's failure path
        ' exits first.
        addAuto()
    End Sub


    ''' <summary>
    ''' Inserts one CustomerAuto row tied to custID and announces success by message box. Its
    ''' failures are shown to the user but do not set saveFailed.
    ''' </summary>
    Private Sub addAuto()
        Dim cmd As New OleDbCommand
        Try
            With cmd
                .Connection = dataConnection
                .CommandText = "INSERT INTO CustomerAuto " & _
                    "(CustomerID, VinNumber, LicensePlate, AutoYear, Make, Model, Colour, " & _
                     "Odometer, OilChangeDue, LastOilChange, ServiceDue, LastService, Notes) " & _
                    "VALUES (@CustomerID, @VinNumber, @LicensePlate, @AutoYear, @Make, @Model, @Colour, " & _
                     "@Odometer, @OilChangeDue, @LastOilChange, @ServiceDue, @LastService, @Notes)"
                ' The same positional rule applies here: the order of the Add calls must match the
                ' placeholder order. Year and odometer are stored as text, while the four dates
                ' use the Date type.
                .Parameters.Add("@CustomerID", OleDbType.Integer)
                .Parameters.Add("@VinNumber", OleDbType.LongVarWChar)
                .Parameters.Add("@LicensePlate", OleDbType.LongVarWChar)
                .Parameters.Add("@AutoYear", OleDbType.LongVarWChar)
                .Parameters.Add("@Make", OleDbType.LongVarWChar)
                .Parameters.Add("@Model", OleDbType.LongVarWChar)
                .Parameters.Add("@Colour", OleDbType.LongVarWChar)
                .Parameters.Add("@Odometer", OleDbType.LongVarWChar)
                .Parameters.Add("@OilChangeDue", OleDbType.Date)
                .Parameters.Add("@LastOilChange", OleDbType.Date)
                .Parameters.Add("@ServiceDue", OleDbType.Date)
                .Parameters.Add("@LastService", OleDbType.Date)
                .Parameters.Add("@Notes", OleDbType.LongVarWChar)
                .Parameters("@CustomerID").Value = custID
                .Parameters("@VinNumber").Value = Vin.Text
                .Parameters("@LicensePlate").Value = License.Text
                .Parameters("@AutoYear").Value = Year.Text.Trim
                .Parameters("@Make").Value = Make.Text
                .Parameters("@Model").Value = Model.Text
                .Parameters("@Colour").Value = Colour.Text
                .Parameters("@Odometer").Value = Odometer.Text
                ' Each date box maps on its own. An empty box becomes a database null, and any
                ' other text goes through CDate, which the Save handler's IsDate check has already
                ' cleared.
                If OilDue.Text = String.Empty Then
                    .Parameters("@OilChangeDue").Value = DBNull.Value
                Else
                    .Parameters("@OilChangeDue").Value = CDate(OilDue.Text)
                End If
                If LastOil.Text = String.Empty Then
                    .Parameters("@LastOilChange").Value = DBNull.Value
                Else
                    .Parameters("@LastOilChange").Value = CDate(LastOil.Text)
                End If
                If ServiceDue.Text = String.Empty Then
                    .Parameters("@ServiceDue").Value = DBNull.Value
                Else
                    .Parameters("@ServiceDue").Value = CDate(ServiceDue.Text)
                End If
                If LastService.Text = String.Empty Then
                    .Parameters("@LastService").Value = DBNull.Value
                Else
                    .Parameters("@LastService").Value = CDate(LastService.Text)
                End If
                ' Vehicle notes come from TextBox1, a separate box from the Notes field written to
                ' the Customer row.
                .Parameters("@Notes").Value = TextBox1.Text
            End With
        Catch
            MsgBox("Error.... Operation failed")
        End Try

        Try
            dataConnection.Open()
            cmd.ExecuteNonQuery()
            ' Shown only when ExecuteNonQuery returns without throwing, so the message confirms
            ' that both rows were written.
            MsgBox("Saved customer and auto details", vbOKOnly + vbInformation, "New Record")
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            dataConnection.Close()
        End Try


    End Sub

    Private Sub DateTimePicker1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        ' The picker value is written as short date text in the current culture. IsDate and
        ' CDate later parse it using the current culture's date order.
        OilDue.Text = Format(DateTimePicker1.Value, "d")
    End Sub

    ''' <summary>
    ''' Follows the oil-due picker's pattern: choosing a date overwrites any text typed in the
    ''' service-due box.
    ''' </summary>
    Private Sub DateTimePicker2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimePicker2.ValueChanged
        ServiceDue.Text = Format(DateTimePicker2.Value, "d")
    End Sub

    ''' <summary>
    ''' Fills the last-oil-change box in the same short date form, which addAuto converts with
    ''' CDate.
    ''' </summary>
    Private Sub DateTimePicker3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimePicker3.ValueChanged
        LastOil.Text = Format(DateTimePicker3.Value, "d")
    End Sub

    ''' <summary>
    ''' Fills the last-service box in the same short date form, which addAuto converts with CDate.
    ''' </summary>
    Private Sub DateTimePicker4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimePicker4.ValueChanged
        LastService.Text = Format(DateTimePicker4.Value, "d")
    End Sub
End Class
