Imports System.Data.SqlClient
Imports WMPLib
Imports Microsoft.Office.Core
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices
Imports TagReaderLibrary
Imports System.Management
Imports System.Threading
Imports ICSharpCode.SharpZipLib.Zip
Imports ICSharpCode.SharpZipLib.Core
Imports MP3InfoLibrary

Partial Public Class MainForm
	Inherits System.Windows.Forms.Form

#Region "MainForm_Activated Event"
	'when app icon double clicked - activated event is also run - the mainform is reloaded so that any text box changes will be reflected
	Private Sub MainForm_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
		' The images are set again on every activation, not only at load.
		With Me
			.tslAppIcon.Image = My.Resources.Rendaro_logo_transp_back_about__alt_
			.tslAppLogo.Image = My.Resources.medman_logo_glow_for_mainform
			.tsbRecordAdd.Image = My.Resources.record_add_24
			.tsbRecordEdit.Image = My.Resources.record_edit_24
			.tsbRecordDelete.Image = My.Resources.record_delete_24
			.tsbExport.Image = My.Resources.export_24
			.tsbSort.Image = My.Resources.Sort_24
			.tsbPrint.Image = My.Resources.Print_24
			.tsbStatistics.Image = My.Resources.stats_24
			.tssbOptions.Image = My.Resources.options_24
			.tsbListMan.Image = My.Resources.List_manager_24
			.tsbDownloadMan.Image = My.Resources.compr_media_man_24
			.tsbCustDB.Image = My.Resources.Db_custom_man_24
			.tsbBatchEdit.Image = My.Resources.batch_edit_24
			.tssbBatchDelete.Image = My.Resources.batch_delete_24
			.tsbWishLookup.Image = My.Resources.lookup_24
			.tsbListCompContents.Image = My.Resources.Compilation_contents_24
			.tsbDupCheck.Image = My.Resources.duplicates_24
			.tsbPlay.Image = My.Resources.Play_24
			.tsbDBBackup.Image = My.Resources.db_backup_24
			.tsbHelp.Image = My.Resources.Help_24
			.tssbFind.Image = My.Resources.search_24
			.tsbExit.Image = My.Resources.exit_24
		End With

		'do not repeated run when application is clicked to gain focus
		If blnMainform_Loading = True Then
			Thread.Sleep(500)	'for alt tab display - to hopefully allow removal of an extra blank screen to appear
			If My.Settings.StartupCheckUpdate = True Then
				If HasInternetConnection("http://www.microsoft.com/") = True Then CheckForUpdates.AMM_Update()
			End If

			Call User_Legal_Status()

			'find last window state - in order to try and remove the duplicate screen problem
			Dim strLastWindow As String = My.Computer.Registry.GetValue(c_strKeyName, "MainOpenState", "")
			' Only the exact value "Maximized" restores a maximized window. A missing value reads
			' as "" and gives Normal.
			If strLastWindow = "Maximized" Then		'remove the normal, fullwindowscreen then maximized sequence
				Me.WindowState = FormWindowState.Maximized
				Me.Refresh()
			Else
				Me.WindowState = FormWindowState.Normal
			End If
		End If

		' Activated fires every time the form gains focus, so this flag is what limits the update
		' check to one run.
		If blnUpdateAutoCheck = True And frmActivation.Visible = False Then		'allow the build checking to still occur after activation - but waits for closing of frmactivation as modal form pauses here until closed
			If My.Settings.StartupCheckUpdate = True Then
				lblStatusCheckUpdate.Text = "Checking for updates..."
				Me.Refresh()
				Thread.Sleep(500)	'for alt tab shortcut key to display
				' Cleared before the check, so an activation raised during AMM_Update does not
				' start it again.
				blnUpdateAutoCheck = False
				If HasInternetConnection("http://www.microsoft.com/") = True Then CheckForUpdates.AMM_Update()
				lblStatusCheckUpdate.Text = ""
				Me.Refresh()
			ElseIf My.Settings.StartupCheckUpdate = False Then		'already run so reset
				blnUpdateAutoCheck = False
			End If
		End If
	End Sub
#End Region

#Region "MainForm_ClientSizeChanged Event"
	'for dynamically resizing the datagridcolumns width to fill the form
	Private Sub MainForm_ClientSizeChanged(sender As Object, e As System.EventArgs) Handles Me.ClientSizeChanged
		Dim intColTotalWidth As Integer
		Dim intLastVisibleCol As Integer

		Try
			' Only resize once lblLoadedDB shows text.
			If lblLoadedDB.Text.Length > 0 Then
				With dgvMain
					For c = 0 To .ColumnCount - 1
						If .Columns(c).Visible = True Then
							' Every visible column goes back to AllCells first, so a column left
							' on Fill by an earlier resize is measured at its content width.
							.Columns(c).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells		'default starting point
							intColTotalWidth += .Columns(c).Width
							intLastVisibleCol = c			'the last visible columnindex
						End If
					Next

					' If the visible columns total 600 and the grid is 800 wide, the last visible
					' column fills the other 200. With no columns, Columns(0) throws and the Catch
					' swallows it.
					If intColTotalWidth < .Width Then .Columns(intLastVisibleCol).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

					Me.Refresh()
				End With
			End If
		Catch ex As Exception
			'catch win key+ up arrow exception
		End Try
	End Sub
#End Region

#Region "MainForm_FormClosed Event"
	Private Sub MainForm_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		' FormClosed runs after FormClosing, so any backup has already finished before the grid is
		' cleared and the connections are disabled.
		ClearDataGrid()
		DisableConnectionReferences()
	End Sub
#End Region

#Region "MainForm_FormClosing Event"
	Private Sub MainForm_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		Dim blnPerformBackup As Boolean		'to decide if backup should be performed or not
		Dim ts As TimeSpan

		Try
			' The forms are closed in their own Try, so an error in any Close does not skip the
			' backup.
			If frmImageView.Visible = True Then frmImageView.Close()
			If frmHelp.Visible = True Then frmHelp.Close()
			If frmCustDialogMessage.Visible = True Then frmCustDialogMessage.Close()
			If SplashScreenWait.Visible = True Then SplashScreenWait.Close()
			If frmProgress.Visible = True Then frmProgress.Close()
			If frmTagReader.Visible = True Then frmTagReader.Close()
			If frmStatsResults.Visible = True Then frmStatsResults.Close()
			If frmSearchResults.Visible = True Then frmSearchResults.Close()
			If frmPlayer.Visible = True Then frmPlayer.Close()
		Catch ex As Exception
		End Try

		Try

			If My.Settings.AutoBackup = True Then		'not read in db backup options screen as left after window is closed
				blnPerformBackup = False

				' An empty or unparsable BackupPeriodStart leaves ts at zero, so no periodic backup
				' runs, but the close-every-time option still does. Today
				' has no time part, so a start of the 1st seen on the 8th gives 7 days, enough for
				' Weekly.
				Dim objPeriodStart As Object = My.Computer.Registry.GetValue(c_strKeyName, "BackupPeriodStart", "")
				If IsDate(objPeriodStart) Then ts = Today - CDate(objPeriodStart)		' number of full days min 1 to be counted
				' Each interval must match the settings text exactly; any other value means no
				' backup.
				If My.Settings.BackupInterval = "Daily" And ts.TotalDays >= 1 Then blnPerformBackup = True
				If My.Settings.BackupInterval = "Weekly" And ts.TotalDays >= 7 Then blnPerformBackup = True
				If My.Settings.BackupInterval = "Monthly" And ts.TotalDays >= 30 Then blnPerformBackup = True				'30 days as the minimum for a monthly backup, as month lengths differ
				If My.Settings.BackupInterval = "Everytime the application closes" Then blnPerformBackup = True

				If blnPerformBackup = True Then
					' Set before the call so DB_Backup runs with the auto flag on.
					blnAutoBackupActive = True
					Call DB_Backup()
				End If
			End If

		Catch ex As Exception
		End Try
	End Sub
#End Region

#Region "MainForm_KeyDown Event"
	Private Sub MainForm_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
		' Escape reaches this handler only if KeyPreview is on or the form itself has focus.
		If e.KeyCode = Keys.Escape Then
			If My.Settings.EscapeForExit = True Then ProgramExit()
		End If
	End Sub
#End Region

End Class
