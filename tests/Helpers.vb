Imports System.Collections.Generic
Imports System.IO
Imports System.Linq
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Test helpers: each test body runs on one UI thread, and the message boxes and modal forms that
''' the program opens are answered from here (a message box gets its first button unless an answer
''' is queued; another modal form goes to the next queued handler, or is closed and noted).
''' </summary>
Public Module Ui
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly answers As New Queue(Of String)
    Private ReadOnly handlers As New Queue(Of Action(Of Form))
    Private ReadOnly seen As New HashSet(Of Form)
    Private ReadOnly work As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private uiThread As Thread

    ''' <summary>The data folder: the scratch copy of bin/ that the tests run from.</summary>
    Public ReadOnly Property DataDir As String
        Get
            Return Application.StartupPath
        End Get
    End Property

    ''' <summary>Runs body on the UI thread and rethrows what it throws; forms left open are closed.</summary>
    Public Sub Run(ByVal body As Action)
        If uiThread Is Nothing Then
            uiThread = New Thread(AddressOf Worker)
            uiThread.SetApartmentState(ApartmentState.STA)
            uiThread.IsBackground = True
            uiThread.Start()
        End If
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEvent(False)
        work.Add(Sub()
                     Messages.Clear() : answers.Clear() : handlers.Clear() : seen.Clear()
                     Try
                         body()
                     Catch ex As Exception
                         failure = ex
                     End Try
                     For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                         f.Dispose()
                     Next
                     done.Set()
                 End Sub)
        If Not done.WaitOne(180000) Then Throw New TimeoutException("UI test did not finish")
        If failure IsNot Nothing Then Throw New TargetInvocationException(failure.Message, failure)
    End Sub

    ''' <summary>The next message box is answered with the button of this text ("Yes", "No", "Cancel", …).</summary>
    Public Sub Answer(ByVal buttonText As String)
        answers.Enqueue(buttonText)
    End Sub

    ''' <summary>The next modal form (not a message box) is handed to handler.</summary>
    Public Sub OnDialog(ByVal handler As Action(Of Form))
        handlers.Enqueue(handler)
    End Sub

    Private Sub Worker()
        Dim tick As New System.Windows.Forms.Timer()
        tick.Interval = 50
        AddHandler tick.Tick, AddressOf Watch
        tick.Start()
        For Each a As Action In work.GetConsumingEnumerable()
            a()
        Next
    End Sub

    Private Sub Watch(ByVal sender As Object, ByVal e As EventArgs)
        ' A dialog shown again (a PrintDialog keeps its form) is answered again.
        seen.RemoveWhere(Function(x) Not x.Visible)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Modal OrElse Not f.Visible OrElse seen.Contains(f) Then Continue For
            seen.Add(f)
            ' A dialog shown again once hidden (one PrintDialog used twice) counts as a new one.
            AddHandler f.VisibleChanged, Sub(x, y) If Not CType(x, Form).Visible Then seen.Remove(CType(x, Form))
            If f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                Dim want As String = If(answers.Count > 0, answers.Dequeue(), Nothing)
                Dim b As Button = f.Controls.OfType(Of Button)().First(Function(x) want Is Nothing OrElse x.Text.Replace("&", "") = want)
                f.BeginInvoke(New MethodInvoker(AddressOf b.PerformClick))
            ElseIf handlers.Count > 0 Then
                Dim h As Action(Of Form) = handlers.Dequeue()
                Dim target As Form = f
                f.BeginInvoke(New MethodInvoker(Sub() h(target)))
            Else
                Messages.Add("(closed " & f.Name & ")")
                f.BeginInvoke(New MethodInvoker(AddressOf f.Close))
            End If
        Next
    End Sub

    ''' <summary>Lets the UI thread process its events (timers, modal forms) for a while.</summary>
    Public Sub Pump(ByVal milliseconds As Integer)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        Do While Now < until
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>
    ''' Text of the pages printed since a moment: the PDFs that the PDF printer (cups-pdf) writes to
    ''' ~/PDF, waited for up to 30 seconds.
    ''' </summary>
    Public Function PrintedSince(ByVal moment As Date) As String
        Dim folder As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        Dim text As String = ""
        For i As Integer = 1 To 60
            Thread.Sleep(500)
            If Not Directory.Exists(folder) Then Continue For
            Dim pdfs = New DirectoryInfo(folder).GetFiles("*.pdf").Where(Function(x) x.LastWriteTime >= moment.AddSeconds(-1)).OrderBy(Function(x) x.LastWriteTime).ToList()
            If pdfs.Count = 0 Then Continue For
            Thread.Sleep(1000)
            text = ""
            For Each pdf As FileInfo In pdfs
                Dim p As Process = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & pdf.FullName & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                text &= p.StandardOutput.ReadToEnd()
                p.WaitForExit()
            Next
            Return text
        Next
        Return text
    End Function

    ' options.txt with this admin fee (line 4) and these GST and PST rates (lines 8 and 9) while
    ' body runs; the shipped file comes back afterwards.
    Public Sub WithOptions(ByVal adminFee As String, ByVal gst As String, ByVal pst As String, ByVal body As Action)
        Dim file As String = Path.Combine(Ui.DataDir, "options.txt")
        Dim shipped() As String = IO.File.ReadAllLines(file)
        Dim lines() As String = CType(shipped.Clone(), String())
        lines(3) = adminFee
        lines(7) = "GST=" & gst
        lines(8) = "PST=" & pst
        IO.File.WriteAllLines(file, lines)
        Try
            body()
        Finally
            IO.File.WriteAllLines(file, shipped)
        End Try
    End Sub

    ' The grid's current row is the first row of its table that the filter selects.
    Public Sub PickRow(ByVal grid As DataGrid, ByVal filter As String)
        Dim table As DataTable = grid.DataSource
        grid.CurrentRowIndex = table.Rows.IndexOf(table.Select(filter)(0))
    End Sub

    ' The print dialog that the next print opens is answered with OK.
    Public Sub PrintDialogOK()
        Ui.OnDialog(Sub(p) p.AcceptButton.PerformClick())
    End Sub

    ''' <summary>A main window started behind the licence check and logged in (as the administrator unless a user is given).</summary>
    Public Function MainWindow(Optional ByVal name As String = "admin", Optional ByVal password As String = "admin") As ElraVex.main_window
        OnDialog(Sub(f)
                     Dim l As ElraVex.Login = f
                     l.TextName.Text = name
                     l.TextPassword.Text = password
                     l.ButtonOK.PerformClick()
                 End Sub)
        Dim w As New ElraVex.main_window
        w.Show()
        Pump(1500)
        Return w
    End Function

    ''' <summary>Rows of a query on one of the data folder's databases (SQLite files).</summary>
    Public Function Rows(ByVal database As String, ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Path.Combine(DataDir, database))
            cn.Open()
            Dim cmd As New Mono.Data.Sqlite.SqliteCommand(sql, cn)
            For Each v As Object In values
                cmd.Parameters.Add(New Mono.Data.Sqlite.SqliteParameter With {.Value = v})
            Next
            Dim t As New DataTable()
            t.Load(cmd.ExecuteReader())
            Return t
        End Using
    End Function
End Module
