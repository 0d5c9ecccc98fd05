' Loads the Cars rows whose Delivered flag matches DelFlag into das1, binds the form's controls to
' that table's columns, and lets the user step through the rows. Load sets up the adapter
' commands, fills the data set, and only then adds the bindings, so the "Cars" table exists when
' they resolve. Every control and every button shares one BindingContext position on das1. Each
' button moves that position and then calls updateFeaturesList to refresh whatever depends on the
' current row.
Imports System.Data.OleDb
Imports System.Drawing.Text
Imports System.Drawing.Printing
Imports VB = Microsoft.VisualBasic



Partial Public Class Update

    Inherits System.Windows.Forms.Form


    Private Sub Update_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' The single positional parameter takes a Boolean, so the filter returns either the
        ' delivered cars or the undelivered ones.
        dap1.SelectCommand = New OleDbCommand("SELECT * FROM Cars WHERE Delivered LIKE ?", cnn1)
        dap1.SelectCommand.Parameters.Add("@Delivered", OleDbType.Boolean)

        If DelFlag Then
            dap1.SelectCommand.Parameters("@Delivered").Value = True
        Else
            dap1.SelectCommand.Parameters("@Delivered").Value = False
        End If

        Dim DelPar As OleDbParameter

        ' SourceColumn makes the adapter take each deleted row's own ID value when it applies
        ' deletions back to the database.
        dap1.DeleteCommand = New OleDbCommand("DELETE FROM Cars WHERE ID = ?", cnn1)
        DelPar = dap1.DeleteCommand.Parameters.Add("@ID", OleDbType.Integer)
        DelPar.SourceColumn = "ID"


        ' Fill must come before the bindings below, because each binding path names the "Cars"
        ' table inside das1.
        FillDataSet()

        CarID.DataBindings.Add("Text", das1, "Cars.ID")
        VIN.DataBindings.Add("Text", das1, "Cars.VinNumber")
        Stock.DataBindings.Add("Text", das1, "Cars.StockNumber")
        Colour.DataBindings.Add("Text", das1, "Cars.Colour")
        Model.DataBindings.Add("Text", das1, "Cars.Model")
        TrimLevel.DataBindings.Add("Text", das1, "Cars.TrimLevel")
        Year.DataBindings.Add("Text", das1, "Cars.aYear")
        Mileage.DataBindings.Add("Text", das1, "Cars.Mileage")
        Engine.DataBindings.Add("Text", das1, "Cars.Engine")
        GasCity.DataBindings.Add("Text", das1, "Cars.CityMileage")
        GasHwy.DataBindings.Add("Text", das1, "Cars.HwyMileage")
        Cost.DataBindings.Add("Text", das1, "Cars.Cost")
        Selling.DataBindings.Add("Text", das1, "Cars.Price")
        Special.DataBindings.Add("Text", das1, "Cars.Special")
        Expenses.DataBindings.Add("Text", das1, "Cars.Expenses")
        Description.DataBindings.Add("Text", das1, "Cars.Description")
        Comments.DataBindings.Add("Text", das1, "Cars.Comments")
        Feature1.DataBindings.Add("Text", das1, "Cars.Feature1")
        Feature2.DataBindings.Add("Text", das1, "Cars.Feature2")
        Feature3.DataBindings.Add("Text", das1, "Cars.Feature3")
       
        FinancePayment.DataBindings.Add("Text", das1, "Cars.FinancePayment")
        FinanceRate.DataBindings.Add("Text", das1, "Cars.FinanceRate")
        FinanceDown.DataBindings.Add("Text", das1, "Cars.FinanceDown")
        LeasePayment.DataBindings.Add("Text", das1, "Cars.LeasePayment")
        LeaseRate.DataBindings.Add("Text", das1, "Cars.LeaseRate")
        LeaseDown.DataBindings.Add("Text", das1, "Cars.LeaseDown")
        LeaseResidual.DataBindings.Add("Text", das1, "Cars.Residual")
        LeaseExpired.DataBindings.Add("Text", das1, "Cars.Expired")
        PaymentTerms.DataBindings.Add("Text", das1, "Cars.Terms")
        PreownedPayment.DataBindings.Add("Text", das1, "Cars.PrePayment")
        PreownedRate.DataBindings.Add("Text", das1, "Cars.PreRate")

        SoldBy.DataBindings.Add("Text", das1, "Cars.SoldBy")
        SoldTo.DataBindings.Add("Text", das1, "Cars.SoldTo")

        ' These check boxes bind Checked rather than Text, so their columns are expected to hold
        ' Boolean values.
        HidePrice.DataBindings.Add("Checked", das1, "Cars.HidePrice")
        Demo.DataBindings.Add("Checked", das1, "Cars.Demo")
        HideVehicle.DataBindings.Add("Checked", das1, "Cars.HideVehicle")
        AutoDelete.DataBindings.Add("Checked", das1, "Cars.AutoDelete")
        FinanceBox.DataBindings.Add("Checked", das1, "Cars.Finance")
        LeaseBox.DataBindings.Add("Checked", das1, "Cars.Lease")

        Make.DataBindings.Add("Text", das1, "Cars.Make")
        GasDieselHybrid.DataBindings.Add("Text", das1, "Cars.GasDieselHybrid")
        Transmission.DataBindings.Add("Text", das1, "Cars.Transmission")
        DriveTrain.DataBindings.Add("Text", das1, "Cars.DriveTrain")
        Cylinders.DataBindings.Add("Text", das1, "Cars.Cylinders")
        VehicleType.DataBindings.Add("Text", das1, "Cars.VehicleType")
        BodyStyle.DataBindings.Add("Text", das1, "Cars.BodyStyle")
        NumDoors.DataBindings.Add("Text", das1, "Cars.NumDoors")
        FinanceTerm.DataBindings.Add("Text", das1, "Cars.FinanceTerm")
        LeaseTerm.DataBindings.Add("Text", das1, "Cars.LeaseTerm")
        PreownedTerm.DataBindings.Add("Text", das1, "Cars.PreTerm")
        FinanceNumPayments.DataBindings.Add("Text", das1, "Cars.FinanceNumPayments")
        LeaseNumPayments.DataBindings.Add("Text", das1, "Cars.LeaseNumPayments")

        ' When the form is opened for a given car, the loop in displayCurrentRecord moves the
        ' position to the row with that ID.
        If hasParent Then displayCurrentRecord(carIDpassed)

        updateFeaturesList()
        ' Margins are in hundredths of an inch, so 50 is half an inch. The same values are set on
        ' the printer settings' default page too.
        PrintDocument1.DefaultPageSettings.Margins.Left = 50
        PrintDocument1.DefaultPageSettings.Margins.Right = 50
        PrintDocument1.DefaultPageSettings.Margins.Top = 50
        PrintDocument1.DefaultPageSettings.Margins.Bottom = 50
        PrintDocument1.PrinterSettings.DefaultPageSettings.Margins.Left = 50
        PrintDocument1.PrinterSettings.DefaultPageSettings.Margins.Right = 50
        PrintDocument1.PrinterSettings.DefaultPageSettings.Margins.Top = 50
        PrintDocument1.PrinterSettings.DefaultPageSettings.Margins.Bottom = 50

        Try
            ' Reads the dealer name from the first line, then skips lines until three blank lines
            ' have been read. Terms come next and run until the following blank line. At end of
            ' file ReadLine returns Nothing, which VB treats as equal to "", so neither loop can
            ' run forever.
            Dim sr As New System.IO.StreamReader((path + "\dealerInfo.txt"))

            dealerName = sr.ReadLine()
            i = 0
            While i < 3
                tempStr = sr.ReadLine()
                If tempStr = "" Then
                    i = i + 1
                End If
            End While

            terms = sr.ReadLine()
            tempStr = sr.ReadLine()
            Do Until tempStr = ""
                terms = terms + ControlChars.CrLf + tempStr
                tempStr = sr.ReadLine()
            Loop
            sr.Close()

        Catch exep As Exception
            MsgBox(exep.Message)
        End Try

        ' carIDpassed is stored even when hasParent is False.
        currCarID = carIDpassed
    End Sub


    Private Function FillDataSet()
        ' Clearing first stops a second fill from adding duplicate rows.
        das1.Clear()
        Try
            dap1.Fill(das1, "Cars")
            ' Setting ID as the primary key lets rows be found by their ID.
            Dim PrimaryKeyColumns(0) As DataColumn
            PrimaryKeyColumns(0) = das1.Tables(0).Columns("ID")
            das1.Tables(0).PrimaryKey = PrimaryKeyColumns
        Catch exep As Exception
            MsgBox(exep.ToString)
        End Try
    End Function
    Private Sub ButtonFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFirst.Click
        BindingContext(das1, "Cars").Position = 0
        updateFeaturesList()
    End Sub
    Private Sub ButtonPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrevious.Click
        ' The binding manager keeps Position within 0 to Count-1, so pressing Previous on the
        ' first row leaves it there. Next on the last row behaves the same way.
        BindingContext(das1, "Cars").Position = BindingContext(das1, "Cars").Position - 1
        updateFeaturesList()
    End Sub
    Private Sub ButtonNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNext.Click
        BindingContext(das1, "Cars").Position = BindingContext(das1, "Cars").Position + 1
        updateFeaturesList()
    End Sub
    Private Sub ButtonLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLast.Click
        ' With 10 rows, this moves to position 9.
        BindingContext(das1, "Cars").Position = BindingContext(das1, "Cars").Count - 1
        updateFeaturesList()
    End Sub

    ''' <summary>
    ''' Runs a linear search from the first row, comparing the bound CarID text with recordIndex.
    ''' </summary>
    Private Function displayCurrentRecord(ByVal recordIndex As Integer)
        Try
            Dim remain As Boolean = True
            Dim counter As Integer = 0
            BindingContext(das1, "Cars").Position = 0

            While remain
                ' The counter stops the search when no row matches. With 3 rows and no match, it
                ' checks rows 0, 1 and 2. The move past row 2 is held at 2, and then counter 3
                ' ends the loop on the last row. An empty table leaves CarID.Text empty, so CInt
                ' throws and the catch shows the error.
                If (CInt(CarID.Text) = recordIndex) Or (counter >= BindingContext(das1, "Cars").Count) Then
                    remain = False
                End If
                If remain Then
                    BindingContext(das1, "Cars").Position = BindingContext(das1, "Cars").Position + 1
                End If
                counter = counter + 1
            End While
        Catch exep As Exception
            MsgBox(exep.ToString)
        End Try
    End Function


End Class
