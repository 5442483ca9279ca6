''' <summary>
''' Setup files, the folder lists and the options, through the File menu's and the buttons' handlers.
''' </summary>
Public Class SetupTests
    <Fact>
    Public Sub ASetupSavedByOneFormIsReopenedByTheNext()
        ' Separate new folders serve as the source, the excluded folder and the destination, and
        ' the setup path is a file not yet created.
        Dim src As String = NewDir(), excluded As String = NewDir(), dest As String = NewDir()
        Dim file As String = Path.Combine(NewDir(), "mine.xml")
        ' Gives the first form a last setup to open, which New then discards.
        SaveSetup({NewDir()}, {}, NewDir())
        Using form = LoadedForm()
            ' Each dialog's answer is armed before the click that opens it, because the click
            ' blocks in the dialog's modal loop.
            Click(form, "btnNewSetup_click")
            AnswerFolder(src)
            Click(form, "btnAddDirectory_click")
            AnswerFolder(excluded)
            Click(form, "cmdAddExcluded_Click")
            AnswerFolder(dest)
            Click(form, "btnBrowseDest_click")
            AnswerFile(file)
            ' Save As writes to the path given by AnswerFile, and the description label then shows
            ' that path.
            Click(form, "btnSaveSetupXMLAs_click")
            Assert.Equal(file, form.Label_Description.Text)
            form.Close()
        End Using

        ' A setup begun with New has no destination checked yet: the start says so once more.
        AnswerMessageBox(DialogResult.OK)
        ' The second form opens the last setup, which the test expects to be the file just saved.
        Using form = LoadedForm()
            Assert.Equal({src}, form.ListBox_DirectoriesToBackup.Items.Cast(Of String)())
            Assert.Equal({excluded}, form.ListBox_ExcludedDirs.Items.Cast(Of String)())
            Assert.Equal(dest, form.TextBox_DestinationDirectory.Text)
            Assert.Equal(file, form.Label_Description.Text)
        End Using
    End Sub

    <Fact>
    Public Sub OpenReplacesTheListsWithTheChosenSetup()
        Dim other As String = NewDir(), dest As String = NewDir()
        ' The chosen setup is saved first. The next SaveSetup becomes the last setup, so the form
        ' starts with two folders and one excluded folder that Open must replace.
        Dim chosen As String = SaveSetup({other}, {}, dest)
        SaveSetup({NewDir(), NewDir()}, {NewDir()}, NewDir())
        Using form = LoadedForm()
            AnswerFile(chosen)
            Click(form, "btnLoadSetupXML_click")

            Assert.Equal({other}, form.ListBox_DirectoriesToBackup.Items.Cast(Of String)())
            Assert.Empty(form.ListBox_ExcludedDirs.Items)
            Assert.Equal(dest, form.TextBox_DestinationDirectory.Text)
            Assert.Equal(chosen, form.Label_Description.Text)
        End Using
    End Sub

    <Fact>
    Public Sub StartIsEnabledOnlyWithAFolderAndAnExistingDestination()
        ' An empty setup: no folders, no excluded folders and a blank destination.
        SaveSetup({}, {}, "")
        Using form = LoadedForm()
            Assert.Equal("Add at least one folder to back up.", form.Label_ErrorDesc.Text)
            Assert.False(form.Button_StartBackup.Enabled)
            AnswerFolder(NewDir())
            Click(form, "btnAddDirectory_click")
            Assert.Equal("Choose a destination folder.", form.Label_ErrorDesc.Text)
            Assert.False(form.Button_StartBackup.Enabled)
            ' Points at a subfolder of a new folder that was never created.
            form.TextBox_DestinationDirectory.Text = Path.Combine(NewDir(), "gone")
            ' Setting the text directly is not relied on to rerun the checks, so
            ' refreshSetupDirectories is called by hand.
            Invoke(form, "refreshSetupDirectories")
            Assert.Equal("The destination folder does not exist.", form.Label_ErrorDesc.Text)
            Assert.False(form.Button_StartBackup.Enabled)
            AnswerFolder(NewDir())
            Click(form, "btnBrowseDest_click")
            ' With a folder added and a destination that exists, the error label is emptied and
            ' Start is enabled.
            Assert.Equal("", form.Label_ErrorDesc.Text)
            Assert.True(form.Button_StartBackup.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub TheRemoveButtonsWorkOnlyOnASelectedFolder()
        Dim kept As String = NewDir()
        SaveSetup({NewDir(), kept}, {NewDir()}, NewDir())
        Using form = LoadedForm()
            Assert.False(form.Button_Remove.Enabled)
            Assert.False(form.Button_RemoveExcluded.Enabled)

            ' Setting SelectedIndex in code is enough to enable Remove; no click is needed.
            form.ListBox_DirectoriesToBackup.SelectedIndex = 0
            Assert.True(form.Button_Remove.Enabled)
            ' Removes the entry at index 0, which leaves the second folder.
            Click(form, "btnRemoveDirectory_click")
            Assert.Equal({kept}, form.ListBox_DirectoriesToBackup.Items.Cast(Of String)())
            Assert.False(form.Button_Remove.Enabled)

            form.ListBox_ExcludedDirs.SelectedIndex = 0
            Assert.True(form.Button_RemoveExcluded.Enabled)
            Click(form, "cmdRemoveExcluded_Click")
            Assert.Empty(form.ListBox_ExcludedDirs.Items)
            Assert.False(form.Button_RemoveExcluded.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub AClickedOptionComesBackInANewForm()
        SaveSetup({NewDir()}, {}, NewDir())
        Using form = LoadedForm()
            ' Setting Checked does not raise Click, so the box's click handler is run by hand. The
            ' radio button is only set, so its change alone has to store the option.
            form.LogSkipped_CheckBox.Checked = True
            Click(form, "cbxLogNotCopiedFiles_Click")
            form.RadioButton_Minutes.Checked = True
        End Using
        Using form = LoadedForm()
            Assert.True(form.LogSkipped_CheckBox.Checked)
            Assert.True(form.RadioButton_Minutes.Checked)
            form.LogSkipped_CheckBox.Checked = False
            Click(form, "cbxLogNotCopiedFiles_Click")
            form.RadioButton_Second.Checked = True
        End Using
        Using form = LoadedForm()
            ' The Or is False only if both the box and the minutes button came back unchecked.
            Assert.False(form.LogSkipped_CheckBox.Checked Or form.RadioButton_Minutes.Checked)
        End Using
    End Sub

    ''' <summary>
    ''' Paths with the drive letters U: or W: are expected to read as a client, and a path without a
    ''' drive letter as a server.
    ''' </summary>
    <Theory>
    <InlineData("U:\backups", "Client (running) (Click to change)")>
    <InlineData("W:\backups", "Client (running) (Click to change)")>
    <InlineData("/srv/backups", "Server (Click to change)")>
    Public Sub TheRoutineBackupFolderTellsServerFromClient(ByVal folder As String, ByVal caption As String)
        SaveSetup({NewDir()}, {}, NewDir())
        Using form = LoadedForm()
            AnswerFolder(folder)
            Click(form, "setRoutineBackupDir")
            Assert.Equal(caption, form.cmdSetBackupServer.Text)
            ' The chosen folder is also stored in the program's settings under RoutineBackupDir.
            Assert.Equal(folder, GetSetting("PelneVel", "Settings", "RoutineBackupDir"))
        End Using
    End Sub
End Class
