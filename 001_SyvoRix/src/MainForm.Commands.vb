Option Explicit On
Option Infer Off
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports Microsoft.Win32
Imports System.IO

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Constants

#Region "Main Form"
	Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'Set path to application data folder
            strApplicationPath = strAppData & strAppName

            'Close the splash screen after processing is complete
            SplashScreenMain.Close()

            'Allow the main form to start running
            blnMainform_Loading = True
            ' With KeyPreview on, the form sees key events before the focused control does.
            Me.KeyPreview = True

            'Set Title Bar
            Dim strTitle As String = "Rendaro MediaManager Version {0}.{1}.{2}.{3}"
            With My.Application.Info
                strTitle = String.Format(strTitle, .Version.Major, .Version.Minor, .Version.Build, .Version.Revision)
            End With
            ' A missing value falls back to "", so only the exact value "Trial" adds the suffix.
            If (My.Computer.Registry.GetValue(c_strKeyName, "ActivationStatus", "") = "Trial") Then
                Me.Text = strTitle & " (Trial)"
            Else
                Me.Text = strTitle
            End If

            'Disable buttons until db is loaded
            DisableButtons()

            'Check for most basic database
            Dim blnMainDBExist As Boolean = File.Exists(strApplicationPath & "\amm_main_db.mdb")
            If (blnMainDBExist = True) Then

                'Connect to ammMainDB
                m_cnADONetConnection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" & strApplicationPath & "\amm_main_db.mdb"
                ' This connection is opened only when the file exists. Otherwise it stays closed
                ' and the wishlist drop-down stays empty.
                m_cnADONetConnection.Open()

                'Load Wishlists
                g_daWLList = New OleDbDataAdapter("Select * From Wishlists ORDER BY Wishlists", m_cnADONetConnection)
                g_cbWLList = New OleDbCommandBuilder(g_daWLList)
                g_daWLList.Fill(g_dtWLList)

                'Load wishlist titles into toolstrip
                For x As Integer = 1 To g_dtWLList.Rows.Count - 1
                    WLSelectTSCB.Items.Add(g_dtWLList.Rows(x)("Wishlists").ToString)
                Next
                ' With no item selected, the SelectedIndexChanged handler below does not open a
                ' wishlist during load.
                WLSelectTSCB.SelectedIndex = -1

                'Reset Variables
                g_daWLList = Nothing
                g_cbWLList = Nothing
                g_dtWLList.Clear()
            End If

            'Openthe custom database connection if it exists
            Dim blnCustDBExist As Boolean = File.Exists(strApplicationPath & "\amm_custom_db.mdb")
            If (blnCustDBExist = True) Then

                'Connect to the custom database
                c_cnADONetConnection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" & strApplicationPath & "\amm_custom_db.mdb"
                c_cnADONetConnection.Open()
            End If

            'Check if customstyle is on
            If (My.Settings.CustomStyle = True) Then
                With dgvMain
                    .EnableHeadersVisualStyles = False
                    .BackgroundColor = My.Settings.GridBackColor
                    ' The grid lines take the background colour, so they blend into the grid.
                    .GridColor = My.Settings.GridBackColor

                    .ColumnHeadersDefaultCellStyle.BackColor = My.Settings.HeadBackColor
                    .ColumnHeadersDefaultCellStyle.ForeColor = My.Settings.HeadFontColor
                    .ColumnHeadersDefaultCellStyle.Font = My.Settings.HeadFont

                    .RowsDefaultCellStyle.BackColor = My.Settings.RowBackColor
                    .AlternatingRowsDefaultCellStyle.BackColor = My.Settings.RowBackAltColor

                    .RowsDefaultCellStyle.ForeColor = My.Settings.RowFontColor
                End With

                'Set field alignment
                dgvAlignment = dgvMain
                DGV_Alignment(dgvAlignment)
            Else
                dgvMain.EnableHeadersVisualStyles = True
            End If

            'Enable Custom DB search if more than one table present
            Dim schemaTable As DataTable = Nothing
            Dim schemaRestrictions(3) As String
            schemaRestrictions(3) = "Table"
            ' Only the fourth restriction slot, table type, is set, so every table of that type is
            ' counted. If the custom database file was missing, this connection was never opened,
            ' so the call is skipped and the table count stays zero.
            Dim intTableCount As Integer = 0
            If (blnCustDBExist = True) Then
                schemaTable = c_cnADONetConnection.GetSchema("Tables", schemaRestrictions)
                intTableCount = schemaTable.Rows.Count
            End If
            ' Search stays disabled unless the custom database holds at least two tables. A
            ' database with a single table is not enough.
            If (intTableCount > 1) Then
                tsmiSearchCustomDB.Enabled = True
            Else
                tsmiSearchCustomDB.Enabled = False
            End If

            'Add Columns to datagrid for all DB Use
            Call Add_DB_Columns()

        Catch ex As Exception
            ' Any failure stops the load here, so the steps after the failing one do not run.
            MessageBox.Show("Error: " & ex.Message, "Main Load Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
	End Sub

	Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsTSMI.Click, tssbOptions.ButtonClick
        Clear_Panel_Selection()
		blnOptionsGeneral = True
		With frmOptions
			.pnlOptionsGen.BringToFront()
			.ShowDialog()
		End With
	End Sub
	Private Sub CatNrTSMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CatNrTSMI.Click, tsmiCatNum.Click
		'Open the options on the catalog number page
		Clear_Panel_Selection()
		blnOptionsCatNr = True
		With frmOptions
			.pnlOptionsCat.BringToFront()
			.ShowDialog()
		End With
	End Sub
	Private Sub WLElimTSMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WLElimTSMI.Click, tsmiWLEliminate.Click
		'Open the options on the wishlist eliminator page
		Clear_Panel_Selection()
		blnOptionsWLE = True
		With frmOptions
			.pnlOptionsWLE.BringToFront()
			Wishlist_Eliminator_Open()
			.ShowDialog()
		End With
	End Sub
	Private Sub CassDiscTSMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CassDiscTSMI.Click, tsmiCassToDisc.Click
		'Open the options on the cassette to disc page
		Clear_Panel_Selection()
		blnOptionsCassDisc = True
		With frmOptions
			.pnlOptionsCass.BringToFront()
			.ShowDialog()
		End With
	End Sub
	Private Sub VACheckTSMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VACheckTSMI.Click, tsmiVACheck.Click
		'Open the options on the compilation check page
		Clear_Panel_Selection()
		blnOptionsVA = True
		With frmOptions
			.pnlOptionsCompSong.BringToFront()
			.ShowDialog()
		End With
	End Sub

	Private Sub LookupWishlistItemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LookupWishlistItemTSMI.Click, tsbWishLookup.Click
		' The lookup runs only while the wishlists view is loaded. In any other view the click
		' does nothing.
		If (lblLoadedDB.Text = "Wishlists") Then
			With lblStatusLoadMain
				.Text = "Wishlist lookup running..."
                .Image = My.Resources.status_wait_16
			End With
			' The repaint happens before WLILookup runs on the UI thread, so the status text is
			' visible while it works. This handler never resets the status.
			Me.Refresh()
			WLILookup()
		End If
	End Sub
	Private Sub WLILookup()
		'Look the selected wishlist item up in all collections; the places found follow this header
		WishlistEliminator("The wishlist item was found in:" & vbCrLf & vbCrLf)
		'Release the collections the lookup loaded, as the other searches do
		ClearDataConnections()
	End Sub

	Private Sub DupCheckToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DupCheckTSMI.Click, tsbDupCheck.Click
		' The reset and the flag come before ConnectAllDB and Stats_GetAllSongs, so both are
		' already in effect while those calls run.
		Batch_Delete_Reset()
		'Check for duplicates
		blnCheckForDuplicates = True
		'Connect all collections
		ConnectAllDB()
		'Fill datatable with Songs
		Stats_GetAllSongs()
	End Sub
	Private Sub ListCompContToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListCompContTSMI.Click, tsbListCompContents.Click
		'List the tracks of the compilation album selected in the main grid
		strCompAlbumCallSource = "CompCallMain"
		View_Comp_Contents()
	End Sub
	Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutTSMI.Click
		'Open the about box
		frmAbout.ShowDialog()
	End Sub
	Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpTSMI.Click, tsbHelp.Click
		'Open the help file
		ShowHelp()
	End Sub
	Private Sub FeedbackToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FeedbackTSMI.Click
		'Open the contact form
		frmContact.ShowDialog()
	End Sub
	Private Sub WebToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebTSMI.Click
		' Checked first so that no browser is started without a connection.
		If IsConnectionAvailable() = False Then
			MessageBox.Show("You are not connected to the internet.", "No Connection", MessageBoxButtons.OK, MessageBoxIcon.Information)
			Exit Sub
		End If
		Try
			'Open the product website in the default browser
			Process.Start("http://www.product-site.example/")
		Catch ex As Exception
			MessageBox.Show("Error: " & ex.Message, "Website Open Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub
	Private Sub ActivateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActivateTSMI.Click
		'Check the license status and show the activation form
		Call modRegister.User_Legal_Status()
	End Sub
	Private Sub UpdateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateTSMI.Click
		lblStatusCheckUpdate.Text = "Checking for updates..."
		Me.Refresh()
		If HasInternetConnection("http://www.microsoft.com/") = True Then
			CheckForUpdates.AMM_Update()
		Else
			MessageBox.Show("You are not connected to the internet.", "Check for Update", MessageBoxButtons.OK, MessageBoxIcon.Information)
		End If
		lblStatusCheckUpdate.Text = ""
		Me.Refresh()
	End Sub

	Private Sub AudioOriginalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AudioOriginalTSMI.Click
        'Open the original audio cassette index
        DB_CassAudOri_Open()
	End Sub
	Private Sub AudioCustomToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AudioCustomTSMI.Click
        'Open the custom audio cassette index
        DB_CassAudCus_Open()
	End Sub
	Private Sub VideoOriginalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VideoOriginalTSMI.Click
        'Open the original video cassette index
        DB_CassVidOri_Open()
	End Sub
	Private Sub VideoCustomToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VideoCustomTSMI.Click
        'Open the custom video cassette index
        DB_CassVidCus_Open()
	End Sub
	Private Sub tsmiCassette_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCassette.Click
		'Choose the cassette index to open
		frmCassetteOption.ShowDialog()
	End Sub
	Private Sub VACDCollectionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VACDCollectionTSMI.Click, tsmiVACD.Click
		With Me
			'Set to default values
			.lblStatusRecordsMain.Text = ""
			.lblStatusLoadMain.Text = "Loading..."
            .lblStatusLoadMain.Image = My.Resources.status_wait_16
			' The repaint is forced before the synchronous open, so "Loading..." shows while the
			' UI thread is busy.
			.Refresh()
		End With
        'open the compilations collection
        DB_CompSong_Open()
		' The status is cleared only after the open returns, so the wait image is visible for the
		' length of the load.
		With lblStatusLoadMain
			.Text = ""
			.Image = Nothing
		End With
		Me.Refresh()
	End Sub
	Private Sub CDCollectionToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CDCollectionTSMI.Click, tsmiCD.Click
		With Me
			'Set to default values
			.lblStatusRecordsMain.Text = ""
			.lblStatusLoadMain.Text = "Loading..."
            .lblStatusLoadMain.Image = My.Resources.status_wait_16
			.Refresh()
		End With
        'Open the cd collection
        DB_CDCol_Open()
		With lblStatusLoadMain
			.Text = ""
			.Image = Nothing
		End With
		Me.Refresh()
	End Sub
	Private Sub DVDCollectionToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DVDCollectionTSMI.Click, tsmiDVD.Click
		With Me
			'Set to default values
			.lblStatusRecordsMain.Text = ""
			.lblStatusLoadMain.Text = "Loading..."
            .lblStatusLoadMain.Image = My.Resources.status_wait_16
			.Refresh()
		End With
        'Open the dvd collection
        DB_DVDCol_Open()

		With lblStatusLoadMain
			.Text = ""
			.Image = Nothing
		End With
		Me.Refresh()
	End Sub
	Private Sub LPVinylRecordCollectionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LPCollectionTSMI.Click, tsmiLP.Click
		With Me
			'Set to default values
			.lblStatusRecordsMain.Text = ""
			.lblStatusLoadMain.Text = "Loading..."
            .lblStatusLoadMain.Image = My.Resources.status_wait_16
			.Refresh()
		End With
        'Open the LP collection
        DB_LPCol_Open()
		With lblStatusLoadMain
			.Text = ""
			.Image = Nothing
		End With
		Me.Refresh()
	End Sub
	Private Sub AudioCompressedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AudioTSMI.Click
		With Me
			'Set to default values
			.lblStatusRecordsMain.Text = ""
			.lblStatusLoadMain.Text = "Loading..."
            .lblStatusLoadMain.Image = My.Resources.status_wait_16
			.Refresh()
		End With
        'Open the compressed audio index
        DB_MP3_Open()
		With lblStatusLoadMain
			.Text = ""
			.Image = Nothing
		End With
		Me.Refresh()
	End Sub
	Private Sub VideoCompressedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VideoTSMI.Click
		With Me
			'Set to default values
			.lblStatusRecordsMain.Text = ""
			.lblStatusLoadMain.Text = "Loading..."
            .lblStatusLoadMain.Image = My.Resources.status_wait_16
			.Refresh()
		End With
        'Open the compressed video index
        DB_Video_Open()
		With lblStatusLoadMain
			.Text = ""
			.Image = Nothing
		End With
		Me.Refresh()
	End Sub
	Private Sub tsmiCompressed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCompressed.Click
		'Let the user choose the audio or video index, or the manager
		frmCompressOption.ShowDialog()
	End Sub
	Private Sub CustDBCollectionTSMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustDBCollectionTSMI.Click, tsmiCustomDB.Click
		'Open the custom db connector
		frmCustomDB.ShowDialog()
	End Sub
	Private Sub tssbOpen_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tssbOpen.ButtonClick
		'Show the collections to open
		tssbOpen.ShowDropDown()
	End Sub
	''' <summary>
	''' An empty lblLoadedDB means no collection is loaded. Its text is also the key that decides
	''' which editor opens.
	''' </summary>
	Private Sub NewRecordToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewRecordTSMI.Click, tsbRecordAdd.Click
		'Check to see if a db has been loaded
        If (lblLoadedDB.Text = "") Then
            'no loaded db so do nothing
            Exit Sub
        Else
            AddNewRecord()
        End If
	End Sub
	Private Sub DeleteRecordToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteRecordTSMI.Click, tsbRecordDelete.Click
        'Check to see if a db has been loaded
        If (lblLoadedDB.Text = "") Then
            'no loaded db so do nothing
            Exit Sub
        Else
            DeleteRecord()
        End If
	End Sub
	Private Sub ListEditorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListEditorTSMI.Click, tsbListMan.Click
		'Opens list editor
		With lblStatusLoadMain
			.Text = "Opening Resource Lists..."
            .Image = My.Resources.status_wait_16
			Me.Refresh()
		End With
		frmListManager.ShowDialog()
	End Sub
	Private Sub MP3ManagerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MP3ManagerTSMI.Click, tsbDownloadMan.Click
		'Open compressed media manager
		With lblStatusLoadMain
			.Text = "Opening Compressed Media Manager..."
            .Image = My.Resources.status_wait_16
			Me.Refresh()
		End With
		frmMP3Manager.ShowDialog()
	End Sub
	Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintTSMI.Click, tsbPrint.Click
        'Check to see if a db has been loaded
        If (lblLoadedDB.Text = "") Then
            'no loaded db so do nothing
            Exit Sub
        End If

        'Collection has been identified so print it
        MainPrintStart()
	End Sub
    ''' <summary>
    ''' Sets what the wait dialog reads when Print_Director shows it (the loaded collection goes to
    ''' Word, which prints it), then opens the printer choice.
    ''' </summary>
    Private Sub MainPrintStart()
        strExpLoc = "MainPrint"
        strExpLocation = "Main"
        strOpenDB = lblLoadedDB.Text
        blnExpPrint = True
        strWaitMessage = "Data is being exported to Word for printing." & vbNewLine & vbNewLine _
            & "This may take a while depending on the amount of data being exported, and the speed of your system."
        frmWait.Text = "Export in progress"

        Show_Print()
    End Sub
	Private Sub ExportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WordDocumentTSMI.Click, ExcelWorkbookTSMI.Click, TextFileTSMI.Click
        'Check to see if a db has been loaded
        If (lblLoadedDB.Text = "") Then
            'no loaded db so do nothing
            Exit Sub
        End If

        'The values the wait dialog reads: the export starts here, from the loaded collection
        strExportOriginate = "Main"
        strExpLocation = "Main"
        strOpenDB = lblLoadedDB.Text
        blnExpPrint = False

        If sender Is WordDocumentTSMI Then
            strExportType = "Word Document"
            strExpLoc = "MainWord"
        ElseIf sender Is ExcelWorkbookTSMI Then
            strExportType = "Excel Workbook"
            strExpLoc = "MainExcel"
        Else
            strExportType = "Text File"
            strExpLoc = "MainText"
        End If

        With frmWait
            .Text = "Export in progress"
            .lblWaitMessage.Text = "Data is being exported to " & strExportType & " file format." & vbNewLine & vbNewLine _
                & "This may take a while depending on the amount of data being exported, and the speed of your system."
            .ShowDialog()
        End With
	End Sub
	Private Sub tsbExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExport.Click
        'Check to see if a db has been loaded
        If (lblLoadedDB.Text = "") Then
            'no loaded db so do nothing
            Exit Sub
        End If

        ' Tells the export dialog where the export was started from.
        strExportOriginate = "Main"

        With lblStatusLoadMain
            .Text = "Loading export options..."
            .Image = My.Resources.status_wait_16
        End With
        Me.Refresh()

        frmExportOption.ShowDialog()
	End Sub
	Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitTSMI.Click, tsbExit.Click
		'Close the program
		ProgramExit()
	End Sub
	Private Sub EditRecordToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditRecordTSMI.Click, tsbRecordEdit.Click
		'Check to see if a db has been loaded
        If (lblLoadedDB.Text = "") Then
            'no loaded db so do nothing
            Exit Sub
        Else
            EditExistingRecord()
        End If
	End Sub

	Private Sub BatchEditorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BatchEditorTSMI.Click, tsbBatchEdit.Click
        Open_Batch_Editor()
	End Sub
	Private Sub Open_Batch_Editor()
		'Open the batch editor; its Load clears the status again.
		With lblStatusLoadMain
			.Text = "Opening Batch Editor..."
			.Image = My.Resources.status_wait_16
			Me.Refresh()
		End With
		frmBatchEdit.ShowDialog()
	End Sub
	Private Sub tssbBatchDelete_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tssbBatchDelete.ButtonClick
		'Pop up the batch delete options
		tssbBatchDelete.ShowDropDown()
	End Sub
	Private Sub BatchDelActivateTSMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BatchDelActivateTSMI.Click, tsmiBatchDelActivate.Click
		'Allow several rows of the compressed audio or video index to be selected
		Batch_Delete_Activate()
	End Sub
	Private Sub BatchDelSelectedTSMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BatchDelSelectedTSMI.Click, tsmiBatchDelSelected.Click
		'Delete the selected rows
		blnBatchDelSelect = True
		Batch_Delete_Prepare()
	End Sub
	Private Sub BatchDelCancelTSMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BatchDelCancelTSMI.Click, tsmiBatchDelCancel.Click
		Batch_Delete_Reset()
	End Sub
	Private Sub BatchDelEraseAllTSMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BatchDelEraseAllTSMI.Click, tsmiBatchDelEraseAll.Click
		'Erase the whole loaded compressed audio or video index
		blnBatchDelAll = True
		Batch_Delete_Prepare()
	End Sub
	Private Sub CustDBToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustDBTSMI.Click, tsbCustDB.Click
		'Open the custom db connector
		frmCustomDB.ShowDialog()
	End Sub
	Private Sub tsmiSearchCustomDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSearchCustomDB.Click
		'Search the custom databases
		Search_Custom_DB()
	End Sub
	Private Sub StatisticsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatisticsTSMI.Click, tsbStatistics.Click
		'Open the Statistics Form
		With lblStatusLoadMain
			.Text = "Opening statistics..."
            .Image = My.Resources.status_wait_16
			Me.Refresh()
		End With
		frmStatistics.ShowDialog()
	End Sub
    Private Sub ProgramExit()
        If (My.Settings.WarnOnExit = True) Then
            ' Only an explicit No cancels the exit. Yes closes the form.
            If (MessageBox.Show("Do you really want to exit Media Manager?", "Exit Media Manager", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No) Then
                Exit Sub
            End If
        End If
        Me.Close()
    End Sub
	Private Sub PlayTSMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlayTSMI.Click, tsbPlay.Click, cmnuMainDGVPlay.Click
		'Play the compressed media files of the loaded index
		strWMPEvent = "1"
		WMP_Support_Check(strWMPEvent)
	End Sub
	Private Sub AddToListTSMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToListTSMI.Click, cmnuMainDGVAddToList.Click
		strWMPEvent = "2"
		WMP_Support_Check(strWMPEvent)
	End Sub
	Private Sub DeletePlaylistTSMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeletePlaylistTSMI.Click
		'Delete the temporary playlist files the player saved
		SplashScreenWait.Show()
		Remove_Playlists()
		SplashScreenWait.Close()
	End Sub
	Private Sub BackupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackupTSMI.Click, DBBackupAllTSMI.Click, tsbDBBackup.ButtonClick, tsmiDBAll.Click
        'Backup the custom db
        DB_Backup()
    End Sub
	Private Sub DBBackupMainTSMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DBBackupMainTSMI.Click, tsmiDBMain.Click
		'Backup the main db
		DB_Backup_Main()
	End Sub
	Private Sub DBBackupCustTSMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DBBackupCustTSMI.Click, tsmiDBCustom.Click
		'Backup the custom db
		DB_Backup_Custom()
	End Sub
	Private Sub DBBackupSettingsTSMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DBBackupSettingsTSMI.Click, tsmiBackupSettings.Click
		'Open the options on the backup page
		Clear_Panel_Selection()
		blnOptionsBackup = True
		With frmOptions
			.pnlOptionsBackup.BringToFront()
			.ShowDialog()
		End With
	End Sub

#End Region

#Region "Wishlist Menu"
	Private Sub AllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WLAllTSMI.Click
        ' The list name stays empty for the All, Audio and Video modes. Only the "List" mode
        ' passes a name.
        strUserSelect = "All"
        strUserList = ""
        DB_Wishlist_Open_All(strUserSelect, strUserList)
	End Sub
	Private Sub AudioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WLAudioTSMI.Click
		strUserSelect = "Audio"
		strUserList = ""
        DB_Wishlist_Open_All(strUserSelect, strUserList)
	End Sub
	Private Sub VideoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WLVideoTSMI.Click
		strUserSelect = "Video"
		strUserList = ""
        DB_Wishlist_Open_All(strUserSelect, strUserList)
	End Sub
	Private Sub ToolStripWishlists_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WLSelectTSCB.SelectedIndexChanged
		strUserSelect = "List"
        ' The wishlist name is taken from the combo box text, which is filled from the Wishlists
        ' column at load.
        strUserList = WLSelectTSCB.Text
        DB_Wishlist_Open_All(strUserSelect, strUserList)
        ' The parent menu is closed after a choice, because choosing an item in the combo box does
        ' not close it.
        DataToolStripMenuItem.HideDropDown()
	End Sub
	Private Sub tsmiWishlist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiWishlist.Click
		'Choose the wishlists to open
		frmWishlistOption.ShowDialog()
	End Sub
#End Region

#Region "Sort Menu"
	Private Sub SortToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SortTSMI.Click, tsbSort.Click
		'Open the sort screen
		frmMainSort.ShowDialog()
	End Sub
#End Region

#Region "Search Menu"
	Private Sub tstextFind_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tstextFind.Enter, tstextFind.Click
		'Clear the placeholder text so a phrase can be typed
		If (tstextFind.Text = "Search...") Then tstextFind.Text = ""
	End Sub
	Private Sub FindSimilarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiFindSimilar.Click, tssbFind.ButtonClick
		FindAll("Similar")
	End Sub
	Private Sub FindExactToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiFindExact.Click
		FindAll("Exact")
	End Sub
	Private Sub FindEqualToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiFindEqual.Click
		FindAll("Equal")
	End Sub
	Private Sub FindAll(ByVal strSearchType As String)
		'Clear the search results grid
		With frmSearchResults.dgvSearchResults
			.Rows.Clear()
			.Columns.Clear()
		End With
		'Search all collections
		SearchAll(strSearchType)
	End Sub
	Private Sub QuickSearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQuickSearch.Click
		'Search_Current_DB compares the lowered cell text with the phrase
		Search_Current_DB(tstextFind.Text.ToLower)
	End Sub
	Private Sub AdvSearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdvSearch.Click
		'Open the advanced search beside the main window
		frmAdvancedSearch.Show()
	End Sub
#End Region

#Region "Main Grid"
	Private Sub dgvMain_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvMain.CellClick
		' A chosen record enables the single-record actions, which stay off in batch delete mode.
		' Opening the same collection again disables them without changing lblLoadedDB, so the
		' collection's own record buttons are set again here too. The empty new row holds no record.
		If (e.RowIndex > -1 AndAlso dgvMain.Rows(e.RowIndex).IsNewRow = False And blnBatchDeleteSet = False) Then
			tsbRecordEdit.Enabled = True
			EditRecordTSMI.Enabled = True
			tsbRecordDelete.Enabled = True
			DeleteRecordTSMI.Enabled = True
			lblLoadedDB_TextChanged(sender, e)
		End If
	End Sub
	Private Sub dgvMain_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvMain.CellDoubleClick
		'Open the record in its editor, as Edit Record does
		If (e.RowIndex > -1 AndAlso dgvMain.Rows(e.RowIndex).IsNewRow = False And EditRecordTSMI.Enabled = True) Then EditExistingRecord()
	End Sub
	Private Sub dgvMain_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvMain.MouseDown
		' Mono's grid begins a blank record in the table when its empty new row becomes current, though
		' the grid is read-only; the new row is held off while the mouse is down on it, so the press hits no row.
		If (dgvMain.NewRowIndex > -1 AndAlso dgvMain.HitTest(e.X, e.Y).RowIndex = dgvMain.NewRowIndex) Then dgvMain.AllowUserToAddRows = False
	End Sub
	Private Sub dgvMain_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvMain.MouseUp
		' A right click on a cell of a row that is not selected makes it the current cell, so the
		' context menu that opens next acts on its row.
		If (e.Button = MouseButtons.Right) Then
			Dim htiMouse As DataGridView.HitTestInfo = dgvMain.HitTest(e.X, e.Y)
			If (htiMouse.RowIndex > -1 AndAlso htiMouse.ColumnIndex > -1 AndAlso dgvMain.Rows(htiMouse.RowIndex).Selected = False) Then
				dgvMain.CurrentCell = dgvMain(htiMouse.ColumnIndex, htiMouse.RowIndex)
			End If
		End If
		dgvMain.AllowUserToAddRows = True
	End Sub
	Private Sub lblLoadedDB_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblLoadedDB.TextChanged
		'Wishlist lookup serves the wishlists; compilation contents the CD, record and audio cassette albums
		Dim blnWishlists As Boolean = (lblLoadedDB.Text = "Wishlists")
		Dim blnAlbums As Boolean = (lblLoadedDB.Text = "CD Collection Index" Or lblLoadedDB.Text = "Vinyl Record Collection Index" _
									Or lblLoadedDB.Text = "Original Audio Cassette Index")
		tsbWishLookup.Enabled = blnWishlists
		LookupWishlistItemTSMI.Enabled = blnWishlists
		tsbListCompContents.Enabled = blnAlbums
		ListCompContTSMI.Enabled = blnAlbums
	End Sub
	Private Sub cmnuMainDGVCopyTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuMainDGVCopyTitle.Click
		'Copy the two columns the caption names, the first two shown
		If dgvMain.CurrentRow Is Nothing Then Exit Sub
		Clipboard.SetDataObject(Main_Row_Title())
	End Sub
	Private Sub cmnuMainDGVCopyAlbum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuMainDGVCopyAlbum.Click
		'The compressed audio index names its album column AlbumTitle
		If dgvMain.CurrentRow Is Nothing Then Exit Sub
		If dgvMain.Columns.Contains("Album") Then
			Clipboard.SetDataObject(Convert.ToString(dgvMain.CurrentRow.Cells("Album").Value))
		Else
			Clipboard.SetDataObject(Convert.ToString(dgvMain.CurrentRow.Cells("AlbumTitle").Value))
		End If
	End Sub
	Private Sub cmnuMainDGVSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuMainDGVSearch.Click
		'Search the internet for the selected row in the program's browser window
		If dgvMain.CurrentRow Is Nothing Then Exit Sub
		With frmHelp
			.Text = "Webbrowser"
			.WebBrowserHelp.Navigate(GOOGLE_SEARCH & Uri.EscapeDataString(Main_Row_Title()))
			.Show()
		End With
	End Sub
	Private Function Main_Row_Title() As String
		'The first two shown columns of the current row, for example "Title - Artist"; in the wishlists those after the list name
		Dim colShown() As DataGridViewColumn = dgvMain.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToArray()
		Dim intFirst As Integer = If(lblLoadedDB.Text = "Wishlists", 1, 0)
		Return Convert.ToString(dgvMain.CurrentRow.Cells(colShown(intFirst).Index).Value) & " - " & Convert.ToString(dgvMain.CurrentRow.Cells(colShown(intFirst + 1).Index).Value)
	End Function
#End Region

#Region "Main Form Record Edit Functions"

	Private Sub AddNewRecord()
		Try

			'Set default artist names
			With frmDBManager
				.txtCDArtist.Text = "Various Artists"
				.txtDVDStar.Text = "Various Artists"
				.txtLPArtist.Text = "Various Artists"
				.txtCassAuOrArtist.Text = "Various Artists"
				.txtCassViOrStar.Text = "Various Artists"
			End With

			'VERIFY A COLLECTION HAS BEEN SELECTED
			If blnCustDBOpen = True Then
				'A custom database has its own records editor, as the Custom Database Manager's Records > Add opens it
				blnCustRecAdd = True
				With frmCustDBRecords
					.btnCustDBRecAdd.Enabled = True
					.btnCustDBRecUpdate.Enabled = False
					.ShowDialog()
				End With
				blnCustRecAdd = False
			ElseIf lblLoadedDB.Text <> "Custom Audio Cassette Index" And lblLoadedDB.Text <> "Custom Video Cassette Index" Then
				'Set the frmDBManager Controls
				With frmDBManager
					.btnDBManUpdate.Enabled = False
					.btnDBManAdd.Enabled = True
					.AcceptButton = .btnDBManAdd
				End With

				'Set frmDBManager Buttons
				With frmDBManager
                    ' Notes and Lyrics are disabled when adding and enabled again by
                    ' EditExistingRecord.
                    .btnDBManNotes.Enabled = False
                    .btnDBManLyrics.Enabled = False
				End With

				'Set Pic Box
				With frmDBManager.pbDBManager
					.BackgroundImageLayout = ImageLayout.Center
                    .BackgroundImage = My.Resources.no_image_72
				End With

				'Open DB Manager
				frmDBManager.ShowDialog()


				'**Custom Collections**
			ElseIf lblLoadedDB.Text = "Custom Audio Cassette Index" Or lblLoadedDB.Text = "Custom Video Cassette Index" Then
				'Set the frmCassetteManager Controls
				With frmCassetteManager
					.btnCassManUpdate.Enabled = False
					.btnCassManAddNew.Enabled = True
					.btnCassManAuCuCopyFile.Enabled = False
					.btnCassManViCuCopyFile.Enabled = False
                    ' The gray icons match the disabled copy buttons. EditExistingRecord restores
                    ' the coloured icons.
                    .btnCassManAuCuCopyFile.BackgroundImage = My.Resources.copy_to_file_16_gray
                    .btnCassManViCuCopyFile.BackgroundImage = My.Resources.copy_to_file_16_gray
					' The cassette ID labels are cleared so a new record starts without an ID. The
					' edit path leaves them as they are.
					.lblCuAuCassID.Text = ""
					.lblCuViCassID.Text = ""
				End With

				'Open cassette manager
				frmCassetteManager.ShowDialog()
			End If
		Catch ex As Exception
			MessageBox.Show("Error: " & ex.Message, "Record Add Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub

	Private Sub EditExistingRecord()
		Try

			'**VERIFY A COLLECTION HAS BEEN SELECTED**
			If blnCustDBOpen = True Then
				'A custom database record is edited in its own records editor, as Records > Edit does
				blnCustRecEdit = True
				With frmCustDBRecords
					.btnCustDBRecAdd.Enabled = False
					.btnCustDBRecUpdate.Enabled = True
					.btnCustDBRecNote.Enabled = True
					.ShowDialog()
				End With
				blnCustRecEdit = False
			ElseIf lblLoadedDB.Text <> "Custom Audio Cassette Index" And lblLoadedDB.Text <> "Custom Video Cassette Index" And lblLoadedDB.Text <> "Compressed Format Audio Index" And lblLoadedDB.Text <> "Compressed Format Video Index" Then
				'Set the frmDBManager Controls
				With frmDBManager
					.btnDBManAdd.Enabled = False
					.btnDBManUpdate.Enabled = True
					.AcceptButton = .btnDBManUpdate
				End With

				'Set frmDBManager Buttons
				With frmDBManager
					.btnDBManNotes.Enabled = True
					.btnDBManLyrics.Enabled = True
				End With

				'Set Pic Box
				With frmDBManager.pbDBManager
					.BackgroundImageLayout = ImageLayout.Center
					.BackgroundImage = My.Resources.no_image_72
				End With

				'Open DB Manager
				frmDBManager.ShowDialog()


				'**Custom Collections**
			ElseIf lblLoadedDB.Text = "Custom Audio Cassette Index" Or lblLoadedDB.Text = "Custom Video Cassette Index" Then
				'Set the frmCassetteManager Controls
				With frmCassetteManager
					.btnCassManAddNew.Enabled = False
					.btnCassManUpdate.Enabled = True
					.btnCassManAuCuCopyFile.Enabled = True
					.btnCassManViCuCopyFile.Enabled = True
                    .btnCassManAuCuCopyFile.BackgroundImage = My.Resources.copy_to_file_16
                    .btnCassManViCuCopyFile.BackgroundImage = My.Resources.copy_to_file_16
				End With

				'Open cassette manager
				frmCassetteManager.ShowDialog()

				'**Compressed Format Collections**
			ElseIf lblLoadedDB.Text = "Compressed Format Audio Index" Or lblLoadedDB.Text = "Compressed Format Video Index" Then

				frmTagEditor.ShowDialog()
			End If
		Catch ex As Exception
			MessageBox.Show("Error: " & ex.Message, "Record Edit Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub

	Private Sub DeleteRecord()
		Dim dtDelete As DataTable
		Dim daDelete As OleDbDataAdapter

		Try
			'**VERIFY A RECORD HAS BEEN SELECTED**
			If dgvMain.CurrentRow Is Nothing Then Exit Sub
			intDGVRow = dgvMain.CurrentRow.Index
			strRecID = Convert.ToString(dgvMain.Item("ID", intDGVRow).Value)
			' The grid's empty new row has no ID, so there is nothing to delete.
			If strRecID = "" Then Exit Sub

			' The first two displayed fields name the record, e.g. "Nick Drake - Pink Moon".
			If MessageBox.Show("Do you really want to delete this record?" & vbNewLine & vbNewLine & dgvMain.Item(1, intDGVRow).Value.ToString & " - " & dgvMain.Item(2, intDGVRow).Value.ToString, "Delete Record", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
				Exit Sub
			End If

			'**Collection and data adapter of the loaded database**
			dtDelete = Determine_LoadedDB_Table(lblLoadedDB.Text)
			Select Case lblLoadedDB.Text
				Case "Various Artists CD Collection Track Index" : daDelete = g_daCompSong
				Case "CD Collection Index" : daDelete = g_daCDCol
				Case "Video Disc Index" : daDelete = g_daDVDCol
				Case "Vinyl Record Collection Index" : daDelete = g_daLPCol
				Case "Compressed Format Audio Index" : daDelete = g_daMP3
				Case "Compressed Format Video Index" : daDelete = g_daVideoCol
				Case "Original Audio Cassette Index" : daDelete = g_daCassAudOri
				Case "Original Video Cassette Index" : daDelete = g_daCassVidOri
				Case "Custom Audio Cassette Index" : daDelete = g_daCassAudCus
				Case "Custom Video Cassette Index" : daDelete = g_daCassVidCus
				Case "Wishlists" : daDelete = g_daWishlists
				Case Else 'Custom DB
					dtDelete = c_dtCustomDB
					daDelete = c_daCustomDB
			End Select

			'Find the record by its ID, delete it and apply the change to the database
			dcDataCol(0) = dtDelete.Columns("ID")
			dtDelete.PrimaryKey = dcDataCol
			drDataRow = dtDelete.Rows.Find(strRecID)
			' The grid lets go of its current cell first: Mono's grid keeps the address of a deleted
			' last row, and every later rebinding of the grid then fails.
			dgvMain.CurrentCell = Nothing
			drDataRow.Delete()
			daDelete.Update(dtDelete)
			'No row is current now, so the record buttons wait for the next chosen record
			tsbRecordEdit.Enabled = False
			EditRecordTSMI.Enabled = False
			tsbRecordDelete.Enabled = False
			DeleteRecordTSMI.Enabled = False

			'Display the main record count
			lblStatusRecordsMain.Text = CStr(dgvMain.Rows.Count - 1) & " record(s) total."
		Catch ex As Exception
			MessageBox.Show("Error: " & ex.Message, "Record Delete Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub

#End Region

End Class
