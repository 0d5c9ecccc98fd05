Imports System.IO

Public Class ServiceAndParts

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Panel1 As StatusBarPanel = New StatusBarPanel
        Dim Panel2 As StatusBarPanel = New StatusBarPanel
        Dim Panel3 As StatusBarPanel = New StatusBarPanel
        Panel1.Width = 400
        Panel1.BorderStyle = StatusBarPanelBorderStyle.Sunken
        Panel2.BorderStyle = StatusBarPanelBorderStyle.Sunken
        ' Spring fills the width left between the fixed 400-pixel panel and the date panel.
        Panel2.AutoSize = StatusBarPanelAutoSize.Spring
        Panel3.AutoSize = StatusBarPanelAutoSize.Contents
        Panel3.BorderStyle = StatusBarPanelBorderStyle.Sunken
        ' The date is set once at load and not refreshed afterwards.
        Panel3.Text = Date.Today.ToLongDateString
        ' Add order matters: the button handlers write to Panels(0), so Panel1 must stay first.
        StatusBar1.Panels.Add(Panel1)
        StatusBar1.Panels.Add(Panel2)
        StatusBar1.Panels.Add(Panel3)
        Dim valusr As StreamReader
        Try
            ' Only the first line of path.txt, next to the executable, becomes dataPath. An empty
            ' file gives Nothing without raising an error.
            valusr = New StreamReader(Application.StartupPath & "\path.txt")
            dataPath = valusr.ReadLine
            valusr.Close()
        Catch
            ' A missing or unreadable file is only reported. Loading goes on and dataPath keeps
            ' whatever value it had.
            MsgBox("Error: Cannot read path", MsgBoxStyle.Exclamation + vbOKOnly, "Error")
        End Try
    End Sub


    Private Sub ButtonVendors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonVendors.Click
        StatusBar1.Panels(0).Text = "Add/Update Vendors"
        Dim vendor As Vendors = New Vendors
        ' ShowDialog blocks until the window closes. A modal form is not disposed on close, hence
        ' the explicit Dispose.
        vendor.ShowDialog()
        vendor.Dispose()
    End Sub

    Private Sub MenuInventory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuInventory.Click
        ' Menu items go through the buttons so the status text and dialog handling stay in one
        ' place.
        Me.ButtonInventory.PerformClick()
    End Sub

    Private Sub MenuVendors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuVendors.Click
        Me.ButtonVendors.PerformClick()
    End Sub

    Private Sub MenuCalculator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuCalculator.Click
        Try
            System.Diagnostics.Process.Start("calc.exe")
        Catch ex As Exception
            MsgBox("Not able to open calculator", MsgBoxStyle.Information + vbOKOnly, "Calculator")
        End Try
    End Sub

    Private Sub MenuHelpTopics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuHelpTopics.Click
        Try
            ' The .chm opens through its shell file association. A missing file or association
            ' raises an exception, which is caught below.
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

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
