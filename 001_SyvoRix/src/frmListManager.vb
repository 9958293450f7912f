''' <summary>
''' Lets the user add, rename and delete entries in eight shared lookup lists: audio and video
''' genres, distributors, labels, eras, exceptions, wishlists and media types. Each list is a global
''' DataTable with its own data adapter, and one list box is rebound to whichever table matches the
''' checked radio button. Menu and toolstrip clicks go through dispatchers that pick the routine for
''' that list. Each routine reads the selected row by the list box index and saves through the
''' adapter. Renames and most deletes then pass the old name, the new name (or "&lt;deleted&gt;")
''' and the column name to a shared helper for that list, using the form's three string fields. The
''' same form can also write the current list to a text file.
''' </summary>
Public Class frmListManager
    'Code for changes in various listboxes

    'Variables for temporary use
    Private strOldName As String
    ''' <summary>
    ''' Scratch state shared by the edit and delete routines: strOldName is read from the selected
    ''' row, strNewName holds the replacement (the upper-cased entry, or "&lt;deleted&gt;" on
    ''' delete), and strListType names the table column. Each routine sets all three just before
    ''' calling its ListManager_DBUpdate helper, so the values only mean something during that call.
    ''' </summary>
    Private strNewName As String
    Private strListType As String

    'Variable for button color change.
    Dim colListManEnter As Color = Color.SteelBlue
    ''' <summary>
    ''' Hover colours for the toolstrip buttons. The MouseEnter handlers at the end of the class set
    ''' colListManEnter and the MouseLeave handlers restore colListManLeave, so changing either
    ''' value changes every such button together.
    ''' </summary>
    Dim colListManLeave As Color = Color.Gainsboro

    'Route the form closing code to a special subroutine
    Private Sub frmListManager_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'Disconnect the listbox from the database.
        lbListEditor.DataSource = Nothing

        'Close the database connection.
        If frmMP3Manager.Visible = False Then
            ' The list box is unbound first so that it holds no reference to a table while
            ' connections are torn down. ClearListEditorConnections runs only when the MP3 manager
            ' is hidden; ClearDataConnections runs on every close either way.
            ClearListEditorConnections()
        End If
        modMiscellaneous.ClearDataConnections()

    End Sub

    ''' <summary>
    ''' Opening sequence: fill the lookup tables if needed, bind the list box to a starting list,
    ''' then drop and re-create the database connections, and finally clear the main form's status
    ''' line. Binding happens before the reconnect, so the starting list shows whatever the shared
    ''' tables already hold.
    ''' </summary>
    Private Sub frmListManager_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Fill all data tables if not already done.
        If frmMP3Manager.Visible = False Then
            ' Tables are filled here only when the MP3 manager is not visible; when it is open,
            ' the form binds to the existing g_dtExcept contents without refilling.
            modMiscellaneous.FillListDataTables()
        End If

        'Align the selection in the listbox with the relevant radiobutton
        With Me
            ' The starting list depends on the MP3 manager: when it is visible the form opens on
            ' the exception list, otherwise on audio genres. The DataSource and DisplayMember are
            ' set here directly, and each DisplayMember must match the column name that the edit
            ' and delete routines read for that table.
            If frmMP3Manager.Visible = True Then
                .radbtnListException.Select()
                .lbListEditor.DataSource = g_dtExcept
                .lbListEditor.DisplayMember = "Except_Name"
            Else
                .radbtnListGenreAudio.Select()
                .lbListEditor.DataSource = g_dtGenreAudio
                .lbListEditor.DisplayMember = "Genre_Audio"
            End If
            ' Gives keyboard focus to the list box so arrow keys move through the entries straight
            ' away.
            .lbListEditor.Select()
        End With

        'Pick up all database connections 
        modMiscellaneous.ClearDataConnections()
        ' Existing connections are cleared before ConnectAllDB and ConnectWLDB open them again, so
        ' the form always starts with a fresh set. ConnectWLDB is called separately because it
        ' connects the database that is not covered by ConnectAllDB.
        modConnectAllDatabases.ConnectAllDB()
        modConnectAllDatabases.ConnectWLDB()

        'Clear the status message on the main form
        With MainForm
            ' Clears both the text and the image of the main form's status label. Refresh repaints
            ' the main form at once instead of waiting for the next paint cycle.
            .lblStatusLoadMain.Text = ""
            .lblStatusLoadMain.Image = Nothing
            .Refresh()
        End With
    End Sub

    ''' <summary>
    ''' Select Case True runs the first Case whose radio button is checked, so exactly one add
    ''' routine runs for the visible list. No selection is needed to add an item; with no button
    ''' checked nothing happens.
    ''' </summary>
    Private Sub List_Edit_Add()
        Select Case True
            'Add a genre_audio item.
            Case radbtnListGenreAudio.Checked
                AddNewGenreAudio()
                'Add a genre_video item.
            Case radbtnListGenreVideo.Checked
                AddNewGenreVideo()
                'Add a distributor.
            Case radbtnListDistributor.Checked
                AddNewDistributor()
                'Add a label.
            Case radbtnListLabel.Checked
                AddNewLabel()
                'Add an exception.
            Case radbtnListException.Checked
                AddNewException()
                'Add an era.
            Case radbtnListEra.Checked
                AddNewEra()
                'Add an wishlist.
            Case radbtnListWishlist.Checked
                AddNewWishlist()
                'Add a media_type.
            Case radbtnListVidMedia.Checked
                AddNewMediaType()
            Case Else
                Exit Sub

        End Select
    End Sub

    ''' <summary>
    ''' A SelectedIndex of -1 means nothing is selected in the list box. Each rename routine uses
    ''' that index directly as a row number, so this guard keeps it from reading Rows(-1).
    ''' </summary>
    Private Sub List_Edit_Rename()
        If lbListEditor.SelectedIndex = -1 Then
            Exit Sub
        Else
            ' Select Case True picks the rename routine of the one checked radio button. Film
            ' ratings have their own rename routine, but no Case here leads to it.
            Select Case True
                'Rename the audio genre.
                Case radbtnListGenreAudio.Checked
                    EditGenreAudio()
                    'Rename a video genre.
                Case radbtnListGenreVideo.Checked
                    EditGenreVideo()
                    'Rename a distributor.
                Case radbtnListDistributor.Checked
                    EditDistributor()
                    'Rename a label.
                Case radbtnListLabel.Checked
                    EditLabel()
                    'Rename an exception.
                Case radbtnListException.Checked
                    EditException()
                    'Rename an era.
                Case radbtnListEra.Checked
                    EditEra()
                    'Rename a wishlist.
                Case radbtnListWishlist.Checked
                    EditWishlist()
                    'Rename a media type.
                Case radbtnListVidMedia.Checked
                    EditMediaType()
                Case Else
                    Exit Sub

            End Select
        End If

    End Sub

    ''' <summary>
    ''' The same -1 guard as the rename path. Every delete routine below indexes its table with
    ''' lbListEditor.SelectedIndex, which assumes the list box rows and the table rows are in the
    ''' same order.
    ''' </summary>
    Private Sub List_Edit_Delete()
        If lbListEditor.SelectedIndex = -1 Then
            Exit Sub
        Else
            ' Like the rename dispatcher, this matches the checked radio button to the delete
            ' routine for that list; the Case Else exit covers the state where no list button is
            ' checked.
            Select Case True
                'Delete the audio genre.
                Case radbtnListGenreAudio.Checked
                    DeleteGenreAudio()
                    'Delete a video genre.
                Case radbtnListGenreVideo.Checked
                    DeleteGenreVideo()
                    'Delete a distributor.
                Case radbtnListDistributor.Checked
                    DeleteDistributor()
                    'Delete a label.
                Case radbtnListLabel.Checked
                    DeleteLabel()
                    'Delete an exception.
                Case radbtnListException.Checked
                    DeleteException()
                    'Delete an era.
                Case radbtnListEra.Checked
                    DeleteEra()
                    'Delete a wishlist.
                Case radbtnListWishlist.Checked
                    DeleteWishlist()
                    'Delete a media type.
                Case radbtnListVidMedia.Checked
                    DeleteMediaType()
                Case Else
                    Exit Sub

            End Select
        End If

    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when this button gains its check and when it loses it. The handler
    ''' always unbinds first and rebinds only when Checked is True, so the list box is left empty
    ''' briefly on every switch.
    ''' </summary>
    Private Sub radbtnListGenreAudio_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radbtnListGenreAudio.CheckedChanged
        lbListEditor.DataSource = Nothing
        'Connect the listbox to the database.
        If radbtnListGenreAudio.Checked = True Then
            With Me
                .lbListEditor.DataSource = g_dtGenreAudio
                .lbListEditor.DisplayMember = "Genre_Audio"
                .lblStatusListManWLMediaType.Text = ""
                .lblListManTypeDescr.Text = "A music genre is a categorical and typological construct that identifies musical sounds" & _
                                            " as belonging to a particular category and type of music that can be distinguished from other" & _
                                            " types of music."
                ' Selecting index 0 gives the rename and delete commands a valid row right after
                ' the switch. The description label is refilled from the same text that the edit
                ' dialog shows for this list.
                .lbListEditor.SelectedIndex = 0
            End With
        End If
    End Sub

    ''' <summary>
    ''' Binds the video genre table through the Genre_Video column, following the same unbind, check
    ''' and rebind pattern as the audio genre handler.
    ''' </summary>
    Private Sub radbtnListGenreVideo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radbtnListGenreVideo.CheckedChanged
        lbListEditor.DataSource = Nothing
        If radbtnListGenreVideo.Checked = True Then
            With Me
                .lbListEditor.DataSource = g_dtGenreVideo
                .lbListEditor.DisplayMember = "Genre_Video"
                .lblStatusListManWLMediaType.Text = ""
                .lblListManTypeDescr.Text = "A genre is always a vague term with no fixed boundaries. In film theory, genre refers" & _
                                            " to the method of film categorization based on similarities in the narrative elements from which films are constructed."
                .lbListEditor.SelectedIndex = 0
            End With
        End If
    End Sub

    ''' <summary>
    ''' Binds g_dtDistributors through the Distributors column; the status label that only wishlists
    ''' use is blanked.
    ''' </summary>
    Private Sub radbtnListDistributor_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radbtnListDistributor.CheckedChanged
        lbListEditor.DataSource = Nothing
        If radbtnListDistributor.Checked = True Then
            With Me
                .lbListEditor.DataSource = g_dtDistributors
                .lbListEditor.DisplayMember = "Distributors"
                .lblStatusListManWLMediaType.Text = ""
                .lblListManTypeDescr.Text = "A record distributor is a company (often a record label) that works with record labels to" & _
                                            " promote and distribute their records, either in their home market or overseas."
                .lbListEditor.SelectedIndex = 0
            End With
        End If
    End Sub

    ''' <summary>
    ''' Binds g_dtLabels through the Labels column, and the description text is replaced with the
    ''' film label explanation.
    ''' </summary>
    Private Sub radbtnListLabel_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radbtnListLabel.CheckedChanged
        lbListEditor.DataSource = Nothing
        If radbtnListLabel.Checked = True Then
            With Me
                .lbListEditor.DataSource = g_dtLabels
                .lbListEditor.DisplayMember = "Labels"
                .lblStatusListManWLMediaType.Text = ""
                .lblListManTypeDescr.Text = "A film label is associated with the production and distribution of films, either" & _
                                            " independantly, or as a brand under a production and distribution company."
                .lbListEditor.SelectedIndex = 0
            End With
        End If
    End Sub

    ''' <summary>
    ''' Binds g_dtEra through the Era column; it follows the same steps as the other list handlers.
    ''' </summary>
    Private Sub radbtnListEra_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radbtnListEra.CheckedChanged
        lbListEditor.DataSource = Nothing
        If radbtnListEra.Checked = True Then
            With Me
                .lbListEditor.DataSource = g_dtEra
                .lbListEditor.DisplayMember = "Era"
                .lblStatusListManWLMediaType.Text = ""
                .lblListManTypeDescr.Text = "A period of time made distinctive by a significant development, feature, event, or personality."
                .lbListEditor.SelectedIndex = 0
            End With
        End If
    End Sub

    ''' <summary>
    ''' Binds g_dtExcept through Except_Name, which is also the table and column the load routine
    ''' uses when the MP3 manager is visible.
    ''' </summary>
    Private Sub radbtnListException_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radbtnListException.CheckedChanged
        lbListEditor.DataSource = Nothing
        If radbtnListException.Checked = True Then
            With Me
                .lbListEditor.DataSource = g_dtExcept
                .lbListEditor.DisplayMember = "Except_Name"
                .lblStatusListManWLMediaType.Text = ""
                .lblListManTypeDescr.Text = "The exception name is usually an artist name that starts with numerical characters, and will" & _
                                            " be ignored during compressed format file data import filtering."
                .lbListEditor.SelectedIndex = 0
            End With
        End If
    End Sub

    ''' <summary>
    ''' The wishlist view also moves focus to the list box. Setting SelectedIndex to 0 raises
    ''' SelectedIndexChanged, and that handler fills the status label with the media of the first
    ''' wishlist after it has been blanked here.
    ''' </summary>
    Private Sub radbtnListWishlist_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radbtnListWishlist.CheckedChanged
        lbListEditor.DataSource = Nothing
        If radbtnListWishlist.Checked = True Then
            With Me
                .lbListEditor.DataSource = g_dtWLList
                .lbListEditor.DisplayMember = "Wishlists"
                .lblStatusListManWLMediaType.Text = ""
                .ActiveControl = .lbListEditor
                .lblListManTypeDescr.Text = "A wishlist defines a category for the items that need to be put in such a list, like" & _
                                            " Seventies or Films."
                .lbListEditor.SelectedIndex = 0
            End With
        End If
    End Sub

    ''' <summary>
    ''' Binds g_dtMediaType through the Media_Type column and, like the wishlist handler, moves
    ''' focus to the list box before selecting the first row.
    ''' </summary>
    Private Sub radbtnListVidMedia_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radbtnListVidMedia.CheckedChanged
        lbListEditor.DataSource = Nothing
        If radbtnListVidMedia.Checked = True Then
            With Me
                .lbListEditor.DataSource = g_dtMediaType
                .lbListEditor.DisplayMember = "Media_Type"
                .lblStatusListManWLMediaType.Text = ""
                .ActiveControl = .lbListEditor
                .lblListManTypeDescr.Text = "The media type represents the optical storage media on which the data is stored."
                .lbListEditor.SelectedIndex = 0
            End With
        End If
    End Sub

    ''' <summary>
    ''' Renames an audio genre in five steps: read the selected row, refuse the "&lt;deleted&gt;"
    ''' entry, ask the user to confirm, take the new name from frmUserInput, and reject duplicates.
    ''' It then writes the table through g_daGenreAudio and hands the old and new names to the
    ''' shared update helper. Any exception along the way is caught and shown in a message box.
    ''' </summary>
    Private Sub EditGenreAudio()
        Dim strNewEntry As String
        Dim i As Integer

        'Change an audio genre name.
        Try
            'Get the current selection.
            g_rowPositionList = lbListEditor.SelectedIndex
            ' g_rowPositionList is a global and keeps this row index after the routine returns.
            ' The value is read through ToString, so a DBNull cell becomes an empty string.
            strOldName = g_dtGenreAudio.Rows(g_rowPositionList).Item("Genre_Audio").ToString

            ' "<deleted>" marks the entry that delete routines use as their replacement name, so
            ' it can be neither renamed nor deleted. Comparison is exact, so a differently cased
            ' spelling is not caught.
            If strOldName = "<deleted>" Then
                MessageBox.Show("The selection cannot be changed.", "Change Not Allowed", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            'Seek and inform of any need for change in records.
            If MessageBox.Show("WARNING: The new name will replace the old name where it occur in all your records. Click OK to continue, or CANCEL to abort.", "List Edit", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = DialogResult.Cancel Then
                Exit Sub
            End If

            ' frmUserInput is set up for plain text entry: the combo box is disabled, and the
            ' current name is preselected so that typing replaces it.
            With frmUserInput
                .pbUserInput.BackgroundImage = My.Resources.Rename_72
                .Text = "Edit Audio Genre"
                .lblUserInputHead.Text = "Edit the audio genre name:"
                .lblUserInputDescription.Text = "A music genre is a categorical and typological construct that identifies musical sounds as belonging to a particular category and type of music" & _
                                                " that can be distinguished from other types of music."
                .cbUserInput.Enabled = False
                .txtUserInput.Text = strOldName
                .ActiveControl = .txtUserInput
                .txtUserInput.SelectAll()
                ' ShowDialog blocks until the dialog closes; only after that are the shared
                ' strUserInputText and strUserInputCombo values read below.
                .ShowDialog()
            End With

            'Rather than laboriously sort out mixed-case, force to uppercase
            strNewEntry = UCase(strUserInputText)

            'Clear the combobox and textbox for further use.
            strUserInputCombo = ""
            strUserInputText = ""

            ' An empty result leaves the table untouched and skips the helper call. Because the
            ' entry was upper-cased, typing "prog rock" stores "PROG ROCK".
            If Len(strNewEntry) > 0 Then
                'Check that the new name does not already exist.
                For i = 0 To g_dtGenreAudio.Rows.Count - 1
                    ' The scan also covers the selected row itself, so confirming the unchanged
                    ' name is reported as a duplicate and nothing is saved. Existing entries
                    ' stored in another case do not match the upper-cased text.
                    If g_dtGenreAudio.Rows(i).Item("Genre_Audio") = strNewEntry Then
                        MessageBox.Show("The genre already exist in the database.", "Duplication", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                Next i

                'Apply the change.
                g_dtGenreAudio.Rows(g_rowPositionList).Item("Genre_Audio") = strNewEntry
                ' The renamed row is saved through the adapter before the helper runs. If the
                ' helper then throws, the list keeps the new name while the error is shown.
                g_daGenreAudio.Update(g_dtGenreAudio)
            Else
                Exit Sub
            End If

            'Common rename code
            strNewName = strNewEntry
            strListType = "Genre_Audio"
            ' Audio genres share ListManager_DBUpdate_GenreAud_Dist with distributors; the column
            ' name in strListType tells the helper which of the two it is handling.
            ListManager_DBUpdate_GenreAud_Dist(strOldName, strNewName, strListType)

        Catch ex As Exception
            ' The message box is the only handling: it shows the exception message, and any change
            ' already saved above stays in place.
            MessageBox.Show("Error: " & ex.Message, "Audio Genre Edit Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Same flow as the audio genre rename, applied to g_dtGenreVideo, its adapter and the
    ''' Genre_Video column.
    ''' </summary>
    Private Sub EditGenreVideo()
        Dim strNewEntry As String
        Dim i As Integer

        'Change a video genre name.
        Try
            'Get the current selection.
            g_rowPositionList = lbListEditor.SelectedIndex
            strOldName = g_dtGenreVideo.Rows(g_rowPositionList).Item("Genre_Video").ToString

            If strOldName = "<deleted>" Then
                MessageBox.Show("The selection cannot be changed.", "Change Not Allowed", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            'Seek and inform of any need for change in records.
            If MessageBox.Show("WARNING: The new name will replace the old name where it occur in all your records. Click OK to continue, or CANCEL to abort.", "List Edit", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = DialogResult.Cancel Then
                Exit Sub
            End If

            With frmUserInput
                .pbUserInput.BackgroundImage = My.Resources.Rename_72
                .Text = "Edit Video Genre"
                .lblUserInputHead.Text = "Edit the video genre name:"
                .lblUserInputDescription.Text = "A genre is always a vague term with no fixed boundaries. In film theory, genre refers" & _
                                                " to the method of film categorization based on similarities in the narrative elements from which films are constructed."
                .cbUserInput.Enabled = False
                .txtUserInput.Text = strOldName
                .ActiveControl = .txtUserInput
                .txtUserInput.SelectAll()
                .ShowDialog()
            End With

            'Rather than laboriously sort out mixed-case, force to uppercase
            strNewEntry = UCase(strUserInputText)

            'Clear the combobox and textbox for further use.
            strUserInputCombo = ""
            strUserInputText = ""

            If Len(strNewEntry) > 0 Then
                'Check that the new name does not already exist.
                For i = 0 To g_dtGenreVideo.Rows.Count - 1
                    If g_dtGenreVideo.Rows(i).Item("Genre_Video") = strNewEntry Then
                        MessageBox.Show("The genre already exist in the database.", "Duplication", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                Next i

                'Apply the change.
                g_dtGenreVideo.Rows(g_rowPositionList).Item("Genre_Video") = strNewEntry
                g_daGenreVideo.Update(g_dtGenreVideo)
            Else
                Exit Sub
            End If

            'Common rename code
            strNewName = strNewEntry
            strListType = "Genre_Video"
            ' Video genres go to ListManager_DBUpdate_GenreVid_Label, which is shared with labels,
            ' media types and film ratings and told apart by strListType.
            ListManager_DBUpdate_GenreVid_Label(strOldName, strNewName, strListType)

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Video Genre Edit Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Renames a distributor through g_dtDistributors and g_daDistributors, using the same confirm,
    ''' dialog, upper-case and duplicate-check steps.
    ''' </summary>
    Private Sub EditDistributor()
        Dim strNewEntry As String
        Dim i As Integer

        'Change a distributor name.
        Try
            'Get the current selection.
            g_rowPositionList = lbListEditor.SelectedIndex
            strOldName = g_dtDistributors.Rows(g_rowPositionList).Item("Distributors").ToString

            If strOldName = "<deleted>" Then
                MessageBox.Show("The selection cannot be changed.", "Change Not Allowed", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            'Seek and inform of any need for change in records.
            If MessageBox.Show("WARNING: The new name will replace the old name where it occur in all your records. Click OK to continue, or CANCEL to abort.", "List Edit", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = DialogResult.Cancel Then
                Exit Sub
            End If

            With frmUserInput
                .pbUserInput.BackgroundImage = My.Resources.Rename_72
                .Text = "Edit Distributor"
                .lblUserInputHead.Text = "Edit the distributor name:"
                .lblUserInputDescription.Text = "A record distributor is a company (often a record label) that works with record labels to" & _
                                                " promote and distribute their records, either in their home market or overseas."
                .cbUserInput.Enabled = False
                .txtUserInput.Text = strOldName
                .ActiveControl = .txtUserInput
                .txtUserInput.SelectAll()
                .ShowDialog()
            End With

            'Rather than laboriously sort out mixed-case, force to uppercase
            strNewEntry = UCase(strUserInputText)

            'Clear the combobox and textbox for further use.
            strUserInputCombo = ""
            strUserInputText = ""

            If Len(strNewEntry) > 0 Then
                'Check that the new name does not already exist.
                For i = 0 To g_dtDistributors.Rows.Count - 1
                    ' As in the other renames, the selected row is part of the scan, so the
                    ' distributor cannot be saved under its current name.
                    If g_dtDistributors.Rows(i).Item("Distributors") = strNewEntry Then
                        MessageBox.Show("The distributor already exist in the database.", "Duplication", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                Next i

                'Apply the change.
                g_dtDistributors.Rows(g_rowPositionList).Item("Distributors") = strNewEntry
                g_daDistributors.Update(g_dtDistributors)
            Else
                Exit Sub
            End If

            'Common rename code
            strNewName = strNewEntry
            strListType = "Distributors"
            ' Distributors reuse the audio genre helper, with "Distributors" as the column name.
            ListManager_DBUpdate_GenreAud_Dist(strOldName, strNewName, strListType)

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Distributor Edit Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Renames a label in g_dtLabels with the same sequence; only the dialog texts and the column
    ''' differ.
    ''' </summary>
    Private Sub EditLabel()
        Dim strNewEntry As String
        Dim i As Integer

        'Change a label name.
        Try
            'Get the current selection.
            g_rowPositionList = lbListEditor.SelectedIndex
            strOldName = g_dtLabels.Rows(g_rowPositionList).Item("Labels").ToString

            If strOldName = "<deleted>" Then
                MessageBox.Show("The selection cannot be changed.", "Change Not Allowed", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            'Seek and inform of any need for change in records.
            If MessageBox.Show("WARNING: The new name will replace the old name where it occur in all your records. Click OK to continue, or CANCEL to abort.", "List Edit", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = DialogResult.Cancel Then
                Exit Sub
            End If

            With frmUserInput
                .pbUserInput.BackgroundImage = My.Resources.Rename_72
                .Text = "Edit Label"
                .lblUserInputHead.Text = "Edit the label name:"
                .lblUserInputDescription.Text = "A film label is associated with the production and distribution of films, either" & _
                                                " independantly, or as a brand under a production and distribution company."
                .cbUserInput.Enabled = False
                .txtUserInput.Text = strOldName
                .ActiveControl = .txtUserInput
                .txtUserInput.SelectAll()
                .ShowDialog()
            End With

            'Rather than laboriously sort out mixed-case, force to uppercase
            strNewEntry = UCase(strUserInputText)

            'Clear the combobox and textbox for further use.
            strUserInputCombo = ""
            strUserInputText = ""

            If Len(strNewEntry) > 0 Then
                'Check that the new name does not already exist.
                For i = 0 To g_dtLabels.Rows.Count - 1
                    If g_dtLabels.Rows(i).Item("Labels") = strNewEntry Then
                        MessageBox.Show("The label already exist in the database.", "Duplication", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                Next i

                'Apply the change.
                g_dtLabels.Rows(g_rowPositionList).Item("Labels") = strNewEntry
                g_daLabels.Update(g_dtLabels)
            Else
                Exit Sub
            End If

            'Common rename code
            strNewName = strNewEntry
            strListType = "Labels"
            ' Labels use the video genre helper, with "Labels" passed as strListType.
            ListManager_DBUpdate_GenreVid_Label(strOldName, strNewName, strListType)

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Label Edit Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Renames an era in g_dtEra with the same steps as the genre renames.
    ''' </summary>
    Private Sub EditEra()
        Dim strNewEntry As String
        Dim i As Integer

        'Change an era name.
        Try
            'Get the current selection.
            g_rowPositionList = lbListEditor.SelectedIndex
            strOldName = g_dtEra.Rows(g_rowPositionList).Item("Era").ToString

            If strOldName = "<deleted>" Then
                MessageBox.Show("The selection cannot be changed.", "Change Not Allowed", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            'Seek and inform of any need for change in records.
            If MessageBox.Show("WARNING: The new name will replace the old name where it occur in all your records. Click OK to continue, or CANCEL to abort.", "List Edit", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = DialogResult.Cancel Then
                Exit Sub
            End If

            With frmUserInput
                .pbUserInput.BackgroundImage = My.Resources.Rename_72
                .Text = "Edit Era"
                .lblUserInputHead.Text = "Edit the era name:"
                .lblUserInputDescription.Text = "A period of time made distinctive by a significant development, feature, event, or personality."
                .cbUserInput.Enabled = False
                .txtUserInput.Text = strOldName
                .ActiveControl = .txtUserInput
                .txtUserInput.SelectAll()
                .ShowDialog()
            End With

            'Rather than laboriously sort out mixed-case, force to uppercase
            strNewEntry = UCase(strUserInputText)

            'Clear the combobox and textbox for further use.
            strUserInputCombo = ""
            strUserInputText = ""

            If Len(strNewEntry) > 0 Then
                'Check that the new name does not already exist.
                For i = 0 To g_dtEra.Rows.Count - 1
                    If g_dtEra.Rows(i).Item("Era") = strNewEntry Then
                        MessageBox.Show("The era already exist in the database.", "Duplication", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                Next i

                'Apply the change.
                g_dtEra.Rows(g_rowPositionList).Item("Era") = strNewEntry
                g_daEra.Update(g_dtEra)
            Else
                Exit Sub
            End If

            'Common rename code
            strNewName = strNewEntry
            strListType = "Era"
            ' Eras have their own helper, ListManager_DBUpdate_Era, rather than one shared with
            ' another list.
            ListManager_DBUpdate_Era(strOldName, strNewName, strListType)

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Era Edit Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Renames an exception entry. Unlike the other renames, it asks for no confirmation and calls
    ''' no update helper, so only g_dtExcept and its adapter change.
    ''' </summary>
    Private Sub EditException()
        Dim strNewEntry As String
        Dim i As Integer

        'Change an exception name.
        Try
            'Get the current selection.
            g_rowPositionList = lbListEditor.SelectedIndex
            strOldName = g_dtExcept.Rows(g_rowPositionList).Item("Except_Name").ToString

            If strOldName = "<deleted>" Then
                MessageBox.Show("The selection cannot be changed.", "Change Not Allowed", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            'No need to seek and inform of any need for change in records since the artist names aren't included in any of these records.

            With frmUserInput
                .pbUserInput.BackgroundImage = My.Resources.Rename_72
                .Text = "Edit Exception"
                .lblUserInputHead.Text = "Edit the exception name:"
                .lblUserInputDescription.Text = "The exception name is usually an artist name that starts with numerical characters, and will" & _
                                                " be ignored during compressed format file data import filtering."
                .cbUserInput.Enabled = False
                .txtUserInput.Text = strOldName
                .ActiveControl = .txtUserInput
                .txtUserInput.SelectAll()
                .ShowDialog()
            End With

            'Rather than laboriously sort out mixed-case, force to ProperCase
            strNewEntry = StrConv(strUserInputText, VbStrConv.ProperCase)

            'Clear the combobox and textbox for further use.
            strUserInputCombo = ""
            strUserInputText = ""

            ' Exceptions are stored in proper case, so "big band" becomes "Big Band". The
            ' duplicate scan then compares against stored names in that form.
            If Len(strNewEntry) > 0 Then
                'Check that the new name does not already exist.
                For i = 0 To g_dtExcept.Rows.Count - 1
                    If g_dtExcept.Rows(i).Item("Except_Name") = strNewEntry Then
                        MessageBox.Show("The name already exist in the Exception database.", "Duplication", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                Next i

                'Apply the change.
                g_dtExcept.Rows(g_rowPositionList).Item("Except_Name") = strNewEntry
                ' Saving through g_daExcept is the last step; no other table is updated for
                ' exceptions.
                g_daExcept.Update(g_dtExcept)
            Else
                Exit Sub
            End If

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Exception Edit Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Renames a wishlist and can also change its media in the same dialog. The media comes from
    ''' the combo box, the name is cleaned of special characters, and after saving, the main form's
    ''' wishlist dropdown is rebuilt before the wishlist helper runs.
    ''' </summary>
    Private Sub EditWishlist()
        Dim strNewEntry As String
        Dim strNewMedia As String
        Dim strMedia As String
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer

        'Change a wishlist name and/or media type.
        Try
            ' The nine characters stripped from a new wishlist name; the loop below runs over
            ' indexes 0 to 8, so adding a character here also means raising that bound.
            Dim arrChars() As String = {"'", "*", "^", "%", "$", "£", "@", "~", "#"}

            'Get the current media.
            strMedia = Microsoft.VisualBasic.Right(lblStatusListManWLMediaType.Text, 5)

            'Get the current wishlist selection.
            g_rowPositionList = lbListEditor.SelectedIndex
            strOldName = g_dtWLList.Rows(g_rowPositionList).Item("Wishlists").ToString

            If strOldName = "<deleted>" Then
                MessageBox.Show("The selection cannot be changed.", "Change Not Allowed", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            'Seek and inform of any need for change in records.
            If MessageBox.Show("WARNING: The new name will replace the old name where it occur in all your records. Click OK to continue, or CANCEL to abort.", "List Edit", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = DialogResult.Cancel Then
                Exit Sub
            End If

            With frmUserInput
                .pbUserInput.BackgroundImage = My.Resources.Rename_72
                .Text = "Edit Wishlist"
                .lblUserInputHead.Text = "Edit the wishlist name, or change the type:"
                .lblUserInputDescription.Text = "A wishlist defines a category for the items that need to be put in such a list, like" & _
                                                " Seventies or Films."
                .cbUserInput.Enabled = True
                ' strMedia holds the last five characters of the status label, which reads
                ' "Selected wishlist type: " followed by the media. For "Films" it yields "Films",
                ' while a longer media name is cut to its last five characters. When the label was
                ' blank, as for a "<deleted>" row, the combo box starts empty.
                .cbUserInput.Text = strMedia
                .txtUserInput.Text = strOldName
                .ActiveControl = .txtUserInput
                .txtUserInput.SelectAll()
                .ShowDialog()
            End With

            'Rather than laboriously sort out mixed-case, force to uppercase
            strNewEntry = UCase(strUserInputText)
            ' The media chosen in the combo box is kept before the shared values are cleared; it
            ' is written to the Media column even if the user did not change it.
            strNewMedia = strUserInputCombo

            'Clear the combobox and textbox for further use.
            strUserInputCombo = ""
            strUserInputText = ""

            If Len(strNewEntry) > 0 Then
                'Eliminate special characters found in artist names.
                For i = 0 To 8
                    strNewEntry = Replace(strNewEntry, arrChars(i), "")
                Next
                ' Trimming happens after stripping, so spaces left next to removed characters at
                ' either end are dropped as well. A name made only of stripped characters ends up
                ' empty but still passes, because the length was checked before cleaning.
                strNewEntry = Trim(strNewEntry)

                'Check that the new name does not already exist.
                For j = 0 To g_dtWLList.Rows.Count - 1
                    ' Unlike the other renames, the selected row is skipped, so keeping the same
                    ' name while changing only the media is allowed.
                    If g_dtWLList.Rows(j).Item("Wishlists") = strNewEntry And j <> g_rowPositionList Then
                        MessageBox.Show("The wishlist already exist in the database.", "Duplication", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                Next j

                'Apply the change.
                g_dtWLList.Rows(g_rowPositionList).Item("Wishlists") = strNewEntry
                ' Name and media are set on the same row and saved in one Update call.
                g_dtWLList.Rows(g_rowPositionList).Item("Media") = strNewMedia
                g_daWLList.Update(g_dtWLList)

                'Update the wishlist combobox on the main menu.
                With MainForm
                    'Clear the combobox and load it with currently available wishlists
                    .WLSelectTSCB.Items.Clear()
                    ' The dropdown is rebuilt from row 1 onward, so row 0 of g_dtWLList never
                    ' appears in it. SelectedIndex -1 leaves nothing selected after the rebuild.
                    For k = 1 To g_dtWLList.Rows.Count - 1
                        .WLSelectTSCB.Items.Add(g_dtWLList.Rows(k).Item("Wishlists").ToString)
                    Next k
                    .WLSelectTSCB.SelectedIndex = -1
                End With
            Else
                Exit Sub
            End If

            'Common rename code
            strNewName = strNewEntry
            strListType = "Wishlists"
            ' The wishlist helper runs after the dropdown refresh, with "Wishlists" as the column
            ' name.
            ListManager_DBUpdate_WL(strOldName, strNewName, strListType)

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Wishlist Edit Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    ''' <summary>
    ''' Renames a media type in g_dtMediaType with the same steps as the genre renames.
    ''' </summary>
    Private Sub EditMediaType()
        Dim strNewEntry As String
        Dim i As Integer

        'Change a media type name.
        Try
            'Get the current selection.
            g_rowPositionList = lbListEditor.SelectedIndex
            strOldName = g_dtMediaType.Rows(g_rowPositionList).Item("Media_Type").ToString

            If strOldName = "<deleted>" Then
                MessageBox.Show("The selection cannot be changed.", "Change Not Allowed", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            'Seek and inform of any need for change in records.
            If MessageBox.Show("WARNING: The new name will replace the old name where it occur in all your records. Click OK to continue, or CANCEL to abort.", "List Edit", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = DialogResult.Cancel Then
                Exit Sub
            End If

            With frmUserInput
                .pbUserInput.BackgroundImage = My.Resources.Rename_72
                .Text = "Edit Media Type"
                .lblUserInputHead.Text = "Edit the media type:"
                .lblUserInputDescription.Text = "The media type represents the optical storage media on which the data is stored."
                .cbUserInput.Enabled = False
                .txtUserInput.Text = strOldName
                .ActiveControl = .txtUserInput
                .txtUserInput.SelectAll()
                .ShowDialog()
            End With

            'Rather than laboriously sort out mixed-case, force to uppercase
            strNewEntry = UCase(strUserInputText)

            'Clear the combobox and textbox for further use.
            strUserInputCombo = ""
            strUserInputText = ""

            If Len(strNewEntry) > 0 Then
                'Check that the new name does not already exist.
                For i = 0 To g_dtMediaType.Rows.Count - 1
                    If g_dtMediaType.Rows(i).Item("Media_Type") = strNewEntry Then
                        MessageBox.Show("The media type already exist in the database.", "Duplication", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                Next i

                'Apply the change.
                g_dtMediaType.Rows(g_rowPositionList).Item("Media_Type") = strNewEntry
                g_daMediaType.Update(g_dtMediaType)
            Else
                Exit Sub
            End If

            'Common rename code
            strNewName = strNewEntry
            strListType = "Media_Type"
            ' Media types share ListManager_DBUpdate_GenreVid_Label, with "Media_Type" as the
            ' column name.
            ListManager_DBUpdate_GenreVid_Label(strOldName, strNewName, strListType)

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Media Type Edit Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Renames a film rating in g_dtFilmRating with the standard confirm, dialog, upper-case and
    ''' duplicate-check steps.
    ''' </summary>
    Private Sub EditFilmRating()
        Dim strNewEntry As String
        Dim i As Integer

        'Change a film rating name.
        Try
            'Get the current selection.
            g_rowPositionList = lbListEditor.SelectedIndex
            strOldName = g_dtFilmRating.Rows(g_rowPositionList).Item("Film_Rating").ToString

            If strOldName = "<deleted>" Then
                MessageBox.Show("The selection cannot be changed.", "Change Not Allowed", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            'Seek and inform of any need for change in records.
            If MessageBox.Show("WARNING: The new name will replace the old name where it occur in all your records. Click OK to continue, or CANCEL to abort.", "List Edit", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = DialogResult.Cancel Then
                Exit Sub
            End If

            With frmUserInput
                .pbUserInput.BackgroundImage = My.Resources.Rename_72
                .Text = "Edit Film Rating"
                .lblUserInputHead.Text = "Edit the film rating:"
                ' The dialog's description text for this list is fixed here; no radio button
                ' handler in this form shows the same text.
                .lblUserInputDescription.Text = "The Motion Picture Association of America's film-rating system is a rating system for films."
                .cbUserInput.Enabled = False
                .txtUserInput.Text = strOldName
                .ActiveControl = .txtUserInput
                .txtUserInput.SelectAll()
                .ShowDialog()
            End With

            'Rather than laboriously sort out mixed-case, force to uppercase
            strNewEntry = UCase(strUserInputText)

            'Clear the combobox and textbox for further use.
            strUserInputCombo = ""
            strUserInputText = ""

            If Len(strNewEntry) > 0 Then
                'Check that the new name does not already exist.
                For i = 0 To g_dtFilmRating.Rows.Count - 1
                    If g_dtFilmRating.Rows(i).Item("Film_Rating") = strNewEntry Then
                        MessageBox.Show("The rating already exist in the database.", "Duplication", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                Next i

                'Apply the change.
                g_dtFilmRating.Rows(g_rowPositionList).Item("Film_Rating") = strNewEntry
                g_daFilmRating.Update(g_dtFilmRating)
            Else
                Exit Sub
            End If

            'Common rename code
            strNewName = strNewEntry
            strListType = "Film_Rating"
            ' Film ratings also go to ListManager_DBUpdate_GenreVid_Label, with "Film_Rating" as
            ' the column name.
            ListManager_DBUpdate_GenreVid_Label(strOldName, strNewName, strListType)

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Film Rating Edit Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the selected audio genre. After the "&lt;deleted&gt;" guard and a Yes/No
    ''' confirmation, the row is marked deleted and saved through the adapter. The update helper
    ''' then runs with "&lt;deleted&gt;" as the new name, the same call a rename would make.
    ''' </summary>
    Private Sub DeleteGenreAudio()
        Try
            'Get the current selection.
            g_rowPositionList = lbListEditor.SelectedIndex
            strOldName = g_dtGenreAudio.Rows(g_rowPositionList).Item("Genre_Audio").ToString

            ' The "<deleted>" entry is protected from deletion, just as it is from renaming.
            If strOldName = "<deleted>" Then
                MessageBox.Show("The selection cannot be changed.", "Change Not Allowed", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            'Confirm that the selected item must be removed from all records.
            If g_dtGenreAudio.Rows.Count = 0 Then Exit Sub
            ' Button2 makes No the default, so pressing Enter cancels. The row count is checked
            ' after the row has already been read, so the count test only matters when that read
            ' succeeds.
            If MessageBox.Show("WARNING: All occurrences of the selected genre will be removed from all your records." & vbNewLine & vbNewLine & "Are you sure you want to delete " & strOldName & "?", "Confirm Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                'Finish deleting the music genre.
                g_dtGenreAudio.Rows(g_rowPositionList).Delete()
                'Receive notification from database and save the ID for remove from other files.
                RemoveHandler g_daGenreAudio.RowUpdated, AddressOf OnRowChange
                ' Removing the handler before adding it keeps exactly one subscription, however
                ' many deletes run in this session; without the RemoveHandler, each delete would
                ' attach another copy of OnRowChange.
                AddHandler g_daGenreAudio.RowUpdated, AddressOf OnRowChange
                'Update the combobox used in the MP3 manager
                g_cbGenreAudio.RefreshSchema()
            Else
                ' On No the routine returns before Update, so the table and the other records stay
                ' unchanged.
                Exit Sub
            End If
            'Save.
            g_daGenreAudio.Update(g_dtGenreAudio)

            'Common delete code
            strListType = "Genre_Audio"
            strNewName = "<deleted>"
            ' Passing "<deleted>" as the new name reuses the rename helper to replace the removed
            ' genre wherever it occurs.
            ListManager_DBUpdate_GenreAud_Dist(strOldName, strNewName, strListType)

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Audio Genre Delete Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes a video genre; the steps match the audio genre delete, with its own table, adapter
    ''' and RefreshSchema target.
    ''' </summary>
    Private Sub DeleteGenreVideo()
        Try
            'Get the current selection.
            g_rowPositionList = lbListEditor.SelectedIndex
            strOldName = g_dtGenreVideo.Rows(g_rowPositionList).Item("Genre_Video").ToString

            If strOldName = "<deleted>" Then
                MessageBox.Show("The selection cannot be changed.", "Change Not Allowed", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            'Confirm that the selected item must be removed from all records.
            If g_dtGenreVideo.Rows.Count = 0 Then Exit Sub
            If MessageBox.Show("WARNING: All occurrences of the selected genre will be removed from all your records." & vbNewLine & vbNewLine & "Are you sure you want to delete " & strOldName & "?", "Confirm Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                'Finish deleting the video genre.
                g_dtGenreVideo.Rows(g_rowPositionList).Delete()
                'Receive notification from database and save the ID for remove from other files.
                RemoveHandler g_daGenreVideo.RowUpdated, AddressOf OnRowChange
                AddHandler g_daGenreVideo.RowUpdated, AddressOf OnRowChange
                'Update the combobox used in the MP3 manager
                g_cbGenreVideo.RefreshSchema()
            Else
                Exit Sub
            End If
            'Save.
            g_daGenreVideo.Update(g_dtGenreVideo)

            'Common delete code
            strListType = "Genre_Video"
            strNewName = "<deleted>"
            ' Video genre deletes go through the shared video genre and label helper.
            ListManager_DBUpdate_GenreVid_Label(strOldName, strNewName, strListType)

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Video Genre Delete Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes a distributor with the same confirm, mark, save and helper steps.
    ''' </summary>
    Private Sub DeleteDistributor()
        Try
            'Get the current selection.
            g_rowPositionList = lbListEditor.SelectedIndex
            strOldName = g_dtDistributors.Rows(g_rowPositionList).Item("Distributors").ToString

            If strOldName = "<deleted>" Then
                MessageBox.Show("The selection cannot be changed.", "Change Not Allowed", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            'Confirm that the selected item must be removed from all records.
            If g_dtDistributors.Rows.Count = 0 Then Exit Sub
            If MessageBox.Show("WARNING: All occurrences of the selected distributor will be removed from all your records." & vbNewLine & vbNewLine & "Are you sure you want to delete " & strOldName & "?", "Confirm Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                'Finish deleting the distributor.
                g_dtDistributors.Rows(g_rowPositionList).Delete()
                'Receive notification from database and save the ID for remove from other files.
                RemoveHandler g_daDistributors.RowUpdated, AddressOf OnRowChange
                AddHandler g_daDistributors.RowUpdated, AddressOf OnRowChange
                'Update the combobox used in the MP3 manager
                g_cbDistributors.RefreshSchema()
            Else
                Exit Sub
            End If
            'Save.
            g_daDistributors.Update(g_dtDistributors)

            'Common delete code
            strListType = "Distributors"
            strNewName = "<deleted>"
            ' Distributor deletes use the audio genre and distributor helper with "<deleted>" as
            ' the replacement.
            ListManager_DBUpdate_GenreAud_Dist(strOldName, strNewName, strListType)

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Distributor Delete Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes a label following the same sequence as the genre deletes.
    ''' </summary>
    Private Sub DeleteLabel()
        Try
            'Get the current selection.
            g_rowPositionList = lbListEditor.SelectedIndex
            strOldName = g_dtLabels.Rows(g_rowPositionList).Item("Labels").ToString

            If strOldName = "<deleted>" Then
                MessageBox.Show("The selection cannot be changed.", "Change Not Allowed", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            'Confirm that the selected item must be removed from all records.
            If g_dtLabels.Rows.Count = 0 Then Exit Sub
            If MessageBox.Show("WARNING: All occurrences of the selected label will be removed from all your records." & vbNewLine & vbNewLine & "Are you sure you want to delete " & strOldName & "?", "Confirm Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                'Finish deleting the label.
                g_dtLabels.Rows(g_rowPositionList).Delete()
                'Receive notification from database and save the ID for remove from other files.
                RemoveHandler g_daLabels.RowUpdated, AddressOf OnRowChange
                AddHandler g_daLabels.RowUpdated, AddressOf OnRowChange
                'Update the combobox used in the MP3 manager
                g_cbLabels.RefreshSchema()
            Else
                Exit Sub
            End If
            'Save.
            g_daLabels.Update(g_dtLabels)

            'Common delete code
            strListType = "Labels"
            strNewName = "<deleted>"
            ListManager_DBUpdate_GenreVid_Label(strOldName, strNewName, strListType)

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Label Delete Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes an exception entry. It uses a plain question prompt and never calls an update
    ''' helper, so only g_dtExcept is saved.
    ''' </summary>
    Private Sub DeleteException()
        Try
            'Get the current selection.
            g_rowPositionList = lbListEditor.SelectedIndex
            strOldName = g_dtExcept.Rows(g_rowPositionList).Item("Except_Name").ToString

            If strOldName = "<deleted>" Then
                MessageBox.Show("The selection cannot be changed.", "Change Not Allowed", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            'Confirm that the selected item must be removed from all records.
            If g_dtExcept.Rows.Count = 0 Then Exit Sub
            If MessageBox.Show("Are you sure you want to delete " & strOldName & "?", "Confirm Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                'Finish deleting the item.
                g_dtExcept.Rows(g_rowPositionList).Delete()
                'Receive notification from database and save the ID for remove from other files.
                RemoveHandler g_daExcept.RowUpdated, AddressOf OnRowChange
                AddHandler g_daExcept.RowUpdated, AddressOf OnRowChange
                'Update the combobox used in the MP3 manager
                g_cbExcept.RefreshSchema()
            Else
                Exit Sub
            End If

            'Save.
            g_daExcept.Update(g_dtExcept)

            'Common delete code
            'No need to update records - the exception names are deleted as part of other processing.

        Catch ex As Exception
            ' Errors from the mark, RefreshSchema or save steps end up here; a row already marked
            ' deleted stays marked in the table.
            MessageBox.Show("Error: " & ex.Message, "Exception Delete Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes an era, then passes "&lt;deleted&gt;" to ListManager_DBUpdate_Era for the old era
    ''' name.
    ''' </summary>
    Private Sub DeleteEra()
        Try
            'Get the current selection.
            g_rowPositionList = lbListEditor.SelectedIndex
            strOldName = g_dtEra.Rows(g_rowPositionList).Item("Era").ToString

            If strOldName = "<deleted>" Then
                MessageBox.Show("The selection cannot be changed.", "Change Not Allowed", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            'Confirm that the selected item must be removed from all records.
            If g_dtEra.Rows.Count = 0 Then Exit Sub
            If MessageBox.Show("WARNING: All occurrences of the selected era will be removed from all your records." & vbNewLine & vbNewLine & "Are you sure you want to delete " & strOldName & "?", "Confirm Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                'Finish deleting the era.
                g_dtEra.Rows(g_rowPositionList).Delete()
                'Receive notification from database and save the ID for remove from other files.
                RemoveHandler g_daEra.RowUpdated, AddressOf OnRowChange
                AddHandler g_daEra.RowUpdated, AddressOf OnRowChange
                'Update the combobox used in the MP3 manager
                g_cbEra.RefreshSchema()
            Else
                Exit Sub
            End If

            'Save.
            g_daEra.Update(g_dtEra)

            'Common delete code
            strListType = "Era"
            strNewName = "<deleted>"
            ListManager_DBUpdate_Era(strOldName, strNewName, strListType)

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Era Delete Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes a wishlist row, saves it, and rebuilds the main form's wishlist dropdown. The
    ''' wishlist helper then gets "&lt;deleted&gt;" as the new name, which the prompt describes as
    ''' keeping the items under that name.
    ''' </summary>
    Private Sub DeleteWishlist()
        Dim i As Integer

        Try
            'Get the current selection.
            g_rowPositionList = lbListEditor.SelectedIndex
            strOldName = g_dtWLList.Rows(g_rowPositionList).Item("Wishlists").ToString

            If strOldName = "<deleted>" Then
                MessageBox.Show("The selection cannot be changed.", "Change Not Allowed", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            'Confirm that the selected item can be deleted.
            If g_dtWLList.Rows.Count = 0 Then Exit Sub
            ' No is the default button here as well; answering No leaves the table, the dropdown
            ' and the records unchanged.
            If MessageBox.Show("Are you sure you want to delete the selected wishlist (" & strOldName & ")?" & vbNewLine & vbNewLine & "The items in the selected wishlist will be preserved and the wishlist name changed to <deleted>.", "Confirm Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                'Finish deleting the wishlist.
                g_dtWLList.Rows(g_rowPositionList).Delete()
                'Update the database
                RemoveHandler g_daWLList.RowUpdated, AddressOf OnRowChange
                AddHandler g_daWLList.RowUpdated, AddressOf OnRowChange
                g_cbWLList.RefreshSchema()
            Else
                Exit Sub
            End If
            'Save.
            g_daWLList.Update(g_dtWLList)

            'Update the wishlist combobox on the main form.
            With MainForm
                'Clear the combobox and load it with currently available wishlists
                .WLSelectTSCB.Items.Clear()
                ' The dropdown is refilled after the save, again from row 1 onward, so the deleted
                ' wishlist is already gone and row 0 is left out.
                For i = 1 To g_dtWLList.Rows.Count - 1
                    .WLSelectTSCB.Items.Add(g_dtWLList.Rows(i).Item("Wishlists").ToString)
                Next i
                .WLSelectTSCB.SelectedIndex = -1
            End With

            'Common delete code
            strListType = "Wishlists"
            strNewName = "<deleted>"
            ListManager_DBUpdate_WL(strOldName, strNewName, strListType)

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Wishlist Delete Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes a media type, then passes "&lt;deleted&gt;" to the shared video genre and label
    ''' helper.
    ''' </summary>
    Private Sub DeleteMediaType()
        Try
            'Get the current selection.
            g_rowPositionList = lbListEditor.SelectedIndex
            strOldName = g_dtMediaType.Rows(g_rowPositionList).Item("Media_Type").ToString

            If strOldName = "<deleted>" Then
                MessageBox.Show("The selection cannot be changed.", "Change Not Allowed", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            'Confirm that the selected item must be removed from all records.
            If g_dtMediaType.Rows.Count = 0 Then Exit Sub
            If MessageBox.Show("WARNING: All occurrences of the selected media type will be removed from all your records." & vbNewLine & vbNewLine & "Are you sure you want to delete " & strOldName & "?", "Confirm Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                'Finish deleting the media type.
                g_dtMediaType.Rows(g_rowPositionList).Delete()
                'Update the database.
                RemoveHandler g_daMediaType.RowUpdated, AddressOf OnRowChange
                AddHandler g_daMediaType.RowUpdated, AddressOf OnRowChange
                'Update the combobox used in the MP3 manager
                g_cbMediaType.RefreshSchema()
            Else
                Exit Sub
            End If
            'Save.
            g_daMediaType.Update(g_dtMediaType)

            'Common delete code
            strListType = "Media_Type"
            strNewName = "<deleted>"
            ListManager_DBUpdate_GenreVid_Label(strOldName, strNewName, strListType)

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Media Type Delete Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes a film rating with the same confirm, mark, save and helper steps as the media type
    ''' delete.
    ''' </summary>
    Private Sub DeleteFilmRating()
        Try
            'Get the current selection.
            g_rowPositionList = lbListEditor.SelectedIndex
            strOldName = g_dtFilmRating.Rows(g_rowPositionList).Item("Film_Rating").ToString

            If strOldName = "<deleted>" Then
                MessageBox.Show("The selection cannot be changed.", "Change Not Allowed", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            'Confirm that the selected item must be removed from all records.
            If g_dtFilmRating.Rows.Count = 0 Then Exit Sub
            If MessageBox.Show("WARNING: All occurrences of the selected film rating will be removed from all your records." & vbNewLine & vbNewLine & "Are you sure you want to delete " & strOldName & "?", "Confirm Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                'Finish deleting the film rating.
                g_dtFilmRating.Rows(g_rowPositionList).Delete()
                'Update the database.
                RemoveHandler g_daFilmRating.RowUpdated, AddressOf OnRowChange
                AddHandler g_daFilmRating.RowUpdated, AddressOf OnRowChange
                'Update the combobox used in the MP3 manager
                g_cbFilmRating.RefreshSchema()
            Else
                Exit Sub
            End If
            'Save.
            g_daFilmRating.Update(g_dtFilmRating)

            'Common delete code
            strListType = "Film_Rating"
            strNewName = "<deleted>"
            ListManager_DBUpdate_GenreVid_Label(strOldName, strNewName, strListType)

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Label Delete Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '***************************************************************
    'Module processing database record IDs at delete row.
    '***************************************************************
    Private Sub OnRowChange(ByVal sender As Object, ByVal args As OleDb.OleDbRowUpdatedEventArgs)
        ' Handles RowUpdated for the adapters that the delete routines attach it to. It acts only
        ' when the update was an Insert, reading the identity the database just assigned and
        ' copying it into the row's ID column.
        Dim intID As Integer = 0
        ' SELECT @@IDENTITY returns the last identity value generated on the connection it runs
        ' on, so m_cnADONetConnection must be the connection the adapter used for the insert.
        Dim cmdSelectID As New OleDb.OleDbCommand("SELECT @@IDENTITY", m_cnADONetConnection)

        ' Updates of any other statement type, including the deletes saved by the routines above,
        ' leave the row as it is.
        If args.StatementType = StatementType.Insert Then
            ' The scalar result is converted to Integer. If the insert produced identity 42, the
            ' in-memory row gets ID 42 and matches the stored record.
            intID = cmdSelectID.ExecuteScalar()
            '' Now set the ID.
            args.Row("ID") = intID
        End If
    End Sub

    ''' <summary>
    ''' Fills the media status label while the wishlist list is showing; for every other list the
    ''' label is left alone. The label's text is later read by EditWishlist, which takes its last
    ''' five characters as the current media.
    ''' </summary>
    Private Sub lbListEditor_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbListEditor.SelectedIndexChanged
        'Identify the media of the currently selected wishlist and display.
        Dim intItem As Integer
        Dim lblString As Integer

        If radbtnListWishlist.Checked = True Then
            lblStatusListManWLMediaType.Text = ""
            lblString = lbListEditor.SelectedIndex
            ' The index passes through a string and back to an Integer, which leaves its value
            ' unchanged, so -1 still means no selection.
            intItem = lblString.ToString
            If intItem > -1 Then
                ' The "<deleted>" wishlist leaves the label blank, so EditWishlist would start
                ' with an empty media value for it.
                If g_dtWLList.Rows(intItem).Item("Wishlists").ToString = "<deleted>" Then Exit Sub
                lblStatusListManWLMediaType.Text = "Selected wishlist type: " & g_dtWLList.Rows(intItem).Item("Media").ToString
            End If
        End If
    End Sub

    ''' <summary>
    ''' Close raises FormClosed, which unbinds the list box and clears the data connections.
    ''' </summary>
    Private Sub tsbListClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbListClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' The toolstrip button and the menu item both call the same text export.
    ''' </summary>
    Private Sub tsbListText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbListCopyFile.Click
        List_SaveAs_Text()
    End Sub


    ''' <summary>
    ''' Writes the currently shown list to a text file. The table and file name come from the
    ''' checked radio button, and the folder comes from the TextFileFolder setting or, when that is
    ''' empty, from a folder browser. The file holds a title, the description label text, and one
    ''' line for each data row.
    ''' </summary>
    Private Sub List_SaveAs_Text()
        Dim dtMorDdata As DataTable
        Dim strFileDesc As String
        Dim strTitleDesc As String
        Dim i As Integer
        Dim strMoDline As String
        Dim tw As IO.StreamWriter
        Dim strFolder As String

        ' An empty list box ends the export before any folder is asked for or created.
        If lbListEditor.Items.Count = 0 Then Exit Sub
        With Me
            ' strFileDesc becomes the file name and strTitleDesc the first line of the file. The
            ' checked button must match the bound table, as the radio button handlers ensure.
            If .radbtnListGenreAudio.Checked = True Then
                strFileDesc = "List Audio Genre"
                strTitleDesc = "List: Audio Genre"
                dtMorDdata = g_dtGenreAudio
            ElseIf .radbtnListGenreVideo.Checked = True Then
                strFileDesc = "List Video Genre"
                strTitleDesc = "List: Video Genre"
                dtMorDdata = g_dtGenreVideo
            ElseIf .radbtnListDistributor.Checked = True Then
                strFileDesc = "List Distributors"
                strTitleDesc = "List: Distributors"
                dtMorDdata = g_dtDistributors
            ElseIf .radbtnListLabel.Checked = True Then
                strFileDesc = "List Labels"
                strTitleDesc = "List: Labels"
                dtMorDdata = g_dtLabels
            ElseIf .radbtnListEra.Checked = True Then
                strFileDesc = "List Era_Period"
                strTitleDesc = "List: Era/Period"
                dtMorDdata = g_dtEra
            ElseIf .radbtnListException.Checked = True Then
                strFileDesc = "List Exceptions"
                strTitleDesc = "List: Exceptions"
                dtMorDdata = g_dtExcept
            ElseIf .radbtnListWishlist.Checked = True Then
                strFileDesc = "List Wishlists"
                strTitleDesc = "List: Wishlists"
                dtMorDdata = g_dtWLList
            ElseIf .radbtnListVidMedia.Checked = True Then
                strFileDesc = "List Media"
                strTitleDesc = "List: Media Type"
                dtMorDdata = g_dtMediaType
            End If
        End With

        'Get the default folder used to save text files.
        If My.Settings.TextFileFolder <> "" Then
            ' A configured folder that no longer exists is created only if the user agrees;
            ' otherwise the export stops without writing anything.
            If Not System.IO.Directory.Exists(My.Settings.TextFileFolder) Then
                If MessageBox.Show("The default folder does not exist. Do you want MediaManager to create the folder?", "Missing Folder", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    My.Computer.FileSystem.CreateDirectory(My.Settings.TextFileFolder)
                Else
                    Exit Sub
                End If
            End If
            strFolder = My.Settings.TextFileFolder
        Else
            ' The browser opens at the desktop; cancelling it ends the export.
            With FolderBrowserDialogListMan
                'Set the help text description
                .Description = "Select a folder where to save the text file."
                'Set the initial selected folder to the Desktop
                .RootFolder = System.Environment.SpecialFolder.DesktopDirectory
            End With
            If FolderBrowserDialogListMan.ShowDialog() = DialogResult.OK Then
                strFolder = FolderBrowserDialogListMan.SelectedPath
            Else
                Exit Sub
            End If
        End If

        ' The file is named after strFileDesc in the chosen folder, for example "List Labels.txt".
        ' StreamWriter opened with a path replaces any file of the same name.
        tw = New IO.StreamWriter(strFolder & "\" & strFileDesc & ".txt")
        With tw
            .WriteLine(strTitleDesc)
            .WriteLine("")
            .WriteLine(lblListManTypeDescr.Text)
            .WriteLine("")
            'Write the list items from the datatable
            For i = 1 To dtMorDdata.Rows.Count - 1
                ' Rows are written from index 1, so row 0 is not included; a table of five rows
                ' writes four lines. Item(1) is the second column of each row, taken as text.
                strMoDline = dtMorDdata.Rows(i).Item(1).ToString
                tw.WriteLine(strMoDline)
            Next
        End With
        ' Closing flushes the buffered lines to disk before the confirmation message reports the
        ' file as saved.
        tw.Close()
        tw.Dispose()
        MessageBox.Show(strFileDesc & " was saved at " & strFolder & ".", "Text File Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#Region "Module code for toolstrip"
    ''' <summary>
    ''' A click on the split button's main part opens the same dropdown that its arrow shows, so one
    ''' click reaches add, rename and delete.
    ''' </summary>
    Private Sub tssbListEdit_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tssbListEdit.ButtonClick
        'Pop up the edit options
        tssbListEdit.ShowDropDown()
    End Sub

#End Region


#Region "Module code for menu strip"
    ''' <summary>
    ''' The menu's close item behaves the same as the toolstrip close button.
    ''' </summary>
    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListCloseTSMI.Click
        Close()
    End Sub

    ''' <summary>
    ''' The menu strip and the split button's dropdown items share these dispatchers, so both routes
    ''' run the same add, rename and delete code.
    ''' </summary>
    Private Sub AddNewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListAddNewTSMI.Click
        List_Edit_Add()
    End Sub

    Private Sub RenameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListRenameTSMI.Click
        List_Edit_Rename()
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListDeleteTSMI.Click
        List_Edit_Delete()
    End Sub

    ''' <summary>
    ''' ShowHelp is called with no arguments and no context for the current list.
    ''' </summary>
    Private Sub IndexToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListHelpTSMI.Click
        ShowHelp()
    End Sub

    Private Sub tsmiListAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiListAdd.Click
        List_Edit_Add()
    End Sub

    Private Sub tsmiListRename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiListRename.Click
        List_Edit_Rename()
    End Sub

    Private Sub tsmiListDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiListDelete.Click
        List_Edit_Delete()
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListCopyFileTSMI.Click
        List_SaveAs_Text()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListAboutTSMI.Click
        'Open the About Others form
        With frmAboutOthers
            'Set the form to display about the Resource List Manager
            .pbAboutOthersIcon.BackgroundImage = My.Resources.List_man_48
            .lblAboutOthersHead.Text = "Resource List Manager"
            .lblAboutOthersInfo.Text = "Resource List Manager allows you to edit your resource lists by adding, renaming and deleting list items." & vbNewLine & vbNewLine & _
                "Resource lists contain information which is commonly used for various records, e.g. the names of music distributors or film labels."
            ' The label's own text is the format string. Placeholders {0} to {3} receive Major,
            ' Minor, Build and Revision, in that order.
            .lblAboutOthersVersion.Text = String.Format(.lblAboutOthersVersion.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Build, My.Application.Info.Version.Revision)
            .lblAboutOthersCopyright.Text = My.Application.Info.Copyright
            ' The MP3 link on the shared About form is hidden for this window.
            .lblAboutOthersMP3Link.Visible = False
            'Open the form
            .ShowDialog()
        End With
    End Sub

    ''' <summary>
    ''' The link opens only after IsConnectionAvailable reports a connection; otherwise the user
    ''' gets a message and nothing is launched.
    ''' </summary>
    Private Sub MusicGenreToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListMusicGenreTSMI.Click
        Dim hyper_link As String

        If IsConnectionAvailable() = False Then
            MessageBox.Show("You are not connected to the internet.", "Internet Connection", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        'Set the link to the Wikipedia List of Styles of Music - A-F
        hyper_link = "http://en.wikipedia.org/wiki/List_of_styles_of_music:_A-F"
        ' Process.Start with a web address opens it in the system's default browser.
        If Not hyper_link Is Nothing AndAlso hyper_link.StartsWith("http") Then
            System.Diagnostics.Process.Start(hyper_link)
        Else
            MessageBox.Show("The link is not available.", "Weblink", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the music genre link: check the connection, then open the film rating page in
    ''' the default browser.
    ''' </summary>
    Private Sub RatingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListRatingTSMI.Click
        Dim hyper_link As String

        If IsConnectionAvailable() = False Then
            MessageBox.Show("You are not connected to the internet.", "Internet Connection", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        'Set the link to film ratings on Wikipedia
        hyper_link = "http://en.wikipedia.org/wiki/Motion_picture_rating_system"
        If Not hyper_link Is Nothing AndAlso hyper_link.StartsWith("http") Then
            System.Diagnostics.Process.Start(hyper_link)
        Else
            MessageBox.Show("The link is not available.", "Weblink", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

#End Region

    'Code for mouse movements on toolstrip and menu strip

    Private Sub tssbListEdit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tssbListEdit.MouseEnter
        'Change the button caption color when mouse moves over.
        tssbListEdit.ForeColor = colListManEnter
    End Sub

    ''' <summary>
    ''' Each button's MouseLeave undoes its MouseEnter, so the caption returns to Gainsboro whenever
    ''' the pointer moves off.
    ''' </summary>
    Private Sub tssbListEdit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tssbListEdit.MouseLeave
        'Change the button caption color when mouse moves away.
        tssbListEdit.ForeColor = colListManLeave
    End Sub

    Private Sub tsbListText_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbListCopyFile.MouseEnter
        'Change the button caption color when mouse moves over.
        tsbListCopyFile.ForeColor = colListManEnter
    End Sub

    Private Sub tsbListText_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbListCopyFile.MouseLeave
        'Change the button caption color when mouse moves away.
        tsbListCopyFile.ForeColor = colListManLeave
    End Sub

    Private Sub tsbListClose_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbListClose.MouseEnter
        'Change the button caption color when mouse moves over.
        tsbListClose.ForeColor = colListManEnter
    End Sub

    Private Sub tsbListClose_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbListClose.MouseLeave
        'Change the button caption color when mouse moves away.
        tsbListClose.ForeColor = colListManLeave
    End Sub

End Class
