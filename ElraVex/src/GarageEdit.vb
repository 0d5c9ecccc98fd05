Imports System.Data.OleDb

''' <summary>
''' Edits the register entries of one garage register row (Garage, by CarID): purchased from,
''' re-sale or consignment, the dates into and out of stock, and sold to. Opened by Garage's Edit.
''' </summary>
Public Class GarageEdit
    Inherits System.Windows.Forms.Form

    Friend WithEvents labelVehicle As System.Windows.Forms.Label
    Friend WithEvents PName As System.Windows.Forms.TextBox
    Friend WithEvents PAddress As System.Windows.Forms.TextBox
    Friend WithEvents Resale As System.Windows.Forms.CheckBox
    Friend WithEvents DateIntoStock As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateOutOfStock As System.Windows.Forms.DateTimePicker
    Friend WithEvents OdometerSold As System.Windows.Forms.TextBox
    Friend WithEvents SName As System.Windows.Forms.TextBox
    Friend WithEvents SAddress As System.Windows.Forms.TextBox
    Friend WithEvents Notes As System.Windows.Forms.TextBox
    Friend WithEvents buttonSave As System.Windows.Forms.Button
    Friend WithEvents buttonCancel As System.Windows.Forms.Button
    ''' <summary>
    ''' Load and Save share this connection. Fill opens and closes it itself when it is closed,
    ''' while Save opens and closes it around its command.
    ''' </summary>
    Friend cnn1 As New OleDbConnection
    ''' <summary>
    ''' Key of the Garage row to show and update. The caller sets it before the form is shown.
    ''' </summary>
    Friend currCarID As Integer

    Public Sub New()
        MyBase.New()
        Me.labelVehicle = New System.Windows.Forms.Label
        Me.PName = New System.Windows.Forms.TextBox
        Me.PAddress = New System.Windows.Forms.TextBox
        Me.Resale = New System.Windows.Forms.CheckBox
        Me.DateIntoStock = New System.Windows.Forms.DateTimePicker
        Me.DateOutOfStock = New System.Windows.Forms.DateTimePicker
        Me.OdometerSold = New System.Windows.Forms.TextBox
        Me.SName = New System.Windows.Forms.TextBox
        Me.SAddress = New System.Windows.Forms.TextBox
        Me.Notes = New System.Windows.Forms.TextBox
        Me.buttonSave = New System.Windows.Forms.Button
        Me.buttonCancel = New System.Windows.Forms.Button
        Me.labelVehicle.Location = New System.Drawing.Point(16, 12)
        Me.labelVehicle.Size = New System.Drawing.Size(376, 20)
        Me.Controls.Add(Me.labelVehicle)
        ' The two arrays are passed together to AddFieldRows and pair by position. A control added
        ' or moved here needs its caption at the same index in captions.
        Dim values() As System.Windows.Forms.Control = {Me.PName, Me.PAddress, Me.Resale, Me.DateIntoStock, Me.DateOutOfStock, Me.OdometerSold, Me.SName, Me.SAddress, Me.Notes}
        Dim captions() As String = {"Pur. From - Name", "Pur. From - Address", "Re-sale", "Date Into Stock", "Sold Date", "Odometer (Sold)", "Sold To - Name", "Sold To - Address", "Notes"}
        AddFieldRows(Me, values, captions, 44)
        ' Both purchase fields are limited to 255 characters.
        Me.PName.MaxLength = 255
        Me.PAddress.MaxLength = 255
        ' An unticked sold date is a car still in stock (no date).
        Me.DateOutOfStock.ShowCheckBox = True
        Me.buttonSave.Location = New System.Drawing.Point(224, 304)
        Me.buttonSave.Text = "&Save"
        Me.buttonCancel.Location = New System.Drawing.Point(317, 304)
        Me.buttonCancel.Text = "Ca&ncel"
        Me.Controls.Add(Me.buttonSave)
        Me.Controls.Add(Me.buttonCancel)
        ' Enter runs Save and Escape runs Cancel.
        Me.AcceptButton = Me.buttonSave
        Me.CancelButton = Me.buttonCancel
        Me.ClientSize = New System.Drawing.Size(408, 344)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GarageEdit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ElraVex - Garage Edit"
    End Sub

    Private Sub GarageEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dap1 As New OleDbDataAdapter
        Dim das1 As New DataSet
        ' OleDb binds ? placeholders by position, not by parameter name.
        dap1.SelectCommand = New OleDbCommand("SELECT * FROM Garage WHERE CarID = ?", cnn1)
        dap1.SelectCommand.Parameters.Add("@CarID", OleDbType.Integer).Value = currCarID
        Try
            ' A failed read shows the error and leaves every field at its default.
            dap1.Fill(das1, "Garage")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
            Return
        End Try
        ' With no row for currCarID the form stays open with empty fields, and a Save would update
        ' no row.
        If das1.Tables("Garage").Rows.Count = 0 Then Return
        Dim row As DataRow = das1.Tables("Garage").Rows(0)
        ' The label line holds the stock number, year, make, model and VIN, separated by spaces.
        labelVehicle.Text = row("StockNumber") & "   " & row("aYear") & " " & row("Make") & " " & row("Model") & "   " & row("VIN")
        PName.Text = row("PName")
        PAddress.Text = row("PAddress")
        Resale.Checked = CBool(row("Resale"))
        ' A null stock-in date leaves the picker at its initial value, which Save will then write.
        If Not IsDBNull(row("DateIntoStock")) Then DateIntoStock.Value = row("DateIntoStock")
        ' An unticked picker stands for null, the same rule Save applies when it writes
        ' DateOutOfStock.
        If IsDBNull(row("DateOutOfStock")) Then
            DateOutOfStock.Checked = False
        Else
            DateOutOfStock.Value = row("DateOutOfStock")
            DateOutOfStock.Checked = True
        End If
        OdometerSold.Text = row("OdometerSold")
        SName.Text = row("SName")
        SAddress.Text = row("SAddress")
        Notes.Text = row("Notes")
    End Sub

    Private Sub buttonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonSave.Click
        ' Both purchase fields must be filled and the sale odometer must be numeric. The sold-to
        ' fields may stay empty.
        If PName.Text = "" OrElse PAddress.Text = "" OrElse Not IsNumeric(OdometerSold.Text) Then
            MsgBox("Please enter the name and address purchased from, and the odometer at the sale (0 if not sold)", MsgBoxStyle.Exclamation, "Input Errors")
            Return
        End If
        ' The parameters below are added in the order of the ? placeholders. Adding or reordering
        ' a column in the SQL needs the same change in the parameter list.
        Dim sqlCmd As New OleDbCommand("UPDATE Garage SET PName = ?, PAddress = ?, Resale = ?, DateIntoStock = ?, DateOutOfStock = ?, OdometerSold = ?, SName = ?, SAddress = ?, Notes = ? WHERE CarID = ?", cnn1)
        sqlCmd.Parameters.Add("@PName", OleDbType.VarWChar).Value = PName.Text
        sqlCmd.Parameters.Add("@PAddress", OleDbType.VarWChar).Value = PAddress.Text
        sqlCmd.Parameters.Add("@Resale", OleDbType.Boolean).Value = Resale.Checked
        ' .Date drops the time of day, so only the calendar date is stored.
        sqlCmd.Parameters.Add("@DateIntoStock", OleDbType.Date).Value = DateIntoStock.Value.Date
        If DateOutOfStock.Checked Then
            sqlCmd.Parameters.Add("@DateOutOfStock", OleDbType.Date).Value = DateOutOfStock.Value.Date
        Else
            sqlCmd.Parameters.Add("@DateOutOfStock", OleDbType.Date).Value = DBNull.Value
        End If
        ' The text has already passed IsNumeric, and the provider converts it to Integer.
        sqlCmd.Parameters.Add("@OdometerSold", OleDbType.Integer).Value = OdometerSold.Text
        sqlCmd.Parameters.Add("@SName", OleDbType.VarWChar).Value = SName.Text
        sqlCmd.Parameters.Add("@SAddress", OleDbType.VarWChar).Value = SAddress.Text
        sqlCmd.Parameters.Add("@Notes", OleDbType.VarWChar).Value = Notes.Text
        sqlCmd.Parameters.Add("@CarID", OleDbType.Integer).Value = currCarID
        Try
            ' Open sits inside Try, so a connection failure gets the same message as a failed
            ' update.
            cnn1.Open()
            sqlCmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("Error Saving To Garage Database", MsgBoxStyle.Exclamation, "Error")
            ' Return leaves the dialog open with the entries intact so the user can retry. Finally
            ' still closes the connection.
            Return
        Finally
            cnn1.Close()
        End Try
        ' Reached only after a successful update.
        Me.Close()
    End Sub

    Private Sub buttonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonCancel.Click
        Me.Close()
    End Sub
End Class
