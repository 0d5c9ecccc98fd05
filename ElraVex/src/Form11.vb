' Edits dealer contact details and terms kept in a line-per-field text file in the folder given by
' path, which the caller must set before the form loads. Load fills the text boxes from the file
' in a fixed order, skips one separator line, then puts every remaining line into the multi-line
' terms box. Save writes the same order back with an empty separator line, so the two methods must
' stay in step. If reading or writing fails, a message box is shown.
Imports System.IO
Public Class Form11

    Dim tempStr As String
    ''' <summary>
    ''' Friend so the opening form can assign it; it is joined with "\dealerInfo.txt", so it should
    ''' not end in a backslash.
    ''' </summary>
    Friend path As String

    Private Sub Form11_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            Dim inStream As New StreamReader(path & "\dealerInfo.txt")
            dealerName.Text = inStream.ReadLine()
            Address.Text = inStream.ReadLine()
            CityTown.Text = inStream.ReadLine()
            Province.Text = inStream.ReadLine()
            PostalCode.Text = inStream.ReadLine()
            phone.Text = inStream.ReadLine()
            fax.Text = inStream.ReadLine()
            email.Text = inStream.ReadLine()
            ' Discards the separator line that ButtonSave_Click writes empty, so terms does not
            ' start with a blank line.
            inStream.ReadLine()
            terms.Text = inStream.ReadLine()
            tempStr = inStream.ReadLine()
            ' Reads to end of file, where ReadLine returns Nothing, so blank lines
            ' inside the terms are kept.
            Do While tempStr IsNot Nothing
                terms.Text &= vbCrLf & tempStr
                tempStr = inStream.ReadLine()
            Loop
            inStream.Close()
        Catch
            MsgBox("Error cannot read from dealerinfo.txt", MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub

    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        Try
            ' The argument 0 converts to an append flag of False, so each save replaces the whole
            ' file.
            Dim outStream As New StreamWriter(path & "\dealerInfo.txt", 0)
            outStream.AutoFlush = True
            outStream.WriteLine(dealerName.Text)
            outStream.WriteLine(Address.Text)
            outStream.WriteLine(CityTown.Text)
            outStream.WriteLine(Province.Text)
            outStream.WriteLine(PostalCode.Text)
            outStream.WriteLine(phone.Text)
            outStream.WriteLine(fax.Text)
            outStream.WriteLine(email.Text)
            outStream.WriteLine()
            ' Terms may span several lines; Load reads every line after the separator back into
            ' terms, so its line breaks survive a save and reload.
            outStream.WriteLine(terms.Text)
            outStream.Close()
            MsgBox("Dealer Information changes have been successfully saved." & vbCrLf & "Please restart ElraVex for the changes to take effect.", MsgBoxStyle.Information, "Information Saved")
            Me.Close()
        Catch
            MsgBox("Error cannot write to dealerinfo.txt", MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        ' Closes without writing, leaving the file unchanged.
        Me.Close()
    End Sub


End Class
