' Serves as the main menu form that launches the parts, vendor, order and work-order dialogs. On
' load it builds a three-panel status bar and reads the data folder from the first line of
' path.txt beside the executable into dataPath. Most buttons put a caption in the first status
' panel, then show a modal dialog and dispose of it once it closes. Menu items forward to those
' buttons with PerformClick, so both routes run the same handler. Opening a work order and the
' Options dialog both depend on dataPath, so the load step has to succeed before either can use
' the right folder.
Imports System.IO

Public Class ServiceAndParts

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' The panels are added in this order so that Panels(0), which the button handlers write to, is
    ''' the fixed 400-pixel panel. The middle panel springs to fill the spare width, and the last
    ''' panel sizes itself to today's long date.
    ''' </summary>
    Private Sub ServiceAndParts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Panel1 As StatusBarPanel = New StatusBarPanel
        Dim Panel2 As StatusBarPanel = New StatusBarPanel
        Dim Panel3 As StatusBarPanel = New StatusBarPanel
        Panel1.Width = 400
        Panel1.BorderStyle = StatusBarPanelBorderStyle.Sunken
        Panel2.BorderStyle = StatusBarPanelBorderStyle.Sunken
        Panel2.AutoSize = StatusBarPanelAutoSize.Spring
        Panel3.AutoSize = StatusBarPanelAutoSize.Contents
        Panel3.BorderStyle = StatusBarPanelBorderStyle.Sunken
        Panel3.Text = Date.Today.ToLongDateString
        StatusBar1.Panels.Add(Panel1)
        StatusBar1.Panels.Add(Panel2)
        StatusBar1.Panels.Add(Panel3)
        Dim valusr As StreamReader
        Try
            ' If path.txt is missing or unreadable, a message is shown and dataPath is left as it
            ' was. An empty file makes ReadLine return Nothing.
            valusr = New StreamReader(Application.StartupPath & "\path.txt")
            dataPath = valusr.ReadLine
            valusr.Close()
        Catch
            MsgBox("Error: Cannot read path", MsgBoxStyle.Exclamation + vbOKOnly, "Error")
        End Try
    End Sub


    Private Sub ButtonVendors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonVendors.Click
        StatusBar1.Panels(0).Text = "Add/Update Vendors"
        Dim vendor As Vendors = New Vendors
        ' ShowDialog blocks until the vendor form closes. A form shown this way is not disposed on
        ' close, so Dispose releases it here.
        vendor.ShowDialog()
        vendor.Dispose()
    End Sub

    Private Sub MenuInventory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuInventory.Click
        ' Forwarding to the button keeps the status caption and dialog handling in one place. The
        ' other menu items work the same way.
        Me.ButtonInventory.PerformClick()
    End Sub

    Private Sub MenuVendors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuVendors.Click
        Me.ButtonVendors.PerformClick()
    End Sub

    Private Sub MenuCalculator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuCalculator.Click
        Try
            ' If Windows cannot start the program, Process.Start throws, and the user sees a
            ' message instead of an unhandled error.
            System.Diagnostics.Process.Start("calc.exe")
        Catch ex As Exception
            MsgBox("Not able to open calculator", MsgBoxStyle.Information + vbOKOnly, "Calculator")
        End Try
    End Sub

    Private Sub MenuHelpTopics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuHelpTopics.Click
        Try
            System.Diagnostics.Process.Start(Application.StartupPath & "\DPPHelp.chm")
        Catch ex As Exception
            MsgBox("Help file not found", MsgBoxStyle.Information + vbOKOnly, "Help")
        End Try
    End Sub

    Private Sub ButtonPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPurchase.Click
        StatusBar1.Panels(0).Text = "Purchase Orders"
        Dim PO As PurchaseOrder = New PurchaseOrder
        PO.ShowDialog()
        PO.Dispose()
    End Sub

    Private Sub ButtonReceive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonReceive.Click
        StatusBar1.Panels(0).Text = "Receive Order"
        Dim receivePO As ReceiveOrder = New ReceiveOrder
        receivePO.ShowDialog()
        receivePO.Dispose()
    End Sub

    Private Sub MenuPO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuPO.Click
        Me.ButtonPurchase.PerformClick()
    End Sub

    Private Sub MenuReceive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuReceive.Click
        Me.ButtonReceive.PerformClick()
    End Sub

    Private Sub MenuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuExit.Click
        System.Windows.Forms.Application.Exit()
    End Sub

    Private Sub ButtonInventory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonInventory.Click
        StatusBar1.Panels(0).Text = "Parts Inventory"
        Dim inventory As Inventoryform = New Inventoryform
        inventory.ShowDialog()
        inventory.Dispose()
    End Sub

    Private Sub ButtonNewWO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNewWO.Click
        StatusBar1.Panels(0).Text = "New Work Order"
        Dim newOrder As NewWorkOrder = New NewWorkOrder
        newOrder.ShowDialog()
        newOrder.Dispose()
    End Sub

    ' An existing work order is found by the number printed on it, then opened in EditWO by its ID.
    Private Sub ButtonOpenWO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOpenWO.Click
        StatusBar1.Panels(0).Text = "Open Work Order"
        ' InputBox returns an empty string on Cancel. After Trim, a blank or all-space entry also
        ' counts as empty, so all three cases leave without touching the database.
        Dim number As String = InputBox("Work order number", "Open Work Order").Trim
        If number = String.Empty Then Exit Sub
        Dim dataConnection As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dataPath & "\Autoparts.mdb")
        ' OleDb binds by position, so the single ? takes the one parameter added below whatever
        ' its name. The typed number is passed as a value rather than joined into the SQL text.
        Dim command As New OleDb.OleDbCommand("SELECT ID FROM ServiceWorkOrders WHERE WorkOrderNo = ?", dataConnection)
        command.Parameters.Add("@WorkOrderNo", OleDb.OleDbType.VarWChar).Value = number
        Dim id As Object = Nothing
        Try
            dataConnection.Open()
            ' ExecuteScalar returns the first column of the first row, or Nothing when no row
            ' matches. If the query throws, id also stays Nothing, so the error text is followed
            ' by the "No work order" message.
            id = command.ExecuteScalar()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Finally closes the connection whether the query succeeded or failed.
            dataConnection.Close()
        End Try
        If id Is Nothing OrElse IsDBNull(id) Then
            MsgBox("No work order numbered " & number, MsgBoxStyle.Information, "Open Work Order")
            Exit Sub
        End If
        Dim editOrder As EditWO = New EditWO
        ' WOID is set before ShowDialog because that call blocks until EditWO closes.
        editOrder.WOID = CInt(id)
        editOrder.ShowDialog()
        editOrder.Dispose()
    End Sub

    Private Sub MenuNewWO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuNewWO.Click
        Me.ButtonNewWO.PerformClick()
    End Sub

    Private Sub MenuOpenWO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuOpenWO.Click
        Me.ButtonOpenWO.PerformClick()
    End Sub

    ' The options that the work orders read (markups, taxes, labour rate in options.txt) are set in
    ' ElraVex's Options dialog, as CreateOrder's message tells.
    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        Dim opt As New ElraVex.Options
        ' The Options dialog is given the same data folder that was read from path.txt at load.
        opt.path = dataPath
        opt.ShowDialog()
        opt.Dispose()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' This closes only this form, whereas MenuExit ends the whole application through
        ' Application.Exit.
        Me.Close()
    End Sub
End Class
