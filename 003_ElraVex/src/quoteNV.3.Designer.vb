Partial Class QuoteNV
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents SalespersonName As System.Windows.Forms.TextBox
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents RegNo As System.Windows.Forms.TextBox
    Friend WithEvents ButtonCalc As System.Windows.Forms.Button
    Friend WithEvents buttonPrint As System.Windows.Forms.Button
    Friend WithEvents buttonClose As System.Windows.Forms.Button
    Friend WithEvents buttonSave As System.Windows.Forms.Button
    Friend WithEvents Rebate As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Freight As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ButtonLoanCalc2 As System.Windows.Forms.Button
    Friend WithEvents ButtonCalc2 As System.Windows.Forms.Button
    Friend WithEvents ButtonPrintTY As System.Windows.Forms.Button
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument2 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuSave As System.Windows.Forms.MenuItem
    Friend WithEvents MenuCalc As System.Windows.Forms.MenuItem
    Friend WithEvents MenuPrintQuote As System.Windows.Forms.MenuItem
    Friend WithEvents MenuPreviewQuote As System.Windows.Forms.MenuItem
    Friend WithEvents MenuPrintTY As System.Windows.Forms.MenuItem
    Friend WithEvents MenuPreviewTY As System.Windows.Forms.MenuItem
End Class
