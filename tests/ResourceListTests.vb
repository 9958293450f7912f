Imports Microsoft.Win32

Public Class ResourceListTests

    ''' <summary>
    ''' Each call opens its own connection to amm_main_db.mdb under strApplicationPath, runs one
    ''' statement and closes it. ExecuteScalar returns the first column of the first row. SQLite
    ''' counts arrive as Long, which is why the assertions compare them with literals such as 1L.
    ''' </summary>
    Private Shared Function Sql(ByVal strQuery As String) As Object
        Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & strApplicationPath & "/amm_main_db.mdb")
            cn.Open()
            Using cmd As New Mono.Data.Sqlite.SqliteCommand(strQuery, cn)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>Answers the next frmUserInput as a user does: types the name, picks the media, clicks OK.</summary>
    Private Shared Sub TypeIn(ByVal strText As String, Optional ByVal strMedia As String = "")
        ' The handler replaces whatever OnDialog held before. TypeIn must therefore be called just
        ' before the click that opens the input box, and a later TypeIn overrides an earlier one.
        OnDialog = Sub(f)
                       Dim frm As frmUserInput = TryCast(f, frmUserInput)
                       ' Other forms that appear while this handler is set are passed over
                       ' untouched.
                       If frm Is Nothing Then Return
                       frm.txtUserInput.Text = strText
                       ' An empty strMedia leaves the combo box as the form set it, so only the
                       ' wishlist test, which needs a media, passes one.
                       If strMedia <> "" Then frm.cbUserInput.Text = strMedia
                       ' OK is clicked rather than the form being closed, so the typed text takes
                       ' the same path as a user's confirmation.
                       frm.btnUserInputOK.PerformClick()
                   End Sub
    End Sub

    ''' <summary>
    ''' Starts the program with its list tables empty, as a new process has them (the tests share
    ''' one), and with the grid colours a first start has: Mono's settings store empties every
    ''' setting not read before a Save (start-up saves), and the grids refuse an empty colour. That
    ''' store is mended elsewhere; the grids of these jobs only need their colours back.
    ''' </summary>
    Private Shared Sub Start()
        ' Clearing follows StartProgram so that whatever start-up filled is emptied, and every
        ' test begins from the same empty lists.
        StartProgram()
        ClearListEditorConnections()
        ' Only settings typed as Color are rewritten. Each gets its default value string, a colour
        ' name or #RRGGBB code that ColorTranslator.FromHtml turns into a Color. Settings of every
        ' other type keep whatever they hold.
        For Each spSetting As System.Configuration.SettingsProperty In SyvoRix.My.MySettings.Default.Properties
            If spSetting.PropertyType Is GetType(Color) Then SyvoRix.My.MySettings.Default(spSetting.Name) = ColorTranslator.FromHtml(spSetting.DefaultValue)
        Next
    End Sub

    Private Shared Sub ShowListManager()
        ' Dialogs is emptied after the form shows, so messages raised while it opens don't count
        ' toward the exact totals that tests assert.
        Forms.frmListManager.Show()
        Dialogs.Clear()
    End Sub

    Private Shared Sub AddMP3(ByVal ParamArray strTitleArtist As String())
        ' Arguments are read as title, artist pairs: AddMP3("ANGEL", "SADE", "TEARDROP", "SADE")
        ' inserts two rows, with i at 0 and then 2. An odd count makes the last i + 1 run past the
        ' array and throw.
        For i As Integer = 0 To strTitleArtist.Length - 1 Step 2
            Sql("INSERT INTO MP3Col (TrackTitle, TrackArtist) VALUES ('" & strTitleArtist(i) & "', '" & strTitleArtist(i + 1) & "')")
        Next
        ' DB_MP3_Open runs once, after every insert, so what it loads already holds all the new
        ' tracks.
        DB_MP3_Open()
    End Sub

    ''' <summary>The wait form does its work when activated, which the window manager does for a user.</summary>
    Private Shared Sub AnswerYesAndRunWait()
        ' Answer is set before the click, so a Yes/No question raised by that click is answered
        ' Yes.
        Answer = DialogResult.Yes
        ' Only frmWait is activated; other forms shown meanwhile are left alone by this handler.
        OnDialog = Sub(f) If TypeOf f Is frmWait Then Activate(f)
    End Sub

    <Fact>
    Public Sub ToolbarOpensTheResourceListManager()
        RunProgram(Sub()
                       Start()
                       ' It starts at -1, a count no list box can have, so a list manager that
                       ' never appears fails the assertion instead of matching an empty table.
                       Dim intItems As Integer = -1
                       OnDialog = Sub(f) If TypeOf f Is frmListManager Then intItems = CType(f, frmListManager).lbListEditor.Items.Count

                       Forms.MainForm.tsbListMan.PerformClick()

                       ' No list type was picked, so the list box is compared with Genre_Audio,
                       ' the list the manager opens on.
                       Assert.Equal(CInt(Sql("SELECT COUNT(*) FROM Genre_Audio")), intItems)
                   End Sub)
    End Sub

    <Fact>
    Public Sub AddPutsTheNewGenreInTheListAndTheDatabase()
        RunProgram(Sub()
                       Start()
                       ShowListManager()
                       ' With no list type picked, the name goes to the genre list. It is typed in
                       ' lower case and must be stored and shown upper-cased as TRIP HOP.
                       TypeIn("trip hop")

                       Forms.frmListManager.ListAddNewTSMI.PerformClick()

                       Assert.Equal(1L, Sql("SELECT COUNT(*) FROM Genre_Audio WHERE Genre_Audio = 'TRIP HOP'"))
                       Assert.NotEqual(-1, Forms.frmListManager.lbListEditor.FindStringExact("TRIP HOP"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub TheRecordEditorsNewButtonAddsALabelToItsList()
        RunProgram(Sub()
                       Start()
                       Forms.MainForm.DVDCollectionTSMI.PerformClick()
                       Forms.frmDBManager.Show()
                       Forms.frmDBManager.tcDatabaseManager.SelectedTab = Forms.frmDBManager.tpDVDCol
                       ' The DVD tab is selected first, as a user would before reaching the DVD
                       ' label button. The label must then appear upper-cased in both the editor's
                       ' combo box and the Labels table.
                       TypeIn("criterion")

                       Forms.frmDBManager.btnDVDNewLabel.PerformClick()

                       Assert.NotEqual(-1, Forms.frmDBManager.cbDVDLabel.FindStringExact("CRITERION"))
                       Assert.Equal(1L, Sql("SELECT COUNT(*) FROM Labels WHERE Labels = 'CRITERION'"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub AddRefusesAnEmptyOrAnExistingName()
        RunProgram(Sub()
                       Start()
                       ShowListManager()
                       Forms.frmListManager.radbtnListEra.Checked = True
                       ' Era's row count before the attempts is the baseline; neither attempt may
                       ' change the table or the in-memory g_dtEra.
                       Dim intEras As Long = Sql("SELECT COUNT(*) FROM Era")

                       ' An empty name comes first, then "sixties", which the expected duplication
                       ' message shows is already an era.
                       TypeIn("")
                       Forms.frmListManager.tsmiListAdd.PerformClick()
                       TypeIn("sixties")
                       Forms.frmListManager.tsmiListAdd.PerformClick()

                       Assert.Equal(intEras, Sql("SELECT COUNT(*) FROM Era"))
                       Assert.Equal(intEras, g_dtEra.Rows.Count)
                       ' Dialogs holds message texts in order of appearance. The two refusals
                       ' together must raise exactly three, and the third (index 2) must be the
                       ' duplication notice.
                       Assert.Equal(3, Dialogs.Count)
                       Assert.Equal("Duplication: The era already exist in the database.", Dialogs(2))
                   End Sub)
    End Sub

    <Fact>
    Public Sub AddWishlistKeepsItsMediaDropsSignsAndRefusesAnExistingName()
        RunProgram(Sub()
                       Start()
                       ShowListManager()
                       Forms.frmListManager.radbtnListWishlist.Checked = True

                       ' "new #romantic" is stored as NEW ROMANTIC with AUDIO. "NEW ROMANTIC'"
                       ' loses its apostrophe, becomes the same name and is refused, so VIDEO
                       ' never replaces AUDIO. "##" has nothing left once its signs go.
                       TypeIn("new #romantic", "AUDIO")
                       Forms.frmListManager.ListAddNewTSMI.PerformClick()
                       TypeIn("NEW ROMANTIC'", "VIDEO")
                       Forms.frmListManager.ListAddNewTSMI.PerformClick()
                       TypeIn("##", "VIDEO")
                       Forms.frmListManager.ListAddNewTSMI.PerformClick()

                       Assert.Equal("AUDIO", Sql("SELECT Media FROM Wishlists WHERE Wishlists = 'NEW ROMANTIC'"))
                       ' The count is taken after all three attempts, so a row added by the
                       ' refused duplicate or by the signs-only entry would show here.
                       Assert.Equal(2L, Sql("SELECT COUNT(*) FROM Wishlists"))
                       ' The main form's wishlist picker must list the new name too, not only the
                       ' table.
                       Assert.Contains("NEW ROMANTIC", Forms.MainForm.WLSelectTSCB.Items.Cast(Of String))
                       Assert.Contains(Dialogs, Function(d) d.StartsWith("Duplication: The wishlist already exist"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub RenamingANewGenreChangesTheCDsUsingIt()
        RunProgram(Sub()
                       Start()
                       ' The CD row is written directly, before the genre is added through the
                       ' manager, so the rename has to find it in CDCol by its value alone.
                       Sql("INSERT INTO CDCol (Artist, Album, Genre) VALUES ('MASSIVE ATTACK', 'MEZZANINE', 'TRIP HOP')")
                       ShowListManager()
                       TypeIn("trip hop")
                       Forms.frmListManager.ListAddNewTSMI.PerformClick()
                       ' FindStringExact gives -1 if the add failed, which leaves nothing selected
                       ' for the rename.
                       Forms.frmListManager.lbListEditor.SelectedIndex = Forms.frmListManager.lbListEditor.FindStringExact("TRIP HOP")

                       TypeIn("trip-hop")
                       Forms.frmListManager.ListRenameTSMI.PerformClick()

                       Assert.Equal(0L, Sql("SELECT COUNT(*) FROM Genre_Audio WHERE Genre_Audio = 'TRIP HOP'"))
                       Assert.Equal(1L, Sql("SELECT COUNT(*) FROM Genre_Audio WHERE Genre_Audio = 'TRIP-HOP'"))
                       ' The one CD must now carry the new spelling, with the old name gone from
                       ' Genre_Audio and the new one present once.
                       Assert.Equal("TRIP-HOP", Sql("SELECT Genre FROM CDCol"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub RenamingADistributorChangesTheCDsAndLPsBesideCompressedAudio()
        RunProgram(Sub()
                       Start()
                       ' EMI goes straight into Distributors and into one CD and one LP. The MP3
                       ' row has no distributor, so the change report must count exactly 2
                       ' occurrences: the CD and the LP.
                       Sql("INSERT INTO Distributors (Distributors) VALUES ('EMI')")
                       Sql("INSERT INTO CDCol (Artist, Album, Distributor) VALUES ('QUEEN', 'INNUENDO', 'EMI')")
                       Sql("INSERT INTO LPCol (Artist, Album, Distributor) VALUES ('PINK FLOYD', 'ANIMALS', 'EMI')")
                       AddMP3("TEARDROP", "MASSIVE ATTACK")
                       ShowListManager()
                       ' Distributor is selected before the lookup so that the list box shows
                       ' distributors when EMI is searched.
                       Forms.frmListManager.radbtnListDistributor.Checked = True
                       Forms.frmListManager.lbListEditor.SelectedIndex = Forms.frmListManager.lbListEditor.FindStringExact("EMI")

                       TypeIn("parlophone")
                       Forms.frmListManager.ListRenameTSMI.PerformClick()

                       Assert.Contains(Dialogs, Function(d) d.StartsWith("List Manager Change Results: [EMI] was replaced by [PARLOPHONE] at the following 2 occurrence(s)"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub DeletingAGenreMarksTheCDsUsingItDeleted()
        RunProgram(Sub()
                       Start()
                       Sql("INSERT INTO CDCol (Artist, Album, Genre) VALUES ('SADE', 'PROMISE', 'SOUL')")
                       ShowListManager()
                       Forms.frmListManager.lbListEditor.SelectedIndex = Forms.frmListManager.lbListEditor.FindStringExact("SOUL")
                       ' Answer is Yes so that the delete confirmation is accepted.
                       Answer = DialogResult.Yes

                       Forms.frmListManager.ListDeleteTSMI.PerformClick()

                       Assert.Equal(0L, Sql("SELECT COUNT(*) FROM Genre_Audio WHERE Genre_Audio = 'SOUL'"))
                       ' Rows that used the deleted genre keep a placeholder, instead of being
                       ' removed or still holding SOUL.
                       Assert.Equal("<deleted>", Sql("SELECT Genre FROM CDCol"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub CopyToTextFileWritesTheList()
        RunProgram(Sub()
                       Start()
                       ' The folder under strAppData becomes TextFileFolder, where the copy is
                       ' written. The Finally resets that shared setting to empty so later tests
                       ' in the process don't write here.
                       Dim strFolder As String = Path.Combine(strAppData, "Lists")
                       Directory.CreateDirectory(strFolder)
                       SyvoRix.My.MySettings.Default.TextFileFolder = strFolder
                       Try
                           ShowListManager()

                           Forms.frmListManager.ListCopyFileTSMI.PerformClick()

                           ' The file is named after the list. Its first line is the heading, and
                           ' BLUES must match one of the following lines exactly.
                           Dim strLines As String() = File.ReadAllLines(Path.Combine(strFolder, "List Audio Genre.txt"))
                           Assert.Equal("List: Audio Genre", strLines(0))
                           Assert.Contains("BLUES", strLines)
                       Finally
                           SyvoRix.My.MySettings.Default.TextFileFolder = ""
                       End Try
                   End Sub)
    End Sub

    <Fact>
    Public Sub BatchEditorSetsTheGenreOfTheFoundRecords()
        RunProgram(Sub()
                       Start()
                       ' There are two SADE CDs on POP and one MASSIVE ATTACK CD on ROCK.
                       ' Searching Artist for SADE and selecting the hits must turn exactly those
                       ' two into FOLK and leave ROCK unchanged.
                       Sql("INSERT INTO CDCol (Artist, Album, Genre) VALUES ('SADE', 'DIAMOND LIFE', 'POP'), ('SADE', 'PROMISE', 'POP'), ('MASSIVE ATTACK', 'MEZZANINE', 'ROCK')")
                       Forms.MainForm.CDCollectionTSMI.PerformClick()
                       Dim strEditing As String = ""
                       ' The handler only records which collection the batch editor reports when
                       ' the toolbar opens it. It is cleared afterwards so that the editor can be
                       ' shown and driven directly.
                       OnDialog = Sub(f) If TypeOf f Is frmBatchEdit Then strEditing = CType(f, frmBatchEdit).tslBatchDB.Text
                       Forms.MainForm.tsbBatchEdit.PerformClick()
                       Assert.Equal("CD Collection", strEditing)
                       OnDialog = Nothing

                       With Forms.frmBatchEdit
                           .Show()
                           .cbBatchCategory.SelectedItem = "Artist"
                           .cbBatchSearch.Text = "SADE"
                           ' The order is search, select, then choose the column and phrase, then
                           ' update; the update is expected to act on the rows the select step
                           ' marked.
                           .tsbBatchSearch.PerformClick()
                           .tsbBatchSelect.PerformClick()
                           .cbBatchChooseCol.SelectedItem = "Genre"
                           .txtBatchEditPhrase.Text = "FOLK"
                           .tsbBatchUpdate.PerformClick()
                       End With

                       Assert.Equal(2L, Sql("SELECT COUNT(*) FROM CDCol WHERE Genre = 'FOLK'"))
                       Assert.Equal("ROCK", Sql("SELECT Genre FROM CDCol WHERE Artist = 'MASSIVE ATTACK'"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub BatchDeleteRemovesTheSelectedRows()
        RunProgram(Sub()
                       Start()
                       ' Rows 0 and 2, marked below, are ANGEL and SMOOTH OPERATOR in insert
                       ' order, which leaves TEARDROP.
                       AddMP3("ANGEL", "MASSIVE ATTACK", "TEARDROP", "MASSIVE ATTACK", "SMOOTH OPERATOR", "SADE")

                       Forms.MainForm.tsmiBatchDelActivate.PerformClick()
                       Forms.MainForm.dgvMain.Rows(0).Selected = True
                       Forms.MainForm.dgvMain.Rows(2).Selected = True
                       AnswerYesAndRunWait()
                       Forms.MainForm.BatchDelSelectedTSMI.PerformClick()

                       Assert.Equal("TEARDROP", Sql("SELECT group_concat(TrackTitle) FROM MP3Col"))
                       ' RowCount includes the grid's new-row line, so 2 is the one remaining
                       ' track plus that line.
                       Assert.Equal(2, Forms.MainForm.dgvMain.RowCount)
                       ' Finishing the delete must turn multi-select off again.
                       Assert.False(Forms.MainForm.dgvMain.MultiSelect)
                   End Sub)
    End Sub

    <Fact>
    Public Sub BatchDeleteCancelsOrErasesTheWholeIndex()
        RunProgram(Sub()
                       Start()
                       AddMP3("ANGEL", "MASSIVE ATTACK", "SMOOTH OPERATOR", "SADE")

                       ' BatchDelActivateTSMI and tsmiBatchDelActivate are both expected to start
                       ' batch-delete mode; this test uses each of them once.
                       Forms.MainForm.BatchDelActivateTSMI.PerformClick()
                       Assert.True(Forms.MainForm.tsmiBatchDelEraseAll.Enabled)
                       Forms.MainForm.tsmiBatchDelCancel.PerformClick()
                       Assert.False(Forms.MainForm.BatchDelEraseAllTSMI.Enabled)
                       Assert.False(Forms.MainForm.dgvMain.MultiSelect)

                       Forms.MainForm.tsmiBatchDelActivate.PerformClick()
                       ' Only a current cell is set, with no rows selected, because erase-all is
                       ' expected to empty the whole index.
                       Forms.MainForm.dgvMain.CurrentCell = Forms.MainForm.dgvMain(1, 1)
                       AnswerYesAndRunWait()
                       Forms.MainForm.tsmiBatchDelEraseAll.PerformClick()

                       Assert.Equal(0L, Sql("SELECT COUNT(*) FROM MP3Col"))
                       ' Dialogs is emptied so the switch to the CD collection can be checked for
                       ' raising no message at all.
                       Dialogs.Clear()
                       Forms.MainForm.CDCollectionTSMI.PerformClick()
                       Assert.Equal("CD Collection Index", Forms.MainForm.lblLoadedDB.Text)
                       Assert.Empty(Dialogs)
                   End Sub)
    End Sub

    <Fact>
    Public Sub FindDuplicatesListsThem()
        RunProgram(Sub()
                       Start()
                       ' The second MASSIVE ATTACK TEARDROP differs only in case, and the SADE
                       ' TEARDROP has another artist, so one result row titled TEARDROP is
                       ' expected. UCase makes the check read the same whichever spelling comes
                       ' first.
                       AddMP3("TEARDROP", "MASSIVE ATTACK", "ANGEL", "MASSIVE ATTACK", "Teardrop", "Massive Attack", "TEARDROP", "SADE")
                       Dim strFound As String = ""
                       OnDialog = Sub(f)
                                      Dim frm As frmSearchResults = TryCast(f, frmSearchResults)
                                      If frm IsNot Nothing Then strFound = frm.Text & ": " & frm.dgvSearchResults.RowCount & " " & UCase(frm.dgvSearchResults.Rows(0).Cells("Title").Value)
                                  End Sub

                       Forms.MainForm.tsbDupCheck.PerformClick()

                       Assert.Equal("Duplicates - Compressed Audio: 1 TEARDROP", strFound)
                   End Sub)
    End Sub

    <Fact>
    Public Sub DeleteDuplicatesRemovesOnlyTheSelectedOne()
        RunProgram(Sub()
                       Start()
                       Registry.SetValue(KeyName, "DupDelete", "NoShow")
                       AddMP3("TEARDROP", "MASSIVE ATTACK", "ANGEL", "MASSIVE ATTACK", "TEARDROP", "MASSIVE ATTACK", "TEARDROP", "MASSIVE ATTACK")
                       Dim strID As String = "", intLeft As Integer = -1
                       OnDialog = Sub(f)
                                      Dim frm As frmSearchResults = TryCast(f, frmSearchResults)
                                      ' strID doubles as a once-only guard, so any search results
                                      ' form shown after the first delete is left alone.
                                      If frm Is Nothing OrElse strID <> "" Then Return
                                      ' The last row is taken so that the deleted entry's ID is
                                      ' known and can be checked in the table afterwards.
                                      Dim rowLast As DataGridViewRow = frm.dgvSearchResults.Rows(frm.dgvSearchResults.RowCount - 1)
                                      frm.dgvSearchResults.CurrentCell = rowLast.Cells("Title")
                                      strID = rowLast.Cells("ID").Value
                                      frm.tsbSearchResDupDelete.PerformClick()
                                      intLeft = frm.dgvSearchResults.RowCount
                                  End Sub
                       Forms.MainForm.DupCheckTSMI.PerformClick()

                       Assert.Equal(1, intLeft)
                       Assert.Equal(0L, Sql("SELECT COUNT(*) FROM MP3Col WHERE ID = " & strID))
                       Assert.Equal(2L, Sql("SELECT COUNT(*) FROM MP3Col WHERE TrackTitle = 'TEARDROP'"))
                       ' RowCount - 1 drops the main grid's new-row line: 4 tracks minus the
                       ' deleted one gives 3.
                       Assert.Equal(3, Forms.MainForm.dgvMain.RowCount - 1)
                   End Sub)
    End Sub

End Class
