' Lets the user stage new on-hand quantities for parts and then write them to the parts table of
' an Access database in one batch. On load, the parts table fills a dataset that feeds the
' part-number combo box. Picking a part copies its row into read-only fields, and Add stages the
' current and new quantity as a row in the list view. Process runs one parameterised UPDATE per
' staged row and reloads the dataset. The connection, adapter and dataset fields are shared by the
' load, selection and processing steps.
Option Explicit On

Imports DigitalPartsManagerPlus
Imports System.Data.OleDb
Imports System.Math

Namespace Global.DigitalPartsManagerPlus
Public Class InvAdjust
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.

        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

#Region "Declarations"

    ''' <summary>
    ''' One connection serves both the adapter's reads and every per-row UPDATE, so it is opened
    ''' only briefly around each command.
    ''' </summary>
    Dim cnn1 As New OleDb.OleDbConnection
    Dim dapAdjust As New OleDb.OleDbDataAdapter
    Dim dasAdjust As New DataSet

#End Region

    Private Sub InvAdjust_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fill combo box with partnumbers
        Try
            Dim cnnStr As String = dataPath & "\Autoparts.mdb"
            cnn1 = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & cnnStr & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Try
            Me.Cursor = Cursors.WaitCursor
            dapAdjust.SelectCommand = New OleDb.OleDbCommand("SELECT  * FROM parts", cnn1)
            dasAdjust.Clear()
            ' The adapter opens and closes the connection itself during Fill, so no explicit Open
            ' is needed here.
            dapAdjust.Fill(dasAdjust, "parts")

            ' With no parts the combo stays unbound and the detail fields keep whatever they held.
            If dasAdjust.Tables(0).Rows.Count < 1 Then
                Me.Cursor = Cursors.Default
                : Return
            End If

            ComboPartNo.DataSource = dasAdjust.Tables("parts")
            ComboPartNo.DisplayMember = "PartNumber"
            ComboPartNo.ValueMember = "ID"
            ' Starting with no selection makes the selection handler exit early, so the fields
            ' stay blank until the user picks a part.
            ComboPartNo.SelectedIndex = -1

            Description.Text = ""
            UCost.Text = ""
            OnHand.Text = ""
            NewQty.Text = ""
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            MsgBox(ex.Message)
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub ComboPartNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboPartNo.SelectedIndexChanged
        If ComboPartNo.SelectedIndex < 0 Then
            : Return
        End If
        Try
            Dim row As DataRowView = CType(ComboPartNo.SelectedItem, DataRowView)
            Description.Text = CStr(row("Description"))
            UCost.Text = CStr(row("UnitCost"))
            OnHand.Text = CStr(row("Quantity"))
            '   Default New Qty = OnHand
            NewQty.Text = CStr(row("Quantity"))
            NewQty.Focus()
            NewQty.SelectAll()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Swallowing every keystroke makes these three boxes display-only while their text can still
    ''' be set from code.
    ''' </summary>
    Private Sub Description_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Description.KeyPress, OnHand.KeyPress, UCost.KeyPress
        e.Handled = True
    End Sub

    Private Sub ButtonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdd.Click

        If ComboPartNo.Text = String.Empty Or Description.Text = String.Empty Then
            MsgBox("Select item to adjust quantity", MsgBoxStyle.Information, "Select")
            : Return
        End If

        If NewQty.Text = String.Empty Then
            MsgBox("Enter new quantity (to adjust qty on hand)", MsgBoxStyle.Information, "Required Field")
            : Return
        End If

        If (NewQty.Text <> String.Empty) Then
            ' Val compares the numbers rather than the text, so "07" against "7" still counts as
            ' unchanged and is rejected.
            If Val(OnHand.Text) = Val(NewQty.Text) Then
                MsgBox("Enter new quantity (to adjust qty on hand) of the item selected in the New Qty Box", MsgBoxStyle.Information, "New Qty")
                NewQty.Focus()
                NewQty.SelectAll()
                : Return
            End If
        End If

        Try
            Dim idx As Integer
            ' The column order set here is what Process relies on: 0 part number, 1 description, 2
            ' unit cost, 3 on hand, 4 new quantity.
            ListView1.Items.Add(ComboPartNo.Text)
            idx = ListView1.Items.Count - 1
            ListView1.Items(idx).SubItems.Add(Description.Text)
            ListView1.Items(idx).SubItems.Add(UCost.Text)
            ListView1.Items(idx).SubItems.Add(OnHand.Text)
            ListView1.Items(idx).SubItems.Add(NewQty.Text)
            ListView1.Select()
            ListView1.Items(idx).Selected = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Description.Text = String.Empty
        UCost.Text = String.Empty
        OnHand.Text = String.Empty
        NewQty.Text = String.Empty

    End Sub

    Private Sub ButtonRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRemove.Click
        If ListView1.SelectedIndices.Count < 1 Then
            MsgBox("Select an item to remove from the list", MsgBoxStyle.Information, "Select")
            : Return
        End If

        ' Only the first selected row is removed, even if several are selected.
        ListView1.Items.RemoveAt(ListView1.SelectedIndices(0))
        ListView1.Select()
    End Sub

    Private Sub ButtonProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonProcess.Click
        If ListView1.Items.Count < 1 Then
            MsgBox("No items added to adjust quantity", MsgBoxStyle.Information, "Add items")
            : Return
        End If

        Dim i As Integer
        Dim bSuccess As Boolean = True

        ProgressBar1.Visible = True
        ProgressBar1.Minimum = 0
        ProgressBar1.Value = 0
        ' The maximum equals the row count, and the value rises once per row whether or not the
        ' update worked, so the bar always fills.
        ProgressBar1.Maximum = ListView1.Items.Count

        For i = 0 To ListView1.Items.Count - 1
            Dim ojc As New OleDb.OleDbCommand
            Try
                Dim Quantity As Integer = CInt(Val(ListView1.Items(i).SubItems(4).Text))
                Dim UnitCost As Decimal = CDec(ListView1.Items(i).SubItems(2).Text)
                ' For example, a new quantity of 12 at unit cost 2.50 stores a TotalCost of 30.00.
                Dim TotalCost As Decimal = Quantity * UnitCost

                With ojc
                    .Connection = cnn1
                    ' OleDb binds ? placeholders by the order the parameters are added, not by
                    ' their names, so the Add calls must match the column order in the SQL.
                    .CommandText = "Update parts SET  Quantity = ?, TotalCost = ? WHERE PartNumber = ?"
                    .Parameters.Add("@Quantity", OleDbType.SmallInt)
                    .Parameters.Add("@TotalCost", OleDbType.Currency)
                    .Parameters.Add("@PartNumber", OleDbType.LongVarWChar)
                    .Parameters("@Quantity").Value = Quantity
                    .Parameters("@TotalCost").Value = TotalCost
                    .Parameters("@PartNumber").Value = ListView1.Items(i).Text
                End With

            Catch ex As Exception
                bSuccess = False
                MsgBox(ex.Message)
            End Try

            Try
                ' Opening here and closing in Finally leaves the connection closed after each row,
                ' so the next iteration's Open does not hit an already-open connection.
                cnn1.Open()
                ojc.ExecuteNonQuery()

            Catch ex As Exception
                bSuccess = False
                MsgBox(ex.Message)
            Finally : cnn1.Close()
            End Try

            ProgressBar1.Value += 1

        Next i

        Try
            ' Reloading the dataset lets the combo show the updated quantities. Resetting the
            ' index to -1 triggers the selection handler, which returns at once.
            dasAdjust.Clear()
            dapAdjust.Fill(dasAdjust, "parts")
            ComboPartNo.SelectedIndex = -1
            Description.Text = String.Empty
            UCost.Text = String.Empty
            OnHand.Text = String.Empty
            NewQty.Text = String.Empty
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        If bSuccess = True Then
            MsgBox("Updated database", MsgBoxStyle.Information, "Success")
            ' The staged list is cleared only when every row succeeded; after any failure the rows
            ' remain in the list.
            ListView1.Items.Clear()
            ProgressBar1.Visible = False
        Else
            MsgBox("Error...   Updation failed for one or more records", MsgBoxStyle.Critical, "Error")
            ProgressBar1.Visible = False
        End If

    End Sub

    Private Sub NewQty_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles NewQty.KeyPress
        ' Only digits, backspace and Chr(127) get through, so typed input cannot contain a sign or
        ' decimal point.
        If CStr(e.KeyChar) Like "[0-9]" Or e.KeyChar = ControlChars.Back Or e.KeyChar = Chr(127) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub
End Class : End Namespace
