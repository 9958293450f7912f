Imports System.Data.OleDb

Module modDBOpenMain

#Region "Music CD"

    ''' <summary>
    '''     List of Various Artists compilation CDs.
    ''' </summary>
    ''' <remarks>
    '''     02/22/2012 : Removed setting of GUI center label tag text.
    '''     05/06/2012 : 1) Removed redundant enabling of Sort MenuItem as this is
    '''                     handled by proc EnableButtons()
    ''' </remarks>
    Public Sub DB_CompSong_Open()

        Dim intRightEdge As Integer, intIndex As Integer, intColEnd As Integer

        Try
            'Clear main grid before every DB open
            Call ClearDataGrid()

            ' When blnNewRec is True, the adapter, the command builder and the rows already in
            ' g_dtCompSong are kept and only rebound below, so no query runs.
            If blnNewRec = False Then
                'fill dataset for compilation track index
                g_daCompSong = New OleDb.OleDbDataAdapter("Select * From VACompSong ORDER BY Album", m_cnADONetConnection)
                ' The builder stays attached to g_daCompSong and derives its Insert, Update and
                ' Delete commands from this Select. Update and Delete need a key column such as ID
                ' in the result.
                g_cbCompSong = New OleDb.OleDbCommandBuilder(g_daCompSong)
                g_daCompSong.Fill(g_dtCompSong)
            End If
            MainForm.dgvMain.DataSource = g_dtCompSong

            With MainForm.dgvMain

                ' Every name here must be a field of VACompSong. A missing one throws and lands in
                ' the Catch before the title and menus are set.
                .Columns("ID").Visible = False
                ' Display indexes are assigned in ascending order, so each assignment leaves the
                ' earlier ones in place.
                .Columns("Song_Title").DisplayIndex = 0
                .Columns("Artist").DisplayIndex = 1
                .Columns("Album").DisplayIndex = 2
                .Columns("Composer").DisplayIndex = 3
                .Columns("Media_Nr").DisplayIndex = 4
                .Columns("Cover_Art").Visible = False
                .Columns("Personal_Rec").DisplayIndex = 5

                ' Last column index in table order: the eight fields named above, ID through
                ' Personal_Rec, give indices 0 to 7. If the table has fewer columns, the loop
                ' throws and the Catch ends the method.
                intColEnd = 7

                ' Columns are reached by position, not by display order, so this walks the fields
                ' in table order.
                For intIndex = 0 To intColEnd
                    If .Columns(intIndex).Visible = True Then
                        .Columns(intIndex).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                        ' Width is read after AllCells has sized the column, so the sum is the
                        ' total width of the visible columns. Hidden ones add nothing.
                        intRightEdge += .Columns(intIndex).Width
                    End If
                Next

                ' The last column stretches only when the visible columns are narrower than the
                ' grid. For example, 120 + 90 + 200 = 410 against a width of 600 lets it take up
                ' the remaining 190. Otherwise every column keeps its content width.
                If intRightEdge < .Width Then .Columns(intColEnd).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            End With

            With MainForm.lblLoadedDB
                .Text = "Various Artists CD Collection Track Index"
                .Image = My.Resources.va_artists_48
            End With

            'Set db DD menu name and ctx menu name colors
            Call Reset_DB_Name_Colors()
            'Set db name DD menu color
            With MainForm.tsmiVACD
                ' Highlighted after Reset_DB_Name_Colors so that the reset cannot overwrite these
                ' colours. Both the drop-down item and the context-menu item are marked.
                .BackColor = colDBBackColor
                .ForeColor = colDBForeColor
            End With
            With MainForm.VACDCollectionTSMI
                .BackColor = colDBBackColor
                .ForeColor = colDBForeColor
            End With

        Catch exc As Exception
            ' Any failure above, including a bad column name or index, ends the method here. The
            ' copy menu items, EnableButtons and the row deselection are then skipped.
            MessageBox.Show("Error: " & exc.Message, _
                            "VA Compilation Load Error", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Error
                            )
            Exit Sub
        End Try

        ' The caption follows the first two displayed columns, Song_Title and Artist.
        With MainForm
            .cmnuMainDGVCopyTitle.Text = "Copy title/artist"
            .cmnuMainDGVCopyTitle.Enabled = True
            .cmnuMainDGVCopyAlbum.Enabled = True
        End With

        Call EnableButtons()

        ' Clears the selection the grid gives its first row when bound, so no row shows as chosen
        ' after a load.
        MainForm.dgvMain.Rows(0).Selected = False

    End Sub

    ''' <summary>
    '''     Audio CD collection Index
    ''' </summary>
    ''' <remarks>
    '''     02/22/2012 : Removed setting of GUI center label tag text.
    '''     05/06/2012 : 1) Changed text property of cmnuMainDGVCopyTitle GUI item
    '''                     from "Copy title..." to "Copy artist..."
    '''                  2) Removed method call ColapseVAHeadings
    '''                  3) Removed redundant enabling of Sort MenuItem as this is
    '''                     handled by proc EnableButtons()
    ''' </remarks>
    Public Sub DB_CDCol_Open()

        Dim intRightEdge As Integer, intIndex As Integer, intColEnd As Integer

        Try
            'Clear main grid before every DB open
            Call ClearDataGrid()

            ' When blnNewRec is True, g_dtCDCol is rebound as it stands, without a query.
            If blnNewRec = False Then
                'fill dataset
                g_daCDCol = New OleDb.OleDbDataAdapter("Select * From CDCol ORDER BY Artist", m_cnADONetConnection)
                g_cbCDCol = New OleDb.OleDbCommandBuilder(g_daCDCol)
                g_daCDCol.Fill(g_dtCDCol)
            End If
            MainForm.dgvMain.DataSource = g_dtCDCol

            With MainForm.dgvMain
                .Columns("ID").Visible = False
                .Columns("Artist").DisplayIndex = 0
                .Columns("Album").DisplayIndex = 1
                .Columns("Composer").DisplayIndex = 2
                .Columns("Catalog_Number").DisplayIndex = 3
                .Columns("Distributor").DisplayIndex = 4
                .Columns("Genre").DisplayIndex = 5
                .Columns("CD_Count").DisplayIndex = 6
                .Columns("Release_Year").DisplayIndex = 7
                .Columns("Country").DisplayIndex = 8
                .Columns("Cover_Art").Visible = False
                .Columns("Personal_Rec").DisplayIndex = 9
                .Columns("VA_Compilation").Visible = False

                ' Thirteen named fields, ID through VA_Compilation, give indices 0 to 12.
                intColEnd = 12

                For intIndex = 0 To intColEnd
                    If .Columns(intIndex).Visible = True Then
                        .Columns(intIndex).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                        intRightEdge += .Columns(intIndex).Width
                    End If
                Next

                ' Here the fill goes to index intColEnd - 1 = 11, not to the last scanned column.
                If intRightEdge < .Width Then .Columns(intColEnd - 1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            End With

            With MainForm.lblLoadedDB
                .Text = "CD Collection Index"
                .Image = My.Resources.cd_48
            End With

            'Set db DD menu name and ctx menu name colors
            Call Reset_DB_Name_Colors()
            'Set db name DD menu color
            With MainForm.tsmiCD
                .BackColor = colDBBackColor
                .ForeColor = colDBForeColor
            End With
            With MainForm.CDCollectionTSMI
                .BackColor = colDBBackColor
                .ForeColor = colDBForeColor
            End With

        Catch exc As Exception
            MessageBox.Show("Error: " & exc.Message, _
                            "CD Collection Load Error", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Error
                            )
            Exit Sub
        End Try

        With MainForm
            ' The caption follows the first two displayed columns, Artist and Album.
            .cmnuMainDGVCopyTitle.Text = "Copy artist/album"
            .cmnuMainDGVCopyTitle.Enabled = True
            .cmnuMainDGVCopyAlbum.Enabled = True
        End With

        Call EnableButtons()

        MainForm.dgvMain.Rows(0).Selected = False

    End Sub

#End Region

#Region "Video Disc"

    ''' <summary>
    '''     Video disc collection Index
    ''' </summary>
    ''' <remarks>
    '''     02/22/2012 : Removed setting of GUI center label tag text.
    ''' </remarks>
    Public Sub DB_DVDCol_Open()

        Dim intRightEdge As Integer, intIndex As Integer, intColEnd As Integer

        Try
            'Clear main grid before every DB open
            Call ClearDataGrid()

            ' When blnNewRec is True, g_dtDVDCol is rebound as it stands, without a query.
            If blnNewRec = False Then
                'fill dataset
                g_daDVDCol = New OleDb.OleDbDataAdapter("Select * From DVDCol ORDER BY Title", m_cnADONetConnection)
                g_cbDVDCol = New OleDb.OleDbCommandBuilder(g_daDVDCol)
                g_daDVDCol.Fill(g_dtDVDCol)
            End If
            MainForm.dgvMain.DataSource = g_dtDVDCol

            With MainForm.dgvMain
                .Columns("ID").Visible = False
                .Columns("Starring").DisplayIndex = 0
                .Columns("Title").DisplayIndex = 1
                .Columns("Director_Producer").DisplayIndex = 2
                .Columns("Catalog_Number").DisplayIndex = 3
                .Columns("Label").DisplayIndex = 4
                .Columns("Genre").DisplayIndex = 5
                .Columns("Disc_Count").DisplayIndex = 6
                .Columns("Release_Year").DisplayIndex = 7
                .Columns("Country").DisplayIndex = 8
                .Columns("Cover_Art").Visible = False
                .Columns("Media_Type").DisplayIndex = 9
                .Columns("Rating").DisplayIndex = 10
                .Columns("Review").Visible = False
                .Columns("Summary").Visible = False
                .Columns("Stars").DisplayIndex = 11
                .Columns("Personal_Rec").DisplayIndex = 12

                ' Seventeen named fields give indices 0 to 16. Review, Summary and Cover_Art are
                ' hidden, so they add no width.
                intColEnd = 16

                For intIndex = 0 To intColEnd
                    If .Columns(intIndex).Visible = True Then
                        .Columns(intIndex).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                        intRightEdge += .Columns(intIndex).Width
                    End If
                Next

                If intRightEdge < .Width Then .Columns(intColEnd).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            End With

            With MainForm.lblLoadedDB
                .Text = "Video Disc Index"
                .Image = My.Resources.dvd_48
            End With

            'Set db DD menu name and ctx menu name colors
            Call Reset_DB_Name_Colors()
            'Set db name DD menu color
            With MainForm.tsmiDVD
                .BackColor = colDBBackColor
                .ForeColor = colDBForeColor
            End With
            With MainForm.DVDCollectionTSMI
                .BackColor = colDBBackColor
                .ForeColor = colDBForeColor
            End With

        Catch exc As Exception
            MessageBox.Show("Error: " & exc.Message, _
                            "DVD Collection Load Error", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Error
                            )
            Exit Sub
        End Try

        With MainForm
            ' The caption follows the first two displayed columns, Starring and Title.
            .cmnuMainDGVCopyTitle.Text = "Copy starring/title"
            .cmnuMainDGVCopyTitle.Enabled = True
            ' Copy album is turned off because none of the fields shown for this catalogue is an
            ' album.
            .cmnuMainDGVCopyAlbum.Enabled = False
        End With

        Call EnableButtons()

        MainForm.dgvMain.Rows(0).Selected = False

    End Sub

#End Region

#Region "Vinyl Record"

    ''' <summary>
    '''     Vinyl record collection Index
    ''' </summary>
    ''' <remarks>
    '''     02/22/2012 : Removed setting of GUI center label tag text.
    '''     05/06/2012 : 1) Removed redundant enabling of Sort MenuItem as this is
    '''                     handled by proc EnableButtons()
    ''' </remarks>
    Public Sub DB_LPCol_Open()

        Dim intRightEdge As Integer, intIndex As Integer, intColEnd As Integer

        Try
            'Clear main grid before every DB open
            Call ClearDataGrid()

            ' When blnNewRec is True, g_dtLPCol is rebound as it stands, without a query.
            If blnNewRec = False Then
                'fill dataset
                g_daLPCol = New OleDb.OleDbDataAdapter("Select * From LPCol ORDER BY Artist", m_cnADONetConnection)
                g_cbLPCol = New OleDb.OleDbCommandBuilder(g_daLPCol)
                g_daLPCol.Fill(g_dtLPCol)
            End If
            MainForm.dgvMain.DataSource = g_dtLPCol

            With MainForm.dgvMain
                .Columns("ID").Visible = False
                .Columns("Artist").DisplayIndex = 0
                .Columns("Album").DisplayIndex = 1
                .Columns("Composer").DisplayIndex = 2
                .Columns("Catalog_Number").DisplayIndex = 3
                .Columns("Distributor").DisplayIndex = 4
                .Columns("Genre").DisplayIndex = 5
                .Columns("LP_Count").DisplayIndex = 6
                .Columns("Release_Year").DisplayIndex = 7
                .Columns("Country").DisplayIndex = 8
                .Columns("Cover_Art").Visible = False
                .Columns("Diameter").DisplayIndex = 9
                .Columns("RPM").DisplayIndex = 10
                .Columns("VA_Compilation").Visible = False

                ' Fourteen named fields, ID through VA_Compilation, give indices 0 to 13.
                intColEnd = 13

                For intIndex = 0 To intColEnd
                    If .Columns(intIndex).Visible = True Then
                        .Columns(intIndex).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                        intRightEdge += .Columns(intIndex).Width
                    End If
                Next

                ' Here the fill goes to index intColEnd - 1 = 12, not to the last scanned column.
                If intRightEdge < .Width Then .Columns(intColEnd - 1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            End With

            With MainForm.lblLoadedDB
                .Text = "Vinyl Record Collection Index"
                .Image = My.Resources.lp_record_48
            End With

            'Set db DD menu name and ctx menu name colors
            Call Reset_DB_Name_Colors()
            'Set db name DD menu color
            With MainForm.tsmiLP
                .BackColor = colDBBackColor
                .ForeColor = colDBForeColor
            End With
            With MainForm.LPCollectionTSMI
                .BackColor = colDBBackColor
                .ForeColor = colDBForeColor
            End With

        Catch exc As Exception
            MessageBox.Show("Error: " & exc.Message, _
                            "LP Collection Load Error", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Error
                            )
            Exit Sub
        End Try

        With MainForm
            .cmnuMainDGVCopyTitle.Text = "Copy artist/album"
            .cmnuMainDGVCopyTitle.Enabled = True
            .cmnuMainDGVCopyAlbum.Enabled = True
        End With

        Call EnableButtons()

        MainForm.dgvMain.Rows(0).Selected = False

    End Sub

#End Region

#Region "Wishlists"

    ''' <summary>
    '''     Wishlist items: all of them ("All"), one media type ("Audio" or "Video") or one named
    '''     list ("List", or "" with the name in strUserList)
    ''' </summary>
    ''' <remarks>
    '''     The filter is shown as "Filter: Audio", "Filter: Video" or "Filter: <list name>" in
    '''     lblStatusFilterIndex, which Determine_Loaded_Database and frmDBManager read back.
    ''' </remarks>
    Public Sub DB_Wishlist_Open_All(ByVal strUserSelect As String, ByVal strUserList As String)

        Dim intRightEdge As Integer, intIndex As Integer, intColEnd As Integer
        Dim strFilterColumn As String = "", strFilter As String = ""

        Try
            'Clear main grid before every DB open
            Call ClearDataGrid()

            Select Case strUserSelect
                Case "All"
                    'No filter
                Case "Audio", "Video"
                    strFilterColumn = "Media"
                    strFilter = strUserSelect
                Case Else
                    strFilterColumn = "List_Name"
                    strFilter = strUserList
            End Select

            ' When blnNewRec is True, g_dtWishlists is rebound as it stands, without a query.
            If blnNewRec = False Then
                'fill dataset
                If strFilterColumn = "" Then
                    g_daWishlists = New OleDb.OleDbDataAdapter("Select * From WishlistData ORDER BY List_Name", m_cnADONetConnection)
                Else
                    g_daWishlists = New OleDb.OleDbDataAdapter("Select * From WishlistData WHERE " & strFilterColumn & " = ? ORDER BY List_Name", m_cnADONetConnection)
                    g_daWishlists.SelectCommand.Parameters.AddWithValue(strFilterColumn, strFilter)
                End If
                g_cbWishlists = New OleDb.OleDbCommandBuilder(g_daWishlists)
                g_daWishlists.Fill(g_dtWishlists)
            End If
            MainForm.dgvMain.DataSource = g_dtWishlists

            With MainForm.dgvMain
                .Columns("ID").Visible = False
                .Columns("List_Name").DisplayIndex = 0
                .Columns("Artist").DisplayIndex = 1
                .Columns("Title").DisplayIndex = 2
                .Columns("Info").DisplayIndex = 3
                .Columns("Media").DisplayIndex = 4
                .Columns("Cover_Art").Visible = False

                ' Seven named fields, ID through Cover_Art, give indices 0 to 6.
                intColEnd = 6

                For intIndex = 0 To intColEnd
                    If .Columns(intIndex).Visible = True Then
                        .Columns(intIndex).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                        intRightEdge += .Columns(intIndex).Width
                    End If
                Next

                ' Cover_Art is hidden, so the fill goes to Media at intColEnd - 1.
                If intRightEdge < .Width Then .Columns(intColEnd - 1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            End With

            With MainForm.lblLoadedDB
                .Text = "Wishlists"
                .Image = My.Resources.wishlist_32
            End With

            'Show the filter in the status strip; ClearDataGrid has emptied it
            If strFilterColumn <> "" Then
                MainForm.lblStatusFilterIndex.Text = "Filter: " & strFilter
            End If

            'Set db DD menu name and ctx menu name colors
            Call Reset_DB_Name_Colors()
            'Set db name DD menu color
            With MainForm.tsmiWishlist
                .BackColor = colDBBackColor
                .ForeColor = colDBForeColor
            End With
            With MainForm.WishlistsTSMI
                .BackColor = colDBBackColor
                .ForeColor = colDBForeColor
            End With

        Catch exc As Exception
            MessageBox.Show("Error: " & exc.Message, _
                            "Wishlist Load Error", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Error
                            )
            Exit Sub
        End Try

        With MainForm
            ' The caption follows the displayed columns after the list name, Artist and Title.
            .cmnuMainDGVCopyTitle.Text = "Copy artist/title"
            .cmnuMainDGVCopyTitle.Enabled = True
            .cmnuMainDGVCopyAlbum.Enabled = False
        End With

        Call EnableButtons()

        MainForm.dgvMain.Rows(0).Selected = False

    End Sub

#End Region

#Region "Compress Audio & Video"

    ''' <summary>
    '''     MP3/compressed audio collection Index
    ''' </summary>
    ''' <remarks>
    '''     02/23/2012 : 1) Changed table name to "MP3Col" to reflect its new
    '''                     table name
    '''     02/24/2012 : 1) Added exception handler to handle scenario where
    '''                     blnOpenCompMedMan variable may have already been init False
    '''                  2) Removed unused Media Player 'NewMediaURL' variable
    '''                  3) Name and assignment combinations to make more logical
    '''                     and less confusing
    '''     05/06/2012 : 1) Removed redundant enabling of Sort MenuItem as this is
    '''                     handled by proc EnableButtons()
    ''' </remarks>
    Public Sub DB_MP3_Open()

        Dim intRightEdge As Integer, intIndex As Integer, intColEnd As Integer

        Try
            ' Cleared first so that a failed load does not leave the previous catalogue's title
            ' and image in the label.
            With MainForm.lblLoadedDB
                .Text = ""
                .Image = Nothing
            End With

            Call ClearDataGrid()

            'fill dataset
            g_daMP3 = New OleDb.OleDbDataAdapter("Select * From MP3Col ORDER BY TrackArtist", m_cnADONetConnection)
            ' There is no blnNewRec check here, so the query runs and Fill adds to g_dtMP3 on
            ' every call.
            g_cbMP3 = New OleDb.OleDbCommandBuilder(g_daMP3)
            g_daMP3.Fill(g_dtMP3)

            MainForm.dgvMain.DataSource = g_dtMP3

            With MainForm.dgvMain

                .Columns("ID").Visible = False
                .Columns("TrackTitle").DisplayIndex = 0
                .Columns("TrackArtist").DisplayIndex = 1
                .Columns("AlbumTitle").DisplayIndex = 2
                .Columns("AlbumArtist").DisplayIndex = 3
                .Columns("Genre").DisplayIndex = 4
                .Columns("ReleaseYear").DisplayIndex = 5
                .Columns("Era").DisplayIndex = 6
                .Columns("FileExtension").DisplayIndex = 7
                .Columns("BitRate").DisplayIndex = 8
                .Columns("CoverArt").Visible = False
                .Columns("ImportFrom").Visible = False
                .Columns("FilePath").Visible = False
                .Columns("Composer").DisplayIndex = 9
                .Columns("Duration").DisplayIndex = 10

                ' Fifteen named fields give indices 0 to 14. CoverArt, ImportFrom and FilePath are
                ' hidden.
                intColEnd = 14

                For intIndex = 0 To intColEnd
                    If .Columns(intIndex).Visible = True Then
                        .Columns(intIndex).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                        intRightEdge += .Columns(intIndex).Width
                    End If
                Next

                If intRightEdge < .Width Then .Columns(intColEnd).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            End With

            With MainForm.lblLoadedDB
                .Text = "Compressed Format Audio Index"
                .Image = My.Resources.audio_48
            End With

            'Set db DD menu name and ctx menu name colors
            Call Reset_DB_Name_Colors()
            'Set db name DD menu color
            MainForm.tsmiCompressed.BackColor = colDBBackColor : MainForm.tsmiCompressed.ForeColor = colDBForeColor
            With MainForm.MP3CollectionTSMI
                .BackColor = colDBBackColor
                .ForeColor = colDBForeColor
            End With
            With MainForm.AudioTSMI
                .BackColor = colDBBackColor
                .ForeColor = colDBForeColor
            End With

            'Gray out compressed audio DB open items in MP3 Manager menu if open and visible
            If frmMP3Manager.Visible Then
                ' With audio loaded, the manager's audio open and switch items are disabled and
                ' the video ones are enabled, so only the other catalogue can be picked there.
                With frmMP3Manager
                    .MP3AudioDBOpenTSMI.Enabled = False : .MP3VideoDBOpenTSMI.Enabled = True
                    .SwitchAudioToolStripMenuItem.Enabled = False : .SwitchVideoToolStripMenuItem.Enabled = True
                End With
            End If

        Catch exc As Exception
            MessageBox.Show("Error: " & exc.Message, _
                            "Compressed Audio Load Error", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Error _
                            )
            ' Cleared on failure so that a pending request to show the manager does not carry over
            ' to a later successful load.
            blnOpenCompMedMan = False
            Exit Sub
        End Try

        With MainForm
            ' The caption follows the first two displayed columns, TrackTitle and TrackArtist.
            .cmnuMainDGVCopyTitle.Text = "Copy title/artist"
            .cmnuMainDGVCopyTitle.Enabled = True
            .cmnuMainDGVCopyAlbum.Enabled = True
        End With

        Call EnableButtons()

        MainForm.dgvMain.Rows(0).Selected = False

        If blnOpenCompMedMan = True Then
            ' Cleared before the modal call, so an audio open made while the manager is showing
            ' does not try to show it again. ShowDialog blocks until the manager closes.
            blnOpenCompMedMan = False
            frmMP3Manager.ShowDialog()
        End If

    End Sub

    ''' <summary>
    '''     Compressed format video collection Index
    ''' </summary>
    ''' <remarks>
    '''     02/24/2012 : 1) Removed unused Media Player 'NewMediaURL' variable
    '''     05/06/2012 : 1) Removed redundant enabling of Sort MenuItem as this is
    '''                     handled by proc EnableButtons()
    ''' </remarks>
    Public Sub DB_Video_Open()

        Dim intRightEdge As Integer, intIndex As Integer, intColEnd As Integer

        Try
            ' Cleared first so that a failed load does not leave the previous catalogue's title
            ' and image in the label.
            With MainForm.lblLoadedDB
                .Text = ""
                .Image = Nothing
            End With

            Call ClearDataGrid()

            'fill dataset
            g_daVideoCol = New OleDb.OleDbDataAdapter("Select * From VideoCol ORDER BY VideoTitle", m_cnADONetConnection)
            ' There is no blnNewRec check here, so the query runs and Fill adds to g_dtVideoCol on
            ' every call.
            g_cbVideoCol = New OleDb.OleDbCommandBuilder(g_daVideoCol)
            g_daVideoCol.Fill(g_dtVideoCol)

            MainForm.dgvMain.DataSource = g_dtVideoCol

            With MainForm.dgvMain

                .Columns("ID").Visible = False
                .Columns("VideoTitle").DisplayIndex = 0
                .Columns("VideoArtist").DisplayIndex = 1
                .Columns("Genre").DisplayIndex = 2
                .Columns("ReleaseYear").DisplayIndex = 3
                .Columns("Era").DisplayIndex = 4
                .Columns("FileExtension").DisplayIndex = 5
                .Columns("VideoCategory").DisplayIndex = 6
                .Columns("FilePath").Visible = False
                .Columns("BitRate").DisplayIndex = 7
                .Columns("CoverArt").Visible = False
                .Columns("ImportFrom").Visible = False
                .Columns("Composer").DisplayIndex = 8
                .Columns("Duration").DisplayIndex = 9

                ' Fourteen named fields give indices 0 to 13. FilePath, CoverArt and ImportFrom
                ' are hidden.
                intColEnd = 13

                For intIndex = 0 To intColEnd
                    If .Columns(intIndex).Visible = True Then
                        .Columns(intIndex).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                        intRightEdge += .Columns(intIndex).Width
                    End If
                Next

                If intRightEdge < .Width Then .Columns(intColEnd).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            End With

            With MainForm.lblLoadedDB
                .Text = "Compressed Format Video Index"
                .Image = My.Resources.video_48
            End With

            'Set db DD menu name and ctx menu name colors
            Call Reset_DB_Name_Colors()
            'Set db name DD menu color
            MainForm.tsmiCompressed.BackColor = colDBBackColor : MainForm.tsmiCompressed.ForeColor = colDBForeColor
            ' The same collection item is highlighted for audio and video, and VideoTSMI marks
            ' which of the two is open.
            With MainForm.MP3CollectionTSMI
                .BackColor = colDBBackColor
                .ForeColor = colDBForeColor
            End With
            With MainForm.VideoTSMI
                .BackColor = colDBBackColor
                .ForeColor = colDBForeColor
            End With

            'Gray out compressed video DB open items in MP3 Manager menu if open and visible
            If frmMP3Manager.Visible Then
                ' With video loaded, the manager's video open and switch items are disabled and
                ' the audio ones are enabled.
                With frmMP3Manager
                    .MP3AudioDBOpenTSMI.Enabled = True : .MP3VideoDBOpenTSMI.Enabled = False
                    .SwitchAudioToolStripMenuItem.Enabled = True : .SwitchVideoToolStripMenuItem.Enabled = False
                End With
            End If

        Catch exc As Exception
            MessageBox.Show("Error: " & exc.Message, _
                            "Compressed Video Load Error", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Error _
                            )
            Exit Sub
        End Try

        With MainForm
            ' The caption follows the first two displayed columns, VideoTitle and VideoArtist.
            .cmnuMainDGVCopyTitle.Text = "Copy title/artist"
            .cmnuMainDGVCopyTitle.Enabled = True
            ' Copy album is turned off because none of the fields shown for this catalogue is an
            ' album.
            .cmnuMainDGVCopyAlbum.Enabled = False
        End With

        Call EnableButtons()

        MainForm.dgvMain.Rows(0).Selected = False

    End Sub

#End Region

End Module
