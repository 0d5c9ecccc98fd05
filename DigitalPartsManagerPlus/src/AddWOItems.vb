' Dialog that collects one work-order line item (code, description, quantity and unit cost) and
' derives a parts cost from the unit price using a parts markup percentage read from an options
' file when the form loads. The result is exposed through the Friend pass fields and cancelFlag,
' which stays True unless the Add handler gets through every check. Key filters limit Qty and
' UnitPrice to digits, backspace and dots. The markup checkbox and UnitPrice edits both recompute
' PartsCost: checked copies the raw unit price, unchecked applies the markup.
Partial Public Class AddWOItems

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ' Risky encapsulations !
    Friend passcode As String
    Friend passdescription As String
    Friend passQty As String
    Friend passUnitPrice As String
    Friend passParts As String
    ''' <summary>
    ''' Only the Add handler sets this to False, so closing the form any other way leaves it
    ''' reporting a cancel.
    ''' </summary>
    Friend cancelFlag As Boolean = True
    ''' <summary>
    ''' Holds a percentage, so 25 means the unit price is multiplied by 1.25; it stays 0 if the
    ''' options file cannot be read.
    ''' </summary>
    Dim partsMarkup As Double ' global parts markup and labour markup for the screen
    Dim labourMarkup As Double
    Dim tempstr As String
    Friend hrate As Decimal


    Private Sub ButtonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdd.Click

        If Code.Text.Trim = String.Empty Then
            MsgBox("Code is a required field", MsgBoxStyle.Information, "Input error")
            Code.Focus()
            Return
        End If

        If Description.Text = String.Empty Then
            MsgBox("Description is a required field", MsgBoxStyle.Information, "Input error")
            Description.Focus()
            Return
        End If
        ' check the syntax of form fields
        If Qty.Text = String.Empty Then
            MsgBox("Qty is a required field", MsgBoxStyle.Information, "Input error")
            Qty.Focus()
            Return
        End If
        ' Val returns 0 for "0", for a lone "." and for text with no leading number, so all of
        ' these are rejected here.
        If Val(Qty.Text) = 0 Then
            MsgBox("Qty must be a non zero number", MsgBoxStyle.Information, "Input error")
            Qty.Focus()
            Return
        End If
        Try

            ' The parsed value is discarded; this only checks the text. It also rejects decimals
            ' such as "1.5", which the key filter lets through, so quantities must be whole
            ' numbers.
            Dim temp As Integer = Integer.Parse(Qty.Text)

        Catch ex As Exception
            MsgBox("Qty must be a number", MsgBoxStyle.Information, "Input error")
            Qty.Focus()
            Return
        End Try
        If UnitPrice.Text = String.Empty Then
            MsgBox("Unit Cost is a required field", MsgBoxStyle.Information, "Input error")
            UnitPrice.Focus()
            Return
        End If
        Try

            ' This is only a check; the stored price is later rebuilt with Val, so text such as
            ' "12.5.3" is caught here before it is formatted.
            Dim temp As Decimal = Decimal.Parse(UnitPrice.Text)

        Catch ex As Exception
            MsgBox("Invalid Unit Cost", MsgBoxStyle.Information, "Input error")
            UnitPrice.Focus()
            UnitPrice.SelectAll()
            Return
        End Try
        cancelFlag = False
        Try
            passcode = Code.Text.Trim
            passdescription = Description.Text
            ' The checks above have already rejected an empty Qty and UnitPrice, so these fields
            ' hold the trimmed or formatted text.
            If Qty.Text = String.Empty Then
                passQty = "0"
            Else
                passQty = Qty.Text.Trim
            End If
            If UnitPrice.Text = String.Empty Then
                passUnitPrice = "0.00"
            Else
                ' Val reads the leading number, so "12.5" is stored as "12.50".
                passUnitPrice = Format(Val(UnitPrice.Text), "0.00")
            End If
            If PartsCost.Text = String.Empty Then
                passParts = "0.00"
            Else
                ' PartsCost is filled by the markup handlers, so this carries the marked-up price
                ' unless the checkbox is ticked.
                passParts = Format(Val(PartsCost.Text), "0.00")
            End If
            ' Setting DialogResult ends the dialog without disposing it (Hide would leave the caller
            ' disabled on Mono), so the caller can still read the pass fields.
            Me.DialogResult = DialogResult.OK

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        cancelFlag = True
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub AddWOItems_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Open options file

        Try
            ' Lines one to four of options.txt are read and ignored; line five gives the parts
            ' markup and line six the labour markup.
            Dim inputstream As New System.IO.StreamReader(System.Windows.Forms.Application.StartupPath & "\options.txt")

            tempstr = inputstream.ReadLine()
            tempstr = inputstream.ReadLine()
            tempstr = inputstream.ReadLine()
            tempstr = inputstream.ReadLine()
            partsMarkup = Val(inputstream.ReadLine())
            labourMarkup = Val(inputstream.ReadLine())

            inputstream.Close()

        Catch

            MsgBox("Error cannot read from options file", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Error")

        End Try

    End Sub

    Private Sub UnitPrice_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnitPrice.TextChanged
        If CheckBoxMarkUp.Checked = True Then
            PartsCost.Text = Format(Val(UnitPrice.Text), "0.00")
        Else
            ' With a unit price of 10 and a markup of 25, this gives 10 × 1.25 = 12.50.
            Dim partstext As Decimal = CDec(Val(UnitPrice.Text) * (1 + (partsMarkup / 100)))
            PartsCost.Text = Format(partstext, "0.00")
        End If
    End Sub

    Private Sub Qty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Qty.KeyPress

        ' Only digits, backspace and "." get through. Pasted text is not filtered by KeyPress,
        ' which is one reason the Add handler parses the fields again.
        If e.KeyChar < "0" OrElse e.KeyChar > "9" Then
            If e.KeyChar <> ControlChars.Back AndAlso e.KeyChar <> "." Then
                e.Handled = True
            End If
        End If

    End Sub

    Private Sub UnitPrice_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles UnitPrice.KeyPress

        If e.KeyChar < "0" OrElse e.KeyChar > "9" Then
            If e.KeyChar <> ControlChars.Back AndAlso e.KeyChar <> "." Then
                e.Handled = True
            End If
        End If

    End Sub

    Private Sub MiscCharges_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        If e.KeyChar < "0" OrElse e.KeyChar > "9" Then
            If e.KeyChar <> ControlChars.Back AndAlso e.KeyChar <> "." Then
                e.Handled = True
            End If
        End If

    End Sub

    Private Sub CheckBoxMarkUp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxMarkUp.CheckedChanged
        ' Uses the same rule as UnitPrice_TextChanged, so toggling the box refreshes PartsCost
        ' without the price having to be retyped.
        If CheckBoxMarkUp.Checked = True Then
            PartsCost.Text = Format(Val(UnitPrice.Text), "0.00")
        Else
            Dim partstext As Decimal = CDec(Val(UnitPrice.Text) * (1 + (partsMarkup / 100)))
            PartsCost.Text = Format(partstext, "0.00")
        End If
    End Sub

End Class
