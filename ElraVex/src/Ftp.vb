Option Strict Off
Option Explicit On

Imports System.IO

''' <summary>
''' A dialog that edits FTP and MySQL settings kept as two text files in the folder named by path.
''' On load it fills its text boxes from both files. On save it rewrites both files and closes only
''' if both writes succeed. Each file is read and written inside its own Try block, so a failure on
''' one still lets the other go ahead, with a message box for each failure.
''' </summary>
Public Class Ftp
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Folder holding both settings files, given without a trailing backslash because each handler
	''' appends one; both handlers use it, so it must be set before the form loads.
	''' </summary>
	Friend path As String
	
	Public Sub New()
		MyBase.New()
		
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	
	Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
		Me.Close()
	End Sub
	
	Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        ' Either Catch clears this flag, so after any failure the confirmation is skipped and the
        ' form stays open.
        Dim SettingsOK As Boolean = True
		'Save FTP settings
		Try
			
            ' False overwrites the file, and the line order here must match the order in which
            ' Ftp_Load reads the lines back.
            Dim outFile As New StreamWriter(path & "\" & "FTP.txt", False)
            outFile.AutoFlush = True
			outFile.WriteLine(TextBoxHost.Text)
			outFile.WriteLine(TextBoxUser.Text)
			outFile.WriteLine(TextBoxPass.Text)
			outFile.WriteLine(TextBoxDir.Text)
            outFile.WriteLine(TextBoxProgram.Text)
			outFile.Close()
		Catch
            MsgBox("Error cannot save FTP settings", MsgBoxStyle.Exclamation, "Error")
            SettingsOK = False
		End Try
		
		'Save MySQL settings
		Try
            Dim outFile As New StreamWriter(path & "\" & "acc2sqlp.a2s", False)
            outFile.AutoFlush = True
            outFile.WriteLine("[MySQL settings]")
            outFile.WriteLine("host=" & MySQLHost.Text.Trim)
            outFile.WriteLine("user=" & MySQLUser.Text.Trim)
            outFile.WriteLine("pass=" & MySQLPass.Text.Trim)
            outFile.WriteLine("port=" & MySQLPort.Text.Trim)
            outFile.WriteLine()
            outFile.WriteLine("[UGL settings]")
            outFile.WriteLine("sys_db=")
            outFile.WriteLine("ugl_user=")
            outFile.WriteLine("ugl_pass=")
            outFile.WriteLine()
            outFile.WriteLine("[database 1]")
            ' The source path always comes from path rather than from a text box, and Ftp_Load
            ' skips this line.
            outFile.WriteLine("src=" & path & "\vehicles.mdb")
            outFile.WriteLine("dest=" & MySQLDest.Text.Trim)
            outFile.WriteLine("acc_pwd=ACCESS_DB_PASSWORD")
            outFile.WriteLine("skip_idx=no")
            outFile.WriteLine("tabdef_only=no")
            outFile.Close()
        Catch
            MsgBox("Error cannot save MySQL settings", MsgBoxStyle.Exclamation, "Error")
            SettingsOK = False
		End Try
        If SettingsOK = True Then MsgBox("FTP and MySQL Settings Saved." & vbCrLf & "You must restart the program for changes to take affect.", MsgBoxStyle.Information, "Settings Saved")
		If SettingsOK = True Then Me.Close()
	End Sub
	
	Private Sub Ftp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Dim tamp As String
		Dim indexofTamp As Integer
		Try
			' If the file is missing, the message is shown and the boxes keep their designer
			' values.
			Dim inFile As New StreamReader(path & "\" & "FTP.txt")
			TextBoxHost.Text = inFile.ReadLine
			TextBoxUser.Text = inFile.ReadLine
			TextBoxPass.Text = inFile.ReadLine
			TextBoxDir.Text = inFile.ReadLine
            TextBoxProgram.Text = inFile.ReadLine
			inFile.Close()
        Catch
            MsgBox("Error cannot read FTP settings", MsgBoxStyle.Exclamation, "Error")
        End Try
		Try
			Using inFile As New StreamReader(path & "\" & "acc2sqlp.a2s")
            tamp = inFile.ReadLine 'section 1
			tamp = inFile.ReadLine 'host
			' The value is everything after the first "="; for example, "host=a=b" gives "a=b".
			' With no "=", IndexOf returns -1 and Remove(0, 0) keeps the whole line.
			indexofTamp = tamp.IndexOf("=")
			tamp = tamp.Remove(0, indexofTamp + 1)
			MySQLHost.Text = tamp
			tamp = inFile.ReadLine 'uname
			indexofTamp = tamp.IndexOf("=")
			tamp = tamp.Remove(0, indexofTamp + 1)
			MySQLUser.Text = tamp
			tamp = inFile.ReadLine 'password
			indexofTamp = tamp.IndexOf("=")
			tamp = tamp.Remove(0, indexofTamp + 1)
			MySQLPass.Text = tamp
			tamp = inFile.ReadLine 'port
			indexofTamp = tamp.IndexOf("=")
			tamp = tamp.Remove(0, indexofTamp + 1)
			MySQLPort.Text = tamp
			' These skipped lines are counted, not matched by name; a missing line gives Nothing,
			' and the next IndexOf call throws into the Catch below.
			tamp = inFile.ReadLine 'blank
			tamp = inFile.ReadLine 'section 2
			tamp = inFile.ReadLine 'db
			tamp = inFile.ReadLine 'user
			tamp = inFile.ReadLine 'pass
			tamp = inFile.ReadLine 'blank
			tamp = inFile.ReadLine 'section 3
			tamp = inFile.ReadLine 'src
            tamp = inFile.ReadLine 'dest
			indexofTamp = tamp.IndexOf("=")
			tamp = tamp.Remove(0, indexofTamp + 1)
			MySQLDest.Text = tamp
			inFile.Close()
			End Using
		Catch
            MsgBox("Error.. cannot read from MySQL settings", MsgBoxStyle.Exclamation, "Error")
		End Try
	End Sub
	
	Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.Click
		
	End Sub
End Class
