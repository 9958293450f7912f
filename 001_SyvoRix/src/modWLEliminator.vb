''' <summary>
''' Finds wishlist items that already appear in any of ten media tables, in one of two modes chosen
''' by the message argument. In elimination mode (empty message) every match goes into the options
''' form's grid so it can be removed later. In lookup mode (non-empty message) matches for the main
''' grid's current row are gathered into a message. WishlistEliminator drives the search: it loads
''' the shared tables and picks the title and artist columns of each one. It hands the two custom
''' cassette tables, whose rows hold twenty title/artist slots, to WLEliminator_CassCus or
''' WLLookup_CassCus. Results and status all pass through shared g_ tables and controls on MainForm
''' and frmOptions, while Wishlist_Eliminator_Open sets up the search button from the wishlist row
''' count.
''' </summary>
Module modWLEliminator

    ''' <summary>
    ''' strLookupMsg selects the mode: empty means elimination over every wishlist row, and
    ''' non-empty means lookup of the main grid's current row, with the given text kept as the start
    ''' of the result message. It is passed by value, so text appended here never reaches the
    ''' caller.
    ''' </summary>
    Public Sub WishlistEliminator(strLookupMsg As String)
        Dim enhRow As Integer = 0
        Dim intWList As Integer = 0
        Dim booWFound As Boolean = False
        Dim intPrimaryColumn As Integer = 1
        Dim intSecondaryColumn As Integer
        Dim intWLTotalItems As Integer = 0
        Dim iw As Integer
        Dim strDatabase As String
        Dim dtDataTable As DataTable
        Dim intDBCount As Integer
        Dim dgColumn As Integer
        Dim strListName As String
        Dim strWishlistTitle As String
        Dim strWishlistArtist As String
        Dim strWishlistID As String

        Try
            ' The order of these ten names fixes the search order below, and the inner loop's
            ' range 0 To 9 relies on there being exactly ten.
            arrDatabases = New String() _
                {"VACompSong", "CDCol", "DVDCol", "LPCol", _
                "Cassette_Audio_Original", "Cassette_Video_Original", _
                "Cassette_Audio_Custom", "Cassette_Video_Custom", _
                "MP3Col", "VideoCol"}

            ConnectAllDB()

            '===============================================================================
            ' Count number of entries in each database
            '===============================================================================
            intWLTotalItems = intWLTotalItems + g_dtCompSong.Rows.Count
            intWLTotalItems = intWLTotalItems + g_dtCDCol.Rows.Count
            intWLTotalItems = intWLTotalItems + g_dtDVDCol.Rows.Count
            intWLTotalItems = intWLTotalItems + g_dtLPCol.Rows.Count
            intWLTotalItems = intWLTotalItems + g_dtCassAudOri.Rows.Count
            intWLTotalItems = intWLTotalItems + g_dtCassVidOri.Rows.Count
            intWLTotalItems = intWLTotalItems + g_dtCassAudCus.Rows.Count
            intWLTotalItems = intWLTotalItems + g_dtCassVidCus.Rows.Count
            intWLTotalItems = intWLTotalItems + g_dtMP3.Rows.Count
            intWLTotalItems = intWLTotalItems + g_dtVideoCol.Rows.Count

            ' The sum only decides whether any table has rows; a single row anywhere lets the
            ' search go ahead.
            If intWLTotalItems = 0 Then
                MessageBox.Show("All databases are empty.", "Wishlist Eliminator", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            '===============================================================================
            ' Configure elim setting gridview
            '===============================================================================
            With frmOptions.dgvOptWLE
                ' Cells 0 to 5 are written in this layout both here and in WLEliminator_CassCus,
                ' so a change to the columns must be mirrored there; the ID column stays hidden
                ' and only visible columns are auto-sized.
                .ColumnCount = 6
                .ColumnHeadersVisible = True
                .Columns(0).Name = "WLTitle/Album"
                .Columns(1).Name = "WLArtist/Star"
                .Columns(2).Name = "DBTitle/Album"
                .Columns(3).Name = "DBArtist/Star"
                .Columns(4).Name = "Wishlist"
                .Columns(5).Name = "ID"
                .Columns("ID").Visible = False
                For iw = 0 To .ColumnCount - 1
                    If .Columns(iw).Visible = True Then
                        .Columns(iw).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                    End If
                Next
            End With

            '===============================================================================
            ' Check for Wishlist database if in elimination mode
            '===============================================================================
            If Len(strLookupMsg) = 0 And MainForm.lblLoadedDB.Text <> "Wishlists" Then

                g_daWishlists = New OleDb.OleDbDataAdapter("Select * From WishlistData", m_cnADONetConnection)
                g_cbWishlists = New OleDb.OleDbCommandBuilder(g_daWishlists)
                ' Clearing before Fill means the table holds only the rows just read.
                g_dtWishlists.Clear()
                g_daWishlists.Fill(g_dtWishlists)

            End If

            ' Upper index of the outer loop; with no wishlist rows it is -1 and the loop body
            ' never runs.
            intWList = g_dtWishlists.Rows.Count - 1

            '===============================================================================
            ' If in lookup mode, replace wishlist counter with datagridview counter
            '===============================================================================
            If Len(strLookupMsg) > 0 Then
                ' The list name comes from cell 1, the artist from cell 2 and the title from cell
                ' 3 of the main grid. Forcing the counter to 0 runs the outer loop once for this
                ' single item, and strWishlistID stays unset in this mode.
                strListName = MainForm.dgvMain.CurrentRow.Cells(1).Value
                strWishlistTitle = MainForm.dgvMain.CurrentRow.Cells(3).Value
                strWishlistArtist = MainForm.dgvMain.CurrentRow.Cells(2).Value
                intWList = 0
            End If

        Catch ex As Exception
            ' After this message, the procedure ends without searching.
            MessageBox.Show("Error: " & ex.Message, "Wishlist Eliminator Preparation Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            With MainForm
                .lblStatusLoadMain.Text = ""
                .lblStatusLoadMain.Image = Nothing
                .Refresh()
            End With
            Exit Sub
        End Try

        Try
            '===============================================================================
            ' Assign status
            '===============================================================================
            With frmOptions
                ' Refresh forces the status to repaint now, since the scan below keeps the UI
                ' thread busy until it ends.
                .tsslStatusWLE.Text = ""
                .tsslWaitWLE.Text = "Searching databases..."
                .tsslWaitWLE.Image = My.Resources.status_wait_16
                .Refresh()
            End With

            '===============================================================================
            ' Loop for number of wishlist items available
            '===============================================================================
            For intWCol = 0 To intWList

                '===============================================================================
                ' If in elimination mode, get all wishlist items
                '===============================================================================
                If strLookupMsg = "" Then
                    ' Each wishlist row supplies list name, title, artist and ID; ToString turns a
                    ' DBNull field into an empty string.
                    strListName = g_dtWishlists.Rows(intWCol).Item("List_Name").ToString
                    strWishlistTitle = g_dtWishlists.Rows(intWCol).Item("Title").ToString
                    strWishlistArtist = g_dtWishlists.Rows(intWCol).Item("Artist").ToString
                    strWishlistID = g_dtWishlists.Rows(intWCol).Item("ID").ToString
                End If

                '===============================================================================
                ' Search each database with the wishlist item as a search criteria
                '===============================================================================
                For intDBCount = 0 To 9
                    ' The name taken from arrDatabases selects which shared table is scanned and
                    ' which of its columns hold title and artist.
                    strDatabase = arrDatabases(intDBCount)

                    Select Case strDatabase
                        Case "VACompSong"
                            ' Primary is the title column and secondary the artist column. The
                            ' composite song, MP3 and video tables keep title at index 1 and
                            ' artist at 2, while the CD, DVD, LP and original cassette tables keep
                            ' them the other way round.
                            intPrimaryColumn = 1
                            intSecondaryColumn = 2
                            ' dgColumn is the row count of the chosen table and bounds the row
                            ' scan below.
                            dgColumn = g_dtCompSong.Rows.Count
                            dtDataTable = g_dtCompSong

                        Case "CDCol"
                            intPrimaryColumn = 2
                            intSecondaryColumn = 1
                            dgColumn = g_dtCDCol.Rows.Count
                            dtDataTable = g_dtCDCol

                        Case "DVDCol"
                            intPrimaryColumn = 2
                            intSecondaryColumn = 1
                            dgColumn = g_dtDVDCol.Rows.Count
                            dtDataTable = g_dtDVDCol

                        Case "LPCol"
                            intPrimaryColumn = 2
                            intSecondaryColumn = 1
                            dgColumn = g_dtLPCol.Rows.Count
                            dtDataTable = g_dtLPCol

                        Case "MP3Col"
                            intPrimaryColumn = 1
                            intSecondaryColumn = 2
                            dgColumn = g_dtMP3.Rows.Count
                            dtDataTable = g_dtMP3

                        Case "VideoCol"
                            intPrimaryColumn = 1
                            intSecondaryColumn = 2
                            dgColumn = g_dtVideoCol.Rows.Count
                            dtDataTable = g_dtVideoCol

                        Case "Cassette_Audio_Original"
                            intPrimaryColumn = 2
                            intSecondaryColumn = 1
                            dgColumn = g_dtCassAudOri.Rows.Count
                            dtDataTable = g_dtCassAudOri

                        Case "Cassette_Video_Original"
                            intPrimaryColumn = 2
                            intSecondaryColumn = 1
                            dgColumn = g_dtCassVidOri.Rows.Count
                            dtDataTable = g_dtCassVidOri

                        Case "Cassette_Audio_Custom"
                            ' Custom cassette rows hold up to twenty title/artist slots, so they
                            ' go to the helpers instead; Continue For skips the single-column row
                            ' scan for this table.
                            dtDataTable = g_dtCassAudCus
                            If Len(strLookupMsg) > 0 Then
                                If WLLookup_CassCus(strWishlistTitle, strWishlistArtist, strDatabase, dtDataTable, strLookupMsg) Then booWFound = True
                            Else
                                WLEliminator_CassCus(strWishlistTitle, strWishlistArtist, strListName, strWishlistID, dtDataTable)
                            End If
                            Continue For

                        Case "Cassette_Video_Custom"
                            dtDataTable = g_dtCassVidCus
                            If Len(strLookupMsg) > 0 Then
                                If WLLookup_CassCus(strWishlistTitle, strWishlistArtist, strDatabase, dtDataTable, strLookupMsg) Then booWFound = True
                            Else
                                WLEliminator_CassCus(strWishlistTitle, strWishlistArtist, strListName, strWishlistID, dtDataTable)
                            End If
                            Continue For

                        Case Else
                            ' Only reached if arrDatabases names a table not listed above; it
                            ' clears both status areas and ends the whole routine, skipping the
                            ' finalising block.
                            With MainForm
                                .lblStatusLoadMain.Text = ""
                                .lblStatusLoadMain.Image = Nothing
                                .Refresh()
                            End With
                            With frmOptions
                                .tsslWaitWLE.Text = ""
                                .tsslWaitWLE.Image = Nothing
                                .Refresh()
                            End With

                            MessageBox.Show("No database could be found.", "Database Not Found", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                    End Select

                    For i = 0 To dgColumn - 1
                        ' drDataRow is declared outside this routine and is also used by
                        ' WLEliminator_CassCus.
                        drDataRow = dtDataTable.Rows(i)

                        ' Rows with an empty title or artist are skipped.
                        If Len(drDataRow(intPrimaryColumn).ToString) > 0 And Len(drDataRow(intSecondaryColumn).ToString) > 0 Then
                            ' InStr with CompareMethod.Text is a case-insensitive substring test,
                            ' so the wishlist text only has to appear inside the stored field:
                            ' wishlist "abbey" / "beatles" matches a row holding "Abbey Road" /
                            ' "The Beatles". An empty wishlist title or artist is found at
                            ' position 1 of any field, so it matches every non-empty row.
                            If InStr(drDataRow(intPrimaryColumn), strWishlistTitle, CompareMethod.Text) > 0 And InStr(drDataRow(intSecondaryColumn), strWishlistArtist, CompareMethod.Text) > 0 Then
                                If Len(strLookupMsg) > 0 Then
                                    ' Lookup mode appends every match in this table and keeps
                                    ' scanning.
                                    strLookupMsg = strLookupMsg & "Database :" & strDatabase & vbCrLf & "Title/Album: " & drDataRow(intPrimaryColumn).ToString & vbCrLf & "Artist/Star: " & drDataRow(intSecondaryColumn).ToString & vbCrLf & vbCrLf
                                    booWFound = True
                                Else
                                    If strLookupMsg = "" Then
                                        With frmOptions.dgvOptWLE
                                            ' The new row's index is the grid's current row count,
                                            ' since Rows.Add appends at the end.
                                            enhRow = .Rows.Count
                                            .Rows.Add(1)
                                            .Rows(enhRow).Cells(0).Value = strWishlistTitle.ToString
                                            .Rows(enhRow).Cells(1).Value = strWishlistArtist.ToString
                                            .Rows(enhRow).Cells(2).Value = drDataRow(intPrimaryColumn).ToString
                                            .Rows(enhRow).Cells(3).Value = drDataRow(intSecondaryColumn).ToString
                                            .Rows(enhRow).Cells(4).Value = strListName.ToString
                                            .Rows(enhRow).Cells(5).Value = strWishlistID
                                        End With
                                        enhRow = enhRow + 1
                                        ' Exit For ends this table's row scan after the first hit,
                                        ' so elimination mode adds at most one grid row per
                                        ' wishlist item per table.
                                        Exit For
                                    End If
                                End If
                            End If
                        End If
                    Next
                Next

            Next
            '===============================================================================
            ' Catch exceptions
            '===============================================================================
        Catch ex As Exception
            ' After a search error the status is cleared and control falls through to the
            ' finalising block, so any rows already added to the grid are still handled there.
            With MainForm
                .lblStatusLoadMain.Text = ""
                .lblStatusLoadMain.Image = Nothing
                .Refresh()
            End With
            With frmOptions
                .tsslWaitWLE.Text = ""
                .tsslWaitWLE.Image = Nothing
                .Refresh()
            End With
            MessageBox.Show("Error: " & ex.Message, "Wishlist Eliminator Search Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Try
            '===============================================================================
            ' If a datatable exist, clear it and free up memory space
            '===============================================================================
            If Not IsNothing(dtDataTable) Then
                dtDataTable.Clear()
            End If

            '===============================================================================
            ' If lookup message is not null, display message and clear gridview
            '===============================================================================
            If Len(strLookupMsg) > 0 Then
                ' booWFound is set both by the generic scan and by WLLookup_CassCus, so a match in
                ' either kind of table counts.
                If booWFound = False Then
                    With MainForm
                        .lblStatusLoadMain.Text = ""
                        .lblStatusLoadMain.Image = Nothing
                        .Refresh()
                    End With

                    MessageBox.Show("The wishlist item was not found in any database.", "Wishlist Item Lookup", MessageBoxButtons.OK, MessageBoxIcon.Information)

                ElseIf booWFound = True Then
                    With frmCustDialogMessage
                        .Text = "Wishlist Item Lookup"
                        ' The dialog shows the caller's opening text followed by one block per
                        ' match.
                        .lblCustMessage.Text = strLookupMsg
                        .ShowDialog()
                    End With
                End If

                With MainForm
                    .lblStatusLoadMain.Text = ""
                    .lblStatusLoadMain.Image = Nothing
                    .Refresh()
                End With
                With frmOptions
                    .tsslWaitWLE.Text = ""
                    .tsslWaitWLE.Image = Nothing
                    .Refresh()
                End With

                ' Only the local copy is reset, since the parameter is passed by value.
                strLookupMsg = ""

                Exit Sub
            Else
                ' Any grid row, whether added here or by WLEliminator_CassCus, enables removal;
                ' clearing CurrentCell and deselecting row 0 leaves nothing selected.
                If frmOptions.dgvOptWLE.Rows.Count > 0 Then
                    '===============================================================================
                    ' Enable elimination button
                    '===============================================================================
                    With frmOptions
                        .btnOptWLERemove.Enabled = True
                    End With
                    With frmOptions.dgvOptWLE
                        .CurrentCell = Nothing
                        .Rows(0).Selected = False
                    End With
                Else
                    '===============================================================================
                    ' Disable elimination button
                    '===============================================================================
                    With frmOptions
                        .btnOptWLERemove.Enabled = False
                    End With

                    ' Headers are hidden when there are no result rows to show.
                    frmOptions.dgvOptWLE.ColumnHeadersVisible = False

                    With frmOptions
                        .tsslWaitWLE.Text = ""
                        .tsslWaitWLE.Image = Nothing
                        .Refresh()
                    End With
                    MessageBox.Show("No wishlist items were found in any database. Current wishlist items had either not been obtained yet, or was not added to a media database.", "Wishlist Eliminator", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                With MainForm
                    .lblStatusLoadMain.Text = ""
                    .lblStatusLoadMain.Image = Nothing
                    .Refresh()
                End With
                With frmOptions
                    .tsslWaitWLE.Text = ""
                    .tsslWaitWLE.Image = Nothing
                    .Refresh()
                End With

            End If
        Catch ex As Exception
            ' Errors while finalising clear both status areas in the same way as the search
            ' failure path before reporting.
            With MainForm
                .lblStatusLoadMain.Text = ""
                .lblStatusLoadMain.Image = Nothing
                .Refresh()
            End With
            With frmOptions
                .tsslWaitWLE.Text = ""
                .tsslWaitWLE.Image = Nothing
                .Refresh()
            End With
            MessageBox.Show("Error: " & ex.Message, "Wishlist Eliminator Finalise Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Elimination-mode scan of a custom cassette table. Every row's Title1..Title20 and
    ''' Artist1..Artist20 slots are tested with the same substring rule as the generic scan, and
    ''' each matching slot becomes its own grid row, so one tape can add several rows for the same
    ''' wishlist item. dtDatatable is only read.
    ''' </summary>
    Private Sub WLEliminator_CassCus(strWLIPrimary As String, strWLISecondary As String, strListName As String, strWLID As String, ByRef dtDatatable As DataTable)

        Dim intDTColCount As Integer
        Dim intEnhanceRow As Integer

        '===============================================================================
        ' Get number of rows and columns to use for looping
        '===============================================================================
        intEnhanceRow = frmOptions.dgvOptWLE.Rows.Count
        ' The grid's existing row count is the index of the first appended row and rises by one
        ' per match, so Rows(intEnhanceRow) always addresses the row Rows.Add just appended;
        ' intDTColCount holds the table's row count and bounds the outer loop.
        intDTColCount = dtDatatable.Rows.Count

        '===============================================================================
        ' Loop columns and rows
        '===============================================================================
        For i = 0 To intDTColCount - 1
            drDataRow = dtDatatable.Rows(i)
            For ii = 1 To 20
                ' A slot pair is tested only when both its title and artist are non-empty, and the
                ' columns Title1..Title20 and Artist1..Artist20 must exist or the DataRow indexer
                ' throws.
                If Len(drDataRow("Title" & ii).ToString) > 0 And Len(drDataRow("Artist" & ii).ToString) > 0 Then
                    ' Example: wishlist "Help" / "Beatles" against a row whose Title3 is "Help!"
                    ' and Artist3 is "The Beatles" passes both case-insensitive substring tests
                    ' and adds one grid row showing slot 3's values.
                    If InStr(drDataRow("Title" & ii), strWLIPrimary, CompareMethod.Text) > 0 And InStr(drDataRow("Artist" & ii), strWLISecondary, CompareMethod.Text) > 0 Then
                        With frmOptions.dgvOptWLE
                            .Rows.Add(1)
                            .Rows(intEnhanceRow).Cells(0).Value = strWLIPrimary.ToString
                            .Rows(intEnhanceRow).Cells(1).Value = strWLISecondary.ToString
                            .Rows(intEnhanceRow).Cells(2).Value = drDataRow("Title" & ii).ToString
                            .Rows(intEnhanceRow).Cells(3).Value = drDataRow("Artist" & ii).ToString
                            .Rows(intEnhanceRow).Cells(4).Value = strListName.ToString
                            .Rows(intEnhanceRow).Cells(5).Value = strWLID
                        End With

                        intEnhanceRow = intEnhanceRow + 1
                    End If
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Lookup-mode scan of Title1..Title20 and Artist1..Artist20: every matching pair is appended to
    ''' strLookupMsg, and True is returned when at least one pair matched.
    ''' </summary>
    Private Function WLLookup_CassCus(strWLIPrimary As String, strWLISecondary As String, strDatabase As String, dtDatatable As DataTable, ByRef strLookupMsg As String) As Boolean
        Dim booFound As Boolean = False
        ' strLookupMsg is ByRef, so text appended here flows back into WishlistEliminator's local
        ' message.
        For Each drRow As DataRow In dtDatatable.Rows
            For ii As Integer = 1 To 20
                ' Empty slots are passed over, and unlike the elimination helper nothing is
                ' written to the grid.
                If Len(drRow("Title" & ii).ToString) > 0 And Len(drRow("Artist" & ii).ToString) > 0 Then
                    If InStr(drRow("Title" & ii).ToString, strWLIPrimary, CompareMethod.Text) > 0 And InStr(drRow("Artist" & ii).ToString, strWLISecondary, CompareMethod.Text) > 0 Then
                        strLookupMsg = strLookupMsg & "Database :" & strDatabase & vbCrLf & "Title/Album: " & drRow("Title" & ii).ToString & vbCrLf & "Artist/Star: " & drRow("Artist" & ii).ToString & vbCrLf & vbCrLf
                        booFound = True
                    End If
                End If
            Next
        Next
        Return booFound
    End Function

    ''' <summary>
    ''' Sets the options form's search button and label from the number of wishlist rows. When the
    ''' shared wishlist table holds no rows, it is filled from WishlistData just to count them; the
    ''' adapter and command builder are then released and the table is cleared again, so the table
    ''' is left as it was found. When rows are already present they are counted and left untouched.
    ''' </summary>
    Public Sub Wishlist_Eliminator_Open()

        Dim wlOpenDB As Boolean
        Dim CWRows As Integer

        If IsNothing(g_dtWishlists) = True Or g_dtWishlists.Rows.Count = 0 Then
            g_daWishlists = Nothing
            g_cbWishlists = Nothing
            g_dtWishlists.Clear()
            g_daWishlists = New OleDb.OleDbDataAdapter("Select * From WishlistData", m_cnADONetConnection)
            g_cbWishlists = New OleDb.OleDbCommandBuilder(g_daWishlists)
            g_daWishlists.Fill(g_dtWishlists)

            ' wlOpenDB records whether the rows were loaded here (False) or were already present
            ' (True).
            wlOpenDB = False
        Else
            wlOpenDB = True
        End If

        CWRows = g_dtWishlists.Rows.Count

        With frmOptions
            ' Zero rows hides the search button, so a search cannot be started with nothing to
            ' look for.
            If CWRows = 0 Then
                .btnOptWLESearch.Visible = False
                .lblOptWLESearch.Text = "There are no wishlist items."
            ElseIf CWRows > 0 Then
                .btnOptWLESearch.Visible = True
                .lblOptWLESearch.Text = "Search for wish list items already obtained:"
            End If
        End With

        '===============================================================================
        ' If database was not already open prior to entering wishlist eliminator 
        ' mode, disconnect Music database upon setup
        '===============================================================================
        If wlOpenDB = False Then
            '===============================================================================
            ' Disconnect from the Music database
            '===============================================================================
            g_daWishlists = Nothing
            g_cbWishlists = Nothing
            g_dtWishlists.Clear()
        End If
    End Sub

End Module
