Imports System.Data.OleDb

''' <summary>
''' "Add New User" of main_window's File menu: adds a Users row with a name, a password and an
''' access type (0 Dealer Principal = administrator, 1 Financing = user, 2 Sales Person = view only).
''' </summary>
Public Class AddUser
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Assigned by the caller before ShowDialog; this form only opens and closes it around the
    ''' insert.
    ''' </summary>
    Friend cnn1 As OleDbConnection
    Friend WithEvents LabelName As System.Windows.Forms.Label
    Friend WithEvents LabelPassword As System.Windows.Forms.Label
    Friend WithEvents LabelAccess As System.Windows.Forms.Label
    Friend WithEvents TextName As System.Windows.Forms.TextBox
    Friend WithEvents TextPassword As System.Windows.Forms.TextBox
    Friend WithEvents ComboAccess As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonAdd As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button

    Public Sub New()
        MyBase.New()
        Me.LabelName = New System.Windows.Forms.Label
        Me.LabelPassword = New System.Windows.Forms.Label
        Me.LabelAccess = New System.Windows.Forms.Label
        Me.TextName = New System.Windows.Forms.TextBox
        Me.TextPassword = New System.Windows.Forms.TextBox
        Me.ComboAccess = New System.Windows.Forms.ComboBox
        Me.ButtonAdd = New System.Windows.Forms.Button
        Me.ButtonCancel = New System.Windows.Forms.Button
        Me.LabelName.Location = New System.Drawing.Point(16, 24)
        Me.LabelName.Size = New System.Drawing.Size(80, 20)
        Me.LabelName.Text = "User Name"
        Me.LabelPassword.Location = New System.Drawing.Point(16, 56)
        Me.LabelPassword.Size = New System.Drawing.Size(80, 20)
        Me.LabelPassword.Text = "Password"
        Me.LabelAccess.Location = New System.Drawing.Point(16, 88)
        Me.LabelAccess.Size = New System.Drawing.Size(80, 20)
        Me.LabelAccess.Text = "Access"
        Me.TextName.Location = New System.Drawing.Point(104, 24)
        Me.TextName.Size = New System.Drawing.Size(160, 20)
        Me.TextPassword.Location = New System.Drawing.Point(104, 56)
        Me.TextPassword.Size = New System.Drawing.Size(160, 20)
        ' Only the display is masked; TextPassword.Text still holds the plain text that is written
        ' below.
        Me.TextPassword.PasswordChar = "*"c
        Me.ComboAccess.Location = New System.Drawing.Point(104, 88)
        Me.ComboAccess.Size = New System.Drawing.Size(160, 21)
        ' DropDownList allows no typed text, so after the default set below, SelectedIndex is
        ' always 0, 1 or 2.
        Me.ComboAccess.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ' Each entry's position is the Access value stored, so reordering or inserting entries
        ' changes the codes written for new users.
        Me.ComboAccess.Items.AddRange(New Object() {"Dealer Principal", "Financing", "Sales Person"})
        ' New users start at index 2, the lowest access level, unless another level is picked.
        Me.ComboAccess.SelectedIndex = 2
        Me.ButtonAdd.Location = New System.Drawing.Point(104, 128)
        Me.ButtonAdd.Text = "&Add"
        Me.ButtonCancel.Location = New System.Drawing.Point(189, 128)
        Me.ButtonCancel.Text = "&Cancel"
        Me.AcceptButton = Me.ButtonAdd
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(288, 168)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.LabelName, Me.LabelPassword, Me.LabelAccess, Me.TextName, Me.TextPassword, Me.ComboAccess, Me.ButtonAdd, Me.ButtonCancel})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AddUser"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add New User"
    End Sub

    Private Sub ButtonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdd.Click
        ' VB's Or evaluates both sides, and either empty box blocks the insert. A name or password
        ' of only spaces passes, since nothing is trimmed.
        If TextName.Text = "" Or TextPassword.Text = "" Then
            MsgBox("User name and password cannot be empty", MsgBoxStyle.Information, "Add user")
            Return
        End If
        ' The three ? markers bind positionally, so the parameters below must be added in the
        ' order Name, Pasword, Access.
        Dim cmd As New OleDbCommand("INSERT INTO Users (Name, Pasword, Access) VALUES (?, ?, ?)", cnn1)
        cmd.Parameters.Add("@Name", OleDbType.LongVarWChar).Value = TextName.Text
        cmd.Parameters.Add("@Pasword", OleDbType.LongVarWChar).Value = TextPassword.Text
        ' For example, picking Financing stores the integer 1, its index in the combo list.
        cmd.Parameters.Add("@Access", OleDbType.Integer).Value = ComboAccess.SelectedIndex
        Try
            cnn1.Open()
            cmd.ExecuteNonQuery()
            MsgBox("User " + TextName.Text + " added", MsgBoxStyle.Information, "Add user")
            ' Closes only after a successful insert. The success message is shown first, using the
            ' name as typed.
            Me.Close()
        Catch ex As Exception
            ' The form stays open after an error so the entry can be corrected. The Finally block
            ' still closes the connection.
            MsgBox("Error adding user " + ex.Message, MsgBoxStyle.Exclamation, "Error")
        Finally
            cnn1.Close()
        End Try
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        ' Nothing is written when the dialog is cancelled.
        Me.Close()
    End Sub
End Class
