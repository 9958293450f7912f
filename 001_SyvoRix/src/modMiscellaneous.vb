Imports System.Data.OleDb

Module modMiscellaneous

    ''' <summary>
    ''' Reads an image file into a copy that needs neither the file nor its stream, so the file is
    ''' closed again at once, also when it holds no image.
    ''' </summary>
    Public Function Load_Image_Copy(ByVal strPath As String) As Image
        Using fsImage As New IO.FileStream(strPath, IO.FileMode.Open, IO.FileAccess.Read)
            Using imgStream As Image = Image.FromStream(fsImage)
                Return New Bitmap(imgStream)
            End Using
        End Using
    End Function

    Public Sub ClearDataGrid()

        'Sub determines which elements to set to blank and clear.

        Try

            'Clear DataGridView for new search results
            With MainForm
                ' A new row the grid has begun in its table (Mono's grid begins one when the first
                ' record is added to an empty table) is cancelled, so that it is neither shown nor
                ' saved once the table is bound again.
                If .dgvMain.DataSource IsNot Nothing Then .BindingContext(.dgvMain.DataSource).CancelCurrentEdit()
                ' The DataSource is unbound first because a data-bound DataGridView throws on
                ' Rows.Clear().
                .dgvMain.DataSource = Nothing
                With .dgvMain
                    .Rows.Clear()
                    .Columns.Clear()
                End With

                'Set toolstrip labels to nothing
                With MainForm
                    .lblStatusFilterIndex.Text = ""
                    .lblStatusRecordsMain.Text = ""
                End With
            End With

            'Clear all data connections for garbage collection; the loaded table too, which the
            'open that follows fills again, unless a new record is only being rebound
            Call ClearDataConnections(blnNewRec)


            'Clear deletes datatable
            Call Batch_Delete_Reset()

            'Disable menubar buttons and menu items
            Call DisableButtons()

            'Garbage collector to free unused variable memory
            GC.Collect()
            ' The second collection reclaims objects whose finalizers ran during the first pass.
            GC.WaitForPendingFinalizers()
            GC.Collect()
            GC.WaitForPendingFinalizers()


        Catch ex As Exception

        End Try

    End Sub

    Public Sub DisableConnectionReferences()

        'Erase Connection reference variable to dispose of path to data
        m_cnADONetConnection.Close()
        ' Both connection objects must exist. A Nothing reference throws here and stops the rest
        ' of the sub, including the label clear.
        m_cnADONetConnection.Dispose()

        'Erase Custom DB reference variable to dispose of path to data
        c_cnADONetConnection.Close()
        c_cnADONetConnection.Dispose()

        'Hide current loaded database in Status Strip
        MainForm.lblLoadedDB.Text = ""

        'Clear all data connections for garbage collection
        Call ClearDataConnections()

        'Clear all custom db referenced data connections for garbage collection
        Call ClearCustomDBNameConnections()

    End Sub

    Public Sub EnableButtons()

        'Sub determines which buttons to enable and disable

        'Button enablers for menu and toolstrip buttons with text.
        With MainForm

            'Disable Batch Edit for non-multiple record DBs
            Select Case MainForm.lblLoadedDB.Text

                Case "Various Artists CD Collection Track Index", "CD Collection Index", _
                "Video Disc Index", "Vinyl Record Collection Index", "Original Audio Cassette Index", _
                "Original Video Cassette Index"

                    'Enable Batch Edit menu/tsb item
                    .tsbBatchEdit.Enabled = True
                    .BatchEditorTSMI.Enabled = True

                    'Show sort buttons when active window is loaded and record count greater than one
                    If .dgvMain.Rows.Count > 1 Then

                        'sort buttons on Menubar and main toolstrip
                        .tsbSort.Enabled = True
                        .SortTSMI.Enabled = True

                    End If

                    'Open as non-custom DB
                    blnCustDBOpen = False

                Case "Compressed Format Audio Index", "Compressed Format Video Index"

                    'Enable Downlad Manager menu/tsb item
                    .tsbDownloadMan.Enabled = True
                    .MP3ManagerTSMI.Enabled = True

                    'Show certain buttons when active window is loaded and record count greater than one
                    If MainForm.dgvMain.RowCount > 1 Then

                        'Enable Batch Edit menu/tsb item
                        .tsbBatchEdit.Enabled = True
                        .BatchEditorTSMI.Enabled = True

                        'Enable Duplicate Check
                        .tsbDupCheck.Enabled = True
                        .DupCheckTSMI.Enabled = True

                        'Enable Media Player related menu/tsb items and contextmenu itemss
                        .tsbPlay.Enabled = True
                        .PlayTSMI.Enabled = True
                        .AddToListTSMI.Enabled = True
                        .cmnuMainDGVPlay.Enabled = True
                        .cmnuMainDGVAddToList.Enabled = True

                        'Enable Batch Delete menu/tsb item
                        .tssbBatchDelete.Enabled = True
                        .BatchDeleteTSMI.Enabled = True
                        .tsmiBatchDelActivate.Enabled = True
                        .BatchDelActivateTSMI.Enabled = True

                    End If

                    'Show sort buttons when active window is loaded and record count greater than one                    
                    If .dgvMain.Rows.Count > 1 Then

                        'Enable sort buttons on Menubar and main toolstrip
                        .tsbSort.Enabled = True
                        .SortTSMI.Enabled = True

                    End If

                    'Open as non-custom DB
                    blnCustDBOpen = False

                Case "Wishlists"
                    'Show sort buttons when active window is loaded and record count greater than one
                    If .dgvMain.Rows.Count > 1 Then

                        'Enable sort buttons on Menubar and main toolstrip
                        .tsbSort.Enabled = True
                        .SortTSMI.Enabled = True

                    End If

                    'Open as non-custom DB
                    blnCustDBOpen = False

                Case Else 'Custom DB
                    ' blnCustDBOpen is not set in this branch. Batch Edit is enabled only if it
                    ' was already True when this runs.
                    If blnCustDBOpen = True Then

                        'Enable Batch Edit when configured to a custom db
                        .tsbBatchEdit.Enabled = True
                        .BatchEditorTSMI.Enabled = True

                    End If

            End Select


            'Enable Export  Print buttons when the datagridview contains records
            If MainForm.dgvMain.RowCount > 0 AndAlso Len(MainForm.dgvMain.Rows(0).Cells(0).Value) > 0 Then
                'Export as Word or text document
                .ExportTSMI.Enabled = True
                .PrintTSMI.Enabled = True
                .tsbExport.Enabled = True
                .tsbPrint.Enabled = True
                ' Word is offered only when installed in the required version, as start-up decides.
                .WordDocumentTSMI.Enabled = Not (Word_Version() < dblMSOfficeVers)
                .TextFileTSMI.Enabled = True
            End If


            'Enable add record button for all databases other than the compressed format indexes
            If Not (MainForm.lblLoadedDB.Text = "Compressed Format Audio Index" _
                OrElse MainForm.lblLoadedDB.Text = "Compressed Format Video Index") Then

                .tsbRecordAdd.Enabled = True
                .AddNewRecordTSMI.Enabled = True

            End If

        End With

        'Determine quick search button enabled per database loaded
        If MainForm.lblLoadedDB.Text <> "" Then

            'Enable quick search
            MainForm.tsmiQuickSearch.Enabled = True

        End If

        'Record count after records are loaded
        MainForm.lblStatusRecordsMain.Text = (MainForm.dgvMain.Rows.Count - 1) & " record(s) total."

    End Sub

    ''' <summary>
    ''' This only disables controls. The database-level items such as Open, Options and Backup are
    ''' left to Disable_MedMan.
    ''' </summary>
    Public Sub DisableButtons()

        'Sub determines which elements to disable.

        'Button disablers for menu and toolstrip buttons with text.
        With MainForm

            'Databases and custom lists
            .tsbBatchEdit.Enabled = False
            .BatchEditorTSMI.Enabled = False
            .tsbWishLookup.Enabled = False
            .LookupWishlistItemTSMI.Enabled = False
            .tsbPrint.Enabled = False
            .PrintTSMI.Enabled = False
            .tsbExport.Enabled = False
            .ExportTSMI.Enabled = False

            'Record buttons
            .tsbRecordAdd.Enabled = False
            .AddNewRecordTSMI.Enabled = False
            .tsbRecordEdit.Enabled = False
            .EditRecordTSMI.Enabled = False
            .tsbRecordDelete.Enabled = False
            .DeleteRecordTSMI.Enabled = False

            'MP3 Download Manager button
            .tsbDownloadMan.Enabled = False
            .MP3ManagerTSMI.Enabled = False

            'Sort button
            .tsbSort.Enabled = False
            .SortTSMI.Enabled = False

            'Duplicate Check Button
            .tsbDupCheck.Enabled = False
            .DupCheckTSMI.Enabled = False

            'Play related button and menu items
            .tsbPlay.Enabled = False
            .PlayTSMI.Enabled = False
            .AddToListTSMI.Enabled = False
            .cmnuMainDGVPlay.Enabled = False
            .cmnuMainDGVAddToList.Enabled = False

            'Quick search menu item
            .tsmiQuickSearch.Enabled = False

            'Comp Contents menu/tsb item and contextmenu items
            .ListCompContTSMI.Enabled = False
            .tsbListCompContents.Enabled = False

            'Batch Delete and Clear menu and context menu items
            .tssbBatchDelete.Enabled = False
            .BatchDeleteTSMI.Enabled = False
            .tsmiBatchDelSelected.Enabled = False
            .BatchDelSelectedTSMI.Enabled = False
            .tsmiBatchDelCancel.Enabled = False
            .BatchDelCancelTSMI.Enabled = False
            .tsmiBatchDelEraseAll.Enabled = False
            .BatchDelEraseAllTSMI.Enabled = False


        End With

    End Sub

    Public Sub FillListDataTables()

        'Sub creates and fills all data tables used for data transactions in Rendaro MediaManager.

        'Create variables and connection to database
        g_daGenreAudio = New OleDbDataAdapter("Select * From Genre_Audio ORDER BY Genre_Audio", _
                                              m_cnADONetConnection)
        g_daGenreVideo = New OleDbDataAdapter("Select * From Genre_Video ORDER BY Genre_Video", _
                                              m_cnADONetConnection)
        g_daDistributors = New OleDbDataAdapter("Select * From Distributors ORDER BY Distributors", _
                                                m_cnADONetConnection)
        g_daLabels = New OleDbDataAdapter("Select * From Labels ORDER BY Labels", _
                                          m_cnADONetConnection)
        ' Genre_Audio and Genre_Video are each loaded twice into separate adapters and tables, so
        ' edits to one copy are not seen in the other until it is reloaded.
        g_daGenreAudOrCas = New OleDbDataAdapter("Select * From Genre_Audio ORDER BY Genre_Audio", _
                                                 m_cnADONetConnection)
        g_daGenreVidOrCas = New OleDbDataAdapter("Select * From Genre_Video ORDER BY Genre_Video", _
                                                 m_cnADONetConnection)
        g_daWLList = New OleDbDataAdapter("Select * From Wishlists ORDER BY Wishlists", _
                                          m_cnADONetConnection)
        g_daExcept = New OleDbDataAdapter("Select * From ExceptionList ORDER BY Except_Name", _
                                          m_cnADONetConnection)
        g_daEra = New OleDbDataAdapter("Select * From Era ORDER BY Era", _
                                       m_cnADONetConnection)
        g_daGenreOfficial = New OleDbDataAdapter("Select * From Genre_Official ORDER BY Genre_Name", _
                                                 m_cnADONetConnection)
        g_daMediaType = New OleDbDataAdapter("Select * From Media_Type ORDER BY Media_Type", _
                                             m_cnADONetConnection)
        g_daFilmRating = New OleDbDataAdapter("Select * From Film_Rating ORDER BY ID", _
                                              m_cnADONetConnection)
        g_daCountries = New OleDbDataAdapter("Select * From Countries ORDER BY Country", _
                                             m_cnADONetConnection)
        ' Each command builder generates the Insert, Update and Delete commands for its adapter,
        ' so the list editor can save through Update. This only works when the selected table has
        ' a primary key.
        g_cbGenreAudio = New OleDbCommandBuilder(g_daGenreAudio)
        g_cbGenreVideo = New OleDbCommandBuilder(g_daGenreVideo)
        g_cbDistributors = New OleDbCommandBuilder(g_daDistributors)
        g_cbLabels = New OleDbCommandBuilder(g_daLabels)
        g_cbGenreAudOrCas = New OleDbCommandBuilder(g_daGenreAudOrCas)
        g_cbGenreVidOrCas = New OleDbCommandBuilder(g_daGenreVidOrCas)
        g_cbWLList = New OleDbCommandBuilder(g_daWLList)
        g_cbExcept = New OleDbCommandBuilder(g_daExcept)
        g_cbEra = New OleDbCommandBuilder(g_daEra)
        g_cbGenreOfficial = New OleDbCommandBuilder(g_daGenreOfficial)
        g_cbMediaType = New OleDbCommandBuilder(g_daMediaType)
        g_cbFilmRating = New OleDbCommandBuilder(g_daFilmRating)
        g_cbCountries = New OleDbCommandBuilder(g_daCountries)

        'Fill data tables with Listname referenced data
        g_daGenreAudio.Fill(g_dtGenreAudio)
        g_daGenreVideo.Fill(g_dtGenreVideo)
        g_daDistributors.Fill(g_dtDistributors)
        g_daLabels.Fill(g_dtLabels)
        g_daGenreAudOrCas.Fill(g_dtGenreAudOrCas)
        g_daGenreVidOrCas.Fill(g_dtGenreVidOrCas)
        g_daWLList.Fill(g_dtWLList)
        g_daExcept.Fill(g_dtExcept)
        g_daEra.Fill(g_dtEra)
        g_daGenreOfficial.Fill(g_dtGenreOfficial)
        g_daMediaType.Fill(g_dtMediaType)
        g_daFilmRating.Fill(g_dtFilmRating)
        g_daCountries.Fill(g_dtCountries)

    End Sub

    Public Sub ClearListEditorConnections()

        'Sub to clear all list editor data tables

        'Erase Listname referenced data tables and connections
        g_daGenreAudio = Nothing
        g_daGenreVideo = Nothing
        g_daDistributors = Nothing
        g_daLabels = Nothing
        g_daWLList = Nothing
        g_daGenreAudOrCas = Nothing
        g_daGenreVidOrCas = Nothing
        g_daEra = Nothing
        g_daExcept = Nothing
        g_daGenreOfficial = Nothing
        g_daMediaType = Nothing
        g_daFilmRating = Nothing
        g_daCountries = Nothing
        g_cbGenreAudio = Nothing
        g_cbGenreVideo = Nothing
        g_cbDistributors = Nothing
        g_cbLabels = Nothing
        g_cbWLList = Nothing
        g_cbGenreAudOrCas = Nothing
        g_cbGenreVidOrCas = Nothing
        g_cbEra = Nothing
        g_cbExcept = Nothing
        g_cbGenreOfficial = Nothing
        g_cbMediaType = Nothing
        g_cbFilmRating = Nothing
        g_cbCountries = Nothing
        ' The tables are emptied but not set to Nothing, so FillListDataTables can fill the same
        ' objects again.
        g_dtGenreAudio.Clear()
        g_dtGenreVideo.Clear()
        g_dtDistributors.Clear()
        g_dtLabels.Clear()
        g_dtWLList.Clear()
        g_dtGenreAudOrCas.Clear()
        g_dtGenreVidOrCas.Clear()
        g_dtEra.Clear()
        g_dtExcept.Clear()
        g_dtGenreOfficial.Clear()
        g_dtMediaType.Clear()
        g_dtFilmRating.Clear()
        g_dtCountries.Clear()

    End Sub

    Public Sub ClearDataConnections(Optional ByVal blnKeepLoaded As Boolean = True)

        'Erase database referenced data tables and connections
        Dim strClearDataBaseName As String

        If blnKeepLoaded Then strClearDataBaseName = MainForm.lblLoadedDB.Text

        'If no database selected clear all data connections for garbage collection
        If Len(strClearDataBaseName) = 0 Then
            g_daCompSong = Nothing
            g_cbCompSong = Nothing
            g_dtCompSong.Clear()
            g_daCDCol = Nothing
            g_cbCDCol = Nothing
            g_dtCDCol.Clear()
            g_daDVDCol = Nothing
            g_cbDVDCol = Nothing
            g_dtDVDCol.Clear()
            g_daLPCol = Nothing
            g_cbLPCol = Nothing
            g_dtLPCol.Clear()
            g_daMP3 = Nothing
            g_cbMP3 = Nothing
            g_dtMP3.Clear()
            g_daCassAudOri = Nothing
            g_cbCassAudOri = Nothing
            g_dtCassAudOri.Clear()
            g_daCassVidOri = Nothing
            g_cbCassVidOri = Nothing
            g_dtCassVidOri.Clear()
            g_daCassAudCus = Nothing
            g_cbCassAudCus = Nothing
            g_dtCassAudCus.Clear()
            g_daCassVidCus = Nothing
            g_cbCassVidCus = Nothing
            g_dtCassVidCus.Clear()
            g_daWishlists = Nothing
            g_cbWishlists = Nothing
            g_dtWishlists.Clear()
            g_daVideoCol = Nothing
            g_cbVideoCol = Nothing
            g_dtVideoCol.Clear()
            c_daCustomDB = Nothing
            c_cbCustomDB = Nothing
            c_dtCustomDB.Clear()

            Exit Sub

        End If

        'Clear all other data connections for garbage collection
        If strClearDataBaseName <> "Various Artists CD Collection Track Index" Then
            g_daCompSong = Nothing
            g_cbCompSong = Nothing
            g_dtCompSong.Clear()
        End If

        If strClearDataBaseName <> "CD Collection Index" Then
            g_daCDCol = Nothing
            g_cbCDCol = Nothing
            g_dtCDCol.Clear()
        End If
        If strClearDataBaseName <> "Video Disc Index" Then
            g_daDVDCol = Nothing
            g_cbDVDCol = Nothing
            g_dtDVDCol.Clear()
        End If
        If strClearDataBaseName <> "Vinyl Record Collection Index" Then
            g_daLPCol = Nothing
            g_cbLPCol = Nothing
            g_dtLPCol.Clear()
        End If
        If strClearDataBaseName <> "Compressed Format Audio Index" Then
            g_daMP3 = Nothing
            g_cbMP3 = Nothing
            g_dtMP3.Clear()
        End If
        If strClearDataBaseName <> "Original Audio Cassette Index" Then
            g_daCassAudOri = Nothing
            g_cbCassAudOri = Nothing
            g_dtCassAudOri.Clear()
        End If
        If strClearDataBaseName <> "Original Video Cassette Index" Then
            g_daCassVidOri = Nothing
            g_cbCassVidOri = Nothing
            g_dtCassVidOri.Clear()
        End If
        ' The custom cassette names are handled here, but EnableButtons has no case for them, so
        ' there they fall to Case Else.
        If strClearDataBaseName <> "Custom Audio Cassette Index" Then
            g_daCassAudCus = Nothing
            g_cbCassAudCus = Nothing
            g_dtCassAudCus.Clear()
        End If
        If strClearDataBaseName <> "Custom Video Cassette Index" Then
            g_daCassVidCus = Nothing
            g_cbCassVidCus = Nothing
            g_dtCassVidCus.Clear()
        End If
        If strClearDataBaseName <> "Wishlists" Then
            g_daWishlists = Nothing
            g_cbWishlists = Nothing
            g_dtWishlists.Clear()
        End If
        If strClearDataBaseName <> "Compressed Format Video Index" Then
            g_daVideoCol = Nothing
            g_cbVideoCol = Nothing
            g_dtVideoCol.Clear()
        End If
        ' The custom database tables are kept only while blnCustDBOpen is True. EnableButtons sets
        ' it to False for every built-in database it names.
        If blnCustDBOpen <> True Then
            c_daCustomDB = Nothing
            c_cbCustomDB = Nothing
            c_dtCustomDB.Clear()
        End If

    End Sub


    Public Sub ClearRejectsDBConnections()

        'Sub to clear rejects database

        'Erase Rejects data tables and connections
        g_daRejects = Nothing
        g_cbRejects = Nothing
        g_dtRejects.Clear()

    End Sub


    Public Sub ClearCustomDBNameConnections()

        'Sub to clear custom database DBName data tables

        'Erase custom database DBName data tables and connections
        c_daCustDBName = Nothing
        c_cbCustDBName = Nothing
        c_dtCustDBName.Clear()

    End Sub

    Public Sub ClearTextBoxes()

        'Sub clears all text from frmDBManager textboxes when
        'a new add record menu button is clicked

        With frmDBManager
            'VA CD Track
            .txtVACompTitle.Clear()
            .txtVACompArtist.Clear()
            .txtVACompComposer.Clear()

            'CD Collection
            .txtCDArtist.Clear()
            .txtCDAlbum.Clear()
            .txtCDCatalogNr.Clear()
            .txtCDArtist.Text = "Various Arists"
            .txtCDComposer.Clear()

            'DVD Collection
            .txtDVDStar.Clear()
            .txtDVDTitle.Clear()
            .txtDVDCatalogNr.Clear()
            .txtDVDDirProd.Clear()

            'LP Collection
            .txtLPArtist.Clear()
            .txtLPAlbum.Clear()
            .txtLPCatalogNr.Clear()
            .txtLPComposer.Clear()

            'Original Audio Cassette
            .txtCassAuOrArtist.Clear()
            .txtCassAuOrAlbum.Clear()
            .txtCassAuOrComposer.Clear()

            'Original Video Cassette
            .txtCassViOrStar.Clear()
            .txtCassViOrTitle.Clear()
            .txtCassViOrDirProd.Clear()
            .txtCassViOrDesc.Clear()

            'WL Lookup
            .txtWLArtist.Clear()
            .txtWLTitle.Clear()
            .txtWLAlbum.Clear()

            'Clear image box if not kept
            If frmDBManager.checkDBManagerRetainImage.CheckState = CheckState.Unchecked Then
                .lblDBManPicPath.Text = ""
                .pbDBManager.BackgroundImageLayout = Windows.Forms.ImageLayout.Center
                .pbDBManager.BackgroundImage = My.Resources.no_image_72
            End If

            .checkCassAuOrDiscStatus.CheckState = CheckState.Unchecked
            .checkCassViOrDiscStatus.CheckState = CheckState.Unchecked
            ' The compilation boxes default to checked, and the matching artist or star fields
            ' default to "Various Artists" below.
            .checkCDCompilation.CheckState = CheckState.Checked
            .checkLPCompilation.CheckState = CheckState.Checked
            .checkCTCompilation.CheckState = CheckState.Checked

            .txtCDArtist.Text = "Various Artists"
            .txtDVDStar.Text = "Various Artists"
            .txtLPArtist.Text = "Various Artists"
            .txtCassAuOrArtist.Text = "Various Artists"
            .txtCassViOrStar.Text = "Various Artists"

        End With

    End Sub

    Public Sub ClearComboBoxes()

        'Sub clears all selected indexes from frmDBManager combo boxes when
        'a new add record menu button is clicked

        With frmDBManager

            'CD collection
            .cbCDDistributor.SelectedIndex = -1
            .cbCDGenre.SelectedIndex = -1
            ' The quantity combos are set to an item rather than -1: index 0 here and for LP and
            ' audio cassette, index 1 for video disc and video cassette. Each combo must hold at
            ' least that many items or setting the index throws.
            .cbCDCDQty.SelectedIndex = 0
            .cbCDYear.SelectedIndex = -1
            .cbCDCountry.SelectedIndex = -1

            'Video Disc collection
            .cbDVDLabel.SelectedIndex = -1
            .cbDVDGenre.SelectedIndex = -1
            .cbDVDQty.SelectedIndex = 1
            .cbDVDYear.SelectedIndex = -1
            .cbDVDFilmRating.SelectedIndex = -1
            .cbDVDCountry.SelectedIndex = -1

            'LP Collection
            .cbLPDistributor.SelectedIndex = -1
            .cbLPGenre.SelectedIndex = -1
            .cbLPLPQty.SelectedIndex = 0
            .cbLPYear.SelectedIndex = -1
            .cbLPCountry.SelectedIndex = -1

            'Original Audio Cassettes
            .cbCassAuOrGenre.SelectedIndex = -1
            .cbCassAuOrYear.SelectedIndex = -1
            .cbCassAuOrQty.SelectedIndex = 0
            .cbCassAuOrCountry.SelectedIndex = -1

            'Original Video Cassettes
            .cbCassViOrGenre.SelectedIndex = -1
            .cbCassViOrYear.SelectedIndex = -1
            .cbCassViOrQty.SelectedIndex = 1
            .cbCassViOrCountry.SelectedIndex = -1
            .cbCassViOrLabel.SelectedIndex = -1
            .cbCassViOrRating.SelectedIndex = -1

            'WL Lookup
            .cbWLList.SelectedIndex = -1

        End With

    End Sub

    ''' <summary>
    ''' Runs a clearing that sets lists bound to tables to -1, so that they show no choice as on
    ''' Windows. Under Mono -1 moves the table's position to its first row ("<deleted>"), where the
    ''' lists on that table land and their skip handlers move them on: a first run with the
    ''' skipping held off leaves the positions there, and a second, with it as it was, leaves the
    ''' lists empty.
    ''' </summary>
    Public Sub ClearBoundLists(ByVal clearing As Action)
        Dim blnOpening As Boolean = blnFormOpening
        blnFormOpening = True
        clearing()
        blnFormOpening = blnOpening
        clearing()
    End Sub

    Public Sub ShowHelp()

        'Sub opens the help file named amm_help.htm.  The file must be copied
        'to the executing folder in Application Data SyvoRix.
        'This file is NOT installed with SyvoRix.

        strApplicationPath = strAppData & strAppName

        'Check if a file exists
        If Not My.Computer.FileSystem.FileExists(strApplicationPath & "\amm_help.htm") Then
            MessageBox.Show("The help file amm_help.htm could not be found.  The help file must be copied " _
                            & "to the application folder SyvoRix located in the Application Data " _
                            & "folder.", "Help File Not Found", MessageBoxButtons.OK, _
                            MessageBoxIcon.Asterisk)

        Else

            'Show the help file
            With frmHelp
                .Text = "Media Manager Help"
                ' The page is loaded in the embedded browser on frmHelp, not in an external
                ' program.
                .WebBrowserHelp.Navigate(strApplicationPath & "\amm_help.htm")
                .Show()
            End With

        End If

    End Sub

    ''' <summary>
    ''' This disables database-level items and then calls DisableButtons, so every command is off
    ''' while an edit, search, filter or sort is in progress.
    ''' </summary>
    Public Sub Disable_MedMan()

        'Sub disables menu items for Music and Media Manager from editing
        'current recordset, a search, a filter operation or sort results.

        With MainForm

            'Individual file open, download or standalone wishlist elimination
            .tssbOpen.Enabled = False
            .OpenDatabaseTSMI.Enabled = False

            .tsbStatistics.Enabled = False
            .StatisticsTSMI.Enabled = False
            .tssbOptions.Enabled = False
            .OptionsTSMI.Enabled = False
            .CatNrTSMI.Enabled = False
            .WLElimTSMI.Enabled = False
            .CassDiscTSMI.Enabled = False
            .VACheckTSMI.Enabled = False

            'List Editor
            .tsbListMan.Enabled = False
            .ListEditorTSMI.Enabled = False

            'Backup
            .tsbDBBackup.Enabled = False
            .BackupTSMI.Enabled = False

            .tsbCustDB.Enabled = False
            .CustDBTSMI.Enabled = False

            'Update check 
            .UpdateTSMI.Enabled = False

            'Find button
            .tssbFind.Enabled = False

        End With

        'Disable all menu buttons
        Call DisableButtons()

    End Sub

    ''' <summary>
    ''' Only database-level items are restored here. Per-record and per-database buttons come back
    ''' through EnableButtons, which checks the loaded database and row count.
    ''' </summary>
    Public Sub Enable_MedMan()

        'Sub enables menu items for Music and Media Manager 
        'when a search returns results

        With MainForm

            'Individual file open, download or standalone wishlist elimination
            .tssbOpen.Enabled = True
            .OpenDatabaseTSMI.Enabled = True
            .StatisticsTSMI.Enabled = True
            .OptionsTSMI.Enabled = True
            .CatNrTSMI.Enabled = True
            .WLElimTSMI.Enabled = True
            .CassDiscTSMI.Enabled = True
            .VACheckTSMI.Enabled = True

            'List Editor
            .ListEditorTSMI.Enabled = True

            'Backup
            .BackupTSMI.Enabled = True

            .CustDBTSMI.Enabled = True

            'Update check
            .UpdateTSMI.Enabled = True

            .tsbStatistics.Enabled = True
            .tssbOptions.Enabled = True
            .tsbListMan.Enabled = True
            .tsbDBBackup.Enabled = True

            'Find button
            .tssbFind.Enabled = True

            'Custom DB button
            .tsbCustDB.Enabled = True

        End With

    End Sub

    ''' <summary>
    ''' This clears only the stored review values. The controls on the form are reset by
    ''' FilmReview_Variable_Reset.
    ''' </summary>
    Public Sub FilmReview_Clear()

        'Sub clears the Film Review variables that hold information.  Used on save with no
        'revision to clear variables.

        strReviewText = ""
        strReviewSummary = ""
        intStarCount = 0
        blnNewValuesSaved = False

    End Sub

    Public Sub FilmReview_Variable_Reset()

        'Sub clears the Film Review list selected index's, rich text control
        'and picturebox star image.  Used on cancel and save clicks of Film Review.

        Dim intSetImageReset As Integer

        ' The form must have controls named pbReviewStar1 to pbReviewStar5 as direct children.
        ' Controls(name) returns Nothing for a missing name, and the assignment then throws.
        With frmFilmReview

            'Set images to off state
            For intSetImageReset = 1 To 5
                .Controls("pbReviewStar" & intSetImageReset).BackgroundImage = My.Resources.Star_off_24
            Next

            'Clear textbox
            .txtReviewWrite.Clear()

            'Clear selected index's of listbox items
            For intSetImageReset = 0 To .listReviewSummary.Items.Count - 1
                .listReviewSummary.SetSelected(intSetImageReset, False)
            Next


            'Refresh the form
            .Refresh()
        End With


        'Clear Film Review stored variables
        strStar1 = "Off"
        strStar2 = "Off"
        strStar3 = "Off"
        strStar4 = "Off"
        strStar5 = "Off"
        intTempStarCnt = 0

    End Sub

    ''' <summary>
    ''' This resets the star images and star flags only. The review text and the summary selections
    ''' are left unchanged.
    ''' </summary>
    Public Sub Star_Reset()

        'Sub clears the Film Review picture box star image when question is answered no.

        Dim intSetImageReset As Integer

        With frmFilmReview
            'Set images to off state
            For intSetImageReset = 1 To 5
                .Controls("pbReviewStar" & intSetImageReset).BackgroundImage = My.Resources.Star_off_24
            Next
            .Refresh()

        End With

        'Clear Film Review stored variables
        strStar1 = "Off"
        strStar2 = "Off"
        strStar3 = "Off"
        strStar4 = "Off"
        strStar5 = "Off"
        intTempStarCnt = 0

    End Sub

    ''' <summary>
    ''' This also sets the shared strLoadedDB to the current label as a side effect.
    ''' </summary>
    Public Function Determine_Database_ID()

        Dim strGetDBCode As String = ""

        'Get the database the user is currently working in
        strLoadedDB = MainForm.lblLoadedDB.Text

        'Assign abbreviated reference for each database name
        Select Case strLoadedDB
            Case "Various Artists CD Collection Track Index"
                strGetDBCode = "VA"
            Case "CD Collection Index"
                strGetDBCode = "CD"
            Case "Video Disc Index"
                strGetDBCode = "VD"
            Case "Vinyl Record Collection Index"
                strGetDBCode = "LP"
            Case "Original Audio Cassette Index"
                strGetDBCode = "AC"
            Case "Original Video Cassette Index"
                strGetDBCode = "VC"
            Case "Wishlists"
                strGetDBCode = "WL"
            Case Else
                ' Other names become lower case with spaces replaced by underscores, for example
                ' "Compressed Format Audio Index" gives "compressed_format_audio_index". An empty
                ' label gives "".
                strGetDBCode = Replace(MainForm.lblLoadedDB.Text.ToLower, " ", "_")
        End Select

        Return strGetDBCode
    End Function

    Public Sub Clear_Panel_Selection()

        'Set all options panels to closed

        blnOptionsGeneral = False
        blnOptionsAppear = False
        blnOptionsFolders = False
        blnOptionsBackup = False
        blnOptionsTips = False
        blnOptionsCatNr = False
        blnOptionsWLE = False
        blnOptionsCassDisc = False
        blnOptionsVA = False

    End Sub

    ''' <summary>
    ''' Only letters, digits and spaces are kept, so dots, hyphens and slashes are dropped as well.
    ''' "My Mix: 2/3.wpl" becomes "My Mix 23wpl". An input with no allowed characters returns "".
    ''' </summary>
    Public Function File_Name_Validate(ByVal strFileNameCheck As String) As String

        'Function determines if any path name characters are in
        'user naming of a backup or playlist.

        'StringBuilder
        Dim strValidate As New System.Text.StringBuilder

        'String to check and holder
        Dim strToCheck As String = strFileNameCheck

        'Current character, looper
        Dim chrIn As Char
        Dim i As Integer

        'Loop through current file name
        For i = 0 To strToCheck.Length() - 1

            'Check characters for prohibited path characters
            chrIn = strToCheck.Chars(i)
            ' Char.IsLetterOrDigit accepts any Unicode letter or digit, not only ASCII.
            If Char.IsLetterOrDigit(chrIn) OrElse chrIn = " "c Then

                'Keep the allowed characters
                strValidate.Append(chrIn)
            End If
        Next i

        'Return the edited name
        Return strValidate.ToString

    End Function

    Public Sub DGV_Alignment(ByRef dgvAlignment As DataGridView)

        'Sub aligns datagridview column header and cell text per user's preference.

        With dgvAlignment


            'Set row header height
            If My.Settings.SetColHeadHeight = True Then
                ' A custom header height is applied only when the user setting is on. Otherwise
                ' the height is fixed and resizing is turned off.
                .ColumnHeadersHeightSizeMode = Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
                .ColumnHeadersHeight = My.Settings.ColHeadHeight
            Else
                .ColumnHeadersHeightSizeMode = Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
                .ColumnHeadersHeight = 23
            End If

            'Set text alignment for all headers
            Select Case My.Settings.AlignHeadText
                Case "TopLeft"
                    .ColumnHeadersDefaultCellStyle.Alignment = Windows.Forms.DataGridViewContentAlignment.TopLeft

                Case "TopCenter"
                    .ColumnHeadersDefaultCellStyle.Alignment = Windows.Forms.DataGridViewContentAlignment.TopCenter

                Case "TopRight"
                    .ColumnHeadersDefaultCellStyle.Alignment = Windows.Forms.DataGridViewContentAlignment.TopRight

                Case "MiddleLeft"
                    .ColumnHeadersDefaultCellStyle.Alignment = Windows.Forms.DataGridViewContentAlignment.MiddleLeft

                Case "MiddleCenter"
                    .ColumnHeadersDefaultCellStyle.Alignment = Windows.Forms.DataGridViewContentAlignment.MiddleCenter

                Case "MiddleRight"
                    .ColumnHeadersDefaultCellStyle.Alignment = Windows.Forms.DataGridViewContentAlignment.MiddleRight

                Case "BottomLeft"
                    .ColumnHeadersDefaultCellStyle.Alignment = Windows.Forms.DataGridViewContentAlignment.BottomLeft

                Case "BottomCenter"
                    .ColumnHeadersDefaultCellStyle.Alignment = Windows.Forms.DataGridViewContentAlignment.BottomCenter

                Case "BottomRight"
                    .ColumnHeadersDefaultCellStyle.Alignment = Windows.Forms.DataGridViewContentAlignment.BottomRight
            End Select

            'Set text alignment for all rows and cells
            Select Case My.Settings.AlignRowCont
                Case "MiddleLeft"
                    .RowsDefaultCellStyle.Alignment = Windows.Forms.DataGridViewContentAlignment.MiddleLeft
                    .RowsDefaultCellStyle.Alignment = Windows.Forms.DataGridViewContentAlignment.MiddleLeft

                Case "MiddleCenter"
                    .RowsDefaultCellStyle.Alignment = Windows.Forms.DataGridViewContentAlignment.MiddleCenter
                    .RowsDefaultCellStyle.Alignment = Windows.Forms.DataGridViewContentAlignment.MiddleCenter

                Case "MiddleRight"
                    .RowsDefaultCellStyle.Alignment = Windows.Forms.DataGridViewContentAlignment.MiddleRight
                    .RowsDefaultCellStyle.Alignment = Windows.Forms.DataGridViewContentAlignment.MiddleRight
            End Select

        End With

    End Sub

    Public Sub Reset_DB_Name_Colors()

        'Sub sets all color changes for menu items to default
        With MainForm
            ' Both the toolstrip (tsmi) and menu (TSMI) items are reset, so neither keeps a
            ' changed color after another database is selected.
            .tsmiVACD.BackColor = SystemColors.Control
            .tsmiVACD.ForeColor = SystemColors.ControlText
            .tsmiCD.BackColor = SystemColors.Control
            .tsmiCD.ForeColor = SystemColors.ControlText
            .tsmiDVD.BackColor = SystemColors.Control
            .tsmiDVD.ForeColor = SystemColors.ControlText
            .tsmiLP.BackColor = SystemColors.Control
            .tsmiLP.ForeColor = SystemColors.ControlText
            .tsmiCassette.BackColor = SystemColors.Control
            .tsmiCassette.ForeColor = SystemColors.ControlText
            .tsmiCompressed.BackColor = SystemColors.Control
            .tsmiCompressed.ForeColor = SystemColors.ControlText
            .tsmiWishlist.BackColor = SystemColors.Control
            .tsmiWishlist.ForeColor = SystemColors.ControlText
            .tsmiCustomDB.BackColor = SystemColors.Control
            .tsmiCustomDB.ForeColor = SystemColors.ControlText
            .VACDCollectionTSMI.BackColor = SystemColors.Control
            .VACDCollectionTSMI.ForeColor = SystemColors.ControlText
            .CDCollectionTSMI.BackColor = SystemColors.Control
            .CDCollectionTSMI.ForeColor = SystemColors.ControlText
            .DVDCollectionTSMI.BackColor = SystemColors.Control
            .DVDCollectionTSMI.ForeColor = SystemColors.ControlText
            .LPCollectionTSMI.BackColor = SystemColors.Control
            .LPCollectionTSMI.ForeColor = SystemColors.ControlText
            .CassetteCollectionTSMI.BackColor = SystemColors.Control
            .CassetteCollectionTSMI.ForeColor = SystemColors.ControlText
            .AudioOriginalTSMI.BackColor = SystemColors.Control
            .AudioOriginalTSMI.ForeColor = SystemColors.ControlText
            .AudioCustomTSMI.BackColor = SystemColors.Control
            .AudioCustomTSMI.ForeColor = SystemColors.ControlText
            .VideoOriginalTSMI.BackColor = SystemColors.Control
            .VideoOriginalTSMI.ForeColor = SystemColors.ControlText
            .VideoCustomTSMI.BackColor = SystemColors.Control
            .VideoCustomTSMI.ForeColor = SystemColors.ControlText
            .MP3CollectionTSMI.BackColor = SystemColors.Control
            .MP3CollectionTSMI.ForeColor = SystemColors.ControlText
            .AudioTSMI.BackColor = SystemColors.Control
            .AudioTSMI.ForeColor = SystemColors.ControlText
            .VideoTSMI.BackColor = SystemColors.Control
            .VideoTSMI.ForeColor = SystemColors.ControlText
            .WishlistsTSMI.BackColor = SystemColors.Control
            .WishlistsTSMI.ForeColor = SystemColors.ControlText
            .WLAllTSMI.BackColor = SystemColors.Control
            .WLAllTSMI.ForeColor = SystemColors.ControlText
            .WLAudioTSMI.BackColor = SystemColors.Control
            .WLAudioTSMI.ForeColor = SystemColors.ControlText
            .WLVideoTSMI.BackColor = SystemColors.Control
            .WLVideoTSMI.ForeColor = SystemColors.ControlText
            .CustDBCollectionTSMI.BackColor = SystemColors.Control
            .CustDBCollectionTSMI.ForeColor = SystemColors.ControlText
        End With

    End Sub

    Public Function Version_Check(ByVal strOldVers As String, ByVal strCurrVers As String) As Boolean

        Dim i As Integer = 0
        Dim intCount As Integer = 0
        Dim intEnd As Integer
        Dim strHold As Char
        Dim intPos(), intOldPos(), intNew() As Integer
        Dim int0 As Integer
        Dim intPart As Integer
        Dim blnNewAvailable As Boolean = False

        Try
            'Installed version array load
            For Each strHold In strOldVers
                intCount += 1
                If strHold = "."c Then
                    ReDim Preserve intPos(i)
                    intPos(i) = intCount
                    i = i + 1
                End If
            Next

            'Available version array load
            ReDim intNew(i)
            intCount = 0
            intEnd = 0

            If IsDBNull(intNew) Then Exit Try

            For intPart = 0 To intPos.Length - 1
                If Not IsDBNull(intPos(intPart)) Then
                    int0 = intPos(intPart)
                    intNew(intPart) = strOldVers.Substring(intEnd, int0 - intEnd - 1)
                    intEnd = int0
                End If
            Next

            ' When the loop ends, intPart equals the number of dots, so the text after the last dot
            ' goes into the last slot of the array.
            intNew(intPart) = Trim(strOldVers.Substring(intEnd, strOldVers.Length - intEnd))


            'Clear variables
            intCount = 0
            i = 0
            intEnd = 0
            int0 = 0
            intPart = 0

            'Clear arrays
            Array.Clear(intPos, 0, intPos.Length)

            'Current version array
            For Each strHold In strCurrVers
                intCount += 1
                If strHold = "."c Then
                    ReDim Preserve intPos(i)
                    intPos(i) = intCount
                    i = i + 1
                End If
            Next

            'Resize and clear the passed array load
            ReDim intOldPos(i)
            intCount = 0
            intEnd = 0

            If IsDBNull(intOldPos) Then Exit Try

            For intPart = 0 To intPos.Length - 1
                If Not IsDBNull(intPos(intPart)) Then
                    int0 = intPos(intPart)
                    intOldPos(intPart) = strCurrVers.Substring(intEnd, int0 - intEnd - 1)
                    intEnd = int0
                End If
            Next

            intOldPos(intPart) = Trim(strCurrVers.Substring(intEnd, strCurrVers.Length - intEnd))

            'Compare arrays for new version
            If intOldPos(0) <> intNew(0) Then
                blnNewAvailable = intOldPos(0) > intNew(0)

            ElseIf intOldPos(1) <> intNew(1) Then
                blnNewAvailable = intOldPos(1) > intNew(1)

            ElseIf intOldPos(2) <> intNew(2) Then
                blnNewAvailable = intOldPos(2) > intNew(2)

            ElseIf intOldPos(3) <> intNew(3) Then
                blnNewAvailable = intOldPos(3) > intNew(3)

            Else
                blnNewAvailable = False
            End If

            'Clear local array
            Array.Clear(intPos, 0, intPos.Length)

            'Return result
            Return blnNewAvailable

        Catch ex As Exception

        End Try

    End Function

    Public Sub WMP_Support_Check(ByVal strWMPEvent As String)

        'Sub determines if the version of WMP our program uses is properly installed.
        'Shows a message if not, and starts appropriate command if it is
        Dim strGetWMPSupp As String = My.Settings.WMPVersion

        'Alert the user that version of WMP installed is not supported in Rendaro MediaManager
        Select Case strGetWMPSupp
            ' The command runs only when the stored setting is exactly "12". Any other value shows
            ' a message and nothing runs.
            Case "12"
                ' An event code other than "1", "2" or "3" does nothing and shows no message.
                Select Case strWMPEvent
                    'Do a play command
                    Case "1"
                        Call modMediaPlayer.Play_File()
                    Case "2"
                        'Do an add to list command
                        Call modMediaPlayer.Add_Files_To_Playlist()

                    Case "3"
                        'Do manager load generic file
                        Call modMediaPlayer.MP3Man_Load_Single_Mediafile()
                End Select

            ' "WMPNotInstalled" gets its own message. Any other stored value is shown to the user
            ' as the installed version number.
            Case "WMPNotInstalled"
                MessageBox.Show("Windows Media Player version 12 is required by Rendaro MediaManager to " _
                                & "play media files, and is only available on Windows 7 OS.", _
                                "WMP Version Not Supported", _
                                MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

            Case Else
                MessageBox.Show("Windows Media Player version " & strGetWMPSupp & " installed on your system " _
                                & "is not supported by Rendaro MediaManager.", _
                                "WMP Version Not Supported", _
                                MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Select

    End Sub

End Module
