''' <summary>
''' Backups run through the Start button's handler, on a small tree in a temporary folder.
''' </summary>
Public Class BackupTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own folders.
    ''' </summary>
    Private ReadOnly src As String = NewDir()
    Private ReadOnly dest As String = NewDir()
    Private ReadOnly form As PelneVel.PelneVel

    Public Sub New()
        ' Two files to copy, a.txt and sub/b.tar.gz, plus skip/c.txt, which the setup below
        ' excludes.
        Directory.CreateDirectory(Path.Combine(src, "sub"))
        Directory.CreateDirectory(Path.Combine(src, "skip"))
        File.WriteAllText(Path.Combine(src, "a.txt"), "alpha")
        File.WriteAllText(Path.Combine(src, "sub", "b.tar.gz"), "beta")
        File.WriteAllText(Path.Combine(src, "skip", "c.txt"), "excluded")
        ' A fixed past time lets CopiesTheTreeButNotTheExcludedFolder check that the copy keeps
        ' the source's last write time.
        File.SetLastWriteTime(Path.Combine(src, "a.txt"), New DateTime(2020, 1, 2, 3, 4, 5))
        SaveSetup({src}, {Path.Combine(src, "skip")}, dest)
        form = LoadedForm()
        ' Both log options are turned on so that the copy and error lines the tests search for can
        ' appear in ListBox_Log.
        form.LogCopied_CheckBox.Checked = True
        form.LogErrors_CheckBox.Checked = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Run before the form is disposed, so a watch started by
        ' ContinuousBackupCopiesAFileWrittenAfterTheRun does not outlive it.
        Invoke(form, "clearWatcher")
        form.Dispose()
    End Sub

    ''' <summary>Where the backup keeps a copy of a source file: its full path below dest.</summary>
    Private Function Mirror(ByVal ParamArray parts() As String) As String
        ' Path.Combine returns a rooted second argument as it is, so the leading "/" is trimmed:
        ' src /tmp/s, dest /tmp/d and "a.txt" give /tmp/d/tmp/s/a.txt.
        Return Path.Combine(dest, Path.Combine(src, Path.Combine(parts)).TrimStart("/"c))
    End Function

    Private Function RunBackup() As String()
        Click(form, "cmdBackup_Click")
        ' Copied into an array when the click handler returns, so later runs do not change a
        ' result a test already holds.
        Return form.ListBox_Log.Items.Cast(Of String)().ToArray()
    End Function

    <Fact>
    Public Sub CopiesTheTreeButNotTheExcludedFolder()
        Dim log = RunBackup()

        Assert.Equal("alpha", File.ReadAllText(Mirror("a.txt")))
        Assert.Equal("beta", File.ReadAllText(Mirror("sub", "b.tar.gz")))
        Assert.Equal(New DateTime(2020, 1, 2, 3, 4, 5), File.GetLastWriteTime(Mirror("a.txt")))
        Assert.False(Directory.Exists(Mirror("skip")))
        ' Copies live in mirrored subfolders, so the only file directly in dest is HashSetup.xml.
        Assert.Equal({"HashSetup.xml"}, Directory.GetFiles(dest).Select(AddressOf Path.GetFileName))
        Assert.Contains("Copying File " & Path.Combine(src, "a.txt"), log)
        Assert.Contains("Excluding directory: " & Path.Combine(src, "skip"), log)
        Assert.Contains("Already copied Files: 2/", log)
        Assert.Contains("Files with errors: 0/", log)
        ' Two files copied, none failed, and two directories scanned: src and sub, since skip is
        ' excluded.
        Assert.Equal({"2", "0", "2"}, {form.FilesCopied_Label.Text, form.FilesErrors_Label.Text, form.DirectoriesScanned_Label.Text})
        ' setStopped enables these; Button_StartBackup stays on because the setup has a directory
        ' and an existing destination.
        Assert.True(form.Button_StartBackup.Enabled And form.ListBox_DirectoriesToBackup.Enabled And form.Label2.Enabled)
    End Sub

    <Fact>
    Public Sub CopiesOnlyWhatChangedInTheNextRuns()
        RunBackup()
        Assert.Contains("Already copied Files: 0/", RunBackup())

        ' New content of another length, so the next run copies a.txt again.
        File.WriteAllText(Path.Combine(src, "a.txt"), "alpha, longer")
        Assert.Contains("Already copied Files: 1/", RunBackup())
        Assert.Equal("alpha, longer", File.ReadAllText(Mirror("a.txt")))

        ' Same size and content, another time: the hash kept in HashSetup.xml spares the copy.
        File.SetLastWriteTime(Path.Combine(src, "sub", "b.tar.gz"), New DateTime(2021, 6, 7))
        Assert.Contains("Already copied Files: 0/", RunBackup())
        ' Same size and time, other content: only the hash tells.
        File.WriteAllText(Path.Combine(src, "sub", "b.tar.gz"), "BETA")
        File.SetLastWriteTime(Path.Combine(src, "sub", "b.tar.gz"), New DateTime(2021, 6, 8))
        Assert.Contains("Already copied Files: 1/", RunBackup())
        Assert.Equal("BETA", File.ReadAllText(Mirror("sub", "b.tar.gz")))
    End Sub

    <Fact>
    Public Sub CountsAFileThatCannotBeCopiedAsAnError()
        ' A folder where the copy of a.txt should go makes that copy fail, while b.tar.gz is still
        ' copied.
        Directory.CreateDirectory(Mirror("a.txt"))

        Dim log = RunBackup()

        Assert.Contains("Files with errors: 1/", log)
        Assert.Contains(log, Function(line) line.EndsWith("Error in copying file: Access to the file was denied. (0x5)"))
        Assert.Equal("beta", File.ReadAllText(Mirror("sub", "b.tar.gz")))

        ' An old copy of the same size stands where the copy failed: the next run still copies.
        Directory.Delete(Mirror("a.txt"))
        File.WriteAllText(Mirror("a.txt"), "ALPHA")
        RunBackup()
        ' The run copies again, so the failed copy was not taken as done.
        Assert.Equal("alpha", File.ReadAllText(Mirror("a.txt")))
    End Sub

    <Fact>
    Public Sub ContinuousBackupCopiesAFileWrittenAfterTheRun()
        form.CheckBox_ContinuouslyBackup.Checked = True
        form.NumericUpDown_RunEveryMinutes.Value = 1
        ' Reading Handle creates the window handle without showing the form, which calls
        ' marshalled onto the form from other threads need.
        Dim handle = form.Handle
        RunBackup()
        Assert.Contains("Watch-Task started", form.ListBox_Log.Items.Cast(Of String)())

        File.WriteAllText(Path.Combine(src, "sub", "new.txt"), "new")
        Dim deadline = DateTime.Now.AddSeconds(20)
        ' Polls for up to 20 seconds, pumping messages with DoEvents so that queued work on the
        ' form can run.
        Do Until File.Exists(Mirror("sub", "new.txt")) OrElse DateTime.Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop

        Assert.Equal("new", File.ReadAllText(Mirror("sub", "new.txt")))
        ' Start again stops the watching.
        RunBackup()
        ' started_watcher is a private Shared field, so it is read by reflection with Nothing as
        ' the target.
        Dim watchers = GetType(PelneVel.PelneVel).GetField("started_watcher", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)
        Assert.Empty(watchers.GetValue(Nothing))
    End Sub

    <Fact>
    Public Sub ExitWhenDoneClosesTheFormAtTheExitTimersTick()
        form.CheckBox_ExitWhenDone.Checked = True
        RunBackup()
        Assert.True(form.Timer_Exit.Enabled)

        Invoke(form, "Timer_Exit_Tick", form, EventArgs.Empty)

        Assert.True(form.IsDisposed OrElse Not form.Visible)
        Assert.False(form.Timer_Exit.Enabled)
    End Sub

    <Fact>
    Public Sub ShutdownWhenDoneStartsShutdownExeAtTheShutdownTimersTick()
        Dim calls As String = Path.Combine(NewDir(), "calls.log")
        Dim stubs As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../stubs"))
        ' Prepending the stubs folder with ":", the Unix PATH separator, lets a shutdown.exe there
        ' be found first; PELNEVEL_SHUTDOWN_LOG names the file read below.
        Environment.SetEnvironmentVariable("PELNEVEL_SHUTDOWN_LOG", calls)
        Environment.SetEnvironmentVariable("PATH", stubs & ":" & Environment.GetEnvironmentVariable("PATH"))
        form.CheckBox_Shutdown.Checked = True
        RunBackup()
        Assert.True(form.Timer_ShutDown.Enabled)

        Invoke(form, "Timer_ShutDown_Tick", form, EventArgs.Empty)

        ' The process runs apart from the test, so calls.log is polled for up to 10 seconds.
        Dim deadline = DateTime.Now.AddSeconds(10)
        Do Until File.Exists(calls) OrElse DateTime.Now > deadline
            Threading.Thread.Sleep(50)
        Loop
        Assert.Equal("shutdown.exe /s /t 0", File.ReadAllText(calls).Trim())
        Assert.False(form.Timer_ShutDown.Enabled)
    End Sub

    <Fact>
    Public Sub ARunStoppedByASecondClickDoesNotShutDown()
        form.CheckBox_Shutdown.Checked = True
        Dim stopped As Boolean
        ' At the first selected log line starting with "Copying File", Start is clicked once more,
        ' inside the running backup.
        AddHandler form.ListBox_Log.SelectedIndexChanged, Sub()
                                                              If stopped OrElse Not form.ListBox_Log.SelectedItem.ToString().StartsWith("Copying File") Then Return
                                                              stopped = True
                                                              Click(form, "cmdBackup_Click")
                                                          End Sub
        RunBackup()

        Assert.True(stopped)
        ' b.tar.gz was not copied, so the run stopped before reaching it.
        Assert.False(File.Exists(Mirror("sub", "b.tar.gz")))
        Assert.False(form.Timer_ShutDown.Enabled)
    End Sub

    <Fact>
    Public Sub TheTrayMenuStartsABackupAndExits()
        ' Item 0 of the tray menu starts a backup and item 1 exits.
        Assert.Same(form.ContextMenuStrip_TrayIcon, form.TSRnotifyIcon.ContextMenuStrip)
        form.ContextMenuStrip_TrayIcon.Items(0).PerformClick()
        Assert.Equal("alpha", File.ReadAllText(Mirror("a.txt")))

        ' A click on the status picture logs the short statistics again.
        form.ListBox_Log.Items.Clear()
        ' OnClick is protected, so it is called by reflection to raise the picture's Click event.
        Invoke(form.pctStatus, "OnClick", EventArgs.Empty)
        Assert.Contains("Already copied Files: 2/", form.ListBox_Log.Items.Cast(Of String)())

        form.ContextMenuStrip_TrayIcon.Items(1).PerformClick()
        Assert.True(form.IsDisposed)
    End Sub
End Class
