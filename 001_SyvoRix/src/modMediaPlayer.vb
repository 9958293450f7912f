''' <summary>
''' Plays media files named in grid rows through the Windows Media Player control on frmPlayer.
''' Play_File, Add_Files_To_Playlist and MP3Man_Load_Single_Mediafile read each file path from the
''' visible MP3 manager grid (column 0) or from the main grid ("FilePath" column). They put each
''' existing file into the listPlay ListView as a path plus a name without extension. A single file
''' is played by URL; several are turned by Create_Playlist into a player playlist named
''' tempListAMM, and Play_All starts it. Playlist state lives in the shared sPlaylist and
''' blnPlaylistActive, which Create_Playlist must fill before Play_All, Play_All_Select or
''' Show_NowPlaying can use them. Remove_Playlists later deletes saved .wpl files whose names
''' contain tempListAMM.
''' </summary>
Module modMediaPlayer
    ''' <summary>
    ''' Number of selected grid rows that the loading routines walk through; Add_Files_To_Playlist
    ''' forces it to 1 for the main grid.
    ''' </summary>
    Dim intSelectedRowCount As Integer
    ''' <summary>
    ''' Read only by MP3Man_Load_Single_Mediafile. Play_File and Add_Files_To_Playlist declare
    ''' locals of the same name that hide this field, and the same holds for strMediaPath.
    ''' </summary>
    Dim intRowIndex As Integer
    Dim strMediaPath As String
    ''' <summary>
    ''' Grid chosen by whether frmMP3Manager is visible. Its FindForm result becomes the owner
    ''' whenever frmPlayer is shown.
    ''' </summary>
    Dim dgvDataGrid As DataGridView
    ''' <summary>
    ''' Play all of the files in the playlist
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Play_All()

        Try
            If Not IsNothing(sPlaylist) Then
                With frmPlayer
                    Dim intCounter As Integer = 0
                    Dim media(0) As WMPLib.IWMPMedia
                    ' Always starts at index 0 of sPlaylist. playItem is given an item taken from
                    ' sPlaylist, which Create_Playlist has made the current playlist.
                    media(0) = sPlaylist(intCounter)
                    .WMPlayer.Ctlcontrols.playItem(media(0))
                End With
            End If
        Catch ex As Exception
            frmPlayer.tsslStatusPlayer.Text = ""
            MessageBox.Show("Error: " & ex.Message, "Media Player Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Play a selected file in the playlist
    ''' </summary>
    ''' <param name="intCurrIndex"></param>
    ''' <remarks></remarks>
    Public Sub Play_All_Select(intCurrIndex As Integer)

        Try
            If Not IsNothing(sPlaylist) Then
                With frmPlayer
                    Dim intCounter As Integer = intCurrIndex
                    Dim media(0) As WMPLib.IWMPMedia
                    ' intCurrIndex is a zero-based position in sPlaylist, the same numbering that
                    ' Show_NowPlaying returns.
                    media(0) = sPlaylist(intCounter)
                    .WMPlayer.Ctlcontrols.playItem(media(0))
                End With
            End If
        Catch ex As Exception
            frmPlayer.tsslStatusPlayer.Text = ""
            MessageBox.Show("Error: " & ex.Message, "Media Player Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Create the playlist from the media files added to the player's playlist
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Create_Playlist()

        Try
            ' Builds a fresh playlist on every call under the fixed name that Remove_Playlists
            ' later matches in .wpl file names.
            sPlaylist = frmPlayer.WMPlayer.playlistCollection.newPlaylist("tempListAMM")
            frmPlayer.WMPlayer.currentPlaylist = sPlaylist
            ' Files that no longer exist are skipped, so the playlist can end up shorter than
            ' listPlay, and positions in the two lists then differ.
            For i As Integer = 0 To frmPlayer.listPlay.Items.Count - 1
                If My.Computer.FileSystem.FileExists(frmPlayer.listPlay.Items(i).Text) Then
                    sMedia = frmPlayer.WMPlayer.mediaCollection.add(frmPlayer.listPlay.Items(i).Text)
                    ' Inserting at the current count appends, keeping listPlay order.
                    frmPlayer.WMPlayer.currentPlaylist.insertItem(frmPlayer.WMPlayer.currentPlaylist.count, sMedia)
                    ' Becomes True only if at least one file was added, which makes
                    ' Add_Files_To_Playlist append to this playlist later instead of rebuilding
                    ' it.
                    blnPlaylistActive = True
                End If
            Next
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Media Player Playlist Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Show what's playing during playlist playback
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Show_NowPlaying()

        ' Declared as Object, so the result is 0 when there is no playlist, the matching index
        ' when one is found, and stays unassigned if the current media matches no item.
        Dim lngCurrentIndex As Object

        Try
            With frmPlayer
                Dim sTempList As WMPLib.IWMPPlaylist = sPlaylist
                If Not IsNothing(sTempList) Then
                    For i As Integer = 0 To sTempList.count - 1
                        ' Finds the playing item by comparing it with each playlist entry. With
                        ' three entries and the second one playing, the loop stops at i = 1 and
                        ' returns 1.
                        If .WMPlayer.currentMedia.isIdentical(sTempList.Item(i)) Then
                            lngCurrentIndex = i
                            Exit For
                        End If
                    Next
                Else
                    lngCurrentIndex = 0
                End If
            End With
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Media Player Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Return lngCurrentIndex

    End Function
    ''' <summary>
    ''' Play a single media file
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Play_File()

        'Single Selection Load / Play
        Try
            ' The MP3 manager grid takes priority whenever that form is visible, and its own
            ' selection is used unchanged.
            If frmMP3Manager.Visible = True Then
                dgvDataGrid = frmMP3Manager.dgvMP3
            Else
                dgvDataGrid = MainForm.dgvMain
                With MainForm
                    ' MultiSelect is switched on only for this selection and turned off again on
                    ' every exit below, both at the not-found exit and after playback starts.
                    .dgvMain.MultiSelect = True
                    'The following three lines select the entire DataGridview
                    .dgvMain.CurrentCell = .dgvMain.Item(1, 0)
                    .dgvMain.SelectAll()
                    'The following line deselects the last row in the DataGridView
                    .dgvMain.Rows(.dgvMain.RowCount - 1).Selected = False
                End With
            End If
            intSelectedRowCount = dgvDataGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)
            If intSelectedRowCount > 0 Then
                Dim intRowIndex As Integer
                Dim strMediaPath As String
                Dim intSlashLoc As Integer
                Dim strMediaName_Temp As String
                Dim arrLVItem(1) As String
                Dim lvItemPlay As ListViewItem
                Dim intListPlayItemCount As Integer

                ' Discards any earlier playlist so the new selection replaces it rather than
                ' extending it.
                sPlaylist = Nothing
                blnPlaylistActive = False

                With frmPlayer
                    ' Stops playback only when the player window is open and actually playing.
                    If .Visible = True And .WMPlayer.playState = WMPLib.WMPPlayState.wmppsPlaying Then
                        .WMPlayer.Ctlcontrols.stop()
                    End If

                    If .listPlay.Items.Count > 0 Then
                        .listPlay.Items.Clear()
                    End If

                    'Somehow we have to find the media file
                    For intRowLoop As Integer = 0 To intSelectedRowCount - 1
                        intRowIndex = dgvDataGrid.SelectedRows.Item(intRowLoop).Index
                        If frmMP3Manager.Visible = True Then
                            ' The MP3 manager grid keeps the path in its first column, while the
                            ' main grid uses the "FilePath" column by name.
                            strMediaPath = dgvDataGrid.Rows(intRowIndex).Cells(0).Value
                        Else
                            strMediaPath = dgvDataGrid.Rows(intRowIndex).Cells("FilePath").Value
                        End If
                        If My.Computer.FileSystem.FileExists(strMediaPath) Then
                            'This adds the file to the listPlay ListView on frmPlayer
                            intSlashLoc = strMediaPath.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1
                            strMediaName_Temp = strMediaPath.Substring(intSlashLoc)
                            intSlashLoc = strMediaName_Temp.LastIndexOf(".")
                            If intSlashLoc > -1 Then strMediaName_Temp = strMediaName_Temp.Substring(0, intSlashLoc)
                            arrLVItem(0) = strMediaPath
                            arrLVItem(1) = strMediaName_Temp
                            lvItemPlay = New ListViewItem(arrLVItem)
                            .listPlay.Items.Add(lvItemPlay)
                        End If
                    Next

                    ' No selected row pointed to an existing file. The error goes to the player's
                    ' status bar when the player is open, otherwise to a message box.
                    If frmPlayer.listPlay.Items.Count = 0 Then
                        If frmPlayer.Visible = True Then
                            frmPlayer.tsslStatusPlayerError.Text = "The media file(s) could not be found."
                        Else
                            MessageBox.Show("The media file(s) could not be found.", "File Not Found", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End If
                        ' The Exit Sub skips the MultiSelect reset further down, so it is done
                        ' here first.
                        If MainForm.Visible = True And MainForm.dgvMain.MultiSelect = True Then MainForm.dgvMain.MultiSelect = False
                        Exit Sub
                    Else
                        frmPlayer.tsslStatusPlayerError.Text = ""
                    End If

                    If .Visible = False Then
                        ' A hidden player is only shown here, with the grid's form as owner; this
                        ' routine does not start playback in that case.
                        .Show(dgvDataGrid.FindForm())
                    Else
                        intListPlayItemCount = .listPlay.Items.Count()

                        ' One file is played directly by URL without a playlist. Two or more are
                        ' loaded into a new playlist, which starts from its first item.
                        If intListPlayItemCount = 1 Then
                            'Load the media file
                            sMediaURL = .listPlay.Items(0).Text
                            If Not String.IsNullOrEmpty(sMediaURL) Then
                                .tsslStatusPlayerError.Text = ""
                                .WMPlayer.URL = sMediaURL
                                .WMPlayer.Ctlcontrols.play()
                            Else
                                .tsslStatusPlayerError.Text = "The media file was not found."
                            End If
                        ElseIf intListPlayItemCount > 1 Then
                            Call Create_Playlist()
                            Call Play_All()
                        End If
                    End If
                End With
            End If

            If MainForm.Visible = True And MainForm.dgvMain.MultiSelect = True Then
                MainForm.dgvMain.MultiSelect = False
            End If

        Catch ex As Exception
            frmPlayer.tsslStatusPlayer.Text = ""
            MessageBox.Show("Error: " & ex.Message, "Media Player Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Add files to playlist
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Add_Files_To_Playlist()

        Try
            If frmMP3Manager.Visible = True Then
                dgvDataGrid = frmMP3Manager.dgvMP3
                intSelectedRowCount = dgvDataGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)
            Else
                dgvDataGrid = MainForm.dgvMain
                ' For the main grid only one row is taken, so the loop reads just the first entry
                ' of SelectedRows.
                intSelectedRowCount = 1
            End If

            ' The count before adding marks where the new items start in listPlay; the append loop
            ' below and the not-found check both use it.
            Dim intCurrentListPlayCount As Integer = frmPlayer.listPlay.Items.Count
            Dim intRowIndex As Integer
            Dim strMediaPath As String
            Dim intSlashLoc As Integer
            Dim strMediaName_Temp As String
            Dim arrLVItem(1) As String
            Dim lvItemPlay As ListViewItem

            'Somehow we have to find the media file
            For intRowLoop As Integer = 0 To intSelectedRowCount - 1
                intRowIndex = dgvDataGrid.SelectedRows.Item(intRowLoop).Index
                If frmMP3Manager.Visible = True Then
                    strMediaPath = dgvDataGrid.Rows(intRowIndex).Cells(0).Value
                Else
                    strMediaPath = dgvDataGrid.Rows(intRowIndex).Cells("FilePath").Value
                End If
                If My.Computer.FileSystem.FileExists(strMediaPath) Then
                    'This adds the file to the listPlay ListView on frmPlayer
                    intSlashLoc = strMediaPath.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1
                    strMediaName_Temp = strMediaPath.Substring(intSlashLoc)
                    intSlashLoc = strMediaName_Temp.LastIndexOf(".")
                    If intSlashLoc > -1 Then strMediaName_Temp = strMediaName_Temp.Substring(0, intSlashLoc)
                    arrLVItem(0) = strMediaPath
                    arrLVItem(1) = strMediaName_Temp
                    lvItemPlay = New ListViewItem(arrLVItem)
                    frmPlayer.listPlay.Items.Add(lvItemPlay)
                End If
            Next
            If frmPlayer.listPlay.Items.Count = 0 Then
                If frmPlayer.Visible = True Then
                    frmPlayer.tsslStatusPlayerError.Text = "The media file(s) could not be found."
                Else
                    MessageBox.Show("The media file(s) could not be found.", "File Not Found", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
                Exit Sub
            ElseIf frmPlayer.listPlay.Items.Count = intCurrentListPlayCount And intSelectedRowCount > 0 Then
                MessageBox.Show("Some or all of the selected media file(s) could not be found.", "File Not Found", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

            If frmPlayer.Visible = True Then
                With frmPlayer
                    .Refresh()
                    If blnPlaylistActive = True Then
                        ' Starts after the items present before adding. With 5 items after adding 2, items
                        ' 3 and 4 are appended to the playing list.
                        Dim intLastTrack As Integer = intCurrentListPlayCount
                        For intLoopCount As Integer = intLastTrack To .listPlay.Items.Count - 1
                            ' Only the new tail of listPlay is added to the playlist that is
                            ' already playing, so playback is not interrupted.
                            sMedia = .WMPlayer.mediaCollection.add(.listPlay.Items(intLoopCount).Text)
                            .WMPlayer.currentPlaylist.insertItem(.WMPlayer.currentPlaylist.count, sMedia)
                            blnPlaylistActive = True
                        Next
                    Else
                        ' With no active playlist the whole of listPlay is rebuilt into a new
                        ' playlist and started from its first item.
                        Call Create_Playlist()
                        Call Play_All()
                    End If
                End With
            Else
                ' The player is only shown here, and this routine does not start playback.
                frmPlayer.Show(dgvDataGrid.FindForm())
            End If

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Media Player Playlist Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' On MP3Manager Load
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub MP3Man_Load_Single_Mediafile()

        Try
            If frmMP3Manager.Visible = True Then
                dgvDataGrid = frmMP3Manager.dgvMP3
            Else
                dgvDataGrid = MainForm.dgvMain
            End If
            ' Uses only the current row, not the selection.
            intRowIndex = dgvDataGrid.CurrentRow.Index
            blnPlaylistActive = False

            'Single Selection Load / Play
            If intRowIndex > -1 Then
                With frmPlayer
                    ' Unlike Play_File, this stops playback even when the player window is hidden.
                    If .WMPlayer.playState = WMPLib.WMPPlayState.wmppsPlaying Then
                        .WMPlayer.Ctlcontrols.stop()
                    End If

                    If .listPlay.Items.Count > 0 Then
                        .listPlay.Items.Clear()
                    End If

                    ' Clears the playlist state so a later Add_Files_To_Playlist builds a new
                    ' playlist instead of appending to the old one.
                    sPlaylist = Nothing
                    blnPlaylistActive = False

                    'Somehow we have to find the media file
                    If frmMP3Manager.Visible = True Then
                        strMediaPath = dgvDataGrid.Rows(intRowIndex).Cells(0).Value
                    Else
                        strMediaPath = dgvDataGrid.Rows(intRowIndex).Cells("FilePath").Value
                    End If
                    ' By this point the list has already been cleared, so a missing file leaves
                    ' the player with an empty list.
                    If Not My.Computer.FileSystem.FileExists(strMediaPath) Then
                        If frmPlayer.Visible = True Then
                            frmPlayer.tsslStatusPlayerError.Text = "The media file(s) could not be found."
                        Else
                            MessageBox.Show("The media file(s) could not be found.", "File Not Found", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End If
                        Exit Sub
                    End If

                    ' Same name derivation as in Play_File: the last path separator, then the last
                    ' dot.
                    Dim intSlashLoc As Integer = strMediaPath.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1
                    Dim strMediaName As String = strMediaPath.Substring(intSlashLoc)
                    intSlashLoc = strMediaName.LastIndexOf(".")
                    If intSlashLoc > -1 Then strMediaName = strMediaName.Substring(0, intSlashLoc)
                    Dim arrLVItem(1) As String
                    arrLVItem(0) = strMediaPath
                    arrLVItem(1) = strMediaName
                    Dim lvItemTest As ListViewItem = New ListViewItem(arrLVItem)
                    .listPlay.Items.Add(lvItemTest)

                    If .Visible = False Then
                        .Show(dgvDataGrid.FindForm())
                    Else
                        'Load the media file
                        sMediaURL = .listPlay.Items(0).Text
                        If Not String.IsNullOrEmpty(sMediaURL) Then
                            .tsslStatusPlayerError.Text = ""
                            .WMPlayer.URL = sMediaURL
                            .WMPlayer.Ctlcontrols.play()
                        Else
                            .tsslStatusPlayerError.Text = "The media file was not found."
                        End If
                    End If
                End With
            End If

        Catch ex As Exception
            frmPlayer.tsslStatusPlayer.Text = ""
            MessageBox.Show("Error: " & ex.Message, "Media Player Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Remove any playlists created by SyvoRix
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Remove_Playlists()

        Dim sDir As String
        ' Searches the Desktop first and then the My Music folder, each with all its subfolders.
        Dim sWalkDir As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
        Dim sMyMusPath As String = Environment.GetFolderPath(Environment.SpecialFolder.MyMusic)
        Dim arrPLDirs(1) As String
        arrPLDirs(0) = sWalkDir
        arrPLDirs(1) = sMyMusPath

        ' An unreadable subfolder is skipped; any other exception, such as one from an unreadable
        ' Desktop folder itself, ends the search for all remaining folders without a message.
        Try
            For i As Integer = 0 To 1
                sDir = arrPLDirs(i)
                If Not IsNothing(sDir) Then
                    Call Get_PlaylistFiles(sDir)
                End If
            Next

        Catch ex As Exception
        End Try

    End Sub

    Private Sub Get_PlaylistFiles(ByVal sDir As String)

        Dim di As New IO.DirectoryInfo(sDir)
        ' Shows the top folder being searched on the wait splash screen. Refresh repaints it at
        ' once, since the walk that follows holds the thread until it finishes.
        SplashScreenWait.lblSplashWaitProgress.Text = "Folder: " & sDir
        SplashScreenWait.Refresh()
        'Call the recursive function
        WorkWithDirectory(di)

    End Sub

    Private Sub WorkWithDirectory(ByVal aDir As IO.DirectoryInfo)

        'Work with the files in this directory, then
        'recursively call ourselves for each sub directory we find.
        WorkWithFilesInDir(aDir)

        ' GetDirectories on the folder itself is outside the Try. Only an access failure inside a
        ' subfolder's own walk is caught, and that subfolder is skipped.
        For Each d As IO.DirectoryInfo In aDir.GetDirectories()
            Try
                WorkWithDirectory(d)
            Catch ex As UnauthorizedAccessException
            End Try
        Next

    End Sub

    Private Sub WorkWithFilesInDir(ByVal aDir As IO.DirectoryInfo)

        ' A file is deleted only if its name also contains tempListAMM, the name Create_Playlist
        ' gives its playlists. The Contains test is case-sensitive.
        For Each f As IO.FileInfo In aDir.GetFiles("*.wpl")
            If f.Name.Contains("tempListAMM") Then
                f.Delete()
            End If
        Next

    End Sub

End Module
