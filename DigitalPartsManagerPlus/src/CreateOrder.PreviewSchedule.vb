' Previews a work order printout and saves its schedule entry. The preview button stops when all
' three item lists are empty and otherwise hands PrintDocument1 to the preview dialog.
' insertSchedule copies the form's vehicle, customer, date, status and notes fields into a
' parameterized INSERT on dataConnection2. It opens the connection only around ExecuteNonQuery and
' closes it in Finally. The work order ID is taken from maxID as it stands when the call is made.
Imports System.Data.OleDb
Partial Public Class CreateOrder
    Inherits System.Windows.Forms.Form

    Private Sub ButtonPreview_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonPreview.Click

        'Check to see if there is anything to print
        If ListView1.Items.Count < 1 And ListView2.Items.Count < 1 And ListView3.Items.Count < 1 Then
            MsgBox("No items to print", MsgBoxStyle.Information, "Add items")
            Exit Sub
        End If

        ' The document must be attached before the dialog is shown so that the preview renders
        ' PrintDocument1's pages.
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.WindowState = FormWindowState.Maximized
        ElraVex.ShowPreview(PrintPreviewDialog1)

    End Sub

    Private Sub insertSchedule()

        Dim cmdInsert As New OleDbCommand

        Try
            With cmdInsert

                .Connection = dataConnection2

                ' OleDb binds parameters by position rather than by name, so the Add calls below
                ' must stay in the same order as the placeholders in this VALUES list.
                .CommandText = "INSERT INTO Schedule " _
                                    & "(WorkOrderID, VINNumber, Make, Model, ModelYear, FirstName, MiddleInitial, LastName, " _
                                    & "HomePhone, DateIn, DueDate, DueTime, Status, Notes) VALUES (@WorkOrderID, @VINNumber, @Make, @Model, @ModelYear, @FirstName, @MiddleInitial, @LastName, @HomePhone, " _
                                    & "@DateIn, @DueDate, @DueTime, @Status, @Notes)"


                .Parameters.Add("@WorkOrderID", OleDbType.Integer)
                .Parameters.Add("@VINNumber", OleDbType.LongVarWChar)
                .Parameters.Add("@Make", OleDbType.LongVarWChar)
                .Parameters.Add("@Model", OleDbType.LongVarWChar)
                .Parameters.Add("@ModelYear", OleDbType.LongVarWChar)
                .Parameters.Add("@FirstName", OleDbType.LongVarWChar)
                .Parameters.Add("@MiddleInitial", OleDbType.LongVarWChar)
                .Parameters.Add("@LastName", OleDbType.LongVarWChar)
                .Parameters.Add("@HomePhone", OleDbType.LongVarWChar)
                .Parameters.Add("@DateIn", OleDbType.Date)
                .Parameters.Add("@DueDate", OleDbType.Date)
                .Parameters.Add("@DueTime", OleDbType.LongVarWChar)
                .Parameters.Add("@Status", OleDbType.LongVarWChar)
                .Parameters.Add("@Notes", OleDbType.LongVarWChar)

                .Parameters("@WorkOrderID").Value = maxID
                .Parameters("@VINNumber").Value = VinNO.Text
                .Parameters("@Make").Value = Make.Text
                .Parameters("@Model").Value = Model.Text
                .Parameters("@ModelYear").Value = Year.Text
                .Parameters("@FirstName").Value = FName.Text
                ' No middle initial is read from the form; an empty string is always stored.
                .Parameters("@MiddleInitial").Value = String.Empty
                .Parameters("@LastName").Value = LName.Text
                .Parameters("@HomePhone").Value = HomePhone.Text
                ' Dates are passed as short date strings, so the pickers' time of day is dropped;
                ' DueTime keeps the time separately as a long time string from DateTimePicker3.
                .Parameters("@DateIn").Value = DateTimePicker1.Value.ToShortDateString
                .Parameters("@DueDate").Value = DateTimePicker2.Value.ToShortDateString
                .Parameters("@DueTime").Value = DateTimePicker3.Value.ToLongTimeString
                .Parameters("@Status").Value = ComboWOStatus.Text
                .Parameters("@Notes").Value = WONotes.Text


            End With

        Catch

            ' After this message the method still goes on to open the connection and run the
            ' command.
            MsgBox("Error", MsgBoxStyle.OkOnly, Nothing)

        End Try

        'Open Database Connection
        dataConnection2.Open()

        Try

            'Execute Insert
            cmdInsert.ExecuteNonQuery()

        Catch ex As Exception

            ' A failed insert is reported only by this message; nothing is returned to the caller.
            MsgBox("Error Saving Schedule To Database", MsgBoxStyle.Exclamation, "Error")

        Finally

            ' Runs whether or not the insert succeeded, so the connection is not left open after
            ' an execute attempt.
            dataConnection2.Close()

        End Try


    End Sub

End Class
