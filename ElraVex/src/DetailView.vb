' Shows one vehicle at a time from the Cars rows whose Delivered value matches False, read through
' the OleDb connection in cnn1. Load fills das1, binds the text boxes to its Cars columns and
' walks the shared binding position to the car whose ID is in carIDPassed. After every change of
' position, updateFeaturesList redraws the feature checklist, the status labels, the record
' counter, the prices and the photo. Photos are JPEG files named after the VIN and a number from 1
' to 10 in imagedirectory, with no_image.gif as the fallback. Hovering over a real photo shows it
' at full size until the mouse leaves.
Imports System.IO
Imports System.Data.Odbc
Imports System.Data.OleDb

Partial Public Class DetailView

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#Region " Module Level Variable "
    ''' <summary>
    ''' The adapter's select command runs on this connection. Fill opens it if it is closed and
    ''' closes it again afterwards, so the form does not have to manage it.
    ''' </summary>
    Friend cnn1 As New OleDb.OleDbConnection
    Friend path As String
    Friend imagedirectory As String
    ''' <summary>
    ''' ID of the car to show first. It must be set before the form loads, because Load reads it
    ''' once to choose the starting row.
    ''' </summary>
    Friend carIDPassed As Integer
    Dim currCarID As Integer
    Dim dap1 As New OleDbDataAdapter
    Dim das1 As New DataSet
    Dim temp As String
    Dim numDays As Integer
    Dim aMonth As Integer
    Dim aYear As Integer
    Dim aDay As Integer
    Dim InvDate As Date
    Dim SoldDate As Date
    Dim DelDate As Date
    ''' <summary>
    ''' True only while a real vehicle photo is shown, not the placeholder or an empty box. The
    ''' hover and leave handlers act only when it is True.
    ''' </summary>
    Dim IsImage As Boolean = False
    ''' <summary>
    ''' Number of the photo being shown, in the file name VIN_n.jpg. The image buttons keep it
    ''' between 1 and 10, and each record refresh resets it to 1.
    ''' </summary>
    Dim imageNumber As Integer = 1
#End Region

    ''' <summary>
    ''' The order matters: the table must be filled before the controls are bound to it, and they
    ''' must be bound before displayCurrentRecord reads CarID.Text to find the requested car. The
    ''' refresh comes last, so it reads the row that was found.
    ''' </summary>
    Private Sub DetailView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' set select command
            dap1.SelectCommand = New OleDbCommand("SELECT * FROM Cars WHERE Delivered LIKE ?", cnn1)
            ' OleDb fills "?" placeholders by their position, not by name, so the order in which
            ' parameters are added is what counts.
            dap1.SelectCommand.Parameters.Add("@Delivered", OleDbType.Boolean)

            ' set parameter
            dap1.SelectCommand.Parameters("@Delivered").Value = False

            ' fill dataset
            das1.Clear()
            ' Clearing first means a repeated fill replaces the rows instead of adding them again.
            dap1.Fill(das1, "Cars")

            ' add primary key to Cars table
            Dim pk(0) As DataColumn
            pk(0) = das1.Tables(0).Columns("ID")
            ' Setting the key fails with an error if two rows share an ID, so each car ID must be
            ' unique in the filled rows.
            das1.Tables(0).PrimaryKey = pk


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' Every binding uses das1 with the "Cars." prefix, so they all share one position in
        ' BindingContext(das1, "Cars"). Moving that position changes all these controls together.
        CarID.DataBindings.Add("Text", das1, "Cars.ID")
        VIN.DataBindings.Add("Text", das1, "Cars.VinNumber")
        Stock.DataBindings.Add("Text", das1, "Cars.StockNumber")
        Colour.DataBindings.Add("Text", das1, "Cars.Colour")
        Model.DataBindings.Add("Text", das1, "Cars.Model")
        TrimLevel.DataBindings.Add("Text", das1, "Cars.TrimLevel")
        Year.DataBindings.Add("Text", das1, "Cars.aYear")
        GasDieselHybrid.DataBindings.Add("Text", das1, "Cars.GasDieselHybrid")
        Mileage.DataBindings.Add("Text", das1, "Cars.Mileage")
        Engine.DataBindings.Add("Text", das1, "Cars.Engine")
        GasCity.DataBindings.Add("Text", das1, "Cars.CityMileage")
        GasHwy.DataBindings.Add("Text", das1, "Cars.HwyMileage")
        Selling.DataBindings.Add("Text", das1, "Cars.Price")
        Special.DataBindings.Add("Text", das1, "Cars.Special")
        Description.DataBindings.Add("Text", das1, "Cars.Description")
        Comments.DataBindings.Add("Text", das1, "Cars.Comments")
        Feature1.DataBindings.Add("Text", das1, "Cars.Feature1")
        Feature2.DataBindings.Add("Text", das1, "Cars.Feature2")
        Feature3.DataBindings.Add("Text", das1, "Cars.Feature3")
        PaymentTerms.DataBindings.Add("Text", das1, "Cars.Terms")
        Make.DataBindings.Add("Text", das1, "Cars.Make")

        Transmission.DataBindings.Add("Text", das1, "Cars.Transmission")
        DriveTrain.DataBindings.Add("Text", das1, "Cars.DriveTrain")
        Cylinders.DataBindings.Add("Text", das1, "Cars.Cylinders")
        VehicleType.DataBindings.Add("Text", das1, "Cars.VehicleType")
        BodyStyle.DataBindings.Add("Text", das1, "Cars.BodyStyle")
        NumDoors.DataBindings.Add("Text", das1, "Cars.NumDoors")
        ' This only moves the position. The checklist, labels, counter and photo are refreshed by
        ' the next call.
        displayCurrentRecord(carIDPassed)

        Call updateFeaturesList()

    End Sub

    ''' <summary>
    ''' Linear search: the position starts at 0 and moves forward one row at a time, comparing the
    ''' bound CarID text each time. For rows with IDs 5, 8 and 12 and a target of 8, row 0 fails,
    ''' the position moves to 1, and the match stops the loop there. With no match, the position
    ''' cannot go past the last row, so the loop ends there when i reaches Count. An empty table
    ''' leaves CarID blank, CInt fails, and the error is shown.
    ''' </summary>
    Private Function displayCurrentRecord(ByVal recordIndex As Integer)

        Try
            ' turn on Find
            Dim findFlag As Boolean = True
            ' temporary integer to stop when the value is not found
            Dim i As Integer = 0
            ' start from the first record
            BindingContext(das1, "Cars").Position = 0
            Do
                ' use the loop to find the record
                If CInt(CarID.Text) = recordIndex Or i >= BindingContext(das1, "Cars").Count Then
                    ' turn off Find
                    findFlag = False
                End If
                ' The position moves only while the search is still running, so a match stays
                ' selected.
                If findFlag = True Then
                    ' move to the next record
                    BindingContext(das1, "Cars").Position = BindingContext(das1, "Cars").Position + 1
                End If
                ' increment i by 1
                i += 1
            Loop While findFlag = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Besides the checklist, this refreshes everything on the form that does not come from a
    ''' simple binding: the checklist, labels, title, counter, photo and prices. Every navigation
    ''' path calls it after moving the position.
    ''' </summary>
    Private Function updateFeaturesList()
        Dim currentIndex As Integer
        If BindingContext(das1, "Cars").Count <> 0 Then
            ' The binding position is used directly as an index into the Cars rows. This works
            ' while the bound list keeps the table's own row order.
            currentIndex = BindingContext(das1, "Cars").Position

            ' Each Boolean column sets a fixed item index in Features, so the items in the list
            ' must stay in this same order. A DBNull in any of these columns cannot convert to
            ' Boolean and raises an error.
            With das1.Tables("Cars").Rows(currentIndex)
                ' using with...end keywords to evaluate the recordset once, but execute it many times
                ' the syntax is "expression.variable = value.variable"
                If .Item("ABS") Then Features.SetItemCheckState(0, CheckState.Checked) Else Features.SetItemCheckState(0, CheckState.Unchecked)
                If .Item("AdjustablePedals") Then Features.SetItemCheckState(1, CheckState.Checked) Else Features.SetItemCheckState(1, CheckState.Unchecked)
                If .Item("AdjustableSeatBelts") Then Features.SetItemCheckState(2, CheckState.Checked) Else Features.SetItemCheckState(2, CheckState.Unchecked)
                If .Item("AC") Then Features.SetItemCheckState(3, CheckState.Checked) Else Features.SetItemCheckState(3, CheckState.Unchecked)
                If .Item("Alarm") Then Features.SetItemCheckState(4, CheckState.Checked) Else Features.SetItemCheckState(4, CheckState.Unchecked)
                If .Item("AlloyWheel") Then Features.SetItemCheckState(5, CheckState.Checked) Else Features.SetItemCheckState(5, CheckState.Unchecked)
                If .Item("BatterySaver") Then Features.SetItemCheckState(6, CheckState.Checked) Else Features.SetItemCheckState(6, CheckState.Unchecked)
                If .Item("BedLiner") Then Features.SetItemCheckState(7, CheckState.Checked) Else Features.SetItemCheckState(7, CheckState.Unchecked)
                If .Item("BenchSeat") Then Features.SetItemCheckState(8, CheckState.Checked) Else Features.SetItemCheckState(8, CheckState.Unchecked)
                If .Item("BrakePark") Then Features.SetItemCheckState(9, CheckState.Checked) Else Features.SetItemCheckState(9, CheckState.Unchecked)
                If .Item("BucketSeat") Then Features.SetItemCheckState(10, CheckState.Checked) Else Features.SetItemCheckState(10, CheckState.Unchecked)
                If .Item("BugDeflector") Then Features.SetItemCheckState(11, CheckState.Checked) Else Features.SetItemCheckState(11, CheckState.Unchecked)
                If .Item("CargoNet") Then Features.SetItemCheckState(12, CheckState.Checked) Else Features.SetItemCheckState(12, CheckState.Unchecked)
                If .Item("Cassette") Then Features.SetItemCheckState(13, CheckState.Checked) Else Features.SetItemCheckState(13, CheckState.Unchecked)
                If .Item("CDChanger") Then Features.SetItemCheckState(14, CheckState.Checked) Else Features.SetItemCheckState(14, CheckState.Unchecked)
                If .Item("CDPlayer") Then Features.SetItemCheckState(15, CheckState.Checked) Else Features.SetItemCheckState(15, CheckState.Unchecked)
                If .Item("ChildSeatAnchor") Then Features.SetItemCheckState(16, CheckState.Checked) Else Features.SetItemCheckState(16, CheckState.Unchecked)
                If .Item("ChromeWheel") Then Features.SetItemCheckState(17, CheckState.Checked) Else Features.SetItemCheckState(17, CheckState.Unchecked)
                If .Item("Clock") Then Features.SetItemCheckState(18, CheckState.Checked) Else Features.SetItemCheckState(18, CheckState.Unchecked)
                If .Item("ClutchStarter") Then Features.SetItemCheckState(19, CheckState.Checked) Else Features.SetItemCheckState(19, CheckState.Unchecked)
                If .Item("CoatHooks") Then Features.SetItemCheckState(20, CheckState.Checked) Else Features.SetItemCheckState(20, CheckState.Unchecked)
                If .Item("Cruise") Then Features.SetItemCheckState(21, CheckState.Checked) Else Features.SetItemCheckState(21, CheckState.Unchecked)
                If .Item("DriverAirBag") Then Features.SetItemCheckState(22, CheckState.Checked) Else Features.SetItemCheckState(22, CheckState.Unchecked)
                If .Item("DualAirBag") Then Features.SetItemCheckState(23, CheckState.Checked) Else Features.SetItemCheckState(23, CheckState.Unchecked)
                If .Item("Dvd") Then Features.SetItemCheckState(24, CheckState.Checked) Else Features.SetItemCheckState(24, CheckState.Unchecked)
                If .Item("ExtraCab") Then Features.SetItemCheckState(25, CheckState.Checked) Else Features.SetItemCheckState(25, CheckState.Unchecked)
                If .Item("FogLights") Then Features.SetItemCheckState(26, CheckState.Checked) Else Features.SetItemCheckState(26, CheckState.Unchecked)
                If .Item("HeatedSeat") Then Features.SetItemCheckState(27, CheckState.Checked) Else Features.SetItemCheckState(27, CheckState.Unchecked)
                If .Item("InfSpeakers") Then Features.SetItemCheckState(28, CheckState.Checked) Else Features.SetItemCheckState(28, CheckState.Unchecked)
                If .Item("InterWipers") Then Features.SetItemCheckState(29, CheckState.Checked) Else Features.SetItemCheckState(29, CheckState.Unchecked)
                If .Item("Leather") Then Features.SetItemCheckState(30, CheckState.Checked) Else Features.SetItemCheckState(30, CheckState.Unchecked)
                If .Item("LeatherSteering") Then Features.SetItemCheckState(31, CheckState.Checked) Else Features.SetItemCheckState(31, CheckState.Unchecked)
                If .Item("LuxuryGroup") Then Features.SetItemCheckState(32, CheckState.Checked) Else Features.SetItemCheckState(32, CheckState.Unchecked)
                If .Item("MemorySys") Then Features.SetItemCheckState(33, CheckState.Checked) Else Features.SetItemCheckState(33, CheckState.Unchecked)
                If .Item("MoonRoof") Then Features.SetItemCheckState(34, CheckState.Checked) Else Features.SetItemCheckState(34, CheckState.Unchecked)
                If .Item("Navigation") Then Features.SetItemCheckState(35, CheckState.Checked) Else Features.SetItemCheckState(35, CheckState.Unchecked)
                If .Item("OverheadConsole") Then Features.SetItemCheckState(36, CheckState.Checked) Else Features.SetItemCheckState(36, CheckState.Unchecked)
                If .Item("PwrBrakes") Then Features.SetItemCheckState(37, CheckState.Checked) Else Features.SetItemCheckState(37, CheckState.Unchecked)
                If .Item("PwrDriveDoor") Then Features.SetItemCheckState(38, CheckState.Checked) Else Features.SetItemCheckState(38, CheckState.Unchecked)
                If .Item("PwrDriverSeat") Then Features.SetItemCheckState(39, CheckState.Checked) Else Features.SetItemCheckState(39, CheckState.Unchecked)
                If .Item("PwrLiftgate") Then Features.SetItemCheckState(40, CheckState.Checked) Else Features.SetItemCheckState(40, CheckState.Unchecked)
                If .Item("PwrLocks") Then Features.SetItemCheckState(41, CheckState.Checked) Else Features.SetItemCheckState(41, CheckState.Unchecked)
                If .Item("PwrMirrors") Then Features.SetItemCheckState(42, CheckState.Checked) Else Features.SetItemCheckState(42, CheckState.Unchecked)
                If .Item("PwrPassDoor") Then Features.SetItemCheckState(43, CheckState.Checked) Else Features.SetItemCheckState(43, CheckState.Unchecked)
                If .Item("PwrPassSeat") Then Features.SetItemCheckState(44, CheckState.Checked) Else Features.SetItemCheckState(44, CheckState.Unchecked)
                If .Item("PwrSteering") Then Features.SetItemCheckState(45, CheckState.Checked) Else Features.SetItemCheckState(45, CheckState.Unchecked)
                If .Item("PwrWindow") Then Features.SetItemCheckState(46, CheckState.Checked) Else Features.SetItemCheckState(46, CheckState.Unchecked)
                If .Item("RearAC") Then Features.SetItemCheckState(47, CheckState.Checked) Else Features.SetItemCheckState(47, CheckState.Unchecked)
                If .Item("RearWiper") Then Features.SetItemCheckState(48, CheckState.Checked) Else Features.SetItemCheckState(48, CheckState.Unchecked)
                If .Item("RemoteKeyless") Then Features.SetItemCheckState(49, CheckState.Checked) Else Features.SetItemCheckState(49, CheckState.Unchecked)
                If .Item("RemoteStarter") Then Features.SetItemCheckState(50, CheckState.Checked) Else Features.SetItemCheckState(50, CheckState.Unchecked)
                If .Item("14Rims") Then Features.SetItemCheckState(51, CheckState.Checked) Else Features.SetItemCheckState(51, CheckState.Unchecked)
                If .Item("15Rims") Then Features.SetItemCheckState(52, CheckState.Checked) Else Features.SetItemCheckState(52, CheckState.Unchecked)
                If .Item("16Rims") Then Features.SetItemCheckState(53, CheckState.Checked) Else Features.SetItemCheckState(53, CheckState.Unchecked)
                If .Item("17Rims") Then Features.SetItemCheckState(54, CheckState.Checked) Else Features.SetItemCheckState(54, CheckState.Unchecked)
                If .Item("RoofRack") Then Features.SetItemCheckState(55, CheckState.Checked) Else Features.SetItemCheckState(55, CheckState.Unchecked)
                If .Item("RunningBoards") Then Features.SetItemCheckState(56, CheckState.Checked) Else Features.SetItemCheckState(56, CheckState.Unchecked)
                If .Item("SentryKey") Then Features.SetItemCheckState(57, CheckState.Checked) Else Features.SetItemCheckState(57, CheckState.Unchecked)
                If .Item("SideAirBags") Then Features.SetItemCheckState(58, CheckState.Checked) Else Features.SetItemCheckState(58, CheckState.Unchecked)
                If .Item("Spoiler") Then Features.SetItemCheckState(59, CheckState.Checked) Else Features.SetItemCheckState(59, CheckState.Unchecked)
                If .Item("SunRoof") Then Features.SetItemCheckState(60, CheckState.Checked) Else Features.SetItemCheckState(60, CheckState.Unchecked)
                If .Item("TheftDet") Then Features.SetItemCheckState(61, CheckState.Checked) Else Features.SetItemCheckState(61, CheckState.Unchecked)
                If .Item("TiltSteering") Then Features.SetItemCheckState(62, CheckState.Checked) Else Features.SetItemCheckState(62, CheckState.Unchecked)
                If .Item("TintedWindows") Then Features.SetItemCheckState(63, CheckState.Checked) Else Features.SetItemCheckState(63, CheckState.Unchecked)
                If .Item("TowPackage") Then Features.SetItemCheckState(64, CheckState.Checked) Else Features.SetItemCheckState(64, CheckState.Unchecked)
                If .Item("TractionControl") Then Features.SetItemCheckState(65, CheckState.Checked) Else Features.SetItemCheckState(65, CheckState.Unchecked)
                If .Item("UpgradedSound") Then Features.SetItemCheckState(66, CheckState.Checked) Else Features.SetItemCheckState(66, CheckState.Unchecked)

                ' Any value other than exactly "New" is shown as "Used".
                If .Item("NewUsed") = "New" Then
                    Type.Text = "New"
                Else
                    Type.Text = "Used"
                End If

                ' When Km is true, distance is shown in kilometres; otherwise the miles option is
                ' selected.
                If .Item("Km") Then
                    RadioButtonKm.Checked = True
                Else
                    RadioButtonMiles.Checked = True
                End If

                If .Item("Sold") Then
                    Sold.Text = "SOLD"
                Else
                    Sold.Text = ""
                End If

                If .Item("Demo") Then
                    Demo.Text = "DEMO"
                Else
                    Demo.Text = ""
                End If

                ' The pieces are joined with spaces. For example, aYear 2004, Make "A" and Model
                ' "B" give "2004 A B".
                Title.Text = .Item("aYear") & " " & .Item("Make") & " " & .Item("Model")
            End With
        End If

        ' 1.ToString gives "1". Adding it to the integer Position converts it back to a number, so
        ' the result is Position plus 1. At position 0 of 5 rows this shows "Vehicle 1 of 5". On
        ' an empty table the position is -1, which shows "Vehicle 0 of 0".
        RecordStatus.Text = "Vehicle " & BindingContext(das1, "Cars").Position + 1.ToString & " of " & BindingContext(das1, "Cars").Count
        ' Each newly shown car starts again at its first photo.
        imageNumber = 1
        loadImage()
        ' For example, Val("12500") gives 12500, which is shown as "12,500.00". An empty field
        ' gives 0 and shows "0.00". The thousands separators are taken out first, because a
        ' click that leaves the position where it is keeps the text already shown.
        Special.Text = Format(Val(Special.Text.Replace(",", "")), "###,##0.00")
        Selling.Text = Format(Val(Selling.Text.Replace(",", "")), "###,##0.00")

    End Function

    ''' <summary>
    ''' First tries VIN_n.jpg for the current imageNumber. If that file is missing, photo 1 falls
    ''' back to the placeholder. A higher number is stepped back by one and the picture already
    ''' shown stays. For example, with photos 1 to 3, clicking next on photo 3 tries 4, finds
    ''' nothing, returns to 3 and leaves photo 3 on screen.
    ''' </summary>
    Private Function loadImage()
        Try
            ' check to see if the file exists before loading it
            Dim imageFullpath As String = getimagePath(imageNumber)
            If File.Exists(imageFullpath) Then
                ' load image as a thumbnail
                IsImage = True
                Dim img As Image = Image.FromFile(imageFullpath)
                ' The thumbnail is a separate bitmap stretched to 248 by 160 whatever the photo's
                ' proportions, so the original can be disposed straight away.
                PictureBox1.Image = img.GetThumbnailImage(248, 160, Nothing, Nothing)
                ' Image.FromFile keeps the file locked until the image is disposed. Disposing it
                ' here releases the photo file.
                img.Dispose()
            Else
                If imageNumber = 1 Then
                    If File.Exists(Application.StartupPath & "\no_image.gif") Then
                        ' load image as a thumbnail
                        IsImage = False
                        Dim img As Image = Image.FromFile(Application.StartupPath & "/no_image.gif")
                        PictureBox1.Image = img.GetThumbnailImage(248, 160, Nothing, Nothing)
                        img.Dispose()
                    Else
                        ' With no placeholder file either, the picture box keeps whatever image it
                        ' already had; the navigation buttons have cleared it before the refresh.
                        IsImage = False
                    End If
                Else
                    imageNumber = imageNumber - 1
                End If
            End If
            PictureBox1.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' The position is moved before the refresh, so updateFeaturesList reads the new row. At row 0
    ''' the binding does not go below 0, so the same car is shown again. Disposing the old picture
    ''' first frees it, including a full-size image loaded by hover, which keeps its file locked.
    ''' </summary>
    Private Sub ButtonPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrevious.Click
        Try
            BindingContext(das1, "Cars").Position -= 1
            If Not PictureBox1.Image Is Nothing Then
                PictureBox1.Image.Dispose()
                PictureBox1.Image = Nothing
            End If
            Call updateFeaturesList()
            If BindingContext(das1, "Cars").Position = 0 Then
                ButtonPrevious.Enabled = False
                ButtonFirst.Enabled = False
            End If
            ' Next and Last are enabled again once the position is before the last row. For
            ' example, with 5 rows, moving from 4 to 3 enables them.
            If BindingContext(das1, "Cars").Position < BindingContext(das1, "Cars").Count - 1 Then
                ButtonNext.Enabled = True
                ButtonLast.Enabled = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the previous button. At the last row the binding does not move further, and the same
    ''' car is refreshed.
    ''' </summary>
    Private Sub ButtonNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNext.Click
        Try
            BindingContext(das1, "Cars").Position += 1
            If Not PictureBox1.Image Is Nothing Then
                PictureBox1.Image.Dispose()
                PictureBox1.Image = Nothing
            End If
            Call updateFeaturesList()
            ' Reaching the last row (Count - 1) disables forward movement. Position 0 is left out
            ' by the check below, so back buttons stay as they were on a one-row table.
            If BindingContext(das1, "Cars").Position = BindingContext(das1, "Cars").Count - 1 Then
                ButtonNext.Enabled = False
                ButtonLast.Enabled = False
            End If
            If BindingContext(das1, "Cars").Position > 0 Then
                ButtonPrevious.Enabled = True
                ButtonFirst.Enabled = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Jumping to row 0 always disables the back buttons. The forward buttons are enabled only if
    ''' at least one more row follows.
    ''' </summary>
    Private Sub ButtonFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFirst.Click
        Try
            BindingContext(das1, "Cars").Position = 0
            If Not PictureBox1.Image Is Nothing Then
                PictureBox1.Image.Dispose()
                PictureBox1.Image = Nothing
            End If
            Call updateFeaturesList()
            ButtonPrevious.Enabled = False
            ButtonFirst.Enabled = False
            If BindingContext(das1, "Cars").Position < BindingContext(das1, "Cars").Count - 1 Then
                ButtonNext.Enabled = True
                ButtonLast.Enabled = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Jumps to the last row and disables the forward buttons. The back buttons are enabled only if
    ''' the table has more than one row.
    ''' </summary>
    Private Sub ButtonLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLast.Click
        Try
            BindingContext(das1, "Cars").Position = BindingContext(das1, "Cars").Count - 1
            If Not PictureBox1.Image Is Nothing Then
                PictureBox1.Image.Dispose()
                PictureBox1.Image = Nothing
            End If
            Call updateFeaturesList()
            ButtonLast.Enabled = False
            ButtonNext.Enabled = False
            If BindingContext(das1, "Cars").Position > 0 Then
                ButtonPrevious.Enabled = True
                ButtonFirst.Enabled = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' AutoSize makes the box grow to the photo's real size. The full image comes from
    ''' Image.FromFile and is not disposed here, so the file stays locked while it is displayed.
    ''' </summary>
    Private Sub PictureBox1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseHover
        Try
            If IsImage = True Then
                PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
                PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle

                ' check to see if the file exists before loading it
                Dim imageFullpath As String = getimagePath(imageNumber)
                ' If the photo has been removed since the thumbnail was made, the thumbnail stays.
                If File.Exists(imageFullpath) Then
                    ' load image at full size
                    PictureBox1.Image = Image.FromFile(imageFullpath)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reloading the thumbnail for the same imageNumber also shrinks the auto-sized box back to 248
    ''' by 160. The placeholder is never enlarged, so it needs no restore.
    ''' </summary>
    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        If IsImage = True Then
            Call loadImage()
        End If

    End Sub

    ''' <summary>
    ''' Builds the photo file name from the directory, the bound VIN text and the number. For
    ''' example, directory "photos", VIN "X1" and number 2 give "photos/X1_2.jpg". If imagedirectory
    ''' is Nothing, EndsWith fails, the error is shown and Nothing is returned. File.Exists then
    ''' reports False, so the caller takes the missing-file path.
    ''' </summary>
    Private Function getimagePath(ByVal imageno As Integer) As String
        Dim ipath As String
        Try
            ' A slash (Windows reads "/" as "\") is added to the field itself, so later calls find it there.
            If imagedirectory.EndsWith("/") = False Then imagedirectory = imagedirectory & "/"
            ipath = imagedirectory & VIN.Text & "_" & imageno & ".jpg"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Runtime Error")
        End Try
        Return ipath
    End Function

    ''' <summary>
    ''' The number is capped at 10. If the next photo does not exist, loadImage steps it back, so
    ''' repeated clicks stay on the last photo that exists.
    ''' </summary>
    Private Sub ButtonNextImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNextImage.Click
        imageNumber += 1
        If imageNumber > 10 Then imageNumber = 10
        Call loadImage()
    End Sub

    ''' <summary>
    ''' The number never goes below 1, so clicking back at photo 1 just reloads photo 1 or the
    ''' placeholder.
    ''' </summary>
    Private Sub ButtonPrevImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrevImage.Click
        imageNumber -= 1
        If imageNumber < 1 Then imageNumber = 1
        Call loadImage()
    End Sub

End Class
