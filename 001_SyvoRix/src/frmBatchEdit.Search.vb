' Runs the Batch Editor search. It first checks that a category and the matching criterion control
' both have a value. It then picks the data table of the collection named in MainForm.lblLoadedDB
' and copies every row whose category field contains the search text into dgvBatchEdit.
' Per-collection string arrays are used twice: first to name the grid columns by position, then to
' read the same fields from each matching DataRow, so each cell sits under the column named after
' its source field. After loading, the columns are sized and the results are sorted by the
' cbBatchSort column. The toolbar buttons, menu items and status labels are then set for either
' the found or the empty case, and any exception is shown in a message box.
#Region "Imports"
Imports System.ComponentModel
Imports Microsoft.Office.Interop
#End Region

Partial Public Class frmBatchEdit
    Inherits System.Windows.Forms.Form

#Region "Batch Editor"

#Region "Batch Search Section"

    ''
    ' Search Batch Edit index.
    '
    Private Sub Batch_Records_Search()
        '
        Const m_Status1 As String = "Search results for the category '"
        '
        Dim m_CtrlCat As String     ' Index search category.
        '
        Dim m_Search As String      ' Search string.
        ' Index of the grid row being filled. It equals the number of matches so far, because the
        ' grid is cleared before the loop and each match appends exactly one row.
        Dim m_DGVRowCount As Integer = 0    ' Hold dgv result count.
        '
        Dim m_dtData As DataTable   ' Local load of data table.
        '
        Dim m_Int As Integer = 0    ' Temp control counter.
        ' Starts at zero and sums the auto-sized column widths, which decide further down whether
        ' the last column stretches to the grid width.
        Dim m_TotalWidth As Integer ' Total width of the result columns.
        '
        Dim m_Status2 As String = m_Status1
        '
        Dim m_Sort As String        ' Sort column chosen in the combobox.
        '
        Try
            '
            '   Column order of the result grid for each collection.
            Dim c_BatchCompSort() As String = {"ID", "Song_Title", "Artist", "Album", "Composer"}
            ' Each array lists field names of the loaded DataTable in grid column order, with "ID"
            ' always at index 0. The grid columns are renamed by position rather than created, so
            ' an array longer than the grid's existing column count raises an out-of-range error
            ' that the Catch block reports.
            Dim c_BatchCDSort() As String = {"ID", "Artist", "Album", "Composer", "Distributor", "Genre", "Release_Year"}
            Dim c_BatchDVDSort() As String = {"ID", "Starring", "Title", "Director_Producer", "Label", "Genre", "Release_Year", "Media_Type"}
            Dim c_BatchLPSort() As String = {"ID", "Artist", "Album", "Composer", "Distributor", "Genre", "Release_Year", "Diameter", "RPM"}
            Dim c_BatchMP3Sort() As String = {"ID", "TrackTitle", "TrackArtist", "AlbumTitle", "AlbumArtist", "Composer", "Genre", "ReleaseYear", "Era"}
            Dim c_BatchVideoSort() As String = {"ID", "VideoTitle", "VideoArtist", "Composer", "Genre", "ReleaseYear", "Era", "VideoCategory"}
            Dim c_BatchOriAudSort() As String = {"ID", "Artist", "Album", "Composer", "Genre", "Release_Year", "Tape_Count"}
            Dim c_BatchOriVidSort() As String = {"ID", "Starring", "Title", "Director_Producer", "Description", "Label", "Genre", "Release_Year", "Tape_Count"}
            '
            With Me
                '
                If .cbBatchCategory.Text = "" Then
                    ' Without a category there is no field to search, so the method stops before
                    ' clearing the grid, and earlier results stay on screen.
                    MessageBox.Show("Select a category to search.", "Missing Category", MessageBoxButtons.OK, MessageBoxIcon.None)
                    Exit Sub
                End If
                '
                m_CtrlCat = .cbBatchCategory.Text   ' Assign category for later use in loop.
                '
                Select Case .cbBatchCategory.Text
                    ' Each case takes the search term from the criterion control tied to that
                    ' category. An empty control stops the search with a prompt before anything on
                    ' the form changes.
                    Case "Genre"
                        If .cbBatchGenre.Text = "" Then
                            MessageBox.Show("Select a genre.", "Missing Genre", MessageBoxButtons.OK, MessageBoxIcon.None)
                            Exit Sub
                        Else
                            ' UCase turns a genre such as "rock" into "ROCK". The comparison in
                            ' the loop ignores case, so this does not change which rows are found.
                            m_Search = UCase(.cbBatchGenre.Text)
                        End If
                    ' Distributor, Label and Era share one criterion combobox, so the prompt text
                    ' is chosen by checking the category name again.
                    Case "Distributor", _
                        "Label", _
                        "Era"
                        If .cbBatchDistrLabel.Text = "" Then
                            If .cbBatchCategory.Text = "Distributor" Then
                                MessageBox.Show("Select a distributor.", "Missing Distributor", MessageBoxButtons.OK, MessageBoxIcon.None)
                            ElseIf .cbBatchCategory.Text = "Label" Then
                                MessageBox.Show("Select a label.", "Missing Label", MessageBoxButtons.OK, MessageBoxIcon.None)
                            ElseIf .cbBatchCategory.Text = "Era" Then
                                MessageBox.Show("Select an era.", "Missing Era", MessageBoxButtons.OK, MessageBoxIcon.None)
                            End If
                            Exit Sub
                        Else
                            m_Search = UCase(.cbBatchDistrLabel.Text)
                        End If
                    Case "Release_Year", _
                        "ReleaseYear"
                        If .cbBatchYear.Text = "" Then
                            MessageBox.Show("Select a year.", "Missing Year", MessageBoxButtons.OK, MessageBoxIcon.None)
                            Exit Sub
                        Else
                            ' Years are used as typed, and matching is by substring, so a year of
                            ' "199" would match 1990 through 1999 as well.
                            m_Search = .cbBatchYear.Text
                        End If
                    ' Tape_Count, Media_Type and Diameter all read cbBatchTapeCnt, while
                    ' VideoCategory and RPM both read cbBatchVidCat. The status text further down
                    ' uses the same pairing.
                    Case "Tape_Count"
                        If .cbBatchTapeCnt.Text = "" Then
                            MessageBox.Show("Select the amount of cassettes in the compilation.", "Missing Tape Count", MessageBoxButtons.OK, MessageBoxIcon.None)
                            Exit Sub
                        Else
                            ' Substring matching applies here too: a tape count of "1" also
                            ' matches "10" or "12".
                            m_Search = .cbBatchTapeCnt.Text
                        End If
                    Case "VideoCategory"
                        If .cbBatchVidCat.Text = "" Then
                            MessageBox.Show("Select a video category.", "Missing Video Category", MessageBoxButtons.OK, MessageBoxIcon.None)
                            Exit Sub
                        Else
                            m_Search = .cbBatchVidCat.Text
                        End If
                    Case "Media_Type"
                        If .cbBatchTapeCnt.Text = "" Then
                            MessageBox.Show("Select a video disc media type.", "Missing Media Type", MessageBoxButtons.OK, MessageBoxIcon.None)
                            Exit Sub
                        Else
                            m_Search = .cbBatchTapeCnt.Text
                        End If
                    Case "Diameter"
                        If .cbBatchTapeCnt.Text = "" Then
                            MessageBox.Show("Select a vinyl record size.", "Missing Record Diameter", MessageBoxButtons.OK, MessageBoxIcon.None)
                            Exit Sub
                        Else
                            m_Search = .cbBatchTapeCnt.Text
                        End If
                    Case "RPM"
                        If .cbBatchVidCat.Text = "" Then
                            MessageBox.Show("Select the vinyl record revolutions per minute.", "Missing Record RPM", MessageBoxButtons.OK, MessageBoxIcon.None)
                            Exit Sub
                        Else
                            m_Search = .cbBatchVidCat.Text
                        End If
                    ' Any other category is treated as a free-text field such as Artist or Title,
                    ' with the phrase read from cbBatchSearch.
                    Case Else
                        If .cbBatchSearch.Text = "" Then
                            MessageBox.Show("Type a search phrase.", "Missing Search String", MessageBoxButtons.OK, MessageBoxIcon.None)
                            ' Focus moves to the search box so the user can type the phrase
                            ' straight away.
                            Me.ActiveControl = cbBatchSearch
                            Exit Sub
                        Else
                            ' vbProperCase turns "the beatles" into "The Beatles". Case is still
                            ' ignored in the comparison, so "THE BEATLES" in the data would match
                            ' too.
                            m_Search = StrConv(.cbBatchSearch.Text, vbProperCase)
                        End If
                End Select
                '
                '   Assign combobox sort to use in main routine.
                m_Sort = .cbBatchSort.Text
                '
            End With
            '
            With Me
                '
                .dgvBatchEdit.Rows.Clear()  ' Clear the rows for with each refresh.
                ' The record count and selection labels are cleared here so figures from a
                ' previous search don't remain while the new one runs.
                .lblStatusRecordsBatch.Text = ""    '   Clear previous results. Batch tab row count.
                .lblStatusBatchSelected.Text = ""
                '
            End With
            '
            tsbBatchSearch.Enabled = False
            '
            Select Case m_CtrlCat
                ' The status text shows the criterion as the user entered it, before any case
                ' conversion. For example, category Genre with genre Rock gives "Search results
                ' for the category 'Genre': Rock".
                Case "Genre"
                    m_Status2 &= cbBatchCategory.Text & "': " & cbBatchGenre.Text
                ' Free-text categories are listed here so that the status line quotes the phrase
                ' typed in cbBatchSearch rather than a combobox selection.
                Case "Song_Title", _
                    "Artist", _
                    "Album", _
                    "Starring", _
                    "Title", _
                    "TrackTitle", _
                    "TrackArtist", _
                    "VideoTitle", _
                    "VideoArtist", _
                    "Description", _
                    "Composer", _
                    "Director_Producer", _
                    "AlbumTitle", _
                    "AlbumArtist"
                    m_Status2 &= cbBatchCategory.Text & "': " & cbBatchSearch.Text
                Case "Distributor", _
                    "Label", _
                    "Era"
                    m_Status2 &= cbBatchCategory.Text & "': " & cbBatchDistrLabel.Text
                Case "Release_Year", _
                    "ReleaseYear"
                    m_Status2 &= cbBatchCategory.Text & "': " & cbBatchYear.Text
                Case "Tape_Count", _
                    "Diameter", _
                    "Media_Type"
                    m_Status2 &= cbBatchCategory.Text & "': " & cbBatchTapeCnt.Text
                Case "VideoCategory", _
                    "RPM"
                    m_Status2 &= cbBatchCategory.Text & "': " & cbBatchVidCat.Text
            End Select
            '
            '   Assign the data table of the loaded collection and name the result columns.
            '
            Select Case MainForm.lblLoadedDB.Text
                ' The loaded collection label picks both the DataTable and the column array, and
                ' the two must describe the same collection because the array entries are used as
                ' DataTable column names in the loop. If the label matches none of these cases,
                ' m_dtData stays Nothing and reading its Rows raises an exception that the Catch
                ' block reports.
                Case "Various Artists CD Collection Track Index"
                    m_dtData = modDeclarations.g_dtCompSong
                    '   Runs through Recordings column array.
                    With dgvBatchEdit
                        '
                        .ColumnHeadersVisible = True        ' Show column headers if before hidden.
                        ' Renames the existing grid columns by position so they can be looked up
                        ' by field name, both for hiding ID here and for sorting after the loop.
                        For m_Int = 0 To UBound(c_BatchCompSort)
                            .Columns(m_Int).Name = c_BatchCompSort(m_Int)
                        Next
                        ' ID is kept in the grid but hidden, so each result row still carries its
                        ' record key while the user sees only the descriptive fields.
                        .Columns("ID").Visible = False      ' Hide ID column.
                    End With
                    '
                Case "CD Collection Index"
                    m_dtData = modDeclarations.g_dtCDCol
                    With dgvBatchEdit
                        .ColumnHeadersVisible = True
                        For m_Int = 0 To UBound(c_BatchCDSort)
                            .Columns(m_Int).Name = c_BatchCDSort(m_Int)
                        Next
                        .Columns("ID").Visible = False
                    End With
                    '
                Case "Video Disc Index"
                    m_dtData = modDeclarations.g_dtDVDCol
                    With dgvBatchEdit
                        .ColumnHeadersVisible = True
                        For m_Int = 0 To UBound(c_BatchDVDSort)
                            .Columns(m_Int).Name = c_BatchDVDSort(m_Int)
                        Next
                        .Columns("ID").Visible = False
                    End With
                    '
                Case "Vinyl Record Collection Index"
                    m_dtData = modDeclarations.g_dtLPCol
                    With dgvBatchEdit
                        .ColumnHeadersVisible = True
                        For m_Int = 0 To UBound(c_BatchLPSort)
                            .Columns(m_Int).Name = c_BatchLPSort(m_Int)
                        Next
                        .Columns("ID").Visible = False
                    End With
                    '
                Case "Compressed Format Audio Index"
                    m_dtData = modDeclarations.g_dtMP3
                    With dgvBatchEdit
                        .ColumnHeadersVisible = True
                        For m_Int = 0 To UBound(c_BatchMP3Sort)
                            .Columns(m_Int).Name = c_BatchMP3Sort(m_Int)
                        Next
                        .Columns("ID").Visible = False
                    End With
                    '
                Case "Compressed Format Video Index"
                    m_dtData = modDeclarations.g_dtVideoCol
                    With dgvBatchEdit
                        .ColumnHeadersVisible = True
                        For m_Int = 0 To UBound(c_BatchVideoSort)
                            .Columns(m_Int).Name = c_BatchVideoSort(m_Int)
                        Next
                        .Columns("ID").Visible = False
                    End With
                    '
                Case "Original Audio Cassette Index"
                    m_dtData = modDeclarations.g_dtCassAudOri
                    With dgvBatchEdit
                        .ColumnHeadersVisible = True
                        For m_Int = 0 To UBound(c_BatchOriAudSort)
                            .Columns(m_Int).Name = c_BatchOriAudSort(m_Int)
                        Next
                        .Columns("ID").Visible = False
                    End With
                    '
                Case "Original Video Cassette Index"
                    m_dtData = modDeclarations.g_dtCassVidOri
                    With dgvBatchEdit
                        .ColumnHeadersVisible = True
                        For m_Int = 0 To UBound(c_BatchOriVidSort)
                            .Columns(m_Int).Name = c_BatchOriVidSort(m_Int)
                        Next
                        .Columns("ID").Visible = False
                    End With
                    '
            End Select
            '
            '   Loop searches the selected category field for the term specified by the user.
            For j As Integer = 0 To (m_dtData.Rows.Count - 1)
                ' drDataRow is assigned for every row, matched or not, and is the row the cell
                ' loop reads from. The category text is used directly as the DataTable column
                ' name, so it must exist in the loaded table or Item raises an exception.
                drDataRow = m_dtData.Rows(j)
                '
                '   InStr with text comparison ignores case.
                If InStr(m_dtData.Rows(j).Item(m_CtrlCat).ToString, m_Search, CompareMethod.Text) Then
                    '   Add one row to the dgv for each result to start loading data.
                    With dgvBatchEdit
                        ' InStr returns the 1-based position of the match or 0, so any non-zero
                        ' result counts as a hit. For example, searching "Rock" in "Punk Rock"
                        ' gives 6. One empty row is then appended and filled at index
                        ' m_DGVRowCount.
                        .Rows.Add(1)
                        '
                        '   Check which collection is the active data source and create the corresponding
                        '   column sort code.
                        Select Case MainForm.lblLoadedDB.Text
                            ' The same array that named the columns supplies the field order, so
                            ' cell m_Int lands under the column named c_BatchCompSort(m_Int).
                            ' Every value is stored through ToString, so the grid holds text only.
                            Case "Various Artists CD Collection Track Index"
                                For m_Int = 0 To UBound(c_BatchCompSort)
                                    ' A column listed in the array but absent from the DataTable
                                    ' makes Item raise an exception here, which stops the fill
                                    ' partway and is reported by the Catch block.
                                    .Rows(m_DGVRowCount).Cells(m_Int).Value = drDataRow.Item(c_BatchCompSort(m_Int)).ToString
                                Next
                            Case "CD Collection Index"
                                For m_Int = 0 To UBound(c_BatchCDSort)
                                    .Rows(m_DGVRowCount).Cells(m_Int).Value = drDataRow.Item(c_BatchCDSort(m_Int)).ToString
                                Next
                            Case "Vinyl Record Collection Index"
                                For m_Int = 0 To UBound(c_BatchLPSort)
                                    .Rows(m_DGVRowCount).Cells(m_Int).Value = drDataRow.Item(c_BatchLPSort(m_Int)).ToString
                                Next
                            Case "Video Disc Index"
                                For m_Int = 0 To UBound(c_BatchDVDSort)
                                    .Rows(m_DGVRowCount).Cells(m_Int).Value = drDataRow.Item(c_BatchDVDSort(m_Int)).ToString
                                Next
                            Case "Compressed Format Audio Index"
                                For m_Int = 0 To UBound(c_BatchMP3Sort)
                                    .Rows(m_DGVRowCount).Cells(m_Int).Value = drDataRow.Item(c_BatchMP3Sort(m_Int)).ToString
                                Next
                            Case "Compressed Format Video Index"
                                For m_Int = 0 To UBound(c_BatchVideoSort)
                                    .Rows(m_DGVRowCount).Cells(m_Int).Value = drDataRow.Item(c_BatchVideoSort(m_Int)).ToString
                                Next
                            Case "Original Audio Cassette Index"
                                For m_Int = 0 To UBound(c_BatchOriAudSort)
                                    .Rows(m_DGVRowCount).Cells(m_Int).Value = drDataRow.Item(c_BatchOriAudSort(m_Int)).ToString
                                Next
                            Case "Original Video Cassette Index"
                                For m_Int = 0 To UBound(c_BatchOriVidSort)
                                    .Rows(m_DGVRowCount).Cells(m_Int).Value = drDataRow.Item(c_BatchOriVidSort(m_Int)).ToString
                                Next
                            Case Else
                                MessageBox.Show("An error occurred while loading data into DGV.", "Data Loading Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Exit Sub
                        End Select
                        '
                    End With
                    '
                    m_DGVRowCount += 1      ' Increment for next record.
                    '
                End If
            Next
            '
            Dim m_Column As Integer     ' Holds total column count of dgv results.
            '
            m_Column = dgvBatchEdit.Columns.Count   ' Set total count of columns for later loop.
            '
            With dgvBatchEdit
                '
                '   This loop is used to calculate the total width of all columns in the results
                '   dgv. It's results are used in the following condition to determine if data
                '   is to be enlarged to full width of container.
                For c_Int As Integer = 0 To .Columns.Count - 1
                    ' AllCells sizes each column to fit its widest cell including the header, and
                    ' Width then reports that size for the sum.
                    .Columns(c_Int).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                    m_TotalWidth += .Columns(c_Int).Width
                Next
                '   This if condition handles the above calculation. If the above calculation is less than
                '   the width of the container then the container is spread to full width.
                If m_TotalWidth < .Width Then
                    ' Example: columns totalling 600 pixels in an 800-pixel grid make the last
                    ' column fill the remaining 200. When the columns are already as wide as the
                    ' grid, they all keep their auto sizes. The last column is never the hidden ID
                    ' column, which is always first.
                    .Columns(m_Column - 1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                End If
                '
            End With
            '
            If dgvBatchEdit.Rows.Count > 0 Then
                '
                '   Resort results after engine, using combobox value.
                dgvBatchEdit.Sort(dgvBatchEdit.Columns.Item(m_Sort), System.ComponentModel.ListSortDirection.Ascending)  '   Sort datagridview.
                '
                '   reset datagridview cell pointer and turn off highlight.
                With dgvBatchEdit
                    ' The sort just above looks up its column by the cbBatchSort text, which must
                    ' equal one of the names from the arrays, such as "Artist". Values are
                    ' strings, so Tape_Count 10 sorts before 9. Clearing the current cell and the
                    ' first row's selection afterwards leaves no row highlighted.
                    .CurrentCell = Nothing
                    .Rows(0).Selected = False
                End With
                '
                With Me
                    ' With results, search and select are enabled again on the toolbar and the
                    ' menu. Export and update keep whatever state they had before this search.
                    .tsbBatchSearch.Enabled = True
                    .tsbBatchSelect.Enabled = True
                    .BatchSearchTSMI.Enabled = True
                    .BatchSelectTSMI.Enabled = True
                End With
                '
                '   Display the search status text.
                With lblStatusSearch
                    ' The status label gets the text built from the category and criterion before
                    ' the grid was loaded, with an information image.
                    .Image = My.Resources.about_16
                    .Text = m_Status2
                End With
                '
            Else    'Result = 0
                '
                With Me
                    ' With no results, only search stays available. Export, select and update are
                    ' disabled on both the toolbar and the menu, since there are no rows to act
                    ' on.
                    .tsbBatchSearch.Enabled = True
                    .tsbBatchExport.Enabled = False
                    .tsbBatchSelect.Enabled = False
                    .tsbBatchUpdate.Enabled = False
                    '
                    .BatchSearchTSMI.Enabled = True
                    .BatchExportTSMI.Enabled = False
                    .BatchSelectTSMI.Enabled = False
                    .BatchUpdateTSMI.Enabled = False
                End With
                '
                dgvBatchEdit.ColumnHeadersVisible = False   ' Hide column headers until needed again.
                '
                With lblStatusSearch
                    ' Clearing the status label keeps it from describing a previous search that no
                    ' longer matches the empty grid.
                    .Image = Nothing
                    .Text = String.Empty
                End With
                '
                '   Display no results message.
                MessageBox.Show("The " & cbBatchCategory.Text & " could not be found in the " & MainForm.lblLoadedDB.Text & "." _
                                , "Batch Editor", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            '
            '   Give count of results or clear status label.
            If dgvBatchEdit.RowCount > 0 Then
                ' The label reports the grid's row count after loading; for example, twelve rows
                ' show "12 record(s) total.".
                lblStatusRecordsBatch.Text = dgvBatchEdit.RowCount & " record(s) total."
            Else
                ' An empty grid leaves the record label blank, matching the cleared state set
                ' before the search.
                lblStatusRecordsBatch.Text = ""
            End If
            '
        Catch ex As Exception
            ' Errors end here, such as a category that is not a column of the loaded table or an
            ' unknown collection label that leaves m_dtData as Nothing.
            MessageBox.Show("Error: " & ex.Message, "Batch Editor Search Error", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The search button was disabled before the grid was loaded, so it is enabled again
            ' here to allow another try. Other buttons and menu items keep their state.
            tsbBatchSearch.Enabled = True
            '
        End Try
        '
    End Sub

#End Region

#End Region

End Class
