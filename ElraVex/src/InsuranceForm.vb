' Loads the creditor list and any saved insurance record for the vehicle in carid from an Access
' database, shows them on the form, and prints the record onto a fixed page layout. The Load
' handler reads the database folder from path.txt, fills das1 with every creditor and das2 with
' the Insurance rows for carid, then either binds the controls to row 0 or sets today's date as a
' default. The creditor combo's selection handler copies the chosen creditor's address into text
' boxes. The print handler reads row 0 of das2, those creditor text boxes and dealerInfo.txt, so
' it relies on Load having set path and filled das2 first.
Imports System.IO
Imports System.Data.OleDb
Imports System.Drawing.Printing
Partial Public Class Insurance
    Inherits System.Windows.Forms.Form



    ''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub Insurance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ''' Load Data from Insurance Table and bind it to the textbox and radiobutton 
        ''' and also in the Creditor Table and bind it to the textbox and combobox

        ''''''''''''''''''' Check path.txt to read path for database''''''''''''''''''''
        Try

            ' The first line of path.txt names the folder that holds both vehicles.mdb and
            ' dealerInfo.txt. If the read fails, a message is shown and the form closes.
            Dim sr As New System.IO.StreamReader(Application.StartupPath & "\path.txt")
            path = sr.ReadLine()
            sr.Close()
        Catch
            MsgBox("Error: Cannot Read From path.txt", MsgBoxStyle.Exclamation, "Error")
            Me.Close()
            Exit Sub
        End Try
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Dim databseName As String
        databseName = path & "\vehicles.mdb"
        ' The connection is never opened here; each adapter Fill opens the closed connection and
        ' closes it again when done.
        cnn1 = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & databseName & ";Jet OLEDB:Database Password=DB_PASSWORD")
        ''''''''''''''''''' Load Creidtor Information''''''''''''
        dap1.SelectCommand = New OleDb.OleDbCommand("SELECT * FROM Creditors", cnn1)
        ' Fill adds the rows to a table named Creditors inside das1, creating that table on the
        ' first call.
        dap1.Fill(das1, "Creditors")
        Dim tblcreditors As DataTable = das1.Tables("Creditors")
        ''' Insert Primary key into Creditors ''''''''''''''''''''''''
        Dim pkckeys(0) As DataColumn
        pkckeys(0) = das1.Tables("Creditors").Columns("ID")
        ' Setting the primary key requires every ID in the loaded rows to be unique and non-null,
        ' otherwise the assignment throws.
        tblcreditors.PrimaryKey = pkckeys
        ''' Add into Combobox2
        If das1.Tables("Creditors").Rows.Count > 0 Then
            Dim i As Integer
            ' Names go into the combo in table row order, so an item's index matches its row index
            ' in das1 only until the list is changed.
            For i = 0 To das1.Tables("Creditors").Rows.Count - 1
                cname = das1.Tables("Creditors").Rows(i)("Name")
                ComboBox2.Items.Add(cname)
            Next
            ' Moving the selection from none to index 0 raises SelectedIndexChanged, which fills
            ' the creditor text boxes with the first creditor before any record is bound.
            ComboBox2.SelectedIndex = 0
        End If
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        dap2.SelectCommand = New OleDb.OleDbCommand("SELECT * FROM Insurance WHERE carid LIKE ?", cnn1)
        ' OleDb binds "?" placeholders by position, so the name "@carid" only serves to find the
        ' parameter again on the next line.
        dap2.SelectCommand.Parameters.Add("@carid", OleDbType.Integer)
        dap2.SelectCommand.Parameters.Item("@carid").Value = carid
        dap2.Fill(das2, "Insurance")
        ' Only row 0 is ever shown. When a record exists the form switches to edit mode: Save is
        ' disabled and View, Print and Update are enabled.
        If das2.Tables("Insurance").Rows.Count > 0 Then

            ButtonSave.Enabled = False
            ButtonView.Enabled = True
            ButtonPrint.Enabled = True
            Buttonupdate.Enabled = True
            ' Each Date is read straight from the row, so a DBNull in any of these four columns
            ' throws. coapdob is read even when there is no co-applicant.
            Dim begindate, enddate, apdob, coapdob As Date
            begindate = das2.Tables("Insurance").Rows(0).Item("begindate")
            enddate = das2.Tables("Insurance").Rows(0).Item("enddate")
            apdob = das2.Tables("Insurance").Rows(0).Item("apdob")
            coapdob = das2.Tables("Insurance").Rows(0).Item("coapdob")
            ' The combo index is the number minus one, for example month 3 selects index 2 and day
            ' 15 selects index 14. The month and day combos must therefore list their items in
            ' order starting at 1.
            Combobeginmonth.SelectedIndex = begindate.Month - 1
            Combobeginday.SelectedIndex = begindate.Day - 1
            Combobeginyear.Text = begindate.Year
            Comboendmonth.SelectedIndex = enddate.Month - 1
            Comboenddate.SelectedIndex = enddate.Day - 1
            Comboendyear.Text = enddate.Year
            ''''''''''''''''''''''''''''''''''''''''''''''
            Combobdmonth.SelectedIndex = apdob.Month - 1
            Combobdday.SelectedIndex = apdob.Day - 1
            Textbdyear.Text = apdob.Year
            ''''''''''''''''''''''''''''''''''''
            Textloanterm.DataBindings.Add("Text", das2, "Insurance.loanterm")
            Textinsuranceterm.DataBindings.Add("Text", das2, "Insurance.insuranceterm")
            TextNetamount.DataBindings.Add("Text", das2, "Insurance.netamount")
            TextMonthlypayment.DataBindings.Add("Text", das2, "Insurance.monthlypayment")
            Textresidualpayment.DataBindings.Add("Text", das2, "Insurance.residualvalue")
            Textinterestrate.DataBindings.Add("Text", das2, "Insurance.interestrate")
            Textamort.DataBindings.Add("Text", das2, "Insurance.amortperiod")
            ''''''''''''''''''''''''''''''''''''''''
            TextFirstName.DataBindings.Add("Text", das2, "Insurance.apfname")
            TextMiddleName.DataBindings.Add("Text", das2, "Insurance.apmname")
            TextLastName.DataBindings.Add("Text", das2, "Insurance.aplname")
            Textbaptno.DataBindings.Add("Text", das2, "Insurance.apaptno")
            Textbstreet.DataBindings.Add("Text", das2, "Insurance.apstreet")
            Textbcity.DataBindings.Add("Text", das2, "Insurance.apcity")
            Textbprovince.DataBindings.Add("Text", das2, "Insurance.approvince")
            Textbpostalcode.DataBindings.Add("Text", das2, "Insurance.appostalcode")
            Textbphone.DataBindings.Add("Text", das2, "Insurance.aptelephone")
            '''''''''''''''''''''''''''Apsex''''''''''''''''''''''
            If das2.Tables("Insurance").Rows(0).Item("apsex") = "Male" Then
                RadioButton1.Checked = True
                RadioButton2.Checked = False
            ElseIf das2.Tables("Insurance").Rows(0).Item("apsex") = "Female" Then
                RadioButton1.Checked = False
                RadioButton2.Checked = True
            End If

            Dim haveco As Boolean
            ' The co-applicant controls are bound only when this flag is true. When it is false
            ' they stay unbound and blank.
            haveco = das2.Tables("Insurance").Rows(0).Item("coappresent")

            If haveco = True Then
                CheckBox1.Checked = True
                Textcbfirstname.DataBindings.Add("Text", das2, "Insurance.coapfname")
                Textcbmiddlename.DataBindings.Add("Text", das2, "Insurance.coapmname")
                Textcblastname.DataBindings.Add("Text", das2, "Insurance.coaplname")
                Textcbaptno.DataBindings.Add("Text", das2, "Insurance.coapaptno")
                Textcbstreet.DataBindings.Add("Text", das2, "Insurance.coapstreet")
                Textcbcity.DataBindings.Add("Text", das2, "Insurance.coapcity")
                Textcbprovince.DataBindings.Add("Text", das2, "Insurance.coapprovince")
                Textcbpostalcode.DataBindings.Add("Text", das2, "Insurance.coappostalcode")
                Textcbtelephone.DataBindings.Add("Text", das2, "Insurance.coaptelephone")
                ''''''''''''''''
                Combocbmonth.SelectedIndex = coapdob.Month - 1
                Combocbdate.SelectedIndex = coapdob.Day - 1
                Textcbyear.Text = coapdob.Year
                '''''''''''''''''''
                If das2.Tables("Insurance").Rows(0).Item("coapsex") = "Male" Then
                    RadioButton3.Checked = True
                    RadioButton4.Checked = False
                ElseIf das2.Tables("Insurance").Rows(0).Item("coapsex") = "Female" Then
                    RadioButton3.Checked = False
                    RadioButton4.Checked = True
                End If

            End If
            ' Binding the combo's Text to the saved creditor name puts the record's creditor in
            ' the combo instead of the first list entry chosen above.
            ComboBox2.DataBindings.Add("Text", das2, "Insurance.creditorname")

            ''''''''''''''''''''''''''''''
            'Insurance Company
            If das2.Tables("Insurance").Rows(0).Item("insurer") = "PSG" Then
                RadioButton5.Checked = True
                RadioButton6.Checked = False
            ElseIf das2.Tables("Insurance").Rows(0).Item("Insurer") = "ACE INA" Then
                RadioButton5.Checked = False
                RadioButton6.Checked = True
            End If
        Else
            'Insurance: assign todays date for the begin and end date''''''''''''''
            ' Begin date: Month, day, year
            ' Insurance: assign todays date for the begin and end date''''''''''''''
            Try
                Dim dt As Date
                Dim mnth, day, yr As Integer
                ' With no saved record, today's date becomes the default for both the begin date
                ' and the end date. The year combos are matched by item text, so the current year
                ' must be in their lists.
                dt = System.DateTime.Today
                mnth = dt.Month
                day = dt.Day
                yr = dt.Year
                Combobeginmonth.SelectedIndex = mnth - 1
                Combobeginday.SelectedIndex = day - 1
                Combobeginyear.SelectedItem = yr.ToString
                Comboenddate.SelectedIndex = day - 1
                Comboendmonth.SelectedIndex = mnth - 1
                ' Any exception in this block is swallowed, which skips the assignments after the
                ' one that failed.
                Comboendyear.SelectedItem = yr.ToString
            Catch
            End Try
        End If
    End Sub


    ''' <summary>
    ''' This is a linear search on Name. With duplicate names the first matching row wins because of
    ''' Exit For. If the text matches no row, the text boxes keep their previous values.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        Dim i As Integer
        For i = 0 To das1.Tables("Creditors").Rows.Count - 1
            If das1.Tables("Creditors").Rows(i)("Name") = ComboBox2.Text Then
                Textcreditorname.Text = das1.Tables("Creditors").Rows(i)("Name")
                ' Each DBNull column is shown as an empty string, because assigning DBNull to Text
                ' would throw.
                If IsDBNull(das1.Tables("Creditors").Rows(i)("SuiteNo")) Then
                    Textcreditorsuiteno.Text = ""
                Else
                    Textcreditorsuiteno.Text = das1.Tables("Creditors").Rows(i)("SuiteNo")
                End If
                If IsDBNull(das1.Tables("Creditors").Rows(i)("Street")) Then
                    Textcreditorstreet.Text = ""
                Else
                    Textcreditorstreet.Text = das1.Tables("Creditors").Rows(i)("Street")
                End If
                If IsDBNull(das1.Tables("Creditors").Rows(i)("City")) Then
                    Textcreditorcity.Text = ""
                Else
                    Textcreditorcity.Text = das1.Tables("Creditors").Rows(i)("City")
                End If
                If IsDBNull(das1.Tables("Creditors").Rows(i)("Province")) Then
                    Textcreditorprovince.Text = ""
                Else
                    Textcreditorprovince.Text = das1.Tables("Creditors").Rows(i)("Province")
                End If
                If IsDBNull(das1.Tables("Creditors").Rows(i)("Postalcode")) Then
                    Textcreditorpostalcode.Text = ""
                Else
                    Textcreditorpostalcode.Text = das1.Tables("Creditors").Rows(i)("Postalcode")
                End If
                If IsDBNull(das1.Tables("Creditors").Rows(i)("Telephone")) Then
                    Textcreditorphone.Text = ""
                Else
                    Textcreditorphone.Text = das1.Tables("Creditors").Rows(i)("Telephone")
                End If


                Exit For
            End If
        Next
    End Sub

    Private Sub Buttonclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click

        Me.Close()

    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''' PRINT
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        PrinterUnits(sender, e)
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ''' Using the path.txt to find the dealerInfo
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Dim PointX, PointY As Integer
        Dim MarginLeft, MarginRight, MarginTop, MarginBottom As Integer
        Dim PrintAreaWidth, PrintAreaheight, MarginMiddle As Integer
        Dim pnPen As Pen
        Dim printFont As Font
        Dim sfL, sfR As StringFormat
        Dim rcSentence As New RectangleF
        Dim rcSentence1 As New Rectangle
        Dim sentence As String

        Dim szSentence As New SizeF


        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '                          ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''



        ''''Dealer Info ''' Read data from the dealerinfo.txt
        Try
            Dim sr3 As New System.IO.StreamReader(path & "\dealerInfo.txt")
            dealerName = sr3.ReadLine()
            daddress = sr3.ReadLine()
            daddress = daddress & vbNewLine & sr3.ReadLine() & ", "
            daddress = daddress & (sr3.ReadLine()) & "  "
            daddress = daddress & sr3.ReadLine()
            dphone = sr3.ReadLine()
            dfax = sr3.ReadLine()

            sr3.Close()
        Catch
            ' After this message printing still goes on, using whatever dealer values were set
            ' before.
            MsgBox("Error cannot read from dealerinfo.txt", MsgBoxStyle.Exclamation, "Error")
        End Try


        Dim table As DataView
        ' Every printed record field comes from row 0 of this view, so printing with no Insurance
        ' row throws. Load enables Print only when a row exists.
        table = New DataView(das2.Tables("Insurance"))

        'Margin :
        With PrintDocument1.DefaultPageSettings.Margins
            ' Margins are in hundredths of an inch. Both the document defaults and the printer
            ' defaults get the same values.
            .Left = 20
            .Right = 20
            .Top = 100
            .Bottom = 50
        End With

        With PrintDocument1.PrinterSettings.DefaultPageSettings.Margins
            .Left = 20
            .Right = 20
            .Top = 100
            .Bottom = 50
        End With

        ' Define some variables to store all four margins in.
        Dim PageSettings As System.Drawing.Printing.PageSettings
        Dim marginBounds As System.Drawing.Rectangle

        ' Set the page settings using the current page settings.
        PageSettings = PrintDocument1.DefaultPageSettings

        ' Set the MarginBounds to the actual margin bounds from the current page settings.
        marginBounds = PageSettings.Bounds


        ' Worked example for a letter page with Bounds 850 by 1100: MarginLeft = 0+20-10 = 10,
        ' MarginRight = 850-20-35 = 795, MarginTop = 0+100-5 = 95, MarginBottom = 1100-50-20 =
        ' 1030.
        MarginLeft = marginBounds.Left + PageSettings.Margins.Left - 10
        MarginRight = marginBounds.Right - PageSettings.Margins.Right - 35
        MarginTop = marginBounds.Top + PageSettings.Margins.Top - 5
        MarginBottom = marginBounds.Bottom - PageSettings.Margins.Bottom - 20

        ' The / operator gives a floating value that is rounded to even on assignment to Integer.
        ' With the example above, (795+10)/2 = 402.5 gives 402.
        MarginMiddle = (MarginRight + MarginLeft) / 2

        ' Release the PageSettings.
        PageSettings = Nothing


        'Clear the rectangile ds
        rcSentence = New RectangleF
        rcSentence1 = New Rectangle

        ' PrintAreaWidth is 785 in the example, so the rectangles below are about 196 units wide
        ' for width/4 and about 98 for width/8.
        PrintAreaWidth = MarginRight - MarginLeft
        PrintAreaheight = MarginBottom - MarginTop


        szSentence = New SizeF

        'Initialise the position of the first string
        PointX = MarginLeft + 100


        ' The first row sits at a fixed offset from the margins, Y = 240 in the example. Its four
        ' fields start at X = 110, 330, 462 and 707.
        PointY = MarginTop + 145

        'Set up pen
        pnPen = New System.Drawing.Pen(Color.Black, 1)

        'Set up font
        printFont = New Font("Arial", 9, FontStyle.Regular)

        'Set up Left Alignment
        sfL = New StringFormat
        sfL.Alignment = StringAlignment.Near 'Left to right 

        'Set up Right Alignment
        sfR = New StringFormat
        sfR.Alignment = StringAlignment.Far 'Right to right
        ' Date

        rcSentence = New RectangleF(PointX, PointY, PrintAreaWidth / 4, printFont.Height)

        sentence = Format(table.Item(0).Item("begindate"), "MMM/dd/yyyy")
        e.Graphics.DrawString(sentence, printFont, Brushes.Black, rcSentence, sfL)


        ' RateYears
        PointX = PointX + 220

        rcSentence = New RectangleF(PointX, PointY, PrintAreaWidth / 8, printFont.Height)

        sentence = table.Item(0).Item("insuranceterm")
        e.Graphics.DrawString(sentence, printFont, Brushes.Black, rcSentence, sfL)


        'Net amount Due
        PointX = MarginMiddle + 60

        rcSentence = New RectangleF(PointX, PointY, PrintAreaWidth / 8, printFont.Height)
        ' A positive value gets a dollar sign and thousands separators, so 12345.6 prints as
        ' "$12,345.60". A negative value uses the second section, so -12.5 prints as "(12.50)"
        ' without a dollar sign.
        sentence = Format(table.Item(0).Item("netamount"), "$###,##0.00;(#####0.00)")
        e.Graphics.DrawString(sentence, printFont, Brushes.Black, rcSentence, sfL)

        'Interest Rate
        PointX = PointX + 245

        rcSentence = New RectangleF(PointX, PointY, PrintAreaWidth / 8, printFont.Height)
        sentence = table.Item(0).Item("interestrate")
        ' Here + joins two strings, so the stored rate is printed as-is with a percent sign
        ' appended.
        e.Graphics.DrawString(sentence + "%", printFont, Brushes.Black, rcSentence, sfL)

        'First Row
        '  field :1

        PointX = MarginLeft + 100
        ' The second row is 45 units below the first and keeps the same X positions.
        PointY = PointY + 45
        rcSentence = New RectangleF(PointX, PointY, PrintAreaWidth / 4, printFont.Height)

        sentence = Format(table.Item(0).Item("enddate"), "MMM/dd/yyyy")

        e.Graphics.DrawString(sentence, printFont, Brushes.Black, rcSentence, sfL)

        'field 2
        PointX = PointX + 220

        rcSentence = New RectangleF(PointX, PointY, PrintAreaWidth / 8, printFont.Height)
        ' The second slot of this row prints a single space, which leaves it blank.
        sentence = " "
        e.Graphics.DrawString(sentence, printFont, Brushes.Black, rcSentence, sfL)


        ' Residual value
        PointX = MarginMiddle + 60

        rcSentence = New RectangleF(PointX, PointY, PrintAreaWidth / 8, printFont.Height)
        ' Unlike the net amount, this format has no thousands separator, so 12345.6 prints as
        ' "$12345.60".
        sentence = Format(table.Item(0).Item("residualvalue"), "$#####0.00")
        e.Graphics.DrawString(sentence, printFont, Brushes.Black, rcSentence, sfL)


        PointX = PointX + 245

        rcSentence = New RectangleF(PointX, PointY, PrintAreaWidth / 8, printFont.Height)
        sentence = Format(table.Item(0).Item("monthlypayment"), "$###,##0.00")
        e.Graphics.DrawString(sentence, printFont, Brushes.Black, rcSentence, sfL)

        '                              ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        '''''''''''''''''''''''''.................bottom area
        PointX = MarginLeft + 30
        ' The applicant block starts 70 units below the second row. The name prints as "Last,
        ' First Middle".
        PointY = PointY + 70

        rcSentence = New RectangleF(PointX, PointY, PrintAreaWidth / 2, printFont.Height)
        If table.Item(0).Item("apsex") = "Male" Then
            sentence = "Mr. "
        Else
            ' Any sex value other than Male, including an empty one, gets the "Ms " title.
            sentence = "Ms "
        End If
        sentence = sentence & table.Item(0).Item("aplname") & ", "

        sentence = sentence & table.Item(0).Item("apfname") & " " & table.Item(0).Item("apmname")
        e.Graphics.DrawString(sentence, printFont, Brushes.Black, rcSentence, sfL)

        ' Line spacing is 1.1 font heights, rounded to an Integer by CInt.
        PointY = PointY + CInt(1.1 * printFont.Height)
        rcSentence = New RectangleF(PointX, PointY, PrintAreaWidth / 2, printFont.Height)

        sentence = table.Item(0).Item("apaptno") & " " & table.Item(0).Item("apstreet")
        e.Graphics.DrawString(sentence, printFont, Brushes.Black, rcSentence, sfL)


        PointY = PointY + CInt(1.1 * printFont.Height)
        rcSentence = New RectangleF(PointX, PointY, PrintAreaWidth / 2, printFont.Height)
        sentence = table.Item(0).Item("apcity") & " " & table.Item(0).Item("approvince") & " " & table.Item(0).Item("appostalcode")
        e.Graphics.DrawString(sentence, printFont, Brushes.Black, rcSentence, sfL)

        PointX = PointX + 300
        rcSentence = New RectangleF(PointX, PointY, PrintAreaWidth / 8, printFont.Height)
        ' DateDiff by year counts year boundaries crossed, so the printed age ignores whether the
        ' birthday has come yet this year.
        sentence = DateDiff(DateInterval.Year, table.Item(0).Item("apdob"), Date.Today) ' subtract date from today
        e.Graphics.DrawString(sentence, printFont, Brushes.Black, rcSentence, sfL)

        PointX = MarginLeft + 50
        PointY = PointY + 50
        rcSentence = New RectangleF(PointX, PointY, PrintAreaWidth / 4, printFont.Height)
        sentence = table.Item(0).Item("aptelephone")
        ' The phone line is 50 units below the city line and is prefixed with "(H)".
        e.Graphics.DrawString("(H)  " & sentence, printFont, Brushes.Black, rcSentence, sfL)

        PointX = PointX + 160
        rcSentence = New RectangleF(PointX, PointY, PrintAreaWidth / 8, printFont.Height)
        sentence = Format(table.Item(0).Item("apdob"), "MM    dd    yyyy")
        e.Graphics.DrawString(sentence, printFont, Brushes.Black, rcSentence, sfL)


        If table.Item(0).Item("coappresent") = True Then


            PointX = MarginMiddle + 50
            ' Moving back 75 after the applicant phone line, which sat 50 below the city line,
            ' places the co-applicant name 25 units above the applicant's city line, in the
            ' right-hand column.
            PointY = PointY - 75
            If table.Item(0).Item("coapsex") = "Male" Then
                sentence = "Mr. "
            Else
                sentence = "Ms "
            End If
            rcSentence = New RectangleF(PointX, PointY, PrintAreaWidth / 2, printFont.Height)
            sentence = sentence & table.Item(0).Item("coaplname") & ", "
            sentence = sentence & table.Item(0).Item("coapfname") & " " & table.Item(0).Item("coapmname")
            e.Graphics.DrawString(sentence, printFont, Brushes.Black, rcSentence, sfL)

            PointY = PointY + CInt(1.1 * printFont.Height)
            rcSentence = New RectangleF(PointX, PointY, PrintAreaWidth / 2, printFont.Height)
            ' The co-applicant address lines use comma separators, unlike the applicant lines
            ' above.
            sentence = table.Item(0).Item("coapaptno") & ", " & table.Item(0).Item("coapstreet")
            e.Graphics.DrawString(sentence, printFont, Brushes.Black, rcSentence, sfL)


            PointY = PointY + CInt(1.1 * printFont.Height)
            rcSentence = New RectangleF(PointX, PointY, PrintAreaWidth / 2, printFont.Height)
            sentence = table.Item(0).Item("coapcity") & ", " & table.Item(0).Item("coapprovince") & " " & table.Item(0).Item("coappostalcode")
            e.Graphics.DrawString(sentence, printFont, Brushes.Black, rcSentence, sfL)

            PointX = PointX + 275
            rcSentence = New RectangleF(PointX, PointY, PrintAreaWidth / 8, printFont.Height)
            ' The age is computed the same way as the applicant's, by year boundaries crossed.
            sentence = DateDiff(DateInterval.Year, table.Item(0).Item("coapdob"), Date.Today)
            e.Graphics.DrawString(sentence, printFont, Brushes.Black, rcSentence, sfL)

            PointX = MarginMiddle + 80
            PointY = PointY + 50
            rcSentence = New RectangleF(PointX, PointY, PrintAreaWidth / 4, printFont.Height)
            sentence = table.Item(0).Item("coaptelephone")
            e.Graphics.DrawString(sentence, printFont, Brushes.Black, rcSentence, sfL)

            PointX = PointX + 110
            rcSentence = New RectangleF(PointX, PointY, PrintAreaWidth / 8, printFont.Height)
            sentence = Format(table.Item(0).Item("coapdob"), "MM    dd    yyyy")
            e.Graphics.DrawString(sentence, printFont, Brushes.Black, rcSentence, sfL)

        End If
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'Bottom part of the who will insure forms on creditor and dealer

        ''''''''''' Creditor """""""''''''''''''''''''''

        PointX = MarginLeft + 40
        ' The creditor and dealer blocks use an absolute Y of 490, whatever the margins or the
        ' height of the content above.
        PointY = 490
        rcSentence = New RectangleF(PointX, PointY, PrintAreaWidth / 2, printFont.Height)
        sentence = table.Item(0).Item("creditorname")
        e.Graphics.DrawString(sentence, printFont, Brushes.Black, rcSentence, sfL)

        PointY = PointY + CInt(1.1 * printFont.Height)
        rcSentence = New RectangleF(PointX, PointY, PrintAreaWidth / 2, printFont.Height)
        ' The creditor name comes from the record, but the address lines come from the text boxes
        ' that the combo selection handler fills.
        sentence = Textcreditorsuiteno.Text & " " & Textcreditorstreet.Text
        e.Graphics.DrawString(sentence, printFont, Brushes.Black, rcSentence, sfL)


        PointY = PointY + CInt(1.1 * printFont.Height)
        rcSentence = New RectangleF(PointX, PointY, PrintAreaWidth / 2, printFont.Height)
        sentence = Textcreditorcity.Text & " " & Textcreditorprovince.Text & " " & Textcreditorpostalcode.Text
        e.Graphics.DrawString(sentence, printFont, Brushes.Black, rcSentence, sfL)

        PointY = PointY + CInt(1.2 * printFont.Height)
        PointX = PointX + 70
        rcSentence = New RectangleF(PointX, PointY, PrintAreaWidth / 4, printFont.Height)
        sentence = Textcreditorphone.Text
        e.Graphics.DrawString(sentence, printFont, Brushes.Black, rcSentence, sfL)


        'dealer name

        PointX = MarginMiddle + 30
        PointY = 490
        rcSentence = New RectangleF(PointX, PointY, PrintAreaWidth / 2, printFont.Height)

        sentence = dealerName
        e.Graphics.DrawString(sentence, printFont, Brushes.Black, rcSentence, sfL)

        'dealer suite and address

        PointY = PointY + CInt(1.1 * printFont.Height)
        ' This rectangle is two lines tall because daddress holds a line break between the street
        ' and the city line. Y then advances 2.1 font heights to clear both lines.
        rcSentence = New RectangleF(PointX, PointY, PrintAreaWidth / 2, printFont.Height * 2)
        sentence = daddress
        e.Graphics.DrawString(sentence, printFont, Brushes.Black, rcSentence, sfL)

        PointX = PointX + 70
        PointY = PointY + CInt(2.1 * printFont.Height)
        rcSentence = New RectangleF(PointX, PointY, PrintAreaWidth / 4, printFont.Height)
        sentence = dphone
        e.Graphics.DrawString(sentence, printFont, Brushes.Black, rcSentence, sfL)

        ' Only the objects created in this handler are disposed, since Brushes.Black is a shared
        ' brush. HasMorePages is never set, so each print job has one page.
        pnPen.Dispose()
        printFont.Dispose()
        sfL.Dispose()
        sfR.Dispose()

    End Sub

End Class
