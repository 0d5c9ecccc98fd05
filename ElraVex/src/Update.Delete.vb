' Deletes the vehicle shown on the form, along with its expense rows, up to ten photo files and
' its Garage rows. The handler first loads the car's Expenses into das2 through dap2 and keys that
' table on ExpenseID, then asks the user to confirm. On Yes, it deletes the car through dap1, then
' the photos, then the expenses through dap2, then clears Garage on cnn1, and finally calls
' updateFeaturesList.
Imports System.Data.OleDb
Imports ElraVex.Main
Imports System.Data.SqlClient
Imports System.IO
Imports System.Drawing

Partial Public Class Update
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region


    Private Sub ButtonDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonDelete.Click
        'delete car and all of its picture files
        currCarID = CarID.Text
        ' OleDb placeholders are positional, so the parameter name is only a label, and LIKE
        ' without wildcards matches the exact CarID text.
        dap2.SelectCommand = New OleDbCommand("SELECT * FROM Expenses WHERE " & _
          "CarID LIKE ?", cnn1)
        dap2.SelectCommand.Parameters.Add("@CarID", OleDbType.VarWChar)
        dap2.SelectCommand.Parameters("@CarID").Value = currCarID
        dap2.DeleteCommand = New OleDbCommand("DELETE FROM Expenses " & _
                "WHERE ExpenseID LIKE ?", cnn1)
        Dim parameter As OleDbParameter = dap2.DeleteCommand.Parameters.Add( _
          "@ExpenseID", OleDbType.Integer)
        ' SourceColumn makes dap2.Update fill the placeholder with each deleted row's ExpenseID.
        parameter.SourceColumn = "ExpenseID"

        Try
            ' Fill appends to an existing table, so clearing it first keeps a previous car's
            ' expenses out.
            If das2.Tables.Contains("Expenses") Then das2.Tables("Expenses").Clear()
            dap2.Fill(das2, "Expenses")
            Dim dct As DataTable = das2.Tables(0)
            Dim keys(0) As DataColumn
            keys(0) = das2.Tables(0).Columns("ExpenseID")
            dct.PrimaryKey = keys
        Catch excpt As Exception
            MsgBox(excpt.ToString)
            Exit Sub
        End Try
        Dim value As DialogResult = MessageBox.Show("Delete This Vehicle?", _
                                                      "Please Confirm Delete", MessageBoxButtons.YesNo)
        If (value = DialogResult.Yes) Then
            Try
                Dim foundRow As DataRow
                Dim carVIN As String = VIN.Text 'the bound box moves to another car with the delete
                ' Find searches on the Cars table's primary key, and Delete only marks the row
                ' until dap1.Update sends it.
                foundRow = das1.Tables(0).Rows.Find(currCarID)
                foundRow.Delete()
                dap1.Update(das1, "Cars")
                'Delete Photos once the car record is gone
                Dim strImage As String
                If Not imageDirectory.EndsWith("\") Then
                    imageDirectory = imageDirectory & "\"
                End If
                Dim I As Integer
                ' Photos are named VIN_n.jpg, so a VIN of ABC gives ABC_1.jpg through ABC_10.jpg,
                ' and missing files are skipped.
                For I = 1 To 10
                    strImage = imageDirectory & carVIN & "_" & I & ".jpg"
                    If System.IO.File.Exists(strImage) Then
                        System.IO.File.Delete(strImage)
                    End If
                Next I
                ' Filled rows are unchanged, so Delete marks them rather than removing them, which
                ' keeps the count and indexes stable.
                For I = 0 To das2.Tables(0).Rows.Count - 1
                    das2.Tables(0).Rows(I).Delete()
                Next

                dap2.Update(das2, "Expenses")

                ' Set the command object and make sure connection is valid.
                Dim cleanupCmd As New OleDbCommand
                With cleanupCmd
                    .Connection = cnn1
                    .CommandText = _
                        "DELETE FROM Garage WHERE CarID = ?"
                    .Parameters.Add("@CarID", OleDbType.Integer)
                    .Parameters("@CarID").Value = currCarID
                End With

                ' Open the connection, execute the query and close
                ' connection after action.
                Try
                    ' ExecuteNonQuery needs an open connection, and Finally closes it even if the
                    ' delete fails.
                    cnn1.Open()
                    cleanupCmd.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox(ex.Message)
                Finally
                    cnn1.Close()
                End Try

                updateFeaturesList()
            Catch ex As Exception
                MsgBox(Err.GetException().ToString, MsgBoxStyle.Exclamation, "Error")
            End Try
        End If
    End Sub

End Class
