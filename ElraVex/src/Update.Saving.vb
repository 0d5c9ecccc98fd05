' Validates the Update form's vehicle fields when the Update button is clicked and, if every check
' passes, writes the whole record back to the Cars table with one positional UPDATE through the
' shared OLE DB connection cnn1. Validation collects every problem into one message instead of
' stopping at the first, and the write runs only when none were found. After a successful Cars
' update it may open a GarageSold dialog for a used car just marked sold, then adjusts the
' matching Sales row depending on how the Delivered box now compares with DelFlag. Finally it
' reloads the data set through FillDataSet and returns the binding to the same position. SoldFlag,
' DelFlag, das1, cnn1, currPos and the date fields aMonth, aDay, aYear, InvDate, SoldDate and
' DelDate are form-level state shared with the rest of the class.
Imports System.Data.OleDb
Imports System.Convert


Partial Public Class Update
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs in three stages: independent checks that each append to ErrMessage, then assembly of
    ''' the inventory, sold and delivered dates, then the save path, which is entered only when
    ''' InputError is still True. Every check has its own Try, so one failure never hides another; a
    ''' blank VIN and a non-numeric cost, for example, both appear in the same message box. In the
    ''' save path, any exception that no inner handler catches lands in the outer Catch at the end.
    ''' </summary>
    Private Sub ButtonUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUpdate.Click
        ' **********   Error Checking   **********

        Dim InputError As Boolean = True
        ' Starts as a header line. Each failed check appends a newline plus its own message, so
        ' the box shows the header followed by one line per problem, in the order the checks run.
        Dim ErrMessage As String = "The Following Input Errors Occurred" & Environment.NewLine

        ' *** Check for EMPTY Fields ***

        Try
            ' An empty VIN also fails the 17-character length check below, so a blank field
            ' produces two lines: the request to enter a VIN and the invalid-VIN message. The
            ' thrown text reaches ErrMessage through Err.Description, which the Catch fills from
            ' the caught exception.
            If VIN.Text = "" Then
                Throw New System.Exception("Please Enter a VIN Number")
            End If
        Catch ErrorMsg As Exception
            ErrMessage = ErrMessage & Environment.NewLine & Err.Description
            InputError = False
        End Try

        Try
            ' Only the length is tested. Any 17 characters pass, including spaces or punctuation,
            ' while a 16-character entry fails.
            If VIN.Text.Length <> 17 Then
                Throw New System.Exception("Invalid VIN Number")
            End If
        Catch ErrorMsg As Exception
            ErrMessage = ErrMessage & Environment.NewLine & Err.Description
            InputError = False
        End Try

        Try
            ' Stock, colour and model follow the same pattern. Only the exact empty string is
            ' rejected, so a value made only of spaces passes.
            If Stock.Text = "" Then
                Throw New System.Exception("Please Enter a Stock Number")
            End If
        Catch ErrorMsg As Exception
            ErrMessage = ErrMessage & Environment.NewLine & Err.Description
            InputError = False
        End Try

        Try
            If Colour.Text = "" Then
                Throw New System.Exception("Please Enter a COLOUR")
            End If
        Catch ErrorMsg As Exception
            ErrMessage = ErrMessage & Environment.NewLine & Err.Description
            InputError = False
        End Try

        Try
            If Model.Text = "" Then
                Throw New System.Exception("Please Enter a Model")
            End If
        Catch ErrorMsg As Exception
            ErrMessage = ErrMessage & Environment.NewLine & Err.Description
            InputError = False
        End Try

        Try
            ' The converted value is discarded; the call only tests that the text parses as a
            ' 16-bit integer. Non-numeric text, or a number above 32767, fails here. The length
            ' test that follows uses the same message, so 99999 fails both tests and the line
            ' appears twice, while 20245 passes this test and fails only the length test.
            Convert.ToInt16(Year.Text)
        Catch ErrorMsg As Exception
            ErrMessage = ErrMessage & Environment.NewLine & "YEAR Must Be a 4 Digit Number"
            InputError = False
        End Try
        Try
            ' Length is counted on the raw text, so a leading minus sign or a leading zero counts
            ' as a digit. -999 and 0999 are both four characters and both parse as Int16, so both
            ' are accepted.
            If Year.Text.Length <> 4 Then
                Throw New System.Exception("Year Not 4 Digits")
            End If
        Catch ErrorMsg As Exception
            ErrMessage = ErrMessage & Environment.NewLine & "YEAR Must Be a 4 Digit Number"
            InputError = False
        End Try

        Try
            ' Mileage must parse as a 32-bit integer. An empty box throws too, so the field cannot
            ' be left blank, and a decimal value such as 1234.5 is rejected.
            Convert.ToInt32(Mileage.Text)
        Catch ErrorMsg As Exception
            ErrMessage = ErrMessage & Environment.NewLine & "MILEAGE Must Be a Integer Number"
            InputError = False
        End Try

        Try
            Convert.ToDouble(Engine.Text)
        Catch ErrorMsg As Exception
            ErrMessage = ErrMessage & Environment.NewLine & "Engine Must Be a Number"
            InputError = False
        End Try

        Try
            Convert.ToDouble(GasCity.Text)
        Catch ErrorMsg As Exception
            ErrMessage = ErrMessage & Environment.NewLine & "City Gas Mileage Must Be a Number"
            InputError = False
        End Try

        Try
            Convert.ToDouble(GasHwy.Text)
        Catch ErrorMsg As Exception
            ErrMessage = ErrMessage & Environment.NewLine & "Hwy Gas Mileage Must Be a Number"
            InputError = False
        End Try

        Try
            Convert.ToDouble(Cost.Text)
        Catch ErrorMsg As Exception
            ErrMessage = ErrMessage & Environment.NewLine & "COST Must Be a Number"
            InputError = False
        End Try

        Try
            Convert.ToDouble(Selling.Text)
        Catch ErrorMsg As Exception
            ErrMessage = ErrMessage & Environment.NewLine & "SELLING Must Be a Number"
            InputError = False
        End Try

        Try
            ' Special has to parse here because the save path later converts it with CType to
            ' Integer to choose between special and selling price. A value that parses as a Double
            ' but is too large for an Integer passes this check and fails only during the save, in
            ' the outer Catch.
            Convert.ToDouble(Special.Text)
        Catch ErrorMsg As Exception
            ErrMessage = ErrMessage & Environment.NewLine & "SPECIAL Must Be a Number"
            InputError = False
        End Try

        Try
            Convert.ToDouble(FinancePayment.Text)
        Catch ErrorMsg As Exception
            ErrMessage = ErrMessage & Environment.NewLine & "Finance PAYMENT Must Be a Number"
            InputError = False
        End Try

        Try
            Convert.ToDouble(FinanceRate.Text)
        Catch ErrorMsg As Exception
            ErrMessage = ErrMessage & Environment.NewLine & "Finance RATE% Must Be a Number"
            InputError = False
        End Try

        Try
            Convert.ToDouble(FinanceDown.Text)
        Catch ErrorMsg As Exception
            ErrMessage = ErrMessage & Environment.NewLine & "Finance $Down Must Be a Number"
            InputError = False
        End Try

        Try
            Convert.ToDouble(LeasePayment.Text)
        Catch ErrorMsg As Exception
            ErrMessage = ErrMessage & Environment.NewLine & "Lease PAYMENT Must Be a Number"
            InputError = False
        End Try
        Try
            Convert.ToDouble(LeaseRate.Text)
        Catch ErrorMsg As Exception
            ErrMessage = ErrMessage & Environment.NewLine & "Lease RATE% Must Be a Number"
            InputError = False
        End Try

        Try
            Convert.ToDouble(LeaseDown.Text)
        Catch ErrorMsg As Exception
            ErrMessage = ErrMessage & Environment.NewLine & "Lease $Down Must Be a Number"
            InputError = False
        End Try

        Try
            Convert.ToDouble(LeaseResidual.Text)
        Catch ErrorMsg As Exception
            ErrMessage = ErrMessage & Environment.NewLine & "Lease Residual Must Be a Number"
            InputError = False
        End Try

        Try
            Convert.ToDouble(PreownedPayment.Text)
        Catch ErrorMsg As Exception
            ErrMessage = ErrMessage & Environment.NewLine & "Pre-owned $Down Must Be a Number"
            InputError = False
        End Try

        Try
            Convert.ToDouble(PreownedRate.Text)
        Catch ErrorMsg As Exception
            ErrMessage = ErrMessage & Environment.NewLine & "Pre-owned Rate% Must Be a Number"
            InputError = False
        End Try

        ' *** Check for Dropdown ITEMS ***

        Try
            ' The dropdown checks compare the displayed text exactly with the placeholder
            ' Select...., so an unselected box whose text is anything else, such as empty, is not
            ' caught. Gas/diesel/hybrid is the one dropdown tested against the empty string
            ' instead.
            If String.Equals(Make.Text, "Select....") Then
                Throw New System.Exception("Please Select a MAKE")
            End If
        Catch ErrorMsg As Exception
            ErrMessage = ErrMessage & Environment.NewLine & Err.Description
            InputError = False
        End Try

        Try
            If String.Equals(GasDieselHybrid.Text, String.Empty) Then
                Throw New System.Exception("Please Select Gas, Diesel or Hybrid")
            End If
        Catch ErrorMsg As Exception
            ErrMessage = ErrMessage & Environment.NewLine & Err.Description
            InputError = False
        End Try

        Try
            If String.Equals(Transmission.Text, "Select....") Then
                Throw New System.Exception("Please Select a TRANSMISSION")
            End If
        Catch ErrorMsg As Exception
            ErrMessage = ErrMessage & Environment.NewLine & Err.Description
            InputError = False
        End Try

        Try
            If String.Equals(DriveTrain.Text, "Select....") Then
                Throw New System.Exception("Please Select a DRIVE TRAIN")
            End If
        Catch ErrorMsg As Exception
            ErrMessage = ErrMessage & Environment.NewLine & Err.Description
            InputError = False
        End Try

        Try
            If String.Equals(Cylinders.Text, "Select....") Then
                Throw New System.Exception("Please Select CYLINDERS")
            End If
        Catch ErrorMsg As Exception
            ErrMessage = ErrMessage & Environment.NewLine & Err.Description
            InputError = False
        End Try

        Try
            If String.Equals(VehicleType.Text, "Select....") Then
                Throw New System.Exception("Please Select a VEHICLE TYPE")
            End If
        Catch ErrorMsg As Exception
            ErrMessage = ErrMessage & Environment.NewLine & Err.Description
            InputError = False
        End Try

        Try
            If String.Equals(BodyStyle.Text, "Select....") Then
                Throw New System.Exception("Please Select a BODY STYLE")
            End If
        Catch ErrorMsg As Exception
            ErrMessage = ErrMessage & Environment.NewLine & Err.Description
            InputError = False
        End Try

        Try
            If String.Equals(NumDoors.Text, "Select....") Then
                Throw New System.Exception("Please Select NUMBER OF DOORS")
            End If
        Catch ErrorMsg As Exception
            ErrMessage = ErrMessage & Environment.NewLine & Err.Description
            InputError = False
        End Try

        ' Added to Inventory Date Variable

        aMonth = Month.SelectedIndex + 1
        ' SelectedIndex is zero-based, so index 0 becomes month or day 1. With nothing selected,
        ' SelectedIndex is -1, which gives 0 and makes the Date constructor below throw; that is
        ' reported as an invalid inventory date.
        aDay = Day.SelectedIndex + 1

        Try
            ' Int throws on non-numeric text, and New Date throws for impossible combinations such
            ' as month index 3 (April) with day index 30 (day 31). Both cases land in the Catch
            ' below.
            aYear = Int(Yr.Text)
            InvDate = New Date(aYear, aMonth, aDay)
        Catch
            ErrMessage = ErrMessage & Environment.NewLine & "Invalid DATE ADDED TO INVENTORY"
            InputError = False
        End Try

        ' Sold Date Variable

        If Sold.Checked = True Then

            ' The sold date reuses aMonth, aDay and aYear and overwrites the inventory values.
            ' InvDate has already been built from them above, so each date must be constructed
            ' right after its own parts are set, before the fields are reused for the next date.
            aMonth = MonthSold.SelectedIndex + 1
            aDay = DaySold.SelectedIndex + 1

            Try
                aYear = Int(YearSold.Text)
                ' Built only while Sold is checked. The same day-of-month rules apply as for the
                ' inventory date, and a failure adds the invalid sold date line.
                SoldDate = New Date(aYear, aMonth, aDay)
            Catch
                ErrMessage = ErrMessage & Environment.NewLine & "Invalid DATE SOLD"
                InputError = False
            End Try

            ' Check if SOLD BY and SOLD TO are empty

            Try
                ' Seller and customer names are required only for sold cars. Unchecking Sold skips
                ' both checks, but the update still writes whatever text the two boxes hold to
                ' SoldBy and SoldTo.
                If SoldBy.Text = "" Then
                    Throw New System.Exception("Please Enter Sold By (Who sold the car)")
                End If
            Catch ErrorMsg As Exception
                ErrMessage = ErrMessage & Environment.NewLine & Err.Description
                InputError = False
            End Try

            Try
                If SoldTo.Text = "" Then
                    Throw New System.Exception("Please Enter Sold To (customer name)")
                End If
            Catch ErrorMsg As Exception
                ErrMessage = ErrMessage & Environment.NewLine & Err.Description
                InputError = False
            End Try

        Else

            ' If the car was NOT sold, make the date blank

            SoldDate = #1/1/0001#

        End If

        ' Delivered Date Variable

        If Delivered.Checked = True Then

            ' Delivered has no Else branch. When the box is unchecked, DelDate keeps whatever
            ' value the form field already holds, and the update writes that value to the DelDate
            ' column.
            aMonth = MonthDel.SelectedIndex + 1
            aDay = DayDel.SelectedIndex + 1

            Try
                aYear = Int(YearDel.Text)
                DelDate = New Date(aYear, aMonth, aDay)
            Catch
                ErrMessage = ErrMessage & Environment.NewLine & "Invalid DATE DELIVERED"
                InputError = False
            End Try
        End If

        ' *** ACTUAL CODE TO UPDATE ***

        Try
            ' Everything from here down runs only when no validation check failed. Otherwise
            ' control goes straight to the Else that shows ErrMessage.
            If InputError = True Then

                ' *** Reset EMPTY fields to "NA"

                If Description.Text = "" Then Description.AppendText("NA")
                ' Blank free-text fields, including the description, are filled with NA in the
                ' form itself before their values are read into parameters. These columns are
                ' therefore never written empty, and the boxes show NA after the save. AppendText
                ' on an empty box leaves exactly NA.
                If Comments.Text = "" Then Comments.AppendText("NA")
                If Feature1.Text = "" Then Feature1.AppendText("NA")
                If Feature2.Text = "" Then Feature2.AppendText("NA")
                If Feature3.Text = "" Then Feature3.AppendText("NA")
                If LeaseExpired.Text = "" Then LeaseExpired.AppendText("NA")
                If PaymentTerms.Text = "" Then PaymentTerms.AppendText("NA")

                'Move bind back one UP, in order to avoid overwriting
                If Me.BindingContext(das1, "Cars").Position = 0 Then
                    ' At position 0 the code asks for position -1. Elsewhere it steps back one row
                    ' and forward again, so the index it ends on is the one it started from.
                    Me.BindingContext(das1, "Cars").Position = Me.BindingContext(das1, "Cars").Position - 1
                Else
                    Me.BindingContext(das1, "Cars").Position = Me.BindingContext(das1, "Cars").Position - 1
                    Me.BindingContext(das1, "Cars").Position = Me.BindingContext(das1, "Cars").Position + 1
                End If

                ' The command is built fresh on each click, so parameters never accumulate across
                ' saves. It is given cnn1 but does not open it until the Try further down.
                Dim cmd As New OleDbCommand
                With cmd
                    .Connection = cnn1
                    ' The OLE DB provider binds ? placeholders by position, not by name. The Add
                    ' calls below must follow this SET list exactly, with the ID for the WHERE
                    ' clause last. Inserting or removing a column here without doing the same at
                    ' the same spot in the Add list shifts every later value into the wrong
                    ' column.
                    .CommandText = "UPDATE Cars SET " & _
                    "VinNumber = ?, " & _
                    "StockNumber = ?, " & _
                    "Colour = ?, " & _
                    "Make = ?, " & _
                    "Model = ?, " & _
                    "TrimLevel = ?, " & _
                    "GasDieselHybrid = ?, " & _
                    "Transmission = ?, " & _
                    "DriveTrain = ?, " & _
                    "Cylinders = ?, " & _
                    "VehicleType = ?, " & _
                    "BodyStyle = ?, " & _
                    "aYear = ?, " & _
                    "NumDoors = ?, " & _
                    "Description = ?, " & _
                    "Mileage = ?, " & _
                    "Engine = ?, " & _
                    "CityMileage = ?, " & _
                    "HwyMileage = ?, " & _
                    "Comments = ?, " & _
                    "Cost = ?, " & _
                    "Price = ?, " & _
                    "Special = ?, " & _
                    "Feature1 = ?, " & _
                    "Feature2 = ?, " & _
                    "Feature3 = ?, " & _
                    "FinancePayment = ?, " & _
                    "FinanceRate = ?, " & _
                    "FinanceTerm = ?, " & _
                    "FinanceNumPayments = ?, " & _
                    "FinanceDown = ?, " & _
                    "FinanceFor = ?, " & _
                    "LeasePayment = ?, " & _
                    "LeaseRate = ?, " & _
                    "LeaseTerm = ?, " & _
                    "LeaseNumPayments = ?, " & _
                    "LeaseDown = ?, " & _
                    "Residual = ?, " & _
                    "Expired = ?, " & _
                    "LeaseFor = ?, " & _
                    "Terms = ?, " & _
                    "PrePayment = ?, " & _
                    "PreTerm = ?, " & _
                    "PreRate = ?, " & _
                    "HidePrice = ?, " & _
                    "HideVehicle = ?, " & _
                    "AutoDelete = ?, " & _
                    "Sold = ?, " & _
                    "Demo = ?, " & _
                    "ABS = ?, " & _
                    "AdjustablePedals = ?, " & _
                    "AdjustableSeatBelts = ?, " & _
                    "AC = ?, " & _
                    "Alarm = ?, " & _
                    "AlloyWheel = ?, " & _
                    "BatterySaver = ?, " & _
                    "BedLiner = ?, " & _
                    "BenchSeat = ?, " & _
                    "BrakePark = ?, " & _
                    "BucketSeat = ?, " & _
                    "BugDeflector = ?, " & _
                    "CargoNet = ?, " & _
                    "Cassette = ?, " & _
                    "CDChanger = ?, " & _
                    "CDPlayer = ?, " & _
                    "ChildSeatAnchor = ?, " & _
                    "ChromeWheel = ?, " & _
                    "Clock = ?, " & _
                    "ClutchStarter = ?, " & _
                    "CoatHooks = ?, " & _
                    "Cruise = ?, " & _
                    "DriverAirBag = ?, " & _
                    "DualAirBag = ?, " & _
                    "Dvd = ?, " & _
                    "ExtraCab = ?, " & _
                    "FogLights = ?, " & _
                    "HeatedSeat = ?, " & _
                    "InfSpeakers = ?, " & _
                    "InterWipers = ?, " & _
                    "Leather = ?, " & _
                    "LeatherSteering = ?, " & _
                    "LuxuryGroup = ?, " & _
                    "MemorySys = ?, " & _
                    "MoonRoof = ?, " & _
                    "Navigation = ?, " & _
                    "OverheadConsole = ?, " & _
                    "PwrBrakes = ?, " & _
                    "PwrDriveDoor = ?, " & _
                    "PwrDriverSeat = ?, " & _
                    "PwrLiftgate = ?, " & _
                    "PwrLocks = ?, " & _
                    "PwrMirrors = ?, " & _
                    "PwrPassDoor = ?, " & _
                    "PwrPassSeat = ?, " & _
                    "PwrSteering = ?, " & _
                    "PwrWindow = ?, " & _
                    "RearAC = ?, " & _
                    "RearWiper = ?, " & _
                    "RemoteKeyless = ?, " & _
                    "RemoteStarter = ?, " & _
                    "14Rims = ?, " & _
                    "15Rims = ?, " & _
                    "16Rims = ?, " & _
                    "17Rims = ?, " & _
                    "RoofRack = ?, " & _
                    "RunningBoards = ?, " & _
                    "SentryKey = ?, " & _
                    "SideAirBags = ?, " & _
                    "Spoiler = ?, " & _
                    "SunRoof = ?, " & _
                    "TheftDet = ?, " & _
                    "TiltSteering = ?, " & _
                    "TintedWindows = ?, " & _
                    "TowPackage = ?, " & _
                    "TractionControl = ?, " & _
                    "UpgradedSound = ?, " & _
                    "Finance = ?, " & _
                    "Lease = ?, " & _
                    "Km = ?, " & _
                    "NewUsed = ?, " & _
                    "InvDate = ?, " & _
                    "SoldDate = ?, " & _
                    "SoldBy = ?, " & _
                    "SoldTo = ?, " & _
                    "Profit = ?, " & _
                    "Delivered = ?, " & _
                    "DelDate = ?" & _
                    "WHERE ID = ?"

                    ' Parameter names serve only as keys for setting each Value below; the
                    ' provider ignores them when binding. The list holds one entry per
                    ' placeholder, in the same order as the SQL.
                    .Parameters.Add("@VinNumber", OleDbType.VarChar)
                    .Parameters.Add("@StockNumber", OleDbType.VarChar)
                    .Parameters.Add("@Colour", OleDbType.VarChar)
                    .Parameters.Add("@Make", OleDbType.VarChar)
                    .Parameters.Add("@Model", OleDbType.VarChar)
                    .Parameters.Add("@TrimLevel", OleDbType.VarChar)
                    .Parameters.Add("@GasDieselHybrid", OleDbType.VarChar)
                    .Parameters.Add("@Transmission", OleDbType.VarChar)
                    .Parameters.Add("@DriveTrain", OleDbType.VarChar)
                    .Parameters.Add("@Cylinders", OleDbType.VarChar)
                    .Parameters.Add("@VehicleType", OleDbType.VarChar)
                    .Parameters.Add("@BodyStyle", OleDbType.VarChar)
                    ' Year and door count are declared SmallInt and mileage Integer, yet the
                    ' values assigned later are raw Text strings that get converted when the
                    ' command runs. The validation above guarantees that year and mileage parse,
                    ' but not the door count.
                    .Parameters.Add("@aYear", OleDbType.SmallInt)
                    .Parameters.Add("@NumDoors", OleDbType.SmallInt)
                    .Parameters.Add("@Description", OleDbType.VarChar)
                    .Parameters.Add("@Mileage", OleDbType.Integer)
                    .Parameters.Add("@Engine", OleDbType.Double)
                    .Parameters.Add("@CityMileage", OleDbType.Double)
                    .Parameters.Add("@HwyMileage", OleDbType.Double)
                    .Parameters.Add("@Comments", OleDbType.VarChar)
                    .Parameters.Add("@Cost", OleDbType.Currency)
                    .Parameters.Add("@Price", OleDbType.Currency)
                    .Parameters.Add("@Special", OleDbType.Currency)
                    .Parameters.Add("@Feature1", OleDbType.VarChar)
                    .Parameters.Add("@Feature2", OleDbType.VarChar)
                    .Parameters.Add("@Feature3", OleDbType.VarChar)
                    .Parameters.Add("@FinancePayment", OleDbType.Currency)
                    .Parameters.Add("@FinanceRate", OleDbType.Double)
                    .Parameters.Add("@FinanceTerm", OleDbType.VarChar)
                    .Parameters.Add("@FinanceNumPayments", OleDbType.VarChar)
                    .Parameters.Add("@FinanceDown", OleDbType.Currency)
                    .Parameters.Add("@FinanceFor", OleDbType.VarChar)
                    .Parameters.Add("@LeasePayment", OleDbType.Currency)
                    .Parameters.Add("@LeaseRate", OleDbType.Double)
                    .Parameters.Add("@LeaseTerm", OleDbType.VarChar)
                    .Parameters.Add("@LeaseNumPayments", OleDbType.VarChar)
                    .Parameters.Add("@LeaseDown", OleDbType.Currency)
                    .Parameters.Add("@Residual", OleDbType.Currency)
                    .Parameters.Add("@Expired", OleDbType.VarChar)
                    .Parameters.Add("@LeaseFor", OleDbType.VarChar)
                    .Parameters.Add("@Terms", OleDbType.VarChar)
                    .Parameters.Add("@PrePayment", OleDbType.Currency)
                    .Parameters.Add("@PreTerm", OleDbType.VarChar)
                    .Parameters.Add("@PreRate", OleDbType.Double)
                    .Parameters.Add("@HidePrice", OleDbType.Boolean)
                    .Parameters.Add("@HideVehicle", OleDbType.Boolean)
                    .Parameters.Add("@AutoDelete", OleDbType.Boolean)
                    .Parameters.Add("@Sold", OleDbType.Boolean)
                    .Parameters.Add("@Demo", OleDbType.Boolean)
                    .Parameters.Add("@ABS", OleDbType.Boolean)
                    .Parameters.Add("@AdjustablePedals", OleDbType.Boolean)
                    .Parameters.Add("@AdjustableSeatBelts", OleDbType.Boolean)
                    .Parameters.Add("@AC", OleDbType.Boolean)
                    .Parameters.Add("@Alarm", OleDbType.Boolean)
                    .Parameters.Add("@AlloyWheel", OleDbType.Boolean)
                    .Parameters.Add("@BatterySaver", OleDbType.Boolean)
                    .Parameters.Add("@BedLiner", OleDbType.Boolean)
                    .Parameters.Add("@BenchSeat", OleDbType.Boolean)
                    .Parameters.Add("@BrakePark", OleDbType.Boolean)
                    .Parameters.Add("@BucketSeat", OleDbType.Boolean)
                    .Parameters.Add("@BugDeflector", OleDbType.Boolean)
                    .Parameters.Add("@CargoNet", OleDbType.Boolean)
                    .Parameters.Add("@Cassette", OleDbType.Boolean)
                    .Parameters.Add("@CDChanger", OleDbType.Boolean)
                    .Parameters.Add("@CDPlayer", OleDbType.Boolean)
                    .Parameters.Add("@ChildSeatAnchor", OleDbType.Boolean)
                    .Parameters.Add("@ChromeWheel", OleDbType.Boolean)
                    .Parameters.Add("@Clock", OleDbType.Boolean)
                    .Parameters.Add("@ClutchStarter", OleDbType.Boolean)
                    .Parameters.Add("@CoatHooks", OleDbType.Boolean)
                    .Parameters.Add("@Cruise", OleDbType.Boolean)
                    .Parameters.Add("@DriverAirBag", OleDbType.Boolean)
                    .Parameters.Add("@DualAirBag", OleDbType.Boolean)
                    .Parameters.Add("@Dvd", OleDbType.Boolean)
                    .Parameters.Add("@ExtraCab", OleDbType.Boolean)
                    .Parameters.Add("@FogLights", OleDbType.Boolean)
                    .Parameters.Add("@HeatedSeat", OleDbType.Boolean)
                    ' The name @InfSpeaker differs from the InfSpeakers column. Binding is
                    ' positional, so this does not matter; the name only has to match the key used
                    ' when the value is set.
                    .Parameters.Add("@InfSpeaker", OleDbType.Boolean)
                    .Parameters.Add("@InterWipers", OleDbType.Boolean)
                    .Parameters.Add("@Leather", OleDbType.Boolean)
                    .Parameters.Add("@LeatherSteering", OleDbType.Boolean)
                    .Parameters.Add("@LuxuryGroup", OleDbType.Boolean)
                    .Parameters.Add("@MemorySys", OleDbType.Boolean)
                    .Parameters.Add("@MoonRoof", OleDbType.Boolean)
                    .Parameters.Add("@Navigation", OleDbType.Boolean)
                    .Parameters.Add("@OverheadConsole", OleDbType.Boolean)
                    .Parameters.Add("@PwrBrakes", OleDbType.Boolean)
                    .Parameters.Add("@PwrDriveDoor", OleDbType.Boolean)
                    .Parameters.Add("@PwrDriverSeat", OleDbType.Boolean)
                    .Parameters.Add("@PwrLiftgate", OleDbType.Boolean)
                    .Parameters.Add("@PwrLocks", OleDbType.Boolean)
                    .Parameters.Add("@PwrMirrors", OleDbType.Boolean)
                    .Parameters.Add("@PwrPassDoor", OleDbType.Boolean)
                    .Parameters.Add("@PwrPassSeat", OleDbType.Boolean)
                    .Parameters.Add("@PwrSteering", OleDbType.Boolean)
                    .Parameters.Add("@PwrWindow", OleDbType.Boolean)
                    .Parameters.Add("@RearAC", OleDbType.Boolean)
                    .Parameters.Add("@RearWiper", OleDbType.Boolean)
                    .Parameters.Add("@RemoteKeyless", OleDbType.Boolean)
                    .Parameters.Add("@RemoteStarter", OleDbType.Boolean)
                    .Parameters.Add("@14Rims", OleDbType.Boolean)
                    .Parameters.Add("@15Rims", OleDbType.Boolean)
                    .Parameters.Add("@16Rims", OleDbType.Boolean)
                    .Parameters.Add("@17Rims", OleDbType.Boolean)
                    .Parameters.Add("@RoofRack", OleDbType.Boolean)
                    .Parameters.Add("@RunningBoards", OleDbType.Boolean)
                    .Parameters.Add("@SentryKey", OleDbType.Boolean)
                    .Parameters.Add("@SideAirBags", OleDbType.Boolean)
                    .Parameters.Add("@Spoiler", OleDbType.Boolean)
                    .Parameters.Add("@SunRoof", OleDbType.Boolean)
                    .Parameters.Add("@TheftDet", OleDbType.Boolean)
                    .Parameters.Add("@TiltSteering", OleDbType.Boolean)
                    .Parameters.Add("@TintedWindows", OleDbType.Boolean)
                    .Parameters.Add("@TowPackage", OleDbType.Boolean)
                    .Parameters.Add("@TractionControl", OleDbType.Boolean)
                    .Parameters.Add("@UpgradedSound", OleDbType.Boolean)
                    .Parameters.Add("@Finance", OleDbType.Boolean)
                    .Parameters.Add("@Lease", OleDbType.Boolean)
                    .Parameters.Add("@Km", OleDbType.Boolean)
                    .Parameters.Add("@NewUsed", OleDbType.VarChar)
                    .Parameters.Add("@InvDate", OleDbType.Date)
                    .Parameters.Add("@SoldDate", OleDbType.Date)
                    .Parameters.Add("@SoldBy", OleDbType.VarChar)
                    .Parameters.Add("@SoldTo", OleDbType.VarChar)
                    .Parameters.Add("@Profit", OleDbType.Currency)
                    .Parameters.Add("@Delivered", OleDbType.Boolean)
                    .Parameters.Add("@DelDate", OleDbType.Date)

                    ' The WHERE key is added last because its ? is the final placeholder in the
                    ' statement. It is bound as text from the CarID box.
                    .Parameters.Add("@ID", OleDbType.VarChar)


                    ' Values are set by name, so the order of these assignments is free. Only the
                    ' Add order above decides where each value lands in the SQL.
                    .Parameters("@VinNumber").Value = VIN.Text
                    .Parameters("@StockNumber").Value = Stock.Text
                    .Parameters("@Colour").Value = Colour.Text
                    .Parameters("@Make").Value = Make.Text
                    .Parameters("@Model").Value = Model.Text
                    .Parameters("@TrimLevel").Value = TrimLevel.Text
                    .Parameters("@GasDieselHybrid").Value = GasDieselHybrid.Text
                    .Parameters("@Transmission").Value = Transmission.Text
                    .Parameters("@DriveTrain").Value = DriveTrain.Text
                    .Parameters("@Cylinders").Value = Cylinders.Text
                    .Parameters("@VehicleType").Value = VehicleType.Text
                    .Parameters("@BodyStyle").Value = BodyStyle.Text
                    ' Year is written from the Year box, the one checked as a 4-digit number. The
                    ' Yr box is used only for the inventory date.
                    .Parameters("@aYear").Value = Year.Text
                    .Parameters("@NumDoors").Value = NumDoors.Text
                    .Parameters("@Description").Value = Description.Text
                    .Parameters("@Mileage").Value = Mileage.Text
                    .Parameters("@Engine").Value = Engine.Text
                    .Parameters("@CityMileage").Value = GasCity.Text
                    .Parameters("@HwyMileage").Value = GasHwy.Text
                    .Parameters("@Comments").Value = Comments.Text
                    .Parameters("@Cost").Value = Cost.Text
                    .Parameters("@Price").Value = Selling.Text
                    .Parameters("@Special").Value = Special.Text
                    .Parameters("@Feature1").Value = Feature1.Text
                    .Parameters("@Feature2").Value = Feature2.Text
                    .Parameters("@Feature3").Value = Feature3.Text
                    .Parameters("@FinancePayment").Value = FinancePayment.Text
                    .Parameters("@FinanceRate").Value = FinanceRate.Text
                    .Parameters("@FinanceTerm").Value = FinanceTerm.Text
                    .Parameters("@FinanceNumPayments").Value = FinanceNumPayments.Text
                    .Parameters("@FinanceDown").Value = FinanceDown.Text
                    .Parameters("@FinanceFor").Value = FinanceFor.Text
                    .Parameters("@LeasePayment").Value = LeasePayment.Text
                    .Parameters("@LeaseRate").Value = LeaseRate.Text
                    .Parameters("@LeaseTerm").Value = LeaseTerm.Text
                    .Parameters("@LeaseNumPayments").Value = LeaseNumPayments.Text
                    .Parameters("@LeaseDown").Value = LeaseDown.Text
                    .Parameters("@Residual").Value = LeaseResidual.Text
                    .Parameters("@Expired").Value = LeaseExpired.Text
                    .Parameters("@LeaseFor").Value = LeaseFor.Text
                    .Parameters("@Terms").Value = PaymentTerms.Text
                    .Parameters("@PrePayment").Value = PreownedPayment.Text
                    .Parameters("@PreTerm").Value = PreownedTerm.Text
                    .Parameters("@PreRate").Value = PreownedRate.Text
                    ' These flags receive the checkbox CheckState enum rather than a Boolean.
                    ' Unchecked is 0 and Checked is 1, and the Boolean parameter receives that
                    ' numeric value.
                    .Parameters("@HidePrice").Value = HidePrice.CheckState
                    .Parameters("@HideVehicle").Value = HideVehicle.CheckState
                    .Parameters("@AutoDelete").Value = AutoDelete.CheckState
                    .Parameters("@Sold").Value = Sold.CheckState
                    .Parameters("@Demo").Value = Demo.CheckState

                    ' Added Features
                    .Parameters("@ABS").Value = Features.GetItemCheckState(0)
                    ' Each feature column is tied to a fixed item index in the Features checked
                    ' list, starting from ABS at index 0 and running through index 66. Reordering,
                    ' inserting or removing list items shifts this mapping, so the list must keep
                    ' exactly this order.
                    .Parameters("@AdjustablePedals").Value = Features.GetItemCheckState(1)
                    .Parameters("@AdjustableSeatBelts").Value = Features.GetItemCheckState(2)
                    .Parameters("@AC").Value = Features.GetItemCheckState(3)
                    .Parameters("@Alarm").Value = Features.GetItemCheckState(4)
                    .Parameters("@AlloyWheel").Value = Features.GetItemCheckState(5)
                    .Parameters("@BatterySaver").Value = Features.GetItemCheckState(6)
                    .Parameters("@BedLiner").Value = Features.GetItemCheckState(7)
                    .Parameters("@BenchSeat").Value = Features.GetItemCheckState(8)
                    .Parameters("@BrakePark").Value = Features.GetItemCheckState(9)
                    .Parameters("@BucketSeat").Value = Features.GetItemCheckState(10)
                    .Parameters("@BugDeflector").Value = Features.GetItemCheckState(11)
                    .Parameters("@CargoNet").Value = Features.GetItemCheckState(12)
                    .Parameters("@Cassette").Value = Features.GetItemCheckState(13)
                    .Parameters("@CDChanger").Value = Features.GetItemCheckState(14)
                    .Parameters("@CDPlayer").Value = Features.GetItemCheckState(15)
                    .Parameters("@ChildSeatAnchor").Value = Features.GetItemCheckState(16)
                    .Parameters("@ChromeWheel").Value = Features.GetItemCheckState(17)
                    .Parameters("@Clock").Value = Features.GetItemCheckState(18)
                    .Parameters("@ClutchStarter").Value = Features.GetItemCheckState(19)
                    .Parameters("@CoatHooks").Value = Features.GetItemCheckState(20)
                    .Parameters("@Cruise").Value = Features.GetItemCheckState(21)
                    .Parameters("@DriverAirBag").Value = Features.GetItemCheckState(22)
                    .Parameters("@DualAirBag").Value = Features.GetItemCheckState(23)
                    .Parameters("@Dvd").Value = Features.GetItemCheckState(24)
                    .Parameters("@ExtraCab").Value = Features.GetItemCheckState(25)
                    .Parameters("@FogLights").Value = Features.GetItemCheckState(26)
                    .Parameters("@HeatedSeat").Value = Features.GetItemCheckState(27)
                    .Parameters("@InfSpeaker").Value = Features.GetItemCheckState(28)
                    .Parameters("@InterWipers").Value = Features.GetItemCheckState(29)
                    .Parameters("@Leather").Value = Features.GetItemCheckState(30)
                    .Parameters("@LeatherSteering").Value = Features.GetItemCheckState(31)
                    .Parameters("@LuxuryGroup").Value = Features.GetItemCheckState(32)
                    .Parameters("@MemorySys").Value = Features.GetItemCheckState(33)
                    .Parameters("@MoonRoof").Value = Features.GetItemCheckState(34)
                    .Parameters("@Navigation").Value = Features.GetItemCheckState(35)
                    .Parameters("@OverheadConsole").Value = Features.GetItemCheckState(36)
                    .Parameters("@PwrBrakes").Value = Features.GetItemCheckState(37)
                    .Parameters("@PwrDriveDoor").Value = Features.GetItemCheckState(38)
                    .Parameters("@PwrDriverSeat").Value = Features.GetItemCheckState(39)
                    .Parameters("@PwrLiftgate").Value = Features.GetItemCheckState(40)
                    .Parameters("@PwrLocks").Value = Features.GetItemCheckState(41)
                    .Parameters("@PwrMirrors").Value = Features.GetItemCheckState(42)
                    .Parameters("@PwrPassDoor").Value = Features.GetItemCheckState(43)
                    .Parameters("@PwrPassSeat").Value = Features.GetItemCheckState(44)
                    .Parameters("@PwrSteering").Value = Features.GetItemCheckState(45)
                    .Parameters("@PwrWindow").Value = Features.GetItemCheckState(46)
                    .Parameters("@RearAC").Value = Features.GetItemCheckState(47)
                    .Parameters("@RearWiper").Value = Features.GetItemCheckState(48)
                    .Parameters("@RemoteKeyless").Value = Features.GetItemCheckState(49)
                    .Parameters("@RemoteStarter").Value = Features.GetItemCheckState(50)
                    .Parameters("@14Rims").Value = Features.GetItemCheckState(51)
                    .Parameters("@15Rims").Value = Features.GetItemCheckState(52)
                    .Parameters("@16Rims").Value = Features.GetItemCheckState(53)
                    .Parameters("@17Rims").Value = Features.GetItemCheckState(54)
                    .Parameters("@RoofRack").Value = Features.GetItemCheckState(55)
                    .Parameters("@RunningBoards").Value = Features.GetItemCheckState(56)
                    .Parameters("@SentryKey").Value = Features.GetItemCheckState(57)
                    .Parameters("@SideAirBags").Value = Features.GetItemCheckState(58)
                    .Parameters("@Spoiler").Value = Features.GetItemCheckState(59)
                    .Parameters("@SunRoof").Value = Features.GetItemCheckState(60)
                    .Parameters("@TheftDet").Value = Features.GetItemCheckState(61)
                    .Parameters("@TiltSteering").Value = Features.GetItemCheckState(62)
                    .Parameters("@TintedWindows").Value = Features.GetItemCheckState(63)
                    .Parameters("@TowPackage").Value = Features.GetItemCheckState(64)
                    .Parameters("@TractionControl").Value = Features.GetItemCheckState(65)
                    .Parameters("@UpgradedSound").Value = Features.GetItemCheckState(66)
                    ' Finance and lease availability come from their own checkboxes, not from the
                    ' Features list.
                    .Parameters("@Finance").Value = FinanceBox.CheckState
                    .Parameters("@Lease").Value = LeaseBox.CheckState

                    ' New/Used is stored as the text New or Used, decided only by RadioButtonNew.
                    ' If neither radio button is checked, the value is Used.
                    If RadioButtonNew.Checked = True Then .Parameters("@NewUsed").Value = "New" Else .Parameters("@NewUsed").Value = "Used"
                    ' Km holds a real Boolean: True when the kilometre radio button is checked and
                    ' False otherwise.
                    If RadioButtonKm.Checked = True Then .Parameters("@Km").Value = True Else .Parameters("@Km").Value = False
                    ' InvDate was assembled during validation, and reaching this point means its
                    ' construction succeeded on this click.
                    .Parameters("@InvDate").Value = InvDate
                    ' For an unsold car, SoldDate was set in the Else branch above to the earliest
                    ' value the Date type can hold, and that is what the SoldDate column receives.
                    .Parameters("@SoldDate").Value = SoldDate
                    .Parameters("@SoldBy").Value = SoldBy.Text
                    .Parameters("@SoldTo").Value = SoldTo.Text
                    ' Profit uses the special price when one is set, otherwise the selling price,
                    ' minus cost and expenses. Special 0, selling 15000, cost 12000 and expenses
                    ' 500 give 2500; special 14000 gives 1500. CType to Integer rounds, so a
                    ' special of 0.4 counts as 0 and the selling price is used. Val reads leading
                    ' digits and yields 0 for empty or non-numeric text, which matters for
                    ' Expenses because it is not validated above.
                    If CType(Special.Text, Integer) = 0 Then .Parameters("@Profit").Value = Val(Selling.Text) - Val(Cost.Text) - Val(Expenses.Text) Else .Parameters("@Profit").Value = Val(Special.Text) - Val(Cost.Text) - Val(Expenses.Text)
                    .Parameters("@Delivered").Value = Delivered.CheckState
                    .Parameters("@DelDate").Value = DelDate
                    ' Condition
                    .Parameters("@ID").Value = CarID.Text

                    ' The connection is opened only for this statement and closed in Finally
                    ' whether it succeeds or fails. A failed update shows a message, and the steps
                    ' below are skipped.
                    Try
                        cnn1.Open()
                        ' The row count returned by ExecuteNonQuery is ignored. If no Cars row has
                        ' this ID, nothing changes and the success message still appears.
                        cmd.ExecuteNonQuery()
                        MsgBox("Updated vehicle data", vbInformation, "Success")
                    Catch ex As Exception
                        MsgBox("Error.. Updation failed", vbExclamation, "Error")
                        Exit Sub
                    Finally
                        cnn1.Close()
                    End Try

                End With

                'FILL IN SALES AND ADD CARS_SOLD ITEM, ONLY IF IT WAS PREVIOUSLY
                'NOT MARKED AS SOLD. IE ANY CHANGES WERE MADE IN THIS CAR FORM.

                If SoldFlag = False And Sold.Checked = True AndAlso RadioButtonUsed.Checked = True Then
                    ' Add Cars Sold & go to it
                    Dim TempSold As New GarageSold
                    ' The dialog opens only when SoldFlag is False, the car is now checked as
                    ' sold, and the Used radio button is selected; a new car marked sold skips it.
                    ' The dialog is handed this form's connection object and prefilled with the
                    ' vehicle's details, with the sale odometer defaulting to the current mileage
                    ' and the purchaser taken from SoldTo.
                    TempSold.cnn1 = cnn1
                    ' CInt throws if CarID.Text is not numeric. That exception goes to the outer
                    ' handler, which closes cnn1, shows the error and skips everything after this
                    ' point.
                    TempSold.currCarID = CInt(CarID.Text)
                    TempSold.Stock.Text = Stock.Text
                    TempSold.Odometer.Text = Mileage.Text
                    TempSold.Make.Text = Make.Text
                    TempSold.Model.Text = Model.Text
                    TempSold.Year.Text = Year.Text
                    TempSold.VIN.Text = VIN.Text
                    TempSold.Colour.Text = Colour.Text
                    TempSold.SoldDate = SoldDate
                    TempSold.OdomSold.Text = Mileage.Text
                    TempSold.PurName.Text = SoldTo.Text
                    TempSold.PurName.Focus()
                    ' ShowDialog blocks until the dialog closes, so the flag below and the sales
                    ' steps run only afterwards.
                    TempSold.ShowDialog()
                    ' The flag is set however the dialog was closed. Saving again while SoldFlag
                    ' stays True will not open it a second time.
                    SoldFlag = True
                End If

                ' In SALES, ENTER DELIVERY DATA OR CLEAR DELIVERED FLAG
                If DelFlag = False And Delivered.Checked = True Then
                    ' UPDATE SALES

                    Dim cmdSales As New OleDbCommand
                    ' Runs when Delivered has just been checked for a car whose DelFlag is False.
                    ' It rewrites the Sales row whose ID equals CarID.Text with the current
                    ' customer, vehicle, salesman, cost, price, expenses and sold date, and sets
                    ' Delivered to True. The setup Try only shows a bare Error message on failure
                    ' and does not stop the Open and execute below.
                    Try
                        With cmdSales
                            .Connection = cnn1
                            ' The same positional rule applies as for the Cars update: the twelve
                            ' Add calls below must stay in the order of these eleven SET columns
                            ' followed by the ID.
                            .CommandText = "UPDATE Sales SET Customer = ?, " & _
                                            "Yearx = ?, " & _
                                            "Make = ?, " & _
                                            "Model = ?, " & _
                                            "Stock = ?, " & _
                                            "Salesman = ?, " & _
                                            "Cost = ?, " & _
                                            "SoldPrice = ?, " & _
                                            "Expenses = ?, " & _
                                            "SoldDate = ?, " & _
                                            "Delivered = ?" & _
                                            "WHERE ID = ?"

                            .Parameters.Add("@Customer", OleDbType.VarChar)
                            .Parameters.Add("@Yearx", OleDbType.VarChar)
                            .Parameters.Add("@Make", OleDbType.VarChar)
                            .Parameters.Add("@Model", OleDbType.VarChar)
                            .Parameters.Add("@Stock", OleDbType.VarChar)
                            .Parameters.Add("@Salesman", OleDbType.VarChar)
                            .Parameters.Add("@Cost", OleDbType.Currency)
                            .Parameters.Add("@SoldPrice", OleDbType.Currency)
                            .Parameters.Add("@Expenses", OleDbType.Currency)
                            .Parameters.Add("@SoldDate", OleDbType.Date)
                            .Parameters.Add("@Delivered", OleDbType.Boolean)
                            .Parameters.Add("@ID", OleDbType.VarChar)

                            .Parameters("@Customer").Value = SoldTo.Text
                            .Parameters("@Yearx").Value = Year.Text
                            .Parameters("@Make").Value = Make.Text
                            .Parameters("@Model").Value = Model.Text
                            .Parameters("@Stock").Value = Stock.Text
                            .Parameters("@Salesman").Value = SoldBy.Text
                            .Parameters("@Cost").Value = Cost.Text
                            ' Sold price follows the same rule as Profit: the special price when
                            ' it converts to a nonzero integer, otherwise the selling price.
                            If CType(Special.Text, Integer) = 0 Then
                                .Parameters("@SoldPrice").Value = Selling.Text
                            Else
                                .Parameters("@SoldPrice").Value = Special.Text
                            End If
                            .Parameters("@Expenses").Value = Expenses.Text
                            .Parameters("@SoldDate").Value = SoldDate
                            ' Delivered is written as True because this branch runs only while the
                            ' Delivered box is checked.
                            .Parameters("@Delivered").Value = True
                            .Parameters("@ID").Value = CarID.Text
                        End With
                    Catch
                        MsgBox("Error")
                    End Try

                    ' Open sits outside the Try below, so a failure to open is not reported by the
                    ' sales message. It propagates to the outer Catch, which closes cnn1, shows
                    ' the exception and skips the reload at the end.
                    cnn1.Open()
                    Try
                        cmdSales.ExecuteNonQuery()
                    Catch ex As Exception
                        MsgBox("Error Saving Sales To Database", vbExclamation, "Error")
                    Finally
                        cnn1.Close()
                    End Try
                End If

                ' The reverse case: DelFlag is True and Delivered has been unchecked. Only the
                ' Delivered column of the Sales row with this car's ID is set to False; the other
                ' sales fields are left as they are.
                If DelFlag = True And Delivered.Checked = False Then
                    ' MARK AS NOT DELIVERED IN SALES

                    Dim cmdSales As New OleDbCommand
                    Try
                        With cmdSales
                            .Connection = cnn1
                            .CommandText = "UPDATE Sales SET Delivered = ?WHERE ID = ?"

                            .Parameters.Add("@Delivered", OleDbType.Boolean)
                            .Parameters.Add("@ID", OleDbType.VarChar)

                            .Parameters("@Delivered").Value = False
                            .Parameters("@ID").Value = CarID.Text
                        End With
                    Catch
                        MsgBox("Error")
                    End Try

                    ' Same open, execute and close sequence as the branch above. A failed Open
                    ' here also goes to the outer Catch.
                    cnn1.Open()
                    Try
                        cmdSales.ExecuteNonQuery()
                    Catch ex As Exception
                        MsgBox("Error Saving Sales To Database", vbExclamation, "Error")
                    Finally
                        cnn1.Close()
                    End Try
                End If

                ' Shown after the sales branches whether or not either ran, and even if one of
                ' them reported an error, because their Catch blocks do not leave the method.
                MsgBox("Successfully updated all other related data", vbInformation, "Success")
                'Fill with DB values

                currPos = Me.BindingContext(das1, "Cars").Position
                ' The position index is saved before FillDataSet reloads das1 and restored
                ' afterwards, so the form returns to the same row number. It is restored by index,
                ' not by car ID.
                FillDataSet()
                Me.BindingContext(das1, "Cars").Position = currPos

                ' Called last, once the reloaded data set is positioned back on the saved index.
                Me.updateFeaturesList()

            Else
                ' Reached only when a check set InputError to False. ErrMessage holds the header
                ' plus one line per failed check, and nothing has been written to the database.
                MsgBox(ErrMessage, vbExclamation, "Input Errors") 'Show errors to user
            End If
        Catch ex As Exception
            ' Handles exceptions in the save path that no inner Try catches, such as a failed Open
            ' for a sales command, a non-numeric CarID or an oversized Special. Closing a
            ' connection that is already closed is allowed, so this is harmless when the failure
            ' came before any Open. ex.ToString shows the exception type, message and stack trace.
            cnn1.Close()
            MsgBox(ex.ToString)
        End Try

    End Sub

End Class
