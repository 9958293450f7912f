' Saves or discards the options dialog's pending changes and lists records that lack a catalog
' number. The Cancel handler compares each control against My.Settings and sets blnSettingChanged
' when they differ. If that flag, blnStyleChanged or blnStyleDefault is set, it asks whether to
' save. Yes runs ToolsExit and then SaveCustomChanges, which writes each option to My.Settings and
' under the registry key c_strKeyName. No restores the sample labels and MainForm's grid from
' My.Settings. A separate routine loads a whole table through an OleDb adapter and shows the rows
' with an empty Catalog_Number in dgvOptCatNr.
#Region " Imports "

Imports System
Imports System.IO
Imports System.Data.OleDb
Imports System.Xml.XPath
Imports Microsoft.Win32
Imports System.ComponentModel
Imports System.Drawing.Text
Imports System.ComponentModel.TypeConverter
Imports Microsoft.Office.Interop

#End Region

Partial Public Class frmOptions
    Inherits System.Windows.Forms.Form

#Region "Constant variables"

#End Region

#Region " Controls "

#End Region

#Region " F O R M    E V E N T S "

    ''' <summary>
    ''' Closes the dialog and offers to save first when any style or option differs from what is
    ''' stored. Cancel in the prompt keeps the dialog open with the edits intact.
    ''' </summary>
    Private Sub btnOptionsCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptionsCancel.Click

        ' These locals mirror the checkboxes. Only Unchecked maps to False, so an Indeterminate
        ' box counts as True here.
        Dim blnOptEscape As Boolean
        Dim blnOptEscapePrompt As Boolean
        Dim blnOptOpenState As Boolean
        Dim blnOptMyMusicSet As Boolean
        Dim blnOptMyVideoSet As Boolean
        Dim blnOptAutoBackup As Boolean
        Dim blnOptTimeStamp As Boolean
        Dim blnOptUpdate As Boolean
        Dim lngAns As Long

        If checkOptGenEscape.CheckState = CheckState.Unchecked Then
            blnOptEscape = False
        Else
            blnOptEscape = True
        End If

        If checkOptGenEscapePrompt.CheckState = CheckState.Unchecked Then
            blnOptEscapePrompt = False
        Else
            blnOptEscapePrompt = True
        End If

        If checkOptGenOpenState.CheckState = CheckState.Unchecked Then
            blnOptOpenState = False
        Else
            blnOptOpenState = True
        End If

        If checkOptFolMusic.CheckState = CheckState.Unchecked Then
            blnOptMyMusicSet = False
        Else
            blnOptMyMusicSet = True
        End If

        If checkOptFolVideo.CheckState = CheckState.Unchecked Then
            blnOptMyVideoSet = False
        Else
            blnOptMyVideoSet = True
        End If

        If checkOptBackupAuto.CheckState = CheckState.Unchecked Then
            blnOptAutoBackup = False
        Else
            blnOptAutoBackup = True
        End If

        If checkOptBackupTimeStamp.CheckState = CheckState.Unchecked Then
            blnOptTimeStamp = False
        Else
            blnOptTimeStamp = True
        End If

        If checkOptGenUpdate.CheckState = CheckState.Unchecked Then
            blnOptUpdate = False
        Else
            blnOptUpdate = True
        End If

        ' Each test can only raise blnSettingChanged, never clear it. A flag already set elsewhere
        ' on the form therefore still triggers the prompt even if the user put every value back.
        If Not CBool(blnOptEscape = My.Settings.EscapeForExit) = True Then blnSettingChanged = True
        If Not CBool(blnOptEscapePrompt = My.Settings.WarnOnExit) = True Then blnSettingChanged = True
        If Not CBool(blnOptOpenState = My.Settings.OpenState) = True Then blnSettingChanged = True
        If Not CBool(blnOptMyMusicSet = My.Settings.MyMusicSet) = True Then blnSettingChanged = True
        If Not CBool(blnOptMyVideoSet = My.Settings.MyVideoSet) = True Then blnSettingChanged = True
        ' Text values are compared as they are shown. For example, a rating combo showing the same
        ' text as FilmRatingDefault counts as unchanged.
        If Not CBool(cbOptGenRating.Text = My.Settings.FilmRatingDefault) = True Then blnSettingChanged = True
        If Not CBool(blnOptAutoBackup = My.Settings.AutoBackup) = True Then blnSettingChanged = True
        If Not CBool(blnOptTimeStamp = My.Settings.BackupTimeStamp) = True Then blnSettingChanged = True
        If Not CBool(cbOptBackupInterval.Text = My.Settings.BackupInterval) = True Then blnSettingChanged = True
        If Not CBool(txtOptBackupUseFolder.Text = My.Settings.BackupFolder) = True Then blnSettingChanged = True
        If Not CBool(blnOptUpdate = My.Settings.StartupCheckUpdate) = True Then blnSettingChanged = True

        ' When no flag is set, no prompt appears and control falls through to Me.Close.
        If CBool(blnStyleChanged = True) Or CBool(blnStyleDefault = True) Or CBool(blnSettingChanged = True) Then
            ' MessageBox.Show returns a DialogResult, whose Yes, No and Cancel values equal vbYes,
            ' vbNo and vbCancel, so the Long comparisons below work.
            lngAns = MessageBox.Show(
                "The changes are not saved. Do you want to save the changes?", "Save Changes",
                MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question
                )
            ' The order matters. ToolsExit sets My.Settings.CustomStyle from the style flags, and
            ' SaveCustomChanges then reads CustomStyle to decide whether to store the sample
            ' colours or reset them.
            If lngAns = vbYes Then
                ToolsExit()
                Call SaveCustomChanges()
            ElseIf lngAns = vbNo Then
                ' Discard path. The sample labels go back to the stored colours so the next
                ' opening of the page shows what is really saved.
                With Me
                    .lblOptAppGridSample.BackColor = My.Settings.GridBackColor
                    .lblOptAppHeadSample.ForeColor = My.Settings.HeadFontColor
                    .lblOptAppHeadSample.BackColor = My.Settings.HeadBackColor
                    .lblOptAppRowSampleA.BackColor = My.Settings.RowBackColor
                    .lblOptAppRowSampleA.ForeColor = My.Settings.RowFontColor
                    .lblOptAppRowSampleB.BackColor = My.Settings.RowBackAltColor
                    .lblOptAppRowSampleB.ForeColor = My.Settings.RowFontColor
                End With

                ' A DataGridView only uses ColumnHeadersDefaultCellStyle colours when
                ' EnableHeadersVisualStyles is False, so a custom style needs it off.
                If My.Settings.CustomStyle = True Then
                    MainForm.dgvMain.EnableHeadersVisualStyles = False
                Else
                    MainForm.dgvMain.EnableHeadersVisualStyles = True
                End If

                With MainForm.dgvMain
                    .BackgroundColor = My.Settings.GridBackColor
                    ' GridColor is given the background colour too, so grid lines blend into the
                    ' background rather than showing a separate colour.
                    .GridColor = My.Settings.GridBackColor
                    .ColumnHeadersDefaultCellStyle.BackColor = My.Settings.HeadBackColor
                    .ColumnHeadersDefaultCellStyle.ForeColor = My.Settings.HeadFontColor
                    .ColumnHeadersDefaultCellStyle.Font = My.Settings.HeadFont
                    .RowsDefaultCellStyle.BackColor = My.Settings.RowBackColor
                    .AlternatingRowsDefaultCellStyle.BackColor = My.Settings.RowBackAltColor
                    .RowsDefaultCellStyle.ForeColor = My.Settings.RowFontColor
                    ' dgvAlignment is a form-level field that is pointed at the main grid before
                    ' it is passed to DGV_Alignment.
                    dgvAlignment = MainForm.dgvMain
                    Call DGV_Alignment(dgvAlignment)
                    .Refresh()
                End With

                ' Clearing all three flags means a later Cancel compares from a clean state.
                blnStyleChanged = False
                blnStyleDefault = False
                blnSettingChanged = False

            ElseIf lngAns = vbCancel Then
                ' Leaves without closing, so the user can keep editing.
                Exit Sub

            End If
        End If

        ' Reached after Yes, after No, or when nothing differed.
        Me.Close()

    End Sub

#End Region

#Region "User Defined Functions - Tools"

    ''' <summary>
    ''' Pushes the pending style to MainForm's grid. A custom style comes from the sample labels and
    ''' is marked in settings and the registry. A default style resets and saves every setting and
    ''' then calls ResetToDefault. When neither flag is set, only the refresh and the Apply button
    ''' change.
    ''' </summary>
    Private Sub ToolsExit()

        Dim dgvExitStyle As New DataGridViewCellStyle

        If blnStyleChanged = True Then

            ' Registry.SetValue stores a Boolean as its string form, "True" or "False".
            My.Settings.CustomStyle = True
            My.Computer.Registry.SetValue(c_strKeyName, "CustomStyle", True)

            MainForm.dgvMain.EnableHeadersVisualStyles = False

            Dim strHeaderFontName As String = lblOptAppHeadSample.Font.Name.ToString
            ' Font.Size is a Single, and assigning it to an Integer rounds it. A sample at 8.25 pt
            ' becomes an 8 pt header font and 9.75 pt becomes 10 pt.
            Dim intHeaderFontSize As Integer = lblOptAppHeadSample.Font.Size
            Dim fntStyle As FontStyle = lblOptAppHeadSample.Font.Style

            With MainForm.dgvMain
                .BackgroundColor = lblOptAppGridSample.BackColor
                .GridColor = lblOptAppGridSample.BackColor
                .ColumnHeadersDefaultCellStyle.BackColor = lblOptAppHeadSample.BackColor
                .ColumnHeadersDefaultCellStyle.ForeColor = lblOptAppHeadSample.ForeColor
                .RowsDefaultCellStyle.BackColor = lblOptAppRowSampleA.BackColor
                .RowsDefaultCellStyle.ForeColor = lblOptAppRowSampleA.ForeColor
                .AlternatingRowsDefaultCellStyle.BackColor = lblOptAppRowSampleB.BackColor
                ' Alternating rows take their text colour from sample A, because only one row font
                ' colour (RowFontColor) is kept.
                .AlternatingRowsDefaultCellStyle.ForeColor = lblOptAppRowSampleA.ForeColor
                .EnableHeadersVisualStyles = False
                .ColumnHeadersDefaultCellStyle.Font = New Font(strHeaderFontName, intHeaderFontSize, fntStyle)
                ' ContentAlignment and DataGridViewContentAlignment use the same numeric values,
                ' for example MiddleCenter = 32 in both, so a direct cast maps the label alignment
                ' to the grid.
                .RowsDefaultCellStyle.Alignment = CType(lblOptAppRowSampleA.TextAlign, DataGridViewContentAlignment)
                .ColumnHeadersDefaultCellStyle.Alignment = CType(lblOptAppHeadSample.TextAlign, DataGridViewContentAlignment)

                ' When checked, the combo text is converted implicitly to an Integer height, so it
                ' must hold a number. Otherwise the headers get a fixed 23 pixels and cannot be
                ' resized.
                If checkOptAppHeadHeight.CheckState = CheckState.Checked Then
                    .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
                    .ColumnHeadersHeight = cbOptAppHeadHeight.Text
                Else
                    .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
                    .ColumnHeadersHeight = 23
                End If
            End With

        ElseIf blnStyleDefault = True Then
            ' This resets all of My.Settings, not just the style values, and saves the defaults
            ' before ResetToDefault runs.
            My.Settings.CustomStyle = False
            My.Computer.Registry.SetValue(c_strKeyName, "CustomStyle", False)
            MainForm.dgvMain.EnableHeadersVisualStyles = True
            My.Settings.Reset()
            My.Settings.Save()
            Call ResetToDefault()
        End If

        MainForm.Refresh()

        ' Nothing is pending after this point, so Apply is disabled.
        btnOptionsApply.Enabled = False

    End Sub

#End Region

#Region "User Defined Functions - Options"

    ''' <summary>
    ''' Persists every option twice, once in My.Settings and once as a registry value under
    ''' c_strKeyName. Then it clears the change flags and calls Set_DGV_Colors. Call it after
    ''' ToolsExit, because the CustomStyle value it reads is set there.
    ''' </summary>
    Private Sub SaveCustomChanges()

        Dim intColHeaderNewHeight As Integer
        Dim strFontToString As String
        Dim tcFontConverter As TypeConverter
        Dim swFontFile As StreamWriter


        ' An empty height combo falls back to 23, the same fixed height ToolsExit uses when
        ' resizing is off.
        If Not String.IsNullOrEmpty(cbOptAppHeadHeight.Text) Then
            intColHeaderNewHeight = cbOptAppHeadHeight.Text
        Else : intColHeaderNewHeight = 23
        End If

        ' Style values are stored only for a custom style. Otherwise My.Settings.Reset returns
        ' them to defaults, and the option values assigned below are re-applied on top before the
        ' Save at the end.
        If My.Settings.CustomStyle = True Then

            With My.Settings
                .GridBackColor = lblOptAppGridSample.BackColor
                .HeadBackColor = lblOptAppHeadSample.BackColor
                .HeadFontColor = lblOptAppHeadSample.ForeColor
                .RowBackColor = lblOptAppRowSampleA.BackColor
                .RowBackAltColor = lblOptAppRowSampleB.BackColor
                .RowFontColor = lblOptAppRowSampleA.ForeColor
                .HeadFont = lblOptAppHeadSample.Font
                .ColHeadHeight = intColHeaderNewHeight
                .AlignHeadText = lblOptAppHeadSample.TextAlign.ToString
                .AlignRowCont = lblOptAppRowSampleA.TextAlign.ToString
            End With

            ' Colours go to the registry as HTML strings from ColorTranslator.ToHtml. For example,
            ' Color.FromArgb(255, 128, 0) is written as "#FF8000", while a named colour such as
            ' Color.Red is written as "Red".
            With My.Computer.Registry
                .SetValue(c_strKeyName, "GridBackColor", _
                        System.Drawing.ColorTranslator.ToHtml(lblOptAppGridSample.BackColor))

                .SetValue(c_strKeyName, "HeadBackColor", _
                        System.Drawing.ColorTranslator.ToHtml(lblOptAppHeadSample.BackColor))

                .SetValue(c_strKeyName, "HeadFontColor", _
                        System.Drawing.ColorTranslator.ToHtml(lblOptAppHeadSample.ForeColor))

                .SetValue(c_strKeyName, "RowBackColor", _
                                System.Drawing.ColorTranslator.ToHtml(lblOptAppRowSampleA.BackColor))

                .SetValue(c_strKeyName, "RowBackAltColor", _
                                System.Drawing.ColorTranslator.ToHtml(lblOptAppRowSampleB.BackColor))

                .SetValue(c_strKeyName, "RowFontColor", _
                            System.Drawing.ColorTranslator.ToHtml(lblOptAppRowSampleA.ForeColor))

                ' The Font TypeConverter turns the header font into a single string of the form
                ' "Arial, 9pt, style=Bold", because the registry cannot hold a Font object.
                tcFontConverter = TypeDescriptor.GetConverter(GetType(Font))
                strFontToString = tcFontConverter.ConvertToString(lblOptAppHeadSample.Font)
                .SetValue(c_strKeyName, "HeadFont", strFontToString)

                ' An Integer is stored as a DWORD value, unlike the string and Boolean values
                ' around it.
                .SetValue(c_strKeyName, "ColHeadHeight", intColHeaderNewHeight)

                ' Alignments are stored by enum name, such as "MiddleCenter", matching the
                ' AlignHeadText and AlignRowCont settings above.
                .SetValue(c_strKeyName, "AlignHeadText", lblOptAppHeadSample.TextAlign.ToString)
                .SetValue(c_strKeyName, "AlignRowCont", lblOptAppRowSampleA.TextAlign.ToString)
            End With
        Else : My.Settings.Reset()
        End If

        ' Two registry values record the window state: the text MainOpenState and the Boolean
        ' OpenState. An Indeterminate checkbox matches neither branch and leaves both as they
        ' were. The checks below use .Checked, which is True for Indeterminate.
        If checkOptGenOpenState.CheckState = CheckState.Checked Then
            My.Computer.Registry.SetValue(c_strKeyName, "MainOpenState", "Maximized")
            My.Settings.OpenState = True
            My.Computer.Registry.SetValue(c_strKeyName, "OpenState", True)
        ElseIf checkOptGenOpenState.CheckState = CheckState.Unchecked Then
            My.Computer.Registry.SetValue(c_strKeyName, "MainOpenState", "Normal")
            My.Settings.OpenState = False
            My.Computer.Registry.SetValue(c_strKeyName, "OpenState", False)
        End If

        If checkOptGenEscape.Checked = True Then
            My.Settings.EscapeForExit = True
            My.Computer.Registry.SetValue(c_strKeyName, "EscapeForExit", True)
        Else
            My.Settings.EscapeForExit = False
            My.Computer.Registry.SetValue(c_strKeyName, "EscapeForExit", False)
        End If

        If checkOptGenEscapePrompt.Checked = True Then
            My.Settings.WarnOnExit = True
            My.Computer.Registry.SetValue(c_strKeyName, "WarnOnExit", True)
        Else
            My.Settings.WarnOnExit = False
            My.Computer.Registry.SetValue(c_strKeyName, "WarnOnExit", False)
        End If

        If checkOptFolMusic.Checked = True Then
            My.Settings.MyMusicSet = True
            My.Computer.Registry.SetValue(c_strKeyName, "MyMusicSet", True)
        Else
            My.Settings.MyMusicSet = False
            My.Computer.Registry.SetValue(c_strKeyName, "MyMusicSet", False)
        End If

        If checkOptFolVideo.Checked = True Then
            My.Settings.MyVideoSet = True
            My.Computer.Registry.SetValue(c_strKeyName, "MyVideoSet", True)
        Else
            My.Settings.MyVideoSet = False
            My.Computer.Registry.SetValue(c_strKeyName, "MyVideoSet", False)
        End If

        ' Turning auto backup on restarts the backup period from today. The date is written to the
        ' registry and, as a long date, to autbckupstrt.txt in the application path, whose
        ' contents the StreamWriter replaces.
        If checkOptBackupAuto.Checked = True Then
            My.Settings.AutoBackup = True
            My.Computer.Registry.SetValue(c_strKeyName, "AutoBackup", True)
            My.Settings.BackupInterval = cbOptBackupInterval.Text
            My.Computer.Registry.SetValue(c_strKeyName, "BackupInterval", cbOptBackupInterval.Text)
            My.Computer.Registry.SetValue(c_strKeyName, "BackupPeriodStart", Today)
            swFontFile = New StreamWriter(strApplicationPath & "\autbckupstrt.txt")
            swFontFile.WriteLine(Today.ToLongDateString)
            swFontFile.Close()
            swFontFile.Dispose()
        Else
            ' When auto backup is off, the interval and period start are blanked so no old period
            ' is carried over.
            My.Settings.AutoBackup = False
            My.Computer.Registry.SetValue(c_strKeyName, "AutoBackup", False)
            My.Settings.BackupInterval = ""
            My.Computer.Registry.SetValue(c_strKeyName, "BackupInterval", "")
            My.Computer.Registry.SetValue(c_strKeyName, "BackupPeriodStart", "")
        End If

        If checkOptBackupTimeStamp.Checked = True Then
            My.Settings.BackupTimeStamp = True
            My.Computer.Registry.SetValue(c_strKeyName, "BackupTimeStamp", True)
        Else
            My.Settings.BackupTimeStamp = False
            My.Computer.Registry.SetValue(c_strKeyName, "BackupTimeStamp", False)
        End If

        If checkOptGenUpdate.Checked = True Then
            My.Settings.StartupCheckUpdate = True
            My.Computer.Registry.SetValue(c_strKeyName, "StartupCheckUpdate", True)
        Else
            My.Settings.StartupCheckUpdate = False
            My.Computer.Registry.SetValue(c_strKeyName, "StartupCheckUpdate", False)
        End If

        If checkOptAppHeadHeight.Checked = True Then
            My.Settings.SetColHeadHeight = True
            My.Computer.Registry.SetValue(c_strKeyName, "SetColHeadHeight", True)
        Else
            My.Settings.SetColHeadHeight = False
            My.Computer.Registry.SetValue(c_strKeyName, "SetColHeadHeight", False)
        End If

        ' The folder and rating fields are saved as typed, with no check that a path exists or is
        ' empty.
        My.Settings.BackupFolder = txtOptBackupUseFolder.Text
        My.Computer.Registry.SetValue(c_strKeyName, "BackupFolder", txtOptBackupUseFolder.Text)

        My.Settings.FilmRatingDefault = cbOptGenRating.Text
        My.Computer.Registry.SetValue(c_strKeyName, "FilmRatingDefault", cbOptGenRating.Text)

        My.Settings.NoteFolder = txtOptFolNote.Text
        My.Computer.Registry.SetValue(c_strKeyName, "NoteFolder", txtOptFolNote.Text)

        My.Settings.LyricFolder = txtOptFolLyric.Text
        My.Computer.Registry.SetValue(c_strKeyName, "LyricFolder", txtOptFolLyric.Text)

        My.Settings.TextFileFolder = txtOptFolFile.Text
        My.Computer.Registry.SetValue(c_strKeyName, "TextFileFolder", txtOptFolFile.Text)

        ' A single Save at the end commits every My.Settings assignment above, including the
        ' values set after a Reset.
        My.Settings.Save()

        blnStyleChanged = False
        blnStyleDefault = False
        blnSettingChanged = False

        ' Set_DGV_Colors runs only after the settings are saved and the flags cleared.
        Call Set_DGV_Colors()

    End Sub

#End Region

#Region "User Functions - Catalog Number"

    ''' <summary>
    ''' Sizes every column of dgvOptCass to its content and sums the widths. If the total is
    ''' narrower than the grid, the second-to-last column fills the gap. For example, columns of 80,
    ''' 120 and 60 in a 400-wide grid sum to 260, so column 1 stretches. The grid needs at least two
    ''' columns for that index.
    ''' </summary>
    Private Sub Adjust_Columns_CassToDisc()

        Dim l_intTotalWidth As Integer
        Dim lColIndex As Integer

        Dim intColCount As Integer = dgvOptCass.Columns.Count

        With dgvOptCass

            For lColIndex = 0 To .Columns.Count - 1
                .Columns(lColIndex).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                l_intTotalWidth = l_intTotalWidth + .Columns(lColIndex).Width
            Next

            If l_intTotalWidth < .Width Then .Columns(intColCount - 2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        End With

    End Sub

    ''' <summary>
    ''' Lists the records of the chosen collection whose Catalog_Number is empty. It runs only when
    ''' blnOptionsCatNr is set, and it fills the form-level table l_dtMissCatNum that the adapter
    ''' and command builder are bound to.
    ''' </summary>
    Private Sub FindMissingCatalogNumbers()

        Dim l_intTotalWidth As Integer
        Dim intRowIndex As Integer = 0
        Dim intGridRow As Integer = 0
        Dim strCatalogNumber As String
        Dim strFirstColumn As String
        Dim strSecondColumn As String
        Dim strTableName As String
        Dim strSelectedDB As String
        Dim lColIndex As Integer
        Dim intColCount As Integer

        If blnOptionsCatNr = True Then

            With Me
                ' The wait text and icon are painted with Refresh before the database work,
                ' because the query runs on the UI thread and nothing repaints until it ends.
                .tsslStatusCatNr.Text = ""
                .tsslWaitCatNr.Text = "Searching databases..."
                .tsslWaitCatNr.Image = My.Resources.status_wait_16
                .Refresh()
            End With

            strSelectedDB = cbOptCatSelectDB.Text

            ' The adapter and command builder are dropped and the shared table emptied, so rows
            ' from a previous search or database are not mixed in.
            l_daMissCatNum = Nothing
            l_cbMissCatNum = Nothing
            l_dtMissCatNum.Clear()

            If dgvOptCatNr.Rows.Count > 0 Then dgvOptCatNr.Rows.Clear()

            ' The combo text chooses the table and its two display columns. Any other text leaves
            ' the method before the grid is rebuilt.
            Select Case strSelectedDB
                Case "Compact disc"
                    strTableName = "CDCol"
                    strFirstColumn = "Artist"
                    strSecondColumn = "Album"
                Case "Video disc"
                    strTableName = "DVDCol"
                    strFirstColumn = "Starring"
                    strSecondColumn = "Title"
                Case "Vinyl record"
                    strTableName = "LPCol"
                    strFirstColumn = "Artist"
                    strSecondColumn = "Album"
                Case Else
                    Exit Sub
            End Select

            ' Four grid columns are built. ID stays hidden but keeps each record's key next to the
            ' visible values.
            With dgvOptCatNr
                .ColumnCount = 4
                .ColumnHeadersVisible = True
                .Columns(0).Name = strFirstColumn
                .Columns(1).Name = strSecondColumn
                .Columns(2).Name = "Catalog_Number"
                .Columns(3).Name = "ID"
                .Columns("ID").Visible = False
            End With

            ' ID is made the primary key through the shared dcDataCol array, so rows in
            ' l_dtMissCatNum can be found by key.
            dcDataCol(0) = l_dtMissCatNum.Columns("ID")
            l_dtMissCatNum.PrimaryKey = dcDataCol

            ' The table name comes only from the fixed cases above. The command builder lets
            ' l_daMissCatNum generate update commands from this SELECT for later writes.
            l_daMissCatNum = New OleDbDataAdapter("Select * From " & strTableName, m_cnADONetConnection)
            l_cbMissCatNum = New OleDbCommandBuilder(l_daMissCatNum)
            l_daMissCatNum.Fill(l_dtMissCatNum)

            Try
                ' A NULL Catalog_Number gives "" through ToString, just as an empty string does,
                ' so both count as missing.
                For intRowIndex = 0 To l_dtMissCatNum.Rows.Count - 1
                    drDataRow = l_dtMissCatNum.Rows(intRowIndex)
                    strCatalogNumber = l_dtMissCatNum.Rows(intRowIndex)("Catalog_Number").ToString

                    If strCatalogNumber = "" Then
                        With dgvOptCatNr
                            ' intGridRow counts grid rows separately from the table index. If
                            ' table rows 1 and 3 lack a number, they become grid rows 0 and 1.
                            .Rows.Add(1)
                            .Rows(intGridRow).Cells(0).Value = drDataRow(strFirstColumn).ToString
                            .Rows(intGridRow).Cells(1).Value = drDataRow(strSecondColumn).ToString
                            .Rows(intGridRow).Cells(2).Value = "<no catalog number>"
                            .Rows(intGridRow).Cells(3).Value = drDataRow("ID").ToString
                        End With
                        intGridRow = intGridRow + 1
                    End If
                Next

                If dgvOptCatNr.Rows.Count > 0 Then
                    With Me
                        .btnOptCatAddNr.Enabled = True
                        .btnOptCatCopyFile.Enabled = True
                    End With

                    With dgvOptCatNr
                        ' Clearing the current cell and the first row's selection leaves no record
                        ' preselected for the add or copy buttons.
                        .CurrentCell = Nothing
                        .Rows(0).Selected = False
                    End With

                    intColCount = dgvOptCatNr.Columns.Count

                    With dgvOptCatNr
                        For lColIndex = 0 To .Columns.Count - 1
                            .Columns(lColIndex).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                            l_intTotalWidth = l_intTotalWidth + .Columns(lColIndex).Width
                        Next

                        ' With four columns, index 2 (Catalog_Number) is the one set to Fill,
                        ' because the hidden ID column is last.
                        .Columns(intColCount - 2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                    End With

                    With Me
                        .tsslWaitCatNr.Text = ""
                        .tsslWaitCatNr.Image = Nothing
                        .Refresh()
                    End With

                    ' For example, three missing numbers in the Video disc set show "3 record(s)
                    ' without catalog number was found in the VIDEO DISC database."
                    tsslStatusCatNr.Text = CStr(dgvOptCatNr.Rows.Count) & " record(s) without catalog number was found in the " & cbOptCatSelectDB.Text.ToUpper & " database."
                Else
                    With Me
                        .btnOptCatAddNr.Enabled = False
                        .btnOptCatCopyFile.Enabled = False
                    End With

                    ' With no rows the headers are hidden, and the add and copy buttons stay off
                    ' because they have nothing to act on.
                    dgvOptCatNr.ColumnHeadersVisible = False

                    With Me
                        .tsslWaitCatNr.Text = ""
                        .tsslWaitCatNr.Image = Nothing
                        .Refresh()
                    End With

                    If dgvOptCatNr.Rows.Count = 0 Then tsslStatusCatNr.Text = "No records without catalog number was found in the " & cbOptCatSelectDB.Text.ToUpper & " database."
                End If

            Catch ex As Exception
                ' A failure while scanning rows or filling the grid is shown in a message box, and
                ' the wait indicator is cleared so the status bar does not stay in its searching
                ' state.
                MessageBox.Show("Error: " & ex.Message, "Missing Catalog Numbers Find Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                With Me
                    .tsslWaitCatNr.Text = ""
                    .tsslWaitCatNr.Image = Nothing
                    .Refresh()
                End With
            End Try

        End If

    End Sub

#End Region

End Class
