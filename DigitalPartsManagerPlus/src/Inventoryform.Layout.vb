Partial Public Class Inventoryform
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Inventoryform))
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.ButtonPartNo = New System.Windows.Forms.Button
        Me.ButtonDescription = New System.Windows.Forms.Button
        Me.ButtonMake = New System.Windows.Forms.Button
        Me.ButtonModel = New System.Windows.Forms.Button
        Me.ButtonCategory = New System.Windows.Forms.Button
        Me.LabelSearchList = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.LabelLine = New System.Windows.Forms.Label
        Me.category = New System.Windows.Forms.TextBox
        Me.ButtonPrevious = New System.Windows.Forms.Button
        Me.Label14 = New System.Windows.Forms.Label
        Me.Notes = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Qty = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.PartNo = New System.Windows.Forms.TextBox
        Me.Description = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Make = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Model = New System.Windows.Forms.TextBox
        Me.Vendor = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.VendorTel = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.UnitCost = New System.Windows.Forms.TextBox
        Me.MinQty = New System.Windows.Forms.TextBox
        Me.Reorder = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.TotalCost = New System.Windows.Forms.TextBox
        Me.ButtonNext = New System.Windows.Forms.Button
        Me.ButtonFirst = New System.Windows.Forms.Button
        Me.ButtonLast = New System.Windows.Forms.Button
        Me.LabelTotRec = New System.Windows.Forms.Label
        Me.Labelquerryrec = New System.Windows.Forms.Label
        Me.LabelLine2 = New System.Windows.Forms.Label
        Me.BackOrder = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.StockLocation = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.ListPrice = New System.Windows.Forms.TextBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.DataGrid1 = New System.Windows.Forms.DataGrid
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.ButtonFirst2 = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.ButtonRemoveOut = New System.Windows.Forms.Button
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.PartNoOut = New System.Windows.Forms.TextBox
        Me.DescriptionOut = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.UnitCostOut = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.UnitsOutUpDown = New System.Windows.Forms.NumericUpDown
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.LastEntryOut = New System.Windows.Forms.TextBox
        Me.QtyHandOut = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.CurrentTotalOut = New System.Windows.Forms.TextBox
        Me.CategoryOut = New System.Windows.Forms.TextBox
        Me.VendorOut = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ButtonAddIn = New System.Windows.Forms.Button
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.PartNoIn = New System.Windows.Forms.TextBox
        Me.DescriptionIn = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.UnitCostIn = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.UnitsUpDown = New System.Windows.Forms.NumericUpDown
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.LastEntryIn = New System.Windows.Forms.TextBox
        Me.QtyHand = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.CurrentTotal = New System.Windows.Forms.TextBox
        Me.CategoryIn = New System.Windows.Forms.TextBox
        Me.VendorIn = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.ButtonPrev2 = New System.Windows.Forms.Button
        Me.ButtonNext2 = New System.Windows.Forms.Button
        Me.ButtonLast2 = New System.Windows.Forms.Button
        Me.ButtonAdd = New System.Windows.Forms.Button
        Me.ButtonClose = New System.Windows.Forms.Button
        Me.ButtonEdit = New System.Windows.Forms.Button
        Me.LabelId = New System.Windows.Forms.Label
        Me.ButtonDelete = New System.Windows.Forms.Button
        Me.ButtonPrint = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ButtonOrder = New System.Windows.Forms.Button
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuFile = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuPrint = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuClose = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuByCategory = New System.Windows.Forms.MenuItem
        Me.MenuByVendor = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuPricelist = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MenuAdjust = New System.Windows.Forms.MenuItem
        Me.MenuGlobal = New System.Windows.Forms.MenuItem
        Me.MenuHelp = New System.Windows.Forms.MenuItem
        Me.MenuhelpTopics = New System.Windows.Forms.MenuItem
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.ButtonPriceList = New System.Windows.Forms.Button
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.ButtonInOut = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.UnitsOutUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.UnitsUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListBox1
        '
        Me.ListBox1.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left)
        Me.ListBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.ItemHeight = 16
        Me.ListBox1.Location = New System.Drawing.Point(16, 126)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(152, 322)
        Me.ListBox1.TabIndex = 0
        '
        'ButtonPartNo
        '
        Me.ButtonPartNo.Location = New System.Drawing.Point(8, 24)
        Me.ButtonPartNo.Name = "ButtonPartNo"
        Me.ButtonPartNo.Size = New System.Drawing.Size(96, 24)
        Me.ButtonPartNo.TabIndex = 0
        Me.ButtonPartNo.Text = "Part No. (&All)"
        '
        'ButtonDescription
        '
        Me.ButtonDescription.Location = New System.Drawing.Point(8, 48)
        Me.ButtonDescription.Name = "ButtonDescription"
        Me.ButtonDescription.Size = New System.Drawing.Size(96, 24)
        Me.ButtonDescription.TabIndex = 1
        Me.ButtonDescription.Text = "De&scription"
        '
        'ButtonMake
        '
        Me.ButtonMake.Location = New System.Drawing.Point(8, 96)
        Me.ButtonMake.Name = "ButtonMake"
        Me.ButtonMake.Size = New System.Drawing.Size(96, 24)
        Me.ButtonMake.TabIndex = 3
        Me.ButtonMake.Text = "&Make"
        '
        'ButtonModel
        '
        Me.ButtonModel.Location = New System.Drawing.Point(8, 120)
        Me.ButtonModel.Name = "ButtonModel"
        Me.ButtonModel.Size = New System.Drawing.Size(96, 24)
        Me.ButtonModel.TabIndex = 4
        Me.ButtonModel.Text = "Mode&l"
        '
        'ButtonCategory
        '
        Me.ButtonCategory.Location = New System.Drawing.Point(8, 72)
        Me.ButtonCategory.Name = "ButtonCategory"
        Me.ButtonCategory.Size = New System.Drawing.Size(96, 24)
        Me.ButtonCategory.TabIndex = 2
        Me.ButtonCategory.Text = "Ca&tegory"
        '
        'LabelSearchList
        '
        Me.LabelSearchList.BackColor = System.Drawing.SystemColors.Window
        Me.LabelSearchList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelSearchList.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSearchList.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelSearchList.Location = New System.Drawing.Point(16, 86)
        Me.LabelSearchList.Name = "LabelSearchList"
        Me.LabelSearchList.Size = New System.Drawing.Size(152, 40)
        Me.LabelSearchList.TabIndex = 4
        Me.LabelSearchList.Text = "Search List"
        Me.LabelSearchList.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(296, 80)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(632, 368)
        Me.TabControl1.TabIndex = 11
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.LabelLine)
        Me.TabPage1.Controls.Add(Me.category)
        Me.TabPage1.Controls.Add(Me.ButtonPrevious)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.Notes)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Qty)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.PartNo)
        Me.TabPage1.Controls.Add(Me.Description)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Make)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Model)
        Me.TabPage1.Controls.Add(Me.Vendor)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.VendorTel)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.UnitCost)
        Me.TabPage1.Controls.Add(Me.MinQty)
        Me.TabPage1.Controls.Add(Me.Reorder)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.TotalCost)
        Me.TabPage1.Controls.Add(Me.ButtonNext)
        Me.TabPage1.Controls.Add(Me.ButtonFirst)
        Me.TabPage1.Controls.Add(Me.ButtonLast)
        Me.TabPage1.Controls.Add(Me.LabelTotRec)
        Me.TabPage1.Controls.Add(Me.Labelquerryrec)
        Me.TabPage1.Controls.Add(Me.LabelLine2)
        Me.TabPage1.Controls.Add(Me.BackOrder)
        Me.TabPage1.Controls.Add(Me.Label34)
        Me.TabPage1.Controls.Add(Me.StockLocation)
        Me.TabPage1.Controls.Add(Me.Label35)
        Me.TabPage1.Controls.Add(Me.Label38)
        Me.TabPage1.Controls.Add(Me.ListPrice)
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(624, 340)
        Me.TabPage1.TabIndex = 1
        Me.TabPage1.Text = "Record View"
        '
        'LabelLine
        '
        Me.LabelLine.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelLine.Location = New System.Drawing.Point(0, 256)
        Me.LabelLine.Name = "LabelLine"
        Me.LabelLine.Size = New System.Drawing.Size(624, 1)
        Me.LabelLine.TabIndex = 10
        '
        'category
        '
        Me.category.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.category.Location = New System.Drawing.Point(96, 88)
        Me.category.Name = "category"
        Me.category.Size = New System.Drawing.Size(176, 21)
        Me.category.TabIndex = 2
        Me.category.Text = ""
        '
        'ButtonPrevious
        '
        Me.ButtonPrevious.Location = New System.Drawing.Point(223, 267)
        Me.ButtonPrevious.Name = "ButtonPrevious"
        Me.ButtonPrevious.Size = New System.Drawing.Size(80, 24)
        Me.ButtonPrevious.TabIndex = 17
        Me.ButtonPrevious.Text = "< Prev"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(296, 176)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 16)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "Notes"
        '
        'Notes
        '
        Me.Notes.AcceptsReturn = True
        Me.Notes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Notes.Location = New System.Drawing.Point(296, 193)
        Me.Notes.Multiline = True
        Me.Notes.Name = "Notes"
        Me.Notes.Size = New System.Drawing.Size(288, 48)
        Me.Notes.TabIndex = 15
        Me.Notes.Text = ""
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(294, 55)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(106, 16)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Quantity on Hand"
        '
        'Qty
        '
        Me.Qty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qty.Location = New System.Drawing.Point(296, 72)
        Me.Qty.Name = "Qty"
        Me.Qty.Size = New System.Drawing.Size(88, 22)
        Me.Qty.TabIndex = 7
        Me.Qty.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(40, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 18)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Part #"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PartNo
        '
        Me.PartNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PartNo.Location = New System.Drawing.Point(96, 32)
        Me.PartNo.Name = "PartNo"
        Me.PartNo.Size = New System.Drawing.Size(176, 21)
        Me.PartNo.TabIndex = 0
        Me.PartNo.Text = ""
        '
        'Description
        '
        Me.Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Description.Location = New System.Drawing.Point(96, 60)
        Me.Description.Name = "Description"
        Me.Description.Size = New System.Drawing.Size(176, 21)
        Me.Description.TabIndex = 1
        Me.Description.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(24, 89)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Category"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 14)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Description"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Make
        '
        Me.Make.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Make.Location = New System.Drawing.Point(96, 126)
        Me.Make.Name = "Make"
        Me.Make.Size = New System.Drawing.Size(176, 21)
        Me.Make.TabIndex = 3
        Me.Make.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(48, 127)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 16)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Make"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(40, 152)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 16)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Model"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Model
        '
        Me.Model.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Model.Location = New System.Drawing.Point(96, 153)
        Me.Model.Name = "Model"
        Me.Model.Size = New System.Drawing.Size(176, 21)
        Me.Model.TabIndex = 4
        Me.Model.Text = ""
        '
        'Vendor
        '
        Me.Vendor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Vendor.Location = New System.Drawing.Point(96, 192)
        Me.Vendor.Name = "Vendor"
        Me.Vendor.Size = New System.Drawing.Size(176, 21)
        Me.Vendor.TabIndex = 5
        Me.Vendor.Text = ""
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(40, 190)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 24)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Vendor"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'VendorTel
        '
        Me.VendorTel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.VendorTel.Location = New System.Drawing.Point(96, 217)
        Me.VendorTel.Name = "VendorTel"
        Me.VendorTel.Size = New System.Drawing.Size(176, 21)
        Me.VendorTel.TabIndex = 6
        Me.VendorTel.Text = ""
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(16, 217)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 24)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Vendor Tel"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UnitCost
        '
        Me.UnitCost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UnitCost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnitCost.Location = New System.Drawing.Point(400, 30)
        Me.UnitCost.Name = "UnitCost"
        Me.UnitCost.Size = New System.Drawing.Size(88, 22)
        Me.UnitCost.TabIndex = 8
        Me.UnitCost.Text = ""
        '
        'MinQty
        '
        Me.MinQty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MinQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinQty.Location = New System.Drawing.Point(296, 114)
        Me.MinQty.Name = "MinQty"
        Me.MinQty.Size = New System.Drawing.Size(88, 22)
        Me.MinQty.TabIndex = 11
        Me.MinQty.Text = ""
        '
        'Reorder
        '
        Me.Reorder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Reorder.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reorder.Location = New System.Drawing.Point(400, 114)
        Me.Reorder.Name = "Reorder"
        Me.Reorder.Size = New System.Drawing.Size(88, 22)
        Me.Reorder.TabIndex = 12
        Me.Reorder.Text = ""
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(408, 11)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(66, 16)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "Unit Cost $"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(296, 98)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 16)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "Minimum Qty"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(400, 98)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 16)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "Re Order"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(496, 8)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(74, 16)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "Total Cost $"
        '
        'TotalCost
        '
        Me.TotalCost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TotalCost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalCost.Location = New System.Drawing.Point(496, 30)
        Me.TotalCost.Name = "TotalCost"
        Me.TotalCost.Size = New System.Drawing.Size(88, 22)
        Me.TotalCost.TabIndex = 9
        Me.TotalCost.Text = ""
        '
        'ButtonNext
        '
        Me.ButtonNext.Location = New System.Drawing.Point(303, 267)
        Me.ButtonNext.Name = "ButtonNext"
        Me.ButtonNext.Size = New System.Drawing.Size(80, 24)
        Me.ButtonNext.TabIndex = 18
        Me.ButtonNext.Text = "Next >"
        '
        'ButtonFirst
        '
        Me.ButtonFirst.Location = New System.Drawing.Point(143, 267)
        Me.ButtonFirst.Name = "ButtonFirst"
        Me.ButtonFirst.Size = New System.Drawing.Size(80, 24)
        Me.ButtonFirst.TabIndex = 16
        Me.ButtonFirst.Text = "<< First"
        '
        'ButtonLast
        '
        Me.ButtonLast.Location = New System.Drawing.Point(383, 267)
        Me.ButtonLast.Name = "ButtonLast"
        Me.ButtonLast.Size = New System.Drawing.Size(80, 24)
        Me.ButtonLast.TabIndex = 19
        Me.ButtonLast.Text = "Last >>"
        '
        'LabelTotRec
        '
        Me.LabelTotRec.Location = New System.Drawing.Point(368, 311)
        Me.LabelTotRec.Name = "LabelTotRec"
        Me.LabelTotRec.Size = New System.Drawing.Size(240, 24)
        Me.LabelTotRec.TabIndex = 9
        Me.LabelTotRec.Text = "Total Records in the database:"
        Me.LabelTotRec.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelquerryrec
        '
        Me.Labelquerryrec.Location = New System.Drawing.Point(8, 311)
        Me.Labelquerryrec.Name = "Labelquerryrec"
        Me.Labelquerryrec.Size = New System.Drawing.Size(232, 24)
        Me.Labelquerryrec.TabIndex = 9
        Me.Labelquerryrec.Text = "Records found by Search: 0"
        Me.Labelquerryrec.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelLine2
        '
        Me.LabelLine2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelLine2.Location = New System.Drawing.Point(0, 304)
        Me.LabelLine2.Name = "LabelLine2"
        Me.LabelLine2.Size = New System.Drawing.Size(624, 1)
        Me.LabelLine2.TabIndex = 10
        '
        'BackOrder
        '
        Me.BackOrder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BackOrder.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackOrder.Location = New System.Drawing.Point(496, 114)
        Me.BackOrder.Name = "BackOrder"
        Me.BackOrder.Size = New System.Drawing.Size(88, 22)
        Me.BackOrder.TabIndex = 13
        Me.BackOrder.Text = ""
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(496, 98)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(80, 16)
        Me.Label34.TabIndex = 3
        Me.Label34.Text = "Back Order"
        '
        'StockLocation
        '
        Me.StockLocation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StockLocation.Location = New System.Drawing.Point(296, 153)
        Me.StockLocation.Name = "StockLocation"
        Me.StockLocation.Size = New System.Drawing.Size(288, 21)
        Me.StockLocation.TabIndex = 14
        Me.StockLocation.Text = ""
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(296, 137)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(96, 16)
        Me.Label35.TabIndex = 3
        Me.Label35.Text = "Stock Location"
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(296, 11)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(80, 16)
        Me.Label38.TabIndex = 3
        Me.Label38.Text = "List Price $"
        '
        'ListPrice
        '
        Me.ListPrice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListPrice.Location = New System.Drawing.Point(296, 30)
        Me.ListPrice.Name = "ListPrice"
        Me.ListPrice.Size = New System.Drawing.Size(88, 22)
        Me.ListPrice.TabIndex = 10
        Me.ListPrice.Text = ""
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.DataGrid1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(624, 340)
        Me.TabPage2.TabIndex = 0
        Me.TabPage2.Text = "List View"
        '
        'DataGrid1
        '
        Me.DataGrid1.CaptionText = "Parts Inventory"
        Me.DataGrid1.CaptionVisible = False
        Me.DataGrid1.DataMember = ""
        Me.DataGrid1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid1.Location = New System.Drawing.Point(8, 32)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.ReadOnly = True
        Me.DataGrid1.Size = New System.Drawing.Size(608, 280)
        Me.DataGrid1.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.ButtonFirst2)
        Me.TabPage3.Controls.Add(Me.GroupBox3)
        Me.TabPage3.Controls.Add(Me.GroupBox2)
        Me.TabPage3.Controls.Add(Me.ButtonPrev2)
        Me.TabPage3.Controls.Add(Me.ButtonNext2)
        Me.TabPage3.Controls.Add(Me.ButtonLast2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(624, 340)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Check Parts In/Out"
        '
        'ButtonFirst2
        '
        Me.ButtonFirst2.Location = New System.Drawing.Point(120, 315)
        Me.ButtonFirst2.Name = "ButtonFirst2"
        Me.ButtonFirst2.Size = New System.Drawing.Size(96, 20)
        Me.ButtonFirst2.TabIndex = 2
        Me.ButtonFirst2.Text = "<< First"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ButtonRemoveOut)
        Me.GroupBox3.Controls.Add(Me.DateTimePicker2)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.PartNoOut)
        Me.GroupBox3.Controls.Add(Me.DescriptionOut)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Controls.Add(Me.UnitCostOut)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.UnitsOutUpDown)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.LastEntryOut)
        Me.GroupBox3.Controls.Add(Me.QtyHandOut)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.CurrentTotalOut)
        Me.GroupBox3.Controls.Add(Me.CategoryOut)
        Me.GroupBox3.Controls.Add(Me.VendorOut)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 160)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(600, 152)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Check Out"
        '
        'ButtonRemoveOut
        '
        Me.ButtonRemoveOut.Location = New System.Drawing.Point(432, 120)
        Me.ButtonRemoveOut.Name = "ButtonRemoveOut"
        Me.ButtonRemoveOut.Size = New System.Drawing.Size(144, 24)
        Me.ButtonRemoveOut.TabIndex = 86
        Me.ButtonRemoveOut.Text = "Remove from  Inventory"
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.CustomFormat = "MMM dd, yyyy"
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker2.Location = New System.Drawing.Point(280, 32)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(120, 21)
        Me.DateTimePicker2.TabIndex = 85
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(408, 62)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(80, 16)
        Me.Label24.TabIndex = 83
        Me.Label24.Text = "Qty on Hand"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(32, 22)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(56, 24)
        Me.Label25.TabIndex = 75
        Me.Label25.Text = "Part #"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PartNoOut
        '
        Me.PartNoOut.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PartNoOut.Location = New System.Drawing.Point(96, 24)
        Me.PartNoOut.Name = "PartNoOut"
        Me.PartNoOut.ReadOnly = True
        Me.PartNoOut.Size = New System.Drawing.Size(160, 21)
        Me.PartNoOut.TabIndex = 67
        Me.PartNoOut.Text = ""
        '
        'DescriptionOut
        '
        Me.DescriptionOut.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DescriptionOut.Location = New System.Drawing.Point(96, 51)
        Me.DescriptionOut.Name = "DescriptionOut"
        Me.DescriptionOut.ReadOnly = True
        Me.DescriptionOut.Size = New System.Drawing.Size(160, 21)
        Me.DescriptionOut.TabIndex = 71
        Me.DescriptionOut.Text = ""
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(16, 81)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(72, 18)
        Me.Label26.TabIndex = 76
        Me.Label26.Text = "Category"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(16, 50)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(72, 17)
        Me.Label27.TabIndex = 78
        Me.Label27.Text = "Description"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UnitCostOut
        '
        Me.UnitCostOut.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UnitCostOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnitCostOut.Location = New System.Drawing.Point(416, 32)
        Me.UnitCostOut.Name = "UnitCostOut"
        Me.UnitCostOut.Size = New System.Drawing.Size(72, 22)
        Me.UnitCostOut.TabIndex = 74
        Me.UnitCostOut.Text = "0.00"
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(416, 12)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(64, 16)
        Me.Label28.TabIndex = 79
        Me.Label28.Text = "Unit Cost $"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UnitsOutUpDown
        '
        Me.UnitsOutUpDown.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UnitsOutUpDown.Location = New System.Drawing.Point(504, 32)
        Me.UnitsOutUpDown.Name = "UnitsOutUpDown"
        Me.UnitsOutUpDown.Size = New System.Drawing.Size(72, 21)
        Me.UnitsOutUpDown.TabIndex = 73
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(496, 10)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(88, 16)
        Me.Label29.TabIndex = 80
        Me.Label29.Text = "Units Remove"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(288, 13)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(88, 16)
        Me.Label30.TabIndex = 81
        Me.Label30.Text = "Removal Date"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(280, 62)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(120, 16)
        Me.Label31.TabIndex = 82
        Me.Label31.Text = "Last Entry Removed"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LastEntryOut
        '
        Me.LastEntryOut.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LastEntryOut.Location = New System.Drawing.Point(280, 84)
        Me.LastEntryOut.Name = "LastEntryOut"
        Me.LastEntryOut.ReadOnly = True
        Me.LastEntryOut.Size = New System.Drawing.Size(120, 21)
        Me.LastEntryOut.TabIndex = 68
        Me.LastEntryOut.Text = ""
        '
        'QtyHandOut
        '
        Me.QtyHandOut.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.QtyHandOut.Location = New System.Drawing.Point(416, 84)
        Me.QtyHandOut.Name = "QtyHandOut"
        Me.QtyHandOut.ReadOnly = True
        Me.QtyHandOut.Size = New System.Drawing.Size(72, 21)
        Me.QtyHandOut.TabIndex = 66
        Me.QtyHandOut.Text = ""
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(504, 62)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(80, 16)
        Me.Label32.TabIndex = 84
        Me.Label32.Text = "Current Total"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CurrentTotalOut
        '
        Me.CurrentTotalOut.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CurrentTotalOut.Location = New System.Drawing.Point(504, 84)
        Me.CurrentTotalOut.Name = "CurrentTotalOut"
        Me.CurrentTotalOut.ReadOnly = True
        Me.CurrentTotalOut.Size = New System.Drawing.Size(72, 21)
        Me.CurrentTotalOut.TabIndex = 69
        Me.CurrentTotalOut.Text = ""
        '
        'CategoryOut
        '
        Me.CategoryOut.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CategoryOut.Location = New System.Drawing.Point(96, 80)
        Me.CategoryOut.Name = "CategoryOut"
        Me.CategoryOut.ReadOnly = True
        Me.CategoryOut.Size = New System.Drawing.Size(160, 21)
        Me.CategoryOut.TabIndex = 72
        Me.CategoryOut.Text = ""
        '
        'VendorOut
        '
        Me.VendorOut.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.VendorOut.Location = New System.Drawing.Point(96, 104)
        Me.VendorOut.Name = "VendorOut"
        Me.VendorOut.ReadOnly = True
        Me.VendorOut.Size = New System.Drawing.Size(160, 21)
        Me.VendorOut.TabIndex = 70
        Me.VendorOut.Text = ""
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(16, 103)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(72, 24)
        Me.Label33.TabIndex = 77
        Me.Label33.Text = "Vendor"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ButtonAddIn)
        Me.GroupBox2.Controls.Add(Me.DateTimePicker1)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.PartNoIn)
        Me.GroupBox2.Controls.Add(Me.DescriptionIn)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.UnitCostIn)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.UnitsUpDown)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.LastEntryIn)
        Me.GroupBox2.Controls.Add(Me.QtyHand)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.CurrentTotal)
        Me.GroupBox2.Controls.Add(Me.CategoryIn)
        Me.GroupBox2.Controls.Add(Me.VendorIn)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(600, 144)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Check In"
        '
        'ButtonAddIn
        '
        Me.ButtonAddIn.Location = New System.Drawing.Point(440, 114)
        Me.ButtonAddIn.Name = "ButtonAddIn"
        Me.ButtonAddIn.Size = New System.Drawing.Size(136, 24)
        Me.ButtonAddIn.TabIndex = 65
        Me.ButtonAddIn.Text = "Add to Inventory"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = "MMM dd, yyyy"
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(280, 32)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(120, 21)
        Me.DateTimePicker1.TabIndex = 64
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(408, 65)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 16)
        Me.Label6.TabIndex = 63
        Me.Label6.Text = "Qty on Hand"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(32, 24)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, 24)
        Me.Label15.TabIndex = 58
        Me.Label15.Text = "Part #"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PartNoIn
        '
        Me.PartNoIn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PartNoIn.Location = New System.Drawing.Point(96, 24)
        Me.PartNoIn.Name = "PartNoIn"
        Me.PartNoIn.ReadOnly = True
        Me.PartNoIn.Size = New System.Drawing.Size(160, 21)
        Me.PartNoIn.TabIndex = 52
        Me.PartNoIn.Text = ""
        '
        'DescriptionIn
        '
        Me.DescriptionIn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DescriptionIn.Location = New System.Drawing.Point(96, 48)
        Me.DescriptionIn.Name = "DescriptionIn"
        Me.DescriptionIn.ReadOnly = True
        Me.DescriptionIn.Size = New System.Drawing.Size(160, 21)
        Me.DescriptionIn.TabIndex = 53
        Me.DescriptionIn.Text = ""
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(16, 80)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 18)
        Me.Label16.TabIndex = 59
        Me.Label16.Text = "Category"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(16, 44)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(72, 24)
        Me.Label17.TabIndex = 60
        Me.Label17.Text = "Description"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UnitCostIn
        '
        Me.UnitCostIn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UnitCostIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnitCostIn.Location = New System.Drawing.Point(416, 32)
        Me.UnitCostIn.Name = "UnitCostIn"
        Me.UnitCostIn.Size = New System.Drawing.Size(72, 22)
        Me.UnitCostIn.TabIndex = 56
        Me.UnitCostIn.Text = "0.00"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(416, 14)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(64, 16)
        Me.Label18.TabIndex = 62
        Me.Label18.Text = "Unit Cost $"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UnitsUpDown
        '
        Me.UnitsUpDown.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UnitsUpDown.Location = New System.Drawing.Point(504, 32)
        Me.UnitsUpDown.Name = "UnitsUpDown"
        Me.UnitsUpDown.Size = New System.Drawing.Size(72, 21)
        Me.UnitsUpDown.TabIndex = 55
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(496, 14)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(80, 16)
        Me.Label20.TabIndex = 62
        Me.Label20.Text = "Units Adding"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(288, 14)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(64, 16)
        Me.Label21.TabIndex = 62
        Me.Label21.Text = "Entry Date"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(288, 65)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(104, 16)
        Me.Label22.TabIndex = 62
        Me.Label22.Text = "Last Entry Added"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LastEntryIn
        '
        Me.LastEntryIn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LastEntryIn.Location = New System.Drawing.Point(280, 83)
        Me.LastEntryIn.Name = "LastEntryIn"
        Me.LastEntryIn.ReadOnly = True
        Me.LastEntryIn.Size = New System.Drawing.Size(120, 21)
        Me.LastEntryIn.TabIndex = 52
        Me.LastEntryIn.Text = ""
        '
        'QtyHand
        '
        Me.QtyHand.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.QtyHand.Location = New System.Drawing.Point(416, 83)
        Me.QtyHand.Name = "QtyHand"
        Me.QtyHand.ReadOnly = True
        Me.QtyHand.Size = New System.Drawing.Size(72, 21)
        Me.QtyHand.TabIndex = 52
        Me.QtyHand.Text = ""
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(504, 65)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(80, 16)
        Me.Label23.TabIndex = 63
        Me.Label23.Text = "Current Total"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CurrentTotal
        '
        Me.CurrentTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CurrentTotal.Location = New System.Drawing.Point(504, 83)
        Me.CurrentTotal.Name = "CurrentTotal"
        Me.CurrentTotal.ReadOnly = True
        Me.CurrentTotal.Size = New System.Drawing.Size(72, 21)
        Me.CurrentTotal.TabIndex = 52
        Me.CurrentTotal.Text = ""
        '
        'CategoryIn
        '
        Me.CategoryIn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CategoryIn.Location = New System.Drawing.Point(96, 80)
        Me.CategoryIn.Name = "CategoryIn"
        Me.CategoryIn.ReadOnly = True
        Me.CategoryIn.Size = New System.Drawing.Size(160, 21)
        Me.CategoryIn.TabIndex = 53
        Me.CategoryIn.Text = ""
        '
        'VendorIn
        '
        Me.VendorIn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.VendorIn.Location = New System.Drawing.Point(96, 104)
        Me.VendorIn.Name = "VendorIn"
        Me.VendorIn.ReadOnly = True
        Me.VendorIn.Size = New System.Drawing.Size(160, 21)
        Me.VendorIn.TabIndex = 53
        Me.VendorIn.Text = ""
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(16, 104)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(72, 24)
        Me.Label19.TabIndex = 59
        Me.Label19.Text = "Vendor"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ButtonPrev2
        '
        Me.ButtonPrev2.Location = New System.Drawing.Point(216, 315)
        Me.ButtonPrev2.Name = "ButtonPrev2"
        Me.ButtonPrev2.Size = New System.Drawing.Size(96, 20)
        Me.ButtonPrev2.TabIndex = 2
        Me.ButtonPrev2.Text = "< Previous"
        '
        'ButtonNext2
        '
        Me.ButtonNext2.Location = New System.Drawing.Point(312, 315)
        Me.ButtonNext2.Name = "ButtonNext2"
        Me.ButtonNext2.Size = New System.Drawing.Size(96, 20)
        Me.ButtonNext2.TabIndex = 2
        Me.ButtonNext2.Text = "Next >"
        '
        'ButtonLast2
        '
        Me.ButtonLast2.Location = New System.Drawing.Point(408, 315)
        Me.ButtonLast2.Name = "ButtonLast2"
        Me.ButtonLast2.Size = New System.Drawing.Size(96, 20)
        Me.ButtonLast2.TabIndex = 2
        Me.ButtonLast2.Text = "Last >>"
        '
        'ButtonAdd
        '
        Me.ButtonAdd.Location = New System.Drawing.Point(184, 264)
        Me.ButtonAdd.Name = "ButtonAdd"
        Me.ButtonAdd.Size = New System.Drawing.Size(96, 24)
        Me.ButtonAdd.TabIndex = 2
        Me.ButtonAdd.Text = "&Add Record"
        '
        'ButtonClose
        '
        Me.ButtonClose.Location = New System.Drawing.Point(184, 420)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(96, 24)
        Me.ButtonClose.TabIndex = 10
        Me.ButtonClose.Text = "&Close Window"
        '
        'ButtonEdit
        '
        Me.ButtonEdit.Location = New System.Drawing.Point(184, 288)
        Me.ButtonEdit.Name = "ButtonEdit"
        Me.ButtonEdit.Size = New System.Drawing.Size(96, 24)
        Me.ButtonEdit.TabIndex = 3
        Me.ButtonEdit.Text = "&Edit Record"
        '
        'LabelId
        '
        Me.LabelId.Location = New System.Drawing.Point(536, 160)
        Me.LabelId.Name = "LabelId"
        Me.LabelId.Size = New System.Drawing.Size(112, 24)
        Me.LabelId.TabIndex = 11
        '
        'ButtonDelete
        '
        Me.ButtonDelete.Location = New System.Drawing.Point(184, 312)
        Me.ButtonDelete.Name = "ButtonDelete"
        Me.ButtonDelete.Size = New System.Drawing.Size(96, 24)
        Me.ButtonDelete.TabIndex = 4
        Me.ButtonDelete.Text = "&Delete Record"
        '
        'ButtonPrint
        '
        Me.ButtonPrint.Image = CType(resources.GetObject("ButtonPrint.Image"), System.Drawing.Image)
        Me.ButtonPrint.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonPrint.Location = New System.Drawing.Point(8, 1)
        Me.ButtonPrint.Name = "ButtonPrint"
        Me.ButtonPrint.Size = New System.Drawing.Size(104, 39)
        Me.ButtonPrint.TabIndex = 6
        Me.ButtonPrint.Text = "&Print Inventory"
        Me.ButtonPrint.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ButtonPartNo)
        Me.GroupBox1.Controls.Add(Me.ButtonDescription)
        Me.GroupBox1.Controls.Add(Me.ButtonCategory)
        Me.GroupBox1.Controls.Add(Me.ButtonMake)
        Me.GroupBox1.Controls.Add(Me.ButtonModel)
        Me.GroupBox1.Location = New System.Drawing.Point(176, 80)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(112, 160)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Search By"
        '
        'ButtonOrder
        '
        Me.ButtonOrder.Image = CType(resources.GetObject("ButtonOrder.Image"), System.Drawing.Image)
        Me.ButtonOrder.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonOrder.Location = New System.Drawing.Point(112, 1)
        Me.ButtonOrder.Name = "ButtonOrder"
        Me.ButtonOrder.Size = New System.Drawing.Size(104, 39)
        Me.ButtonOrder.TabIndex = 7
        Me.ButtonOrder.Text = "Parts to &Order"
        Me.ButtonOrder.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuFile, Me.MenuItem2, Me.MenuHelp})
        '
        'MenuFile
        '
        Me.MenuFile.Index = 0
        Me.MenuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuPrint, Me.MenuItem5, Me.MenuClose})
        Me.MenuFile.Text = "&File"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "Print Pre&view Inventory"
        '
        'MenuPrint
        '
        Me.MenuPrint.Index = 1
        Me.MenuPrint.Text = "&Print Inventory"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 2
        Me.MenuItem5.Text = "-"
        '
        'MenuClose
        '
        Me.MenuClose.Index = 3
        Me.MenuClose.Text = "&Close"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem3, Me.MenuItem4, Me.MenuItem6, Me.MenuPricelist, Me.MenuItem7, Me.MenuAdjust, Me.MenuGlobal})
        Me.MenuItem2.Text = "&Inventory"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 0
        Me.MenuItem3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuByCategory, Me.MenuByVendor})
        Me.MenuItem3.Text = "Inventory &List"
        '
        'MenuByCategory
        '
        Me.MenuByCategory.Index = 0
        Me.MenuByCategory.Text = "By &Category"
        '
        'MenuByVendor
        '
        Me.MenuByVendor.Index = 1
        Me.MenuByVendor.Text = "By &Vendor"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 1
        Me.MenuItem4.Text = "Parts to &Order"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 2
        Me.MenuItem6.Text = "-"
        '
        'MenuPricelist
        '
        Me.MenuPricelist.Index = 3
        Me.MenuPricelist.Text = "Price Lis&t"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 4
        Me.MenuItem7.Text = "-"
        '
        'MenuAdjust
        '
        Me.MenuAdjust.Index = 5
        Me.MenuAdjust.Text = "Inventory &Adjustments"
        '
        'MenuGlobal
        '
        Me.MenuGlobal.Index = 6
        Me.MenuGlobal.Text = "&Global Inventory Price Change"
        '
        'MenuHelp
        '
        Me.MenuHelp.Index = 2
        Me.MenuHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuhelpTopics})
        Me.MenuHelp.Text = "&Help"
        '
        'MenuhelpTopics
        '
        Me.MenuhelpTopics.Index = 0
        Me.MenuhelpTopics.Text = "Help &Topics"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Location = New System.Drawing.Point(362, 20)
        Me.PrintPreviewDialog1.MinimumSize = New System.Drawing.Size(375, 250)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.TransparencyKey = System.Drawing.Color.Empty
        Me.PrintPreviewDialog1.Visible = False
        '
        'ButtonPriceList
        '
        Me.ButtonPriceList.Image = CType(resources.GetObject("ButtonPriceList.Image"), System.Drawing.Image)
        Me.ButtonPriceList.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonPriceList.Location = New System.Drawing.Point(344, 1)
        Me.ButtonPriceList.Name = "ButtonPriceList"
        Me.ButtonPriceList.Size = New System.Drawing.Size(96, 39)
        Me.ButtonPriceList.TabIndex = 9
        Me.ButtonPriceList.Text = "Price &List"
        Me.ButtonPriceList.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label36
        '
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label36.Location = New System.Drawing.Point(0, 56)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(960, 1)
        Me.Label36.TabIndex = 17
        '
        'Label37
        '
        Me.Label37.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label37.Location = New System.Drawing.Point(0, 464)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(960, 1)
        Me.Label37.TabIndex = 17
        '
        'ButtonInOut
        '
        Me.ButtonInOut.Image = CType(resources.GetObject("ButtonInOut.Image"), System.Drawing.Image)
        Me.ButtonInOut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonInOut.Location = New System.Drawing.Point(216, 1)
        Me.ButtonInOut.Name = "ButtonInOut"
        Me.ButtonInOut.Size = New System.Drawing.Size(128, 39)
        Me.ButtonInOut.TabIndex = 8
        Me.ButtonInOut.Text = "Parts In/Out &Report"
        Me.ButtonInOut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Inventoryform
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(960, 481)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.ButtonOrder)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ButtonPrint)
        Me.Controls.Add(Me.ButtonDelete)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.ButtonAdd)
        Me.Controls.Add(Me.LabelSearchList)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.ButtonEdit)
        Me.Controls.Add(Me.LabelId)
        Me.Controls.Add(Me.ButtonPriceList)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.ButtonInOut)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.Name = "Inventoryform"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Parts Inventory"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.UnitsOutUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.UnitsUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
