Imports System.Reflection
Imports Microsoft.Win32
Imports Mono.Data.Sqlite

''' <summary>Small helpers for the database and options tests: the files, the menus, the pages.</summary>
Friend Module ProgramData

    ''' <summary>A file of the application folder, as a path SQLite and File take.</summary>
    Public Function AppFile(ByVal name As String) As String
        ' Joins the name to the application path and turns backslashes into slashes: "C:\App" and
        ' "a.mdb" give "C:/App/a.mdb".
        Return (strApplicationPath & "\" & name).Replace("\", "/")
    End Function

    ''' <summary>Runs SQL on one of the application's database files, as sqlite3 would; gives the first column.</summary>
    Public Function Sql(ByVal text As String, Optional ByVal file As String = "amm_main_db.mdb") As List(Of String)
        ' Collects column 0 of each row the reader returns. Statements with no result rows, such
        ' as inserts or deletes, give an empty list.
        Dim rows As New List(Of String)
        Using cn As New SqliteConnection("Data Source=" & AppFile(file))
            cn.Open()
            Using cmd As New SqliteCommand(text, cn)
                Using r As SqliteDataReader = cmd.ExecuteReader()
                    While r.Read()
                        ' A NULL value comes back as DBNull, whose ToString is an empty string, so
                        ' NULLs appear as "".
                        rows.Add(r.GetValue(0).ToString)
                    End While
                End Using
            End Using
        End Using
        Return rows
    End Function

    ''' <summary>Clicks a MainForm menu or toolbar item by name; a split button's face raises ButtonClick.</summary>
    Public Sub ClickItem(ByVal name As String)
        ' The item is found by name as a non-public instance property of MainForm. A wrong name
        ' makes GetProperty return Nothing, and the GetValue call then throws.
        Dim item As ToolStripItem = GetType(MainForm).GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Forms.MainForm)
        ' PerformClick on a split button raises Click, not ButtonClick, so the button's face is
        ' pressed with PerformButtonClick.
        If TypeOf item Is ToolStripSplitButton Then
            DirectCast(item, ToolStripSplitButton).PerformButtonClick()
        Else
            item.PerformClick()
        End If
    End Sub

    ''' <summary>Clicks a control that has no PerformClick (a label).</summary>
    Public Sub ClickControl(ByVal c As Control)
        ' OnClick is protected on Control, so it is reached by reflection to raise Click with
        ' empty arguments.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>The name of the Options page in front.</summary>
    Public Function FrontPage(ByVal f As Form) As String
        ' Controls are kept in z-order with the frontmost first, so the first child whose name
        ' starts with "pnlOptions" is the page in front. If there is none, First throws
        ' InvalidOperationException.
        Return f.Controls.Cast(Of Control).First(Function(c) c.Name.StartsWith("pnlOptions")).Name
    End Function

    ''' <summary>
    ''' Clicks a MainForm item that opens Options and does the work on the Options window, as a user
    ''' would, then closes it; the other modal windows get the test's Answer (and others, if given).
    ''' The work runs from the window's message loop, where the windows it opens are answered too.
    ''' </summary>
    Public Sub WithOptions(ByVal item As String, ByVal work As Action(Of frmOptions), Optional ByVal others As Action(Of Form) = Nothing)
        ' The test's Answer is saved so it can be given to other windows while Options is open,
        ' and restored at the end.
        Dim answerOthers As DialogResult = Answer
        Dim started As Boolean = False
        Dim failure As Exception = Nothing
        OnDialog = Sub(f)
                       If TypeOf f Is frmOptions Then
                           ' Answer is set to None while the Options window is the one being
                           ' handled, so the test's answer is not applied to it.
                           Answer = DialogResult.None
                           ' started lets the work run once, even if Options is shown again during
                           ' it.
                           If Not started Then
                               started = True
                               ' BeginInvoke queues the work on the Options window's message loop,
                               ' so it runs once the window is up and its modal loop is running.
                               ' The click below returns only after the work has run and the Close
                               ' in Finally has ended the window.
                               f.BeginInvoke(Sub()
                                                 Try
                                                     work(DirectCast(f, frmOptions))
                                                 Catch ex As Exception
                                                     ' The exception is kept rather than left to escape
                                                     ' inside the message loop, and it is rethrown after
                                                     ' the click returns.
                                                     failure = ex
                                                 Finally
                                                     ' Closing in Finally ends the modal window whether
                                                     ' the work passed or failed, so the click can
                                                     ' return.
                                                     f.Close()
                                                 End Try
                                             End Sub)
                           End If
                       Else
                           ' Every other window gets the saved answer, then the optional others
                           ' action.
                           Answer = answerOthers
                           If others IsNot Nothing Then others(f)
                       End If
                   End Sub
        ClickItem(item)
        ' Clearing the handler and restoring Answer keep later steps of the test from being
        ' handled this way.
        OnDialog = Nothing
        Answer = answerOthers
        ' Wraps the caught exception and keeps it as the inner exception, so the failure names the
        ' Options window.
        If failure IsNot Nothing Then Throw New Exception("On the Options window: " & failure.Message, failure)
        ' If the item never opened Options, the work never ran and the test fails here.
        Assert.True(started, "Options did not open")
    End Sub

    ''' <summary>The program's settings (My.Settings).</summary>
    Public ReadOnly Property Settings As SyvoRix.My.MySettings
        Get
            Return SyvoRix.My.MySettings.Default
        End Get
    End Property

    ''' <summary>Puts the settings a test changed back to their defaults for the tests after it.</summary>
    Public Sub DefaultSettings()
        ' Reset returns every setting to its default, and blnAutoBackupActive is cleared as well.
        Settings.Reset()
        blnAutoBackupActive = False
    End Sub

End Module

''' <summary>
''' Each test seeds the application's database files through Sql and starts the program inside
''' RunProgram. It then clicks menu or toolbar items and checks the grid, the loaded-collection
''' label, the dialogs and the files written.
''' </summary>
Public Class DatabaseTests

    ''' <summary>
    ''' Seeds each collection table with one row, except CDCol, which gets two. The lower-case
    ''' artist is inserted second there, and the order check below relies on that.
    ''' </summary>
    Private Const Rows As String =
        "insert into CDCol (Artist, Album, Catalog_Number) values ('Queen', 'A Night at the Opera', '');" &
        "insert into CDCol (Artist, Album, Catalog_Number) values ('abba', 'Arrival', '');" &
        "insert into DVDCol (Starring, Title) values ('Harrison Ford', 'Blade Runner');" &
        "insert into LPCol (Artist, Album) values ('Pink Floyd', 'The Wall');" &
        "insert into VACompSong (Song_Title, Artist, Album) values ('Hello', 'Lionel Richie', 'Now 3');" &
        "insert into Cassette_Audio_Original (Artist, Album) values ('Dire Straits', 'Brothers in Arms');" &
        "insert into Cassette_Audio_Custom (Heading, Title1) values ('Road Mix', 'Africa');" &
        "insert into Cassette_Video_Original (Starring, Title) values ('Tom Hanks', 'Big');" &
        "insert into Cassette_Video_Custom (Heading, Title1) values ('TV Recordings', 'News');"

    <Theory>
    <InlineData("VACDCollectionTSMI", "Various Artists CD Collection Track Index", "Song_Title", "Hello")>
    <InlineData("CDCollectionTSMI", "CD Collection Index", "Artist", "abba")>
    <InlineData("DVDCollectionTSMI", "Video Disc Index", "Starring", "Harrison Ford")>
    <InlineData("LPCollectionTSMI", "Vinyl Record Collection Index", "Artist", "Pink Floyd")>
    <InlineData("AudioOriginalTSMI", "Original Audio Cassette Index", "Artist", "Dire Straits")>
    <InlineData("AudioCustomTSMI", "Custom Audio Cassette Index", "Heading", "Road Mix")>
    <InlineData("VideoOriginalTSMI", "Original Video Cassette Index", "Starring", "Tom Hanks")>
    <InlineData("VideoCustomTSMI", "Custom Video Cassette Index", "Heading", "TV Recordings")>
    Public Sub DataMenuOpensEachCollectionInItsOrder(ByVal item As String, ByVal caption As String, ByVal firstColumn As String, ByVal firstValue As String)
        RunProgram(Sub()
                       ' Sql runs all nine inserts in one command before start-up, so the program
                       ' opens a database that already holds them.
                       Sql(Rows)
                       StartProgram()
                       Dialogs.Clear()

                       ClickItem(item)

                       With Forms.MainForm.dgvMain
                           ' The first column the user sees is the visible one with the lowest
                           ' DisplayIndex, whatever its index in Columns.
                           Dim shown As DataGridViewColumn = .Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).First()
                           Assert.Equal(firstColumn, shown.Name)
                           ' Jet's order: "abba", added after "Queen", comes first.
                           Assert.Equal(firstValue, .Rows(0).Cells(shown.Index).Value)
                       End With
                       ' The label names the opened collection, and no dialog may have appeared.
                       Assert.Equal(caption, Forms.MainForm.lblLoadedDB.Text)
                       Assert.Empty(Dialogs)
                   End Sub)
    End Sub

    <Fact>
    Public Sub OpeningTheLoadedCollectionAgainKeepsItsRows()
        RunProgram(Sub()
                       Sql(Rows)
                       StartProgram()

                       ClickItem("CDCollectionTSMI")
                       ' The same collection opened twice must still list two rows, so loading it
                       ' again replaces the rows rather than adding to them.
                       ClickItem("CDCollectionTSMI")

                       Assert.Equal(2, Forms.MainForm.dgvMain.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
                   End Sub)
    End Sub

    <Fact>
    Public Sub StartBuildsTwoMenuItemsPerCustomDatabase()
        RunProgram(Sub()
                       ' 'Stamps' is inserted before 'My Films', yet the menus must list 'My
                       ' Films' first, so the items follow name order and not insert order.
                       Sql("insert into cust_db_names (DB_Name) values ('Stamps'); insert into cust_db_names (DB_Name) values ('My Films');", "amm_custom_db.mdb")

                       StartProgram()

                       For Each menu As ToolStripMenuItem In {Forms.MainForm.CustDBCollectionTSMI, Forms.MainForm.tsmiCustomDB}
                           Assert.Equal({"My Films", "Stamps"}, menu.DropDownItems.Cast(Of ToolStripItem).Select(Function(i) i.Text))
                       Next
                   End Sub)
    End Sub

    <Theory>
    <InlineData("DBBackupAllTSMI", True, True)>
    <InlineData("tsmiDBAll", True, True)>
    <InlineData("tsbDBBackup", True, True)>
    <InlineData("DBBackupMainTSMI", True, False)>
    <InlineData("tsmiDBMain", True, False)>
    <InlineData("DBBackupCustTSMI", False, True)>
    <InlineData("tsmiDBCustom", False, True)>
    Public Sub BackupItemsWriteTimestampedCopiesToTheBackupFolder(ByVal item As String, ByVal main As Boolean, ByVal custom As Boolean)
        RunProgram(Sub()
                       ' A new folder with a random name keeps copies from other runs out of the
                       ' count. The Finally block puts the settings back even when an assertion
                       ' fails.
                       Dim folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
                       Try
                           StartProgram()
                           Settings.BackupFolder = folder
                           Settings.BackupTimeStamp = True

                           ClickItem(item)

                           For Each db As String In {"amm_main_db", "amm_custom_db"}
                               ' The pattern matches a copy whose name carries a timestamp in
                               ' parentheses. Exactly one must exist for each chosen database and
                               ' none for the other, and each copy must equal its source byte for
                               ' byte.
                               Dim copies As String() = Directory.GetFiles(folder, db & "_(*).mdb")
                               Assert.Equal(If(db = "amm_main_db", main, custom), copies.Length = 1)
                               If copies.Length = 1 Then Assert.Equal(File.ReadAllBytes(AppFile(db & ".mdb")), File.ReadAllBytes(copies(0)))
                           Next
                           ' The success message must name the folder.
                           Assert.Contains(Dialogs, Function(d) d.Contains("successfully copied to " & folder))
                       Finally
                           DefaultSettings()
                       End Try
                   End Sub)
    End Sub

    <Theory>
    <InlineData("DBBackupSettingsTSMI")>
    <InlineData("tsmiBackupSettings")>
    Public Sub BackupSettingsOpensOptionsOnTheBackupPage(ByVal item As String)
        RunProgram(Sub()
                       Dim page As String = ""
                       StartProgram()

                       ' page is assigned inside the work and read after WithOptions returns.
                       WithOptions(item, Sub(f) page = FrontPage(f))

                       Assert.Equal("pnlOptionsBackup", page)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ClosingBacksUpBothDatabasesOnlyWhenThePeriodIsDue()
        RunProgram(Sub()
                       Dim folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
                       Try
                           ' The settings are set before start-up, so the first run already backs
                           ' up weekly into the temp folder.
                           Settings.AutoBackup = True
                           Settings.BackupInterval = "Weekly"
                           Settings.BackupFolder = folder
                           StartProgram()
                           ' The period start is written after start-up and before closing. Six
                           ' days into a weekly period is not yet due, so closing writes nothing.
                           Registry.SetValue(KeyName, "BackupPeriodStart", Date.Today.AddDays(-6))
                           Forms.MainForm.Close()
                           Assert.Empty(Directory.GetFiles(folder))

                           StartProgram()
                           ' Seven days makes the week due, and closing copies both databases
                           ' under their plain names, without a timestamp.
                           Registry.SetValue(KeyName, "BackupPeriodStart", Date.Today.AddDays(-7))
                           Forms.MainForm.Close()

                           Assert.Equal({"amm_custom_db.mdb", "amm_main_db.mdb"}, Directory.GetFiles(folder).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(n) n))
                           ' The backup starts the next period, so the next exit the same day makes none.
                           Array.ForEach(Directory.GetFiles(folder), AddressOf File.Delete)
                           StartProgram()
                           Forms.MainForm.Close()
                           Assert.Empty(Directory.GetFiles(folder))

                           ' Backing up at every exit needs no period start.
                           Settings.BackupInterval = "Everytime the application closes"
                           StartProgram()
                           ' With the every-close interval, an empty period start still gives both
                           ' copies.
                           Registry.SetValue(KeyName, "BackupPeriodStart", "")
                           Forms.MainForm.Close()
                           Assert.Equal(2, Directory.GetFiles(folder).Length)
                       Finally
                           DefaultSettings()
                       End Try
                   End Sub)
    End Sub

    <Fact>
    Public Sub RestoreTakesBackATimestampedMainBackup()
        RunProgram(Sub()
                       Sql(Rows)
                       Dim folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
                       ' The backup is given the timestamped name form of a backup file. It is
                       ' copied while the seeded rows are present, and one row is deleted
                       ' afterwards so the restore has something to bring back.
                       Dim backup As String = Path.Combine(folder, "amm_main_db_(15_Dec_2026_05_58_24_AM).mdb")
                       File.Copy(AppFile("amm_main_db.mdb"), backup)
                       Sql("delete from CDCol where Artist = 'abba'")
                       StartProgram()
                       ' Yes answers the restore's confirmations.
                       Answer = DialogResult.Yes

                       ' The work presses Restore on the Options window, and the file dialog
                       ' titled "Database Restore" gets the backup's path.
                       WithOptions("DBBackupSettingsTSMI", Sub(f) f.btnOptBackupRestore.PerformClick(), Sub(f) If f.Text = "Database Restore" Then ChooseFile(f, backup))

                       Assert.Contains(Dialogs, Function(d) d.Contains("The database was successfully restored."))
                       ' Both artists are back in ID order, so the whole file was taken from the
                       ' backup.
                       Assert.Equal({"Queen", "abba"}, Sql("select Artist from CDCol order by ID"))
                       ' A copy named like the main database is left in a rest_temp folder beside
                       ' the backup.
                       Assert.True(File.Exists(Path.Combine(folder, "rest_temp", "amm_main_db.mdb")))
                   End Sub)
    End Sub

    <Fact>
    Public Sub RestoreRefusesAFileThatIsNotTheMainDatabase()
        RunProgram(Sub()
                       Dim folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
                       Dim notMain As String = Path.Combine(folder, "amm_main_db_old.mdb")
                       ' The custom database file, given a name like the main one's, must be
                       ' refused. The main file's bytes are compared before and after.
                       File.Copy(AppFile("amm_custom_db.mdb"), notMain)
                       Dim before As Byte() = File.ReadAllBytes(AppFile("amm_main_db.mdb"))
                       StartProgram()
                       Answer = DialogResult.Yes

                       WithOptions("DBBackupSettingsTSMI", Sub(f) f.btnOptBackupRestore.PerformClick(), Sub(f) If f.Text = "Database Restore" Then ChooseFile(f, notMain))

                       Assert.Contains(Dialogs, Function(d) d.Contains("The database structure is invalid."))
                       Assert.Equal(before, File.ReadAllBytes(AppFile("amm_main_db.mdb")))
                   End Sub)
    End Sub

    <Fact>
    Public Sub RestoreRefusesAMainDatabaseWithAnExtraTable()
        RunProgram(Sub()
                       File.Copy(AppFile("amm_main_db.mdb"), AppFile("amm_main_db_old.mdb"))
                       ' A copy of the main database with one more table must also be refused, so
                       ' the check is more than finding the expected tables.
                       Sql("create table Zones (ID INTEGER PRIMARY KEY AUTOINCREMENT, Zone TEXT)", "amm_main_db_old.mdb")
                       Dim before As Byte() = File.ReadAllBytes(AppFile("amm_main_db.mdb"))
                       StartProgram()
                       Answer = DialogResult.Yes

                       WithOptions("DBBackupSettingsTSMI", Sub(f) f.btnOptBackupRestore.PerformClick(), Sub(f) If f.Text = "Database Restore" Then ChooseFile(f, AppFile("amm_main_db_old.mdb")))

                       Assert.Contains(Dialogs, Function(d) d.Contains("The database structure is invalid."))
                       Assert.Equal(before, File.ReadAllBytes(AppFile("amm_main_db.mdb")))
                   End Sub)
    End Sub

    <Fact>
    Public Sub InsertGetsItsIdentityBackOnTheSameConnection()
        RunProgram(Sub()
                       Sql(Rows)
                       StartProgram()
                       ClickItem("CDCollectionTSMI")
                       ' frmDBManager's private static OnRowUpdated is attached by reflection to
                       ' the adapter's RowUpdated event for this update.
                       Dim handler As MethodInfo = GetType(frmDBManager).GetMethod("OnRowUpdated", BindingFlags.NonPublic Or BindingFlags.Static)
                       Dim rowUpdated As EventInfo = g_daCDCol.GetType().GetEvent("RowUpdated")
                       rowUpdated.AddEventHandler(g_daCDCol, [Delegate].CreateDelegate(rowUpdated.EventHandlerType, handler))
                       Dim row As DataRow = g_dtCDCol.NewRow()
                       row("Artist") = "Zucchero"
                       g_dtCDCol.Rows.Add(row)

                       ' Update inserts the new row. The handler must put the database's ID into
                       ' row("ID"), which is then compared with the ID read back over a fresh
                       ' connection.
                       g_daCDCol.Update(g_dtCDCol)

                       Assert.Equal(Sql("select ID from CDCol where Artist = 'Zucchero'").Single(), row("ID").ToString)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ListsPutDeletedBeforeEveryName()
        RunProgram(Sub()
                       ' "#1 Records" sorts before any letter and before "<", so plain ascending
                       ' order would put it first. The check shows that "<deleted>" still leads
                       ' the list.
                       Sql("insert into Distributors (Distributors) values ('ABC Records'); insert into Distributors (Distributors) values ('#1 Records');")
                       StartProgram()

                       FillListDataTables()

                       Assert.Equal("<deleted>", g_dtDistributors.Rows(0)("Distributors"))
                   End Sub)
    End Sub

    ''' <summary>Types a path into a file dialog's name box and presses Open, as a user does.</summary>
    Private Shared Sub ChooseFile(ByVal f As Form, ByVal file As String)
        Dim controls As New List(Of Control)
        ' The lambda calls itself through walk, which is already assigned when walk(f) first runs,
        ' and it adds each control before that control's children.
        Dim walk As Action(Of Control) = Sub(c)
                                             controls.Add(c)
                                             For Each child As Control In c.Controls
                                                 walk(child)
                                             Next
                                         End Sub
        walk(f)
        ' Only a combo box whose type is exactly ComboBox and whose style is DropDown is taken,
        ' which is the editable name box, not a derived combo.
        controls.OfType(Of ComboBox).First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
        ' Mnemonic ampersands are removed, so "&Open" matches "Open".
        controls.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "Open").PerformClick()
    End Sub

End Class
