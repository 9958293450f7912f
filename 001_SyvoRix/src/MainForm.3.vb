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
                strTitle = String.Format(strTitle, .Version.Major, .Version.MajorRevision, .Version.Minor, .Version.MinorRevision)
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
            ' so this call throws and the Catch skips the rest of the load, including
            ' Add_DB_Columns.
            schemaTable = c_cnADONetConnection.GetSchema("Tables", schemaRestrictions)
            Dim intTableCount As Integer = schemaTable.Rows.Count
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

	Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsTSMI.Click
        Clear_Panel_Selection()
		blnOptionsGeneral = True
		With frmOptions
			.pnlOptionsGen.BringToFront()
			.ShowDialog()
		End With
	End Sub

	Private Sub LookupWishlistItemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LookupWishlistItemTSMI.Click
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

	Private Sub DupCheckToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DupCheckTSMI.Click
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
	Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutTSMI.Click
		'Open the about box
		frmAbout.ShowDialog()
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
	Private Sub VACDCollectionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VACDCollectionTSMI.Click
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
	Private Sub CDCollectionToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CDCollectionTSMI.Click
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
	Private Sub DVDCollectionToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DVDCollectionTSMI.Click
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
	Private Sub LPVinylRecordCollectionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LPCollectionTSMI.Click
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
	Private Sub CustDBCollectionTSMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustDBCollectionTSMI.Click
		'Open the custom db connector
		frmCustomDB.ShowDialog()
	End Sub
	''' <summary>
	''' An empty lblLoadedDB means no collection is loaded. Its text is also the key that decides
	''' which editor opens.
	''' </summary>
	Private Sub NewRecordToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewRecordTSMI.Click
		'Check to see if a db has been loaded
        If (lblLoadedDB.Text = "") Then
            'no loaded db so do nothing
            Exit Sub
        Else
            AddNewRecord()
        End If
	End Sub
	Private Sub DeleteRecordToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteRecordTSMI.Click
        'Check to see if a db has been loaded
        If (lblLoadedDB.Text = "") Then
            'no loaded db so do nothing
            Exit Sub
        Else
            DeleteRecord()
        End If
	End Sub
	Private Sub ListEditorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListEditorTSMI.Click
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
	Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintTSMI.Click
        'Check to see if a db has been loaded
        If (lblLoadedDB.Text = "") Then
            'no loaded db so do nothing
            Exit Sub
        End If

        'Collection has been identified so print it
        MainPrintStart()
	End Sub
	Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitTSMI.Click, tsbExit.Click
		'Close the program
		ProgramExit()
	End Sub
	Private Sub EditRecordToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditRecordTSMI.Click
		'Check to see if a db has been loaded
        If (lblLoadedDB.Text = "") Then
            'no loaded db so do nothing
            Exit Sub
        Else
            EditExistingRecord()
        End If
	End Sub

	Private Sub BatchEditorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BatchEditorTSMI.Click
        Open_Batch_Editor()
	End Sub
	Private Sub CustDBToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustDBTSMI.Click
		'Open the custom db connector
		frmCustomDB.ShowDialog()
	End Sub
	Private Sub StatisticsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatisticsTSMI.Click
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
	Private Sub BackupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackupTSMI.Click
        'Backup the custom db
        DB_Backup()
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
#End Region

#Region "Sort Menu"
	Private Sub SortToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SortTSMI.Click
		'Open the sort screen
		frmMainSort.ShowDialog()
	End Sub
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
			If lblLoadedDB.Text <> "Custom Audio Cassette Index" And lblLoadedDB.Text <> "Custom Video Cassette Index" Then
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
			If lblLoadedDB.Text <> "Custom Audio Cassette Index" And lblLoadedDB.Text <> "Custom Video Cassette Index" And lblLoadedDB.Text <> "Compressed Format Audio Index" And lblLoadedDB.Text <> "Compressed Format Video Index" Then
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

#End Region

End Class
