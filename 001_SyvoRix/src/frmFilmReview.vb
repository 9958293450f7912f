''' <summary>
''' Shows and edits a film's 0–5 star rating, review text and summary tags for the record selected
''' in the main grid, working through shared variables such as intStarCount, intTempStarCnt,
''' strReviewText, strReviewSummary, blnNewValuesSaved and strStar1 to strStar5. On load it either
''' reads the row whose ID matches the grid's current row, from the table chosen by the main form's
''' loaded-database label, or, once values have been saved, restores them from the shared variables.
''' Star clicks and hovers change only intTempStarCnt and the star images. Save copies the temporary
''' count, the text and the selected tags into the shared variables and sets the saved flag. Cancel
''' resets them and clears the flag, and no row values are written from this form.
''' </summary>
Public Class frmFilmReview
    ''' <summary>
    ''' Form-level loop counters, reused by the loops in load, save and the star clicks.
    ''' </summary>
    Dim i As Integer = 0
    Dim j As Integer = 0

    Private Sub frmFilmReview_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            ' The heading is the title from the editor's text box for the active database in
            ' proper case, so "the third man" becomes "The Third Man".
            If MainForm.lblLoadedDB.Text = "Video Disc Index" Then lblReviewName.Text = StrConv(frmDBManager.txtDVDTitle.Text, VbStrConv.ProperCase)
            If MainForm.lblLoadedDB.Text = "Original Video Cassette Index" Then lblReviewName.Text = StrConv(frmDBManager.txtCassViOrTitle.Text, VbStrConv.ProperCase)

            ' With no selected row, or for a new record (the editor's accept button is then Add),
            ' nothing is loaded and every star keeps its designer "off" image.
            If MainForm.dgvMain.SelectedRows.Count = 0 Or frmDBManager.AcceptButton Is frmDBManager.btnDBManAdd Then Exit Sub
            FilmReview_Variable_Reset()

            ' The ID comes from the grid's current row, not from SelectedRows, so the record shown
            ' is the one holding the grid's focus.
            intDGVRow = MainForm.dgvMain.CurrentRow.Index
            strRecID = MainForm.dgvMain.Item("ID", intDGVRow).Value

            If MainForm.lblLoadedDB.Text = "Video Disc Index" Then
                ' Rows.Find only works on a table with a primary key, so the ID column is set as
                ' the key before each lookup. If no row has that ID, drDataRow is Nothing and the
                ' item reads below throw, which the Catch turns into a message box.
                dcDataCol(0) = g_dtDVDCol.Columns("ID")
                g_dtDVDCol.PrimaryKey = dcDataCol
                drDataRow = g_dtDVDCol.Rows.Find(strRecID)
            ElseIf MainForm.lblLoadedDB.Text = "Original Video Cassette Index" Then
                dcDataCol(0) = g_dtCassVidOri.Columns("ID")
                g_dtCassVidOri.PrimaryKey = dcDataCol
                drDataRow = g_dtCassVidOri.Rows.Find(strRecID)
            End If

            With Me
                ' When the flag is set, the review was saved earlier and not cancelled since. The
                ' shared values are then shown instead of the row, so those edits survive
                ' reopening the form.
                If blnNewValuesSaved = True Then
                    intTempStarCnt = intStarCount
                    .txtReviewWrite.Text = strReviewText
                ElseIf blnNewValuesSaved = False Then
                    ' A null Stars value leaves intStarCount and intTempStarCnt as they were.
                    If Not IsDBNull(drDataRow.Item("Stars")) Then
                        intStarCount = drDataRow.Item("Stars")
                        intTempStarCnt = intStarCount
                    End If
                    strReviewText = drDataRow.Item("Review").ToString
                    strReviewSummary = drDataRow.Item("Summary").ToString
                    .txtReviewWrite.Text = strReviewText
                End If

                ' Saved summaries end with a comma, so "Drama,Classic," splits into "Drama",
                ' "Classic" and "". Each part selects only a list item whose text matches it
                ' exactly, including case.
                Dim strTempArray() As String = strReviewSummary.Split(",")

                For j = 0 To strTempArray.Length - 1
                    For i = 0 To listReviewSummary.Items.Count - 1
                        If strTempArray(j) = listReviewSummary.Items(i).ToString Then
                            listReviewSummary.SetSelected(i, True)
                        End If
                    Next
                Next

                ' A count from 1 to 5 lights that many stars from the left and flags them On. Any
                ' other value, such as 0 or 6, leaves the star images unchanged.
                Select Case intTempStarCnt
                    Case Is = 1
                        strStar1 = "On"
                        .pbReviewStar1.BackgroundImage = My.Resources.Star_on_24
                    Case Is = 2
                        strStar1 = "On"
                        strStar2 = "On"
                        .pbReviewStar1.BackgroundImage = My.Resources.Star_on_24
                        .pbReviewStar2.BackgroundImage = My.Resources.Star_on_24
                    Case Is = 3
                        strStar1 = "On"
                        strStar2 = "On"
                        strStar3 = "On"
                        .pbReviewStar1.BackgroundImage = My.Resources.Star_on_24
                        .pbReviewStar2.BackgroundImage = My.Resources.Star_on_24
                        .pbReviewStar3.BackgroundImage = My.Resources.Star_on_24
                    Case Is = 4
                        strStar1 = "On"
                        strStar2 = "On"
                        strStar3 = "On"
                        strStar4 = "On"
                        .pbReviewStar1.BackgroundImage = My.Resources.Star_on_24
                        .pbReviewStar2.BackgroundImage = My.Resources.Star_on_24
                        .pbReviewStar3.BackgroundImage = My.Resources.Star_on_24
                        .pbReviewStar4.BackgroundImage = My.Resources.Star_on_24
                    Case Is = 5
                        strStar1 = "On"
                        strStar2 = "On"
                        strStar3 = "On"
                        strStar4 = "On"
                        strStar5 = "On"
                        .pbReviewStar1.BackgroundImage = My.Resources.Star_on_24
                        .pbReviewStar2.BackgroundImage = My.Resources.Star_on_24
                        .pbReviewStar3.BackgroundImage = My.Resources.Star_on_24
                        .pbReviewStar4.BackgroundImage = My.Resources.Star_on_24
                        .pbReviewStar5.BackgroundImage = My.Resources.Star_on_24
                    Case Else
                        Exit Select
                End Select
            End With
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Film Review Load Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#Region "Form Button Clicks"

    Private Sub btnReviewCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnReviewCancel.Click
        ' Clearing the flag makes the next opening of the form reload from the database row
        ' instead of the shared values.
        FilmReview_Variable_Reset()
        blnNewValuesSaved = False
        Me.Close()
    End Sub

    Private Sub btnReviewSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnReviewSave.Click
        strReviewText = txtReviewWrite.Text
        ' Only Save commits the temporary count. Until then, clicks and hovers never touch
        ' intStarCount.
        intStarCount = intTempStarCnt
        blnNewValuesSaved = True

        ' The summary is rebuilt from scratch with a comma after each selected item: "Drama" and
        ' "Classic" selected gives "Drama,Classic,", and nothing selected gives "". The load code
        ' splits this same format.
        strReviewSummary = ""

        For i = 0 To listReviewSummary.Items.Count - 1
            If listReviewSummary.GetSelected(i) = True Then strReviewSummary &= listReviewSummary.Items(i).ToString & ","
        Next

        Me.Close()
    End Sub

    Private Sub btnReviewReset_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnReviewReset.Click
        FilmReview_Variable_Reset()
    End Sub

#End Region

#Region "StarRating MouseHovers"

    ''' <summary>
    ''' A hover changes the rating only by one step, at the edge of the current rating. Hovering
    ''' star n turns it on when the count is n-1 and off when the count is n. With a count of 2,
    ''' hovering star 3 gives 3, hovering it again gives 2, and hovering star 5 does nothing. The
    ''' four handlers below follow the same pattern.
    ''' </summary>
    Private Sub pbReviewStar1_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles pbReviewStar1.MouseHover
        If strStar1 = "Off" Then
            If intTempStarCnt = 0 Then
                pbReviewStar1.BackgroundImage = My.Resources.Star_on_24
                strStar1 = "On"
                intTempStarCnt = 1
            End If
        Else
            If intTempStarCnt = 1 Then
                pbReviewStar1.BackgroundImage = My.Resources.Star_off_24
                strStar1 = "Off"
                intTempStarCnt = 0
            End If
        End If
        ' Repaints at once so the new image shows while the pointer is still over the star.
        Me.Refresh()
    End Sub

    Private Sub pbReviewStar2_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles pbReviewStar2.MouseHover
        If strStar2 = "Off" Then
            If intTempStarCnt = 1 Then
                pbReviewStar2.BackgroundImage = My.Resources.Star_on_24
                strStar2 = "On"
                intTempStarCnt = 2
            End If
        Else
            If intTempStarCnt = 2 Then
                pbReviewStar2.BackgroundImage = My.Resources.Star_off_24
                strStar2 = "Off"
                intTempStarCnt = 1
            End If
        End If
        Me.Refresh()
    End Sub

    Private Sub pbReviewStar3_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles pbReviewStar3.MouseHover
        If strStar3 = "Off" Then
            If intTempStarCnt = 2 Then
                pbReviewStar3.BackgroundImage = My.Resources.Star_on_24
                strStar3 = "On"
                intTempStarCnt = 3
            End If
        Else
            If intTempStarCnt = 3 Then
                pbReviewStar3.BackgroundImage = My.Resources.Star_off_24
                strStar3 = "Off"
                intTempStarCnt = 2
            End If
        End If
        Me.Refresh()
    End Sub

    Private Sub pbReviewStar4_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles pbReviewStar4.MouseHover
        If strStar4 = "Off" Then
            If intTempStarCnt = 3 Then
                pbReviewStar4.BackgroundImage = My.Resources.Star_on_24
                strStar4 = "On"
                intTempStarCnt = 4
            End If
        Else
            If intTempStarCnt = 4 Then
                pbReviewStar4.BackgroundImage = My.Resources.Star_off_24
                strStar4 = "Off"
                intTempStarCnt = 3
            End If
        End If
        Me.Refresh()
    End Sub

    Private Sub pbReviewStar5_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles pbReviewStar5.MouseHover
        If strStar5 = "Off" Then
            If intTempStarCnt = 4 Then
                pbReviewStar5.BackgroundImage = My.Resources.Star_on_24
                strStar5 = "On"
                intTempStarCnt = 5
            End If
        Else
            If intTempStarCnt = 5 Then
                pbReviewStar5.BackgroundImage = My.Resources.Star_off_24
                strStar5 = "Off"
                intTempStarCnt = 4
            End If
        End If
        Me.Refresh()
    End Sub

#End Region

#Region "StarRating Clicks"

    ''' <summary>
    ''' Unlike a hover, a click sets the rating outright to the clicked star's position, whatever
    ''' the count was before.
    ''' </summary>
    Private Sub pbReviewStar1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pbReviewStar1.Click
        Star_Reset()
        pbReviewStar1.BackgroundImage = My.Resources.Star_on_24
        strStar1 = "On"
        intTempStarCnt = 1
    End Sub

    Private Sub pbReviewStar2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pbReviewStar2.Click
        Star_Reset()
        ' The stars are found by name in Me.Controls, so they must sit directly on the form, named
        ' pbReviewStar1 to pbReviewStar5. A lookup that finds no match returns Nothing, and
        ' setting its image would throw.
        For i = 1 To 2
            Me.Controls("pbReviewStar" & i).BackgroundImage = My.Resources.Star_on_24
        Next
        strStar1 = "On"
        strStar2 = "On"
        intTempStarCnt = 2
    End Sub

    Private Sub pbReviewStar3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pbReviewStar3.Click
        Star_Reset()
        For i = 1 To 3
            Me.Controls("pbReviewStar" & i).BackgroundImage = My.Resources.Star_on_24
        Next
        strStar1 = "On"
        strStar2 = "On"
        strStar3 = "On"
        intTempStarCnt = 3
    End Sub

    Private Sub pbReviewStar4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pbReviewStar4.Click
        Star_Reset()
        For i = 1 To 4
            Me.Controls("pbReviewStar" & i).BackgroundImage = My.Resources.Star_on_24
        Next
        strStar1 = "On"
        strStar2 = "On"
        strStar3 = "On"
        strStar4 = "On"
        intTempStarCnt = 4
    End Sub

    ''' <summary>
    ''' Clicking the last star gives the top rating of 5, the upper bound the load code can display.
    ''' </summary>
    Private Sub pbReviewStar5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pbReviewStar5.Click
        Star_Reset()
        For i = 1 To 5
            Me.Controls("pbReviewStar" & i).BackgroundImage = My.Resources.Star_on_24
        Next
        strStar1 = "On"
        strStar2 = "On"
        strStar3 = "On"
        strStar4 = "On"
        strStar5 = "On"
        intTempStarCnt = 5
    End Sub

#End Region

End Class
