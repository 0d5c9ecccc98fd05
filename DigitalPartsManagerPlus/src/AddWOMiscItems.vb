Public Class AddWOMiscItems

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Starts True so a dialog closed without Add reads as cancelled; only a valid Add clears it.
    ''' </summary>
    Friend cancelFlag As Boolean = True
    Friend passMiscAmt, passMiscDesc As String

    Private Sub AddWOMiscItems_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub ButtonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdd.Click
        If (Description.Text = String.Empty) Then
            MsgBox("description is a required field", MsgBoxStyle.Information, "Input error")
            Description.Focus()
            Exit Sub
        End If
        If (Charges.Text = String.Empty) Then
            MsgBox("Amount is a required field", MsgBoxStyle.Information, "Input error")
            Charges.Focus()
            Exit Sub
        End If
        Try
            ' Pasted text and repeated dots get past the key filter, so the amount is parsed here
            ' before anything is passed back.
            Decimal.Parse(Charges.Text)
        Catch excpt As Exception
            MsgBox("Amount entered is not valid", MsgBoxStyle.Information, "Input error")
            Charges.Focus()
            Exit Sub
        End Try
        cancelFlag = False
        Try
            passMiscDesc = Description.Text
            ' Val reads text already accepted by Decimal.Parse; for example "12.5" is passed back
            ' as "12.50".
            passMiscAmt = Format(Val(Charges.Text), "0.00")
            ' Ending the dialog does not dispose it, so the caller can still read cancelFlag and the pass fields.
            Me.DialogResult = DialogResult.OK
        Catch excpt As Exception
            MsgBox(excpt.Message, MsgBoxStyle.OkOnly)
        End Try
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        ' set cancel flag and end the dialog
        cancelFlag = True
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub Charges_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Charges.KeyPress
        ' make sure only numbers or . are entered into the amount box
        If (CType(e.KeyChar, String) < "0" OrElse CType(e.KeyChar, String) > "9") Then
            If (e.KeyChar <> ControlChars.Back) AndAlso (CType(e.KeyChar, String) <> ".") Then
                e.Handled = True
            End If
        End If
    End Sub
End Class
