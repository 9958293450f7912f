Imports System.Data.OleDb
Imports System.IO

Module modCustomDatabase
    ''' <summary>
    ''' Registry key where CDBIconForAll is cleared alongside the setting.
    ''' </summary>
    Const c_strKeyName = "HKEY_CURRENT_USER\Software\Rendaro\MediaManager\"

    Public Sub DB_Custom_Open()

        Dim lngVisibleColumnWidth As Integer
        Dim intDGVVisibleColumnsCount As Integer
        Dim i As Integer
        Dim strColName As String
        Dim strTableName As String
        Dim strDBSource As String

        Try
            strApplicationPath = strAppData & strAppName

            If My.Computer.FileSystem.FileExists(strApplicationPath & "\amm_custom_db.mdb") = False Then
                MessageBox.Show("The custom database file could not be found." & vbNewLine _
                                & vbNewLine & "Open Tools/Preferences and select Backup & Restore to copy the database file to the correct location." _
                                , "Missing Database", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Batch_Delete_Reset()
                With MainForm.lblStatusLoadMain
                    .Text = ""
                    .Image = Nothing
                End With
                MainForm.Refresh()
                Exit Sub
            Else
                If frmCustomDB.Visible = True And frmCustomDB.cbCDBSelect.Text <> "" Then
                    strTableName = Replace(LCase(frmCustomDB.cbCDBSelect.Text), " ", "_")
                    strDBSource = frmCustomDB.cbCDBSelect.Text
                Else
                    strTableName = Replace(LCase(MainForm.lblLoadedDB.Text), " ", "_")
                    strDBSource = MainForm.lblLoadedDB.Text
                End If

                ' Exits before the open flag is set and the grid is cleared, so an empty name
                ' leaves the current view as it is.
                If strTableName = "" Then Exit Sub

                blnCustDBOpen = True

                ClearDataGrid()

                'Clear the data table.
                c_dtCustomDB.PrimaryKey = Nothing

                'Clear the data table.
                c_daCustomDB = Nothing
                c_cbCustomDB = Nothing
                ' PrimaryKey was set to Nothing first because a column in the key cannot be
                ' removed. The table is reused on every open, so the old schema must go before
                ' Fill adds the new table's columns.
                c_dtCustomDB.Clear()
                c_dtCustomDB.Rows.Clear()
                c_dtCustomDB.Columns.Clear()

                ' ConnectionString can only be set while the connection is closed. An open
                ' connection is reused as it is.
                If c_cnADONetConnection.State = ConnectionState.Closed Then
                    c_cnADONetConnection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strApplicationPath & "\amm_custom_db.mdb"
                    c_cnADONetConnection.Open()
                End If

                ' The table name comes from the display name, lowercased with spaces turned into
                ' underscores, so "My Movies" opens table [my_movies]. Any "]" is stripped so the
                ' name cannot close the bracket early. The table must have an ID column for the
                ' ORDER BY.
                c_daCustomDB = New OleDbDataAdapter("Select * From [" & Replace(strTableName, "]", "") & "] ORDER BY ID", c_cnADONetConnection)
                c_cbCustomDB = New OleDbCommandBuilder(c_daCustomDB)

                c_daCustomDB.Fill(c_dtCustomDB)

                MainForm.dgvMain.DataSource = c_dtCustomDB

                'Make sure the ID column is not visible.
                With MainForm.dgvMain
                    ' Throws if the table has no ID column. The error is reported by the Catch
                    ' below.
                    .Columns("ID").Visible = False

                    'Place the columns in the order from the table.
                    For i = 0 To c_dtCustomDB.Columns.Count - 1
                        strColName = c_dtCustomDB.Columns(i).ColumnName
                        ' Display order follows the table's column order.
                        .Columns(strColName).DisplayIndex = i
                    Next i

                    'Resize columns to fit the data.
                    intDGVVisibleColumnsCount = c_dtCustomDB.Columns.Count - 1
                    For i = 0 To intDGVVisibleColumnsCount
                        .Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                        lngVisibleColumnWidth = lngVisibleColumnWidth + .Columns(i).Width
                    Next i

                    'Reset to auto fill if needed.
                    If lngVisibleColumnWidth < .Width Then
                        .Columns(intDGVVisibleColumnsCount).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                    End If
                End With

                With MainForm.lblLoadedDB
                    .Text = strDBSource
                    .BackgroundImage = Nothing
                End With

                If MainForm.dgvMain.Rows.Count > 0 Then
                    MainForm.tsmiSearchCustomDB.Enabled = True
                Else
                    MainForm.tsmiSearchCustomDB.Enabled = False
                End If

                Reset_DB_Name_Colors()

                'Color the custom db on main form. Copied from the Reset_DB_Name_Colors function
                'Done here to cut down on LCase conversion.
                With MainForm.tsmiCustomDB
                    ' The custom database menu is colored as the active one after all names were
                    ' reset.
                    .BackColor = colDBBackColor
                    .ForeColor = colDBForeColor
                End With

                'Color the items in the custom db dropdown for consistency. Copied from the Reset_DB_Name_Colors function
                'Done here to cut down on LCase conversion.
                With MainForm.CustDBCollectionTSMI
                    .BackColor = colDBBackColor
                    .ForeColor = colDBForeColor
                End With

                Check_For_Custom_Icon()

            End If

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Custom Database Load Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' On a failed load the records form is closed so it does not keep editing a table that
            ' did not load.
            If frmCustDBRecords.Visible = True Then frmCustDBRecords.Close()
            Exit Sub
        End Try


        'Reset some stuff on the Custom Database form if it is visible.
        With frmCustomDB
            ' Reached only after a successful load. The missing-file, empty-name and error paths
            ' all exit before this point.
            .btnCDBCreate.Enabled = True
            .btnCDBAddCol.Text = "Add Column"
            .txtCDBName.Text = ""
            .txtCDBColName.Text = ""
            .txtCDBName.Enabled = True
            .checkCDBColDataEdit.Checked = False
            .CustDBNewTSMI.Enabled = False
            .tsmiCDBNew.Enabled = False
            .btnCDBColDataDelete.Enabled = False
        End With

        'Clear the datagridview.
        With frmCustomDB.dgvCDBCreate
            .Rows.Clear()
        End With

        'Set the DGV right click menu back to default.
        With MainForm
            .cmnuMainDGVCopyTitle.Text = "Copy title/artist"
            .cmnuMainDGVCopyTitle.Enabled = False
            .cmnuMainDGVCopyAlbum.Enabled = False
        End With

        'Enable buttons.
        EnableButtons()

        With MainForm
            .dgvMain.Rows(0).Selected = False
        End With


    End Sub

    Public Sub Open_CDB_From_Mainform(ByVal sender As Object, ByVal e As EventArgs)
        ' The clicked menu item's text is the database's display name.
        strCDBMenuItemClicked = sender.Text
        Try
            If strCDBMenuItemClicked <> "" Then
                strApplicationPath = strAppData & strAppName
                If My.Computer.FileSystem.FileExists(strApplicationPath & "\amm_custom_db.mdb") = False Then
                    MessageBox.Show("The custom database file could not be found." & vbNewLine _
                    & vbNewLine & "Open Tools/Preferences and select Backup & Restore to copy the database file to the correct location." _
                    , "Missing Database", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    With MainForm.lblLoadedDB
                        .Text = ""
                        .Image = My.Resources.AMM_main_watermark_48 'Reset the watermark image.
                    End With
                    Exit Sub

                End If

                ' DB_Custom_Open reads lblLoadedDB.Text when the custom database form is hidden,
                ' so the label must be set first.
                MainForm.lblLoadedDB.Text = strCDBMenuItemClicked
                ' Cleared so the same menu choice is not opened twice.
                strCDBMenuItemClicked = ""

                'Clear the data tables.
                c_daCustDBName = Nothing
                c_cbCustDBName = Nothing
                c_dtCustDBName.Clear()

                ' The name table is filled before DB_Custom_Open because Check_For_Custom_Icon
                ' looks up the icon path in it. Fill opens and closes the connection itself if it
                ' is closed.
                c_daCustDBName = New OleDbDataAdapter("Select * From cust_db_names ORDER BY DB_Name", c_cnADONetConnection)
                c_cbCustDBName = New OleDbCommandBuilder(c_daCustDBName)

                c_daCustDBName.Fill(c_dtCustDBName)

                DB_Custom_Open()

                ' Emptied afterwards, so later icon lookups outside this path find no row.
                c_daCustDBName = Nothing
                c_cbCustDBName = Nothing
                c_dtCustDBName.Clear()

            End If

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Custom Database Load Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            With MainForm.lblLoadedDB
                .Text = ""
                .Image = My.Resources.AMM_main_watermark_48 'Reset the watermark image.
            End With
        End Try

    End Sub

    ''' <summary>
    ''' Lists in frmSearchResults every field of every custom database that contains the phrase in
    ''' the main search box, ignoring case, as SearchAll's "Similar" search does: the database, the
    ''' column, the field, the whole record and its hidden ID. frmSearchResults does not go to
    ''' records from this mode.
    ''' </summary>
    Public Sub Search_Custom_DB()
        Dim strSearchPhrase As String = MainForm.tstextFind.Text
        Dim dtSearch As DataTable
        Dim daSearch As OleDbDataAdapter
        Dim strRecord As String
        Dim i As Integer

        Try
            With MainForm.lblStatusEventWait
                .Text = "Searching custom databases..."
                .Image = My.Resources.status_wait_16
            End With
            MainForm.Refresh()

            c_daCustDBName = New OleDbDataAdapter("Select * From cust_db_names ORDER BY DB_Name", c_cnADONetConnection)
            c_cbCustDBName = New OleDbCommandBuilder(c_daCustDBName)
            c_dtCustDBName.Clear()
            c_daCustDBName.Fill(c_dtCustDBName)

            With frmSearchResults.dgvSearchResults
                .Rows.Clear()
                .ColumnCount = 5
                For Each drName As DataRow In c_dtCustDBName.Rows
                    ' Each table is named from its display name as DB_Custom_Open names it.
                    dtSearch = New DataTable
                    daSearch = New OleDbDataAdapter("Select * From [" & Replace(Replace(LCase(drName("DB_Name")), " ", "_"), "]", "") & "] ORDER BY ID", c_cnADONetConnection)
                    daSearch.Fill(dtSearch)

                    For Each drRecord As DataRow In dtSearch.Rows
                        strRecord = String.Join(" - ", drRecord.ItemArray.Skip(1))
                        For i = 1 To dtSearch.Columns.Count - 1
                            If InStr(drRecord(i).ToString, strSearchPhrase, CompareMethod.Text) > 0 Then
                                .Rows.Add(drName("DB_Name"), dtSearch.Columns(i).ColumnName, drRecord(i).ToString, strRecord, drRecord("ID").ToString)
                            End If
                        Next i
                    Next
                Next
            End With

            ClearCustomDBNameConnections()

            If frmSearchResults.dgvSearchResults.Rows.Count > 0 Then
                ' frmSearchResults keys its custom database behaviour on this caption.
                With frmSearchResults.tslSearchResultsMain
                    .Text = "Custom Database Search Results"
                    .Image = My.Resources.Search_results_48
                End With

                With frmSearchResults
                    .lblStatusRecordsSR.Text = CStr(.dgvSearchResults.Rows.Count) & " record(s) total."
                    .lblStatusPhraseSR.Text = "Search phrase: " & strSearchPhrase
                End With

                With frmSearchResults.dgvSearchResults
                    .ColumnHeadersVisible = True
                    .Columns(0).Name = "Database"
                    .Columns(1).Name = "Category"
                    .Columns(2).Name = "Found"
                    .Columns(3).Name = "Record"
                    .Columns(4).Name = "ID"
                    .Columns("ID").Visible = False
                    For i = 0 To 3
                        .Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                    Next i
                    .CurrentCell = Nothing
                End With

                If frmSearchResults.Visible = False Then
                    frmSearchResults.Show()
                Else
                    frmSearchResults.WindowState = FormWindowState.Normal
                End If
            Else
                MessageBox.Show("Records containing a phrase similar to '" & strSearchPhrase & "' were not found in any custom database.", _
                                "Custom Database Search Results", MessageBoxButtons.OK, MessageBoxIcon.Information)
                frmSearchResults.Close()
            End If

            With MainForm.lblStatusEventWait
                .Text = ""
                .Image = Nothing
            End With

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Custom Database Search Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Public Function AlphabeticSort(ByVal dtTable As DataTable) As DataTable
        Dim strColumnNameToSort As String = "DB_Name" 'Name of Column to sort.
        Dim strSortDirection As String = "ASC" 'ASC for ascending, DESC for descending.

        'Sorting Logic - must be in one line.
        dtTable.DefaultView.Sort = String.Format("{0} {1}", strColumnNameToSort, strSortDirection)
        ' DefaultView.Table is the same table. The sort applies only to its DefaultView, and the
        ' order of the table's Rows is unchanged.
        Return dtTable.DefaultView.Table
    End Function

    Public Sub Check_For_Custom_Icon()
        Dim strIconPath As String
        Dim strDBName As String
        Dim drDataRow As DataRow
        Dim imgIcon As Image

        Try
            ' Icons are left alone while a rename or a record add, edit or delete is in progress.
            If blnCustDBRename = True Or blnCustRecAdd = True Or blnCustRecEdit = True Or blnCustRecDelete = True Then Exit Sub

            'Disable the remove database icon button to start over.
            frmCustomDB.btnCDBIconRemove.Enabled = False

            'Disable the use for all checkbox.
            frmCustomDB.checkCDBIconUseForAll.Enabled = False

            If frmCustomDB.Visible Then
                strDBName = frmCustomDB.cbCDBSelect.Text
            Else
                strDBName = MainForm.lblLoadedDB.Text
            End If

            'Check if a custom database is loaded into the custom db dropbox.
            'If yes, set its icon path to a variable.
            If strDBName.Length = 0 Then Exit Sub

            ' An empty setting means each database uses its own icon. "Default" means the built-in
            ' icon for all of them. Any other value is a file path used for all of them.
            If My.Settings.CDBIconForAll = "" Then

                strCDBIconForAll = ""

                dcDataCol(0) = c_dtCustDBName.Columns("DB_Name")

                c_dtCustDBName.PrimaryKey = dcDataCol

                ' Find returns Nothing when no row has this name. Reading the row then raises
                ' NullReferenceException, which is caught silently, and the icons stay unchanged.
                drDataRow = c_dtCustDBName.Rows.Find(strDBName)

                If Not IsNothing(drDataRow("Icon_Path").ToString()) Then
                    strIconPath = drDataRow("Icon_Path").ToString()

                    'Set the database icon path to a global variable so we can access it later.
                    'This is used if we do not have a default database icon.
                    'This will have a value stored if we are using a form specific icon.
                    strCDBIconCurrent = strIconPath
                End If

                ' A DBNull Icon_Path reads as an empty string, so it takes the default-icon
                ' branch.
                If strIconPath.Length > 0 Then

                    imgIcon = Load_Image_Copy(strIconPath)

                    'Set the image on the custom database form.
                    With frmCustomDB
                        If .Visible = True Then
                            .pbCDBIcon.BackgroundImage = imgIcon
                            .Refresh()
                        End If
                    End With

                    'Set the image on the Main form.
                    With MainForm
                        If .lblLoadedDB.Text = strDBName Then
                            .lblLoadedDB.Image = imgIcon
                            .Refresh()
                        End If
                    End With

                    'Enable the remove icon button.
                    With frmCustomDB
                        .btnCDBIconRemove.Enabled = True
                        .checkCDBIconUseForAll.Enabled = True
                    End With
                ElseIf strIconPath.Length = 0 Then
                    'Return the icons to the default icon.
                    With frmCustomDB
                        If .Visible = True Then
                            .pbCDBIcon.BackgroundImage = My.Resources.Database_custom_48

                            'Uncheck the icons for all check box if we are loading the custom databases.
                            If blnCDBLoading = True Then .checkCDBIconUseForAll.CheckState = CheckState.Unchecked
                            .Refresh()
                        End If
                    End With
                    With MainForm
                        If .lblLoadedDB.Text = strDBName Then
                            .lblLoadedDB.Image = My.Resources.Database_custom_48
                            .Refresh()
                        End If
                    End With
                End If
            Else
                'Set the icon to the default icon.
                If My.Settings.CDBIconForAll = "Default" Then

                    CustDB_Default_Icon(strDBName)
                ElseIf My.Settings.CDBIconForAll <> "Default" And My.Settings.CDBIconForAll <> "" Then
                    strCDBIconForAll = My.Settings.CDBIconForAll

                    imgIcon = Load_Image_Copy(strCDBIconForAll)

                    'Set the image on the custom database form.
                    With frmCustomDB
                        If .Visible = True Then
                            .pbCDBIcon.BackgroundImage = imgIcon
                            .checkCDBIconUseForAll.CheckState = CheckState.Checked
                            .checkCDBIconUseForAll.Enabled = True
                            .Refresh()
                        End If
                    End With

                    'Set the image on the Main form.
                    With MainForm
                        If .lblLoadedDB.Text = strDBName Then
                            .lblLoadedDB.Image = imgIcon
                            .Refresh()
                        End If
                    End With
                End If
            End If

        Catch ex As NullReferenceException
            'Don't need a message to display.
        Catch ex As FileNotFoundException
            ' When the icon file is missing, the default icon is shown and the stored path is
            ' cleared in the row, the settings and the registry.
            CustDB_Default_Icon(strDBName)
            Remove_CDB_Icon()
            My.Settings.CDBIconForAll = ""
            My.Settings.Save()
            My.Computer.Registry.SetValue(c_strKeyName, "CDBIconForAll", "")

            'Check if the use for all checkbox is checked.
            'If so, uncheck and disable it.
            With frmCustomDB.checkCDBIconUseForAll
                .CheckState = CheckState.Unchecked
                .Enabled = False
            End With

            MessageBox.Show("The database icon could not be located.", "Check For User Icon Error" _
                            , MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' The flag is set after Remove_CDB_Icon has run, so it only affects later calls.
            blnCustDBIconError = True
        Catch ex As Exception
            'Don't need a message to display.
        End Try

    End Sub

    Public Sub CustDB_Default_Icon(ByVal strDBName As String)
        'Set the image on the custom database form.
        With frmCustomDB
            If .Visible = True Then
                .pbCDBIcon.BackgroundImage = My.Resources.Database_custom_48
                .Refresh()
            End If
        End With

        'Set the image on the Main form.
        With MainForm
            If .lblLoadedDB.Text = strDBName Then
                .lblLoadedDB.Image = My.Resources.Database_custom_48
                .Refresh()
            End If
        End With
    End Sub

    Public Sub Remove_CDB_Icon()
        Dim strDBName As String
        Dim intLoadedDBIDNum As Integer
        Dim i As Integer
        Dim intRowIndex As Integer

        Try

            If frmCustomDB.Visible = True Then
                strDBName = frmCustomDB.cbCDBSelect.Text
            ElseIf MainForm.lblLoadedDB.Text <> "" Then
                strDBName = MainForm.lblLoadedDB.Text
            Else
                Exit Sub
            End If

            'Set the primary key for the table.
            dcDataCol(0) = c_dtCustDBName.Columns("DB_Name")
            c_dtCustDBName.PrimaryKey = dcDataCol

            'Set the data row to the row with the found database name primary key.
            drDataRow = c_dtCustDBName.Rows.Find(strDBName)

            'Store the ID into an Integer variable.
            intLoadedDBIDNum = drDataRow("ID")

            'Find the row of the current database.
            For i = 0 To c_dtCustDBName.Rows.Count - 1
                ' DataRow compares by reference, so this matches only the row Find returned.
                If c_dtCustDBName.Rows(i).Equals(drDataRow) Then
                    intRowIndex = i
                End If
            Next

            If Not String.IsNullOrEmpty(c_dtCustDBName.Rows(intRowIndex)("Icon_Path")) Then
                'Change the icon path to nothing in the appropriate row.
                c_dtCustDBName.Rows(intRowIndex)("Icon_Path") = ""
            End If

            RemoveHandler c_daCustDBName.RowUpdated, AddressOf OnRowChange
            AddHandler c_daCustDBName.RowUpdated, AddressOf OnRowChange
            ' Rebuilds the generated commands for the current schema before the update.
            c_cbCustDBName.RefreshSchema()
            ' Only changed rows are written back to the database.
            c_daCustDBName.Update(c_dtCustDBName)

            ' Skipped after an icon-file error, because the caller has already shown the default
            ' icon.
            If blnCustDBIconError = False Then CustDB_Default_Icon(strDBName)

            ' "Default" marks that this database now uses the built-in icon.
            strCDBIconCurrent = "Default"

            'Disable the use for all checkbox.
            frmCustomDB.checkCDBIconUseForAll.Enabled = False

        Catch ex As FileNotFoundException
            'Don't need a message to display.
        Catch ex As NullReferenceException
            'Don't need a message to display.
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Custom Database Remove Icon Error" _
                             , MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    Private Sub OnRowChange(ByVal sender As Object, ByVal args As System.Data.OleDb.OleDbRowUpdatedEventArgs)
        'We need this procedure so the dataview Item() returns a dataset with valid data
        'that reflects the input value in the dataview.

        Dim intLastId As Integer = 0
        ' @@IDENTITY is read on the same connection that ran the insert, so it returns the
        ' autonumber that insert generated.
        Dim dbCmd As New OleDbCommand("SELECT @@IDENTITY", c_cnADONetConnection)

        ' Only inserted rows get an ID written back. Updated and deleted rows keep the ID they
        ' already have.
        If args.StatementType = StatementType.Insert Then
            'Get the new ID and add it to the DataSet (DataTable + Row)
            intLastId = CInt(dbCmd.ExecuteScalar)
            args.Row("ID") = intLastId
        End If

    End Sub

End Module
