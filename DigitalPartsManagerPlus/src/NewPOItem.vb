' Lets the user pick a part for one purchase order line and fills in its description, unit cost,
' stock on hand and back-order count from the Access parts table. It also recomputes a discounted
' line total whenever the price, quantity or discount changes. On load it fills a dataset with
' every part, and the table's default view is later filtered by the selected part number. Save
' confirms the part is not already on the order shown in LabelPO and validates the fields. It then
' copies the values into the Friend pass fields and clears cancelflag before closing, so
' cancelflag separates a saved line from a cancelled one.
Imports System.Data
Imports System.Data.OleDb
Partial Public Class NewPOItem

    ''' <summary>
    ''' These fields hold the accepted line as strings and are assigned only by a save that passes
    ''' every check.
    ''' </summary>
    Friend passPartNo As String
    Friend passDescription As String
    Friend passQty As String
    Friend passUnitPrice As String
    Friend passTotal As String
    Friend passDiscPer As String
    ''' <summary>
    ''' Starts as True, so closing the form any way other than a successful Save reports a cancel.
    ''' </summary>
    Friend cancelflag As Boolean = True
    Dim dataConnection As New OleDbConnection
    ''' <summary>
    ''' Bound to the parts table's default view in Load, so changing its RowFilter changes which row
    ''' Item(0) returns in the selection handler.
    ''' </summary>
    Dim POView As New DataView
    Dim myadapter As New OleDbDataAdapter
    Dim mydataset As New DataSet

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub NewPOItem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Try opening a connection to the database
        Try
            Dim AccessDB As String
            ' dataPath is joined with the database file name to locate the Access file.
            AccessDB = dataPath + "\Autoparts.mdb"
            dataConnection = _
              New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & _
              "Data Source=" & AccessDB & ";" & _
              "Jet OLEDB:Database Password=<database-password>")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Try
            ' The connection is never opened explicitly because Fill opens a closed connection
            ' itself and closes it again afterwards.
            myadapter.SelectCommand = New OleDbCommand("SELECT * from parts", dataConnection)
            myadapter.Fill(mydataset, "parts")

            POView = mydataset.Tables("parts").DefaultView
            Dim POViewRow As DataRow
            ' An empty parts table leaves the combo box with no entries.
            If mydataset.Tables("parts").Rows.Count < 1 Then Exit Sub
            For Each POViewRow In mydataset.Tables("parts").Rows
                ComboItemNumber.Items.Add(POViewRow("PartNumber").ToString)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        cancelflag = True
        Me.Close()
    End Sub

    Private Sub ComboItemNumber_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboItemNumber.SelectedIndexChanged
        Try
            ' Single quotes in the part number are doubled so the filter expression stays well
            ' formed, for example O'Ring becomes 'O''Ring'. If no row matches, Item(0) throws and
            ' the catch shows the message.
            POView.RowFilter = "PartNumber = '" & ComboItemNumber.Text.Replace("'", "''") & "'"
            Description.Text = POView.Item(0).Item("Description")
            UnitPrice.Text = POView.Item(0).Item("UnitCost")
            OnHand.Text = POView.Item(0).Item("Quantity")
            BackOrder.Text = POView.Item(0).Item("BackOrder")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub UnitPrice_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnitPrice.TextChanged
        Dim price As Decimal
        Dim discountAmount As Decimal
        Try
            If Not IsNumeric(UnitPrice.Text) Then
                MsgBox("Price should be numeric", MsgBoxStyle.Information, "Input error")
                Exit Sub
            End If
            ' For example, a unit price of 12.50, a quantity of 4 and a discount of 10 give a
            ' price of 50 and a discount of 5, so Total shows 45.
            price = Val(UnitPrice.Text) * Qty.Value          'price is the total price of all the parts (before discount)
            discountAmount = price * (Val(Discount.Text) / 100)
            Total.Text = price - discountAmount

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Qty_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Qty.ValueChanged
        Dim price As Decimal
        Dim discountAmount As Decimal
        Try
            ' This uses the same formula as the price handler but does no numeric check, and Val
            ' reads a non-numeric price as its leading number or 0.
            price = Val(UnitPrice.Text) * Qty.Value          'price is the total price of all the parts (before discount)
            discountAmount = price * (Val(Discount.Text) / 100)
            Total.Text = price - discountAmount

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Discount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Discount.TextChanged
        Dim price As Decimal
        Dim discountAmount As Decimal

        Try
            ' Clearing the discount box fails IsNumeric, so the message appears and Total keeps
            ' its previous value.
            If Not IsNumeric(Discount.Text) Then
                MsgBox("Discount should be numeric", MsgBoxStyle.Information, "Input error")
                Exit Sub
            End If
            price = Val(UnitPrice.Text) * Qty.Value          'price is the total price of all the parts (before discount)
            discountAmount = price * (Val(Discount.Text) / 100)
            Total.Text = price - discountAmount

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        If ComboItemNumber.Text = String.Empty Then
            MsgBox("Item Number is a required field", MsgBoxStyle.Information, "Input error")
            ComboItemNumber.Focus()
            Exit Sub
        End If
        'check if item is already added
        Dim Adapter As New OleDbDataAdapter
        Dim DataSet As New DataSet
        ' OleDb binds ? markers by position, so the PONumber parameter must stay added before
        ' PartNumber.
        Adapter.SelectCommand = New OleDbCommand("SELECT * from POItems WHERE PONumber = ? AND PartNumber = ?", dataConnection)
        Adapter.SelectCommand.Parameters.Add("@PONumber", OleDbType.LongVarWChar)
        Adapter.SelectCommand.Parameters.Add("@PartNumber", OleDbType.LongVarWChar)
        Adapter.SelectCommand.Parameters("@PONumber").Value = LabelPO.Text.Trim
        Adapter.SelectCommand.Parameters("@PartNumber").Value = ComboItemNumber.Text.Trim
        DataSet.Clear()
        Adapter.Fill(DataSet, "POItems")
        If DataSet.Tables("POItems").Rows.Count > 0 Then
            MsgBox("This item is already added to this Purchase Order")
            Exit Sub
        End If

        If Description.Text = String.Empty Then
            MsgBox("Description is a required field", MsgBoxStyle.Information, "Input error")
            Description.Focus()
            Exit Sub
        End If

        If Not IsNumeric(UnitPrice.Text) Then
            MsgBox("Unit price entered is not valid", MsgBoxStyle.Information, "Input Error")
            UnitPrice.Focus()
            UnitPrice.SelectAll()
            Exit Sub
        End If
        ' IsNumeric has already passed, so CDbl succeeds here, and this check rejects a zero price
        ' such as 0.00.
        If UnitPrice.Text = String.Empty OrElse CDbl(UnitPrice.Text) = 0 Then
            MsgBox("Unit price is a required field", MsgBoxStyle.Information, "Input error")
            UnitPrice.Focus()
            UnitPrice.SelectAll()
            Exit Sub
        End If
        If Not IsNumeric(Discount.Text) Then
            MsgBox("Discount entered is not valid", MsgBoxStyle.Information, "Input Error")
            Discount.Focus()
            Discount.SelectAll()
            Exit Sub
        End If
        ' Zero is the only quantity rejected here.
        If Qty.Value = 0 Then
            MsgBox("Quantity must be non zero", MsgBoxStyle.Information, "Input Error")
            Qty.Focus()
            Exit Sub
        End If
        ' Cleared only after every check has passed.
        cancelflag = False
        Try
            passPartNo = ComboItemNumber.Text.Trim
            passDescription = Description.Text
            passQty = Qty.Value
            passDiscPer = Discount.Text
            ' Formatting with "0.00" keeps two decimals, so 12.5 becomes 12.50.
            passUnitPrice = Format(Val(UnitPrice.Text), "0.00")
            ' The total is read back from its text box rather than recomputed, so it reflects the
            ' last change handler that ran.
            passTotal = Format(Val(Total.Text), "0.00")
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
