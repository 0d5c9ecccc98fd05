Option Strict Off
Option Explicit On
Partial Public Class BillOfSale
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public Sub New()
		InitializeComponent()
		' The designer's year list ends at 2015; it goes on to this year.
		For y As Integer = 2016 To Date.Today.Year
			Yr.Items.Add(CStr(y))
		Next
	End Sub

	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub
#End Region 
End Class
