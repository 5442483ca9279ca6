Public Class StartTests
    <Fact>
    Public Sub LoadShowsTheLastSetupInTheWindow()
        Dim src As String = NewDir(), other As String = NewDir(), dest As String = NewDir()
        SaveSetup({src, other}, {Path.Combine(src, "skip")}, dest)

        Using form = LoadedForm()
            Assert.Equal({src, other}, form.ListBox_DirectoriesToBackup.Items.Cast(Of String)())
            Assert.Equal({Path.Combine(src, "skip")}, form.ListBox_ExcludedDirs.Items.Cast(Of String)())
            Assert.Equal(dest, form.TextBox_DestinationDirectory.Text)
            Assert.True(form.Button_StartBackup.Enabled)
            Assert.Same(form.Backup_TabPage, form.Main_TabControl.TabPages(0))
        End Using
    End Sub
End Class
