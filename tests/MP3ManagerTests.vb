Imports System.Threading
Imports Microsoft.Win32

''' <summary>
''' Each test drives the media manager inside RunManager or RunProgram. Tests build small MP3 files
''' in a scratch folder, press the same buttons a user would, and then check the grid, the dialogs,
''' the registry or rows read back from the main SQLite database.
''' </summary>
Public Class MP3ManagerTests

    ''' <summary>A folder of the scratch home for the media files of a test, made empty.</summary>
    Private Shared Function MediaFolder() As String
        ' The folder is deleted with its contents and created again, so a second call within one
        ' test would wipe the files made after the first call.
        Dim strFolder As String = Path.Combine(strAppData, "media")
        If Directory.Exists(strFolder) Then Directory.Delete(strFolder, True)
        Directory.CreateDirectory(strFolder)
        Return strFolder
    End Function

    ''' <summary>
    ''' A short MP3 (100 silent MPEG-1 Layer III frames, 128 Kbps, 44.1 KHz, joint stereo) with the
    ''' ID3v2.3 tag the caller fills in, or with no tag at all.
    ''' </summary>
    Friend Shared Function MakeMp3(ByVal strFolder As String, ByVal strName As String, Optional ByVal tagging As Action(Of TagLib.Id3v2.Tag) = Nothing) As String
        Dim strPath As String = Path.Combine(strFolder, strName)
        ' The array holds 417 bytes, one frame. For MPEG-1 Layer III without padding the frame
        ' length is floor(144 × 128000 / 44100) = 417 bytes.
        Dim frame(416) As Byte
        ' Only the four header bytes are set; the remaining 413 bytes stay zero. 100 frames × 1152
        ' samples / 44100 Hz is about 2.6 s, which the tag import, tag reader and player show as
        ' 00:03.
        frame(0) = &HFF : frame(1) = &HFB : frame(2) = &H90 : frame(3) = &H64
        Using fs As New FileStream(strPath, FileMode.Create)
            For i As Integer = 1 To 100
                fs.Write(frame, 0, frame.Length)
            Next
        End Using
        ' With no tagging action the file has no tag at all.
        ' TagReadersOnAFileWithoutTagANumberedGenreAndAMissingFile uses that for its "No ID3 tag
        ' found." case.
        If tagging IsNot Nothing Then
            Using f As TagLib.File = TagLib.File.Create(strPath)
                ' GetTag with True creates the ID3v2 tag when the file has none. The version is
                ' set before the caller fills the tag so that Save writes ID3v2.3.
                Dim tag As TagLib.Id3v2.Tag = CType(f.GetTag(TagLib.TagTypes.Id3v2, True), TagLib.Id3v2.Tag)
                tag.Version = 3
                tagging(tag)
                f.Save()
            End Using
        End If
        Return strPath
    End Function

    ''' <summary>Title, artist, album, year and the numbered genre "(17)" as ID3v2.3 writes them.</summary>
    Private Shared Sub HighwaySong(ByVal tag As TagLib.Id3v2.Tag)
        tag.Title = "Highway Song"
        tag.Performers = {"The Testers"}
        tag.Album = "Road Album"
        tag.Year = 1999
        ' The genre is written as the raw TCON text rather than through tag.Genres, so the file
        ' keeps the numbered form. The tag reader shows "(17)", while the tag import stores the
        ' name Rock.
        TagLib.Id3v2.TextInformationFrame.Get(tag, "TCON", True).Text = {"(17)"}
    End Sub

    ''' <summary>
    ''' Keeps what the manager's background workers post back (progress, completion) for this test
    ''' thread: Mono's WinForms context (which every new control installs) posts to the thread of
    ''' the first test that made one.
    ''' </summary>
    Private Class PostedWork
        Inherits SynchronizationContext
        ''' <summary>
        ''' A ConcurrentQueue is used because Post may be called from the workers' threads while the
        ''' test thread dequeues.
        ''' </summary>
        Public ReadOnly Posted As New Concurrent.ConcurrentQueue(Of Action)
        ''' <summary>
        ''' Post only queues the callback, so progress and completion handlers run on the test
        ''' thread when WaitFor dequeues them. Send is not overridden and keeps the base behaviour
        ''' of running at once on the caller's thread.
        ''' </summary>
        Public Overrides Sub Post(ByVal d As SendOrPostCallback, ByVal state As Object)
            Posted.Enqueue(Sub() d(state))
        End Sub
    End Class

    ''' <summary>
    ''' Set by SearchAndSelect and read by WaitFor, so a test calls WaitFor only after
    ''' SearchAndSelect has set it in that same test.
    ''' </summary>
    Private Shared posted As PostedWork

    ''' <summary>Runs what the worker posts back until it has finished, as the program's message loop does.</summary>
    Private Shared Sub WaitFor(ByVal worker As System.ComponentModel.BackgroundWorker)
        Dim work As Action = Nothing
        ' The loop keeps going while the queue is non-empty even after IsBusy turns False. This is
        ' because the completion handler is posted as the worker finishes and would otherwise
        ' never run.
        Do While worker.IsBusy OrElse Not posted.Posted.IsEmpty
            ' Each round runs at most one posted callback; when none is waiting it sleeps 10 ms
            ' rather than spinning.
            If posted.Posted.TryDequeue(work) Then work() Else Thread.Sleep(10)
            Application.DoEvents()
        Loop
    End Sub

    ''' <summary>Opens the manager on the audio index, lists the folder's media files and selects them all.</summary>
    Private Shared Sub SearchAndSelect(ByVal strFolder As String)
        ' A new queue for each search keeps callbacks left from an earlier test out of this one.
        posted = New PostedWork()
        ' AutoInstall is turned off before any control is created here, so neither the menu click
        ' nor the manager's controls replace the queue with a WinForms context. The
        ' BackgroundWorker picks up the current context when it starts, so that context must
        ' already be the queue by then.
        WindowsFormsSynchronizationContext.AutoInstall = False
        SynchronizationContext.SetSynchronizationContext(posted)
        Forms.MainForm.AudioTSMI.PerformClick()
        With Forms.frmMP3Manager
            .Show()
            .cbMP3Path.Text = strFolder
            .tsbDMSearch.PerformClick()
            ' Rows exist only after the find-files worker has finished and its posted results have
            ' run, so Select All has to wait for that.
            WaitFor(.BackgroundWorkerFindFiles)
            .tsbDMSelectAll.PerformClick()
        End With
    End Sub

    ''' <summary>
    ''' A started program for a test of the manager, with the lists and rejects unloaded as in a
    ''' fresh program (the globals outlive a test whose forms were only disposed); the manager is
    ''' closed at the end as a user closes it, which unloads them again.
    ''' </summary>
    Private Shared Sub RunManager(ByVal body As Action)
        RunProgram(Sub()
                       Try
                           StartProgram()
                           ' The list editor and rejects connections are cleared after start-up
                           ' because these globals outlive a test whose forms were only disposed.
                           ClearListEditorConnections()
                           ClearRejectsDBConnections()
                           body()
                       Finally
                           ' AutoInstall is restored so that later tests, which may not call
                           ' SearchAndSelect, get the default WinForms context again.
                           WindowsFormsSynchronizationContext.AutoInstall = True
                           If Forms.frmMP3Manager.Visible Then Forms.frmMP3Manager.Close()
                       End Try
                   End Sub)
    End Sub

    ''' <summary>Clicks OK on the import notices (frmCustomDialog), as a user does.</summary>
    Private Shared Sub ConfirmNotices(ByVal f As Form)
        ' Used as OnDialog, so every import notice is confirmed with OK and every other form is
        ' left alone.
        If TypeOf f Is frmCustomDialog Then CType(f, frmCustomDialog).btnCustomDialogOK.PerformClick()
    End Sub

    ''' <summary>
    ''' Opens the program's main database file with SQLite and returns each row as its values joined
    ''' by "|". A DBNull value turns into an empty text.
    ''' </summary>
    Private Shared Function MainRows(ByVal strSql As String) As List(Of String)
        Dim rows As New List(Of String)
        Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & strApplicationPath & "/amm_main_db.mdb")
            cn.Open()
            ' ExecuteReader also runs statements that return no rows, which is why AddRejects can
            ' insert through this function.
            Using cmd As New Mono.Data.Sqlite.SqliteCommand(strSql, cn), reader As Mono.Data.Sqlite.SqliteDataReader = cmd.ExecuteReader()
                Do While reader.Read()
                    Dim values(reader.FieldCount - 1) As Object
                    reader.GetValues(values)
                    rows.Add(String.Join("|", values))
                Loop
            End Using
        End Using
        Return rows
    End Function

    ''' <summary>A user's click on a cell of the manager's grid (which enables Play, Add to list and Tags).</summary>
    Private Shared Sub ClickCell(ByVal strEvent As String, ByVal intRow As Integer)
        Dim dgv As DataGridView = Forms.frmMP3Manager.dgvMP3
        ' The current cell is set first, as a real click would set it, before the protected
        ' handler is invoked.
        dgv.CurrentCell = dgv.Item(0, intRow)
        ' strEvent names a protected DataGridView method, such as OnCellClick or
        ' OnCellDoubleClick. It is found by reflection and invoked with event args for column 0 of
        ' the given row, which raises the grid's event as a user click would.
        GetType(DataGridView).GetMethod(strEvent, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(dgv, {New DataGridViewCellEventArgs(0, intRow)})
    End Sub

    <Fact>
    Public Sub AudioMenuOpensTheCompressedAudioIndex()
        RunProgram(Sub()
                       StartProgram()

                       Forms.MainForm.AudioTSMI.PerformClick()

                       Assert.Equal("Compressed Format Audio Index", Forms.MainForm.lblLoadedDB.Text)
                       Assert.True(Forms.MainForm.dgvMain.Columns.Contains("TrackTitle"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub VideoMenuOpensTheCompressedVideoIndex()
        RunProgram(Sub()
                       StartProgram()

                       Forms.MainForm.VideoTSMI.PerformClick()

                       Assert.Equal("Compressed Format Video Index", Forms.MainForm.lblLoadedDB.Text)
                       Assert.True(Forms.MainForm.dgvMain.Columns.Contains("VideoTitle"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub ToolbarCompressedItemOffersTheIndexes()
        RunProgram(Sub()
                       StartProgram()
                       ' Answers the compress-option window with its audio button. The test then
                       ' checks that the selector dialog appeared and that the audio index was
                       ' loaded.
                       OnDialog = Sub(f)
                                      If TypeOf f Is frmCompressOption Then CType(f, frmCompressOption).btnConvertAudio.PerformClick()
                                  End Sub

                       Forms.MainForm.tsmiCompressed.PerformClick()

                       Assert.Contains(Dialogs, Function(d) d.StartsWith("Compressed Media Database Selector: "))
                       Assert.Equal("Compressed Format Audio Index", Forms.MainForm.lblLoadedDB.Text)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ToolbarButtonOpensTheManagerOnTheLoadedIndex()
        RunManager(Sub()
                       Forms.MainForm.VideoTSMI.PerformClick()
                       Dim strMedium As String = ""
                       Dim intEras As Integer
                       ' The medium label and the era count are read inside OnDialog when the
                       ' manager is the reported form, before the toolbar click returns.
                       OnDialog = Sub(f)
                                      If f Is Forms.frmMP3Manager Then
                                          strMedium = Forms.frmMP3Manager.tslDLMedium.Text
                                          intEras = Forms.frmMP3Manager.cbMP3Era.Items.Count
                                      End If
                                  End Sub

                       Forms.MainForm.tsbDownloadMan.PerformClick()

                       Assert.Contains(Dialogs, Function(d) d.StartsWith("Compressed Media Manager: "))
                       Assert.Equal("Video", strMedium)
                       ' At least one era must be loaded for the video index.
                       Assert.True(intEras > 0)
                   End Sub)
    End Sub

    <Fact>
    Public Sub MusicFolderButtonRootsTheTreeAndItsFoldersSetTheSearchPath()
        RunManager(Sub()
                       Dim strMusic As String = Environment.GetFolderPath(Environment.SpecialFolder.MyMusic)
                       ' An Album sub-folder is created so the tree's root has at least one child
                       ' to select.
                       Directory.CreateDirectory(Path.Combine(strMusic, "Album"))
                       Forms.MainForm.AudioTSMI.PerformClick()
                       Forms.frmMP3Manager.Show()

                       Forms.frmMP3Manager.btnMP3MyMusic.PerformClick()
                       Dim root As TreeNode = Forms.frmMP3Manager.treeviewMP3Manager.Nodes(0)
                       ' The root node's text is the whole music path, so the child's FullPath
                       ' reads as the Album folder's path. Selecting it puts that path into
                       ' cbMP3Path, which the last assertion confirms is an existing directory.
                       Forms.frmMP3Manager.treeviewMP3Manager.SelectedNode = root.Nodes(0)

                       Assert.Equal(strMusic, root.Text)
                       Assert.Equal("Album", root.Nodes(0).Text)
                       Assert.Equal(root.Nodes(0).FullPath, Forms.frmMP3Manager.cbMP3Path.Text)
                       Assert.True(Directory.Exists(Forms.frmMP3Manager.cbMP3Path.Text))
                   End Sub)
    End Sub

    <Fact>
    Public Sub SearchListsTheMediaFilesOfTheFolderWhateverTheirCase()
        RunManager(Sub()
                       Dim strFolder As String = MediaFolder()
                       MakeMp3(strFolder, "a.mp3")
                       ' The upper-case name and extension must still be found, while notes.txt
                       ' must not be: two rows, not three.
                       MakeMp3(strFolder, "B.MP3")
                       File.WriteAllText(Path.Combine(strFolder, "notes.txt"), "not media")

                       SearchAndSelect(strFolder)

                       With Forms.frmMP3Manager
                           Assert.Equal(2, .dgvMP3.Rows.Count)
                           Assert.Equal("2 file(s) found.", .lblStatusMP3BarFileCount.Text)
                           Assert.Equal(2, .dgvMP3.SelectedRows.Count)

                           ' With sub-folders, one that may not be read is reported and skipped.
                           Dim strTree As String = TreeWithALockedFolder("sub", "locked")
                           ' c.mp3 goes in the tree's top folder and d.mp3 in its "sub" folder.
                           ' Only these two are expected after the search, with the locked folder
                           ' reported once.
                           MakeMp3(strTree, "c.mp3")
                           MakeMp3(Path.Combine(strTree, "sub"), "d.mp3")
                           .checkMP3SubFolder.Checked = True
                           .cbMP3Path.Text = strTree
                           AsAnotherUser(Sub()
                                             .tsbDMSearch.PerformClick()
                                             WaitFor(.BackgroundWorkerFindFiles)
                                         End Sub)
                           ' The tree is deleted before the assertions; the grid already holds its
                           ' rows.
                           Directory.Delete(strTree, True)
                           Assert.Equal(2, .dgvMP3.Rows.Count)
                           Assert.Contains("Access Denied Error: 1 folder(s) could not be accessed during the file search.", Dialogs)
                       End With
                   End Sub)
    End Sub

    <Fact>
    Public Sub ImportByFileNameTakesArtistAndTitleFromTheNameAndRejectsTheRest()
        RunManager(Sub()
                       Dim strFolder As String = MediaFolder()
                       ' With the leading number removed, "01 - Rolling Band - Summer Rain" splits
                       ' into artist Rolling Band and title Summer Rain. untitled.mp3 has no such
                       ' parts, so it goes to Rejects, marked FILE.
                       MakeMp3(strFolder, "01 - Rolling Band - Summer Rain.mp3")
                       MakeMp3(strFolder, "untitled.mp3")
                       SearchAndSelect(strFolder)
                       OnDialog = AddressOf ConfirmNotices

                       With Forms.frmMP3Manager
                           .optbtnMP3ImportFile.Checked = True
                           .checkMP3RemLead.Checked = True
                           .tsbDMImport.PerformClick()
                           WaitFor(.BackgroundWorkerImportFile)
                       End With

                       Assert.Equal({"Summer Rain|Rolling Band|.mp3|FILE"}, MainRows("SELECT TrackTitle, TrackArtist, FileExtension, ImportFrom FROM MP3Col"))
                       Assert.Equal({"untitled.mp3|FILE"}, MainRows("SELECT File_Name, Import_From FROM Rejects"))
                       ' Only the one accepted file is counted in the completion message.
                       Assert.Contains(Dialogs, Function(d) d.StartsWith("File Import Complete: The file information of 1 files"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub ImportByFileNameAppliesTheChosenCharacterFilters()
        RunManager(Sub()
                       Dim strFolder As String = MediaFolder()
                       ' Trace of the filters: underscores become spaces, the selected "!" is
                       ' dropped, and the two patterns in txtMP3RemStr, [*] and (*) joined by " +
                       ' ", remove "[Live]" and "(1975)". That leaves artist "The Band" and title
                       ' "Big Song".
                       MakeMp3(strFolder, "The_Band! - Big_Song [Live] (1975).mp3")
                       SearchAndSelect(strFolder)
                       OnDialog = AddressOf ConfirmNotices

                       With Forms.frmMP3Manager
                           .optbtnMP3ImportFile.Checked = True
                           .checkMP3ReplaceUnderscore.Checked = True
                           .checkMP3RemSpecChar.Checked = True
                           .btnMP3CharList.PerformClick()
                           ' Only "!" is picked in the character list, which is opened with its
                           ' button and closed again before the import.
                           .listMP3Char.SetSelected(.listMP3Char.Items.IndexOf("!"), True)
                           .btnMP3CharPnlClose.PerformClick()
                           .checkMP3RemStr.Checked = True
                           .txtMP3RemStr.Text = "[*] + (*)"
                           .tsbDMImport.PerformClick()
                           WaitFor(.BackgroundWorkerImportFile)
                       End With

                       Assert.Equal({"Big Song|The Band"}, MainRows("SELECT TrackTitle, TrackArtist FROM MP3Col"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub ImportByFileNameKeepsADashedTitleAndSkipsAStrayClosingBracket()
        RunManager(Sub()
                       Dim strFolder As String = MediaFolder()
                       ' The leading "1)" goes with the leading number, so its ")" does not start
                       ' a (*) match; only "(Live)" is removed and the title becomes Summer Rain.
                       ' The second name's "Rain-Song" has a dash without spaces, so it stays
                       ' whole in the title.
                       MakeMp3(strFolder, "1) Rolling Band - Summer Rain (Live).mp3")
                       MakeMp3(strFolder, "Rolling Band - Rain-Song.mp3")
                       SearchAndSelect(strFolder)
                       OnDialog = AddressOf ConfirmNotices

                       With Forms.frmMP3Manager
                           .optbtnMP3ImportFile.Checked = True
                           .checkMP3RemLead.Checked = True
                           .checkMP3RemStr.Checked = True
                           .txtMP3RemStr.Text = "(*)"
                           .tsbDMImport.PerformClick()
                           WaitFor(.BackgroundWorkerImportFile)
                       End With

                       ' ORDER BY TrackTitle makes the expected order fixed, because "Rain-Song"
                       ' sorts before "Summer Rain".
                       Assert.Equal({"Rain-Song|Rolling Band", "Summer Rain|Rolling Band"}, MainRows("SELECT TrackTitle, TrackArtist FROM MP3Col ORDER BY TrackTitle"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub ImportByFileNameWithAnOversizedRemoveFirstNumberLeavesTheButtonsUsable()
        RunManager(Sub()
                       Dim strFolder As String = MediaFolder()
                       MakeMp3(strFolder, "Rolling Band - Summer Rain.mp3")
                       SearchAndSelect(strFolder)
                       OnDialog = AddressOf ConfirmNotices

                       With Forms.frmMP3Manager
                           .optbtnMP3ImportFile.Checked = True
                           .checkMP3RemFirst.Checked = True
                           ' 99999999999 is larger than Int32's maximum of 2147483647. The import
                           ' must refuse to start with a "Start Import Error" and leave Import and
                           ' Search enabled.
                           .txtMP3RemFirst.Text = "99999999999"
                           .tsbDMImport.PerformClick()

                           Assert.Contains(Dialogs, Function(d) d.StartsWith("Start Import Error: "))
                           Assert.True(.tsbDMImport.Enabled)
                           Assert.True(.tsbDMSearch.Enabled)
                       End With
                   End Sub)
    End Sub

    <Fact>
    Public Sub ImportByTagStoresTheTagValuesAndTheGenreName()
        RunManager(Sub()
                       Dim strFolder As String = MediaFolder()
                       MakeMp3(strFolder, "song.mp3", AddressOf HighwaySong)
                       ' The untagged file is not imported by tag: only the tagged file produces a
                       ' row, and the completion message counts 1 file.
                       MakeMp3(strFolder, "01 - No Tag - Here.mp3")
                       SearchAndSelect(strFolder)
                       OnDialog = Sub(f)
                                      ' The notice's check box is ticked before OK, which stores
                                      ' NoShow for ImportMetaTag in the registry.
                                      If TypeOf f Is frmCustomDialog Then CType(f, frmCustomDialog).checkCustomDialog.Checked = True
                                      ConfirmNotices(f)
                                  End Sub

                       Forms.frmMP3Manager.tsbDMImport.PerformClick()
                       WaitFor(Forms.frmMP3Manager.BackgroundWorkerImportTag)

                       ' The numbered genre (17) is stored by name as Rock. The album artist,
                       ' which the tag does not set, is stored as "<missing>", and the duration is
                       ' 00:03.
                       Assert.Equal({"Highway Song|The Testers|Road Album|<missing>|Rock|1999|.mp3|128 Kbps|TAG|00:03"},
                                    MainRows("SELECT TrackTitle, TrackArtist, AlbumTitle, AlbumArtist, Genre, ReleaseYear, FileExtension, BitRate, ImportFrom, Duration FROM MP3Col"))
                       Assert.Equal(Path.Combine(strFolder, "song.mp3"), MainRows("SELECT FilePath FROM MP3Col")(0))
                       Assert.Contains(Dialogs, Function(d) d.StartsWith("Tag Import Complete: The tag information of 1 files"))
                       Assert.Equal("NoShow", Registry.GetValue(KeyName, "ImportMetaTag", ""))
                   End Sub)
    End Sub

    <Fact>
    Public Sub ImportByTagWithOverwriteUpdatesTheMatchingRowForEachFile()
        RunManager(Sub()
                       Dim strFolder As String = MediaFolder()
                       MakeMp3(strFolder, "song.mp3", AddressOf HighwaySong)
                       MakeMp3(strFolder, "song copy.mp3", AddressOf HighwaySong)
                       Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & strApplicationPath & "/amm_main_db.mdb")
                           cn.Open()
                           ' The existing row uses lower case for title and artist. With overwrite
                           ' on, both tagged files match it and update it, rather than adding
                           ' rows, so one row remains with the tag's spelling and TAG as its
                           ' source.
                           Using cmd As New Mono.Data.Sqlite.SqliteCommand("INSERT INTO MP3Col (TrackTitle, TrackArtist) VALUES ('highway song', 'the testers')", cn)
                               cmd.ExecuteNonQuery()
                           End Using
                       End Using
                       SearchAndSelect(strFolder)
                       OnDialog = AddressOf ConfirmNotices

                       Forms.frmMP3Manager.checkMP3Overwrite.Checked = True
                       Forms.frmMP3Manager.tsbDMImport.PerformClick()
                       WaitFor(Forms.frmMP3Manager.BackgroundWorkerImportTag)

                       Assert.Equal({"Highway Song|The Testers|TAG"}, MainRows("SELECT TrackTitle, TrackArtist, ImportFrom FROM MP3Col"))
                       ' Both files are counted even though they update the same single row.
                       Assert.Contains(Dialogs, Function(d) d.StartsWith("Tag Import Complete: The tag information of 2 files"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub TagReaderShowsTheTagsTheMpegFactsAndThePicture()
        RunManager(Sub()
                       Dim strFolder As String = MediaFolder()
                       ' A 40 × 30 PNG is used as the front cover, so the size of the picture
                       ' box's image proves the cover was read.
                       Dim cover As New MemoryStream()
                       Using bmp As New Bitmap(40, 30)
                           bmp.Save(cover, Imaging.ImageFormat.Png)
                       End Using
                       MakeMp3(strFolder, "song.mp3", Sub(tag)
                                                          HighwaySong(tag)
                                                          tag.Pictures = {New TagLib.Picture(New TagLib.ByteVector(cover.ToArray())) With {.Type = TagLib.PictureType.FrontCover, .MimeType = "image/png"}}
                                                      End Sub)
                       SearchAndSelect(strFolder)

                       Forms.frmMP3Manager.tsbDMTags.PerformClick()

                       Dim shown As New Dictionary(Of String, String)
                       ' Each list row holds a label in its first column and the value in its
                       ' second, so they are collected by label.
                       For Each item As ListViewItem In Forms.frmTagReader.ListViewTagData.Items
                           shown(item.Text) = item.SubItems(1).Text
                       Next
                       Assert.Contains(Dialogs, Function(d) d.StartsWith("Rendaro MediaManager: ") AndAlso d.Contains("song.mp3"))
                       Assert.Equal("Highway Song", shown("Track Name"))
                       Assert.Equal("The Testers", shown("Track Artist"))
                       ' The tag reader shows the genre exactly as stored in the file, without
                       ' turning the number into a name.
                       Assert.Equal("(17)", shown("Genre"))
                       Assert.Equal("1999", shown("Year"))
                       Assert.Equal("128 Kbps", shown("Bitrate"))
                       Assert.Equal("Joint Stereo", shown("Channel Mode"))
                       Assert.Equal("44.1 KHz", shown("Sampling Frequency"))
                       Assert.Equal("00:03", shown("Duration (formatted)"))
                       Assert.Equal("MPEG Layer III", shown("MPEG Layer"))
                       Assert.Equal(New Size(40, 30), Forms.frmTagReader.pbImage.BackgroundImage.Size)
                   End Sub)
    End Sub

    ''' <summary>Two rejected files, b.mp3 and a.mp3, in the rejects table.</summary>
    Private Shared Sub AddRejects()
        ' The rows are inserted b.mp3 first. The rejects view still lists a.mp3 in its first row.
        MainRows("INSERT INTO Rejects (File_Name, Import_From) VALUES ('b.mp3', 'FILE'), ('a.mp3', 'FILE')")
    End Sub

    <Fact>
    Public Sub FileOpenShowsTheChosenFileInTheTagReader()
        RunManager(Sub()
                       Dim strSong As String = MakeMp3(MediaFolder(), "song.mp3", AddressOf HighwaySong)
                       Forms.MainForm.AudioTSMI.PerformClick()
                       Forms.frmMP3Manager.Show()
                       ' Mono's open-file dialog is a form: the file's path goes into its name box, then Open.
                       OnDialog = Sub(f)
                                      ' Every other form reported to OnDialog is ignored.
                                      If f.Text <> "Open Media File" Then Exit Sub
                                      ' The file name box is the ComboBox that is still empty when
                                      ' the dialog opens.
                                      f.Controls.OfType(Of ComboBox)().First(Function(b) b.Text = "").Text = strSong
                                      f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                                  End Sub

                       Forms.frmMP3Manager.MP3OpenTSMI.PerformClick()

                       Assert.Contains(Dialogs, Function(d) d.StartsWith("Rendaro MediaManager: ") AndAlso d.Contains("song.mp3"))
                       Assert.Contains(Forms.frmTagReader.ListViewTagData.Items.Cast(Of ListViewItem), Function(i) i.Text = "Track Name" AndAlso i.SubItems(1).Text = "Highway Song")
                   End Sub)
    End Sub

    <Fact>
    Public Sub RejectsViewListsTheRejectedFiles()
        RunManager(Sub()
                       AddRejects()
                       Forms.MainForm.AudioTSMI.PerformClick()
                       Forms.frmMP3Manager.Show()

                       Forms.frmMP3Manager.MP3AudioRejectsTSMI.PerformClick()

                       With Forms.frmMP3Manager
                           Assert.Equal("a.mp3", .dgvMP3.Rows(0).Cells("File_Name").Value)
                           Assert.Equal(2, .dgvMP3.Rows.Count)
                           Assert.Equal("[Reject files]", .lblStatusMP3BarDataType.Text)
                           ' While the rejects are shown, Import is disabled.
                           Assert.False(.tsbDMImport.Enabled)
                       End With
                   End Sub)
    End Sub

    <Fact>
    Public Sub ManagerOpensAgainAfterSelectAll()
        RunManager(Sub()
                       AddRejects()
                       Forms.MainForm.AudioTSMI.PerformClick()
                       Dim intOpened As Integer = 0
                       ' On the first opening, the callback switches to the rejects view and
                       ' selects all rows. The second click must open the manager again without an
                       ' error dialog, so the count reaches 2.
                       OnDialog = Sub(f)
                                      If f IsNot Forms.frmMP3Manager Then Return
                                      intOpened += 1
                                      If intOpened = 1 Then
                                          Forms.frmMP3Manager.MP3AudioRejectsTSMI.PerformClick()
                                          Forms.frmMP3Manager.tsbDMSelectAll.PerformClick()
                                      End If
                                      f.Refresh()
                                  End Sub

                       Forms.MainForm.tsbDownloadMan.PerformClick()
                       Forms.MainForm.tsbDownloadMan.PerformClick()

                       Assert.Equal(2, intOpened)
                       Assert.DoesNotContain(Dialogs, Function(d) d.StartsWith("Rendaro MediaManager Error: "))
                   End Sub)
    End Sub

    <Fact>
    Public Sub SwitchMovesBetweenTheAudioAndTheVideoIndex()
        RunManager(Sub()
                       Forms.MainForm.AudioTSMI.PerformClick()
                       Forms.frmMP3Manager.Show()

                       ' The split button's own click moves from audio to video; the menu item
                       ' then moves back to audio.
                       Forms.frmMP3Manager.tssbDMSwitch.PerformButtonClick()

                       Assert.Equal("Compressed Format Video Index", Forms.MainForm.lblLoadedDB.Text)
                       Assert.Equal("Video", Forms.frmMP3Manager.tslDLMedium.Text)
                       Assert.Equal("<All Video>", Forms.frmMP3Manager.cbMP3FormatVid.Text)

                       Forms.frmMP3Manager.MP3AudioDBOpenTSMI.PerformClick()

                       Assert.Equal("Compressed Format Audio Index", Forms.MainForm.lblLoadedDB.Text)
                       Assert.Equal("Audio", Forms.frmMP3Manager.tslDLMedium.Text)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ResetAndSwitchLeaveEraAndGenreEmptySoTheImportStoresNone()
        RunManager(Sub()
                       Dim strFolder As String = MediaFolder()
                       MakeMp3(strFolder, "01 - Rolling Band - Summer Rain.mp3")
                       SearchAndSelect(strFolder)
                       OnDialog = AddressOf ConfirmNotices

                       With Forms.frmMP3Manager
                           ' Era and genre are given a value first, so each reset or switch has
                           ' something to clear.
                           .cbMP3Era.SelectedIndex = 3
                           .cbMP3Genre.SelectedIndex = 3
                           .tsbDMReset.PerformClick()
                           Assert.Equal("|", .cbMP3Era.Text & "|" & .cbMP3Genre.Text)

                           .cbMP3Era.SelectedIndex = 3
                           .cbMP3Genre.SelectedIndex = 3
                           .tssbDMSwitch.PerformButtonClick()
                           Assert.Equal("|", .cbMP3Era.Text & "|" & .cbMP3Genre.Text)
                           ' A second switch brings the manager back to audio, and the combos must
                           ' still be empty there.
                           .tssbDMSwitch.PerformButtonClick()
                           Assert.Equal("|", .cbMP3Era.Text & "|" & .cbMP3Genre.Text)

                           .optbtnMP3ImportFile.Checked = True
                           ' All rows are selected again before the import.
                           .tsbDMSelectAll.PerformClick()
                           .tsbDMImport.PerformClick()
                           WaitFor(.BackgroundWorkerImportFile)
                       End With

                       ' IFNULL maps a NULL era or genre to nothing, so a row stored with neither
                       ' reads "Summer Rain||".
                       Assert.Equal({"Summer Rain||"}, MainRows("SELECT TrackTitle || '|' || IFNULL(Era, '') || '|' || IFNULL(Genre, '') FROM MP3Col"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub EraseAudioEmptiesTheAudioIndex()
        RunManager(Sub()
                       Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & strApplicationPath & "/amm_main_db.mdb")
                           cn.Open()
                           ' Two rows are inserted so the erase has something to remove.
                           Using cmd As New Mono.Data.Sqlite.SqliteCommand("INSERT INTO MP3Col (TrackTitle, TrackArtist) VALUES ('t1', 'a1'), ('t2', 'a2')", cn)
                               cmd.ExecuteNonQuery()
                           End Using
                       End Using
                       Forms.MainForm.AudioTSMI.PerformClick()
                       Forms.frmMP3Manager.Show()
                       ' The confirmation is answered Yes, and the wait window is activated when
                       ' it appears.
                       Answer = DialogResult.Yes
                       OnDialog = Sub(f)
                                      If TypeOf f Is frmWait Then Activate(f)
                                  End Sub

                       Forms.frmMP3Manager.MP3EraseAudioTSMI.PerformClick()

                       Assert.Empty(MainRows("SELECT * FROM MP3Col"))
                       Assert.Contains(Dialogs, Function(d) d.StartsWith("Erase Complete: All data has been erased from the audio database."))
                   End Sub)
    End Sub

    <Fact>
    Public Sub TagReadersOnAFileWithoutTagANumberedGenreAndAMissingFile()
        ' A separate temp folder is used because these readers run without the program. The
        ' Finally deletes it even when an assertion fails.
        Dim strFolder As String = Path.Combine(Path.GetTempPath(), "i8readers" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(strFolder)
        Try
            Dim reader As New TagReaderLibrary.Id3TagReader()
            ' A file without any tag gives the "No ID3 tag found." text, and the version is None.
            Assert.Equal("No ID3 tag found.", reader.ReturnMetadata(MakeMp3(strFolder, "bare.mp3")))
            Assert.Equal(TagReaderLibrary.TagVersion.None, reader.Id3Version)
            reader.Dispose()

            reader = New TagReaderLibrary.Id3TagReader()
            Assert.Equal("", reader.ReturnMetadata(MakeMp3(strFolder, "tagged.mp3", AddressOf HighwaySong)))
            ' Genre keeps the raw numbered form "(17)" rather than a name.
            Assert.Equal("(17)", reader.Genre)
            Assert.Equal("1999", reader.Year)
            reader.Dispose()

            reader = New TagReaderLibrary.Id3TagReader()
            ' A path that does not exist gives a non-empty result and marks the version
            ' FileNotFound.
            Assert.NotEqual("", reader.ReturnMetadata(Path.Combine(strFolder, "gone.mp3")))
            Assert.Equal(TagReaderLibrary.TagVersion.FileNotFound, reader.Id3Version)

            Dim info As New MP3InfoLibrary.MP3FileInfoReader(Path.Combine(strFolder, "bare.mp3"))
            ' The header that MakeMp3 writes gives a 128000 bit rate, joint stereo and 44100 Hz.
            Assert.Equal(128000, info.Bitrate)
            Assert.Equal(MP3InfoLibrary.ChannelMode.JointStereo, info.ChannelMode)
            Assert.Equal(44100, info.SamplingFrequency)
            info.Dispose()

            Dim collector As New VirtualSoftware.MetadataCollector()
            ' Both the missing .wma and the existing untagged .mp3 give a non-empty result.
            Assert.NotEqual("", collector.ReturnMetadata(Path.Combine(strFolder, "gone.wma")))
            Assert.NotEqual("", New VirtualSoftware.MetadataCollector().ReturnMetadata(Path.Combine(strFolder, "bare.mp3")))
        Finally
            Directory.Delete(strFolder, True)
        End Try
    End Sub

    <Fact>
    Public Sub PlayShowsTheSelectedFileNowPlayingWithItsDuration()
        RunManager(Sub()
                       Dim strFolder As String = MediaFolder()
                       MakeMp3(strFolder, "song.mp3", AddressOf HighwaySong)
                       SearchAndSelect(strFolder)
                       ' The click on the first row enables Play. DoEvents after Play lets the
                       ' player window update before it is checked.
                       ClickCell("OnCellClick", 0)

                       Forms.frmMP3Manager.tsbDMPlay.PerformClick()
                       Application.DoEvents()

                       With Forms.frmPlayer
                           Assert.True(.Visible)
                           ' The playing list shows the file name without its extension. The
                           ' status line shows artist, title and the 00:03 duration.
                           Assert.Equal("song", .listPlay.Items(0).SubItems(1).Text)
                           Assert.Equal("Now playing: The Testers - Highway Song (00:03)", .tsslStatusPlayer.Text)
                       End With
                   End Sub)
    End Sub

    <Fact>
    Public Sub AddToListAppendsTheSelectedFileToThePlayingList()
        RunManager(Sub()
                       Dim strFolder As String = MediaFolder()
                       MakeMp3(strFolder, "a.mp3")
                       MakeMp3(strFolder, "b.mp3")
                       SearchAndSelect(strFolder)
                       ' Playing both selected rows puts two items in the list. Adding row 1 again
                       ' makes 3, both in the list view and in the player's playlist.
                       ClickCell("OnCellClick", 0)
                       Forms.frmMP3Manager.tsbDMSelectAll.PerformClick()
                       Forms.frmMP3Manager.MP3PlayTSMI.PerformClick()
                       Forms.frmMP3Manager.dgvMP3.ClearSelection()
                       Forms.frmMP3Manager.dgvMP3.Rows(1).Selected = True

                       Forms.frmMP3Manager.tsmiMP3ContextAdd.PerformClick()

                       Assert.Equal(3, Forms.frmPlayer.listPlay.Items.Count)
                       Assert.Equal(3, Forms.frmPlayer.WMPlayer.currentPlaylist.count)
                   End Sub)
    End Sub

    <Fact>
    Public Sub DoubleClickOnAFileThatIsGoneSaysSo()
        RunManager(Sub()
                       Dim strFolder As String = MediaFolder()
                       MakeMp3(strFolder, "gone.mp3")
                       SearchAndSelect(strFolder)
                       ' The file is deleted after the search, so the grid still lists it when it
                       ' is double-clicked.
                       File.Delete(Path.Combine(strFolder, "gone.mp3"))

                       ClickCell("OnCellDoubleClick", 0)

                       Assert.False(Forms.frmPlayer.Visible)
                       Assert.Contains(Dialogs, Function(d) d.StartsWith("File Not Found: The media file(s) could not be found."))
                   End Sub)
    End Sub

    <Fact>
    Public Sub ExportWritesTheFileListThroughTheExportOptions()
        RunManager(Sub()
                       Dim strFolder As String = MediaFolder()
                       MakeMp3(strFolder, "a.mp3")
                       SearchAndSelect(strFolder)
                       Dim strOut As String = Path.Combine(strAppData, "exports")
                       Directory.CreateDirectory(strOut)
                       ' The export folder is set in the settings and cleared in the Finally, so
                       ' later exports do not write here.
                       SyvoRix.My.Settings.TextFileFolder = strOut
                       Dim blnChosen As Boolean = False, blnWaited As Boolean = False
                       ' The options window and the wait window do their work from the message loop, as for a user.
                       OnDialog = Sub(f)
                                      ' Answer is reset for every reported form. Only the second
                                      ' wait window is answered OK, after the first one was
                                      ' activated from the message loop.
                                      Answer = DialogResult.None
                                      If TypeOf f Is frmExportOption AndAlso Not blnChosen Then
                                          blnChosen = True
                                          ' BeginInvoke defers the click to the message loop so
                                          ' that it runs after the options window has finished
                                          ' showing.
                                          f.BeginInvoke(Sub() CType(f, frmExportOption).btnExportText.PerformClick())
                                      ElseIf TypeOf f Is frmWait Then
                                          If blnWaited Then Answer = DialogResult.OK Else blnWaited = True : f.BeginInvoke(Sub() Activate(f))
                                      End If
                                  End Sub
                       Try
                           Forms.frmMP3Manager.tsbDMExport.PerformClick()
                       Finally
                           SyvoRix.My.Settings.TextFileFolder = ""
                       End Try

                       ' The search export is written under this fixed name in the chosen folder.
                       ' It must contain the file's full path and a total of 1 record.
                       Dim lines As String() = File.ReadAllLines(Path.Combine(strOut, "Converted Audio Search Results.txt"))
                       Assert.Contains(lines, Function(l) l.Trim() = Path.Combine(strFolder, "a.mp3"))
                       Assert.Contains("Total records: 1", lines)
                   End Sub)
    End Sub

    <Fact>
    Public Sub NewEraButtonAddsTheEraToItsList()
        RunManager(Sub()
                       Forms.MainForm.AudioTSMI.PerformClick()
                       Forms.frmMP3Manager.Show()
                       Forms.frmMP3Manager.optbtnMP3ImportFile.Checked = True
                       OnDialog = Sub(f)
                                      If TypeOf f Is frmUserInput Then
                                          ' The era is typed in lower case; the list and the Era
                                          ' table hold it as SPACE AGE.
                                          CType(f, frmUserInput).txtUserInput.Text = "space age"
                                          CType(f, frmUserInput).btnUserInputOK.PerformClick()
                                      End If
                                  End Sub

                       Forms.frmMP3Manager.btnMP3NewEra.PerformClick()

                       Assert.NotEqual(-1, Forms.frmMP3Manager.cbMP3Era.FindStringExact("SPACE AGE"))
                       Assert.Equal({"SPACE AGE"}, MainRows("SELECT Era FROM Era WHERE Era = 'SPACE AGE'"))
                   End Sub)
    End Sub

End Class
