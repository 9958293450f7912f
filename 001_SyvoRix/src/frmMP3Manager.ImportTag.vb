' Starts and finishes imports of media information into the program's databases from the MP3
' manager form, and handles a set of its toolbar, menu and option-box events. File_Data_Import
' disables the main buttons, checks the import options and shows an optional notice dialog. For a
' file-name import it packs the options into an ImportFiles record and hands it to
' BackgroundWorkerImportFile; for a tag import it goes through Import_By_Tag and
' BackgroundWorkerImportTag. The tag worker reports progress to frmProgress through
' ProgressChanged, and its RunWorkerCompleted handler closes that form, reports the outcome,
' reopens the current database and turns the buttons back on. State is shared through form-level
' fields such as blnCustDialOK, strMediaImportError and tslDLMedium.
Imports System.ComponentModel
Imports System.IO

Partial Public Class frmMP3Manager
    Inherits Form

    ''' <summary>
    ''' Runs on the UI thread and returns as soon as a worker is started, so the import itself
    ''' finishes later. Each early exit in the file-name and tag branches, and the Catch, calls
    ''' Enable_MP3Man_Buttons to undo the disabling done at the start. A new early exit added here
    ''' must do the same.
    ''' </summary>
    Private Sub File_Data_Import()

        'Imports the file data

        Dim intLeadNumber As Integer
        Dim intAddVidChar As Integer
        Dim lngCount As Integer
        Dim lngMP3Ext As Integer
        Dim lngMP3Ext2 As Integer
        Dim strAddMP3Char As String
        Dim strMessageString As String
        Dim strReplaceThis As String
        Dim strReplaceWith As String
        Dim strRemStr As String
        Dim strRemFirst As String
        Dim strMP3ArtistText As String
        Dim sMP3FileData() As String
        Dim strMP3VidCat As String
        Dim sMP3FormatAudExt() As String
        Dim sMP3FormatVidExt() As String
        Dim strMP3Era As String
        Dim strMP3Genre As String
        Dim strMP3Year As String
        Dim strMP3DB As String
        Dim strMP3AlbumArtist As String
        Dim strMP3AlbumTitle As String
        Dim strMP3BitRate As String

        Try

            ' Initialize cancellation
            strProcCancel = ""

            ' Disable buttons and menu items
            With Me
                ' These are disabled first so no second import or conflicting action can start
                ' while the checks and the worker run. Calling RunWorkerAsync on a busy
                ' BackgroundWorker raises InvalidOperationException.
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

            ' Get the file extensions
            ReDim sMP3FormatAudExt(cbMP3FormatAud.Items.Count - 1)
            ' Both arrays get one slot per combo item, but the loops below fill one fewer. Item 0
            ' is skipped and item n goes to slot n-1, so the last slot stays Nothing.
            ReDim sMP3FormatVidExt(cbMP3FormatVid.Items.Count - 1)

            ' Each extension is the item text up to the space before the first '('. For an item
            ' 'MP3 (audio)', InStr returns 5 and Left keeps 3 characters, giving 'MP3'. An item
            ' without '(' makes InStr return 0, so Left gets a negative length and throws, which
            ' ends in the Catch below.
            For lngCount = 1 To cbMP3FormatAud.Items.Count - 1
                lngMP3Ext = InStr(cbMP3FormatAud.Items(lngCount), "(", CompareMethod.Text)
                sMP3FormatAudExt(lngCount - 1) = Microsoft.VisualBasic.Left(cbMP3FormatAud.Items(lngCount), lngMP3Ext - 2)
            Next

            For lngCount = 1 To cbMP3FormatVid.Items.Count - 1
                lngMP3Ext2 = InStr(cbMP3FormatVid.Items(lngCount), "(", CompareMethod.Text)
                sMP3FormatVidExt(lngCount - 1) = Microsoft.VisualBasic.Left(cbMP3FormatVid.Items(lngCount), lngMP3Ext2 - 2)
            Next

            ' The file-name path checks every option first, since the worker gets only the values
            ' packed into the record built below.
            If optbtnMP3ImportFile.Checked Then

                ' Checks if replace character was not fully set up
                If checkMP3ReplaceChar.CheckState = CheckState.Checked Then
                    ' Both boxes must hold text while the option is checked; this is checked on
                    ' every import, before any file list is built.
                    If txtMP3ReplaceThis.Text = "" Or txtMP3ReplaceWith.Text = "" Then
                        MessageBox.Show("Missing character at Replace Character option." & vbCrLf & vbCrLf & _
                                         "This option can be used to replace all instances of the character specified in the first box, with the character in the second box.", "Missing Text", _
                                         MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Enable_MP3Man_Buttons()
                        Exit Sub
                    End If
                    ' Replacing a character with itself would change nothing, so the option is
                    ' switched off silently instead of raising a message.
                    If txtMP3ReplaceThis.Text = txtMP3ReplaceWith.Text Then
                        checkMP3ReplaceChar.CheckState = CheckState.Unchecked
                    End If
                End If

                ' Checks if remove first characters was not fully set up
                If checkMP3RemFirst.CheckState = CheckState.Checked Then

                    ' The empty case is tested before the numeric one so the user gets the more
                    ' specific message; IsNumeric of an empty string is False.
                    If txtMP3RemFirst.Text = "" Then
                        MessageBox.Show("Missing character at Remove First option." & vbCrLf & vbCrLf & _
                                         "This option can be used to remove all leading numbers from a file name, eg. a song title or artist name.", _
                                         "Missing Text", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Enable_MP3Man_Buttons()
                        Exit Sub
                    End If

                    ' IsNumeric also accepts forms such as '1.5', which are converted to Integer
                    ' later when the count is read into intLeadNumber.
                    If Not IsNumeric(txtMP3RemFirst.Text) Then
                        MessageBox.Show("Numeric expected at Remove First option.", "Missing Number", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Enable_MP3Man_Buttons()
                        Exit Sub
                    End If

                Else

                    ' Clearing the count when the option is off leaves intLeadNumber at 0 below,
                    ' because the conversion there runs only for non-empty text.
                    txtMP3RemFirst.Text = ""

                End If

                ' Checks if an Artist is required for the use artist for all option
                If checkMP3UseArtist.CheckState = CheckState.Checked Then
                    If cbMP3UseArtist.Text = "" Then
                        MessageBox.Show("You have indicated to use a specific artist for the selected files, but no artist is selected. Select or type the artist name you want " & _
                                        "to add to the selected files." & vbCrLf & vbCrLf & "For file names created from song titles of the same artist, where the artist name is missing, this artist name will be used.", _
                                              "Missing Artist", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Enable_MP3Man_Buttons()
                        Exit Sub
                    End If
                End If

                ' If the remove string is selected and no text is entered, the text box is disabled
                If checkMP3RemStr.CheckState = CheckState.Checked Then
                    If txtMP3RemStr.Text = "" Then
                        ' An empty remove string is treated as the option being off rather than as
                        ' an error. Unchecking raises checkMP3RemStr_CheckedChanged, which
                        ' disables the text box, and Refresh repaints before the steps that
                        ' follow.
                        checkMP3RemStr.Checked = False
                        Me.Refresh()
                    End If
                End If

                ' Close the lterate selection
                If checkMP3RemSpecChar.Checked = True And pnlMP3Char.Visible = True Then
                    ' An open selector panel means the character choice was not confirmed. Cancel
                    ' aborts so the user can confirm it; OK drops the option and hides the panel
                    ' so the import runs without it.
                    If MessageBox.Show("You have indicated to remove special characters from the file names, but left the special character selector open. If you would like to use " & _
                                       "this function during import, click Cancel now, then click OK on the special character selector panel, else click OK now to continue importing without using this function.", _
                                                    "Special Characters", MessageBoxButtons.OKCancel, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Cancel Then
                        Enable_MP3Man_Buttons()
                        Exit Sub
                    Else
                        checkMP3RemSpecChar.Checked = False
                        pnlMP3Char.Visible = False
                    End If
                End If

                ' Lookup selections
                strMP3DB = MainForm.lblLoadedDB.Text

                ' Get the file name import preference from the registry
                Dim sValue As String
                ' The stored value 'NoShow' suppresses the notice dialog. Any other value,
                ' including a missing one, shows it.
                sValue = My.Computer.Registry.GetValue(c_strKeyName, "ImportFileName", "")

                ' show info file if requested
                If sValue <> "NoShow" Then
                    ' ShowDialog blocks until the dialog closes. The user's choice is then read
                    ' from the shared flag blnCustDialOK, not from a DialogResult.
                    With frmCustomDialog
                        .Text = "Import File Name"
                        .lblCustomDialog.Text = "To ensure the correct data will be imported, the preferred file name " _
                                                & "format should be 'Artist - Title' for audio files. If this is not the case, " _
                                                & "click Cancel and edit the file names manually by renaming them or by using " _
                                                & "a tag editor that can automatically rename all files according to metatags."

                        .lblCustDialogBottom.Text = "Importing metatags is a better option if it is available."
                        .ShowDialog()

                    End With
                End If

                ' Do the import if user clicked ok
                If blnCustDialOK = True Or sValue = "NoShow" Then

                    ' The flag is reset at once so an OK given to this dialog cannot count for a
                    ' later import.
                    blnCustDialOK = False

                    ' Get the list of files to import
                    Dim strSelectedFiles() As String = LoadFilesArray()

                    ' Data from mp3 selection controls

                    ' check if user is starting the import with the category selector enabled
                    ' if yes then the user has selected the steaming video category

                    With Me
                        ' Values are copied out of the controls here on the UI thread, so the
                        ' worker can take them from the record instead of reading the controls
                        ' from another thread.
                        strMP3Era = .cbMP3Era.Text
                        strMP3Genre = .cbMP3Genre.Text
                        strMP3Year = .cbMP3Year.Text
                        ' ProperCase capitalizes the first letter of each word, so 'the band'
                        ' becomes 'The Band'.
                        strMP3ArtistText = StrConv(.cbMP3UseArtist.Text, VbStrConv.ProperCase)
                        strReplaceThis = .txtMP3ReplaceThis.Text
                        strReplaceWith = .txtMP3ReplaceWith.Text
                        strRemStr = .txtMP3RemStr.Text
                        strMP3AlbumArtist = .txtMP3AlbumArtist.Text
                        strMP3AlbumTitle = .txtMP3AlbumTitle.Text
                        ' Bit rate and unit are joined with a space; for example, '320' and 'kbps'
                        ' give '320 kbps'. With both empty, the result is a single space.
                        strMP3BitRate = .cbMP3BitRate.Text & " " & .cbMP3BitUnit.Text

                        ' The category is the combo text before ' ('. The expression reduces to
                        ' Left(text, pos - 2), so 'Music (12)', with '(' at position 7, gives
                        ' 'Music'. When the combo is disabled or empty, strMP3VidCat is never
                        ' assigned and stays Nothing.
                        If cbMP3VidCat.Enabled = True And Not cbMP3VidCat.Text = "" Then
                            intAddVidChar = InStr(1, .cbMP3VidCat.Text, "(", CompareMethod.Text)
                            strMP3VidCat = Microsoft.VisualBasic.Left(.cbMP3VidCat.Text, Microsoft.VisualBasic.Len(.cbMP3VidCat.Text) - _
                                                (Microsoft.VisualBasic.Len(.cbMP3VidCat.Text) - (intAddVidChar - 2)))
                        End If

                        If Not .txtMP3RemFirst.Text = "" Then
                            ' Assigning the text to an Integer converts it implicitly. The text
                            ' was checked as numeric above while the option is checked, and it is
                            ' cleared when the option is off.
                            intLeadNumber = .txtMP3RemFirst.Text
                        End If
                    End With

                    ' Import procedure control record
                    Dim oFileInfo As New ImportFiles

                    ' Every setting the worker needs goes into this one record, which reaches the
                    ' worker as e.Argument.
                    With oFileInfo
                        .fiFilePath = strSelectedFiles
                        .fiEra = strMP3Era
                        .fiGenre = strMP3Genre
                        .fiYear = strMP3Year
                        .fiUseArtist = strMP3ArtistText
                        .fiReplaceThis = strReplaceThis
                        .fiReplaceWith = strReplaceWith
                        .fiRemoveFirst = intLeadNumber
                        .fiDatabase = strMP3DB
                        .fiVideoCategory = strMP3VidCat
                        .fiRemoveString = strRemStr
                        .fiAlbumArtist = strMP3AlbumArtist
                        .fiAlbumTitle = strMP3AlbumTitle
                        .fiBitRate = strMP3BitRate
                        .fiAudioExt = sMP3FormatAudExt
                        .fiVideoExt = sMP3FormatVidExt
                        ' Each flag is True unless its box is Unchecked, so a box in the
                        ' Indeterminate state counts as on.
                        .fiCheckRemFirst = Not checkMP3RemFirst.CheckState = CheckState.Unchecked
                        .fiCheckRemLead = Not checkMP3RemLead.CheckState = CheckState.Unchecked
                        .fiCheckReplaceChar = Not checkMP3ReplaceChar.CheckState = CheckState.Unchecked
                        .fiCheckReplaceUnderscore = Not checkMP3ReplaceUnderscore.CheckState = CheckState.Unchecked
                        .fiCheckUseArtist = Not checkMP3UseArtist.CheckState = CheckState.Unchecked
                        .fiCheckRemString = Not checkMP3RemStr.CheckState = CheckState.Unchecked
                        .fiCheckOverwrite = Not checkMP3Overwrite.CheckState = CheckState.Unchecked
                        .fiCheckRemSpecChar = Not checkMP3RemSpecChar.CheckState = CheckState.Unchecked

                    End With

                    ' Start the import procedure with the data collected
                    With frmProgress
                        .Text = "Import File Information"
                        .ProgressBar1.Style = ProgressBarStyle.Continuous
                        .ProgressBar1.Minimum = 0
                        .ProgressBar1.Maximum = 100
                        ' SelectedIndex -1 means no video category was picked, which is treated as
                        ' an audio import. This choice affects only the label text.
                        If cbMP3VidCat.SelectedIndex = -1 Then
                            .lblProgressMain.Text = "Importing audio file information..."
                        Else
                            .lblProgressMain.Text = "Importing video file information..."
                        End If

                        ' Show is modeless, so this method goes on to start the worker and returns
                        ' while the progress form stays open.
                        .Show()

                        ' The record arrives as e.Argument in the DoWork handler of
                        ' BackgroundWorkerImportFile.
                        BackgroundWorkerImportFile.RunWorkerAsync(oFileInfo)

                    End With

                Else

                    Enable_MP3Man_Buttons()
                    Exit Sub

                End If

            ElseIf optbtnMP3ImportTag.Checked Then

                ' *** Lookup selections ***
                Dim sValue As String
                ' A separate 'ImportMetaTag' value is read here, so the file-name notice and the
                ' tag notice can each be turned off on their own.
                sValue = My.Computer.Registry.GetValue(c_strKeyName, "ImportMetaTag", "")

                ' show info file if requested
                If sValue <> "NoShow" Then

                    With frmCustomDialog
                        .Text = "Import Metatags"
                        .lblCustomDialog.Text = "If ID3 tag information is not available, ensure the file name is in the " _
                                                & "'Artist - Title' format, then import using file name information."

                        .lblCustDialogBottom.Text = "View tags to ensure the tags are available."

                        .ShowDialog()

                    End With

                End If

                ' Do the import if user clicked ok
                If blnCustDialOK = True Or sValue = "NoShow" Then

                    ' The flag is reset before Import_By_Tag so a stale OK cannot start a later
                    ' import. The tag path needs none of the file-name option checks above.
                    blnCustDialOK = False

                    ' Start the import procedure with the data collected
                    Import_By_Tag()

                Else

                    Enable_MP3Man_Buttons()
                    Exit Sub

                End If
            End If

        Catch ex As Exception
            ' Any exception while checking options or starting a worker lands here. The buttons
            ' are turned back on because no import was started.
            MessageBox.Show("Error: " & ex.Message, "Start Import Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Enable_MP3Man_Buttons()

        End Try

    End Sub

    ''' <summary>
    ''' Public, but it re-checks the tag option and starts nothing unless that option is selected.
    ''' It does not disable buttons itself; File_Data_Import has already done so before calling it.
    ''' </summary>
    Public Sub Import_By_Tag()

        'Imports tag information

        Try

            Dim strSelectedFiles() As String
            Dim intRemFirstChar As Integer
            Dim strMP3VidCat As String

            ' Starting from Nothing and String.Empty means a disabled or empty category combo
            ' passes an empty category to the worker.
            strSelectedFiles = Nothing
            strMP3VidCat = String.Empty

            ' Import procedure control record
            If optbtnMP3ImportTag.Checked Then

                    strSelectedFiles = LoadFilesArray()

                    ' Uses the same parsing as File_Data_Import: the text before ' (' becomes the
                    ' category, so 'Live (4)' gives 'Live'.
                    If cbMP3VidCat.Enabled = True And Not cbMP3VidCat.Text = "" Then
                        intRemFirstChar = InStr(1, cbMP3VidCat.Text, "(", CompareMethod.Text)
                        strMP3VidCat = Microsoft.VisualBasic.Left(cbMP3VidCat.Text, Microsoft.VisualBasic.Len(cbMP3VidCat.Text) _
                                                                        - (Microsoft.VisualBasic.Len(cbMP3VidCat.Text) - (intRemFirstChar - 2)))
                    End If

                    ' Only the file list, the overwrite flag and the video category are filled in,
                    ' which are the three fields the tag worker's DoWork reads. The other fields
                    ' keep their defaults.
                    Dim oFileInfo As New ImportFiles

                    With oFileInfo
                        .fiFilePath = strSelectedFiles
                        .fiCheckOverwrite = Not checkMP3Overwrite.CheckState = CheckState.Unchecked
                        .fiVideoCategory = strMP3VidCat
                    End With

                    ' Start the import procedure with the data collected
                    With frmProgress
                        .Text = "Import ID3 Tag"
                        .ProgressBar1.Style = ProgressBarStyle.Continuous
                        .ProgressBar1.Minimum = 0
                        .ProgressBar1.Maximum = 100
                        .lblProgressMain.Text = "Importing ID3 tag information..."
                        .Show()

                        ' RunWorkerAsync returns immediately. Progress and completion come back
                        ' through the ProgressChanged and RunWorkerCompleted handlers below, which
                        ' run on the UI thread.
                        BackgroundWorkerImportTag.RunWorkerAsync(oFileInfo)

                    End With

                End If

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Tag Reader Load Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Enable_MP3Man_Buttons()

        End Try

    End Sub

    ''' <summary>
    ''' Runs on a worker thread and takes its input only from the record in e.Argument.
    ''' </summary>
    Private Sub BackgroundWorkerImportTag_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerImportTag.DoWork

        ' Do the import tag procedure
        Dim worker As BackgroundWorker = CType(sender, BackgroundWorker)
        Dim oFileInfo As ImportFiles

        Try

            ' If the argument is not an ImportFiles record, this cast throws InvalidCastException,
            ' which then surfaces as e.Error.
            oFileInfo = CType(e.Argument, ImportFiles)

            ' Lookup the tag information
            Dim sFileArr() As String = Nothing
            Dim blnOverwrite As Boolean
            Dim strVideoCategory As String

            With oFileInfo
                sFileArr = .fiFilePath
                blnOverwrite = .fiCheckOverwrite
                strVideoCategory = .fiVideoCategory
            End With

            ' Get the tags
            ImportFromTag(sFileArr, strVideoCategory, blnOverwrite, worker, e)
            ' ImportFromTag gets the worker and the event arguments so it can report progress and
            ' react to a cancel request. RunWorkerCompleted reads e.Result as the number of
            ' imported files when there is no error or cancel. Setting e.Cancel after a pending
            ' cancel makes e.Cancelled True there, so the cancel message is shown instead of the
            ' count.
            If worker.CancellationPending Then e.Cancel = True

        Catch ex As Exception
            ' Exceptions are rethrown so they reach e.Error in RunWorkerCompleted.
            Throw

        End Try

    End Sub

    Private Sub BackgroundWorkerImportTag_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorkerImportTag.ProgressChanged
        ' This event fires when the background process sets the progress report
        ' Runs on the UI thread

        Try

            ' use this to set the progress label
            With frmProgress
                ' UserState carries the text shown for the current file. ProgressPercentage must
                ' lie in the bar's 0 to 100 range; any other value makes the Value setter throw,
                ' which is caught and shown below.
                .lblProgressFile.Text = e.UserState
                .ProgressBar1.Value = e.ProgressPercentage
                .Refresh()
            End With

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Tag Import Progress Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
        ' The progress percentage is a property of e
    End Sub

    ''' <summary>
    ''' Runs on the UI thread once DoWork ends, whether it finished, was cancelled or threw.
    ''' </summary>
    Private Sub BackgroundWorkerImportTag_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerImportTag.RunWorkerCompleted

        ' The background process is complete. We need to inspect 
        ' our response to see if an error occurred, a cancel was requested  
        ' or if we completed successfully.  

        Try

            Dim lngFilesImported As Integer

            ' The progress form is closed before any message box so it does not stay open while
            ' the modal messages wait.
            frmProgress.Close()

            With lblStatusMP3Error

                ' Error is checked before Cancelled and Result. Reading e.Result after an error
                ' rethrows that error, and reading it after a cancel raises
                ' InvalidOperationException, so this order avoids both.
                If Not (e.Error Is Nothing) Then
                    MessageBox.Show(e.Error.Message, "Tag Import Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Else
                    If e.Cancelled Then
                        MessageBox.Show("The process was cancelled.", "Search Cancelled", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        ' Result is an Object and is converted to Integer implicitly.
                        lngFilesImported = e.Result
                        MessageBox.Show("The tag information of " & lngFilesImported & " files was imported to the audio database.", _
                                        "Tag Import Complete", MessageBoxButtons.OK, MessageBoxIcon.Information)

                        ' strMediaImportError is shared state holding 'Audio' or 'Video' when
                        ' files of the wrong type were sent to a database. It is reported after
                        ' the count and then cleared below, so each warning shows once.
                        If strMediaImportError = "Audio" Then
                            MessageBox.Show("Some audio type files were selected for import to the video database, which caused the import procedure to abort.", _
                                            "Media Type Import Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        ElseIf strMediaImportError = "Video" Then
                            MessageBox.Show("Some video type files were selected for import to the audio database, which caused the import procedure to abort.", _
                                            "Media Type Import Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End If
                    End If
                End If

                strMediaImportError = String.Empty

                ' The status label's text and icon are cleared after every outcome, including
                ' errors and cancels.
                .Text = ""
                .Image = Nothing
            End With

            ' Refresh the icon counter
            intRecImportCntr = 0

            ' Reconnect the database
            If tslDLMedium.Text = "Audio" Then
                ' After the counter reset, the database for the current medium named in
                ' tslDLMedium is opened again. Text other than 'Audio' or 'Video' opens neither.
                DB_MP3_Open()
            ElseIf tslDLMedium.Text = "Video" Then
                DB_Video_Open()
            End If

            ' Enable buttons and menu items
            With Me

                ' Erase items are enabled only for tables that now hold rows. Nothing here
                ' disables them, so items enabled earlier stay on. The buttons after these blocks
                ' are the ones File_Data_Import disabled.
                If g_dtRejects.Rows.Count > 0 Then
                    .MP3AudioRejectsTSMI.Enabled = True
                    .MP3EraseRejectsTSMI.Enabled = True
                    .MP3EraseTSMI.Enabled = True
                    .EraseRejectsDBToolStripMenuItem.Enabled = True
                    .tssbDMErase.Enabled = True
                End If

                If g_dtMP3.Rows.Count > 0 Then
                    .MP3EraseAudioTSMI.Enabled = True
                    .MP3EraseTSMI.Enabled = True
                    .EraseAudioDBToolStripMenuItem.Enabled = True
                    .tssbDMErase.Enabled = True
                End If

                If g_dtVideoCol.Rows.Count > 0 Then
                    .MP3EraseVideoTSMI.Enabled = True
                    .MP3EraseTSMI.Enabled = True
                    .EraseVideoDBToolStripMenuItem.Enabled = True
                    .tssbDMErase.Enabled = True
                End If

                .tsbDMSearch.Enabled = True

                .tsbDMExport.Enabled = True
                .MP3ExportTSMI.Enabled = True

                .tsbDMTags.Enabled = True
                .MP3TagsTSMI.Enabled = True

                .tsbDMSelectAll.Enabled = True
                .MP3SelectAllTSMI.Enabled = True

                .tsbDMImport.Enabled = True
                .MP3ImportTSMI.Enabled = True

                .tsbDMPlay.Enabled = True
                .MP3PlayTSMI.Enabled = True
                .MP3AddToListTSMI.Enabled = True

            End With

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Tag Import Complete Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    Private Sub AudioRejectsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MP3AudioRejectsTSMI.Click

        'Open for editing
        DB_MP3_Rejects_Open()

    End Sub

    ''' <summary>
    ''' blnCheckForDuplicates is set before ConnectAllDB and Stats_GetAllSongs so both calls run
    ''' with it on. Nothing here resets it.
    ''' </summary>
    Private Sub DuplicatesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MP3DuplicatesTSMI.Click

        'Display the duplicate files

        blnCheckForDuplicates = True

        ' Show duplicates
        ConnectAllDB()

        Stats_GetAllSongs()

    End Sub

    Private Sub ExceptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MP3ExceptionsTSMI.Click

        'Open the exception list
        frmListManager.ShowDialog()

    End Sub

    Private Sub tsbDMSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDMSelectAll.Click
        Select_All_Items()
    End Sub

    Private Sub Select_All_Items()

        'Select all the items

        If dgvMP3.Rows.Count > 0 Then

            ' The row check guards the cell assignment below, because Item(0, 0) throws on an
            ' empty grid.
            With Me

                If Not lblStatusMP3BarDataType.Text = "[Reject files]" Then
                    .dgvMP3.CurrentCell = dgvMP3.Item(0, 0)
                    .dgvMP3.SelectAll()
                    .tsbDMImport.Enabled = True
                    .MP3ImportTSMI.Enabled = True
                Else
                    ' In the reject list, the current cell goes to column 1 instead of 0 and the
                    ' import buttons are left as they are. Rejects can be selected this way but
                    ' import is not enabled from here.
                    .dgvMP3.CurrentCell = dgvMP3.Item(1, 0)
                    .dgvMP3.SelectAll()
                End If

                ' Update list to show selected item
                .lblStatusMP3BarSelect.Text = ""
                ' The count comes from SelectedRows, which includes only rows selected as whole
                ' rows.
                .lblStatusMP3BarSelect.Text = dgvMP3.SelectedRows.Count & " record(s) selected."
                .Refresh()

            End With

        End If

    End Sub

    Private Sub tsbDMExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDMExport.Click

        'Export the records

        ' Exit if there are no rows
        If dgvMP3.Rows.Count = 0 Then Exit Sub

        ' strExportOriginate records which screen opened the export options and must be set before
        ' ShowDialog.
        strExportOriginate = "Download"

        ' Get the db to export to
        With lblStatusMP3Load
            .Text = "Loading export options..."
            .Image = My.Resources.status_wait_16
        End With

        ' Refresh paints the wait message now, because ShowDialog blocks until the export dialog
        ' closes.
        Me.Refresh()

        frmExportOption.ShowDialog()

    End Sub

    Private Sub tsbDMTags_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDMTags.Click

        'Open tag reader

        TagReader_Open()

    End Sub

    Private Sub AudioDatabaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EraseAudioDBToolStripMenuItem.Click

        'Erase audio files
        Erase_Audio()

    End Sub

    Private Sub VideoDatabaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EraseVideoDBToolStripMenuItem.Click

        'Erase video files
        Erase_Video()

    End Sub

    Private Sub AudioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SwitchAudioToolStripMenuItem.Click

        'Sets the form up for audio files
        DB_MP3_Open()

        ' The audio database is opened and the form prepared before tslDLMedium is set.
        ' RunWorkerCompleted reads that label to choose which database to reopen.
        MP3Man_Prepare_MP3()

        'set download type to audio
        tslDLMedium.Text = "Audio"

        Me.Refresh()

    End Sub

    Private Sub VideoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SwitchVideoToolStripMenuItem.Click

        'Sets the form up for streaming video files
        DB_Video_Open()

        ' This mirrors the audio switch: setting tslDLMedium to 'Video' makes the tag import's
        ' completion handler reopen the video database.
        MP3Man_Prepare_Video()

        'set download type to video
        tslDLMedium.Text = "Video"

        Me.Refresh()

    End Sub

    Private Sub AudioRejectsDBToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EraseRejectsDBToolStripMenuItem.Click

        'Erase the rejects database
        Erase_Rejects()

    End Sub

    Private Sub btnMP3Desktop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMP3Desktop.Click

        'Show desktop in the treeview

        mRootPath = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
        ' Initialize_TreeView reads mRootPath and intRootImageIndex, so both must be set before
        ' calling it. Each root button pairs its folder with its own image index.
        intRootImageIndex = 0
        Initialize_TreeView()

    End Sub

    Private Sub btnMP3MyDocs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMP3MyDocs.Click

        'Show my docs in the treeview

        mRootPath = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        intRootImageIndex = 1
        Initialize_TreeView()

    End Sub

    Private Sub btnMP3MyMusic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMP3MyMusic.Click

        'Show my music in the treeview

        mRootPath = Environment.GetFolderPath(Environment.SpecialFolder.MyMusic)
        intRootImageIndex = 2
        Initialize_TreeView()

    End Sub

    Private Sub btnMP3MyVideo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMP3MyVideo.Click

        'Show my videos in the treeview

        mRootPath = Environment.GetFolderPath(Environment.SpecialFolder.MyVideos)
        intRootImageIndex = 3
        Initialize_TreeView()

    End Sub

    Private Sub btnMP3MyComputer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMP3MyComputer.Click

        'Show my computer in the treeview

        blnGetDrives = True
        ' The tree is cleared once before the loop and blnGetDrives is True only while the loop
        ' runs. Each ready drive then gets its own Initialize_TreeView call with that drive as
        ' mRootPath.
        treeviewMP3Manager.Nodes.Clear()

        For Each oDrive As System.IO.DriveInfo In My.Computer.FileSystem.Drives
            ' IsReady is False for drives such as an empty optical drive, and those are skipped.
            If oDrive.IsReady Then
                mRootPath = String.Format(oDrive.Name)
                intRootImageIndex = 7
                Initialize_TreeView()
            End If
        Next

        blnGetDrives = False

    End Sub

    Private Sub btnMP3NewEra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMP3NewEra.Click
        AddNewEra()
    End Sub

    Private Sub checkMP3RemStr_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkMP3RemStr.CheckedChanged

        'Enables the remove text box so lterate can be entered

        With Me

            If .checkMP3RemStr.Checked Then
                .txtMP3RemStr.Enabled = True
                ' Focus moves to the text box so the text to remove can be typed at once.
                ' File_Data_Import unchecks this option if the text is still empty at import time.
                .ActiveControl = .txtMP3RemStr
            Else
                .txtMP3RemStr.Enabled = False
            End If

        End With

    End Sub

    Private Sub checkMP3ReplaceChar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkMP3ReplaceChar.CheckedChanged
        With Me
            If .checkMP3ReplaceChar.Checked Then
                .txtMP3ReplaceThis.Enabled = True
                .txtMP3ReplaceWith.Enabled = True
                ' Both boxes are enabled together because File_Data_Import requires each to hold a
                ' character while this option is checked.
                .ActiveControl = .txtMP3ReplaceThis
            Else
                .txtMP3ReplaceThis.Enabled = False
                .txtMP3ReplaceWith.Enabled = False
            End If
        End With

    End Sub

    Private Sub checkMP3RemFirst_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkMP3RemFirst.CheckedChanged

        'Do not allow the remove lead numbers and remove first options to be selected at the same time
        Dim intRes As Integer

        ' Make sure one only is selected
        If checkMP3RemLead.CheckState = CheckState.Checked AndAlso checkMP3RemFirst.CheckState = CheckState.Checked Then
            ' Removing leading numbers and removing a fixed count of first characters exclude each
            ' other, so checking this box while checkMP3RemLead is checked unchecks the other one.
            intRes = 1
        Else
            intRes = 0
        End If

        If intRes = 1 Then checkMP3RemLead.Checked = False

        With Me
            If .checkMP3RemFirst.Checked Then
                .txtMP3RemFirst.Enabled = True
                .ActiveControl = .txtMP3RemFirst
            Else
                .txtMP3RemFirst.Enabled = False
            End If
        End With

    End Sub

    Private Sub checkMP3UseArtist_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkMP3UseArtist.CheckedChanged

        'Enable the use artist for all box for selection
        With Me

            If .checkMP3UseArtist.Checked Then
                .cbMP3UseArtist.Enabled = True
                ' File_Data_Import refuses to start while this option is checked and the artist
                ' box is empty.
                .ActiveControl = .cbMP3UseArtist
            Else
                .cbMP3UseArtist.Enabled = False
            End If

        End With

    End Sub

End Class
