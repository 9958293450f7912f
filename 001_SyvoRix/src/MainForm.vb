' Part of the main window's designer-generated partial class, this declares with WithEvents the
' menu items, toolbar buttons, separators and a status label named for the play, add-to-list,
' computer-listing, album-copy, batch-delete and playlist-delete commands, plus a web-search
' prefix and a registry key path. WithEvents lets handlers elsewhere in the class bind to these
' controls through Handles clauses, so renaming a field breaks those bindings.
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports TagReaderLibrary
Imports MP3InfoLibrary
Imports Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Interop.Word

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tsmiQuickSearch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator33 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Play and add-to-list are each declared as a menu item, a toolbar or grid context-menu item,
    ''' so a change in behaviour must cover every copy.
    ''' </summary>
    Friend WithEvents PlayTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddToListTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbPlay As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator34 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmnuMainDGVPlay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuMainDGVAddToList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblStatusEventWait As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ListCompContTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbListCompContents As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmnuMainDGVCopyAlbum As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Batch deletion is declared in two parallel sets, names ending in TSMI and names starting
    ''' with tsmi, each with activate, selected, cancel and erase-all entries.
    ''' </summary>
    Friend WithEvents BatchDeleteTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BatchDelActivateTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BatchDelSelectedTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tssbBatchDelete As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents tsmiBatchDelActivate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiBatchDelSelected As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BatchDelCancelTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiBatchDelCancel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator37 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BatchDelEraseAllTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator36 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiBatchDelEraseAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeletePlaylistTSMI As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' The prefix ends with the query parameter, so any search text appended to it must already be
    ''' URL-encoded.
    ''' </summary>
    Private Const GOOGLE_SEARCH As String = "http://www.google.com/search?q="
    ''' <summary>
    ''' The trailing backslash lets a value name be concatenated directly onto this key path.
    ''' </summary>
    Private Const c_strKeyName As String = "HKEY_CURRENT_USER\Software\Rendaro\MediaManager\"
End Class
