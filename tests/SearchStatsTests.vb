Imports System.Reflection

Public Class SearchStatsTests

    ''' <summary>Three CDs (one a compilation), two DVDs and a compilation track, as a user would have entered them.</summary>
    Private Shared Sub Seed(ByVal ParamArray strMore As String())
        ' All inserts share one connection, with the six base rows first and then strMore in the
        ' order given. The base data gives "drake" four hits: the Drake CD, the Nick Drake CD, the
        ' DVD starring Drake Bell and the compilation track.
        Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & strApplicationPath & "/amm_main_db.mdb")
            cn.Open()
            For Each strSql As String In New String() {
                "INSERT INTO CDCol (Artist, Album, Distributor, Release_Year, CD_Count) VALUES ('Drake', 'Take Care', 'UNIVERSAL', '2011', 1)",
                "INSERT INTO CDCol (Artist, Album, Distributor, Release_Year, CD_Count, VA_Compilation) VALUES ('Various Artists', 'Now Hits 50', 'SONY', '2015', 2, 'CD')",
                "INSERT INTO CDCol (Artist, Album, Distributor, Release_Year, CD_Count) VALUES ('Nick Drake', 'Pink Moon', 'ISLAND', '1972', 1)",
                "INSERT INTO DVDCol (Starring, Title, Genre, Rating, Stars, Disc_Count) VALUES ('Drake Bell', 'Superhero Movie', 'COMEDY', 'PG-13', 3, 1)",
                "INSERT INTO DVDCol (Starring, Title, Genre, Rating, Stars, Disc_Count) VALUES ('Tom Hanks', 'Big', 'COMEDY', 'PG', 4, 1)",
                "INSERT INTO VACompSong (Song_Title, Artist, Album, Media_Nr) VALUES ('Hotline Bling', 'Drake', 'Now Hits 50', 'CD 1')"}.Concat(strMore)
                Using cmd As New Mono.Data.Sqlite.SqliteCommand(strSql, cn)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    Private Shared Function Column(ByVal dgv As DataGridView, ByVal strColumn As String) As String()
        ' The grid's new-row line is skipped so that only records are returned, in display order.
        Return dgv.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(strColumn).Value)).ToArray()
    End Function

    Private Shared Function RowOf(ByVal dgv As DataGridView, ByVal strColumn As String, ByVal strValue As String) As DataGridViewRow
        ' First throws when no row holds the value, so a missing record fails the test at the
        ' lookup itself.
        Return dgv.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(strColumn).Value) = strValue)
    End Function

    ''' <summary>Raises a control's protected On... event method, as Windows does for a user's click.</summary>
    Private Shared Sub Raise(ByVal target As Control, ByVal strMethod As String, ByVal e As EventArgs)
        ' GetMethod looks for a non-public instance method whose one parameter is exactly e's
        ' runtime type. So e must be the type the On... method declares, e.g. MouseEventArgs for
        ' OnMouseDown. With no match GetMethod returns Nothing, and the Invoke throws.
        target.GetType().GetMethod(strMethod, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    <Fact>
    Public Sub FindListsTheMatchesOfEveryCollectionAndLocationOpensOne()
        RunProgram(Sub()
                       StartProgram()
                       Seed()

                       ' Lower-case "drake" must still find all four rows, so the plain find
                       ' ignores case. Result order isn't tested, because the database names are
                       ' sorted before the comparison.
                       Forms.MainForm.tstextFind.Text = "drake"
                       Forms.MainForm.tssbFind.PerformButtonClick()

                       Dim dgv As DataGridView = Forms.frmSearchResults.dgvSearchResults
                       Assert.True(Forms.frmSearchResults.Visible)
                       Assert.Equal({"CDCol", "CDCol", "DVDCol", "VACompSong"}, Column(dgv, "Database").OrderBy(Function(s) s))
                       ' Any cell of the Take Care row will do. Go to must load the CD index and
                       ' select that album in the main grid.
                       dgv.CurrentCell = RowOf(dgv, "Album Title", "Take Care").Cells("Database")
                       Forms.frmSearchResults.tsbSearchResGoto.PerformClick()

                       Assert.Equal("CD Collection Index", Forms.MainForm.lblLoadedDB.Text)
                       Assert.Equal("Take Care", Forms.MainForm.dgvMain.SelectedRows(0).Cells("Album").Value)
                   End Sub)
    End Sub

    <Fact>
    Public Sub FindAfterSwitchingCollectionsListsEachHitAndRejectOnce()
        RunProgram(Sub()
                       StartProgram()
                       Seed("INSERT INTO Rejects (File_Name, Import_From) VALUES ('Drake - Jumpman.mp3', 'FILE')",
                            "INSERT INTO Cassette_Audio_Custom (Heading, Title1, Artist1) VALUES ('Road Mix', 'Marvins Room', 'Drake')")
                       ' Two collections are opened in turn, so the find runs after collection
                       ' switches rather than straight after start-up.
                       Forms.MainForm.CDCollectionTSMI.PerformClick()
                       Forms.MainForm.DVDCollectionTSMI.PerformClick()

                       Forms.MainForm.tstextFind.Text = "drake"

                       ' The same find runs twice, and both times exactly six rows must come back:
                       ' one per hit plus the reject. The second run must not add to the first.
                       For intFind As Integer = 1 To 2
                           Forms.MainForm.tssbFind.PerformButtonClick()
                           Assert.Equal({"Cassette_Audio_Custom", "CDCol", "CDCol", "DVDCol", "Rejects", "VACompSong"}, Column(Forms.frmSearchResults.dgvSearchResults, "Database").OrderBy(Function(s) s))
                           Assert.Equal("6 record(s) total.", Forms.frmSearchResults.lblStatusRecordsSR.Text)
                       Next
                   End Sub)
    End Sub

    <Fact>
    Public Sub CaseSensitiveAndWholeWordFindsNarrowTheMatches()
        RunProgram(Sub()
                       StartProgram()
                       Seed()

                       Forms.MainForm.tstextFind.Text = "drake"
                       ' Exact match respects case. Every seeded value spells Drake with a
                       ' capital, so "drake" finds nothing, a message appears, and no results form
                       ' is shown.
                       Forms.MainForm.tsmiFindExact.PerformClick()
                       Assert.Contains(Dialogs, Function(d) d.Contains("Records containing a phrase exactly like 'drake' was not found in any database."))
                       Assert.False(Forms.frmSearchResults.Visible)

                       Forms.MainForm.tstextFind.Text = "Drake"
                       Forms.MainForm.tsmiFindExact.PerformClick()
                       ' With a capital, "Drake" finds the same four rows as the plain find.
                       Assert.Equal(4, Forms.frmSearchResults.dgvSearchResults.RowCount)

                       Forms.MainForm.tstextFind.Text = "drake"
                       Forms.MainForm.tsmiFindEqual.PerformClick()
                       ' Only values equal to the whole phrase, ignoring case, remain. Nick Drake
                       ' and Drake Bell drop out, leaving the CD artist and the compilation
                       ' track's artist.
                       Assert.Equal({"Drake", "Drake"}, Column(Forms.frmSearchResults.dgvSearchResults, "Track/Video Artist"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub FindWithTheBoxUntouchedFindsNothing()
        RunProgram(Sub()
                       StartProgram()
                       Seed()

                       ' Nothing was typed, so the box still holds its placeholder text. The find
                       ' searches for it as a phrase and reports it as not found.
                       Forms.MainForm.tssbFind.PerformButtonClick()

                       Assert.Contains(Dialogs, Function(d) d.Contains("'Search...' was not found in any database."))
                       Assert.False(Forms.frmSearchResults.Visible)
                       ' Clicking the box must clear the placeholder, which the empty text then
                       ' shows.
                       Forms.MainForm.tstextFind.PerformClick()
                       Assert.Equal("", Forms.MainForm.tstextFind.Text)
                   End Sub)
    End Sub

    <Fact>
    Public Sub QuickSearchSelectsTheMatchingRowOfTheOpenCollection()
        RunProgram(Sub()
                       StartProgram()
                       Seed()
                       Forms.MainForm.CDCollectionTSMI.PerformClick()

                       Forms.MainForm.tstextFind.Text = "Nick Drake"
                       ' Only the Nick Drake row may end up selected; the Drake row doesn't match
                       ' the full phrase.
                       Forms.MainForm.tsmiQuickSearch.PerformClick()

                       Assert.Equal({"Nick Drake"}, Forms.MainForm.dgvMain.SelectedRows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("Artist").Value)))
                   End Sub)
    End Sub

    <Fact>
    Public Sub AdvancedSearchFindsFilmsByRating()
        RunProgram(Sub()
                       StartProgram()
                       Seed()

                       Forms.MainForm.tsmiAdvSearch.PerformClick()
                       With Forms.frmAdvancedSearch
                           Assert.True(.Visible)
                           ' A rating search on film rating with PG exactly keeps the PG-13 comedy
                           ' out, leaving only Big.
                           .radbtnAdvSearchRating.Checked = True
                           .radbtnAdvSearchFilmRating.Checked = True
                           .cbAdvSearchFilmRating.SelectedItem = "PG"
                           .btnAdvSearchFind.PerformClick()
                       End With

                       Assert.Equal({"Big"}, Column(Forms.frmSearchResults.dgvSearchResults, "Song/Video Title"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub AdvancedSearchOfAllDatabasesLeavesOutTheRejectsOnly()
        RunProgram(Sub()
                       StartProgram()
                       ' These rows put "moon" in a video, a reject, a wishlist item and a custom
                       ' cassette. With Pink Moon on CD that makes five matches. The reject must
                       ' be left out, which gives four.
                       Seed("INSERT INTO VideoCol (VideoTitle) VALUES ('Moon Landing')", "INSERT INTO Rejects (File_Name) VALUES ('moon.mp3')",
                            "INSERT INTO WishlistData (List_Name, Artist, Title, Media) VALUES ('FOLK', 'Nick Drake', 'Moon Songs', 'AUDIO')",
                            "INSERT INTO Cassette_Audio_Custom (Heading, Title1, Artist1) VALUES ('Night Mix', 'Moon River', 'Andy Williams')")

                       Forms.MainForm.tsmiAdvSearch.PerformClick()
                       Forms.frmAdvancedSearch.txtAdvSearchPhrase.Text = "moon"
                       Forms.frmAdvancedSearch.btnAdvSearchFind.PerformClick()

                       ' WishlistData hits are reported under the name Wishlists.
                       Assert.Equal({"Cassette_Audio_Custom", "CDCol", "VideoCol", "Wishlists"}, Column(Forms.frmSearchResults.dgvSearchResults, "Database").OrderBy(Function(s) s))
                       Assert.Equal("4 record(s) total.", Forms.frmSearchResults.lblStatusRecordsSR.Text)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ListCompilationContentsListsTheTracksOfTheSelectedAlbum()
        RunProgram(Sub()
                       StartProgram()
                       Seed()
                       Forms.MainForm.CDCollectionTSMI.PerformClick()

                       With Forms.MainForm.dgvMain
                           ' The current cell goes on the compilation row. Its contents come from
                           ' the VACompSong track of the same album, Now Hits 50.
                           .CurrentCell = RowOf(Forms.MainForm.dgvMain, "Artist", "Various Artists").Cells("Artist")
                       End With
                       Forms.MainForm.tsbListCompContents.PerformClick()

                       Assert.Equal("Compilation Album Contents", Forms.frmSearchResults.tslSearchResultsMain.Text)
                       Assert.Equal({"Hotline Bling"}, Column(Forms.frmSearchResults.dgvSearchResults, "Song_Title"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub WishlistLookupNamesTheCollectionsHoldingTheItem()
        RunProgram(Sub()
                       StartProgram()
                       Seed("INSERT INTO WishlistData (List_Name, Artist, Title, Media) VALUES ('ROCK', 'Drake', 'Take Care', 'Audio')")
                       ' The lookup button stays off until wishlists are the loaded view.
                       Assert.False(Forms.MainForm.tsbWishLookup.Enabled)
                       ' The wishlists shown in the main grid, as the wishlist menu shows them.
                       ConnectWLDB()
                       Forms.MainForm.dgvMain.DataSource = g_dtWishlists
                       ' The label text is what the record tools follow, as the record-tools test
                       ' also shows by enabling the lookup through the label alone.
                       Forms.MainForm.lblLoadedDB.Text = "Wishlists"

                       Forms.MainForm.tsbWishLookup.PerformClick()

                       Assert.Contains(Dialogs, Function(d) d.StartsWith("Wishlist Item Lookup: The wishlist item was found in:") AndAlso
                                                            d.Contains("Database :CDCol") AndAlso d.Contains("Title/Album: Take Care"))
                       Forms.MainForm.tstextFind.Text = "Take Care"
                       Forms.MainForm.tssbFind.PerformButtonClick()
                       ' A plain find for Take Care returns one row, the CD; the wishlist item
                       ' with the same title isn't among the results.
                       Assert.Equal(1, Forms.frmSearchResults.dgvSearchResults.RowCount)
                   End Sub)
    End Sub

    <Fact>
    Public Sub SortOrdersTheGridByTheChosenColumns()
        RunProgram(Sub()
                       StartProgram()
                       Seed("INSERT INTO CDCol (Artist, Album, CD_Count) VALUES ('Drake', 'Nothing Was The Same', 1)")
                       Forms.MainForm.CDCollectionTSMI.PerformClick()
                       OnDialog = Sub(f)
                                      If TypeOf f Is frmMainSort Then
                                          With DirectCast(f, frmMainSort)
                                              ' The first key is set to its last entry, and the
                                              ' second key to Album. Then the first key becomes
                                              ' Artist, Z to A. Album is set for the second key
                                              ' again after the first changes, so that it holds
                                              ' when the sort runs.
                                              .cbSort1.SelectedIndex = .cbSort1.Items.Count - 1
                                              .cbSort2.SelectedItem = "Album"
                                              .cbSort1.SelectedItem = "Artist"
                                              .cbSortDir1.SelectedItem = "Z to A"
                                              .cbSort2.SelectedItem = "Album"
                                              .btnSortSort.PerformClick()
                                          End With
                                      End If
                                  End Sub

                       Forms.MainForm.tsbSort.PerformClick()

                       ' Artist Z to A gives Various Artists, then Nick Drake, then the two Drake
                       ' CDs. Album orders those two A to Z: Nothing Was The Same before Take
                       ' Care.
                       Assert.Equal({"Now Hits 50", "Pink Moon", "Nothing Was The Same", "Take Care"}, Column(Forms.MainForm.dgvMain, "Album"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub StatisticsCountTheRecordsAndFindAnArtistsAlbums()
        RunProgram(Sub()
                       StartProgram()
                       Seed()
                       Dim strTotal As String = Nothing
                       Dim strAlbums() As String = Nothing
                       OnDialog = Sub(f)
                                      ' The Nothing check limits the work to the first statistics
                                      ' form shown. The results form opened from it is read
                                      ' through Forms while the handler is still running.
                                      If TypeOf f Is frmStatistics AndAlso strTotal Is Nothing Then
                                          With DirectCast(f, frmStatistics)
                                              ' The first row's figure is the total across
                                              ' collections: 3 CDs, 2 DVDs and 1 compilation track
                                              ' make 6.
                                              strTotal = CStr(.dgvStats.Rows(0).Cells("Data").Value)
                                              .cbStatsArtists.SelectedItem = "Drake"
                                              ' Drake's albums are Take Care and Now Hits 50, the
                                              ' latter through the compilation track. Pink Moon by
                                              ' Nick Drake is not included.
                                              .btnStatsArtistAlbumFind.PerformClick()
                                          End With
                                          With Forms.frmStatsResults
                                              strAlbums = Column(.dgvStatsResults, "Album")
                                              .dgvStatsResults.CurrentCell = RowOf(.dgvStatsResults, "Album", "Take Care").Cells("Database")
                                              .tsbStatResultGoto.PerformClick()
                                          End With
                                      End If
                                  End Sub

                       Forms.MainForm.tsbStatistics.PerformClick()

                       Assert.Equal("6", strTotal)
                       Assert.Equal({"Now Hits 50", "Take Care"}, strAlbums)
                       Assert.Equal("CD Collection Index", Forms.MainForm.lblLoadedDB.Text)
                       Assert.Equal("Take Care", Forms.MainForm.dgvMain.SelectedRows(0).Cells("Album").Value)
                   End Sub)
    End Sub

    <Fact>
    Public Sub StatisticsCountMusicVideosOnceAndShowCustomCassettesWithoutTitles()
        RunProgram(Sub()
                       StartProgram()
                       Seed("INSERT INTO VideoCol (VideoTitle, VideoArtist, VideoCategory) VALUES ('Hotline Bling', 'Drake', 'MUSIC')",
                            "INSERT INTO VideoCol (VideoTitle, VideoCategory) VALUES ('Big', 'MOVIE')",
                            "INSERT INTO Cassette_Audio_Custom (Heading) VALUES ('Empty Tape')")

                       With Forms.frmStatistics
                           .Show()
                           ' Both seeded song titles are Hotline Bling: the compilation track and
                           ' the music video. A total of 2 means the video counts once and the
                           ' film Big not at all.
                           Assert.Equal("2", RowOf(.dgvStats, "Description", "Total song titles").Cells("Data").Value)
                           ' Single throws unless exactly one node carries that key. The custom
                           ' cassette figures are 1 for the tape and 0 for the other two, as the
                           ' tape has only a heading.
                           .treeviewStatistics.SelectedNode = .treeviewStatistics.Nodes.Find("nodeCassAuCu", True).Single()
                           Assert.Equal({"1", "0", "0"}, Column(.dgvStats, "Data"))
                       End With
                   End Sub)
    End Sub

    <Fact>
    Public Sub StatisticsFindSongsStarsAndListItemsOrSayThereAreNone()
        RunProgram(Sub()
                       StartProgram()
                       Seed("INSERT INTO MP3Col (TrackTitle, TrackArtist, AlbumTitle, ReleaseYear) VALUES ('Headlines', 'Drake', 'Take Care', '2011')",
                            "INSERT INTO Rejects (File_Name, Import_From) VALUES ('Drake - Jumpman.mp3', 'FILE')")
                       Dim lstFound As New List(Of String)
                       ' The helper selects the item by exact text (2011 becomes "2011" through
                       ' ToString) and clicks the button. It records the result grid as rows of
                       ' four cells joined by "/", with rows joined by commas.
                       Dim find As Action(Of ComboBox, Object, Button) =
                           Sub(cb, item, btn)
                               cb.SelectedIndex = cb.FindStringExact(item.ToString)
                               btn.PerformClick()
                               lstFound.Add(String.Join(",", Forms.frmStatsResults.dgvStatsResults.Rows.Cast(Of DataGridViewRow).Select(
                                            Function(r) r.Cells(0).Value & "/" & r.Cells(1).Value & "/" & r.Cells(2).Value & "/" & r.Cells(3).Value)))
                           End Sub

                       With Forms.frmStatistics
                           .Show()
                           ' With audio and rejects included, the search finds the compilation
                           ' track, the Headlines MP3 and the reject file; the reject's empty
                           ' cells leave trailing slashes.
                           find(.cbStatsArtists, "Drake", .btnStatsSongFind)
                           .checkStatsIncludeAudio.Checked = False
                           .checkStatsIncludeReject.Checked = False
                           ' With audio and rejects off, both this search and the song search
                           ' return only the compilation track.
                           find(.cbStatsArtists, "Drake", .btnStatsSongFind)
                           find(.cbStatsSongs, "Hotline Bling", .btnStatsArtistFind)
                           find(.cbStatsStars, "Tom Hanks", .btnStatsMovieFind)
                           ' With audio back on, the 2011 list finds the Take Care CD and the
                           ' Headlines MP3, and the ISLAND list finds Pink Moon.
                           .checkStatsIncludeAudio.Checked = True
                           .cbStatsListMain.SelectedItem = "Release Year"
                           find(.cbStatsListSelect, 2011, .btnStatsListFind)
                           .cbStatsListMain.SelectedItem = "Distributor"
                           find(.cbStatsListSelect, "ISLAND", .btnStatsListFind)
                           ' The results form is closed so that the last search, which finds no
                           ' songs for Nick Drake, records an empty string instead of the earlier
                           ' rows. It also raises the No Results message.
                           Forms.frmStatsResults.Close()
                           find(.cbStatsArtists, "Nick Drake", .btnStatsSongFind)
                       End With

                       Assert.Equal({"VACompSong/Hotline Bling/Drake/Now Hits 50,MP3Col/Headlines/Drake/Take Care,Rejects/Drake - Jumpman.mp3//",
                                     "VACompSong/Hotline Bling/Drake/Now Hits 50",
                                     "VACompSong/Hotline Bling/Drake/Now Hits 50",
                                     "DVDCol/Tom Hanks/Big/COMEDY",
                                     "CDCol/Drake/Take Care/2011,MP3Col/Drake/Headlines/2011",
                                     "CDCol/Nick Drake/Pink Moon/ISLAND",
                                     ""}, lstFound)
                       Assert.Contains("No Results: No results could be found.", Dialogs)
                   End Sub)
    End Sub

    <Fact>
    Public Sub StatisticsFileCopyWritesTheFiguresToATextFile()
        RunProgram(Sub()
                       StartProgram()
                       Seed()
                       ' Export sits under strApplicationPath. The Finally resets the setting even
                       ' if the copy throws, and the file is read after that reset.
                       Dim strFolder As String = Path.Combine(strApplicationPath, "Export")
                       Directory.CreateDirectory(strFolder)
                       SyvoRix.My.MySettings.Default.TextFileFolder = strFolder
                       Try
                           Forms.frmStatistics.Show()
                           Forms.frmStatistics.tsbStatisticsCopyFile.PerformClick()
                       Finally
                           SyvoRix.My.MySettings.Default.TextFileFolder = ""
                       End Try

                       ' Single requires the folder to hold exactly one file.
                       Dim strText As String = File.ReadAllText(Directory.GetFiles(strFolder).Single())
                       ' The expected line is the label, then padding, then a bar before the total
                       ' of 6.
                       Assert.Matches("Total items \(all databases\)\s+\|6", strText)
                   End Sub)
    End Sub

    <Fact>
    Public Sub AClickEnablesTheRecordButtonsAndADoubleClickOpensTheEditor()
        RunProgram(Sub()
                       StartProgram()
                       Seed()
                       Forms.MainForm.CDCollectionTSMI.PerformClick()
                       Dim dgv As DataGridView = Forms.MainForm.dgvMain
                       Assert.False(Forms.MainForm.EditRecordTSMI.Enabled)
                       ' A point 2 pixels inside the new-row line's second cell stands in for the
                       ' user's click. Mouse down, mouse up and cell click are raised in the order
                       ' Windows sends them.
                       Dim rectNew As Rectangle = dgv.GetCellDisplayRectangle(1, dgv.NewRowIndex, False)
                       Raise(dgv, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, rectNew.X + 2, rectNew.Y + 2, 0))
                       Raise(dgv, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, rectNew.X + 2, rectNew.Y + 2, 0))
                       Raise(dgv, "OnCellClick", New DataGridViewCellEventArgs(1, dgv.NewRowIndex))
                       Assert.False(Forms.MainForm.EditRecordTSMI.Enabled)
                       ' Clicking the new-row line neither enables editing nor adds a record, so
                       ' the CD view still holds 3 rows.
                       Assert.Equal(3, g_dtCDCol.DefaultView.Count)

                       ' With batch delete on, a click on a record leaves editing off. With it
                       ' off, the same click enables both edit and delete.
                       blnBatchDeleteSet = True
                       Raise(dgv, "OnCellClick", New DataGridViewCellEventArgs(1, 1))
                       Assert.False(Forms.MainForm.tsbRecordEdit.Enabled)
                       blnBatchDeleteSet = False
                       Raise(dgv, "OnCellClick", New DataGridViewCellEventArgs(1, 1))
                       Assert.True(Forms.MainForm.tsbRecordEdit.Enabled AndAlso Forms.MainForm.DeleteRecordTSMI.Enabled)

                       Dim lstOpened As New List(Of String)
                       ' Every form shown is recorded by name. A double-click on the new-row line
                       ' must open none, while one on a record must open frmDBManager.
                       OnDialog = Sub(f) lstOpened.Add(f.Name)
                       Raise(dgv, "OnCellDoubleClick", New DataGridViewCellEventArgs(1, dgv.NewRowIndex))
                       Assert.Empty(lstOpened)
                       Raise(dgv, "OnCellDoubleClick", New DataGridViewCellEventArgs(1, 1))
                       Assert.Contains("frmDBManager", lstOpened)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ARightClickMakesTheRowUnderTheMouseCurrent()
        RunProgram(Sub()
                       StartProgram()
                       Seed()
                       Forms.MainForm.CDCollectionTSMI.PerformClick()
                       Dim dgv As DataGridView = Forms.MainForm.dgvMain
                       ' This is row 2's Album cell. Only a right-button mouse-up is raised, and
                       ' that alone must make row 2 current.
                       Dim rect As Rectangle = dgv.GetCellDisplayRectangle(dgv.Columns("Album").Index, 2, False)

                       Raise(dgv, "OnMouseUp", New MouseEventArgs(MouseButtons.Right, 1, rect.X + 2, rect.Y + 2, 0))

                       Assert.Equal(2, dgv.CurrentRow.Index)
                   End Sub)
    End Sub

    <Fact>
    Public Sub TheLoadedCollectionSetsItsRecordTools()
        RunProgram(Sub()
                       StartProgram()
                       Seed()

                       ' Loading the CD collection enables the compilation tools and loading the
                       ' DVD collection disables them. Setting the label to Wishlists alone
                       ' enables the lookup.
                       Forms.MainForm.CDCollectionTSMI.PerformClick()
                       Assert.True(Forms.MainForm.ListCompContTSMI.Enabled)
                       Forms.MainForm.DVDCollectionTSMI.PerformClick()
                       Assert.False(Forms.MainForm.tsbListCompContents.Enabled)
                       Forms.MainForm.lblLoadedDB.Text = "Wishlists"
                       Assert.True(Forms.MainForm.LookupWishlistItemTSMI.Enabled)
                   End Sub)
    End Sub

    <Fact>
    Public Sub CopyPutsTheRowsTitleOrAlbumOnTheClipboard()
        RunProgram(Sub()
                       StartProgram()
                       Seed("INSERT INTO WishlistData (List_Name, Artist, Title, Media) VALUES ('Birthday', 'Abba', 'Waterloo', 'Audio')")
                       Forms.MainForm.CDCollectionTSMI.PerformClick()
                       ' The current cell is in Genre, yet the copies use the row: Artist - Album
                       ' for the title copy of a CD, and the album alone for the album copy.
                       Forms.MainForm.dgvMain.CurrentCell = RowOf(Forms.MainForm.dgvMain, "Artist", "Nick Drake").Cells("Genre")

                       Forms.MainForm.cmnuMainDGVCopyTitle.PerformClick()
                       Assert.Equal("Nick Drake - Pink Moon", Clipboard.GetText())
                       Forms.MainForm.cmnuMainDGVCopyAlbum.PerformClick()
                       Assert.Equal("Pink Moon", Clipboard.GetText())

                       ' For a wishlist row, the title copy gives Artist - Title instead.
                       Forms.MainForm.WLAllTSMI.PerformClick()
                       Forms.MainForm.dgvMain.CurrentCell = RowOf(Forms.MainForm.dgvMain, "Title", "Waterloo").Cells("Media")
                       Forms.MainForm.cmnuMainDGVCopyTitle.PerformClick()
                       Assert.Equal("Abba - Waterloo", Clipboard.GetText())
                   End Sub)
    End Sub

    <Fact>
    Public Sub SearchInternetOpensTheBrowserWindowOnTheRow()
        RunProgram(Sub()
                       StartProgram()
                       Seed()
                       Forms.MainForm.DVDCollectionTSMI.PerformClick()
                       ' The row is picked through its Title cell. The search must show the help
                       ' form as a visible window titled Webbrowser.
                       Forms.MainForm.dgvMain.CurrentCell = RowOf(Forms.MainForm.dgvMain, "Title", "Big").Cells("Title")

                       Forms.MainForm.cmnuMainDGVSearch.PerformClick()

                       With Forms.frmHelp
                           Assert.True(.Visible)
                           Assert.Equal("Webbrowser", .Text)
                       End With
                   End Sub)
    End Sub

End Class
