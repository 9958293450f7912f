Imports Mono.Data.Sqlite

''' <summary>
''' Dialog handling here rests on shared harness state: each WorkDialog call replaces OnDialog,
''' Answer keeps whatever a test last set it to, and every window that gets answered is appended to
''' Dialogs as 'title: text'.
''' </summary>
Public Class RecordTests

    ''' <summary>Runs SQL on the application's main database file, as its rows stand on disk.</summary>
    Private Shared Function Sql(ByVal strSql As String) As Object
        ' Every backslash in the path, including any in strApplicationPath, becomes a forward
        ' slash. ExecuteScalar returns only the first column of the first row. SQLite integers
        ' come back as Long, which is why counts are compared with 1L and 0L; an Integer 1 would
        ' not be equal.
        Using cn As New SqliteConnection("Data Source=" & (strApplicationPath & "\amm_main_db.mdb").Replace("\", "/"))
            cn.Open()
            Using cmd As New SqliteCommand(strSql, cn)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>Works the first modal window of type T once (fills it, clicks its buttons); the
    ''' harness then closes it and answers every other modal window with Answer. The harness's
    ''' timer waits while the work runs, so a second one answers the windows the work opens.</summary>
    Private Shared Sub WorkDialog(Of T As Form)(ByVal work As Action(Of T))
        ' The hook captures blnDone, so the flag outlives this call: once the first T has been
        ' worked, a later T in the same test is handled like any other window.
        Dim blnDone As Boolean = False
        ' OnDialog is replaced, not added to. WorkDialog must therefore be called before the click
        ' that opens the window, and a second WorkDialog call supersedes the first.
        OnDialog = Sub(f As Form)
                       If TypeOf f Is T AndAlso Not blnDone Then
                           blnDone = True
                           ' A Windows Forms timer ticks on the UI thread, so it fires only while
                           ' work is inside a modal loop that it opened, such as a message box
                           ' after clicking Add. Without it, that box would wait for a user. The
                           ' Using block disposes the timer as soon as work returns.
                           Using tmrNested As New Timer With {.Interval = 100}
                               AddHandler tmrNested.Tick, Sub() AnswerNested(f)
                               tmrNested.Start()
                               work(DirectCast(f, T))
                           End Using
                       End If
                   End Sub
    End Sub

    Private Shared Sub AnswerNested(ByVal frmWorked As Form)
        ' OpenForms is copied to an array first, because giving a form a DialogResult can close it
        ' and change the collection during the loop.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            ' The timer ticks every 100 ms. A window that already has a result is skipped, so each
            ' one is logged only once; the worked window is left to work.
            If f Is frmWorked OrElse Not f.Modal OrElse Not f.Visible OrElse f.DialogResult <> DialogResult.None Then Continue For
            ' A form with a private msgbox_text field has that text logged, for example 'Missing
            ' Information: The artist and album information is required.'. Any other window logs
            ' its title followed by an empty text.
            Dim field = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Dialogs.Add(f.Text & ": " & If(field IsNot Nothing, CStr(field.GetValue(f)), ""))
            f.DialogResult = Answer
        Next
    End Sub

    Private Shared Sub SelectRow(ByVal intRow As Integer)
        ' Setting CurrentCell, through the row's second cell, makes the row the grid's current one
        ' rather than only marking it selected.
        Forms.MainForm.dgvMain.CurrentCell = Forms.MainForm.dgvMain.Rows(intRow).Cells(1)
    End Sub

    <Fact>
    Public Sub ToolbarOpensEachCollection()
        RunProgram(Sub()
                       StartProgram()
                       With Forms.MainForm
                           .tsmiVACD.PerformClick()
                           Assert.Equal("Various Artists CD Collection Track Index", .lblLoadedDB.Text)
                           .tsmiCD.PerformClick()
                           Assert.Equal("CD Collection Index", .lblLoadedDB.Text)
                           .tsmiDVD.PerformClick()
                           Assert.Equal("Video Disc Index", .lblLoadedDB.Text)
                           .tsmiLP.PerformClick()
                           Assert.Equal("Vinyl Record Collection Index", .lblLoadedDB.Text)

                           ' Cassette and Wishlist first open an options window, so a handler is
                           ' set before each of those clicks. Choosing custom video loads the
                           ' custom video cassette index, and choosing video wishlists loads the
                           ' wishlists with a Video filter.
                           WorkDialog(Of frmCassetteOption)(Sub(f)
                                                               f.optbtnCassVidCus.Checked = True
                                                               f.btnCassDSOK.PerformClick()
                                                           End Sub)
                           .tsmiCassette.PerformClick()
                           Assert.Equal("Custom Video Cassette Index", .lblLoadedDB.Text)

                           WorkDialog(Of frmWishlistOption)(Sub(f)
                                                               f.optbtnWLDBSelVideo.Checked = True
                                                               f.btnWishlistDSOK.PerformClick()
                                                           End Sub)
                           .tsmiWishlist.PerformClick()
                           Assert.Equal("Wishlists", .lblLoadedDB.Text)
                           Assert.Equal("Filter: Video", .lblStatusFilterIndex.Text)
                       End With
                   End Sub)
    End Sub

    <Fact>
    Public Sub AddSavesTheCDAndCopiesItsCover()
        RunProgram(Sub()
                       StartProgram()
                       ' An 8x8 PNG is written as the cover file that the editor will point at.
                       Dim strCover As String = Path.Combine(strAppData, "pinkmoon.png")
                       Using bmp As New Bitmap(8, 8)
                           bmp.Save(strCover, Imaging.ImageFormat.Png)
                       End Using
                       Forms.MainForm.tsmiCD.PerformClick()
                       ' The editor opens on the CD page because the CD index is loaded. Artist,
                       ' album and catalog number are typed in lower case.
                       WorkDialog(Of frmDBManager)(Sub(f)
                                                       Assert.Same(f.tpCDCol, f.tcDatabaseManager.SelectedTab)
                                                       f.txtCDArtist.Text = "nick drake"
                                                       f.txtCDAlbum.Text = "pink moon"
                                                       f.txtCDCatalogNr.Text = "ilps 9184"
                                                       f.cbCDGenre.Text = "FOLK"
                                                       f.lblDBManPicPath.Text = strCover
                                                       f.btnDBManAdd.PerformClick()
                                                   End Sub)

                       Forms.MainForm.tsbRecordAdd.PerformClick()

                       ' The stored row shows the case rules: 'nick drake' becomes 'Nick Drake',
                       ' 'pink moon' becomes 'Pink Moon', and 'ilps 9184' becomes 'ILPS 9184'.
                       Assert.Equal("Nick Drake|Pink Moon|FOLK|ILPS 9184", Sql("SELECT Artist || '|' || Album || '|' || Genre || '|' || Catalog_Number FROM CDCol"))
                       ' The cover is copied into the Images folder under strAppData, and
                       ' Cover_Art holds a path ending in that copy's name.
                       Assert.True(File.Exists(strAppData & "\SyvoRix\Images\pinkmoon.png"))
                       Assert.EndsWith("Images\pinkmoon.png", CStr(Sql("SELECT Cover_Art FROM CDCol")))
                       ' The grid shows the one record and its empty new row, nothing more.
                       Assert.Equal(2, Forms.MainForm.dgvMain.Rows.Count)
                       Assert.Equal("Nick Drake", Forms.MainForm.dgvMain.Item("Artist", 0).Value)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ANewFilmStartsWithoutTheSelectedFilmsReview()
        RunProgram(Sub()
                       StartProgram()
                       ' The existing film has a review, a summary and 4 stars. SelectRow makes it
                       ' the current record before Add opens the editor.
                       Sql("INSERT INTO DVDCol (Starring, Title, Review, Summary, Stars) VALUES ('Tom Hanks', 'Big', 'A boy wakes up grown.', 'Language,', 4)")
                       Forms.MainForm.tsmiDVD.PerformClick()
                       SelectRow(0)
                       ' The review window is cancelled as soon as it shows, so clicking Review
                       ' adds nothing. The handler stays attached for the rest of the test.
                       AddHandler Forms.frmFilmReview.Shown, Sub() Forms.frmFilmReview.btnReviewCancel.PerformClick()
                       WorkDialog(Of frmDBManager)(Sub(f)
                                                       f.txtDVDStar.Text = "Daryl Hannah"
                                                       f.txtDVDTitle.Text = "Splash"
                                                       f.btnDVDReview.PerformClick()
                                                       f.btnDBManAdd.PerformClick()
                                                   End Sub)

                       Forms.MainForm.tsbRecordAdd.PerformClick()

                       ' '||0' means an empty Review and an empty Summary (ifnull reads null and
                       ' '' alike) and 0 stars, so nothing was carried over from 'Big'.
                       Assert.Equal("||0", Sql("SELECT ifnull(Review, '') || '|' || ifnull(Summary, '') || '|' || Stars FROM DVDCol WHERE Title = 'Splash'"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub AddLeavesNoChoiceInTheListsForTheNextRecord()
        RunProgram(Sub()
                       StartProgram()
                       Forms.MainForm.tsmiCD.PerformClick()
                       Dim strDescription As String = Nothing
                       WorkDialog(Of frmDBManager)(Sub(f)
                                                       f.txtCDArtist.Text = "Nick Drake"
                                                       f.txtCDAlbum.Text = "Pink Moon"
                                                       f.txtCDCatalogNr.Text = "ILPS 9184"
                                                       f.cbCDGenre.Text = "FOLK"
                                                       ' Distributor and country are picked by index. The
                                                       ' second record sets neither of them, nor a genre,
                                                       ' so any value it stores was left over from the
                                                       ' first Add.
                                                       f.cbCDDistributor.SelectedIndex = 3
                                                       f.cbCDCountry.SelectedIndex = 3
                                                       f.txtCassViOrDesc.Text = "a film"
                                                       f.btnDBManAdd.PerformClick()
                                                       ' Read right after the first Add, the description
                                                       ' box is expected to be empty again.
                                                       strDescription = f.txtCassViOrDesc.Text
                                                       f.txtCDArtist.Text = "Vashti Bunyan"
                                                       f.txtCDAlbum.Text = "Diamond Day"
                                                       f.txtCDCatalogNr.Text = "SHVL 777"
                                                       f.btnDBManAdd.PerformClick()
                                                   End Sub)

                       Forms.MainForm.tsbRecordAdd.PerformClick()

                       ' In SQL, NULL <> '' is not true, so this filter leaves out the second row
                       ' whether its genre was stored as NULL or as ''. Only Nick Drake's row
                       ' remains.
                       Assert.Equal("Nick Drake|FOLK", Sql("SELECT Artist || '|' || Genre FROM CDCol WHERE Genre <> ''"))
                       Assert.Equal("||", Sql("SELECT IFNULL(Genre, '') || '|' || IFNULL(Distributor, '') || '|' || IFNULL(Country, '') FROM CDCol WHERE Album = 'Diamond Day'"))
                       Assert.Equal("", strDescription)
                   End Sub)
    End Sub

    <Fact>
    Public Sub EditOpensTheRecordsPageFilledAndUpdateSavesIt()
        RunProgram(Sub()
                       StartProgram()
                       Sql("INSERT INTO CDCol (Artist, Album, Genre, Catalog_Number, CD_Count) VALUES ('Nick Drake', 'Pink Moon', 'FOLK', 'ILPS 9184', 1)")
                       Forms.MainForm.tsmiCD.PerformClick()
                       SelectRow(0)
                       ' Edit opens the record's own page already filled in, with the DVD page
                       ' disabled.
                       WorkDialog(Of frmDBManager)(Sub(f)
                                                       Assert.Same(f.tpCDCol, f.tcDatabaseManager.SelectedTab)
                                                       Assert.False(f.tpDVDCol.Enabled)
                                                       Assert.Equal("Nick Drake", f.txtCDArtist.Text)
                                                       Assert.Equal("Pink Moon", f.txtCDAlbum.Text)
                                                       Assert.Equal("FOLK", f.cbCDGenre.Text)
                                                       f.txtCDAlbum.Text = "Bryter Layter"
                                                       f.btnDBManUpdate.PerformClick()
                                                   End Sub)

                       Forms.MainForm.tsbRecordEdit.PerformClick()

                       Assert.Equal("Nick Drake|Bryter Layter|FOLK|ILPS 9184", Sql("SELECT Artist || '|' || Album || '|' || Genre || '|' || Catalog_Number FROM CDCol"))
                       ' The count of 1 shows that Update changed the row in place rather than
                       ' adding a second one.
                       Assert.Equal(1L, Sql("SELECT COUNT(*) FROM CDCol"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub UpdateKeepsALowerCaseVariousArtistsACompilation()
        RunProgram(Sub()
                       StartProgram()
                       Sql("INSERT INTO CDCol (Artist, Album, Catalog_Number, CD_Count, VA_Compilation) VALUES ('Various Artists', 'Now Hits 50', 'NOW 50', 1, 'CD')")
                       Forms.MainForm.tsmiCD.PerformClick()
                       SelectRow(0)
                       WorkDialog(Of frmDBManager)(Sub(f)
                                                       ' The artist is typed in lower case with a trailing
                                                       ' space. It is saved trimmed and capitalised, and
                                                       ' the row's 'CD' compilation mark is kept.
                                                       f.txtCDArtist.Text = "various artists "
                                                       f.btnDBManUpdate.PerformClick()
                                                   End Sub)

                       Forms.MainForm.tsbRecordEdit.PerformClick()

                       Assert.Equal("Various Artists|CD", Sql("SELECT Artist || '|' || VA_Compilation FROM CDCol"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub EditorRefusesAnEmptyArtistAndWarnsOfADuplicate()
        RunProgram(Sub()
                       StartProgram()
                       Sql("INSERT INTO CDCol (Artist, Album) VALUES ('Nick Drake', 'Pink Moon')")
                       Forms.MainForm.tsmiCD.PerformClick()
                       ' No answers the duplication question and so declines the second Add.
                       ' Answer keeps this value for the rest of the test.
                       Answer = DialogResult.No
                       WorkDialog(Of frmDBManager)(Sub(f)
                                                       f.txtCDCatalogNr.Text = "ILPS 9184"
                                                       ' The empty artist is refused with the Missing
                                                       ' Information message. The second try, 'NICK DRAKE',
                                                       ' differs from the stored 'Nick Drake' only in case,
                                                       ' yet it is still reported as a duplicate.
                                                       f.txtCDArtist.Text = ""
                                                       f.txtCDAlbum.Text = "Pink Moon"
                                                       f.btnDBManAdd.PerformClick()
                                                       f.txtCDArtist.Text = "NICK DRAKE"
                                                       f.btnDBManAdd.PerformClick()
                                                   End Sub)

                       Forms.MainForm.tsbRecordAdd.PerformClick()

                       Assert.Contains(Dialogs, Function(d) d = "Missing Information: The artist and album information is required.")
                       Assert.Contains(Dialogs, Function(d) d.StartsWith("Duplication: The album/artist combination already exist"))
                       Assert.Equal(1L, Sql("SELECT COUNT(*) FROM CDCol"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheRecordOnlyWhenConfirmedAndLeavesNothingToEdit()
        RunProgram(Sub()
                       StartProgram()
                       Sql("INSERT INTO DVDCol (Starring, Title) VALUES ('Tom Hanks', 'Big')")
                       Forms.MainForm.tsmiDVD.PerformClick()
                       SelectRow(0)
                       ' The protected OnCellClick is called through reflection to raise CellClick
                       ' on row 0, column 1, as a mouse click would; setting the current cell
                       ' alone does not raise that event.
                       GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Forms.MainForm.dgvMain, {New DataGridViewCellEventArgs(1, 0)})

                       ' With No the confirmation is declined and the row stays; with Yes the row
                       ' is deleted. Both clicks show the same prompt, which the check below
                       ' matches.
                       Answer = DialogResult.No
                       Forms.MainForm.tsbRecordDelete.PerformClick()
                       Assert.Equal(1L, Sql("SELECT COUNT(*) FROM DVDCol"))

                       Answer = DialogResult.Yes
                       Forms.MainForm.tsbRecordDelete.PerformClick()
                       Assert.Equal(0L, Sql("SELECT COUNT(*) FROM DVDCol"))
                       Assert.Contains(Dialogs, Function(d) d.StartsWith("Delete Record: Do you really want to delete this record?"))
                       Assert.Equal("0 record(s) total.", Forms.MainForm.lblStatusRecordsMain.Text)
                       ' No record is chosen now, so Edit has nothing to open.
                       Forms.MainForm.EditRecordTSMI.PerformClick()
                       Assert.DoesNotContain(Dialogs, Function(d) d.Contains("Error"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub WishlistsOpenAllByMediaAndByListAndKeepTheListAfterAnEdit()
        RunProgram(Sub()
                       ' Media as the lists' window stores it (frmUserInput): in capitals.
                       Sql("INSERT INTO Wishlists (Wishlists, Media) VALUES ('CHRISTMAS', 'AUDIO'), ('FILMS TO BUY', 'VIDEO')")
                       ' The rows are written before StartProgram, so they are already in the
                       ' database when the program loads. Two are AUDIO and one is VIDEO, which
                       ' gives 3, 2 and 1 rows for the All, Audio and FILMS TO BUY views below.
                       Sql("INSERT INTO WishlistData (List_Name, Artist, Title, Media) VALUES ('CHRISTMAS', 'Bing Crosby', 'White Christmas', 'AUDIO'), " &
                           "('CHRISTMAS', 'Mariah Carey', 'All I Want', 'AUDIO'), ('FILMS TO BUY', 'Tom Hanks', 'Cast Away', 'VIDEO')")
                       StartProgram()
                       With Forms.MainForm
                           .WLAllTSMI.PerformClick()
                           Assert.Equal(3, g_dtWishlists.Rows.Count)
                           Assert.Equal("", .lblStatusFilterIndex.Text)

                           .WLAudioTSMI.PerformClick()
                           Assert.Equal(2, g_dtWishlists.Rows.Count)
                           Assert.Equal("Filter: Audio", .lblStatusFilterIndex.Text)

                           ' Choosing a list in the toolbar box filters by list name, so only the
                           ' one FILMS TO BUY row is left and the label names that list.
                           .WLSelectTSCB.SelectedItem = "FILMS TO BUY"
                           Assert.Equal(1, g_dtWishlists.Rows.Count)
                           Assert.Equal("Cast Away", .dgvMain.Item("Title", 0).Value)
                           Assert.Equal("Filter: FILMS TO BUY", .lblStatusFilterIndex.Text)

                           SelectRow(0)
                           ' The editor shows the record's list. After Update, the grid still
                           ' holds one row under the same filter instead of going back to all
                           ' wishlists.
                           WorkDialog(Of frmDBManager)(Sub(f)
                                                           Assert.Equal("FILMS TO BUY", f.cbWLList.Text)
                                                           f.txtWLTitle.Text = "Philadelphia"
                                                           f.btnDBManUpdate.PerformClick()
                                                       End Sub)
                           .tsbRecordEdit.PerformClick()
                           Assert.Equal("Philadelphia", Sql("SELECT Title FROM WishlistData WHERE Artist = 'Tom Hanks'"))
                           Assert.Equal(1, g_dtWishlists.Rows.Count)
                           Assert.Equal("Filter: FILMS TO BUY", .lblStatusFilterIndex.Text)

                           ' The options window gets the focus back (after a message box, say) before OK.
                           .WLAllTSMI.PerformClick()
                           ' Two lists are stored, yet three entries are expected. The count is
                           ' read after the second activation, so entries added again on each
                           ' activation would push it above 3.
                           Dim intItems As Integer = 0
                           WorkDialog(Of frmWishlistOption)(Sub(f)
                                                               Activate(f)
                                                               f.optbtnWLDBSelChoose.Checked = True
                                                               f.cbWishlistDBSelChoose.SelectedIndex = f.cbWishlistDBSelChoose.FindStringExact("FILMS TO BUY")
                                                               Activate(f)
                                                               intItems = f.cbWishlistDBSelChoose.Items.Count
                                                               f.btnWishlistDSOK.PerformClick()
                                                           End Sub)
                           ' Choosing a list in the options window and clicking OK shows that list
                           ' alone, just as the toolbar box did.
                           .tsmiWishlist.PerformClick()
                           Assert.Equal(3, intItems)
                           Assert.Equal("Filter: FILMS TO BUY", .lblStatusFilterIndex.Text)
                       End With
                   End Sub)
    End Sub

    <Fact>
    Public Sub CassetteManagerAddsAndEditsACustomCassette()
        RunProgram(Sub()
                       StartProgram()
                       ' The custom audio cassette index is opened first, so Add brings up the
                       ' cassette editor.
                       Forms.MainForm.AudioCustomTSMI.PerformClick()
                       WorkDialog(Of frmCassetteManager)(Sub(f)
                                                             f.txtCuAuHeading.Text = "Summer Mix 1985"
                                                             f.txtCuAuTitle1.Text = "Pink Moon"
                                                             f.txtCuAuArtist1.Text = "Nick Drake"
                                                             f.txtCuAuTitle2.Text = "Northern Sky"
                                                             f.txtCuAuTitle3.Text = "River Man"
                                                             ' Only the first track has an artist. The check
                                                             ' reads back the heading, the three titles and that
                                                             ' one artist.
                                                             f.btnCassManAddNew.PerformClick()
                                                         End Sub)
                       Forms.MainForm.tsbRecordAdd.PerformClick()
                       Assert.Equal("Summer Mix 1985|Pink Moon|Nick Drake|Northern Sky|River Man", Sql("SELECT Heading || '|' || Title1 || '|' || Artist1 || '|' || Title2 || '|' || Title3 FROM Cassette_Audio_Custom"))
                       Assert.Equal(2, Forms.MainForm.dgvMain.Rows.Count)

                       SelectRow(0)
                       WorkDialog(Of frmCassetteManager)(Sub(f)
                                                             Assert.Equal("Northern Sky", f.txtCuAuTitle2.Text)
                                                             ' The ID label must match the ID of the one saved
                                                             ' row, and the count of 1 afterwards shows that
                                                             ' Update added no copy.
                                                             Assert.Equal(CStr(Sql("SELECT ID FROM Cassette_Audio_Custom")), f.lblCuAuCassID.Text)
                                                             f.txtCuAuTitle2.Text = "Hazey Jane"
                                                             f.btnCassManUpdate.PerformClick()
                                                         End Sub)
                       Forms.MainForm.tsbRecordEdit.PerformClick()
                       Assert.Equal("Hazey Jane", Sql("SELECT Title2 FROM Cassette_Audio_Custom"))
                       Assert.Equal(1L, Sql("SELECT COUNT(*) FROM Cassette_Audio_Custom"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub TagEditorSavesTheCompressedAudioRecord()
        RunProgram(Sub()
                       StartProgram()
                       ' The title is in lower case and the artist is misspelt. DB_MP3_Open loads
                       ' the compressed audio index into the grid directly, without a menu click.
                       Sql("INSERT INTO MP3Col (TrackTitle, TrackArtist, Genre, FilePath) VALUES ('pink moon', 'nick drak', 'FOLK', '/music/pink moon.mp3')")
                       DB_MP3_Open()
                       SelectRow(0)
                       WorkDialog(Of frmTagEditor)(Sub(f)
                                                       Assert.Equal("pink moon", f.txtTagEdTitle.Text)
                                                       Assert.Equal("FOLK", f.cbTagEdGenre.Text)
                                                       f.txtTagEdArtist.Text = "Nick Drake"
                                                       f.btnTagEdUpdate.PerformClick()
                                                   End Sub)

                       Forms.MainForm.tsbRecordEdit.PerformClick()

                       ' Only the artist changes: the title stays 'pink moon' in lower case and
                       ' the genre stays FOLK.
                       Assert.Equal("pink moon|Nick Drake|FOLK", Sql("SELECT TrackTitle || '|' || TrackArtist || '|' || Genre FROM MP3Col"))
                   End Sub)
    End Sub

End Class
