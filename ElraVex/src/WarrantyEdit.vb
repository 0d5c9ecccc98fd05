' Loads one stored warranty plan, chosen by WarrantyID, from vehicles.mdb into the form, lets the
' user build up its coverage lines in ListView1, and writes everything back. WarrantyID must be
' set before the form loads, because the Load handler calls populatefields and both of its queries
' filter by it. Saving runs three steps in order. It updates the Warranty row, deletes every
' WarrantyCoverages row for the plan, and then inserts one row per list item, so the list view
' decides what coverages the plan ends up with. Every command shares cnn1, which is opened and
' closed around each execution.
Option Explicit On 

Public Class WarrantyEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Primary key of the Warranty row being edited. It is also the WarrantyID value used to
    ''' select, delete and insert WarrantyCoverages rows.
    ''' </summary>
    Friend WarrantyID As Integer
    ''' <summary>
    ''' This initial instance has no connection string and is replaced in the Load handler before
    ''' any query runs.
    ''' </summary>
    Dim cnn1 As New System.Data.OleDb.OleDbConnection
    Dim dap1 As New System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Holds the single Warranty row read by populatefields.
    ''' </summary>
    Dim das1 As New System.Data.DataSet

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The database path comes from Application.StartupPath, so vehicles.mdb must sit in the
    ''' executable's folder. cnn1 has to be assigned before populatefields runs, because both of its
    ''' queries use it.
    ''' </summary>
    Private Sub WarrantyEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim fullpath As String
        fullpath = Application.StartupPath & "\vehicles.mdb"
        cnn1 = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & fullpath & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
        populatefields()
    End Sub

    Private Sub populatefields()
        Dim rs As System.Data.DataRow
        Dim dap As System.Data.OleDb.OleDbDataAdapter
        Dim ds As System.Data.DataSet
        Dim i As Integer

        Try
            ' Fill opens and closes cnn1 by itself when the connection is closed, so no explicit
            ' Open is needed here.
            dap1.SelectCommand = New System.Data.OleDb.OleDbCommand("SELECT * FROM Warranty WHERE ID = ?", cnn1)
            dap1.SelectCommand.Parameters.Add("@ID", WarrantyID)
            ' Emptying the data set first stops a repeated call from adding a second copy of the
            ' row.
            das1.Clear()
            dap1.Fill(das1, "Warranty")
            ' If no row matches WarrantyID, Rows(0) throws, the Catch below shows its message, and
            ' all fields stay blank.
            rs = das1.Tables("Warranty").Rows(0)

            ' A null in any of these columns cannot become a string. The exception jumps to the
            ' Catch and skips every field after it, including the coverage list.
            TextBoxCompany.Text = rs.Item("company")
            TextBoxWarranty.Text = rs.Item("warrantyplan")

            ' Check boxes are set by column position: list item 0 reads column 3 and item 32 reads
            ' column 35. The item order must therefore match the table's column order, and also
            ' the index order ButtonUpdate_Click uses when it writes the options back by name.
            For i = 0 To WarrantyOptions.Items.Count - 1
                WarrantyOptions.SetItemChecked(i, rs.Item(i + 3))
            Next
            TextBoxadditional1.Text = rs.Item("additional1")
            TextBoxadditional2.Text = rs.Item("additional2")
            TextBoxAdditional3.Text = rs.Item("additional3")

            dap = New System.Data.OleDb.OleDbDataAdapter
            ds = New System.Data.DataSet
            dap.SelectCommand = New System.Data.OleDb.OleDbCommand("SELECT * FROM WarrantyCoverages WHERE WarrantyID = ?", cnn1)
            dap.SelectCommand.Parameters.Add("@WarrantyID", WarrantyID)
            ds.Clear()
            dap.Fill(ds, "WarrantyCoverages")
            ' rs is reused as the loop variable. Rows are appended to ListView1 without clearing
            ' it, so this relies on the list starting empty.
            For Each rs In ds.Tables("WarrantyCoverages").Rows
                ListView1.Items.Add(rs.Item("coverage"))
                i = ListView1.Items.Count - 1
                ' The cost column shows two decimals, for example a stored 99.5 appears as
                ' "99.50". ButtonUpdate_Click later parses this text back.
                ListView1.Items.Item(i).SubItems.Add(Format(rs.Item("Cost"), "0.00"))
            Next
        Catch ex As Exception
            ' A single message covers every load failure: a query error, a missing row or a null
            ' field.
            MsgBox("Error in reading warranty options", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Close()
    End Sub

    ''' <summary>
    ''' Validates the inputs and appends one row to ListView1. Nothing reaches the database until
    ''' ButtonUpdate_Click runs.
    ''' </summary>
    Private Sub ButtonAddCoverage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAddCoverage.Click
        Dim coveragestring As String
        Dim totalcost As Double
        Dim i As Integer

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
        Try
            ' This parse only checks the input, and its value is discarded. The cost is read again
            ' with CDbl further down.
            Dim tempdecimal As Decimal = Decimal.Parse(TextBoxCost.Text)
        Catch ex As Exception
            MsgBox("Invalid Warranty Cost", MsgBoxStyle.Information, "Input error")
            TextBoxCost.Focus()
            TextBoxCost.SelectAll()
            Exit Sub
        End Try
        ' The zero deductible amount is only checked when the option is ticked, and it is tested
        ' with IsNumeric rather than Decimal.Parse.
        If CheckBoxZero.Checked = True Then
            If TextBoxamt.Text = "" Then
                MsgBox("Please enter cost for zero deductible option", MsgBoxStyle.Information, "Input error")
                TextBoxamt.Focus()
                Exit Sub
            ElseIf Not IsNumeric(TextBoxamt.Text) Then
                MsgBox("Invalid zero deductible cost", MsgBoxStyle.Information, "Input error")
                TextBoxamt.Focus()
                TextBoxamt.SelectAll()
                Exit Sub
            End If
        End If
        ' With months "36" and kms "60000" the text is "36 / 60000". With the zero deductible
        ' option ticked it becomes "36 / 60000  (Zero Deductible)".
        coveragestring = ComboBoxCoverageMonths.Text & " / " & ComboBoxCoveragekms.Text
        If CheckBoxZero.Checked = True Then
            coveragestring = coveragestring & "  (Zero Deductible)"
            ' The extra amount is folded into one total, for example 900 plus 75 gives 975, shown
            ' as "975.00". The list keeps no separate record of the two parts.
            totalcost = CDbl(TextBoxCost.Text) + CDbl(TextBoxamt.Text)
        Else
            totalcost = CDbl(TextBoxCost.Text)
        End If
        ListView1.Items.Add(coveragestring)
        i = ListView1.Items.Count - 1
        ListView1.Items.Item(i).SubItems.Add(Format(totalcost, "0.00"))
        ' Unchecking CheckBoxZero fires CheckedChanged, which also clears and disables TextBoxamt.
        ' The two combo boxes keep their selections for the next entry.
        TextBoxCost.Text = ""
        CheckBoxZero.Checked = False
    End Sub

    ''' <summary>
    ''' TextBoxamt is editable only while the option is ticked. Clearing it on uncheck keeps a stale
    ''' amount out of the next coverage row.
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
    ''' Only the first selected item is removed, and only after the user confirms. The database is
    ''' not touched until Update.
    ''' </summary>
    Private Sub ButtonRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRemove.Click
        Dim reply As Integer
        If ListView1.Items.Count < 1 Then
            MsgBox("No items in the list to remove", MsgBoxStyle.Information, "Remove Item")
            Exit Sub
        ElseIf ListView1.SelectedIndices.Count < 1 Then
            MsgBox("Select an item to remove", MsgBoxStyle.Information, "Remove Item")
            Exit Sub
        Else
            reply = MsgBox("Are you sure you want to remove this from the list?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirm Delete")
            If reply = MsgBoxResult.Yes Then
                ListView1.Items(ListView1.SelectedIndices(0)).Remove()
            Else
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each of the three database steps exits on failure, so later steps are skipped. If the delete
    ''' fails, the old coverages remain. If an insert fails, the plan keeps only the rows inserted
    ''' before it, because the steps run as separate commands with no transaction.
    ''' </summary>
    Private Sub ButtonUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUpdate.Click
        Dim sqlupd As New System.Data.OleDb.OleDbCommand
        Dim sqldel As System.Data.OleDb.OleDbCommand
        Dim sqlins As System.Data.OleDb.OleDbCommand
        Dim i As Integer
        If TextBoxCompany.Text = "" Then
            MsgBox("Company Name is required", MsgBoxStyle.Information, "Input error")
            TextBoxCompany.Focus()
            Exit Sub
        ElseIf TextBoxWarranty.Text = "" Then
            MsgBox("Warranty Plan is required", MsgBoxStyle.Information, "Input error")
            TextBoxWarranty.Focus()
            Exit Sub
        ElseIf ListView1.Items.Count < 1 Then
            MsgBox("Please add coverage options", MsgBoxStyle.Information, "Input error")
            ListView1.Focus()
            Exit Sub
        ElseIf WarrantyOptions.CheckedItems.Count < 1 Then
            MsgBox("Please select items covered by the warranty plan", MsgBoxStyle.Information, "Input error")
            WarrantyOptions.Focus()
            Exit Sub
        End If

        Try
            With sqlupd
                .Connection = cnn1
                ' OleDb binds ? placeholders by position, not by name. The parameters below must
                ' be added in exactly the order of the 39 markers: two text fields, 33 options,
                ' three additional fields and the ID. The names only serve to look parameters up
                ' in the collection.
                .CommandText = "UPDATE Warranty SET Company = ?, warrantyplan = ?, AWD = ?, " & _
                    "ABS = ?, airbag = ?, AC = ?, bodyhardware = ?, bodyinterior = ?, brake = ?, " & _
                    "carrental = ?, differential = ?, electrical = ?, electronichightech = ?, " & _
                    "emission = ?, engine = ?, factoryextn = ?, fluids = ?, FRWD = ?, " & _
                    "fuel = ?, GPS = ?, heating = ?, internet = ?, phone = ?, " & _
                    "pwrsteering = ?, roadside = ?, seals = ?, steering = ?, " & _
                    "supercharger = ?, suspension = ?, towing = ?, transaxle = ?, " & _
                    "transmission = ?, tripinterruption = ?, turbocharger = ?, tvvideo = ?, " & _
                    "additional1 = ?, additional2 = ?, additional3 = ? WHERE ID = ?"
                .Parameters.Add("@Company", OleDb.OleDbType.WChar)
                .Parameters.Add("@warrantyplan", OleDb.OleDbType.WChar)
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
                .Parameters.Add("@additional1", OleDb.OleDbType.WChar)
                .Parameters.Add("@additional2", OleDb.OleDbType.WChar)
                .Parameters.Add("@additional3", OleDb.OleDbType.WChar)
                .Parameters.Add("@ID", OleDb.OleDbType.Integer)
                .Parameters("@company").Value = TextBoxCompany.Text
                .Parameters("@warrantyplan").Value = TextBoxWarranty.Text
                ' Option index i feeds the parameter listed here. Index 0 is AWD and index 32 is
                ' tvvideo, the same positions populatefields reads from columns 3 to 35.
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
                .Parameters("@ID").Value = WarrantyID
            End With
        Catch ex As Exception
            MsgBox("Error Updating Warranty Database", MsgBoxStyle.Exclamation, "Error")
        End Try

        Try
            ' The connection is opened only for this command. Finally closes it on both success
            ' and failure.
            cnn1.Open()
            sqlupd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("Error Updating Warranty Database" & ex.ToString, MsgBoxStyle.Exclamation, "Error")
            Exit Sub
        Finally
            cnn1.Close()
        End Try

        sqldel = New System.Data.OleDb.OleDbCommand
        Try
            With sqldel
                .Connection = cnn1
                ' All existing coverages for the plan are removed so they can be rebuilt from the
                ' list, which handles additions and removals alike.
                .CommandText = "DELETE FROM WarrantyCoverages WHERE WarrantyID = ?"
                .Parameters.Add("@WarrantyID", OleDb.OleDbType.Integer)
                .Parameters("@WarrantyID").Value = WarrantyID
            End With
            cnn1.Open()
            sqldel.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("Error Updating Warranty Database", MsgBoxStyle.Exclamation, "Error")
            Exit Sub
        Finally
            cnn1.Close()
        End Try

        sqlins = New System.Data.OleDb.OleDbCommand
        Try
            ' The same command object is reused for every list item. Parameters.Clear drops the
            ' previous item's parameters before they are added again.
            For i = 0 To ListView1.Items.Count - 1
                With sqlins
                    .Connection = cnn1
                    .CommandText = "INSERT INTO WarrantyCoverages(WarrantyID, Coverage, Cost) VALUES " & _
                        "(@WarrantyID, @Coverage, @Cost)"
                    .Parameters.Clear()
                    .Parameters.Add("@WarrantyID", OleDb.OleDbType.Integer)
                    .Parameters.Add("@Coverage", OleDb.OleDbType.WChar)
                    .Parameters.Add("@Cost", OleDb.OleDbType.Currency)
                    .Parameters("@WarrantyID").Value = WarrantyID
                    .Parameters("@Coverage").Value = ListView1.Items.Item(i).Text
                    ' The cost column holds text written with the "0.00" format, for example
                    ' "1150.00". CDec turns it back into 1150 for the Currency parameter.
                    .Parameters("@Cost").Value = CDec(ListView1.Items.Item(i).SubItems(1).Text)
                End With
                ' The connection is opened and closed once per row. If ExecuteNonQuery throws, the
                ' Finally below closes it.
                cnn1.Open()
                sqlins.ExecuteNonQuery()
                cnn1.Close()
            Next
        Catch ex As Exception
            MsgBox("Error Updating Warranty Database" & ex.ToString, MsgBoxStyle.Exclamation, "Error")
            Exit Sub
        Finally
            cnn1.Close()
        End Try

        ' This message is reached only when the update, the delete and every insert have all
        ' succeeded.
        MsgBox("Warranty Plan Updated", MsgBoxStyle.Information, "Success")
    End Sub

End Class
