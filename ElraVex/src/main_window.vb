' Declares the main application window as a partial Windows Forms class holding its constructor,
' its disposal logic and the fields for its menus, buttons, text boxes, labels, radio buttons,
' timers and print components. Construction runs the base Form setup and then InitializeComponent.
' Disposal releases the components container before handing off to the base Form. The control
' fields are Friend WithEvents, so event handlers in the class can bind to them with Handles
' clauses and other code in the assembly can reach them.
Partial Public Class main_window
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The base Form constructor runs first, then InitializeComponent. The WithEvents fields below
    ''' start as Nothing until assigned, so code added before InitializeComponent must not touch any
    ''' control.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Follows the Form dispose pattern. disposing is True when reached through the public Dispose
    ''' and False when reached from the finalizer, where other managed objects may already be
    ''' finalized and must not be touched.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' components stays Nothing if it was never assigned, so this check avoids a
            ' NullReferenceException on that path.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs on both the disposing and finalizer paths, and runs last, so the base Form releases
        ' its window handle and child controls after this class's own resources. Leaving it out
        ' would leak the handle.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Container for components owned by the form. It is the only field this class disposes
    ''' directly; the controls are released through the base Form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets methods declare Handles MainMenu.&lt;event&gt;. Assigning a new object to
    ''' the field moves those handlers from the old object to the new one.
    ''' </summary>
    Friend WithEvents MainMenu As System.Windows.Forms.MainMenu
    Friend WithEvents MenuFile As System.Windows.Forms.MenuItem
    Friend WithEvents MenuOptions As System.Windows.Forms.MenuItem
    Friend WithEvents MenuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents MenuFTP As System.Windows.Forms.MenuItem
    Friend WithEvents MenuExit As System.Windows.Forms.MenuItem
    Friend WithEvents MenuDatabase As System.Windows.Forms.MenuItem
    Friend WithEvents MenuAbout As System.Windows.Forms.MenuItem
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBoxYear As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxStock As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxModel As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMake As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxColour As System.Windows.Forms.TextBox
    Friend WithEvents MenuAutoDelete As System.Windows.Forms.MenuItem
    Friend WithEvents ButtonAddVehicles As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ClientInfo As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    ''' <summary>
    ''' Raises PrintPage once per page. A handler sets HasMorePages to True to ask for another page,
    ''' so leaving it False stops printing after the first page.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RadioButtonUsed As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonNew As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonAll As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Shows a PrintDocument's output on screen by running that document's PrintPage handling, so
    ''' preview and print share one drawing routine.
    ''' </summary>
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents buttonGarage As System.Windows.Forms.Button
    Friend WithEvents buttonReport As System.Windows.Forms.Button
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuThankYou As System.Windows.Forms.MenuItem
    Friend WithEvents buttonAccounting As System.Windows.Forms.Button
    Friend WithEvents MenuOpt As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuAdduser As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents Menudeleteuser As System.Windows.Forms.MenuItem
    Friend WithEvents Menuchangepassword As System.Windows.Forms.MenuItem
    Friend WithEvents CheckBoxSold As System.Windows.Forms.CheckBox
    Friend WithEvents Menuaddcreditor As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Appears on right-click only for controls whose ContextMenu property is set to it.
    ''' </summary>
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItemAdd As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemUpdate As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemPrint As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemReport As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemAccount As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemgarage As System.Windows.Forms.MenuItem
    Friend WithEvents ButtonSchedule As System.Windows.Forms.Button
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem18 As System.Windows.Forms.MenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonQuote As System.Windows.Forms.Button
    Friend WithEvents ButtonSale As System.Windows.Forms.Button
    Friend WithEvents ButtonShow As System.Windows.Forms.Button
    Friend WithEvents MenuItemView As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemDetails As System.Windows.Forms.MenuItem
    Friend WithEvents MenuInventory As System.Windows.Forms.MenuItem
    Friend WithEvents MenuAdd As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuDelUpdate As System.Windows.Forms.MenuItem
    Friend WithEvents MenuReportManager As System.Windows.Forms.MenuItem
    Friend WithEvents MenuGarageRegister As System.Windows.Forms.MenuItem
    Friend WithEvents MenuCalculator As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents ButtonCustomer As System.Windows.Forms.Button
    Friend WithEvents MenuCustomer As System.Windows.Forms.MenuItem
#End Region

    ''' <summary>
    ''' These fields sit outside the designer region but follow the same Friend WithEvents form, so
    ''' Handles clauses bind to them the same way.
    ''' </summary>
    Friend WithEvents MenuOpenCustomer As System.Windows.Forms.MenuItem
    Friend WithEvents MenuParts As System.Windows.Forms.MenuItem
    Friend WithEvents MenuOpenParts As System.Windows.Forms.MenuItem
    Friend WithEvents MenuAccounting As System.Windows.Forms.MenuItem
    Friend WithEvents MenuQBOS As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuWholesale As System.Windows.Forms.MenuItem
    Friend WithEvents ButtonParts As System.Windows.Forms.Button
    Friend WithEvents ButtonQBoS As System.Windows.Forms.Button
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread through the message loop. Its handler may
    ''' touch controls directly, but a slow handler freezes the window and delays later ticks.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ButtonAppointments As System.Windows.Forms.Button
    ''' <summary>
    ''' A separate timer with its own Interval and Enabled state, so it ticks independently of
    ''' Timer1.
    ''' </summary>
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents MenuAppnmt As System.Windows.Forms.MenuItem
    Friend WithEvents MenuAppTodo As System.Windows.Forms.MenuItem
    Friend WithEvents Menureminder As System.Windows.Forms.MenuItem
    Friend WithEvents TextBoxVin As System.Windows.Forms.TextBox
    Friend WithEvents MenuWarranty As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemwarrantyOptions As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemNewWarranty As System.Windows.Forms.MenuItem
    Friend WithEvents Buttonwholesale As System.Windows.Forms.Button
    Friend WithEvents MenuItemAppraisal As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemPremium As System.Windows.Forms.MenuItem
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
