''' <summary>
''' Lets the user enter an upgrade key, checks it, and records it. On load the form reads a folder
''' from a text file beside the executable, then fills the company and name boxes from a client info
''' file in that folder. The check button appears only when the key box is full. Its handler takes a
''' vehicle count and nine digits from the key and tests the last digit as a check digit over the
''' first eight. On success it stores the key in the registry, rewrites the client info file and
''' closes.
''' </summary>
Public Class Upgrade

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Folder read from path.txt at load and reused when the client info file is rewritten after a
    ''' successful upgrade.
    ''' </summary>
    Dim path As String

    Private Sub Upgrade_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Only the first line of path.txt is used, as the folder holding clientinfo.txt.
            Dim file As New IO.StreamReader(Application.StartupPath & "\path.txt")
            path = file.ReadLine
            file.Close()
        Catch
            MsgBox("Error: Cannot read path", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "Error")
        End Try

        Try
            Dim company As String
            ' The file holds three lines in a fixed order, company then first name then last name,
            ' the same order the upgrade handler writes them back.
            Dim file As New IO.StreamReader(path & "\clientinfo.txt")
            company = file.ReadLine
            Dim first As String = file.ReadLine
            Dim last As String = file.ReadLine

            file.Close()
            txtcompany.Text = company
            txtfirst.Text = first
            txtlast.Text = last
        Catch
            MsgBox("Error cannot read from text.", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "Error")
        End Try
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtkeycode.TextChanged
        ' The check button is shown only while the key is exactly as long as the box allows, so a
        ' partly typed key cannot be checked.
        If txtkeycode.TextLength = txtkeycode.MaxLength Then
            Button1.Visible = True
        ElseIf txtkeycode.TextLength <> txtkeycode.MaxLength Then
            Button1.Visible = False
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim digit(8) As String
        Dim master(8) As String
        Dim sng As String = txtkeycode.Text
        ' Drops the character at index 6, so the indices below refer to the shortened string.
        sng = sng.Remove(6, 1)
        ' Characters 2, 6 and 10 of the shortened key are joined into the vehicle count, for
        ' example "0", "2", "5" give "025", shown as 25.
        Dim vehicles As String = sng.Substring(2, 1) & sng.Substring(6, 1) & sng.Substring(10, 1)
        ' The remaining nine characters, at indices 0-1, 3-5, 7-9 and 11, form the digits to be
        ' checked; the last one is the check digit.
        sng = sng.Substring(0, 2) & sng.Substring(3, 3) & sng.Substring(7, 3) & sng.Substring(11, 1)
        Dim code1C, code2C, code3C, code4C, code5C, code6C, code7C As String
        Dim code1D, code2D As String
        Dim code1B, code2B, code3B, code4B As String
        Dim code1usr, code2usr, code3usr, code4usr As Integer
        Dim code1mst1, code2mst1, code3mst1, code4mst1 As Integer
        Dim code1mst2, code2mst2, code3mst2, code4mst2 As Integer
        Dim usrAry(8) As String
        Dim mst1Ary(8) As String
        Dim mst2Ary(8) As String
        Dim passAry(8) As String
        Dim useAry(8) As String
        Dim mstcombAry(8) As String
        Dim usr As String
        Dim dodge, mst1, mst2 As Integer
        Dim acalc1, acalc2 As String
        Dim calc, calc2, calc3 As Integer
        Dim calcStr As String
        Dim allowed As Boolean = True

        Try
            ' Only tests that the nine characters parse as a number; the result is discarded and a
            ' failure just blocks the check below.
            Convert.ToInt32(sng)
        Catch
            MsgBox("Invalid registration code.", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "Error")
            allowed = False
            txtkeycode.Focus()
        End Try
        If allowed = True Then
            ' Splits the nine digits into master(0) to master(8); the code variables end up
            ' holding the same digits once the loop finishes.
            For i As Integer = LBound(digit) To UBound(digit)
                master(i) = Mid$(sng, i + 1, 1)
                code1C = master(0)
                code2C = master(1)
                code3C = master(2)
                code4C = master(3)
                code5C = master(4)
                code6C = master(5)
                code7C = master(6)
                code1D = master(7)
                code2D = master(8)
            Next
            ' The digits at indices 1, 3, 5 and 7 are doubled, while those at 0, 2, 4 and 6 are
            ' used as they are.
            code1B = CStr(CDbl(code2C) * 2)
            code2B = CStr(CDbl(code4C) * 2)
            code3B = CStr(CDbl(code6C) * 2)
            code4B = CStr(CDbl(code1D) * 2)

            ''''''''''''''''''''''''''''''''''''

            code1usr = CInt(code1C)

            code2usr = CInt(code3C)

            code3usr = CInt(code5C)

            code4usr = CInt(code7C)

            ''''''''''''''''''''''''''''''''''''''''''''''''''
            ''''''''''''''''''''''''''''''''''''''''''''''''''
            ''''''''''''''''''''''''''''''''''''''''''''''''''

            If CDbl(code1B) > 9 Then
                ' A doubled value of 10 to 18 contributes both of its digits, for example 14 gives
                ' 1 and 4; a value of 0 to 9 contributes itself and a zero.
                For i As Integer = LBound(digit) To UBound(digit)
                    usrAry(i) = Mid$(code1B, i + 1, 1)
                    code1mst1 = CInt(usrAry(0))
                    code2mst1 = CInt(usrAry(1))
                Next
            Else
                For i As Integer = LBound(digit) To UBound(digit)
                    usrAry(i) = Mid$(code1B, i + 1, 1)
                    code1mst1 = CInt(usrAry(0))
                    code2mst1 = 0
                Next
            End If


            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            If CDbl(code2B) > 9 Then
                For i As Integer = LBound(digit) To UBound(digit)
                    mst1Ary(i) = Mid$(code2B, i + 1, 1)
                    code1mst2 = CInt(mst1Ary(0))
                    code2mst2 = CInt(mst1Ary(1))
                Next
            Else
                For i As Integer = LBound(digit) To UBound(digit)
                    mst1Ary(i) = Mid$(code2B, i + 1, 1)
                    code1mst2 = CInt(mst1Ary(0))
                    code2mst2 = 0
                Next
            End If


            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            If CDbl(code3B) > 9 Then
                For i As Integer = LBound(digit) To UBound(digit)
                    mst2Ary(i) = Mid$(code3B, i + 1, 1)
                    code3mst1 = CInt(mst2Ary(0))
                    code4mst1 = CInt(mst2Ary(1))
                Next
            Else
                For i As Integer = LBound(digit) To UBound(digit)
                    mst2Ary(i) = Mid$(code3B, i + 1, 1)
                    code3mst1 = CInt(mst2Ary(0))
                    code4mst1 = 0
                Next
            End If


            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            If CDbl(code4B) > 9 Then
                For i As Integer = LBound(digit) To UBound(digit)
                    passAry(i) = Mid$(code4B, i + 1, 1)
                    code3mst2 = CInt(passAry(0))
                    code4mst2 = CInt(passAry(1))
                Next
            Else
                For i As Integer = LBound(digit) To UBound(digit)
                    passAry(i) = Mid$(code4B, i + 1, 1)
                    code3mst2 = CInt(passAry(0))
                    code4mst2 = 0
                Next
            End If

            ' Sum of the digits of the four doubled values, for example doubles 14, 6, 0 and 18
            ' give 1+4+6+0+0+0+1+8 = 20.
            dodge = code1mst1 + code2mst1 + code1mst2 + code2mst2 + code3mst1 + code4mst1 + code3mst2 + code4mst2

            ' Sum of the four undoubled digits.
            mst1 = code1usr + code2usr + code3usr + code4usr

            mst2 = dodge + mst1

            ' Takes the first and second characters of the total, which for a two-digit total are
            ' its tens and units digits.
            For z As Integer = LBound(digit) To UBound(digit)
                mstcombAry(z) = Mid$(CStr(mst2), z + 1, 1)
                acalc1 = mstcombAry(0)
                acalc2 = mstcombAry(1)
            Next

            ' A total already ending in 0 makes the expected check digit 0.
            If CDbl(acalc2) = 0 Then
                calcStr = CStr(mst2)
                GoTo ender
            End If

            ' Assigning mst2 / 10 to an Integer rounds halves to even, so 2.5 and 4.5 round down
            ' and get +1, while 3.5 and 5.5 round up and need none. For 25 this gives (2+1)*10 =
            ' 30 and check digit 5; for 35, 4*10 = 40 and 5.
            If CDbl(acalc1) = 2 And CDbl(acalc2) = 5 Then
                calc = mst2 / 10
                calc2 = calc
                calc3 = (Math.Round(calc2) + 1) * 10
                calcStr = CStr(calc3)
                GoTo ender
            ElseIf CDbl(acalc1) = 3 And CDbl(acalc2) = 5 Then
                calc = mst2 / 10
                calc2 = calc
                calc3 = Math.Round(calc2) * 10
                calcStr = CStr(calc3)
                GoTo ender
            ElseIf CDbl(acalc1) = 4 And CDbl(acalc2) = 5 Then
                calc = mst2 / 10
                calc2 = calc
                calc3 = (Math.Round(calc2) + 1) * 10
                calcStr = CStr(calc3)
                GoTo ender
            ElseIf CDbl(acalc1) = 5 And CDbl(acalc2) = 5 Then
                calc = mst2 / 10
                calc2 = calc
                calc3 = Math.Round(calc2) * 10
                calcStr = CStr(calc3)
                GoTo ender
            ElseIf CDbl(acalc2) <= 4 Then
                calc = mst2 / 10
                calc2 = calc
                calc3 = (Math.Round(calc2) + 1) * 10
                calcStr = CStr(calc3)
                GoTo ender
            Else
                ' Remaining units round up already, for example 37 gives 4 and then 40.
                calc = mst2 / 10
                calc2 = calc
                calc3 = Math.Round(calc2) * 10
                calcStr = CStr(calc3)
                GoTo ender
            End If
ender:
            ' The expected check digit is the rounded-up multiple of ten minus the total, for
            ' example 40 - 37 = 3.
            usr = CStr(CDbl(calcStr) - mst2)

            ' The key is accepted only if the expected digit matches the ninth digit of the key.
            If usr = master(8) Then
                ' The vehicle value 923 selects the unlimited message instead of showing a count.
                If CDbl(vehicles) <> 923 Then
                    MsgBox("Upgrade code accepted." & vbCrLf & "You have unlocked ElraVex for use with up to " & Int(vehicles) & " vehicles.", MsgBoxStyle.OKOnly Or MsgBoxStyle.Information, "Success")
                Else
                    MsgBox("Upgrade code accepted." & vbCrLf & "You have unlocked ElraVex for use with an unlimited number of vehicles.", MsgBoxStyle.Information, "Success")
                End If

                check2 = txtkeycode.Text
                Try

                    Dim objRegKey As Microsoft.Win32.RegistryKey
                    ' Opens the Software key under local machine for writing and stores the full
                    ' key text under two value names. Writing here can fail without admin rights,
                    ' which only shows a message and does not stop the save below.
                    objRegKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software", True)

                    Dim StartKey As Microsoft.Win32.RegistryKey
                    StartKey = objRegKey.CreateSubKey("DVP")
                    StartKey.SetValue("RegStatus", txtkeycode.Text)
                    StartKey.SetValue("Code", txtkeycode.Text)
                Catch
                    MsgBox("Cannot read from text.", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "Error")
                End Try
                Try
                    ' Overwrites clientinfo.txt in the same three-line order read at load. Blank
                    ' company or first name is stored as "Not specified", but the last name is
                    ' written as typed.
                    Dim file As New IO.StreamWriter(path & "\clientinfo.txt", False)
                    file.AutoFlush = True
                    If txtcompany.Text = "" Then
                        file.WriteLine("Not specified")
                    Else
                        file.WriteLine(txtcompany.Text)
                    End If
                    If txtfirst.Text = "" Then
                        file.WriteLine("Not specified")
                    Else
                        file.WriteLine(txtfirst.Text)
                    End If
                    file.WriteLine(txtlast.Text)

                    file.Close()

                Catch
                    MsgBox("Error cannot read from text.", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "Error")

                End Try
                MsgBox("Digital Vehical Plus must be restarted for these changes to take affect.", MsgBoxStyle.Information, "Changes")
                ' The form closes only after a key is accepted; a rejected key leaves it open for
                ' another try.
                Me.Close()
            Else
                MsgBox("Invalid upgrade code.", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "Error")
                Exit Sub

            End If
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub lblWebsite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblWebsite.Click
        ' Opens the site in the default browser through the shell.
        Process.Start("http://www.product-site.example")
    End Sub
End Class
