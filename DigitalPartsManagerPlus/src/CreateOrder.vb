' Declares the controls and private state of a Windows Forms order-entry form, with text boxes for
' customer and vehicle details, list views for line items, tax check boxes, total fields and print
' preview, print dialog and print document components, spread over tab pages. The constructor
' calls InitializeComponent before anything else, so code that touches the control fields must run
' after construction. The Decimal, rate and connection fields hold state shared by the form's
' methods. Dispose releases the components container and then always hands off to the base form.
Imports System.Data.OleDb
Imports System.Drawing.Printing

Partial Public Class CreateOrder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each control is declared WithEvents so methods can attach to its events with Handles
    ''' clauses, and Friend access lets other code in the same assembly read or set the controls
    ''' directly.
    ''' </summary>
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl

    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ButtonAdd As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Colour As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Make As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Year As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Model As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Notes As System.Windows.Forms.TextBox
    Friend WithEvents City As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents HomePhone As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents CellPhone As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents License As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents FName As System.Windows.Forms.TextBox
    Friend WithEvents LName As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ZIP As System.Windows.Forms.TextBox
    Friend WithEvents ButtonPreview As System.Windows.Forms.Button
    Friend WithEvents WPhone As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents CustNote As System.Windows.Forms.TextBox
    ''' <summary>
    ''' WorkOrderNo is a Label rather than a TextBox, so the value shown there can only be changed
    ''' from code, not typed by the user.
    ''' </summary>
    Friend WithEvents WorkOrderNo As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents VinNO As System.Windows.Forms.TextBox
    Friend WithEvents StockNo As System.Windows.Forms.TextBox
    ''' <summary>
    ''' CheckBoxGST and CheckBoxPST sit beside the GSTRate and PSTRate fields below; the check boxes
    ''' and rate fields are separate members.
    ''' </summary>
    Friend WithEvents CheckBoxGST As System.Windows.Forms.CheckBox
    Friend WithEvents OdometerOut As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxPST As System.Windows.Forms.CheckBox
    Friend WithEvents PartsTotal As System.Windows.Forms.TextBox
    Friend WithEvents LabourTotal As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Misc As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GrandTotal As System.Windows.Forms.TextBox
    Friend WithEvents ComboWOStatus As System.Windows.Forms.ComboBox
    Friend WithEvents ComboServiceType As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxRate As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker5 As System.Windows.Forms.DateTimePicker
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ButtonAddLabour As System.Windows.Forms.Button
    Friend WithEvents ButtonDeleteLabour As System.Windows.Forms.Button
    Friend WithEvents ButtonAddMisc As System.Windows.Forms.Button
    Friend WithEvents ButtonDeleteMisc As System.Windows.Forms.Button
    Friend WithEvents TextBoxCloseDate As System.Windows.Forms.TextBox
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents WONotes As System.Windows.Forms.TextBox
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' The preview dialog, print dialog and print document are separate components; a dialog only
    ''' shows the document's pages once its Document property points at PrintDocument1.
    ''' </summary>
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents GST As System.Windows.Forms.TextBox
    Friend WithEvents PST As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Total As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents ButtonPrint As System.Windows.Forms.Button
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents ButtonCalc As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents odometer As System.Windows.Forms.TextBox
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Province As System.Windows.Forms.TextBox
    Friend WithEvents Address As System.Windows.Forms.TextBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents ButtonDelete As System.Windows.Forms.Button
    Friend WithEvents CheckBoxMarkup As System.Windows.Forms.CheckBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView

    ''' <summary>
    ''' Container for non-visual components; it stays Nothing if none are added, which is why
    ''' Dispose tests it before use.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Both connections are created without a connection string, so ConnectionString must be set
    ''' before Open is called, otherwise Open throws InvalidOperationException.
    ''' </summary>
    Private dataConnection As OleDbConnection = New OleDbConnection()
    Private dataConnection2 As OleDbConnection = New OleDbConnection()
    ''' <summary>
    ''' Money fields use Decimal, which stores base-10 fractions exactly, so 0.10 + 0.20 gives
    ''' exactly 0.30 with no binary rounding drift across many line items.
    ''' </summary>
    Private labTot As Decimal
    Private partTot As Decimal
    Private miscTot As Decimal
    Private subtot As Decimal
    Private GrandTot As Decimal
    Private partCost As Decimal
    Private labCost As Decimal
    Private GSTRate As Decimal
    Private PSTRate As Decimal
    Private LabourRate As Decimal
    ''' <summary>
    ''' labourMarkup is Double while the other amounts are Decimal; in Visual Basic, Decimal times
    ''' Double yields Double, so assigning such a product back to a Decimal field needs CDec when
    ''' Option Strict is on.
    ''' </summary>
    Private labourMarkup As Double
    ''' <summary>
    ''' Starts at 0 until assigned.
    ''' </summary>
    Private maxID As Integer
    ''' <summary>
    ''' Starts False; any code that depends on it must set it to True explicitly.
    ''' </summary>
    Private okFlag As Boolean = False
    ''' <summary>
    ''' isInternal and internalID are Friend, so other code in the assembly can set them after New
    ''' and before the form is shown; internalID defaults to 0.
    ''' </summary>
    Friend isInternal As Boolean = False
    Friend internalID As Integer
    ''' <summary>
    ''' The dealer strings default to Nothing until assigned; concatenating them with the &amp;
    ''' operator treats Nothing as an empty string rather than throwing.
    ''' </summary>
    Private dealerName As String
    Private daddress As String
    Private dphone As String
    Private dfax As String
    Private demail As String

    ''' <summary>
    ''' The field initializers above, such as the two new connections, run before this body, so they
    ''' already exist when InitializeComponent is called.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Standard dispose pattern: disposing is True for an explicit Dispose or Close call and False
    ''' on the finalizer path, where managed objects must not be touched.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso short-circuits, so components.Dispose is never reached when components is
        ' Nothing, and is skipped entirely on the finalizer path.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Called unconditionally so the base form always releases its window handle and child
        ' controls, whether or not components existed.
        MyBase.Dispose(disposing)
    End Sub
End Class
