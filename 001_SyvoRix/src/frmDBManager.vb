' Declares a Windows Forms form's buttons, check boxes, combo boxes and labels, two string
' constants, and private fields holding paths, a file name and identifiers.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports ICSharpCode.SharpZipLib.Zip
Imports MP3InfoLibrary

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDBManager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The designer uses this container to track non-control components so they are disposed with
    ''' the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents on each control field lets handlers bind to its events through Handles clauses.
    ''' </summary>
    Friend WithEvents btnDBManLyrics As System.Windows.Forms.Button
    Friend WithEvents btnDBManNotes As System.Windows.Forms.Button
    Friend WithEvents btnCDGenreLookup As System.Windows.Forms.Button
    Friend WithEvents btnLPGenreLookup As System.Windows.Forms.Button
    Friend WithEvents btnAuCassGenreLookup As System.Windows.Forms.Button
    Friend WithEvents btnDVDRatingSettings As System.Windows.Forms.Button
    Friend WithEvents btnViCassRatingSettings As System.Windows.Forms.Button
    Friend WithEvents checkVACDPersRec As System.Windows.Forms.CheckBox
    Friend WithEvents checkCDPersRec As System.Windows.Forms.CheckBox
    Friend WithEvents checkDVDPersRec As System.Windows.Forms.CheckBox
    Friend WithEvents lblDBManImageRetain As System.Windows.Forms.Label
    Friend WithEvents cbVACompMedType As System.Windows.Forms.ComboBox
    Friend WithEvents lblVACompMedType As System.Windows.Forms.Label
    Friend WithEvents checkCDCompilation As System.Windows.Forms.CheckBox
    Friend WithEvents checkLPCompilation As System.Windows.Forms.CheckBox
    Friend WithEvents checkCTCompilation As System.Windows.Forms.CheckBox
    Friend WithEvents cbVACompAlbum As System.Windows.Forms.ComboBox
    Friend WithEvents btnCDCompList As System.Windows.Forms.Button
    Friend WithEvents btnLPCompList As System.Windows.Forms.Button
    Friend WithEvents btnAudCasCompList As System.Windows.Forms.Button

    ''' <summary>
    ''' Ends in the query parameter, so text appended to it becomes the search terms.
    ''' </summary>
    Private Const GOOGLE_SEARCH As String = "http://www.google.com/search?q="
    ''' <summary>
    ''' Full key path starting with the hive name, the form Registry.GetValue and SetValue take as
    ''' their key argument.
    ''' </summary>
    Private Const c_strKeyName As String = "HKEY_CURRENT_USER\Software\Rendaro\MediaManager\"

    ''' <summary>
    ''' With no initializers, the strings start as Nothing and intID starts at 0.
    ''' </summary>
    Private strRegMissCatNr As String
    Private strOpenPath As String
    Private strFileName As String
    Private intID As Integer
    Private strDBID As String

End Class
