Imports Mono.Data.Sqlite

''' <summary>
''' Export to Word, Excel and text, and printing. The Word and Excel stand-ins write what
''' they were given to "SyvoRix Word|Excel *.txt" in the Documents folder; text files go to the
''' text file folder set here.
''' </summary>
Public Class ExportTests
    Implements IDisposable

    Private Shared ReadOnly Documents As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
    ''' <summary>
    ''' StartWithCDs deletes and recreates this folder before each test, so no text export from an
    ''' earlier test is left in it.
    ''' </summary>
    Private Shared ReadOnly TextFolder As String = Path.Combine(Documents, "Exports")
    ''' <summary>
    ''' Holds the forms whose action is queued but has not run yet. AnswerDialogs calls OnDialog for
    ''' every visible modal form on each 100 ms tick, so without this set a slow action would be
    ''' queued again on every tick. Add returns False for a form that is already queued.
    ''' </summary>
    Private ReadOnly Working As New HashSet(Of Form)

    ''' <summary>
    ''' Starts the program with three CDs in the CD collection and opens it. The wait dialog starts
    ''' its work when a window manager activates it; here it is activated once it is shown, and a
    ''' window of type tModal gets the test's action. Both run from the message loop, as a timer
    ''' tick is not re-entered to answer the windows they open; the window is then closed if it is
    ''' still open.
    ''' </summary>
    Private Sub StartWithCDs(Optional ByVal tModal As Type = Nothing, Optional ByVal act As Action(Of Form) = Nothing)
        ' A leftover file would give Office two matches, and Single() would throw.
        For Each strFile As String In Directory.GetFiles(Documents, "SyvoRix *.txt")
            File.Delete(strFile)
        Next
        If Directory.Exists(TextFolder) Then Directory.Delete(TextFolder, True)
        Directory.CreateDirectory(TextFolder)
        SyvoRix.My.Settings.TextFileFolder = TextFolder
        strPathText = ""
        StartProgram()
        ' The rows go straight into the program's database file before the CD collection is opened
        ' at the end of this routine, so the open loads them. Each CD_Count is 1, matching the
        ' last field of each entry in CDRows.
        Sql("insert into CDCol (Artist, Album, Genre, CD_Count) values ('Abba', 'Arrival', 'Pop', 1), ('Beatles', 'Abbey Road', 'Rock', 1), ('Coltrane', 'Blue Train', 'Jazz', 1)")
        ' AnswerDialogs calls this before it assigns Answer to the form's DialogResult. Answer is
        ' set back to OK for each form, so a form with no work closes at once with OK.
        OnDialog = Sub(f)
                       Answer = DialogResult.OK
                       Dim work As Action = Nothing
                       If TypeOf f Is frmWait Then
                           work = Sub() Activate(f)
                       ElseIf tModal IsNot Nothing AndAlso tModal.IsInstanceOfType(f) Then
                           work = Sub() act(f)
                       End If
                       ' Forms that are neither the wait window nor of type tModal keep the OK
                       ' answer.
                       If work Is Nothing Then Return
                       ' With None, assigning DialogResult does not close the modal form on this
                       ' tick, so the queued work can run on the open form first.
                       Answer = DialogResult.None
                       ' BeginInvoke posts the work to the message loop of the form's thread. It
                       ' runs after the tick has returned, so later ticks can answer any window
                       ' the work opens.
                       If Working.Add(f) Then f.BeginInvoke(Sub()
                                                                work()
                                                                ' If the work already closed the form, for example
                                                                ' through a button that ends the dialog, nothing is
                                                                ' set. Otherwise OK closes it.
                                                                If f.Visible Then f.DialogResult = DialogResult.OK
                                                                ' Removing the form lets the same default instance
                                                                ' be handled again when it is shown later.
                                                                Working.Remove(f)
                                                            End Sub)
                   End Sub
        ' Under Mono the grid cannot bind while its columns size to all cells (the designer's
        ' setting), so it is left to the columns as the open routine sizes them.
        Forms.MainForm.dgvMain.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        ' Opening the collection loads the three rows into dgvMain, and the exports below read
        ' from it.
        Forms.MainForm.CDCollectionTSMI.PerformClick()
    End Sub

    ''' <summary>The text file folder is a saved setting; later tests start without one.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit creates a new instance for each test and disposes it afterwards, so this runs
        ' after every test.
        SyvoRix.My.Settings.TextFileFolder = ""
    End Sub

    Private Sub Sql(ByVal strSql As String)
        ' Each statement opens its own connection to the program's database file, and Using closes
        ' it afterwards. A failing statement throws and fails the test.
        Using cn As New SqliteConnection("Data Source=" & strApplicationPath & "/amm_main_db.mdb")
            cn.Open()
            Using cmd As New SqliteCommand(strSql, cn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>The lines of the one file the Word or Excel stand-in wrote.</summary>
    Private Function Office(ByVal strApp As String) As String()
        ' Single() throws when no file or more than one file matches. A test therefore fails when
        ' an export wrote nothing or wrote twice.
        Return File.ReadAllLines(Directory.GetFiles(Documents, "SyvoRix " & strApp & " *.txt").Single())
    End Function

    ''' <summary>
    ''' Each CD is written as Artist|Album|Genre|count, with one space between CDs, in the same form
    ''' that CDs builds.
    ''' </summary>
    Private Const CDRows As String = "Abba|Arrival|Pop|1 Beatles|Abbey Road|Rock|1 Coltrane|Blue Train|Jazz|1"

    ''' <summary>Artist, Album, Genre and CD count of each CD line, tab-separated.</summary>
    Private Function CDs(ByVal lines As String()) As String
        ' Columns 0, 1, 5 and 6 are Artist, Album, Genre and CD Count in the header order asserted
        ' below. For example, a line split into "Abba", "Arrival", "", "", "", "Pop", "1", ...
        ' gives "Abba|Arrival|Pop|1". Lines with fewer than 7 fields, an empty first field, or
        ' "Artist" in the first field (the header row) are dropped.
        Return String.Join(" ", lines.Select(Function(l) l.Split(vbTab(0))).Where(Function(c) c.Length >= 7 AndAlso c(0) <> "" AndAlso c(0) <> "Artist").Select(Function(c) String.Join("|", c(0), c(1), c(5), c(6))))
    End Function

    <Fact>
    Public Sub WordDocumentExportsTheLoadedCollection()
        RunProgram(Sub()
                       StartWithCDs()
                       Forms.MainForm.WordDocumentTSMI.PerformClick()

                       Dim lines As String() = Office("Word")
                       Assert.Equal("CD Collection Index", lines(0))
                       ' In the Word output the header is on the third line, after the title and
                       ' one more line.
                       Assert.Equal("Artist	Album	Composer	Catalog Number	Distributor	Genre	CD Count	Release Year	Country	Personal Rec", lines(2))
                       Assert.Equal(CDRows, CDs(lines))
                       ' The wait window must be closed, which shows that the work queued for
                       ' frmWait ran and finished.
                       Assert.False(Forms.frmWait.Visible)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ExcelWorkbookExportsTheLoadedCollection()
        RunProgram(Sub()
                       StartWithCDs()
                       Forms.MainForm.ExcelWorkbookTSMI.PerformClick()

                       Dim lines As String() = Office("Excel")
                       ' The Excel output has no title row, so the header is on the first line.
                       Assert.StartsWith("Artist	Album	Composer	Catalog Number", lines(0))
                       Assert.Equal(CDRows, CDs(lines))
                   End Sub)
    End Sub

    <Fact>
    Public Sub TextFileExportsTheLoadedCollection()
        RunProgram(Sub()
                       StartWithCDs()
                       Forms.MainForm.TextFileTSMI.PerformClick()

                       Dim lines As String() = File.ReadAllLines(Path.Combine(TextFolder, "CD Collection Index.txt"))
                       ' The text export pads its columns and separates them with "|", so the
                       ' pattern allows spaces before each bar.
                       Assert.Matches("^Artist +\|Album +\|Composer", lines(0))
                       ' Data rows are found by the genre that follows a bar, and the padding is
                       ' trimmed from the artist.
                       Assert.Equal({"Abba", "Beatles", "Coltrane"}, lines.Where(Function(l) l.Contains("|Pop") OrElse l.Contains("|Rock") OrElse l.Contains("|Jazz")).Select(Function(l) l.Split("|"c)(0).Trim()))
                       Assert.Contains("Total records: 3", lines)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ToolbarExportGoesThroughTheExportOptions()
        RunProgram(Sub()
                       StartWithCDs(GetType(frmExportOption), Sub(f) CType(f, frmExportOption).btnExportWord.PerformClick())
                       Forms.MainForm.tsbExport.PerformClick()

                       Assert.Equal(CDRows, CDs(Office("Word")))
                       Assert.False(Forms.frmExportOption.Visible)
                   End Sub)
    End Sub

    <Fact>
    Public Sub CustomCassetteExportsTheCassetteLayout()
        RunProgram(Sub()
                       StartWithCDs()
                       Sql("insert into Cassette_Audio_Custom (Heading, Title1, Artist1, Title2, Artist2, Comments) values ('Summer Mix', 'Waterloo', 'Abba', 'Something', 'Beatles', 'side A')")
                       Forms.MainForm.AudioCustomTSMI.PerformClick()
                       ' With the custom cassette layout open, the Word export item is disabled,
                       ' so only Excel is tried.
                       Assert.False(Forms.MainForm.WordDocumentTSMI.Enabled)
                       Forms.MainForm.ExcelWorkbookTSMI.PerformClick()

                       Dim lines As String() = Office("Excel")
                       Assert.StartsWith("Heading Name:	Summer Mix", lines(0))
                       Assert.StartsWith("Title 1	Waterloo", lines(1))
                       Assert.StartsWith("Artist 2	Beatles", lines(4))
                       Assert.StartsWith("Comments	side A", lines(41))
                   End Sub)
    End Sub

    <Fact>
    Public Sub PrintPrintsTheCollectionThroughWordOnTheChosenPrinter()
        RunProgram(Sub()
                       Dim printers As New List(Of String)
                       StartWithCDs(GetType(frmPrintOption), Sub(f)
                                                                 ' The list is recorded before "PDF" is chosen, so
                                                                 ' the test can check that PDF was one of the
                                                                 ' choices.
                                                                 printers.AddRange(CType(f, frmPrintOption).cbPrinters.Items.Cast(Of String))
                                                                 CType(f, frmPrintOption).cbPrinters.SelectedItem = "PDF"
                                                                 CType(f, frmPrintOption).btnPrintOptionOK.PerformClick()
                                                             End Sub)
                       Forms.MainForm.PrintTSMI.PerformClick()

                       Assert.Contains("PDF", printers)
                       Dim lines As String() = Office("Word")
                       Assert.Equal("CD Collection Index", lines(0))
                       Assert.Equal(CDRows, CDs(lines))
                       Assert.False(Forms.frmPrintOption.Visible)
                   End Sub)
    End Sub

    <Fact>
    Public Sub PrintWithNoPrinterChosenPrintsNothing()
        RunProgram(Sub()
                       ' Cancelling in the options window leaves no printer chosen.
                       StartWithCDs(GetType(frmPrintOption), Sub(f) CType(f, frmPrintOption).btnPrintOptionCancel.PerformClick())
                       Forms.MainForm.tsbPrint.PerformClick()

                       ' Each recorded entry starts with the window caption, so this finds the
                       ' options window.
                       Assert.Contains(Dialogs, Function(d) d.StartsWith("Printer Options"))
                       Assert.Empty(Directory.GetFiles(Documents, "SyvoRix *.txt"))
                       Assert.False(Forms.frmPrintOption.Visible)
                       ' The wait window, captioned "Export in progress", must never have been
                       ' shown.
                       Assert.DoesNotContain(Dialogs, Function(d) d.StartsWith("Export in progress"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub SearchResultsExportThroughTheExportOptions()
        RunProgram(Sub()
                       StartWithCDs(GetType(frmExportOption), Sub(f) CType(f, frmExportOption).btnExportExcel.PerformClick())
                       ' Under Mono the saved grid colours come back empty, and the results window cannot
                       ' load with them; the defaults are set again here.
                       SyvoRix.My.Settings.Reset()
                       ' Reset also restores this folder setting, so it is set again.
                       SyvoRix.My.Settings.TextFileFolder = TextFolder
                       Forms.MainForm.tstextFind.Text = "bb"
                       ' "bb" matches Abba and Abbey Road but nothing by Coltrane. That gives two
                       ' result rows, each counted once below.
                       SearchAll("Similar")
                       Forms.frmSearchResults.tsbSearchResExport.PerformClick()

                       Dim lines As String() = Office("Excel")
                       Assert.Equal(2, lines.Count(Function(l) l.Contains("Abba") OrElse l.Contains("Abbey Road")))
                       Assert.DoesNotContain(lines, Function(l) l.Contains("Coltrane"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub BatchEditorExportsOnlyTheSelectedRows()
        RunProgram(Sub()
                       StartWithCDs()
                       With Forms.frmBatchEdit.dgvBatchEdit
                           .Columns.Add("Artist", "Artist")
                           .Columns.Add("Album", "Album")
                           .Rows.Add("Abba", "Arrival")
                           .Rows.Add("Beatles", "Abbey Road")
                           ' No row is selected, so the first export writes only the title, a
                           ' blank line and the header.
                           .ClearSelection()
                       End With
                       Forms.frmBatchEdit.BatchWordTSMI.PerformClick()
                       Assert.Equal({"Batch Editor Results", "", "Artist	Album"}, Office("Word"))

                       ' The first file is deleted so that Office finds only the second export.
                       File.Delete(Directory.GetFiles(Documents, "SyvoRix Word *.txt").Single())
                       ' Only the Beatles row is selected, so only that row is exported.
                       Forms.frmBatchEdit.dgvBatchEdit.Rows(1).Selected = True
                       Forms.frmBatchEdit.BatchWordTSMI.PerformClick()
                       Assert.Equal({"Batch Editor Results", "", "Artist	Album", "Beatles	Abbey Road"}, Office("Word"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub StatisticsSaveToATextFile()
        RunProgram(Sub()
                       ' The action clicks the statistics window's copy-to-file button, which
                       ' writes the overview to the text folder.
                       StartWithCDs(GetType(frmStatistics), Sub(f) CType(f, frmStatistics).tsbStatisticsCopyFile.PerformClick())
                       Forms.MainForm.StatisticsTSMI.PerformClick()

                       Dim lines As String() = File.ReadAllLines(Path.Combine(TextFolder, "Statistics - Overview.txt"))
                       Assert.Matches("^Description +\|Data", lines(0))
                       ' The data column is padded, so the CD count of 3 is followed by spaces.
                       Assert.Contains(lines, Function(l) l.StartsWith("Compact disc (CD) items") AndAlso l.EndsWith("|3     "))
                   End Sub)
    End Sub

    <Fact>
    Public Sub MessageWindowCopiesItsTextToAFile()
        RunProgram(Sub()
                       StartWithCDs()
                       ' The window is shown without Show Dialog, so it is not modal and
                       ' AnswerDialogs skips it. Its caption becomes the file name.
                       With Forms.frmCustDialogMessage
                           .Text = "Wishlist Item Lookup"
                           .lblCustMessage.Text = "Arrival was found in the CD Collection."
                           .Show()
                           .btnCustMessageCopyFile.PerformClick()
                       End With

                       Dim lines As String() = File.ReadAllLines(Path.Combine(TextFolder, "Wishlist Item Lookup.txt"))
                       ' The first line is a timestamp, and the message text follows on the third
                       ' line.
                       Assert.StartsWith("Changes as on: ", lines(0))
                       Assert.Equal("Arrival was found in the CD Collection.", lines(2))
                   End Sub)
    End Sub

End Class
