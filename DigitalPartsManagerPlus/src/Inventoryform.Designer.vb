Partial Class Inventoryform
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents PartNoOut As System.Windows.Forms.TextBox
    Friend WithEvents DescriptionOut As System.Windows.Forms.TextBox
    Friend WithEvents UnitCostOut As System.Windows.Forms.TextBox
    Friend WithEvents LastEntryOut As System.Windows.Forms.TextBox
    Friend WithEvents QtyHandOut As System.Windows.Forms.TextBox
    Friend WithEvents CategoryOut As System.Windows.Forms.TextBox
    Friend WithEvents VendorOut As System.Windows.Forms.TextBox
    Friend WithEvents CurrentTotalOut As System.Windows.Forms.TextBox
    Friend WithEvents ButtonRemoveOut As System.Windows.Forms.Button
    Friend WithEvents UnitsOutUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuFile As System.Windows.Forms.MenuItem
    Friend WithEvents MenuClose As System.Windows.Forms.MenuItem
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents BackOrder As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents StockLocation As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents MenuPrint As System.Windows.Forms.MenuItem
    Friend WithEvents MenuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents MenuhelpTopics As System.Windows.Forms.MenuItem
    Friend WithEvents ButtonPriceList As System.Windows.Forms.Button
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuByCategory As System.Windows.Forms.MenuItem
    Friend WithEvents MenuByVendor As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuPricelist As System.Windows.Forms.MenuItem
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents ListPrice As System.Windows.Forms.TextBox
    Friend WithEvents ButtonFirst2 As System.Windows.Forms.Button
    Friend WithEvents ButtonPrev2 As System.Windows.Forms.Button
    Friend WithEvents ButtonNext2 As System.Windows.Forms.Button
    Friend WithEvents ButtonLast2 As System.Windows.Forms.Button
    Friend WithEvents ButtonInOut As System.Windows.Forms.Button
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuAdjust As System.Windows.Forms.MenuItem
    Friend WithEvents MenuGlobal As System.Windows.Forms.MenuItem

End Class
