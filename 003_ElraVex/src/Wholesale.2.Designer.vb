Partial Class Wholesale
    Inherits System.Windows.Forms.Form

End Class
