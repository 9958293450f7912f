' Erases whole tables (compressed audio, rejects, wishlists, video) and runs batch deletion of
' selected or all records from the main grid's audio or video index, using shared OleDb data
' tables, data adapters and command builders. Each erase routine walks its DataTable from the last
' row to the first, marks rows deleted, pushes the deletions with the adapter's Update, moves the
' wait form's progress bar, and then resets menu items on the manager, options or main form. Batch
' deletion moves through states: Batch_Delete_Activate turns on multi-select and the batch menu.
' Batch_Delete_Prepare calls Batch_Delete, which picks the job from blnBatchDelSelect or
' blnBatchDelAll, asks for confirmation, stores a job name in strEraseDB and opens the wait form
' modally. Batch_Delete_Reset clears the flags and restores the menus. All routines share
' drDataRow, dcDataCol, the batch flags and the global tables and adapters.
Option Explicit On
Option Strict On
Option Infer Off

Imports System.Data.OleDb

Module modErase

#Region "Database Erase"

#Region "Compressed Music Erase"

    ''' <summary>
    ''' Deletes every row of g_dtMP3 and writes each deletion to the database at once, because
    ''' Update is called inside the loop. If a failure happens partway, rows already handled are
    ''' gone from the database and the rest remain.
    ''' </summary>
    Public Sub Erase_MP3()
        Dim intLoop As Integer

        Try
            'Get data from Audio table.
            frmWait.progbarWait.Maximum = g_dtMP3.Rows.Count - 1
            ' The main grid may show this index: it lets go of its current cell first, as
            ' DeleteRecord does (Mono's grid keeps the address of a deleted last row).
            MainForm.dgvMain.CurrentCell = Nothing

            ' Walking from the last index down keeps the indices still to visit valid: once Update
            ' accepts a deleted row it leaves Rows, so counting up would skip rows. With 3 rows
            ' the loop takes 2, then 1, then 0.
            For intLoop = g_dtMP3.Rows.Count - 1 To 0 Step -1
                'Get the row to be deleted.
                drDataRow = g_dtMP3.Rows(intLoop)
                'Delete it locally.
                drDataRow.Delete()
                'Add a RoeUpdated event handler delegate on the data adapter object.
                RemoveHandler g_daMP3.RowUpdated, AddressOf OnRowDelete
                ' Removing the handler before adding it keeps exactly one OnRowDelete subscription
                ' on the adapter, however many times the loop runs. RefreshSchema then makes the
                ' command builder regenerate its commands for the Update that follows.
                AddHandler g_daMP3.RowUpdated, AddressOf OnRowDelete
                'Refresh the command builder.
                g_cbMP3.RefreshSchema()
                'Delete the row from the database.
                g_daMP3.Update(g_dtMP3)
                'Show progress timer values.
                With frmWait
                    ' The bar counts down with the loop index, from Maximum (row count minus one)
                    ' to 0. For 5 rows it shows 4, 3, 2, 1 and then 0. Refresh repaints the wait
                    ' form between the blocking Update calls.
                    If intLoop > 0 Then
                        .progbarWait.Value = intLoop
                        .Refresh()
                    ElseIf intLoop = 0 Then
                        .progbarWait.Value = 0
                    End If
                End With 'frmWait
            Next intLoop

            'Perform cleanup.
            With frmMP3Manager
                ' The manager's erase items are only reset when that form is open.
                ' MP3EraseAudioTSMI is disabled before Disable_Erase_Check runs, because that
                ' check reads it.
                If .Visible = True Then
                    'The wait form is called from the Audio Database Manager form.
                    .lblStatusMP3General.Text = ""
                    .lblStatusMP3General.Image = Nothing
                    .MP3EraseAudioTSMI.Enabled = False
                    .EraseAudioDBToolStripMenuItem.Enabled = False
                    .Refresh()
                    Disable_Erase_Check()
                End If
            End With 'frmMP3Manager
            ' DB_MP3_Open is called on both paths, after the erase and before the wait form is
            ' closed.
            DB_MP3_Open() 'The wait form is called from the main form.
            frmWait.Close()
        Catch exSQL1 As Exception
            ' Any failure lands here, including one from Update. On this path frmWait.Close is not
            ' reached.
            MessageBox.Show("Error: " & exSQL1.Message, "Compressed Music Erase Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Rejects Erase"

    ''' <summary>
    ''' Unlike the other erase routines, this one marks every row of g_dtRejects deleted first and
    ''' sends them in one Update after the loop. The database therefore gets a single batch rather
    ''' than one call per row. Instead of clearing the main grid's current cell, it unbinds the
    ''' manager's grid.
    ''' </summary>
    Public Sub Erase_Rejects()
        Dim intLoop As Integer

        Try
            'Get data from Audio table.
            frmWait.progbarWait.Maximum = g_dtRejects.Rows.Count - 1

            'Clear the DataGridView object.
            With frmMP3Manager.dgvMP3
                ' The manager's grid is emptied only when its second column is headed File_Name.
                ' AndAlso stops Columns(1) from being read when there are fewer than two columns.
                ' DataSource is set to Nothing first because Rows.Clear is not allowed on a
                ' data-bound DataGridView.
                If .ColumnCount > 1 AndAlso
                   .Columns(1).HeaderText = "File_Name" Then
                    .DataSource = Nothing
                    .Rows.Clear()
                    .Columns.Clear()
                End If
            End With 'frmMP3Manager.dgvMP3

            ' Rows marked Deleted stay in the collection until the Update after the loop accepts
            ' them. Each index therefore still points at a row, and the bar counts down as in
            ' Erase_MP3.
            For intLoop = g_dtRejects.Rows.Count - 1 To 0 Step -1
                'Get the row to be deleted.
                drDataRow = g_dtRejects.Rows(intLoop)
                'Delete it locally.
                drDataRow.Delete()
                'Add a RoeUpdated event handler delegate on the data adapter object.
                RemoveHandler g_daRejects.RowUpdated, AddressOf OnRowDelete
                ' The handler is re-attached on every pass, but Remove before Add leaves a single
                ' subscription.
                AddHandler g_daRejects.RowUpdated, AddressOf OnRowDelete
                'Refresh the command builder.
                g_cbRejects.RefreshSchema()

                'Show progress timer values.
                With frmWait
                    If intLoop > 0 Then
                        .progbarWait.Value = intLoop
                        .Refresh()
                    ElseIf intLoop = 0 Then
                        .progbarWait.Value = 0
                    End If
                End With 'frmWait
            Next intLoop
            'Delete the row from the database.
            g_daRejects.Update(g_dtRejects)

            'Perform cleanup.
            With frmMP3Manager
                ' Unlike Erase_MP3, this cleanup runs whether or not the manager form is visible.
                .lblStatusMP3General.Text = ""
                .lblStatusMP3General.Image = Nothing
                .Refresh()
            End With 'frmMP3Manager
            ' Disable_Erase_Check runs before MP3EraseRejectsTSMI is disabled below. At this point
            ' it therefore still sees that item in whatever state it had before the erase.
            Disable_Erase_Check()

            With frmMP3Manager
                .lblStatusMP3BarFileCount.Text = ""
                .lblStatusMP3BarDataType.Text = ""
                .MP3AudioRejectsTSMI.Enabled = False
                .MP3EraseRejectsTSMI.Enabled = False
                .EraseRejectsDBToolStripMenuItem.Enabled = False
                ' When the grid is empty, every tool that works on listed files is turned off.
                ' When the grid still holds rows, those tools keep their current state.
                If frmMP3Manager.dgvMP3.RowCount = 0 Then 'The 'RowCount' 'property can only be called from the main thread.
                    .tsbDMSelectAll.Enabled = False
                    .MP3SelectAllTSMI.Enabled = False
                    .tsbDMImport.Enabled = False
                    .MP3ImportTSMI.Enabled = False
                    .tsbDMExport.Enabled = False
                    .MP3ExportTSMI.Enabled = False
                    .tsbDMTags.Enabled = False
                    .MP3TagsTSMI.Enabled = False
                    .tsbDMPlay.Enabled = False
                    .MP3PlayTSMI.Enabled = False
                    .MP3AddToListTSMI.Enabled = False
                End If
                .Refresh()
            End With 'frmMP3Manager

            ' The wait form is closed only after the manager's labels and menus have been updated.
            frmWait.Close()
        Catch exSQL1 As Exception
            MessageBox.Show("Error: " & exSQL1.Message, "Rejects Erase Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Wishlist Erase"

    ''' <summary>
    ''' Uses the same per-row delete and Update loop as Erase_MP3, but over g_dtWishlists.
    ''' Afterwards it empties the main grid and the options form's wishlist grid.
    ''' </summary>
    Public Sub Erase_Wishlist()
        Dim intLoop As Integer

        Try
            'Get data from Audio table.
            frmWait.progbarWait.Maximum = g_dtWishlists.Rows.Count - 1
            ' The main grid may show the wishlists: it lets go of its current cell first, as
            ' DeleteRecord does (Mono's grid keeps the address of a deleted last row).
            MainForm.dgvMain.CurrentCell = Nothing

            ' Update runs inside the loop, so each row is removed from the database as soon as it
            ' is deleted locally. Counting down keeps the remaining indices valid as accepted rows
            ' leave the collection.
            For intLoop = g_dtWishlists.Rows.Count - 1 To 0 Step -1
                'Get the row to be deleted.
                drDataRow = g_dtWishlists.Rows(intLoop)
                'Delete it locally.
                drDataRow.Delete()
                'Add a RoeUpdated event handler delegate on the data adapter object.
                RemoveHandler g_daWishlists.RowUpdated, AddressOf OnRowDelete
                AddHandler g_daWishlists.RowUpdated, AddressOf OnRowDelete
                'Refresh the command builder.
                g_cbWishlists.RefreshSchema()
                'Delete the row from the database.
                g_daWishlists.Update(g_dtWishlists)

                'Show progress timer values.
                With frmWait
                    If intLoop > 0 Then
                        .progbarWait.Value = intLoop
                        .Refresh()
                    ElseIf intLoop = 0 Then
                        .progbarWait.Value = 0
                    End If
                End With 'frmWait
            Next intLoop

            'Perform cleanup.
            frmWait.Close()
            ' Here the wait form is closed before the grids are cleared. The main grid is cleared
            ' only when its loaded-table label reads Wishlists.
            If MainForm.lblLoadedDB.Text = "Wishlists" Then
                ClearDataGrid()
            End If
            ' The options grid's rows and columns are cleared only when it holds rows. The erase
            ' button is disabled on every path that reaches this point without an exception.
            If frmOptions.dgvOptWLE.Rows.Count > 0 Then
                'Clear the DataGridView object.
                With frmOptions.dgvOptWLE
                    .Rows.Clear()
                    .Columns.Clear()
                End With 'frmOptions.dgvOptWLE
            End If
            frmOptions.btnOptWLEErase.Enabled = False
        Catch exSQL1 As Exception
            MessageBox.Show("Error: " & exSQL1.Message, "Wishlist Erase Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Video Erase"

    ''' <summary>
    ''' Mirrors Erase_MP3 for g_dtVideoCol and its adapter and command builder. It then calls
    ''' DB_Video_Open before closing the wait form.
    ''' </summary>
    Public Sub Erase_Video()
        Dim intLoop As Integer

        Try
            'Get data from the Video table.
            frmWait.progbarWait.Maximum = g_dtVideoCol.Rows.Count - 1
            ' The main grid may show this index: it lets go of its current cell first, as
            ' DeleteRecord does (Mono's grid keeps the address of a deleted last row).
            MainForm.dgvMain.CurrentCell = Nothing

            For intLoop = g_dtVideoCol.Rows.Count - 1 To 0 Step -1
                'Get the row to be deleted.
                drDataRow = g_dtVideoCol.Rows(intLoop)
                'Delete it locally.
                drDataRow.Delete()
                'Add a RoeUpdated event handler delegate on the data adapter object.
                RemoveHandler g_daVideoCol.RowUpdated, AddressOf OnRowDelete
                AddHandler g_daVideoCol.RowUpdated, AddressOf OnRowDelete
                'Refresh the command builder.
                g_cbVideoCol.RefreshSchema()
                'Delete the row from the database.
                g_daVideoCol.Update(g_dtVideoCol)

                'Show progress timer values.
                With frmWait
                    If intLoop > 0 Then
                        .progbarWait.Value = intLoop
                        .Refresh()
                    ElseIf intLoop = 0 Then
                        .progbarWait.Value = 0
                    End If
                End With 'frmWait
            Next intLoop

            'Perform cleanup.
            With frmMP3Manager
                ' The video erase items and status label are reset only when the manager is open.
                ' MP3EraseVideoTSMI is disabled before Disable_Erase_Check reads it.
                If .Visible = True Then
                    .lblStatusMP3General.Text = ""
                    .lblStatusMP3General.Image = Nothing
                    .MP3EraseVideoTSMI.Enabled = False
                    .EraseVideoDBToolStripMenuItem.Enabled = False
                    .Refresh()
                    Disable_Erase_Check()
                End If
            End With 'frmMP3Manager
            DB_Video_Open()
            frmWait.Close()
        Catch exSQL1 As Exception
            MessageBox.Show("Error: " & exSQL1.Message, "Video Erase Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Utilities"

    Private Sub OnRowDelete(ByVal sender As Object, ByVal args As OleDbRowUpdatedEventArgs)
        Dim intIdentity As Integer = 0
        'Create a new command object apprpriate for your database.
        Dim cmdGetIdentity As New OleDbCommand("SELECT @@IDENTITY", m_cnADONetConnection)

        'Get the auto-increment column value
        If args.StatementType = StatementType.Insert Then
            'Add the new record in the current table.
            intIdentity = CInt(cmdGetIdentity.ExecuteScalar)
            'Replace the original ID column value.
            args.Row("ID") = intIdentity
        End If 'args.StatementType = StatementType.Insert
    End Sub 'OnRowDelete

    ''' <summary>
    ''' Turns off the manager's parent Erase menu and its split button only when all three child
    ''' erase items (audio, rejects, video) are already disabled. A caller must disable its own item
    ''' before calling for that item to count.
    ''' </summary>
    Private Sub Disable_Erase_Check()
        With frmMP3Manager
            If Not .MP3EraseAudioTSMI.Enabled AndAlso
               Not .MP3EraseRejectsTSMI.Enabled AndAlso
               Not .MP3EraseVideoTSMI.Enabled Then
                .MP3EraseTSMI.Enabled = False
                .tssbDMErase.Enabled = False
                .Refresh()
            End If
        End With 'frmMP3Manager
    End Sub 'Disable_Erase_Check

    ''' <summary>
    ''' Main-form entry point for a batch job, used only when the audio or video index is loaded. It
    ''' locks the batch menu so that only Cancel stays enabled while Batch_Delete runs. Afterwards
    ''' it disables the record tools if the table is now empty.
    ''' </summary>
    Public Sub Batch_Delete_Prepare()
        Try
            'Disable the main form for additional processing.
            If MainForm.lblLoadedDB.Text <> "Compressed Format Audio Index" And
               MainForm.lblLoadedDB.Text <> "Compressed Format Video Index" Then
                ' Exit Sub inside the Try returns before the status label or Batch_Delete_Reset
                ' are touched. For any other loaded table, the menus therefore stay exactly as
                ' they were.
                Exit Sub
            End If
            With MainForm
                .lblStatusEventWait.Text = "Deleting records..."
                .lblStatusEventWait.Image = My.Resources.status_wait_16
            End With 'MainForm
            With MainForm
                .tsmiBatchDelSelected.Enabled = False
                .BatchDelSelectedTSMI.Enabled = False
                .tsmiBatchDelCancel.Enabled = True
                .BatchDelCancelTSMI.Enabled = True
                .tsmiBatchDelActivate.Enabled = False
                .BatchDelActivateTSMI.Enabled = False
                .tsmiBatchDelEraseAll.Enabled = False
                .BatchDelEraseAllTSMI.Enabled = False
            End With 'MainForm

            ' The row counts below are read after Batch_Delete returns, which is after the modal
            ' wait form has closed. A table left with no rows gets every record tool disabled.
            Batch_Delete()

            If MainForm.lblLoadedDB.Text = "Compressed Format Audio Index" Then
                If g_dtMP3.Rows.Count = 0 Then
                    'No data in the db, so nothing to do anyway.
                    Disable_For_Empty_DB()
                End If
            ElseIf MainForm.lblLoadedDB.Text = "Compressed Format Video Index" Then
                If g_dtVideoCol.Rows.Count = 0 Then
                    'No data in the db, so nothing to do anyway.
                    Disable_For_Empty_DB()
                End If
            End If
        Catch exException As Exception
            ' On an error the reset runs here and again after the Try block. The flags and menus
            ' end up restored either way.
            Batch_Delete_Reset()
            MessageBox.Show("Error: " & exException.Message, "Batch Delete Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' Reached after success or after a handled error, but not after the early exit above.
        With MainForm
            .lblStatusEventWait.Text = ""
            .lblStatusEventWait.Image = Nothing
        End With 'MainForm
        Batch_Delete_Reset()
    End Sub 'Batch_Delete_Prepare

    ''' <summary>
    ''' Puts the main form into batch-delete mode: multi-select on, the batch items enabled, and the
    ''' play, edit, delete and list-contents tools disabled. Any exception is swallowed, so the form
    ''' keeps whatever partial state had been reached.
    ''' </summary>
    Public Sub Batch_Delete_Activate()
        Try
            ' blnBatchDeleteSet is set before the checks below. It is therefore True even when the
            ' method exits early for another table or an empty one.
            blnBatchDeleteSet = True
            If MainForm.lblLoadedDB.Text <> "Compressed Format Audio Index" And
               MainForm.lblLoadedDB.Text <> "Compressed Format Video Index" Then
                Exit Sub
            End If
            ' Both sides of each And are evaluated. For example, the audio index loaded with 0
            ' rows exits here, while the video index with 10 rows goes on to enable batch mode.
            If MainForm.lblLoadedDB.Text = "Compressed Format Audio Index" And
               g_dtMP3.Rows.Count = 0 Then
                Exit Sub
            ElseIf MainForm.lblLoadedDB.Text = "Compressed Format Video Index" And
               g_dtVideoCol.Rows.Count = 0 Then
                Exit Sub
            End If

            MainForm.dgvMain.MultiSelect = True

            With MainForm
                .tsmiBatchDelSelected.Enabled = True
                .BatchDelSelectedTSMI.Enabled = True
                .tsmiBatchDelCancel.Enabled = True
                .BatchDelCancelTSMI.Enabled = True
                .tsmiBatchDelActivate.Enabled = False
                .BatchDelActivateTSMI.Enabled = False
                .tsmiBatchDelEraseAll.Enabled = True
                .BatchDelEraseAllTSMI.Enabled = True
                .tssbBatchDelete.Enabled = True
                .BatchDeleteTSMI.Enabled = True
                .tsbPlay.Enabled = False
                .PlayTSMI.Enabled = False
                .AddToListTSMI.Enabled = False
                .tsbRecordEdit.Enabled = False
                .EditRecordTSMI.Enabled = False
                .tsbRecordDelete.Enabled = False
                .DeleteRecordTSMI.Enabled = False
                .tsbListCompContents.Enabled = False
                .ListCompContTSMI.Enabled = False
            End With 'MainForm
        Catch exException As Exception
            'Do nothing. 
        End Try
    End Sub 'Batch_Delete_Activate

    ''' <summary>
    ''' Leaves batch mode. It clears all three flags, re-enables Activate as the only batch item,
    ''' restores the play tools when the loaded audio or video table has rows, and turns
    ''' multi-select off. The edit, delete and list-contents tools that Batch_Delete_Activate
    ''' disabled are left as they are.
    ''' </summary>
    Public Sub Batch_Delete_Reset()
        blnBatchDeleteSet = False
        blnBatchDelAll = False
        blnBatchDelSelect = False

        With MainForm
            .tsmiBatchDelSelected.Enabled = False
            .BatchDelSelectedTSMI.Enabled = False
            .tsmiBatchDelCancel.Enabled = False
            .BatchDelCancelTSMI.Enabled = False
            .tsmiBatchDelActivate.Enabled = True
            .BatchDelActivateTSMI.Enabled = True
            .tsmiBatchDelEraseAll.Enabled = False
            .BatchDelEraseAllTSMI.Enabled = False
            ' With the audio index loaded and 0 rows, the play items keep their state. With 1 or
            ' more rows, they are enabled.
            If MainForm.lblLoadedDB.Text = "Compressed Format Audio Index" Then
                If g_dtMP3.Rows.Count > 0 Then
                    .tsbPlay.Enabled = True
                    .PlayTSMI.Enabled = True
                    .AddToListTSMI.Enabled = True
                End If
            ElseIf MainForm.lblLoadedDB.Text = "Compressed Format Video Index" Then
                If g_dtVideoCol.Rows.Count > 0 Then
                    .tsbPlay.Enabled = True
                    .PlayTSMI.Enabled = True
                    .AddToListTSMI.Enabled = True
                End If
            End If
            .dgvMain.MultiSelect = False
            .Refresh()
        End With 'MainForm
    End Sub 'Batch_Delete_Reset

#Region "Batch Delete"

    ''' <summary>
    ''' Chooses the job from the flags, and selection is checked before erase-all. Each branch
    ''' clears its flag and asks for confirmation with No as the default. It then sets strEraseDB,
    ''' shows the wait form modally, and shows a completion message once the dialog closes.
    ''' </summary>
    Public Sub Batch_Delete()
        Try
            ' In select mode with nothing selected, the warning is shown and blnBatchDelSelect
            ' stays set. When called from Batch_Delete_Prepare, the reset that follows clears it.
            If MainForm.dgvMain.SelectedRows.Count = 0 And blnBatchDelSelect = True Then
                MessageBox.Show("No records are selected for deletion.", "Batch Delete", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            If blnBatchDelSelect = True Then
                'Handle selected ID numbers from the datagridview.
                blnBatchDelSelect = False
                ' The flag is already cleared before confirmation, so answering No also ends
                ' select mode for this call. The loaded-table label chooses audio or video, and
                ' any other table leaves the method with nothing done.
                If MainForm.lblLoadedDB.Text = "Compressed Format Audio Index" Then
                    If MessageBox.Show("Are you sure you want to delete the selected audio records?",
                                       "Confirm Delete", MessageBoxButtons.YesNo,
                        MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                        ' strEraseDB holds the job name while ShowDialog blocks until the wait
                        ' form is closed. The completion box follows the dialog whichever way the
                        ' form was closed.
                        strEraseDB = "Delete_Audio_Select"
                        With frmWait
                            .Text = "Deleting..."
                            .pbWaitIcon.BackgroundImage = My.Resources.Db_delete_selected_72
                            .lblWaitMessage.Text = "Deleting selected audio records..." &
                                                   vbCrLf & vbCrLf &
                                                   "This might take a while depending on the size of the " &
                                                   "database, and the speed of your system."
                            .ShowDialog()
                        End With 'frmWait
                        MessageBox.Show("The selected audio records had been deleted from the audio " &
                                        "database.", "Delete Complete",
                                        MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If 'MessageBox.Show
                ElseIf MainForm.lblLoadedDB.Text = "Compressed Format Video Index" Then
                    If MessageBox.Show("Are you sure you want to delete the selected video records?",
                                       "Confirm Delete", MessageBoxButtons.YesNo,
                        MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                        strEraseDB = "Delete_Video_Select"
                        With frmWait
                            .Text = "Deleting..."
                            .pbWaitIcon.BackgroundImage = My.Resources.Db_delete_selected_72
                            .lblWaitMessage.Text = "Deleting selected video records..." &
                                                   vbCrLf & vbCrLf &
                                                   "This might take a while depending on the size of the " &
                                                   "database, and the speed of your system."
                            .ShowDialog()
                        End With 'frmWait
                        MessageBox.Show("The selected video records had been deleted from the video " &
                                        "database.", "Delete Complete",
                                        MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If 'MessageBox.Show
                End If
            ElseIf blnBatchDelAll = True Then
                'Handle erasing the entire database.
                blnBatchDelAll = False
                If MainForm.lblLoadedDB.Text = "Compressed Format Audio Index" Then
                    If MessageBox.Show("Are you sure you want to erase the entire audio database?",
                                       "Confirm Delete", MessageBoxButtons.YesNo,
                                       MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                        ' Erase-all uses the job names Erase_MP3 and Erase_Video, which match the
                        ' names of the routines above.
                        strEraseDB = "Erase_MP3"
                        With frmWait
                            .Text = "Erasing..."
                            .pbWaitIcon.BackgroundImage = My.Resources.db_erase_72
                            .lblWaitMessage.Text = "Erasing the audio database..." &
                                                   vbCrLf & vbCrLf &
                                                   "This might take a while depending on the size of the " &
                                                   "database, and the speed of your system."
                            .ShowDialog()
                        End With 'frmWait
                        MessageBox.Show("All data has been erased from the audio database.", "Erase Complete",
                                        MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If 'MessageBox.Show
                ElseIf MainForm.lblLoadedDB.Text = "Compressed Format Video Index" Then
                    If MessageBox.Show("Are you sure you want to erase the entire video database?",
                                       "Confirm Delete", MessageBoxButtons.YesNo,
                                       MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                        strEraseDB = "Erase_Video"
                        With frmWait
                            .Text = "Erasing..."
                            .pbWaitIcon.BackgroundImage = My.Resources.db_erase_72
                            .lblWaitMessage.Text = "Erasing the video database..." &
                                                   vbCrLf & vbCrLf &
                                                   "This might take a while depending on the size of the " &
                                                   "database, and the speed of your system."
                            .ShowDialog()
                        End With 'frmWait
                        MessageBox.Show("All data has been erased from the video database.", "Erase Complete",
                                        MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If 'MessageBox.Show
                End If
            Else
                ' With neither flag set, there is nothing to do.
                Exit Sub
            End If

        Catch exSQL As Exception
            MessageBox.Show("Error: " & exSQL.Message, "Batch Delete Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub 'Batch_Delete

    ''' <summary>
    ''' Collects the ID of every selected main-grid row, then finds and deletes each one in the
    ''' loaded audio or video table. Each deletion goes to the database with its own Update, after
    ''' which the table is reopened and the wait form closed.
    ''' </summary>
    Public Sub Delete_Audio_Video_Selected()
        Dim intCount As Integer = 0
        Dim intRows As Integer = MainForm.dgvMain.SelectedRows.Count()
        ' VB array bounds are inclusive, so this array has intRows + 1 slots. With 3 selected rows
        ' the indices run from 0 to 3, and slot 3 stays 0.
        Dim intSelectedRecords(intRows) As Integer

        ' The bar's maximum is the selected count, which matches the final value of intProgCount.
        frmWait.progbarWait.Maximum = intRows
        Try
            'Process the selection.
            For intCounter As Integer = 0 To MainForm.dgvMain.Rows.Count - 1
                ' Rows are scanned in grid order, so IDs are stored top to bottom whatever order
                ' they were selected in.
                If MainForm.dgvMain.Rows(intCounter).Selected Then
                    ' The ID cell value is converted with CInt, so a grid without an ID column, or
                    ' a non-numeric value, throws into the Catch below.
                    intSelectedRecords(intCount) = CInt(MainForm.dgvMain.Item("ID", intCounter).Value)
                    intCount += 1
                End If
            Next 'intCounter

            'Process the ID list for deletion.
            Dim intIndex As Integer
            ' The loop stops at UBound - 1, the last filled slot. With 3 selections UBound is 3,
            ' and indices 0, 1 and 2 are processed.
            For intIndex = 0 To UBound(intSelectedRecords) - 1
                strRecID = CStr(intSelectedRecords(intIndex))
                If Not IsNothing(strRecID) Then
                    ' In VB, a local declared without an initializer inside a loop keeps its value
                    ' between passes. This counter therefore goes 1, 2, 3 and drives the bar up to
                    ' Maximum.
                    Dim intProgCount As Integer
                    intProgCount += 1
                    ' The primary key is set on ID on every pass so that Rows.Find can look rows
                    ' up by ID; Find converts the string key to the column's type. If no row has
                    ' that ID, Find returns Nothing and Delete throws. The run then ends in the
                    ' Catch, with earlier rows already deleted.
                    If MainForm.lblLoadedDB.Text = "Compressed Format Audio Index" Then
                        dcDataCol(0) = g_dtMP3.Columns("ID")
                        g_dtMP3.PrimaryKey = dcDataCol
                        'Return the row to be deleted from the primary key.
                        drDataRow = g_dtMP3.Rows.Find(strRecID)
                        'Delete it locally.
                        drDataRow.Delete()
                        'Add a RoeUpdated event handler delegate on the data adapter object.
                        RemoveHandler g_daMP3.RowUpdated, AddressOf OnRowDelete
                        ' Because Update runs inside the loop, each row leaves the database before
                        ' the next one is looked up.
                        AddHandler g_daMP3.RowUpdated, AddressOf OnRowDelete
                        'Refresh the command builder.
                        g_cbMP3.RefreshSchema()
                        'Delete the row from the database.
                        g_daMP3.Update(g_dtMP3)
                    ElseIf MainForm.lblLoadedDB.Text = "Compressed Format Video Index" Then
                        ' The video branch repeats the audio steps against g_dtVideoCol and its
                        ' own adapter and command builder, reusing the shared dcDataCol array.
                        dcDataCol(0) = g_dtVideoCol.Columns("ID")
                        g_dtVideoCol.PrimaryKey = dcDataCol
                        drDataRow = g_dtVideoCol.Rows.Find(strRecID)
                        'Delete it locally.
                        drDataRow.Delete()
                        'Add a RoeUpdated event handler delegate on the data adapter object.
                        RemoveHandler g_daVideoCol.RowUpdated, AddressOf OnRowDelete
                        AddHandler g_daVideoCol.RowUpdated, AddressOf OnRowDelete
                        'Refresh the command builder.
                        g_cbVideoCol.RefreshSchema()
                        'Delete the row from the database.
                        g_daVideoCol.Update(g_dtVideoCol)
                    End If
                    With frmWait
                        If intProgCount > 0 Then
                            .progbarWait.Value = intProgCount
                            .Refresh()
                        ElseIf intProgCount = 0 Then
                            .progbarWait.Value = 0
                        End If
                    End With 'frmWait
                End If
            Next intIndex
            ' The loaded table is reopened only after every listed ID has been processed.
            If MainForm.lblLoadedDB.Text = "Compressed Format Audio Index" Then
                DB_MP3_Open()
            ElseIf MainForm.lblLoadedDB.Text = "Compressed Format Video Index" Then
                DB_Video_Open()
            End If
            'Clear the array.
            Array.Clear(intSelectedRecords, 0, intSelectedRecords.Length)

            'Perform cleanup.
            frmWait.Close()
        Catch exSQL1 As Exception
            ' On failure the wait form is not closed here, and the selected IDs stay in the array.
            MessageBox.Show("Error: " & exSQL1.Message, "Compressed Music Delete Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub 'Delete_Audio_Video_Selected

#End Region

#End Region

#Region "Utility"

    ''' <summary>
    ''' Turns off every main-form tool and menu item that needs records, including the context-menu
    ''' play items and quick search. Batch_Delete_Prepare calls it when the loaded index has no rows
    ''' left.
    ''' </summary>
    Private Sub Disable_For_Empty_DB()
        With MainForm
            .tsbBatchEdit.Enabled = False
            .BatchEditorTSMI.Enabled = False
            .tssbBatchDelete.Enabled = False
            .BatchDeleteTSMI.Enabled = False
            .tsbPrint.Enabled = False
            .PrintTSMI.Enabled = False
            .tsbExport.Enabled = False
            .ExportTSMI.Enabled = False
            .tsbRecordEdit.Enabled = False
            .EditRecordTSMI.Enabled = False
            .tsbRecordDelete.Enabled = False
            .DeleteRecordTSMI.Enabled = False
            .tsbSort.Enabled = False
            .SortTSMI.Enabled = False
            .tsbDupCheck.Enabled = False
            .DupCheckTSMI.Enabled = False
            .tsbPlay.Enabled = False
            .PlayTSMI.Enabled = False
            .AddToListTSMI.Enabled = False
            .cmnuMainDGVPlay.Enabled = False
            .cmnuMainDGVAddToList.Enabled = False
            .tsmiQuickSearch.Enabled = False
            .ListCompContTSMI.Enabled = False
            .tsbListCompContents.Enabled = False
        End With 'MainForm
    End Sub 'Disable_For_Empty_DB

#End Region

#End Region

End Module
