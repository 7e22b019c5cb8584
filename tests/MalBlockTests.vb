<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Each test runs in a fresh temporary folder made the current directory, where MalBlock's hosts
' file lands under Mono (Environment.SystemDirectory is empty there).
Public Class MalBlockTests
    Implements IDisposable

    Private ReadOnly hostsFile As String = Environment.SystemDirectory + "\drivers\etc\hosts"
    Private ReadOnly startFolder As String = Environment.CurrentDirectory
    Private ReadOnly folder As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName
    Private ReadOnly mainForm As New Form1()

    Public Sub New()
        Environment.CurrentDirectory = folder
        mainForm.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Blocker().Close()
        mainForm.Close()
        Environment.CurrentDirectory = startFolder
        IO.Directory.Delete(folder, True)
    End Sub

    ' The MalBlock that Form1's button shows: its default instance.
    Private Shared Function Blocker() As MalBlock
        Return Cloud_Antivirus_Total_Protection_2016.My.MyProject.Forms.MalBlock
    End Function

    <Fact>
    Public Sub BlockAppendsTheListToTheHostsFileEveryLoad()
        mainForm.Button1.PerformClick()

        Assert.True(Blocker().Visible)
        Assert.Equal("Success!", Blocker().Label1.Text)
        Assert.Equal("Malicious websites Blocked!", Blocker().Label2.Text)
        Dim entries = IO.File.ReadAllLines(hostsFile).Where(Function(l) l.EndsWith(" #CAV")).ToList()
        Assert.Equal(56, entries.Count)
        Assert.Equal("127.0.0.1 www.titsrp.com #CAV", entries.First())
        Assert.Equal("127.0.0.1 www.digitalking.it #CAV", entries.Last())

        Blocker().Close()
        mainForm.Button1.PerformClick()
        Assert.Equal(112, IO.File.ReadAllLines(hostsFile).Count(Function(l) l.EndsWith(" #CAV")))
    End Sub

    <Fact>
    Public Sub BlockReportsWhereTheHostsFileCannotBeWritten()
        ' A folder at the hosts file's path keeps it from being opened for writing, even as root.
        IO.Directory.CreateDirectory(hostsFile)
        Dim shown = Blocker()

        mainForm.Button1.PerformClick()

        Assert.True(shown.Visible)
        Assert.Equal("Failed!", shown.Label1.Text)
        Assert.Contains("hosts", shown.Label2.Text)
    End Sub

    <Fact>
    Public Sub CloseButtonClosesMalBlock()
        mainForm.Button1.PerformClick()
        Dim shown = Blocker()

        shown.Button1.PerformClick()

        Assert.True(shown.IsDisposed)
    End Sub

    <Fact>
    Public Sub OpenHostsFileButtonStartsNotepadOnTheHostsFile()
        ' A notepad.exe first on PATH that records the name it is handed.
        Dim handed = IO.Path.Combine(folder, "handed")
        IO.File.WriteAllText(IO.Path.Combine(folder, "notepad.exe"), "#!/bin/sh" & vbLf & "printf %s ""$1"" > " & handed & ".part && mv " & handed & ".part " & handed & vbLf)
        Process.Start("chmod", "+x notepad.exe").WaitForExit()
        Dim path = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", folder & IO.Path.PathSeparator & path)
        mainForm.Button1.PerformClick()

        Try
            Blocker().Button2.PerformClick()
            Dim waited = Stopwatch.StartNew()
            While Not IO.File.Exists(handed) AndAlso waited.Elapsed.TotalSeconds < 10
                Threading.Thread.Sleep(50)
            End While
        Finally
            Environment.SetEnvironmentVariable("PATH", path)
        End Try

        ' Mono splits the argument string as a shell would, so the backslashes are dropped.
        Assert.Equal("driversetchosts", IO.File.ReadAllText(handed))
    End Sub
End Class
