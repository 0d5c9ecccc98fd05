Imports System.Data.OleDb
Imports System.IO

''' <summary>
''' Log-in shown by main_window's Timer1: checks Name and Pasword against Users and sets
''' Module1.usrname and Module1.accesstype (0 administrator, 1 user, 2 view only).
''' </summary>
Public Class Login
    Inherits System.Windows.Forms.Form

    Friend WithEvents LabelName As System.Windows.Forms.Label
    Friend WithEvents LabelPassword As System.Windows.Forms.Label
    Friend WithEvents TextName As System.Windows.Forms.TextBox
    Friend WithEvents TextPassword As System.Windows.Forms.TextBox
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    ''' <summary>
    ''' loggedIn stays False until a matching user row is found; Login_Closed reads it, so
    ''' ButtonOK_Click must set it before calling Close.
    ''' </summary>
    Private loggedIn As Boolean

    ''' <summary>
    ''' The controls are built and placed here by hand, and AcceptButton and CancelButton make Enter
    ''' and Escape act as OK and Cancel.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.LabelName = New System.Windows.Forms.Label
        Me.LabelPassword = New System.Windows.Forms.Label
        Me.TextName = New System.Windows.Forms.TextBox
        Me.TextPassword = New System.Windows.Forms.TextBox
        Me.ButtonOK = New System.Windows.Forms.Button
        Me.ButtonCancel = New System.Windows.Forms.Button
        Me.LabelName.Location = New System.Drawing.Point(16, 24)
        Me.LabelName.Size = New System.Drawing.Size(80, 20)
        Me.LabelName.Text = "User Name"
        Me.LabelPassword.Location = New System.Drawing.Point(16, 56)
        Me.LabelPassword.Size = New System.Drawing.Size(80, 20)
        Me.LabelPassword.Text = "Password"
        Me.TextName.Location = New System.Drawing.Point(104, 24)
        Me.TextName.Size = New System.Drawing.Size(160, 20)
        Me.TextPassword.Location = New System.Drawing.Point(104, 56)
        Me.TextPassword.Size = New System.Drawing.Size(160, 20)
        Me.TextPassword.PasswordChar = "*"c
        Me.ButtonOK.Location = New System.Drawing.Point(104, 96)
        Me.ButtonOK.Text = "&OK"
        Me.ButtonCancel.Location = New System.Drawing.Point(189, 96)
        Me.ButtonCancel.Text = "&Cancel"
        Me.AcceptButton = Me.ButtonOK
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(288, 136)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.LabelName, Me.LabelPassword, Me.TextName, Me.TextPassword, Me.ButtonOK, Me.ButtonCancel})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Login"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ElraVex Log In"
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        Dim path As String = ""
        Try
            ' The first line of path.txt names the folder that holds vehicles.mdb; a read failure
            ' only shows a message, and execution still goes on to the query below.
            Dim reader As New StreamReader(Application.StartupPath + "\path.txt")
            path = reader.ReadLine
            reader.Close()
        Catch
            MsgBox("Error: Cannot Read From path.txt", MsgBoxStyle.Exclamation, "Error")
        End Try
        Dim cnn1 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + path + "\vehicles.mdb")
        ' Fill opens and closes the connection itself when it is closed, so the connection is
        ' never opened explicitly here.
        Dim dap1 As New OleDbDataAdapter
        Dim das1 As New DataSet
        Try
            ' OleDb matches ? placeholders by position, not by name, so the two Add calls must
            ' stay in the same order as Name and Pasword in the query.
            dap1.SelectCommand = New OleDbCommand("SELECT * FROM Users WHERE Name = ? AND Pasword = ?", cnn1)
            dap1.SelectCommand.Parameters.Add("@Name", OleDbType.LongVarWChar).Value = TextName.Text
            dap1.SelectCommand.Parameters.Add("@Pasword", OleDbType.LongVarWChar).Value = TextPassword.Text
            ' Naming the table "Users" in Fill is what lets das1.Tables("Users") find the result
            ' below; any failure here returns with the dialog still open.
            dap1.Fill(das1, "Users")
        Catch ex As Exception
            MsgBox("Error reading users " + ex.Message, MsgBoxStyle.Exclamation, "Error")
            Return
        End Try
        ' No row means no user matched both fields, so the password is selected for retyping and
        ' the dialog stays open.
        If das1.Tables("Users").Rows.Count = 0 Then
            MsgBox("User name or password is invalid", MsgBoxStyle.Exclamation, "Log In")
            TextPassword.Focus()
            TextPassword.SelectAll()
            Return
        End If
        ' Only the first row is read, so if several rows match, the others are ignored.
        usrname = das1.Tables("Users").Rows(0)("Name")
        accesstype = das1.Tables("Users").Rows(0)("Access")
        loggedIn = True
        ' Closing raises Closed, and because loggedIn is True by then, the application keeps
        ' running.
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        ' Cancel leaves loggedIn False, so the Closed handler ends the application.
        Me.Close()
    End Sub

    ' Without a log-in the program does not go on.
    Private Sub Login_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        If Not loggedIn Then Application.Exit()
    End Sub
End Class
