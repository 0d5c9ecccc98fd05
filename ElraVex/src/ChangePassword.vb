Imports System.Data.OleDb
Imports System.IO
''' <summary>
''' Form that checks the old password of the user held in usrname against the Users table, and
''' writes the new password once the new password and its confirmation match.
''' </summary>
Public Class ChangePassword

    ''' <summary>
    ''' Replaced on Load by a connection to vehicles.mdb in the folder read from path.txt; it is
    ''' opened explicitly only around the update.
    ''' </summary>
    Friend cnn1 As System.Data.OleDb.OleDbConnection = New System.Data.OleDb.OleDbConnection()
    Private dap1 As System.Data.OleDb.OleDbDataAdapter = New System.Data.OleDb.OleDbDataAdapter()
    Private das1 As System.Data.DataSet = New System.Data.DataSet()
    ''' <summary>
    ''' ID of the row matched by the lookup, reused as a condition of the update.
    ''' </summary>
    Private usrid As Integer
    Private path As String

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub ChangePassword_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim reader As StreamReader
        Dim stg As String
        Try
            ' path.txt must sit beside the executable; only its first line is used, as the
            ' database folder.
            reader = New StreamReader(Application.StartupPath + "\path.txt")
            path = reader.ReadLine
            reader.Close()
        Catch
            MsgBox("Error: Cannot Read From path.txt", MsgBoxStyle.Exclamation, "Error")
            Me.Close()
            Exit Sub
        End Try
        stg = path + "\vehicles.mdb"
        cnn1 = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + stg + ";Jet OLEDB:Database Password=DATABASE_PASSWORD")
    End Sub

    Private Sub ButtonChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonChange.Click

        ' A blank old or new password stops here before any database access; a blank confirmation
        ' is caught later by the mismatch check.
        If TextNewPassword.Text = "" Or TextOldPassword.Text = "" Then
            MsgBox("Password fields cannot be empty", MsgBoxStyle.Information, "Change password")
            Return
        End If

        ' OleDb parameters are positional, so the Add order must follow the ? markers: name first,
        ' then old password.
        dap1.SelectCommand = New OleDb.OleDbCommand("SELECT * FROM Users WHERE Name = ? AND Pasword = ?", cnn1)
        dap1.SelectCommand.Parameters.Add("@Name", OleDb.OleDbType.LongVarWChar)
        dap1.SelectCommand.Parameters("@Name").Value = usrname

        dap1.SelectCommand.Parameters.Add("@Pasword", OleDb.OleDbType.LongVarWChar)
        dap1.SelectCommand.Parameters("@Pasword").Value = Me.TextOldPassword.Text
        ' Clearing first keeps rows from an earlier click from counting as a match.
        das1.Clear()
        ' Fill opens the closed connection itself and closes it again afterwards.
        dap1.Fill(das1, "Users")
        das1.CaseSensitive = True
        ' define the primary key of the table
        ' necessary for the editing (changing the data)
        Dim col(0) As DataColumn
        col(0) = das1.Tables("Users").Columns("ID")
        das1.Tables("Users").PrimaryKey = col

        ' Zero rows means the name and old password matched no user.
        If das1.Tables("Users").Rows.Count > 0 Then
            usrid = das1.Tables("Users").Rows(0)("ID")

            ' String.Equals compares ordinally, so "Abc" and "abc" count as different.
            If String.Equals(Me.TextNewPassword.Text, Me.TextConfirm.Text) Then

                Dim cmdU As OleDb.OleDbCommand = New OleDb.OleDbCommand()

                Try
                    With cmdU
                        .Connection = cnn1
                        ' The parameters below are added in the same order as the three ? markers:
                        ' new password, ID, then name.
                        .CommandText = "UPDATE Users SET Pasword = ? WHERE ID = ? and Name = ?"
                        .Parameters.Add("@Pasword", OleDb.OleDbType.LongVarWChar)
                        .Parameters.Add("@ID", OleDb.OleDbType.Integer)
                        .Parameters.Add("@Name", OleDb.OleDbType.LongVarWChar)

                        .Parameters("@Pasword").Value = Me.TextNewPassword.Text
                        .Parameters("@ID").Value = usrid
                        .Parameters("@Name").Value = usrname

                    End With

                    ' Finally closes the connection whether Open or ExecuteNonQuery succeeds or
                    ' throws.
                    cnn1.Open()
                    cmdU.ExecuteNonQuery()

                    MsgBox("Password Changed and New Password Saved", MsgBoxStyle.Information, "New Password")
                    Me.TextOldPassword.Text = ""
                    Me.TextNewPassword.Text = ""
                    Me.TextConfirm.Text = ""
                Catch ex As Exception
                    MsgBox("Error Changing Password " + ex.Message, MsgBoxStyle.Exclamation, "Error")
                Finally
                    cnn1.Close()
                End Try

            Else
                ' The old password stays in place, so only the new pair has to be retyped.
                MsgBox("New Passwords entered are not same", MsgBoxStyle.Exclamation, "Error")
                Me.TextNewPassword.Focus()
                Me.TextNewPassword.SelectAll()
                Me.TextConfirm.Text = ""
            End If

        Else
            MsgBox("Old Password entered is invalid or username and password does not match", MsgBoxStyle.Exclamation, "Error")
            Me.TextOldPassword.Focus()
            Me.TextOldPassword.SelectAll()
        End If


    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        ' Closes without writing anything.
        Me.Close()

    End Sub
End Class
