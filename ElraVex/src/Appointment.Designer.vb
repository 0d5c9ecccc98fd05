Partial Class Appointment
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	Friend WithEvents MonthCalendar1 As System.Windows.Forms.MonthCalendar
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents eight As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents LabelDate As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents eight30 As System.Windows.Forms.TextBox
    Friend WithEvents nine As System.Windows.Forms.TextBox
    Friend WithEvents ten As System.Windows.Forms.TextBox
    Friend WithEvents ten30 As System.Windows.Forms.TextBox
    Friend WithEvents nine30 As System.Windows.Forms.TextBox
    Friend WithEvents twelve As System.Windows.Forms.TextBox
    Friend WithEvents eleven As System.Windows.Forms.TextBox
    Friend WithEvents eleven30 As System.Windows.Forms.TextBox
    Friend WithEvents twelve30 As System.Windows.Forms.TextBox
    Friend WithEvents one As System.Windows.Forms.TextBox
    Friend WithEvents two As System.Windows.Forms.TextBox
    Friend WithEvents four30 As System.Windows.Forms.TextBox
    Friend WithEvents eightpm As System.Windows.Forms.TextBox
    Friend WithEvents seven As System.Windows.Forms.TextBox
    Friend WithEvents five As System.Windows.Forms.TextBox
    Friend WithEvents four As System.Windows.Forms.TextBox
    Friend WithEvents three30 As System.Windows.Forms.TextBox
    Friend WithEvents seven30 As System.Windows.Forms.TextBox
    Friend WithEvents eight30pm As System.Windows.Forms.TextBox
    Friend WithEvents two30 As System.Windows.Forms.TextBox
    Friend WithEvents three As System.Windows.Forms.TextBox
    Friend WithEvents six30 As System.Windows.Forms.TextBox
    Friend WithEvents five30 As System.Windows.Forms.TextBox
    Friend WithEvents six As System.Windows.Forms.TextBox
    Friend WithEvents one30 As System.Windows.Forms.TextBox
    Friend WithEvents task1 As System.Windows.Forms.TextBox
    Friend WithEvents done1 As System.Windows.Forms.CheckBox
    Friend WithEvents task2 As System.Windows.Forms.TextBox
    Friend WithEvents done2 As System.Windows.Forms.CheckBox
    Friend WithEvents done3 As System.Windows.Forms.CheckBox
    Friend WithEvents task4 As System.Windows.Forms.TextBox
    Friend WithEvents done4 As System.Windows.Forms.CheckBox
    Friend WithEvents task5 As System.Windows.Forms.TextBox
    Friend WithEvents done5 As System.Windows.Forms.CheckBox
    Friend WithEvents task3 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents ButtonPrev As System.Windows.Forms.Button
    Friend WithEvents ButtonNext As System.Windows.Forms.Button
    Friend WithEvents ButtonReminder As System.Windows.Forms.Button
    Friend WithEvents Label31 As System.Windows.Forms.Label

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Appointment))
        Me.MonthCalendar1 = New System.Windows.Forms.MonthCalendar
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.eight = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.eight30 = New System.Windows.Forms.TextBox
        Me.nine = New System.Windows.Forms.TextBox
        Me.ten = New System.Windows.Forms.TextBox
        Me.ten30 = New System.Windows.Forms.TextBox
        Me.nine30 = New System.Windows.Forms.TextBox
        Me.twelve = New System.Windows.Forms.TextBox
        Me.eleven = New System.Windows.Forms.TextBox
        Me.eleven30 = New System.Windows.Forms.TextBox
        Me.twelve30 = New System.Windows.Forms.TextBox
        Me.one = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.two = New System.Windows.Forms.TextBox
        Me.one30 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.four30 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.eightpm = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.seven = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.five = New System.Windows.Forms.TextBox
        Me.four = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.three30 = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.seven30 = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.eight30pm = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.two30 = New System.Windows.Forms.TextBox
        Me.three = New System.Windows.Forms.TextBox
        Me.six30 = New System.Windows.Forms.TextBox
        Me.five30 = New System.Windows.Forms.TextBox
        Me.six = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.task1 = New System.Windows.Forms.TextBox
        Me.done1 = New System.Windows.Forms.CheckBox
        Me.task2 = New System.Windows.Forms.TextBox
        Me.done2 = New System.Windows.Forms.CheckBox
        Me.task3 = New System.Windows.Forms.TextBox
        Me.done3 = New System.Windows.Forms.CheckBox
        Me.task4 = New System.Windows.Forms.TextBox
        Me.done4 = New System.Windows.Forms.CheckBox
        Me.task5 = New System.Windows.Forms.TextBox
        Me.done5 = New System.Windows.Forms.CheckBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.LabelDate = New System.Windows.Forms.Label
        Me.ButtonClose = New System.Windows.Forms.Button
        Me.ButtonPrev = New System.Windows.Forms.Button
        Me.ButtonNext = New System.Windows.Forms.Button
        Me.ButtonReminder = New System.Windows.Forms.Button
        Me.Label31 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MonthCalendar1
        '
        Me.MonthCalendar1.CalendarDimensions = New System.Drawing.Size(1, 2)
        Me.MonthCalendar1.Location = New System.Drawing.Point(0, 40)
        Me.MonthCalendar1.MaxSelectionCount = 1
        Me.MonthCalendar1.Name = "MonthCalendar1"
        Me.MonthCalendar1.ShowTodayCircle = False
        Me.MonthCalendar1.TabIndex = 2
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.eight)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.eight30)
        Me.GroupBox1.Controls.Add(Me.nine)
        Me.GroupBox1.Controls.Add(Me.ten)
        Me.GroupBox1.Controls.Add(Me.ten30)
        Me.GroupBox1.Controls.Add(Me.nine30)
        Me.GroupBox1.Controls.Add(Me.twelve)
        Me.GroupBox1.Controls.Add(Me.eleven)
        Me.GroupBox1.Controls.Add(Me.eleven30)
        Me.GroupBox1.Controls.Add(Me.twelve30)
        Me.GroupBox1.Controls.Add(Me.one)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.two)
        Me.GroupBox1.Controls.Add(Me.one30)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.four30)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.eightpm)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.seven)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.five)
        Me.GroupBox1.Controls.Add(Me.four)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.three30)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.seven30)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.eight30pm)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.two30)
        Me.GroupBox1.Controls.Add(Me.three)
        Me.GroupBox1.Controls.Add(Me.six30)
        Me.GroupBox1.Controls.Add(Me.five30)
        Me.GroupBox1.Controls.Add(Me.six)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Location = New System.Drawing.Point(184, 40)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(728, 304)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Appointments"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(9, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "am"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(1, 185)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(24, 16)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "pm"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'eight
        '
        Me.eight.AutoSize = False
        Me.eight.BackColor = System.Drawing.SystemColors.Window
        Me.eight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.eight.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eight.Location = New System.Drawing.Point(56, 24)
        Me.eight.Name = "eight"
        Me.eight.Size = New System.Drawing.Size(304, 24)
        Me.eight.TabIndex = 0
        Me.eight.Text = ""
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "8.00"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'eight30
        '
        Me.eight30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.eight30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eight30.Location = New System.Drawing.Point(56, 47)
        Me.eight30.Name = "eight30"
        Me.eight30.Size = New System.Drawing.Size(304, 22)
        Me.eight30.TabIndex = 1
        Me.eight30.Text = ""
        '
        'nine
        '
        Me.nine.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nine.Location = New System.Drawing.Point(56, 68)
        Me.nine.Name = "nine"
        Me.nine.Size = New System.Drawing.Size(304, 22)
        Me.nine.TabIndex = 2
        Me.nine.Text = ""
        '
        'ten
        '
        Me.ten.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ten.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ten.Location = New System.Drawing.Point(56, 110)
        Me.ten.Name = "ten"
        Me.ten.Size = New System.Drawing.Size(304, 22)
        Me.ten.TabIndex = 4
        Me.ten.Text = ""
        '
        'ten30
        '
        Me.ten30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ten30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ten30.Location = New System.Drawing.Point(56, 131)
        Me.ten30.Name = "ten30"
        Me.ten30.Size = New System.Drawing.Size(304, 22)
        Me.ten30.TabIndex = 5
        Me.ten30.Text = ""
        '
        'nine30
        '
        Me.nine30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nine30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nine30.Location = New System.Drawing.Point(56, 89)
        Me.nine30.Name = "nine30"
        Me.nine30.Size = New System.Drawing.Size(304, 22)
        Me.nine30.TabIndex = 3
        Me.nine30.Text = ""
        '
        'twelve
        '
        Me.twelve.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.twelve.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.twelve.Location = New System.Drawing.Point(56, 194)
        Me.twelve.Name = "twelve"
        Me.twelve.Size = New System.Drawing.Size(304, 22)
        Me.twelve.TabIndex = 8
        Me.twelve.Text = ""
        '
        'eleven
        '
        Me.eleven.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.eleven.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eleven.Location = New System.Drawing.Point(56, 152)
        Me.eleven.Name = "eleven"
        Me.eleven.Size = New System.Drawing.Size(304, 22)
        Me.eleven.TabIndex = 6
        Me.eleven.Text = ""
        '
        'eleven30
        '
        Me.eleven30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.eleven30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eleven30.Location = New System.Drawing.Point(56, 173)
        Me.eleven30.Name = "eleven30"
        Me.eleven30.Size = New System.Drawing.Size(304, 22)
        Me.eleven30.TabIndex = 7
        Me.eleven30.Text = ""
        '
        'twelve30
        '
        Me.twelve30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.twelve30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.twelve30.Location = New System.Drawing.Point(56, 215)
        Me.twelve30.Name = "twelve30"
        Me.twelve30.Size = New System.Drawing.Size(304, 22)
        Me.twelve30.TabIndex = 9
        Me.twelve30.Text = ""
        '
        'one
        '
        Me.one.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.one.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.one.Location = New System.Drawing.Point(56, 236)
        Me.one.Name = "one"
        Me.one.Size = New System.Drawing.Size(304, 22)
        Me.one.TabIndex = 10
        Me.one.Text = ""
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 16)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "8.30"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 70)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 16)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "9.00"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 91)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 16)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "9.30"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(16, 113)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 16)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "10.00"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 134)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 16)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "10.30"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 155)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 16)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "11.00"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 175)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 16)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "11.30"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 197)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 16)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "12.00"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 218)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(48, 16)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "12.30"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(16, 239)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 16)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "1.00"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(16, 281)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 16)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "2.00"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(8, 258)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(48, 16)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "1.30"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'two
        '
        Me.two.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.two.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.two.Location = New System.Drawing.Point(56, 276)
        Me.two.Name = "two"
        Me.two.Size = New System.Drawing.Size(304, 22)
        Me.two.TabIndex = 12
        Me.two.Text = ""
        '
        'one30
        '
        Me.one30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.one30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.one30.Location = New System.Drawing.Point(56, 257)
        Me.one30.Name = "one30"
        Me.one30.Size = New System.Drawing.Size(304, 22)
        Me.one30.TabIndex = 11
        Me.one30.Text = ""
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(368, 47)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(40, 16)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "3.00"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'four30
        '
        Me.four30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.four30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.four30.Location = New System.Drawing.Point(408, 108)
        Me.four30.Name = "four30"
        Me.four30.Size = New System.Drawing.Size(304, 22)
        Me.four30.TabIndex = 17
        Me.four30.Text = ""
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(360, 258)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(48, 16)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "8.00"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(368, 90)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(40, 16)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "4.00"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'eightpm
        '
        Me.eightpm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.eightpm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eightpm.Location = New System.Drawing.Point(408, 255)
        Me.eightpm.Name = "eightpm"
        Me.eightpm.Size = New System.Drawing.Size(304, 22)
        Me.eightpm.TabIndex = 24
        Me.eightpm.Text = ""
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(368, 25)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(40, 16)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "2.30"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(360, 153)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(48, 16)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "5.30"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'seven
        '
        Me.seven.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.seven.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.seven.Location = New System.Drawing.Point(408, 213)
        Me.seven.Name = "seven"
        Me.seven.Size = New System.Drawing.Size(304, 22)
        Me.seven.TabIndex = 22
        Me.seven.Text = ""
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(368, 111)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(40, 16)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "4.30"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'five
        '
        Me.five.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.five.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.five.Location = New System.Drawing.Point(408, 129)
        Me.five.Name = "five"
        Me.five.Size = New System.Drawing.Size(304, 22)
        Me.five.TabIndex = 18
        Me.five.Text = ""
        '
        'four
        '
        Me.four.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.four.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.four.Location = New System.Drawing.Point(408, 87)
        Me.four.Name = "four"
        Me.four.Size = New System.Drawing.Size(304, 22)
        Me.four.TabIndex = 16
        Me.four.Text = ""
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(368, 279)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(40, 16)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "8.30"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(360, 216)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(48, 16)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "7.00"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'three30
        '
        Me.three30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.three30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.three30.Location = New System.Drawing.Point(408, 66)
        Me.three30.Name = "three30"
        Me.three30.Size = New System.Drawing.Size(304, 22)
        Me.three30.TabIndex = 15
        Me.three30.Text = ""
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(368, 68)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(40, 16)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "3.30"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(360, 174)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(48, 16)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "6.00"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(360, 195)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(48, 16)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "6.30"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'seven30
        '
        Me.seven30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.seven30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.seven30.Location = New System.Drawing.Point(408, 234)
        Me.seven30.Name = "seven30"
        Me.seven30.Size = New System.Drawing.Size(304, 22)
        Me.seven30.TabIndex = 23
        Me.seven30.Text = ""
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(368, 238)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(40, 16)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "7.30"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'eight30pm
        '
        Me.eight30pm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.eight30pm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eight30pm.Location = New System.Drawing.Point(408, 276)
        Me.eight30pm.Name = "eight30pm"
        Me.eight30pm.Size = New System.Drawing.Size(304, 22)
        Me.eight30pm.TabIndex = 25
        Me.eight30pm.Text = ""
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(360, 132)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(48, 16)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "5.00"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'two30
        '
        Me.two30.AutoSize = False
        Me.two30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.two30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.two30.Location = New System.Drawing.Point(408, 22)
        Me.two30.Name = "two30"
        Me.two30.Size = New System.Drawing.Size(304, 24)
        Me.two30.TabIndex = 13
        Me.two30.Text = ""
        '
        'three
        '
        Me.three.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.three.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.three.Location = New System.Drawing.Point(408, 45)
        Me.three.Name = "three"
        Me.three.Size = New System.Drawing.Size(304, 22)
        Me.three.TabIndex = 14
        Me.three.Text = ""
        '
        'six30
        '
        Me.six30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.six30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.six30.Location = New System.Drawing.Point(408, 192)
        Me.six30.Name = "six30"
        Me.six30.Size = New System.Drawing.Size(304, 22)
        Me.six30.TabIndex = 21
        Me.six30.Text = ""
        '
        'five30
        '
        Me.five30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.five30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.five30.Location = New System.Drawing.Point(408, 150)
        Me.five30.Name = "five30"
        Me.five30.Size = New System.Drawing.Size(304, 22)
        Me.five30.TabIndex = 19
        Me.five30.Text = ""
        '
        'six
        '
        Me.six.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.six.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.six.Location = New System.Drawing.Point(408, 171)
        Me.six.Name = "six"
        Me.six.Size = New System.Drawing.Size(304, 22)
        Me.six.TabIndex = 20
        Me.six.Text = ""
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(368, 10)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(24, 16)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "pm"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.task1)
        Me.GroupBox2.Controls.Add(Me.done1)
        Me.GroupBox2.Controls.Add(Me.task2)
        Me.GroupBox2.Controls.Add(Me.done2)
        Me.GroupBox2.Controls.Add(Me.task3)
        Me.GroupBox2.Controls.Add(Me.done3)
        Me.GroupBox2.Controls.Add(Me.task4)
        Me.GroupBox2.Controls.Add(Me.done4)
        Me.GroupBox2.Controls.Add(Me.task5)
        Me.GroupBox2.Controls.Add(Me.done5)
        Me.GroupBox2.Location = New System.Drawing.Point(184, 352)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(728, 160)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Tasks/To Do List"
        '
        'task1
        '
        Me.task1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.task1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.task1.Location = New System.Drawing.Point(40, 32)
        Me.task1.Name = "task1"
        Me.task1.Size = New System.Drawing.Size(672, 21)
        Me.task1.TabIndex = 0
        Me.task1.Text = ""
        '
        'done1
        '
        Me.done1.Location = New System.Drawing.Point(19, 30)
        Me.done1.Name = "done1"
        Me.done1.Size = New System.Drawing.Size(16, 24)
        Me.done1.TabIndex = 5
        '
        'task2
        '
        Me.task2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.task2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.task2.Location = New System.Drawing.Point(40, 56)
        Me.task2.Name = "task2"
        Me.task2.Size = New System.Drawing.Size(672, 21)
        Me.task2.TabIndex = 1
        Me.task2.Text = ""
        '
        'done2
        '
        Me.done2.Location = New System.Drawing.Point(19, 54)
        Me.done2.Name = "done2"
        Me.done2.Size = New System.Drawing.Size(16, 24)
        Me.done2.TabIndex = 6
        '
        'task3
        '
        Me.task3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.task3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.task3.Location = New System.Drawing.Point(40, 80)
        Me.task3.Name = "task3"
        Me.task3.Size = New System.Drawing.Size(672, 21)
        Me.task3.TabIndex = 2
        Me.task3.Text = ""
        '
        'done3
        '
        Me.done3.Location = New System.Drawing.Point(19, 78)
        Me.done3.Name = "done3"
        Me.done3.Size = New System.Drawing.Size(16, 24)
        Me.done3.TabIndex = 7
        '
        'task4
        '
        Me.task4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.task4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.task4.Location = New System.Drawing.Point(40, 104)
        Me.task4.Name = "task4"
        Me.task4.Size = New System.Drawing.Size(672, 21)
        Me.task4.TabIndex = 3
        Me.task4.Text = ""
        '
        'done4
        '
        Me.done4.Location = New System.Drawing.Point(19, 102)
        Me.done4.Name = "done4"
        Me.done4.Size = New System.Drawing.Size(16, 24)
        Me.done4.TabIndex = 8
        '
        'task5
        '
        Me.task5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.task5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.task5.Location = New System.Drawing.Point(40, 128)
        Me.task5.Name = "task5"
        Me.task5.Size = New System.Drawing.Size(672, 21)
        Me.task5.TabIndex = 4
        Me.task5.Text = ""
        '
        'done5
        '
        Me.done5.Location = New System.Drawing.Point(19, 128)
        Me.done5.Name = "done5"
        Me.done5.Size = New System.Drawing.Size(16, 24)
        Me.done5.TabIndex = 9
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.SystemColors.Info
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label29.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.InfoText
        Me.Label29.Location = New System.Drawing.Point(0, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(176, 40)
        Me.Label29.TabIndex = 3
        Me.Label29.Text = "Calendar"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelDate
        '
        Me.LabelDate.BackColor = System.Drawing.SystemColors.Info
        Me.LabelDate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDate.ForeColor = System.Drawing.SystemColors.InfoText
        Me.LabelDate.Location = New System.Drawing.Point(168, 0)
        Me.LabelDate.Name = "LabelDate"
        Me.LabelDate.Size = New System.Drawing.Size(752, 40)
        Me.LabelDate.TabIndex = 3
        Me.LabelDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonClose
        '
        Me.ButtonClose.Image = CType(resources.GetObject("ButtonClose.Image"), System.Drawing.Image)
        Me.ButtonClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonClose.Location = New System.Drawing.Point(8, 456)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(160, 24)
        Me.ButtonClose.TabIndex = 5
        Me.ButtonClose.Text = "&Close"
        '
        'ButtonPrev
        '
        Me.ButtonPrev.Image = CType(resources.GetObject("ButtonPrev.Image"), System.Drawing.Image)
        Me.ButtonPrev.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonPrev.Location = New System.Drawing.Point(8, 344)
        Me.ButtonPrev.Name = "ButtonPrev"
        Me.ButtonPrev.Size = New System.Drawing.Size(80, 24)
        Me.ButtonPrev.TabIndex = 3
        Me.ButtonPrev.Text = "Prev. Day"
        Me.ButtonPrev.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ButtonNext
        '
        Me.ButtonNext.Image = CType(resources.GetObject("ButtonNext.Image"), System.Drawing.Image)
        Me.ButtonNext.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonNext.Location = New System.Drawing.Point(88, 344)
        Me.ButtonNext.Name = "ButtonNext"
        Me.ButtonNext.Size = New System.Drawing.Size(80, 24)
        Me.ButtonNext.TabIndex = 4
        Me.ButtonNext.Text = "Next Day"
        Me.ButtonNext.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonReminder
        '
        Me.ButtonReminder.Image = CType(resources.GetObject("ButtonReminder.Image"), System.Drawing.Image)
        Me.ButtonReminder.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonReminder.Location = New System.Drawing.Point(8, 416)
        Me.ButtonReminder.Name = "ButtonReminder"
        Me.ButtonReminder.Size = New System.Drawing.Size(160, 24)
        Me.ButtonReminder.TabIndex = 5
        Me.ButtonReminder.Text = "&Set Reminder"
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.SystemColors.Info
        Me.Label31.ForeColor = System.Drawing.SystemColors.InfoText
        Me.Label31.Location = New System.Drawing.Point(6, 26)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(88, 16)
        Me.Label31.TabIndex = 6
        Me.Label31.Text = "Click on a Date"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Appointment
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(920, 518)
        Me.Controls.Add(Me.MonthCalendar1)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.ButtonPrev)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.LabelDate)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ButtonNext)
        Me.Controls.Add(Me.ButtonReminder)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Appointment"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ElraVex - Appointments & To Do Lists"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
