' Declares the state of a Windows Forms quote form: its text boxes, radio buttons, check boxes,
' combo boxes, group boxes, panels and tab pages; an OleDb connection with two data adapters and
' two DataSets; and fields for the current car and bill, dealer details, tax settings, dates and
' printing progress. Friend members can be read and set by other code in the same assembly, such
' as whatever opens the form. Private members stay within this class. The fields hold only their
' language defaults or the initial values written here until something assigns them.
Imports ElraVex.Common
Imports System.Data.OleDb
Imports System.Math

Partial Public Class QuoteNV
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Every control is declared WithEvents. Assigning a new control to one of these fields moves
    ''' any handlers bound with Handles from the old control to the new one, and a field set to
    ''' Nothing leaves those handlers attached to nothing.
    ''' </summary>
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Model As System.Windows.Forms.TextBox
    Friend WithEvents Year As System.Windows.Forms.TextBox
    Friend WithEvents Make As System.Windows.Forms.TextBox
    Friend WithEvents Colour As System.Windows.Forms.TextBox
    Friend WithEvents Stock As System.Windows.Forms.TextBox
    Friend WithEvents VIN As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    ''' <summary>
    ''' Radio buttons in the same parent container exclude each other, so only one button of each
    ''' such group can be checked at a time.
    ''' </summary>
    Friend WithEvents RadioNewVehicle As System.Windows.Forms.RadioButton
    Friend WithEvents RadioDemo As System.Windows.Forms.RadioButton
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents WarrMonths As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    ''' <summary>
    ''' These two buttons work as a unit pair in the same way as Miles and KM further down.
    ''' Whichever one is checked decides the unit; neither is read here.
    ''' </summary>
    Friend WithEvents tMiles As System.Windows.Forms.RadioButton
    Friend WithEvents tKM As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents WarrDescr As System.Windows.Forms.TextBox
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxNoPST As System.Windows.Forms.CheckBox
    Friend WithEvents WarrYes As System.Windows.Forms.RadioButton
    Friend WithEvents WarrNo As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBoxNoGST As System.Windows.Forms.CheckBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents DriversLicExp As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents DriversLicNo As System.Windows.Forms.TextBox
    Friend WithEvents Email As System.Windows.Forms.TextBox
    Friend WithEvents BusTel As System.Windows.Forms.TextBox
    Friend WithEvents HomeTel As System.Windows.Forms.TextBox
    Friend WithEvents PostalCode As System.Windows.Forms.TextBox
    Friend WithEvents Province As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents CityTown As System.Windows.Forms.TextBox
    Friend WithEvents Address As System.Windows.Forms.TextBox
    Friend WithEvents LastName As System.Windows.Forms.TextBox
    Friend WithEvents FirstName As System.Windows.Forms.TextBox
    Friend WithEvents WarrKM As System.Windows.Forms.TextBox
    Friend WithEvents MiddleInitial As System.Windows.Forms.TextBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Yr As System.Windows.Forms.ComboBox
    Friend WithEvents Trimlevel As System.Windows.Forms.TextBox
    Friend WithEvents Miles As System.Windows.Forms.RadioButton
    Friend WithEvents KM As System.Windows.Forms.RadioButton
    Friend WithEvents ManuWarr As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Odometer As System.Windows.Forms.TextBox
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents DelDate As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents DelDetails As System.Windows.Forms.TextBox
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents Day As System.Windows.Forms.ComboBox
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents Month As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Stays Nothing until assigned, like cnn1 below.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' No New is used here, so the connection is Nothing until assigned. Any adapter command that
    ''' uses it must get a connection first.
    ''' </summary>
    Friend cnn1 As System.Data.OleDb.OleDbConnection
    ''' <summary>
    ''' Both adapters and both DataSets are created when the form is constructed. The adapters have
    ''' no commands or connection yet, and the DataSets have no tables until something fills them.
    ''' </summary>
    Private dap1 As New OleDbDataAdapter
    Private dap2 As New OleDbDataAdapter
    Private das1 As New DataSet
    Private das2 As New DataSet
    ''' <summary>
    ''' Integer fields start at 0 and Boolean fields at False. Until they are assigned, currCarID
    ''' and currBillID are 0, and BOS and isSold are False. isSaved starts True, as in the bill
    ''' forms: only the opener of a new quote sets it False, and closing an unsaved quote deletes
    ''' its row.
    ''' </summary>
    Friend currCarID As Integer
    Friend currBillID As Integer
    Friend BOS As Boolean
    Friend isSold As Boolean
    Friend isSaved As Boolean = True
    Private i As Integer
    ''' <summary>
    ''' Starts as Date.MinValue until assigned.
    ''' </summary>
    Private BillDate As Date
    ''' <summary>
    ''' Friend, so the path can be set from outside before the form needs it. Like the other String
    ''' fields, it is Nothing until assigned.
    ''' </summary>
    Friend path As String
    ''' <summary>
    ''' These dealer and print strings are Nothing until set. The &amp; operator treats Nothing as
    ''' an empty string, but calling a method on one of them would throw.
    ''' </summary>
    Private dealerName As String
    Private daddress As String
    Private dphone As String
    Private dfax As String
    Private demail As String
    Private dterms As String
    Private tempStr As String
    Private GSTNo As String
    Private thankyou As String
    ''' <summary>
    ''' Decimal stores base-ten fractions exactly, so multiplying a price by a rate gives no binary
    ''' rounding error. Both rates are 0 until set, which makes any tax computed from them 0.
    ''' </summary>
    Private gstRate As Decimal
    Private pstRate As Decimal
    ''' <summary>
    ''' Starts at 1, unlike the other Integer fields, which start at 0.
    ''' </summary>
    Private page As Integer = 1
    ' Options printed on the earlier pages of the job that is running.
    Private printedOptions As Integer
    ''' <summary>
    ''' Both flags are False until set.
    ''' </summary>
    Private GSTReg As Boolean
    Private DisplayGSTNo As Boolean
    Private AdminFeeStr As String
    ''' <summary>
    ''' All three are 0 until assigned, and 0 is outside the valid range for a month or a day.
    ''' </summary>
    Private aMonth As Integer
    Private aYear As Integer
    Private aDay As Integer
    ''' <summary>
    ''' Starts at 0 and holds a Decimal sum, so adding option prices keeps cents exact.
    ''' </summary>
    Private OptionsTotal As Decimal
End Class
