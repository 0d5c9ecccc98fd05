' Declares the fields and controls of a Windows Forms form, as one part of a partial class that
' inherits Form and keeps an IContainer field for components. currCarID, currBillID and path are
' Friend, so other code in the same assembly can read or set them, while the dealer strings,
' BillDate, the day, month and year integers and the Decimal gstRate and pstRate are private to
' the class. Every control is Friend WithEvents, so Handles clauses in the class bind to its
' events, and assigning a new instance moves those bindings. The controls include text boxes,
' check boxes, radio buttons, combo boxes, menu items, two PrintDocument objects and print and
' preview dialogs.
Partial Public Class BillOfSaleX
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#End Region

#Region " "
    Friend currCarID As Integer
    Friend currBillID As Integer
    Private i As Integer
    Private BillDate As Date
    Friend path As String
    Private dealerName As String
    Private daddress As String
    Private dphone As String
    Private dfax As String
    Private demail As String
    Private dterms As String
    Private tempStr As String
    Private GSTNo As String
    Private thankyou As String
    Private gstRate As Decimal
    Private pstRate As Decimal
#End Region

    Private AdminFeeStr As String
    Private aMonth As Integer
    Private aYear As Integer
    Private aDay As Integer
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents ExtraDescr2 As System.Windows.Forms.TextBox

    Friend WithEvents PrintDocument2 As System.Drawing.Printing.PrintDocument
    Friend WithEvents MenuSave As System.Windows.Forms.MenuItem
    Friend WithEvents MenuCalculate As System.Windows.Forms.MenuItem
    Friend WithEvents MenuPrintBill As System.Windows.Forms.MenuItem
    Friend WithEvents PSTNetDiff As System.Windows.Forms.TextBox
    Friend WithEvents PayableDel As System.Windows.Forms.TextBox
    Friend WithEvents NetAmount As System.Windows.Forms.TextBox
    Friend WithEvents BorrowCost As System.Windows.Forms.TextBox
    Friend WithEvents MenuPrintThankYou As System.Windows.Forms.MenuItem
    Friend WithEvents Total As System.Windows.Forms.TextBox
    Friend WithEvents BorrowRate As System.Windows.Forms.TextBox
    Friend WithEvents Cash As System.Windows.Forms.CheckBox
    Friend WithEvents Cheque As System.Windows.Forms.CheckBox
    Friend WithEvents CreditCard As System.Windows.Forms.CheckBox
    Friend WithEvents MenuPreviewTY As System.Windows.Forms.MenuItem
    Friend WithEvents Deposit As System.Windows.Forms.TextBox
    Friend WithEvents Accident As System.Windows.Forms.CheckBox
    Friend WithEvents LossInc As System.Windows.Forms.CheckBox
    Friend WithEvents Insurance As System.Windows.Forms.TextBox
    Friend WithEvents Life As System.Windows.Forms.CheckBox
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents PSTInsur As System.Windows.Forms.TextBox
    Friend WithEvents LienRegFee As System.Windows.Forms.TextBox
    Friend WithEvents ButtonPrintTY As System.Windows.Forms.Button
    Friend WithEvents BalanceFinanced As System.Windows.Forms.TextBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents SellingPrice As System.Windows.Forms.TextBox
    Friend WithEvents WarrCost As System.Windows.Forms.TextBox
    Friend WithEvents ExtraCost1 As System.Windows.Forms.TextBox
    Friend WithEvents AdminFee As System.Windows.Forms.TextBox
    Friend WithEvents ExtraCost2 As System.Windows.Forms.TextBox
    Friend WithEvents Subtotal As System.Windows.Forms.TextBox
    Friend WithEvents GSTNetDiff As System.Windows.Forms.TextBox
    Friend WithEvents TradeIn As System.Windows.Forms.TextBox
    Friend WithEvents NetDiff As System.Windows.Forms.TextBox
    Friend WithEvents ButtonCalc As System.Windows.Forms.Button
    Friend WithEvents GSTSubtotal As System.Windows.Forms.TextBox
    Friend WithEvents LicenceFee As System.Windows.Forms.TextBox
    Friend WithEvents Gas As System.Windows.Forms.TextBox
    Friend WithEvents PayoutLien As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents ButtonInsurance As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GSTPayable2 As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents BalanceDue As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DriversLicExp As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents DriversLicNo As System.Windows.Forms.TextBox
    Friend WithEvents Email As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents BusTel As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents HomeTel As System.Windows.Forms.TextBox
    Friend WithEvents PostalCode As System.Windows.Forms.TextBox
    Friend WithEvents Province As System.Windows.Forms.TextBox
    Friend WithEvents VIN As System.Windows.Forms.TextBox
    Friend WithEvents CityTown As System.Windows.Forms.TextBox
    Friend WithEvents Stock As System.Windows.Forms.TextBox
    Friend WithEvents Address As System.Windows.Forms.TextBox
    Friend WithEvents Colour As System.Windows.Forms.TextBox
    Friend WithEvents LastName As System.Windows.Forms.TextBox
    Friend WithEvents Make As System.Windows.Forms.TextBox
    Friend WithEvents FirstName As System.Windows.Forms.TextBox
    Friend WithEvents Year As System.Windows.Forms.TextBox
    Friend WithEvents MiddleInitial As System.Windows.Forms.TextBox
    Friend WithEvents Model As System.Windows.Forms.TextBox
    Friend WithEvents Cost As System.Windows.Forms.TextBox
    Friend WithEvents Expenses As System.Windows.Forms.TextBox
    Friend WithEvents Miles As System.Windows.Forms.RadioButton
    Friend WithEvents KM As System.Windows.Forms.RadioButton
    Friend WithEvents CertNum As System.Windows.Forms.TextBox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents ManuWarr As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Odometer As System.Windows.Forms.TextBox
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents Yes1 As System.Windows.Forms.CheckBox
    Friend WithEvents No1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents tempLabel As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents InsTel As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Expiry As System.Windows.Forms.TextBox
    Friend WithEvents buttonSave As System.Windows.Forms.Button
    Friend WithEvents PolicyNo As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents InsAgent As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents InsName As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Comments As System.Windows.Forms.TextBox
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents MenuClose As System.Windows.Forms.MenuItem
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents LicCost As System.Windows.Forms.TextBox
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents RegNo As System.Windows.Forms.TextBox
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents SalespersonName As System.Windows.Forms.TextBox
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents AmountPayments As System.Windows.Forms.TextBox
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents NoPayments As System.Windows.Forms.TextBox
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents PaymentsStart As System.Windows.Forms.TextBox
    Friend WithEvents CreditApproval As System.Windows.Forms.TextBox
    Friend WithEvents buttonPrint As System.Windows.Forms.Button
    Friend WithEvents buttonClose As System.Windows.Forms.Button
    Friend WithEvents Month As System.Windows.Forms.ComboBox
    Friend WithEvents Day As System.Windows.Forms.ComboBox
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Yr As System.Windows.Forms.ComboBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents DealerRegNo As System.Windows.Forms.TextBox
    Friend WithEvents NameOfficial As System.Windows.Forms.TextBox
    Friend WithEvents AcceptorRegNo As System.Windows.Forms.TextBox
    Friend WithEvents Title As System.Windows.Forms.TextBox
    Friend WithEvents GuarKM As System.Windows.Forms.TextBox
    Friend WithEvents AcceptDate As System.Windows.Forms.TextBox
    Friend WithEvents GuarDays As System.Windows.Forms.TextBox
    Friend WithEvents GuarDescr As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents WarrCompany As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents WarrKM As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents WarrDays As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Reserve As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents GasCost As System.Windows.Forms.TextBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents WarrNo As System.Windows.Forms.RadioButton
    Friend WithEvents WarrYes As System.Windows.Forms.RadioButton
    Friend WithEvents WarrDescr As System.Windows.Forms.TextBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GSTPayable As System.Windows.Forms.TextBox
    Friend WithEvents GSTRegNo As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Bank As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents InsCost As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Extra2 As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Extra1 As System.Windows.Forms.TextBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Warr As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents GSTNonReg As System.Windows.Forms.CheckBox
    Friend WithEvents tVIN As System.Windows.Forms.TextBox
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents tColour As System.Windows.Forms.TextBox
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents tModel As System.Windows.Forms.TextBox
    Friend WithEvents tMake As System.Windows.Forms.TextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents tYear As System.Windows.Forms.TextBox
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents ExtraDescr1 As System.Windows.Forms.TextBox
End Class
