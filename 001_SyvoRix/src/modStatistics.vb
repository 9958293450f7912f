Imports System.IO
Imports System.Data.OleDb
Imports Microsoft.Office.Interop

Module modStatistics

    ''' <summary>
    ''' Number of entries placed so far in the temporary array of the current column pass in the
    ''' single-table Stats_ routines; each pass sets it to zero before filling, so its value means
    ''' nothing between passes or between routines.
    ''' </summary>
    Private intArrCntr As Integer
    ''' <summary>
    ''' Receives the sorted title array that Stats_GetAllSongs passes to Remove_Duplicates; inside
    ''' that function the parameter of the same name hides this field.
    ''' </summary>
    Private strArray() As String
    ''' <summary>
    ''' Loop index shared by most routines here. Because it lives at module level, a routine that
    ''' called another routine using i from inside its own loop over i would resume at the wrong
    ''' index; the chained calls in this module are made only after each loop has ended, and
    ''' DuplicationCheck declares its own local i instead.
    ''' </summary>
    Private i As Integer

#Region " Statistics - Overview DB"
    'Statistic information and view
    Public Sub Stats_Overview()
        ' This routine collects statistic data from the various tables in the database. It collects
        ' the number of items in all the tables and displays them in the statistics table.

        Dim intAllItems As Integer
        Dim intVAItems As Integer
        Dim intCDItems As Integer
        Dim intCDDiscs As Integer
        Dim intDVDItems As Integer
        Dim intDVDDiscs As Integer
        Dim intLPItems As Integer
        Dim intLPDiscs As Integer
        Dim intCassAudOriItems As Integer
        Dim intCassAudOriTapes As Integer
        Dim intCassAudCus As Integer
        Dim intCassVidOriItems As Integer
        Dim intCassVidOriTapes As Integer
        Dim intCassVidCus As Integer
        Dim intMP3Items As Integer
        Dim intMP3Rejects As Integer
        Dim intMP3All As Integer
        Dim intVideoCount As Integer
        Dim intVideoMovies As Integer
        Dim intVideoMusic As Integer
        Dim intVideoClips As Integer

        ' Counters start at zero; the three video category counters are not listed here and rely
        ' on the zero every local Integer receives at the start of each call.
        intAllItems = 0 : intVAItems = 0
        intCDItems = 0 : intCDDiscs = 0
        intDVDItems = 0 : intDVDDiscs = 0
        intLPItems = 0 : intLPDiscs = 0
        intMP3All = 0 : intVideoCount = 0
        intCassAudOriItems = 0 : intCassVidOriItems = 0
        intCassAudOriTapes = 0 : intCassVidOriTapes = 0
        intCassAudCus = 0 : intCassVidCus = 0

        ' Every count below reads the shared g_dt tables, so both connect calls are made before
        ' the first table is read.
        ConnectAllDB() : ConnectRejects()

        ' An exception anywhere in this block shows one message box and skips the call to
        ' Track_Artist_Album_Count, so the grid then holds only what was written before the
        ' failure.
        Try
            ' Get the number of current items from the databases
            intVAItems = g_dtCompSong.Rows.Count
            intCDItems = g_dtCDCol.Rows.Count
            ' DataTable.Compute over no rows yields DBNull, which cannot be turned into an
            ' Integer, so the disc sum is only taken when the table has rows. Example: three CD
            ' rows with CD_Count 1, 2 and 1 give 3 items and 4 discs.
            If intCDItems > 0 Then
                ' Only rows whose ID is above zero enter the sum, and the Object returned by
                ' Compute is converted to Integer on assignment.
                intCDDiscs = g_dtCDCol.Compute("Sum(CD_Count)", "ID > 0")
            Else
                intCDDiscs = 0
            End If

            intDVDItems = g_dtDVDCol.Rows.Count
            If intDVDItems > 0 Then
                intDVDDiscs = g_dtDVDCol.Compute("Sum(Disc_Count)", "ID > 0")
            Else
                intDVDDiscs = 0
            End If

            intLPItems = g_dtLPCol.Rows.Count
            If intLPItems > 0 Then
                intLPDiscs = g_dtLPCol.Compute("Sum(LP_Count)", "ID > 0")
            Else
                intLPDiscs = 0
            End If

            intCassAudOriItems = g_dtCassAudOri.Rows.Count
            If intCassAudOriItems > 0 Then
                intCassAudOriTapes = g_dtCassAudOri.Compute("Sum(Tape_Count)", "ID > 0")
            Else
                intCassAudOriTapes = 0
            End If

            intCassVidOriItems = g_dtCassVidOri.Rows.Count
            If intCassVidOriItems > 0 Then
                intCassVidOriTapes = g_dtCassVidOri.Compute("Sum(Tape_Count)", "ID > 0")
            Else
                intCassVidOriTapes = 0
            End If

            ' No tape sum is taken for the custom cassette tables; each custom record counts once
            ' as an item.
            intCassAudCus = g_dtCassAudCus.Rows.Count
            intCassVidCus = g_dtCassVidCus.Rows.Count

            intMP3Items = g_dtMP3.Rows.Count
            intMP3Rejects = g_dtRejects.Rows.Count
            ' Files listed in Rejects are added to the compressed audio records, so the compressed
            ' audio row shows both. Example: 30 MP3 rows and 2 rejects are displayed as 32.
            intMP3All = intMP3Items + intMP3Rejects

            ' Categories are matched exactly and case-sensitively against MUSIC, MOVIE and CLIP; a
            ' row with any other category is counted only in intVideoCount, which is just the
            ' table's row count reassigned on each pass.
            If g_dtVideoCol.Rows.Count > 0 Then
                For i = 0 To g_dtVideoCol.Rows.Count - 1
                    intVideoCount = g_dtVideoCol.Rows.Count
                    If g_dtVideoCol.Rows(i).Item("VideoCategory").ToString = "MUSIC" Then
                        intVideoMusic = (intVideoMusic + 1)
                    ElseIf g_dtVideoCol.Rows(i).Item("VideoCategory").ToString = "MOVIE" Then
                        intVideoMovies = (intVideoMovies + 1)
                    ElseIf g_dtVideoCol.Rows(i).Item("VideoCategory").ToString = "CLIP" Then
                        intVideoClips = (intVideoClips + 1)
                    End If
                Next
            End If

            ' The disc and tape sums are not part of this total, and videos enter it through their
            ' three categories rather than intVideoCount. Example: VA 10, CD 5, DVD 4, LP 2,
            ' cassettes 1 + 1 + 0 + 0, audio 32, music 3, movies 2, clips 1 give 61, while a table
            ' of 7 videos with one uncategorised row shows 7 on its own line.
            intAllItems = (intVAItems + intCDItems + intDVDItems + intLPItems + _
                                    intCassAudCus + intCassAudOriItems + intCassVidCus + intCassVidOriItems + intMP3All + _
                                    intVideoClips + intVideoMovies + intVideoMusic)

            ' Each position in this array pairs with the same position in arrStatsData to form one
            ' grid row, so a new label needs its value at the same index in the other array, and
            ' the fixed count of 18 rows below must change with them.
            arrStatsDescription = New String() {"Total items (all databases)", _
                                                "Compact disc (CD) items", _
                                                "Compact disc (CD) discs", _
                                                "Video disc (DVD, Blu-Ray) items", _
                                                "Video disc (DVD, Blu-Ray) discs", _
                                                "Vinyl record (LP) items", _
                                                "Vinyl record (LP) discs", _
                                                "Original audio cassette items", _
                                                "Original audio cassette tapes", _
                                                "Original video cassette items", _
                                                "Original video cassette tapes", _
                                                "Custom audio cassettes", _
                                                "Custom video cassettes", _
                                                "Compressed format audio", _
                                                "Compressed format video", _
                                                "Compressed format music videos", _
                                                "Compressed format films", _
                                                "Compressed format video clips"}

            ' Each Integer count becomes its text form as the String array is built.
            arrStatsData = New String() {intAllItems, _
                                         intCDItems, _
                                         intCDDiscs, _
                                         intDVDItems, _
                                         intDVDDiscs, _
                                         intLPItems, _
                                         intLPDiscs, _
                                         intCassAudOriItems, _
                                         intCassAudOriTapes, _
                                         intCassVidOriItems, _
                                         intCassVidOriTapes, _
                                         intCassAudCus, _
                                         intCassVidCus, _
                                         intMP3All, _
                                         intVideoCount, _
                                         intVideoMusic, _
                                         intVideoMovies, _
                                         intVideoClips}

            With frmStatistics.dgvStats
                ' The grid is cleared only here in the overview chain; Track_Artist_Album_Count
                ' and Star_Title_Count append to it and write rows 18 and 22 onward by absolute
                ' index.
                .Rows.Clear()
                .Rows.Add(18) ' Adds 18 empty rows to the table
                For i = 0 To 17
                    .Rows(i).Cells(0).Value = arrStatsDescription(i).ToString
                    .Rows(i).Cells(1).Value = arrStatsData(i).ToString
                Next
            End With

            'Call the next procedure
            Track_Artist_Album_Count()

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Statistics Overview Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Second step of the overview chain: appends four rows written at indexes 18 to 21, so it
    ''' needs the 18 overview rows to be in the grid already. Its totals add record counts and
    ''' filled slots rather than distinct names, so a name that appears in several records or tables
    ''' is counted each time.
    ''' </summary>
    Public Sub Track_Artist_Album_Count()
        ' This routine collects the individual song tracks, individual artists and albums that
        ' are available in the various databases.

        Dim intTrackTitle As Integer
        Dim intTrackArtist As Integer
        Dim intJukeSongTitle As Integer
        Dim intJukeSongArtist As Integer
        Dim intMP3Rejects As Integer
        Dim intMP3All As Integer
        Dim intMusicVideoTotal As Integer
        Dim intMusicVideoStar As Integer
        Dim intVAArtist As Integer
        Dim intCDArtist As Integer
        Dim intLPArtist As Integer
        Dim intAudOriArtist As Integer
        Dim intMP3Artist As Integer
        Dim intTrackCount As Integer
        Dim intArtistCount As Integer
        Dim intVAAlbum As Integer
        Dim intCDAlbum As Integer
        Dim intLPAlbum As Integer
        Dim intAudOriAlbum As Integer
        Dim intAlbumCount As Integer
        Dim intCounter As Integer

        Dim intLoop As Integer

        intTrackCount = 0 : intJukeSongTitle = 0 : intTrackTitle = 0
        intMP3All = 0 : intJukeSongArtist = 0 : intMP3Rejects = 0 : intMusicVideoTotal = 0
        intArtistCount = 0 : intVAArtist = 0 : intCDArtist = 0 : intLPArtist = 0 : intAudOriArtist = 0
        intTrackArtist = 0 : intMP3Artist = 0 : intMusicVideoStar = 0
        intAlbumCount = 0 : intVAAlbum = 0 : intCDAlbum = 0 : intLPAlbum = 0 : intAudOriAlbum = 0

        ' A failure stops the chain here with its own message, and Star_Title_Count is then not
        ' called.
        Try
            ' Get the number of current items from the databases
            For intLoop = 0 To (g_dtCassAudCus.Rows.Count - 1)
                ' Each custom cassette record has twenty numbered title and artist slots,
                ' Title1/Artist1 to Title20/Artist20; a slot adds to a count only when its text is
                ' non-empty, and a null cell reads as empty through ToString.
                For intCounter = 1 To 20
                    If Len(g_dtCassAudCus.Rows(intLoop).Item("Title" & intCounter).ToString) > 0 Then intTrackTitle = (intTrackTitle + 1)
                    If Len(g_dtCassAudCus.Rows(intLoop).Item("Artist" & intCounter).ToString) > 0 AndAlso _
                    g_dtCassAudCus.Rows(intLoop).Item("Artist" & intCounter).ToString <> "<none>" Then _
                    intTrackArtist = (intTrackArtist + 1)
                Next
            Next

            ' These are plain row counts: every compilation row is one song title, and every MP3
            ' row is counted once as a title through intJukeSongArtist and once as an artist
            ' through intMP3Artist.
            intJukeSongTitle = g_dtCompSong.Rows.Count
            intJukeSongArtist = g_dtMP3.Rows.Count
            intMP3Rejects = g_dtRejects.Rows.Count
            intMP3All = intJukeSongArtist + intMP3Rejects

            ' Each record of the compilation, CD, LP and original audio cassette tables adds one
            ' artist, so ten CDs by the same artist count as ten.
            intVAArtist = g_dtCompSong.Rows.Count
            intCDArtist = g_dtCDCol.Rows.Count
            intLPArtist = g_dtLPCol.Rows.Count
            intAudOriArtist = g_dtCassAudOri.Rows.Count

            intMP3Artist = g_dtMP3.Rows.Count

            ' A MUSIC video adds one to the song title total and one to the artist total; other
            ' categories are left out of both.
            For intLoop = 0 To (g_dtVideoCol.Rows.Count - 1)
                If g_dtVideoCol.Rows(intLoop).Item("VideoCategory").ToString = "MUSIC" Then
                    intMusicVideoTotal = (intMusicVideoTotal + 1)
                    intMusicVideoStar = (intMusicVideoStar + 1)
                End If
            Next

            ' Example: 120 compilation rows, 36 filled custom cassette title slots, 50 MP3 rows
            ' and 4 music videos give 120 + 36 + 50 + 4 = 210 song titles.
            intTrackCount = (intJukeSongTitle + intTrackTitle + intJukeSongArtist + intMusicVideoTotal)
            intArtistCount = (intVAArtist + intCDArtist + intLPArtist + intAudOriArtist + intTrackArtist + intMP3Artist + intMusicVideoStar)

            ' An album is counted for each row whose Album text is non-empty, so two rows naming
            ' the same album add two.
            For intCounter = 0 To (g_dtCompSong.Rows.Count - 1)
                If Len(g_dtCompSong.Rows(intCounter).Item("Album").ToString) > 0 Then intVAAlbum = (intVAAlbum + 1)
            Next

            For intCounter = 0 To (g_dtCDCol.Rows.Count - 1)
                If Len(g_dtCDCol.Rows(intCounter).Item("Album").ToString) > 0 Then intCDAlbum = (intCDAlbum + 1)
            Next

            For intCounter = 0 To (g_dtLPCol.Rows.Count - 1)
                If Len(g_dtLPCol.Rows(intCounter).Item("Album").ToString) > 0 Then intLPAlbum = (intLPAlbum + 1)
            Next

            For intCounter = 0 To (g_dtCassAudOri.Rows.Count - 1)
                If Len(g_dtCassAudOri.Rows(intCounter).Item("Album").ToString) > 0 Then intAudOriAlbum = (intAudOriAlbum + 1)
            Next

            intAlbumCount = (intVAAlbum + intCDAlbum + intLPAlbum + intAudOriAlbum)

            arrStatsDescription = New String() {"Total song titles", _
                                                "Total track artists", _
                                                "Total albums", _
                                                "Total reject titles"}

            arrStatsData = New String() {intTrackCount, _
                                         intArtistCount, _
                                         intAlbumCount, _
                                         intMP3Rejects}

            With frmStatistics.dgvStats
                ' Rows.Add appends after the 18 overview rows, which is why the new rows are
                ' addressed as 18 to 21 below.
                .Rows.Add(4) ' Adds 4 empty rows to the table
                For intLoop = 0 To 3
                    .Rows(intLoop + 18).Cells(0).Value = arrStatsDescription(intLoop).ToString
                    .Rows(intLoop + 18).Cells(1).Value = arrStatsData(intLoop).ToString
                Next
            End With

            'Call the next procedure
            Star_Title_Count()

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Statistics TAA Count Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Last step of the overview chain: appends rows written at indexes 22 to 25 for video titles
    ''' and stars, then resets the shared arrays and sets the status label to Overview once every
    ''' figure is in place.
    ''' </summary>
    Public Sub Star_Title_Count()
        ' This routine collects the individual stars and title in the DVD/VidCass and the MusicVideo/Film/Movie categories

        Dim intDVDStar As Integer
        Dim intDVDTitle As Integer
        Dim intVidOriStar As Integer
        Dim intVidOriTitle As Integer
        Dim intCustVidStar As Integer
        Dim intCustVidTitle As Integer
        Dim intCassVidOriStar As Integer
        Dim intCassVidOriTitle As Integer
        Dim intMovieVideoStar As Integer
        Dim intMovieVideoTotal As Integer
        Dim intCounter As Integer

        intCounter = 0
        intDVDTitle = 0 : intVidOriTitle = 0 : intDVDStar = 0 : intVidOriStar = 0
        intCustVidStar = 0 : intCustVidTitle = 0
        intCassVidOriStar = 0 : intCassVidOriTitle = 0
        intMovieVideoStar = 0 : intMovieVideoTotal = 0

        Try
            ' Get the number of current items from the databases
            For i = 0 To (g_dtCassVidCus.Rows.Count - 1)
                For intCounter = 1 To 20
                    If Len(g_dtCassVidCus.Rows(i).Item("Title" & intCounter).ToString) > 0 Then intCustVidTitle = (intCustVidTitle + 1)
                    If Len(g_dtCassVidCus.Rows(i).Item("Artist" & intCounter).ToString) > 0 AndAlso _
                    g_dtCassVidCus.Rows(i).Item("Artist" & intCounter).ToString <> "<none>" Then _
                    intCustVidStar = (intCustVidStar + 1)
                Next
            Next

            ' Each video disc and original video cassette record counts as one star entry and one
            ' title, whatever its Starring field holds. Example: 40 discs, 10 tapes and 25 filled
            ' custom star slots give 75 stars.
            intDVDStar = g_dtDVDCol.Rows.Count
            intVidOriStar = g_dtCassVidOri.Rows.Count
            intCassVidOriStar = (intDVDStar + intVidOriStar + intCustVidStar)

            intDVDTitle = g_dtDVDCol.Rows.Count
            intVidOriTitle = g_dtCassVidOri.Rows.Count
            intCassVidOriTitle = (intDVDTitle + intVidOriTitle + intCustVidTitle)

            ' Only MOVIE rows of the compressed video table count here; each adds one to both the
            ' film title and the film star totals, so the two rows show the same number.
            For i = 0 To (g_dtVideoCol.Rows.Count - 1)
                If g_dtVideoCol.Rows(i).Item("VideoCategory").ToString = "MOVIE" Then
                    intMovieVideoStar = (intMovieVideoStar + 1)
                    intMovieVideoTotal = (intMovieVideoTotal + 1)
                End If
            Next

            arrStatsDescription = New String() {"Video titles (DVD, Cassette)", _
                                                "Video stars (DVD, Cassette)", _
                                                "Compressed format video film titles", _
                                                "Compressed format video film stars"}

            arrStatsData = New String() {intCassVidOriTitle, _
                                         intCassVidOriStar, _
                                         intMovieVideoStar, _
                                         intMovieVideoTotal}

            With frmStatistics.dgvStats
                .Rows.Add(4) ' Adds 4 empty rows to the table
                For i = 0 To 3
                    .Rows(i + 22).Cells(0).Value = arrStatsDescription(i).ToString
                    .Rows(i + 22).Cells(1).Value = arrStatsData(i).ToString
                Next
            End With

            ' The shared arrays are reset once the grid has taken their text; the cells keep their
            ' own values.
            Array.Clear(arrStatsDescription, 0, UBound(arrStatsDescription))
            Array.Clear(arrStatsData, 0, UBound(arrStatsData))
            With frmStatistics
                .tslStatisticsDB.Text = "Overview"
            End With

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Statistics ST Count Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "   Statistics - CompSong Database"
    ''' <summary>
    ''' Shows four figures for the compilation table: its row count and the numbers of distinct song
    ''' titles, artists and albums. Each distinct count is made the same way: copy one column into a
    ''' temporary array, sort it, take Distinct and count what remains.
    ''' </summary>
    Public Sub Stats_CompSong()
        ' This routine collects the requested statistic data from the database table
        ' VACompSong and loads it into the arrays.

        Dim intTotalArtists As Integer
        Dim intTotalAlbums As Integer
        Dim intTotalSongTitles As Integer
        Dim strSongTitlesFilter As String
        Dim strArtistsFilter As String
        Dim strAlbumsFilter As String
        Dim arrSongTitleTemp() As String
        Dim arrArtistsTemp() As String
        Dim arrAlbumsTemp() As String
        Dim intTotalItems As Integer

        intTotalSongTitles = 0 : intTotalArtists = 0 : intTotalAlbums = 0

        Try
            ' The table is reloaded unless the main form reports this index as the loaded one, in
            ' which case g_dtCompSong is counted as it stands.
            If MainForm.lblLoadedDB.Text <> "Various Artists CD Collection Track Index" Then
                ' Make sure that the g_dataset.Tables("VACompSong") is empty before loading new data
                g_daCompSong = Nothing : g_cbCompSong = Nothing : g_dtCompSong.Clear()
                g_daCompSong = New OleDbDataAdapter("Select * From VACompSong", m_cnADONetConnection)
                ' OleDbCommandBuilder derives the adapter's insert, update and delete commands
                ' from its Select, keeping the shared adapter usable for saving after this reload.
                g_cbCompSong = New OleDbCommandBuilder(g_daCompSong)
                g_daCompSong.Fill(g_dtCompSong)
            End If

            intTotalItems = g_dtCompSong.Rows.Count
            If intTotalItems > 0 Then
                ' These sections collect the data for each column that will be displayed in the array and load it
                ' into the temporary array. The collected data is then sorted and duplicates are removed using
                ' the LINQ functions.

                ' Total track titles in the database
                intArrCntr = 0
                ' The array grows by one element per row through ReDim Preserve, which copies it
                ' each time; after the loop intArrCntr equals the row count.
                For i = 0 To (intTotalItems - 1)
                    ReDim Preserve arrSongTitleTemp(intArrCntr)
                    arrSongTitleTemp(intArrCntr) = g_dtCompSong.Rows(i).Item("Song_Title").ToString
                    intArrCntr = (intArrCntr + 1)
                Next
                ' Sorting is skipped for a single element; with no rows this section is never
                ' reached because of the row-count test above.
                If intArrCntr > 1 Then Array.Sort(arrSongTitleTemp)

                If intArrCntr > 0 Then
                    Dim arrSongTitles() As String
                    ' Distinct uses the default string comparer, which is ordinal and
                    ' case-sensitive, and an empty cell is a value of its own. Example: B, a, B
                    ' and an empty cell give three distinct values, since a and B differ and the
                    ' two B entries merge.
                    arrSongTitles = arrSongTitleTemp.Distinct().ToArray()
                    ' The loop counts the elements of the distinct array, which gives the same
                    ' figure as its Length.
                    For Each strSongTitlesFilter In arrSongTitles
                        intTotalSongTitles = (intTotalSongTitles + 1)
                    Next
                    Array.Clear(arrSongTitleTemp, 0, UBound(arrSongTitleTemp))
                End If

                ' Total track artists in the database
                intArrCntr = 0
                For i = 0 To (intTotalItems - 1)
                    ReDim Preserve arrArtistsTemp(intArrCntr)
                    arrArtistsTemp(intArrCntr) = g_dtCompSong.Rows(i).Item("Artist").ToString
                    intArrCntr = (intArrCntr + 1)
                Next
                If intArrCntr > 1 Then Array.Sort(arrArtistsTemp)

                If intArrCntr > 0 Then
                    Dim arrArtists() As String
                    arrArtists = arrArtistsTemp.Distinct().ToArray()
                    For Each strArtistsFilter In arrArtists
                        intTotalArtists = (intTotalArtists + 1)
                    Next
                    Array.Clear(arrArtistsTemp, 0, UBound(arrArtistsTemp))
                End If

                ' Total albums in the database
                intArrCntr = 0
                For i = 0 To (intTotalItems - 1)
                    ReDim Preserve arrAlbumsTemp(intArrCntr)
                    arrAlbumsTemp(intArrCntr) = g_dtCompSong.Rows(i).Item("Album").ToString
                    intArrCntr = (intArrCntr + 1)
                Next
                If intArrCntr > 1 Then Array.Sort(arrAlbumsTemp)

                If intArrCntr > 0 Then
                    Dim arrAlbums() As String
                    arrAlbums = arrAlbumsTemp.Distinct().ToArray()
                    For Each strAlbumsFilter In arrAlbums
                        intTotalAlbums = (intTotalAlbums + 1)
                    Next
                    Array.Clear(arrAlbumsTemp, 0, UBound(arrAlbumsTemp))
                End If
            End If

            ' With no rows every distinct count stays zero, so the grid still shows four rows,
            ' with zeros.
            arrStatsDescription = New String() {"Total items", _
                                                "Unique song titles", _
                                                "Unique artists", _
                                                "Unique albums"}

            arrStatsData = New String() {intTotalItems, _
                                         intTotalSongTitles, _
                                         intTotalArtists, _
                                         intTotalAlbums}

            ' Rows.Clear makes this view replace whatever the grid held, including the overview
            ' rows.
            With frmStatistics.dgvStats
                .Rows.Clear()
                .Rows.Add(4) ' Adds 4 empty rows to the table
                For i = 0 To 3
                    .Rows(i).Cells(0).Value = arrStatsDescription(i).ToString
                    .Rows(i).Cells(1).Value = arrStatsData(i).ToString
                Next
            End With

            Array.Clear(arrStatsDescription, 0, UBound(arrStatsDescription))
            Array.Clear(arrStatsData, 0, UBound(arrStatsData))
            With frmStatistics
                .tslStatisticsDB.Text = "Various Artists Compilation CD's"
            End With

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Statistics VA Song Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the CD table when it is not the loaded index and shows its record count with the
    ''' numbers of distinct artists and distinct albums, each found by collecting the column,
    ''' sorting it and counting the Distinct values.
    ''' </summary>
    Public Sub Stats_CD()
        ' This routine collects the requested statistic data from the database table
        ' CDCol and loads it into the arrays.

        Dim intTotalArtists As Integer
        Dim intTotalAlbums As Integer
        Dim strArtistsFilter As String
        Dim strAlbumsFilter As String
        Dim arrArtistsTemp() As String
        Dim arrAlbumsTemp() As String
        Dim intTotalItems As Integer

        intTotalArtists = 0 : intTotalAlbums = 0

        Try
            If MainForm.lblLoadedDB.Text <> "CD Collection Index" Then
                ' Make sure that the g_dataset.Tables("CDCol") is empty before loading new data
                g_daCDCol = Nothing : g_cbCDCol = Nothing : g_dtCDCol.Clear()
                g_daCDCol = New OleDbDataAdapter("Select * From CDCol", m_cnADONetConnection)
                g_cbCDCol = New OleDbCommandBuilder(g_daCDCol)
                g_daCDCol.Fill(g_dtCDCol)
            End If

            intTotalItems = g_dtCDCol.Rows.Count
            If intTotalItems > 0 Then
                ' These sections collect the data for each column that will be displayed in the array and load it
                ' into the temporary array. The collected data is then sorted and duplicates are removed using
                ' the LINQ functions.

                ' Total artists in the database
                intArrCntr = 0
                For i = 0 To (intTotalItems - 1)
                    ReDim Preserve arrArtistsTemp(intArrCntr)
                    arrArtistsTemp(intArrCntr) = g_dtCDCol.Rows(i).Item("Artist").ToString
                    intArrCntr = (intArrCntr + 1)
                Next
                If intArrCntr > 1 Then Array.Sort(arrArtistsTemp)

                If intArrCntr > 0 Then
                    Dim arrArtists() As String
                    ' Names that differ only in case count as separate artists, and an empty
                    ' artist cell counts as one value.
                    arrArtists = arrArtistsTemp.Distinct().ToArray()
                    For Each strArtistsFilter In arrArtists
                        intTotalArtists = (intTotalArtists + 1)
                    Next
                    Array.Clear(arrArtistsTemp, 0, UBound(arrArtistsTemp))
                End If

                ' Total albums in the database
                intArrCntr = 0
                For i = 0 To (intTotalItems - 1)
                    ReDim Preserve arrAlbumsTemp(intArrCntr)
                    arrAlbumsTemp(intArrCntr) = g_dtCDCol.Rows(i).Item("Album").ToString
                    intArrCntr = (intArrCntr + 1)
                Next
                If intArrCntr > 1 Then Array.Sort(arrAlbumsTemp)

                If intArrCntr > 0 Then
                    Dim arrAlbums() As String
                    arrAlbums = arrAlbumsTemp.Distinct().ToArray()
                    For Each strAlbumsFilter In arrAlbums
                        intTotalAlbums = (intTotalAlbums + 1)
                    Next
                    Array.Clear(arrAlbumsTemp, 0, UBound(arrAlbumsTemp))
                End If
            End If

            arrStatsDescription = New String() {"Total items", _
                                                "Unique artists", _
                                                "Unique albums"}

            ' Three labels and three values, so the grid loop below runs from 0 to 2; the row
            ' count, the loop bound and both arrays must stay the same length.
            arrStatsData = New String() {intTotalItems, _
                                         intTotalArtists, _
                                         intTotalAlbums}

            With frmStatistics.dgvStats
                .Rows.Clear()
                .Rows.Add(3) ' Adds 3 empty rows to the table
                For i = 0 To 2
                    .Rows(i).Cells(0).Value = arrStatsDescription(i).ToString
                    .Rows(i).Cells(1).Value = arrStatsData(i).ToString
                Next
            End With

            Array.Clear(arrStatsDescription, 0, UBound(arrStatsDescription))
            Array.Clear(arrStatsData, 0, UBound(arrStatsData))
            With frmStatistics
                .tslStatisticsDB.Text = "CD Collection"
            End With

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Statistics CD Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "   Statistics - VideoCol Database"
    ''' <summary>
    ''' Counts the video disc table: records plus distinct Title and Starring values. The Starring
    ''' field is taken whole, so a record naming several stars in one field adds one distinct
    ''' string, not one per star.
    ''' </summary>
    Public Sub Stats_DVD()
        ' This routine collects the requested statistic data from the database table
        ' DVDCol and loads it into the arrays.

        Dim intTotalTitles As Integer
        Dim intTotalStars As Integer
        Dim strTitleFilter As String
        Dim strStarsFilter As String
        Dim arrTitlesTemp() As String
        Dim arrStarsTemp() As String
        Dim intTotalItems As Integer

        intTotalStars = 0 : intTotalTitles = 0

        Try
            If MainForm.lblLoadedDB.Text <> "Video Disc Index" Then
                ' Make sure that the g_dataset.Tables("DVDCol") is empty before loading new data
                g_daDVDCol = Nothing : g_cbDVDCol = Nothing : g_dtDVDCol.Clear()
                g_daDVDCol = New OleDbDataAdapter("Select * From DVDCol", m_cnADONetConnection)
                g_cbDVDCol = New OleDbCommandBuilder(g_daDVDCol)
                g_daDVDCol.Fill(g_dtDVDCol)
            End If

            intTotalItems = g_dtDVDCol.Rows.Count
            If intTotalItems > 0 Then
                ' These sections collect the data for each column that will be displayed in the array and load it
                ' into the temporary array. The collected data is then sorted and duplicates are removed using
                ' the LINQ functions.

                ' Total stars in the database
                intArrCntr = 0
                For i = 0 To (intTotalItems - 1)
                    ReDim Preserve arrStarsTemp(intArrCntr)
                    arrStarsTemp(intArrCntr) = g_dtDVDCol.Rows(i).Item("Starring").ToString
                    intArrCntr = (intArrCntr + 1)
                Next
                If intArrCntr > 1 Then Array.Sort(arrStarsTemp)

                If intArrCntr > 0 Then
                    Dim arrStars() As String
                    arrStars = arrStarsTemp.Distinct().ToArray()
                    For Each strStarsFilter In arrStars
                        intTotalStars = (intTotalStars + 1)
                    Next
                    Array.Clear(arrStarsTemp, 0, UBound(arrStarsTemp))
                End If

                ' Total titles in the database
                intArrCntr = 0
                For i = 0 To (intTotalItems - 1)
                    ReDim Preserve arrTitlesTemp(intArrCntr)
                    arrTitlesTemp(intArrCntr) = g_dtDVDCol.Rows(i).Item("Title").ToString
                    intArrCntr = (intArrCntr + 1)
                Next
                If intArrCntr > 1 Then Array.Sort(arrTitlesTemp)

                If intArrCntr > 0 Then
                    Dim arrTitles() As String
                    arrTitles = arrTitlesTemp.Distinct().ToArray()
                    For Each strTitleFilter In arrTitles
                        intTotalTitles = (intTotalTitles + 1)
                    Next
                    Array.Clear(arrTitlesTemp, 0, UBound(arrTitlesTemp))
                End If
            End If

            ' The display order is items, titles, stars, while the collection above fills stars
            ' first; only the matching positions of the two arrays decide which figure goes with
            ' which label.
            arrStatsDescription = New String() {"Total items", _
                                                "Unique titles", _
                                                "Unique stars"}

            arrStatsData = New String() {intTotalItems, _
                                         intTotalTitles, _
                                         intTotalStars}

            With frmStatistics.dgvStats
                .Rows.Clear()
                .Rows.Add(3) ' Adds 3 empty rows to the table
                For i = 0 To 2
                    .Rows(i).Cells(0).Value = arrStatsDescription(i).ToString
                    .Rows(i).Cells(1).Value = arrStatsData(i).ToString
                Next
            End With

            Array.Clear(arrStatsDescription, 0, UBound(arrStatsDescription))
            Array.Clear(arrStatsData, 0, UBound(arrStatsData))
            With frmStatistics
                .tslStatisticsDB.Text = "Video Disc Collection"
            End With

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Statistics DVD Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the Stats_CD scheme to the vinyl table: record count plus distinct Artist and Album
    ''' values.
    ''' </summary>
    Public Sub Stats_LP()
        ' This routine collects the requested statistic data from the database table
        ' LPCol and loads it into the arrays.

        Dim intTotalArtists As Integer
        Dim intTotalAlbums As Integer
        Dim strArtistFilter As String
        Dim strAlbumFilter As String
        Dim arrArtistsTemp() As String
        Dim arrAlbumsTemp() As String
        Dim intTotalItems As Integer

        intTotalArtists = 0 : intTotalAlbums = 0

        Try
            ' The vinyl table is re-read only when another index is loaded in the main form; Clear
            ' comes before Fill so rows are not added to the old ones.
            If MainForm.lblLoadedDB.Text <> "Vinyl Record Collection Index" Then
                ' Make sure that the g_dataset.Tables("LPCol") is empty before loading new data
                g_daLPCol = Nothing : g_cbLPCol = Nothing : g_dtLPCol.Clear()
                g_daLPCol = New OleDbDataAdapter("Select * From LPCol", m_cnADONetConnection)
                g_cbLPCol = New OleDbCommandBuilder(g_daLPCol)
                g_daLPCol.Fill(g_dtLPCol)
            End If

            intTotalItems = g_dtLPCol.Rows.Count
            If intTotalItems > 0 Then
                ' These sections collect the data for each column that will be displayed in the array and load it
                ' into the temporary array. The collected data is then sorted and duplicates are removed using
                ' the LINQ functions.

                ' Total vinyl record (LP) artists in the database
                intArrCntr = 0
                For i = 0 To (intTotalItems - 1)
                    ReDim Preserve arrArtistsTemp(intArrCntr)
                    arrArtistsTemp(intArrCntr) = g_dtLPCol.Rows(i).Item("Artist").ToString
                    intArrCntr = (intArrCntr + 1)
                Next
                If intArrCntr > 1 Then Array.Sort(arrArtistsTemp)

                If intArrCntr > 0 Then
                    Dim arrArtists() As String
                    arrArtists = arrArtistsTemp.Distinct().ToArray()
                    For Each strArtistFilter In arrArtists
                        intTotalArtists = (intTotalArtists + 1)
                    Next
                    Array.Clear(arrArtistsTemp, 0, UBound(arrArtistsTemp))
                End If

                ' Total vinyl record (LP) albums in the database
                intArrCntr = 0
                For i = 0 To (intTotalItems - 1)
                    ReDim Preserve arrAlbumsTemp(intArrCntr)
                    arrAlbumsTemp(intArrCntr) = g_dtLPCol.Rows(i).Item("Album").ToString
                    intArrCntr = (intArrCntr + 1)
                Next
                If intArrCntr > 1 Then Array.Sort(arrAlbumsTemp)

                If intArrCntr > 0 Then
                    Dim arrAlbums() As String
                    arrAlbums = arrAlbumsTemp.Distinct().ToArray()
                    For Each strAlbumFilter In arrAlbums
                        intTotalAlbums = (intTotalAlbums + 1)
                    Next
                    Array.Clear(arrAlbumsTemp, 0, UBound(arrAlbumsTemp))
                End If
            End If

            arrStatsDescription = New String() {"Total items", _
                                                "Unique artists", _
                                                "Unique albums"}

            arrStatsData = New String() {intTotalItems, _
                                         intTotalArtists, _
                                         intTotalAlbums}

            With frmStatistics.dgvStats
                .Rows.Clear()
                .Rows.Add(3) ' Adds 3 empty rows to the table
                For i = 0 To 2
                    .Rows(i).Cells(0).Value = arrStatsDescription(i).ToString
                    .Rows(i).Cells(1).Value = arrStatsData(i).ToString
                Next
            End With

            Array.Clear(arrStatsDescription, 0, UBound(arrStatsDescription))
            Array.Clear(arrStatsData, 0, UBound(arrStatsData))
            With frmStatistics
                .tslStatisticsDB.Text = "Vinyl Record Collection"
            End With

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Statistics LP Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "   Statistics - Cassette Databases"
    ''' <summary>
    ''' Counts the original audio cassette table: records, the summed Tape_Count, and distinct
    ''' artists and albums.
    ''' </summary>
    Public Sub Stats_CassAudOri()
        ' This routine collects the requested statistic data from the database table
        ' Cassette_Audio_Original and loads it into the arrays.

        Dim intTotalArtists As Integer
        Dim intTotalAlbums As Integer
        Dim intTotalAudCassettes As Integer
        Dim strArtistsFilter As String
        Dim strAlbumsFilter As String
        Dim arrArtistsTemp() As String
        Dim arrAlbumsTemp() As String
        Dim intTotalItems As Integer

        intTotalArtists = 0 : intTotalAlbums = 0 : intTotalAudCassettes = 0

        Try
            If MainForm.lblLoadedDB.Text <> "Original Audio Cassette Index" Then
                ' Make sure that the g_dataset.Tables("Cassette_Audio_Original") is empty before loading new data
                g_daCassAudOri = Nothing : g_cbCassAudOri = Nothing : g_dtCassAudOri.Clear()
                g_daCassAudOri = New OleDbDataAdapter("Select * From Cassette_Audio_Original", m_cnADONetConnection)
                g_cbCassAudOri = New OleDbCommandBuilder(g_daCassAudOri)
                g_daCassAudOri.Fill(g_dtCassAudOri)
            End If

            intTotalItems = g_dtCassAudOri.Rows.Count
            ' The tape sum is taken inside this branch because Compute over an empty table gives
            ' DBNull; the Else branch sets zero instead. Example: rows with Tape_Count 2, 1 and 1
            ' give 3 items and 4 cassettes.
            If intTotalItems > 0 Then
                ' These routines collect the data for each column that will be displayed in the array and load it
                ' into the temporary array. The collected data is then sorted and duplicates are removed using
                ' the LINQ functions.
                intTotalAudCassettes = g_dtCassAudOri.Compute("Sum(Tape_Count)", "ID > 0")

                ' Total original audio artists in the database
                intArrCntr = 0
                For i = 0 To (intTotalItems - 1)
                    ReDim Preserve arrArtistsTemp(intArrCntr)
                    arrArtistsTemp(intArrCntr) = g_dtCassAudOri.Rows(i).Item("Artist").ToString
                    intArrCntr = (intArrCntr + 1)
                Next
                If intArrCntr > 1 Then Array.Sort(arrArtistsTemp)

                If intArrCntr > 0 Then
                    Dim arrArtists() As String
                    arrArtists = arrArtistsTemp.Distinct().ToArray()
                    For Each strArtistsFilter In arrArtists
                        intTotalArtists = (intTotalArtists + 1)
                    Next
                    Array.Clear(arrArtistsTemp, 0, UBound(arrArtistsTemp))
                End If

                ' Total original audio albums in the database
                intArrCntr = 0
                For i = 0 To (intTotalItems - 1)
                    ReDim Preserve arrAlbumsTemp(intArrCntr)
                    arrAlbumsTemp(intArrCntr) = g_dtCassAudOri.Rows(i).Item("Album").ToString
                    intArrCntr = (intArrCntr + 1)
                Next
                If intArrCntr > 1 Then Array.Sort(arrAlbumsTemp)

                If intArrCntr > 0 Then
                    Dim arrAlbums() As String
                    arrAlbums = arrAlbumsTemp.Distinct().ToArray()
                    For Each strAlbumsFilter In arrAlbums
                        intTotalAlbums = (intTotalAlbums + 1)
                    Next
                    Array.Clear(arrAlbumsTemp, 0, UBound(arrAlbumsTemp))
                End If
            Else
                intTotalAudCassettes = 0
            End If

            arrStatsDescription = New String() {"Total items", _
                                                "Total original audio cassettes", _
                                                "Unique artists", _
                                                "Unique albums"}

            arrStatsData = New String() {intTotalItems, _
                                         intTotalAudCassettes, _
                                         intTotalArtists, _
                                         intTotalAlbums}

            With frmStatistics.dgvStats
                .Rows.Clear()
                .Rows.Add(4) ' Adds 4 empty rows to the table
                For i = 0 To 3
                    .Rows(i).Cells(0).Value = arrStatsDescription(i).ToString
                    .Rows(i).Cells(1).Value = arrStatsData(i).ToString
                Next
            End With

            Array.Clear(arrStatsDescription, 0, UBound(arrStatsDescription))
            Array.Clear(arrStatsData, 0, UBound(arrStatsData))
            With frmStatistics
                .tslStatisticsDB.Text = "Original Audio Cassette Collection"
            End With

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Statistics CassAudOri Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Counts the original video cassette table: records, the summed Tape_Count, and distinct
    ''' titles and Starring values, with the sum again taken only when rows exist.
    ''' </summary>
    Public Sub Stats_CassVidOri()
        ' This routine collects the requested statistic data from the database table
        ' Cassette_Video_Original and loads it into the arrays.

        Dim intTotalStars As Integer
        Dim intTotalTitles As Integer
        Dim intTotalVidCassettes As Integer
        Dim strStarsFilter As String
        Dim strTitlesFilter As String
        Dim arrStarsTemp() As String
        Dim arrTitlesTemp() As String
        Dim intTotalItems As Integer

        intTotalStars = 0 : intTotalTitles = 0
        intTotalVidCassettes = 0

        Try
            If MainForm.lblLoadedDB.Text <> "Original Video Cassette Index" Then
                ' Make sure that the g_dataset.Tables("Cassette_Video_Original") is empty before loading new data
                g_daCassVidOri = Nothing : g_cbCassVidOri = Nothing : g_dtCassVidOri.Clear()
                g_daCassVidOri = New OleDbDataAdapter("Select * From Cassette_Video_Original", m_cnADONetConnection)
                g_cbCassVidOri = New OleDbCommandBuilder(g_daCassVidOri)
                g_daCassVidOri.Fill(g_dtCassVidOri)
            End If

            intTotalItems = g_dtCassVidOri.Rows.Count
            If intTotalItems > 0 Then
                ' These sections collect the data for each column that will be displayed in the array.
                intTotalVidCassettes = g_dtCassVidOri.Compute("Sum(Tape_Count)", "ID > 0")

                ' Total starrings in the database
                intArrCntr = 0
                For i = 0 To (intTotalItems - 1)
                    ReDim Preserve arrStarsTemp(intArrCntr)
                    ' Starring is taken as one string per record, as in the video disc count.
                    arrStarsTemp(intArrCntr) = g_dtCassVidOri.Rows(i).Item("Starring").ToString
                    intArrCntr = (intArrCntr + 1)
                Next
                If intArrCntr > 1 Then Array.Sort(arrStarsTemp)

                If intArrCntr > 0 Then
                    Dim arrStars() As String
                    arrStars = arrStarsTemp.Distinct().ToArray()
                    For Each strStarsFilter In arrStars
                        intTotalStars = (intTotalStars + 1)
                    Next
                    Array.Clear(arrStarsTemp, 0, UBound(arrStarsTemp))
                End If

                ' Total titles in the database
                intArrCntr = 0
                For i = 0 To (intTotalItems - 1)
                    ReDim Preserve arrTitlesTemp(intArrCntr)
                    arrTitlesTemp(intArrCntr) = g_dtCassVidOri.Rows(i).Item("Title").ToString
                    intArrCntr = (intArrCntr + 1)
                Next
                If intArrCntr > 1 Then Array.Sort(arrTitlesTemp)

                If intArrCntr > 0 Then
                    Dim arrTitles() As String
                    arrTitles = arrTitlesTemp.Distinct().ToArray()
                    For Each strTitlesFilter In arrTitles
                        intTotalTitles = (intTotalTitles + 1)
                    Next
                    Array.Clear(arrTitlesTemp, 0, UBound(arrTitlesTemp))
                End If
            Else
                intTotalVidCassettes = 0
            End If

            arrStatsDescription = New String() {"Total items", _
                                                "Total original video cassettes", _
                                                "Unique titles", _
                                                "Unique stars"}

            arrStatsData = New String() {intTotalItems, _
                                         intTotalVidCassettes, _
                                         intTotalTitles, _
                                         intTotalStars}

            With frmStatistics.dgvStats
                .Rows.Clear()
                .Rows.Add(4) ' Adds 4 empty rows to the table
                For i = 0 To 3
                    .Rows(i).Cells(0).Value = arrStatsDescription(i).ToString
                    .Rows(i).Cells(1).Value = arrStatsData(i).ToString
                Next
            End With

            Array.Clear(arrStatsDescription, 0, UBound(arrStatsDescription))
            Array.Clear(arrStatsData, 0, UBound(arrStatsData))
            With frmStatistics
                .tslStatisticsDB.Text = "Original Video Cassette Collection"
            End With

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Statistics CassVidOri Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Sub Stats_CassAudCus()
        ' This routine collects the requested statistic data from the database table
        ' Cassette_Audio_Custom and loads it into the arrays.

        Dim intTotalItems As Integer
        Dim intTotalTitles As Integer
        Dim intTotalArtists As Integer
        Dim intUniqueTitles As Integer
        Dim intUniqueArtists As Integer
        Dim strArtistsFilter As String
        Dim strTitlesFilter As String
        Dim arrArtistsTemp() As String
        Dim arrTitlesTemp() As String
        Dim intTitlesCount As Integer

        intTotalItems = 0 : intTotalTitles = 0 : intTotalArtists = 0 : intUniqueTitles = 0 : intUniqueArtists = 0

        Try
            If MainForm.lblLoadedDB.Text <> "Custom Audio Cassette Index" Then
                ' Make sure that the g_dataset.Tables("Cassette_Audio_Custom") is empty before loading new data
                g_daCassAudCus = Nothing : g_cbCassAudCus = Nothing : g_dtCassAudCus.Clear()
                g_daCassAudCus = New OleDbDataAdapter("Select * From Cassette_Audio_Custom", m_cnADONetConnection)
                g_cbCassAudCus = New OleDbCommandBuilder(g_daCassAudCus)
                g_daCassAudCus.Fill(g_dtCassAudCus)
            End If

            intTotalItems = g_dtCassAudCus.Rows.Count
            If intTotalItems > 0 Then
                ' These routines collect the data for each column that will be displayed in the array and load it
                ' into the temporary array. The collected data is then sorted and duplicates are removed using
                ' the LINQ functions.

                ' Total titles and artists in the database
                For i = 0 To (g_dtCassAudCus.Rows.Count - 1)
                    ' intTotalTitles and intTotalArtists serve both as fill positions and as
                    ' counts, so after the loops they equal the number of non-empty title and
                    ' artist slots. Example: two tapes with 12 and 15 filled title slots give
                    ' intTotalTitles 27.
                    For intTitlesCount = 1 To 20
                        If Len(g_dtCassAudCus.Rows(i).Item("Title" & intTitlesCount).ToString) > 0 Then
                            ReDim Preserve arrTitlesTemp(intTotalTitles)
                            arrTitlesTemp(intTotalTitles) = g_dtCassAudCus.Rows(i).Item("Title" & intTitlesCount).ToString
                            intTotalTitles = (intTotalTitles + 1)
                        End If

                        If Len(g_dtCassAudCus.Rows(i).Item("Artist" & intTitlesCount).ToString) > 0 Then
                            ReDim Preserve arrArtistsTemp(intTotalArtists)
                            arrArtistsTemp(intTotalArtists) = g_dtCassAudCus.Rows(i).Item("Artist" & intTitlesCount).ToString
                            intTotalArtists = (intTotalArtists + 1)
                        End If
                    Next
                Next

                If intTotalTitles > 1 Then Array.Sort(arrTitlesTemp)
                If intTotalArtists > 1 Then Array.Sort(arrArtistsTemp)

                Dim arrTitles() As String
                ' If every slot is empty the temporary array was never dimensioned and is Nothing;
                ' the If operator substitutes an empty array so Distinct still runs and gives
                ' zero.
                arrTitles = If(arrTitlesTemp, New String() {}).Distinct().ToArray()
                For Each strTitlesFilter In arrTitles
                    intUniqueTitles = (intUniqueTitles + 1)
                Next

                Dim arrArtists() As String
                arrArtists = If(arrArtistsTemp, New String() {}).Distinct().ToArray()
                For Each strArtistsFilter In arrArtists
                    intUniqueArtists = (intUniqueArtists + 1)
                Next

                ' The temporary arrays are only touched when something was collected, since
                ' Array.Clear on a Nothing array would throw.
                If intTotalTitles > 0 Then Array.Clear(arrTitlesTemp, 0, UBound(arrTitlesTemp))
                If intTotalArtists > 0 Then Array.Clear(arrArtistsTemp, 0, UBound(arrArtistsTemp))
            End If

            arrStatsDescription = New String() {"Total custom audio cassettes", _
                                                "Unique titles", _
                                                "Unique artists"}

            ' The first figure is the record count, so a tape with twenty songs still counts once.
            arrStatsData = New String() {intTotalItems, _
                                         intUniqueTitles, _
                                         intUniqueArtists}

            With frmStatistics.dgvStats
                .Rows.Clear()
                .Rows.Add(3) ' Adds 3 empty rows to the table
                For i = 0 To 2
                    .Rows(i).Cells(0).Value = arrStatsDescription(i).ToString
                    .Rows(i).Cells(1).Value = arrStatsData(i).ToString
                Next
            End With

            Array.Clear(arrStatsDescription, 0, UBound(arrStatsDescription))
            Array.Clear(arrStatsData, 0, UBound(arrStatsData))
            With frmStatistics
                .tslStatisticsDB.Text = "Custom Audio Cassette Collection"
            End With

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Statistics CassAudCus Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Counts custom video cassettes the same way: records, then distinct titles and distinct
    ''' stars, where the stars come from the numbered Artist slots.
    ''' </summary>
    Public Sub Stats_CassVidCus()
        ' This routine collects the requested statistic data from the database table
        ' Cassette_Video_Custom and loads it into the arrays.

        Dim intTotalItems As Integer
        Dim intTotalTitles As Integer
        Dim intTotalArtists As Integer
        Dim intUniqueTitles As Integer
        Dim intUniqueArtists As Integer
        Dim strArtistsFilter As String
        Dim strTitlesFilter As String
        Dim arrArtistsTemp() As String
        Dim arrTitlesTemp() As String
        Dim intTitlesCount As Integer

        intTotalItems = 0 : intTotalTitles = 0 : intTotalArtists = 0 : intUniqueTitles = 0 : intUniqueArtists = 0

        Try
            If MainForm.lblLoadedDB.Text <> "Custom Video Cassette Index" Then
                ' Make sure that the g_dataset.Tables("Cassette_Video_Custom") is empty before loading new data
                g_daCassVidCus = Nothing : g_cbCassVidCus = Nothing : g_dtCassVidCus.Clear()
                g_daCassVidCus = New OleDbDataAdapter("Select * From Cassette_Video_Custom", m_cnADONetConnection)
                g_cbCassVidCus = New OleDbCommandBuilder(g_daCassVidCus)
                g_daCassVidCus.Fill(g_dtCassVidCus)
            End If

            intTotalItems = g_dtCassVidCus.Rows.Count
            If intTotalItems > 0 Then
                ' These routines collect the data for each column that will be displayed in the array and load it
                ' into the temporary array. The collected data is then sorted and duplicates are removed using
                ' the LINQ functions.

                ' Total titles and stars in the database
                For i = 0 To (g_dtCassVidCus.Rows.Count - 1)
                    For intTitlesCount = 1 To 20
                        If Len(g_dtCassVidCus.Rows(i).Item("Title" & intTitlesCount).ToString) > 0 Then
                            ReDim Preserve arrTitlesTemp(intTotalTitles)
                            arrTitlesTemp(intTotalTitles) = g_dtCassVidCus.Rows(i).Item("Title" & intTitlesCount).ToString
                            intTotalTitles = (intTotalTitles + 1)
                        End If

                        If Len(g_dtCassVidCus.Rows(i).Item("Artist" & intTitlesCount).ToString) > 0 Then
                            ReDim Preserve arrArtistsTemp(intTotalArtists)
                            arrArtistsTemp(intTotalArtists) = g_dtCassVidCus.Rows(i).Item("Artist" & intTitlesCount).ToString
                            intTotalArtists = (intTotalArtists + 1)
                        End If
                    Next
                Next

                If intTotalTitles > 1 Then Array.Sort(arrTitlesTemp)
                If intTotalArtists > 1 Then Array.Sort(arrArtistsTemp)

                Dim arrTitles() As String
                arrTitles = If(arrTitlesTemp, New String() {}).Distinct().ToArray()
                For Each strTitlesFilter In arrTitles
                    intUniqueTitles = (intUniqueTitles + 1)
                Next

                Dim arrArtists() As String
                arrArtists = If(arrArtistsTemp, New String() {}).Distinct().ToArray()
                For Each strArtistsFilter In arrArtists
                    intUniqueArtists = (intUniqueArtists + 1)
                Next

                If intTotalTitles > 0 Then Array.Clear(arrTitlesTemp, 0, UBound(arrTitlesTemp))
                If intTotalArtists > 0 Then Array.Clear(arrArtistsTemp, 0, UBound(arrArtistsTemp))
            End If

            arrStatsDescription = New String() {"Total custom video cassettes", _
                                                "Unique titles", _
                                                "Unique stars"}

            arrStatsData = New String() {intTotalItems, _
                                         intUniqueTitles, _
                                         intUniqueArtists}

            With frmStatistics.dgvStats
                .Rows.Clear()
                .Rows.Add(3) ' Adds 3 empty rows to the table
                For i = 0 To 2
                    .Rows(i).Cells(0).Value = arrStatsDescription(i).ToString
                    .Rows(i).Cells(1).Value = arrStatsData(i).ToString
                Next
            End With

            Array.Clear(arrStatsDescription, 0, UBound(arrStatsDescription))
            Array.Clear(arrStatsData, 0, UBound(arrStatsData))
            With frmStatistics
                .tslStatisticsDB.Text = "Custom Video Cassette Collection"
            End With

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Statistics CassVidCus Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Shows two totals, original plus custom audio cassette records and original plus custom video
    ''' cassette records, after Stats_OpenCassette has refreshed the four tables.
    ''' </summary>
    Public Sub Stats_CassSummary()
        ' This routine collects the summary cassette statistic data from all four cassette
        ' tables. It collects the data from the Cassette_Audio_Original, Cassette_Audio_Custom,
        ' Cassette_Video_Original and Cassette_Video_Custom tables. The data is sent to the
        ' statistics display table for viewing.

        Dim intItemCassCusAud As Integer
        Dim intItemCassOriAud As Integer
        Dim intItemCassCusVid As Integer
        Dim intItemCassOriVid As Integer
        Dim intTotalAudioCass As Integer
        Dim intTotalVideoCass As Integer

        intItemCassCusAud = 0 : intItemCassOriAud = 0
        intItemCassCusVid = 0 : intItemCassOriVid = 0
        intTotalAudioCass = 0 : intTotalVideoCass = 0

        Try
            ' Open the databases and get the number of items
            Stats_OpenCassette()

            ' Stats_OpenCassette catches its own errors, so after a failed load its message
            ' appears and the counts here use whatever the table then holds. Example: 12 original
            ' and 5 custom audio records show as 17.
            intItemCassOriAud = g_dtCassAudOri.Rows.Count
            intItemCassCusAud = g_dtCassAudCus.Rows.Count
            intItemCassOriVid = g_dtCassVidOri.Rows.Count
            intItemCassCusVid = g_dtCassVidCus.Rows.Count

            ' Get the total items in each category
            intTotalAudioCass = (intItemCassOriAud + intItemCassCusAud)
            intTotalVideoCass = (intItemCassOriVid + intItemCassCusVid)

            ' Put the information in the arrays and sends it to the statistic display table
            arrStatsDescription = New String() {"Total audio cassette items", _
                                                "Total video cassette items"}

            arrStatsData = New String() {intTotalAudioCass, _
                                         intTotalVideoCass}

            With frmStatistics.dgvStats
                .Rows.Clear()
                .Rows.Add(2) ' Adds 2 empty rows to the table
                For i = 0 To 1
                    .Rows(i).Cells(0).Value = arrStatsDescription(i).ToString
                    .Rows(i).Cells(1).Value = arrStatsData(i).ToString
                Next
            End With

            Array.Clear(arrStatsDescription, 0, UBound(arrStatsDescription))
            Array.Clear(arrStatsData, 0, UBound(arrStatsData))
            With frmStatistics
                .tslStatisticsDB.Text = "Cassette Collection Summary"
            End With

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Statistics Cassette Summary Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads each of the four cassette tables unless the main form reports that table's index as
    ''' loaded; each reload drops the old adapter and builder, clears the rows and fills afresh. The
    ''' summary, audio and video cassette views call it before counting.
    ''' </summary>
    Private Sub Stats_OpenCassette()
        ' Open all cassette databases
        Try
            ' The four tests are independent and the label holds one text, so at most one table is
            ' skipped and at least three are reloaded on every call.
            If MainForm.lblLoadedDB.Text <> "Original Audio Cassette Index" Then
                ' Make sure that the g_dataset.Tables("Cassette_Audio_Original") is empty before loading new data
                g_daCassAudOri = Nothing : g_cbCassAudOri = Nothing : g_dtCassAudOri.Clear()
                g_daCassAudOri = New OleDbDataAdapter("Select * From Cassette_Audio_Original", m_cnADONetConnection)
                g_cbCassAudOri = New OleDbCommandBuilder(g_daCassAudOri)
                g_daCassAudOri.Fill(g_dtCassAudOri)
            End If

            If MainForm.lblLoadedDB.Text <> "Original Video Cassette Index" Then
                ' Make sure that the g_dataset.Tables("Cassette_Video_Original") is empty before loading new data
                g_daCassVidOri = Nothing : g_cbCassVidOri = Nothing : g_dtCassVidOri.Clear()
                g_daCassVidOri = New OleDbDataAdapter("Select * From Cassette_Video_Original", m_cnADONetConnection)
                g_cbCassVidOri = New OleDbCommandBuilder(g_daCassVidOri)
                g_daCassVidOri.Fill(g_dtCassVidOri)
            End If

            If MainForm.lblLoadedDB.Text <> "Custom Audio Cassette Index" Then
                ' Make sure that the g_dataset.Tables("Cassette_Audio_Custom") is empty before loading new data
                g_daCassAudCus = Nothing : g_cbCassAudCus = Nothing : g_dtCassAudCus.Clear()
                g_daCassAudCus = New OleDbDataAdapter("Select * From Cassette_Audio_Custom", m_cnADONetConnection)
                g_cbCassAudCus = New OleDbCommandBuilder(g_daCassAudCus)
                g_daCassAudCus.Fill(g_dtCassAudCus)
            End If

            If MainForm.lblLoadedDB.Text <> "Custom Video Cassette Index" Then
                ' Make sure that the g_dataset.Tables("Cassette_Video_Custom") is empty before loading new data
                g_daCassVidCus = Nothing : g_cbCassVidCus = Nothing : g_dtCassVidCus.Clear()
                g_daCassVidCus = New OleDbDataAdapter("Select * From Cassette_Video_Custom", m_cnADONetConnection)
                g_cbCassVidCus = New OleDbCommandBuilder(g_daCassVidCus)
                g_daCassVidCus.Fill(g_dtCassVidCus)
            End If
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Statistics Cassette DB Load Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the record counts of the original and custom audio cassette tables side by side after
    ''' refreshing them through Stats_OpenCassette, which also reloads the two video tables.
    ''' </summary>
    Public Sub Stats_CassAudio()
        ' This procedure gets the total number of items in the
        ' Cassette_Audio_Original and Cassette_Audio_Custom tables.

        Dim intItemAudOri As Integer
        Dim intItemAudCus As Integer

        intItemAudOri = 0 : intItemAudCus = 0

        Try
            ' Open the databases and get the number of items
            Stats_OpenCassette()

            ' Get the number of current items from the databases
            intItemAudOri = g_dtCassAudOri.Rows.Count
            intItemAudCus = g_dtCassAudCus.Rows.Count

            ' Put the information in the arrays and sends it to the statistic display table
            arrStatsDescription = New String() {"Total original audio cassette items", _
                                                "Total custom audio cassette items"}

            arrStatsData = New String() {intItemAudOri, _
                                         intItemAudCus}

            With frmStatistics.dgvStats
                .Rows.Clear()
                .Rows.Add(2) ' Adds 2 empty rows to the table
                For i = 0 To 1
                    .Rows(i).Cells(0).Value = arrStatsDescription(i).ToString
                    .Rows(i).Cells(1).Value = arrStatsData(i).ToString
                Next
            End With

            Array.Clear(arrStatsDescription, 0, UBound(arrStatsDescription))
            Array.Clear(arrStatsData, 0, UBound(arrStatsData))
            With frmStatistics
                .tslStatisticsDB.Text = "Audio Cassette Summary"
            End With

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Statistics Audio Cassette Count Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Counterpart of Stats_CassAudio for the two video cassette tables; it reloads all four
    ''' cassette tables the same way.
    ''' </summary>
    Public Sub Stats_CassVideo()
        ' This procedure gets the total number of items in the
        ' Cassette_Video_Original and Cassette_Video_Custom tables.

        Dim intItemVidOri As Integer
        Dim intItemVidCus As Integer

        intItemVidOri = 0 : intItemVidCus = 0

        Try
            ' Open the databases and get the number of items
            Stats_OpenCassette()

            ' Get the number of current items from the databases
            intItemVidOri = g_dtCassVidOri.Rows.Count
            intItemVidCus = g_dtCassVidCus.Rows.Count

            ' Put the information in the arrays and sends it to the statistic display table
            arrStatsDescription = New String() {"Total original video cassette items", _
                                                "Total custom video cassette items"}

            arrStatsData = New String() {intItemVidOri, _
                                         intItemVidCus}

            With frmStatistics.dgvStats
                .Rows.Clear()
                .Rows.Add(2) ' Adds 2 empty rows to the table
                For i = 0 To 1
                    .Rows(i).Cells(0).Value = arrStatsDescription(i).ToString
                    .Rows(i).Cells(1).Value = arrStatsData(i).ToString
                Next
            End With

            Array.Clear(arrStatsDescription, 0, UBound(arrStatsDescription))
            Array.Clear(arrStatsData, 0, UBound(arrStatsData))
            With frmStatistics
                .tslStatisticsDB.Text = "Video Cassette Summary"
            End With

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Statistics Video Cassette Count Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "   Statistics - Compressed Format Databases"
    ''' <summary>
    ''' Shows six figures for the compressed audio collection: records, reject files, distinct
    ''' artists across both artist columns, distinct track artists, distinct album artists and
    ''' distinct albums. Empty cells are left out of every distinct count here, while the other
    ''' single-table views count an empty value once.
    ''' </summary>
    Public Sub Stats_MP3()
        ' This routine collects the requested statistic data from the database table
        ' MP3Col and Rejects and loads it into the arrays.

        Dim intTotalArtists As Integer
        Dim intTotalAlbums As Integer
        Dim intTotalAlbumArtists As Integer
        Dim intTotalTrackArtists As Integer
        Dim intTotalItems As Integer
        Dim intTotalRejects As Integer
        Dim intTotalTracks As Integer
        Dim intArtistsCntr As Integer
        Dim strArtistFilter As String
        Dim strAlbumFilter As String
        Dim strTrackArtistFilter As String
        Dim strAlbumArtistFilter As String
        Dim arrArtistsTemp() As String
        Dim arrAlbumsTemp() As String

        intTotalArtists = 0 : intTotalAlbums = 0 : intTotalAlbumArtists = 0 : intTotalTrackArtists = 0

        Try
            If MainForm.lblLoadedDB.Text <> "Compressed Format Audio Index" Then
                ' Make sure that the g_dataset.Tables("MP3Col") is empty before loading new data
                g_daMP3 = Nothing : g_cbMP3 = Nothing : g_dtMP3.Clear()
                g_daMP3 = New OleDbDataAdapter("Select * From MP3Col", m_cnADONetConnection)
                g_cbMP3 = New OleDbCommandBuilder(g_daMP3)
                g_daMP3.Fill(g_dtMP3)
            End If

            ' Make sure that the g_dataset.Tables("Rejects") is empty before loading new data
            g_daRejects = Nothing : g_cbRejects = Nothing : g_dtRejects.Clear()
            ' Rejects is reloaded on every call, with no check of the main form's label.
            g_daRejects = New OleDbDataAdapter("Select * From Rejects", m_cnADONetConnection)
            g_cbRejects = New OleDbCommandBuilder(g_daRejects)
            g_daRejects.Fill(g_dtRejects)

            intTotalItems = g_dtMP3.Rows.Count
            intTotalRejects = g_dtRejects.Rows.Count

            If intTotalItems > 0 Then
                ' These routines collect the data for each column that will be displayed in the array and load it
                ' into the temporary array. The collected data is then sorted and duplicates are removed using
                ' the LINQ functions.

                ' Total track artists in the database
                intArtistsCntr = 0
                ' Only non-empty TrackArtist values enter the array, so intArtistsCntr ends as the
                ' number of rows with a track artist rather than the row count.
                For i = 0 To (intTotalItems - 1)
                    If g_dtMP3.Rows(i).Item("TrackArtist").ToString <> "" Then
                        ReDim Preserve arrArtistsTemp(intArtistsCntr)
                        arrArtistsTemp(intArtistsCntr) = g_dtMP3.Rows(i).Item("TrackArtist").ToString
                        intArtistsCntr = (intArtistsCntr + 1)
                    End If
                Next
                If intArtistsCntr > 1 Then Array.Sort(arrArtistsTemp)

                If intArtistsCntr > 0 Then
                    Dim arrArtists() As String
                    arrArtists = arrArtistsTemp.Distinct().ToArray()
                    For Each strTrackArtistFilter In arrArtists
                        intTotalTrackArtists = (intTotalTrackArtists + 1)
                    Next
                    Array.Clear(arrArtistsTemp, 0, UBound(arrArtistsTemp))
                End If

                ' Total album artists in the database
                intArtistsCntr = 0
                ' arrArtistsTemp is reused; on the first matching row ReDim Preserve cuts it back
                ' to one element, which is then overwritten, so no value from the previous pass
                ' survives.
                For i = 0 To (intTotalItems - 1)
                    If g_dtMP3.Rows(i).Item("AlbumArtist").ToString <> "" Then
                        ReDim Preserve arrArtistsTemp(intArtistsCntr)
                        arrArtistsTemp(intArtistsCntr) = g_dtMP3.Rows(i).Item("AlbumArtist").ToString
                        intArtistsCntr = (intArtistsCntr + 1)
                    End If
                Next
                If intArtistsCntr > 1 Then Array.Sort(arrArtistsTemp)

                If intArtistsCntr > 0 Then
                    Dim arrArtists() As String
                    arrArtists = arrArtistsTemp.Distinct().ToArray()
                    For Each strAlbumArtistFilter In arrArtists
                        intTotalAlbumArtists = (intTotalAlbumArtists + 1)
                    Next
                    Array.Clear(arrArtistsTemp, 0, UBound(arrArtistsTemp))
                End If

                ' Total artists in the database
                intArtistsCntr = 0
                ' Both artist columns feed one array, so a name used as track artist on one file
                ' and album artist on another counts once. Example: track artists X and Y with
                ' album artists X and Z give 2 track artists, 2 album artists and 3 artists in
                ' total.
                For i = 0 To (intTotalItems - 1)
                    If g_dtMP3.Rows(i).Item("TrackArtist").ToString <> "" Then
                        ReDim Preserve arrArtistsTemp(intArtistsCntr)
                        arrArtistsTemp(intArtistsCntr) = g_dtMP3.Rows(i).Item("TrackArtist").ToString
                        intArtistsCntr = (intArtistsCntr + 1)
                    End If
                    If g_dtMP3.Rows(i).Item("AlbumArtist").ToString <> "" Then
                        ReDim Preserve arrArtistsTemp(intArtistsCntr)
                        arrArtistsTemp(intArtistsCntr) = g_dtMP3.Rows(i).Item("AlbumArtist").ToString
                        intArtistsCntr = (intArtistsCntr + 1)
                    End If
                Next
                If intArtistsCntr > 1 Then Array.Sort(arrArtistsTemp)

                If intArtistsCntr > 0 Then
                    Dim arrArtists() As String
                    arrArtists = arrArtistsTemp.Distinct().ToArray()
                    For Each strArtistFilter In arrArtists
                        intTotalArtists = (intTotalArtists + 1)
                    Next
                    Array.Clear(arrArtistsTemp, 0, UBound(arrArtistsTemp))
                End If

                ' Total albums in the database
                intTotalTracks = 0
                ' intTotalTracks here counts rows with a non-empty AlbumTitle and serves as the
                ' fill position; the figure shown is the distinct album count taken from that
                ' array.
                For i = 0 To (intTotalItems - 1)
                    If g_dtMP3.Rows(i).Item("AlbumTitle").ToString <> "" Then
                        ReDim Preserve arrAlbumsTemp(intTotalTracks)
                        arrAlbumsTemp(intTotalTracks) = g_dtMP3.Rows(i).Item("AlbumTitle").ToString
                        intTotalTracks = (intTotalTracks + 1)
                    End If
                Next
                If intTotalTracks > 1 Then Array.Sort(arrAlbumsTemp)

                If intTotalTracks > 0 Then
                    Dim arrAlbums() As String
                    arrAlbums = arrAlbumsTemp.Distinct().ToArray()
                    For Each strAlbumFilter In arrAlbums
                        intTotalAlbums = (intTotalAlbums + 1)
                    Next
                    Array.Clear(arrAlbumsTemp, 0, UBound(arrAlbumsTemp))
                End If
            End If

            arrStatsDescription = New String() {"Total audio items", _
                                                "Total reject titles", _
                                                "Unique artists (total)", _
                                                "Unique track artists", _
                                                "Unique album artists", _
                                                "Unique albums"}

            arrStatsData = New String() {intTotalItems, _
                                         intTotalRejects, _
                                         intTotalArtists, _
                                         intTotalTrackArtists, _
                                         intTotalAlbumArtists, _
                                         intTotalAlbums}

            With frmStatistics.dgvStats
                .Rows.Clear()
                .Rows.Add(6) ' Adds 6 empty rows to the table
                For i = 0 To 5
                    .Rows(i).Cells(0).Value = arrStatsDescription(i).ToString
                    .Rows(i).Cells(1).Value = arrStatsData(i).ToString
                Next
            End With

            Array.Clear(arrStatsDescription, 0, UBound(arrStatsDescription))
            Array.Clear(arrStatsData, 0, UBound(arrStatsData))
            With frmStatistics
                .tslStatisticsDB.Text = "Compressed Format Audio Collection"
            End With

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Statistics Music File Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Splits the compressed video table by category: MUSIC rows feed the music video figures and
    ''' every other category the movie and clip figures. Only rows with a non-empty VideoArtist
    ''' enter either group; the first figure is the plain row count.
    ''' </summary>
    Public Sub Stats_Video()
        ' This routine collects the requested statistic data from the database table
        ' VideoCol and loads it into the arrays.

        Dim intMusicCntr As Integer
        Dim intMovieCntr As Integer
        Dim intMusicArtists As Integer
        Dim intMusicAlbum As Integer
        Dim intMovieStar As Integer
        Dim intMovieTitle As Integer
        Dim intTotalItems As Integer
        Dim strMusicArtistFilter As String
        Dim strMovieStarFilter As String
        Dim arrMusicArtistsTemp() As String
        Dim arrMovieStarsTemp() As String

        intMusicArtists = 0 : intMusicAlbum = 0
        intMovieStar = 0 : intMovieTitle = 0

        Try
            If MainForm.lblLoadedDB.Text <> "Compressed Format Video Index" Then
                ' Make sure that the g_dataset.Tables("VideoCol") is empty before loading new data
                g_daVideoCol = Nothing : g_cbVideoCol = Nothing : g_dtVideoCol.Clear()
                g_daVideoCol = New OleDbDataAdapter("Select * From VideoCol", m_cnADONetConnection)
                g_cbVideoCol = New OleDbCommandBuilder(g_daVideoCol)
                g_daVideoCol.Fill(g_dtVideoCol)
            End If

            intTotalItems = g_dtVideoCol.Rows.Count
            If intTotalItems > 0 Then

                intMusicCntr = 0
                intMovieCntr = 0

                ' These routines collect the data for each column that will be displayed in the array and load it
                ' into the temporary array. The collected data is then sorted and duplicates are removed using
                ' the LINQ functions.

                ' Collect the music video artists and the movie stars
                For i = 0 To (intTotalItems - 1)
                    ' A row without an artist is skipped entirely, so it adds to neither the title
                    ' figures nor the distinct artist figures.
                    If g_dtVideoCol.Rows(i).Item("VideoArtist").ToString <> "" Then
                        If g_dtVideoCol.Rows(i).Item("VideoCategory").ToString = "MUSIC" Then
                            ReDim Preserve arrMusicArtistsTemp(intMusicCntr)
                            arrMusicArtistsTemp(intMusicCntr) = g_dtVideoCol.Rows(i).Item("VideoArtist").ToString
                            intMusicCntr = (intMusicCntr + 1)
                            ' intMusicAlbum follows intMusicCntr, so the music video title figure
                            ' is the number of MUSIC rows with an artist, not a distinct count.
                            ' Example: five music rows by three artists show 3 artists and 5
                            ' titles.
                            intMusicAlbum = intMusicCntr
                        ElseIf g_dtVideoCol.Rows(i).Item("VideoCategory").ToString <> "MUSIC" Then
                            ReDim Preserve arrMovieStarsTemp(intMovieCntr)
                            arrMovieStarsTemp(intMovieCntr) = g_dtVideoCol.Rows(i).Item("VideoArtist").ToString
                            intMovieCntr = (intMovieCntr + 1)
                            intMovieTitle = intMovieCntr
                        End If
                    End If
                Next
                If intMusicCntr > 1 Then Array.Sort(arrMusicArtistsTemp)
                If intMovieCntr > 1 Then Array.Sort(arrMovieStarsTemp)

                If intMusicCntr > 0 Then
                    Dim arrMusicArtists() As String
                    arrMusicArtists = arrMusicArtistsTemp.Distinct().ToArray()
                    For Each strMusicArtistFilter In arrMusicArtists
                        intMusicArtists = (intMusicArtists + 1)
                    Next
                    Array.Clear(arrMusicArtistsTemp, 0, UBound(arrMusicArtistsTemp))
                End If

                If intMovieCntr > 0 Then
                    Dim arrMovieStars() As String
                    arrMovieStars = arrMovieStarsTemp.Distinct().ToArray()
                    For Each strMovieStarFilter In arrMovieStars
                        intMovieStar = (intMovieStar + 1)
                    Next
                    Array.Clear(arrMovieStarsTemp, 0, UBound(arrMovieStarsTemp))
                End If
            End If

            arrStatsDescription = New String() {"Total video items", _
                                                "Unique video artists (Music videos)", _
                                                "Music video titles", _
                                                "Unique movie stars (Movies & clips)", _
                                                "Movies & clip titles"}

            arrStatsData = New String() {intTotalItems, _
                                         intMusicArtists, _
                                         intMusicAlbum, _
                                         intMovieStar, _
                                         intMovieTitle}

            With frmStatistics.dgvStats
                .Rows.Clear()
                .Rows.Add(5) ' Adds 5 empty rows to the table
                For i = 0 To 4
                    .Rows(i).Cells(0).Value = arrStatsDescription(i).ToString
                    .Rows(i).Cells(1).Value = arrStatsData(i).ToString
                Next
            End With

            Array.Clear(arrStatsDescription, 0, UBound(arrStatsDescription))
            Array.Clear(arrStatsData, 0, UBound(arrStatsData))
            With frmStatistics
                .tslStatisticsDB.Text = "Compressed Format Video Collection"
            End With

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Statistics Video File Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "   Statistics - DropCombo Load vbNullStrings"
    ''' <summary>
    ''' Gathers artist names from seven tables and album names from the first four, sorts and
    ''' deduplicates them, and appends the artists to the combo boxes of whichever of frmStatistics
    ''' and frmMP3Manager is visible. With frmBatchEdit visible it also records each entry's source
    ''' table in sArtistArray and sAlbumArray, then fills the batch search list with the artists or
    ''' albums of the table named in the batch form's status label. This routine appends to the
    ''' combo boxes without clearing them.
    ''' </summary>
    Public Sub Stats_GetAll_Artists_Albums()
        ' This routine collects all artists and albums from the collections. They are then
        ' loaded into the combo boxes for user selection.

        Dim arrArtists() As String
        Dim arrAlbums() As String
        Dim arrSorting() As String
        Dim arrBatchArtists() As String
        Dim arrBatchAlbums() As String
        Dim intArrCounter As Integer
        Dim intArrCounterIns As Integer
        Dim intCounter2 As Integer
        Dim intUniqueArtCount As Integer
        Dim intUniqueAlbCount As Integer
        Dim intRecCount As Integer
        Dim sArtistArray(,) As String
        Dim sAlbumArray(,) As String
        Dim strDBName As String
        Dim strBatchDBTitle As String = ""
        Dim strBatchCategory As String = ""

        'Initial declarations for the arrays
        intRecCount = 0 : intArrCounter = 0
        intCounter2 = 0 : intArrCounterIns = 0 : intUniqueArtCount = 0 : intUniqueAlbCount = 0
        ' Both two-dimensional arrays start as one row of three columns: column 0 holds the value,
        ' column 1 the source table name, and column 2 is not written here. They are only enlarged
        ' when the batch editor is visible.
        ReDim sArtistArray(0, 2)
        ReDim sAlbumArray(0, 2)

        Try
            ' Get the count of the total number of items
            intTotRecCnt = g_dtCompSong.Rows.Count
            ' intTotRecCnt is shared state, not a local; it counts the records of six tables but
            ' not custom audio cassettes, whose twenty slots are added only to the batch sizing
            ' below.
            intTotRecCnt += g_dtCDCol.Rows.Count
            intTotRecCnt += g_dtLPCol.Rows.Count
            intTotRecCnt += g_dtCassAudOri.Rows.Count
            intTotRecCnt += g_dtMP3.Rows.Count
            intTotRecCnt += g_dtVideoCol.Rows.Count

            ' With those six tables empty nothing is loaded, even if custom audio cassettes hold
            ' artists.
            If intTotRecCnt = 0 Then
                Exit Sub
            Else
                ' Resize the arrays used by the batch editor
                If frmBatchEdit.Visible = True Then
                    ' Sized to one row per possible entry: every record of the six tables plus
                    ' twenty slots per custom audio cassette, which is the highest position
                    ' intRecCount can reach.
                    ReDim sArtistArray(0 To intTotRecCnt + g_dtCassAudCus.Rows.Count * 20, 0 To 2)
                    ReDim sAlbumArray(0 To intTotRecCnt, 0 To 2)
                    If intTotRecCnt = 0 Then
                        MessageBox.Show("All databases are empty.", "Statistics Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                End If
            End If

            ' Size the arrays for the first database
            intArrCounter = g_dtCompSong.Rows.Count
            intArrCounterIns = intArrCounter
            ' ReDim (0 To n) makes n + 1 elements, one more than the rows of the first table;
            ' slots left unfilled because an artist was empty stay Nothing.
            ReDim arrArtists(0 To intArrCounterIns), arrAlbums(0 To intArrCounterIns)

            For i = 0 To (intArrCounter - 1)
                ' Entries are packed by intRecCount rather than the row index, so a row with an
                ' empty artist leaves no gap, and the artist and album at one index come from the
                ' same record.
                If Len(g_dtCompSong.Rows(i).Item("Artist")) > 0 Then
                    arrArtists(intRecCount) = g_dtCompSong.Rows(i).Item("Artist").ToString
                    arrAlbums(intRecCount) = g_dtCompSong.Rows(i).Item("Album").ToString
                    ' The batch arrays use the same index as arrArtists, so sArtistArray row k
                    ' describes arrArtists element k until the sort reorders arrArtists.
                    If frmBatchEdit.Visible = True Then
                        sArtistArray(intRecCount, 0) = g_dtCompSong.Rows(i).Item("Artist").ToString
                        sArtistArray(intRecCount, 1) = "VACompSong"
                        sAlbumArray(intRecCount, 0) = g_dtCompSong.Rows(i).Item("Album").ToString
                        sAlbumArray(intRecCount, 1) = "VACompSong"
                    End If
                    intRecCount += 1
                End If
            Next

            'Increments each array by the respective database count.
            intArrCounter = g_dtCDCol.Rows.Count
            intArrCounterIns = intArrCounterIns + intArrCounter
            ' ReDim Preserve grows both arrays by this table's row count and keeps what earlier
            ' tables stored; the upper bound is the running total of rows, so every row has a
            ' slot.
            ReDim Preserve arrArtists(0 To intArrCounterIns), arrAlbums(0 To intArrCounterIns)

            For i = 0 To (intArrCounter - 1)
                If Len(g_dtCDCol.Rows(i).Item("Artist")) > 0 Then
                    arrArtists(intRecCount) = g_dtCDCol.Rows(i).Item("Artist").ToString
                    arrAlbums(intRecCount) = g_dtCDCol.Rows(i).Item("Album").ToString
                    If frmBatchEdit.Visible = True Then
                        sArtistArray(intRecCount, 0) = g_dtCDCol.Rows(i).Item("Artist").ToString
                        sArtistArray(intRecCount, 1) = "CDCol"
                        sAlbumArray(intRecCount, 0) = g_dtCDCol.Rows(i).Item("Album").ToString
                        sAlbumArray(intRecCount, 1) = "CDCol"
                    End If
                    intRecCount += 1
                End If
            Next

            'Increments each array by the respective database count.
            intArrCounter = g_dtLPCol.Rows.Count
            intArrCounterIns = intArrCounterIns + intArrCounter
            ReDim Preserve arrArtists(0 To intArrCounterIns), arrAlbums(0 To intArrCounterIns)

            For i = 0 To (intArrCounter - 1)
                If Len(g_dtLPCol.Rows(i).Item("Artist")) > 0 Then
                    arrArtists(intRecCount) = g_dtLPCol.Rows(i).Item("Artist").ToString
                    arrAlbums(intRecCount) = g_dtLPCol.Rows(i).Item("Album").ToString
                    If frmBatchEdit.Visible = True Then
                        sArtistArray(intRecCount, 0) = g_dtLPCol.Rows(i).Item("Artist").ToString
                        sArtistArray(intRecCount, 1) = "LPCol"
                        sAlbumArray(intRecCount, 0) = g_dtLPCol.Rows(i).Item("Album").ToString
                        sAlbumArray(intRecCount, 1) = "LPCol"
                    End If
                    intRecCount += 1
                End If
            Next

            'Increments each array by the respective database count.
            intArrCounter = g_dtCassAudOri.Rows.Count
            intArrCounterIns = intArrCounterIns + intArrCounter
            ReDim Preserve arrArtists(0 To intArrCounterIns), arrAlbums(0 To intArrCounterIns)

            For i = 0 To (intArrCounter - 1)
                If Len(g_dtCassAudOri.Rows(i).Item("Artist")) > 0 Then
                    arrArtists(intRecCount) = g_dtCassAudOri.Rows(i).Item("Artist").ToString
                    arrAlbums(intRecCount) = g_dtCassAudOri.Rows(i).Item("Album").ToString
                    If frmBatchEdit.Visible = True Then
                        sArtistArray(intRecCount, 0) = g_dtCassAudOri.Rows(i).Item("Artist").ToString
                        sArtistArray(intRecCount, 1) = "Cassette_Audio_Original"
                        sAlbumArray(intRecCount, 0) = g_dtCassAudOri.Rows(i).Item("Album").ToString
                        sAlbumArray(intRecCount, 1) = "Cassette_Audio_Original"
                    End If
                    intRecCount += 1
                End If
            Next

            'Increments the artist array by the respective database count.
            intArrCounter = g_dtCassAudCus.Rows.Count
            ' Room for twenty artist slots per custom cassette is added to the artist array only;
            ' from here on arrAlbums keeps the size it had after the original audio cassettes.
            intArrCounterIns = intArrCounterIns + intArrCounter * 20
            ReDim Preserve arrArtists(0 To intArrCounterIns)

            For i = 0 To (intArrCounter - 1)
                For intCounter2 = 1 To 20
                    ' Custom cassette artists go into the combo list but are not recorded in
                    ' sArtistArray, so the batch editor's artist search does not list them.
                    If Len(g_dtCassAudCus.Rows(i).Item("Artist" & intCounter2).ToString) > 0 Then
                        arrArtists(intRecCount) = g_dtCassAudCus.Rows(i).Item("Artist" & intCounter2).ToString
                        intRecCount += 1
                    End If
                Next
            Next

            'Increments the artist array by the respective database count.
            intArrCounter = g_dtMP3.Rows.Count
            intArrCounterIns = intArrCounterIns + intArrCounter
            ReDim Preserve arrArtists(0 To intArrCounterIns)

            For i = 0 To (intArrCounter - 1)
                ' Compressed audio contributes only its TrackArtist column here; AlbumArtist is
                ' not read.
                If Len(g_dtMP3.Rows(i).Item("TrackArtist")) > 0 Then
                    arrArtists(intRecCount) = g_dtMP3.Rows(i).Item("TrackArtist").ToString
                    If frmBatchEdit.Visible = True Then
                        sArtistArray(intRecCount, 0) = g_dtMP3.Rows(i).Item("TrackArtist").ToString
                        sArtistArray(intRecCount, 1) = "MP3Col"
                    End If
                    intRecCount += 1
                End If
            Next

            'Increments the artist array by the respective database count.
            intArrCounter = g_dtVideoCol.Rows.Count
            intArrCounterIns = intArrCounterIns + intArrCounter
            ReDim Preserve arrArtists(0 To intArrCounterIns)

            For i = 0 To (intArrCounter - 1)
                If Len(g_dtVideoCol.Rows(i).Item("VideoArtist")) > 0 Then
                    arrArtists(intRecCount) = g_dtVideoCol.Rows(i).Item("VideoArtist").ToString
                    If frmBatchEdit.Visible = True Then
                        sArtistArray(intRecCount, 0) = g_dtVideoCol.Rows(i).Item("VideoArtist").ToString
                        sArtistArray(intRecCount, 1) = "VideoCol"
                    End If
                    intRecCount += 1
                End If
            Next

            ' With fewer than two entries nothing is sorted, deduplicated or loaded, so a single
            ' artist across all tables leaves the combo boxes untouched.
            If intRecCount > 1 Then
                'Sorts each array and removes any duplicates.
                Array.Sort(arrArtists) : Array.Sort(arrAlbums)

                ' Array.Sort places the Nothing slots first; Remove_Duplicates starts from the
                ' first non-empty value and drops repeats of the neighbouring value, so its result
                ' begins with the first real name.
                arrSorting = arrArtists
                If arrArtists.Length > 1 Then arrArtists = Remove_Duplicates(arrSorting)
                If arrSorting.Length > 0 Then Array.Clear(arrSorting, 0, UBound(arrSorting))
                arrSorting = arrAlbums
                If arrAlbums.Length > 1 Then arrAlbums = Remove_Duplicates(arrSorting)

                'Loads the artist combo boxes with the data.
                For i = 0 To UBound(arrArtists)
                    ' Remove_Duplicates leaves one spare element at the end as Nothing; this test
                    ' skips it along with any empty name.
                    If arrArtists(i) <> "" Then
                        If frmStatistics.Visible = True Then frmStatistics.cbStatsArtists.Items.Add(arrArtists(i))
                        If frmMP3Manager.Visible = True Then frmMP3Manager.cbMP3UseArtist.Items.Add(arrArtists(i))
                    End If
                Next

                'Loads the batch editor search list with the data of the selected database.
                If frmBatchEdit.Visible = True Then
                    strBatchDBTitle = frmBatchEdit.tslBatchDB.Text
                    ' The batch form's status label picks the source table, using its own texts
                    ' such as CD Collection for CDCol, which differ from the main form's index
                    ' names.
                    Select Case strBatchDBTitle
                        Case "Various Artists CD Collection" : strDBName = "VACompSong"
                        Case "CD Collection" : strDBName = "CDCol"
                        Case "LP Collection" : strDBName = "LPCol"
                        Case "Original Audio Cassettes" : strDBName = "Cassette_Audio_Original"
                        Case "Compressed Format Audio" : strDBName = "MP3Col"
                        Case "Compressed Format Video" : strDBName = "VideoCol"
                    End Select

                    If frmBatchEdit.cbBatchCategory.Text = "Artist" Or _
                        frmBatchEdit.cbBatchCategory.Text = "TrackArtist" Or _
                        frmBatchEdit.cbBatchCategory.Text = "VideoArtist" Then

                        ' arrBatchArtists has one slot per sArtistArray row and copies a name into
                        ' the same position only when its source matches, leaving the other slots
                        ' Nothing; the sort then gathers those blanks at the front, where
                        ' Remove_Duplicates passes over them.
                        ReDim arrBatchArtists(UBound(sArtistArray))
                        For i = 0 To (UBound(sArtistArray))
                            If sArtistArray(i, 1) = strDBName Then
                                arrBatchArtists(i) = sArtistArray(i, 0).ToString
                                intUniqueArtCount += 1
                            End If
                        Next
                        ' The sort and deduplication run only with two or more matches; each
                        ' Refresh repaints the batch form so the status label shows the current
                        ' step while the work runs.
                        If intUniqueArtCount > 1 Then
                            With frmBatchEdit
                                .lblStatusLoadBatch.Text = "Sorting data..." : .Refresh()
                            End With
                            Array.Sort(arrBatchArtists)
                            With frmBatchEdit
                                .lblStatusLoadBatch.Text = "Removing duplicates..." : .Refresh()
                            End With
                            arrSorting = arrBatchArtists
                            If arrBatchArtists.Length > 1 Then arrBatchArtists = Remove_Duplicates(arrSorting)
                            arrSorting = Nothing
                            With frmBatchEdit
                                .lblStatusLoadBatch.Text = "Loading data..." : .Refresh()
                            End With
                        End If
                        ' Empty and Nothing entries are not added, which also skips the spare last
                        ' element of a deduplicated array.
                        For i = 0 To (UBound(arrBatchArtists))
                            If arrBatchArtists(i) <> "" Then frmBatchEdit.cbBatchSearch.Items.Add(arrBatchArtists(i).ToString)
                        Next

                    ElseIf frmBatchEdit.cbBatchCategory.Text = "Album" Then
                        ReDim arrBatchAlbums(UBound(sAlbumArray))
                        For i = 0 To (UBound(sAlbumArray))
                            If sAlbumArray(i, 1) = strDBName Then
                                arrBatchAlbums(i) = sAlbumArray(i, 0).ToString
                                intUniqueAlbCount += 1
                            End If
                        Next
                        If intUniqueAlbCount > 1 Then
                            With frmBatchEdit
                                .lblStatusLoadBatch.Text = "Sorting data..." : .Refresh()
                            End With
                            Array.Sort(arrBatchAlbums)
                            With frmBatchEdit
                                .lblStatusLoadBatch.Text = "Removing duplicates..." : .Refresh()
                            End With
                            arrSorting = arrBatchAlbums
                            If arrBatchAlbums.Length > 1 Then arrBatchAlbums = Remove_Duplicates(arrSorting)
                            With frmBatchEdit
                                .lblStatusLoadBatch.Text = "Loading data..." : .Refresh()
                            End With
                        End If
                        For i = 0 To (UBound(arrBatchAlbums))
                            If arrBatchAlbums(i) <> "" Then frmBatchEdit.cbBatchSearch.Items.Add(arrBatchAlbums(i).ToString)
                        Next
                    End If
                End If

                'This is for removing the placeholder values from the search drop down menu
                If frmStatistics.Visible = True Then
                    ' Placeholder texts are taken out after loading; Items.Remove removes the
                    ' first matching entry and does nothing when the text is absent.
                    frmStatistics.cbStatsArtists.Items.Remove("<none>")
                    frmStatistics.cbStatsArtists.Items.Remove("<missing>")
                End If

                If frmMP3Manager.Visible = True Then
                    frmMP3Manager.cbMP3UseArtist.Items.Remove("<none>")
                    frmMP3Manager.cbMP3UseArtist.Items.Remove("<missing>")
                End If

                If frmBatchEdit.Visible = True Then
                    frmBatchEdit.cbBatchSearch.Items.Remove("<none>")
                    frmBatchEdit.cbBatchSearch.Items.Remove("<missing>")
                End If

                If intRecCount > 0 Then
                    Array.Clear(arrArtists, 0, UBound(arrArtists))
                    Array.Clear(arrAlbums, 0, UBound(arrAlbums))
                End If

                If intUniqueArtCount > 0 Then
                    Array.Clear(sArtistArray, 0, UBound(sArtistArray))
                    Array.Clear(arrBatchArtists, 0, UBound(arrBatchArtists))
                End If

                If intUniqueAlbCount > 0 Then
                    Array.Clear(sAlbumArray, 0, UBound(sAlbumArray))
                    Array.Clear(arrBatchAlbums, 0, UBound(arrBatchAlbums))
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Get Artist/Album Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Collects song titles from the compilation table, the twenty title slots of custom audio
    ''' cassettes, compressed audio and compressed video. Normally it deduplicates them into the
    ''' statistics song combo box and, with the batch editor visible, into its search list for the
    ''' chosen table. With blnCheckForDuplicates set it builds sDuplicateArray (ID, table, title,
    ''' artist and a flag column) and hands it to DuplicationCheck instead.
    ''' </summary>
    Public Sub Stats_GetAllSongs()
        ' This routine collects all song titles from the tables that contain
        ' song tracks. They are then loaded into the combo box for user selection.

        Dim arrSongTitles() As String
        Dim arrTitle() As String
        Dim intArrCounter As Integer
        Dim intArrCounterIns As Integer
        Dim intCounter2 As Integer
        Dim intUniqueCount As Integer
        Dim intDupCount As Integer
        Dim intTitleCount As Integer
        Dim strDBName As String
        Dim strBatchDBTitle As String

        Dim sTitleArray(,) As String
        Dim sDuplicateArray(,) As String

        'Initial declarations for the arrays
        intUniqueCount = 0 : intDupCount = 0 : intArrCounter = 0
        intCounter2 = 0 : intArrCounterIns = 0 : intTitleCount = 0
        ReDim sDuplicateArray(0, 4)
        ReDim sTitleArray(0, 2)

        Try
            ' Get the count of the total number of items
            intTotRecCnt = g_dtCompSong.Rows.Count
            ' Each custom cassette reserves twenty positions, one per title slot, so the arrays
            ' below can hold every filled slot.
            intTotRecCnt += g_dtCassAudCus.Rows.Count * 20
            intTotRecCnt += g_dtMP3.Rows.Count
            intTotRecCnt += g_dtVideoCol.Rows.Count

            ' With every counted table empty, a pending duplicate check is reported and its flag
            ' cleared, so the next call loads combo boxes again.
            If intTotRecCnt = 0 Then
                If blnCheckForDuplicates = True Then
                    MessageBox.Show("Databases are empty.", "Duplicates", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    blnCheckForDuplicates = False
                End If
                Exit Sub
            Else
                ' Resize the arrays used by the duplicate check and the batch editor
                If blnCheckForDuplicates = True Or frmBatchEdit.Visible = True Then
                    ' sDuplicateArray has five columns; the fifth is left empty here and used by
                    ' DuplicationCheck to mark rows it has already listed.
                    ReDim sDuplicateArray(0 To intTotRecCnt, 0 To 4)
                    ReDim sTitleArray(0 To intTotRecCnt, 0 To 2)
                    If intTotRecCnt = 0 Then
                        MessageBox.Show("All databases are empty.", "Statistics Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                End If
            End If

            ' Size the array for the first database
            intArrCounter = g_dtCompSong.Rows.Count
            intArrCounterIns = intArrCounter
            ReDim arrSongTitles(0 To intArrCounterIns)

            For i = 0 To (intArrCounter - 1)
                ' intUniqueCount is the fill position shared by all four tables, so titles are
                ' packed without gaps in the order compilation, custom cassettes, audio, video.
                If Len(g_dtCompSong.Rows(i).Item("Song_Title")) > 0 Then
                    arrSongTitles(intUniqueCount) = g_dtCompSong.Rows(i).Item("Song_Title").ToString
                    If frmBatchEdit.Visible = True Then
                        sTitleArray(intUniqueCount, 0) = g_dtCompSong.Rows(i).Item("Song_Title").ToString
                        sTitleArray(intUniqueCount, 1) = "VACompSong"
                    End If
                    If blnCheckForDuplicates = True Then
                        sDuplicateArray(intUniqueCount, 0) = g_dtCompSong.Rows(i).Item("ID").ToString
                        sDuplicateArray(intUniqueCount, 1) = "VACompSong"
                        sDuplicateArray(intUniqueCount, 2) = g_dtCompSong.Rows(i).Item("Song_Title").ToString
                        sDuplicateArray(intUniqueCount, 3) = g_dtCompSong.Rows(i).Item("Artist").ToString
                    End If
                    intUniqueCount += 1
                End If
            Next

            'Increments the array by the respective database count.
            intArrCounter = g_dtCassAudCus.Rows.Count
            intArrCounterIns = intArrCounterIns + intArrCounter * 20
            ReDim Preserve arrSongTitles(0 To intArrCounterIns)

            For i = 0 To (intArrCounter - 1)
                For intCounter2 = 1 To 20
                    If Len(g_dtCassAudCus.Rows(i).Item("Title" & intCounter2).ToString) > 0 Then
                        arrSongTitles(intUniqueCount) = g_dtCassAudCus.Rows(i).Item("Title" & intCounter2).ToString
                        ' Custom cassette titles are stored in sDuplicateArray with the record ID
                        ' and the same slot's artist, but are not added to sTitleArray.
                        If blnCheckForDuplicates = True Then
                            sDuplicateArray(intUniqueCount, 0) = g_dtCassAudCus.Rows(i).Item("ID").ToString
                            sDuplicateArray(intUniqueCount, 1) = "Cassette_Audio_Custom"
                            sDuplicateArray(intUniqueCount, 2) = g_dtCassAudCus.Rows(i).Item("Title" & intCounter2).ToString
                            sDuplicateArray(intUniqueCount, 3) = g_dtCassAudCus.Rows(i).Item("Artist" & intCounter2).ToString
                        End If
                        intUniqueCount += 1
                    End If
                Next
            Next

            'Increments the array by the respective database count.
            intArrCounter = g_dtMP3.Rows.Count
            intArrCounterIns = intArrCounterIns + intArrCounter
            ReDim Preserve arrSongTitles(0 To intArrCounterIns)

            For i = 0 To (intArrCounter - 1)
                If Len(g_dtMP3.Rows(i).Item("TrackTitle")) > 0 Then
                    arrSongTitles(intUniqueCount) = g_dtMP3.Rows(i).Item("TrackTitle").ToString
                    If frmBatchEdit.Visible = True Then
                        sTitleArray(intUniqueCount, 0) = g_dtMP3.Rows(i).Item("TrackTitle").ToString
                        sTitleArray(intUniqueCount, 1) = "MP3Col"
                    End If
                    ' Compressed audio and video entries are written through intDupCount, which
                    ' starts at zero, so they fill sDuplicateArray from row 0 onward, over rows
                    ' the first two tables stored there; DuplicationCheck compares only rows of
                    ' the loaded compressed table.
                    If blnCheckForDuplicates = True Then
                        sDuplicateArray(intDupCount, 0) = g_dtMP3.Rows(i).Item("ID").ToString
                        sDuplicateArray(intDupCount, 1) = "MP3Col"
                        sDuplicateArray(intDupCount, 2) = g_dtMP3.Rows(i).Item("TrackTitle").ToString
                        sDuplicateArray(intDupCount, 3) = g_dtMP3.Rows(i).Item("TrackArtist").ToString
                        intDupCount += 1
                    End If
                    intUniqueCount += 1
                End If
            Next

            'Increments the array by the respective database count.
            intArrCounter = g_dtVideoCol.Rows.Count
            intArrCounterIns = intArrCounterIns + intArrCounter
            ReDim Preserve arrSongTitles(0 To intArrCounterIns)

            For i = 0 To (intArrCounter - 1)
                If Len(g_dtVideoCol.Rows(i).Item("VideoTitle")) > 0 Then
                    arrSongTitles(intUniqueCount) = g_dtVideoCol.Rows(i).Item("VideoTitle").ToString
                    If frmBatchEdit.Visible = True Then
                        sTitleArray(intUniqueCount, 0) = g_dtVideoCol.Rows(i).Item("VideoTitle").ToString
                        sTitleArray(intUniqueCount, 1) = "VideoCol"
                    End If
                    If blnCheckForDuplicates = True Then
                        sDuplicateArray(intDupCount, 0) = g_dtVideoCol.Rows(i).Item("ID").ToString
                        sDuplicateArray(intDupCount, 1) = "VideoCol"
                        sDuplicateArray(intDupCount, 2) = g_dtVideoCol.Rows(i).Item("VideoTitle").ToString
                        sDuplicateArray(intDupCount, 3) = g_dtVideoCol.Rows(i).Item("VideoArtist").ToString
                        intDupCount += 1
                    End If
                    intUniqueCount += 1
                End If
            Next

            ' With fewer than two titles neither the duplicate check nor any combo loading takes
            ' place.
            If intUniqueCount > 1 Then
                'Sorts the array.
                Array.Sort(arrSongTitles)

                'Procedure to check songs for duplicates
                If blnCheckForDuplicates = True Then
                    ' DuplicationCheck takes over the display, and the routine returns without
                    ' touching the combo boxes.
                    DuplicationCheck(sDuplicateArray)
                    Exit Sub
                Else
                    'Removes any duplicates and loads the song combo box.
                    strArray = arrSongTitles
                    ' The module field strArray refers to the same sorted array here and is what
                    ' Remove_Duplicates receives.
                    If arrSongTitles.Length > 1 Then arrSongTitles = Remove_Duplicates(strArray)

                    If frmStatistics.Visible = True Then
                        For i = 0 To UBound(arrSongTitles)
                            ' Blank and Nothing entries, including the spare slot
                            ' Remove_Duplicates leaves at the end, are not added.
                            If arrSongTitles(i) <> "" Then frmStatistics.cbStatsSongs.Items.Add(arrSongTitles(i))
                        Next
                    End If

                    If intUniqueCount > 0 Then Array.Clear(arrSongTitles, 0, UBound(arrSongTitles))

                    'Loads the batch editor search list with the data of the selected database.
                    If frmBatchEdit.Visible = True Then
                        ' Only the three tables that fill sTitleArray have a mapping from the
                        ' batch form's status text.
                        strBatchDBTitle = frmBatchEdit.tslBatchDB.Text
                        Select Case strBatchDBTitle
                            Case "Various Artists CD Collection" : strDBName = "VACompSong"
                            Case "Compressed Format Audio" : strDBName = "MP3Col"
                            Case "Compressed Format Video" : strDBName = "VideoCol"
                        End Select

                        ' As in the artist routine, matching titles keep their sTitleArray
                        ' positions and the other slots stay Nothing until the sort moves them to
                        ' the front.
                        ReDim arrTitle(UBound(sTitleArray))
                        For i = 0 To (UBound(sTitleArray))
                            If sTitleArray(i, 1) = strDBName Then
                                arrTitle(i) = sTitleArray(i, 0).ToString
                                intTitleCount += 1
                            End If
                        Next

                        If intTitleCount > 1 Then
                            With frmBatchEdit
                                .lblStatusLoadBatch.Text = "Sorting data..." : .Refresh()
                            End With
                            Array.Sort(arrTitle)
                            With frmBatchEdit
                                .lblStatusLoadBatch.Text = "Removing duplicates..." : .Refresh()
                            End With
                            strArray = arrTitle
                            If arrTitle.Length > 1 Then arrTitle = Remove_Duplicates(strArray)
                            With frmBatchEdit
                                .lblStatusLoadBatch.Text = "Loading data..." : .Refresh()
                            End With
                        End If

                        For i = 0 To (UBound(arrTitle))
                            If arrTitle(i) <> "" Then frmBatchEdit.cbBatchSearch.Items.Add(arrTitle(i).ToString)
                        Next

                        If intUniqueCount > 0 Then
                            Array.Clear(sTitleArray, 0, UBound(sTitleArray))
                            Array.Clear(arrTitle, 0, UBound(arrTitle))
                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Get Song Tracks Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Gathers stars and titles from video discs, original video cassettes and the twenty slots of
    ''' custom video cassettes, deduplicates the stars into the statistics star combo box, and fills
    ''' the batch search list with the stars or titles of the disc or original cassette table chosen
    ''' in the batch form.
    ''' </summary>
    Public Sub Stats_GetAll_Star_Title()
        ' This routine collects all Titles and Stars from the tables that contain
        ' them. They are then loaded into the combo boxes for user selection.

        Dim arrTitles() As String
        Dim arrStars() As String
        Dim arrSorting() As String
        Dim arrBatchStars() As String
        Dim arrBatchTitles() As String
        Dim intArrCounter As Integer
        Dim intArrCounterIns As Integer
        Dim intArrCountTitle As Integer
        Dim intArrCountStars As Integer
        Dim intCounter2 As Integer
        Dim intUniqueStarCount As Integer
        Dim sTitleArray(,) As String
        Dim sStarArray(,) As String
        Dim strDBName As String
        Dim strBatchDBTitle As String

        'Initial declarations for the arrays
        intUniqueStarCount = 0 : intArrCounter = 0
        intCounter2 = 0 : intArrCounterIns = 0 : intArrCountStars = 0 : intArrCountTitle = 0
        ReDim sStarArray(0, 2)
        ReDim sTitleArray(0, 2)

        Try
            ' Get the count of the total number of items
            intTotRecCnt = g_dtDVDCol.Rows.Count
            ' Only disc and original cassette records decide whether the routine runs; with both
            ' tables empty it returns before custom video cassettes are read.
            intTotRecCnt += g_dtCassVidOri.Rows.Count

            If intTotRecCnt = 0 Then
                Exit Sub
            Else
                ' Resize the arrays used by the batch editor
                If frmBatchEdit.Visible = True Then
                    ReDim sStarArray(0 To intTotRecCnt, 0 To 2)
                    ReDim sTitleArray(0 To intTotRecCnt, 0 To 2)
                    If intTotRecCnt = 0 Then
                        MessageBox.Show("All databases are empty.", "Statistics Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                End If
            End If

            ' Size the arrays for the first database
            intArrCounter = g_dtDVDCol.Rows.Count
            intArrCounterIns = intArrCounter
            ReDim arrStars(0 To intArrCounterIns)
            ReDim arrTitles(0 To intArrCounterIns)

            For i = 0 To (intArrCounter - 1)
                ' A record without a Starring value adds neither its star nor its title.
                If Len(g_dtDVDCol.Rows(i).Item("Starring")) > 0 Then
                    arrStars(intUniqueStarCount) = g_dtDVDCol.Rows(i).Item("Starring").ToString
                    arrTitles(intUniqueStarCount) = g_dtDVDCol.Rows(i).Item("Title").ToString
                    If frmBatchEdit.Visible = True Then
                        sStarArray(intUniqueStarCount, 0) = g_dtDVDCol.Rows(i).Item("Starring").ToString
                        sStarArray(intUniqueStarCount, 1) = "DVDCol"
                        sTitleArray(intUniqueStarCount, 0) = g_dtDVDCol.Rows(i).Item("Title").ToString
                        sTitleArray(intUniqueStarCount, 1) = "DVDCol"
                    End If
                    intUniqueStarCount += 1
                End If
            Next

            'Increments each array by the respective database count.
            intArrCounter = g_dtCassVidOri.Rows.Count
            intArrCounterIns = intArrCounterIns + intArrCounter
            ReDim Preserve arrStars(0 To intArrCounterIns), arrTitles(0 To intArrCounterIns)

            For i = 0 To (intArrCounter - 1)
                If Len(g_dtCassVidOri.Rows(i).Item("Starring")) > 0 Then
                    arrStars(intUniqueStarCount) = g_dtCassVidOri.Rows(i).Item("Starring").ToString
                    arrTitles(intUniqueStarCount) = g_dtCassVidOri.Rows(i).Item("Title").ToString
                    If frmBatchEdit.Visible = True Then
                        sStarArray(intUniqueStarCount, 0) = g_dtCassVidOri.Rows(i).Item("Starring").ToString
                        sStarArray(intUniqueStarCount, 1) = "Cassette_Video_Original"
                        sTitleArray(intUniqueStarCount, 0) = g_dtCassVidOri.Rows(i).Item("Title").ToString
                        sTitleArray(intUniqueStarCount, 1) = "Cassette_Video_Original"
                    End If
                    intUniqueStarCount += 1
                End If
            Next

            'Increments each array by the respective database count.
            intArrCounter = g_dtCassVidCus.Rows.Count
            intArrCounterIns = intArrCounterIns + intArrCounter * 20
            ReDim Preserve arrStars(0 To intArrCounterIns), arrTitles(0 To intArrCounterIns)

            ' Custom cassettes add a star and that slot's title whenever the Artist slot is
            ' filled; an empty title slot then adds an empty title.
            For i = 0 To (intArrCounter - 1)
                For intCounter2 = 1 To 20
                    If Len(g_dtCassVidCus.Rows(i).Item("Artist" & intCounter2).ToString) > 0 Then
                        arrStars(intUniqueStarCount) = g_dtCassVidCus.Rows(i).Item("Artist" & intCounter2).ToString()
                        arrTitles(intUniqueStarCount) = g_dtCassVidCus.Rows(i).Item("Title" & intCounter2).ToString()
                        intUniqueStarCount += 1
                    End If
                Next
            Next

            ' arrStars and arrTitles are sorted separately, so after this point element k of one
            ' no longer belongs with element k of the other; only the star list is shown in
            ' frmStatistics.
            If intUniqueStarCount > 1 Then
                'Sorts each array and removes any duplicates.
                Array.Sort(arrStars) : Array.Sort(arrTitles)

                arrSorting = arrStars
                If arrStars.Length > 1 Then arrStars = Remove_Duplicates(arrSorting)
                If arrSorting.Length > 0 Then Array.Clear(arrSorting, 0, UBound(arrSorting))
                arrSorting = arrTitles
                If arrTitles.Length > 1 Then arrTitles = Remove_Duplicates(arrSorting)

                'Loads the star combo box with the data.
                For i = 0 To UBound(arrStars)
                    If arrStars(i) <> "" Then
                        If frmStatistics.Visible = True Then frmStatistics.cbStatsStars.Items.Add(arrStars(i))
                    End If
                Next

                'Loads the batch editor search list with the data of the selected database.
                If frmBatchEdit.Visible = True Then
                    strBatchDBTitle = frmBatchEdit.tslBatchDB.Text
                    Select Case strBatchDBTitle
                        Case "Video Disc Collection" : strDBName = "DVDCol"
                        Case "Original Video Cassettes" : strDBName = "Cassette_Video_Original"
                    End Select

                    ' The batch category text selects which list fills the search box; custom
                    ' video cassettes are not recorded in sStarArray or sTitleArray, so they do
                    ' not appear in it.
                    If frmBatchEdit.cbBatchCategory.Text = "Starring" Then
                        ReDim arrBatchStars(UBound(sStarArray))
                        For i = 0 To (UBound(sStarArray))
                            If sStarArray(i, 1) = strDBName Then
                                arrBatchStars(i) = sStarArray(i, 0).ToString
                                intArrCountStars += 1
                            End If
                        Next
                        If intArrCountStars > 1 Then
                            With frmBatchEdit
                                .lblStatusLoadBatch.Text = "Sorting data..." : .Refresh()
                            End With
                            Array.Sort(arrBatchStars)
                            With frmBatchEdit
                                .lblStatusLoadBatch.Text = "Removing duplicates..." : .Refresh()
                            End With
                            arrSorting = arrBatchStars
                            If arrBatchStars.Length > 1 Then arrBatchStars = Remove_Duplicates(arrSorting)
                            arrSorting = Nothing
                            With frmBatchEdit
                                .lblStatusLoadBatch.Text = "Loading data..." : .Refresh()
                            End With
                        End If
                        For i = 0 To (UBound(arrBatchStars))
                            If arrBatchStars(i) <> "" Then frmBatchEdit.cbBatchSearch.Items.Add(arrBatchStars(i).ToString)
                        Next

                    ElseIf frmBatchEdit.cbBatchCategory.Text = "Title" Then
                        ReDim arrBatchTitles(UBound(sTitleArray))
                        For i = 0 To (UBound(sTitleArray))
                            If sTitleArray(i, 1) = strDBName Then
                                arrBatchTitles(i) = sTitleArray(i, 0).ToString
                                intArrCountTitle += 1
                            End If
                        Next
                        If intArrCountTitle > 1 Then
                            With frmBatchEdit
                                .lblStatusLoadBatch.Text = "Sorting data..." : .Refresh()
                            End With
                            Array.Sort(arrBatchTitles)
                            With frmBatchEdit
                                .lblStatusLoadBatch.Text = "Removing duplicates..." : .Refresh()
                            End With
                            arrSorting = arrBatchTitles
                            If arrBatchTitles.Length > 1 Then arrBatchTitles = Remove_Duplicates(arrSorting)
                            With frmBatchEdit
                                .lblStatusLoadBatch.Text = "Loading data..." : .Refresh()
                            End With
                        End If
                        For i = 0 To (UBound(arrBatchTitles))
                            If arrBatchTitles(i) <> "" Then frmBatchEdit.cbBatchSearch.Items.Add(arrBatchTitles(i).ToString)
                        Next
                    End If
                End If

                If frmStatistics.Visible = True Then
                    frmStatistics.cbStatsStars.Items.Remove("<none>")
                    frmStatistics.cbStatsStars.Items.Remove("<missing>")
                End If

                If frmBatchEdit.Visible = True Then
                    frmBatchEdit.cbBatchSearch.Items.Remove("<none>")
                    frmBatchEdit.cbBatchSearch.Items.Remove("<missing>")
                End If

                If intUniqueStarCount > 0 Then
                    Array.Clear(arrStars, 0, UBound(arrStars))
                    Array.Clear(arrTitles, 0, UBound(arrTitles))
                End If

                If intArrCountStars > 0 Then
                    Array.Clear(sStarArray, 0, UBound(sStarArray))
                    Array.Clear(arrBatchStars, 0, UBound(arrBatchStars))
                End If

                If intArrCountTitle > 0 Then
                    Array.Clear(sTitleArray, 0, UBound(sTitleArray))
                    Array.Clear(arrBatchTitles, 0, UBound(arrBatchTitles))
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Get Star/Title Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the distinct Description values of the original video cassette table into the batch
    ''' search list, and only while the batch form is visible with Description as its category.
    ''' </summary>
    Public Sub Stats_GetAll_Video_Description()
        ' This routine collects all Descriptions from the Cassette_Video_Original table.
        ' It then loads all information into a combo box for user selection.

        Dim strDescriptionArray() As String
        Dim arrSorting() As String
        Dim intDescriptionCntr As Integer
        Dim intUniqueDescCount As Integer
        Dim intRecCnt As Integer

        'Initial declarations for the arrays
        intUniqueDescCount = 0
        intDescriptionCntr = 0
        intRecCnt = 0

        Try
            'The array is sized to the record count for the database.
            intDescriptionCntr = g_dtCassVidOri.Rows.Count
            intRecCnt = intDescriptionCntr
            ' The array has one slot more than the table has rows; unused slots stay Nothing and
            ' sort to the front.
            ReDim strDescriptionArray(0 To intRecCnt)

            For i = 0 To (intDescriptionCntr - 1)
                If Len(g_dtCassVidOri.Rows(i).Item("Description")) > 0 Then
                    strDescriptionArray(intUniqueDescCount) = g_dtCassVidOri.Rows(i).Item("Description").ToString()
                    intUniqueDescCount += 1
                End If
            Next


            ' At least two descriptions are needed before anything is sorted or loaded.
            If intUniqueDescCount > 1 Then
                'Sorts the array and removes any duplicates.
                Array.Sort(strDescriptionArray)
                arrSorting = strDescriptionArray
                If strDescriptionArray.Length > 1 Then strDescriptionArray = Remove_Duplicates(arrSorting)

                'Loads the batch editor search list with the data.
                For i = 0 To UBound(strDescriptionArray)
                    If strDescriptionArray(i) <> "" Then
                        If frmBatchEdit.Visible = True Then
                            If frmBatchEdit.cbBatchCategory.Text = "Description" Then _
                                frmBatchEdit.cbBatchSearch.Items.Add(strDescriptionArray(i))
                        End If
                    End If
                Next

                If frmBatchEdit.Visible = True Then
                    frmBatchEdit.cbBatchSearch.Items.Remove("<none>")
                    frmBatchEdit.cbBatchSearch.Items.Remove("<missing>")
                End If

                'Clears the data arrays
                If intUniqueDescCount > 0 Then Array.Clear(strDescriptionArray, 0, UBound(strDescriptionArray))
            End If

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Get Video Decription Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "   Statistics - Specific Results"
    ''' <summary>
    ''' Lists in frmStatsResults the songs (strFindWhat "Song") or albums ("Album") of the chosen
    ''' artist when strColumn is "Artist", or the records holding the chosen song when strColumn is
    ''' "Song". The row cells are the database, song title, artist, album and ID, the columns
    ''' frmStatistics names after the call. Albums come from the collections the artist and album
    ''' lists are built from; songs from the song collections, with the compressed audio,
    ''' compressed video and rejects databases only while their boxes on frmStatistics are
    ''' checked. Rejects only keep a file name, so they are listed when it contains the value.
    ''' </summary>
    Public Sub Stat_Specific_Collector(ByVal strFindWhat As String, ByVal strFindString As String, ByVal strColumn As String)
        Dim intCounter As Integer
        ' Any strColumn other than Artist makes the song searches match on the title columns
        ' instead.
        Dim blnByArtist As Boolean = (strColumn = "Artist")

        Try
            Stat_Specific_Prepare()

            ' For albums the match is on the artist column whatever strColumn says; only the
            ' compilation table supplies a song title cell, the others leave it empty.
            If strFindWhat = "Album" Then
                Stat_Specific_Add("VACompSong", g_dtCompSong, "Artist", strFindString, "Song_Title", "Artist", "Album")
                Stat_Specific_Add("CDCol", g_dtCDCol, "Artist", strFindString, "", "Artist", "Album")
                Stat_Specific_Add("LPCol", g_dtLPCol, "Artist", strFindString, "", "Artist", "Album")
                Stat_Specific_Add("Cassette_Audio_Original", g_dtCassAudOri, "Artist", strFindString, "", "Artist", "Album")
            Else
                Stat_Specific_Add("VACompSong", g_dtCompSong, If(blnByArtist, "Artist", "Song_Title"), strFindString, "Song_Title", "Artist", "Album")
                ' A custom cassette holds twenty title and artist pairs under its heading.
                For intCounter = 1 To 20
                    ' Each slot is searched as its own column pair, so a tape with the artist in
                    ' three slots adds three rows, each showing that slot's title and the tape's
                    ' Heading.
                    Stat_Specific_Add("Cassette_Audio_Custom", g_dtCassAudCus, If(blnByArtist, "Artist", "Title") & intCounter, strFindString, _
                                      "Title" & intCounter, "Artist" & intCounter, "Heading")
                Next
                ' Each optional table is searched only if its box is checked when the search
                ' starts.
                If frmStatistics.checkStatsIncludeAudio.Checked = True Then _
                    Stat_Specific_Add("MP3Col", g_dtMP3, If(blnByArtist, "TrackArtist", "TrackTitle"), strFindString, "TrackTitle", "TrackArtist", "AlbumTitle")
                If frmStatistics.checkStatsIncludeVideo.Checked = True Then _
                    Stat_Specific_Add("VideoCol", g_dtVideoCol, If(blnByArtist, "VideoArtist", "VideoTitle"), strFindString, "VideoTitle", "VideoArtist", "")
                If frmStatistics.checkStatsIncludeReject.Checked = True Then
                    For Each drRow As DataRow In g_dtRejects.Rows
                        ' Reject names are searched for the value as a substring, ignoring case,
                        ' rather than matched exactly; the artist and album cells stay empty.
                        If InStr(drRow("File_Name").ToString, strFindString, CompareMethod.Text) > 0 Then _
                            frmStatsResults.dgvStatsResults.Rows.Add("Rejects", drRow("File_Name").ToString, "", "", drRow("ID").ToString)
                    Next
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Statistics Specific Find Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' These calls follow the Try block, so they run after a completed search and after a
        ' failed one alike.
        ClearDataConnections()
        ClearRejectsDBConnections()
    End Sub

    ''' <summary>
    ''' Lists in frmStatsResults the videos of the chosen star: database, star, title, genre and ID.
    ''' The compressed video database is searched only while its box on frmStatistics is checked.
    ''' </summary>
    Public Sub Stat_Specific_Movies(ByVal strFindString As String, ByVal strColumn As String)
        Dim intCounter As Integer

        Try
            Stat_Specific_Prepare()

            ' strColumn picks the match column for the disc and original cassette tables; the
            ' cells show star, title and genre, in that order.
            Stat_Specific_Add("DVDCol", g_dtDVDCol, strColumn, strFindString, "Starring", "Title", "Genre")
            Stat_Specific_Add("Cassette_Video_Original", g_dtCassVidOri, strColumn, strFindString, "Starring", "Title", "Genre")
            ' Custom video cassettes keep no genre.
            For intCounter = 1 To 20
                ' Custom video cassettes are matched on each Artist slot, whatever strColumn
                ' holds.
                Stat_Specific_Add("Cassette_Video_Custom", g_dtCassVidCus, "Artist" & intCounter, strFindString, _
                                  "Artist" & intCounter, "Title" & intCounter, "")
            Next
            ' Compressed video is matched on VideoArtist regardless of strColumn.
            If frmStatistics.checkStatsIncludeVideo.Checked = True Then _
                Stat_Specific_Add("VideoCol", g_dtVideoCol, "VideoArtist", strFindString, "VideoArtist", "VideoTitle", "Genre")

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Statistics Movie Find Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ClearDataConnections()
        ClearRejectsDBConnections()
    End Sub

    ''' <summary>
    ''' Genre, Release_Year and Country are kept by every main collection. The compressed formats
    ''' keep no country and name the year column ReleaseYear.
    ''' </summary>
    Public Sub Stat_Specific_List_Gen_Year(ByVal strFindString As String, ByVal strColumn As String)
        ' The compressed column name is strColumn without underscores: Release_Year becomes
        ' ReleaseYear, while Genre and Country stay as they are; Country then names no compressed
        ' column, so those tables add nothing.
        Stat_Specific_List_Tables(strFindString, strColumn, Replace(strColumn, "_", ""))
    End Sub

    ''' <summary>
    ''' Distributor, Label, Era, Media_Type, Rating, VideoCategory and Stars are each kept by a few
    ''' collections under the same name.
    ''' </summary>
    Public Sub Stat_Specific_List(ByVal strFindString As String, ByVal strColumn As String)
        ' The compressed tables are searched under the same column name as the others.
        Stat_Specific_List_Tables(strFindString, strColumn, strColumn)
    End Sub

    ''' <summary>
    ''' Lists in frmStatsResults the records whose strColumn (strCompColumn in the compressed
    ''' formats) equals the chosen list item: database, artist or star, title, the column and ID.
    ''' Collections without the column add nothing.
    ''' </summary>
    Private Sub Stat_Specific_List_Tables(ByVal strFindString As String, ByVal strColumn As String, ByVal strCompColumn As String)
        Try
            Stat_Specific_Prepare()

            ' The compilation table and the custom cassettes are not searched here; the third cell
            ' repeats the value of the matched column.
            Stat_Specific_Add("CDCol", g_dtCDCol, strColumn, strFindString, "Artist", "Album", strColumn)
            Stat_Specific_Add("DVDCol", g_dtDVDCol, strColumn, strFindString, "Starring", "Title", strColumn)
            Stat_Specific_Add("LPCol", g_dtLPCol, strColumn, strFindString, "Artist", "Album", strColumn)
            Stat_Specific_Add("Cassette_Audio_Original", g_dtCassAudOri, strColumn, strFindString, "Artist", "Album", strColumn)
            Stat_Specific_Add("Cassette_Video_Original", g_dtCassVidOri, strColumn, strFindString, "Starring", "Title", strColumn)
            If frmStatistics.checkStatsIncludeAudio.Checked = True Then _
                Stat_Specific_Add("MP3Col", g_dtMP3, strCompColumn, strFindString, "TrackArtist", "TrackTitle", strCompColumn)
            If frmStatistics.checkStatsIncludeVideo.Checked = True Then _
                Stat_Specific_Add("VideoCol", g_dtVideoCol, strCompColumn, strFindString, "VideoArtist", "VideoTitle", strCompColumn)

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Statistics List Find Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ClearDataConnections()
        ClearRejectsDBConnections()
    End Sub

    ''' <summary>
    ''' Loads the collections and gives the results grid five fresh columns, so a column that an
    ''' earlier search hid is shown again.
    ''' </summary>
    Private Sub Stat_Specific_Prepare()
        ' Both connect calls run before any table is searched; each Specific routine makes the
        ' matching clearing calls at its end.
        ConnectAllDB() : ConnectRejects()

        With frmStatsResults.dgvStatsResults
            .Rows.Clear()
            .Columns.Clear()
            .ColumnCount = 5
        End With
    End Sub

    ''' <summary>
    ''' Adds a results row for each row of dtTable whose strMatchCol equals strFindString, ignoring
    ''' case: the database, the three named columns (an empty name gives an empty cell) and the ID.
    ''' A table without strMatchCol adds nothing.
    ''' </summary>
    Private Sub Stat_Specific_Add(ByVal strDatabase As String, ByVal dtTable As DataTable, ByVal strMatchCol As String, ByVal strFindString As String, _
                                  ByVal strCol1 As String, ByVal strCol2 As String, ByVal strCol3 As String)
        ' Columns.Contains lets one call list serve tables with different schemas: a missing or
        ' empty column name adds no rows. The display columns and ID must exist, or the row
        ' indexer throws and the caller's Catch reports it.
        If dtTable.Columns.Contains(strMatchCol) = False Then Exit Sub

        For Each drRow As DataRow In dtTable.Rows
            ' LCase on both sides makes the test case-insensitive but exact, so abba finds ABBA
            ' but not ABBA Gold. A null cell reads as empty, so an empty search value matches it.
            If LCase(drRow(strMatchCol).ToString) = LCase(strFindString) Then
                frmStatsResults.dgvStatsResults.Rows.Add(strDatabase, If(strCol1 = "", "", drRow(strCol1).ToString), _
                                                         If(strCol2 = "", "", drRow(strCol2).ToString), _
                                                         If(strCol3 = "", "", drRow(strCol3).ToString), drRow("ID").ToString)
            End If
        Next
    End Sub
#End Region

#Region "   Statistic Misc Functions"
    ''' <summary>
    ''' Returns the distinct values of a sorted array, skipping blank entries at its start. Equal
    ''' values must be neighbours for this to work, so the input has to be sorted; every caller
    ''' passes an array it has just sorted.
    ''' </summary>
    Public Function Remove_Duplicates(ByVal strArray() As String) As String()
        ' This function takes a sorted array and removes any duplicate values from it. It declares its own
        ' array and starts with the first value in the array that is not blank.
        Dim intHoldCounter As Integer
        Dim strNewTitleArray() As String
        Dim intReturnValue As Integer
        Dim intArrValue As Integer

        intArrValue = 1

        Try
            ' Fewer than two elements leave the function without a Return, so the result is
            ' Nothing; the callers only call it with two or more elements.
            If strArray.Length < 2 Then
                Exit Function
            Else
                ReDim strNewTitleArray(0 To UBound(strArray))
                intHoldCounter = strArray.Length

                ' Nothing compares equal to an empty string here, so both kinds of leading blank
                ' are passed over; the first real value goes to index 0 and intHoldCounter marks
                ' the element after it.
                For intReturnValue = 0 To UBound(strArray)
                    If strArray(intReturnValue) <> "" Then
                        strNewTitleArray(0) = strArray(intReturnValue)
                        intHoldCounter = intReturnValue + 1
                        Exit For
                    End If
                Next

                'Starts removing duplicates from the array
                For intReturnValue = intHoldCounter To UBound(strArray)
                    ' Each element is compared with its neighbour in the input rather than with
                    ' the last value kept; in a sorted array both tests agree.
                    If strArray(intReturnValue) <> strArray(intReturnValue - 1) Then
                        strNewTitleArray(intArrValue) = strArray(intReturnValue)
                        intArrValue += 1
                    End If
                Next

                ' The result has intArrValue + 1 elements, the last left as Nothing. Example:
                ' Nothing, empty, A, A, B gives A at 0, B at 1, intArrValue 2 and the array A, B,
                ' Nothing. If every element is blank, no value is found, the second loop does not
                ' run and two Nothing elements come back.
                ReDim Preserve strNewTitleArray(0 To (intArrValue))
                Return strNewTitleArray
            End If

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Statistics Remove Duplicates Error", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Lists in frmSearchResults the entries of the loaded compressed table whose title and artist,
    ''' ignoring case, repeat those of an earlier entry with a different ID. Example: IDs 1, 2 and 3
    ''' titled Song, song and SONG by X, x and X: the pass anchored on ID 1 flags and lists 2 and 3,
    ''' and ID 1 stays off the list.
    ''' </summary>
    Private Sub DuplicationCheck(ByVal strArrayDuplicates(,) As String)
        ' This routine checks the strArrayDuplicates array for duplicate titles. It starts by
        ' getting the database being tested and then checking all records from the main loop
        ' counter through the end.

        Dim n As Integer
        ' This local i hides the module field, so the shared loop index is left alone.
        Dim i As Integer
        Dim intDupCount As Integer
        Dim srtSongID As String = ""
        Dim strSongTitleTest As String = ""
        Dim strArtistTest As String = ""
        Dim strDBTest As String = ""

        intDupCount = 0

        Try
            ' Setup the dgvSearchResults for the display of the search results
            With frmSearchResults.dgvSearchResults
                .Rows.Clear()
                ' The hidden ID column keeps each row's record key in the grid while only the
                ' table, title and artist are shown.
                .ColumnCount = 4 : .ColumnHeadersVisible = True
                .Columns(0).Name = "ID" : .Columns(1).Name = "Database"
                .Columns(2).Name = "Title" : .Columns(3).Name = "Artist"

                ' Set the order and size of the visible columns
                .Columns("ID").Visible = False
                .Columns("Database").DisplayIndex = 0 : .Columns("Title").DisplayIndex = 1 : .Columns("Artist").DisplayIndex = 2
                .Columns("Database").Width = 160 : .Columns("Title").Width = 320 : .Columns("Artist").Width = 320
                .Columns("Artist").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

                ' Setup the application for the database that is being searched
                If MainForm.lblLoadedDB.Text = "Compressed Format Audio Index" Then
                    ' Only the two compressed tables can be checked; with any other index loaded
                    ' strDBTest stays empty and no row qualifies.
                    strDBTest = "MP3Col"
                    frmSearchResults.Text = "Duplicates - Compressed Audio"
                ElseIf MainForm.lblLoadedDB.Text = "Compressed Format Video Index" Then
                    strDBTest = "VideoCol"
                    frmSearchResults.Text = "Duplicates - Compressed Video"
                End If

                ' The last row is never an anchor, but an earlier anchor can still flag and list
                ' it.
                For i = 0 To (UBound(strArrayDuplicates, 1) - 1)
                    If strArrayDuplicates(i, 1) <> "" Then
                        If strArrayDuplicates(i, 1) = strDBTest Then
                            srtSongID = strArrayDuplicates(i, 0)
                            strSongTitleTest = LCase(strArrayDuplicates(i, 2))
                            strArtistTest = LCase(strArrayDuplicates(i, 3))
                            ' The scan starts at the anchor itself, which is passed over because
                            ' its ID equals srtSongID; earlier rows are not revisited.
                            For n = i To UBound(strArrayDuplicates, 1)
                                If strArrayDuplicates(n, 0) <> srtSongID _
                                AndAlso strArrayDuplicates(n, 0) <> "" Then
                                    If LCase(strArrayDuplicates(n, 2)) = strSongTitleTest _
                                    AndAlso LCase(strArrayDuplicates(n, 3)) = strArtistTest _
                                        AndAlso strArrayDuplicates(n, 4) <> "FLAG" _
                                        AndAlso strArrayDuplicates(n, 1) = strDBTest Then
                                        ' FLAG in the fifth column keeps a row from being listed
                                        ' twice when a later anchor with the same title and artist
                                        ' scans it again.
                                        strArrayDuplicates(n, 4) = "FLAG"
                                        ' Rows are added one at a time and written through
                                        ' intDupCount, which matches the new row because the grid
                                        ' was cleared above.
                                        .Rows.Add(1)
                                        .Rows(intDupCount).Cells(0).Value = strArrayDuplicates(n, 0).ToString
                                        .Rows(intDupCount).Cells(1).Value = strArrayDuplicates(n, 1).ToString
                                        .Rows(intDupCount).Cells(2).Value = strArrayDuplicates(n, 2).ToString
                                        .Rows(intDupCount).Cells(3).Value = strArrayDuplicates(n, 3).ToString
                                        intDupCount += 1
                                    End If
                                End If
                            Next
                        End If
                    End If
                Next
            End With

            ' Erase drops only this routine's reference to the array; the caller's variable still
            ' refers to it.
            Erase strArrayDuplicates

            With frmSearchResults.dgvSearchResults
                ' With duplicates found the count is shown and the results form is brought up,
                ' modally when it was hidden.
                If .Rows.Count > 0 Then
                    With frmSearchResults
                        .lblStatusRecordsSR.Text = CStr(.dgvSearchResults.RowCount) & " duplicate(s)."
                        .tsbSearchResDupDelete.Visible = True
                        If .Visible = True Then
                            .WindowState = FormWindowState.Normal
                        Else
                            .ShowDialog()
                        End If
                    End With
                Else
                    ' With none found the flag is cleared and a message names the compressed table
                    ' that was checked.
                    ClearDataConnections()
                    blnCheckForDuplicates = False

                    If strDBTest = "MP3Col" Then
                        MessageBox.Show("No duplicates were found in the compressed audio database.", "Compressed Audio Duplicates", _
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ElseIf strDBTest = "VideoCol" Then
                        MessageBox.Show("No duplicates were found in the compressed video database.", "Compressed Video Duplicates", _
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            End With

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Duplication Check Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Sorts a two-dimensional array whose records lie along the second dimension by the value in
    ''' row sortBy, using selection sort: for each position it finds the smallest later key and
    ''' swaps whole records. Because arrays are references, the caller's array is reordered as well
    ''' as returned; on an error a message is shown and Nothing is returned.
    ''' </summary>
    Private Function DupArraySort(ByVal strArrayDuplicates, ByVal sortBy, ByVal compareDates)
        ' This routine sorts a two dimensional array on the key held in the sortBy row with a
        ' selection sort. The keys are compared as strings; nothing is sorted when compareDates is set.
        Dim i, p, strCurPrimaryKey, strSecPrimaryKey, strArrayTemp, intArrayColumn

        Try
            ' Example: keys c, a, b in row sortBy. Position 0 finds a at 1 and swaps, giving a, c,
            ' b; position 1 finds b at 2 and swaps, giving a, b, c.
            For i = 0 To UBound(strArrayDuplicates, 2) - 1
                strCurPrimaryKey = strArrayDuplicates(sortBy, i)
                p = i
                For strSecPrimaryKey = i + 1 To UBound(strArrayDuplicates, 2)
                    ' With compareDates set no key is compared, p stays equal to i and the array
                    ' comes back unchanged.
                    If Not compareDates Then
                        'finds the smallest primary key
                        If StrComp(strArrayDuplicates(sortBy, strSecPrimaryKey), strCurPrimaryKey) < 0 Then
                            strCurPrimaryKey = strArrayDuplicates(sortBy, strSecPrimaryKey)
                            p = strSecPrimaryKey
                        End If
                    End If
                Next
                ' Every row of the two columns is exchanged, so a record's fields stay together.
                If p <> i Then
                    'swaps the two entries
                    For intArrayColumn = 0 To UBound(strArrayDuplicates, 1)
                        strArrayTemp = strArrayDuplicates(intArrayColumn, p)
                        strArrayDuplicates(intArrayColumn, p) = strArrayDuplicates(intArrayColumn, i)
                        strArrayDuplicates(intArrayColumn, i) = strArrayTemp
                    Next
                End If
            Next
            Return strArrayDuplicates
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Duplicate Array Sort Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Returns the text with line breaks, tabs, the control characters Chr(0) to Chr(31) and the
    ''' characters produced by Chr(127) to Chr(255) taken out; other characters keep their order.
    ''' </summary>
    Public Function Remove(ByVal strRemInvToCheck As String) As String
        ' This function removes the invisible characters as the data table is loaded into the
        ' source array. Carriage returns, tabs, the characters 0-31 and the characters 127-255
        ' are removed.
        Dim lngItemRemove As Long
        Dim strRemInvisible As String = strRemInvToCheck

        ' This removes carriage returns and tabs from the source string
        Do While InStr(strRemInvisible, vbCrLf) > 0
            ' Replace removes every occurrence in one call, so each of these loops runs its body
            ' at most once.
            strRemInvisible = Replace(strRemInvisible, vbCrLf, "")
        Loop

        Do While InStr(strRemInvisible, vbTab) > 0
            strRemInvisible = Replace(strRemInvisible, vbTab, "")
        Loop

        ' This removes the first 32 invisible characters in the table
        For lngItemRemove = 0 To 31
            Do While InStr(strRemInvisible, Chr(lngItemRemove)) > 0
                strRemInvisible = Replace(strRemInvisible, Chr(lngItemRemove), "")
            Loop
        Next

        ' This removes the characters 127-255 from the string
        For lngItemRemove = 127 To 255
            ' Chr maps 128 to 255 through the current ANSI code page, so which Unicode characters
            ' this pass removes depends on the system's code page.
            Do While InStr(strRemInvisible, Chr(lngItemRemove)) > 0
                strRemInvisible = Replace(strRemInvisible, Chr(lngItemRemove), "")
            Loop
        Next

        Return strRemInvisible
    End Function

    ''' <summary>
    ''' Copies a two-column table into a new one with string columns ColStat and ColDB, dropping any
    ''' row whose first column equals that of the row kept just before it. Only neighbouring repeats
    ''' are dropped, so the input must be sorted on its first column. Example: a, a, b, a keeps a,
    ''' b, a.
    ''' </summary>
    Private Function Remove_Table_Duplicates(ByVal dtTableStats As DataTable) As DataTable
        ' This function creates a datatable and fills in the first row. The following rows are
        ' added only when their first column differs from the last row that was added.

        Dim colColStat As DataColumn
        Dim colColDB As DataColumn
        Dim rowDataRow As DataRow
        Dim dtResult As New DataTable("dtResult")
        Dim intItemCounter As Integer
        Dim intCurrRow As Integer = 0
        Dim strCurrRowDataTemp As String = ""

        Try
            colColStat = New DataColumn("ColStat")
            colColStat.DataType = Type.GetType("System.String")
            dtResult.Columns.Add(colColStat) ' Now add the column to that DataTable.

            colColDB = New DataColumn("ColDB")
            colColDB.DataType = Type.GetType("System.String")
            dtResult.Columns.Add(colColDB) ' Now add the second column to that DataTable.

            rowDataRow = dtResult.NewRow()
            ' The first row is read without a check, so an empty input table throws; the Catch
            ' shows a message and the function returns Nothing.
            rowDataRow("ColStat") = dtTableStats.Rows(0).Item(0).ToString
            rowDataRow("ColDB") = dtTableStats.Rows(0).Item(1).ToString
            dtResult.Rows.Add(rowDataRow)

            ' Checks the rows against the last added row
            For intItemCounter = 1 To (dtTableStats.Rows.Count - 1)
                strCurrRowDataTemp = dtTableStats.Rows(intItemCounter).Item(0).ToString
                ' intCurrRow points at the last row added to dtResult, since it advances only when
                ' a row is added.
                If dtResult.Rows(intCurrRow).Item(0).ToString <> strCurrRowDataTemp Then
                    rowDataRow = dtResult.NewRow()
                    rowDataRow("ColStat") = dtTableStats.Rows(intItemCounter).Item(0).ToString
                    rowDataRow("ColDB") = dtTableStats.Rows(intItemCounter).Item(1).ToString
                    dtResult.Rows.Add(rowDataRow)
                    rowDataRow = Nothing
                    intCurrRow = (intCurrRow + 1)
                End If
            Next
            ' DefaultView.Table is dtResult itself, so the new table is what is returned.
            Return dtResult.DefaultView.Table ' Returns the Datatable result.
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Statistic Remove Duplicates Error", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Function
        End Try
    End Function

#End Region

End Module
