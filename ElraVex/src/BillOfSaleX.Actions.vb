Imports System
Imports System.IO
Imports System.Resources

Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports System.Drawing.Text

Imports VB = Microsoft.VisualBasic

Partial Public Class BillOfSaleX
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Removes up to ten photos of the current car, named after the VIN box with the suffixes _1
    ''' through _10 in the photos folder under path. Any error ends the method without a message, so
    ''' numbers after a failing file are left in place.
    ''' </summary>
    Private Sub deletePhotos()
        Try
            Dim fileName As String
            Dim photoPath As String = path + "\photos"
            ' File names are appended straight onto the folder, so it must end in a backslash.
            If Not photoPath.EndsWith("\") Then
                photoPath = photoPath + "\"
            End If

            Dim count As Integer
            For count = 1 To 10
                ' With VIN text X1 and count 3 this is path\photos\X1_3.jpg; File.Exists skips
                ' missing numbers without raising an error.
                fileName = photoPath + Me.VIN.Text + "_" + count.ToString + ".jpg"
                If File.Exists(fileName) Then
                    File.Delete(fileName)
                End If
            Next

        Catch ex As Exception
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' Reads the Garage row for currCarID and writes the bill date, the seller's name and address,
    ''' and the odometer into it. It writes only when the row's seller name is null or empty, and
    ''' writes nothing when no row matches.
    ''' </summary>
    Private Sub updateGarage()
        ' update car info in garage
        Dim daMechU As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter
        Dim dsMechU As DataSet = New DataSet

        Try
            daMechU.SelectCommand = New OleDb.OleDbCommand("SELECT * FROM Garage WHERE CarID LIKE ?", cnn1)
            daMechU.SelectCommand.Parameters.Add("@CarID", OleDb.OleDbType.VarWChar)
            daMechU.SelectCommand.Parameters("@CarID").Value = Me.currCarID

            dsMechU.Clear()
            ' When Fill finds cnn1 closed, it opens the connection and closes it again, so cnn1 is
            ' closed by the time the update below opens it explicitly.
            daMechU.Fill(dsMechU, "Garage")
        Catch ex As Exception
            MsgBox("Error... " + ex.Message, MsgBoxStyle.Critical, "Error")
            Exit Sub
        End Try

        ' Can't delete: item may be sold or in transit. but update seller info
        If dsMechU.Tables("Garage").Rows.Count < 1 Then
            Exit Sub
        Else
            ' Or evaluates both sides, which does no harm here because calling ToString on a
            ' DBNull does not throw. A row that already names a seller is left untouched.
            If IsDBNull(dsMechU.Tables("Garage").Rows(0)("SName")) Or dsMechU.Tables("Garage").Rows(0)("SName").ToString = System.String.Empty Then

                Dim cmdU1 As OleDb.OleDbCommand = New OleDb.OleDbCommand()
                Dim sellerName As String = Me.FirstName.Text + " " + Me.LastName.Text
                ' Built as "Address City, Province-PostalCode" from the form's boxes.
                Dim sellerAddress As String = Me.Address.Text + " " + Me.CityTown.Text + ", " + Me.Province.Text + "-" + Me.PostalCode.Text

                Try
                    With cmdU1
                        .Connection = cnn1
                        ' OleDb binds parameters by position, not by name, so the Add calls below
                        ' must stay in the same order as the question marks.
                        .CommandText = "UPDATE Garage SET DateOutOfStock = ?, SName = ?, SAddress = ?, OdometerSold = ? WHERE CarID = ?"
                        .Parameters.Add("@DateOutOfStock", OleDb.OleDbType.Date)
                        .Parameters.Add("@SName", OleDb.OleDbType.LongVarWChar)
                        .Parameters.Add("@SAddress", OleDb.OleDbType.LongVarWChar)
                        .Parameters.Add("@OdomSold", OleDb.OleDbType.Integer)
                        .Parameters.Add("@CarID", OleDb.OleDbType.Integer)

                        .Parameters("@DateOutOfStock").Value = BillDate
                        .Parameters("@SName").Value = sellerName
                        .Parameters("@SAddress").Value = sellerAddress
                        .Parameters("@OdomSold").Value = Me.Odometer.Text
                        .Parameters("@CarID").Value = Me.currCarID
                    End With
                Catch
                    ' A failure while building the command only shows a message; execution still
                    ' reaches the ExecuteNonQuery block below.
                    MsgBox("Error")
                End Try

                Try
                    cnn1.Open()
                    cmdU1.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("Error... " + ex.Message, MsgBoxStyle.Critical, "Error")
                Finally
                    ' Finally closes cnn1 whether or not the update succeeded, so the next method
                    ' that opens it does not find it already open.
                    cnn1.Close()
                End Try
            End If
        End If

    End Sub

    ''' <summary>
    ''' Each click opens a new non-modal calculator with its compare option disabled;
    ''' ButtonLoanCalc2 does exactly the same.
    ''' </summary>
    Private Sub ButtonLoanCalculator_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonLoanCalculator.Click
        Dim frm As LoanCalculator = New LoanCalculator
        frm.CheckBoxCompare.Enabled = False
        frm.Show()
    End Sub

    Private Sub ButtonLoanCalc2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonLoanCalc2.Click
        Dim frm As LoanCalculator = New LoanCalculator
        frm.CheckBoxCompare.Enabled = False
        frm.Show()
    End Sub

    ''' <summary>
    ''' Only an unsaved bill asks for confirmation. Yes deletes its BillOfSale row by currBillID
    ''' before the form closes, and No sets e.Cancel so the form stays open. A failed delete shows a
    ''' message, but the form still closes.
    ''' </summary>
    Private Sub BillOfSaleX_Closing( _
        ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        If isSaved = False Then

            If MsgBox("This Bill of Sale is not saved.  Close without saving?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Save") = MsgBoxResult.Yes Then
                Dim cmdD As OleDb.OleDbCommand = New OleDb.OleDbCommand()

                Try

                    With cmdD
                        .Connection = cnn1
                        .CommandText = "DELETE FROM BillOfSale WHERE ID = ?"
                        .Parameters.Add("@ID", OleDb.OleDbType.Integer)
                        .Parameters("@ID").Value = currBillID
                    End With

                    cnn1.Open()
                    cmdD.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("Error... " + ex.Message, MsgBoxStyle.Critical, "Error")
                Finally
                    cnn1.Close()
                End Try

            Else
                e.Cancel = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Copies the customer and trade-in boxes into a new appraisal form, shows it modally and then
    ''' disposes it, because a form shown with ShowDialog is not disposed when it closes.
    ''' </summary>
    Private Sub ButtonAppraisal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAppraisal.Click
        Dim frmAppraisal As TradeinAppraisal = New TradeinAppraisal()
        frmAppraisal.TextBoxFirstName.Text = FirstName.Text
        frmAppraisal.TextBoxLastName.Text = LastName.Text
        frmAppraisal.TextBoxAddress.Text = Address.Text
        frmAppraisal.TextBoxCity.Text = CityTown.Text
        frmAppraisal.TextBoxProvince.Text = Province.Text
        frmAppraisal.TextBoxPostalCode.Text = PostalCode.Text
        frmAppraisal.TextBoxHPhone.Text = HomeTel.Text
        frmAppraisal.TextBoxBPhone.Text = BusTel.Text
        frmAppraisal.TextBoxEmail.Text = Email.Text
        frmAppraisal.TextBoxVin.Text = Me.tVIN.Text
        frmAppraisal.TextBoxYear.Text = Me.tYear.Text
        frmAppraisal.TextBoxMake.Text = Me.tMake.Text
        frmAppraisal.TextBoxModel.Text = Me.tModel.Text
        frmAppraisal.TextBoxtrim.Text = tTrimLevel.Text
        frmAppraisal.TextBoxColour.Text = Me.tColour.Text
        frmAppraisal.TextBoxOdometer.Text = Me.tOdometer.Text
        frmAppraisal.KM.Checked = Me.tKM.Checked
        frmAppraisal.ShowDialog()
        frmAppraisal.Dispose()
    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
