Imports System.Data.OleDb

''' <summary>
''' The program-wide variables shared by the forms and modules. The data tables, the two
''' connections and the primary-key holder are created here, because the code only fills, clears
''' and opens them.
''' </summary>
Module modDeclarations

    'Main database (g_) adapters, tables and command builders
    Public g_daCompSong As OleDbDataAdapter
    ''' <summary>
    ''' Each collection below has an adapter, a table and a command builder. Only the table is
    ''' created here with New, so it exists empty before any fill and can be cleared and refilled in
    ''' place. The adapter and builder stay Nothing until they are assigned. Once an
    ''' OleDbCommandBuilder is tied to its adapter, it supplies the insert, update and delete
    ''' commands that the adapter's Update call needs.
    ''' </summary>
    Public g_dtCompSong As New DataTable
    Public g_cbCompSong As OleDbCommandBuilder
    Public g_daCDCol As OleDbDataAdapter
    Public g_dtCDCol As New DataTable
    Public g_cbCDCol As OleDbCommandBuilder
    Public g_daDVDCol As OleDbDataAdapter
    Public g_dtDVDCol As New DataTable
    Public g_cbDVDCol As OleDbCommandBuilder
    Public g_daLPCol As OleDbDataAdapter
    Public g_dtLPCol As New DataTable
    Public g_cbLPCol As OleDbCommandBuilder
    ''' <summary>
    ''' The tag editor changes the selected row of g_dtMP3 in place and then passes the whole table
    ''' to g_daMP3.Update. A data adapter writes only the rows whose state shows a change.
    ''' </summary>
    Public g_daMP3 As OleDbDataAdapter
    Public g_dtMP3 As New DataTable
    Public g_cbMP3 As OleDbCommandBuilder
    ''' <summary>
    ''' The tag editor uses this pair instead of the MP3 pair when the main form's loaded-database
    ''' label reads "Compressed Format Video Index". It then writes the Video columns and saves
    ''' through g_daVideoCol.
    ''' </summary>
    Public g_daVideoCol As OleDbDataAdapter
    Public g_dtVideoCol As New DataTable
    Public g_cbVideoCol As OleDbCommandBuilder
    Public g_daCassAudOri As OleDbDataAdapter
    Public g_dtCassAudOri As New DataTable
    Public g_cbCassAudOri As OleDbCommandBuilder
    Public g_daCassVidOri As OleDbDataAdapter
    Public g_dtCassVidOri As New DataTable
    Public g_cbCassVidOri As OleDbCommandBuilder
    Public g_daCassAudCus As OleDbDataAdapter
    Public g_dtCassAudCus As New DataTable
    Public g_cbCassAudCus As OleDbCommandBuilder
    Public g_daCassVidCus As OleDbDataAdapter
    Public g_dtCassVidCus As New DataTable
    Public g_cbCassVidCus As OleDbCommandBuilder
    'Wishlists: g_*Wishlists serves table WishlistData (the items), g_*WLList table Wishlists (the list names)
    Public g_daWishlists As OleDbDataAdapter
    Public g_dtWishlists As New DataTable
    Public g_cbWishlists As OleDbCommandBuilder
    ''' <summary>
    ''' AddNewWishlist fills a Wishlists and a Media column here. It first strips nine special
    ''' characters from the name and refuses a name that is already present, by exact comparison.
    ''' </summary>
    Public g_daWLList As OleDbDataAdapter
    Public g_dtWLList As New DataTable
    Public g_cbWLList As OleDbCommandBuilder
    Public g_daRejects As OleDbDataAdapter
    Public g_dtRejects As New DataTable
    Public g_cbRejects As OleDbCommandBuilder

    'Lists (filled by FillListDataTables)
    Public g_daFilmRating As OleDbDataAdapter
    Public g_dtFilmRating As New DataTable
    Public g_cbFilmRating As OleDbCommandBuilder
    Public g_daMediaType As OleDbDataAdapter
    Public g_dtMediaType As New DataTable
    Public g_cbMediaType As OleDbCommandBuilder
    Public g_daLabels As OleDbDataAdapter
    Public g_dtLabels As New DataTable
    Public g_cbLabels As OleDbCommandBuilder
    ''' <summary>
    ''' The tag editor reads a genre's name from column index 1, not by column name, so the genre
    ''' tables must keep the name as their second column. Rows whose name is "&lt;deleted&gt;" are
    ''' left out of its list.
    ''' </summary>
    Public g_daGenreAudio As OleDbDataAdapter
    Public g_dtGenreAudio As New DataTable
    Public g_cbGenreAudio As OleDbCommandBuilder
    Public g_daGenreAudOrCas As OleDbDataAdapter
    Public g_dtGenreAudOrCas As New DataTable
    Public g_cbGenreAudOrCas As OleDbCommandBuilder
    Public g_daGenreVideo As OleDbDataAdapter
    Public g_dtGenreVideo As New DataTable
    Public g_cbGenreVideo As OleDbCommandBuilder
    Public g_daGenreVidOrCas As OleDbDataAdapter
    Public g_dtGenreVidOrCas As New DataTable
    Public g_cbGenreVidOrCas As OleDbCommandBuilder
    Public g_daGenreOfficial As OleDbDataAdapter
    Public g_dtGenreOfficial As New DataTable
    Public g_cbGenreOfficial As OleDbCommandBuilder
    Public g_daDistributors As OleDbDataAdapter
    Public g_dtDistributors As New DataTable
    Public g_cbDistributors As OleDbCommandBuilder
    ''' <summary>
    ''' Except_Name values are stored in ProperCase, while every other list added through
    ''' AddNewListItem is uppercase. Each list's duplicate check is an exact string comparison, so
    ''' it only matches names stored in the same case.
    ''' </summary>
    Public g_daExcept As OleDbDataAdapter
    Public g_dtExcept As New DataTable
    Public g_cbExcept As OleDbCommandBuilder
    Public g_daEra As OleDbDataAdapter
    Public g_dtEra As New DataTable
    Public g_cbEra As OleDbCommandBuilder
    Public g_daCountries As OleDbDataAdapter
    Public g_dtCountries As New DataTable
    Public g_cbCountries As OleDbCommandBuilder

    'Custom database (c_)
    Public c_daCustDBName As OleDbDataAdapter
    Public c_dtCustDBName As New DataTable
    Public c_cbCustDBName As OleDbCommandBuilder
    Public c_daCustomDB As OleDbDataAdapter
    Public c_dtCustomDB As New DataTable
    Public c_cbCustomDB As OleDbCommandBuilder

    'Options tools (l_)
    Public l_daCassToDisc As OleDbDataAdapter
    Public l_dtCassToDisc As New DataTable
    Public l_cbCassToDisc As OleDbCommandBuilder
    Public l_daMissCatNum As OleDbDataAdapter
    Public l_dtMissCatNum As New DataTable
    Public l_cbMissCatNum As OleDbCommandBuilder

    'Connections and shared working values
    Public m_cnADONetConnection As New OleDbConnection
    Public c_cnADONetConnection As New OleDbConnection
    Public drDataRow As DataRow
    ''' <summary>
    ''' This array has one slot, index 0. The tag editor puts the ID column of the table it edits
    ''' into that slot and assigns the array as the table's PrimaryKey, which Rows.Find requires.
    ''' Because the array is shared, slot 0 must be set to a column of the target table right before
    ''' each such assignment.
    ''' </summary>
    Public dcDataCol(0) As DataColumn
    ''' <summary>
    ''' The tag editor stores the main grid's current row index here. It then reads that row's ID
    ''' cell as text into strRecID and finds the record by key, rather than by its position in the
    ''' table.
    ''' </summary>
    Public intDGVRow As Integer
    Public strRecID As String
    Public blnNewRec As Boolean
    Public blnFormOpening As Boolean
    Public strLoadedDB As String
    Public dgvAlignment As DataGridView
    Public arrDatabases() As String
    Public blnCheckForDuplicates As Boolean

    'Paths, installation and required versions
    Public strAppData As String
    ''' <summary>
    ''' Because this starts with a backslash, it is joined to a folder by concatenation: "C:\Data"
    ''' &amp; strAppName gives "C:\Data\SyvoRix". Path.Combine("C:\Data", strAppName) would return
    ''' only "\SyvoRix", because the second part is rooted.
    ''' </summary>
    Public Const strAppName As String = "\SyvoRix"
    Public strApplicationPath As String
    Public strInstallPathUserSelected As String
    Public Const dblMSOfficeVers As Double = 14.0
    Public Const strMSOffVers As String = "2010"
    Public Const strMSOffAccessVers As String = "2010"
    Public Const strDisclaimerText As String = "Rendaro MediaManager is provided ""as is"", without warranty of any kind. " & _
        "The author accepts no liability for any loss of data or other damage that results from the use of this software." & vbCrLf & vbCrLf & _
        "This is a product of Zalrorel. You are authorised to use this software for your own private use only."
    'Menu item colours of the loaded collection (Reset_DB_Name_Colors sets them back to Control/ControlText)
    Public colDBBackColor As Color = Color.SteelBlue
    Public colDBForeColor As Color = Color.White

    'Application state
    Public blnMainform_Loading As Boolean
    Public blnUpdateAutoCheck As Boolean
    Public blnAutoBackupActive As Boolean
    Public intErrLogEventCntr As Integer

    'Wishlists
    Public strUserSelect As String
    Public strUserList As String
    Public strWishlistCategory As String

    'List manager and frmUserInput
    Public g_rowPositionList As Integer
    ''' <summary>
    ''' frmUserInput leaves the typed text here and the combobox choice in strUserInputCombo. Each
    ''' add routine reads both and then resets them to "", so a value from one dialog is never read
    ''' by the next.
    ''' </summary>
    Public strUserInputText As String
    Public strUserInputCombo As String

    'Film review
    Public strReviewText As String
    Public strReviewSummary As String
    Public intStarCount As Integer
    Public intTempStarCnt As Integer
    ''' <summary>
    ''' In a VB.NET declaration list, names without their own As clause take the type that follows,
    ''' so all five are String. The same holds for the other multi-name lines in this module.
    ''' </summary>
    Public strStar1, strStar2, strStar3, strStar4, strStar5 As String
    Public blnNewValuesSaved As Boolean

    'Export and print
    Public strExpLoc As String
    Public strExpLocation As String
    Public strExportOriginate As String
    Public strExportType As String
    Public strOpenDB As String
    Public blnExpPrint As Boolean
    Public strPathText As String
    Public strWaitMessage As String
    Public strNoteLyricPrintPath As String

    'Erase and batch delete
    Public strEraseDB As String
    Public blnBatchDeleteSet As Boolean
    Public blnBatchDelAll As Boolean
    Public blnBatchDelSelect As Boolean

    'Compressed-media manager and import
    Public strProcCancel As String
    Public intAccDeniedErr As Integer
    Public intMediaFilesFound As Integer
    ''' <summary>
    ''' An array declared without bounds is Nothing until it is assigned or ReDim'd, so any reader
    ''' must check for Nothing first. The same applies to arrDatabases, strMP3CharArray and the two
    ''' statistics arrays.
    ''' </summary>
    Public strArrFilesFound() As String
    Public intRecImportCntr As Integer
    Public strMediaImportError As String
    Public strMP3CharArray() As Char
    Public mRootPath As String
    Public intRootImageIndex As Integer
    Public blnGetDrives As Boolean
    Public strWMPEvent As String
    Public blnOpenCompMedMan As Boolean
    Public blnCustDialOK As Boolean
    Public blnCustDialCancel As Boolean

    'Media player (sPlaylist is indexed as sPlaylist(i), so it stays late bound)
    Public sMediaURL As String
    Public sPlaylist As Object
    Public sMedia As WMPLib.IWMPMedia
    Public blnPlaylistActive As Boolean

    'frmOptions panel selectors and state
    Public blnOptionsGeneral, blnOptionsAppear, blnOptionsFolders, blnOptionsBackup, blnOptionsTips As Boolean
    Public blnOptionsCatNr, blnOptionsWLE, blnOptionsCassDisc, blnOptionsVA As Boolean
    Public blnStyleChanged, blnStyleDefault As Boolean
    Public blnSettingChanged As Boolean
    Public blnOptAppAlignColHead, blnOptAppAlignRowCont As Boolean

    'Statistics and search
    Public arrStatsDescription(), arrStatsData() As String
    Public intTotRecCnt As Integer
    Public blnCloseForm As Boolean
    Public intAfterDupArraySize As Integer
    Public strCompAlbumCallSource As String

    'Sort
    Public strSort2, strSort3 As String
    Public intSort2Pos, intSort3Pos As Integer

    'Database manager cover image
    Public strImageSource, strImageDestination, strImageFileName As String
    Public intFileNameStart As Integer

    'Batch edit
    Public strInvalidDB As String

    'Custom database
    Public blnCustDBOpen As Boolean
    Public strCDBMenuItemClicked As String
    Public strCDBIconForAll As String
    Public strCDBIconCurrent As String
    Public blnCustDBIconError As Boolean
    Public blnCustRecAdd As Boolean
    Public blnCustRecEdit As Boolean
    Public blnCustRecDelete As Boolean
    Public blnCustDBRename As Boolean
    Public blnCDBLoading As Boolean

    'Registration, mail and error log
    Public strValidationErrorKey As String
    Public strKeysUsed As String
    Public intActivAttempt As Integer
    Public blnEncryptKey As Boolean
    Public blnDecryptLic As Boolean
    Public blnLicMismatchDetected As Boolean
    Public blnShowLicMismatchMess As Boolean
    Public blnErrorLogEmail As Boolean
    Public blnInvalid As Boolean
    Public strErrorLogContents As String

End Module
