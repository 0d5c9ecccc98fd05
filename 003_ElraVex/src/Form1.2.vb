Imports VB = Microsoft.VisualBasic

Partial Public Class Form1
    Inherits System.Windows.Forms.Form
#Region " REGION 0 - DESWIZ CODE" 'DESWIZ CODE 

#End Region 'DESWIZ CODE

End Class
