' Runs the batch editor's toolbar actions: select-all, export, and a batch update that overwrites
' one chosen column across every selected grid row. Batch_Update checks the selection and phrase,
' asks for confirmation, and collects the selected row indexes. It then writes the new value into
' both the loaded DataTable, where rows are found by ID, and the grid. Next it saves through the
' adapter matching the loaded table's name, clears the form and reopens that database. That name,
' read from MainForm.lblLoadedDB, selects both the adapter and the reopen routine, so it is
' captured before the label is cleared. The export handlers set a shared tag and status text
' before showing a modal form, and toolbar buttons switch between two shared hover colors.
Partial Public Class frmBatchEdit
    Inherits System.Windows.Forms.Form

    Private Sub Batch_Export()

        ' With an empty grid there is nothing to export, so the origin tag is left unchanged and
        ' no dialog opens.
        If dgvBatchEdit.Rows.Count = 0 Then
            Exit Sub
        End If

        ' The tag is set before the dialog opens, so it is in place while the export options form
        ' is shown.
        strExportOriginate = "Batch"

        With lblStatusLoadBatch
            .Text = "Loading export options..."
            .Image = My.Resources.status_wait_16
        End With

        ' Repainting first makes the waiting status visible, because ShowDialog blocks this form
        ' until the options dialog closes.
        Refresh()
        frmExportOption.ShowDialog()

    End Sub

    Private Sub Batch_SelectAll()

        If dgvBatchEdit.Rows.Count > 0 Then
            With Me
                ' Setting the current cell to column 1 of row 0 before SelectAll assumes the grid
                ' has at least two columns. The Rows.Count check above only guarantees row 0.
                .dgvBatchEdit.CurrentCell = dgvBatchEdit.Item(1, 0)
                .dgvBatchEdit.SelectAll()
                ' Selecting rows enables both the toolbar button and the menu item that lead to
                ' Batch_Update.
                .tsbBatchUpdate.Enabled = True
                .BatchUpdateTSMI.Enabled = True
                .lblStatusBatchSelected.Text = ""
                ' The count comes from SelectedRows after SelectAll, so a grid of 12 rows shows
                ' "12 record(s) selected."
                .lblStatusBatchSelected.Text = CStr(dgvBatchEdit.SelectedRows.Count) & " record(s) selected."
                .Refresh()
            End With  'Me
        End If

    End Sub

    Private Sub Batch_Update()

        ' The array starts with one slot. Because at least one row must be selected to get past
        ' the first check, slot 0 is always overwritten in the collection loop.
        Dim intPKeys(0) As Integer
        Dim intRecord, intCurRows As Integer
        Dim blnVideoUpdate As Boolean = False
        Dim intVideoUpdate As Integer = 0
        Dim intUpdateIndex, intMaxIndex As Integer
        Dim strMsgVideoUpdate, strLoadedTable, strEditOriginal, strFoundUpdateCol, strGridCurValue, strCurrentPK As String
        Dim intConfirmReturn As DialogResult
        Dim dtLoadDTable As DataTable
        Dim excError As Exception

        Try

            With dgvBatchEdit
                'check if no records are selected
                If .SelectedRows.Count = 0 Then
                    ' Returning here means the DataTable, the grid and the database are all left
                    ' untouched.
                    MessageBox.Show("Select one or more records in the list.", "No Selection", MessageBoxButtons.OK, MessageBoxIcon.None)
                    Exit Sub
                End If
            End With  'dgvBatchEdit

            'if category is blank, warn the user
            If txtBatchEditPhrase.Text = "<deleted>" Then
                MessageBox.Show("Select a new value for the selected category from the dropdown list.", "Missing Category Value", MessageBoxButtons.OK, MessageBoxIcon.Information)
                With cbBatchChoosePhrase
                    .BackColor = Color.Gold
                    .DroppedDown = True
                End With
                Exit Sub
            End If

            'set the update column name selected for updating
            strEditOriginal = cbBatchChooseCol.Text
            strGridCurValue = CStr(dgvBatchEdit.CurrentRow.Cells(strEditOriginal).Value)

            'check if no phrase is selected/typed
            If txtBatchEditPhrase.Text = "" Then
                MessageBox.Show("Type or select a phrase that should replace the specific category of the selected records.", "Missing Edit Phrase", MessageBoxButtons.OK, MessageBoxIcon.None)
                Exit Sub
            End If

            Select Case cbBatchChooseCol.Text
                Case "Song_Title", "Artist", "Album", "Starring", "Title",
                     "TrackTitle", "TrackArtist", "VideoTitle", "VideoArtist",
                     "Description", "Composer", "Director_Producer", "AlbumTitle", "AlbumArtist"
                    ' Name-like columns are converted to proper case, so "the long road" is stored
                    ' as "The Long Road". Other columns keep the text exactly as typed.
                    strFoundUpdateCol = StrConv(txtBatchEditPhrase.Text, VbStrConv.ProperCase)
                Case Else
                    strFoundUpdateCol = txtBatchEditPhrase.Text
            End Select  'cbBatchChooseCol.Text

            ' The message uses the column name in upper case, for example "ARTIST", and shows the
            ' replacement value in brackets, so the user confirms the final value that will be
            ' stored.
            intConfirmReturn = MessageBox.Show("All values of the " & UCase(strEditOriginal) & " category will be replaced by [" & strFoundUpdateCol & "] for all selected records." & vbCrLf & vbCrLf & "Do you want to continue?",
                                               "Batch Editor Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)

            ' Only Yes continues, because a YesNo box returns either Yes or No.
            If intConfirmReturn = System.Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            ' All rows are scanned in grid order, so the indexes are stored in ascending order.
            ' For example, if rows 1 and 3 of 5 are selected, intCurRows goes 1 then 2 and
            ' intPKeys ends as {1, 3}.
            For intRecord = 0 To dgvBatchEdit.Rows.Count - 1

                'if the record is selected, save its row index to the array
                If dgvBatchEdit.Rows(intRecord).Selected = True Then

                    ' intCurRows starts at 0 by default, so after each increment it is the array
                    ' length and intCurRows - 1 is the slot to fill.
                    intCurRows = intCurRows + 1

                    'set the size of the array
                    ReDim Preserve intPKeys(intCurRows - 1)

                    'set the value in the row index array
                    intPKeys(intCurRows - 1) = intRecord

                End If

            Next intRecord

            ' The loaded table's display name is captured here. It chooses the adapter below and
            ' the database to reopen after lblLoadedDB is cleared.
            strLoadedTable = MainForm.lblLoadedDB.Text

            dtLoadDTable = Determine_LoadedDB_Table(strLoadedTable)

            'loop through all of the selected rows
            For intUpdateIndex = LBound(intPKeys) To UBound(intPKeys)

                ' intMaxIndex holds a grid row index taken from intPKeys, not a maximum.
                intMaxIndex = intPKeys(intUpdateIndex)
                strCurrentPK = CStr(dgvBatchEdit.Rows(intMaxIndex).Cells("ID").Value)

                ' Making ID the primary key is required for Rows.Find, which searches by key.
                ' Setting it again on each pass assigns the same key.
                dcDataCol(0) = dtLoadDTable.Columns("ID")
                dtLoadDTable.PrimaryKey = dcDataCol
                drDataRow = dtLoadDTable.Rows.Find(strCurrentPK)

                'set the grid/table values to the replacement value
                drDataRow(strEditOriginal) = strFoundUpdateCol
                dgvBatchEdit.Rows(intMaxIndex).Cells(strEditOriginal).Value = strFoundUpdateCol

                Select Case strLoadedTable

                    Case "Various Artists CD Collection Track Index"
                        ' Removing the handler before adding it keeps exactly one OnRowUpdated
                        ' subscription, no matter how many rows or repeated batch updates run.
                        ' RemoveHandler does nothing if the handler was not attached.
                        RemoveHandler g_daCompSong.RowUpdated, AddressOf OnRowUpdated
                        AddHandler g_daCompSong.RowUpdated, AddressOf OnRowUpdated
                        ' RefreshSchema makes the builder regenerate its commands from the
                        ' adapter's current select command before the Update call below.
                        g_cbCompSong.RefreshSchema()

                    Case "CD Collection Index"
                        RemoveHandler g_daCDCol.RowUpdated, AddressOf OnRowUpdated
                        AddHandler g_daCDCol.RowUpdated, AddressOf OnRowUpdated
                        g_cbCDCol.RefreshSchema()

                    Case "Video Disc Index"
                        RemoveHandler g_daDVDCol.RowUpdated, AddressOf OnRowUpdated
                        AddHandler g_daDVDCol.RowUpdated, AddressOf OnRowUpdated
                        g_cbDVDCol.RefreshSchema()

                    Case "Vinyl Record Collection Index"
                        RemoveHandler g_daLPCol.RowUpdated, AddressOf OnRowUpdated
                        AddHandler g_daLPCol.RowUpdated, AddressOf OnRowUpdated
                        g_cbLPCol.RefreshSchema()

                    Case "Compressed Format Audio Index"
                        RemoveHandler g_daMP3.RowUpdated, AddressOf OnRowUpdated
                        AddHandler g_daMP3.RowUpdated, AddressOf OnRowUpdated
                        g_cbMP3.RefreshSchema()

                    Case "Compressed Format Video Index"
                        RemoveHandler g_daVideoCol.RowUpdated, AddressOf OnRowUpdated
                        AddHandler g_daVideoCol.RowUpdated, AddressOf OnRowUpdated
                        g_cbVideoCol.RefreshSchema()

                    Case "Original Audio Cassette Index"
                        RemoveHandler g_daCassAudOri.RowUpdated, AddressOf OnRowUpdated
                        AddHandler g_daCassAudOri.RowUpdated, AddressOf OnRowUpdated
                        g_cbCassAudOri.RefreshSchema()

                    Case "Original Video Cassette Index"
                        RemoveHandler g_daCassVidOri.RowUpdated, AddressOf OnRowUpdated
                        AddHandler g_daCassVidOri.RowUpdated, AddressOf OnRowUpdated
                        g_cbCassVidOri.RefreshSchema()

                End Select  'strLoadedTable

            Next intUpdateIndex

            ' Update runs once, after every selected row has been changed, so all modified rows go
            ' to the database in one pass. If the name matches no case, nothing is saved, although
            ' the grid and table already show the new values.
            Select Case strLoadedTable

                Case "Various Artists CD Collection Track Index"
                    g_daCompSong.Update(dtLoadDTable)

                Case "CD Collection Index"
                    g_daCDCol.Update(dtLoadDTable)

                Case "Video Disc Index"
                    g_daDVDCol.Update(dtLoadDTable)

                Case "Vinyl Record Collection Index"
                    g_daLPCol.Update(dtLoadDTable)

                Case "Compressed Format Audio Index"
                    g_daMP3.Update(dtLoadDTable)

                Case "Compressed Format Video Index"
                    g_daVideoCol.Update(dtLoadDTable)

                Case "Original Audio Cassette Index"
                    g_daCassAudOri.Update(dtLoadDTable)

                Case "Original Video Cassette Index"
                    g_daCassVidOri.Update(dtLoadDTable)

            End Select  'strLoadedTable

            ' After saving, the category choice and search list are reset, because the grid is
            ' about to be cleared and refilled.
            cbBatchCategory.SelectedIndex = -1

            'clear the batch search item list
            cbBatchSearch.Items.Clear()

            cbBatchSearch.Text = ""

            'close the loaded database
            With MainForm
                ' Clearing the label marks no database as loaded. The reopen below relies on
                ' strLoadedTable, which was captured earlier, not on this label.
                .lblLoadedDB.Text = ""
            End With

            'clear the datagrids
            ClearDataGrid()

            'reload the database with the ability to make changes
            Select Case strLoadedTable

                Case "Various Artists CD Collection Track Index"
                    Call DB_CompSong_Open()

                Case "CD Collection Index"
                    Call DB_CDCol_Open()

                Case "Video Disc Index"
                    Call DB_DVDCol_Open()

                Case "Vinyl Record Collection Index"
                    Call DB_LPCol_Open()

                Case "Compressed Format Audio Index"
                    Call DB_MP3_Open()

                Case "Compressed Format Video Index"
                    Call DB_Video_Open()

                Case "Original Audio Cassette Index"
                    Call DB_CassAudOri_Open()

                Case "Original Video Cassette Index"
                    Call DB_CassVidOri_Open()

            End Select  'strLoadedTable

            If intVideoUpdate > 0 Then

                strMsgVideoUpdate = intVideoUpdate & " Movie record(s) was not updated due to data not applicable to Movie records."

                MessageBox.Show(strMsgVideoUpdate, "Batch Editor Update", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If  'intVideoUpdate > 0

        Catch excError

            ' Any failure, such as a column name the grid or table lacks, ends up here. Rows
            ' already changed before the failure keep their new values in memory, because nothing
            ' is rolled back.
            MessageBox.Show("Error: " & excError.Message, "Batch Editor Update Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub  'Batch_Update

    ''' <summary>
    ''' Each toolbar button uses the same pair of shared colors: colBatchColorEnter while the
    ''' pointer is over it and colBatchColorLeave when it leaves.
    ''' </summary>
    Private Sub tsbBatchSearch_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbBatchSearch.MouseEnter

        tsbBatchSearch.ForeColor = colBatchColorEnter

    End Sub  'tsbBatchSearch_MouseEnter

    Private Sub tsbBatchSearch_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbBatchSearch.MouseLeave

        tsbBatchSearch.ForeColor = colBatchColorLeave

    End Sub  'tsbBatchSearch_MouseLeave

    Private Sub tsbBatchSelect_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbBatchSelect.MouseEnter

        tsbBatchSelect.ForeColor = colBatchColorEnter

    End Sub  'tsbBatchSelect_MouseEnter

    Private Sub tsbBatchSelect_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbBatchSelect.MouseLeave

        tsbBatchSelect.ForeColor = colBatchColorLeave

    End Sub  'tsbBatchSelect_MouseLeave

    Private Sub tsbBatchExport_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbBatchExport.MouseEnter

        tsbBatchExport.ForeColor = colBatchColorEnter

    End Sub  'tsbBatchExport_MouseEnter

    Private Sub tsbBatchExport_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbBatchExport.MouseLeave

        tsbBatchExport.ForeColor = colBatchColorLeave

    End Sub  'tsbBatchExport_MouseLeave

    Private Sub tsbBatchUpdate_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbBatchUpdate.MouseEnter

        tsbBatchUpdate.ForeColor = colBatchColorEnter

    End Sub  'tsbBatchUpdate_MouseEnter

    Private Sub tsbBatchUpdate_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbBatchUpdate.MouseLeave

        tsbBatchUpdate.ForeColor = colBatchColorLeave

    End Sub  'tsbBatchUpdate_MouseLeave

    Private Sub tsbBatchHelp_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbBatchHelp.MouseEnter

        tsbBatchHelp.ForeColor = colBatchColorEnter

    End Sub  'tsbBatchHelp_MouseEnter

    Private Sub tsbBatchHelp_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbBatchHelp.MouseLeave

        tsbBatchHelp.ForeColor = colBatchColorLeave

    End Sub  'tsbBatchHelp_MouseLeave

    Private Sub tsbBatchClose_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbBatchClose.MouseEnter

        tsbBatchClose.ForeColor = colBatchColorEnter

    End Sub  'tsbBatchClose_MouseEnter

    Private Sub tsbBatchClose_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbBatchClose.MouseLeave

        tsbBatchClose.ForeColor = colBatchColorLeave

    End Sub  'tsbBatchClose_MouseLeave

    Private Sub WordToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BatchWordTSMI.Click
        'export to a Word file

        If dgvBatchEdit.Rows.Count = 0 Then
            ' An empty grid skips the export, so the status label and strExpLoc keep their earlier
            ' values.
            Exit Sub
        End If

        With lblStatusExportBatch
            .Text = "Exporting to Word Document..."
            .Image = My.Resources.word_16
        End With

        Refresh()

        ' "BatchWord" is set before the modal wait form opens, so the tag is in place while that
        ' form is showing.
        strExpLoc = "BatchWord"

        With frmWait
            .Text = "Export in progress"
            .lblWaitMessage.Text = "Data is being exported to a Word file format." & vbCrLf & vbCrLf &
                                   "This may take a while depending on the amount of data being exported, and the speed of your system."
            ' ShowDialog blocks until the wait form closes. The status label was repainted
            ' beforehand so the Word message is visible during the wait.
            .ShowDialog()
        End With  'frmWait

    End Sub  'WordToolStripMenuItem_Click

    Private Sub ExcelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BatchExcelTSMI.Click
        'export to an Excel file

        If dgvBatchEdit.Rows.Count = 0 Then
            Exit Sub
        End If

        With lblStatusExportBatch
            .Text = "Exporting to Excel Workbook..."
            .Image = My.Resources.excel_16
        End With

        Refresh()

        ' "BatchExcel" is set before the wait form opens. It follows the same order as the Word
        ' export: status text, repaint, tag, then the modal form.
        strExpLoc = "BatchExcel"

        With frmWait
            .Text = "Export in progress"
            .lblWaitMessage.Text = "Data is being exported to an Excel file format." & vbCrLf & vbCrLf &
                                   "This may take a while depending on the amount of data being exported, and the speed of your system."
            .ShowDialog()
        End With  'frmWait

    End Sub  'ExcelToolStripMenuItem_Click

    Private Sub TextFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BatchTextTSMI.Click
        'export to a text file

        If dgvBatchEdit.Rows.Count = 0 Then
            Exit Sub
        End If

        With lblStatusExportBatch
            .Text = "Exporting to a Text File..."
            .Image = My.Resources.text_16
        End With

        Refresh()

        ' "BatchText" is set before the wait form opens, in the same order as the Word and Excel
        ' exports, so the tag is set while that form is showing.
        strExpLoc = "BatchText"

        With frmWait
            .Text = "Export in progress"
            .lblWaitMessage.Text = "Data is being exported to a Text file format." & vbCrLf & vbCrLf &
                                   "This may take a while depending on the amount of data being exported, and the speed of your system."
            .ShowDialog()
        End With  'frmWait

    End Sub  'TextFileToolStripMenuItem_Click

End Class
