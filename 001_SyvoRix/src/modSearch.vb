Imports System.Data.OleDb
Module modSearch


    ''' <summary>
    ''' Builds the results grid from every collection table. strSearchType is "Similar" (contains
    ''' the phrase, ignoring case), "Exact" (contains it, case-sensitive) or "Equal" (whole field
    ''' equals it, ignoring case).
    ''' </summary>
    Public Sub SearchAll(ByVal strSearchType As String)

        Try
            ' Update the status bar:
            With MainForm.lblStatusEventWait
                .Text = "Searching databases..."
                .Image = My.Resources.status_wait_16
            End With '  With MainForm.lblStatusEventWait

            ' Repaints now so the wait status shows before the search blocks the UI thread.
            MainForm.Refresh()

            ' Array of database to search through:
            arrDatabases = New String() _
            {"VACompSong", "CDCol", "DVDCol", "LPCol", _
            "Cassette_Audio_Original", "Cassette_Video_Original", _
            "Cassette_Audio_Custom", "Cassette_Video_Custom", "MP3Col", "Rejects", "VideoCol"}

            ' **************************  Connect all Databases   **************************
            ConnectAllDB()
            ' The loop below reads the g_dt tables, so both connect calls must come first.
            ConnectRejects()

            ' *******************  Get the searchphrase from the toolstrip *****************
            Dim SearchPhrase As String
            ' Taken as typed, with no trimming. InStr with an empty phrase returns 1, so in the
            ' containment modes an empty phrase matches every non-empty field.
            SearchPhrase = MainForm.tstextFind.Text ' get this from the tstextFind box

            ' ****************************** Prepare the DGV  *****************************
            Prepare_DGV_Search()

            ' Loop through the text arrays Database and Columns:
            Dim intRowCount As Integer = 0
            Dim intTotalRecords As Integer = 0
            Dim arrDBCol() As String   ' Temp array for columns to search
            Dim strColumn As String
            Dim tbDataTable As DataTable
            Dim strDatabase As String
            Dim I As Integer
            Dim U As Integer
            Dim intColumnCount As Integer
            Dim strPresentation As String
            ' The bound 10 indexes the 11 names in arrDatabases. Adding a name needs a new bound
            ' and a matching Case.
            For I = 0 To 10
                strDatabase = arrDatabases(I)
                ' Each Case sets intColumnCount to the length of arrDBCol. The column loop indexes
                ' arrDBCol up to intColumnCount - 1, so the two must change together.
                Select Case strDatabase
                    Case "VACompSong"
                        strPresentation = "Song_Title"
                        intColumnCount = 4
                        U = g_dtCompSong.Rows.Count
                        tbDataTable = g_dtCompSong
                        arrDBCol = New String() {"Song_Title", "Artist", "Album", "Composer"}
                    Case "CDCol"
                        strPresentation = "" ' Is composed of Artist + Album
                        intColumnCount = 3
                        U = g_dtCDCol.Rows.Count
                        tbDataTable = g_dtCDCol
                        arrDBCol = New String() {"Artist", "Album", "Composer"}
                    Case "DVDCol"
                        strPresentation = "Title"
                        intColumnCount = 4
                        U = g_dtDVDCol.Rows.Count
                        tbDataTable = g_dtDVDCol
                        arrDBCol = New String() {"Starring", "Title", "Director_Producer", "Media_Type"}
                    Case "LPCol"
                        strPresentation = ""
                        intColumnCount = 5
                        U = g_dtLPCol.Rows.Count
                        tbDataTable = g_dtLPCol
                        arrDBCol = New String() {"Artist", "Album", "Composer", "Diameter", "RPM"}
                    Case "Cassette_Audio_Original"
                        strPresentation = "" ' Is composed of Artist + Album
                        intColumnCount = 3
                        U = g_dtCassAudOri.Rows.Count
                        tbDataTable = g_dtCassAudOri
                        arrDBCol = New String() {"Artist", "Album", "Composer"}
                    Case "Cassette_Video_Original"
                        strPresentation = "Title"
                        intColumnCount = 4
                        U = g_dtCassVidOri.Rows.Count
                        tbDataTable = g_dtCassVidOri
                        arrDBCol = New String() {"Starring", "Title", "Director_Producer", "Description"}
                    Case "Cassette_Audio_Custom"
                        tbDataTable = g_dtCassAudCus
                        ' Custom cassettes store numbered Title/Artist fields, so they have their
                        ' own scan. Continue For skips the column loop, which would use values
                        ' left from the previous table.
                        Search_CassCus(tbDataTable, SearchPhrase, strDatabase)
                        intTotalRecords += frmSearchResults.dgvSearchResults.Rows.Count - intRowCount
                        intRowCount = frmSearchResults.dgvSearchResults.Rows.Count
                        Continue For
                    Case "Cassette_Video_Custom"
                        tbDataTable = g_dtCassVidCus
                        Search_CassCus(tbDataTable, SearchPhrase, strDatabase)
                        intTotalRecords += frmSearchResults.dgvSearchResults.Rows.Count - intRowCount
                        intRowCount = frmSearchResults.dgvSearchResults.Rows.Count
                        Continue For
                    Case "MP3Col"
                        strPresentation = "TrackTitle"
                        intColumnCount = 5
                        U = g_dtMP3.Rows.Count
                        tbDataTable = g_dtMP3
                        arrDBCol = New String() {"TrackTitle", "TrackArtist", "AlbumTitle", "AlbumArtist", "Composer"}
                    Case "VideoCol"
                        strPresentation = "VideoTitle"
                        intColumnCount = 4
                        U = g_dtVideoCol.Rows.Count
                        tbDataTable = g_dtVideoCol
                        arrDBCol = New String() {"VideoTitle", "VideoArtist", "Composer", "VideoCategory"}
                    Case "Rejects"
                        strPresentation = "File_Name"
                        intColumnCount = 1
                        U = g_dtRejects.Rows.Count
                        tbDataTable = g_dtRejects
                        arrDBCol = New String() {"File_Name"}
                    Case Else
                        With MainForm.lblStatusEventWait
                            .Text = ""
                            .Image = Nothing
                        End With ' With MainForm.lblStatusEventWait
                        ' Reached only if arrDatabases gains a name with no Case. The Sub exits
                        ' before the results window and ClearDataConnections.
                        MessageBox.Show("No database could be found.", "Database Not Found", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                End Select

                ' Loop through the column array for required rows and columns:
                For Z = 0 To intColumnCount - 1
                    ' Each column is scanned separately. A record that matches in both Artist and
                    ' Album therefore appears as two result rows.
                    strColumn = arrDBCol(Z)

                    ' Loop through table rows except header row:
                    For X = 0 To U - 1

                        drDataRow = tbDataTable.Rows(X)
                        ' DBNull.ToString gives an empty string, so null and empty fields are
                        ' skipped before comparing.
                        If Len(drDataRow(strColumn).ToString) > 0 Then

                            ' Compare the data in each field to the search phrase:
                            Dim CompareValue As CompareMethod
                            ' InStr returns the match position, and 0 means not found. Held as a
                            ' string, it converts back to Boolean in the If. For example,
                            ' InStr("Abba Gold", "gold", Text) = 6 gives "6", which is True. For
                            ' "Equal" the value is "True" or "False".
                            Dim ResultofInstr As String
                            Select Case strSearchType
                                Case "Similar"
                                    CompareValue = CompareMethod.Text
                                    ResultofInstr = InStr(drDataRow(strColumn), SearchPhrase, CompareValue)
                                Case "Exact"
                                    CompareValue = CompareMethod.Binary
                                    ResultofInstr = InStr(drDataRow(strColumn), SearchPhrase, CompareValue)
                                Case "Equal"
                                    CompareValue = CompareMethod.Binary
                                    ' Both sides are lowered, so "abba" equals "ABBA". A field
                                    ' that only contains the phrase does not match.
                                    ResultofInstr = (drDataRow(strColumn).ToString.ToLower = SearchPhrase.ToLower)
                            End Select '  Select Case strSeachType

                            ' If match found, add the line to the datagridview:

                            If ResultofInstr Then
                                With frmSearchResults.dgvSearchResults
                                    .Rows.Add(1)
                                    ' Cell layout: 0 table, 1 matched column, 2 title, 3 artist, 4
                                    ' album, 5 album artist, 6 hidden ID. Column names are set to
                                    ' this order further down.
                                    .Rows(intRowCount).Cells(0).Value = strDatabase ' Database
                                    .Rows(intRowCount).Cells(1).Value = strColumn
                                    .Rows(intRowCount).Cells(6).Value = drDataRow("ID").ToString

                                    ' NOTE: Add Songs (VACompSong) to this list accordingly!!!!
                                    If strDatabase <> "DVDCol" And strDatabase <> "Cassette_Video_Original" _
                                        And strDatabase <> "MP3Col" And strDatabase <> "Rejects" And strDatabase <> "VideoCol" Then
                                        ' CD, LP, Cassette Audio:
                                        .Rows(intRowCount).Cells(3).Value = drDataRow("Artist").ToString
                                        .Rows(intRowCount).Cells(4).Value = drDataRow("Album").ToString
                                        .Rows(intRowCount).Cells(5).Value = "N/A"
                                    ElseIf strDatabase = "DVDCol" Or strDatabase = "Cassette_Video_Original" Then
                                        .Rows(intRowCount).Cells(3).Value = drDataRow("Starring").ToString
                                        .Rows(intRowCount).Cells(4).Value = drDataRow("Title").ToString
                                        .Rows(intRowCount).Cells(5).Value = "N/A"
                                    ElseIf strDatabase = "MP3Col" Then
                                        .Rows(intRowCount).Cells(3).Value = drDataRow("TrackArtist").ToString
                                        .Rows(intRowCount).Cells(4).Value = drDataRow("AlbumTitle").ToString
                                        .Rows(intRowCount).Cells(5).Value = drDataRow("AlbumArtist").ToString
                                    ElseIf strDatabase = "VideoCol" Then
                                        .Rows(intRowCount).Cells(3).Value = drDataRow("VideoArtist").ToString
                                        .Rows(intRowCount).Cells(4).Value = "N/A"
                                        .Rows(intRowCount).Cells(5).Value = "N/A"
                                    Else
                                        .Rows(intRowCount).Cells(3).Value = "N/A"
                                        .Rows(intRowCount).Cells(4).Value = "N/A"
                                        .Rows(intRowCount).Cells(5).Value = "N/A"
                                    End If '  If strDatabase <> .......

                                    ' Only tables whose strPresentation is a real column name may
                                    ' be listed here. The others have strPresentation = "", and
                                    ' drDataRow("") would fail.
                                    If strDatabase = "VACompSong" Or strDatabase = "DVDCol" _
                                        Or strDatabase = "Cassette_Video_Original" Or strDatabase = "MP3Col" Or strDatabase = "Rejects" _
                                        Or strDatabase = "VideoCol" Then
                                        .Rows(intRowCount).Cells(2).Value = drDataRow(strPresentation).ToString
                                    Else
                                        .Rows(intRowCount).Cells(2).Value = "N/A"
                                    End If

                                End With '  With frmSearchResults.dgvSearchResults
                                intRowCount += 1
                                ' The two counters move together here. Rows added by
                                ' Search_CassCus are counted after each call to it.
                                intTotalRecords += 1
                            End If '  If ResultofInstr Then
                        End If ' If Len(drDataRow(strColumn).ToString) > 0 Then
                    Next '  For X = 0 To tbDataTable.Rows.Count
                Next '  For Z = 0 To intColumnCount - 1
            Next '  For I = 0 To 10

            ' Bring the DGV to focus:
            If frmSearchResults.dgvSearchResults.Rows.Count > 0 Then ' If count > 0 then there are records
                ' Keep this tool strip label if DB is not loaded:
                With frmSearchResults.tslSearchResultsMain
                    ' Resets the caption, since View_Comp_Contents sets a different one on the
                    ' same form.
                    .Text = "Search Results"
                    .Image = My.Resources.Search_results_48
                End With

                With frmSearchResults
                    .lblStatusRecordsSR.Text = CStr(intTotalRecords) & " record(s) total."
                    .lblStatusPhraseSR.Text = "Search phrase: " & SearchPhrase
                End With

                With frmSearchResults.dgvSearchResults
                    ' Quit current cell editing:
                    .CurrentCell = Nothing
                    ' Clearing CurrentCell and then row 0 leaves no highlighted row after the grid
                    ' fills.
                    .Rows(0).Selected = False
                End With '  With frmSearchResults
                ' Bring form to the front:
                If frmSearchResults.Visible = False Then
                    frmSearchResults.Show()
                ElseIf frmSearchResults.Visible = True Then
                    frmSearchResults.WindowState = FormWindowState.Normal
                End If '  If frmSearchResults.Visible = False Then

                With frmSearchResults.dgvSearchResults

                    .ColumnHeadersVisible = True

                    ' These names follow the cell layout used when the rows were added.
                    .Columns(0).Name = "Database"
                    .Columns(1).Name = "Category"
                    .Columns(2).Name = "Song/Video Title"
                    .Columns(3).Name = "Track/Video Artist"
                    .Columns(4).Name = "Album Title"
                    .Columns(5).Name = "Album Artist"
                    .Columns(6).Name = "ID"
                    .Columns("ID").Visible = False

                    ' Prepare to set the last column to fill:
                    Dim intColCount As Integer = 6
                    Dim intFullColWidth As Integer
                    ' Sums the widths of columns 0-5 after auto-sizing. Column 6 is the hidden ID.
                    ' For example, widths 120+80+200+150+150+100 = 800 in a 1000-wide grid leaves
                    ' 200 spare.
                    For j As Integer = 0 To intColCount - 1
                        .Columns(j).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                        intFullColWidth = intFullColWidth + .Columns(j).Width
                    Next
                    If intFullColWidth < .Width Then
                        ' Only when there is spare width does the last visible column stretch to
                        ' fill it. Otherwise the columns keep their content widths and the grid
                        ' scrolls.
                        .Columns(intColCount - 1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                    End If
                End With '  With frmSearchResults.dgvSearchResults

            Else
                ' If nothing found:
                MainForm.tstextFind.Text = "Search..."
                ' No rows matched: the find box gets its placeholder text back and the headers are
                ' hidden again.
                frmSearchResults.dgvSearchResults.ColumnHeadersVisible = False

                Dim CaptionText As String = "Search Results"
                If strSearchType = "Similar" Then
                    MessageBox.Show("Records containing a phrase similar to '" & _
                    SearchPhrase & "' was not found in any database.", CaptionText, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ElseIf strSearchType = "Exact" Then
                    MessageBox.Show("Records containing a phrase exactly like '" & _
                    SearchPhrase & "' was not found in any database.", CaptionText, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ElseIf strSearchType = "Equal" Then
                    MessageBox.Show("Records equal to '" & _
                    SearchPhrase & "' was not found in any database.", CaptionText, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If '  If strSearchType = "Similar" Then

                ' Closes the results window, so an empty grid is never left on screen.
                frmSearchResults.Close()
            End If '  If frmSearchResults.dgvSearchResults.Rows.Count > 0 Then

            ' An exception jumps to the Catch, which also releases the connections and resets the
            ' status.
            ClearDataConnections()

            ' Update the status bar:
            With MainForm.lblStatusEventWait
                .Text = ""
                .Image = Nothing
            End With '  With MainForm.lblStatus

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Main Search Error", _
                   MessageBoxButtons.OK, MessageBoxIcon.Error)
            ClearDataConnections()
            With MainForm.lblStatusEventWait
                .Text = ""
                .Image = Nothing
            End With
        End Try

    End Sub

    ' NOTE: Not well tested yet
    Public Sub Search_CassCus(ByRef dtDatatable As DataTable, ByVal strSearch As String, ByVal strDatabase As String)
        ' Loops through the columns for cust cassette database
        Dim intMaxInstr As Integer
        ' Appends matches from a custom cassette table after the rows already in the grid. It
        ' reads the Heading, Title1..Title20 and Artist1..Artist20 fields and always matches by
        ' containment, ignoring case, whatever search type was chosen.
        Dim intSearchDGVRecordCountAdding As Integer
        Dim X, I As Integer
        Try
            ' Get the next row count to add new records to:
            intSearchDGVRecordCountAdding = frmSearchResults.dgvSearchResults.Rows.Count

            ' Get max records of loaded db:
            intMaxInstr = dtDatatable.Rows.Count
            ' Loop through each record for the loaded db:
            For X = 0 To intMaxInstr - 1
                drDataRow = dtDatatable.Rows(X)
                ' Check heading:
                If Len(drDataRow("Heading").ToString) > 0 Then
                    ' See if found:
                    If InStr(drDataRow("Heading"), strSearch, CompareMethod.Text) Then
                        ' Add to heading record to the DGV:
                        With frmSearchResults.dgvSearchResults
                            .Rows.Add(1)
                            .Rows(intSearchDGVRecordCountAdding).Cells(0).Value = strDatabase
                            .Rows(intSearchDGVRecordCountAdding).Cells(1).Value = "Heading"
                            .Rows(intSearchDGVRecordCountAdding).Cells(2).Value = drDataRow("Heading").ToString
                            .Rows(intSearchDGVRecordCountAdding).Cells(3).Value = "N/A"
                            .Rows(intSearchDGVRecordCountAdding).Cells(4).Value = "N/A"
                            .Rows(intSearchDGVRecordCountAdding).Cells(5).Value = "N/A"
                            .Rows(intSearchDGVRecordCountAdding).Cells(6).Value = drDataRow("ID").ToString
                        End With '  With frmSearchResults.dgvSearchResults
                        intSearchDGVRecordCountAdding = intSearchDGVRecordCountAdding + 1
                    End If
                End If

                ' Loop through possible 20 songs from cust cassette db:
                For I = 1 To 20
                    ' Every row must have all 20 numbered Title and Artist columns, or the lookup
                    ' throws and the Catch ends the scan.
                    If Len(drDataRow("Title" & I).ToString) > 0 Then
                        If InStr(drDataRow("Title" & I), strSearch, CompareMethod.Text) Then
                            With frmSearchResults.dgvSearchResults
                                .Rows.Add(1)
                                .Rows(intSearchDGVRecordCountAdding).Cells(0).Value = strDatabase
                                .Rows(intSearchDGVRecordCountAdding).Cells(1).Value = "Title"
                                .Rows(intSearchDGVRecordCountAdding).Cells(2).Value = drDataRow("Title" & I).ToString
                                .Rows(intSearchDGVRecordCountAdding).Cells(3).Value = "N/A"
                                .Rows(intSearchDGVRecordCountAdding).Cells(4).Value = "N/A"
                                .Rows(intSearchDGVRecordCountAdding).Cells(5).Value = "N/A"
                                .Rows(intSearchDGVRecordCountAdding).Cells(6).Value = drDataRow("ID").ToString
                            End With '  With frmSearchResults.dgvSearchResults
                            intSearchDGVRecordCountAdding = intSearchDGVRecordCountAdding + 1
                        End If
                    End If

                    ' Artist matches put the artist in cell 3 and "N/A" in the title cell.
                    If Len(drDataRow("Artist" & I).ToString) > 0 Then
                        If InStr(drDataRow("Artist" & I), strSearch, CompareMethod.Text) Then
                            With frmSearchResults.dgvSearchResults
                                .Rows.Add(1)
                                .Rows(intSearchDGVRecordCountAdding).Cells(0).Value = strDatabase
                                .Rows(intSearchDGVRecordCountAdding).Cells(1).Value = "Artist"
                                .Rows(intSearchDGVRecordCountAdding).Cells(2).Value = "N/A"
                                .Rows(intSearchDGVRecordCountAdding).Cells(3).Value = drDataRow("Artist" & I).ToString
                                .Rows(intSearchDGVRecordCountAdding).Cells(4).Value = "N/A"
                                .Rows(intSearchDGVRecordCountAdding).Cells(5).Value = "N/A"
                                .Rows(intSearchDGVRecordCountAdding).Cells(6).Value = drDataRow("ID").ToString
                            End With '  With frmSearchResults.dgvSearchResults
                            intSearchDGVRecordCountAdding = intSearchDGVRecordCountAdding + 1
                        End If
                    End If
                Next '  For I = 1 To 20
            Next '  For X = 0 To tbDataTable.Rows.Count

        Catch ex As Exception
            ' Errors are caught here, so SearchAll moves on to the next table.
            MessageBox.Show("Error: " & ex.Message, "Cassette Search Error", _
                    MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Sets up the grid before rows are added. Headers stay hidden until SearchAll finds results.
    ''' </summary>
    Private Sub Prepare_DGV_Search()
        ' *************************** Set up search datagrid *****************************
        Dim DGVs As New DataGridViewCellStyle
        Try
            With frmSearchResults.dgvSearchResults ' Search datagridview
                .Rows.Clear()
                ' Seven columns hold cells 0-6 of the SearchAll layout.
                .ColumnCount = 7 ' database name, data column name, ID, RowIndex
                .ColumnHeadersVisible = False
                For Y = 0 To 5
                    If .Columns(Y).Visible = True Then .Columns(Y).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                Next '  For Y = 0 To 5
                ' Column 5 is the last visible column and takes the remaining width.
                .Columns(5).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            End With '  With frmSearchResults.dgvSearchResults
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Search DGV Prepare Error", _
                    MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ' **************************** Search Open Database *****************************

    Public Sub Search_Current_DB(ByVal strFindWhat As String)

        ' Looks up a value in the visible columns of the main grid. It selects the row if exactly
        ' one row matches, and otherwise reports a count or nothing found.
        Dim I As Integer ' Loop counters
        Dim arrSingle(0), arrDupless(0) As Integer '  Array to store temporary lines no.
        Dim intColRecordArraySize As Integer = 0 ' total lines in temp array arrSingle =  + Int(1)
        Dim intRowArraySize As Integer = 0 ' + Int(1)
        Dim intDGVColCount As Integer = MainForm.dgvMain.ColumnCount
        ' VB sizes arrays by upper bound, so this holds intDGVColCount + 1 entries. Only the first
        ' intColRecordArraySize are filled from visible columns.
        Dim arrDGVCol(intDGVColCount) As Integer ' Temp array for columns to search
        Dim arrRow(0) As Integer ' Array for counting each line if data is present
        Dim intNoDupSize As Integer = 1 ' Temp var for getting the array size after dup removal 


        Try

            ' ***************************** Do the search operation *****************************

            ' Get the column index and check the visibility:
            ' column index is added to temparray arrIndex
            With MainForm.dgvMain
                For I = 0 To intDGVColCount - 1
                    If .Columns(I).Visible = True Then
                        arrDGVCol(intColRecordArraySize) = .Columns(I).Index
                        intColRecordArraySize += 1
                    End If
                Next '  For I = 0 To intDGVColCount - 1


                If IsNothing(arrDGVCol) = True Then
                    Exit Sub
                Else
                    ' Loop through the column indexes,
                    'if the inner "If" statement is getting a column index, do a search on the column:
                    For I = 0 To intColRecordArraySize - 1
                        If IsDBNull(arrDGVCol(I)) = False Then
                            Dim OuterInt As Integer = arrDGVCol(I)
                            For J As Integer = 0 To .Rows.Count - 1

                                ' Loop all the DGV lines for the column found:

                                Try
                                    ' A cell whose Value is Nothing throws on ToString. The Catch
                                    ' below skips that cell.
                                    If String.IsNullOrEmpty(.Rows(J).Cells(OuterInt).Value.ToString) = False Then
                                        ' Only the cell text is lowered, so strFindWhat must
                                        ' already be lowercase or it never matches a cell with
                                        ' capitals.
                                        If .Rows(J).Cells(OuterInt).Value.ToString.ToLower = strFindWhat Then
                                            arrRow(intRowArraySize) = .Rows(J).Index ' Get the row index and check if case insensitive
                                            intRowArraySize += 1

                                            ' The array grows by one after each hit, so it always
                                            ' ends with one spare slot. For example, 3 hits give
                                            ' Length 4, and Length - 1 = 3 hits.
                                            ReDim Preserve arrRow(arrRow.Length)
                                        End If
                                    End If

                                Catch ex As NullReferenceException
                                Catch ex As Exception

                                End Try

                            Next '  For J As Integer = 0 To .Rows.Count
                        End If '  If IsDBNull(arrDGVCol(I)) = False Then
                    Next '  For I = 0 To intColRecordArraySize - 1
                End If '  If IsNothing(arrDGVCol) = True Then

                ' ********************** Then get the number of result lines **********************
                If Not IsNothing(arrRow) Then

                    ' Remove duplicate arrayelements:
                    intNoDupSize = arrRow.Length - 1
                    ' Removing duplicates runs only for two or more hits. One hit keeps
                    ' intNoDupSize = 1.
                    If intNoDupSize > 1 Then ' find how many contains something
                        ReDim arrSingle(arrRow.Length)
                        arrSingle = arrRow ' Put arrRow to arrSingle
                        Array.Sort(arrSingle, 0, arrSingle.Length - 1)
                        ' Remove_Dup_Int also sets intAfterDupArraySize to the upper index of the
                        ' values it keeps.
                        arrRow = Remove_Dup_Int(arrSingle)  ' parse to function to remove the duplicates, find the total number containing something and return it
                        ReDim arrDupless(intAfterDupArraySize) ' now we can redim the array to actual number without duplicates
                        For I = 0 To intAfterDupArraySize
                            arrDupless(I) = arrRow(I)
                        Next '  For I = 0 To intAfterDupArraySize
                        intNoDupSize = intAfterDupArraySize ' have to reset the different lines variable to actual no
                    End If '  If intNoDupSize > 1 Then

                    ' Select the first:
                    If IsDBNull(arrRow(0)) = False And intNoDupSize = 1 Then
                        ' The row is selected and scrolled into view only when there is exactly
                        ' one hit.
                        Dim FirstSingle As Integer = arrRow(0)
                        .Rows(FirstSingle).Selected = True
                        .FirstDisplayedScrollingRowIndex = FirstSingle
                    ElseIf arrRow.Length > 1 Then
                        MessageBox.Show(intNoDupSize & " instances was found in the current database. Run a full search to list all instances.", "Search Open Database", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show("Nothing was found in the current database.", "Search Open Database", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If '  If IsDBNull(arrRow(0)) = False And intNoDupSize = 1  Then

                    If arrRow.Length > 0 Then
                        ' Clears the arrays
                        Array.Clear(arrRow, 0, UBound(arrRow))
                        Array.Clear(arrSingle, 0, UBound(arrSingle))
                        Array.Clear(arrDupless, 0, UBound(arrDupless))
                    End If '  If arrRow.Length > 0 Then 

                Else '  If Not IsNothing(arrRow) Then
                    MessageBox.Show("Nothing was found in the current database.", "Search Open Database", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If '  If Not IsNothing(arrRow) Then

                ' Clears the arrays:
                If arrDGVCol.Length > 0 Then Array.Clear(arrDGVCol, 0, UBound(arrDGVCol))
            End With '  With MainForm.dgvMain

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Search Error", _
                    MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Collapses runs of equal neighbouring values, keeping the first of each run. For example,
    ''' {4,4,7,7,4} gives {4,7,4}, and only a sorted input comes out fully unique. An input shorter
    ''' than 2 returns Nothing.
    ''' </summary>
    Public Function Remove_Dup_Int(ByVal intArrayNoDup() As Integer) As Integer()

        Dim X, I As Integer
        Dim arrDupRemoval() As Integer
        Dim arrL() As Integer
        Dim J As Integer = 1 ' Variable to count each lines containing something 
        Try
            ' Redim result array to +1 and assigns 0-value. Do the comparision
            ' in ascending order with the loop.
            If intArrayNoDup.Length < 2 Then Exit Function
            ' Sized like the input, since no more values than that can be kept.
            ReDim arrDupRemoval(UBound(intArrayNoDup))
            For I = 0 To UBound(intArrayNoDup)
                If IsDBNull(intArrayNoDup(I)) = False Then
                    arrDupRemoval(0) = intArrayNoDup(I)
                    X = I + 1
                    Exit For
                End If
            Next '  Forr I = 0 To UBound(intArray.....)
            For I = X To UBound(intArrayNoDup)
                ' Compares each value with the one before it in the input, not with the values
                ' kept.
                If intArrayNoDup(I) <> intArrayNoDup(I - 1) Then
                    arrDupRemoval(J) = intArrayNoDup(I)
                    J += 1
                End If
            Next '  For I = X To UBound(intArrayNoDup)
            ' J counts the values kept. For example, {4,4,7} keeps 2, so intAfterDupArraySize = 1.
            intAfterDupArraySize = J - 1
            ' Upper bound J leaves one trailing zero slot after the kept values.
            ReDim Preserve arrDupRemoval(J) ' Removes the extra rule and so becomes the LBound and UBound of the arr equal, so we can get the highest value of the index after the loop + 1
            arrL = arrDupRemoval

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Quick Search Remove Duplicates Error", _
                   MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Return arrL

    End Function

    ' *************************** View compilation album contents *************************
    Public Sub View_Comp_Contents()

        ' Lists the tracks of one compilation album from VACompSong. strCompAlbumCallSource says
        ' whether the album name comes from the main grid or from a tab in frmDBManager.
        Dim strCompAlbum As String
        Dim I As Integer
        Dim K As Integer
        Dim J As Integer = 0

        Try

            ' Any other call source exits without a message.
            Select Case strCompAlbumCallSource
                Case "CompCallMain"
                    If MainForm.lblLoadedDB.Text = String.Empty Then Exit Sub
                    If MainForm.dgvMain.Rows.Count < 2 Then Exit Sub
                    ' If no row is current, CurrentRow is Nothing and this throws. The Catch
                    ' then ends the method with an error message.
                    If MainForm.dgvMain.CurrentRow.Index = -1 Then Exit Sub
                    With MainForm.lblLoadedDB
                        If .Text = "CD Collection Index" Or .Text = "Vinyl Record Collection Index" _
                        Or .Text = "Original Audio Cassette Index" Then
                            ' Only get compilation album if the ledtVACompAlbum is not empty:
                            If MainForm.dgvMain.CurrentRow.Cells("VA_Compilation").Value.ToString <> "" Then
                                ' This function does not check if the Album x.Crow.Cells.Value = "VAComp"
                                ' Put the album name in ledtVACompAlbum when release is saved:
                                strCompAlbum = MainForm.dgvMain.CurrentRow.Cells("Album").Value
                            Else
                                MessageBox.Show("The selected record is not a compilation album.", "Compilation Contents", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Exit Sub
                            End If
                        Else
                            MessageBox.Show("The selected record is not a compilation album.", "Compilation Contents", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit Sub
                        End If
                    End With '  With MainForm.lblLoadedDB
                Case "CompCallCD"
                    With frmDBManager
                        If .Visible = True And .tcDatabaseManager.SelectedTab Is .tcDatabaseManager.TabPages("tpCDCol") Then
                            If .checkCDCompilation.CheckState = CheckState.Checked Then
                                strCompAlbum = .txtCDAlbum.Text
                            Else
                                MessageBox.Show("The selected record is not a compilation album.", "Compilation Contents", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Exit Sub
                            End If
                        End If
                    End With '  With frmDBManager
                Case "CompCallLP"
                    With frmDBManager
                        If .Visible = True And .tcDatabaseManager.SelectedTab Is .tcDatabaseManager.TabPages("tpLPCol") Then
                            If .checkLPCompilation.CheckState = CheckState.Checked Then
                                strCompAlbum = .txtLPAlbum.Text
                            Else
                                MessageBox.Show("The selected record is not a compilation album.", "Compilation Contents", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Exit Sub
                            End If
                        End If
                    End With '  With frmDBManager
                Case "CompCallCassAuOr"  ' NOTE: Not checked!
                    With frmDBManager
                        If .Visible = True And .tcDatabaseManager.SelectedTab Is .tcDatabaseManager.TabPages("tpCassAudOri") Then
                            If .checkCTCompilation.CheckState = CheckState.Checked Then
                                strCompAlbum = .txtCassAuOrAlbum.Text
                            Else
                                MessageBox.Show("The selected record is not a compilation album.", "Compilation Contents", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Exit Sub
                            End If
                        End If
                    End With '  With frmDBManager
                Case Else
                    Exit Sub
            End Select

            With frmSearchResults.dgvSearchResults
                .Rows.Clear()
                ' Column 0 and the ID column 7 are hidden. Column 6 fills the remaining width.
                .ColumnCount = 8
                .ColumnHeadersVisible = True
                .Columns(0).Name = "Database"
                .Columns("Database").Visible = False
                .Columns(1).Name = "Song_Title"
                .Columns(2).Name = "Artist"
                .Columns(3).Name = "Album"
                .Columns(4).Name = "Composer"
                .Columns(5).Name = "Media_Nr"
                .Columns(6).Name = "Personal_Rec"
                .Columns(7).Name = "ID"
                .Columns("ID").Visible = False

                For K = 0 To 7
                    If .Columns(K).Visible = True Then .Columns(K).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                Next '  For K = 0 To 7
                .Columns(6).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            End With '  With frmSearchResults.dgvSearchResults

            ' Loads VACompSong only when the main grid is not already showing it. The same label
            ' test below then clears it, so both tests must use the same text.
            If MainForm.lblLoadedDB.Text <> "Various Artists CD Collection Track Index" Then ' Not loaded, so load it to frmAddCD

                g_daCompSong = New OleDbDataAdapter("Select * From VACompSong ORDER BY Album", m_cnADONetConnection)
                g_cbCompSong = New OleDbCommandBuilder(g_daCompSong)
                g_daCompSong.Fill(g_dtCompSong)
            End If
            If IsNothing(g_dtCompSong) = False And g_dtCompSong.Rows.Count > 0 Then
                For I = 0 To g_dtCompSong.Rows.Count - 1
                    ' The album name must equal the stored Album text exactly.
                    If g_dtCompSong.Rows(I)("Album").ToString = strCompAlbum Then
                        With frmSearchResults.dgvSearchResults
                            .Rows.Add(1)
                            .Rows(J).Cells(0).Value = "VACompSong"
                            .Rows(J).Cells(1).Value = g_dtCompSong.Rows(I)("Song_Title").ToString
                            .Rows(J).Cells(2).Value = g_dtCompSong.Rows(I)("Artist").ToString
                            .Rows(J).Cells(3).Value = g_dtCompSong.Rows(I)("Album").ToString
                            .Rows(J).Cells(4).Value = g_dtCompSong.Rows(I)("Composer").ToString
                            .Rows(J).Cells(5).Value = g_dtCompSong.Rows(I)("Media_Nr").ToString
                            .Rows(J).Cells(6).Value = g_dtCompSong.Rows(I)("Personal_Rec").ToString
                            .Rows(J).Cells(7).Value = g_dtCompSong.Rows(I)("ID").ToString
                            J += 1
                        End With '  With frmSearchResults.dgvSearchResults
                    End If
                Next '  For I = 0 To g_dtCompSong.Rows.Count - 1
            End If '  If IsNothing(g_dtCompSong) = False And g_dtCompSong.Rows.Count > 0 Then

            ' Releases only what was loaded above, leaving a VACompSong table shown in the main
            ' grid untouched.
            If MainForm.lblLoadedDB.Text <> "Various Artists CD Collection Track Index" Then ' Not loaded, so load it to frmAddCD

                g_daCompSong = Nothing
                g_cbCompSong = Nothing
                g_dtCompSong.Clear()
            End If

            ' J counts the rows added, so 0 means no track carries this album name.
            If J = 0 Then
                MessageBox.Show("The album was not found in the compilation track database. The " & _
                "tracks either were not added to the database or the compilation album is " & _
                "not specified as a compilation." & vbCrLf & vbCrLf & _
                "The album name in the compilation track database should match " & _
                "the actual album name used for adding compilation album records.", "Compilation Contents Not Found", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                With frmSearchResults
                    .tslSearchResultsMain.Text = "Compilation Album Contents"
                    .tslSearchResultsMain.Image = My.Resources.Compilation_contents_48
                    .tsbSearchResGoto.Enabled = True
                    ' Bring form to the front:
                    .Refresh()
                    If frmSearchResults.Visible = False Then
                        .Show()
                    Else
                        .WindowState = FormWindowState.Normal
                    End If '  If frmSearchResults.Visible = False Then
                End With '  With frmSearchResults

            End If '  If J = 0 Then

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Compilation Contents List Error", _
                    MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


End Module
