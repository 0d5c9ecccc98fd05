Partial Class Update
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Sold As System.Windows.Forms.CheckBox
    Friend WithEvents AutoDelete As System.Windows.Forms.CheckBox
    Friend WithEvents HidePrice As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PreOwnedInfo As System.Windows.Forms.GroupBox
    Friend WithEvents PreownedRate As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents PreownedTerm As System.Windows.Forms.ComboBox
    Friend WithEvents PreownedPayment As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents PaymentInfo As System.Windows.Forms.GroupBox
    Friend WithEvents LeaseBox As System.Windows.Forms.CheckBox
    Friend WithEvents FinanceBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents LeaseFor As System.Windows.Forms.ComboBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents FinanceFor As System.Windows.Forms.ComboBox
    Friend WithEvents PaymentTerms As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Stock As System.Windows.Forms.TextBox
    Friend WithEvents Colour As System.Windows.Forms.TextBox
    Friend WithEvents Make As System.Windows.Forms.ComboBox
    Friend WithEvents Year As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents VehicleInfo As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonWholesale As System.Windows.Forms.Button
    Friend WithEvents Model As System.Windows.Forms.TextBox
    Friend WithEvents Cost As System.Windows.Forms.TextBox
    Friend WithEvents Selling As System.Windows.Forms.TextBox
    Friend WithEvents Expenses As System.Windows.Forms.TextBox
    Friend WithEvents Days As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents tempLabel As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Special As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents ButtonAddPic As System.Windows.Forms.Button
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents ButtonViewPic As System.Windows.Forms.Button
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Accounting As System.Windows.Forms.Button
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents YearSold As System.Windows.Forms.ComboBox
    Friend WithEvents Engine As System.Windows.Forms.TextBox
    Friend WithEvents DaySold As System.Windows.Forms.ComboBox
    Friend WithEvents Mileage As System.Windows.Forms.TextBox
    Friend WithEvents MonthSold As System.Windows.Forms.ComboBox
    Friend WithEvents NumDoors As System.Windows.Forms.ComboBox
    Friend WithEvents SoldBy As System.Windows.Forms.TextBox
    Friend WithEvents BodyStyle As System.Windows.Forms.ComboBox
    Friend WithEvents buttonBillOfSale As System.Windows.Forms.Button
    Friend WithEvents VehicleType As System.Windows.Forms.ComboBox
    Friend WithEvents YearDel As System.Windows.Forms.ComboBox
    Friend WithEvents Cylinders As System.Windows.Forms.ComboBox
    Friend WithEvents DayDel As System.Windows.Forms.ComboBox
    Friend WithEvents DriveTrain As System.Windows.Forms.ComboBox
    Friend WithEvents MonthDel As System.Windows.Forms.ComboBox
    Friend WithEvents Transmission As System.Windows.Forms.ComboBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Delivered As System.Windows.Forms.CheckBox
    Friend WithEvents Feature1 As System.Windows.Forms.TextBox
    Friend WithEvents SoldTo As System.Windows.Forms.TextBox
    Friend WithEvents Feature2 As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Feature3 As System.Windows.Forms.TextBox
    Friend WithEvents Comments As System.Windows.Forms.TextBox
    Friend WithEvents Description As System.Windows.Forms.TextBox
    Friend WithEvents Demo As System.Windows.Forms.CheckBox
    Friend WithEvents LeaseExpired As System.Windows.Forms.TextBox
    Friend WithEvents LeaseResidual As System.Windows.Forms.TextBox
    Friend WithEvents LeaseDown As System.Windows.Forms.TextBox
    Friend WithEvents LeaseTerm As System.Windows.Forms.ComboBox
    Friend WithEvents LeaseRate As System.Windows.Forms.TextBox
    Friend WithEvents LeasePayment As System.Windows.Forms.TextBox
    Friend WithEvents FinanceDown As System.Windows.Forms.TextBox
    Friend WithEvents FinanceTerm As System.Windows.Forms.ComboBox
    Friend WithEvents FinanceRate As System.Windows.Forms.TextBox
    Friend WithEvents FinancePayment As System.Windows.Forms.TextBox
    Friend WithEvents HideVehicle As System.Windows.Forms.CheckBox
    Friend WithEvents Features As System.Windows.Forms.CheckedListBox
    Friend WithEvents RadioButtonUsed As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonNew As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ButtonUpdate As System.Windows.Forms.Button
    Friend WithEvents RadioButtonKm As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RadioButtonMiles As System.Windows.Forms.RadioButton
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents FinanceNumPayments As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents LeaseNumPayments As System.Windows.Forms.ComboBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents GasHwy As System.Windows.Forms.TextBox
    Friend WithEvents Yr As System.Windows.Forms.ComboBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Day As System.Windows.Forms.ComboBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents GasCity As System.Windows.Forms.TextBox
    Friend WithEvents Month As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents TrimLevel As System.Windows.Forms.TextBox
    Friend WithEvents ButtonLast As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents ButtonFirst As System.Windows.Forms.Button
    Friend WithEvents GasDieselHybrid As System.Windows.Forms.ComboBox
    Friend WithEvents RecordStatus As System.Windows.Forms.Label
    Friend WithEvents ButtonPrevious As System.Windows.Forms.Button
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents CarID As System.Windows.Forms.Label
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents ButtonNext As System.Windows.Forms.Button
    Friend WithEvents ButtonDelete As System.Windows.Forms.Button
    Friend WithEvents VIN As System.Windows.Forms.TextBox

    Private components As System.ComponentModel.IContainer
    Friend path As String
    Friend imageDirectory As String
    Friend cnn1 As New System.Data.OleDb.OleDbConnection
    Private dap1 As New System.Data.OleDb.OleDbDataAdapter
    Private dap2 As New System.Data.OleDb.OleDbDataAdapter
    Private dap3 As New System.Data.OleDb.OleDbDataAdapter
    Private das1 As New System.Data.DataSet
    Private das2 As New System.Data.DataSet
    Private das3 As New System.Data.DataSet
    Private SoldFlag As Boolean
    Friend DelFlag As Boolean = False
    Friend hasParent As Boolean = False
    Friend carIDpassed As Integer
    Friend currCarID As Integer
    Private currPos As Integer
    Private numDays As Integer
    Private aMonth As Integer
    Private aYear As Integer
    Private aDay As Integer
    Private InvDate As Date
    Private SoldDate As Date
    Private DelDate As Date
    Private dealerName As String
    Private terms As String
    Private tempStr As String
    Private NewUsed As String
    Private i As Integer
End Class
