' Adds one record to whichever collection is named in MainForm.lblLoadedDB: the various-artists
' track index, CDs, video discs, vinyl, audio or video cassettes, or wishlists. Each branch
' follows the same path: check required fields, ask about a possible duplicate, call CopyImage,
' fill a new row of the shared table with trimmed, proper-cased text, and push it through the
' shared adapter. After the push it may call that collection's open routine. The code then resets
' the form and refreshes the main record count. Form-level state shared with other code includes
' blnNewRec, the review fields strReviewText, strReviewSummary and intStarCount, and
' lblDBManPicPath, which holds the cover path stored in Cover_Art.
Imports System.Data.OleDb

Partial Public Class frmDBManager
    Inherits System.Windows.Forms.Form

#Region "Database Manager Buttons"

    ''' <summary>
    ''' Any early Exit Sub, from a missing field or a "No" to the duplicate prompt, leaves the
    ''' form's inputs untouched so they can be corrected and Add clicked again. The detached row
    ''' made by NewRow is then simply dropped, and nothing reaches the database. If lblLoadedDB
    ''' matches none of the compared titles, no branch runs, but the clearing steps at the end still
    ''' run.
    ''' </summary>
    Private Sub btnDBManAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDBManAdd.Click
        'Purpose: Add the data from the New Database Mgr fields to the database
        Try
            ' Shared by every branch's duplicate scan as the row index into the current table.
            Dim intIndex As Integer
            ' Always set to "NewFile" before CopyImage is called, in every branch.
            Dim strCheckCovNext As String

            ' The branch is chosen by exact match on the label's text, so a change to any of these
            ' titles elsewhere must be mirrored here.
            If MainForm.lblLoadedDB.Text = "Various Artists CD Collection Track Index" Then
                'VA Compilation Track Index

                Dim drowNewComSong As DataRow
                ' The row takes its columns from g_dtCompSong but is not part of the table until
                ' Rows.Add below, so leaving early needs no undo.
                drowNewComSong = g_dtCompSong.NewRow

                With Me
                    ' Only exact empty text fails here; input of spaces alone passes and is then
                    ' saved as "" after Trim.
                    If .txtVACompTitle.Text = "" Or .txtVACompArtist.Text = "" Or .cbVACompAlbum.Text = "" Then
                        MessageBox.Show("The song title, artist and album information is required.", "Missing Information", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        Exit Sub
                    End If
                End With

                ' The media number is checked on its own, after the title, artist and album, so a
                ' user missing both sees the title message first.
                If cbVACompMedNr.Text = "" Then
                    MessageBox.Show("The media number is required.", "Missing Information", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    Exit Sub
                End If

                If txtVACDLast.Text = "" Then
                    For intIndex = 0 To g_dtCompSong.Rows.Count - 1
                        ' Input is normalised the same way it is stored, so the match is exact on
                        ' the stored form; "the BEATLES " becomes "The Beatles" both here and in
                        ' the Artist column. All three of album, title and artist must match.
                        If (g_dtCompSong.Rows(intIndex).Item("Album") = Trim(StrConv(cbVACompAlbum.Text, VbStrConv.ProperCase)) AndAlso g_dtCompSong.Rows(intIndex).Item("Song_Title") = Trim(StrConv(txtVACompTitle.Text, VbStrConv.ProperCase)) AndAlso g_dtCompSong.Rows(intIndex).Item("Artist") = Trim(StrConv(txtVACompArtist.Text, VbStrConv.ProperCase))) Then
                            ' Button2 makes "No" the default, so pressing Enter cancels the add. A
                            ' "Yes" leaves the loop at once, so only the first matching row ever
                            ' prompts.
                            If MessageBox.Show("The album already exist in the database. Would you like to continue?", "Duplication", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                                Exit Sub
                            Else
                                Exit For
                            End If
                        End If
                    Next
                End If

                'Image if added copy it
                strCheckCovNext = "NewFile"
                ' Runs only after validation and the duplicate check pass, so a cancelled add
                ' leaves no image work behind.
                CopyImage(strCheckCovNext)

                ' -1 is the key value the row carries into the adapter's Update; the database side
                ' supplies the stored key.
                drowNewComSong.Item("ID") = -1
                ' ProperCase lowercases all but each word's first letter, so "ROCK me" is saved as
                ' "Rock Me".
                drowNewComSong.Item("Song_Title") = Trim(StrConv(txtVACompTitle.Text, VbStrConv.ProperCase))
                drowNewComSong.Item("Artist") = Trim(StrConv(txtVACompArtist.Text, VbStrConv.ProperCase))
                drowNewComSong.Item("Album") = Trim(StrConv(cbVACompAlbum.Text, VbStrConv.ProperCase))
                drowNewComSong.Item("Composer") = Trim(StrConv(txtVACompComposer.Text, VbStrConv.ProperCase))
                drowNewComSong.Item("Media_Nr") = cbVACompMedNr.Text
                ' Stores whatever path lblDBManPicPath holds after CopyImage, which may be empty
                ' when no image was chosen.
                drowNewComSong.Item("Cover_Art") = lblDBManPicPath.Text
                ' Personal_Rec is text: "Yes" when checked, otherwise the empty string, not a
                ' boolean.
                If checkVACDPersRec.Checked = True Then
                    drowNewComSong.Item("Personal_Rec") = "Yes"
                Else
                    drowNewComSong.Item("Personal_Rec") = ""
                End If

                ' The row is now in state Added; if Update below throws, it stays in the table in
                ' that state and the Catch only reports the message.
                g_dtCompSong.Rows.Add(drowNewComSong)

                'Set toggle for add of new record
                blnNewRec = True

                'Attach eventhandler for updates
                RemoveHandler g_daCompSong.RowUpdated, AddressOf OnRowUpdated
                ' Removing first keeps exactly one OnRowUpdated subscription on the shared adapter
                ' however many times Add is clicked; removing a handler that was never attached
                ' does nothing.
                AddHandler g_daCompSong.RowUpdated, New OleDbRowUpdatedEventHandler(AddressOf OnRowUpdated)

                'Apply changes to the database
                g_cbCompSong.RefreshSchema()
                ' Update sends every pending change in g_dtCompSong, not only this row.
                ' RefreshSchema just before makes the command builder regenerate its insert
                ' command from the adapter's current select.
                g_daCompSong.Update(g_dtCompSong)


                txtVACDLast.Text = StrConv(txtVACompTitle.Text & " - " & txtVACompArtist.Text, VbStrConv.ProperCase)

                'If the first record then open
                If g_dtCompSong.Rows.Count = 1 Then
                    ' A count of one means this add put the first row into the table, so the
                    ' collection's open routine is called.
                    DB_CompSong_Open()
                End If

            ElseIf MainForm.lblLoadedDB.Text = "CD Collection Index" Then
                'CD Collection Index

                Dim drowNewCDCol As DataRow
                ' Same pattern as the track branch: the row stays detached until Rows.Add, so
                ' early exits need no cleanup.
                drowNewCDCol = g_dtCDCol.NewRow

                With Me
                    ' Only artist and album are required here; every other field may be empty.
                    If .txtCDArtist.Text = "" Or .txtCDAlbum.Text = "" Then
                        MessageBox.Show("The artist and album information is required.", "Missing Information", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        Exit Sub
                    End If

                    ' The compilation box is forced to agree with the artist, overriding the
                    ' user's choice. "Various Artists" checks it and any other artist clears it.
                    ' The match is on the artist as it is saved, trimmed and proper-cased.
                    If Trim(StrConv(txtCDArtist.Text, VbStrConv.ProperCase)) = "Various Artists" And checkCDCompilation.CheckState = CheckState.Unchecked Then
                        checkCDCompilation.CheckState = CheckState.Checked
                    ElseIf Trim(StrConv(txtCDArtist.Text, VbStrConv.ProperCase)) <> "Various Artists" And checkCDCompilation.CheckState = CheckState.Checked Then
                        checkCDCompilation.CheckState = CheckState.Unchecked
                    End If

                    ' The catalog prompt is advisory: the dialog's result is never read, and the
                    ' add continues after it closes.
                    If .txtCDCatalogNr.Text = "" Then
                        ' GetValue yields Nothing when the key is absent and "" when the value is
                        ' absent; CStr turns both into "", so the dialog shows unless the value is
                        ' exactly "NoShow".
                        strRegMissCatNr = CStr(My.Computer.Registry.GetValue(c_strKeyName, "CatalogNrDialog", ""))
                        If Not strRegMissCatNr = "NoShow" Then
                            With frmCustomDialog
                                .Text = "Missing Catalog Number"
                                .lblCustomDialog.Text = "The catalog number is useful to identify a specific album when it need replacement."
                                .lblCustDialogBottom.Text = "The catalog number can always be added in the future by editing the specific record."
                                ' Modal, so execution waits here until the dialog closes before
                                ' the duplicate scan runs.
                                .ShowDialog()
                            End With
                        End If
                    End If
                End With

                ' The scan runs on every CD add, unlike the track branch, and compares the
                ' normalised album and artist pair.
                For intIndex = 0 To g_dtCDCol.Rows.Count - 1
                    If g_dtCDCol.Rows(intIndex).Item("Album") = Trim(StrConv(txtCDAlbum.Text, VbStrConv.ProperCase)) And g_dtCDCol.Rows(intIndex).Item("Artist") = Trim(StrConv(txtCDArtist.Text, VbStrConv.ProperCase)) Then
                        ' As in the other branches, "No" is the default button, and "Yes" stops at
                        ' the first match without checking further rows.
                        If MessageBox.Show("The album/artist combination already exist in the database. Would you like to continue?", "Duplication", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                            Exit Sub
                        Else
                            Exit For
                        End If
                    End If
                Next

                'Image if added copy it
                strCheckCovNext = "NewFile"
                ' Called only after every check has passed, and before the row fields are filled,
                ' so lblDBManPicPath is read after CopyImage has run.
                CopyImage(strCheckCovNext)

                drowNewCDCol.Item("ID") = -1
                drowNewCDCol.Item("Artist") = Trim(StrConv(txtCDArtist.Text, VbStrConv.ProperCase))
                drowNewCDCol.Item("Album") = Trim(StrConv(txtCDAlbum.Text, VbStrConv.ProperCase))
                drowNewCDCol.Item("Composer") = Trim(StrConv(txtCDComposer.Text, VbStrConv.ProperCase))
                ' Catalog numbers are upper-cased rather than proper-cased: " ab-12" is stored as
                ' "AB-12".
                drowNewCDCol.Item("Catalog_Number") = Trim(UCase(txtCDCatalogNr.Text))
                drowNewCDCol.Item("Distributor") = cbCDDistributor.Text
                drowNewCDCol.Item("Genre") = cbCDGenre.Text
                ' Combo box values are stored as their displayed text with no trimming or case
                ' change.
                drowNewCDCol.Item("CD_Count") = cbCDCDQty.Text
                drowNewCDCol.Item("Release_Year") = cbCDYear.Text
                drowNewCDCol.Item("Country") = cbCDCountry.Text
                drowNewCDCol.Item("Cover_Art") = lblDBManPicPath.Text
                If checkCDPersRec.Checked = True Then
                    drowNewCDCol.Item("Personal_Rec") = "Yes"
                Else
                    drowNewCDCol.Item("Personal_Rec") = ""
                End If
                If checkCDCompilation.Checked = True Then
                    ' VA_Compilation holds a media code, "CD" here, "LP" and "CT" in the vinyl and
                    ' cassette branches, or "" when not a compilation. The checkbox may have been
                    ' forced by the artist rule above.
                    drowNewCDCol.Item("VA_Compilation") = "CD"
                Else
                    drowNewCDCol.Item("VA_Compilation") = ""
                End If

                ' Joins the shared table before Update, so the row is visible to any control bound
                ' to g_dtCDCol even before the save.
                g_dtCDCol.Rows.Add(drowNewCDCol)

                'Set toggle for add of new record
                blnNewRec = True

                'Attach eventhandler for updates
                RemoveHandler g_daCDCol.RowUpdated, AddressOf OnRowUpdated
                ' Same single-subscription pattern, on the CD collection adapter.
                AddHandler g_daCDCol.RowUpdated, New OleDbRowUpdatedEventHandler(AddressOf OnRowUpdated)

                'Apply changes to the database
                g_cbCDCol.RefreshSchema()
                ' Regenerates the builder's commands, then saves all pending changes in g_dtCDCol.
                g_daCDCol.Update(g_dtCDCol)

                'If the first record then open
                If g_dtCDCol.Rows.Count = 1 Then
                    ' One row after the add means the collection was empty before, so its open
                    ' routine is called.
                    DB_CDCol_Open()
                End If


            ElseIf MainForm.lblLoadedDB.Text = "Video Disc Index" Then
                'Video Disc Index

                Dim drowNewDVDCol As DataRow
                ' The video disc branch requires star and title, and its duplicate check uses the
                ' title alone.
                drowNewDVDCol = g_dtDVDCol.NewRow

                With Me
                    ' Star and title are both required; with either one empty, nothing is added.
                    If .txtDVDStar.Text = "" Or .txtDVDTitle.Text = "" Then
                        MessageBox.Show("The star name and title information is required.", "Missing Information", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        Exit Sub
                    End If

                    ' Same registry-controlled, advisory catalog prompt as the CD branch, with
                    ' wording for a title instead of an album.
                    If .txtDVDCatalogNr.Text = "" Then
                        strRegMissCatNr = CStr(My.Computer.Registry.GetValue(c_strKeyName, "CatalogNrDialog", ""))
                        If Not strRegMissCatNr = "NoShow" Then
                            With frmCustomDialog
                                .Text = "Missing Catalog Number"
                                .lblCustomDialog.Text = "The catalog number is useful to identify a specific title when it need replacement."
                                .lblCustDialogBottom.Text = "The catalog number can always be added in the future by editing the specific record."
                                .ShowDialog()
                            End With
                        End If
                    End If
                End With

                ' Only the title is compared, so two discs with the same title but different stars
                ' still trigger the prompt.
                For intIndex = 0 To g_dtDVDCol.Rows.Count - 1
                    ' The entered title is trimmed and proper-cased before the compare, the same
                    ' way it is stored.
                    If g_dtDVDCol.Rows(intIndex).Item("Title") = Trim(StrConv(txtDVDTitle.Text, VbStrConv.ProperCase)) Then
                        If MessageBox.Show("The title already exist in the database. Would you like to continue?", "Duplication", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                            Exit Sub
                        Else
                            Exit For
                        End If
                    End If
                Next

                'Image if added copy it
                strCheckCovNext = "NewFile"
                CopyImage(strCheckCovNext)

                ' Same -1 key placeholder as the other branches before the adapter's Update.
                drowNewDVDCol.Item("ID") = -1
                drowNewDVDCol.Item("Starring") = Trim(StrConv(txtDVDStar.Text, VbStrConv.ProperCase))
                drowNewDVDCol.Item("Title") = Trim(StrConv(txtDVDTitle.Text, VbStrConv.ProperCase))
                drowNewDVDCol.Item("Director_Producer") = Trim(StrConv(txtDVDDirProd.Text, VbStrConv.ProperCase))
                drowNewDVDCol.Item("Catalog_Number") = Trim(UCase(txtDVDCatalogNr.Text))
                drowNewDVDCol.Item("Label") = cbDVDLabel.Text
                drowNewDVDCol.Item("Genre") = cbDVDGenre.Text
                drowNewDVDCol.Item("Disc_Count") = cbDVDQty.Text
                drowNewDVDCol.Item("Release_Year") = cbDVDYear.Text
                drowNewDVDCol.Item("Country") = cbDVDCountry.Text
                drowNewDVDCol.Item("Cover_Art") = lblDBManPicPath.Text
                drowNewDVDCol.Item("Media_Type") = cbDVDMediaType.Text
                drowNewDVDCol.Item("Rating") = cbDVDFilmRating.Text
                ' The review text, summary and star count come from shared form-level fields
                ' filled elsewhere; FilmReview_Clear and FilmReview_Variable_Reset are called
                ' after the add.
                drowNewDVDCol.Item("Review") = strReviewText
                drowNewDVDCol.Item("Summary") = strReviewSummary
                drowNewDVDCol.Item("Stars") = intStarCount

                If checkDVDPersRec.Checked = True Then
                    drowNewDVDCol.Item("Personal_Rec") = "Yes"
                Else
                    drowNewDVDCol.Item("Personal_Rec") = ""
                End If

                ' The row joins g_dtDVDCol here and stays there in state Added if the Update below
                ' throws.
                g_dtDVDCol.Rows.Add(drowNewDVDCol)

                'Set toggle for add of new record
                blnNewRec = True

                'Attach eventhandler for updates
                RemoveHandler g_daDVDCol.RowUpdated, AddressOf OnRowUpdated
                AddHandler g_daDVDCol.RowUpdated, New OleDbRowUpdatedEventHandler(AddressOf OnRowUpdated)

                'Apply changes to the database
                g_cbDVDCol.RefreshSchema()
                ' Saves every pending change in g_dtDVDCol; RefreshSchema beforehand regenerates
                ' the builder's commands.
                g_daDVDCol.Update(g_dtDVDCol)

                'If the first record then open
                If g_dtDVDCol.Rows.Count = 1 Then
                    DB_DVDCol_Open()
                End If


            ElseIf MainForm.lblLoadedDB.Text = "Vinyl Record Collection Index" Then
                'LP Collection Index

                Dim drowNewLPCol As DataRow
                ' The vinyl branch mirrors the CD branch, adding diameter and RPM and using the
                ' compilation code "LP".
                drowNewLPCol = g_dtLPCol.NewRow

                With Me
                    If .txtLPArtist.Text = "" Or .txtLPAlbum.Text = "" Then
                        MessageBox.Show("The artist and album information is required.", "Missing Information", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        Exit Sub
                    End If

                    ' Same forced agreement as the CD branch, driven by the LP artist box and
                    ' checkCDCompilation's vinyl counterpart.
                    If Trim(StrConv(txtLPArtist.Text, VbStrConv.ProperCase)) = "Various Artists" And checkLPCompilation.CheckState = CheckState.Unchecked Then
                        checkLPCompilation.CheckState = CheckState.Checked
                    ElseIf Trim(StrConv(txtLPArtist.Text, VbStrConv.ProperCase)) <> "Various Artists" And checkLPCompilation.CheckState = CheckState.Checked Then
                        checkLPCompilation.CheckState = CheckState.Unchecked
                    End If

                    If .txtLPCatalogNr.Text = "" Then
                        strRegMissCatNr = CStr(My.Computer.Registry.GetValue(c_strKeyName, "CatalogNrDialog", ""))
                        If Not strRegMissCatNr = "NoShow" Then
                            With frmCustomDialog
                                .Text = "Missing Catalog Number"
                                .lblCustomDialog.Text = "The catalog number is useful to identify a specific album when it need replacement."
                                .lblCustDialogBottom.Text = "The catalog number can always be added in the future by editing the specific record."
                                .ShowDialog()
                            End With
                        End If
                    End If
                End With

                For intIndex = 0 To g_dtLPCol.Rows.Count - 1
                    ' Matches on the normalised album and artist pair, exactly as the CD scan
                    ' does.
                    If g_dtLPCol.Rows(intIndex).Item("Album") = Trim(StrConv(txtLPAlbum.Text, VbStrConv.ProperCase)) And g_dtLPCol.Rows(intIndex).Item("Artist") = Trim(StrConv(txtLPArtist.Text, VbStrConv.ProperCase)) Then
                        If MessageBox.Show("The album/artist combination already exist in the database. Would you like to continue?", "Duplication", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                            Exit Sub
                        Else
                            Exit For
                        End If
                    End If
                Next

                'Image if added copy it
                strCheckCovNext = "NewFile"
                CopyImage(strCheckCovNext)

                drowNewLPCol.Item("ID") = -1
                drowNewLPCol.Item("Artist") = Trim(StrConv(txtLPArtist.Text, VbStrConv.ProperCase))
                drowNewLPCol.Item("Album") = Trim(StrConv(txtLPAlbum.Text, VbStrConv.ProperCase))
                drowNewLPCol.Item("Composer") = Trim(StrConv(txtLPComposer.Text, VbStrConv.ProperCase))
                drowNewLPCol.Item("Catalog_Number") = Trim(UCase(txtLPCatalogNr.Text))
                drowNewLPCol.Item("Distributor") = cbLPDistributor.Text
                drowNewLPCol.Item("Genre") = cbLPGenre.Text
                ' LP_Count takes the combo's text as shown, like the other count columns.
                drowNewLPCol.Item("LP_Count") = cbLPLPQty.Text
                drowNewLPCol.Item("Release_Year") = cbLPYear.Text
                drowNewLPCol.Item("Country") = cbLPCountry.Text
                drowNewLPCol.Item("Cover_Art") = lblDBManPicPath.Text
                drowNewLPCol.Item("Diameter") = cbLPDiameter.Text
                drowNewLPCol.Item("RPM") = cbLPRPM.Text

                If checkLPCompilation.Checked = True Then
                    ' "LP" marks a vinyl compilation; the value is the empty string otherwise.
                    drowNewLPCol.Item("VA_Compilation") = "LP"
                Else
                    drowNewLPCol.Item("VA_Compilation") = ""
                End If

                g_dtLPCol.Rows.Add(drowNewLPCol)

                'Set toggle for add of new record
                blnNewRec = True

                'Attach eventhandler for updates
                RemoveHandler g_daLPCol.RowUpdated, AddressOf OnRowUpdated
                AddHandler g_daLPCol.RowUpdated, New OleDbRowUpdatedEventHandler(AddressOf OnRowUpdated)

                'Apply changes to the database
                g_cbLPCol.RefreshSchema()
                ' Regenerates the builder's commands, then saves all pending changes in g_dtLPCol.
                g_daLPCol.Update(g_dtLPCol)

                'If the first record then open
                If g_dtLPCol.Rows.Count = 1 Then
                    DB_LPCol_Open()
                End If

            ElseIf MainForm.lblLoadedDB.Text = "Original Audio Cassette Index" Then
                'Original Audio Cassette Index

                Dim drowNewCassAuOri As DataRow
                ' The audio cassette branch has no catalog number and so no catalog prompt; only
                ' artist and album are required.
                drowNewCassAuOri = g_dtCassAudOri.NewRow

                With Me
                    If .txtCassAuOrArtist.Text = "" Or .txtCassAuOrAlbum.Text = "" Then
                        MessageBox.Show("The artist and album information is required.", "Missing Information", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        Exit Sub
                    End If
                End With

                ' Here the artist rule sits outside the With block but works the same way:
                ' "Various Artists" after trim and proper case forces the box checked, and any
                ' other artist forces it clear.
                If Trim(StrConv(txtCassAuOrArtist.Text, VbStrConv.ProperCase)) = "Various Artists" And checkCTCompilation.CheckState = CheckState.Unchecked Then
                    checkCTCompilation.CheckState = CheckState.Checked
                ElseIf Trim(StrConv(txtCassAuOrArtist.Text, VbStrConv.ProperCase)) <> "Various Artists" And checkCTCompilation.CheckState = CheckState.Checked Then
                    checkCTCompilation.CheckState = CheckState.Unchecked
                End If

                For intIndex = 0 To g_dtCassAudOri.Rows.Count - 1
                    ' Matches on the normalised album and artist pair.
                    If (g_dtCassAudOri.Rows(intIndex).Item("Album") = Trim(StrConv(txtCassAuOrAlbum.Text, VbStrConv.ProperCase)) And g_dtCassAudOri.Rows(intIndex).Item("Artist") = Trim(StrConv(txtCassAuOrArtist.Text, VbStrConv.ProperCase))) Then
                        If MessageBox.Show("The album/artist combination already exist in the database. Would you like to continue?", "Duplication", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                            Exit Sub
                        Else
                            Exit For
                        End If
                    End If
                Next

                'Image if added copy it
                strCheckCovNext = "NewFile"
                CopyImage(strCheckCovNext)

                drowNewCassAuOri.Item("ID") = -1
                drowNewCassAuOri.Item("Artist") = Trim(StrConv(txtCassAuOrArtist.Text, VbStrConv.ProperCase))
                drowNewCassAuOri.Item("Album") = Trim(StrConv(txtCassAuOrAlbum.Text, VbStrConv.ProperCase))
                drowNewCassAuOri.Item("Composer") = Trim(StrConv(txtCassAuOrComposer.Text, VbStrConv.ProperCase))
                drowNewCassAuOri.Item("Genre") = cbCassAuOrGenre.Text
                drowNewCassAuOri.Item("Tape_Count") = cbCassAuOrQty.Text
                drowNewCassAuOri.Item("Release_Year") = cbCassAuOrYear.Text
                drowNewCassAuOri.Item("Country") = cbCassAuOrCountry.Text

                If checkCassAuOrDiscStatus.Checked = True Then
                    ' On_Disc records "CD" when the checkbox is ticked and "" otherwise.
                    drowNewCassAuOri.Item("On_Disc") = "CD"
                Else
                    drowNewCassAuOri.Item("On_Disc") = ""
                End If

                drowNewCassAuOri.Item("Cover_Art") = lblDBManPicPath.Text

                If checkCTCompilation.Checked = True Then
                    ' "CT" is this branch's compilation code.
                    drowNewCassAuOri.Item("VA_Compilation") = "CT"
                Else
                    drowNewCassAuOri.Item("VA_Compilation") = ""
                End If

                g_dtCassAudOri.Rows.Add(drowNewCassAuOri)

                'Set toggle for add of new record
                blnNewRec = True

                'Attach eventhandler for updates
                RemoveHandler g_daCassAudOri.RowUpdated, AddressOf OnRowUpdated
                AddHandler g_daCassAudOri.RowUpdated, New OleDbRowUpdatedEventHandler(AddressOf OnRowUpdated)

                'Apply changes to the database
                g_cbCassAudOri.RefreshSchema()
                ' Regenerates the builder's commands, then saves all pending changes in
                ' g_dtCassAudOri.
                g_daCassAudOri.Update(g_dtCassAudOri)

                'If the first record then open
                If g_dtCassAudOri.Rows.Count = 1 Then
                    DB_CassAudOri_Open()
                End If


            ElseIf MainForm.lblLoadedDB.Text = "Original Video Cassette Index" Then
                'Original Video Cassette Index

                Dim drowNewCassViOri As DataRow
                ' The video cassette branch mirrors the video disc branch without a catalog
                ' number, and adds a free-text description.
                drowNewCassViOri = g_dtCassVidOri.NewRow

                With Me
                    ' Star and title are required; the duplicate check below uses the title alone.
                    If .txtCassViOrStar.Text = "" Or .txtCassViOrTitle.Text = "" Then
                        MessageBox.Show("The star and title information is required.", "Missing Information", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        Exit Sub
                    End If
                End With

                For intIndex = 0 To g_dtCassVidOri.Rows.Count - 1
                    ' Only the normalised title is compared against stored titles.
                    If g_dtCassVidOri.Rows(intIndex).Item("Title") = Trim(StrConv(txtCassViOrTitle.Text, VbStrConv.ProperCase)) Then
                        If MessageBox.Show("The title already exist in the database. Would you like to continue?", "Duplication", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                            Exit Sub
                        Else
                            Exit For
                        End If
                    End If
                Next

                'Image if added copy it
                strCheckCovNext = "NewFile"
                CopyImage(strCheckCovNext)

                drowNewCassViOri.Item("ID") = -1
                drowNewCassViOri.Item("Starring") = Trim(StrConv(txtCassViOrStar.Text, VbStrConv.ProperCase))
                drowNewCassViOri.Item("Title") = Trim(StrConv(txtCassViOrTitle.Text, VbStrConv.ProperCase))
                drowNewCassViOri.Item("Director_Producer") = Trim(StrConv(txtCassViOrDirProd.Text, VbStrConv.ProperCase))
                ' The description is stored exactly as typed, with no trim or case change.
                drowNewCassViOri.Item("Description") = txtCassViOrDesc.Text
                drowNewCassViOri.Item("Label") = cbCassViOrLabel.Text
                drowNewCassViOri.Item("Genre") = cbCassViOrGenre.Text
                drowNewCassViOri.Item("Tape_Count") = cbCassViOrQty.Text
                drowNewCassViOri.Item("Release_Year") = cbCassViOrYear.Text
                drowNewCassViOri.Item("Country") = cbCassViOrCountry.Text
                drowNewCassViOri.Item("Rating") = cbCassViOrRating.Text
                ' Uses the same shared review fields as the video disc branch.
                drowNewCassViOri.Item("Review") = strReviewText
                drowNewCassViOri.Item("Summary") = strReviewSummary
                drowNewCassViOri.Item("Stars") = intStarCount

                If checkCassViOrDiscStatus.Checked = True Then
                    ' On_Disc records "DVD" for a ticked box, where the audio cassette branch uses
                    ' "CD".
                    drowNewCassViOri.Item("On_Disc") = "DVD"
                Else
                    drowNewCassViOri.Item("On_Disc") = ""
                End If

                drowNewCassViOri.Item("Cover_Art") = lblDBManPicPath.Text


                g_dtCassVidOri.Rows.Add(drowNewCassViOri)

                'Set toggle for add of new record
                blnNewRec = True

                'Attach eventhandler for updates
                RemoveHandler g_daCassVidOri.RowUpdated, AddressOf OnRowUpdated
                AddHandler g_daCassVidOri.RowUpdated, New OleDbRowUpdatedEventHandler(AddressOf OnRowUpdated)

                'Apply changes to the database
                g_cbCassVidOri.RefreshSchema()
                ' Regenerates the builder's commands, then saves all pending changes in
                ' g_dtCassVidOri.
                g_daCassVidOri.Update(g_dtCassVidOri)

                'If the first record then open
                If g_dtCassVidOri.Rows.Count = 1 Then
                    DB_CassVidOri_Open()
                End If

            ElseIf MainForm.lblLoadedDB.Text = "Wishlists" Then
                'Wishlists
                Dim drowWishlist As DataRow
                ' Wishlist rows need a list name as well as artist and title, and their refresh
                ' logic differs from the other branches.
                drowWishlist = g_dtWishlists.NewRow

                With Me
                    ' The list name comes from a combo box, so it may be typed text as well as a
                    ' listed choice.
                    If .txtWLArtist.Text = "" Or .txtWLTitle.Text = "" Or .cbWLList.Text = "" Then
                        MessageBox.Show("The artist/star, title and wishlist name information is required.", "Missing Information", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        Exit Sub
                    End If
                End With

                For intIndex = 0 To g_dtWishlists.Rows.Count - 1
                    ' Duplicates are artist and title pairs across all lists; the list name is not
                    ' part of the match.
                    If g_dtWishlists.Rows(intIndex).Item("Artist") = Trim(StrConv(txtWLArtist.Text, VbStrConv.ProperCase)) And g_dtWishlists.Rows(intIndex).Item("Title") = Trim(StrConv(txtWLTitle.Text, VbStrConv.ProperCase)) Then
                        If MessageBox.Show("The artist/title combination already exist in the database. Would you like to continue?", "Duplication", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                            Exit Sub
                        Else
                            Exit For
                        End If
                    End If
                Next

                'Image if added copy it
                strCheckCovNext = "NewFile"
                CopyImage(strCheckCovNext)

                drowWishlist.Item("ID") = -1
                ' The list name and the Info text are stored as entered, with no trim or case
                ' change.
                drowWishlist.Item("List_Name") = cbWLList.Text
                drowWishlist.Item("Artist") = Trim(StrConv(txtWLArtist.Text, VbStrConv.ProperCase))
                drowWishlist.Item("Title") = Trim(StrConv(txtWLTitle.Text, VbStrConv.ProperCase))
                ' Info is filled from txtWLAlbum; Media is copied from a label rather than typed.
                drowWishlist.Item("Info") = txtWLAlbum.Text
                drowWishlist.Item("Media") = lblWLMedia.Text
                drowWishlist.Item("Cover_Art") = lblDBManPicPath.Text

                g_dtWishlists.Rows.Add(drowWishlist)

                'Set toggle for add of new record
                blnNewRec = True

                'Attach eventhandler for updates
                RemoveHandler g_daWishlists.RowUpdated, AddressOf OnRowUpdated
                AddHandler g_daWishlists.RowUpdated, New OleDbRowUpdatedEventHandler(AddressOf OnRowUpdated)

                'Apply changes to the database
                g_cbWishlists.RefreshSchema()
                ' Regenerates the builder's commands, then saves all pending changes in
                ' g_dtWishlists.
                g_daWishlists.Update(g_dtWishlists)

                'If the first record then open
                If g_dtWishlists.Rows.Count = 1 Then
                    'Update the status filter index record to default
                    MainForm.lblStatusFilterIndex.Text = ""
                    ' Resetting both selectors to the "All" view, together with the cleared filter
                    ' label, means the filter block below is skipped after a first record.
                    strUserList = ""
                    strUserSelect = "All"
                    DB_Wishlist_Open_All(strUserSelect, strUserList)
                End If

                ' When a filter was active, it is reapplied so the grid shows the list as it was
                ' filtered before the add.
                If MainForm.lblStatusFilterIndex.Text <> "" Then
                    Dim strFilter As String
                    Dim strFilterType As String
                    strFilter = Strings.Left(MainForm.lblStatusFilterIndex.Text, 6)
                    ' The label is expected to look like "Filter: Audio": Left 6 gives "Filter",
                    ' and Right(13 - 8 = 5) gives "Audio". The text must be at least eight
                    ' characters long, since a negative length is rejected by Strings.Right.
                    strFilterType = Strings.Right(MainForm.lblStatusFilterIndex.Text, Len(MainForm.lblStatusFilterIndex.Text) - 8)

                    If strFilter = "Filter" Then
                        ' "Audio" and "Video" are passed as a media selection; any other text is
                        ' taken to be a wishlist name and passed as the list.
                        If strFilterType = "Audio" Or strFilterType = "Video" Then
                            strUserSelect = strFilterType
                            strUserList = ""
                        Else
                            strUserSelect = ""
                            strUserList = strFilterType
                        End If
                        ' Called with exactly one of the two arguments non-empty, as set just
                        ' above.
                        DB_Wishlist_Open_All(strUserSelect, strUserList)
                    End If
                End If

            End If

            'Reset variables
            blnNewRec = False

            'Clear all the text boxes filters
            ClearTextBoxes()

            'Clear all the combo boxes
            ClearBoundLists(AddressOf ClearComboBoxes)

            'Give the first text box focus
            SetFocusToControl()

            'Clear the review data control
            FilmReview_Clear()

            'Reset the review variables
            FilmReview_Variable_Reset()

            'Display the main record count
            MainForm.lblStatusRecordsMain.Text = CStr(MainForm.dgvMain.Rows.Count - 1) & " record(s) total."

        Catch ex As Exception
            ' Any exception from validation through Update lands here, so the clearing steps are
            ' skipped: blnNewRec stays True and the inputs remain filled for another try.
            MessageBox.Show("Error: " & ex.Message, "Record Add Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


#End Region
End Class
