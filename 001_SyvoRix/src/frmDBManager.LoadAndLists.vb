' Prepares the database manager form and handles its lists, images and checks. On load it fills
' the year lists, binds the lookup combo boxes to shared global DataTables and builds the film
' rating lists from the stored default. It then reads strLoadedDB from the main form's label,
' leaves only that collection's tab page enabled and, when the update button is enabled, copies
' the main grid's current row into the page. While blnFormOpening is True, the
' SelectedIndexChanged handlers, which step past '<deleted>' entries, do nothing. Image selection
' feeds a path label that CopyImage uses to copy the file into the application's images folder.
Imports System.IO

Partial Public Class frmDBManager
    Inherits System.Windows.Forms.Form

    '----- Clear various parts of the form when it closes
    Private Sub frmDBManager_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Both FilmReview_Clear and FilmReview_Variable_Reset are run on close, because
        ' DetermineOpenDatabase writes review values into variables (strReviewText,
        ' strReviewSummary, intStarCount) as well as controls.
        ClearListEditorConnections()
        ClearTextBoxes()
        FilmReview_Clear()
        FilmReview_Variable_Reset()
    End Sub
    
    '----- Set up the drop-down lists and load the main database
    Private Sub frmDBManager_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load runs in a fixed order: fill the year lists and reset controls, fill the list
        ' tables, bind the combo boxes, build the rating lists, set tooltips and focus, and
        ' finally show and fill the loaded collection's page. Any exception skips the remaining
        ' steps and is reported in a message box.
        Try
            ' While this flag is True, every SelectedIndexChanged handler below returns at once.
            ' Binding DataSources and writing the stored record into the combos therefore does not
            ' trigger the '<deleted>' skipping or the wishlist media lookup.
            blnFormOpening = True

            '----- Populate release date drop-down list
            With Me
                ' The year lists are emptied before the loop, so running the load again does not
                ' add each year a second time.
                .cbCDYear.Items.Clear()
                .cbDVDYear.Items.Clear()
                .cbLPYear.Items.Clear()
                .cbCassAuOrYear.Items.Clear()
                .cbCassViOrYear.Items.Clear()

                ' Each of the five year lists gets the same 151 integer items, 1900 through 2050
                ' inclusive, so the index is the year minus 1900. For example, index 0 is 1900 and
                ' index 100 is 2000.
                For intYear As Integer = 1900 To 2050
                    .cbCDYear.Items.Add(intYear)
                    .cbDVDYear.Items.Add(intYear)
                    .cbLPYear.Items.Add(intYear)
                    .cbCassAuOrYear.Items.Add(intYear)
                    .cbCassViOrYear.Items.Add(intYear)
                Next

                '----- Clear the film rating drop-down lists
                .cbDVDFilmRating.Items.Clear()
                ' Film_Rating_Setup only appends to these two lists, so they must be empty before
                ' it runs, or each rating would appear twice.
                .cbCassViOrRating.Items.Clear()

                '----- Clear the compilation drop-down
                .cbVACompAlbum.Items.Clear()
                .cbVACompAlbum.Items.Clear()

                '----- Set up other fields
                .txtCassViOrDesc.Clear()
                .lblStatusDBManMessage.Text = ""

                '----- Disable certain controls
                .checkDBManagerRetainImage.Enabled = False

                '----- Reset control values
                .checkDBManagerRetainImage.CheckState = CheckState.Unchecked

                ' The compilation boxes start ticked. When an existing record is edited,
                ' DetermineOpenDatabase overwrites them from the VA_Compilation column.
                .checkCDCompilation.CheckState = CheckState.Checked
                .checkLPCompilation.CheckState = CheckState.Checked
                .checkCTCompilation.CheckState = CheckState.Checked
            End With

            '----- Fill list data tables
            FillListDataTables()

            With Me
                ' Several combo boxes share one DataTable; for example, g_dtCountries feeds five
                ' of them. DisplayMember names the column shown, so each name must match a column
                ' of the bound table.
                .cbCDGenre.DataSource = g_dtGenreAudio
                .cbCDGenre.DisplayMember = "Genre_Audio"

                .cbLPGenre.DataSource = g_dtGenreAudio
                .cbLPGenre.DisplayMember = "Genre_Audio"

                .cbDVDGenre.DataSource = g_dtGenreVideo
                .cbDVDGenre.DisplayMember = "Genre_Video"

                .cbCDDistributor.DataSource = g_dtDistributors
                .cbCDDistributor.DisplayMember = "Distributors"

                .cbLPDistributor.DataSource = g_dtDistributors
                .cbLPDistributor.DisplayMember = "Distributors"

                .cbDVDLabel.DataSource = g_dtLabels
                .cbDVDLabel.DisplayMember = "Labels"

                .cbCassViOrLabel.DataSource = g_dtLabels
                .cbCassViOrLabel.DisplayMember = "Labels"

                .cbCassAuOrGenre.DataSource = g_dtGenreAudio
                .cbCassAuOrGenre.DisplayMember = "Genre_Audio"

                .cbCassViOrGenre.DataSource = g_dtGenreVideo
                .cbCassViOrGenre.DisplayMember = "Genre_Video"

                .cbWLList.DataSource = g_dtWLList
                .cbWLList.DisplayMember = "Wishlists"

                .cbDVDMediaType.DataSource = g_dtMediaType
                .cbDVDMediaType.DisplayMember = "Media_Type"

                .cbCDCountry.DataSource = g_dtCountries
                .cbCDCountry.DisplayMember = "Country"

                .cbDVDCountry.DataSource = g_dtCountries
                .cbDVDCountry.DisplayMember = "Country"

                .cbLPCountry.DataSource = g_dtCountries
                .cbLPCountry.DisplayMember = "Country"

                .cbCassAuOrCountry.DataSource = g_dtCountries
                .cbCassAuOrCountry.DisplayMember = "Country"

                .cbCassViOrCountry.DataSource = g_dtCountries
                .cbCassViOrCountry.DisplayMember = "Country"

                ' The lists are cleared after binding because assigning a DataSource makes a combo
                ' box show its first row. ClearComboBoxes is passed in as a delegate.
                ClearBoundLists(AddressOf ClearComboBoxes)

                ' The DVD media type starts with no selection, while the compilation media type
                ' starts on its first entry.
                .cbDVDMediaType.SelectedIndex = -1
                .cbVACompMedType.SelectedIndex = 0
            End With

            '----- Set rating levels from user selection
            Film_Rating_Setup()

            '----- Setup tooltips
            With ToolTipDBMan
                .SetToolTip(btnCDNewDistributor, "Add a new distributor")
                .SetToolTip(btnCDNewGenre, "Add new genre")

                .SetToolTip(btnDVDNewLabel, "Add a new label")
                .SetToolTip(btnDVDNewGenre, "Add new genre")
                .SetToolTip(btnDVDNewMediaType, "Add new media type")

                .SetToolTip(btnLPNewDistributor, "Add a new distributor")
                .SetToolTip(btnLPNewGenre, "Add new genre")

                .SetToolTip(btnAuCassNewGenre, "Add new genre")

                .SetToolTip(btnViCassNewGenre, "Add new genre")

                .SetToolTip(checkDBManagerRetainImage, "Check this box to retain a selected image when adding various song titles for the same album")

                .SetToolTip(btnCDReset, "Reset the Distributor, Genre and Release Year")
                .SetToolTip(btnDVDReset, "Reset the Label, Genre, Release Year, Media Type and Film Rating")
                .SetToolTip(btnLPReset, "Reset the Distributor, Genre and Release Year")
                .SetToolTip(btnAudCasReset, "Reset the Genre and Release Year")
                .SetToolTip(btnVidCasReset, "Reset the Genre, Release Year and Film Rating")

                .SetToolTip(btnWLNewList, "Add a new wishlist")

                .SetToolTip(btnDBManGetImage, "Select the cover art image for this record")
                .SetToolTip(btnDBManRemImage, "Remove the image from this record")

                .SetToolTip(btnDVDReview, "Review this film")

                .SetToolTip(btnCDGenreLookup, "Google search artist + album (audio genre)")
                .SetToolTip(btnDVDGenreLookup, "Google search star + title (video genre)")
                .SetToolTip(btnLPGenreLookup, "Google search artist + album (audio genre)")
                .SetToolTip(btnAuCassGenreLookup, "Google search artist + album (audio genre)")
                .SetToolTip(btnViCassGenreLookup, "Google search star + title (video genre)")

                .SetToolTip(cbCDCDQty, "How many discs in this album?")
                .SetToolTip(cbDVDQty, "How many discs in this set?")
                .SetToolTip(cbLPLPQty, "How many records in this album?")
                .SetToolTip(cbCassAuOrQty, "How many cassettes in this album?")
                .SetToolTip(cbCassViOrQty, "How many cassettes in this set?")

                .SetToolTip(pbDBManEnlarge, "View larger image")
                .SetToolTip(pbDVDRatingHelp, "About film ratings")
                .SetToolTip(btnDVDRatingSettings, "Change film rating settings")
                .SetToolTip(btnViCassRatingSettings, "Change film rating settings")

                .SetToolTip(cbVACompMedType, "The media type of the current item")

                .SetToolTip(btnCDCompList, "View contents of compilation album")
                .SetToolTip(btnLPCompList, "View contents of compilation album")
                .SetToolTip(btnAudCasCompList, "View contents of compilation album")
            End With

            '----- Set up the active control according to what is loaded
            SetFocusToControl()

            '----- Load the database loaded in the main screen
            DetermineOpenDatabase()

            ' The flag is reset only after DetermineOpenDatabase has written the record's values.
            ' This keeps the selection handlers from changing those values.
            blnFormOpening = False
        Catch ex As Exception
            ' Only the exception text is shown. The form stays open with whatever steps finished
            ' before the failure.
            MessageBox.Show("Error: " & ex.Message, "Database Manager Load Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '----- Fill the film rating lists for the default rating system
    Private Sub Film_Rating_Setup()
        ' Stays Nothing when the stored default is not one of the three names matched below.
        Dim strFilmRatingLevel As String = Nothing
        ' The full country name from the settings is used in the labels. The two-letter code
        ' chosen below is compared with the Country column of g_dtFilmRating.
        Dim strFilmRatingDefault As String = My.Settings.FilmRatingDefault

        '----- Determine the filter level based on stored default film rating
        Select Case strFilmRatingDefault
            Case "United States"        '----- US rating system
                strFilmRatingLevel = "US"
            Case "United Kingdom"       '----- UK rating system
                strFilmRatingLevel = "UK"
            Case "South Africa"         '----- SA rating system
                strFilmRatingLevel = "SA"
        End Select

        '----- Add all film ratings to list
        For intLoopRate As Integer = 0 To g_dtFilmRating.Rows.Count - 1
            ' Rows keep their table order, and each matching Film_Rating goes into both the disc
            ' list and the video cassette list, so the two lists hold the same entries. For
            ' example, with 'United Kingdom' stored, only rows whose Country is 'UK' are added.
            If g_dtFilmRating.Rows(intLoopRate).Item("Country").ToString = strFilmRatingLevel Then
                cbDVDFilmRating.Items.Add(g_dtFilmRating.Rows(intLoopRate).Item("Film_Rating").ToString)
                cbCassViOrRating.Items.Add(g_dtFilmRating.Rows(intLoopRate).Item("Film_Rating").ToString)
            End If
        Next

        '----- Add non-rated to list
        With Me
            ' These two fixed entries are added after the country's ratings, so they are always
            ' the last two items of each list.
            .cbDVDFilmRating.Items.Add("NOT RATED")
            .cbDVDFilmRating.Items.Add("EXEMPT")

            .cbCassViOrRating.Items.Add("NOT RATED")
            .cbCassViOrRating.Items.Add("EXEMPT")

            ' Shows the stored name, for example 'Film Rating (South Africa):'.
            .lblDVDRating.Text = "Film Rating (" & strFilmRatingDefault & "):"
            .lblCassViOrRating.Text = "Film Rating (" & strFilmRatingDefault & "):"
        End With
    End Sub

    '----- Add a new distributor
    Private Sub btnLPNewDistributor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLPNewDistributor.Click
        ' Both distributor buttons run the same routine, and the CD and LP distributor lists are
        ' both bound to g_dtDistributors.
        AddNewDistributor()
    End Sub

    '----- Add a new distributor
    Private Sub btnCDNewDistributor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCDNewDistributor.Click
        AddNewDistributor()
    End Sub

    '----- Add a new label
    Private Sub btnDVDNewLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDVDNewLabel.Click
        ' The disc and video cassette label buttons share AddNewLabel, just as both label lists
        ' share g_dtLabels.
        AddNewLabel()
    End Sub

    '----- Add a new label
    Private Sub btnViCassNewLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViCassNewLabel.Click
        AddNewLabel()
    End Sub

    '----- Add a new wishlist
    Private Sub btnDBManWLNewList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWLNewList.Click
        ' cbWLList draws its list names from g_dtWLList, and its handler below reads the Media
        ' column of that table.
        AddNewWishlist()
    End Sub

    '----- Determine what is currently loaded and set the focus accordingly
    Private Sub SetFocusToControl()
        '----- Determine what is currently loaded
        strLoadedDB = My.Forms.MainForm.lblLoadedDB.Text

        ' The label text must match one of these cases exactly. Otherwise no focus is set here.
        ' Each case focuses the first entry field of the page that DetermineOpenDatabase will
        ' show.
        Select Case strLoadedDB
            Case "Various Artists CD Collection Track Index"
                '----- VA Compilation Track Collection
                Me.ActiveControl = txtVACompTitle
            Case "CD Collection Index"
                '----- CD Collection
                Me.ActiveControl = txtCDArtist
            Case "Video Disc Index"
                '----- DVD Collection
                Me.ActiveControl = txtDVDStar
            Case "Vinyl Record Collection Index"
                '----- Vinyl Record Collection
                Me.ActiveControl = txtLPArtist
            Case "Original Audio Cassette Index"
                '----- Audio Cassette Collection
                Me.ActiveControl = txtCassAuOrArtist
            Case "Original Video Cassette Index"
                '----- Video Cassette Collection
                Me.ActiveControl = txtCassViOrStar
            Case "Wishlists"
                '----- Wishlists
                Me.ActiveControl = txtWLArtist
        End Select
    End Sub

    '----- Show the page of the loaded collection and, when editing, fill it from the selected record
    Private Sub DetermineOpenDatabase()
        ' Stays empty for an unlisted collection name. No page is then selected, and the loop
        ' below disables every page.
        Dim strPage As String = ""

        '----- Determine what is currently loaded
        strLoadedDB = My.Forms.MainForm.lblLoadedDB.Text

        ' Maps the main form's collection name to its tab page Name. These names must match the
        ' keys tested in tcDatabaseManager_Selecting.
        Select Case strLoadedDB
            Case "Various Artists CD Collection Track Index"
                strPage = "tpCompSong"
            Case "CD Collection Index"
                strPage = "tpCDCol"
            Case "Video Disc Index"
                strPage = "tpDVDCol"
            Case "Vinyl Record Collection Index"
                strPage = "tpLPCol"
            Case "Original Audio Cassette Index"
                strPage = "tpCassAudOri"
            Case "Original Video Cassette Index"
                strPage = "tpCassVidOri"
            Case "Wishlists"
                strPage = "tpWishlist"
        End Select

        '----- Select the page while every page is enabled, then disable the others, so that
        '----- tcDatabaseManager_Selecting keeps the user on this page
        With tcDatabaseManager
            ' With every page enabled, no condition in tcDatabaseManager_Selecting holds, so the
            ' programmatic selection on the next line is not cancelled.
            For Each tpPage As TabPage In .TabPages
                tpPage.Enabled = True
            Next
            If strPage <> "" Then .SelectedTab = .TabPages(strPage)
            For Each tpPage As TabPage In .TabPages
                ' Only the page whose Name equals strPage stays enabled. From here on, the
                ' Selecting handler blocks any switch away from it.
                tpPage.Enabled = (tpPage.Name = strPage)
            Next
        End With

        '----- Adding a record starts from empty fields
        If btnDBManUpdate.Enabled = False Then Exit Sub

        '----- Fill the page from the record selected in the main screen; btnDBManUpdate writes it back
        With My.Forms.MainForm.dgvMain.CurrentRow
            ' CurrentRow is the main grid's selected row, and each Cells name must be a column of
            ' the loaded collection's grid. Values go through ToString, so database nulls become
            ' empty text.
            Select Case strLoadedDB
                Case "Various Artists CD Collection Track Index"
                    txtVACompTitle.Text = .Cells("Song_Title").Value.ToString
                    txtVACompArtist.Text = .Cells("Artist").Value.ToString
                    cbVACompAlbum.Text = .Cells("Album").Value.ToString
                    txtVACompComposer.Text = .Cells("Composer").Value.ToString
                    ' The media number starts with the media code, e.g. "LP 2"; choosing the media
                    ' type refills the number list with that code.
                    Select Case Strings.Left(.Cells("Media_Nr").Value.ToString, 2)
                        ' For example, 'CT 3' begins with 'CT' and selects Cassette Tape. Anything
                        ' that begins with neither 'LP' nor 'CT', such as 'CD 12', falls to
                        ' Compact Disc.
                        Case "LP"
                            cbVACompMedType.Text = "Vinyl Record"
                        Case "CT"
                            cbVACompMedType.Text = "Cassette Tape"
                        Case Else
                            cbVACompMedType.Text = "Compact Disc"
                    End Select
                    ' Written after the media type, whose change refills this list, so the stored
                    ' number is the text left showing.
                    cbVACompMedNr.Text = .Cells("Media_Nr").Value.ToString
                    ' Personal_Rec must read exactly 'Yes' to tick the box; any other text leaves
                    ' it unticked.
                    checkVACDPersRec.Checked = (.Cells("Personal_Rec").Value.ToString = "Yes")
                Case "CD Collection Index"
                    txtCDArtist.Text = .Cells("Artist").Value.ToString
                    txtCDAlbum.Text = .Cells("Album").Value.ToString
                    txtCDComposer.Text = .Cells("Composer").Value.ToString
                    txtCDCatalogNr.Text = .Cells("Catalog_Number").Value.ToString
                    cbCDDistributor.Text = .Cells("Distributor").Value.ToString
                    cbCDGenre.Text = .Cells("Genre").Value.ToString
                    cbCDCDQty.Text = .Cells("CD_Count").Value.ToString
                    cbCDYear.Text = .Cells("Release_Year").Value.ToString
                    cbCDCountry.Text = .Cells("Country").Value.ToString
                    checkCDPersRec.Checked = (.Cells("Personal_Rec").Value.ToString = "Yes")
                    ' Any non-empty VA_Compilation value ticks the box; an empty one clears the
                    ' tick set during load.
                    checkCDCompilation.Checked = (.Cells("VA_Compilation").Value.ToString <> "")
                Case "Video Disc Index"
                    txtDVDStar.Text = .Cells("Starring").Value.ToString
                    txtDVDTitle.Text = .Cells("Title").Value.ToString
                    txtDVDDirProd.Text = .Cells("Director_Producer").Value.ToString
                    txtDVDCatalogNr.Text = .Cells("Catalog_Number").Value.ToString
                    cbDVDLabel.Text = .Cells("Label").Value.ToString
                    cbDVDGenre.Text = .Cells("Genre").Value.ToString
                    cbDVDQty.Text = .Cells("Disc_Count").Value.ToString
                    cbDVDYear.Text = .Cells("Release_Year").Value.ToString
                    cbDVDCountry.Text = .Cells("Country").Value.ToString
                    cbDVDMediaType.Text = .Cells("Media_Type").Value.ToString
                    cbDVDFilmRating.Text = .Cells("Rating").Value.ToString
                    checkDVDPersRec.Checked = (.Cells("Personal_Rec").Value.ToString = "Yes")
                Case "Vinyl Record Collection Index"
                    txtLPArtist.Text = .Cells("Artist").Value.ToString
                    txtLPAlbum.Text = .Cells("Album").Value.ToString
                    txtLPComposer.Text = .Cells("Composer").Value.ToString
                    txtLPCatalogNr.Text = .Cells("Catalog_Number").Value.ToString
                    cbLPDistributor.Text = .Cells("Distributor").Value.ToString
                    cbLPGenre.Text = .Cells("Genre").Value.ToString
                    cbLPLPQty.Text = .Cells("LP_Count").Value.ToString
                    cbLPYear.Text = .Cells("Release_Year").Value.ToString
                    cbLPCountry.Text = .Cells("Country").Value.ToString
                    cbLPDiameter.Text = .Cells("Diameter").Value.ToString
                    cbLPRPM.Text = .Cells("RPM").Value.ToString
                    checkLPCompilation.Checked = (.Cells("VA_Compilation").Value.ToString <> "")
                Case "Original Audio Cassette Index"
                    txtCassAuOrArtist.Text = .Cells("Artist").Value.ToString
                    txtCassAuOrAlbum.Text = .Cells("Album").Value.ToString
                    txtCassAuOrComposer.Text = .Cells("Composer").Value.ToString
                    cbCassAuOrGenre.Text = .Cells("Genre").Value.ToString
                    cbCassAuOrQty.Text = .Cells("Tape_Count").Value.ToString
                    cbCassAuOrYear.Text = .Cells("Release_Year").Value.ToString
                    cbCassAuOrCountry.Text = .Cells("Country").Value.ToString
                    ' Any non-empty On_Disc value ticks this box, the same box that
                    ' btnDBManAudCasCDCheck_Click sets from the CD collection.
                    checkCassAuOrDiscStatus.Checked = (.Cells("On_Disc").Value.ToString <> "")
                    checkCTCompilation.Checked = (.Cells("VA_Compilation").Value.ToString <> "")
                Case "Original Video Cassette Index"
                    txtCassViOrStar.Text = .Cells("Starring").Value.ToString
                    txtCassViOrTitle.Text = .Cells("Title").Value.ToString
                    txtCassViOrDirProd.Text = .Cells("Director_Producer").Value.ToString
                    txtCassViOrDesc.Text = .Cells("Description").Value.ToString
                    cbCassViOrLabel.Text = .Cells("Label").Value.ToString
                    cbCassViOrGenre.Text = .Cells("Genre").Value.ToString
                    cbCassViOrQty.Text = .Cells("Tape_Count").Value.ToString
                    cbCassViOrYear.Text = .Cells("Release_Year").Value.ToString
                    cbCassViOrCountry.Text = .Cells("Country").Value.ToString
                    cbCassViOrRating.Text = .Cells("Rating").Value.ToString
                    checkCassViOrDiscStatus.Checked = (.Cells("On_Disc").Value.ToString <> "")
                Case "Wishlists"
                    cbWLList.Text = .Cells("List_Name").Value.ToString
                    ' The list's media type is set here, as the list's selection handler is off
                    ' while the form opens.
                    lblWLMedia.Text = .Cells("Media").Value.ToString
                    txtWLArtist.Text = .Cells("Artist").Value.ToString
                    txtWLTitle.Text = .Cells("Title").Value.ToString
                    txtWLAlbum.Text = .Cells("Info").Value.ToString
            End Select

            '----- The stored review is kept unless the film review changes it before the update
            If strLoadedDB = "Video Disc Index" Or strLoadedDB = "Original Video Cassette Index" Then
                ' Only the two video collections read review columns here. Their values go into
                ' shared variables rather than controls.
                strReviewText = .Cells("Review").Value.ToString
                strReviewSummary = .Cells("Summary").Value.ToString
                ' A null Stars cell leaves intStarCount with whatever it held before. A non-null
                ' value is converted to Integer implicitly.
                If Not IsDBNull(.Cells("Stars").Value) Then intStarCount = .Cells("Stars").Value
            End If

            '----- The stored cover art; CopyImage leaves an unchanged path as it is
            lblDBManPicPath.Text = .Cells("Cover_Art").Value.ToString
            ' A stored path to a missing file shows no image, but the label still keeps that
            ' stored path.
            If lblDBManPicPath.Text <> "" AndAlso File.Exists(lblDBManPicPath.Text) Then
                pbDBManager.BackgroundImageLayout = ImageLayout.Zoom
                ' The picture is zoomed to fit, the same layout that btnDBManGetImage_Click uses.
                pbDBManager.BackgroundImage = Load_Image_Copy(lblDBManPicPath.Text)
                ' Image_Zoom opens the image from the dialog's file name.
                OpenFileDialogDBMan.FileName = lblDBManPicPath.Text
            End If
        End With
    End Sub

    '----- Reset the selected controls for CD Collection
    Private Sub btnDBManCDReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCDReset.Click
        With Me
            ' The CD reset puts the disc count on its first entry and clears the other selections.
            ' Text boxes are left as they are.
            .cbCDCDQty.SelectedIndex = 0
            .cbCDDistributor.SelectedIndex = -1
            .cbCDGenre.SelectedIndex = -1
            .cbCDYear.SelectedIndex = -1
            .cbCDCountry.SelectedIndex = -1
        End With
    End Sub

    '----- Reset the selected controls for DVD Collection (V1.3.2.3)
    Private Sub btnDBManDVDReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDVDReset.Click
        With Me
            ' The DVD reset selects the second quantity entry, where the other resets pick the
            ' first.
            .cbDVDQty.SelectedIndex = 1
            .cbDVDLabel.SelectedIndex = -1
            .cbDVDGenre.SelectedIndex = -1
            .cbDVDYear.SelectedIndex = -1
            .cbDVDCountry.SelectedIndex = -1
            .cbDVDMediaType.SelectedIndex = -1
            .cbDVDFilmRating.SelectedIndex = -1
        End With
    End Sub

    '----- Reset the selected controls for vinyl Record Collection
    Private Sub btnDBManLPReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLPReset.Click
        With Me
            ' Besides the shared pattern, the vinyl reset also clears diameter, RPM and the status
            ' message.
            .cbLPLPQty.SelectedIndex = 0
            .cbLPDistributor.SelectedIndex = -1
            .cbLPGenre.SelectedIndex = -1
            .cbLPYear.SelectedIndex = -1
            .cbLPCountry.SelectedIndex = -1
            .cbLPDiameter.SelectedIndex = -1
            .cbLPRPM.SelectedIndex = -1
            .lblStatusDBManMessage.Text = ""    '----- V1.3.9.0
        End With
    End Sub

    '----- Copy the image to the application's Images directory
    Private Sub CopyImage(ByVal strCoverArtPath As String)
        ' This folder is joined onto strAppData, then the source file name is added. For example,
        ' a source of 'C:\Pics\a.jpg' gives strAppData & '\SyvoRix\Images\a.jpg'.
        Dim strImageFolder As String = "\SyvoRix\Images\"

        Try
            ' An empty label means no image, as after btnDBManRemImage_Click or a cancelled image
            ' dialog, so nothing is copied.
            If Len(lblDBManPicPath.Text) > 0 Then
                ' strImageSource, intFileNameStart, strImageFileName and strImageDestination are
                ' shared fields. They are filled here, before any of the early exits below.
                strImageSource = lblDBManPicPath.Text
                ' InStrRev gives the 1-based position of the last folder separator ("\" on
                ' Windows, "/" on Linux), or 0 when there is none, in which case the whole path is
                ' kept. Example: "C:\Pics\a.jpg" has length 13 with its last "\" at 8, so Right
                ' takes 5 characters, "a.jpg".
                intFileNameStart = InStrRev(strImageSource, Path.DirectorySeparatorChar)
                strImageFileName = Microsoft.VisualBasic.Right(strImageSource, Len(strImageSource) - intFileNameStart)
                strImageDestination = strAppData & strImageFolder & strImageFileName

                ' When the caller passes the path the label already holds, the image is treated as
                ' unchanged. Nothing is copied, and the label keeps that path.
                If strCoverArtPath = lblDBManPicPath.Text Then
                    Exit Sub
                End If

                ' A missing source is reported, and the label keeps the source path.
                If Not My.Computer.FileSystem.FileExists(strImageSource) Then
                    MessageBox.Show("The image could not be found.", "Image Not Found", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                ' Creates the images folder the first time an image is copied.
                If Not My.Computer.FileSystem.DirectoryExists(strAppData & strImageFolder) Then
                    My.Computer.FileSystem.CreateDirectory(strAppData & strImageFolder)
                End If

                ' A source that already lies at the destination needs no copy.
                If String.Equals(Path.GetFullPath(strImageSource), Path.GetFullPath(strImageDestination), StringComparison.OrdinalIgnoreCase) Then
                    ' Full paths are compared, ignoring case, so an image that already sits in the
                    ' images folder keeps its path and is not copied onto itself.
                    lblDBManPicPath.Text = strImageDestination
                    Exit Sub
                End If

                ' If the user answers No, the label keeps the source path and no file is written.
                ' On Yes, the old file is deleted first, because File.Copy without the overwrite
                ' argument fails when the destination exists.
                If My.Computer.FileSystem.FileExists(strImageDestination) Then
                    '----- A file of the same name already exists, ask if it must be replaced
                    If MessageBox.Show("There is already an image file with the same name [" & strImageDestination & "] in this location. Do you want to replace it?", "Image File Exist", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then
                        '----- Do not overwrite the file
                        Exit Sub
                    End If

                    '----- Overwrite the file
                    File.Delete(strImageDestination)
                End If

                '----- Set the destination directory
                lblDBManPicPath.Text = strImageDestination

                '----- Copy the file to the user's application folder
                File.Copy(strImageSource, strImageDestination)
            End If
        Catch ex As Exception
            If Err.Number <> 57 Then
                MessageBox.Show("Error: " & ex.Message, "Image Copy Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try
    End Sub

    '----- Retrieve a selected image
    '-----(v1.3.9.0 - Updated with improved conversion methods)
    Private Sub btnDBManGetImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDBManGetImage.Click
        ' Holds the image returned by Load_Image_Copy before it is shown in the picture box.
        Dim imgLocalImage As Image

        Try
            With OpenFileDialogDBMan
                .Title = "Select Image File"
                ' The dialog is reset each time it is used: the file name is emptied, three image
                ' filters are set and JPEG is selected first.
                .FileName = ""
                .Filter = "JPEG Files|*.jpg|GIF Files|*.gif|BMP Files|*.bmp"
                .FilterIndex = 1
            End With

            With Me
                '-----(1.3.9.0)
                If OpenFileDialogDBMan.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
                    ' The picture shows the image from Load_Image_Copy. The label keeps the
                    ' original file path, which CopyImage reads as its source.
                    imgLocalImage = Load_Image_Copy(OpenFileDialogDBMan.FileName)

                    .pbDBManager.BackgroundImageLayout = ImageLayout.Zoom

                    .pbDBManager.BackgroundImage = imgLocalImage

                    .lblDBManPicPath.Text = OpenFileDialogDBMan.FileName
                Else
                    ' Cancelling the dialog removes any current image and clears its path, the
                    ' same result as btnDBManRemImage_Click.
                    .lblDBManPicPath.Text = ""

                    .pbDBManager.BackgroundImageLayout = ImageLayout.Center
                    .pbDBManager.BackgroundImage = My.Resources.no_image_72
                End If
            End With
        Catch ex As Exception
            ' A file that cannot be loaded as an image ends up here. The picture and label keep
            ' whatever they held before the failing step.
            MessageBox.Show("Error: " & ex.Message, "Database Manager Get Image Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    
    '----- Remove loaded image
    '-----(1.3.9.0 - Updated with improved methods)
    Private Sub btnDBManRemImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDBManRemImage.Click
        ' Clearing the path is what marks the record as having no image, since CopyImage does
        ' nothing for an empty label.
        With Me
            .lblDBManPicPath.Text = ""

            .pbDBManager.BackgroundImageLayout = ImageLayout.Center
            .pbDBManager.BackgroundImage = My.Resources.no_image_72
        End With
    End Sub

    '----- Determine selected list media type
    '-----(v1.3.3.0 - Added new ComboBox SelectedIndexChanged events)
    Private Sub cbDBManWLList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbWLList.SelectedIndexChanged
        Dim intIndex As Integer

        ' Skipped during load, because DetermineOpenDatabase sets lblWLMedia itself.
        If blnFormOpening = True Then
            Exit Sub
        End If

        ' A list with one item or none has nowhere to move. A selected '<deleted>' entry moves the
        ' selection one step down, which raises this handler again, so a run of such entries is
        ' stepped over one by one. For example, with Rock, <deleted>, Jazz, choosing index 1 ends
        ' on Jazz. A '<deleted>' entry in the last position stays selected.
        If cbWLList.Items.Count > 1 Then
            If cbWLList.Text = "<deleted>" AndAlso cbWLList.SelectedIndex < cbWLList.Items.Count - 1 Then
                cbWLList.SelectedIndex += 1
            End If
        End If

        '----- Reset the media type text
        lblWLMedia.Text = ""

        '----- Determine the media type
        intIndex = CInt(cbWLList.SelectedIndex.ToString)

        ' The combo index is used as the row index into g_dtWLList, the table the combo is bound
        ' to. An entry that could not be skipped leaves the media label empty.
        If intIndex > -1 Then
            If g_dtWLList.Rows(intIndex).Item("Wishlists").ToString = "<deleted>" Then
                Exit Sub
            End If
            lblWLMedia.Text = g_dtWLList.Rows(intIndex).Item("Media").ToString
        End If
    End Sub
    ''' <summary>
    ''' Uses the same '&lt;deleted&gt;' step-over as the wishlist handler, for the CD distributor
    ''' list. No other state changes.
    ''' </summary>
    Private Sub cbCDDistributor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCDDistributor.SelectedIndexChanged
        If blnFormOpening = True Then
            Exit Sub
        End If

        If cbCDDistributor.Items.Count > 1 Then
            If cbCDDistributor.Text = "<deleted>" AndAlso cbCDDistributor.SelectedIndex < cbCDDistributor.Items.Count - 1 Then cbCDDistributor.SelectedIndex += 1
        End If
    End Sub
    ''' <summary>
    ''' Steps past '&lt;deleted&gt;' entries in the CD genre list, which is bound to g_dtGenreAudio.
    ''' </summary>
    Private Sub cbCDGenre_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCDGenre.SelectedIndexChanged
        If blnFormOpening = True Then
            Exit Sub
        End If

        If cbCDGenre.Items.Count > 1 Then
            If cbCDGenre.Text = "<deleted>" AndAlso cbCDGenre.SelectedIndex < cbCDGenre.Items.Count - 1 Then cbCDGenre.SelectedIndex += 1
        End If
    End Sub
    ''' <summary>
    ''' Steps past '&lt;deleted&gt;' entries in the DVD label list, which is bound to g_dtLabels.
    ''' </summary>
    Private Sub cbDVDLabel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDVDLabel.SelectedIndexChanged
        If blnFormOpening = True Then
            Exit Sub
        End If

        If cbDVDLabel.Items.Count > 1 Then
            If cbDVDLabel.Text = "<deleted>" AndAlso cbDVDLabel.SelectedIndex < cbDVDLabel.Items.Count - 1 Then cbDVDLabel.SelectedIndex += 1
        End If
    End Sub
    ''' <summary>
    ''' Steps past '&lt;deleted&gt;' entries in the DVD genre list, which is bound to
    ''' g_dtGenreVideo.
    ''' </summary>
    Private Sub cbDVDGenre_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDVDGenre.SelectedIndexChanged
        If blnFormOpening = True Then
            Exit Sub
        End If

        If cbDVDGenre.Items.Count > 1 Then
            If cbDVDGenre.Text = "<deleted>" AndAlso cbDVDGenre.SelectedIndex < cbDVDGenre.Items.Count - 1 Then cbDVDGenre.SelectedIndex += 1
        End If
    End Sub
    ''' <summary>
    ''' Steps past '&lt;deleted&gt;' entries in the LP distributor list, which is bound to
    ''' g_dtDistributors.
    ''' </summary>
    Private Sub cbLPDistributor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbLPDistributor.SelectedIndexChanged
        If blnFormOpening = True Then
            Exit Sub
        End If

        If cbLPDistributor.Items.Count > 1 Then
            If cbLPDistributor.Text = "<deleted>" AndAlso cbLPDistributor.SelectedIndex < cbLPDistributor.Items.Count - 1 Then cbLPDistributor.SelectedIndex += 1
        End If
    End Sub
    ''' <summary>
    ''' Steps past '&lt;deleted&gt;' entries in the LP genre list, which is bound to g_dtGenreAudio.
    ''' </summary>
    Private Sub cbLPGenre_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbLPGenre.SelectedIndexChanged
        If blnFormOpening = True Then
            Exit Sub
        End If

        If cbLPGenre.Items.Count > 1 Then
            If cbLPGenre.Text = "<deleted>" AndAlso cbLPGenre.SelectedIndex < cbLPGenre.Items.Count - 1 Then cbLPGenre.SelectedIndex += 1
        End If
    End Sub
    ''' <summary>
    ''' Steps past '&lt;deleted&gt;' entries in the audio cassette genre list, which is bound to
    ''' g_dtGenreAudio.
    ''' </summary>
    Private Sub cbDBManCassAuOrGenre_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCassAuOrGenre.SelectedIndexChanged
        If blnFormOpening = True Then
            Exit Sub
        End If

        If cbCassAuOrGenre.Items.Count > 1 Then
            If cbCassAuOrGenre.Text = "<deleted>" AndAlso cbCassAuOrGenre.SelectedIndex < cbCassAuOrGenre.Items.Count - 1 Then cbCassAuOrGenre.SelectedIndex += 1
        End If
    End Sub
    ''' <summary>
    ''' Steps past '&lt;deleted&gt;' entries in the video cassette genre list, which is bound to
    ''' g_dtGenreVideo.
    ''' </summary>
    Private Sub cbDBManCassViOrGenre_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCassViOrGenre.SelectedIndexChanged
        If blnFormOpening = True Then
            Exit Sub
        End If

        If cbCassViOrGenre.Items.Count > 1 Then
            If cbCassViOrGenre.Text = "<deleted>" AndAlso cbCassViOrGenre.SelectedIndex < cbCassViOrGenre.Items.Count - 1 Then cbCassViOrGenre.SelectedIndex += 1
        End If
    End Sub
    ''' <summary>
    ''' Steps past '&lt;deleted&gt;' entries in the video cassette label list, which is bound to
    ''' g_dtLabels.
    ''' </summary>
    Private Sub cbDBManCassViOrLabel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCassViOrLabel.SelectedIndexChanged
        If blnFormOpening = True Then
            Exit Sub
        End If

        If cbCassViOrLabel.Items.Count > 1 Then
            If cbCassViOrLabel.Text = "<deleted>" AndAlso cbCassViOrLabel.SelectedIndex < cbCassViOrLabel.Items.Count - 1 Then cbCassViOrLabel.SelectedIndex += 1
        End If
    End Sub

    '----- Draw the tab control
    '-----(v1.3.3.0 - Removed border line around the tab control)
    Private Sub tcDatabaseManager_DrawItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles tcDatabaseManager.DrawItem
    End Sub

    '----- Select tabs based on the type of addition
    Private Sub tcDatabaseManager_Selecting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles tcDatabaseManager.Selecting
        ' The checks run in page order, and the first page that is disabled and not the current
        ' one cancels the change. Once DetermineOpenDatabase leaves a single page enabled, every
        ' switch away is cancelled; while all pages are enabled, nothing is cancelled. For
        ' example, with only tpDVDCol enabled and shown, tpCompSong is disabled and not current,
        ' so the first test cancels.
        With tcDatabaseManager
            If .TabPages("tpCompSong").Enabled = False And Not .SelectedTab Is .TabPages("tpCompSong") Then
                e.Cancel = True
            ElseIf .TabPages("tpCDCol").Enabled = False And Not .SelectedTab Is .TabPages("tpCDCol") Then
                e.Cancel = True
            ElseIf .TabPages("tpDVDCol").Enabled = False And Not .SelectedTab Is .TabPages("tpDVDCol") Then
                e.Cancel = True
            ElseIf .TabPages("tpLPCol").Enabled = False And Not .SelectedTab Is .TabPages("tpLPCol") Then
                e.Cancel = True
            ElseIf .TabPages("tpCassAudOri").Enabled = False And Not .SelectedTab Is .TabPages("tpCassAudOri") Then
                e.Cancel = True
            ElseIf .TabPages("tpCassVidOri").Enabled = False And Not .SelectedTab Is .TabPages("tpCassVidOri") Then
                e.Cancel = True
            ElseIf .TabPages("tpWishlist").Enabled = False And Not .SelectedTab Is .TabPages("tpWishlist") Then
                e.Cancel = True
            End If
        End With
    End Sub

    '----- Check album against the entire CD database for existence
    Private Sub btnDBManAudCasCDCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAudCasCDCheck.Click
        '----- Flag to determine if a match was found
        Dim blnFlagFound As Boolean = False
        Dim intCDRows As Integer
        Dim strArtist As String
        Dim strAlbum As String
        Dim intLoopCheck As Integer

        ' Or evaluates both tests. Either empty field stops the check before any database
        ' connection is made.
        If txtCassAuOrArtist.Text = "" Or txtCassAuOrAlbum.Text = "" Then
            '----- Nothing to search for
            MessageBox.Show("Artist and album information is required for the check to proceed.", "Missing Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        '----- Get data from selected input
        strArtist = StrConv(txtCassAuOrArtist.Text, vbProperCase)
        strAlbum = StrConv(txtCassAuOrAlbum.Text, vbProperCase)

        '----- Connect to the database
        ConnectAllDB()

        '----- Determine the number of rows in the database
        intCDRows = g_dtCDCol.Rows.Count

        '----- Loop through the data
        For intLoopCheck = 0 To intCDRows - 1
            '----- Check against artist column
            If Len(g_dtCDCol.Rows(intLoopCheck).Item("Artist")) > 0 Then
                ' A row counts as a match only when both its Artist and its Album equal the
                ' converted inputs.
                If g_dtCDCol.Rows(intLoopCheck).Item("Artist") = strArtist Then
                    '----- Artist exists, check against album title
                    If g_dtCDCol.Rows(intLoopCheck).Item("Album") = strAlbum Then
                        ' The loop does not stop at a match, so each matching row shows its own
                        ' message.
                        MessageBox.Show("The following record was found in the CD database:" & vbCrLf & vbCrLf & g_dtCDCol.Rows(intLoopCheck).Item("Artist").ToString & " - " & g_dtCDCol.Rows(intLoopCheck).Item("Album").ToString, "Cassette to CD Check", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        blnFlagFound = True
                        ' A match ticks the same On_Disc box that DetermineOpenDatabase fills from
                        ' the record.
                        checkCassAuOrDiscStatus.CheckState = CheckState.Checked
                    End If
                End If
            End If
        Next

        If Not blnFlagFound Then
            MessageBox.Show("No match could be found in the CD database." & vbCrLf & vbCrLf & "Search one or more databases to mind the nearest match.", "Cassette to CD Check", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' When nothing matches, the box is unticked, even if it was ticked before the check.
            checkCassAuOrDiscStatus.CheckState = CheckState.Unchecked
        End If

        '----- Disconnect from database
        ClearDataConnections()
    End Sub
End Class
