Partial Class EMail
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxFrom As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxTo As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCc As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSub As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMessage As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSend As System.Windows.Forms.Button
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuFile As System.Windows.Forms.MenuItem
    Friend WithEvents MenuEdit As System.Windows.Forms.MenuItem
    Friend WithEvents MenuInsert As System.Windows.Forms.MenuItem
    Friend WithEvents MenuTools As System.Windows.Forms.MenuItem
    Friend WithEvents MenuSend As System.Windows.Forms.MenuItem
    Friend WithEvents MenuClose As System.Windows.Forms.MenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxSMTP As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxDisplayName As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents RadioButtonOL As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonDefault As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBoxHTML As System.Windows.Forms.CheckBox
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents MenuCopy As System.Windows.Forms.MenuItem
    Friend WithEvents MenuPaste As System.Windows.Forms.MenuItem
    Friend WithEvents MenuCut As System.Windows.Forms.MenuItem
    Friend WithEvents TextBoxAttach As System.Windows.Forms.TextBox
    Friend WithEvents ButtonAttach As System.Windows.Forms.Button
    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton5 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton6 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton7 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton8 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton9 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton10 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents MenuAttachment As System.Windows.Forms.MenuItem
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RadioButtonTo As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCc As System.Windows.Forms.RadioButton
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
      Me.components = New System.ComponentModel.Container
      Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(EMail))
      Me.Label1 = New System.Windows.Forms.Label
      Me.TextBoxFrom = New System.Windows.Forms.TextBox
      Me.Label2 = New System.Windows.Forms.Label
      Me.TextBoxTo = New System.Windows.Forms.TextBox
      Me.Label3 = New System.Windows.Forms.Label
      Me.TextBoxCc = New System.Windows.Forms.TextBox
      Me.Label4 = New System.Windows.Forms.Label
      Me.TextBoxSub = New System.Windows.Forms.TextBox
      Me.TextBoxMessage = New System.Windows.Forms.TextBox
      Me.ButtonSend = New System.Windows.Forms.Button
      Me.ButtonClose = New System.Windows.Forms.Button
      Me.MainMenu1 = New System.Windows.Forms.MainMenu
      Me.MenuFile = New System.Windows.Forms.MenuItem
      Me.MenuSend = New System.Windows.Forms.MenuItem
      Me.MenuClose = New System.Windows.Forms.MenuItem
      Me.MenuEdit = New System.Windows.Forms.MenuItem
      Me.MenuCut = New System.Windows.Forms.MenuItem
      Me.MenuCopy = New System.Windows.Forms.MenuItem
      Me.MenuPaste = New System.Windows.Forms.MenuItem
      Me.MenuInsert = New System.Windows.Forms.MenuItem
      Me.MenuAttachment = New System.Windows.Forms.MenuItem
      Me.MenuTools = New System.Windows.Forms.MenuItem
      Me.GroupBox1 = New System.Windows.Forms.GroupBox
      Me.RadioButtonOL = New System.Windows.Forms.RadioButton
      Me.RadioButtonDefault = New System.Windows.Forms.RadioButton
      Me.TextBoxSMTP = New System.Windows.Forms.TextBox
      Me.Label5 = New System.Windows.Forms.Label
      Me.TextBoxDisplayName = New System.Windows.Forms.TextBox
      Me.Label6 = New System.Windows.Forms.Label
      Me.CheckBoxHTML = New System.Windows.Forms.CheckBox
      Me.StatusBar1 = New System.Windows.Forms.StatusBar
      Me.TextBoxAttach = New System.Windows.Forms.TextBox
      Me.ButtonAttach = New System.Windows.Forms.Button
      Me.ToolBar1 = New System.Windows.Forms.ToolBar
      Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton
      Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton
      Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton
      Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton
      Me.ToolBarButton5 = New System.Windows.Forms.ToolBarButton
      Me.ToolBarButton6 = New System.Windows.Forms.ToolBarButton
      Me.ToolBarButton7 = New System.Windows.Forms.ToolBarButton
      Me.ToolBarButton8 = New System.Windows.Forms.ToolBarButton
      Me.ToolBarButton9 = New System.Windows.Forms.ToolBarButton
      Me.ToolBarButton10 = New System.Windows.Forms.ToolBarButton
      Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
      Me.Label7 = New System.Windows.Forms.Label
      Me.ListBox1 = New System.Windows.Forms.ListBox
      Me.Label8 = New System.Windows.Forms.Label
      Me.Label9 = New System.Windows.Forms.Label
      Me.Panel1 = New System.Windows.Forms.Panel
      Me.RadioButtonTo = New System.Windows.Forms.RadioButton
      Me.RadioButtonCc = New System.Windows.Forms.RadioButton
      Me.GroupBox1.SuspendLayout()
      Me.Panel1.SuspendLayout()
      Me.SuspendLayout()
      '
      'Label1
      '
      Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label1.Location = New System.Drawing.Point(24, 160)
      Me.Label1.Name = "Label1"
      Me.Label1.Size = New System.Drawing.Size(56, 16)
      Me.Label1.TabIndex = 0
      Me.Label1.Text = "From"
      Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
      '
      'TextBoxFrom
      '
      Me.TextBoxFrom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.TextBoxFrom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      Me.TextBoxFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TextBoxFrom.Location = New System.Drawing.Point(88, 160)
      Me.TextBoxFrom.Name = "TextBoxFrom"
      Me.TextBoxFrom.Size = New System.Drawing.Size(488, 21)
      Me.TextBoxFrom.TabIndex = 2
      Me.TextBoxFrom.Text = ""
      '
      'Label2
      '
      Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label2.Location = New System.Drawing.Point(24, 184)
      Me.Label2.Name = "Label2"
      Me.Label2.Size = New System.Drawing.Size(56, 16)
      Me.Label2.TabIndex = 0
      Me.Label2.Text = "To"
      Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
      '
      'TextBoxTo
      '
      Me.TextBoxTo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.TextBoxTo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      Me.TextBoxTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TextBoxTo.Location = New System.Drawing.Point(88, 184)
      Me.TextBoxTo.Name = "TextBoxTo"
      Me.TextBoxTo.Size = New System.Drawing.Size(488, 21)
      Me.TextBoxTo.TabIndex = 3
      Me.TextBoxTo.Text = ""
      '
      'Label3
      '
      Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label3.Location = New System.Drawing.Point(24, 208)
      Me.Label3.Name = "Label3"
      Me.Label3.Size = New System.Drawing.Size(56, 16)
      Me.Label3.TabIndex = 0
      Me.Label3.Text = "Cc"
      Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
      '
      'TextBoxCc
      '
      Me.TextBoxCc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.TextBoxCc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      Me.TextBoxCc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TextBoxCc.Location = New System.Drawing.Point(88, 208)
      Me.TextBoxCc.Name = "TextBoxCc"
      Me.TextBoxCc.Size = New System.Drawing.Size(488, 21)
      Me.TextBoxCc.TabIndex = 4
      Me.TextBoxCc.Text = ""
      '
      'Label4
      '
      Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label4.Location = New System.Drawing.Point(24, 232)
      Me.Label4.Name = "Label4"
      Me.Label4.Size = New System.Drawing.Size(56, 16)
      Me.Label4.TabIndex = 0
      Me.Label4.Text = "Subject"
      Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
      '
      'TextBoxSub
      '
      Me.TextBoxSub.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.TextBoxSub.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      Me.TextBoxSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TextBoxSub.Location = New System.Drawing.Point(88, 232)
      Me.TextBoxSub.Name = "TextBoxSub"
      Me.TextBoxSub.Size = New System.Drawing.Size(488, 21)
      Me.TextBoxSub.TabIndex = 5
      Me.TextBoxSub.Text = ""
      '
      'TextBoxMessage
      '
      Me.TextBoxMessage.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
        Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.TextBoxMessage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      Me.TextBoxMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TextBoxMessage.Location = New System.Drawing.Point(8, 283)
      Me.TextBoxMessage.Multiline = True
      Me.TextBoxMessage.Name = "TextBoxMessage"
      Me.TextBoxMessage.ScrollBars = System.Windows.Forms.ScrollBars.Both
      Me.TextBoxMessage.Size = New System.Drawing.Size(568, 181)
      Me.TextBoxMessage.TabIndex = 8
      Me.TextBoxMessage.Text = ""
      '
      'ButtonSend
      '
      Me.ButtonSend.Anchor = System.Windows.Forms.AnchorStyles.Bottom
      Me.ButtonSend.Location = New System.Drawing.Point(204, 472)
      Me.ButtonSend.Name = "ButtonSend"
      Me.ButtonSend.Size = New System.Drawing.Size(88, 24)
      Me.ButtonSend.TabIndex = 3
      Me.ButtonSend.Text = "Send"
      '
      'ButtonClose
      '
      Me.ButtonClose.Anchor = System.Windows.Forms.AnchorStyles.Bottom
      Me.ButtonClose.Location = New System.Drawing.Point(308, 472)
      Me.ButtonClose.Name = "ButtonClose"
      Me.ButtonClose.Size = New System.Drawing.Size(88, 24)
      Me.ButtonClose.TabIndex = 3
      Me.ButtonClose.Text = "Cancel"
      '
      'MainMenu1
      '
      Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuFile, Me.MenuEdit, Me.MenuInsert, Me.MenuTools})
      '
      'MenuFile
      '
      Me.MenuFile.Index = 0
      Me.MenuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuSend, Me.MenuClose})
      Me.MenuFile.Text = "&File"
      '
      'MenuSend
      '
      Me.MenuSend.Index = 0
      Me.MenuSend.Text = "&Send Message"
      '
      'MenuClose
      '
      Me.MenuClose.Index = 1
      Me.MenuClose.Text = "&Close"
      '
      'MenuEdit
      '
      Me.MenuEdit.Index = 1
      Me.MenuEdit.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuCut, Me.MenuCopy, Me.MenuPaste})
      Me.MenuEdit.Text = "&Edit"
      '
      'MenuCut
      '
      Me.MenuCut.Index = 0
      Me.MenuCut.Shortcut = System.Windows.Forms.Shortcut.CtrlX
      Me.MenuCut.Text = "Cu&t"
      '
      'MenuCopy
      '
      Me.MenuCopy.Index = 1
      Me.MenuCopy.Shortcut = System.Windows.Forms.Shortcut.CtrlC
      Me.MenuCopy.Text = "&Copy"
      '
      'MenuPaste
      '
      Me.MenuPaste.Index = 2
      Me.MenuPaste.Shortcut = System.Windows.Forms.Shortcut.CtrlV
      Me.MenuPaste.Text = "&Paste"
      '
      'MenuInsert
      '
      Me.MenuInsert.Index = 2
      Me.MenuInsert.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuAttachment})
      Me.MenuInsert.Text = "&Insert"
      '
      'MenuAttachment
      '
      Me.MenuAttachment.Index = 0
      Me.MenuAttachment.Text = "&Attachment"
      '
      'MenuTools
      '
      Me.MenuTools.Index = 3
      Me.MenuTools.Text = "&Tools"
      '
      'GroupBox1
      '
      Me.GroupBox1.Controls.Add(Me.RadioButtonOL)
      Me.GroupBox1.Controls.Add(Me.RadioButtonDefault)
      Me.GroupBox1.Location = New System.Drawing.Point(8, 50)
      Me.GroupBox1.Name = "GroupBox1"
      Me.GroupBox1.Size = New System.Drawing.Size(296, 56)
      Me.GroupBox1.TabIndex = 11
      Me.GroupBox1.TabStop = False
      Me.GroupBox1.Text = "Send mail using"
      '
      'RadioButtonOL
      '
      Me.RadioButtonOL.Location = New System.Drawing.Point(32, 24)
      Me.RadioButtonOL.Name = "RadioButtonOL"
      Me.RadioButtonOL.Size = New System.Drawing.Size(112, 24)
      Me.RadioButtonOL.TabIndex = 0
      Me.RadioButtonOL.Text = "Microsoft Outlook"
      '
      'RadioButtonDefault
      '
      Me.RadioButtonDefault.Checked = True
      Me.RadioButtonDefault.Location = New System.Drawing.Point(160, 24)
      Me.RadioButtonDefault.Name = "RadioButtonDefault"
      Me.RadioButtonDefault.Size = New System.Drawing.Size(120, 24)
      Me.RadioButtonDefault.TabIndex = 1
      Me.RadioButtonDefault.TabStop = True
      Me.RadioButtonDefault.Text = "ElraVex"
      '
      'TextBoxSMTP
      '
      Me.TextBoxSMTP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.TextBoxSMTP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      Me.TextBoxSMTP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TextBoxSMTP.Location = New System.Drawing.Point(384, 131)
      Me.TextBoxSMTP.Name = "TextBoxSMTP"
      Me.TextBoxSMTP.Size = New System.Drawing.Size(192, 21)
      Me.TextBoxSMTP.TabIndex = 1
      Me.TextBoxSMTP.Text = ""
      '
      'Label5
      '
      Me.Label5.Location = New System.Drawing.Point(304, 130)
      Me.Label5.Name = "Label5"
      Me.Label5.Size = New System.Drawing.Size(72, 24)
      Me.Label5.TabIndex = 0
      Me.Label5.Text = "Mail (SMTP) Server"
      Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
      '
      'TextBoxDisplayName
      '
      Me.TextBoxDisplayName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      Me.TextBoxDisplayName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TextBoxDisplayName.Location = New System.Drawing.Point(88, 131)
      Me.TextBoxDisplayName.Name = "TextBoxDisplayName"
      Me.TextBoxDisplayName.Size = New System.Drawing.Size(216, 21)
      Me.TextBoxDisplayName.TabIndex = 0
      Me.TextBoxDisplayName.Text = ""
      '
      'Label6
      '
      Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label6.Location = New System.Drawing.Point(0, 123)
      Me.Label6.Name = "Label6"
      Me.Label6.Size = New System.Drawing.Size(80, 32)
      Me.Label6.TabIndex = 0
      Me.Label6.Text = "From Display Name"
      Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
      '
      'CheckBoxHTML
      '
      Me.CheckBoxHTML.Location = New System.Drawing.Point(360, 72)
      Me.CheckBoxHTML.Name = "CheckBoxHTML"
      Me.CheckBoxHTML.Size = New System.Drawing.Size(120, 24)
      Me.CheckBoxHTML.TabIndex = 12
      Me.CheckBoxHTML.Text = "Send as HTML"
      '
      'StatusBar1
      '
      Me.StatusBar1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.StatusBar1.Location = New System.Drawing.Point(0, 499)
      Me.StatusBar1.Name = "StatusBar1"
      Me.StatusBar1.ShowPanels = True
      Me.StatusBar1.Size = New System.Drawing.Size(744, 22)
      Me.StatusBar1.TabIndex = 6
      Me.StatusBar1.Text = "StatusBar1"
      '
      'TextBoxAttach
      '
      Me.TextBoxAttach.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.TextBoxAttach.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      Me.TextBoxAttach.Enabled = False
      Me.TextBoxAttach.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TextBoxAttach.Location = New System.Drawing.Point(88, 256)
      Me.TextBoxAttach.Name = "TextBoxAttach"
      Me.TextBoxAttach.Size = New System.Drawing.Size(488, 21)
      Me.TextBoxAttach.TabIndex = 6
      Me.TextBoxAttach.Text = ""
      '
      'ButtonAttach
      '
      Me.ButtonAttach.Location = New System.Drawing.Point(8, 256)
      Me.ButtonAttach.Name = "ButtonAttach"
      Me.ButtonAttach.Size = New System.Drawing.Size(72, 20)
      Me.ButtonAttach.TabIndex = 7
      Me.ButtonAttach.Text = "Attach"
      '
      'ToolBar1
      '
      Me.ToolBar1.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
      Me.ToolBar1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
      Me.ToolBar1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton1, Me.ToolBarButton2, Me.ToolBarButton3, Me.ToolBarButton4, Me.ToolBarButton5, Me.ToolBarButton6, Me.ToolBarButton7, Me.ToolBarButton8, Me.ToolBarButton9, Me.ToolBarButton10})
      Me.ToolBar1.ButtonSize = New System.Drawing.Size(48, 36)
      Me.ToolBar1.DropDownArrows = True
      Me.ToolBar1.ImageList = Me.ImageList1
      Me.ToolBar1.Location = New System.Drawing.Point(0, 0)
      Me.ToolBar1.Name = "ToolBar1"
      Me.ToolBar1.ShowToolTips = True
      Me.ToolBar1.Size = New System.Drawing.Size(744, 44)
      Me.ToolBar1.TabIndex = 13
      '
      'ToolBarButton1
      '
      Me.ToolBarButton1.ImageIndex = 0
      Me.ToolBarButton1.Text = "Send"
      Me.ToolBarButton1.ToolTipText = "Send Message"
      '
      'ToolBarButton2
      '
      Me.ToolBarButton2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
      '
      'ToolBarButton3
      '
      Me.ToolBarButton3.ImageIndex = 1
      Me.ToolBarButton3.Text = "Cut"
      Me.ToolBarButton3.ToolTipText = "Cut"
      '
      'ToolBarButton4
      '
      Me.ToolBarButton4.ImageIndex = 2
      Me.ToolBarButton4.Text = "Copy"
      Me.ToolBarButton4.ToolTipText = "Copy"
      '
      'ToolBarButton5
      '
      Me.ToolBarButton5.ImageIndex = 3
      Me.ToolBarButton5.Text = "Paste"
      Me.ToolBarButton5.ToolTipText = "Paste"
      '
      'ToolBarButton6
      '
      Me.ToolBarButton6.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
      '
      'ToolBarButton7
      '
      Me.ToolBarButton7.ImageIndex = 4
      Me.ToolBarButton7.Text = "Attach"
      Me.ToolBarButton7.ToolTipText = "Attach Files"
      '
      'ToolBarButton8
      '
      Me.ToolBarButton8.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
      '
      'ToolBarButton9
      '
      Me.ToolBarButton9.ImageIndex = 5
      Me.ToolBarButton9.Text = "Close"
      Me.ToolBarButton9.ToolTipText = "Close window"
      '
      'ToolBarButton10
      '
      Me.ToolBarButton10.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
      '
      'ImageList1
      '
      Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
      Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
      Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
      '
      'Label7
      '
      Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
      Me.Label7.Location = New System.Drawing.Point(0, 114)
      Me.Label7.Name = "Label7"
      Me.Label7.Size = New System.Drawing.Size(744, 1)
      Me.Label7.TabIndex = 9
      '
      'ListBox1
      '
      Me.ListBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.ListBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      Me.ListBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.ListBox1.ItemHeight = 16
      Me.ListBox1.Location = New System.Drawing.Point(584, 160)
      Me.ListBox1.Name = "ListBox1"
      Me.ListBox1.ScrollAlwaysVisible = True
      Me.ListBox1.Size = New System.Drawing.Size(152, 274)
      Me.ListBox1.TabIndex = 9
      '
      'Label8
      '
      Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.Label8.BackColor = System.Drawing.SystemColors.Window
      Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label8.ForeColor = System.Drawing.SystemColors.WindowText
      Me.Label8.Location = New System.Drawing.Point(584, 128)
      Me.Label8.Name = "Label8"
      Me.Label8.Size = New System.Drawing.Size(152, 32)
      Me.Label8.TabIndex = 11
      Me.Label8.Text = "Saved E-Mail IDs"
      Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'Label9
      '
      Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.Label9.Location = New System.Drawing.Point(0, -4)
      Me.Label9.Name = "Label9"
      Me.Label9.Size = New System.Drawing.Size(152, 32)
      Me.Label9.TabIndex = 12
      Me.Label9.Text = "Double click on the EMail ID to insert into"
      Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'Panel1
      '
      Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      Me.Panel1.Controls.Add(Me.RadioButtonTo)
      Me.Panel1.Controls.Add(Me.RadioButtonCc)
      Me.Panel1.Controls.Add(Me.Label9)
      Me.Panel1.Location = New System.Drawing.Point(584, 432)
      Me.Panel1.Name = "Panel1"
      Me.Panel1.Size = New System.Drawing.Size(152, 48)
      Me.Panel1.TabIndex = 10
      '
      'RadioButtonTo
      '
      Me.RadioButtonTo.Checked = True
      Me.RadioButtonTo.Location = New System.Drawing.Point(32, 28)
      Me.RadioButtonTo.Name = "RadioButtonTo"
      Me.RadioButtonTo.Size = New System.Drawing.Size(40, 16)
      Me.RadioButtonTo.TabIndex = 0
      Me.RadioButtonTo.TabStop = True
      Me.RadioButtonTo.Text = "To"
      '
      'RadioButtonCc
      '
      Me.RadioButtonCc.Location = New System.Drawing.Point(80, 28)
      Me.RadioButtonCc.Name = "RadioButtonCc"
      Me.RadioButtonCc.Size = New System.Drawing.Size(40, 16)
      Me.RadioButtonCc.TabIndex = 1
      Me.RadioButtonCc.Text = "Cc"
      '
      'EMail
      '
      Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
      Me.ClientSize = New System.Drawing.Size(744, 521)
      Me.Controls.Add(Me.Panel1)
      Me.Controls.Add(Me.Label8)
      Me.Controls.Add(Me.ListBox1)
      Me.Controls.Add(Me.Label7)
      Me.Controls.Add(Me.ToolBar1)
      Me.Controls.Add(Me.ButtonAttach)
      Me.Controls.Add(Me.StatusBar1)
      Me.Controls.Add(Me.CheckBoxHTML)
      Me.Controls.Add(Me.GroupBox1)
      Me.Controls.Add(Me.ButtonSend)
      Me.Controls.Add(Me.TextBoxMessage)
      Me.Controls.Add(Me.TextBoxFrom)
      Me.Controls.Add(Me.Label1)
      Me.Controls.Add(Me.Label2)
      Me.Controls.Add(Me.TextBoxTo)
      Me.Controls.Add(Me.Label3)
      Me.Controls.Add(Me.TextBoxCc)
      Me.Controls.Add(Me.Label4)
      Me.Controls.Add(Me.TextBoxSub)
      Me.Controls.Add(Me.ButtonClose)
      Me.Controls.Add(Me.TextBoxSMTP)
      Me.Controls.Add(Me.Label5)
      Me.Controls.Add(Me.TextBoxDisplayName)
      Me.Controls.Add(Me.Label6)
      Me.Controls.Add(Me.TextBoxAttach)
      Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
      Me.MaximizeBox = False
      Me.Menu = Me.MainMenu1
      Me.Name = "EMail"
      Me.ShowInTaskbar = False
      Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
      Me.Text = "Send E-Mail"
      Me.GroupBox1.ResumeLayout(False)
      Me.Panel1.ResumeLayout(False)
      Me.ResumeLayout(False)

    End Sub

End Class
