' Starts the application after checking registration values under the DVP key in the local-machine
' registry, then picks the form to run. Main reads temp, ProductCode, Code and RegStatus, showing
' an error box and exiting if any is missing. It derives the car limit from Code into
' main_window.maxCar, then runs Upgrade, Form5 or, after a splash, main_window. verifycode checks
' a check digit built from the positions of the same code that the car-limit step skips. Each
' Application.Run call blocks until its form closes.
Imports Microsoft.Win32

Module Module1
    Public check2 As String 'used as onetime check
    Public usrname As String
    Public accesstype As Integer = 2 'default written access

    <STAThread()> _
    Public Sub Main()

        Cursor.Current = Cursors.WaitCursor 'cursor is running up the first time
        Dim key2, key1 As RegistryKey
        ' Opened read-only just to test that the key exists before any value is read.
        key1 = Registry.LocalMachine.OpenSubKey("Software\\DVP", False)
        If key1 Is Nothing Then
            MsgBox("Error... Unable to load the program. Please repair/re-install the program." + Chr(13) + Chr(10) + "Go to www.example-vendor.example to get a copy.", MsgBoxStyle.Critical, "Error")
            Application.Exit()
            Exit Sub
        End If
        key2 = Registry.LocalMachine.OpenSubKey("Software", True)
        Dim key As RegistryKey = key2.OpenSubKey("DVP")

        Dim temp, checkver As Object
        temp = key.GetValue("temp")
        checkver = key.GetValue("ProductCode")
        ' Or, not OrElse, evaluates both sides; either missing value ends the program before any
        ' form runs.
        If temp Is Nothing Or checkver Is Nothing Then
            MsgBox("Error... Unable to load the program. Please repair/re-install the program." + Chr(13) + Chr(10) + "Go to www.example-vendor.example to get a copy.", MsgBoxStyle.Critical, "Error")
            Application.Exit()
            Exit Sub
        End If
        ' temp is an Object, so this comparison is late-bound; a value of 7 goes straight to
        ' Upgrade and skips the car-limit setup below.
        If temp = 7 Then
            'uh oh, the user left off without completing the re-register
            'register the program
            Dim form7 As New Upgrade
            Application.Run(form7)

            'because the form is 'Unauthorized, the app will end with form7
        Else

            'we should have a single code in the code field.  This code tells us
            'how many cars we can accept
            Dim temp8 As Object
            temp8 = key.GetValue("Code")
            If temp8 Is Nothing Then
                MsgBox("System error... Program will be terminated. Please repair/re-install the program", MsgBoxStyle.Critical, "Error")
                Application.Exit()
                Exit Sub
            End If
            Dim test As String = Convert.ToString(temp8)
            Dim count As Integer
            ' Codes shorter than three characters get the default limit of 50.
            If test.Length < 3 Then
                count = 50
            Else
                ' Longer codes need at least twelve characters, so that index 10 still exists
                ' after this removal.
                test = test.Remove(6, 1)
                ' In the shortened code, indexes 2, 6 and 10 form the three-digit count, while
                ' verifycode reads the other nine positions, 0-1, 3-5, 7-9 and 11, of the same
                ' shortened string.
                count = CType(Int(test.Substring(2, 1) + test.Substring(6, 1) + test.Substring(10, 1)), Integer)
            End If
            'set the maxcar
            Dim temp1 As Object
            temp1 = key.GetValue("RegStatus")
            If count = 923 Then count = 10000
            ' Stored before any form runs; the Upgrade path above never sets it.
            main_window.maxCar = count

            ' Reset before any message box or form appears.
            Cursor.Current = Cursors.Default

            If temp1 Is Nothing Then
                MsgBox("Internal error.  Program will be terminated. Please repair/re-install the program", MsgBoxStyle.Critical, "Error")
                Application.Exit()
                Exit Sub
            End If
            If temp1 = 1000 Then
                'register the program
                Dim form5 As New Form5
                Application.Run(form5)
            ElseIf temp1 = temp8 Then
                'was this done as an unregistor before?
                'if it is a TRUE code then temp1=temp8
                'do a upgrade
                Dim temp2 As String = Convert.ToString(temp1)
                ' A RegStatus equal to Code leads to main_window only if the shortened code passes
                ' verifycode; otherwise Form5 runs.
                Dim value As Boolean = verifycode(temp2.Remove(6, 1))

                If value = True Then
                    main_window.upgrade = True
                    Dim startsplash As New Startupsplash
                    ' ShowDialog blocks, so the splash closes before the main window's message
                    ' loop starts.
                    startsplash.ShowDialog()
                    Application.Run(New main_window)
                Else

                    'possible trial run?  most likely not but let's check  
                    'register the program
                    Dim form5 As New Form5
                    Application.Run(form5)
                End If
            Else
                'register the program
                Dim form5 As New Form5
                Application.Run(form5)
            End If
        End If
        ' Reached only after whichever form was run has closed.
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Returns True when the ninth selected digit equals a check digit computed from the first
    ''' eight. The 2nd, 4th, 6th and 8th digits are doubled, with two-digit results reduced to their
    ''' digit sum, and the rest are added as they are. The check digit is whatever brings that total
    ''' up to the next multiple of ten.
    ''' </summary>
    Private Function verifycode(ByVal code As String) As Boolean
        Dim coded(8), check As String
        Dim check2(8) As String
        check = code

        ' Skips indexes 2, 6 and 10, which Main reads as the car count, leaving nine digits.
        check = check.Substring(0, 2) + check.Substring(3, 3) + check.Substring(7, 3) + check.Substring(11, 1)

        Dim test As Boolean
        Dim ser, app As Integer
        Dim digit1, digit2, digit3, digit4, digit5, digit6, digit7, digit8, digit9 As String
        Dim double2, double4, double6, double8 As String
        Dim num1, num3, num5, num7 As Integer
        Dim split2(8), split4(8), split6(8), split8(8) As String
        Dim sum2a, sum2b, sum4a, sum4b, sum6a, sum6b, sum8a, sum8b As Integer
        Dim answerDigits(8) As String
        Dim firstDigit, secondDigit As String
        test = True
        Try
            ' Only a string that parses as an integer gets past here; nine digits always fit in an
            ' Int32.
            Dim t As Integer = Convert.ToInt32(check)
        Catch
            test = False
            Return False
        End Try
        If test = True Then
            Dim i As Integer
            ' coded serves only to supply bounds 0 to 8; after the last pass digit1 to digit9 hold
            ' the nine characters.
            For i = LBound(coded) To UBound(coded)
                check2(i) = Mid$(check, i + 1, 1)
                digit1 = check2(0)
                digit2 = check2(1)
                digit3 = check2(2)
                digit4 = check2(3)
                digit5 = check2(4)
                digit6 = check2(5)
                digit7 = check2(6)
                digit8 = check2(7)
                digit9 = check2(8)
            Next i

            double2 = CStr(CDbl(digit2) * 2)
            double4 = CStr(CDbl(digit4) * 2)
            double6 = CStr(CDbl(digit6) * 2)
            double8 = CStr(CDbl(digit8) * 2)
            num1 = CInt(digit1)
            num3 = CInt(digit3)
            num5 = CInt(digit5)
            num7 = CInt(digit7)

            ' A doubled digit above 9 has two characters, for example 7 gives 14, added as 1 + 4 =
            ' 5; otherwise the second part is 0.
            If CDbl(double2) > 9 Then
                Dim dx As Integer
                For dx = LBound(coded) To UBound(coded)
                    split2(dx) = Mid$(double2, dx + 1, 1)
                    sum2a = CInt(split2(0))
                    sum2b = CInt(split2(1))
                Next dx
            Else
                Dim dx As Integer
                For dx = LBound(coded) To UBound(coded)
                    split2(dx) = Mid$(double2, dx + 1, 1)
                    sum2a = CInt(split2(0))
                    sum2b = 0
                Next dx
            End If

            ' The same reduction follows for the fourth, sixth and eighth digits.
            If CDbl(double4) > 9 Then
                Dim dx As Integer
                For dx = LBound(coded) To UBound(coded)
                    split4(dx) = Mid$(double4, dx + 1, 1)
                    sum4a = CInt(split4(0))
                    sum4b = CInt(split4(1))
                Next dx
            Else
                Dim dx As Integer
                For dx = LBound(coded) To UBound(coded)
                    split4(dx) = Mid$(double4, dx + 1, 1)
                    sum4a = CInt(split4(0))
                    sum4b = 0
                Next dx
            End If

            If CDbl(double6) > 9 Then
                Dim dx As Integer
                For dx = LBound(coded) To UBound(coded)
                    split6(dx) = Mid$(double6, dx + 1, 1)
                    sum6a = CInt(split6(0))
                    sum6b = CInt(split6(1))
                Next dx
            Else
                Dim dx As Integer
                For dx = LBound(coded) To UBound(coded)
                    split6(dx) = Mid$(double6, dx + 1, 1)
                    sum6a = CInt(split6(0))
                    sum6b = 0
                Next dx
            End If

            If CDbl(double8) > 9 Then
                Dim dx As Integer
                For dx = LBound(coded) To UBound(coded)
                    split8(dx) = Mid$(double8, dx + 1, 1)
                    sum8a = CInt(split8(0))
                    sum8b = CInt(split8(1))
                Next dx
            Else
                Dim dx As Integer
                For dx = LBound(coded) To UBound(coded)
                    split8(dx) = Mid$(double8, dx + 1, 1)
                    sum8a = CInt(split8(0))
                    sum8b = 0
                Next dx
            End If

            'builds the serial number
            ser = sum2a + sum2b + sum4a + sum4b + sum6a + sum6b + sum8a + sum8b
            ' Worked example: digits 1 2 3 4 5 6 7 8 give doubled parts 4, 8, 3 and 7, summing to
            ' 22, plus 1+3+5+7 = 16, so answer is 38.
            app = num1 + num3 + num5 + num7
            Dim answer As Integer
            answer = ser + app
            Dim i2 As Integer
            For i2 = LBound(coded) To UBound(coded)
                ' firstDigit and secondDigit are the tens and units characters of answer.
                answerDigits(i2) = Mid$(CStr(answer), i2 + 1, 1)
                firstDigit = answerDigits(0)
                secondDigit = answerDigits(1)
            Next i2
            'basic tens rounding.  Step up to the next 10's.
            Dim answer2 As String
            ' Assigning answer / 10 to an Integer rounds half to even, so the units-5 cases are
            ' split by tens digit. For example, 25 rounds to 2 and gets one ten added, giving 30,
            ' while 35 rounds to 4 and gets none, giving 40.
            If CDbl(secondDigit) = 0 Then
                answer2 = CStr(answer)
            ElseIf CDbl(firstDigit) = 2 And CDbl(secondDigit) = 5 Then
                Dim number1, number1a, number2 As Integer
                number1 = answer / 10
                number1a = number1
                number2 = (Math.Round(number1a) + 1) * 10
                answer2 = CStr(number2)
            ElseIf CDbl(firstDigit) = 3 And CDbl(secondDigit) = 5 Then
                Dim number1, number1a, number2 As Integer
                number1 = answer / 10
                number1a = number1
                number2 = Math.Round(number1a) * 10
                answer2 = CStr(number2)
            ElseIf CDbl(firstDigit) = 4 And CDbl(secondDigit) = 5 Then
                Dim number1, number1a, number2 As Integer
                number1 = answer / 10
                number1a = number1
                number2 = (Math.Round(number1a) + 1) * 10
                answer2 = CStr(number2)
            ElseIf CDbl(firstDigit) = 5 And CDbl(secondDigit) = 5 Then
                Dim number1, number1a, number2 As Integer
                number1 = answer / 10
                number1a = number1
                number2 = Math.Round(number1a) * 10
                answer2 = CStr(number2)
            ElseIf CDbl(secondDigit) <= 4 Then
                Dim number1, number1a, number2 As Integer
                ' Units 1 to 4 round down, so one ten is added; 23 gives 2, then 30.
                number1 = answer / 10
                number1a = number1
                number2 = (Math.Round(number1a) + 1) * 10
                answer2 = CStr(number2)
            Else
                Dim number1, number1a, number2 As Integer
                ' Units 6 to 9 already round up; 38 gives 4, then 40.
                number1 = answer / 10
                number1a = number1
                number2 = Math.Round(number1a) * 10
                answer2 = CStr(number2)
            End If


            Dim answer3 As String
            ' The distance to that multiple of ten; for 38 it is 2, and a units digit of 0 gives
            ' 0.
            answer3 = CStr(CDbl(answer2) - answer)
            'that answer3 should be EQUAL to the last digit
            If answer3 = check2(8) Then
                Return True
            Else
                Return False
            End If

        End If
        Return verifycode

    End Function

End Module
