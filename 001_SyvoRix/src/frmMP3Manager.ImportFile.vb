Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports WMPLib
Imports System.IO
Imports System.Data.SqlClient

Partial Public Class frmMP3Manager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Export to Text file.
    ''' </summary>
    ''' <param name="sender">Event sender</param>
    ''' <param name="e">Event arguments</param>
    Private Sub TextFileToolStripMenuItem_Click(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles TextFileToolStripMenuItem.Click

        ' An empty grid exports nothing, and the status label and wait dialog are left untouched.
        If dgvMP3.Rows.Count = 0 _
        Then
            Exit Sub

        End If

        ' Update the export label.
        With Me.lblStatusMP3ExportDownload
            .Text = "Exporting to a Text File..."
            .Image = My.Resources.text_16
        End With

        ' The form is repainted so the new label is visible before the modal wait dialog blocks
        ' this thread.
        Me.Refresh()

        ' Set the screen title for the wait for export form.
        strExpLoc = "MP3Text"
        ' strExpLoc and the wait text are set before ShowDialog, which does not return until the
        ' wait form closes.
        frmWait.Text = "Export in progress"
        frmWait.lblWaitMessage.Text = "Data is being exported to a Text file format." & ControlChars.CrLf & ControlChars.CrLf & _
             "This may take a while depending on the amount of data being exported, and the speed of your system."

        ' Show the export form.
        frmWait.ShowDialog()

    End Sub

    ''' <summary>
    ''' Format the download dgv.
    ''' </summary>
    Private Sub Prepare_DGV_MP3_Filenames()
        ' This sub formats the dgv on the MP3 manager form.

        Dim DataGridViewCellStyle As New DataGridViewCellStyle

        Try

            ' Show file names only.
            ' ------------------------------------------------------------
            With Me.dgvMP3

                ' Clear the data that may be in the datagridview.
                .DataSource = Nothing
                ' DataSource is set to Nothing first because Rows.Clear throws on a data-bound
                ' grid.
                .Rows.Clear()
                .Columns.Clear()

                ' Establish the columns and rows in the datagridview.

                .ColumnCount = 1
                .ColumnHeadersVisible = False

                ' Give the column a name.
                .Columns(0).Name = "Found Files"

                ' Fill the column with the file name.
                If Me.WindowState = FormWindowState.Maximized Then
                    ' Forces the filenames to the width of the screen on maximize.
                    .Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                ElseIf Me.WindowState = FormWindowState.Normal Then
                    ' Maximized and Normal both use Fill. A minimized form leaves the sizing mode
                    ' unchanged.
                    .Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                End If

            End With

            ' ------------------------------------------------------------

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "File Name DGV Prepare Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

    ''' <summary>
    ''' Load the toolstrip buttons and resources.
    ''' </summary>
    ''' <param name="sender">Event sender</param>
    ''' <param name="e">Event arguments</param>
    Private Sub frmMP3Manager_Activated(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles Me.Activated

        With Me

            ' Load icons to the toolstrip for the database maintenance screen.
            .tslDLMain.Image = My.Resources.compr_media_man_48
            .tsbDMSearch.Image = My.Resources.search_24
            .tsbDMReset.Image = My.Resources.reset_24
            .tsbDMSelectAll.Image = My.Resources.Select_all_24
            .tsbDMImport.Image = My.Resources.import_24
            .tsbDMExport.Image = My.Resources.export_24
            .tsbDMTags.Image = My.Resources.tag_reader_24
            .tsbDMPlay.Image = My.Resources.Play_24
            .tssbDMErase.Image = My.Resources.Db_erase_24
            .tssbDMSwitch.Image = My.Resources.switch_24

        End With

    End Sub

    ''' <summary>
    ''' Keeps the dgv header and rows in sync.
    ''' </summary>
    ''' <param name="sender">Event sender</param>
    ''' <param name="e">Event arguments</param>
    Private Sub frmMP3Manager_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles Me.ClientSizeChanged

        Try

            ' Columns(0) exists only after the grid has been prepared. FormClosed clears all
            ' columns, so resizes that happen after that skip this block.
            If Me.dgvMP3.ColumnCount > 0 Then

                If Me.WindowState = FormWindowState.Maximized Then

                    ' Forces the filenames to the width of the screen on maximize.
                    Me.dgvMP3.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

                ElseIf Me.WindowState = FormWindowState.Normal Then

                    ' AllCells first sizes the column to the widest file name. If that is narrower
                    ' than the grid, Fill stretches it across; wider names keep their width and
                    ' the grid scrolls. For example, 300 px of names in a 600 px grid switches to
                    ' Fill, while 900 px of names stays at 900 px.
                    Me.dgvMP3.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

                    If Me.dgvMP3.Columns(0).Width < Me.dgvMP3.Width Then
                        Me.dgvMP3.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                    End If

                End If

            End If

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Download DGV Column Resize Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Control what happens when the mp3 manager form is closed.
    ''' </summary>
    ''' <param name="sender">Event sender</param>
    ''' <param name="e">Event arguments</param>
    Private Sub frmMP3Manager_FormClosed(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        With Me

            ' Clear the datagridview. Mono's grid keeps the index of its first shown column when
            ' the columns go (1 in the rejects view, whose ID column is hidden, once a cell is
            ' current, as after Select All) and fails painting the empty grid when the manager
            ' opens again; a current cell in a shown first column sets it back to 0 first.
            If .dgvMP3.RowCount > 0 Then
                .dgvMP3.Columns(0).Visible = True
                .dgvMP3.CurrentCell = .dgvMP3(0, 0)
            End If
            .dgvMP3.DataSource = Nothing
            .dgvMP3.Rows.Clear()
            .dgvMP3.Columns.Clear()

            ' Disable the buttons and menu items and clear the appropriate objects.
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

            ' Clear the drop down lists.
            .cbMP3Era.SelectedIndex = -1
            .cbMP3Genre.SelectedIndex = -1
            .cbMP3Year.SelectedIndex = -1

            ' Clear the text boxes and check boxes.
            .txtMP3FileExt.Text = ""
            .txtMP3RemFirst.Text = ""
            .txtMP3ReplaceThis.Text = ""
            .txtMP3ReplaceWith.Text = ""
            .txtMP3RemStr.Text = ""
            .txtMP3AlbumArtist.Text = ""
            .txtMP3AlbumTitle.Text = ""

            .checkMP3FileExt.Checked = False
            .checkMP3RemFirst.Checked = False
            .checkMP3RemLead.Checked = False
            .checkMP3ReplaceChar.Checked = False
            .checkMP3ReplaceUnderscore.Checked = False
            .checkMP3UseArtist.Checked = False
            .checkMP3RemStr.Checked = False
            .checkMP3RemSpecChar.Checked = False

            ' Clear the statusbar.
            .lblStatusMP3BarDataType.Text = ""
            .lblStatusMP3BarFileCount.Text = ""
            .lblStatusMP3General.Text = ""
            .lblStatusMP3Load.Text = ""
            .lblStatusMP3ExportDownload.Text = ""
            .lblStatusMP3Error.Text = ""

            .lblStatusMP3General.Image = Nothing
            .lblStatusMP3Load.Image = Nothing
            .lblStatusMP3ExportDownload.Image = Nothing
            .lblStatusMP3Error.Image = Nothing

        End With

        ' Both connection clears run on every close, after the controls are reset.
        ClearListEditorConnections()
        ClearRejectsDBConnections()

    End Sub

    ''' <summary>
    ''' Store data in my.settings
    ''' </summary>
    ''' <param name="sender">Event sender</param>
    ''' <param name="e">Event arguments</param>
    Private Sub frmMP3Manager_FormClosing(ByVal sender As System.Object, _
    ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' In this sub, the setting "LastOpenFolder" is used from "My Settings"
        '    to track the last opened folder. It is also written to the registry.

        ' Write application data on shutdown to "My.Settings"
        strLastOpenFolder = cbMP3Path.Text
        ' Save text to setting "LastOpenFolder"
        My.Settings.LastOpenFolder = strLastOpenFolder
        ' Save app settings.
        My.Settings.Save()

        ' Save the last opened folder to the system registry.
        My.Computer.Registry.SetValue(c_strKeyName, "LastOpenFolder", strLastOpenFolder)

    End Sub

    ''' <summary>
    ''' Setup the MP3 Manager form.
    ''' </summary>
    Private Sub MP3Man_Prepare_MP3()

        Dim iCount As Integer

        With Me

            ' Create the genre drop down list.
            .cbMP3Genre.DataSource = g_dtGenreAudio
            .cbMP3Genre.DisplayMember = "Genre_Audio"

            ' Create the era drop down list.
            .cbMP3Era.DataSource = g_dtEra
            .cbMP3Era.DisplayMember = "Era"

            ' Create the year dropdown list.
            .cbMP3Year.Items.Clear()
            ' The list is cleared first so repeated prepares do not duplicate entries. It holds
            ' 151 Integer items, 1900 through 2050 inclusive.
            For iCount = 1900 To 2050
                .cbMP3Year.Items.Add(iCount)
            Next

            ' Create the bitrate dropdown list.
            .cbMP3BitRate.Items.Clear()

            ' Create a string array containing min and max values of 8 and 
            '   320, respectively.
            Dim BitRate() As String = New String() {"8", "16", "24", "32", "40", _
            "48", "56", "64", "80", "96", "112", "128", "144", "160", "192", _
            "224", "256", "320"}

            ' Load the bitrates into a drop down list in ascending order.
            For iCount = 0 To UBound(BitRate)
                ' Items are strings, so the later Text = "128" matches an existing entry. The
                ' audio list holds 18 rates from 8 to 320; the video list holds 7 from 16 to 512.
                .cbMP3BitRate.Items.Add(BitRate(iCount))
            Next

            ' Set the dropbox list to blank.
            ClearBoundLists(Sub()
                                .cbMP3Genre.SelectedIndex = -1
                                .cbMP3Era.SelectedIndex = -1
                            End Sub)
            .cbMP3Year.SelectedIndex = -1

            .cbMP3UseArtist.SelectedIndex = -1
            ' SelectedIndex 0 needs at least one item already in the format list, otherwise it
            ' throws. This method has no Try.
            .cbMP3FormatAud.SelectedIndex = 0
            .cbMP3VidCat.SelectedIndex = -1

            .cbMP3BitRate.Text = "128"
            .cbMP3BitUnit.Text = "Kbps"

        End With

        ' Audio-mode state: the audio open and switch items are disabled and the video ones
        ' enabled. MP3Man_Prepare_Video sets the mirror image.
        optbtnMP3ImportTag.Checked = True
        With Me
            .cbMP3FormatAud.Enabled = True
            .cbMP3FormatVid.Enabled = False
            .optbtnMP3ImportTag.Enabled = True
            .cbMP3VidCat.Enabled = False
            .btnMP3MyMusic.Enabled = True
            .btnMP3MyVideo.Enabled = False

            .MP3AudioDBOpenTSMI.Enabled = False
            .MP3VideoDBOpenTSMI.Enabled = True

            .SwitchAudioToolStripMenuItem.Enabled = False
            .SwitchVideoToolStripMenuItem.Enabled = True

            ' Enable the tool buttons if the datagridview has rows loaded.
            If .dgvMP3.RowCount > 1 _
            Then

                ' The tag and play items are enabled only when the grid has more than one row.
                ' Otherwise they keep their current state.
                .tsbDMTags.Enabled = True
                .MP3TagsTSMI.Enabled = True
                .tsbDMPlay.Enabled = True
                .MP3PlayTSMI.Enabled = True
                .MP3AddToListTSMI.Enabled = True

            End If

        End With

    End Sub

    ''' <summary>
    ''' Video-mode setup. Bitrates are still loaded but the bitrate boxes are disabled, and the
    ''' use-artist options are unchecked and disabled.
    ''' </summary>
    Private Sub MP3Man_Prepare_Video()

        Dim iCount As Integer

        With Me
            ' Create the genre drop down list.
            .cbMP3Genre.DataSource = g_dtGenreVideo
            .cbMP3Genre.DisplayMember = "Genre_Video"

            ' Create the era drop down list.
            .cbMP3Era.DataSource = g_dtEra
            .cbMP3Era.DisplayMember = "Era"

            ' Create the year dropdown list.
            .cbMP3Year.Items.Clear()
            For iCount = 1900 To 2050
                .cbMP3Year.Items.Add(iCount)
            Next

            ' Create the bitrate dropdown list.
            .cbMP3BitRate.Items.Clear()

            ' Create a string array containing min and max values of 16 and 
            '   512, respectively.
            Dim BitRate() As String = New String() {"16", "32", _
            "64", "128", "256", "384", "512"}

            ' Load the bitrates into a drop down list in ascending order.
            For iCount = 0 To UBound(BitRate)
                .cbMP3BitRate.Items.Add(BitRate(iCount))
            Next
        End With

        With Me
            .optbtnMP3ImportTag.Checked = True
            .checkMP3UseArtist.Enabled = False
            .checkMP3UseArtist.Checked = False
            .cbMP3UseArtist.Enabled = False

            .cbMP3FormatAud.Enabled = False
            .cbMP3FormatVid.Enabled = True
            .cbMP3VidCat.Enabled = True

            .cbMP3BitRate.Enabled = False
            .cbMP3BitUnit.Enabled = False

            .btnMP3MyMusic.Enabled = False
            .btnMP3MyVideo.Enabled = True

            ' Change the main menu file option.
            .MP3AudioDBOpenTSMI.Enabled = True
            .MP3VideoDBOpenTSMI.Enabled = False

            .SwitchAudioToolStripMenuItem.Enabled = True
            .SwitchVideoToolStripMenuItem.Enabled = False

            ' Enable the tool buttons if the datagridview has rows loaded.
            If .dgvMP3.RowCount > 1 _
            Then

                .tsbDMTags.Enabled = True
                .MP3TagsTSMI.Enabled = True
                .tsbDMPlay.Enabled = True
                .MP3PlayTSMI.Enabled = True
                .MP3AddToListTSMI.Enabled = True

            End If

            ' Set the dropbox list to blank.
            ClearBoundLists(Sub()
                                .cbMP3Genre.SelectedIndex = -1
                                .cbMP3Era.SelectedIndex = -1
                            End Sub)
            .cbMP3Year.SelectedIndex = -1

            .cbMP3UseArtist.SelectedIndex = -1
            .cbMP3FormatVid.SelectedIndex = 0
            ' Video mode preselects the first category, while audio mode leaves cbMP3VidCat blank.
            .cbMP3VidCat.SelectedIndex = 0

            .cbMP3BitRate.Text = "128"
            .cbMP3BitUnit.Text = "Kbps"

        End With


    End Sub

    ''' <summary>
    ''' Enable/Disable custom buttons and menu items.
    ''' </summary>
    ''' <param name="sender">Event sender</param>
    ''' <param name="e">Event arguments</param>
    Private Sub dgvMP3_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
    Handles dgvMP3.CellClick

        With Me

            ' Import, play and tag items are enabled only for listings whose data-type label is
            ' not "[Reject files]". Reject listings leave them unchanged.
            If .dgvMP3.CurrentRow.Index > -1 _
            Then

                ' With a file selected, enable the buttons and menu options.
                If .lblStatusMP3BarDataType.Text <> "[Reject files]" _
                Then

                    .tsbDMImport.Enabled = True
                    .MP3ImportTSMI.Enabled = True
                    .tsbDMPlay.Enabled = True
                    .MP3PlayTSMI.Enabled = True
                    .MP3AddToListTSMI.Enabled = True
                    .tsbDMTags.Enabled = True
                    .MP3TagsTSMI.Enabled = True

                End If

            End If

        End With

    End Sub

    Private Sub dgvMP3_CellDoubleClick(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
    Handles dgvMP3.CellDoubleClick

        If e.RowIndex < 0 Then
            Exit Sub
        End If
        ' Load the double clicked media file.
        Call MP3Man_Load_Single_Mediafile()

    End Sub

    ''' <summary>
    ''' Open Tag Reader form.
    ''' </summary>
    Private Sub TagReader_Open()

        Try

            ' Show what is being done with the statusbar.
            With Me.lblStatusMP3General
                .Text = "Opening the Tag Reader..."
                .Image = My.Resources.status_wait_16
            End With

            Me.Refresh()

            ' Reject listings are refused before the Tag Reader combo or cover image is touched.
            If Me.lblStatusMP3BarDataType.Text = "[Reject files]" _
            Then
                MessageBox.Show("Reject files are excluded from this function.", "Tag Reader", _
                MessageBoxButtons.OK, MessageBoxIcon.Information)

                With Me.lblStatusMP3General
                    .Text = ""
                    .Image = Nothing
                End With

                Exit Sub

            End If

            ' Clear the tagreader combo box.
            frmTagReader.cbTagReaderFiles.Items.Clear()

            ' Clear the album coverart background.
            frmTagReader.pbImage.BackgroundImage = Nothing

            ' ---------------------------------------------------
            ' If files are loaded into the grid.
            If Me.dgvMP3.Rows.Count > 0 _
            Then

                With frmTagReader

                    ' Load the filename combo box with the grid values.
                    Dim i As Integer
                    ' Every row's first cell is copied, so the combo lists names in grid order.
                    ' With zero or several selected rows, the first row's name is shown instead of
                    ' the current one.
                    For i = 0 To Me.dgvMP3.Rows.Count - 1
                        .cbTagReaderFiles.Items.Add(Me.dgvMP3.Rows(i).Cells(0).Value)
                    Next i

                    ' If a single file in the datagridview is selected.
                    If Me.dgvMP3.SelectedRows.Count = 1 And _
                    Me.dgvMP3.CurrentRow.Index > -1 _
                    Then

                        ' If file is selected, then display the name.
                        .cbTagReaderFiles.Text = Me.dgvMP3.CurrentRow.Cells(0).Value

                    Else

                        ' If none is selected, then display the first name.
                        .cbTagReaderFiles.Text = Me.dgvMP3.Rows(0).Cells(0).Value

                    End If

                    ' Show what is being done with the statusbar.
                    With Me.lblStatusMP3General
                        ' The status is cleared before ShowDialog because the modal Tag Reader
                        ' blocks here until it closes.
                        .Text = ""
                        .Image = Nothing
                    End With

                    Me.Refresh()

                    .ShowDialog()

                End With

            Else

                ' Show what is being done with the statusbar.
                With Me.lblStatusMP3General
                    .Text = ""
                    .Image = Nothing
                End With

                Me.Refresh()

            End If
            ' ------------------------------------------------

        Catch ex As Exception
            ' Show what is being done with the statusbar.
            With Me.lblStatusMP3General
                .Text = ""
                .Image = Nothing
            End With

            Me.Refresh()

            MessageBox.Show("Error: " & ex.Message, "Tagreader Open Error", MessageBoxButtons.OK, _
           MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub AboutAudioFileFormatsToolStripMenuItem_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles MP3AboutAudioFileFormatsTSMI.Click

        'This routine is called by using the About File Formats menu item.
        '   See Series 40200 for more details.

        If IsConnectionAvailable() = False Then
            MessageBox.Show("You are not connected to the internet.", "No Connection", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Try
            Dim strLink As String = "http://en.wikipedia.org/wiki/Audio_file_format"

            ' "http" is also a prefix of "https", so both schemes pass this check.
            If Not String.IsNullOrEmpty(strLink) AndAlso strLink.StartsWith(Uri.UriSchemeHttp) Then
                System.Diagnostics.Process.Start(strLink)
            Else
                MessageBox.Show("The link is not available.", "Weblink", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "About Audio File Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub AboutVideoFileFormatsToolStripMenuItem_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles MP3AboutVideoFileFormatsTSMI.Click

        'This routine is called by using the About File Formats menu item.
        '   See Series 40200 for more details.

            If IsConnectionAvailable() = False Then
                MessageBox.Show("You are not connected to the internet.", "No Connection", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Try
                Dim strLink As String = "http://www.fileinfo.com/filetypes/video"

                If Not String.IsNullOrEmpty(strLink) AndAlso strLink.StartsWith(Uri.UriSchemeHttp) Then
                    System.Diagnostics.Process.Start(strLink)
                Else
                    MessageBox.Show("The link is not available.", "Weblink", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Exception
                MessageBox.Show("Error: " & ex.Message, "About Video File Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

    End Sub

    ''' <summary>
    ''' blnStatus drives the checkboxes, name boxes and drop-downs. The four option text boxes and
    ''' cbMP3UseArtist are disabled either way, and every checkbox is unchecked either way, so each
    ''' option starts off with its text box disabled.
    ''' </summary>
    Private Sub ImportFileControlStatus(ByVal blnStatus As Boolean)

        ' This sub area enables the controls and changes the color to 
        '   represent the status. 

        With Me

            ' Enable the checkboxes.
            .checkMP3RemFirst.Enabled = blnStatus
            .checkMP3RemLead.Enabled = blnStatus
            .checkMP3ReplaceChar.Enabled = blnStatus
            .checkMP3ReplaceUnderscore.Enabled = blnStatus
            .checkMP3UseArtist.Enabled = blnStatus
            .checkMP3RemStr.Enabled = blnStatus
            .checkMP3RemSpecChar.Enabled = blnStatus

            .txtMP3RemFirst.Enabled = False
            .txtMP3ReplaceThis.Enabled = False
            .txtMP3ReplaceWith.Enabled = False
            .txtMP3RemStr.Enabled = False

            ' Enable the supplied Artist or Title boxes.
            .txtMP3AlbumArtist.Enabled = blnStatus
            .txtMP3AlbumTitle.Enabled = blnStatus

            .cbMP3UseArtist.Enabled = False

            ' Enable the drop down lists.
            .cbMP3Genre.Enabled = blnStatus
            .cbMP3Era.Enabled = blnStatus
            .cbMP3Year.Enabled = blnStatus
            ' This is the only place shown that re-enables the bitrate boxes after
            ' MP3Man_Prepare_Video disables them.
            .cbMP3BitRate.Enabled = blnStatus
            .cbMP3BitUnit.Enabled = blnStatus

            .btnMP3NewEra.Enabled = blnStatus
            .tsbDMReset.Enabled = blnStatus

            ' Clear the check boxes.
            .checkMP3RemStr.CheckState = CheckState.Unchecked
            .checkMP3ReplaceChar.CheckState = CheckState.Unchecked
            .checkMP3RemFirst.CheckState = CheckState.Unchecked
            .checkMP3UseArtist.CheckState = CheckState.Unchecked
            .checkMP3ReplaceUnderscore.CheckState = CheckState.Unchecked
            .checkMP3RemLead.CheckState = CheckState.Unchecked
            .checkMP3RemSpecChar.CheckState = CheckState.Unchecked

            ' Change the background image of the new era button to
            '   show its status.
            If blnStatus Then

                ' Change the background image to orange, which represents true.
                .btnMP3NewEra.BackgroundImage = My.Resources.add_new_16
            Else

                ' Change the background image to gray, which represents false.
                .btnMP3NewEra.BackgroundImage = My.Resources.add_new_16_gray
            End If

        End With

    End Sub

    ''' <summary>
    ''' Background worker. Load the file information into the database background worker process.
    ''' </summary>
    ''' <param name="sender">Custom import screen</param>
    ''' <param name="e">Custom import form details collected to form a text file.</param>
    Private Sub BackgroundWorkerImportFile_DoWork(ByVal sender As Object _
    , ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerImportFile.DoWork

        Dim intRemoveFirst As Integer

        ' The background worker that raised this event.
        ' Do Not change the following line.
        Dim ImportFile_BW As BackgroundWorker = DirectCast(sender, BackgroundWorker)

        ' Retrieve the custom variables from this object.
        Dim ImportFile_TV As ImportFiles

        Dim strFilePath() As String
        Dim strDatabase, strEra, strAlbumA, strAlbumT, strBitRate, _
        strAudioExt(), strVideoExt() As String
        Dim strReplaceThis, strReplaceWith, _
        strRemoveString, strGenre, strYear, strUseArtist, strVideoCategory As String

        Dim blnOverwrite, blnRemFirst, blnRemLead, blnReplaceChar, _
        blnReplaceUnderscore, blnUseArtist, blnRemString, blnRemSpecChar As Boolean

        ' Put all code that needs to be error checked in the Try block.
        '---------------------------------------------------
        Try

            ' Collect the data that was sent to this object by the button click.
            ImportFile_TV = DirectCast(e.Argument, ImportFiles)

            With ImportFile_TV

                strFilePath = .fiFilePath
                strEra = .fiEra
                strGenre = .fiGenre
                strYear = .fiYear
                strUseArtist = .fiUseArtist
                strReplaceThis = .fiReplaceThis
                strReplaceWith = .fiReplaceWith
                intRemoveFirst = .fiRemoveFirst
                strDatabase = .fiDatabase
                strVideoCategory = .fiVideoCategory
                strRemoveString = .fiRemoveString
                strAlbumA = .fiAlbumArtist
                strAlbumT = .fiAlbumTitle
                strBitRate = .fiBitRate

                strAudioExt = .fiAudioExt
                strVideoExt = .fiVideoExt

                ' The following code are the checkboxes.
                blnRemFirst = .fiCheckRemFirst
                blnRemLead = .fiCheckRemLead
                blnReplaceChar = .fiCheckReplaceChar
                blnReplaceUnderscore = .fiCheckReplaceUnderscore
                blnUseArtist = .fiCheckUseArtist
                blnRemString = .fiCheckRemString
                blnOverwrite = .fiCheckOverwrite
                blnRemSpecChar = .fiCheckRemSpecChar

            End With

            ' DoWork never sets e.Result itself, so the file count shown on completion comes from
            ' ImportFromFile through e. The worker is passed in so ImportFromFile can report
            ' progress and check for cancellation.
            Call ImportFromFile(strFilePath, strAudioExt, strVideoExt, strEra, _
            strGenre, strYear, strUseArtist, strReplaceThis, strReplaceWith, _
            strDatabase, strVideoCategory, strRemoveString, strAlbumA, strAlbumT, strBitRate, _
            blnRemFirst, blnRemLead, blnReplaceChar, _
            blnReplaceUnderscore, blnUseArtist, blnRemString, blnOverwrite, blnRemSpecChar, _
            intRemoveFirst, ImportFile_BW, e)

            ' ----------------------------------------------------------

            ' Check to see if there is a pending cancellation from
            '   user interaction.
            If ImportFile_BW.CancellationPending Then
                ' Specify the Cancel that was triggered is True.
                e.Cancel = True
            End If

            ' ----------------------------------------------------------
            ' End of routine.

        Catch ex As Exception
            ' The exception is passed on, so RunWorkerCompleted receives it in e.Error and
            ' reports it instead of taking the success path.
            Throw
        End Try

    End Sub


    Private Sub BackgroundWorkerImportFile_ProgressChanged(ByVal sender As Object, _
    ByVal e As System.ComponentModel.ProgressChangedEventArgs) _
    Handles BackgroundWorkerImportFile.ProgressChanged

        Try
            With frmProgress
                ' Show the file name that is being imported.
                .lblProgressFile.Text = e.UserState

                ' Increment the progressbar so the user can see the  
                '   import progress.
                .ProgressBar1.Value = e.ProgressPercentage
                .Refresh()

            End With

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "File Import Progress Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Background worker to report when finished loading the files.
    ''' </summary>
    ''' <param name="sender">Import custom files form</param>
    ''' <param name="e">Incoming object from the custom form</param>
    Private Sub BackgroundWorkerImportFile_RunWorkerCompleted(ByVal sender As Object, _
    ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) _
    Handles BackgroundWorkerImportFile.RunWorkerCompleted

        Try
            ' First, handle the case where an exception was thrown.
            ' --------------------------------------------------
            frmProgress.Close()

            ' The order matters. Reading e.Result when e.Error is set throws, so the error and
            ' cancelled cases are handled first, and e.Result is read only on the success branch.
            If Not (e.Error Is Nothing) Then
                MessageBox.Show(e.Error.Message, "File Import Error", MessageBoxButtons.OK, _
                MessageBoxIcon.Warning)
            ElseIf e.Cancelled Then
                MessageBox.Show("The process was cancelled.", "Search Cancelled", _
                MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else

                ' Check which database is loaded.
                If MainForm.lblLoadedDB.Text = "Compressed Format Audio Index" _
                Then

                    ' The index of the audio database to memory.
                    DB_MP3_Open()

                    MessageBox.Show("The file information of " & e.Result & " files was imported to " & _
                    "the audio database. Files not imported to the audio database, was diverted to " & _
                    "the rejects database.", "File Import Complete", MessageBoxButtons.OK, _
                    MessageBoxIcon.Information)

                ElseIf MainForm.lblLoadedDB.Text = "Compressed Format Video Index" _
                Then

                    ' The index of the video database to memory.
                    Call DB_Video_Open()

                    MessageBox.Show("The file information of " & e.Result & " files was imported " & _
                    "to the video database.", "File Import Complete", MessageBoxButtons.OK, _
                    MessageBoxIcon.Information)

                End If

                ' Turn on the MP3 menu options if there is data.
                If g_dtRejects.Rows.Count > 0 _
                Then
                    Me.MP3AudioRejectsTSMI.Enabled = True
                    Me.MP3EraseRejectsTSMI.Enabled = True
                    Me.MP3EraseTSMI.Enabled = True
                    Me.EraseRejectsDBToolStripMenuItem.Enabled = True
                    Me.tssbDMErase.Enabled = True
                End If

                If g_dtMP3.Rows.Count > 0 _
                Then
                    Me.MP3EraseAudioTSMI.Enabled = True
                    Me.MP3EraseTSMI.Enabled = True
                    Me.EraseAudioDBToolStripMenuItem.Enabled = True
                    Me.tssbDMErase.Enabled = True
                End If

                If g_dtVideoCol.Rows.Count > 0 _
                Then
                    Me.MP3EraseVideoTSMI.Enabled = True
                    Me.MP3EraseTSMI.Enabled = True
                    Me.EraseVideoDBToolStripMenuItem.Enabled = True
                    Me.tssbDMErase.Enabled = True
                End If


            End If

            Call Enable_MP3Man_Buttons()

            With Me
                ' Every name-editing option, including overwrite, is unchecked after each run,
                ' whatever the outcome, so the next import starts with no edits selected.
                .checkMP3RemStr.CheckState = CheckState.Unchecked
                .checkMP3ReplaceUnderscore.CheckState = CheckState.Unchecked
                .checkMP3ReplaceChar.CheckState = CheckState.Unchecked
                .checkMP3RemLead.CheckState = CheckState.Unchecked
                .checkMP3RemFirst.CheckState = CheckState.Unchecked
                .checkMP3RemSpecChar.CheckState = CheckState.Unchecked

                .checkMP3Overwrite.CheckState = CheckState.Unchecked
                .checkMP3UseArtist.CheckState = CheckState.Unchecked
            End With

            ' --------------------------------------------------
            ' End of routine.
            ' --------------------------------------------------

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "File Import Complete Error", MessageBoxButtons.OK, _
            MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' This routine takes the last assigned primary key from the DB
    ''' after a new entry is added and reads it back to the
    ''' dataset so that the IDENTITY Key is auto populated.
    ''' </summary>
    Private Sub OnRowDelete(ByVal sender As Object, ByVal args As OleDbRowUpdatedEventArgs)

        Dim iIdentityID As Integer = 0
        ' A new command is built on every RowUpdated event, but it only executes for inserts.
        ' Updates and deletes pass through with the row untouched.
        Dim command As OleDbCommand = New OleDbCommand("SELECT @@IDENTITY", m_cnADONetConnection)

        ' Update new identity to our table
        If args.StatementType = StatementType.Insert Then
            ' @@IDENTITY returns the last identity value generated on the connection it runs on,
            ' so this command has to use the same connection the adapter used for the insert. The
            ' value is written into the row's "ID" column so the in-memory row carries the key the
            ' database assigned.
            iIdentityID = command.ExecuteScalar()
            args.Row("ID") = iIdentityID
        End If

    End Sub

End Class
