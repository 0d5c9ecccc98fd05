Imports ElraVex

Public Class MainWindowTests

    ' Start behind the licence check: the main window logs in through its Login dialog, then its
    ' search fills the grid from Cars with Cars.ID in column 0.
    <Fact>
    Public Sub LogInAndSearchTheInventory()
        Ui.Run(Sub()
                   Dim id As Long = Ui.Rows("vehicles.mdb", "INSERT INTO Cars (StockNumber, VinNumber, aYear, Make, Model, Colour, NewUsed) VALUES ('S-LOGIN', '1HGCM82633A004352', 2020, 'Honda', 'Accord', 'Red', 'Used'); SELECT last_insert_rowid()").Rows(0)(0)
                   Ui.OnDialog(Sub(f)
                                   Dim l As Login = f
                                   l.TextName.Text = "admin"
                                   l.TextPassword.Text = "admin"
                                   l.ButtonOK.PerformClick()
                               End Sub)
                   Dim w As New main_window
                   w.Show()
                   Ui.Pump(1500)
                   Assert.Equal("admin", Module1.usrname)
                   Assert.Equal(0, Module1.accesstype)
                   w.TextBoxStock.Text = "S-LOGIN"
                   w.ButtonSearch.PerformClick()
                   Assert.Equal(CStr(id), w.DataGrid.Item(0, 0).ToString)
               End Sub)
    End Sub
End Class
