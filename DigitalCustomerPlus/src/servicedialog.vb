' Prompts with how many autos are due for oil change or service within 7 days.
Option Strict Off
Option Explicit On 

Public Class ServiceDialog

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The caller sets this before showing the form, since Load reads it.
    ''' </summary>
    Friend servicecount As Integer
    Private Sub ServiceDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim stringmessage As String
        stringmessage = "Oil change and/or service of " & servicecount & " auto(s) "
        stringmessage = stringmessage & "are due in next 7 days " & vbCrLf
        Label1.Text = stringmessage & "Do you want to see the details and send reminders now? "
    End Sub
End Class
