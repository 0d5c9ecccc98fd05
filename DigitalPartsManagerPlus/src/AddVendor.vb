' Validates vendor fields and either inserts a new vendor row or updates an existing one in a Jet
' .mdb database through OLE DB, with recordId choosing which. On load the form builds its
' connection and, when recordId is nonzero, fills the text boxes from that vendor's row. Save
' reuses that connection, opening it only to run the statement and closing it in Finally. After an
' insert the fields are cleared for the next entry, while after an update the form closes.
' recordId has to be set before the form loads, because Load reads it.
Imports System.Data.OleDb

Partial Public Class AddVendor

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ' Use this variable throughout the form to access the database
    ' We initialize this variable to a "dummy" connection, so we don't have to
    ' worry about the connection ever being nothing
    Dim dataConnection As New OleDbConnection
    ' The vendor row that EditVendor shows and saves; 0 adds a new vendor.
    Friend recordId As Integer

    ''' <summary>
    ''' Validation runs top-down and stops at the first bad field, which gets the focus. Only the
    ''' company name is required; the other text fields may be saved empty.
    ''' </summary>
    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click

        If CName.Text = String.Empty Then
            MsgBox("Company Name is a required field", MsgBoxStyle.Information, "Input error")
            CName.Focus()
            Exit Sub
        End If

        'check format of creditLimit
        If CreditLimit.Text = String.Empty Then
            ' Writing "0" into the box itself means a blank entry passes IsNumeric, is stored as
            ' 0, and the user sees the value that was saved.
            CreditLimit.Text = "0"
        End If

        If Not IsNumeric(CreditLimit.Text) Then
            MsgBox("Credit Limit entered is not valid", MsgBoxStyle.Information, "Input Error")
            CreditLimit.Focus()
            CreditLimit.SelectAll()
            Exit Sub
        End If

        ' check format of available credit
        If CrAvailable.Text = String.Empty Then
            CrAvailable.Text = "0"
        End If

        If Not IsNumeric(CrAvailable.Text) Then
            MsgBox("Credit Available entered is not valid", MsgBoxStyle.Information, "Input Error")
            CrAvailable.Focus()
            CrAvailable.SelectAll()
            Exit Sub
        End If

        'if we get here, then the inputs are valid

        ' we now create the insert SQL statement
        Dim command As New OleDbCommand

        ' Building the command has its own guard. If this step fails, for example when CType
        ' cannot turn the credit text into a Decimal, a generic message shows and the method
        ' leaves before the connection is opened.
        Try
            With command
                .Connection = dataConnection
                ' The @names are only labels, because OLE DB binds parameters by position. The Add
                ' calls below must follow the column order of the SQL text.
                .CommandText = "INSERT INTO vendor (Name, Address, City, Province, AreaCode, " _
                    & "Contact, Phone, Fax, email, CreditLimit, AvlCredit) VALUES (@Name, @Address, " _
                    & "@City, @Province, @AreaCode, @Contact, @Phone, @Fax, @email, @CreditLimit, " _
                    & "@AvlCredit)"
                ' add parameters
                .Parameters.Add("@Name", OleDbType.LongVarWChar)
                .Parameters.Add("@Address", OleDbType.LongVarWChar)
                .Parameters.Add("@City", OleDbType.LongVarWChar)
                .Parameters.Add("@Province", OleDbType.LongVarWChar)
                .Parameters.Add("@AreaCode", OleDbType.LongVarWChar)
                .Parameters.Add("@Contact", OleDbType.LongVarWChar)
                .Parameters.Add("@Phone", OleDbType.LongVarWChar)
                .Parameters.Add("@Fax", OleDbType.LongVarWChar)
                .Parameters.Add("@email", OleDbType.LongVarWChar)
                .Parameters.Add("@CreditLimit", OleDbType.Currency)
                .Parameters.Add("@AvlCredit", OleDbType.Currency)

                ' value of parameters
                .Parameters("@Name").Value = CName.Text.Trim
                .Parameters("@Address").Value = CAddress.Text.Trim
                .Parameters("@City").Value = City.Text.Trim
                .Parameters("@Province").Value = Province.Text.Trim
                .Parameters("@AreaCode").Value = AreaCode.Text.Trim
                .Parameters("@Contact").Value = Contact.Text.Trim
                .Parameters("@Phone").Value = Phone.Text.Trim
                .Parameters("@Fax").Value = Fax.Text.Trim
                .Parameters("@email").Value = email.Text.Trim
                .Parameters("@CreditLimit").Value = CType(CreditLimit.Text.Trim, Decimal)
                .Parameters("@AvlCredit").Value = CType(CrAvailable.Text.Trim, Decimal)
                ' For an edit the text is swapped for an UPDATE with ? markers. The eleven values
                ' already added keep their positions, and @ID, added twelfth, lines up with the
                ' final ? in WHERE ID = ?. For example, recordId 7 updates only the row whose ID
                ' is 7.
                If recordId <> 0 Then
                    .CommandText = "UPDATE vendor SET Name = ?, Address = ?, City = ?, Province = ?, AreaCode = ?, Contact = ?, " _
                        & "Phone = ?, Fax = ?, email = ?, CreditLimit = ?, AvlCredit = ? WHERE ID = ?"
                    .Parameters.Add("@ID", OleDbType.Integer).Value = recordId
                End If

            End With

        Catch
            MsgBox("Error....")
            Exit Sub
        End Try

        ' at runtime the insert statement will be executed
        Try
            ' Finally closes the connection whether the statement succeeds or throws, so the next
            ' Save can open it again.
            dataConnection.Open()

            ' with SQL inserts, Not query is used because no records are returned
            command.ExecuteNonQuery()

            ' message if successful
            If recordId <> 0 Then
                MsgBox("Updated vendor", MsgBoxStyle.Information, "Edit Record")
                Me.Close()
            Else
                MsgBox("Added new vendor", MsgBoxStyle.Information, "New Record")
                ' recordId stays 0 here, so the form remains open and each further Save inserts
                ' another vendor.
                clearFields()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            dataConnection.Close()
        End Try

    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Load replaces the empty connection with a real one; Save depends on this having run.
    ''' </summary>
    Private Sub AddVendor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            ' create a new connection to database
            Dim connectionString As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" _
                                                & dataPath & "\Autoparts.mdb;" _
                                                & "Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER"
            dataConnection = New OleDbConnection(connectionString)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' With recordId 0 there is nothing to load, so the boxes stay blank for a new vendor.
        If recordId = 0 Then Exit Sub
        Try
            Dim dap1 As New OleDbDataAdapter
            Dim das1 As New DataSet
            dap1.SelectCommand = New OleDbCommand("SELECT * from vendor WHERE ID = ?", dataConnection)
            dap1.SelectCommand.Parameters.Add("@ID", OleDbType.Integer).Value = recordId
            dap1.Fill(das1, "vendor")
            ' If no vendor has that ID the table is empty, Rows(0) throws, and the catch shows its
            ' message with the boxes left blank.
            Dim row As DataRow = das1.Tables("vendor").Rows(0)
            CName.Text = row("Name").ToString
            CAddress.Text = row("Address").ToString
            City.Text = row("City").ToString
            Province.Text = row("Province").ToString
            AreaCode.Text = row("AreaCode").ToString
            Contact.Text = row("Contact").ToString
            Phone.Text = row("Phone").ToString
            Fax.Text = row("Fax").ToString
            email.Text = row("email").ToString
            ' Formatting gives two decimals, so a stored 1500 shows as "1500.00", which IsNumeric
            ' accepts on the next Save.
            CreditLimit.Text = Format(row("CreditLimit"), "0.00")
            CrAvailable.Text = Format(row("AvlCredit"), "0.00")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub clearFields()
        ' clears the input fields after successful addition
        CName.Text = String.Empty
        CAddress.Text = String.Empty
        City.Text = String.Empty
        Province.Text = String.Empty
        AreaCode.Text = String.Empty
        Contact.Text = String.Empty
        Phone.Text = String.Empty
        Fax.Text = String.Empty
        email.Text = String.Empty
        ' "0.0" passes IsNumeric and converts to 0 if saved unchanged.
        CreditLimit.Text = "0.0"
        CrAvailable.Text = "0.0"
        CName.Focus()
    End Sub

End Class
