' A dialog that, on load, shows the company name and the person's first and last names from the
' first three lines of clientinfo.txt, and closes on OK.
Option Strict On
Option Explicit On 

Imports System.IO
Imports System.Resources
Partial Public Class ClientInfo

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' The folder holding clientinfo.txt. Set it before the form is shown, because Load reads it.
    ''' </summary>
    Friend path As String
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Me.Close()
    End Sub

    Private Sub ClientInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim readstream As StreamReader
            Dim companyname As String
            Dim firstname As String
            Dim lastname As String
            readstream = New StreamReader(path & "\clientinfo.txt")
            companyname = readstream.ReadLine
            firstname = readstream.ReadLine
            lastname = readstream.ReadLine
            readstream.Close()
            lblcompany.Text = companyname
            lblperson.Text = firstname & " " & lastname

        Catch
            ' Any failure, such as a missing file, ends up here and leaves the labels unchanged.
            MsgBox("Error cannot read from text.", MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub
End Class
