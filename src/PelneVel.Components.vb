Imports Microsoft.Win32, System.Threading, System.Management, System.IO, System.Globalization.CultureInfo

Partial Public Class PelneVel
    Inherits System.Windows.Forms.Form

#Region "Components"
    ''' <summary>
    ''' WithEvents lets methods attach to these controls' events with Handles clauses. Assigning a
    ''' new control to one of these fields moves those handlers to the new instance and detaches
    ''' them from the old one. Friend keeps the fields reachable from other code in the same
    ''' assembly, but not from outside it.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As SaveFileDialog '     Save file dialog box.
    Friend WithEvents MenuStrip1 As MenuStrip '     The menu strip in the program.
    Friend WithEvents BackupToolStripMenuItem As ToolStripMenuItem '     The backup menu.
    Friend WithEvents LogFileToolStripMenuItem As ToolStripMenuItem '     Shows the Log File.
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator '         ———————————
    Friend WithEvents SettingsToolStripMenuItem As ToolStripMenuItem '     Shows the settings menu.
    Friend WithEvents AdvancedBackupToolStripMenuItem As ToolStripMenuItem '     The advanced menu.
    Friend WithEvents OptionsToolStripMenuItem As ToolStripMenuItem '     The options menu.
    Friend WithEvents QuickLaunchBar As ToolStripMenuItem '     Launches the Quick Launch folder of a user.
    Friend WithEvents OpenFileDialog1 As OpenFileDialog '     Open file dialog box.
    Friend WithEvents FolderBrowseBack As FolderBrowserDialog '     Folder browser dialog box.
    Friend WithEvents OptionsBox As GroupBox '     Group box that holds the options.
    Friend WithEvents DelreturnSpace As Button '     Deletes the selected items.
    Friend WithEvents SelectAllSpace As Button '     Selects all items in the strings listbox.
    Friend WithEvents StringsListBox As ListBox '     Holds a list of strings to use for the backup.
    Friend WithEvents AddStringsBox As GroupBox '     Group box that  allows the user to specify an alternative string to add to the backup.
    Friend WithEvents StringBox As TextBox '     Holds the text for the string to simplify inputting the text.
    Friend WithEvents AddStringItem As Button '     Adds a string to the list.
    Friend WithEvents ThemeBox As GroupBox '     Group box that holds updating SELLAVEX Theme options.
    Friend WithEvents ThemeUpdate As Button '     Updates SELLAVEXTheme.
    Friend WithEvents AutoRun As CheckBox '     Tells the program to run in the background in the task tray.
    Friend WithEvents UpdateOptionsBox As GroupBox '     Group box that holds the update options.
    Friend WithEvents UpdateItemsList As ListBox '     Holds the items to update.
    Friend WithEvents AutoCheck As CheckBox '     Tells the program to check for updates on startup.
    Friend WithEvents LocalProgram As CheckBox '     Checks for updates for the program or the backup program (for Windows 9x).
    Friend WithEvents RemoteProgram As CheckBox '     Checks for updates for Windows 2000 and onward user-based data.
    Friend WithEvents LocalShellFolders As CheckBox '     Checks for updates for Windows 9x user-based data and non-user-based data.
    Friend WithEvents CommonShellFolders As CheckBox '     Checks for updates for Windows 9x non-user-based data.
    Friend WithEvents LocalFiles As CheckBox '     Checks for updates for other local files.
    Friend WithEvents BackupOptions As TabControl '     Tab control for the tab pages.
    Friend WithEvents BasicOptions As TabPage '     Tab page that has the basic options.
    Friend WithEvents AdvancedOptions As TabPage '     Tab page that has the advanced options.
    Friend WithEvents ThemeOptions As TabPage '     Tab page that has the theme options.
    Friend WithEvents MessagePanel As Panel '     Panel that holds a message.
    Friend WithEvents Message1 As Label '     First line of the message.
    Friend WithEvents Message2 As Label '     Second line of the message.
    Friend WithEvents Message3 As Label '     Third line of the message.
    Friend WithEvents Message4 As Label '     Fourth line of the message.
    Friend WithEvents UpdaterMenu As ToolStripMenuItem '     Shows the updater console.
    Friend WithEvents UpdateLabel1 As Label '     First line of the updater message.
    Friend WithEvents UpdateLabel2 As Label '     Second line of the updater message.
    Friend WithEvents UpdateLabel3 As Label '     Third line of the updater message.
    Friend WithEvents UpdateLabel4 As Label '     Fourth line of the updater message.
    Friend WithEvents CustomString As Label '     First line of the custom string.
    Friend WithEvents FilesTab As Label '     Second line of the custom string.
    Friend WithEvents InSuffix As Label '     Third line of the custom string.
    Friend WithEvents StringText As Label '     Fourth line of the custom string.
    Friend WithEvents NameLabel1 As Label
    Friend WithEvents NameLabel2 As Label
    Friend WithEvents NameLabel3 As Label
    Friend WithEvents AdvancedCheckWindow As GroupBox '     Group box that holds the options for updating components of SELLAVEX Theme.
    Friend WithEvents SelectedFile As CheckBox '     Checks for updates for selected files.
    Friend WithEvents CheckOption1 As CheckBox
    Friend WithEvents CheckOption2 As CheckBox
    Friend WithEvents CheckOption3 As CheckBox
    Friend WithEvents CheckUpdatesItems As ListBox '     Holds options for what to check for update.
    Friend WithEvents AdvancedCheck As CheckBox '     Checks if the advanced options should be used.
    Friend WithEvents BackupName As Label '     Name of the backup file.
    Friend WithEvents ExtraString As Label '     Prefix or suffix, depending on the option for the backup name in settings.
    Friend WithEvents UpdateVersion As CheckBox '     Updates the TSRupdate.xml file in the SELLAVEX Theme folder to contain versions of the components.
    Friend WithEvents VersCopy As CheckBox '     Copies the current version of the program to the version in the SELLAVEX Theme folder.
    Friend WithEvents VersionInSELLAVEX As GroupBox '     Group box that holds options for version data in the SELLAVEX Theme folder.
    Friend WithEvents VersionCheck As CheckBox
    Friend WithEvents LblExtension As Label '     Extension of the backup file.
    ''' <summary>
    ''' Value is a Decimal that the control keeps within Minimum and Maximum, so code reading it
    ''' gets a number, not text.
    ''' </summary>
    Friend WithEvents Extension As NumericUpDown '     Holds extension data.
    Friend WithEvents CounterLabel As Label '     Current counter.
    Friend WithEvents Counter As Label '     Represents the counter within the backup file name.
    ''' <summary>
    ''' Timer is fully qualified because System.Threading is imported and also defines a Timer, so
    ''' the short name would be ambiguous. This Windows Forms timer raises Tick on the UI thread, so
    ''' its handler can change these controls directly without marshalling.
    ''' </summary>
    Friend WithEvents CounterNumCheck As System.Windows.Forms.Timer '     Checks the counter number.
    ''' <summary>
    ''' Fully qualified for the same ambiguity with System.Threading; its Tick also runs on the UI
    ''' thread.
    ''' </summary>
    Friend WithEvents NothingLabel As System.Windows.Forms.Timer '     Checks to see if the labels with no data are not blank.
    Friend WithEvents ThemeUpdateBox As GroupBox '     Group box that has options for updating SELLAVEX Theme.
    Friend WithEvents TroubleshootLink As LinkLabel '     Creates a link to troubleshoot updating the program.
    Friend WithEvents UpdatePelneVel As Label '     Shows the program has an update and can be updated.
    Friend WithEvents RemoteVersion As Label '     Shows the version of the update.
    Friend WithEvents UpdateProgramWithWeb As ToolStripMenuItem '     Updates the program using web data.
    Friend WithEvents UpdaterConsoleMenu As ToolStripMenuItem '     Shows the updater console.
    Friend WithEvents ResetMenu As ToolStripMenuItem '     Resets the program in case of an issue.
#End Region
End Class
