Option Strict Off
Option Explicit On
Imports System.Drawing.Printing
Partial Public Class BillOfSale
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
		ManuWarr.Text = ""
		Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label1.Location = New System.Drawing.Point(8, 176)
		Label1.Name = "Label1"
		Label1.Size = New System.Drawing.Size(136, 32)
		Label1.TabIndex = 190
		Label1.Text = "Manufacturer's warranty in-service date"
		VIN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		VIN.Location = New System.Drawing.Point(168, 88)
		VIN.MaxLength = 17
		VIN.Name = "VIN"
		VIN.Size = New System.Drawing.Size(376, 20)
		VIN.TabIndex = 6
		VIN.Text = ""
		Label27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label27.Location = New System.Drawing.Point(176, 72)
		Label27.Name = "Label27"
		Label27.Size = New System.Drawing.Size(72, 16)
		Label27.TabIndex = 188
		Label27.Text = "VIN #"
		Colour.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Colour.Location = New System.Drawing.Point(424, 48)
		Colour.MaxLength = 255
		Colour.Name = "Colour"
		Colour.Size = New System.Drawing.Size(120, 20)
		Colour.TabIndex = 4
		Colour.Text = ""
		Label26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label26.Location = New System.Drawing.Point(424, 32)
		Label26.Name = "Label26"
		Label26.Size = New System.Drawing.Size(56, 16)
		Label26.TabIndex = 186
		Label26.Text = "Colour"
		Odometer.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Odometer.Location = New System.Drawing.Point(8, 136)
		Odometer.MaxLength = 6
		Odometer.Name = "Odometer"
		Odometer.Size = New System.Drawing.Size(96, 20)
		Odometer.TabIndex = 7
		Odometer.Text = ""
		Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label5.Location = New System.Drawing.Point(8, 120)
		Label5.Name = "Label5"
		Label5.Size = New System.Drawing.Size(104, 16)
		Label5.TabIndex = 176
		Label5.Text = "Distance Travelled"
		Stock.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Stock.Location = New System.Drawing.Point(8, 88)
		Stock.MaxLength = 255
		Stock.Name = "Stock"
		Stock.Size = New System.Drawing.Size(152, 20)
		Stock.TabIndex = 5
		Stock.Text = ""
		Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label22.Location = New System.Drawing.Point(8, 72)
		Label22.Name = "Label22"
		Label22.Size = New System.Drawing.Size(72, 16)
		Label22.TabIndex = 168
		Label22.Text = "Stock #"
		Model.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Model.Location = New System.Drawing.Point(168, 48)
		Model.MaxLength = 255
		Model.Name = "Model"
		Model.Size = New System.Drawing.Size(120, 20)
		Model.TabIndex = 2
		Model.Text = ""
		Label23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label23.Location = New System.Drawing.Point(168, 32)
		Label23.Name = "Label23"
		Label23.Size = New System.Drawing.Size(48, 16)
		Label23.TabIndex = 76
		Label23.Text = "Model"
		Make.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Make.Location = New System.Drawing.Point(64, 48)
		Make.MaxLength = 255
		Make.Name = "Make"
		Make.Size = New System.Drawing.Size(96, 20)
		Make.TabIndex = 1
		Make.Text = ""
		Label25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label25.Location = New System.Drawing.Point(64, 32)
		Label25.Name = "Label25"
		Label25.Size = New System.Drawing.Size(40, 16)
		Label25.TabIndex = 69
		Label25.Text = "Make"
		Year.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Year.Location = New System.Drawing.Point(8, 48)
		Year.MaxLength = 4
		Year.Name = "Year"
		Year.Size = New System.Drawing.Size(48, 20)
		Year.TabIndex = 0
		Year.Text = ""
		Label24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label24.Location = New System.Drawing.Point(8, 32)
		Label24.Name = "Label24"
		Label24.Size = New System.Drawing.Size(40, 16)
		Label24.TabIndex = 75
		Label24.Text = "Year"
		Yes1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Yes1.Location = New System.Drawing.Point(184, 258)
		Yes1.Name = "Yes1"
		Yes1.Size = New System.Drawing.Size(48, 24)
		Yes1.TabIndex = 18
		Yes1.Text = "Yes"
		No1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		No1.Location = New System.Drawing.Point(184, 232)
		No1.Name = "No1"
		No1.Size = New System.Drawing.Size(40, 24)
		No1.TabIndex = 17
		No1.Text = "No"
		Label126.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label126.Location = New System.Drawing.Point(296, 32)
		Label126.Name = "Label126"
		Label126.Size = New System.Drawing.Size(80, 16)
		Label126.TabIndex = 76
		Label126.Text = "Trim Level"
		Trimlevel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Trimlevel.Location = New System.Drawing.Point(296, 48)
		Trimlevel.MaxLength = 255
		Trimlevel.Name = "Trimlevel"
		Trimlevel.Size = New System.Drawing.Size(120, 20)
		Trimlevel.TabIndex = 3
		Trimlevel.Text = ""
		CheckBoxDistUnknown2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		CheckBoxDistUnknown2.Location = New System.Drawing.Point(168, 128)
		CheckBoxDistUnknown2.Name = "CheckBoxDistUnknown2"
		CheckBoxDistUnknown2.Size = New System.Drawing.Size(128, 16)
		CheckBoxDistUnknown2.TabIndex = 10
		CheckBoxDistUnknown2.Text = "Vehicle had travelled"
		CheckBoxDistUnknown3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		CheckBoxDistUnknown3.Location = New System.Drawing.Point(168, 160)
		CheckBoxDistUnknown3.Name = "CheckBoxDistUnknown3"
		CheckBoxDistUnknown3.Size = New System.Drawing.Size(400, 16)
		CheckBoxDistUnknown3.TabIndex = 13
		CheckBoxDistUnknown3.Text = "Actual distance travelled may be substantialy higher than odometer reading"
		Label128.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label128.Location = New System.Drawing.Point(392, 128)
		Label128.Name = "Label128"
		Label128.Size = New System.Drawing.Size(32, 16)
		Label128.TabIndex = 186
		Label128.Text = "as of"
		Label129.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label129.Location = New System.Drawing.Point(184, 144)
		Label129.Name = "Label129"
		Label129.Size = New System.Drawing.Size(272, 16)
		Label129.TabIndex = 197
		Label129.Text = "True distance travelled believed to be higher"
		DelDate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DelDate.Location = New System.Drawing.Point(168, 208)
		DelDate.MaxLength = 255
		DelDate.Name = "DelDate"
		DelDate.Size = New System.Drawing.Size(112, 20)
		DelDate.TabIndex = 15
		DelDate.Text = ""
		DelDetails.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DelDetails.Location = New System.Drawing.Point(296, 208)
		DelDetails.MaxLength = 255
		DelDetails.Name = "DelDetails"
		DelDetails.Size = New System.Drawing.Size(248, 20)
		DelDetails.TabIndex = 16
		DelDetails.Text = ""
		Label130.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label130.Location = New System.Drawing.Point(168, 192)
		Label130.Name = "Label130"
		Label130.Size = New System.Drawing.Size(80, 16)
		Label130.TabIndex = 186
		Label130.Text = "Delivery Date"
		Label131.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label131.Location = New System.Drawing.Point(296, 192)
		Label131.Name = "Label131"
		Label131.Size = New System.Drawing.Size(112, 16)
		Label131.TabIndex = 186
		Label131.Text = "Details of Delivery"
		TabPage3.Controls.Add(GroupBox4)
		TabPage3.Location = New System.Drawing.Point(4, 40)
		TabPage3.Name = "TabPage3"
		TabPage3.Size = New System.Drawing.Size(600, 324)
		TabPage3.TabIndex = 2
		TabPage3.Text = "Insurance Information"
		TabPage3.Visible = False
		GroupBox4.Controls.Add(InsTel)
		GroupBox4.Controls.Add(Label42)
		GroupBox4.Controls.Add(Expiry)
		GroupBox4.Controls.Add(Label41)
		GroupBox4.Controls.Add(PolicyNo)
		GroupBox4.Controls.Add(Label38)
		GroupBox4.Controls.Add(InsAgent)
		GroupBox4.Controls.Add(Label39)
		GroupBox4.Controls.Add(InsName)
		GroupBox4.Controls.Add(Label40)
		GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		GroupBox4.Location = New System.Drawing.Point(32, 16)
		GroupBox4.Name = "GroupBox4"
		GroupBox4.Size = New System.Drawing.Size(400, 176)
		GroupBox4.TabIndex = 0
		GroupBox4.TabStop = False
		GroupBox4.Text = "Insurance Information"
		InsTel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		InsTel.Location = New System.Drawing.Point(208, 136)
		InsTel.MaxLength = 17
		InsTel.Name = "InsTel"
		InsTel.Size = New System.Drawing.Size(144, 20)
		InsTel.TabIndex = 4
		InsTel.Text = ""
		Label42.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label42.Location = New System.Drawing.Point(208, 120)
		Label42.Name = "Label42"
		Label42.Size = New System.Drawing.Size(96, 16)
		Label42.TabIndex = 211
		Label42.Text = "Telephone No."
		Expiry.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Expiry.Location = New System.Drawing.Point(208, 88)
		Expiry.MaxLength = 17
		Expiry.Name = "Expiry"
		Expiry.Size = New System.Drawing.Size(144, 20)
		Expiry.TabIndex = 2
		Expiry.Text = ""
		Label41.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label41.Location = New System.Drawing.Point(208, 72)
		Label41.Name = "Label41"
		Label41.Size = New System.Drawing.Size(88, 16)
		Label41.TabIndex = 209
		Label41.Text = "Expiry Date"
		PolicyNo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		PolicyNo.Location = New System.Drawing.Point(16, 88)
		PolicyNo.MaxLength = 17
		PolicyNo.Name = "PolicyNo"
		PolicyNo.Size = New System.Drawing.Size(176, 20)
		PolicyNo.TabIndex = 1
		PolicyNo.Text = ""
		Label38.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label38.Location = New System.Drawing.Point(16, 72)
		Label38.Name = "Label38"
		Label38.Size = New System.Drawing.Size(120, 16)
		Label38.TabIndex = 188
		Label38.Text = "Policy No."
		InsAgent.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		InsAgent.Location = New System.Drawing.Point(16, 136)
		InsAgent.MaxLength = 255
		InsAgent.Name = "InsAgent"
		InsAgent.Size = New System.Drawing.Size(176, 20)
		InsAgent.TabIndex = 3
		InsAgent.Text = ""
		Label39.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label39.Location = New System.Drawing.Point(16, 120)
		Label39.Name = "Label39"
		Label39.Size = New System.Drawing.Size(112, 16)
		Label39.TabIndex = 186
		Label39.Text = "Name of Agent"
		InsName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		InsName.Location = New System.Drawing.Point(16, 48)
		InsName.MaxLength = 255
		InsName.Name = "InsName"
		InsName.Size = New System.Drawing.Size(336, 20)
		InsName.TabIndex = 0
		InsName.Text = ""
		Label40.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label40.Location = New System.Drawing.Point(16, 32)
		Label40.Name = "Label40"
		Label40.Size = New System.Drawing.Size(208, 16)
		Label40.TabIndex = 76
		Label40.Text = "Name of Insurance Company"
		TabPage4.Controls.Add(GroupBox7)
		TabPage4.Controls.Add(GroupBox8)
		TabPage4.Location = New System.Drawing.Point(4, 40)
		TabPage4.Name = "TabPage4"
		TabPage4.Size = New System.Drawing.Size(600, 324)
		TabPage4.TabIndex = 3
		TabPage4.Text = "Guaranty/Warranty"
		TabPage4.Visible = False
		GroupBox7.Controls.Add(Panel1)
		GroupBox7.Controls.Add(Label37)
		GroupBox7.Controls.Add(GuarKM)
		GroupBox7.Controls.Add(Label36)
		GroupBox7.Controls.Add(GuarDays)
		GroupBox7.Controls.Add(Label32)
		GroupBox7.Controls.Add(GuarDescr)
		GroupBox7.Controls.Add(Label48)
		GroupBox7.Controls.Add(Label124)
		GroupBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		GroupBox7.Location = New System.Drawing.Point(8, 16)
		GroupBox7.Name = "GroupBox7"
		GroupBox7.Size = New System.Drawing.Size(296, 288)
		GroupBox7.TabIndex = 0
		GroupBox7.TabStop = False
		GroupBox7.Text = "Dealer Guaranty"
		Panel1.Controls.Add(GuarYes)
		Panel1.Controls.Add(GuarNo)
		Panel1.Location = New System.Drawing.Point(224, 16)
		Panel1.Name = "Panel1"
		Panel1.Size = New System.Drawing.Size(64, 48)
		Panel1.TabIndex = 0
		GuarYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		GuarYes.Location = New System.Drawing.Point(8, 8)
		GuarYes.Name = "GuarYes"
		GuarYes.Size = New System.Drawing.Size(48, 16)
		GuarYes.TabIndex = 0
		GuarYes.Text = "Yes"
		GuarNo.Checked = True
		GuarNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		GuarNo.Location = New System.Drawing.Point(8, 24)
		GuarNo.Name = "GuarNo"
		GuarNo.Size = New System.Drawing.Size(48, 16)
		GuarNo.TabIndex = 1
		GuarNo.TabStop = True
		GuarNo.Text = "No"
		Label37.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label37.Location = New System.Drawing.Point(195, 76)
		Label37.Name = "Label37"
		Label37.Size = New System.Drawing.Size(32, 16)
		Label37.TabIndex = 207
		Label37.Text = "KM"
		GuarKM.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		GuarKM.Location = New System.Drawing.Point(112, 72)
		GuarKM.MaxLength = 6
		GuarKM.Name = "GuarKM"
		GuarKM.Size = New System.Drawing.Size(80, 20)
		GuarKM.TabIndex = 2
		GuarKM.Text = ""
		Label36.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label36.Location = New System.Drawing.Point(56, 74)
		Label36.Name = "Label36"
		Label36.Size = New System.Drawing.Size(56, 16)
		Label36.TabIndex = 205
		Label36.Text = "Days or"
		Label36.TextAlign = System.Drawing.ContentAlignment.TopCenter
		GuarDays.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		GuarDays.Location = New System.Drawing.Point(8, 72)
		GuarDays.MaxLength = 4
		GuarDays.Name = "GuarDays"
		GuarDays.Size = New System.Drawing.Size(48, 20)
		GuarDays.TabIndex = 1
		GuarDays.Text = ""
		Label32.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label32.Location = New System.Drawing.Point(8, 24)
		Label32.Name = "Label32"
		Label32.Size = New System.Drawing.Size(216, 32)
		Label32.TabIndex = 203
		Label32.Text = "Is there a dealer guaranty on this vehicle? If Yes, complete this section"
		GuarDescr.AcceptsReturn = True
		GuarDescr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		GuarDescr.Location = New System.Drawing.Point(8, 136)
		GuarDescr.MaxLength = 10000
		GuarDescr.Multiline = True
		GuarDescr.Name = "GuarDescr"
		GuarDescr.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		GuarDescr.Size = New System.Drawing.Size(280, 136)
		GuarDescr.TabIndex = 3
		GuarDescr.Text = ""
		Label48.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label48.Location = New System.Drawing.Point(8, 120)
		Label48.Name = "Label48"
		Label48.Size = New System.Drawing.Size(80, 16)
		Label48.TabIndex = 188
		Label48.Text = "Description"
		Label124.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label124.Location = New System.Drawing.Point(48, 96)
		Label124.Name = "Label124"
		Label124.Size = New System.Drawing.Size(152, 16)
		Label124.TabIndex = 212
		Label124.Text = "(Whichever comes first)"
		GroupBox8.Controls.Add(Label125)
		GroupBox8.Controls.Add(Label123)
		GroupBox8.Controls.Add(WarrRetailValue)
		GroupBox8.Controls.Add(Label122)
		GroupBox8.Controls.Add(WarrCompany)
		GroupBox8.Controls.Add(Label52)
		GroupBox8.Controls.Add(Label46)
		GroupBox8.Controls.Add(WarrKM)
		GroupBox8.Controls.Add(Label49)
		GroupBox8.Controls.Add(WarrDays)
		GroupBox8.Controls.Add(Label50)
		GroupBox8.Controls.Add(Panel3)
		GroupBox8.Controls.Add(WarrDescr)
		GroupBox8.Controls.Add(Label51)
		GroupBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		GroupBox8.Location = New System.Drawing.Point(312, 16)
		GroupBox8.Name = "GroupBox8"
		GroupBox8.Size = New System.Drawing.Size(280, 288)
		GroupBox8.TabIndex = 0
		GroupBox8.TabStop = False
		GroupBox8.Text = "Third-Party Warranty"
		Label125.Location = New System.Drawing.Point(192, 63)
		Label125.Name = "Label125"
		Label125.Size = New System.Drawing.Size(16, 23)
		Label125.TabIndex = 0
		Label125.Text = "$"
		Label125.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Label123.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label123.Location = New System.Drawing.Point(64, 160)
		Label123.Name = "Label123"
		Label123.Size = New System.Drawing.Size(152, 16)
		Label123.TabIndex = 212
		Label123.Text = "(Whichever comes first)"
		WarrRetailValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		WarrRetailValue.Location = New System.Drawing.Point(208, 64)
		WarrRetailValue.Name = "WarrRetailValue"
		WarrRetailValue.Size = New System.Drawing.Size(64, 20)
		WarrRetailValue.TabIndex = 1
		WarrRetailValue.Text = ""
		Label122.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label122.Location = New System.Drawing.Point(16, 60)
		Label122.Name = "Label122"
		Label122.Size = New System.Drawing.Size(176, 32)
		Label122.TabIndex = 210
		Label122.Text = "Retail Value if included in vehicle selling price"
		WarrCompany.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		WarrCompany.Location = New System.Drawing.Point(16, 112)
		WarrCompany.MaxLength = 255
		WarrCompany.Name = "WarrCompany"
		WarrCompany.Size = New System.Drawing.Size(256, 20)
		WarrCompany.TabIndex = 2
		WarrCompany.Text = ""
		Label52.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label52.Location = New System.Drawing.Point(16, 96)
		Label52.Name = "Label52"
		Label52.Size = New System.Drawing.Size(56, 16)
		Label52.TabIndex = 209
		Label52.Text = "Company"
		Label46.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label46.Location = New System.Drawing.Point(199, 145)
		Label46.Name = "Label46"
		Label46.Size = New System.Drawing.Size(33, 16)
		Label46.TabIndex = 4
		Label46.Text = "KM"
		WarrKM.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		WarrKM.Location = New System.Drawing.Point(112, 144)
		WarrKM.MaxLength = 6
		WarrKM.Name = "WarrKM"
		WarrKM.Size = New System.Drawing.Size(80, 20)
		WarrKM.TabIndex = 4
		WarrKM.Text = ""
		Label49.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label49.Location = New System.Drawing.Point(62, 145)
		Label49.Name = "Label49"
		Label49.Size = New System.Drawing.Size(56, 16)
		Label49.TabIndex = 205
		Label49.Text = "Days or"
		Label49.TextAlign = System.Drawing.ContentAlignment.TopCenter
		WarrDays.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		WarrDays.Location = New System.Drawing.Point(16, 144)
		WarrDays.MaxLength = 4
		WarrDays.Name = "WarrDays"
		WarrDays.Size = New System.Drawing.Size(48, 20)
		WarrDays.TabIndex = 3
		WarrDays.Text = ""
		Label50.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label50.Location = New System.Drawing.Point(16, 24)
		Label50.Name = "Label50"
		Label50.Size = New System.Drawing.Size(192, 32)
		Label50.TabIndex = 203
		Label50.Text = "Is there a third-party warranty on this vehicle? If Yes, complete this section"
		Panel3.Controls.Add(WarrNo)
		Panel3.Controls.Add(WarrYes)
		Panel3.Location = New System.Drawing.Point(208, 16)
		Panel3.Name = "Panel3"
		Panel3.Size = New System.Drawing.Size(64, 40)
		Panel3.TabIndex = 0
		WarrNo.Checked = True
		WarrNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		WarrNo.Location = New System.Drawing.Point(11, 22)
		WarrNo.Name = "WarrNo"
		WarrNo.Size = New System.Drawing.Size(40, 16)
		WarrNo.TabIndex = 1
		WarrNo.TabStop = True
		WarrNo.Text = "No"
		WarrYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		WarrYes.Location = New System.Drawing.Point(10, 6)
		WarrYes.Name = "WarrYes"
		WarrYes.Size = New System.Drawing.Size(48, 18)
		WarrYes.TabIndex = 0
		WarrYes.Text = "Yes"
		WarrDescr.AcceptsReturn = True
		WarrDescr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		WarrDescr.Location = New System.Drawing.Point(8, 200)
		WarrDescr.MaxLength = 10000
		WarrDescr.Multiline = True
		WarrDescr.Name = "WarrDescr"
		WarrDescr.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		WarrDescr.Size = New System.Drawing.Size(264, 72)
		WarrDescr.TabIndex = 5
		WarrDescr.Text = ""
		Label51.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label51.Location = New System.Drawing.Point(8, 184)
		Label51.Name = "Label51"
		Label51.Size = New System.Drawing.Size(80, 16)
		Label51.TabIndex = 188
		Label51.Text = "Description"
		TabPage5.Controls.Add(GroupBox3)
		TabPage5.Location = New System.Drawing.Point(4, 40)
		TabPage5.Name = "TabPage5"
		TabPage5.Size = New System.Drawing.Size(600, 324)
		TabPage5.TabIndex = 4
		TabPage5.Text = "Vehicle To Be Traded In"
		TabPage5.Visible = False
		GroupBox3.Controls.Add(GroupBox15)
		GroupBox3.Controls.Add(Label28)
		GroupBox3.Controls.Add(GSTPayable)
		GroupBox3.Controls.Add(Label12)
		GroupBox3.Controls.Add(GSTRegNo)
		GroupBox3.Controls.Add(Label7)
		GroupBox3.Controls.Add(GSTNonReg)
		GroupBox3.Controls.Add(tempLabel)
		GroupBox3.Controls.Add(tVIN)
		GroupBox3.Controls.Add(Label29)
		GroupBox3.Controls.Add(tColour)
		GroupBox3.Controls.Add(Label30)
		GroupBox3.Controls.Add(tModel)
		GroupBox3.Controls.Add(Label33)
		GroupBox3.Controls.Add(tMake)
		GroupBox3.Controls.Add(Label34)
		GroupBox3.Controls.Add(tYear)
		GroupBox3.Controls.Add(Label35)
		GroupBox3.Controls.Add(tTrimLevel)
		GroupBox3.Controls.Add(Label132)
		GroupBox3.Controls.Add(tOdometer)
		GroupBox3.Controls.Add(Label133)
		GroupBox3.Controls.Add(GroupBox16)
		GroupBox3.Controls.Add(Label134)
		GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		GroupBox3.Location = New System.Drawing.Point(16, 16)
		GroupBox3.Name = "GroupBox3"
		GroupBox3.Size = New System.Drawing.Size(560, 248)
		GroupBox3.TabIndex = 0
		GroupBox3.TabStop = False
		GroupBox3.Text = "Vehicle To Be Traded In"
		GroupBox15.Controls.Add(tKM)
		GroupBox15.Controls.Add(tMiles)
		GroupBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		GroupBox15.Location = New System.Drawing.Point(224, 112)
		GroupBox15.Name = "GroupBox15"
		GroupBox15.Size = New System.Drawing.Size(72, 48)
		GroupBox15.TabIndex = 7
		GroupBox15.TabStop = False
		tKM.Checked = True
		tKM.Location = New System.Drawing.Point(8, 8)
		tKM.Name = "tKM"
		tKM.Size = New System.Drawing.Size(48, 16)
		tKM.TabIndex = 0
		tKM.TabStop = True
		tKM.Text = "KM"
		tMiles.Location = New System.Drawing.Point(8, 24)
		tMiles.Name = "tMiles"
		tMiles.Size = New System.Drawing.Size(56, 16)
		tMiles.TabIndex = 1
		tMiles.Text = "Miles"
		Label28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label28.Location = New System.Drawing.Point(376, 192)
		Label28.Name = "Label28"
		Label28.Size = New System.Drawing.Size(16, 16)
		Label28.TabIndex = 207
		Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		GSTPayable.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		GSTPayable.Location = New System.Drawing.Point(408, 192)
		GSTPayable.MaxLength = 255
		GSTPayable.Name = "GSTPayable"
		GSTPayable.Size = New System.Drawing.Size(104, 20)
		GSTPayable.TabIndex = 11
		GSTPayable.Text = ""
		Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label12.Location = New System.Drawing.Point(384, 176)
		Label12.Name = "Label12"
		Label12.Size = New System.Drawing.Size(168, 16)
		Label12.TabIndex = 205
		Label12.Text = "GST/HST Payable On Trade In"
		GSTRegNo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		GSTRegNo.Location = New System.Drawing.Point(224, 192)
		GSTRegNo.MaxLength = 255
		GSTRegNo.Name = "GSTRegNo"
		GSTRegNo.Size = New System.Drawing.Size(152, 20)
		GSTRegNo.TabIndex = 10
		GSTRegNo.Text = ""
	End Sub
#End Region 
End Class
