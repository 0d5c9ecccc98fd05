Partial Public Class QuoteNV
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "


    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        '
        'KM
        '
        Me.KM.Location = New System.Drawing.Point(8, 8)
        Me.KM.Name = "KM"
        Me.KM.Size = New System.Drawing.Size(48, 16)
        Me.KM.TabIndex = 0
        Me.KM.TabStop = True
        Me.KM.Text = "KM"
        '
        'ManuWarr
        '
        Me.ManuWarr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ManuWarr.Location = New System.Drawing.Point(16, 208)
        Me.ManuWarr.MaxLength = 255
        Me.ManuWarr.Name = "ManuWarr"
        Me.ManuWarr.Size = New System.Drawing.Size(152, 20)
        Me.ManuWarr.TabIndex = 13
        Me.ManuWarr.Text = ""
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 176)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 32)
        Me.Label1.TabIndex = 190
        Me.Label1.Text = "Manufacturer's warranty in-service date"
        '
        'VIN
        '
        Me.VIN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VIN.Location = New System.Drawing.Point(176, 88)
        Me.VIN.MaxLength = 17
        Me.VIN.Name = "VIN"
        Me.VIN.Size = New System.Drawing.Size(376, 20)
        Me.VIN.TabIndex = 6
        Me.VIN.Text = ""
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(184, 72)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(48, 16)
        Me.Label27.TabIndex = 188
        Me.Label27.Text = "VIN #"
        '
        'Colour
        '
        Me.Colour.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Colour.Location = New System.Drawing.Point(432, 48)
        Me.Colour.MaxLength = 255
        Me.Colour.Name = "Colour"
        Me.Colour.Size = New System.Drawing.Size(120, 20)
        Me.Colour.TabIndex = 4
        Me.Colour.Text = ""
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(432, 32)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(56, 16)
        Me.Label26.TabIndex = 186
        Me.Label26.Text = "Colour"
        '
        'Odometer
        '
        Me.Odometer.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Odometer.Location = New System.Drawing.Point(176, 136)
        Me.Odometer.MaxLength = 6
        Me.Odometer.Name = "Odometer"
        Me.Odometer.Size = New System.Drawing.Size(256, 20)
        Me.Odometer.TabIndex = 7
        Me.Odometer.Text = ""
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(176, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(264, 16)
        Me.Label5.TabIndex = 176
        Me.Label5.Text = "Maximum Distance Travelled on delivery (if known)"
        '
        'Stock
        '
        Me.Stock.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Stock.Location = New System.Drawing.Point(16, 88)
        Me.Stock.MaxLength = 255
        Me.Stock.Name = "Stock"
        Me.Stock.Size = New System.Drawing.Size(152, 20)
        Me.Stock.TabIndex = 5
        Me.Stock.Text = ""
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(16, 72)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(72, 16)
        Me.Label22.TabIndex = 168
        Me.Label22.Text = "Stock #"
        '
        'Model
        '
        Me.Model.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Model.Location = New System.Drawing.Point(176, 48)
        Me.Model.MaxLength = 255
        Me.Model.Name = "Model"
        Me.Model.Size = New System.Drawing.Size(120, 20)
        Me.Model.TabIndex = 2
        Me.Model.Text = ""
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(176, 32)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(48, 16)
        Me.Label23.TabIndex = 76
        Me.Label23.Text = "Model"
        '
        'Make
        '
        Me.Make.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Make.Location = New System.Drawing.Point(72, 48)
        Me.Make.MaxLength = 255
        Me.Make.Name = "Make"
        Me.Make.Size = New System.Drawing.Size(96, 20)
        Me.Make.TabIndex = 1
        Me.Make.Text = ""
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(72, 32)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(40, 16)
        Me.Label25.TabIndex = 69
        Me.Label25.Text = "Make"
        '
        'Year
        '
        Me.Year.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Year.Location = New System.Drawing.Point(16, 48)
        Me.Year.MaxLength = 4
        Me.Year.Name = "Year"
        Me.Year.Size = New System.Drawing.Size(48, 20)
        Me.Year.TabIndex = 0
        Me.Year.Text = ""
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(16, 32)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(40, 16)
        Me.Label24.TabIndex = 75
        Me.Label24.Text = "Year"
        '
        'Label126
        '
        Me.Label126.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.Location = New System.Drawing.Point(304, 32)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(80, 16)
        Me.Label126.TabIndex = 76
        Me.Label126.Text = "Trim Level"
        '
        'Trimlevel
        '
        Me.Trimlevel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Trimlevel.Location = New System.Drawing.Point(304, 48)
        Me.Trimlevel.MaxLength = 255
        Me.Trimlevel.Name = "Trimlevel"
        Me.Trimlevel.Size = New System.Drawing.Size(120, 20)
        Me.Trimlevel.TabIndex = 3
        Me.Trimlevel.Text = ""
        '
        'DelDate
        '
        Me.DelDate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DelDate.Location = New System.Drawing.Point(176, 208)
        Me.DelDate.MaxLength = 255
        Me.DelDate.Name = "DelDate"
        Me.DelDate.Size = New System.Drawing.Size(112, 20)
        Me.DelDate.TabIndex = 14
        Me.DelDate.Text = ""
        '
        'DelDetails
        '
        Me.DelDetails.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DelDetails.Location = New System.Drawing.Point(304, 208)
        Me.DelDetails.MaxLength = 255
        Me.DelDetails.Name = "DelDetails"
        Me.DelDetails.Size = New System.Drawing.Size(248, 20)
        Me.DelDetails.TabIndex = 15
        Me.DelDetails.Text = ""
        '
        'Label130
        '
        Me.Label130.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.Location = New System.Drawing.Point(176, 192)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(80, 16)
        Me.Label130.TabIndex = 186
        Me.Label130.Text = "Delivery Date"
        '
        'Label131
        '
        Me.Label131.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.Location = New System.Drawing.Point(304, 192)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(112, 16)
        Me.Label131.TabIndex = 186
        Me.Label131.Text = "Details of Delivery"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.RadioDemo)
        Me.Panel1.Controls.Add(Me.RadioNewVehicle)
        Me.Panel1.Location = New System.Drawing.Point(16, 112)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(152, 56)
        Me.Panel1.TabIndex = 11
        '
        'RadioDemo
        '
        Me.RadioDemo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioDemo.Location = New System.Drawing.Point(9, 26)
        Me.RadioDemo.Name = "RadioDemo"
        Me.RadioDemo.Size = New System.Drawing.Size(96, 24)
        Me.RadioDemo.TabIndex = 1
        Me.RadioDemo.Text = "Used (Demo)"
        '
        'RadioNewVehicle
        '
        Me.RadioNewVehicle.Checked = True
        Me.RadioNewVehicle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioNewVehicle.Location = New System.Drawing.Point(9, 10)
        Me.RadioNewVehicle.Name = "RadioNewVehicle"
        Me.RadioNewVehicle.Size = New System.Drawing.Size(112, 16)
        Me.RadioNewVehicle.TabIndex = 0
        Me.RadioNewVehicle.TabStop = True
        Me.RadioNewVehicle.Text = "New Vehicle"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox3)
        Me.TabPage5.Location = New System.Drawing.Point(4, 40)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(600, 316)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Vehicle To Be Traded In"
        Me.TabPage5.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GroupBox15)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.GSTPayable)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.GSTRegNo)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.GSTNonReg)
        Me.GroupBox3.Controls.Add(Me.tempLabel)
        Me.GroupBox3.Controls.Add(Me.tVIN)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Controls.Add(Me.tColour)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.tModel)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Controls.Add(Me.tMake)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.tYear)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.tTrimLevel)
        Me.GroupBox3.Controls.Add(Me.Label132)
        Me.GroupBox3.Controls.Add(Me.tOdometer)
        Me.GroupBox3.Controls.Add(Me.Label133)
        Me.GroupBox3.Controls.Add(Me.GroupBox16)
        Me.GroupBox3.Controls.Add(Me.Label134)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(16, 16)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(560, 256)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Vehicle To Be Traded In"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.tKM)
        Me.GroupBox15.Controls.Add(Me.tMiles)
        Me.GroupBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox15.Location = New System.Drawing.Point(224, 112)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(72, 48)
        Me.GroupBox15.TabIndex = 208
        Me.GroupBox15.TabStop = False
        '
        'tKM
        '
        Me.tKM.Checked = True
        Me.tKM.Location = New System.Drawing.Point(8, 8)
        Me.tKM.Name = "tKM"
        Me.tKM.Size = New System.Drawing.Size(48, 16)
        Me.tKM.TabIndex = 0
        Me.tKM.TabStop = True
        Me.tKM.Text = "KM"
        '
        'tMiles
        '
        Me.tMiles.Location = New System.Drawing.Point(8, 24)
        Me.tMiles.Name = "tMiles"
        Me.tMiles.Size = New System.Drawing.Size(56, 16)
        Me.tMiles.TabIndex = 0
        Me.tMiles.Text = "Miles"
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(376, 192)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(16, 16)
        Me.Label28.TabIndex = 207
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GSTPayable
        '
        Me.GSTPayable.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GSTPayable.Location = New System.Drawing.Point(408, 192)
        Me.GSTPayable.MaxLength = 255
        Me.GSTPayable.Name = "GSTPayable"
        Me.GSTPayable.Size = New System.Drawing.Size(104, 20)
        Me.GSTPayable.TabIndex = 9
        Me.GSTPayable.Text = ""
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(400, 176)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(136, 16)
        Me.Label12.TabIndex = 205
        Me.Label12.Text = "GST Payable On Trade In"
        '
        'GSTRegNo
        '
        Me.GSTRegNo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GSTRegNo.Location = New System.Drawing.Point(224, 192)
        Me.GSTRegNo.MaxLength = 255
        Me.GSTRegNo.Name = "GSTRegNo"
        Me.GSTRegNo.Size = New System.Drawing.Size(152, 20)
        Me.GSTRegNo.TabIndex = 8
        Me.GSTRegNo.Text = ""
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(224, 176)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(168, 16)
        Me.Label7.TabIndex = 203
        Me.Label7.Text = "GST Registrant/Registration No."
        '
        'GSTNonReg
        '
        Me.GSTNonReg.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GSTNonReg.Location = New System.Drawing.Point(16, 184)
        Me.GSTNonReg.Name = "GSTNonReg"
        Me.GSTNonReg.Size = New System.Drawing.Size(144, 32)
        Me.GSTNonReg.TabIndex = 7
        Me.GSTNonReg.Text = "GST Non-Registrant"
        '
        'tempLabel
        '
        Me.tempLabel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tempLabel.Location = New System.Drawing.Point(16, 120)
        Me.tempLabel.Name = "tempLabel"
        Me.tempLabel.Size = New System.Drawing.Size(208, 16)
        Me.tempLabel.TabIndex = 200
        Me.tempLabel.Text = "Exact distance the vehicle has travelled"
        '
        'tVIN
        '
        Me.tVIN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tVIN.Location = New System.Drawing.Point(224, 88)
        Me.tVIN.MaxLength = 17
        Me.tVIN.Name = "tVIN"
        Me.tVIN.Size = New System.Drawing.Size(288, 20)
        Me.tVIN.TabIndex = 5
        Me.tVIN.Text = ""
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(232, 72)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(64, 16)
        Me.Label29.TabIndex = 188
        Me.Label29.Text = "VIN #"
        '
        'tColour
        '
        Me.tColour.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tColour.Location = New System.Drawing.Point(16, 88)
        Me.tColour.MaxLength = 255
        Me.tColour.Name = "tColour"
        Me.tColour.Size = New System.Drawing.Size(200, 20)
        Me.tColour.TabIndex = 4
        Me.tColour.Text = ""
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(16, 72)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(56, 16)
        Me.Label30.TabIndex = 186
        Me.Label30.Text = "Colour"
        '
        'tModel
        '
        Me.tModel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tModel.Location = New System.Drawing.Point(224, 48)
        Me.tModel.MaxLength = 255
        Me.tModel.Name = "tModel"
        Me.tModel.Size = New System.Drawing.Size(160, 20)
        Me.tModel.TabIndex = 2
        Me.tModel.Text = ""
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(232, 32)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(56, 16)
        Me.Label33.TabIndex = 76
        Me.Label33.Text = "Model"
        '
        'tMake
        '
        Me.tMake.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tMake.Location = New System.Drawing.Point(112, 48)
        Me.tMake.MaxLength = 255
        Me.tMake.Name = "tMake"
        Me.tMake.Size = New System.Drawing.Size(104, 20)
        Me.tMake.TabIndex = 1
        Me.tMake.Text = ""
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(128, 32)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(56, 16)
        Me.Label34.TabIndex = 69
        Me.Label34.Text = "Make"
        '
        'tYear
        '
        Me.tYear.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tYear.Location = New System.Drawing.Point(16, 48)
        Me.tYear.MaxLength = 4
        Me.tYear.Name = "tYear"
        Me.tYear.Size = New System.Drawing.Size(80, 20)
        Me.tYear.TabIndex = 0
        Me.tYear.Text = ""
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(16, 32)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(64, 16)
        Me.Label35.TabIndex = 75
        Me.Label35.Text = "Year"
        '
        'tTrimLevel
        '
        Me.tTrimLevel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tTrimLevel.Location = New System.Drawing.Point(392, 48)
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
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.GroupBox13)
        Me.TabPage6.Location = New System.Drawing.Point(4, 40)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(600, 316)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Terms Of Financing"
        Me.TabPage6.Visible = False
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
        'Label88
        '
        Me.Label88.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(192, 88)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(88, 16)
        Me.Label88.TabIndex = 276
        Me.Label88.Text = "Credit Approval"
        '
        'CreditApproval
        '
        Me.CreditApproval.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CreditApproval.Location = New System.Drawing.Point(192, 104)
        Me.CreditApproval.MaxLength = 50
        Me.CreditApproval.Name = "CreditApproval"
        Me.CreditApproval.Size = New System.Drawing.Size(136, 20)
        Me.CreditApproval.TabIndex = 3
        Me.CreditApproval.Text = ""
        '
        'Label87
        '
        Me.Label87.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(40, 88)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(112, 16)
        Me.Label87.TabIndex = 274
        Me.Label87.Text = "Payments Start On"
        '
        'PaymentsStart
        '
        Me.PaymentsStart.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PaymentsStart.Location = New System.Drawing.Point(40, 104)
        Me.PaymentsStart.MaxLength = 50
        Me.PaymentsStart.Name = "PaymentsStart"
        Me.PaymentsStart.Size = New System.Drawing.Size(128, 20)
        Me.PaymentsStart.TabIndex = 2
        Me.PaymentsStart.Text = ""
        '
        'Label86
        '
        Me.Label86.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(192, 32)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(96, 16)
        Me.Label86.TabIndex = 272
        Me.Label86.Text = "No. of Payments"
        '
        'NoPayments
        '
        Me.NoPayments.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoPayments.Location = New System.Drawing.Point(192, 48)
        Me.NoPayments.MaxLength = 10
        Me.NoPayments.Name = "NoPayments"
        Me.NoPayments.Size = New System.Drawing.Size(136, 20)
        Me.NoPayments.TabIndex = 1
        Me.NoPayments.Text = ""
        '
        'Label85
        '
        Me.Label85.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(40, 32)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(112, 16)
        Me.Label85.TabIndex = 270
        Me.Label85.Text = "Amount of Payments"
        '
        'AmountPayments
        '
        Me.AmountPayments.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AmountPayments.Location = New System.Drawing.Point(40, 48)
        Me.AmountPayments.MaxLength = 10
        Me.AmountPayments.Name = "AmountPayments"
        Me.AmountPayments.Size = New System.Drawing.Size(128, 20)
        Me.AmountPayments.TabIndex = 0
        Me.AmountPayments.Text = ""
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
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox4)
        Me.TabPage3.Location = New System.Drawing.Point(4, 40)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(600, 316)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Insurance Information"
        Me.TabPage3.Visible = False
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
    End Sub

#End Region

End Class
