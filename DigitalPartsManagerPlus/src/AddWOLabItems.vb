' Collects one labour line for a work order through a dialog. Loading reads two markup values from
' options.txt, the hours box accepts only digits, backspace and periods, and Add checks the
' required fields before copying the entries into the Friend pass fields for the caller.
' cancelFlag starts True and only Add clears it, so a dialog closed any other way reads as
' cancelled.
Option Strict Off
Option Explicit On 
Imports System.Math
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Public Class AddWOLabItems
    Inherits System.Windows.Forms.Form

    Dim partsMarkup As Double  'markup percentage
    Dim labourMarkup As Double 'labour markup in decimal
    Friend hrate As Decimal 'internal hourly rate
    Friend cancelFlag As Boolean = True

    Friend passLabCode As String
    Friend passLabDesc As String
    Friend passLabTech As String
    Friend passLabHrs As String
    Friend passLabRate As String

    Private Sub AddWOLabItems_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim optionsFile As New IO.StreamReader(Application.StartupPath & "\options.txt")
            Dim fileline As String
            ' The first four lines are read only to skip them. The fifth line gives the parts
            ' markup and the sixth gives the labour markup.
            fileline = optionsFile.ReadLine
            fileline = optionsFile.ReadLine
            fileline = optionsFile.ReadLine
            fileline = optionsFile.ReadLine
            ' Val parses the leading number and yields 0 for text that doesn't start with one, so
            ' a malformed line gives a zero markup rather than an error.
            partsMarkup = Val(optionsFile.ReadLine)
            labourMarkup = Val(optionsFile.ReadLine)
            optionsFile.Close()
        Catch
            MsgBox("Error cannot read from options file", MsgBoxStyle.Exclamation, "Error")
        End Try

    End Sub
    Private Sub LabourHrs_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabourHrs.TextChanged
        ' Each edit to the hours refreshes the rate box from hrate, which other code can set,
        ' formatted to two places. For example, 45.5 shows as 45.50.
        labourCost.Text = Format(hrate, "0.00")
    End Sub

    Private Sub ButtonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdd.Click
        If Code.Text.Trim = vbNullString Then
            MsgBox("Code is a required field", MsgBoxStyle.Information, "Input error")
            Code.Focus()
            Exit Sub
        End If
        ' Unlike Code, Description and hours are checked untrimmed, so text of only spaces passes.
        If Description.Text = vbNullString Then
            MsgBox("Description is a required field", MsgBoxStyle.Information, "Input error")
            Description.Focus()
            Exit Sub
        End If
        If LabourHrs.Text = vbNullString Then
            MsgBox("Labour Hours is a required field", MsgBoxStyle.Information, "Input error")
            LabourHrs.Focus()
            Exit Sub
        End If
        ' The caller reads cancelFlag and the pass fields once the dialog has ended.
        cancelFlag = False
        Try
            ' Only the code is trimmed.
            passLabCode = Code.Text.Trim
            passLabDesc = Description.Text
            passLabTech = Tech.Text
            passLabHrs = LabourHrs.Text
            passLabRate = labourCost.Text
            ' On a modally shown form this closes the dialog and returns OK to ShowDialog.
            Me.DialogResult = DialogResult.OK
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LabourHrs_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles LabourHrs.KeyPress
        If CStr(e.KeyChar) < "0" Or CStr(e.KeyChar) > "9" Then
            If e.KeyChar <> ChrW(Keys.Back) And CStr(e.KeyChar) <> "." Then
                e.Handled = True

            End If
        End If
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        cancelFlag = True
        Me.DialogResult = DialogResult.Cancel
    End Sub
End Class
