''' <summary>
''' Shows collection statistics in a two-column grid, and runs searches whose matches appear in the
''' separate window frmStatsResults. On load it fills the overview, the artist, song and star lists
''' and the list tables. It then blanks every combo selection and styles the grid from the user
''' settings. While this runs, blnFormOpening is raised so the list-select handler ignores the
''' changes it causes. Picking a tree node runs the matching report. Each find button stores its
''' search in the three string fields, calls a collector, then names the result columns, shows or
''' restores the results window and reports an empty search.
''' </summary>
Public Class frmStatistics

#Region " Global String Variables "
    ''' <summary>
    ''' The three search fields are filled just before each collector call. The same find handler
    ''' then reuses strFindString in the results window title and strColumn as a column header.
    ''' </summary>
    Dim strColumn As String
    Dim strFindWhat As String
    Dim strFindString As String
#End Region
#Region " Global Colour Variables "
    ''' <summary>
    ''' These are the hover colours for the toolbar button text. Enter is applied on MouseEnter and
    ''' Leave restores the idle colour on MouseLeave.
    ''' </summary>
    Dim colStatEnter As Color = Color.SteelBlue
    Dim colStatLeave As Color = Color.Gainsboro
#End Region

    ''' <summary>
    ''' A pending close request held in the shared flag is acted on when the window next becomes
    ''' active.
    ''' </summary>
    Private Sub frmStatistics_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        If blnCloseForm = True Then
            ' The flag is reset before closing, so a later activation of a new instance is not
            ' closed straight away.
            blnCloseForm = False
            Me.Close()
        End If
    End Sub
    Private Sub frmStatistics_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The list editor connections are released whenever this window closes, however the close
        ' was started.
        ClearListEditorConnections()
    End Sub
    Private Sub frmStatistics_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' Raised for the whole load, so cbStatsListSelect_SelectedIndexChanged returns at once
            ' while lists are filled and selections reset. The Finally block lowers it again even
            ' when loading fails.
            blnFormOpening = True
            Stats_Overview()
            'The window is kept between openings, so its lists are emptied before they are filled
            cbStatsArtists.Items.Clear() : cbStatsSongs.Items.Clear() : cbStatsStars.Items.Clear()
            Stats_GetAll_Artists_Albums()
            Stats_GetAllSongs()
            Stats_GetAll_Star_Title()
            ' The data and rejects connections opened by the collectors above are cleared before
            ' the list tables are loaded.
            ClearDataConnections()
            ClearRejectsDBConnections()
            FillListDataTables()

            ' Filling the lists can leave the first entry selected, so each combo is set back to
            ' no selection. Setting -1 on an empty list is skipped.
            With cbStatsArtists
                'IF THE DATASOURCE HAS RECORDS, SELECT AN ITEM LOADING -1 WILL FORCE THE SELECTION TO BE BLANK
                If .Items.Count > 0 Then .SelectedIndex = -1
            End With

            With cbStatsSongs
                'IF THE DATASOURCE HAS RECORDS, SELECT AN ITEM LOADING -1 WILL FORCE THE SELECTION TO BE BLANK
                If .Items.Count > 0 Then .SelectedIndex = -1
            End With

            With cbStatsStars
                'IF THE DATASOURCE HAS RECORDS, SELECT AN ITEM LOADING -1 WILL FORCE THE SELECTION TO BE BLANK
                If .Items.Count > 0 Then .SelectedIndex = -1
            End With

            With cbStatsListMain
                'IF THE DATASOURCE HAS RECORDS, SELECT AN ITEM LOADING -1 WILL FORCE THE SELECTION TO BE BLANK
                If .Items.Count > 0 Then .SelectedIndex = -1
            End With

            With cbStatsListSelect
                'IF THE DATASOURCE HAS RECORDS, SELECT AN ITEM LOADING -1 WILL FORCE THE SELECTION TO BE BLANK
                If .Items.Count > 0 Then .SelectedIndex = -1
            End With

            ' All three include boxes start checked each time the window loads.
            With Me 'SET THE CHECK BOXES TO CHECKED
                .checkStatsIncludeAudio.Checked = True
                .checkStatsIncludeReject.Checked = True
                .checkStatsIncludeVideo.Checked = True
            End With

            ' Prepare_Stat_DGV sets up the grid columns before the styling below is applied to the
            ' grid.
            Prepare_Stat_DGV()

            'SET DGV FORMAT
            With dgvStats
                .EnableHeadersVisualStyles = False
                ' The background and grid lines share one colour, so the cell borders blend into
                ' the background.
                .BackgroundColor = My.Settings.GridBackColor

                'SET GRID LINE COLOUR TO BACK COLOUR OF GRID
                .GridColor = My.Settings.GridBackColor

                'SET DGV HEADER COLOUR, FONT, FONT COLOR
                .ColumnHeadersDefaultCellStyle.BackColor = My.Settings.HeadBackColor
                .ColumnHeadersDefaultCellStyle.ForeColor = My.Settings.HeadFontColor
                .ColumnHeadersDefaultCellStyle.Font = My.Settings.HeadFont

                'SET DGV ROW COLOUR/ROW ALT COLOUR/ROW FONT AND FONT COLOR
                .RowsDefaultCellStyle.BackColor = My.Settings.RowBackColor
                .AlternatingRowsDefaultCellStyle.BackColor = My.Settings.RowBackAltColor
                .RowsDefaultCellStyle.ForeColor = My.Settings.RowFontColor

                'SET THE DATAGRIDVIEW ALIGNMENT - THIS MODULE ALLOWS ALL DATAGRIDVIEW'S TO BE SET FROM ONE MODULE
                dgvAlignment = dgvStats
                ' dgvAlignment is a shared reference that DGV_Alignment receives, and it is
                ' pointed at this grid first.
                DGV_Alignment(dgvAlignment)
            End With

        Catch ex As ArgumentOutOfRangeException
            'DO NOTHING - PATCH FOR LOADING MAIN WINDOW
        Catch ex As Exception
            ' Any other failure is shown to the user, and the Finally block still runs afterwards.
            MessageBox.Show("Error: " & ex.Message, "Statistics Load Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' The main window's loading status is cleared once the statistics are ready, or have
            ' failed. Refresh repaints it at once instead of waiting for the next paint.
            With MainForm
                .lblStatusLoadMain.Text = ""
                .lblStatusLoadMain.Image = Nothing
                .Refresh()
            End With
            blnFormOpening = False
        End Try
    End Sub

    ''' <summary>
    ''' Builds the two columns of the statistics grid and names them, so later code can address them
    ''' by name.
    ''' </summary>
    Private Sub Prepare_Stat_DGV()
        Dim dgvColStyle As DataGridViewCellStyle = New DataGridViewCellStyle

        Dim i As Integer = 0

        Try
            With dgvStats
                ' Setting ColumnCount adds or removes columns until exactly two remain, so a
                ' second call leaves the same layout.
                .ColumnCount = 2
                .ColumnHeadersVisible = True

                .Columns(0).Name = "Description" 'COL1
                .Columns(1).Name = "Data"        'COL2

                ' Description widens to fit its longest cell, while Data fills whatever width is
                ' left.
                .Columns("Description").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                .Columns("Data").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            End With

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Statistics DGV Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Runs the report whose name equals the clicked node's text exactly. A node with any other
    ''' text runs no report but still clears the connections.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treeviewStatistics.AfterSelect
        Try
            ' The database status label is emptied before each report, so a stale value never
            ' stays beside a new result.
            tslStatisticsDB.Text = ""

            Select Case e.Node.Text
                Case "Overview (Main databases)"
                    Stats_Overview()
                Case "VA Compilation CD Tracks"
                    Stats_CompSong()
                Case "Compact Disc (CD)"
                    Stats_CD()
                Case "Video Disc (DVD, Blu-Ray)"
                    Stats_DVD()
                Case "Vinyl Records (LP)"
                    Stats_LP()
                Case "Cassette Summary"
                    Stats_CassSummary()
                Case "Audio"
                    Stats_CassAudio()
                Case "Audio Original"
                    Stats_CassAudOri()
                Case "Audio Custom"
                    Stats_CassAudCus()
                Case "Video"
                    Stats_CassVideo()
                Case "Video Original"
                    Stats_CassVidOri()
                Case "Video Custom"
                    Stats_CassVidCus()
                Case "Compressed Format Audio"
                    Stats_MP3()
                Case "Compressed Format Video"
                    Stats_Video()
            End Select
            ' The connections are released after every selection, whichever report ran.
            ClearDataConnections()
            ClearRejectsDBConnections()
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Treeview Selection Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Searches by the artist chosen in cbStatsArtists and lists the matching songs in the results
    ''' window.
    ''' </summary>
    Private Sub btnStatsSongFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStatsSongFind.Click
        Try
            ' Typed text with no list selection gives -1, and nothing is searched.
            If cbStatsArtists.SelectedIndex = -1 Then Exit Sub 'COMBO VALUE MUST BE SELECTED

            strFindWhat = "Song"
            strFindString = cbStatsArtists.Text
            strColumn = "Artist"

            Stat_Specific_Collector(strFindWhat, strFindString, strColumn)

            With frmStatsResults
                ' The columns are renamed and the window shown only when the collector returned
                ' rows. The header naming expects at least five columns.
                If .dgvStatsResults.RowCount > 0 Then
                    With .dgvStatsResults
                        .ColumnHeadersVisible = True
                        .Columns(0).Name = "Database"
                        .Columns(1).Name = "Song_Title"
                        .Columns(2).Name = "Artist"
                        .Columns(3).Name = "Album"
                        .Columns(4).Name = "ID"
                        ' ID stays in the grid but is hidden, so the row can still be identified
                        ' without being displayed.
                        .Columns("ID").Visible = False

                    End With

                    .lblStatusStatResCount.Text = .dgvStatsResults.RowCount.ToString & " record(s) found."

                    ' A hidden results window opens at this window's top-left corner. One that is
                    ' already visible is only restored to normal size, keeping its position.
                    If frmStatsResults.Visible = False Then
                        .Left = Me.Left
                        .Top = Me.Top
                        .Show()
                    Else
                        If frmStatsResults.Visible = True Then frmStatsResults.WindowState = FormWindowState.Normal
                    End If
                End If
                ' The title and toolbar buttons are set even when no rows came back. The block
                ' below then undoes them for the empty case.
                .Text = "Results for Artist-Song - " & strFindString
                .tsbStatResultCopyFile.Enabled = True
                .tsbStatResultGoto.Enabled = True
            End With

            ' An empty search gives a message box if the results window is hidden. If the window
            ' is open, the buttons are disabled and the title is marked instead. For example, an
            ' empty search for artist X with the window open reads "Results for Artist-Song - X -
            ' No Results".
            If frmStatsResults.dgvStatsResults.RowCount = 0 And frmStatsResults.Visible = False Then
                MessageBox.Show("No results could be found.", "No Results", MessageBoxButtons.OK, _
                                MessageBoxIcon.Information)
            ElseIf frmStatsResults.dgvStatsResults.RowCount = 0 And frmStatsResults.Visible = True Then
                With frmStatsResults
                    .tsbStatResultCopyFile.Enabled = False
                    .tsbStatResultGoto.Enabled = False
                    .Text = .Text & " - No Results"
                End With
            End If


        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Statistics Song Find Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Searches by the artist chosen in cbStatsArtists with strFindWhat set to Album. It uses the
    ''' same five-column layout as the song search.
    ''' </summary>
    Private Sub btnStatsArtistAlbumFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStatsArtistAlbumFind.Click
        Try
            If cbStatsArtists.SelectedIndex = -1 Then Exit Sub 'COMBO VALUE MUST BE SELECTED
            strFindWhat = "Album"
            strFindString = cbStatsArtists.Text
            strColumn = "Artist"

            Stat_Specific_Collector(strFindWhat, strFindString, strColumn)

            With frmStatsResults
                If .dgvStatsResults.RowCount > 0 Then
                    With .dgvStatsResults
                        .ColumnHeadersVisible = True
                        .Columns(0).Name = "Database"
                        .Columns(1).Name = "Song_Title"
                        .Columns(2).Name = "Artist"
                        .Columns(3).Name = "Album"
                        .Columns(4).Name = "ID"
                        ' Album results have no song value to show, so the Song_Title column is
                        ' hidden along with ID.
                        .Columns("Song_Title").Visible = False
                        .Columns("ID").Visible = False

                    End With

                    .lblStatusStatResCount.Text = .dgvStatsResults.RowCount.ToString & " record(s) found."

                    If frmStatsResults.Visible = False Then
                        .Left = Me.Left
                        .Top = Me.Top
                        .Show()
                    Else
                        If frmStatsResults.Visible = True Then frmStatsResults.WindowState = FormWindowState.Normal
                    End If
                End If
                .Text = "Results for Artist-Album - " & strFindString
                .tsbStatResultCopyFile.Enabled = True
                .tsbStatResultGoto.Enabled = True
            End With

            If frmStatsResults.dgvStatsResults.RowCount = 0 And frmStatsResults.Visible = False Then
                MessageBox.Show("No results could be found.", "No Results", MessageBoxButtons.OK, _
                                MessageBoxIcon.Information)
            ElseIf frmStatsResults.dgvStatsResults.RowCount = 0 And frmStatsResults.Visible = True Then
                With frmStatsResults
                    .tsbStatResultCopyFile.Enabled = False
                    .tsbStatResultGoto.Enabled = False
                    .Text = .Text & " - No Results"
                End With
            End If

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Statistics Artist/Album Find Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Looks up the song chosen in cbStatsSongs, matched against the Song column. The results list
    ''' the databases, artists and albums that hold it.
    ''' </summary>
    Private Sub btnStatsArtistFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStatsArtistFind.Click
        Try
            If cbStatsSongs.SelectedIndex = -1 Then Exit Sub 'COMBO VALUE MUST BE SELECTED
            strFindWhat = "Song"
            strFindString = cbStatsSongs.Text
            strColumn = "Song"

            Stat_Specific_Collector(strFindWhat, strFindString, strColumn)

            With frmStatsResults
                If .dgvStatsResults.RowCount > 0 Then
                    With .dgvStatsResults
                        .ColumnHeadersVisible = True
                        .Columns(0).Name = "Database"
                        .Columns(1).Name = "Song_Title"
                        .Columns(2).Name = "Artist"
                        .Columns(3).Name = "Album"
                        .Columns(4).Name = "ID"
                        .Columns("ID").Visible = False

                    End With

                    .lblStatusStatResCount.Text = .dgvStatsResults.RowCount.ToString & " record(s) found."

                    If frmStatsResults.Visible = False Then
                        .Left = Me.Left
                        .Top = Me.Top
                        .Show()
                    Else
                        If frmStatsResults.Visible = True Then frmStatsResults.WindowState = FormWindowState.Normal
                    End If
                End If
                .Text = "Results for Song-Artist - " & strFindString
                .tsbStatResultCopyFile.Enabled = True
                .tsbStatResultGoto.Enabled = True
            End With

            If frmStatsResults.dgvStatsResults.RowCount = 0 And frmStatsResults.Visible = False Then
                MessageBox.Show("No results could be found.", "No Results", MessageBoxButtons.OK, _
                                MessageBoxIcon.Information)
            ElseIf frmStatsResults.dgvStatsResults.RowCount = 0 And frmStatsResults.Visible = True Then
                With frmStatsResults
                    .tsbStatResultCopyFile.Enabled = False
                    .tsbStatResultGoto.Enabled = False
                    .Text = .Text & " - No Results"
                End With
            End If

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Statistics Artist Find Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Searches the movie records for the star chosen in cbStatsStars. No strFindWhat is set,
    ''' because Stat_Specific_Movies takes only the text and the column.
    ''' </summary>
    Private Sub btnStatsMovieFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStatsMovieFind.Click
        Try
            If cbStatsStars.SelectedIndex = -1 Then Exit Sub 'COMBO VALUE MUST BE SELECTED
            strFindString = cbStatsStars.Text
            strColumn = "Starring"

            Stat_Specific_Movies(strFindString, strColumn)

            With frmStatsResults
                If .dgvStatsResults.RowCount > 0 Then
                    With .dgvStatsResults
                        .ColumnHeadersVisible = True
                        ' Movie results reuse the five-column layout with star, title and genre in
                        ' place of song, artist and album.
                        .Columns(0).Name = "Database"
                        .Columns(1).Name = "Starring"
                        .Columns(2).Name = "Title"
                        .Columns(3).Name = "Genre"
                        .Columns(4).Name = "ID"
                        .Columns("ID").Visible = False

                    End With

                    .lblStatusStatResCount.Text = .dgvStatsResults.RowCount.ToString & " record(s) found."

                    If frmStatsResults.Visible = False Then
                        .Left = Me.Left
                        .Top = Me.Top
                        .Show()
                    Else
                        If frmStatsResults.Visible = True Then frmStatsResults.WindowState = FormWindowState.Normal
                    End If
                End If
                .Text = "Results for Star-Movie - " & strFindString
                .tsbStatResultCopyFile.Enabled = True
                .tsbStatResultGoto.Enabled = True
            End With
            If frmStatsResults.dgvStatsResults.RowCount = 0 And frmStatsResults.Visible = False Then
                MessageBox.Show("No results could be found.", "No Results", MessageBoxButtons.OK, _
                                MessageBoxIcon.Information)
            ElseIf frmStatsResults.dgvStatsResults.RowCount = 0 And frmStatsResults.Visible = True Then
                With frmStatsResults
                    .tsbStatResultCopyFile.Enabled = False
                    .tsbStatResultGoto.Enabled = False
                    .Text = .Text & " - No Results"
                End With
            End If

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Statistics Movie Find Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub tsbStatisticsClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbStatisticsClose.Click
        ' The results window is closed together with this one, so it is not left open on its own.
        If frmStatsResults.Visible = True Then frmStatsResults.Close()
        Me.Close()
    End Sub
    Private Sub tsbStatisticsText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbStatisticsCopyFile.Click
        ' An empty statistics grid gives nothing to export, so the export is skipped.
        If dgvStats.Rows.Count = 0 Then Exit Sub
        ' The shared export location is set to StatData before calling Export_Text.
        strExpLocation = "StatData"
        Export_Text(strExpLocation)
    End Sub
    ''' <summary>
    ''' Refills cbStatsListSelect with the values for the category chosen in cbStatsListMain. Some
    ''' categories are bound to a shared table and others have items added by hand.
    ''' </summary>
    Private Sub cbStatsListMain_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbStatsListMain.SelectedIndexChanged
        Dim i As Integer = 0
        Dim strCombo As String = cbStatsListMain.Text

        With cbStatsListSelect
            ' A combo bound to a DataSource does not allow Items to be changed. The binding is
            ' therefore dropped before Clear, and before the unbound cases below add items.
            .DataSource = Nothing
            .Items.Clear()
            .Text = ""

            Select Case strCombo
                Case "Genre (Audio)"
                    .DataSource = g_dtGenreAudio
                    .DisplayMember = "Genre_Audio"
                    ' A freshly bound combo selects its first row. Setting -1 leaves it blank
                    ' until the user chooses.
                    .SelectedIndex = -1

                Case "Genre (Video)"
                    .DataSource = g_dtGenreVideo
                    .DisplayMember = "Genre_Video"
                    .SelectedIndex = -1

                Case "Distributor"
                    .DataSource = g_dtDistributors
                    .DisplayMember = "Distributors"
                    .SelectedIndex = -1

                Case "Label"
                    .DataSource = g_dtLabels
                    .DisplayMember = "Labels"
                    .SelectedIndex = -1

                Case "Era"
                    .DataSource = g_dtEra
                    .DisplayMember = "Era"
                    .SelectedIndex = -1

                Case "Video Media"
                    .DataSource = g_dtMediaType
                    .DisplayMember = "Media_Type"
                    .SelectedIndex = -1

                Case "Video Rating"
                    ' The film rating table holds rows for several countries. Only the ratings for
                    ' the default country's short code are listed.
                    Dim strCountry As String = My.Settings.FilmRatingDefault
                    Dim strRating As String = String.Empty

                    'FIND THE SHORT COUNTRY CODE - IN FILM_RATING TABLE
                    Select Case strCountry
                        Case "United States"
                            strRating = "US"
                        Case "United Kingdom"
                            strRating = "UK"
                        Case "South Africa"
                            strRating = "SA"
                    End Select

                    'IF THE DATASOURCE HAS RECORDS, SELECT AN ITEM LOADING -1 WILL FORCE THE SELECTION TO BE BLANK
                    For row As Integer = 0 To g_dtFilmRating.Rows.Count - 1
                        ' Ratings are added as plain text items rather than bound, because only
                        ' the filtered rows are wanted.
                        If g_dtFilmRating.Rows(row).Item("Country").ToString = strRating Then _
                            cbStatsListSelect.Items.Add(g_dtFilmRating.Rows(row).Item("Film_Rating").ToString)
                    Next
                    .SelectedIndex = -1

                Case "Video Star Rating (1 to 5 stars)"
                    ' The five star values are added by hand. Selection is already empty after the
                    ' Clear above, so no reset is needed.
                    .Items.Add("1")
                    .Items.Add("2")
                    .Items.Add("3")
                    .Items.Add("4")
                    .Items.Add("5")

                Case "Video Category (compressed format only)"
                    .Items.Add("MUSIC")
                    .Items.Add("MOVIE")
                    .Items.Add("CLIP")

                Case "Release Year"
                    ' Adds one entry per year from 1900 to 2050 inclusive, which is 151 items.
                    ' Each is stored as an Integer, and the search later reads the combo's Text.
                    For i = 1900 To 2050
                        .Items.Add(i)
                    Next

                Case "Country"
                    .DataSource = g_dtCountries
                    .DisplayMember = "Country"
                    .SelectedIndex = -1

            End Select
        End With

        'IF A SELECTION HAS BEEN MADE ALLOW THE SELECTION OF ITEM FROM LIST
        If cbStatsListMain.Text <> "" Then cbStatsListSelect.Enabled = True Else cbStatsListSelect.Enabled = False
    End Sub
    ''' <summary>
    ''' Runs a search for the value chosen in cbStatsListSelect within the category chosen in
    ''' cbStatsListMain.
    ''' </summary>
    Private Sub btnStatsListFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStatsListFind.Click
        Try
            If cbStatsListSelect.SelectedIndex = -1 Then Exit Sub

            'IF A NEW SEARCH IS BEING STARTED, DELETE PREVIOUS STATUSBAR/IMAGE
            With frmStatsResults
                .lblStatusStatResMessage.Image = Nothing
                .lblStatusStatResMessage.Text = ""
                .Refresh()
            End With

            strFindString = cbStatsListSelect.Text

            ' Maps the category text to the column name that is searched. Both genre categories
            ' map to Genre.
            Select Case cbStatsListMain.Text
                Case "Genre (Audio)", "Genre (Video)"
                    strColumn = "Genre"
                Case "Distributor"
                    strColumn = "Distributor"
                Case "Label"
                    strColumn = "Label"
                Case "Era"
                    strColumn = "Era"
                Case "Video Media"
                    strColumn = "Media_Type"
                Case "Video Rating"
                    strColumn = "Rating"
                Case "Video Star Rating (1 to 5 stars)"
                    strColumn = "Stars"
                Case "Video Category (compressed format only)"
                    strColumn = "VideoCategory"

                Case "Release Year"
                    strColumn = "Release_Year"
                Case "Country"
                    strColumn = "Country"
                ' A category text matching none of the cases above stops the search with a
                ' warning.
                Case Else
                    MessageBox.Show("A search directory could not be determined.", "Search Directory Error", MessageBoxButtons.OK, _
                                MessageBoxIcon.Warning)
                    Exit Sub

            End Select

            ' Genre, Release_Year and Country go to Stat_Specific_List_Gen_Year. The other columns
            ' go to Stat_Specific_List.
            Select Case strColumn
                Case "Genre", "Release_Year", "Country"
                    Stat_Specific_List_Gen_Year(strFindString, strColumn)

                Case "Distributor", "Label", "Era", "Media_Type", "Rating", "VideoCategory", "Stars"
                    Stat_Specific_List(strFindString, strColumn)

            End Select

            With frmStatsResults
                If .dgvStatsResults.RowCount > 0 Then

                    With .dgvStatsResults
                        .ColumnHeadersVisible = True
                        .Columns(0).Name = "Database"
                        .Columns(1).Name = "Artist/Star"
                        .Columns(2).Name = "Title"
                        ' The fourth header takes the searched column's name. For example, a year
                        ' search labels it Release_Year.
                        .Columns(3).Name = strColumn
                        .Columns(4).Name = "ID"
                        .Columns("ID").Visible = False

                    End With

                    .lblStatusStatResCount.Text = .dgvStatsResults.RowCount.ToString & " record(s) found."

                    If frmStatsResults.Visible = False Then
                        .Left = Me.Left
                        .Top = Me.Top
                        .Show()
                    Else
                        If frmStatsResults.Visible = True Then frmStatsResults.WindowState = FormWindowState.Normal
                    End If
                End If
                .Text = "List Results - " & strFindString
                .tsbStatResultCopyFile.Enabled = True
                .tsbStatResultGoto.Enabled = True
            End With
            If frmStatsResults.dgvStatsResults.RowCount = 0 And frmStatsResults.Visible = False Then
                MessageBox.Show("No results could be found.", "No Results", MessageBoxButtons.OK, _
                                MessageBoxIcon.Information)
            ElseIf frmStatsResults.dgvStatsResults.RowCount = 0 And frmStatsResults.Visible = True Then
                With frmStatsResults
                    .tsbStatResultCopyFile.Enabled = False
                    .tsbStatResultGoto.Enabled = False
                    .Text = .Text & " - No Results"
                End With
            End If

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Statistics List Search Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Moves the selection off a "&lt;deleted&gt;" placeholder in the value list, so a deleted
    ''' entry cannot be used as a search value.
    ''' </summary>
    Private Sub cbStatsListSelect_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbStatsListSelect.SelectedIndexChanged
        ' Selection changes caused by the load are ignored.
        If blnFormOpening = True Then Exit Sub
        ' With one item or none there is no other entry to move to, so a lone placeholder is left
        ' as it is. For example, with items A, <deleted>, <deleted>, B, choosing index 1 moves to
        ' 2 and then to 3, which selects B.
        If cbStatsListSelect.Items.Count > 1 Then
            If cbStatsListSelect.Text = "<deleted>" Then
                ' The "<deleted>" placeholder is skipped by moving to the next item. Setting
                ' SelectedIndex raises this event again, so a run of placeholders is passed over
                ' one by one. A placeholder in the last place clears the selection instead.
                If cbStatsListSelect.SelectedIndex < cbStatsListSelect.Items.Count - 1 Then
                    cbStatsListSelect.SelectedIndex += 1
                Else
                    cbStatsListSelect.SelectedIndex = -1
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Text colour changes while the pointer is over the export button.
    ''' </summary>
    Private Sub tsbStatisticsText_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbStatisticsCopyFile.MouseEnter
        tsbStatisticsCopyFile.ForeColor = colStatEnter
    End Sub
    Private Sub tsbStatisticsText_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbStatisticsCopyFile.MouseLeave
        tsbStatisticsCopyFile.ForeColor = colStatLeave
    End Sub
    ''' <summary>
    ''' The close button uses the same hover colours as the export button.
    ''' </summary>
    Private Sub tsbStatisticsClose_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbStatisticsClose.MouseEnter
        tsbStatisticsClose.ForeColor = colStatEnter
    End Sub
    Private Sub tsbStatisticsClose_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbStatisticsClose.MouseLeave
        tsbStatisticsClose.ForeColor = colStatLeave
    End Sub
End Class
