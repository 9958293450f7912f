' Declares the options window's controls and its disposal. The constructor builds the control
' tree, and Dispose releases the component container before the base form. The Friend WithEvents
' fields group into panels for the pages the names mark as Gen, App, Tips, Cat, WLE, Cass, Fol,
' Backup and CompSong. OK, Cancel and Apply buttons are shared by all of those pages. A per-user
' registry path constant and an instance color field are the only non-control state declared here.
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports System.Data.OleDb
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmOptions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Full key path that starts with the HKEY_CURRENT_USER root name, which is the form
    ''' Microsoft.Win32.Registry.GetValue and SetValue accept. Options read or written through it
    ''' are kept per Windows user, not per machine.
    ''' </summary>
    Private Const c_strKeyName As String = "HKEY_CURRENT_USER\Software\Rendaro\MediaManager\"
    ''' <summary>
    ''' Instance default set when each form is created, so changing this literal changes the
    ''' starting color of every new options window.
    ''' </summary>
    Dim colAlignColor As Color = Color.LightSteelBlue

    ''' <summary>
    ''' InitializeComponent must run before any control field is read, because until then every
    ''' Friend WithEvents field below is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is disposed, and its window handle released, even
        ' if disposing the component container throws.
        Try
            ' disposing is False on the finalizer path, where other managed objects must not be
            ' touched. components stays Nothing when nothing was added to the container, so both
            ' conditions are needed.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base call comes last so the form's own components are released while the form is
            ' still intact.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls, and reassigning a field moves those
    ''' handlers to the new instance. Friend scope exposes each control to the rest of the assembly.
    ''' </summary>
    Friend WithEvents pnlOptionsGen As System.Windows.Forms.Panel
    Friend WithEvents splitOptionsMain As System.Windows.Forms.SplitContainer
    Friend WithEvents pnlOptionsApp As System.Windows.Forms.Panel
    Friend WithEvents pnlOptionsTips As System.Windows.Forms.Panel
    Friend WithEvents pnlOptionsCat As System.Windows.Forms.Panel
    Friend WithEvents pnlOptionsWLE As System.Windows.Forms.Panel
    Friend WithEvents pnlOptionsCass As System.Windows.Forms.Panel
    Friend WithEvents pnlOptionsFol As System.Windows.Forms.Panel
    Friend WithEvents lblOptionsTip As System.Windows.Forms.Label
    Friend WithEvents lblOptionsBac As System.Windows.Forms.Label
    Friend WithEvents lblOptionsFol As System.Windows.Forms.Label
    Friend WithEvents lblOptionsApp As System.Windows.Forms.Label
    Friend WithEvents lblOptionsGen As System.Windows.Forms.Label
    Friend WithEvents btnOptionsCass As System.Windows.Forms.Button
    Friend WithEvents btnOptionsWLE As System.Windows.Forms.Button
    Friend WithEvents btnOptionsCat As System.Windows.Forms.Button
    Friend WithEvents lblOptGenSub As System.Windows.Forms.Label
    Friend WithEvents lblOptAppSub As System.Windows.Forms.Label
    Friend WithEvents lblOptWLESub As System.Windows.Forms.Label
    Friend WithEvents lblOptTipsSub As System.Windows.Forms.Label
    Friend WithEvents lblOptCatNrSub As System.Windows.Forms.Label
    Friend WithEvents lblOptCassSub As System.Windows.Forms.Label
    ''' <summary>
    ''' These three buttons sit outside the per-page panels, so they act on whichever options page
    ''' is showing.
    ''' </summary>
    Friend WithEvents btnOptionsOK As System.Windows.Forms.Button
    Friend WithEvents btnOptionsCancel As System.Windows.Forms.Button
    Friend WithEvents btnOptionsApply As System.Windows.Forms.Button
    Friend WithEvents lblOptFolSub As System.Windows.Forms.Label
    Friend WithEvents pbOptFolHead As System.Windows.Forms.PictureBox
    Friend WithEvents pnlOptionsBackup As System.Windows.Forms.Panel
    ''' <summary>
    ''' Interval choice for automatic backups. Its sibling controls are the auto checkbox, the
    ''' folder text box with its browse button, and the timestamp checkbox.
    ''' </summary>
    Friend WithEvents cbOptBackupInterval As System.Windows.Forms.ComboBox
    Friend WithEvents lblOptBackupHead As System.Windows.Forms.Label
    Friend WithEvents pbOptBackupHead As System.Windows.Forms.PictureBox
    Friend WithEvents btnOptBackupUseFolder As System.Windows.Forms.Button
    Friend WithEvents txtOptBackupUseFolder As System.Windows.Forms.TextBox
    Friend WithEvents lblOptBackupAutoDescr As System.Windows.Forms.Label
    Friend WithEvents checkOptBackupAuto As System.Windows.Forms.CheckBox
    Friend WithEvents lblOptBackupSub As System.Windows.Forms.Label
    Friend WithEvents lblOptFolHead As System.Windows.Forms.Label
    Friend WithEvents btnOptFolFile As System.Windows.Forms.Button
    Friend WithEvents btnOptFolLyric As System.Windows.Forms.Button
    Friend WithEvents btnOptFolNote As System.Windows.Forms.Button
    Friend WithEvents txtOptFolFile As System.Windows.Forms.TextBox
    Friend WithEvents txtOptFolLyric As System.Windows.Forms.TextBox
    Friend WithEvents txtOptFolNote As System.Windows.Forms.TextBox
    Friend WithEvents lblOptFolFile As System.Windows.Forms.Label
    Friend WithEvents lblOptFolLyric As System.Windows.Forms.Label
    Friend WithEvents lblOptFolNote As System.Windows.Forms.Label
    Friend WithEvents pbOptTipsHead As System.Windows.Forms.PictureBox
    Friend WithEvents lblOptTipsHead As System.Windows.Forms.Label
    Friend WithEvents lblOptTipsContent As System.Windows.Forms.Label
    Friend WithEvents lblOptGenHead As System.Windows.Forms.Label
    Friend WithEvents pbOptGenHead As System.Windows.Forms.PictureBox
    Friend WithEvents lblOptAppHead As System.Windows.Forms.Label
    Friend WithEvents pbOptAppHead As System.Windows.Forms.PictureBox
    Friend WithEvents lblOptCatNrHead As System.Windows.Forms.Label
    Friend WithEvents pbOptCatNrHead As System.Windows.Forms.PictureBox
    Friend WithEvents pbOptWLEHead As System.Windows.Forms.PictureBox
    Friend WithEvents lblOptWLEHead As System.Windows.Forms.Label
    Friend WithEvents lblOptWLEDescr As System.Windows.Forms.Label
    Friend WithEvents lblOptCatDescr As System.Windows.Forms.Label
    Friend WithEvents lblOptCassDescr As System.Windows.Forms.Label
    Friend WithEvents lblOptCassHead As System.Windows.Forms.Label
    Friend WithEvents pbOptCassHead As System.Windows.Forms.PictureBox
    Friend WithEvents checkOptCassObtained As System.Windows.Forms.CheckBox
    Friend WithEvents btnOptCassAudio As System.Windows.Forms.Button
    Friend WithEvents gbOptBackupAuto As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Restore has its own group box, label and button, apart from the automatic backup group
    ''' above.
    ''' </summary>
    Friend WithEvents gbOptBackupRestore As System.Windows.Forms.GroupBox
    Friend WithEvents lblOptBackupRestore As System.Windows.Forms.Label
    Friend WithEvents btnOptBackupRestore As System.Windows.Forms.Button
    ''' <summary>
    ''' Timestamp option for backups, next to a separate warning label in the same page.
    ''' </summary>
    Friend WithEvents checkOptBackupTimeStamp As System.Windows.Forms.CheckBox
    Friend WithEvents lblOptBackupWarning As System.Windows.Forms.Label
    Friend WithEvents checkOptGenUpdate As System.Windows.Forms.CheckBox
    Friend WithEvents pnlOptionsCompSong As System.Windows.Forms.Panel
    Friend WithEvents lblOptCompSongDescr As System.Windows.Forms.Label
    Friend WithEvents lblOptCompSongHead As System.Windows.Forms.Label
    Friend WithEvents pbOptCompSongHead As System.Windows.Forms.PictureBox
    Friend WithEvents lblOptCompSongSub As System.Windows.Forms.Label
    ''' <summary>
    ''' Grid for CompSong results. It is filled through the search button, and the copy-file button
    ''' acts on it, while the status strip below carries a status label and a wait label.
    ''' </summary>
    Friend WithEvents dgvOptCompSong As System.Windows.Forms.DataGridView
    Friend WithEvents btnOptCompSongSearch As System.Windows.Forms.Button
    Friend WithEvents lblOptCompSongSearch As System.Windows.Forms.Label
    Friend WithEvents btnOptCompSongCopyFile As System.Windows.Forms.Button
    Friend WithEvents StatusStripOptCompSong As System.Windows.Forms.StatusStrip
    Friend WithEvents tsslStatusCompSong As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsslWaitCompSong As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btnOptionsVA As System.Windows.Forms.Button
    ''' <summary>
    ''' Database choice for the manual backup, used with the manual label and button that follow.
    ''' </summary>
    Friend WithEvents cbOptBackupDB As System.Windows.Forms.ComboBox
    Friend WithEvents lblOptBackupManual As System.Windows.Forms.Label
    Friend WithEvents btnOptBackupManual As System.Windows.Forms.Button
    ''' <summary>
    ''' Panel holding the nine alignment labels. Their suffixes combine T, M or B with L, C or R,
    ''' and each pairing appears exactly once.
    ''' </summary>
    Friend WithEvents pnlOptAppHeadTextAlign As System.Windows.Forms.Panel
    Friend WithEvents lblOptAppAlignBR As System.Windows.Forms.Label
    Friend WithEvents lblOptAppAlignBC As System.Windows.Forms.Label
    Friend WithEvents lblOptAppAlignBL As System.Windows.Forms.Label
    Friend WithEvents lblOptAppAlignMR As System.Windows.Forms.Label
    Friend WithEvents lblOptAppAlignMC As System.Windows.Forms.Label
    Friend WithEvents lblOptAppAlignML As System.Windows.Forms.Label
    Friend WithEvents lblOptAppAlignTR As System.Windows.Forms.Label
    Friend WithEvents lblOptAppAlignTC As System.Windows.Forms.Label
    Friend WithEvents lblOptAppAlignTL As System.Windows.Forms.Label
    ''' <summary>
    ''' Button for header text alignment, declared next to the grid of alignment labels.
    ''' </summary>
    Friend WithEvents btnOptAppHeadTxtAlign As System.Windows.Forms.Button
    ''' <summary>
    ''' Checkbox and combo for header height are declared as a pair.
    ''' </summary>
    Friend WithEvents checkOptAppHeadHeight As System.Windows.Forms.CheckBox
    Friend WithEvents cbOptAppHeadHeight As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Separate button for row content alignment, distinct from the header text alignment button.
    ''' </summary>
    Friend WithEvents btnOptAppRowContAlign As System.Windows.Forms.Button
End Class
