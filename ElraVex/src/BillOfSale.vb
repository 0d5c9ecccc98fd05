' Declares the state of a Windows Forms bill-of-sale screen: text boxes for sale, trade-in, tax,
' fee and finance amounts, check boxes for insurance cover and payment kinds, radio buttons, menu
' items, two print documents with print and preview dialogs, and an OleDb connection with three
' adapter and DataSet pairs. Friend fields such as cnn1, currCarID, currBillID and path can be set
' by other code in the same assembly, while the Dim fields at class level are Private to this
' class. At construction only the field initializers run: the three adapters, the three DataSets,
' isSaved and page.
Imports System.Data.OleDb

Partial Public Class BillOfSale
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Container for the form's non-visual components, following the designer pattern; it stays
    ''' Nothing until some code assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls' events, and assigning a new
    ''' control to one of these fields moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents ButtonLoan2 As System.Windows.Forms.Button
    Friend WithEvents RegNo As System.Windows.Forms.TextBox
    Friend WithEvents SalespersonName As System.Windows.Forms.TextBox
    Friend WithEvents AmountPayments As System.Windows.Forms.TextBox
    Friend WithEvents NoPayments As System.Windows.Forms.TextBox
    Friend WithEvents PaymentsStart As System.Windows.Forms.TextBox
    Friend WithEvents CreditApproval As System.Windows.Forms.TextBox
    Friend WithEvents Label96 As System.Windows.Forms.Label
    ''' <summary>
    ''' Radio buttons clear each other only when they share a parent container, so CAMVAPYes and
    ''' CAMVAPNo act as a pair only if both sit in the same group box or panel.
    ''' </summary>
    Friend WithEvents CAMVAPYes As System.Windows.Forms.RadioButton
    Friend WithEvents CAMVAPNo As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents DealerRegNo As System.Windows.Forms.TextBox
    Friend WithEvents NameOfficial As System.Windows.Forms.TextBox
    Friend WithEvents AcceptorRegNo As System.Windows.Forms.TextBox
    Friend WithEvents Title As System.Windows.Forms.TextBox
    Friend WithEvents AcceptDate As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents FinIncentiveNo As System.Windows.Forms.RadioButton
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    ''' <summary>
    ''' MainMenu and MenuItem are the older Windows Forms menu types, and the menu shows only once
    ''' it is assigned to the form's Menu property.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' PrintDocument1 and PrintDocument2 are separate objects, each raising its own PrintPage
    ''' events, so either one can print without touching the other's handlers.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    ''' <summary>
    ''' Each amount box holds only text, so any arithmetic on these values has to parse Text first,
    ''' and an empty or non-numeric box fails that parse.
    ''' </summary>
    Friend WithEvents BalanceDue As System.Windows.Forms.TextBox
    Friend WithEvents GSTPayable2 As System.Windows.Forms.TextBox
    Friend WithEvents PayoutLien As System.Windows.Forms.TextBox
    Friend WithEvents Gas As System.Windows.Forms.TextBox
    Friend WithEvents LicenceFee As System.Windows.Forms.TextBox
    Friend WithEvents GSTSubtotal As System.Windows.Forms.TextBox
    Friend WithEvents NetDiff As System.Windows.Forms.TextBox
    Friend WithEvents TradeIn As System.Windows.Forms.TextBox
    Friend WithEvents GSTNetDiff As System.Windows.Forms.TextBox
    Friend WithEvents Subtotal As System.Windows.Forms.TextBox
    Friend WithEvents ExtraCost2 As System.Windows.Forms.TextBox
    Friend WithEvents AdminFee As System.Windows.Forms.TextBox
    Friend WithEvents ExtraCost1 As System.Windows.Forms.TextBox
    Friend WithEvents WarrCost As System.Windows.Forms.TextBox
    Friend WithEvents SellingPrice As System.Windows.Forms.TextBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents BalanceFinanced As System.Windows.Forms.TextBox
    Friend WithEvents LienRegFee As System.Windows.Forms.TextBox
    Friend WithEvents PSTInsur As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    ''' <summary>
    ''' Life, LossInc and Accident are check boxes rather than radio buttons, so any combination of
    ''' them, including none, can be checked at once.
    ''' </summary>
    Friend WithEvents Life As System.Windows.Forms.CheckBox
    Friend WithEvents Insurance As System.Windows.Forms.TextBox
    Friend WithEvents LossInc As System.Windows.Forms.CheckBox
    Friend WithEvents Accident As System.Windows.Forms.CheckBox
    Friend WithEvents Deposit As System.Windows.Forms.TextBox
    ''' <summary>
    ''' CreditCard, Cheque and Cash are also independent check boxes, so more than one payment kind,
    ''' or none, can be ticked together.
    ''' </summary>
    Friend WithEvents CreditCard As System.Windows.Forms.CheckBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Cheque As System.Windows.Forms.CheckBox
    Friend WithEvents Cash As System.Windows.Forms.CheckBox
    Friend WithEvents BorrowRate As System.Windows.Forms.TextBox
    Friend WithEvents Total As System.Windows.Forms.TextBox
    Friend WithEvents BorrowCost As System.Windows.Forms.TextBox
    Friend WithEvents NetAmount As System.Windows.Forms.TextBox
    Friend WithEvents PayableDel As System.Windows.Forms.TextBox
    Friend WithEvents PSTNetDiff As System.Windows.Forms.TextBox
    Friend WithEvents ExtraDescr1 As System.Windows.Forms.TextBox
    Friend WithEvents Comments As System.Windows.Forms.TextBox
    Friend WithEvents ExtraDescr2 As System.Windows.Forms.TextBox
    Friend WithEvents PrintDocument2 As System.Drawing.Printing.PrintDocument
    Friend WithEvents MenuSave As System.Windows.Forms.MenuItem
    Friend WithEvents MenuCalculate As System.Windows.Forms.MenuItem
    Friend WithEvents MenuPrintBill As System.Windows.Forms.MenuItem
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label

    ''' <summary>
    ''' Friend access lets other code in the assembly hand over a connection; the field is Nothing
    ''' until then, and the OleDbConnection name resolves through the Imports at the top.
    ''' </summary>
    Friend cnn1 As OleDbConnection
    ''' <summary>
    ''' One As New clause covers all three names, so each is its own OleDbDataAdapter.
    ''' </summary>
    Private dap1, dap2, dapsold As New OleDbDataAdapter
    ''' <summary>
    ''' These pair by suffix with the adapters above: das1 with dap1, das2 with dap2, dassold with
    ''' dapsold.
    ''' </summary>
    Private das1, das2, dassold As New DataSet

    ''' <summary>
    ''' Both ids start at 0 until set.
    ''' </summary>
    Friend currCarID As Integer
    Friend currBillID As Integer
    ''' <summary>
    ''' BOS and IsSold start False. isSaved starts True, as in the bill forms: only the opener of a
    ''' new quote sets it False, and closing an unsaved quote deletes its row.
    ''' </summary>
    Friend BOS, IsSold As Boolean
    Friend isSaved As Boolean = True
    ''' <summary>
    ''' A Dim at class level is Private, so this counter is shared by every method of the class
    ''' rather than being local to one of them.
    ''' </summary>
    Dim i As Integer
    ''' <summary>
    ''' An unassigned Date holds Date.MinValue, midnight on 1 January of year 1, rather than
    ''' Nothing.
    ''' </summary>
    Dim BillDate As Date
    ''' <summary>
    ''' Friend string that starts as Nothing until other code assigns it.
    ''' </summary>
    Friend path As String

#End Region

    'declaring business info variables
    Dim dealerName As String
    ''' <summary>
    ''' Each dealer string stays Nothing until assigned, so string calls made on one before then
    ''' throw NullReferenceException.
    ''' </summary>
    Dim daddress As String
    Dim dphone As String
    Dim dfax As String
    Dim demail As String
    Dim dterms As String
    Dim tempStr As String
    Dim GSTNo As String
    Dim thankyou As String
    ''' <summary>
    ''' Decimal keeps tax rates in base ten, so a rate such as 0.05 is held exactly and money
    ''' products do not pick up binary rounding error.
    ''' </summary>
    Dim gstRate As Decimal
    Dim pstRate As Decimal
    ''' <summary>
    ''' Starts at 1, not at the Integer default of 0.
    ''' </summary>
    Dim page As Integer = 1
    ''' <summary>
    ''' Both flags start False.
    ''' </summary>
    Dim GSTReg As Boolean
    Dim DisplayGSTNo As Boolean
    Dim AdminFeeStr As String

    ''' <summary>
    ''' In Visual Basic one As clause on a Dim list types every name in it, so aMonth, aYear and
    ''' aDay are each an Integer starting at 0.
    ''' </summary>
    Dim aMonth, aYear, aDay As Integer

End Class
