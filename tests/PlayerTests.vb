''' <summary>
''' Tests of the media player as reached from the main window's menu items, each run inside
''' RunProgram after StartProgram. MakeMp3 writes small tagged MP3 files into the scratch folder.
''' OpenAudioIndex records their paths as rows of the MP3Col table and reloads the grid with
''' DB_MP3_Open, so the menu items act on those rows. The tests then click Play, Add to list or
''' Delete playlist and check the player window, its WMPlayer playlist, the messages collected in
''' Dialogs and the playlist files on disk.
''' </summary>
Public Class PlayerTests

    ''' <summary>A short MP3 in the scratch home with an ID3v2 artist and title.</summary>
    Private Shared Function MakeMp3(ByVal strName As String, ByVal strArtist As String, ByVal strTitle As String) As String
        ' Each file gets a single performer, so the tag's artist list has exactly one entry.
        Return MP3ManagerTests.MakeMp3(strAppData, strName, Sub(tag)
                                                                tag.Performers = {strArtist}
                                                                tag.Title = strTitle
                                                            End Sub)
    End Function

    ''' <summary>Puts the files into the compressed audio index and opens it in the main grid.</summary>
    Private Shared Sub OpenAudioIndex(ByVal ParamArray strFiles As String())
        ' The connection is closed at the end of this Using block, before DB_MP3_Open reads the
        ' table, so the grid loads every inserted row.
        Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & strApplicationPath & "/amm_main_db.mdb")
            cn.Open()
            For Each strFile As String In strFiles
                ' Every row gets the fixed title 't' and the bare file name as artist, for example
                ' 'a.mp3'. The values go in as parameters, so a path holding a quote cannot break
                ' the statement.
                Using cmd As New Mono.Data.Sqlite.SqliteCommand("INSERT INTO MP3Col (TrackTitle, TrackArtist, FilePath) VALUES ('t', @a, @p)", cn)
                    cmd.Parameters.AddWithValue("@a", Path.GetFileName(strFile))
                    cmd.Parameters.AddWithValue("@p", strFile)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
        DB_MP3_Open()
    End Sub

    <Fact>
    Public Sub PlayOpensThePlayerWithTheIndexFiles()
        RunProgram(Sub()
                       StartProgram()
                       OpenAudioIndex(MakeMp3("a.mp3", "Ann Artist", "First Song"), MakeMp3("b.mp3", "Bob Band", "Second Song"))

                       ' Play takes the rows of the loaded index, here the two files, into the
                       ' player's list and starts playback.
                       Forms.MainForm.PlayTSMI.PerformClick()

                       With Forms.frmPlayer
                           Assert.True(.Visible)
                           Assert.Equal(2, .listPlay.Items.Count)
                           Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, .WMPlayer.playState)
                           Assert.StartsWith("Now playing: ", .tsslStatusPlayer.Text)
                       End With
                   End Sub)
    End Sub

    <Fact>
    Public Sub AddToListAppendsToThePlayingList()
        RunProgram(Sub()
                       StartProgram()
                       OpenAudioIndex(MakeMp3("a.mp3", "Ann Artist", "First Song"), MakeMp3("b.mp3", "Bob Band", "Second Song"), MakeMp3("c.mp3", "Cat", "Third"))
                       Forms.MainForm.PlayTSMI.PerformClick()
                       ' Row 1 is a file that is already in the playlist, so adding it again shows
                       ' that duplicates are appended: 3 + 1 = 4, both in the visible list and in
                       ' WMPlayer's current playlist.
                       Forms.MainForm.dgvMain.Rows(1).Selected = True

                       Forms.MainForm.AddToListTSMI.PerformClick()

                       Assert.Equal(4, Forms.frmPlayer.listPlay.Items.Count)
                       Assert.Equal(4, Forms.frmPlayer.WMPlayer.currentPlaylist.count)

                       ' Row 2's file is removed from disk. ClearSelection drops row 1, so only
                       ' the missing file is offered, and the count staying at 4 shows that it is
                       ' skipped rather than appended.
                       File.Delete(CStr(Forms.MainForm.dgvMain.Rows(2).Cells("FilePath").Value))
                       Forms.MainForm.dgvMain.ClearSelection()
                       Forms.MainForm.dgvMain.Rows(2).Selected = True
                       Forms.MainForm.AddToListTSMI.PerformClick()

                       Assert.Equal(4, Forms.frmPlayer.WMPlayer.currentPlaylist.count)
                   End Sub)
    End Sub

    <Fact>
    Public Sub PlayWithAMissingFileSaysSo()
        RunProgram(Sub()
                       StartProgram()
                       ' The indexed path is never created, so Play finds no file: the player
                       ' stays hidden and a message is shown instead.
                       OpenAudioIndex(Path.Combine(strAppData, "gone.mp3"))

                       Forms.MainForm.PlayTSMI.PerformClick()

                       Assert.False(Forms.frmPlayer.Visible)
                       Assert.Contains(Dialogs, Function(d) d.Contains("The media file(s) could not be found."))
                   End Sub)
    End Sub

    <Fact>
    Public Sub PlayAFileWithoutAnExtensionListsItsName()
        RunProgram(Sub()
                       StartProgram()
                       Dim strFile As String = Path.Combine(strAppData, "song")
                       ' The rename leaves a valid MP3 that has no extension; the second column of
                       ' its list entry must still show the name 'song'.
                       File.Move(MakeMp3("song.mp3", "Ann Artist", "First Song"), strFile)
                       OpenAudioIndex(strFile)

                       Forms.MainForm.PlayTSMI.PerformClick()

                       Assert.True(Forms.frmPlayer.Visible)
                       Assert.Equal("song", Forms.frmPlayer.listPlay.Items(0).SubItems(1).Text)
                   End Sub)
    End Sub

    <Fact>
    Public Sub AddToListWithNoRowSelectedAddsNothing()
        RunProgram(Sub()
                       StartProgram()
                       ' The test neither clicks Play nor selects a row before Add to list, so the
                       ' player stays closed and a playlist error message is recorded.
                       OpenAudioIndex(MakeMp3("a.mp3", "Ann Artist", "First Song"))

                       Forms.MainForm.AddToListTSMI.PerformClick()

                       Assert.False(Forms.frmPlayer.Visible)
                       Assert.Empty(Forms.frmPlayer.listPlay.Items)
                       Assert.Contains(Dialogs, Function(d) d.StartsWith("Media Player Playlist Error"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub DeletePlaylistFilesRemovesTheTemporaryPlaylists()
        RunProgram(Sub()
                       StartProgram()
                       OpenAudioIndex(MakeMp3("a.mp3", "Ann Artist", "First Song"), MakeMp3("b.mp3", "Bob Band", "Second Song"))
                       Forms.MainForm.PlayTSMI.PerformClick()
                       ' Play has by now written its temporary .wpl playlists into the Playlists
                       ' folder under My Music. The Desktop folder is made to exist before the
                       ' delete runs.
                       Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory))
                       Dim strPlaylists As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyMusic), "Playlists")
                       Assert.NotEmpty(Directory.GetFiles(strPlaylists, "*tempListAMM*.wpl"))

                       Forms.MainForm.DeletePlaylistTSMI.PerformClick()

                       Assert.Empty(Directory.GetFiles(strPlaylists, "*tempListAMM*.wpl"))

                       ' A Desktop subfolder that may not be read does not keep My Music's playlists.
                       Dim strTree As String = TreeWithALockedFolder("Music", Path.Combine("Desktop", "locked"))
                       ' The leftover playlist sits directly in the Music folder, not in a
                       ' Playlists subfolder, and the check below expects the top of Music to end
                       ' up empty.
                       File.WriteAllText(Path.Combine(strTree, "Music", "tempListAMM.wpl"), "")
                       ' The XDG variables point the Desktop and My Music lookups into the tree,
                       ' while the deletion runs as another user who cannot read Desktop/locked.
                       Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", Path.Combine(strTree, "Desktop"))
                       Environment.SetEnvironmentVariable("XDG_MUSIC_DIR", Path.Combine(strTree, "Music"))
                       Try
                           AsAnotherUser(AddressOf Forms.MainForm.DeletePlaylistTSMI.PerformClick)
                           Assert.Empty(Directory.GetFiles(Path.Combine(strTree, "Music")))
                       Finally
                           ' The variables and the tree are removed even if the assertion fails,
                           ' so later tests see the usual Desktop and My Music.
                           Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", Nothing)
                           Environment.SetEnvironmentVariable("XDG_MUSIC_DIR", Nothing)
                           Directory.Delete(strTree, True)
                       End Try
                   End Sub)
    End Sub

End Class
