' Turns the Windows HOSTS file on and off by renaming it to HOSTS.off and back, and opens
' whichever name is current in Notepad. Check_Status judges the state only by whether HOSTS
' exists, shows it in statusText and enables only the button for the opposite action. Form load
' and both rename handlers call it, and the edit button reads the label it leaves.
Option Strict On
Option Explicit On

Friend Class Form1

	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		
	End Sub

	Private Sub disableButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles disableButton.Click
		Dim Path1 As String = "C:\WINDOWS\system32\drivers\etc\HOSTS"
		Dim Path2 As String = "C:\WINDOWS\system32\drivers\etc\HOSTS.off"
		' This button is enabled only when the last check found HOSTS present; if Rename fails (as when
		' HOSTS.off already exists), the error is reported and the files stay as they are.
		Try
			Rename(Path1, Path2)
		Catch ex As Exception
			MsgBox(ex.Message, MsgBoxStyle.Exclamation)
		End Try
		Call Check_Status()
	End Sub

	Private Sub enableButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles enableButton.Click
		Dim Path1 As String = "C:\WINDOWS\system32\drivers\etc\HOSTS.off"
		Dim Path2 As String = "C:\WINDOWS\system32\drivers\etc\HOSTS"
		Try
			Rename(Path1, Path2)
		Catch ex As Exception
			MsgBox(ex.Message, MsgBoxStyle.Exclamation)
		End Try
		' The refresh runs even after a failed rename, so the label and buttons follow what is
		' actually on disk.
		Call Check_Status()
	End Sub

	Private Sub Frame1_DragDrop(ByRef Source As System.Windows.Forms.Control, ByRef X As Single, ByRef Y As Single)
	End Sub

	Private Sub Check_Status()
		If FileExists("C:\WINDOWS\system32\drivers\etc\HOSTS") Then
			statusText.Text = "Enabled"
		Else
			statusText.Text = "Disabled"
		End If
		' This tests the label just written rather than calling FileExists a second time.
		If statusText.Text = "Enabled" Then
			enableButton.Enabled = False
			disableButton.Enabled = True
		Else
			enableButton.Enabled = True
			disableButton.Enabled = False
		End If
	End Sub

	Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Call Check_Status()
	End Sub

	Public Function FileExists(ByRef Fname As String) As Boolean
		' A path ending in a backslash names a folder, and Dir would then match files inside it,
		' so it counts as absent.
		If Fname = "" Or Strings.Right(Fname, 1) = "\" Then
			FileExists = False
		Else
			' By default Dir matches only normal files, so a hidden or system HOSTS reads as
			' absent.
			FileExists = Dir(Fname) <> ""
		End If
	End Function

	Private Sub exitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitButton.Click
		Close()
	End Sub

	Private Sub editButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editButton.Click
		Dim filePath As String
		If statusText.Text = "Disabled" Then
			filePath = "C:\WINDOWS\system32\drivers\etc\HOSTS.off"
		Else
			filePath = "C:\WINDOWS\system32\drivers\etc\HOSTS"
		End If
		Dim notepadPath As String = "C:\WINDOWS\notepad.exe"
		' Shell returns without waiting for Notepad, and the path is added unquoted after a single
		' space.
		Shell(notepadPath & " " & filePath, AppWinStyle.NormalFocus)
	End Sub
End Class
