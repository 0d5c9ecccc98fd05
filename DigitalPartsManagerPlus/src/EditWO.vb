' Loads one service work order for viewing and editing: the Load handler reads dealer contact
' lines and tax and labour rates from text files, builds OLE DB connections to two .mdb files, and
' fills das1 with the ServiceWorkOrders row whose ID equals WOID. populateForm then copies that
' row into the header controls and the running total variables. populateParts, populateLabour and
' populateMisc fill ListView1, ListView2 and ListView3 from child tables keyed by WorkOrderID.
' Each loader is called only after das1 has been filled, and isInternalClient is read only after
' populateForm may have set it.
Option Strict Off
Option Explicit On 
Partial Public Class EditWO
    Inherits System.Windows.Forms.Form

    Private Sub EditWO_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim instr As String

        Try
            ' The dealer file is read strictly by line position, so its line order is a fixed
            ' format: name, four address lines, phone, fax, email, then one more line.
            Dim sr As New System.IO.StreamReader(dataPath & "\dealerInfo.txt")
            dealerName = sr.ReadLine()
            daddress = sr.ReadLine()
            ' Lines two to five are joined into a two-line block, e.g. street, city, region and
            ' postal code become "street" + CRLF + "city, region  code".
            daddress = daddress & vbCrLf & sr.ReadLine() & ", "
            daddress = daddress & sr.ReadLine() & "  "
            daddress = daddress & sr.ReadLine()
            dphone = sr.ReadLine()
            dfax = sr.ReadLine()
            demail = sr.ReadLine()
            ' The ninth line is read and discarded; a missing file lands in the Catch, which only
            ' warns, so loading continues with whatever dealer values already exist.
            sr.ReadLine()

            sr.Close()
        Catch
            MsgBox("Error... cannot read  dealer information", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "Runtime Error")
        End Try

        Dim tmp As String
        Dim pos As Integer

        Try
            Using sr As New System.IO.StreamReader(Application.StartupPath & "\options.txt")
            sr.ReadLine()
            sr.ReadLine()
            sr.ReadLine()
            sr.ReadLine()
            sr.ReadLine()
            sr.ReadLine()
            sr.ReadLine()

            instr = sr.ReadLine() 'read gst
            ' The rate is the text after the first "=", e.g. "GST = 5" gives pos 4, Remove(0, 5)
            ' leaves " 5", Trim and CDec give 5; a line with no "=" keeps its whole text, CDec
            ' fails, and the Catch skips every later rate.
            pos = instr.IndexOf("=")
            tmp = instr.Remove(0, pos + 1)
            GSTRate = CDec(tmp.Trim())

            instr = sr.ReadLine() 'read pst
            pos = instr.IndexOf("=")
            tmp = instr.Remove(0, pos + 1)
            PSTRate = CDec(tmp.Trim())

            sr.ReadLine()  'read disclaimer
            sr.ReadLine()  'read private notes
            ' Unlike the tax lines, the labour rate line must be a bare number with no "name ="
            ' prefix.
            LabourRate = CDec(sr.ReadLine()) 'read labour rate

            sr.Close()
            End Using
        Catch
            MsgBox("Error cannot read  options", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "Runtime Error")
        End Try

        Dim dbname As String
        Try

            dbname = dataPath & "\Autoparts.mdb"
            ' Constructing the connection does not open it; the adapters' Fill calls open and
            ' close it as needed.
            cnn1 = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dbname & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Try

            dbname = dataPath & "\Vehicles.mdb"
            dataconnection2 = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dbname & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Try
            ' OLE DB parameters are positional, so the "?" is bound to the single added parameter
            ' whatever its name.
            dap1.SelectCommand = New OleDb.OleDbCommand("SELECT * from ServiceWorkOrders WHERE ID = ?", cnn1)
            dap1.SelectCommand.Parameters.Add("@ID", OleDb.OleDbType.Integer)
            dap1.SelectCommand.Parameters("@ID").Value = WOID
            ' Clearing the shared dataset first keeps rows from an earlier load out of the table,
            ' so Rows(0) in populateForm is this order.
            das1.Clear()
            dap1.Fill(das1, "ServiceWorkOrders")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "Runtime Error")
            ' Leaving here stops every populate call, since populateForm needs the filled row.
            Exit Sub
        End Try


        ' populateForm runs first because it sets isInternalClient, which decides below whether
        ' getExpenseDetails is called.
        Call populateForm()
        Call populateParts()
        Call populateLabour()
        Call populateMisc()
        If isInternalClient = True Then
            getExpenseDetails()
        End If
    End Sub
    'close the form
    Private Sub ButtonCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.Close()

    End Sub

    Private Sub populateForm()
        ' Requires the fill to have returned at least one row; each later column is copied only
        ' when it is not DBNull, so null columns leave the control's designer value.
        Dim ds As DataRow = das1.Tables("ServiceWorkOrders").Rows(0)
        If Not (IsDBNull(ds("WorkOrderNo"))) Then
            WorkOrderNo.Text = CStr(ds("WorkOrderNo"))
            InvNo = CStr(ds("WorkOrderNo"))
        End If
        If Not (IsDBNull(ds("WOdate"))) Then
            DateTimePicker1.Value = CDate(ds("WOdate"))
        End If
        If Not (IsDBNull(ds("FName"))) Then
            FName.Text = CStr(ds("FName"))
        End If
        If Not (IsDBNull(ds("LName"))) Then
            LName.Text = CStr(ds("LName"))
        End If
        If Not (IsDBNull(ds("Address"))) Then
            Address.Text = CStr(ds("Address"))
        End If
        If Not (IsDBNull(ds("City"))) Then
            City.Text = CStr(ds("City"))
        End If
        If Not (IsDBNull(ds("Province"))) Then
            Province.Text = CStr(ds("province"))
        End If
        If Not (IsDBNull(ds("ZIP"))) Then
            ZIP.Text = CStr(ds("ZIP"))
        End If
        If Not (IsDBNull(ds("HomePhone"))) Then
            HomePhone.Text = CStr(ds("HomePhone"))
        End If
        If Not (IsDBNull(ds("WorkPhone"))) Then
            WPhone.Text = CStr(ds("WorkPhone"))
        End If
        If Not (IsDBNull(ds("CellPhone"))) Then
            CellPhone.Text = CStr(ds("CellPhone"))
        End If
        If Not (IsDBNull(ds("CNotes"))) Then
            CustNote.Text = CStr(ds("CNotes"))
        End If

        If Not (IsDBNull(ds("StockNo"))) Then
            StockNo.Text = CStr(ds("StockNo"))
        End If
        If Not (IsDBNull(ds("vYear"))) Then
            Year.Text = CStr(ds("vYear"))
        End If
        If Not (IsDBNull(ds("Make"))) Then
            Make.Text = CStr(ds("Make"))
        End If
        If Not (IsDBNull(ds("Model"))) Then
            Model.Text = CStr(ds("Model"))
        End If
        If Not (IsDBNull(ds("Colour"))) Then
            Colour.Text = CStr(ds("Colour"))
        End If
        If Not (IsDBNull(ds("VinNo"))) Then
            VinNO.Text = CStr(ds("VinNo"))
        End If
        If Not (IsDBNull(ds("LicensePlate"))) Then
            License.Text = CStr(ds("LicensePlate"))
        End If
        If Not (IsDBNull(ds("OdometerIn"))) Then
            odometer.Text = CStr(ds("OdometerIn"))
        End If
        If Not (IsDBNull(ds("OdometerOut"))) Then
            OdometerOut.Text = CStr(ds("OdometerOut"))
        End If
        If Not (IsDBNull(ds("VNotes"))) Then
            Notes.Text = CStr(ds("VNotes"))
        End If

        If Not (IsDBNull(ds("WOStatus"))) Then
            ComboWOStatus.Text = CStr(ds("WOStatus"))
        End If
        If Not (IsDBNull(ds("WOType"))) Then
            ComboServiceType.Text = CStr(ds("WOType"))
        End If

        If Not (IsDBNull(ds("HRate"))) Then
            ' The hourly rate shows one decimal, e.g. 65 becomes "65.0".
            TextBoxRate.Text = Format(ds("HRate"), "0.0")
        End If
        If Not (IsDBNull(ds("StartDate"))) Then
            DateTimePicker4.Value = CDate(ds("StartDate"))
        End If
        If Not (IsDBNull(ds("CloseDate"))) Then
            ' The close date goes to a text box, not a picker, so a missing close date simply
            ' leaves it blank.
            TextBoxCloseDate.Text = CStr(ds("CloseDate"))
        End If
        If Not (IsDBNull(ds("PickUpDate"))) Then
            DateTimePicker2.Value = CDate(ds("PickUpDate"))
        End If
        If Not (IsDBNull(ds("PickUpTime"))) Then
            DateTimePicker3.Value = CDate(ds("PickUpTime"))
        End If
        If Not (IsDBNull(ds("WONotes"))) Then
            WONotes.Text = CStr(ds("WONotes"))
        End If

        If Not (IsDBNull(ds("PartsAmt"))) Then
            PartsTotal.Text = Format(ds("PartsAmt"), "0.00")
        End If

        If Not (IsDBNull(ds("LabourAmt"))) Then
            LabourTotal.Text = Format(ds("LabourAmt"), "0.00")
        End If
        If Not (IsDBNull(ds("MiscCharges"))) Then
            Misc.Text = Format(ds("MiscCharges"), "0.00")
        End If
        If Not (IsDBNull(ds("TotalAmt"))) Then
            Total.Text = Format(ds("TotalAmt"), "0.00")
        End If

        If Not (IsDBNull(ds("GSTTaxable"))) Then
            CheckBoxGST.Checked = CBool(ds("GSTTaxable"))
        End If
        If Not (IsDBNull(ds("PSTTaxable"))) Then
            CheckBoxPST.Checked = CBool(ds("PSTTaxable"))
        End If
        If Not (IsDBNull(ds("GSTAmt"))) Then
            GST.Text = Format(ds("GSTAmt"), "0.00")
        End If

        If Not (IsDBNull(ds("PSTAmt"))) Then
            PST.Text = Format(ds("PSTAmt"), "0.00")
        End If
        If Not (IsDBNull(ds("GrandTotal"))) Then
            GrandTotal.Text = Format(ds("GrandTotal"), "0.00")
        End If

        ' The flag and tab switch are only ever set to true here; the second tab (index 1) is
        ' selected for internal clients.
        If ds("InternalClient") = True Then
            isInternalClient = True
            TabControl1.SelectedIndex = 1
        End If

        ' The stored totals and costs are also kept as decimals for later calculations; Val reads
        ' the value's leading number, e.g. 12.50 gives 12.5.
        partTot = CDec(Val(ds("PartsAmt")))
        labTot = CDec(Val(ds("LabourAmt")))
        miscTot = CDec(Val(ds("MiscCharges")))
        subtot = CDec(Val(ds("TotalAmt")))
        GrandTot = CDec(Val(ds("GrandTotal")))

        partCost = CDec(Val(ds("PartsCost")))
        labCost = CDec(Val(ds("LabourCost")))
    End Sub
    Private Sub populateParts()
        Dim dap2 As New OleDb.OleDbDataAdapter
        Dim ds2 As New DataSet
        Dim dr As DataRow

        Try
            dap2.SelectCommand = New OleDb.OleDbCommand("SELECT * from WOItems WHERE WorkOrderID = ?", cnn1)
            dap2.SelectCommand.Parameters.Add("@WorkOrderID", OleDb.OleDbType.Integer)
            dap2.SelectCommand.Parameters("@WorkOrderID").Value = WOID
            ds2.Clear()
            dap2.Fill(ds2, "WOItems")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "Runtime Error")
            Exit Sub
        End Try

        For Each dr In ds2.Tables("WOItems").Rows
            ' The count is taken before Add, so it is the index of the item just added, which
            ' receives the subitems.
            Dim idx As Integer = ListView1.Items.Count
            ListView1.Items.Add(dr("Code"))
            ListView1.Items(idx).SubItems.Add(dr("Description"))
            ListView1.Items(idx).SubItems.Add(dr("Qty"))
            ' Columns are code, description, quantity, unit price, total price and total cost,
            ' with money in two decimals, e.g. 7.5 shows as "7.50".
            ListView1.Items(idx).SubItems.Add(Format(dr("PartsPrice"), "0.00"))
            ListView1.Items(idx).SubItems.Add(Format(dr("TotalPrice"), "0.00"))
            ListView1.Items(idx).SubItems.Add(Format(dr("TotalCost"), "0.00"))
        Next
    End Sub
    Private Sub populateLabour()
        Dim dr As DataRow


        Try
            Dim dap2 As New OleDb.OleDbDataAdapter
            Dim ds2 As New DataSet
            Try
                dap2.SelectCommand = New OleDb.OleDbCommand("SELECT * from WOLabourItems WHERE WorkOrderID = ?", cnn1)
                dap2.SelectCommand.Parameters.Add("@WorkOrderID", OleDb.OleDbType.Integer)
                dap2.SelectCommand.Parameters("@WorkOrderID").Value = WOID
                ds2.Clear()
                ' A failed fill is reported here without leaving, so the loop below then fails on
                ' the missing table and the outer Catch reports that failure in full.
                dap2.Fill(ds2, "WOLabourItems")
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "Runtime Error")
            End Try

            For Each dr In ds2.Tables("WOLabourItems").Rows
                Dim idx As Integer = ListView2.Items.Count
                ListView2.Items.Add(dr("Code"))
                ListView2.Items(idx).SubItems.Add(dr("Description"))
                ListView2.Items(idx).SubItems.Add(dr("Tech"))
                ListView2.Items(idx).SubItems.Add(Format(dr("LabourHrs"), "0.0"))
                ' The Tag keeps the unrounded hours because the displayed text is cut to one
                ' decimal, e.g. 0.333 shows as "0.3".
                ListView2.Items(idx).Tag = dr("LabourHrs")
                ListView2.Items(idx).SubItems.Add(Format(dr("TotalLabour"), "0.00"))
            Next
        Catch ex As Exception
            MsgBox(ex.ToString())
        End Try

    End Sub
    Private Sub populateMisc()
        Dim dap2 As New OleDb.OleDbDataAdapter
        Dim ds2 As New DataSet
        Dim dr As DataRow
        Try
            dap2.SelectCommand = New OleDb.OleDbCommand("SELECT * from WOMiscItems WHERE WorkOrderID = ?", cnn1)
            dap2.SelectCommand.Parameters.Add("@WorkOrderID", OleDb.OleDbType.Integer)
            dap2.SelectCommand.Parameters("@WorkOrderID").Value = WOID
            ds2.Clear()
            dap2.Fill(ds2, "WOMiscItems")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "Runtime Error")
            Exit Sub
        End Try

        For Each dr In ds2.Tables("WOMiscItems").Rows
            Dim idx As Integer = ListView3.Items.Count
            ' Miscellaneous items have only a description and a two-decimal total.
            ListView3.Items.Add(dr("Description"))
            ListView3.Items(idx).SubItems.Add(Format(dr("Total"), "0.00"))
        Next
    End Sub
End Class
