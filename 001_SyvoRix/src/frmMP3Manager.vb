' Partial Windows Forms class holding the designer-declared controls, disposal logic and a few
' shared fields for a manager window built around toolstrip buttons, import and renaming options,
' a tree view and a background worker. The constructor calls InitializeComponent, which creates
' and lays out every control declared here, so no field below refers to a live control until that
' call has returned. Dispose tears down the designer's component container before handing off to
' the base Form. The remaining fields carry a registry key path, the last folder opened and two
' colour values for the rest of the class to use.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMP3Manager
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base Form's Dispose still runs if disposing the component
        ' container throws, so the window handle and child controls are released either way.
        Try
            ' disposing is False when the call comes from the finalizer, and other managed objects
            ' must not be touched then, so the container is only disposed on an explicit Dispose
            ' call. components stays Nothing when no non-visual component was registered with it,
            ' hence the null check.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs last so that the form's own components are released before the base class
            ' disposes the controls and destroys the handle.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers declared with Handles clauses follow the field, so assigning a new
    ''' instance to it moves those handlers onto the new control. Friend makes each control
    ''' reachable from other code in the same assembly.
    ''' </summary>
    Friend WithEvents tsbDMImport As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDMSelectAll As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDMTags As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDMExport As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssbDMSwitch As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents SwitchAudioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SwitchVideoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tssbDMErase As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents EraseAudioDBToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EraseVideoDBToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EraseRejectsDBToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainerDownload As System.Windows.Forms.SplitContainer
    Friend WithEvents txtMP3FileExt As System.Windows.Forms.TextBox
    Friend WithEvents checkMP3FileExt As System.Windows.Forms.CheckBox
    Friend WithEvents cbMP3FormatVid As System.Windows.Forms.ComboBox
    Friend WithEvents cbMP3Path As System.Windows.Forms.ComboBox
    Friend WithEvents checkMP3SubFolder As System.Windows.Forms.CheckBox
    Friend WithEvents cbMP3FormatAud As System.Windows.Forms.ComboBox
    Friend WithEvents btnMP3MyDocs As System.Windows.Forms.Button
    Friend WithEvents lblMP3FormatAudio As System.Windows.Forms.Label
    Friend WithEvents lblMP3Search As System.Windows.Forms.Label
    Friend WithEvents txtMP3RemStr As System.Windows.Forms.TextBox
    Friend WithEvents checkMP3RemStr As System.Windows.Forms.CheckBox
    Friend WithEvents cbMP3VidCat As System.Windows.Forms.ComboBox
    Friend WithEvents lblMP3ImportAs As System.Windows.Forms.Label
    Friend WithEvents optbtnMP3ImportFile As System.Windows.Forms.RadioButton
    Friend WithEvents optbtnMP3ImportTag As System.Windows.Forms.RadioButton
    Friend WithEvents cbMP3UseArtist As System.Windows.Forms.ComboBox
    Friend WithEvents txtMP3RemFirst As System.Windows.Forms.TextBox
    Friend WithEvents txtMP3ReplaceWith As System.Windows.Forms.TextBox
    Friend WithEvents txtMP3ReplaceThis As System.Windows.Forms.TextBox
    Friend WithEvents checkMP3UseArtist As System.Windows.Forms.CheckBox
    Friend WithEvents checkMP3RemFirst As System.Windows.Forms.CheckBox
    Friend WithEvents checkMP3RemLead As System.Windows.Forms.CheckBox
    Friend WithEvents checkMP3ReplaceChar As System.Windows.Forms.CheckBox
    Friend WithEvents checkMP3ReplaceUnderscore As System.Windows.Forms.CheckBox
    Friend WithEvents btnMP3NewEra As System.Windows.Forms.Button
    Friend WithEvents cbMP3Year As System.Windows.Forms.ComboBox
    Friend WithEvents lblMP3Year As System.Windows.Forms.Label
    Friend WithEvents cbMP3Genre As System.Windows.Forms.ComboBox
    Friend WithEvents lblMP3Genre As System.Windows.Forms.Label
    Friend WithEvents cbMP3Era As System.Windows.Forms.ComboBox
    Friend WithEvents lblMP3Era As System.Windows.Forms.Label
    Friend WithEvents lblDLInfoType As System.Windows.Forms.Label
    Friend WithEvents tslDLMedium As System.Windows.Forms.ToolStripLabel
    Friend WithEvents lblStatusMP3ExportDownload As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents txtMP3AlbumArtist As System.Windows.Forms.TextBox
    Friend WithEvents txtMP3AlbumTitle As System.Windows.Forms.TextBox
    Friend WithEvents lblMP3AlbumArtist As System.Windows.Forms.Label
    Friend WithEvents lblMP3AlbumTitle As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbDMReset As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbDMSearch As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblStatusMP3BarSelect As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents checkMP3Overwrite As System.Windows.Forms.CheckBox
    Friend WithEvents cbMP3BitRate As System.Windows.Forms.ComboBox
    Friend WithEvents lblMP3BitRate As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MP3TagsTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnMP3MyMusic As System.Windows.Forms.Button
    Friend WithEvents btnMP3MyVideo As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbDMPlay As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmnuMP3DGV As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiMP3ContextPlay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiMP3ContextAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiMP3ContextTags As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MP3PlayTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiMP3ContextSelect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MP3AddToListTSMI As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' DoWork handlers of a BackgroundWorker run on a thread-pool thread and must not touch these
    ''' controls directly. ProgressChanged and RunWorkerCompleted are raised back on the UI thread
    ''' when RunWorkerAsync is called from it, so control updates belong in those handlers.
    ''' </summary>
    Friend WithEvents BackgroundWorkerImportTag As System.ComponentModel.BackgroundWorker
    Friend WithEvents cbMP3BitUnit As System.Windows.Forms.ComboBox
    Friend WithEvents lblMP3BitUnit As System.Windows.Forms.Label
    Friend WithEvents lblStatusMP3Error As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents checkMP3RemSpecChar As System.Windows.Forms.CheckBox
    Friend WithEvents linkMP3Exceptions As System.Windows.Forms.LinkLabel
    Friend WithEvents btnMP3CharList As System.Windows.Forms.Button
    Friend WithEvents pnlMP3Char As System.Windows.Forms.Panel
    Friend WithEvents btnMP3CharPnlClose As System.Windows.Forms.Button
    Friend WithEvents listMP3Char As System.Windows.Forms.ListBox
    Friend WithEvents btnMP3CharPnlClear As System.Windows.Forms.Button
    Friend WithEvents btnMP3CharPnlSelect As System.Windows.Forms.Button
    Friend WithEvents lblMP3FormatVideo As System.Windows.Forms.Label
    Friend WithEvents treeviewMP3Manager As System.Windows.Forms.TreeView
    Friend WithEvents ImageListMP3Manager As System.Windows.Forms.ImageList
    Friend WithEvents btnMP3Desktop As System.Windows.Forms.Button
    Friend WithEvents btnMP3MyComputer As System.Windows.Forms.Button
    Friend WithEvents pbAboutRemString As System.Windows.Forms.PictureBox

#Region "Variable Definitions"

    ''' <summary>
    ''' Full key path that starts with the hive name, the form Microsoft.Win32.Registry.GetValue and
    ''' SetValue accept as their keyName argument. The trailing backslash lets a subkey name be
    ''' appended by plain concatenation without inserting a separator.
    ''' </summary>
    Private Const c_strKeyName As String = "HKEY_CURRENT_USER\Software\Rendaro\MediaManager\"
    ''' <summary>
    ''' Public, so other forms can read or set it. Until something assigns it, the value is Nothing,
    ''' so any code that builds a path from it has to allow for that.
    ''' </summary>
    Public strLastOpenFolder As String
    ''' <summary>
    ''' Instance field initialisers like these run when the form is constructed, before the body of
    ''' Sub New, so both colours are already set by the time InitializeComponent is called.
    ''' </summary>
    Private colMP3ManEnter As Color = Color.SteelBlue
    Private colMP3ManLeave As Color = Color.Gainsboro

#End Region

    ''' <summary>
    ''' InitializeComponent has to be the first call here: any code touching a control field before
    ''' it runs finds that field still Nothing and throws a NullReferenceException. Setup that reads
    ''' or changes controls belongs after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
