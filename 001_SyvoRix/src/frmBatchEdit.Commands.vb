' Fills the Batch Editor's controls in response to user actions. Choosing a category resets the
' default-value combos, then Auto_Prepare_Batch_Edit fills cbBatchChoosePhrase from global tables
' or fixed lists, picked by the loaded database's name in MainForm.lblLoadedDB. Statistics for the
' search list are then loaded, connecting to all databases first for some categories and clearing
' those connections afterwards. Grid selection turns the update and export commands on or off, and
' toolbar buttons and menu items call the same shared Batch_* routines. The blnFormOpening flag
' keeps several handlers from reacting while the form is still being set up.
Option Strict On
Option Explicit On
Option Infer Off

Partial Public Class frmBatchEdit
    Inherits System.Windows.Forms.Form

    Private Sub Auto_Prepare_Batch_Edit(ByVal strCatSelection As String)
        'This subprocedure is used to sort data for the Batch Editor
        Try

            'Reset to default, when category changes
            With cbBatchChoosePhrase
                'Empty Choose phrase drop-down box and make room for displaying all data
                .DataSource = Nothing
                ' The data source must be detached before Items.Clear, because WinForms throws
                ' when the Items collection of a data-bound ComboBox is changed directly.
                .Items.Clear()
                ' The picker stays disabled unless one of the cases below fills it. Other
                ' categories, such as Artist, leave the free-text box enabled so a new value can
                ' be typed.
                .Enabled = False
            End With

            txtBatchEditPhrase.Enabled = True
            txtBatchEditPhrase.Text = ""

            'Load all data options into Choose New Phrase combobox
            Select Case strCatSelection
                Case "Genre"
                    cbBatchGenre.SelectedIndex = 1
                    ' The loaded database is told apart only by its displayed title. A title not
                    ' in either list binds nothing, yet the picker is still enabled below, empty.
                    Select Case MainForm.lblLoadedDB.Text
                        Case "Various Artists CD Collection Track Index", "CD Collection Index", "Vinyl Record Collection Index", "Compressed Format Audio Index", "Original Audio Cassette Index"
                            'Genre for Audio
                            With cbBatchChoosePhrase
                                .DataSource = g_dtGenreAudio
                                .DisplayMember = "Genre_Audio"
                                ' Binding a data source selects its first row automatically.
                                ' Resetting to -1 leaves no phrase chosen until the user picks
                                ' one.
                                .SelectedIndex = -1
                            End With

                        Case "Video Disc Index", "Compressed Format Video Index", "Original Video Cassette Index"
                            'Genre for Video
                            With cbBatchChoosePhrase
                                .DataSource = g_dtGenreVideo
                                .DisplayMember = "Genre_Video"
                                .SelectedIndex = -1
                            End With

                    End Select

                    cbBatchChoosePhrase.Enabled = True
                    txtBatchEditPhrase.Enabled = False

                Case "Distributor", "Label", "Era"
                    ' Distributor, Label and Era share this branch. The table bound depends on the
                    ' loaded database: distributors for CD and vinyl, labels for video discs, eras
                    ' for compressed formats.
                    cbBatchDistrLabel.SelectedIndex = 1

                    Select Case MainForm.lblLoadedDB.Text
                        Case "Various Artists CD Collection Track Index", "CD Collection Index", "Vinyl Record Collection Index"
                            With cbBatchChoosePhrase
                                .DataSource = g_dtDistributors
                                .DisplayMember = "Distributors"
                                .SelectedIndex = -1
                            End With

                        Case "Video Disc Index"
                            With cbBatchChoosePhrase
                                .DataSource = g_dtLabels
                                .DisplayMember = "Labels"
                                .SelectedIndex = -1
                            End With

                        Case "Compressed Format Audio Index", "Compressed Format Video Index"
                            With cbBatchChoosePhrase
                                .DataSource = g_dtEra
                                .DisplayMember = "Era"
                                .SelectedIndex = -1
                            End With

                    End Select

                    cbBatchChoosePhrase.Enabled = True
                    txtBatchEditPhrase.Enabled = False

                Case "Release_Year", "ReleaseYear"
                    ' Adds 151 boxed integers, 1900 through 2050. The combo's Text then shows the
                    ' year, for example "1900", which cbBatchChoosePhrase_SelectedIndexChanged
                    ' copies into the edit box.
                    cbBatchYear.SelectedIndex = 0
                    For i As Integer = 1900 To 2050
                        cbBatchChoosePhrase.Items.Add(i)
                    Next
                    cbBatchChoosePhrase.SelectedIndex = -1
                    cbBatchChoosePhrase.Enabled = True
                    txtBatchEditPhrase.Enabled = False

                Case "Tape_Count"
                    cbBatchTapeCnt.SelectedIndex = 0
                    ' Offers the whole numbers 1 to 20 as tape counts.
                    For i As Integer = 1 To 20
                        cbBatchChoosePhrase.Items.Add(i)
                    Next
                    cbBatchChoosePhrase.SelectedIndex = -1
                    cbBatchChoosePhrase.Enabled = True
                    txtBatchEditPhrase.Enabled = False

                Case "VideoCategory"
                    cbBatchVidCat.SelectedIndex = 0
                    With cbBatchChoosePhrase
                        .Items.Add("MUSIC")
                        .Items.Add("MOVIE")
                        .Items.Add("CLIP")
                    End With

                    cbBatchChoosePhrase.SelectedIndex = -1
                    cbBatchChoosePhrase.Enabled = True
                    txtBatchEditPhrase.Enabled = False

                ' Media_Type sets the default index of cbBatchTapeCnt and binds the shared
                ' media-type table, whatever database is loaded.
                Case "Media_Type"
                    cbBatchTapeCnt.SelectedIndex = 1
                    'Media for Audio and/or Video
                    With cbBatchChoosePhrase
                        .DataSource = g_dtMediaType
                        .DisplayMember = "Media_Type"
                        .SelectedIndex = -1
                    End With

                    cbBatchChoosePhrase.SelectedIndex = -1
                    cbBatchChoosePhrase.Enabled = True
                    txtBatchEditPhrase.Enabled = False

                ' Diameter and RPM offer fixed text values rather than table data. Whatever item
                ' is chosen is written as the new phrase exactly as listed.
                Case "Diameter"
                    cbBatchTapeCnt.SelectedIndex = 0
                    With cbBatchChoosePhrase
                        .Items.Add("12 inch (30cm)")
                        .Items.Add("10 inch (25cm)")
                        .Items.Add("7 inch (17.5cm)")
                    End With

                    cbBatchChoosePhrase.SelectedIndex = -1
                    cbBatchChoosePhrase.Enabled = True
                    txtBatchEditPhrase.Enabled = False

                Case "RPM"
                    cbBatchVidCat.SelectedIndex = 0
                    With cbBatchChoosePhrase
                        .Items.Add("33.3")
                        .Items.Add("45")
                        .Items.Add("78")
                    End With

                    cbBatchChoosePhrase.SelectedIndex = -1
                    cbBatchChoosePhrase.Enabled = True
                    txtBatchEditPhrase.Enabled = False

            End Select

        Catch ex As Exception
            ' Any failure while filling the picker is reported in a message box, and the form
            ' stays open with whatever state was reached.
            MessageBox.Show("Error: " & ex.Message, "Batch Editor Preparation Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Skips past "&lt;deleted&gt;" placeholder entries unless Genre itself is being edited.
    ''' Setting SelectedIndex raises this event again, so a run of placeholders is passed one at a
    ''' time. For items a, &lt;deleted&gt;, &lt;deleted&gt;, b, selecting index 1 moves to 2 and
    ''' then stops on 3 ("b").
    ''' </summary>
    Private Sub cbBatchGenre_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbBatchGenre.SelectedIndexChanged
        If Not blnFormOpening Then
            'Display default value after deleting item from combobox
            If cbBatchGenre.Items.Count > 1 Then
                ' The upper bound stops the step at the last item, so a trailing placeholder stays
                ' selected instead of the index running out of range.
                If cbBatchGenre.Text = "<deleted>" And cbBatchCategory.Text <> "Genre" And cbBatchGenre.SelectedIndex < cbBatchGenre.Items.Count - 1 Then
                    cbBatchGenre.SelectedIndex += 1
                End If
            End If
        End If
    End Sub

    Private Sub cbBatchDistrLabel_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbBatchDistrLabel.SelectedIndexChanged
        If Not blnFormOpening Then
            'Display default value after deleting item from combobox
            If cbBatchDistrLabel.Items.Count > 1 Then
                ' Same skipping rule as the genre combo, but it is left alone while the category
                ' is Distributor, Label or Era, the three categories this combo serves.
                If cbBatchDistrLabel.Text = "<deleted>" And cbBatchCategory.Text <> "Distributor" And cbBatchCategory.Text <> "Label" And cbBatchCategory.Text <> "Era" And cbBatchDistrLabel.SelectedIndex < cbBatchDistrLabel.Items.Count - 1 Then
                    cbBatchDistrLabel.SelectedIndex += 1
                End If
            End If
        End If
    End Sub

    Private Sub cbBatchTapeCnt_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbBatchTapeCnt.SelectedIndexChanged
        If Not blnFormOpening Then
            'Display default value after deleting item from combobox
            If cbBatchTapeCnt.Items.Count > 1 Then
                ' Leaves the placeholder selected when the category is Media_Type, which also sets
                ' this combo's default index.
                If cbBatchTapeCnt.Text = "<deleted>" And cbBatchCategory.Text <> "Media_Type" And cbBatchTapeCnt.SelectedIndex < cbBatchTapeCnt.Items.Count - 1 Then
                    cbBatchTapeCnt.SelectedIndex += 1
                End If
            End If
        End If
    End Sub

    Private Sub cbBatchVidCat_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbBatchVidCat.SelectedIndexChanged
        If Not blnFormOpening Then
            'Display default value after deleting item from combobox
            If cbBatchVidCat.Items.Count > 1 Then
                ' Leaves the placeholder selected when the category is VideoCategory, which also
                ' sets this combo's default index.
                If cbBatchVidCat.Text = "<deleted>" And cbBatchCategory.Text <> "VideoCategory" And cbBatchVidCat.SelectedIndex < cbBatchVidCat.Items.Count - 1 Then
                    cbBatchVidCat.SelectedIndex += 1
                End If
            End If
        End If
    End Sub

    Private Sub dgvBatchEdit_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvBatchEdit.CellClick
        ' Clicking a data row enables updating, even when the SelectionChanged rule below would
        ' keep it disabled.
        If dgvBatchEdit.CurrentRow IsNot Nothing AndAlso dgvBatchEdit.CurrentRow.Index > -1 Then
            tsbBatchUpdate.Enabled = True
            BatchUpdateTSMI.Enabled = True
        End If
    End Sub

    Private Sub dgvBatchEdit_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvBatchEdit.CellDoubleClick
        ' A double-click on a header gives RowIndex -1, so nothing is copied then, nor when the
        ' grid has no rows.
        If dgvBatchEdit.Rows.Count = 0 Or e.RowIndex < 0 Then Exit Sub

        ' The cell is found by the column name in cbBatchChooseCol. Only a value with nonzero
        ' length replaces the phrase, so double-clicking an empty cell keeps the current text.
        If Len(dgvBatchEdit.CurrentRow.Cells(cbBatchChooseCol.Text).Value) > 0 Then
            txtBatchEditPhrase.Text = CStr(dgvBatchEdit.CurrentRow.Cells(cbBatchChooseCol.Text).Value)
        End If
    End Sub

    Private Sub tsbBatchExport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbBatchExport.Click
        Batch_Export()
    End Sub

    Private Sub tsbBatchSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbBatchSelect.Click
        Batch_SelectAll()
    End Sub

    Private Sub tsbBatchUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbBatchUpdate.Click
        ' A wait message is shown in the status bar while the batch update runs, then cleared. The
        ' menu command calls Batch_Update without this status.
        With lblStatusEventWait
            .Text = "Updating records..."
            .Image = My.Resources.status_wait_16
        End With

        Batch_Update()

        With lblStatusEventWait
            .Text = ""
            .Image = Nothing
        End With
    End Sub

    Private Sub tsbBatchHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbBatchHelp.Click
        ShowHelp()
    End Sub

    Private Sub cbBatchCategory_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbBatchCategory.SelectedIndexChanged
        Dim blnConnectAll As Boolean = False

        With lblStatusLoadBatch
            .Text = "Collecting data from " & tslBatchDB.Text
            .Image = My.Resources.status_wait_16
        End With

        ' Me.Refresh repaints now, so "Loading..." and the wait icon appear before the synchronous
        ' loading below blocks the UI thread.
        cbBatchSearch.Text = "Loading..."
        Me.Refresh()

        ' Clears the selections of all default-value combos before Auto_Prepare_Batch_Edit sets
        ' the one that matches the new category.
        With Me
            .cbBatchGenre.SelectedIndex = -1
            .cbBatchDistrLabel.SelectedIndex = -1
            .cbBatchYear.SelectedIndex = -1
            .cbBatchTapeCnt.SelectedIndex = -1
            .cbBatchVidCat.SelectedIndex = -1
        End With

        ' Sort order and edited column both follow the chosen category, so a search lists records
        ' by the column about to be changed.
        cbBatchSort.Text = cbBatchCategory.Text
        cbBatchChooseCol.Text = cbBatchCategory.Text

        'Editing of all selected records by column must begin with these cboboces in order to get a DataReader with data for all records in that column
        Dim strChosen As String = cbBatchCategory.Text
        Auto_Prepare_Batch_Edit(strChosen) 'Load options into cbBatchChoosePhrase combobox

        'Load List of Data into Search combobox
        With cbBatchSearch
            ' Clears the search list so entries from the previous category are not mixed with the
            ' new ones.
            .Items.Clear()
            .Refresh()
        End With

        Dim strCategory As String = cbBatchCategory.Text

        'Array: Categories for Batch Edit
        Dim aryBatchOptions() As String = {"Song_Title", "Artist", "Album", "Starring", "Title", "TrackTitle", "TrackArtist", "VideoTitle", "VideoArtist", "Description"}

        ' Only indexes 0 to 6 are checked, so only Song_Title, Artist, Album, Starring, Title,
        ' TrackTitle and TrackArtist call ConnectAllDB. blnConnectAll records this so the
        ' connections are cleared at the end.
        For i As Integer = 0 To 6
            If strCategory = aryBatchOptions(i) Then
                blnConnectAll = True
                Call ConnectAllDB() 'song info edit necessitates connection to all three DB
                Exit For
            End If
        Next

        'Load statistics data
        Select Case strCategory
            Case "Song_Title", "TrackTitle", "VideoTitle"
                Call Stats_GetAllSongs()
            Case "Artist", "Album", "TrackArtist", "VideoArtist"
                Call Stats_GetAll_Artists_Albums()
            Case "Starring", "Title"
                Call Stats_GetAll_Star_Title()
            Case "Description"
                Call Stats_GetAll_Video_Description()
        End Select

        With Me
            .lblStatusLoadBatch.Text = ""
            .lblStatusLoadBatch.Image = Nothing
            ' Removes the "Loading..." placeholder if it became a list item. Removing an item that
            ' is not present does nothing.
            .cbBatchSearch.Items.Remove("Loading...")
            .cbBatchSearch.Text = ""
            ' Focus moves to the search box so the user can type a search term at once.
            .ActiveControl = .cbBatchSearch
            .Refresh()
        End With

        ' Clears connections only when this handler opened them, leaving other connection state
        ' alone.
        If blnConnectAll Then Call ClearDataConnections()
    End Sub

    Private Sub tsbBatchClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbBatchClose.Click
        Me.Close()
    End Sub

    Private Sub cbBatchChoosePhrase_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbBatchChoosePhrase.DropDownClosed
        ' Restores the normal window background once the drop-down closes, whatever color it was
        ' given while open.
        cbBatchChoosePhrase.BackColor = SystemColors.Window
    End Sub

    Private Sub cbBatchChoosePhrase_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbBatchChoosePhrase.SelectedIndexChanged
        If Not blnFormOpening Then
            ' Copies the chosen phrase into the edit box, which holds the value the update
            ' applies. The blnFormOpening guard stops setup code from overwriting it.
            txtBatchEditPhrase.Text = cbBatchChoosePhrase.Text
        End If
    End Sub

    Private Sub cbBatchChooseCol_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbBatchChooseCol.SelectedIndexChanged
        Dim strChosen As String = cbBatchChooseCol.Text
        ' Rebuilds only the phrase choices for the new column. Search data is not reloaded here,
        ' because the category handler already loaded it.
        Auto_Prepare_Batch_Edit(strChosen) 'Prepare for Batch Update (data is loaded in the cbBatchCategory changed procedure)
    End Sub

    Private Sub tsbBatchSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbBatchSearch.Click
        Batch_Records_Search()
    End Sub

    Private Sub dgvBatchEdit_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvBatchEdit.SelectionChanged
        With Me
            .lblStatusBatchSelected.Text = ""
            ' The label is cleared and then rewritten with the current count, for example "3
            ' record(s) selected.", and Refresh shows it at once.
            .lblStatusBatchSelected.Text = .dgvBatchEdit.SelectedRows.Count & " record(s) selected."
            .Refresh()

            ' Export and update, on the toolbar and in the menu, are enabled together only when
            ' rows are selected and the search button is enabled. Otherwise all four are disabled.
            If .dgvBatchEdit.SelectedRows.Count > 0 And .tsbBatchSearch.Enabled = True Then
                .tsbBatchExport.Enabled = True
                .tsbBatchUpdate.Enabled = True
                .BatchExportTSMI.Enabled = True
                .BatchUpdateTSMI.Enabled = True
            Else
                .tsbBatchExport.Enabled = False
                .tsbBatchUpdate.Enabled = False
                .BatchExportTSMI.Enabled = False
                .BatchUpdateTSMI.Enabled = False
            End If
        End With
    End Sub

    Private Sub SearchToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BatchSearchTSMI.Click
        Batch_Records_Search()
    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BatchCloseTSMI.Click
        Me.Close()
    End Sub

    Private Sub SelectToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BatchSelectTSMI.Click
        Batch_SelectAll()
    End Sub

    Private Sub UpdateToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BatchUpdateTSMI.Click
        Batch_Update()
    End Sub

    Private Sub IndexToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BatchHelpTSMI.Click
        ShowHelp()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BatchAboutTSMI.Click
        ' Fills the shared About form with Batch Editor details before showing it.
        With frmAboutOthers 'Enable sent form to return here, start About form
            .pbAboutOthersIcon.BackgroundImage = My.Resources.batch_edit_48
            .lblAboutOthersHead.Text = "Batch Editor"
            .lblAboutOthersInfo.Text = "Batch Editor allows you to edit multiple records at the same time. " & _
                                  "Find the specific records, select any record or all at once." & vbNewLine & vbNewLine & _
                                  "Batch Editor will save you a lot of time if you have to change the name of " & _
                                  "an artist for example, which had been misspelled in many records." & vbNewLine & vbNewLine & _
                                  "All the records to be edited at the same time, must be in the same column of the open database."
            ' The version label's text serves as its own format string. Major, minor, build and
            ' revision fill the placeholders it already holds.
            .lblAboutOthersVersion.Text = String.Format(.lblAboutOthersVersion.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Build, My.Application.Info.Version.Revision)
            .lblAboutOthersCopyright.Text = My.Application.Info.Copyright
            ' The link shown on other About screens is hidden here.
            .lblAboutOthersMP3Link.Visible = False
            ' Opens modally, so the Batch Editor waits until the About form is closed.
            .ShowDialog()
        End With
    End Sub
End Class
