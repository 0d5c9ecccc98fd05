Imports System.Data.OleDb
''' <summary>
''' Adds a customer to Customer.mdb for the new work order screen. The caller reads newcustID once
''' the dialog has closed: the ID of the row just added, or 0 when nothing was saved.
''' </summary>
Partial Public Class NewEditCustomer

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Replaced in the Load handler, so ButtonSave_Click only ever uses the Customer.mdb connection
    ''' built there.
    ''' </summary>
    Private dataConnection As New OleDbConnection
    Friend newcustID As Integer

    Private Sub NewEditCustomer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The path comes from dataPath when the form loads, so dataPath must already be set.
        ' ServiceAndParts reads it from path.txt.
        dataConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dataPath & "\Customer.mdb;Jet OLEDB:Database Password=DB_PASSWORD")
    End Sub

    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        ' The same fields as ElraVex's customer record are required; the others may stay empty.
        Dim required() As TextBox = {FirstName, LastName, Address, City, Province, AreaCode, HomePhone}
        ' Matched to required by index, and the array order decides which empty box is reported.
        ' For example, with LastName and City both empty, "Last Name" is shown and LastName gets
        ' focus.
        Dim names() As String = {"First Name", "Last Name", "Street Address", "City", "Province", "Postal Code", "Home Phone"}
        For i As Integer = 0 To required.Length - 1
            ' The raw text is tested before Trim, so a box holding only spaces passes and is
            ' stored as an empty string.
            If required(i).Text = String.Empty Then
                MsgBox(names(i) & " is a required field", MsgBoxStyle.Information, "Input error")
                required(i).Focus()
                Exit Sub
            End If
        Next

        ' OleDb binds the ? markers by position, not by name, so the Add calls below must follow
        ' the column order of this list.
        Dim cmd As New OleDbCommand("INSERT INTO Customer (FirstName, LastName, StreetAddress, City, Province, AreaCode, HomePhone, WorkPhone, CellPhone, EMail, Notes) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", dataConnection)
        cmd.Parameters.Add("@FirstName", OleDbType.VarWChar).Value = FirstName.Text.Trim
        cmd.Parameters.Add("@LastName", OleDbType.VarWChar).Value = LastName.Text.Trim
        cmd.Parameters.Add("@Address", OleDbType.VarWChar).Value = Address.Text.Trim
        cmd.Parameters.Add("@City", OleDbType.VarWChar).Value = City.Text.Trim
        cmd.Parameters.Add("@Province", OleDbType.VarWChar).Value = Province.Text.Trim
        cmd.Parameters.Add("@AreaCode", OleDbType.VarWChar).Value = AreaCode.Text.Trim
        cmd.Parameters.Add("@HomePhone", OleDbType.VarWChar).Value = HomePhone.Text.Trim
        cmd.Parameters.Add("@WorkPhone", OleDbType.VarWChar).Value = WorkPhone.Text.Trim
        cmd.Parameters.Add("@CellPhone", OleDbType.VarWChar).Value = CellPhone.Text.Trim
        cmd.Parameters.Add("@EMail", OleDbType.VarWChar).Value = EMail.Text.Trim
        cmd.Parameters.Add("@Notes", OleDbType.VarWChar).Value = Notes.Text.Trim
        Try
            dataConnection.Open()
            cmd.ExecuteNonQuery()
            ' @@IDENTITY is read on the same open connection as the insert, so it returns that
            ' row's AutoNumber. It must run before the Finally closes the connection.
            newcustID = New OleDbCommand("SELECT @@IDENTITY", dataConnection).ExecuteScalar
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Runtime Error")
            ' The dialog stays open with newcustID unchanged. Finally still closes the connection.
            Exit Sub
        Finally
            dataConnection.Close()
        End Try
        ' Reached only after both the insert and the ID query succeed.
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub

End Class
