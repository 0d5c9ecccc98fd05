''' <summary>
''' Lets the user pick the folder that holds vehicles.mdb and stores that folder as the single line
''' of path.txt beside the executable. On load it fills the explanatory label, shrinks the window
''' and prefills the text box from path.txt. OK and Cancel both accept a folder only when
''' vehicles.mdb exists in it. OK saves the choice. Cancel closes without saving, or, if the file is
''' missing and the user confirms, sets a registry value and exits the application.
''' </summary>
Public Class AppPath

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub ButtonBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBrowse.Click
        FolderBrowser.Description = "Select the directory that you want to use As the default."
        FolderBrowser.ShowNewFolderButton = False
        If FolderBrowser.ShowDialog = Windows.Forms.DialogResult.OK Then
            TextBoxPath.Text = FolderBrowser.SelectedPath
        End If
    End Sub


    ''' <summary>
    ''' Shared by Load and the button handlers, it holds the folder last read from path.txt or taken
    ''' from the text box.
    ''' </summary>
    Dim path As String
    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        path = TextBoxPath.Text
        ' The file name is appended after a backslash, so "C:\Program Files\ElraVex" is checked as
        ' "C:\Program Files\ElraVex\vehicles.mdb".
        If System.IO.File.Exists(TextBoxPath.Text + "\vehicles.mdb") = True Then


            'vehicle file is here so continue
            'write file
            Try
                ' False overwrites path.txt, so it keeps only the one line that Load reads back.
                Dim w As New System.IO.StreamWriter(Windows.Forms.Application.StartupPath + "\path.txt", False)
                w.AutoFlush = True
                w.WriteLine(TextBoxPath.Text)
                w.Close()
                Me.Close()
            Catch
                MsgBox("Error cannot write to path.txt", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, "Error")
                ' Returning leaves the dialog open so the user can retry after a write failure.
                Return
            End Try
            Me.Close()

        Else
            MsgBox("The location you have selected is invalid.  Please select a valid location.", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, "Error")
        End If

    End Sub

    Private Sub AppPath_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label2.Text = "By default ElraVex will be installed in the folder  'C:\Program Files\ElraVex'."
        Label2.Text = Label2.Text + vbCrLf + "To share the database in the server select the folder where the program is installed in the server (for example: \\server\elravex)."
        Label2.Text = Label2.Text + " In this case multiple users can access the same database at the same time."
        Label2.Text = Label2.Text + vbCrLf + "If you don't want to share the database select the program folder in your local computer (C:\Program Files\ElraVex)"
        ' Starts at height 200 to show only the upper part of the form; the Help button enlarges
        ' it to 344.
        Me.Size = New Size(496, 200)
        'read path from path.txt
        Try
            ' Any open or read failure, such as a missing path.txt, shows the error and closes the
            ' form.
            Dim r As New System.IO.StreamReader(Windows.Forms.Application.StartupPath + "\path.txt")
            path = r.ReadLine()
            r.Close()
        Catch
            MsgBox("Error: Cannot read path", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, "Error")
            Me.Close()
        End Try

        TextBoxPath.Text = path
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        path = TextBoxPath.Text
        If System.IO.File.Exists(path + "\vehicles.mdb") = True Then
            Me.Close()
        ElseIf MsgBox("You must choose the location of the ElraVex program folder on the server before you " + vbCrLf + "can begin using ElraVex. Are you sure you wish to cancel and quit the program?", MsgBoxStyle.YesNo, "Confirm Cancel") = MsgBoxResult.Yes Then
            Dim reg As Microsoft.Win32.RegistryKey
            ' Opens HKEY_LOCAL_MACHINE\Software for writing; CreateSubKey opens DVP or creates it
            ' if absent.
            reg = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software", True)
            Dim sk As Microsoft.Win32.RegistryKey
            sk = reg.CreateSubKey("DVP")
            Dim t As Object
            t = sk.GetValue("temp")
            ' Sets "temp" to 0 before the whole application exits.
            sk.SetValue("temp", 0)
            Windows.Forms.Application.Exit()
        End If
    End Sub

    Private Sub ButtonHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHelp.Click
        ' Grows the form back to its full height, showing the area hidden at load.
        Me.Size = New Size(496, 344)
    End Sub

End Class
