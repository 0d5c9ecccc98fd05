' Closes the bill of sale form when its close menu item is clicked.
Imports System.Data.Odbc
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Partial Public Class BillOfSaleX
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Me.Close raises FormClosing first, so a handler there can still cancel the close.
    ''' </summary>
    Private Sub MenuClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuClose.Click
    'Exit from Bills
        Me.Close()
    End Sub
    
End Class
