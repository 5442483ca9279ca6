''' <summary>
''' Checks that loading the form shows the last saved setup: both folder lists, the destination, an
''' enabled Start button and the Backup tab first. It also checks that the encryption option set in
''' the setup file checks its own box.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub LoadShowsTheLastSetupInTheWindow()
        Dim src As String = NewDir(), other As String = NewDir(), dest As String = NewDir()
        ' SaveSetup returns the file's path, which is reopened to add the encryption option before
        ' the form loads.
        Dim setup As New backupXML(SaveSetup({src, other}, {Path.Combine(src, "skip")}, dest))
        setup.strFilePutValueInXML("OptionEncryption", True)
        setup.SaveFile()

        Using form = LoadedForm()
            Assert.Equal({src, other}, form.ListBox_DirectoriesToBackup.Items.Cast(Of String)())
            Assert.Equal({Path.Combine(src, "skip")}, form.ListBox_ExcludedDirs.Items.Cast(Of String)())
            Assert.Equal(dest, form.TextBox_DestinationDirectory.Text)
            Assert.True(form.Button_StartBackup.Enabled)
            Assert.Same(form.Backup_TabPage, form.Main_TabControl.TabPages(0))
            ' The encryption option checks its own box, and no other that would block the buttons.
            Assert.True(form.chkEncryption.Checked And form.numDeleteOldArchivesWhenDiskThreshold.Enabled)
            Assert.False(form.chkMasterRunEnable.Checked Or form.tmrScanAndask.Enabled)
        End Using
    End Sub
End Class
