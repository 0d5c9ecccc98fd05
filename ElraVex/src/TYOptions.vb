' Lets the user edit a thank-you letter template stored in tyletter.txt next to the executable.
' Loading reads the whole file into the Body box. Saving overwrites the file with Body's text and
' closes the form. Three buttons insert placeholder tags into the letter. The thankyou field
' carries the text between load and save.
Imports System.IO

Public Class TYOptions
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Stays empty if the load fails, so Body then starts blank.
    ''' </summary>
    Dim thankyou As String = ""
    Dim tempStr As String
    Dim cursorPos As Integer

    Private Sub TYOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim thankyouR As StreamReader = New StreamReader(Application.StartupPath + "\tyletter.txt")
            thankyou = thankyouR.ReadToEnd()
            thankyouR.Close()
        Catch
            ' A failed read is only reported, and the form still opens.
            MsgBox("Error cannot read from tyletter.txt", MsgBoxStyle.Exclamation, "Error")
        End Try
        Body.Text = thankyou
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        Try
            Dim thankyouW As StreamWriter
            ' False truncates the existing file instead of appending to it.
            thankyouW = New StreamWriter(Application.StartupPath + "\tyletter.txt", False)
            thankyouW.AutoFlush = True
            thankyou = Body.Text
            thankyouW.WriteLine(thankyou)
            thankyouW.Close()
            MsgBox("Thank You Letter options have been successfully saved." + ControlChars.NewLine + "Please restart ElraVex for the changes to take effect", MsgBoxStyle.Information, "Information Saved")
            Me.Close()
        Catch
            MsgBox("Error cannot write to tyletter.txt", MsgBoxStyle.Exclamation, "Error")
        End Try

    End Sub

    Private Sub ButtonFName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFName.Click
        ' Assigning SelectedText replaces any highlighted text, or inserts at the caret when
        ' nothing is selected.
        Body.SelectedText = "<firstname>"
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Body.SelectedText = "<lastname>"
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Body.SelectedText = "<vehicle>"
    End Sub

End Class
