' Keeps a vehicle bill of sale's option list and price totals in step with what the user types,
' and writes options, photos and customer data outside the form. Adding or removing an option
' changes the running OptionsTotal field and recomputes TotalBasic, TotalSalePrice and
' SellingPrice. Text changes in BasicVehicle, PreDelExp and Discount rebuild the same totals from
' OptionsTotal, so that field must match the list's price column. updateOptions replaces the
' stored options for currBillID, and UpdateCustomer opens a form to add the client when no
' customer record has the same first and last name.
Option Strict Off
Option Explicit On
Partial Public Class BillOfSaleNV
    Inherits System.Windows.Forms.Form

    ' Add new option to List and change totals.
    Private Sub ButtonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdd.Click

        Dim Added As Integer

        ' An empty description, an empty price or a price IsNumeric rejects adds nothing, and both
        ' boxes keep what was typed.
        If Me.Options.Text = "" Then Exit Sub
        If OptionMSRP.Text = "" Then Exit Sub
        If Not IsNumeric(OptionMSRP.Text) Then Exit Sub

        ListViewOptions.Items.Add(Me.Options.Text)
        ' The new row is the last one, so its index is Count - 1. Its price goes in sub-item 1,
        ' which ButtonRemove and updateOptions read back.
        Added = ListViewOptions.Items.Count - 1
        ListViewOptions.Items(Added).SubItems.Add(Format(Val(OptionMSRP.Text), "0.00"))
        ' OptionsTotal is the running sum the TextChanged handlers rely on. For example, with
        ' BasicVehicle 20000 and options summing to 1500, TotalBasic is 21500.00. With PreDelExp
        ' 800 and Discount 300, TotalSalePrice is 22000.00.
        OptionsTotal += Val(OptionMSRP.Text)
        TotalBasic.Text = Format(Val(BasicVehicle.Text) + OptionsTotal, "0.00")
        ' TotalBasic is read back after formatting, so the sale price is built from its
        ' two-decimal value.
        TotalSalePrice.Text = Format(Val(TotalBasic.Text) + Val(PreDelExp.Text) - Val(Discount.Text), "0.00")
        SellingPrice.Text = TotalSalePrice.Text
        Me.Options.Text = String.Empty
        OptionMSRP.Text = String.Empty
    End Sub

    ' Remove selected option and change totals
    Private Sub ButtonRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRemove.Click

        Dim ItemSelected As Integer

        ' An empty list exits without a message. A list with no selection prompts the user
        ' instead.
        If ListViewOptions.Items.Count < 1 Then Exit Sub

        If ListViewOptions.SelectedItems.Count < 1 Then
            MsgBox("Select an item to remove", MsgBoxStyle.Information, "Select")
            Exit Sub
        End If
        ' Only the first selected row is removed, even when several are selected.
        ItemSelected = ListViewOptions.SelectedIndices.Item(0)
        ' The amount is subtracted before the row is removed, because the row's price cell
        ' supplies it.
        OptionsTotal -= Val(ListViewOptions.Items(ItemSelected).SubItems.Item(1).Text)
        ListViewOptions.Items(ItemSelected).Remove()

        TotalBasic.Text = Format(Val(BasicVehicle.Text) + OptionsTotal, "0.00")
        TotalSalePrice.Text = Format(Val(TotalBasic.Text) + Val(PreDelExp.Text) - Val(Discount.Text), "0.00")
        SellingPrice.Text = TotalSalePrice.Text
    End Sub
    Private Sub updateOptions()
        Dim cmd2 As New System.Data.OleDb.OleDbCommand
        Dim i As Integer
        Try
            With cmd2
                .Connection = cnn1
                ' Every stored row for the bill is deleted first, so the inserts below leave
                ' exactly the list's contents. If the delete fails, the method returns before any
                ' insert, and the old rows remain. OleDb binds the ? marker by position.
                .CommandText = "DELETE FROM NewVehicleOptions WHERE BillID = ?"
                .Parameters.Add("@BillID", OleDb.OleDbType.Integer)
                .Parameters.Item("@BillID").Value = currBillID
            End With
            ' cnn1 is opened only if needed and is closed in Finally, so it is left closed after
            ' each statement.
            If cnn1.State <> ConnectionState.Open Then cnn1.Open()
            cmd2.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("Error..." & ex.ToString)
            Exit Sub
        Finally
            If cnn1.State <> ConnectionState.Closed Then cnn1.Close()
        End Try
        Dim cmd1 As New System.Data.OleDb.OleDbCommand
        ' One command is reused for every row, and Parameters.Clear keeps each insert to its own
        ' three values. A failing row shows its error, and the loop goes on, so that row is
        ' missing from the stored set.
        For i = 0 To ListViewOptions.Items.Count - 1
            Try
                With cmd1
                    .Connection = cnn1
                    .CommandText = "INSERT INTO NewVehicleOptions (BillID, " & _
                     "OptionDesc, OptionPrice) " & _
                     "VALUES (@BillID, @OptionDesc, @OptionPrice)"
                    .Parameters.Clear()
                    .Parameters.Add("@BillID", OleDb.OleDbType.Integer)
                    .Parameters.Add("@OptionDesc", OleDb.OleDbType.LongVarWChar)
                    .Parameters.Add("@OptionPrice", OleDb.OleDbType.Currency)
                    .Parameters.Item("@BillID").Value = currBillID
                    .Parameters.Item("@OptionDesc").Value = ListViewOptions.Items(i).Text
                    ' The price is taken from the displayed text, which is already rounded to two
                    ' decimals.
                    .Parameters.Item("@OptionPrice").Value = Val(ListViewOptions.Items(i).SubItems.Item(1).Text)
                End With
                If cnn1.State <> ConnectionState.Open Then cnn1.Open()
                cmd1.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox("Error..." & ex.ToString)
            Finally
                If cnn1.State <> ConnectionState.Closed Then cnn1.Close()
            End Try
        Next
    End Sub

    ' Change totals to match new basic selling price
    Private Sub BasicVehicle_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BasicVehicle.TextChanged
        ' TotalSalePrice is built from its parts rather than from TotalBasic, so the order of
        ' these two assignments does not matter.
        TotalSalePrice.Text = Format(Val(BasicVehicle.Text) + OptionsTotal + Val(PreDelExp.Text) - Val(Discount.Text), "0.00")
        TotalBasic.Text = Format(Val(BasicVehicle.Text) + OptionsTotal, "0.00")
        SellingPrice.Text = TotalSalePrice.Text
    End Sub

    ' Make sure selling price is numeric
    Private Sub BasicVehicle_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BasicVehicle.KeyPress

        ' Any key other than a digit, backspace or '.' is discarded by setting Handled. Pasted
        ' text and repeated points are not filtered, and Val later reads only the leading number,
        ' so "12.3.4" counts as 12.3.
        If e.KeyChar < "0" OrElse e.KeyChar > "9" Then
            If Not (e.KeyChar = CType(ChrW(Keys.Back), Char)) AndAlso _
            e.KeyChar <> "." Then
                e.Handled = True
            End If
        End If
    End Sub

    ' Make sure option MSRP is numeric
    Private Sub OptionMSRP_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles OptionMSRP.KeyPress

        If e.KeyChar < "0" OrElse e.KeyChar > "9" Then
            If Not (e.KeyChar = CType(ChrW(Keys.Back), Char)) AndAlso _
            e.KeyChar <> "." Then
                e.Handled = True
            End If
        End If
    End Sub

    ' Change total based on new Pre-Delivery expenses
    Private Sub PreDelExp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreDelExp.TextChanged
        ' TotalBasic excludes pre-delivery expenses and discount, so it is left unchanged here.
        TotalSalePrice.Text = Format(Val(BasicVehicle.Text) + OptionsTotal + Val(PreDelExp.Text) - Val(Discount.Text), "0.00")
        SellingPrice.Text = TotalSalePrice.Text
    End Sub

    ' Make sure Pre-Delivery expenses are numeric
    Private Sub PreDelExp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PreDelExp.KeyPress

        If e.KeyChar < "0" OrElse e.KeyChar > "9" Then
            If Not (e.KeyChar = CType(ChrW(Keys.Back), Char)) AndAlso _
            e.KeyChar <> "." Then
                e.Handled = True
            End If
        End If
    End Sub

    ' Change total based on new discount
    Private Sub Discount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Discount.TextChanged
        ' A larger discount lowers TotalSalePrice and SellingPrice together, and the price can
        ' fall below zero because nothing limits it.
        TotalSalePrice.Text = Format(Val(BasicVehicle.Text) + OptionsTotal + Val(PreDelExp.Text) - Val(Discount.Text), "0.00")
        SellingPrice.Text = TotalSalePrice.Text
    End Sub

    ' Make sure discount is numeric
    Private Sub Discount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Discount.KeyPress

        If e.KeyChar < "0" OrElse e.KeyChar > "9" Then
            If Not (e.KeyChar = CType(ChrW(Keys.Back), Char)) AndAlso _
            e.KeyChar <> "." Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the photos named VIN_1.jpg through VIN_10.jpg from the photos folder under path.
    ''' Missing numbers are skipped, and any exception ends the loop without a message.
    ''' </summary>
    Private Sub deletePhotos()
        Dim x As Integer
        Dim strFileName As String
        Dim strFullPath As String

        Try
            strFullPath = path & "\photos"
            ' The folder string never ends in a separator at this point, so one is always appended
            ' before the file name.
            If strFullPath.EndsWith("\") = False Then strFullPath = strFullPath & "\"
            For x = 1 To 10

                ' For example, VIN ABC with x = 3 gives path\photos\ABC_3.jpg.
                strFileName = strFullPath & VIN.Text & "_" & x & ".jpg"
                If System.IO.File.Exists(strFileName) = True Then
                    System.IO.File.Delete(strFileName)
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    ' Add client information to the customer database
    Private Sub UpdateCustomer()

        Dim CustCnn1 As New System.Data.OleDb.OleDbConnection
        Dim CustCmd1 As New System.Data.OleDb.OleDbDataAdapter
        Dim CustDynaset As New DataSet
        Dim SearchName As String

        ' The customer database sits in the same folder as path, and it is opened with its own
        ' connection rather than cnn1.
        SearchName = path & _
            "\Customer.mdb"

        CustCnn1 = New System.Data.OleDb.OleDbConnection _
           ("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & SearchName & _
            ";Jet OLEDB:Database Password=<DATABASE_PASSWORD>")

        Try

            ' Select record in the customer database matching the name
            ' that has been entered for the client.
            CustCmd1.SelectCommand = New System.Data.OleDb.OleDbCommand( _
            "SELECT * FROM Customer " & "WHERE FirstName = ? AND " & "LastName = ?", CustCnn1)

            ' Add Parameters to the Select Command.
            CustCmd1.SelectCommand.Parameters.Add( _
            "@FirstName", OleDb.OleDbType.LongVarWChar)
            CustCmd1.SelectCommand.Parameters.Item( _
            "@FirstName").Value = FirstName.Text
            CustCmd1.SelectCommand.Parameters.Add( _
            "@LastName", OleDb.OleDbType.LongVarWChar)
            CustCmd1.SelectCommand.Parameters.Item( _
            "@LastName").Value = LastName.Text

            ' Fill opens and closes the closed connection itself, so no explicit Open or Close is
            ' needed.
            CustCmd1.Fill(CustDynaset, "Customer")

            ' A record counts as existing on first and last name alone, so any row with both names
            ' ends the method with no change.
            If CustDynaset.Tables("Customer").Rows.Count > 0 Then
                Exit Sub
            Else ' New customer

                ' Setup code to display in the customer update form
                Dim Update As New CustomerUpdate
                ' Client and vehicle fields are copied into the dialog. PostalCode goes into its
                ' AreaCode box.
                Update.FirstName.Text = FirstName.Text
                Update.LastName.Text = LastName.Text
                Update.Address.Text = Address.Text
                Update.City.Text = CityTown.Text
                Update.Province.Text = Province.Text
                Update.AreaCode.Text = PostalCode.Text
                Update.HomePhone.Text = HomeTel.Text
                Update.WorkPhone.Text = BusTel.Text
                Update.EMail.Text = Email.Text
                Update.Year.Text = Year.Text
                Update.Make.Text = Make.Text
                Update.Model.Text = Model.Text
                Update.Colour.Text = Colour.Text
                Update.Odometer.Text = Odometer.Text
                Update.Vin.Text = VIN.Text

                Update.path = path

                ' Show customer update form
                Update.ShowDialog()
                ' ShowDialog blocks until the dialog closes, so it is disposed only after the user
                ' has finished.
                Update.Dispose()

            End If
        Catch ex As Exception
            ' Errors from the query or the dialog are shown as a message and are not rethrown.
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
