' Declares a Windows Forms window for inventory parts, along with the data objects the form holds.
' The window's controls are a tab control, text boxes, a list box, a grid, date pickers, an
' up-down counter and buttons, and the data objects are an OLE DB connection, two data adapters
' and two datasets. Every control field is WithEvents, so a handler written with a Handles clause
' attaches when the field is assigned and detaches when it is reassigned. Construction runs the
' field initializers first, creating the connection, adapters and datasets, then calls
' InitializeComponent. Search flags, an empty flag and paging counters are form-level state shared
' by every method of this partial class, and Dispose releases the components container before the
' base form.
Partial Public Class Inventoryform
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Visual Basic runs the New initializers of the fields below before this body. So cnn1, dap1,
    ''' dap2, das1 and das2 already exist when InitializeComponent is called, while myDataView and
    ''' myDataTable are still Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Friend gives code anywhere in the same assembly access to these controls, and WithEvents
    ''' lets methods bind to their events through Handles instead of AddHandler.
    ''' </summary>
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents ButtonNext As System.Windows.Forms.Button
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents ButtonPartNo As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButtonDelete As System.Windows.Forms.Button
    Friend WithEvents ButtonDescription As System.Windows.Forms.Button
    Friend WithEvents ButtonMake As System.Windows.Forms.Button
    Friend WithEvents ButtonModel As System.Windows.Forms.Button
    Friend WithEvents ButtonCategory As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LabelSearchList As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TotalCost As System.Windows.Forms.TextBox
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents Labelquerryrec As System.Windows.Forms.Label
    Friend WithEvents LabelTotRec As System.Windows.Forms.Label
    Friend WithEvents ButtonPrint As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LabelLine As System.Windows.Forms.Label
    Friend WithEvents LabelLine2 As System.Windows.Forms.Label
    Friend WithEvents LabelId As System.Windows.Forms.Label
    Friend WithEvents ButtonOrder As System.Windows.Forms.Button
    Friend WithEvents PartNoIn As System.Windows.Forms.TextBox
    Friend WithEvents DescriptionIn As System.Windows.Forms.TextBox
    Friend WithEvents UnitCostIn As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents QtyHand As System.Windows.Forms.TextBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Notes As System.Windows.Forms.TextBox
    Friend WithEvents CurrentTotal As System.Windows.Forms.TextBox
    Friend WithEvents CategoryIn As System.Windows.Forms.TextBox
    Friend WithEvents VendorIn As System.Windows.Forms.TextBox
    Friend WithEvents UnitsUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents LastEntryIn As System.Windows.Forms.TextBox
    Friend WithEvents ButtonAddIn As System.Windows.Forms.Button
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents UnitCost As System.Windows.Forms.TextBox
    Friend WithEvents Vendor As System.Windows.Forms.TextBox
    Friend WithEvents category As System.Windows.Forms.TextBox
    Friend WithEvents Description As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents ButtonPrevious As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents ButtonFirst As System.Windows.Forms.Button
    Friend WithEvents ButtonLast As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ButtonAdd As System.Windows.Forms.Button
    Friend WithEvents Make As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Reorder As System.Windows.Forms.TextBox
    Friend WithEvents MinQty As System.Windows.Forms.TextBox
    Friend WithEvents Model As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Qty As System.Windows.Forms.TextBox
    Friend WithEvents VendorTel As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents PartNo As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents ButtonEdit As System.Windows.Forms.Button
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label

    ''' <summary>
    ''' Follows the standard dispose pattern: the components container is released only on an
    ''' explicit Dispose, where disposing is True, and not during finalization.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' Guards against a form whose components container was never created, which would
            ' otherwise raise a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs whether disposing is True or False, so the base Form always gets to release its
        ' window handle and child controls.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#End Region

    ' Declare the objects required.
    Dim cnn1 As New OleDb.OleDbConnection
    ''' <summary>
    ''' Each adapter is built with its parameterless constructor, so it starts with no select
    ''' command and no connection; both must be set before a Fill can read anything.
    ''' </summary>
    Dim dap1 As New OleDb.OleDbDataAdapter
    Dim dap2 As New OleDb.OleDbDataAdapter
    Dim das1 As New DataSet
    Dim das2 As New DataSet
    ''' <summary>
    ''' Both start as Nothing and must be assigned before any member is used.
    ''' </summary>
    Dim myDataView As DataView
    Dim myDataTable As DataTable
    ''' <summary>
    ''' partnoFlag starts True and makeFlag, descriptionFlag, categoryFlag and modelFlag start
    ''' False, so a freshly built form has exactly one of these five flags set; emptyFlag also
    ''' starts True.
    ''' </summary>
    Dim partnoFlag As Boolean = True
    Dim makeFlag As Boolean = False
    Dim descriptionFlag As Boolean = False
    Dim categoryFlag As Boolean = False
    Dim modelFlag As Boolean = False
    Dim emptyFlag As Boolean = True
    ''' <summary>
    ''' recordsperpage starts at 30 and currPage at 1, while totalRecords, startRecord and endRecord
    ''' hold the Integer default of 0 until assigned; Int32 and Integer name the same type.
    ''' </summary>
    Dim recordsperpage As Int32 = 30
    Dim totalRecords As Int32
    Dim currPage As Int32 = 1
    Dim startRecord As Integer
    Dim endRecord As Integer
End Class
