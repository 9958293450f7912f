' Handles the control events of the media manager form: switching between the audio and video
' databases, confirming and running erases, keeping paired combo boxes and check boxes consistent,
' building the special-character list, and browsing the file system in a tree view.
' Switch_Between_AudioVideo sets mRootPath and intRootImageIndex before calling
' Initialize_TreeView, which uses the index for the root node and then resets it to 0. The tree
' loads lazily: every folder node gets a "*DUMMY*" child so it shows an expand arrow, BeforeExpand
' swaps that child for the real listing, and BeforeCollapse puts the placeholder back. AfterSelect
' copies the chosen node's path into the path combo, adding it only if it is not already listed.
Imports System.IO

Partial Public Class frmMP3Manager
	Inherits System.Windows.Forms.Form

#Region "Form"
#Region "Global Variable Declaration"
#End Region
#Region "File Type Switch"
	''' <summary>
	''' Checking the box replaces both format combos with the free-text extension box. Unchecking
	''' re-enables only the combo for the database named in MainForm.lblLoadedDB and selects its
	''' first item. For example, with "Compressed Format Video Index" loaded, only cbMP3FormatVid
	''' comes back, and the audio combo stays disabled and empty.
	''' </summary>
	Private Sub checkMP3FileExt_CheckedChanged(sender As Object, e As EventArgs) Handles checkMP3FileExt.CheckedChanged
		Select Case checkMP3FileExt.Checked
			Case True
				With cbMP3FormatAud
					' Clearing the selection before disabling makes sure no stale format is read
					' while the custom extension is in use.
					.SelectedIndex = -1
					.Enabled = False
				End With
				With cbMP3FormatVid
					.SelectedIndex = -1
					.Enabled = False
				End With
				txtMP3FileExt.Enabled = True
				Me.ActiveControl = txtMP3FileExt
			Case False
				Select Case MainForm.lblLoadedDB.Text
					Case Is = "Compressed Format Audio Index"
						With cbMP3FormatAud
							.SelectedIndex = 0
							.Enabled = True
						End With
					Case Is = "Compressed Format Video Index"
						With cbMP3FormatVid
							.SelectedIndex = 0
							.Enabled = True
						End With
				End Select
				txtMP3FileExt.Enabled = False
		End Select
	End Sub
#End Region
#Region "Options"
	''' <summary>
	''' Neither option handler reads .Checked, so each one runs when its radio button is checked and
	''' again when it is unchecked. Tag mode passes False to ImportFileControlStatus.
	''' </summary>
	Private Sub optbtnMP3ImportTag_CheckedChanged(sender As Object, e As EventArgs) Handles optbtnMP3ImportTag.CheckedChanged
		Dim mControlType As Boolean = False
		tsbDMImport.ToolTipText = "Import ID3 tags from selected records"
		ImportFileControlStatus(mControlType)
	End Sub

	''' <summary>
	''' File mode passes True to the same routine, so the two modes differ only in this flag and the
	''' import button's tooltip.
	''' </summary>
	Private Sub optbtnMP3ImportFile_CheckedChanged(sender As Object, e As EventArgs) Handles optbtnMP3ImportFile.CheckedChanged
		Dim mControlType As Boolean = True
		tsbDMImport.ToolTipText = "Import file information from selected records"
		ImportFileControlStatus(mControlType)
	End Sub
#End Region
#Region "Tool Strip"
	Private Sub tssbDLSwitch_ButtonClick(sender As Object, e As EventArgs) Handles tssbDMSwitch.ButtonClick
		Switch_Between_AudioVideo()
	End Sub

	''' <summary>
	''' If no audio data adapter exists, the user is offered a switch. Answering Yes calls
	''' Switch_Between_AudioVideo and then carries on to the erase confirmation below. Answering No
	''' leaves without changes.
	''' </summary>
	Private Sub Erase_Audio()
		If IsNothing(g_daMP3) Then
			Select Case MessageBox.Show("The audio database is not open." & vbNewLine & vbNewLine _
			& "Do you want to switch to the audio database now?", "Database Not Open", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
				Case DialogResult.Yes
					Switch_Between_AudioVideo()
				Case Else
					Exit Sub
			End Select
		End If

		' The default button is No, so pressing Enter does not erase by accident.
		Select Case MessageBox.Show("Are you sure you want to erase the entire audio database?", "Confirm Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
			Case DialogResult.Yes
				With lblStatusMP3General
					.Text = "Erasing the audio database..."
					.Image = My.Resources.status_wait_16
				End With
				' Refresh paints the busy status before the modal wait dialog blocks this method.
				Me.Refresh()

				' strEraseDB is the only value that differs among the three erase routines before
				' the wait dialog opens. ShowDialog is modal, so the code after it runs only once
				' the dialog has closed.
				strEraseDB = "Erase_MP3"

				With frmWait
					.Text = "Erasing..."
					.lblWaitMessage.Text = "Erasing the audio database..." & vbNewLine & vbNewLine _
					& "This might take a while depending on the size of the database, and the speed of your system."
					.ShowDialog()
				End With

				' Enabled is Boolean, so "= 0" compares as False and assigning 1 converts to True.
				' The parent Erase menu and the split button are disabled only when all three
				' erase items are disabled; otherwise both are enabled.
				Select Case MP3EraseAudioTSMI.Enabled = 0 AndAlso MP3EraseRejectsTSMI.Enabled = 0 AndAlso MP3EraseVideoTSMI.Enabled = 0
					Case True
						MP3EraseTSMI.Enabled = 0
						tssbDMErase.Enabled = 0
					Case Else
						MP3EraseTSMI.Enabled = 1
						tssbDMErase.Enabled = 1
				End Select

				With lblStatusMP3General
					.Text = ""
					.Image = Nothing
				End With
				Me.Refresh()
				MessageBox.Show("All data has been erased from the audio database.", "Erase Complete", MessageBoxButtons.OK, MessageBoxIcon.Information)
			Case Else
				Exit Sub
		End Select
	End Sub

	''' <summary>
	''' Mirrors Erase_Audio but checks the video adapter, and it also offers to switch when that
	''' adapter is missing.
	''' </summary>
	Private Sub Erase_Video()
		If IsNothing(g_daVideoCol) Then
			Select Case MessageBox.Show("The video database is not open." & vbNewLine & vbNewLine _
			& "Do you want to switch to the video database now?", "Database Not Open", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
				Case DialogResult.Yes
					Switch_Between_AudioVideo()
				Case Else
					Exit Sub
			End Select
		End If

		Select Case MessageBox.Show("Are you sure you want to erase the entire video database?", "Confirm Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
			Case DialogResult.Yes
				With lblStatusMP3General
					.Text = "Erasing the video database..."
					.Image = My.Resources.status_wait_16
				End With
				Me.Refresh()

				strEraseDB = "Erase_Video"

				With frmWait
					.Text = "Erasing..."
					.lblWaitMessage.Text = "Erasing the video database..." & vbNewLine & vbNewLine _
					& "This might take a while depending on the size of the database, and the speed of your system."
					.ShowDialog()
				End With

				' This is the same combined-enable rule as in Erase_Audio, applied after the video
				' erase.
				Select Case MP3EraseAudioTSMI.Enabled = 0 AndAlso MP3EraseRejectsTSMI.Enabled = 0 AndAlso MP3EraseVideoTSMI.Enabled = 0
					Case True
						MP3EraseTSMI.Enabled = 0
						tssbDMErase.Enabled = 0
					Case Else
						MP3EraseTSMI.Enabled = 1
						tssbDMErase.Enabled = 1
				End Select

				With lblStatusMP3General
					.Text = ""
					.Image = Nothing
				End With
				Me.Refresh()
				MessageBox.Show("All data has been erased from the video database.", "Erase Complete", MessageBoxButtons.OK, MessageBoxIcon.Information)
			Case Else
				Exit Sub
		End Select
	End Sub

	''' <summary>
	''' An empty rejects table makes the method do nothing, with no prompt and no message. It does
	''' not offer to open or switch databases, unlike the audio and video routines.
	''' </summary>
	Private Sub Erase_Rejects()
		If g_dtRejects.Rows.Count = 0 Then
		Else
			Select Case MessageBox.Show("Are you sure you want to erase the entire rejects database?", "Confirm Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
				Case DialogResult.Yes
					With lblStatusMP3General
						.Text = "Erasing the rejects database..."
						.Image = My.Resources.status_wait_16
					End With
					Me.Refresh()

					strEraseDB = "Erase_Rejects"

					With frmWait
						.Text = "Erasing..."
						.lblWaitMessage.Text = "Erasing the rejects database..." & vbNewLine & vbNewLine _
						& "This might take a while depending on the size of the database, and the speed of your system."
						.ShowDialog()
					End With

					' This is the same combined-enable rule, applied after the rejects erase.
					Select Case MP3EraseAudioTSMI.Enabled = 0 AndAlso MP3EraseRejectsTSMI.Enabled = 0 AndAlso MP3EraseVideoTSMI.Enabled = 0
						Case True
							MP3EraseTSMI.Enabled = 0
							tssbDMErase.Enabled = 0
						Case Else
							MP3EraseTSMI.Enabled = 1
							tssbDMErase.Enabled = 1
					End Select

					With lblStatusMP3General
						.Text = ""
						.Image = Nothing
					End With
					Me.Refresh()
					MessageBox.Show("All data has been erased from the rejects database.", "Erase Complete", MessageBoxButtons.OK, MessageBoxIcon.Information)
				Case Else
					Exit Sub
			End Select
		End If
	End Sub

	''' <summary>
	''' Toggles on the label's current text: a loaded video index opens and prepares the audio
	''' database, and vice versa. If the label holds neither text, no database is opened and
	''' tslDLMedium keeps its old value. That old value then decides the root folder below.
	''' </summary>
	Private Sub Switch_Between_AudioVideo()
		Select Case MainForm.lblLoadedDB.Text
			Case Is = "Compressed Format Video Index"
				DB_MP3_Open()
				MP3Man_Prepare_MP3()
				tslDLMedium.Text = "Audio"
			Case Is = "Compressed Format Audio Index"
				DB_Video_Open()
				MP3Man_Prepare_Video()
				tslDLMedium.Text = "Video"
		End Select

		' Select Case True takes the first case that holds. For example, with MyMusicSet True and
		' the medium now "Audio", the root becomes the user's Music folder with image index 2. If
		' the matching setting is off, the root falls back to the Desktop with index 0.
		Select Case True
			Case My.Settings.MyMusicSet = True And tslDLMedium.Text = "Audio"
				mRootPath = Environment.GetFolderPath(Environment.SpecialFolder.MyMusic)
				intRootImageIndex = 2
			Case My.Settings.MyVideoSet = True And tslDLMedium.Text = "Video"
				mRootPath = Environment.GetFolderPath(Environment.SpecialFolder.MyVideos)
				intRootImageIndex = 3
			Case Else
				mRootPath = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
				intRootImageIndex = 0
		End Select
		' This must run after mRootPath and intRootImageIndex are set, because it reads both.
		Initialize_TreeView()
	End Sub
#End Region
#Region "Formats"
	''' <summary>
	''' Choosing an audio format clears the video combo. Clearing it fires that combo's handler with
	''' empty text, which does nothing more, so the pair never loops.
	''' </summary>
	Private Sub cbMP3FormatAud_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbMP3FormatAud.SelectedIndexChanged
		Select Case cbMP3FormatAud.Text
			Case Is <> ""
				cbMP3FormatVid.SelectedIndex = -1
		End Select
	End Sub

	Private Sub cbMP3FormatVid_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbMP3FormatVid.SelectedIndexChanged
		Select Case cbMP3FormatVid.Text
			Case Is <> ""
				cbMP3FormatAud.SelectedIndex = -1
		End Select
	End Sub
#End Region
#Region "Era, Genre, Year"
	''' <summary>
	''' While blnFormOpening is True, no adjustment is made, so loading the lists is not disturbed.
	''' Otherwise, landing on a "&lt;deleted&gt;" entry moves the selection down by one. Setting
	''' SelectedIndex raises this event again, so a run of "&lt;deleted&gt;" entries is skipped one
	''' by one. If the last item is "&lt;deleted&gt;", it stays selected.
	''' </summary>
	Private Sub cbMP3Era_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbMP3Era.SelectedIndexChanged
		Select Case blnFormOpening
			Case True
			Case Else
				Select Case cbMP3Era.Items.Count > 1
					Case True
						Select Case cbMP3Era.Text
							Case Is = "<deleted>"
								With cbMP3Era
									If .SelectedIndex < .Items.Count - 1 Then .SelectedIndex += 1
								End With
						End Select
				End Select
		End Select
	End Sub

	''' <summary>
	''' Same skip-over rule as the era combo, applied to the genre list.
	''' </summary>
	Private Sub cbMP3Genre_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbMP3Genre.SelectedIndexChanged
		Select Case blnFormOpening
			Case True
			Case Else
				Select Case cbMP3Genre.Items.Count > 1
					Case True
						Select Case cbMP3Genre.Text
							Case Is = "<deleted>"
								With cbMP3Genre
									If .SelectedIndex < .Items.Count - 1 Then .SelectedIndex += 1
								End With
						End Select
				End Select
		End Select
	End Sub
#End Region
#Region "Reset, Erase"
	''' <summary>
	''' Clicking the main part of the split button opens its drop-down, so an erase is always chosen
	''' from the menu items.
	''' </summary>
	Private Sub tssbDMErase_ButtonClick(sender As Object, e As EventArgs) Handles tssbDMErase.ButtonClick
		tssbDMErase.ShowDropDown()
	End Sub

	''' <summary>
	''' Clearing era and genre is passed to ClearBoundLists as a delegate, while the year combo is
	''' cleared directly afterward.
	''' </summary>
	Private Sub tsbDMReset_Click(sender As Object, e As EventArgs) Handles tsbDMReset.Click
		With Me
			ClearBoundLists(Sub()
								.cbMP3Era.SelectedIndex = -1
								.cbMP3Genre.SelectedIndex = -1
							End Sub)
			.cbMP3Year.SelectedIndex = -1
		End With
	End Sub
#End Region
#Region "Data Grid View"
	''' <summary>
	''' A right-click opens the context menu at the pointer only when the grid has rows and at least
	''' one is selected; otherwise the menu is closed. e.Location is relative to the grid, which is
	''' why the grid is passed as the owner control.
	''' </summary>
	Private Sub dgvMP3_MouseUp(sender As Object, e As MouseEventArgs) Handles dgvMP3.MouseUp
		If e.Button = MouseButtons.Right Then
			Try
				Select Case dgvMP3.Rows.Count = 0
					Case True
						cmnuMP3DGV.Close()
						Exit Sub
				End Select

				Select Case dgvMP3.Rows.Count > 0
					Case True
						Select Case dgvMP3.SelectedRows.Count = 0
							Case True
								cmnuMP3DGV.Close()
								Exit Sub
						End Select

						Select Case dgvMP3.SelectedRows.Count > 0
							Case True
								cmnuMP3DGV.Show(dgvMP3, e.Location)
						End Select
				End Select

			Catch ex As Exception
				cmnuMP3DGV.Close()
				Exit Sub
			End Try
		End If
	End Sub

	Private Sub dgvMP3_SelectionChanged(sender As Object, e As EventArgs) Handles dgvMP3.SelectionChanged
		With Me
			.lblStatusMP3BarSelect.Text = ""
			' The text is rebuilt from SelectedRows on every selection change. For example, with
			' three selected rows the label reads "3 record(s) selected."
			.lblStatusMP3BarSelect.Text = dgvMP3.SelectedRows.Count & " record(s) selected."
			.Refresh()
		End With
	End Sub
#End Region
#Region "CheckBoxes"
	''' <summary>
	''' Checking "remove leading" clears "remove first" when both would be on, so the two options
	''' are not applied together. Only this direction is enforced here.
	''' </summary>
	Private Sub checkMP3RemLead_CheckedChanged(sender As Object, e As EventArgs) Handles checkMP3RemLead.CheckedChanged
		Select Case checkMP3RemFirst.CheckState = CheckState.Checked AndAlso checkMP3RemLead.CheckState = CheckState.Checked
			Case True
				checkMP3RemFirst.Checked = False
		End Select
	End Sub
#End Region
#Region "Copy Strings"
	''' <summary>
	''' A double-click copies the chosen artist into the album-artist box. An empty artist leaves
	''' the box unchanged.
	''' </summary>
	Private Sub txtMP3AlbumArtist_DoubleClick(sender As Object, e As EventArgs) Handles txtMP3AlbumArtist.DoubleClick
		Select Case cbMP3UseArtist.Text
			Case Is <> ""
				txtMP3AlbumArtist.Text = cbMP3UseArtist.Text
		End Select
	End Sub
#End Region
#Region "Tool Strip Hover"
	''' <summary>
	''' Every tool strip button below follows the same hover pattern: colMP3ManEnter on mouse enter
	''' and colMP3ManLeave on mouse leave.
	''' </summary>
	Private Sub tsbDMSearch_MouseEnter(sender As Object, e As EventArgs) Handles tsbDMSearch.MouseEnter
		tsbDMSearch.ForeColor = colMP3ManEnter
	End Sub

	Private Sub tsbDMSearch_MouseLeave(sender As Object, e As EventArgs) Handles tsbDMSearch.MouseLeave
		tsbDMSearch.ForeColor = colMP3ManLeave
	End Sub


	Private Sub tsbDMReset_MouseEnter(sender As Object, e As EventArgs) Handles tsbDMReset.MouseEnter
		tsbDMReset.ForeColor = colMP3ManEnter
	End Sub

	Private Sub tsbDMReset_MouseLeave(sender As Object, e As EventArgs) Handles tsbDMReset.MouseLeave
		tsbDMReset.ForeColor = colMP3ManLeave
	End Sub


	Private Sub tsbDMSelectAll_MouseEnter(sender As Object, e As EventArgs) Handles tsbDMSelectAll.MouseEnter
		tsbDMSelectAll.ForeColor = colMP3ManEnter
	End Sub

	Private Sub tsbDMSelectAll_MouseLeave(sender As Object, e As EventArgs) Handles tsbDMSelectAll.MouseLeave
		tsbDMSelectAll.ForeColor = colMP3ManLeave
	End Sub

	Private Sub tsbDMImport_MouseEnter(sender As Object, e As EventArgs) Handles tsbDMImport.MouseEnter
		tsbDMImport.ForeColor = colMP3ManEnter
	End Sub

	Private Sub tsbDMImport_MouseLeave(sender As Object, e As EventArgs) Handles tsbDMImport.MouseLeave
		tsbDMImport.ForeColor = colMP3ManLeave
	End Sub

	Private Sub tsbDMExport_MouseEnter(sender As Object, e As EventArgs) Handles tsbDMExport.MouseEnter
		tsbDMExport.ForeColor = colMP3ManEnter
	End Sub

	Private Sub tsbDMExport_MouseLeave(sender As Object, e As EventArgs) Handles tsbDMExport.MouseLeave
		tsbDMExport.ForeColor = colMP3ManLeave
	End Sub

	Private Sub tsbDMTags_MouseEnter(sender As Object, e As EventArgs) Handles tsbDMTags.MouseEnter
		tsbDMTags.ForeColor = colMP3ManEnter
	End Sub

	Private Sub tsbDMTags_MouseLeave(sender As Object, e As EventArgs) Handles tsbDMTags.MouseLeave
		tsbDMTags.ForeColor = colMP3ManLeave
	End Sub

	Private Sub tssbDMErase_MouseEnter(sender As Object, e As EventArgs) Handles tssbDMErase.MouseEnter
		tssbDMErase.ForeColor = colMP3ManEnter
	End Sub

	Private Sub tssbDMErase_MouseLeave(sender As Object, e As EventArgs) Handles tssbDMErase.MouseLeave
		tssbDMErase.ForeColor = colMP3ManLeave
	End Sub

	Private Sub tssbDMSwitch_MouseEnter(sender As Object, e As EventArgs) Handles tssbDMSwitch.MouseEnter
		tssbDMSwitch.ForeColor = colMP3ManEnter
	End Sub

	Private Sub tssbDMSwitch_MouseLeave(sender As Object, e As EventArgs) Handles tssbDMSwitch.MouseLeave
		tssbDMSwitch.ForeColor = colMP3ManLeave
	End Sub
#End Region
#Region "Context & Media Menu Items"
	Private Sub TagToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MP3TagsTSMI.Click
		TagReader_Open()
	End Sub

	''' <summary>
	''' Every play entry point (toolbar, menu and context menu) passes "1" to WMP_Support_Check, so
	''' they all share one path.
	''' </summary>
	Private Sub tsbDMPlayer_Click(sender As Object, e As EventArgs) Handles tsbDMPlay.Click
		strWMPEvent = "1"
		WMP_Support_Check(strWMPEvent)
	End Sub

	Private Sub PlayToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MP3PlayTSMI.Click
		strWMPEvent = "1"
		WMP_Support_Check(strWMPEvent)
	End Sub

	Private Sub tsmiMP3ContextPlay_Click(sender As Object, e As EventArgs) Handles tsmiMP3ContextPlay.Click
		strWMPEvent = "1"
		WMP_Support_Check(strWMPEvent)
	End Sub

	''' <summary>
	''' Both add-to-list entry points pass "2" to the same check.
	''' </summary>
	Private Sub tsmiMP3ContextAdd_Click(sender As Object, e As EventArgs) Handles tsmiMP3ContextAdd.Click
		strWMPEvent = "2"
		WMP_Support_Check(strWMPEvent)
	End Sub

	Private Sub AddToListToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MP3AddToListTSMI.Click
		strWMPEvent = "2"
		WMP_Support_Check(strWMPEvent)
	End Sub

	Private Sub tsbDMPlay_MouseEnter(sender As Object, e As EventArgs) Handles tsbDMPlay.MouseEnter
		tsbDMPlay.ForeColor = colMP3ManEnter
	End Sub

	Private Sub tsbDMPlay_MouseLeave(sender As Object, e As EventArgs) Handles tsbDMPlay.MouseLeave
		tsbDMPlay.ForeColor = colMP3ManLeave
	End Sub

	Private Sub tsmiMP3ContextTags_Click(sender As Object, e As EventArgs) Handles tsmiMP3ContextTags.Click
		TagReader_Open()
	End Sub

	Private Sub tsmiMP3ContextSelect_Click(sender As Object, e As EventArgs) Handles tsmiMP3ContextSelect.Click
		Select_All_Items()
	End Sub
#End Region
#Region "Charater Exceptions"
	''' <summary>
	''' Opens the list manager modally with the exception list already chosen.
	''' </summary>
	Private Sub linkMP3Exceptions_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles linkMP3Exceptions.LinkClicked
		With frmListManager
			.radbtnListException.Checked = True
			.ShowDialog()
		End With
	End Sub

	Private Sub btnMP3CharList_Click(sender As Object, e As EventArgs) Handles btnMP3CharList.Click
		pnlMP3Char.Visible = True
	End Sub

	Private Sub btnMP3CharPnlClose_Click(sender As Object, e As EventArgs) Handles btnMP3CharPnlClose.Click
		Dim I As Integer
		I = 0
		Dim IHigh As Integer = listMP3Char.Items.Count
		Dim ISelected As Integer = listMP3Char.SelectedItems.Count
		Try
			Select Case IsNothing(strMP3CharArray) = False
				Case True
					Array.Clear(strMP3CharArray, 0, strMP3CharArray.Length)
			End Select

			ReDim strMP3CharArray(ISelected - 1)

			Select Case ISelected > 0
				Case True
					' CChar keeps only the first character of each item.
					For j = 0 To IHigh - 1
						If listMP3Char.GetSelected(j) = True Then
							strMP3CharArray(I) = CChar(listMP3Char.Items(j))
							I += 1
						End If
					Next
				Case Else
					checkMP3RemSpecChar.CheckState = CheckState.Unchecked
			End Select
			' The panel is hidden only when no exception was thrown, so after an error it stays
			' open.
			pnlMP3Char.Visible = False
		Catch ex As Exception
			MessageBox.Show("Error: " & ex.Message, "Select Character Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub

	Private Sub btnMP3CharPnlSelect_Click(sender As Object, e As EventArgs) Handles btnMP3CharPnlSelect.Click
		For i = 0 To listMP3Char.Items.Count - 1
			listMP3Char.SetSelected(i, True)
		Next
	End Sub

	Private Sub btnMP3CharPnlClear_Click(sender As Object, e As EventArgs) Handles btnMP3CharPnlClear.Click
		For i = 0 To listMP3Char.Items.Count - 1
			listMP3Char.SetSelected(i, False)
		Next
	End Sub

	''' <summary>
	''' The character-list button and panel are available only while the option is checked.
	''' Unchecking hides an open panel, but the array built earlier is not cleared here.
	''' </summary>
	Private Sub checkMP3RemSpecChar_CheckedChanged(sender As Object, e As EventArgs) Handles checkMP3RemSpecChar.CheckedChanged
		Select Case checkMP3RemSpecChar.Checked
			Case True
				btnMP3CharList.Enabled = True
			Case False
				btnMP3CharList.Enabled = False
				Select Case pnlMP3Char.Visible
					Case True
						pnlMP3Char.Visible = False
				End Select
		End Select
	End Sub
#End Region
#Region "Location Combo Box"
	''' <summary>
	''' The tooltip shows the full combo text, so long paths can be read even when the box is too
	''' narrow.
	''' </summary>
	Private Sub cbMP3Path_MouseHover(sender As Object, e As EventArgs) Handles cbMP3Path.MouseHover
		ToolTipMP3Manager.SetToolTip(cbMP3Path, cbMP3Path.Text)
	End Sub
#End Region
#End Region
#Region "Manager"
	''' <summary>
	''' Setting RootPath rebuilds the tree at once. Switch_Between_AudioVideo assigns mRootPath
	''' directly and then calls Initialize_TreeView itself.
	''' </summary>
	Public Property RootPath As String
		Get
			Return mRootPath
		End Get
		Set(ByVal value As String)
			mRootPath = value
			Initialize_TreeView()
		End Set
	End Property

	''' <summary>
	''' The root node shows the full root path as its text and keeps it in Tag, which BeforeExpand
	''' reads. The image index comes from intRootImageIndex and is reset to 0 afterward, so the next
	''' root uses index 0 unless it is set again. Any exception leaves the tree as it was at that
	''' point.
	''' </summary>
	Private Sub Initialize_TreeView()
		Try
			Dim mRootNode As New TreeNode()
			mRootNode.Text = RootPath
			mRootNode.Tag = RootPath
			mRootNode.ImageIndex = intRootImageIndex
			mRootNode.SelectedImageIndex = intRootImageIndex

			' The placeholder child makes the root show an expand arrow before its contents are
			' read.
			mRootNode.Nodes.Add("*DUMMY*")
			With treeviewMP3Manager
				' When blnGetDrives is True, existing nodes are kept and this root is added beside
				' them; otherwise the tree is cleared first.
				Select Case blnGetDrives
					Case True
					Case Else
						.Nodes.Clear()
				End Select
				.Nodes.Add(mRootNode)
				' Expanding the top node raises BeforeExpand, which loads the real first level.
				.TopNode.Expand()
			End With
			intRootImageIndex = 0
		Catch ex As Exception
		End Try
	End Sub

	''' <summary>
	''' Swapping the children back to a placeholder means the next expand re-reads the folder from
	''' disk, so the listing reflects any changes since the last expand.
	''' </summary>
	Private Sub treeviewMP3Manager_BeforeCollapse(sender As Object, e As TreeViewCancelEventArgs) Handles treeviewMP3Manager.BeforeCollapse
		e.Node.Nodes.Clear()
		e.Node.Nodes.Add("*DUMMY*")
	End Sub

	''' <summary>
	''' Tag holds the full path of the node being expanded. Subfolders are added first, with images
	''' 5 and 6 and their own placeholders; files follow, with icons cached per extension. If the
	''' listing throws, for example on access denied, the node keeps whatever was added before the
	''' failure, which can be nothing.
	''' </summary>
	Private Sub treeviewMP3Manager_BeforeExpand(sender As Object, e As TreeViewCancelEventArgs) Handles treeviewMP3Manager.BeforeExpand
		Try
			e.Node.Nodes.Clear()

			Dim mSelectedNode As New DirectoryInfo(e.Node.Tag.ToString)
			For Each mDirectory As DirectoryInfo In mSelectedNode.GetDirectories
				Dim mDirectoryNode As New TreeNode
				mDirectoryNode.Tag = mDirectory.FullName
				mDirectoryNode.Text = mDirectory.Name
				mDirectoryNode.ImageIndex = 5
				mDirectoryNode.SelectedImageIndex = 6

				mDirectoryNode.Nodes.Add("*DUMMY*")
				e.Node.Nodes.Add(mDirectoryNode)
			Next
			For Each iFile In mSelectedNode.GetFiles
				Dim mFileNode As New TreeNode
				mFileNode.Tag = iFile.FullName
				mFileNode.Text = iFile.Name
				mFileNode.ImageKey = CacheShellIcon(iFile.FullName)
				' The selected image uses the "-open" variant that CacheShellIcon stores next to
				' each key.
				mFileNode.SelectedImageKey = mFileNode.ImageKey + "-open"
				e.Node.Nodes.Add(mFileNode)
			Next
		Catch ex As UnauthorizedAccessException
		Catch ex As Exception
		End Try
	End Sub

	''' <summary>
	''' Returns the image-list key for a path: "folder" for a directory, or the extension with its
	''' dot for a file. For example, "D:\Media\song.mp3" gives ".mp3", and the keys ".mp3" and
	''' ".mp3-open" are added only the first time that extension is seen.
	''' </summary>
	Public Function CacheShellIcon(argPath As String) As String
		Dim mExtension As String = Nothing
		If Directory.Exists(argPath) Then
			mExtension = "folder"
		ElseIf File.Exists(argPath) Then
			mExtension = Path.GetExtension(argPath)
		End If
		With ImageListMP3Manager
			If (Not .Images.ContainsKey(mExtension)) Then
				.Images.Add(mExtension, GetShellIconAsImage(argPath))
				.Images.Add(mExtension + "-open", GetShellOpenIconAsImage(argPath))
			End If
		End With
		Return mExtension
	End Function

	''' <summary>
	''' FullPath joins node texts with the tree's path separator, and the root text is already a
	''' full path. So root "D:\Media" with child "Album" gives "D:\Media\Album". An existing
	''' matching entry is selected; otherwise the path is appended and selected.
	''' </summary>
	Private Sub treeviewMP3Manager_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles treeviewMP3Manager.AfterSelect
		Try
			Dim mData As String
			If Not IsNothing(treeviewMP3Manager.SelectedNode.FullPath) Then
				mData = treeviewMP3Manager.SelectedNode.FullPath
			Else
				Exit Sub
			End If

			Dim mIndex As Integer

			With cbMP3Path
				For mIndex = 0 To .Items.Count - 1
					Select Case .Items.Item(mIndex).ToString = mData
						Case True
							.SelectedIndex = mIndex
							Exit Sub
					End Select
				Next
				.Items.Add(treeviewMP3Manager.SelectedNode.FullPath.ToString)
				.SelectedIndex = .Items.Count - 1
			End With
		Catch ex As NullReferenceException
		Catch ex As Exception
		End Try
	End Sub
#End Region
#Region "User Help"
	Private Sub pbAboutRemString_Click(sender As Object, e As EventArgs) Handles pbAboutRemString.Click
		MessageBox.Show("The use of wildcards are allowed, for example use '[*]' to remove all square brackets and everything between them from a file name." & vbNewLine & vbNewLine _
		& "Also use '+' to remove another string from the file name, like '[*] + (*)' which will remove all square and round brackets and everything between them.", "Remove String", MessageBoxButtons.OK, MessageBoxIcon.Information)
	End Sub
#End Region
End Class
