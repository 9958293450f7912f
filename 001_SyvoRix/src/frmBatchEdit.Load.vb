' Sets up the batch editor form each time it opens: it picks field lists, lookup tables and fixed
' choices for its combo boxes from the database name shown on the main form, then sizes and styles
' the edit grid. Load fills everything in order: it clears old items, resets the controls to
' defaults, applies the per-database setup, clears selections, then builds the grid. If the
' database name is not recognised, Load stores a flag and returns early, and the Shown handler
' closes the form. FormClosed empties the grid and disables the export, select and update
' commands, so each opening starts from that state.
Imports System.Data.OleDb
Partial Public Class frmBatchEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every activation, not just the first, so the toolbar images are set again each time
    ''' the form regains focus.
    ''' </summary>
    Private Sub frmBatchEdit_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        With Me
            .tslBatchMain.Image = My.Resources.batch_edit_48
            .tsbBatchSearch.Image = My.Resources.search_24
            .tsbBatchSelect.Image = My.Resources.Select_all_24
            .tsbBatchExport.Image = My.Resources.export_24
            .tsbBatchUpdate.Image = My.Resources.update_24
            .tsbBatchHelp.Image = My.Resources.Help_24
            .tsbBatchClose.Image = My.Resources.Close_Box_Red_24
        End With
    End Sub

    Private Sub frmBatchEdit_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Empties the grid and resets the phrase, search box and status label, so a later opening
        ' starts blank.
        dgvBatchEdit.Rows.Clear()
        With Me
            .txtBatchEditPhrase.Text = ""
            .cbBatchSearch.Items.Clear()
            .cbBatchSearch.Text = ""
            ' Export, select and update are disabled in both the toolbar and the menu, so neither
            ' path is available until other code enables them.
            .tsbBatchExport.Enabled = False
            .tsbBatchSelect.Enabled = False
            .tsbBatchUpdate.Enabled = False
            .BatchExportTSMI.Enabled = False
            .BatchSelectTSMI.Enabled = False
            .BatchUpdateTSMI.Enabled = False
        End With
        With lblStatusSearch
            .Image = Nothing
            .Text = ""
        End With
        ClearListEditorConnections()
    End Sub

    Private Sub frmBatchEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strLoadedDB As String, strThisDB As String = "", strBatchCategory As String, strSearchName As String,
            strGenre As String, strDistrLabel As String, strYear As String, strVidCat As String, strSort As String,
            strTapeCnt As String, strVinylCat As String, strVideoCat As String

        Try
            ' Shared flag held True while the combo boxes are rebuilt, and set back to False only
            ' at the end of a load that succeeds.
            blnFormOpening = True

            Dim Audio_Vars() As String = {"Song_Title", "Artist", "Album", "Composer"},
                Audio_Fields() As String = {"Artist", "Album", "Composer", "Distributor", "Genre", "Release_Year"},
                Video_Fields() As String = {"Starring", "Title", "Director_Producer", "Label", "Genre", "Release_Year", "Media_Type"},
                Vinyl_Fields() As String = {"Artist", "Album", "Composer", "Distributor", "Genre", "Release_Year", "Diameter", "RPM"},
                CF_Audio_Fields() As String = {"TrackTitle", "TrackArtist", "AlbumTitle", "AlbumArtist", "Composer", "Genre", "ReleaseYear", "Era"},
                CF_Video_Fields() As String = {"VideoTitle", "VideoArtist", "Composer", "Genre", "ReleaseYear", "Era", "VideoCategory"},
                CAS_Aud_Flds() As String = {"Artist", "Album", "Composer", "Genre", "Release_Year", "Tape_Count"},
                CAS_Vid_Flds() As String = {"Starring", "Title", "Director_Producer", "Description", "Label", "Genre", "Release_Year", "Tape_Count"}
            Dim elIndex As Integer, intColCount As Integer,
                eYear As Integer

            ' Collect the current settings of the form

            strBatchCategory = cbBatchCategory.Text
            strSearchName = cbBatchSearch.Text
            strGenre = cbBatchGenre.Text
            strDistrLabel = cbBatchDistrLabel.Text
            strYear = cbBatchYear.Text
            strVidCat = cbBatchVidCat.Text
            strSort = cbBatchSort.Text
            strTapeCnt = cbBatchTapeCnt.Text
            strVinylCat = cbBatchVidCat.Text
            strVideoCat = cbBatchTapeCnt.Text

            ' This is where the Listview DataTables are filled
            FillListDataTables()

            With Me
                .cbBatchCategory.Items.Clear()
                .cbBatchSearch.Text = ""
                ' A bound ComboBox throws if its Items collection is changed, so each DataSource
                ' is detached before Items.Clear; the unbound boxes only need clearing.
                .cbBatchGenre.DataSource = Nothing
                .cbBatchGenre.Items.Clear()
                .cbBatchDistrLabel.DataSource = Nothing
                .cbBatchDistrLabel.Items.Clear()
                .cbBatchYear.Items.Clear()
                .cbBatchTapeCnt.DataSource = Nothing
                .cbBatchTapeCnt.Items.Clear()
                .cbBatchVidCat.Items.Clear()
                .cbBatchSort.Items.Clear()
                .cbBatchChooseCol.Items.Clear()

                ' Adds 151 years, 1900 through 2050 inclusive, to the year list.
                For eYear = 1900 To 2050
                    .cbBatchYear.Items.Add(eYear)
                Next
            End With

            ' Defaults that the cases below override: the tape-count and video-category boxes are
            ' reused as other fields (media type, diameter, RPM), so their labels, width and
            ' enabled state are reset on every load.
            With Me
                .cbBatchGenre.Enabled = True
                .cbBatchDistrLabel.Enabled = True
                .cbBatchYear.Enabled = True
                .cbBatchTapeCnt.Enabled = False
                .cbBatchVidCat.Enabled = False
                .lblBatchTapeCnt.Text = "Tape count:"
                .lblBatchVidCat.Text = "Video category:"
                .cbBatchTapeCnt.DropDownWidth = 90
            End With

            ' The label text is the key for the Select Case, so it must match one of the case
            ' strings exactly, including capitals and spaces.
            strLoadedDB = MainForm.lblLoadedDB.Text

            Select Case strLoadedDB
                ' This database is set up only from Audio_Vars, with no data sources: genre, label
                ' and year are turned off. Its four fields give UBound 3, so the grid gets 5
                ' columns.
                Case "Various Artists CD Collection Track Index"
                    With Me
                        .cbBatchGenre.Enabled = False
                        .cbBatchDistrLabel.Enabled = False
                        .cbBatchYear.Enabled = False

                        For elIndex = 0 To UBound(Audio_Vars)
                            .cbBatchCategory.Items.Add(Audio_Vars(elIndex))
                            .cbBatchSort.Items.Add(Audio_Vars(elIndex))
                            .cbBatchChooseCol.Items.Add(Audio_Vars(elIndex))
                        Next
                    End With

                    intColCount = UBound(Audio_Vars) + 2 '0 thru UBound+1 is UBound+2 columns
                    strThisDB = "Various Artists CD Collection"

                Case "CD Collection Index"
                    With Me
                        ' DisplayMember names the column of the bound table whose values the list
                        ' shows.
                        .cbBatchGenre.DataSource = g_dtGenreAudio
                        .cbBatchGenre.DisplayMember = "Genre_Audio"
                        .cbBatchDistrLabel.DataSource = g_dtDistributors
                        .cbBatchDistrLabel.DisplayMember = "Distributors"
                        For elIndex = 0 To UBound(Audio_Fields)
                            .cbBatchCategory.Items.Add(Audio_Fields(elIndex))
                            .cbBatchSort.Items.Add(Audio_Fields(elIndex))
                            .cbBatchChooseCol.Items.Add(Audio_Fields(elIndex))
                        Next
                    End With

                    intColCount = UBound(Audio_Fields) + 2 '0 thru UBound+1 is UBound+2 columns
                    strThisDB = "CD Collection"

                Case "Video Disc Index"
                    With Me

                        ' Video discs show the video genre and label tables instead of the audio
                        ' genre and distributor tables.
                        .cbBatchGenre.DataSource = g_dtGenreVideo
                        .cbBatchGenre.DisplayMember = "Genre_Video"

                        .cbBatchDistrLabel.DataSource = g_dtLabels
                        .cbBatchDistrLabel.DisplayMember = "Labels"

                        ' The tape-count box is reused here as the media-type picker, bound to its
                        ' own table and widened to 180 pixels for the longer names.
                        .cbBatchTapeCnt.DataSource = g_dtMediaType
                        .cbBatchTapeCnt.DisplayMember = "Media_Type"

                        For elIndex = 0 To UBound(Video_Fields)
                            .cbBatchCategory.Items.Add(Video_Fields(elIndex))
                            .cbBatchSort.Items.Add(Video_Fields(elIndex))
                            .cbBatchChooseCol.Items.Add(Video_Fields(elIndex))
                        Next

                        .cbBatchTapeCnt.Enabled = True
                        .lblBatchTapeCnt.Text = "Media type:"
                        .cbBatchTapeCnt.DropDownWidth = 180

                    End With

                    ' Seven video fields give UBound 6, so the grid is built with 8 columns.
                    intColCount = UBound(Video_Fields) + 2 '0 thru UBound+1 is UBound+2 columns
                    strThisDB = "Video Disc Collection"
                Case "Vinyl Record Collection Index"

                    With Me
                        .cbBatchGenre.DataSource = g_dtGenreAudio
                        .cbBatchGenre.DisplayMember = "Genre_Audio"

                        .cbBatchDistrLabel.DataSource = g_dtDistributors
                        .cbBatchDistrLabel.DisplayMember = "Distributors"

                        For elIndex = 0 To UBound(Vinyl_Fields)
                            .cbBatchCategory.Items.Add(Vinyl_Fields(elIndex))
                            .cbBatchSort.Items.Add(Vinyl_Fields(elIndex))
                            .cbBatchChooseCol.Items.Add(Vinyl_Fields(elIndex))
                        Next

                        ' On vinyl, the tape-count box holds the disc diameter and the
                        ' video-category box holds the speed. Both take fixed lists instead of
                        ' bound tables.
                        .cbBatchTapeCnt.Enabled = True '"Diameter"
                        .cbBatchVidCat.Enabled = True '"RPM"
                        .lblBatchTapeCnt.Text = "Diameter:"
                        .lblBatchVidCat.Text = "RPM:"

                        With .cbBatchTapeCnt
                            .Items.Add("12 inch (30cm)")
                            .Items.Add("10 inch (25cm)")
                            .Items.Add("7 inch (17.5cm)")
                        End With

                        With .cbBatchVidCat
                            .Items.Add("33.3")
                            .Items.Add("45")
                            .Items.Add("78")
                        End With

                    End With

                    intColCount = UBound(Vinyl_Fields) + 2 '0 thru UBound+1 is UBound+2 columns
                    strThisDB = "LP Collection"

                Case "Compressed Format Audio Index"
                    With Me
                        .cbBatchGenre.DataSource = g_dtGenreAudio
                        .cbBatchGenre.DisplayMember = "Genre_Audio"
                        ' For compressed audio, the distributor/label box is bound to the era
                        ' table. Its label text is not changed here.
                        .cbBatchDistrLabel.DataSource = g_dtEra
                        .cbBatchDistrLabel.DisplayMember = "Era"
                        For elIndex = 0 To UBound(CF_Audio_Fields)
                            .cbBatchCategory.Items.Add(CF_Audio_Fields(elIndex))
                            .cbBatchSort.Items.Add(CF_Audio_Fields(elIndex))
                            .cbBatchChooseCol.Items.Add(CF_Audio_Fields(elIndex))
                        Next
                    End With

                    intColCount = UBound(CF_Audio_Fields) + 2 '0 thru UBound+1 is UBound+2 columns
                    strThisDB = "Compressed Format Audio"
                Case "Compressed Format Video Index"
                    With Me
                        ' Only this case enables the video-category box with the fixed MUSIC,
                        ' MOVIE and CLIP values. Compressed video has no tape-count choice.
                        .cbBatchVidCat.Enabled = True
                        .cbBatchGenre.DataSource = g_dtGenreVideo
                        .cbBatchGenre.DisplayMember = "Genre_Video"
                        .cbBatchDistrLabel.DataSource = g_dtEra
                        .cbBatchDistrLabel.DisplayMember = "Era"
                        For elIndex = 0 To UBound(CF_Video_Fields)
                            .cbBatchCategory.Items.Add(CF_Video_Fields(elIndex))
                            .cbBatchSort.Items.Add(CF_Video_Fields(elIndex))
                            .cbBatchChooseCol.Items.Add(CF_Video_Fields(elIndex))
                        Next
                        With .cbBatchVidCat
                            .Items.Add("MUSIC")
                            .Items.Add("MOVIE")
                            .Items.Add("CLIP")
                        End With
                    End With

                    intColCount = UBound(CF_Video_Fields) + 2 '0 thru UBound+1 is UBound+2 columns
                    strThisDB = "Compressed Format Video"
                Case "Original Audio Cassette Index"
                    With Me
                        .cbBatchTapeCnt.Enabled = True
                        .cbBatchGenre.DataSource = g_dtGenreAudio
                        .cbBatchGenre.DisplayMember = "Genre_Audio"
                        .cbBatchDistrLabel.DataSource = g_dtDistributors
                        .cbBatchDistrLabel.DisplayMember = "Distributors"
                        For elIndex = 0 To UBound(CAS_Aud_Flds)
                            .cbBatchCategory.Items.Add(CAS_Aud_Flds(elIndex))
                            .cbBatchSort.Items.Add(CAS_Aud_Flds(elIndex))
                            .cbBatchChooseCol.Items.Add(CAS_Aud_Flds(elIndex))
                        Next
                        ' The year counter is reused to add tape counts 1 through 20.
                        For eYear = 1 To 20
                            .cbBatchTapeCnt.Items.Add(eYear)
                        Next
                    End With

                    intColCount = UBound(CAS_Aud_Flds) + 2 '0 thru UBound+1 is UBound+2 columns
                    strThisDB = "Original Audio Cassettes"
                Case "Original Video Cassette Index"
                    With Me
                        .cbBatchTapeCnt.Enabled = True
                        .cbBatchGenre.DataSource = g_dtGenreVideo
                        .cbBatchGenre.DisplayMember = "Genre_Video"
                        .cbBatchDistrLabel.DataSource = g_dtLabels
                        .cbBatchDistrLabel.DisplayMember = "Labels"
                        For elIndex = 0 To UBound(CAS_Vid_Flds)
                            .cbBatchCategory.Items.Add(CAS_Vid_Flds(elIndex))
                            .cbBatchSort.Items.Add(CAS_Vid_Flds(elIndex))
                            .cbBatchChooseCol.Items.Add(CAS_Vid_Flds(elIndex))
                        Next
                        ' Same 1 to 20 tape-count list as the audio cassettes. Eight cassette
                        ' video fields give UBound 7, so the grid gets 9 columns.
                        For eYear = 1 To 20
                            .cbBatchTapeCnt.Items.Add(eYear)
                        Next
                    End With

                    intColCount = UBound(CAS_Vid_Flds) + 2 '0 thru UBound+1 is UBound+2 columns
                    strThisDB = "Original Video Cassettes"
                Case Else
                    ' Closing is left to frmBatchEdit_Shown, which checks this flag once the form
                    ' has appeared. Returning here skips the grid setup and the rest of the load.
                    strInvalidDB = "INVALID"
                    Return
            End Select

            ' Binding a DataSource selects the first row by default, so selections are cleared
            ' after all binding so that no filter looks chosen.
            ClearBatchComboBoxes()

            Me.Prepare_Batch_DGV(intColCount)

            ' The phrase is typed or filled from the grid rather than picked from the list, so
            ' only the text box is enabled.
            Me.cbBatchChoosePhrase.Enabled = False
            Me.txtBatchEditPhrase.Enabled = True
            With ToolTipBatchEdit
                .SetToolTip(Me.txtBatchEditPhrase, "Double-click the datarow in the list to enter the Edit Column value here")
            End With

            ' Clears the main form's load status and repaints it at once, without waiting for the
            ' message loop.
            With MainForm
                .lblStatusLoadMain.Text = ""
                .lblStatusLoadMain.Image = Nothing
                .Refresh()
            End With

            ' Shows the short collection name chosen in the matching case. It stays an empty
            ' string only on the early-return path, which never reaches this line.
            tslBatchDB.Text = strThisDB

            ' A count below 2 is treated as empty, so a main grid with only a single row also
            ' triggers the message.
            If MainForm.dgvMain.RowCount < 2 Then
                MessageBox.Show("The " & strLoadedDB & " database contains no records.", "Database Empty", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            blnFormOpening = False

        Catch ex As Exception
            ' Any failure during setup ends here. Controls may be left partly filled and
            ' blnFormOpening stays True.
            MessageBox.Show("Error: " & ex.Message, "Batch Editor Load Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Sets every filter and sort selection to none. Setting -1 is allowed on empty lists, so this
    ''' works in every case of the Select. The column chooser is not reset here.
    ''' </summary>
    Private Sub ClearBatchComboBoxes()
        With Me
            .cbBatchCategory.SelectedIndex = -1
            .cbBatchGenre.SelectedIndex = -1
            .cbBatchDistrLabel.SelectedIndex = -1
            .cbBatchYear.SelectedIndex = -1
            .cbBatchTapeCnt.SelectedIndex = -1
            .cbBatchVidCat.SelectedIndex = -1
            .cbBatchSort.SelectedIndex = -1
        End With
    End Sub

    Private Sub frmBatchEdit_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The flag is cleared before closing, so the next opening of the form is not closed at
        ' once as well.
        If strInvalidDB = "INVALID" Then
            strInvalidDB = ""
            Close()
        End If
    End Sub

    ''' <summary>
    ''' Sets the edit grid's column count from the per-database count worked out in Load, then
    ''' applies the colours and fonts saved in the user settings.
    ''' </summary>
    Private Sub Prepare_Batch_DGV(ByVal intColumnCount As Integer)
        Dim dgvCellStyle As New DataGridViewCellStyle

        Try
            ' Edit the Column headers and DGV appearance here
            ' Add the number of columns
            With Me.dgvBatchEdit
                ' Assigning ColumnCount adds or removes plain text columns until the grid has
                ' exactly this many, so an earlier load's columns don't carry over.
                .ColumnCount = intColumnCount
                ' Headers are hidden, yet their style is still set below, so showing them again
                ' needs no further setup.
                .ColumnHeadersVisible = False
                .EnableHeadersVisualStyles = False
                .BackgroundColor = My.Settings.GridBackColor
                .GridColor = My.Settings.GridBackColor
                .ColumnHeadersDefaultCellStyle.BackColor = My.Settings.HeadBackColor
                .ColumnHeadersDefaultCellStyle.ForeColor = My.Settings.HeadFontColor
                .ColumnHeadersDefaultCellStyle.Font = My.Settings.HeadFont
                .RowsDefaultCellStyle.BackColor = My.Settings.RowBackColor
                .AlternatingRowsDefaultCellStyle.BackColor = My.Settings.RowBackAltColor
                .RowsDefaultCellStyle.ForeColor = My.Settings.RowFontColor
                ' The grid is placed in the shared dgvAlignment variable before DGV_Alignment is
                ' called with it.
                dgvAlignment = dgvBatchEdit
                Call DGV_Alignment(dgvAlignment)
            End With

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Batch Editor DGV Load Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Matches the OleDbDataAdapter RowUpdated handler signature. After an insert it copies the key
    ''' the database assigned into the row's ID column, so the in-memory DataTable row carries the
    ''' same ID as the stored record.
    ''' </summary>
    Private Shared Sub OnRowUpdated(ByVal sender As Object, ByVal args As OleDbRowUpdatedEventArgs)
        ' Get the ID the database assigned to a newly-inserted row.
        Dim intNewID As Integer = 0
        ' @@IDENTITY returns the last identity value generated on the connection that runs it.
        ' This query therefore gives the new row's key only when m_cnADONetConnection is the open
        ' connection that carried out the insert.
        Dim cmdGetIdentity As New OleDbCommand("SELECT @@IDENTITY", m_cnADONetConnection)

        If args.StatementType = StatementType.Insert Then
            ' CType fails if the scalar comes back as DBNull, for example when no identity value
            ' was generated on this connection.
            intNewID = CType(cmdGetIdentity.ExecuteScalar(), Integer)
            ' Writing the ID requires the row's table to have a column named ID. Updates and
            ' deletes fall through and leave the row unchanged.
            args.Row("ID") = intNewID
            Return
        End If

    End Sub

End Class
