' Records a vehicle taken into stock as a row in the Garage table through the OleDb connection
' cnn1, which the caller must supply ready to open because this form never sets its connection
' string. The caller also sets InvDate and currCarID before showing the form: Load displays the
' date, and both buttons write the date and the car ID into the row. Save checks that name and
' address are filled, inserts a row with the typed person details, and closes only on success.
' Cancel, once confirmed, still inserts a row built from the vehicle fields with "NA" for the
' person details and notes, then closes whatever the outcome.
Imports System.Data.OleDb
Partial Public Class GarageAdd
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opened and closed around each single insert, so it is not left open between clicks. The
    ''' Finally blocks close it on both success and failure.
    ''' </summary>
    Friend cnn1 As New OleDbConnection

    ''' <summary>
    ''' Date the vehicle entered stock. It is shown on load and stored as DateIntoStock by both
    ''' buttons.
    ''' </summary>
    Friend InvDate As Date
    ''' <summary>
    ''' Value written to the CarID column of every row this form inserts.
    ''' </summary>
    Friend currCarID As Integer

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub GarageAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Gives the full month name, a two-digit day and a four-digit year, so the fifth of a
        ' month shows as 05. An InvDate the caller never set shows Date's minimum value.
        labelInvDate.Text = InvDate.ToString("MMMM dd, yyyy")
        textName.Focus()
    End Sub

    Private Sub buttonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonSave.Click
        ' Each check runs even if an earlier one failed, so every problem is reported in one
        ' message.
        Dim bInputOK As Boolean = True
        Dim strInputErrMessage As String = "The Following Input Errors Occurred" & Environment.NewLine

        'check that input data is valid
        Try
            ' Only an exactly empty box fails; text made only of spaces passes. Inside the Catch,
            ' Err.Description holds this exception's message.
            If String.Equals(textName.Text, "") Then Throw New Exception("Please Enter Name")
        Catch objException As Exception
            ' With both boxes empty, the message reads as the header, a blank line, then "Please
            ' Enter Name" and "Please Enter Address" on their own lines.
            strInputErrMessage = strInputErrMessage & Environment.NewLine & Err.Description
            bInputOK = False
        End Try
        Try
            If String.Equals(textAddress.Text, "") Then Throw New Exception("Please Enter Address")
        Catch objException As Exception
            strInputErrMessage = strInputErrMessage & Environment.NewLine & Err.Description
            bInputOK = False
        End Try

        If bInputOK = True Then
            'if performing car sale, save used car info in garage table adn close this form
            Dim sqlCmd As New OleDbCommand

        Try
            With sqlCmd
                .Connection = cnn1
                ' OleDb binds parameters by position, not by the @ names, so the Add calls below
                ' must stay in the same order as this VALUES list.
                .CommandText = "INSERT INTO Garage (CarID, PName, PAddress, StockNumber, aYear, Make, Model, Odometer, VIN, Colour, Resale, DateIntoStock, Notes) VALUES (@CarID, @PName, @PAddress, @StockNumber, @aYear, @Make, @Model, @Odometer, @VIN, @Colour, @Resale, @DateIntoStock, @Notes)"

                'Add parameters to Command object
                .Parameters.Add("@CarID", OleDbType.Integer)
                .Parameters.Add("@PName", OleDbType.VarWChar)
                .Parameters.Add("@PAddress", OleDbType.VarWChar)
                .Parameters.Add("@StockNumber", OleDbType.VarWChar)
                .Parameters.Add("@aYear", OleDbType.SmallInt)
                .Parameters.Add("@Make", OleDbType.VarWChar)
                .Parameters.Add("@Model", OleDbType.VarWChar)
                .Parameters.Add("@Odometer", OleDbType.Integer)
                .Parameters.Add("@VIN", OleDbType.VarWChar)
                .Parameters.Add("@Colour", OleDbType.VarWChar)
                .Parameters.Add("@Resale", OleDbType.Boolean)
                .Parameters.Add("@DateIntoStock", OleDbType.Date)
                .Parameters.Add("@Notes", OleDbType.VarWChar)

                .Parameters("@CarID").Value = currCarID
                .Parameters("@PName").Value = textName.Text
                .Parameters("@PAddress").Value = textAddress.Text
                .Parameters("@StockNumber").Value = Stock.Text
                ' The text is converted to the parameter's numeric type only when the command
                ' runs. A non-numeric year or odometer therefore surfaces as the save error below
                ' rather than here.
                .Parameters("@aYear").Value = Year.Text
                .Parameters("@Make").Value = Make.Text
                .Parameters("@Model").Value = Model.Text
                .Parameters("@Odometer").Value = Odometer.Text
                .Parameters("@VIN").Value = VIN.Text
                .Parameters("@Colour").Value = Colour.Text
                If Resale.Checked = True Then
                    .Parameters("@Resale").Value = True
                Else : .Parameters("@Resale").Value = False
                End If
                .Parameters("@DateIntoStock").Value = InvDate
                .Parameters("@Notes").Value = Notes.Text
            End With
        Catch
            MsgBox("Error")
        End Try


        Try
            cnn1.Open()
            sqlCmd.ExecuteNonQuery()
        Catch objException As Exception
            MsgBox("Error Saving To Garage Database", MsgBoxStyle.Exclamation, "Error")
            Return
        Finally
            cnn1.Close()
        End Try
            ' The form closes only after a successful insert; on failure it stays open with the
            ' typed data after the message box.
            Me.Close()
        Else
            ' Nothing is written, and the form stays open so the entries can be corrected.
            MsgBox(strInputErrMessage, MsgBoxStyle.Exclamation, "Input Errors")
        End If
    End Sub

    Private Sub buttonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonCancel.Click
        Dim intMsgBoxResult As Integer
        ' Any answer other than Yes leaves the form open with nothing saved.
        intMsgBoxResult = MsgBox("Are you sure you don't want to enter the used car information?", MsgBoxStyle.YesNo, "Error")
        If intMsgBoxResult = MsgBoxResult.Yes Then
            'if performing car sale, save used car info in garage table adn close this form
            Dim sqlCmd As New OleDbCommand
            Try
                With sqlCmd
                    .Connection = cnn1
                    ' Unlike Save, this statement also fills SName and SAddress. Its Add calls
                    ' must follow this longer column order for the same positional-binding reason.
                    .CommandText = "INSERT INTO Garage (CarID, PName, PAddress, StockNumber, aYear, Make, Model, Odometer, VIN, Colour, Resale, DateIntoStock, SName, SAddress, Notes) VALUES (@CarID, @PName, @PAddress, @StockNumber, @aYear, @Make, @Model, @Odometer, @VIN, @Colour, @Resale, @DateIntoStock, @SName, @SAddress, @Notes)"

                    'Add parameters to Command object
                    .Parameters.Add("@CarID", OleDbType.Integer)
                    .Parameters.Add("@PName", OleDbType.VarWChar)
                    .Parameters.Add("@PAddress", OleDbType.VarWChar)
                    .Parameters.Add("@StockNumber", OleDbType.VarWChar)
                    .Parameters.Add("@aYear", OleDbType.SmallInt)
                    .Parameters.Add("@Make", OleDbType.VarWChar)
                    .Parameters.Add("@Model", OleDbType.VarWChar)
                    .Parameters.Add("@Odometer", OleDbType.Integer)
                    .Parameters.Add("@VIN", OleDbType.VarWChar)
                    .Parameters.Add("@Colour", OleDbType.VarWChar)
                    .Parameters.Add("@Resale", OleDbType.Boolean)
                    .Parameters.Add("@DateIntoStock", OleDbType.Date)
                    .Parameters.Add("@SName", OleDbType.VarWChar)
                    .Parameters.Add("@SAddress", OleDbType.VarWChar)
                    .Parameters.Add("@Notes", OleDbType.VarWChar)

                    .Parameters("@CarID").Value = currCarID
                    ' No person details are taken on this path, so "NA" fills PName, PAddress,
                    ' SName, SAddress and Notes. The vehicle fields still come from the form.
                    .Parameters("@PName").Value = "NA"
                    .Parameters("@PAddress").Value = "NA"
                    .Parameters("@StockNumber").Value = Stock.Text
                    .Parameters("@aYear").Value = Year.Text
                    .Parameters("@Make").Value = Make.Text
                    .Parameters("@Model").Value = Model.Text
                    .Parameters("@Odometer").Value = Odometer.Text
                    .Parameters("@VIN").Value = VIN.Text
                    .Parameters("@Colour").Value = Colour.Text
                    If Resale.Checked = True Then
                        .Parameters("@Resale").Value = True
                    Else : .Parameters("@Resale").Value = False
                    End If
                    .Parameters("@DateIntoStock").Value = InvDate
                    .Parameters("@SName").Value = "NA"
                    .Parameters("@SAddress").Value = "NA"
                    .Parameters("@Notes").Value = "NA"
                End With
            Catch
                MsgBox("Error")
            End Try


            Try
                cnn1.Open()
                sqlCmd.ExecuteNonQuery()
            Catch objException As Exception
                ' There is no Return here, unlike Save, so the form closes below even when the
                ' insert fails.
                MsgBox("Error Saving To Garage Database", MsgBoxStyle.Exclamation, "Error")
            Finally
                cnn1.Close()
            End Try
            Me.Close()
        End If
    End Sub
End Class
