Partial Public Class BillOfSaleNV
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' These are Public, so other forms can read or replace the connection, adapters and datasets;
    ''' each is created along with the form.
    ''' </summary>
    Public cnn1 As New System.Data.OleDb.OleDbConnection
    Public dap1 As New System.Data.OleDb.OleDbDataAdapter
    Public dap2 As New System.Data.OleDb.OleDbDataAdapter
    Public das1 As New System.Data.DataSet
    Public das2 As New System.Data.DataSet
    Public BOS As Boolean = False
    Public newbill As Boolean = False
    Public isSaved As Boolean = True
    ''' <summary>
    ''' New DateTime is DateTime.MinValue, 1 January 0001 at midnight, so a bill whose date was
    ''' never set carries that value rather than Nothing.
    ''' </summary>
    Public BillDate As DateTime = New DateTime
    Public page As Integer = 1
    ' Options printed on the earlier copies of page one in the job that is running.
    Private printedOptions As Integer
    Public GSTReg As Boolean = False
    Public DisplayGSTNo As Boolean = False
    ''' <summary>
    ''' Decimal keeps base-10 amounts exact: 0.10 + 0.20 is exactly 0.30, where Double gives
    ''' 0.30000000000000004, so option prices add up to the cent.
    ''' </summary>
    Public OptionsTotal As Decimal = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Dispose(False) comes from the finalizer, when other managed objects may already be
        ' finalized, so components are released only on an explicit Dispose; the Nothing check
        ' covers a form whose components container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the base Form's own cleanup happens whether or not components
        ' existed.
        MyBase.Dispose(disposing)
    End Sub

End Class
