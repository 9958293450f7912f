Option Explicit On
Imports System.Data.OleDb

''' <summary>
''' The "add" twins of the list manager's Edit and Delete routines. The list manager, the record
''' editor's New buttons and the compressed media manager all call them, so they live in a module.
''' A new name is in no record yet, so no ListManager_DBUpdate routine follows an add.
''' </summary>
Module modListItemAdd

    Public Sub AddNewGenreAudio()
        AddNewListItem(g_dtGenreAudio, g_daGenreAudio, "Genre_Audio", "Audio Genre", "The genre already exist in the database.", _
                       "A music genre is a categorical and typological construct that identifies musical sounds as belonging to a particular category and type of music" & _
                       " that can be distinguished from other types of music.")
    End Sub

    Public Sub AddNewGenreVideo()
        AddNewListItem(g_dtGenreVideo, g_daGenreVideo, "Genre_Video", "Video Genre", "The genre already exist in the database.", _
                       "A genre is always a vague term with no fixed boundaries. In film theory, genre refers" & _
                       " to the method of film categorization based on similarities in the narrative elements from which films are constructed.")
    End Sub

    Public Sub AddNewDistributor()
        AddNewListItem(g_dtDistributors, g_daDistributors, "Distributors", "Distributor", "The distributor already exist in the database.", _
                       "A record distributor is a company (often a record label) that works with record labels to" & _
                       " promote and distribute their records, either in their home market or overseas.")
    End Sub

    Public Sub AddNewLabel()
        AddNewListItem(g_dtLabels, g_daLabels, "Labels", "Label", "The label already exist in the database.", _
                       "A film label is associated with the production and distribution of films, either" & _
                       " independantly, or as a brand under a production and distribution company.")
    End Sub

    Public Sub AddNewException()
        AddNewListItem(g_dtExcept, g_daExcept, "Except_Name", "Exception", "The name already exist in the Exception database.", _
                       "The exception name is usually an artist name that starts with numerical characters, and will" & _
                       " be ignored during compressed format file data import filtering.")
    End Sub

    Public Sub AddNewEra()
        AddNewListItem(g_dtEra, g_daEra, "Era", "Era", "The era already exist in the database.", _
                       "A period of time made distinctive by a significant development, feature, event, or personality.")
    End Sub

    Public Sub AddNewMediaType()
        AddNewListItem(g_dtMediaType, g_daMediaType, "Media_Type", "Media Type", "The media type already exist in the database.", _
                       "The media type represents the optical storage media on which the data is stored.")
    End Sub

    ''' <summary>
    ''' Asks for the new name with frmUserInput, refuses an empty name or one the list already holds,
    ''' then adds the row and saves it through the list's adapter. Exceptions are artist names and
    ''' are kept in ProperCase, as EditException does; every other list is uppercase.
    ''' </summary>
    Private Sub AddNewListItem(ByVal dtList As DataTable, ByVal daList As OleDbDataAdapter, ByVal strColumn As String, _
                               ByVal strTitle As String, ByVal strDuplicateMsg As String, ByVal strDescription As String)
        Dim strNewEntry As String
        Dim drNewRow As DataRow
        Dim i As Integer

        Try
            With frmUserInput
                .pbUserInput.BackgroundImage = My.Resources.List_man_48
                .Text = "Add " & strTitle
                .lblUserInputHead.Text = "Type the new " & LCase(strTitle) & " name:"
                .lblUserInputDescription.Text = strDescription
                .cbUserInput.Enabled = False
                .txtUserInput.Text = ""
                .ActiveControl = .txtUserInput
                .ShowDialog()
            End With

            If strColumn = "Except_Name" Then
                strNewEntry = StrConv(strUserInputText, VbStrConv.ProperCase)
            Else
                strNewEntry = UCase(strUserInputText)
            End If

            'Clear the combobox and textbox for further use.
            strUserInputCombo = ""
            strUserInputText = ""

            ' An empty name, which Cancel also gives, adds nothing.
            If Len(strNewEntry) = 0 Then Exit Sub

            'Check that the new name does not already exist.
            For i = 0 To dtList.Rows.Count - 1
                If dtList.Rows(i).Item(strColumn) = strNewEntry Then
                    MessageBox.Show(strDuplicateMsg, "Duplication", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            Next i

            'Add and save.
            drNewRow = dtList.NewRow()
            drNewRow(strColumn) = strNewEntry
            dtList.Rows.Add(drNewRow)
            Save_New_Row(dtList, daList)

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, strTitle & " Add Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Sub AddNewWishlist()
        Dim strNewEntry As String
        Dim strNewMedia As String
        Dim drNewRow As DataRow
        Dim i As Integer

        Try
            Dim arrChars() As String = {"'", "*", "^", "%", "$", "£", "@", "~", "#"}

            ' The combobox gives the wishlist's media; frmUserInput will not close on OK until
            ' one is chosen.
            With frmUserInput
                .pbUserInput.BackgroundImage = My.Resources.wishlist_72
                .Text = "Add Wishlist"
                .lblUserInputHead.Text = "Type the new wishlist name, and select the type:"
                .lblUserInputDescription.Text = "A wishlist defines a category for the items that need to be put in such a list, like" & _
                                                " Seventies or Films."
                .cbUserInput.Enabled = True
                .txtUserInput.Text = ""
                .ActiveControl = .txtUserInput
                .ShowDialog()
            End With

            strNewEntry = UCase(strUserInputText)
            strNewMedia = strUserInputCombo

            'Clear the combobox and textbox for further use.
            strUserInputCombo = ""
            strUserInputText = ""

            'Eliminate special characters found in artist names, as EditWishlist does.
            For i = 0 To 8
                strNewEntry = Replace(strNewEntry, arrChars(i), "")
            Next
            strNewEntry = Trim(strNewEntry)

            If Len(strNewEntry) = 0 Then Exit Sub

            'Check that the new name does not already exist.
            For i = 0 To g_dtWLList.Rows.Count - 1
                If g_dtWLList.Rows(i).Item("Wishlists") = strNewEntry Then
                    MessageBox.Show("The wishlist already exist in the database.", "Duplication", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            Next i

            'Add and save.
            drNewRow = g_dtWLList.NewRow()
            drNewRow("Wishlists") = strNewEntry
            drNewRow("Media") = strNewMedia
            g_dtWLList.Rows.Add(drNewRow)
            Save_New_Row(g_dtWLList, g_daWLList)

            'Update the wishlist combobox on the main form, as EditWishlist does.
            With MainForm
                .WLSelectTSCB.Items.Clear()
                For i = 1 To g_dtWLList.Rows.Count - 1
                    .WLSelectTSCB.Items.Add(g_dtWLList.Rows(i).Item("Wishlists").ToString)
                Next i
                .WLSelectTSCB.SelectedIndex = -1
            End With

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Wishlist Add Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the added row. The handler reads back the ID the database gave it, so a rename or
    ''' delete of the new item straight away finds its row.
    ''' </summary>
    Private Sub Save_New_Row(ByVal dtList As DataTable, ByVal daList As OleDbDataAdapter)
        AddHandler daList.RowUpdated, AddressOf modImport.OnRowUpdated
        daList.Update(dtList)
        RemoveHandler daList.RowUpdated, AddressOf modImport.OnRowUpdated
    End Sub

End Module
