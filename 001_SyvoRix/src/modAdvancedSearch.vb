''' <summary>
''' Runs the advanced search over the collection tables chosen on frmAdvancedSearch and lists each
''' matching cell in the grid of frmSearchResults. Advanced_Search reads the form's match options
''' and opens the data connections. It calls Prepare_DGV_AdvancedSearch to set the grid layout, then
''' walks each checked table column by column and row by row, adding one grid row per matching cell.
''' The two custom cassette tables are handed to Search_CassCus instead. Afterwards it either shows
''' and sizes the results window or reports that nothing matched and closes it, and it calls
''' ClearDataConnections on both paths and on error.
''' </summary>
Module modAdvancedSearch
    Public Sub Advanced_Search()
        Dim iIn As Short
        Dim iTotalWidth As Integer
        Dim sDatabaseName As String
        Dim sIFCStatus As String
        Dim sSearchPhrase As String
        Dim iStart As Integer
        Dim iEnd As Integer
        Dim iRecordCount As Integer
        Dim iColumns As Integer
        Dim iTotalRecordFound As Integer = 0
        Dim bCaseInsensitive As Boolean = True
        Dim bWholeWord As Boolean = False
        Dim bFound As Boolean = False
        Dim sFile As String
        Dim sNameCriteria As String
        Dim iCompareMethod As CompareMethod
        Dim dtTemp As DataTable

        ' Three controls set how cells are matched. The result combo picks substring or
        ' whole-value matching, the whole-word box switches substring matching to per-word
        ' comparison, and the case box picks Binary or Text comparison for InStr and StrComp.
        With frmAdvancedSearch
            ' Any combo text other than the two listed falls back to MatchAny, so an empty or
            ' edited combo still searches.
            If .cbAdvSearchResult.Text = "Match any of the words" Then
                sIFCStatus = "MatchAny"
            ElseIf .cbAdvSearchResult.Text = "Match exact word or phrase" Then
                sIFCStatus = "MatchExact"
            Else
                sIFCStatus = "MatchAny"
            End If

            If .checkAdvSearchWhole.CheckState = CheckState.Checked Then
                bWholeWord = True
            End If

            If .checkAdvSearchCase.CheckState = CheckState.Checked Then
                ' Binary compares character codes, so 'Wall' and 'wall' differ, while Text ignores
                ' case. bCaseInsensitive mirrors the same choice for the exact-match branch, which
                ' lowers both sides with LCase instead of using a compare method.
                iCompareMethod = CompareMethod.Binary
                bCaseInsensitive = False
            Else
                iCompareMethod = CompareMethod.Text
                bCaseInsensitive = True
            End If
        End With

        Try
            ' The order of this array must match the order of items in checklistAdvSearch, because
            ' the loop maps a checked list index straight to the table name at the same position.
            arrDatabases = {"VACompSong", "CDCol", "DVDCol", "LPCol", "Cassette_Audio_Original", "Cassette_Video_Original", _
            "Cassette_Audio_Custom", "Cassette_Video_Custom", "MP3Col", "VideoCol", "Rejects", "Wishlists"}

            Call ConnectAllDB()
            Call ConnectRejects()
            Call ConnectWLDB()

            sSearchPhrase = frmAdvancedSearch.txtAdvSearchPhrase.Text
            ' This has to run before any row is added, since it gives the grid the six columns
            ' that cells 0 to 5 below are written into.
            Call Prepare_DGV_AdvancedSearch()

            ' The bounds 0 to 11 cover the twelve names in arrDatabases, and an unchecked index
            ' skips straight to the next one.
            For iDBCount As Integer = 0 To 11
                If frmAdvancedSearch.checklistAdvSearch.CheckedIndices.IndexOf(iDBCount) <> -1 Then
                    sDatabaseName = arrDatabases(iDBCount)

                    Select Case sDatabaseName
                        ' Each case sets the table to scan, its row count, and sNameCriteria, the
                        ' column later copied into the title cell. An empty sNameCriteria is never
                        ' read, because the title cell gets 'N/A' for those tables.
                        Case "VACompSong" : sNameCriteria = "Song_Title" : iRecordCount = g_dtCompSong.Rows.Count : dtTemp = g_dtCompSong
                        Case "CDCol" : sNameCriteria = "" : iRecordCount = g_dtCDCol.Rows.Count : dtTemp = g_dtCDCol
                        Case "DVDCol" : sNameCriteria = "Title" : iRecordCount = g_dtDVDCol.Rows.Count : dtTemp = g_dtDVDCol
                        Case "LPCol" : sNameCriteria = "" : iRecordCount = g_dtLPCol.Rows.Count : dtTemp = g_dtLPCol
                        Case "Cassette_Audio_Original" : sNameCriteria = "" : iRecordCount = g_dtCassAudOri.Rows.Count
                            dtTemp = g_dtCassAudOri
                        Case "Cassette_Video_Original" : sNameCriteria = "Title" : iRecordCount = g_dtCassVidOri.Rows.Count
                            dtTemp = g_dtCassVidOri

                        ' The custom cassette tables are not scanned here. Search_CassCus gets the
                        ' table, phrase and name, and the GoTo jumps to StartSelect so none of the
                        ' column loop below runs for them.
                        Case "Cassette_Audio_Custom" : dtTemp = g_dtCassAudCus
                            Call Search_CassCus(dtTemp, sSearchPhrase, sDatabaseName)
                            GoTo StartSelect
                        Case "Cassette_Video_Custom" : dtTemp = g_dtCassVidCus
                            Call Search_CassCus(dtTemp, sSearchPhrase, sDatabaseName)
                            GoTo StartSelect

                        Case "MP3Col" : sNameCriteria = "TrackTitle" : iRecordCount = g_dtMP3.Rows.Count : dtTemp = g_dtMP3
                        Case "VideoCol" : sNameCriteria = "VideoTitle" : iRecordCount = g_dtVideoCol.Rows.Count : dtTemp = g_dtVideoCol
                        Case "Rejects" : sNameCriteria = "File_Name" : iRecordCount = g_dtRejects.Rows.Count : dtTemp = g_dtRejects
                        Case "Wishlists" : sNameCriteria = "Title" : iRecordCount = g_dtWishlists.Rows.Count : dtTemp = g_dtWishlists

                        Case Else : MessageBox.Show("No database could be found.", "Database Not Found", _
                    MessageBoxButtons.OK, MessageBoxIcon.Warning) : Exit Sub
                    End Select

                    ' The rating options search one fixed column. DVDCol uses 10, 13 and 12, and
                    ' Cassette_Video_Original uses 9, 12 and 11, for film, star and sub-rating.
                    ' The other collections of this loop are not searched by these options.
                    If (frmAdvancedSearch.radbtnAdvSearchFilmRating.Checked OrElse frmAdvancedSearch.radbtnAdvSearchStar.Checked _
                    OrElse frmAdvancedSearch.radbtnAdvSearchSubRating.Checked) AndAlso sDatabaseName <> "DVDCol" _
                    AndAlso sDatabaseName <> "Cassette_Video_Original" Then GoTo StartSelect
                    ' Example: with the film rating option and DVDCol, iStart and iEnd are both
                    ' 10, so the column loop runs once, over column 10 only. The phrase is still
                    ' matched there with the same MatchAny or MatchExact rules as a free-text
                    ' search.
                    If frmAdvancedSearch.radbtnAdvSearchFilmRating.Checked = True Then
                        If sDatabaseName = "DVDCol" Then
                            iStart = 10
                        ElseIf sDatabaseName = "Cassette_Video_Original" Then
                            iStart = 9
                        End If
                        iEnd = iStart
                    ElseIf frmAdvancedSearch.radbtnAdvSearchStar.Checked = True Then
                        If sDatabaseName = "DVDCol" Then
                            iStart = 13
                        ElseIf sDatabaseName = "Cassette_Video_Original" Then
                            iStart = 12
                        End If
                        iEnd = iStart
                    ElseIf frmAdvancedSearch.radbtnAdvSearchSubRating.Checked = True Then
                        If sDatabaseName = "DVDCol" Then
                            iStart = 12
                        ElseIf sDatabaseName = "Cassette_Video_Original" Then
                            iStart = 11
                        End If
                        iEnd = iStart
                    Else
                        ' Without a rating option every column from 1 to the last is scanned, so
                        ' column 0 is never searched. A table with 8 columns gives iStart 1 and
                        ' iEnd 7.
                        iEnd = dtTemp.Columns.Count - 1
                        iStart = 1
                    End If

                    For iColumnCount As Integer = iStart To iEnd

                        ' Rows are read by position up to the count taken in the Select Case for
                        ' this table.
                        For i As Integer = 0 To iRecordCount - 1
                            drDataRow = dtTemp.Rows(i)

                            ' Empty cells, including DBNull values whose ToString is empty, are
                            ' skipped and can never match.
                            If Len(drDataRow(iColumnCount).ToString) > 0 Then
                                If sIFCStatus = "MatchAny" Then
                                    If Not bWholeWord Then
                                        ' InStr returns the 1-based position of the phrase, or 0
                                        ' if it is absent. Example: searching 'brick' in 'Another
                                        ' Brick' gives 9 with Text comparison and 0 with Binary,
                                        ' so only the case-insensitive search counts it.
                                        iIn = InStr(drDataRow(iColumnCount), sSearchPhrase, _
                                        iCompareMethod)

                                        If iIn > 0 Then
                                            bFound = True
                                        End If
                                    ElseIf bWholeWord Then
                                        ' Whole-word matching splits only on spaces, and a piece
                                        ' must equal the phrase under StrComp. Example: 'The Wall'
                                        ' gives 'The' and 'Wall', which matches 'wall' with Text
                                        ' comparison, but 'Wall,' with a trailing comma would not
                                        ' match 'Wall'. A phrase containing a space can never
                                        ' equal a single piece.
                                        Dim arrFields As String() = drDataRow(iColumnCount).ToString.Split( _
                                        New Char() {" "c})

                                        For Each sFile In arrFields
                                            iIn = StrComp(sFile, sSearchPhrase, iCompareMethod)

                                            If iIn = 0 Then
                                                bFound = True : Exit For
                                            End If
                                        Next
                                    End If
                                ElseIf sIFCStatus = "MatchExact" Then
                                    ' Exact matching compares the whole cell text to the phrase,
                                    ' using plain string equality when case counts.
                                    If bCaseInsensitive = False Then
                                        If drDataRow(iColumnCount).ToString = sSearchPhrase Then
                                            If iIn = 0 Then
                                                bFound = True
                                            End If
                                        End If
                                    ElseIf bCaseInsensitive = True Then
                                        If LCase(drDataRow(iColumnCount).ToString) = LCase(sSearchPhrase) Then
                                            If iIn = 0 Then
                                                bFound = True
                                            End If
                                        End If
                                    End If
                                End If

                                ' bFound is shared by all cells and is set back to False after
                                ' each row is written, so a match in one cell does not carry into
                                ' the next.
                                If bFound = True Then
                                    With SyvoRix.frmSearchResults.dgvSearchResults
                                        ' iTotalRecordFound takes the index that Rows.Add gives the
                                        ' new row.
                                        iTotalRecordFound = .Rows.Add(1)
                                        ' Cell 0 holds the table name, cell 1 the column where the
                                        ' match was found, and cell 2 the full text of that cell,
                                        ' not just the matched part.
                                        .Rows(iTotalRecordFound).Cells(0).Value = sDatabaseName
                                        .Rows(iTotalRecordFound).Cells(1).Value = dtTemp.Columns(iColumnCount).ColumnName
                                        .Rows(iTotalRecordFound).Cells(2).Value = drDataRow(iColumnCount).ToString

                                        '' "ID"
                                        .Rows(iTotalRecordFound).Cells(5).Value = drDataRow("ID").ToString

                                        '' "Artist" databases
                                        If sDatabaseName <> "DVDCol" And sDatabaseName <> "Cassette_Video_Original" _
                                        And sDatabaseName <> "MP3Col" And sDatabaseName <> "Rejects" And _
                                        sDatabaseName <> "VideoCol" Then
                                            ' Cell 4 takes an artist-like column chosen by table:
                                            ' Artist for the remaining music tables and Wishlists,
                                            ' Starring for the two film tables, TrackArtist for
                                            ' MP3Col and VideoArtist for VideoCol. Only Rejects
                                            ' reaches the final 'N/A' branch. Each named column
                                            ' must exist in its table, or the DataRow indexer
                                            ' throws and the Catch ends the whole search.
                                            .Rows(iTotalRecordFound).Cells(4).Value = _
                                            drDataRow("Artist").ToString

                                            '' "Starring"
                                        ElseIf sDatabaseName = "DVDCol" Or _
                                        sDatabaseName = "Cassette_Video_Original" Then
                                            .Rows(iTotalRecordFound).Cells(4).Value = _
                                            drDataRow("Starring").ToString

                                            '' "TrackArtist" MP3Col
                                        ElseIf sDatabaseName = "MP3Col" Then
                                            .Rows(iTotalRecordFound).Cells(4).Value = _
                                            drDataRow("TrackArtist").ToString

                                            '' "VideoArtist" VideoCol
                                        ElseIf sDatabaseName = "VideoCol" Then
                                            .Rows(iTotalRecordFound).Cells(4).Value = _
                                            drDataRow("VideoArtist").ToString
                                        Else
                                            .Rows(iTotalRecordFound).Cells(4).Value = "N/A"
                                        End If

                                        '' "Title" databases
                                        If sDatabaseName = "VACompSong" Or sDatabaseName = "DVDCol" Or _
                                        sDatabaseName = "Cassette_Video_Original" Or sDatabaseName = "MP3Col" Or _
                                        sDatabaseName = "Rejects" Or sDatabaseName = "VideoCol" Or _
                                        sDatabaseName = "Wishlists" Then
                                            ' Cell 3 copies the table's sNameCriteria column, so
                                            ' any table listed here needs a non-empty
                                            ' sNameCriteria. CDCol, LPCol and
                                            ' Cassette_Audio_Original get 'N/A' instead.
                                            .Rows(iTotalRecordFound).Cells(3).Value = _
                                            drDataRow(sNameCriteria).ToString
                                        Else
                                            .Rows(iTotalRecordFound).Cells(3).Value = "N/A"
                                        End If
                                    End With

                                    bFound = False
                                End If
                            End If
                        Next
                    Next
                End If

' This is the target of the GoTo jumps that skip a table. Sitting just before Next, it moves the
' loop on to the next database index.
StartSelect:
            Next

            '' Open the Search Results window
            If SyvoRix.frmSearchResults.dgvSearchResults.Rows.Count > 0 Then
                With SyvoRix.frmSearchResults.tslSearchResultsMain
                    .Text = "Search Results" : .Image = My.Resources.Search_results_48
                End With

                SyvoRix.frmSearchResults.lblStatusRecordsSR.Text = _
                SyvoRix.frmSearchResults.dgvSearchResults.Rows.Count & " record(s) total."
                SyvoRix.frmSearchResults.lblStatusPhraseSR.Text = _
                "Search phrase: " & sSearchPhrase

                With SyvoRix.frmSearchResults.dgvSearchResults
                    ' Clearing CurrentCell and deselecting row 0 leaves the grid with no
                    ' highlighted match when it appears.
                    .CurrentCell = Nothing
                    .Rows(0).Selected = False
                End With

                If frmSearchResults.Visible = False Then
                    SyvoRix.frmSearchResults.Show()
                ElseIf frmSearchResults.Visible = True Then
                    ' When the window is already open, minimizing and then restoring it brings it
                    ' back into view with the new results.
                    SyvoRix.frmSearchResults.WindowState = FormWindowState.Minimized
                    SyvoRix.frmSearchResults.WindowState = FormWindowState.Normal
                End If

                '' Results DataGridView work
                With SyvoRix.frmSearchResults.dgvSearchResults
                    .ColumnHeadersVisible = True
                    ' Columns are named only after rows exist. The name 'ID' set here is what
                    ' Columns("ID") looks up on the same line to hide it.
                    .Columns(0).Name = "Database"
                    .Columns(1).Name = "Category"
                    .Columns(2).Name = "Found Data"
                    .Columns(3).Name = "Song/Video Title"
                    .Columns(4).Name = "Track/Video Artist"
                    .Columns(5).Name = "ID" : .Columns("ID").Visible = False

                    iColumns = 6
                    ' Widths are summed after each column is switched to AllCells, so iTotalWidth
                    ' is the width the content needs. Example: if the six columns need 600 pixels
                    ' in a grid 800 wide, column 4, Track/Video Artist, switches to Fill and takes
                    ' the remaining space.
                    For i As Integer = 0 To iColumns - 1
                        .Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                        iTotalWidth += .Columns(i).Width
                    Next

                    If iTotalWidth < .Width Then
                        .Columns(iColumns - 2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                    End If
                End With
            Else
                ' With no matches, the headers are hidden again, a message chosen by the active
                ' search option is shown, and the results window is closed.
                frmSearchResults.dgvSearchResults.ColumnHeadersVisible = False

                Dim sCaption As String = "Search Results"

                With frmAdvancedSearch
                    If .radbtnAdvSearchFilmRating.Checked = True Then
                        MessageBox.Show("No films with a rating of '" & sSearchPhrase & "' was found.", sCaption, _
                        MessageBoxButtons.OK, MessageBoxIcon.Information)

                    ElseIf .radbtnAdvSearchStar.Checked = True Then
                        MessageBox.Show("No films with a star rating of '" & sSearchPhrase & "' was found.", _
                        sCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)

                    ElseIf .radbtnAdvSearchSubRating.Checked = True Then
                        MessageBox.Show("The sub-rating '" & sSearchPhrase & "' was not found in the selected " & _
                        "databases.", sCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)

                    Else
                        MessageBox.Show("The word or phrase '" & sSearchPhrase & "' was not found in the " & _
                        "selected databases.", sCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End With

                frmSearchResults.Close()
            End If

            ' ClearDataConnections is called here and in the Catch, so it runs after a normal
            ' finish as well as after an exception.
            ClearDataConnections()
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Advanced Search Error", MessageBoxButtons.OK, _
            MessageBoxIcon.Error)
            ClearDataConnections()
        End Try
    End Sub

    ''' <summary>
    ''' Sets the results grid to six columns with headers hidden and each column sized to its
    ''' content, except column 4, which fills the spare width. Advanced_Search relies on these six
    ''' columns when it writes cells 0 to 5, and it shows the headers only if a match was found.
    ''' </summary>
    Private Sub Prepare_DGV_AdvancedSearch()
        Dim iColCount As Integer
        Dim dgvStyle As New DataGridViewCellStyle

        Try
            With frmSearchResults.dgvSearchResults
                .ColumnCount = 6 : .ColumnHeadersVisible = False

                ' Column adjustments
                For iColCount = 0 To 5
                    .Columns(iColCount).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                Next
                .Columns(4).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            End With
        Catch ex As Exception
            ' Errors here are shown and then swallowed, so the caller goes on with the search.
            MessageBox.Show("Error: " & ex.Message, "Advanced Search DGV Prepare Error", _
            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Module
