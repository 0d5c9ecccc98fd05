Imports System.Data.OleDb

''' <summary>
''' "Add Creditors" of main_window's File menu: adds a Creditors row, the lenders that the
''' insurance form offers by name.
''' </summary>
Public Class AddCreditor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Assigned by the caller before the dialog is shown; this form only opens and closes it.
    ''' </summary>
    Friend cnn1 As OleDbConnection
    ''' <summary>One box a Creditors column, in the order of Columns.</summary>
    Friend ReadOnly Boxes(6) As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Used as both the SQL column list and the parameter names. Index i lines up with Boxes(i) and
    ''' with the captions, and the seven entries match the seven ? markers.
    ''' </summary>
    Private ReadOnly Columns() As String = {"Name", "SuiteNo", "Street", "City", "Province", "Postalcode", "Telephone"}
    Friend WithEvents ButtonAdd As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button

    Public Sub New()
        MyBase.New()
        Dim captions() As String = {"Name", "Suite No.", "Street", "City", "Province", "Postal Code", "Telephone"}
        ' The boxes must exist before AddFieldRows receives them together with the captions.
        For i As Integer = 0 To 6
            Boxes(i) = New System.Windows.Forms.TextBox
        Next
        AddFieldRows(Me, Boxes, captions, 16)
        Me.ButtonAdd = New System.Windows.Forms.Button
        Me.ButtonCancel = New System.Windows.Forms.Button
        Me.ButtonAdd.Location = New System.Drawing.Point(224, 216)
        Me.ButtonAdd.Text = "&Add"
        Me.ButtonCancel.Location = New System.Drawing.Point(317, 216)
        Me.ButtonCancel.Text = "&Cancel"
        Me.Controls.Add(Me.ButtonAdd)
        Me.Controls.Add(Me.ButtonCancel)
        ' Enter runs Add and Esc runs Cancel.
        Me.AcceptButton = Me.ButtonAdd
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(408, 256)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AddCreditor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add Creditors"
    End Sub

    Private Sub ButtonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdd.Click
        ' The name is the only required field; the other columns may be saved empty.
        If Boxes(0).Text = "" Then
            MsgBox("Enter the creditor's name", MsgBoxStyle.Information, "Add Creditors")
            Return
        End If
        Dim cmd As New OleDbCommand("INSERT INTO Creditors (" + String.Join(", ", Columns) + ") VALUES (?, ?, ?, ?, ?, ?, ?)", cnn1)
        For i As Integer = 0 To 6
            ' Values are stored exactly as typed, without Trim; each parameter binds by its
            ' position in the loop.
            cmd.Parameters.Add("@" + Columns(i), OleDbType.LongVarWChar).Value = Boxes(i).Text
        Next
        Try
            cnn1.Open()
            cmd.ExecuteNonQuery()
            MsgBox("Creditor " + Boxes(0).Text + " added", MsgBoxStyle.Information, "Add Creditors")
            ' Closes only after the insert succeeds. On an error the form stays open so the entry
            ' can be retried.
            Me.Close()
        Catch ex As Exception
            MsgBox("Error adding creditor " + ex.Message, MsgBoxStyle.Exclamation, "Error")
        Finally
            ' Runs on success and on failure, so the connection never stays open between clicks.
            cnn1.Close()
        End Try
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub
End Class
