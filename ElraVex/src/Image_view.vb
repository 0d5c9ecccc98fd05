Imports System.IO

''' <summary>
''' Shows the pictures of one vehicle, &lt;imagePath&gt;&lt;aVin&gt;_&lt;n&gt;.jpg (n = 1..10), one at a time;
''' opened by Update's "View Pictures".
''' </summary>
Public Class Image_view
    Inherits System.Windows.Forms.Form

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelPicture As System.Windows.Forms.Label
    Friend WithEvents ButtonPrevious As System.Windows.Forms.Button
    Friend WithEvents ButtonNext As System.Windows.Forms.Button
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    ''' <summary>
    ''' aVin and imagePath must be set before the form is shown. Load joins them with no separator
    ''' between, so imagePath needs its trailing one.
    ''' </summary>
    Friend aVin As String
    ''' <summary>The image folder, ending with a separator.</summary>
    Friend imagePath As String
    ''' <summary>
    ''' Full paths of the existing pictures, in slot order.
    ''' </summary>
    Private pictures As New ArrayList
    ''' <summary>
    ''' Zero-based index into pictures of the one on screen. The label shows it plus one.
    ''' </summary>
    Private current As Integer

    Public Sub New()
        MyBase.New()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.LabelPicture = New System.Windows.Forms.Label
        Me.ButtonPrevious = New System.Windows.Forms.Button
        Me.ButtonNext = New System.Windows.Forms.Button
        Me.ButtonClose = New System.Windows.Forms.Button
        Me.PictureBox1.Location = New System.Drawing.Point(16, 16)
        Me.PictureBox1.Size = New System.Drawing.Size(640, 480)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelPicture.Location = New System.Drawing.Point(16, 508)
        Me.LabelPicture.Size = New System.Drawing.Size(300, 20)
        Me.ButtonPrevious.Location = New System.Drawing.Point(400, 504)
        Me.ButtonPrevious.Text = "&Previous"
        Me.ButtonNext.Location = New System.Drawing.Point(488, 504)
        Me.ButtonNext.Text = "&Next"
        Me.ButtonClose.Location = New System.Drawing.Point(581, 504)
        Me.ButtonClose.Text = "&Close"
        Me.CancelButton = Me.ButtonClose
        Me.ClientSize = New System.Drawing.Size(672, 544)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.PictureBox1, Me.LabelPicture, Me.ButtonPrevious, Me.ButtonNext, Me.ButtonClose})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Image_view"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ElraVex - Vehicle Pictures"
    End Sub

    Private Sub Image_view_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "ElraVex - Vehicle Pictures - VIN " & aVin
        ' Only existing files are collected. With slots 1 and 4 present the list holds two entries
        ' and the label reads "of 2".
        For n As Integer = 1 To 10
            If File.Exists(imagePath & aVin & "_" & n & ".jpg") Then pictures.Add(imagePath & aVin & "_" & n & ".jpg")
        Next
        ' With no pictures, showPicture is never called, since it would index an empty list. The
        ' buttons are disabled instead.
        If pictures.Count = 0 Then
            LabelPicture.Text = "There are no pictures of this vehicle"
            ButtonPrevious.Enabled = False
            ButtonNext.Enabled = False
        Else
            showPicture()
        End If
    End Sub

    ' Shows picture number current; the file is read into a copy so that it is not kept open.
    Private Sub showPicture()
        Dim img As Image = Image.FromFile(pictures(current))
        ' The previous copy is disposed before it is replaced, so stepping through pictures does
        ' not keep extra bitmaps alive.
        If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
        PictureBox1.Image = New Bitmap(img)
        img.Dispose()
        LabelPicture.Text = "Picture " & (current + 1) & " of " & pictures.Count
    End Sub

    Private Sub ButtonPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrevious.Click
        ' At the first picture, current stays 0 and the same picture is redrawn.
        If current > 0 Then current -= 1
        showPicture()
    End Sub

    Private Sub ButtonNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNext.Click
        ' Clamped at the last index. With three pictures, Next at index 2 stays at 2 and the label
        ' reads "Picture 3 of 3".
        If current < pictures.Count - 1 Then current += 1
        showPicture()
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub
End Class
