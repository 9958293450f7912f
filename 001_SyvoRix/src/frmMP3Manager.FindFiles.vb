' Runs the media manager form's file search and the grid views around it. On load it prepares the
' audio or video index and the folder tree. Find_Files checks the inputs, builds wildcard patterns
' from the chosen format, disables the toolbar, clears dgvMP3 and starts BackgroundWorkerFindFiles
' with a FindFiles object. DoWork passes that object's values to GetFilesByExtensions,
' ProgressChanged updates frmProgress by stage code, and RunWorkerCompleted reports an error, a
' cancel or an empty result, or loads the paths through AddResultsToDGV. The fields
' intMediaFilesFound, intAccDeniedErr, strProcCancel and strArrFilesFound are shared with code
' outside these methods.
Partial Public Class frmMP3Manager
    Inherits System.Windows.Forms.Form

#Region " Initial Load / Form Color "
    ''' <summary>
    ''' Loads the lists and the rejects that the form reads (FormClosed clears them again), shows
    ''' the compressed index loaded in the main form, video or else audio, puts back the last
    ''' searched folder and roots the folder tree as the switch does.
    ''' </summary>
    Private Sub frmMP3Manager_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' blnFormOpening is True only between here and the last line of this handler, so code that
        ' reads it can tell load-time changes from later ones.
        blnFormOpening = True
        FillListDataTables()
        ConnectRejects()

        If MainForm.lblLoadedDB.Text = "Compressed Format Video Index" Then
            MP3Man_Prepare_Video()
            tslDLMedium.Text = "Video"
        Else
            ' The imports save to the loaded index, so the audio index is opened when neither is.
            If MainForm.lblLoadedDB.Text <> "Compressed Format Audio Index" Then DB_MP3_Open()
            MP3Man_Prepare_MP3()
            tslDLMedium.Text = "Audio"
        End If

        cbMP3Path.Text = My.Settings.LastOpenFolder

        ' Select Case True takes the first case whose expression is True. If MyMusicSet is True
        ' but the medium is Video and MyVideoSet is False, neither of the first two cases matches
        ' and the tree is rooted at the Desktop.
        Select Case True
            Case My.Settings.MyMusicSet = True And tslDLMedium.Text = "Audio"
                mRootPath = Environment.GetFolderPath(Environment.SpecialFolder.MyMusic)
                ' Each root path is set together with its image index, and both are set before
                ' Initialize_TreeView is called below.
                intRootImageIndex = 2
            Case My.Settings.MyVideoSet = True And tslDLMedium.Text = "Video"
                mRootPath = Environment.GetFolderPath(Environment.SpecialFolder.MyVideos)
                intRootImageIndex = 3
            Case Else
                mRootPath = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
                intRootImageIndex = 0
        End Select
        ' Building the tree needs mRootPath and intRootImageIndex, so this call must stay after
        ' the Select Case.
        Initialize_TreeView()
        blnFormOpening = False
    End Sub
#End Region

#Region " Rejects "
    ''' <summary>
    ''' Shows the rejects table in dgvMP3 and sets the toolbar for viewing rejects. An empty table
    ''' gives a message and leaves the grid and buttons as they were.
    ''' </summary>
    Public Sub DB_MP3_Rejects_Open()
        Try
            If g_dtRejects.Rows.Count = 0 Then
                MessageBox.Show("The database contain no records.",
                                "Rejects Database",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Information)
                Exit Sub
            End If

            With dgvMP3
                ' DataSource is set to Nothing before Rows.Clear because a DataGridView raises an
                ' exception if its rows are cleared while it is data-bound.
                .DataSource = Nothing
                .Rows.Clear()
                .Columns.Clear()

                .DataSource = g_dtRejects
                ' The columns are found by name, so g_dtRejects must have ID, File_Name and
                ' Import_From columns. A missing one raises an exception, which the Catch below
                ' shows.
                .Columns("ID").Visible = False
                .Columns("File_Name").DisplayIndex = 0
                .Columns("Import_From").Visible = False

                ' Set the File column to Fill.
                .Columns("File_Name").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            End With

            With Me
                If g_dtRejects.Rows.Count > 0 Then
                    .lblStatusMP3BarFileCount.Text = CStr(g_dtRejects.Rows.Count) & " files in the rejects database."
                    .tsbDMSelectAll.Enabled = True
                    .MP3SelectAllTSMI.Enabled = True
                    .tsbDMExport.Enabled = True
                    .MP3ExportTSMI.Enabled = True
                    ' Rejected entries can be selected and exported, but Import, Tags, Play and
                    ' Add To List are turned off for them.
                    .tsbDMImport.Enabled = False
                    .MP3ImportTSMI.Enabled = False
                    .tsbDMTags.Enabled = False
                    .MP3TagsTSMI.Enabled = False
                    .tsbDMPlay.Enabled = False
                    .MP3PlayTSMI.Enabled = False
                    .MP3AddToListTSMI.Enabled = False
                    .lblStatusMP3BarDataType.Text = "[Reject files]"
                Else
                    .lblStatusMP3BarFileCount.Text = ""
                    .lblStatusMP3BarDataType.Text = ""
                End If
            End With
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message,
                            "View Rejects Error",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region " Database Functions "
    ''' <summary>
    ''' The three erase handlers each call one routine for the audio, video or rejects data.
    ''' </summary>
    Private Sub EraseMP3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MP3EraseAudioTSMI.Click
        Erase_Audio()
    End Sub
    Private Sub EraseVideoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MP3EraseVideoTSMI.Click
        Erase_Video()
    End Sub

    Private Sub EraseRejectsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MP3EraseRejectsTSMI.Click
        Erase_Rejects()
    End Sub

    ''' <summary>
    ''' Opens the audio index and prepares the form for it in the same order as the Load handler's
    ''' audio branch. The medium label is set last, and Refresh repaints the form at once.
    ''' </summary>
    Private Sub DBMP3OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MP3AudioDBOpenTSMI.Click
        DB_MP3_Open()
        MP3Man_Prepare_MP3()
        tslDLMedium.Text = "Audio"
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' The video counterpart of the audio open handler: open the index, prepare the form, then
    ''' label the medium.
    ''' </summary>
    Private Sub DBVideoOpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MP3VideoDBOpenTSMI.Click
        DB_Video_Open()
        MP3Man_Prepare_Video()
        tslDLMedium.Text = "Video"
        Me.Refresh()
    End Sub
#End Region

#Region " Enable / Disable Buttons "
    ''' <summary>
    ''' Turns on the same toolbar buttons and menu items that Find_Files turns off before a search,
    ''' Search included, and each button with its menu twin.
    ''' </summary>
    Public Sub Enable_MP3Man_Buttons()
        With Me
            .tsbDMSearch.Enabled = True
            .tsbDMSelectAll.Enabled = True
            .MP3SelectAllTSMI.Enabled = True
            .tsbDMImport.Enabled = True
            .MP3ImportTSMI.Enabled = True
            .tsbDMExport.Enabled = True
            .MP3ExportTSMI.Enabled = True
            .tsbDMPlay.Enabled = True
            .MP3PlayTSMI.Enabled = True
            .MP3AddToListTSMI.Enabled = True
            .tsbDMTags.Enabled = True
            .MP3TagsTSMI.Enabled = True
        End With
    End Sub
#End Region

#Region " Search Files "
    Private Sub tsbDMSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDMSearch.Click
        ' Only the toolbar button resets its ForeColor to colMP3ManLeave. The menu path below goes
        ' straight to the search.
        tsbDMSearch.ForeColor = colMP3ManLeave
        Find_Files()
    End Sub

    Private Sub SearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MP3SearchTSMI.Click
        Find_Files()
    End Sub

    ''' <summary>
    ''' Checks the folder and format inputs, then builds an array of wildcard patterns in strFound.
    ''' It resets the grid and toolbar and starts the background search. The results arrive later
    ''' through the worker's events, so the toolbar stays disabled until RunWorkerCompleted or
    ''' AddResultsToDGV enables it again.
    ''' </summary>
    Private Sub Find_Files()
        Dim i, i2 As Integer
        i = 0
        Dim strFound As String()
        ' strFound starts with one element so the single-format and custom-extension branches can
        ' write strFound(0) without resizing.
        ReDim strFound(0)
        Dim strSearchFolders As String = ""
        Dim intSearchType As Integer = 0
        Dim strFoundFiles As String = ""

        Try

            '   Check parameters.
            '   Source Folder should not be empty.
            If cbMP3Path.Text = "" Then
                MessageBox.Show("Type or select a folder path which contain the files to be imported.",
                                "Missing Folder Path",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.None)
                Exit Sub
            End If

            '   Do not allow search is user does not specific a valid folder path.
            strSearchFolders = cbMP3Path.Text
            ' The search runs only on an existing directory. A path that does not exist shows a
            ' warning and leaves the grid and toolbar unchanged.
            If My.Computer.FileSystem.DirectoryExists(strSearchFolders) = False Then
                MessageBox.Show("The directory is not valid.",
                                "Find Files",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Warning)
                Exit Sub
            End If

            '   Declare strProcCancel as empty string for background worker.
            strProcCancel = ""
            lblStatusMP3BarSelect.Text = ""


            ' Prepare array for the file type(s).
            If checkMP3FileExt.Checked = False Then
                If cbMP3FormatAud.SelectedIndex > -1 Then
                    If cbMP3FormatAud.Text = "<All Audio>" Then
                        ' Item 0 of the combo is the "<All ...>" entry, so the loop starts at item
                        ' 1 and writes its pattern to index i2 - 1.
                        ReDim strFound(cbMP3FormatAud.Items.Count - 1)

                        For i2 = 1 To cbMP3FormatAud.Items.Count - 1
                            i = InStr(CStr(cbMP3FormatAud.Items(i2)), "(", CompareMethod.Text)
                            ' Left(text, i - 2) keeps the text before the character that precedes
                            ' "(". For example, "mp3 (MPEG)" has "(" at position 5, so Left takes
                            ' 3 characters and the pattern becomes "*.mp3".
                            strFound(i2 - 1) = "*." & Microsoft.VisualBasic.Left(CStr(cbMP3FormatAud.Items(i2)), i - 2)
                        Next
                    Else
                        i = InStr(cbMP3FormatAud.Text, "(", CompareMethod.Text)
                        strFound(0) = "*." & Microsoft.VisualBasic.Left(cbMP3FormatAud.Text, i - 2)
                    End If
                ElseIf cbMP3FormatVid.SelectedIndex > -1 Then
                    If cbMP3FormatVid.Text = "<All Video>" Then
                        ReDim strFound(cbMP3FormatVid.Items.Count - 1)

                        For i2 = 1 To cbMP3FormatVid.Items.Count - 1
                            i = InStr(CStr(cbMP3FormatVid.Items(i2)), "(", CompareMethod.Text)
                            strFound(i2 - 1) = "*." & Microsoft.VisualBasic.Left(CStr(cbMP3FormatVid.Items(i2)), i - 2)
                        Next
                    Else
                        i = InStr(cbMP3FormatVid.Text, "(", CompareMethod.Text)
                        strFound(0) = "*." & Microsoft.VisualBasic.Left(cbMP3FormatVid.Text, i - 2)
                    End If
                End If
            ElseIf checkMP3FileExt.Checked = True Then
                ' An empty custom extension ends the method silently, before the toolbar is
                ' disabled or the grid is touched.
                If txtMP3FileExt.Text = "" Then
                    Exit Sub
                Else
                    ' A leading dot is accepted or added. Both ".flac" and "flac" become "*.flac".
                    If Microsoft.VisualBasic.Left(txtMP3FileExt.Text, 1) = "." Then
                        strFound(0) = "*" & txtMP3FileExt.Text
                    Else
                        strFound(0) = "*." & txtMP3FileExt.Text
                    End If
                End If
            End If

            '   Set initial look of form.
            With Me
                .tsbDMSearch.Enabled = False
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
            End With
            ' The grid is unbound and cleared only when it has rows. Prepare_DGV_MP3_Filenames is
            ' called either way.
            If dgvMP3.Rows.Count > 0 Then
                With Me
                    .dgvMP3.DataSource = Nothing
                    .dgvMP3.Rows.Clear()
                    .dgvMP3.Columns.Clear()
                    .lblStatusMP3BarFileCount.Text = ""
                    .lblStatusMP3BarDataType.Text = ""
                    .lblStatusMP3BarSelect.Text = ""
                End With
            End If
            Prepare_DGV_MP3_Filenames()

            '   Check Sub-Folder status.
            If checkMP3SubFolder.CheckState = CheckState.Checked Then
                ' The type code is 3 when subfolders are included and 2 otherwise. It travels as a
                ' string in FindFiles.Type, and DoWork turns it back with CInt.
                intSearchType = 3
            Else
                intSearchType = 2
            End If

            '   Start Search.
            Dim fileSelect As New FindFiles
            With fileSelect
                .Path = strSearchFolders
                .Type = CStr(intSearchType)
                .Format = strFound
                ' strFoundFiles is still the empty string here; it is passed through as the
                ' FoundFile parameter.
                .FoundFile = strFoundFiles
            End With

            '   Show progress messages.
            With frmProgress
                .Text = "File Search"
                .ProgressBar1.Style = ProgressBarStyle.Marquee
                .lblProgressMain.Text = "Searching..."
                .Show()
            End With

            '   Start background worker.
            BackgroundWorkerFindFiles.RunWorkerAsync(fileSelect)

            ' Arrays are reference types, so clearing the local variable leaves the reference
            ' already handed to fileSelect.Format unchanged.
            strFound = Nothing

            ' Save search folder to drop-down menu.
            If cbMP3Path.Text.Length > 0 Then
                ' The searched path is added to the drop-down only when no existing item matches
                ' it exactly, so repeated searches do not make duplicates.
                Dim pathSearch As String = cbMP3Path.Text
                Dim pathDD As Boolean = False
                For i = 0 To cbMP3Path.Items.Count - 1
                    If pathSearch = (cbMP3Path.Items(i)).ToString Then
                        pathDD = True
                        Exit For
                    End If
                Next i

                If Not pathDD Then
                    cbMP3Path.Items.Add(pathSearch)
                End If
            End If


        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message,
                            "Compressed Media Manager File Search Error",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Runs on the worker thread. It unpacks the FindFiles object and returns the result of
    ''' GetFilesByExtensions as e.Result. The worker and e are passed on so that method can report
    ''' progress and see cancellation.
    ''' </summary>
    Private Sub BackgroundWorkerFindFiles_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerFindFiles.DoWork
        Dim formats1 As String()
        Dim bgAudio1 As String
        Dim bgFoundFiles1 As String
        Dim bgPath1 As String
        Dim bgWorker1 As System.ComponentModel.BackgroundWorker =
            (CType(sender, System.ComponentModel.BackgroundWorker))

        Try


            '   Get parameters.
            Dim fileSelect As FindFiles = CType(e.Argument, FindFiles)
            With fileSelect
                bgPath1 = .Path
                bgAudio1 = .Type
                formats1 = .Format
                bgFoundFiles1 = .FoundFile
            End With

            '   Search for files found in the destination folder.
            e.Result = GetFilesByExtensions(bgPath1,
                                            CInt(bgAudio1),
                                            formats1,
                                            bgFoundFiles1,
                                            bgWorker1,
                                            e)
            ' Cancel search if directed.
            If bgWorker1.CancellationPending Then
                e.Cancel = True
            End If

        Catch ex As Exception
            ' Rethrowing lets the BackgroundWorker catch the exception and pass it to
            ' RunWorkerCompleted as e.Error, where it is shown.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' ProgressPercentage is used as a stage code from 0 to 4, not as a percentage. Each code
    ''' updates different labels on frmProgress, and stage 4 also adds a row to the grid.
    ''' </summary>
    Private Sub BackgroundWorkerFindFiles_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorkerFindFiles.ProgressChanged
        Dim lenMain As Integer
        Dim lenFile As Integer
        Dim j As Integer

        Try
            With frmProgress
                If e.ProgressPercentage = 0 Then
                    lenMain = Len(e.UserState)
                    ' Long folder paths are cut to their last 33 characters so the label shows the
                    ' deepest part. A 50-character path loses its first 17 characters.
                    If lenMain > 33 Then
                        .lblProgressMain.Text = "Searching..." & Microsoft.VisualBasic.Right((CStr(e.UserState)), 33)
                    Else
                        .lblProgressMain.Text = CStr("Searching " & e.UserState)
                    End If
                    .lblProgressFile.Text = ""

                ElseIf e.ProgressPercentage = 1 Then
                    lenMain = Len(e.UserState)
                    ' Stage 1 uses a 45-character tail and no prefix, so a longer part of the path
                    ' fits than at stage 0.
                    If lenMain > 45 Then
                        .lblProgressMain.Text = Microsoft.VisualBasic.Right((CStr(e.UserState)), 45)
                    Else
                        .lblProgressMain.Text = CStr(e.UserState)
                    End If
                    .lblProgressFile.Text = "Converting to file info..."

                ElseIf e.ProgressPercentage = 2 Then
                    .lblProgressFile.Text = "Converting to string..."

                ElseIf e.ProgressPercentage = 3 Then
                    With frmProgress
                        If .Visible = True Then
                            .lblProgressFile.Text = "Loading file names..."
                            .ProgressBar1.Style = ProgressBarStyle.Continuous
                            .ProgressBar1.Minimum = 0
                            ' The maximum comes from intMediaFilesFound, which is set outside this
                            ' handler. Stage 4 later writes values into this range.
                            .ProgressBar1.Maximum = intMediaFilesFound
                        End If
                    End With

                ElseIf e.ProgressPercentage = 4 Then
                    ' lenFile is the row count before the add plus one. Its value minus one is the
                    ' index the added row is written to, and the same value drives the progress
                    ' bar.
                    lenFile = Me.dgvMP3.Rows.Count + 1
                    With dgvMP3
                        .Rows.Add(1)
                        .Rows.Item(lenFile - 1).Cells(0).Value = e.UserState
                    End With
                    With frmProgress
                        If .Visible = True Then
                            ' ProgressBar.Value must stay between Minimum and Maximum. A value
                            ' above intMediaFilesFound raises an exception, which the Catch below
                            ' shows.
                            .ProgressBar1.Value = lenFile
                            .lblProgressFile.Text = "Loading file names...(" & CStr(lenFile) & ")"
                        End If
                    End With
                    lenFile = 0
                End If
                .Refresh()
            End With

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message,
                            "Compressed Media Manager File Search Progress Error",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Runs on the UI thread when DoWork ends. Error is checked first, then Cancelled, and only
    ''' then Result, because reading e.Result after an error or a cancel raises an exception.
    ''' </summary>
    Private Sub BackgroundWorkerFindFiles_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerFindFiles.RunWorkerCompleted
        Try
            '   Check for error.
            If Not (e.Error Is Nothing) Then
                frmProgress.Close()
                MessageBox.Show(e.Error.Message,
                                "Download Search Error",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Warning)
                ' Only the Search button is enabled again on error or cancel. The other toolbar
                ' items stay disabled from Find_Files.
                tsbDMSearch.Enabled = True
                Exit Sub
            End If

            '   Check for cancel.
            If e.Cancelled Then
                ' The progress window is closed on the error, cancel and no-result paths; the success
                ' path closes it in AddResultsToDGV.
                frmProgress.Close()
                MessageBox.Show("The process was cancelled.",
                                "Search Cancelled",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Information)
                tsbDMSearch.Enabled = True
            ElseIf e.Result Is Nothing Then
                ' No results found
                frmProgress.Close()
                ' Get file type from the controls.
                Dim formatFound As String = ""
                ' The format named in the message comes from the first enabled control, in this
                ' order: audio combo, video combo, then the checked custom extension box. If none
                ' applies, the quoted type is empty.
                If cbMP3FormatAud.Enabled = True Then
                    formatFound = cbMP3FormatAud.Text
                ElseIf cbMP3FormatVid.Enabled = True Then
                    formatFound = cbMP3FormatVid.Text
                ElseIf checkMP3FileExt.CheckState = CheckState.Checked Then
                    formatFound = txtMP3FileExt.Text
                End If
                '   Display a type-specific extension.
                If formatFound = "<All Audio>" Then
                    MessageBox.Show("No audio files were found.",
                                    "Nothing Found",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Information)
                ElseIf formatFound = "<All Video>" Then
                    MessageBox.Show("No video files were found.",
                                    "Nothing Found",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Information)
                Else
                    MessageBox.Show("No files of type '" & formatFound & "' was found.",
                                    "Nothing Found",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Information)
                End If
                tsbDMSearch.Enabled = True

                ' Check for Access Denied errors.
                If intAccDeniedErr > 0 Then
                    MessageBox.Show(CStr(intAccDeniedErr) & " folder(s) could not be accessed during the file search.",
                                    "Access Denied Error",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Warning)
                    intAccDeniedErr = 0
                End If

                Exit Sub
            Else
                ' Search completed, load the results.
                strArrFilesFound = CType(e.Result, String())
                dgvMP3.ColumnHeadersVisible = True
                AddResultsToDGV(strArrFilesFound)

                '   Set file column width to fit.
                Dim cntCol As Integer = dgvMP3.Columns.Count
                Dim lenCol As Integer = 0
                With dgvMP3
                    ' Each column is first sized to its content and the widths are summed. If
                    ' columns of 200 and 150 sit in a 500-wide grid, the total of 350 is less, so
                    ' the last column is set to fill the spare width.
                    For i As Integer = 0 To .Columns.Count - 1
                        .Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                        lenCol += .Columns(i).Width
                    Next i

                    '   Resize the columns to fill the leftover space.
                    If lenCol < .Width Then
                        .Columns(cntCol - 1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                    End If
                End With

                ' Check for Access Denied errors.
                If intAccDeniedErr > 0 Then
                    MessageBox.Show(CStr(intAccDeniedErr) & " folder(s) could not be accessed during the file search.",
                                    "Access Denied Error",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Warning)
                    intAccDeniedErr = 0
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message,
                            "Compressed Media Manager File Search Complete Error",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Writes each path into column 0 of a new row, sets the status labels, closes frmProgress and
    ''' enables the toolbar. It runs on the UI thread after the worker has finished.
    ''' </summary>
    Private Sub AddResultsToDGV(ByVal strArrFilesFound As String())
        Try
            With frmProgress
                If .Visible = True Then
                    .lblProgressFile.Text = "Loading file names..."
                    .ProgressBar1.Style = ProgressBarStyle.Continuous
                    .ProgressBar1.Minimum = 0
                    .ProgressBar1.Maximum = strArrFilesFound.Length
                    ' Cancel is disabled because the search is over, and this loading loop runs on
                    ' the UI thread.
                    .btnProgressCancel.Enabled = False
                    .Refresh()
                End If
            End With
            If strArrFilesFound.Length > 0 Then
                With dgvMP3
                    ' All rows are added in one call and then filled by index from 0. This relies
                    ' on Find_Files having emptied the grid before the search.
                    .Rows.Add(strArrFilesFound.Length)
                    For i As Integer = 0 To (strArrFilesFound.Length - 1)
                        .Rows.Item(i).Cells(0).Value = strArrFilesFound(i)
                        With frmProgress
                            If .Visible = True Then
                                ' The bar value runs from 0 to Length - 1, within the maximum of
                                ' Length set above. It calls Refresh on every row so the window
                                ' repaints while the loop holds the UI thread.
                                .ProgressBar1.Value = i
                                .lblProgressFile.Text = "Loading file names...(" & CStr(i) & ")"
                                .Refresh()
                            End If
                        End With
                    Next i
                End With
            End If

            ' The count comes from the array, so an empty result array still gives "0 file(s)
            ' found." and enables the toolbar.
            lblStatusMP3BarFileCount.Text = CStr(strArrFilesFound.Length) & " file(s) found."
            lblStatusMP3BarDataType.Text = "[File index]"
            If frmProgress.Visible = True Then
                frmProgress.Close()
            End If

            ' The same set of items that Enable_MP3Man_Buttons turns on, written out in place.
            With Me
                .tsbDMSearch.Enabled = True
                .tsbDMSelectAll.Enabled = True
                .MP3SelectAllTSMI.Enabled = True
                .tsbDMImport.Enabled = True
                .MP3ImportTSMI.Enabled = True
                .tsbDMExport.Enabled = True
                .MP3ExportTSMI.Enabled = True
                .tsbDMPlay.Enabled = True
                .MP3PlayTSMI.Enabled = True
                .MP3AddToListTSMI.Enabled = True
                .tsbDMTags.Enabled = True
                .MP3TagsTSMI.Enabled = True
            End With

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message,
                            "Search Results Load Error",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region " Select All "
    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MP3SelectAllTSMI.Click
        With Me
            If .dgvMP3.Rows.Count > 0 Then
                ' The current cell is moved to the first cell of the first row before SelectAll.
                ' The check above ensures row 0 exists.
                .dgvMP3.CurrentCell = dgvMP3(0, 0)
                .dgvMP3.SelectAll()
                .tsbDMImport.Enabled = True
                .MP3ImportTSMI.Enabled = True
            End If
        End With
    End Sub
#End Region

#Region " Import Files "
    Private Sub tsbDMImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDMImport.Click
        ' As with Search, only the toolbar button resets its colour before the import. Both the
        ' button and the menu item call File_Data_Import.
        tsbDMImport.ForeColor = colMP3ManLeave
        File_Data_Import()
    End Sub

    Private Sub ImportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MP3ImportTSMI.Click
        File_Data_Import()
    End Sub
#End Region


End Class
