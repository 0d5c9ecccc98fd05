Partial Class ServiceAndParts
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

    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuFile As System.Windows.Forms.MenuItem
    Friend WithEvents MenuExit As System.Windows.Forms.MenuItem
    Friend WithEvents MenuTools As System.Windows.Forms.MenuItem
    Friend WithEvents ButtonInventory As System.Windows.Forms.Button
    Friend WithEvents ButtonVendors As System.Windows.Forms.Button
    Friend WithEvents ButtonPurchase As System.Windows.Forms.Button
    Friend WithEvents ButtonReceive As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuInventory As System.Windows.Forms.MenuItem
    Friend WithEvents MenuVendors As System.Windows.Forms.MenuItem
    Friend WithEvents MenuCalculator As System.Windows.Forms.MenuItem
    Friend WithEvents MenuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents MenuHelpTopics As System.Windows.Forms.MenuItem
    Friend WithEvents MenuPO As System.Windows.Forms.MenuItem
    Friend WithEvents MenuReceive As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ButtonNewWO As System.Windows.Forms.Button
    Friend WithEvents ButtonOpenWO As System.Windows.Forms.Button
    Friend WithEvents MenuNewWO As System.Windows.Forms.MenuItem
    Friend WithEvents MenuOpenWO As System.Windows.Forms.MenuItem

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ServiceAndParts))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuFile = New System.Windows.Forms.MenuItem
        Me.MenuInventory = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuPO = New System.Windows.Forms.MenuItem
        Me.MenuReceive = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuVendors = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuExit = New System.Windows.Forms.MenuItem
        Me.MenuTools = New System.Windows.Forms.MenuItem
        Me.MenuCalculator = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuHelp = New System.Windows.Forms.MenuItem
        Me.MenuHelpTopics = New System.Windows.Forms.MenuItem
        Me.ButtonInventory = New System.Windows.Forms.Button
        Me.ButtonVendors = New System.Windows.Forms.Button
        Me.ButtonPurchase = New System.Windows.Forms.Button
        Me.ButtonReceive = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        Me.Button1 = New System.Windows.Forms.Button
        Me.ButtonNewWO = New System.Windows.Forms.Button
        Me.ButtonOpenWO = New System.Windows.Forms.Button
        Me.MenuNewWO = New System.Windows.Forms.MenuItem
        Me.MenuOpenWO = New System.Windows.Forms.MenuItem
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuFile, Me.MenuTools, Me.MenuHelp})
        '
        'MenuFile
        '
        Me.MenuFile.Index = 0
        Me.MenuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuInventory, Me.MenuItem4, Me.MenuPO, Me.MenuReceive, Me.MenuItem3, Me.MenuVendors, Me.MenuNewWO, Me.MenuOpenWO, Me.MenuItem1, Me.MenuExit})
        Me.MenuFile.Text = "&File"
        '
        'MenuInventory
        '
        Me.MenuInventory.Index = 0
        Me.MenuInventory.Text = "&Inventory"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 1
        Me.MenuItem4.Text = "-"
        '
        'MenuPO
        '
        Me.MenuPO.Index = 2
        Me.MenuPO.Text = "Purchase &Orders"
        '
        'MenuReceive
        '
        Me.MenuReceive.Index = 3
        Me.MenuReceive.Text = "&Receive Orders"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 4
        Me.MenuItem3.Text = "-"
        '
        'MenuVendors
        '
        Me.MenuVendors.Index = 5
        Me.MenuVendors.Text = "Add/Update &Vendors"
        '
        'MenuNewWO
        '
        Me.MenuNewWO.Index = 6
        Me.MenuNewWO.Text = "&New Work Order"
        '
        'MenuOpenWO
        '
        Me.MenuOpenWO.Index = 7
        Me.MenuOpenWO.Text = "Open &Work Order"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 8
        Me.MenuItem1.Text = "-"
        '
        'MenuExit
        '
        Me.MenuExit.Index = 9
        Me.MenuExit.Text = "E&xit"
        '
        'MenuTools
        '
        Me.MenuTools.Index = 1
        Me.MenuTools.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuCalculator, Me.MenuItem6})
        Me.MenuTools.Text = "&Tools"
        '
        'MenuCalculator
        '
        Me.MenuCalculator.Index = 0
        Me.MenuCalculator.Text = "&Calculator"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 1
        Me.MenuItem6.Text = "&Options"
        '
        'MenuHelp
        '
        Me.MenuHelp.Index = 2
        Me.MenuHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuHelpTopics})
        Me.MenuHelp.Text = "&Help"
        '
        'MenuHelpTopics
        '
        Me.MenuHelpTopics.Index = 0
        Me.MenuHelpTopics.Text = "Help &Topics"
        '
        'ButtonInventory
        '
        Me.ButtonInventory.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonInventory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonInventory.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInventory.Image = CType(resources.GetObject("ButtonInventory.Image"), System.Drawing.Image)
        Me.ButtonInventory.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonInventory.Location = New System.Drawing.Point(8, 3)
        Me.ButtonInventory.Name = "ButtonInventory"
        Me.ButtonInventory.Size = New System.Drawing.Size(112, 48)
        Me.ButtonInventory.TabIndex = 0
        Me.ButtonInventory.Text = "Parts &Inventory"
        Me.ButtonInventory.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonVendors
        '
        Me.ButtonVendors.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonVendors.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonVendors.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonVendors.Image = CType(resources.GetObject("ButtonVendors.Image"), System.Drawing.Image)
        Me.ButtonVendors.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonVendors.Location = New System.Drawing.Point(342, 3)
        Me.ButtonVendors.Name = "ButtonVendors"
        Me.ButtonVendors.Size = New System.Drawing.Size(98, 48)
        Me.ButtonVendors.TabIndex = 3
        Me.ButtonVendors.Text = "&Vendors"
        Me.ButtonVendors.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonPurchase
        '
        Me.ButtonPurchase.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonPurchase.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPurchase.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPurchase.Image = CType(resources.GetObject("ButtonPurchase.Image"), System.Drawing.Image)
        Me.ButtonPurchase.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonPurchase.Location = New System.Drawing.Point(119, 3)
        Me.ButtonPurchase.Name = "ButtonPurchase"
        Me.ButtonPurchase.Size = New System.Drawing.Size(121, 48)
        Me.ButtonPurchase.TabIndex = 1
        Me.ButtonPurchase.Text = "&Purchase Orders"
        Me.ButtonPurchase.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonReceive
        '
        Me.ButtonReceive.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonReceive.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonReceive.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonReceive.Image = CType(resources.GetObject("ButtonReceive.Image"), System.Drawing.Image)
        Me.ButtonReceive.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonReceive.Location = New System.Drawing.Point(239, 3)
        Me.ButtonReceive.Name = "ButtonReceive"
        Me.ButtonReceive.Size = New System.Drawing.Size(104, 48)
        Me.ButtonReceive.TabIndex = 2
        Me.ButtonReceive.Text = "&Receive Order"
        Me.ButtonReceive.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.PictureBox1.Location = New System.Drawing.Point(-8, 56)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(880, 472)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'StatusBar1
        '
        Me.StatusBar1.Location = New System.Drawing.Point(0, 526)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.ShowPanels = True
        Me.StatusBar1.Size = New System.Drawing.Size(872, 24)
        Me.StatusBar1.TabIndex = 3
        Me.StatusBar1.Text = "StatusBar1"
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.Location = New System.Drawing.Point(663, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 48)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "E&xit"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonNewWO
        '
        Me.ButtonNewWO.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonNewWO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonNewWO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonNewWO.Location = New System.Drawing.Point(439, 3)
        Me.ButtonNewWO.Name = "ButtonNewWO"
        Me.ButtonNewWO.Size = New System.Drawing.Size(112, 48)
        Me.ButtonNewWO.TabIndex = 4
        Me.ButtonNewWO.Text = "&New Work Order"
        Me.ButtonNewWO.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonOpenWO
        '
        Me.ButtonOpenWO.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonOpenWO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonOpenWO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOpenWO.Location = New System.Drawing.Point(551, 3)
        Me.ButtonOpenWO.Name = "ButtonOpenWO"
        Me.ButtonOpenWO.Size = New System.Drawing.Size(113, 48)
        Me.ButtonOpenWO.TabIndex = 5
        Me.ButtonOpenWO.Text = "Open &Work Order"
        Me.ButtonOpenWO.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'MainForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(872, 550)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ButtonNewWO)
        Me.Controls.Add(Me.ButtonOpenWO)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.ButtonVendors)
        Me.Controls.Add(Me.ButtonInventory)
        Me.Controls.Add(Me.ButtonPurchase)
        Me.Controls.Add(Me.ButtonReceive)
        Me.Controls.Add(Me.PictureBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.Name = "MainForm"
        Me.ShowInTaskbar = False
        Me.Text = "Digital Parts Plus"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub

End Class
