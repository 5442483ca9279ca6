' Declares the main window's controls (source and excluded folder lists, a destination box, option
' and log check boxes, timers and a tray menu), two kernel32 imports for copying files and
' creating directories, and the counters and lists used for copy progress. Construction runs in a
' fixed order: the designer's InitializeComponent builds every control first, and only then is the
' settings file opened and its options loaded. The counters, file lists and XML document are
' Shared, so they belong to the type rather than to one form and outlive any single window.
' Dispose releases the designer's component container before the base form.
#Region "Imports"
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.ComponentModel
Imports Microsoft.Win32
Imports System.text
Imports System.security.AccessControl
Imports System.Security
#End Region


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PelneVel
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field lets methods elsewhere in the partial class attach to its events with
    ''' Handles clauses; assigning a new object to the field moves those handlers onto the new
    ''' object.
    ''' </summary>
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FolderBrowserDialoga As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents GroupBox_SourceDir As System.Windows.Forms.GroupBox
    Friend WithEvents Button_Remove As System.Windows.Forms.Button
    Friend WithEvents Button_AddDir As System.Windows.Forms.Button
    Friend WithEvents ListBox_DirectoriesToBackup As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_DestinationDirectory As System.Windows.Forms.TextBox
    Friend WithEvents Button_ChangeDestination As System.Windows.Forms.Button
    Friend WithEvents GroupBox_Options As System.Windows.Forms.GroupBox
    Friend WithEvents Button_StartBackup As System.Windows.Forms.Button
    Friend WithEvents CheckBox_BackupEvenIfCompared As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox_Log As System.Windows.Forms.GroupBox
    Friend WithEvents ListBox_Log As System.Windows.Forms.ListBox
    Friend WithEvents LogErrors_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents LogToFile_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents LogCopied_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents LogScanned_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents LogSkipped_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents LowPriority_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Main_TabControl As System.Windows.Forms.TabControl
    Friend WithEvents Backup_TabPage As System.Windows.Forms.TabPage
    Friend WithEvents Options_TabPage As System.Windows.Forms.TabPage
    Friend WithEvents Log_TabPage As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents FilesCopied_Label As System.Windows.Forms.Label
    Friend WithEvents FilesLocated_Label As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label_RegisteredVersion As System.Windows.Forms.Label
    Friend WithEvents FilesScanned_Label As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents FilesErrors_Label As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents DirectoriesScanned_Label As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents CheckBox_ExitWhenDone As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_RunAtStartup As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox_ContinueslyBackup As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox_ContinuouslyBackup As System.Windows.Forms.CheckBox
    Friend WithEvents Label_CopyChangedFilesEvery As System.Windows.Forms.Label
    ''' <summary>
    ''' Whatever value this box holds is read elsewhere; the two radio buttons below are the only
    ''' controls here that could mark it as seconds or minutes, so no unit is fixed in this part.
    ''' </summary>
    Friend WithEvents NumericUpDown_RunEveryMinutes As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label_Description As System.Windows.Forms.Label

    Friend WithEvents Label_ErrorDesc As System.Windows.Forms.Label
    ''' <summary>
    ''' These are Windows Forms timers, so their Tick events are raised on the UI thread through the
    ''' message loop and can touch controls directly, but they stop firing while that thread is
    ''' blocked.
    ''' </summary>
    Friend WithEvents Timer_WatchCopy As System.Windows.Forms.Timer
    Friend WithEvents Timer_ShutDown As System.Windows.Forms.Timer
    Friend WithEvents GroupBox_Free As System.Windows.Forms.GroupBox
    Friend WithEvents LinkLabel_FreeLinkBuy2 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents UpgradeToThePROVersionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_Register2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmailSupportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button_RemoveExcluded As System.Windows.Forms.Button
    Friend WithEvents Button_AddExcluded As System.Windows.Forms.Button
    Friend WithEvents ListBox_ExcludedDirs As System.Windows.Forms.ListBox
    Friend WithEvents Label_ExcludedDirs As System.Windows.Forms.Label
    Friend WithEvents Button_AddWindowsDefaultDirs As System.Windows.Forms.Button
    Friend WithEvents Button_AutoAddExcludedWindowsDirs As System.Windows.Forms.Button
    Friend WithEvents RadioButton_Second As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_Minutes As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBox_Shutdown As System.Windows.Forms.CheckBox
    Friend WithEvents Timer_Exit As System.Windows.Forms.Timer
    Friend WithEvents GroupBox_StartupShutDown As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox_StartWhenWindowsRun As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_MinimizeToTray As System.Windows.Forms.CheckBox
    Friend WithEvents Animation_Timer As System.Windows.Forms.Timer
    Friend WithEvents Timer_StartBackupOnStartupTimer As System.Windows.Forms.Timer
    Friend WithEvents ContextMenuStrip_TrayIcon As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem_StartStop As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_ExitProgram As System.Windows.Forms.ToolStripMenuItem

#Region "Declarations"
    ''' <summary>
    ''' Unicode marshals both paths as UTF-16; with bFailIfExists True the native call fails and
    ''' returns False when the destination exists, and with False it overwrites it.
    ''' </summary>
    Declare Unicode Function CopyFile Lib "kernel32.dll" Alias "CopyFile" (ByVal lpExistingFileName As String, ByVal lpNewFileName As String, ByVal bFailIfExists As Boolean) As Boolean
    ''' <summary>
    ''' The structure is passed ByRef so the native side receives a pointer to it; Win32
    ''' CreateDirectory creates only the last path segment, returning False if the parent is missing
    ''' or the directory already exists.
    ''' </summary>
    Declare Auto Function CreateDirectoryK32 Lib "kernel32.dll" Alias "CreateDirectory" (ByVal lpPathName As String, ByRef lpSecurityAttributes As SECURITY_ATTRIBUTES) As Boolean

    Private isfreerun As Boolean = False

    Dim tobj As New SELLAVEXHandler

    ''' <summary>
    ''' Declared outside the designer block, so InitializeComponent may not create it; a NotifyIcon
    ''' can stay visible in the tray until it is hidden or disposed.
    ''' </summary>
    Friend WithEvents TSRnotifyIcon As System.Windows.Forms.NotifyIcon

    Dim StartUpCount As Short = 1
    ''' <summary>
    ''' Long counters keep totals from overflowing on very large trees; being Shared, every instance
    ''' of the form reads and writes the same values.
    ''' </summary>
    Private Shared FileCounter As Long
    Private Shared DirCounter As Long
    Private Shared TotalFilesScanned As Long
    Private Shared TotalFilesError As Long
    Private Shared ZipFileCounter As Long
    ''' <summary>
    ''' Unlike filesnotexists below, this list has no initializer and stays Nothing until some code
    ''' assigns it, so reading it first throws a NullReferenceException.
    ''' </summary>
    Private Shared filestocopy As ArrayList

    ''' <summary>Contains a Thread object which is the main backup thread.</summary>
    Private copythread As System.Threading.Thread

#End Region

#Region "Form Top Level Events"
    ''' <summary>
    ''' Main initialize routine called as soon as the form is created.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' InitializeComponent has to come first because the controls are Nothing until it runs,
        ' and any settings step that reads or writes them would fail. The path is the app-data
        ' folder plus "\Settings.xml", so a folder of "D:\Data" gives "D:\Data\Settings.xml"; a
        ' folder returned with a trailing backslash would produce a doubled separator.
        SettingsFile = New Settings(getAppdataDir() & "\Settings.xml")
        ' Options load only after the settings object above exists, so the order of these two
        ' lines cannot be swapped.
        loadOptionsFromSettings()

    End Sub
#End Region

#Region "BackupProgressVariables"
    Private Shared CURRENTFILES As Boolean = False
    ''' <summary>
    ''' A Shared initializer runs once when the type is first used, so this holds that moment rather
    ''' than the time each form opens, until code reassigns it.
    ''' </summary>
    Private Shared CurrentFile_DateTimeStart As DateTime = Now

    Private Shared filesnotexists As New ArrayList 'files newer than current copied files

    ''' <summary>
    ''' Both the document and the list above are created once for the type, so every form instance
    ''' works on the same objects.
    ''' </summary>
    Private Shared XMLdoc As New Xml.XmlDocument

#End Region

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' Components are released only when disposing is True, which is the call from
            ' Dispose(); on the finalizer path it is False and managed objects are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passing disposing on unchanged lets the base Form apply the same rule to its own
            ' window handle and child controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
