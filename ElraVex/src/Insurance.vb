' Declares a Windows Forms form: its labels, text boxes, combo boxes, radio buttons, group boxes,
' buttons and printing components, plus OleDb data-access objects and plain fields for names,
' addresses, date parts and two dates. The constructor calls InitializeComponent, and the Dispose
' override releases the components container before handing off to the base form. Every control
' field is declared WithEvents, so event handlers elsewhere in the class can attach to them with
' Handles clauses. The connection, the two adapters and the two datasets are created with the form
' but hold no connection string or commands here, so they must be configured before any query.
Partial Public Class Insurance
    Inherits System.Windows.Forms.Form
#Region "Variables"

#End Region

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a different object to one of them moves any
    ''' Handles-bound handlers to the new object. Setting a field to Nothing stops its events from
    ''' reaching those handlers.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents LabelEnddate As System.Windows.Forms.Label
    Friend WithEvents Labelbegindate As System.Windows.Forms.Label
    Friend WithEvents Labelloanterm As System.Windows.Forms.Label
    Friend WithEvents Labelterminsurance As System.Windows.Forms.Label
    Friend WithEvents Labelmpayment As System.Windows.Forms.Label
    Friend WithEvents Labelresidualvalue As System.Windows.Forms.Label
    Friend WithEvents LabelInterest As System.Windows.Forms.Label
    Friend WithEvents Labelamort As System.Windows.Forms.Label
    Friend WithEvents Textloanterm As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Textinsuranceterm As System.Windows.Forms.TextBox
    Friend WithEvents TextMonthlypayment As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Textresidualpayment As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextFirstName As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextMiddleName As System.Windows.Forms.TextBox
    Friend WithEvents TextLastName As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Combobdmonth As System.Windows.Forms.ComboBox
    Friend WithEvents Combobdday As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Textcreditorname As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Textcreditorsuiteno As System.Windows.Forms.TextBox
    Friend WithEvents Textcreditorphone As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Textcreditorpostalcode As System.Windows.Forms.TextBox
    Friend WithEvents Labelamountfinanced As System.Windows.Forms.Label
    Friend WithEvents Textcreditorcity As System.Windows.Forms.TextBox
    Friend WithEvents TextNetamount As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents ButtonPrint As System.Windows.Forms.Button
    Friend WithEvents Textinterestrate As System.Windows.Forms.TextBox
    Friend WithEvents Textcreditorstreet As System.Windows.Forms.TextBox
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents Textcreditorprovince As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Unlike the other combo boxes, this one and the numbered radio buttons, labels and group
    ''' boxes carry only generic names. Their purpose can only be read from the code that uses them.
    ''' </summary>
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Textcbprovince As System.Windows.Forms.TextBox
    Friend WithEvents Textcbstreet As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' PrintDialog1, PrintPreviewDialog1 and PrintDocument1 are separate fields. Each dialog works
    ''' on whatever PrintDocument it is given, so they are linked only when code assigns one to the
    ''' other.
    ''' </summary>
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents Textbstreet As System.Windows.Forms.TextBox
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents Comboendmonth As System.Windows.Forms.ComboBox
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents Textbcity As System.Windows.Forms.TextBox
    Friend WithEvents Textbaptno As System.Windows.Forms.TextBox
    Friend WithEvents Textbdyear As System.Windows.Forms.TextBox
    Friend WithEvents Comboendyear As System.Windows.Forms.ComboBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Textbprovince As System.Windows.Forms.TextBox
    Friend WithEvents Textbpostalcode As System.Windows.Forms.TextBox
    Friend WithEvents Textcbaptno As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents ButtonView As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Textcbcity As System.Windows.Forms.TextBox
    Friend WithEvents Textcbpostalcode As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Textcbtelephone As System.Windows.Forms.TextBox
    Friend WithEvents Combocbmonth As System.Windows.Forms.ComboBox
    Friend WithEvents Textcbfirstname As System.Windows.Forms.TextBox
    Friend WithEvents Textbphone As System.Windows.Forms.TextBox
    Friend WithEvents Textcbyear As System.Windows.Forms.TextBox
    Friend WithEvents Textcblastname As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Combocbdate As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Textamort As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Textcbmiddlename As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label

    ''' <summary>
    ''' Starts as Nothing because it is declared without New, which is why Dispose checks it before
    ''' use.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The connection is created without a connection string, so ConnectionString must be set
    ''' before Open is called. It is Friend, so other code in the same assembly can set or share it.
    ''' </summary>
    Friend cnn1 As New OleDb.OleDbConnection
    ''' <summary>
    ''' The two adapter and dataset pairs let two separate queries fill two separate datasets
    ''' without overwriting each other's tables. An adapter needs a SelectCommand before Fill can
    ''' run.
    ''' </summary>
    Private dap1 As New OleDb.OleDbDataAdapter
    Private das1 As New DataSet
    Private dap2 As New OleDb.OleDbDataAdapter
    Private das2 As New DataSet
    ''' <summary>
    ''' These strings start as Nothing, not as empty strings, until code assigns them.
    ''' </summary>
    Private cname As String
    Private path As String
    Private dealerName As String
    Private daddress As String
    Private dphone As String
    Private dfax As String
    ''' <summary>
    ''' These integers start at 0, and nothing in this file assigns them.
    ''' </summary>
    Private idate As Integer
    Private imonth As Integer
    Private iyear As Integer
    ''' <summary>
    ''' Being Friend, this can be set by other code in the assembly, for example before the form is
    ''' shown. Until then it holds 0.
    ''' </summary>
    Friend carid As Integer
    ''' <summary>
    ''' Both variables are of type Date, and each starts at the default Date value,
    ''' DateTime.MinValue, until assigned.
    ''' </summary>
    Private startdate, enddate As Date

    ''' <summary>
    ''' Every control field stays Nothing until InitializeComponent runs. Any code added to this
    ''' constructor that touches a control must therefore come after that call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is True, the call came from Dispose() rather than from the finalizer.
        ' Only in that case is it valid to touch other managed objects such as the container.
        If disposing Then
            ' The guard skips disposal when no container was ever assigned, which avoids a
            ' NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' This runs whether or not disposing is True, so the form's own resources are always
        ' released through the base class.
        MyBase.Dispose(disposing)
    End Sub
End Class
