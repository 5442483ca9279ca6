''' <summary>
''' The options dialog: the routine backup folder, kept with SaveSetting.
''' </summary>
Public Class Options
    Inherits SelectDirectory

    Public Sub New()
        Me.Text = "Options: routine backup folder"
    End Sub

    Protected Overrides Sub OnShown(ByVal e As EventArgs)
        ' Read before MyBase.OnShown runs, so the base dialog has the stored folder; with no
        ' setting it gets an empty string.
        strSelectedDirectory = GetSetting("PelneVel", "Settings", "RoutineBackupDir", String.Empty)
        MyBase.OnShown(e)
    End Sub

    Protected Overrides Sub OnFormClosed(ByVal e As FormClosedEventArgs)
        ' A cancelled dialog saves nothing.
        If Me.DialogResult = DialogResult.OK Then SaveSetting("PelneVel", "Settings", "RoutineBackupDir", strSelectedDirectory)
        MyBase.OnFormClosed(e)
    End Sub
End Class
