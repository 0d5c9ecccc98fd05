''' <summary>
''' Edit one vendor: AddVendor's form with the vendor row of recordId loaded and saved by UPDATE.
''' </summary>
Public Class EditVendor
    Inherits AddVendor

    Public Sub New()
        MyBase.New()
        Me.Text = "Edit Vendor"
    End Sub

End Class
