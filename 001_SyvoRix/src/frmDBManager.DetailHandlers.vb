' Event handlers for the Database Manager's detail tabs (DVD, CD, LP, audio and video cassettes,
' compilations). They check a cassette against the DVD collection, show rating-system help and
' enlarged cover images, open note and lyric files, run web genre searches, and keep combo boxes
' and labels in step with each other. Most state lives in shared globals such as g_dtDVDCol,
' g_dtFilmRating, blnFormOpening and strCompAlbumCallSource, and in default form instances such as
' frmHelp and frmNoteLyric. Several handlers assign these globals before calling a shared routine,
' so that routine can see which tab or record started the call.
Imports System.IO

Partial Public Class frmDBManager
    Inherits System.Windows.Forms.Form

#Region "Declarations - 12"

#End Region

#Region "Subroutines - 54"
    ''' <summary>
    ''' Looks for a DVD record whose Starring and Title both equal the video cassette's star and
    ''' title. If one is found, the cassette's disc-status box is ticked; if none is found, it is
    ''' unticked.
    ''' </summary>
    Private Sub btnDBManVidCasDVDCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVidCasDVDCheck.Click
        Dim strStar As String 'Makes use of StrConv to detect the first letter of each word and convert it to uppercase
        Dim strTitle As String 'Makes use of StrConv to detect the first letter of each word and convert it to uppercase
        Dim intRows As Integer
        Dim intRowCount As Integer
        Dim blnMatchFound As Boolean = False

        ' Both fields are required because a match needs equality on both columns; with either
        ' field blank the check ends here and nothing else happens.
        If txtCassViOrStar.Text = "" Or txtCassViOrTitle.Text = "" Then
            MessageBox.Show("Star and title information is required for the check to proceed.", "Missing Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' Both inputs are put in proper case before comparing, so typed text such as "the
            ' wall" becomes "The Wall" and can equal a value stored with that casing.
            strStar = StrConv(txtCassViOrStar.Text, vbProperCase)
            strTitle = StrConv(txtCassViOrTitle.Text, vbProperCase)

            ' The DVD table is read only between ConnectAllDB and ClearDataConnections.
            Call ConnectAllDB()

            intRows = g_dtDVDCol.Rows.Count

            ' The scan does not stop at the first hit. Every matching row shows its own message
            ' box, and the status box stays ticked once any row has matched.
            For intRowCount = 0 To intRows - 1
                ' Rows with an empty Starring value are skipped before the star and title
                ' comparison.
                If Len(g_dtDVDCol.Rows(intRowCount).Item("Starring")) > 0 Then
                    If g_dtDVDCol.Rows(intRowCount).Item("Starring") = strStar Then
                        If g_dtDVDCol.Rows(intRowCount).Item("Title") = strTitle Then
                            MessageBox.Show("The following record was found in the DVD database:" & vbNewLine & vbNewLine & g_dtDVDCol.Rows(intRowCount).Item("Starring").ToString & _
                                            " - " & g_dtDVDCol.Rows(intRowCount).Item("Title").ToString, "Cassette to DVD Check", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            blnMatchFound = True
                            checkCassViOrDiscStatus.CheckState = CheckState.Checked
                        End If
                    End If
                End If
            Next

            ' The status box is unticked only when no row matched at all, so a ticked box from an
            ' earlier check is cleared on a miss.
            If Not blnMatchFound Then
                MessageBox.Show("No match could be found in the DVD database." & vbNewLine & vbNewLine & "Search one or more databases to mind the nearest match.", "Cassette to DVD Check", MessageBoxButtons.OK, MessageBoxIcon.Information)
                checkCassViOrDiscStatus.CheckState = CheckState.Unchecked
            End If

            Call ClearDataConnections()
        End If
    End Sub

    ''' <summary>
    ''' The DVD tab and the video cassette tab both use this same rating help, through
    ''' picCasVidRatingHelp_Click.
    ''' </summary>
    Private Sub picDVDRatingHelp_Click(sender As System.Object, e As System.EventArgs) Handles pbDVDRatingHelp.Click
        Rating_Help()
    End Sub

    ''' <summary>
    ''' Builds a help dialog for the country named in parentheses in lblDVDRating. It adds every
    ''' rating row for that country, from g_dtFilmRating, to a fixed introduction. The label must
    ''' hold a "(" before a ")" for the Substring call to find the country.
    ''' </summary>
    Public Sub Rating_Help()
        Dim intParenthesesStart As Integer
        Dim intParenthesesEnd As Integer
        Dim intTextParentheses As Integer
        Dim strCountryName As String = ""
        Dim intCounter As Integer
        Dim strCountryCode As String = ""
        Dim strCustomMessage As String = ""

        intTextParentheses = 0
        intParenthesesEnd = 0
        intParenthesesStart = 0
        intCounter = 0

        intParenthesesStart = Me.lblDVDRating.Text.IndexOf("(")
        intParenthesesEnd = Me.lblDVDRating.Text.IndexOf(")")
        ' The country is the text between the first "(" and the first ")". For the text "Rating
        ' (United States)", "(" is at 7 and ")" at 21, so Substring(8, 13) gives "United States".
        strCountryName = Me.lblDVDRating.Text.Substring(intParenthesesStart + 1, intParenthesesEnd - intParenthesesStart - 1)

        ' Determine the height and the Country Code to be used when loading the help message
        Select Case strCountryName
            ' Each of the three known countries sets the label height (held in
            ' intTextParentheses), the code matched against the Country column, and the
            ' introductory text. Any other name leaves all three at their starting values.
            Case "United States"
                intTextParentheses = 750
                strCountryCode = "US"
                strCustomMessage = "In The United States, the Motion Picture Association of America (MPAA), through the Classification and Rating Administration (CARA), issues ratings for movies. This film-rating system is used in the U.S. and its territories to rate a film's thematic and content suitability for certain audiences. " & vbNewLine & vbNewLine & "The ratings are:" & vbNewLine & vbNewLine
            Case "United Kingdom"
                intTextParentheses = 300
                strCountryCode = "UK"
                strCustomMessage = "The British Board of Film Classification (BBFC) rates both motion pictures, videos and video games. " & vbNewLine & vbNewLine & "The current BBFC system is:" & vbNewLine & vbNewLine
            Case "South Africa"
                intTextParentheses = 800
                strCountryCode = "SA"
                strCustomMessage = "South African ratings are issued, certified and regulated by the Film and Publication Board. All broadcasters, cinemas and distributors of DVD/video and computer games must comply with the following:" & vbNewLine & vbNewLine
        End Select

        ' Scroll through g_dtFilmRating
        For intCounter = 0 To g_dtFilmRating.Rows.Count - 1
            ' Rows are kept in table order. Each matching row adds "Film_Rating {Summary}" plus a
            ' blank line, for example "PG {summary text}".
            If g_dtFilmRating.Rows(intCounter).Item("Country").ToString = strCountryCode Then
                strCustomMessage = strCustomMessage + g_dtFilmRating.Rows(intCounter).Item("Film_Rating").ToString + " {" + g_dtFilmRating.Rows(intCounter).Item("Summary").ToString + "}" & vbNewLine & vbNewLine
            End If
        Next intCounter

        ' Load the custom form
        With frmCustDialogMessage
            .Text = strCountryName & " Film Rating System"
            .lblCustMessage.Text = strCustomMessage
            ' The label height is fixed per country, so it has to be large enough for the number
            ' of ratings that country has in g_dtFilmRating.
            .lblCustMessage.Height = intTextParentheses

            ' Show the custom form
            .ShowDialog()
        End With
    End Sub

    Private Sub pbDBManager_Click(sender As System.Object, e As System.EventArgs) Handles pbDBManager.Click
        Image_Zoom()
    End Sub

    Private Sub picDBManCassVidOr_Click(sender As System.Object, e As System.EventArgs) Handles pbDBManCassVidOr.Click
        Cassette_Message()
    End Sub

    Private Sub picDBManCassAuOr_Click(sender As System.Object, e As System.EventArgs) Handles pbDBManCassAuOr.Click
        Cassette_Message()
    End Sub

    'Message to explain the difference between an original and a custom cassette when one clicks on the picture beside any cassette tab
    Public Sub Cassette_Message()
        MessageBox.Show("Original cassettes refer to cassettes that had been recorded in a studio by an expert, meant for public distribution." & vbNewLine & vbNewLine & _
                        "Custom cassettes refer to cassettes that had been recorded by a skilled or unskilled person, mainly for private use.", "Cassette Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    'Routine to zoom in on an image when the picture is clicked or when the enlarge image label is clicked 
    Public Sub Image_Zoom()
        ' Opens the selected cover image zoomed in the image viewer. The picture box and the
        ' enlarge label both call this routine.
        Dim myImage As Image

        ' An empty picture-path label is only a gate here. The image itself is loaded from
        ' OpenFileDialogDBMan.FileName, not from the label text.
        If lblDBManPicPath.Text = "" Then
            Exit Sub
        Else
            myImage = Load_Image_Copy(OpenFileDialogDBMan.FileName)

            With frmImageView
                .ActiveControl = .btnZoom
                .pbImageViewer.BackgroundImageLayout = ImageLayout.Zoom
                .pbImageViewer.BackgroundImage = myImage

                ' Show(Me) opens the viewer without blocking, owned by this form, so the Database
                ' Manager stays usable behind it.
                .Show(Me)
            End With
        End If
    End Sub

    Private Sub picDBManEnlarge_Click(sender As System.Object, e As System.EventArgs) Handles pbDBManEnlarge.Click
        Image_Zoom()
    End Sub

    Private Sub btnDVDNewMediaType_Click(sender As System.Object, e As System.EventArgs) Handles btnDVDNewMediaType.Click
        Call AddNewMediaType()
    End Sub

    Private Sub cbDVDMediaType_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbDVDMediaType.SelectedIndexChanged
        ' Index changes raised while the form is still loading are ignored, so the skip logic
        ' below runs only on user or later changes.
        If blnFormOpening = True Then Exit Sub

        ' Entries marked "<deleted>" cannot stay selected. The selection moves to the next item,
        ' or is cleared when the marker is last. Setting SelectedIndex raises this event again, so
        ' a run of markers is skipped step by step: with A, <deleted>, <deleted>, B, picking index
        ' 1 moves to 2 and then to 3.
        If cbDVDMediaType.Items.Count > 1 Then
            If cbDVDMediaType.Text = "<deleted>" Then
                If cbDVDMediaType.SelectedIndex < cbDVDMediaType.Items.Count - 1 Then
                    cbDVDMediaType.SelectedIndex += 1
                Else
                    cbDVDMediaType.SelectedIndex = -1
                End If
                Exit Sub
            End If
        End If
    End Sub

    Private Sub cbDVDFilmRating_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbDVDFilmRating.SelectedIndexChanged
        If blnFormOpening = True Then Exit Sub

        ' Same "<deleted>" skipping as the media-type box, applied to the film-rating list, with
        ' the same chained re-entry through SelectedIndex.
        If cbDVDFilmRating.Items.Count > 1 Then
            If cbDVDFilmRating.Text = "<deleted>" Then
                If cbDVDFilmRating.SelectedIndex < cbDVDFilmRating.Items.Count - 1 Then
                    cbDVDFilmRating.SelectedIndex += 1
                Else
                    cbDVDFilmRating.SelectedIndex = -1
                End If
                Exit Sub
            End If
        End If
    End Sub

    'Call routine to add new genre or media type in the options form
    Private Sub btnCDNewGenre_Click(sender As System.Object, e As System.EventArgs) Handles btnCDNewGenre.Click
        ' CD, LP and audio cassette tabs share AddNewGenreAudio, while the DVD and video cassette
        ' tabs share AddNewGenreVideo.
        Call AddNewGenreAudio()
    End Sub

    Private Sub btnDVDNewGenre_Click(sender As System.Object, e As System.EventArgs) Handles btnDVDNewGenre.Click
        Call AddNewGenreVideo()
    End Sub

    Private Sub btnLPNewGenre_Click(sender As System.Object, e As System.EventArgs) Handles btnLPNewGenre.Click
        Call AddNewGenreAudio()
    End Sub

    Private Sub btnAuCassNewGenre_Click(sender As System.Object, e As System.EventArgs) Handles btnAuCassNewGenre.Click
        Call AddNewGenreAudio()
    End Sub

    Private Sub btnViCassNewGenre_Click(sender As System.Object, e As System.EventArgs) Handles btnViCassNewGenre.Click
        Call AddNewGenreVideo()
    End Sub

    Private Sub btnDBManDVDReview_Click(sender As System.Object, e As System.EventArgs) Handles btnDVDReview.Click
        frmFilmReview.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens frmHelp on a web search for the DVD's genre. The query is star, title and the word
    ''' "genre", joined by spaces.
    ''' </summary>
    Private Sub btnDVDGenreLookup_Click(sender As System.Object, e As System.EventArgs) Handles btnDVDGenreLookup.Click
        Dim strSearch As String

        strSearch = txtDVDStar.Text & " " & txtDVDTitle.Text & " genre"
        With frmHelp
            .Text = "Webbrowser"
            ' EscapeDataString encodes spaces and reserved characters before the query is added to
            ' GOOGLE_SEARCH. For example "Tom Hanks Big genre" becomes
            ' "Tom%20Hanks%20Big%20genre".
            .WebBrowserHelp.Navigate(GOOGLE_SEARCH & Uri.EscapeDataString(strSearch))
            .Show(Me)
        End With
    End Sub

    'Activate review button if sufficient data is available
    Private Sub txtDVDTitle_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtDVDTitle.TextChanged
        If txtDVDTitle.TextLength > 0 Then
            btnDVDReview.Enabled = True
        Else
            btnDVDReview.Enabled = False
        End If
    End Sub

    'Cassettes
    Private Sub btnDBManAudCasReset_Click(sender As System.Object, e As System.EventArgs) Handles btnAudCasReset.Click
        ' Resets the audio cassette combos. Quantity goes back to its first entry, and -1 clears
        ' genre, year and country so none is selected.
        With Me
            .cbCassAuOrQty.SelectedIndex = 0
            .cbCassAuOrGenre.SelectedIndex = -1
            .cbCassAuOrYear.SelectedIndex = -1
            .cbCassAuOrCountry.SelectedIndex = -1
        End With
    End Sub

    Private Sub btnDBManVidCasReset_Click(sender As System.Object, e As System.EventArgs) Handles btnVidCasReset.Click
        With Me
            ' The video cassette quantity resets to index 1, unlike the audio tab's index 0. The
            ' other five lists are cleared with -1.
            .cbCassViOrQty.SelectedIndex = 1
            .cbCassViOrGenre.SelectedIndex = -1
            .cbCassViOrYear.SelectedIndex = -1
            .cbCassViOrCountry.SelectedIndex = -1
            .cbCassViOrRating.SelectedIndex = -1
            .cbCassViOrLabel.SelectedIndex = -1
        End With
    End Sub

    Private Sub btnDBManCasVidOrReview_Click(sender As System.Object, e As System.EventArgs) Handles btnCasVidOrReview.Click
        frmFilmReview.ShowDialog()
    End Sub

    Private Sub picCasVidRatingHelp_Click(sender As System.Object, e As System.EventArgs) Handles pbCasVidRatingHelp.Click
        Rating_Help()
    End Sub

    Private Sub txtDBManCassViOrDesc_Enter(sender As Object, e As System.EventArgs) Handles txtCassViOrDesc.Enter
        ' Selecting all of the description on entry lets typed text replace it at once.
        txtCassViOrDesc.SelectAll()
    End Sub

    'Activate review button if sufficient data is available
    Private Sub txtDBManCassViOrTitle_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtCassViOrTitle.TextChanged
        If txtCassViOrTitle.TextLength > 0 Then
            btnCasVidOrReview.Enabled = True
        Else
            btnCasVidOrReview.Enabled = False
        End If
    End Sub

    Private Sub btnViCassGenreLookup_Click(sender As System.Object, e As System.EventArgs) Handles btnViCassGenreLookup.Click
        Dim strSearch As String

        strSearch = txtCassViOrStar.Text & " " & txtCassViOrTitle.Text & " genre"
        With frmHelp
            .Text = "Webbrowser"
            .WebBrowserHelp.Navigate(GOOGLE_SEARCH & Uri.EscapeDataString(strSearch))
            .Show(Me)
        End With
    End Sub

    'Routine to write time duration of the record to a label in the Database Manager form. Relevant only to LP's
    Private Sub cbLPRevolution_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbLPRPM.SelectedIndexChanged
        ' The message depends on both the diameter and the speed, so this handler and
        ' cbLPDiameter_SelectedIndexChanged carry the same table. Whichever box changes, the label
        ' shows the same result, and any edit must be made in both.
        Dim strText As String = "Record time duration: "

        ' The label is cleared first, so a pairing not listed below, such as 12 inch at 78, leaves
        ' it blank and no stale text remains.
        Me.lblStatusDBManMessage.Text = ""

        If cbLPDiameter.Text = "12 inch (30cm)" Then
            ' Speeds are matched as exact text, including "33,3" with a comma, so the combo items
            ' must use these same strings.
            If cbLPRPM.Text = "33,3" Then
                Me.lblStatusDBManMessage.Text = strText & "45 min Long Play (LP)"
            ElseIf cbLPRPM.Text = "45" Then
                Me.lblStatusDBManMessage.Text = strText & "12-inch Single, Maxi Single, and Extended Play (EP)"
            End If
        ElseIf cbLPDiameter.Text = "10 inch (25cm)" Then
            If cbLPRPM.Text = "33,3" Then
                Me.lblStatusDBManMessage.Text = strText & "Long Play (LP)"
            ElseIf cbLPRPM.Text = "78" Then
                Me.lblStatusDBManMessage.Text = strText & "3 minutes"
            End If
        ElseIf cbLPDiameter.Text = "7 inch (17.5cm)" Then
            If cbLPRPM.Text = "33,3" Then
                ' This pairing writes its text without the "Record time duration: " prefix.
                Me.lblStatusDBManMessage.Text = "Often used for children's records in the 1960s and 1970s."
            ElseIf cbLPRPM.Text = "45" Then
                Me.lblStatusDBManMessage.Text = strText & "Single, and Extended Play (EP)"
            End If
        End If
    End Sub

    Private Sub cbLPDiameter_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbLPDiameter.SelectedIndexChanged
        Dim strText As String = "Record time duration: "

        ' Same clear-then-match table as cbLPRevolution_SelectedIndexChanged, run when the
        ' diameter changes.
        Me.lblStatusDBManMessage.Text = ""

        If cbLPDiameter.Text = "12 inch (30cm)" Then
            If cbLPRPM.Text = "33,3" Then
                Me.lblStatusDBManMessage.Text = strText & "45 min Long Play (LP)"
            ElseIf cbLPRPM.Text = "45" Then
                Me.lblStatusDBManMessage.Text = strText & "12-inch Single, Maxi Single, and Extended Play (EP)"
            End If
        ElseIf cbLPDiameter.Text = "10 inch (25cm)" Then
            If cbLPRPM.Text = "33,3" Then
                Me.lblStatusDBManMessage.Text = strText & "Long Play (LP)"
            ElseIf cbLPRPM.Text = "78" Then
                Me.lblStatusDBManMessage.Text = strText & "3 minutes"
            End If
        ElseIf cbLPDiameter.Text = "7 inch (17.5cm)" Then
            If cbLPRPM.Text = "33,3" Then
                Me.lblStatusDBManMessage.Text = "Often used for children's records in the 1960s and 1970s."
            ElseIf cbLPRPM.Text = "45" Then
                Me.lblStatusDBManMessage.Text = strText & "Single, and Extended Play (EP)"
            End If
        End If
    End Sub

    'Notes & Lyric Routines
    Private Sub btnDBManNotes_Click(sender As System.Object, e As System.EventArgs) Handles btnDBManNotes.Click
        ' Opens the notes editor for the record selected in the main grid. An existing notes file
        ' is loaded first. Any failure, such as no current row, is reported in the message box
        ' below.
        Dim strTitle As String 'Used in the caption of the form to display the correct details in notes and/or lyric form.

        Try
            ' The application path is rebuilt from strAppData and strAppName before any file path
            ' is formed from it.
            strApplicationPath = strAppData & strAppName

            With frmNoteLyric
                With .tslNoteLyricMain
                    .Image = My.Resources.notes_48
                    .Text = "Notes"
                End With

                ' Disable the find function in the popup menu and in the right click menu because it is not applicable to notes, only to lyrics
                .tsmiNoteLyricFind.Enabled = False
            End With

            ' The row index, record ID, database ID, open path and file name are all shared
            ' variables assigned here, before the dialog is shown.
            intDGVRow = MainForm.dgvMain.CurrentRow.Index
            intID = CInt(MainForm.dgvMain.Item("ID", intDGVRow).Value)
            strDBID = Determine_Database_ID()
            strOpenPath = strApplicationPath & "\Notes"
            ' The file name joins the kind, the database ID and the record ID. Record 42 gives
            ' "notes_" & strDBID & "_42.rtf" under the Notes folder.
            strFileName = "notes_" & strDBID & "_" & intID & ".rtf"
            With frmNoteLyric
                ' The print, copy, delete and select-all options are switched on only when the
                ' notes file exists. This routine never switches them off.
                If My.Computer.FileSystem.FileExists(strApplicationPath & "\Notes\" & strFileName) Then
                    strNoteLyricPrintPath = strApplicationPath & "\Notes\" & strFileName

                    ' Enable the print and copy file options in the popup menu
                    frmNoteLyric.tsmiNoteLyricCopyFile.Enabled = True
                    frmNoteLyric.tsmiNoteLyricPrint.Enabled = True
                    frmNoteLyric.tsmiNoteLyricDelFile.Enabled = True
                    frmNoteLyric.tsmiNoteLyricSelectAll.Enabled = True
                    frmNoteLyric.cmnuNLSelectAll.Enabled = True

                    .rtxtNoteLyric.LoadFile(strApplicationPath & "\Notes\" & strFileName)
                End If
                ' The caption is taken from the grid's second and third columns of the current
                ' row, joined by " - ".
                strTitle = MainForm.dgvMain.Item(MainForm.dgvMain.Columns(1).Name, intDGVRow).Value & " - " & MainForm.dgvMain.Item(MainForm.dgvMain.Columns(2).Name, intDGVRow).Value
                frmNoteLyric.lblNoteLyricRecordDetails.Text = strTitle
                ' ShowDialog blocks until the note form closes, so the Try block also covers
                ' errors raised while the modal form is open.
                .ShowDialog()
            End With
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Notes Open Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnDBManLyrics_Click(sender As System.Object, e As System.EventArgs) Handles btnDBManLyrics.Click
        ' Works like btnDBManNotes_Click, but with the Lyrics folder, the "lyrics_" file prefix
        ' and the lyrics icon, and with Find enabled.
        Dim strTitle As String 'Used in the caption of the form to display the correct details in notes and/or lyric form.

        Try
            strApplicationPath = strAppData & strAppName

            With frmNoteLyric
                With .tslNoteLyricMain
                    .Image = My.Resources.lyrics_48
                    .Text = "Lyrics"
                End With

                ' Enable the Find menu option in the right click menu because it is not applicable to notes only to lyrics
                frmNoteLyric.tsmiNoteLyricFind.Enabled = True
            End With

            intDGVRow = MainForm.dgvMain.CurrentRow.Index
            intID = CInt(MainForm.dgvMain.Item("ID", intDGVRow).Value)
            strDBID = Determine_Database_ID()
            strOpenPath = strApplicationPath & "\Lyrics"
            ' For record 42 this gives "lyrics_" & strDBID & "_42.rtf", stored under
            ' strApplicationPath\Lyrics.
            strFileName = "lyrics_" & strDBID & "_" & intID & ".rtf"

            With frmNoteLyric
                If My.Computer.FileSystem.FileExists(strApplicationPath & "\Lyrics\" & strFileName) Then
                    strNoteLyricPrintPath = strApplicationPath & "\Lyrics\" & strFileName

                    'Enable the print and copy file options in the popup menu
                    frmNoteLyric.tsmiNoteLyricCopyFile.Enabled = True
                    frmNoteLyric.tsmiNoteLyricPrint.Enabled = True
                    frmNoteLyric.tsmiNoteLyricDelFile.Enabled = True
                    frmNoteLyric.tsmiNoteLyricSelectAll.Enabled = True
                    frmNoteLyric.cmnuNLSelectAll.Enabled = True

                    .rtxtNoteLyric.LoadFile(strApplicationPath & "\Lyrics\" & strFileName)
                End If
                strTitle = MainForm.dgvMain.Item(MainForm.dgvMain.Columns(1).Name, intDGVRow).Value & " - " & MainForm.dgvMain.Item(MainForm.dgvMain.Columns(2).Name, intDGVRow).Value
                frmNoteLyric.lblNoteLyricRecordDetails.Text = strTitle
                .ShowDialog()
            End With
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Lyrics Open Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnCDGenreLookup_Click(sender As System.Object, e As System.EventArgs) Handles btnCDGenreLookup.Click
        Dim strSearch As String

        ' Audio searches add "music genre" rather than "genre". Artist and album come from the CD
        ' fields, and the query is escaped the same way as the film searches.
        strSearch = txtCDArtist.Text & " " & txtCDAlbum.Text & " music genre"
        With frmHelp
            .Text = "Webbrowser"
            .WebBrowserHelp.Navigate(GOOGLE_SEARCH & Uri.EscapeDataString(strSearch))
            .Show(Me)
        End With
    End Sub

    Private Sub btnLPGenreLookup_Click(sender As System.Object, e As System.EventArgs) Handles btnLPGenreLookup.Click
        Dim strSearch As String

        ' Same search as the CD tab, but with the LP artist and album fields.
        strSearch = txtLPArtist.Text & " " & txtLPAlbum.Text & " music genre"
        With frmHelp
            .Text = "Webbrowser"
            .WebBrowserHelp.Navigate(GOOGLE_SEARCH & Uri.EscapeDataString(strSearch))
            .Show(Me)
        End With
    End Sub

    Private Sub btnAuCassGenreLookup_Click(sender As System.Object, e As System.EventArgs) Handles btnAuCassGenreLookup.Click
        Dim strSearch As String

        ' Same search again, with the audio cassette's artist and album.
        strSearch = txtCassAuOrArtist.Text & " " & txtCassAuOrAlbum.Text & " music genre"
        With frmHelp
            .Text = "Webbrowser"
            .WebBrowserHelp.Navigate(GOOGLE_SEARCH & Uri.EscapeDataString(strSearch))
            .Show(Me)
        End With
    End Sub

    'New subroutine to be called when either the rating settings buttons on the DVD or Cassettes information tab are clicked
    Private Sub btnDVDRatingSettings_Click(sender As System.Object, e As System.EventArgs) Handles btnDVDRatingSettings.Click
        ' Panel selection is cleared and blnOptionsGeneral is set before the options dialog opens,
        ' so it can start on the general panel brought to the front.
        Call Clear_Panel_Selection()
        blnOptionsGeneral = True
        With frmOptions
            .pnlOptionsGen.BringToFront()
            .ShowDialog()
        End With

        'Empty both rating lists and fill them with the new list.
        Me.cbDVDFilmRating.Items.Clear()
        Me.cbCassViOrRating.Items.Clear()
        Call Film_Rating_Setup()
    End Sub

    Private Sub btnViCassRatingSettings_Click(sender As System.Object, e As System.EventArgs) Handles btnViCassRatingSettings.Click
        ' Same sequence as the DVD rating settings button; either tab refreshes both rating lists.
        Call Clear_Panel_Selection()
        blnOptionsGeneral = True
        With frmOptions
            .pnlOptionsGen.BringToFront()
            .ShowDialog()
        End With

        'Empty both rating lists and fill them with the new list.
        Me.cbDVDFilmRating.Items.Clear()
        Me.cbCassViOrRating.Items.Clear()
        Call Film_Rating_Setup()
    End Sub

    ' Select number of compilation disc media 
    Private Sub cbVACompMedType_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbVACompMedType.SelectedIndexChanged
        Dim strText As String = String.Empty ' Text to be displayed in the compilation no combo box
        Dim intCount As Integer

        ' Determine text to be displayed according to selected media
        Select Case cbVACompMedType.Text
            Case "Compact Disc"
                strText = "CD "
            Case "Vinyl Record"
                strText = "LP "
            Case "Cassette Tape"
                strText = "CT "
        End Select

        ' Populate cbVACompMedNr combo box with correct data
        cbVACompMedNr.Items.Clear()

        ' This fills "CD 1" to "CD 20" for a compact disc, always 20 entries.
        For intCount = 1 To 20
            cbVACompMedNr.Items.Add(strText & intCount)
        Next intCount

        ' Select the first option in the combo box
        cbVACompMedNr.SelectedIndex = 0
    End Sub

    Private Sub btnCDCompList_Click(sender As System.Object, e As System.EventArgs) Handles btnCDCompList.Click
        ' strCompAlbumCallSource must be set before View_Comp_Contents runs; it is the only thing
        ' that tells that routine which tab made the call. The LP and audio cassette buttons use
        ' "CompCallLP" and "CompCallCassAuOr".
        strCompAlbumCallSource = "CompCallCD"
        Call View_Comp_Contents()
    End Sub

    Private Sub btnLPCompList_Click(sender As System.Object, e As System.EventArgs) Handles btnLPCompList.Click
        strCompAlbumCallSource = "CompCallLP"
        Call View_Comp_Contents()
    End Sub

    Private Sub btnAudCasCompList_Click(sender As System.Object, e As System.EventArgs) Handles btnAudCasCompList.Click
        strCompAlbumCallSource = "CompCallCassAuOr"
        Call View_Comp_Contents()
    End Sub
#End Region


End Class
