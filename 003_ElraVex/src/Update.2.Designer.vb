Partial Class Update
    Inherits System.Windows.Forms.Form

End Class
