Partial Public Class AddAuto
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

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents License As System.Windows.Forms.TextBox
    Friend WithEvents Year As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Model As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Odometer As System.Windows.Forms.TextBox
    Friend WithEvents Vin As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Notes As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LastOil As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LastService As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents OilDue As System.Windows.Forms.TextBox
    Friend WithEvents ServiceDue As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Colour As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Make As System.Windows.Forms.ComboBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(AddAuto))
        Me.Label1 = New System.Windows.Forms.Label
        Me.License = New System.Windows.Forms.TextBox
        Me.Year = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Model = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Odometer = New System.Windows.Forms.TextBox
        Me.Vin = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Notes = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.Label9 = New System.Windows.Forms.Label
        Me.LastOil = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker
        Me.Label11 = New System.Windows.Forms.Label
        Me.LastService = New System.Windows.Forms.TextBox
        Me.ButtonSave = New System.Windows.Forms.Button
        Me.ButtonCancel = New System.Windows.Forms.Button
        Me.OilDue = New System.Windows.Forms.TextBox
        Me.ServiceDue = New System.Windows.Forms.TextBox
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker4 = New System.Windows.Forms.DateTimePicker
        Me.Colour = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Make = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "License Plate"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'License
        '
        Me.License.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.License.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.License.Location = New System.Drawing.Point(112, 24)
        Me.License.Name = "License"
        Me.License.Size = New System.Drawing.Size(160, 21)
        Me.License.TabIndex = 0
        Me.License.Text = ""
        '
        'Year
        '
        Me.Year.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Year.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Year.Location = New System.Drawing.Point(112, 48)
        Me.Year.Name = "Year"
        Me.Year.Size = New System.Drawing.Size(160, 21)
        Me.Year.TabIndex = 1
        Me.Year.Text = ""
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(48, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Year"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(48, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 16)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Make"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Model
        '
        Me.Model.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Model.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Model.Location = New System.Drawing.Point(112, 96)
        Me.Model.Name = "Model"
        Me.Model.Size = New System.Drawing.Size(160, 21)
        Me.Model.TabIndex = 3
        Me.Model.Text = ""
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(48, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 16)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Model"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(40, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 16)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Odometer"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Odometer
        '
        Me.Odometer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Odometer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Odometer.Location = New System.Drawing.Point(112, 144)
        Me.Odometer.Name = "Odometer"
        Me.Odometer.Size = New System.Drawing.Size(160, 21)
        Me.Odometer.TabIndex = 5
        Me.Odometer.Text = ""
        '
        'Vin
        '
        Me.Vin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Vin.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vin.Location = New System.Drawing.Point(112, 168)
        Me.Vin.Name = "Vin"
        Me.Vin.Size = New System.Drawing.Size(384, 21)
        Me.Vin.TabIndex = 6
        Me.Vin.Text = ""
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(24, 168)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 16)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "VIN Number"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Notes
        '
        Me.Notes.AcceptsReturn = True
        Me.Notes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Notes.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Notes.Location = New System.Drawing.Point(104, 272)
        Me.Notes.Multiline = True
        Me.Notes.Name = "Notes"
        Me.Notes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Notes.Size = New System.Drawing.Size(408, 72)
        Me.Notes.TabIndex = 15
        Me.Notes.Text = ""
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(48, 272)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 16)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Notes"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 200)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 16)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Oil Change Due"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.CustomFormat = "MMM dd, yyyy"
        Me.DateTimePicker1.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.DateTimePicker1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(250, 200)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(24, 21)
        Me.DateTimePicker1.TabIndex = 8
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(280, 200)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 16)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Last Oil Change"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LastOil
        '
        Me.LastOil.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LastOil.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LastOil.Location = New System.Drawing.Point(375, 200)
        Me.LastOil.Name = "LastOil"
        Me.LastOil.Size = New System.Drawing.Size(104, 21)
        Me.LastOil.TabIndex = 9
        Me.LastOil.Text = ""
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(24, 232)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 16)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Service Due"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker2.CustomFormat = "MMM dd, yyyy"
        Me.DateTimePicker2.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.DateTimePicker2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker2.Location = New System.Drawing.Point(251, 232)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(24, 21)
        Me.DateTimePicker2.TabIndex = 12
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(288, 232)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(88, 16)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Last Service"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LastService
        '
        Me.LastService.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LastService.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LastService.Location = New System.Drawing.Point(376, 232)
        Me.LastService.Name = "LastService"
        Me.LastService.Size = New System.Drawing.Size(104, 21)
        Me.LastService.TabIndex = 13
        Me.LastService.Text = ""
        '
        'ButtonSave
        '
        Me.ButtonSave.Location = New System.Drawing.Point(400, 24)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(96, 24)
        Me.ButtonSave.TabIndex = 16
        Me.ButtonSave.Text = "&Save"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(400, 56)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(96, 24)
        Me.ButtonCancel.TabIndex = 17
        Me.ButtonCancel.Text = "&Close"
        '
        'OilDue
        '
        Me.OilDue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OilDue.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OilDue.Location = New System.Drawing.Point(112, 200)
        Me.OilDue.Name = "OilDue"
        Me.OilDue.Size = New System.Drawing.Size(144, 21)
        Me.OilDue.TabIndex = 7
        Me.OilDue.Text = ""
        '
        'ServiceDue
        '
        Me.ServiceDue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ServiceDue.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ServiceDue.Location = New System.Drawing.Point(112, 232)
        Me.ServiceDue.Name = "ServiceDue"
        Me.ServiceDue.Size = New System.Drawing.Size(144, 21)
        Me.ServiceDue.TabIndex = 11
        Me.ServiceDue.Text = ""
        '
        'DateTimePicker3
        '
        Me.DateTimePicker3.Location = New System.Drawing.Point(474, 200)
        Me.DateTimePicker3.Name = "DateTimePicker3"
        Me.DateTimePicker3.Size = New System.Drawing.Size(24, 20)
        Me.DateTimePicker3.TabIndex = 10
        '
        'DateTimePicker4
        '
        Me.DateTimePicker4.Location = New System.Drawing.Point(475, 232)
        Me.DateTimePicker4.Name = "DateTimePicker4"
        Me.DateTimePicker4.Size = New System.Drawing.Size(24, 20)
        Me.DateTimePicker4.TabIndex = 14
        '
        'Colour
        '
        Me.Colour.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Colour.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Colour.Location = New System.Drawing.Point(112, 120)
        Me.Colour.Name = "Colour"
        Me.Colour.Size = New System.Drawing.Size(160, 21)
        Me.Colour.TabIndex = 4
        Me.Colour.Text = ""
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(48, 120)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(56, 16)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Colour"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Make
        '
        Me.Make.Items.AddRange(New Object() {"Acura", "Alfa Romeo", "Am General", "AMC", "American Motors", "Amphicar", "Arrow", "Aston Marin", "Asuna", "Auburn", "Audi", "Austin", "Austin Healy", "Avanti", "Beaumont", "Bentley", "BMW", "Borgward", "Bricklin", "Bugatti", "Buick", "Cadillac", "Campagna", "Checker", "Chevrolet", "Chrysler", "Citroen", "Colt", "Dacia", "Daewoo", "Daihatsu", "Daimler", "Datsun", "Delorean", "Desoto", "Detomaso", "Dkw", "Dodge", "Ducati", "Eagle", "Edsel", "Envoy", "Fargo", "Ferrari", "Fait", "Ford", "Ford Truck", "Geo", "Ghia", "GMC", "Harley Davidson", "Hillman", "Hino", "Honda", "Hudson", "Humber", "Hummer", "Hyundai", "Imperial", "Infiniti", "Innocenti", "International", "Isetta", "Iso", "Isuzu", "Jaguar", "Jeep", "Jensen", "Kaiser-Frazer", "Kawasaki", "Kenworth", "Kia", "Lada", "Lamborghini", "Lancia", "Land Rover", "Lexus", "Lincoln", "Lotus", "Mack", "Manic", "Maserati", "Mazda", "Mercedes", "Mercury", "Merkur", "Meteor", "MG", "Mini", "Mitsubishi", "Monarch", "Morgan", "Morris", "Nash", "Nissan", "NSU", "Oldsmobile", "Opel", "Optima", "Packard", "Panoz", "Peterbilt", "Peugeot", "Pinnfarina", "Plymouth", "Pontiac", "Porsche", "Puma", "Renault", "Riley", "Rolls-Royce", "Rover", "Saab", "Saturn", "Seat", "Simca", "Skoda", "Sterling", "Studebaker", "Subaru", "Sunbeam", "Suzuki", "Toyota", "Triumph", "TVR", "Vanguard", "Vauxhall", "Volkswagen", "Volvo", "Western Star", "Wilys", "Wolseley", "Yamaha", "Yugo", "Other"})
        Me.Make.Location = New System.Drawing.Point(112, 72)
        Me.Make.Name = "Make"
        Me.Make.Size = New System.Drawing.Size(160, 21)
        Me.Make.TabIndex = 2
        '
        'AddAuto
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(528, 366)
        Me.Controls.Add(Me.Make)
        Me.Controls.Add(Me.ServiceDue)
        Me.Controls.Add(Me.OilDue)
        Me.Controls.Add(Me.LastOil)
        Me.Controls.Add(Me.DateTimePicker3)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.License)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Year)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Model)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Odometer)
        Me.Controls.Add(Me.Vin)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Notes)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.DateTimePicker2)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.LastService)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.DateTimePicker4)
        Me.Controls.Add(Me.Colour)
        Me.Controls.Add(Me.Label12)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AddAuto"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add Auto Record"
        Me.ResumeLayout(False)

    End Sub

End Class
