' Holds the setup window of a backup tool, which keeps one setup in the shared opXML object and
' moves it between that object and the controls. formSetup_load picks the setup file from the
' registry and creates opXML. It then runs the optional update check, calls loadSetup to fill the
' controls, sets the status text from the saved autorun value, shows the tray icon and starts
' tmrScanAndask if master run is checked. The list handlers write their contents back into opXML
' as ";"-joined strings, which loadSetup splits again. Closing stops the update thread, saves
' opXML if it is marked modified, and stores its path for the next start.
Imports System.Threading

Partial Public Class PelneVel
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnExcludeRemove As System.Windows.Forms.Button
    Friend WithEvents btnExcludeAdd As System.Windows.Forms.Button
    Friend WithEvents lstExcludeList As System.Windows.Forms.ListBox
    Friend WithEvents lblExcludeList As System.Windows.Forms.Label
    Friend WithEvents btnFileDest As System.Windows.Forms.Button
    Friend WithEvents btnFileSource As System.Windows.Forms.Button
    Friend WithEvents optFileDisable As System.Windows.Forms.RadioButton
    Friend WithEvents optFileIncremental As System.Windows.Forms.RadioButton
    Friend WithEvents chkIncludeNoSelectedDirectoriesToIncrementalArchive As System.Windows.Forms.CheckBox
    Friend WithEvents tmrExploreTimer As System.Windows.Forms.Timer
    Friend WithEvents grpFileBackupSelection As System.Windows.Forms.GroupBox
    Friend WithEvents chkCompress As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutomaticDeleteOldArchives As System.Windows.Forms.CheckBox
    Friend WithEvents tmrPauseQuit As System.Windows.Forms.Timer
    Friend WithEvents tmrScanAndask As System.Windows.Forms.Timer
    Friend WithEvents menuAutoBackupTask As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents menuSystemTrayEXIT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuAutoBackupSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents nfSystemTrayStatus As System.Windows.Forms.NotifyIcon

    ''' <summary>
    ''' Every message, key, XML tag and file name in this class is looked up by name through this
    ''' resource manager, so renaming a resource changes the behaviour here.
    ''' </summary>
    Private rm As System.Resources.ResourceManager = My.Resources.ResourceManager
    ''' <summary>
    ''' The current setup; created in formSetup_load and replaced by btnNewSetup_click, so every
    ''' handler that reads or writes settings depends on the load having run; its isModified flag
    ''' decides whether closing saves.
    ''' </summary>
    Private opXML As backupXML
    ''' <summary>
    ''' Set only by doUpdateCheck when the update option is on; otherwise it stays Nothing, which
    ''' the closing handler tests before touching it.
    ''' </summary>
    Private updateCheckThread As Thread
    Private backupThreadsList As ArrayList
    ''' <summary>
    ''' While True, checkAddRemoveButtonStatus leaves the remove buttons alone; in this class it is
    ''' only ever set to False, in the closing handler.
    ''' </summary>
    Private isBusyLoading As Boolean
    ''' <summary>
    ''' True when the saved autorun value starts with one of the two recognised codes;
    ''' formSetup_load uses it to pick the status text.
    ''' </summary>
    Private blnAutorunCheckforSetup As Boolean
    ''' <summary>
    ''' Filled by loadSetup from the log XML in the destination directory, or from the empty
    ''' template when that file is absent or cannot be loaded.
    ''' </summary>
    Private xdStartupForRestore As New Xml.XmlDocument
    ''' <summary>
    ''' Parameterless delegate used to marshal showUpdate onto the UI thread from the update thread.
    ''' </summary>
    Delegate Sub SafeCallDelegate()

    Private Sub btnOptions_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click
        My.Forms.Options.ShowDialog()
    End Sub

    Private Sub btnSaveSetupXMLAs_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        SaveFileDialog1.Filter = rm.GetString("DIALOG_SELECT_XML")
        ' The dialog opens in the last directory recorded in the registry, after passing it
        ' through CheckRoutineBackupDir.
        SaveFileDialog1.InitialDirectory = CheckRoutineBackupDir(getHKEYValueString(rm.GetString("REGKEY_XML_SETUP_LAST_LOCATION")))

        Dim dlgDialogResult As DialogResult = SaveFileDialog1.ShowDialog()
        ' Cancel or an empty name leaves the current setup file and its modified flag untouched.
        If dlgDialogResult = DialogResult.OK AndAlso SaveFileDialog1.FileName <> String.Empty Then
            opXML.strXMLFile = SaveFileDialog1.FileName
            ' Marked modified so that the setup is written under its new name.
            opXML.isModified = True
            refreshSetupFileName()
            ' Only the directory is stored, so the next Open or Save As dialog starts there.
            setHKEYValueString(rm.GetString("REGKEY_XML_SETUP_LAST_LOCATION"), IO.Path.GetDirectoryName(SaveFileDialog1.FileName))
        End If
    End Sub
    Private Sub formSetup_closing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        isBusyLoading = False
        ' Disabling the form and pumping pending messages with a short pause lets queued UI work
        ' settle before the thread and file work below.
        Me.Enabled = False
        Application.DoEvents()
        Thread.Sleep(200)
        If updateCheckThread IsNot Nothing Then
            If updateCheckThread.IsAlive = True Then
                ' The update check at startup runs on this thread, so closing stops it.
                updateCheckThread.Abort()
            End If
        End If

        ' Nothing is written if the setup is unchanged, so an untouched setup file keeps its
        ' timestamp.
        If opXML.isModified = True Then
            opXML.SaveFile()
        End If

        refreshSetupFileName()
        ' Stored after the save so that formSetup_load reopens this same file on the next start.
        setHKEYValueString(rm.GetString("REGKEY_LAST_XML_FIlE"), opXML.strXMLFile)
    End Sub

    Private Sub formSetup_load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim StrSetting As String

        Try
            ' A log larger than 5120000 bytes is deleted at startup; any file error is swallowed
            ' so a locked log cannot stop the form from loading.
            If My.Computer.FileSystem.FileExists(getAppdataDir() & rm.GetString("PELNEVEL_LOG")) = True AndAlso My.Computer.FileSystem.GetFileInfo(getAppdataDir() & rm.GetString("PELNEVEL_LOG")).Length > 5120000 Then
                My.Computer.FileSystem.DeleteFile(getAppdataDir() & rm.GetString("PELNEVEL_LOG"))
            End If
        Catch ex As Exception

        End Try

        btnStop.Enabled = False
        btnShowStartup.Visible = True
        btnStartupFilesBackupAndClean.Visible = True
        btnStartupFilesUndo.Visible = False
        pnlVIEWSTARTUPLOG.Visible = False

        ' An empty registry value means first run or no saved file, and a backupXML with no file
        ' behind it is created instead.
        If getHKEYValueString(rm.GetString("REGKEY_LAST_XML_FIlE")) <> String.Empty Then
            opXML = New backupXML(getHKEYValueString(rm.GetString("REGKEY_LAST_XML_FIlE")))
        Else
            opXML = New backupXML
        End If

        ' Runs before loadSetup; it may show a question box before the window appears and may
        ' start the background update thread.
        doUpdateCheck()
        Me.Text = Me.Text & rm.GetString("VERSION_DISPLAY") & String.Format(rm.GetString("VERSION_DISPLAY_VERSION"), My.Application.Info.Version.ToString) & rm.GetString("VERSION_DISPLAY_END")

        loadSetup()

        ' This needs TextBox_DestinationDirectory, which loadSetup fills. The tag is set to 1 only when the
        ' destination exists, so the message returns at every start until a valid destination is
        ' saved.
        If opXML.strFileGetValueFromXML(rm.GetString("OPTION_AUTORUN_BACKUP_CHECKED_XML_TAG"), 0) < 1 Then
            MessageBox.Show(rm.GetString("AUTORUN_CHECK_MESSAGE_BOX"))
            If My.Computer.FileSystem.DirectoryExists(TextBox_DestinationDirectory.Text) Then
                opXML.strFilePutValueInXML(rm.GetString("OPTION_AUTORUN_BACKUP_CHECKED_XML_TAG"), 1)
                opXML.SaveFile()
            End If
        End If

        ' Read through the Visual Basic application-settings registry area under APP_NAME.
        StrSetting = GetSetting(rm.GetString("APP_NAME"), rm.GetString("REGKEY_AUTORUN_BACKUP_CHECKED"), rm.GetString("REGSTRING_AUTORUN_BACKUP_CHECKED"))

        blnAutorunCheckforSetup = False

        lblStatus.Text = rm.GetString("SETUP_STATUS_NO_BACKUP_IN_PROGRESS")

        btnStop.Enabled = False
        If StrSetting <> String.Empty Then
            ' Only the first two characters are compared; both recognised codes give the same
            ' completed-backup status text.
            Select Case StrSetting.Substring(0, 2)
                Case rm.GetString("LASTRUN_BACKUP_YES")
                    lblStatus.Text = rm.GetString("LAST_BACKUP_FILES_DATA_BACKUP_COMPLETE_STARTUP")
                    blnAutorunCheckforSetup = True

                Case rm.GetString("LASTRUN_SPECIAL_TESTRUN_YES")
                    lblStatus.Text = rm.GetString("LAST_BACKUP_FILES_DATA_BACKUP_COMPLETE_STARTUP")
                    blnAutorunCheckforSetup = True
            End Select
        End If

        ' Any other value, or none, shows the idle text instead.
        If Not blnAutorunCheckforSetup Then lblStatus.Text = rm.GetString("NO_ACTIVITY")

        backupThreadsList = New ArrayList
        ' The tray icon starts with the system warning icon and a tooltip carrying the version;
        ' setStopped later returns it to this icon.
        TSRnotifyIcon = New NotifyIcon(components)
        TSRnotifyIcon.Icon = GetPelneVelWindowsIconWarning()
        TSRnotifyIcon.Text = rm.GetString("SYSTEM_TRAY_TOOLTIP_TEXT") & String.Format(rm.GetString("VERSION_DISPLAY_VERSION"), My.Application.Info.Version.ToString)
        TSRnotifyIcon.Visible = True
        TSRnotifyIcon.ContextMenuStrip = ContextMenuStrip_TrayIcon

        ' The timer starts only if chkMasterRunEnable is checked; loadSetup leaves it as it is.
        If chkMasterRunEnable.Checked = True Then
            tmrScanAndask.Enabled = True
            tmrScanAndask.Start()
        End If
    End Sub

    ''' <summary>
    ''' Copies every setting from opXML into the controls; the two directory lists are appended to,
    ''' so callers that reload must clear them first.
    ''' </summary>
    Private Sub loadSetup()
        Dim strDirectories As String = opXML.strFileGetValueFromXML(rm.GetString("BACKUP_DIRECTORIES_FILE_NAME"))
        ' For example "A;;B" splits into "A", "" and "B"; the empty piece is skipped, so stray or
        ' trailing separators add nothing.
        For Each strDir As String In strDirectories.Split(";")
            If strDir <> String.Empty Then
                parseSpecForAddBackDirectory(strDir)
            End If
        Next ' directoriies


        Dim strExcludedDirectories As String = opXML.strFileGetValueFromXML(rm.GetString("EXCLUDED_DIRECTORIES_FILE_NAME"))
        For Each strEXdir As String In strExcludedDirectories.Split(";")
            If strEXdir <> String.Empty Then
                parseSpecForExcludedDirectory(strEXdir)
            End If
        Next ' directoriies



        ' The destination is taken as stored, without checking that it exists;
        ' checkSetupStartTimerButton reports that later.
        TextBox_DestinationDirectory.Text = opXML.strFileGetValueFromXML(rm.GetString("BACKUP_DESINATION_DIRECTORY"))

        ' Each yes/no option is checked only when its stored value equals STRING_YES; a missing
        ' tag or any other value unchecks it.
        If opXML.strFileGetValueFromXML(rm.GetString("OPTION_EXCLUDE_WMP_MEDIA")) = rm.GetString("STRING_YES") Then
            optExcludeWMP.Checked = True
        Else
            optExcludeWMP.Checked = False
        End If

        If opXML.strFileGetValueFromXML(rm.GetString("OPTION_EXCLUDE_ITUNES_MEDIA")) = rm.GetString("STRING_YES") Then
            optExcludeITunes.Checked = True
        Else
            optExcludeITunes.Checked = False
        End If

        If opXML.strFileGetValueFromXML(rm.GetString("OPTION_EXCLUDE_FILES_MEDIAS")) = rm.GetString("STRING_YES") Then
            opExcludeFiles.Checked = True
        Else
            opExcludeFiles.Checked = False
        End If

        If opXML.strFileGetValueFromXML(rm.GetString("OPTION_EXCLUDE_EMAIL_FILES")) = rm.GetString("STRING_YES") Then
            optExcludeEmailFiles.Checked = True
        Else
            optExcludeEmailFiles.Checked = False
        End If


        If opXML.strFileGetValueFromXML(rm.GetString("OPTION_EXCLUDE_HIDDEN_FILES")) = rm.GetString("STRING_YES") Then
            optExcludeHiddenFiles.Checked = True
        Else
            optExcludeHiddenFiles.Checked = False
        End If

        If opXML.strFileGetValueFromXML(rm.GetString("OPTION_EXCLUDE_SYSTEM_FILES")) = rm.GetString("STRING_YES") Then
            optExcludeSystemFiles.Checked = True
        Else
            optExcludeSystemFiles.Checked = False
        End If


        If opXML.strFileGetValueFromXML(rm.GetString("OPTION_TEMPORARY_FILES")) = rm.GetString("STRING_YES") Then
            chkExcludeTemporaryFiles.Checked = True
        Else
            chkExcludeTemporaryFiles.Checked = False
        End If

        chkEncryption.Checked = False
        If opXML.strFileGetValueFromXML(rm.GetString("OPTION_ENCRYPTION")) = rm.GetString("STRING_YES") Then
            chkEncryption.Checked = True
        Else
            chkEncryption.Checked = False
        End If

        If opXML.strFileGetValueFromXML(rm.GetString("OPTION_OVERRIDE_PROGRESS")) = rm.GetString("STRING_YES") Then
            chkOverRideProgress.Checked = True
        Else
            chkOverRideProgress.Checked = False
        End If


        If opXML.strFileGetValueFromXML(rm.GetString("OPTION_INCLUDE_NOTSELECTEDDIRECTORIES_IN_INCREMENTAL_ARCHIVE")) = rm.GetString("STRING_YES") Then
            chkIncludeNoSelectedDirectoriesToIncrementalArchive.Checked = True
        Else
            chkIncludeNoSelectedDirectoriesToIncrementalArchive.Checked = False
        End If

        If opXML.strFileGetValueFromXML(rm.GetString("OPTION_AUTOMATIC_DELETE_OLD_ARCHIVES")) = rm.GetString("STRING_YES") Then
            chkAutomaticDeleteOldArchives.Checked = True
        Else
            chkAutomaticDeleteOldArchives.Checked = False
        End If

        If opXML.strFileGetValueFromXML(rm.GetString("OPTION_COMPRESS")) = rm.GetString("STRING_YES") Then
            chkCompress.Checked = True
        Else
            chkCompress.Checked = False
        End If

        ' An empty value leaves the threshold control at its current value.
        If opXML.strFileGetValueFromXML(rm.GetString("OPTION_DELETE_OLD_ARCHIVES_WHEN_DISK_THREHOLD")) <> String.Empty Then
            numDeleteOldArchivesWhenDiskThreshold.Value = CType(opXML.strFileGetValueFromXML(rm.GetString("OPTION_DELETE_OLD_ARCHIVES_WHEN_DISK_THREHOLD")), Integer)
        End If

        optFileIncremental.Checked = True

        If opXML.strFileGetValueFromXML(rm.GetString("INCREMENTAL_ARCHIVE")) = rm.GetString("STRING_YES") Then
            optFileIncremental.Checked = True
        Else
            optFileIncremental.Checked = False
        End If

        ' The two archive radio buttons are read from separate tags, so if neither tag is
        ' STRING_YES both end up unchecked.
        If opXML.strFileGetValueFromXML(rm.GetString("NORMAL_ARCHIVE")) = rm.GetString("STRING_YES") Then
            optFileDisable.Checked = True
        Else
            optFileDisable.Checked = False
        End If

        ' Called after all controls are filled because it reads chkEncryption, the backup list and
        ' the destination text.
        refreshSetupDirectories()
        refreshSetupFileName()

        Try
            ' The log file name is appended straight to the destination text, with no separator
            ' added here.
            If My.Computer.FileSystem.FileExists(TextBox_DestinationDirectory.Text & rm.GetString("PELNEVEL_LOG_XML")) = True Then
                xdStartupForRestore.Load(TextBox_DestinationDirectory.Text & rm.GetString("PELNEVEL_LOG_XML"))
            Else
                xdStartupForRestore.LoadXml(rm.GetString("EMPTY_XML_STARTUP_RESTORE"))
            End If
        Catch exx As Exception
            xdStartupForRestore.LoadXml(rm.GetString("EMPTY_XML_STARTUP_RESTORE"))
        End Try

        ' Resetting the flag last makes a freshly loaded setup count as unchanged, whatever the
        ' steps above did to it.
        opXML.isModified = False
    End Sub

    ''' <summary>
    ''' Shows the downloaded update text; only Yes opens the download page, while No and Cancel do
    ''' nothing.
    ''' </summary>
    Private Sub showUpdate()
        Dim strUpdateString As String = My.Computer.FileSystem.ReadAllText(getAppdataDir() & rm.GetString("FILE_PELNEVEL_UPDATE_VERSION"))
        If MessageBox.Show(strUpdateString, rm.GetString("UPDATE_CHECK_DISPLAY_TITLE"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            openLink(rm.GetString("PELNEVEL_UPDATE_DOWNLOAD_WEBPAGE"))
        End If
    End Sub

    ''' <summary>
    ''' Runs on updateCheckThread. It downloads a version-specific file into the app data directory
    ''' and shows non-empty content through showUpdate. It then deletes the file; any failure is
    ''' written to the log as message, source and stack trace.
    ''' </summary>
    Public Sub doUpdateCheckThreaded()

        Dim client As Net.WebClient = New Net.WebClient
        Try
            client.DownloadFile(rm.GetString("TSRBACK_WEBSITE_UPDATE_DOMAIN") & My.Application.Info.Version.ToString, getAppdataDir() & rm.GetString("FILE_PELNEVEL_UPDATE_VERSION"))

            Dim strUpDateString As String = My.Computer.FileSystem.ReadAllText(getAppdataDir() & rm.GetString("FILE_PELNEVEL_UPDATE_VERSION"))

            If strUpDateString.Trim <> String.Empty Then
                ' Invoke blocks until showUpdate returns, so the file is still present while the
                ' UI thread reads it and is deleted only afterwards.
                If Me.InvokeRequired Then
                    Dim d As New SafeCallDelegate(AddressOf showUpdate)
                    Me.Invoke(d)
                Else
                    showUpdate()
                End If
            End If
            My.Computer.FileSystem.DeleteFile(getAppdataDir() & rm.GetString("FILE_PELNEVEL_UPDATE_VERSION"))
        Catch ex As Exception
            writelog(rm.GetString("ERROR_UPATE_CHECK_FAILED") & ex.Message)
            writelog(rm.GetString("ERROR_UPATE_CHECK_FAILED_SOURCE") & ex.Source)
            writelog(rm.GetString("ERROR_UPATE_CHECK_FAILED_STACK_TRACE") & ex.StackTrace)
        End Try

    End Sub
    ''' <summary>
    ''' Keeps the update choice in a settings file in the app data directory; the user is asked only
    ''' when that file does not yet exist, and the thread starts only when the stored choice is yes.
    ''' </summary>
    Private Sub doUpdateCheck()
        Dim optRegistry As New backupXML(getAppdataDir() & rm.GetString("FILE_PELNEVEL_REGISTRY_SETTINGS"))
        optRegistry.isModified = False

        If My.Computer.FileSystem.FileExists(getAppdataDir() & rm.GetString("FILE_PELNEVEL_REGISTRY_SETTINGS")) = False Then
            Dim dlgDialogResult As DialogResult = MessageBox.Show(rm.GetString("AUTORUN_UPDATE_CHECK_ALLOW"), rm.GetString("AUTORUN_UPDATE_CHECK_ALLOW_TITLE"), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If dlgDialogResult = Windows.Forms.DialogResult.Yes Then
                optRegistry.strFilePutValueInXML(rm.GetString("START_WITH_CHECK_UPDATE"), True)
            Else
                optRegistry.strFilePutValueInXML(rm.GetString("START_WITH_CHECK_UPDATE"), False)
            End If
        End If
        ' Only a value exactly equal to STRING_YES starts the background check.
        If optRegistry.strFileGetValueFromXML(rm.GetString("START_WITH_CHECK_UPDATE")) = rm.GetString("STRING_YES") Then
            updateCheckThread = New Threading.Thread(AddressOf doUpdateCheckThreaded)
            updateCheckThread.Start()
        End If

        ' Saved on every start, so the first-run answer persists and the question is not asked
        ' again.
        optRegistry.SaveFile()
        optRegistry = Nothing
    End Sub

    ''' <summary>
    ''' Writes to the file currently named in opXML.strXMLFile and shows that name.
    ''' </summary>
    Private Sub btnSaveSetupXML_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        opXML.SaveFile()
        refreshSetupFileName()
    End Sub
    Private Sub btnLoadSetupXML_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        OpenFileDialog.Filter = rm.GetString("DIALOG_SELECT_XML")
        OpenFileDialog.InitialDirectory = CheckRoutineBackupDir(getHKEYValueString(rm.GetString("REGKEY_XML_SETUP_LAST_LOCATION")))

        Dim dlgDialogResult As DialogResult = OpenFileDialog.ShowDialog()
        If dlgDialogResult = DialogResult.OK AndAlso OpenFileDialog.FileName <> String.Empty Then
            ' The lists are cleared first because parseSpecForAddBackDirectory and parseSpecForExcludedDirectory append to
            ' them.
            ListBox_DirectoriesToBackup.Items.Clear()
            ' Clearing both lists before loadSetup keeps the new file's directories from mixing
            ' with the old ones.
            ListBox_ExcludedDirs.Items.Clear()
            setHKEYValueString(rm.GetString("REGKEY_XML_SETUP_LAST_LOCATION"), IO.Path.GetDirectoryName(OpenFileDialog.FileName))
            opXML.LoadFile(OpenFileDialog.FileName)
            opXML.isModified = True
            loadSetup()
        End If
    End Sub
    Private Sub btnNewSetup_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        ' Only the two lists are cleared; refreshSetupDirectories then re-evaluates the start
        ' button against the empty backup list.
        ListBox_DirectoriesToBackup.Items.Clear()
        ListBox_ExcludedDirs.Items.Clear()


        opXML = New backupXML()
        opXML.isModified = False
        refreshSetupDirectories()
        refreshSetupFileName()
    End Sub
    Private Sub btnAddDirectory_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_AddDir.Click
        ' Adding is refused while tmrScanAndask is running, so the backup list cannot change
        ' during scheduled scans.
        If tmrScanAndask.Enabled = True Then
            Exit Sub
        End If

        Dim strDir As String
        Dim dlgDialogResult As DialogResult
        Dim frmMyFolder As New SelectDirectory
        '
        frmMyFolder.strSelectedDirectory = rm.GetString("DIRECTORY_COMPUTER_STRING")

        dlgDialogResult = frmMyFolder.ShowDialog(Me)

        '
        If dlgDialogResult = Windows.Forms.DialogResult.OK Then
            strDir = frmMyFolder.strSelectedDirectory
            '
            If My.Computer.FileSystem.DirectoryExists(strDir) = True Then
                parseSpecForAddBackDirectory(strDir)
            End If
        End If
        SaveFromDirectoriesToSetup()
        checkAddRemoveButtonStatus()
        refreshSetupDirectories()
    End Sub

    Private Sub btnRemoveDirectory_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Remove.Click
        ' Relies on the remove button being enabled only while an item is selected, which
        ' checkAddRemoveButtonStatus ensures.
        ListBox_DirectoriesToBackup.Items.RemoveAt(ListBox_DirectoriesToBackup.SelectedIndex)
        SaveFromDirectoriesToSetup()
        checkAddRemoveButtonStatus()
        refreshSetupDirectories()
    End Sub

    Private Sub lstDirectory_onSelectChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox_DirectoriesToBackup.SelectedIndexChanged
        checkAddRemoveButtonStatus()
    End Sub

    ''' <summary>
    ''' Enables each remove button only while its list has a selection (SelectedIndex of 0 or more),
    ''' unless a load is flagged busy.
    ''' </summary>
    Public Sub checkAddRemoveButtonStatus()
        If isBusyLoading = True Then
            Exit Sub
        End If
        If ListBox_DirectoriesToBackup.SelectedIndex >= 0 Then
            Button_Remove.Enabled = True
        Else
            Button_Remove.Enabled = False
        End If
        If ListBox_ExcludedDirs.SelectedIndex >= 0 Then
            Button_RemoveExcluded.Enabled = True
        Else
            Button_RemoveExcluded.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Joins the excluded list with ";" only between items, so "A" and "B" give "A;B" and an empty
    ''' list stores an empty string, which loadSetup reads as no exclusions.
    ''' </summary>
    Public Sub SaveExcludedDirectoriesToSetup()
        Dim strTemp As String = String.Empty
        For ipos = 0 To ListBox_ExcludedDirs.Items.Count - 1
            If strTemp <> String.Empty Then
                strTemp = strTemp & ";"
            End If
            strTemp = strTemp & ListBox_ExcludedDirs.Items.Item(ipos).ToString()
        Next
        opXML.strFilePutValueInXML(rm.GetString("EXCLUDED_DIRECTORIES_FILE_NAME"), strTemp)
    End Sub


    ''' <summary>
    ''' Same joining as SaveExcludedDirectoriesToSetup, for the backup list and its own tag;
    ''' loadSetup splits it back on ";".
    ''' </summary>
    Public Sub SaveFromDirectoriesToSetup()
        Dim strTemp As String = String.Empty
        For ipos = 0 To ListBox_DirectoriesToBackup.Items.Count - 1
            If strTemp <> String.Empty Then
                strTemp = strTemp & ";"
            End If
            strTemp = strTemp & ListBox_DirectoriesToBackup.Items.Item(ipos).ToString()
        Next
        opXML.strFilePutValueInXML(rm.GetString("BACKUP_DIRECTORIES_FILE_NAME"), strTemp)
    End Sub

    Private Sub btnBrowseDest_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ChangeDestination.Click
        ' Changing the destination is refused while tmrScanAndask is running.
        If tmrScanAndask.Enabled = True Then
            Exit Sub
        End If

        Dim strDir As String
        Dim dlgDialogResult As DialogResult
        Dim frmMyFolder As New SelectDirectory
        '
        If TextBox_DestinationDirectory.Text <> String.Empty Then
            frmMyFolder.strSelectedDirectory = TextBox_DestinationDirectory.Text
        End If

        dlgDialogResult = frmMyFolder.ShowDialog(Me)
        '
        If dlgDialogResult = Windows.Forms.DialogResult.OK Then
            strDir = frmMyFolder.strSelectedDirectory
            '
            If My.Computer.FileSystem.DirectoryExists(strDir) = True Then
                TextBox_DestinationDirectory.Text = strDir
            End If
        End If


        ' Written even after Cancel or a non-existent choice, in which case the unchanged text is
        ' stored again.
        opXML.strFilePutValueInXML(rm.GetString("BACKUP_DESINATION_DIRECTORY"), TextBox_DestinationDirectory.Text)
        refreshSetupDirectories()
    End Sub

    Private Sub optExcludeWMP_Checked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optExcludeWMP.CheckedChanged
        ' Also fires when loadSetup sets the box, writing back the same value it just read.
        opXML.strFilePutValueInXML(rm.GetString("OPTION_EXCLUDE_WMP_MEDIA"), optExcludeWMP.Checked)
    End Sub
    Private Sub refreshSetupFileName()
        Label_Description.Text = opXML.strXMLFile
    End Sub

    Private Function GetPelneVelWindowsIconWarning() As Icon
        Return SystemIcons.Warning
    End Function

    Private Sub setStopButtonText(ByVal text As String)
        btnStop.Text = text
    End Sub

    ''' <summary>
    ''' Encryption enables the disk-threshold control and disables the two incremental options, and
    ''' the reverse when it is off; the start button follows checkSetupStartTimerButton.
    ''' </summary>
    Private Sub refreshSetupDirectories()
        If chkEncryption.Checked = True Then
            numDeleteOldArchivesWhenDiskThreshold.Enabled = True

            chkOverRideProgress.Enabled = False
            chkIncludeNoSelectedDirectoriesToIncrementalArchive.Enabled = False
        Else
            numDeleteOldArchivesWhenDiskThreshold.Enabled = False

            chkOverRideProgress.Enabled = True
            chkIncludeNoSelectedDirectoriesToIncrementalArchive.Enabled = True
        End If
        If checkSetupStartTimerButton() = True Then
            Button_StartBackup.Enabled = True
        Else
            Button_StartBackup.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Checks in order and reports only the first failure: with no directories the first message
    ''' shows even if the destination is also missing.
    ''' </summary>
    Private Function checkSetupStartTimerButton() As Boolean
        Label_ErrorDesc.Text = String.Empty
        If ListBox_DirectoriesToBackup.Items.Count = 0 Then
            Label_ErrorDesc.Text = rm.GetString("START_TIMER_BUTTON_USER_MESSAGE_1")
            Return False
        End If
        If TextBox_DestinationDirectory.Text = String.Empty Then
            Label_ErrorDesc.Text = rm.GetString("START_TIMER_BUTTON_USER_MESSAGE_2")
            Return False
        End If
        If My.Computer.FileSystem.DirectoryExists(TextBox_DestinationDirectory.Text) = False Then
            Label_ErrorDesc.Text = rm.GetString("START_TIMER_BUTTON_USER_MESSAGE_3")
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Returns the window to idle after a run: it stops the pause and animation timers, restores
    ''' the warning tray icon, re-enables the setup controls and resets the button and menu texts.
    ''' </summary>
    Public Sub setStopped()
        tmrPauseQuit.Enabled = False
        tmrPauseQuit.Stop()
        TSRnotifyIcon.Icon = GetPelneVelWindowsIconWarning()
        Animation_Timer.Stop()
        Animation_Timer.Enabled = False

        OpenToolStripMenuItem.Enabled = True
        Button_AddDir.Enabled = True

        Button_Remove.Enabled = True
        Button_StartBackup.Enabled = True
        ListBox_DirectoriesToBackup.Enabled = True
        ListBox_ExcludedDirs.Enabled = True
        Button_AutoAddExcludedWindowsDirs.Enabled = True
        lblBackupDir.Enabled = True
        Label2.Enabled = True

        Button_AddExcluded.Enabled = True
        Button_RemoveExcluded.Enabled = True
        Button_ChangeDestination.Enabled = True
        Button_AddWindowsDefaultDirs.Enabled = True
        optFileEnable.Enabled = True
        grpFileBackupSelection.Enabled = True


        lblStatus.Text = rm.GetString("NO_ACTIVITY")
        setStopButtonText(rm.GetString("BUTTON_STOP_SHOW_HISTORY"))
        Button_StartBackup.Text = rm.GetString("BUTTON_SETUP_IDLE")
        ToolStripMenuItem_StartStop.Text = rm.GetString("CONTEXT_MENU_AUTOBACKUP_TASK")
        ' These two calls run last so the start and remove buttons reflect the actual setup and
        ' selections, overriding the blanket enabling above.
        refreshSetupDirectories()
        checkAddRemoveButtonStatus()
    End Sub
End Class
