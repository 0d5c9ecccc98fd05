Imports System.Drawing.Printing
Imports System.IO
Imports VB = Microsoft.VisualBasic
Partial Public Class BillOfSaleNV
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(BillOfSaleNV))
        '
        'PreDelExp
        '
        Me.PreDelExp.TabIndex = 1
        Me.PreDelExp.Text = ""
        '
        'Label107
        '
        Me.Label107.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.Location = New System.Drawing.Point(8, 307)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(120, 16)
        Me.Label107.TabIndex = 0
        Me.Label107.Text = "Pre-Delivery Expense"
        '
        'Label108
        '
        Me.Label108.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.Location = New System.Drawing.Point(8, 330)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(120, 16)
        Me.Label108.TabIndex = 0
        Me.Label108.Text = "Discount"
        '
        'Discount
        '
        Me.Discount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Discount.Location = New System.Drawing.Point(152, 328)
        Me.Discount.Name = "Discount"
        Me.Discount.Size = New System.Drawing.Size(96, 20)
        Me.Discount.TabIndex = 1
        Me.Discount.Text = ""
        '
        'TotalSalePrice
        '
        Me.TotalSalePrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalSalePrice.Location = New System.Drawing.Point(152, 352)
        Me.TotalSalePrice.Name = "TotalSalePrice"
        Me.TotalSalePrice.ReadOnly = True
        Me.TotalSalePrice.Size = New System.Drawing.Size(96, 20)
        Me.TotalSalePrice.TabIndex = 1
        Me.TotalSalePrice.Text = ""
        '
        'Label109
        '
        Me.Label109.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.Location = New System.Drawing.Point(8, 355)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(120, 16)
        Me.Label109.TabIndex = 0
        Me.Label109.Text = "TOTAL SALE PRICE"
        '
        'Label110
        '
        Me.Label110.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.Location = New System.Drawing.Point(8, 285)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(136, 16)
        Me.Label110.TabIndex = 0
        Me.Label110.Text = "And optional extras price"
        '
        'ButtonCalc
        '
        Me.ButtonCalc.Location = New System.Drawing.Point(528, 8)
        Me.ButtonCalc.Name = "ButtonCalc"
        Me.ButtonCalc.Size = New System.Drawing.Size(80, 28)
        Me.ButtonCalc.TabIndex = 123
        Me.ButtonCalc.Text = "Calculate"
        '
        'buttonPrint
        '
        Me.buttonPrint.Location = New System.Drawing.Point(688, 8)
        Me.buttonPrint.Name = "buttonPrint"
        Me.buttonPrint.Size = New System.Drawing.Size(80, 28)
        Me.buttonPrint.TabIndex = 125
        Me.buttonPrint.Text = "Print Bill"
        '
        'buttonClose
        '
        Me.buttonClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.buttonClose.Location = New System.Drawing.Point(768, 8)
        Me.buttonClose.Name = "buttonClose"
        Me.buttonClose.Size = New System.Drawing.Size(88, 28)
        Me.buttonClose.TabIndex = 126
        Me.buttonClose.Text = "Close"
        '
        'buttonSave
        '
        Me.buttonSave.Location = New System.Drawing.Point(608, 8)
        Me.buttonSave.Name = "buttonSave"
        Me.buttonSave.Size = New System.Drawing.Size(80, 28)
        Me.buttonSave.TabIndex = 124
        Me.buttonSave.Text = "Save Bill"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Location = New System.Drawing.Point(260, 17)
        Me.PrintPreviewDialog1.MinimumSize = New System.Drawing.Size(375, 250)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.TransparencyKey = System.Drawing.Color.Empty
        Me.PrintPreviewDialog1.Visible = False
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuFile})
        '
        'MenuFile
        '
        Me.MenuFile.Index = 0
        Me.MenuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuSave, Me.MenuCalculate, Me.MenuPrint, Me.MenuPreview, Me.MenuPrintTY, Me.MenuPreviewTY})
        Me.MenuFile.Text = "File"
        '
        'MenuSave
        '
        Me.MenuSave.Index = 0
        Me.MenuSave.Text = "Save"
        '
        'MenuCalculate
        '
        Me.MenuCalculate.Index = 1
        Me.MenuCalculate.Text = "Calculate"
        '
        'MenuPrint
        '
        Me.MenuPrint.Index = 2
        Me.MenuPrint.Text = "Print Bill of Sale"
        '
        'MenuPreview
        '
        Me.MenuPreview.Index = 3
        Me.MenuPreview.Text = "Preview Bill of Sale"
        '
        'MenuPrintTY
        '
        Me.MenuPrintTY.Index = 4
        Me.MenuPrintTY.Text = "Print Follow Up Thank You Letter"
        '
        'MenuPreviewTY
        '
        Me.MenuPreviewTY.Index = 5
        Me.MenuPreviewTY.Text = "Preview Thank you Letter"
        '
        'ButtonLoanCalc2
        '
        Me.ButtonLoanCalc2.Location = New System.Drawing.Point(448, 928)
        Me.ButtonLoanCalc2.Name = "ButtonLoanCalc2"
        Me.ButtonLoanCalc2.Size = New System.Drawing.Size(104, 32)
        Me.ButtonLoanCalc2.TabIndex = 130
        Me.ButtonLoanCalc2.Text = "Loan Calculator"
        '
        'ButtonCalc2
        '
        Me.ButtonCalc2.Location = New System.Drawing.Point(448, 808)
        Me.ButtonCalc2.Name = "ButtonCalc2"
        Me.ButtonCalc2.Size = New System.Drawing.Size(104, 32)
        Me.ButtonCalc2.TabIndex = 127
        Me.ButtonCalc2.Text = "&Calculate"
        '
        'ButtonInsurance
        '
        Me.ButtonInsurance.Location = New System.Drawing.Point(448, 888)
        Me.ButtonInsurance.Name = "ButtonInsurance"
        Me.ButtonInsurance.Size = New System.Drawing.Size(104, 32)
        Me.ButtonInsurance.TabIndex = 129
        Me.ButtonInsurance.Text = "Insurance"
        '
        'ButtonPrintTY
        '
        Me.ButtonPrintTY.Location = New System.Drawing.Point(448, 848)
        Me.ButtonPrintTY.Name = "ButtonPrintTY"
        Me.ButtonPrintTY.Size = New System.Drawing.Size(104, 32)
        Me.ButtonPrintTY.TabIndex = 128
        Me.ButtonPrintTY.Text = "Print T-Y Letter"
        '
        'BillOfSaleNV
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(820, 595)
        Me.Controls.Add(Me.ButtonLoanCalc2)
        Me.Controls.Add(Me.ButtonCalc2)
        Me.Controls.Add(Me.ButtonInsurance)
        Me.Controls.Add(Me.ButtonPrintTY)
        Me.Controls.Add(Me.ButtonCalc)
        Me.Controls.Add(Me.buttonPrint)
        Me.Controls.Add(Me.buttonClose)
        Me.Controls.Add(Me.buttonSave)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.GroupBox17)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox11)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label91)
        Me.Controls.Add(Me.Yr)
        Me.Controls.Add(Me.Day)
        Me.Controls.Add(Me.Month)
        Me.Controls.Add(Me.CheckBoxNoPST)
        Me.Controls.Add(Me.CheckBoxNoGST)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.Name = "BillOfSaleNV"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ElraVex - New Vehicle Bill of Sale"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
