' Loads the options dialog from the saved settings and the registry, styles its four option grids,
' and lets the user edit appearance on preview labels before applying. Load fills check boxes,
' combo boxes, folder text boxes and the preview labels, then calls Set_DGV_Colors, which styles
' the grids from the saved settings rather than from the previews. Color and font pickers change
' only the preview labels and set the shared flags blnStyleChanged and blnStyleDefault, which the
' default button sets the other way round. Most change handlers enable Apply, so load disables it
' again at the end. Apply and OK both call ToolsExit and then SaveCustomChanges, and OK also
' closes the form.
Partial Public Class frmOptions
    Inherits System.Windows.Forms.Form

#Region "Declarations"

#End Region

#Region "Load"
    ''' <summary>
    ''' Setting check boxes and combo text here raises their Changed handlers, which enable Apply
    ''' and, for automatic backup, change the interval combo. The order of the steps below is
    ''' arranged around those side effects.
    ''' </summary>
    Private Sub frmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Prepare_DataGridView()
            ' Tooltips
            With ToolTipOptions
                ' These are hover hints only; nothing else reads the tooltip text.
                .SetToolTip(Me.btnOptWLESearch, "Search databases now")
                .SetToolTip(Me.btnOptAppColorBack, "Grid and background color")
                .SetToolTip(Me.btnOptAppColorHead, "Heading background color")
                .SetToolTip(Me.btnOptAppColorFont, "Heading font color")
                .SetToolTip(Me.btnOptAppFontHead, "Heading font")
                .SetToolTip(Me.btnOptAppColorRowBack, "Row background color")
                .SetToolTip(Me.btnOptAppColorRowFont, "Row font color")
                .SetToolTip(Me.checkOptCassObtained, "Only list items already on disc")
                .SetToolTip(Me.btnOptAppDefault, "Reset appearance settings to application default values")
                .SetToolTip(Me.btnOptAppHeadTxtAlign, "Adjust column header text alignment")
            End With
            With Me
                ' These buttons and the obtained filter start off on each load, whatever state
                ' they were left in when the form was last open.
                .btnOptCatAddNr.Enabled = False
                .btnOptCatCopyFile.Enabled = False
                .btnOptCassCopyFile.Enabled = False
                .btnOptCassUpdate.Enabled = False
                .btnOptWLERemove.Enabled = False
                .checkOptCassObtained.Checked = False
            End With

            ' Erase is offered only when the main form is showing the "Wishlists" database and its
            ' grid has more than one row, so a grid with a single row leaves it disabled. And
            ' evaluates both sides, but each side only reads a property.
            If MainForm.lblLoadedDB.Text = "Wishlists" And MainForm.dgvMain.Rows.Count > 1 Then
                btnOptWLEErase.Enabled = True
            Else
                btnOptWLEErase.Enabled = False
            End If
            ' An index of -1 clears the selection, so no catalog database is preselected.
            cbOptCatSelectDB.SelectedIndex = -1
            tsslStatusCatNr.Text = ""
            With cbOptAppHeadHeight
                .Items.Clear()
                ' Offers header heights from 23 to 50 inclusive, 28 entries in all, with 23
                ' matching the height that the default button writes.
                For intheadheight As Integer = 23 To 50
                    .Items.Add(intheadheight)
                Next
            End With

            ' General Options
            If CStr(My.Computer.Registry.GetValue(c_strKeyName, "MainOpenState", "")) = "Maximized" Then
                checkOptGenOpenState.CheckState = CheckState.Checked
            Else
                checkOptGenOpenState.CheckState = CheckState.Unchecked
            End If
            ' These settings only ever switch their boxes on. A False setting leaves each box in
            ' whatever state it already had, unlike the update check further down, which sets both
            ' ways.
            If My.Settings.EscapeForExit = True Then
                checkOptGenEscape.Checked = True
            End If
            If My.Settings.WarnOnExit = True Then
                checkOptGenEscapePrompt.Checked = True
            End If
            ' Folders Options
            If My.Settings.MyMusicSet = True Then
                checkOptFolMusic.Checked = True
            End If
            If My.Settings.MyVideoSet = True Then
                checkOptFolVideo.Checked = True
            End If
            ' Setting Text can select a matching list entry and raise SelectedIndexChanged, which
            ' enables Apply until the reset at the end of load.
            cbOptGenRating.Text = My.Settings.FilmRatingDefault
            ' Backup Options
            If My.Settings.AutoBackup = True Then
                ' Checking this box runs checkOptBackupAuto_CheckedChanged, which selects interval
                ' index 3. The saved interval is written on the next lines afterwards, so it
                ' replaces that default; swapping these steps would show index 3 instead of the
                ' stored value.
                checkOptBackupAuto.Checked = True
            End If
            If My.Settings.BackupTimeStamp = True Then
                checkOptBackupTimeStamp.Checked = True
            End If
            cbOptBackupInterval.Text = My.Settings.BackupInterval
            txtOptBackupUseFolder.Text = My.Settings.BackupFolder
            ' Clears any database selection so no backup target is preselected.
            cbOptBackupDB.SelectedIndex = -1
            ' Notes Options
            txtOptFolNote.Text = My.Settings.NoteFolder
            txtOptFolLyric.Text = My.Settings.LyricFolder
            txtOptFolFile.Text = My.Settings.TextFileFolder
            ' Startup
            If My.Settings.StartupCheckUpdate = True Then
                checkOptGenUpdate.Checked = True
            Else
                checkOptGenUpdate.Checked = False
            End If
            ' Appearance
            If My.Settings.SetColHeadHeight = True Then
                checkOptAppHeadHeight.Checked = True
                cbOptAppHeadHeight.Text = My.Settings.ColHeadHeight
            Else
                checkOptAppHeadHeight.Checked = False
                cbOptAppHeadHeight.SelectedIndex = -1
            End If
            ' Maps the stored alignment name to the matching ContentAlignment for the header
            ' preview. A name outside these nine cases leaves the label's current alignment
            ' unchanged.
            Select Case My.Settings.AlignHeadText
                Case "TopLeft"
                    lblOptAppHeadSample.TextAlign = ContentAlignment.TopLeft
                Case "TopCenter"
                    lblOptAppHeadSample.TextAlign = ContentAlignment.TopCenter
                Case "TopRight"
                    lblOptAppHeadSample.TextAlign = ContentAlignment.TopRight
                Case "MiddleLeft"
                    lblOptAppHeadSample.TextAlign = ContentAlignment.MiddleLeft
                Case "MiddleCenter"
                    lblOptAppHeadSample.TextAlign = ContentAlignment.MiddleCenter
                Case "MiddleRight"
                    lblOptAppHeadSample.TextAlign = ContentAlignment.MiddleRight
                Case "BottomLeft"
                    lblOptAppHeadSample.TextAlign = ContentAlignment.BottomLeft
                Case "BottomCenter"
                    lblOptAppHeadSample.TextAlign = ContentAlignment.BottomCenter
                Case "BottomRight"
                    lblOptAppHeadSample.TextAlign = ContentAlignment.BottomRight
            End Select
            ' Rows accept only the three middle alignments; any other stored value leaves both row
            ' samples as they are. One setting drives both samples so they always match.
            Select Case My.Settings.AlignRowCont
                Case "MiddleLeft"
                    lblOptAppRowSampleA.TextAlign = ContentAlignment.MiddleLeft
                    lblOptAppRowSampleB.TextAlign = ContentAlignment.MiddleLeft
                Case "MiddleCenter"
                    lblOptAppRowSampleA.TextAlign = ContentAlignment.MiddleCenter
                    lblOptAppRowSampleB.TextAlign = ContentAlignment.MiddleCenter
                Case "MiddleRight"
                    lblOptAppRowSampleA.TextAlign = ContentAlignment.MiddleRight
                    lblOptAppRowSampleB.TextAlign = ContentAlignment.MiddleRight
            End Select
            With Me
                ' The previews start from the saved settings. The color and font handlers later
                ' change only these labels, so the labels hold the pending, unsaved look.
                .lblOptAppGridSample.BackColor = My.Settings.GridBackColor
                .lblOptAppHeadSample.ForeColor = My.Settings.HeadFontColor
                .lblOptAppHeadSample.BackColor = My.Settings.HeadBackColor
                .lblOptAppRowSampleA.BackColor = My.Settings.RowBackColor
                .lblOptAppRowSampleA.ForeColor = My.Settings.RowFontColor
                .lblOptAppRowSampleB.BackColor = My.Settings.RowBackAltColor
                .lblOptAppRowSampleB.ForeColor = My.Settings.RowFontColor
                .lblOptAppHeadSample.Font = My.Settings.HeadFont
            End With
            ' Runs after the previews are filled, though it reads My.Settings directly, so the
            ' option grids show the saved look and not pending preview edits.
            Set_DGV_Colors()

            ' Earlier steps in this load may have raised Changed events that turned Apply on.
            ' Disabling it last means Apply starts off until the user makes a real edit.
            btnOptionsApply.Enabled = False
            ' Status bar
            With Me
                .tsslStatusCass.Text = ""
                .tsslStatusWLE.Text = ""
                .tsslStatusCatNr.Text = ""
                .tsslStatusCompSong.Text = ""
                .tsslWaitCass.Text = ""
                .tsslWaitWLE.Text = ""
                .tsslWaitCatNr.Text = ""
                .tsslWaitCompSong.Text = ""
                .tsslWaitCass.Image = Nothing
                .tsslWaitWLE.Image = Nothing
                .tsslWaitCatNr.Image = Nothing
                .tsslWaitCompSong.Image = Nothing
            End With
        Catch ex As Exception
            ' A failure at any step skips everything after it, so later controls keep their
            ' designer state and Apply may stay enabled.
            MessageBox.Show("Error: " & ex.Message, "Tools Load Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Applies one identical style, taken from the saved settings, to each of the four option
    ''' grids. GridColor is set equal to the background color, so the grid lines take the background
    ''' color. Each grid is put in the shared dgvAlignment field and then passed to DGV_Alignment.
    ''' </summary>
    Private Sub Set_DGV_Colors()
        With Me.dgvOptCatNr
            ' With visual styles on, WinForms ignores the custom header colors, so this must be
            ' False for the header BackColor and ForeColor below to show.
            .EnableHeadersVisualStyles = False
            .BackgroundColor = My.Settings.GridBackColor
            .GridColor = My.Settings.GridBackColor
            .ColumnHeadersDefaultCellStyle.BackColor = My.Settings.HeadBackColor
            .ColumnHeadersDefaultCellStyle.ForeColor = My.Settings.HeadFontColor
            .ColumnHeadersDefaultCellStyle.Font = My.Settings.HeadFont
            .RowsDefaultCellStyle.BackColor = My.Settings.RowBackColor
            .AlternatingRowsDefaultCellStyle.BackColor = My.Settings.RowBackAltColor
            .RowsDefaultCellStyle.ForeColor = My.Settings.RowFontColor
            dgvAlignment = Me.dgvOptCatNr
            DGV_Alignment(dgvAlignment)
        End With
        With Me.dgvOptWLE
            .EnableHeadersVisualStyles = False
            .BackgroundColor = My.Settings.GridBackColor
            .GridColor = My.Settings.GridBackColor
            .ColumnHeadersDefaultCellStyle.BackColor = My.Settings.HeadBackColor
            .ColumnHeadersDefaultCellStyle.ForeColor = My.Settings.HeadFontColor
            .ColumnHeadersDefaultCellStyle.Font = My.Settings.HeadFont
            .RowsDefaultCellStyle.BackColor = My.Settings.RowBackColor
            .AlternatingRowsDefaultCellStyle.BackColor = My.Settings.RowBackAltColor
            .RowsDefaultCellStyle.ForeColor = My.Settings.RowFontColor
            dgvAlignment = Me.dgvOptWLE
            DGV_Alignment(dgvAlignment)
        End With
        With Me.dgvOptCass
            .EnableHeadersVisualStyles = False
            .BackgroundColor = My.Settings.GridBackColor
            .GridColor = My.Settings.GridBackColor
            .ColumnHeadersDefaultCellStyle.BackColor = My.Settings.HeadBackColor
            .ColumnHeadersDefaultCellStyle.ForeColor = My.Settings.HeadFontColor
            .ColumnHeadersDefaultCellStyle.Font = My.Settings.HeadFont
            .RowsDefaultCellStyle.BackColor = My.Settings.RowBackColor
            .AlternatingRowsDefaultCellStyle.BackColor = My.Settings.RowBackAltColor
            .RowsDefaultCellStyle.ForeColor = My.Settings.RowFontColor
            dgvAlignment = Me.dgvOptCass
            DGV_Alignment(dgvAlignment)
        End With
        With Me.dgvOptCompSong
            .EnableHeadersVisualStyles = False
            .BackgroundColor = My.Settings.GridBackColor
            .GridColor = My.Settings.GridBackColor
            .ColumnHeadersDefaultCellStyle.BackColor = My.Settings.HeadBackColor
            .ColumnHeadersDefaultCellStyle.ForeColor = My.Settings.HeadFontColor
            .ColumnHeadersDefaultCellStyle.Font = My.Settings.HeadFont
            .RowsDefaultCellStyle.BackColor = My.Settings.RowBackColor
            .AlternatingRowsDefaultCellStyle.BackColor = My.Settings.RowBackAltColor
            .RowsDefaultCellStyle.ForeColor = My.Settings.RowFontColor
            dgvAlignment = Me.dgvOptCompSong
            DGV_Alignment(dgvAlignment)
        End With
    End Sub

    ''' <summary>
    ''' Each general-option change only marks the dialog as having pending changes; the values are
    ''' read when Apply or OK runs.
    ''' </summary>
    Private Sub checkOptGenOpenState_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkOptGenOpenState.CheckedChanged
        btnOptionsApply.Enabled = True
    End Sub

    Private Sub checkOptGenEscape_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkOptGenEscape.CheckedChanged
        btnOptionsApply.Enabled = True
    End Sub

    Private Sub checkOptGenEscapePrompt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkOptGenEscapePrompt.CheckedChanged
        btnOptionsApply.Enabled = True
    End Sub

    Private Sub cbOptGenRating_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbOptGenRating.SelectedIndexChanged
        btnOptionsApply.Enabled = True
    End Sub

    Private Sub checkOptGenUpdate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkOptGenUpdate.CheckedChanged
        btnOptionsApply.Enabled = True
    End Sub

    ''' <summary>
    ''' The rating information page opens only when IsConnectionAvailable returns True; otherwise
    ''' the user is told there is no connection.
    ''' </summary>
    Private Sub pbOptGenRatingInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbOptGenRatingInfo.Click
        If IsConnectionAvailable() = False Then
            MessageBox.Show("You are not connected to the internet.", "Internet Connection", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' Use URL to access web site
            Dim URL As String = "http://en.wikipedia.org/wiki/Motion_picture_rating_system"
            ' The URL is checked for Nothing and for an http prefix before being handed to
            ' Process.Start, which opens it with the default handler for web links.
            If Not (URL Is Nothing) AndAlso URL.StartsWith("http") Then
                System.Diagnostics.Process.Start(URL)
            Else
                MessageBox.Show("The link is not available.", "Weblink", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Automatic backup controls whether an interval can be picked. Switching it on picks index 3
    ''' as a starting interval. Switching it off disables the combo and clears its selection with
    ''' -1.
    ''' </summary>
    Private Sub checkOptBackupAuto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkOptBackupAuto.CheckedChanged
        btnOptionsApply.Enabled = True
        With Me
            If .checkOptBackupAuto.CheckState = CheckState.Checked Then
                .cbOptBackupInterval.Enabled = True
                .cbOptBackupInterval.SelectedIndex = 3
            Else
                .cbOptBackupInterval.Enabled = False
                .cbOptBackupInterval.SelectedIndex = -1
            End If
        End With
    End Sub

    ''' <summary>
    ''' Sets the backup folder text box only; nothing is stored until Apply or OK. The root is the
    ''' desktop folder, so browsing starts from there.
    ''' </summary>
    Private Sub btnOptBackupUseFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptBackupUseFolder.Click
        Try
            With FolderBrowserDialogOptions
                .Description = "Select the folder to which you would like to backup the databases."
                .ShowNewFolderButton = True
                .RootFolder = Environment.SpecialFolder.DesktopDirectory
            End With
            With Me
                ' Any result other than Cancel is taken as a choice, and it also enables Apply.
                If FolderBrowserDialogOptions.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                    txtOptBackupUseFolder.Text = FolderBrowserDialogOptions.SelectedPath
                    btnOptionsApply.Enabled = True
                End If
            End With
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Open Folder Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Each color button passes a key that ColorChoose matches case by case; the key strings must
    ''' stay identical in both places. Apply is enabled even if the dialog is cancelled.
    ''' </summary>
    Private Sub btnOptAppColorBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOptAppColorBack.Click
        Dim strColorObj As String = "BackColor"
        ColorChoose(strColorObj)
        btnOptionsApply.Enabled = True
    End Sub

    Private Sub btnOptAppColorHead_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOptAppColorHead.Click
        Dim strColorObj As String = "HeadColor"
        ColorChoose(strColorObj)
        btnOptionsApply.Enabled = True
    End Sub

    Private Sub btnOptAppColorFont_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOptAppColorFont.Click
        Dim strColorObj As String = "HeadFontColor"
        ColorChoose(strColorObj)
        btnOptionsApply.Enabled = True
    End Sub

    ''' <summary>
    ''' Changes only the header preview label's font. The dialog limits sizes to 8 through 12
    ''' points.
    ''' </summary>
    Private Sub btnOptAppFontHead_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOptAppFontHead.Click
        Dim dgvStyle As New DataGridViewCellStyle()
        With FontDialogOptions
            .AllowVectorFonts = True
            .ShowApply = True
            .ShowColor = False
            .ShowHelp = True
            .MaxSize = 12
            .MinSize = 8
        End With
        ' A font choice marks the style as custom, clearing the default flag. The two flags are
        ' always set to opposite values here, as in ColorChoose and the default button.
        If FontDialogOptions.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            blnStyleChanged = True
            blnStyleDefault = False
            Dim strName As String = FontDialogOptions.Font.Name
            ' Font.Size is a Single, and assigning it to an Integer rounds to the nearest whole
            ' number with ties to even. For example 10.5 becomes 10 and 11.5 becomes 12, so
            ' fractional sizes are not kept in the preview.
            Dim intSize As Integer = FontDialogOptions.Font.Size
            Dim fsStyle As FontStyle = FontDialogOptions.Font.Style
            lblOptAppHeadSample.Font = New Font(strName, intSize, fsStyle)
            btnOptionsApply.Enabled = True
        End If
    End Sub

    Private Sub btnOptAppColorRowBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOptAppColorRowBack.Click
        Dim strColorObj As String = "RowColor"
        ColorChoose(strColorObj)
        btnOptionsApply.Enabled = True
    End Sub

    Private Sub btnOptAppColorRowBackAlt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOptAppColorRowBackAlt.Click
        Dim strColorObj As String = "RowAltColor"
        ColorChoose(strColorObj)
        btnOptionsApply.Enabled = True
    End Sub

    Private Sub btnOptAppColorRowFont_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOptAppColorRowFont.Click
        Dim strColorObj As String = "RowFontColor"
        ColorChoose(strColorObj)
        btnOptionsApply.Enabled = True
    End Sub

    ''' <summary>
    ''' Opens the shared color dialog and applies the picked color to the preview label that matches
    ''' strColorObj. Only OK applies a change; Cancel leaves both the labels and the style flags
    ''' untouched. A key with no matching case still sets the flags but changes no label.
    ''' </summary>
    Private Sub ColorChoose(ByVal strColorObj As String)
        Dim ColorLabel As Color
        With ColorDialogOptions
            .AllowFullOpen = True
            .AnyColor = True
            .SolidColorOnly = False
            .ShowHelp = True
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                ColorLabel = .Color
                blnStyleChanged = True
                blnStyleDefault = False
                Select Case strColorObj
                    Case "BackColor"
                        lblOptAppGridSample.BackColor = ColorLabel
                    Case "HeadColor"
                        lblOptAppHeadSample.BackColor = ColorLabel
                    Case "HeadFontColor"
                        lblOptAppHeadSample.ForeColor = ColorLabel
                    Case "RowColor"
                        lblOptAppRowSampleA.BackColor = ColorLabel
                    Case "RowAltColor"
                        lblOptAppRowSampleB.BackColor = ColorLabel
                    ' The row font color goes to both samples because one setting, RowFontColor,
                    ' drives both plain and alternate rows.
                    Case "RowFontColor"
                        lblOptAppRowSampleA.ForeColor = ColorLabel
                        lblOptAppRowSampleB.ForeColor = ColorLabel
                End Select
            End If
        End With
    End Sub

    ''' <summary>
    ''' Resets the previews to fixed system defaults without touching My.Settings. It sets
    ''' blnStyleDefault and clears blnStyleChanged, the reverse of the color and font handlers, so
    ''' the last action decides which flag holds.
    ''' </summary>
    Private Sub btnOptAppDefault_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOptAppDefault.Click
        blnStyleDefault = True
        blnStyleChanged = False
        OptAppAlign_Reset()                 ' Reset alignment

        With Me 'General sampling
            .lblOptAppGridSample.BackColor = SystemColors.AppWorkspace
            .lblOptAppHeadSample.BackColor = SystemColors.Control
            .lblOptAppHeadSample.ForeColor = SystemColors.WindowText
            ' The default header font is the main grid's font family and size with a Regular
            ' style.
            .lblOptAppHeadSample.Font = New Font(MainForm.dgvMain.Font, FontStyle.Regular)
            .lblOptAppRowSampleA.BackColor = System.Drawing.Color.White
            .lblOptAppRowSampleA.ForeColor = SystemColors.WindowText
            .lblOptAppRowSampleB.BackColor = System.Drawing.Color.LightSteelBlue
            .lblOptAppRowSampleB.ForeColor = SystemColors.WindowText
            ' Height 23 is the first entry loaded into this combo, but with the check box cleared
            ' the custom height is marked as not in use.
            .cbOptAppHeadHeight.Text = 23
            .checkOptAppHeadHeight.Checked = False
            ' Highlights the middle-center alignment cell with colAlignColor, though all three
            ' samples are set to MiddleLeft just below.
            .lblOptAppAlignMC.BackColor = colAlignColor
            .lblOptAppHeadSample.TextAlign = ContentAlignment.MiddleLeft
            .lblOptAppRowSampleA.TextAlign = ContentAlignment.MiddleLeft
            .lblOptAppRowSampleB.TextAlign = ContentAlignment.MiddleLeft
            ' Refresh repaints the form at once so all the preview changes show together.
            .Refresh()
        End With
        btnOptionsApply.Enabled = True
    End Sub

    ''' <summary>
    ''' Restyles the main form's grid using colors from the saved settings but a fixed header height
    ''' of 23, a Regular header font and MiddleLeft alignment for headers and rows. Header resizing
    ''' is disabled first so the fixed height takes effect.
    ''' </summary>
    Private Sub ResetToDefault()
        'MainForm Reset 
        With MainForm.dgvMain
            .EnableHeadersVisualStyles = True
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            .ColumnHeadersHeight = 23
            .GridColor = My.Settings.GridBackColor
            .BackgroundColor = My.Settings.GridBackColor
        End With
        With MainForm.dgvMain.ColumnHeadersDefaultCellStyle
            .BackColor = My.Settings.HeadBackColor
            .ForeColor = My.Settings.HeadFontColor
            ' Keeps the main grid's own font family and size, dropping any bold or italic style
            ' from the header font.
            .Font = New Font(MainForm.dgvMain.Font, FontStyle.Regular)
            .Alignment = DataGridViewContentAlignment.MiddleLeft
        End With
        With MainForm.dgvMain.RowsDefaultCellStyle
            .BackColor = My.Settings.RowBackColor
            .ForeColor = My.Settings.RowFontColor
            .Alignment = DataGridViewContentAlignment.MiddleLeft
        End With
        With MainForm.dgvMain.AlternatingRowsDefaultCellStyle
            .BackColor = My.Settings.RowBackAltColor
            .ForeColor = My.Settings.RowFontColor
        End With
        ' Repaints the whole main form so the grid shows the new style right away.
        MainForm.Refresh()
    End Sub

    ''' <summary>
    ''' ToolsExit runs before SaveCustomChanges, the same order as Apply, and the form closes only
    ''' after both return.
    ''' </summary>
    Private Sub btnOptionsOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOptionsOK.Click
        ToolsExit()
        SaveCustomChanges()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs the same two calls as OK but keeps the dialog open, so the user can go on editing after
    ''' applying.
    ''' </summary>
    Private Sub btnOptionsApply_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOptionsApply.Click
        ToolsExit()
        SaveCustomChanges()
    End Sub

#End Region

End Class
