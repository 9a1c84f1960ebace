' One class: each test sets the process's working folder, where Form1's Windows paths are plain file names.
Public Class Form1Tests
	Implements IDisposable

	Const Hosts As String = "C:\WINDOWS\system32\drivers\etc\HOSTS"
	Const HostsOff As String = Hosts & ".off"
	Private form As Form1

	' A new Form1, shown as the program shows it, in a fresh working folder holding the one file given.
	Private Sub Start(fileName As String)
		' Each call moves into a new, empty random folder under the temp directory, so files
		' written by an earlier Start in the same test are left behind and no longer seen.
		Directory.SetCurrentDirectory(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName)
		File.WriteAllText(fileName, "127.0.0.1 ads.example.com")
		Dim stubs As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs"))
		' Putting the stubs folder first on PATH means a program started by name resolves there
		' before any system copy; each Start prepends it again.
		Environment.SetEnvironmentVariable("PATH", stubs & Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
		form = New Form1()
		form.Show()
	End Sub

	''' <summary>
	''' Only the most recent form is disposed here, which is why tests that call Start twice dispose
	''' the first form themselves.
	''' </summary>
	Public Sub Dispose() Implements IDisposable.Dispose
		form.Dispose()
	End Sub

	<Fact>
	Public Sub StartShowsStatusOfHostsFile()
		Start(Hosts)
		Assert.Equal("Enabled", form.statusText.Text)
		Assert.False(form.enableButton.Enabled)
		Assert.True(form.disableButton.Enabled)
		form.Dispose()
		Start(HostsOff)
		Assert.Equal("Disabled", form.statusText.Text)
		Assert.True(form.enableButton.Enabled)
		Assert.False(form.disableButton.Enabled)
	End Sub

	<Fact>
	Public Sub TurnOffRenamesHostsAway()
		Start(Hosts)
		form.disableButton.PerformClick()
		Assert.False(File.Exists(Hosts))
		Assert.Equal("127.0.0.1 ads.example.com", File.ReadAllText(HostsOff))
		Assert.Equal("Disabled", form.statusText.Text)
		Assert.True(form.enableButton.Enabled)
		Assert.False(form.disableButton.Enabled)
		' With HOSTS already renamed away, a second click leaves HOSTS.off in place and the status
		' unchanged.
		form.disableButton.PerformClick()
		Assert.True(File.Exists(HostsOff))
		Assert.Equal("Disabled", form.statusText.Text)
		' A leftover HOSTS.off: the failed rename is reported in a message box, which is closed here.
		form.Dispose()
		Start(Hosts)
		File.WriteAllText(HostsOff, "leftover")
		Dim reported As String = Nothing
		' PerformClick does not return while the message box is open, so this timer fires from
		' inside the box's modal loop, records its title and closes it.
		Dim closer As New System.Windows.Forms.Timer With {.Interval = 100, .Enabled = True}
		AddHandler closer.Tick, Sub()
			For Each shown As System.Windows.Forms.Form In System.Windows.Forms.Application.OpenForms
				If shown IsNot form Then reported = shown.Text : shown.Close() : Exit For
			Next
		End Sub
		form.disableButton.PerformClick()
		closer.Dispose()
		Assert.NotNull(reported)
		Assert.Equal("leftover", File.ReadAllText(HostsOff))
		' The rename failed, so HOSTS.off keeps its own contents and the status still reads
		' Enabled.
		Assert.Equal("Enabled", form.statusText.Text)
	End Sub

	<Fact>
	Public Sub TurnOnRenamesHostsBack()
		Start(HostsOff)
		form.enableButton.PerformClick()
		Assert.True(File.Exists(Hosts))
		Assert.False(File.Exists(HostsOff))
		Assert.Equal("Enabled", form.statusText.Text)
	End Sub

	<Theory>
	<InlineData(Hosts)>
	<InlineData(HostsOff)>
	Public Sub EditFileOpensActiveFileInNotepad(active As String)
		Start(active)
		form.editButton.PerformClick()
		Dim waited As Integer = 0
		' AndAlso binds tighter than OrElse, so polling stops once the log is non-empty or after
		' about ten seconds.
		Do Until File.Exists("notepad.log") AndAlso File.ReadAllText("notepad.log") <> "" OrElse waited > 10000
			Threading.Thread.Sleep(50)
			waited += 50
		Loop
		Assert.Equal(active, File.ReadAllText("notepad.log").Trim())
	End Sub

	<Fact>
	Public Sub ExitClosesForm()
		Start(Hosts)
		form.exitButton.PerformClick()
		Assert.True(form.IsDisposed)
	End Sub

	<Fact>
	Public Sub FileExistsRule()
		Start(Hosts)
		' Here a name ending in "\" can be a plain file, which Dir would find.
		File.WriteAllText("C:\WINDOWS\system32\drivers\etc\", "")
		Assert.False(form.FileExists(""))
		' A name ending in a backslash counts as missing even though such a file now exists.
		Assert.False(form.FileExists("C:\WINDOWS\system32\drivers\etc\"))
		Assert.False(form.FileExists(HostsOff))
		Assert.True(form.FileExists(Hosts))
	End Sub
End Class
