Partial Public Class BillOfSaleX
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(BillOfSaleX))
        '
        'TabPage4
        '
        Me.TabPage4.Location = New System.Drawing.Point(4, 40)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(600, 324)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Guaranty/Warranty"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox3)
        Me.TabPage5.Location = New System.Drawing.Point(4, 40)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(600, 324)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Vehicle To Be Traded In"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.GroupBox13)
        Me.TabPage6.Location = New System.Drawing.Point(4, 40)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(600, 324)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Terms Of Financing"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.ButtonLoanCalculator)
        Me.GroupBox13.Controls.Add(Me.GroupBox14)
        Me.GroupBox13.Controls.Add(Me.Label120)
        Me.GroupBox13.Controls.Add(Me.Label88)
        Me.GroupBox13.Controls.Add(Me.CreditApproval)
        Me.GroupBox13.Controls.Add(Me.Label87)
        Me.GroupBox13.Controls.Add(Me.PaymentsStart)
        Me.GroupBox13.Controls.Add(Me.Label86)
        Me.GroupBox13.Controls.Add(Me.NoPayments)
        Me.GroupBox13.Controls.Add(Me.Label85)
        Me.GroupBox13.Controls.Add(Me.AmountPayments)
        Me.GroupBox13.Controls.Add(Me.Label121)
        Me.GroupBox13.Location = New System.Drawing.Point(32, 16)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(448, 248)
        Me.GroupBox13.TabIndex = 0
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Terms of Financing"
        '
        'ButtonLoanCalculator
        '
        Me.ButtonLoanCalculator.Location = New System.Drawing.Point(344, 40)
        Me.ButtonLoanCalculator.Name = "ButtonLoanCalculator"
        Me.ButtonLoanCalculator.Size = New System.Drawing.Size(80, 40)
        Me.ButtonLoanCalculator.TabIndex = 4
        Me.ButtonLoanCalculator.Text = "Loan Calculator"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.FinIncentiveYes)
        Me.GroupBox14.Controls.Add(Me.FinIncentiveNo)
        Me.GroupBox14.Location = New System.Drawing.Point(344, 184)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(72, 56)
        Me.GroupBox14.TabIndex = 278
        Me.GroupBox14.TabStop = False
        '
        'FinIncentiveYes
        '
        Me.FinIncentiveYes.Location = New System.Drawing.Point(8, 14)
        Me.FinIncentiveYes.Name = "FinIncentiveYes"
        Me.FinIncentiveYes.Size = New System.Drawing.Size(48, 16)
        Me.FinIncentiveYes.TabIndex = 0
        Me.FinIncentiveYes.Text = "Yes"
        '
        'FinIncentiveNo
        '
        Me.FinIncentiveNo.Checked = True
        Me.FinIncentiveNo.Location = New System.Drawing.Point(8, 33)
        Me.FinIncentiveNo.Name = "FinIncentiveNo"
        Me.FinIncentiveNo.Size = New System.Drawing.Size(56, 16)
        Me.FinIncentiveNo.TabIndex = 1
        Me.FinIncentiveNo.TabStop = True
        Me.FinIncentiveNo.Text = "No"
        '
        'Label120
        '
        Me.Label120.Location = New System.Drawing.Point(40, 144)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(384, 32)
        Me.Label120.TabIndex = 277
        Me.Label120.Text = "Customer has received the financing disclosure statement from the lending institu" & _
        "tion"
        '
        'Label121
        '
        Me.Label121.Location = New System.Drawing.Point(40, 200)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(296, 32)
        Me.Label121.TabIndex = 277
        Me.Label121.Text = "Will the dealer or salesperson receive any incentive for the financing of this ve" & _
        "hicle?"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.Label90)
        Me.GroupBox17.Controls.Add(Me.SalespersonName)
        Me.GroupBox17.Controls.Add(Me.Label89)
        Me.GroupBox17.Controls.Add(Me.RegNo)
        Me.GroupBox17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox17.Location = New System.Drawing.Point(360, 664)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(264, 152)
        Me.GroupBox17.TabIndex = 4
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Salesperson Signature"
        '
        'ButtonLoanCalc2
        '
        Me.ButtonLoanCalc2.Location = New System.Drawing.Point(512, 944)
        Me.ButtonLoanCalc2.Name = "ButtonLoanCalc2"
        Me.ButtonLoanCalc2.Size = New System.Drawing.Size(104, 32)
        Me.ButtonLoanCalc2.TabIndex = 18
        Me.ButtonLoanCalc2.Text = "Loan Calculator"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.CAMVAPNo)
        Me.GroupBox11.Controls.Add(Me.CAMVAPYes)
        Me.GroupBox11.Controls.Add(Me.Label2)
        Me.GroupBox11.Location = New System.Drawing.Point(16, 600)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(608, 56)
        Me.GroupBox11.TabIndex = 2
        Me.GroupBox11.TabStop = False
        '
        'CAMVAPNo
        '
        Me.CAMVAPNo.Location = New System.Drawing.Point(384, 32)
        Me.CAMVAPNo.Name = "CAMVAPNo"
        Me.CAMVAPNo.Size = New System.Drawing.Size(48, 16)
        Me.CAMVAPNo.TabIndex = 1
        Me.CAMVAPNo.Text = "No"
        '
        'CAMVAPYes
        '
        Me.CAMVAPYes.Location = New System.Drawing.Point(384, 16)
        Me.CAMVAPYes.Name = "CAMVAPYes"
        Me.CAMVAPYes.Size = New System.Drawing.Size(48, 16)
        Me.CAMVAPYes.TabIndex = 0
        Me.CAMVAPYes.Text = "Yes"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(360, 32)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Manufacturer Participates in Canadian Motor Vehicle Arbitration Plan (CAMVAP)"
        '
        'BillOfSaleX
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(879, 553)
        Me.Controls.Add(Me.GroupBox11)
        Me.Controls.Add(Me.ButtonLoanCalc2)
        Me.Controls.Add(Me.GroupBox17)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label119)
        Me.Controls.Add(Me.ButtonCalc2)
        Me.Controls.Add(Me.ButtonInsurance)
        Me.Controls.Add(Me.Label91)
        Me.Controls.Add(Me.Yr)
        Me.Controls.Add(Me.Day)
        Me.Controls.Add(Me.Month)
        Me.Controls.Add(Me.ButtonPrintTY)
        Me.Controls.Add(Me.ButtonCalc)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.buttonPrint)
        Me.Controls.Add(Me.buttonClose)
        Me.Controls.Add(Me.buttonSave)
        Me.Controls.Add(Me.CheckBoxNoPST)
        Me.Controls.Add(Me.CheckBoxNoGST)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.Name = "BillOfSaleX"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ElraVex  - Used Vehicle Bill of Sale"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
