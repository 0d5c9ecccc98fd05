''' <summary>
''' Startup entry point: the main window opens only for a trial in its first 30 days or for a
''' registration code that passes the check digit.
''' </summary>
Module Module1
    Public dataPath As String
    Sub main()
        Cursor.Current = Cursors.WaitCursor

        'checking  trial period by using registry 
        ' start

        Dim regkey As Microsoft.Win32.RegistryKey
        ' Opened writable because CreateSubKey below needs write access under HKLM; without it
        ' this call throws.
        regkey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software", True)
        Dim regkey2 As Microsoft.Win32.RegistryKey
        ' CreateSubKey returns the existing DVP key when present, so repeated starts keep its
        ' values.
        regkey2 = regkey.CreateSubKey("DVP")
        Dim ch As Object
        ' A missing "temp" value is handled the same as the value 7: the program shows the expired
        ' message and exits.
        ch = regkey2.GetValue("temp")

        'checking the registration status 
        'first it check for the trial period which is equal to 7 
        If ch = 7 Or ch Is Nothing Then

            MsgBox("Your trial period has expired. Please register to continue using the program.", 64, "Trail over")
            Application.Exit()
            Exit Sub

        Else
            Dim regd As Object
            Dim code, regcheck As String

            'Retrieve the Registration number from the HKEY_LOCAL_MACHINE registry.
            regd = regkey2.GetValue("Code")
            code = Convert.ToString(regd)

            Dim ValTime As Integer

            'Check registration status and insure that where the user 
            'selects "No" in the Software Optimization at the program setup 
            ' that the software would run for an additional 30 days (regardless of the 
            'installation date or before this feature was implemented).  The registration
            'status in this case will be = 1000 and not the registration number.
            With regkey2
                'First check to see if the status is 1000
                Dim statused As Object
                ' RegStatus holds 1000 during the trial or the same text as Code once registered.
                ' Any other value falls to the final Else.
                statused = regkey2.GetValue("RegStatus")
                If statused Is Nothing Then
                    MsgBox("An internal error occurred in the program and will be terminated. " & _
                    "Please repair/re-install the program", 16, "Error")
                    Application.Exit()
                    Exit Sub
                End If
                'With users that have selected "No" in the Software Optimization screen
                'then the registration status in the registry will be 1000 until the
                'trial period run out....that is  regkey.setvalue("RegStatus", 1000), see
                'Form1.vb in Register section for more information
                If statused = 1000 Then
                    'Periodically check the trial period to make sure the trial period registered
                    'a reasonable number (< 31)
                    ValTime = checkTrialPeriod()
                    ' Only 1 to 30 remaining days pass. A result of 0, which includes the value
                    ' returned after an error in checkTrialPeriod, is rejected, and so is an
                    ' install date in the future (more than 30).
                    If (ValTime > 0) And (ValTime < 31) Then
                        'Run the motor
                        Application.Run(New ServiceAndParts)
                    Else
                        MsgBox("Your trial period has expired. Please register to continue using the program.", 64, "Trail over")
                        Application.Exit()
                        Exit Sub
                    End If

                    'With users that have selected "Yes" at the Software Optimization screen and 
                    'at the interval when the trial period has run out then there is a closer
                    'inspection of the registration code submitted at the registration to make
                    'sure they're authentic (SN codes in some cases will be shared by customers 
                    'whereby the number of SN is less than the number of registered customers), 
                    'see Form1.vb in Register section for more information.
                ElseIf statused = regd Then
                    'With the register status = = registry, it means that customer has
                    'successfully registered with authenticate SN Code, that is regkey.setvalue("RegStatus", code),
                    'see Form1.vb in Register section for more information.

                    'Check for registration status to make sure that it is not forged i.e., trial period
                    'exceeds 30 days or modified
                    regcheck = Convert.ToString(statused)

                    'Check for registration code breach i.e., use a registration key that is not 
                    'authenticated or modified before the trial to extend the trial period.
                    'Note that some users may get the same code because the number of SN is less
                    'than the number of customers
                    'see Form1.vb in Register section for more information
                    Dim verify As Boolean
                    ' The character at index 6 is dropped first. verifycode then reads up to index
                    ' 11, so the stored code needs at least 13 characters.
                    verify = verifycode(regcheck.Remove(6, 1))
                    If verify = True Then
                        ' Restored here because Application.Run blocks until the main window
                        ' closes.
                        Cursor.Current = Cursors.Default
                        'Run the motor
                        Application.Run(New ServiceAndParts)
                        'If code verification is false then the program has been tempered with at the
                        'the registration ito try and extend the trial, so trial period is over
                    Else
                        MsgBox("Your trial period has expired. Please register to continue using the program.", 64, "Trail over")
                        Application.Exit()
                        Exit Sub
                    End If
                Else 'the registration status is tempered with after the trial period expired 
                    MsgBox("Your trial period has expired. Please register to continue using the program.", 64, "Trail over")
                    ' Application.Exit does not leave Main; execution falls through the End If and
                    ' End With to the end of the Sub.
                    Application.Exit()
                End If
            End With
        End If
        ' Reached once Application.Run returns, that is, after the main window closes.
        Cursor.Current = Cursors.Default
    End Sub


    'verification of code 
    Private Function verifycode(ByVal code As String) As Boolean
        ' Takes 9 digits and treats the ninth as a check digit over the first eight, in a
        ' Luhn-like way.
        Dim b(8) As String, a(8) As String
        Dim rev As String
        rev = code
        ' Keeps indexes 0-1, 3-5, 7-9 and 11, which gives 9 characters.
        rev = rev.Substring(0, 2) + rev.Substring(3, 3) + rev.Substring(7, 3) + rev.Substring(11, 1)
        Dim v1, v2, v3, v4, v5, v6, v7, v8, v9 As String
        Dim x1, x3, x4, y1, y3, y4, z1, z3, z4, x, y, z As Integer
        Dim l1(8), l2(8), l3(8), l4(8), l5(8) As String
        Dim a1, a2, kk, jj As String
        Dim kk1, jj2, vakk As Integer
        Dim tens, tens2, upper As Integer
        Dim iseven As Boolean = True
        Try
            ' A non-numeric result returns False; any 9 digits fit in Int32.
            Convert.ToInt32(rev)
        Catch
            iseven = False
            Return False
        End Try

        If iseven = True Then


            Dim i As Integer
            For i = LBound(b) To UBound(b)
                a(i) = Mid(rev, i + 1, 1)
                v1 = a(0)
                v2 = a(1)
                v3 = a(2)
                v4 = a(3)
                v5 = a(4)
                v6 = a(5)
                v7 = a(6)
                v8 = a(7)
                v9 = a(8)
            Next i

            Dim u1, u2, u3, u4 As String

            ' Even-position digits are doubled, and a two-digit product counts as the sum of its
            ' digits (7 -> 14 -> 1+4 = 5).
            u1 = v2 * 2
            u2 = v4 * 2
            u3 = v6 * 2
            u4 = v8 * 2

            x1 = v1
            y1 = v3
            z1 = v5
            z = v7

            If u1 > 9 Then
                For i = LBound(b) To UBound(b)
                    l1(i) = Mid(u1, i + 1, 1)
                    x3 = l1(0)
                    x4 = l1(1)
                Next i
            Else
                For i = LBound(b) To UBound(b)
                    l1(i) = Mid(u1, i + 1, 1)
                    x3 = l1(0)
                    x4 = 0
                Next i

            End If
            If u2 > 9 Then
                For i = LBound(b) To UBound(b)
                    l2(i) = Mid(u2, i + 1, 1)
                    y3 = l2(0)
                    y4 = l2(1)
                Next i
            Else
                For i = LBound(b) To UBound(b)
                    l2(i) = Mid(u2, i + 1, 1)
                    y3 = l2(0)
                    y4 = 0
                Next i
            End If
            If u3 > 9 Then
                For i = LBound(b) To UBound(b)
                    l3(i) = Mid(u3, i + 1, 1)
                    z3 = l3(0)
                    z4 = l3(1)
                Next i
            Else
                For i = LBound(b) To UBound(b)
                    l3(i) = Mid(u3, i + 1, 1)
                    z3 = l3(0)
                    z4 = 0
                Next i
            End If
            If u4 > 9 Then
                For i = LBound(b) To UBound(b)
                    l4(i) = Mid(u4, i + 1, 1)
                    x = l4(0)
                    y = l4(1)

                Next i
            Else
                For i = LBound(b) To UBound(b)
                    l4(i) = Mid(u4, i + 1, 1)
                    x = l4(0)
                    y = 0
                Next i
            End If

            kk1 = (x3 + x4 + y3 + y4 + z3 + z4 + x + y)
            jj2 = (x1 + y1 + z1 + z)
            ' Example "123456782": the doubled digits 4, 8, 12, 16 give 4+8+3+7 = 22, and the odd
            ' digits give 1+3+5+7 = 16, so vakk = 38.
            vakk = kk1 + jj2
            For i = LBound(b) To UBound(b)
                l5(i) = Mid(vakk, i + 1, 1)
                kk = l5(0)
                jj = l5(1)
            Next i
            ' kk and jj are the tens and units digits of vakk.
            If jj = 0 Then
                a1 = vakk
            ElseIf kk = 2 And jj = 5 Then
                ' Assigning vakk/10 to an Integer rounds half to even (25 -> 2, 35 -> 4). The jj =
                ' 5 branches add 10 or not, so that 25 gives 30 and 35 gives 40.
                tens = vakk / 10
                tens2 = tens
                upper = Convert.ToInt32((Math.Round(tens2) + 1) * 10)
                a1 = upper
            ElseIf kk = 3 And jj = 5 Then
                tens = vakk / 10
                tens2 = tens
                upper = Convert.ToInt32(Math.Round(tens2) * 10)
                a1 = upper
            ElseIf kk = 4 And jj = 5 Then
                tens = vakk / 10
                tens2 = tens
                upper = Convert.ToInt32((Math.Round(tens2) + 1) * 10)
                a1 = upper
            ElseIf kk = 5 And jj = 5 Then
                tens = vakk / 10
                tens2 = tens
                upper = Convert.ToInt32(Math.Round(tens2) * 10)
                a1 = upper
            ElseIf jj <= 4 Then
                tens = vakk / 10
                tens2 = tens
                upper = Convert.ToInt32((Math.Round(tens2) + 1) * 10)
                a1 = upper
            Else
                ' Units digits 6 to 9: 38 -> 3.8 -> 4 -> 40, so a2 = 2, which matches the
                ' example's last digit.
                tens = vakk / 10
                tens2 = tens
                upper = Convert.ToInt32(Math.Round(tens2) * 10)
                a1 = upper
            End If
            a2 = a1 - vakk
            If (a2 = a(8)) Then
                Return True
            Else
                Return False

            End If
        End If ''end of iseven
    End Function

    '<---------via Registry Edit------initial installation and setup------------------------>
    Private Function checkTrialPeriod() As Integer

        Dim Dcode As Integer, month As Integer, year As Integer, day As Integer

        Dim NumTime As String, value As Object
        Dim regSetKey As Microsoft.Win32.RegistryKey
        regSetKey = Microsoft.Win32.Registry.LocalMachine
        Try  'this procedure intercepts a problem that may occur with registration (calching and handling exceptions)
            'Open up a registry key
            regSetKey = regSetKey.OpenSubKey("SOFTWARE\\DVP")
            'Get the encoded installation date from the Registry
            value = regSetKey.GetValue("NumTimes")
            NumTime = Convert.ToString(value)
            'Use the following to check if the value could be tamperd with from Regedit
            NumTime = NumTime.Remove(9, 1)
            NumTime = NumTime.Remove(7, 1)
            NumTime = NumTime.Remove(4, 1)
            NumTime = NumTime.Remove(1, 1)
            ' Inserting at 4 before 2 turns the 8 digits into MM/DD/YYYY for the Substring calls
            ' below.
            NumTime = NumTime.Insert(4, "/")
            NumTime = NumTime.Insert(2, "/")

            'Break the registry value and covert to date serial
            month = NumTime.Substring(0, 2)
            day = NumTime.Substring(3, 2)
            year = NumTime.Substring(6, 4)

            Dim numbers As Date = DateSerial(year, month, day)
            Dim todayDate As Date = Date.Today
            'Check the number of days that have gone by since the program was first installed,
            'use datediff function to check if the program has been run 30 days
            Dim dateDifference As Integer
            ' For example, 10 days after install this returns 20.
            dateDifference = 30 - DateDiff(DateInterval.Day, numbers, todayDate)
            Return dateDifference
        Catch exp As Exception
            ' After Application.Exit the function reaches its end and returns 0, which Main also
            ' treats as expired.
            MsgBox("Your trial period is over  " + exp.Message, 64, "Trial")
            Application.Exit()
        End Try

    End Function
End Module
