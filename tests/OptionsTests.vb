Imports Microsoft.Win32

''' <summary>
''' Each test runs inside RunProgram and starts the program with StartProgram. It opens an options
''' page through WithOptions, then checks the outcome in the database, the registry, the collected
''' dialog texts or the main form.
''' </summary>
Public Class OptionsTests

    <Fact>
    Public Sub OptionsChoicesHoldAfterARestart()
        RunProgram(Sub()
                       ' CreateDirectory returns the folder whether or not it already exists, so
                       ' FullName is a full path. That path goes into the folder picker and is
                       ' also the value expected back from Settings and the registry.
                       Dim notes As String = Directory.CreateDirectory(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory), "Notes")).FullName
                       ' DefaultSettings sits in Finally, so it runs even when an assertion throws
                       ' and the changed options do not carry into later tests.
                       Try
                           StartProgram()
                           ' A start reads the settings the first one saved.
                           Settings.Reload()

                           ' The callback receives the open options form as f, so its controls can
                           ' be set directly instead of through real dialogs.
                           WithOptions("OptionsTSMI", Sub(f)
                                                          f.checkOptGenEscapePrompt.Checked = True
                                                          ' The dialog colour is set before the button is
                                                          ' clicked, so the header colour the button applies
                                                          ' is Orange, as asserted after the restart.
                                                          f.ColorDialogOptions.Color = Color.Orange
                                                          f.btnOptAppColorHead.PerformClick()
                                                          f.btnOptAppHeadTxtAlign.PerformClick()
                                                          ' A Label has no PerformClick, so the middle-centre
                                                          ' choice is clicked through ClickControl.
                                                          ClickControl(f.lblOptAppAlignMC)
                                                          f.FolderBrowserDialogOptions.SelectedPath = notes
                                                          f.btnOptFolNote.PerformClick()
                                                          f.checkOptBackupAuto.Checked = True
                                                          ' Index 1 of the interval list is the entry stored
                                                          ' in the registry as "Weekly".
                                                          f.cbOptBackupInterval.SelectedIndex = 1
                                                          ' OK saves the choices. The restart below shows
                                                          ' whether they were written and not just held by the
                                                          ' open form.
                                                          f.btnOptionsOK.PerformClick()
                                                      End Sub)
                           ' Saving must not have raised any dialog whose text contains "Error".
                           Assert.DoesNotContain(Dialogs, Function(d) d.Contains("Error"))
                           Settings.Reload()
                           ' Closing the main form and starting again stands for a restart, so the
                           ' header style checked next must come from saved settings.
                           Forms.MainForm.Close()
                           StartProgram()

                           ' ToArgb is compared because a named Color such as Color.Orange does
                           ' not equal a colour built from the same ARGB value, even when the
                           ' channels match.
                           Assert.Equal(Color.Orange.ToArgb, Forms.MainForm.dgvMain.ColumnHeadersDefaultCellStyle.BackColor.ToArgb)
                           Assert.Equal(DataGridViewContentAlignment.MiddleCenter, Forms.MainForm.dgvMain.ColumnHeadersDefaultCellStyle.Alignment)
                           Settings.Reload()
                           Assert.Equal(Color.Orange.ToArgb, Settings.HeadBackColor.ToArgb)
                           Assert.Equal(notes, Settings.NoteFolder)
                           Assert.True(Settings.WarnOnExit)
                           ' Each pair is a registry value name and the text expected under it.
                           ' The colour is stored by its name, and the alignment by its enum name.
                           For Each value As String() In {({"WarnOnExit", "True"}), ({"AutoBackup", "True"}), ({"BackupInterval", "Weekly"}), ({"NoteFolder", notes}), ({"HeadBackColor", "Orange"}), ({"AlignHeadText", "MiddleCenter"})}
                               ' The default "" only applies when the value is absent, so a
                               ' missing value fails the comparison rather than passing silently.
                               Assert.Equal(value(1), Registry.GetValue(KeyName, value(0), ""))
                           Next
                           ' BackupPeriodStart must parse to today's date. CDate of an empty
                           ' string throws, so a missing value also fails here.
                           Assert.Equal(Date.Today, CDate(Registry.GetValue(KeyName, "BackupPeriodStart", "")))
                           ' Answer is set to No and Dialogs is cleared, so only the exit prompt
                           ' is seen and it is turned down. The form staying visible shows the
                           ' exit was cancelled because WarnOnExit is on.
                           Answer = DialogResult.No
                           Dialogs.Clear()
                           Forms.MainForm.ExitTSMI.PerformClick()
                           Assert.Contains(Dialogs, Function(d) d.Contains("Do you really want to exit Media Manager?"))
                           Assert.True(Forms.MainForm.Visible)
                       Finally
                           DefaultSettings()
                       End Try
                   End Sub)
    End Sub

    <Fact>
    Public Sub CatalogNumberCheckListsAddsAndCopiesMissingNumbers()
        RunProgram(Sub()
                       ' A random temporary folder keeps the report file from meeting one left by
                       ' an earlier run.
                       Dim folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
                       ' The first album has an empty catalog number and the second has none at
                       ' all. Both are expected in the list, so empty and absent count alike.
                       Sql("insert into CDCol (Artist, Album, Catalog_Number) values ('Queen', 'A Night at the Opera', ''); insert into CDCol (Artist, Album) values ('abba', 'Arrival');")
                       StartProgram()
                       Dim listed As Integer

                       WithOptions("CatNrTSMI", Sub(f)
                                                    ' Index 0 is the compact disc collection, as the
                                                    ' report's file name later shows.
                                                    f.cbOptCatSelectDB.SelectedIndex = 0
                                                    listed = f.dgvOptCatNr.Rows.Count
                                                    ' Row 1 is the second album inserted, so the number
                                                    ' typed next goes to it and not to the first.
                                                    f.dgvOptCatNr.CurrentCell = f.dgvOptCatNr.Rows(1).Cells(0)
                                                    f.btnOptCatAddNr.PerformClick()
                                                    f.FolderBrowserDialogOptions.SelectedPath = folder
                                                    ' The copy writes the report into the chosen folder
                                                    ' under a name built from the collection.
                                                    f.btnOptCatCopyFile.PerformClick()
                                                End Sub,
                                    Sub(f)
                                        ' The second callback handles other forms that open. The
                                        ' input box gets a lowercase number, which is expected
                                        ' back in upper case.
                                        If TypeOf f Is frmUserInput Then
                                            DirectCast(f, frmUserInput).txtUserInput.Text = "abc-123"
                                            DirectCast(f, frmUserInput).btnUserInputOK.PerformClick()
                                        End If
                                    End Sub)

                       Assert.Equal(2, listed)
                       ' Ordered by ID, the first album keeps its empty number while the second
                       ' now holds ABC-123.
                       Assert.Equal({"", "ABC-123"}, Sql("select Catalog_Number from CDCol order by ID"))
                       Dim report As String = File.ReadAllText(Path.Combine(folder, "Missing Catalog Numbers - COMPACT DISC.txt"))
                       Assert.Contains("<no catalog number>", report)
                       Assert.Contains("ABC-123", report)
                       ' The last visible column closes each line with no bar.
                       Assert.DoesNotContain(report.Split({vbCrLf, vbLf}, StringSplitOptions.None), Function(l) l.EndsWith("|"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub CatalogNumberCheckOfAnEmptyCollectionSaysSo()
        RunProgram(Sub()
                       StartProgram()
                       Dim status As String = ""

                       WithOptions("CatNrTSMI", Sub(f)
                                                    ' Index 2 is the vinyl record collection, as the
                                                    ' expected status text names it.
                                                    f.cbOptCatSelectDB.SelectedIndex = 2
                                                    status = f.tsslStatusCatNr.Text
                                                    Assert.Equal(0, f.dgvOptCatNr.Rows.Count)
                                                    ' With no rows listed, the add button must stay
                                                    ' disabled.
                                                    Assert.False(f.btnOptCatAddNr.Enabled)
                                                End Sub)

                       Assert.Equal("No records without catalog number was found in the VINYL RECORD database.", status)
                       Assert.DoesNotContain(Dialogs, Function(d) d.Contains("Error"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub WishlistEliminatorFindsAnOwnedItemAndRemovesIt()
        RunProgram(Sub()
                       ' The wishlist title lacks the leading "A" of the owned album, yet a match
                       ' is expected, so the search does not need exact equality. The second wish
                       ' has no owned counterpart.
                       Sql("insert into CDCol (Artist, Album) values ('Queen', 'A Night at the Opera');" &
                           "insert into WishlistData (List_Name, Artist, Title, Media) values ('Music', 'Queen', 'Night at the Opera', 'Audio');" &
                           "insert into WishlistData (List_Name, Artist, Title, Media) values ('Music', 'Prince', 'Purple Rain', 'Audio');")
                       StartProgram()
                       ' Yes answers the removal confirmation in advance.
                       Answer = DialogResult.Yes
                       Dim found As New List(Of String)

                       WithOptions("WLElimTSMI", Sub(f)
                                                     f.btnOptWLESearch.PerformClick()
                                                     For Each r As DataGridViewRow In f.dgvOptWLE.Rows
                                                         ' Column 0 holds the wishlist title and column 2 the
                                                         ' owned album it matched, giving "Night at the
                                                         ' Opera/A Night at the Opera".
                                                         found.Add(r.Cells(0).Value & "/" & r.Cells(2).Value)
                                                     Next
                                                     f.dgvOptWLE.Rows(0).Selected = True
                                                     f.btnOptWLERemove.PerformClick()
                                                 End Sub)

                       Assert.Equal({"Night at the Opera/A Night at the Opera"}, found)
                       ' Only the unmatched wish remains after removing the selected row.
                       Assert.Equal({"Prince"}, Sql("select Artist from WishlistData"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub EraseAllWishlistsEmptiesTheWishlists()
        RunProgram(Sub()
                       Sql("insert into WishlistData (List_Name, Artist, Title, Media) values ('Music', 'Queen', 'Innuendo', 'Audio');" &
                           "insert into WishlistData (List_Name, Artist, Title, Media) values ('Music', 'Prince', 'Purple Rain', 'Audio');")
                       StartProgram()
                       ' The wishlists in the main window, the last one current.
                       Forms.MainForm.WLAllTSMI.PerformClick()
                       ' The wishlists are shown in the main grid with the second row current
                       ' before erasing. After the erase, the grid is expected to have no columns.
                       Forms.MainForm.dgvMain.CurrentCell = Forms.MainForm.dgvMain(1, 1)
                       Answer = DialogResult.Yes
                       ' The flag makes only the first wait form get activated, even if more wait
                       ' forms appear.
                       Dim waited As Boolean = False

                       WithOptions("WLElimTSMI", Sub(f) f.btnOptWLEErase.PerformClick(),
                                   Sub(f)
                                       If TypeOf f Is frmWait AndAlso Not waited Then
                                           waited = True
                                           Activate(f)
                                       End If
                                   End Sub)

                       Assert.Empty(Sql("select ID from WishlistData"))
                       Assert.Contains(Dialogs, Function(d) d.Contains("All data has been erased from the Wishlist database."))
                       Assert.Equal(0, Forms.MainForm.dgvMain.Columns.Count)
                   End Sub)
    End Sub

    <Fact>
    Public Sub CassetteToDiscListsAndMarksOriginalAudioCassettes()
        RunProgram(Sub()
                       ' Queen is already marked as on disc and Toto is not. The first search
                       ' lists only Toto, while the obtained search lists both.
                       Sql("insert into Cassette_Audio_Original (Artist, Album, On_Disc) values ('Queen', 'A Night at the Opera', 'CD');" &
                           "insert into Cassette_Audio_Original (Artist, Album, On_Disc) values ('Toto', 'IV', '');")
                       StartProgram()
                       Dim notOnDisc As String = "", onDisc As String = ""

                       WithOptions("CassDiscTSMI", Sub(f)
                                                       f.btnOptCassAudio.PerformClick()
                                                       notOnDisc = String.Join(",", f.dgvOptCass.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("Artist").Value))
                                                       ' Row 0 is Toto, the only listed row, so updating it
                                                       ' sets its On_Disc to CD, as checked at the end.
                                                       f.dgvOptCass.Rows(0).Selected = True
                                                       f.btnOptCassUpdate.PerformClick()
                                                       ' With the obtained box checked, the repeat search
                                                       ' includes cassettes already on disc.
                                                       f.checkOptCassObtained.Checked = True
                                                       f.btnOptCassAudio.PerformClick()
                                                       onDisc = String.Join(",", f.dgvOptCass.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("Artist").Value))
                                                   End Sub)

                       Assert.Equal("Toto", notOnDisc)
                       Assert.Equal("Queen,Toto", onDisc)
                       Assert.Equal({"CD", "CD"}, Sql("select On_Disc from Cassette_Audio_Original order by ID"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub VACheckListsCompilationsWithoutTracks()
        RunProgram(Sub()
                       ' Only "Now 5" is expected. "Now 3" has a track in VACompSong, and the
                       ' Queen album is not a Various Artists compilation.
                       Sql("insert into CDCol (Artist, Album) values ('Various Artists', 'Now 5');" &
                           "insert into CDCol (Artist, Album) values ('Various Artists', 'Now 3');" &
                           "insert into CDCol (Artist, Album) values ('Queen', 'Innuendo');" &
                           "insert into VACompSong (Song_Title, Artist, Album) values ('Hello', 'Lionel Richie', 'Now 3');")
                       StartProgram()
                       Dim listed As New List(Of String)

                       WithOptions("VACheckTSMI", Sub(f)
                                                      f.btnOptCompSongSearch.PerformClick()
                                                      For Each r As DataGridViewRow In f.dgvOptCompSong.Rows
                                                          listed.Add(r.Cells(0).Value)
                                                      Next
                                                  End Sub)

                       Assert.Equal({"Now 5"}, listed)
                   End Sub)
    End Sub

    <Fact>
    Public Sub VACheckSeesTracksAddedAfterASearchOfNoTracks()
        RunProgram(Sub()
                       Sql("insert into CDCol (Artist, Album) values ('Various Artists', 'Now 5');")
                       StartProgram()
                       Dim status As String = ""
                       Dim listed As Integer

                       ' The first search runs with VACompSong empty and reports "The databases
                       ' contain no records." A track is then added with the window still open.
                       ' The second search must list "Now 5", which still has no tracks, so the
                       ' search reads the data again each time.
                       WithOptions("VACheckTSMI", Sub(f)
                                                      f.btnOptCompSongSearch.PerformClick()
                                                      status = f.tsslStatusCompSong.Text
                                                      Sql("insert into VACompSong (Song_Title, Artist, Album) values ('Hello', 'Lionel Richie', 'Now 3');")
                                                      f.btnOptCompSongSearch.PerformClick()
                                                      listed = f.dgvOptCompSong.Rows.Count
                                                  End Sub)

                       Assert.Equal("The databases contain no records.", status)
                       Assert.Equal(1, listed)
                   End Sub)
    End Sub

    <Theory>
    <InlineData("tssbOptions", "pnlOptionsGen")>
    <InlineData("tsmiCatNum", "pnlOptionsCat")>
    <InlineData("tsmiWLEliminate", "pnlOptionsWLE")>
    <InlineData("tsmiCassToDisc", "pnlOptionsCass")>
    <InlineData("tsmiVACheck", "pnlOptionsCompSong")>
    Public Sub ToolbarOptionsItemsOpenTheirPage(ByVal item As String, ByVal page As String)
        RunProgram(Sub()
                       Dim front As String = ""
                       StartProgram()

                       ' FrontPage reports the name of the options panel in front after the
                       ' toolbar item named in the data is used.
                       WithOptions(item, Sub(f) front = FrontPage(f))

                       Assert.Equal(page, front)
                   End Sub)
    End Sub

End Class
