''' <summary>
''' Dialog for choosing a directory. The caller sets strSelectedDirectory before showing it, and the
''' Shown handler copies that value into the text box. Browse opens a folder picker, and OK copies
''' the text box back into the field for the caller to read.
''' </summary>
Public Class SelectDirectory
    ''' <summary>
    ''' This field is both the input and the result, and it is left unchanged when the dialog is
    ''' cancelled.
    ''' </summary>
    Public strSelectedDirectory As String = String.Empty

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()
    End Sub

    Private Sub OK_OpenDirectory(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        strSelectedDirectory = TextBox_Directory.Text
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_OpenDirectory(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Button_Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Browse.Click
        ' The picker starts in My Documents unless the field names an existing directory. The
        ' field decides this, not the text currently typed.
        FolderBrowserDialog.SelectedPath = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        If (strSelectedDirectory = String.Empty) = False Then
            If My.Computer.FileSystem.DirectoryExists(strSelectedDirectory) = True Then
                FolderBrowserDialog.SelectedPath = strSelectedDirectory
            End If
        End If

        If FolderBrowserDialog.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            ' Selected Directory
            TextBox_Directory.Text = FolderBrowserDialog.SelectedPath
        End If
    End Sub

    Private Sub SelectDirectory_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        TextBox_Directory.Text = strSelectedDirectory
        TextBox_Directory.Focus()
    End Sub
End Class
