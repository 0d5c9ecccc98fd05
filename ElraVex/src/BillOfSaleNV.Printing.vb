' Prints and previews the bill of sale through PrintDocument1 and a thank-you letter through
' PrintDocument2, and opens the insurance, loan-calculator and appraisal forms. Before the bill is
' printed or previewed, every tab is selected in turn and the calculation button's handler runs,
' so both happen before the document renders. Menu items reuse the buttons through PerformClick,
' which keeps one code path per action. The shared ThankYouLetter method lays out one page from
' the first row of a bill table. The Closing handler deletes the bill's row when the user discards
' an unsaved bill.
Partial Public Class BillOfSaleNV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a maximized preview bound to PrintDocument1 and hands it to ShowPreview. A failure
    ''' shows only the exception message, while Print shows the full ToString.
    ''' </summary>
    Private Sub PrintPreview()
        Try
            Dim PreviewDlg As New PrintPreviewDialog()
            PreviewDlg.Document = PrintDocument1
            PreviewDlg.FormBorderStyle = Windows.Forms.FormBorderStyle.Fixed3D
            PreviewDlg.WindowState = System.Windows.Forms.FormWindowState.Maximized
            ShowPreview(PreviewDlg)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub Print()
        Try
            ' Printing happens only when the dialog returns OK. Cancel or closing the dialog does
            ' nothing.
            If PrintDialog1.ShowDialog() = DialogResult.OK Then
                PrintDocument1.Print()
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub buttonPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonPrint.Click

        Dim i As Integer

        TabControl1.Refresh()

        ' get current tab
        Dim currTab As Integer = TabControl1.SelectedIndex

        ' Selecting each tab in turn shows every page once before ButtonCalc and Print run.
        ' Restoring currTab afterwards returns the user to the tab they were on.
        For i = 0 To TabControl1.TabCount - 1
            TabControl1.SelectedIndex = i
        Next
        TabControl1.SelectedIndex = currTab

        ' The calculation runs after the tab pass and before printing, so the printed bill follows
        ' the recalculation.
        ButtonCalc.PerformClick()

        Print()
    End Sub
    Private Sub MenuPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuPreview.Click

        Dim i As Integer

        TabControl1.Refresh()

        ' get current tab
        Dim currTab As Integer = TabControl1.SelectedIndex

        ' This is the same tab pass and recalculation as buttonPrint_Click, but it ends in a
        ' preview instead of the print dialog.
        For i = 0 To TabControl1.TabCount - 1
            TabControl1.SelectedIndex = i
        Next
        TabControl1.SelectedIndex = currTab

        ButtonCalc.PerformClick()

        PrintPreview()

    End Sub
    Private Sub MenuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuPrint.Click

        ' It routes through the button, so the menu gets the tab pass and recalculation too.
        buttonPrint.PerformClick()

    End Sub
    ''' <summary>
    ''' This one handler serves both the second calculate button and the menu item, by delegating to
    ''' ButtonCalc.
    ''' </summary>
    Private Sub ButtonCalc2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCalc2.Click, MenuCalculate.Click


        ButtonCalc.PerformClick()
    End Sub

    Private Sub ButtonPrintTY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrintTY.Click

        ' The thank-you letter is drawn by PrintDocument2's PrintPage handler. Unlike Print, there
        ' is no Try here.
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            PrintDocument2.Print()
        End If
    End Sub

    Private Sub ButtonInsurance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonInsurance.Click
        ' The credit-insurance certificate of this car (Insurance alone names this form's premium box).
        Dim frm As New Global.ElraVex.Insurance
        ' The insurance form is given the car id before it is shown. After the modal dialog closes
        ' it is disposed, since a form shown with ShowDialog is hidden rather than disposed on
        ' close.
        frm.carid = currCarID
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub ButtonLoanCalc2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLoanCalc2.Click

        Dim loanCalc As New LoanCalculator()
        ' The compare option is switched off before the calculator opens. The form is shown
        ' modeless, so each click opens another independent calculator.
        loanCalc.CheckBoxCompare.Enabled = False

        loanCalc.Show()
    End Sub

    Private Sub ButtonLoanCalculator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLoanCalculator.Click

        Dim loanCalc As New LoanCalculator()
        loanCalc.CheckBoxCompare.Enabled = False

        loanCalc.Show()
    End Sub

    Private Sub MenuPrintTY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuPrintTY.Click
        ' This does the same as ButtonPrintTY_Click.
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            PrintDocument2.Print()
        End If
    End Sub
    Private Sub MenuPreviewTY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuPreviewTY.Click
        Try
            Dim PreviewDlg As New PrintPreviewDialog()
            PreviewDlg.Document = PrintDocument2
            PreviewDlg.FormBorderStyle = Windows.Forms.FormBorderStyle.Fixed3D
            PreviewDlg.WindowState = System.Windows.Forms.FormWindowState.Maximized

            ShowPreview(PreviewDlg)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' It passes the form's BillOfSale table and dealer fields to the shared layout. HasMorePages
    ''' stays false, so the letter is always one page.
    ''' </summary>
    Private Sub PrintDocument2_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument2.PrintPage
        ThankYouLetter(PrintDocument2, e, das1.Tables("BillOfSale"), dealerName, daddress, dphone, dfax, thankyou)
    End Sub

    ''' <summary>
    ''' The thank-you letter of the quote and bill forms: the dealer's header, today's date, the
    ''' purchaser's name and address from the first row of bill, then the letter text with its name
    ''' and vehicle tags filled in.
    ''' </summary>
    Friend Shared Sub ThankYouLetter(ByVal document As System.Drawing.Printing.PrintDocument, ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal bill As DataTable, ByVal dealerName As String, ByVal daddress As String, ByVal dphone As String, ByVal dfax As String, ByVal thankyou As String)
        ' A failure anywhere after this point, including an empty bill table when row 0 is read,
        ' ends in the generic error box below.
        PrinterUnits(document, e)
        Try

            ' *** adjust margins ***
            With document.DefaultPageSettings.Margins()
                .Left = 100
                .Right = 100
                .Top = 100
                .Bottom = 100
            End With

            With document.PrinterSettings.DefaultPageSettings.Margins()
                .Left = 100
                .Right = 100
                .Top = 100
                .Bottom = 100
            End With

            ' *** set margins ***
            Dim leftMargin As Integer
            Dim rightMargin As Integer
            Dim topMargin As Integer
            Dim bottomMargin As Integer

            ' The drawing area is trimmed inward from the page bounds and margins. For example,
            ' with bounds 0 to 850 across and 0 to 1100 down, and margins of 100, leftMargin is
            ' 90, rightMargin 715, topMargin 95 and bottomMargin 980, giving a width of 625.
            With document.DefaultPageSettings()
                leftMargin = .Bounds.Left + .Margins.Left - 10
                rightMargin = .Bounds.Right - .Margins.Right - 35
                topMargin = .Bounds.Top + .Margins.Top - 5
                bottomMargin = .Bounds.Bottom - .Margins.Bottom - 20
            End With

            ' *** page size ***
            Dim lnPageWidth As Integer = rightMargin - leftMargin
            Dim lnPageHeight As Integer = bottomMargin - topMargin

            Dim textSize As New SizeF()

            Dim x As Integer = leftMargin
            Dim y As Integer = topMargin

            Dim hsplit As Integer = CInt((leftMargin + rightMargin) / 2) - 5
            Dim hsplit2 As Integer = CInt((leftMargin + rightMargin) / 2) + 5

            Dim taddress As Integer = leftMargin + CInt(lnPageWidth / 4)
            Dim taddress2 As Integer = rightMargin - CInt(lnPageWidth / 4)

            ' *** draw pens ***
            Dim penDrawing As New Pen(Color.Black, 1)
            Dim penDrawing2 As New Pen(Color.Black, 2)

            ' *** to draw the border rectangle ***
            Dim rectF As New RectangleF()
            Dim rect As New Rectangle()

            Dim yourDataView As New DataView(bill)

            ' *** fonts ***
            Dim font5 As New Font("Arial", 5)
            Dim font5b As New Font("Arial", 5, FontStyle.Bold)

            Dim font6 As New Font("Arial", 6)
            Dim font6b As New Font("Arial", 6, FontStyle.Bold)

            Dim font7 As New Font("Arial", 7)
            Dim font7b As New Font("Arial", 7, FontStyle.Bold)

            Dim font8 As New Font("Arial", 8)
            Dim font8b As New Font("Arial", 8, FontStyle.Bold)

            Dim font10 As New Font("Arial", 10)
            Dim font10b As New Font("Arial", 10, FontStyle.Bold)

            Dim font12 As New Font("Arial", 12)
            Dim font12b As New Font("Arial", 12, FontStyle.Bold)

            Dim font14 As New Font("Arial", 14)
            Dim font14b As New Font("Arial", 14, FontStyle.Bold)

            Dim Font12t As New Font("Times New Roman", 12)

            Dim fmtLeft As New StringFormat()
            fmtLeft.Alignment = StringAlignment.Near

            Dim fmtRight As New StringFormat()
            fmtRight.Alignment = StringAlignment.Far

            Dim fmtCenter As New StringFormat()
            fmtCenter.Alignment = StringAlignment.Center

            Dim symbol As String
            Dim pos1 As Integer
            Dim pos2 As Integer
            Dim countlines As Integer
            Dim measure As Integer

            ' The vehicle text is year, make and model from the first row, joined by single
            ' spaces.
            Dim vehicle As String = yourDataView(0)("Yearx") & " " & yourDataView(0)("Make") & " " & yourDataView(0)("Model")

            Dim start As Integer = 0
            ' The search pairs the first "<" with the first ">" after start. A known tag is
            ' replaced everywhere with Replace, and start stays put so the text is rescanned from
            ' the same point. An unknown tag moves start just past it. For "Dear <firstname>,
            ' <x>", <firstname> is replaced, the rescan finds <x>, start moves past its ">", and
            ' the next search finds no "<", which ends the loop.
            pos1 = thankyou.IndexOf("<")
            pos2 = thankyou.IndexOf(">")
            Do While (pos1 > -1)
                symbol = thankyou.Substring(pos1, (pos2 - pos1 + 1))

                If symbol.Equals("<firstname>") Then
                    ' The names go into this copy of the text only, so the next print starts
                    ' again from the tags.
                    thankyou = thankyou.Replace("<firstname>", yourDataView(0)("FirstName"))
                ElseIf symbol.Equals("<lastname>") Then
                    thankyou = thankyou.Replace("<lastname>", yourDataView(0)("LastName"))
                ElseIf symbol.Equals("<vehicle>") Then
                    thankyou = thankyou.Replace("<vehicle>", vehicle)
                Else
                    ' leave unknown tags as they are
                    start = Math.Max(pos1, pos2) + 1
                End If

                pos1 = thankyou.IndexOf("<", start)
                pos2 = thankyou.IndexOf(">", start)
            Loop

            ' The dealer block is indented 150 units from the left edge of the drawing area.
            x = leftMargin + 150

            rectF = New RectangleF(x, y, lnPageWidth, font14b.Height)
            e.Graphics.DrawString(dealerName.ToUpper, font14b, Brushes.Black, rectF, fmtLeft)

            ' The step below the dealer name uses the 12-point bold height, not the 14-point
            ' height used to draw it.
            y += font12b.Height

            rectF = New RectangleF(x, y, lnPageWidth, bottomMargin - y)
            ' The address is measured uppercased but drawn as given. The measurement only supplies
            ' countlines, the number of wrapped lines. If it wraps to two lines, the box is two
            ' font12 heights tall and y advances by the same amount.
            e.Graphics.MeasureString(daddress.ToUpper, font12, New SizeF(rectF.Width, rectF.Height), fmtLeft, measure, countlines)
            rectF = New RectangleF(x, y, lnPageWidth, countlines * font12.Height)
            e.Graphics.DrawString(daddress, font12, Brushes.Black, rectF, fmtLeft)

            y += countlines * font12.Height

            symbol = "Tel: " & dphone & "  Fax: " & dfax

            rectF = New RectangleF(x, y, lnPageWidth, font12.Height)
            e.Graphics.DrawString(symbol, font12, Brushes.Black, rectF, fmtLeft)

            ' A gap of three 10-point lines separates the letterhead from the dated body, which
            ' starts back at the left edge.
            y += 3 * font10.Height

            x = leftMargin

            rectF = New RectangleF(x, y, lnPageWidth, font12.Height)
            ' The date is today's, in the long date format of the current culture.
            e.Graphics.DrawString(Date.Today().ToLongDateString(), font12, Brushes.Black, rectF, fmtLeft)

            y += 2 * font12.Height

            rectF = New RectangleF(x, y, lnPageWidth, font12.Height)
            symbol = yourDataView(0)("FirstName") & " " & yourDataView(0)("LastName")

            e.Graphics.DrawString(symbol, font12, Brushes.Black, rectF, fmtLeft)

            y += font12.Height

            rectF = New RectangleF(x, y, lnPageWidth, font12.Height)
            symbol = yourDataView(0)("Address")

            e.Graphics.DrawString(symbol, font12, Brushes.Black, rectF, fmtLeft)

            y += font12.Height

            rectF = New RectangleF(x, y, lnPageWidth, font12.Height)
            ' The city, province and postal code share one line: a comma after the city and two
            ' spaces before the postal code.
            symbol = yourDataView(0)("CityTown") & ", " & yourDataView(0)("Province") & "  " & yourDataView(0)("PostalCode")

            e.Graphics.DrawString(symbol, font12, Brushes.Black, rectF, fmtLeft)

            y += 3 * font12.Height

            ' The letter body gets all the space left down to bottomMargin. DrawString wraps it to
            ' the width, and text past the rectangle is not printed, since there are no further
            ' pages.
            rectF = New RectangleF(x, y, lnPageWidth, bottomMargin - y)

            ' MultiLine
            e.Graphics.DrawString(thankyou, Font12t, Brushes.Black, rectF, fmtLeft)

            ' These releases run only when drawing completes, because the Catch does not repeat
            ' them.
            penDrawing.Dispose()
            penDrawing2.Dispose()
            font5.Dispose()
            font5b.Dispose()
            font6.Dispose()
            font6b.Dispose()
            font7.Dispose()
            font7b.Dispose()
            font8.Dispose()
            font8b.Dispose()
            font10.Dispose()
            font10b.Dispose()
            font12.Dispose()
            font12b.Dispose()
            font14.Dispose()
            font14b.Dispose()
            Font12t.Dispose()
            fmtLeft.Dispose()
            fmtRight.Dispose()
            fmtCenter.Dispose()

        Catch ex As Exception
            ' Only a generic message is shown; the exception details are not displayed.
            MsgBox("Error printing...", MsgBoxStyle.Critical, "error")
        End Try
    End Sub

    Private Sub BillOfSaleNV_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        ' An unsaved bill still has its row in BillOfSale. Answering Yes removes that row before
        ' closing, and No cancels the close.
        If Not Me.isSaved Then

            If MsgBox("This Bill of Sale is not saved.  Close without saving?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Save") = MsgBoxResult.Yes Then
                ' delete current record
                Dim cmd As New OleDb.OleDbCommand()
                Try
                    With cmd
                        .Connection = cnn1
                        ' OleDb binds "?" placeholders by their order, so the single parameter's
                        ' name does not matter.
                        .CommandText = "DELETE FROM BillOfSale WHERE ID = ?"
                        .Parameters.Add("@ID", OleDb.OleDbType.Integer)
                        .Parameters("@ID").Value = Me.currBillID
                    End With

                    cnn1.Open()
                    ' Errors from the delete are reported, and the form still closes.
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("Error... " + ex.Message, MsgBoxStyle.Critical, "Error")
                Finally
                    ' Close runs whether or not Open succeeded, so the connection is not left open
                    ' after the delete.
                    cnn1.Close()
                End Try
            Else
                e.Cancel = True
            End If
        End If
        
    End Sub

    Private Sub MenuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuSave.Click
        ' The menu item reuses the save button's handler.
        buttonSave.PerformClick()
    End Sub

    Private Sub ButtonAppraisal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAppraisal.Click
        ' It copies the customer's contact details and the vehicle's details from this form into a
        ' new appraisal form. Nothing is read back from that form after it closes, and it is
        ' disposed once the modal dialog returns.
        Dim appraisal As New TradeinAppraisal()

        appraisal.TextBoxFirstName.Text = Me.FirstName.Text
        appraisal.TextBoxLastName.Text = LastName.Text
        appraisal.TextBoxAddress.Text = Address.Text
        appraisal.TextBoxCity.Text = CityTown.Text
        appraisal.TextBoxProvince.Text = Province.Text
        appraisal.TextBoxPostalCode.Text = PostalCode.Text

        appraisal.TextBoxHPhone.Text = HomeTel.Text
        appraisal.TextBoxBPhone.Text = BusTel.Text
        appraisal.TextBoxEmail.Text = Email.Text

        appraisal.TextBoxVin.Text = tVIN.Text
        appraisal.TextBoxYear.Text = tYear.Text
        appraisal.TextBoxMake.Text = tMake.Text
        appraisal.TextBoxModel.Text = tModel.Text
        appraisal.TextBoxtrim.Text = tTrimLevel.Text
        appraisal.TextBoxColour.Text = tColour.Text
        appraisal.TextBoxOdometer.Text = tOdometer.Text
        appraisal.KM.Checked = tKM.Checked

        appraisal.ShowDialog()
        appraisal.Dispose()
        
    End Sub

End Class
