' Stand-in for the Jet 4.0 OLE DB provider (System.Data.OleDb), which Mono does not implement.
' The .mdb files are SQLite databases here; this file reaches them through Mono.Data.Sqlite.
' It holds only the members the three parts call, and does Jet's share of the work:
'  - "Data Source=" names an existing file; backslashes and letter case do not matter; a missing
'    file is refused; the Jet password is ignored.
'  - "?" and "@name" markers are bound by position; surplus parameters are ignored.
'  - values are converted by the parameter's OleDbType; booleans are stored as 1/0, dates as
'    'yyyy-MM-dd HH:mm:ss' text, money as numbers.
'  - names that begin with a digit (14Rims) are put in brackets.
'  - SELECT @@IDENTITY gives the ID that the connection's last insert generated.
' SQLite errors come back as OleDbException.
Imports System.Collections.Generic
Imports System.Data
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Public Property ConnectionString As String
        Friend Sqlite As SqliteConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            ' The string is only stored here, while System.Data.OleDb checks it as soon as it is
            ' set and throws ArgumentException when it is malformed or names no Provider; this
            ' stub reads only its Data Source part, and only when Open runs.
            Me.ConnectionString = connectionString
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                If Sqlite Is Nothing Then Return ConnectionState.Closed
                Return Sqlite.State
            End Get
        End Property

        Public Sub Open()
            If State <> ConnectionState.Closed Then
                Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
            End If
            Dim source As String = ""
            For Each part As String In (ConnectionString & "").Split(";"c)
                Dim eq As Integer = part.IndexOf("="c)
                If eq > 0 AndAlso part.Substring(0, eq).Trim().ToLowerInvariant() = "data source" Then
                    source = part.Substring(eq + 1).Trim()
                End If
            Next
            ' With no connection string at all, this stub throws OleDbException naming an empty
            ' file, unlike System.Data.OleDb, which throws InvalidOperationException because the
            ' ConnectionString property has not been initialized.
            Dim file As String = FindFile(source)
            If file Is Nothing Then Throw New OleDbException("Could not find file '" & source & "'.", 0)
            Sqlite = New SqliteConnection("Data Source=" & file)
            Sqlite.Open()
        End Sub

        ' The existing file whose path matches, ignoring the case of each folder and file name.
        Private Shared Function FindFile(ByVal path As String) As String
            path = path.Replace("\"c, "/"c)
            If path = "" Then Return Nothing
            If File.Exists(path) Then Return path
            Dim current As String = "."
            If path.StartsWith("/") Then current = "/"
            For Each name As String In path.Split("/"c)
                If name = "" Then Continue For
                Dim exact As String = IO.Path.Combine(current, name)
                If File.Exists(exact) OrElse Directory.Exists(exact) Then
                    current = exact
                    Continue For
                End If
                If Not Directory.Exists(current) Then Return Nothing
                Dim found As String = Nothing
                For Each entry As String In Directory.GetFileSystemEntries(current)
                    If String.Equals(IO.Path.GetFileName(entry), name, StringComparison.OrdinalIgnoreCase) Then
                        found = entry
                        Exit For
                    End If
                Next
                If found Is Nothing Then Return Nothing
                current = found
            Next
            If File.Exists(current) Then Return current Else Return Nothing
        End Function

        Public Function BeginTransaction() As OleDbTransaction
            Return New OleDbTransaction(Me)
        End Function

        Public Sub Close()
            If Sqlite IsNot Nothing Then
                Sqlite.Dispose()
                Sqlite = Nothing
            End If
        End Sub
    End Class

    Public Class OleDbParameter
        Public Property ParameterName As String
        Public Property OleDbType As OleDbType
        Public Property Value As Object
        Public Property SourceColumn As String = ""

        ' The value as SQLite stores it: converted to the parameter's type as the OLE DB layer
        ' does, then booleans as 1/0 and dates as text.
        Friend Function SqliteValue() As Object
            Dim v As Object = Value
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return v
            Dim target As Type = Nothing
            Select Case OleDbType
                Case OleDbType.Boolean : target = GetType(Boolean)
                Case OleDbType.Date, OleDbType.DBDate, OleDbType.DBTimeStamp : target = GetType(DateTime)
                Case OleDbType.Currency, OleDbType.Decimal, OleDbType.Numeric : target = GetType(Decimal)
                Case OleDbType.TinyInt : target = GetType(SByte)
                Case OleDbType.SmallInt : target = GetType(Short)
                Case OleDbType.Integer : target = GetType(Integer)
                Case OleDbType.BigInt : target = GetType(Long)
                Case OleDbType.Single : target = GetType(Single)
                Case OleDbType.Double : target = GetType(Double)
                Case OleDbType.Char, OleDbType.VarChar, OleDbType.LongVarChar, OleDbType.WChar,
                     OleDbType.VarWChar, OleDbType.LongVarWChar, OleDbType.BSTR : target = GetType(String)
            End Select
            If target IsNot Nothing AndAlso v.GetType() IsNot target Then
                Try
                    If target Is GetType(Decimal) AndAlso TypeOf v Is String Then
                        v = Decimal.Parse(CStr(v), NumberStyles.Currency)
                    Else
                        v = Convert.ChangeType(v, target)
                    End If
                Catch ex As Exception
                    Throw New InvalidCastException("Failed to convert parameter value from a " &
                        v.GetType().Name & " to a " & target.Name & ".", ex)
                End Try
            End If
            If TypeOf v Is Boolean Then
                If CBool(v) Then Return 1 Else Return 0
            End If
            If TypeOf v Is DateTime Then
                Dim d As DateTime = CDate(v)
                ' An OLE date has no year 1: the empty Date goes in as day 0, 30 December 1899.
                If OleDbType = OleDbType.Date AndAlso d = DateTime.MinValue Then d = New DateTime(1899, 12, 30)
                Return d.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
            End If
            Return v
        End Function
    End Class

    Public Class OleDbParameterCollection
        Private ReadOnly list As New List(Of OleDbParameter)

        Public Function Add(ByVal name As String, ByVal type As OleDbType) As OleDbParameter
            Dim p As New OleDbParameter
            p.ParameterName = name
            p.OleDbType = type
            list.Add(p)
            Return p
        End Function

        ' The value's own type is kept (OleDbType.Empty converts nothing).
        Public Function Add(ByVal name As String, ByVal value As Object) As OleDbParameter
            Dim p As New OleDbParameter
            p.ParameterName = name
            p.OleDbType = OleDbType.Empty
            p.Value = value
            list.Add(p)
            Return p
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As OleDbParameter
            Get
                For Each p As OleDbParameter In list
                    If String.Equals(p.ParameterName, name, StringComparison.OrdinalIgnoreCase) Then Return p
                Next
                Throw New IndexOutOfRangeException("An OleDbParameter with ParameterName '" & name & "' is not contained by this OleDbParameterCollection.")
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As OleDbParameter
            Get
                Return list(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return list.Count
            End Get
        End Property

        Public Sub Clear()
            list.Clear()
        End Sub
    End Class

    Public Class OleDbCommand
        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        ''' <summary>
        ''' Never read in this stub: every command runs as SQL text, whereas System.Data.OleDb runs
        ''' a StoredProcedure command as a call to the named procedure.
        ''' </summary>
        Public Property CommandType As CommandType = CommandType.Text
        Public ReadOnly Property Parameters As New OleDbParameterCollection
        ''' <summary>
        ''' Never read in this stub: a command runs inside the connection's open transaction whether
        ''' or not this is set, unlike System.Data.OleDb, which throws InvalidOperationException
        ''' when a command on a connection with a pending local transaction has no Transaction.
        ''' </summary>
        Public Property Transaction As OleDbTransaction

        Public Sub New()
        End Sub

        Public Sub New(ByVal commandText As String, ByVal connection As OleDbConnection)
            Me.CommandText = commandText
            Me.Connection = connection
        End Sub

        ' The SQLite command for this text and these parameters. Markers become @p0, @p1, ... in
        ' order; names beginning with a digit go in brackets; quoted text is left alone.
        Friend Function ToSqlite(ByVal caller As String) As SqliteCommand
            If Connection Is Nothing OrElse Connection.State <> ConnectionState.Open Then
                Throw New InvalidOperationException(caller & " requires an open and available Connection. The connection's current state is closed.")
            End If
            Dim sql As String = (CommandText & "").Replace("@@IDENTITY", "last_insert_rowid()")
            Dim sb As New StringBuilder
            Dim values As New List(Of Object)
            Dim i As Integer = 0
            While i < sql.Length
                Dim c As Char = sql(i)
                Dim j As Integer = i + 1
                If c = "'"c OrElse c = """"c OrElse c = "["c Then
                    Dim close As Char = c
                    If c = "["c Then close = "]"c
                    While j < sql.Length AndAlso sql(j) <> close
                        j += 1
                    End While
                    j = Math.Min(j + 1, sql.Length)
                    sb.Append(sql, i, j - i)
                ElseIf c = "?"c OrElse (c = "@"c AndAlso j < sql.Length AndAlso IsWord(sql(j))) Then
                    If c = "@"c Then
                        While j < sql.Length AndAlso IsWord(sql(j))
                            j += 1
                        End While
                    End If
                    Dim n As Integer = values.Count
                    If n >= Parameters.Count Then
                        Throw New OleDbException("No value given for one or more required parameters.", 0)
                    End If
                    values.Add(Parameters(n).SqliteValue())
                    If values(n) Is Nothing Then
                        Throw New OleDbException("Parameter ?_" & (n + 1) & " has no default value.", 0)
                    End If
                    sb.Append(" @p").Append(n).Append(" ")
                ElseIf IsWord(c) Then
                    While j < sql.Length AndAlso IsWord(sql(j))
                        j += 1
                    End While
                    Dim word As String = sql.Substring(i, j - i)
                    Dim quote As Boolean = Char.IsDigit(c)
                    If quote Then
                        quote = False
                        For Each ch As Char In word
                            If Not Char.IsDigit(ch) Then quote = True
                        Next
                    End If
                    If quote Then sb.Append("[" & word & "]") Else sb.Append(word)
                Else
                    sb.Append(c)
                End If
                i = j
            End While
            Dim cmd As New SqliteCommand(sb.ToString(), Connection.Sqlite)
            For n As Integer = 0 To values.Count - 1
                cmd.Parameters.Add(New SqliteParameter("@p" & n, values(n)))
            Next
            Return cmd
        End Function

        Private Shared Function IsWord(ByVal c As Char) As Boolean
            Return Char.IsLetterOrDigit(c) OrElse c = "_"c
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = ToSqlite("ExecuteNonQuery")
                Try
                    Return cmd.ExecuteNonQuery()
                Catch ex As SqliteException
                    Throw New OleDbException(ex.Message, CInt(ex.ErrorCode))
                End Try
            End Using
        End Function

        Public Function ExecuteScalar() As Object
            Using cmd As SqliteCommand = ToSqlite("ExecuteScalar")
                Try
                    Return cmd.ExecuteScalar()
                Catch ex As SqliteException
                    Throw New OleDbException(ex.Message, CInt(ex.ErrorCode))
                End Try
            End Using
        End Function
    End Class

    Public Class OleDbDataAdapter
        Public Property SelectCommand As OleDbCommand
        Public Property DeleteCommand As OleDbCommand

        ' Like any adapter: a closed connection is opened for the call and closed after it; an
        ' open one stays open.
        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Dim con As OleDbConnection = SelectCommand.Connection
            Dim opened As Boolean = con IsNot Nothing AndAlso con.State = ConnectionState.Closed
            If opened Then con.Open()
            Try
                Using cmd As SqliteCommand = SelectCommand.ToSqlite("Fill"), da As New SqliteDataAdapter(cmd)
                    Return da.Fill(dataSet, srcTable)
                End Using
            Catch ex As SqliteException
                Throw New OleDbException(ex.Message, CInt(ex.ErrorCode))
            Finally
                If opened Then con.Close()
            End Try
        End Function

        ' Sends the table's deleted rows through DeleteCommand, taking the parameters with a
        ' SourceColumn from the row's original values. Added or changed rows need commands that
        ' the parts never give, so they fail as they would on Windows.
        Public Function Update(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Dim table As DataTable = dataSet.Tables(srcTable)
            If table Is Nothing Then
                Throw New InvalidOperationException("Update unable to find TableMapping['" & srcTable & "'] or DataTable '" & srcTable & "'.")
            End If
            Dim rows As DataRow() = table.Select("", "", DataViewRowState.Added Or DataViewRowState.ModifiedCurrent Or DataViewRowState.Deleted)
            If rows.Length = 0 Then Return 0
            Dim con As OleDbConnection = Nothing
            Dim opened As Boolean = False
            Try
                For Each row As DataRow In rows
                    If row.RowState <> DataRowState.Deleted Then
                        If row.RowState = DataRowState.Added Then
                            Throw New InvalidOperationException("Update requires a valid InsertCommand when passed DataRow collection with new rows.")
                        Else
                            Throw New InvalidOperationException("Update requires a valid UpdateCommand when passed DataRow collection with modified rows.")
                        End If
                    End If
                    If DeleteCommand Is Nothing Then
                        Throw New InvalidOperationException("Update requires a valid DeleteCommand when passed DataRow collection with deleted rows.")
                    End If
                    If con Is Nothing Then
                        con = DeleteCommand.Connection
                        opened = con IsNot Nothing AndAlso con.State = ConnectionState.Closed
                        If opened Then con.Open()
                    End If
                    For i As Integer = 0 To DeleteCommand.Parameters.Count - 1
                        Dim p As OleDbParameter = DeleteCommand.Parameters(i)
                        If p.SourceColumn <> "" Then p.Value = row(p.SourceColumn, DataRowVersion.Original)
                    Next
                    If DeleteCommand.ExecuteNonQuery() = 0 Then
                        Throw New DBConcurrencyException("Concurrency violation: the DeleteCommand affected 0 of the expected 1 records.")
                    End If
                    row.AcceptChanges()
                Next
            Finally
                If opened Then con.Close()
            End Try
            Return rows.Length
        End Function
    End Class

    ' A transaction holds the whole connection, as in SQLite; closing the connection before
    ' Commit rolls it back.
    Public Class OleDbTransaction
        Private ReadOnly connection As OleDbConnection

        Friend Sub New(ByVal connection As OleDbConnection)
            Me.connection = connection
            Run("BEGIN")
        End Sub

        Public Sub Commit()
            Run("COMMIT")
        End Sub

        Public Sub Rollback()
            Run("ROLLBACK")
        End Sub

        Private Sub Run(ByVal sql As String)
            Using cmd As New SqliteCommand(sql, connection.Sqlite)
                cmd.ExecuteNonQuery()
            End Using
        End Sub
    End Class

    ' Jet reports each failure as one error in the exception's Errors list.
    Public Class OleDbError
        Public ReadOnly Property Message As String
        ''' <summary>
        ''' Holds SQLite's error code, or 0 for the stub's own errors, not a Jet error number as
        ''' System.Data.OleDb reports.
        ''' </summary>
        Public ReadOnly Property NativeError As Integer
        Public ReadOnly Property Source As String = "Microsoft JET Database Engine"
        Public ReadOnly Property SQLState As String = ""

        Friend Sub New(ByVal message As String, ByVal nativeError As Integer)
            Me.Message = message
            Me.NativeError = nativeError
        End Sub
    End Class

    Public Class OleDbException
        Inherits Runtime.InteropServices.ExternalException

        ''' <summary>
        ''' A plain list here, where System.Data.OleDb gives an OleDbErrorCollection.
        ''' </summary>
        Public ReadOnly Property Errors As New List(Of OleDbError)

        Friend Sub New(ByVal message As String, ByVal nativeError As Integer)
            MyBase.New(message)
            Errors.Add(New OleDbError(message, nativeError))
        End Sub
    End Class

End Namespace
