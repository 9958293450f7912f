' Exports the rows of one of several grids to an Excel sheet, a Word table or a fixed-width text
' file, picked by a location string such as "Main", "Batch", "SearchRes" or "StatData".
' GetFormDGVName turns that string into the grid object, GetColumnCount, GetColumnCountTotal and
' GetRowCount size the job, and NewFileName gives the document or file its title. Each export
' selects the grid's rows where the location calls for it, walks visible columns and selected
' rows, reports progress on frmWait, restores MultiSelect and finishes with ResetLabels. The
' module-level counters are shared scratch: the helpers overwrite intColCount, intRowCount and
' intRowSelected, so callers use their return values and must take them before the next helper
' call.
Imports excel = Microsoft.Office.Interop.Excel

Module modExport

#Region "Global Declarations"

    ''' <summary>
    ''' Scratch total written by both GetColumnCount and GetColumnCountTotal; it holds whichever of
    ''' the two ran last.
    ''' </summary>
    Dim intColCount As Integer
    ''' <summary>
    ''' Excel and Word exports store the last row index (Rows.Count - 1) here, while GetRowCount
    ''' stores a count, so its meaning depends on which wrote it last.
    ''' </summary>
    Dim intRowCount As Integer
    ''' <summary>
    ''' Selected-row count from GetSelectedRows; only the "Batch" and MP3 locations ever set it
    ''' above zero.
    ''' </summary>
    Dim intRowSelected As Integer
    ''' <summary>
    ''' Untyped, so it holds the grid control object returned by GetFormDGVName; when a location
    ''' matches none of that function's cases, the grid from the previous call is returned again.
    ''' </summary>
    Dim strFormDGVName
    ''' <summary>
    ''' Offset of the next selected row within the column being written; it must be zero at the
    ''' start of every column so each column's data lines up on the same output rows, and the
    ''' exports reset it after each column.
    ''' </summary>
    Dim intSelCntr As Integer = 0
    ''' <summary>
    ''' Cells processed so far in the Excel and Word exports; it is the numerator of the progress
    ''' percentage.
    ''' </summary>
    Dim intTotalCount As Integer = 0
    ''' <summary>
    ''' Denominator of the progress percentage, sized so it equals the number of cells the column
    ''' and row loops visit.
    ''' </summary>
    Dim intTotalData As Integer = 0
    ''' <summary>
    ''' Visible column count for the Excel and Word exports; in the Word export it also sets the
    ''' table width.
    ''' </summary>
    Dim intColumnCnt As Integer = 0
    ''' <summary>
    ''' All columns, hidden ones included, so Determine_Data_Length can index the grid's own column
    ''' positions.
    ''' </summary>
    Dim intTotalColumn As Integer = 0

    ''' <summary>
    ''' Excel and Word exports set it to the last row index, plus one outside "Main"; the text
    ''' export sets it to GetRowCount minus one. It is the "of N" figure in the progress label.
    ''' </summary>
    Dim intPC As Integer = 0 'total progress count

#End Region

#Region "Export to Excel"

    ''' <summary>
    ''' Writes visible grid columns into a new Excel workbook one column at a time: the
    ''' underscore-free column name in row 1, then each selected row's value from row 3 down. It
    ''' updates frmWait per cell, shows Excel with the unsaved workbook, then releases the COM
    ''' references. Any exception ends the export with a message box.
    ''' </summary>
    Public Sub Export_Excel(ByVal strExpLocation As String)

        Dim intCols As Integer
        Dim intRows As Integer
        Dim intPrevSel As Integer = 0

        Dim intColIdx As Integer = 1
        Dim intRowIdx As Integer
        Dim ccolData
        Dim tempcolID As String

        Try
            'excel API
            Dim excelApp As New Microsoft.Office.Interop.Excel.Application
            Dim workbook As Microsoft.Office.Interop.Excel.Workbook = excelApp.Workbooks.Add(System.Reflection.Missing.Value)

            'get form's datagridview
            ccolData = GetFormDGVName(strExpLocation)

            'get row and column count based on control
            'the form data is coming from
            intColumnCnt = GetColumnCount(strExpLocation)
            ' Last row index, so the loop below visits every grid row. Example: Main with 10
            ' records plus its new-row placeholder has 11 rows, giving 10 here and a loop over
            ' rows 0 to 10.
            intRowCount = ccolData.Rows.Count - 1

            ' Main's last row is its placeholder, so intPC for Main counts only the real records;
            ' other grids count all rows, hence the extra one.
            intPC = intRowCount
            If strExpLocation <> "Main" Then
                intPC += 1
            End If

            ' Both branches make intTotalData equal columns × rows visited. Main with 10 records:
            ' intPC = 10, 11 rows visited, total = cols × 10 + cols. Search results with 10 rows:
            ' intRowCount = 9, intPC = 10, total = cols × 10.
            intTotalCount = 0
            If strExpLocation = "Main" Then 'setup record progress for main
                intTotalData = (intColumnCnt * intPC) + intColumnCnt
            Else 'setup total record progress for everything except main
                intTotalData = intColumnCnt * intPC
            End If


            'select all rows except for last bogus row
            'so newly added rows are not included when exporting data
            If strExpLocation = "Main" Then
                ' Current cell is set before SelectAll so the grid has a focused cell; unchecking
                ' the last row keeps Main's placeholder out. Locations without a branch here keep
                ' the user's own selection, so only the rows already selected are exported.
                With MainForm
                    .dgvMain.MultiSelect = True
                    .dgvMain.CurrentCell = .dgvMain(1, 0)
                    .dgvMain.SelectAll()
                    .dgvMain.Rows(.dgvMain.RowCount - 1).Selected = False
                End With
            ElseIf strExpLocation = "SearchRes" Then
                With frmSearchResults
                    .dgvSearchResults.MultiSelect = True
                    .dgvSearchResults.CurrentCell = .dgvSearchResults(0, 0)
                    .dgvSearchResults.SelectAll()
                End With
            ElseIf strExpLocation = "StatRes" Then
                With frmStatsResults
                    .dgvStatsResults.MultiSelect = True
                    .dgvStatsResults.CurrentCell = .dgvStatsResults(0, 0)
                    .dgvStatsResults.SelectAll()
                End With
            End If

            'export column headings
            For intCols = 0 To ccolData.ColumnCount - 1

                'add selected rows to datagridview
                With excelApp
                    ' Hidden columns use no sheet column, so intColIdx advances only for visible
                    ' ones; after the increment below, intColIdx - 1 is the sheet column being
                    ' filled.
                    If ccolData.Columns(intCols).Visible = True Then
                        ' Grid column names carry underscores in place of spaces; the heading
                        ' shows the spaced form.
                        tempcolID = Replace(ccolData.Columns(intCols).Name, "_", " ")
                        .Cells(1, intColIdx) = tempcolID
                        intColIdx += 1

                        For intRows = 0 To intRowCount
                            If ccolData.Rows(intRows).Selected = True Then
                                ' The nth selected row (from zero) goes to sheet row n + 3,
                                ' leaving row 2 blank. Example: selected grid rows 0, 2 and 5 land
                                ' in sheet rows 3, 4 and 5.
                                .Cells(intSelCntr + 3, intColIdx - 1).Value = ccolData.Rows(intRows).Cells(intCols).Value
                                intSelCntr += 1
                            End If

                            'progress bar
                            With frmWait
                                ' The cell value is appended raw to the label text after the
                                ' column name.
                                .lblWaitProgress.Text = "Processing record " & CStr(intRows) & " of " & intPC & " [" & tempcolID & "]..."
                                .lblWaitProgress.Text &= ccolData.Rows(intRows).Cells(intCols).Value

                                ' VB's / is floating-point, so 37 of 110 cells gives 33.6, which
                                ' becomes 34 when stored in the integer Value.
                                .progbarWait.Value = (intTotalCount / intTotalData) * 100
                                .Text = "Export in progress [" & .progbarWait.Value & "%]"
                                .Refresh()
                            End With

                            intTotalCount += 1 'part of progress bar value

                        Next intRows

                        'set progress value to 100% at end of column loop
                        With frmWait
                            ' The bar shows 100 after each visible column, then drops back to the
                            ' running share on the next column's first row.
                            .progbarWait.Value = 100
                            .Refresh()
                        End With

                    End If
                End With

                'reset selected row counter
                intSelCntr = 0

            Next intCols

            'return multiselect to false
            If strExpLocation = "Main" Then
                ' Only MultiSelect is restored; the rows stay selected in the grid.
                MainForm.dgvMain.MultiSelect = False
            ElseIf strExpLocation = "SearchRes" Then
                frmSearchResults.dgvSearchResults.MultiSelect = False
            ElseIf strExpLocation = "StatRes" Then
                frmStatsResults.dgvStatsResults.MultiSelect = False
            End If

            'update wait form
            With frmWait
                .lblWaitMessage.Text = "Data export complete, preparing document."
                .lblWaitProgress.Text = ""
                .Refresh()
            End With

            'make the titles (headers) bold and at size 11
            With excelApp.Range("a1:j1").Font
                ' Only the first ten header cells, A to J, are styled; headings from column K
                ' onward keep the default font.
                .Bold = True
                .Size = 11
            End With

            'set worksheet properties
            Dim thissheet As Microsoft.Office.Interop.Excel.Worksheet = excelApp.Worksheets("Sheet1")

            With thissheet.PageSetup
                .Orientation = Microsoft.Office.Interop.Excel.XlPageOrientation.xlLandscape
                ' One page wide and up to 99 pages tall, so wide exports shrink to the page width
                ' while long ones run onto more pages.
                .FitToPagesWide = 1
                .FitToPagesTall = 99
                .PrintGridlines = True
            End With

            'done with progress bar form status
            With frmWait
                .lblWaitMessage.Text = "Document ready."
                .Refresh()
            End With


            ' Excel is handed to the user with the workbook unsaved; nothing here saves or closes
            ' it.
            excelApp.Visible = True 'open document after export

            ' Dropping the references and collecting twice lets the interop wrappers be finalized
            ' and their COM references released; the second pass catches objects freed by
            ' finalizers run in the first.
            thissheet = Nothing
            workbook = Nothing
            excelApp = Nothing

            GC.Collect()
            GC.WaitForPendingFinalizers()
            GC.Collect()
            GC.WaitForPendingFinalizers()

            ' Clears the export status labels on the main, batch, MP3 and search forms and resets
            ' strExportOriginate.
            ResetLabels()

        Catch ex As Exception
            ' On failure, the steps after the failing line, including restoring MultiSelect and
            ' ResetLabels, do not run.
            MessageBox.Show("Error: " & ex.Message, "Excel Export Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a transposed sheet: column A holds fixed labels and each grid row becomes one sheet
    ''' column from B rightward. Every grid row is written whatever its selection, grid columns 0
    ''' and 1 are never written, and no progress is reported.
    ''' </summary>
    Public Sub Export_Excel_CustomCassette(ByVal strExpLocation As String)

        Dim intCols As Integer
        Dim intRows As Integer
        Dim intPrevSel As Integer = 0

        ' Row 1 is the "Heading Name:" row, so the label pairs start at row 2.
        Dim intRowIdx As Integer = 2 'skip first row
        Dim intColIdx As Integer = 2
        Dim ccolData

        Try
            'excel API
            Dim excelApp As New Microsoft.Office.Interop.Excel.Application
            Dim workbook As Microsoft.Office.Interop.Excel.Workbook = excelApp.Workbooks.Add(System.Reflection.Missing.Value)

            'get form's datagridview
            ccolData = GetFormDGVName(strExpLocation)

            'get cassette headings
            With excelApp
                '1st row first column
                .Cells(1, 1) = "Heading Name:"

                'row 2 -
                For i As Integer = 1 To 20
                    ' Each pass fills two rows: i = 1 uses rows 2 and 3, i = 20 uses rows 40 and
                    ' 41, leaving row 42 as the first free row for "Comments".
                    .Cells(intRowIdx, 1) = "Title " & i
                    .Cells(intRowIdx + 1, 1) = "Artist " & i

                    intRowIdx += 2

                Next

                .Cells(42, 1) = "Comments"

            End With


            'export column headings
            For intRows = 0 To ccolData.Rows.Count - 1

                'need to add heading name
                With excelApp
                    ' The heading is read by column name, so the grid needs a column named
                    ' "Heading"; grid row n lands in sheet column n + 2, so row 0 goes to column
                    ' B.
                    .Cells(1, intRows + 2).Value = ccolData.Rows(intRows).Cells("Heading").Value
                End With


                'add selected rows to datagridview
                For intCols = 2 To ccolData.ColumnCount - 1
                    ' The kth visible column from index 2 lands in sheet row k + 1, so 40 visible
                    ' columns fill the Title and Artist rows 2 to 41, and a 41st would land in the
                    ' Comments row 42.
                    If ccolData.Columns(intCols).Visible = True Then
                        With excelApp
                            .Cells(intColIdx, intRows + 2).Value = ccolData.Rows(intRows).Cells(intCols).Value
                            intColIdx += 1
                        End With
                    End If
                Next intCols

                'start back at first row for next set of data
                intColIdx = 2

            Next intRows

            'update wait form
            With frmWait
                .lblWaitMessage.Text = "Data export complete, preparing document."
                .lblWaitProgress.Text = ""
                .Refresh()
            End With

            'make the titles (headers) bold and at size 11
            With excelApp.Range("a1:j1").Font
                ' Row 1 from A to J covers the "Heading Name:" label and the headings of the first
                ' nine grid rows.
                .Bold = True
                .Size = 11
            End With

            'set comments font bold & italic to header for data
            With excelApp.Range("a2:a42").Font
                ' A2:A42 is the fixed label column written above, from "Title 1" to "Comments".
                .Bold = True
                .Italic = True
                .Size = 11
            End With

            'set worksheet properties
            Dim thissheet As Microsoft.Office.Interop.Excel.Worksheet = excelApp.Worksheets("Sheet1")

            With thissheet.PageSetup
                .Orientation = Microsoft.Office.Interop.Excel.XlPageOrientation.xlLandscape
                .FitToPagesWide = 1
                .FitToPagesTall = 99
                .PrintGridlines = True
            End With

            'done with progress bar form status
            With frmWait
                .lblWaitMessage.Text = "Document ready."
                .Refresh()
            End With


            excelApp.Visible = True 'open document after export

            thissheet = Nothing
            workbook = Nothing
            excelApp = Nothing

            GC.Collect()
            GC.WaitForPendingFinalizers()
            GC.Collect()
            GC.WaitForPendingFinalizers()

            ResetLabels()

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Cassette Export to Excel Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Export to Word"

    ''' <summary>
    ''' The Word twin of Export_Excel: the same visible columns and selected rows, as a table under
    ''' a heading line. With blnExpPrint the document is printed on the default printer and Word is
    ''' closed; otherwise Word is shown with the document.
    ''' </summary>
    Public Sub Export_Word(ByVal strExpLocation As String, ByVal blnExpPrint As Boolean, ByVal strOpenDB As String)

        Dim intCols As Integer
        Dim intRows As Integer

        Dim intColIdx As Integer = 1
        Dim ccolData
        Dim tempcolID As String

        Try
            'word API
            Dim wordApp As New Microsoft.Office.Interop.Word.Application
            ' Added with no arguments, so the new document takes Word's default template.
            Dim document As Microsoft.Office.Interop.Word.Document = wordApp.Documents.Add()

            'get form's datagridview
            ccolData = GetFormDGVName(strExpLocation)

            'get row and column count based on control
            'the form data is coming from
            intColumnCnt = GetColumnCount(strExpLocation)
            intRowCount = ccolData.Rows.Count - 1

            ' Progress is counted as in Export_Excel.
            intPC = intRowCount
            If strExpLocation <> "Main" Then
                intPC += 1
            End If

            intTotalCount = 0
            If strExpLocation = "Main" Then 'setup record progress for main
                intTotalData = (intColumnCnt * intPC) + intColumnCnt
            Else 'setup total record progress for everything except main
                intTotalData = intColumnCnt * intPC
            End If

            'select all rows except for last bogus row
            'so newly added rows are not included when exporting data
            If strExpLocation = "Main" Then
                With MainForm
                    .dgvMain.MultiSelect = True
                    .dgvMain.CurrentCell = .dgvMain(1, 0)
                    .dgvMain.SelectAll()
                    .dgvMain.Rows(.dgvMain.RowCount - 1).Selected = False
                End With
            ElseIf strExpLocation = "SearchRes" Then
                With frmSearchResults
                    .dgvSearchResults.MultiSelect = True
                    .dgvSearchResults.CurrentCell = .dgvSearchResults(0, 0)
                    .dgvSearchResults.SelectAll()
                End With
            ElseIf strExpLocation = "StatRes" Then
                With frmStatsResults
                    .dgvStatsResults.MultiSelect = True
                    .dgvStatsResults.CurrentCell = .dgvStatsResults(0, 0)
                    .dgvStatsResults.SelectAll()
                End With
            End If

            ' The loaded collection heads a Main document; the other grids are named as their text
            ' files are.
            If strExpLocation = "Main" Then
                ' Content.Text replaces the whole document body with the title and two line
                ' breaks.
                document.Content.Text = strOpenDB & vbCrLf & vbCrLf
            Else
                document.Content.Text = NewFileName(strExpLocation) & vbCrLf & vbCrLf
            End If

            ' One row of headings, then one row per selected grid row.
            Dim table As Microsoft.Office.Interop.Word.Table = document.Tables.Add(document.Range(), ccolData.SelectedRows.Count + 1, intColumnCnt)

            'export column headings
            For intCols = 0 To ccolData.ColumnCount - 1

                ' Same visible-column walk as the Excel export; intColIdx is the 1-based table
                ' column, advanced only for visible grid columns.
                If ccolData.Columns(intCols).Visible = True Then
                    tempcolID = Replace(ccolData.Columns(intCols).Name, "_", " ")
                    ' Table row 1 holds the headings, so the nth selected row (from zero) goes to
                    ' table row n + 2.
                    table.Cell(1, intColIdx).Range.Text = tempcolID
                    intColIdx += 1

                    For intRows = 0 To intRowCount
                        If ccolData.Rows(intRows).Selected = True Then
                            ' The nth selected row fills table row n + 1 in every column, as in
                            ' Export_Excel.
                            table.Cell(intSelCntr + 2, intColIdx - 1).Range.Text = "" & ccolData.Rows(intRows).Cells(intCols).Value
                            intSelCntr += 1
                        End If

                        'progress bar
                        With frmWait
                            .lblWaitProgress.Text = "Processing record " & CStr(intRows) & " of " & intPC & " [" & tempcolID & "]..."
                            .lblWaitProgress.Text &= ccolData.Rows(intRows).Cells(intCols).Value

                            ' Same rounding as the Excel export: the percentage is a Double stored
                            ' in the integer Value.
                            .progbarWait.Value = (intTotalCount / intTotalData) * 100
                            .Text = "Export in progress [" & .progbarWait.Value & "%]"
                            .Refresh()
                        End With

                        intTotalCount += 1 'part of progress bar value

                    Next intRows

                    'set progress value to 100% at end of column loop
                    With frmWait
                        ' Shows 100 after each visible column, as in the Excel export.
                        .progbarWait.Value = 100
                        .Refresh()
                    End With

                End If

                'reset selected row counter
                intSelCntr = 0

            Next intCols

            'return multiselect to false
            If strExpLocation = "Main" Then
                MainForm.dgvMain.MultiSelect = False
            ElseIf strExpLocation = "SearchRes" Then
                frmSearchResults.dgvSearchResults.MultiSelect = False
            ElseIf strExpLocation = "StatRes" Then
                frmStatsResults.dgvStatsResults.MultiSelect = False
            End If

            'update wait form
            With frmWait
                .lblWaitMessage.Text = "Data export complete, preparing document."
                .lblWaitProgress.Text = ""
                .Refresh()
            End With

            ' Printing closes Word without saving and skips the "Document ready." message;
            ' otherwise Word is shown with the unsaved document.
            If blnExpPrint = True Then
                'print on the default printer Print_Director has set, then close Word unsaved
                document.PrintOut()
                wordApp.Quit(False)
            Else
                'done with progress bar form status
                With frmWait
                    .lblWaitMessage.Text = "Document ready."
                    .Refresh()
                End With

                wordApp.Visible = True 'open document after export
            End If

            ' The table, document and application references are dropped and collected twice, as
            ' in the Excel export, so the COM references are released.
            table = Nothing
            document = Nothing
            wordApp = Nothing

            GC.Collect()
            GC.WaitForPendingFinalizers()
            GC.Collect()
            GC.WaitForPendingFinalizers()

            ResetLabels()

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Word Export Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Export to Text"

    ''' <summary>
    ''' Writes a fixed-width text report: a header line of column names, a rule of '=', then each
    ''' selected row followed by a rule of '-', and a record total. Column widths come from
    ''' Determine_Data_Length, so the header and each value are padded to the widest text in that
    ''' column. The folder is the saved default, a folder chosen in a dialog, or strPathText.
    ''' </summary>
    Public Sub Export_Text(ByVal strExpLocation As String)

        Dim ccolData As Object
        Dim strFileName As String = "" 'full path + filename
        Dim strFileNameOnly As String = "" 'file portion only
        Dim intTSCols As Integer
        Dim intTSRows As Integer
        Dim intRows As Integer
        Dim intCols As Integer
        Dim intColIdx As Integer = 0, intRowIdx As Integer, intCum As Integer
        Dim strColName As String
        Dim intsubCum As Integer = 0
        Dim intsubTotalCount As Integer = 0
        Dim strColValue As String
        Dim strTemp As String
        Dim strValueCollection() As String
        Dim textwriter As IO.StreamWriter = Nothing

        Try
            ccolData = GetFormDGVName(strExpLocation)
            ' The title from NewFileName becomes the file name, with ".txt" added when the writer
            ' is opened.
            strFileNameOnly = NewFileName(strExpLocation)
            Dim strFolderLoc As String

            'prompt for file save location
            If (frmStatsResults.Visible = True) Or (strPathText = "") Then
                'check if there is a default export location
                If My.Settings.TextFileFolder <> "" Then
                    'verify that folder exists

                    'if the folder does not exist, then return function
                    'user will have to reset the folder path
                    If Not IO.Directory.Exists(My.Settings.TextFileFolder) Then

                        ' Declining aborts before any file is opened; accepting creates the saved
                        ' folder.
                        If MessageBox.Show("The default folder does not exist. Do you want MediaManager to create the folder?", "Missing Folder", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            My.Computer.FileSystem.CreateDirectory(My.Settings.TextFileFolder)
                        Else
                            Exit Sub
                        End If

                    End If

                    ' The saved default folder is used without prompting.
                    strFolderLoc = My.Settings.TextFileFolder
                Else 'prompt user to select a folder location

                    Dim fbdExportToText As New FolderBrowserDialog
                    With fbdExportToText
                        .Description = "Select a folder where to save the text file."
                        ' The dialog starts at the desktop.
                        .RootFolder = Environment.SpecialFolder.DesktopDirectory
                    End With

                    'reset and prompt for folder location
                    If (fbdExportToText.ShowDialog() = DialogResult.OK) Then
                        strFolderLoc = fbdExportToText.SelectedPath
                    Else
                        ' Mono raises no Activated when the dialog closes, which closes the wait
                        ' window on Windows, so its Close button is enabled here.
                        frmWait.btnWaitClose.Enabled = True
                        Exit Sub
                    End If
                End If

            Else 'use existing folder location
                ' Reached only when the stats results form is hidden and strPathText is set; the
                ' earlier path is reused with no prompt.
                strFolderLoc = strPathText
            End If

            ' The path is joined with a backslash; this StreamWriter constructor creates the file
            ' or overwrites an existing one of the same name.
            textwriter = New IO.StreamWriter(strFolderLoc & "\" & strFileNameOnly & ".txt")
            intTSCols = GetColumnCount(strExpLocation)
            intTotalColumn = GetColumnCountTotal(strExpLocation)
            ' GetRowCount adds one for every grid except Main, so the loops below, which stop at
            ' intTSRows - 2, skip Main's placeholder row but cover every row elsewhere.
            intTSRows = GetRowCount(strExpLocation)
            intRowSelected = GetSelectedRows(strExpLocation)
            ' Number of rows the write loop visits; it is also the progress denominator.
            intPC = intTSRows - 1

            Select Case strExpLocation
                Case "Batch", "MP3 Search", "Converted Audio Rejects"
                    ' For these grids the footer counts the selected rows; for the others it
                    ' counts every row visited, selected or not.
                    intsubTotalCount = intRowSelected
                Case Else
                    intsubTotalCount = intPC
            End Select

            'select all rows except for last bogus row
            'so newly added rows are not included when exporting data
            Try
                ' As in the other exports, with one more branch for the statistics grid; other
                ' locations export the user's own selection.
                If strExpLocation = "Main" Then
                    With MainForm
                        .dgvMain.MultiSelect = True
                        .dgvMain.CurrentCell = .dgvMain(1, 0)
                        .dgvMain.SelectAll()
                        .dgvMain.Rows(.dgvMain.RowCount - 1).Selected = False
                    End With
                ElseIf strExpLocation = "SearchRes" Then
                    With frmSearchResults
                        .dgvSearchResults.MultiSelect = True
                        .dgvSearchResults.CurrentCell = .dgvSearchResults(0, 0)
                        .dgvSearchResults.SelectAll()
                    End With
                ElseIf strExpLocation = "StatRes" Then
                    With frmStatsResults
                        .dgvStatsResults.MultiSelect = True
                        .dgvStatsResults.CurrentCell = .dgvStatsResults(0, 0)
                        .dgvStatsResults.SelectAll()
                    End With
                ElseIf strExpLocation = "StatData" Then
                    With frmStatistics
                        .dgvStats.MultiSelect = True
                        .dgvStats.CurrentCell = .dgvStats(0, 0)
                        .dgvStats.SelectAll()
                    End With
                End If

                ' One width slot per visible column, at indexes 0 to intTSCols - 1.
                ReDim strValueCollection(intTSCols - 1)
                Dim objdatalen

                'populate string array with maximum data field lengths
                'parameters are passed by reference
                objdatalen = strValueCollection
                Determine_Data_Length(objdatalen, intTotalColumn, intTSRows, ccolData)
                strValueCollection = objdatalen

            Catch ex As Exception
                ' A failure here is only reported; the export goes on with whatever widths were
                ' filled.
                MessageBox.Show("Error: " & ex.Message, "Get Data Length Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            'export column headings
            For intCols = 0 To ccolData.ColumnCount - 1

                'add selected rows to datagridview
                With textwriter
                    If ccolData.Columns(intCols).Visible = True Then

                        'revert columns names back to original if underscores were used in name
                        strColName = Replace((ccolData.Columns(intCols).Name), "_", " ")

                        ' "{0,-N}" left-aligns within N characters, with N = width + 2. Example:
                        ' width 12 gives "{0,-14}", so "Track Name" is padded to 14 characters.
                        .Write("{0,-" & (CDbl(strValueCollection(intColIdx)) + 2) & "}", strColName)

                        ' Adds width + 3 per column: the two padding characters plus one for the
                        ' "|" separator. Example: widths 12 and 6 give 15 + 9 = 24.
                        intsubCum += CDbl(strValueCollection(intColIdx)) + 3
                        intColIdx += 1

                        ' After the increment, an index below the array length means another
                        ' visible column follows, so the last column gets no separator.
                        If intColIdx < strValueCollection.Length Then
                            .Write("|")
                        End If

                    End If
                End With
            Next intCols

            'reset column counter
            intColIdx = 0

            ' Ends the header line.
            textwriter.WriteLine("")

            'draw line as long as column heading line
            For intCum = 0 To intsubCum
                ' A loop from 0 to intsubCum writes intsubCum + 1 characters, so a total of 24
                ' gives 25 '=' signs.
                textwriter.Write("{0,-1}", "=")
            Next

            textwriter.WriteLine("")
            textwriter.WriteLine("")

            ' Rows 0 to intTSRows - 2, the same bounds Determine_Data_Length uses, so each width
            ' fits every value written.
            For intRowIdx = 0 To intTSRows - 2
                For intCols = 0 To ccolData.ColumnCount - 1
                    If ccolData.Columns(intCols).Visible = True Then
                        With ccolData
                            ' Only selected rows are written, but the progress label and bar
                            ' update for every visible column of every row.
                            If .Rows(intRowIdx).Selected = True Then
                                strTemp = .Rows(intRowIdx).Cells(intCols).Value.ToString()
                                ' An empty value is written as "<missing>", whose nine characters
                                ' match the width Determine_Data_Length gives an empty value.
                                If strTemp = "" Then strTemp = "<missing>"
                                ' Padded to the same width as the column's header, so the values
                                ' line up under it.
                                textwriter.Write("{0,-" & (CDbl(strValueCollection(intColIdx)) + 2) & "}", strTemp)
                                intColIdx += 1
                                If intColIdx < strValueCollection.Length Then
                                    textwriter.Write("|")
                                End If

                            End If

                            'progress bar
                            With frmWait
                                'progress bar
                                .lblWaitProgress.Text = "Processing record " & CStr(intRowIdx) & " of " & intPC & "..." & strTemp

                                ' Reaches 100 on the last row. Example: intPC = 10, so row index 4
                                ' gives (5 / 10) × 100 = 50 and row index 9 gives 100.
                                .progbarWait.Value = ((1 + intRowIdx) / intPC) * 100
                                .Text = "Export in progress [" & .progbarWait.Value & "%]"
                                .Refresh()
                            End With

                            ' Cleared after each cell, so a later unselected row's label does not
                            ' repeat an earlier value.
                            strTemp = ""
                        End With


                    End If

                Next intCols
                ' Each row starts again at the first width slot.
                intColIdx = 0

                With ccolData
                    ' Each selected row gets a '-' rule of the same length as the '=' rule under
                    ' the header.
                    If .Rows(intRowIdx).Selected = True Then
                        textwriter.WriteLine("")
                        'draw line as long as column heading line
                        For intCum = 0 To intsubCum
                            textwriter.Write("{0,-1}", "-")
                        Next
                        textwriter.WriteLine("")
                    End If
                End With

            Next

            'return multiselect to false
            Select Case strExpLocation
                ' Restores single selection on the grids that were switched to MultiSelect above.
                Case "Main"
                    MainForm.dgvMain.MultiSelect = False
                Case "SearchRes"
                    frmSearchResults.dgvSearchResults.MultiSelect = False
                Case "StatRes"
                    frmStatsResults.dgvStatsResults.MultiSelect = False
                Case "StatData"
                    frmStatistics.dgvStats.MultiSelect = False
            End Select


            textwriter.WriteLine("")
            ' intsubTotalCount, set earlier from the selected-row count or the rows visited.
            textwriter.WriteLine("Total records: " & intsubTotalCount)
            textwriter.WriteLine("")
            textwriter.WriteLine("----End of Report----")

            ' The file is closed before the completion message, so its contents are complete when
            ' the user is told where it is.
            textwriter.Close()
            textwriter.Dispose()

            ResetLabels()


            ' A message box when a statistics form is open; otherwise the result shows on frmWait,
            ' whose Close button is enabled.
            If (frmStatsResults.Visible = True) Or (frmStatistics.Visible = True) Then
                MessageBox.Show(strFileNameOnly & ".txt was saved at " & strFolderLoc & ".", "Text File Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else 'update wait form
                With frmWait
                    .progbarWait.Value = 100
                    .btnWaitClose.Enabled = True
                    .lblWaitProgress.Text = ""
                    .lblWaitMessage.Text = "Export complete." & vbCrLf & vbCrLf & strFileNameOnly & ".txt was saved at " & strFolderLoc & "."
                    .Refresh()
                End With
            End If


        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Text Export Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Closes a writer left open by the failure; the partly written file stays on disk.
            If textwriter IsNot Nothing Then textwriter.Dispose()
        End Try

    End Sub

#End Region

#Region "Export Sub Functions"

    ''' <summary>
    ''' Maps a location to its grid control; "Duplicates" shares the search results grid and
    ''' "Converted Audio Rejects" shares the MP3 grid. It has no declared return type, so callers
    ''' get an untyped object and call grid members late-bound.
    ''' </summary>
    Private Function GetFormDGVName(ByVal strExpLocation As String)
        Select Case strExpLocation
            Case "Main"
                strFormDGVName = MainForm.dgvMain
            Case "Batch"
                strFormDGVName = frmBatchEdit.dgvBatchEdit
            Case "MP3 Search", "Converted Audio Rejects"
                strFormDGVName = frmMP3Manager.dgvMP3
            Case "SearchRes", "Duplicates"
                strFormDGVName = frmSearchResults.dgvSearchResults
            Case "StatRes"
                strFormDGVName = frmStatsResults.dgvStatsResults
            Case "StatData"
                strFormDGVName = frmStatistics.dgvStats
        End Select

        Return strFormDGVName
    End Function
    ''' <summary>
    ''' Counts visible columns of the location's grid, so hidden columns add nothing to widths or
    ''' progress; a location with no case returns 0.
    ''' </summary>
    Private Function GetColumnCount(ByVal strExpLocation As String) As Integer
        intColCount = 0

        'get column count based on user selection
        Select Case strExpLocation
            Case "Main"
                For intCol = 0 To MainForm.dgvMain.Columns.Count - 1
                    If MainForm.dgvMain.Columns(intCol).Visible Then
                        intColCount += 1
                    End If
                Next
            Case "Batch"
                For intCol = 0 To frmBatchEdit.dgvBatchEdit.Columns.Count - 1
                    If frmBatchEdit.dgvBatchEdit.Columns(intCol).Visible Then
                        intColCount += 1
                    End If
                Next
            Case "MP3 Search", "Converted Audio Rejects"
                For intCol = 0 To frmMP3Manager.dgvMP3.Columns.Count - 1
                    If frmMP3Manager.dgvMP3.Columns(intCol).Visible Then
                        intColCount += 1
                    End If
                Next
            Case "SearchRes", "Duplicates"
                For intCol = 0 To frmSearchResults.dgvSearchResults.Columns.Count - 1
                    If frmSearchResults.dgvSearchResults.Columns(intCol).Visible Then
                        intColCount += 1
                    End If
                Next
            Case "StatRes"
                For intCol = 0 To frmStatsResults.dgvStatsResults.Columns.Count - 1
                    If frmStatsResults.dgvStatsResults.Columns(intCol).Visible Then
                        intColCount += 1
                    End If
                Next
            Case "StatData"
                For intCol = 0 To frmStatistics.dgvStats.Columns.Count - 1
                    If frmStatistics.dgvStats.Columns(intCol).Visible Then
                        intColCount += 1
                    End If
                Next
        End Select

        Return intColCount
    End Function
    ''' <summary>
    ''' Main returns its exact row count, which includes its placeholder row; other grids return one
    ''' more than their rows. Example: 11 rows in Main give 11, and 10 rows in search results also
    ''' give 11, so a loop to the count minus 2 visits 10 rows in both.
    ''' </summary>
    Private Function GetRowCount(ByVal strExpLocation As String) As Integer
        intRowCount = 0

        'get row count based on user selection
        Select Case strExpLocation
            Case "Main"
                intRowCount = MainForm.dgvMain.Rows.Count
            Case "Batch"
                intRowCount = frmBatchEdit.dgvBatchEdit.Rows.Count + 1
            Case "MP3 Search", "Converted Audio Rejects"
                intRowCount = frmMP3Manager.dgvMP3.Rows.Count + 1
            Case "SearchRes", "Duplicates"
                intRowCount = frmSearchResults.dgvSearchResults.Rows.Count + 1
            Case "StatRes"
                intRowCount = frmStatsResults.dgvStatsResults.Rows.Count + 1
            Case "StatData"
                intRowCount = frmStatistics.dgvStats.Rows.Count + 1
        End Select

        Return intRowCount
    End Function
    ''' <summary>
    ''' Only the batch and MP3 grids are counted; every other location returns 0.
    ''' </summary>
    Private Function GetSelectedRows(ByVal strExpLocation As String) As Integer
        intRowSelected = 0

        'get row count based on user selection
        Select Case strExpLocation
            Case "Batch"
                intRowSelected = frmBatchEdit.dgvBatchEdit.SelectedRows.Count
            Case "MP3 Search", "Converted Audio Rejects"
                intRowSelected = frmMP3Manager.dgvMP3.SelectedRows.Count
        End Select

        Return intRowSelected
    End Function
    ''' <summary>
    ''' Builds the visible column names for a location. When Main has the compressed audio index
    ''' loaded, a fixed list of nine names is returned instead of the grid's. Only Main's names have
    ''' underscores turned to spaces; the statistics grid and unknown locations yield an array of
    ''' Nothing.
    ''' </summary>
    Private Function GetColumnNames(ByVal strExpLocation As String, ByVal intColumnCnt As Integer) As String()

        ' A VB array declared with bound n has n + 1 slots, so one slot past the visible columns
        ' stays Nothing; the fixed Main list needs a bound of at least 8.
        Dim strColNameCollection(intColumnCnt) As String
        Dim intColNameIdx As Integer = 0

        Select Case strExpLocation
            Case "Main"
                If MainForm.lblLoadedDB.Text = "Compressed Format Audio Index" Then
                    strColNameCollection(0) = "Track Name"
                    strColNameCollection(1) = "Track Artist"
                    strColNameCollection(2) = "Album Title"
                    strColNameCollection(3) = "Album Artist"
                    strColNameCollection(4) = "Genre"
                    strColNameCollection(5) = "Release Year"
                    strColNameCollection(6) = "Era"
                    strColNameCollection(7) = "File Extension"
                    strColNameCollection(8) = "Bit Rate"
                Else
                    For intCol = 0 To MainForm.dgvMain.Columns.Count - 1
                        If MainForm.dgvMain.Columns(intCol).Visible Then
                            strColNameCollection(intColNameIdx) = Replace(MainForm.dgvMain.Columns(intCol).Name, "_", " ")
                            intColNameIdx += 1
                        End If
                    Next
                End If
            Case "Batch"
                For intCol = 0 To frmBatchEdit.dgvBatchEdit.Columns.Count - 1
                    If frmBatchEdit.dgvBatchEdit.Columns(intCol).Visible Then
                        strColNameCollection(intColNameIdx) = frmBatchEdit.dgvBatchEdit.Columns(intCol).Name
                        intColNameIdx += 1
                    End If
                Next
            Case "MP3 Search", "Converted Audio Rejects"
                For intCol = 0 To frmMP3Manager.dgvMP3.Columns.Count - 1
                    If frmMP3Manager.dgvMP3.Columns(intCol).Visible Then
                        strColNameCollection(intColNameIdx) = frmMP3Manager.dgvMP3.Columns(intCol).Name
                        intColNameIdx += 1
                    End If
                Next
            Case "SearchRes", "Duplicates"
                For intCol = 0 To frmSearchResults.dgvSearchResults.Columns.Count - 1
                    If frmSearchResults.dgvSearchResults.Columns(intCol).Visible Then
                        strColNameCollection(intColNameIdx) = frmSearchResults.dgvSearchResults.Columns(intCol).Name
                        intColNameIdx += 1
                    End If
                Next
            Case "StatRes"
                For intCol = 0 To frmStatsResults.dgvStatsResults.Columns.Count - 1
                    If frmStatsResults.dgvStatsResults.Columns(intCol).Visible Then
                        strColNameCollection(intColNameIdx) = frmStatsResults.dgvStatsResults.Columns(intCol).Name
                        intColNameIdx += 1
                    End If
                Next
        End Select

        Return strColNameCollection
    End Function
    ''' <summary>
    ''' Builds the title used for the text file name and the Word heading; a location with no case
    ''' returns Nothing.
    ''' </summary>
    Private Function NewFileName(ByVal strExpLocation As String) As String
        Dim strNewFileName As String

        Select Case strExpLocation
            Case "Main"
                strNewFileName = MainForm.lblLoadedDB.Text

                If strNewFileName = "Wishlists" Then
                    ' Takes everything after the first eight characters of the filter label and
                    ' uppercases it. Example: "Filter: rock" has length 12, so Right gives "rock"
                    ' and the name becomes "Wishlists - ROCK".
                    If Left(MainForm.lblStatusFilterIndex.Text, 6) = "Filter" Then
                        Dim temp As String
                        temp = Right(MainForm.lblStatusFilterIndex.Text, Len(MainForm.lblStatusFilterIndex.Text) - 8)
                        temp = UCase(temp)
                        strNewFileName &= " - " & temp
                    End If
                End If

            Case "Batch"
                strNewFileName = "Batch Editor Results"
            Case "MP3 Search"
                strNewFileName = "Converted Audio Search Results"
            Case "Converted Audio Rejects"
                strNewFileName = "Converted Audio Rejects"
            Case "SearchRes"
                ' The current find text goes into the title and the file name as typed.
                strNewFileName = "Search Results - [" & MainForm.tstextFind.Text & "]"
            Case "Duplicates"
                strNewFileName = frmSearchResults.Text
            Case "StatRes"
                strNewFileName = frmStatsResults.Text
            Case "StatData"
                strNewFileName = "Statistics - " & frmStatistics.tslStatisticsDB.Text
        End Select

        Return strNewFileName
    End Function
    ''' <summary>
    ''' Clears the export status text and icon on the main, batch edit, MP3 and search result forms,
    ''' and resets strExportOriginate. frmWait is not touched, so its closing messages stay on
    ''' screen. Each form is refreshed so the cleared labels repaint while the export still runs on
    ''' the UI thread.
    ''' </summary>
    Private Sub ResetLabels()
        'reset export indicators on main, batch edit, mp3 manager and search results
        With MainForm
            .lblStatusExportMain.Text = ""
            .lblStatusExportMain.Image = Nothing
        End With

        MainForm.Refresh()

        With frmBatchEdit
            .lblStatusExportBatch.Text = ""
            .lblStatusExportBatch.Image = Nothing
        End With

        frmBatchEdit.Refresh()

        With frmMP3Manager
            .lblStatusMP3ExportDownload.Text = ""
            .lblStatusMP3ExportDownload.Image = Nothing
        End With

        frmMP3Manager.Refresh()

        With frmSearchResults
            .lblStatusExportSR.Text = ""
            .lblStatusExportSR.Image = Nothing
        End With

        frmSearchResults.Refresh()

        strExportOriginate = ""

    End Sub
    ''' <summary>
    ''' Fills strArrayDataLength with one width per visible column: the longest text among the
    ''' selected rows' values and the column name. Only the visible columns among the first
    ''' intTotalColumn columns count. Rows 0 to intRowCnt - 2 are scanned, the same range
    ''' Export_Text writes. Example: a selected column named "Genre" (5) with values "Rock" and
    ''' "Alternative" (11) gets 11.
    ''' </summary>
    Private Sub Determine_Data_Length(ByRef strArrayDataLength, ByVal intTotalColumn, ByVal intRowCnt, ByRef strFormDGV)


        Dim intcols, introws
        Dim intColLen As Integer = 0
        Dim intHdrLen As Integer = 0
        Dim intColIdx As Integer = 0
        Dim intRowIdx As Integer = 0
        Dim strColValue As String = ""

        Try
            For intcols = 0 To intTotalColumn - 1
                If strFormDGV.columns(intcols).visible = True Then
                    ' The bound drops the extra row GetRowCount adds, matching Export_Text's write
                    ' loop.
                    For introws = 0 To intRowCnt - 2 'exclude extra row
                        If strFormDGV.Rows(introws).Selected = True Then 'get selected rows
                            strColValue = strFormDGV.Rows(introws).Cells(intcols).Value.ToString()
                            intHdrLen = strColValue.Length

                            ' Nine is the length of "<missing>", the text Export_Text writes for
                            ' an empty value.
                            If intHdrLen = 0 Then intHdrLen = 9 ' -- no records found in column
                            If intColLen < intHdrLen Then intColLen = intHdrLen

                            ' Column names keep their underscores here, which has the same length
                            ' as the spaced heading Export_Text writes. The name is only checked
                            ' inside a selected row, so a column with no selected rows ends with
                            ' width 0.
                            intHdrLen = strFormDGV.Columns(intcols).Name.Length 'column's header length
                            If intColLen < intHdrLen Then intColLen = intHdrLen

                            intHdrLen = 0
                        End If
                    Next
                    ' intColIdx counts visible columns only, so entry k belongs to the kth visible
                    ' column, the same index Export_Text uses when writing.
                    strArrayDataLength(intColIdx) = intColLen
                    intColIdx += 1 'increment array column index
                    intColLen = 0 'reset column length
                End If
            Next

        Catch ex As Exception
            ' A failure part-way leaves the remaining width entries unfilled.
            MessageBox.Show("Error: " & ex.Message, "Determine Data Length Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Counts every column, hidden ones included, giving Determine_Data_Length an upper bound in
    ''' grid column positions; a location with no case returns 0.
    ''' </summary>
    Private Function GetColumnCountTotal(ByVal strExpLocation As String) As Integer
        intColCount = 0

        'get column count based on user selection
        Select Case strExpLocation
            Case "Main"
                intColCount = MainForm.dgvMain.ColumnCount
            Case "Batch"
                intColCount = frmBatchEdit.dgvBatchEdit.ColumnCount
            Case "MP3 Search", "Converted Audio Rejects"
                intColCount = frmMP3Manager.dgvMP3.ColumnCount
            Case "SearchRes", "Duplicates"
                intColCount = frmSearchResults.dgvSearchResults.ColumnCount
            Case "StatRes"
                intColCount = frmStatsResults.dgvStatsResults.ColumnCount
            Case "StatData"
                intColCount = frmStatistics.dgvStats.ColumnCount
        End Select

        Return intColCount
    End Function


#End Region

End Module
