''' <summary>
''' Edits the record selected in the compressed audio or video index (MP3Col or VideoCol): its
''' title, artist, album, genre, year, era, composer and video category. The file itself is not
''' changed.
''' </summary>
Public Class frmTagEditor

    ''' <summary>
    ''' Set on every load: True for the compressed video index, and the record being edited.
    ''' </summary>
    Private blnVideo As Boolean
    Private drTag As DataRow

    '----- Fill the lists and the fields from the record selected in the main screen
    Private Sub frmTagEditor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dtTag As DataTable

        Try
            blnVideo = (MainForm.lblLoadedDB.Text = "Compressed Format Video Index")

            '----- Genre and era lists, without the "<deleted>" placeholders
            FillListDataTables()
            cbTagEdGenre.Items.Clear()
            cbTagEdEra.Items.Clear()
            For Each drList As DataRow In If(blnVideo, g_dtGenreVideo, g_dtGenreAudio).Rows
                If drList.Item(1).ToString <> "<deleted>" Then cbTagEdGenre.Items.Add(drList.Item(1).ToString)
            Next
            For Each drList As DataRow In g_dtEra.Rows
                If drList.Item("Era").ToString <> "<deleted>" Then cbTagEdEra.Items.Add(drList.Item("Era").ToString)
            Next
            ClearListEditorConnections()

            '----- Find the selected record by its ID
            intDGVRow = MainForm.dgvMain.CurrentRow.Index
            strRecID = MainForm.dgvMain.Item("ID", intDGVRow).Value.ToString
            dtTag = If(blnVideo, g_dtVideoCol, g_dtMP3)
            dcDataCol(0) = dtTag.Columns("ID")
            dtTag.PrimaryKey = dcDataCol
            drTag = dtTag.Rows.Find(strRecID)

            '----- Video files have a category instead of an album
            txtTagEdAlbum.Enabled = Not blnVideo
            txtTagEdAlbumArtist.Enabled = Not blnVideo
            cbTagEdCategory.Enabled = blnVideo
            txtTagEdAlbum.Clear()
            txtTagEdAlbumArtist.Clear()
            cbTagEdCategory.SelectedIndex = -1

            With drTag
                lblTagEdFilePath.Text = .Item("FilePath").ToString
                If blnVideo Then
                    txtTagEdTitle.Text = .Item("VideoTitle").ToString
                    txtTagEdArtist.Text = .Item("VideoArtist").ToString
                    cbTagEdCategory.Text = .Item("VideoCategory").ToString
                Else
                    txtTagEdTitle.Text = .Item("TrackTitle").ToString
                    txtTagEdArtist.Text = .Item("TrackArtist").ToString
                    txtTagEdAlbum.Text = .Item("AlbumTitle").ToString
                    txtTagEdAlbumArtist.Text = .Item("AlbumArtist").ToString
                End If
                cbTagEdGenre.Text = .Item("Genre").ToString
                txtTagEdYear.Text = .Item("ReleaseYear").ToString
                cbTagEdEra.Text = .Item("Era").ToString
                txtTagEdComposer.Text = .Item("Composer").ToString
            End With
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Tag Editor Load Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '----- Save the fields into the record and the database
    Private Sub btnTagEdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTagEdUpdate.Click
        Try
            If txtTagEdTitle.Text = "" Then
                MessageBox.Show("The title information is required.", "Missing Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            With drTag
                If blnVideo Then
                    .Item("VideoTitle") = Trim(txtTagEdTitle.Text)
                    .Item("VideoArtist") = Trim(txtTagEdArtist.Text)
                    .Item("VideoCategory") = cbTagEdCategory.Text
                Else
                    .Item("TrackTitle") = Trim(txtTagEdTitle.Text)
                    .Item("TrackArtist") = Trim(txtTagEdArtist.Text)
                    .Item("AlbumTitle") = Trim(txtTagEdAlbum.Text)
                    .Item("AlbumArtist") = Trim(txtTagEdAlbumArtist.Text)
                End If
                .Item("Genre") = Trim(cbTagEdGenre.Text)
                .Item("ReleaseYear") = Trim(txtTagEdYear.Text)
                .Item("Era") = Trim(cbTagEdEra.Text)
                .Item("Composer") = Trim(txtTagEdComposer.Text)
            End With

            '*** Update the database
            If blnVideo Then
                g_daVideoCol.Update(g_dtVideoCol)
            Else
                g_daMP3.Update(g_dtMP3)
            End If

            Me.Close()
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Tag Editor Update Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
