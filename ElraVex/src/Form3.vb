Imports System.IO
Imports System.Drawing.Imaging

''' <summary>
''' "Add Pictures" of one vehicle, opened by Form1 after a save and by Update: each chosen picture
''' is stored as a JPEG named &lt;imageDirectory&gt;\&lt;VIN&gt;_&lt;n&gt;.jpg with the first free n of 1..10, the
''' names that DetailView, Image_view and Update's delete use.
''' </summary>
Public Class Form3
    Inherits System.Windows.Forms.Form

    Friend WithEvents LabelFile As System.Windows.Forms.Label
    Friend WithEvents TextFile As System.Windows.Forms.TextBox
    Friend WithEvents ButtonBrowse As System.Windows.Forms.Button
    Friend WithEvents ButtonAdd As System.Windows.Forms.Button
    Friend WithEvents ListPictures As System.Windows.Forms.ListBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend currCarId As Integer
    Friend cnn1 As System.Data.OleDb.OleDbConnection
    ''' <summary>
    ''' carVIN and imageDirectory must be set before the form is shown, because Load, the window
    ''' title and every path built by picture read them.
    ''' </summary>
    Friend carVIN As String
    Friend imageDirectory As String

    ''' <summary>
    ''' Controls are built and placed in code here. AcceptButton makes Enter run Add, and
    ''' CancelButton makes Escape run Close.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.LabelFile = New System.Windows.Forms.Label
        Me.TextFile = New System.Windows.Forms.TextBox
        Me.ButtonBrowse = New System.Windows.Forms.Button
        Me.ButtonAdd = New System.Windows.Forms.Button
        Me.ListPictures = New System.Windows.Forms.ListBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.ButtonClose = New System.Windows.Forms.Button
        Me.LabelFile.Location = New System.Drawing.Point(16, 16)
        Me.LabelFile.Size = New System.Drawing.Size(80, 20)
        Me.LabelFile.Text = "Picture File"
        Me.TextFile.Location = New System.Drawing.Point(96, 16)
        Me.TextFile.Size = New System.Drawing.Size(304, 20)
        Me.ButtonBrowse.Location = New System.Drawing.Point(408, 14)
        Me.ButtonBrowse.Text = "&Browse..."
        Me.ButtonAdd.Location = New System.Drawing.Point(488, 14)
        Me.ButtonAdd.Text = "&Add"
        Me.ListPictures.Location = New System.Drawing.Point(16, 48)
        Me.ListPictures.Size = New System.Drawing.Size(200, 160)
        Me.PictureBox1.Location = New System.Drawing.Point(232, 48)
        Me.PictureBox1.Size = New System.Drawing.Size(248, 160)
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ButtonClose.Location = New System.Drawing.Point(488, 184)
        Me.ButtonClose.Text = "&Close"
        Me.AcceptButton = Me.ButtonAdd
        Me.CancelButton = Me.ButtonClose
        Me.ClientSize = New System.Drawing.Size(584, 224)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.LabelFile, Me.TextFile, Me.ButtonBrowse, Me.ButtonAdd, Me.ListPictures, Me.PictureBox1, Me.ButtonClose})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form3"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ElraVex - Add Pictures"
    End Sub

    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "ElraVex - Add Pictures - VIN " & carVIN
        ' Load fills the list from disk, so pictures saved earlier for this VIN appear at once.
        fillList()
    End Sub

    ' Picture n of this vehicle.
    Private Function picture(ByVal n As Integer) As String
        ' Every read and write of a stored picture goes through this name, so slot n always maps
        ' to the same file. The preview handler rebuilds the same path from the list text.
        Return imageDirectory & "/" & carVIN & "_" & n & ".jpg"
    End Function

    ''' <summary>
    ''' Lists only the slots whose file exists, in slot order, so a list index is not a slot number
    ''' when a slot is empty. With files 1 and 3 present, index 1 is the third picture.
    ''' </summary>
    Private Sub fillList()
        ListPictures.Items.Clear()
        For n As Integer = 1 To 10
            If File.Exists(picture(n)) Then ListPictures.Items.Add(carVIN & "_" & n & ".jpg")
        Next
    End Sub

    Private Sub ButtonBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBrowse.Click
        Dim dlg As New OpenFileDialog
        ' The first filter pair limits the dialog to common picture types. Add accepts any file
        ' that Image.FromFile can read.
        dlg.Filter = "Pictures|*.jpg;*.jpeg;*.gif;*.bmp;*.png|All files|*.*"
        If dlg.ShowDialog() = DialogResult.OK Then TextFile.Text = dlg.FileName
        dlg.Dispose()
    End Sub

    Private Sub ButtonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdd.Click
        ' Also catches an empty or hand-typed path before any slot is searched.
        If Not File.Exists(TextFile.Text) Then
            MsgBox("Please choose a picture file", MsgBoxStyle.Exclamation, "Add Pictures")
            Return
        End If
        Dim n As Integer = 1
        ' Finds the lowest free slot. With _1 and _2 present and _3 absent, the loop stops at n =
        ' 3, so a gap is filled before any higher slot.
        Do While n <= 10 AndAlso File.Exists(picture(n))
            n += 1
        Loop
        ' n reaches 11 only when all ten slots are taken.
        If n > 10 Then
            MsgBox("A vehicle can have up to 10 pictures", MsgBoxStyle.Exclamation, "Add Pictures")
            Return
        End If
        Try
            Dim img As Image = Image.FromFile(TextFile.Text)
            ' Whatever the source format, the image is re-encoded as JPEG, which matches the .jpg
            ' name that picture builds.
            img.Save(picture(n), ImageFormat.Jpeg)
            img.Dispose()
            ' Clearing the path means a second Enter shows the prompt instead of storing the same
            ' file in the next slot.
            TextFile.Text = ""
            fillList()
            ' Selecting the last entry raises SelectedIndexChanged, which draws that entry's
            ' thumbnail.
            ListPictures.SelectedIndex = ListPictures.Items.Count - 1
        Catch ex As Exception
            MsgBox("Error adding picture " & ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub

    Private Sub ListPictures_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListPictures.SelectedIndexChanged
        ' SelectedIndex is -1 when nothing is selected, for example after fillList clears the
        ' items.
        If ListPictures.SelectedIndex < 0 Then Return
        Dim img As Image = Image.FromFile(imageDirectory & "/" & ListPictures.SelectedItem)
        ' The thumbnail is a separate image sized to the picture box (248 x 160), so it stays
        ' valid after the source is disposed. The source's proportions are not kept.
        PictureBox1.Image = img.GetThumbnailImage(248, 160, Nothing, Nothing)
        ' Disposing the source releases the file that Image.FromFile keeps open.
        img.Dispose()
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub
End Class
