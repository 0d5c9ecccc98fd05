' Holds the state of a Windows Forms form whose controls take buyer details, vehicle data, pricing
' and tax amounts, trade-in and lien figures, insurance, warranty and payment choices across four
' TabPage fields, plus two print documents with their print and preview dialogs and menu items.
' Every control field is declared WithEvents, so handlers bound with Handles clauses follow
' whichever object the field currently holds. The remaining Friend and Private fields keep
' per-instance values, such as record IDs, a path, dealer text, tax rates and date parts, that
' persist between calls on the same form. Both the OleDb and SqlClient namespaces are imported, so
' a type name found in only one of them resolves without qualification.
Imports System.Data.OleDb
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Data.ConnectionState
Imports System.IO


Partial Public Class BillOfSaleNV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declaring a field WithEvents means that assigning a new object to it detaches any
    ''' Handles-bound handlers from the old object and attaches them to the new one, and assigning
    ''' Nothing detaches them.
    ''' </summary>
    Friend WithEvents PSTInsur As System.Windows.Forms.TextBox
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents MenuPreview As System.Windows.Forms.MenuItem
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    ''' <summary>
    ''' A separate PrintDocument from PrintDocument2, so each raises its own BeginPrint and
    ''' PrintPage events and keeps its own page settings.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

    Friend WithEvents buttonPrint As System.Windows.Forms.Button
    Friend WithEvents buttonClose As System.Windows.Forms.Button
    ''' <summary>
    ''' Inside this class the field name Month, like Day and Year, hides the Microsoft.VisualBasic
    ''' date functions of the same name (VB names are case-insensitive), so code here that calls
    ''' those functions has to qualify them, for example DateAndTime.Month(d).
    ''' </summary>
    Friend WithEvents Month As System.Windows.Forms.ComboBox
    Friend WithEvents Day As System.Windows.Forms.ComboBox
    Friend WithEvents Yr As System.Windows.Forms.ComboBox
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Bank As System.Windows.Forms.TextBox
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents InsCost As System.Windows.Forms.TextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Extra2 As System.Windows.Forms.TextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Extra1 As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Warr As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents BasicVehicle As System.Windows.Forms.TextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents ListViewOptions As System.Windows.Forms.ListView
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Options As System.Windows.Forms.TextBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents OptionMSRP As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents TotalBasic As System.Windows.Forms.TextBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents PreDelExp As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Discount As System.Windows.Forms.TextBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents TotalSalePrice As System.Windows.Forms.TextBox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Rebate As System.Windows.Forms.TextBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents WarrMonths As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label76 As System.Windows.Forms.Label
    ''' <summary>
    ''' Radio buttons placed in the same container are kept mutually exclusive by Windows Forms, so
    ''' checking one of RadioDemo or RadioNewVehicle clears the other only when they share a parent.
    ''' </summary>
    Friend WithEvents RadioDemo As System.Windows.Forms.RadioButton
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents RadioNewVehicle As System.Windows.Forms.RadioButton
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents ButtonRemove As System.Windows.Forms.Button
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents MenuFile As System.Windows.Forms.MenuItem
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Freight As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents ButtonLoanCalc2 As System.Windows.Forms.Button
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents ButtonInsurance As System.Windows.Forms.Button
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents MenuPrintTY As System.Windows.Forms.MenuItem
    Friend WithEvents BalanceDue As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents GSTPayable2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PayoutLien As System.Windows.Forms.TextBox
    Friend WithEvents Gas As System.Windows.Forms.TextBox
    Friend WithEvents LicenceFee As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GSTSubtotal As System.Windows.Forms.TextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents NetDiff As System.Windows.Forms.TextBox
    Friend WithEvents TradeIn As System.Windows.Forms.TextBox
    Friend WithEvents Trimlevel As System.Windows.Forms.TextBox
    Friend WithEvents GSTNetDiff As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Subtotal As System.Windows.Forms.TextBox
    Friend WithEvents ExtraCost2 As System.Windows.Forms.TextBox
    Friend WithEvents AdminFee As System.Windows.Forms.TextBox
    Friend WithEvents ExtraCost1 As System.Windows.Forms.TextBox
    Friend WithEvents WarrCost As System.Windows.Forms.TextBox
    Friend WithEvents SellingPrice As System.Windows.Forms.TextBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents BalanceFinanced As System.Windows.Forms.TextBox
    Friend WithEvents LienRegFee As System.Windows.Forms.TextBox
    Friend WithEvents MenuPrint As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Life, LossInc and Accident are check boxes, not radio buttons, so any combination of them,
    ''' including none or all three, can be checked at once.
    ''' </summary>
    Friend WithEvents Life As System.Windows.Forms.CheckBox
    Friend WithEvents Insurance As System.Windows.Forms.TextBox
    Friend WithEvents LossInc As System.Windows.Forms.CheckBox
    Friend WithEvents Accident As System.Windows.Forms.CheckBox
    Friend WithEvents Deposit As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Cash, Cheque and CreditCard are independent check boxes, so more than one payment method can
    ''' be ticked together and nothing forces a choice.
    ''' </summary>
    Friend WithEvents CreditCard As System.Windows.Forms.CheckBox
    Friend WithEvents Cheque As System.Windows.Forms.CheckBox
    Friend WithEvents Cash As System.Windows.Forms.CheckBox
    Friend WithEvents BorrowRate As System.Windows.Forms.TextBox
    Friend WithEvents Total As System.Windows.Forms.TextBox
    Friend WithEvents BorrowCost As System.Windows.Forms.TextBox
    Friend WithEvents NetAmount As System.Windows.Forms.TextBox
    Friend WithEvents PayableDel As System.Windows.Forms.TextBox
    Friend WithEvents PSTNetDiff As System.Windows.Forms.TextBox
    Friend WithEvents ExtraDescr1 As System.Windows.Forms.TextBox
    Friend WithEvents ExtraDescr2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Kept apart from PrintDocument1 so a second layout can be printed or previewed without
    ''' sharing page state or event handlers with the first.
    ''' </summary>
    Friend WithEvents PrintDocument2 As System.Drawing.Printing.PrintDocument
    Friend WithEvents MenuSave As System.Windows.Forms.MenuItem
    Friend WithEvents MenuCalculate As System.Windows.Forms.MenuItem
    Friend WithEvents MenuPreviewTY As System.Windows.Forms.MenuItem
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents ButtonPrintTY As System.Windows.Forms.Button
    Friend WithEvents ButtonCalc As System.Windows.Forms.Button
    Friend WithEvents ButtonCalc2 As System.Windows.Forms.Button
    ''' <summary>
    ''' CheckBoxNoPST and CheckBoxNoGST are separate check boxes, so either tax, both or neither can
    ''' be flagged.
    ''' </summary>
    Friend WithEvents CheckBoxNoPST As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxNoGST As System.Windows.Forms.CheckBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents DriversLicExp As System.Windows.Forms.TextBox
    Friend WithEvents DriversLicNo As System.Windows.Forms.TextBox
    Friend WithEvents Email As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents BusTel As System.Windows.Forms.TextBox
    Friend WithEvents HomeTel As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents PostalCode As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Province As System.Windows.Forms.TextBox
    Friend WithEvents CityTown As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Address As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents LastName As System.Windows.Forms.TextBox
    Friend WithEvents FirstName As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents MiddleInitial As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents ButtonAdd As System.Windows.Forms.Button
    Friend WithEvents VIN As System.Windows.Forms.TextBox
    Friend WithEvents Stock As System.Windows.Forms.TextBox
    Friend WithEvents Colour As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Miles and KM are radio buttons; they exclude each other only when they sit in the same
    ''' container, and both can start unchecked until one is set.
    ''' </summary>
    Friend WithEvents Miles As System.Windows.Forms.RadioButton
    Friend WithEvents Make As System.Windows.Forms.TextBox
    Friend WithEvents KM As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' This field's name Year hides the VB Year function inside the class, as Month and Day do.
    ''' </summary>
    Friend WithEvents Year As System.Windows.Forms.TextBox
    Friend WithEvents Model As System.Windows.Forms.TextBox
    Friend WithEvents ManuWarr As System.Windows.Forms.TextBox
    Friend WithEvents Odometer As System.Windows.Forms.TextBox
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents DelDate As System.Windows.Forms.TextBox
    Friend WithEvents DelDetails As System.Windows.Forms.TextBox
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents InsTel As System.Windows.Forms.TextBox
    Friend WithEvents Expiry As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PolicyNo As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents InsAgent As System.Windows.Forms.TextBox
    Friend WithEvents InsName As System.Windows.Forms.TextBox
    Friend WithEvents buttonSave As System.Windows.Forms.Button
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents WarrKM As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    ''' <summary>
    ''' WarrNo and WarrYes follow the same radio-button rule: at most one is checked per shared
    ''' container, and both can be unchecked until one is set.
    ''' </summary>
    Friend WithEvents WarrNo As System.Windows.Forms.RadioButton
    Friend WithEvents WarrYes As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' An IContainer disposes every component added to it when it is disposed itself; the field is
    ''' Nothing until it is assigned.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Friend, so other code in the same assembly can set it directly; an Integer field starts at 0
    ''' until assigned.
    ''' </summary>
    Friend currCarID As Integer
    ''' <summary>
    ''' Also Friend and 0 by default, so 0 is the value seen if nothing sets it before it is read.
    ''' </summary>
    Friend currBillID As Integer
    ''' <summary>
    ''' As a class-level field rather than a local, its value survives between method calls and is
    ''' shared by every member that uses it, so one method's loop can leave a value another method
    ''' then sees.
    ''' </summary>
    Private i As Integer
    ''' <summary>
    ''' Because VB names are case-insensitive, this field hides the System.IO.Path class inside the
    ''' class, so path helpers must be written as IO.Path.Combine or System.IO.Path.Combine; the
    ''' field itself is Nothing until assigned.
    ''' </summary>
    Friend path As String
    ''' <summary>
    ''' These dealer strings start as Nothing; VB's &amp; operator treats Nothing as an empty
    ''' string, so "Tel: " &amp; dphone yields "Tel: " rather than throwing, but calling a method
    ''' such as dphone.Trim() on an unassigned field raises NullReferenceException.
    ''' </summary>
    Private dealerName As String
    Private daddress As String
    Private dphone As String
    Private dfax As String
    Private demail As String
    Private dterms As String
    ''' <summary>
    ''' A form-level scratch string, so whatever one method leaves in it is still there for the next
    ''' caller.
    ''' </summary>
    Private tempStr As String
    Private GSTNo As String
    Private thankyou As String
    ''' <summary>
    ''' Decimal stores base-10 values exactly, so a rate such as 0.05 times 19999.99 gives 999.9995
    ''' with no binary rounding error before any explicit rounding; both rates are 0 until assigned,
    ''' which makes any tax computed from them 0.
    ''' </summary>
    Private gstRate As Decimal
    Private pstRate As Decimal
    ''' <summary>
    ''' A String kept apart from the AdminFee text box, so changing one does not change the other.
    ''' </summary>
    Private AdminFeeStr As String
    ''' <summary>
    ''' aMonth, aYear and aDay start at 0, which is not a valid month or day, so New DateTime(aYear,
    ''' aMonth, aDay) would throw ArgumentOutOfRangeException until all three are assigned in range.
    ''' </summary>
    Private aMonth As Integer
    Private aYear As Integer
    Private aDay As Integer
End Class
