' Copies the current "Cars" row of das1 onto the Update form's controls and then refreshes the
' record counter and button states. updateFeaturesList reads the row at the binding position. It
' ticks the Features list from 67 boolean columns and fills the sold, delivered and inventory date
' pickers, the new/used choice and the km/miles choice. Along the way it sets the shared fields
' SoldFlag, DelFlag, SoldDate, DelDate, InvDate and NewUsed. It then calls updateRecordStatus,
' which reads Sold.Checked, so the sold state must already be set. Last, it turns the Month/Day/Yr
' controls into an age in days shown in Days.
Imports VB = Microsoft.VisualBasic

Imports System.Data.OleDb

Partial Public Class Update : Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Declared as a Function with no type and no Return, so it yields Nothing and is called only
    ''' for its effect on the controls and shared fields.
    ''' </summary>
    Private Function updateFeaturesList()
        ' With no rows, only the feature ticks are cleared. The sold, delivered and inventory
        ' controls keep whatever they last showed, and the day count further down is still worked
        ' out from them.
        If BindingContext(das1, "Cars").Count = 0 Then
            Dim i As Integer
            ' Walks every item in the list, so this covers however many features the list holds,
            ' not just the 67 mapped below.
            For i = 0 To Features.Items.Count - 1
                Features.SetItemCheckState(i, CheckState.Unchecked)
            Next
        Else

            Dim rPos As Integer
            ' The binding position is used directly as the index into the table's Rows. The two
            ' only point at the same vehicle while the bound list shows rows in table order.
            rPos = BindingContext(das1, "Cars").Position

            Dim row As DataRow
            row = das1.Tables("Cars").Rows(rPos)

            ' Each column is tied by hand to a fixed item index, from ABS at 0 up to UpgradedSound
            ' at 66. Reordering or inserting items in Features shifts every later mapping. CBool
            ' throws on a DBNull column, so each of these columns must hold a value.
            If CBool(row.Item("ABS")) = True Then
                Features.SetItemCheckState(0, CheckState.Checked)
            Else
                Features.SetItemCheckState(0, CheckState.Unchecked)
            End If
            If CBool(row.Item("AdjustablePedals")) = True Then
                Features.SetItemCheckState(1, CheckState.Checked)
            Else
                Features.SetItemCheckState(1, CheckState.Unchecked)
            End If
            If CBool(row.Item("AdjustableSeatBelts")) = True Then
                Features.SetItemCheckState(2, CheckState.Checked)
            Else
                Features.SetItemCheckState(2, CheckState.Unchecked)
            End If
            If CBool(row.Item("AC")) = True Then
                Features.SetItemCheckState(3, CheckState.Checked)
            Else
                Features.SetItemCheckState(3, CheckState.Unchecked)
            End If
            If CBool(row.Item("Alarm")) = True Then
                Features.SetItemCheckState(4, CheckState.Checked)
            Else
                Features.SetItemCheckState(4, CheckState.Unchecked)
            End If
            If CBool(row.Item("AlloyWheel")) = True Then
                Features.SetItemCheckState(5, CheckState.Checked)
            Else
                Features.SetItemCheckState(5, CheckState.Unchecked)
            End If
            If CBool(row.Item("BatterySaver")) = True Then
                Features.SetItemCheckState(6, CheckState.Checked)
            Else
                Features.SetItemCheckState(6, CheckState.Unchecked)
            End If
            If CBool(row.Item("BedLiner")) = True Then
                Features.SetItemCheckState(7, CheckState.Checked)
            Else
                Features.SetItemCheckState(7, CheckState.Unchecked)
            End If
            If CBool(row.Item("BenchSeat")) = True Then
                Features.SetItemCheckState(8, CheckState.Checked)
            Else
                Features.SetItemCheckState(8, CheckState.Unchecked)
            End If
            If CBool(row.Item("BrakePark")) = True Then
                Features.SetItemCheckState(9, CheckState.Checked)
            Else
                Features.SetItemCheckState(9, CheckState.Unchecked)
            End If
            If CBool(row.Item("BucketSeat")) = True Then
                Features.SetItemCheckState(10, CheckState.Checked)
            Else
                Features.SetItemCheckState(10, CheckState.Unchecked)
            End If
            If CBool(row.Item("BugDeflector")) = True Then
                Features.SetItemCheckState(11, CheckState.Checked)
            Else
                Features.SetItemCheckState(11, CheckState.Unchecked)
            End If

            ' Same column-to-index pattern continues. Blank lines between blocks carry no meaning;
            ' the indexes stay consecutive.
            If CBool(row.Item("CargoNet")) = True Then
                Features.SetItemCheckState(12, CheckState.Checked)
            Else
                Features.SetItemCheckState(12, CheckState.Unchecked)
            End If
            If CBool(row.Item("Cassette")) = True Then
                Features.SetItemCheckState(13, CheckState.Checked)
            Else
                Features.SetItemCheckState(13, CheckState.Unchecked)
            End If
            If CBool(row.Item("CDChanger")) = True Then
                Features.SetItemCheckState(14, CheckState.Checked)
            Else
                Features.SetItemCheckState(14, CheckState.Unchecked)
            End If

            If CBool(row.Item("CDPlayer")) = True Then
                Features.SetItemCheckState(15, CheckState.Checked)
            Else
                Features.SetItemCheckState(15, CheckState.Unchecked)
            End If

            If CBool(row.Item("ChildSeatAnchor")) = True Then
                Features.SetItemCheckState(16, CheckState.Checked)
            Else
                Features.SetItemCheckState(16, CheckState.Unchecked)
            End If

            If CBool(row.Item("ChromeWheel")) = True Then
                Features.SetItemCheckState(17, CheckState.Checked)
            Else
                Features.SetItemCheckState(17, CheckState.Unchecked)
            End If

            If CBool(row.Item("Clock")) = True Then
                Features.SetItemCheckState(18, CheckState.Checked)
            Else
                Features.SetItemCheckState(18, CheckState.Unchecked)
            End If

            If CBool(row.Item("ClutchStarter")) = True Then
                Features.SetItemCheckState(19, CheckState.Checked)
            Else
                Features.SetItemCheckState(19, CheckState.Unchecked)
            End If

            If CBool(row.Item("CoatHooks")) = True Then
                Features.SetItemCheckState(20, CheckState.Checked)
            Else
                Features.SetItemCheckState(20, CheckState.Unchecked)
            End If

            If CBool(row.Item("Cruise")) = True Then
                Features.SetItemCheckState(21, CheckState.Checked)
            Else
                Features.SetItemCheckState(21, CheckState.Unchecked)
            End If

            ' Driver and dual air bag are separate columns and separate items (22 and 23). Both
            ' can be ticked at once if the row says so.
            If CBool(row.Item("DriverAirBag")) = True Then
                Features.SetItemCheckState(22, CheckState.Checked)
            Else
                Features.SetItemCheckState(22, CheckState.Unchecked)
            End If
            If CBool(row.Item("DualAirBag")) = True Then
                Features.SetItemCheckState(23, CheckState.Checked)
            Else
                Features.SetItemCheckState(23, CheckState.Unchecked)
            End If

            If CBool(row.Item("Dvd")) = True Then
                Features.SetItemCheckState(24, CheckState.Checked)
            Else
                Features.SetItemCheckState(24, CheckState.Unchecked)
            End If

            If CBool(row.Item("ExtraCab")) = True Then
                Features.SetItemCheckState(25, CheckState.Checked)
            Else
                Features.SetItemCheckState(25, CheckState.Unchecked)
            End If
            If CBool(row.Item("FogLights")) = True Then
                Features.SetItemCheckState(26, CheckState.Checked)
            Else
                Features.SetItemCheckState(26, CheckState.Unchecked)
            End If

            If CBool(row.Item("HeatedSeat")) = True Then
                Features.SetItemCheckState(27, CheckState.Checked)
            Else
                Features.SetItemCheckState(27, CheckState.Unchecked)
            End If

            If CBool(row.Item("InfSpeakers")) = True Then
                Features.SetItemCheckState(28, CheckState.Checked)
            Else
                Features.SetItemCheckState(28, CheckState.Unchecked)
            End If

            If CBool(row.Item("InterWipers")) = True Then
                Features.SetItemCheckState(29, CheckState.Checked)
            Else
                Features.SetItemCheckState(29, CheckState.Unchecked)
            End If
            If CBool(row.Item("Leather")) = True Then
                Features.SetItemCheckState(30, CheckState.Checked)
            Else
                Features.SetItemCheckState(30, CheckState.Unchecked)
            End If

            If CBool(row.Item("LeatherSteering")) = True Then
                Features.SetItemCheckState(31, CheckState.Checked)
            Else
                Features.SetItemCheckState(31, CheckState.Unchecked)
            End If

            If CBool(row.Item("LuxuryGroup")) = True Then
                Features.SetItemCheckState(32, CheckState.Checked)
            Else
                Features.SetItemCheckState(32, CheckState.Unchecked)
            End If
            If CBool(row.Item("MemorySys")) = True Then
                Features.SetItemCheckState(33, CheckState.Checked)
            Else
                Features.SetItemCheckState(33, CheckState.Unchecked)
            End If

            If CBool(row.Item("MoonRoof")) = True Then
                Features.SetItemCheckState(34, CheckState.Checked)
            Else
                Features.SetItemCheckState(34, CheckState.Unchecked)
            End If
            If CBool(row.Item("Navigation")) = True Then
                Features.SetItemCheckState(35, CheckState.Checked)
            Else
                Features.SetItemCheckState(35, CheckState.Unchecked)
            End If

            If CBool(row.Item("OverheadConsole")) = True Then
                Features.SetItemCheckState(36, CheckState.Checked)
            Else
                Features.SetItemCheckState(36, CheckState.Unchecked)
            End If


            ' The Pwr group runs from index 37 to 46 in the order the columns are tested here.
            If CBool(row.Item("PwrBrakes")) = True Then
                Features.SetItemCheckState(37, CheckState.Checked)
            Else
                Features.SetItemCheckState(37, CheckState.Unchecked)
            End If
            If CBool(row.Item("PwrDriveDoor")) = True Then
                Features.SetItemCheckState(38, CheckState.Checked)
            Else
                Features.SetItemCheckState(38, CheckState.Unchecked)
            End If

            If CBool(row.Item("PwrDriverSeat")) = True Then
                Features.SetItemCheckState(39, CheckState.Checked)
            Else
                Features.SetItemCheckState(39, CheckState.Unchecked)
            End If

            If CBool(row.Item("PwrLiftgate")) = True Then
                Features.SetItemCheckState(40, CheckState.Checked)
            Else
                Features.SetItemCheckState(40, CheckState.Unchecked)
            End If

            If CBool(row.Item("PwrLocks")) = True Then
                Features.SetItemCheckState(41, CheckState.Checked)
            Else
                Features.SetItemCheckState(41, CheckState.Unchecked)
            End If

            If CBool(row.Item("PwrMirrors")) = True Then
                Features.SetItemCheckState(42, CheckState.Checked)
            Else
                Features.SetItemCheckState(42, CheckState.Unchecked)
            End If
            If CBool(row.Item("PwrPassDoor")) = True Then
                Features.SetItemCheckState(43, CheckState.Checked)
            Else
                Features.SetItemCheckState(43, CheckState.Unchecked)
            End If

            If CBool(row.Item("PwrPassSeat")) = True Then
                Features.SetItemCheckState(44, CheckState.Checked)
            Else
                Features.SetItemCheckState(44, CheckState.Unchecked)
            End If

            If CBool(row.Item("PwrSteering")) = True Then
                Features.SetItemCheckState(45, CheckState.Checked)
            Else
                Features.SetItemCheckState(45, CheckState.Unchecked)
            End If
            If CBool(row.Item("PwrWindow")) = True Then
                Features.SetItemCheckState(46, CheckState.Checked)
            Else
                Features.SetItemCheckState(46, CheckState.Unchecked)
            End If

            If CBool(row.Item("RearAC")) = True Then
                Features.SetItemCheckState(47, CheckState.Checked)
            Else
                Features.SetItemCheckState(47, CheckState.Unchecked)
            End If
            If CBool(row.Item("RearWiper")) = True Then
                Features.SetItemCheckState(48, CheckState.Checked)
            Else
                Features.SetItemCheckState(48, CheckState.Unchecked)
            End If

            If CBool(row.Item("RemoteKeyless")) = True Then
                Features.SetItemCheckState(49, CheckState.Checked)
            Else
                Features.SetItemCheckState(49, CheckState.Unchecked)
            End If
            If CBool(row.Item("RemoteStarter")) = True Then
                Features.SetItemCheckState(50, CheckState.Checked)
            Else
                Features.SetItemCheckState(50, CheckState.Unchecked)
            End If

            ' The rim sizes take four consecutive items, 51 to 54. Each is set on its own, so the
            ' row decides whether none, one or several are ticked.
            If CBool(row.Item("14Rims")) = True Then
                Features.SetItemCheckState(51, CheckState.Checked)
            Else
                Features.SetItemCheckState(51, CheckState.Unchecked)
            End If
            If CBool(row.Item("15Rims")) = True Then
                Features.SetItemCheckState(52, CheckState.Checked)
            Else
                Features.SetItemCheckState(52, CheckState.Unchecked)
            End If
            If CBool(row.Item("16Rims")) = True Then
                Features.SetItemCheckState(53, CheckState.Checked)
            Else
                Features.SetItemCheckState(53, CheckState.Unchecked)
            End If
            If CBool(row.Item("17Rims")) = True Then
                Features.SetItemCheckState(54, CheckState.Checked)
            Else
                Features.SetItemCheckState(54, CheckState.Unchecked)
            End If

            If CBool(row.Item("RoofRack")) = True Then
                Features.SetItemCheckState(55, CheckState.Checked)
            Else
                Features.SetItemCheckState(55, CheckState.Unchecked)
            End If

            If CBool(row.Item("RunningBoards")) = True Then
                Features.SetItemCheckState(56, CheckState.Checked)
            Else
                Features.SetItemCheckState(56, CheckState.Unchecked)
            End If


            If CBool(row.Item("SentryKey")) = True Then
                Features.SetItemCheckState(57, CheckState.Checked)
            Else
                Features.SetItemCheckState(57, CheckState.Unchecked)
            End If


            If CBool(row.Item("SideAirBags")) = True Then
                Features.SetItemCheckState(58, CheckState.Checked)
            Else
                Features.SetItemCheckState(58, CheckState.Unchecked)
            End If


            If CBool(row.Item("Spoiler")) = True Then
                Features.SetItemCheckState(59, CheckState.Checked)
            Else
                Features.SetItemCheckState(59, CheckState.Unchecked)
            End If

            If CBool(row.Item("SunRoof")) = True Then
                Features.SetItemCheckState(60, CheckState.Checked)
            Else
                Features.SetItemCheckState(60, CheckState.Unchecked)
            End If

            If CBool(row.Item("TheftDet")) = True Then
                Features.SetItemCheckState(61, CheckState.Checked)
            Else
                Features.SetItemCheckState(61, CheckState.Unchecked)
            End If

            If CBool(row.Item("TiltSteering")) = True Then
                Features.SetItemCheckState(62, CheckState.Checked)
            Else
                Features.SetItemCheckState(62, CheckState.Unchecked)
            End If

            If CBool(row.Item("TintedWindows")) = True Then
                Features.SetItemCheckState(63, CheckState.Checked)
            Else
                Features.SetItemCheckState(63, CheckState.Unchecked)
            End If

            If CBool(row.Item("TowPackage")) = True Then
                Features.SetItemCheckState(64, CheckState.Checked)
            Else
                Features.SetItemCheckState(64, CheckState.Unchecked)
            End If


            If CBool(row.Item("TractionControl")) = True Then
                Features.SetItemCheckState(65, CheckState.Checked)
            Else
                Features.SetItemCheckState(65, CheckState.Unchecked)
            End If
            If CBool(row.Item("UpgradedSound")) = True Then
                Features.SetItemCheckState(66, CheckState.Checked)
            Else
                Features.SetItemCheckState(66, CheckState.Unchecked)
            End If

            ' A sold row keeps SoldFlag and the checkbox in step with the data and loads SoldDate.
            ' CDate throws if SoldDate is empty while Sold is true.
            If CBool(row.Item("Sold")) = True Then
                SoldFlag = True
                Sold.Checked = True
                SoldDate = CDate(row.Item("SoldDate"))

                ' The month list is zero-based, so month 3 selects index 2. Day and year are set
                ' through Text, so they show the numbers even when they are not among the list
                ' items.
                MonthSold.SelectedIndex = SoldDate.Month - 1
                DaySold.Text = SoldDate.Day
                YearSold.Text = SoldDate.Year
                ' A sold vehicle cannot be wholesaled, and only a sold vehicle can be marked
                ' delivered. updateRecordStatus later leaves ButtonWholesale alone when Sold is
                ' ticked, so this False stays in force.
                ButtonWholesale.Enabled = False
                Delivered.Enabled = True
            Else
                ' SoldBy and SoldTo are cleared only on this branch; for a sold row they are left
                ' as they are.
                SoldFlag = False
                Sold.Checked = False
                ' SelectedIndex -1 blanks the three sold-date pickers rather than showing a
                ' default date.
                MonthSold.SelectedIndex = -1
                DaySold.SelectedIndex = -1
                YearSold.SelectedIndex = -1
                SoldBy.Text = ""
                SoldTo.Text = ""
                ButtonWholesale.Enabled = True
                Delivered.Enabled = False
            End If

            ' Delivered is checked independently of Sold. A row marked delivered but not sold
            ' still fills these pickers, though the Delivered box stays disabled from the branch
            ' above.
            If CBool(row.Item("Delivered")) = True Then
                DelFlag = True
                Delivered.Checked = True
                ' CDate throws if DelDate is empty while Delivered is true.
                DelDate = CDate(row.Item("DelDate"))

                MonthDel.SelectedIndex = DelDate.Month - 1
                DayDel.Text = DelDate.Day
                YearDel.Text = DelDate.Year
            Else
                DelFlag = False
                Delivered.Checked = False
                MonthDel.SelectedIndex = -1
                DayDel.SelectedIndex = -1
                YearDel.SelectedIndex = -1
            End If
            ' The inventory date is always loaded. Its pickers are what the day count below reads
            ' back, so an empty InvDate throws here before that count runs.
            InvDate = CDate(row.Item("InvDate"))
            Month.SelectedIndex = InvDate.Month - 1
            Day.Text = InvDate.Day
            Yr.Text = InvDate.Year

            ' Only a value equal to "New" selects New; every other value, including "new" or
            ' "Used", selects Used and stores "Used" in NewUsed.
            If row.Item("NewUsed") = "New" Then
                RadioButtonNew.Checked = True
                NewUsed = "New"
            Else
                RadioButtonUsed.Checked = True
                NewUsed = "Used"
            End If

            ' Km true means distances are in kilometres; false selects miles. There is no third
            ' state.
            If CBool(row.Item("Km")) = True Then
                RadioButtonKm.Checked = True
            Else
                RadioButtonMiles.Checked = True
            End If

            row = Nothing
        End If

        ' Runs after Sold.Checked was set above, so the wholesale button it enables matches the
        ' vehicle now shown.
        updateRecordStatus()


        Dim m As Integer
        Dim d As Integer
        Dim y As Integer

        Dim TempInventoriedDate As Date

        Try

            ' SelectedIndex is zero-based, hence the +1. With no month selected the index is -1, m
            ' becomes 0 and the Date constructor throws.
            m = Month.SelectedIndex + 1 'VB month ofset
            ' CInt throws on blank or non-numeric text. That can happen on an empty table, where
            ' the pickers were never filled.
            y = CInt(Yr.Text)
            d = CInt(Day.Text)


            ' An impossible day, such as 31 with month 4, throws here. It lands in the Catch
            ' below, so Days keeps its previous text.
            TempInventoriedDate = New Date(y, m, d)


            ' Counts whole days from midnight of the inventory date up to the current moment. At
            ' noon ten days after inventory this gives 10, and a date in the future gives a
            ' negative count.
            numDays = DateDiff(DateInterval.Day, TempInventoriedDate, Date.Now)

            Days.Text = numDays.ToString

        Catch ex As Exception
            ' Any failure in the date parsing or arithmetic is only shown to the user; the method
            ' then returns normally.
            MsgBox(ex.Message)

        End Try
    End Function

    ''' <summary>
    ''' Sets the "Vehicle n of m" label and enables buttons in two passes. The first pass goes by
    ''' whether any record exists; the second applies accesstype on top, so its lower rights always
    ''' win over the first pass.
    ''' </summary>
    Private Function updateRecordStatus()
        ' 1.ToString binds first and yields "1". Position plus that string is then added as a
        ' number, so position 0 shows "Vehicle 1 of 5". With no rows, Position is -1 and the label
        ' reads "Vehicle 0 of 0".
        RecordStatus.Text = "Vehicle " & CStr(BindingContext(das1, "Cars").Position + 1.ToString) & " of " & CStr(BindingContext(das1, "Cars").Count)
        ' With no vehicle there is nothing to delete, update, photograph, wholesale, bill or
        ' account for, so all of those are turned off.
        If BindingContext(das1, "Cars").Count = 0 Then
            ButtonDelete.Enabled = False
            ButtonUpdate.Enabled = False
            ButtonAddPic.Enabled = False
            ButtonViewPic.Enabled = False
            ButtonWholesale.Enabled = False
            buttonBillOfSale.Enabled = False
            Accounting.Enabled = False

        Else
            ButtonDelete.Enabled = True
            ButtonUpdate.Enabled = True
            ButtonAddPic.Enabled = True
            ButtonViewPic.Enabled = True
            Accounting.Enabled = True
            ' Wholesale is only switched on for an unsold vehicle. For a sold one it keeps the
            ' state updateFeaturesList gave it, which is disabled.
            If Sold.Checked = False Then
                ButtonWholesale.Enabled = True
            End If
            buttonBillOfSale.Enabled = True
        End If

        ' accesstype 2 turns off every editing action, leaving only ButtonViewPic as the count set
        ' it. accesstype 1 loses just Delete, and any other value keeps the count-based states.
        If accesstype = 2 Then
            ButtonDelete.Enabled = False
            ButtonUpdate.Enabled = False
            ButtonAddPic.Enabled = False
            Accounting.Enabled = False
            ButtonWholesale.Enabled = False
            buttonBillOfSale.Enabled = False

        ElseIf accesstype = 1 Then
            ButtonDelete.Enabled = False
        End If

    End Function

End Class
