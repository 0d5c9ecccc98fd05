' Loads dealer and tax settings from options.txt in the folder held by path into the form's
' controls, and writes them back on save. Both the file reader in Options_Load and the writer in
' ButtonSave_Click depend on one fixed line order, so the two must change together. Save checks
' the numeric fields before it rewrites the file. It then stores the PST for the chosen province
' in the ProvincialTaxes table of vehicles.mdb. Changing the province resets GST and reloads PST
' from that table, through the shared connection cnn1.
Imports System.Data.OleDb
Imports System.IO

Public Class Options

    ''' <summary>
    ''' Folder holding both options.txt and vehicles.mdb; it must be set before the form loads,
    ''' because Load and Save build both file paths from it.
    ''' </summary>
    Friend path As String
    ''' <summary>
    ''' Created in Load and shared by the province lookup and the PST update in Save.
    ''' </summary>
    Dim cnn1 As New OleDbConnection
    Dim dap1 As New OleDbDataAdapter
    ''' <summary>
    ''' Reused by every province lookup and cleared before each fill.
    ''' </summary>
    Dim das1 As New DataSet
    ''' <summary>
    ''' GST rate read from the file at load; it is put back into the GST box whenever the province
    ''' leaves indices 6 to 8, and editing the box does not change it.
    ''' </summary>
    Private currentgst As Decimal

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub Options_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'connect to taxes db
        Try
            Dim dbFile As String = path & "\vehicles.mdb"
            cnn1 = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & _
                                  "Data Source=" & _
                                  dbFile & _
                                  ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
        Catch ex As Exception

        End Try

        Dim reader As StreamReader = Nothing
        Try
            ' Lines are read by position only, so this order must match the write order in
            ' ButtonSave_Click exactly.
            reader = New StreamReader(path & "\options.txt")
            Me.DisplayGSTNo.SelectedItem = reader.ReadLine
            Me.GSTNo.Text = reader.ReadLine
            Me.DealerRegNo.Text = reader.ReadLine
            Me.AdminFee.Text = reader.ReadLine
            Me.PartsMarkup.Text = reader.ReadLine
            Me.LabourMarkup.Text = reader.ReadLine

            Dim line As String
            Dim index As Integer
            ' The section header is skipped without checking its text.
            reader.ReadLine() 'read line [Taxes]
            'read GST
            line = reader.ReadLine
            ' For "GST=5", index is 3 and Remove(0, 4) leaves "5"; with no "=", IndexOf gives -1,
            ' Remove(0, 0) and the whole line is kept.
            index = line.IndexOf("=")
            'take text after = and remove spaces in beginning and end
            line = line.Remove(0, index + 1)
            Me.GST.Text = line.Trim
            ' A non-numeric value throws here and jumps to the catch, leaving the later controls
            ' unfilled.
            Me.currentgst = CDec(line.Trim)
            'read pst
            line = reader.ReadLine
            index = line.IndexOf("=")
            'take text after = and remove spaces in beginning and end
            line = line.Remove(0, index + 1)
            Me.PST.Text = line.Trim
            'read province
            line = reader.ReadLine
            index = line.IndexOf("=")
            'take text after = and remove spaces in beginning and end
            line = line.Remove(0, index + 1)
            ' Changing the selection raises ComboProvince_SelectedIndexChanged, which replaces the
            ' GST and PST text just set, using currentgst from above and the database PST.
            Me.ComboProvince.SelectedItem = line.Trim

            reader.ReadLine() 'read line [Labour Rate]
            Me.LabourRate.Text = reader.ReadLine 'read labour rate

            reader.ReadLine() 'read line [Default Expenses]
            Me.pervehiclepolicy.Text = reader.ReadLine()
            Me.cleanup.Text = reader.ReadLine()
            Me.lotpack.Text = reader.ReadLine()

            reader.Close()
        Catch
            ' Also reached when the file has too few lines, because ReadLine then returns Nothing
            ' and IndexOf on it throws; controls filled before the failure keep their values.
            MsgBox("Error cannot read from options file", MsgBoxStyle.Exclamation, "Error")
        Finally
            If reader IsNot Nothing Then reader.Close()
        End Try

    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        Me.TabControl1.SelectedIndex = 1
        Me.TabControl1.SelectedIndex = 0
        ' Each check below runs even after an earlier one fails, so the user may see several
        ' messages before nothing is saved.
        Dim ok As Boolean = True
        'validate
        Try
            ' The converted value is discarded; the call only tests that the text parses.
            Convert.ToDouble(Me.AdminFee.Text)
        Catch ex As Exception
            ok = False
            MsgBox("Administration Fee must be a valid decimal number.", MsgBoxStyle.Exclamation, "Error")
        End Try
        Try
            Convert.ToDecimal(Me.PartsMarkup.Text)
        Catch ex As Exception
            ok = False
            MsgBox("Parts Markup must be a valid decimal number.", MsgBoxStyle.Exclamation, "Error")
        End Try
        Try
            Convert.ToDecimal(Me.LabourMarkup.Text)
        Catch ex As Exception
            ok = False
            MsgBox("Labour Markup must be a valid decimal number.", MsgBoxStyle.Exclamation, "Error")
        End Try
        Try
            Convert.ToDecimal(Me.GST.Text)
        Catch ex As Exception
            ok = False
            MsgBox("GST must be a valid decimal number.", MsgBoxStyle.Exclamation, "Error")
            ' GST and PST errors switch to tab 1, where the GST box is focused below.
            Me.TabControl1.SelectedIndex = 1
        End Try
        Try
            Convert.ToDecimal(Me.PST.Text)
        Catch ex As Exception
            ok = False
            MsgBox("PST must be a valid decimal number.", MsgBoxStyle.Exclamation, "Error")
            Me.TabControl1.SelectedIndex = 1
        End Try
        Try
            Convert.ToDecimal(Me.LabourRate.Text)
        Catch ex As Exception
            ok = False
            MsgBox("Labour Rate must be a valid decimal number.", MsgBoxStyle.Exclamation, "Error")
        End Try
        ' Outside indices 6, 7 and 8 a zero GST is refused; Val returns 0 for text such as "abc"
        ' too, and this Return skips saving even when ok is True.
        If Not Me.ComboProvince.SelectedIndex = 6 AndAlso Not Me.ComboProvince.SelectedIndex = 7 AndAlso Not Me.ComboProvince.SelectedIndex = 8 Then
            If Val(Me.GST.Text) = 0 Then
                MsgBox("Enter GST Rate.  It must be a valid decimal number", MsgBoxStyle.Exclamation, "Error")
                Me.TabControl1.SelectedIndex = 1
                Me.GST.Focus()
                Return
            End If
        End If
        If ok = True Then
            Try
                ' False overwrites the whole file rather than appending.
                Dim writer As New StreamWriter(path & "\options.txt", False)
                writer.AutoFlush = True

                writer.WriteLine(Me.DisplayGSTNo.SelectedItem)
                writer.WriteLine(Me.GSTNo.Text)
                writer.WriteLine(Me.DealerRegNo.Text)
                writer.WriteLine(Me.AdminFee.Text)
                writer.WriteLine(Me.PartsMarkup.Text)
                writer.WriteLine(Me.LabourMarkup.Text)
                writer.WriteLine("[Taxes]")
                writer.WriteLine("GST=" & Me.GST.Text)
                writer.WriteLine("PST=" & Me.PST.Text)
                ' The combo text is saved here, and Load restores it through SelectedItem, so it
                ' must match a list item exactly.
                writer.WriteLine("Province=" & Me.ComboProvince.Text)
                writer.WriteLine("[Labour Rate]")
                writer.WriteLine(Me.LabourRate.Text)
                writer.WriteLine("[Default Expenses]")
                writer.WriteLine(Me.pervehiclepolicy.Text)
                writer.WriteLine(Me.cleanup.Text)
                writer.WriteLine(Me.lotpack.Text)

                writer.Close()

                'save pst in table
                Dim cmd As New OleDbCommand
                ' OLE DB matches the ? placeholders by position, so the parameters must be added
                ' in the order PSTax, Province.
                With cmd
                    .Connection = cnn1
                    .CommandText = "UPDATE ProvincialTaxes SET PSTax = ? WHERE Province = ?"
                    .Parameters.Add("@PSTax", OleDbType.Double)
                    .Parameters.Add("@Province", OleDbType.LongVarWChar)
                    ' Val reads the leading number, so "7.5%" stores 7.5.
                    .Parameters("@PSTax").Value = Val(Me.PST.Text)
                    .Parameters("@Province").Value = Me.ComboProvince.Text
                End With
                Try
                    ' A database failure is reported, but the file is already written and the
                    ' success message still follows.
                    cnn1.Open()
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("Error saving tax to database" & ex.Message, MsgBoxStyle.Exclamation, "Error")
                Finally
                    cnn1.Close()
                End Try

                MsgBox("Accounting options have been successfully saved." & vbNewLine & _
                "Please restart ElraVex for the changes to take effect", _
                MsgBoxStyle.Information, "Information Saved")
                Me.Close()
            Catch ex As Exception
                MsgBox("Error... cannot write to options file", MsgBoxStyle.Exclamation, "Error")
            End Try
        End If
    End Sub

    Private Sub ComboProvince_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboProvince.SelectedIndexChanged
        ' These three indices force GST to "0.0"; any other index shows currentgst, so 5 becomes
        ' "5.0".
        If Me.ComboProvince.SelectedIndex = 6 OrElse Me.ComboProvince.SelectedIndex = 7 OrElse Me.ComboProvince.SelectedIndex = 8 Then
            Me.GST.Text = "0.0"
        Else
            Me.GST.Text = Format(Me.currentgst, "0.0")
        End If
        'get pst for this province from db
        Me.dap1.SelectCommand = New OleDbCommand("SELECT * FROM ProvincialTaxes WHERE Province = ?", cnn1)
        Me.dap1.SelectCommand.Parameters.Add("@Province", OleDbType.VarWChar)
        Me.dap1.SelectCommand.Parameters("@Province").Value = Me.ComboProvince.Text
        ' Clearing old rows makes Rows(0) below belong to the province just selected.
        Me.das1.Clear()
        ' Fill opens cnn1 for the query and closes it again if it was closed.
        Me.dap1.Fill(Me.das1, "ProvincialTaxes")
        ' When no row matches, PST keeps whatever text it already had.
        If Me.das1.Tables("ProvincialTaxes").Rows.Count > 0 Then
            Me.PST.Text = Format(Me.das1.Tables("ProvincialTaxes").Rows(0).Item("PSTax"), "0.0")
        End If
    End Sub


    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub GST_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GST.TextChanged

    End Sub

    Private Sub Label20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label20_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label20.Click

    End Sub

    Private Sub PST_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PST.TextChanged

    End Sub
End Class
