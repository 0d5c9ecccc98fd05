Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports System.IO.File
Imports System.IO
Imports System.Drawing.Text
Imports System.Drawing.Font
Imports System.Threading


Partial Public Class main_window
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(main_window))
        Me.MainMenu = New System.Windows.Forms.MainMenu
        Me.MenuFile = New System.Windows.Forms.MenuItem
        Me.MenuAdduser = New System.Windows.Forms.MenuItem
        Me.Menudeleteuser = New System.Windows.Forms.MenuItem
        Me.Menuchangepassword = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.Menuaddcreditor = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.MenuItemAppraisal = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.MenuExit = New System.Windows.Forms.MenuItem
        Me.MenuInventory = New System.Windows.Forms.MenuItem
        Me.MenuAdd = New System.Windows.Forms.MenuItem
        Me.MenuDelUpdate = New System.Windows.Forms.MenuItem
        Me.MenuItem16 = New System.Windows.Forms.MenuItem
        Me.MenuWholesale = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MenuAccounting = New System.Windows.Forms.MenuItem
        Me.MenuQBOS = New System.Windows.Forms.MenuItem
        Me.MenuReportManager = New System.Windows.Forms.MenuItem
        Me.MenuGarageRegister = New System.Windows.Forms.MenuItem
        Me.MenuOptions = New System.Windows.Forms.MenuItem
        Me.MenuCalculator = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuUpload = New System.Windows.Forms.MenuItem
        Me.MenuPref = New System.Windows.Forms.MenuItem
        Me.MenuDatabase = New System.Windows.Forms.MenuItem
        Me.MenuFTP = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuOpt = New System.Windows.Forms.MenuItem
        Me.MenuThankYou = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.MenuAutoDelete = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItemPremium = New System.Windows.Forms.MenuItem
        Me.MenuItemView = New System.Windows.Forms.MenuItem
        Me.MenuItemDetails = New System.Windows.Forms.MenuItem
        Me.MenuWarranty = New System.Windows.Forms.MenuItem
        Me.MenuItemwarrantyOptions = New System.Windows.Forms.MenuItem
        Me.MenuItemNewWarranty = New System.Windows.Forms.MenuItem
        Me.MenuAppnmt = New System.Windows.Forms.MenuItem
        Me.MenuAppTodo = New System.Windows.Forms.MenuItem
        Me.Menureminder = New System.Windows.Forms.MenuItem
        Me.MenuCustomer = New System.Windows.Forms.MenuItem
        Me.MenuOpenCustomer = New System.Windows.Forms.MenuItem
        Me.MenuParts = New System.Windows.Forms.MenuItem
        Me.MenuOpenParts = New System.Windows.Forms.MenuItem
        Me.MenuHelp = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.ClientInfo = New System.Windows.Forms.MenuItem
        Me.MenuAbout = New System.Windows.Forms.MenuItem
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBoxColour = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBoxModel = New System.Windows.Forms.TextBox
        Me.TextBoxMake = New System.Windows.Forms.TextBox
        Me.TextBoxStock = New System.Windows.Forms.TextBox
        Me.TextBoxYear = New System.Windows.Forms.TextBox
        Me.DataGrid = New System.Windows.Forms.DataGrid
        Me.ButtonSearch = New System.Windows.Forms.Button
        Me.ButtonUpdate = New System.Windows.Forms.Button
        Me.ButtonAddVehicles = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.RadioButtonUsed = New System.Windows.Forms.RadioButton
        Me.RadioButtonNew = New System.Windows.Forms.RadioButton
        Me.RadioButtonAll = New System.Windows.Forms.RadioButton
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.buttonGarage = New System.Windows.Forms.Button
        Me.buttonReport = New System.Windows.Forms.Button
        Me.buttonAccounting = New System.Windows.Forms.Button
        Me.ButtonQBoS = New System.Windows.Forms.Button
        Me.CheckBoxSold = New System.Windows.Forms.CheckBox
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.MenuItemAdd = New System.Windows.Forms.MenuItem
        Me.MenuItemUpdate = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.MenuItemPrint = New System.Windows.Forms.MenuItem
        Me.MenuItem15 = New System.Windows.Forms.MenuItem
        Me.MenuItemReport = New System.Windows.Forms.MenuItem
        Me.MenuItemAccount = New System.Windows.Forms.MenuItem
        Me.MenuItemgarage = New System.Windows.Forms.MenuItem
        Me.MenuItem18 = New System.Windows.Forms.MenuItem
        Me.MenuItem17 = New System.Windows.Forms.MenuItem
        Me.ButtonSchedule = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBoxVin = New System.Windows.Forms.TextBox
        Me.ButtonQuote = New System.Windows.Forms.Button
        Me.ButtonSale = New System.Windows.Forms.Button
        Me.ButtonShow = New System.Windows.Forms.Button
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        Me.ButtonCustomer = New System.Windows.Forms.Button
        Me.ButtonParts = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ButtonAppointments = New System.Windows.Forms.Button
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Label8 = New System.Windows.Forms.Label
        Me.Buttonwholesale = New System.Windows.Forms.Button
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu
        '
        Me.MainMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuFile, Me.MenuInventory, Me.MenuOptions, Me.MenuItemView, Me.MenuWarranty, Me.MenuAppnmt, Me.MenuCustomer, Me.MenuParts, Me.MenuHelp})
        '
        'MenuFile
        '
        Me.MenuFile.Index = 0
        Me.MenuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuAdduser, Me.Menudeleteuser, Me.Menuchangepassword, Me.MenuItem12, Me.Menuaddcreditor, Me.MenuItem8, Me.MenuItem4, Me.MenuItem5, Me.MenuItem9, Me.MenuItemAppraisal, Me.MenuItem13, Me.MenuExit})
        Me.MenuFile.Text = "&File"
        '
        'MenuAdduser
        '
        Me.MenuAdduser.Index = 0
        Me.MenuAdduser.Text = "Add &New User"
        '
        'Menudeleteuser
        '
        Me.Menudeleteuser.Index = 1
        Me.Menudeleteuser.Text = "&Delete User"
        '
        'Menuchangepassword
        '
        Me.Menuchangepassword.Index = 2
        Me.Menuchangepassword.Text = "Change &Password"
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 3
        Me.MenuItem12.Text = "-"
        '
        'Menuaddcreditor
        '
        Me.Menuaddcreditor.Index = 4
        Me.Menuaddcreditor.Text = "Add &Creditors"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 5
        Me.MenuItem8.Text = "-"
        '
        'MenuItem4
        '
        Me.MenuItem4.Enabled = False
        Me.MenuItem4.Index = 6
        Me.MenuItem4.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Me.MenuItem4.Text = "&Print Inventory"
        '
        'MenuItem5
        '
        Me.MenuItem5.Enabled = False
        Me.MenuItem5.Index = 7
        Me.MenuItem5.Text = "Print Pre&view"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 8
        Me.MenuItem9.Text = "-"
        '
        'MenuItemAppraisal
        '
        Me.MenuItemAppraisal.Index = 9
        Me.MenuItemAppraisal.Text = "Print Trade-in Appraisal Form"
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 10
        Me.MenuItem13.Text = "-"
        '
        'MenuExit
        '
        Me.MenuExit.Index = 11
        Me.MenuExit.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        Me.MenuExit.Text = "E&xit"
        '
        'MenuInventory
        '
        Me.MenuInventory.Index = 1
        Me.MenuInventory.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuAdd, Me.MenuDelUpdate, Me.MenuItem16, Me.MenuWholesale, Me.MenuItem7, Me.MenuAccounting, Me.MenuQBOS, Me.MenuReportManager, Me.MenuGarageRegister})
        Me.MenuInventory.Text = "Vehicle &Inventory"
        '
        'MenuAdd
        '
        Me.MenuAdd.Index = 0
        Me.MenuAdd.Text = "&Add Vehicles"
        '
        'MenuDelUpdate
        '
        Me.MenuDelUpdate.Index = 1
        Me.MenuDelUpdate.Text = "&Update/Delete Vehicles"
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = 2
        Me.MenuItem16.Text = "-"
        '
        'MenuWholesale
        '
        Me.MenuWholesale.Index = 3
        Me.MenuWholesale.Text = "&Wholesale"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 4
        Me.MenuItem7.Text = "-"
        '
        'MenuAccounting
        '
        Me.MenuAccounting.Index = 5
        Me.MenuAccounting.Text = "A&ccounting"
        '
        'MenuQBOS
        '
        Me.MenuQBOS.Index = 6
        Me.MenuQBOS.Text = "&Quotes and Bills of Sale"
        '
        'MenuReportManager
        '
        Me.MenuReportManager.Index = 7
        Me.MenuReportManager.Text = "&Report Manager"
        '
        'MenuGarageRegister
        '
        Me.MenuGarageRegister.Index = 8
        Me.MenuGarageRegister.Text = "&Garage Register"
        '
        'MenuOptions
        '
        Me.MenuOptions.Index = 2
        Me.MenuOptions.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuCalculator, Me.MenuItem6, Me.MenuUpload, Me.MenuPref, Me.MenuItem11, Me.MenuAutoDelete, Me.MenuItem10, Me.MenuItem2, Me.MenuItemPremium})
        Me.MenuOptions.Text = "&Tools"
        '
        'MenuCalculator
        '
        Me.MenuCalculator.Index = 0
        Me.MenuCalculator.Text = "&Loan Calculator"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 1
        Me.MenuItem6.Text = "-"
        '
        'MenuUpload
        '
        Me.MenuUpload.Index = 2
        Me.MenuUpload.Text = "&Upload Data"
        '
        'MenuPref
        '
        Me.MenuPref.Index = 3
        Me.MenuPref.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuDatabase, Me.MenuFTP, Me.MenuItem3, Me.MenuOpt, Me.MenuThankYou})
        Me.MenuPref.Text = "&Preferences"
        '
        'MenuDatabase
        '
        Me.MenuDatabase.Index = 0
        Me.MenuDatabase.Text = "Database Path"
        '
        'MenuFTP
        '
        Me.MenuFTP.Index = 1
        Me.MenuFTP.Text = "FTP and MySQL Settings"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 2
        Me.MenuItem3.Text = "Dealer Info"
        '
        'MenuOpt
        '
        Me.MenuOpt.Index = 3
        Me.MenuOpt.Text = "Options"
        '
        'MenuThankYou
        '
        Me.MenuThankYou.Index = 4
        Me.MenuThankYou.Text = "Thank You Letter"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 4
        Me.MenuItem11.Text = "-"
        '
        'MenuAutoDelete
        '
        Me.MenuAutoDelete.Index = 5
        Me.MenuAutoDelete.Text = "Auto &Delete"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 6
        Me.MenuItem10.Text = "-"
        '
        'MenuItem2
        '
        Me.MenuItem2.Enabled = False
        Me.MenuItem2.Index = 7
        Me.MenuItem2.Text = "Upgrade &License"
        '
        'MenuItemPremium
        '
        Me.MenuItemPremium.Index = 8
        Me.MenuItemPremium.Text = "Upgrade to Premium Edition"
        '
        'MenuItemView
        '
        Me.MenuItemView.Index = 3
        Me.MenuItemView.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemDetails})
        Me.MenuItemView.Text = "&View"
        '
        'MenuItemDetails
        '
        Me.MenuItemDetails.Index = 0
        Me.MenuItemDetails.Text = "Vehicle Details"
        '
        'MenuWarranty
        '
        Me.MenuWarranty.Index = 4
        Me.MenuWarranty.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemwarrantyOptions, Me.MenuItemNewWarranty})
        Me.MenuWarranty.Text = "&Warranty"
        '
        'MenuItemwarrantyOptions
        '
        Me.MenuItemwarrantyOptions.Index = 0
        Me.MenuItemwarrantyOptions.Text = "Warranty &Options"
        '
        'MenuItemNewWarranty
        '
        Me.MenuItemNewWarranty.Index = 1
        Me.MenuItemNewWarranty.Text = "Add &New Option"
        '
        'MenuAppnmt
        '
        Me.MenuAppnmt.Index = 5
        Me.MenuAppnmt.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuAppTodo, Me.Menureminder})
        Me.MenuAppnmt.Text = "&Appointments"
        '
        'MenuAppTodo
        '
        Me.MenuAppTodo.Index = 0
        Me.MenuAppTodo.Text = "&Appointments and To Do lists"
        '
        'Menureminder
        '
        Me.Menureminder.Index = 1
        Me.Menureminder.Text = "Set &Reminder Messages"
        '
        'MenuCustomer
        '
        Me.MenuCustomer.Index = 6
        Me.MenuCustomer.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuOpenCustomer})
        Me.MenuCustomer.Text = "&Customers"
        '
        'MenuOpenCustomer
        '
        Me.MenuOpenCustomer.Index = 0
        Me.MenuOpenCustomer.Text = "&Open Customer Manager"
        '
        'MenuParts
        '
        Me.MenuParts.Index = 7
        Me.MenuParts.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuOpenParts})
        Me.MenuParts.Text = "Service and &Parts"
        '
        'MenuOpenParts
        '
        Me.MenuOpenParts.Index = 0
        Me.MenuOpenParts.Text = "&Open Service and Parts Manager"
        '
        'MenuHelp
        '
        Me.MenuHelp.Index = 8
        Me.MenuHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.ClientInfo, Me.MenuAbout})
        Me.MenuHelp.Text = "&Help"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "Help Topics"
        '
        'ClientInfo
        '
        Me.ClientInfo.Index = 1
        Me.ClientInfo.Text = "Client Info"
        '
        'MenuAbout
        '
        Me.MenuAbout.Index = 2
        Me.MenuAbout.Text = "About ElraVex"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(584, 88)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(280, 104)
        Me.PictureBox2.TabIndex = 53
        Me.PictureBox2.TabStop = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(40, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 16)
        Me.Label1.TabIndex = 54
        Me.Label1.Text = "Stock#"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(264, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 16)
        Me.Label2.TabIndex = 55
        Me.Label2.Text = "Year"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(258, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 16)
        Me.Label3.TabIndex = 56
        Me.Label3.Text = "Make"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(258, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 16)
        Me.Label4.TabIndex = 57
        Me.Label4.Text = "Model"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxColour
        '
        Me.TextBoxColour.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxColour.Location = New System.Drawing.Point(88, 72)
        Me.TextBoxColour.MaxLength = 50
        Me.TextBoxColour.Name = "TextBoxColour"
        Me.TextBoxColour.Size = New System.Drawing.Size(167, 20)
        Me.TextBoxColour.TabIndex = 2
        Me.TextBoxColour.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(32, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 16)
        Me.Label5.TabIndex = 59
        Me.Label5.Text = "Colour"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(34, 104)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 16)
        Me.Label6.TabIndex = 60
        Me.Label6.Text = "Type"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxModel
        '
        Me.TextBoxModel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxModel.Location = New System.Drawing.Point(314, 72)
        Me.TextBoxModel.MaxLength = 50
        Me.TextBoxModel.Name = "TextBoxModel"
        Me.TextBoxModel.Size = New System.Drawing.Size(158, 20)
        Me.TextBoxModel.TabIndex = 5
        Me.TextBoxModel.Text = ""
        '
        'TextBoxMake
        '
        Me.TextBoxMake.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxMake.Location = New System.Drawing.Point(314, 48)
        Me.TextBoxMake.MaxLength = 50
        Me.TextBoxMake.Name = "TextBoxMake"
        Me.TextBoxMake.Size = New System.Drawing.Size(158, 20)
        Me.TextBoxMake.TabIndex = 4
        Me.TextBoxMake.Text = ""
        '
        'TextBoxStock
        '
        Me.TextBoxStock.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxStock.Location = New System.Drawing.Point(88, 24)
        Me.TextBoxStock.MaxLength = 50
        Me.TextBoxStock.Name = "TextBoxStock"
        Me.TextBoxStock.Size = New System.Drawing.Size(168, 20)
        Me.TextBoxStock.TabIndex = 0
        Me.TextBoxStock.Text = ""
        '
        'TextBoxYear
        '
        Me.TextBoxYear.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxYear.Location = New System.Drawing.Point(314, 24)
        Me.TextBoxYear.MaxLength = 4
        Me.TextBoxYear.Name = "TextBoxYear"
        Me.TextBoxYear.Size = New System.Drawing.Size(159, 20)
        Me.TextBoxYear.TabIndex = 3
        Me.TextBoxYear.Text = ""
        '
        'DataGrid
        '
        Me.DataGrid.AlternatingBackColor = System.Drawing.SystemColors.Info
        Me.DataGrid.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGrid.CaptionText = "Vehicle Inventory"
        Me.DataGrid.CaptionVisible = False
        Me.DataGrid.DataMember = ""
        Me.DataGrid.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid.Location = New System.Drawing.Point(16, 272)
        Me.DataGrid.Name = "DataGrid"
        Me.DataGrid.PreferredRowHeight = 20
        Me.DataGrid.ReadOnly = True
        Me.DataGrid.Size = New System.Drawing.Size(830, 368)
        Me.DataGrid.TabIndex = 2
        '
        'ButtonSearch
        '
        Me.ButtonSearch.Image = CType(resources.GetObject("ButtonSearch.Image"), System.Drawing.Image)
        Me.ButtonSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonSearch.Location = New System.Drawing.Point(416, 224)
        Me.ButtonSearch.Name = "ButtonSearch"
        Me.ButtonSearch.Size = New System.Drawing.Size(88, 27)
        Me.ButtonSearch.TabIndex = 1
        Me.ButtonSearch.Text = "&Search"
        '
        'ButtonUpdate
        '
        Me.ButtonUpdate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonUpdate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonUpdate.Image = CType(resources.GetObject("ButtonUpdate.Image"), System.Drawing.Image)
        Me.ButtonUpdate.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonUpdate.Location = New System.Drawing.Point(864, 369)
        Me.ButtonUpdate.Name = "ButtonUpdate"
        Me.ButtonUpdate.Size = New System.Drawing.Size(120, 48)
        Me.ButtonUpdate.TabIndex = 4
        Me.ButtonUpdate.Text = "&Update Vehicle"
        Me.ButtonUpdate.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonAddVehicles
        '
        Me.ButtonAddVehicles.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonAddVehicles.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonAddVehicles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAddVehicles.Image = CType(resources.GetObject("ButtonAddVehicles.Image"), System.Drawing.Image)
        Me.ButtonAddVehicles.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonAddVehicles.Location = New System.Drawing.Point(4, 0)
        Me.ButtonAddVehicles.Name = "ButtonAddVehicles"
        Me.ButtonAddVehicles.Size = New System.Drawing.Size(88, 40)
        Me.ButtonAddVehicles.TabIndex = 7
        Me.ButtonAddVehicles.Text = "&Add Vehicles"
        Me.ButtonAddVehicles.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.Location = New System.Drawing.Point(927, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(64, 40)
        Me.Button1.TabIndex = 17
        Me.Button1.Text = "E&xit"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Button2
        '
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button2.Location = New System.Drawing.Point(856, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(72, 40)
        Me.Button2.TabIndex = 16
        Me.Button2.Text = "&Help"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'PrintDialog1
        '
        Me.PrintDialog1.AllowPrintToFile = False
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.ShowHelp = True
        '
        'PrintDocument1
        '
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.RadioButtonUsed)
        Me.Panel1.Controls.Add(Me.RadioButtonNew)
        Me.Panel1.Controls.Add(Me.RadioButtonAll)
        Me.Panel1.Location = New System.Drawing.Point(90, 96)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(152, 32)
        Me.Panel1.TabIndex = 6
        '
        'RadioButtonUsed
        '
        Me.RadioButtonUsed.Location = New System.Drawing.Point(91, 8)
        Me.RadioButtonUsed.Name = "RadioButtonUsed"
        Me.RadioButtonUsed.Size = New System.Drawing.Size(56, 16)
        Me.RadioButtonUsed.TabIndex = 2
        Me.RadioButtonUsed.Text = "Used"
        '
        'RadioButtonNew
        '
        Me.RadioButtonNew.Location = New System.Drawing.Point(42, 8)
        Me.RadioButtonNew.Name = "RadioButtonNew"
        Me.RadioButtonNew.Size = New System.Drawing.Size(48, 16)
        Me.RadioButtonNew.TabIndex = 1
        Me.RadioButtonNew.Text = "New"
        '
        'RadioButtonAll
        '
        Me.RadioButtonAll.Checked = True
        Me.RadioButtonAll.Location = New System.Drawing.Point(4, 8)
        Me.RadioButtonAll.Name = "RadioButtonAll"
        Me.RadioButtonAll.Size = New System.Drawing.Size(40, 16)
        Me.RadioButtonAll.TabIndex = 0
        Me.RadioButtonAll.TabStop = True
        Me.RadioButtonAll.Text = "All"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Location = New System.Drawing.Point(485, 17)
        Me.PrintPreviewDialog1.MinimumSize = New System.Drawing.Size(375, 250)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.TransparencyKey = System.Drawing.Color.Empty
        Me.PrintPreviewDialog1.Visible = False
        '
        'buttonGarage
        '
        Me.buttonGarage.Cursor = System.Windows.Forms.Cursors.Hand
        Me.buttonGarage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonGarage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonGarage.Image = CType(resources.GetObject("buttonGarage.Image"), System.Drawing.Image)
        Me.buttonGarage.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.buttonGarage.Location = New System.Drawing.Point(405, 0)
        Me.buttonGarage.Name = "buttonGarage"
        Me.buttonGarage.Size = New System.Drawing.Size(106, 40)
        Me.buttonGarage.TabIndex = 11
        Me.buttonGarage.Text = "&Garage Register"
        Me.buttonGarage.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'buttonReport
        '
        Me.buttonReport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.buttonReport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonReport.Image = CType(resources.GetObject("buttonReport.Image"), System.Drawing.Image)
        Me.buttonReport.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.buttonReport.Location = New System.Drawing.Point(91, 0)
        Me.buttonReport.Name = "buttonReport"
        Me.buttonReport.Size = New System.Drawing.Size(104, 40)
        Me.buttonReport.TabIndex = 8
        Me.buttonReport.Text = "&Report Manager"
        Me.buttonReport.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'buttonAccounting
        '
        Me.buttonAccounting.Cursor = System.Windows.Forms.Cursors.Hand
        Me.buttonAccounting.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonAccounting.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonAccounting.Image = CType(resources.GetObject("buttonAccounting.Image"), System.Drawing.Image)
        Me.buttonAccounting.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.buttonAccounting.Location = New System.Drawing.Point(320, 0)
        Me.buttonAccounting.Name = "buttonAccounting"
        Me.buttonAccounting.Size = New System.Drawing.Size(86, 40)
        Me.buttonAccounting.TabIndex = 10
        Me.buttonAccounting.Text = "&Accounting"
        Me.buttonAccounting.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonQBoS
        '
        Me.ButtonQBoS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonQBoS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonQBoS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonQBoS.Image = CType(resources.GetObject("ButtonQBoS.Image"), System.Drawing.Image)
        Me.ButtonQBoS.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonQBoS.Location = New System.Drawing.Point(194, 0)
        Me.ButtonQBoS.Name = "ButtonQBoS"
        Me.ButtonQBoS.Size = New System.Drawing.Size(127, 40)
        Me.ButtonQBoS.TabIndex = 9
        Me.ButtonQBoS.Text = "Quotes/ &Bills of Sale"
        Me.ButtonQBoS.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'CheckBoxSold
        '
        Me.CheckBoxSold.Location = New System.Drawing.Point(315, 104)
        Me.CheckBoxSold.Name = "CheckBoxSold"
        Me.CheckBoxSold.Size = New System.Drawing.Size(136, 16)
        Me.CheckBoxSold.TabIndex = 7
        Me.CheckBoxSold.Text = "Search Sold Vehicles"
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemAdd, Me.MenuItemUpdate, Me.MenuItem14, Me.MenuItemPrint, Me.MenuItem15, Me.MenuItemReport, Me.MenuItemAccount, Me.MenuItemgarage, Me.MenuItem18, Me.MenuItem17})
        '
        'MenuItemAdd
        '
        Me.MenuItemAdd.Index = 0
        Me.MenuItemAdd.Text = "Add &Vehicles"
        '
        'MenuItemUpdate
        '
        Me.MenuItemUpdate.Index = 1
        Me.MenuItemUpdate.Text = "&Update Vehicle"
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = 2
        Me.MenuItem14.Text = "-"
        '
        'MenuItemPrint
        '
        Me.MenuItemPrint.Index = 3
        Me.MenuItemPrint.Text = "&Print Inventory"
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = 4
        Me.MenuItem15.Text = "-"
        '
        'MenuItemReport
        '
        Me.MenuItemReport.Index = 5
        Me.MenuItemReport.Text = "&Report Manager"
        '
        'MenuItemAccount
        '
        Me.MenuItemAccount.Index = 6
        Me.MenuItemAccount.Text = "&Accounting"
        '
        'MenuItemgarage
        '
        Me.MenuItemgarage.Index = 7
        Me.MenuItemgarage.Text = "&Garage Register"
        '
        'MenuItem18
        '
        Me.MenuItem18.Index = 8
        Me.MenuItem18.Text = "-"
        '
        'MenuItem17
        '
        Me.MenuItem17.Index = 9
        Me.MenuItem17.Text = "&Schedule"
        '
        'ButtonSchedule
        '
        Me.ButtonSchedule.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSchedule.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSchedule.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSchedule.Image = CType(resources.GetObject("ButtonSchedule.Image"), System.Drawing.Image)
        Me.ButtonSchedule.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonSchedule.Location = New System.Drawing.Point(777, 0)
        Me.ButtonSchedule.Name = "ButtonSchedule"
        Me.ButtonSchedule.Size = New System.Drawing.Size(80, 40)
        Me.ButtonSchedule.TabIndex = 15
        Me.ButtonSchedule.Text = "Sche&dule"
        Me.ButtonSchedule.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBoxMake)
        Me.GroupBox1.Controls.Add(Me.TextBoxModel)
        Me.GroupBox1.Controls.Add(Me.TextBoxColour)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.TextBoxStock)
        Me.GroupBox1.Controls.Add(Me.TextBoxYear)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.TextBoxVin)
        Me.GroupBox1.Controls.Add(Me.CheckBoxSold)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 80)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(488, 136)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Search By"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(40, 48)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 16)
        Me.Label7.TabIndex = 54
        Me.Label7.Text = "VIN #"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxVin
        '
        Me.TextBoxVin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxVin.Location = New System.Drawing.Point(88, 48)
        Me.TextBoxVin.MaxLength = 50
        Me.TextBoxVin.Name = "TextBoxVin"
        Me.TextBoxVin.Size = New System.Drawing.Size(168, 20)
        Me.TextBoxVin.TabIndex = 1
        Me.TextBoxVin.Text = ""
        '
        'ButtonQuote
        '
        Me.ButtonQuote.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonQuote.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonQuote.Image = CType(resources.GetObject("ButtonQuote.Image"), System.Drawing.Image)
        Me.ButtonQuote.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonQuote.Location = New System.Drawing.Point(864, 416)
        Me.ButtonQuote.Name = "ButtonQuote"
        Me.ButtonQuote.Size = New System.Drawing.Size(120, 50)
        Me.ButtonQuote.TabIndex = 5
        Me.ButtonQuote.Text = "Make a &Quote"
        Me.ButtonQuote.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonSale
        '
        Me.ButtonSale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSale.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSale.Image = CType(resources.GetObject("ButtonSale.Image"), System.Drawing.Image)
        Me.ButtonSale.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonSale.Location = New System.Drawing.Point(864, 464)
        Me.ButtonSale.Name = "ButtonSale"
        Me.ButtonSale.Size = New System.Drawing.Size(120, 48)
        Me.ButtonSale.TabIndex = 6
        Me.ButtonSale.Text = "Make a &Sale"
        Me.ButtonSale.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonShow
        '
        Me.ButtonShow.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonShow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonShow.Image = CType(resources.GetObject("ButtonShow.Image"), System.Drawing.Image)
        Me.ButtonShow.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonShow.Location = New System.Drawing.Point(864, 322)
        Me.ButtonShow.Name = "ButtonShow"
        Me.ButtonShow.Size = New System.Drawing.Size(120, 48)
        Me.ButtonShow.TabIndex = 3
        Me.ButtonShow.Text = " &View Details"
        Me.ButtonShow.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'StatusBar1
        '
        Me.StatusBar1.Location = New System.Drawing.Point(0, 651)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.ShowPanels = True
        Me.StatusBar1.Size = New System.Drawing.Size(1008, 22)
        Me.StatusBar1.TabIndex = 96
        '
        'ButtonCustomer
        '
        Me.ButtonCustomer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonCustomer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonCustomer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCustomer.Image = CType(resources.GetObject("ButtonCustomer.Image"), System.Drawing.Image)
        Me.ButtonCustomer.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonCustomer.Location = New System.Drawing.Point(510, 0)
        Me.ButtonCustomer.Name = "ButtonCustomer"
        Me.ButtonCustomer.Size = New System.Drawing.Size(90, 40)
        Me.ButtonCustomer.TabIndex = 12
        Me.ButtonCustomer.Text = "&Customer Manager"
        Me.ButtonCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ButtonParts
        '
        Me.ButtonParts.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonParts.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonParts.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonParts.Image = CType(resources.GetObject("ButtonParts.Image"), System.Drawing.Image)
        Me.ButtonParts.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonParts.Location = New System.Drawing.Point(599, 0)
        Me.ButtonParts.Name = "ButtonParts"
        Me.ButtonParts.Size = New System.Drawing.Size(92, 40)
        Me.ButtonParts.TabIndex = 13
        Me.ButtonParts.Text = "Service/&Parts Manager"
        Me.ButtonParts.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ButtonAppointments
        '
        Me.ButtonAppointments.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonAppointments.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonAppointments.Image = CType(resources.GetObject("ButtonAppointments.Image"), System.Drawing.Image)
        Me.ButtonAppointments.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonAppointments.Location = New System.Drawing.Point(690, 0)
        Me.ButtonAppointments.Name = "ButtonAppointments"
        Me.ButtonAppointments.Size = New System.Drawing.Size(88, 40)
        Me.ButtonAppointments.TabIndex = 14
        Me.ButtonAppointments.Text = "App&ointments"
        Me.ButtonAppointments.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Timer2
        '
        Me.Timer2.Interval = 60000
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(864, 280)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 32)
        Me.Label8.TabIndex = 97
        Me.Label8.Text = "Select a vehicle from left to:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Buttonwholesale
        '
        Me.Buttonwholesale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Buttonwholesale.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Buttonwholesale.Image = CType(resources.GetObject("Buttonwholesale.Image"), System.Drawing.Image)
        Me.Buttonwholesale.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Buttonwholesale.Location = New System.Drawing.Point(864, 511)
        Me.Buttonwholesale.Name = "Buttonwholesale"
        Me.Buttonwholesale.Size = New System.Drawing.Size(120, 48)
        Me.Buttonwholesale.TabIndex = 6
        Me.Buttonwholesale.Text = "&Wholesale BOS"
        Me.Buttonwholesale.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'main_window
        '
        Me.AcceptButton = Me.ButtonSearch
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1008, 673)
        Me.ContextMenu = Me.ContextMenu1
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.ButtonAppointments)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.ButtonShow)
        Me.Controls.Add(Me.ButtonSale)
        Me.Controls.Add(Me.ButtonQuote)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ButtonSchedule)
        Me.Controls.Add(Me.ButtonQBoS)
        Me.Controls.Add(Me.buttonAccounting)
        Me.Controls.Add(Me.buttonReport)
        Me.Controls.Add(Me.buttonGarage)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ButtonAddVehicles)
        Me.Controls.Add(Me.ButtonUpdate)
        Me.Controls.Add(Me.ButtonSearch)
        Me.Controls.Add(Me.DataGrid)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.ButtonCustomer)
        Me.Controls.Add(Me.ButtonParts)
        Me.Controls.Add(Me.Buttonwholesale)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu
        Me.Name = "main_window"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ElraVex"
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
