' Backs up the folders listed on the form into one destination folder, rebuilding each source path
' beneath it with the drive colon dropped. After a full pass it can keep watching those folders
' and copy what changes. cmdBackup_Click drives a run: runBackup loads the content-hash store
' HashSetup.xml from the destination, doBackup walks each source tree breadth first, doFileBackup
' decides per file whether to copy, and doTheFileCopy copies the file and records its new hash.
' With continuous backup on, startWatcher sets up FileSystemWatchers whose handlers queue paths in
' a shared list, and tmrWatcherStartTick drains that list on a timer. The run executes on the UI
' thread, so DoEvents and the shared _backupRunning flag let a second click stop it, while shared
' counters feed the status labels and the option boxes are stored through SettingsFile.
Imports System.IO

Partial Public Class PelneVel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by setRoutineBackupDir when the stored routine backup folder is on drive U: or W:.
    ''' cmdOpenRoutineBackupDir_LinkClick uses it to choose which of those two drives to open.
    ''' </summary>
    Private isRoutineBackupClient As Boolean

    ''' <summary>
    ''' Key-value store behind the option check boxes and the watch interval. Its file name is also
    ''' attached to the support message in cmdHelp_Click.
    ''' </summary>
    Private SettingsFile As Settings

    ''' <summary>
    ''' Run counters, reset in setStarted and raised by doBackup, doFileBackup and doTheFileCopy.
    ''' updateStatusOutput and writeShortLogStatistics show them, and watcher copies keep adding to
    ''' them until the next run resets them.
    ''' </summary>
    Private Shared m_CheckedFilesAll As Long
    Private Shared m_CheckedFiles As Long
    Private Shared m_NumCopiedFiles As Long
    Private Shared m_NumCopiedFilesErrors As Long
    Private Shared m_CheckedDirs As Long
    ''' <summary>
    ''' FileSystemWatchers created by startWatcher, one per source folder, kept here so clearWatcher
    ''' can turn them off.
    ''' </summary>
    Private Shared started_watcher As New ArrayList
    ''' <summary>
    ''' True from the click that starts a run until the click that stops it, or until a run without
    ''' watching ends. While watchers run it stays True, so the next click on the backup button
    ''' stops them. The loops in runBackup and doBackup check it to end early.
    ''' </summary>
    Private Shared _backupRunning As Boolean
    ''' <summary>
    ''' Time of the last status label refresh; updateStatusOutput redraws only when this is more
    ''' than 500 ms old.
    ''' </summary>
    Private Shared m_LastLabelUpdate As DateTime
    ''' <summary>
    ''' This is the queue of changed paths filled by the watcher handlers. A handler skips a path
    ''' that is already queued, though two events for one path on two threads at once can both
    ''' queue it. The handlers add on worker threads while a tick drains it on the UI thread, so it
    ''' is a synchronized list.
    ''' </summary>
    Private Shared my_files_to_backup As ArrayList = ArrayList.Synchronized(New ArrayList)
    ''' <summary>
    ''' Each child of the root element is named from the MD5 of a source file path (see
    ''' convertMD5toXmlSavableString) and holds the MD5 of that file's content, taken after its last
    ''' successful copy. doFileBackup reads it to skip unchanged files, and loadXmlFromSetup
    ''' replaces it at the start of each run.
    ''' </summary>
    Private Shared _xXMLHASHDOC As System.Xml.XmlDocument

#Region "TopControls"
    ''' <summary>
    ''' Prepares the form for a run. It clears the log, disables the controls that edit the source,
    ''' excluded and destination folders so the lists read during the run stay fixed, and zeroes the
    ''' shared counters.
    ''' </summary>
    Public Sub setStarted()
        Me.ListBox_Log.Items.Clear()
        log("Started...")
        Me.ToolStripMenuItem_StartStop.Text = ".Invisible View."
        Me.Button_ChangeDestination.Enabled = False
        Me.lblBackupDir.Enabled = False
        Me.Label2.Enabled = False
        Me.Button_AddWindowsDefaultDirs.Enabled = False
        Me.Button_RemoveExcluded.Enabled = False
        Me.Button_AddExcluded.Enabled = False
        Me.ListBox_DirectoriesToBackup.Enabled = False
        Me.ListBox_ExcludedDirs.Enabled = False
        Me.Button_AutoAddExcludedWindowsDirs.Enabled = False
        Me.cmdOpenRoutineBackupDir.Enabled = False
        m_CheckedDirs = 0
        m_NumCopiedFilesErrors = 0
        m_NumCopiedFiles = 0
        m_CheckedFilesAll = 0
        m_CheckedFiles = 0
        Me.lblStatus.Text = "Working..."
        Me.Animation_Timer.Enabled = True
        Me.Animation_Timer.Start()
    End Sub
    ''' <summary>
    ''' Serves both the button and the menu item, and acts as a toggle. Because the run pumps
    ''' messages through DoEvents, a second click arrives as a nested call of this same handler
    ''' while the first is still inside runBackup.
    ''' </summary>
    Private Sub cmdBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_StartBackup.Click, ToolStripMenuItem_StartStop.Click


        ' Without an existing destination folder, a click neither starts nor stops anything.
        If My.Computer.FileSystem.DirectoryExists(TextBox_DestinationDirectory.Text) = False Then
            Exit Sub
        End If

        ' Stop branch: turns off the watchers, restores the controls and clears the flag, which
        ' also ends a scan still running further down the call stack.
        If _backupRunning = True Then
            clearWatcher()
            setStopped()
            _backupRunning = False
        Else

            _backupRunning = True
            If _backupRunning Then
                Me.Main_TabControl.SelectedTab = Me.Log_TabPage
                setStarted()

                ' runBackup returns either after all folders are done or as soon as a stop click
                ' clears the flag.
                runBackup()
                writeShortLogStatistics()
                ' A run stopped by that click ends here: no watching, no shutdown, no exit.
                If _backupRunning = False Then Exit Sub


                ' With continuous backup the flag stays True and the watchers take over. Otherwise
                ' the run ends here and the optional shutdown or exit is scheduled.
                If Me.CheckBox_ContinuouslyBackup.Checked Then
                    startWatcher()
                Else
                    setStopped()
                    _backupRunning = False
                    ' Both timers wait 30 seconds after the run. Unchecking the shutdown box in
                    ' that time stops Timer_ShutDown (see cbxRunTaskShutdown_Click).
                    If Me.CheckBox_Shutdown.Checked Then
                        Timer_ShutDown.Interval = 30 * 1000
                        Timer_ShutDown.Enabled = True
                        Timer_ShutDown.Start()
                        log("Timer started..")
                    End If
                    If Me.CheckBox_ExitWhenDone.Checked Then
                        Timer_Exit.Interval = 30 * 1000
                        Timer_Exit.Enabled = True
                        Timer_Exit.Start()
                        log("Shutdown timer started..")
                    End If
                End If

            End If
        End If

    End Sub
#End Region

#Region "Main Backup Method"
    ''' <summary>
    ''' Loads the hash store from the current destination before any file is compared, then backs up
    ''' each listed source folder, in list order, into that destination.
    ''' </summary>
    Public Sub runBackup()
        Dim k As Integer
        loadXmlFromSetup()
        For k = 0 To Me.ListBox_DirectoriesToBackup.Items.Count - 1
            ' Checked before each folder, so a stop click between folders ends the run.
            If _backupRunning = False Then Exit Sub
            doBackup(Me.ListBox_DirectoriesToBackup.Items(k).ToString, Me.TextBox_DestinationDirectory.Text)
        Next
        ' The counters show the run's final totals, whatever the last refresh was.
        m_LastLabelUpdate = DateTime.MinValue
        updateStatusOutput()
    End Sub

    ''' <summary>
    ''' Walks one source tree breadth first. startDirs is a queue: its front entry is scanned, that
    ''' folder's subfolders are appended to the end, and then the entry is removed. Exclusion is
    ''' tested before subfolders are queued, so an excluded folder's whole subtree is skipped. The
    ''' hash store is saved once the tree is done.
    ''' </summary>
    Public Sub doBackup(ByVal strFromDirectory As String, ByVal strToDirectory As String)
        Dim startDirs As New ObjectModel.Collection(Of String)
        Dim tmpFolder As String
        ' Ensures a trailing backslash. doFileBackup builds its target paths from the text box,
        ' not from this parameter.
        If Not (strToDirectory.Substring(strToDirectory.Length - 1) = "\") Then strToDirectory = strToDirectory & "\"
        ' A missing source folder is passed over without a log entry and still leads to the save
        ' at the end.
        If My.Computer.FileSystem.DirectoryExists(strFromDirectory) AndAlso My.Computer.FileSystem.DirectoryExists(strToDirectory) Then
            startDirs.Add(strFromDirectory)
            Do While startDirs.Count > 0
                If _backupRunning = False Then Exit Sub

                Dim Found As Boolean
                Found = False
                ' Exclusion is a plain, case-sensitive substring test with a backslash added to
                ' both sides. With "C:\Temp" excluded, "C:\Temp" and "C:\Temp\Sub" match, because
                ' "C:\Temp\" occurs in "C:\Temp\" and in "C:\Temp\Sub\", but "C:\Temporary" does
                ' not. Each matching entry adds its own log line.
                For excludeIndex As Integer = 0 To Me.ListBox_ExcludedDirs.Items.Count - 1
                    tmpFolder = Me.ListBox_ExcludedDirs.Items(excludeIndex).ToString & "\"

                    If (startDirs(0) & "\").IndexOf(tmpFolder) >= 0 Then
                        Found = True
                        log("Excluding directory: " & startDirs.Item(0))
                    End If

                Next
                If Not Found Then
                    'start backup of files for the directory
                    Dim dirs As ObjectModel.ReadOnlyCollection(Of String)
                    Try
                        ' If listing subfolders fails, the error goes to the log file only, and
                        ' the files of this folder are still scanned.
                        dirs = My.Computer.FileSystem.GetDirectories(startDirs.Item(0))
                        For Each dir As String In dirs
                            If _backupRunning = False Then Exit Sub
                            startDirs.Add(dir)
                        Next
                    Catch ex As Exception
                        writelog("Error while copying: " & ex.Message)
                    Finally
                        dirs = Nothing
                    End Try
                    Dim myFiles As ObjectModel.ReadOnlyCollection(Of String)
                    Try


                        If Me.LogScanned_CheckBox.Checked Then
                            log("Scanning files in: " & startDirs.Item(0))
                        End If
                        ' This runs on the UI thread, so DoEvents is what lets a second click on
                        ' the backup button get through. That click sets _backupRunning to False,
                        ' which the loop checks to stop.
                        System.Windows.Forms.Application.DoEvents()
                        m_CheckedDirs = m_CheckedDirs + 1
                        myFiles = My.Computer.FileSystem.GetFiles(startDirs.Item(0), FileIO.SearchOption.SearchTopLevelOnly)
                        If myFiles IsNot Nothing Then
                            ' Adds one more than the file count, so a folder with 3 files raises
                            ' the located total by 4.
                            m_CheckedFilesAll = m_CheckedFilesAll + (myFiles.Count + 1)
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        ' Each file goes through doFileBackup, which catches its own errors, so
                        ' one failing file does not stop the folder.
                        For i As Integer = 0 To myFiles.Count - 1
                            m_CheckedFiles = m_CheckedFiles + 1
                            If _backupRunning = False Then Exit Sub
                            doFileBackup(myFiles.Item(i))
                            System.Windows.Forms.Application.DoEvents()
                        Next i


                    Catch ex As Exception
                        writelog("Error scanning files: " & ex.Message)
                    End Try
                    myFiles = Nothing
                End If
                updateStatusOutput()
                ' The front entry is removed only after it is scanned, so the loop ends once no
                ' queued folder remains.
                startDirs.RemoveAt(0)
                System.GC.Collect()
            Loop

        End If
        ' Reached when the walk finishes or the source is missing. An early Exit Sub after a stop
        ' leaves this run's new hashes unsaved here.
        saveXmlToSetup()
    End Sub

    ''' <summary>
    ''' Decides whether one source file needs copying and copies it. Both the full scan and the
    ''' watcher drain use it; the drain passes paths straight from the queue without the
    ''' excluded-folder test.
    ''' </summary>
    Private Sub doFileBackup(ByVal fromFileName As String)
        Try
            Dim toFileName As String
            Dim result As Boolean
            'get toFileName from fromFileName
            toFileName = Me.TextBox_DestinationDirectory.Text & "\" & fromFileName.Replace(":", "")
            Dim windowsroot As Boolean
            windowsroot = False
            ' Remembers a share destination, because the backslash cleanup below also collapses
            ' its leading "\\".
            If toFileName.StartsWith("\\") Then windowsroot = True
            ' Two passes collapse a run of up to four backslashes to one: "D:\Bak\\\srv" becomes
            ' "D:\Bak\\srv" and then "D:\Bak\srv". With destination "D:\" the joint "D:\\C"
            ' becomes "D:\C".
            toFileName = toFileName.Replace("\\", "\")
            toFileName = toFileName.Replace("\\", "\")
            ' Restores the share prefix: "\\nas\bak\C\x.txt", cleaned to "\nas\bak\C\x.txt",
            ' becomes "\\nas\bak\C\x.txt" again.
            If windowsroot Then toFileName = "\" & toFileName
            result = True
            ' check if file already exists in backup
            If Me.CheckBox_BackupEvenIfCompared.Checked = False Then
                ' With "backup even if compared" checked, or with no copy at the target, the file
                ' is copied. Otherwise it is skipped unless the sizes differ or, when the write
                ' times differ, the stored content hash is missing or differs. Same size and same
                ' write time skip the file without reading it.
                If My.Computer.FileSystem.FileExists(toFileName) Then
                    result = False
                    Dim f_from As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(fromFileName)
                    Dim f_to As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(toFileName)

                    If f_from.Length <> f_to.Length Then result = True

                    ' Hashing reads the whole source file, so it happens only when the write times
                    ' differ. For example, a file with the same size and a different time, whose
                    ' content hash equals the stored one, is skipped.
                    If f_from.LastWriteTime <> f_to.LastWriteTime Then
                        Dim strHash As String = getMD5HashOfFile(fromFileName)
                        ' The store is keyed by the plain source path, the same form
                        ' saveFileHashIntoSetup produces after stripping the long-path prefix.
                        If _xXMLHASHDOC.DocumentElement.Item(convertMD5toXmlSavableString(fromFileName)) Is Nothing OrElse strHash <> _xXMLHASHDOC.DocumentElement.Item(convertMD5toXmlSavableString(fromFileName)).InnerXml Then
                            result = True
                        End If
                    End If
                End If
            End If

            If result = True Then
                If Me.LogCopied_CheckBox.Checked Then log("Copying File " & fromFileName)
                doTheFileCopy(fromFileName, toFileName)
                If Me.LowPriority_CheckBox.Checked Then
                    System.Threading.Thread.Sleep(1)
                End If
                ' Counts every attempted copy, including ones doTheFileCopy reports as failed;
                ' those also raise the error counter there.
                m_NumCopiedFiles = m_NumCopiedFiles + 1
            End If
            ' Throttled label refresh; it also pumps messages so the form stays responsive between
            ' files.
            updateStatusOutput()

            If result = False Then
                If Me.LogSkipped_CheckBox.Checked Then log("File already exists, passing " & fromFileName)
            End If
            System.Windows.Forms.Application.DoEvents()

        Catch ex As Exception
            writelog("Error in copying file: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Redraws the five counter labels at most once every 500 ms. After a redraw at t = 200 ms, the
    ''' next one comes at the first call after t = 700 ms. DoEvents runs on every call, whatever the
    ''' throttle decides.
    ''' </summary>
    Private Sub updateStatusOutput()
        If m_LastLabelUpdate.AddMilliseconds(500) < Now Then
            Me.FilesCopied_Label.Text = m_NumCopiedFiles.ToString
            Me.FilesLocated_Label.Text = m_CheckedFilesAll.ToString
            Me.FilesScanned_Label.Text = m_CheckedFiles.ToString
            Me.FilesErrors_Label.Text = m_NumCopiedFilesErrors.ToString
            Me.DirectoriesScanned_Label.Text = m_CheckedDirs.ToString
            m_LastLabelUpdate = Now
        End If
        System.Windows.Forms.Application.DoEvents()
    End Sub

#End Region

#Region "Options"
    ''' <summary>
    ''' Each option check box writes its state to SettingsFile as soon as it is clicked, and
    ''' loadOptionsFromSettings reads the same keys back.
    ''' </summary>
    Private Sub cbxLogCheckingFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogScanned_CheckBox.Click
        SettingsFile.setKeyValueBoolean("LogCheckedFiles", Me.LogScanned_CheckBox.Checked)
    End Sub

    Private Sub cbxLogCopyingFiles_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LogCopied_CheckBox.Click
        SettingsFile.setKeyValueBoolean("LogCopyingFiles", Me.LogCopied_CheckBox.Checked)
    End Sub

    Private Sub cbxLogNotCopiedFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogSkipped_CheckBox.Click
        SettingsFile.setKeyValueBoolean("LogAlreadyCopiedFiles", Me.LogSkipped_CheckBox.Checked)
    End Sub

    Private Sub cbxLogErrors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogErrors_CheckBox.Click
        SettingsFile.setKeyValueBoolean("LogErrors", Me.LogErrors_CheckBox.Checked)
    End Sub

    Private Sub cbxLogExtended_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogToFile_CheckBox.Click
        SettingsFile.setKeyValueBoolean("LogExtended", Me.LogToFile_CheckBox.Checked)
    End Sub

    ''' <summary>
    ''' The low-priority box is stored under the key "EnableCloning", and loadOptionsFromSettings
    ''' reads it back under that key, so both must change together.
    ''' </summary>
    Private Sub cbxCopingUsleep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LowPriority_CheckBox.Click
        SettingsFile.setKeyValueBoolean("EnableCloning", Me.LowPriority_CheckBox.Checked)
    End Sub

    ''' <summary>Puts the options that the handlers above saved back into their controls.</summary>
    Private Sub loadOptionsFromSettings()
        ' A box is checked only when its stored text equals Boolean.TrueString; any other stored
        ' text leaves it unchecked.
        LogScanned_CheckBox.Checked = SettingsFile.getKeyValueString("LogCheckedFiles") = Boolean.TrueString
        LogCopied_CheckBox.Checked = SettingsFile.getKeyValueString("LogCopyingFiles") = Boolean.TrueString
        LogSkipped_CheckBox.Checked = SettingsFile.getKeyValueString("LogAlreadyCopiedFiles") = Boolean.TrueString
        LogErrors_CheckBox.Checked = SettingsFile.getKeyValueString("LogErrors") = Boolean.TrueString
        LogToFile_CheckBox.Checked = SettingsFile.getKeyValueString("LogExtended") = Boolean.TrueString
        LowPriority_CheckBox.Checked = SettingsFile.getKeyValueString("EnableCloning") = Boolean.TrueString
        CheckBox_ContinuouslyBackup.Checked = SettingsFile.getKeyValueString("StartRunningTask_Watcher") = Boolean.TrueString
        CheckBox_RunAtStartup.Checked = SettingsFile.getKeyValueString("StartRunningTask_Timer") = Boolean.TrueString
        CheckBox_Shutdown.Checked = SettingsFile.getKeyValueString("StartRunningTask_Shutdown") = Boolean.TrueString
        ' Matches cbxRunTaskShutdown_Click: exit-when-done cannot be chosen while shutdown is.
        CheckBox_ExitWhenDone.Enabled = Not CheckBox_Shutdown.Checked
        RadioButton_Minutes.Checked = SettingsFile.getKeyValueString("StartRunningTask") = Boolean.TrueString
        ' The stored text is converted to the control's Decimal value on assignment, so
        ' non-numeric text, or a value outside the control's Minimum and Maximum, throws here.
        If SettingsFile.getKeyValueString("minTimer") <> String.Empty Then NumericUpDown_RunEveryMinutes.Value = SettingsFile.getKeyValueString("minTimer")
    End Sub

    ''' <summary>
    ''' After the Options dialog closes, reads the routine backup folder stored through GetSetting
    ''' under application "PelneVel", section "Settings". The machine counts as a client when that
    ''' folder starts with "U:" or "W:". The button caption is rebuilt each time from "Server" or
    ''' "Client (running)" plus " (Click to change)".
    ''' </summary>
    Private Sub setRoutineBackupDir(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetBackupServer.Click

        Options.ShowDialog(Me)
        Dim rootdir As String = GetSetting("PelneVel", "Settings", "RoutineBackupDir", String.Empty)
        isRoutineBackupClient = False
        Me.cmdSetBackupServer.Text = "Server"
        Me.cmdOpenRoutineBackupDir.Enabled = False

        If rootdir <> String.Empty Then
            Dim prefix As String
            prefix = rootdir.Substring(0, 2)
            If prefix = "U:" Then
                Me.cmdSetBackupServer.Text = "Client (running)"
                isRoutineBackupClient = True
            ElseIf prefix = "W:" Then
                Me.cmdSetBackupServer.Text = "Client (running)"
                isRoutineBackupClient = True
            End If
        End If
        Me.cmdSetBackupServer.Text &= " (Click to change)"
    End Sub


    ''' <summary>
    ''' Opens W: when this machine is not a client and U: when it is, through openLink.
    ''' </summary>
    Private Sub cmdOpenRoutineBackupDir_LinkClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles cmdOpenRoutineBackupDir.LinkClicked
        If isRoutineBackupClient = False Then
            openLink("W:")
        Else
            openLink("U:")
        End If
    End Sub

#End Region

#Region "Logging"
    ''' <summary>
    ''' Appends one ASCII line to logfile.log in the folder returned by getAppdataDir. Exceptions
    ''' are swallowed, so a failed log write does not interrupt the caller.
    ''' </summary>
    Public Sub writelog(ByVal stringtowrite As String)
        Try
            My.Computer.FileSystem.WriteAllText(getAppdataDir() & "\logfile.log", stringtowrite & vbNewLine, True, System.Text.Encoding.ASCII)
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Watcher functions"
    ''' <summary>
    ''' Disables event raising on each watcher before dropping them from the list. The handlers stay
    ''' attached, but a watcher with raising disabled fires no events.
    ''' </summary>
    Public Sub clearWatcher()
        If started_watcher.Count > 0 Then
            Dim k As Integer
            For k = 0 To started_watcher.Count - 1
                Dim watcher As FileSystemWatcher = started_watcher(k)
                watcher.EnableRaisingEvents = False
            Next
        End If

        GC.Collect()
        started_watcher.Clear()
        System.GC.Collect()
    End Sub


    ''' <summary>
    ''' Starts one watcher per source folder, covering subfolders, after clearing any earlier set so
    ''' watchers are not doubled. It does nothing when SettingsFile.currentlyBackupping() returns
    ''' True, when continuous backup is off, or when the destination is missing.
    ''' </summary>
    Public Sub startWatcher()
        'Stop If started already
        If SettingsFile.currentlyBackupping() Then Exit Sub
        clearWatcher()
        'Exit if no task
        If CheckBox_ContinuouslyBackup.Checked = False Then Exit Sub
        If My.Computer.FileSystem.DirectoryExists(Me.TextBox_DestinationDirectory.Text) = False Then Exit Sub

        Dim i As Integer
        For i = 0 To Me.ListBox_DirectoriesToBackup.Items.Count - 1
            Dim fsw As New FileSystemWatcher
            fsw.Path = Me.ListBox_DirectoriesToBackup.Items(i).ToString
            ' An empty Filter makes the watcher report every file.
            fsw.Filter = String.Empty
            fsw.IncludeSubdirectories = True
            ' These handlers run on thread-pool threads, so they only queue paths and log through
            ' log, which marshals to the UI thread.
            AddHandler fsw.Changed, AddressOf fsw_Changed
            AddHandler fsw.Created, AddressOf fsw_Created
            AddHandler fsw.Renamed, AddressOf fsw_Renamed
            fsw.EnableRaisingEvents = True
            started_watcher.Add(fsw)
        Next i
        log("Watch-Task started")
        ' The timer does not copy on each event. It drains the queued paths once per interval, so
        ' repeated changes to one file within an interval lead to one copy.
        Timer_WatchCopy.Enabled = True
        If SettingsFile.getKeyValueString("StartRunningTask") = Boolean.TrueString Then
            ' NumericUpDown_RunEveryMinutes is read as minutes or seconds, so 5 minutes gives 300000 ms and 5
            ' seconds gives 5000 ms.
            Timer_WatchCopy.Interval = 60000 * Convert.ToInt32(Me.NumericUpDown_RunEveryMinutes.Value)
        Else
            Timer_WatchCopy.Interval = 1000 * Convert.ToInt32(Me.NumericUpDown_RunEveryMinutes.Value)
        End If
        Timer_WatchCopy.Start()
    End Sub

    Delegate Sub log_d(ByVal e As String)

    ''' <summary>
    ''' Writes three of the counters to the log list and the log file.
    ''' </summary>
    Private Sub writeShortLogStatistics()
        log("New Backupped Files: " & m_CheckedFilesAll & "/")
        log("Already copied Files: " & m_NumCopiedFiles & "/")
        log("Files with errors: " & m_NumCopiedFilesErrors & "/")
    End Sub

    ''' <summary>
    ''' Callable from any thread. Off the UI thread it calls itself through Invoke, which waits
    ''' until the UI thread has added the line. The IsDisposed check keeps it from invoking on a
    ''' form closed while a watcher event was pending.
    ''' </summary>
    Private Sub log(ByVal e As String)
        If Me.ListBox_Log.InvokeRequired Then
            Dim log_del As New log_d(AddressOf Me.log)
            If Me.IsDisposed Then Exit Sub
            Me.Invoke(log_del, e)
        Else
            ' Selecting the last item scrolls the list to the newest line; the line is also
            ' appended to the log file.
            Me.ListBox_Log.Items.Add(e)
            Me.ListBox_Log.SelectedIndex = Me.ListBox_Log.Items.Count - 1
            writelog(e)
        End If
    End Sub

    ''' <summary>
    ''' Changed also fires for folders, and FileExists filters them out so only files are queued.
    ''' The IndexOf test keeps a path from being queued twice before the next drain.
    ''' </summary>
    Private Sub fsw_Changed(ByVal sender As Object, ByVal e As FileSystemEventArgs)
        If My.Computer.FileSystem.FileExists(e.FullPath) Then
            If my_files_to_backup.IndexOf(e.FullPath) < 0 Then
                log("Edited File: " & e.FullPath)
                my_files_to_backup.Add(e.FullPath)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Created and Renamed queue paths without a file test, so new or renamed folders enter the
    ''' queue and are dropped by the FileExists check in tmrWatcherStartTick. A rename queues only
    ''' the new path.
    ''' </summary>
    Private Sub fsw_Created(ByVal sender As Object, ByVal e As FileSystemEventArgs)
        If my_files_to_backup.IndexOf(e.FullPath) < 0 Then
            my_files_to_backup.Add(e.FullPath)
            log("New File: " & e.FullPath)
        End If
    End Sub

    Private Sub fsw_Renamed(ByVal sender As Object, ByVal e As RenamedEventArgs)
        If my_files_to_backup.IndexOf(e.FullPath) < 0 Then
            my_files_to_backup.Add(e.FullPath)
            log("Renamed File: " & e.FullPath)
        End If
    End Sub

    ''' <summary>
    ''' Besides saving the setting, refreshes the folder display through refreshSetupDirectories.
    ''' </summary>
    Private Sub cbxRunTaskWatcher_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_ContinuouslyBackup.Click
        SettingsFile.setKeyValueBoolean("StartRunningTask_Watcher", Me.CheckBox_ContinuouslyBackup.Checked)
        refreshSetupDirectories()
    End Sub
    Private Sub cbxRunTaskTimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_RunAtStartup.Click
        SettingsFile.setKeyValueBoolean("StartRunningTask_Timer", Me.CheckBox_RunAtStartup.Checked)
    End Sub

    ''' <summary>
    ''' Any click on the shutdown box cancels a pending shutdown timer, so unchecking it within 30
    ''' seconds after a run stops the shutdown. Timer_Exit is not touched here.
    ''' </summary>
    Private Sub cbxRunTaskShutdown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Shutdown.Click

        Me.Timer_ShutDown.Enabled = False
        Me.Timer_ShutDown.Stop()
        If Me.CheckBox_Shutdown.Checked Then
            Me.CheckBox_ExitWhenDone.Enabled = False
        Else
            Me.CheckBox_ExitWhenDone.Enabled = True
        End If
        SettingsFile.setKeyValueBoolean("StartRunningTask_Shutdown", Me.CheckBox_Shutdown.Checked)
    End Sub
#End Region

#Region "Start Watcher functions"
    ''' <summary>
    ''' Drains the watcher queue once per interval. The timer is stopped first because doFileBackup
    ''' pumps messages, and a tick arriving during the drain could start a second drain over the
    ''' same list.
    ''' </summary>
    Private Sub tmrWatcherStartTick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_WatchCopy.Tick
        Me.Timer_WatchCopy.Stop()
        If my_files_to_backup.Count > 0 Then
            ' If the destination is missing, the queue is kept as it is for a later tick.
            If My.Computer.FileSystem.DirectoryExists(Me.TextBox_DestinationDirectory.Text) = True Then
                Me.Animation_Timer.Enabled = True
                Me.Animation_Timer.Start()
                Dim i As Integer
                ' The loop bound is fixed when the loop starts, and each pass takes and removes
                ' the front entry, so paths queued during the drain wait for the next tick. Three
                ' queued paths give three passes even if a fourth arrives meanwhile.
                For i = 0 To my_files_to_backup.Count - 1
                    ' A path whose file no longer exists is dropped without copying.
                    If My.Computer.FileSystem.FileExists(my_files_to_backup(0).ToString) Then doFileBackup(my_files_to_backup(0).ToString)
                    my_files_to_backup.RemoveAt(0)
                Next
                Me.Animation_Timer.Enabled = False
                Me.Animation_Timer.Stop()
                Me.TSRnotifyIcon.Icon = My.Resources.sellavex02
            End If
        End If
        ' Saves the hash store loaded by runBackup. In cmdBackup_Click, watchers start only after
        ' runBackup, so the document is already loaded when this runs.
        saveXmlToSetup()
        Me.Timer_WatchCopy.Start()
    End Sub

#End Region

#Region "Timer Functions"

    Private Sub tmrMainTimerTick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' The interval is handed on every tick; SettingsFile writes it only when it has changed.
        SettingsFile.setKeyValueInteger("minTimer", Convert.ToInt32(Me.NumericUpDown_RunEveryMinutes.Value))
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click, ToolStripMenuItem_ExitProgram.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Stops itself first so the command is started once; "/s /t 0" asks Windows to shut down with
    ''' no delay.
    ''' </summary>
    Private Sub Timer_ShutDown_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_ShutDown.Tick
        Timer_ShutDown.Stop()
        System.Diagnostics.Process.Start("shutdown.exe", "/s /t 0")
    End Sub
    ''' <summary>
    ''' Stops itself and closes the form once, 30 seconds after a run without continuous backup.
    ''' </summary>
    Private Sub Timer_Exit_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Exit.Tick
        Timer_Exit.Stop()
        Me.Close()
    End Sub
    Private Sub pctStatus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pctStatus.Click
        writeShortLogStatistics()
    End Sub

#End Region

#Region "Links, registration and support"
    ''' <summary>
    ''' Opens a web address or a drive as the desktop does: off Windows through xdg-open, which
    ''' Mono's Process.Start does not reach here.
    ''' </summary>
    Public Shared Sub openLink(ByVal target As String)
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then
            System.Diagnostics.Process.Start(target)
        Else
            System.Diagnostics.Process.Start("xdg-open", target)
        End If
    End Sub

    Private Sub lblInfo_Click(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblInfo.LinkClicked
        openLink("http://forum.example")
    End Sub
    Private Sub mn_logo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_logo.Click
        openLink("http://forum.example")
    End Sub


    Private Sub RegisterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegisterToolStripMenuItem.Click
        Dim my_new_registration As New Registration
        my_new_registration.ShowDialog(Me)
        my_new_registration.Dispose()
    End Sub

    ''' <summary>
    ''' Builds a support message with the settings file and the log file attached, sets the
    ''' application version, shows it modally and disposes it.
    ''' </summary>
    Private Sub cmdHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EmailSupportToolStripMenuItem.Click
        Dim my_new_help As New Help
        my_new_help.addFileToMessage(SettingsFile.getXmlFileName())
        my_new_help.addFileToMessage(getAppdataDir() & "\logfile.log")

        my_new_help.strVersion = My.Application.Info.Version.ToString
        my_new_help.ShowDialog()
        my_new_help.Dispose()

    End Sub

#End Region

#Region "Home Tab"

#Region "Home Tab Functions"

    ''' <summary>
    ''' Picks a folder that exists, trying in order the given folder, My Documents and the Desktop,
    ''' then falling back to "C:" without checking it. An empty argument becomes My Documents, which
    ''' is returned if it exists. Each step sits in its own Try, so a failing lookup moves on to the
    ''' next step.
    ''' </summary>
    Private Function CheckRoutineBackupDir(ByVal strRoutineBackupDir As String) As String
        Dim result As String = strRoutineBackupDir
        Try
            If result = String.Empty Then
                result = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            End If
        Catch ex As Exception
        End Try
        Try
            If Not (My.Computer.FileSystem.DirectoryExists(result)) Then
                result = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            Else
                Return result
            End If
        Catch ex As Exception
        End Try

        Try
            If Not (My.Computer.FileSystem.DirectoryExists(result)) Then
                result = My.Computer.FileSystem.SpecialDirectories.Desktop
            Else
                Return result
            End If
        Catch ex As Exception

        End Try

        Try
            If Not (My.Computer.FileSystem.DirectoryExists(result)) Then
                result = "C:"
            End If
        Catch ex As Exception

        End Try
        Return result
    End Function

    ''' <summary>
    ''' Reads a string value under HKEY_CURRENT_USER\Software\PelneVel. GetValue returns Nothing
    ''' when the key is absent and the given default when only the value name is absent, so both
    ''' cases give an empty string.
    ''' </summary>
    Public Function getHKEYValueString(ByVal stringKey As String) As String
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelneVel", stringKey, String.Empty) Is Nothing Then
            Return String.Empty
        Else
            Return My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelneVel", stringKey, String.Empty).ToString
        End If
    End Function

    ''' <summary>
    ''' Writes the value as a registry string, creating the key if it does not exist.
    ''' </summary>
    Public Sub setHKEYValueString(ByVal stringKey As String, ByVal stringValue As String)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PelneVel", stringKey, stringValue, Microsoft.Win32.RegistryValueKind.String)
    End Sub

    Public Shared Function getAppdataDir() As String
        ' UserAppDataPath ends in a version folder, and cutting at its folder part drops it.
        ' For example, "...\App\<version>" becomes "...\App", so the log file stays in the same
        ' place across versions.
        Return IO.Path.GetDirectoryName(Application.UserAppDataPath)
    End Function

#End Region

#Region "Save from Directories to backup"
    ''' <summary>
    ''' Adds the user's common special folders as sources, skipping ones already listed, then saves
    ''' the list and refreshes the form.
    ''' </summary>
    Private Sub cmdAddDefaultDirs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_AddWindowsDefaultDirs.Click

        parseSpecForAddBackDirectory(System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData))
        parseSpecForAddBackDirectory(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData))
        parseSpecForAddBackDirectory(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop))
        parseSpecForAddBackDirectory(System.Environment.GetFolderPath(System.Environment.SpecialFolder.DesktopDirectory))
        parseSpecForAddBackDirectory(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Favorites))
        parseSpecForAddBackDirectory(System.Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData))
        parseSpecForAddBackDirectory(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal))
        parseSpecForAddBackDirectory(System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyMusic))
        parseSpecForAddBackDirectory(System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyPictures))
        ' Personal is passed a second time; that call finds it already listed and adds nothing.
        parseSpecForAddBackDirectory(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal))
        SaveFromDirectoriesToSetup()
        checkAddRemoveButtonStatus()
        refreshSetupDirectories()
    End Sub
    ''' <summary>
    ''' Adds a folder only if no listed entry matches it exactly. The comparison is case-sensitive,
    ''' so "C:\Data" and "c:\data" can both be listed.
    ''' </summary>
    Private Sub parseSpecForAddBackDirectory(ByVal specs As String)
        Dim i As Integer
        For i = 0 To Me.ListBox_DirectoriesToBackup.Items.Count - 1
            If Me.ListBox_DirectoriesToBackup.Items(i).ToString = specs Then
                Exit Sub
            End If
        Next
        Me.ListBox_DirectoriesToBackup.Items.Add(specs)
    End Sub

#End Region

#Region "Excluded Directories"
    Private Sub parseSpecForExcludedDirectory(ByVal specs As String)
        Dim i As Integer
        For i = 0 To Me.ListBox_ExcludedDirs.Items.Count - 1
            If Me.ListBox_ExcludedDirs.Items(i).ToString = specs Then
                Exit Sub
            End If
        Next
        Me.ListBox_ExcludedDirs.Items.Add(specs)
    End Sub

    ''' <summary>
    ''' Adds the history, internet cache, program files, system and temp folders as exclusions,
    ''' skipping duplicates, and saves the list.
    ''' </summary>
    Private Sub cmdAddDefaultExcludes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_AutoAddExcludedWindowsDirs.Click

        parseSpecForExcludedDirectory(System.Environment.GetFolderPath(System.Environment.SpecialFolder.History))
        parseSpecForExcludedDirectory(System.Environment.GetFolderPath(System.Environment.SpecialFolder.InternetCache))
        parseSpecForExcludedDirectory(System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles))
        parseSpecForExcludedDirectory(System.Environment.GetFolderPath(System.Environment.SpecialFolder.System))
        parseSpecForExcludedDirectory(My.Computer.FileSystem.SpecialDirectories.Temp)

        SaveExcludedDirectoriesToSetup()

    End Sub

#End Region

#End Region

#Region "cmddirectory add/delete functions"
    ''' <summary>
    ''' Refused while Animation_Timer is enabled, which setStarted and the watcher drain turn on.
    ''' The excluded list is saved and the form refreshed even when the dialog is cancelled.
    ''' </summary>
    Private Sub cmdAddExcluded_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_AddExcluded.Click
        If Me.Animation_Timer.Enabled Then Exit Sub
        Dim dlgDialogResult As System.Windows.Forms.DialogResult
        Dim myDirDialog As New SelectDirectory
        myDirDialog.strSelectedDirectory = "C:\Windows"
        dlgDialogResult = myDirDialog.ShowDialog(Me)

        If dlgDialogResult = System.Windows.Forms.DialogResult.OK AndAlso My.Computer.FileSystem.DirectoryExists(myDirDialog.strSelectedDirectory) = True Then
            parseSpecForExcludedDirectory(myDirDialog.strSelectedDirectory)
        End If
        SaveExcludedDirectoriesToSetup()
        checkAddRemoveButtonStatus()
        refreshSetupDirectories()
    End Sub

    ''' <summary>
    ''' Removes the selected exclusion, then saves and refreshes as cmdAddExcluded_Click does.
    ''' </summary>
    Private Sub cmdRemoveExcluded_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_RemoveExcluded.Click
        Me.ListBox_ExcludedDirs.Items.RemoveAt(Me.ListBox_ExcludedDirs.SelectedIndex)
        SaveExcludedDirectoriesToSetup()
        checkAddRemoveButtonStatus()
        refreshSetupDirectories()
    End Sub

    Private Sub lstExcludedDirectorys_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox_ExcludedDirs.SelectedIndexChanged
        checkAddRemoveButtonStatus()
    End Sub
#End Region

    ''' <summary>
    ''' Examples: "C:\a\b.txt" becomes "\\?\C:\a\b.txt", and "\\srv\share\b.txt" becomes
    ''' "\\?\UNC\srv\share\b.txt". getMD5HashOfFile and saveFileHashIntoSetup undo both forms.
    ''' </summary>
    Private Function fixFilePath(ByVal fileNamePath As String) As String
        Dim fixedFileNamePath As String

        'First, try to convert fileNamePath if invalid
        If fileNamePath.StartsWith("\\") Then
            ' Drops the two leading backslashes before adding the "\\?\UNC\" prefix.
            fixedFileNamePath = "\\?\UNC\" & fileNamePath.Substring(2, fileNamePath.Length - 2)
        Else
            fixedFileNamePath = "\\?\" & fileNamePath
        End If
        Return fixedFileNamePath
    End Function

    ''' <summary>
    ''' Copies one file to its mirror path and records its content hash on success. It first creates
    ''' the target folder, with any missing parent levels, and makes it the process-wide current
    ''' directory. Both paths then get the long-path prefix from fixFilePath before CopyFile is
    ''' called with False as its last argument. It returns True on success; on failure it raises the
    ''' error counter, optionally logs, and returns False.
    ''' </summary>
    Public Function doTheFileCopy(ByVal fromFileName As String, ByVal toFileName As String) As Boolean
        'create directory if not exist
        My.Computer.FileSystem.CreateDirectory(IO.Path.GetDirectoryName(toFileName))
        'set CurrentDirectory - so relative paths without the above prefix could be used
        My.Computer.FileSystem.CurrentDirectory = IO.Path.GetDirectoryName(toFileName)
        Dim result As Boolean = True
        Dim errtext As String
        Try
            fromFileName = fixFilePath(fromFileName)
            toFileName = fixFilePath(toFileName)

            Dim tempResult As Boolean = False
            CopyFile(fromFileName, toFileName, False)

            ' Err.LastDllError holds the error code saved after the last call made through a
            ' Declare statement. Zero means success; 80 leads to a second copy through
            ' My.Computer.FileSystem.CopyFile with overwrite on; any other code becomes an
            ' exception with a message for the catch below.
            errtext = CStr(Err.LastDllError)
            If errtext = "0" Then
            Else
                Select Case errtext
                    Case "80"
                        tempResult = True
                    Case "2" : Throw New ArgumentException("Cannot find the file specified. (0x" & errtext & ")")
                    Case "3" : Throw New ArgumentException("Cannot find the path specified. (0x" & errtext & ")")
                    Case "183" : Throw New ArgumentException("This file cannot be created because it already exists. (0x" & errtext & ")")
                    Case "5" : Throw New ArgumentException("Access to the file was denied. (0x" & errtext & ")")
                    Case "32" : Throw New ArgumentException("Another Application accesses the file. (0x" & errtext & ")")
                    Case Else : Throw New ArgumentException("API Error while copying: error number 0x" & errtext)
                End Select
            End If

            If tempResult = True Then
                My.Computer.FileSystem.CopyFile(fromFileName, toFileName, True)
                tempResult = False

            End If

        Catch ex As Exception
            ' Errors from either copy, and the codes turned into exceptions above, end here. The
            ' two log lines are written only when error logging is checked.
            m_NumCopiedFilesErrors = m_NumCopiedFilesErrors + 1
            If LogErrors_CheckBox.Checked Then
                log(DateTime.Now.ToShortDateString & " insert serial: " & fromFileName & " to " & toFileName)
                log(DateTime.Now.ToShortDateString & " Error in copying file: " & ex.Message)
            End If
            result = False
        End Try
        ' The hash is stored only after a copy that succeeded, so a failed one is tried again in the
        ' next run. If hashing throws here, the exception reaches doFileBackup's handler and is
        ' written to the log file, not counted as a copy error.
        If result Then saveFileHashIntoSetup(fromFileName)

        Return result
    End Function


    ''' <summary>
    ''' Rounds a time to the nearest multiple of span, counted from DateTime's tick zero, with
    ''' halves rounding up. With a 2-second span, a time 1 second past an even second rounds up to
    ''' the next even second, and 0.9 seconds past rounds down. A zero span throws
    ''' DivideByZeroException.
    ''' </summary>
    Public Shared Function DateRound(ByVal indate As DateTime, ByVal span As TimeSpan) As DateTime
        Dim roundedSpans As Long
        roundedSpans = (indate.Ticks + span.Ticks \ 2) \ span.Ticks
        Return New DateTime(roundedSpans * span.Ticks)
    End Function

#Region "Add file's MD5 hashes to the Xml Setup"
    ''' <summary>
    ''' Replaces the in-memory store with the destination's HashSetup.xml, or with an empty
    ''' &lt;HashSetup/&gt; root when that file does not exist. Each run therefore compares against
    ''' the store of the folder it writes to.
    ''' </summary>
    Private Sub loadXmlFromSetup()
        _xXMLHASHDOC = New System.Xml.XmlDocument
        If My.Computer.FileSystem.FileExists(TextBox_DestinationDirectory.Text & "\HashSetup.xml") Then
            _xXMLHASHDOC.Load(TextBox_DestinationDirectory.Text & "\HashSetup.xml")
        Else
            _xXMLHASHDOC.LoadXml("<HashSetup/>")
        End If
    End Sub

    ''' <summary>
    ''' Writes the store back to the destination only if that folder still exists.
    ''' </summary>
    Private Sub saveXmlToSetup()
        If My.Computer.FileSystem.DirectoryExists(TextBox_DestinationDirectory.Text) Then
            _xXMLHASHDOC.Save(TextBox_DestinationDirectory.Text & "\HashSetup.xml")
        End If
    End Sub

    ''' <summary>
    ''' Makes an XML element name from a path: the MD5 of its UTF-16 bytes as 32 uppercase hex
    ''' digits after "Dir", 35 characters in all. The prefix is needed because element names cannot
    ''' start with a digit. The path is hashed as given, so a difference in letter case gives a
    ''' different name.
    ''' </summary>
    Private Function convertMD5toXmlSavableString(ByRef strFilename As String) As String
        Dim input_byteArray() As Byte
        Dim result_byteArray() As Byte
        Dim MD5Generator As System.Security.Cryptography.MD5 = System.Security.Cryptography.MD5.Create()
        Dim unicodeTextEncoder As New System.Text.UnicodeEncoding

        input_byteArray = unicodeTextEncoder.GetBytes(strFilename)
        result_byteArray = MD5Generator.ComputeHash(input_byteArray)
        Return "Dir" & BitConverter.ToString(result_byteArray).Replace("-", String.Empty)
    End Function

    ''' <summary>
    ''' Strips the long-path prefix the same way saveFileHashIntoSetup does, then hashes the file's
    ''' contents and returns 32 uppercase hex digits without dashes.
    ''' </summary>
    Private Function getMD5HashOfFile(ByRef filename As String) As String
        Dim inputstring As String = filename
        Dim inputArray() As Byte
        inputstring = inputstring.Replace("UNC\", "\\")
        inputstring = inputstring.Replace("\\?\", String.Empty)
        Dim fs_filestream As IO.FileStream = System.IO.File.OpenRead(inputstring)
        Dim MD5Generator As System.Security.Cryptography.MD5 = System.Security.Cryptography.MD5.Create()
        inputArray = MD5Generator.ComputeHash(fs_filestream)
        fs_filestream.Close()
        Return BitConverter.ToString(inputArray).Replace("-", String.Empty)
    End Function

    ''' <summary>
    ''' Adds or updates the store entry for a copied file. The path arrives with the fixFilePath
    ''' prefix, and the two Replace calls turn "\\?\C:\a" back into "C:\a" and "\\?\UNC\srv\s\a"
    ''' into "\\srv\s\a", matching the key doFileBackup looks up. The source is read and hashed
    ''' again here, after the copy.
    ''' </summary>
    Private Sub saveFileHashIntoSetup(ByRef filename As String)
        Dim xmlFilename As String
        xmlFilename = filename
        xmlFilename = xmlFilename.Replace("UNC\", "\\")
        xmlFilename = xmlFilename.Replace("\\?\", String.Empty)
        If _xXMLHASHDOC.DocumentElement.Item(convertMD5toXmlSavableString(xmlFilename)) Is Nothing Then
            Dim el_tmp As System.Xml.XmlNode = _xXMLHASHDOC.CreateElement(convertMD5toXmlSavableString(xmlFilename))
            el_tmp.InnerXml = getMD5HashOfFile(xmlFilename)
            _xXMLHASHDOC.DocumentElement.AppendChild(el_tmp)
        Else
            _xXMLHASHDOC.DocumentElement.Item(convertMD5toXmlSavableString(xmlFilename)).InnerXml = getMD5HashOfFile(xmlFilename)
        End If

    End Sub
#End Region

#Region "Watch interval"

    ''' <summary>
    ''' Saves whether the watch interval is in minutes. startWatcher reads this key to choose 60000
    ''' or 1000 ms per unit, and loadOptionsFromSettings restores the button from it.
    ''' </summary>
    Private Sub RadioButton_Minutes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_Minutes.CheckedChanged
        SettingsFile.setKeyValueBoolean("StartRunningTask", Me.RadioButton_Minutes.Checked)
    End Sub

#End Region

End Class
