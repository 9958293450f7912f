''' <summary>
''' Dialog that collects an advanced search: which databases to search, a phrase, match options and
''' a result choice, then starts Advanced_Search. The scope radio buttons drive the checked list,
''' whose item indices stand for databases (0 to 9 and 11 per AdvSearch_Database_Select, 10 per the
''' include-rejects box). Each scope handler first calls Reset_Search_Controls and then sets the
''' list checks, so the reset must come before any checks are applied. Load fills the shared
''' g_dtFilmRating table and the film rating combo, and FormClosed clears the controls and those
''' shared globals so the next Load starts from a clean state.
''' </summary>
Public Class frmAdvancedSearch
#Region "Cancel button"
    ''' <summary>
    ''' Closing raises FormClosed, which resets the controls and releases the shared film rating
    ''' adapter and table.
    ''' </summary>
    Private Sub btnAdvSearchCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdvSearchCancel.Click
        Me.Close()
    End Sub
#End Region

#Region "Search in current database"
    ''' <summary>
    ''' CheckedChanged fires when the button is unchecked as well as checked, so this reset and list
    ''' rebuild also run when another scope is picked.
    ''' </summary>
    Private Sub radbtnAdvSearchCurrent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radbtnAdvSearchCurrent.CheckedChanged
        ' Reset_Search_Controls enables the list, so it is disabled again here to keep the user
        ' from changing the checks set by code.
        Reset_Search_Controls()
        checklistAdvSearch.Enabled = False
        ' AdvSearch_Database_Select only ever checks items, so clearing first leaves exactly the
        ' loaded database checked; if the label matches no case, nothing is checked and Find
        ' reports that no database is selected.
        Deselect_List_Items()
        'Call check box to match current DB
        AdvSearch_Database_Select()
    End Sub
#End Region

#Region "Search all databases"
    ''' <summary>
    ''' Every item is checked first, and then index 10 is unchecked again unless include-rejects is
    ''' already ticked.
    ''' </summary>
    Private Sub radbtnAdvSearchAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radbtnAdvSearchAll.CheckedChanged
        Reset_Search_Controls()
        checklistAdvSearch.Enabled = False
        For x = 0 To checklistAdvSearch.Items.Count - 1
            checklistAdvSearch.SetItemChecked(x, True)
        Next
        'if "Also look in rejects DB" was already checked, leave it checked, otherwise don't check it
        'counter-intuitive, but this is to avoid messing with rejected items from other DBs
        If checkAdvSearchInclRejects.CheckState = CheckState.Unchecked Then
            ' Index 10 is the same item that checkAdvSearchInclRejects_CheckedChanged toggles, so
            ' the list and that checkbox stay in agreement.
            checklistAdvSearch.SetItemChecked(10, False)
        End If
    End Sub
#End Region

#Region "Search in selected databases"
    ''' <summary>
    ''' Both branches enable the list, so whenever this handler runs the user can tick databases by
    ''' hand, starting from an empty selection.
    ''' </summary>
    Private Sub radbtnAdvSearchSelect_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radbtnAdvSearchSelect.CheckedChanged
        Reset_Search_Controls()
        Deselect_List_Items()
        If radbtnAdvSearchSelect.Checked = True Then
            checklistAdvSearch.Enabled = True
        Else
            checklistAdvSearch.Enabled = True
        End If
    End Sub
#End Region

#Region "Search in ratings"
    ''' <summary>
    ''' Ratings mode disables phrase typing and the database list and enables the three rating type
    ''' buttons; the rating combos stay disabled until one of those buttons is chosen.
    ''' </summary>
    Private Sub radbtnAdvSearchRating_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radbtnAdvSearchRating.CheckedChanged
        With Me
            .checklistAdvSearch.Enabled = False
            .lblAdvSearchText.Enabled = False
            .lblAdvSearchResult.Enabled = False
            .txtAdvSearchPhrase.Enabled = False
            .cbAdvSearchResult.Enabled = False
            .radbtnAdvSearchFilmRating.Enabled = True
            .radbtnAdvSearchStar.Enabled = True
            .radbtnAdvSearchSubRating.Enabled = True
            .checkAdvSearchWhole.Enabled = True
            .checkAdvSearchCase.Enabled = False
            .checkAdvSearchInclRejects.Enabled = False
            .checkAdvSearchWhole.CheckState = CheckState.Unchecked
            .checkAdvSearchCase.CheckState = CheckState.Unchecked
            ' Unchecking this box fires its CheckedChanged handler, which unchecks list index 10.
            .checkAdvSearchInclRejects.CheckState = CheckState.Unchecked
        End With
        ' The list is cleared and then only indices 2 and 5 are checked; per
        ' AdvSearch_Database_Select these are the Video Disc Index and the Original Video Cassette
        ' Index.
        Deselect_List_Items()
        'Just in case
        With checklistAdvSearch
            .SetItemChecked(2, True)
            .SetItemChecked(5, True)
        End With
        ' Reset_Search_Controls leaves the result choice at -1, so the first entry is selected
        ' again here.
        cbAdvSearchResult.SelectedIndex = 0
    End Sub
#End Region

#Region "Set search controls to reflect loaded DB"
    ''' <summary>
    ''' Activated runs each time the form gains focus, so a database loaded after the form opened
    ''' makes the Current option available; this handler never disables it.
    ''' </summary>
    Private Sub frmAdvancedSearch_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        If MainForm.lblLoadedDB.Text.Length > 0 Then
            radbtnAdvSearchCurrent.Enabled = True
        End If
    End Sub
#End Region

#Region "Reset controls when form is unloading"
    ''' <summary>
    ''' Unchecks every list item and clears the options, phrase and result choice before the form
    ''' goes away.
    ''' </summary>
    Private Sub frmAdvancedSearch_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        With Me
            'Deselect list items
            For x = 0 To checklistAdvSearch.Items.Count - 1
                checklistAdvSearch.SetItemChecked(x, False)
            Next
            .checkAdvSearchWhole.Checked = False
            .checkAdvSearchCase.Checked = False
            .checkAdvSearchInclRejects.Checked = False
            .txtAdvSearchPhrase.Text = ""
            .cbAdvSearchResult.SelectedIndex = -1
        End With
        'Clear any film rating combobox data 
        g_daFilmRating = Nothing
        g_cbFilmRating = Nothing
        ' The table is cleared rather than released because Load fills this same object again;
        ' without this, Fill would add a second copy of each row, and the combo would list every
        ' rating twice.
        g_dtFilmRating.Clear()
    End Sub
#End Region

#Region "Control states when form is first loading"
    ''' <summary>
    ''' Checking one of the scope radio buttons here fires its CheckedChanged handler, so the list
    ''' is set up before the rest of Load runs.
    ''' </summary>
    Private Sub frmAdvancedSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strFilmRating As String = ""
        With Me
            If MainForm.lblLoadedDB.Text.Length > 0 Then
                .radbtnAdvSearchCurrent.Enabled = True
                .radbtnAdvSearchCurrent.Checked = True
            Else
                .radbtnAdvSearchCurrent.Enabled = False
                .radbtnAdvSearchAll.Checked = True
            End If
        End With
        'Return result gets first item selected
        cbAdvSearchResult.SelectedIndex = 0

        'Set up film rating combobox 
        cbAdvSearchFilmRating.Items.Clear()
        ' The adapter and command builder are kept in shared globals; m_cnADONetConnection must
        ' already be set up before this form loads.
        g_daFilmRating = New OleDb.OleDbDataAdapter("Select * From Film_Rating ORDER BY ID", m_cnADONetConnection)
        g_cbFilmRating = New OleDb.OleDbCommandBuilder(g_daFilmRating)
        g_daFilmRating.Fill(g_dtFilmRating)
        'Match to default setting. Note that we need to change the country code to 2 characters
        'in order to match the film ratings table (for now at least)
        Dim strFilmRatingDefault As String = My.Settings.FilmRatingDefault
        ' The setting holds a country name, but the table's Country column holds a two-letter
        ' code; for example "United Kingdom" becomes "UK", and only rows whose Country is "UK" are
        ' listed.
        Select Case strFilmRatingDefault
            Case "United States"
                strFilmRating = "US"
            Case "United Kingdom"
                strFilmRating = "UK"
            Case "South Africa"
                strFilmRating = "SA"
            ' Any other setting leaves strFilmRating at its initial value, so only rows whose
            ' Country equals that value are added.
            Case Else
                'none at all, future-proofing for new later countries
        End Select
        'Now retrieve the ratings for the desired country
        For y = 0 To g_dtFilmRating.Rows.Count - 1
            ' Rows are added in ID order because of the query's ORDER BY.
            If g_dtFilmRating.Rows(y).Item("Country").ToString = strFilmRating Then
                cbAdvSearchFilmRating.Items.Add(g_dtFilmRating.Rows(y).Item("Film_Rating").ToString)
            End If
        Next
        'Add "NOT RATED" for everyone
        cbAdvSearchFilmRating.Items.Add("NOT RATED")
        'Add default to radio button
        radbtnAdvSearchFilmRating.Text = "Film Rating (" & strFilmRatingDefault & "):"

        'Switches databases to current 
        AdvSearch_Database_Select()
    End Sub
#End Region

#Region "Deselect all list items"
    ''' <summary>
    ''' Unchecks every item in the database list, which lets callers start from an empty selection
    ''' before checking specific indices.
    ''' </summary>
    Private Sub Deselect_List_Items()
        For h = 0 To checklistAdvSearch.Items.Count - 1
            checklistAdvSearch.SetItemChecked(h, False)
        Next
    End Sub
#End Region

#Region "Do search"
    ''' <summary>
    ''' Validates the input before searching: at least one database must be checked, and the phrase
    ''' must be neither empty nor the placeholder.
    ''' </summary>
    Private Sub btnAdvSearchFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdvSearchFind.Click
        If checklistAdvSearch.CheckedItems.Count = 0 Then
            MessageBox.Show("No database is currently selected or open.", "Advanced Search", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If txtAdvSearchPhrase.Text = "" Or txtAdvSearchPhrase.Text = "Type phrase here..." Then
            MessageBox.Show("Type a word or phrase, or select from one of the dropdown lists.", "Advanced Search", MessageBoxButtons.OK, MessageBoxIcon.Information)
            With txtAdvSearchPhrase
                ' The placeholder is written back and selected so the user's typing replaces it,
                ' and the next click on Find still treats it as no phrase.
                .Text = "Type phrase here..."
                .Select()
            End With
            Exit Sub
        End If
        'Clear the search results grid
        With frmSearchResults.dgvSearchResults
            ' Both rows and columns are removed so the output of an earlier search does not remain
            ' in the grid.
            .Rows.Clear()
            .Columns.Clear()
        End With
        'Do the search
        Advanced_Search()
    End Sub
#End Region

#Region "Change selected databases to current DB"
    ''' <summary>
    ''' Maps the loaded database's display name to its list index and checks that item; it never
    ''' unchecks anything, so callers clear the list first.
    ''' </summary>
    Private Sub AdvSearch_Database_Select()
        'Make var the same as in Public Mods to prevent strange en-dash effects
        strLoadedDB = MainForm.lblLoadedDB.Text
        With checklistAdvSearch
            Select Case strLoadedDB
                Case Is = "Various Artists CD Collection Track Index"
                    .SetItemChecked(0, True)
                Case Is = "CD Collection Index"
                    .SetItemChecked(1, True)
                Case Is = "Video Disc Index"
                    .SetItemChecked(2, True)
                Case Is = "Vinyl Record Collection Index"
                    .SetItemChecked(3, True)
                Case Is = "Original Audio Cassette Index"
                    .SetItemChecked(4, True)
                Case Is = "Original Video Cassette Index"
                    .SetItemChecked(5, True)
                Case Is = "Custom Audio Cassette Index"
                    .SetItemChecked(6, True)
                Case Is = "Custom Video Cassette Index"
                    .SetItemChecked(7, True)
                Case Is = "Compressed Format Audio Index"
                    .SetItemChecked(8, True)
                Case Is = "Compressed Format Video Index"
                    .SetItemChecked(9, True)
                Case Is = "Wishlists"
                    .SetItemChecked(11, True)
                Case Else
                    'Do nothing
            End Select
        End With
    End Sub
#End Region

#Region "Choose to look in rejects DB"
    ''' <summary>
    ''' Keeps list index 10 in step with this box; an Indeterminate state leaves the item unchanged.
    ''' </summary>
    Private Sub checkAdvSearchInclRejects_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkAdvSearchInclRejects.CheckedChanged
        With checkAdvSearchInclRejects
            If .CheckState = CheckState.Checked Then
                checklistAdvSearch.SetItemChecked(10, True)
            ElseIf .CheckState = CheckState.Unchecked Then
                checklistAdvSearch.SetItemChecked(10, False)
            End If
        End With
    End Sub
#End Region

#Region "Reset search controls"
    ''' <summary>
    ''' Restores the plain text search layout. Unchecking the rating buttons and clearing the combos
    ''' fires their own handlers, which enable combos and copy text, so the disabling and the phrase
    ''' Clear are done afterward to win.
    ''' </summary>
    Private Sub Reset_Search_Controls()
        With Me
            .checklistAdvSearch.Enabled = True
            .lblAdvSearchText.Enabled = True
            .lblAdvSearchResult.Enabled = True
            .txtAdvSearchPhrase.Enabled = True
            .cbAdvSearchResult.Enabled = True
            .radbtnAdvSearchFilmRating.Checked = False
            .radbtnAdvSearchStar.Checked = False
            .radbtnAdvSearchSubRating.Checked = False
            .cbAdvSearchFilmRating.SelectedIndex = -1
            .cbAdvSearchStars.SelectedIndex = -1
            .cbAdvSearchSubRating.SelectedIndex = -1
            .radbtnAdvSearchFilmRating.Enabled = False
            .radbtnAdvSearchStar.Enabled = False
            .radbtnAdvSearchSubRating.Enabled = False
            .cbAdvSearchFilmRating.Enabled = False
            .cbAdvSearchStars.Enabled = False
            .cbAdvSearchSubRating.Enabled = False
            .checkAdvSearchWhole.Enabled = True
            .checkAdvSearchCase.Enabled = True
            .checkAdvSearchInclRejects.Enabled = True
            .txtAdvSearchPhrase.Clear()
            .cbAdvSearchResult.SelectedIndex = -1
        End With
    End Sub
#End Region

#Region "Set typed-in text when ratings are selected"
    ''' <summary>
    ''' Picking a rating copies its text into the phrase box, and that copied text is the phrase
    ''' Find validates and searches on.
    ''' </summary>
    Private Sub cbAdvSearchFilmRating_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAdvSearchFilmRating.SelectedIndexChanged
        txtAdvSearchPhrase.Text = cbAdvSearchFilmRating.Text
    End Sub

    Private Sub cbAdvSearchStars_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAdvSearchStars.SelectedIndexChanged
        txtAdvSearchPhrase.Text = cbAdvSearchStars.Text
    End Sub

    Private Sub cbAdvSearchSubRating_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAdvSearchSubRating.SelectedIndexChanged
        txtAdvSearchPhrase.Text = cbAdvSearchSubRating.Text
    End Sub
#End Region

#Region "Control states when particular rating type is selected"
    ''' <summary>
    ''' Whole-word matching is forced on only when this button becomes checked, so a film rating is
    ''' matched as complete text.
    ''' </summary>
    Private Sub radbtnAdvSearchFilmRating_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radbtnAdvSearchFilmRating.CheckedChanged
        With Me
            .cbAdvSearchFilmRating.Enabled = True
            .cbAdvSearchStars.Enabled = False
            .cbAdvSearchSubRating.Enabled = False
            If .radbtnAdvSearchFilmRating.Checked Then
                .checkAdvSearchWhole.CheckState = CheckState.Checked
            End If
        End With
    End Sub

    ''' <summary>
    ''' Whole-word matching is left exactly as it was when star ratings are chosen.
    ''' </summary>
    Private Sub radbtnAdvSearchStar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radbtnAdvSearchStar.CheckedChanged
        With Me
            .cbAdvSearchFilmRating.Enabled = False
            .cbAdvSearchStars.Enabled = True
            .cbAdvSearchSubRating.Enabled = False
        End With
    End Sub

    ''' <summary>
    ''' Whole-word matching is turned off every time this handler runs, whether the button was
    ''' checked or unchecked.
    ''' </summary>
    Private Sub radbtnAdvSearchSubRating_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radbtnAdvSearchSubRating.CheckedChanged
        With Me
            .cbAdvSearchFilmRating.Enabled = False
            .cbAdvSearchStars.Enabled = False
            .cbAdvSearchSubRating.Enabled = True
            .checkAdvSearchWhole.CheckState = CheckState.Unchecked
        End With
    End Sub
#End Region

End Class
