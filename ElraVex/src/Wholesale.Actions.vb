' A wholesale bill-of-sale form that shows a seller block and a GST rate read from text files,
' with the car rows from the Wholesale table. FillDataSet loads those rows into das1 and ListView1
' and keeps the last row's price in vehicleprice. It then calls the GST checkbox handler directly,
' so GST and the total always follow freshly loaded data. Delete removes the selected row by ID
' and reloads. The Close button writes das1 back through dap1 before closing, and printing hands
' the print controls to BillOfSale.PrintQuote with a preview flag.
Imports System.Data.OleDb

Partial Public Class Wholesale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the car of the wholesale bill, the seller block from dealerInfo.txt, and the GST/HST
    ''' number, MVDA registration and GST rate from options.txt.
    ''' </summary>
    Private Sub Wholesale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim sr As New IO.StreamReader(path & "\dealerInfo.txt")
            SName.Text = sr.ReadLine
            SAddress.Text = sr.ReadLine
            SCityTown.Text = sr.ReadLine
            SProvince.Text = sr.ReadLine
            SPostalCode.Text = sr.ReadLine
            STel.Text = sr.ReadLine
            SFax.Text = sr.ReadLine
            sr.Close()
        Catch
            MsgBox("Error cannot read from dealerinfo.txt", MsgBoxStyle.Exclamation, "Error")
        End Try
        Try
            Using options As New IO.StreamReader(path & "\options.txt")
            options.ReadLine()
            GSTNo = options.ReadLine
            SRegNo.Text = options.ReadLine
            For i = 4 To 7
                options.ReadLine()
            Next
            Dim s As String = options.ReadLine
            ' For "GST=13", IndexOf gives 3, so Remove(0, 4) leaves "13" and Val returns 13. With
            ' no "=", IndexOf is -1, nothing is removed, and Val parses the whole line.
            GSTRate = Val(s.Remove(0, s.IndexOf("=") + 1))
            End Using
        Catch
            MsgBox("Error cannot read  options", MsgBoxStyle.Exclamation, "Runtime Error")
        End Try
        ' This runs even if options.txt failed, so GSTNo keeps whatever value it already held.
        SGSTRegNo.Text = GSTNo
        FillDataSet()
    End Sub

    ' The car in table Wholesale: into das1 for printing and into the list, with its price and
    ' fuel, then the GST and total are worked out again.
    Private Sub FillDataSet()
        ' These resets mean an empty table leaves the list blank, the fuel box empty and the price
        ' at 0, so GST and the total come out as 0.
        das1.Clear()
        ListView1.Items.Clear()
        vehicleprice = 0
        TextBoxGas.Text = ""
        Try
            dap1.SelectCommand = New OleDbCommand("SELECT * FROM Wholesale", cnn1)
            dap1.Fill(das1, "Wholesale")
            For Each row As DataRow In das1.Tables("Wholesale").Rows
                Dim item As New ListViewItem(row("ID").ToString)
                item.SubItems.Add(row("Stock").ToString)
                item.SubItems.Add(row("aYear").ToString)
                item.SubItems.Add(row("Make").ToString)
                item.SubItems.Add(row("Model").ToString)
                item.SubItems.Add(row("TrimLevel").ToString)
                item.SubItems.Add(row("Colour").ToString)
                item.SubItems.Add(row("Odometer").ToString)
                item.SubItems.Add(row("VIN").ToString)
                item.SubItems.Add(Format(row("Price"), "$###,##0.00"))
                ListView1.Items.Add(item)
                ' Each row overwrites vehicleprice and the fuel text, so with several rows only
                ' the last one feeds GST and the total.
                vehicleprice = row("Price")
                TextBoxGas.Text = row("GasDieselHybrid").ToString
            Next
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        ' Called directly because CheckedChanged does not fire when the box state is unchanged,
        ' yet the price may have changed.
        CheckBoxGST_CheckedChanged(CheckBoxGST, EventArgs.Empty)
    End Sub

    Private Sub Print()
        BillOfSale.PrintQuote(PrintDialog1, PrintPreviewDialog1, PrintDocument1, False)
    End Sub

    Private Sub PrintPreview()
        PrintPreviewDialog1.WindowState = FormWindowState.Maximized
        ' The True flag asks PrintQuote for a preview, while Print passes False.
        BillOfSale.PrintQuote(PrintDialog1, PrintPreviewDialog1, PrintDocument1, True)
    End Sub

    Private Sub buttonPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonPrint.Click
        Print()
    End Sub

    Private Sub buttonClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles buttonClose.Click
        Try
            ' Any error from the update is dropped, and Finally closes the form either way.
            dap1.Update(das1, "Wholesale")
        Catch ex As Exception
        Finally
            Close()
        End Try
    End Sub
    Private Sub MenuClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MenuClose.Click
        Close()
    End Sub
    Private Sub MenuPrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MenuPrint.Click
        Print()
    End Sub
    Private Sub MenuPreview_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MenuPreview.Click
        PrintPreview()
    End Sub
    Private Sub ButtonDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ButtonDelete.Click
        Dim cmmDel As OleDbCommand
        If ListView1.SelectedItems.Count < 1 Then
            MsgBox("Select a vehicle to delete!", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "Error")
        Else
            Try
                cmmDel = New System.Data.OleDb.OleDbCommand
                With cmmDel
                    .Connection = cnn1
                    ' use "?" and @VAr for parameters, otherwise it wont work
                    'delete only the selected
                    .CommandText = "DELETE FROM Wholesale WHERE ID = ?"
                    .Parameters.Add("@ID", OleDbType.Integer)
                    ' OleDb binds "?" markers by position, so the parameter name does not match
                    ' anything in the SQL. Val turns the first column's text, the ID, into a
                    ' number.
                    .Parameters("@ID").Value = Val(ListView1.SelectedItems(0).Text)
                End With
                If MsgBoxResult.Ok = MsgBox("Delete selected vehicle?", MsgBoxStyle.OKCancel, "Confirm Delete") Then
                    ' begin to delete
                    cnn1.Open()
                    cmmDel.ExecuteNonQuery()
                    ListView1.Items.Clear()
                End If
            Catch e As Exception
                MsgBox("Error in deleting" & e.ToString, MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Error")
            Finally
                cnn1.Close()
            End Try
            ' The list is reloaded whether the delete ran, was cancelled or failed.
            FillDataSet()
        End If
    End Sub
    Private Sub DataGrid_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub
    Private Sub ButtonClear_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub
    Private Sub CheckBoxGST_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBoxGST.CheckedChanged
        If CheckBoxGST.Checked = True Then
            ' With a price of 20000 and a rate of 13, this gives 20000 * 0.13 = "2600". CStr
            ' leaves the value unformatted.
            TextBoxGST.Text = CStr(vehicleprice * (GSTRate / 100))
        Else
            TextBoxGST.Text = "0.00"
        End If
        ' Val reads the GST and licence boxes, treating blank as 0. For example, 20000 + 2600 +
        ' 100 gives "22700.00".
        TextBoxTotal.Text = Format(vehicleprice + Val(TextBoxGST.Text) + Val(TextBoxLicense.Text), "0.00")
    End Sub
    Private Sub TextBoxLicense_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBoxLicense.TextChanged
        ' Only the total is rebuilt here; the GST text stays as the checkbox handler last set it.
        TextBoxTotal.Text = Format(vehicleprice + Val(TextBoxGST.Text) + Val(TextBoxLicense.Text), "0.00")
    End Sub
    Private Sub TextBoxLicense_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxLicense.KeyPress
        ' Only digits, backspace (ControlChars.Back) and "." get through; pasted text skips this check.
        If eventArgs.KeyChar < "0" OrElse eventArgs.KeyChar > "9" Then
            If eventArgs.KeyChar <> ControlChars.Back AndAlso eventArgs.KeyChar <> "." Then
                ' Setting Handled drops the keystroke before it reaches the box.
                eventArgs.Handled = True
            End If
        End If
    End Sub
End Class
