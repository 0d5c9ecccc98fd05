' Prints the current insurance record onto fixed positions of a single page, validates the form's
' edits and writes them back to the Insurance table, and recalculates the insurance term when the
' end month changes. The print handler reads every value from the first row of das2's Insurance
' table, plus dealer lines from dealerInfo.txt. That is why the update handler refills das2
' through dap2 after each save: a later print then shows the saved values. The update and
' end-month handlers both build dates through the same imonth, iyear and idate fields, so those
' fields hold only what the last handler computed.
Imports System.Math
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.IO

Partial Public Class Insurance : Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once per printed page. HasMorePages is never set, so it keeps its default of False and
    ''' the document is always one page. Each value is drawn into a rectangle one font height tall,
    ''' placed by offsets from the derived margins. Text wider than its rectangle wraps onto a line
    ''' below that height, and that line is clipped.
    ''' </summary>
    Private Sub PrintDocument2_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument2.PrintPage
        PrinterUnits(sender, e)
        Dim text As String
        Dim leftmargin, rightmargin, topmargin, bottommargin, centermargin As Integer
        Dim Width, Height As Integer
        'Read dealer info from file
        Try
            ' dealerInfo.txt is read as seven lines in a fixed order: name, four address lines,
            ' phone and fax.
            Dim dreader As StreamReader
            dreader = New StreamReader(path & "\dealerInfo.txt")
            dealerName = dreader.ReadLine()
            daddress = dreader.ReadLine()
            ' The address becomes line2 & line3 & ", " & line4 & "  " & line5. For example, "12
            ' Main St ", "Unit 4", "Town" and "AB" give "12 Main St Unit 4, Town  AB". No
            ' separator is added between the first two address lines, so any spacing there must
            ' come from the file.
            daddress = daddress & dreader.ReadLine & ", "
            daddress = daddress & dreader.ReadLine & "  "
            daddress = daddress + dreader.ReadLine
            dphone = dreader.ReadLine
            dfax = dreader.ReadLine
            dreader.Close()
        Catch
            ' Printing continues after this message. dealerName, daddress and dphone keep whatever
            ' they already held, including any lines read before the failure.
            MsgBox("Error cannot read from dealerinfo.txt", MsgBoxStyle.Exclamation, "Error")
        End Try

        'Create a DataView with the Table "Insurance"
        Dim dv As DataView
        ' Every printed field comes from dv.Item(0), so the Insurance table in das2 must already
        ' hold at least one row; with none, the first access throws.
        dv = New DataView(das2.Tables("Insurance"))

        ' The same margins (left and right 30, top and bottom 100) go on both the document's and
        ' the printer's default page settings; only the document's settings are read below.
        With PrintDocument2.DefaultPageSettings.Margins
            .Left = 30
            .Right = 30
            .Top = 100
            .Bottom = 100
        End With
        With PrintDocument2.PrinterSettings.DefaultPageSettings.Margins
            .Left = 30
            .Right = 30
            .Top = 100
            .Bottom = 100
        End With
        With PrintDocument2.DefaultPageSettings
            ' Fixed offsets shrink the area further. With page bounds 0,0 to 850,1100: leftmargin
            ' = 0+30-10 = 20, rightmargin = 850-30-35 = 785, topmargin = 0+100-5 = 95 and
            ' bottommargin = 1100-100-20 = 980, so Width is 765.
            leftmargin = .Bounds.Left + .Margins.Left - 10
            rightmargin = .Bounds.Right - .Margins.Right - 35
            topmargin = .Bounds.Top + .Margins.Top - 5
            bottommargin = .Bounds.Bottom - .Margins.Bottom - 20
        End With
        ' The / operator gives a Double, and assigning it to an Integer rounds .5 to the nearest
        ' even number, so (785+20)/2 = 402.5 becomes 402.
        centermargin = (rightmargin + leftmargin) / 2
        'Create a pen and a font for drawing to the page. Create string formats
        Width = rightmargin - leftmargin
        Height = bottommargin - topmargin
        Dim x, y As Integer
        Dim g As SizeF
        ' The term rows start 50 right of and 80 below the derived margins; with the example
        ' margins that is x = 70, y = 175.
        x = leftmargin + 50
        y = topmargin + 80
        Dim cellpen As New Pen(Color.Black, 1)
        Dim tablepen As New Pen(Color.Black, 2)

        Dim targetRect As New RectangleF
        Dim sourceRect As New Rectangle

        Dim font As New Font("Arial", 8, FontStyle.Regular)
        Dim left As New StringFormat()
        left.Alignment = StringAlignment.Near
        Dim right As New StringFormat()
        right.Alignment = StringAlignment.Far
        ' Columns step right by 170 and then 150. Date cells are a quarter of Width wide (191.25
        ' in the example) and the others an eighth (95.625). The first row's values therefore land
        ' at x = 70, 240 and 390.
        Dim rectsize = New RectangleF(x, y, (Width / 4), font.Height) : targetRect = rectsize
        ' The date prints as abbreviated month, a literal dot, day and year, so 5 March 2021
        ' prints as "Mar. 05, 2021".
        text = Format((dv.Item(0).Row("begindate")), "MMM. dd, yyyy")
        e.Graphics.DrawString(text, font, Brushes.Black, targetRect, left)
        x = x + 170
        rectsize = New RectangleF(x, y, (Width / 8), font.Height) : targetRect = rectsize
        text = CStr((dv.Item(0).Row("loanterm")))
        e.Graphics.DrawString(text, font, Brushes.Black, targetRect, left)
        x = x + 150
        rectsize = New RectangleF(x, y, (Width / 8), font.Height) : targetRect = rectsize
        ' Two decimals with thousands grouping: 1234.5 prints as "1,234.50" and 0 prints as
        ' "0.00".
        text = Format((dv.Item(0).Row("monthlypayment")), "###,##0.00")
        e.Graphics.DrawString(text, font, Brushes.Black, targetRect, left)

        x = leftmargin + 50
        y = y + 30
        rectsize = New RectangleF(x, y, (Width / 4), font.Height) : targetRect = rectsize
        text = Format((dv.Item(0).Row("enddate")), "MMM. dd, yyyy")
        e.Graphics.DrawString(text, font, Brushes.Black, targetRect, left)
        x = x + 170
        rectsize = New RectangleF(x, y, (Width / 8), font.Height) : targetRect = rectsize
        text = CStr((dv.Item(0).Row("insuranceterm")))
        e.Graphics.DrawString(text, font, Brushes.Black, targetRect, left)
        x = x + 150
        rectsize = New RectangleF(x, y, (Width / 8), font.Height) : targetRect = rectsize
        ' The format has a positive and a negative section. 2500 prints as "$2,500.00", while
        ' -2500 uses the second section and prints as "(2500.00)", without a dollar sign or
        ' grouping.
        text = Format((dv.Item(0).Row("residualvalue")), "$###,##0.00;(#####0.00)")
        e.Graphics.DrawString(text, font, Brushes.Black, targetRect, left)

        x = x + 150
        rectsize = New RectangleF(x, y, (Width / 8), font.Height) : targetRect = rectsize
        text = CStr((dv.Item(0).Row("interestrate")))
        e.Graphics.DrawString(text, font, Brushes.Black, targetRect, left)

        x = x + 150
        rectsize = New RectangleF(x, y, (Width / 8), font.Height) : targetRect = rectsize
        text = CStr((dv.Item(0).Row("amortperiod")))
        e.Graphics.DrawString(text, font, Brushes.Black, targetRect, left)

        ' Applicant rows start 10 further right than the term rows, and date of birth and sex
        ' follow at +520 and +145.
        x = leftmargin + 60
        y = y + 45
        rectsize = New RectangleF(x, y, (Width / 2), font.Height) : targetRect = rectsize
        text = CStr((dv.Item(0).Row("apfname")) & "     " & (dv.Item(0).Row("apmname")) & "      " & (dv.Item(0).Row("aplname")))
        e.Graphics.DrawString(text, font, Brushes.Black, targetRect, left)

        x = x + 520
        rectsize = New RectangleF(x, y, (Width / 8), font.Height) : targetRect = rectsize
        text = Format((dv.Item(0).Row("apdob")), "MM/dd/yyyy")
        e.Graphics.DrawString(text, font, Brushes.Black, targetRect, left)

        x = x + 145
        rectsize = New RectangleF(x, y, (Width / 8), font.Height) : targetRect = rectsize
        text = CStr((dv.Item(0).Row("apsex")))
        e.Graphics.DrawString(text, font, Brushes.Black, targetRect, left)

        x = leftmargin + 60
        y = y + 25

        rectsize = New RectangleF(x, y, (Width / 2), font.Height) : targetRect = rectsize
        text = CStr((dv.Item(0).Row("apaptno")) & " " & (dv.Item(0).Row("apstreet")) & ", ")
        text = CStr(text & (dv.Item(0).Row("apcity")) & " " & (dv.Item(0).Row("approvince")) & " " & (dv.Item(0).Row("appostalcode")))
        e.Graphics.DrawString(text, font, Brushes.Black, targetRect, left)

        x = x + 520
        rectsize = New RectangleF(x, y, (Width / 4), font.Height) : targetRect = rectsize
        text = CStr((dv.Item(0).Row("aptelephone")))
        e.Graphics.DrawString(text, font, Brushes.Black, targetRect, left)

        ' Co-applicant rows print only when the saved row's coappresent is True. They sit at fixed
        ' y positions 310 and 335, so the creditor row at 385 stays in the same place whether or
        ' not they print.
        If (dv.Item(0).Row("coappresent") = True) Then
            x = leftmargin + 60
            y = 310

            rectsize = New RectangleF(x, y, (Width / 2), font.Height) : targetRect = rectsize
            text = CStr((dv.Item(0).Row("coapfname")) & "      " & (dv.Item(0).Row("coapmname")) & "      " & (dv.Item(0).Row("coaplname")))
            e.Graphics.DrawString(text, font, Brushes.Black, targetRect, left)

            x = x + 520
            rectsize = New RectangleF(x, y, (Width / 8), font.Height) : targetRect = rectsize
            text = Format((dv.Item(0).Row("coapdob")), "MM/dd/yyyy")
            e.Graphics.DrawString(text, font, Brushes.Black, targetRect, left)

            x = x + 145
            rectsize = New RectangleF(x, y, (Width / 8), font.Height) : targetRect = rectsize
            text = CStr((dv.Item(0).Row("coapsex")))
            e.Graphics.DrawString(text, font, Brushes.Black, targetRect, left)

            x = leftmargin + 60
            y = y + 25

            rectsize = New RectangleF(x, y, (Width / 2), font.Height) : targetRect = rectsize
            text = CStr((dv.Item(0).Row("coapaptno")) & " " & (dv.Item(0).Row("coapstreet")) & ", ")
            text = CStr(text & (dv.Item(0).Row("coapcity")) & ", " & (dv.Item(0).Row("coapprovince")) & " " & (dv.Item(0).Row("coappostalcode")))
            e.Graphics.DrawString(text, font, Brushes.Black, targetRect, left)

            x = x + 520
            rectsize = New RectangleF(x, y, (Width / 4), font.Height) : targetRect = rectsize
            text = CStr((dv.Item(0).Row("coaptelephone")))
            e.Graphics.DrawString(text, font, Brushes.Black, targetRect, left)


        End If
        x = leftmargin + 70
        y = 385
        'Creditor
        rectsize = New RectangleF(x, y, (3 * Width / 2), font.Height) : targetRect = rectsize
        text = CStr((dv.Item(0).Row("creditorname")))
        ' Only the creditor name comes from the saved row. The suite, street, city, province,
        ' postal code and the phone below come from the form's creditor text boxes as they are at
        ' print time.
        text = text & ", " & Textcreditorsuiteno.Text & " " & Textcreditorstreet.Text & "'" & " " & Textcreditorcity.Text & ", " & Textcreditorprovince.Text & ", " & Textcreditorpostalcode.Text
        e.Graphics.DrawString(text, font, Brushes.Black, targetRect, left)

        x = x + 570
        rectsize = New RectangleF(x, y, (Width / 4), font.Height) : targetRect = rectsize
        text = Textcreditorphone.Text
        e.Graphics.DrawString(text, font, Brushes.Black, targetRect, left)

        'dealerInfo.
        x = leftmargin + 70
        y = y + 30
        rectsize = New RectangleF(x, y, (3 * Width), font.Height) : targetRect = rectsize
        ' The dealer name and assembled address share one wide cell. The dealer phone prints in
        ' the same column as the creditor phone (x = 90+570 = 660 in the example).
        text = dealerName & daddress
        e.Graphics.DrawString(text, font, Brushes.Black, targetRect, left)
        x = x + 570
        rectsize = New RectangleF(x, y, (Width / 4), font.Height) : targetRect = rectsize
        text = dphone
        e.Graphics.DrawString(text, font, Brushes.Black, targetRect, left)
        cellpen.Dispose()
        tablepen.Dispose()
        font.Dispose()
        left.Dispose()
        right.Dispose()
    End Sub

    ''' <summary>
    ''' Validates the dates and the creditor choice, collecting every problem into one message. Only
    ''' when all checks pass does it bind the form's fields to a positional UPDATE of the row
    ''' matching carid and save it after confirmation.
    ''' </summary>
    Private Sub Buttonupdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonupdate.Click
        Dim errormessage As String
        errormessage = "The Following Input Errors Occurred" & Environment.NewLine
        Dim begindate, enddate, dateofbirth, cobirthdate As DateTime


        ' flag1 records whether a co-applicant is included and becomes the coappresent value.
        ' flag2 starts True and is cleared by any failed check, and it alone decides whether the
        ' write happens.
        Dim flag1 As Boolean = False
        Dim flag2 As Boolean = True


        'Check start date

        imonth = Combobeginmonth.SelectedIndex + 1
        ' Month and day come from list positions (index 0 means month 1 or day 1), and the year
        ' comes from the selected text through Val. An unselected list has index -1, giving 0,
        ' which the DateTime constructor rejects.
        iyear = Val(Combobeginyear.SelectedItem)
        idate = Combobeginday.SelectedIndex + 1


        Try
            ' The DateTime constructor throws for impossible dates, and that is the validity test.
            ' Month 2, day 30 fails and adds "Invalid START DATE", and so does year 0 from
            ' non-numeric text.
            Dim Validdate As New DateTime(iyear, imonth, idate)
            begindate = Validdate
        Catch
            errormessage = errormessage & Environment.NewLine & "Invalid START DATE"
            flag2 = False
        End Try
        imonth = Comboendmonth.SelectedIndex + 1
        iyear = Val(Comboendyear.SelectedItem)
        idate = Comboenddate.SelectedIndex + 1
        Try
            Dim Validdate As New DateTime(iyear, imonth, idate)
            enddate = Validdate
        Catch
            errormessage = errormessage & Environment.NewLine & "Invalid END DATE"
            flag2 = False
        End Try

        imonth = Combobdmonth.SelectedIndex + 1
        ' The birth year is typed rather than picked, so Val reads only leading digits. "1985"
        ' gives 1985, "85" gives year 85 (accepted), and text with no leading digits gives 0,
        ' which fails.
        iyear = Val(Textbdyear.Text)
        idate = Combobdday.SelectedIndex + 1
        Try
            Dim Validdate As New DateTime(iyear, imonth, idate)
            dateofbirth = Validdate
        Catch
            errormessage = errormessage & Environment.NewLine & "Invalid Date of Birth"
            flag2 = False
        End Try

        If (CheckBox1.Checked = True) Then
            flag1 = True

            imonth = Combocbmonth.SelectedIndex + 1
            iyear = Val(Textcbyear.Text)
            idate = Combocbdate.SelectedIndex + 1
            Try
                Dim Validdate As New DateTime(iyear, imonth, idate)
                cobirthdate = Validdate
            Catch
                errormessage = errormessage & Environment.NewLine & "Invalid co-applicant Date of Birth"
                flag2 = False
            End Try
        Else
            Try
                flag1 = False
                cobirthdate.ToShortDateString()
                ' Without a co-applicant the birth date is set to Nothing, which for a DateTime is
                ' midnight on 1 January of year 1. That value is still bound to @coapdob.
                cobirthdate = Nothing
            Catch
                errormessage = errormessage & Environment.NewLine & "No co-applicant"
                flag2 = False
            End Try
        End If


        Try
            ' The creditor combo must hold something other than empty text or its placeholder.
            ' Inside the Catch, Err.Description returns the thrown message, so it joins the
            ' collected errors.
            If String.Equals(ComboBox2.Text, "") Or String.Equals(ComboBox2.Text, "Select Creditor") Then
                Throw New Exception("Please Select a Creditor or Financial Institution from the list")

            End If
        Catch ex As Exception
            errormessage = errormessage & Environment.NewLine & Err.Description
            flag2 = False
        End Try

        If flag2 = True Then
            'Updates table with insurance details
            Dim iCmdComm As New OleDb.OleDbCommand
            Try
                With iCmdComm
                    .Connection = cnn1
                    ' OleDb binds ? placeholders by position, not by name. The Parameters.Add
                    ' calls below must therefore follow the SET list exactly and end with @carid
                    ' for the WHERE clause; reordering either side writes values into the wrong
                    ' columns.
                    .CommandText = "UPDATE Insurance SET begindate=?, enddate=?, netamount=?, loanterm=?, insuranceterm=?, monthlypayment=?, residualvalue=?, interestrate=?, amortperiod=?,apfname=?, apmname=?, aplname=?, apdob=?, apsex=?, apaptno=?, apstreet=?, apcity=?, approvince=?, appostalcode=?, aptelephone=?, coappresent=?, coapfname=?, coapmname=?, coaplname=?, coapdob=?, coapsex=?, coapaptno=?, coapstreet=?, coapcity=?, coapprovince=?, coappostalcode=?, coaptelephone=?, creditorname=?, insurer=? WHERE carid = ?"

                    .Parameters.Add("@begindate", OleDbType.Date)
                    .Parameters.Add("@enddate", OleDbType.Date)
                    .Parameters.Add("@netamount", OleDbType.Double)
                    .Parameters.Add("@loanterm", OleDbType.Integer)
                    .Parameters.Add("@insuranceterm", OleDbType.Integer)
                    .Parameters.Add("@monthlypayment", OleDbType.Double)
                    .Parameters.Add("@residualvalue", OleDbType.Double)
                    .Parameters.Add("@interestrate", OleDbType.Single)
                    .Parameters.Add("@amortperiod", OleDbType.Integer)

                    .Parameters.Add("@apfname", OleDbType.LongVarWChar)
                    .Parameters.Add("@apmname", OleDbType.LongVarWChar)
                    .Parameters.Add("@aplname", OleDbType.LongVarWChar)
                    .Parameters.Add("@apdob", OleDbType.Date)
                    .Parameters.Add("@apsex", OleDbType.LongVarWChar)
                    .Parameters.Add("@apaptno", OleDbType.LongVarWChar)
                    .Parameters.Add("@apstreet", OleDbType.LongVarWChar)
                    .Parameters.Add("@apcity", OleDbType.LongVarWChar)
                    .Parameters.Add("@approvince", OleDbType.LongVarWChar)
                    .Parameters.Add("@appostalcode", OleDbType.LongVarWChar)
                    .Parameters.Add("@aptelephone", OleDbType.LongVarWChar)


                    .Parameters.Add("@coappresent", OleDbType.Boolean)
                    .Parameters.Add("@coapfname", OleDbType.LongVarWChar)
                    .Parameters.Add("@coapmname", OleDbType.LongVarWChar)
                    .Parameters.Add("@coaplname", OleDbType.LongVarWChar)
                    .Parameters.Add("@coapdob", OleDbType.Date)
                    .Parameters.Add("@coapsex", OleDbType.LongVarWChar)
                    .Parameters.Add("@coapaptno", OleDbType.LongVarWChar)
                    .Parameters.Add("@coapstreet", OleDbType.LongVarWChar)
                    .Parameters.Add("@coapcity", OleDbType.LongVarWChar)
                    .Parameters.Add("@coapprovince", OleDbType.LongVarWChar)
                    .Parameters.Add("@coappostalcode", OleDbType.LongVarWChar)
                    .Parameters.Add("@coaptelephone", OleDbType.LongVarWChar)


                    .Parameters.Add("@creditorname", OleDbType.LongVarWChar)
                    .Parameters.Add("@insurer", OleDbType.LongVarWChar)


                    .Parameters.Add("@carid", OleDbType.Integer)

                    ' The numeric boxes pass through CDbl and CInt, which throw on text that is
                    ' not a number. That stops the assignments at that point and shows the generic
                    ' message from the Catch below.
                    .Parameters("@begindate").Value = begindate
                    .Parameters("@enddate").Value = enddate
                    .Parameters("@netamount").Value = CDbl(TextNetamount.Text)
                    .Parameters("@loanterm").Value = CInt(Textloanterm.Text)
                    .Parameters("@insuranceterm").Value = CInt(Textinsuranceterm.Text)
                    .Parameters("@monthlypayment").Value = CDbl(TextMonthlypayment.Text)
                    .Parameters("@residualvalue").Value = CDbl(Textresidualpayment.Text)
                    .Parameters("@interestrate").Value = CDbl(Textinterestrate.Text)
                    .Parameters("@amortperiod").Value = CInt(Textamort.Text)


                    .Parameters("@apfname").Value = TextFirstName.Text
                    .Parameters("@apmname").Value = TextMiddleName.Text
                    .Parameters("@aplname").Value = TextLastName.Text
                    .Parameters("@apdob").Value = dateofbirth
                    ' Sex is stored as the text "Male" or "Female", according to which radio
                    ' button is checked.
                    If RadioButton1.Checked = True Then 'Male
                        .Parameters("@apsex").Value = "Male"
                    ElseIf RadioButton2.Checked = True Then 'Female
                        .Parameters("@apsex").Value = "Female"
                    End If

                    .Parameters("@apaptno").Value = Textbaptno.Text
                    .Parameters("@apstreet").Value = Textbstreet.Text
                    .Parameters("@apcity").Value = Textbcity.Text
                    .Parameters("@approvince").Value = Textbprovince.Text
                    .Parameters("@appostalcode").Value = Textbpostalcode.Text
                    .Parameters("@aptelephone").Value = Textbphone.Text


                    If flag1 = True Then
                        .Parameters("@coappresent").Value = True
                    Else
                        .Parameters("@coappresent").Value = False
                    End If

                    .Parameters("@coapfname").Value = Textcbfirstname.Text
                    .Parameters("@coapmname").Value = Textcbmiddlename.Text
                    .Parameters("@coaplname").Value = Textcblastname.Text
                    .Parameters("@coapdob").Value = cobirthdate
                    ' Co-applicant sex is written only when a co-applicant is included, otherwise
                    ' as an empty string. The co-applicant name and address parameters are bound
                    ' from their text boxes either way.
                    If RadioButton3.Checked And flag1 = True Then 'Male
                        .Parameters("@coapsex").Value = "Male"
                    ElseIf RadioButton4.Checked And flag1 = True Then 'Female
                        .Parameters("@coapsex").Value = "Female"
                    Else
                        .Parameters("@coapsex").Value = ""
                    End If
                    .Parameters("@coapaptno").Value = Textcbaptno.Text
                    .Parameters("@coapstreet").Value = Textcbstreet.Text
                    .Parameters("@coapcity").Value = Textcbcity.Text
                    .Parameters("@coapprovince").Value = Textcbprovince.Text
                    .Parameters("@coappostalcode").Value = Textcbpostalcode.Text
                    .Parameters("@coaptelephone").Value = Textcbtelephone.Text

                    .Parameters("@creditorname").Value = Textcreditorname.Text
                    If RadioButton5.Checked = True Then
                        .Parameters("@insurer").Value = "PSG"
                    ElseIf RadioButton6.Checked = True Then
                        .Parameters("@insurer").Value = "ACE INA"
                    End If

                    ' carid is not declared in this method, so it is form-level state; its value
                    ' selects which row the UPDATE changes.
                    .Parameters("@carid").Value = carid
                End With
            Catch
                MsgBox("Error....")
            End Try
            Try
                ' Nothing is written unless the user answers Yes; a No leaves the database and the
                ' buttons unchanged.
                If MsgBox("Are you sure to save changes to the database", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Confirmation required") = MsgBoxResult.Yes Then

                    ' The connection is open only for this one command. Finally closes it on every
                    ' path, including a No answer where it was never opened, and
                    ' OleDbConnection.Close does nothing on a closed connection.
                    cnn1.Open()
                    iCmdComm.ExecuteNonQuery()
                    MsgBox("Saved details of Insurance to Database", MsgBoxStyle.Information, "Success")
                    ' Preview and print read das2, so it is read again as after a first save.
                    das2.Clear()
                    dap2.Fill(das2, "Insurance")
                    ' After a save, Save is disabled and View, Print and Update are enabled, so
                    ' later edits go through this UPDATE path.
                    ButtonSave.Enabled = False
                    ButtonView.Enabled = True
                    ButtonPrint.Enabled = True
                    Buttonupdate.Enabled = True
                End If
            Catch ex As Exception
                MsgBox("Error Saving insurance details to Database" & ex.Message, MsgBoxStyle.Exclamation, "Error")
            Finally
                cnn1.Close()

            End Try

        Else
            ' When any check failed, nothing is saved and all collected messages show at once,
            ' each on its own line under the heading.
            MsgBox(errormessage, MsgBoxStyle.Exclamation, "Input Errors")
        End If

    End Sub

    ''' <summary>
    ''' Recomputes the insurance term from the begin and end date lists. It is attached only to
    ''' Comboendmonth, so changing the other date lists alone does not refresh the term.
    ''' </summary>
    Private Sub Comboendmonth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Comboendmonth.SelectedIndexChanged
        ' startdate and enddate are not declared here, so they are form-level fields. An invalid
        ' date shows a message, and the field keeps its previous value, which DateDiff then uses.
        imonth = Combobeginmonth.SelectedIndex + 1
        iyear = Val(Combobeginyear.SelectedItem)
        idate = Combobeginday.SelectedIndex + 1

        Try
            startdate = New DateTime(iyear, imonth, idate)
        Catch ex As Exception
            MsgBox("Error in start date" & ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try


        ' The end date is built only once the end-year list shows something other than its "Year"
        ' placeholder.
        If Comboendyear.Text <> "Year" Then
            imonth = Comboendmonth.SelectedIndex + 1
            iyear = Val(Comboendyear.SelectedItem)
            idate = Comboenddate.SelectedIndex + 1
            Try
                enddate = New DateTime(iyear, imonth, idate)
            Catch ex As Exception
                MsgBox("Error in end date" & ex.Message, MsgBoxStyle.Exclamation, "Error")
            End Try
            ' DateDiff by month counts the calendar month boundaries crossed and ignores the day.
            ' 15 Mar 2021 to 14 Mar 2024 gives 36, 31 Jan to 1 Feb gives 1, and an end before the
            ' start gives a negative count.
            Textinsuranceterm.Text = DateDiff(DateInterval.Month, startdate, enddate)
        End If
    End Sub

End Class
