Imports Microsoft.Win32
Imports Mono.Data.Sqlite

''' <summary>
''' Each test runs inside RunProgram, starts the program, drives the custom-database manager and
''' record forms by clicking their controls, and then checks the SQLite file amm_custom_db.mdb, the
''' main window and the dialogs collected in Dialogs. Dialog boxes that need input are answered
''' through the OnDialog handler, which each helper sets before its click.
''' </summary>
Public Class CustomDatabaseTests

    ''' <summary>Rows of a query on amm_custom_db.mdb.</summary>
    Private Function Query(ByVal sql As String) As DataTable
        ' Backslashes of the application path become forward slashes, so "C:\App" gives the data
        ' source "C:/App/amm_custom_db.mdb". A fresh connection per call means each query sees
        ' what the program has written by then.
        Using cn As New SqliteConnection("Data Source=" & strApplicationPath.Replace("\", "/") & "/amm_custom_db.mdb")
            cn.Open()
            Dim dt As New DataTable
            ' Load consumes the reader before End Using closes the connection, so the returned
            ' table stays usable afterwards. Statements without result rows, such as INSERT or
            ' UPDATE, still run and give an empty table.
            dt.Load(New SqliteCommand(sql, cn).ExecuteReader())
            Return dt
        End Using
    End Function

    ''' <summary>Types a name and columns into the (shown) manager and presses Create Database.</summary>
    Private Sub Create(ByVal name As String, ByVal ParamArray columns() As String)
        ' Uses the form's default instance, so the manager must already be shown, as the callers
        ' do with Show before Create.
        With Forms.frmCustomDB
            .txtCDBName.Text = name
            ' Each column name goes through the name box and Add Column in turn, so the table gets
            ' the columns in the order given; an empty list presses Create with no columns added.
            For Each c As String In columns
                .txtCDBColName.Text = c
                .btnCDBAddCol.PerformClick()
            Next
            .btnCDBCreate.PerformClick()
        End With
    End Sub

    ''' <summary>Types each "Title|Publisher|Players" into the record form that the manager's Add Record opens, pressing Add.</summary>
    Private Sub AddRecords(ByVal ParamArray records() As String)
        ' Guards the handler so only the first record form seen during the click is filled; any
        ' later dialog, including one raised by the Add presses, passes through untouched.
        Dim done As Boolean = False
        OnDialog = Sub(f)
                       If TypeOf f Is frmCustDBRecords And Not done Then
                           done = True
                           Fill(f, records, Forms.frmCustDBRecords.btnCustDBRecAdd)
                       End If
                   End Sub
        ' The handler must be set before this click because the click opens the record form.
        ' Clearing OnDialog afterwards keeps the handler from firing in later steps of the test.
        Forms.frmCustomDB.tsmiCDBRecAdd.PerformClick()
        OnDialog = Nothing
    End Sub

    Private Sub Fill(ByVal f As Form, ByVal records() As String, ByVal button As Button)
        For Each rec As String In records
            ' Each record must hold at least three parts: "A|B|C" gives v = {"A", "B", "C"}. Fewer
            ' parts make v(2) throw IndexOutOfRangeException, and extra parts are ignored.
            Dim v() As String = rec.Split("|"c)
            ' The string indexer looks the boxes up by name among the form's direct children. A
            ' name that is not found gives Nothing, and setting Text on it then throws.
            f.Controls("TextBox1").Text = v(0) : f.Controls("TextBox2").Text = v(1) : f.Controls("TextBox3").Text = v(2)
            ' One press per record, so several records are added through a single opening of the
            ' form.
            button.PerformClick()
        Next
    End Sub

    ''' <summary>Board Games with two records, then a new start, which builds its menu items.</summary>
    Private Sub StartWithBoardGames()
        ' Creates the database through the manager, then writes both rows straight into its table,
        ' so the setup does not go through the program's own record path.
        StartProgram()
        Forms.frmCustomDB.Show()
        Create("Board Games", "Title", "Publisher", "Players")
        Forms.frmCustomDB.Close()
        ' board_games is the table name Create makes from "Board Games". Query runs the INSERT and
        ' returns an empty table.
        Query("INSERT INTO board_games (Title, Publisher, Players) VALUES ('Catan', 'Kosmos', '3-4'), ('Azul', 'Plan B', '2-4')")
        ' Closing and starting again makes start-up read cust_db_names with the new database in
        ' it. Dialogs is cleared afterwards so that tests see only the dialogs of their own steps.
        Forms.MainForm.Close()
        StartProgram()
        Dialogs.Clear()
    End Sub

    ''' <summary>
    ''' Walks depth-first in pre-order: each child is yielded before its own children, and the
    ''' parent itself is never yielded. A form holding a panel with a text box yields the panel,
    ''' then the text box.
    ''' </summary>
    Private Iterator Function Descendants(ByVal parent As Control) As IEnumerable(Of Control)
        For Each c As Control In parent.Controls
            Yield c
            For Each d As Control In Descendants(c)
                Yield d
            Next
        Next
    End Function

    Private Function MenuTexts() As String()
        ' The collection menu's items come first, then those of the custom-database menu, each as
        ' "Name=Text", for example "tsmiCDBBoardGames1=Board Games". With no custom database both
        ' lists are empty, and so is the array.
        Return Forms.MainForm.CustDBCollectionTSMI.DropDownItems.Cast(Of ToolStripItem).Concat( _
               Forms.MainForm.tsmiCustomDB.DropDownItems.Cast(Of ToolStripItem)).Select(Function(i) i.Name & "=" & i.Text).ToArray()
    End Function

    <Fact>
    Public Sub MenusAndToolbarOpenTheManager()
        RunProgram(Sub()
                       StartProgram()
                       Dialogs.Clear()
                       With Forms.MainForm
                           .CustDBTSMI.PerformClick()
                           .tsbCustDB.PerformClick()
                           .CustDBCollectionTSMI.PerformClick()
                           .tsmiCustomDB.PerformClick()
                       End With
                       ' Four clicks give four prompts: each entry point must open the manager's
                       ' database prompt exactly once.
                       Assert.Equal(4, Dialogs.Where(Function(d) d.Contains("Select a database to open:")).Count())
                   End Sub)
    End Sub

    <Fact>
    Public Sub CreateMakesTheTableAndItsRowAndOpensIt()
        RunProgram(Sub()
                       StartProgram()
                       Forms.frmCustomDB.Show()
                       Create("Board Games", "Title", "Publisher", "Players")

                       Assert.Equal({"ID", "Title", "Publisher", "Players"}, Query("PRAGMA table_info(board_games)").Rows.Cast(Of DataRow).Select(Function(r) r("name").ToString))
                       Dim names As DataTable = Query("SELECT DB_Name, Icon_Path FROM cust_db_names")
                       Assert.Equal(1, names.Rows.Count)
                       Assert.Equal("Board Games", names.Rows(0)("DB_Name"))
                       ' A database without an icon stores an empty string, not NULL; a NULL would
                       ' fail this comparison.
                       Assert.Equal("", names.Rows(0)("Icon_Path"))
                       Assert.Equal("Board Games", Forms.MainForm.lblLoadedDB.Text)
                       Assert.Equal("Board Games", Forms.frmCustomDB.cbCDBSelect.Text)
                       ' After a create, the column grid and the name box are emptied, so the next
                       ' database starts from nothing.
                       Assert.Equal(0, Forms.frmCustomDB.dgvCDBCreate.Rows.Count)
                       Assert.Equal("", Forms.frmCustomDB.txtCDBName.Text)
                   End Sub)
    End Sub

    <Fact>
    Public Sub CreateRefusesAnEmptyOrExistingName()
        RunProgram(Sub()
                       StartProgram()
                       Forms.frmCustomDB.Show()
                       Create("Board Games", "Title")
                       Dialogs.Clear()

                       ' A name made only of blanks counts as empty, and a name differing only in
                       ' case counts as existing. The message quotes the stored name, not the
                       ' typed one.
                       Create("  ", "Title")
                       Create("board games", "Title")

                       Assert.Contains(Dialogs, Function(d) d.Contains("Enter a name for the database."))
                       Assert.Contains(Dialogs, Function(d) d.Contains("A database named 'Board Games' already exists."))
                       ' Exactly two dialogs, one per refused attempt, means no other message
                       ' appeared; the row count below shows that no name row was added.
                       Assert.Equal(2, Dialogs.Count)
                       Assert.Equal(1, Query("SELECT * FROM cust_db_names").Rows.Count)
                   End Sub)
    End Sub

    <Fact>
    Public Sub RecordFormAddsEditsAndDeletesRecords()
        RunProgram(Sub()
                       StartProgram()
                       Forms.frmCustomDB.Show()
                       Create("Board Games", "Title", "Publisher", "Players")
                       AddRecords("Catan|Kosmos|3-4", "Azul|Plan B|2-4", "Carcassonne|Hans im Glück|2-5")
                       Assert.Equal({"Catan", "Azul", "Carcassonne"}, Query("SELECT Title FROM board_games ORDER BY ID").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))

                       ' The DataGridView indexer takes the column first, so (1, 1) is column 1 of
                       ' the second row, which holds the second record added.
                       Forms.MainForm.dgvMain.CurrentCell = Forms.MainForm.dgvMain(1, 1)
                       Dim done As Boolean = False
                       ' Here the form opens for an edit, so its boxes must already hold the
                       ' chosen record. The done flag again limits the handler to the first record
                       ' form.
                       OnDialog = Sub(f)
                                      If TypeOf f Is frmCustDBRecords And Not done Then
                                          done = True
                                          Assert.Equal("Plan B", f.Controls("TextBox2").Text)
                                          Fill(f, {"Azul|Next Move|2-4"}, Forms.frmCustDBRecords.btnCustDBRecUpdate)
                                      End If
                                  End Sub
                       Forms.frmCustomDB.CDBRecEditTSMI.PerformClick()
                       Assert.Equal("Next Move", Query("SELECT Publisher FROM board_games WHERE Title = 'Azul'").Rows(0)(0))

                       ' Row index 2 is the third record. Deleting it must remove the table row
                       ' and leave two data rows in the grid, with the new-row placeholder not
                       ' counted.
                       Forms.MainForm.dgvMain.CurrentCell = Forms.MainForm.dgvMain(1, 2)
                       Forms.frmCustomDB.CDBRecDeleteTSMI.PerformClick()
                       Assert.Equal({"Catan", "Azul"}, Query("SELECT Title FROM board_games ORDER BY ID").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
                       Assert.Equal(2, Forms.MainForm.dgvMain.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
                       ' All three record flags must be reset once the add, edit and delete are
                       ' finished.
                       Assert.False(blnCustRecAdd Or blnCustRecEdit Or blnCustRecDelete)
                   End Sub)
    End Sub

    <Fact>
    Public Sub EditAfterSortingTheGridShowsTheChosenRecord()
        RunProgram(Sub()
                       StartWithBoardGames()
                       Forms.frmCustomDB.Show()
                       ' Setting the selector's text loads the database into the main grid, which
                       ' the sort below acts on.
                       Forms.frmCustomDB.cbCDBSelect.Text = "Board Games"
                       ' Sorted by title, the grid's first row is Azul while the table's first row is Catan.
                       Forms.MainForm.dgvMain.Sort(Forms.MainForm.dgvMain.Columns("Title"), System.ComponentModel.ListSortDirection.Ascending)
                       ' Column 1 of grid row 0 is selected after sorting, so the form must take
                       ' its record from the grid's row and not from the same index of the table.
                       Forms.MainForm.dgvMain.CurrentCell = Forms.MainForm.dgvMain(1, 0)
                       Dim strShown As String = Nothing
                       ' strShown keeps only the publisher box of the first record form.
                       OnDialog = Sub(f) If TypeOf f Is frmCustDBRecords AndAlso strShown Is Nothing Then strShown = f.Controls("TextBox2").Text
                       Forms.frmCustomDB.CDBRecEditTSMI.PerformClick()

                       Assert.Equal("Plan B", strShown)
                   End Sub)
    End Sub

    <Fact>
    Public Sub AddBesideARecordWithAnEmptyFieldSavesTheRecord()
        RunProgram(Sub()
                       StartWithBoardGames()
                       ' The second seeded record gets a NULL field, the case the add must cope
                       ' with when it reads the records beside the new one.
                       Query("UPDATE board_games SET Publisher = NULL WHERE Title = 'Azul'")
                       Forms.frmCustomDB.Show()
                       Forms.frmCustomDB.cbCDBSelect.Text = "Board Games"
                       ' The record form is shown directly rather than through the manager. The
                       ' third box stays empty, so the new record also has an empty field.
                       With Forms.frmCustDBRecords
                           .Show()
                           .TextBox1.Text = "Carcassonne" : .TextBox2.Text = "Hans im Glück"
                           .btnCustDBRecAdd.PerformClick()
                       End With

                       Assert.Equal({"Catan", "Azul", "Carcassonne"}, Query("SELECT Title FROM board_games ORDER BY ID").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
                       ' Any dialog whose text contains "Error" fails the test, even if the row
                       ' was written.
                       Assert.DoesNotContain(Dialogs, Function(d) d.Contains("Error"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub AWideTableShowsEachFieldOnceAfterTheEditorWasClosed()
        RunProgram(Sub()
                       StartProgram()
                       Forms.frmCustomDB.Show()
                       ' Nine user columns, so the record form needs nine visible text boxes.
                       Create("Records", "Title", "Artist", "Label", "Year", "Genre", "Format", "Country", "Catalog", "Notes")
                       Dim intTextBoxes As Integer = 0
                       Dim intOpened As Integer = 0
                       OnDialog = Sub(f)
                                      If TypeOf f Is frmCustDBRecords Then
                                          intOpened += 1
                                          ' intTextBoxes keeps the count from the latest opening,
                                          ' so the final check is of the third form, opened after
                                          ' the editor had been closed twice.
                                          intTextBoxes = f.Controls.OfType(Of TextBox).Count(Function(t) t.Visible)
                                          ' Closed once by its Close button, once as by the window's close box.
                                          If intOpened = 1 Then Forms.frmCustDBRecords.btnCustDBRecClose.PerformClick()
                                      End If
                                  End Sub
                       ' Three openings in a row: the checks show that the fields are not laid out
                       ' again on top of earlier ones.
                       Forms.frmCustomDB.tsmiCDBRecAdd.PerformClick()
                       Forms.frmCustomDB.tsmiCDBRecAdd.PerformClick()
                       Forms.frmCustomDB.tsmiCDBRecAdd.PerformClick()

                       Assert.Equal(3, intOpened)
                       Assert.Equal(9, intTextBoxes)
                       Assert.DoesNotContain(Dialogs, Function(d) d.Contains("Error"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub StartUpMenuItemsOpenTheirDatabase()
        RunProgram(Sub()
                       StartWithBoardGames()
                       ' Each database gets two items, one in each menu, named from the database
                       ' name without spaces, followed by 1 or 2.
                       Assert.Equal({"tsmiCDBBoardGames1=Board Games", "tsmiCDBBoardGames2=Board Games"}, MenuTexts())

                       ' Clicking the first item of the collection menu must load the database and
                       ' show its rows in insertion order.
                       Forms.MainForm.CustDBCollectionTSMI.DropDownItems(0).PerformClick()
                       Assert.Equal("Board Games", Forms.MainForm.lblLoadedDB.Text)
                       Assert.Equal({"Catan", "Azul"}, Forms.MainForm.dgvMain.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("Title").Value.ToString))

                       ' The label is cleared first, so the next assertion proves that the second
                       ' menu's item set it again.
                       Forms.MainForm.lblLoadedDB.Text = ""
                       Forms.MainForm.tsmiCustomDB.DropDownItems(0).PerformClick()
                       Assert.Equal("Board Games", Forms.MainForm.lblLoadedDB.Text)
                       Assert.Empty(Dialogs)
                   End Sub)
    End Sub

    <Fact>
    Public Sub RenameMovesTableRowAndMenuItems()
        RunProgram(Sub()
                       StartWithBoardGames()
                       Forms.frmCustomDB.Show()
                       Forms.frmCustomDB.cbCDBSelect.Text = "Board Games"
                       ' Answers the rename prompt by typing "Games" and pressing OK.
                       OnDialog = Sub(f)
                                      If TypeOf f Is frmUserInput Then
                                          Forms.frmUserInput.txtUserInput.Text = "Games"
                                          Forms.frmUserInput.btnUserInputOK.PerformClick()
                                      End If
                                  End Sub
                       Forms.frmCustomDB.tsmiCDBRename.PerformClick()

                       ' The renamed table keeps both rows, and the old table is gone. The name
                       ' row, the menus and the loaded label all follow the new name.
                       Assert.Equal(2, Query("SELECT * FROM games").Rows.Count)
                       Assert.Equal(0, Query("SELECT * FROM sqlite_master WHERE name = 'board_games'").Rows.Count)
                       Assert.Equal("Games", Query("SELECT DB_Name FROM cust_db_names").Rows(0)(0))
                       Assert.Equal({"tsmiCDBGames1=Games", "tsmiCDBGames2=Games"}, MenuTexts())
                       Assert.Equal("Games", Forms.MainForm.lblLoadedDB.Text)
                       ' The rename flag is cleared once the rename ends.
                       Assert.False(blnCustDBRename)
                   End Sub)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTableRowAndMenuItems()
        RunProgram(Sub()
                       StartWithBoardGames()
                       Forms.frmCustomDB.Show()
                       Forms.frmCustomDB.cbCDBSelect.Text = "Board Games"
                       ' Deleting asks for confirmation. The checks below show that the table, the
                       ' name row, the menu items, the label and the selector list are all
                       ' emptied.
                       Forms.frmCustomDB.CDBDeleteTSMI.PerformClick()

                       Assert.Contains(Dialogs, Function(d) d.Contains("and all its records will be deleted"))
                       Assert.Equal(0, Query("SELECT * FROM sqlite_master WHERE name = 'board_games'").Rows.Count)
                       Assert.Equal(0, Query("SELECT * FROM cust_db_names").Rows.Count)
                       Assert.Empty(MenuTexts())
                       Assert.Equal("", Forms.MainForm.lblLoadedDB.Text)
                       Assert.Equal(0, Forms.frmCustomDB.cbCDBSelect.Items.Count)
                   End Sub)
    End Sub

    <Fact>
    Public Sub IconIsChosenUsedForAllAndRemoved()
        RunProgram(Sub()
                       StartProgram()
                       Dim png As String = Path.Combine(Path.GetTempPath(), "cdb_icon.png")
                       ' The default icon image does not have the size 21 by 13, so the size
                       ' checks below tell the chosen image apart from the one shown after
                       ' removal.
                       Using bmp As New Bitmap(21, 13)
                           bmp.Save(png, Imaging.ImageFormat.Png)
                       End Using
                       Forms.frmCustomDB.Show()
                       Create("Board Games", "Title")
                       ' The file dialog is filled as a user would: the first empty combo box
                       ' among all nested controls gets the path, then the button labelled Open is
                       ' pressed.
                       OnDialog = Sub(f)
                                      Dim controls As Control() = Descendants(f).ToArray()
                                      controls.First(Function(c) TypeOf c Is ComboBox AndAlso c.Text = "").Text = png
                                      CType(controls.First(Function(c) c.Text = "Open"), Button).PerformClick()
                                  End Sub
                       Forms.frmCustomDB.btnCDBIconSelect.PerformClick()

                       ' The chosen file is copied into the application's "Custom DB User Icons"
                       ' folder. The copy's path, not the temp path, is stored for the database.
                       Dim copy As String = strApplicationPath & "\Custom DB User Icons\cdb_icon.png"
                       Assert.True(File.Exists(copy))
                       Assert.Equal(copy, Query("SELECT Icon_Path FROM cust_db_names").Rows(0)(0))
                       Assert.Equal(New Size(21, 13), Forms.frmCustomDB.pbCDBIcon.BackgroundImage.Size)
                       Assert.Equal(New Size(21, 13), Forms.MainForm.lblLoadedDB.Image.Size)
                       Assert.True(Forms.frmCustomDB.btnCDBIconRemove.Enabled)

                       ' Checking the box stores the icon path in both the settings and the
                       ' registry; unchecking it clears the setting.
                       Forms.frmCustomDB.checkCDBIconUseForAll.Checked = True
                       Assert.Equal(copy, SyvoRix.My.Settings.CDBIconForAll)
                       Assert.Equal(copy, Registry.GetValue(KeyName, "CDBIconForAll", ""))
                       Forms.frmCustomDB.checkCDBIconUseForAll.Checked = False
                       Assert.Equal("", SyvoRix.My.Settings.CDBIconForAll)

                       ' Removing the icon empties the stored path, puts a different image in the
                       ' picture box and disables the Remove button.
                       Forms.frmCustomDB.btnCDBIconRemove.PerformClick()
                       Assert.Equal("", Query("SELECT Icon_Path FROM cust_db_names").Rows(0)(0))
                       Assert.NotEqual(New Size(21, 13), Forms.frmCustomDB.pbCDBIcon.BackgroundImage.Size)
                       Assert.False(Forms.frmCustomDB.btnCDBIconRemove.Enabled)
                   End Sub)
    End Sub

    <Fact>
    Public Sub SearchListsTheMatchingRecords()
        RunProgram(Sub()
                       StartProgram()
                       Forms.frmCustomDB.Show()
                       Create("Board Games", "Title", "Publisher", "Players")
                       AddRecords("Catan|Kosmos|3-4", "Azul|Plan B|2-4")
                       Forms.frmCustomDB.Close()
                       ' frmSearchResults reads the grid colours, which Mono's settings save at start-up
                       ' leaves empty (mended elsewhere); the defaults are put back.
                       SyvoRix.My.Settings.Reset()
                       ' The search text is lower case while the stored value is not, so a match
                       ' here shows that the search ignores case.
                       Forms.MainForm.tstextFind.Text = "kosmos"
                       Forms.MainForm.tsmiSearchCustomDB.PerformClick()

                       With Forms.frmSearchResults
                           Assert.True(.Visible)
                           Assert.Equal("Custom Database Search Results", .tslSearchResultsMain.Text)
                           Assert.Equal(1, .dgvSearchResults.Rows.Count)
                           ' The single result row gives the database, the matching column, the
                           ' matched value, the record's fields joined by " - ", and "1".
                           Assert.Equal({"Board Games", "Publisher", "Kosmos", "Catan - Kosmos - 3-4", "1"}, .dgvSearchResults.Rows(0).Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value.ToString))
                       End With

                       ' A search with no match shows a message naming the text and leaves the
                       ' results window hidden.
                       Forms.MainForm.tstextFind.Text = "monopoly"
                       Forms.MainForm.tsmiSearchCustomDB.PerformClick()
                       Assert.Contains(Dialogs, Function(d) d.Contains("'monopoly' were not found in any custom database"))
                       Assert.False(Forms.frmSearchResults.Visible)
                   End Sub)
    End Sub

    <Fact>
    Public Sub MainWindowAddAndEditOpenTheRecordsEditorOfTheLoadedDatabase()
        RunProgram(Sub()
                       StartWithBoardGames()
                       Forms.MainForm.CustDBCollectionTSMI.DropDownItems(0).PerformClick()
                       ' intDone goes from 0 to 1 on the add's form, is set to 2 by the test
                       ' before the edit, and goes to 3 on the edit's form. A record form seen at
                       ' 1 or 3 is left alone.
                       Dim intDone As Integer = 0
                       OnDialog = Sub(f)
                                      If TypeOf f Is frmCustDBRecords AndAlso intDone = 0 Then
                                          intDone = 1
                                          Fill(f, {"Carcassonne|Kosmos|2-5"}, Forms.frmCustDBRecords.btnCustDBRecAdd)
                                      ElseIf TypeOf f Is frmCustDBRecords AndAlso intDone = 2 Then
                                          intDone = 3
                                          Assert.Equal("Kosmos", f.Controls("TextBox2").Text)
                                          Fill(f, {"Catan|Filosofia|3-4"}, Forms.frmCustDBRecords.btnCustDBRecUpdate)
                                      End If
                                  End Sub

                       Forms.MainForm.AddNewRecordTSMI.PerformClick()
                       intDone = 2
                       Forms.MainForm.dgvMain.CurrentCell = Forms.MainForm.dgvMain(1, 0)
                       ' OnCellClick is protected, so reflection calls it to raise CellClick for
                       ' the cell just made current, as a mouse click on that cell would.
                       GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Forms.MainForm.dgvMain, {New DataGridViewCellEventArgs(1, 0)})
                       ' The edit's form must show the first record's values, and Update then
                       ' writes the new ones to that record.
                       Forms.MainForm.EditRecordTSMI.PerformClick()

                       ' The added record comes last by ID, and the edited one keeps its place.
                       Assert.Equal({"Catan|Filosofia", "Azul|Plan B", "Carcassonne|Kosmos"}, Query("SELECT Title, Publisher FROM board_games ORDER BY ID").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString & "|" & r(1).ToString))
                       Assert.Equal(3, intDone)
                   End Sub)
    End Sub

    <Fact>
    Public Sub MainWindowDeleteRemovesTheLastRecordAndTheGridOpensAnotherCollection()
        RunProgram(Sub()
                       StartWithBoardGames()
                       Forms.MainForm.CustDBCollectionTSMI.DropDownItems(0).PerformClick()
                       ' Selects the second row and raises CellClick for it, so Delete acts on
                       ' that record; Answer set to Yes confirms the deletion.
                       Forms.MainForm.dgvMain.CurrentCell = Forms.MainForm.dgvMain(1, 1)
                       GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Forms.MainForm.dgvMain, {New DataGridViewCellEventArgs(1, 1)})
                       Answer = DialogResult.Yes

                       Forms.MainForm.DeleteRecordTSMI.PerformClick()
                       ' Opening another collection after the delete must give that collection's
                       ' own columns, without any error dialog.
                       Forms.MainForm.CDCollectionTSMI.PerformClick()

                       Assert.Equal({"Catan"}, Query("SELECT Title FROM board_games").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
                       Assert.True(Forms.MainForm.dgvMain.Columns.Contains("Album"))
                       Assert.DoesNotContain(Dialogs, Function(d) d.Contains("Error"))
                   End Sub)
    End Sub

End Class
