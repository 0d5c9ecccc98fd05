Partial Public Class BillOfSaleX
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        '
        'tTrimLevel
        '
        Me.tTrimLevel.MaxLength = 255
        Me.tTrimLevel.Name = "tTrimLevel"
        Me.tTrimLevel.Size = New System.Drawing.Size(120, 20)
        Me.tTrimLevel.TabIndex = 3
        Me.tTrimLevel.Text = ""
        '
        'Label132
        '
        Me.Label132.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.Location = New System.Drawing.Point(392, 32)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(88, 16)
        Me.Label132.TabIndex = 76
        Me.Label132.Text = "Trim Level"
        '
        'tOdometer
        '
        Me.tOdometer.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tOdometer.Location = New System.Drawing.Point(16, 136)
        Me.tOdometer.MaxLength = 255
        Me.tOdometer.Name = "tOdometer"
        Me.tOdometer.Size = New System.Drawing.Size(200, 20)
        Me.tOdometer.TabIndex = 6
        Me.tOdometer.Text = ""
        '
        'Label133
        '
        Me.Label133.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label133.Location = New System.Drawing.Point(314, 126)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(128, 32)
        Me.Label133.TabIndex = 200
        Me.Label133.Text = "Is there a lien against this vehicle?"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.tLienYes)
        Me.GroupBox16.Controls.Add(Me.tLienNo)
        Me.GroupBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox16.Location = New System.Drawing.Point(448, 112)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(64, 48)
        Me.GroupBox16.TabIndex = 208
        Me.GroupBox16.TabStop = False
        '
        'tLienYes
        '
        Me.tLienYes.Location = New System.Drawing.Point(8, 10)
        Me.tLienYes.Name = "tLienYes"
        Me.tLienYes.Size = New System.Drawing.Size(48, 16)
        Me.tLienYes.TabIndex = 0
        Me.tLienYes.Text = "Yes"
        '
        'tLienNo
        '
        Me.tLienNo.Checked = True
        Me.tLienNo.Location = New System.Drawing.Point(8, 26)
        Me.tLienNo.Name = "tLienNo"
        Me.tLienNo.Size = New System.Drawing.Size(40, 16)
        Me.tLienNo.TabIndex = 1
        Me.tLienNo.TabStop = True
        Me.tLienNo.Text = "No"
        '
        'Label134
        '
        Me.Label134.Font = New System.Drawing.Font("Arial", 10.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label134.Location = New System.Drawing.Point(392, 192)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(16, 16)
        Me.Label134.TabIndex = 69
        Me.Label134.Text = "$"
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.InsTel)
        Me.GroupBox4.Controls.Add(Me.Label42)
        Me.GroupBox4.Controls.Add(Me.Expiry)
        Me.GroupBox4.Controls.Add(Me.Label41)
        Me.GroupBox4.Controls.Add(Me.PolicyNo)
        Me.GroupBox4.Controls.Add(Me.Label38)
        Me.GroupBox4.Controls.Add(Me.InsAgent)
        Me.GroupBox4.Controls.Add(Me.Label39)
        Me.GroupBox4.Controls.Add(Me.InsName)
        Me.GroupBox4.Controls.Add(Me.Label40)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(32, 16)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(400, 176)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Insurance Information"
        '
        'InsTel
        '
        Me.InsTel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InsTel.Location = New System.Drawing.Point(208, 136)
        Me.InsTel.MaxLength = 17
        Me.InsTel.Name = "InsTel"
        Me.InsTel.Size = New System.Drawing.Size(144, 20)
        Me.InsTel.TabIndex = 4
        Me.InsTel.Text = ""
        '
        'Label42
        '
        Me.Label42.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(208, 120)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(96, 16)
        Me.Label42.TabIndex = 211
        Me.Label42.Text = "Telephone No."
        '
        'Expiry
        '
        Me.Expiry.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Expiry.Location = New System.Drawing.Point(208, 88)
        Me.Expiry.MaxLength = 17
        Me.Expiry.Name = "Expiry"
        Me.Expiry.Size = New System.Drawing.Size(144, 20)
        Me.Expiry.TabIndex = 2
        Me.Expiry.Text = ""
        '
        'Label41
        '
        Me.Label41.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(208, 72)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(88, 16)
        Me.Label41.TabIndex = 209
        Me.Label41.Text = "Expiry Date"
        '
        'PolicyNo
        '
        Me.PolicyNo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PolicyNo.Location = New System.Drawing.Point(16, 88)
        Me.PolicyNo.MaxLength = 17
        Me.PolicyNo.Name = "PolicyNo"
        Me.PolicyNo.Size = New System.Drawing.Size(176, 20)
        Me.PolicyNo.TabIndex = 1
        Me.PolicyNo.Text = ""
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(16, 72)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(120, 16)
        Me.Label38.TabIndex = 188
        Me.Label38.Text = "Policy No."
        '
        'InsAgent
        '
        Me.InsAgent.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InsAgent.Location = New System.Drawing.Point(16, 136)
        Me.InsAgent.MaxLength = 255
        Me.InsAgent.Name = "InsAgent"
        Me.InsAgent.Size = New System.Drawing.Size(176, 20)
        Me.InsAgent.TabIndex = 3
        Me.InsAgent.Text = ""
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(16, 120)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(112, 16)
        Me.Label39.TabIndex = 186
        Me.Label39.Text = "Name of Agent"
        '
        'InsName
        '
        Me.InsName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InsName.Location = New System.Drawing.Point(16, 48)
        Me.InsName.MaxLength = 255
        Me.InsName.Name = "InsName"
        Me.InsName.Size = New System.Drawing.Size(336, 20)
        Me.InsName.TabIndex = 0
        Me.InsName.Text = ""
        '
        'Label40
        '
        Me.Label40.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(16, 32)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(208, 16)
        Me.Label40.TabIndex = 76
        Me.Label40.Text = "Name of Insurance Company"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label135)
        Me.GroupBox5.Controls.Add(Me.Comments)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(16, 440)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(608, 160)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Comments"
        '
        'Label135
        '
        Me.Label135.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label135.Location = New System.Drawing.Point(24, 16)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(528, 32)
        Me.Label135.TabIndex = 1
        Me.Label135.Text = "Identify any items, inducements or specific repairs included in the sale price an" & _
        "d indicate retail value of items or inducements."
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Comments
        '
        Me.Comments.AcceptsReturn = True
        Me.Comments.AcceptsTab = True
        Me.Comments.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Comments.Location = New System.Drawing.Point(40, 48)
        Me.Comments.MaxLength = 10000
        Me.Comments.Multiline = True
        Me.Comments.Name = "Comments"
        Me.Comments.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Comments.Size = New System.Drawing.Size(504, 96)
        Me.Comments.TabIndex = 0
        Me.Comments.Text = ""
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.AcceptDate)
        Me.GroupBox6.Controls.Add(Me.Label31)
        Me.GroupBox6.Controls.Add(Me.Title)
        Me.GroupBox6.Controls.Add(Me.Label45)
        Me.GroupBox6.Controls.Add(Me.AcceptorRegNo)
        Me.GroupBox6.Controls.Add(Me.NameOfficial)
        Me.GroupBox6.Controls.Add(Me.Label44)
        Me.GroupBox6.Controls.Add(Me.DealerRegNo)
        Me.GroupBox6.Controls.Add(Me.Label47)
        Me.GroupBox6.Controls.Add(Me.Label43)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(16, 664)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(336, 152)
        Me.GroupBox6.TabIndex = 3
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Vendor's Acceptance"
        '
        'AcceptDate
        '
        Me.AcceptDate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AcceptDate.Location = New System.Drawing.Point(8, 120)
        Me.AcceptDate.MaxLength = 255
        Me.AcceptDate.Name = "AcceptDate"
        Me.AcceptDate.Size = New System.Drawing.Size(144, 20)
        Me.AcceptDate.TabIndex = 4
        Me.AcceptDate.Text = ""
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(8, 104)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(48, 16)
        Me.Label31.TabIndex = 214
        Me.Label31.Text = "Date"
        '
        'Title
        '
        Me.Title.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Title.Location = New System.Drawing.Point(160, 80)
        Me.Title.MaxLength = 255
        Me.Title.Name = "Title"
        Me.Title.Size = New System.Drawing.Size(160, 20)
        Me.Title.TabIndex = 3
        Me.Title.Text = ""
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(160, 64)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(56, 16)
        Me.Label45.TabIndex = 212
        Me.Label45.Text = "Title"
        '
        'AcceptorRegNo
        '
        Me.AcceptorRegNo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AcceptorRegNo.Location = New System.Drawing.Point(8, 80)
        Me.AcceptorRegNo.MaxLength = 255
        Me.AcceptorRegNo.Name = "AcceptorRegNo"
        Me.AcceptorRegNo.Size = New System.Drawing.Size(144, 20)
        Me.AcceptorRegNo.TabIndex = 2
        Me.AcceptorRegNo.Text = ""
        '
        'NameOfficial
        '
        Me.NameOfficial.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameOfficial.Location = New System.Drawing.Point(160, 40)
        Me.NameOfficial.MaxLength = 255
        Me.NameOfficial.Name = "NameOfficial"
        Me.NameOfficial.Size = New System.Drawing.Size(160, 20)
        Me.NameOfficial.TabIndex = 1
        Me.NameOfficial.Text = ""
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(160, 24)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(104, 16)
        Me.Label44.TabIndex = 208
        Me.Label44.Text = "Name of Official"
        '
        'DealerRegNo
        '
        Me.DealerRegNo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DealerRegNo.Location = New System.Drawing.Point(8, 40)
        Me.DealerRegNo.MaxLength = 255
        Me.DealerRegNo.Name = "DealerRegNo"
        Me.DealerRegNo.Size = New System.Drawing.Size(144, 20)
        Me.DealerRegNo.TabIndex = 0
        Me.DealerRegNo.Text = ""
        '
        'Label47
        '
        Me.Label47.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(8, 24)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(128, 16)
        Me.Label47.TabIndex = 75
        Me.Label47.Text = "Dealer Registration No."
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(8, 64)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(141, 16)
        Me.Label43.TabIndex = 210
        Me.Label43.Text = "Acceptor's Registration No."
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Panel1)
        Me.GroupBox7.Controls.Add(Me.Label37)
        Me.GroupBox7.Controls.Add(Me.GuarKM)
        Me.GroupBox7.Controls.Add(Me.Label36)
        Me.GroupBox7.Controls.Add(Me.GuarDays)
        Me.GroupBox7.Controls.Add(Me.Label32)
        Me.GroupBox7.Controls.Add(Me.GuarDescr)
        Me.GroupBox7.Controls.Add(Me.Label48)
        Me.GroupBox7.Controls.Add(Me.Label124)
        Me.GroupBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(8, 16)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(296, 288)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Dealer Guaranty"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GuarYes)
        Me.Panel1.Controls.Add(Me.GuarNo)
        Me.Panel1.Location = New System.Drawing.Point(224, 16)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(64, 48)
        Me.Panel1.TabIndex = 213
        '
        'GuarYes
        '
        Me.GuarYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GuarYes.Location = New System.Drawing.Point(8, 8)
        Me.GuarYes.Name = "GuarYes"
        Me.GuarYes.Size = New System.Drawing.Size(48, 16)
        Me.GuarYes.TabIndex = 0
        Me.GuarYes.Text = "Yes"
        '
        'GuarNo
        '
        Me.GuarNo.Checked = True
        Me.GuarNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GuarNo.Location = New System.Drawing.Point(8, 24)
        Me.GuarNo.Name = "GuarNo"
        Me.GuarNo.Size = New System.Drawing.Size(48, 16)
        Me.GuarNo.TabIndex = 1
        Me.GuarNo.TabStop = True
        Me.GuarNo.Text = "No"
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(195, 76)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(32, 16)
        Me.Label37.TabIndex = 207
        Me.Label37.Text = "KM"
        '
        'GuarKM
        '
        Me.GuarKM.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GuarKM.Location = New System.Drawing.Point(112, 72)
        Me.GuarKM.MaxLength = 6
        Me.GuarKM.Name = "GuarKM"
        Me.GuarKM.Size = New System.Drawing.Size(80, 20)
        Me.GuarKM.TabIndex = 1
        Me.GuarKM.Text = ""
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(56, 74)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(56, 16)
        Me.Label36.TabIndex = 205
        Me.Label36.Text = "Days or"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GuarDays
        '
        Me.GuarDays.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GuarDays.Location = New System.Drawing.Point(8, 72)
        Me.GuarDays.MaxLength = 4
        Me.GuarDays.Name = "GuarDays"
        Me.GuarDays.Size = New System.Drawing.Size(48, 20)
        Me.GuarDays.TabIndex = 0
        Me.GuarDays.Text = ""
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(8, 24)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(216, 32)
        Me.Label32.TabIndex = 203
        Me.Label32.Text = "Is there a dealer guaranty on this vehicle? If Yes, complete this section"
        '
        'GuarDescr
        '
        Me.GuarDescr.AcceptsReturn = True
        Me.GuarDescr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GuarDescr.Location = New System.Drawing.Point(8, 136)
        Me.GuarDescr.MaxLength = 10000
        Me.GuarDescr.Multiline = True
        Me.GuarDescr.Name = "GuarDescr"
        Me.GuarDescr.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GuarDescr.Size = New System.Drawing.Size(280, 136)
        Me.GuarDescr.TabIndex = 2
        Me.GuarDescr.Text = ""
        '
        'Label48
        '
        Me.Label48.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(8, 120)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(80, 16)
        Me.Label48.TabIndex = 188
        Me.Label48.Text = "Description"
        '
        'Label124
        '
        Me.Label124.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.Location = New System.Drawing.Point(48, 96)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(152, 16)
        Me.Label124.TabIndex = 212
        Me.Label124.Text = "(Whichever comes first)"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label125)
        Me.GroupBox8.Controls.Add(Me.Label123)
        Me.GroupBox8.Controls.Add(Me.WarrRetailValue)
        Me.GroupBox8.Controls.Add(Me.Label122)
        Me.GroupBox8.Controls.Add(Me.WarrCompany)
        Me.GroupBox8.Controls.Add(Me.Label52)
        Me.GroupBox8.Controls.Add(Me.Label46)
        Me.GroupBox8.Controls.Add(Me.WarrKM)
        Me.GroupBox8.Controls.Add(Me.Label49)
        Me.GroupBox8.Controls.Add(Me.WarrDays)
        Me.GroupBox8.Controls.Add(Me.Label50)
        Me.GroupBox8.Controls.Add(Me.Panel3)
        Me.GroupBox8.Controls.Add(Me.WarrDescr)
        Me.GroupBox8.Controls.Add(Me.Label51)
        Me.GroupBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(312, 16)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(280, 288)
        Me.GroupBox8.TabIndex = 1
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Third-Party Warranty"
        '
        'Label125
        '
        Me.Label125.Location = New System.Drawing.Point(192, 63)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(16, 23)
        Me.Label125.TabIndex = 0
        Me.Label125.Text = "$"
        Me.Label125.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label123
        '
        Me.Label123.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.Location = New System.Drawing.Point(64, 160)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(152, 16)
        Me.Label123.TabIndex = 212
        Me.Label123.Text = "(Whichever comes first)"
        '
        'WarrRetailValue
        '
        Me.WarrRetailValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WarrRetailValue.Location = New System.Drawing.Point(208, 64)
        Me.WarrRetailValue.Name = "WarrRetailValue"
        Me.WarrRetailValue.Size = New System.Drawing.Size(64, 20)
        Me.WarrRetailValue.TabIndex = 0
        Me.WarrRetailValue.Text = ""
        '
        'Label122
        '
        Me.Label122.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.Location = New System.Drawing.Point(16, 60)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(176, 32)
        Me.Label122.TabIndex = 210
        Me.Label122.Text = "Retail Value if included in vehicle selling price"
        '
        'WarrCompany
        '
        Me.WarrCompany.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WarrCompany.Location = New System.Drawing.Point(16, 112)
        Me.WarrCompany.MaxLength = 255
        Me.WarrCompany.Name = "WarrCompany"
        Me.WarrCompany.Size = New System.Drawing.Size(256, 20)
        Me.WarrCompany.TabIndex = 1
        Me.WarrCompany.Text = ""
        '
        'Label52
        '
        Me.Label52.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(16, 96)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(56, 16)
        Me.Label52.TabIndex = 209
        Me.Label52.Text = "Company"
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(199, 145)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(33, 16)
        Me.Label46.TabIndex = 4
        Me.Label46.Text = "KM"
        '
        'WarrKM
        '
        Me.WarrKM.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WarrKM.Location = New System.Drawing.Point(112, 144)
        Me.WarrKM.MaxLength = 6
        Me.WarrKM.Name = "WarrKM"
        Me.WarrKM.Size = New System.Drawing.Size(80, 20)
        Me.WarrKM.TabIndex = 3
        Me.WarrKM.Text = ""
        '
        'Label49
        '
        Me.Label49.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(62, 145)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(56, 16)
        Me.Label49.TabIndex = 205
        Me.Label49.Text = "Days or"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'WarrDays
        '
        Me.WarrDays.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WarrDays.Location = New System.Drawing.Point(16, 144)
        Me.WarrDays.MaxLength = 4
        Me.WarrDays.Name = "WarrDays"
        Me.WarrDays.Size = New System.Drawing.Size(48, 20)
        Me.WarrDays.TabIndex = 2
        Me.WarrDays.Text = ""
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(16, 24)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(192, 32)
        Me.Label50.TabIndex = 203
        Me.Label50.Text = "Is there a third-party warranty on this vehicle? If Yes, complete this section"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.WarrNo)
        Me.Panel3.Controls.Add(Me.WarrYes)
        Me.Panel3.Location = New System.Drawing.Point(208, 16)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(64, 40)
        Me.Panel3.TabIndex = 1
        '
        'WarrNo
        '
        Me.WarrNo.Checked = True
        Me.WarrNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WarrNo.Location = New System.Drawing.Point(11, 22)
        Me.WarrNo.Name = "WarrNo"
        Me.WarrNo.Size = New System.Drawing.Size(40, 16)
        Me.WarrNo.TabIndex = 1
        Me.WarrNo.TabStop = True
        Me.WarrNo.Text = "No"
        '
        'WarrYes
        '
        Me.WarrYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WarrYes.Location = New System.Drawing.Point(10, 6)
        Me.WarrYes.Name = "WarrYes"
        Me.WarrYes.Size = New System.Drawing.Size(48, 18)
        Me.WarrYes.TabIndex = 0
        Me.WarrYes.Text = "Yes"
        '
        'WarrDescr
        '
        Me.WarrDescr.AcceptsReturn = True
        Me.WarrDescr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WarrDescr.Location = New System.Drawing.Point(8, 200)
        Me.WarrDescr.MaxLength = 10000
        Me.WarrDescr.Multiline = True
        Me.WarrDescr.Name = "WarrDescr"
        Me.WarrDescr.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.WarrDescr.Size = New System.Drawing.Size(264, 72)
        Me.WarrDescr.TabIndex = 5
        Me.WarrDescr.Text = ""
        '
        'Label51
        '
        Me.Label51.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(8, 184)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(80, 16)
        Me.Label51.TabIndex = 188
        Me.Label51.Text = "Description"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.GSTPayable2)
        Me.GroupBox9.Controls.Add(Me.GSTNetDiff)
        Me.GroupBox9.Controls.Add(Me.GSTSubtotal)
        Me.GroupBox9.Controls.Add(Me.Subtotal)
        Me.GroupBox9.Controls.Add(Me.Expenses)
        Me.GroupBox9.Controls.Add(Me.Label104)
        Me.GroupBox9.Controls.Add(Me.Cost)
        Me.GroupBox9.Controls.Add(Me.Label103)
        Me.GroupBox9.Controls.Add(Me.LicCost)
        Me.GroupBox9.Controls.Add(Me.Label102)
        Me.GroupBox9.Controls.Add(Me.Reserve)
        Me.GroupBox9.Controls.Add(Me.Label101)
        Me.GroupBox9.Controls.Add(Me.GasCost)
        Me.GroupBox9.Controls.Add(Me.Label100)
        Me.GroupBox9.Controls.Add(Me.Bank)
        Me.GroupBox9.Controls.Add(Me.Label98)
        Me.GroupBox9.Controls.Add(Me.ExtraCost2)
        Me.GroupBox9.Controls.Add(Me.Label99)
        Me.GroupBox9.Controls.Add(Me.Deposit)
        Me.GroupBox9.Controls.Add(Me.ExtraDescr2)
        Me.GroupBox9.Controls.Add(Me.ExtraDescr1)
        Me.GroupBox9.Controls.Add(Me.Label84)
        Me.GroupBox9.Controls.Add(Me.BorrowRate)
        Me.GroupBox9.Controls.Add(Me.Label82)
        Me.GroupBox9.Controls.Add(Me.Total)
        Me.GroupBox9.Controls.Add(Me.Label83)
        Me.GroupBox9.Controls.Add(Me.BorrowCost)
        Me.GroupBox9.Controls.Add(Me.Label81)
        Me.GroupBox9.Controls.Add(Me.Label80)
        Me.GroupBox9.Controls.Add(Me.NetAmount)
        Me.GroupBox9.Controls.Add(Me.Label79)
        Me.GroupBox9.Controls.Add(Me.Label78)
        Me.GroupBox9.Controls.Add(Me.BalanceFinanced)
        Me.GroupBox9.Controls.Add(Me.Label77)
        Me.GroupBox9.Controls.Add(Me.LienRegFee)
        Me.GroupBox9.Controls.Add(Me.Label4)
        Me.GroupBox9.Controls.Add(Me.PSTInsur)
        Me.GroupBox9.Controls.Add(Me.Insurance)
        Me.GroupBox9.Controls.Add(Me.Label75)
        Me.GroupBox9.Controls.Add(Me.Label74)
        Me.GroupBox9.Controls.Add(Me.PayableDel)
        Me.GroupBox9.Controls.Add(Me.Label73)
        Me.GroupBox9.Controls.Add(Me.InsCost)
        Me.GroupBox9.Controls.Add(Me.CreditCard)
        Me.GroupBox9.Controls.Add(Me.Cheque)
        Me.GroupBox9.Controls.Add(Me.Cash)
        Me.GroupBox9.Controls.Add(Me.Label72)
        Me.GroupBox9.Controls.Add(Me.BalanceDue)
        Me.GroupBox9.Controls.Add(Me.Label70)
        Me.GroupBox9.Controls.Add(Me.Label71)
        Me.GroupBox9.Controls.Add(Me.Label69)
        Me.GroupBox9.Controls.Add(Me.PayoutLien)
        Me.GroupBox9.Controls.Add(Me.Label68)
        Me.GroupBox9.Controls.Add(Me.Gas)
        Me.GroupBox9.Controls.Add(Me.Label67)
        Me.GroupBox9.Controls.Add(Me.LicenceFee)
        Me.GroupBox9.Controls.Add(Me.Label66)
        Me.GroupBox9.Controls.Add(Me.Label65)
        Me.GroupBox9.Controls.Add(Me.Label64)
        Me.GroupBox9.Controls.Add(Me.PSTNetDiff)
        Me.GroupBox9.Controls.Add(Me.Label63)
        Me.GroupBox9.Controls.Add(Me.NetDiff)
        Me.GroupBox9.Controls.Add(Me.Label62)
        Me.GroupBox9.Controls.Add(Me.TradeIn)
        Me.GroupBox9.Controls.Add(Me.Label60)
        Me.GroupBox9.Controls.Add(Me.Label61)
        Me.GroupBox9.Controls.Add(Me.Label59)
        Me.GroupBox9.Controls.Add(Me.Label58)
        Me.GroupBox9.Controls.Add(Me.Label57)
        Me.GroupBox9.Controls.Add(Me.Extra2)
        Me.GroupBox9.Controls.Add(Me.Label56)
        Me.GroupBox9.Controls.Add(Me.AdminFee)
        Me.GroupBox9.Controls.Add(Me.Label55)
        Me.GroupBox9.Controls.Add(Me.Extra1)
        Me.GroupBox9.Controls.Add(Me.Label53)
        Me.GroupBox9.Controls.Add(Me.Warr)
        Me.GroupBox9.Controls.Add(Me.Label54)
        Me.GroupBox9.Controls.Add(Me.SellingPrice)
        Me.GroupBox9.Controls.Add(Me.WarrCost)
        Me.GroupBox9.Controls.Add(Me.Label92)
        Me.GroupBox9.Controls.Add(Me.TextBox1)
        Me.GroupBox9.Controls.Add(Me.Label94)
        Me.GroupBox9.Controls.Add(Me.Label93)
        Me.GroupBox9.Controls.Add(Me.Label95)
        Me.GroupBox9.Controls.Add(Me.ExtraCost1)
        Me.GroupBox9.Controls.Add(Me.Label97)
        Me.GroupBox9.Controls.Add(Me.LossInc)
        Me.GroupBox9.Controls.Add(Me.Accident)
        Me.GroupBox9.Controls.Add(Me.Life)
        Me.GroupBox9.Controls.Add(Me.Label76)
        Me.GroupBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(640, 56)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(232, 960)
        Me.GroupBox9.TabIndex = 5
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Terms of Settlement"
        '
        'GSTPayable2
        '
        Me.GSTPayable2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GSTPayable2.Location = New System.Drawing.Point(160, 560)
        Me.GSTPayable2.MaxLength = 10
        Me.GSTPayable2.Name = "GSTPayable2"
        Me.GSTPayable2.Size = New System.Drawing.Size(64, 20)
        Me.GSTPayable2.TabIndex = 23
        Me.GSTPayable2.Text = ""
        Me.GSTPayable2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GSTNetDiff
        '
        Me.GSTNetDiff.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GSTNetDiff.Location = New System.Drawing.Point(160, 408)
        Me.GSTNetDiff.MaxLength = 10
        Me.GSTNetDiff.Name = "GSTNetDiff"
        Me.GSTNetDiff.ReadOnly = True
        Me.GSTNetDiff.Size = New System.Drawing.Size(64, 20)
        Me.GSTNetDiff.TabIndex = 17
        Me.GSTNetDiff.Text = ""
        Me.GSTNetDiff.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GSTSubtotal
        '
        Me.GSTSubtotal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
