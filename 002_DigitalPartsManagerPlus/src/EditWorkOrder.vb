Option Strict Off
Option Explicit On
Partial Public Class EditWO
	Inherits System.Windows.Forms.Form
End Class
