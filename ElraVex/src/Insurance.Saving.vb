' Handles the insurance form's save, print-preview, print and co-applicant actions, and keeps the
' insurance term in months up to date. ButtonSave_Click checks the dates, names, address and
' creditor, and gathers every problem into one message. If all checks pass, it inserts one row
' into the Insurance table over cnn1 with a positional OleDb command. It then reloads das2 for the
' current carid and switches the buttons from save to view, print and update. RadioButton5 and
' RadioButton6 pick both the document that is previewed or printed and the insurer name that is
' saved. The date handlers share the imonth, iyear and idate variables and write the month count
' that the save later requires to be positive.
Imports system.globalization
Imports system.text
Imports system.data.oledb

Partial Public Class Insurance

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Previews the document that matches the selected insurer button. If neither RadioButton5 nor
    ''' RadioButton6 is checked, the dialog is created but nothing is shown. An exception raised
    ''' while setting up or showing the preview is reported in a message box and does not propagate.
    ''' </summary>
    Private Sub ButtonView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonView.Click
        Dim PrintPreviewDialog1 As New PrintPreviewDialog()
        If RadioButton5.Checked Then
            Try
                PrintPreviewDialog1.Document = PrintDocument1
                PrintPreviewDialog1.FormBorderStyle = FormBorderStyle.Fixed3D
                PrintPreviewDialog1.WindowState = FormWindowState.Maximized
                ShowPreview(PrintPreviewDialog1)
            Catch objex As Exception
                MessageBox.Show(objex.Message)
            End Try
        ElseIf RadioButton6.Checked Then
            Try
                PrintPreviewDialog1.Document = PrintDocument2
                PrintPreviewDialog1.FormBorderStyle = FormBorderStyle.Fixed3D
                PrintPreviewDialog1.WindowState = FormWindowState.Maximized
                ShowPreview(PrintPreviewDialog1)
            Catch objex As Exception
                MessageBox.Show(objex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Unlike the preview, printing falls back to PrintDocument2 whenever RadioButton5 is not
    ''' checked, so with neither option selected the second document prints. Printing starts only
    ''' when the user confirms the print dialog with OK.
    ''' </summary>
    Private Sub ButtonPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrint.Click
        If RadioButton5.Checked Then
            PrintDialog1.Document = PrintDocument1
            If (PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK) Then
                PrintDocument1.Print()
            End If
        Else
            PrintDialog1.Document = PrintDocument2
            If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                PrintDocument2.Print()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs each input check on its own, adds each failure as a new line of errstring and clears
    ''' InputOK. The user therefore sees every problem in one message box rather than only the
    ''' first. The INSERT is built and run only when all checks pass.
    ''' </summary>
    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click

        Dim InputOK As Boolean = True
        Dim errstring As String = "The Following Input Errors Occurred" + Environment.NewLine
        ' These locals are separate from the startdate and enddate used by the term handlers
        ' below, which are declared outside those methods, so this method does not share dates
        ' with them.
        Dim datebirthap, begindate, enddate, datebirthcb As Date
        begindate = New Date
        enddate = New Date
        datebirthap = New Date
        datebirthcb = New Date

        Dim coapplicant As Boolean = False

        '''' Dates to Date
        ''''''''''''''''''

        imonth = Combobeginmonth.SelectedIndex + 1
        iyear = Val(Combobeginyear.SelectedItem)
        idate = Combobeginday.SelectedIndex + 1
        ' SelectedIndex is -1 when nothing is chosen, which gives month or day 0. That value, or
        ' an impossible combination such as day index 30 (day 31) with February, makes the Date
        ' constructor throw, and the error is recorded as an invalid start date.
        Try
            begindate = New Date(iyear, imonth, idate)
        Catch
            errstring = errstring & Environment.NewLine & "Invalid START DATE"
            inputok = False
        End Try

        imonth = Comboendmonth.SelectedIndex + 1
        iyear = Val(Comboendyear.SelectedItem)
        idate = Comboenddate.SelectedIndex + 1

        Try
            enddate = New Date(iyear, imonth, idate)

        Catch
            errstring = errstring & Environment.NewLine & "Invalid END DATE"
            inputok = False
        End Try

        Try
            ' Val returns 0 for empty or non-numeric text, so a term that was never calculated is
            ' rejected too. An end date earlier than the begin date gives a negative month count
            ' and is rejected here as well.
            If Val(Textinsuranceterm.Text) <= 0 Then
                Throw New Exception("Term of insurance cannot be Zero.  Please check insurance begin and end dates")
            End If
        Catch excep As Exception
            ' Inside a Catch block VB fills the Err object from the caught exception, so
            ' Err.Description is the message passed to the Throw above.
            errstring = errstring & Environment.NewLine & Err.Description
            InputOK = False
        End Try


        Try
            If String.Equals(TextFirstName.Text, "") Then
                Throw New Exception("Please Enter First Name")
            End If
        Catch excep As Exception
            errstring = errstring & Environment.NewLine & Err.Description
            InputOK = False
        End Try
        Try
            If String.Equals(TextLastName.Text, "") Then
                Throw New Exception("Please Enter Lastname")
            End If
        Catch excep As Exception
            errstring = errstring & Environment.NewLine & Err.Description
            InputOK = False
        End Try


        imonth = Combobdmonth.SelectedIndex + 1
        ' The birth year comes from a free-text box, and Val keeps only its leading numeric part.
        ' Text such as abc becomes year 0, which the Date constructor rejects.
        iyear = Val(Textbdyear.Text)
        idate = Combobdday.SelectedIndex + 1

        Try
            datebirthap = New Date(iyear, imonth, idate)
        Catch
            errstring = errstring & Environment.NewLine & "Invalid Date of Birth"
            inputok = False
        End Try


        ' When the checkbox is ticked, only the co-applicant birth date is validated. The other
        ' co-applicant text boxes are saved as typed, even if they are empty.
        If (CheckBox1.Checked) Then
            coapplicant = True
            imonth = Combocbmonth.SelectedIndex + 1
            iyear = Val(Textcbyear.Text)
            idate = Combocbdate.SelectedIndex + 1
            Try
                datebirthcb = New Date(iyear, imonth, idate)
            Catch
                errstring = errstring & Environment.NewLine & "Invalid co-applicant Date of Birth"
                inputok = False
            End Try
        Else
            Try
                datebirthcb.ToShortDateString()
                ' Without a co-applicant, the birth date is set to the Date default value, and
                ' that default is what gets written to coapdob.
                datebirthcb = Nothing
            Catch
                errstring = errstring & Environment.NewLine & "No co-applicant"
                inputok = False
            End Try
        End If



        Try
            If String.Equals(Textbaptno.Text, "") Then
                Throw New Exception("Please Enter Apartment Number")
            End If
        Catch excep As Exception
            errstring = errstring & Environment.NewLine & Err.Description
            InputOK = False
        End Try

        Try
            ' Street and city are checked first, then province, postal code and phone. Both checks
            ' throw the same message, and the first Throw leaves the Try, so at most one
            ' full-address line is added.
            If String.Equals(Textbstreet.Text, "") Or String.Equals(Textbcity.Text, "") Then
                Throw New Exception("Please Enter Full Address ")
            End If
            If String.Equals(Textbprovince.Text, "") Or String.Equals(Textbpostalcode.Text, "") Or String.Equals(Textbphone.Text, "") Then
                Throw New Exception("Please Enter Full Address ")
            End If
        Catch excep As Exception
            errstring = errstring & Environment.NewLine & Err.Description
            InputOK = False
        End Try


        Try
            ' The placeholder text Select Creditor counts as no choice, the same as an empty combo
            ' box.
            If String.Equals(ComboBox2.Text, "") Or String.Equals(ComboBox2.Text, "Select Creditor") Then
                Throw New Exception("Please Select a Creditor or Financial Institution from the list")
            End If
        Catch excep As Exception
            errstring = errstring & Environment.NewLine & Err.Description
            InputOK = False
        End Try


        If inputok Then
            Dim savecommand As New OleDbCommand

            '' insurance
            Try
                With savecommand
                    .Connection = cnn1
                    ' OleDb binds parameters by position rather than by name, so the Add calls
                    ' below must stay in exactly the order of the 35 placeholders in the VALUES
                    ' list. A new column needs its parameter added at the matching position.
                    .CommandText = "INSERT INTO Insurance (carid, begindate, enddate, netamount, loanterm, insuranceterm, monthlypayment, residualvalue, interestrate, amortperiod,apfname, apmname, aplname, apdob, apsex, apaptno, apstreet, apcity, approvince, appostalcode, aptelephone, coappresent, coapfname, coapmname, coaplname, coapdob, coapsex, coapaptno, coapstreet, coapcity, coapprovince, coappostalcode, coaptelephone, creditorname, insurer)VALUES (@carid, @begindate, @enddate, @netamount, @loanterm, @insuranceterm, @monthlypayment, @residualvalue, @interestrate, @amortperiod,@apfname, @apmname, @aplname, @apdob, @apsex, @apaptno, @apstreet, @apcity, @approvince, @appostalcode, @aptelephone,@coappresent,@coapfname, @coapmname, @coaplname, @coapdob, @coapsex, @coapaptno, @coapstreet, @coapcity, @coapprovince, @coappostalcode, @coaptelephone, @creditorname, @insurer)"
                    .Parameters.Add("@carid", OleDbType.Integer)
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

                    ' Values are assigned by name only after all parameters exist. CDbl and CInt
                    ' throw on empty or non-numeric text, instead of returning 0 as Val does.
                    .Parameters("@carid").Value = carid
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
                    .Parameters("@apdob").Value = datebirthap

                    If RadioButton1.Checked Then
                        .Parameters("@apsex").Value = "Male"
                    ElseIf RadioButton2.Checked Then
                        .Parameters("@apsex").Value = "Female"
                    End If

                    .Parameters("@apaptno").Value = Textbaptno.Text
                    .Parameters("@apstreet").Value = Textbstreet.Text
                    .Parameters("@apcity").Value = Textbcity.Text
                    .Parameters("@approvince").Value = Textbprovince.Text
                    .Parameters("@appostalcode").Value = Textbpostalcode.Text
                    .Parameters("@aptelephone").Value = Textbphone.Text

                    If coapplicant Then
                        .Parameters("@coappresent").Value = True
                    Else
                        .Parameters("@coappresent").Value = False
                    End If

                    .Parameters("@coapfname").Value = Textcbfirstname.Text
                    .Parameters("@coapmname").Value = Textcbmiddlename.Text
                    .Parameters("@coaplname").Value = Textcblastname.Text
                    .Parameters("@coapdob").Value = datebirthcb


                    ' The co-applicant sex is stored only when a co-applicant is present.
                    ' Otherwise an empty string is written, whichever radio button is checked.
                    If (RadioButton3.Checked And coapplicant) Then
                        .Parameters("@coapsex").Value = "Male"
                    ElseIf RadioButton4.Checked And coapplicant Then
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


                    ' The saved insurer follows the same radio choice that selects the document
                    ' for preview and print.
                    If RadioButton5.Checked Then
                        .Parameters("@insurer").Value = "PSG"
                    ElseIf RadioButton6.Checked Then
                        .Parameters("@insurer").Value = "ACE INA"
                    End If

                End With
            Catch
                ' A conversion failure in the block above is reported here, and execution still
                ' continues to the save attempt below.
                MsgBox("Error....")
            End Try

            '''''Try to open the database and save

            Try
                ' The connection is opened only for the insert and the reload, and the Finally
                ' block closes it whether or not they succeed.
                cnn1.Open()

                savecommand.ExecuteNonQuery()

                MsgBox("Saved details of Insurance to Database", MsgBoxStyle.Information, "Success")
                ' After the insert succeeds, the Insurance table in das2 is cleared and refilled
                ' with the rows whose carid matches the current one. The query binds carid through
                ' the positional ? placeholder.
                das2.Clear()
                dap2.SelectCommand = New OleDbCommand("SELECT * FROM Insurance WHERE carid LIKE ?", cnn1)
                ' Add Parameters to the SelectCommand.
                dap2.SelectCommand.Parameters.Add("@carid", OleDbType.Integer)
                dap2.SelectCommand.Parameters("@carid").Value = carid
                dap2.Fill(das2, "Insurance")
                ' Save is disabled once the row is stored, so the same data cannot be inserted
                ' again from this button, while view, print and update become available.
                ButtonSave.Enabled = False
                ButtonView.Enabled = True
                ButtonPrint.Enabled = True
                Buttonupdate.Enabled = True


            Catch excep As Exception
                MsgBox("Error Saving insurance details to Database" + excep.Message, MsgBoxStyle.Exclamation, "Error")
            Finally

                ' close the connection
                cnn1.Close()
            End Try


        Else

            ' When any check fails, nothing touches the database and the accumulated list of
            ' problems is shown instead.
            MsgBox(errstring, MsgBoxStyle.Exclamation, "Input Errors")

        End If



    End Sub

    ''' <summary>
    ''' Enables or disables all co-applicant inputs together with the checkbox. In ButtonSave_Click
    ''' the same checkbox decides whether the co-applicant birth date is validated and whether
    ''' coappresent is saved as True.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked Then
            Textcbfirstname.Enabled = True
            Textcbmiddlename.Enabled = True
            Textcblastname.Enabled = True
            Textcbaptno.Enabled = True
            Textcbstreet.Enabled = True
            Textcbcity.Enabled = True
            Textcbprovince.Enabled = True
            Textcbpostalcode.Enabled = True
            Textcbtelephone.Enabled = True
            Combocbmonth.Enabled = True
            Combocbdate.Enabled = True
            Textcbyear.Enabled = True
            RadioButton3.Enabled = True
            RadioButton4.Enabled = True
        Else

            Textcbfirstname.Enabled = False
            Textcbmiddlename.Enabled = False
            Textcblastname.Enabled = False
            Textcbaptno.Enabled = False
            Textcbstreet.Enabled = False
            Textcbcity.Enabled = False
            Textcbprovince.Enabled = False
            Textcbpostalcode.Enabled = False
            Textcbtelephone.Enabled = False
            Combocbmonth.Enabled = False
            Combocbdate.Enabled = False
            Textcbyear.Enabled = False
            RadioButton3.Enabled = False
            RadioButton4.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the insurance term whenever the end year changes. It rebuilds both dates from the
    ''' combo boxes through the shared imonth, iyear and idate variables.
    ''' </summary>
    Private Sub Comboendyear_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Comboendyear.SelectedIndexChanged

        imonth = Combobeginmonth.SelectedIndex + 1
        iyear = Val(Combobeginyear.SelectedItem)
        idate = Combobeginday.SelectedIndex + 1

        Try
            startdate = New Date(iyear, imonth, idate)
        Catch excep As Exception
            MsgBox("Error in start date" & excep.Message, MsgBoxStyle.Exclamation, "Error")
        End Try


        imonth = Comboendmonth.SelectedIndex + 1
        iyear = Val(Comboendyear.SelectedItem)
        idate = Comboenddate.SelectedIndex + 1

        Try
            enddate = New Date(iyear, imonth, idate)
        Catch excep As Exception
            MsgBox("Error in end date" & excep.Message, MsgBoxStyle.Exclamation, "Error")
        End Try

        ' DateDiff with DateInterval.Month counts the month boundaries crossed and ignores the
        ' days. From the 31st of one month to the 1st of the next gives 1, while from the 1st to
        ' the 31st of the same month gives 0. If either date failed to build, that variable keeps
        ' its previous value in this calculation.
        Textinsuranceterm.Text = (DateDiff(DateInterval.Month, startdate, enddate))


    End Sub

    ''' <summary>
    ''' Repeats the same calculation when the term box gains focus, so the term is refreshed even if
    ''' the end year was not the last control changed. A bad date shows its message box again on
    ''' each entry.
    ''' </summary>
    Private Sub Textinsuranceterm_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Textinsuranceterm.Enter

        imonth = Combobeginmonth.SelectedIndex + 1
        iyear = Val(Combobeginyear.SelectedItem)
        idate = Combobeginday.SelectedIndex + 1

        Try
            startdate = New Date(iyear, imonth, idate)
        Catch excep As Exception
            MsgBox("Error in start date" & excep.Message, MsgBoxStyle.Exclamation, "Error")
        End Try


        imonth = Comboendmonth.SelectedIndex + 1
        iyear = Val(Comboendyear.SelectedItem)
        idate = Comboenddate.SelectedIndex + 1

        Try
            enddate = New Date(iyear, imonth, idate)
        Catch excep As Exception
            MsgBox("Error in end date" & excep.Message, MsgBoxStyle.Exclamation, "Error")
        End Try

        Textinsuranceterm.Text = (DateDiff(DateInterval.Month, startdate, enddate))


    End Sub

End Class
