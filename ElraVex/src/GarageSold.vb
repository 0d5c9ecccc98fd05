Imports System.Data.OleDb

''' <summary>
''' Records the sale of a used car in its garage register row (Garage, by CarID): the purchaser's
''' name and address, the sale date and the odometer at the sale. Opened by Update when a used car
''' is marked sold.
''' </summary>
Public Class GarageSold
    Inherits System.Windows.Forms.Form

    Friend WithEvents Stock As System.Windows.Forms.Label
    Friend WithEvents Year As System.Windows.Forms.Label
    Friend WithEvents Make As System.Windows.Forms.Label
    Friend WithEvents Model As System.Windows.Forms.Label
    Friend WithEvents Colour As System.Windows.Forms.Label
    Friend WithEvents VIN As System.Windows.Forms.Label
    Friend WithEvents Odometer As System.Windows.Forms.Label
    Friend WithEvents labelSoldDate As System.Windows.Forms.Label
    Friend WithEvents PurName As System.Windows.Forms.TextBox
    Friend WithEvents PurAddress As System.Windows.Forms.TextBox
    Friend WithEvents OdomSold As System.Windows.Forms.TextBox
    Friend WithEvents buttonSave As System.Windows.Forms.Button
    Friend WithEvents buttonCancel As System.Windows.Forms.Button
    ''' <summary>
    ''' Save opens and closes it around its single update.
    ''' </summary>
    Friend cnn1 As New OleDbConnection
    ''' <summary>
    ''' Key of the Garage row the sale is written to. The caller sets it.
    ''' </summary>
    Friend currCarID As Integer
    ''' <summary>
    ''' The caller sets it before the form is shown. Load displays it and Save writes it unchanged.
    ''' </summary>
    Friend SoldDate As Date

    Public Sub New()
        MyBase.New()
        Me.Stock = New System.Windows.Forms.Label
        Me.Year = New System.Windows.Forms.Label
        Me.Make = New System.Windows.Forms.Label
        Me.Model = New System.Windows.Forms.Label
        Me.Colour = New System.Windows.Forms.Label
        Me.VIN = New System.Windows.Forms.Label
        Me.Odometer = New System.Windows.Forms.Label
        Me.labelSoldDate = New System.Windows.Forms.Label
        Me.PurName = New System.Windows.Forms.TextBox
        Me.PurAddress = New System.Windows.Forms.TextBox
        Me.OdomSold = New System.Windows.Forms.TextBox
        Me.buttonSave = New System.Windows.Forms.Button
        Me.buttonCancel = New System.Windows.Forms.Button
        ' values and captions are passed together and pair by position, so both lists must keep
        ' the same order and length. The first eight entries are labels, and only the last three
        ' can be typed in.
        Dim values() As System.Windows.Forms.Control = {Me.Stock, Me.Year, Me.Make, Me.Model, Me.Colour, Me.VIN, Me.Odometer, Me.labelSoldDate, Me.PurName, Me.PurAddress, Me.OdomSold}
        Dim captions() As String = {"Stock Number", "Year", "Make", "Model", "Colour", "VIN Number", "Odometer", "Date Sold", "Sold To - Name", "Sold To - Address", "Odometer (Sold)"}
        AddFieldRows(Me, values, captions, 16)
        Me.PurName.MaxLength = 255
        Me.PurAddress.MaxLength = 255
        Me.buttonSave.Location = New System.Drawing.Point(224, 328)
        Me.buttonSave.Text = "&Save"
        Me.buttonCancel.Location = New System.Drawing.Point(317, 328)
        Me.buttonCancel.Text = "Ca&ncel"
        Me.Controls.Add(Me.buttonSave)
        Me.Controls.Add(Me.buttonCancel)
        Me.AcceptButton = Me.buttonSave
        Me.CancelButton = Me.buttonCancel
        Me.ClientSize = New System.Drawing.Size(408, 368)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GarageSold"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ElraVex - Garage Sold"
    End Sub

    Private Sub GarageSold_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Shows the full month name, a two-digit day and a four-digit year. The date cannot be
        ' edited on this form.
        labelSoldDate.Text = SoldDate.ToString("MMMM dd, yyyy")
        PurName.Focus()
    End Sub

    Private Sub buttonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonSave.Click
        ' All three entries are required, and the odometer must pass IsNumeric.
        If PurName.Text = "" OrElse PurAddress.Text = "" OrElse Not IsNumeric(OdomSold.Text) Then
            MsgBox("Please enter the purchaser's name and address and the odometer at the sale", MsgBoxStyle.Exclamation, "Input Errors")
            Return
        End If
        ' Only the sale columns are set, so the purchase columns of the row keep their values.
        ' Parameters follow the order of the ? placeholders, since OleDb binds by position.
        Dim sqlCmd As New OleDbCommand("UPDATE Garage SET DateOutOfStock = ?, SName = ?, SAddress = ?, OdometerSold = ? WHERE CarID = ?", cnn1)
        ' SoldDate is stored as given, including any time part it carries.
        sqlCmd.Parameters.Add("@DateOutOfStock", OleDbType.Date).Value = SoldDate
        sqlCmd.Parameters.Add("@SName", OleDbType.VarWChar).Value = PurName.Text
        sqlCmd.Parameters.Add("@SAddress", OleDbType.VarWChar).Value = PurAddress.Text
        sqlCmd.Parameters.Add("@OdometerSold", OleDbType.Integer).Value = OdomSold.Text
        sqlCmd.Parameters.Add("@CarID", OleDbType.Integer).Value = currCarID
        Try
            cnn1.Open()
            sqlCmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("Error Saving To Garage Database", MsgBoxStyle.Exclamation, "Error")
            ' On failure the dialog stays open for another try. Finally closes the connection
            ' either way.
            Return
        Finally
            cnn1.Close()
        End Try
        Me.Close()
    End Sub

    Private Sub buttonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonCancel.Click
        Me.Close()
    End Sub
End Class
