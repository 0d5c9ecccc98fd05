Partial Public Class main_window
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets methods of this class attach with a Handles clause. Assigning a new object
    ''' to one of these fields moves those handlers to it and detaches them from the old one.
    ''' </summary>
    Friend WithEvents MenuOpenCustomer As System.Windows.Forms.MenuItem
    Friend WithEvents MenuParts As System.Windows.Forms.MenuItem
    Friend WithEvents MenuOpenParts As System.Windows.Forms.MenuItem
    Friend WithEvents MenuAccounting As System.Windows.Forms.MenuItem
    Friend WithEvents MenuQBOS As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuWholesale As System.Windows.Forms.MenuItem
    Friend WithEvents ButtonParts As System.Windows.Forms.Button
    Friend WithEvents ButtonQBoS As System.Windows.Forms.Button
    ''' <summary>
    ''' Timer1 and Timer2 are Windows Forms timers, so Tick runs on the UI thread. Handlers may
    ''' touch controls directly, but a busy UI thread delays ticks.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ButtonAppointments As System.Windows.Forms.Button
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents MenuAppnmt As System.Windows.Forms.MenuItem
    Friend WithEvents MenuAppTodo As System.Windows.Forms.MenuItem
    Friend WithEvents Menureminder As System.Windows.Forms.MenuItem
    Friend WithEvents TextBoxVin As System.Windows.Forms.TextBox
    Friend WithEvents MenuWarranty As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemwarrantyOptions As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemNewWarranty As System.Windows.Forms.MenuItem
    Friend WithEvents Buttonwholesale As System.Windows.Forms.Button
    Friend WithEvents MenuItemAppraisal As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemPremium As System.Windows.Forms.MenuItem
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label

End Class
