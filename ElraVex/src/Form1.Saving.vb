' Loads pricing defaults and the dealer name from two text files when the form opens, then, on Add
' Record, checks every input field and gathers all problems into one message before anything is
' written. A vehicle that passes is inserted into the Cars table. The identity generated by that
' insert becomes currCarID, the key that ties together the rows written next: three default
' expense lines in Expenses and one row in Sales. Used vehicles then get a GarageAdd dialog, and
' every saved vehicle gets a Form3 dialog; both receive the shared connection and the car ID. The
' form is finally reset to the placeholder values its own validation looks for.
Imports System.Data.OleDb
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the markups and the default expenses from options.txt and the dealer name from
    ''' dealerInfo.txt, and selects today's date as the date added to inventory.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim reader As New IO.StreamReader(path & "\options.txt")
            For i = 1 To 4
                reader.ReadLine()
            Next
            ' Val takes the leading number of the line and gives 0 when the line does not start
            ' with one, so a blank or text line yields 0 rather than an error.
            partsMarkup = Val(reader.ReadLine)
            labourMarkup = Val(reader.ReadLine)
            For i = 7 To 13
                reader.ReadLine()
            Next
            ' These three costs feed both the Expenses column of the Cars row and the three
            ' default expense lines saved for each vehicle.
            PerVehiclePolicyCost = Val(reader.ReadLine)
            CleanupCost = Val(reader.ReadLine)
            LotPackCost = Val(reader.ReadLine)
            reader.Close()
        Catch
            ' Reached when the file is missing or a read fails. Fields assigned before the failure
            ' keep their new values, the rest keep what they held, and loading goes on to
            ' dealerInfo.txt.
            MsgBox("Error cannot read from options file", MsgBoxStyle.Exclamation, "Error")
        End Try
        Try
            Dim sr As New IO.StreamReader(path & "\dealerInfo.txt")
            ' Only the first line is read; AddRecord_Click later shortens it and stores it as
            ' DealerID.
            dealerName = sr.ReadLine()
            sr.Close()
        Catch
            MsgBox("Error cannot read from dealerInfo.txt", MsgBoxStyle.Exclamation, "Error")
        End Try
        ' Selection is by index, so the Month list must hold the months in calendar order from
        ' index 0; March, for example, selects index 2.
        Month.SelectedIndex = Date.Today.Month - 1
        ' Same index rule for days: the 15th selects index 14.
        Day.SelectedIndex = Date.Today.Day - 1
        ' Year is chosen by matching text, so today's year is selected only if the Yr list holds
        ' that year as a string.
        Yr.SelectedItem = Date.Today.Year.ToString
    End Sub

    ''' <summary>
    ''' Closes this form without saving what is on screen.
    ''' </summary>
    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Validates every input and saves only when all checks pass, in a fixed order. Cars comes
    ''' first because its generated ID keys the Expenses and Sales rows, then Expenses, then Sales,
    ''' then the optional garage dialog and the image dialog, and finally the form is cleared for
    ''' the next vehicle.
    ''' </summary>
    Private Sub AddRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddRecord.Click
        Dim addRecDate As DateTime

        Dim mnth, addYear, addDay As Integer
        ' x stays True only while no check has failed. d collects one line per failed check, so
        ' the user sees every problem at once rather than only the first.
        Dim x As Boolean = True
        Dim d As String
        'put together error message
        d = "The Following Input Errors Occurred" & System.Environment.NewLine
        Dim chars() As Char
        Dim Delim As String = " "
        chars = Delim.ToCharArray
        Dim Result() As String = Nothing
        ' Keeps only the first two space-separated words, joined with no space, and writes the
        ' result back into the shared field; for example "Red Hill Cars" becomes "RedHill". A
        ' one-word name is left as is, and because the joined name has no space, later clicks
        ' leave it unchanged.
        Result = dealerName.Split(chars)
        If Result.Length > 1 Then
            dealerName = Result(0) + Result(1)
        End If

        ' Each check throws inside its own Try, so its Catch records the message and control falls
        ' through to the next check. Err.Description holds the message of the exception just
        ' caught.
        Try
            If VIN.Text = "" Then
                Throw New Exception("Please Enter a VIN Number")
            End If
        Catch ex As Exception
            d = d & System.Environment.NewLine & Err.Description
            x = False
        End Try

        Try
            ' An empty VIN also fails here, so a blank VIN produces two messages: one asking for a
            ' VIN and one calling it invalid. Only the length of 17 is tested, not the characters.
            If VIN.Text.Length <> 17 Then
                Throw New Exception("Invalid VIN Number")
            End If
        Catch ex As Exception
            d = d & System.Environment.NewLine & Err.Description
            x = False
        End Try

        Try
            If Stock.Text = "" Then
                Throw New Exception("Please Enter a Stock Number")
            End If
        Catch ex As Exception
            d = d & System.Environment.NewLine & Err.Description
            x = False
        End Try

        Try
            If Colour.Text = "" Then
                Throw New Exception("Please Enter a COLOUR")
            End If
        Catch ex As Exception
            d = d & System.Environment.NewLine & Err.Description
            x = False
        End Try

        Try
            If Model.Text = "" Then
                Throw New Exception("Please Enter a Model")
            End If
        Catch ex As Exception
            d = d & System.Environment.NewLine & Err.Description
            x = False
        End Try

        Try
            ' Convert.ToInt16 accepts any whole number from -32768 to 32767, so this step only
            ' rejects non-numeric text and the length test below rejects values like 123. Text
            ' such as "abc" fails both steps, and the same message then appears twice.
            Convert.ToInt16(Year.Text)
        Catch ex As Exception
            ' A fixed message is used here instead of the caught exception's text.
            d = d & System.Environment.NewLine & "YEAR Must Be a 4 Digit Number"
            x = False
        End Try
        Try
            If Year.Text.Length <> 4 Then
                Throw New Exception("Year Not 4 Digits")
            End If
        Catch ex As Exception
            d = d & System.Environment.NewLine & "YEAR Must Be a 4 Digit Number"
            x = False
        End Try
        'Primary Information panel
        Try
            ' Mileage must parse as a 32-bit whole number; an empty box, a decimal point or a
            ' thousands separator makes it fail.
            Convert.ToInt32(Mileage.Text)
        Catch ex As Exception
            d = d & System.Environment.NewLine & "MILEAGE Must Be a Integer Number"
            x = False
        End Try

        Try
            Convert.ToDouble(Engine.Text)
        Catch ex As Exception
            d = d & System.Environment.NewLine & "Engine Must Be a Number"
            x = False
        End Try

        Try
            Convert.ToDouble(GasCity.Text)
        Catch ex As Exception
            d = d & System.Environment.NewLine & "City Gas Mileage Must Be a Number"
            x = False
        End Try
        Try
            Convert.ToDouble(GasHwy.Text)
        Catch ex As Exception
            d = d & System.Environment.NewLine & "Hwy Gas Mileage Must Be a Number"
            x = False
        End Try
        'pricing information panel
        Try
            ' Pricing fields are only tested for parsing here; their text, not a converted number,
            ' is what is later sent as the parameter value.
            Convert.ToDouble(Cost.Text)
        Catch ex As Exception
            d = d & System.Environment.NewLine & "COST Must Be a Number"
            x = False
        End Try
        Try
            Convert.ToDouble(Selling.Text)
        Catch ex As Exception
            d = d & System.Environment.NewLine & "SELLING Must Be a Number"
            x = False
        End Try
        Try
            Convert.ToDouble(Special.Text)
        Catch ex As Exception
            d = d & System.Environment.NewLine & "SPECIAL Must Be a Number"
            x = False
        End Try
        Try
            Convert.ToDouble(FinancePayment.Text)
        Catch ex As Exception
            d = d & System.Environment.NewLine & "Finance PAYMENT Must Be a Number"
            x = False
        End Try
        Try
            Convert.ToDouble(FinanceRate.Text)
        Catch ex As Exception
            d = d & System.Environment.NewLine & "Finance RATE% Must Be a Number"
            x = False
        End Try

        Try
            Convert.ToDouble(FinanceDown.Text)
        Catch ex As Exception
            d = d & System.Environment.NewLine & "Finance $Down Must Be a Number"
            x = False
        End Try
        Try
            Convert.ToDouble(LeasePayment.Text)
        Catch ex As Exception
            d = d & System.Environment.NewLine & "Lease PAYMENT Must Be a Number"
            x = False
        End Try
        Try
            Convert.ToDouble(LeaseRate.Text)
        Catch ex As Exception
            d = d & System.Environment.NewLine & "Lease RATE% Must Be a Number"
            x = False
        End Try

        Try
            Convert.ToDouble(LeaseDown.Text)
        Catch ex As Exception
            d = d & System.Environment.NewLine & "Lease $Down Must Be a Number"
            x = False
        End Try
        Try
            Convert.ToDouble(LeaseResidual.Text)
        Catch ex As Exception
            d = d & System.Environment.NewLine & "Lease Residual Must Be a Number"
            x = False
        End Try
        Try
            Convert.ToDouble(PreownedPayment.Text)
        Catch ex As Exception
            d = d & System.Environment.NewLine & "Pre-owned $Down Must Be a Number"
            x = False
        End Try
        Try
            Convert.ToDouble(PreownedRate.Text)
        Catch ex As Exception
            d = d & System.Environment.NewLine & "Pre-owned Rate% Must Be a Number"
            x = False
        End Try

        Try
            ' A combo box counts as unselected while its text is still the placeholder
            ' "Select....", which the reset at the end writes back; any other text passes.
            If String.Equals(Make.Text, "Select....") Then
                Throw New Exception("Please Select a MAKE")
            End If
        Catch ex As Exception
            d = d & System.Environment.NewLine & Err.Description
            x = False
        End Try

        Try
            ' This one is tested for empty text rather than a placeholder. The reset at the end
            ' does not touch it, so its last choice carries over to the next vehicle.
            If String.Equals(GasDieselHybrid.Text, String.Empty) Then
                Throw New Exception("Please Select Gas, Diesel or Hybrid")
            End If
        Catch ex As Exception
            d = d & System.Environment.NewLine & Err.Description
            x = False
        End Try

        Try
            If String.Equals(Transmission.Text, "Select....") Then
                Throw New Exception("Please Select a TRANSMISSION")
            End If
        Catch ex As Exception
            d = d & System.Environment.NewLine & Err.Description
            x = False
        End Try

        Try
            If String.Equals(DriveTrain.Text, "Select....") Then
                Throw New Exception("Please Select a DRIVE TRAIN")
            End If
        Catch ex As Exception
            d = d & System.Environment.NewLine & Err.Description
            x = False
        End Try

        Try
            If String.Equals(Cylinders.Text, "Select....") Then
                Throw New Exception("Please Select CYLINDERS")
            End If
        Catch ex As Exception
            d = d & System.Environment.NewLine & Err.Description
            x = False
        End Try

        Try
            If String.Equals(VehicleType.Text, "Select....") Then
                Throw New Exception("Please Select a VEHICLE TYPE")
            End If
        Catch ex As Exception
            d = d & System.Environment.NewLine & Err.Description
            x = False
        End Try
        Try
            If String.Equals(BodyStyle.Text, "Select....") Then
                Throw New Exception("Please Select a BODY STYLE")
            End If
        Catch ex As Exception
            d = d & System.Environment.NewLine & Err.Description
            x = False
        End Try
        Try
            If String.Equals(NumDoors.Text, "Select....") Then
                Throw New Exception("Please Select NUMBER OF DOORS")
            End If
        Catch ex As Exception
            d = d & System.Environment.NewLine & Err.Description
            x = False
        End Try

        Try
            ' The three date pickers use their own placeholder words, matching the texts the reset
            ' writes at the end.
            If String.Equals(Month.Text, "Month") Then
                Throw New Exception("Please Select MONTH ADDED TO INVENTORY")
            End If
        Catch ex As Exception
            d = d & System.Environment.NewLine & Err.Description
            x = False
        End Try

        Try
            If String.Equals(Day.Text, "Day") Then
                Throw New Exception("Please Select DAY ADDED TO INVENTORY")
            End If
        Catch ex As Exception
            d = d & System.Environment.NewLine & Err.Description
            x = False
        End Try

        Try
            If String.Equals(Yr.Text, "Year") Then
                Throw New Exception("Please Select YEAR ADDED TO INVENTORY")
            End If
        Catch ex As Exception
            d = d & System.Environment.NewLine & Err.Description
            x = False
        End Try
        ' Selected indexes are 0-based, so index 0 becomes month 1 and day 1. If no item is
        ' selected the index is -1, giving 0, which makes the Date constructor below throw.
        mnth = Month.SelectedIndex + 1
        addDay = Day.SelectedIndex + 1

        Try
            ' Fails for a year that is not a whole number and for dates that do not exist, such as
            ' month 2 with day 30, adding "Invalid DATE" to any earlier messages.
            addYear = CInt(Yr.Text)
            addRecDate = New Date(addYear, mnth, addDay)
        Catch
            d = d & System.Environment.NewLine & "Invalid DATE ADDED TO INVENTORY"
            x = False
        End Try

        ' Reached with x still True only when every check above passed; otherwise nothing is
        ' written and d is shown instead.
        If x = True Then
            ' Empty optional text is replaced by "NA" in the boxes themselves, so the user sees it
            ' and it is what gets stored; the reset later clears these boxes.
            If (Description.Text = "") Then
                Description.AppendText("NA")
            End If
            If (Comments.Text = "") Then
                Comments.AppendText("NA")
            End If
            If (Feature1.Text = "") Then
                Feature1.AppendText("NA")
            End If
            If (Feature2.Text = "") Then
                Feature2.AppendText("NA")
            End If
            If (Feature3.Text = "") Then
                Feature3.AppendText("NA")
            End If

            If (LeaseExpired.Text = "") Then
                LeaseExpired.AppendText("NA")
            End If

            If (PaymentTerms.Text = "") Then
                PaymentTerms.AppendText("NA")
            End If
            Dim command As OleDbCommand = New OleDbCommand
            Try
                With command
                    ' cnn1 stays closed between steps; each step below opens it for its own
                    ' statements and closes it afterwards.
                    .Connection = cnn1

                    ' The column list, the placeholders and the Parameters.Add calls below are
                    ' matched by position, because OleDb passes parameters in the order they were
                    ' added, not by name. Adding, removing or reordering a column needs the same
                    ' change in all three places.
                    .CommandText = "INSERT INTO Cars(VinNumber, DealerID, StockNumber, Colour, Make, Model, TrimLevel, GasDieselHybrid, Transmission, DriveTrain, Cylinders, VehicleType, BodyStyle, aYear, NumDoors, Description, Mileage, Engine, CityMileage, HwyMileage, Comments, Cost, Price, Special, Feature1, Feature2, Feature3, FinancePayment, FinanceRate, FinanceTerm, FinanceNumPayments, FinanceDown, FinanceFor, LeasePayment, LeaseRate, LeaseTerm, LeaseNumPayments, LeaseDown, Residual, Expired, LeaseFor, Terms, PrePayment, PreTerm, PreRate, HidePrice, HideVehicle, AutoDelete, Demo, ABS, AdjustablePedals, AdjustableSeatBelts, AC, Alarm, AlloyWheel, BatterySaver, BedLiner, BenchSeat, BrakePark, BucketSeat, BugDeflector, CargoNet, Cassette, CDChanger, CDPlayer, ChildSeatAnchor, ChromeWheel, Clock, ClutchStarter, CoatHooks, Cruise, DriverAirBag, DualAirBag, Dvd, ExtraCab, FogLights, HeatedSeat, InfSpeakers, InterWipers, Leather, LeatherSteering, LuxuryGroup, MemorySys, MoonRoof, Navigation, OverheadConsole, PwrBrakes, PwrDriveDoor, PwrDriverSeat, PwrLiftgate, PwrLocks, PwrMirrors, PwrPassDoor, PwrPassSeat, PwrSteering, PwrWindow, RearAC, RearWiper, RemoteKeyless, RemoteStarter, 14Rims, 15Rims, 16Rims, 17Rims, RoofRack, RunningBoards, SentryKey, SideAirBags, Spoiler, SunRoof, TheftDet, TiltSteering, TintedWindows, TowPackage, TractionControl, UpgradedSound, Finance, Lease, Km, NewUsed, InvDate, Expenses)VALUES (@VinNumber, @DealerID, @StockNumber, @Colour, @Make, @Model, @TrimLevel, @GasDieselHybrid, @Transmission, @DriveTrain, @Cylinders, @VehicleType, @BodyStyle, @aYear, @NumDoors, @Description, @Mileage, @Engine, @CityMileage, @HwyMileage, @Comments, @Cost, @Price, @Special, @Feature1, @Feature2, @Feature3, @FinancePayment, @FinanceRate, @FinanceTerm, @FinanceNumPayments, @FinanceDown, @FinanceFor, @LeasePayment, @LeaseRate, @LeaseTerm, @LeaseNumPayments, @LeaseDown, @Residual, @Expired, @LeaseFor, @Terms, @PrePayment, @PreTerm, @PreRate, @HidePrice, @HideVehicle, @AutoDelete, @Demo, @ABS, @AdjustablePedals, @AdjustableSeatBelts, @AC, @Alarm, @AlloyWheel, @BatterySaver, @BedLiner, @BenchSeat, @BrakePark, @BucketSeat, @BugDeflector, @CargoNet, @Cassette, @CDChanger, @CDPlayer, @ChildSeatAnchor, @ChromeWheel, @Clock, @ClutchStarter, @CoatHooks, @Cruise, @DriverAirBag, @DualAirBag, @Dvd, @ExtraCab, @FogLights, @HeatedSeat, @InfSpeakers, @InterWipers, @Leather, @LeatherSteering, @LuxuryGroup, @MemorySys, @MoonRoof, @Navigation, @OverheadConsole, @PwrBrakes, @PwrDriveDoor, @PwrDriverSeat, @PwrLiftgate, @PwrLocks, @PwrMirrors, @PwrPassDoor, @PwrPassSeat, @PwrSteering, @PwrWindow, @RearAC, @RearWiper, @RemoteKeyless, @RemoteStarter, @14Rims, @15Rims, @16Rims, @17Rims, @RoofRack, @RunningBoards, @SentryKey, @SideAirBags, @Spoiler, @SunRoof, @TheftDet, @TiltSteering, @TintedWindows, @TowPackage, @TractionControl, @UpgradedSound, @Finance, @Lease, @Km, @NewUsed, @InvDate, @Expenses)"

                    ' Every parameter, whatever its declared type, receives text or a control
                    ' state. Numeric, currency and date text is converted to the declared type
                    ' when the command runs, and the checks above are what let those conversions
                    ' succeed.
                    .Parameters.Add("@VinNumber", OleDbType.LongVarWChar)
                    .Parameters.Add("@DealerID", OleDbType.LongVarWChar)
                    .Parameters.Add("@StockNumber", OleDbType.LongVarWChar)
                    .Parameters.Add("@Colour", OleDbType.LongVarWChar)
                    .Parameters.Add("@Make", OleDbType.LongVarWChar)
                    .Parameters.Add("@Model", OleDbType.LongVarWChar)
                    .Parameters.Add("@TrimLevel", OleDbType.LongVarWChar)
                    .Parameters.Add("@GasDieselHybrid", OleDbType.LongVarWChar)
                    .Parameters.Add("@Transmission", OleDbType.LongVarWChar)
                    .Parameters.Add("@DriveTrain", OleDbType.LongVarWChar)
                    .Parameters.Add("@Cylinders", OleDbType.LongVarWChar)
                    .Parameters.Add("@VehicleType", OleDbType.LongVarWChar)
                    .Parameters.Add("@BodyStyle", OleDbType.LongVarWChar)
                    .Parameters.Add("@Year", OleDbType.SmallInt)
                    .Parameters.Add("@NumDoors", OleDbType.SmallInt)
                    .Parameters.Add("@Description", OleDbType.LongVarWChar)
                    .Parameters.Add("@Mileage", OleDbType.Integer)
                    .Parameters.Add("@Engine", OleDbType.Double)
                    .Parameters.Add("@CityMileage", OleDbType.Double)
                    .Parameters.Add("@HwyMileage", OleDbType.Double)
                    .Parameters.Add("@Comments", OleDbType.LongVarWChar)
                    .Parameters.Add("@Cost", OleDbType.Currency)
                    .Parameters.Add("@Price", OleDbType.Currency)
                    .Parameters.Add("@Special", OleDbType.Currency)
                    .Parameters.Add("@Feature1", OleDbType.LongVarWChar)
                    .Parameters.Add("@Feature2", OleDbType.LongVarWChar)
                    .Parameters.Add("@Feature3", OleDbType.LongVarWChar)
                    .Parameters.Add("@FinancePayment", OleDbType.Currency)
                    .Parameters.Add("@FinanceRate", OleDbType.Double)
                    .Parameters.Add("@FinanceTerm", OleDbType.LongVarWChar)
                    .Parameters.Add("@FinanceNumPayments", OleDbType.LongVarWChar)
                    .Parameters.Add("@FinanceDown", OleDbType.Currency)
                    .Parameters.Add("@FinanceFor", OleDbType.LongVarWChar)
                    .Parameters.Add("@LeasePayment", OleDbType.Currency)
                    .Parameters.Add("@LeaseRate", OleDbType.Double)
                    .Parameters.Add("@LeaseTerm", OleDbType.LongVarWChar)
                    .Parameters.Add("@LeaseNumPayments", OleDbType.LongVarWChar)
                    .Parameters.Add("@LeaseDown", OleDbType.Currency)
                    .Parameters.Add("@Residual", OleDbType.Currency)
                    .Parameters.Add("@Expired", OleDbType.LongVarWChar)
                    .Parameters.Add("@LeaseFor", OleDbType.LongVarWChar)
                    .Parameters.Add("@Terms", OleDbType.LongVarWChar)
                    .Parameters.Add("@PrePayment", OleDbType.Currency)
                    .Parameters.Add("@PreTerm", OleDbType.LongVarWChar)
                    .Parameters.Add("@PreRate", OleDbType.Double)
                    .Parameters.Add("@HidePrice", OleDbType.Boolean)
                    .Parameters.Add("@HideVehicle", OleDbType.Boolean)
                    .Parameters.Add("@AutoDelete", OleDbType.Boolean)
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
                    .Parameters.Add("@NewUsed", OleDbType.LongVarWChar)
                    .Parameters.Add("@InvDate", OleDbType.Date)
                    .Parameters.Add("@Expenses", OleDbType.Currency)
                    ' Values are assigned by parameter name after all parameters exist. The name
                    ' only finds the parameter object; its position still decides which
                    ' placeholder it fills.
                    .Parameters("@VinNumber").Value = VIN.Text
                    .Parameters("@DealerID").Value = dealerName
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
                    ' Year and Mileage text already passed Convert.ToInt16 and Convert.ToInt32
                    ' above, which keeps them within the SmallInt and Integer types declared for
                    ' them.
                    .Parameters("@Year").Value = Year.Text
                    .Parameters("@NumDoors").Value = NumDoors.Text
                    .Parameters("@Description").Value = Description.Text
                    .Parameters("@Mileage").Value = Mileage.Text
                    .Parameters("@Engine").Value = Engine.Text
                    .Parameters("@CityMileage").Value = GasCity.Text
                    .Parameters("@HwyMileage").Value = GasHwy.Text
                    .Parameters("@Comments").Value = Comments.Text
                    ' Cost, price and special go to Currency parameters as text that already
                    ' parsed as a Double.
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
                    ' For Boolean columns the CheckState is passed: Unchecked is 0 and Checked is
                    ' 1.
                    .Parameters("@HidePrice").Value = HidePrice.CheckState
                    .Parameters("@HideVehicle").Value = HideVehicle.CheckState
                    .Parameters("@AutoDelete").Value = Me.AutoDelete.CheckState
                    .Parameters("@Demo").Value = Demo.CheckState
                    ' Indexes 0 to 66 follow the item order of the Features checklist, one item
                    ' per feature column. Inserting an item into that list would shift every later
                    ' column by one.
                    .Parameters("@ABS").Value = Features.GetItemCheckState(0)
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
                    .Parameters("@Finance").Value = FinanceBox.CheckState
                    .Parameters("@Lease").Value = LeaseBox.CheckState
                    ' NewUsed is stored as the word "New" or "Used", and anything but the New
                    ' button counts as "Used". The garage dialog below tests RadioButtonUsed
                    ' instead.
                    If RadioButtonNew.Checked Then
                        .Parameters("@NewUsed").Value = "New"
                    Else
                        .Parameters("@NewUsed").Value = "Used"
                    End If
                    If RadioButtonKm.Checked Then
                        .Parameters("@Km").Value = True
                    Else
                        .Parameters("@Km").Value = False
                    End If
                    ' The date built from the three pickers during validation, not today's date.
                    .Parameters("@InvDate").Value = addRecDate
                    ' The sum of the three default costs from options.txt: for example 150 cleanup
                    ' + 200 policy + 100 lot pack = 450. The same three costs are also written as
                    ' separate lines to the Expenses table below.
                    .Parameters("@Expenses").Value = CleanupCost + PerVehiclePolicyCost + LotPackCost
                End With
            Catch
                ' A failure while building the command only shows this message; execution still
                ' goes on to open the connection and run the insert.
                MsgBox("Error")
            End Try
            'gets the current Car ID from the Cars table
            Dim curPos As OleDbCommand
            ' The new car's ID is the identity that the insert generated on this connection.
            curPos = New OleDbCommand("SELECT @@IDENTITY", cnn1)
            Try
                ' The insert and the identity query must run while the same connection stays open;
                ' closing it between them would lose the generated value.
                cnn1.Open()
                command.ExecuteNonQuery()
                ' After a successful insert the identity is not null here.
                currCarID = CInt(curPos.ExecuteScalar())
                MsgBox("Successfully Saved Vehicle To Database", MsgBoxStyle.Information, "Success")
            Catch
                ' Reached when the open, the insert or the identity read fails.
                MsgBox("Error Saving To Cars Database", MsgBoxStyle.Exclamation, "Error")
                ' Nothing else is saved for a vehicle that is not in Cars.
                Exit Sub
            Finally
                ' Runs on both paths, including the Exit Sub above, so the connection is closed
                ' before the method leaves.
                cnn1.Close()
            End Try
            ' Parallel arrays: the description at index i goes with the cost at index i, so both
            ' must keep the same order and length.
            Dim Sheet2Rows(2) As String
            Sheet2Rows(0) = "Per Vehicle Policy"
            Sheet2Rows(1) = "Lot Pack"
            Sheet2Rows(2) = "Cleanup"
            Dim Sheet2Cells(2) As Double
            Sheet2Cells(0) = PerVehiclePolicyCost
            Sheet2Cells(1) = LotPackCost
            Sheet2Cells(2) = CleanupCost

            ' Opened once for all three inserts. Each row's failure is caught inside the loop, so
            ' the remaining rows are still tried and the Close after the loop is reached.
            cnn1.Open()
            For i = 0 To Sheet2Rows.Length - 1
                ' A new command on each pass, because adding the parameters again to the same
                ' command would append a second set.
                Dim command1 As OleDbCommand = New OleDbCommand

                Try
                    With command1
                        .Connection = cnn1
                        .CommandText = "INSERT INTO Expenses (CarID, Invoice, PO, Parts, PartsCost, PartsProfit, PartsPrevRecorded, Labour, LabourCost, LabourProfit, LabourPrevRecorded, Total, TotalCost, TotalProfit, Description, ExpDate, Stock, Yearx, Make, Model) VALUES (@CarID, @Invoice, @PO, @Parts, @PartsCost, @PartsProfit, @PartsPrevRecorded, @Labour, @LabourCost, @LabourProfit, @LabourPrevRecorded, @Total, @TotalCost, @TotalProfit, @Description, @ExpDate, @Stock, @Yearx, @Make, @Model)"
                        .Parameters.Add("@CarID", OleDbType.LongVarWChar)
                        .Parameters.Add("@Invoice", OleDbType.LongVarWChar)
                        .Parameters.Add("@PO", OleDbType.LongVarWChar)
                        .Parameters.Add("@Parts", OleDbType.Currency)
                        .Parameters.Add("@PartsCost", OleDbType.Currency)
                        .Parameters.Add("@PartsProfit", OleDbType.Currency)
                        .Parameters.Add("@PartsPrevRecorded", OleDbType.Boolean)
                        .Parameters.Add("@Labour", OleDbType.Currency)
                        .Parameters.Add("@LabourCost", OleDbType.Currency)
                        .Parameters.Add("@LabourProfit", OleDbType.Currency)
                        .Parameters.Add("@LabourPrevRecorded", OleDbType.Boolean)
                        .Parameters.Add("@Total", OleDbType.Currency)
                        .Parameters.Add("@TotalCost", OleDbType.Currency)
                        .Parameters.Add("@TotalProfit", OleDbType.Currency)
                        .Parameters.Add("@Description", OleDbType.LongVarWChar)
                        .Parameters.Add("@ExpDate", OleDbType.Date)
                        .Parameters.Add("@Stock", OleDbType.LongVarWChar)
                        .Parameters.Add("@Yearx", OleDbType.LongVarWChar)
                        .Parameters.Add("@Make", OleDbType.LongVarWChar)
                        .Parameters.Add("@Model", OleDbType.LongVarWChar)
                        ' The generated car ID links each expense row to the vehicle just saved.
                        .Parameters("@CarID").Value = currCarID
                        .Parameters("@Invoice").Value = ""
                        .Parameters("@PO").Value = ""
                        ' Each default cost is booked as labour only: the parts columns are zero
                        ' and both previously-recorded flags are False.
                        .Parameters("@Parts").Value = 0
                        .Parameters("@PartsCost").Value = 0
                        .Parameters("@PartsProfit").Value = 0
                        .Parameters("@PartsPrevRecorded").Value = False
                        Dim labourTotal As Double
                        ' Applies the labour markup as a percentage. With labourMarkup 20 and a
                        ' cost of 150, labourTotal is 1.2 × 150 = 180 and the profit written below
                        ' is 30. A markup of 0, as when options.txt could not be read, makes the
                        ' total equal the cost and the profit 0.
                        labourTotal = (1 + labourMarkup / 100) * Sheet2Cells(i)
                        .Parameters("@Labour").Value = labourTotal
                        .Parameters("@LabourCost").Value = Sheet2Cells(i)
                        .Parameters("@LabourProfit").Value = labourTotal - Sheet2Cells(i)
                        .Parameters("@LabourPrevRecorded").Value = False
                        ' The totals equal the labour figures because the parts figures are zero.
                        .Parameters("@Total").Value = labourTotal
                        .Parameters("@TotalCost").Value = Sheet2Cells(i)
                        .Parameters("@TotalProfit").Value = labourTotal - Sheet2Cells(i)
                        .Parameters("@Description").Value = Sheet2Rows(i)
                        ' The expense date is today, not the inventory date chosen on the form.
                        .Parameters("@ExpDate").Value = Date.Today
                        .Parameters("@Stock").Value = Stock.Text
                        .Parameters("@Yearx").Value = Year.Text
                        .Parameters("@Make").Value = Make.Text
                        .Parameters("@Model").Value = Model.Text

                    End With
                    command1.ExecuteNonQuery()

                Catch ex As Exception
                    MsgBox("Error" & ex.Message)
                End Try
            Next
            cnn1.Close()


            Dim command2 As OleDbCommand = New OleDbCommand
            Try
                With command2
                    .Connection = cnn1
                    ' One Sales row per vehicle, keyed by the same car ID, holds the cost and a
                    ' SoldPrice taken from the pricing fields at save time.
                    .CommandText = "INSERT INTO Sales (ID, Yearx, Make, Model, Stock, Cost, SoldPrice) VALUES (@ID, @Yearx, @Make, @Model, @Stock, @Cost, @SoldPrice)"
                    .Parameters.Add("@ID", OleDbType.LongVarWChar)
                    .Parameters.Add("@Yearx", OleDbType.LongVarWChar)
                    .Parameters.Add("@Make", OleDbType.LongVarWChar)
                    .Parameters.Add("@Model", OleDbType.LongVarWChar)
                    .Parameters.Add("@Stock", OleDbType.LongVarWChar)
                    .Parameters.Add("@Cost", OleDbType.Currency)
                    .Parameters.Add("@SoldPrice", OleDbType.Currency)
                    .Parameters("@ID").Value = currCarID
                    .Parameters("@Yearx").Value = Year.Text
                    .Parameters("@Make").Value = Make.Text
                    .Parameters("@Model").Value = Model.Text
                    .Parameters("@Stock").Value = Stock.Text
                    .Parameters("@Cost").Value = Cost.Text
                    'checks if the special price is zero, if so enters the normal price as sold price
                    If CInt(Special.Text) = 0 Then
                        ' CInt rounds the text to a whole number before the test, so "0.00" counts
                        ' as zero, as does any special of 0.5 or less.
                        .Parameters("@SoldPrice").Value = Selling.Text
                    Else
                        .Parameters("@SoldPrice").Value = Special.Text
                    End If
                End With

            Catch
                MsgBox("Error")
            End Try

            ' Runs even if building the command failed above. A failure here shows its own message
            ' but does not stop the garage and image dialogs.
            Try
                cnn1.Open()
                command2.ExecuteNonQuery()

            Catch
                MsgBox("Error Saving To Sales Database", MsgBoxStyle.Exclamation, "Error")
            Finally
                cnn1.Close()
            End Try
            ' Only used vehicles get the garage dialog. It receives the shared connection, the new
            ' car ID, the inventory date and copies of the identifying fields, and ShowDialog
            ' blocks until it closes, so the image dialog always opens after it.
            If RadioButtonUsed.Checked Then
                Dim garageForm As GarageAdd = New GarageAdd
                garageForm.cnn1 = cnn1
                garageForm.currCarID = currCarID
                garageForm.Stock.Text = Stock.Text
                garageForm.Odometer.Text = Mileage.Text
                garageForm.Make.Text = Make.Text
                garageForm.Model.Text = Model.Text
                garageForm.Year.Text = Year.Text
                garageForm.VIN.Text = VIN.Text
                garageForm.Colour.Text = Colour.Text
                garageForm.InvDate = addRecDate

                garageForm.ShowDialog()
            End If
            ' The image dialog opens for every vehicle whose Cars insert succeeded and receives
            ' the car ID, the VIN and the image directory.
            Dim newImageForm As New Form3
            newImageForm.currCarId = currCarID
            newImageForm.cnn1 = cnn1
            newImageForm.carVIN = VIN.Text
            newImageForm.imageDirectory = imageDirectory
            newImageForm.ShowDialog()

            ' The reset writes back exactly the placeholder texts the checks above reject
            ' ("Select....", "Month", "Day", "Year"), so the next vehicle cannot reuse these
            ' choices by accident. Numeric boxes get zero values that pass their checks.
            VIN.ResetText()
            Stock.ResetText()
            Colour.ResetText()

            Make.Text = "Select...."
            Model.ResetText()
            Year.ResetText()
            RadioButtonNew.Checked = True
            Transmission.Text = "Select...."
            DriveTrain.Text = "Select...."
            Cylinders.Text = "Select...."
            VehicleType.Text = "Select...."
            BodyStyle.Text = "Select...."
            NumDoors.Text = "Select...."
            Mileage.Text = "0"
            RadioButtonKm.Checked = True
            Engine.Text = "0.0"
            Year.ResetText()
            Month.Text = "Month"

            Day.Text = "Day"

            Yr.Text = "Year"

            Cost.Text = "0.00"

            Selling.Text = "0.00"
            Special.Text = "0.00"
            Description.ResetText()
            Comments.ResetText()
            Feature1.ResetText()
            Feature2.ResetText()
            Feature3.ResetText()

            FinanceBox.CheckState = CheckState.Unchecked
            FinancePayment.Text = "0.00"
            FinanceRate.Text = "0.0"
            FinanceTerm.Text = "Select...."
            FinanceFor.Text = "Select...."
            FinanceDown.Text = "0.00"
            LeaseBox.CheckState = CheckState.Unchecked
            LeasePayment.Text = "0.00"
            LeaseRate.Text = "0.0"
            LeaseTerm.Text = "Select...."
            LeaseFor.Text = "Select...."
            LeaseDown.Text = "0.00"

            PaymentTerms.ResetText()
            PreownedPayment.Text = "0.00"
            PreownedTerm.Text = "Select...."
            PreownedRate.Text = "0.0"

            GasCity.Text = "0.0"
            GasHwy.Text = "0.0"
            Demo.CheckState = CheckState.Unchecked
            HidePrice.CheckState = CheckState.Unchecked
            HideVehicle.CheckState = CheckState.Unchecked
            Me.AutoDelete.CheckState = CheckState.Unchecked
            Dim ik As Integer
            ' Clears every feature item by index, however many items the list holds.
            For ik = 0 To Features.Items.Count - 1
                Features.SetItemCheckState(ik, CheckState.Unchecked)
            Next
            LeaseResidual.Text = "0.00"
            LeaseExpired.ResetText()

        Else
            ' Nothing is saved and the entries stay on screen, so the user can fix the listed
            ' fields and press Add Record again.
            MsgBox(d, MsgBoxStyle.Exclamation, "Input Errors")
        End If

    End Sub

End Class
