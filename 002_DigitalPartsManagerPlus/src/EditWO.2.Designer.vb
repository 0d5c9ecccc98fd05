Partial Class EditWO
    Inherits System.Windows.Forms.Form

End Class
