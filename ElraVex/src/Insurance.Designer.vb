Partial Class Insurance
    Inherits System.Windows.Forms.Form

    Friend WithEvents Combobeginmonth As System.Windows.Forms.ComboBox
    Friend WithEvents Combobeginday As System.Windows.Forms.ComboBox
    Friend WithEvents Comboenddate As System.Windows.Forms.ComboBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Combobeginyear As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Buttonupdate As System.Windows.Forms.Button
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents PrintDocument2 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
End Class
