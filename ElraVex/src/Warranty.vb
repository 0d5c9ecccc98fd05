Public Class Warranty
    ''' <summary>
    ''' Warranty_Load replaces this connection with a configured one, and ButtonSave_Click opens and
    ''' closes it around each command instead of holding it open.
    ''' </summary>
    Private cnn1 As New OleDb.OleDbConnection
    Private dap1 As New OleDb.OleDbDataAdapter
    Private das1 As New DataSet
    ''' <summary>
    ''' Autonumber of the most recently inserted Warranty row, read right after the insert and
    ''' written into every coverage row of the same save.
    ''' </summary>
    Private WarrantyID As Integer

    ''' <summary>
    ''' Switches the form into new-plan mode, and ButtonSave_Click checks TextBoxWarranty.Visible to
    ''' decide whether the plan name is typed here or picked from the combo box.
    ''' </summary>
    Private Sub ButtonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdd.Click
        TextBoxWarranty.Visible = True
        TextBoxWarranty.Focus()
    End Sub

    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        If TextBoxCompany.Text = "" Then
            MsgBox("Please Enter Company Name", MsgBoxStyle.Information, "Input error")
            TextBoxCompany.Focus()
            Exit Sub
        End If

        ' With the textbox hidden, a plan must be picked from the combo box; with it shown, the
        ' next check requires typed text instead.
        If TextBoxWarranty.Visible = False And ComboBoxwarranty.Text = "" Then
            MsgBox("Please select a plan from the list or enter a new one", MsgBoxStyle.Information, "Input error")
            ComboBoxwarranty.Focus()
            Exit Sub
        End If

        If TextBoxWarranty.Visible = True And TextBoxWarranty.Text = "" Then
            MsgBox("Please enter a new warranty plan", MsgBoxStyle.Information, "Input error")
            TextBoxWarranty.Focus()
            Exit Sub
        End If

        ' Coverage rows come only from ButtonAddCoverage_Click, so an empty list means no term and
        ' cost has been staged yet.
        If ListView1.Items.Count < 1 Then
            MsgBox("Please add coverage options", MsgBoxStyle.Information, "Input error")
            ListView1.Focus()
            Exit Sub
        End If

        If WarrantyOptions.CheckedItems.Count < 1 Then
            MsgBox("Please select items covered by the warranty plan", MsgBoxStyle.Information, "Input error")
            WarrantyOptions.Focus()
            Exit Sub
        End If

        'Save Warranty Data
        Dim dcm1 As New OleDb.OleDbCommand
        Try
            With dcm1
                .Connection = cnn1
                ' The Jet OLE DB provider binds parameters by position, not by name, so the
                ' Parameters.Add calls below must stay in the same order as the placeholders in
                ' this VALUES list, and a new column needs its parameter added at the matching
                ' place.
                .CommandText = "INSERT INTO Warranty(Company, warrantyplan, AWD, ABS, airbag, AC, bodyhardware, bodyinterior, brake, carrental, differential, electrical, electronichightech, emission, engine, factoryextn, fluids, FRWD, fuel, GPS, heating, internet, phone, pwrsteering, roadside, seals, steering, supercharger, suspension, towing, transaxle, transmission, tripinterruption, turbocharger, tvvideo, additional1, additional2, additional3)" + _
                "VALUES (@Company, @warrantyplan, @AWD, @ABS, @airbag, @AC, @bodyhardware, @bodyinterior, @brake, @carrental, @differential, @electrical, @electronichightech, @emission, @engine, @factoryextn, @fluids, @FRWD, @fuel, @GPS, @heating, @internet, @phone, @pwrsteering, @roadside, @seals, @steering, @supercharger, @suspension, @towing, @transaxle, @transmission, @tripinterruption, @turbocharger, @tvvideo, @additional1, @additional2, @additional3)"
                .Parameters.Add("@Company", OleDb.OleDbType.VarChar)
                .Parameters.Add("@warrantyplan", OleDb.OleDbType.VarChar)
                .Parameters.Add("@AWD", OleDb.OleDbType.Boolean)
                .Parameters.Add("@ABS", OleDb.OleDbType.Boolean)
                .Parameters.Add("@airbag", OleDb.OleDbType.Boolean)
                .Parameters.Add("@AC", OleDb.OleDbType.Boolean)
                .Parameters.Add("@bodyhardware", OleDb.OleDbType.Boolean)
                .Parameters.Add("@bodyinterior", OleDb.OleDbType.Boolean)
                .Parameters.Add("@brake", OleDb.OleDbType.Boolean)
                .Parameters.Add("@carrental", OleDb.OleDbType.Boolean)
                .Parameters.Add("@differential", OleDb.OleDbType.Boolean)
                .Parameters.Add("@electrical", OleDb.OleDbType.Boolean)
                .Parameters.Add("@electronichightech", OleDb.OleDbType.Boolean)
                .Parameters.Add("@emission", OleDb.OleDbType.Boolean)
                .Parameters.Add("@engine", OleDb.OleDbType.Boolean)
                .Parameters.Add("@factoryextn", OleDb.OleDbType.Boolean)
                .Parameters.Add("@fluids", OleDb.OleDbType.Boolean)
                .Parameters.Add("@FRWD", OleDb.OleDbType.Boolean)
                .Parameters.Add("@fuel", OleDb.OleDbType.Boolean)
                .Parameters.Add("@GPS", OleDb.OleDbType.Boolean)
                .Parameters.Add("@heating", OleDb.OleDbType.Boolean)
                .Parameters.Add("@internet", OleDb.OleDbType.Boolean)
                .Parameters.Add("@phone", OleDb.OleDbType.Boolean)
                .Parameters.Add("@pwrsteering", OleDb.OleDbType.Boolean)
                .Parameters.Add("@roadside", OleDb.OleDbType.Boolean)
                .Parameters.Add("@seals", OleDb.OleDbType.Boolean)
                .Parameters.Add("@steering", OleDb.OleDbType.Boolean)
                .Parameters.Add("@supercharger", OleDb.OleDbType.Boolean)
                .Parameters.Add("@suspension", OleDb.OleDbType.Boolean)
                .Parameters.Add("@towing", OleDb.OleDbType.Boolean)
                .Parameters.Add("@transaxle", OleDb.OleDbType.Boolean)
                .Parameters.Add("@transmission", OleDb.OleDbType.Boolean)
                .Parameters.Add("@tripinterruption", OleDb.OleDbType.Boolean)
                .Parameters.Add("@turbocharger", OleDb.OleDbType.Boolean)
                .Parameters.Add("@tvvideo", OleDb.OleDbType.Boolean)
                .Parameters.Add("@additional1", OleDb.OleDbType.VarChar)
                .Parameters.Add("@additional2", OleDb.OleDbType.VarChar)
                .Parameters.Add("@additional3", OleDb.OleDbType.VarChar)
                .Parameters("@company").Value = TextBoxCompany.Text
                If TextBoxWarranty.Visible = True And TextBoxWarranty.Text <> "" Then
                    .Parameters("@warrantyplan").Value = TextBoxWarranty.Text
                Else
                    .Parameters("@warrantyplan").Value = ComboBoxwarranty.Text

                End If
                ' Each coverage column is tied to a fixed index in WarrantyOptions, so item 0 must
                ' be the AWD entry and item 32 the tvvideo entry; reordering or inserting list
                ' items shifts every later column.
                .Parameters("@AWD").Value = WarrantyOptions.GetItemCheckState(0)
                .Parameters("@ABS").Value = WarrantyOptions.GetItemCheckState(1)
                .Parameters("@airbag").Value = WarrantyOptions.GetItemCheckState(2)
                .Parameters("@AC").Value = WarrantyOptions.GetItemCheckState(3)
                .Parameters("@bodyhardware").Value = WarrantyOptions.GetItemCheckState(4)
                .Parameters("@bodyinterior").Value = WarrantyOptions.GetItemCheckState(5)
                .Parameters("@brake").Value = WarrantyOptions.GetItemCheckState(6)
                .Parameters("@carrental").Value = WarrantyOptions.GetItemCheckState(7)
                .Parameters("@differential").Value = WarrantyOptions.GetItemCheckState(8)
                .Parameters("@electrical").Value = WarrantyOptions.GetItemCheckState(9)
                .Parameters("@electronichightech").Value = WarrantyOptions.GetItemCheckState(10)
                .Parameters("@emission").Value = WarrantyOptions.GetItemCheckState(11)
                .Parameters("@engine").Value = WarrantyOptions.GetItemCheckState(12)
                .Parameters("@factoryextn").Value = WarrantyOptions.GetItemCheckState(13)
                .Parameters("@fluids").Value = WarrantyOptions.GetItemCheckState(14)
                .Parameters("@FRWD").Value = WarrantyOptions.GetItemCheckState(15)
                .Parameters("@fuel").Value = WarrantyOptions.GetItemCheckState(16)
                .Parameters("@GPS").Value = WarrantyOptions.GetItemCheckState(17)
                .Parameters("@heating").Value = WarrantyOptions.GetItemCheckState(18)
                .Parameters("@internet").Value = WarrantyOptions.GetItemCheckState(19)
                .Parameters("@phone").Value = WarrantyOptions.GetItemCheckState(20)
                .Parameters("@pwrsteering").Value = WarrantyOptions.GetItemCheckState(21)
                .Parameters("@roadside").Value = WarrantyOptions.GetItemCheckState(22)
                .Parameters("@seals").Value = WarrantyOptions.GetItemCheckState(23)
                .Parameters("@steering").Value = WarrantyOptions.GetItemCheckState(24)
                .Parameters("@supercharger").Value = WarrantyOptions.GetItemCheckState(25)
                .Parameters("@suspension").Value = WarrantyOptions.GetItemCheckState(26)
                .Parameters("@towing").Value = WarrantyOptions.GetItemCheckState(27)
                .Parameters("@transaxle").Value = WarrantyOptions.GetItemCheckState(28)
                .Parameters("@transmission").Value = WarrantyOptions.GetItemCheckState(29)
                .Parameters("@tripinterruption").Value = WarrantyOptions.GetItemCheckState(30)
                .Parameters("@turbocharger").Value = WarrantyOptions.GetItemCheckState(31)
                .Parameters("@tvvideo").Value = WarrantyOptions.GetItemCheckState(32)
                .Parameters("@additional1").Value = TextBoxadditional1.Text
                .Parameters("@additional2").Value = TextBoxadditional2.Text
                .Parameters("@additional3").Value = TextBoxAdditional3.Text
            End With
        Catch ex As Exception
            MsgBox("Error Saving Warranty Database", MsgBoxStyle.Exclamation, "Error")
        End Try

        'Get warranty ID

        Dim dcm2 As New OleDb.OleDbCommand("SELECT @@IDENTITY", cnn1)
        ' The insert and the identity query run on one open connection, in that order, because
        ' @@IDENTITY returns the last autonumber generated on the current connection; closing or
        ' reopening between them would lose the new Warranty ID.
        Try
            cnn1.Open()
            dcm1.ExecuteNonQuery()
            WarrantyID = dcm2.ExecuteScalar
        Catch ex As Exception
            MsgBox("Error Saving Warranty Database" & ex.ToString, MsgBoxStyle.Exclamation, "Error")
            ' Leaving here skips the coverage inserts and the form reset, so the user's entries
            ' stay on screen for another attempt and no coverage row is written without a parent
            ' ID.
            Exit Sub
        Finally
            cnn1.Close()
        End Try

        ' The new plan name joins the combo box's items only after its row has been stored, so a
        ' failed insert does not offer that name in the list.
        If TextBoxWarranty.Visible = True And TextBoxWarranty.Text <> "" Then
            ComboBoxwarranty.Items.Add(TextBoxWarranty.Text)
        End If

        'Save Warranty Coverage Options
        Dim dcm3 As New OleDb.OleDbCommand
        Try

            ' Each ListView1 item becomes one row, and all rows share WarrantyID; the parameters
            ' are cleared and re-added on each pass because the same command object is reused, and
            ' the connection is opened and closed around each insert.
            For x As Integer = 0 To ListView1.Items.Count - 1
                With dcm3
                    .Connection = cnn1
                    .CommandText = "INSERT INTO WarrantyCoverages(WarrantyID, Coverage, Cost) VALUES (@WarrantyID, @Coverage, @Cost)"
                    .Parameters.Clear()
                    .Parameters.Add("@WarrantyID", OleDb.OleDbType.Integer)
                    .Parameters.Add("@Coverage", OleDb.OleDbType.VarChar)
                    .Parameters.Add("@Cost", OleDb.OleDbType.Currency)
                    .Parameters("@WarrantyID").Value = WarrantyID
                    .Parameters("@Coverage").Value = ListView1.Items(x).Text
                    ' Subitem 1 holds the total that ButtonAddCoverage_Click wrote with format
                    ' 0.00, for example 1350.00, which CDec turns back into 1350 for the Currency
                    ' column.
                    .Parameters("@Cost").Value = CDec(ListView1.Items(x).SubItems(1).Text)
                End With
                cnn1.Open()
                dcm3.ExecuteNonQuery()
                MsgBox("Successfully saved warranty option.", MsgBoxStyle.Information, "Success")
                cnn1.Close()
            Next
        Catch ex As Exception
            ' A failure here stops the loop part way, so rows before the failing one stay saved
            ' while later ones are not written, and the code still falls through to the reset
            ' below.
            MsgBox("Error Saving Warranty Database" & ex.ToString, MsgBoxStyle.Exclamation, "Error")
        Finally
            cnn1.Close()
        End Try



        ' Resets the form for the next plan: it clears every check, hides the new-plan textbox so
        ' the next save reads the combo box, and empties the staged coverage list. The company
        ' name and the additional fields are kept, with the company text selected so that typing
        ' replaces it.
        For count As Integer = 0 To WarrantyOptions.Items.Count - 1
            WarrantyOptions.SetItemCheckState(count, CheckState.Unchecked)
        Next
        ComboBoxwarranty.SelectedIndex = -1
        TextBoxWarranty.Visible = False
        ListView1.Items.Clear()
        ComboBoxCoverageMonths.SelectedIndex = -1
        ComboBoxCoveragekms.SelectedIndex = -1
        TextBoxCost.Text = ""
        TextBoxamt.Text = ""
        TextBoxCompany.SelectAll()
        TextBoxCompany.Focus()

    End Sub

    Private Sub ButtonAddCoverage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAddCoverage.Click
        ' Both expiry limits are required because each row's label is built as months / kms from
        ' these two combo boxes.
        If ComboBoxCoverageMonths.Text = "" Then
            MsgBox("Please select coverage expires (months / kms)", MsgBoxStyle.Information, "Input error")
            ComboBoxCoverageMonths.Focus()
            Exit Sub
        End If

        If ComboBoxCoveragekms.Text = "" Then
            MsgBox("Please select coverage expires (months / kms)", MsgBoxStyle.Information, "Input error")
            ComboBoxCoveragekms.Focus()
            Exit Sub
        End If

        If TextBoxCost.Text = "" Then
            MsgBox("Please Enter Warranty Cost", MsgBoxStyle.Information, "Input error")
            TextBoxCost.Focus()
            Exit Sub
        End If

        Dim cost As Decimal
        ' Decimal.Parse rejects non-numeric text before anything is staged, but the parsed value
        ' serves only as a check, since the total below is computed again with CDbl.
        Try
            cost = Decimal.Parse(TextBoxCost.Text)
        Catch ex As Exception
            MsgBox("Invalid Warranty Cost", MsgBoxStyle.Information, "Input error")
            TextBoxCost.Focus()
            TextBoxCost.SelectAll()
            Exit Sub
        End Try

        ' The zero-deductible surcharge is validated only when the box is ticked; otherwise
        ' CheckBoxZero_CheckedChanged has already disabled and cleared TextBoxamt.
        If CheckBoxZero.Checked = True Then
            If TextBoxamt.Text = "" Then
                MsgBox("Please enter cost for zero deductible option", MsgBoxStyle.Information, "Input error")
                TextBoxamt.Focus()
                Exit Sub
            End If
            If IsNumeric(TextBoxamt.Text) = False Then
                MsgBox("Invalid zero deductible cost", MsgBoxStyle.Information, "Input error")
                TextBoxamt.Focus()
                TextBoxamt.SelectAll()
                Exit Sub
            End If
        End If

        'Save warranty option to listview
        Dim text As String
        Dim total As Double
        ' Worked example: months 36, kms 60000, cost 1200 and a zero-deductible amount of 150 give
        ' the label 36 / 60000  (Zero Deductible) and a total of 1350, stored as 1350.00.
        text = ComboBoxCoverageMonths.Text & " / " & ComboBoxCoveragekms.Text
        If CheckBoxZero.Checked = True Then
            text = text & "  (Zero Deductible)"
            total = CDbl(TextBoxCost.Text) + CDbl(TextBoxamt.Text)
        Else
            total = CDbl(TextBoxCost.Text)
        End If
        ListView1.Items.Add(text)
        ' The item just added is the last one, so its index is Count - 1, and its first added
        ' subitem becomes SubItems(1), the cost that ButtonSave_Click reads.
        Dim value As Integer = ListView1.Items.Count - 1
        ListView1.Items(value).SubItems.Add(Format(total, "0.00"))
        TextBoxCost.Text = ""
        ' Unticking also fires CheckBoxZero_CheckedChanged, which clears and disables the
        ' surcharge box, while the expiry combo boxes keep their current selection.
        CheckBoxZero.Checked = False


    End Sub

    ''' <summary>
    ''' Keeps TextBoxamt usable only while the zero-deductible option is ticked, and empties it on
    ''' untick so an earlier amount is not added to the next total.
    ''' </summary>
    Private Sub CheckBoxZero_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxZero.CheckedChanged
        If CheckBoxZero.Checked = True Then
            TextBoxamt.Enabled = True
        Else
            TextBoxamt.Text = ""
            TextBoxamt.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Builds the Jet 4.0 connection to vehicles.mdb in the application's startup folder and
    ''' replaces the empty connection created with the field. Nothing is opened here, because each
    ''' save opens and closes cnn1 itself.
    ''' </summary>
    Private Sub Warranty_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Path As String
        Path = Application.StartupPath & "\vehicles.mdb"
        cnn1 = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Path & ";Jet OLEDB:Database Password=YOUR_DATABASE_PASSWORD")

    End Sub
End Class
