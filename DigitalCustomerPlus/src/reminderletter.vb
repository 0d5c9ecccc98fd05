' Edits two letter bodies, the reminder letter and the mass mail letter, each kept in its own text
' file under dataPath. Load copies the files into two rich text boxes, an edit in either box sets
' changeFlag, and Save writes both boxes back over the files. Closing with changeFlag still set
' asks whether to save, and a Yes runs the save button's handler.
Option Strict Off
Option Explicit On 
Imports System.ComponentModel

Public Class ReminderLetter

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Shared buffer for both files, cleared between them so a failed read of one never shows the
    ''' other letter's text.
    ''' </summary>
    Private letterBody As String
    Dim changeFlag As Boolean = False

    Private Sub ReminderLetter_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = "This is the body of the reminder letter.  You may customize it and click the save button to save changes"
        Label2.Text = "This is the body of the mass mail letter.  Type in the matter and click the save button to save changes"
        Dim configreader As System.IO.StreamReader
        Try
            configreader = New System.IO.StreamReader(dataPath & "\reminder.txt")
            letterBody = configreader.ReadToEnd
            configreader.Close()
        Catch
            MsgBox("Error cannot read reminder letter", MsgBoxStyle.Exclamation, "Error")
        End Try
        ' If the read failed, letterBody is still unset on first load, so the box comes up empty.
        RTBReminder.Text = letterBody

        letterBody = String.Empty
        Try
            configreader = New System.IO.StreamReader(dataPath & "\MassMail.txt")
            letterBody = configreader.ReadToEnd
            configreader.Close()
        Catch
            MsgBox("Error cannot read letter", MsgBoxStyle.Exclamation, "Error")
        End Try
        RTBMassMail.Text = letterBody
        ' Filling the boxes raises their TextChanged handlers, so the flag is reset here or every
        ' fresh open would prompt to save.
        changeFlag = False
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

    Private Sub RTBReminder_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RTBReminder.TextChanged
        changeFlag = True
    End Sub

    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        Dim result As Boolean = True
        Dim configwriter As System.IO.StreamWriter
        TabControl1.SelectedIndex = 1
        TabControl1.SelectedIndex = 0
        letterBody = ""
        Try
            ' False overwrites rather than appends, so the file ends up holding exactly the box
            ' text.
            configwriter = New System.IO.StreamWriter(dataPath & "\reminder.txt", False)
            configwriter.AutoFlush = True
            letterBody = RTBReminder.Text
            configwriter.Write(letterBody)
            configwriter.Close()
        Catch
            result = False
            MsgBox("Error cound not save letter", MsgBoxStyle.Exclamation, "Error")
        End Try

        letterBody = ""
        Try
            configwriter = New System.IO.StreamWriter(dataPath & "\MassMail.txt", False)
            configwriter.AutoFlush = True
            letterBody = RTBMassMail.Text
            configwriter.Write(letterBody)
            configwriter.Close()
        Catch ex As Exception
            result = False
            MsgBox("Error.. could not save letter", MsgBoxStyle.Exclamation, "Error")
        End Try

        ' Only when both writes succeed does the form close itself; otherwise it stays open with
        ' the edits.
        If result = True Then
            MsgBox("Changes have been successfully saved.", MsgBoxStyle.Information, "Letter Saved")
            ' Cleared before Me.Close so the Closing handler does not ask again.
            changeFlag = False
            Me.Close()
        End If

    End Sub

    Private Sub ReminderLetter_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Dim response As MsgBoxResult
        If changeFlag = True Then
            response = MsgBox("Do you want to save the changes?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Save changes?")
            If response = MsgBoxResult.Yes Then
                ' If a write fails, the close still goes ahead, since e.Cancel is never set.
                ButtonSave.PerformClick()
            End If
        End If
    End Sub

    Private Sub RTBMassMail_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RTBMassMail.TextChanged
        changeFlag = True
    End Sub
End Class
