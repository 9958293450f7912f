Imports System.Data.OleDb

Partial Public Class frmOptions
    Inherits System.Windows.Forms.Form

#Region " - = FORM PRE-PREP = - "

    Private Sub Prepare_DataGridView()

        Try

            With dgvOptCatNr
                .ColumnCount = 4
                .ColumnHeadersVisible = False
                Dim i As Integer
                For i = 0 To 2
                    .Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                Next
                ' Column 2 is set again after the loop so it fills the remaining width, while
                ' columns 0 and 1 size to their contents.
                .Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            End With

            'Catalogued cassette/disc DataGridView
            With dgvOptCass
                .ColumnCount = 4
                .ColumnHeadersVisible = False
                Dim i As Integer
                For i = 0 To 2
                    .Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                Next
                .Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            End With

            'Wishlist Eliminator DataGridView for records already in the database
            With dgvOptWLE
                ' Only columns 0 to 4 size to their contents, and column 5 keeps the default mode.
                .ColumnCount = 6
                .ColumnHeadersVisible = False
                Dim i As Integer
                For i = 0 To 4
                    .Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                Next
            End With

            'Wishlist to Complete Song List DataGridView for Wishlist items that are completed on Complete Song List
            With dgvOptCompSong
                .ColumnCount = 1
                .ColumnHeadersVisible = False
                .Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            End With
        Catch ex As Exception
            MessageBox.Show("Error: " + ex.Message, "Prepare Tools DGV Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region

#Region " - = MISSING CATALOG NUMBERS = - "

    Private Sub btnOptCatAddNr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptCatAddNr.Click
        'add a catalog number from the missing cat num datagridview to the database

        Try
            '1. make sure that there is a record selected
            If Me.dgvOptCatNr.SelectedRows.Count = 0 Then
                MessageBox.Show("Select a record from the list.", "Select Record", MessageBoxButtons.OK, MessageBoxIcon.None)
                Exit Try
            End If

            '2. get the ID of the record selected
            Dim strID As String = Me.dgvOptCatNr.CurrentRow.Cells("ID").Value
            ' The row index is kept so the grid cell can be updated after the modal dialog closes.
            Dim intRow As Integer = Me.dgvOptCatNr.CurrentRow.Index

            '3. find that record and store it
            dcDataCol(0) = l_dtMissCatNum.Columns("ID")
            ' Rows.Find needs a primary key, so the key is set on the ID column before each
            ' lookup.
            l_dtMissCatNum.PrimaryKey = dcDataCol
            drDataRow = l_dtMissCatNum.Rows.Find(strID)

            '4. find the record in the database and add a catalog number
            With frmUserInput
                .pbUserInput.BackgroundImage = My.Resources.missing_catnr_72
                .Text = "Add Catalog Number"
                .lblUserInputHead.Text = "Type the catalog number:"
                .lblUserInputDescription.Text = "The catalog number for cd's and cassettes are usually printed on the side of the case, and for records it is printed on the back of the cover."
                .cbUserInput.Enabled = False
                .txtUserInput.Text = ""
                .ActiveControl = .txtUserInput
                .ShowDialog()
            End With

            'get text input
            Dim strNewCatNum As String = UCase(strUserInputText)
            strUserInputCombo = ""
            strUserInputText = ""
            ' Empty input counts as a cancel, and the grid and the database stay unchanged.
            If strNewCatNum = "" Then
                Exit Try
            End If

            'add catalog number
            dgvOptCatNr.Rows(intRow).Cells("Catalog_Number").Value = strNewCatNum
            drDataRow("Catalog_Number") = strNewCatNum
            ' Update writes every pending change in l_dtMissCatNum, not only this row.
            l_daMissCatNum.Update(l_dtMissCatNum)

            'update database after changes
            Dim strDatabase As String = Strings.Left(MainForm.lblLoadedDB.Text, 3)
            If strDatabase <> "" Then
                Select Case strDatabase
                    Case "CD "
                        DB_CDCol_Open()
                    Case "DVD"
                        DB_DVDCol_Open()
                    Case "LP "
                        DB_LPCol_Open()
                End Select
            End If
        Catch ex As Exception
            MessageBox.Show("Error: " + ex.Message, "Missing Catalog Number Add Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub btnOptCatCopyFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptCatCopyFile.Click

        ' When the list is empty, no file is written.
        If Me.dgvOptCatNr.Rows.Count = 0 Then Exit Sub
        Dim strFNTitle As String = "Missing Catalog Numbers - " + UCase(Me.cbOptCatSelectDB.Text)
        Dim strTitle As String = "MISSING CATALOG NUMBERS: " + UCase(Me.cbOptCatSelectDB.Text)
        SaveTextFile_Tools(Me.dgvOptCatNr, strTitle, strFNTitle)

    End Sub

#End Region

#Region " - = WISHLIST ELIMINATOR = - "

    Private Sub btnOptWLEFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptWLESearch.Click
        'took out the search criteria from wishlist eliminator
        Dim strWLESearchType As String = ""

        ' The grid is cleared first so a new search does not add to the old results.
        Me.dgvOptWLE.Rows.Clear()

        'send the search type and criteria to the wishlist eliminator sub
        WishlistEliminator(strWLESearchType)
    End Sub

    Private Sub btnOptWLERemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptWLERemove.Click
        'remove wishlist items from the datagridview
        Dim ai() As Integer = New Integer() {0}
        Dim intCount As Integer = 0

        Try
            '1. Make sure that a record is selected
            If Me.dgvOptWLE.SelectedRows.Count = 0 Then
                MessageBox.Show("Select a record from the list.", "Select Record", MessageBoxButtons.OK, MessageBoxIcon.None)
                Exit Try
            End If

            '2. Make sure the user wants to erase the record
            If MessageBox.Show("This action can not be undone. Do you want to continue to delete all selected wishlist items?", "Delete Wishlist Items", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                Exit Try
            End If

            '3. Delete the record from the Wishlist table (must be done record by record)
            '    -selected rows are all several because the user held down the control key
            '    -selected row is only one row because the user selected a row with just a single right-click
            Dim i As Integer
            ' The indexes are collected first. Rows leave the grid only in step 4, so these
            ' indexes stay valid while the records are deleted.
            For i = 0 To (Me.dgvOptWLE.Rows.Count - 1)
                'if the row is selected, add it to an array
                If Me.dgvOptWLE.Rows(i).Selected Then
                    intCount = intCount + 1
                    ' The array grows by one for each selected row. After the third selected row
                    ' its bounds are 0 to 2. Because at least one row is selected, the starting
                    ' {0} is always overwritten.
                    ReDim Preserve ai(intCount - 1)
                    ai(intCount - 1) = i
                End If
            Next i

            'use the array to determine how many rows to use
            Dim j As Integer
            For j = LBound(ai) To UBound(ai)
                Dim intRow As Integer = ai(j)
                Dim strID As String = Me.dgvOptWLE.Rows(intRow).Cells("ID").Value

                'find the record and store it
                dcDataCol(0) = g_dtWishlists.Columns("ID")
                g_dtWishlists.PrimaryKey = dcDataCol
                drDataRow = g_dtWishlists.Rows.Find(strID)

                'find the record and erase it
                drDataRow.Delete()

                'delete the record
                RemoveHandler g_daWishlists.RowUpdated, AddressOf OnRowDelete
                AddHandler g_daWishlists.RowUpdated, AddressOf OnRowDelete
                g_cbWishlists.RefreshSchema()
            Next
            ' The deletes are only marked on the rows above. This single Update sends them all to
            ' the Wishlist table.
            g_daWishlists.Update(g_dtWishlists)

            '4. Remove rows from the DataGridView
            Dim intCount1 As Integer
            ' Rows are removed from the bottom up so that RemoveAt does not shift the indexes of
            ' rows still to be checked.
            For intCount1 = Me.dgvOptWLE.Rows.Count - 1 To 0 Step -1
                If Me.dgvOptWLE.Rows(intCount1).Selected Then
                    Me.dgvOptWLE.Rows.RemoveAt(intCount1)
                End If
            Next
        Catch ex As Exception
            MessageBox.Show("Error: " + ex.Message, "Wishlist Eliminator Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub btnOptWLEErase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptWLEErase.Click
        'erase a wishlist database when the 'Erase' button is clicked
        If g_dtWishlists.Rows.Count = 0 Then Exit Sub

        'check to make sure that they want to remove the wishlist database
        If MessageBox.Show("Are you sure you want to erase the entire Wishlist database?", "Confirm Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

            'show message saying that database is being erased
            strEraseDB = "Erase_Wishlist"

            With frmWait
                .Text = "Erasing..."
                .lblWaitMessage.Text = "Erasing the Wishlist database..." & vbCrLf & vbCrLf & "This might take a while depending on the size of the database, and the speed of your system."
                ' ShowDialog blocks until the wait form closes, so the messages below appear after
                ' it.
                .ShowDialog()
            End With

            'erase message
            With Me
                ' Searching is hidden because no wishlist items are left.
                .btnOptWLESearch.Visible = False
                .lblOptWLESearch.Text = "There are no wishlist items."
                .Refresh()
            End With
            MessageBox.Show("All data has been erased from the Wishlist database.", "Erase Complete", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If

    End Sub

#End Region

#Region " - = CATALOGUED CASS/DISC STATUS = - "

    Private Sub checkOptCassObtained_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkOptCassObtained.CheckedChanged
        With Me.btnOptCassAudio
            .BackColor = Color.Transparent
            .FlatStyle = FlatStyle.Standard
        End With
        With Me.btnOptCassVideo
            .BackColor = Color.Transparent
            .FlatStyle = FlatStyle.Standard
        End With
        l_daCassToDisc = Nothing
        l_cbCassToDisc = Nothing
        ' Changing the checkbox resets both type buttons and empties the list, so the user must
        ' pick audio or video again before Update or Copy can act.
        l_dtCassToDisc.Clear()
        Me.dgvOptCass.Rows.Clear()
        Me.dgvOptCass.ColumnHeadersVisible = False
        ' When checked, the list shows tapes already on disc, so the button removes the status.
        ' When unchecked, it marks tapes as on disc.
        If Me.checkOptCassObtained.Checked = True Then
            Me.btnOptCassUpdate.Text = "Not on disc"
        ElseIf Me.checkOptCassObtained.Checked = False Then
            Me.btnOptCassUpdate.Text = "On disc"
        End If
        Me.tsslStatusCass.Text = ""
    End Sub

    Private Sub btnOptCassAudio_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOptCassAudio.Click
        'set the initial load message
        Dim i As Integer = 0
        Dim intRowCount As Integer = 0
        With Me
            .tsslStatusCass.Text = ""
            ' The work runs on the UI thread, so Refresh paints the wait message before the
            ' blocking Fill.
            .tsslWaitCass.Text = "Searching databases..."
            .tsslWaitCass.Image = My.Resources.status_wait_16
            .Refresh()
        End With

        'make sure that button is in 'ON' mode
        With Me.btnOptCassAudio
            .BackColor = Color.PowderBlue
            ' FlatStyle.Flat doubles as the record of which cassette type is loaded.
            ' btnOptCassUpdate_Click and btnOptCassCopyFile_Click test it to decide between audio
            ' (CD) and video (DVD), so both buttons must never be Flat at the same time.
            .FlatStyle = FlatStyle.Flat
        End With

        'make sure that the opposite button is in 'off' mode
        With Me.btnOptCassVideo
            .BackColor = Color.Transparent
            .FlatStyle = FlatStyle.Standard
        End With

        'begin manipulating the data
        'clear the data from the datagridview
        l_daCassToDisc = Nothing
        l_cbCassToDisc = Nothing
        ' The table is emptied before Fill, so loading again does not add rows on top of the
        ' earlier load.
        l_dtCassToDisc.Clear()
        Me.dgvOptCass.Rows.Clear()

        'clear the print message in the status bar
        Me.tsslStatusCass.Text = ""

        Dim strCassTable As String = "Cassette_Audio_Original"

        If strCassTable = "" Then
            With Me
                .tsslWaitCass.Text = ""
                .tsslWaitCass.Image = Nothing
                .Refresh()
            End With
            Exit Sub
        End If

        'display the column count that we'll need
        With Me.dgvOptCass
            .ColumnCount = 4
            .ColumnHeadersVisible = True
            .Columns(0).Name = "Artist"
            .Columns(1).Name = "Album"
            .Columns(2).Name = "On_Disc"
            .Columns(3).Name = "ID"
            .Columns("ID").Visible = False
        End With

        'find the record and store it
        dcDataCol(0) = l_dtCassToDisc.Columns("ID")
        ' Rows.Find in btnOptCassUpdate_Click needs this primary key on the ID column.
        l_dtCassToDisc.PrimaryKey = dcDataCol

        l_daCassToDisc = New OleDbDataAdapter("Select * From Cassette_Audio_Original", m_cnADONetConnection)
        ' The command builder creates the UPDATE command that btnOptCassUpdate_Click uses through
        ' l_daCassToDisc.Update.
        l_cbCassToDisc = New OleDbCommandBuilder(l_daCassToDisc)

        l_daCassToDisc.Fill(l_dtCassToDisc)

        Try
            For i = 0 To (l_dtCassToDisc.Rows.Count - 1)
                drDataRow = l_dtCassToDisc.Rows(i)
                Dim strOnDisc As String
                ' ToString turns a DBNull value into "", so a record with no disc status counts as
                ' not on disc.
                strOnDisc = l_dtCassToDisc.Rows(i).Item("On_Disc").ToString
                If Me.checkOptCassObtained.Checked = False Then
                    ' Only the exact text "CD" counts as on disc. An empty value, "NO" or any
                    ' other text puts the tape in the "not on disc" list.
                    If strOnDisc <> "CD" Then
                        'display those records that have NOT been recorded to disk
                        With Me.dgvOptCass
                            ' The grid was cleared above, so intRowCount is always the index of
                            ' the row just added.
                            .Rows.Add(1)
                            .Rows(intRowCount).Cells(0).Value = drDataRow.Item("Artist").ToString
                            .Rows(intRowCount).Cells(1).Value = drDataRow.Item("Album").ToString
                            ' The "not on disc" list always shows "NO", whatever the stored value
                            ' is.
                            .Rows(intRowCount).Cells(2).Value = "NO"
                            ' The ID goes into a hidden column so that btnOptCassUpdate_Click can
                            ' find the matching DataTable row.
                            .Rows(intRowCount).Cells(3).Value = drDataRow.Item("ID").ToString
                        End With
                        intRowCount = intRowCount + 1
                    End If
                End If
                If Me.checkOptCassObtained.Checked = True Then
                    If strOnDisc = "CD" Then
                        'display those records that have been recorded to disc
                        With Me.dgvOptCass
                            .Rows.Add(1)
                            .Rows(intRowCount).Cells(0).Value = drDataRow.Item("Artist").ToString
                            .Rows(intRowCount).Cells(1).Value = drDataRow.Item("Album").ToString
                            .Rows(intRowCount).Cells(2).Value = drDataRow.Item("On_Disc").ToString
                            .Rows(intRowCount).Cells(3).Value = drDataRow.Item("ID").ToString
                        End With
                        intRowCount = intRowCount + 1
                    End If
                End If
            Next i

            'determine how many rows are shown in the selected cassette database and which columns we want to view
            If Me.dgvOptCass.Rows.Count > 0 Then
                'activate the buttons
                With Me
                    .btnOptCassUpdate.Enabled = True
                    .btnOptCassCopyFile.Enabled = True
                End With

                'set the selected row to 0 so that no cell is selected
                With Me.dgvOptCass
                    ' Clearing CurrentCell and the first row's selection means Update acts only on
                    ' rows the user picks, not on the row the grid selects by default.
                    .CurrentCell = Nothing
                    .Rows(0).Selected = False
                End With

                'adjust the columns
                Adjust_Columns_CassToDisc()

                'empty the initial load message in the status bar
                With Me
                    .tsslWaitCass.Text = ""
                    .tsslWaitCass.Image = Nothing
                    .Refresh()
                End With

                'display the status message on the status bar
                If Me.checkOptCassObtained.Checked = True Then
                    ' The trailing full stop is removed again when the list is saved to a file.
                    Me.tsslStatusCass.Text = dgvOptCass.RowCount & " audio cassette(s) found on disc format."
                Else
                    Me.tsslStatusCass.Text = dgvOptCass.RowCount & " audio cassette(s) found not on disc format."
                End If
            Else 'there are no records found
                'deactivate the buttons
                With Me
                    .btnOptCassUpdate.Enabled = False
                    .btnOptCassCopyFile.Enabled = False
                End With

                'don't show the column headers because there are no records showing on the datagridview
                Me.dgvOptCass.ColumnHeadersVisible = False

                'change the message on the status bar
                With Me
                    .tsslWaitCass.Text = ""
                    .tsslWaitCass.Image = Nothing
                    .Refresh()
                End With
                Me.tsslStatusCass.Text = "No records were found."
            End If

        Catch ex As Exception
            With Me
                .tsslWaitCass.Text = ""
                .tsslWaitCass.Image = Nothing
                .Refresh()
            End With
            MessageBox.Show("Error: " + ex.Message, "Audio Cassette to Disc Status Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnOptCassVideo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptCassVideo.Click
        'set the initial load message
        Dim i As Integer = 0
        Dim intRowCount As Integer = 0
        With Me
            .tsslStatusCass.Text = ""
            .tsslWaitCass.Text = "Searching databases..."
            .tsslWaitCass.Image = My.Resources.status_wait_16
            .Refresh()
        End With

        'make sure that button is in 'ON' mode
        With Me.btnOptCassVideo
            .BackColor = Color.PowderBlue
            .FlatStyle = FlatStyle.Flat
        End With

        'make sure that the opposite button is in 'off' mode
        With Me.btnOptCassAudio
            .BackColor = Color.Transparent
            .FlatStyle = FlatStyle.Standard
        End With

        'begin manipulating the data
        'clear the data from the datagridview
        l_daCassToDisc = Nothing
        l_cbCassToDisc = Nothing
        l_dtCassToDisc.Clear()
        Me.dgvOptCass.Rows.Clear()

        'clear the print message in the status bar
        Me.tsslStatusCass.Text = ""

        Dim strCassTable As String = "Cassette_Video_Original"

        If strCassTable = "" Then
            With Me
                .tsslWaitCass.Text = ""
                .tsslWaitCass.Image = Nothing
                .Refresh()
            End With
            Exit Sub
        End If

        'display the column count that we'll need
        With Me.dgvOptCass
            .ColumnCount = 4
            .ColumnHeadersVisible = True
            .Columns(0).Name = "Starring"
            .Columns(1).Name = "Title"
            .Columns(2).Name = "On_Disc"
            .Columns(3).Name = "ID"
            .Columns("ID").Visible = False
        End With

        'find the record and store it
        dcDataCol(0) = l_dtCassToDisc.Columns("ID")
        l_dtCassToDisc.PrimaryKey = dcDataCol

        l_daCassToDisc = New OleDbDataAdapter("Select * From Cassette_Video_Original", m_cnADONetConnection)
        l_cbCassToDisc = New OleDbCommandBuilder(l_daCassToDisc)

        l_daCassToDisc.Fill(l_dtCassToDisc)

        Try
            For i = 0 To (l_dtCassToDisc.Rows.Count - 1)
                drDataRow = l_dtCassToDisc.Rows(i)
                Dim strOnDisc As String
                strOnDisc = l_dtCassToDisc.Rows(i).Item("On_Disc").ToString
                If Me.checkOptCassObtained.Checked = False Then
                    ' As in the audio list, only the exact text "DVD" counts as on disc, and an
                    ' empty or null value counts as not on disc.
                    If strOnDisc <> "DVD" Then
                        'display those records that have NOT been recorded to disk
                        With Me.dgvOptCass
                            .Rows.Add(1)
                            .Rows(intRowCount).Cells(0).Value = drDataRow.Item("Starring").ToString
                            .Rows(intRowCount).Cells(1).Value = drDataRow.Item("Title").ToString
                            .Rows(intRowCount).Cells(2).Value = "NO"
                            .Rows(intRowCount).Cells(3).Value = drDataRow.Item("ID").ToString
                        End With
                        intRowCount = intRowCount + 1
                    End If
                End If
                If Me.checkOptCassObtained.Checked = True Then
                    If strOnDisc = "DVD" Then
                        'display those records that have been recorded to disc
                        With Me.dgvOptCass
                            .Rows.Add(1)
                            .Rows(intRowCount).Cells(0).Value = drDataRow.Item("Starring").ToString
                            .Rows(intRowCount).Cells(1).Value = drDataRow.Item("Title").ToString
                            .Rows(intRowCount).Cells(2).Value = drDataRow.Item("On_Disc").ToString
                            .Rows(intRowCount).Cells(3).Value = drDataRow.Item("ID").ToString
                        End With
                        intRowCount = intRowCount + 1
                    End If
                End If
            Next i

            'determine how many rows are shown in the selected cassette database and which columns we want to view
            If Me.dgvOptCass.Rows.Count > 0 Then
                'activate the buttons
                With Me
                    .btnOptCassUpdate.Enabled = True
                    .btnOptCassCopyFile.Enabled = True
                End With

                'set the selected row to 0 so that no cell is selected
                With Me.dgvOptCass
                    .CurrentCell = Nothing
                    .Rows(0).Selected = False
                End With

                'adjust the columns
                Adjust_Columns_CassToDisc()

                'empty the initial load message in the status bar
                With Me
                    .tsslWaitCass.Text = ""
                    .tsslWaitCass.Image = Nothing
                    .Refresh()
                End With

                'display the status message on the status bar
                If Me.checkOptCassObtained.Checked = True Then
                    Me.tsslStatusCass.Text = dgvOptCass.RowCount & " video cassette(s) found on disc format."
                Else
                    Me.tsslStatusCass.Text = dgvOptCass.RowCount & " video cassette(s) found not on disc format."
                End If
            Else 'there are no records found
                'deactivate the buttons
                With Me
                    .btnOptCassUpdate.Enabled = False
                    .btnOptCassCopyFile.Enabled = False
                End With

                'don't show the column headers because there are no records showing on the datagridview
                Me.dgvOptCass.ColumnHeadersVisible = False

                'change the message on the status bar
                With Me
                    .tsslWaitCass.Text = ""
                    .tsslWaitCass.Image = Nothing
                    .Refresh()
                End With
                Me.tsslStatusCass.Text = "No records were found."
            End If

        Catch ex As Exception
            With Me
                .tsslWaitCass.Text = ""
                .tsslWaitCass.Image = Nothing
                .Refresh()
            End With
            MessageBox.Show("Error: " + ex.Message, "Video Cassette to Disc Status Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnOptCassUpdate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOptCassUpdate.Click
        'update the disc status back and forth in the datagridview and the original cassette databases
        Dim i, k, x As Integer
        Dim strID As String

        Try
            '1. Make sure that a record is selected
            k = Me.dgvOptCass.SelectedRows.Count
            If k = 0 Then
                MessageBox.Show("Select a record from the list.", "Select Record", MessageBoxButtons.OK, MessageBoxIcon.None)
                Exit Try
            End If

            '2. Update the disc status of the selected tape in the datagridview
            For i = 0 To (Me.dgvOptCass.Rows.Count - 1)
                If Me.dgvOptCass.Rows(i).Selected Then
                    strID = Me.dgvOptCass.Rows(i).Cells("ID").Value
                    x = Me.dgvOptCass.Rows(i).Index

                    'find the record and store it
                    dcDataCol(0) = l_dtCassToDisc.Columns("ID")
                    l_dtCassToDisc.PrimaryKey = dcDataCol
                    drDataRow = l_dtCassToDisc.Rows.Find(strID)

                    'update the record

                    If Me.btnOptCassAudio.FlatStyle = FlatStyle.Flat Then
                        ' When the box is checked the list holds tapes already on disc, so the
                        ' button clears the status. The grid shows "NO" and the table stores an
                        ' empty string.
                        If Me.checkOptCassObtained.Checked = True Then
                            Me.dgvOptCass.Rows(x).Cells("On_Disc").Value = "NO"
                            drDataRow("On_Disc") = ""
                        ElseIf Me.checkOptCassObtained.Checked = False Then
                            Me.dgvOptCass.Rows(x).Cells("On_Disc").Value = "CD"
                            drDataRow("On_Disc") = "CD"
                        End If
                    ElseIf Me.btnOptCassVideo.FlatStyle = FlatStyle.Flat Then
                        If Me.checkOptCassObtained.Checked = True Then
                            Me.dgvOptCass.Rows(x).Cells("On_Disc").Value = "NO"
                            drDataRow("On_Disc") = ""
                        ElseIf Me.checkOptCassObtained.Checked = False Then
                            Me.dgvOptCass.Rows(x).Cells("On_Disc").Value = "DVD"
                            drDataRow("On_Disc") = "DVD"
                        End If
                    End If

                    ' Each selected row is written to the database as soon as it changes. The row
                    ' stays in the grid with its new status rather than being removed.
                    l_daCassToDisc.Update(l_dtCassToDisc)

                End If
            Next

            '3. Update the database record from the which is shown in the status bar
            If MainForm.lblLoadedDB.Text = "Original Audio Cassette Index" Then
                DB_CassAudOri_Open()
            ElseIf MainForm.lblLoadedDB.Text = "Original Video Cassette Index" Then
                DB_CassVidOri_Open()
            End If

        Catch ex As Exception
            MessageBox.Show("Error: " + ex.Message, "Cassette to Disc Update Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnOptCassCopyFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptCassCopyFile.Click

        ' When the list is empty, no file is written.
        If Me.dgvOptCass.Rows.Count = 0 Then Exit Sub
        Dim strFNDef As String
        Dim strFNTitle As String
        Dim strStatus As String

        ' The file name status comes from the button text that checkOptCassObtained_CheckedChanged
        ' sets.
        If Me.btnOptCassUpdate.Text = "On disc" Then
            strStatus = "not_on_disc"
        ElseIf Me.btnOptCassUpdate.Text = "Not on disc" Then
            strStatus = "on_disc"
        End If

        ' Drops the final character of the status text, which is the full stop added when the list
        ' was loaded. For example, "12 audio cassette(s) found on disc format." becomes "12 audio
        ' cassette(s) found on disc format" inside the title's brackets. The status is always set
        ' when the grid has rows, so the text is not empty here.
        Dim strStatusBar As String = Strings.Left(Me.tsslStatusCass.Text, Me.tsslStatusCass.Text.Length - 1)

        If Me.btnOptCassAudio.FlatStyle = FlatStyle.Flat Then
            ' For example, this gives "cassette_disc_status_audio_not_on_disc".
            strFNDef = "cassette_disc_status_audio_" & strStatus
            strFNTitle = "Cassette/disc status - AUDIO (" & strStatusBar & ")"
        ElseIf Me.btnOptCassVideo.FlatStyle = FlatStyle.Flat Then
            strFNDef = "cassette_disc_status_video_" & strStatus
            strFNTitle = "Cassette/disc status - VIDEO (" & strStatusBar & ")"
        End If

        SaveTextFile_Tools(Me.dgvOptCass, strFNTitle, strFNDef)

    End Sub

#End Region

End Class
