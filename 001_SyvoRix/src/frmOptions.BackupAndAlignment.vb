' Holds the Options form's handlers for restoring a backed-up database, finding "Various Artists"
' albums that have no track entries, manual backups, and picking text alignment and header height
' for the grid style preview. A restore goes from a file dialog through a name check, an optional
' copy that strips the timestamp, and a Jet schema check, and only then copies the file into the
' application data folder. The alignment handlers share one picker panel of nine labels. The flags
' blnOptAppAlignColHead and blnOptAppAlignRowCont record which sample the panel is editing, and
' they are cleared whenever the panel is hidden.
Partial Public Class frmOptions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Restores a database chosen by the user in four stages: it checks the file name, makes a copy
    ''' without the timestamp when needed, checks the table structure, then copies the file over the
    ''' live database. Every error along the way, including a failure to open the file with Jet,
    ''' ends in the single catch block with an error message.
    ''' </summary>
    Private Sub btnOptBackupRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptBackupRestore.Click
        Dim intIndex As Integer

        Dim strRestore As String = ""
        Dim strDatabase As String = ""
        Dim strRestoreFilePath As String = ""
        Dim blnRestoreOK As Boolean = False
        Dim ofdRestore As OpenFileDialog
        Dim cnRestore As OleDb.OleDbConnection
        Dim strArrRestoreParams(3) As String
        Dim dtRestoreSchema As DataTable
        Dim intTableMatch, i As Integer
        Dim strRestoreDest As String

        Try
            ' Builds the destination folder from the application data path and the application
            ' name, so the restored file lands next to the live databases.
            strApplicationPath = strAppData & strAppName

            ofdRestore = New OpenFileDialog

            With ofdRestore
                .CheckFileExists = True
                .CheckPathExists = True
                .DefaultExt = ".mdb"
                .FileName = ""
                .Filter = "Access Database Files|*.mdb"
                .FilterIndex = 1
                .InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
                .Multiselect = False
                .Title = "Database Restore"
            End With

            ' Anything other than Cancel counts as a confirmed choice, and the dialog already
            ' requires that the file exists.
            If ofdRestore.ShowDialog <> DialogResult.Cancel Then
                strRestoreFilePath = ofdRestore.FileName
                strDatabase = ofdRestore.SafeFileName

                ' Only the file-name prefix is checked here, so a renamed backup such as
                ' "amm_main_db_x.mdb" is accepted at this stage and the schema check below decides
                ' whether it is really valid.
                If Not (Microsoft.VisualBasic.Left(strDatabase, 11) = "amm_main_db" Or Microsoft.VisualBasic.Left(strDatabase, 13) = "amm_custom_db") Then
                    MessageBox.Show("The selected file is not recognised as a valid Media Manager database file.", "Invalid File", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                Else
                    If Microsoft.VisualBasic.Left(strDatabase, 11) = "amm_main_db" Then
                        ' "amm_main_db.mdb" is 15 characters, so a longer name is treated as a
                        ' timestamped backup and is copied under the plain name. A name of 15
                        ' characters or fewer keeps its own name, and only the exact base name
                        ' matches the structure checks further down.
                        If strDatabase.Length > 15 Then
                            strRestore = "\amm_main_db.mdb"
                            strRestoreFilePath = Filter_Restore_Filename(strRestoreFilePath, strRestore)
                            strDatabase = "amm_main_db.mdb"
                        End If
                    ElseIf Microsoft.VisualBasic.Left(strDatabase, 13) = "amm_custom_db" Then
                        ' The same rule as the main database uses, with "amm_custom_db.mdb" being
                        ' 17 characters long.
                        If strDatabase.Length > 17 Then
                            strRestore = "\amm_custom_db.mdb"
                            strRestoreFilePath = Filter_Restore_Filename(strRestoreFilePath, strRestore)
                            strDatabase = "amm_custom_db.mdb"
                        End If
                    End If
                End If

                dtRestoreSchema = Nothing

                cnRestore = New OleDb.OleDbConnection
                ' Opens the chosen file, or the renamed temp copy, directly with the Jet provider
                ' so that its table list can be read before anything is overwritten.
                cnRestore.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strRestoreFilePath

                ' The fourth restriction of the OleDb "Tables" schema filters on table type; the
                ' first three, catalog, schema and name, stay unset and so match everything.
                strArrRestoreParams(3) = "Table"

                cnRestore.Open()
                ' Column 2 of each returned row is TABLE_NAME, which the checks below read. The
                ' connection is closed straight away because only the schema is needed.
                dtRestoreSchema = cnRestore.GetSchema("Tables", strArrRestoreParams)
                cnRestore.Close()

                If strDatabase = "amm_main_db.mdb" Then
                    intTableMatch = 0

                    Dim arrTableMatch() As String
                    arrTableMatch = New String() {"Cassette_Audio_Custom", "Cassette_Audio_Original", _
                                                  "Cassette_Video_Custom", "Cassette_Video_Original", _
                                                  "CDCol", "Countries", "Distributors", "DVDCol", _
                                                  "Era", "ExceptionList", "Film_Rating", "Genre_Audio", _
                                                  "Genre_Official", "Genre_Video", "Labels", "LPCol", _
                                                  "Media_Type", "MP3Col", "Rejects", "VACompSong", _
                                                  "VideoCol", "WishlistData", "Wishlists"}


                    For i = 0 To Math.Min(dtRestoreSchema.Rows.Count, arrTableMatch.Length) - 1
                        If arrTableMatch(i).ToString = dtRestoreSchema.Rows(i).Item(2).ToString Then
                            intTableMatch += 1
                        End If
                    Next i

                    ' 23 is the number of names in arrTableMatch, so the main database is accepted
                    ' only when it has these tables and no others, each at its own position.
                    If intTableMatch = 23 And dtRestoreSchema.Rows.Count = 23 Then
                        blnRestoreOK = True
                    End If

                ElseIf strDatabase = "amm_custom_db.mdb" Then
                    ' The custom database is accepted as soon as any table is named
                    ' "cust_db_names"; other tables and the table count are not checked.
                    For i = 0 To dtRestoreSchema.Rows.Count - 1
                        If dtRestoreSchema.Rows(i).Item(2).ToString = "cust_db_names" Then
                            blnRestoreOK = True
                            Exit For
                        End If
                    Next i
                End If

                If blnRestoreOK Then
                    strRestoreDest = ""

                    ' The destination name is always the plain base name, which is why a
                    ' timestamped backup was copied to that name first.
                    strRestoreDest = strApplicationPath & "\" & strDatabase

                    If System.IO.File.Exists(strRestoreFilePath) Then
                        If System.IO.File.Exists(strRestoreDest) Then
                            ' The live file is only replaced after a Yes. No leaves it untouched
                            ' and exits without the success message.
                            If MessageBox.Show("Media Manager will replace the existing database file. Do you want to continue?", "Database Restore Overwrite", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                                ' The main form's loaded-database label is reset and its grid
                                ' cleared before the copy, so nothing stays shown from the file
                                ' that is being replaced.
                                With MainForm
                                    .lblLoadedDB.Text = ""
                                    .lblLoadedDB.Image = My.Resources.AMM_main_watermark_48
                                End With

                                Call ClearDataGrid()

                                ' Overwrite is passed as True because the destination is known to
                                ' exist on this path.
                                System.IO.File.Copy(strRestoreFilePath, strRestoreDest, True)
                            Else
                                MessageBox.Show("Database restore aborted by user.", "Database Restore Aborted", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Exit Sub
                            End If
                        Else
                            System.IO.File.Copy(strRestoreFilePath, strRestoreDest, True)
                        End If
                    End If

                    MessageBox.Show("The database was successfully restored.", "Database Restore Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    If Not blnRestoreOK Then
                        MessageBox.Show("Database restore failed to restore the database. The database structure is invalid.", "Database Restore Fail", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            End If
        Catch ex As Exception
            ' Any exception, such as a failed Jet open, a locked file or a failed copy, ends the
            ' restore here with its message, and no later step runs.
            MessageBox.Show("Error: " & ex.Message, "Database Restore Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Called by the restore handler only for timestamped names. It copies the backup into a
    ''' "rest_temp" folder beside it under strNewFileName, which starts with a separator, and
    ''' returns the copy's path. The original backup file is left in place.
    ''' </summary>
    Private Function Filter_Restore_Filename(ByVal strRestoreFilePath As String, ByVal strNewFileName As String) As String
        'Backup utility creates a backup database file with a date-time timestamp appended. This removes the timestamp from the file being restored so that it
        'will overwrite the original database file

        Dim strDir As String = ""
        Dim lngLength As Integer = 0
        Dim strTempName As String = ""

        ' InStrRev gives the 1-based position of the last directory separator ("\" on Windows, "/"
        ' under Mono on Linux), so the directory keeps its trailing separator. For example,
        ' "C:\b\amm_main_db_x.mdb" has length 22 and its last "\" at 5, so Left(path, 22 - (22 - 5))
        ' gives "C:\b\".
        lngLength = InStrRev(strRestoreFilePath, IO.Path.DirectorySeparatorChar)
        strDir = Microsoft.VisualBasic.Left(strRestoreFilePath, strRestoreFilePath.Length - (strRestoreFilePath.Length - lngLength))

        ' The folder is created on first use and reused afterwards, and the overwrite flag lets
        ' repeated restores replace an earlier temp copy.
        If Not My.Computer.FileSystem.DirectoryExists(strDir & "rest_temp") Then
            My.Computer.FileSystem.CreateDirectory(strDir & "rest_temp")
        End If

        strTempName = strDir & "rest_temp"

        System.IO.File.Copy(strRestoreFilePath, strTempName & strNewFileName, True)
        strRestoreFilePath = strTempName & strNewFileName

        Return strRestoreFilePath
    End Function

    ''' <summary>
    ''' Lists every CDCol album whose artist is "Various Artists" and whose album name has no row in
    ''' VACompSong. Tables that are not already loaded are loaded just for this search and released
    ''' again at the end.
    ''' </summary>
    Private Sub btnOptCompSongSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptCompSongSearch.Click
        Dim boolCompSongOpen As Boolean = True
        Dim boolCDColOpen As Boolean = True
        Dim intCDRows, intCSRows As Integer
        Dim strCompAlbum As String = ""
        Dim blnMatch As Boolean = False
        Dim intIndex As Integer = 0

        tsslStatusCompSong.Text = ""

        ' The whole search is skipped unless blnOptionsVA is set.
        If Not blnOptionsVA Then
            Exit Sub
        End If

        dgvOptCompSong.Rows.Clear()

        ' A table counts as already open when its adapter exists or the main form shows that
        ' table's index. In either case the shared table is used as it is, and the flag stays True
        ' so the table is not cleared afterwards.
        If IsNothing(g_daCompSong) And MainForm.lblLoadedDB.Text <> "Various Artists CD Collection Track Index" Then
            g_daCompSong = New OleDb.OleDbDataAdapter("Select * From VACompSong", m_cnADONetConnection)
            g_cbCompSong = New OleDb.OleDbCommandBuilder(g_daCompSong)
            g_daCompSong.Fill(g_dtCompSong)
            boolCompSongOpen = False
        End If

        If IsNothing(g_daCDCol) And MainForm.lblLoadedDB.Text <> "CD Collection Index" Then
            g_daCDCol = New OleDb.OleDbDataAdapter("Select * From CDCol ORDER BY Artist", m_cnADONetConnection)
            g_cbCDCol = New OleDb.OleDbCommandBuilder(g_daCDCol)
            g_daCDCol.Fill(g_dtCDCol)
            boolCDColOpen = False
        End If

        ' An empty table on either side means there is nothing to compare, so the status line says
        ' so and the loop is skipped.
        If g_dtCompSong.Rows.Count = 0 Or g_dtCDCol.Rows.Count = 0 Then
            tsslStatusCompSong.Text = "The databases contain no records."
        Else
            With Me
                .tsslStatusCompSong.Text = ""
                .tsslWaitCompSong.Text = "Searching VA compilation database..."
                .tsslWaitCompSong.Image = My.Resources.status_wait_16
                ' The form is refreshed so that the wait text and icon are painted before the
                ' search runs on the UI thread.
                .Refresh()
            End With

            intCDRows = g_dtCDCol.Rows.Count - 1
            intCSRows = g_dtCompSong.Rows.Count - 1

            For i As Integer = 0 To intCDRows
                blnMatch = False

                ' Only rows whose Artist is exactly "Various Artists" are checked, and each is
                ' compared with every track row until the first album match. For example, with 3
                ' such albums of which 2 have tracks, one grid row is added.
                If g_dtCDCol.Rows(i).Item("Artist") = "Various Artists" Then

                    strCompAlbum = g_dtCDCol.Rows(i).Item("Album").ToString

                    For j As Integer = 0 To intCSRows
                        If g_dtCompSong.Rows(j).Item("Album") = strCompAlbum Then
                            blnMatch = True
                            Exit For
                        End If
                    Next j

                    ' The grid was cleared at the start, so intIndex always equals the index of
                    ' the row that was just added.
                    If Not blnMatch Then
                        With dgvOptCompSong
                            .Rows.Add(1)
                            .Rows(intIndex).Cells(0).Value = strCompAlbum
                            intIndex += 1
                        End With
                    End If
                End If
            Next i

            With Me
                .tsslWaitCompSong.Text = ""
                .tsslWaitCompSong.Image = Nothing
                .Refresh()
            End With

            ' Column header and name are set only when there are results, so an empty search
            ' leaves the grid header as it was.
            If dgvOptCompSong.RowCount = 0 Then
                tsslStatusCompSong.Text = "All VA compilation albums have entries in the track database."
            ElseIf dgvOptCompSong.RowCount > 0 Then
                tsslStatusCompSong.Text = dgvOptCompSong.RowCount & " compilation album(s) found."

                With dgvOptCompSong
                    .ColumnHeadersVisible = True
                    .Columns(0).Name = "Compilations"
                End With
            End If
        End If

        ' Only tables loaded by this method are released, also when one was empty, so a table the
        ' main form already has open stays filled.
        If Not boolCompSongOpen Then
            g_daCompSong = Nothing
            g_cbCompSong = Nothing
            g_dtCompSong.Clear()
        End If

        If Not boolCDColOpen Then
            g_daCDCol = Nothing
            g_cbCDCol = Nothing
            g_dtCDCol.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Hands the unmatched-album grid to SaveTextFile_Tools with a fixed heading and file name, and
    ''' does nothing when the grid has no rows.
    ''' </summary>
    Private Sub btnOptCompSongCopyFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptCompSongCopyFile.Click
        Dim strFileName As String = "va_comp_not_on_db"
        Dim strReportHeading As String = "VA Compilations Not On DB"

        If dgvOptCompSong.Rows.Count = 0 Then
            Exit Sub
        Else
            SaveTextFile_Tools(dgvOptCompSong, strReportHeading, strFileName)
        End If
    End Sub

    ''' <summary>
    ''' Chooses the backup routine from the combo text. Text that matches none of the three cases
    ''' does nothing.
    ''' </summary>
    Private Sub btnOptBackupManual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptBackupManual.Click
        Dim strDB As String = cbOptBackupDB.Text

        Select Case strDB
            Case "All databases"
                Call DB_Backup()
            Case "Main database only"
                Call DB_Backup_Main()
            Case "Custom database only"
                Call DB_Backup_Custom()
        End Select
    End Sub

    ''' <summary>
    ''' A changed backup interval or timestamp choice only enables Apply here; the new value takes
    ''' effect when Apply is used.
    ''' </summary>
    Private Sub cbOptBackupInterval_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbOptBackupInterval.SelectedIndexChanged
        btnOptionsApply.Enabled = True
    End Sub

    Private Sub checkOptBackupTimeStamp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkOptBackupTimeStamp.CheckedChanged
        btnOptionsApply.Enabled = True
    End Sub

#Region "Application Tab Controls"

    ''' <summary>
    ''' Opens the picker panel to edit header text alignment, or closes the panel if it is already
    ''' open in either mode. The saved setting decides which of the nine labels is highlighted.
    ''' </summary>
    Private Sub btnOptAppHeadTxtAlign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptAppHeadTxtAlign.Click
        If pnlOptAppHeadTextAlign.Visible = False Then
            blnOptAppAlignColHead = True

            Call OptAppAlign_Reset()

            ' A saved value that matches none of the nine names leaves every label white after the
            ' reset.
            Select Case My.Settings.AlignHeadText
                Case "TopLeft"
                    lblOptAppAlignTL.BackColor = colAlignColor
                Case "TopCenter"
                    lblOptAppAlignTC.BackColor = colAlignColor
                Case "TopRight"
                    lblOptAppAlignTR.BackColor = colAlignColor
                Case "MiddleLeft"
                    lblOptAppAlignML.BackColor = colAlignColor
                Case "MiddleCenter"
                    lblOptAppAlignMC.BackColor = colAlignColor
                Case "MiddleRight"
                    lblOptAppAlignMR.BackColor = colAlignColor
                Case "BottomLeft"
                    lblOptAppAlignBL.BackColor = colAlignColor
                Case "BottomCenter"
                    lblOptAppAlignBC.BackColor = colAlignColor
                Case "BottomRight"
                    lblOptAppAlignBR.BackColor = colAlignColor
            End Select

            With pnlOptAppHeadTextAlign
                ' The panel is placed at a different vertical position for each mode: y = 141 for
                ' the header and y = 172 for row content.
                .Location = New Point(265, 141)
                .Visible = True
            End With
        Else
            pnlOptAppHeadTextAlign.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the same panel for row content alignment, where only the middle row of three choices
    ''' applies. This button also checks the panel's visibility, so clicking it while the header
    ''' picker is open just closes the panel.
    ''' </summary>
    Private Sub btnOptAppRowContAlign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptAppRowContAlign.Click
        If pnlOptAppHeadTextAlign.Visible = False Then
            blnOptAppAlignRowCont = True

            Call OptAppAlign_Reset()

            Select Case My.Settings.AlignRowCont
                Case "MiddleLeft"
                    lblOptAppAlignML.BackColor = colAlignColor
                Case "MiddleCenter"
                    lblOptAppAlignMC.BackColor = colAlignColor
                Case "MiddleRight"
                    lblOptAppAlignMR.BackColor = colAlignColor
            End Select

            ' The top and bottom labels are disabled and greyed after the reset, so only
            ' MiddleLeft, MiddleCenter and MiddleRight can be clicked in this mode.
            With Me
                .lblOptAppAlignTL.Enabled = False
                .lblOptAppAlignTC.Enabled = False
                .lblOptAppAlignTR.Enabled = False
                .lblOptAppAlignBL.Enabled = False
                .lblOptAppAlignBC.Enabled = False
                .lblOptAppAlignBR.Enabled = False

                .lblOptAppAlignTL.BackColor = Color.Silver
                .lblOptAppAlignTC.BackColor = Color.Silver
                .lblOptAppAlignTR.BackColor = Color.Silver
                .lblOptAppAlignBL.BackColor = Color.Silver
                .lblOptAppAlignBC.BackColor = Color.Silver
                .lblOptAppAlignBR.BackColor = Color.Silver
            End With

            With pnlOptAppHeadTextAlign
                .Location = New Point(265, 172)
                .Visible = True
            End With
        Else
            pnlOptAppHeadTextAlign.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Unchecking restores the default header height of 23 and locks the combo, and checking
    ''' unlocks it. Either change enables Apply.
    ''' </summary>
    Private Sub checkOptAppHeadHeight_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkOptAppHeadHeight.CheckedChanged
        btnOptionsApply.Enabled = True

        If checkOptAppHeadHeight.Checked Then
            cbOptAppHeadHeight.Enabled = True
        Else
            cbOptAppHeadHeight.Enabled = False
            cbOptAppHeadHeight.Text = 23
        End If
    End Sub

    ''' <summary>
    ''' Resizes the header sample and shifts both row samples by the difference from 23. The combo
    ''' text must parse as an integer. For example, 30 gives an increment of 7, which moves the rows
    ''' from 349 and 370 to 356 and 377, keeping their 21-pixel gap under the taller header.
    ''' </summary>
    Private Sub cbOptAppHeadHeight_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbOptAppHeadHeight.SelectedIndexChanged
        Dim intDefHeight As Integer = 23
        Dim intNewHeight As Integer = CInt(cbOptAppHeadHeight.Text)
        Dim intIncrement As Integer = intNewHeight - intDefHeight

        btnOptionsApply.Enabled = True

        ' Every style edit on this tab sets both flags the same way, marking the style as changed
        ' and no longer default.
        blnStyleChanged = True
        blnStyleDefault = False

        With Me
            .lblOptAppHeadSample.Height = intNewHeight

            .lblOptAppRowSampleA.Top = 349 + intIncrement
            .lblOptAppRowSampleB.Top = 370 + intIncrement

            .Refresh()
        End With
    End Sub

    ''' <summary>
    ''' The top and bottom handlers always apply to the header sample, because their labels are
    ''' disabled in row-content mode. Each one resets the grid, highlights its own label, and hides
    ''' the panel, and hiding the panel clears the mode flags.
    ''' </summary>
    Private Sub lblOptAppAlignTL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOptAppAlignTL.Click
        btnOptionsApply.Enabled = True
        blnStyleChanged = True
        blnStyleDefault = False

        Call OptAppAlign_Reset()

        With Me
            .lblOptAppHeadSample.TextAlign = ContentAlignment.TopLeft
            .lblOptAppAlignTL.BackColor = colAlignColor
            .pnlOptAppHeadTextAlign.Visible = False

            .Refresh()
        End With
    End Sub

    Private Sub lblOptAppAlignTC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOptAppAlignTC.Click
        btnOptionsApply.Enabled = True
        blnStyleChanged = True
        blnStyleDefault = False

        Call OptAppAlign_Reset()

        With Me
            .lblOptAppHeadSample.TextAlign = ContentAlignment.TopCenter
            .lblOptAppAlignTC.BackColor = colAlignColor
            .pnlOptAppHeadTextAlign.Visible = False

            .Refresh()
        End With
    End Sub

    Private Sub lblOptAppAlignTR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOptAppAlignTR.Click
        btnOptionsApply.Enabled = True
        blnStyleChanged = True
        blnStyleDefault = False

        Call OptAppAlign_Reset()

        With Me
            .lblOptAppHeadSample.TextAlign = ContentAlignment.TopRight
            .lblOptAppAlignTR.BackColor = colAlignColor
            .pnlOptAppHeadTextAlign.Visible = False

            .Refresh()
        End With
    End Sub

    ''' <summary>
    ''' The middle handlers read the mode flags to decide which sample to change. They must run
    ''' before the panel is hidden, because the VisibleChanged handler clears the flags.
    ''' </summary>
    Private Sub lblOptAppAlignML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOptAppAlignML.Click
        btnOptionsApply.Enabled = True
        blnStyleChanged = True
        blnStyleDefault = False

        Call OptAppAlign_Reset()

        With Me
            If blnOptAppAlignColHead Then
                .lblOptAppHeadSample.TextAlign = ContentAlignment.MiddleLeft
            ElseIf blnOptAppAlignRowCont Then
                .lblOptAppRowSampleA.TextAlign = ContentAlignment.MiddleLeft
                .lblOptAppRowSampleB.TextAlign = ContentAlignment.MiddleLeft
            End If

            .lblOptAppAlignML.BackColor = colAlignColor
            .pnlOptAppHeadTextAlign.Visible = False

            .Refresh()
        End With
    End Sub

    Private Sub lblOptAppAlignMC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOptAppAlignMC.Click
        btnOptionsApply.Enabled = True
        blnStyleChanged = True
        blnStyleDefault = False

        Call OptAppAlign_Reset()

        With Me
            If blnOptAppAlignColHead Then
                .lblOptAppHeadSample.TextAlign = ContentAlignment.MiddleCenter
            ElseIf blnOptAppAlignRowCont Then
                .lblOptAppRowSampleA.TextAlign = ContentAlignment.MiddleCenter
                .lblOptAppRowSampleB.TextAlign = ContentAlignment.MiddleCenter
            End If

            .lblOptAppAlignMC.BackColor = colAlignColor
            .pnlOptAppHeadTextAlign.Visible = False

            .Refresh()
        End With
    End Sub

    Private Sub lblOptAppAlignMR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOptAppAlignMR.Click
        btnOptionsApply.Enabled = True
        blnStyleChanged = True
        blnStyleDefault = False

        Call OptAppAlign_Reset()

        With Me
            If blnOptAppAlignColHead Then
                .lblOptAppHeadSample.TextAlign = ContentAlignment.MiddleRight
            ElseIf blnOptAppAlignRowCont Then
                .lblOptAppRowSampleA.TextAlign = ContentAlignment.MiddleRight
                .lblOptAppRowSampleB.TextAlign = ContentAlignment.MiddleRight
            End If

            .lblOptAppAlignMR.BackColor = colAlignColor
            .pnlOptAppHeadTextAlign.Visible = False

            .Refresh()
        End With
    End Sub

    Private Sub lblOptAppAlignBL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOptAppAlignBL.Click
        btnOptionsApply.Enabled = True
        blnStyleChanged = True
        blnStyleDefault = False

        Call OptAppAlign_Reset()

        With Me
            .lblOptAppHeadSample.TextAlign = ContentAlignment.BottomLeft
            .lblOptAppAlignBL.BackColor = colAlignColor
            .pnlOptAppHeadTextAlign.Visible = False

            .Refresh()
        End With
    End Sub

    Private Sub lblOptAppAlignBC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOptAppAlignBC.Click
        btnOptionsApply.Enabled = True
        blnStyleChanged = True
        blnStyleDefault = False

        Call OptAppAlign_Reset()

        With Me
            .lblOptAppHeadSample.TextAlign = ContentAlignment.BottomCenter
            .lblOptAppAlignBC.BackColor = colAlignColor
            .pnlOptAppHeadTextAlign.Visible = False

            .Refresh()
        End With
    End Sub

    Private Sub lblOptAppAlignBR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOptAppAlignBR.Click
        btnOptionsApply.Enabled = True
        blnStyleChanged = True
        blnStyleDefault = False

        Call OptAppAlign_Reset()

        With Me
            .lblOptAppHeadSample.TextAlign = ContentAlignment.BottomRight
            .lblOptAppAlignBR.BackColor = colAlignColor
            .pnlOptAppHeadTextAlign.Visible = False

            .Refresh()
        End With
    End Sub

    ''' <summary>
    ''' Makes all nine labels white and re-enables the six top and bottom ones, undoing row-content
    ''' mode. Callers then highlight the current choice.
    ''' </summary>
    Private Sub OptAppAlign_Reset()
        With Me
            .lblOptAppAlignTL.BackColor = Color.White
            .lblOptAppAlignTC.BackColor = Color.White
            .lblOptAppAlignTR.BackColor = Color.White
            .lblOptAppAlignML.BackColor = Color.White
            .lblOptAppAlignMC.BackColor = Color.White
            .lblOptAppAlignMR.BackColor = Color.White
            .lblOptAppAlignBL.BackColor = Color.White
            .lblOptAppAlignBC.BackColor = Color.White
            .lblOptAppAlignBR.BackColor = Color.White

            .lblOptAppAlignTL.Enabled = True
            .lblOptAppAlignTC.Enabled = True
            .lblOptAppAlignTR.Enabled = True
            .lblOptAppAlignBL.Enabled = True
            .lblOptAppAlignBC.Enabled = True
            .lblOptAppAlignBR.Enabled = True
        End With
    End Sub

#End Region

    ''' <summary>
    ''' Clicking the tab's background closes an open alignment picker.
    ''' </summary>
    Private Sub pnlOptionsApp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlOptionsApp.Click
        If pnlOptAppHeadTextAlign.Visible Then
            pnlOptAppHeadTextAlign.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Clearing both flags on hide means the next time the panel opens it starts in whichever mode
    ''' the opening button sets, with no leftover mode from before.
    ''' </summary>
    Private Sub pnlOptAppHeadTextAlign_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlOptAppHeadTextAlign.VisibleChanged
        If Not pnlOptAppHeadTextAlign.Visible Then
            blnOptAppAlignColHead = False
            blnOptAppAlignRowCont = False
        End If
    End Sub
End Class
