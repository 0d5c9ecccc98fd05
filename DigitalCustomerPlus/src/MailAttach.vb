''' <summary>
''' Form that collects a list of file paths to attach: Browse puts a picked path in the text box,
''' Add moves that text into the list box and clears the box, and Remove deletes the selected list
''' entry. The same path can be added more than once.
''' </summary>
Public Class MailAttach

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub MailAttach_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub ButtonBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBrowse.Click
        Dim fileDialog As New System.Windows.Forms.OpenFileDialog
        fileDialog.Filter = "All Files|*.*"
        fileDialog.Title = "Select a File to Attach"

        ' Cancelling the dialog leaves any existing text box content unchanged.
        If fileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            TextBoxFile.Text = fileDialog.FileName
        End If
    End Sub

    Private Sub ButtonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdd.Click
        ' Only emptiness is checked, so a hand-typed path or whitespace is also added.
        If TextBoxFile.Text <> String.Empty Then
            ListBoxAttachments.Items.Add(TextBoxFile.Text)
            ' Clearing the box means repeated clicks don't add the same path again.
            TextBoxFile.Text = String.Empty
        Else
            MsgBox("Select a file to attach", MsgBoxStyle.Information, "Select file")
        End If
    End Sub

    Private Sub ButtonRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRemove.Click
        If ListBoxAttachments.Items.Count < 1 Then
            MsgBox("No files added to the list", MsgBoxStyle.Information, "Empty List")
            Exit Sub
        End If
        ' With no selection, SelectedIndex is -1, and RemoveAt(-1) would throw.
        If ListBoxAttachments.SelectedIndex < 0 Then
            MsgBox("Select a file from the list", MsgBoxStyle.Information, "Select file")
            Exit Sub
        End If
        ListBoxAttachments.Items.RemoveAt(ListBoxAttachments.SelectedIndex)
    End Sub

End Class
