' Saves the edits made in the database manager form back to whichever collection table the main
' form currently shows. A single click handler takes the selected grid row's ID and picks a
' DataTable and DataAdapter pair by the main form's loaded-database caption. It then checks
' required fields, warns about possible duplicates, overwrites the matching DataRow from the form
' controls and pushes the change through the adapter. It depends on state shared with the rest of
' the form and the main form: the grid selection, the primary key column array, the found row, the
' cover art path label and the film review variables. A validation failure or a No at a prompt
' leaves the form open without saving; a completed branch resets the review state and closes the
' form, and exceptions are shown in a message box.
Partial Public Class frmDBManager
    Inherits System.Windows.Forms.Form

#Region "Update Database"

    ''' <summary>
    ''' Every branch follows the same order: guard against an empty table, check required fields,
    ''' locate the row by ID, scan for duplicates, pass the old cover art name to CopyImage, then
    ''' write the row and call the adapter. Each early Exit Sub skips the reset and Me.Close at the
    ''' end, so the form stays open with the user's input for correction.
    ''' </summary>
    Private Sub btnDBManUpdate_Click(sender As System.Object, e As System.EventArgs) Handles btnDBManUpdate.Click

        '*** Collect the data row number from the form for later use in the code

        If MainForm.dgvMain.CurrentRow Is Nothing Then
            ' With no selected grid row there is no ID to update, so nothing is saved and the form
            ' stays open.
            Exit Sub
        End If
        ' The row index and ID are kept in form-level fields. strRecID is used below both to find
        ' the DataRow and to tell the record being edited apart from its duplicates.
        intDGVRow = MainForm.dgvMain.CurrentRow.Index
        ' The grid's ID cell is held as text, and each duplicate scan compares it with another
        ' row's ID.ToString, so ID 12 on both sides matches as "12".
        strRecID = MainForm.dgvMain.Item("ID", intDGVRow).Value

        ' The branch is chosen by an exact match on the main form's caption. If no caption
        ' matches, nothing is saved, but the review reset and Close still run. Exceptions below,
        ' such as reading from a row that Find did not locate or a failed adapter Update, end in
        ' the Catch.
        Try

            '*** Update the current row in the Compilation Song Database

            If MainForm.lblLoadedDB.Text = "Various Artists CD Collection Track Index" Then

                '*** Exit if there are no records in the database

                If g_dtCompSong.Rows.Count = 0 Then
                    ' An empty table has no row for Find to return, so the update is abandoned and
                    ' the form stays open.
                    Exit Sub
                End If

                '*** Check for minimum data input requirements

                With Me
                    ' Only an empty string fails here; text made only of spaces passes this test,
                    ' although it is trimmed to empty when saved below.
                    If .txtVACompTitle.Text = "" Or .txtVACompArtist.Text = "" Then
                        MessageBox.Show("The song title and artist information is required.", "Missing Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                End With

                ' Media_Nr is copied unchanged from this combo box, so it is checked separately
                ' from the two text boxes.
                If cbVACompMedNr.Text = "" Then
                    MessageBox.Show("The media number is required.", "Missing Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                Dim strID As String      'Create variable to hold ID number for duplication check 

                ' Rows.Find needs a primary key, so the ID column is set as the key each time,
                ' through slot 0 of the shared dcDataCol array, which each branch overwrites with
                ' its own table's column.
                dcDataCol(0) = g_dtCompSong.Columns("ID")
                g_dtCompSong.PrimaryKey = dcDataCol
                ' drDataRow is the row being edited and is changed in place below. If no row has
                ' this ID, Find returns Nothing and the first Item access throws into the Catch.
                drDataRow = g_dtCompSong.Rows.Find(strRecID)

                '*** Check for potential duplicate record

                For intEntry = 0 To g_dtCompSong.Rows.Count - 1
                    ' Input is normalised exactly as it will be saved, e.g. "  the wall " becomes
                    ' "The Wall", and compared with stored values, so only rows saved in that same
                    ' form match. A song counts as a duplicate only when title, artist and album
                    ' all match.
                    If g_dtCompSong.Rows(intEntry).Item("Song_Title") = Trim(StrConv(txtVACompTitle.Text, VbStrConv.ProperCase)) And _
                            g_dtCompSong.Rows(intEntry).Item("Artist") = Trim(StrConv(txtVACompArtist.Text, VbStrConv.ProperCase)) And _
                            g_dtCompSong.Rows(intEntry).Item("Album") = Trim(StrConv(cbVACompAlbum.Text, VbStrConv.ProperCase)) Then
                        strID = g_dtCompSong.Rows(intEntry).Item("ID").ToString
                        ' The edited record always matches its own values, so a row with the same
                        ' ID is skipped and only a match at a different ID raises the prompt.
                        If strID <> strRecID Then
                            ' The default button is No, so pressing Enter abandons the save and
                            ' leaves the form open.
                            If MessageBox.Show("The record already exist in the database at a different ID. Would you like to continue?", "Duplication", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then
                                Exit Sub
                            End If
                            ' After one Yes the scan stops, so any further duplicates at other IDs
                            ' are not reported.
                            Exit For
                        End If
                    End If
                Next

                Dim strPicPath As String      'Create variable to hold old cover art name
                ' The old cover art name is read and passed to CopyImage before Cover_Art is
                ' overwritten from lblDBManPicPath below; every branch repeats this order.
                strPicPath = drDataRow.Item("Cover_Art").ToString
                CopyImage(strPicPath)

                With Me
                    ' Each text field here is trimmed and proper-cased, while Media_Nr and
                    ' Cover_Art are stored exactly as shown on the form.
                    drDataRow.Item("Song_Title") = Trim(StrConv(txtVACompTitle.Text, VbStrConv.ProperCase))
                    drDataRow.Item("Artist") = Trim(StrConv(txtVACompArtist.Text, VbStrConv.ProperCase))
                    drDataRow.Item("Album") = Trim(StrConv(cbVACompAlbum.Text, VbStrConv.ProperCase))
                    drDataRow.Item("Composer") = Trim(StrConv(txtVACompComposer.Text, VbStrConv.ProperCase))
                    drDataRow.Item("Media_Nr") = cbVACompMedNr.Text
                    drDataRow.Item("Cover_Art") = lblDBManPicPath.Text
                    ' Personal_Rec holds the text "Yes" when checked and an empty string
                    ' otherwise, never a boolean.
                    If .checkVACDPersRec.Checked = True Then
                        drDataRow.Item("Personal_Rec") = "Yes"
                    Else : drDataRow.Item("Personal_Rec") = ""
                    End If
                End With

                '*** Update the database
                g_daCompSong.Update(g_dtCompSong)

                '*** Update the current row in the CD Collection Database

            ElseIf MainForm.lblLoadedDB.Text = "CD Collection Index" Then

                '*** Exit if there are no records in the database

                If g_dtCDCol.Rows.Count = 0 Then
                    Exit Sub
                End If

                '*** Check for minimum data input requirements

                With Me
                    ' Artist and album are required for CDs and are also the pair the duplicate
                    ' scan matches on.
                    If .txtCDArtist.Text = "" Or .txtCDAlbum.Text = "" Then
                        MessageBox.Show("The artist and album information is required.", "Missing Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                End With

                '*** Set the Compilation state for the collection based on the Text in the Artist text box

                '*** Automatically check the Compilation box
                If Trim(StrConv(txtCDArtist.Text, VbStrConv.ProperCase)) = "Various Artists" And checkCDCompilation.CheckState = CheckState.Unchecked Then
                    ' The test uses the artist text as it will be saved. The checkbox state
                    ' set here decides VA_Compilation further down.
                    checkCDCompilation.CheckState = CheckState.Checked

                    '*** Automatically uncheck the Compilation box
                ElseIf Trim(StrConv(txtCDArtist.Text, VbStrConv.ProperCase)) <> "Various Artists" And checkCDCompilation.CheckState = CheckState.Checked Then
                    ' A checked box with an artist other than "Various Artists" would store "CD"
                    ' in VA_Compilation, so the box is cleared; e.g. artist "queen " becomes
                    ' "Queen" and unchecks it.
                    checkCDCompilation.CheckState = CheckState.Unchecked
                End If

                '*** Check for empty catalog number field

                With Me
                    ' An empty catalog number only triggers an advisory dialog. The dialog's
                    ' result is not read, so saving continues once it closes.
                    If .txtCDCatalogNr.Text = "" Then
                        ' The reminder is suppressed only when the registry value under
                        ' c_strKeyName is exactly "NoShow"; a missing value yields the default
                        ' empty string, so the dialog shows.
                        strRegMissCatNr = My.Computer.Registry.GetValue(c_strKeyName, "CatalogNrDialog", "")
                        If strRegMissCatNr <> "NoShow" Then
                            With frmCustomDialog
                                .Text = "Missing Catalog Number"
                                .lblCustomDialog.Text = "The catalog number is useful to identify a specific album when it need replacement."
                                .lblCustDialogBottom.Text = "The catalog number can always be added in the future by editing the specific record."
                                .ShowDialog()
                            End With
                        End If
                    End If
                End With

                '*** Check for potential duplicate record

                Dim strID As String      'Create variable to hold ID number for duplication check 

                dcDataCol(0) = g_dtCDCol.Columns("ID")
                g_dtCDCol.PrimaryKey = dcDataCol
                ' The same key setup and lookup as the song branch, here on the CD table.
                drDataRow = g_dtCDCol.Rows.Find(strRecID)

                For intEntry = 0 To g_dtCDCol.Rows.Count - 1
                    ' For CDs a duplicate is any other row with the same trimmed, proper-cased
                    ' album and artist; other fields, such as the catalog number, are ignored.
                    If g_dtCDCol.Rows(intEntry).Item("Album") = Trim(StrConv(txtCDAlbum.Text, VbStrConv.ProperCase)) And _
                            g_dtCDCol.Rows(intEntry).Item("Artist") = Trim(StrConv(txtCDArtist.Text, VbStrConv.ProperCase)) Then
                        strID = g_dtCDCol.Rows(intEntry).Item("ID").ToString
                        If strID <> strRecID Then
                            If MessageBox.Show("The album/artist combination already exist in the database. Would you like to continue?", "Duplication", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then
                                Exit Sub
                            End If
                            Exit For
                        End If
                    End If
                Next

                Dim strPicPath As String      'Create variable to hold old cover art name
                strPicPath = drDataRow.Item("Cover_Art").ToString
                CopyImage(strPicPath)

                With Me
                    ' Artist and album are proper-cased and trimmed, as the duplicate check
                    ' compares against trimmed input.
                    drDataRow.Item("Artist") = Trim(StrConv(txtCDArtist.Text, VbStrConv.ProperCase))
                    drDataRow.Item("Album") = Trim(StrConv(txtCDAlbum.Text, VbStrConv.ProperCase))
                    ' Composer is proper-cased but not trimmed, unlike Artist and Album.
                    drDataRow.Item("Composer") = StrConv(txtCDComposer.Text, VbStrConv.ProperCase)
                    ' Catalog numbers are stored in upper case, e.g. "abc-123" is saved as
                    ' "ABC-123".
                    drDataRow.Item("Catalog_Number") = UCase(txtCDCatalogNr.Text)
                    drDataRow.Item("Distributor") = cbCDDistributor.Text
                    drDataRow.Item("Genre") = cbCDGenre.Text
                    ' Combo box texts such as CD_Count and Release_Year are stored as shown, with
                    ' no parsing or range check here.
                    drDataRow.Item("CD_Count") = cbCDCDQty.Text
                    drDataRow.Item("Release_Year") = cbCDYear.Text
                    drDataRow.Item("Country") = cbCDCountry.Text
                    drDataRow.Item("Cover_Art") = lblDBManPicPath.Text
                    If .checkCDPersRec.Checked = True Then
                        drDataRow.Item("Personal_Rec") = "Yes"
                    Else : drDataRow.Item("Personal_Rec") = ""
                    End If
                    If .checkCDCompilation.Checked = True Then
                        ' VA_Compilation holds the media code "CD" for a compilation and an empty
                        ' string otherwise; the LP and audio cassette branches use "LP" and "CT".
                        drDataRow.Item("VA_Compilation") = "CD"
                    Else : drDataRow.Item("VA_Compilation") = ""
                    End If
                End With

                '*** Update the database
                g_daCDCol.Update(g_dtCDCol)

                '*** Update the current row in the Video Disc Database

            ElseIf MainForm.lblLoadedDB.Text = "Video Disc Index" Then

                '*** Exit if there are no records in the database

                If g_dtDVDCol.Rows.Count = 0 Then
                    Exit Sub
                End If

                '*** Check for minimum data input requirements

                With Me
                    ' Star and title are required for video discs, but only the title is used in
                    ' the duplicate scan.
                    If .txtDVDStar.Text = "" Or .txtDVDTitle.Text = "" Then
                        MessageBox.Show("The star name and title information is required.", "Missing Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If

                    '*** Check for empty catalog number field

                    If .txtDVDCatalogNr.Text = "" Then
                        ' This is the same registry-controlled reminder as in the CD branch,
                        ' worded for a title.
                        strRegMissCatNr = My.Computer.Registry.GetValue(c_strKeyName, "CatalogNrDialog", "")
                        If strRegMissCatNr <> "NoShow" Then
                            With frmCustomDialog
                                .Text = "Missing Catalog Number"
                                .lblCustomDialog.Text = "The catalog number is useful to identify a specific title when it need replacement."
                                .lblCustDialogBottom.Text = "The catalog number can always be added in the future by editing the specific record."
                                .ShowDialog()
                            End With
                        End If
                    End If
                End With

                '*** Check for potential duplicate record

                Dim strID As String      'Create variable to hold ID number for duplication check 

                dcDataCol(0) = g_dtDVDCol.Columns("ID")
                g_dtDVDCol.PrimaryKey = dcDataCol
                drDataRow = g_dtDVDCol.Rows.Find(strRecID)

                For intEntry = 0 To g_dtDVDCol.Rows.Count - 1
                    ' Video discs are matched on title alone, so two films with the same title and
                    ' different stars still raise the prompt.
                    If g_dtDVDCol.Rows(intEntry).Item("Title") = Trim(StrConv(txtDVDTitle.Text, VbStrConv.ProperCase)) Then
                        strID = g_dtDVDCol.Rows(intEntry).Item("ID").ToString
                        If strID <> strRecID Then
                            If MessageBox.Show("The title already exist in the database. Would you like to continue?", "Duplication", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then
                                Exit Sub
                            End If
                            Exit For
                        End If
                    End If
                Next

                Dim strPicPath As String      'Create variable to hold old cover art name
                strPicPath = drDataRow.Item("Cover_Art").ToString
                CopyImage(strPicPath)

                With Me
                    ' Starring and Director_Producer are proper-cased but not trimmed; only Title,
                    ' the duplicate key, is trimmed.
                    drDataRow.Item("Starring") = StrConv(txtDVDStar.Text, VbStrConv.ProperCase)
                    drDataRow.Item("Title") = Trim(StrConv(txtDVDTitle.Text, VbStrConv.ProperCase))
                    drDataRow.Item("Director_Producer") = StrConv(txtDVDDirProd.Text, VbStrConv.ProperCase)
                    drDataRow.Item("Catalog_Number") = UCase(txtDVDCatalogNr.Text)
                    drDataRow.Item("Label") = cbDVDLabel.Text
                    drDataRow.Item("Genre") = cbDVDGenre.Text
                    drDataRow.Item("Disc_Count") = cbDVDQty.Text
                    drDataRow.Item("Release_Year") = cbDVDYear.Text
                    drDataRow.Item("Country") = cbDVDCountry.Text
                    drDataRow.Item("Cover_Art") = lblDBManPicPath.Text
                    drDataRow.Item("Media_Type") = cbDVDMediaType.Text
                    drDataRow.Item("Rating") = cbDVDFilmRating.Text
                    ' Review, Summary and Stars come from form-level variables rather than
                    ' controls, and they are written here before FilmReview_Variable_Reset runs at
                    ' the end.
                    drDataRow.Item("Review") = strReviewText
                    drDataRow.Item("Summary") = strReviewSummary
                    drDataRow.Item("Stars") = intStarCount
                    If .checkDVDPersRec.Checked = True Then
                        drDataRow.Item("Personal_Rec") = "Yes"
                    Else : drDataRow.Item("Personal_Rec") = ""
                    End If

                    '*** Update the database
                End With
                ' The adapter sends every pending change in the table to the data source, not only
                ' this row. Until it succeeds, the edit exists only in the in-memory DataTable.
                g_daDVDCol.Update(g_dtDVDCol)

                '*** Update the current row in the LP Collection Database

            ElseIf MainForm.lblLoadedDB.Text = "Vinyl Record Collection Index" Then

                '*** Exit if there are no records in the database

                If g_dtLPCol.Rows.Count = 0 Then
                    Exit Sub
                End If

                '*** Check for minimum data input requirements

                With Me
                    If .txtLPArtist.Text = "" Or .txtLPAlbum.Text = "" Then
                        MessageBox.Show("The artist and album information is required.", "Missing Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                End With

                '*** Set the Compilation state for the collection based on the Text in the Artist text box

                '*** Automatically check the Compilation box
                If Trim(StrConv(txtLPArtist.Text, VbStrConv.ProperCase)) = "Various Artists" And checkLPCompilation.CheckState = CheckState.Unchecked Then
                    ' This is the same compilation rule as in the CD branch, applied to the LP
                    ' checkbox, which decides the "LP" code saved below.
                    checkLPCompilation.CheckState = CheckState.Checked

                    '*** Automatically uncheck the Compilation box
                ElseIf Trim(StrConv(txtLPArtist.Text, VbStrConv.ProperCase)) <> "Various Artists" And checkLPCompilation.CheckState = CheckState.Checked Then
                    checkLPCompilation.CheckState = CheckState.Unchecked
                End If

                '*** Check for empty catalog number field

                With Me
                    If .txtLPCatalogNr.Text = "" Then
                        strRegMissCatNr = My.Computer.Registry.GetValue(c_strKeyName, "CatalogNrDialog", "")
                        If strRegMissCatNr <> "NoShow" Then
                            With frmCustomDialog
                                .Text = "Missing Catalog Number"
                                .lblCustomDialog.Text = "The catalog number is useful to identify a specific album when it need replacement."
                                .lblCustDialogBottom.Text = "The catalog number can always be added in the future by editing the specific record."
                                .ShowDialog()
                            End With
                        End If
                    End If
                End With

                '*** Check for potential duplicate record

                Dim strID As String      'Create variable to hold ID number for duplication check 

                dcDataCol(0) = g_dtLPCol.Columns("ID")
                g_dtLPCol.PrimaryKey = dcDataCol
                drDataRow = g_dtLPCol.Rows.Find(strRecID)

                For intEntry = 0 To g_dtLPCol.Rows.Count - 1
                    ' LP duplicates are matched on album and artist, as CDs are.
                    If g_dtLPCol.Rows(intEntry).Item("Album") = Trim(StrConv(txtLPAlbum.Text, VbStrConv.ProperCase)) And _
                            g_dtLPCol.Rows(intEntry).Item("Artist") = Trim(StrConv(txtLPArtist.Text, VbStrConv.ProperCase)) Then
                        strID = g_dtLPCol.Rows(intEntry).Item("ID").ToString
                        If strID <> strRecID Then
                            If MessageBox.Show("The album/artist combination already exist in the database. Would you like to continue?", "Duplication", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then
                                Exit Sub
                            End If
                            Exit For
                        End If
                    End If
                Next

                Dim strPicPath As String      'Create variable to hold old cover art name
                strPicPath = drDataRow.Item("Cover_Art").ToString
                CopyImage(strPicPath)

                With Me
                    drDataRow.Item("Artist") = Trim(StrConv(txtLPArtist.Text, VbStrConv.ProperCase))
                    drDataRow.Item("Album") = Trim(StrConv(txtLPAlbum.Text, VbStrConv.ProperCase))
                    drDataRow.Item("Composer") = StrConv(txtLPComposer.Text, VbStrConv.ProperCase)
                    drDataRow.Item("Catalog_Number") = UCase(txtLPCatalogNr.Text)
                    drDataRow.Item("Distributor") = cbLPDistributor.Text
                    drDataRow.Item("Genre") = cbLPGenre.Text
                    ' LP_Count, Release_Year, Diameter and RPM are all stored as the combo box
                    ' text.
                    drDataRow.Item("LP_Count") = cbLPLPQty.Text
                    drDataRow.Item("Release_Year") = cbLPYear.Text
                    drDataRow.Item("Country") = cbLPCountry.Text
                    drDataRow.Item("Cover_Art") = lblDBManPicPath.Text
                    drDataRow.Item("Diameter") = cbLPDiameter.Text
                    drDataRow.Item("RPM") = cbLPRPM.Text
                    If .checkLPCompilation.Checked = True Then
                        ' This branch writes no Personal_Rec value, so the row keeps whatever
                        ' value it already had.
                        drDataRow.Item("VA_Compilation") = "LP"
                    Else : drDataRow.Item("VA_Compilation") = ""
                    End If
                End With

                '*** Update the database
                g_daLPCol.Update(g_dtLPCol)

                '*** Update the current row in the Original Audio Cassette Index

            ElseIf MainForm.lblLoadedDB.Text = "Original Audio Cassette Index" Then

                '*** Exit if there are no records in the database

                If g_dtCassAudOri.Rows.Count = 0 Then
                    Exit Sub
                End If

                '*** Check for minimum data input requirements

                With Me
                    ' Audio cassettes require artist and album, and this branch has no catalog
                    ' number reminder.
                    If .txtCassAuOrArtist.Text = "" Or .txtCassAuOrAlbum.Text = "" Then
                        MessageBox.Show("The artist and album information is required.", "Missing Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                End With

                '*** Set the Compilation state for the collection based on the Text in the Artist text box

                '*** Automatically check the Compilation box
                If Trim(StrConv(txtCassAuOrArtist.Text, VbStrConv.ProperCase)) = "Various Artists" And checkCTCompilation.CheckState = CheckState.Unchecked Then
                    ' The checkbox state set here decides the "CT" code written to VA_Compilation
                    ' below.
                    checkCTCompilation.CheckState = CheckState.Checked

                    '*** Automatically uncheck the Compilation box
                ElseIf Trim(StrConv(txtCassAuOrArtist.Text, VbStrConv.ProperCase)) <> "Various Artists" And checkCTCompilation.CheckState = CheckState.Checked Then
                    checkCTCompilation.CheckState = CheckState.Unchecked
                End If

                '*** Check for potential duplicate record

                Dim strID As String      'Create variable to hold ID number for duplication check 

                dcDataCol(0) = g_dtCassAudOri.Columns("ID")
                g_dtCassAudOri.PrimaryKey = dcDataCol
                drDataRow = g_dtCassAudOri.Rows.Find(strRecID)

                For intEntry = 0 To g_dtCassAudOri.Rows.Count - 1
                    ' Audio cassette duplicates are matched on album and artist.
                    If g_dtCassAudOri.Rows(intEntry).Item("Album") = Trim(StrConv(txtCassAuOrAlbum.Text, VbStrConv.ProperCase)) And _
                            g_dtCassAudOri.Rows(intEntry).Item("Artist") = Trim(StrConv(txtCassAuOrArtist.Text, VbStrConv.ProperCase)) Then
                        strID = g_dtCassAudOri.Rows(intEntry).Item("ID").ToString
                        If strID <> strRecID Then
                            If MessageBox.Show("The album/artist combination already exist in the database. Would you like to continue?", "Duplication", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then
                                Exit Sub
                            End If
                            Exit For
                        End If
                    End If
                Next

                Dim strPicPath As String      'Create variable to hold old cover art name
                strPicPath = drDataRow.Item("Cover_Art").ToString
                CopyImage(strPicPath)

                With Me
                    drDataRow.Item("Artist") = Trim(StrConv(txtCassAuOrArtist.Text, VbStrConv.ProperCase))
                    drDataRow.Item("Album") = Trim(StrConv(txtCassAuOrAlbum.Text, VbStrConv.ProperCase))
                    drDataRow.Item("Composer") = StrConv(txtCassAuOrComposer.Text, VbStrConv.ProperCase)
                    drDataRow.Item("Genre") = cbCassAuOrGenre.Text
                    drDataRow.Item("Tape_Count") = cbCassAuOrQty.Text
                    drDataRow.Item("Release_Year") = cbCassAuOrYear.Text
                    drDataRow.Item("Country") = cbCassAuOrCountry.Text
                    If .checkCassAuOrDiscStatus.Checked = True Then
                        ' On_Disc records "CD" when the checkbox is ticked and an empty string
                        ' otherwise.
                        drDataRow.Item("On_Disc") = "CD"
                    Else : drDataRow.Item("On_Disc") = ""
                    End If
                    drDataRow.Item("Cover_Art") = lblDBManPicPath.Text
                    If .checkCTCompilation.Checked = True Then
                        drDataRow.Item("VA_Compilation") = "CT"
                    Else : drDataRow.Item("VA_Compilation") = ""
                    End If
                End With

                '*** Update the database
                g_daCassAudOri.Update(g_dtCassAudOri)

                '*** Update the current row in the Original Video Cassette Index

            ElseIf MainForm.lblLoadedDB.Text = "Original Video Cassette Index" Then

                '*** Exit if there are no records in the database

                If g_dtCassVidOri.Rows.Count = 0 Then
                    Exit Sub
                End If

                '*** Check for minimum data input requirements

                With Me
                    ' Video cassettes require star and title, and this branch has no compilation
                    ' or catalog number handling.
                    If .txtCassViOrStar.Text = "" Or .txtCassViOrTitle.Text = "" Then
                        MessageBox.Show("The star and title information is required.", "Missing Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                End With

                '*** Check for potential duplicate record

                Dim strID As String      'Create variable to hold ID number for duplication check 

                dcDataCol(0) = g_dtCassVidOri.Columns("ID")
                g_dtCassVidOri.PrimaryKey = dcDataCol
                drDataRow = g_dtCassVidOri.Rows.Find(strRecID)

                For intEntry = 0 To g_dtCassVidOri.Rows.Count - 1
                    ' Like video discs, video cassettes are matched on title only.
                    If g_dtCassVidOri.Rows(intEntry).Item("Title") = Trim(StrConv(txtCassViOrTitle.Text, VbStrConv.ProperCase)) Then
                        strID = g_dtCassVidOri.Rows(intEntry).Item("ID").ToString
                        If strID <> strRecID Then
                            If MessageBox.Show("The title already exist in the database. Would you like to continue?", "Duplication", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then
                                Exit Sub
                            End If
                            Exit For
                        End If
                    End If
                Next

                Dim strPicPath As String      'Create variable to hold old cover art name
                strPicPath = drDataRow.Item("Cover_Art").ToString
                CopyImage(strPicPath)

                With Me
                    drDataRow.Item("Starring") = StrConv(txtCassViOrStar.Text, VbStrConv.ProperCase)
                    drDataRow.Item("Title") = Trim(StrConv(txtCassViOrTitle.Text, VbStrConv.ProperCase))
                    drDataRow.Item("Director_Producer") = StrConv(txtCassViOrDirProd.Text, VbStrConv.ProperCase)
                    ' Description is saved as typed, with no case conversion or trimming.
                    drDataRow.Item("Description") = txtCassViOrDesc.Text
                    drDataRow.Item("Label") = cbCassViOrLabel.Text
                    drDataRow.Item("Genre") = cbCassViOrGenre.Text
                    drDataRow.Item("Tape_Count") = cbCassViOrQty.Text
                    drDataRow.Item("Release_Year") = cbCassViOrYear.Text
                    drDataRow.Item("Country") = cbCassViOrCountry.Text
                    drDataRow.Item("Rating") = cbCassViOrRating.Text
                    'The following 3 fields should only save data from the current entry
                    drDataRow.Item("Review") = strReviewText
                    drDataRow.Item("Summary") = strReviewSummary
                    drDataRow.Item("Stars") = intStarCount
                    If .checkCassViOrDiscStatus.Checked = True Then
                        ' On_Disc uses "DVD" here, where the audio cassette branch uses "CD".
                        drDataRow.Item("On_Disc") = "DVD"
                    Else : drDataRow.Item("On_Disc") = ""
                    End If
                    drDataRow.Item("Cover_Art") = lblDBManPicPath.Text
                End With

                '*** Update the database
                g_daCassVidOri.Update(g_dtCassVidOri)

                '*** Update the current row in the Wishlists

            ElseIf MainForm.lblLoadedDB.Text = "Wishlists" Then

                '*** Exit if there are no records in the database

                If g_dtWishlists.Rows.Count = 0 Then
                    Exit Sub
                End If

                '*** Check for minimum data input requirements

                With Me
                    ' A wishlist entry also needs a list name from the combo box, which is saved
                    ' as List_Name.
                    If .txtWLArtist.Text = "" Or .txtWLTitle.Text = "" Or .cbWLList.Text = "" Then
                        MessageBox.Show("The artist/star, title and wishlist name information is required.", "Missing Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                End With

                '*** Check for potential duplicate record

                Dim strID As String      'Create variable to hold ID number for duplication check 

                dcDataCol(0) = g_dtWishlists.Columns("ID")
                g_dtWishlists.PrimaryKey = dcDataCol
                drDataRow = g_dtWishlists.Rows.Find(strRecID)

                For intEntry = 0 To g_dtWishlists.Rows.Count - 1
                    ' Wishlist duplicates are matched on artist and title only, so the same pair
                    ' in a different list still raises the prompt.
                    If g_dtWishlists.Rows(intEntry).Item("Artist") = Trim(StrConv(txtWLArtist.Text, VbStrConv.ProperCase)) And _
                            g_dtWishlists.Rows(intEntry).Item("Title") = Trim(StrConv(txtWLTitle.Text, VbStrConv.ProperCase)) Then
                        strID = g_dtWishlists.Rows(intEntry).Item("ID").ToString
                        If strID <> strRecID Then
                            If MessageBox.Show("The artist/title combination already exist in the database. Would you like to continue?", "Duplication", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then
                                Exit Sub
                            End If
                            Exit For
                        End If
                    End If
                Next

                Dim strPicPath As String      'Create variable to hold old cover art name
                strPicPath = drDataRow.Item("Cover_Art").ToString
                CopyImage(strPicPath)

                With Me
                    drDataRow.Item("List_Name") = cbWLList.Text
                    drDataRow.Item("Artist") = Trim(StrConv(txtWLArtist.Text, VbStrConv.ProperCase))
                    drDataRow.Item("Title") = Trim(StrConv(txtWLTitle.Text, VbStrConv.ProperCase))
                    ' The album box feeds the Info column and the media label feeds the Media
                    ' column, and both are stored as shown.
                    drDataRow.Item("Info") = txtWLAlbum.Text
                    drDataRow.Item("Media") = lblWLMedia.Text
                    drDataRow.Item("Cover_Art") = lblDBManPicPath.Text

                End With

                '*** Update the database
                g_daWishlists.Update(g_dtWishlists)

                '*** If a wishlist filter is active then reload the filtered data into the datagridview

                If MainForm.lblStatusFilterIndex.Text <> "" Then

                    ' The status label is split into a six-character prefix and the text after the
                    ' first eight characters; e.g. "Filter: Audio" (13 characters) gives "Filter"
                    ' and Right(13 - 8 = 5) = "Audio".
                    Dim strTempFilter As String = Strings.Left(MainForm.lblStatusFilterIndex.Text, 6)
                    Dim strFilterSelect As String = Strings.Right(MainForm.lblStatusFilterIndex.Text, Len(MainForm.lblStatusFilterIndex.Text) - 8)

                    ' Only a label starting with "Filter" triggers the reload; any other non-empty
                    ' text leaves the grid as it is.
                    If strTempFilter = "Filter" Then
                        ' "Audio" and "Video" select by media type with no list name, and any
                        ' other value is taken as a wishlist name, e.g. "Birthday" goes into
                        ' strUserList.
                        If strFilterSelect = "Audio" Or strFilterSelect = "Video" Then
                            strUserSelect = strFilterSelect
                            strUserList = ""
                        Else
                            strUserSelect = ""
                            strUserList = strFilterSelect
                        End If
                        ' strUserSelect and strUserList are form-level fields passed to
                        ' DB_Wishlist_Open_All to reapply the active filter after the save.
                        DB_Wishlist_Open_All(strUserSelect, strUserList)
                    End If
                End If

            End If

            '*** Reset Film review parameters and variables
            FilmReview_Clear()
            ' These resets and Me.Close run only when a branch completes or when the caption
            ' matched no branch; any Exit Sub above, or an exception, skips them.
            FilmReview_Variable_Reset()

            '*** Close the database manager window
            Me.Close()

        Catch ex As Exception
            ' Only the exception message is shown. The form stays open, and values already written
            ' to drDataRow before the failure remain in the DataTable.
            MessageBox.Show("Error: " & ex.Message, "Record Update Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region

End Class
