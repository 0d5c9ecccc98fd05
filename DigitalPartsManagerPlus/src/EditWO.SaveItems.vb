' Saves the line items of the work order being edited and keeps two date fields in step. Each save
' routine works the same way on its own child table: it first deletes every row stored under WOID,
' then inserts one row per item in its ListView. The three routines share the form's open
' connection cnn1 and the current WOID, and the labour routine also uses LabourRate. The two date
' handlers copy a picked date into a related field.
Imports System.Data.OleDb
Partial Public Class EditWO
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Rewrites the parts rows for this order from ListView1: column 0 is the code, 1 the
    ''' description, 2 the quantity, 3 the unit price, 4 the total price and 5 the total cost.
    ''' </summary>
    Private Sub savePartItems()
        Dim i As Integer

        Dim dCmd As New OleDbCommand
        With dCmd
            .Connection = cnn1
            .CommandType = CommandType.Text

            Try
                ' Deleting first makes the save a full replace, so items removed from the list do
                ' not linger in the table. If the delete fails, the error is only shown and the
                ' inserts below still run.
                .CommandText = "DELETE FROM WOItems WHERE WorkOrderID = ?"

                'WorkOrderID
                .Parameters.Add("@WorkOrderID", OleDbType.Integer)
                .Parameters("@WorkOrderID").Value = WOID

                .ExecuteNonQuery()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Edit Order")
            Finally

            End Try
        End With

        ' One command object is reused for every row, and its connection, text and parameters are
        ' set again on each pass.
        Dim iCmd As New OleDbCommand

        ' The bounds are 0 to Count - 1, so an empty list inserts nothing and leaves the order
        ' with no parts rows.
        For i = 0 To ListView1.Items.Count - 1
            Try
                With iCmd
                    .Connection = cnn1
                    ' OleDb binds parameters by position, not by name, so the Add calls below must
                    ' follow the column order of this statement.
                    .CommandText = "INSERT INTO WOItems (WorkOrderID, Code, Description, Qty, PartsCost, TotalCost, PartsPrice, TotalPrice)VALUES (@WorkOrderID, @Code, @Description, @Qty, @PartsCost, @TotalCost, @PartsPrice, @TotalPrice)"
                    ' Clearing keeps the list at exactly eight parameters; without it, each pass
                    ' would append more. Val reads the leading number of a cell and gives 0 when
                    ' there is none. The unit cost is total cost over quantity, so a total cost of
                    ' 30 and a quantity of 3 store 10. A quantity of 0 makes that quotient a
                    ' non-finite Double.
                    .Parameters.Clear()

                    'WorkOrderID
                    .Parameters.Add("@WorkOrderID", OleDbType.BigInt)
                    'Code
                    .Parameters.Add("@Code", OleDbType.LongVarWChar)
                    'Description
                    .Parameters.Add("@Description", OleDbType.LongVarWChar)
                    'Qty
                    .Parameters.Add("@Qty", OleDbType.Integer)
                    'PartsCost
                    .Parameters.Add("@PartsCost", OleDbType.Currency)
                    'TotalCost
                    .Parameters.Add("@TotalCost", OleDbType.Currency)
                    'PartsPrice
                    .Parameters.Add("@PartsPrice", OleDbType.Currency)
                    'TotalPrice
                    .Parameters.Add("@TotalPrice", OleDbType.Currency)

                    'WorkOrderID
                    .Parameters("@WorkOrderID").Value = WOID
                    'Code
                    .Parameters("@Code").Value = ListView1.Items.Item(i).Text
                    'Description
                    .Parameters("@Description").Value = ListView1.Items.Item(i).SubItems(1).Text
                    'Qty
                    .Parameters("@Qty").Value = Val(ListView1.Items(i).SubItems(2).Text)
                    'PartsCost
                    .Parameters("@PartsCost").Value = Val(ListView1.Items(i).SubItems(5).Text) / Val(ListView1.Items(i).SubItems(2).Text)
                    'TotalCost
                    .Parameters("@TotalCost").Value = Val(ListView1.Items(i).SubItems(5).Text)
                    'PartsPrice
                    .Parameters("@PartsPrice").Value = Val(ListView1.Items(i).SubItems(3).Text)
                    'TotalPrice
                    .Parameters("@TotalPrice").Value = Val(ListView1.Items(i).SubItems(4).Text)

                End With

                ' Each row has its own Try, so a failing row shows a message and the loop moves on
                ' to the next item.
                iCmd.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Runtime error")
            End Try
        Next i

    End Sub

    ''' <summary>
    ''' Rewrites the labour rows from ListView2. Each item's Tag holds the labour hours, and column
    ''' 4 holds the total shown for the line.
    ''' </summary>
    Private Sub saveLabourItems()
        Dim i As Integer

        Dim dCmd As New OleDbCommand
        With dCmd
            .Connection = cnn1
            .CommandType = CommandType.Text

            Try
                .CommandText = "DELETE FROM WOLabourItems WHERE WorkOrderID = ?"

                'WorkOrderID
                .Parameters.Add("@WorkOrderID", OleDbType.Integer)
                .Parameters("@WorkOrderID").Value = WOID

                .ExecuteNonQuery()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Edit Order")
            Finally

            End Try
        End With

        Dim iCmd As New OleDbCommand

        For i = 0 To ListView2.Items.Count - 1
            Try
                With iCmd
                    .Connection = cnn1
                    ' The statement names @LabHrs while the parameter is added as @LabourHrs; this
                    ' still binds because only the position counts.
                    .CommandText = "INSERT INTO WOLabourItems (WorkOrderID, Code, Description, Tech, LabourHrs, LabourCost, TotalLabour)VALUES (@WorkOrderID, @Code, @Description, @Tech, @LabHrs, @LabourCost, @TotalLabour)"
                    ' The cost is hours times rate. A Tag of 2.5 with a LabourRate of 40 stores a
                    ' labour cost of 100. The total, though, is taken from column 4 and is not
                    ' recomputed. Convert.ToDecimal turns a Nothing Tag into 0.
                    .Parameters.Clear()

                    'WorkOrderID
                    .Parameters.Add("@WorkOrderID", OleDbType.BigInt)
                    'Code
                    .Parameters.Add("@Code", OleDbType.LongVarWChar)
                    'Description
                    .Parameters.Add("@Description", OleDbType.LongVarWChar)
                    'Tech
                    .Parameters.Add("@Tech", OleDbType.LongVarWChar)
                    'LabourHrs
                    .Parameters.Add("@LabourHrs", OleDbType.Double)
                    'LabourCost
                    .Parameters.Add("@LabourCost", OleDbType.Currency)
                    'TotalLabour
                    .Parameters.Add("@TotalLabour", OleDbType.Currency)

                    'WorkOrderID
                    .Parameters("@WorkOrderID").Value = WOID
                    'Code
                    .Parameters("@Code").Value = ListView2.Items.Item(i).Text
                    'Description
                    .Parameters("@Description").Value = ListView2.Items.Item(i).SubItems(1).Text
                    'Tech
                    .Parameters("@Tech").Value = ListView2.Items(i).SubItems(2).Text
                    'LabourHrs
                    .Parameters("@LabourHrs").Value = ListView2.Items(i).Tag
                    'LabourCost
                    .Parameters("@LabourCost").Value = Convert.ToDecimal(ListView2.Items(i).Tag) * LabourRate
                    'TotalLabour
                    .Parameters("@TotalLabour").Value = Val(ListView2.Items(i).SubItems(4).Text)

                End With

                iCmd.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Runtime error")
            End Try
        Next i

    End Sub

    ''' <summary>
    ''' Rewrites the miscellaneous rows from ListView3, taking the description from the item text
    ''' and the total from column 1.
    ''' </summary>
    Private Sub saveMiscItems()
        Dim i As Integer

        Dim dCmd As New OleDbCommand
        With dCmd
            .Connection = cnn1
            .CommandType = CommandType.Text

            Try
                .CommandText = "DELETE FROM WOMiscItems WHERE WorkOrderID = ?"

                'WorkOrderID
                .Parameters.Add("@WorkOrderID", OleDbType.Integer)
                .Parameters("@WorkOrderID").Value = WOID

                .ExecuteNonQuery()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Edit Order")
            Finally

            End Try
        End With

        Dim iCmd As New OleDbCommand

        For i = 0 To ListView3.Items.Count - 1
            Try
                With iCmd
                    .Connection = cnn1
                    .CommandText = "INSERT INTO WOMiscItems (WorkOrderID, Description, Total)VALUES (@WorkOrderID, @Description, @Total)"
                    .Parameters.Clear()

                    'WorkOrderID
                    .Parameters.Add("@WorkOrderID", OleDbType.BigInt)
                    'Description
                    .Parameters.Add("@Description", OleDbType.LongVarWChar)
                    'Total
                    .Parameters.Add("@Total", OleDbType.Currency)

                    'WorkOrderID
                    .Parameters("@WorkOrderID").Value = WOID
                    'Description
                    .Parameters("@Description").Value = ListView3.Items.Item(i).Text
                    'Total
                    .Parameters("@Total").Value = Val(ListView3.Items.Item(i).SubItems(1).Text)

                End With

                iCmd.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Runtime error")
            End Try
        Next i

    End Sub

    ''' <summary>
    ''' Copies the picked close date into the text box as a short date, so the box always shows the
    ''' picker's latest value.
    ''' </summary>
    Private Sub DateTimePicker5_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimePicker5.ValueChanged
        TextBoxCloseDate.Text = DateTimePicker5.Value.ToShortDateString
    End Sub

    Private Sub DateTimePicker2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimePicker2.ValueChanged
        ' Sets the second picker to the same day at 9:00 AM. The date goes out as
        ' culture-formatted text and is parsed back by CDate, so both steps rely on the current
        ' culture's short date format.
        DateTimePicker3.Value = CDate("#" & DateTimePicker2.Value.ToShortDateString & " 9:00:00 AM#")
    End Sub

End Class
