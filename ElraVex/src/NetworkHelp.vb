''' <summary>
''' Simple form whose only shown behaviour is closing from its Close button.
''' </summary>
Public Class NetworkHelp

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

End Class
