Partial Public Class Insurance
    Inherits System.Windows.Forms.Form
#Region "Variables"

#End Region

End Class
