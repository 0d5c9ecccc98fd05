' Holds the vehicle-entry window's control fields and shared state. The controls cover the
' vehicle's details, its features, its finance, lease and pre-owned payment terms, and a close
' button and an add-record button. Beside them sit an OLE DB connection, string settings,
' per-vehicle cost amounts and two markup rates, all of which any method in the class can read or
' change. The constructor builds the controls, and Dispose releases the form's component container
' before handing off to the base form, so any setup placed in the constructor must come after that
' build step.
Imports System.Data.OleDb

Partial Public Class Form1
    Inherits System.Windows.Forms.Form
#Region " REGION 0 - DESWIZ CODE" 'DESWIZ CODE 

#End Region 'DESWIZ CODE

    ' ----------------------------------------------------------------------------------------------------
    ' Page Initialization - Here we declare variables and flags on the vehicle info
    ' ----------------------------------------------------------------------------------------------------
#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Every control is declared WithEvents, so handlers can attach through Handles clauses.
    ''' Assigning a new control to one of these fields moves those handlers to the new control
    ''' automatically. Friend access lets other code in the same assembly reach the controls
    ''' directly.
    ''' </summary>
    Friend WithEvents PaymentInfo As System.Windows.Forms.GroupBox
    Friend WithEvents Yr As System.Windows.Forms.ComboBox
    Friend WithEvents Month As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents GasDieselHybrid As System.Windows.Forms.ComboBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents TrimLevel As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents AddRecord As System.Windows.Forms.Button
    Friend WithEvents GasCity As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents GasHwy As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents AutoDelete As System.Windows.Forms.CheckBox
    Friend WithEvents HideVehicle As System.Windows.Forms.CheckBox
    Friend WithEvents HidePrice As System.Windows.Forms.CheckBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents PreownedRate As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents PreownedTerm As System.Windows.Forms.ComboBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents PreownedPayment As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Special As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Finance and lease each come as a matching set of fields: payment, rate, term, down payment
    ''' and a "for" choice. Lease adds a number of payments, a residual and an expiry, and
    ''' FinanceBox and LeaseBox are separate check boxes beside these sets.
    ''' </summary>
    Friend WithEvents FinancePayment As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents FinanceRate As System.Windows.Forms.TextBox
    Friend WithEvents FinanceTerm As System.Windows.Forms.ComboBox
    Friend WithEvents FinanceDown As System.Windows.Forms.TextBox
    Friend WithEvents LeasePayment As System.Windows.Forms.TextBox
    Friend WithEvents LeaseRate As System.Windows.Forms.TextBox
    Friend WithEvents LeaseTerm As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LeaseDown As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents LeaseResidual As System.Windows.Forms.TextBox
    Friend WithEvents LeaseExpired As System.Windows.Forms.TextBox
    Friend WithEvents PaymentTerms As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Demo As System.Windows.Forms.CheckBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Description As System.Windows.Forms.TextBox
    Friend WithEvents Comments As System.Windows.Forms.TextBox
    Friend WithEvents LeaseNumPayments As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Feature3 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Feature2 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Feature1 As System.Windows.Forms.TextBox
    Friend WithEvents Transmission As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Days As System.Windows.Forms.TextBox
    Friend WithEvents DriveTrain As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Cylinders As System.Windows.Forms.ComboBox
    Friend WithEvents VehicleType As System.Windows.Forms.ComboBox
    Friend WithEvents BodyStyle As System.Windows.Forms.ComboBox
    Friend WithEvents Selling As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents VehicleInfo As System.Windows.Forms.GroupBox
    Friend WithEvents PreOwnedInfo As System.Windows.Forms.GroupBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents FinanceNumPayments As System.Windows.Forms.ComboBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents FinanceFor As System.Windows.Forms.ComboBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents LeaseFor As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' A CheckedListBox keeps which items are ticked apart from the item list itself, so code
    ''' reading it must look at the checked collection, not only the items.
    ''' </summary>
    Friend WithEvents Features As System.Windows.Forms.CheckedListBox
    Friend WithEvents RadioButtonUsed As System.Windows.Forms.RadioButton
    Friend WithEvents NumDoors As System.Windows.Forms.ComboBox
    Friend WithEvents RadioButtonNew As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents RadioButtonKm As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonMiles As System.Windows.Forms.RadioButton
    Friend WithEvents Cost As System.Windows.Forms.TextBox
    Friend WithEvents Mileage As System.Windows.Forms.TextBox
    Friend WithEvents Model As System.Windows.Forms.TextBox
    Friend WithEvents Engine As System.Windows.Forms.TextBox
    Friend WithEvents Year As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Make As System.Windows.Forms.ComboBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Colour As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Stock As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents VIN As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents FinanceBox As System.Windows.Forms.CheckBox
    Friend WithEvents LeaseBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Day As System.Windows.Forms.ComboBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#End Region

    ''' <summary>
    ''' The connection is created when the form is constructed but no connection string is set here,
    ''' so one must be assigned before Open is called. Because it is Friend and shared by the whole
    ''' form, each method that opens it must close it again, or the next Open will fail.
    ''' </summary>
    Friend cnn1 As New OleDbConnection
    ''' <summary>
    ''' These strings start as Nothing until some method assigns them, so code must not call members
    ''' on them before that.
    ''' </summary>
    Friend imageDirectory As String
    Friend dealerName As String
    Friend tempStr As String
    Friend path As String
    ''' <summary>
    ''' Defaults to 0 until a record is chosen or saved, so 0 means no vehicle has been set yet.
    ''' </summary>
    Private currCarID As Integer
    ''' <summary>
    ''' These cost amounts are Integer fields, so they hold whole numbers only and start at 0.
    ''' </summary>
    Private PerVehiclePolicyCost As Integer
    Private CleanupCost As Integer
    Private LotPackCost As Integer

    'Common variable used to step through an array...
    Private i As Integer
    ''' <summary>
    ''' The markups start at 0.0 and are Double, so they can hold fractional rates, unlike the
    ''' Integer cost fields above.
    ''' </summary>
    Private partsMarkup As Double = 0.0
    Private labourMarkup As Double = 0.0

    ''' <summary>
    ''' InitializeComponent must run first. Any code added to the constructor must come after it, or
    ''' the control fields will still be Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' disposing is True when called through Dispose and False when the call comes from
    ''' finalization. Only in the first case are the components disposed, because during
    ''' finalization those objects may already be collected. MyBase.Dispose runs in both cases, so
    ''' the base form still releases its own window resources.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
