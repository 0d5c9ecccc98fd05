' Declares the form's shared OleDb connection, two adapter/dataset pairs and state flags, plus its
' constructor and disposal.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Drawing.Printing

Partial Public Class BillOfSaleX
    Inherits System.Windows.Forms.Form
    Dim cnn1 As New System.Data.OleDb.OleDbConnection
    Dim dap1 As New System.Data.OleDb.OleDbDataAdapter
    Dim dap2 As New System.Data.OleDb.OleDbDataAdapter
    Dim das1 As New System.Data.DataSet
    Dim das2 As New System.Data.DataSet
    Public BOS As Boolean = False
    Friend newbill As Boolean = False
    ''' <summary>
    ''' Starts True, so a newly built form counts as saved until this is set False.
    ''' </summary>
    Friend isSaved As Boolean = True
    Dim page As Integer = 1
    Dim GSTReg As Boolean = False
    Dim DisplayGSTNo As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Disposes the component container only on an explicit dispose, not during finalization, then
    ''' always lets the base form release its own resources.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
