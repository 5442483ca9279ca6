<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: new folders, a setup saved as the last one, and the main form created
''' and loaded the way the program starts it, with its private handlers reached by reflection.
''' </summary>
Public Module FormHelper
    ''' <summary>The tests keep the program's app-data folder in a folder of their own.</summary>
    Sub New()
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", NewDir())
    End Sub

    Public Function NewDir() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "pelnevel-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    Public Function Invoke(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Dim method = target.GetType().GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public)
        Return method.Invoke(target, args)
    End Function

    ''' <summary>Runs a handler that takes (sender, EventArgs).</summary>
    Public Sub Click(ByVal form As Object, ByVal handler As String)
        Invoke(form, handler, form, EventArgs.Empty)
    End Sub

    ''' <summary>Saves a setup and makes it the one the next start reopens.</summary>
    Public Function SaveSetup(ByVal dirs() As String, ByVal excluded() As String, ByVal dest As String) As String
        Dim file As String = Path.Combine(NewDir(), "setup.xml")
        Dim setup As New backupXML(file)
        setup.strFilePutValueInXML("BackupDirectories", String.Join(";", dirs))
        setup.strFilePutValueInXML("ExcludedDirectories", String.Join(";", excluded))
        setup.strFilePutValueInXML("BackupDestinationDirectory", dest)
        setup.strFilePutValueInXML("OptionAutorunBackupChecked", 1)
        setup.SaveFile()
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PelneVel", "LastSetupFile", file)
        Return file
    End Function

    ''' <summary>A new main form after its Load handler, with the update question answered No.</summary>
    Public Function LoadedForm() As PelneVel.PelneVel
        Dim registrySettings As String = PelneVel.PelneVel.getAppdataDir() & "\RegistrySettings.xml"
        If Not File.Exists(registrySettings) Then
            Dim answer As New backupXML(registrySettings)
            answer.strFilePutValueInXML("StartWithCheckUpdate", False)
            answer.SaveFile()
        End If
        Dim form As New PelneVel.PelneVel
        Invoke(form, "formSetup_load", form, EventArgs.Empty)
        Return form
    End Function

    ''' <summary>
    ''' Answers the next modal dialog of type T (that only accepts) which opens on this thread: a
    ''' timer, which ticks inside the dialog's own message loop, hands it to answer. Disposing the
    ''' timer withdraws the answer.
    ''' </summary>
    Public Function AnswerNextDialog(Of T As Form)(ByVal answer As Action(Of T), Optional ByVal only As Func(Of T, Boolean) = Nothing) As Timer
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim dialog = Application.OpenForms.OfType(Of T)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso (only Is Nothing OrElse only(f)))
                                   If dialog Is Nothing Then Return
                                   timer.Dispose()
                                   answer(dialog)
                               End Sub
        timer.Start()
        Return timer
    End Function

    ''' <summary>
    ''' Answers the next message boxes (Mono's own form) in turn with results, and adds the caption
    ''' and text of each to said.
    ''' </summary>
    Public Function AnswerMessageBoxes(ByVal results() As DialogResult, Optional ByVal said As List(Of String) = Nothing) As Timer
        Dim answered As New List(Of Form)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim box = Application.OpenForms.OfType(Of Form)().LastOrDefault(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.Visible AndAlso Not answered.Contains(f))
                                   If box Is Nothing Then Return
                                   answered.Add(box)
                                   If answered.Count = results.Length Then timer.Dispose()
                                   If said IsNot Nothing Then said.AddRange({box.Text, box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)})
                                   box.DialogResult = results(answered.Count - 1)
                               End Sub
        timer.Start()
        Return timer
    End Function

    Public Function AnswerMessageBox(ByVal result As DialogResult, Optional ByVal said As List(Of String) = Nothing) As Timer
        Return AnswerMessageBoxes({result}, said)
    End Function

    ''' <summary>Types a folder into the next SelectDirectory dialog and presses OK.</summary>
    Public Sub AnswerFolder(ByVal folder As String)
        AnswerNextDialog(Of SelectDirectory)(Sub(dialog)
                                                 dialog.TextBox_Directory.Text = folder
                                                 dialog.OK_Button.PerformClick()
                                             End Sub)
    End Sub

    ''' <summary>Types a file name into the next open or save dialog (Mono's own) and accepts it.</summary>
    Public Sub AnswerFile(ByVal file As String)
        AnswerNextDialog(Of Form)(Sub(dialog)
                                      dialog.Controls.OfType(Of ComboBox)()(1).Text = file
                                      dialog.AcceptButton.PerformClick()
                                  End Sub, Function(f) f.GetType().Name = "DialogForm")
    End Sub
End Module
